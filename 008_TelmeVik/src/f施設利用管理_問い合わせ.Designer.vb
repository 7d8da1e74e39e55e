<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f施設利用管理_問い合わせ
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.btn新規作成 = New System.Windows.Forms.Button
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.chk全表示 = New System.Windows.Forms.CheckBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.lst問合せ = New TelmeVik.MyGradSelectList
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.lbl見出し_サービス種類 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.PictureBox5 = New System.Windows.Forms.PictureBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.base居住用_サービス種類 = New System.Windows.Forms.Panel
        Me.ComboBox3 = New System.Windows.Forms.ComboBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.baseサービス種類 = New System.Windows.Forms.Panel
        Me.lblサービス種類 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.CheckBox3 = New System.Windows.Forms.CheckBox
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.txt本人氏名フリガナ = New System.Windows.Forms.TextBox
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.btn利用者基本情報に登録 = New System.Windows.Forms.Button
        Me.MyTel2 = New TelmeVik.MyTel
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.MyHistoryCombo1 = New TelmeVik.MyHistoryCombo
        Me.MyHistoryCombo4 = New TelmeVik.MyHistoryCombo
        Me.MyYubin1 = New TelmeVik.MyYubin
        Me.Label16 = New System.Windows.Forms.Label
        Me.date生年月日 = New TelmeVik.MyDate
        Me.CheckBox4 = New System.Windows.Forms.CheckBox
        Me.MyTel1 = New TelmeVik.MyTel
        Me.Label24 = New System.Windows.Forms.Label
        Me.cmb要介護度 = New System.Windows.Forms.ComboBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.txt本人氏名 = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.MyHistoryCombo2 = New TelmeVik.MyHistoryCombo
        Me.txt相談者フリガナ = New System.Windows.Forms.TextBox
        Me.ComboBox2 = New System.Windows.Forms.ComboBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.MyTel3 = New TelmeVik.MyTel
        Me.Label29 = New System.Windows.Forms.Label
        Me.txt住所１ = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.hist市区町村 = New TelmeVik.MyHistoryCombo
        Me.hist都道府県 = New TelmeVik.MyHistoryCombo
        Me.zip住所 = New TelmeVik.MyYubin
        Me.Label3 = New System.Windows.Forms.Label
        Me.txt相談者TEL = New TelmeVik.MyTel
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.txt相談者氏名 = New System.Windows.Forms.TextBox
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.RadioButton3 = New System.Windows.Forms.RadioButton
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.radio連絡区分_電話 = New System.Windows.Forms.RadioButton
        Me.Label11 = New System.Windows.Forms.Label
        Me.cmb受付担当 = New System.Windows.Forms.ComboBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.MyTime2 = New TelmeVik.MyTime
        Me.MyDate2 = New TelmeVik.MyDate
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.MyDate1 = New TelmeVik.MyDate
        Me.CheckBox7 = New System.Windows.Forms.CheckBox
        Me.chk処理済み = New System.Windows.Forms.CheckBox
        Me.CheckBox6 = New System.Windows.Forms.CheckBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.MyHistoryCombo3 = New TelmeVik.MyHistoryCombo
        Me.txt問合せ_内容 = New System.Windows.Forms.TextBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.btn印刷 = New System.Windows.Forms.Button
        Me.My利用者パネル1 = New TelmeVik.My利用者パネル
        Me.Panel3.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.base居住用_サービス種類.SuspendLayout()
        Me.baseサービス種類.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(914, 47)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(59, 22)
        Me.Button3.TabIndex = 3
        Me.Button3.Tag = "削除"
        Me.Button3.Text = "削除"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(790, 47)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(59, 22)
        Me.Button2.TabIndex = 2
        Me.Button2.Tag = "保存"
        Me.Button2.Text = "保存"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'btn新規作成
        '
        Me.btn新規作成.Location = New System.Drawing.Point(729, 47)
        Me.btn新規作成.Name = "btn新規作成"
        Me.btn新規作成.Size = New System.Drawing.Size(59, 22)
        Me.btn新規作成.TabIndex = 1
        Me.btn新規作成.Tag = "新規"
        Me.btn新規作成.Text = "新規"
        Me.btn新規作成.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Controls.Add(Me.chk全表示)
        Me.Panel3.Controls.Add(Me.Label9)
        Me.Panel3.Controls.Add(Me.Label8)
        Me.Panel3.Controls.Add(Me.lst問合せ)
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Controls.Add(Me.Label18)
        Me.Panel3.Controls.Add(Me.Label19)
        Me.Panel3.Controls.Add(Me.lbl見出し_サービス種類)
        Me.Panel3.Controls.Add(Me.Label21)
        Me.Panel3.Controls.Add(Me.PictureBox5)
        Me.Panel3.Location = New System.Drawing.Point(28, 106)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(945, 217)
        Me.Panel3.TabIndex = 68
        '
        'chk全表示
        '
        Me.chk全表示.AutoSize = True
        Me.chk全表示.ForeColor = System.Drawing.Color.Black
        Me.chk全表示.Location = New System.Drawing.Point(873, 4)
        Me.chk全表示.Name = "chk全表示"
        Me.chk全表示.Size = New System.Drawing.Size(60, 16)
        Me.chk全表示.TabIndex = 0
        Me.chk全表示.Text = "全表示"
        Me.chk全表示.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(348, 25)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(41, 12)
        Me.Label9.TabIndex = 42
        Me.Label9.Text = "相談者"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(254, 25)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(53, 12)
        Me.Label8.TabIndex = 41
        Me.Label8.Text = "受付担当"
        '
        'lst問合せ
        '
        Me.lst問合せ._MyIs有効_ホイール = False
        Me.lst問合せ._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.lst問合せ._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.lst問合せ._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.lst問合せ._Myフォーカス_表面色 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.lst問合せ._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.lst問合せ._My無効_左上枠色 = System.Drawing.Color.White
        Me.lst問合せ._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lst問合せ._My無効_表面色 = System.Drawing.Color.White
        Me.lst問合せ._My行の高さ = 17
        Me.lst問合せ._My行表示_無変化 = False
        Me.lst問合せ._My行間 = 0
        Me.lst問合せ._My行頭Index = -1
        Me.lst問合せ._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.lst問合せ._My通常_左上枠色 = System.Drawing.Color.White
        Me.lst問合せ._My通常_文字色 = System.Drawing.Color.Black
        Me.lst問合せ._My通常_表面明色 = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lst問合せ._My通常_表面暗色 = System.Drawing.Color.FromArgb(CType(CType(233, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.lst問合せ._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer))
        Me.lst問合せ._My選択中_左上枠色 = System.Drawing.Color.Black
        Me.lst問合せ._My選択中_文字色 = System.Drawing.Color.White
        Me.lst問合せ._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer))
        Me.lst問合せ.ListIndex = -1
        Me.lst問合せ.Location = New System.Drawing.Point(15, 40)
        Me.lst問合せ.Name = "lst問合せ"
        Me.lst問合せ.Size = New System.Drawing.Size(916, 170)
        Me.lst問合せ.TabIndex = 40
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(40, 26)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 12)
        Me.Label1.TabIndex = 35
        Me.Label1.Text = "受付日時"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.Label18.Location = New System.Drawing.Point(180, 25)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(53, 12)
        Me.Label18.TabIndex = 35
        Me.Label18.Text = "連絡区分"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.Label19.Location = New System.Drawing.Point(440, 26)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(53, 12)
        Me.Label19.TabIndex = 35
        Me.Label19.Text = "本人氏名"
        '
        'lbl見出し_サービス種類
        '
        Me.lbl見出し_サービス種類.AutoSize = True
        Me.lbl見出し_サービス種類.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.lbl見出し_サービス種類.Location = New System.Drawing.Point(535, 26)
        Me.lbl見出し_サービス種類.Name = "lbl見出し_サービス種類"
        Me.lbl見出し_サービス種類.Size = New System.Drawing.Size(66, 12)
        Me.lbl見出し_サービス種類.TabIndex = 35
        Me.lbl見出し_サービス種類.Text = "サービス種類"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.Label21.Location = New System.Drawing.Point(697, 25)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(83, 12)
        Me.Label21.TabIndex = 35
        Me.Label21.Text = "問い合わせ区分"
        '
        'PictureBox5
        '
        Me.PictureBox5.Location = New System.Drawing.Point(15, 21)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(916, 19)
        Me.PictureBox5.TabIndex = 39
        Me.PictureBox5.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel2.Controls.Add(Me.base居住用_サービス種類)
        Me.Panel2.Controls.Add(Me.baseサービス種類)
        Me.Panel2.Controls.Add(Me.Panel5)
        Me.Panel2.Controls.Add(Me.Panel4)
        Me.Panel2.Controls.Add(Me.Label11)
        Me.Panel2.Controls.Add(Me.cmb受付担当)
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Controls.Add(Me.Label25)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Controls.Add(Me.MyTime2)
        Me.Panel2.Controls.Add(Me.MyDate2)
        Me.Panel2.Controls.Add(Me.GroupBox6)
        Me.Panel2.Location = New System.Drawing.Point(29, 328)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(951, 316)
        Me.Panel2.TabIndex = 0
        '
        'base居住用_サービス種類
        '
        Me.base居住用_サービス種類.Controls.Add(Me.ComboBox3)
        Me.base居住用_サービス種類.Controls.Add(Me.Label30)
        Me.base居住用_サービス種類.Location = New System.Drawing.Point(237, 59)
        Me.base居住用_サービス種類.Name = "base居住用_サービス種類"
        Me.base居住用_サービス種類.Size = New System.Drawing.Size(200, 26)
        Me.base居住用_サービス種類.TabIndex = 138
        '
        'ComboBox3
        '
        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Location = New System.Drawing.Point(80, 3)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(116, 20)
        Me.ComboBox3.TabIndex = 410
        Me.ComboBox3.Tag = "苦情対象サービス種類,varchar,16"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(8, 9)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(66, 12)
        Me.Label30.TabIndex = 409
        Me.Label30.Text = "サービス種類"
        '
        'baseサービス種類
        '
        Me.baseサービス種類.Controls.Add(Me.lblサービス種類)
        Me.baseサービス種類.Controls.Add(Me.Panel1)
        Me.baseサービス種類.Location = New System.Drawing.Point(237, 41)
        Me.baseサービス種類.Name = "baseサービス種類"
        Me.baseサービス種類.Size = New System.Drawing.Size(232, 17)
        Me.baseサービス種類.TabIndex = 410
        '
        'lblサービス種類
        '
        Me.lblサービス種類.AutoSize = True
        Me.lblサービス種類.Location = New System.Drawing.Point(3, 3)
        Me.lblサービス種類.Name = "lblサービス種類"
        Me.lblサービス種類.Size = New System.Drawing.Size(66, 12)
        Me.lblサービス種類.TabIndex = 408
        Me.lblサービス種類.Text = "サービス種類"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.CheckBox3)
        Me.Panel1.Controls.Add(Me.CheckBox1)
        Me.Panel1.Controls.Add(Me.CheckBox2)
        Me.Panel1.Location = New System.Drawing.Point(73, -1)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(164, 21)
        Me.Panel1.TabIndex = 409
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.ForeColor = System.Drawing.Color.Black
        Me.CheckBox3.Location = New System.Drawing.Point(115, 3)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox3.TabIndex = 2
        Me.CheckBox3.Tag = "種類_52,varchar,1"
        Me.CheckBox3.Text = "入所"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.ForeColor = System.Drawing.Color.Black
        Me.CheckBox1.Location = New System.Drawing.Point(3, 3)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox1.TabIndex = 0
        Me.CheckBox1.Tag = "種類_16,varchar,1"
        Me.CheckBox1.Text = "通所"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.ForeColor = System.Drawing.Color.Black
        Me.CheckBox2.Location = New System.Drawing.Point(54, 3)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(58, 16)
        Me.CheckBox2.TabIndex = 1
        Me.CheckBox2.Tag = "種類_22,varchar,1"
        Me.CheckBox2.Text = "ショート"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.LightGray
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel5.Controls.Add(Me.GroupBox3)
        Me.Panel5.Controls.Add(Me.GroupBox5)
        Me.Panel5.Location = New System.Drawing.Point(475, 5)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(473, 306)
        Me.Panel5.TabIndex = 6
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.LightGray
        Me.GroupBox3.Controls.Add(Me.txt本人氏名フリガナ)
        Me.GroupBox3.Controls.Add(Me.ComboBox1)
        Me.GroupBox3.Controls.Add(Me.btn利用者基本情報に登録)
        Me.GroupBox3.Controls.Add(Me.MyTel2)
        Me.GroupBox3.Controls.Add(Me.Label27)
        Me.GroupBox3.Controls.Add(Me.Label20)
        Me.GroupBox3.Controls.Add(Me.TextBox1)
        Me.GroupBox3.Controls.Add(Me.Label14)
        Me.GroupBox3.Controls.Add(Me.MyHistoryCombo1)
        Me.GroupBox3.Controls.Add(Me.MyHistoryCombo4)
        Me.GroupBox3.Controls.Add(Me.MyYubin1)
        Me.GroupBox3.Controls.Add(Me.Label16)
        Me.GroupBox3.Controls.Add(Me.date生年月日)
        Me.GroupBox3.Controls.Add(Me.CheckBox4)
        Me.GroupBox3.Controls.Add(Me.MyTel1)
        Me.GroupBox3.Controls.Add(Me.Label24)
        Me.GroupBox3.Controls.Add(Me.cmb要介護度)
        Me.GroupBox3.Controls.Add(Me.Label22)
        Me.GroupBox3.Controls.Add(Me.Label13)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.txt本人氏名)
        Me.GroupBox3.Controls.Add(Me.Label15)
        Me.GroupBox3.ForeColor = System.Drawing.Color.Black
        Me.GroupBox3.Location = New System.Drawing.Point(4, 132)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(462, 167)
        Me.GroupBox3.TabIndex = 5
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "本人(利用者）情報"
        '
        'txt本人氏名フリガナ
        '
        Me.txt本人氏名フリガナ.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt本人氏名フリガナ.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
        Me.txt本人氏名フリガナ.Location = New System.Drawing.Point(45, 19)
        Me.txt本人氏名フリガナ.Name = "txt本人氏名フリガナ"
        Me.txt本人氏名フリガナ.Size = New System.Drawing.Size(112, 20)
        Me.txt本人氏名フリガナ.TabIndex = 0
        Me.txt本人氏名フリガナ.Tag = "本人_フリガナ,varchar,28"
        '
        'ComboBox1
        '
        Me.ComboBox1.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(189, 42)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(49, 20)
        Me.ComboBox1.TabIndex = 1
        Me.ComboBox1.Tag = "本人_性別,varchar,10"
        '
        'btn利用者基本情報に登録
        '
        Me.btn利用者基本情報に登録.Location = New System.Drawing.Point(280, 139)
        Me.btn利用者基本情報に登録.Name = "btn利用者基本情報に登録"
        Me.btn利用者基本情報に登録.Size = New System.Drawing.Size(178, 23)
        Me.btn利用者基本情報に登録.TabIndex = 426
        Me.btn利用者基本情報に登録.Text = "利用者基本情報に新規登録"
        Me.btn利用者基本情報に登録.UseVisualStyleBackColor = True
        '
        'MyTel2
        '
        Me.MyTel2._My電話番号 = ""
        Me.MyTel2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.MyTel2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MyTel2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyTel2.Location = New System.Drawing.Point(346, 18)
        Me.MyTel2.Name = "MyTel2"
        Me.MyTel2.Size = New System.Drawing.Size(85, 23)
        Me.MyTel2.TabIndex = 433
        Me.MyTel2.Tag = "本人_携帯,varchar,18"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(295, 22)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(49, 12)
        Me.Label27.TabIndex = 434
        Me.Label27.Text = "携帯TEL"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(153, 70)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(53, 12)
        Me.Label20.TabIndex = 432
        Me.Label20.Text = "生年月日"
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox1.Location = New System.Drawing.Point(68, 113)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(296, 20)
        Me.TextBox1.TabIndex = 429
        Me.TextBox1.Tag = "本人_住所,varchar,100"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.LightGray
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(7, 94)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(29, 12)
        Me.Label14.TabIndex = 431
        Me.Label14.Text = "住所"
        '
        'MyHistoryCombo1
        '
        Me.MyHistoryCombo1._MyMax漢字文字数 = 0
        Me.MyHistoryCombo1._Myかな漢字モード = True
        Me.MyHistoryCombo1._Myツールチップ = Nothing
        Me.MyHistoryCombo1._Myデータ取得または設定 = ""
        Me.MyHistoryCombo1._Myヒストリ項目名 = "市区町村"
        Me.MyHistoryCombo1.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo1.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.MyHistoryCombo1.Location = New System.Drawing.Point(227, 91)
        Me.MyHistoryCombo1.Name = "MyHistoryCombo1"
        Me.MyHistoryCombo1.Size = New System.Drawing.Size(137, 20)
        Me.MyHistoryCombo1.TabIndex = 428
        Me.MyHistoryCombo1.Tag = "本人_市区町村,varchar,25"
        '
        'MyHistoryCombo4
        '
        Me.MyHistoryCombo4._MyMax漢字文字数 = 0
        Me.MyHistoryCombo4._Myかな漢字モード = True
        Me.MyHistoryCombo4._Myツールチップ = Nothing
        Me.MyHistoryCombo4._Myデータ取得または設定 = ""
        Me.MyHistoryCombo4._Myヒストリ項目名 = "都道府県"
        Me.MyHistoryCombo4.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo4.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.MyHistoryCombo4.Location = New System.Drawing.Point(135, 91)
        Me.MyHistoryCombo4.Name = "MyHistoryCombo4"
        Me.MyHistoryCombo4.Size = New System.Drawing.Size(86, 20)
        Me.MyHistoryCombo4.TabIndex = 427
        Me.MyHistoryCombo4.Tag = "本人_都道府県,varchar,25"
        '
        'MyYubin1
        '
        Me.MyYubin1._My郵便番号 = ""
        Me.MyYubin1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MyYubin1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyYubin1.Location = New System.Drawing.Point(68, 91)
        Me.MyYubin1.Name = "MyYubin1"
        Me.MyYubin1.Size = New System.Drawing.Size(63, 18)
        Me.MyYubin1.TabIndex = 426
        Me.MyYubin1.Tag = "本人_郵便番号,varchar,8"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(52, 94)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(17, 12)
        Me.Label16.TabIndex = 430
        Me.Label16.Text = "〒"
        '
        'date生年月日
        '
        Me.date生年月日._MyIsボタン表示 = True
        Me.date生年月日._My日付 = New Date(CType(0, Long))
        Me.date生年月日.BackColor = System.Drawing.Color.White
        Me.date生年月日.Location = New System.Drawing.Point(208, 66)
        Me.date生年月日.Name = "date生年月日"
        Me.date生年月日.Size = New System.Drawing.Size(122, 19)
        Me.date生年月日.TabIndex = 425
        Me.date生年月日.Tag = "本人_生年月日,datetime"
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Location = New System.Drawing.Point(337, 69)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(92, 16)
        Me.CheckBox4.TabIndex = 424
        Me.CheckBox4.Tag = "申立者と同居,varchar,1"
        Me.CheckBox4.Text = "相談者と同居"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'MyTel1
        '
        Me.MyTel1._My電話番号 = ""
        Me.MyTel1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.MyTel1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MyTel1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyTel1.Location = New System.Drawing.Point(189, 18)
        Me.MyTel1.Name = "MyTel1"
        Me.MyTel1.Size = New System.Drawing.Size(85, 23)
        Me.MyTel1.TabIndex = 2
        Me.MyTel1.Tag = "本人_TEL,varchar,18"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(160, 22)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(25, 12)
        Me.Label24.TabIndex = 423
        Me.Label24.Text = "TEL"
        '
        'cmb要介護度
        '
        Me.cmb要介護度.BackColor = System.Drawing.SystemColors.Window
        Me.cmb要介護度.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb要介護度.FormattingEnabled = True
        Me.cmb要介護度.Location = New System.Drawing.Point(62, 66)
        Me.cmb要介護度.Name = "cmb要介護度"
        Me.cmb要介護度.Size = New System.Drawing.Size(84, 20)
        Me.cmb要介護度.TabIndex = 4
        Me.cmb要介護度.Tag = "本人_要介護度,varchar,10"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.LightGray
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(159, 45)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(29, 12)
        Me.Label22.TabIndex = 419
        Me.Label22.Text = "性別"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.LightGray
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(7, 22)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(40, 12)
        Me.Label13.TabIndex = 420
        Me.Label13.Text = "フリガナ"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.LightGray
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(7, 70)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(53, 12)
        Me.Label6.TabIndex = 414
        Me.Label6.Text = "要介護度"
        '
        'txt本人氏名
        '
        Me.txt本人氏名.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt本人氏名.Location = New System.Drawing.Point(45, 40)
        Me.txt本人氏名.Name = "txt本人氏名"
        Me.txt本人氏名.Size = New System.Drawing.Size(112, 20)
        Me.txt本人氏名.TabIndex = 3
        Me.txt本人氏名.Tag = "本人_氏名,varchar,20"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.LightGray
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(7, 44)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(29, 12)
        Me.Label15.TabIndex = 421
        Me.Label15.Text = "氏名"
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.Color.LightGray
        Me.GroupBox5.Controls.Add(Me.MyHistoryCombo2)
        Me.GroupBox5.Controls.Add(Me.txt相談者フリガナ)
        Me.GroupBox5.Controls.Add(Me.ComboBox2)
        Me.GroupBox5.Controls.Add(Me.Label23)
        Me.GroupBox5.Controls.Add(Me.MyTel3)
        Me.GroupBox5.Controls.Add(Me.Label29)
        Me.GroupBox5.Controls.Add(Me.txt住所１)
        Me.GroupBox5.Controls.Add(Me.Label12)
        Me.GroupBox5.Controls.Add(Me.hist市区町村)
        Me.GroupBox5.Controls.Add(Me.hist都道府県)
        Me.GroupBox5.Controls.Add(Me.zip住所)
        Me.GroupBox5.Controls.Add(Me.Label3)
        Me.GroupBox5.Controls.Add(Me.txt相談者TEL)
        Me.GroupBox5.Controls.Add(Me.Label5)
        Me.GroupBox5.Controls.Add(Me.Label4)
        Me.GroupBox5.Controls.Add(Me.Label17)
        Me.GroupBox5.Controls.Add(Me.Label2)
        Me.GroupBox5.Controls.Add(Me.txt相談者氏名)
        Me.GroupBox5.ForeColor = System.Drawing.Color.Black
        Me.GroupBox5.Location = New System.Drawing.Point(4, 7)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(462, 116)
        Me.GroupBox5.TabIndex = 4
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "相談者情報"
        '
        'MyHistoryCombo2
        '
        Me.MyHistoryCombo2._MyMax漢字文字数 = 0
        Me.MyHistoryCombo2._Myかな漢字モード = True
        Me.MyHistoryCombo2._Myツールチップ = Nothing
        Me.MyHistoryCombo2._Myデータ取得または設定 = ""
        Me.MyHistoryCombo2._Myヒストリ項目名 = "本人との関係"
        Me.MyHistoryCombo2.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo2.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.MyHistoryCombo2.Location = New System.Drawing.Point(311, 40)
        Me.MyHistoryCombo2.Name = "MyHistoryCombo2"
        Me.MyHistoryCombo2.Size = New System.Drawing.Size(144, 20)
        Me.MyHistoryCombo2.TabIndex = 4
        Me.MyHistoryCombo2.Tag = "相談者_本人との関係,varchar,50"
        '
        'txt相談者フリガナ
        '
        Me.txt相談者フリガナ.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt相談者フリガナ.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
        Me.txt相談者フリガナ.Location = New System.Drawing.Point(45, 17)
        Me.txt相談者フリガナ.Name = "txt相談者フリガナ"
        Me.txt相談者フリガナ.Size = New System.Drawing.Size(112, 20)
        Me.txt相談者フリガナ.TabIndex = 0
        Me.txt相談者フリガナ.Tag = "相談者_フリガナ,varchar,28"
        '
        'ComboBox2
        '
        Me.ComboBox2.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(189, 39)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(49, 20)
        Me.ComboBox2.TabIndex = 1
        Me.ComboBox2.Tag = "相談者_性別,varchar,10"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.LightGray
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(159, 43)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(29, 12)
        Me.Label23.TabIndex = 421
        Me.Label23.Text = "性別"
        '
        'MyTel3
        '
        Me.MyTel3._My電話番号 = ""
        Me.MyTel3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.MyTel3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MyTel3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyTel3.Location = New System.Drawing.Point(344, 16)
        Me.MyTel3.Name = "MyTel3"
        Me.MyTel3.Size = New System.Drawing.Size(85, 23)
        Me.MyTel3.TabIndex = 416
        Me.MyTel3.Tag = "相談者_携帯,varchar,18"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.Location = New System.Drawing.Point(295, 20)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(49, 12)
        Me.Label29.TabIndex = 417
        Me.Label29.Text = "携帯TEL"
        '
        'txt住所１
        '
        Me.txt住所１.BackColor = System.Drawing.SystemColors.Window
        Me.txt住所１.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt住所１.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt住所１.Location = New System.Drawing.Point(63, 89)
        Me.txt住所１.Name = "txt住所１"
        Me.txt住所１.Size = New System.Drawing.Size(296, 20)
        Me.txt住所１.TabIndex = 8
        Me.txt住所１.Tag = "相談者_住所,varchar,100"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.LightGray
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(7, 69)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(29, 12)
        Me.Label12.TabIndex = 415
        Me.Label12.Text = "住所"
        '
        'hist市区町村
        '
        Me.hist市区町村._MyMax漢字文字数 = 0
        Me.hist市区町村._Myかな漢字モード = True
        Me.hist市区町村._Myツールチップ = Nothing
        Me.hist市区町村._Myデータ取得または設定 = ""
        Me.hist市区町村._Myヒストリ項目名 = "市区町村"
        Me.hist市区町村.BackColor = System.Drawing.Color.White
        Me.hist市区町村.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.hist市区町村.Location = New System.Drawing.Point(222, 66)
        Me.hist市区町村.Name = "hist市区町村"
        Me.hist市区町村.Size = New System.Drawing.Size(137, 20)
        Me.hist市区町村.TabIndex = 7
        Me.hist市区町村.Tag = "相談者_市区町村,varchar,25"
        '
        'hist都道府県
        '
        Me.hist都道府県._MyMax漢字文字数 = 0
        Me.hist都道府県._Myかな漢字モード = True
        Me.hist都道府県._Myツールチップ = Nothing
        Me.hist都道府県._Myデータ取得または設定 = ""
        Me.hist都道府県._Myヒストリ項目名 = "都道府県"
        Me.hist都道府県.BackColor = System.Drawing.Color.White
        Me.hist都道府県.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.hist都道府県.Location = New System.Drawing.Point(130, 66)
        Me.hist都道府県.Name = "hist都道府県"
        Me.hist都道府県.Size = New System.Drawing.Size(86, 20)
        Me.hist都道府県.TabIndex = 6
        Me.hist都道府県.Tag = "相談者_都道府県,varchar,25"
        '
        'zip住所
        '
        Me.zip住所._My郵便番号 = ""
        Me.zip住所.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.zip住所.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.zip住所.Location = New System.Drawing.Point(63, 66)
        Me.zip住所.Name = "zip住所"
        Me.zip住所.Size = New System.Drawing.Size(63, 18)
        Me.zip住所.TabIndex = 5
        Me.zip住所.Tag = "相談者_郵便番号,varchar,8"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(47, 69)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(17, 12)
        Me.Label3.TabIndex = 22
        Me.Label3.Text = "〒"
        '
        'txt相談者TEL
        '
        Me.txt相談者TEL._My電話番号 = ""
        Me.txt相談者TEL.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt相談者TEL.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt相談者TEL.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt相談者TEL.Location = New System.Drawing.Point(189, 16)
        Me.txt相談者TEL.Name = "txt相談者TEL"
        Me.txt相談者TEL.Size = New System.Drawing.Size(85, 23)
        Me.txt相談者TEL.TabIndex = 2
        Me.txt相談者TEL.Tag = "相談者_TEL,varchar,18"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.LightGray
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(241, 44)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(71, 12)
        Me.Label5.TabIndex = 413
        Me.Label5.Text = "本人との関係"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.LightGray
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(7, 20)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(40, 12)
        Me.Label4.TabIndex = 409
        Me.Label4.Text = "フリガナ"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(160, 20)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(25, 12)
        Me.Label17.TabIndex = 411
        Me.Label17.Text = "TEL"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.LightGray
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(7, 42)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(29, 12)
        Me.Label2.TabIndex = 410
        Me.Label2.Text = "氏名"
        '
        'txt相談者氏名
        '
        Me.txt相談者氏名.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt相談者氏名.Location = New System.Drawing.Point(45, 38)
        Me.txt相談者氏名.Name = "txt相談者氏名"
        Me.txt相談者氏名.Size = New System.Drawing.Size(112, 20)
        Me.txt相談者氏名.TabIndex = 3
        Me.txt相談者氏名.Tag = "相談者_氏名,varchar,20"
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.RadioButton3)
        Me.Panel4.Controls.Add(Me.RadioButton2)
        Me.Panel4.Controls.Add(Me.radio連絡区分_電話)
        Me.Panel4.Location = New System.Drawing.Point(62, 40)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(162, 20)
        Me.Panel4.TabIndex = 49
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.ForeColor = System.Drawing.Color.Black
        Me.RadioButton3.Location = New System.Drawing.Point(103, 2)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(54, 16)
        Me.RadioButton3.TabIndex = 2
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Tag = "連絡区分,varchar,25,その他"
        Me.RadioButton3.Text = "その他"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.ForeColor = System.Drawing.Color.Black
        Me.RadioButton2.Location = New System.Drawing.Point(53, 2)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton2.TabIndex = 1
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Tag = "連絡区分,varchar,25,来所"
        Me.RadioButton2.Text = "来所"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'radio連絡区分_電話
        '
        Me.radio連絡区分_電話.AutoSize = True
        Me.radio連絡区分_電話.ForeColor = System.Drawing.Color.Black
        Me.radio連絡区分_電話.Location = New System.Drawing.Point(3, 2)
        Me.radio連絡区分_電話.Name = "radio連絡区分_電話"
        Me.radio連絡区分_電話.Size = New System.Drawing.Size(47, 16)
        Me.radio連絡区分_電話.TabIndex = 0
        Me.radio連絡区分_電話.TabStop = True
        Me.radio連絡区分_電話.Tag = "連絡区分,varchar,25,電話"
        Me.radio連絡区分_電話.Text = "電話"
        Me.radio連絡区分_電話.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(4, 44)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(53, 12)
        Me.Label11.TabIndex = 407
        Me.Label11.Text = "連絡区分"
        '
        'cmb受付担当
        '
        Me.cmb受付担当.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb受付担当.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb受付担当.FormattingEnabled = True
        Me.cmb受付担当.Location = New System.Drawing.Point(347, 11)
        Me.cmb受付担当.Name = "cmb受付担当"
        Me.cmb受付担当.Size = New System.Drawing.Size(120, 20)
        Me.cmb受付担当.TabIndex = 0
        Me.cmb受付担当.Tag = "受付_担当者ID,varchar,50"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(288, 15)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(53, 12)
        Me.Label10.TabIndex = 406
        Me.Label10.Text = "受付担当"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(190, 15)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(29, 12)
        Me.Label25.TabIndex = 405
        Me.Label25.Text = "時刻"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(4, 15)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(53, 12)
        Me.Label7.TabIndex = 7
        Me.Label7.Text = "受付日時"
        '
        'MyTime2
        '
        Me.MyTime2.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.MyTime2.Location = New System.Drawing.Point(219, 11)
        Me.MyTime2.Name = "MyTime2"
        Me.MyTime2.Size = New System.Drawing.Size(40, 18)
        Me.MyTime2.TabIndex = 1
        Me.MyTime2.Tag = "受付_時刻,datetime"
        '
        'MyDate2
        '
        Me.MyDate2._MyIsボタン表示 = True
        Me.MyDate2._My日付 = New Date(CType(0, Long))
        Me.MyDate2.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.MyDate2.Location = New System.Drawing.Point(62, 11)
        Me.MyDate2.Name = "MyDate2"
        Me.MyDate2.Size = New System.Drawing.Size(122, 19)
        Me.MyDate2.TabIndex = 0
        Me.MyDate2.Tag = "受付_日付,datetime"
        '
        'GroupBox6
        '
        Me.GroupBox6.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.GroupBox6.Controls.Add(Me.MyDate1)
        Me.GroupBox6.Controls.Add(Me.CheckBox7)
        Me.GroupBox6.Controls.Add(Me.chk処理済み)
        Me.GroupBox6.Controls.Add(Me.CheckBox6)
        Me.GroupBox6.Controls.Add(Me.Label28)
        Me.GroupBox6.Controls.Add(Me.Label26)
        Me.GroupBox6.Controls.Add(Me.MyHistoryCombo3)
        Me.GroupBox6.Controls.Add(Me.txt問合せ_内容)
        Me.GroupBox6.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox6.Location = New System.Drawing.Point(2, 67)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(470, 244)
        Me.GroupBox6.TabIndex = 6
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "問い合わせ内容"
        '
        'MyDate1
        '
        Me.MyDate1._MyIsボタン表示 = True
        Me.MyDate1._My日付 = New Date(CType(0, Long))
        Me.MyDate1.BackColor = System.Drawing.Color.White
        Me.MyDate1.Location = New System.Drawing.Point(339, 30)
        Me.MyDate1.Name = "MyDate1"
        Me.MyDate1.Size = New System.Drawing.Size(122, 19)
        Me.MyDate1.TabIndex = 427
        Me.MyDate1.Tag = "処理済_年月日,datetime"
        '
        'CheckBox7
        '
        Me.CheckBox7.AutoSize = True
        Me.CheckBox7.ForeColor = System.Drawing.Color.Black
        Me.CheckBox7.Location = New System.Drawing.Point(405, 11)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(60, 16)
        Me.CheckBox7.TabIndex = 4
        Me.CheckBox7.Tag = "非表示,varchar,1"
        Me.CheckBox7.Text = "非表示"
        Me.CheckBox7.UseVisualStyleBackColor = True
        '
        'chk処理済み
        '
        Me.chk処理済み.AutoSize = True
        Me.chk処理済み.ForeColor = System.Drawing.Color.Black
        Me.chk処理済み.Location = New System.Drawing.Point(266, 33)
        Me.chk処理済み.Name = "chk処理済み"
        Me.chk処理済み.Size = New System.Drawing.Size(71, 16)
        Me.chk処理済み.TabIndex = 2
        Me.chk処理済み.Tag = "処理済,varchar,1"
        Me.chk処理済み.Text = "処理済み"
        Me.chk処理済み.UseVisualStyleBackColor = True
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.ForeColor = System.Drawing.Color.Black
        Me.CheckBox6.Location = New System.Drawing.Point(204, 34)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(60, 16)
        Me.CheckBox6.TabIndex = 1
        Me.CheckBox6.Tag = "要回答,varchar,1"
        Me.CheckBox6.Text = "要回答"
        Me.CheckBox6.UseVisualStyleBackColor = True
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(8, 63)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(29, 12)
        Me.Label28.TabIndex = 411
        Me.Label28.Text = "内容"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(8, 35)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(29, 12)
        Me.Label26.TabIndex = 410
        Me.Label26.Text = "区分"
        '
        'MyHistoryCombo3
        '
        Me.MyHistoryCombo3._MyMax漢字文字数 = 50
        Me.MyHistoryCombo3._Myかな漢字モード = True
        Me.MyHistoryCombo3._Myツールチップ = Nothing
        Me.MyHistoryCombo3._Myデータ取得または設定 = ""
        Me.MyHistoryCombo3._Myヒストリ項目名 = "問合せ_区分"
        Me.MyHistoryCombo3.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.MyHistoryCombo3.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.MyHistoryCombo3.Location = New System.Drawing.Point(44, 31)
        Me.MyHistoryCombo3.Name = "MyHistoryCombo3"
        Me.MyHistoryCombo3.Size = New System.Drawing.Size(153, 20)
        Me.MyHistoryCombo3.TabIndex = 0
        Me.MyHistoryCombo3.Tag = "問合せ_区分,varchar,100"
        '
        'txt問合せ_内容
        '
        Me.txt問合せ_内容.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.txt問合せ_内容.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt問合せ_内容.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt問合せ_内容.Location = New System.Drawing.Point(44, 58)
        Me.txt問合せ_内容.Multiline = True
        Me.txt問合せ_内容.Name = "txt問合せ_内容"
        Me.txt問合せ_内容.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txt問合せ_内容.Size = New System.Drawing.Size(419, 170)
        Me.txt問合せ_内容.TabIndex = 3
        Me.txt問合せ_内容.Tag = "問合せ_内容,varchar,1000"
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Image = Global.TelmeVik.My.Resources.Resources.背景_6_アセス
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(1020, 667)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'btn印刷
        '
        Me.btn印刷.Location = New System.Drawing.Point(852, 47)
        Me.btn印刷.Name = "btn印刷"
        Me.btn印刷.Size = New System.Drawing.Size(59, 22)
        Me.btn印刷.TabIndex = 137
        Me.btn印刷.Tag = "印刷"
        Me.btn印刷.Text = "印刷"
        Me.btn印刷.UseVisualStyleBackColor = True
        '
        'My利用者パネル1
        '
        Me.My利用者パネル1._MyIs他支援事業所 = False
        Me.My利用者パネル1._MyIs公費あり = False
        Me.My利用者パネル1._MyIs負担額減額あり = False
        Me.My利用者パネル1._MyMajorNo = TelmeVik.en.タブボタン_番号.TOP画面
        Me.My利用者パネル1._Myケアマネージャ = ""
        Me.My利用者パネル1._My他支援事業所_担当者名 = Nothing
        Me.My利用者パネル1._My他支援事業所名 = Nothing
        Me.My利用者パネル1._My他支援事業所番号 = Nothing
        Me.My利用者パネル1._My利用者連絡先ツールチップ情報 = ""
        Me.My利用者パネル1._My性別 = ""
        Me.My利用者パネル1._My氏名_名 = ""
        Me.My利用者パネル1._My氏名_名_カナ = ""
        Me.My利用者パネル1._My氏名_姓 = ""
        Me.My利用者パネル1._My氏名_姓_カナ = ""
        Me.My利用者パネル1._My生年月日 = New Date(CType(0, Long))
        Me.My利用者パネル1._My申請区分 = "　----"
        Me.My利用者パネル1._My要介護度 = ""
        Me.My利用者パネル1._My認定有効期間_文字色 = System.Drawing.Color.Black
        Me.My利用者パネル1._My認定有効期間_終了日 = New Date(CType(0, Long))
        Me.My利用者パネル1._My認定有効期間_開始日 = New Date(CType(0, Long))
        Me.My利用者パネル1.Location = New System.Drawing.Point(18, 45)
        Me.My利用者パネル1.Name = "My利用者パネル1"
        Me.My利用者パネル1.Size = New System.Drawing.Size(712, 56)
        Me.My利用者パネル1.TabIndex = 136
        '
        'f施設利用管理_問い合わせ
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1020, 667)
        Me.Controls.Add(Me.btn印刷)
        Me.Controls.Add(Me.My利用者パネル1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.btn新規作成)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "f施設利用管理_問い合わせ"
        Me.ShowInTaskbar = False
        Me.Text = "f利用者_被保画面"
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.base居住用_サービス種類.ResumeLayout(False)
        Me.base居住用_サービス種類.PerformLayout()
        Me.baseサービス種類.ResumeLayout(False)
        Me.baseサービス種類.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents btn新規作成 As System.Windows.Forms.Button
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents lbl見出し_サービス種類 As System.Windows.Forms.Label
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents radio連絡区分_電話 As System.Windows.Forms.RadioButton
    Friend WithEvents cmb要介護度 As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents MyDate2 As TelmeVik.MyDate
    Friend WithEvents zip住所 As TelmeVik.MyYubin
    Friend WithEvents hist都道府県 As TelmeVik.MyHistoryCombo
    Friend WithEvents hist市区町村 As TelmeVik.MyHistoryCombo
    Friend WithEvents txt住所１ As System.Windows.Forms.TextBox
    Friend WithEvents txt問合せ_内容 As System.Windows.Forms.TextBox
    Friend WithEvents lst問合せ As TelmeVik.MyGradSelectList
    Friend WithEvents My利用者パネル1 As TelmeVik.My利用者パネル
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents cmb受付担当 As System.Windows.Forms.ComboBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents MyTime2 As TelmeVik.MyTime
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents txt相談者フリガナ As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txt相談者氏名 As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txt相談者TEL As TelmeVik.MyTel
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents MyHistoryCombo2 As TelmeVik.MyHistoryCombo
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txt本人氏名 As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txt本人氏名フリガナ As System.Windows.Forms.TextBox
    Friend WithEvents MyTel1 As TelmeVik.MyTel
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents MyHistoryCombo3 As TelmeVik.MyHistoryCombo
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents chk全表示 As System.Windows.Forms.CheckBox
    Friend WithEvents chk処理済み As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox7 As System.Windows.Forms.CheckBox
    Friend WithEvents btn印刷 As System.Windows.Forms.Button
    Friend WithEvents date生年月日 As TelmeVik.MyDate
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents btn利用者基本情報に登録 As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblサービス種類 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents MyDate1 As TelmeVik.MyDate
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents MyHistoryCombo1 As TelmeVik.MyHistoryCombo
    Friend WithEvents MyHistoryCombo4 As TelmeVik.MyHistoryCombo
    Friend WithEvents MyYubin1 As TelmeVik.MyYubin
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents MyTel2 As TelmeVik.MyTel
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents MyTel3 As TelmeVik.MyTel
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents baseサービス種類 As System.Windows.Forms.Panel
    Friend WithEvents base居住用_サービス種類 As System.Windows.Forms.Panel
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
End Class
