<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fV4_日常業務_TOP_送信メール画面
    Inherits System.Windows.Forms.Form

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

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lbl送信ボックス_表示件数 = New System.Windows.Forms.Label()
        Me.btn連絡メール_新規作成 = New System.Windows.Forms.Button()
        Me.lst送信ボックス = New TelmeVik.MyGradSelectList()
        Me.lst送信先 = New TelmeVik.MyTreeList()
        Me.chk送信_30日以前のメールを非表示 = New System.Windows.Forms.CheckBox()
        Me.cmb職員 = New System.Windows.Forms.ComboBox()
        Me.zBase背景_サービス提供 = New System.Windows.Forms.PictureBox()
        Me.zBase連絡メール = New System.Windows.Forms.Panel()
        Me.lbl送信日時 = New System.Windows.Forms.Label()
        Me.lblタイトル = New System.Windows.Forms.Label()
        Me.txt内容 = New System.Windows.Forms.TextBox()
        Me.btn色変更 = New System.Windows.Forms.Button()
        Me.btn連絡メール_送信 = New TelmeVik.MyButton()
        Me.btn連絡メール_受信 = New TelmeVik.MyButton()
        Me.btn表示内容_連絡メール = New TelmeVik.MyButton()
        Me.btn表示内容_機能説明 = New TelmeVik.MyButton()
        Me.btn１件削除 = New System.Windows.Forms.Button()
        Me.radio黒色 = New System.Windows.Forms.RadioButton()
        Me.radio青色 = New System.Windows.Forms.RadioButton()
        Me.radio緑色 = New System.Windows.Forms.RadioButton()
        Me.radio赤色 = New System.Windows.Forms.RadioButton()
        Me.zBase連絡メール.SuspendLayout()
        Me.SuspendLayout()
        '
        'lbl送信ボックス_表示件数
        '
        Me.Controls.Add(Me.lbl送信ボックス_表示件数)
        Me.lbl送信ボックス_表示件数.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl送信ボックス_表示件数.AutoSize = True
        Me.lbl送信ボックス_表示件数.Location = New System.Drawing.Point(10, 150)
        Me.lbl送信ボックス_表示件数.Name = "lbl送信ボックス_表示件数"
        Me.lbl送信ボックス_表示件数.Size = New System.Drawing.Size(120, 12)
        Me.lbl送信ボックス_表示件数.Text = "送信ボックス_表示件数"
        '
        'btn連絡メール_新規作成
        '
        Me.Controls.Add(Me.btn連絡メール_新規作成)
        Me.btn連絡メール_新規作成.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn連絡メール_新規作成.Location = New System.Drawing.Point(138, 150)
        Me.btn連絡メール_新規作成.Name = "btn連絡メール_新規作成"
        Me.btn連絡メール_新規作成.Size = New System.Drawing.Size(90, 22)
        Me.btn連絡メール_新規作成.Text = "連絡メール_新規作成"
        '
        'lst送信ボックス
        '
        Me.Controls.Add(Me.lst送信ボックス)
        Me.lst送信ボックス.Location = New System.Drawing.Point(236, 150)
        Me.lst送信ボックス.Name = "lst送信ボックス"
        Me.lst送信ボックス.Size = New System.Drawing.Size(150, 20)
        '
        'lst送信先
        '
        Me.Controls.Add(Me.lst送信先)
        Me.lst送信先.Location = New System.Drawing.Point(394, 150)
        Me.lst送信先.Name = "lst送信先"
        Me.lst送信先.Size = New System.Drawing.Size(150, 20)
        '
        'chk送信_30日以前のメールを非表示
        '
        Me.Controls.Add(Me.chk送信_30日以前のメールを非表示)
        Me.chk送信_30日以前のメールを非表示.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk送信_30日以前のメールを非表示.AutoSize = True
        Me.chk送信_30日以前のメールを非表示.Location = New System.Drawing.Point(552, 150)
        Me.chk送信_30日以前のメールを非表示.Name = "chk送信_30日以前のメールを非表示"
        Me.chk送信_30日以前のメールを非表示.Size = New System.Drawing.Size(180, 16)
        Me.chk送信_30日以前のメールを非表示.Text = "送信_30日以前のメールを非表示"
        '
        'cmb職員
        '
        Me.Controls.Add(Me.cmb職員)
        Me.cmb職員.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb職員.Location = New System.Drawing.Point(740, 150)
        Me.cmb職員.Name = "cmb職員"
        Me.cmb職員.Size = New System.Drawing.Size(150, 20)
        '
        'zBase背景_サービス提供
        '
        Me.Controls.Add(Me.zBase背景_サービス提供)
        Me.zBase背景_サービス提供.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.zBase背景_サービス提供.Location = New System.Drawing.Point(898, 150)
        Me.zBase背景_サービス提供.Name = "zBase背景_サービス提供"
        Me.zBase背景_サービス提供.Size = New System.Drawing.Size(40, 40)
        '
        'zBase連絡メール
        '
        Me.Controls.Add(Me.zBase連絡メール)
        '
        'lbl送信日時
        '
        Me.zBase連絡メール.Controls.Add(Me.lbl送信日時)
        Me.lbl送信日時.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl送信日時.AutoSize = True
        Me.lbl送信日時.Location = New System.Drawing.Point(8, 18)
        Me.lbl送信日時.Name = "lbl送信日時"
        Me.lbl送信日時.Size = New System.Drawing.Size(120, 12)
        Me.lbl送信日時.Text = "送信日時"
        '
        'lblタイトル
        '
        Me.zBase連絡メール.Controls.Add(Me.lblタイトル)
        Me.lblタイトル.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblタイトル.AutoSize = True
        Me.lblタイトル.Location = New System.Drawing.Point(136, 18)
        Me.lblタイトル.Name = "lblタイトル"
        Me.lblタイトル.Size = New System.Drawing.Size(120, 12)
        Me.lblタイトル.Text = "タイトル"
        '
        'txt内容
        '
        Me.zBase連絡メール.Controls.Add(Me.txt内容)
        Me.txt内容.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt内容.Location = New System.Drawing.Point(8, 36)
        Me.txt内容.Name = "txt内容"
        Me.txt内容.Size = New System.Drawing.Size(300, 19)
        '
        'btn色変更
        '
        Me.zBase連絡メール.Controls.Add(Me.btn色変更)
        Me.btn色変更.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn色変更.Location = New System.Drawing.Point(316, 36)
        Me.btn色変更.Name = "btn色変更"
        Me.btn色変更.Size = New System.Drawing.Size(90, 22)
        Me.btn色変更.Text = "色変更"
        '
        'btn連絡メール_送信
        '
        Me.zBase連絡メール.Controls.Add(Me.btn連絡メール_送信)
        Me.btn連絡メール_送信.Location = New System.Drawing.Point(8, 64)
        Me.btn連絡メール_送信.Name = "btn連絡メール_送信"
        Me.btn連絡メール_送信.Size = New System.Drawing.Size(150, 20)
        Me.btn連絡メール_送信.Text = "連絡メール_送信"
        '
        'btn連絡メール_受信
        '
        Me.zBase連絡メール.Controls.Add(Me.btn連絡メール_受信)
        Me.btn連絡メール_受信.Location = New System.Drawing.Point(166, 64)
        Me.btn連絡メール_受信.Name = "btn連絡メール_受信"
        Me.btn連絡メール_受信.Size = New System.Drawing.Size(150, 20)
        Me.btn連絡メール_受信.Text = "連絡メール_受信"
        '
        'btn表示内容_連絡メール
        '
        Me.zBase連絡メール.Controls.Add(Me.btn表示内容_連絡メール)
        Me.btn表示内容_連絡メール.Location = New System.Drawing.Point(8, 90)
        Me.btn表示内容_連絡メール.Name = "btn表示内容_連絡メール"
        Me.btn表示内容_連絡メール.Size = New System.Drawing.Size(150, 20)
        Me.btn表示内容_連絡メール.Text = "表示内容_連絡メール"
        '
        'btn表示内容_機能説明
        '
        Me.zBase連絡メール.Controls.Add(Me.btn表示内容_機能説明)
        Me.btn表示内容_機能説明.Location = New System.Drawing.Point(166, 90)
        Me.btn表示内容_機能説明.Name = "btn表示内容_機能説明"
        Me.btn表示内容_機能説明.Size = New System.Drawing.Size(150, 20)
        Me.btn表示内容_機能説明.Text = "表示内容_機能説明"
        '
        'btn１件削除
        '
        Me.zBase連絡メール.Controls.Add(Me.btn１件削除)
        Me.btn１件削除.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn１件削除.Location = New System.Drawing.Point(324, 90)
        Me.btn１件削除.Name = "btn１件削除"
        Me.btn１件削除.Size = New System.Drawing.Size(90, 22)
        Me.btn１件削除.Text = "１件削除"
        '
        'radio黒色
        '
        Me.zBase連絡メール.Controls.Add(Me.radio黒色)
        Me.radio黒色.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.radio黒色.AutoSize = True
        Me.radio黒色.Location = New System.Drawing.Point(8, 118)
        Me.radio黒色.Name = "radio黒色"
        Me.radio黒色.Size = New System.Drawing.Size(120, 16)
        Me.radio黒色.Text = "radio黒色"
        '
        'radio青色
        '
        Me.zBase連絡メール.Controls.Add(Me.radio青色)
        Me.radio青色.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.radio青色.AutoSize = True
        Me.radio青色.Location = New System.Drawing.Point(136, 118)
        Me.radio青色.Name = "radio青色"
        Me.radio青色.Size = New System.Drawing.Size(120, 16)
        Me.radio青色.Text = "radio青色"
        '
        'radio緑色
        '
        Me.zBase連絡メール.Controls.Add(Me.radio緑色)
        Me.radio緑色.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.radio緑色.AutoSize = True
        Me.radio緑色.Location = New System.Drawing.Point(264, 118)
        Me.radio緑色.Name = "radio緑色"
        Me.radio緑色.Size = New System.Drawing.Size(120, 16)
        Me.radio緑色.Text = "radio緑色"
        '
        'radio赤色
        '
        Me.zBase連絡メール.Controls.Add(Me.radio赤色)
        Me.radio赤色.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.radio赤色.AutoSize = True
        Me.radio赤色.Location = New System.Drawing.Point(8, 140)
        Me.radio赤色.Name = "radio赤色"
        Me.radio赤色.Size = New System.Drawing.Size(120, 16)
        Me.radio赤色.Text = "radio赤色"
        Me.zBase連絡メール.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.zBase連絡メール.Location = New System.Drawing.Point(10, 200)
        Me.zBase連絡メール.Name = "zBase連絡メール"
        Me.zBase連絡メール.Size = New System.Drawing.Size(465, 164)
        Me.zBase連絡メール.ResumeLayout(False)
        Me.zBase連絡メール.PerformLayout()
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1014, 664)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "fV4_日常業務_TOP_送信メール画面"
        Me.Text = "fV4_日常業務_TOP_送信メール画面"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lbl送信ボックス_表示件数 As System.Windows.Forms.Label
    Friend WithEvents btn連絡メール_新規作成 As System.Windows.Forms.Button
    Friend WithEvents lst送信ボックス As TelmeVik.MyGradSelectList
    Friend WithEvents lst送信先 As TelmeVik.MyTreeList
    Friend WithEvents chk送信_30日以前のメールを非表示 As System.Windows.Forms.CheckBox
    Friend WithEvents cmb職員 As System.Windows.Forms.ComboBox
    Friend WithEvents zBase背景_サービス提供 As System.Windows.Forms.PictureBox
    Friend WithEvents zBase連絡メール As System.Windows.Forms.Panel
    Friend WithEvents lbl送信日時 As System.Windows.Forms.Label
    Friend WithEvents lblタイトル As System.Windows.Forms.Label
    Friend WithEvents txt内容 As System.Windows.Forms.TextBox
    Friend WithEvents btn色変更 As System.Windows.Forms.Button
    Friend WithEvents btn連絡メール_送信 As TelmeVik.MyButton
    Friend WithEvents btn連絡メール_受信 As TelmeVik.MyButton
    Friend WithEvents btn表示内容_連絡メール As TelmeVik.MyButton
    Friend WithEvents btn表示内容_機能説明 As TelmeVik.MyButton
    Friend WithEvents btn１件削除 As System.Windows.Forms.Button
    Friend WithEvents radio黒色 As System.Windows.Forms.RadioButton
    Friend WithEvents radio青色 As System.Windows.Forms.RadioButton
    Friend WithEvents radio緑色 As System.Windows.Forms.RadioButton
    Friend WithEvents radio赤色 As System.Windows.Forms.RadioButton
End Class
