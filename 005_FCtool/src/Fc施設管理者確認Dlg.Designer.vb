<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Fc施設管理者確認Dlg
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Fc施設管理者確認Dlg))
        Me.Btnリセット承認 = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Txtパスワード = New System.Windows.Forms.TextBox()
        Me.TxtユーザID = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.chkパスワード表示 = New System.Windows.Forms.CheckBox()
        Me.GroupBox1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Btnリセット承認
        '
        Me.Btnリセット承認.Location = New System.Drawing.Point(148, 186)
        Me.Btnリセット承認.Name = "Btnリセット承認"
        Me.Btnリセット承認.Size = New System.Drawing.Size(75, 23)
        Me.Btnリセット承認.TabIndex = 3
        Me.Btnリセット承認.Text = "リセット承認"
        Me.Btnリセット承認.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chkパスワード表示)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Txtパスワード)
        Me.GroupBox1.Controls.Add(Me.TxtユーザID)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 108)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(345, 74)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "施設管理者"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(7, 46)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(58, 12)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "パスワード："
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(7, 21)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(52, 12)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "ユーザID："
        '
        'Txtパスワード
        '
        Me.Txtパスワード.Location = New System.Drawing.Point(70, 43)
        Me.Txtパスワード.Name = "Txtパスワード"
        Me.Txtパスワード.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.Txtパスワード.Size = New System.Drawing.Size(100, 19)
        Me.Txtパスワード.TabIndex = 1
        '
        'TxtユーザID
        '
        Me.TxtユーザID.Location = New System.Drawing.Point(70, 18)
        Me.TxtユーザID.Name = "TxtユーザID"
        Me.TxtユーザID.Size = New System.Drawing.Size(100, 19)
        Me.TxtユーザID.TabIndex = 0
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(4, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(32, 12)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "ます。"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Location = New System.Drawing.Point(12, 12)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(1)
        Me.Panel1.Size = New System.Drawing.Size(345, 90)
        Me.Panel1.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(4, 1)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(319, 12)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "「リセット」を行うとファーストケア側に未登録の情報は無くなってしまい"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(4, 46)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(320, 12)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "「リセット」する場合は施設管理者のユーザＩＤとパスワードを入力して"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(4, 61)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(198, 12)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "「リセット承認」ボタンをクリックしてください。"
        '
        'chkパスワード表示
        '
        Me.chkパスワード表示.AutoSize = True
        Me.chkパスワード表示.Location = New System.Drawing.Point(195, 45)
        Me.chkパスワード表示.Name = "chkパスワード表示"
        Me.chkパスワード表示.Size = New System.Drawing.Size(144, 16)
        Me.chkパスワード表示.TabIndex = 2
        Me.chkパスワード表示.Text = "パスワードを見ながら入力"
        Me.chkパスワード表示.UseVisualStyleBackColor = True
        '
        'Fc施設管理者確認Dlg
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(369, 221)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Btnリセット承認)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Fc施設管理者確認Dlg"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "施設管理者確認"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Btnリセット承認 As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Txtパスワード As System.Windows.Forms.TextBox
    Friend WithEvents TxtユーザID As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents chkパスワード表示 As System.Windows.Forms.CheckBox
End Class
