<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class My利用者パネル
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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(My利用者パネル))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.icon他支援 = New System.Windows.Forms.PictureBox
        Me.lblケアマネージャ = New System.Windows.Forms.Label
        Me.lbl氏名 = New System.Windows.Forms.Label
        Me.lbl名 = New System.Windows.Forms.Label
        Me.lbl姓 = New System.Windows.Forms.Label
        Me.lbl名_かな = New System.Windows.Forms.Label
        Me.lbl姓_かな = New System.Windows.Forms.Label
        Me.pic氏名 = New System.Windows.Forms.PictureBox
        Me.icon減額 = New System.Windows.Forms.PictureBox
        Me.icon公費 = New System.Windows.Forms.PictureBox
        Me.icon要介護度 = New System.Windows.Forms.PictureBox
        Me.lbl申請区分 = New System.Windows.Forms.Label
        Me.lbl認定有効期間 = New System.Windows.Forms.Label
        Me.lbl性別 = New System.Windows.Forms.Label
        Me.lbl年齢 = New System.Windows.Forms.Label
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label1 = New System.Windows.Forms.Label
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.icon他支援, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic氏名, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.icon減額, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.icon公費, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.icon要介護度, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.PictureBox1.Image = Global.TelmeVik.My.Resources.Resources.ネームプレート_1_利用者
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(712, 57)
        Me.PictureBox1.TabIndex = 60
        Me.PictureBox1.TabStop = False
        '
        'icon他支援
        '
        Me.icon他支援.Image = CType(resources.GetObject("icon他支援.Image"), System.Drawing.Image)
        Me.icon他支援.Location = New System.Drawing.Point(641, 3)
        Me.icon他支援.Name = "icon他支援"
        Me.icon他支援.Size = New System.Drawing.Size(59, 21)
        Me.icon他支援.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.icon他支援.TabIndex = 456
        Me.icon他支援.TabStop = False
        '
        'lblケアマネージャ
        '
        Me.lblケアマネージャ.AutoSize = True
        Me.lblケアマネージャ.MinimumSize = New System.Drawing.Size(1, 1)
        Me.lblケアマネージャ.BackColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.lblケアマネージャ.Location = New System.Drawing.Point(479, 28)
        Me.lblケアマネージャ.Name = "lblケアマネージャ"
        Me.lblケアマネージャ.Size = New System.Drawing.Size(70, 12)
        Me.lblケアマネージャ.TabIndex = 455
        Me.lblケアマネージャ.Text = "ケアマネージャ"
        '
        'lbl氏名
        '
        Me.lbl氏名.AutoSize = True
        Me.lbl氏名.BackColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.lbl氏名.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl氏名.Location = New System.Drawing.Point(10, 28)
        Me.lbl氏名.Name = "lbl氏名"
        Me.lbl氏名.Size = New System.Drawing.Size(33, 13)
        Me.lbl氏名.TabIndex = 454
        Me.lbl氏名.Text = "氏名"
        '
        'lbl名
        '
        Me.lbl名.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl名.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl名.Location = New System.Drawing.Point(140, 26)
        Me.lbl名.Name = "lbl名"
        Me.lbl名.Size = New System.Drawing.Size(84, 18)
        Me.lbl名.TabIndex = 452
        Me.lbl名.Tag = ""
        '
        'lbl姓
        '
        Me.lbl姓.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl姓.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl姓.Location = New System.Drawing.Point(57, 26)
        Me.lbl姓.Name = "lbl姓"
        Me.lbl姓.Size = New System.Drawing.Size(82, 18)
        Me.lbl姓.TabIndex = 451
        Me.lbl姓.Tag = ""
        '
        'lbl名_かな
        '
        Me.lbl名_かな.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl名_かな.Location = New System.Drawing.Point(140, 13)
        Me.lbl名_かな.Name = "lbl名_かな"
        Me.lbl名_かな.Size = New System.Drawing.Size(80, 12)
        Me.lbl名_かな.TabIndex = 450
        Me.lbl名_かな.Tag = ""
        '
        'lbl姓_かな
        '
        Me.lbl姓_かな.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl姓_かな.Location = New System.Drawing.Point(58, 13)
        Me.lbl姓_かな.Name = "lbl姓_かな"
        Me.lbl姓_かな.Size = New System.Drawing.Size(78, 12)
        Me.lbl姓_かな.TabIndex = 449
        Me.lbl姓_かな.Tag = ""
        '
        'pic氏名
        '
        Me.pic氏名.Image = Global.TelmeVik.My.Resources.Resources.名前欄_3月間ケアプラン
        Me.pic氏名.Location = New System.Drawing.Point(47, 6)
        Me.pic氏名.Name = "pic氏名"
        Me.pic氏名.Size = New System.Drawing.Size(190, 38)
        Me.pic氏名.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pic氏名.TabIndex = 453
        Me.pic氏名.TabStop = False
        '
        'icon減額
        '
        Me.icon減額.Image = Global.TelmeVik.My.Resources.Resources.アイコン_1_利用者情報_減額
        Me.icon減額.Location = New System.Drawing.Point(638, 25)
        Me.icon減額.Name = "icon減額"
        Me.icon減額.Size = New System.Drawing.Size(34, 18)
        Me.icon減額.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.icon減額.TabIndex = 448
        Me.icon減額.TabStop = False
        Me.icon減額.Visible = False
        '
        'icon公費
        '
        Me.icon公費.Image = Global.TelmeVik.My.Resources.Resources.アイコン_1_利用者情報_公費
        Me.icon公費.Location = New System.Drawing.Point(594, 25)
        Me.icon公費.Name = "icon公費"
        Me.icon公費.Size = New System.Drawing.Size(34, 18)
        Me.icon公費.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.icon公費.TabIndex = 447
        Me.icon公費.TabStop = False
        Me.icon公費.Visible = False
        '
        'icon要介護度
        '
        Me.icon要介護度.Image = Global.TelmeVik.My.Resources.Resources.アイコン_1_利用者情報_未定
        Me.icon要介護度.Location = New System.Drawing.Point(248, 6)
        Me.icon要介護度.Name = "icon要介護度"
        Me.icon要介護度.Size = New System.Drawing.Size(68, 18)
        Me.icon要介護度.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.icon要介護度.TabIndex = 446
        Me.icon要介護度.TabStop = False
        '
        'lbl申請区分
        '
        Me.lbl申請区分.AutoSize = True
        Me.lbl申請区分.MinimumSize = New System.Drawing.Size(1, 1)
        Me.lbl申請区分.BackColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.lbl申請区分.Location = New System.Drawing.Point(331, 28)
        Me.lbl申請区分.Name = "lbl申請区分"
        Me.lbl申請区分.Size = New System.Drawing.Size(142, 12)
        Me.lbl申請区分.TabIndex = 445
        Me.lbl申請区分.Text = "申請区分：認定済み（新規）"
        '
        'lbl認定有効期間
        '
        Me.lbl認定有効期間.AutoSize = True
        Me.lbl認定有効期間.MinimumSize = New System.Drawing.Size(1, 1)
        Me.lbl認定有効期間.BackColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.lbl認定有効期間.Location = New System.Drawing.Point(413, 10)
        Me.lbl認定有効期間.Name = "lbl認定有効期間"
        Me.lbl認定有効期間.Size = New System.Drawing.Size(179, 12)
        Me.lbl認定有効期間.TabIndex = 444
        Me.lbl認定有効期間.Text = "平成19年 4月 1日～19年 9月30日"
        '
        'lbl性別
        '
        Me.lbl性別.AutoSize = True
        Me.lbl性別.MinimumSize = New System.Drawing.Size(1, 1)
        Me.lbl性別.BackColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.lbl性別.Location = New System.Drawing.Point(248, 28)
        Me.lbl性別.Name = "lbl性別"
        Me.lbl性別.Size = New System.Drawing.Size(29, 12)
        Me.lbl性別.TabIndex = 443
        Me.lbl性別.Tag = ""
        Me.lbl性別.Text = "男性"
        '
        'lbl年齢
        '
        Me.lbl年齢.AutoSize = True
        Me.lbl年齢.MinimumSize = New System.Drawing.Size(1, 1)
        Me.lbl年齢.BackColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.lbl年齢.Location = New System.Drawing.Point(279, 28)
        Me.lbl年齢.Name = "lbl年齢"
        Me.lbl年齢.Size = New System.Drawing.Size(38, 12)
        Me.lbl年齢.TabIndex = 442
        Me.lbl年齢.Text = "XXX歳"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(331, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(83, 12)
        Me.Label1.TabIndex = 457
        Me.Label1.Text = "認定有効期間："
        '
        'My利用者パネル
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.icon他支援)
        Me.Controls.Add(Me.lblケアマネージャ)
        Me.Controls.Add(Me.lbl氏名)
        Me.Controls.Add(Me.lbl名)
        Me.Controls.Add(Me.lbl姓)
        Me.Controls.Add(Me.lbl名_かな)
        Me.Controls.Add(Me.lbl姓_かな)
        Me.Controls.Add(Me.pic氏名)
        Me.Controls.Add(Me.icon減額)
        Me.Controls.Add(Me.icon公費)
        Me.Controls.Add(Me.icon要介護度)
        Me.Controls.Add(Me.lbl申請区分)
        Me.Controls.Add(Me.lbl認定有効期間)
        Me.Controls.Add(Me.lbl性別)
        Me.Controls.Add(Me.lbl年齢)
        Me.Controls.Add(Me.PictureBox1)
        Me.Name = "My利用者パネル"
        Me.Size = New System.Drawing.Size(712, 56)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.icon他支援, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic氏名, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.icon減額, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.icon公費, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.icon要介護度, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents icon他支援 As System.Windows.Forms.PictureBox
    Friend WithEvents lblケアマネージャ As System.Windows.Forms.Label
    Friend WithEvents lbl氏名 As System.Windows.Forms.Label
    Friend WithEvents lbl名 As System.Windows.Forms.Label
    Friend WithEvents lbl姓 As System.Windows.Forms.Label
    Friend WithEvents lbl名_かな As System.Windows.Forms.Label
    Friend WithEvents lbl姓_かな As System.Windows.Forms.Label
    Friend WithEvents pic氏名 As System.Windows.Forms.PictureBox
    Friend WithEvents icon減額 As System.Windows.Forms.PictureBox
    Friend WithEvents icon公費 As System.Windows.Forms.PictureBox
    Friend WithEvents icon要介護度 As System.Windows.Forms.PictureBox
    Friend WithEvents lbl申請区分 As System.Windows.Forms.Label
    Friend WithEvents lbl認定有効期間 As System.Windows.Forms.Label
    Friend WithEvents lbl性別 As System.Windows.Forms.Label
    Friend WithEvents lbl年齢 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label1 As System.Windows.Forms.Label

End Class
