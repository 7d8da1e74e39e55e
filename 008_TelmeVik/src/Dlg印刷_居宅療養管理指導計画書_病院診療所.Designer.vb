<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Dlg印刷_居宅療養管理指導計画書_病院診療所
    Inherits AbstractDlg印刷_居宅療養管理指導計画書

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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.chk日常生活自立度説明書 = New System.Windows.Forms.CheckBox()
        Me.chk診療情報提供書 = New System.Windows.Forms.CheckBox()
        Me.chk在宅医療計画書 = New System.Windows.Forms.CheckBox()
        Me.GroupBox1.SuspendLayout()
        Me.gb利用者同意欄文章.SuspendLayout()
        Me.gb対象帳票作成日.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chk日常生活自立度説明書)
        Me.GroupBox1.Controls.Add(Me.chk診療情報提供書)
        Me.GroupBox1.Controls.Add(Me.chk在宅医療計画書)
        '
        'gb利用者同意欄文章
        '
        Me.gb利用者同意欄文章.Size = New System.Drawing.Size(601, 48)
        '
        'txt同意欄文章
        '
        Me.txt同意欄文章.MaxLength = 47
        Me.txt同意欄文章.Size = New System.Drawing.Size(578, 19)
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(510, 523)
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(410, 523)
        '
        'chk日常生活自立度説明書
        '
        Me.chk日常生活自立度説明書.AutoSize = True
        Me.chk日常生活自立度説明書.Location = New System.Drawing.Point(18, 23)
        Me.chk日常生活自立度説明書.Name = "chk日常生活自立度説明書"
        Me.chk日常生活自立度説明書.Size = New System.Drawing.Size(154, 16)
        Me.chk日常生活自立度説明書.TabIndex = 8
        Me.chk日常生活自立度説明書.Text = "日常生活自立度の説明書"
        Me.chk日常生活自立度説明書.UseVisualStyleBackColor = True
        '
        'chk診療情報提供書
        '
        Me.chk診療情報提供書.AutoSize = True
        Me.chk診療情報提供書.Location = New System.Drawing.Point(17, 95)
        Me.chk診療情報提供書.Name = "chk診療情報提供書"
        Me.chk診療情報提供書.Size = New System.Drawing.Size(202, 16)
        Me.chk診療情報提供書.TabIndex = 7
        Me.chk診療情報提供書.Text = "診療情報提供書（支援事業所向け）"
        Me.chk診療情報提供書.UseVisualStyleBackColor = True
        '
        'chk在宅医療計画書
        '
        Me.chk在宅医療計画書.AutoSize = True
        Me.chk在宅医療計画書.Location = New System.Drawing.Point(17, 59)
        Me.chk在宅医療計画書.Name = "chk在宅医療計画書"
        Me.chk在宅医療計画書.Size = New System.Drawing.Size(204, 16)
        Me.chk在宅医療計画書.TabIndex = 6
        Me.chk在宅医療計画書.Text = "在宅医療計画書（訪問診療同意書）"
        Me.chk在宅医療計画書.UseVisualStyleBackColor = True
        '
        'Dlg印刷_居宅療養管理指導計画書_病院診療所
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(616, 558)
        Me.Name = "Dlg印刷_居宅療養管理指導計画書_病院診療所"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.gb利用者同意欄文章.ResumeLayout(False)
        Me.gb利用者同意欄文章.PerformLayout()
        Me.gb対象帳票作成日.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents chk日常生活自立度説明書 As System.Windows.Forms.CheckBox
    Friend WithEvents chk診療情報提供書 As System.Windows.Forms.CheckBox
    Friend WithEvents chk在宅医療計画書 As System.Windows.Forms.CheckBox
End Class
