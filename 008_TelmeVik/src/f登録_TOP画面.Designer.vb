<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f登録_TOP画面
    Inherits System.Windows.Forms.Form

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.pic背景_機能説明 = New System.Windows.Forms.PictureBox
        CType(Me.pic背景_機能説明, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pic背景_機能説明
        '
        Me.pic背景_機能説明.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pic背景_機能説明.Location = New System.Drawing.Point(0, 0)
        Me.pic背景_機能説明.Name = "pic背景_機能説明"
        Me.pic背景_機能説明.Size = New System.Drawing.Size(1014, 664)
        Me.pic背景_機能説明.TabIndex = 0
        Me.pic背景_機能説明.TabStop = False
        '
        'f登録_TOP画面
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1014, 664)
        Me.Controls.Add(Me.pic背景_機能説明)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "f登録_TOP画面"
        Me.ShowInTaskbar = False
        Me.Text = "f登録_TOP画面"
        CType(Me.pic背景_機能説明, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pic背景_機能説明 As System.Windows.Forms.PictureBox
End Class
