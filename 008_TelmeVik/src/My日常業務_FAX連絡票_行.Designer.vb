<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class My日常業務_FAX連絡票_行
#Region "Windows フォーム デザイナで生成されたコード "

    '*************************************************************************************
    '機能      : Dispose
    '
    '返り値    : なし 
    '*************************************************************************************
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing Then
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
		Me.Date作成日 = New TelmeVik.MyDate()
		Me.txt内容 = New TelmeVik.TransTextbox()
		Me.Label2 = New System.Windows.Forms.Label()
		Me.Panel1 = New System.Windows.Forms.Panel()
		Me.Label5 = New System.Windows.Forms.Label()
		Me.txt表題 = New System.Windows.Forms.TextBox()
		Me.Label1 = New System.Windows.Forms.Label()
		Me.Label16 = New System.Windows.Forms.Label()
		Me.GroupBox1 = New System.Windows.Forms.GroupBox()
		Me.cmb区分 = New System.Windows.Forms.ComboBox()
		Me.GroupBox2 = New System.Windows.Forms.GroupBox()
		Me.txt送信枚数 = New System.Windows.Forms.TextBox()
		Me.Label11 = New System.Windows.Forms.Label()
		Me.Label10 = New System.Windows.Forms.Label()
		Me.txt担当者2 = New System.Windows.Forms.TextBox()
		Me.txt担当者1 = New System.Windows.Forms.TextBox()
		Me.lbl担当者 = New System.Windows.Forms.Label()
		Me.Label8 = New System.Windows.Forms.Label()
		Me.txtFAX = New TelmeVik.MyTel()
		Me.txtTEL = New TelmeVik.MyTel()
		Me.txt宛先 = New System.Windows.Forms.TextBox()
		Me.Label7 = New System.Windows.Forms.Label()
		Me.Label6 = New System.Windows.Forms.Label()
		Me.Label4 = New System.Windows.Forms.Label()
		Me.txt送信先 = New System.Windows.Forms.TextBox()
		Me.rb宛先_利用者 = New System.Windows.Forms.RadioButton()
		Me.rb宛先_その他 = New System.Windows.Forms.RadioButton()
		Me.rb宛先_事業所 = New System.Windows.Forms.RadioButton()
		Me.Label3 = New System.Windows.Forms.Label()
		Me.cmb作成者 = New TelmeVik.MyCombo職員情報()
		Me.GroupBox1.SuspendLayout()
		Me.GroupBox2.SuspendLayout()
		Me.SuspendLayout()
		'
		'Date作成日
		'
		Me.Date作成日._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
		Me.Date作成日._MyIsボタン表示 = True
		Me.Date作成日._My日付 = New Date(CType(0, Long))
		Me.Date作成日.BackColor = System.Drawing.Color.White
		Me.Date作成日.Location = New System.Drawing.Point(186, 22)
		Me.Date作成日.Name = "Date作成日"
		Me.Date作成日.Size = New System.Drawing.Size(126, 19)
		Me.Date作成日.TabIndex = 1
		'
		'txt内容
		'
		Me.txt内容._BackColor = System.Drawing.SystemColors.Window
		Me.txt内容._MyText = ""
		Me.txt内容._ReadOnly = False
		Me.txt内容.Location = New System.Drawing.Point(5, 246)
		Me.txt内容.MaxLength = 4000
		Me.txt内容.Name = "txt内容"
		Me.txt内容.Size = New System.Drawing.Size(486, 228)
		Me.txt内容.TabIndex = 5
		Me.txt内容.入力行数 = 2
		Me.txt内容.行数 = 18
		'
		'Label2
		'
		Me.Label2.AutoSize = True
		Me.Label2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label2.Location = New System.Drawing.Point(318, 25)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(41, 12)
		Me.Label2.TabIndex = 127
		Me.Label2.Text = "作成者"
		'
		'Panel1
		'
		Me.Panel1.BackColor = System.Drawing.Color.Silver
		Me.Panel1.Location = New System.Drawing.Point(3, 481)
		Me.Panel1.Name = "Panel1"
		Me.Panel1.Size = New System.Drawing.Size(486, 1)
		Me.Panel1.TabIndex = 134
		'
		'Label5
		'
		Me.Label5.AutoSize = True
		Me.Label5.Location = New System.Drawing.Point(8, 221)
		Me.Label5.Name = "Label5"
		Me.Label5.Size = New System.Drawing.Size(29, 12)
		Me.Label5.TabIndex = 362
		Me.Label5.Text = "件名"
		'
		'txt表題
		'
		Me.txt表題.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.txt表題.ImeMode = System.Windows.Forms.ImeMode.[On]
		Me.txt表題.Location = New System.Drawing.Point(42, 217)
		Me.txt表題.MaxLength = 35
		Me.txt表題.Name = "txt表題"
		Me.txt表題.Size = New System.Drawing.Size(448, 19)
		Me.txt表題.TabIndex = 4
		'
		'Label1
		'
		Me.Label1.AutoSize = True
		Me.Label1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label1.Location = New System.Drawing.Point(145, 25)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(41, 12)
		Me.Label1.TabIndex = 363
		Me.Label1.Text = "作成日"
		'
		'Label16
		'
		Me.Label16.AutoSize = True
		Me.Label16.Location = New System.Drawing.Point(6, 17)
		Me.Label16.Name = "Label16"
		Me.Label16.Size = New System.Drawing.Size(29, 12)
		Me.Label16.TabIndex = 361
		Me.Label16.Text = "区分"
		'
		'GroupBox1
		'
		Me.GroupBox1.Controls.Add(Me.cmb区分)
		Me.GroupBox1.Controls.Add(Me.Label16)
		Me.GroupBox1.Location = New System.Drawing.Point(3, 10)
		Me.GroupBox1.Name = "GroupBox1"
		Me.GroupBox1.Size = New System.Drawing.Size(136, 37)
		Me.GroupBox1.TabIndex = 0
		Me.GroupBox1.TabStop = False
		'
		'cmb区分
		'
		Me.cmb区分.FormattingEnabled = True
		Me.cmb区分.ImeMode = System.Windows.Forms.ImeMode.[On]
		Me.cmb区分.Location = New System.Drawing.Point(38, 11)
		Me.cmb区分.MaxLength = 5
		Me.cmb区分.Name = "cmb区分"
		Me.cmb区分.Size = New System.Drawing.Size(88, 20)
		Me.cmb区分.TabIndex = 374
		'
		'GroupBox2
		'
		Me.GroupBox2.Controls.Add(Me.txt送信枚数)
		Me.GroupBox2.Controls.Add(Me.Label11)
		Me.GroupBox2.Controls.Add(Me.Label10)
		Me.GroupBox2.Controls.Add(Me.txt担当者2)
		Me.GroupBox2.Controls.Add(Me.txt担当者1)
		Me.GroupBox2.Controls.Add(Me.lbl担当者)
		Me.GroupBox2.Controls.Add(Me.Label8)
		Me.GroupBox2.Controls.Add(Me.txtFAX)
		Me.GroupBox2.Controls.Add(Me.txtTEL)
		Me.GroupBox2.Controls.Add(Me.txt宛先)
		Me.GroupBox2.Controls.Add(Me.Label7)
		Me.GroupBox2.Controls.Add(Me.Label6)
		Me.GroupBox2.Controls.Add(Me.Label4)
		Me.GroupBox2.Controls.Add(Me.txt送信先)
		Me.GroupBox2.Controls.Add(Me.rb宛先_利用者)
		Me.GroupBox2.Controls.Add(Me.rb宛先_その他)
		Me.GroupBox2.Controls.Add(Me.rb宛先_事業所)
		Me.GroupBox2.Controls.Add(Me.Label3)
		Me.GroupBox2.Location = New System.Drawing.Point(3, 62)
		Me.GroupBox2.Name = "GroupBox2"
		Me.GroupBox2.Size = New System.Drawing.Size(486, 149)
		Me.GroupBox2.TabIndex = 3
		Me.GroupBox2.TabStop = False
		'
		'txt送信枚数
		'
		Me.txt送信枚数.ImeMode = System.Windows.Forms.ImeMode.Off
		Me.txt送信枚数.Location = New System.Drawing.Point(276, 89)
		Me.txt送信枚数.MaxLength = 2
		Me.txt送信枚数.Name = "txt送信枚数"
		Me.txt送信枚数.Size = New System.Drawing.Size(29, 19)
		Me.txt送信枚数.TabIndex = 8
		'
		'Label11
		'
		Me.Label11.AutoSize = True
		Me.Label11.Location = New System.Drawing.Point(306, 93)
		Me.Label11.Name = "Label11"
		Me.Label11.Size = New System.Drawing.Size(101, 12)
		Me.Label11.TabIndex = 373
		Me.Label11.Text = "（送付状を含む）"
		'
		'Label10
		'
		Me.Label10.AutoSize = True
		Me.Label10.Location = New System.Drawing.Point(215, 93)
		Me.Label10.Name = "Label10"
		Me.Label10.Size = New System.Drawing.Size(65, 12)
		Me.Label10.TabIndex = 372
		Me.Label10.Text = "送信枚数："
		'
		'txt担当者2
		'
		Me.txt担当者2.ImeMode = System.Windows.Forms.ImeMode.[On]
		Me.txt担当者2.Location = New System.Drawing.Point(372, 63)
		Me.txt担当者2.MaxLength = 10
		Me.txt担当者2.Name = "txt担当者2"
		Me.txt担当者2.Size = New System.Drawing.Size(105, 19)
		Me.txt担当者2.TabIndex = 5
		'
		'txt担当者1
		'
		Me.txt担当者1.ImeMode = System.Windows.Forms.ImeMode.[On]
		Me.txt担当者1.Location = New System.Drawing.Point(201, 63)
		Me.txt担当者1.MaxLength = 10
		Me.txt担当者1.Name = "txt担当者1"
		Me.txt担当者1.Size = New System.Drawing.Size(105, 19)
		Me.txt担当者1.TabIndex = 4
		'
		'lbl担当者
		'
		Me.lbl担当者.AutoSize = True
		Me.lbl担当者.Location = New System.Drawing.Point(315, 66)
		Me.lbl担当者.Name = "lbl担当者"
		Me.lbl担当者.Size = New System.Drawing.Size(59, 12)
		Me.lbl担当者.TabIndex = 371
		Me.lbl担当者.Text = "担当者2："
		'
		'Label8
		'
		Me.Label8.AutoSize = True
		Me.Label8.Location = New System.Drawing.Point(145, 66)
		Me.Label8.Name = "Label8"
		Me.Label8.Size = New System.Drawing.Size(59, 12)
		Me.Label8.TabIndex = 370
		Me.Label8.Text = "担当者1："
		'
		'txtFAX
		'
		Me.txtFAX._My電話番号 = ""
		Me.txtFAX.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.txtFAX.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtFAX.Location = New System.Drawing.Point(62, 118)
		Me.txtFAX.Name = "txtFAX"
		Me.txtFAX.Size = New System.Drawing.Size(85, 23)
		Me.txtFAX.TabIndex = 7
		Me.txtFAX.Tag = "利用者FAX,varchar,50"
		'
		'txtTEL
		'
		Me.txtTEL._My電話番号 = ""
		Me.txtTEL.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.txtTEL.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtTEL.Location = New System.Drawing.Point(62, 89)
		Me.txtTEL.Name = "txtTEL"
		Me.txtTEL.Size = New System.Drawing.Size(85, 23)
		Me.txtTEL.TabIndex = 6
		Me.txtTEL.Tag = "利用者TEL,varchar,50"
		'
		'txt宛先
		'
		Me.txt宛先.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.txt宛先.Location = New System.Drawing.Point(354, 14)
		Me.txt宛先.Name = "txt宛先"
		Me.txt宛先.Size = New System.Drawing.Size(123, 19)
		Me.txt宛先.TabIndex = 365
		Me.txt宛先.Visible = False
		'
		'Label7
		'
		Me.Label7.AutoSize = True
		Me.Label7.Location = New System.Drawing.Point(27, 122)
		Me.Label7.Name = "Label7"
		Me.Label7.Size = New System.Drawing.Size(35, 12)
		Me.Label7.TabIndex = 363
		Me.Label7.Text = "FAX："
		'
		'Label6
		'
		Me.Label6.AutoSize = True
		Me.Label6.Location = New System.Drawing.Point(27, 93)
		Me.Label6.Name = "Label6"
		Me.Label6.Size = New System.Drawing.Size(35, 12)
		Me.Label6.TabIndex = 362
		Me.Label6.Text = "TEL："
		'
		'Label4
		'
		Me.Label4.AutoSize = True
		Me.Label4.Location = New System.Drawing.Point(8, 42)
		Me.Label4.Name = "Label4"
		Me.Label4.Size = New System.Drawing.Size(53, 12)
		Me.Label4.TabIndex = 361
		Me.Label4.Text = "送信先："
		'
		'txt送信先
		'
		Me.txt送信先.ImeMode = System.Windows.Forms.ImeMode.[On]
		Me.txt送信先.Location = New System.Drawing.Point(62, 39)
		Me.txt送信先.Name = "txt送信先"
		Me.txt送信先.Size = New System.Drawing.Size(415, 19)
		Me.txt送信先.TabIndex = 3
		'
		'rb宛先_利用者
		'
		Me.rb宛先_利用者.AutoSize = True
		Me.rb宛先_利用者.Location = New System.Drawing.Point(110, 14)
		Me.rb宛先_利用者.Name = "rb宛先_利用者"
		Me.rb宛先_利用者.Size = New System.Drawing.Size(59, 16)
		Me.rb宛先_利用者.TabIndex = 1
		Me.rb宛先_利用者.TabStop = True
		Me.rb宛先_利用者.Text = "利用者"
		Me.rb宛先_利用者.UseVisualStyleBackColor = True
		'
		'rb宛先_その他
		'
		Me.rb宛先_その他.AutoSize = True
		Me.rb宛先_その他.Location = New System.Drawing.Point(175, 14)
		Me.rb宛先_その他.Name = "rb宛先_その他"
		Me.rb宛先_その他.Size = New System.Drawing.Size(54, 16)
		Me.rb宛先_その他.TabIndex = 2
		Me.rb宛先_その他.TabStop = True
		Me.rb宛先_その他.Text = "その他"
		Me.rb宛先_その他.UseVisualStyleBackColor = True
		'
		'rb宛先_事業所
		'
		Me.rb宛先_事業所.AutoSize = True
		Me.rb宛先_事業所.Location = New System.Drawing.Point(45, 14)
		Me.rb宛先_事業所.Name = "rb宛先_事業所"
		Me.rb宛先_事業所.Size = New System.Drawing.Size(59, 16)
		Me.rb宛先_事業所.TabIndex = 0
		Me.rb宛先_事業所.TabStop = True
		Me.rb宛先_事業所.Text = "事業者"
		Me.rb宛先_事業所.UseVisualStyleBackColor = True
		'
		'Label3
		'
		Me.Label3.AutoSize = True
		Me.Label3.Location = New System.Drawing.Point(8, 16)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(29, 12)
		Me.Label3.TabIndex = 356
		Me.Label3.Text = "宛先"
		'
		'cmb作成者
		'
		Me.cmb作成者._Isリスト先頭に空行あり = True
		Me.cmb作成者._Selected職員Key = ""
		Me.cmb作成者._指定サービス種類 = 0
		Me.cmb作成者._空行のキャプション = ""
		Me.cmb作成者.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmb作成者.FormattingEnabled = True
		Me.cmb作成者.Location = New System.Drawing.Point(359, 22)
		Me.cmb作成者.Name = "cmb作成者"
		Me.cmb作成者.Size = New System.Drawing.Size(121, 20)
		Me.cmb作成者.TabIndex = 364
		'
		'My日常業務_FAX連絡票_行
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
		Me.Controls.Add(Me.cmb作成者)
		Me.Controls.Add(Me.GroupBox2)
		Me.Controls.Add(Me.GroupBox1)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.Label5)
		Me.Controls.Add(Me.txt表題)
		Me.Controls.Add(Me.Panel1)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.txt内容)
		Me.Controls.Add(Me.Date作成日)
		Me.Name = "MyFAX連絡票_行"
		Me.Size = New System.Drawing.Size(496, 494)
		Me.GroupBox1.ResumeLayout(False)
		Me.GroupBox1.PerformLayout()
		Me.GroupBox2.ResumeLayout(False)
		Me.GroupBox2.PerformLayout()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Friend WithEvents Date作成日 As TelmeVik.MyDate
    Friend WithEvents txt内容 As TelmeVik.TransTextbox
	Friend WithEvents Label2 As System.Windows.Forms.Label
	Friend WithEvents Panel1 As System.Windows.Forms.Panel
	Friend WithEvents Label5 As System.Windows.Forms.Label
	Friend WithEvents txt表題 As System.Windows.Forms.TextBox
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents Label16 As System.Windows.Forms.Label
	Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
	Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
	Friend WithEvents Label3 As System.Windows.Forms.Label
	Friend WithEvents rb宛先_利用者 As System.Windows.Forms.RadioButton
	Friend WithEvents rb宛先_その他 As System.Windows.Forms.RadioButton
	Friend WithEvents rb宛先_事業所 As System.Windows.Forms.RadioButton
	Friend WithEvents Label7 As System.Windows.Forms.Label
	Friend WithEvents Label6 As System.Windows.Forms.Label
	Friend WithEvents Label4 As System.Windows.Forms.Label
	Friend WithEvents txt送信先 As System.Windows.Forms.TextBox
	Friend WithEvents txt宛先 As System.Windows.Forms.TextBox
	Friend WithEvents txtFAX As TelmeVik.MyTel
	Friend WithEvents txtTEL As TelmeVik.MyTel
	Friend WithEvents lbl担当者 As System.Windows.Forms.Label
	Friend WithEvents Label8 As System.Windows.Forms.Label
	Friend WithEvents txt担当者2 As System.Windows.Forms.TextBox
	Friend WithEvents txt担当者1 As System.Windows.Forms.TextBox
	Friend WithEvents Label11 As System.Windows.Forms.Label
	Friend WithEvents Label10 As System.Windows.Forms.Label
	Friend WithEvents txt送信枚数 As System.Windows.Forms.TextBox
	Friend WithEvents cmb区分 As System.Windows.Forms.ComboBox
	Friend WithEvents cmb作成者 As TelmeVik.MyCombo職員情報

#End Region


End Class
