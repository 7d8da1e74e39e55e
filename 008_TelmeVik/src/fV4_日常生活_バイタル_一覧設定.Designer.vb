<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fV4_日常生活_バイタル_一覧設定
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
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.My一覧SelectListコントロール付き1 = New TelmeVik.My一覧SelectListコントロール付き()
        Me.lbl表示件数 = New System.Windows.Forms.Label()
        Me.cmb建物区分 = New System.Windows.Forms.ComboBox()
        Me.cmb記録日時 = New System.Windows.Forms.ComboBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.btn新規 = New System.Windows.Forms.Button()
        Me.btn保存 = New System.Windows.Forms.Button()
        Me.date記録日時 = New TelmeVik.MyDate()
        Me.time記録日時 = New TelmeVik.MyTime()
        Me.lbl記録日時 = New System.Windows.Forms.Label()
        Me.lbl今回日時 = New System.Windows.Forms.Label()
        Me.btn削除 = New System.Windows.Forms.Button()
        Me.btn印刷 = New System.Windows.Forms.Button()
        Me.lbl前回日時 = New System.Windows.Forms.Label()
        Me.zBase見出し = New System.Windows.Forms.Panel()
        Me.zBase合計 = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.btn一覧設定 = New TelmeVik.MyButton()
        Me.btn利用者別設定 = New TelmeVik.MyButton()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.zBaseスケジュール区分 = New System.Windows.Forms.Panel()
        Me.My日付表示パネル1 = New TelmeVik.My日付表示パネル()
        Me.zBase見出し.SuspendLayout()
        Me.zBase合計.SuspendLayout()
        Me.zBaseスケジュール区分.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn新規
        '
        Me.Controls.Add(Me.btn新規)
        Me.btn新規.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn新規.Location = New System.Drawing.Point(738, 47)
        Me.btn新規.Name = "btn新規"
        Me.btn新規.Size = New System.Drawing.Size(59, 22)
        Me.btn新規.Text = "新規"
        '
        'btn保存
        '
        Me.Controls.Add(Me.btn保存)
        Me.btn保存.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn保存.Location = New System.Drawing.Point(799, 47)
        Me.btn保存.Name = "btn保存"
        Me.btn保存.Size = New System.Drawing.Size(59, 22)
        Me.btn保存.Text = "保存"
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
        'btn印刷
        '
        Me.Controls.Add(Me.btn印刷)
        Me.btn印刷.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn印刷.Location = New System.Drawing.Point(860, 47)
        Me.btn印刷.Name = "btn印刷"
        Me.btn印刷.Size = New System.Drawing.Size(59, 22)
        Me.btn印刷.Text = "印刷"
        '
        'My一覧SelectListコントロール付き1
        '
        Me.Controls.Add(Me.My一覧SelectListコントロール付き1)
        Me.My一覧SelectListコントロール付き1.Location = New System.Drawing.Point(10, 150)
        Me.My一覧SelectListコントロール付き1.Name = "My一覧SelectListコントロール付き1"
        Me.My一覧SelectListコントロール付き1.Size = New System.Drawing.Size(150, 20)
        '
        'lbl表示件数
        '
        Me.Controls.Add(Me.lbl表示件数)
        Me.lbl表示件数.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl表示件数.AutoSize = True
        Me.lbl表示件数.Location = New System.Drawing.Point(168, 150)
        Me.lbl表示件数.Name = "lbl表示件数"
        Me.lbl表示件数.Size = New System.Drawing.Size(120, 12)
        Me.lbl表示件数.Text = "表示件数"
        '
        'cmb建物区分
        '
        Me.Controls.Add(Me.cmb建物区分)
        Me.cmb建物区分.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb建物区分.Location = New System.Drawing.Point(296, 150)
        Me.cmb建物区分.Name = "cmb建物区分"
        Me.cmb建物区分.Size = New System.Drawing.Size(150, 20)
        '
        'cmb記録日時
        '
        Me.Controls.Add(Me.cmb記録日時)
        Me.cmb記録日時.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb記録日時.Location = New System.Drawing.Point(454, 150)
        Me.cmb記録日時.Name = "cmb記録日時"
        Me.cmb記録日時.Size = New System.Drawing.Size(150, 20)
        '
        'CheckBox1
        '
        Me.Controls.Add(Me.CheckBox1)
        Me.CheckBox1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(612, 150)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(180, 16)
        Me.CheckBox1.Text = "CheckBox1"
        '
        'date記録日時
        '
        Me.Controls.Add(Me.date記録日時)
        Me.date記録日時.Location = New System.Drawing.Point(800, 150)
        Me.date記録日時.Name = "date記録日時"
        Me.date記録日時.Size = New System.Drawing.Size(125, 19)
        '
        'time記録日時
        '
        Me.Controls.Add(Me.time記録日時)
        Me.time記録日時.Location = New System.Drawing.Point(10, 176)
        Me.time記録日時.Name = "time記録日時"
        Me.time記録日時.Size = New System.Drawing.Size(60, 19)
        '
        'lbl記録日時
        '
        Me.Controls.Add(Me.lbl記録日時)
        Me.lbl記録日時.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl記録日時.AutoSize = True
        Me.lbl記録日時.Location = New System.Drawing.Point(78, 176)
        Me.lbl記録日時.Name = "lbl記録日時"
        Me.lbl記録日時.Size = New System.Drawing.Size(120, 12)
        Me.lbl記録日時.Text = "記録日時"
        '
        'lbl今回日時
        '
        Me.Controls.Add(Me.lbl今回日時)
        Me.lbl今回日時.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl今回日時.AutoSize = True
        Me.lbl今回日時.Location = New System.Drawing.Point(206, 176)
        Me.lbl今回日時.Name = "lbl今回日時"
        Me.lbl今回日時.Size = New System.Drawing.Size(120, 12)
        Me.lbl今回日時.Text = "今回日時"
        '
        'lbl前回日時
        '
        Me.Controls.Add(Me.lbl前回日時)
        Me.lbl前回日時.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl前回日時.AutoSize = True
        Me.lbl前回日時.Location = New System.Drawing.Point(334, 176)
        Me.lbl前回日時.Name = "lbl前回日時"
        Me.lbl前回日時.Size = New System.Drawing.Size(120, 12)
        Me.lbl前回日時.Text = "前回日時"
        '
        'zBase見出し
        '
        Me.Controls.Add(Me.zBase見出し)
        Me.zBase見出し.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.zBase見出し.Location = New System.Drawing.Point(10, 205)
        Me.zBase見出し.Name = "zBase見出し"
        Me.zBase見出し.Size = New System.Drawing.Size(465, 24)
        '
        'zBase合計
        '
        Me.Controls.Add(Me.zBase合計)
        '
        'Label4
        '
        Me.zBase合計.Controls.Add(Me.Label4)
        Me.Label4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(8, 18)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(120, 12)
        Me.Label4.Text = "Label4"
        '
        'Label12
        '
        Me.zBase合計.Controls.Add(Me.Label12)
        Me.Label12.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(136, 18)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(120, 12)
        Me.Label12.Text = "Label12"
        '
        'btn一覧設定
        '
        Me.zBase合計.Controls.Add(Me.btn一覧設定)
        Me.btn一覧設定.Location = New System.Drawing.Point(264, 18)
        Me.btn一覧設定.Name = "btn一覧設定"
        Me.btn一覧設定.Size = New System.Drawing.Size(150, 20)
        Me.btn一覧設定.Text = "一覧設定"
        '
        'btn利用者別設定
        '
        Me.zBase合計.Controls.Add(Me.btn利用者別設定)
        Me.btn利用者別設定.Location = New System.Drawing.Point(8, 44)
        Me.btn利用者別設定.Name = "btn利用者別設定"
        Me.btn利用者別設定.Size = New System.Drawing.Size(150, 20)
        Me.btn利用者別設定.Text = "利用者別設定"
        '
        'CheckBox2
        '
        Me.zBase合計.Controls.Add(Me.CheckBox2)
        Me.CheckBox2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(166, 44)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(180, 16)
        Me.CheckBox2.Text = "CheckBox2"
        '
        'CheckBox3
        '
        Me.zBase合計.Controls.Add(Me.CheckBox3)
        Me.CheckBox3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Location = New System.Drawing.Point(8, 70)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(180, 16)
        Me.CheckBox3.Text = "CheckBox3"
        Me.zBase合計.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.zBase合計.Location = New System.Drawing.Point(485, 205)
        Me.zBase合計.Name = "zBase合計"
        Me.zBase合計.Size = New System.Drawing.Size(465, 94)
        '
        'zBaseスケジュール区分
        '
        Me.Controls.Add(Me.zBaseスケジュール区分)
        '
        'My日付表示パネル1
        '
        Me.zBaseスケジュール区分.Controls.Add(Me.My日付表示パネル1)
        Me.My日付表示パネル1.Location = New System.Drawing.Point(8, 18)
        Me.My日付表示パネル1.Name = "My日付表示パネル1"
        Me.My日付表示パネル1.Size = New System.Drawing.Size(150, 20)
        Me.zBaseスケジュール区分.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.zBaseスケジュール区分.Location = New System.Drawing.Point(10, 237)
        Me.zBaseスケジュール区分.Name = "zBaseスケジュール区分"
        Me.zBaseスケジュール区分.Size = New System.Drawing.Size(465, 46)
        Me.Controls.Add(Me.PictureBox1)
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabStop = False
        Me.zBase見出し.ResumeLayout(False)
        Me.zBase見出し.PerformLayout()
        Me.zBase合計.ResumeLayout(False)
        Me.zBase合計.PerformLayout()
        Me.zBaseスケジュール区分.ResumeLayout(False)
        Me.zBaseスケジュール区分.PerformLayout()
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1014, 664)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "fV4_日常生活_バイタル_一覧設定"
        Me.Text = "fV4_日常生活_バイタル_一覧設定"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents My一覧SelectListコントロール付き1 As TelmeVik.My一覧SelectListコントロール付き
    Friend WithEvents lbl表示件数 As System.Windows.Forms.Label
    Friend WithEvents cmb建物区分 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb記録日時 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents btn新規 As System.Windows.Forms.Button
    Friend WithEvents btn保存 As System.Windows.Forms.Button
    Friend WithEvents date記録日時 As TelmeVik.MyDate
    Friend WithEvents time記録日時 As TelmeVik.MyTime
    Friend WithEvents lbl記録日時 As System.Windows.Forms.Label
    Friend WithEvents lbl今回日時 As System.Windows.Forms.Label
    Friend WithEvents btn削除 As System.Windows.Forms.Button
    Friend WithEvents btn印刷 As System.Windows.Forms.Button
    Friend WithEvents lbl前回日時 As System.Windows.Forms.Label
    Friend WithEvents zBase見出し As System.Windows.Forms.Panel
    Friend WithEvents zBase合計 As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents btn一覧設定 As TelmeVik.MyButton
    Friend WithEvents btn利用者別設定 As TelmeVik.MyButton
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents zBaseスケジュール区分 As System.Windows.Forms.Panel
    Friend WithEvents My日付表示パネル1 As TelmeVik.My日付表示パネル
End Class
