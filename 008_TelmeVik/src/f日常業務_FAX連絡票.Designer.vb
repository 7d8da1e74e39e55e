<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f日常業務_FAX連絡票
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
        Me.btn行追加 = New System.Windows.Forms.Button()
        Me.btn保存 = New System.Windows.Forms.Button()
        Me.btn印刷 = New System.Windows.Forms.Button()
        Me.btn行削除 = New System.Windows.Forms.Button()
        Me.lbl姓_かな = New System.Windows.Forms.Label()
        Me.lbl名_かな = New System.Windows.Forms.Label()
        Me.lbl姓 = New System.Windows.Forms.Label()
        Me.lbl名 = New System.Windows.Forms.Label()
        Me.lbl性別 = New System.Windows.Forms.Label()
        Me.lbl年齢 = New System.Windows.Forms.Label()
        Me.cmb検索_区分 = New System.Windows.Forms.ComboBox()
        Me.cmb検索_宛先 = New System.Windows.Forms.ComboBox()
        Me.cmb検索_作成者 = New System.Windows.Forms.ComboBox()
        Me.cmb検索_宛先文字列 = New TelmeVik.MyHistoryCombo()
        Me.cmb検索_文字列 = New TelmeVik.MyHistoryCombo()
        Me.rb検索_表題 = New System.Windows.Forms.RadioButton()
        Me.rb検索_本文 = New System.Windows.Forms.RadioButton()
        Me.Date検索_開始日 = New TelmeVik.MyDate()
        Me.Date検索_終了日 = New TelmeVik.MyDate()
        Me.btn検索 = New System.Windows.Forms.Button()
        Me.lbl検索結果 = New System.Windows.Forms.Label()
        Me.Panel検索行 = New System.Windows.Forms.Panel()
        Me.cmb対象年月 = New System.Windows.Forms.ComboBox()
        Me.lblロゴ設定 = New System.Windows.Forms.Label()
        Me.btn先頭 = New System.Windows.Forms.Button()
        Me.btn前10件 = New System.Windows.Forms.Button()
        Me.btn次10件 = New System.Windows.Forms.Button()
        Me.btn末尾 = New System.Windows.Forms.Button()
        Me.lbl現在表示件数 = New System.Windows.Forms.Label()
        Me.Panel追加行ベース = New System.Windows.Forms.Panel()
        Me.Panel追加行 = New System.Windows.Forms.Panel()
        Me.rb降順 = New System.Windows.Forms.RadioButton()
        Me.rb昇順 = New System.Windows.Forms.RadioButton()
        Me.rb更新日降順 = New System.Windows.Forms.RadioButton()
        Me.lbl登録件数 = New System.Windows.Forms.Label()
        Me.Panel追加行ベース.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn行追加
        '
        Me.Controls.Add(Me.btn行追加)
        Me.btn行追加.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn行追加.Location = New System.Drawing.Point(736, 47)
        Me.btn行追加.Name = "btn行追加"
        Me.btn行追加.Size = New System.Drawing.Size(60, 22)
        Me.btn行追加.Text = "行追加"
        '
        'btn保存
        '
        Me.Controls.Add(Me.btn保存)
        Me.btn保存.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn保存.Location = New System.Drawing.Point(799, 47)
        Me.btn保存.Name = "btn保存"
        Me.btn保存.Size = New System.Drawing.Size(59, 22)
        Me.btn保存.Tag = "保存"
        Me.btn保存.Text = "保存"
        '
        'btn印刷
        '
        Me.Controls.Add(Me.btn印刷)
        Me.btn印刷.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn印刷.Location = New System.Drawing.Point(860, 47)
        Me.btn印刷.Name = "btn印刷"
        Me.btn印刷.Size = New System.Drawing.Size(59, 22)
        Me.btn印刷.Tag = "印刷"
        Me.btn印刷.Text = "印刷"
        '
        'btn行削除
        '
        Me.Controls.Add(Me.btn行削除)
        Me.btn行削除.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn行削除.Location = New System.Drawing.Point(925, 47)
        Me.btn行削除.Name = "btn行削除"
        Me.btn行削除.Size = New System.Drawing.Size(59, 22)
        Me.btn行削除.Text = "行削除"
        '
        'lbl姓_かな
        '
        Me.Controls.Add(Me.lbl姓_かな)
        Me.lbl姓_かな.AutoSize = True
        Me.lbl姓_かな.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl姓_かな.Location = New System.Drawing.Point(18, 50)
        Me.lbl姓_かな.Name = "lbl姓_かな"
        Me.lbl姓_かな.Size = New System.Drawing.Size(60, 12)
        Me.lbl姓_かな.Text = ""
        '
        'lbl名_かな
        '
        Me.Controls.Add(Me.lbl名_かな)
        Me.lbl名_かな.AutoSize = True
        Me.lbl名_かな.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl名_かな.Location = New System.Drawing.Point(108, 50)
        Me.lbl名_かな.Name = "lbl名_かな"
        Me.lbl名_かな.Size = New System.Drawing.Size(60, 12)
        Me.lbl名_かな.Text = ""
        '
        'lbl姓
        '
        Me.Controls.Add(Me.lbl姓)
        Me.lbl姓.AutoSize = True
        Me.lbl姓.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl姓.Location = New System.Drawing.Point(18, 66)
        Me.lbl姓.Name = "lbl姓"
        Me.lbl姓.Size = New System.Drawing.Size(60, 12)
        Me.lbl姓.Text = ""
        '
        'lbl名
        '
        Me.Controls.Add(Me.lbl名)
        Me.lbl名.AutoSize = True
        Me.lbl名.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl名.Location = New System.Drawing.Point(108, 66)
        Me.lbl名.Name = "lbl名"
        Me.lbl名.Size = New System.Drawing.Size(60, 12)
        Me.lbl名.Text = ""
        '
        'lbl性別
        '
        Me.Controls.Add(Me.lbl性別)
        Me.lbl性別.AutoSize = True
        Me.lbl性別.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl性別.Location = New System.Drawing.Point(198, 66)
        Me.lbl性別.Name = "lbl性別"
        Me.lbl性別.Size = New System.Drawing.Size(30, 12)
        Me.lbl性別.Text = ""
        '
        'lbl年齢
        '
        Me.Controls.Add(Me.lbl年齢)
        Me.lbl年齢.AutoSize = True
        Me.lbl年齢.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl年齢.Location = New System.Drawing.Point(248, 66)
        Me.lbl年齢.Name = "lbl年齢"
        Me.lbl年齢.Size = New System.Drawing.Size(30, 12)
        Me.lbl年齢.Text = ""
        '
        'cmb検索_区分
        '
        Me.Controls.Add(Me.cmb検索_区分)
        Me.cmb検索_区分.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb検索_区分.Location = New System.Drawing.Point(10, 92)
        Me.cmb検索_区分.Name = "cmb検索_区分"
        Me.cmb検索_区分.Size = New System.Drawing.Size(140, 20)
        '
        'cmb検索_宛先
        '
        Me.Controls.Add(Me.cmb検索_宛先)
        Me.cmb検索_宛先.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb検索_宛先.Location = New System.Drawing.Point(156, 92)
        Me.cmb検索_宛先.Name = "cmb検索_宛先"
        Me.cmb検索_宛先.Size = New System.Drawing.Size(140, 20)
        '
        'cmb検索_作成者
        '
        Me.Controls.Add(Me.cmb検索_作成者)
        Me.cmb検索_作成者.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb検索_作成者.Location = New System.Drawing.Point(302, 92)
        Me.cmb検索_作成者.Name = "cmb検索_作成者"
        Me.cmb検索_作成者.Size = New System.Drawing.Size(140, 20)
        '
        'cmb検索_宛先文字列
        '
        Me.Controls.Add(Me.cmb検索_宛先文字列)
        Me.cmb検索_宛先文字列.Location = New System.Drawing.Point(10, 118)
        Me.cmb検索_宛先文字列.Name = "cmb検索_宛先文字列"
        Me.cmb検索_宛先文字列.Size = New System.Drawing.Size(210, 20)
        '
        'cmb検索_文字列
        '
        Me.Controls.Add(Me.cmb検索_文字列)
        Me.cmb検索_文字列.Location = New System.Drawing.Point(226, 118)
        Me.cmb検索_文字列.Name = "cmb検索_文字列"
        Me.cmb検索_文字列.Size = New System.Drawing.Size(216, 20)
        '
        'rb検索_表題
        '
        Me.Controls.Add(Me.rb検索_表題)
        Me.rb検索_表題.AutoSize = True
        Me.rb検索_表題.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rb検索_表題.Location = New System.Drawing.Point(10, 146)
        Me.rb検索_表題.Name = "rb検索_表題"
        Me.rb検索_表題.Size = New System.Drawing.Size(60, 16)
        Me.rb検索_表題.Text = "表題"
        '
        'rb検索_本文
        '
        Me.Controls.Add(Me.rb検索_本文)
        Me.rb検索_本文.AutoSize = True
        Me.rb検索_本文.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rb検索_本文.Location = New System.Drawing.Point(80, 146)
        Me.rb検索_本文.Name = "rb検索_本文"
        Me.rb検索_本文.Size = New System.Drawing.Size(60, 16)
        Me.rb検索_本文.Text = "本文"
        '
        'Date検索_開始日
        '
        Me.Controls.Add(Me.Date検索_開始日)
        Me.Date検索_開始日.Location = New System.Drawing.Point(150, 144)
        Me.Date検索_開始日.Name = "Date検索_開始日"
        Me.Date検索_開始日.Size = New System.Drawing.Size(125, 19)
        '
        'Date検索_終了日
        '
        Me.Controls.Add(Me.Date検索_終了日)
        Me.Date検索_終了日.Location = New System.Drawing.Point(282, 144)
        Me.Date検索_終了日.Name = "Date検索_終了日"
        Me.Date検索_終了日.Size = New System.Drawing.Size(125, 19)
        '
        'btn検索
        '
        Me.Controls.Add(Me.btn検索)
        Me.btn検索.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn検索.Location = New System.Drawing.Point(10, 170)
        Me.btn検索.Name = "btn検索"
        Me.btn検索.Size = New System.Drawing.Size(90, 22)
        Me.btn検索.Text = "検索"
        '
        'lbl検索結果
        '
        Me.Controls.Add(Me.lbl検索結果)
        Me.lbl検索結果.AutoSize = True
        Me.lbl検索結果.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl検索結果.Location = New System.Drawing.Point(110, 175)
        Me.lbl検索結果.Name = "lbl検索結果"
        Me.lbl検索結果.Size = New System.Drawing.Size(60, 12)
        Me.lbl検索結果.Text = ""
        '
        'Panel検索行
        '
        Me.Controls.Add(Me.Panel検索行)
        Me.Panel検索行.AutoScroll = True
        Me.Panel検索行.Location = New System.Drawing.Point(10, 198)
        Me.Panel検索行.Name = "Panel検索行"
        Me.Panel検索行.Size = New System.Drawing.Size(435, 442)
        '
        'cmb対象年月
        '
        Me.Controls.Add(Me.cmb対象年月)
        Me.cmb対象年月.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb対象年月.Location = New System.Drawing.Point(455, 84)
        Me.cmb対象年月.Name = "cmb対象年月"
        Me.cmb対象年月.Size = New System.Drawing.Size(160, 20)
        '
        'lblロゴ設定
        '
        Me.Controls.Add(Me.lblロゴ設定)
        Me.lblロゴ設定.AutoSize = True
        Me.lblロゴ設定.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblロゴ設定.Location = New System.Drawing.Point(625, 88)
        Me.lblロゴ設定.Name = "lblロゴ設定"
        Me.lblロゴ設定.Size = New System.Drawing.Size(60, 12)
        Me.lblロゴ設定.Text = ""
        '
        'btn先頭
        '
        Me.Controls.Add(Me.btn先頭)
        Me.btn先頭.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn先頭.Location = New System.Drawing.Point(455, 118)
        Me.btn先頭.Name = "btn先頭"
        Me.btn先頭.Size = New System.Drawing.Size(41, 22)
        Me.btn先頭.Text = "先頭"
        '
        'btn前10件
        '
        Me.Controls.Add(Me.btn前10件)
        Me.btn前10件.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn前10件.Location = New System.Drawing.Point(498, 118)
        Me.btn前10件.Name = "btn前10件"
        Me.btn前10件.Size = New System.Drawing.Size(62, 22)
        Me.btn前10件.Text = "前10件"
        '
        'btn次10件
        '
        Me.Controls.Add(Me.btn次10件)
        Me.btn次10件.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn次10件.Location = New System.Drawing.Point(563, 118)
        Me.btn次10件.Name = "btn次10件"
        Me.btn次10件.Size = New System.Drawing.Size(62, 22)
        Me.btn次10件.Text = "次10件"
        '
        'btn末尾
        '
        Me.Controls.Add(Me.btn末尾)
        Me.btn末尾.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn末尾.Location = New System.Drawing.Point(627, 118)
        Me.btn末尾.Name = "btn末尾"
        Me.btn末尾.Size = New System.Drawing.Size(41, 22)
        Me.btn末尾.Text = "末尾"
        '
        'lbl現在表示件数
        '
        Me.Controls.Add(Me.lbl現在表示件数)
        Me.lbl現在表示件数.AutoSize = True
        Me.lbl現在表示件数.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl現在表示件数.Location = New System.Drawing.Point(682, 123)
        Me.lbl現在表示件数.Name = "lbl現在表示件数"
        Me.lbl現在表示件数.Size = New System.Drawing.Size(53, 12)
        Me.lbl現在表示件数.Text = ""
        '
        'Panel追加行ベース
        '
        Me.Controls.Add(Me.Panel追加行ベース)
        Me.Panel追加行ベース.AutoScroll = True
        Me.Panel追加行ベース.Location = New System.Drawing.Point(455, 152)
        Me.Panel追加行ベース.Name = "Panel追加行ベース"
        Me.Panel追加行ベース.Size = New System.Drawing.Size(517, 464)
        '
        'Panel追加行
        '
        Me.Panel追加行ベース.Controls.Add(Me.Panel追加行)
        Me.Panel追加行.AutoSize = True
        Me.Panel追加行.Location = New System.Drawing.Point(0, 0)
        Me.Panel追加行.Name = "Panel追加行"
        Me.Panel追加行.Size = New System.Drawing.Size(496, 189)
        '
        'rb降順
        '
        Me.Controls.Add(Me.rb降順)
        Me.rb降順.AutoSize = True
        Me.rb降順.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rb降順.Location = New System.Drawing.Point(515, 624)
        Me.rb降順.Name = "rb降順"
        Me.rb降順.Size = New System.Drawing.Size(71, 16)
        Me.rb降順.Text = "降順"
        '
        'rb昇順
        '
        Me.Controls.Add(Me.rb昇順)
        Me.rb昇順.AutoSize = True
        Me.rb昇順.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rb昇順.Location = New System.Drawing.Point(595, 624)
        Me.rb昇順.Name = "rb昇順"
        Me.rb昇順.Size = New System.Drawing.Size(71, 16)
        Me.rb昇順.Text = "昇順"
        '
        'rb更新日降順
        '
        Me.Controls.Add(Me.rb更新日降順)
        Me.rb更新日降順.AutoSize = True
        Me.rb更新日降順.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rb更新日降順.Location = New System.Drawing.Point(675, 624)
        Me.rb更新日降順.Name = "rb更新日降順"
        Me.rb更新日降順.Size = New System.Drawing.Size(90, 16)
        Me.rb更新日降順.Text = "更新日降順"
        '
        'lbl登録件数
        '
        Me.Controls.Add(Me.lbl登録件数)
        Me.lbl登録件数.AutoSize = True
        Me.lbl登録件数.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl登録件数.Location = New System.Drawing.Point(867, 627)
        Me.lbl登録件数.Name = "lbl登録件数"
        Me.lbl登録件数.Size = New System.Drawing.Size(41, 12)
        Me.lbl登録件数.Text = ""
        Me.Panel追加行ベース.ResumeLayout(False)
        Me.Panel追加行ベース.PerformLayout()
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1014, 664)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "f日常業務_FAX連絡票"
        Me.Text = "f日常業務_FAX連絡票"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents btn行追加 As System.Windows.Forms.Button
    Friend WithEvents btn保存 As System.Windows.Forms.Button
    Friend WithEvents btn印刷 As System.Windows.Forms.Button
    Friend WithEvents btn行削除 As System.Windows.Forms.Button
    Friend WithEvents lbl姓_かな As System.Windows.Forms.Label
    Friend WithEvents lbl名_かな As System.Windows.Forms.Label
    Friend WithEvents lbl姓 As System.Windows.Forms.Label
    Friend WithEvents lbl名 As System.Windows.Forms.Label
    Friend WithEvents lbl性別 As System.Windows.Forms.Label
    Friend WithEvents lbl年齢 As System.Windows.Forms.Label
    Friend WithEvents cmb検索_区分 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb検索_宛先 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb検索_作成者 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb検索_宛先文字列 As TelmeVik.MyHistoryCombo
    Friend WithEvents cmb検索_文字列 As TelmeVik.MyHistoryCombo
    Friend WithEvents rb検索_表題 As System.Windows.Forms.RadioButton
    Friend WithEvents rb検索_本文 As System.Windows.Forms.RadioButton
    Friend WithEvents Date検索_開始日 As TelmeVik.MyDate
    Friend WithEvents Date検索_終了日 As TelmeVik.MyDate
    Friend WithEvents btn検索 As System.Windows.Forms.Button
    Friend WithEvents lbl検索結果 As System.Windows.Forms.Label
    Friend WithEvents Panel検索行 As System.Windows.Forms.Panel
    Friend WithEvents cmb対象年月 As System.Windows.Forms.ComboBox
    Friend WithEvents lblロゴ設定 As System.Windows.Forms.Label
    Friend WithEvents btn先頭 As System.Windows.Forms.Button
    Friend WithEvents btn前10件 As System.Windows.Forms.Button
    Friend WithEvents btn次10件 As System.Windows.Forms.Button
    Friend WithEvents btn末尾 As System.Windows.Forms.Button
    Friend WithEvents lbl現在表示件数 As System.Windows.Forms.Label
    Friend WithEvents Panel追加行ベース As System.Windows.Forms.Panel
    Friend WithEvents Panel追加行 As System.Windows.Forms.Panel
    Friend WithEvents rb降順 As System.Windows.Forms.RadioButton
    Friend WithEvents rb昇順 As System.Windows.Forms.RadioButton
    Friend WithEvents rb更新日降順 As System.Windows.Forms.RadioButton
    Friend WithEvents lbl登録件数 As System.Windows.Forms.Label
End Class
