<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AbstractDlg印刷_計画書関連_作成リストあり_サービス計画書系
    Inherits TelmeVik.AbstractDlg印刷_計画書関連_作成リストあり

    'Form は Dispose をオーバーライドしてコンポーネントの一覧をクリーンアップします。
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
        Me.gb利用者同意欄文章 = New System.Windows.Forms.GroupBox
        Me.txt同意欄文章 = New System.Windows.Forms.TextBox
        Me.gb枠外作成年月日 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.date枠外作成年月日 = New MyDate
        Me.gb対象帳票作成日.SuspendLayout()
        Me.gb利用者同意欄文章.SuspendLayout()
        Me.gb枠外作成年月日.SuspendLayout()
        Me.SuspendLayout()
        '
        'gb個人情報保護用印刷
        '
        Me.gb個人情報保護用印刷.Location = New System.Drawing.Point(12, 454)
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(383, 523)
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(283, 523)
        '
        'GroupBox6
        '
        Me.GroupBox6.Location = New System.Drawing.Point(12, 508)
        '
        'gb利用者同意欄文章
        '
        Me.gb利用者同意欄文章.Controls.Add(Me.txt同意欄文章)
        Me.gb利用者同意欄文章.Location = New System.Drawing.Point(12, 343)
        Me.gb利用者同意欄文章.Name = "gb利用者同意欄文章"
        Me.gb利用者同意欄文章.Size = New System.Drawing.Size(492, 48)
        Me.gb利用者同意欄文章.TabIndex = 262
        Me.gb利用者同意欄文章.TabStop = False
        Me.gb利用者同意欄文章.Text = "利用者同意欄の文章"
        '
        'txt同意欄文章
        '
        Me.txt同意欄文章.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt同意欄文章.Location = New System.Drawing.Point(11, 20)
        Me.txt同意欄文章.MaxLength = 36
        Me.txt同意欄文章.Name = "txt同意欄文章"
        Me.txt同意欄文章.Size = New System.Drawing.Size(440, 19)
        Me.txt同意欄文章.TabIndex = 0
        '
        'gb枠外作成年月日
        '
        Me.gb枠外作成年月日.Controls.Add(Me.Label1)
        Me.gb枠外作成年月日.Controls.Add(Me.date枠外作成年月日)
        Me.gb枠外作成年月日.Location = New System.Drawing.Point(12, 397)
        Me.gb枠外作成年月日.Name = "gb枠外作成年月日"
        Me.gb枠外作成年月日.Size = New System.Drawing.Size(254, 44)
        Me.gb枠外作成年月日.TabIndex = 261
        Me.gb枠外作成年月日.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(95, 12)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "枠外作成年月日："
        '
        'date枠外作成年月日
        '
        Me.date枠外作成年月日._MyIsReadOnly = False
        Me.date枠外作成年月日._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.date枠外作成年月日._MyIsボタン表示 = True
        Me.date枠外作成年月日._My日付 = New Date(CType(0, Long))
        Me.date枠外作成年月日.BackColor = System.Drawing.Color.White
        Me.date枠外作成年月日.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.date枠外作成年月日.Location = New System.Drawing.Point(106, 16)
        Me.date枠外作成年月日.Name = "date枠外作成年月日"
        Me.date枠外作成年月日.Size = New System.Drawing.Size(124, 19)
        Me.date枠外作成年月日.TabIndex = 0
        '
        'AbstractDlg印刷_計画書関連_作成リストあり_サービス計画書系
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(512, 558)
        Me.Controls.Add(Me.gb利用者同意欄文章)
        Me.Controls.Add(Me.gb枠外作成年月日)
        Me.Name = "AbstractDlg印刷_計画書関連_作成リストあり_サービス計画書系"
        Me.Controls.SetChildIndex(Me.gb個人情報保護用印刷, 0)
        Me.Controls.SetChildIndex(Me.btnOK, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.GroupBox6, 0)
        Me.Controls.SetChildIndex(Me.gb対象帳票作成日, 0)
        Me.Controls.SetChildIndex(Me.gb枠外作成年月日, 0)
        Me.Controls.SetChildIndex(Me.gb利用者同意欄文章, 0)
        Me.gb対象帳票作成日.ResumeLayout(False)
        Me.gb利用者同意欄文章.ResumeLayout(False)
        Me.gb利用者同意欄文章.PerformLayout()
        Me.gb枠外作成年月日.ResumeLayout(False)
        Me.gb枠外作成年月日.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Protected WithEvents gb利用者同意欄文章 As System.Windows.Forms.GroupBox
    Protected Friend WithEvents txt同意欄文章 As System.Windows.Forms.TextBox
    Protected WithEvents gb枠外作成年月日 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents date枠外作成年月日 As TelmeVik.MyDate

End Class
