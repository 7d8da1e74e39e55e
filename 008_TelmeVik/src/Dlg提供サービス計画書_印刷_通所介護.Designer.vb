<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Dlg提供サービス計画書_印刷_通所介護
    Inherits TelmeVik.AbstractDlg印刷_サービス計画_提供サービス計画書

    'Form は Dispose をオーバーライドしてコンポーネントの一覧をクリーンアップします。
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
        Me.chk通所介護計画書 = New System.Windows.Forms.CheckBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.txt交付欄の文章 = New System.Windows.Forms.TextBox
        Me.chk機能訓練計画書 = New System.Windows.Forms.CheckBox
        Me.GroupBox1.SuspendLayout()
        Me.gb利用者同意欄文章.SuspendLayout()
        Me.gb対象帳票作成日.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chk機能訓練計画書)
        Me.GroupBox1.Controls.Add(Me.chk通所介護計画書)
        Me.GroupBox1.Controls.SetChildIndex(Me.chk通所介護計画書, 0)
        Me.GroupBox1.Controls.SetChildIndex(Me.chk機能訓練計画書, 0)
        '
        'gb利用者同意欄文章
        '
        Me.gb利用者同意欄文章.Size = New System.Drawing.Size(366, 40)
        '
        'txt同意欄文章
        '
        Me.txt同意欄文章.Location = New System.Drawing.Point(11, 15)
        Me.txt同意欄文章.MaxLength = 28
        Me.txt同意欄文章.Size = New System.Drawing.Size(343, 19)
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(401, 437)
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(301, 437)
        '
        'GroupBox6
        '
        Me.GroupBox6.Location = New System.Drawing.Point(9, 423)
        '
        'chk通所介護計画書
        '
        Me.chk通所介護計画書.AutoSize = True
        Me.chk通所介護計画書.Location = New System.Drawing.Point(162, 21)
        Me.chk通所介護計画書.Name = "chk通所介護計画書"
        Me.chk通所介護計画書.Size = New System.Drawing.Size(108, 16)
        Me.chk通所介護計画書.TabIndex = 2
        Me.chk通所介護計画書.Text = "通所介護計画書"
        Me.chk通所介護計画書.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.txt交付欄の文章)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 368)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(366, 40)
        Me.GroupBox3.TabIndex = 264
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "交付欄の文章"
        '
        'txt交付欄の文章
        '
        Me.txt交付欄の文章.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt交付欄の文章.Location = New System.Drawing.Point(11, 15)
        Me.txt交付欄の文章.MaxLength = 28
        Me.txt交付欄の文章.Name = "txt交付欄の文章"
        Me.txt交付欄の文章.Size = New System.Drawing.Size(343, 19)
        Me.txt交付欄の文章.TabIndex = 0
        '
        'chk機能訓練計画書
        '
        Me.chk機能訓練計画書.AutoSize = True
        Me.chk機能訓練計画書.Location = New System.Drawing.Point(326, 21)
        Me.chk機能訓練計画書.Name = "chk機能訓練計画書"
        Me.chk機能訓練計画書.Size = New System.Drawing.Size(108, 16)
        Me.chk機能訓練計画書.TabIndex = 3
        Me.chk機能訓練計画書.Text = "機能訓練計画書"
        Me.chk機能訓練計画書.UseVisualStyleBackColor = True
        '
        'Dlg提供サービス計画書_印刷_通所介護
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(512, 482)
        Me.Controls.Add(Me.GroupBox3)
        Me.Name = "Dlg提供サービス計画書_印刷_通所介護"
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.GroupBox6, 0)
        Me.Controls.SetChildIndex(Me.btnOK, 0)
        Me.Controls.SetChildIndex(Me.gb利用者同意欄文章, 0)
        Me.Controls.SetChildIndex(Me.gb対象帳票作成日, 0)
        Me.Controls.SetChildIndex(Me.gb枠外作成年月日, 0)
        Me.Controls.SetChildIndex(Me.gb個人情報保護用印刷, 0)
        Me.Controls.SetChildIndex(Me.gb介護予防, 0)
        Me.Controls.SetChildIndex(Me.GroupBox1, 0)
        Me.Controls.SetChildIndex(Me.GroupBox3, 0)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.gb利用者同意欄文章.ResumeLayout(False)
        Me.gb利用者同意欄文章.PerformLayout()
        Me.gb対象帳票作成日.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents chk通所介護計画書 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents txt交付欄の文章 As System.Windows.Forms.TextBox
    Friend WithEvents chk機能訓練計画書 As System.Windows.Forms.CheckBox

End Class
