<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fV4_日常業務_TOP_送信メール画面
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
        Me.zBase連絡メール = New System.Windows.Forms.Panel()
        Me.btn表示内容_連絡メール = New TelmeVik.MyButton()
        Me.btn表示内容_機能説明 = New TelmeVik.MyButton()
        Me.btn連絡メール_受信 = New TelmeVik.MyButton()
        Me.btn連絡メール_送信 = New TelmeVik.MyButton()
        Me.btn連絡メール_新規作成 = New System.Windows.Forms.Button()
        Me.chk送信_30日以前のメールを非表示 = New System.Windows.Forms.CheckBox()
        Me.pnl職員 = New System.Windows.Forms.Panel()
        Me.cmb職員 = New System.Windows.Forms.ComboBox()
        Me.lbl送信ボックス_表示件数 = New System.Windows.Forms.Label()
        Me.lst送信ボックス = New TelmeVik.MyGradSelectList()
        Me.lbl送信日時 = New System.Windows.Forms.Label()
        Me.lblタイトル = New System.Windows.Forms.Label()
        Me.txt内容 = New System.Windows.Forms.TextBox()
        Me.lst送信先 = New TelmeVik.MyTreeList()
        Me.radio黒色 = New System.Windows.Forms.RadioButton()
        Me.radio青色 = New System.Windows.Forms.RadioButton()
        Me.radio緑色 = New System.Windows.Forms.RadioButton()
        Me.radio赤色 = New System.Windows.Forms.RadioButton()
        Me.btn色変更 = New System.Windows.Forms.Button()
        Me.btn１件削除 = New System.Windows.Forms.Button()
        Me.zBase背景_サービス提供 = New System.Windows.Forms.PictureBox()
        Me.zBase連絡メール.SuspendLayout()
        Me.pnl職員.SuspendLayout()
        Me.SuspendLayout()
        '
        'zBase連絡メール
        '
        Me.Controls.Add(Me.zBase連絡メール)
        Me.zBase連絡メール.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.zBase連絡メール.Location = New System.Drawing.Point(0, 0)
        Me.zBase連絡メール.Name = "zBase連絡メール"
        Me.zBase連絡メール.Size = New System.Drawing.Size(1014, 664)
        '
        'btn表示内容_連絡メール
        '
        Me.zBase連絡メール.Controls.Add(Me.btn表示内容_連絡メール)
        Me.btn表示内容_連絡メール.Location = New System.Drawing.Point(10, 36)
        Me.btn表示内容_連絡メール.Name = "btn表示内容_連絡メール"
        Me.btn表示内容_連絡メール.Size = New System.Drawing.Size(110, 24)
        Me.btn表示内容_連絡メール._My文字列 = "連絡メール"
        '
        'btn表示内容_機能説明
        '
        Me.zBase連絡メール.Controls.Add(Me.btn表示内容_機能説明)
        Me.btn表示内容_機能説明.Location = New System.Drawing.Point(125, 36)
        Me.btn表示内容_機能説明.Name = "btn表示内容_機能説明"
        Me.btn表示内容_機能説明.Size = New System.Drawing.Size(110, 24)
        Me.btn表示内容_機能説明._My文字列 = "機能説明"
        '
        'btn連絡メール_受信
        '
        Me.zBase連絡メール.Controls.Add(Me.btn連絡メール_受信)
        Me.btn連絡メール_受信.Location = New System.Drawing.Point(10, 66)
        Me.btn連絡メール_受信.Name = "btn連絡メール_受信"
        Me.btn連絡メール_受信.Size = New System.Drawing.Size(110, 24)
        Me.btn連絡メール_受信._My文字列 = "受信ボックス"
        '
        'btn連絡メール_送信
        '
        Me.zBase連絡メール.Controls.Add(Me.btn連絡メール_送信)
        Me.btn連絡メール_送信.Location = New System.Drawing.Point(125, 66)
        Me.btn連絡メール_送信.Name = "btn連絡メール_送信"
        Me.btn連絡メール_送信.Size = New System.Drawing.Size(110, 24)
        Me.btn連絡メール_送信._My文字列 = "送信ボックス"
        '
        'btn連絡メール_新規作成
        '
        Me.zBase連絡メール.Controls.Add(Me.btn連絡メール_新規作成)
        Me.btn連絡メール_新規作成.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn連絡メール_新規作成.Location = New System.Drawing.Point(245, 66)
        Me.btn連絡メール_新規作成.Name = "btn連絡メール_新規作成"
        Me.btn連絡メール_新規作成.Size = New System.Drawing.Size(110, 24)
        Me.btn連絡メール_新規作成.Text = "新規作成"
        '
        'chk送信_30日以前のメールを非表示
        '
        Me.zBase連絡メール.Controls.Add(Me.chk送信_30日以前のメールを非表示)
        Me.chk送信_30日以前のメールを非表示.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk送信_30日以前のメールを非表示.Location = New System.Drawing.Point(365, 70)
        Me.chk送信_30日以前のメールを非表示.Name = "chk送信_30日以前のメールを非表示"
        Me.chk送信_30日以前のメールを非表示.Size = New System.Drawing.Size(260, 18)
        Me.chk送信_30日以前のメールを非表示.Text = "30日以前のメールを表示しない"
        '
        'pnl職員
        '
        Me.zBase連絡メール.Controls.Add(Me.pnl職員)
        Me.pnl職員.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.pnl職員.Location = New System.Drawing.Point(630, 66)
        Me.pnl職員.Name = "pnl職員"
        Me.pnl職員.Size = New System.Drawing.Size(250, 24)
        '
        'cmb職員
        '
        Me.pnl職員.Controls.Add(Me.cmb職員)
        Me.cmb職員.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb職員.Location = New System.Drawing.Point(0, 0)
        Me.cmb職員.Name = "cmb職員"
        Me.cmb職員.Size = New System.Drawing.Size(250, 20)
        Me.cmb職員.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'lbl送信ボックス_表示件数
        '
        Me.zBase連絡メール.Controls.Add(Me.lbl送信ボックス_表示件数)
        Me.lbl送信ボックス_表示件数.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl送信ボックス_表示件数.Location = New System.Drawing.Point(880, 72)
        Me.lbl送信ボックス_表示件数.Name = "lbl送信ボックス_表示件数"
        Me.lbl送信ボックス_表示件数.Size = New System.Drawing.Size(120, 14)
        Me.lbl送信ボックス_表示件数.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lst送信ボックス
        '
        Me.zBase連絡メール.Controls.Add(Me.lst送信ボックス)
        Me.lst送信ボックス.Location = New System.Drawing.Point(10, 96)
        Me.lst送信ボックス.Name = "lst送信ボックス"
        Me.lst送信ボックス.Size = New System.Drawing.Size(990, 300)
        '
        'lbl送信日時
        '
        Me.zBase連絡メール.Controls.Add(Me.lbl送信日時)
        Me.lbl送信日時.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl送信日時.Location = New System.Drawing.Point(10, 404)
        Me.lbl送信日時.Name = "lbl送信日時"
        Me.lbl送信日時.Size = New System.Drawing.Size(170, 16)
        '
        'lblタイトル
        '
        Me.zBase連絡メール.Controls.Add(Me.lblタイトル)
        Me.lblタイトル.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblタイトル.Location = New System.Drawing.Point(185, 404)
        Me.lblタイトル.Name = "lblタイトル"
        Me.lblタイトル.Size = New System.Drawing.Size(560, 16)
        '
        'txt内容
        '
        Me.zBase連絡メール.Controls.Add(Me.txt内容)
        Me.txt内容.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt内容.Location = New System.Drawing.Point(10, 424)
        Me.txt内容.Name = "txt内容"
        Me.txt内容.Size = New System.Drawing.Size(700, 176)
        Me.txt内容.Multiline = True
        Me.txt内容.ReadOnly = True
        Me.txt内容.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        '
        'lst送信先
        '
        Me.zBase連絡メール.Controls.Add(Me.lst送信先)
        Me.lst送信先.Location = New System.Drawing.Point(720, 404)
        Me.lst送信先.Name = "lst送信先"
        Me.lst送信先.Size = New System.Drawing.Size(280, 200)
        '
        'radio黒色
        '
        Me.zBase連絡メール.Controls.Add(Me.radio黒色)
        Me.radio黒色.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.radio黒色.Location = New System.Drawing.Point(10, 610)
        Me.radio黒色.Name = "radio黒色"
        Me.radio黒色.Size = New System.Drawing.Size(50, 20)
        Me.radio黒色.Text = "黒"
        '
        'radio青色
        '
        Me.zBase連絡メール.Controls.Add(Me.radio青色)
        Me.radio青色.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.radio青色.Location = New System.Drawing.Point(65, 610)
        Me.radio青色.Name = "radio青色"
        Me.radio青色.Size = New System.Drawing.Size(50, 20)
        Me.radio青色.Text = "青"
        '
        'radio緑色
        '
        Me.zBase連絡メール.Controls.Add(Me.radio緑色)
        Me.radio緑色.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.radio緑色.Location = New System.Drawing.Point(120, 610)
        Me.radio緑色.Name = "radio緑色"
        Me.radio緑色.Size = New System.Drawing.Size(50, 20)
        Me.radio緑色.Text = "緑"
        '
        'radio赤色
        '
        Me.zBase連絡メール.Controls.Add(Me.radio赤色)
        Me.radio赤色.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.radio赤色.Location = New System.Drawing.Point(175, 610)
        Me.radio赤色.Name = "radio赤色"
        Me.radio赤色.Size = New System.Drawing.Size(50, 20)
        Me.radio赤色.Text = "赤"
        '
        'btn色変更
        '
        Me.zBase連絡メール.Controls.Add(Me.btn色変更)
        Me.btn色変更.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn色変更.Location = New System.Drawing.Point(235, 608)
        Me.btn色変更.Name = "btn色変更"
        Me.btn色変更.Size = New System.Drawing.Size(90, 24)
        Me.btn色変更.Text = "色変更"
        '
        'btn１件削除
        '
        Me.zBase連絡メール.Controls.Add(Me.btn１件削除)
        Me.btn１件削除.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn１件削除.Location = New System.Drawing.Point(910, 608)
        Me.btn１件削除.Name = "btn１件削除"
        Me.btn１件削除.Size = New System.Drawing.Size(90, 24)
        Me.btn１件削除.Text = "1件削除"
        '
        'zBase背景_サービス提供
        '
        Me.zBase連絡メール.Controls.Add(Me.zBase背景_サービス提供)
        Me.zBase背景_サービス提供.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.zBase背景_サービス提供.Location = New System.Drawing.Point(0, 0)
        Me.zBase背景_サービス提供.Name = "zBase背景_サービス提供"
        Me.zBase背景_サービス提供.Size = New System.Drawing.Size(1, 1)
        Me.zBase背景_サービス提供.Visible = False
        Me.zBase連絡メール.ResumeLayout(False)
        Me.pnl職員.ResumeLayout(False)
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1014, 664)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "fV4_日常業務_TOP_送信メール画面"
        Me.Text = "fV4_日常業務_TOP_送信メール画面"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents zBase連絡メール As System.Windows.Forms.Panel
    Friend WithEvents btn表示内容_連絡メール As TelmeVik.MyButton
    Friend WithEvents btn表示内容_機能説明 As TelmeVik.MyButton
    Friend WithEvents btn連絡メール_受信 As TelmeVik.MyButton
    Friend WithEvents btn連絡メール_送信 As TelmeVik.MyButton
    Friend WithEvents btn連絡メール_新規作成 As System.Windows.Forms.Button
    Friend WithEvents chk送信_30日以前のメールを非表示 As System.Windows.Forms.CheckBox
    Friend WithEvents pnl職員 As System.Windows.Forms.Panel
    Friend WithEvents cmb職員 As System.Windows.Forms.ComboBox
    Friend WithEvents lbl送信ボックス_表示件数 As System.Windows.Forms.Label
    Friend WithEvents lst送信ボックス As TelmeVik.MyGradSelectList
    Friend WithEvents lbl送信日時 As System.Windows.Forms.Label
    Friend WithEvents lblタイトル As System.Windows.Forms.Label
    Friend WithEvents txt内容 As System.Windows.Forms.TextBox
    Friend WithEvents lst送信先 As TelmeVik.MyTreeList
    Friend WithEvents radio黒色 As System.Windows.Forms.RadioButton
    Friend WithEvents radio青色 As System.Windows.Forms.RadioButton
    Friend WithEvents radio緑色 As System.Windows.Forms.RadioButton
    Friend WithEvents radio赤色 As System.Windows.Forms.RadioButton
    Friend WithEvents btn色変更 As System.Windows.Forms.Button
    Friend WithEvents btn１件削除 As System.Windows.Forms.Button
    Friend WithEvents zBase背景_サービス提供 As System.Windows.Forms.PictureBox
End Class
