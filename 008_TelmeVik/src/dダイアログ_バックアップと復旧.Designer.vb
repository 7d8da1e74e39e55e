<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class dダイアログ_バックアップと復旧
	Inherits System.Windows.Forms.Form

	'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing Then
			If Not (components Is Nothing) Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(disposing)
	End Sub

	'Windows フォーム デザイナで必要です。
	Private components As System.ComponentModel.IContainer

	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。  
	'コード エディタを使って変更しないでください。
	Friend WithEvents Panel1 As System.Windows.Forms.Panel
	Public WithEvents lblMsg As System.Windows.Forms.Label
	Public WithEvents pbar進行状況 As System.Windows.Forms.ProgressBar
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.Panel1 = New System.Windows.Forms.Panel
		Me.lblMsg = New System.Windows.Forms.Label
		Me.pbar進行状況 = New System.Windows.Forms.ProgressBar
		Me.Panel1.SuspendLayout()
		Me.SuspendLayout()
		'
		'Panel1
		'
		Me.Panel1.BackColor = System.Drawing.Color.White
		Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Panel1.Controls.Add(Me.lblMsg)
		Me.Panel1.Location = New System.Drawing.Point(28, 25)
		Me.Panel1.Name = "Panel1"
		Me.Panel1.Size = New System.Drawing.Size(630, 18)
		Me.Panel1.TabIndex = 0
		'
		'lblMsg
		'
		Me.lblMsg.AutoSize = True
		Me.lblMsg.Dock = System.Windows.Forms.DockStyle.Bottom
		Me.lblMsg.Location = New System.Drawing.Point(0, 2)
		Me.lblMsg.Name = "lblMsg"
		Me.lblMsg.Size = New System.Drawing.Size(38, 12)
		Me.lblMsg.TabIndex = 0
		Me.lblMsg.Text = "Label1"
		'
		'pbar進行状況
		'
		Me.pbar進行状況.Location = New System.Drawing.Point(28, 49)
		Me.pbar進行状況.Name = "pbar進行状況"
		Me.pbar進行状況.Size = New System.Drawing.Size(630, 15)
		Me.pbar進行状況.TabIndex = 1
		'
		'dダイアログ_バックアップと復旧
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(682, 84)
		Me.ControlBox = False
		Me.Controls.Add(Me.pbar進行状況)
		Me.Controls.Add(Me.Panel1)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "dダイアログ_バックアップと復旧"
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "バックアップ・復旧"
		Me.Panel1.ResumeLayout(False)
		Me.Panel1.PerformLayout()
		Me.ResumeLayout(False)

	End Sub

End Class
