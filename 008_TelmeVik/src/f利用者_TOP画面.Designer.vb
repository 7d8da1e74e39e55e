<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f利用者_TOP画面
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.zBase機能ボタン = New System.Windows.Forms.Panel
        Me.btn表示内容_統計情報 = New TelmeVik.MyButton
        Me.btn表示内容_機能説明 = New TelmeVik.MyButton
        Me.zBase統計情報 = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Panel10 = New System.Windows.Forms.Panel
        Me.Label59 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lbl平均年齢_合計 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.lbl平均年齢_女性 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.Panel27 = New System.Windows.Forms.Panel
        Me.lbl平均年齢_男性 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Panel43 = New System.Windows.Forms.Panel
        Me.lbl男女_不明 = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.Label123 = New System.Windows.Forms.Label
        Me.Panel44 = New System.Windows.Forms.Panel
        Me.lbl女性_不明 = New System.Windows.Forms.Label
        Me.Label125 = New System.Windows.Forms.Label
        Me.Label126 = New System.Windows.Forms.Label
        Me.Panel45 = New System.Windows.Forms.Panel
        Me.lbl男性_不明 = New System.Windows.Forms.Label
        Me.Label128 = New System.Windows.Forms.Label
        Me.Label129 = New System.Windows.Forms.Label
        Me.Label130 = New System.Windows.Forms.Label
        Me.Panel19 = New System.Windows.Forms.Panel
        Me.lbl男女_要介護5 = New System.Windows.Forms.Label
        Me.Label121 = New System.Windows.Forms.Label
        Me.Label122 = New System.Windows.Forms.Label
        Me.Panel20 = New System.Windows.Forms.Panel
        Me.lbl男女_要介護4 = New System.Windows.Forms.Label
        Me.Label112 = New System.Windows.Forms.Label
        Me.Label113 = New System.Windows.Forms.Label
        Me.Panel21 = New System.Windows.Forms.Panel
        Me.lbl男女_要介護3 = New System.Windows.Forms.Label
        Me.Label103 = New System.Windows.Forms.Label
        Me.Label104 = New System.Windows.Forms.Label
        Me.Panel22 = New System.Windows.Forms.Panel
        Me.lbl男女_要介護2 = New System.Windows.Forms.Label
        Me.Label94 = New System.Windows.Forms.Label
        Me.Label95 = New System.Windows.Forms.Label
        Me.Panel23 = New System.Windows.Forms.Panel
        Me.lbl男女_要介護1 = New System.Windows.Forms.Label
        Me.Label85 = New System.Windows.Forms.Label
        Me.Label86 = New System.Windows.Forms.Label
        Me.Panel25 = New System.Windows.Forms.Panel
        Me.lbl男女_要支援2 = New System.Windows.Forms.Label
        Me.Label67 = New System.Windows.Forms.Label
        Me.Label68 = New System.Windows.Forms.Label
        Me.Panel26 = New System.Windows.Forms.Panel
        Me.lbl男女_要支援1 = New System.Windows.Forms.Label
        Me.Panel11 = New System.Windows.Forms.Panel
        Me.lbl女性_要介護5 = New System.Windows.Forms.Label
        Me.Label118 = New System.Windows.Forms.Label
        Me.Label119 = New System.Windows.Forms.Label
        Me.Panel12 = New System.Windows.Forms.Panel
        Me.lbl女性_要介護4 = New System.Windows.Forms.Label
        Me.Label109 = New System.Windows.Forms.Label
        Me.Label110 = New System.Windows.Forms.Label
        Me.Panel13 = New System.Windows.Forms.Panel
        Me.lbl女性_要介護3 = New System.Windows.Forms.Label
        Me.Label100 = New System.Windows.Forms.Label
        Me.Label101 = New System.Windows.Forms.Label
        Me.Panel14 = New System.Windows.Forms.Panel
        Me.lbl女性_要介護2 = New System.Windows.Forms.Label
        Me.Label91 = New System.Windows.Forms.Label
        Me.Label92 = New System.Windows.Forms.Label
        Me.Panel15 = New System.Windows.Forms.Panel
        Me.lbl女性_要介護1 = New System.Windows.Forms.Label
        Me.Label82 = New System.Windows.Forms.Label
        Me.Label83 = New System.Windows.Forms.Label
        Me.Panel17 = New System.Windows.Forms.Panel
        Me.lbl女性_要支援2 = New System.Windows.Forms.Label
        Me.Label64 = New System.Windows.Forms.Label
        Me.Label65 = New System.Windows.Forms.Label
        Me.Panel18 = New System.Windows.Forms.Panel
        Me.lbl女性_要支援1 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.lbl男性_要介護5 = New System.Windows.Forms.Label
        Me.Label115 = New System.Windows.Forms.Label
        Me.Label116 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.lbl男性_要介護4 = New System.Windows.Forms.Label
        Me.Label106 = New System.Windows.Forms.Label
        Me.Label107 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.lbl男性_要介護3 = New System.Windows.Forms.Label
        Me.Label97 = New System.Windows.Forms.Label
        Me.Label98 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.lbl男性_要介護2 = New System.Windows.Forms.Label
        Me.Label88 = New System.Windows.Forms.Label
        Me.Label89 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.lbl男性_要介護1 = New System.Windows.Forms.Label
        Me.Label79 = New System.Windows.Forms.Label
        Me.Label80 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.lbl男性_要支援2 = New System.Windows.Forms.Label
        Me.Label61 = New System.Windows.Forms.Label
        Me.Label62 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Panel56 = New System.Windows.Forms.Panel
        Me.lbl男性_要支援1 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Panel28 = New System.Windows.Forms.Panel
        Me.Label171 = New System.Windows.Forms.Label
        Me.lbl人数その他 = New System.Windows.Forms.Label
        Me.Label169 = New System.Windows.Forms.Label
        Me.lbl人数認定済み_期限 = New System.Windows.Forms.Label
        Me.Label138 = New System.Windows.Forms.Label
        Me.lbl人数認定済み = New System.Windows.Forms.Label
        Me.Label143 = New System.Windows.Forms.Label
        Me.lbl人数更新申請中 = New System.Windows.Forms.Label
        Me.Label145 = New System.Windows.Forms.Label
        Me.lbl人数変更申請中 = New System.Windows.Forms.Label
        Me.Label147 = New System.Windows.Forms.Label
        Me.lbl人数新規申請中 = New System.Windows.Forms.Label
        Me.Label162 = New System.Windows.Forms.Label
        Me.lbl割合その他 = New System.Windows.Forms.Label
        Me.Label149 = New System.Windows.Forms.Label
        Me.lbl割合認定済み_期限 = New System.Windows.Forms.Label
        Me.Label151 = New System.Windows.Forms.Label
        Me.lbl割合認定済み = New System.Windows.Forms.Label
        Me.Label153 = New System.Windows.Forms.Label
        Me.lbl割合更新申請中 = New System.Windows.Forms.Label
        Me.Label155 = New System.Windows.Forms.Label
        Me.lbl割合変更申請中 = New System.Windows.Forms.Label
        Me.Label157 = New System.Windows.Forms.Label
        Me.lbl割合新規申請中 = New System.Windows.Forms.Label
        Me.Label159 = New System.Windows.Forms.Label
        Me.panel色新規申請中 = New System.Windows.Forms.Panel
        Me.Label161 = New System.Windows.Forms.Label
        Me.panel色変更申請中 = New System.Windows.Forms.Panel
        Me.Label163 = New System.Windows.Forms.Label
        Me.panel色更新申請中 = New System.Windows.Forms.Panel
        Me.Label164 = New System.Windows.Forms.Label
        Me.panel色認定済み = New System.Windows.Forms.Panel
        Me.Label165 = New System.Windows.Forms.Label
        Me.panel色認定済み_期限 = New System.Windows.Forms.Panel
        Me.Label166 = New System.Windows.Forms.Label
        Me.Label167 = New System.Windows.Forms.Label
        Me.panel色その他 = New System.Windows.Forms.Panel
        Me.My円グラフ_申請区分 = New TelmeVik.My円グラフ
        Me.My円グラフ_要介護度 = New TelmeVik.My円グラフ
        Me.My円グラフ_世帯類型 = New TelmeVik.My円グラフ
        Me.Label141 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label131 = New System.Windows.Forms.Label
        Me.Label133 = New System.Windows.Forms.Label
        Me.Panel47 = New System.Windows.Forms.Panel
        Me.lbl総合計 = New System.Windows.Forms.Label
        Me.Panel50 = New System.Windows.Forms.Panel
        Me.lbl不明 = New System.Windows.Forms.Label
        Me.Label139 = New System.Windows.Forms.Label
        Me.Panel48 = New System.Windows.Forms.Panel
        Me.lbl要支援合計 = New System.Windows.Forms.Label
        Me.Panel49 = New System.Windows.Forms.Panel
        Me.lbl要介護合計 = New System.Windows.Forms.Label
        Me.Label136 = New System.Windows.Forms.Label
        Me.Panel39 = New System.Windows.Forms.Panel
        Me.lbl人数未設定 = New System.Windows.Forms.Label
        Me.Label175 = New System.Windows.Forms.Label
        Me.lbl人数その他家族と同居など = New System.Windows.Forms.Label
        Me.Label177 = New System.Windows.Forms.Label
        Me.lbl割合未設定 = New System.Windows.Forms.Label
        Me.Label179 = New System.Windows.Forms.Label
        Me.lbl割合その他家族と同居など = New System.Windows.Forms.Label
        Me.Label181 = New System.Windows.Forms.Label
        Me.Label173 = New System.Windows.Forms.Label
        Me.Label172 = New System.Windows.Forms.Label
        Me.panel色その他家族と同居など = New System.Windows.Forms.Panel
        Me.panel色未設定 = New System.Windows.Forms.Panel
        Me.lbl人数夫婦のみ世帯 = New System.Windows.Forms.Label
        Me.Label54 = New System.Windows.Forms.Label
        Me.lbl人数ひとり暮らし = New System.Windows.Forms.Label
        Me.Label56 = New System.Windows.Forms.Label
        Me.lbl割合夫婦のみ世帯 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.lbl割合ひとり暮らし = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.panel色ひとり暮らし = New System.Windows.Forms.Panel
        Me.Label30 = New System.Windows.Forms.Label
        Me.panel色夫婦のみ世帯 = New System.Windows.Forms.Panel
        Me.Label36 = New System.Windows.Forms.Label
        Me.Panel38 = New System.Windows.Forms.Panel
        Me.lbl割合不明 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.panel色不明 = New System.Windows.Forms.Panel
        Me.lbl割合要介護5 = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.lbl割合要介護4 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.lbl割合要介護3 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.lbl割合要介護2 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.lbl割合要介護1 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.lbl割合要支援2 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.lbl割合要支援1 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.panel色要支援1 = New System.Windows.Forms.Panel
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.panel色要支援2 = New System.Windows.Forms.Panel
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.panel色要介護1 = New System.Windows.Forms.Panel
        Me.Label22 = New System.Windows.Forms.Label
        Me.panel色要介護2 = New System.Windows.Forms.Panel
        Me.panel色要介護4 = New System.Windows.Forms.Panel
        Me.Label20 = New System.Windows.Forms.Label
        Me.panel色要介護3 = New System.Windows.Forms.Panel
        Me.panel色要介護5 = New System.Windows.Forms.Panel
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.zBase機能説明 = New System.Windows.Forms.Panel
        Me.pic背景_機能説明 = New System.Windows.Forms.PictureBox
        Me.zBase機能ボタン.SuspendLayout()
        Me.zBase統計情報.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel27.SuspendLayout()
        Me.Panel43.SuspendLayout()
        Me.Panel44.SuspendLayout()
        Me.Panel45.SuspendLayout()
        Me.Panel19.SuspendLayout()
        Me.Panel20.SuspendLayout()
        Me.Panel21.SuspendLayout()
        Me.Panel22.SuspendLayout()
        Me.Panel23.SuspendLayout()
        Me.Panel25.SuspendLayout()
        Me.Panel26.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.Panel17.SuspendLayout()
        Me.Panel18.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel56.SuspendLayout()
        Me.Panel28.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel47.SuspendLayout()
        Me.Panel50.SuspendLayout()
        Me.Panel48.SuspendLayout()
        Me.Panel49.SuspendLayout()
        Me.Panel39.SuspendLayout()
        Me.Panel38.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.zBase機能説明.SuspendLayout()
        CType(Me.pic背景_機能説明, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'zBase機能ボタン
        '
        Me.zBase機能ボタン.BackColor = System.Drawing.Color.FromArgb(CType(CType(143, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(209, Byte), Integer))
        Me.zBase機能ボタン.Controls.Add(Me.btn表示内容_統計情報)
        Me.zBase機能ボタン.Controls.Add(Me.btn表示内容_機能説明)
        Me.zBase機能ボタン.Location = New System.Drawing.Point(777, 62)
        Me.zBase機能ボタン.Name = "zBase機能ボタン"
        Me.zBase機能ボタン.Size = New System.Drawing.Size(174, 24)
        Me.zBase機能ボタン.TabIndex = 370
        '
        'btn表示内容_統計情報
        '
        Me.btn表示内容_統計情報._MyIs選択中ダブルクリック不可 = False
        Me.btn表示内容_統計情報._MyIs選択状態 = False
        Me.btn表示内容_統計情報._Myツールチップ = ""
        Me.btn表示内容_統計情報._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn表示内容_統計情報._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn表示内容_統計情報._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn表示内容_統計情報._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn表示内容_統計情報._Myボタンタイプ = TelmeVik.en.ButtonType.選択固定_ボタン動作
        Me.btn表示内容_統計情報._My文字列 = "統計情報"
        Me.btn表示内容_統計情報._My文字列フォント = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.btn表示内容_統計情報._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.btn表示内容_統計情報._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn表示内容_統計情報._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn表示内容_統計情報._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn表示内容_統計情報._My無効_表面色 = System.Drawing.Color.White
        Me.btn表示内容_統計情報._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn表示内容_統計情報._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn表示内容_統計情報._My通常_文字色 = System.Drawing.Color.Black
        Me.btn表示内容_統計情報._My通常_表面色 = System.Drawing.Color.White
        Me.btn表示内容_統計情報._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn表示内容_統計情報._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn表示内容_統計情報._My選択中_文字色 = System.Drawing.Color.White
        Me.btn表示内容_統計情報._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn表示内容_統計情報.Location = New System.Drawing.Point(5, 3)
        Me.btn表示内容_統計情報.Name = "btn表示内容_統計情報"
        Me.btn表示内容_統計情報.Size = New System.Drawing.Size(80, 18)
        Me.btn表示内容_統計情報.TabIndex = 369
        '
        'btn表示内容_機能説明
        '
        Me.btn表示内容_機能説明._MyIs選択中ダブルクリック不可 = False
        Me.btn表示内容_機能説明._MyIs選択状態 = True
        Me.btn表示内容_機能説明._Myツールチップ = ""
        Me.btn表示内容_機能説明._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn表示内容_機能説明._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn表示内容_機能説明._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn表示内容_機能説明._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn表示内容_機能説明._Myボタンタイプ = TelmeVik.en.ButtonType.選択固定_ボタン動作
        Me.btn表示内容_機能説明._My文字列 = "機能説明"
        Me.btn表示内容_機能説明._My文字列フォント = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.btn表示内容_機能説明._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.btn表示内容_機能説明._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn表示内容_機能説明._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn表示内容_機能説明._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn表示内容_機能説明._My無効_表面色 = System.Drawing.Color.White
        Me.btn表示内容_機能説明._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn表示内容_機能説明._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn表示内容_機能説明._My通常_文字色 = System.Drawing.Color.Black
        Me.btn表示内容_機能説明._My通常_表面色 = System.Drawing.Color.White
        Me.btn表示内容_機能説明._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn表示内容_機能説明._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn表示内容_機能説明._My選択中_文字色 = System.Drawing.Color.White
        Me.btn表示内容_機能説明._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn表示内容_機能説明.Location = New System.Drawing.Point(91, 3)
        Me.btn表示内容_機能説明.Name = "btn表示内容_機能説明"
        Me.btn表示内容_機能説明.Size = New System.Drawing.Size(80, 18)
        Me.btn表示内容_機能説明.TabIndex = 368
        '
        'zBase統計情報
        '
        Me.zBase統計情報.Controls.Add(Me.Label1)
        Me.zBase統計情報.Controls.Add(Me.GroupBox3)
        Me.zBase統計情報.Controls.Add(Me.Panel28)
        Me.zBase統計情報.Controls.Add(Me.My円グラフ_申請区分)
        Me.zBase統計情報.Controls.Add(Me.My円グラフ_要介護度)
        Me.zBase統計情報.Controls.Add(Me.My円グラフ_世帯類型)
        Me.zBase統計情報.Controls.Add(Me.Label141)
        Me.zBase統計情報.Controls.Add(Me.GroupBox1)
        Me.zBase統計情報.Controls.Add(Me.Panel39)
        Me.zBase統計情報.Controls.Add(Me.Panel38)
        Me.zBase統計情報.Controls.Add(Me.Label28)
        Me.zBase統計情報.Controls.Add(Me.Label27)
        Me.zBase統計情報.Controls.Add(Me.PictureBox1)
        Me.zBase統計情報.Location = New System.Drawing.Point(2, 0)
        Me.zBase統計情報.Name = "zBase統計情報"
        Me.zBase統計情報.Size = New System.Drawing.Size(1015, 666)
        Me.zBase統計情報.TabIndex = 372
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(44, 577)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(390, 12)
        Me.Label1.TabIndex = 484
        Me.Label1.Text = "※不明：自立および被保険者証が、申請中または有効期間切れを対象とします。"
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.GroupBox3.Controls.Add(Me.Panel10)
        Me.GroupBox3.Location = New System.Drawing.Point(74, 428)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(859, 106)
        Me.GroupBox3.TabIndex = 483
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "要介護度人数構成"
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel10.Controls.Add(Me.Label59)
        Me.Panel10.Controls.Add(Me.Panel1)
        Me.Panel10.Controls.Add(Me.Panel2)
        Me.Panel10.Controls.Add(Me.Panel27)
        Me.Panel10.Controls.Add(Me.Panel43)
        Me.Panel10.Controls.Add(Me.Panel44)
        Me.Panel10.Controls.Add(Me.Panel45)
        Me.Panel10.Controls.Add(Me.Label130)
        Me.Panel10.Controls.Add(Me.Panel19)
        Me.Panel10.Controls.Add(Me.Panel20)
        Me.Panel10.Controls.Add(Me.Panel21)
        Me.Panel10.Controls.Add(Me.Panel22)
        Me.Panel10.Controls.Add(Me.Panel23)
        Me.Panel10.Controls.Add(Me.Panel25)
        Me.Panel10.Controls.Add(Me.Panel26)
        Me.Panel10.Controls.Add(Me.Panel11)
        Me.Panel10.Controls.Add(Me.Panel12)
        Me.Panel10.Controls.Add(Me.Panel13)
        Me.Panel10.Controls.Add(Me.Panel14)
        Me.Panel10.Controls.Add(Me.Panel15)
        Me.Panel10.Controls.Add(Me.Panel17)
        Me.Panel10.Controls.Add(Me.Panel18)
        Me.Panel10.Controls.Add(Me.Label4)
        Me.Panel10.Controls.Add(Me.Panel9)
        Me.Panel10.Controls.Add(Me.Label5)
        Me.Panel10.Controls.Add(Me.Panel8)
        Me.Panel10.Controls.Add(Me.Label6)
        Me.Panel10.Controls.Add(Me.Panel5)
        Me.Panel10.Controls.Add(Me.Label7)
        Me.Panel10.Controls.Add(Me.Panel6)
        Me.Panel10.Controls.Add(Me.Label8)
        Me.Panel10.Controls.Add(Me.Panel7)
        Me.Panel10.Controls.Add(Me.Label10)
        Me.Panel10.Controls.Add(Me.Panel3)
        Me.Panel10.Controls.Add(Me.Label11)
        Me.Panel10.Controls.Add(Me.Panel56)
        Me.Panel10.Controls.Add(Me.Label12)
        Me.Panel10.Controls.Add(Me.Label14)
        Me.Panel10.Controls.Add(Me.Label13)
        Me.Panel10.Location = New System.Drawing.Point(17, 14)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(836, 89)
        Me.Panel10.TabIndex = 467
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label59.Location = New System.Drawing.Point(765, 5)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(53, 12)
        Me.Label59.TabIndex = 420
        Me.Label59.Text = "平均年齢"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.lbl平均年齢_合計)
        Me.Panel1.Controls.Add(Me.Label43)
        Me.Panel1.Location = New System.Drawing.Point(753, 64)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(75, 20)
        Me.Panel1.TabIndex = 419
        '
        'lbl平均年齢_合計
        '
        Me.lbl平均年齢_合計.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lbl平均年齢_合計.ForeColor = System.Drawing.Color.Maroon
        Me.lbl平均年齢_合計.Location = New System.Drawing.Point(14, 2)
        Me.lbl平均年齢_合計.Name = "lbl平均年齢_合計"
        Me.lbl平均年齢_合計.Size = New System.Drawing.Size(32, 12)
        Me.lbl平均年齢_合計.TabIndex = 492
        Me.lbl平均年齢_合計.Text = "999.9"
        Me.lbl平均年齢_合計.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label43.Location = New System.Drawing.Point(45, 2)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(17, 12)
        Me.Label43.TabIndex = 491
        Me.Label43.Text = "歳"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.lbl平均年齢_女性)
        Me.Panel2.Controls.Add(Me.Label39)
        Me.Panel2.Location = New System.Drawing.Point(753, 42)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(75, 20)
        Me.Panel2.TabIndex = 418
        '
        'lbl平均年齢_女性
        '
        Me.lbl平均年齢_女性.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lbl平均年齢_女性.ForeColor = System.Drawing.Color.Maroon
        Me.lbl平均年齢_女性.Location = New System.Drawing.Point(14, 3)
        Me.lbl平均年齢_女性.Name = "lbl平均年齢_女性"
        Me.lbl平均年齢_女性.Size = New System.Drawing.Size(32, 12)
        Me.lbl平均年齢_女性.TabIndex = 490
        Me.lbl平均年齢_女性.Text = "999.9"
        Me.lbl平均年齢_女性.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label39.Location = New System.Drawing.Point(45, 3)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(17, 12)
        Me.Label39.TabIndex = 489
        Me.Label39.Text = "歳"
        '
        'Panel27
        '
        Me.Panel27.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel27.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel27.Controls.Add(Me.lbl平均年齢_男性)
        Me.Panel27.Controls.Add(Me.Label34)
        Me.Panel27.Location = New System.Drawing.Point(753, 20)
        Me.Panel27.Name = "Panel27"
        Me.Panel27.Size = New System.Drawing.Size(75, 20)
        Me.Panel27.TabIndex = 417
        '
        'lbl平均年齢_男性
        '
        Me.lbl平均年齢_男性.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lbl平均年齢_男性.ForeColor = System.Drawing.Color.Maroon
        Me.lbl平均年齢_男性.Location = New System.Drawing.Point(14, 4)
        Me.lbl平均年齢_男性.Name = "lbl平均年齢_男性"
        Me.lbl平均年齢_男性.Size = New System.Drawing.Size(32, 12)
        Me.lbl平均年齢_男性.TabIndex = 488
        Me.lbl平均年齢_男性.Text = "999.9"
        Me.lbl平均年齢_男性.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label34.Location = New System.Drawing.Point(45, 4)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(17, 12)
        Me.Label34.TabIndex = 487
        Me.Label34.Text = "歳"
        '
        'Panel43
        '
        Me.Panel43.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.Panel43.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel43.Controls.Add(Me.lbl男女_不明)
        Me.Panel43.Controls.Add(Me.Label53)
        Me.Panel43.Controls.Add(Me.Label123)
        Me.Panel43.Location = New System.Drawing.Point(668, 64)
        Me.Panel43.Name = "Panel43"
        Me.Panel43.Size = New System.Drawing.Size(75, 20)
        Me.Panel43.TabIndex = 416
        '
        'lbl男女_不明
        '
        Me.lbl男女_不明.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.lbl男女_不明.Location = New System.Drawing.Point(12, 2)
        Me.lbl男女_不明.Name = "lbl男女_不明"
        Me.lbl男女_不明.Size = New System.Drawing.Size(47, 12)
        Me.lbl男女_不明.TabIndex = 436
        Me.lbl男女_不明.Text = "9,999 名"
        Me.lbl男女_不明.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Label53.Location = New System.Drawing.Point(12, 3)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(47, 12)
        Me.Label53.TabIndex = 437
        Me.Label53.Text = "9,999 名"
        '
        'Label123
        '
        Me.Label123.AutoSize = True
        Me.Label123.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Label123.Location = New System.Drawing.Point(12, 2)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(47, 12)
        Me.Label123.TabIndex = 438
        Me.Label123.Text = "9,999 名"
        '
        'Panel44
        '
        Me.Panel44.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.Panel44.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel44.Controls.Add(Me.lbl女性_不明)
        Me.Panel44.Controls.Add(Me.Label125)
        Me.Panel44.Controls.Add(Me.Label126)
        Me.Panel44.Location = New System.Drawing.Point(668, 42)
        Me.Panel44.Name = "Panel44"
        Me.Panel44.Size = New System.Drawing.Size(75, 20)
        Me.Panel44.TabIndex = 415
        '
        'lbl女性_不明
        '
        Me.lbl女性_不明.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.lbl女性_不明.Location = New System.Drawing.Point(12, 2)
        Me.lbl女性_不明.Name = "lbl女性_不明"
        Me.lbl女性_不明.Size = New System.Drawing.Size(47, 12)
        Me.lbl女性_不明.TabIndex = 436
        Me.lbl女性_不明.Text = "9,999 名"
        Me.lbl女性_不明.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label125
        '
        Me.Label125.AutoSize = True
        Me.Label125.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Label125.Location = New System.Drawing.Point(12, 3)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(47, 12)
        Me.Label125.TabIndex = 437
        Me.Label125.Text = "9,999 名"
        '
        'Label126
        '
        Me.Label126.AutoSize = True
        Me.Label126.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Label126.Location = New System.Drawing.Point(12, 2)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(47, 12)
        Me.Label126.TabIndex = 438
        Me.Label126.Text = "9,999 名"
        '
        'Panel45
        '
        Me.Panel45.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.Panel45.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel45.Controls.Add(Me.lbl男性_不明)
        Me.Panel45.Controls.Add(Me.Label128)
        Me.Panel45.Controls.Add(Me.Label129)
        Me.Panel45.Location = New System.Drawing.Point(668, 20)
        Me.Panel45.Name = "Panel45"
        Me.Panel45.Size = New System.Drawing.Size(75, 20)
        Me.Panel45.TabIndex = 414
        '
        'lbl男性_不明
        '
        Me.lbl男性_不明.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.lbl男性_不明.Location = New System.Drawing.Point(12, 2)
        Me.lbl男性_不明.Name = "lbl男性_不明"
        Me.lbl男性_不明.Size = New System.Drawing.Size(47, 12)
        Me.lbl男性_不明.TabIndex = 436
        Me.lbl男性_不明.Text = "9,999 名"
        Me.lbl男性_不明.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label128
        '
        Me.Label128.AutoSize = True
        Me.Label128.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Label128.Location = New System.Drawing.Point(12, 3)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(47, 12)
        Me.Label128.TabIndex = 437
        Me.Label128.Text = "9,999 名"
        '
        'Label129
        '
        Me.Label129.AutoSize = True
        Me.Label129.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Label129.Location = New System.Drawing.Point(12, 2)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(47, 12)
        Me.Label129.TabIndex = 438
        Me.Label129.Text = "9,999 名"
        '
        'Label130
        '
        Me.Label130.AutoSize = True
        Me.Label130.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label130.Location = New System.Drawing.Point(687, 5)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(29, 12)
        Me.Label130.TabIndex = 413
        Me.Label130.Text = "不明"
        '
        'Panel19
        '
        Me.Panel19.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.Panel19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel19.Controls.Add(Me.lbl男女_要介護5)
        Me.Panel19.Controls.Add(Me.Label121)
        Me.Panel19.Controls.Add(Me.Label122)
        Me.Panel19.Location = New System.Drawing.Point(590, 64)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(75, 20)
        Me.Panel19.TabIndex = 412
        '
        'lbl男女_要介護5
        '
        Me.lbl男女_要介護5.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.lbl男女_要介護5.Location = New System.Drawing.Point(12, 2)
        Me.lbl男女_要介護5.Name = "lbl男女_要介護5"
        Me.lbl男女_要介護5.Size = New System.Drawing.Size(47, 12)
        Me.lbl男女_要介護5.TabIndex = 436
        Me.lbl男女_要介護5.Text = "9,999 名"
        Me.lbl男女_要介護5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label121
        '
        Me.Label121.AutoSize = True
        Me.Label121.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Label121.Location = New System.Drawing.Point(12, 3)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(47, 12)
        Me.Label121.TabIndex = 437
        Me.Label121.Text = "9,999 名"
        '
        'Label122
        '
        Me.Label122.AutoSize = True
        Me.Label122.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Label122.Location = New System.Drawing.Point(12, 2)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(47, 12)
        Me.Label122.TabIndex = 438
        Me.Label122.Text = "9,999 名"
        '
        'Panel20
        '
        Me.Panel20.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.Panel20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel20.Controls.Add(Me.lbl男女_要介護4)
        Me.Panel20.Controls.Add(Me.Label112)
        Me.Panel20.Controls.Add(Me.Label113)
        Me.Panel20.Location = New System.Drawing.Point(512, 64)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(75, 20)
        Me.Panel20.TabIndex = 411
        '
        'lbl男女_要介護4
        '
        Me.lbl男女_要介護4.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.lbl男女_要介護4.Location = New System.Drawing.Point(12, 2)
        Me.lbl男女_要介護4.Name = "lbl男女_要介護4"
        Me.lbl男女_要介護4.Size = New System.Drawing.Size(47, 12)
        Me.lbl男女_要介護4.TabIndex = 436
        Me.lbl男女_要介護4.Text = "9,999 名"
        Me.lbl男女_要介護4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label112
        '
        Me.Label112.AutoSize = True
        Me.Label112.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Label112.Location = New System.Drawing.Point(12, 3)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(47, 12)
        Me.Label112.TabIndex = 437
        Me.Label112.Text = "9,999 名"
        '
        'Label113
        '
        Me.Label113.AutoSize = True
        Me.Label113.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Label113.Location = New System.Drawing.Point(12, 2)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(47, 12)
        Me.Label113.TabIndex = 438
        Me.Label113.Text = "9,999 名"
        '
        'Panel21
        '
        Me.Panel21.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.Panel21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel21.Controls.Add(Me.lbl男女_要介護3)
        Me.Panel21.Controls.Add(Me.Label103)
        Me.Panel21.Controls.Add(Me.Label104)
        Me.Panel21.Location = New System.Drawing.Point(434, 64)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(75, 20)
        Me.Panel21.TabIndex = 410
        '
        'lbl男女_要介護3
        '
        Me.lbl男女_要介護3.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.lbl男女_要介護3.Location = New System.Drawing.Point(12, 2)
        Me.lbl男女_要介護3.Name = "lbl男女_要介護3"
        Me.lbl男女_要介護3.Size = New System.Drawing.Size(47, 12)
        Me.lbl男女_要介護3.TabIndex = 436
        Me.lbl男女_要介護3.Text = "9,999 名"
        Me.lbl男女_要介護3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Label103.Location = New System.Drawing.Point(12, 3)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(47, 12)
        Me.Label103.TabIndex = 437
        Me.Label103.Text = "9,999 名"
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Label104.Location = New System.Drawing.Point(12, 2)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(47, 12)
        Me.Label104.TabIndex = 438
        Me.Label104.Text = "9,999 名"
        '
        'Panel22
        '
        Me.Panel22.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.Panel22.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel22.Controls.Add(Me.lbl男女_要介護2)
        Me.Panel22.Controls.Add(Me.Label94)
        Me.Panel22.Controls.Add(Me.Label95)
        Me.Panel22.Location = New System.Drawing.Point(356, 64)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(75, 20)
        Me.Panel22.TabIndex = 409
        '
        'lbl男女_要介護2
        '
        Me.lbl男女_要介護2.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.lbl男女_要介護2.Location = New System.Drawing.Point(12, 2)
        Me.lbl男女_要介護2.Name = "lbl男女_要介護2"
        Me.lbl男女_要介護2.Size = New System.Drawing.Size(47, 12)
        Me.lbl男女_要介護2.TabIndex = 436
        Me.lbl男女_要介護2.Text = "9,999 名"
        Me.lbl男女_要介護2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Label94.Location = New System.Drawing.Point(12, 3)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(47, 12)
        Me.Label94.TabIndex = 437
        Me.Label94.Text = "9,999 名"
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Label95.Location = New System.Drawing.Point(12, 2)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(47, 12)
        Me.Label95.TabIndex = 438
        Me.Label95.Text = "9,999 名"
        '
        'Panel23
        '
        Me.Panel23.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.Panel23.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel23.Controls.Add(Me.lbl男女_要介護1)
        Me.Panel23.Controls.Add(Me.Label85)
        Me.Panel23.Controls.Add(Me.Label86)
        Me.Panel23.Location = New System.Drawing.Point(278, 64)
        Me.Panel23.Name = "Panel23"
        Me.Panel23.Size = New System.Drawing.Size(75, 20)
        Me.Panel23.TabIndex = 408
        '
        'lbl男女_要介護1
        '
        Me.lbl男女_要介護1.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.lbl男女_要介護1.Location = New System.Drawing.Point(12, 2)
        Me.lbl男女_要介護1.Name = "lbl男女_要介護1"
        Me.lbl男女_要介護1.Size = New System.Drawing.Size(47, 12)
        Me.lbl男女_要介護1.TabIndex = 436
        Me.lbl男女_要介護1.Text = "9,999 名"
        Me.lbl男女_要介護1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Label85.Location = New System.Drawing.Point(12, 3)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(47, 12)
        Me.Label85.TabIndex = 437
        Me.Label85.Text = "9,999 名"
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Label86.Location = New System.Drawing.Point(12, 2)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(47, 12)
        Me.Label86.TabIndex = 438
        Me.Label86.Text = "9,999 名"
        '
        'Panel25
        '
        Me.Panel25.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.Panel25.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel25.Controls.Add(Me.lbl男女_要支援2)
        Me.Panel25.Controls.Add(Me.Label67)
        Me.Panel25.Controls.Add(Me.Label68)
        Me.Panel25.Location = New System.Drawing.Point(122, 64)
        Me.Panel25.Name = "Panel25"
        Me.Panel25.Size = New System.Drawing.Size(75, 20)
        Me.Panel25.TabIndex = 406
        '
        'lbl男女_要支援2
        '
        Me.lbl男女_要支援2.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.lbl男女_要支援2.Location = New System.Drawing.Point(12, 2)
        Me.lbl男女_要支援2.Name = "lbl男女_要支援2"
        Me.lbl男女_要支援2.Size = New System.Drawing.Size(47, 12)
        Me.lbl男女_要支援2.TabIndex = 436
        Me.lbl男女_要支援2.Text = "9,999 名"
        Me.lbl男女_要支援2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Label67.Location = New System.Drawing.Point(12, 3)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(47, 12)
        Me.Label67.TabIndex = 437
        Me.Label67.Text = "9,999 名"
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Label68.Location = New System.Drawing.Point(12, 2)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(47, 12)
        Me.Label68.TabIndex = 438
        Me.Label68.Text = "9,999 名"
        '
        'Panel26
        '
        Me.Panel26.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.Panel26.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel26.Controls.Add(Me.lbl男女_要支援1)
        Me.Panel26.Location = New System.Drawing.Point(44, 64)
        Me.Panel26.Name = "Panel26"
        Me.Panel26.Size = New System.Drawing.Size(75, 20)
        Me.Panel26.TabIndex = 405
        '
        'lbl男女_要支援1
        '
        Me.lbl男女_要支援1.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.lbl男女_要支援1.Location = New System.Drawing.Point(16, 3)
        Me.lbl男女_要支援1.Name = "lbl男女_要支援1"
        Me.lbl男女_要支援1.Size = New System.Drawing.Size(47, 12)
        Me.lbl男女_要支援1.TabIndex = 435
        Me.lbl男女_要支援1.Text = "9,999 名"
        Me.lbl男女_要支援1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel11
        '
        Me.Panel11.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.Panel11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel11.Controls.Add(Me.lbl女性_要介護5)
        Me.Panel11.Controls.Add(Me.Label118)
        Me.Panel11.Controls.Add(Me.Label119)
        Me.Panel11.Location = New System.Drawing.Point(590, 42)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(75, 20)
        Me.Panel11.TabIndex = 404
        '
        'lbl女性_要介護5
        '
        Me.lbl女性_要介護5.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.lbl女性_要介護5.Location = New System.Drawing.Point(12, 2)
        Me.lbl女性_要介護5.Name = "lbl女性_要介護5"
        Me.lbl女性_要介護5.Size = New System.Drawing.Size(47, 12)
        Me.lbl女性_要介護5.TabIndex = 436
        Me.lbl女性_要介護5.Text = "9,999 名"
        Me.lbl女性_要介護5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label118
        '
        Me.Label118.AutoSize = True
        Me.Label118.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Label118.Location = New System.Drawing.Point(12, 3)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(47, 12)
        Me.Label118.TabIndex = 437
        Me.Label118.Text = "9,999 名"
        '
        'Label119
        '
        Me.Label119.AutoSize = True
        Me.Label119.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Label119.Location = New System.Drawing.Point(12, 2)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(47, 12)
        Me.Label119.TabIndex = 438
        Me.Label119.Text = "9,999 名"
        '
        'Panel12
        '
        Me.Panel12.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.Panel12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel12.Controls.Add(Me.lbl女性_要介護4)
        Me.Panel12.Controls.Add(Me.Label109)
        Me.Panel12.Controls.Add(Me.Label110)
        Me.Panel12.Location = New System.Drawing.Point(512, 42)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(75, 20)
        Me.Panel12.TabIndex = 403
        '
        'lbl女性_要介護4
        '
        Me.lbl女性_要介護4.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.lbl女性_要介護4.Location = New System.Drawing.Point(12, 2)
        Me.lbl女性_要介護4.Name = "lbl女性_要介護4"
        Me.lbl女性_要介護4.Size = New System.Drawing.Size(47, 12)
        Me.lbl女性_要介護4.TabIndex = 436
        Me.lbl女性_要介護4.Text = "9,999 名"
        Me.lbl女性_要介護4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label109
        '
        Me.Label109.AutoSize = True
        Me.Label109.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Label109.Location = New System.Drawing.Point(12, 3)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(47, 12)
        Me.Label109.TabIndex = 437
        Me.Label109.Text = "9,999 名"
        '
        'Label110
        '
        Me.Label110.AutoSize = True
        Me.Label110.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Label110.Location = New System.Drawing.Point(12, 2)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(47, 12)
        Me.Label110.TabIndex = 438
        Me.Label110.Text = "9,999 名"
        '
        'Panel13
        '
        Me.Panel13.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.Panel13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel13.Controls.Add(Me.lbl女性_要介護3)
        Me.Panel13.Controls.Add(Me.Label100)
        Me.Panel13.Controls.Add(Me.Label101)
        Me.Panel13.Location = New System.Drawing.Point(434, 42)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(75, 20)
        Me.Panel13.TabIndex = 402
        '
        'lbl女性_要介護3
        '
        Me.lbl女性_要介護3.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.lbl女性_要介護3.Location = New System.Drawing.Point(12, 2)
        Me.lbl女性_要介護3.Name = "lbl女性_要介護3"
        Me.lbl女性_要介護3.Size = New System.Drawing.Size(47, 12)
        Me.lbl女性_要介護3.TabIndex = 436
        Me.lbl女性_要介護3.Text = "9,999 名"
        Me.lbl女性_要介護3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Label100.Location = New System.Drawing.Point(12, 3)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(47, 12)
        Me.Label100.TabIndex = 437
        Me.Label100.Text = "9,999 名"
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Label101.Location = New System.Drawing.Point(12, 2)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(47, 12)
        Me.Label101.TabIndex = 438
        Me.Label101.Text = "9,999 名"
        '
        'Panel14
        '
        Me.Panel14.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.Panel14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel14.Controls.Add(Me.lbl女性_要介護2)
        Me.Panel14.Controls.Add(Me.Label91)
        Me.Panel14.Controls.Add(Me.Label92)
        Me.Panel14.Location = New System.Drawing.Point(356, 42)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(75, 20)
        Me.Panel14.TabIndex = 401
        '
        'lbl女性_要介護2
        '
        Me.lbl女性_要介護2.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.lbl女性_要介護2.Location = New System.Drawing.Point(12, 2)
        Me.lbl女性_要介護2.Name = "lbl女性_要介護2"
        Me.lbl女性_要介護2.Size = New System.Drawing.Size(47, 12)
        Me.lbl女性_要介護2.TabIndex = 436
        Me.lbl女性_要介護2.Text = "9,999 名"
        Me.lbl女性_要介護2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Label91.Location = New System.Drawing.Point(12, 3)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(47, 12)
        Me.Label91.TabIndex = 437
        Me.Label91.Text = "9,999 名"
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Label92.Location = New System.Drawing.Point(12, 2)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(47, 12)
        Me.Label92.TabIndex = 438
        Me.Label92.Text = "9,999 名"
        '
        'Panel15
        '
        Me.Panel15.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.Panel15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel15.Controls.Add(Me.lbl女性_要介護1)
        Me.Panel15.Controls.Add(Me.Label82)
        Me.Panel15.Controls.Add(Me.Label83)
        Me.Panel15.Location = New System.Drawing.Point(278, 42)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(75, 20)
        Me.Panel15.TabIndex = 400
        '
        'lbl女性_要介護1
        '
        Me.lbl女性_要介護1.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.lbl女性_要介護1.Location = New System.Drawing.Point(12, 2)
        Me.lbl女性_要介護1.Name = "lbl女性_要介護1"
        Me.lbl女性_要介護1.Size = New System.Drawing.Size(47, 12)
        Me.lbl女性_要介護1.TabIndex = 436
        Me.lbl女性_要介護1.Text = "9,999 名"
        Me.lbl女性_要介護1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Label82.Location = New System.Drawing.Point(12, 3)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(47, 12)
        Me.Label82.TabIndex = 437
        Me.Label82.Text = "9,999 名"
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Label83.Location = New System.Drawing.Point(12, 2)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(47, 12)
        Me.Label83.TabIndex = 438
        Me.Label83.Text = "9,999 名"
        '
        'Panel17
        '
        Me.Panel17.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.Panel17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel17.Controls.Add(Me.lbl女性_要支援2)
        Me.Panel17.Controls.Add(Me.Label64)
        Me.Panel17.Controls.Add(Me.Label65)
        Me.Panel17.Location = New System.Drawing.Point(122, 42)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(75, 20)
        Me.Panel17.TabIndex = 398
        '
        'lbl女性_要支援2
        '
        Me.lbl女性_要支援2.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.lbl女性_要支援2.Location = New System.Drawing.Point(12, 2)
        Me.lbl女性_要支援2.Name = "lbl女性_要支援2"
        Me.lbl女性_要支援2.Size = New System.Drawing.Size(47, 12)
        Me.lbl女性_要支援2.TabIndex = 436
        Me.lbl女性_要支援2.Text = "9,999 名"
        Me.lbl女性_要支援2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Label64.Location = New System.Drawing.Point(12, 3)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(47, 12)
        Me.Label64.TabIndex = 437
        Me.Label64.Text = "9,999 名"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Label65.Location = New System.Drawing.Point(12, 2)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(47, 12)
        Me.Label65.TabIndex = 438
        Me.Label65.Text = "9,999 名"
        '
        'Panel18
        '
        Me.Panel18.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.Panel18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel18.Controls.Add(Me.lbl女性_要支援1)
        Me.Panel18.Location = New System.Drawing.Point(44, 42)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(75, 20)
        Me.Panel18.TabIndex = 397
        '
        'lbl女性_要支援1
        '
        Me.lbl女性_要支援1.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.lbl女性_要支援1.Location = New System.Drawing.Point(16, 4)
        Me.lbl女性_要支援1.Name = "lbl女性_要支援1"
        Me.lbl女性_要支援1.Size = New System.Drawing.Size(47, 12)
        Me.lbl女性_要支援1.TabIndex = 434
        Me.lbl女性_要支援1.Text = "9,999 名"
        Me.lbl女性_要支援1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(9, 26)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(29, 12)
        Me.Label4.TabIndex = 378
        Me.Label4.Text = "男性"
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.Panel9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel9.Controls.Add(Me.lbl男性_要介護5)
        Me.Panel9.Controls.Add(Me.Label115)
        Me.Panel9.Controls.Add(Me.Label116)
        Me.Panel9.Location = New System.Drawing.Point(590, 20)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(75, 20)
        Me.Panel9.TabIndex = 396
        '
        'lbl男性_要介護5
        '
        Me.lbl男性_要介護5.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.lbl男性_要介護5.Location = New System.Drawing.Point(12, 2)
        Me.lbl男性_要介護5.Name = "lbl男性_要介護5"
        Me.lbl男性_要介護5.Size = New System.Drawing.Size(47, 12)
        Me.lbl男性_要介護5.TabIndex = 436
        Me.lbl男性_要介護5.Text = "9,999 名"
        Me.lbl男性_要介護5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label115
        '
        Me.Label115.AutoSize = True
        Me.Label115.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Label115.Location = New System.Drawing.Point(12, 3)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(47, 12)
        Me.Label115.TabIndex = 437
        Me.Label115.Text = "9,999 名"
        '
        'Label116
        '
        Me.Label116.AutoSize = True
        Me.Label116.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Label116.Location = New System.Drawing.Point(12, 2)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(47, 12)
        Me.Label116.TabIndex = 438
        Me.Label116.Text = "9,999 名"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(9, 48)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(29, 12)
        Me.Label5.TabIndex = 379
        Me.Label5.Text = "女性"
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel8.Controls.Add(Me.lbl男性_要介護4)
        Me.Panel8.Controls.Add(Me.Label106)
        Me.Panel8.Controls.Add(Me.Label107)
        Me.Panel8.Location = New System.Drawing.Point(512, 20)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(75, 20)
        Me.Panel8.TabIndex = 395
        '
        'lbl男性_要介護4
        '
        Me.lbl男性_要介護4.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.lbl男性_要介護4.Location = New System.Drawing.Point(12, 2)
        Me.lbl男性_要介護4.Name = "lbl男性_要介護4"
        Me.lbl男性_要介護4.Size = New System.Drawing.Size(47, 12)
        Me.lbl男性_要介護4.TabIndex = 436
        Me.lbl男性_要介護4.Text = "9,999 名"
        Me.lbl男性_要介護4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label106
        '
        Me.Label106.AutoSize = True
        Me.Label106.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Label106.Location = New System.Drawing.Point(12, 3)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(47, 12)
        Me.Label106.TabIndex = 437
        Me.Label106.Text = "9,999 名"
        '
        'Label107
        '
        Me.Label107.AutoSize = True
        Me.Label107.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Label107.Location = New System.Drawing.Point(12, 2)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(47, 12)
        Me.Label107.TabIndex = 438
        Me.Label107.Text = "9,999 名"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(9, 69)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(29, 12)
        Me.Label6.TabIndex = 380
        Me.Label6.Text = "合計"
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel5.Controls.Add(Me.lbl男性_要介護3)
        Me.Panel5.Controls.Add(Me.Label97)
        Me.Panel5.Controls.Add(Me.Label98)
        Me.Panel5.Location = New System.Drawing.Point(434, 20)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(75, 20)
        Me.Panel5.TabIndex = 394
        '
        'lbl男性_要介護3
        '
        Me.lbl男性_要介護3.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.lbl男性_要介護3.Location = New System.Drawing.Point(12, 2)
        Me.lbl男性_要介護3.Name = "lbl男性_要介護3"
        Me.lbl男性_要介護3.Size = New System.Drawing.Size(47, 12)
        Me.lbl男性_要介護3.TabIndex = 436
        Me.lbl男性_要介護3.Text = "9,999 名"
        Me.lbl男性_要介護3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Label97.Location = New System.Drawing.Point(12, 3)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(47, 12)
        Me.Label97.TabIndex = 437
        Me.Label97.Text = "9,999 名"
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Label98.Location = New System.Drawing.Point(12, 2)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(47, 12)
        Me.Label98.TabIndex = 438
        Me.Label98.Text = "9,999 名"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(60, 5)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(49, 12)
        Me.Label7.TabIndex = 381
        Me.Label7.Text = "要支援１"
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel6.Controls.Add(Me.lbl男性_要介護2)
        Me.Panel6.Controls.Add(Me.Label88)
        Me.Panel6.Controls.Add(Me.Label89)
        Me.Panel6.Location = New System.Drawing.Point(356, 20)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(75, 20)
        Me.Panel6.TabIndex = 393
        '
        'lbl男性_要介護2
        '
        Me.lbl男性_要介護2.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.lbl男性_要介護2.Location = New System.Drawing.Point(12, 2)
        Me.lbl男性_要介護2.Name = "lbl男性_要介護2"
        Me.lbl男性_要介護2.Size = New System.Drawing.Size(47, 12)
        Me.lbl男性_要介護2.TabIndex = 436
        Me.lbl男性_要介護2.Text = "9,999 名"
        Me.lbl男性_要介護2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Label88.Location = New System.Drawing.Point(12, 3)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(47, 12)
        Me.Label88.TabIndex = 437
        Me.Label88.Text = "9,999 名"
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Label89.Location = New System.Drawing.Point(12, 2)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(47, 12)
        Me.Label89.TabIndex = 438
        Me.Label89.Text = "9,999 名"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(133, 5)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(49, 12)
        Me.Label8.TabIndex = 382
        Me.Label8.Text = "要支援２"
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel7.Controls.Add(Me.lbl男性_要介護1)
        Me.Panel7.Controls.Add(Me.Label79)
        Me.Panel7.Controls.Add(Me.Label80)
        Me.Panel7.Location = New System.Drawing.Point(278, 20)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(75, 20)
        Me.Panel7.TabIndex = 392
        '
        'lbl男性_要介護1
        '
        Me.lbl男性_要介護1.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.lbl男性_要介護1.Location = New System.Drawing.Point(12, 2)
        Me.lbl男性_要介護1.Name = "lbl男性_要介護1"
        Me.lbl男性_要介護1.Size = New System.Drawing.Size(47, 12)
        Me.lbl男性_要介護1.TabIndex = 436
        Me.lbl男性_要介護1.Text = "9,999 名"
        Me.lbl男性_要介護1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Label79.Location = New System.Drawing.Point(12, 3)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(47, 12)
        Me.Label79.TabIndex = 437
        Me.Label79.Text = "9,999 名"
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Label80.Location = New System.Drawing.Point(12, 2)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(47, 12)
        Me.Label80.TabIndex = 438
        Me.Label80.Text = "9,999 名"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(290, 5)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(49, 12)
        Me.Label10.TabIndex = 384
        Me.Label10.Text = "要介護１"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Controls.Add(Me.lbl男性_要支援2)
        Me.Panel3.Controls.Add(Me.Label61)
        Me.Panel3.Controls.Add(Me.Label62)
        Me.Panel3.Location = New System.Drawing.Point(122, 20)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(75, 20)
        Me.Panel3.TabIndex = 390
        '
        'lbl男性_要支援2
        '
        Me.lbl男性_要支援2.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.lbl男性_要支援2.Location = New System.Drawing.Point(11, 3)
        Me.lbl男性_要支援2.Name = "lbl男性_要支援2"
        Me.lbl男性_要支援2.Size = New System.Drawing.Size(47, 12)
        Me.lbl男性_要支援2.TabIndex = 436
        Me.lbl男性_要支援2.Text = "9,999 名"
        Me.lbl男性_要支援2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Label61.Location = New System.Drawing.Point(11, 4)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(47, 12)
        Me.Label61.TabIndex = 437
        Me.Label61.Text = "9,999 名"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Label62.Location = New System.Drawing.Point(11, 3)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(47, 12)
        Me.Label62.TabIndex = 438
        Me.Label62.Text = "9,999 名"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(366, 5)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(49, 12)
        Me.Label11.TabIndex = 385
        Me.Label11.Text = "要介護２"
        '
        'Panel56
        '
        Me.Panel56.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.Panel56.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel56.Controls.Add(Me.lbl男性_要支援1)
        Me.Panel56.Location = New System.Drawing.Point(44, 20)
        Me.Panel56.Name = "Panel56"
        Me.Panel56.Size = New System.Drawing.Size(75, 20)
        Me.Panel56.TabIndex = 389
        '
        'lbl男性_要支援1
        '
        Me.lbl男性_要支援1.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.lbl男性_要支援1.Location = New System.Drawing.Point(16, 3)
        Me.lbl男性_要支援1.Name = "lbl男性_要支援1"
        Me.lbl男性_要支援1.Size = New System.Drawing.Size(47, 12)
        Me.lbl男性_要支援1.TabIndex = 433
        Me.lbl男性_要支援1.Text = "9,999 名"
        Me.lbl男性_要支援1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(446, 5)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(49, 12)
        Me.Label12.TabIndex = 386
        Me.Label12.Text = "要介護３"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(602, 5)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(49, 12)
        Me.Label14.TabIndex = 388
        Me.Label14.Text = "要介護５"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(526, 5)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(49, 12)
        Me.Label13.TabIndex = 387
        Me.Label13.Text = "要介護４"
        '
        'Panel28
        '
        Me.Panel28.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel28.Controls.Add(Me.Label171)
        Me.Panel28.Controls.Add(Me.lbl人数その他)
        Me.Panel28.Controls.Add(Me.Label169)
        Me.Panel28.Controls.Add(Me.lbl人数認定済み_期限)
        Me.Panel28.Controls.Add(Me.Label138)
        Me.Panel28.Controls.Add(Me.lbl人数認定済み)
        Me.Panel28.Controls.Add(Me.Label143)
        Me.Panel28.Controls.Add(Me.lbl人数更新申請中)
        Me.Panel28.Controls.Add(Me.Label145)
        Me.Panel28.Controls.Add(Me.lbl人数変更申請中)
        Me.Panel28.Controls.Add(Me.Label147)
        Me.Panel28.Controls.Add(Me.lbl人数新規申請中)
        Me.Panel28.Controls.Add(Me.Label162)
        Me.Panel28.Controls.Add(Me.lbl割合その他)
        Me.Panel28.Controls.Add(Me.Label149)
        Me.Panel28.Controls.Add(Me.lbl割合認定済み_期限)
        Me.Panel28.Controls.Add(Me.Label151)
        Me.Panel28.Controls.Add(Me.lbl割合認定済み)
        Me.Panel28.Controls.Add(Me.Label153)
        Me.Panel28.Controls.Add(Me.lbl割合更新申請中)
        Me.Panel28.Controls.Add(Me.Label155)
        Me.Panel28.Controls.Add(Me.lbl割合変更申請中)
        Me.Panel28.Controls.Add(Me.Label157)
        Me.Panel28.Controls.Add(Me.lbl割合新規申請中)
        Me.Panel28.Controls.Add(Me.Label159)
        Me.Panel28.Controls.Add(Me.panel色新規申請中)
        Me.Panel28.Controls.Add(Me.Label161)
        Me.Panel28.Controls.Add(Me.panel色変更申請中)
        Me.Panel28.Controls.Add(Me.Label163)
        Me.Panel28.Controls.Add(Me.panel色更新申請中)
        Me.Panel28.Controls.Add(Me.Label164)
        Me.Panel28.Controls.Add(Me.panel色認定済み)
        Me.Panel28.Controls.Add(Me.Label165)
        Me.Panel28.Controls.Add(Me.panel色認定済み_期限)
        Me.Panel28.Controls.Add(Me.Label166)
        Me.Panel28.Controls.Add(Me.Label167)
        Me.Panel28.Controls.Add(Me.panel色その他)
        Me.Panel28.Location = New System.Drawing.Point(745, 294)
        Me.Panel28.Name = "Panel28"
        Me.Panel28.Size = New System.Drawing.Size(188, 128)
        Me.Panel28.TabIndex = 478
        '
        'Label171
        '
        Me.Label171.AutoSize = True
        Me.Label171.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label171.Location = New System.Drawing.Point(6, 114)
        Me.Label171.Name = "Label171"
        Me.Label171.Size = New System.Drawing.Size(122, 12)
        Me.Label171.TabIndex = 487
        Me.Label171.Text = "※：期限切れ１ヶ月未満"
        '
        'lbl人数その他
        '
        Me.lbl人数その他.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lbl人数その他.ForeColor = System.Drawing.Color.Maroon
        Me.lbl人数その他.Location = New System.Drawing.Point(102, 91)
        Me.lbl人数その他.Name = "lbl人数その他"
        Me.lbl人数その他.Size = New System.Drawing.Size(23, 12)
        Me.lbl人数その他.TabIndex = 486
        Me.lbl人数その他.Text = "999"
        Me.lbl人数その他.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label169
        '
        Me.Label169.AutoSize = True
        Me.Label169.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label169.Location = New System.Drawing.Point(123, 91)
        Me.Label169.Name = "Label169"
        Me.Label169.Size = New System.Drawing.Size(17, 12)
        Me.Label169.TabIndex = 485
        Me.Label169.Text = "名"
        '
        'lbl人数認定済み_期限
        '
        Me.lbl人数認定済み_期限.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lbl人数認定済み_期限.ForeColor = System.Drawing.Color.Maroon
        Me.lbl人数認定済み_期限.Location = New System.Drawing.Point(102, 74)
        Me.lbl人数認定済み_期限.Name = "lbl人数認定済み_期限"
        Me.lbl人数認定済み_期限.Size = New System.Drawing.Size(23, 12)
        Me.lbl人数認定済み_期限.TabIndex = 484
        Me.lbl人数認定済み_期限.Text = "999"
        Me.lbl人数認定済み_期限.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label138
        '
        Me.Label138.AutoSize = True
        Me.Label138.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label138.Location = New System.Drawing.Point(123, 74)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(17, 12)
        Me.Label138.TabIndex = 483
        Me.Label138.Text = "名"
        '
        'lbl人数認定済み
        '
        Me.lbl人数認定済み.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lbl人数認定済み.ForeColor = System.Drawing.Color.Maroon
        Me.lbl人数認定済み.Location = New System.Drawing.Point(102, 56)
        Me.lbl人数認定済み.Name = "lbl人数認定済み"
        Me.lbl人数認定済み.Size = New System.Drawing.Size(23, 12)
        Me.lbl人数認定済み.TabIndex = 482
        Me.lbl人数認定済み.Text = "999"
        Me.lbl人数認定済み.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label143
        '
        Me.Label143.AutoSize = True
        Me.Label143.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label143.Location = New System.Drawing.Point(123, 56)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(17, 12)
        Me.Label143.TabIndex = 481
        Me.Label143.Text = "名"
        '
        'lbl人数更新申請中
        '
        Me.lbl人数更新申請中.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lbl人数更新申請中.ForeColor = System.Drawing.Color.Maroon
        Me.lbl人数更新申請中.Location = New System.Drawing.Point(102, 39)
        Me.lbl人数更新申請中.Name = "lbl人数更新申請中"
        Me.lbl人数更新申請中.Size = New System.Drawing.Size(23, 12)
        Me.lbl人数更新申請中.TabIndex = 480
        Me.lbl人数更新申請中.Text = "999"
        Me.lbl人数更新申請中.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label145
        '
        Me.Label145.AutoSize = True
        Me.Label145.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label145.Location = New System.Drawing.Point(123, 39)
        Me.Label145.Name = "Label145"
        Me.Label145.Size = New System.Drawing.Size(17, 12)
        Me.Label145.TabIndex = 479
        Me.Label145.Text = "名"
        '
        'lbl人数変更申請中
        '
        Me.lbl人数変更申請中.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lbl人数変更申請中.ForeColor = System.Drawing.Color.Maroon
        Me.lbl人数変更申請中.Location = New System.Drawing.Point(103, 21)
        Me.lbl人数変更申請中.Name = "lbl人数変更申請中"
        Me.lbl人数変更申請中.Size = New System.Drawing.Size(23, 12)
        Me.lbl人数変更申請中.TabIndex = 478
        Me.lbl人数変更申請中.Text = "999"
        Me.lbl人数変更申請中.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label147
        '
        Me.Label147.AutoSize = True
        Me.Label147.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label147.Location = New System.Drawing.Point(124, 21)
        Me.Label147.Name = "Label147"
        Me.Label147.Size = New System.Drawing.Size(17, 12)
        Me.Label147.TabIndex = 477
        Me.Label147.Text = "名"
        '
        'lbl人数新規申請中
        '
        Me.lbl人数新規申請中.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lbl人数新規申請中.ForeColor = System.Drawing.Color.Maroon
        Me.lbl人数新規申請中.Location = New System.Drawing.Point(102, 3)
        Me.lbl人数新規申請中.Name = "lbl人数新規申請中"
        Me.lbl人数新規申請中.Size = New System.Drawing.Size(23, 12)
        Me.lbl人数新規申請中.TabIndex = 476
        Me.lbl人数新規申請中.Text = "999"
        Me.lbl人数新規申請中.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label162
        '
        Me.Label162.AutoSize = True
        Me.Label162.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label162.Location = New System.Drawing.Point(123, 4)
        Me.Label162.Name = "Label162"
        Me.Label162.Size = New System.Drawing.Size(17, 12)
        Me.Label162.TabIndex = 475
        Me.Label162.Text = "名"
        '
        'lbl割合その他
        '
        Me.lbl割合その他.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lbl割合その他.ForeColor = System.Drawing.Color.Maroon
        Me.lbl割合その他.Location = New System.Drawing.Point(143, 92)
        Me.lbl割合その他.Name = "lbl割合その他"
        Me.lbl割合その他.Size = New System.Drawing.Size(31, 12)
        Me.lbl割合その他.TabIndex = 440
        Me.lbl割合その他.Text = "999.9"
        Me.lbl割合その他.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label149
        '
        Me.Label149.AutoSize = True
        Me.Label149.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label149.Location = New System.Drawing.Point(173, 92)
        Me.Label149.Name = "Label149"
        Me.Label149.Size = New System.Drawing.Size(11, 12)
        Me.Label149.TabIndex = 443
        Me.Label149.Text = "%"
        '
        'lbl割合認定済み_期限
        '
        Me.lbl割合認定済み_期限.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lbl割合認定済み_期限.ForeColor = System.Drawing.Color.Maroon
        Me.lbl割合認定済み_期限.Location = New System.Drawing.Point(143, 74)
        Me.lbl割合認定済み_期限.Name = "lbl割合認定済み_期限"
        Me.lbl割合認定済み_期限.Size = New System.Drawing.Size(31, 12)
        Me.lbl割合認定済み_期限.TabIndex = 442
        Me.lbl割合認定済み_期限.Text = "999.9"
        Me.lbl割合認定済み_期限.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label151
        '
        Me.Label151.AutoSize = True
        Me.Label151.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label151.Location = New System.Drawing.Point(173, 74)
        Me.Label151.Name = "Label151"
        Me.Label151.Size = New System.Drawing.Size(11, 12)
        Me.Label151.TabIndex = 441
        Me.Label151.Text = "%"
        '
        'lbl割合認定済み
        '
        Me.lbl割合認定済み.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lbl割合認定済み.ForeColor = System.Drawing.Color.Maroon
        Me.lbl割合認定済み.Location = New System.Drawing.Point(143, 57)
        Me.lbl割合認定済み.Name = "lbl割合認定済み"
        Me.lbl割合認定済み.Size = New System.Drawing.Size(31, 12)
        Me.lbl割合認定済み.TabIndex = 436
        Me.lbl割合認定済み.Text = "999.9"
        Me.lbl割合認定済み.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label153
        '
        Me.Label153.AutoSize = True
        Me.Label153.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label153.Location = New System.Drawing.Point(173, 57)
        Me.Label153.Name = "Label153"
        Me.Label153.Size = New System.Drawing.Size(11, 12)
        Me.Label153.TabIndex = 439
        Me.Label153.Text = "%"
        '
        'lbl割合更新申請中
        '
        Me.lbl割合更新申請中.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lbl割合更新申請中.ForeColor = System.Drawing.Color.Maroon
        Me.lbl割合更新申請中.Location = New System.Drawing.Point(143, 39)
        Me.lbl割合更新申請中.Name = "lbl割合更新申請中"
        Me.lbl割合更新申請中.Size = New System.Drawing.Size(31, 12)
        Me.lbl割合更新申請中.TabIndex = 438
        Me.lbl割合更新申請中.Text = "999.9"
        Me.lbl割合更新申請中.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label155
        '
        Me.Label155.AutoSize = True
        Me.Label155.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label155.Location = New System.Drawing.Point(173, 39)
        Me.Label155.Name = "Label155"
        Me.Label155.Size = New System.Drawing.Size(11, 12)
        Me.Label155.TabIndex = 437
        Me.Label155.Text = "%"
        '
        'lbl割合変更申請中
        '
        Me.lbl割合変更申請中.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lbl割合変更申請中.ForeColor = System.Drawing.Color.Maroon
        Me.lbl割合変更申請中.Location = New System.Drawing.Point(143, 21)
        Me.lbl割合変更申請中.Name = "lbl割合変更申請中"
        Me.lbl割合変更申請中.Size = New System.Drawing.Size(31, 12)
        Me.lbl割合変更申請中.TabIndex = 432
        Me.lbl割合変更申請中.Text = "999.9"
        Me.lbl割合変更申請中.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label157
        '
        Me.Label157.AutoSize = True
        Me.Label157.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label157.Location = New System.Drawing.Point(173, 21)
        Me.Label157.Name = "Label157"
        Me.Label157.Size = New System.Drawing.Size(11, 12)
        Me.Label157.TabIndex = 435
        Me.Label157.Text = "%"
        '
        'lbl割合新規申請中
        '
        Me.lbl割合新規申請中.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lbl割合新規申請中.ForeColor = System.Drawing.Color.Maroon
        Me.lbl割合新規申請中.Location = New System.Drawing.Point(143, 3)
        Me.lbl割合新規申請中.Name = "lbl割合新規申請中"
        Me.lbl割合新規申請中.Size = New System.Drawing.Size(31, 12)
        Me.lbl割合新規申請中.TabIndex = 434
        Me.lbl割合新規申請中.Text = "999.9"
        Me.lbl割合新規申請中.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label159
        '
        Me.Label159.AutoSize = True
        Me.Label159.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label159.Location = New System.Drawing.Point(173, 3)
        Me.Label159.Name = "Label159"
        Me.Label159.Size = New System.Drawing.Size(11, 12)
        Me.Label159.TabIndex = 433
        Me.Label159.Text = "%"
        '
        'panel色新規申請中
        '
        Me.panel色新規申請中.BackColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.panel色新規申請中.Location = New System.Drawing.Point(4, 3)
        Me.panel色新規申請中.Name = "panel色新規申請中"
        Me.panel色新規申請中.Size = New System.Drawing.Size(12, 12)
        Me.panel色新規申請中.TabIndex = 407
        '
        'Label161
        '
        Me.Label161.AutoSize = True
        Me.Label161.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label161.Location = New System.Drawing.Point(18, 3)
        Me.Label161.Name = "Label161"
        Me.Label161.Size = New System.Drawing.Size(65, 12)
        Me.Label161.TabIndex = 408
        Me.Label161.Text = "新規申請中"
        '
        'panel色変更申請中
        '
        Me.panel色変更申請中.BackColor = System.Drawing.Color.FromArgb(CType(CType(172, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.panel色変更申請中.Location = New System.Drawing.Point(4, 21)
        Me.panel色変更申請中.Name = "panel色変更申請中"
        Me.panel色変更申請中.Size = New System.Drawing.Size(12, 12)
        Me.panel色変更申請中.TabIndex = 409
        '
        'Label163
        '
        Me.Label163.AutoSize = True
        Me.Label163.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label163.Location = New System.Drawing.Point(18, 92)
        Me.Label163.Name = "Label163"
        Me.Label163.Size = New System.Drawing.Size(36, 12)
        Me.Label163.TabIndex = 419
        Me.Label163.Text = "その他"
        '
        'panel色更新申請中
        '
        Me.panel色更新申請中.BackColor = System.Drawing.Color.FromArgb(CType(CType(205, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.panel色更新申請中.Location = New System.Drawing.Point(4, 39)
        Me.panel色更新申請中.Name = "panel色更新申請中"
        Me.panel色更新申請中.Size = New System.Drawing.Size(12, 12)
        Me.panel色更新申請中.TabIndex = 410
        '
        'Label164
        '
        Me.Label164.AutoSize = True
        Me.Label164.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label164.Location = New System.Drawing.Point(18, 74)
        Me.Label164.Name = "Label164"
        Me.Label164.Size = New System.Drawing.Size(76, 12)
        Me.Label164.TabIndex = 418
        Me.Label164.Text = "認定済み（※）"
        '
        'panel色認定済み
        '
        Me.panel色認定済み.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.panel色認定済み.Location = New System.Drawing.Point(4, 57)
        Me.panel色認定済み.Name = "panel色認定済み"
        Me.panel色認定済み.Size = New System.Drawing.Size(12, 12)
        Me.panel色認定済み.TabIndex = 411
        '
        'Label165
        '
        Me.Label165.AutoSize = True
        Me.Label165.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label165.Location = New System.Drawing.Point(18, 57)
        Me.Label165.Name = "Label165"
        Me.Label165.Size = New System.Drawing.Size(52, 12)
        Me.Label165.TabIndex = 417
        Me.Label165.Text = "認定済み"
        '
        'panel色認定済み_期限
        '
        Me.panel色認定済み_期限.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.panel色認定済み_期限.Location = New System.Drawing.Point(4, 74)
        Me.panel色認定済み_期限.Name = "panel色認定済み_期限"
        Me.panel色認定済み_期限.Size = New System.Drawing.Size(12, 12)
        Me.panel色認定済み_期限.TabIndex = 412
        '
        'Label166
        '
        Me.Label166.AutoSize = True
        Me.Label166.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label166.Location = New System.Drawing.Point(18, 39)
        Me.Label166.Name = "Label166"
        Me.Label166.Size = New System.Drawing.Size(65, 12)
        Me.Label166.TabIndex = 416
        Me.Label166.Text = "更新申請中"
        '
        'Label167
        '
        Me.Label167.AutoSize = True
        Me.Label167.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label167.Location = New System.Drawing.Point(18, 21)
        Me.Label167.Name = "Label167"
        Me.Label167.Size = New System.Drawing.Size(65, 12)
        Me.Label167.TabIndex = 415
        Me.Label167.Text = "変更申請中"
        '
        'panel色その他
        '
        Me.panel色その他.BackColor = System.Drawing.Color.White
        Me.panel色その他.Location = New System.Drawing.Point(4, 92)
        Me.panel色その他.Name = "panel色その他"
        Me.panel色その他.Size = New System.Drawing.Size(12, 12)
        Me.panel色その他.TabIndex = 408
        '
        'My円グラフ_申請区分
        '
        Me.My円グラフ_申請区分._MyBackColor = System.Drawing.Color.White
        Me.My円グラフ_申請区分.Items = Nothing
        Me.My円グラフ_申請区分.Location = New System.Drawing.Point(576, 147)
        Me.My円グラフ_申請区分.Name = "My円グラフ_申請区分"
        Me.My円グラフ_申請区分.Size = New System.Drawing.Size(184, 184)
        Me.My円グラフ_申請区分.TabIndex = 481
        '
        'My円グラフ_要介護度
        '
        Me.My円グラフ_要介護度._MyBackColor = System.Drawing.Color.White
        Me.My円グラフ_要介護度.Items = Nothing
        Me.My円グラフ_要介護度.Location = New System.Drawing.Point(258, 147)
        Me.My円グラフ_要介護度.Name = "My円グラフ_要介護度"
        Me.My円グラフ_要介護度.Size = New System.Drawing.Size(184, 184)
        Me.My円グラフ_要介護度.TabIndex = 480
        '
        'My円グラフ_世帯類型
        '
        Me.My円グラフ_世帯類型._MyBackColor = System.Drawing.Color.White
        Me.My円グラフ_世帯類型.Items = Nothing
        Me.My円グラフ_世帯類型.Location = New System.Drawing.Point(74, 267)
        Me.My円グラフ_世帯類型.Name = "My円グラフ_世帯類型"
        Me.My円グラフ_世帯類型.Size = New System.Drawing.Size(154, 154)
        Me.My円グラフ_世帯類型.TabIndex = 479
        '
        'Label141
        '
        Me.Label141.AutoSize = True
        Me.Label141.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label141.Location = New System.Drawing.Point(108, 252)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(89, 12)
        Me.Label141.TabIndex = 476
        Me.Label141.Text = "<世帯類型比率>"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.GroupBox1.Controls.Add(Me.Label131)
        Me.GroupBox1.Controls.Add(Me.Label133)
        Me.GroupBox1.Controls.Add(Me.Panel47)
        Me.GroupBox1.Controls.Add(Me.Panel50)
        Me.GroupBox1.Controls.Add(Me.Label139)
        Me.GroupBox1.Controls.Add(Me.Panel48)
        Me.GroupBox1.Controls.Add(Me.Panel49)
        Me.GroupBox1.Controls.Add(Me.Label136)
        Me.GroupBox1.Location = New System.Drawing.Point(67, 125)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(180, 111)
        Me.GroupBox1.TabIndex = 477
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "【利用者登録数】"
        '
        'Label131
        '
        Me.Label131.AutoSize = True
        Me.Label131.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label131.Location = New System.Drawing.Point(12, 87)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(41, 12)
        Me.Label131.TabIndex = 408
        Me.Label131.Text = "総合計"
        '
        'Label133
        '
        Me.Label133.AutoSize = True
        Me.Label133.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label133.Location = New System.Drawing.Point(12, 21)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(65, 12)
        Me.Label133.TabIndex = 401
        Me.Label133.Text = "要支援合計"
        '
        'Panel47
        '
        Me.Panel47.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.Panel47.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel47.Controls.Add(Me.lbl総合計)
        Me.Panel47.Location = New System.Drawing.Point(81, 83)
        Me.Panel47.Name = "Panel47"
        Me.Panel47.Size = New System.Drawing.Size(75, 20)
        Me.Panel47.TabIndex = 407
        '
        'lbl総合計
        '
        Me.lbl総合計.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.lbl総合計.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl総合計.Location = New System.Drawing.Point(4, 3)
        Me.lbl総合計.Name = "lbl総合計"
        Me.lbl総合計.Size = New System.Drawing.Size(64, 13)
        Me.lbl総合計.TabIndex = 432
        Me.lbl総合計.Text = "9,999 名"
        Me.lbl総合計.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel50
        '
        Me.Panel50.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.Panel50.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel50.Controls.Add(Me.lbl不明)
        Me.Panel50.Location = New System.Drawing.Point(81, 62)
        Me.Panel50.Name = "Panel50"
        Me.Panel50.Size = New System.Drawing.Size(75, 20)
        Me.Panel50.TabIndex = 405
        '
        'lbl不明
        '
        Me.lbl不明.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.lbl不明.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl不明.Location = New System.Drawing.Point(4, 3)
        Me.lbl不明.Name = "lbl不明"
        Me.lbl不明.Size = New System.Drawing.Size(64, 13)
        Me.lbl不明.TabIndex = 432
        Me.lbl不明.Text = "9,999 名"
        Me.lbl不明.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label139
        '
        Me.Label139.AutoSize = True
        Me.Label139.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label139.Location = New System.Drawing.Point(12, 66)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(29, 12)
        Me.Label139.TabIndex = 406
        Me.Label139.Text = "不明"
        '
        'Panel48
        '
        Me.Panel48.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.Panel48.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel48.Controls.Add(Me.lbl要支援合計)
        Me.Panel48.Location = New System.Drawing.Point(81, 18)
        Me.Panel48.Name = "Panel48"
        Me.Panel48.Size = New System.Drawing.Size(75, 20)
        Me.Panel48.TabIndex = 400
        '
        'lbl要支援合計
        '
        Me.lbl要支援合計.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.lbl要支援合計.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl要支援合計.Location = New System.Drawing.Point(4, 3)
        Me.lbl要支援合計.Name = "lbl要支援合計"
        Me.lbl要支援合計.Size = New System.Drawing.Size(64, 13)
        Me.lbl要支援合計.TabIndex = 431
        Me.lbl要支援合計.Text = "9,999 名"
        Me.lbl要支援合計.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel49
        '
        Me.Panel49.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.Panel49.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel49.Controls.Add(Me.lbl要介護合計)
        Me.Panel49.Location = New System.Drawing.Point(81, 40)
        Me.Panel49.Name = "Panel49"
        Me.Panel49.Size = New System.Drawing.Size(75, 20)
        Me.Panel49.TabIndex = 403
        '
        'lbl要介護合計
        '
        Me.lbl要介護合計.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.lbl要介護合計.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl要介護合計.Location = New System.Drawing.Point(4, 3)
        Me.lbl要介護合計.Name = "lbl要介護合計"
        Me.lbl要介護合計.Size = New System.Drawing.Size(64, 13)
        Me.lbl要介護合計.TabIndex = 432
        Me.lbl要介護合計.Text = "9,999 名"
        Me.lbl要介護合計.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label136
        '
        Me.Label136.AutoSize = True
        Me.Label136.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label136.Location = New System.Drawing.Point(12, 44)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(65, 12)
        Me.Label136.TabIndex = 402
        Me.Label136.Text = "要介護合計"
        '
        'Panel39
        '
        Me.Panel39.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel39.Controls.Add(Me.lbl人数未設定)
        Me.Panel39.Controls.Add(Me.Label175)
        Me.Panel39.Controls.Add(Me.lbl人数その他家族と同居など)
        Me.Panel39.Controls.Add(Me.Label177)
        Me.Panel39.Controls.Add(Me.lbl割合未設定)
        Me.Panel39.Controls.Add(Me.Label179)
        Me.Panel39.Controls.Add(Me.lbl割合その他家族と同居など)
        Me.Panel39.Controls.Add(Me.Label181)
        Me.Panel39.Controls.Add(Me.Label173)
        Me.Panel39.Controls.Add(Me.Label172)
        Me.Panel39.Controls.Add(Me.panel色その他家族と同居など)
        Me.Panel39.Controls.Add(Me.panel色未設定)
        Me.Panel39.Controls.Add(Me.lbl人数夫婦のみ世帯)
        Me.Panel39.Controls.Add(Me.Label54)
        Me.Panel39.Controls.Add(Me.lbl人数ひとり暮らし)
        Me.Panel39.Controls.Add(Me.Label56)
        Me.Panel39.Controls.Add(Me.lbl割合夫婦のみ世帯)
        Me.Panel39.Controls.Add(Me.Label35)
        Me.Panel39.Controls.Add(Me.lbl割合ひとり暮らし)
        Me.Panel39.Controls.Add(Me.Label32)
        Me.Panel39.Controls.Add(Me.Label33)
        Me.Panel39.Controls.Add(Me.Label31)
        Me.Panel39.Controls.Add(Me.panel色ひとり暮らし)
        Me.Panel39.Controls.Add(Me.Label30)
        Me.Panel39.Controls.Add(Me.panel色夫婦のみ世帯)
        Me.Panel39.Controls.Add(Me.Label36)
        Me.Panel39.Location = New System.Drawing.Point(227, 355)
        Me.Panel39.Name = "Panel39"
        Me.Panel39.Size = New System.Drawing.Size(223, 66)
        Me.Panel39.TabIndex = 473
        '
        'lbl人数未設定
        '
        Me.lbl人数未設定.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lbl人数未設定.ForeColor = System.Drawing.Color.Maroon
        Me.lbl人数未設定.Location = New System.Drawing.Point(134, 48)
        Me.lbl人数未設定.Name = "lbl人数未設定"
        Me.lbl人数未設定.Size = New System.Drawing.Size(23, 12)
        Me.lbl人数未設定.TabIndex = 480
        Me.lbl人数未設定.Text = "999"
        Me.lbl人数未設定.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label175
        '
        Me.Label175.AutoSize = True
        Me.Label175.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label175.Location = New System.Drawing.Point(155, 48)
        Me.Label175.Name = "Label175"
        Me.Label175.Size = New System.Drawing.Size(17, 12)
        Me.Label175.TabIndex = 479
        Me.Label175.Text = "名"
        '
        'lbl人数その他家族と同居など
        '
        Me.lbl人数その他家族と同居など.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lbl人数その他家族と同居など.ForeColor = System.Drawing.Color.Maroon
        Me.lbl人数その他家族と同居など.Location = New System.Drawing.Point(134, 33)
        Me.lbl人数その他家族と同居など.Name = "lbl人数その他家族と同居など"
        Me.lbl人数その他家族と同居など.Size = New System.Drawing.Size(23, 12)
        Me.lbl人数その他家族と同居など.TabIndex = 478
        Me.lbl人数その他家族と同居など.Text = "999"
        Me.lbl人数その他家族と同居など.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label177
        '
        Me.Label177.AutoSize = True
        Me.Label177.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label177.Location = New System.Drawing.Point(155, 33)
        Me.Label177.Name = "Label177"
        Me.Label177.Size = New System.Drawing.Size(17, 12)
        Me.Label177.TabIndex = 477
        Me.Label177.Text = "名"
        '
        'lbl割合未設定
        '
        Me.lbl割合未設定.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lbl割合未設定.ForeColor = System.Drawing.Color.Maroon
        Me.lbl割合未設定.Location = New System.Drawing.Point(173, 48)
        Me.lbl割合未設定.Name = "lbl割合未設定"
        Me.lbl割合未設定.Size = New System.Drawing.Size(31, 12)
        Me.lbl割合未設定.TabIndex = 473
        Me.lbl割合未設定.Text = "999.9"
        Me.lbl割合未設定.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label179
        '
        Me.Label179.AutoSize = True
        Me.Label179.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label179.Location = New System.Drawing.Point(204, 48)
        Me.Label179.Name = "Label179"
        Me.Label179.Size = New System.Drawing.Size(11, 12)
        Me.Label179.TabIndex = 476
        Me.Label179.Text = "%"
        '
        'lbl割合その他家族と同居など
        '
        Me.lbl割合その他家族と同居など.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lbl割合その他家族と同居など.ForeColor = System.Drawing.Color.Maroon
        Me.lbl割合その他家族と同居など.Location = New System.Drawing.Point(174, 33)
        Me.lbl割合その他家族と同居など.Name = "lbl割合その他家族と同居など"
        Me.lbl割合その他家族と同居など.Size = New System.Drawing.Size(31, 12)
        Me.lbl割合その他家族と同居など.TabIndex = 475
        Me.lbl割合その他家族と同居など.Text = "999.9"
        Me.lbl割合その他家族と同居など.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label181
        '
        Me.Label181.AutoSize = True
        Me.Label181.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label181.Location = New System.Drawing.Point(204, 33)
        Me.Label181.Name = "Label181"
        Me.Label181.Size = New System.Drawing.Size(11, 12)
        Me.Label181.TabIndex = 474
        Me.Label181.Text = "%"
        '
        'Label173
        '
        Me.Label173.AutoSize = True
        Me.Label173.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label173.Location = New System.Drawing.Point(18, 33)
        Me.Label173.Name = "Label173"
        Me.Label173.Size = New System.Drawing.Size(111, 12)
        Me.Label173.TabIndex = 472
        Me.Label173.Text = "その他家族と同居など"
        '
        'Label172
        '
        Me.Label172.AutoSize = True
        Me.Label172.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label172.Location = New System.Drawing.Point(18, 48)
        Me.Label172.Name = "Label172"
        Me.Label172.Size = New System.Drawing.Size(41, 12)
        Me.Label172.TabIndex = 471
        Me.Label172.Text = "未設定"
        '
        'panel色その他家族と同居など
        '
        Me.panel色その他家族と同居など.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.panel色その他家族と同居など.Location = New System.Drawing.Point(4, 33)
        Me.panel色その他家族と同居など.Name = "panel色その他家族と同居など"
        Me.panel色その他家族と同居など.Size = New System.Drawing.Size(12, 12)
        Me.panel色その他家族と同居など.TabIndex = 469
        '
        'panel色未設定
        '
        Me.panel色未設定.BackColor = System.Drawing.Color.White
        Me.panel色未設定.Location = New System.Drawing.Point(4, 48)
        Me.panel色未設定.Name = "panel色未設定"
        Me.panel色未設定.Size = New System.Drawing.Size(12, 12)
        Me.panel色未設定.TabIndex = 470
        '
        'lbl人数夫婦のみ世帯
        '
        Me.lbl人数夫婦のみ世帯.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lbl人数夫婦のみ世帯.ForeColor = System.Drawing.Color.Maroon
        Me.lbl人数夫婦のみ世帯.Location = New System.Drawing.Point(134, 18)
        Me.lbl人数夫婦のみ世帯.Name = "lbl人数夫婦のみ世帯"
        Me.lbl人数夫婦のみ世帯.Size = New System.Drawing.Size(23, 12)
        Me.lbl人数夫婦のみ世帯.TabIndex = 468
        Me.lbl人数夫婦のみ世帯.Text = "999"
        Me.lbl人数夫婦のみ世帯.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label54.Location = New System.Drawing.Point(155, 18)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(17, 12)
        Me.Label54.TabIndex = 467
        Me.Label54.Text = "名"
        '
        'lbl人数ひとり暮らし
        '
        Me.lbl人数ひとり暮らし.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lbl人数ひとり暮らし.ForeColor = System.Drawing.Color.Maroon
        Me.lbl人数ひとり暮らし.Location = New System.Drawing.Point(134, 3)
        Me.lbl人数ひとり暮らし.Name = "lbl人数ひとり暮らし"
        Me.lbl人数ひとり暮らし.Size = New System.Drawing.Size(23, 12)
        Me.lbl人数ひとり暮らし.TabIndex = 466
        Me.lbl人数ひとり暮らし.Text = "999"
        Me.lbl人数ひとり暮らし.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label56.Location = New System.Drawing.Point(155, 3)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(17, 12)
        Me.Label56.TabIndex = 465
        Me.Label56.Text = "名"
        '
        'lbl割合夫婦のみ世帯
        '
        Me.lbl割合夫婦のみ世帯.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lbl割合夫婦のみ世帯.ForeColor = System.Drawing.Color.Maroon
        Me.lbl割合夫婦のみ世帯.Location = New System.Drawing.Point(173, 18)
        Me.lbl割合夫婦のみ世帯.Name = "lbl割合夫婦のみ世帯"
        Me.lbl割合夫婦のみ世帯.Size = New System.Drawing.Size(31, 12)
        Me.lbl割合夫婦のみ世帯.TabIndex = 426
        Me.lbl割合夫婦のみ世帯.Text = "999.9"
        Me.lbl割合夫婦のみ世帯.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label35.Location = New System.Drawing.Point(204, 18)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(11, 12)
        Me.Label35.TabIndex = 431
        Me.Label35.Text = "%"
        '
        'lbl割合ひとり暮らし
        '
        Me.lbl割合ひとり暮らし.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lbl割合ひとり暮らし.ForeColor = System.Drawing.Color.Maroon
        Me.lbl割合ひとり暮らし.Location = New System.Drawing.Point(174, 3)
        Me.lbl割合ひとり暮らし.Name = "lbl割合ひとり暮らし"
        Me.lbl割合ひとり暮らし.Size = New System.Drawing.Size(31, 12)
        Me.lbl割合ひとり暮らし.TabIndex = 430
        Me.lbl割合ひとり暮らし.Text = "999.9"
        Me.lbl割合ひとり暮らし.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label32.Location = New System.Drawing.Point(-186, -48)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(11, 12)
        Me.Label32.TabIndex = 429
        Me.Label32.Text = "%"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label33.Location = New System.Drawing.Point(263, 180)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(31, 12)
        Me.Label33.TabIndex = 428
        Me.Label33.Text = "999.9"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label31.Location = New System.Drawing.Point(204, 3)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(11, 12)
        Me.Label31.TabIndex = 427
        Me.Label31.Text = "%"
        '
        'panel色ひとり暮らし
        '
        Me.panel色ひとり暮らし.BackColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.panel色ひとり暮らし.Location = New System.Drawing.Point(4, 3)
        Me.panel色ひとり暮らし.Name = "panel色ひとり暮らし"
        Me.panel色ひとり暮らし.Size = New System.Drawing.Size(12, 12)
        Me.panel色ひとり暮らし.TabIndex = 407
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label30.Location = New System.Drawing.Point(18, 3)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(60, 12)
        Me.Label30.TabIndex = 408
        Me.Label30.Text = "ひとり暮らし"
        '
        'panel色夫婦のみ世帯
        '
        Me.panel色夫婦のみ世帯.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.panel色夫婦のみ世帯.Location = New System.Drawing.Point(4, 18)
        Me.panel色夫婦のみ世帯.Name = "panel色夫婦のみ世帯"
        Me.panel色夫婦のみ世帯.Size = New System.Drawing.Size(12, 12)
        Me.panel色夫婦のみ世帯.TabIndex = 409
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label36.Location = New System.Drawing.Point(18, 18)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(74, 12)
        Me.Label36.TabIndex = 415
        Me.Label36.Text = "夫婦のみ世帯"
        '
        'Panel38
        '
        Me.Panel38.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel38.Controls.Add(Me.lbl割合不明)
        Me.Panel38.Controls.Add(Me.Label15)
        Me.Panel38.Controls.Add(Me.Label16)
        Me.Panel38.Controls.Add(Me.panel色不明)
        Me.Panel38.Controls.Add(Me.lbl割合要介護5)
        Me.Panel38.Controls.Add(Me.Label50)
        Me.Panel38.Controls.Add(Me.lbl割合要介護4)
        Me.Panel38.Controls.Add(Me.Label52)
        Me.Panel38.Controls.Add(Me.lbl割合要介護3)
        Me.Panel38.Controls.Add(Me.Label46)
        Me.Panel38.Controls.Add(Me.lbl割合要介護2)
        Me.Panel38.Controls.Add(Me.Label48)
        Me.Panel38.Controls.Add(Me.lbl割合要介護1)
        Me.Panel38.Controls.Add(Me.Label42)
        Me.Panel38.Controls.Add(Me.lbl割合要支援2)
        Me.Panel38.Controls.Add(Me.Label38)
        Me.Panel38.Controls.Add(Me.lbl割合要支援1)
        Me.Panel38.Controls.Add(Me.Label40)
        Me.Panel38.Controls.Add(Me.panel色要支援1)
        Me.Panel38.Controls.Add(Me.Label26)
        Me.Panel38.Controls.Add(Me.Label19)
        Me.Panel38.Controls.Add(Me.Label25)
        Me.Panel38.Controls.Add(Me.panel色要支援2)
        Me.Panel38.Controls.Add(Me.Label24)
        Me.Panel38.Controls.Add(Me.Label23)
        Me.Panel38.Controls.Add(Me.panel色要介護1)
        Me.Panel38.Controls.Add(Me.Label22)
        Me.Panel38.Controls.Add(Me.panel色要介護2)
        Me.Panel38.Controls.Add(Me.panel色要介護4)
        Me.Panel38.Controls.Add(Me.Label20)
        Me.Panel38.Controls.Add(Me.panel色要介護3)
        Me.Panel38.Controls.Add(Me.panel色要介護5)
        Me.Panel38.Location = New System.Drawing.Point(443, 167)
        Me.Panel38.Name = "Panel38"
        Me.Panel38.Size = New System.Drawing.Size(117, 148)
        Me.Panel38.TabIndex = 470
        '
        'lbl割合不明
        '
        Me.lbl割合不明.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lbl割合不明.ForeColor = System.Drawing.Color.Maroon
        Me.lbl割合不明.Location = New System.Drawing.Point(67, 129)
        Me.lbl割合不明.Name = "lbl割合不明"
        Me.lbl割合不明.Size = New System.Drawing.Size(31, 12)
        Me.lbl割合不明.TabIndex = 450
        Me.lbl割合不明.Text = "999.9"
        Me.lbl割合不明.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(97, 129)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(11, 12)
        Me.Label15.TabIndex = 451
        Me.Label15.Text = "%"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label16.Location = New System.Drawing.Point(18, 129)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(29, 12)
        Me.Label16.TabIndex = 449
        Me.Label16.Text = "不明"
        '
        'panel色不明
        '
        Me.panel色不明.BackColor = System.Drawing.Color.White
        Me.panel色不明.Location = New System.Drawing.Point(4, 129)
        Me.panel色不明.Name = "panel色不明"
        Me.panel色不明.Size = New System.Drawing.Size(12, 12)
        Me.panel色不明.TabIndex = 448
        '
        'lbl割合要介護5
        '
        Me.lbl割合要介護5.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lbl割合要介護5.ForeColor = System.Drawing.Color.Maroon
        Me.lbl割合要介護5.Location = New System.Drawing.Point(67, 111)
        Me.lbl割合要介護5.Name = "lbl割合要介護5"
        Me.lbl割合要介護5.Size = New System.Drawing.Size(31, 12)
        Me.lbl割合要介護5.TabIndex = 444
        Me.lbl割合要介護5.Text = "999.9"
        Me.lbl割合要介護5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label50.Location = New System.Drawing.Point(97, 111)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(11, 12)
        Me.Label50.TabIndex = 447
        Me.Label50.Text = "%"
        '
        'lbl割合要介護4
        '
        Me.lbl割合要介護4.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lbl割合要介護4.ForeColor = System.Drawing.Color.Maroon
        Me.lbl割合要介護4.Location = New System.Drawing.Point(67, 93)
        Me.lbl割合要介護4.Name = "lbl割合要介護4"
        Me.lbl割合要介護4.Size = New System.Drawing.Size(31, 12)
        Me.lbl割合要介護4.TabIndex = 446
        Me.lbl割合要介護4.Text = "999.9"
        Me.lbl割合要介護4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label52.Location = New System.Drawing.Point(97, 93)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(11, 12)
        Me.Label52.TabIndex = 445
        Me.Label52.Text = "%"
        '
        'lbl割合要介護3
        '
        Me.lbl割合要介護3.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lbl割合要介護3.ForeColor = System.Drawing.Color.Maroon
        Me.lbl割合要介護3.Location = New System.Drawing.Point(67, 75)
        Me.lbl割合要介護3.Name = "lbl割合要介護3"
        Me.lbl割合要介護3.Size = New System.Drawing.Size(31, 12)
        Me.lbl割合要介護3.TabIndex = 440
        Me.lbl割合要介護3.Text = "999.9"
        Me.lbl割合要介護3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label46.Location = New System.Drawing.Point(97, 75)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(11, 12)
        Me.Label46.TabIndex = 443
        Me.Label46.Text = "%"
        '
        'lbl割合要介護2
        '
        Me.lbl割合要介護2.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lbl割合要介護2.ForeColor = System.Drawing.Color.Maroon
        Me.lbl割合要介護2.Location = New System.Drawing.Point(67, 57)
        Me.lbl割合要介護2.Name = "lbl割合要介護2"
        Me.lbl割合要介護2.Size = New System.Drawing.Size(31, 12)
        Me.lbl割合要介護2.TabIndex = 442
        Me.lbl割合要介護2.Text = "999.9"
        Me.lbl割合要介護2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label48.Location = New System.Drawing.Point(97, 57)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(11, 12)
        Me.Label48.TabIndex = 441
        Me.Label48.Text = "%"
        '
        'lbl割合要介護1
        '
        Me.lbl割合要介護1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lbl割合要介護1.ForeColor = System.Drawing.Color.Maroon
        Me.lbl割合要介護1.Location = New System.Drawing.Point(67, 40)
        Me.lbl割合要介護1.Name = "lbl割合要介護1"
        Me.lbl割合要介護1.Size = New System.Drawing.Size(31, 12)
        Me.lbl割合要介護1.TabIndex = 436
        Me.lbl割合要介護1.Text = "999.9"
        Me.lbl割合要介護1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label42.Location = New System.Drawing.Point(97, 40)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(11, 12)
        Me.Label42.TabIndex = 439
        Me.Label42.Text = "%"
        '
        'lbl割合要支援2
        '
        Me.lbl割合要支援2.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lbl割合要支援2.ForeColor = System.Drawing.Color.Maroon
        Me.lbl割合要支援2.Location = New System.Drawing.Point(67, 21)
        Me.lbl割合要支援2.Name = "lbl割合要支援2"
        Me.lbl割合要支援2.Size = New System.Drawing.Size(31, 12)
        Me.lbl割合要支援2.TabIndex = 432
        Me.lbl割合要支援2.Text = "999.9"
        Me.lbl割合要支援2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label38.Location = New System.Drawing.Point(97, 21)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(11, 12)
        Me.Label38.TabIndex = 435
        Me.Label38.Text = "%"
        '
        'lbl割合要支援1
        '
        Me.lbl割合要支援1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lbl割合要支援1.ForeColor = System.Drawing.Color.Maroon
        Me.lbl割合要支援1.Location = New System.Drawing.Point(67, 3)
        Me.lbl割合要支援1.Name = "lbl割合要支援1"
        Me.lbl割合要支援1.Size = New System.Drawing.Size(31, 12)
        Me.lbl割合要支援1.TabIndex = 434
        Me.lbl割合要支援1.Text = "999.9"
        Me.lbl割合要支援1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label40.Location = New System.Drawing.Point(97, 3)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(11, 12)
        Me.Label40.TabIndex = 433
        Me.Label40.Text = "%"
        '
        'panel色要支援1
        '
        Me.panel色要支援1.BackColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.panel色要支援1.Location = New System.Drawing.Point(4, 3)
        Me.panel色要支援1.Name = "panel色要支援1"
        Me.panel色要支援1.Size = New System.Drawing.Size(12, 12)
        Me.panel色要支援1.TabIndex = 407
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label26.Location = New System.Drawing.Point(18, 111)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(49, 12)
        Me.Label26.TabIndex = 421
        Me.Label26.Text = "要介護５"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label19.Location = New System.Drawing.Point(18, 3)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(49, 12)
        Me.Label19.TabIndex = 408
        Me.Label19.Text = "要支援１"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label25.Location = New System.Drawing.Point(18, 93)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(49, 12)
        Me.Label25.TabIndex = 420
        Me.Label25.Text = "要介護４"
        '
        'panel色要支援2
        '
        Me.panel色要支援2.BackColor = System.Drawing.Color.FromArgb(CType(CType(172, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.panel色要支援2.Location = New System.Drawing.Point(4, 21)
        Me.panel色要支援2.Name = "panel色要支援2"
        Me.panel色要支援2.Size = New System.Drawing.Size(12, 12)
        Me.panel色要支援2.TabIndex = 409
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label24.Location = New System.Drawing.Point(18, 75)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(49, 12)
        Me.Label24.TabIndex = 419
        Me.Label24.Text = "要介護３"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label23.Location = New System.Drawing.Point(18, 57)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(49, 12)
        Me.Label23.TabIndex = 418
        Me.Label23.Text = "要介護２"
        '
        'panel色要介護1
        '
        Me.panel色要介護1.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.panel色要介護1.Location = New System.Drawing.Point(4, 40)
        Me.panel色要介護1.Name = "panel色要介護1"
        Me.panel色要介護1.Size = New System.Drawing.Size(12, 12)
        Me.panel色要介護1.TabIndex = 411
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label22.Location = New System.Drawing.Point(18, 40)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(49, 12)
        Me.Label22.TabIndex = 417
        Me.Label22.Text = "要介護１"
        '
        'panel色要介護2
        '
        Me.panel色要介護2.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.panel色要介護2.Location = New System.Drawing.Point(4, 57)
        Me.panel色要介護2.Name = "panel色要介護2"
        Me.panel色要介護2.Size = New System.Drawing.Size(12, 12)
        Me.panel色要介護2.TabIndex = 412
        '
        'panel色要介護4
        '
        Me.panel色要介護4.BackColor = System.Drawing.Color.FromArgb(CType(CType(185, Byte), Integer), CType(CType(185, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.panel色要介護4.Location = New System.Drawing.Point(4, 93)
        Me.panel色要介護4.Name = "panel色要介護4"
        Me.panel色要介護4.Size = New System.Drawing.Size(12, 12)
        Me.panel色要介護4.TabIndex = 413
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label20.Location = New System.Drawing.Point(18, 21)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(49, 12)
        Me.Label20.TabIndex = 415
        Me.Label20.Text = "要支援２"
        '
        'panel色要介護3
        '
        Me.panel色要介護3.BackColor = System.Drawing.Color.FromArgb(CType(CType(198, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(162, Byte), Integer))
        Me.panel色要介護3.Location = New System.Drawing.Point(4, 75)
        Me.panel色要介護3.Name = "panel色要介護3"
        Me.panel色要介護3.Size = New System.Drawing.Size(12, 12)
        Me.panel色要介護3.TabIndex = 408
        '
        'panel色要介護5
        '
        Me.panel色要介護5.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.panel色要介護5.Location = New System.Drawing.Point(4, 111)
        Me.panel色要介護5.Name = "panel色要介護5"
        Me.panel色要介護5.Size = New System.Drawing.Size(12, 12)
        Me.panel色要介護5.TabIndex = 414
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label28.Location = New System.Drawing.Point(310, 132)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(89, 12)
        Me.Label28.TabIndex = 472
        Me.Label28.Text = "<要介護度比率>"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label27.Location = New System.Drawing.Point(634, 132)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(89, 12)
        Me.Label27.TabIndex = 471
        Me.Label27.Text = "<申請区分比率>"
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Image = My.Resources.Resources.背景_1_利用者
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(1015, 666)
        Me.PictureBox1.TabIndex = 464
        Me.PictureBox1.TabStop = False
        '
        'zBase機能説明
        '
        Me.zBase機能説明.Controls.Add(Me.pic背景_機能説明)
        Me.zBase機能説明.Location = New System.Drawing.Point(950, 312)
        Me.zBase機能説明.Name = "zBase機能説明"
        Me.zBase機能説明.Size = New System.Drawing.Size(200, 97)
        Me.zBase機能説明.TabIndex = 373
        '
        'pic背景_機能説明
        '
        Me.pic背景_機能説明.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pic背景_機能説明.Location = New System.Drawing.Point(0, 0)
        Me.pic背景_機能説明.Name = "pic背景_機能説明"
        Me.pic背景_機能説明.Size = New System.Drawing.Size(200, 97)
        Me.pic背景_機能説明.TabIndex = 1
        Me.pic背景_機能説明.TabStop = False
        '
        'f利用者_TOP画面
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1020, 667)
        Me.Controls.Add(Me.zBase機能説明)
        Me.Controls.Add(Me.zBase機能ボタン)
        Me.Controls.Add(Me.zBase統計情報)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "f利用者_TOP画面"
        Me.ShowInTaskbar = False
        Me.Text = "f利用者_TOP画面"
        Me.zBase機能ボタン.ResumeLayout(False)
        Me.zBase統計情報.ResumeLayout(False)
        Me.zBase統計情報.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel27.ResumeLayout(False)
        Me.Panel27.PerformLayout()
        Me.Panel43.ResumeLayout(False)
        Me.Panel43.PerformLayout()
        Me.Panel44.ResumeLayout(False)
        Me.Panel44.PerformLayout()
        Me.Panel45.ResumeLayout(False)
        Me.Panel45.PerformLayout()
        Me.Panel19.ResumeLayout(False)
        Me.Panel19.PerformLayout()
        Me.Panel20.ResumeLayout(False)
        Me.Panel20.PerformLayout()
        Me.Panel21.ResumeLayout(False)
        Me.Panel21.PerformLayout()
        Me.Panel22.ResumeLayout(False)
        Me.Panel22.PerformLayout()
        Me.Panel23.ResumeLayout(False)
        Me.Panel23.PerformLayout()
        Me.Panel25.ResumeLayout(False)
        Me.Panel25.PerformLayout()
        Me.Panel26.ResumeLayout(False)
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        Me.Panel14.ResumeLayout(False)
        Me.Panel14.PerformLayout()
        Me.Panel15.ResumeLayout(False)
        Me.Panel15.PerformLayout()
        Me.Panel17.ResumeLayout(False)
        Me.Panel17.PerformLayout()
        Me.Panel18.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel56.ResumeLayout(False)
        Me.Panel28.ResumeLayout(False)
        Me.Panel28.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel47.ResumeLayout(False)
        Me.Panel50.ResumeLayout(False)
        Me.Panel48.ResumeLayout(False)
        Me.Panel49.ResumeLayout(False)
        Me.Panel39.ResumeLayout(False)
        Me.Panel39.PerformLayout()
        Me.Panel38.ResumeLayout(False)
        Me.Panel38.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.zBase機能説明.ResumeLayout(False)
        CType(Me.pic背景_機能説明, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
