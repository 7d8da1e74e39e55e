<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f日常業務_報告連絡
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
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.My日常業務_検索パネル1 = New TelmeVik.My記録系_検索パネル()
        Me.Panel追加行 = New System.Windows.Forms.Panel()
        Me.Panel追加行ベース = New System.Windows.Forms.Panel()
        Me.btn先頭 = New System.Windows.Forms.Button()
        Me.btn前10件 = New System.Windows.Forms.Button()
        Me.btn次10件 = New System.Windows.Forms.Button()
        Me.btn末尾 = New System.Windows.Forms.Button()
        Me.lbl現在表示件数 = New System.Windows.Forms.Label()
        Me.rb昇順 = New System.Windows.Forms.RadioButton()
        Me.rb降順 = New System.Windows.Forms.RadioButton()
        Me.lbl登録件数 = New System.Windows.Forms.Label()
        Me.btn行追加 = New System.Windows.Forms.Button()
        Me.btn行削除 = New System.Windows.Forms.Button()
        Me.Date対象年月日 = New TelmeVik.MyDate()
        Me.btn印刷 = New System.Windows.Forms.Button()
        Me.chk経過記録にも反映 = New System.Windows.Forms.CheckBox()
        Me.chk注意事項にも反映 = New System.Windows.Forms.CheckBox()
        Me.date登録日 = New TelmeVik.MyDate()
        Me.time登録時間 = New TelmeVik.MyTime()
        Me.base背景 = New System.Windows.Forms.PictureBox()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.lbl姓名 = New System.Windows.Forms.Label()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.picタイトル = New System.Windows.Forms.PictureBox()
        Me.btn削除 = New System.Windows.Forms.Button()
        Me.cmbMyサービス種別 = New TelmeVik.Myサービス種別ComboBox()
        Me.lbl年月_年 = New System.Windows.Forms.Label()
        Me.lbl年月_月 = New System.Windows.Forms.Label()
        Me.lbl年月_日 = New System.Windows.Forms.Label()
        Me.lbl年月_曜日 = New System.Windows.Forms.Label()
        Me.lblサービス種類タイトル = New System.Windows.Forms.Label()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.Panel追加行.SuspendLayout()
        Me.Panel追加行ベース.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn印刷
        '
        Me.Controls.Add(Me.btn印刷)
        Me.btn印刷.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn印刷.Location = New System.Drawing.Point(860, 47)
        Me.btn印刷.Name = "btn印刷"
        Me.btn印刷.Tag = "印刷"
        Me.btn印刷.Size = New System.Drawing.Size(59, 22)
        Me.btn印刷.Text = "印刷"
        '
        'btn削除
        '
        Me.Controls.Add(Me.btn削除)
        Me.btn削除.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn削除.Location = New System.Drawing.Point(921, 47)
        Me.btn削除.Name = "btn削除"
        Me.btn削除.Size = New System.Drawing.Size(59, 22)
        Me.btn削除.Text = "削除"
        '
        'My日常業務_検索パネル1
        '
        Me.Controls.Add(Me.My日常業務_検索パネル1)
        Me.My日常業務_検索パネル1.Location = New System.Drawing.Point(10, 150)
        Me.My日常業務_検索パネル1.Name = "My日常業務_検索パネル1"
        Me.My日常業務_検索パネル1.Size = New System.Drawing.Size(150, 20)
        '
        'Panel追加行
        '
        Me.Controls.Add(Me.Panel追加行)
        Me.Panel追加行.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Panel追加行.Location = New System.Drawing.Point(10, 180)
        Me.Panel追加行.Name = "Panel追加行"
        Me.Panel追加行.Size = New System.Drawing.Size(465, 24)
        '
        'Panel追加行ベース
        '
        Me.Controls.Add(Me.Panel追加行ベース)
        '
        'btn先頭
        '
        Me.Panel追加行ベース.Controls.Add(Me.btn先頭)
        Me.btn先頭.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn先頭.Location = New System.Drawing.Point(8, 18)
        Me.btn先頭.Name = "btn先頭"
        Me.btn先頭.Size = New System.Drawing.Size(90, 22)
        Me.btn先頭.Text = "先頭"
        '
        'btn前10件
        '
        Me.Panel追加行ベース.Controls.Add(Me.btn前10件)
        Me.btn前10件.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn前10件.Location = New System.Drawing.Point(106, 18)
        Me.btn前10件.Name = "btn前10件"
        Me.btn前10件.Size = New System.Drawing.Size(90, 22)
        Me.btn前10件.Text = "前10件"
        '
        'btn次10件
        '
        Me.Panel追加行ベース.Controls.Add(Me.btn次10件)
        Me.btn次10件.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn次10件.Location = New System.Drawing.Point(204, 18)
        Me.btn次10件.Name = "btn次10件"
        Me.btn次10件.Size = New System.Drawing.Size(90, 22)
        Me.btn次10件.Text = "次10件"
        '
        'btn末尾
        '
        Me.Panel追加行ベース.Controls.Add(Me.btn末尾)
        Me.btn末尾.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn末尾.Location = New System.Drawing.Point(302, 18)
        Me.btn末尾.Name = "btn末尾"
        Me.btn末尾.Size = New System.Drawing.Size(90, 22)
        Me.btn末尾.Text = "末尾"
        '
        'lbl現在表示件数
        '
        Me.Panel追加行ベース.Controls.Add(Me.lbl現在表示件数)
        Me.lbl現在表示件数.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl現在表示件数.AutoSize = True
        Me.lbl現在表示件数.Location = New System.Drawing.Point(8, 46)
        Me.lbl現在表示件数.Name = "lbl現在表示件数"
        Me.lbl現在表示件数.Size = New System.Drawing.Size(120, 12)
        Me.lbl現在表示件数.Text = "現在表示件数"
        '
        'rb昇順
        '
        Me.Panel追加行ベース.Controls.Add(Me.rb昇順)
        Me.rb昇順.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rb昇順.AutoSize = True
        Me.rb昇順.Location = New System.Drawing.Point(136, 46)
        Me.rb昇順.Name = "rb昇順"
        Me.rb昇順.Size = New System.Drawing.Size(120, 16)
        Me.rb昇順.Text = "昇順"
        '
        'rb降順
        '
        Me.Panel追加行ベース.Controls.Add(Me.rb降順)
        Me.rb降順.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rb降順.AutoSize = True
        Me.rb降順.Location = New System.Drawing.Point(264, 46)
        Me.rb降順.Name = "rb降順"
        Me.rb降順.Size = New System.Drawing.Size(120, 16)
        Me.rb降順.Text = "降順"
        '
        'lbl登録件数
        '
        Me.Panel追加行ベース.Controls.Add(Me.lbl登録件数)
        Me.lbl登録件数.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl登録件数.AutoSize = True
        Me.lbl登録件数.Location = New System.Drawing.Point(8, 68)
        Me.lbl登録件数.Name = "lbl登録件数"
        Me.lbl登録件数.Size = New System.Drawing.Size(120, 12)
        Me.lbl登録件数.Text = "登録件数"
        '
        'btn行追加
        '
        Me.Panel追加行ベース.Controls.Add(Me.btn行追加)
        Me.btn行追加.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn行追加.Location = New System.Drawing.Point(136, 68)
        Me.btn行追加.Name = "btn行追加"
        Me.btn行追加.Size = New System.Drawing.Size(90, 22)
        Me.btn行追加.Text = "行追加"
        '
        'btn行削除
        '
        Me.Panel追加行ベース.Controls.Add(Me.btn行削除)
        Me.btn行削除.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn行削除.Location = New System.Drawing.Point(234, 68)
        Me.btn行削除.Name = "btn行削除"
        Me.btn行削除.Size = New System.Drawing.Size(90, 22)
        Me.btn行削除.Text = "行削除"
        '
        'Date対象年月日
        '
        Me.Panel追加行ベース.Controls.Add(Me.Date対象年月日)
        Me.Date対象年月日.Location = New System.Drawing.Point(8, 96)
        Me.Date対象年月日.Name = "Date対象年月日"
        Me.Date対象年月日.Size = New System.Drawing.Size(125, 19)
        '
        'chk経過記録にも反映
        '
        Me.Panel追加行ベース.Controls.Add(Me.chk経過記録にも反映)
        Me.chk経過記録にも反映.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk経過記録にも反映.AutoSize = True
        Me.chk経過記録にも反映.Location = New System.Drawing.Point(141, 96)
        Me.chk経過記録にも反映.Name = "chk経過記録にも反映"
        Me.chk経過記録にも反映.Size = New System.Drawing.Size(180, 16)
        Me.chk経過記録にも反映.Text = "経過記録にも反映"
        '
        'chk注意事項にも反映
        '
        Me.Panel追加行ベース.Controls.Add(Me.chk注意事項にも反映)
        Me.chk注意事項にも反映.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk注意事項にも反映.AutoSize = True
        Me.chk注意事項にも反映.Location = New System.Drawing.Point(8, 121)
        Me.chk注意事項にも反映.Name = "chk注意事項にも反映"
        Me.chk注意事項にも反映.Size = New System.Drawing.Size(180, 16)
        Me.chk注意事項にも反映.Text = "注意事項にも反映"
        '
        'date登録日
        '
        Me.Panel追加行ベース.Controls.Add(Me.date登録日)
        Me.date登録日.Location = New System.Drawing.Point(196, 121)
        Me.date登録日.Name = "date登録日"
        Me.date登録日.Size = New System.Drawing.Size(125, 19)
        '
        'time登録時間
        '
        Me.Panel追加行ベース.Controls.Add(Me.time登録時間)
        Me.time登録時間.Location = New System.Drawing.Point(329, 121)
        Me.time登録時間.Name = "time登録時間"
        Me.time登録時間.Size = New System.Drawing.Size(60, 19)
        '
        'base背景
        '
        Me.Panel追加行ベース.Controls.Add(Me.base背景)
        Me.base背景.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.base背景.Location = New System.Drawing.Point(397, 121)
        Me.base背景.Name = "base背景"
        Me.base背景.Size = New System.Drawing.Size(40, 40)
        '
        'btnCancel
        '
        Me.Panel追加行ベース.Controls.Add(Me.btnCancel)
        Me.btnCancel.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnCancel.Location = New System.Drawing.Point(8, 167)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(90, 22)
        Me.btnCancel.Text = "Cancel"
        '
        'lbl姓名
        '
        Me.Panel追加行ベース.Controls.Add(Me.lbl姓名)
        Me.lbl姓名.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl姓名.AutoSize = True
        Me.lbl姓名.Location = New System.Drawing.Point(106, 167)
        Me.lbl姓名.Name = "lbl姓名"
        Me.lbl姓名.Size = New System.Drawing.Size(120, 12)
        Me.lbl姓名.Text = "姓名"
        '
        'btnOK
        '
        Me.Panel追加行ベース.Controls.Add(Me.btnOK)
        Me.btnOK.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnOK.Location = New System.Drawing.Point(234, 167)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(90, 22)
        Me.btnOK.Text = "OK"
        '
        'picタイトル
        '
        Me.Panel追加行ベース.Controls.Add(Me.picタイトル)
        Me.picタイトル.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.picタイトル.Location = New System.Drawing.Point(332, 167)
        Me.picタイトル.Name = "picタイトル"
        Me.picタイトル.Size = New System.Drawing.Size(40, 40)
        '
        'cmbMyサービス種別
        '
        Me.Panel追加行ベース.Controls.Add(Me.cmbMyサービス種別)
        Me.cmbMyサービス種別.Location = New System.Drawing.Point(8, 213)
        Me.cmbMyサービス種別.Name = "cmbMyサービス種別"
        Me.cmbMyサービス種別.Size = New System.Drawing.Size(150, 20)
        '
        'lbl年月_年
        '
        Me.Panel追加行ベース.Controls.Add(Me.lbl年月_年)
        Me.lbl年月_年.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl年月_年.AutoSize = True
        Me.lbl年月_年.Location = New System.Drawing.Point(166, 213)
        Me.lbl年月_年.Name = "lbl年月_年"
        Me.lbl年月_年.Size = New System.Drawing.Size(120, 12)
        Me.lbl年月_年.Text = "年月_年"
        '
        'lbl年月_月
        '
        Me.Panel追加行ベース.Controls.Add(Me.lbl年月_月)
        Me.lbl年月_月.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl年月_月.AutoSize = True
        Me.lbl年月_月.Location = New System.Drawing.Point(294, 213)
        Me.lbl年月_月.Name = "lbl年月_月"
        Me.lbl年月_月.Size = New System.Drawing.Size(120, 12)
        Me.lbl年月_月.Text = "年月_月"
        '
        'lbl年月_日
        '
        Me.Panel追加行ベース.Controls.Add(Me.lbl年月_日)
        Me.lbl年月_日.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl年月_日.AutoSize = True
        Me.lbl年月_日.Location = New System.Drawing.Point(8, 239)
        Me.lbl年月_日.Name = "lbl年月_日"
        Me.lbl年月_日.Size = New System.Drawing.Size(120, 12)
        Me.lbl年月_日.Text = "年月_日"
        '
        'lbl年月_曜日
        '
        Me.Panel追加行ベース.Controls.Add(Me.lbl年月_曜日)
        Me.lbl年月_曜日.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl年月_曜日.AutoSize = True
        Me.lbl年月_曜日.Location = New System.Drawing.Point(136, 239)
        Me.lbl年月_曜日.Name = "lbl年月_曜日"
        Me.lbl年月_曜日.Size = New System.Drawing.Size(120, 12)
        Me.lbl年月_曜日.Text = "年月_曜日"
        '
        'lblサービス種類タイトル
        '
        Me.Panel追加行ベース.Controls.Add(Me.lblサービス種類タイトル)
        Me.lblサービス種類タイトル.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblサービス種類タイトル.AutoSize = True
        Me.lblサービス種類タイトル.Location = New System.Drawing.Point(264, 239)
        Me.lblサービス種類タイトル.Name = "lblサービス種類タイトル"
        Me.lblサービス種類タイトル.Size = New System.Drawing.Size(120, 12)
        Me.lblサービス種類タイトル.Text = "サービス種類タイトル"
        '
        'TextBox4
        '
        Me.Panel追加行ベース.Controls.Add(Me.TextBox4)
        Me.TextBox4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox4.Location = New System.Drawing.Point(8, 257)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(300, 19)
        Me.Panel追加行ベース.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Panel追加行ベース.Location = New System.Drawing.Point(485, 180)
        Me.Panel追加行ベース.Name = "Panel追加行ベース"
        Me.Panel追加行ベース.Size = New System.Drawing.Size(465, 284)
        Me.Panel追加行.ResumeLayout(False)
        Me.Panel追加行.PerformLayout()
        Me.Panel追加行ベース.ResumeLayout(False)
        Me.Panel追加行ベース.PerformLayout()
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1014, 664)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "f日常業務_報告連絡"
        Me.Text = "f日常業務_報告連絡"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents My日常業務_検索パネル1 As TelmeVik.My記録系_検索パネル
    Friend WithEvents Panel追加行 As System.Windows.Forms.Panel
    Friend WithEvents Panel追加行ベース As System.Windows.Forms.Panel
    Friend WithEvents btn先頭 As System.Windows.Forms.Button
    Friend WithEvents btn前10件 As System.Windows.Forms.Button
    Friend WithEvents btn次10件 As System.Windows.Forms.Button
    Friend WithEvents btn末尾 As System.Windows.Forms.Button
    Friend WithEvents lbl現在表示件数 As System.Windows.Forms.Label
    Friend WithEvents rb昇順 As System.Windows.Forms.RadioButton
    Friend WithEvents rb降順 As System.Windows.Forms.RadioButton
    Friend WithEvents lbl登録件数 As System.Windows.Forms.Label
    Friend WithEvents btn行追加 As System.Windows.Forms.Button
    Friend WithEvents btn行削除 As System.Windows.Forms.Button
    Friend WithEvents Date対象年月日 As TelmeVik.MyDate
    Friend WithEvents btn印刷 As System.Windows.Forms.Button
    Friend WithEvents chk経過記録にも反映 As System.Windows.Forms.CheckBox
    Friend WithEvents chk注意事項にも反映 As System.Windows.Forms.CheckBox
    Friend WithEvents date登録日 As TelmeVik.MyDate
    Friend WithEvents time登録時間 As TelmeVik.MyTime
    Friend WithEvents base背景 As System.Windows.Forms.PictureBox
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents lbl姓名 As System.Windows.Forms.Label
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents picタイトル As System.Windows.Forms.PictureBox
    Friend WithEvents btn削除 As System.Windows.Forms.Button
    Friend WithEvents cmbMyサービス種別 As TelmeVik.Myサービス種別ComboBox
    Friend WithEvents lbl年月_年 As System.Windows.Forms.Label
    Friend WithEvents lbl年月_月 As System.Windows.Forms.Label
    Friend WithEvents lbl年月_日 As System.Windows.Forms.Label
    Friend WithEvents lbl年月_曜日 As System.Windows.Forms.Label
    Friend WithEvents lblサービス種類タイトル As System.Windows.Forms.Label
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
