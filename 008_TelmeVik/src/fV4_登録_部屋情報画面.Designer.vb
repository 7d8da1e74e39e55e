<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fV4_登録_部屋情報画面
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
        Me.components = New System.ComponentModel.Container()
        Me.My登録情報_その他情報PageButton1 = New TelmeVik.My登録情報_その他情報PageButton()
        Me.btn新規作成 = New System.Windows.Forms.Button()
        Me.btn保存 = New System.Windows.Forms.Button()
        Me.btn削除 = New System.Windows.Forms.Button()
        Me.lbl表示通番 = New System.Windows.Forms.Label()
        Me.lbl建物 = New System.Windows.Forms.Label()
        Me.cmb建物 = New System.Windows.Forms.ComboBox()
        Me.lblフロア = New System.Windows.Forms.Label()
        Me.cmbフロア = New System.Windows.Forms.ComboBox()
        Me.lbl人数 = New System.Windows.Forms.Label()
        Me.cmb人数 = New System.Windows.Forms.ComboBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.radio居住区分_従来型 = New System.Windows.Forms.RadioButton()
        Me.radio居住区分_ユニット型 = New System.Windows.Forms.RadioButton()
        Me.chk認知症専門棟 = New System.Windows.Forms.CheckBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.lbl部屋名称 = New System.Windows.Forms.Label()
        Me.txt部屋名称 = New System.Windows.Forms.TextBox()
        Me.lblベッド区分 = New System.Windows.Forms.Label()
        Me.txtベッド区分1 = New System.Windows.Forms.TextBox()
        Me.txtベッド区分2 = New System.Windows.Forms.TextBox()
        Me.txtベッド区分3 = New System.Windows.Forms.TextBox()
        Me.txtベッド区分4 = New System.Windows.Forms.TextBox()
        Me.base家賃 = New System.Windows.Forms.Panel()
        Me.lbl家賃 = New System.Windows.Forms.Label()
        Me.txt家賃 = New TelmeVik.MyNumeric()
        Me.lbl備考 = New System.Windows.Forms.Label()
        Me.txt備考 = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.lbl検索 = New System.Windows.Forms.Label()
        Me.lbl検索_建物 = New System.Windows.Forms.Label()
        Me.cmb検索_建物 = New System.Windows.Forms.ComboBox()
        Me.lbl検索_フロア = New System.Windows.Forms.Label()
        Me.cmb検索_フロア = New System.Windows.Forms.ComboBox()
        Me.lbl検索_人数 = New System.Windows.Forms.Label()
        Me.cmb検索_人数 = New System.Windows.Forms.ComboBox()
        Me.lbl検索_ベッド区分 = New System.Windows.Forms.Label()
        Me.cmb検索_ベッド区分 = New System.Windows.Forms.ComboBox()
        Me.lbl検索_部屋名称 = New System.Windows.Forms.Label()
        Me.cmb検索_部屋名称 = New System.Windows.Forms.ComboBox()
        Me.chk検索_認知症専門棟 = New System.Windows.Forms.CheckBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.radio検索_居住区分_従来型 = New System.Windows.Forms.RadioButton()
        Me.radio検索_居住区分_ユニット型 = New System.Windows.Forms.RadioButton()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.lbl表示件数 = New System.Windows.Forms.Label()
        Me.lbl表示_部屋数 = New System.Windows.Forms.Label()
        Me.lbl表示ベッド数 = New System.Windows.Forms.Label()
        Me.lbl表示_ベッド数 = New System.Windows.Forms.Label()
        Me.lbl登録件数 = New System.Windows.Forms.Label()
        Me.lbl登録_部屋数 = New System.Windows.Forms.Label()
        Me.lbl登録ベッド数 = New System.Windows.Forms.Label()
        Me.lbl登録_ベッド数 = New System.Windows.Forms.Label()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.lbl見出し_1 = New System.Windows.Forms.Label()
        Me.lbl見出し_2 = New System.Windows.Forms.Label()
        Me.lbl見出し_3 = New System.Windows.Forms.Label()
        Me.lbl見出し_4 = New System.Windows.Forms.Label()
        Me.lbl見出し_5 = New System.Windows.Forms.Label()
        Me.lbl見出し_6 = New System.Windows.Forms.Label()
        Me.lbl見出し_7 = New System.Windows.Forms.Label()
        Me.lbl見出し_8 = New System.Windows.Forms.Label()
        Me.pnl_lst問合せ = New System.Windows.Forms.Panel()
        Me.lst問合せ = New TelmeVik.MyGradSelectList()
        Me.GroupBox1.SuspendLayout()
        Me.base家賃.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.pnl_lst問合せ.SuspendLayout()
        Me.SuspendLayout()
        '
        'My登録情報_その他情報PageButton1
        '
        Me.My登録情報_その他情報PageButton1.Location = New System.Drawing.Point(18, 45)
        Me.My登録情報_その他情報PageButton1.Name = "My登録情報_その他情報PageButton1"
        Me.My登録情報_その他情報PageButton1.Size = New System.Drawing.Size(700, 40)
        Me.My登録情報_その他情報PageButton1.TabIndex = 1
        Me.Controls.Add(Me.My登録情報_その他情報PageButton1)
        '
        'btn新規作成
        '
        Me.btn新規作成.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn新規作成.Location = New System.Drawing.Point(760, 45)
        Me.btn新規作成.Name = "btn新規作成"
        Me.btn新規作成.Size = New System.Drawing.Size(74, 22)
        Me.btn新規作成.TabIndex = 2
        Me.btn新規作成.Tag = "新規"
        Me.btn新規作成.Text = "新規"
        Me.btn新規作成.UseVisualStyleBackColor = True
        Me.Controls.Add(Me.btn新規作成)
        '
        'btn保存
        '
        Me.btn保存.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn保存.Location = New System.Drawing.Point(840, 45)
        Me.btn保存.Name = "btn保存"
        Me.btn保存.Size = New System.Drawing.Size(74, 22)
        Me.btn保存.TabIndex = 3
        Me.btn保存.Tag = "保存"
        Me.btn保存.Text = "保存"
        Me.btn保存.UseVisualStyleBackColor = True
        Me.Controls.Add(Me.btn保存)
        '
        'btn削除
        '
        Me.btn削除.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn削除.Location = New System.Drawing.Point(920, 45)
        Me.btn削除.Name = "btn削除"
        Me.btn削除.Size = New System.Drawing.Size(74, 22)
        Me.btn削除.TabIndex = 4
        Me.btn削除.Tag = "削除"
        Me.btn削除.Text = "削除"
        Me.btn削除.UseVisualStyleBackColor = True
        Me.Controls.Add(Me.btn削除)
        '
        'lbl表示通番
        '
        Me.lbl表示通番.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl表示通番.Location = New System.Drawing.Point(18, 100)
        Me.lbl表示通番.Name = "lbl表示通番"
        Me.lbl表示通番.Size = New System.Drawing.Size(78, 16)
        Me.lbl表示通番.TabIndex = 5
        Me.lbl表示通番.Text = ""
        Me.Controls.Add(Me.lbl表示通番)
        '
        'lbl建物
        '
        Me.lbl建物.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl建物.AutoSize = True
        Me.lbl建物.Location = New System.Drawing.Point(100, 100)
        Me.lbl建物.Name = "lbl建物"
        Me.lbl建物.TabIndex = 6
        Me.lbl建物.Text = "建物"
        Me.Controls.Add(Me.lbl建物)
        '
        'cmb建物
        '
        Me.cmb建物.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb建物.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb建物.Location = New System.Drawing.Point(136, 97)
        Me.cmb建物.Name = "cmb建物"
        Me.cmb建物.Size = New System.Drawing.Size(90, 20)
        Me.cmb建物.TabIndex = 7
        Me.cmb建物.Tag = "棟コード,varchar,255"
        Me.Controls.Add(Me.cmb建物)
        '
        'lblフロア
        '
        Me.lblフロア.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblフロア.AutoSize = True
        Me.lblフロア.Location = New System.Drawing.Point(240, 100)
        Me.lblフロア.Name = "lblフロア"
        Me.lblフロア.TabIndex = 8
        Me.lblフロア.Text = "フロア"
        Me.Controls.Add(Me.lblフロア)
        '
        'cmbフロア
        '
        Me.cmbフロア.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbフロア.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbフロア.Location = New System.Drawing.Point(284, 97)
        Me.cmbフロア.Name = "cmbフロア"
        Me.cmbフロア.Size = New System.Drawing.Size(50, 20)
        Me.cmbフロア.TabIndex = 9
        Me.Controls.Add(Me.cmbフロア)
        '
        'lbl人数
        '
        Me.lbl人数.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl人数.AutoSize = True
        Me.lbl人数.Location = New System.Drawing.Point(348, 100)
        Me.lbl人数.Name = "lbl人数"
        Me.lbl人数.TabIndex = 10
        Me.lbl人数.Text = "人数"
        Me.Controls.Add(Me.lbl人数)
        '
        'cmb人数
        '
        Me.cmb人数.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb人数.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb人数.Location = New System.Drawing.Point(384, 97)
        Me.cmb人数.Name = "cmb人数"
        Me.cmb人数.Size = New System.Drawing.Size(50, 20)
        Me.cmb人数.TabIndex = 11
        Me.cmb人数.Tag = "人数,int"
        Me.Controls.Add(Me.cmb人数)
        '
        'GroupBox1
        '
        Me.GroupBox1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(450, 86)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(340, 38)
        Me.GroupBox1.TabIndex = 12
        Me.GroupBox1.Text = "居住区分"
        Me.Controls.Add(Me.GroupBox1)
        '
        'radio居住区分_従来型
        '
        Me.radio居住区分_従来型.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.radio居住区分_従来型.AutoSize = True
        Me.radio居住区分_従来型.Location = New System.Drawing.Point(10, 15)
        Me.radio居住区分_従来型.Name = "radio居住区分_従来型"
        Me.radio居住区分_従来型.TabIndex = 13
        Me.radio居住区分_従来型.Text = "従来型"
        Me.radio居住区分_従来型.UseVisualStyleBackColor = True
        Me.GroupBox1.Controls.Add(Me.radio居住区分_従来型)
        '
        'radio居住区分_ユニット型
        '
        Me.radio居住区分_ユニット型.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.radio居住区分_ユニット型.AutoSize = True
        Me.radio居住区分_ユニット型.Location = New System.Drawing.Point(100, 15)
        Me.radio居住区分_ユニット型.Name = "radio居住区分_ユニット型"
        Me.radio居住区分_ユニット型.TabIndex = 14
        Me.radio居住区分_ユニット型.Text = "ユニット型"
        Me.radio居住区分_ユニット型.UseVisualStyleBackColor = True
        Me.GroupBox1.Controls.Add(Me.radio居住区分_ユニット型)
        '
        'chk認知症専門棟
        '
        Me.chk認知症専門棟.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk認知症専門棟.AutoSize = True
        Me.chk認知症専門棟.Location = New System.Drawing.Point(210, 15)
        Me.chk認知症専門棟.Name = "chk認知症専門棟"
        Me.chk認知症専門棟.TabIndex = 15
        Me.chk認知症専門棟.Text = "認知症専門棟"
        Me.chk認知症専門棟.UseVisualStyleBackColor = True
        Me.GroupBox1.Controls.Add(Me.chk認知症専門棟)
        '
        'Button3
        '
        Me.Button3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button3.Location = New System.Drawing.Point(810, 97)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(120, 22)
        Me.Button3.TabIndex = 16
        Me.Button3.Text = "表示順を下げる"
        Me.Button3.UseVisualStyleBackColor = True
        Me.Controls.Add(Me.Button3)
        '
        'lbl部屋名称
        '
        Me.lbl部屋名称.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl部屋名称.AutoSize = True
        Me.lbl部屋名称.Location = New System.Drawing.Point(18, 133)
        Me.lbl部屋名称.Name = "lbl部屋名称"
        Me.lbl部屋名称.TabIndex = 17
        Me.lbl部屋名称.Text = "部屋名称"
        Me.Controls.Add(Me.lbl部屋名称)
        '
        'txt部屋名称
        '
        Me.txt部屋名称.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt部屋名称.Location = New System.Drawing.Point(80, 130)
        Me.txt部屋名称.Name = "txt部屋名称"
        Me.txt部屋名称.Size = New System.Drawing.Size(200, 19)
        Me.txt部屋名称.TabIndex = 18
        Me.txt部屋名称.Tag = "部屋名称,varchar,255"
        Me.Controls.Add(Me.txt部屋名称)
        '
        'lblベッド区分
        '
        Me.lblベッド区分.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblベッド区分.AutoSize = True
        Me.lblベッド区分.Location = New System.Drawing.Point(296, 133)
        Me.lblベッド区分.Name = "lblベッド区分"
        Me.lblベッド区分.TabIndex = 19
        Me.lblベッド区分.Text = "ベッド区分"
        Me.Controls.Add(Me.lblベッド区分)
        '
        'txtベッド区分1
        '
        Me.txtベッド区分1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtベッド区分1.Location = New System.Drawing.Point(366, 130)
        Me.txtベッド区分1.Name = "txtベッド区分1"
        Me.txtベッド区分1.Size = New System.Drawing.Size(85, 19)
        Me.txtベッド区分1.TabIndex = 20
        Me.txtベッド区分1.Tag = "ベッド区分1,varchar,255"
        Me.Controls.Add(Me.txtベッド区分1)
        '
        'txtベッド区分2
        '
        Me.txtベッド区分2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtベッド区分2.Location = New System.Drawing.Point(456, 130)
        Me.txtベッド区分2.Name = "txtベッド区分2"
        Me.txtベッド区分2.Size = New System.Drawing.Size(85, 19)
        Me.txtベッド区分2.TabIndex = 21
        Me.txtベッド区分2.Tag = "ベッド区分2,varchar,255"
        Me.Controls.Add(Me.txtベッド区分2)
        '
        'txtベッド区分3
        '
        Me.txtベッド区分3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtベッド区分3.Location = New System.Drawing.Point(546, 130)
        Me.txtベッド区分3.Name = "txtベッド区分3"
        Me.txtベッド区分3.Size = New System.Drawing.Size(85, 19)
        Me.txtベッド区分3.TabIndex = 22
        Me.txtベッド区分3.Tag = "ベッド区分3,varchar,255"
        Me.Controls.Add(Me.txtベッド区分3)
        '
        'txtベッド区分4
        '
        Me.txtベッド区分4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtベッド区分4.Location = New System.Drawing.Point(636, 130)
        Me.txtベッド区分4.Name = "txtベッド区分4"
        Me.txtベッド区分4.Size = New System.Drawing.Size(85, 19)
        Me.txtベッド区分4.TabIndex = 23
        Me.txtベッド区分4.Tag = "ベッド区分4,varchar,255"
        Me.Controls.Add(Me.txtベッド区分4)
        '
        'base家賃
        '
        Me.base家賃.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.base家賃.Location = New System.Drawing.Point(730, 127)
        Me.base家賃.Name = "base家賃"
        Me.base家賃.Size = New System.Drawing.Size(200, 26)
        Me.base家賃.TabIndex = 24
        Me.Controls.Add(Me.base家賃)
        '
        'lbl家賃
        '
        Me.lbl家賃.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl家賃.AutoSize = True
        Me.lbl家賃.Location = New System.Drawing.Point(4, 6)
        Me.lbl家賃.Name = "lbl家賃"
        Me.lbl家賃.TabIndex = 25
        Me.lbl家賃.Text = "家賃"
        Me.base家賃.Controls.Add(Me.lbl家賃)
        '
        'txt家賃
        '
        Me.txt家賃.Location = New System.Drawing.Point(44, 3)
        Me.txt家賃.Name = "txt家賃"
        Me.txt家賃.Size = New System.Drawing.Size(100, 19)
        Me.txt家賃.TabIndex = 26
        Me.txt家賃.Tag = "家賃,int"
        Me.base家賃.Controls.Add(Me.txt家賃)
        '
        'lbl備考
        '
        Me.lbl備考.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl備考.AutoSize = True
        Me.lbl備考.Location = New System.Drawing.Point(18, 161)
        Me.lbl備考.Name = "lbl備考"
        Me.lbl備考.TabIndex = 27
        Me.lbl備考.Text = "備考"
        Me.Controls.Add(Me.lbl備考)
        '
        'txt備考
        '
        Me.txt備考.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt備考.Location = New System.Drawing.Point(80, 158)
        Me.txt備考.Name = "txt備考"
        Me.txt備考.Size = New System.Drawing.Size(560, 19)
        Me.txt備考.TabIndex = 28
        Me.txt備考.Tag = "備考,varchar,4000"
        Me.Controls.Add(Me.txt備考)
        '
        'Label23
        '
        Me.Label23.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label23.Location = New System.Drawing.Point(650, 161)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(80, 16)
        Me.Label23.TabIndex = 29
        Me.Label23.Text = ""
        Me.Controls.Add(Me.Label23)
        '
        'lbl検索
        '
        Me.lbl検索.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl検索.AutoSize = True
        Me.lbl検索.Location = New System.Drawing.Point(18, 193)
        Me.lbl検索.Name = "lbl検索"
        Me.lbl検索.TabIndex = 30
        Me.lbl検索.Text = "検索"
        Me.Controls.Add(Me.lbl検索)
        '
        'lbl検索_建物
        '
        Me.lbl検索_建物.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl検索_建物.AutoSize = True
        Me.lbl検索_建物.Location = New System.Drawing.Point(60, 193)
        Me.lbl検索_建物.Name = "lbl検索_建物"
        Me.lbl検索_建物.TabIndex = 31
        Me.lbl検索_建物.Text = "建物"
        Me.Controls.Add(Me.lbl検索_建物)
        '
        'cmb検索_建物
        '
        Me.cmb検索_建物.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb検索_建物.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb検索_建物.Location = New System.Drawing.Point(96, 190)
        Me.cmb検索_建物.Name = "cmb検索_建物"
        Me.cmb検索_建物.Size = New System.Drawing.Size(80, 20)
        Me.cmb検索_建物.TabIndex = 32
        Me.Controls.Add(Me.cmb検索_建物)
        '
        'lbl検索_フロア
        '
        Me.lbl検索_フロア.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl検索_フロア.AutoSize = True
        Me.lbl検索_フロア.Location = New System.Drawing.Point(186, 193)
        Me.lbl検索_フロア.Name = "lbl検索_フロア"
        Me.lbl検索_フロア.TabIndex = 33
        Me.lbl検索_フロア.Text = "フロア"
        Me.Controls.Add(Me.lbl検索_フロア)
        '
        'cmb検索_フロア
        '
        Me.cmb検索_フロア.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb検索_フロア.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb検索_フロア.Location = New System.Drawing.Point(230, 190)
        Me.cmb検索_フロア.Name = "cmb検索_フロア"
        Me.cmb検索_フロア.Size = New System.Drawing.Size(50, 20)
        Me.cmb検索_フロア.TabIndex = 34
        Me.Controls.Add(Me.cmb検索_フロア)
        '
        'lbl検索_人数
        '
        Me.lbl検索_人数.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl検索_人数.AutoSize = True
        Me.lbl検索_人数.Location = New System.Drawing.Point(290, 193)
        Me.lbl検索_人数.Name = "lbl検索_人数"
        Me.lbl検索_人数.TabIndex = 35
        Me.lbl検索_人数.Text = "人数"
        Me.Controls.Add(Me.lbl検索_人数)
        '
        'cmb検索_人数
        '
        Me.cmb検索_人数.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb検索_人数.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb検索_人数.Location = New System.Drawing.Point(326, 190)
        Me.cmb検索_人数.Name = "cmb検索_人数"
        Me.cmb検索_人数.Size = New System.Drawing.Size(50, 20)
        Me.cmb検索_人数.TabIndex = 36
        Me.Controls.Add(Me.cmb検索_人数)
        '
        'lbl検索_ベッド区分
        '
        Me.lbl検索_ベッド区分.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl検索_ベッド区分.AutoSize = True
        Me.lbl検索_ベッド区分.Location = New System.Drawing.Point(386, 193)
        Me.lbl検索_ベッド区分.Name = "lbl検索_ベッド区分"
        Me.lbl検索_ベッド区分.TabIndex = 37
        Me.lbl検索_ベッド区分.Text = "ベッド区分"
        Me.Controls.Add(Me.lbl検索_ベッド区分)
        '
        'cmb検索_ベッド区分
        '
        Me.cmb検索_ベッド区分.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb検索_ベッド区分.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb検索_ベッド区分.Location = New System.Drawing.Point(456, 190)
        Me.cmb検索_ベッド区分.Name = "cmb検索_ベッド区分"
        Me.cmb検索_ベッド区分.Size = New System.Drawing.Size(110, 20)
        Me.cmb検索_ベッド区分.TabIndex = 38
        Me.Controls.Add(Me.cmb検索_ベッド区分)
        '
        'lbl検索_部屋名称
        '
        Me.lbl検索_部屋名称.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl検索_部屋名称.AutoSize = True
        Me.lbl検索_部屋名称.Location = New System.Drawing.Point(576, 193)
        Me.lbl検索_部屋名称.Name = "lbl検索_部屋名称"
        Me.lbl検索_部屋名称.TabIndex = 39
        Me.lbl検索_部屋名称.Text = "部屋名称"
        Me.Controls.Add(Me.lbl検索_部屋名称)
        '
        'cmb検索_部屋名称
        '
        Me.cmb検索_部屋名称.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb検索_部屋名称.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb検索_部屋名称.Location = New System.Drawing.Point(638, 190)
        Me.cmb検索_部屋名称.Name = "cmb検索_部屋名称"
        Me.cmb検索_部屋名称.Size = New System.Drawing.Size(140, 20)
        Me.cmb検索_部屋名称.TabIndex = 40
        Me.Controls.Add(Me.cmb検索_部屋名称)
        '
        'chk検索_認知症専門棟
        '
        Me.chk検索_認知症専門棟.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk検索_認知症専門棟.AutoSize = True
        Me.chk検索_認知症専門棟.Location = New System.Drawing.Point(790, 192)
        Me.chk検索_認知症専門棟.Name = "chk検索_認知症専門棟"
        Me.chk検索_認知症専門棟.TabIndex = 41
        Me.chk検索_認知症専門棟.Text = "認知症専門棟"
        Me.chk検索_認知症専門棟.UseVisualStyleBackColor = True
        Me.Controls.Add(Me.chk検索_認知症専門棟)
        '
        'Label50
        '
        Me.Label50.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(60, 221)
        Me.Label50.Name = "Label50"
        Me.Label50.TabIndex = 42
        Me.Label50.Text = "居住区分"
        Me.Controls.Add(Me.Label50)
        '
        'Panel2
        '
        Me.Panel2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Panel2.Location = New System.Drawing.Point(120, 215)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(220, 24)
        Me.Panel2.TabIndex = 43
        Me.Controls.Add(Me.Panel2)
        '
        'radio検索_居住区分_従来型
        '
        Me.radio検索_居住区分_従来型.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.radio検索_居住区分_従来型.AutoSize = True
        Me.radio検索_居住区分_従来型.Location = New System.Drawing.Point(4, 3)
        Me.radio検索_居住区分_従来型.Name = "radio検索_居住区分_従来型"
        Me.radio検索_居住区分_従来型.TabIndex = 44
        Me.radio検索_居住区分_従来型.Text = "従来型"
        Me.radio検索_居住区分_従来型.UseVisualStyleBackColor = True
        Me.Panel2.Controls.Add(Me.radio検索_居住区分_従来型)
        '
        'radio検索_居住区分_ユニット型
        '
        Me.radio検索_居住区分_ユニット型.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.radio検索_居住区分_ユニット型.AutoSize = True
        Me.radio検索_居住区分_ユニット型.Location = New System.Drawing.Point(90, 3)
        Me.radio検索_居住区分_ユニット型.Name = "radio検索_居住区分_ユニット型"
        Me.radio検索_居住区分_ユニット型.TabIndex = 45
        Me.radio検索_居住区分_ユニット型.Text = "ユニット型"
        Me.radio検索_居住区分_ユニット型.UseVisualStyleBackColor = True
        Me.Panel2.Controls.Add(Me.radio検索_居住区分_ユニット型)
        '
        'Label56
        '
        Me.Label56.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label56.Location = New System.Drawing.Point(346, 221)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(4, 16)
        Me.Label56.TabIndex = 46
        Me.Label56.Text = ""
        Me.Controls.Add(Me.Label56)
        '
        'lbl表示件数
        '
        Me.lbl表示件数.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl表示件数.AutoSize = True
        Me.lbl表示件数.Location = New System.Drawing.Point(400, 221)
        Me.lbl表示件数.Name = "lbl表示件数"
        Me.lbl表示件数.TabIndex = 47
        Me.lbl表示件数.Text = "表示 部屋数"
        Me.Controls.Add(Me.lbl表示件数)
        '
        'lbl表示_部屋数
        '
        Me.lbl表示_部屋数.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl表示_部屋数.Location = New System.Drawing.Point(478, 221)
        Me.lbl表示_部屋数.Name = "lbl表示_部屋数"
        Me.lbl表示_部屋数.Size = New System.Drawing.Size(30, 16)
        Me.lbl表示_部屋数.TabIndex = 48
        Me.lbl表示_部屋数.Text = ""
        Me.Controls.Add(Me.lbl表示_部屋数)
        '
        'lbl表示ベッド数
        '
        Me.lbl表示ベッド数.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl表示ベッド数.AutoSize = True
        Me.lbl表示ベッド数.Location = New System.Drawing.Point(512, 221)
        Me.lbl表示ベッド数.Name = "lbl表示ベッド数"
        Me.lbl表示ベッド数.TabIndex = 49
        Me.lbl表示ベッド数.Text = "ベッド数"
        Me.Controls.Add(Me.lbl表示ベッド数)
        '
        'lbl表示_ベッド数
        '
        Me.lbl表示_ベッド数.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl表示_ベッド数.Location = New System.Drawing.Point(566, 221)
        Me.lbl表示_ベッド数.Name = "lbl表示_ベッド数"
        Me.lbl表示_ベッド数.Size = New System.Drawing.Size(30, 16)
        Me.lbl表示_ベッド数.TabIndex = 50
        Me.lbl表示_ベッド数.Text = ""
        Me.Controls.Add(Me.lbl表示_ベッド数)
        '
        'lbl登録件数
        '
        Me.lbl登録件数.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl登録件数.AutoSize = True
        Me.lbl登録件数.Location = New System.Drawing.Point(620, 221)
        Me.lbl登録件数.Name = "lbl登録件数"
        Me.lbl登録件数.TabIndex = 51
        Me.lbl登録件数.Text = "登録 部屋数"
        Me.Controls.Add(Me.lbl登録件数)
        '
        'lbl登録_部屋数
        '
        Me.lbl登録_部屋数.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl登録_部屋数.Location = New System.Drawing.Point(698, 221)
        Me.lbl登録_部屋数.Name = "lbl登録_部屋数"
        Me.lbl登録_部屋数.Size = New System.Drawing.Size(30, 16)
        Me.lbl登録_部屋数.TabIndex = 52
        Me.lbl登録_部屋数.Text = ""
        Me.Controls.Add(Me.lbl登録_部屋数)
        '
        'lbl登録ベッド数
        '
        Me.lbl登録ベッド数.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl登録ベッド数.AutoSize = True
        Me.lbl登録ベッド数.Location = New System.Drawing.Point(732, 221)
        Me.lbl登録ベッド数.Name = "lbl登録ベッド数"
        Me.lbl登録ベッド数.TabIndex = 53
        Me.lbl登録ベッド数.Text = "ベッド数"
        Me.Controls.Add(Me.lbl登録ベッド数)
        '
        'lbl登録_ベッド数
        '
        Me.lbl登録_ベッド数.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl登録_ベッド数.Location = New System.Drawing.Point(786, 221)
        Me.lbl登録_ベッド数.Name = "lbl登録_ベッド数"
        Me.lbl登録_ベッド数.Size = New System.Drawing.Size(30, 16)
        Me.lbl登録_ベッド数.TabIndex = 54
        Me.lbl登録_ベッド数.Text = ""
        Me.Controls.Add(Me.lbl登録_ベッド数)
        '
        'PictureBox3
        '
        Me.PictureBox3.Location = New System.Drawing.Point(18, 246)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(930, 20)
        Me.PictureBox3.TabIndex = 55
        Me.Controls.Add(Me.PictureBox3)
        '
        'lbl見出し_1
        '
        Me.lbl見出し_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl見出し_1.AutoSize = True
        Me.lbl見出し_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.lbl見出し_1.Location = New System.Drawing.Point(2, 3)
        Me.lbl見出し_1.Name = "lbl見出し_1"
        Me.lbl見出し_1.TabIndex = 56
        Me.lbl見出し_1.Text = "No."
        Me.PictureBox3.Controls.Add(Me.lbl見出し_1)
        '
        'lbl見出し_2
        '
        Me.lbl見出し_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl見出し_2.AutoSize = True
        Me.lbl見出し_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.lbl見出し_2.Location = New System.Drawing.Point(45, 3)
        Me.lbl見出し_2.Name = "lbl見出し_2"
        Me.lbl見出し_2.TabIndex = 57
        Me.lbl見出し_2.Text = "部屋名称"
        Me.PictureBox3.Controls.Add(Me.lbl見出し_2)
        '
        'lbl見出し_3
        '
        Me.lbl見出し_3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl見出し_3.AutoSize = True
        Me.lbl見出し_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.lbl見出し_3.Location = New System.Drawing.Point(135, 3)
        Me.lbl見出し_3.Name = "lbl見出し_3"
        Me.lbl見出し_3.TabIndex = 58
        Me.lbl見出し_3.Text = "フロア"
        Me.PictureBox3.Controls.Add(Me.lbl見出し_3)
        '
        'lbl見出し_4
        '
        Me.lbl見出し_4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl見出し_4.AutoSize = True
        Me.lbl見出し_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.lbl見出し_4.Location = New System.Drawing.Point(190, 3)
        Me.lbl見出し_4.Name = "lbl見出し_4"
        Me.lbl見出し_4.TabIndex = 59
        Me.lbl見出し_4.Text = "人数"
        Me.PictureBox3.Controls.Add(Me.lbl見出し_4)
        '
        'lbl見出し_5
        '
        Me.lbl見出し_5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl見出し_5.AutoSize = True
        Me.lbl見出し_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.lbl見出し_5.Location = New System.Drawing.Point(233, 3)
        Me.lbl見出し_5.Name = "lbl見出し_5"
        Me.lbl見出し_5.TabIndex = 60
        Me.lbl見出し_5.Text = "ベッド区分"
        Me.PictureBox3.Controls.Add(Me.lbl見出し_5)
        '
        'lbl見出し_6
        '
        Me.lbl見出し_6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl見出し_6.AutoSize = True
        Me.lbl見出し_6.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.lbl見出し_6.Location = New System.Drawing.Point(600, 3)
        Me.lbl見出し_6.Name = "lbl見出し_6"
        Me.lbl見出し_6.TabIndex = 61
        Me.lbl見出し_6.Text = "家賃"
        Me.PictureBox3.Controls.Add(Me.lbl見出し_6)
        '
        'lbl見出し_7
        '
        Me.lbl見出し_7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl見出し_7.AutoSize = True
        Me.lbl見出し_7.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.lbl見出し_7.Location = New System.Drawing.Point(660, 3)
        Me.lbl見出し_7.Name = "lbl見出し_7"
        Me.lbl見出し_7.TabIndex = 62
        Me.lbl見出し_7.Text = "備考"
        Me.PictureBox3.Controls.Add(Me.lbl見出し_7)
        '
        'lbl見出し_8
        '
        Me.lbl見出し_8.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl見出し_8.AutoSize = True
        Me.lbl見出し_8.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.lbl見出し_8.Location = New System.Drawing.Point(817, 3)
        Me.lbl見出し_8.Name = "lbl見出し_8"
        Me.lbl見出し_8.TabIndex = 63
        Me.lbl見出し_8.Text = "居住区分"
        Me.PictureBox3.Controls.Add(Me.lbl見出し_8)
        '
        'pnl_lst問合せ
        '
        Me.pnl_lst問合せ.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.pnl_lst問合せ.Location = New System.Drawing.Point(18, 266)
        Me.pnl_lst問合せ.Name = "pnl_lst問合せ"
        Me.pnl_lst問合せ.Size = New System.Drawing.Size(930, 380)
        Me.pnl_lst問合せ.TabIndex = 64
        Me.Controls.Add(Me.pnl_lst問合せ)
        '
        'lst問合せ
        '
        Me.lst問合せ.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lst問合せ.Location = New System.Drawing.Point(0, 0)
        Me.lst問合せ.Name = "lst問合せ"
        Me.lst問合せ.Size = New System.Drawing.Size(930, 380)
        Me.lst問合せ.TabIndex = 65
        Me.pnl_lst問合せ.Controls.Add(Me.lst問合せ)
        '
        'fV4_登録_部屋情報画面
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1014, 664)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.ShowInTaskbar = False
        Me.Name = "fV4_登録_部屋情報画面"
        Me.Text = "fV4_登録_部屋情報画面"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.base家賃.ResumeLayout(False)
        Me.base家賃.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.pnl_lst問合せ.ResumeLayout(False)
        Me.pnl_lst問合せ.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents My登録情報_その他情報PageButton1 As TelmeVik.My登録情報_その他情報PageButton
    Friend WithEvents btn新規作成 As System.Windows.Forms.Button
    Friend WithEvents btn保存 As System.Windows.Forms.Button
    Friend WithEvents btn削除 As System.Windows.Forms.Button
    Friend WithEvents lbl表示通番 As System.Windows.Forms.Label
    Friend WithEvents lbl建物 As System.Windows.Forms.Label
    Friend WithEvents cmb建物 As System.Windows.Forms.ComboBox
    Friend WithEvents lblフロア As System.Windows.Forms.Label
    Friend WithEvents cmbフロア As System.Windows.Forms.ComboBox
    Friend WithEvents lbl人数 As System.Windows.Forms.Label
    Friend WithEvents cmb人数 As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents radio居住区分_従来型 As System.Windows.Forms.RadioButton
    Friend WithEvents radio居住区分_ユニット型 As System.Windows.Forms.RadioButton
    Friend WithEvents chk認知症専門棟 As System.Windows.Forms.CheckBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents lbl部屋名称 As System.Windows.Forms.Label
    Friend WithEvents txt部屋名称 As System.Windows.Forms.TextBox
    Friend WithEvents lblベッド区分 As System.Windows.Forms.Label
    Friend WithEvents txtベッド区分1 As System.Windows.Forms.TextBox
    Friend WithEvents txtベッド区分2 As System.Windows.Forms.TextBox
    Friend WithEvents txtベッド区分3 As System.Windows.Forms.TextBox
    Friend WithEvents txtベッド区分4 As System.Windows.Forms.TextBox
    Friend WithEvents base家賃 As System.Windows.Forms.Panel
    Friend WithEvents lbl家賃 As System.Windows.Forms.Label
    Friend WithEvents txt家賃 As TelmeVik.MyNumeric
    Friend WithEvents lbl備考 As System.Windows.Forms.Label
    Friend WithEvents txt備考 As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents lbl検索 As System.Windows.Forms.Label
    Friend WithEvents lbl検索_建物 As System.Windows.Forms.Label
    Friend WithEvents cmb検索_建物 As System.Windows.Forms.ComboBox
    Friend WithEvents lbl検索_フロア As System.Windows.Forms.Label
    Friend WithEvents cmb検索_フロア As System.Windows.Forms.ComboBox
    Friend WithEvents lbl検索_人数 As System.Windows.Forms.Label
    Friend WithEvents cmb検索_人数 As System.Windows.Forms.ComboBox
    Friend WithEvents lbl検索_ベッド区分 As System.Windows.Forms.Label
    Friend WithEvents cmb検索_ベッド区分 As System.Windows.Forms.ComboBox
    Friend WithEvents lbl検索_部屋名称 As System.Windows.Forms.Label
    Friend WithEvents cmb検索_部屋名称 As System.Windows.Forms.ComboBox
    Friend WithEvents chk検索_認知症専門棟 As System.Windows.Forms.CheckBox
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents radio検索_居住区分_従来型 As System.Windows.Forms.RadioButton
    Friend WithEvents radio検索_居住区分_ユニット型 As System.Windows.Forms.RadioButton
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents lbl表示件数 As System.Windows.Forms.Label
    Friend WithEvents lbl表示_部屋数 As System.Windows.Forms.Label
    Friend WithEvents lbl表示ベッド数 As System.Windows.Forms.Label
    Friend WithEvents lbl表示_ベッド数 As System.Windows.Forms.Label
    Friend WithEvents lbl登録件数 As System.Windows.Forms.Label
    Friend WithEvents lbl登録_部屋数 As System.Windows.Forms.Label
    Friend WithEvents lbl登録ベッド数 As System.Windows.Forms.Label
    Friend WithEvents lbl登録_ベッド数 As System.Windows.Forms.Label
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents lbl見出し_1 As System.Windows.Forms.Label
    Friend WithEvents lbl見出し_2 As System.Windows.Forms.Label
    Friend WithEvents lbl見出し_3 As System.Windows.Forms.Label
    Friend WithEvents lbl見出し_4 As System.Windows.Forms.Label
    Friend WithEvents lbl見出し_5 As System.Windows.Forms.Label
    Friend WithEvents lbl見出し_6 As System.Windows.Forms.Label
    Friend WithEvents lbl見出し_7 As System.Windows.Forms.Label
    Friend WithEvents lbl見出し_8 As System.Windows.Forms.Label
    Friend WithEvents pnl_lst問合せ As System.Windows.Forms.Panel
    Friend WithEvents lst問合せ As TelmeVik.MyGradSelectList
End Class
