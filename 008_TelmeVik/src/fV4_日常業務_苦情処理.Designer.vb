<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fV4_日常業務_苦情処理
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.cmb表示開始月 = New System.Windows.Forms.ComboBox()
        Me.cmb利用者基本情報から取得 = New System.Windows.Forms.ComboBox()
        Me.lst問合せ = New TelmeVik.MyGradSelectList()
        Me.MyDate1 = New TelmeVik.MyDate()
        Me.txt相談者フリガナ = New System.Windows.Forms.TextBox()
        Me.txt本人氏名フリガナ = New System.Windows.Forms.TextBox()
        Me.chk全表示 = New System.Windows.Forms.CheckBox()
        Me.txt本人氏名 = New System.Windows.Forms.TextBox()
        Me.btn印刷 = New System.Windows.Forms.Button()
        Me.btn新規 = New System.Windows.Forms.Button()
        Me.btn保存 = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblサービス種類 = New System.Windows.Forms.Label()
        Me.lbl見出し_サービス種類 = New System.Windows.Forms.Label()
        Me.txt相談者氏名 = New System.Windows.Forms.TextBox()
        Me.My日常業務_報告連絡PageButton1 = New TelmeVik.My日常業務_報告連絡PageButton()
        Me.txt問合せ_内容 = New System.Windows.Forms.TextBox()
        Me.MyTime2 = New TelmeVik.MyTime()
        Me.baseサービス種類 = New System.Windows.Forms.Panel()
        Me.base居住用_サービス種類 = New System.Windows.Forms.Panel()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.zip住所 = New TelmeVik.cMy郵便番号()
        Me.MyYubin1 = New TelmeVik.MyYubin()
        Me.chk処理済み = New System.Windows.Forms.CheckBox()
        Me.My日付表示パネル1 = New TelmeVik.My日付表示パネル()
        Me.txt相談者TEL = New TelmeVik.MyTel()
        Me.MyTel2 = New TelmeVik.MyTel()
        Me.MyHistoryCombo2 = New TelmeVik.MyHistoryCombo()
        Me.hist都道府県 = New TelmeVik.MyHistoryCombo()
        Me.hist市区町村 = New TelmeVik.MyHistoryCombo()
        Me.txt住所１ = New System.Windows.Forms.TextBox()
        Me.MyHistoryCombo4 = New TelmeVik.MyHistoryCombo()
        Me.MyHistoryCombo1 = New TelmeVik.MyHistoryCombo()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.MyDate2 = New TelmeVik.MyDate()
        Me.radio連絡区分_電話 = New System.Windows.Forms.RadioButton()
        Me.cmb受付担当 = New System.Windows.Forms.ComboBox()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.cmb要介護度 = New System.Windows.Forms.ComboBox()
        Me.date生年月日 = New TelmeVik.MyDate()
        Me.MyTel1 = New TelmeVik.MyTel()
        Me.MyTel3 = New TelmeVik.MyTel()
        Me.chk処理済 = New System.Windows.Forms.CheckBox()
        Me.date処理済_年月日 = New TelmeVik.MyDate()
        Me.chk受付_担当者ID = New System.Windows.Forms.CheckBox()
        Me.chk受付_担当者カナ = New System.Windows.Forms.TextBox()
        Me.chk受付_担当者名 = New System.Windows.Forms.TextBox()
        Me.date受付_日付 = New TelmeVik.MyDate()
        Me.chk問合せ_区分 = New System.Windows.Forms.TextBox()
        Me.chk本人_TEL = New System.Windows.Forms.TextBox()
        Me.chk本人_フリガナ = New System.Windows.Forms.TextBox()
        Me.chk本人_住所 = New System.Windows.Forms.TextBox()
        Me.chk本人_市区町村 = New System.Windows.Forms.TextBox()
        Me.chk本人_性別 = New System.Windows.Forms.TextBox()
        Me.chk本人_携帯 = New System.Windows.Forms.TextBox()
        Me.chk本人_氏名 = New System.Windows.Forms.TextBox()
        Me.chk本人_郵便番号 = New System.Windows.Forms.TextBox()
        Me.chk本人_都道府県 = New System.Windows.Forms.TextBox()
        Me.chk申立者と同居 = New System.Windows.Forms.CheckBox()
        Me.chk相談者_TEL = New System.Windows.Forms.TextBox()
        Me.chk相談者_フリガナ = New System.Windows.Forms.TextBox()
        Me.chk相談者_住所 = New System.Windows.Forms.TextBox()
        Me.chk相談者_市区町村 = New System.Windows.Forms.TextBox()
        Me.chk相談者_性別 = New System.Windows.Forms.TextBox()
        Me.chk相談者_携帯 = New System.Windows.Forms.TextBox()
        Me.chk相談者_本人との関係 = New System.Windows.Forms.CheckBox()
        Me.chk相談者_氏名 = New System.Windows.Forms.TextBox()
        Me.chk相談者_郵便番号 = New System.Windows.Forms.TextBox()
        Me.chk相談者_都道府県 = New System.Windows.Forms.TextBox()
        Me.cmb苦情対象サービス種類 = New System.Windows.Forms.ComboBox()
        Me.chk種類_11 = New System.Windows.Forms.CheckBox()
        Me.chk種類_12 = New System.Windows.Forms.CheckBox()
        Me.chk種類_13 = New System.Windows.Forms.CheckBox()
        Me.chk種類_14 = New System.Windows.Forms.CheckBox()
        Me.chk種類_15 = New System.Windows.Forms.CheckBox()
        Me.chk種類_16 = New System.Windows.Forms.CheckBox()
        Me.chk種類_17 = New System.Windows.Forms.CheckBox()
        Me.chk種類_21 = New System.Windows.Forms.CheckBox()
        Me.chk種類_22 = New System.Windows.Forms.CheckBox()
        Me.chk種類_31 = New System.Windows.Forms.CheckBox()
        Me.chk種類_32 = New System.Windows.Forms.CheckBox()
        Me.chk種類_33 = New System.Windows.Forms.CheckBox()
        Me.chk種類_51 = New System.Windows.Forms.CheckBox()
        Me.chk種類_52 = New System.Windows.Forms.CheckBox()
        Me.chk種類_71 = New System.Windows.Forms.CheckBox()
        Me.chk種類_72 = New System.Windows.Forms.CheckBox()
        Me.chk種類_73 = New System.Windows.Forms.CheckBox()
        Me.chk要回答 = New System.Windows.Forms.CheckBox()
        Me.chk連絡区分 = New System.Windows.Forms.CheckBox()
        Me.chk非表示 = New System.Windows.Forms.CheckBox()
        Me.lbl表示開始月 = New System.Windows.Forms.Label()
        Me.lbl見出し_受付日時 = New System.Windows.Forms.Label()
        Me.lbl見出し_連絡区分 = New System.Windows.Forms.Label()
        Me.lbl見出し_受付担当 = New System.Windows.Forms.Label()
        Me.lbl見出し_相談者 = New System.Windows.Forms.Label()
        Me.lbl見出し_本人氏名 = New System.Windows.Forms.Label()
        Me.lbl見出し_問合せ区分 = New System.Windows.Forms.Label()
        Me.lbl見出し_回答 = New System.Windows.Forms.Label()
        Me.lbl見出し_処理日 = New System.Windows.Forms.Label()
        Me.lbl受付日時 = New System.Windows.Forms.Label()
        Me.lbl時刻 = New System.Windows.Forms.Label()
        Me.lbl受付担当 = New System.Windows.Forms.Label()
        Me.lbl連絡区分 = New System.Windows.Forms.Label()
        Me.lbl処理日 = New System.Windows.Forms.Label()
        Me.lbl問合せ_区分 = New System.Windows.Forms.Label()
        Me.lbl問合せ_内容 = New System.Windows.Forms.Label()
        Me.lbl相談者情報 = New System.Windows.Forms.Label()
        Me.lbl利用者基本情報から取得 = New System.Windows.Forms.Label()
        Me.lbltxt相談者フリガナ = New System.Windows.Forms.Label()
        Me.lbltxt相談者TEL = New System.Windows.Forms.Label()
        Me.lblMyTel2 = New System.Windows.Forms.Label()
        Me.lbltxt相談者氏名 = New System.Windows.Forms.Label()
        Me.lblchk相談者_性別 = New System.Windows.Forms.Label()
        Me.lblMyHistoryCombo2 = New System.Windows.Forms.Label()
        Me.lblzip住所 = New System.Windows.Forms.Label()
        Me.lbltxt住所１ = New System.Windows.Forms.Label()
        Me.lbl本人情報 = New System.Windows.Forms.Label()
        Me.lbltxt本人氏名フリガナ = New System.Windows.Forms.Label()
        Me.lblMyTel1 = New System.Windows.Forms.Label()
        Me.lblMyTel3 = New System.Windows.Forms.Label()
        Me.lbltxt本人氏名 = New System.Windows.Forms.Label()
        Me.lblComboBox1 = New System.Windows.Forms.Label()
        Me.lblcmb要介護度 = New System.Windows.Forms.Label()
        Me.lblMyYubin1 = New System.Windows.Forms.Label()
        Me.lblTextBox1 = New System.Windows.Forms.Label()
        Me.baseサービス種類.SuspendLayout()
        Me.base居住用_サービス種類.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn印刷
        '
        Me.Controls.Add(Me.btn印刷)
        Me.btn印刷.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn印刷.Location = New System.Drawing.Point(860, 47)
        Me.btn印刷.Name = "btn印刷"
        Me.btn印刷.Size = New System.Drawing.Size(59, 22)
        Me.btn印刷.Tag = "印刷"
        Me.btn印刷.Text = "印刷"
        '
        'btn新規
        '
        Me.Controls.Add(Me.btn新規)
        Me.btn新規.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn新規.Location = New System.Drawing.Point(738, 47)
        Me.btn新規.Name = "btn新規"
        Me.btn新規.Size = New System.Drawing.Size(59, 22)
        Me.btn新規.Tag = "新規"
        Me.btn新規.Text = "新規"
        '
        'btn保存
        '
        Me.Controls.Add(Me.btn保存)
        Me.btn保存.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn保存.Location = New System.Drawing.Point(799, 47)
        Me.btn保存.Name = "btn保存"
        Me.btn保存.Size = New System.Drawing.Size(59, 22)
        Me.btn保存.Tag = "保存"
        Me.btn保存.Text = "保存"
        '
        'My日付表示パネル1
        '
        Me.Controls.Add(Me.My日付表示パネル1)
        Me.My日付表示パネル1.Location = New System.Drawing.Point(18, 47)
        Me.My日付表示パネル1.Name = "My日付表示パネル1"
        Me.My日付表示パネル1.Size = New System.Drawing.Size(150, 20)
        '
        'My日常業務_報告連絡PageButton1
        '
        Me.Controls.Add(Me.My日常業務_報告連絡PageButton1)
        Me.My日常業務_報告連絡PageButton1.Location = New System.Drawing.Point(440, 45)
        Me.My日常業務_報告連絡PageButton1.Name = "My日常業務_報告連絡PageButton1"
        Me.My日常業務_報告連絡PageButton1.Size = New System.Drawing.Size(287, 51)
        '
        'Panel1
        '
        Me.Controls.Add(Me.Panel1)
        Me.Panel1.AutoScroll = True
        Me.Panel1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Panel1.Location = New System.Drawing.Point(16, 100)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(985, 548)
        '
        'lbl表示開始月
        '
        Me.Panel1.Controls.Add(Me.lbl表示開始月)
        Me.lbl表示開始月.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl表示開始月.AutoSize = True
        Me.lbl表示開始月.Location = New System.Drawing.Point(0, 5)
        Me.lbl表示開始月.Name = "lbl表示開始月"
        Me.lbl表示開始月.Size = New System.Drawing.Size(64, 16)
        Me.lbl表示開始月.Text = "表示開始月"
        '
        'cmb表示開始月
        '
        Me.Panel1.Controls.Add(Me.cmb表示開始月)
        Me.cmb表示開始月.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb表示開始月.Location = New System.Drawing.Point(70, 2)
        Me.cmb表示開始月.Name = "cmb表示開始月"
        Me.cmb表示開始月.Size = New System.Drawing.Size(110, 20)
        '
        'chk全表示
        '
        Me.Panel1.Controls.Add(Me.chk全表示)
        Me.chk全表示.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk全表示.AutoSize = True
        Me.chk全表示.Location = New System.Drawing.Point(190, 4)
        Me.chk全表示.Name = "chk全表示"
        Me.chk全表示.Size = New System.Drawing.Size(70, 16)
        Me.chk全表示.Text = "全表示"
        '
        'lbl見出し_受付日時
        '
        Me.Panel1.Controls.Add(Me.lbl見出し_受付日時)
        Me.lbl見出し_受付日時.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl見出し_受付日時.AutoSize = True
        Me.lbl見出し_受付日時.Location = New System.Drawing.Point(4, 29)
        Me.lbl見出し_受付日時.Name = "lbl見出し_受付日時"
        Me.lbl見出し_受付日時.Size = New System.Drawing.Size(52, 16)
        Me.lbl見出し_受付日時.Text = "受付日時"
        '
        'lbl見出し_連絡区分
        '
        Me.Panel1.Controls.Add(Me.lbl見出し_連絡区分)
        Me.lbl見出し_連絡区分.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl見出し_連絡区分.AutoSize = True
        Me.lbl見出し_連絡区分.Location = New System.Drawing.Point(172, 29)
        Me.lbl見出し_連絡区分.Name = "lbl見出し_連絡区分"
        Me.lbl見出し_連絡区分.Size = New System.Drawing.Size(52, 16)
        Me.lbl見出し_連絡区分.Text = "連絡区分"
        '
        'lbl見出し_受付担当
        '
        Me.Panel1.Controls.Add(Me.lbl見出し_受付担当)
        Me.lbl見出し_受付担当.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl見出し_受付担当.AutoSize = True
        Me.lbl見出し_受付担当.Location = New System.Drawing.Point(225, 29)
        Me.lbl見出し_受付担当.Name = "lbl見出し_受付担当"
        Me.lbl見出し_受付担当.Size = New System.Drawing.Size(52, 16)
        Me.lbl見出し_受付担当.Text = "受付担当"
        '
        'lbl見出し_相談者
        '
        Me.Panel1.Controls.Add(Me.lbl見出し_相談者)
        Me.lbl見出し_相談者.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl見出し_相談者.AutoSize = True
        Me.lbl見出し_相談者.Location = New System.Drawing.Point(316, 29)
        Me.lbl見出し_相談者.Name = "lbl見出し_相談者"
        Me.lbl見出し_相談者.Size = New System.Drawing.Size(40, 16)
        Me.lbl見出し_相談者.Text = "相談者"
        '
        'lbl見出し_本人氏名
        '
        Me.Panel1.Controls.Add(Me.lbl見出し_本人氏名)
        Me.lbl見出し_本人氏名.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl見出し_本人氏名.AutoSize = True
        Me.lbl見出し_本人氏名.Location = New System.Drawing.Point(408, 29)
        Me.lbl見出し_本人氏名.Name = "lbl見出し_本人氏名"
        Me.lbl見出し_本人氏名.Size = New System.Drawing.Size(52, 16)
        Me.lbl見出し_本人氏名.Text = "本人氏名"
        '
        'lbl見出し_サービス種類
        '
        Me.Panel1.Controls.Add(Me.lbl見出し_サービス種類)
        Me.lbl見出し_サービス種類.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl見出し_サービス種類.AutoSize = True
        Me.lbl見出し_サービス種類.Location = New System.Drawing.Point(507, 29)
        Me.lbl見出し_サービス種類.Name = "lbl見出し_サービス種類"
        Me.lbl見出し_サービス種類.Size = New System.Drawing.Size(76, 16)
        Me.lbl見出し_サービス種類.Text = "サービス種類"
        '
        'lbl見出し_問合せ区分
        '
        Me.Panel1.Controls.Add(Me.lbl見出し_問合せ区分)
        Me.lbl見出し_問合せ区分.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl見出し_問合せ区分.AutoSize = True
        Me.lbl見出し_問合せ区分.Location = New System.Drawing.Point(588, 29)
        Me.lbl見出し_問合せ区分.Name = "lbl見出し_問合せ区分"
        Me.lbl見出し_問合せ区分.Size = New System.Drawing.Size(64, 16)
        Me.lbl見出し_問合せ区分.Text = "問合せ区分"
        '
        'lbl見出し_回答
        '
        Me.Panel1.Controls.Add(Me.lbl見出し_回答)
        Me.lbl見出し_回答.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl見出し_回答.AutoSize = True
        Me.lbl見出し_回答.Location = New System.Drawing.Point(695, 29)
        Me.lbl見出し_回答.Name = "lbl見出し_回答"
        Me.lbl見出し_回答.Size = New System.Drawing.Size(64, 16)
        Me.lbl見出し_回答.Text = "回答・処理"
        '
        'lbl見出し_処理日
        '
        Me.Panel1.Controls.Add(Me.lbl見出し_処理日)
        Me.lbl見出し_処理日.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl見出し_処理日.AutoSize = True
        Me.lbl見出し_処理日.Location = New System.Drawing.Point(797, 29)
        Me.lbl見出し_処理日.Name = "lbl見出し_処理日"
        Me.lbl見出し_処理日.Size = New System.Drawing.Size(40, 16)
        Me.lbl見出し_処理日.Text = "処理日"
        '
        'PictureBox5
        '
        Me.Panel1.Controls.Add(Me.PictureBox5)
        Me.PictureBox5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.PictureBox5.Location = New System.Drawing.Point(0, 26)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(960, 19)
        '
        'lst問合せ
        '
        Me.Panel1.Controls.Add(Me.lst問合せ)
        Me.lst問合せ.Location = New System.Drawing.Point(0, 45)
        Me.lst問合せ.Name = "lst問合せ"
        Me.lst問合せ.Size = New System.Drawing.Size(960, 136)
        '
        'lbl受付日時
        '
        Me.Panel1.Controls.Add(Me.lbl受付日時)
        Me.lbl受付日時.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl受付日時.AutoSize = True
        Me.lbl受付日時.Location = New System.Drawing.Point(0, 191)
        Me.lbl受付日時.Name = "lbl受付日時"
        Me.lbl受付日時.Size = New System.Drawing.Size(52, 16)
        Me.lbl受付日時.Text = "受付日時"
        '
        'MyDate2
        '
        Me.Panel1.Controls.Add(Me.MyDate2)
        Me.MyDate2.Location = New System.Drawing.Point(62, 188)
        Me.MyDate2.Name = "MyDate2"
        Me.MyDate2.Size = New System.Drawing.Size(122, 19)
        Me.MyDate2.Tag = "受付_日付,datetime"
        '
        'lbl時刻
        '
        Me.Panel1.Controls.Add(Me.lbl時刻)
        Me.lbl時刻.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl時刻.AutoSize = True
        Me.lbl時刻.Location = New System.Drawing.Point(190, 191)
        Me.lbl時刻.Name = "lbl時刻"
        Me.lbl時刻.Size = New System.Drawing.Size(28, 16)
        Me.lbl時刻.Text = "時刻"
        '
        'MyTime2
        '
        Me.Panel1.Controls.Add(Me.MyTime2)
        Me.MyTime2.Location = New System.Drawing.Point(222, 188)
        Me.MyTime2.Name = "MyTime2"
        Me.MyTime2.Size = New System.Drawing.Size(40, 19)
        Me.MyTime2.Tag = "受付_時刻,datetime"
        '
        'lbl受付担当
        '
        Me.Panel1.Controls.Add(Me.lbl受付担当)
        Me.lbl受付担当.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl受付担当.AutoSize = True
        Me.lbl受付担当.Location = New System.Drawing.Point(270, 191)
        Me.lbl受付担当.Name = "lbl受付担当"
        Me.lbl受付担当.Size = New System.Drawing.Size(52, 16)
        Me.lbl受付担当.Text = "受付担当"
        '
        'cmb受付担当
        '
        Me.Panel1.Controls.Add(Me.cmb受付担当)
        Me.cmb受付担当.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb受付担当.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb受付担当.Location = New System.Drawing.Point(330, 188)
        Me.cmb受付担当.Name = "cmb受付担当"
        Me.cmb受付担当.Size = New System.Drawing.Size(140, 20)
        Me.cmb受付担当.Tag = "受付_担当者ID,varchar"
        '
        'lbl連絡区分
        '
        Me.Panel1.Controls.Add(Me.lbl連絡区分)
        Me.lbl連絡区分.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl連絡区分.AutoSize = True
        Me.lbl連絡区分.Location = New System.Drawing.Point(0, 217)
        Me.lbl連絡区分.Name = "lbl連絡区分"
        Me.lbl連絡区分.Size = New System.Drawing.Size(52, 16)
        Me.lbl連絡区分.Text = "連絡区分"
        '
        'radio連絡区分_電話
        '
        Me.Panel1.Controls.Add(Me.radio連絡区分_電話)
        Me.radio連絡区分_電話.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.radio連絡区分_電話.AutoSize = True
        Me.radio連絡区分_電話.Location = New System.Drawing.Point(62, 215)
        Me.radio連絡区分_電話.Name = "radio連絡区分_電話"
        Me.radio連絡区分_電話.Size = New System.Drawing.Size(60, 16)
        Me.radio連絡区分_電話.Tag = "連絡区分,varchar,,電話"
        Me.radio連絡区分_電話.Text = "電話"
        '
        'chk要回答
        '
        Me.Panel1.Controls.Add(Me.chk要回答)
        Me.chk要回答.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk要回答.AutoSize = True
        Me.chk要回答.Location = New System.Drawing.Point(130, 215)
        Me.chk要回答.Name = "chk要回答"
        Me.chk要回答.Size = New System.Drawing.Size(66, 16)
        Me.chk要回答.Tag = "要回答,varchar"
        Me.chk要回答.Text = "要回答"
        '
        'chk処理済み
        '
        Me.Panel1.Controls.Add(Me.chk処理済み)
        Me.chk処理済み.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk処理済み.AutoSize = True
        Me.chk処理済み.Location = New System.Drawing.Point(200, 215)
        Me.chk処理済み.Name = "chk処理済み"
        Me.chk処理済み.Size = New System.Drawing.Size(78, 16)
        Me.chk処理済み.Tag = "処理済,varchar"
        Me.chk処理済み.Text = "処理済み"
        '
        'lbl処理日
        '
        Me.Panel1.Controls.Add(Me.lbl処理日)
        Me.lbl処理日.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl処理日.AutoSize = True
        Me.lbl処理日.Location = New System.Drawing.Point(282, 217)
        Me.lbl処理日.Name = "lbl処理日"
        Me.lbl処理日.Size = New System.Drawing.Size(40, 16)
        Me.lbl処理日.Text = "処理日"
        '
        'MyDate1
        '
        Me.Panel1.Controls.Add(Me.MyDate1)
        Me.MyDate1.Location = New System.Drawing.Point(330, 214)
        Me.MyDate1.Name = "MyDate1"
        Me.MyDate1.Size = New System.Drawing.Size(122, 19)
        Me.MyDate1.Tag = "処理済_年月日,datetime"
        '
        'lbl問合せ_区分
        '
        Me.Panel1.Controls.Add(Me.lbl問合せ_区分)
        Me.lbl問合せ_区分.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl問合せ_区分.AutoSize = True
        Me.lbl問合せ_区分.Location = New System.Drawing.Point(0, 243)
        Me.lbl問合せ_区分.Name = "lbl問合せ_区分"
        Me.lbl問合せ_区分.Size = New System.Drawing.Size(28, 16)
        Me.lbl問合せ_区分.Text = "区分"
        '
        'chk問合せ_区分
        '
        Me.Panel1.Controls.Add(Me.chk問合せ_区分)
        Me.chk問合せ_区分.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk問合せ_区分.Location = New System.Drawing.Point(62, 240)
        Me.chk問合せ_区分.Name = "chk問合せ_区分"
        Me.chk問合せ_区分.Size = New System.Drawing.Size(408, 19)
        Me.chk問合せ_区分.Tag = "問合せ_区分,varchar"
        '
        'lbl問合せ_内容
        '
        Me.Panel1.Controls.Add(Me.lbl問合せ_内容)
        Me.lbl問合せ_内容.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl問合せ_内容.AutoSize = True
        Me.lbl問合せ_内容.Location = New System.Drawing.Point(0, 269)
        Me.lbl問合せ_内容.Name = "lbl問合せ_内容"
        Me.lbl問合せ_内容.Size = New System.Drawing.Size(28, 16)
        Me.lbl問合せ_内容.Text = "内容"
        '
        'txt問合せ_内容
        '
        Me.Panel1.Controls.Add(Me.txt問合せ_内容)
        Me.txt問合せ_内容.Multiline = True
        Me.txt問合せ_内容.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt問合せ_内容.Location = New System.Drawing.Point(62, 266)
        Me.txt問合せ_内容.Name = "txt問合せ_内容"
        Me.txt問合せ_内容.Size = New System.Drawing.Size(408, 150)
        Me.txt問合せ_内容.Tag = "問合せ_内容,varchar"
        '
        'chk非表示
        '
        Me.Panel1.Controls.Add(Me.chk非表示)
        Me.chk非表示.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk非表示.AutoSize = True
        Me.chk非表示.Location = New System.Drawing.Point(62, 422)
        Me.chk非表示.Name = "chk非表示"
        Me.chk非表示.Size = New System.Drawing.Size(70, 16)
        Me.chk非表示.Tag = "非表示,varchar"
        Me.chk非表示.Text = "非表示"
        '
        'lblサービス種類
        '
        Me.Panel1.Controls.Add(Me.lblサービス種類)
        Me.lblサービス種類.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblサービス種類.AutoSize = True
        Me.lblサービス種類.Location = New System.Drawing.Point(0, 443)
        Me.lblサービス種類.Name = "lblサービス種類"
        Me.lblサービス種類.Size = New System.Drawing.Size(76, 16)
        Me.lblサービス種類.Text = "サービス種類"
        '
        'baseサービス種類
        '
        Me.Panel1.Controls.Add(Me.baseサービス種類)
        Me.baseサービス種類.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.baseサービス種類.Location = New System.Drawing.Point(0, 466)
        Me.baseサービス種類.Name = "baseサービス種類"
        Me.baseサービス種類.Size = New System.Drawing.Size(470, 84)
        '
        'base居住用_サービス種類
        '
        Me.Panel1.Controls.Add(Me.base居住用_サービス種類)
        Me.base居住用_サービス種類.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.base居住用_サービス種類.Location = New System.Drawing.Point(0, 466)
        Me.base居住用_サービス種類.Name = "base居住用_サービス種類"
        Me.base居住用_サービス種類.Size = New System.Drawing.Size(470, 84)
        '
        'cmb苦情対象サービス種類
        '
        Me.base居住用_サービス種類.Controls.Add(Me.cmb苦情対象サービス種類)
        Me.cmb苦情対象サービス種類.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb苦情対象サービス種類.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb苦情対象サービス種類.Location = New System.Drawing.Point(4, 2)
        Me.cmb苦情対象サービス種類.Name = "cmb苦情対象サービス種類"
        Me.cmb苦情対象サービス種類.Size = New System.Drawing.Size(200, 20)
        Me.cmb苦情対象サービス種類.Tag = "苦情対象サービス種類,varchar,16"
        '
        'chk種類_11
        '
        Me.baseサービス種類.Controls.Add(Me.chk種類_11)
        Me.chk種類_11.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk種類_11.AutoSize = True
        Me.chk種類_11.Location = New System.Drawing.Point(4, 2)
        Me.chk種類_11.Name = "chk種類_11"
        Me.chk種類_11.Size = New System.Drawing.Size(92, 16)
        Me.chk種類_11.Tag = "種類_11,varchar"
        Me.chk種類_11.Text = "訪問介護"
        '
        'chk種類_12
        '
        Me.baseサービス種類.Controls.Add(Me.chk種類_12)
        Me.chk種類_12.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk種類_12.AutoSize = True
        Me.chk種類_12.Location = New System.Drawing.Point(97, 2)
        Me.chk種類_12.Name = "chk種類_12"
        Me.chk種類_12.Size = New System.Drawing.Size(92, 16)
        Me.chk種類_12.Tag = "種類_12,varchar"
        Me.chk種類_12.Text = "訪問入浴"
        '
        'chk種類_13
        '
        Me.baseサービス種類.Controls.Add(Me.chk種類_13)
        Me.chk種類_13.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk種類_13.AutoSize = True
        Me.chk種類_13.Location = New System.Drawing.Point(190, 2)
        Me.chk種類_13.Name = "chk種類_13"
        Me.chk種類_13.Size = New System.Drawing.Size(92, 16)
        Me.chk種類_13.Tag = "種類_13,varchar"
        Me.chk種類_13.Text = "訪問看護"
        '
        'chk種類_14
        '
        Me.baseサービス種類.Controls.Add(Me.chk種類_14)
        Me.chk種類_14.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk種類_14.AutoSize = True
        Me.chk種類_14.Location = New System.Drawing.Point(283, 2)
        Me.chk種類_14.Name = "chk種類_14"
        Me.chk種類_14.Size = New System.Drawing.Size(92, 16)
        Me.chk種類_14.Tag = "種類_14,varchar"
        Me.chk種類_14.Text = "訪問リハ"
        '
        'chk種類_15
        '
        Me.baseサービス種類.Controls.Add(Me.chk種類_15)
        Me.chk種類_15.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk種類_15.AutoSize = True
        Me.chk種類_15.Location = New System.Drawing.Point(376, 2)
        Me.chk種類_15.Name = "chk種類_15"
        Me.chk種類_15.Size = New System.Drawing.Size(92, 16)
        Me.chk種類_15.Tag = "種類_15,varchar"
        Me.chk種類_15.Text = "通所介護"
        '
        'chk種類_16
        '
        Me.baseサービス種類.Controls.Add(Me.chk種類_16)
        Me.chk種類_16.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk種類_16.AutoSize = True
        Me.chk種類_16.Location = New System.Drawing.Point(4, 22)
        Me.chk種類_16.Name = "chk種類_16"
        Me.chk種類_16.Size = New System.Drawing.Size(92, 16)
        Me.chk種類_16.Tag = "種類_16,varchar"
        Me.chk種類_16.Text = "通所リハ"
        '
        'chk種類_17
        '
        Me.baseサービス種類.Controls.Add(Me.chk種類_17)
        Me.chk種類_17.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk種類_17.AutoSize = True
        Me.chk種類_17.Location = New System.Drawing.Point(97, 22)
        Me.chk種類_17.Name = "chk種類_17"
        Me.chk種類_17.Size = New System.Drawing.Size(92, 16)
        Me.chk種類_17.Tag = "種類_17,varchar"
        Me.chk種類_17.Text = "用具貸与"
        '
        'chk種類_21
        '
        Me.baseサービス種類.Controls.Add(Me.chk種類_21)
        Me.chk種類_21.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk種類_21.AutoSize = True
        Me.chk種類_21.Location = New System.Drawing.Point(190, 22)
        Me.chk種類_21.Name = "chk種類_21"
        Me.chk種類_21.Size = New System.Drawing.Size(92, 16)
        Me.chk種類_21.Tag = "種類_21,varchar"
        Me.chk種類_21.Text = "短期入所"
        '
        'chk種類_22
        '
        Me.baseサービス種類.Controls.Add(Me.chk種類_22)
        Me.chk種類_22.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk種類_22.AutoSize = True
        Me.chk種類_22.Location = New System.Drawing.Point(283, 22)
        Me.chk種類_22.Name = "chk種類_22"
        Me.chk種類_22.Size = New System.Drawing.Size(92, 16)
        Me.chk種類_22.Tag = "種類_22,varchar"
        Me.chk種類_22.Text = "短期療養"
        '
        'chk種類_31
        '
        Me.baseサービス種類.Controls.Add(Me.chk種類_31)
        Me.chk種類_31.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk種類_31.AutoSize = True
        Me.chk種類_31.Location = New System.Drawing.Point(376, 22)
        Me.chk種類_31.Name = "chk種類_31"
        Me.chk種類_31.Size = New System.Drawing.Size(92, 16)
        Me.chk種類_31.Tag = "種類_31,varchar"
        Me.chk種類_31.Text = "居宅療養"
        '
        'chk種類_32
        '
        Me.baseサービス種類.Controls.Add(Me.chk種類_32)
        Me.chk種類_32.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk種類_32.AutoSize = True
        Me.chk種類_32.Location = New System.Drawing.Point(4, 42)
        Me.chk種類_32.Name = "chk種類_32"
        Me.chk種類_32.Size = New System.Drawing.Size(92, 16)
        Me.chk種類_32.Tag = "種類_32,varchar"
        Me.chk種類_32.Text = "認知症GH"
        '
        'chk種類_33
        '
        Me.baseサービス種類.Controls.Add(Me.chk種類_33)
        Me.chk種類_33.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk種類_33.AutoSize = True
        Me.chk種類_33.Location = New System.Drawing.Point(97, 42)
        Me.chk種類_33.Name = "chk種類_33"
        Me.chk種類_33.Size = New System.Drawing.Size(92, 16)
        Me.chk種類_33.Tag = "種類_33,varchar"
        Me.chk種類_33.Text = "特定施設"
        '
        'chk種類_51
        '
        Me.baseサービス種類.Controls.Add(Me.chk種類_51)
        Me.chk種類_51.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk種類_51.AutoSize = True
        Me.chk種類_51.Location = New System.Drawing.Point(190, 42)
        Me.chk種類_51.Name = "chk種類_51"
        Me.chk種類_51.Size = New System.Drawing.Size(92, 16)
        Me.chk種類_51.Tag = "種類_51,varchar"
        Me.chk種類_51.Text = "福祉施設"
        '
        'chk種類_52
        '
        Me.baseサービス種類.Controls.Add(Me.chk種類_52)
        Me.chk種類_52.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk種類_52.AutoSize = True
        Me.chk種類_52.Location = New System.Drawing.Point(283, 42)
        Me.chk種類_52.Name = "chk種類_52"
        Me.chk種類_52.Size = New System.Drawing.Size(92, 16)
        Me.chk種類_52.Tag = "種類_52,varchar"
        Me.chk種類_52.Text = "保健施設"
        '
        'chk種類_71
        '
        Me.baseサービス種類.Controls.Add(Me.chk種類_71)
        Me.chk種類_71.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk種類_71.AutoSize = True
        Me.chk種類_71.Location = New System.Drawing.Point(376, 42)
        Me.chk種類_71.Name = "chk種類_71"
        Me.chk種類_71.Size = New System.Drawing.Size(92, 16)
        Me.chk種類_71.Tag = "種類_71,varchar"
        Me.chk種類_71.Text = "夜間訪問"
        '
        'chk種類_72
        '
        Me.baseサービス種類.Controls.Add(Me.chk種類_72)
        Me.chk種類_72.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk種類_72.AutoSize = True
        Me.chk種類_72.Location = New System.Drawing.Point(4, 62)
        Me.chk種類_72.Name = "chk種類_72"
        Me.chk種類_72.Size = New System.Drawing.Size(92, 16)
        Me.chk種類_72.Tag = "種類_72,varchar"
        Me.chk種類_72.Text = "認知通所"
        '
        'chk種類_73
        '
        Me.baseサービス種類.Controls.Add(Me.chk種類_73)
        Me.chk種類_73.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk種類_73.AutoSize = True
        Me.chk種類_73.Location = New System.Drawing.Point(97, 62)
        Me.chk種類_73.Name = "chk種類_73"
        Me.chk種類_73.Size = New System.Drawing.Size(92, 16)
        Me.chk種類_73.Tag = "種類_73,varchar"
        Me.chk種類_73.Text = "小規模多機能"
        '
        'lbl相談者情報
        '
        Me.Panel1.Controls.Add(Me.lbl相談者情報)
        Me.lbl相談者情報.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl相談者情報.AutoSize = True
        Me.lbl相談者情報.Location = New System.Drawing.Point(480, 191)
        Me.lbl相談者情報.Name = "lbl相談者情報"
        Me.lbl相談者情報.Size = New System.Drawing.Size(64, 16)
        Me.lbl相談者情報.Text = "相談者情報"
        '
        'lbl利用者基本情報から取得
        '
        Me.Panel1.Controls.Add(Me.lbl利用者基本情報から取得)
        Me.lbl利用者基本情報から取得.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl利用者基本情報から取得.AutoSize = True
        Me.lbl利用者基本情報から取得.Location = New System.Drawing.Point(630, 191)
        Me.lbl利用者基本情報から取得.Name = "lbl利用者基本情報から取得"
        Me.lbl利用者基本情報から取得.Size = New System.Drawing.Size(136, 16)
        Me.lbl利用者基本情報から取得.Text = "利用者基本情報から取得"
        '
        'cmb利用者基本情報から取得
        '
        Me.Panel1.Controls.Add(Me.cmb利用者基本情報から取得)
        Me.cmb利用者基本情報から取得.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb利用者基本情報から取得.Location = New System.Drawing.Point(780, 188)
        Me.cmb利用者基本情報から取得.Name = "cmb利用者基本情報から取得"
        Me.cmb利用者基本情報から取得.Size = New System.Drawing.Size(150, 20)
        '
        'lbltxt相談者フリガナ
        '
        Me.Panel1.Controls.Add(Me.lbltxt相談者フリガナ)
        Me.lbltxt相談者フリガナ.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbltxt相談者フリガナ.AutoSize = True
        Me.lbltxt相談者フリガナ.Location = New System.Drawing.Point(480, 213)
        Me.lbltxt相談者フリガナ.Name = "lbltxt相談者フリガナ"
        Me.lbltxt相談者フリガナ.Size = New System.Drawing.Size(52, 16)
        Me.lbltxt相談者フリガナ.Text = "フリガナ"
        '
        'txt相談者フリガナ
        '
        Me.Panel1.Controls.Add(Me.txt相談者フリガナ)
        Me.txt相談者フリガナ.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt相談者フリガナ.Location = New System.Drawing.Point(540, 210)
        Me.txt相談者フリガナ.Name = "txt相談者フリガナ"
        Me.txt相談者フリガナ.Size = New System.Drawing.Size(130, 19)
        Me.txt相談者フリガナ.Tag = "相談者_フリガナ,varchar"
        '
        'lbltxt相談者TEL
        '
        Me.Panel1.Controls.Add(Me.lbltxt相談者TEL)
        Me.lbltxt相談者TEL.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbltxt相談者TEL.AutoSize = True
        Me.lbltxt相談者TEL.Location = New System.Drawing.Point(680, 213)
        Me.lbltxt相談者TEL.Name = "lbltxt相談者TEL"
        Me.lbltxt相談者TEL.Size = New System.Drawing.Size(40, 16)
        Me.lbltxt相談者TEL.Text = "TEL"
        '
        'txt相談者TEL
        '
        Me.Panel1.Controls.Add(Me.txt相談者TEL)
        Me.txt相談者TEL.Location = New System.Drawing.Point(710, 210)
        Me.txt相談者TEL.Name = "txt相談者TEL"
        Me.txt相談者TEL.Size = New System.Drawing.Size(100, 20)
        Me.txt相談者TEL.Tag = "相談者_TEL,varchar"
        '
        'lblMyTel2
        '
        Me.Panel1.Controls.Add(Me.lblMyTel2)
        Me.lblMyTel2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMyTel2.AutoSize = True
        Me.lblMyTel2.Location = New System.Drawing.Point(820, 213)
        Me.lblMyTel2.Name = "lblMyTel2"
        Me.lblMyTel2.Size = New System.Drawing.Size(28, 16)
        Me.lblMyTel2.Text = "携帯"
        '
        'MyTel2
        '
        Me.Panel1.Controls.Add(Me.MyTel2)
        Me.MyTel2.Location = New System.Drawing.Point(860, 210)
        Me.MyTel2.Name = "MyTel2"
        Me.MyTel2.Size = New System.Drawing.Size(100, 20)
        Me.MyTel2.Tag = "相談者_携帯,varchar"
        '
        'lbltxt相談者氏名
        '
        Me.Panel1.Controls.Add(Me.lbltxt相談者氏名)
        Me.lbltxt相談者氏名.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbltxt相談者氏名.AutoSize = True
        Me.lbltxt相談者氏名.Location = New System.Drawing.Point(480, 237)
        Me.lbltxt相談者氏名.Name = "lbltxt相談者氏名"
        Me.lbltxt相談者氏名.Size = New System.Drawing.Size(28, 16)
        Me.lbltxt相談者氏名.Text = "氏名"
        '
        'txt相談者氏名
        '
        Me.Panel1.Controls.Add(Me.txt相談者氏名)
        Me.txt相談者氏名.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt相談者氏名.Location = New System.Drawing.Point(540, 234)
        Me.txt相談者氏名.Name = "txt相談者氏名"
        Me.txt相談者氏名.Size = New System.Drawing.Size(130, 19)
        Me.txt相談者氏名.Tag = "相談者_氏名,varchar"
        '
        'lblchk相談者_性別
        '
        Me.Panel1.Controls.Add(Me.lblchk相談者_性別)
        Me.lblchk相談者_性別.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblchk相談者_性別.AutoSize = True
        Me.lblchk相談者_性別.Location = New System.Drawing.Point(680, 237)
        Me.lblchk相談者_性別.Name = "lblchk相談者_性別"
        Me.lblchk相談者_性別.Size = New System.Drawing.Size(28, 16)
        Me.lblchk相談者_性別.Text = "性別"
        '
        'chk相談者_性別
        '
        Me.Panel1.Controls.Add(Me.chk相談者_性別)
        Me.chk相談者_性別.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk相談者_性別.Location = New System.Drawing.Point(710, 234)
        Me.chk相談者_性別.Name = "chk相談者_性別"
        Me.chk相談者_性別.Size = New System.Drawing.Size(50, 20)
        Me.chk相談者_性別.Tag = "相談者_性別,varchar"
        '
        'lblMyHistoryCombo2
        '
        Me.Panel1.Controls.Add(Me.lblMyHistoryCombo2)
        Me.lblMyHistoryCombo2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMyHistoryCombo2.AutoSize = True
        Me.lblMyHistoryCombo2.Location = New System.Drawing.Point(770, 237)
        Me.lblMyHistoryCombo2.Name = "lblMyHistoryCombo2"
        Me.lblMyHistoryCombo2.Size = New System.Drawing.Size(76, 16)
        Me.lblMyHistoryCombo2.Text = "本人との関係"
        '
        'MyHistoryCombo2
        '
        Me.Panel1.Controls.Add(Me.MyHistoryCombo2)
        Me.MyHistoryCombo2.Location = New System.Drawing.Point(850, 234)
        Me.MyHistoryCombo2.Name = "MyHistoryCombo2"
        Me.MyHistoryCombo2.Size = New System.Drawing.Size(110, 20)
        Me.MyHistoryCombo2.Tag = "相談者_本人との関係,varchar"
        '
        'lblzip住所
        '
        Me.Panel1.Controls.Add(Me.lblzip住所)
        Me.lblzip住所.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblzip住所.AutoSize = True
        Me.lblzip住所.Location = New System.Drawing.Point(480, 261)
        Me.lblzip住所.Name = "lblzip住所"
        Me.lblzip住所.Size = New System.Drawing.Size(16, 16)
        Me.lblzip住所.Text = "〒"
        '
        'zip住所
        '
        Me.Panel1.Controls.Add(Me.zip住所)
        Me.zip住所.Location = New System.Drawing.Point(540, 258)
        Me.zip住所.Name = "zip住所"
        Me.zip住所.Size = New System.Drawing.Size(70, 19)
        Me.zip住所.Tag = "相談者_郵便番号,varchar"
        '
        'hist都道府県
        '
        Me.Panel1.Controls.Add(Me.hist都道府県)
        Me.hist都道府県.Location = New System.Drawing.Point(615, 258)
        Me.hist都道府県.Name = "hist都道府県"
        Me.hist都道府県.Size = New System.Drawing.Size(90, 20)
        Me.hist都道府県.Tag = "相談者_都道府県,varchar"
        '
        'hist市区町村
        '
        Me.Panel1.Controls.Add(Me.hist市区町村)
        Me.hist市区町村.Location = New System.Drawing.Point(710, 258)
        Me.hist市区町村.Name = "hist市区町村"
        Me.hist市区町村.Size = New System.Drawing.Size(140, 20)
        Me.hist市区町村.Tag = "相談者_市区町村,varchar"
        '
        'lbltxt住所１
        '
        Me.Panel1.Controls.Add(Me.lbltxt住所１)
        Me.lbltxt住所１.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbltxt住所１.AutoSize = True
        Me.lbltxt住所１.Location = New System.Drawing.Point(480, 285)
        Me.lbltxt住所１.Name = "lbltxt住所１"
        Me.lbltxt住所１.Size = New System.Drawing.Size(28, 16)
        Me.lbltxt住所１.Text = "住所"
        '
        'txt住所１
        '
        Me.Panel1.Controls.Add(Me.txt住所１)
        Me.txt住所１.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt住所１.Location = New System.Drawing.Point(540, 282)
        Me.txt住所１.Name = "txt住所１"
        Me.txt住所１.Size = New System.Drawing.Size(420, 19)
        Me.txt住所１.Tag = "相談者_住所,varchar"
        '
        'lbl本人情報
        '
        Me.Panel1.Controls.Add(Me.lbl本人情報)
        Me.lbl本人情報.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl本人情報.AutoSize = True
        Me.lbl本人情報.Location = New System.Drawing.Point(480, 315)
        Me.lbl本人情報.Name = "lbl本人情報"
        Me.lbl本人情報.Size = New System.Drawing.Size(112, 16)
        Me.lbl本人情報.Text = "本人(利用者)情報"
        '
        'lbltxt本人氏名フリガナ
        '
        Me.Panel1.Controls.Add(Me.lbltxt本人氏名フリガナ)
        Me.lbltxt本人氏名フリガナ.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbltxt本人氏名フリガナ.AutoSize = True
        Me.lbltxt本人氏名フリガナ.Location = New System.Drawing.Point(480, 337)
        Me.lbltxt本人氏名フリガナ.Name = "lbltxt本人氏名フリガナ"
        Me.lbltxt本人氏名フリガナ.Size = New System.Drawing.Size(52, 16)
        Me.lbltxt本人氏名フリガナ.Text = "フリガナ"
        '
        'txt本人氏名フリガナ
        '
        Me.Panel1.Controls.Add(Me.txt本人氏名フリガナ)
        Me.txt本人氏名フリガナ.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt本人氏名フリガナ.Location = New System.Drawing.Point(540, 334)
        Me.txt本人氏名フリガナ.Name = "txt本人氏名フリガナ"
        Me.txt本人氏名フリガナ.Size = New System.Drawing.Size(130, 19)
        Me.txt本人氏名フリガナ.Tag = "本人_フリガナ,varchar"
        '
        'lblMyTel1
        '
        Me.Panel1.Controls.Add(Me.lblMyTel1)
        Me.lblMyTel1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMyTel1.AutoSize = True
        Me.lblMyTel1.Location = New System.Drawing.Point(680, 337)
        Me.lblMyTel1.Name = "lblMyTel1"
        Me.lblMyTel1.Size = New System.Drawing.Size(40, 16)
        Me.lblMyTel1.Text = "TEL"
        '
        'MyTel1
        '
        Me.Panel1.Controls.Add(Me.MyTel1)
        Me.MyTel1.Location = New System.Drawing.Point(710, 334)
        Me.MyTel1.Name = "MyTel1"
        Me.MyTel1.Size = New System.Drawing.Size(100, 20)
        Me.MyTel1.Tag = "本人_TEL,varchar"
        '
        'lblMyTel3
        '
        Me.Panel1.Controls.Add(Me.lblMyTel3)
        Me.lblMyTel3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMyTel3.AutoSize = True
        Me.lblMyTel3.Location = New System.Drawing.Point(820, 337)
        Me.lblMyTel3.Name = "lblMyTel3"
        Me.lblMyTel3.Size = New System.Drawing.Size(28, 16)
        Me.lblMyTel3.Text = "携帯"
        '
        'MyTel3
        '
        Me.Panel1.Controls.Add(Me.MyTel3)
        Me.MyTel3.Location = New System.Drawing.Point(860, 334)
        Me.MyTel3.Name = "MyTel3"
        Me.MyTel3.Size = New System.Drawing.Size(100, 20)
        Me.MyTel3.Tag = "本人_携帯,varchar"
        '
        'lbltxt本人氏名
        '
        Me.Panel1.Controls.Add(Me.lbltxt本人氏名)
        Me.lbltxt本人氏名.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbltxt本人氏名.AutoSize = True
        Me.lbltxt本人氏名.Location = New System.Drawing.Point(480, 361)
        Me.lbltxt本人氏名.Name = "lbltxt本人氏名"
        Me.lbltxt本人氏名.Size = New System.Drawing.Size(28, 16)
        Me.lbltxt本人氏名.Text = "氏名"
        '
        'txt本人氏名
        '
        Me.Panel1.Controls.Add(Me.txt本人氏名)
        Me.txt本人氏名.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt本人氏名.Location = New System.Drawing.Point(540, 358)
        Me.txt本人氏名.Name = "txt本人氏名"
        Me.txt本人氏名.Size = New System.Drawing.Size(130, 19)
        Me.txt本人氏名.Tag = "本人_氏名,varchar"
        '
        'lblComboBox1
        '
        Me.Panel1.Controls.Add(Me.lblComboBox1)
        Me.lblComboBox1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblComboBox1.AutoSize = True
        Me.lblComboBox1.Location = New System.Drawing.Point(680, 361)
        Me.lblComboBox1.Name = "lblComboBox1"
        Me.lblComboBox1.Size = New System.Drawing.Size(28, 16)
        Me.lblComboBox1.Text = "性別"
        '
        'ComboBox1
        '
        Me.Panel1.Controls.Add(Me.ComboBox1)
        Me.ComboBox1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox1.Location = New System.Drawing.Point(710, 358)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(50, 20)
        Me.ComboBox1.Tag = "本人_性別,varchar"
        '
        'chk申立者と同居
        '
        Me.Panel1.Controls.Add(Me.chk申立者と同居)
        Me.chk申立者と同居.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk申立者と同居.AutoSize = True
        Me.chk申立者と同居.Location = New System.Drawing.Point(770, 360)
        Me.chk申立者と同居.Name = "chk申立者と同居"
        Me.chk申立者と同居.Size = New System.Drawing.Size(110, 16)
        Me.chk申立者と同居.Tag = "申立者と同居,varchar"
        Me.chk申立者と同居.Text = "相談者と同居"
        '
        'lblcmb要介護度
        '
        Me.Panel1.Controls.Add(Me.lblcmb要介護度)
        Me.lblcmb要介護度.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblcmb要介護度.AutoSize = True
        Me.lblcmb要介護度.Location = New System.Drawing.Point(480, 385)
        Me.lblcmb要介護度.Name = "lblcmb要介護度"
        Me.lblcmb要介護度.Size = New System.Drawing.Size(52, 16)
        Me.lblcmb要介護度.Text = "要介護度"
        '
        'cmb要介護度
        '
        Me.Panel1.Controls.Add(Me.cmb要介護度)
        Me.cmb要介護度.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb要介護度.Location = New System.Drawing.Point(540, 382)
        Me.cmb要介護度.Name = "cmb要介護度"
        Me.cmb要介護度.Size = New System.Drawing.Size(90, 20)
        Me.cmb要介護度.Tag = "本人_要介護度,varchar"
        '
        'Label20
        '
        Me.Panel1.Controls.Add(Me.Label20)
        Me.Label20.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(640, 385)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(52, 16)
        Me.Label20.Text = "生年月日"
        '
        'date生年月日
        '
        Me.Panel1.Controls.Add(Me.date生年月日)
        Me.date生年月日.Location = New System.Drawing.Point(695, 382)
        Me.date生年月日.Name = "date生年月日"
        Me.date生年月日.Size = New System.Drawing.Size(122, 19)
        Me.date生年月日.Tag = "本人_生年月日,datetime"
        '
        'lblMyYubin1
        '
        Me.Panel1.Controls.Add(Me.lblMyYubin1)
        Me.lblMyYubin1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMyYubin1.AutoSize = True
        Me.lblMyYubin1.Location = New System.Drawing.Point(480, 409)
        Me.lblMyYubin1.Name = "lblMyYubin1"
        Me.lblMyYubin1.Size = New System.Drawing.Size(16, 16)
        Me.lblMyYubin1.Text = "〒"
        '
        'MyYubin1
        '
        Me.Panel1.Controls.Add(Me.MyYubin1)
        Me.MyYubin1.Location = New System.Drawing.Point(540, 406)
        Me.MyYubin1.Name = "MyYubin1"
        Me.MyYubin1.Size = New System.Drawing.Size(70, 19)
        Me.MyYubin1.Tag = "本人_郵便番号,varchar"
        '
        'MyHistoryCombo4
        '
        Me.Panel1.Controls.Add(Me.MyHistoryCombo4)
        Me.MyHistoryCombo4.Location = New System.Drawing.Point(615, 406)
        Me.MyHistoryCombo4.Name = "MyHistoryCombo4"
        Me.MyHistoryCombo4.Size = New System.Drawing.Size(90, 20)
        Me.MyHistoryCombo4.Tag = "本人_都道府県,varchar"
        '
        'MyHistoryCombo1
        '
        Me.Panel1.Controls.Add(Me.MyHistoryCombo1)
        Me.MyHistoryCombo1.Location = New System.Drawing.Point(710, 406)
        Me.MyHistoryCombo1.Name = "MyHistoryCombo1"
        Me.MyHistoryCombo1.Size = New System.Drawing.Size(140, 20)
        Me.MyHistoryCombo1.Tag = "本人_市区町村,varchar"
        '
        'lblTextBox1
        '
        Me.Panel1.Controls.Add(Me.lblTextBox1)
        Me.lblTextBox1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTextBox1.AutoSize = True
        Me.lblTextBox1.Location = New System.Drawing.Point(480, 433)
        Me.lblTextBox1.Name = "lblTextBox1"
        Me.lblTextBox1.Size = New System.Drawing.Size(28, 16)
        Me.lblTextBox1.Text = "住所"
        '
        'TextBox1
        '
        Me.Panel1.Controls.Add(Me.TextBox1)
        Me.TextBox1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(540, 430)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(420, 19)
        Me.TextBox1.Tag = "本人_住所,varchar"
        '
        'chk受付_担当者カナ
        '
        Me.Panel1.Controls.Add(Me.chk受付_担当者カナ)
        Me.chk受付_担当者カナ.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk受付_担当者カナ.Location = New System.Drawing.Point(0, 0)
        Me.chk受付_担当者カナ.Name = "chk受付_担当者カナ"
        Me.chk受付_担当者カナ.Size = New System.Drawing.Size(10, 16)
        Me.chk受付_担当者カナ.Tag = "受付_担当者カナ,varchar"
        Me.chk受付_担当者カナ.Visible = False
        '
        'chk受付_担当者名
        '
        Me.Panel1.Controls.Add(Me.chk受付_担当者名)
        Me.chk受付_担当者名.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk受付_担当者名.Location = New System.Drawing.Point(0, 0)
        Me.chk受付_担当者名.Name = "chk受付_担当者名"
        Me.chk受付_担当者名.Size = New System.Drawing.Size(10, 16)
        Me.chk受付_担当者名.Tag = "受付_担当者名,varchar"
        Me.chk受付_担当者名.Visible = False
        '
        'chk処理済
        '
        Me.Panel1.Controls.Add(Me.chk処理済)
        Me.chk処理済.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk処理済.AutoSize = True
        Me.chk処理済.Location = New System.Drawing.Point(0, 0)
        Me.chk処理済.Name = "chk処理済"
        Me.chk処理済.Size = New System.Drawing.Size(10, 16)
        Me.chk処理済.Visible = False
        '
        'date処理済_年月日
        '
        Me.Panel1.Controls.Add(Me.date処理済_年月日)
        Me.date処理済_年月日.Location = New System.Drawing.Point(0, 0)
        Me.date処理済_年月日.Name = "date処理済_年月日"
        Me.date処理済_年月日.Size = New System.Drawing.Size(10, 16)
        Me.date処理済_年月日.Visible = False
        '
        'chk受付_担当者ID
        '
        Me.Panel1.Controls.Add(Me.chk受付_担当者ID)
        Me.chk受付_担当者ID.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk受付_担当者ID.AutoSize = True
        Me.chk受付_担当者ID.Location = New System.Drawing.Point(0, 0)
        Me.chk受付_担当者ID.Name = "chk受付_担当者ID"
        Me.chk受付_担当者ID.Size = New System.Drawing.Size(10, 16)
        Me.chk受付_担当者ID.Visible = False
        '
        'date受付_日付
        '
        Me.Panel1.Controls.Add(Me.date受付_日付)
        Me.date受付_日付.Location = New System.Drawing.Point(0, 0)
        Me.date受付_日付.Name = "date受付_日付"
        Me.date受付_日付.Size = New System.Drawing.Size(10, 16)
        Me.date受付_日付.Visible = False
        '
        'chk本人_TEL
        '
        Me.Panel1.Controls.Add(Me.chk本人_TEL)
        Me.chk本人_TEL.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk本人_TEL.Location = New System.Drawing.Point(0, 0)
        Me.chk本人_TEL.Name = "chk本人_TEL"
        Me.chk本人_TEL.Size = New System.Drawing.Size(10, 16)
        Me.chk本人_TEL.Visible = False
        '
        'chk本人_フリガナ
        '
        Me.Panel1.Controls.Add(Me.chk本人_フリガナ)
        Me.chk本人_フリガナ.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk本人_フリガナ.Location = New System.Drawing.Point(0, 0)
        Me.chk本人_フリガナ.Name = "chk本人_フリガナ"
        Me.chk本人_フリガナ.Size = New System.Drawing.Size(10, 16)
        Me.chk本人_フリガナ.Visible = False
        '
        'chk本人_住所
        '
        Me.Panel1.Controls.Add(Me.chk本人_住所)
        Me.chk本人_住所.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk本人_住所.Location = New System.Drawing.Point(0, 0)
        Me.chk本人_住所.Name = "chk本人_住所"
        Me.chk本人_住所.Size = New System.Drawing.Size(10, 16)
        Me.chk本人_住所.Visible = False
        '
        'chk本人_市区町村
        '
        Me.Panel1.Controls.Add(Me.chk本人_市区町村)
        Me.chk本人_市区町村.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk本人_市区町村.Location = New System.Drawing.Point(0, 0)
        Me.chk本人_市区町村.Name = "chk本人_市区町村"
        Me.chk本人_市区町村.Size = New System.Drawing.Size(10, 16)
        Me.chk本人_市区町村.Visible = False
        '
        'chk本人_性別
        '
        Me.Panel1.Controls.Add(Me.chk本人_性別)
        Me.chk本人_性別.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk本人_性別.Location = New System.Drawing.Point(0, 0)
        Me.chk本人_性別.Name = "chk本人_性別"
        Me.chk本人_性別.Size = New System.Drawing.Size(10, 16)
        Me.chk本人_性別.Visible = False
        '
        'chk本人_携帯
        '
        Me.Panel1.Controls.Add(Me.chk本人_携帯)
        Me.chk本人_携帯.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk本人_携帯.Location = New System.Drawing.Point(0, 0)
        Me.chk本人_携帯.Name = "chk本人_携帯"
        Me.chk本人_携帯.Size = New System.Drawing.Size(10, 16)
        Me.chk本人_携帯.Visible = False
        '
        'chk本人_氏名
        '
        Me.Panel1.Controls.Add(Me.chk本人_氏名)
        Me.chk本人_氏名.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk本人_氏名.Location = New System.Drawing.Point(0, 0)
        Me.chk本人_氏名.Name = "chk本人_氏名"
        Me.chk本人_氏名.Size = New System.Drawing.Size(10, 16)
        Me.chk本人_氏名.Visible = False
        '
        'chk本人_郵便番号
        '
        Me.Panel1.Controls.Add(Me.chk本人_郵便番号)
        Me.chk本人_郵便番号.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk本人_郵便番号.Location = New System.Drawing.Point(0, 0)
        Me.chk本人_郵便番号.Name = "chk本人_郵便番号"
        Me.chk本人_郵便番号.Size = New System.Drawing.Size(10, 16)
        Me.chk本人_郵便番号.Visible = False
        '
        'chk本人_都道府県
        '
        Me.Panel1.Controls.Add(Me.chk本人_都道府県)
        Me.chk本人_都道府県.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk本人_都道府県.Location = New System.Drawing.Point(0, 0)
        Me.chk本人_都道府県.Name = "chk本人_都道府県"
        Me.chk本人_都道府県.Size = New System.Drawing.Size(10, 16)
        Me.chk本人_都道府県.Visible = False
        '
        'chk相談者_TEL
        '
        Me.Panel1.Controls.Add(Me.chk相談者_TEL)
        Me.chk相談者_TEL.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk相談者_TEL.Location = New System.Drawing.Point(0, 0)
        Me.chk相談者_TEL.Name = "chk相談者_TEL"
        Me.chk相談者_TEL.Size = New System.Drawing.Size(10, 16)
        Me.chk相談者_TEL.Visible = False
        '
        'chk相談者_フリガナ
        '
        Me.Panel1.Controls.Add(Me.chk相談者_フリガナ)
        Me.chk相談者_フリガナ.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk相談者_フリガナ.Location = New System.Drawing.Point(0, 0)
        Me.chk相談者_フリガナ.Name = "chk相談者_フリガナ"
        Me.chk相談者_フリガナ.Size = New System.Drawing.Size(10, 16)
        Me.chk相談者_フリガナ.Visible = False
        '
        'chk相談者_住所
        '
        Me.Panel1.Controls.Add(Me.chk相談者_住所)
        Me.chk相談者_住所.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk相談者_住所.Location = New System.Drawing.Point(0, 0)
        Me.chk相談者_住所.Name = "chk相談者_住所"
        Me.chk相談者_住所.Size = New System.Drawing.Size(10, 16)
        Me.chk相談者_住所.Visible = False
        '
        'chk相談者_市区町村
        '
        Me.Panel1.Controls.Add(Me.chk相談者_市区町村)
        Me.chk相談者_市区町村.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk相談者_市区町村.Location = New System.Drawing.Point(0, 0)
        Me.chk相談者_市区町村.Name = "chk相談者_市区町村"
        Me.chk相談者_市区町村.Size = New System.Drawing.Size(10, 16)
        Me.chk相談者_市区町村.Visible = False
        '
        'chk相談者_携帯
        '
        Me.Panel1.Controls.Add(Me.chk相談者_携帯)
        Me.chk相談者_携帯.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk相談者_携帯.Location = New System.Drawing.Point(0, 0)
        Me.chk相談者_携帯.Name = "chk相談者_携帯"
        Me.chk相談者_携帯.Size = New System.Drawing.Size(10, 16)
        Me.chk相談者_携帯.Visible = False
        '
        'chk相談者_本人との関係
        '
        Me.Panel1.Controls.Add(Me.chk相談者_本人との関係)
        Me.chk相談者_本人との関係.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk相談者_本人との関係.AutoSize = True
        Me.chk相談者_本人との関係.Location = New System.Drawing.Point(0, 0)
        Me.chk相談者_本人との関係.Name = "chk相談者_本人との関係"
        Me.chk相談者_本人との関係.Size = New System.Drawing.Size(10, 16)
        Me.chk相談者_本人との関係.Visible = False
        '
        'chk相談者_氏名
        '
        Me.Panel1.Controls.Add(Me.chk相談者_氏名)
        Me.chk相談者_氏名.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk相談者_氏名.Location = New System.Drawing.Point(0, 0)
        Me.chk相談者_氏名.Name = "chk相談者_氏名"
        Me.chk相談者_氏名.Size = New System.Drawing.Size(10, 16)
        Me.chk相談者_氏名.Visible = False
        '
        'chk相談者_郵便番号
        '
        Me.Panel1.Controls.Add(Me.chk相談者_郵便番号)
        Me.chk相談者_郵便番号.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk相談者_郵便番号.Location = New System.Drawing.Point(0, 0)
        Me.chk相談者_郵便番号.Name = "chk相談者_郵便番号"
        Me.chk相談者_郵便番号.Size = New System.Drawing.Size(10, 16)
        Me.chk相談者_郵便番号.Visible = False
        '
        'chk相談者_都道府県
        '
        Me.Panel1.Controls.Add(Me.chk相談者_都道府県)
        Me.chk相談者_都道府県.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk相談者_都道府県.Location = New System.Drawing.Point(0, 0)
        Me.chk相談者_都道府県.Name = "chk相談者_都道府県"
        Me.chk相談者_都道府県.Size = New System.Drawing.Size(10, 16)
        Me.chk相談者_都道府県.Visible = False
        '
        'chk連絡区分
        '
        Me.Panel1.Controls.Add(Me.chk連絡区分)
        Me.chk連絡区分.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk連絡区分.AutoSize = True
        Me.chk連絡区分.Location = New System.Drawing.Point(0, 0)
        Me.chk連絡区分.Name = "chk連絡区分"
        Me.chk連絡区分.Size = New System.Drawing.Size(10, 16)
        Me.chk連絡区分.Visible = False
        Me.baseサービス種類.ResumeLayout(False)
        Me.baseサービス種類.PerformLayout()
        Me.base居住用_サービス種類.ResumeLayout(False)
        Me.base居住用_サービス種類.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1014, 664)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "fV4_日常業務_苦情処理"
        Me.Text = "fV4_日常業務_苦情処理"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents cmb表示開始月 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb利用者基本情報から取得 As System.Windows.Forms.ComboBox
    Friend WithEvents lst問合せ As TelmeVik.MyGradSelectList
    Friend WithEvents MyDate1 As TelmeVik.MyDate
    Friend WithEvents txt相談者フリガナ As System.Windows.Forms.TextBox
    Friend WithEvents txt本人氏名フリガナ As System.Windows.Forms.TextBox
    Friend WithEvents chk全表示 As System.Windows.Forms.CheckBox
    Friend WithEvents txt本人氏名 As System.Windows.Forms.TextBox
    Friend WithEvents btn印刷 As System.Windows.Forms.Button
    Friend WithEvents btn新規 As System.Windows.Forms.Button
    Friend WithEvents btn保存 As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblサービス種類 As System.Windows.Forms.Label
    Friend WithEvents lbl見出し_サービス種類 As System.Windows.Forms.Label
    Friend WithEvents txt相談者氏名 As System.Windows.Forms.TextBox
    Friend WithEvents My日常業務_報告連絡PageButton1 As TelmeVik.My日常業務_報告連絡PageButton
    Friend WithEvents txt問合せ_内容 As System.Windows.Forms.TextBox
    Friend WithEvents MyTime2 As TelmeVik.MyTime
    Friend WithEvents baseサービス種類 As System.Windows.Forms.Panel
    Friend WithEvents base居住用_サービス種類 As System.Windows.Forms.Panel
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents zip住所 As TelmeVik.cMy郵便番号
    Friend WithEvents MyYubin1 As TelmeVik.MyYubin
    Friend WithEvents chk処理済み As System.Windows.Forms.CheckBox
    Friend WithEvents My日付表示パネル1 As TelmeVik.My日付表示パネル
    Friend WithEvents txt相談者TEL As TelmeVik.MyTel
    Friend WithEvents MyTel2 As TelmeVik.MyTel
    Friend WithEvents MyHistoryCombo2 As TelmeVik.MyHistoryCombo
    Friend WithEvents hist都道府県 As TelmeVik.MyHistoryCombo
    Friend WithEvents hist市区町村 As TelmeVik.MyHistoryCombo
    Friend WithEvents txt住所１ As System.Windows.Forms.TextBox
    Friend WithEvents MyHistoryCombo4 As TelmeVik.MyHistoryCombo
    Friend WithEvents MyHistoryCombo1 As TelmeVik.MyHistoryCombo
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents MyDate2 As TelmeVik.MyDate
    Friend WithEvents radio連絡区分_電話 As System.Windows.Forms.RadioButton
    Friend WithEvents cmb受付担当 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb要介護度 As System.Windows.Forms.ComboBox
    Friend WithEvents date生年月日 As TelmeVik.MyDate
    Friend WithEvents MyTel1 As TelmeVik.MyTel
    Friend WithEvents MyTel3 As TelmeVik.MyTel
    Friend WithEvents chk処理済 As System.Windows.Forms.CheckBox
    Friend WithEvents date処理済_年月日 As TelmeVik.MyDate
    Friend WithEvents chk受付_担当者ID As System.Windows.Forms.CheckBox
    Friend WithEvents chk受付_担当者カナ As System.Windows.Forms.TextBox
    Friend WithEvents chk受付_担当者名 As System.Windows.Forms.TextBox
    Friend WithEvents date受付_日付 As TelmeVik.MyDate
    Friend WithEvents chk問合せ_区分 As System.Windows.Forms.TextBox
    Friend WithEvents chk本人_TEL As System.Windows.Forms.TextBox
    Friend WithEvents chk本人_フリガナ As System.Windows.Forms.TextBox
    Friend WithEvents chk本人_住所 As System.Windows.Forms.TextBox
    Friend WithEvents chk本人_市区町村 As System.Windows.Forms.TextBox
    Friend WithEvents chk本人_性別 As System.Windows.Forms.TextBox
    Friend WithEvents chk本人_携帯 As System.Windows.Forms.TextBox
    Friend WithEvents chk本人_氏名 As System.Windows.Forms.TextBox
    Friend WithEvents chk本人_郵便番号 As System.Windows.Forms.TextBox
    Friend WithEvents chk本人_都道府県 As System.Windows.Forms.TextBox
    Friend WithEvents chk申立者と同居 As System.Windows.Forms.CheckBox
    Friend WithEvents chk相談者_TEL As System.Windows.Forms.TextBox
    Friend WithEvents chk相談者_フリガナ As System.Windows.Forms.TextBox
    Friend WithEvents chk相談者_住所 As System.Windows.Forms.TextBox
    Friend WithEvents chk相談者_市区町村 As System.Windows.Forms.TextBox
    Friend WithEvents chk相談者_性別 As System.Windows.Forms.TextBox
    Friend WithEvents chk相談者_携帯 As System.Windows.Forms.TextBox
    Friend WithEvents chk相談者_本人との関係 As System.Windows.Forms.CheckBox
    Friend WithEvents chk相談者_氏名 As System.Windows.Forms.TextBox
    Friend WithEvents chk相談者_郵便番号 As System.Windows.Forms.TextBox
    Friend WithEvents chk相談者_都道府県 As System.Windows.Forms.TextBox
    Friend WithEvents cmb苦情対象サービス種類 As System.Windows.Forms.ComboBox
    Friend WithEvents chk種類_11 As System.Windows.Forms.CheckBox
    Friend WithEvents chk種類_12 As System.Windows.Forms.CheckBox
    Friend WithEvents chk種類_13 As System.Windows.Forms.CheckBox
    Friend WithEvents chk種類_14 As System.Windows.Forms.CheckBox
    Friend WithEvents chk種類_15 As System.Windows.Forms.CheckBox
    Friend WithEvents chk種類_16 As System.Windows.Forms.CheckBox
    Friend WithEvents chk種類_17 As System.Windows.Forms.CheckBox
    Friend WithEvents chk種類_21 As System.Windows.Forms.CheckBox
    Friend WithEvents chk種類_22 As System.Windows.Forms.CheckBox
    Friend WithEvents chk種類_31 As System.Windows.Forms.CheckBox
    Friend WithEvents chk種類_32 As System.Windows.Forms.CheckBox
    Friend WithEvents chk種類_33 As System.Windows.Forms.CheckBox
    Friend WithEvents chk種類_51 As System.Windows.Forms.CheckBox
    Friend WithEvents chk種類_52 As System.Windows.Forms.CheckBox
    Friend WithEvents chk種類_71 As System.Windows.Forms.CheckBox
    Friend WithEvents chk種類_72 As System.Windows.Forms.CheckBox
    Friend WithEvents chk種類_73 As System.Windows.Forms.CheckBox
    Friend WithEvents chk要回答 As System.Windows.Forms.CheckBox
    Friend WithEvents chk連絡区分 As System.Windows.Forms.CheckBox
    Friend WithEvents chk非表示 As System.Windows.Forms.CheckBox
    Friend WithEvents lbl表示開始月 As System.Windows.Forms.Label
    Friend WithEvents lbl見出し_受付日時 As System.Windows.Forms.Label
    Friend WithEvents lbl見出し_連絡区分 As System.Windows.Forms.Label
    Friend WithEvents lbl見出し_受付担当 As System.Windows.Forms.Label
    Friend WithEvents lbl見出し_相談者 As System.Windows.Forms.Label
    Friend WithEvents lbl見出し_本人氏名 As System.Windows.Forms.Label
    Friend WithEvents lbl見出し_問合せ区分 As System.Windows.Forms.Label
    Friend WithEvents lbl見出し_回答 As System.Windows.Forms.Label
    Friend WithEvents lbl見出し_処理日 As System.Windows.Forms.Label
    Friend WithEvents lbl受付日時 As System.Windows.Forms.Label
    Friend WithEvents lbl時刻 As System.Windows.Forms.Label
    Friend WithEvents lbl受付担当 As System.Windows.Forms.Label
    Friend WithEvents lbl連絡区分 As System.Windows.Forms.Label
    Friend WithEvents lbl処理日 As System.Windows.Forms.Label
    Friend WithEvents lbl問合せ_区分 As System.Windows.Forms.Label
    Friend WithEvents lbl問合せ_内容 As System.Windows.Forms.Label
    Friend WithEvents lbl相談者情報 As System.Windows.Forms.Label
    Friend WithEvents lbl利用者基本情報から取得 As System.Windows.Forms.Label
    Friend WithEvents lbltxt相談者フリガナ As System.Windows.Forms.Label
    Friend WithEvents lbltxt相談者TEL As System.Windows.Forms.Label
    Friend WithEvents lblMyTel2 As System.Windows.Forms.Label
    Friend WithEvents lbltxt相談者氏名 As System.Windows.Forms.Label
    Friend WithEvents lblchk相談者_性別 As System.Windows.Forms.Label
    Friend WithEvents lblMyHistoryCombo2 As System.Windows.Forms.Label
    Friend WithEvents lblzip住所 As System.Windows.Forms.Label
    Friend WithEvents lbltxt住所１ As System.Windows.Forms.Label
    Friend WithEvents lbl本人情報 As System.Windows.Forms.Label
    Friend WithEvents lbltxt本人氏名フリガナ As System.Windows.Forms.Label
    Friend WithEvents lblMyTel1 As System.Windows.Forms.Label
    Friend WithEvents lblMyTel3 As System.Windows.Forms.Label
    Friend WithEvents lbltxt本人氏名 As System.Windows.Forms.Label
    Friend WithEvents lblComboBox1 As System.Windows.Forms.Label
    Friend WithEvents lblcmb要介護度 As System.Windows.Forms.Label
    Friend WithEvents lblMyYubin1 As System.Windows.Forms.Label
    Friend WithEvents lblTextBox1 As System.Windows.Forms.Label
End Class
