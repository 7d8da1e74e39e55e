<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class dlg短期利用サービス種類選択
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
        Me.radio38_GH = New System.Windows.Forms.RadioButton
        Me.radio27_特定施設 = New System.Windows.Forms.RadioButton
        Me.radio28_地域密着型特定施設 = New System.Windows.Forms.RadioButton
        Me.btnOk = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(15, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(300, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "サービス種類を選択してください。"
        '
        'radio38_GH
        '
        Me.radio38_GH.AutoSize = True
        Me.radio38_GH.Location = New System.Drawing.Point(30, 40)
        Me.radio38_GH.Name = "radio38_GH"
        Me.radio38_GH.Size = New System.Drawing.Size(300, 16)
        Me.radio38_GH.TabIndex = 1
        Me.radio38_GH.Text = "38 認知症対応型共同生活介護（短期利用）"
        '
        'radio27_特定施設
        '
        Me.radio27_特定施設.AutoSize = True
        Me.radio27_特定施設.Location = New System.Drawing.Point(30, 66)
        Me.radio27_特定施設.Name = "radio27_特定施設"
        Me.radio27_特定施設.Size = New System.Drawing.Size(300, 16)
        Me.radio27_特定施設.TabIndex = 2
        Me.radio27_特定施設.Text = "27 特定施設入居者生活介護（短期利用）"
        '
        'radio28_地域密着型特定施設
        '
        Me.radio28_地域密着型特定施設.AutoSize = True
        Me.radio28_地域密着型特定施設.Location = New System.Drawing.Point(30, 92)
        Me.radio28_地域密着型特定施設.Name = "radio28_地域密着型特定施設"
        Me.radio28_地域密着型特定施設.Size = New System.Drawing.Size(300, 16)
        Me.radio28_地域密着型特定施設.TabIndex = 3
        Me.radio28_地域密着型特定施設.Text = "28 地域密着型特定施設入居者生活介護（短期利用）"
        '
        'btnOk
        '
        Me.btnOk.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOk.Location = New System.Drawing.Point(180, 130)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(90, 23)
        Me.btnOk.TabIndex = 4
        Me.btnOk.Text = "OK"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(280, 130)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(90, 23)
        Me.btnCancel.TabIndex = 5
        Me.btnCancel.Text = "キャンセル"
        '
        'dlg短期利用サービス種類選択
        '
        Me.AcceptButton = Me.btnOk
        Me.CancelButton = Me.btnCancel
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(380, 170)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.radio38_GH)
        Me.Controls.Add(Me.radio27_特定施設)
        Me.Controls.Add(Me.radio28_地域密着型特定施設)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.btnCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlg短期利用サービス種類選択"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "短期利用のサービス種類"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents radio38_GH As System.Windows.Forms.RadioButton
    Friend WithEvents radio27_特定施設 As System.Windows.Forms.RadioButton
    Friend WithEvents radio28_地域密着型特定施設 As System.Windows.Forms.RadioButton
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
End Class
