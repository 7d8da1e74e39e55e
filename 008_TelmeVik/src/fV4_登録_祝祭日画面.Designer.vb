<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fV4_登録_祝祭日画面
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
        Me.My登録情報_その他情報PageButton1 = New TelmeVik.My登録情報_その他情報PageButton
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.lbl登録件数 = New System.Windows.Forms.Label
        Me.lst祝祭日 = New TelmeVik.MyGradSelectList
        Me.Label1 = New System.Windows.Forms.Label
        Me.date年月日 = New TelmeVik.MyDate
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtコメント = New System.Windows.Forms.TextBox
        Me.btn新規作成 = New System.Windows.Forms.Button
        Me.btn保存 = New System.Windows.Forms.Button
        Me.btn削除 = New System.Windows.Forms.Button
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.SuspendLayout()
        '
        'My登録情報_その他情報PageButton1
        '
        Me.My登録情報_その他情報PageButton1.BackColor = System.Drawing.Color.White
        Me.My登録情報_その他情報PageButton1.Location = New System.Drawing.Point(34, 48)
        Me.My登録情報_その他情報PageButton1.Name = "My登録情報_その他情報PageButton1"
        Me.My登録情報_その他情報PageButton1.Size = New System.Drawing.Size(875, 42)
        Me.My登録情報_その他情報PageButton1.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.AutoSize = False
        Me.Label3.Text = "祝祭日"
        Me.Label3.Location = New System.Drawing.Point(40, 100)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(200, 16)
        Me.Label3.TabIndex = 1
        '
        'Label9
        '
        Me.Label9.AutoSize = False
        Me.Label9.Text = "登録件数"
        Me.Label9.Location = New System.Drawing.Point(40, 124)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(60, 12)
        Me.Label9.TabIndex = 2
        '
        'lbl登録件数
        '
        Me.lbl登録件数.AutoSize = False
        Me.lbl登録件数.Text = "0件"
        Me.lbl登録件数.Location = New System.Drawing.Point(100, 124)
        Me.lbl登録件数.Name = "lbl登録件数"
        Me.lbl登録件数.Size = New System.Drawing.Size(60, 12)
        Me.lbl登録件数.TabIndex = 3
        '
        'lst祝祭日
        '
        Me.lst祝祭日.Location = New System.Drawing.Point(40, 142)
        Me.lst祝祭日.Name = "lst祝祭日"
        Me.lst祝祭日.Size = New System.Drawing.Size(480, 480)
        Me.lst祝祭日.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.AutoSize = False
        Me.Label1.Text = "年月日"
        Me.Label1.Location = New System.Drawing.Point(560, 150)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 12)
        Me.Label1.TabIndex = 5
        '
        'date年月日
        '
        Me.date年月日.Tag = "年月日,datetime"
        Me.date年月日.Location = New System.Drawing.Point(640, 146)
        Me.date年月日.Name = "date年月日"
        Me.date年月日.Size = New System.Drawing.Size(126, 19)
        Me.date年月日.TabIndex = 6
        '
        'Label2
        '
        Me.Label2.AutoSize = False
        Me.Label2.Text = "名称"
        Me.Label2.Location = New System.Drawing.Point(560, 182)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 12)
        Me.Label2.TabIndex = 7
        '
        'txtコメント
        '
        Me.txtコメント.Tag = "コメント,varchar"
        Me.txtコメント.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.txtコメント.Location = New System.Drawing.Point(640, 178)
        Me.txtコメント.Name = "txtコメント"
        Me.txtコメント.Size = New System.Drawing.Size(300, 19)
        Me.txtコメント.TabIndex = 8
        '
        'btn新規作成
        '
        Me.btn新規作成.Text = "新規"
        Me.btn新規作成.UseVisualStyleBackColor = True
        Me.btn新規作成.Tag = "新規"
        Me.btn新規作成.Location = New System.Drawing.Point(640, 220)
        Me.btn新規作成.Name = "btn新規作成"
        Me.btn新規作成.Size = New System.Drawing.Size(74, 22)
        Me.btn新規作成.TabIndex = 9
        '
        'btn保存
        '
        Me.btn保存.Text = "保存"
        Me.btn保存.UseVisualStyleBackColor = True
        Me.btn保存.Tag = "保存"
        Me.btn保存.Location = New System.Drawing.Point(720, 220)
        Me.btn保存.Name = "btn保存"
        Me.btn保存.Size = New System.Drawing.Size(74, 22)
        Me.btn保存.TabIndex = 10
        '
        'btn削除
        '
        Me.btn削除.Text = "削除"
        Me.btn削除.UseVisualStyleBackColor = True
        Me.btn削除.Tag = "削除"
        Me.btn削除.Location = New System.Drawing.Point(800, 220)
        Me.btn削除.Name = "btn削除"
        Me.btn削除.Size = New System.Drawing.Size(74, 22)
        Me.btn削除.TabIndex = 11
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(1014, 664)
        Me.PictureBox1.TabIndex = 12
        '
        'fV4_登録_祝祭日画面
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1014, 664)
        Me.Controls.Add(Me.btn削除)
        Me.Controls.Add(Me.btn保存)
        Me.Controls.Add(Me.btn新規作成)
        Me.Controls.Add(Me.txtコメント)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.date年月日)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lst祝祭日)
        Me.Controls.Add(Me.lbl登録件数)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.My登録情報_その他情報PageButton1)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "fV4_登録_祝祭日画面"
        Me.ShowInTaskbar = False
        Me.Text = "fV4_登録_祝祭日画面"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents My登録情報_その他情報PageButton1 As TelmeVik.My登録情報_その他情報PageButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents lbl登録件数 As System.Windows.Forms.Label
    Friend WithEvents lst祝祭日 As TelmeVik.MyGradSelectList
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents date年月日 As TelmeVik.MyDate
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtコメント As System.Windows.Forms.TextBox
    Friend WithEvents btn新規作成 As System.Windows.Forms.Button
    Friend WithEvents btn保存 As System.Windows.Forms.Button
    Friend WithEvents btn削除 As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
End Class
