<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AbstractDlg印刷_サービス計画_提供サービス計画書
    Inherits TelmeVik.AbstractDlg印刷_計画書関連_作成リストあり_サービス計画書系

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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
        Me.gb介護予防 = New System.Windows.Forms.GroupBox
        Me.chk介護予防 = New System.Windows.Forms.CheckBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.chk利用者状況 = New System.Windows.Forms.CheckBox
        Me.gb利用者同意欄文章.SuspendLayout()
        Me.gb対象帳票作成日.SuspendLayout()
        Me.gb介護予防.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'gb利用者同意欄文章
        '
        Me.gb利用者同意欄文章.Location = New System.Drawing.Point(12, 314)
        Me.gb利用者同意欄文章.Size = New System.Drawing.Size(343, 48)
        '
        'txt同意欄文章
        '
        Me.txt同意欄文章.Size = New System.Drawing.Size(311, 19)
        '
        'gb枠外作成年月日
        '
        Me.gb枠外作成年月日.Location = New System.Drawing.Point(12, 132)
        '
        'gb対象帳票作成日
        '
        Me.gb対象帳票作成日.Location = New System.Drawing.Point(12, 80)
        Me.gb対象帳票作成日.Size = New System.Drawing.Size(298, 46)
        Me.gb対象帳票作成日.Text = "***"
        '
        'cmb対象帳票作成日
        '
        Me.cmb対象帳票作成日.Size = New System.Drawing.Size(285, 20)
        '
        'gb個人情報保護用印刷
        '
        Me.gb個人情報保護用印刷.Location = New System.Drawing.Point(12, 251)
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(404, 386)
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(304, 386)
        '
        'GroupBox6
        '
        Me.GroupBox6.Location = New System.Drawing.Point(12, 372)
        '
        'gb介護予防
        '
        Me.gb介護予防.Controls.Add(Me.chk介護予防)
        Me.gb介護予防.Location = New System.Drawing.Point(281, 251)
        Me.gb介護予防.Name = "gb介護予防"
        Me.gb介護予防.Size = New System.Drawing.Size(178, 48)
        Me.gb介護予防.TabIndex = 248
        Me.gb介護予防.TabStop = False
        '
        'chk介護予防
        '
        Me.chk介護予防.AutoSize = True
        Me.chk介護予防.Location = New System.Drawing.Point(8, 19)
        Me.chk介護予防.Name = "chk介護予防"
        Me.chk介護予防.Size = New System.Drawing.Size(157, 16)
        Me.chk介護予防.TabIndex = 0
        Me.chk介護予防.Text = "題名に""介護予防""を付ける"
        Me.chk介護予防.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chk利用者状況)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 182)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(492, 52)
        Me.GroupBox1.TabIndex = 249
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "印刷対象"
        '
        'chk利用者状況
        '
        Me.chk利用者状況.AutoSize = True
        Me.chk利用者状況.Location = New System.Drawing.Point(13, 21)
        Me.chk利用者状況.Name = "chk利用者状況"
        Me.chk利用者状況.Size = New System.Drawing.Size(108, 16)
        Me.chk利用者状況.TabIndex = 0
        Me.chk利用者状況.Text = "利用者状況記録"
        Me.chk利用者状況.UseVisualStyleBackColor = True
        '
        'AbstractDlg印刷_サービス計画_提供サービス計画書
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(512, 426)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.gb介護予防)
        Me.Name = "AbstractDlg印刷_サービス計画_提供サービス計画書"
        Me.Controls.SetChildIndex(Me.gb利用者同意欄文章, 0)
        Me.Controls.SetChildIndex(Me.gb対象帳票作成日, 0)
        Me.Controls.SetChildIndex(Me.gb枠外作成年月日, 0)
        Me.Controls.SetChildIndex(Me.GroupBox6, 0)
        Me.Controls.SetChildIndex(Me.btnOK, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.gb個人情報保護用印刷, 0)
        Me.Controls.SetChildIndex(Me.gb介護予防, 0)
        Me.Controls.SetChildIndex(Me.GroupBox1, 0)
        Me.gb利用者同意欄文章.ResumeLayout(False)
        Me.gb利用者同意欄文章.PerformLayout()
        Me.gb対象帳票作成日.ResumeLayout(False)
        Me.gb介護予防.ResumeLayout(False)
        Me.gb介護予防.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents chk介護予防 As System.Windows.Forms.CheckBox
    Protected WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents chk利用者状況 As System.Windows.Forms.CheckBox
    Protected WithEvents gb介護予防 As System.Windows.Forms.GroupBox

End Class
