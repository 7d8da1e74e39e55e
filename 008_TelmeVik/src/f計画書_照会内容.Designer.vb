<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f計画書_照会内容
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.btn印刷 = New System.Windows.Forms.Button
        Me.btn保存 = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.lbl計画書1作成日 = New System.Windows.Forms.Label
        Me.cmb照会作成日 = New System.Windows.Forms.ComboBox
        Me.lbl開催 = New System.Windows.Forms.Label
        Me.btn削除照会 = New System.Windows.Forms.Button
        Me.btn新規 = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.txt照会内容_理由 = New System.Windows.Forms.TextBox
        Me.gb1 = New System.Windows.Forms.GroupBox
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.My照会内容パネル1 = New TelmeVik.My照会内容パネル
        Me.My居宅_計画書PageButton1 = New TelmeVik.My居宅_計画書PageButton
        Me.My利用者パネル1 = New TelmeVik.My利用者パネル
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Date作成年月日 = New TelmeVik.MyDate
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.gb1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Image = My.Resources.Resources.背景_2_計画
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(1020, 667)
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
        '
        'btn印刷
        '
        Me.btn印刷.Location = New System.Drawing.Point(863, 44)
        Me.btn印刷.Name = "btn印刷"
        Me.btn印刷.Size = New System.Drawing.Size(58, 22)
        Me.btn印刷.TabIndex = 2
        Me.btn印刷.Tag = "印刷"
        Me.btn印刷.Text = "印刷"
        Me.btn印刷.UseVisualStyleBackColor = True
        '
        'btn保存
        '
        Me.btn保存.Location = New System.Drawing.Point(799, 44)
        Me.btn保存.Name = "btn保存"
        Me.btn保存.Size = New System.Drawing.Size(58, 22)
        Me.btn保存.TabIndex = 1
        Me.btn保存.Tag = "保存"
        Me.btn保存.Text = "保存"
        Me.btn保存.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.lbl計画書1作成日)
        Me.GroupBox1.Controls.Add(Me.cmb照会作成日)
        Me.GroupBox1.Controls.Add(Me.lbl開催)
        Me.GroupBox1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Location = New System.Drawing.Point(727, 73)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(258, 83)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "照会内容"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(6, 60)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(126, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "計画書(1)作成日："
        '
        'lbl計画書1作成日
        '
        Me.lbl計画書1作成日.AutoSize = True
        Me.lbl計画書1作成日.BackColor = System.Drawing.Color.Transparent
        Me.lbl計画書1作成日.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl計画書1作成日.ForeColor = System.Drawing.Color.Black
        Me.lbl計画書1作成日.Location = New System.Drawing.Point(129, 60)
        Me.lbl計画書1作成日.Name = "lbl計画書1作成日"
        Me.lbl計画書1作成日.Size = New System.Drawing.Size(49, 13)
        Me.lbl計画書1作成日.TabIndex = 3
        Me.lbl計画書1作成日.Text = "Label1"
        '
        'cmb照会作成日
        '
        Me.cmb照会作成日.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb照会作成日.FormattingEnabled = True
        Me.cmb照会作成日.Location = New System.Drawing.Point(6, 30)
        Me.cmb照会作成日.Name = "cmb照会作成日"
        Me.cmb照会作成日.Size = New System.Drawing.Size(248, 20)
        Me.cmb照会作成日.TabIndex = 0
        '
        'lbl開催
        '
        Me.lbl開催.AutoSize = True
        Me.lbl開催.ForeColor = System.Drawing.Color.Black
        Me.lbl開催.Location = New System.Drawing.Point(3, 15)
        Me.lbl開催.Name = "lbl開催"
        Me.lbl開催.Size = New System.Drawing.Size(179, 12)
        Me.lbl開催.TabIndex = 1
        Me.lbl開催.Text = "計画書No - 対応する担当者会議"
        '
        'btn削除照会
        '
        Me.btn削除照会.ForeColor = System.Drawing.Color.Black
        Me.btn削除照会.Location = New System.Drawing.Point(927, 44)
        Me.btn削除照会.Name = "btn削除照会"
        Me.btn削除照会.Size = New System.Drawing.Size(49, 22)
        Me.btn削除照会.TabIndex = 3
        Me.btn削除照会.Tag = "削除"
        Me.btn削除照会.Text = "削除"
        Me.btn削除照会.UseVisualStyleBackColor = True
        '
        'btn新規
        '
        Me.btn新規.ForeColor = System.Drawing.Color.Black
        Me.btn新規.Location = New System.Drawing.Point(735, 44)
        Me.btn新規.Name = "btn新規"
        Me.btn新規.Size = New System.Drawing.Size(58, 22)
        Me.btn新規.TabIndex = 0
        Me.btn新規.Tag = "新規"
        Me.btn新規.Text = "新規"
        Me.btn新規.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.GroupBox2.Controls.Add(Me.txt照会内容_理由)
        Me.GroupBox2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(307, 161)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(567, 93)
        Me.GroupBox2.TabIndex = 6
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "サービス担当者会議を開催しない理由ないし会議に出席できない理由"
        '
        'txt照会内容_理由
        '
        Me.txt照会内容_理由.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt照会内容_理由.Location = New System.Drawing.Point(10, 18)
        Me.txt照会内容_理由.Multiline = True
        Me.txt照会内容_理由.Name = "txt照会内容_理由"
        Me.txt照会内容_理由.Size = New System.Drawing.Size(546, 66)
        Me.txt照会内容_理由.TabIndex = 0
        Me.txt照会内容_理由.Tag = "理由,varchar,270"
        '
        'gb1
        '
        Me.gb1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.gb1.Controls.Add(Me.ComboBox1)
        Me.gb1.Location = New System.Drawing.Point(34, 161)
        Me.gb1.Name = "gb1"
        Me.gb1.Size = New System.Drawing.Size(258, 50)
        Me.gb1.TabIndex = 5
        Me.gb1.TabStop = False
        Me.gb1.Text = "対応する担当者会議"
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(6, 18)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(248, 20)
        Me.ComboBox1.TabIndex = 0
        '
        'My照会内容パネル1
        '
        Me.My照会内容パネル1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.My照会内容パネル1.Location = New System.Drawing.Point(29, 262)
        Me.My照会内容パネル1.Name = "My照会内容パネル1"
        Me.My照会内容パネル1.Selected = False
        Me.My照会内容パネル1.Size = New System.Drawing.Size(956, 380)
        Me.My照会内容パネル1.TabIndex = 7
        '
        'My居宅_計画書PageButton1
        '
        Me.My居宅_計画書PageButton1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.My居宅_計画書PageButton1.Location = New System.Drawing.Point(18, 103)
        Me.My居宅_計画書PageButton1.Name = "My居宅_計画書PageButton1"
        Me.My居宅_計画書PageButton1.Size = New System.Drawing.Size(619, 42)
        Me.My居宅_計画書PageButton1.TabIndex = 9
        '
        'My利用者パネル1
        '
        Me.My利用者パネル1._MyIs他支援事業所 = False
        Me.My利用者パネル1._MyIs公費あり = False
        Me.My利用者パネル1._MyIs負担額減額あり = False
        Me.My利用者パネル1._MyMajorNo = TelmeVik.en.タブボタン_番号.TOP画面
        Me.My利用者パネル1._Myケアマネージャ = ""
        Me.My利用者パネル1._My他支援事業所_担当者名 = Nothing
        Me.My利用者パネル1._My他支援事業所名 = Nothing
        Me.My利用者パネル1._My他支援事業所番号 = Nothing
        Me.My利用者パネル1._My利用者連絡先ツールチップ情報 = ""
        Me.My利用者パネル1._My性別 = ""
        Me.My利用者パネル1._My氏名_名 = ""
        Me.My利用者パネル1._My氏名_名_カナ = ""
        Me.My利用者パネル1._My氏名_姓 = ""
        Me.My利用者パネル1._My氏名_姓_カナ = ""
        Me.My利用者パネル1._My生年月日 = New Date(CType(0, Long))
        Me.My利用者パネル1._My申請区分 = "　----"
        Me.My利用者パネル1._My要介護度 = ""
        Me.My利用者パネル1._My認定有効期間_文字色 = System.Drawing.Color.Black
        Me.My利用者パネル1._My認定有効期間_終了日 = New Date(CType(0, Long))
        Me.My利用者パネル1._My認定有効期間_開始日 = New Date(CType(0, Long))
        Me.My利用者パネル1.Location = New System.Drawing.Point(18, 45)
        Me.My利用者パネル1.Name = "My利用者パネル1"
        Me.My利用者パネル1.Size = New System.Drawing.Size(712, 56)
        Me.My利用者パネル1.TabIndex = 10
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.GroupBox3.Controls.Add(Me.Date作成年月日)
        Me.GroupBox3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(29, 584)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(137, 48)
        Me.GroupBox3.TabIndex = 8
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "照会内容作成年月日"
        Me.GroupBox3.Visible = False
        '
        'Date作成年月日
        '
        Me.Date作成年月日._MyIsReadOnly = False
        Me.Date作成年月日._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.Date作成年月日._MyIsボタン表示 = True
        Me.Date作成年月日._My日付 = New Date(CType(0, Long))
        Me.Date作成年月日.BackColor = System.Drawing.Color.White
        Me.Date作成年月日.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Date作成年月日.Location = New System.Drawing.Point(5, 18)
        Me.Date作成年月日.Name = "Date作成年月日"
        Me.Date作成年月日.Size = New System.Drawing.Size(126, 19)
        Me.Date作成年月日.TabIndex = 0
        Me.Date作成年月日.Tag = "作成年月日,datetime"
        '
        'f計画書_照会内容
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1020, 667)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.My利用者パネル1)
        Me.Controls.Add(Me.gb1)
        Me.Controls.Add(Me.btn削除照会)
        Me.Controls.Add(Me.My照会内容パネル1)
        Me.Controls.Add(Me.btn新規)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.My居宅_計画書PageButton1)
        Me.Controls.Add(Me.btn印刷)
        Me.Controls.Add(Me.btn保存)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "f計画書_照会内容"
        Me.ShowIcon = False
        Me.Text = "f計画書_サービス担当者会議"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.gb1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents btn印刷 As System.Windows.Forms.Button
    Friend WithEvents btn保存 As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btn削除照会 As System.Windows.Forms.Button
    Friend WithEvents btn新規 As System.Windows.Forms.Button
    Friend WithEvents lbl開催 As System.Windows.Forms.Label
    Friend WithEvents My居宅_計画書PageButton1 As TelmeVik.My居宅_計画書PageButton
    Friend WithEvents cmb照会作成日 As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txt照会内容_理由 As System.Windows.Forms.TextBox
    Friend WithEvents My照会内容パネル1 As TelmeVik.My照会内容パネル
    Friend WithEvents gb1 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents lbl計画書1作成日 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents My利用者パネル1 As TelmeVik.My利用者パネル
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Date作成年月日 As TelmeVik.MyDate
End Class
