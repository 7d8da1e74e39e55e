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
        Me.cmb建物 = New System.Windows.Forms.ComboBox()
        Me.cmb検索_建物 = New System.Windows.Forms.ComboBox()
        Me.cmbフロア = New System.Windows.Forms.ComboBox()
        Me.cmb検索_フロア = New System.Windows.Forms.ComboBox()
        Me.cmb検索_人数 = New System.Windows.Forms.ComboBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.base家賃 = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lbl表示通番 = New System.Windows.Forms.Label()
        Me.lbl登録_部屋数 = New System.Windows.Forms.Label()
        Me.lbl登録_ベッド数 = New System.Windows.Forms.Label()
        Me.radio居住区分_従来型 = New System.Windows.Forms.RadioButton()
        Me.chk認知症専門棟 = New System.Windows.Forms.CheckBox()
        Me.lst問合せ = New TelmeVik.MyGradSelectList()
        Me.My登録情報_その他情報PageButton1 = New TelmeVik.My登録情報_その他情報PageButton()
        Me.cmb人数 = New System.Windows.Forms.ComboBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.radio検索_居住区分_従来型 = New System.Windows.Forms.RadioButton()
        Me.radio検索_居住区分_ユニット型 = New System.Windows.Forms.RadioButton()
        Me.chk検索_認知症専門棟 = New System.Windows.Forms.CheckBox()
        Me.cmb検索_ベッド区分 = New System.Windows.Forms.ComboBox()
        Me.cmb検索_部屋名称 = New System.Windows.Forms.ComboBox()
        Me.lbl表示_部屋数 = New System.Windows.Forms.Label()
        Me.lbl表示_ベッド数 = New System.Windows.Forms.Label()
        Me.radio居住区分_ユニット型 = New System.Windows.Forms.RadioButton()
        Me.pnl居住区分 = New System.Windows.Forms.Label()
        Me.pnl検索_居住区分 = New System.Windows.Forms.Label()
        Me.btn新規作成 = New System.Windows.Forms.Button()
        Me.btn保存 = New System.Windows.Forms.Button()
        Me.btn削除 = New System.Windows.Forms.Button()
        Me.pnl_lst問合せ = New System.Windows.Forms.Panel()
        Me.lbl見出し_1 = New System.Windows.Forms.Label()
        Me.lbl見出し_2 = New System.Windows.Forms.Label()
        Me.lbl見出し_3 = New System.Windows.Forms.Label()
        Me.lbl見出し_4 = New System.Windows.Forms.Label()
        Me.lbl見出し_5 = New System.Windows.Forms.Label()
        Me.lbl見出し_6 = New System.Windows.Forms.Label()
        Me.lbl見出し_7 = New System.Windows.Forms.Label()
        Me.lbl見出し_8 = New System.Windows.Forms.Label()
        Me.base家賃.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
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
        'pnl_lst問合せ
        '
        Me.pnl_lst問合せ.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.pnl_lst問合せ.Location = New System.Drawing.Point(18, 110)
        Me.pnl_lst問合せ.Name = "pnl_lst問合せ"
        Me.pnl_lst問合せ.Size = New System.Drawing.Size(290, 530)
        Me.pnl_lst問合せ.TabIndex = 5
        Me.Controls.Add(Me.pnl_lst問合せ)
        '
        'lst問合せ
        '
        Me.lst問合せ.Location = New System.Drawing.Point(0, 0)
        Me.lst問合せ.Name = "lst問合せ"
        Me.lst問合せ.Size = New System.Drawing.Size(290, 530)
        Me.lst問合せ.TabIndex = 6
        Me.lst問合せ.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnl_lst問合せ.Controls.Add(Me.lst問合せ)
        '
        'lbl見出し_1
        '
        Me.lbl見出し_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl見出し_1.AutoSize = True
        Me.lbl見出し_1.Location = New System.Drawing.Point(323, 113)
        Me.lbl見出し_1.Name = "lbl見出し_1"
        Me.lbl見出し_1.Size = New System.Drawing.Size(54, 15)
        Me.lbl見出し_1.TabIndex = 7
        Me.lbl見出し_1.Text = "棟コード"
        Me.Controls.Add(Me.lbl見出し_1)
        '
        'cmb建物
        '
        Me.cmb建物.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb建物.Location = New System.Drawing.Point(377, 110)
        Me.cmb建物.Name = "cmb建物"
        Me.cmb建物.Size = New System.Drawing.Size(200, 20)
        Me.cmb建物.TabIndex = 8
        Me.cmb建物.Tag = "棟コード,varchar,255"
        Me.Controls.Add(Me.cmb建物)
        '
        'lbl見出し_2
        '
        Me.lbl見出し_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl見出し_2.AutoSize = True
        Me.lbl見出し_2.Location = New System.Drawing.Point(587, 113)
        Me.lbl見出し_2.Name = "lbl見出し_2"
        Me.lbl見出し_2.Size = New System.Drawing.Size(66, 15)
        Me.lbl見出し_2.TabIndex = 9
        Me.lbl見出し_2.Text = "検索_建物"
        Me.Controls.Add(Me.lbl見出し_2)
        '
        'cmb検索_建物
        '
        Me.cmb検索_建物.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb検索_建物.Location = New System.Drawing.Point(653, 110)
        Me.cmb検索_建物.Name = "cmb検索_建物"
        Me.cmb検索_建物.Size = New System.Drawing.Size(200, 20)
        Me.cmb検索_建物.TabIndex = 10
        Me.Controls.Add(Me.cmb検索_建物)
        '
        'lbl見出し_3
        '
        Me.lbl見出し_3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl見出し_3.AutoSize = True
        Me.lbl見出し_3.Location = New System.Drawing.Point(323, 139)
        Me.lbl見出し_3.Name = "lbl見出し_3"
        Me.lbl見出し_3.Size = New System.Drawing.Size(50, 15)
        Me.lbl見出し_3.TabIndex = 11
        Me.lbl見出し_3.Text = "フロア"
        Me.Controls.Add(Me.lbl見出し_3)
        '
        'cmbフロア
        '
        Me.cmbフロア.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbフロア.Location = New System.Drawing.Point(373, 136)
        Me.cmbフロア.Name = "cmbフロア"
        Me.cmbフロア.Size = New System.Drawing.Size(200, 20)
        Me.cmbフロア.TabIndex = 12
        Me.Controls.Add(Me.cmbフロア)
        '
        'lbl見出し_4
        '
        Me.lbl見出し_4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl見出し_4.AutoSize = True
        Me.lbl見出し_4.Location = New System.Drawing.Point(583, 139)
        Me.lbl見出し_4.Name = "lbl見出し_4"
        Me.lbl見出し_4.Size = New System.Drawing.Size(78, 15)
        Me.lbl見出し_4.TabIndex = 13
        Me.lbl見出し_4.Text = "検索_フロア"
        Me.Controls.Add(Me.lbl見出し_4)
        '
        'cmb検索_フロア
        '
        Me.cmb検索_フロア.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb検索_フロア.Location = New System.Drawing.Point(661, 136)
        Me.cmb検索_フロア.Name = "cmb検索_フロア"
        Me.cmb検索_フロア.Size = New System.Drawing.Size(200, 20)
        Me.cmb検索_フロア.TabIndex = 14
        Me.Controls.Add(Me.cmb検索_フロア)
        '
        'lbl見出し_5
        '
        Me.lbl見出し_5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl見出し_5.AutoSize = True
        Me.lbl見出し_5.Location = New System.Drawing.Point(323, 165)
        Me.lbl見出し_5.Name = "lbl見出し_5"
        Me.lbl見出し_5.Size = New System.Drawing.Size(66, 15)
        Me.lbl見出し_5.TabIndex = 15
        Me.lbl見出し_5.Text = "検索_人数"
        Me.Controls.Add(Me.lbl見出し_5)
        '
        'cmb検索_人数
        '
        Me.cmb検索_人数.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb検索_人数.Location = New System.Drawing.Point(389, 162)
        Me.cmb検索_人数.Name = "cmb検索_人数"
        Me.cmb検索_人数.Size = New System.Drawing.Size(200, 20)
        Me.cmb検索_人数.TabIndex = 16
        Me.Controls.Add(Me.cmb検索_人数)
        '
        'Label23
        '
        Me.Label23.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(599, 162)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(110, 15)
        Me.Label23.TabIndex = 17
        Me.Label23.Text = ""
        Me.Controls.Add(Me.Label23)
        '
        'base家賃
        '
        Me.base家賃.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.base家賃.Location = New System.Drawing.Point(323, 188)
        Me.base家賃.Name = "base家賃"
        Me.base家賃.Size = New System.Drawing.Size(320, 40)
        Me.base家賃.TabIndex = 18
        Me.Controls.Add(Me.base家賃)
        '
        'GroupBox1
        '
        Me.GroupBox1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(653, 188)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(320, 60)
        Me.GroupBox1.TabIndex = 19
        Me.GroupBox1.Text = "ベッド"
        Me.Controls.Add(Me.GroupBox1)
        '
        'Label50
        '
        Me.Label50.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(323, 254)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(110, 15)
        Me.Label50.TabIndex = 20
        Me.Label50.Text = ""
        Me.Controls.Add(Me.Label50)
        '
        'Label56
        '
        Me.Label56.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(443, 254)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(110, 15)
        Me.Label56.TabIndex = 21
        Me.Label56.Text = ""
        Me.Controls.Add(Me.Label56)
        '
        'Panel2
        '
        Me.Panel2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Panel2.Location = New System.Drawing.Point(563, 254)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(320, 40)
        Me.Panel2.TabIndex = 22
        Me.Controls.Add(Me.Panel2)
        '
        'lbl表示通番
        '
        Me.lbl表示通番.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl表示通番.AutoSize = True
        Me.lbl表示通番.Location = New System.Drawing.Point(323, 300)
        Me.lbl表示通番.Name = "lbl表示通番"
        Me.lbl表示通番.Size = New System.Drawing.Size(110, 15)
        Me.lbl表示通番.TabIndex = 23
        Me.lbl表示通番.Text = ""
        Me.Controls.Add(Me.lbl表示通番)
        '
        'lbl登録_部屋数
        '
        Me.lbl登録_部屋数.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl登録_部屋数.AutoSize = True
        Me.lbl登録_部屋数.Location = New System.Drawing.Point(443, 300)
        Me.lbl登録_部屋数.Name = "lbl登録_部屋数"
        Me.lbl登録_部屋数.Size = New System.Drawing.Size(110, 15)
        Me.lbl登録_部屋数.TabIndex = 24
        Me.lbl登録_部屋数.Text = ""
        Me.Controls.Add(Me.lbl登録_部屋数)
        '
        'lbl登録_ベッド数
        '
        Me.lbl登録_ベッド数.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl登録_ベッド数.AutoSize = True
        Me.lbl登録_ベッド数.Location = New System.Drawing.Point(563, 300)
        Me.lbl登録_ベッド数.Name = "lbl登録_ベッド数"
        Me.lbl登録_ベッド数.Size = New System.Drawing.Size(110, 15)
        Me.lbl登録_ベッド数.TabIndex = 25
        Me.lbl登録_ベッド数.Text = ""
        Me.Controls.Add(Me.lbl登録_ベッド数)
        '
        'chk認知症専門棟
        '
        Me.chk認知症専門棟.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk認知症専門棟.AutoSize = True
        Me.chk認知症専門棟.Location = New System.Drawing.Point(683, 300)
        Me.chk認知症専門棟.Name = "chk認知症専門棟"
        Me.chk認知症専門棟.Size = New System.Drawing.Size(200, 18)
        Me.chk認知症専門棟.TabIndex = 26
        Me.chk認知症専門棟.Text = "認知症専門棟"
        Me.Controls.Add(Me.chk認知症専門棟)
        '
        'lbl見出し_6
        '
        Me.lbl見出し_6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl見出し_6.AutoSize = True
        Me.lbl見出し_6.Location = New System.Drawing.Point(323, 327)
        Me.lbl見出し_6.Name = "lbl見出し_6"
        Me.lbl見出し_6.Size = New System.Drawing.Size(50, 15)
        Me.lbl見出し_6.TabIndex = 27
        Me.lbl見出し_6.Text = "人数"
        Me.Controls.Add(Me.lbl見出し_6)
        '
        'cmb人数
        '
        Me.cmb人数.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb人数.Location = New System.Drawing.Point(373, 324)
        Me.cmb人数.Name = "cmb人数"
        Me.cmb人数.Size = New System.Drawing.Size(200, 20)
        Me.cmb人数.TabIndex = 28
        Me.cmb人数.Tag = "人数,int"
        Me.Controls.Add(Me.cmb人数)
        '
        'Button3
        '
        Me.Button3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button3.Location = New System.Drawing.Point(583, 324)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(110, 24)
        Me.Button3.TabIndex = 29
        Me.Button3.Text = "表示順を下げる"
        Me.Button3.UseVisualStyleBackColor = True
        Me.Controls.Add(Me.Button3)
        '
        'PictureBox3
        '
        Me.PictureBox3.Location = New System.Drawing.Point(703, 324)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(40, 40)
        Me.PictureBox3.TabIndex = 30
        Me.Controls.Add(Me.PictureBox3)
        '
        'chk検索_認知症専門棟
        '
        Me.chk検索_認知症専門棟.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk検索_認知症専門棟.AutoSize = True
        Me.chk検索_認知症専門棟.Location = New System.Drawing.Point(753, 324)
        Me.chk検索_認知症専門棟.Name = "chk検索_認知症専門棟"
        Me.chk検索_認知症専門棟.Size = New System.Drawing.Size(200, 18)
        Me.chk検索_認知症専門棟.TabIndex = 31
        Me.chk検索_認知症専門棟.Text = "検索_認知症専門棟"
        Me.Controls.Add(Me.chk検索_認知症専門棟)
        '
        'lbl見出し_7
        '
        Me.lbl見出し_7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl見出し_7.AutoSize = True
        Me.lbl見出し_7.Location = New System.Drawing.Point(323, 373)
        Me.lbl見出し_7.Name = "lbl見出し_7"
        Me.lbl見出し_7.Size = New System.Drawing.Size(102, 15)
        Me.lbl見出し_7.TabIndex = 32
        Me.lbl見出し_7.Text = "検索_ベッド区分"
        Me.Controls.Add(Me.lbl見出し_7)
        '
        'cmb検索_ベッド区分
        '
        Me.cmb検索_ベッド区分.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb検索_ベッド区分.Location = New System.Drawing.Point(425, 370)
        Me.cmb検索_ベッド区分.Name = "cmb検索_ベッド区分"
        Me.cmb検索_ベッド区分.Size = New System.Drawing.Size(200, 20)
        Me.cmb検索_ベッド区分.TabIndex = 33
        Me.Controls.Add(Me.cmb検索_ベッド区分)
        '
        'lbl見出し_8
        '
        Me.lbl見出し_8.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl見出し_8.AutoSize = True
        Me.lbl見出し_8.Location = New System.Drawing.Point(635, 373)
        Me.lbl見出し_8.Name = "lbl見出し_8"
        Me.lbl見出し_8.Size = New System.Drawing.Size(90, 15)
        Me.lbl見出し_8.TabIndex = 34
        Me.lbl見出し_8.Text = "検索_部屋名称"
        Me.Controls.Add(Me.lbl見出し_8)
        '
        'cmb検索_部屋名称
        '
        Me.cmb検索_部屋名称.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb検索_部屋名称.Location = New System.Drawing.Point(725, 370)
        Me.cmb検索_部屋名称.Name = "cmb検索_部屋名称"
        Me.cmb検索_部屋名称.Size = New System.Drawing.Size(200, 20)
        Me.cmb検索_部屋名称.TabIndex = 35
        Me.Controls.Add(Me.cmb検索_部屋名称)
        '
        'lbl表示_部屋数
        '
        Me.lbl表示_部屋数.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl表示_部屋数.AutoSize = True
        Me.lbl表示_部屋数.Location = New System.Drawing.Point(323, 396)
        Me.lbl表示_部屋数.Name = "lbl表示_部屋数"
        Me.lbl表示_部屋数.Size = New System.Drawing.Size(110, 15)
        Me.lbl表示_部屋数.TabIndex = 36
        Me.lbl表示_部屋数.Text = ""
        Me.Controls.Add(Me.lbl表示_部屋数)
        '
        'lbl表示_ベッド数
        '
        Me.lbl表示_ベッド数.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl表示_ベッド数.AutoSize = True
        Me.lbl表示_ベッド数.Location = New System.Drawing.Point(443, 396)
        Me.lbl表示_ベッド数.Name = "lbl表示_ベッド数"
        Me.lbl表示_ベッド数.Size = New System.Drawing.Size(110, 15)
        Me.lbl表示_ベッド数.TabIndex = 37
        Me.lbl表示_ベッド数.Text = ""
        Me.Controls.Add(Me.lbl表示_ベッド数)
        '
        'pnl居住区分
        '
        Me.pnl居住区分.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.pnl居住区分.AutoSize = True
        Me.pnl居住区分.Location = New System.Drawing.Point(563, 396)
        Me.pnl居住区分.Name = "pnl居住区分"
        Me.pnl居住区分.Size = New System.Drawing.Size(276, 28)
        Me.pnl居住区分.TabIndex = 38
        Me.pnl居住区分.Text = "pnl居住区分"
        Me.Controls.Add(Me.pnl居住区分)
        '
        'radio居住区分_従来型
        '
        Me.radio居住区分_従来型.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.radio居住区分_従来型.AutoSize = True
        Me.radio居住区分_従来型.Location = New System.Drawing.Point(8, 4)
        Me.radio居住区分_従来型.Name = "radio居住区分_従来型"
        Me.radio居住区分_従来型.Size = New System.Drawing.Size(120, 18)
        Me.radio居住区分_従来型.TabIndex = 39
        Me.radio居住区分_従来型.Text = "居住区分_従来型"
        Me.pnl居住区分.Controls.Add(Me.radio居住区分_従来型)
        '
        'radio居住区分_ユニット型
        '
        Me.radio居住区分_ユニット型.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.radio居住区分_ユニット型.AutoSize = True
        Me.radio居住区分_ユニット型.Location = New System.Drawing.Point(138, 4)
        Me.radio居住区分_ユニット型.Name = "radio居住区分_ユニット型"
        Me.radio居住区分_ユニット型.Size = New System.Drawing.Size(120, 18)
        Me.radio居住区分_ユニット型.TabIndex = 40
        Me.radio居住区分_ユニット型.Text = "居住区分_ユニット型"
        Me.pnl居住区分.Controls.Add(Me.radio居住区分_ユニット型)
        '
        'pnl検索_居住区分
        '
        Me.pnl検索_居住区分.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.pnl検索_居住区分.AutoSize = True
        Me.pnl検索_居住区分.Location = New System.Drawing.Point(323, 430)
        Me.pnl検索_居住区分.Name = "pnl検索_居住区分"
        Me.pnl検索_居住区分.Size = New System.Drawing.Size(276, 28)
        Me.pnl検索_居住区分.TabIndex = 41
        Me.pnl検索_居住区分.Text = "pnl検索_居住区分"
        Me.Controls.Add(Me.pnl検索_居住区分)
        '
        'radio検索_居住区分_従来型
        '
        Me.radio検索_居住区分_従来型.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.radio検索_居住区分_従来型.AutoSize = True
        Me.radio検索_居住区分_従来型.Location = New System.Drawing.Point(8, 4)
        Me.radio検索_居住区分_従来型.Name = "radio検索_居住区分_従来型"
        Me.radio検索_居住区分_従来型.Size = New System.Drawing.Size(120, 18)
        Me.radio検索_居住区分_従来型.TabIndex = 42
        Me.radio検索_居住区分_従来型.Text = "検索_居住区分_従来型"
        Me.pnl検索_居住区分.Controls.Add(Me.radio検索_居住区分_従来型)
        '
        'radio検索_居住区分_ユニット型
        '
        Me.radio検索_居住区分_ユニット型.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.radio検索_居住区分_ユニット型.AutoSize = True
        Me.radio検索_居住区分_ユニット型.Location = New System.Drawing.Point(138, 4)
        Me.radio検索_居住区分_ユニット型.Name = "radio検索_居住区分_ユニット型"
        Me.radio検索_居住区分_ユニット型.Size = New System.Drawing.Size(120, 18)
        Me.radio検索_居住区分_ユニット型.TabIndex = 43
        Me.radio検索_居住区分_ユニット型.Text = "検索_居住区分_ユニット型"
        Me.pnl検索_居住区分.Controls.Add(Me.radio検索_居住区分_ユニット型)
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
        Me.base家賃.ResumeLayout(False)
        Me.base家賃.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.pnl_lst問合せ.ResumeLayout(False)
        Me.pnl_lst問合せ.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents cmb建物 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb検索_建物 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbフロア As System.Windows.Forms.ComboBox
    Friend WithEvents cmb検索_フロア As System.Windows.Forms.ComboBox
    Friend WithEvents cmb検索_人数 As System.Windows.Forms.ComboBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents base家賃 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lbl表示通番 As System.Windows.Forms.Label
    Friend WithEvents lbl登録_部屋数 As System.Windows.Forms.Label
    Friend WithEvents lbl登録_ベッド数 As System.Windows.Forms.Label
    Friend WithEvents radio居住区分_従来型 As System.Windows.Forms.RadioButton
    Friend WithEvents chk認知症専門棟 As System.Windows.Forms.CheckBox
    Friend WithEvents lst問合せ As TelmeVik.MyGradSelectList
    Friend WithEvents My登録情報_その他情報PageButton1 As TelmeVik.My登録情報_その他情報PageButton
    Friend WithEvents cmb人数 As System.Windows.Forms.ComboBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents radio検索_居住区分_従来型 As System.Windows.Forms.RadioButton
    Friend WithEvents radio検索_居住区分_ユニット型 As System.Windows.Forms.RadioButton
    Friend WithEvents chk検索_認知症専門棟 As System.Windows.Forms.CheckBox
    Friend WithEvents cmb検索_ベッド区分 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb検索_部屋名称 As System.Windows.Forms.ComboBox
    Friend WithEvents lbl表示_部屋数 As System.Windows.Forms.Label
    Friend WithEvents lbl表示_ベッド数 As System.Windows.Forms.Label
    Friend WithEvents radio居住区分_ユニット型 As System.Windows.Forms.RadioButton
    Friend WithEvents pnl居住区分 As System.Windows.Forms.Label
    Friend WithEvents pnl検索_居住区分 As System.Windows.Forms.Label
    Friend WithEvents btn新規作成 As System.Windows.Forms.Button
    Friend WithEvents btn保存 As System.Windows.Forms.Button
    Friend WithEvents btn削除 As System.Windows.Forms.Button
    Friend WithEvents pnl_lst問合せ As System.Windows.Forms.Panel
    Friend WithEvents lbl見出し_1 As System.Windows.Forms.Label
    Friend WithEvents lbl見出し_2 As System.Windows.Forms.Label
    Friend WithEvents lbl見出し_3 As System.Windows.Forms.Label
    Friend WithEvents lbl見出し_4 As System.Windows.Forms.Label
    Friend WithEvents lbl見出し_5 As System.Windows.Forms.Label
    Friend WithEvents lbl見出し_6 As System.Windows.Forms.Label
    Friend WithEvents lbl見出し_7 As System.Windows.Forms.Label
    Friend WithEvents lbl見出し_8 As System.Windows.Forms.Label
End Class
