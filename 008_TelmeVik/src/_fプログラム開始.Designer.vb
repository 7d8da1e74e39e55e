<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class _fプログラム開始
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
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(_fプログラム開始))
		Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
		Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
		Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
		Me.zBaseタブボタン = New System.Windows.Forms.Panel()
		Me.Panel1 = New System.Windows.Forms.Panel()
		Me.zBaseステータス = New System.Windows.Forms.Panel()
		Me.PictureBox2 = New System.Windows.Forms.PictureBox()
		Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
		Me.PictureBox1 = New System.Windows.Forms.PictureBox()
		Me.MIB_Timer = New System.Windows.Forms.Timer(Me.components)
		Me.zBaseステータス.SuspendLayout()
		CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'Timer1
		'
		Me.Timer1.Interval = 1000
		'
		'OpenFileDialog1
		'
		Me.OpenFileDialog1.FileName = "OpenFileDialog1"
		'
		'zBaseタブボタン
		'
		Me.zBaseタブボタン.Location = New System.Drawing.Point(0, 0)
		Me.zBaseタブボタン.Name = "zBaseタブボタン"
		Me.zBaseタブボタン.Size = New System.Drawing.Size(1021, 40)
		Me.zBaseタブボタン.TabIndex = 21
		Me.zBaseタブボタン.Visible = False
		'
		'Panel1
		'
		Me.Panel1.Dock = System.Windows.Forms.DockStyle.Left
		Me.Panel1.Location = New System.Drawing.Point(0, 0)
		Me.Panel1.Name = "Panel1"
		Me.Panel1.Size = New System.Drawing.Size(10, 719)
		Me.Panel1.TabIndex = 22
		Me.Panel1.Visible = False
		'
		'zBaseステータス
		'
		Me.zBaseステータス.Controls.Add(Me.PictureBox2)
		Me.zBaseステータス.Controls.Add(Me.WebBrowser1)
		Me.zBaseステータス.Controls.Add(Me.PictureBox1)
		Me.zBaseステータス.Location = New System.Drawing.Point(0, 704)
		Me.zBaseステータス.Name = "zBaseステータス"
		Me.zBaseステータス.Size = New System.Drawing.Size(1021, 19)
		Me.zBaseステータス.TabIndex = 26
		Me.zBaseステータス.Visible = False
		'
		'PictureBox2
		'
		Me.PictureBox2.BackColor = System.Drawing.Color.White
		Me.PictureBox2.Location = New System.Drawing.Point(2, 1)
		Me.PictureBox2.Name = "PictureBox2"
		Me.PictureBox2.Size = New System.Drawing.Size(1017, 1)
		Me.PictureBox2.TabIndex = 26
		Me.PictureBox2.TabStop = False
		'
		'WebBrowser1
		'
		Me.WebBrowser1.Location = New System.Drawing.Point(0, 2)
		Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
		Me.WebBrowser1.Name = "WebBrowser1"
		Me.WebBrowser1.ScrollBarsEnabled = False
		Me.WebBrowser1.Size = New System.Drawing.Size(1037, 20)
		Me.WebBrowser1.TabIndex = 24
		'
		'PictureBox1
		'
		Me.PictureBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer))
		Me.PictureBox1.Location = New System.Drawing.Point(2, 0)
		Me.PictureBox1.Name = "PictureBox1"
		Me.PictureBox1.Size = New System.Drawing.Size(1017, 1)
		Me.PictureBox1.TabIndex = 25
		Me.PictureBox1.TabStop = False
		'
		'MIB_Timer
		'
		Me.MIB_Timer.Interval = 3000
		'
		'_fプログラム開始
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
		Me.ClientSize = New System.Drawing.Size(1021, 719)
		Me.Controls.Add(Me.zBaseステータス)
		Me.Controls.Add(Me.zBaseタブボタン)
		Me.Controls.Add(Me.Panel1)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.MaximizeBox = False
		Me.Name = "_fプログラム開始"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "TelmeVik"
		Me.zBaseステータス.ResumeLayout(False)
		CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents Timer1 As System.Windows.Forms.Timer
	Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
	Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
	Friend WithEvents zBaseタブボタン As System.Windows.Forms.Panel
	Friend WithEvents Panel1 As System.Windows.Forms.Panel
	Friend WithEvents zBaseステータス As System.Windows.Forms.Panel
	Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
	Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
	Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
	Friend WithEvents MIB_Timer As System.Windows.Forms.Timer
End Class
