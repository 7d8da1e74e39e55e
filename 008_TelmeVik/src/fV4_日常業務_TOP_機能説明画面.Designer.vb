<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fV4_日常業務_TOP_機能説明画面
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.zBase機能ボタン = New System.Windows.Forms.Panel()
        Me.btn表示内容_連絡メール = New TelmeVik.MyButton()
        Me.btn表示内容_機能説明 = New TelmeVik.MyButton()
        Me.zBase機能説明 = New System.Windows.Forms.Panel()
        Me.pic背景_機能説明 = New System.Windows.Forms.PictureBox()
        Me.zBase機能ボタン.SuspendLayout()
        Me.zBase機能説明.SuspendLayout()
        Me.SuspendLayout()
        '
        'zBase機能ボタン
        '
        Me.Controls.Add(Me.zBase機能ボタン)
        Me.zBase機能ボタン.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.zBase機能ボタン.Location = New System.Drawing.Point(0, 26)
        Me.zBase機能ボタン.Name = "zBase機能ボタン"
        Me.zBase機能ボタン.Size = New System.Drawing.Size(250, 30)
        '
        'btn表示内容_連絡メール
        '
        Me.zBase機能ボタン.Controls.Add(Me.btn表示内容_連絡メール)
        Me.btn表示内容_連絡メール.Location = New System.Drawing.Point(10, 0)
        Me.btn表示内容_連絡メール.Name = "btn表示内容_連絡メール"
        Me.btn表示内容_連絡メール.Size = New System.Drawing.Size(110, 24)
        Me.btn表示内容_連絡メール._My文字列 = "連絡メール"
        '
        'btn表示内容_機能説明
        '
        Me.zBase機能ボタン.Controls.Add(Me.btn表示内容_機能説明)
        Me.btn表示内容_機能説明.Location = New System.Drawing.Point(125, 0)
        Me.btn表示内容_機能説明.Name = "btn表示内容_機能説明"
        Me.btn表示内容_機能説明.Size = New System.Drawing.Size(110, 24)
        Me.btn表示内容_機能説明._My文字列 = "機能説明"
        '
        'zBase機能説明
        '
        Me.Controls.Add(Me.zBase機能説明)
        Me.zBase機能説明.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.zBase機能説明.Location = New System.Drawing.Point(0, 0)
        Me.zBase機能説明.Name = "zBase機能説明"
        Me.zBase機能説明.Size = New System.Drawing.Size(1014, 664)
        '
        'pic背景_機能説明
        '
        Me.zBase機能説明.Controls.Add(Me.pic背景_機能説明)
        Me.pic背景_機能説明.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.pic背景_機能説明.Location = New System.Drawing.Point(10, 70)
        Me.pic背景_機能説明.Name = "pic背景_機能説明"
        Me.pic背景_機能説明.Size = New System.Drawing.Size(990, 580)
        Me.zBase機能ボタン.ResumeLayout(False)
        Me.zBase機能説明.ResumeLayout(False)
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1014, 664)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "fV4_日常業務_TOP_機能説明画面"
        Me.Text = "fV4_日常業務_TOP_機能説明画面"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents zBase機能ボタン As System.Windows.Forms.Panel
    Friend WithEvents btn表示内容_連絡メール As TelmeVik.MyButton
    Friend WithEvents btn表示内容_機能説明 As TelmeVik.MyButton
    Friend WithEvents zBase機能説明 As System.Windows.Forms.Panel
    Friend WithEvents pic背景_機能説明 As System.Windows.Forms.PictureBox
End Class
