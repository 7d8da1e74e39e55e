Partial Class f提供サービス計画書_訪問看護記録書Ⅰ
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.Label34 = New System.Windows.Forms.Label
        Me.btn保存 = New System.Windows.Forms.Button
        Me.btn新規 = New System.Windows.Forms.Button
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.cmb記録書Ⅰリスト = New System.Windows.Forms.ComboBox
        Me.btn印刷 = New System.Windows.Forms.Button
        Me.btn削除 = New System.Windows.Forms.Button
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.DateS計画変更日 = New TelmeVik.MyDate
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.cmb対象年月 = New System.Windows.Forms.ComboBox
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.lbl指示期間_表示用 = New System.Windows.Forms.Label
        Me.lbl指示書種類_表示用 = New System.Windows.Forms.Label
        Me.My提供サービス計画書ページ切り替え_訪問看護1 = New TelmeVik.My提供サービス計画書ページ切り替え_訪問看護
        Me.pnlフェイスシート_記録書Ⅰ = New TelmeVik.MyPanel
        Me.grp介護被保証 = New System.Windows.Forms.GroupBox
        Me.txt介護_保険者名 = New System.Windows.Forms.TextBox
        Me.Label54 = New System.Windows.Forms.Label
        Me.txt介護_保険者番号 = New System.Windows.Forms.TextBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.txt介護_被保険者番号 = New System.Windows.Forms.TextBox
        Me.Label36 = New System.Windows.Forms.Label
        Me.Cmb要介護度 = New System.Windows.Forms.ComboBox
        Me.Date介護_有効期間_終了 = New TelmeVik.MyDate
        Me.Label104 = New System.Windows.Forms.Label
        Me.Label103 = New System.Windows.Forms.Label
        Me.Label105 = New System.Windows.Forms.Label
        Me.Date介護_有効期間_開始 = New TelmeVik.MyDate
        Me.grp紹介先 = New System.Windows.Forms.GroupBox
        Me.txt紹介先_その他 = New System.Windows.Forms.TextBox
        Me.chk紹介先_その他 = New System.Windows.Forms.CheckBox
        Me.CheckBox21 = New System.Windows.Forms.CheckBox
        Me.CheckBox19 = New System.Windows.Forms.CheckBox
        Me.CheckBox17 = New System.Windows.Forms.CheckBox
        Me.CheckBox15 = New System.Windows.Forms.CheckBox
        Me.CheckBox13 = New System.Windows.Forms.CheckBox
        Me.CheckBox9 = New System.Windows.Forms.CheckBox
        Me.CheckBox18 = New System.Windows.Forms.CheckBox
        Me.CheckBox14 = New System.Windows.Forms.CheckBox
        Me.CheckBox10 = New System.Windows.Forms.CheckBox
        Me.grp加算 = New System.Windows.Forms.GroupBox
        Me.Panel37 = New System.Windows.Forms.Panel
        Me.RadioButton84 = New System.Windows.Forms.RadioButton
        Me.RadioButton83 = New System.Windows.Forms.RadioButton
        Me.Panel36 = New System.Windows.Forms.Panel
        Me.RadioButton81 = New System.Windows.Forms.RadioButton
        Me.RadioButton80 = New System.Windows.Forms.RadioButton
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.RadioButton78 = New System.Windows.Forms.RadioButton
        Me.RadioButton77 = New System.Windows.Forms.RadioButton
        Me.Label100 = New System.Windows.Forms.Label
        Me.Label99 = New System.Windows.Forms.Label
        Me.Label98 = New System.Windows.Forms.Label
        Me.grp家族図 = New System.Windows.Forms.GroupBox
        Me.My家族図_画面用1 = New TelmeVik.My家族図_画面用
        Me.grpフェイスシート_備考 = New System.Windows.Forms.GroupBox
        Me.Ttxtフェイスシート_備考 = New TelmeVik.TransTextbox
        Me.grp関連期間 = New System.Windows.Forms.GroupBox
        Me.GroupBox55 = New System.Windows.Forms.GroupBox
        Me.TextBox22 = New System.Windows.Forms.TextBox
        Me.Label45 = New System.Windows.Forms.Label
        Me.MyTel3 = New TelmeVik.MyTel
        Me.Label46 = New System.Windows.Forms.Label
        Me.MyTel4 = New TelmeVik.MyTel
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.TextBox23 = New System.Windows.Forms.TextBox
        Me.GroupBox56 = New System.Windows.Forms.GroupBox
        Me.TextBox35 = New System.Windows.Forms.TextBox
        Me.Label67 = New System.Windows.Forms.Label
        Me.MyTel2 = New TelmeVik.MyTel
        Me.Label66 = New System.Windows.Forms.Label
        Me.MyTel1 = New TelmeVik.MyTel
        Me.Label64 = New System.Windows.Forms.Label
        Me.Label65 = New System.Windows.Forms.Label
        Me.TextBox36 = New System.Windows.Forms.TextBox
        Me.grp公費 = New System.Windows.Forms.GroupBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.lbl公費_給付率パーセント = New System.Windows.Forms.Label
        Me.lbl公費_給付率 = New System.Windows.Forms.Label
        Me.btn編集_公費情報 = New System.Windows.Forms.Button
        Me.txt公費_給付率 = New System.Windows.Forms.TextBox
        Me.btn削除_公費情報 = New System.Windows.Forms.Button
        Me.lbl公費_法別番号 = New System.Windows.Forms.Label
        Me.txt公費_法別番号 = New System.Windows.Forms.TextBox
        Me.btn登録_公費情報 = New System.Windows.Forms.Button
        Me.lbl公費_公費名称 = New System.Windows.Forms.Label
        Me.Label117 = New System.Windows.Forms.Label
        Me.txt公費_名称 = New System.Windows.Forms.TextBox
        Me.Label116 = New System.Windows.Forms.Label
        Me.lbl公費_負担者番号 = New System.Windows.Forms.Label
        Me.Label115 = New System.Windows.Forms.Label
        Me.lbl公費_受給者番号 = New System.Windows.Forms.Label
        Me.Label114 = New System.Windows.Forms.Label
        Me.lbl公費_有効期間 = New System.Windows.Forms.Label
        Me.Label113 = New System.Windows.Forms.Label
        Me.Date公費_期間_開始 = New TelmeVik.MyDate
        Me.Label112 = New System.Windows.Forms.Label
        Me.txt公費_公費負担者番号 = New System.Windows.Forms.TextBox
        Me.List公費情報 = New System.Windows.Forms.ListBox
        Me.txt公費_公費受給者番号 = New System.Windows.Forms.TextBox
        Me.lbl公費_から = New System.Windows.Forms.Label
        Me.Date公費_期間_終了 = New TelmeVik.MyDate
        Me.grp医療被保証 = New System.Windows.Forms.GroupBox
        Me.Label62 = New System.Windows.Forms.Label
        Me.txt給付割合 = New System.Windows.Forms.TextBox
        Me.Label111 = New System.Windows.Forms.Label
        Me.txt医療_記号_番号 = New System.Windows.Forms.TextBox
        Me.Label110 = New System.Windows.Forms.Label
        Me.txt医療_保険者名 = New System.Windows.Forms.TextBox
        Me.Label109 = New System.Windows.Forms.Label
        Me.txt医療_保険者番号 = New System.Windows.Forms.TextBox
        Me.Label108 = New System.Windows.Forms.Label
        Me.Panel41 = New System.Windows.Forms.Panel
        Me.rdo高齢７ = New System.Windows.Forms.RadioButton
        Me.rdo本人 = New System.Windows.Forms.RadioButton
        Me.rdo高齢一 = New System.Windows.Forms.RadioButton
        Me.rdo家族 = New System.Windows.Forms.RadioButton
        Me.rdo６歳 = New System.Windows.Forms.RadioButton
        Me.Label107 = New System.Windows.Forms.Label
        Me.Panel40 = New System.Windows.Forms.Panel
        Me.rdo退職者 = New System.Windows.Forms.RadioButton
        Me.rdo社保 = New System.Windows.Forms.RadioButton
        Me.rdo後期 = New System.Windows.Forms.RadioButton
        Me.rdo国保 = New System.Windows.Forms.RadioButton
        Me.Label106 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.Date医療_有効期間_開始 = New TelmeVik.MyDate
        Me.Label42 = New System.Windows.Forms.Label
        Me.Date医療_有効期間_終了 = New TelmeVik.MyDate
        Me.grp訪問前状況 = New System.Windows.Forms.GroupBox
        Me.Panel38 = New System.Windows.Forms.Panel
        Me.RadioButton73 = New System.Windows.Forms.RadioButton
        Me.RadioButton75 = New System.Windows.Forms.RadioButton
        Me.RadioButton74 = New System.Windows.Forms.RadioButton
        Me.grp依頼目的 = New System.Windows.Forms.GroupBox
        Me.Ttxt依頼目的 = New TelmeVik.TransTextbox
        Me.grp介護の状況 = New System.Windows.Forms.GroupBox
        Me.Ttxt主介護者 = New TelmeVik.TransTextbox
        Me.Label102 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Panel15 = New System.Windows.Forms.Panel
        Me.txt仕事内容_主介護者 = New System.Windows.Forms.TextBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.rdo仕事有り = New System.Windows.Forms.RadioButton
        Me.RadioButton62 = New System.Windows.Forms.RadioButton
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label101 = New System.Windows.Forms.Label
        Me.Panel39 = New System.Windows.Forms.Panel
        Me.RadioButton59 = New System.Windows.Forms.RadioButton
        Me.txt在宅サービス_主介護者 = New System.Windows.Forms.TextBox
        Me.RadioButton58 = New System.Windows.Forms.RadioButton
        Me.RadioButton57 = New System.Windows.Forms.RadioButton
        Me.rdo在宅サービス_主介護者 = New System.Windows.Forms.RadioButton
        Me.Label30 = New System.Windows.Forms.Label
        Me.Panel14 = New System.Windows.Forms.Panel
        Me.RadioButton63 = New System.Windows.Forms.RadioButton
        Me.RadioButton64 = New System.Windows.Forms.RadioButton
        Me.RadioButton69 = New System.Windows.Forms.RadioButton
        Me.RadioButton70 = New System.Windows.Forms.RadioButton
        Me.btnパネル切り替え = New TelmeVik.MyButton
        Me.pnl初回訪問記録_記録書Ⅰ = New TelmeVik.MyPanel
        Me.grp現在利用しているサービス = New System.Windows.Forms.GroupBox
        Me.txt現在利用しているサービス_その他 = New System.Windows.Forms.TextBox
        Me.chk現在利用しているサービス_その他 = New System.Windows.Forms.CheckBox
        Me.CheckBox11 = New System.Windows.Forms.CheckBox
        Me.CheckBox5 = New System.Windows.Forms.CheckBox
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.CheckBox32 = New System.Windows.Forms.CheckBox
        Me.CheckBox20 = New System.Windows.Forms.CheckBox
        Me.CheckBox22 = New System.Windows.Forms.CheckBox
        Me.CheckBox24 = New System.Windows.Forms.CheckBox
        Me.CheckBox12 = New System.Windows.Forms.CheckBox
        Me.CheckBox16 = New System.Windows.Forms.CheckBox
        Me.CheckBox8 = New System.Windows.Forms.CheckBox
        Me.CheckBox6 = New System.Windows.Forms.CheckBox
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.grp現在の状況_認知障害の状況 = New System.Windows.Forms.GroupBox
        Me.rdoM_認知症 = New System.Windows.Forms.RadioButton
        Me.rdoⅣ_認知症 = New System.Windows.Forms.RadioButton
        Me.rdoⅢb_認知症 = New System.Windows.Forms.RadioButton
        Me.rdoⅢa_認知症 = New System.Windows.Forms.RadioButton
        Me.rdoⅡb_認知症 = New System.Windows.Forms.RadioButton
        Me.rdoⅡa_認知症 = New System.Windows.Forms.RadioButton
        Me.rdoI_認知症 = New System.Windows.Forms.RadioButton
        Me.rdo自立_認知症 = New System.Windows.Forms.RadioButton
        Me.grp内服薬 = New System.Windows.Forms.GroupBox
        Me.Ttxt内服薬 = New TelmeVik.TransTextbox
        Me.grp現在の状況_寝たきり度 = New System.Windows.Forms.GroupBox
        Me.rdo自立_寝たきり度 = New System.Windows.Forms.RadioButton
        Me.rdoJ2_寝たきり度 = New System.Windows.Forms.RadioButton
        Me.rdoC2_寝たきり度 = New System.Windows.Forms.RadioButton
        Me.rdoJ1_寝たきり度 = New System.Windows.Forms.RadioButton
        Me.rdoA1_寝たきり度 = New System.Windows.Forms.RadioButton
        Me.rdoA2_寝たきり度 = New System.Windows.Forms.RadioButton
        Me.rdoC1_寝たきり度 = New System.Windows.Forms.RadioButton
        Me.rdoB2_寝たきり度 = New System.Windows.Forms.RadioButton
        Me.rdoB1_寝たきり度 = New System.Windows.Forms.RadioButton
        Me.grp身体精神社会的状況による特記事項 = New System.Windows.Forms.GroupBox
        Me.Ttxt身体精神社会的状況による特記事項 = New TelmeVik.TransTextbox
        Me.grpフィジカルアセスメント = New System.Windows.Forms.GroupBox
        Me.Ttxtフィジカルアセスメント = New TelmeVik.TransTextbox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.grp看護指針 = New System.Windows.Forms.GroupBox
        Me.Ttxt看護指針 = New TelmeVik.TransTextbox
        Me.grp居住環境 = New System.Windows.Forms.GroupBox
        Me.TextBox24 = New System.Windows.Forms.TextBox
        Me.Label52 = New System.Windows.Forms.Label
        Me.TextBox21 = New System.Windows.Forms.TextBox
        Me.Label51 = New System.Windows.Forms.Label
        Me.TextBox18 = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.TextBox17 = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.TextBox16 = New System.Windows.Forms.TextBox
        Me.TextBox15 = New System.Windows.Forms.TextBox
        Me.Panel19 = New System.Windows.Forms.Panel
        Me.RadioButton107 = New System.Windows.Forms.RadioButton
        Me.RadioButton110 = New System.Windows.Forms.RadioButton
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Panel17 = New System.Windows.Forms.Panel
        Me.RadioButton76 = New System.Windows.Forms.RadioButton
        Me.RadioButton105 = New System.Windows.Forms.RadioButton
        Me.grpバイタル = New System.Windows.Forms.GroupBox
        Me.Ttxtバイタル_コメント = New TelmeVik.TransTextbox
        Me.cmb体重_小数点第一位 = New System.Windows.Forms.ComboBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.cmb体重 = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.cmb酸素 = New System.Windows.Forms.ComboBox
        Me.cmb体温 = New System.Windows.Forms.ComboBox
        Me.cmb血圧_低 = New System.Windows.Forms.ComboBox
        Me.cmb血圧_高 = New System.Windows.Forms.ComboBox
        Me.cmb呼吸 = New System.Windows.Forms.ComboBox
        Me.cmb脈拍 = New System.Windows.Forms.ComboBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.grp2ADL = New System.Windows.Forms.GroupBox
        Me.Panel34 = New System.Windows.Forms.Panel
        Me.RadioButton55 = New System.Windows.Forms.RadioButton
        Me.RadioButton56 = New System.Windows.Forms.RadioButton
        Me.Panel35 = New System.Windows.Forms.Panel
        Me.RadioButton50 = New System.Windows.Forms.RadioButton
        Me.RadioButton54 = New System.Windows.Forms.RadioButton
        Me.Panel33 = New System.Windows.Forms.Panel
        Me.RadioButton48 = New System.Windows.Forms.RadioButton
        Me.RadioButton49 = New System.Windows.Forms.RadioButton
        Me.Label97 = New System.Windows.Forms.Label
        Me.Label96 = New System.Windows.Forms.Label
        Me.Label95 = New System.Windows.Forms.Label
        Me.Panel32 = New System.Windows.Forms.Panel
        Me.RadioButton51 = New System.Windows.Forms.RadioButton
        Me.RadioButton53 = New System.Windows.Forms.RadioButton
        Me.RadioButton52 = New System.Windows.Forms.RadioButton
        Me.Label91 = New System.Windows.Forms.Label
        Me.Label92 = New System.Windows.Forms.Label
        Me.Label93 = New System.Windows.Forms.Label
        Me.Label94 = New System.Windows.Forms.Label
        Me.TextBox11 = New System.Windows.Forms.TextBox
        Me.Panel31 = New System.Windows.Forms.Panel
        Me.RadioButton20 = New System.Windows.Forms.RadioButton
        Me.RadioButton18 = New System.Windows.Forms.RadioButton
        Me.RadioButton19 = New System.Windows.Forms.RadioButton
        Me.Label90 = New System.Windows.Forms.Label
        Me.TextBox10 = New System.Windows.Forms.TextBox
        Me.Panel30 = New System.Windows.Forms.Panel
        Me.RadioButton14 = New System.Windows.Forms.RadioButton
        Me.RadioButton12 = New System.Windows.Forms.RadioButton
        Me.RadioButton13 = New System.Windows.Forms.RadioButton
        Me.Label89 = New System.Windows.Forms.Label
        Me.TextBox12 = New System.Windows.Forms.TextBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.RadioButton29 = New System.Windows.Forms.RadioButton
        Me.RadioButton31 = New System.Windows.Forms.RadioButton
        Me.RadioButton30 = New System.Windows.Forms.RadioButton
        Me.Label88 = New System.Windows.Forms.Label
        Me.Label87 = New System.Windows.Forms.Label
        Me.Panel29 = New System.Windows.Forms.Panel
        Me.RadioButton23 = New System.Windows.Forms.RadioButton
        Me.RadioButton24 = New System.Windows.Forms.RadioButton
        Me.TextBox8 = New System.Windows.Forms.TextBox
        Me.Panel28 = New System.Windows.Forms.Panel
        Me.RadioButton25 = New System.Windows.Forms.RadioButton
        Me.RadioButton26 = New System.Windows.Forms.RadioButton
        Me.Label86 = New System.Windows.Forms.Label
        Me.Panel27 = New System.Windows.Forms.Panel
        Me.RadioButton21 = New System.Windows.Forms.RadioButton
        Me.RadioButton22 = New System.Windows.Forms.RadioButton
        Me.RadioButton11 = New System.Windows.Forms.RadioButton
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.RadioButton34 = New System.Windows.Forms.RadioButton
        Me.RadioButton32 = New System.Windows.Forms.RadioButton
        Me.RadioButton33 = New System.Windows.Forms.RadioButton
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.RadioButton15 = New System.Windows.Forms.RadioButton
        Me.RadioButton17 = New System.Windows.Forms.RadioButton
        Me.RadioButton16 = New System.Windows.Forms.RadioButton
        Me.Label85 = New System.Windows.Forms.Label
        Me.TextBox7 = New System.Windows.Forms.TextBox
        Me.Label84 = New System.Windows.Forms.Label
        Me.TextBox6 = New System.Windows.Forms.TextBox
        Me.Label83 = New System.Windows.Forms.Label
        Me.Label82 = New System.Windows.Forms.Label
        Me.TextBox9 = New System.Windows.Forms.TextBox
        Me.Label81 = New System.Windows.Forms.Label
        Me.Label80 = New System.Windows.Forms.Label
        Me.Label79 = New System.Windows.Forms.Label
        Me.Label78 = New System.Windows.Forms.Label
        Me.Label77 = New System.Windows.Forms.Label
        Me.grp既往症 = New System.Windows.Forms.GroupBox
        Me.TextBox25 = New System.Windows.Forms.TextBox
        Me.Label53 = New System.Windows.Forms.Label
        Me.Label76 = New System.Windows.Forms.Label
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.Label75 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.Panel26 = New System.Windows.Forms.Panel
        Me.RadioButton7 = New System.Windows.Forms.RadioButton
        Me.RadioButton8 = New System.Windows.Forms.RadioButton
        Me.Panel25 = New System.Windows.Forms.Panel
        Me.RadioButton6 = New System.Windows.Forms.RadioButton
        Me.RadioButton5 = New System.Windows.Forms.RadioButton
        Me.Panel24 = New System.Windows.Forms.Panel
        Me.RadioButton4 = New System.Windows.Forms.RadioButton
        Me.RadioButton3 = New System.Windows.Forms.RadioButton
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.Label43 = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.RadioButton9 = New System.Windows.Forms.RadioButton
        Me.RadioButton10 = New System.Windows.Forms.RadioButton
        Me.Label41 = New System.Windows.Forms.Label
        Me.grp主訴 = New System.Windows.Forms.GroupBox
        Me.Ttxt主訴 = New TelmeVik.TransTextbox
        Me.My医療主たる傷病1 = New TelmeVik.My医療主たる傷病
        Me.grp初回訪問年月日 = New System.Windows.Forms.GroupBox
        Me.MyTime初回訪問時刻 = New TelmeVik.MyTime
        Me.MyDate1 = New TelmeVik.MyDate
        Me.My利用者パネル1 = New TelmeVik.My利用者パネル
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.pnlフェイスシート_記録書Ⅰ.SuspendLayout()
        Me.grp介護被保証.SuspendLayout()
        Me.grp紹介先.SuspendLayout()
        Me.grp加算.SuspendLayout()
        Me.Panel37.SuspendLayout()
        Me.Panel36.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.grp家族図.SuspendLayout()
        Me.grpフェイスシート_備考.SuspendLayout()
        Me.grp関連期間.SuspendLayout()
        Me.GroupBox55.SuspendLayout()
        Me.GroupBox56.SuspendLayout()
        Me.grp公費.SuspendLayout()
        Me.grp医療被保証.SuspendLayout()
        Me.Panel41.SuspendLayout()
        Me.Panel40.SuspendLayout()
        Me.grp訪問前状況.SuspendLayout()
        Me.Panel38.SuspendLayout()
        Me.grp依頼目的.SuspendLayout()
        Me.grp介護の状況.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.Panel39.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.pnl初回訪問記録_記録書Ⅰ.SuspendLayout()
        Me.grp現在利用しているサービス.SuspendLayout()
        Me.grp現在の状況_認知障害の状況.SuspendLayout()
        Me.grp内服薬.SuspendLayout()
        Me.grp現在の状況_寝たきり度.SuspendLayout()
        Me.grp身体精神社会的状況による特記事項.SuspendLayout()
        Me.grpフィジカルアセスメント.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grp看護指針.SuspendLayout()
        Me.grp居住環境.SuspendLayout()
        Me.Panel19.SuspendLayout()
        Me.Panel17.SuspendLayout()
        Me.grpバイタル.SuspendLayout()
        Me.grp2ADL.SuspendLayout()
        Me.Panel34.SuspendLayout()
        Me.Panel35.SuspendLayout()
        Me.Panel33.SuspendLayout()
        Me.Panel32.SuspendLayout()
        Me.Panel31.SuspendLayout()
        Me.Panel30.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel29.SuspendLayout()
        Me.Panel28.SuspendLayout()
        Me.Panel27.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.grp既往症.SuspendLayout()
        Me.Panel26.SuspendLayout()
        Me.Panel25.SuspendLayout()
        Me.Panel24.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.grp主訴.SuspendLayout()
        Me.grp初回訪問年月日.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label34.Location = New System.Drawing.Point(725, 103)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(65, 12)
        Me.Label34.TabIndex = 9
        Me.Label34.Text = "初回訪問日"
        '
        'btn保存
        '
        Me.btn保存.Location = New System.Drawing.Point(799, 45)
        Me.btn保存.Name = "btn保存"
        Me.btn保存.Size = New System.Drawing.Size(59, 22)
        Me.btn保存.TabIndex = 1
        Me.btn保存.Tag = "保存"
        Me.btn保存.Text = "保存"
        Me.btn保存.UseVisualStyleBackColor = True
        '
        'btn新規
        '
        Me.btn新規.Location = New System.Drawing.Point(736, 45)
        Me.btn新規.Name = "btn新規"
        Me.btn新規.Size = New System.Drawing.Size(59, 22)
        Me.btn新規.TabIndex = 0
        Me.btn新規.Tag = "新規"
        Me.btn新規.Text = "新規"
        Me.btn新規.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Image = My.Resources.Resources.背景_2_計画
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(2050, 667)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'cmb記録書Ⅰリスト
        '
        Me.cmb記録書Ⅰリスト.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb記録書Ⅰリスト.FormattingEnabled = True
        Me.cmb記録書Ⅰリスト.Location = New System.Drawing.Point(792, 99)
        Me.cmb記録書Ⅰリスト.Name = "cmb記録書Ⅰリスト"
        Me.cmb記録書Ⅰリスト.Size = New System.Drawing.Size(190, 20)
        Me.cmb記録書Ⅰリスト.TabIndex = 4
        '
        'btn印刷
        '
        Me.btn印刷.Location = New System.Drawing.Point(860, 45)
        Me.btn印刷.Name = "btn印刷"
        Me.btn印刷.Size = New System.Drawing.Size(59, 22)
        Me.btn印刷.TabIndex = 2
        Me.btn印刷.Tag = "印刷"
        Me.btn印刷.Text = "印刷"
        Me.btn印刷.UseVisualStyleBackColor = True
        '
        'btn削除
        '
        Me.btn削除.ForeColor = System.Drawing.Color.Black
        Me.btn削除.Location = New System.Drawing.Point(925, 45)
        Me.btn削除.Name = "btn削除"
        Me.btn削除.Size = New System.Drawing.Size(49, 22)
        Me.btn削除.TabIndex = 3
        Me.btn削除.Tag = "削除"
        Me.btn削除.Text = "削除"
        Me.btn削除.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.DateS計画変更日)
        Me.GroupBox3.Location = New System.Drawing.Point(28, 167)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(156, 44)
        Me.GroupBox3.TabIndex = 5
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "作成日"
        '
        'DateS計画変更日
        '
        Me.DateS計画変更日._MyIsReadOnly = False
        Me.DateS計画変更日._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.DateS計画変更日._MyIsボタン表示 = True
        Me.DateS計画変更日._My日付 = New Date(CType(0, Long))
        Me.DateS計画変更日.BackColor = System.Drawing.Color.White
        Me.DateS計画変更日.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.DateS計画変更日.Location = New System.Drawing.Point(19, 19)
        Me.DateS計画変更日.Name = "DateS計画変更日"
        Me.DateS計画変更日.Size = New System.Drawing.Size(125, 19)
        Me.DateS計画変更日.TabIndex = 0
        Me.DateS計画変更日.Tag = "作成日,datetime"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ComboBox1)
        Me.GroupBox1.Location = New System.Drawing.Point(190, 167)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(156, 44)
        Me.GroupBox1.TabIndex = 6
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "作成者"
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(19, 18)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(121, 20)
        Me.ComboBox1.TabIndex = 0
        Me.ComboBox1.Tag = "作成者,varchar,25"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label20.Location = New System.Drawing.Point(778, 76)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(53, 12)
        Me.Label20.TabIndex = 16
        Me.Label20.Text = "年月指定"
        Me.Label20.Visible = False
        '
        'cmb対象年月
        '
        Me.cmb対象年月.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb対象年月.FormattingEnabled = True
        Me.cmb対象年月.Location = New System.Drawing.Point(837, 73)
        Me.cmb対象年月.Name = "cmb対象年月"
        Me.cmb対象年月.Size = New System.Drawing.Size(145, 20)
        Me.cmb対象年月.TabIndex = 15
        Me.cmb対象年月.Tag = ""
        Me.cmb対象年月.Visible = False
        '
        'lbl指示期間_表示用
        '
        Me.lbl指示期間_表示用.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl指示期間_表示用.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lbl指示期間_表示用.Location = New System.Drawing.Point(669, 164)
        Me.lbl指示期間_表示用.Name = "lbl指示期間_表示用"
        Me.lbl指示期間_表示用.Size = New System.Drawing.Size(313, 24)
        Me.lbl指示期間_表示用.TabIndex = 24
        Me.lbl指示期間_表示用.Text = "指示期間を表示"
        '
        'lbl指示書種類_表示用
        '
        Me.lbl指示書種類_表示用.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl指示書種類_表示用.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lbl指示書種類_表示用.Location = New System.Drawing.Point(669, 185)
        Me.lbl指示書種類_表示用.Name = "lbl指示書種類_表示用"
        Me.lbl指示書種類_表示用.Size = New System.Drawing.Size(148, 24)
        Me.lbl指示書種類_表示用.TabIndex = 25
        Me.lbl指示書種類_表示用.Text = "指示書種類を表示"
        '
        'My提供サービス計画書ページ切り替え_訪問看護1
        '
        Me.My提供サービス計画書ページ切り替え_訪問看護1.Location = New System.Drawing.Point(18, 122)
        Me.My提供サービス計画書ページ切り替え_訪問看護1.Name = "My提供サービス計画書ページ切り替え_訪問看護1"
        Me.My提供サービス計画書ページ切り替え_訪問看護1.Size = New System.Drawing.Size(940, 40)
        Me.My提供サービス計画書ページ切り替え_訪問看護1.TabIndex = 26
        Me.My提供サービス計画書ページ切り替え_訪問看護1.TabStop = False
        Me.My提供サービス計画書ページ切り替え_訪問看護1.タブシート_番号 = TelmeVik.en.タブシート_番号.提供サービス計画書_訪問看護
        '
        'pnlフェイスシート_記録書Ⅰ
        '
        Me.pnlフェイスシート_記録書Ⅰ._IsマウスクリックによるAutoScroll不可 = True
        Me.pnlフェイスシート_記録書Ⅰ.AutoScroll = True
        Me.pnlフェイスシート_記録書Ⅰ.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlフェイスシート_記録書Ⅰ.Controls.Add(Me.grp介護被保証)
        Me.pnlフェイスシート_記録書Ⅰ.Controls.Add(Me.grp紹介先)
        Me.pnlフェイスシート_記録書Ⅰ.Controls.Add(Me.grp加算)
        Me.pnlフェイスシート_記録書Ⅰ.Controls.Add(Me.grp家族図)
        Me.pnlフェイスシート_記録書Ⅰ.Controls.Add(Me.grpフェイスシート_備考)
        Me.pnlフェイスシート_記録書Ⅰ.Controls.Add(Me.grp関連期間)
        Me.pnlフェイスシート_記録書Ⅰ.Controls.Add(Me.grp公費)
        Me.pnlフェイスシート_記録書Ⅰ.Controls.Add(Me.grp医療被保証)
        Me.pnlフェイスシート_記録書Ⅰ.Controls.Add(Me.grp訪問前状況)
        Me.pnlフェイスシート_記録書Ⅰ.Controls.Add(Me.grp依頼目的)
        Me.pnlフェイスシート_記録書Ⅰ.Controls.Add(Me.grp介護の状況)
        Me.pnlフェイスシート_記録書Ⅰ.Location = New System.Drawing.Point(1022, 224)
        Me.pnlフェイスシート_記録書Ⅰ.Name = "pnlフェイスシート_記録書Ⅰ"
        Me.pnlフェイスシート_記録書Ⅰ.Size = New System.Drawing.Size(964, 418)
        Me.pnlフェイスシート_記録書Ⅰ.TabIndex = 8
        '
        'grp介護被保証
        '
        Me.grp介護被保証.Controls.Add(Me.txt介護_保険者名)
        Me.grp介護被保証.Controls.Add(Me.Label54)
        Me.grp介護被保証.Controls.Add(Me.txt介護_保険者番号)
        Me.grp介護被保証.Controls.Add(Me.Label35)
        Me.grp介護被保証.Controls.Add(Me.txt介護_被保険者番号)
        Me.grp介護被保証.Controls.Add(Me.Label36)
        Me.grp介護被保証.Controls.Add(Me.Cmb要介護度)
        Me.grp介護被保証.Controls.Add(Me.Date介護_有効期間_終了)
        Me.grp介護被保証.Controls.Add(Me.Label104)
        Me.grp介護被保証.Controls.Add(Me.Label103)
        Me.grp介護被保証.Controls.Add(Me.Label105)
        Me.grp介護被保証.Controls.Add(Me.Date介護_有効期間_開始)
        Me.grp介護被保証.Location = New System.Drawing.Point(475, 389)
        Me.grp介護被保証.Name = "grp介護被保証"
        Me.grp介護被保証.Size = New System.Drawing.Size(459, 116)
        Me.grp介護被保証.TabIndex = 7
        Me.grp介護被保証.TabStop = False
        Me.grp介護被保証.Text = "介護保険"
        '
        'txt介護_保険者名
        '
        Me.txt介護_保険者名.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt介護_保険者名.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt介護_保険者名.Location = New System.Drawing.Point(269, 21)
        Me.txt介護_保険者名.Name = "txt介護_保険者名"
        Me.txt介護_保険者名.Size = New System.Drawing.Size(157, 20)
        Me.txt介護_保険者名.TabIndex = 1
        Me.txt介護_保険者名.Tag = "介護_保険者名,varchar,20"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label54.Location = New System.Drawing.Point(187, 25)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(53, 12)
        Me.Label54.TabIndex = 11
        Me.Label54.Text = "保険者名"
        '
        'txt介護_保険者番号
        '
        Me.txt介護_保険者番号.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt介護_保険者番号.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt介護_保険者番号.Location = New System.Drawing.Point(98, 21)
        Me.txt介護_保険者番号.Name = "txt介護_保険者番号"
        Me.txt介護_保険者番号.Size = New System.Drawing.Size(75, 20)
        Me.txt介護_保険者番号.TabIndex = 0
        Me.txt介護_保険者番号.Tag = "介護_保険者番号,varchar,8"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label35.Location = New System.Drawing.Point(14, 25)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(65, 12)
        Me.Label35.TabIndex = 6
        Me.Label35.Text = "保険者番号"
        '
        'txt介護_被保険者番号
        '
        Me.txt介護_被保険者番号.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt介護_被保険者番号.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt介護_被保険者番号.Location = New System.Drawing.Point(97, 50)
        Me.txt介護_被保険者番号.Name = "txt介護_被保険者番号"
        Me.txt介護_被保険者番号.Size = New System.Drawing.Size(75, 20)
        Me.txt介護_被保険者番号.TabIndex = 2
        Me.txt介護_被保険者番号.Tag = "介護_被保険者番号,varchar,10"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label36.Location = New System.Drawing.Point(14, 54)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(77, 12)
        Me.Label36.TabIndex = 5
        Me.Label36.Text = "被保険者番号"
        '
        'Cmb要介護度
        '
        Me.Cmb要介護度.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb要介護度.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmb要介護度.FormattingEnabled = True
        Me.Cmb要介護度.Location = New System.Drawing.Point(269, 51)
        Me.Cmb要介護度.Name = "Cmb要介護度"
        Me.Cmb要介護度.Size = New System.Drawing.Size(84, 21)
        Me.Cmb要介護度.TabIndex = 3
        Me.Cmb要介護度.Tag = "介護_要介護度,varchar,50"
        '
        'Date介護_有効期間_終了
        '
        Me.Date介護_有効期間_終了._MyIsReadOnly = False
        Me.Date介護_有効期間_終了._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.Date介護_有効期間_終了._MyIsボタン表示 = True
        Me.Date介護_有効期間_終了._My日付 = New Date(CType(0, Long))
        Me.Date介護_有効期間_終了.BackColor = System.Drawing.Color.White
        Me.Date介護_有効期間_終了.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Date介護_有効期間_終了.Location = New System.Drawing.Point(252, 78)
        Me.Date介護_有効期間_終了.Name = "Date介護_有効期間_終了"
        Me.Date介護_有効期間_終了.Size = New System.Drawing.Size(125, 19)
        Me.Date介護_有効期間_終了.TabIndex = 5
        Me.Date介護_有効期間_終了.Tag = "介護_要介護認定期間_終了,datetime"
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label104.ForeColor = System.Drawing.Color.Black
        Me.Label104.Location = New System.Drawing.Point(14, 83)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(77, 12)
        Me.Label104.TabIndex = 8
        Me.Label104.Text = "認定有効期間"
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label103.Location = New System.Drawing.Point(187, 53)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(53, 12)
        Me.Label103.TabIndex = 7
        Me.Label103.Text = "要介護度"
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label105.ForeColor = System.Drawing.Color.Black
        Me.Label105.Location = New System.Drawing.Point(228, 83)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(17, 12)
        Me.Label105.TabIndex = 9
        Me.Label105.Text = "～"
        '
        'Date介護_有効期間_開始
        '
        Me.Date介護_有効期間_開始._MyIsReadOnly = False
        Me.Date介護_有効期間_開始._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.Date介護_有効期間_開始._MyIsボタン表示 = True
        Me.Date介護_有効期間_開始._My日付 = New Date(CType(0, Long))
        Me.Date介護_有効期間_開始.BackColor = System.Drawing.Color.White
        Me.Date介護_有効期間_開始.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Date介護_有効期間_開始.Location = New System.Drawing.Point(97, 78)
        Me.Date介護_有効期間_開始.Name = "Date介護_有効期間_開始"
        Me.Date介護_有効期間_開始.Size = New System.Drawing.Size(125, 19)
        Me.Date介護_有効期間_開始.TabIndex = 4
        Me.Date介護_有効期間_開始.Tag = "介護_要介護認定期間_開始,datetime"
        '
        'grp紹介先
        '
        Me.grp紹介先.Controls.Add(Me.txt紹介先_その他)
        Me.grp紹介先.Controls.Add(Me.chk紹介先_その他)
        Me.grp紹介先.Controls.Add(Me.CheckBox21)
        Me.grp紹介先.Controls.Add(Me.CheckBox19)
        Me.grp紹介先.Controls.Add(Me.CheckBox17)
        Me.grp紹介先.Controls.Add(Me.CheckBox15)
        Me.grp紹介先.Controls.Add(Me.CheckBox13)
        Me.grp紹介先.Controls.Add(Me.CheckBox9)
        Me.grp紹介先.Controls.Add(Me.CheckBox18)
        Me.grp紹介先.Controls.Add(Me.CheckBox14)
        Me.grp紹介先.Controls.Add(Me.CheckBox10)
        Me.grp紹介先.Location = New System.Drawing.Point(11, 343)
        Me.grp紹介先.Name = "grp紹介先"
        Me.grp紹介先.Size = New System.Drawing.Size(459, 162)
        Me.grp紹介先.TabIndex = 1
        Me.grp紹介先.TabStop = False
        Me.grp紹介先.Text = "紹介先"
        '
        'txt紹介先_その他
        '
        Me.txt紹介先_その他.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt紹介先_その他.Location = New System.Drawing.Point(91, 126)
        Me.txt紹介先_その他.MaxLength = 10
        Me.txt紹介先_その他.Name = "txt紹介先_その他"
        Me.txt紹介先_その他.Size = New System.Drawing.Size(247, 19)
        Me.txt紹介先_その他.TabIndex = 10
        Me.txt紹介先_その他.Tag = "紹介先_その他_テキスト,varchar,40"
        '
        'chk紹介先_その他
        '
        Me.chk紹介先_その他.AutoSize = True
        Me.chk紹介先_その他.Location = New System.Drawing.Point(25, 128)
        Me.chk紹介先_その他.Name = "chk紹介先_その他"
        Me.chk紹介先_その他.Size = New System.Drawing.Size(60, 16)
        Me.chk紹介先_その他.TabIndex = 9
        Me.chk紹介先_その他.Tag = "紹介先_その他,varchar,10,2.あり"
        Me.chk紹介先_その他.Text = "その他"
        Me.chk紹介先_その他.UseVisualStyleBackColor = True
        '
        'CheckBox21
        '
        Me.CheckBox21.AutoSize = True
        Me.CheckBox21.Location = New System.Drawing.Point(25, 18)
        Me.CheckBox21.Name = "CheckBox21"
        Me.CheckBox21.Size = New System.Drawing.Size(132, 16)
        Me.CheckBox21.TabIndex = 0
        Me.CheckBox21.Tag = "紹介先_医療機関_大学系,varchar,10,2.あり"
        Me.CheckBox21.Text = "医療機関（大学系）"
        Me.CheckBox21.UseVisualStyleBackColor = True
        '
        'CheckBox19
        '
        Me.CheckBox19.AutoSize = True
        Me.CheckBox19.Location = New System.Drawing.Point(237, 18)
        Me.CheckBox19.Name = "CheckBox19"
        Me.CheckBox19.Size = New System.Drawing.Size(120, 16)
        Me.CheckBox19.TabIndex = 1
        Me.CheckBox19.Tag = "紹介先_医療機関_病院,varchar,10,2.あり"
        Me.CheckBox19.Text = "医療機関（病院）"
        Me.CheckBox19.UseVisualStyleBackColor = True
        '
        'CheckBox17
        '
        Me.CheckBox17.AutoSize = True
        Me.CheckBox17.Location = New System.Drawing.Point(25, 62)
        Me.CheckBox17.Name = "CheckBox17"
        Me.CheckBox17.Size = New System.Drawing.Size(132, 16)
        Me.CheckBox17.TabIndex = 4
        Me.CheckBox17.Tag = "紹介先_行政_区役所,varchar,10,2.あり"
        Me.CheckBox17.Text = "行政　　（区役所）"
        Me.CheckBox17.UseVisualStyleBackColor = True
        '
        'CheckBox15
        '
        Me.CheckBox15.AutoSize = True
        Me.CheckBox15.Location = New System.Drawing.Point(237, 62)
        Me.CheckBox15.Name = "CheckBox15"
        Me.CheckBox15.Size = New System.Drawing.Size(132, 16)
        Me.CheckBox15.TabIndex = 5
        Me.CheckBox15.Tag = "紹介先_行政_保健所,varchar,10,2.あり"
        Me.CheckBox15.Text = "行政　　（保健所）"
        Me.CheckBox15.UseVisualStyleBackColor = True
        '
        'CheckBox13
        '
        Me.CheckBox13.AutoSize = True
        Me.CheckBox13.Location = New System.Drawing.Point(25, 106)
        Me.CheckBox13.Name = "CheckBox13"
        Me.CheckBox13.Size = New System.Drawing.Size(168, 16)
        Me.CheckBox13.TabIndex = 8
        Me.CheckBox13.Tag = "紹介先_行政_支援センター,varchar,10,2.あり"
        Me.CheckBox13.Text = "行政　　（支援センター）"
        Me.CheckBox13.UseVisualStyleBackColor = True
        '
        'CheckBox9
        '
        Me.CheckBox9.AutoSize = True
        Me.CheckBox9.Location = New System.Drawing.Point(25, 84)
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.Size = New System.Drawing.Size(168, 16)
        Me.CheckBox9.TabIndex = 6
        Me.CheckBox9.Tag = "紹介先_行政_福祉・介護系,varchar,10,2.あり"
        Me.CheckBox9.Text = "行政　　（福祉・介護系）"
        Me.CheckBox9.UseVisualStyleBackColor = True
        '
        'CheckBox18
        '
        Me.CheckBox18.AutoSize = True
        Me.CheckBox18.Location = New System.Drawing.Point(237, 84)
        Me.CheckBox18.Name = "CheckBox18"
        Me.CheckBox18.Size = New System.Drawing.Size(168, 16)
        Me.CheckBox18.TabIndex = 7
        Me.CheckBox18.Tag = "紹介先_行政_保健センター,varchar,10,2.あり"
        Me.CheckBox18.Text = "行政　　（保健センター）"
        Me.CheckBox18.UseVisualStyleBackColor = True
        '
        'CheckBox14
        '
        Me.CheckBox14.AutoSize = True
        Me.CheckBox14.Location = New System.Drawing.Point(25, 40)
        Me.CheckBox14.Name = "CheckBox14"
        Me.CheckBox14.Size = New System.Drawing.Size(132, 16)
        Me.CheckBox14.TabIndex = 2
        Me.CheckBox14.Tag = "紹介先_医療機関_診療所,varchar,10,2.あり"
        Me.CheckBox14.Text = "医療機関（診療所）"
        Me.CheckBox14.UseVisualStyleBackColor = True
        '
        'CheckBox10
        '
        Me.CheckBox10.AutoSize = True
        Me.CheckBox10.Location = New System.Drawing.Point(237, 40)
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.Size = New System.Drawing.Size(108, 16)
        Me.CheckBox10.TabIndex = 3
        Me.CheckBox10.Tag = "紹介先_ケアマネジャー,varchar,10,2.あり"
        Me.CheckBox10.Text = "ケアマネジャー"
        Me.CheckBox10.UseVisualStyleBackColor = True
        '
        'grp加算
        '
        Me.grp加算.Controls.Add(Me.Panel37)
        Me.grp加算.Controls.Add(Me.Panel36)
        Me.grp加算.Controls.Add(Me.Panel4)
        Me.grp加算.Controls.Add(Me.Label100)
        Me.grp加算.Controls.Add(Me.Label99)
        Me.grp加算.Controls.Add(Me.Label98)
        Me.grp加算.Location = New System.Drawing.Point(11, 570)
        Me.grp加算.Name = "grp加算"
        Me.grp加算.Size = New System.Drawing.Size(459, 102)
        Me.grp加算.TabIndex = 3
        Me.grp加算.TabStop = False
        Me.grp加算.Text = "加算"
        '
        'Panel37
        '
        Me.Panel37.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel37.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel37.Controls.Add(Me.RadioButton84)
        Me.Panel37.Controls.Add(Me.RadioButton83)
        Me.Panel37.Location = New System.Drawing.Point(169, 73)
        Me.Panel37.Name = "Panel37"
        Me.Panel37.Size = New System.Drawing.Size(262, 22)
        Me.Panel37.TabIndex = 8
        '
        'RadioButton84
        '
        Me.RadioButton84.AutoSize = True
        Me.RadioButton84.Location = New System.Drawing.Point(12, 1)
        Me.RadioButton84.Name = "RadioButton84"
        Me.RadioButton84.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton84.TabIndex = 0
        Me.RadioButton84.TabStop = True
        Me.RadioButton84.Tag = "加算有無_２４時間,varchar,10,2.あり"
        Me.RadioButton84.Text = "有"
        Me.RadioButton84.UseVisualStyleBackColor = True
        '
        'RadioButton83
        '
        Me.RadioButton83.AutoSize = True
        Me.RadioButton83.Location = New System.Drawing.Point(132, 1)
        Me.RadioButton83.Name = "RadioButton83"
        Me.RadioButton83.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton83.TabIndex = 1
        Me.RadioButton83.TabStop = True
        Me.RadioButton83.Tag = "加算有無_２４時間,varchar,10,1.なし"
        Me.RadioButton83.Text = "無"
        Me.RadioButton83.UseVisualStyleBackColor = True
        '
        'Panel36
        '
        Me.Panel36.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel36.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel36.Controls.Add(Me.RadioButton81)
        Me.Panel36.Controls.Add(Me.RadioButton80)
        Me.Panel36.Location = New System.Drawing.Point(169, 46)
        Me.Panel36.Name = "Panel36"
        Me.Panel36.Size = New System.Drawing.Size(262, 22)
        Me.Panel36.TabIndex = 7
        '
        'RadioButton81
        '
        Me.RadioButton81.AutoSize = True
        Me.RadioButton81.Location = New System.Drawing.Point(12, 1)
        Me.RadioButton81.Name = "RadioButton81"
        Me.RadioButton81.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton81.TabIndex = 0
        Me.RadioButton81.TabStop = True
        Me.RadioButton81.Tag = "加算有無_重症者,varchar,10,2.あり"
        Me.RadioButton81.Text = "有"
        Me.RadioButton81.UseVisualStyleBackColor = True
        '
        'RadioButton80
        '
        Me.RadioButton80.AutoSize = True
        Me.RadioButton80.Location = New System.Drawing.Point(132, 1)
        Me.RadioButton80.Name = "RadioButton80"
        Me.RadioButton80.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton80.TabIndex = 1
        Me.RadioButton80.TabStop = True
        Me.RadioButton80.Tag = "加算有無_重症者,varchar,10,1.なし"
        Me.RadioButton80.Text = "無"
        Me.RadioButton80.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel4.Controls.Add(Me.RadioButton78)
        Me.Panel4.Controls.Add(Me.RadioButton77)
        Me.Panel4.Location = New System.Drawing.Point(169, 18)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(262, 22)
        Me.Panel4.TabIndex = 6
        '
        'RadioButton78
        '
        Me.RadioButton78.AutoSize = True
        Me.RadioButton78.Location = New System.Drawing.Point(12, 1)
        Me.RadioButton78.Name = "RadioButton78"
        Me.RadioButton78.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton78.TabIndex = 0
        Me.RadioButton78.TabStop = True
        Me.RadioButton78.Tag = "加算有無_退院時共同指導,varchar,10,2.あり"
        Me.RadioButton78.Text = "有"
        Me.RadioButton78.UseVisualStyleBackColor = True
        '
        'RadioButton77
        '
        Me.RadioButton77.AutoSize = True
        Me.RadioButton77.Location = New System.Drawing.Point(132, 1)
        Me.RadioButton77.Name = "RadioButton77"
        Me.RadioButton77.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton77.TabIndex = 1
        Me.RadioButton77.TabStop = True
        Me.RadioButton77.Tag = "加算有無_退院時共同指導,varchar,10,1.なし"
        Me.RadioButton77.Text = "無"
        Me.RadioButton77.UseVisualStyleBackColor = True
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.Location = New System.Drawing.Point(22, 77)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(101, 12)
        Me.Label100.TabIndex = 3
        Me.Label100.Text = "２４時間体制加算"
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.Location = New System.Drawing.Point(22, 48)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(101, 12)
        Me.Label99.TabIndex = 2
        Me.Label99.Text = "特別管理指導加算"
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.Location = New System.Drawing.Point(22, 23)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(113, 12)
        Me.Label98.TabIndex = 0
        Me.Label98.Text = "退院時共同指導加算"
        '
        'grp家族図
        '
        Me.grp家族図.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.grp家族図.Controls.Add(Me.My家族図_画面用1)
        Me.grp家族図.Location = New System.Drawing.Point(10, 88)
        Me.grp家族図.Name = "grp家族図"
        Me.grp家族図.Size = New System.Drawing.Size(296, 249)
        Me.grp家族図.TabIndex = 2
        Me.grp家族図.TabStop = False
        Me.grp家族図.Tag = "家族図"
        Me.grp家族図.Text = "家族構成図"
        '
        'My家族図_画面用1
        '
        Me.My家族図_画面用1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.My家族図_画面用1.Location = New System.Drawing.Point(13, 16)
        Me.My家族図_画面用1.Name = "My家族図_画面用1"
        Me.My家族図_画面用1.Size = New System.Drawing.Size(266, 224)
        Me.My家族図_画面用1.TabIndex = 0
        Me.My家族図_画面用1.TabStop = False
        Me.My家族図_画面用1.Tag = "家族図,varchar,700"
        '
        'grpフェイスシート_備考
        '
        Me.grpフェイスシート_備考.Controls.Add(Me.Ttxtフェイスシート_備考)
        Me.grpフェイスシート_備考.Location = New System.Drawing.Point(476, 752)
        Me.grpフェイスシート_備考.Name = "grpフェイスシート_備考"
        Me.grpフェイスシート_備考.Size = New System.Drawing.Size(459, 73)
        Me.grpフェイスシート_備考.TabIndex = 9
        Me.grpフェイスシート_備考.TabStop = False
        Me.grpフェイスシート_備考.Text = "備考"
        '
        'Ttxtフェイスシート_備考
        '
        Me.Ttxtフェイスシート_備考._BackColor = System.Drawing.SystemColors.Window
        Me.Ttxtフェイスシート_備考._hasMaxHeight = False
        Me.Ttxtフェイスシート_備考._MyText = ""
        Me.Ttxtフェイスシート_備考._ReadOnly = False
        Me.Ttxtフェイスシート_備考.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.Ttxtフェイスシート_備考.Location = New System.Drawing.Point(12, 18)
        Me.Ttxtフェイスシート_備考.MaxLength = 1000
        Me.Ttxtフェイスシート_備考.Name = "Ttxtフェイスシート_備考"
        Me.Ttxtフェイスシート_備考.Size = New System.Drawing.Size(438, 48)
        Me.Ttxtフェイスシート_備考.TabIndex = 21
        Me.Ttxtフェイスシート_備考.Tag = "フェイスシート_備考,varchar,1000"
        Me.Ttxtフェイスシート_備考.入力行数 = 2
        Me.Ttxtフェイスシート_備考.行数 = 3
        '
        'grp関連期間
        '
        Me.grp関連期間.Controls.Add(Me.GroupBox55)
        Me.grp関連期間.Controls.Add(Me.GroupBox56)
        Me.grp関連期間.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.grp関連期間.Location = New System.Drawing.Point(475, 5)
        Me.grp関連期間.Name = "grp関連期間"
        Me.grp関連期間.Size = New System.Drawing.Size(459, 180)
        Me.grp関連期間.TabIndex = 5
        Me.grp関連期間.TabStop = False
        Me.grp関連期間.Text = "関連機関"
        '
        'GroupBox55
        '
        Me.GroupBox55.Controls.Add(Me.TextBox22)
        Me.GroupBox55.Controls.Add(Me.Label45)
        Me.GroupBox55.Controls.Add(Me.MyTel3)
        Me.GroupBox55.Controls.Add(Me.Label46)
        Me.GroupBox55.Controls.Add(Me.MyTel4)
        Me.GroupBox55.Controls.Add(Me.Label47)
        Me.GroupBox55.Controls.Add(Me.Label48)
        Me.GroupBox55.Controls.Add(Me.TextBox23)
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub
End Class
