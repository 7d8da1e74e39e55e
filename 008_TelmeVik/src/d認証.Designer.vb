<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class d認証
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
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtNum事業所番号 = New MyNumeric
        Me.txt認証番号 = New System.Windows.Forms.TextBox
        Me.OK_Button = New System.Windows.Forms.Button
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.btn体験版試用 = New System.Windows.Forms.Button
        Me.SuspendLayout()
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(20, 24)
        Me.Label1.Text = "事業所番号"
        Me.txtNum事業所番号.Location = New System.Drawing.Point(110, 20)
        Me.txtNum事業所番号.Size = New System.Drawing.Size(120, 19)
        Me.txtNum事業所番号.TabIndex = 0
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(20, 56)
        Me.Label2.Text = "認証番号"
        Me.txt認証番号.Location = New System.Drawing.Point(110, 52)
        Me.txt認証番号.Size = New System.Drawing.Size(240, 19)
        Me.txt認証番号.TabIndex = 1
        Me.btn体験版試用.Location = New System.Drawing.Point(20, 96)
        Me.btn体験版試用.Size = New System.Drawing.Size(110, 23)
        Me.btn体験版試用.TabIndex = 4
        Me.btn体験版試用.Text = "体験版として試用"
        Me.OK_Button.Location = New System.Drawing.Point(200, 96)
        Me.OK_Button.Size = New System.Drawing.Size(70, 23)
        Me.OK_Button.TabIndex = 2
        Me.OK_Button.Text = "OK"
        Me.Cancel_Button.Location = New System.Drawing.Point(280, 96)
        Me.Cancel_Button.Size = New System.Drawing.Size(70, 23)
        Me.Cancel_Button.TabIndex = 3
        Me.Cancel_Button.Text = "キャンセル"
        Me.AcceptButton = Me.OK_Button
        Me.CancelButton = Me.Cancel_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(372, 136)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label1, Me.txtNum事業所番号, Me.Label2, Me.txt認証番号, Me.btn体験版試用, Me.OK_Button, Me.Cancel_Button})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "d認証"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "認証"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtNum事業所番号 As MyNumeric
    Friend WithEvents txt認証番号 As System.Windows.Forms.TextBox
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents btn体験版試用 As System.Windows.Forms.Button
End Class
