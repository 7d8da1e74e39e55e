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
        Me.btn行追加 = New System.Windows.Forms.Button()
        Me.btn保存 = New System.Windows.Forms.Button()
        Me.btn印刷 = New System.Windows.Forms.Button()
        Me.btn行削除 = New System.Windows.Forms.Button()
        Me.Date対象年月日 = New TelmeVik.MyDate()
        Me.lbl年月_年 = New System.Windows.Forms.Label()
        Me.lbl年月_月 = New System.Windows.Forms.Label()
        Me.lbl年月_日 = New System.Windows.Forms.Label()
        Me.lbl年月_曜日 = New System.Windows.Forms.Label()
        Me.My日常業務_検索パネル1 = New TelmeVik.My記録系_検索パネル()
        Me.btn先頭 = New System.Windows.Forms.Button()
        Me.btn前10件 = New System.Windows.Forms.Button()
        Me.btn次10件 = New System.Windows.Forms.Button()
        Me.btn末尾 = New System.Windows.Forms.Button()
        Me.lbl現在表示件数 = New System.Windows.Forms.Label()
        Me.Panel追加行ベース = New System.Windows.Forms.Panel()
        Me.Panel追加行 = New System.Windows.Forms.Panel()
        Me.rb降順 = New System.Windows.Forms.RadioButton()
        Me.rb昇順 = New System.Windows.Forms.RadioButton()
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
        'Date対象年月日
        '
        Me.Controls.Add(Me.Date対象年月日)
        Me.Date対象年月日.Location = New System.Drawing.Point(25, 80)
        Me.Date対象年月日.Name = "Date対象年月日"
        Me.Date対象年月日.Size = New System.Drawing.Size(125, 19)
        '
        'lbl年月_年
        '
        Me.Controls.Add(Me.lbl年月_年)
        Me.lbl年月_年.AutoSize = True
        Me.lbl年月_年.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl年月_年.Location = New System.Drawing.Point(160, 84)
        Me.lbl年月_年.Name = "lbl年月_年"
        Me.lbl年月_年.Size = New System.Drawing.Size(17, 12)
        Me.lbl年月_年.Text = ""
        '
        'lbl年月_月
        '
        Me.Controls.Add(Me.lbl年月_月)
        Me.lbl年月_月.AutoSize = True
        Me.lbl年月_月.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl年月_月.Location = New System.Drawing.Point(182, 84)
        Me.lbl年月_月.Name = "lbl年月_月"
        Me.lbl年月_月.Size = New System.Drawing.Size(17, 12)
        Me.lbl年月_月.Text = ""
        '
        'lbl年月_日
        '
        Me.Controls.Add(Me.lbl年月_日)
        Me.lbl年月_日.AutoSize = True
        Me.lbl年月_日.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl年月_日.Location = New System.Drawing.Point(204, 84)
        Me.lbl年月_日.Name = "lbl年月_日"
        Me.lbl年月_日.Size = New System.Drawing.Size(17, 12)
        Me.lbl年月_日.Text = ""
        '
        'lbl年月_曜日
        '
        Me.Controls.Add(Me.lbl年月_曜日)
        Me.lbl年月_曜日.AutoSize = True
        Me.lbl年月_曜日.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl年月_曜日.Location = New System.Drawing.Point(226, 84)
        Me.lbl年月_曜日.Name = "lbl年月_曜日"
        Me.lbl年月_曜日.Size = New System.Drawing.Size(41, 12)
        Me.lbl年月_曜日.Text = ""
        '
        'My日常業務_検索パネル1
        '
        Me.Controls.Add(Me.My日常業務_検索パネル1)
        Me.My日常業務_検索パネル1.Location = New System.Drawing.Point(25, 109)
        Me.My日常業務_検索パネル1.Name = "My日常業務_検索パネル1"
        Me.My日常業務_検索パネル1.Size = New System.Drawing.Size(424, 537)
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
        Me.Name = "f日常業務_報告連絡"
        Me.Text = "f日常業務_報告連絡"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents btn行追加 As System.Windows.Forms.Button
    Friend WithEvents btn保存 As System.Windows.Forms.Button
    Friend WithEvents btn印刷 As System.Windows.Forms.Button
    Friend WithEvents btn行削除 As System.Windows.Forms.Button
    Friend WithEvents Date対象年月日 As TelmeVik.MyDate
    Friend WithEvents lbl年月_年 As System.Windows.Forms.Label
    Friend WithEvents lbl年月_月 As System.Windows.Forms.Label
    Friend WithEvents lbl年月_日 As System.Windows.Forms.Label
    Friend WithEvents lbl年月_曜日 As System.Windows.Forms.Label
    Friend WithEvents My日常業務_検索パネル1 As TelmeVik.My記録系_検索パネル
    Friend WithEvents btn先頭 As System.Windows.Forms.Button
    Friend WithEvents btn前10件 As System.Windows.Forms.Button
    Friend WithEvents btn次10件 As System.Windows.Forms.Button
    Friend WithEvents btn末尾 As System.Windows.Forms.Button
    Friend WithEvents lbl現在表示件数 As System.Windows.Forms.Label
    Friend WithEvents Panel追加行ベース As System.Windows.Forms.Panel
    Friend WithEvents Panel追加行 As System.Windows.Forms.Panel
    Friend WithEvents rb降順 As System.Windows.Forms.RadioButton
    Friend WithEvents rb昇順 As System.Windows.Forms.RadioButton
    Friend WithEvents lbl登録件数 As System.Windows.Forms.Label
End Class
