<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fV4_吹き出し_連絡メール_受信ボックス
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fV4_吹き出し_連絡メール_受信ボックス))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.baseサービス種類 = New System.Windows.Forms.Panel
        Me.Label2 = New System.Windows.Forms.Label
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.radio色_赤 = New System.Windows.Forms.RadioButton
        Me.radio色_黒 = New System.Windows.Forms.RadioButton
        Me.radio色_青 = New System.Windows.Forms.RadioButton
        Me.radio色_緑 = New System.Windows.Forms.RadioButton
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.lbl送信者名 = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.lblタイトル = New System.Windows.Forms.Label
        Me.lbl受信日時 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.PictureBox14 = New System.Windows.Forms.PictureBox
        Me.txt内容 = New System.Windows.Forms.TextBox
        Me.lblサービス種類タイトル = New System.Windows.Forms.Label
        Me.picタイトル = New System.Windows.Forms.PictureBox
        Me.line = New System.Windows.Forms.Panel
        Me.line_gray = New System.Windows.Forms.PictureBox
        Me.line_white = New System.Windows.Forms.PictureBox
        Me.btnOK = New System.Windows.Forms.Button
        Me.base背景 = New System.Windows.Forms.PictureBox
        Me.baseサービス種類.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picタイトル, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.line.SuspendLayout()
        CType(Me.line_gray, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.line_white, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.base背景, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'baseサービス種類
        '
        Me.baseサービス種類.BackColor = System.Drawing.Color.Gainsboro
        Me.baseサービス種類.Controls.Add(Me.Label2)
        Me.baseサービス種類.Controls.Add(Me.Panel5)
        Me.baseサービス種類.Controls.Add(Me.GroupBox5)
        Me.baseサービス種類.Controls.Add(Me.GroupBox4)
        Me.baseサービス種類.Controls.Add(Me.Label38)
        Me.baseサービス種類.Controls.Add(Me.PictureBox14)
        Me.baseサービス種類.Controls.Add(Me.txt内容)
        Me.baseサービス種類.Controls.Add(Me.lblサービス種類タイトル)
        Me.baseサービス種類.Controls.Add(Me.picタイトル)
        Me.baseサービス種類.Controls.Add(Me.line)
        Me.baseサービス種類.Controls.Add(Me.btnOK)
        Me.baseサービス種類.Controls.Add(Me.base背景)
        Me.baseサービス種類.Location = New System.Drawing.Point(0, 0)
        Me.baseサービス種類.Name = "baseサービス種類"
        Me.baseサービス種類.Size = New System.Drawing.Size(503, 268)
        Me.baseサービス種類.TabIndex = 328
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(23, 232)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(47, 12)
        Me.Label2.TabIndex = 520
        Me.Label2.Text = "表示色："
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.radio色_赤)
        Me.Panel5.Controls.Add(Me.radio色_黒)
        Me.Panel5.Controls.Add(Me.radio色_青)
        Me.Panel5.Controls.Add(Me.radio色_緑)
        Me.Panel5.Location = New System.Drawing.Point(75, 227)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(143, 21)
        Me.Panel5.TabIndex = 521
        '
        'radio色_赤
        '
        Me.radio色_赤.AutoSize = True
        Me.radio色_赤.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.radio色_赤.Location = New System.Drawing.Point(107, 2)
        Me.radio色_赤.Name = "radio色_赤"
        Me.radio色_赤.Size = New System.Drawing.Size(35, 16)
        Me.radio色_赤.TabIndex = 329
        Me.radio色_赤.TabStop = True
        Me.radio色_赤.Text = "赤"
        Me.radio色_赤.UseVisualStyleBackColor = True
        '
        'radio色_黒
        '
        Me.radio色_黒.AutoSize = True
        Me.radio色_黒.Location = New System.Drawing.Point(2, 2)
        Me.radio色_黒.Name = "radio色_黒"
        Me.radio色_黒.Size = New System.Drawing.Size(35, 16)
        Me.radio色_黒.TabIndex = 326
        Me.radio色_黒.TabStop = True
        Me.radio色_黒.Text = "黒"
        Me.radio色_黒.UseVisualStyleBackColor = True
        '
        'radio色_青
        '
        Me.radio色_青.AutoSize = True
        Me.radio色_青.ForeColor = System.Drawing.Color.Blue
        Me.radio色_青.Location = New System.Drawing.Point(37, 2)
        Me.radio色_青.Name = "radio色_青"
        Me.radio色_青.Size = New System.Drawing.Size(35, 16)
        Me.radio色_青.TabIndex = 327
        Me.radio色_青.TabStop = True
        Me.radio色_青.Text = "青"
        Me.radio色_青.UseVisualStyleBackColor = True
        '
        'radio色_緑
        '
        Me.radio色_緑.AutoSize = True
        Me.radio色_緑.ForeColor = System.Drawing.Color.Green
        Me.radio色_緑.Location = New System.Drawing.Point(72, 2)
        Me.radio色_緑.Name = "radio色_緑"
        Me.radio色_緑.Size = New System.Drawing.Size(35, 16)
        Me.radio色_緑.TabIndex = 328
        Me.radio色_緑.TabStop = True
        Me.radio色_緑.Text = "緑"
        Me.radio色_緑.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.lbl送信者名)
        Me.GroupBox5.Location = New System.Drawing.Point(330, 27)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(104, 36)
        Me.GroupBox5.TabIndex = 519
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "送信者"
        '
        'lbl送信者名
        '
        Me.lbl送信者名.AutoSize = True
        Me.lbl送信者名.BackColor = System.Drawing.Color.Gainsboro
        Me.lbl送信者名.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl送信者名.ForeColor = System.Drawing.Color.Black
        Me.lbl送信者名.Location = New System.Drawing.Point(12, 16)
        Me.lbl送信者名.Name = "lbl送信者名"
        Me.lbl送信者名.Size = New System.Drawing.Size(83, 12)
        Me.lbl送信者名.TabIndex = 504
        Me.lbl送信者名.Text = "山田 太郎"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.lblタイトル)
        Me.GroupBox4.Controls.Add(Me.lbl受信日時)
        Me.GroupBox4.Location = New System.Drawing.Point(11, 27)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(313, 36)
        Me.GroupBox4.TabIndex = 518
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "受信日時・タイトル"
        '
        'lblタイトル
        '
        Me.lblタイトル.AutoSize = True
        Me.lblタイトル.BackColor = System.Drawing.Color.Gainsboro
        Me.lblタイトル.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblタイトル.ForeColor = System.Drawing.Color.Black
        Me.lblタイトル.Location = New System.Drawing.Point(112, 16)
        Me.lblタイトル.Name = "lblタイトル"
        Me.lblタイトル.Size = New System.Drawing.Size(53, 12)
        Me.lblタイトル.TabIndex = 505
        Me.lblタイトル.Text = "タイトル"
        '
        'lbl受信日時
        '
        Me.lbl受信日時.AutoSize = True
        Me.lbl受信日時.BackColor = System.Drawing.Color.Gainsboro
        Me.lbl受信日時.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl受信日時.ForeColor = System.Drawing.Color.Black
        Me.lbl受信日時.Location = New System.Drawing.Point(15, 16)
        Me.lbl受信日時.Name = "lbl受信日時"
        Me.lbl受信日時.Size = New System.Drawing.Size(95, 12)
        Me.lbl受信日時.TabIndex = 501
        Me.lbl受信日時.Text = "H21.12.31 23:23"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.Label38.ForeColor = System.Drawing.Color.Black
        Me.Label38.Location = New System.Drawing.Point(198, 77)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(29, 12)
        Me.Label38.TabIndex = 508
        Me.Label38.Text = "内容"
        '
        'PictureBox14
        '
        Me.PictureBox14.Image = CType(resources.GetObject("PictureBox14.Image"), System.Drawing.Image)
        Me.PictureBox14.Location = New System.Drawing.Point(56, 72)
        Me.PictureBox14.Name = "PictureBox14"
        Me.PictureBox14.Size = New System.Drawing.Size(360, 21)
        Me.PictureBox14.TabIndex = 507
        Me.PictureBox14.TabStop = False
        '
        'txt内容
        '
        Me.txt内容.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt内容.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt内容.Location = New System.Drawing.Point(56, 93)
        Me.txt内容.MaxLength = 1000
        Me.txt内容.Multiline = True
        Me.txt内容.Name = "txt内容"
        Me.txt内容.ReadOnly = True
        Me.txt内容.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txt内容.Size = New System.Drawing.Size(360, 116)
        Me.txt内容.TabIndex = 506
        Me.txt内容.Text = "ああああ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "いいいいい" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ううううう" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "えええええ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "おおおおお" &
            Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "あああああ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "いいいいい" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ううううう" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "えええええ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "おおおおお"
        '
        'lblサービス種類タイトル
        '
        Me.lblサービス種類タイトル.AutoSize = True
        Me.lblサービス種類タイトル.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(148, Byte), Integer))
        Me.lblサービス種類タイトル.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblサービス種類タイトル.Location = New System.Drawing.Point(12, 6)
        Me.lblサービス種類タイトル.Name = "lblサービス種類タイトル"
        Me.lblサービス種類タイトル.Size = New System.Drawing.Size(140, 12)
        Me.lblサービス種類タイトル.TabIndex = 357
        Me.lblサービス種類タイトル.Text = "連絡メール（受信ボックス）"
        Me.lblサービス種類タイトル.Visible = False
        '
        'picタイトル
        '
        Me.picタイトル.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(148, Byte), Integer))
        Me.picタイトル.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picタイトル.Location = New System.Drawing.Point(3, 3)
        Me.picタイトル.Name = "picタイトル"
        Me.picタイトル.Size = New System.Drawing.Size(496, 18)
        Me.picタイトル.TabIndex = 0
        Me.picタイトル.TabStop = False
        '
        'line
        '
        Me.line.Controls.Add(Me.line_gray)
        Me.line.Controls.Add(Me.line_white)
        Me.line.Location = New System.Drawing.Point(11, 219)
        Me.line.Name = "line"
        Me.line.Size = New System.Drawing.Size(480, 2)
        Me.line.TabIndex = 333
        '
        'line_gray
        '
        Me.line_gray.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.line_gray.Location = New System.Drawing.Point(0, 0)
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
        Me.line_white.Size = New System.Drawing.Size(480, 1)
        Me.line_white.TabIndex = 332
        Me.line_white.TabStop = False
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(417, 236)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(74, 19)
        Me.btnOK.TabIndex = 11
        Me.btnOK.Tag = "保存"
        Me.btnOK.Text = "既読"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'base背景
        '
        Me.base背景.Dock = System.Windows.Forms.DockStyle.Fill
        Me.base背景.Location = New System.Drawing.Point(0, 0)
        Me.base背景.Name = "base背景"
        Me.base背景.Size = New System.Drawing.Size(503, 268)
        Me.base背景.TabIndex = 341
        Me.base背景.TabStop = False
        '
        'f吹き出し_簡易メール_受信ボックス
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(502, 267)
        Me.Controls.Add(Me.baseサービス種類)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "f吹き出し_簡易メール_受信ボックス"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "f吹き出し_日常業務"
        Me.baseサービス種類.ResumeLayout(False)
        Me.baseサービス種類.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picタイトル, System.ComponentModel.ISupportInitialize).EndInit()
        Me.line.ResumeLayout(False)
        CType(Me.line_gray, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.line_white, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.base背景, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents baseサービス種類 As System.Windows.Forms.Panel
    Friend WithEvents lblサービス種類タイトル As System.Windows.Forms.Label
    Friend WithEvents picタイトル As System.Windows.Forms.PictureBox
    Friend WithEvents line As System.Windows.Forms.Panel
    Friend WithEvents line_gray As System.Windows.Forms.PictureBox
    Friend WithEvents line_white As System.Windows.Forms.PictureBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents base背景 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox14 As System.Windows.Forms.PictureBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl受信日時 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl送信者名 As System.Windows.Forms.Label
    Friend WithEvents txt内容 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents radio色_赤 As System.Windows.Forms.RadioButton
    Friend WithEvents radio色_黒 As System.Windows.Forms.RadioButton
    Friend WithEvents radio色_青 As System.Windows.Forms.RadioButton
    Friend WithEvents radio色_緑 As System.Windows.Forms.RadioButton
    Friend WithEvents lblタイトル As System.Windows.Forms.Label
End Class
