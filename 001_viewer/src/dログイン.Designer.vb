<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dログイン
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

    Friend WithEvents OK As System.Windows.Forms.Button

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dログイン))
        Me.OK = New System.Windows.Forms.Button()
        Me.cmbサーバー名 = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnサーバー名取得 = New System.Windows.Forms.Button()
        Me.btn終了 = New System.Windows.Forms.Button()
        Me.line = New System.Windows.Forms.Panel()
        Me.line_gray = New System.Windows.Forms.PictureBox()
        Me.line_white = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.cmbデータベース名 = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblインスタンス名 = New System.Windows.Forms.Label()
        Me.line.SuspendLayout()
        CType(Me.line_gray, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.line_white, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'OK
        '
        Me.OK.Location = New System.Drawing.Point(114, 66)
        Me.OK.Name = "OK"
        Me.OK.Size = New System.Drawing.Size(94, 23)
        Me.OK.TabIndex = 4
        Me.OK.Text = "ログイン"
        '
        'cmbサーバー名
        '
        Me.cmbサーバー名.FormattingEnabled = True
        Me.cmbサーバー名.Location = New System.Drawing.Point(76, 14)
        Me.cmbサーバー名.Name = "cmbサーバー名"
        Me.cmbサーバー名.Size = New System.Drawing.Size(133, 20)
        Me.cmbサーバー名.TabIndex = 8
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(11, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 23)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "サーバー名："
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnサーバー名取得
        '
        Me.btnサーバー名取得.Location = New System.Drawing.Point(215, 12)
        Me.btnサーバー名取得.Name = "btnサーバー名取得"
        Me.btnサーバー名取得.Size = New System.Drawing.Size(75, 23)
        Me.btnサーバー名取得.TabIndex = 9
        Me.btnサーバー名取得.Text = "再取得"
        Me.btnサーバー名取得.UseVisualStyleBackColor = True
        '
        'btn終了
        '
        Me.btn終了.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn終了.Location = New System.Drawing.Point(215, 66)
        Me.btn終了.Name = "btn終了"
        Me.btn終了.Size = New System.Drawing.Size(94, 23)
        Me.btn終了.TabIndex = 14
        Me.btn終了.Text = "終了"
        Me.btn終了.UseVisualStyleBackColor = True
        '
        'line
        '
        Me.line.Controls.Add(Me.line_gray)
        Me.line.Controls.Add(Me.line_white)
        Me.line.Location = New System.Drawing.Point(12, 192)
        Me.line.Name = "line"
        Me.line.Size = New System.Drawing.Size(300, 2)
        Me.line.TabIndex = 334
        '
        'line_gray
        '
        Me.line_gray.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.line_gray.Location = New System.Drawing.Point(0, -6)
        Me.line_gray.Name = "line_gray"
        Me.line_gray.Size = New System.Drawing.Size(480, 1)
        Me.line_gray.TabIndex = 331
        Me.line_gray.TabStop = False
        '
        'line_white
        '
        Me.line_white.BackColor = System.Drawing.Color.White
        Me.line_white.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.line_white.Location = New System.Drawing.Point(0, 1)
        Me.line_white.Name = "line_white"
        Me.line_white.Size = New System.Drawing.Size(300, 1)
        Me.line_white.TabIndex = 332
        Me.line_white.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(322, 37)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(88, 52)
        Me.PictureBox1.TabIndex = 337
        Me.PictureBox1.TabStop = False
        '
        'cmbデータベース名
        '
        Me.cmbデータベース名.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbデータベース名.DropDownWidth = 250
        Me.cmbデータベース名.FormattingEnabled = True
        Me.cmbデータベース名.Location = New System.Drawing.Point(76, 38)
        Me.cmbデータベース名.Name = "cmbデータベース名"
        Me.cmbデータベース名.Size = New System.Drawing.Size(133, 20)
        Me.cmbデータベース名.TabIndex = 338
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(34, 37)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(41, 23)
        Me.Label2.TabIndex = 339
        Me.Label2.Text = "DB名："
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblインスタンス名
        '
        Me.lblインスタンス名.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblインスタンス名.Location = New System.Drawing.Point(215, 38)
        Me.lblインスタンス名.Name = "lblインスタンス名"
        Me.lblインスタンス名.Size = New System.Drawing.Size(110, 23)
        Me.lblインスタンス名.TabIndex = 340
        Me.lblインスタンス名.Text = "(DBインスタンス名)"
        Me.lblインスタンス名.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dログイン
        '
        Me.AcceptButton = Me.OK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.CancelButton = Me.btn終了
        Me.ClientSize = New System.Drawing.Size(423, 97)
        Me.Controls.Add(Me.cmbデータベース名)
        Me.Controls.Add(Me.line)
        Me.Controls.Add(Me.btn終了)
        Me.Controls.Add(Me.btnサーバー名取得)
        Me.Controls.Add(Me.cmbサーバー名)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.OK)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lblインスタンス名)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dログイン"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "ログイン"
        Me.line.ResumeLayout(False)
        CType(Me.line_gray, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.line_white, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmbサーバー名 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnサーバー名取得 As System.Windows.Forms.Button
    Friend WithEvents btn終了 As System.Windows.Forms.Button
    Friend WithEvents line As System.Windows.Forms.Panel
    Friend WithEvents line_gray As System.Windows.Forms.PictureBox
    Friend WithEvents line_white As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents cmbデータベース名 As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblインスタンス名 As System.Windows.Forms.Label

End Class
