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
        Me.btn印刷.Tag = "印刷"
        Me.btn印刷.Size = New System.Drawing.Size(59, 22)
        Me.btn印刷.Text = "印刷"
        '
        'btn新規
        '
        Me.Controls.Add(Me.btn新規)
        Me.btn新規.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn新規.Location = New System.Drawing.Point(738, 47)
        Me.btn新規.Name = "btn新規"
        Me.btn新規.Tag = "新規"
        Me.btn新規.Size = New System.Drawing.Size(59, 22)
        Me.btn新規.Text = "新規"
        '
        'btn保存
        '
        Me.Controls.Add(Me.btn保存)
        Me.btn保存.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn保存.Location = New System.Drawing.Point(799, 47)
        Me.btn保存.Name = "btn保存"
        Me.btn保存.Tag = "保存"
        Me.btn保存.Size = New System.Drawing.Size(59, 22)
        Me.btn保存.Text = "保存"
        Me.Controls.Add(Me.Panel1)
        Me.Panel1.AutoScroll = True
        Me.Panel1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Panel1.Location = New System.Drawing.Point(16, 150)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(985, 490)
        '
        'cmb表示開始月
        '
        Me.Panel1.Controls.Add(Me.cmb表示開始月)
        Me.cmb表示開始月.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb表示開始月.Location = New System.Drawing.Point(10, 0)
        Me.cmb表示開始月.Name = "cmb表示開始月"
        Me.cmb表示開始月.Size = New System.Drawing.Size(150, 20)
        '
        'cmb利用者基本情報から取得
        '
        Me.Panel1.Controls.Add(Me.cmb利用者基本情報から取得)
        Me.cmb利用者基本情報から取得.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb利用者基本情報から取得.Location = New System.Drawing.Point(168, 0)
        Me.cmb利用者基本情報から取得.Name = "cmb利用者基本情報から取得"
        Me.cmb利用者基本情報から取得.Size = New System.Drawing.Size(150, 20)
        '
        'lst問合せ
        '
        Me.Panel1.Controls.Add(Me.lst問合せ)
        Me.lst問合せ.Location = New System.Drawing.Point(326, 0)
        Me.lst問合せ.Name = "lst問合せ"
        Me.lst問合せ.Size = New System.Drawing.Size(150, 20)
        '
        'MyDate1
        '
        Me.Panel1.Controls.Add(Me.MyDate1)
        Me.MyDate1.Location = New System.Drawing.Point(484, 0)
        Me.MyDate1.Name = "MyDate1"
        Me.MyDate1.Size = New System.Drawing.Size(125, 19)
        '
        'txt相談者フリガナ
        '
        Me.Panel1.Controls.Add(Me.txt相談者フリガナ)
        Me.txt相談者フリガナ.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt相談者フリガナ.Location = New System.Drawing.Point(617, 0)
        Me.txt相談者フリガナ.Name = "txt相談者フリガナ"
        Me.txt相談者フリガナ.Size = New System.Drawing.Size(300, 19)
        '
        'txt本人氏名フリガナ
        '
        Me.Panel1.Controls.Add(Me.txt本人氏名フリガナ)
        Me.txt本人氏名フリガナ.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt本人氏名フリガナ.Location = New System.Drawing.Point(10, 26)
        Me.txt本人氏名フリガナ.Name = "txt本人氏名フリガナ"
        Me.txt本人氏名フリガナ.Size = New System.Drawing.Size(300, 19)
        '
        'chk全表示
        '
        Me.Panel1.Controls.Add(Me.chk全表示)
        Me.chk全表示.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk全表示.AutoSize = True
        Me.chk全表示.Location = New System.Drawing.Point(318, 26)
        Me.chk全表示.Name = "chk全表示"
        Me.chk全表示.Size = New System.Drawing.Size(180, 16)
        Me.chk全表示.Text = "全表示"
        '
        'txt本人氏名
        '
        Me.Panel1.Controls.Add(Me.txt本人氏名)
        Me.txt本人氏名.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt本人氏名.Location = New System.Drawing.Point(506, 26)
        Me.txt本人氏名.Name = "txt本人氏名"
        Me.txt本人氏名.Size = New System.Drawing.Size(300, 19)
        '
        'lblサービス種類
        '
        Me.Panel1.Controls.Add(Me.lblサービス種類)
        Me.lblサービス種類.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblサービス種類.AutoSize = True
        Me.lblサービス種類.Location = New System.Drawing.Point(814, 26)
        Me.lblサービス種類.Name = "lblサービス種類"
        Me.lblサービス種類.Size = New System.Drawing.Size(120, 12)
        Me.lblサービス種類.Text = "サービス種類"
        '
        'lbl見出し_サービス種類
        '
        Me.Panel1.Controls.Add(Me.lbl見出し_サービス種類)
        Me.lbl見出し_サービス種類.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl見出し_サービス種類.AutoSize = True
        Me.lbl見出し_サービス種類.Location = New System.Drawing.Point(10, 51)
        Me.lbl見出し_サービス種類.Name = "lbl見出し_サービス種類"
        Me.lbl見出し_サービス種類.Size = New System.Drawing.Size(120, 12)
        Me.lbl見出し_サービス種類.Text = "見出し_サービス種類"
        '
        'txt相談者氏名
        '
        Me.Panel1.Controls.Add(Me.txt相談者氏名)
        Me.txt相談者氏名.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt相談者氏名.Location = New System.Drawing.Point(138, 51)
        Me.txt相談者氏名.Name = "txt相談者氏名"
        Me.txt相談者氏名.Size = New System.Drawing.Size(300, 19)
        '
        'My日常業務_報告連絡PageButton1
        '
        Me.Panel1.Controls.Add(Me.My日常業務_報告連絡PageButton1)
        Me.My日常業務_報告連絡PageButton1.Location = New System.Drawing.Point(446, 51)
        Me.My日常業務_報告連絡PageButton1.Name = "My日常業務_報告連絡PageButton1"
        Me.My日常業務_報告連絡PageButton1.Size = New System.Drawing.Size(150, 20)
        '
        'txt問合せ_内容
        '
        Me.Panel1.Controls.Add(Me.txt問合せ_内容)
        Me.txt問合せ_内容.Multiline = True
        Me.txt問合せ_内容.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt問合せ_内容.Location = New System.Drawing.Point(604, 51)
        Me.txt問合せ_内容.Name = "txt問合せ_内容"
        Me.txt問合せ_内容.Size = New System.Drawing.Size(300, 19)
        Me.txt問合せ_内容.Tag = "問合せ_内容,varchar"
        '
        'MyTime2
        '
        Me.Panel1.Controls.Add(Me.MyTime2)
        Me.MyTime2.Location = New System.Drawing.Point(10, 77)
        Me.MyTime2.Name = "MyTime2"
        Me.MyTime2.Size = New System.Drawing.Size(60, 19)
        Me.MyTime2.Tag = "受付_時刻,datetime"
        '
        'baseサービス種類
        '
        Me.Panel1.Controls.Add(Me.baseサービス種類)
        Me.baseサービス種類.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.baseサービス種類.Location = New System.Drawing.Point(10, 106)
        Me.baseサービス種類.Name = "baseサービス種類"
        Me.baseサービス種類.Size = New System.Drawing.Size(465, 24)
        '
        'base居住用_サービス種類
        '
        Me.Panel1.Controls.Add(Me.base居住用_サービス種類)
        '
        'Label20
        '
        Me.base居住用_サービス種類.Controls.Add(Me.Label20)
        Me.Label20.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(8, 18)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(120, 12)
        Me.Label20.Text = "Label20"
        '
        'PictureBox5
        '
        Me.base居住用_サービス種類.Controls.Add(Me.PictureBox5)
        Me.PictureBox5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.PictureBox5.Location = New System.Drawing.Point(136, 18)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(40, 40)
        '
        'zip住所
        '
        Me.base居住用_サービス種類.Controls.Add(Me.zip住所)
        Me.zip住所.Location = New System.Drawing.Point(184, 18)
        Me.zip住所.Name = "zip住所"
        Me.zip住所.Size = New System.Drawing.Size(80, 19)
        '
        'MyYubin1
        '
        Me.base居住用_サービス種類.Controls.Add(Me.MyYubin1)
        Me.MyYubin1.Location = New System.Drawing.Point(272, 18)
        Me.MyYubin1.Name = "MyYubin1"
        Me.MyYubin1.Size = New System.Drawing.Size(150, 20)
        '
        'chk処理済み
        '
        Me.base居住用_サービス種類.Controls.Add(Me.chk処理済み)
        Me.chk処理済み.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk処理済み.AutoSize = True
        Me.chk処理済み.Location = New System.Drawing.Point(8, 64)
        Me.chk処理済み.Name = "chk処理済み"
        Me.chk処理済み.Size = New System.Drawing.Size(180, 16)
        Me.chk処理済み.Text = "処理済み"
        '
        'My日付表示パネル1
        '
        Me.base居住用_サービス種類.Controls.Add(Me.My日付表示パネル1)
        Me.My日付表示パネル1.Location = New System.Drawing.Point(196, 64)
        Me.My日付表示パネル1.Name = "My日付表示パネル1"
        Me.My日付表示パネル1.Size = New System.Drawing.Size(150, 20)
        '
        'txt相談者TEL
        '
        Me.base居住用_サービス種類.Controls.Add(Me.txt相談者TEL)
        Me.txt相談者TEL.Location = New System.Drawing.Point(8, 90)
        Me.txt相談者TEL.Name = "txt相談者TEL"
        Me.txt相談者TEL.Size = New System.Drawing.Size(120, 19)
        '
        'MyTel2
        '
        Me.base居住用_サービス種類.Controls.Add(Me.MyTel2)
        Me.MyTel2.Location = New System.Drawing.Point(136, 90)
        Me.MyTel2.Name = "MyTel2"
        Me.MyTel2.Size = New System.Drawing.Size(120, 19)
        '
        'MyHistoryCombo2
        '
        Me.base居住用_サービス種類.Controls.Add(Me.MyHistoryCombo2)
        Me.MyHistoryCombo2.Location = New System.Drawing.Point(8, 115)
        Me.MyHistoryCombo2.Name = "MyHistoryCombo2"
        Me.MyHistoryCombo2.Tag = "相談者_本人との関係,varchar"
        Me.MyHistoryCombo2.Size = New System.Drawing.Size(200, 20)
        '
        'hist都道府県
        '
        Me.base居住用_サービス種類.Controls.Add(Me.hist都道府県)
        Me.hist都道府県.Location = New System.Drawing.Point(216, 115)
        Me.hist都道府県.Name = "hist都道府県"
        Me.hist都道府県.Size = New System.Drawing.Size(200, 20)
        '
        'hist市区町村
        '
        Me.base居住用_サービス種類.Controls.Add(Me.hist市区町村)
        Me.hist市区町村.Location = New System.Drawing.Point(8, 141)
        Me.hist市区町村.Name = "hist市区町村"
        Me.hist市区町村.Size = New System.Drawing.Size(200, 20)
        '
        'txt住所１
        '
        Me.base居住用_サービス種類.Controls.Add(Me.txt住所１)
        Me.txt住所１.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt住所１.Location = New System.Drawing.Point(8, 167)
        Me.txt住所１.Name = "txt住所１"
        Me.txt住所１.Size = New System.Drawing.Size(300, 19)
        '
        'MyHistoryCombo4
        '
        Me.base居住用_サービス種類.Controls.Add(Me.MyHistoryCombo4)
        Me.MyHistoryCombo4.Location = New System.Drawing.Point(8, 192)
        Me.MyHistoryCombo4.Name = "MyHistoryCombo4"
        Me.MyHistoryCombo4.Size = New System.Drawing.Size(200, 20)
        '
        'MyHistoryCombo1
        '
        Me.base居住用_サービス種類.Controls.Add(Me.MyHistoryCombo1)
        Me.MyHistoryCombo1.Location = New System.Drawing.Point(216, 192)
        Me.MyHistoryCombo1.Name = "MyHistoryCombo1"
        Me.MyHistoryCombo1.Size = New System.Drawing.Size(200, 20)
        '
        'TextBox1
        '
        Me.base居住用_サービス種類.Controls.Add(Me.TextBox1)
        Me.TextBox1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(8, 218)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(300, 19)
        '
        'MyDate2
        '
        Me.base居住用_サービス種類.Controls.Add(Me.MyDate2)
        Me.MyDate2.Location = New System.Drawing.Point(316, 218)
        Me.MyDate2.Name = "MyDate2"
        Me.MyDate2.Tag = "受付_日付,datetime"
        Me.MyDate2.Size = New System.Drawing.Size(125, 19)
        '
        'radio連絡区分_電話
        '
        Me.base居住用_サービス種類.Controls.Add(Me.radio連絡区分_電話)
        Me.radio連絡区分_電話.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.radio連絡区分_電話.AutoSize = True
        Me.radio連絡区分_電話.Location = New System.Drawing.Point(8, 243)
        Me.radio連絡区分_電話.Name = "radio連絡区分_電話"
        Me.radio連絡区分_電話.Tag = "連絡区分,varchar,,電話"
        Me.radio連絡区分_電話.Size = New System.Drawing.Size(120, 16)
        Me.radio連絡区分_電話.Text = "radio連絡区分_電話"
        '
        'cmb受付担当
        '
        Me.base居住用_サービス種類.Controls.Add(Me.cmb受付担当)
        Me.cmb受付担当.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb受付担当.Location = New System.Drawing.Point(136, 243)
        Me.cmb受付担当.Name = "cmb受付担当"
        Me.cmb受付担当.Tag = "受付_担当者ID,varchar"
        Me.cmb受付担当.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb受付担当.Size = New System.Drawing.Size(150, 20)
        '
        'ComboBox1
        '
        Me.base居住用_サービス種類.Controls.Add(Me.ComboBox1)
        Me.ComboBox1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox1.Location = New System.Drawing.Point(294, 243)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(150, 20)
        Me.ComboBox1.Tag = "本人_性別,varchar"
        '
        'cmb要介護度
        '
        Me.base居住用_サービス種類.Controls.Add(Me.cmb要介護度)
        Me.cmb要介護度.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb要介護度.Location = New System.Drawing.Point(8, 269)
        Me.cmb要介護度.Name = "cmb要介護度"
        Me.cmb要介護度.Size = New System.Drawing.Size(150, 20)
        Me.cmb要介護度.Tag = "本人_要介護度,varchar"
        '
        'date生年月日
        '
        Me.base居住用_サービス種類.Controls.Add(Me.date生年月日)
        Me.date生年月日.Location = New System.Drawing.Point(166, 269)
        Me.date生年月日.Name = "date生年月日"
        Me.date生年月日.Size = New System.Drawing.Size(125, 19)
        Me.date生年月日.Tag = "本人_生年月日,datetime"
        '
        'MyTel1
        '
        Me.base居住用_サービス種類.Controls.Add(Me.MyTel1)
        Me.MyTel1.Location = New System.Drawing.Point(299, 269)
        Me.MyTel1.Name = "MyTel1"
        Me.MyTel1.Size = New System.Drawing.Size(120, 19)
        '
        'MyTel3
        '
        Me.base居住用_サービス種類.Controls.Add(Me.MyTel3)
        Me.MyTel3.Location = New System.Drawing.Point(8, 295)
        Me.MyTel3.Name = "MyTel3"
        Me.MyTel3.Size = New System.Drawing.Size(120, 19)
        '
        'chk処理済
        '
        Me.base居住用_サービス種類.Controls.Add(Me.chk処理済)
        Me.chk処理済.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk処理済.AutoSize = True
        Me.chk処理済.Location = New System.Drawing.Point(136, 295)
        Me.chk処理済.Name = "chk処理済"
        Me.chk処理済.Size = New System.Drawing.Size(180, 16)
        Me.chk処理済.Tag = "処理済,varchar"
        Me.chk処理済.Text = "処理済"
        '
        'date処理済_年月日
        '
        Me.base居住用_サービス種類.Controls.Add(Me.date処理済_年月日)
        Me.date処理済_年月日.Location = New System.Drawing.Point(8, 320)
        Me.date処理済_年月日.Name = "date処理済_年月日"
        Me.date処理済_年月日.Size = New System.Drawing.Size(125, 19)
        Me.date処理済_年月日.Tag = "処理済_年月日,datetime"
        '
        'chk受付_担当者ID
        '
        Me.base居住用_サービス種類.Controls.Add(Me.chk受付_担当者ID)
        Me.chk受付_担当者ID.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk受付_担当者ID.AutoSize = True
        Me.chk受付_担当者ID.Location = New System.Drawing.Point(141, 320)
        Me.chk受付_担当者ID.Name = "chk受付_担当者ID"
        Me.chk受付_担当者ID.Size = New System.Drawing.Size(180, 16)
        Me.chk受付_担当者ID.Text = "受付_担当者ID"
        '
        'chk受付_担当者カナ
        '
        Me.base居住用_サービス種類.Controls.Add(Me.chk受付_担当者カナ)
        Me.chk受付_担当者カナ.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk受付_担当者カナ.Location = New System.Drawing.Point(8, 345)
        Me.chk受付_担当者カナ.Name = "chk受付_担当者カナ"
        Me.chk受付_担当者カナ.Size = New System.Drawing.Size(180, 16)
        Me.chk受付_担当者カナ.Tag = "受付_担当者カナ,varchar"
        '
        'chk受付_担当者名
        '
        Me.base居住用_サービス種類.Controls.Add(Me.chk受付_担当者名)
        Me.chk受付_担当者名.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk受付_担当者名.Location = New System.Drawing.Point(196, 345)
        Me.chk受付_担当者名.Name = "chk受付_担当者名"
        Me.chk受付_担当者名.Size = New System.Drawing.Size(180, 16)
        Me.chk受付_担当者名.Tag = "受付_担当者名,varchar"
        '
        'date受付_日付
        '
        Me.base居住用_サービス種類.Controls.Add(Me.date受付_日付)
        Me.date受付_日付.Location = New System.Drawing.Point(8, 367)
        Me.date受付_日付.Name = "date受付_日付"
        Me.date受付_日付.Size = New System.Drawing.Size(125, 19)
        '
        'chk問合せ_区分
        '
        Me.base居住用_サービス種類.Controls.Add(Me.chk問合せ_区分)
        Me.chk問合せ_区分.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk問合せ_区分.Location = New System.Drawing.Point(8, 392)
        Me.chk問合せ_区分.Name = "chk問合せ_区分"
        Me.chk問合せ_区分.Size = New System.Drawing.Size(180, 16)
        Me.chk問合せ_区分.Tag = "問合せ_区分,varchar"
        '
        'chk本人_TEL
        '
        Me.base居住用_サービス種類.Controls.Add(Me.chk本人_TEL)
        Me.chk本人_TEL.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk本人_TEL.Location = New System.Drawing.Point(196, 392)
        Me.chk本人_TEL.Name = "chk本人_TEL"
        Me.chk本人_TEL.Size = New System.Drawing.Size(180, 16)
        Me.chk本人_TEL.Tag = "本人_TEL,varchar"
        '
        'chk本人_フリガナ
        '
        Me.base居住用_サービス種類.Controls.Add(Me.chk本人_フリガナ)
        Me.chk本人_フリガナ.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk本人_フリガナ.Location = New System.Drawing.Point(8, 414)
        Me.chk本人_フリガナ.Name = "chk本人_フリガナ"
        Me.chk本人_フリガナ.Size = New System.Drawing.Size(180, 16)
        Me.txt本人氏名フリガナ.Tag = "本人_フリガナ,varchar"
        '
        'chk本人_住所
        '
        Me.base居住用_サービス種類.Controls.Add(Me.chk本人_住所)
        Me.chk本人_住所.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk本人_住所.Location = New System.Drawing.Point(196, 414)
        Me.chk本人_住所.Name = "chk本人_住所"
        Me.chk本人_住所.Size = New System.Drawing.Size(180, 16)
        Me.chk本人_住所.Tag = "本人_住所,varchar"
        '
        'chk本人_市区町村
        '
        Me.base居住用_サービス種類.Controls.Add(Me.chk本人_市区町村)
        Me.chk本人_市区町村.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk本人_市区町村.Location = New System.Drawing.Point(8, 436)
        Me.chk本人_市区町村.Name = "chk本人_市区町村"
        Me.chk本人_市区町村.Size = New System.Drawing.Size(180, 16)
        Me.chk本人_市区町村.Tag = "本人_市区町村,varchar"
        '
        'chk本人_性別
        '
        Me.base居住用_サービス種類.Controls.Add(Me.chk本人_性別)
        Me.chk本人_性別.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk本人_性別.Location = New System.Drawing.Point(196, 436)
        Me.chk本人_性別.Name = "chk本人_性別"
        Me.chk本人_性別.Size = New System.Drawing.Size(180, 16)
        '
        'chk本人_携帯
        '
        Me.base居住用_サービス種類.Controls.Add(Me.chk本人_携帯)
        Me.chk本人_携帯.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk本人_携帯.Location = New System.Drawing.Point(8, 458)
        Me.chk本人_携帯.Name = "chk本人_携帯"
        Me.chk本人_携帯.Size = New System.Drawing.Size(180, 16)
        Me.chk本人_携帯.Tag = "本人_携帯,varchar"
        '
        'chk本人_氏名
        '
        Me.base居住用_サービス種類.Controls.Add(Me.chk本人_氏名)
        Me.chk本人_氏名.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk本人_氏名.Location = New System.Drawing.Point(196, 458)
        Me.chk本人_氏名.Name = "chk本人_氏名"
        Me.chk本人_氏名.Size = New System.Drawing.Size(180, 16)
        Me.txt本人氏名.Tag = "本人_氏名,varchar"
        '
        'chk本人_郵便番号
        '
        Me.base居住用_サービス種類.Controls.Add(Me.chk本人_郵便番号)
        Me.chk本人_郵便番号.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk本人_郵便番号.Location = New System.Drawing.Point(8, 480)
        Me.chk本人_郵便番号.Name = "chk本人_郵便番号"
        Me.chk本人_郵便番号.Size = New System.Drawing.Size(180, 16)
        Me.chk本人_郵便番号.Tag = "本人_郵便番号,varchar"
        '
        'chk本人_都道府県
        '
        Me.base居住用_サービス種類.Controls.Add(Me.chk本人_都道府県)
        Me.chk本人_都道府県.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk本人_都道府県.Location = New System.Drawing.Point(196, 480)
        Me.chk本人_都道府県.Name = "chk本人_都道府県"
        Me.chk本人_都道府県.Size = New System.Drawing.Size(180, 16)
        Me.chk本人_都道府県.Tag = "本人_都道府県,varchar"
        '
        'chk申立者と同居
        '
        Me.base居住用_サービス種類.Controls.Add(Me.chk申立者と同居)
        Me.chk申立者と同居.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk申立者と同居.AutoSize = True
        Me.chk申立者と同居.Location = New System.Drawing.Point(8, 502)
        Me.chk申立者と同居.Name = "chk申立者と同居"
        Me.chk申立者と同居.Size = New System.Drawing.Size(180, 16)
        Me.chk申立者と同居.Tag = "申立者と同居,varchar"
        Me.chk申立者と同居.Text = "申立者と同居"
        '
        'chk相談者_TEL
        '
        Me.base居住用_サービス種類.Controls.Add(Me.chk相談者_TEL)
        Me.chk相談者_TEL.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk相談者_TEL.Location = New System.Drawing.Point(196, 502)
        Me.chk相談者_TEL.Name = "chk相談者_TEL"
        Me.chk相談者_TEL.Size = New System.Drawing.Size(180, 16)
        Me.txt相談者TEL.Tag = "相談者_TEL,varchar"
        '
        'chk相談者_フリガナ
        '
        Me.base居住用_サービス種類.Controls.Add(Me.chk相談者_フリガナ)
        Me.chk相談者_フリガナ.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk相談者_フリガナ.Location = New System.Drawing.Point(8, 524)
        Me.chk相談者_フリガナ.Name = "chk相談者_フリガナ"
        Me.chk相談者_フリガナ.Size = New System.Drawing.Size(180, 16)
        Me.txt相談者フリガナ.Tag = "相談者_フリガナ,varchar"
        '
        'chk相談者_住所
        '
        Me.base居住用_サービス種類.Controls.Add(Me.chk相談者_住所)
        Me.chk相談者_住所.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk相談者_住所.Location = New System.Drawing.Point(196, 524)
        Me.chk相談者_住所.Name = "chk相談者_住所"
        Me.chk相談者_住所.Size = New System.Drawing.Size(180, 16)
        Me.txt住所１.Tag = "相談者_住所,varchar"
        '
        'chk相談者_市区町村
        '
        Me.base居住用_サービス種類.Controls.Add(Me.chk相談者_市区町村)
        Me.chk相談者_市区町村.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk相談者_市区町村.Location = New System.Drawing.Point(8, 546)
        Me.chk相談者_市区町村.Name = "chk相談者_市区町村"
        Me.chk相談者_市区町村.Size = New System.Drawing.Size(180, 16)
        Me.chk相談者_市区町村.Tag = "相談者_市区町村,varchar"
        '
        'chk相談者_性別
        '
        Me.base居住用_サービス種類.Controls.Add(Me.chk相談者_性別)
        Me.chk相談者_性別.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk相談者_性別.Location = New System.Drawing.Point(196, 546)
        Me.chk相談者_性別.Name = "chk相談者_性別"
        Me.chk相談者_性別.Size = New System.Drawing.Size(180, 16)
        Me.chk相談者_性別.Tag = "相談者_性別,varchar"
        '
        'chk相談者_携帯
        '
        Me.base居住用_サービス種類.Controls.Add(Me.chk相談者_携帯)
        Me.chk相談者_携帯.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk相談者_携帯.Location = New System.Drawing.Point(8, 568)
        Me.chk相談者_携帯.Name = "chk相談者_携帯"
        Me.chk相談者_携帯.Size = New System.Drawing.Size(180, 16)
        Me.chk相談者_携帯.Tag = "相談者_携帯,varchar"
        '
        'chk相談者_本人との関係
        '
        Me.base居住用_サービス種類.Controls.Add(Me.chk相談者_本人との関係)
        Me.chk相談者_本人との関係.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk相談者_本人との関係.AutoSize = True
        Me.chk相談者_本人との関係.Location = New System.Drawing.Point(196, 568)
        Me.chk相談者_本人との関係.Name = "chk相談者_本人との関係"
        Me.chk相談者_本人との関係.Size = New System.Drawing.Size(180, 16)
        Me.chk相談者_本人との関係.Text = "相談者_本人との関係"
        '
        'chk相談者_氏名
        '
        Me.base居住用_サービス種類.Controls.Add(Me.chk相談者_氏名)
        Me.chk相談者_氏名.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk相談者_氏名.Location = New System.Drawing.Point(8, 590)
        Me.chk相談者_氏名.Name = "chk相談者_氏名"
        Me.chk相談者_氏名.Size = New System.Drawing.Size(180, 16)
        Me.txt相談者氏名.Tag = "相談者_氏名,varchar"
        '
        'chk相談者_郵便番号
        '
        Me.base居住用_サービス種類.Controls.Add(Me.chk相談者_郵便番号)
        Me.chk相談者_郵便番号.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk相談者_郵便番号.Location = New System.Drawing.Point(196, 590)
        Me.chk相談者_郵便番号.Name = "chk相談者_郵便番号"
        Me.chk相談者_郵便番号.Size = New System.Drawing.Size(180, 16)
        Me.chk相談者_郵便番号.Tag = "相談者_郵便番号,varchar"
        '
        'chk相談者_都道府県
        '
        Me.base居住用_サービス種類.Controls.Add(Me.chk相談者_都道府県)
        Me.chk相談者_都道府県.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk相談者_都道府県.Location = New System.Drawing.Point(8, 612)
        Me.chk相談者_都道府県.Name = "chk相談者_都道府県"
        Me.chk相談者_都道府県.Size = New System.Drawing.Size(180, 16)
        Me.chk相談者_都道府県.Tag = "相談者_都道府県,varchar"
        '
        'chk種類_11
        '
        Me.base居住用_サービス種類.Controls.Add(Me.chk種類_11)
        Me.chk種類_11.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk種類_11.AutoSize = True
        Me.chk種類_11.Location = New System.Drawing.Point(196, 612)
        Me.chk種類_11.Name = "chk種類_11"
        Me.chk種類_11.Size = New System.Drawing.Size(180, 16)
        Me.chk種類_11.Tag = "種類_11,varchar"
        Me.chk種類_11.Text = "種類_11"
        '
        'chk種類_12
        '
        Me.base居住用_サービス種類.Controls.Add(Me.chk種類_12)
        Me.chk種類_12.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk種類_12.AutoSize = True
        Me.chk種類_12.Location = New System.Drawing.Point(8, 634)
        Me.chk種類_12.Name = "chk種類_12"
        Me.chk種類_12.Size = New System.Drawing.Size(180, 16)
        Me.chk種類_12.Tag = "種類_12,varchar"
        Me.chk種類_12.Text = "種類_12"
        '
        'chk種類_13
        '
        Me.base居住用_サービス種類.Controls.Add(Me.chk種類_13)
        Me.chk種類_13.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk種類_13.AutoSize = True
        Me.chk種類_13.Location = New System.Drawing.Point(196, 634)
        Me.chk種類_13.Name = "chk種類_13"
        Me.chk種類_13.Size = New System.Drawing.Size(180, 16)
        Me.chk種類_13.Tag = "種類_13,varchar"
        Me.chk種類_13.Text = "種類_13"
        '
        'chk種類_14
        '
        Me.base居住用_サービス種類.Controls.Add(Me.chk種類_14)
        Me.chk種類_14.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk種類_14.AutoSize = True
        Me.chk種類_14.Location = New System.Drawing.Point(8, 656)
        Me.chk種類_14.Name = "chk種類_14"
        Me.chk種類_14.Size = New System.Drawing.Size(180, 16)
        Me.chk種類_14.Tag = "種類_14,varchar"
        Me.chk種類_14.Text = "種類_14"
        '
        'chk種類_15
        '
        Me.base居住用_サービス種類.Controls.Add(Me.chk種類_15)
        Me.chk種類_15.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk種類_15.AutoSize = True
        Me.chk種類_15.Location = New System.Drawing.Point(196, 656)
        Me.chk種類_15.Name = "chk種類_15"
        Me.chk種類_15.Size = New System.Drawing.Size(180, 16)
        Me.chk種類_15.Tag = "種類_15,varchar"
        Me.chk種類_15.Text = "種類_15"
        '
        'chk種類_16
        '
        Me.base居住用_サービス種類.Controls.Add(Me.chk種類_16)
        Me.chk種類_16.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk種類_16.AutoSize = True
        Me.chk種類_16.Location = New System.Drawing.Point(8, 678)
        Me.chk種類_16.Name = "chk種類_16"
        Me.chk種類_16.Size = New System.Drawing.Size(180, 16)
        Me.chk種類_16.Tag = "種類_16,varchar"
        Me.chk種類_16.Text = "種類_16"
        '
        'chk種類_17
        '
        Me.base居住用_サービス種類.Controls.Add(Me.chk種類_17)
        Me.chk種類_17.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk種類_17.AutoSize = True
        Me.chk種類_17.Location = New System.Drawing.Point(196, 678)
        Me.chk種類_17.Name = "chk種類_17"
        Me.chk種類_17.Size = New System.Drawing.Size(180, 16)
        Me.chk種類_17.Tag = "種類_17,varchar"
        Me.chk種類_17.Text = "種類_17"
        '
        'chk種類_21
        '
        Me.base居住用_サービス種類.Controls.Add(Me.chk種類_21)
        Me.chk種類_21.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk種類_21.AutoSize = True
        Me.chk種類_21.Location = New System.Drawing.Point(8, 700)
        Me.chk種類_21.Name = "chk種類_21"
        Me.chk種類_21.Size = New System.Drawing.Size(180, 16)
        Me.chk種類_21.Tag = "種類_21,varchar"
        Me.chk種類_21.Text = "種類_21"
        '
        'chk種類_22
        '
        Me.base居住用_サービス種類.Controls.Add(Me.chk種類_22)
        Me.chk種類_22.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk種類_22.AutoSize = True
        Me.chk種類_22.Location = New System.Drawing.Point(196, 700)
        Me.chk種類_22.Name = "chk種類_22"
        Me.chk種類_22.Size = New System.Drawing.Size(180, 16)
        Me.chk種類_22.Tag = "種類_22,varchar"
        Me.chk種類_22.Text = "種類_22"
        '
        'chk種類_31
        '
        Me.base居住用_サービス種類.Controls.Add(Me.chk種類_31)
        Me.chk種類_31.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk種類_31.AutoSize = True
        Me.chk種類_31.Location = New System.Drawing.Point(8, 722)
        Me.chk種類_31.Name = "chk種類_31"
        Me.chk種類_31.Size = New System.Drawing.Size(180, 16)
        Me.chk種類_31.Tag = "種類_31,varchar"
        Me.chk種類_31.Text = "種類_31"
        '
        'chk種類_32
        '
        Me.base居住用_サービス種類.Controls.Add(Me.chk種類_32)
        Me.chk種類_32.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk種類_32.AutoSize = True
        Me.chk種類_32.Location = New System.Drawing.Point(196, 722)
        Me.chk種類_32.Name = "chk種類_32"
        Me.chk種類_32.Size = New System.Drawing.Size(180, 16)
        Me.chk種類_32.Tag = "種類_32,varchar"
        Me.chk種類_32.Text = "種類_32"
        '
        'chk種類_33
        '
        Me.base居住用_サービス種類.Controls.Add(Me.chk種類_33)
        Me.chk種類_33.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk種類_33.AutoSize = True
        Me.chk種類_33.Location = New System.Drawing.Point(8, 744)
        Me.chk種類_33.Name = "chk種類_33"
        Me.chk種類_33.Size = New System.Drawing.Size(180, 16)
        Me.chk種類_33.Tag = "種類_33,varchar"
        Me.chk種類_33.Text = "種類_33"
        '
        'chk種類_51
        '
        Me.base居住用_サービス種類.Controls.Add(Me.chk種類_51)
        Me.chk種類_51.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk種類_51.AutoSize = True
        Me.chk種類_51.Location = New System.Drawing.Point(196, 744)
        Me.chk種類_51.Name = "chk種類_51"
        Me.chk種類_51.Size = New System.Drawing.Size(180, 16)
        Me.chk種類_51.Tag = "種類_51,varchar"
        Me.chk種類_51.Text = "種類_51"
        '
        'chk種類_52
        '
        Me.base居住用_サービス種類.Controls.Add(Me.chk種類_52)
        Me.chk種類_52.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk種類_52.AutoSize = True
        Me.chk種類_52.Location = New System.Drawing.Point(8, 766)
        Me.chk種類_52.Name = "chk種類_52"
        Me.chk種類_52.Size = New System.Drawing.Size(180, 16)
        Me.chk種類_52.Tag = "種類_52,varchar"
        Me.chk種類_52.Text = "種類_52"
        '
        'chk種類_71
        '
        Me.base居住用_サービス種類.Controls.Add(Me.chk種類_71)
        Me.chk種類_71.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk種類_71.AutoSize = True
        Me.chk種類_71.Location = New System.Drawing.Point(196, 766)
        Me.chk種類_71.Name = "chk種類_71"
        Me.chk種類_71.Size = New System.Drawing.Size(180, 16)
        Me.chk種類_71.Tag = "種類_71,varchar"
        Me.chk種類_71.Text = "種類_71"
        '
        'chk種類_72
        '
        Me.base居住用_サービス種類.Controls.Add(Me.chk種類_72)
        Me.chk種類_72.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk種類_72.AutoSize = True
        Me.chk種類_72.Location = New System.Drawing.Point(8, 788)
        Me.chk種類_72.Name = "chk種類_72"
        Me.chk種類_72.Size = New System.Drawing.Size(180, 16)
        Me.chk種類_72.Tag = "種類_72,varchar"
        Me.chk種類_72.Text = "種類_72"
        '
        'chk種類_73
        '
        Me.base居住用_サービス種類.Controls.Add(Me.chk種類_73)
        Me.chk種類_73.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk種類_73.AutoSize = True
        Me.chk種類_73.Location = New System.Drawing.Point(196, 788)
        Me.chk種類_73.Name = "chk種類_73"
        Me.chk種類_73.Size = New System.Drawing.Size(180, 16)
        Me.chk種類_73.Tag = "種類_73,varchar"
        Me.chk種類_73.Text = "種類_73"
        '
        'chk要回答
        '
        Me.base居住用_サービス種類.Controls.Add(Me.chk要回答)
        Me.chk要回答.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk要回答.AutoSize = True
        Me.chk要回答.Location = New System.Drawing.Point(8, 810)
        Me.chk要回答.Name = "chk要回答"
        Me.chk要回答.Size = New System.Drawing.Size(180, 16)
        Me.chk要回答.Tag = "要回答,varchar"
        Me.chk要回答.Text = "要回答"
        '
        'chk連絡区分
        '
        Me.base居住用_サービス種類.Controls.Add(Me.chk連絡区分)
        Me.chk連絡区分.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk連絡区分.AutoSize = True
        Me.chk連絡区分.Location = New System.Drawing.Point(196, 810)
        Me.chk連絡区分.Name = "chk連絡区分"
        Me.chk連絡区分.Size = New System.Drawing.Size(180, 16)
        Me.chk連絡区分.Text = "連絡区分"
        '
        'chk非表示
        '
        Me.base居住用_サービス種類.Controls.Add(Me.chk非表示)
        Me.chk非表示.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk非表示.AutoSize = True
        Me.chk非表示.Location = New System.Drawing.Point(8, 832)
        Me.chk非表示.Name = "chk非表示"
        Me.chk非表示.Size = New System.Drawing.Size(180, 16)
        Me.chk非表示.Tag = "非表示,varchar"
        Me.chk非表示.Text = "非表示"
        Me.base居住用_サービス種類.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.base居住用_サービス種類.Location = New System.Drawing.Point(485, 106)
        Me.base居住用_サービス種類.Name = "base居住用_サービス種類"
        Me.base居住用_サービス種類.Size = New System.Drawing.Size(465, 856)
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
End Class
