<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class My日常業務_FAX連絡票_検索結果行
    Inherits System.Windows.Forms.UserControl

    'UserControl はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lbl年月日 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lbl送信枚数 = New System.Windows.Forms.Label()
        Me.lblFAX = New System.Windows.Forms.Label()
        Me.lblTEL = New System.Windows.Forms.Label()
        Me.lbl担当者2 = New System.Windows.Forms.Label()
        Me.lbl担当者1 = New System.Windows.Forms.Label()
        Me.lbl送信先 = New System.Windows.Forms.Label()
        Me.lbl担当者 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lbl表題 = New System.Windows.Forms.Label()
        Me.lbl宛先 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lbl作成者 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lbl区分 = New System.Windows.Forms.Label()
        Me.Trtb = New TransRichTextbox()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lbl年月日
        '
        Me.lbl年月日.AutoSize = True
        Me.lbl年月日.Location = New System.Drawing.Point(266, 7)
        Me.lbl年月日.Name = "lbl年月日"
        Me.lbl年月日.Size = New System.Drawing.Size(41, 12)
        Me.lbl年月日.TabIndex = 1
        Me.lbl年月日.Text = "作成日"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel1.Controls.Add(Me.lbl送信枚数)
        Me.Panel1.Controls.Add(Me.lblFAX)
        Me.Panel1.Controls.Add(Me.lblTEL)
        Me.Panel1.Controls.Add(Me.lbl担当者2)
        Me.Panel1.Controls.Add(Me.lbl担当者1)
        Me.Panel1.Controls.Add(Me.lbl送信先)
        Me.Panel1.Controls.Add(Me.lbl担当者)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.lbl表題)
        Me.Panel1.Controls.Add(Me.lbl宛先)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.lbl作成者)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.lbl区分)
        Me.Panel1.Controls.Add(Me.lbl年月日)
        Me.Panel1.Location = New System.Drawing.Point(3, 2)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(482, 141)
        Me.Panel1.TabIndex = 4
        '
        'lbl送信枚数
        '
        Me.lbl送信枚数.AutoSize = True
        Me.lbl送信枚数.Location = New System.Drawing.Point(241, 88)
        Me.lbl送信枚数.Name = "lbl送信枚数"
        Me.lbl送信枚数.Size = New System.Drawing.Size(35, 12)
        Me.lbl送信枚数.TabIndex = 381
        Me.lbl送信枚数.Text = "宛先："
        '
        'lblFAX
        '
        Me.lblFAX.AutoSize = True
        Me.lblFAX.Location = New System.Drawing.Point(71, 105)
        Me.lblFAX.Name = "lblFAX"
        Me.lblFAX.Size = New System.Drawing.Size(35, 12)
        Me.lblFAX.TabIndex = 380
        Me.lblFAX.Text = "宛先："
        '
        'lblTEL
        '
        Me.lblTEL.AutoSize = True
        Me.lblTEL.Location = New System.Drawing.Point(71, 88)
        Me.lblTEL.Name = "lblTEL"
        Me.lblTEL.Size = New System.Drawing.Size(35, 12)
        Me.lblTEL.TabIndex = 379
        Me.lblTEL.Text = "宛先："
        '
        'lbl担当者2
        '
        Me.lbl担当者2.AutoSize = True
        Me.lbl担当者2.Location = New System.Drawing.Point(324, 72)
        Me.lbl担当者2.Name = "lbl担当者2"
        Me.lbl担当者2.Size = New System.Drawing.Size(35, 12)
        Me.lbl担当者2.TabIndex = 378
        Me.lbl担当者2.Text = "宛先："
        '
        'lbl担当者1
        '
        Me.lbl担当者1.AutoSize = True
        Me.lbl担当者1.Location = New System.Drawing.Point(152, 72)
        Me.lbl担当者1.Name = "lbl担当者1"
        Me.lbl担当者1.Size = New System.Drawing.Size(35, 12)
        Me.lbl担当者1.TabIndex = 377
        Me.lbl担当者1.Text = "宛先："
        '
        'lbl送信先
        '
        Me.lbl送信先.AutoSize = True
        Me.lbl送信先.Location = New System.Drawing.Point(84, 57)
        Me.lbl送信先.Name = "lbl送信先"
        Me.lbl送信先.Size = New System.Drawing.Size(35, 12)
        Me.lbl送信先.TabIndex = 376
        Me.lbl送信先.Text = "宛先："
        '
        'lbl担当者
        '
        Me.lbl担当者.AutoSize = True
        Me.lbl担当者.Location = New System.Drawing.Point(271, 72)
        Me.lbl担当者.Name = "lbl担当者"
        Me.lbl担当者.Size = New System.Drawing.Size(53, 12)
        Me.lbl担当者.TabIndex = 375
        Me.lbl担当者.Text = "担当者2："
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(101, 72)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(53, 12)
        Me.Label8.TabIndex = 374
        Me.Label8.Text = "担当者1："
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(184, 88)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(59, 12)
        Me.Label10.TabIndex = 373
        Me.Label10.Text = "送信枚数："
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(39, 105)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(33, 12)
        Me.Label6.TabIndex = 18
        Me.Label6.Text = "FAX："
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(39, 88)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(31, 12)
        Me.Label5.TabIndex = 17
        Me.Label5.Text = "TEL："
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(38, 57)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(47, 12)
        Me.Label1.TabIndex = 16
        Me.Label1.Text = "送信先："
        '
        'lbl表題
        '
        Me.lbl表題.AutoSize = True
        Me.lbl表題.Location = New System.Drawing.Point(38, 122)
        Me.lbl表題.Name = "lbl表題"
        Me.lbl表題.Size = New System.Drawing.Size(35, 12)
        Me.lbl表題.TabIndex = 15
        Me.lbl表題.Text = "宛先："
        '
        'lbl宛先
        '
        Me.lbl宛先.AutoSize = True
        Me.lbl宛先.Location = New System.Drawing.Point(39, 40)
        Me.lbl宛先.Name = "lbl宛先"
        Me.lbl宛先.Size = New System.Drawing.Size(35, 12)
        Me.lbl宛先.TabIndex = 14
        Me.lbl宛先.Text = "宛先："
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(3, 40)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(35, 12)
        Me.Label9.TabIndex = 13
        Me.Label9.Text = "宛先："
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(3, 122)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(35, 12)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "件名："
        '
        'lbl作成者
        '
        Me.lbl作成者.AutoSize = True
        Me.lbl作成者.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl作成者.Location = New System.Drawing.Point(264, 24)
        Me.lbl作成者.Name = "lbl作成者"
        Me.lbl作成者.Size = New System.Drawing.Size(101, 12)
        Me.lbl作成者.TabIndex = 4
        Me.lbl作成者.Text = "１２３４５６７８"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(219, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(47, 12)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "作成者："
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(219, 7)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(47, 12)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "作成日："
        '
        'lbl区分
        '
        Me.lbl区分.AutoSize = True
        Me.lbl区分.Location = New System.Drawing.Point(5, 7)
        Me.lbl区分.Name = "lbl区分"
        Me.lbl区分.Size = New System.Drawing.Size(85, 12)
        Me.lbl区分.TabIndex = 6
        Me.lbl区分.Text = "ああああああああ"
        '
        'Trtb
        '
        Me.Trtb._ReadOnly = False
        Me.Trtb._Text = ""
        Me.Trtb.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Trtb.Location = New System.Drawing.Point(0, 146)
        Me.Trtb.MaxLength = 2147483647
        Me.Trtb.Name = "Trtb"
        Me.Trtb.Size = New System.Drawing.Size(486, 64)
        Me.Trtb.TabIndex = 5
        Me.Trtb.入力行数 = 2
        Me.Trtb.行数 = 3
        '
        'My日常業務_FAX連絡票_検索結果行
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Trtb)
        Me.Name = "My連絡票_検索結果行"
        Me.Size = New System.Drawing.Size(488, 216)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lbl年月日 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lbl作成者 As System.Windows.Forms.Label
    Friend WithEvents lbl区分 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Trtb As TransRichTextbox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents lbl宛先 As System.Windows.Forms.Label
    Friend WithEvents lbl表題 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lbl担当者 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lblFAX As System.Windows.Forms.Label
    Friend WithEvents lblTEL As System.Windows.Forms.Label
    Friend WithEvents lbl担当者2 As System.Windows.Forms.Label
    Friend WithEvents lbl担当者1 As System.Windows.Forms.Label
    Friend WithEvents lbl送信先 As System.Windows.Forms.Label
    Friend WithEvents lbl送信枚数 As System.Windows.Forms.Label

End Class
