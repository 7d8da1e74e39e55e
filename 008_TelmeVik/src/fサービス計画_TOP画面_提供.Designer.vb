' The care-plan top screen's layout, with the service-type buttons the provider statistics are filtered by.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fサービス計画_TOP画面_提供
    Inherits fサービス計画_TOP画面

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btn訪問介護11 = New TelmeVik.MyButton
        Me.btn訪問入浴12 = New TelmeVik.MyButton
        Me.btn訪問看護13 = New TelmeVik.MyButton
        Me.btn訪問リハ14 = New TelmeVik.MyButton
        Me.btn通所介護15 = New TelmeVik.MyButton
        Me.btn通所リハ16 = New TelmeVik.MyButton
        Me.btn福祉用具17 = New TelmeVik.MyButton
        Me.btn療養管理31 = New TelmeVik.MyButton
        Me.btn認知通所72 = New TelmeVik.MyButton
        Me.btn夜間訪問71 = New TelmeVik.MyButton
        Me.zBase統計情報.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn訪問介護11
        '
        Me.btn訪問介護11._MyIs選択状態 = False
        Me.btn訪問介護11._Myツールチップ = ""
        Me.btn訪問介護11._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn訪問介護11._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn訪問介護11._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn訪問介護11._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn訪問介護11._Myボタンタイプ = TelmeVik.en.ButtonType.選択固定_ボタン動作
        Me.btn訪問介護11._My文字列 = "訪問介護"
        Me.btn訪問介護11._My文字列フォント = Nothing
        Me.btn訪問介護11._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.btn訪問介護11._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn訪問介護11._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn訪問介護11._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn訪問介護11._My無効_表面色 = System.Drawing.Color.White
        Me.btn訪問介護11._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.btn訪問介護11._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.btn訪問介護11._My通常_文字色 = System.Drawing.Color.Black
        Me.btn訪問介護11._My通常_表面色 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.btn訪問介護11._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn訪問介護11._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn訪問介護11._My選択中_文字色 = System.Drawing.Color.White
        Me.btn訪問介護11._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn訪問介護11.Location = New System.Drawing.Point(680, 8)
        Me.btn訪問介護11.Name = "btn訪問介護11"
        Me.btn訪問介護11.Size = New System.Drawing.Size(56, 18)
        Me.btn訪問介護11.TabIndex = 900
        Me.btn訪問介護11.Tag = "11"
        Me.zBase統計情報.Controls.Add(Me.btn訪問介護11)
        '
        'btn訪問入浴12
        '
        Me.btn訪問入浴12._MyIs選択状態 = False
        Me.btn訪問入浴12._Myツールチップ = ""
        Me.btn訪問入浴12._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn訪問入浴12._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn訪問入浴12._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn訪問入浴12._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn訪問入浴12._Myボタンタイプ = TelmeVik.en.ButtonType.選択固定_ボタン動作
        Me.btn訪問入浴12._My文字列 = "訪問入浴"
        Me.btn訪問入浴12._My文字列フォント = Nothing
        Me.btn訪問入浴12._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.btn訪問入浴12._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn訪問入浴12._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn訪問入浴12._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn訪問入浴12._My無効_表面色 = System.Drawing.Color.White
        Me.btn訪問入浴12._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(136, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.btn訪問入浴12._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btn訪問入浴12._My通常_文字色 = System.Drawing.Color.Black
        Me.btn訪問入浴12._My通常_表面色 = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(182, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.btn訪問入浴12._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn訪問入浴12._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn訪問入浴12._My選択中_文字色 = System.Drawing.Color.White
        Me.btn訪問入浴12._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn訪問入浴12.Location = New System.Drawing.Point(740, 8)
        Me.btn訪問入浴12.Name = "btn訪問入浴12"
        Me.btn訪問入浴12.Size = New System.Drawing.Size(56, 18)
        Me.btn訪問入浴12.TabIndex = 901
        Me.btn訪問入浴12.Tag = ""
        Me.zBase統計情報.Controls.Add(Me.btn訪問入浴12)
        '
        'btn訪問看護13
        '
        Me.btn訪問看護13._MyIs選択状態 = False
        Me.btn訪問看護13._Myツールチップ = ""
        Me.btn訪問看護13._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn訪問看護13._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn訪問看護13._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn訪問看護13._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn訪問看護13._Myボタンタイプ = TelmeVik.en.ButtonType.選択固定_ボタン動作
        Me.btn訪問看護13._My文字列 = "訪問看護"
        Me.btn訪問看護13._My文字列フォント = Nothing
        Me.btn訪問看護13._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.btn訪問看護13._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn訪問看護13._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn訪問看護13._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn訪問看護13._My無効_表面色 = System.Drawing.Color.White
        Me.btn訪問看護13._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(120, Byte), Integer), CType(CType(98, Byte), Integer))
        Me.btn訪問看護13._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.btn訪問看護13._My通常_文字色 = System.Drawing.Color.Black
        Me.btn訪問看護13._My通常_表面色 = System.Drawing.Color.FromArgb(CType(CType(201, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(131, Byte), Integer))
        Me.btn訪問看護13._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn訪問看護13._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn訪問看護13._My選択中_文字色 = System.Drawing.Color.White
        Me.btn訪問看護13._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn訪問看護13.Location = New System.Drawing.Point(800, 8)
        Me.btn訪問看護13.Name = "btn訪問看護13"
        Me.btn訪問看護13.Size = New System.Drawing.Size(56, 18)
        Me.btn訪問看護13.TabIndex = 902
        Me.btn訪問看護13.Tag = "13"
        Me.zBase統計情報.Controls.Add(Me.btn訪問看護13)
        '
        'btn訪問リハ14
        '
        Me.btn訪問リハ14._MyIs選択状態 = False
        Me.btn訪問リハ14._Myツールチップ = ""
        Me.btn訪問リハ14._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn訪問リハ14._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn訪問リハ14._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn訪問リハ14._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn訪問リハ14._Myボタンタイプ = TelmeVik.en.ButtonType.選択固定_ボタン動作
        Me.btn訪問リハ14._My文字列 = "訪問リハ"
        Me.btn訪問リハ14._My文字列フォント = Nothing
        Me.btn訪問リハ14._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.btn訪問リハ14._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn訪問リハ14._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn訪問リハ14._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn訪問リハ14._My無効_表面色 = System.Drawing.Color.White
        Me.btn訪問リハ14._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(123, Byte), Integer))
        Me.btn訪問リハ14._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(206, Byte), Integer))
        Me.btn訪問リハ14._My通常_文字色 = System.Drawing.Color.Black
        Me.btn訪問リハ14._My通常_表面色 = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.btn訪問リハ14._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn訪問リハ14._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn訪問リハ14._My選択中_文字色 = System.Drawing.Color.White
        Me.btn訪問リハ14._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn訪問リハ14.Location = New System.Drawing.Point(860, 8)
        Me.btn訪問リハ14.Name = "btn訪問リハ14"
        Me.btn訪問リハ14.Size = New System.Drawing.Size(56, 18)
        Me.btn訪問リハ14.TabIndex = 903
        Me.btn訪問リハ14.Tag = ""
        Me.zBase統計情報.Controls.Add(Me.btn訪問リハ14)
        '
        'btn通所介護15
        '
        Me.btn通所介護15._MyIs選択状態 = False
        Me.btn通所介護15._Myツールチップ = ""
        Me.btn通所介護15._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn通所介護15._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn通所介護15._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn通所介護15._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn通所介護15._Myボタンタイプ = TelmeVik.en.ButtonType.選択固定_ボタン動作
        Me.btn通所介護15._My文字列 = "通所介護"
        Me.btn通所介護15._My文字列フォント = Nothing
        Me.btn通所介護15._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.btn通所介護15._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn通所介護15._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn通所介護15._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn通所介護15._My無効_表面色 = System.Drawing.Color.White
        Me.btn通所介護15._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(143, Byte), Integer), CType(CType(143, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.btn通所介護15._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btn通所介護15._My通常_文字色 = System.Drawing.Color.Black
        Me.btn通所介護15._My通常_表面色 = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btn通所介護15._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn通所介護15._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn通所介護15._My選択中_文字色 = System.Drawing.Color.White
        Me.btn通所介護15._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn通所介護15.Location = New System.Drawing.Point(920, 8)
        Me.btn通所介護15.Name = "btn通所介護15"
        Me.btn通所介護15.Size = New System.Drawing.Size(56, 18)
        Me.btn通所介護15.TabIndex = 904
        Me.btn通所介護15.Tag = "15"
        Me.zBase統計情報.Controls.Add(Me.btn通所介護15)
        '
        'btn通所リハ16
        '
        Me.btn通所リハ16._MyIs選択状態 = False
        Me.btn通所リハ16._Myツールチップ = ""
        Me.btn通所リハ16._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn通所リハ16._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn通所リハ16._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn通所リハ16._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn通所リハ16._Myボタンタイプ = TelmeVik.en.ButtonType.選択固定_ボタン動作
        Me.btn通所リハ16._My文字列 = "通所リハ"
        Me.btn通所リハ16._My文字列フォント = Nothing
        Me.btn通所リハ16._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.btn通所リハ16._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn通所リハ16._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn通所リハ16._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn通所リハ16._My無効_表面色 = System.Drawing.Color.White
        Me.btn通所リハ16._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(162, Byte), Integer))
        Me.btn通所リハ16._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btn通所リハ16._My通常_文字色 = System.Drawing.Color.Black
        Me.btn通所リハ16._My通常_表面色 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.btn通所リハ16._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn通所リハ16._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn通所リハ16._My選択中_文字色 = System.Drawing.Color.White
        Me.btn通所リハ16._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn通所リハ16.Location = New System.Drawing.Point(680, 30)
        Me.btn通所リハ16.Name = "btn通所リハ16"
        Me.btn通所リハ16.Size = New System.Drawing.Size(56, 18)
        Me.btn通所リハ16.TabIndex = 905
        Me.btn通所リハ16.Tag = "16"
        Me.zBase統計情報.Controls.Add(Me.btn通所リハ16)
        '
        'btn福祉用具17
        '
        Me.btn福祉用具17._MyIs選択状態 = False
        Me.btn福祉用具17._Myツールチップ = ""
        Me.btn福祉用具17._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn福祉用具17._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn福祉用具17._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn福祉用具17._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn福祉用具17._Myボタンタイプ = TelmeVik.en.ButtonType.選択固定_ボタン動作
        Me.btn福祉用具17._My文字列 = "福祉用具"
        Me.btn福祉用具17._My文字列フォント = Nothing
        Me.btn福祉用具17._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.btn福祉用具17._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn福祉用具17._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn福祉用具17._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn福祉用具17._My無効_表面色 = System.Drawing.Color.White
        Me.btn福祉用具17._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(145, Byte), Integer), CType(CType(162, Byte), Integer), CType(CType(142, Byte), Integer))
        Me.btn福祉用具17._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.btn福祉用具17._My通常_文字色 = System.Drawing.Color.Black
        Me.btn福祉用具17._My通常_表面色 = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.btn福祉用具17._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn福祉用具17._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn福祉用具17._My選択中_文字色 = System.Drawing.Color.White
        Me.btn福祉用具17._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn福祉用具17.Location = New System.Drawing.Point(740, 30)
        Me.btn福祉用具17.Name = "btn福祉用具17"
        Me.btn福祉用具17.Size = New System.Drawing.Size(56, 18)
        Me.btn福祉用具17.TabIndex = 906
        Me.btn福祉用具17.Tag = "17"
        Me.zBase統計情報.Controls.Add(Me.btn福祉用具17)
        '
        'btn療養管理31
        '
        Me.btn療養管理31._MyIs選択状態 = False
        Me.btn療養管理31._Myツールチップ = ""
        Me.btn療養管理31._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn療養管理31._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn療養管理31._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn療養管理31._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn療養管理31._Myボタンタイプ = TelmeVik.en.ButtonType.選択固定_ボタン動作
        Me.btn療養管理31._My文字列 = "療養管理"
        Me.btn療養管理31._My文字列フォント = Nothing
        Me.btn療養管理31._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.btn療養管理31._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn療養管理31._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn療養管理31._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn療養管理31._My無効_表面色 = System.Drawing.Color.White
        Me.btn療養管理31._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(112, Byte), Integer))
        Me.btn療養管理31._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.btn療養管理31._My通常_文字色 = System.Drawing.Color.Black
        Me.btn療養管理31._My通常_表面色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(172, Byte), Integer))
        Me.btn療養管理31._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn療養管理31._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn療養管理31._My選択中_文字色 = System.Drawing.Color.White
        Me.btn療養管理31._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn療養管理31.Location = New System.Drawing.Point(800, 30)
        Me.btn療養管理31.Name = "btn療養管理31"
        Me.btn療養管理31.Size = New System.Drawing.Size(56, 18)
        Me.btn療養管理31.TabIndex = 907
        Me.btn療養管理31.Tag = ""
        Me.zBase統計情報.Controls.Add(Me.btn療養管理31)
        '
        'btn認知通所72
        '
        Me.btn認知通所72._MyIs選択状態 = False
        Me.btn認知通所72._Myツールチップ = ""
        Me.btn認知通所72._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn認知通所72._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn認知通所72._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn認知通所72._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn認知通所72._Myボタンタイプ = TelmeVik.en.ButtonType.選択固定_ボタン動作
        Me.btn認知通所72._My文字列 = "認知通所"
        Me.btn認知通所72._My文字列フォント = Nothing
        Me.btn認知通所72._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.btn認知通所72._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn認知通所72._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn認知通所72._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn認知通所72._My無効_表面色 = System.Drawing.Color.White
        Me.btn認知通所72._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(143, Byte), Integer), CType(CType(143, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.btn認知通所72._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btn認知通所72._My通常_文字色 = System.Drawing.Color.Black
        Me.btn認知通所72._My通常_表面色 = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btn認知通所72._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn認知通所72._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn認知通所72._My選択中_文字色 = System.Drawing.Color.White
        Me.btn認知通所72._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn認知通所72.Location = New System.Drawing.Point(860, 30)
        Me.btn認知通所72.Name = "btn認知通所72"
        Me.btn認知通所72.Size = New System.Drawing.Size(56, 18)
        Me.btn認知通所72.TabIndex = 908
        Me.btn認知通所72.Tag = ""
        Me.zBase統計情報.Controls.Add(Me.btn認知通所72)
        '
        'btn夜間訪問71
        '
        Me.btn夜間訪問71._MyIs選択状態 = False
        Me.btn夜間訪問71._Myツールチップ = ""
        Me.btn夜間訪問71._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn夜間訪問71._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn夜間訪問71._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn夜間訪問71._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn夜間訪問71._Myボタンタイプ = TelmeVik.en.ButtonType.選択固定_ボタン動作
        Me.btn夜間訪問71._My文字列 = "夜間訪問"
        Me.btn夜間訪問71._My文字列フォント = Nothing
        Me.btn夜間訪問71._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.btn夜間訪問71._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn夜間訪問71._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn夜間訪問71._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn夜間訪問71._My無効_表面色 = System.Drawing.Color.White
        Me.btn夜間訪問71._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.btn夜間訪問71._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.btn夜間訪問71._My通常_文字色 = System.Drawing.Color.Black
        Me.btn夜間訪問71._My通常_表面色 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.btn夜間訪問71._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn夜間訪問71._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn夜間訪問71._My選択中_文字色 = System.Drawing.Color.White
        Me.btn夜間訪問71._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn夜間訪問71.Location = New System.Drawing.Point(920, 30)
        Me.btn夜間訪問71.Name = "btn夜間訪問71"
        Me.btn夜間訪問71.Size = New System.Drawing.Size(56, 18)
        Me.btn夜間訪問71.TabIndex = 909
        Me.btn夜間訪問71.Tag = ""
        Me.zBase統計情報.Controls.Add(Me.btn夜間訪問71)
        '
        'fサービス計画_TOP画面_提供
        '
        Me.Name = "fサービス計画_TOP画面_提供"
        Me.zBase統計情報.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents btn訪問介護11 As TelmeVik.MyButton
    Friend WithEvents btn訪問入浴12 As TelmeVik.MyButton
    Friend WithEvents btn訪問看護13 As TelmeVik.MyButton
    Friend WithEvents btn訪問リハ14 As TelmeVik.MyButton
    Friend WithEvents btn通所介護15 As TelmeVik.MyButton
    Friend WithEvents btn通所リハ16 As TelmeVik.MyButton
    Friend WithEvents btn福祉用具17 As TelmeVik.MyButton
    Friend WithEvents btn療養管理31 As TelmeVik.MyButton
    Friend WithEvents btn認知通所72 As TelmeVik.MyButton
    Friend WithEvents btn夜間訪問71 As TelmeVik.MyButton
End Class
