<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Dlg印刷_日常業務_ケア記録
    Inherits TelmeVik.AbstractDlg印刷_日常業務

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

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.txtタイトル = New System.Windows.Forms.TextBox
        Me.txt日付 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Location = New System.Drawing.Point(12, 2)
        Me.GroupBox1.Size = New System.Drawing.Size(360, 46)
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(278, 114)
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(178, 114)
        '
        'GroupBox6
        '
        Me.GroupBox6.Location = New System.Drawing.Point(12, 96)
        '
        'txtタイトル
        '
        Me.txtタイトル.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtタイトル.Location = New System.Drawing.Point(190, 50)
        Me.txtタイトル.MaxLength = 11
        Me.txtタイトル.Name = "txtタイトル"
        Me.txtタイトル.Size = New System.Drawing.Size(157, 19)
        Me.txtタイトル.TabIndex = 259
        '
        'txt日付
        '
        Me.txt日付.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt日付.Location = New System.Drawing.Point(190, 72)
        Me.txt日付.MaxLength = 10
        Me.txt日付.Name = "txt日付"
        Me.txt日付.Size = New System.Drawing.Size(138, 19)
        Me.txt日付.TabIndex = 260
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(16, 53)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(74, 12)
        Me.Label1.TabIndex = 261
        Me.Label1.Text = "帳票のタイトル"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(16, 75)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(156, 12)
        Me.Label2.TabIndex = 262
        Me.Label2.Text = "帳票の「記録日時」列のタイトル"
        '
        'Dlg印刷_日常業務_ケア記録
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(386, 144)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txt日付)
        Me.Controls.Add(Me.txtタイトル)
        Me.Name = "Dlg印刷_日常業務_ケア記録"
        Me.Controls.SetChildIndex(Me.btnOK, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.GroupBox1, 0)
        Me.Controls.SetChildIndex(Me.GroupBox6, 0)
        Me.Controls.SetChildIndex(Me.txtタイトル, 0)
        Me.Controls.SetChildIndex(Me.txt日付, 0)
        Me.Controls.SetChildIndex(Me.Label1, 0)
        Me.Controls.SetChildIndex(Me.Label2, 0)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtタイトル As System.Windows.Forms.TextBox
    Friend WithEvents txt日付 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
