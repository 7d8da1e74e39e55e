<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgおたより帳印刷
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgおたより帳印刷))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.btn最初に戻す = New System.Windows.Forms.Button
        Me.btn全員を選択 = New System.Windows.Forms.Button
        Me.OK_Button = New System.Windows.Forms.Button
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.Panel14 = New System.Windows.Forms.Panel
        Me.lbl個別おたより = New System.Windows.Forms.Label
        Me.My一覧SelectList1 = New My一覧SelectList
        Me.lbl氏名 = New System.Windows.Forms.Label
        Me.lbl出欠席 = New System.Windows.Forms.Label
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.lbl件数 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.Panel13 = New System.Windows.Forms.Panel
        Me.lbl対象年月日 = New System.Windows.Forms.Label
        Me.chk機能訓練記録の達成度を印刷 = New System.Windows.Forms.CheckBox
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel14.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 5
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 26.22478!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 27.08934!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 24.20749!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 23.05475!))
        Me.TableLayoutPanel1.Controls.Add(Me.btn最初に戻す, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btn全員を選択, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 4, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(73, 469)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(373, 27)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'btn最初に戻す
        '
        Me.btn最初に戻す.Location = New System.Drawing.Point(93, 3)
        Me.btn最初に戻す.Name = "btn最初に戻す"
        Me.btn最初に戻す.Size = New System.Drawing.Size(81, 21)
        Me.btn最初に戻す.TabIndex = 4
        Me.btn最初に戻す.Text = "最初に戻す"
        Me.btn最初に戻す.UseVisualStyleBackColor = True
        '
        'btn全員を選択
        '
        Me.btn全員を選択.Location = New System.Drawing.Point(3, 3)
        Me.btn全員を選択.Name = "btn全員を選択"
        Me.btn全員を選択.Size = New System.Drawing.Size(84, 21)
        Me.btn全員を選択.TabIndex = 1
        Me.btn全員を選択.Text = "チェックをはずす"
        Me.btn全員を選択.UseVisualStyleBackColor = True
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(217, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 21)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "印刷"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(299, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 21)
        Me.Cancel_Button.TabIndex = 3
        Me.Cancel_Button.Text = "キャンセル"
        '
        'Panel14
        '
        Me.Panel14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel14.Controls.Add(Me.lbl個別おたより)
        Me.Panel14.Controls.Add(Me.My一覧SelectList1)
        Me.Panel14.Controls.Add(Me.lbl氏名)
        Me.Panel14.Controls.Add(Me.lbl出欠席)
        Me.Panel14.Controls.Add(Me.PictureBox3)
        Me.Panel14.Location = New System.Drawing.Point(9, 58)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(430, 279)
        Me.Panel14.TabIndex = 196
        '
        'lbl個別おたより
        '
        Me.lbl個別おたより.AutoSize = True
        Me.lbl個別おたより.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.lbl個別おたより.Location = New System.Drawing.Point(211, 4)
        Me.lbl個別おたより.Name = "lbl個別おたより"
        Me.lbl個別おたより.Size = New System.Drawing.Size(63, 12)
        Me.lbl個別おたより.TabIndex = 184
        Me.lbl個別おたより.Text = "個別 お便り"
        '
        'My一覧SelectList1
        '
        Me.My一覧SelectList1._Button_X = 0
        Me.My一覧SelectList1._CheckBox_X = 0
        Me.My一覧SelectList1._My行頭Index = -1
        Me.My一覧SelectList1.List = Nothing
        Me.My一覧SelectList1.ListIndex = -1
        Me.My一覧SelectList1.Location = New System.Drawing.Point(1, 20)
        Me.My一覧SelectList1.Name = "My一覧SelectList1"
        Me.My一覧SelectList1.Size = New System.Drawing.Size(427, 255)
        Me.My一覧SelectList1.TabIndex = 183
        '
        'lbl氏名
        '
        Me.lbl氏名.AutoSize = True
        Me.lbl氏名.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.lbl氏名.Location = New System.Drawing.Point(24, 4)
        Me.lbl氏名.Name = "lbl氏名"
        Me.lbl氏名.Size = New System.Drawing.Size(29, 12)
        Me.lbl氏名.TabIndex = 181
        Me.lbl氏名.Text = "氏名"
        '
        'lbl出欠席
        '
        Me.lbl出欠席.AutoSize = True
        Me.lbl出欠席.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.lbl出欠席.Location = New System.Drawing.Point(131, 4)
        Me.lbl出欠席.Name = "lbl出欠席"
        Me.lbl出欠席.Size = New System.Drawing.Size(41, 12)
        Me.lbl出欠席.TabIndex = 180
        Me.lbl出欠席.Text = "出欠席"
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(430, 19)
        Me.PictureBox3.TabIndex = 182
        Me.PictureBox3.TabStop = False
        '
        'lbl件数
        '
        Me.lbl件数.BackColor = System.Drawing.SystemColors.Control
        Me.lbl件数.Location = New System.Drawing.Point(7, 275)
        Me.lbl件数.Name = "lbl件数"
        Me.lbl件数.Size = New System.Drawing.Size(414, 12)
        Me.lbl件数.TabIndex = 1
        Me.lbl件数.Text = "1/1 件"
        Me.lbl件数.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chk機能訓練記録の達成度を印刷)
        Me.GroupBox1.Controls.Add(Me.TextBox1)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.RadioButton2)
        Me.GroupBox1.Controls.Add(Me.RadioButton1)
        Me.GroupBox1.Location = New System.Drawing.Point(105, 357)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(334, 100)
        Me.GroupBox1.TabIndex = 197
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "印刷オプション"
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox1.Location = New System.Drawing.Point(74, 46)
        Me.TextBox1.MaxLength = 8
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(105, 19)
        Me.TextBox1.TabIndex = 183
        Me.TextBox1.Text = "お便りノート"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Location = New System.Drawing.Point(28, 49)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 12)
        Me.Label1.TabIndex = 182
        Me.Label1.Text = "タイトル"
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(190, 17)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(125, 16)
        Me.RadioButton2.TabIndex = 1
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "右側が「お便りノート」"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(30, 17)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(125, 16)
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "左側が「お便りノート」"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'Panel13
        '
        Me.Panel13.BackColor = System.Drawing.SystemColors.ControlDark
        Me.Panel13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel13.Controls.Add(Me.lbl対象年月日)
        Me.Panel13.Location = New System.Drawing.Point(10, 11)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(430, 37)
        Me.Panel13.TabIndex = 545
        '
        'lbl対象年月日
        '
        Me.lbl対象年月日.AutoSize = True
        Me.lbl対象年月日.BackColor = System.Drawing.Color.Transparent
        Me.lbl対象年月日.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl対象年月日.ForeColor = System.Drawing.Color.White
        Me.lbl対象年月日.Location = New System.Drawing.Point(6, 8)
        Me.lbl対象年月日.Name = "lbl対象年月日"
        Me.lbl対象年月日.Size = New System.Drawing.Size(136, 16)
        Me.lbl対象年月日.TabIndex = 515
        Me.lbl対象年月日.Text = "平成23年10月11日"
        '
        'chk機能訓練記録の達成度を印刷
        '
        Me.chk機能訓練記録の達成度を印刷.AutoSize = True
        Me.chk機能訓練記録の達成度を印刷.Location = New System.Drawing.Point(74, 76)
        Me.chk機能訓練記録の達成度を印刷.Name = "chk機能訓練記録の達成度を印刷"
        Me.chk機能訓練記録の達成度を印刷.Size = New System.Drawing.Size(187, 16)
        Me.chk機能訓練記録の達成度を印刷.TabIndex = 184
        Me.chk機能訓練記録の達成度を印刷.Text = "機能訓練記録の【達成度】を印刷"
        Me.chk機能訓練記録の達成度を印刷.UseVisualStyleBackColor = True
        '
        'dlgおたより帳印刷
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(458, 507)
        Me.Controls.Add(Me.Panel13)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Panel14)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.lbl件数)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgおたより帳印刷"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "お便りノート 印刷"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.Panel14.ResumeLayout(False)
        Me.Panel14.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents My一覧SelectList1 As My一覧SelectList
    Friend WithEvents lbl氏名 As System.Windows.Forms.Label
    Friend WithEvents lbl出欠席 As System.Windows.Forms.Label
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents btn全員を選択 As System.Windows.Forms.Button
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents lbl件数 As System.Windows.Forms.Label
    Friend WithEvents lbl個別おたより As System.Windows.Forms.Label
    Friend WithEvents btn最初に戻す As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents lbl対象年月日 As System.Windows.Forms.Label
    Friend WithEvents chk機能訓練記録の達成度を印刷 As System.Windows.Forms.CheckBox

End Class
