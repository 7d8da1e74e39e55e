<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Dlg印刷_居宅療養管理指導計画書_薬剤師
    Inherits AbstractDlg印刷_居宅療養管理指導計画書

    'Form オーバーライドにより、コンポーネントの一覧をクリーンアップします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.chk指導報告書 = New System.Windows.Forms.CheckBox
        Me.chk訪問記録簿 = New System.Windows.Forms.CheckBox
        Me.chk指導計画書 = New System.Windows.Forms.CheckBox
        Me.chk指導記録簿 = New System.Windows.Forms.CheckBox
        Me.chk提供書 = New System.Windows.Forms.CheckBox
        Me.chk提供書到着 = New System.Windows.Forms.CheckBox
        Me.chkすべての利用者 = New System.Windows.Forms.CheckBox
        Me.GroupBox1.SuspendLayout()
        Me.gb利用者同意欄文章.SuspendLayout()
        Me.gb対象帳票作成日.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chk指導報告書)
        Me.GroupBox1.Controls.Add(Me.chk訪問記録簿)
        Me.GroupBox1.Controls.Add(Me.chk指導計画書)
        Me.GroupBox1.Controls.Add(Me.chk指導記録簿)
        Me.GroupBox1.Controls.Add(Me.chk提供書)
        Me.GroupBox1.Controls.Add(Me.chk提供書到着)
        '
        'gb利用者同意欄文章
        '
        Me.gb利用者同意欄文章.Size = New System.Drawing.Size(391, 48)
        '
        'txt同意欄文章
        '
        Me.txt同意欄文章.MaxLength = 26
        Me.txt同意欄文章.Size = New System.Drawing.Size(368, 19)
        '
        'chk指導報告書
        '
        Me.chk指導報告書.AutoSize = True
        Me.chk指導報告書.Location = New System.Drawing.Point(141, 95)
        Me.chk指導報告書.Name = "chk指導報告書"
        Me.chk指導報告書.Size = New System.Drawing.Size(84, 16)
        Me.chk指導報告書.TabIndex = 11
        Me.chk指導報告書.Text = "指導報告書"
        Me.chk指導報告書.UseVisualStyleBackColor = True
        '
        'chk訪問記録簿
        '
        Me.chk訪問記録簿.AutoSize = True
        Me.chk訪問記録簿.Location = New System.Drawing.Point(11, 95)
        Me.chk訪問記録簿.Name = "chk訪問記録簿"
        Me.chk訪問記録簿.Size = New System.Drawing.Size(84, 16)
        Me.chk訪問記録簿.TabIndex = 10
        Me.chk訪問記録簿.Text = "訪問記録簿"
        Me.chk訪問記録簿.UseVisualStyleBackColor = True
        '
        'chk指導計画書
        '
        Me.chk指導計画書.AutoSize = True
        Me.chk指導計画書.Location = New System.Drawing.Point(245, 63)
        Me.chk指導計画書.Name = "chk指導計画書"
        Me.chk指導計画書.Size = New System.Drawing.Size(84, 16)
        Me.chk指導計画書.TabIndex = 9
        Me.chk指導計画書.Text = "指導計画書"
        Me.chk指導計画書.UseVisualStyleBackColor = True
        '
        'chk指導記録簿
        '
        Me.chk指導記録簿.AutoSize = True
        Me.chk指導記録簿.Location = New System.Drawing.Point(141, 63)
        Me.chk指導記録簿.Name = "chk指導記録簿"
        Me.chk指導記録簿.Size = New System.Drawing.Size(84, 16)
        Me.chk指導記録簿.TabIndex = 8
        Me.chk指導記録簿.Text = "指導記録簿"
        Me.chk指導記録簿.UseVisualStyleBackColor = True
        '
        'chk提供書
        '
        Me.chk提供書.AutoSize = True
        Me.chk提供書.Location = New System.Drawing.Point(11, 63)
        Me.chk提供書.Name = "chk提供書"
        Me.chk提供書.Size = New System.Drawing.Size(108, 16)
        Me.chk提供書.TabIndex = 7
        Me.chk提供書.Text = "診療情報提供書"
        Me.chk提供書.UseVisualStyleBackColor = True
        '
        'chk提供書到着
        '
        Me.chk提供書到着.AutoSize = True
        Me.chk提供書到着.Location = New System.Drawing.Point(11, 23)
        Me.chk提供書到着.Name = "chk提供書到着"
        Me.chk提供書到着.Size = New System.Drawing.Size(269, 16)
        Me.chk提供書到着.TabIndex = 6
        Me.chk提供書到着.Text = "基本情報で「指示有」にチェックしているものだけ印刷"
        Me.chk提供書到着.UseVisualStyleBackColor = True
        '
        'chkすべての利用者
        '
        Me.chkすべての利用者.AutoSize = True
        Me.chkすべての利用者.Location = New System.Drawing.Point(384, 37)
        Me.chkすべての利用者.Name = "chkすべての利用者"
        Me.chkすべての利用者.Size = New System.Drawing.Size(99, 16)
        Me.chkすべての利用者.TabIndex = 12
        Me.chkすべての利用者.Text = "すべての利用者"
        Me.chkすべての利用者.UseVisualStyleBackColor = True
        '
        'Dlg印刷_居宅療養管理指導計画書_薬剤師
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(512, 558)
        Me.Controls.Add(Me.chkすべての利用者)
        Me.Name = "Dlg印刷_居宅療養管理指導計画書_薬剤師"
        Me.Controls.SetChildIndex(Me.chkすべての利用者, 0)
        Me.Controls.SetChildIndex(Me.gb対象帳票作成日, 0)
        Me.Controls.SetChildIndex(Me.gb枠外作成年月日, 0)
        Me.Controls.SetChildIndex(Me.GroupBox6, 0)
        Me.Controls.SetChildIndex(Me.btnOK, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.gb個人情報保護用印刷, 0)
        Me.Controls.SetChildIndex(Me.gb利用者同意欄文章, 0)
        Me.Controls.SetChildIndex(Me.chk控印刷, 0)
        Me.Controls.SetChildIndex(Me.GroupBox1, 0)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.gb利用者同意欄文章.ResumeLayout(False)
        Me.gb利用者同意欄文章.PerformLayout()
        Me.gb対象帳票作成日.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents chk指導報告書 As System.Windows.Forms.CheckBox
    Friend WithEvents chk訪問記録簿 As System.Windows.Forms.CheckBox
    Friend WithEvents chk指導計画書 As System.Windows.Forms.CheckBox
    Friend WithEvents chk指導記録簿 As System.Windows.Forms.CheckBox
    Friend WithEvents chk提供書 As System.Windows.Forms.CheckBox
    Friend WithEvents chk提供書到着 As System.Windows.Forms.CheckBox
    Friend WithEvents chkすべての利用者 As System.Windows.Forms.CheckBox
End Class
