''' <summary>
''' TOP screen of schedule management (c予定管理_TOP画面): the plan-status page (pie chart and counts
''' of confirmed, provisional and missing monthly plans, coefficients, a bar per care manager) and the
''' feature-description page share the client area; the two MyButtons switch between them.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public Class f予定管理_TOP画面
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Disposes the component container before the base form disposes its controls; the Finally
    ''' makes sure base disposal still runs if that first step throws.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' components stays Nothing if InitializeComponent never ran, and on the finalizer path
            ' (disposing False) the container is left alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    ''' <summary>
    ''' Only ToolTip1 is created with this container, so disposing the container also disposes the
    ''' tooltip.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.btn表示内容_設定現況 = New TelmeVik.MyButton()
        Me.btn表示内容_機能説明 = New TelmeVik.MyButton()
        Me.cmb対象年月 = New System.Windows.Forms.ComboBox()
        Me.zBase全体進捗率 = New System.Windows.Forms.Panel()
        Me.Label全体進捗率 = New System.Windows.Forms.Label()
        Me.pic棒グラフ_全体進捗率 = New System.Windows.Forms.PictureBox()
        Me.lbl全体進捗率 = New System.Windows.Forms.Label()
        Me.Label全体進捗率単位 = New System.Windows.Forms.Label()
        Me.zBase設定現況 = New System.Windows.Forms.Panel()
        Me.zBase機能説明 = New System.Windows.Forms.Panel()
        Me.pic背景_機能説明 = New System.Windows.Forms.PictureBox()
        Me.lbl表示対象年月 = New System.Windows.Forms.Label()
        Me.My円グラフ1 = New TelmeVik.My円グラフ()
        Me.Label見出し人数 = New System.Windows.Forms.Label()
        Me.Label見出し割合 = New System.Windows.Forms.Label()
        Me.panel色確定_要介護 = New System.Windows.Forms.Panel()
        Me.Label確定_要介護 = New System.Windows.Forms.Label()
        Me.lbl人数確定_要介護 = New System.Windows.Forms.Label()
        Me.lbl割合確定_要介護 = New System.Windows.Forms.Label()
        Me.panel色確定_要支援 = New System.Windows.Forms.Panel()
        Me.Label確定_要支援 = New System.Windows.Forms.Label()
        Me.lbl人数確定_要支援 = New System.Windows.Forms.Label()
        Me.lbl割合確定_要支援 = New System.Windows.Forms.Label()
        Me.panel色暫定_要介護 = New System.Windows.Forms.Panel()
        Me.Label暫定_要介護 = New System.Windows.Forms.Label()
        Me.lbl人数暫定_要介護 = New System.Windows.Forms.Label()
        Me.lbl割合暫定_要介護 = New System.Windows.Forms.Label()
        Me.panel色暫定_要支援 = New System.Windows.Forms.Panel()
        Me.Label暫定_要支援 = New System.Windows.Forms.Label()
        Me.lbl人数暫定_要支援 = New System.Windows.Forms.Label()
        Me.lbl割合暫定_要支援 = New System.Windows.Forms.Label()
        Me.panel色未作成_要介護 = New System.Windows.Forms.Panel()
        Me.Label未作成_要介護 = New System.Windows.Forms.Label()
        Me.lbl人数未作成_要介護 = New System.Windows.Forms.Label()
        Me.lbl割合未作成_要介護 = New System.Windows.Forms.Label()
        Me.panel色未作成_要支援 = New System.Windows.Forms.Panel()
        Me.Label未作成_要支援 = New System.Windows.Forms.Label()
        Me.lbl人数未作成_要支援 = New System.Windows.Forms.Label()
        Me.lbl割合未作成_要支援 = New System.Windows.Forms.Label()
        Me.Label要介護計 = New System.Windows.Forms.Label()
        Me.lbl要介護計 = New System.Windows.Forms.Label()
        Me.Label要支援計 = New System.Windows.Forms.Label()
        Me.lbl要支援計 = New System.Windows.Forms.Label()
        Me.Label全利用者数 = New System.Windows.Forms.Label()
        Me.lbl全利用者数 = New System.Windows.Forms.Label()
        Me.lbl申請中利用者コメント = New System.Windows.Forms.Label()
        Me.Label係数_暫定_要介護 = New System.Windows.Forms.Label()
        Me.lbl係数_暫定_要介護 = New System.Windows.Forms.Label()
        Me.Label係数_暫定_要支援 = New System.Windows.Forms.Label()
        Me.lbl係数_暫定_要支援 = New System.Windows.Forms.Label()
        Me.Label係数_全要支援 = New System.Windows.Forms.Label()
        Me.lbl係数_全要支援 = New System.Windows.Forms.Label()
        Me.Label係数_全要支援2 = New System.Windows.Forms.Label()
        Me.lbl係数_全要支援2 = New System.Windows.Forms.Label()
        Me.grpケアマネ進捗状況 = New System.Windows.Forms.GroupBox()
        Me.lblケアマネ_支援事業所名 = New System.Windows.Forms.Label()
        Me.lbl見出し_確定_暫定_未作成 = New System.Windows.Forms.Label()
        Me.lblゲージ = New System.Windows.Forms.Label()
        Me.zBase棒グラフ = New System.Windows.Forms.Panel()
        Me.zサンプル_ケアマネ行 = New System.Windows.Forms.PictureBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(1014, 60)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabStop = False
        Me.Controls.Add(Me.PictureBox1)
        '
        'btn表示内容_設定現況
        '
        Me.btn表示内容_設定現況.Location = New System.Drawing.Point(700, 20)
        Me.btn表示内容_設定現況.Name = "btn表示内容_設定現況"
        Me.btn表示内容_設定現況.Size = New System.Drawing.Size(140, 26)
        Me.btn表示内容_設定現況.TabIndex = 1
        Me.btn表示内容_設定現況.Text = "設定現況"
        Me.Controls.Add(Me.btn表示内容_設定現況)
        '
        'btn表示内容_機能説明
        '
        Me.btn表示内容_機能説明.Location = New System.Drawing.Point(850, 20)
        Me.btn表示内容_機能説明.Name = "btn表示内容_機能説明"
        Me.btn表示内容_機能説明.Size = New System.Drawing.Size(140, 26)
        Me.btn表示内容_機能説明.TabIndex = 2
        Me.btn表示内容_機能説明.Text = "機能説明"
        Me.Controls.Add(Me.btn表示内容_機能説明)
        '
        'cmb対象年月
        '
        Me.cmb対象年月.Location = New System.Drawing.Point(24, 72)
        Me.cmb対象年月.Name = "cmb対象年月"
        Me.cmb対象年月.Size = New System.Drawing.Size(200, 20)
        Me.cmb対象年月.TabIndex = 3
        Me.cmb対象年月.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Controls.Add(Me.cmb対象年月)
        '
        'zBase全体進捗率
        '
        Me.zBase全体進捗率.Location = New System.Drawing.Point(240, 68)
        Me.zBase全体進捗率.Name = "zBase全体進捗率"
        Me.zBase全体進捗率.Size = New System.Drawing.Size(420, 28)
        Me.zBase全体進捗率.TabIndex = 4
        Me.Controls.Add(Me.zBase全体進捗率)
        '
        'Label全体進捗率
        '
        Me.Label全体進捗率.Location = New System.Drawing.Point(0, 6)
        Me.Label全体進捗率.Name = "Label全体進捗率"
        Me.Label全体進捗率.Size = New System.Drawing.Size(80, 14)
        Me.Label全体進捗率.TabIndex = 5
        Me.Label全体進捗率.Text = "全体進捗率"
        Me.zBase全体進捗率.Controls.Add(Me.Label全体進捗率)
        '
        'pic棒グラフ_全体進捗率
        '
        Me.pic棒グラフ_全体進捗率.Location = New System.Drawing.Point(84, 4)
        Me.pic棒グラフ_全体進捗率.Name = "pic棒グラフ_全体進捗率"
        Me.pic棒グラフ_全体進捗率.Size = New System.Drawing.Size(260, 20)
        Me.pic棒グラフ_全体進捗率.TabIndex = 6
        Me.pic棒グラフ_全体進捗率.TabStop = False
        Me.zBase全体進捗率.Controls.Add(Me.pic棒グラフ_全体進捗率)
        '
        'lbl全体進捗率
        '
        Me.lbl全体進捗率.Location = New System.Drawing.Point(348, 4)
        Me.lbl全体進捗率.Name = "lbl全体進捗率"
        Me.lbl全体進捗率.Size = New System.Drawing.Size(50, 20)
        Me.lbl全体進捗率.TabIndex = 7
        Me.lbl全体進捗率.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.zBase全体進捗率.Controls.Add(Me.lbl全体進捗率)
        '
        'Label全体進捗率単位
        '
        Me.Label全体進捗率単位.Location = New System.Drawing.Point(400, 8)
        Me.Label全体進捗率単位.Name = "Label全体進捗率単位"
        Me.Label全体進捗率単位.Size = New System.Drawing.Size(16, 14)
        Me.Label全体進捗率単位.TabIndex = 8
        Me.Label全体進捗率単位.Text = "%"
        Me.zBase全体進捗率.Controls.Add(Me.Label全体進捗率単位)
        '
        'zBase設定現況
        '
        Me.zBase設定現況.Location = New System.Drawing.Point(0, 0)
        Me.zBase設定現況.Name = "zBase設定現況"
        Me.zBase設定現況.Size = New System.Drawing.Size(1020, 667)
        Me.zBase設定現況.TabIndex = 9
        Me.zBase設定現況.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.zBase設定現況)
        '
        'zBase機能説明
        '
        Me.zBase機能説明.Location = New System.Drawing.Point(0, 0)
        Me.zBase機能説明.Name = "zBase機能説明"
        Me.zBase機能説明.Size = New System.Drawing.Size(1020, 667)
        Me.zBase機能説明.TabIndex = 10
        Me.zBase機能説明.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.zBase機能説明)
        '
        'pic背景_機能説明
        '
        Me.pic背景_機能説明.Location = New System.Drawing.Point(0, 60)
        Me.pic背景_機能説明.Name = "pic背景_機能説明"
        Me.pic背景_機能説明.Size = New System.Drawing.Size(1014, 600)
        Me.pic背景_機能説明.TabIndex = 11
        Me.pic背景_機能説明.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pic背景_機能説明.TabStop = False
        Me.zBase機能説明.Controls.Add(Me.pic背景_機能説明)
        '
        'lbl表示対象年月
        '
        Me.lbl表示対象年月.Location = New System.Drawing.Point(24, 74)
        Me.lbl表示対象年月.Name = "lbl表示対象年月"
        Me.lbl表示対象年月.Size = New System.Drawing.Size(200, 16)
        Me.lbl表示対象年月.TabIndex = 12
        Me.zBase設定現況.Controls.Add(Me.lbl表示対象年月)
        '
        'My円グラフ1
        '
        Me.My円グラフ1.Location = New System.Drawing.Point(24, 110)
        Me.My円グラフ1.Name = "My円グラフ1"
        Me.My円グラフ1.Size = New System.Drawing.Size(240, 240)
        Me.My円グラフ1.TabIndex = 13
        Me.zBase設定現況.Controls.Add(Me.My円グラフ1)
        '
        'Label見出し人数
        '
        Me.Label見出し人数.Location = New System.Drawing.Point(430, 88)
        Me.Label見出し人数.Name = "Label見出し人数"
        Me.Label見出し人数.Size = New System.Drawing.Size(60, 14)
        Me.Label見出し人数.TabIndex = 14
        Me.Label見出し人数.Text = "人数"
        Me.zBase設定現況.Controls.Add(Me.Label見出し人数)
        '
        'Label見出し割合
        '
        Me.Label見出し割合.Location = New System.Drawing.Point(510, 88)
        Me.Label見出し割合.Name = "Label見出し割合"
        Me.Label見出し割合.Size = New System.Drawing.Size(60, 14)
        Me.Label見出し割合.TabIndex = 15
        Me.Label見出し割合.Text = "割合"
        Me.zBase設定現況.Controls.Add(Me.Label見出し割合)
        '
        'panel色確定_要介護
        '
        Me.panel色確定_要介護.Location = New System.Drawing.Point(284, 112)
        Me.panel色確定_要介護.Name = "panel色確定_要介護"
        Me.panel色確定_要介護.Size = New System.Drawing.Size(16, 16)
        Me.panel色確定_要介護.TabIndex = 16
        Me.panel色確定_要介護.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.zBase設定現況.Controls.Add(Me.panel色確定_要介護)
        '
        'Label確定_要介護
        '
        Me.Label確定_要介護.Location = New System.Drawing.Point(306, 113)
        Me.Label確定_要介護.Name = "Label確定_要介護"
        Me.Label確定_要介護.Size = New System.Drawing.Size(120, 14)
        Me.Label確定_要介護.TabIndex = 17
        Me.Label確定_要介護.Text = "確定（要介護）"
        Me.zBase設定現況.Controls.Add(Me.Label確定_要介護)
        '
        'lbl人数確定_要介護
        '
        Me.lbl人数確定_要介護.Location = New System.Drawing.Point(430, 110)
        Me.lbl人数確定_要介護.Name = "lbl人数確定_要介護"
        Me.lbl人数確定_要介護.Size = New System.Drawing.Size(60, 20)
        Me.lbl人数確定_要介護.TabIndex = 18
        Me.lbl人数確定_要介護.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.zBase設定現況.Controls.Add(Me.lbl人数確定_要介護)
        '
        'lbl割合確定_要介護
        '
        Me.lbl割合確定_要介護.Location = New System.Drawing.Point(500, 110)
        Me.lbl割合確定_要介護.Name = "lbl割合確定_要介護"
        Me.lbl割合確定_要介護.Size = New System.Drawing.Size(70, 20)
        Me.lbl割合確定_要介護.TabIndex = 19
        Me.lbl割合確定_要介護.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.zBase設定現況.Controls.Add(Me.lbl割合確定_要介護)
        '
        'panel色確定_要支援
        '
        Me.panel色確定_要支援.Location = New System.Drawing.Point(284, 138)
        Me.panel色確定_要支援.Name = "panel色確定_要支援"
        Me.panel色確定_要支援.Size = New System.Drawing.Size(16, 16)
        Me.panel色確定_要支援.TabIndex = 20
        Me.panel色確定_要支援.BackColor = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.zBase設定現況.Controls.Add(Me.panel色確定_要支援)
        '
        'Label確定_要支援
        '
        Me.Label確定_要支援.Location = New System.Drawing.Point(306, 139)
        Me.Label確定_要支援.Name = "Label確定_要支援"
        Me.Label確定_要支援.Size = New System.Drawing.Size(120, 14)
        Me.Label確定_要支援.TabIndex = 21
        Me.Label確定_要支援.Text = "確定（要支援）"
        Me.zBase設定現況.Controls.Add(Me.Label確定_要支援)
        '
        'lbl人数確定_要支援
        '
        Me.lbl人数確定_要支援.Location = New System.Drawing.Point(430, 136)
        Me.lbl人数確定_要支援.Name = "lbl人数確定_要支援"
        Me.lbl人数確定_要支援.Size = New System.Drawing.Size(60, 20)
        Me.lbl人数確定_要支援.TabIndex = 22
        Me.lbl人数確定_要支援.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.zBase設定現況.Controls.Add(Me.lbl人数確定_要支援)
        '
        'lbl割合確定_要支援
        '
        Me.lbl割合確定_要支援.Location = New System.Drawing.Point(500, 136)
        Me.lbl割合確定_要支援.Name = "lbl割合確定_要支援"
        Me.lbl割合確定_要支援.Size = New System.Drawing.Size(70, 20)
        Me.lbl割合確定_要支援.TabIndex = 23
        Me.lbl割合確定_要支援.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.zBase設定現況.Controls.Add(Me.lbl割合確定_要支援)
        '
        'panel色暫定_要介護
        '
        Me.panel色暫定_要介護.Location = New System.Drawing.Point(284, 164)
        Me.panel色暫定_要介護.Name = "panel色暫定_要介護"
        Me.panel色暫定_要介護.Size = New System.Drawing.Size(16, 16)
        Me.panel色暫定_要介護.TabIndex = 24
        Me.panel色暫定_要介護.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.zBase設定現況.Controls.Add(Me.panel色暫定_要介護)
        '
        'Label暫定_要介護
        '
        Me.Label暫定_要介護.Location = New System.Drawing.Point(306, 165)
        Me.Label暫定_要介護.Name = "Label暫定_要介護"
        Me.Label暫定_要介護.Size = New System.Drawing.Size(120, 14)
        Me.Label暫定_要介護.TabIndex = 25
        Me.Label暫定_要介護.Text = "暫定（要介護）"
        Me.zBase設定現況.Controls.Add(Me.Label暫定_要介護)
        '
        'lbl人数暫定_要介護
        '
        Me.lbl人数暫定_要介護.Location = New System.Drawing.Point(430, 162)
        Me.lbl人数暫定_要介護.Name = "lbl人数暫定_要介護"
        Me.lbl人数暫定_要介護.Size = New System.Drawing.Size(60, 20)
        Me.lbl人数暫定_要介護.TabIndex = 26
        Me.lbl人数暫定_要介護.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.zBase設定現況.Controls.Add(Me.lbl人数暫定_要介護)
        '
        'lbl割合暫定_要介護
        '
        Me.lbl割合暫定_要介護.Location = New System.Drawing.Point(500, 162)
        Me.lbl割合暫定_要介護.Name = "lbl割合暫定_要介護"
        Me.lbl割合暫定_要介護.Size = New System.Drawing.Size(70, 20)
        Me.lbl割合暫定_要介護.TabIndex = 27
        Me.lbl割合暫定_要介護.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.zBase設定現況.Controls.Add(Me.lbl割合暫定_要介護)
        '
        'panel色暫定_要支援
        '
        Me.panel色暫定_要支援.Location = New System.Drawing.Point(284, 190)
        Me.panel色暫定_要支援.Name = "panel色暫定_要支援"
        Me.panel色暫定_要支援.Size = New System.Drawing.Size(16, 16)
        Me.panel色暫定_要支援.TabIndex = 28
        Me.panel色暫定_要支援.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(176, Byte), Integer))
        Me.zBase設定現況.Controls.Add(Me.panel色暫定_要支援)
        '
        'Label暫定_要支援
        '
        Me.Label暫定_要支援.Location = New System.Drawing.Point(306, 191)
        Me.Label暫定_要支援.Name = "Label暫定_要支援"
        Me.Label暫定_要支援.Size = New System.Drawing.Size(120, 14)
        Me.Label暫定_要支援.TabIndex = 29
        Me.Label暫定_要支援.Text = "暫定（要支援）"
        Me.zBase設定現況.Controls.Add(Me.Label暫定_要支援)
        '
        'lbl人数暫定_要支援
        '
        Me.lbl人数暫定_要支援.Location = New System.Drawing.Point(430, 188)
        Me.lbl人数暫定_要支援.Name = "lbl人数暫定_要支援"
        Me.lbl人数暫定_要支援.Size = New System.Drawing.Size(60, 20)
        Me.lbl人数暫定_要支援.TabIndex = 30
        Me.lbl人数暫定_要支援.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.zBase設定現況.Controls.Add(Me.lbl人数暫定_要支援)
        '
        'lbl割合暫定_要支援
        '
        Me.lbl割合暫定_要支援.Location = New System.Drawing.Point(500, 188)
        Me.lbl割合暫定_要支援.Name = "lbl割合暫定_要支援"
        Me.lbl割合暫定_要支援.Size = New System.Drawing.Size(70, 20)
        Me.lbl割合暫定_要支援.TabIndex = 31
        Me.lbl割合暫定_要支援.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.zBase設定現況.Controls.Add(Me.lbl割合暫定_要支援)
        '
        'panel色未作成_要介護
        '
        Me.panel色未作成_要介護.Location = New System.Drawing.Point(284, 216)
        Me.panel色未作成_要介護.Name = "panel色未作成_要介護"
        Me.panel色未作成_要介護.Size = New System.Drawing.Size(16, 16)
        Me.panel色未作成_要介護.TabIndex = 32
        Me.panel色未作成_要介護.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.zBase設定現況.Controls.Add(Me.panel色未作成_要介護)
        '
        'Label未作成_要介護
        '
        Me.Label未作成_要介護.Location = New System.Drawing.Point(306, 217)
        Me.Label未作成_要介護.Name = "Label未作成_要介護"
        Me.Label未作成_要介護.Size = New System.Drawing.Size(120, 14)
        Me.Label未作成_要介護.TabIndex = 33
        Me.Label未作成_要介護.Text = "未作成（要介護）"
        Me.zBase設定現況.Controls.Add(Me.Label未作成_要介護)
        '
        'lbl人数未作成_要介護
        '
        Me.lbl人数未作成_要介護.Location = New System.Drawing.Point(430, 214)
        Me.lbl人数未作成_要介護.Name = "lbl人数未作成_要介護"
        Me.lbl人数未作成_要介護.Size = New System.Drawing.Size(60, 20)
        Me.lbl人数未作成_要介護.TabIndex = 34
        Me.lbl人数未作成_要介護.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.zBase設定現況.Controls.Add(Me.lbl人数未作成_要介護)
        '
        'lbl割合未作成_要介護
        '
        Me.lbl割合未作成_要介護.Location = New System.Drawing.Point(500, 214)
        Me.lbl割合未作成_要介護.Name = "lbl割合未作成_要介護"
        Me.lbl割合未作成_要介護.Size = New System.Drawing.Size(70, 20)
        Me.lbl割合未作成_要介護.TabIndex = 35
        Me.lbl割合未作成_要介護.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.zBase設定現況.Controls.Add(Me.lbl割合未作成_要介護)
        '
        'panel色未作成_要支援
        '
        Me.panel色未作成_要支援.Location = New System.Drawing.Point(284, 242)
        Me.panel色未作成_要支援.Name = "panel色未作成_要支援"
        Me.panel色未作成_要支援.Size = New System.Drawing.Size(16, 16)
        Me.panel色未作成_要支援.TabIndex = 36
        Me.panel色未作成_要支援.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.zBase設定現況.Controls.Add(Me.panel色未作成_要支援)
        '
        'Label未作成_要支援
        '
        Me.Label未作成_要支援.Location = New System.Drawing.Point(306, 243)
        Me.Label未作成_要支援.Name = "Label未作成_要支援"
        Me.Label未作成_要支援.Size = New System.Drawing.Size(120, 14)
        Me.Label未作成_要支援.TabIndex = 37
        Me.Label未作成_要支援.Text = "未作成（要支援）"
        Me.zBase設定現況.Controls.Add(Me.Label未作成_要支援)
        '
        'lbl人数未作成_要支援
        '
        Me.lbl人数未作成_要支援.Location = New System.Drawing.Point(430, 240)
        Me.lbl人数未作成_要支援.Name = "lbl人数未作成_要支援"
        Me.lbl人数未作成_要支援.Size = New System.Drawing.Size(60, 20)
        Me.lbl人数未作成_要支援.TabIndex = 38
        Me.lbl人数未作成_要支援.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.zBase設定現況.Controls.Add(Me.lbl人数未作成_要支援)
        '
        'lbl割合未作成_要支援
        '
        Me.lbl割合未作成_要支援.Location = New System.Drawing.Point(500, 240)
        Me.lbl割合未作成_要支援.Name = "lbl割合未作成_要支援"
        Me.lbl割合未作成_要支援.Size = New System.Drawing.Size(70, 20)
        Me.lbl割合未作成_要支援.TabIndex = 39
        Me.lbl割合未作成_要支援.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.zBase設定現況.Controls.Add(Me.lbl割合未作成_要支援)
        '
        'Label要介護計
        '
        Me.Label要介護計.Location = New System.Drawing.Point(306, 269)
        Me.Label要介護計.Name = "Label要介護計"
        Me.Label要介護計.Size = New System.Drawing.Size(120, 14)
        Me.Label要介護計.TabIndex = 40
        Me.Label要介護計.Text = "要介護 計"
        Me.zBase設定現況.Controls.Add(Me.Label要介護計)
        '
        'lbl要介護計
        '
        Me.lbl要介護計.Location = New System.Drawing.Point(430, 266)
        Me.lbl要介護計.Name = "lbl要介護計"
        Me.lbl要介護計.Size = New System.Drawing.Size(60, 20)
        Me.lbl要介護計.TabIndex = 41
        Me.lbl要介護計.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.zBase設定現況.Controls.Add(Me.lbl要介護計)
        '
        'Label要支援計
        '
        Me.Label要支援計.Location = New System.Drawing.Point(306, 295)
        Me.Label要支援計.Name = "Label要支援計"
        Me.Label要支援計.Size = New System.Drawing.Size(120, 14)
        Me.Label要支援計.TabIndex = 42
        Me.Label要支援計.Text = "要支援 計"
        Me.zBase設定現況.Controls.Add(Me.Label要支援計)
        '
        'lbl要支援計
        '
        Me.lbl要支援計.Location = New System.Drawing.Point(430, 292)
        Me.lbl要支援計.Name = "lbl要支援計"
        Me.lbl要支援計.Size = New System.Drawing.Size(60, 20)
        Me.lbl要支援計.TabIndex = 43
        Me.lbl要支援計.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.zBase設定現況.Controls.Add(Me.lbl要支援計)
        '
        'Label全利用者数
        '
        Me.Label全利用者数.Location = New System.Drawing.Point(306, 321)
        Me.Label全利用者数.Name = "Label全利用者数"
        Me.Label全利用者数.Size = New System.Drawing.Size(120, 14)
        Me.Label全利用者数.TabIndex = 44
        Me.Label全利用者数.Text = "全利用者数"
        Me.zBase設定現況.Controls.Add(Me.Label全利用者数)
        '
        'lbl全利用者数
        '
        Me.lbl全利用者数.Location = New System.Drawing.Point(430, 318)
        Me.lbl全利用者数.Name = "lbl全利用者数"
        Me.lbl全利用者数.Size = New System.Drawing.Size(60, 20)
        Me.lbl全利用者数.TabIndex = 45
        Me.lbl全利用者数.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.zBase設定現況.Controls.Add(Me.lbl全利用者数)
        '
        'lbl申請中利用者コメント
        '
        Me.lbl申請中利用者コメント.Location = New System.Drawing.Point(306, 347)
        Me.lbl申請中利用者コメント.Name = "lbl申請中利用者コメント"
        Me.lbl申請中利用者コメント.Size = New System.Drawing.Size(300, 14)
        Me.lbl申請中利用者コメント.TabIndex = 46
        Me.zBase設定現況.Controls.Add(Me.lbl申請中利用者コメント)
        '
        'Label係数_暫定_要介護
        '
        Me.Label係数_暫定_要介護.Location = New System.Drawing.Point(620, 113)
        Me.Label係数_暫定_要介護.Name = "Label係数_暫定_要介護"
        Me.Label係数_暫定_要介護.Size = New System.Drawing.Size(160, 14)
        Me.Label係数_暫定_要介護.TabIndex = 47
        Me.Label係数_暫定_要介護.Text = "暫定（要介護）の係数"
        Me.zBase設定現況.Controls.Add(Me.Label係数_暫定_要介護)
        '
        'lbl係数_暫定_要介護
        '
        Me.lbl係数_暫定_要介護.Location = New System.Drawing.Point(790, 110)
        Me.lbl係数_暫定_要介護.Name = "lbl係数_暫定_要介護"
        Me.lbl係数_暫定_要介護.Size = New System.Drawing.Size(60, 20)
        Me.lbl係数_暫定_要介護.TabIndex = 48
        Me.lbl係数_暫定_要介護.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.zBase設定現況.Controls.Add(Me.lbl係数_暫定_要介護)
        '
        'Label係数_暫定_要支援
        '
        Me.Label係数_暫定_要支援.Location = New System.Drawing.Point(620, 139)
        Me.Label係数_暫定_要支援.Name = "Label係数_暫定_要支援"
        Me.Label係数_暫定_要支援.Size = New System.Drawing.Size(160, 14)
        Me.Label係数_暫定_要支援.TabIndex = 49
        Me.Label係数_暫定_要支援.Text = "暫定（要支援）の係数"
        Me.zBase設定現況.Controls.Add(Me.Label係数_暫定_要支援)
        '
        'lbl係数_暫定_要支援
        '
        Me.lbl係数_暫定_要支援.Location = New System.Drawing.Point(790, 136)
        Me.lbl係数_暫定_要支援.Name = "lbl係数_暫定_要支援"
        Me.lbl係数_暫定_要支援.Size = New System.Drawing.Size(60, 20)
        Me.lbl係数_暫定_要支援.TabIndex = 50
        Me.lbl係数_暫定_要支援.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.zBase設定現況.Controls.Add(Me.lbl係数_暫定_要支援)
        '
        'Label係数_全要支援
        '
        Me.Label係数_全要支援.Location = New System.Drawing.Point(620, 165)
        Me.Label係数_全要支援.Name = "Label係数_全要支援"
        Me.Label係数_全要支援.Size = New System.Drawing.Size(160, 14)
        Me.Label係数_全要支援.TabIndex = 51
        Me.Label係数_全要支援.Text = "要支援の係数"
        Me.zBase設定現況.Controls.Add(Me.Label係数_全要支援)
        '
        'lbl係数_全要支援
        '
        Me.lbl係数_全要支援.Location = New System.Drawing.Point(790, 162)
        Me.lbl係数_全要支援.Name = "lbl係数_全要支援"
        Me.lbl係数_全要支援.Size = New System.Drawing.Size(60, 20)
        Me.lbl係数_全要支援.TabIndex = 52
        Me.lbl係数_全要支援.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.zBase設定現況.Controls.Add(Me.lbl係数_全要支援)
        '
        'Label係数_全要支援2
        '
        Me.Label係数_全要支援2.Location = New System.Drawing.Point(620, 191)
        Me.Label係数_全要支援2.Name = "Label係数_全要支援2"
        Me.Label係数_全要支援2.Size = New System.Drawing.Size(160, 14)
        Me.Label係数_全要支援2.TabIndex = 53
        Me.Label係数_全要支援2.Text = "要支援の係数（合計）"
        Me.zBase設定現況.Controls.Add(Me.Label係数_全要支援2)
        '
        'lbl係数_全要支援2
        '
        Me.lbl係数_全要支援2.Location = New System.Drawing.Point(790, 188)
        Me.lbl係数_全要支援2.Name = "lbl係数_全要支援2"
        Me.lbl係数_全要支援2.Size = New System.Drawing.Size(60, 20)
        Me.lbl係数_全要支援2.TabIndex = 54
        Me.lbl係数_全要支援2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.zBase設定現況.Controls.Add(Me.lbl係数_全要支援2)
        '
        'grpケアマネ進捗状況
        '
        Me.grpケアマネ進捗状況.Location = New System.Drawing.Point(24, 400)
        Me.grpケアマネ進捗状況.Name = "grpケアマネ進捗状況"
        Me.grpケアマネ進捗状況.Size = New System.Drawing.Size(970, 250)
        Me.grpケアマネ進捗状況.TabIndex = 55
        Me.grpケアマネ進捗状況.Text = "【ケアマネ進捗状況】"
        Me.zBase設定現況.Controls.Add(Me.grpケアマネ進捗状況)
        '
        'lblケアマネ_支援事業所名
        '
        Me.lblケアマネ_支援事業所名.Location = New System.Drawing.Point(12, 20)
        Me.lblケアマネ_支援事業所名.Name = "lblケアマネ_支援事業所名"
        Me.lblケアマネ_支援事業所名.Size = New System.Drawing.Size(150, 14)
        Me.lblケアマネ_支援事業所名.TabIndex = 56
        Me.lblケアマネ_支援事業所名.Text = "ケアマネ名"
        Me.grpケアマネ進捗状況.Controls.Add(Me.lblケアマネ_支援事業所名)
        '
        'lbl見出し_確定_暫定_未作成
        '
        Me.lbl見出し_確定_暫定_未作成.Location = New System.Drawing.Point(170, 20)
        Me.lbl見出し_確定_暫定_未作成.Name = "lbl見出し_確定_暫定_未作成"
        Me.lbl見出し_確定_暫定_未作成.Size = New System.Drawing.Size(200, 14)
        Me.lbl見出し_確定_暫定_未作成.TabIndex = 57
        Me.lbl見出し_確定_暫定_未作成.Text = "確定／暫定／未作成"
        Me.grpケアマネ進捗状況.Controls.Add(Me.lbl見出し_確定_暫定_未作成)
        '
        'lblゲージ
        '
        Me.lblゲージ.Location = New System.Drawing.Point(380, 20)
        Me.lblゲージ.Name = "lblゲージ"
        Me.lblゲージ.Size = New System.Drawing.Size(570, 14)
        Me.lblゲージ.TabIndex = 58
        Me.lblゲージ.Text = "0-----1-----2-----3-----4-----5-----6-----7-----8-----9-----100"
        Me.grpケアマネ進捗状況.Controls.Add(Me.lblゲージ)
        '
        'zBase棒グラフ
        '
        Me.zBase棒グラフ.Location = New System.Drawing.Point(12, 40)
        Me.zBase棒グラフ.Name = "zBase棒グラフ"
        Me.zBase棒グラフ.Size = New System.Drawing.Size(940, 0)
        Me.zBase棒グラフ.TabIndex = 59
        Me.grpケアマネ進捗状況.Controls.Add(Me.zBase棒グラフ)
        '
        'zサンプル_ケアマネ行
        '
        Me.zサンプル_ケアマネ行.Location = New System.Drawing.Point(12, 40)
        Me.zサンプル_ケアマネ行.Name = "zサンプル_ケアマネ行"
        Me.zサンプル_ケアマネ行.Size = New System.Drawing.Size(940, 22)
        Me.zサンプル_ケアマネ行.TabIndex = 60
        Me.zサンプル_ケアマネ行.Visible = False
        Me.zサンプル_ケアマネ行.TabStop = False
        Me.grpケアマネ進捗状況.Controls.Add(Me.zサンプル_ケアマネ行)
        '
        'f予定管理_TOP画面
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1014, 664)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "f予定管理_TOP画面"
        Me.Text = "予定管理"
        Me.ResumeLayout(False)

    End Sub
    ''' <summary>
    ''' A 1014x60 stretched header strip at the top; the two page buttons at y 20 lie inside its
    ''' area.
    ''' </summary>
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents btn表示内容_設定現況 As TelmeVik.MyButton
    Friend WithEvents btn表示内容_機能説明 As TelmeVik.MyButton
    ''' <summary>
    ''' DropDownList allows only listed months, with no typing. It is added to the form before the
    ''' page panels, so it and zBase全体進捗率 lie in front of either page.
    ''' </summary>
    Friend WithEvents cmb対象年月 As System.Windows.Forms.ComboBox
    Friend WithEvents zBase全体進捗率 As System.Windows.Forms.Panel
    Friend WithEvents Label全体進捗率 As System.Windows.Forms.Label
    Friend WithEvents pic棒グラフ_全体進捗率 As System.Windows.Forms.PictureBox
    Friend WithEvents lbl全体進捗率 As System.Windows.Forms.Label
    Friend WithEvents Label全体進捗率単位 As System.Windows.Forms.Label
    ''' <summary>
    ''' Both page panels have the same location and size, 1020x667, a little larger than the
    ''' 1014x664 client area. Because it was added first, 設定現況 lies in front unless visibility or
    ''' order is changed.
    ''' </summary>
    Friend WithEvents zBase設定現況 As System.Windows.Forms.Panel
    Friend WithEvents zBase機能説明 As System.Windows.Forms.Panel
    Friend WithEvents pic背景_機能説明 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Sits at nearly the same rectangle as the month combo, which lies in front of it.
    ''' </summary>
    Friend WithEvents lbl表示対象年月 As System.Windows.Forms.Label
    Friend WithEvents My円グラフ1 As TelmeVik.My円グラフ
    Friend WithEvents Label見出し人数 As System.Windows.Forms.Label
    Friend WithEvents Label見出し割合 As System.Windows.Forms.Label
    ''' <summary>
    ''' Legend swatches, one row every 26 px from y 112. 要介護 takes the deeper shade and 要支援 the
    ''' paler one of the same hue: blue for confirmed, orange for provisional, red for not created.
    ''' </summary>
    Friend WithEvents panel色確定_要介護 As System.Windows.Forms.Panel
    Friend WithEvents Label確定_要介護 As System.Windows.Forms.Label
    Friend WithEvents lbl人数確定_要介護 As System.Windows.Forms.Label
    Friend WithEvents lbl割合確定_要介護 As System.Windows.Forms.Label
    Friend WithEvents panel色確定_要支援 As System.Windows.Forms.Panel
    Friend WithEvents Label確定_要支援 As System.Windows.Forms.Label
    Friend WithEvents lbl人数確定_要支援 As System.Windows.Forms.Label
    Friend WithEvents lbl割合確定_要支援 As System.Windows.Forms.Label
    Friend WithEvents panel色暫定_要介護 As System.Windows.Forms.Panel
    Friend WithEvents Label暫定_要介護 As System.Windows.Forms.Label
    Friend WithEvents lbl人数暫定_要介護 As System.Windows.Forms.Label
    Friend WithEvents lbl割合暫定_要介護 As System.Windows.Forms.Label
    Friend WithEvents panel色暫定_要支援 As System.Windows.Forms.Panel
    Friend WithEvents Label暫定_要支援 As System.Windows.Forms.Label
    Friend WithEvents lbl人数暫定_要支援 As System.Windows.Forms.Label
    Friend WithEvents lbl割合暫定_要支援 As System.Windows.Forms.Label
    Friend WithEvents panel色未作成_要介護 As System.Windows.Forms.Panel
    Friend WithEvents Label未作成_要介護 As System.Windows.Forms.Label
    Friend WithEvents lbl人数未作成_要介護 As System.Windows.Forms.Label
    Friend WithEvents lbl割合未作成_要介護 As System.Windows.Forms.Label
    Friend WithEvents panel色未作成_要支援 As System.Windows.Forms.Panel
    Friend WithEvents Label未作成_要支援 As System.Windows.Forms.Label
    Friend WithEvents lbl人数未作成_要支援 As System.Windows.Forms.Label
    Friend WithEvents lbl割合未作成_要支援 As System.Windows.Forms.Label
    Friend WithEvents Label要介護計 As System.Windows.Forms.Label
    Friend WithEvents lbl要介護計 As System.Windows.Forms.Label
    Friend WithEvents Label要支援計 As System.Windows.Forms.Label
    Friend WithEvents lbl要支援計 As System.Windows.Forms.Label
    Friend WithEvents Label全利用者数 As System.Windows.Forms.Label
    Friend WithEvents lbl全利用者数 As System.Windows.Forms.Label
    Friend WithEvents lbl申請中利用者コメント As System.Windows.Forms.Label
    Friend WithEvents Label係数_暫定_要介護 As System.Windows.Forms.Label
    Friend WithEvents lbl係数_暫定_要介護 As System.Windows.Forms.Label
    Friend WithEvents Label係数_暫定_要支援 As System.Windows.Forms.Label
    Friend WithEvents lbl係数_暫定_要支援 As System.Windows.Forms.Label
    Friend WithEvents Label係数_全要支援 As System.Windows.Forms.Label
    Friend WithEvents lbl係数_全要支援 As System.Windows.Forms.Label
    Friend WithEvents Label係数_全要支援2 As System.Windows.Forms.Label
    Friend WithEvents lbl係数_全要支援2 As System.Windows.Forms.Label
    Friend WithEvents grpケアマネ進捗状況 As System.Windows.Forms.GroupBox
    Friend WithEvents lblケアマネ_支援事業所名 As System.Windows.Forms.Label
    Friend WithEvents lbl見出し_確定_暫定_未作成 As System.Windows.Forms.Label
    ''' <summary>
    ''' A text scale from 0 to 100 marked at tens, 570 px wide from x 380 inside the group.
    ''' </summary>
    Friend WithEvents lblゲージ As System.Windows.Forms.Label
    ''' <summary>
    ''' Starts with height 0 at the same spot as the hidden 940x22 sample row, so no bar shows until
    ''' its height is increased.
    ''' </summary>
    Friend WithEvents zBase棒グラフ As System.Windows.Forms.Panel
    Friend WithEvents zサンプル_ケアマネ行 As System.Windows.Forms.PictureBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
