<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class dlgプランの確定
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
        Me.radio確定_変更があるスケジュールのみ更新 = New System.Windows.Forms.RadioButton
        Me.radio確定_実績は変更せず = New System.Windows.Forms.RadioButton
        Me.radio確定_再作成 = New System.Windows.Forms.RadioButton
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.btnOk = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'radio確定_変更があるスケジュールのみ更新
        '
        Me.radio確定_変更があるスケジュールのみ更新.AutoSize = True
        Me.radio確定_変更があるスケジュールのみ更新.Enabled = False
        Me.radio確定_変更があるスケジュールのみ更新.Location = New System.Drawing.Point(23, 19)
        Me.radio確定_変更があるスケジュールのみ更新.Name = "radio確定_変更があるスケジュールのみ更新"
        Me.radio確定_変更があるスケジュールのみ更新.Size = New System.Drawing.Size(300, 16)
        Me.radio確定_変更があるスケジュールのみ更新.TabIndex = 0
        Me.radio確定_変更があるスケジュールのみ更新.Text = "内容が変更されたスケジュールのみ実績を更新する"
        Me.radio確定_変更があるスケジュールのみ更新.UseVisualStyleBackColor = True
        '
        'radio確定_実績は変更せず
        '
        Me.radio確定_実績は変更せず.AutoSize = True
        Me.radio確定_実績は変更せず.Location = New System.Drawing.Point(23, 45)
        Me.radio確定_実績は変更せず.Name = "radio確定_実績は変更せず"
        Me.radio確定_実績は変更せず.Size = New System.Drawing.Size(300, 16)
        Me.radio確定_実績は変更せず.TabIndex = 1
        Me.radio確定_実績は変更せず.Text = "実績は変更せず、確定のみ行う"
        Me.radio確定_実績は変更せず.UseVisualStyleBackColor = True
        '
        'radio確定_再作成
        '
        Me.radio確定_再作成.AutoSize = True
        Me.radio確定_再作成.Location = New System.Drawing.Point(23, 71)
        Me.radio確定_再作成.Name = "radio確定_再作成"
        Me.radio確定_再作成.Size = New System.Drawing.Size(300, 16)
        Me.radio確定_再作成.TabIndex = 2
        Me.radio確定_再作成.Text = "プランから実績を再作成する"
        Me.radio確定_再作成.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(23, 105)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(300, 16)
        Me.CheckBox1.TabIndex = 3
        Me.CheckBox1.Text = "確定した月をロックする（実績の上書きを禁止）"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'btnOk
        '
        Me.btnOk.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOk.Location = New System.Drawing.Point(147, 140)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(90, 23)
        Me.btnOk.TabIndex = 4
        Me.btnOk.Text = "確定"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(243, 140)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(90, 23)
        Me.btnCancel.TabIndex = 5
        Me.btnCancel.Text = "キャンセル"
        '
        'dlgプランの確定
        '
        Me.AcceptButton = Me.btnOk
        Me.CancelButton = Me.btnCancel
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(350, 180)
        Me.Controls.Add(Me.radio確定_変更があるスケジュールのみ更新)
        Me.Controls.Add(Me.radio確定_実績は変更せず)
        Me.Controls.Add(Me.radio確定_再作成)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.btnCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgプランの確定"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "プランの確定"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents radio確定_変更があるスケジュールのみ更新 As System.Windows.Forms.RadioButton
    Friend WithEvents radio確定_実績は変更せず As System.Windows.Forms.RadioButton
    Friend WithEvents radio確定_再作成 As System.Windows.Forms.RadioButton
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
End Class
