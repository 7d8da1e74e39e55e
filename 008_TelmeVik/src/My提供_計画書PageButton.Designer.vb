<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class My提供_計画書PageButton
    Inherits System.Windows.Forms.UserControl

    'UserControl はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.btn訪問看護記録書Ⅱ = New MyButton
        Me.btn訪問看護記録書Ⅰ = New MyButton
        Me.btn訪問看護情報提供書 = New MyButton
        Me.btn訪問看護指示書 = New MyButton
        Me.btn基本情報 = New MyButton
        Me.btn利用者状況 = New MyButton
        Me.btn計画書 = New MyButton
        Me.btn訪問看護報告書 = New MyButton
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.GroupBox1.Controls.Add(Me.btn訪問看護記録書Ⅱ)
        Me.GroupBox1.Controls.Add(Me.btn訪問看護記録書Ⅰ)
        Me.GroupBox1.Controls.Add(Me.btn訪問看護情報提供書)
        Me.GroupBox1.Controls.Add(Me.btn訪問看護指示書)
        Me.GroupBox1.Controls.Add(Me.btn基本情報)
        Me.GroupBox1.Controls.Add(Me.btn利用者状況)
        Me.GroupBox1.Controls.Add(Me.btn計画書)
        Me.GroupBox1.Controls.Add(Me.btn訪問看護報告書)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(940, 42)
        Me.GroupBox1.TabIndex = 166
        Me.GroupBox1.TabStop = False
        '
        'btn訪問看護記録書Ⅱ
        '
        Me.btn訪問看護記録書Ⅱ._MyIs選択状態 = False
        Me.btn訪問看護記録書Ⅱ._Myツールチップ = ""
        Me.btn訪問看護記録書Ⅱ._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn訪問看護記録書Ⅱ._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn訪問看護記録書Ⅱ._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn訪問看護記録書Ⅱ._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn訪問看護記録書Ⅱ._Myボタンタイプ = en.ButtonType.選択固定_ボタン動作
        Me.btn訪問看護記録書Ⅱ._My文字列 = "訪問看護記録書Ⅱ"
        Me.btn訪問看護記録書Ⅱ._My文字列フォント = Nothing
        Me.btn訪問看護記録書Ⅱ._My文字表示位置 = en.文字列表示位置.センター
        Me.btn訪問看護記録書Ⅱ._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn訪問看護記録書Ⅱ._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn訪問看護記録書Ⅱ._My無効_文字色 = System.Drawing.Color.White
        Me.btn訪問看護記録書Ⅱ._My無効_表面色 = System.Drawing.Color.Silver
        Me.btn訪問看護記録書Ⅱ._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn訪問看護記録書Ⅱ._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn訪問看護記録書Ⅱ._My通常_文字色 = System.Drawing.Color.Black
        Me.btn訪問看護記録書Ⅱ._My通常_表面色 = System.Drawing.Color.White
        Me.btn訪問看護記録書Ⅱ._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn訪問看護記録書Ⅱ._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn訪問看護記録書Ⅱ._My選択中_文字色 = System.Drawing.Color.White
        Me.btn訪問看護記録書Ⅱ._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn訪問看護記録書Ⅱ.Location = New System.Drawing.Point(586, 12)
        Me.btn訪問看護記録書Ⅱ.Name = "btn訪問看護記録書Ⅱ"
        Me.btn訪問看護記録書Ⅱ.Size = New System.Drawing.Size(110, 21)
        Me.btn訪問看護記録書Ⅱ.TabIndex = 5
        Me.btn訪問看護記録書Ⅱ.Tag = "5"
        '
        'btn訪問看護記録書Ⅰ
        '
        Me.btn訪問看護記録書Ⅰ._MyIs選択状態 = False
        Me.btn訪問看護記録書Ⅰ._Myツールチップ = ""
        Me.btn訪問看護記録書Ⅰ._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn訪問看護記録書Ⅰ._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn訪問看護記録書Ⅰ._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn訪問看護記録書Ⅰ._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn訪問看護記録書Ⅰ._Myボタンタイプ = en.ButtonType.選択固定_ボタン動作
        Me.btn訪問看護記録書Ⅰ._My文字列 = "訪問看護記録書Ⅰ"
        Me.btn訪問看護記録書Ⅰ._My文字列フォント = Nothing
        Me.btn訪問看護記録書Ⅰ._My文字表示位置 = en.文字列表示位置.センター
        Me.btn訪問看護記録書Ⅰ._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn訪問看護記録書Ⅰ._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn訪問看護記録書Ⅰ._My無効_文字色 = System.Drawing.Color.White
        Me.btn訪問看護記録書Ⅰ._My無効_表面色 = System.Drawing.Color.Silver
        Me.btn訪問看護記録書Ⅰ._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn訪問看護記録書Ⅰ._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn訪問看護記録書Ⅰ._My通常_文字色 = System.Drawing.Color.Black
        Me.btn訪問看護記録書Ⅰ._My通常_表面色 = System.Drawing.Color.White
        Me.btn訪問看護記録書Ⅰ._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn訪問看護記録書Ⅰ._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn訪問看護記録書Ⅰ._My選択中_文字色 = System.Drawing.Color.White
        Me.btn訪問看護記録書Ⅰ._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn訪問看護記録書Ⅰ.Location = New System.Drawing.Point(470, 12)
        Me.btn訪問看護記録書Ⅰ.Name = "btn訪問看護記録書Ⅰ"
        Me.btn訪問看護記録書Ⅰ.Size = New System.Drawing.Size(110, 21)
        Me.btn訪問看護記録書Ⅰ.TabIndex = 4
        Me.btn訪問看護記録書Ⅰ.Tag = "4"
        '
        'btn訪問看護情報提供書
        '
        Me.btn訪問看護情報提供書._MyIs選択状態 = False
        Me.btn訪問看護情報提供書._Myツールチップ = ""
        Me.btn訪問看護情報提供書._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn訪問看護情報提供書._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn訪問看護情報提供書._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn訪問看護情報提供書._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn訪問看護情報提供書._Myボタンタイプ = en.ButtonType.選択固定_ボタン動作
        Me.btn訪問看護情報提供書._My文字列 = "訪問看護情報提供書"
        Me.btn訪問看護情報提供書._My文字列フォント = Nothing
        Me.btn訪問看護情報提供書._My文字表示位置 = en.文字列表示位置.センター
        Me.btn訪問看護情報提供書._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn訪問看護情報提供書._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn訪問看護情報提供書._My無効_文字色 = System.Drawing.Color.White
        Me.btn訪問看護情報提供書._My無効_表面色 = System.Drawing.Color.Silver
        Me.btn訪問看護情報提供書._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn訪問看護情報提供書._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn訪問看護情報提供書._My通常_文字色 = System.Drawing.Color.Black
        Me.btn訪問看護情報提供書._My通常_表面色 = System.Drawing.Color.White
        Me.btn訪問看護情報提供書._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn訪問看護情報提供書._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn訪問看護情報提供書._My選択中_文字色 = System.Drawing.Color.White
        Me.btn訪問看護情報提供書._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn訪問看護情報提供書.Location = New System.Drawing.Point(818, 12)
        Me.btn訪問看護情報提供書.Name = "btn訪問看護情報提供書"
        Me.btn訪問看護情報提供書.Size = New System.Drawing.Size(115, 21)
        Me.btn訪問看護情報提供書.TabIndex = 7
        Me.btn訪問看護情報提供書.Tag = "7"
        '
        'btn訪問看護指示書
        '
        Me.btn訪問看護指示書._MyIs選択状態 = False
        Me.btn訪問看護指示書._Myツールチップ = ""
        Me.btn訪問看護指示書._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn訪問看護指示書._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn訪問看護指示書._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn訪問看護指示書._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn訪問看護指示書._Myボタンタイプ = en.ButtonType.選択固定_ボタン動作
        Me.btn訪問看護指示書._My文字列 = "訪問看護指示書"
        Me.btn訪問看護指示書._My文字列フォント = Nothing
        Me.btn訪問看護指示書._My文字表示位置 = en.文字列表示位置.センター
        Me.btn訪問看護指示書._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn訪問看護指示書._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn訪問看護指示書._My無効_文字色 = System.Drawing.Color.White
        Me.btn訪問看護指示書._My無効_表面色 = System.Drawing.Color.Silver
        Me.btn訪問看護指示書._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn訪問看護指示書._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn訪問看護指示書._My通常_文字色 = System.Drawing.Color.Black
        Me.btn訪問看護指示書._My通常_表面色 = System.Drawing.Color.White
        Me.btn訪問看護指示書._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn訪問看護指示書._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn訪問看護指示書._My選択中_文字色 = System.Drawing.Color.White
        Me.btn訪問看護指示書._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn訪問看護指示書.Location = New System.Drawing.Point(238, 12)
        Me.btn訪問看護指示書.Name = "btn訪問看護指示書"
        Me.btn訪問看護指示書.Size = New System.Drawing.Size(110, 21)
        Me.btn訪問看護指示書.TabIndex = 2
        Me.btn訪問看護指示書.Tag = "2"
        '
        'btn基本情報
        '
        Me.btn基本情報._MyIs選択状態 = False
        Me.btn基本情報._Myツールチップ = ""
        Me.btn基本情報._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn基本情報._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn基本情報._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn基本情報._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn基本情報._Myボタンタイプ = en.ButtonType.選択固定_ボタン動作
        Me.btn基本情報._My文字列 = "基本情報"
        Me.btn基本情報._My文字列フォント = Nothing
        Me.btn基本情報._My文字表示位置 = en.文字列表示位置.センター
        Me.btn基本情報._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn基本情報._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn基本情報._My無効_文字色 = System.Drawing.Color.White
        Me.btn基本情報._My無効_表面色 = System.Drawing.Color.Silver
        Me.btn基本情報._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn基本情報._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn基本情報._My通常_文字色 = System.Drawing.Color.Black
        Me.btn基本情報._My通常_表面色 = System.Drawing.Color.White
        Me.btn基本情報._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn基本情報._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn基本情報._My選択中_文字色 = System.Drawing.Color.White
        Me.btn基本情報._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn基本情報.Location = New System.Drawing.Point(6, 12)
        Me.btn基本情報.Name = "btn基本情報"
        Me.btn基本情報.Size = New System.Drawing.Size(110, 21)
        Me.btn基本情報.TabIndex = 0
        Me.btn基本情報.Tag = "0"
        '
        'btn利用者状況
        '
        Me.btn利用者状況._MyIs選択状態 = False
        Me.btn利用者状況._Myツールチップ = ""
        Me.btn利用者状況._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn利用者状況._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn利用者状況._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn利用者状況._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn利用者状況._Myボタンタイプ = en.ButtonType.選択固定_ボタン動作
        Me.btn利用者状況._My文字列 = "利用者状況記録"
        Me.btn利用者状況._My文字列フォント = Nothing
        Me.btn利用者状況._My文字表示位置 = en.文字列表示位置.センター
        Me.btn利用者状況._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn利用者状況._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn利用者状況._My無効_文字色 = System.Drawing.Color.White
        Me.btn利用者状況._My無効_表面色 = System.Drawing.Color.Silver
        Me.btn利用者状況._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn利用者状況._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn利用者状況._My通常_文字色 = System.Drawing.Color.Black
        Me.btn利用者状況._My通常_表面色 = System.Drawing.Color.White
        Me.btn利用者状況._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn利用者状況._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn利用者状況._My選択中_文字色 = System.Drawing.Color.White
        Me.btn利用者状況._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn利用者状況.Location = New System.Drawing.Point(122, 12)
        Me.btn利用者状況.Name = "btn利用者状況"
        Me.btn利用者状況.Size = New System.Drawing.Size(110, 21)
        Me.btn利用者状況.TabIndex = 1
        Me.btn利用者状況.Tag = "1"
        '
        'btn計画書
        '
        Me.btn計画書._MyIs選択状態 = False
        Me.btn計画書._Myツールチップ = ""
        Me.btn計画書._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn計画書._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn計画書._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn計画書._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn計画書._Myボタンタイプ = en.ButtonType.選択固定_ボタン動作
        Me.btn計画書._My文字列 = "訪問介護計画書"
        Me.btn計画書._My文字列フォント = Nothing
        Me.btn計画書._My文字表示位置 = en.文字列表示位置.センター
        Me.btn計画書._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn計画書._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn計画書._My無効_文字色 = System.Drawing.Color.White
        Me.btn計画書._My無効_表面色 = System.Drawing.Color.Silver
        Me.btn計画書._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn計画書._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn計画書._My通常_文字色 = System.Drawing.Color.Black
        Me.btn計画書._My通常_表面色 = System.Drawing.Color.White
        Me.btn計画書._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn計画書._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn計画書._My選択中_文字色 = System.Drawing.Color.White
        Me.btn計画書._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn計画書.Location = New System.Drawing.Point(354, 12)
        Me.btn計画書.Name = "btn計画書"
        Me.btn計画書.Size = New System.Drawing.Size(110, 21)
        Me.btn計画書.TabIndex = 3
        Me.btn計画書.Tag = "3"
        '
        'btn訪問看護報告書
        '
        Me.btn訪問看護報告書._MyIs選択状態 = False
        Me.btn訪問看護報告書._Myツールチップ = ""
        Me.btn訪問看護報告書._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn訪問看護報告書._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn訪問看護報告書._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn訪問看護報告書._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn訪問看護報告書._Myボタンタイプ = en.ButtonType.選択固定_ボタン動作
        Me.btn訪問看護報告書._My文字列 = "訪問看護報告書"
        Me.btn訪問看護報告書._My文字列フォント = Nothing
        Me.btn訪問看護報告書._My文字表示位置 = en.文字列表示位置.センター
        Me.btn訪問看護報告書._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn訪問看護報告書._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn訪問看護報告書._My無効_文字色 = System.Drawing.Color.White
        Me.btn訪問看護報告書._My無効_表面色 = System.Drawing.Color.Silver
        Me.btn訪問看護報告書._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn訪問看護報告書._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn訪問看護報告書._My通常_文字色 = System.Drawing.Color.Black
        Me.btn訪問看護報告書._My通常_表面色 = System.Drawing.Color.White
        Me.btn訪問看護報告書._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn訪問看護報告書._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn訪問看護報告書._My選択中_文字色 = System.Drawing.Color.White
        Me.btn訪問看護報告書._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn訪問看護報告書.Location = New System.Drawing.Point(702, 12)
        Me.btn訪問看護報告書.Name = "btn訪問看護報告書"
        Me.btn訪問看護報告書.Size = New System.Drawing.Size(110, 21)
        Me.btn訪問看護報告書.TabIndex = 6
        Me.btn訪問看護報告書.Tag = "6"
        '
        'My提供_計画書PageButton
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "My提供_計画書PageButton"
        Me.Size = New System.Drawing.Size(940, 42)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btn基本情報 As MyButton
    Friend WithEvents btn利用者状況 As MyButton
    Friend WithEvents btn計画書 As MyButton
    Friend WithEvents btn訪問看護報告書 As MyButton
    Friend WithEvents btn訪問看護情報提供書 As MyButton
    Friend WithEvents btn訪問看護指示書 As MyButton
    Friend WithEvents btn訪問看護記録書Ⅱ As MyButton
    Friend WithEvents btn訪問看護記録書Ⅰ As MyButton

End Class
