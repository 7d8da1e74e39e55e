<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlg銀行情報設定vb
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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.OK_Button = New System.Windows.Forms.Button
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.txt支店ヨミ = New System.Windows.Forms.TextBox
        Me.view支店一覧 = New System.Windows.Forms.DataGridView
        Me.view銀行一覧 = New System.Windows.Forms.DataGridView
        Me.txt銀行ヨミ = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.txt口座名義人カナ = New System.Windows.Forms.TextBox
        Me.txt口座名義人漢字 = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.cmb本人や連絡先 = New System.Windows.Forms.ComboBox
        Me.date利用開始日 = New TelmeVik.MyDate
        Me.txt口座番号 = New System.Windows.Forms.TextBox
        Me.cmb預金科目 = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.txt顧客番号 = New System.Windows.Forms.TextBox
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.view支店一覧, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.view銀行一覧, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(651, 349)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 27)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 21)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "決定"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(76, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 21)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "キャンセル"
        '
        'txt支店ヨミ
        '
        Me.txt支店ヨミ.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
        Me.txt支店ヨミ.Location = New System.Drawing.Point(528, 20)
        Me.txt支店ヨミ.Name = "txt支店ヨミ"
        Me.txt支店ヨミ.Size = New System.Drawing.Size(262, 19)
        Me.txt支店ヨミ.TabIndex = 22
        '
        'view支店一覧
        '
        Me.view支店一覧.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.view支店一覧.Location = New System.Drawing.Point(415, 45)
        Me.view支店一覧.Name = "view支店一覧"
        Me.view支店一覧.RowTemplate.Height = 21
        Me.view支店一覧.Size = New System.Drawing.Size(375, 157)
        Me.view支店一覧.TabIndex = 21
        '
        'view銀行一覧
        '
        Me.view銀行一覧.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.view銀行一覧.Location = New System.Drawing.Point(21, 45)
        Me.view銀行一覧.Name = "view銀行一覧"
        Me.view銀行一覧.RowTemplate.Height = 21
        Me.view銀行一覧.Size = New System.Drawing.Size(375, 157)
        Me.view銀行一覧.TabIndex = 20
        '
        'txt銀行ヨミ
        '
        Me.txt銀行ヨミ.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
        Me.txt銀行ヨミ.Location = New System.Drawing.Point(134, 20)
        Me.txt銀行ヨミ.Name = "txt銀行ヨミ"
        Me.txt銀行ヨミ.Size = New System.Drawing.Size(262, 19)
        Me.txt銀行ヨミ.TabIndex = 19
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(19, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(109, 12)
        Me.Label1.TabIndex = 23
        Me.Label1.Text = "銀行名よみで絞りこむ"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(413, 23)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(109, 12)
        Me.Label2.TabIndex = 24
        Me.Label2.Text = "支店名よみで絞りこむ"
        '
        'txt口座名義人カナ
        '
        Me.txt口座名義人カナ.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
        Me.txt口座名義人カナ.Location = New System.Drawing.Point(203, 228)
        Me.txt口座名義人カナ.Name = "txt口座名義人カナ"
        Me.txt口座名義人カナ.Size = New System.Drawing.Size(193, 19)
        Me.txt口座名義人カナ.TabIndex = 25
        '
        'txt口座名義人漢字
        '
        Me.txt口座名義人漢字.Location = New System.Drawing.Point(203, 258)
        Me.txt口座名義人漢字.Name = "txt口座名義人漢字"
        Me.txt口座名義人漢字.Size = New System.Drawing.Size(193, 19)
        Me.txt口座名義人漢字.TabIndex = 26
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(101, 235)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(84, 12)
        Me.Label3.TabIndex = 27
        Me.Label3.Text = "口座名義人(ﾖﾐ)"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(101, 261)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(97, 12)
        Me.Label4.TabIndex = 28
        Me.Label4.Text = "口座名義人(漢字)"
        '
        'cmb本人や連絡先
        '
        Me.cmb本人や連絡先.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb本人や連絡先.FormattingEnabled = True
        Me.cmb本人や連絡先.Location = New System.Drawing.Point(424, 228)
        Me.cmb本人や連絡先.Name = "cmb本人や連絡先"
        Me.cmb本人や連絡先.Size = New System.Drawing.Size(210, 20)
        Me.cmb本人や連絡先.TabIndex = 29
        '
        'date利用開始日
        '
        Me.date利用開始日._MyIsReadOnly = False
        Me.date利用開始日._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.date利用開始日._MyIsボタン表示 = True
        Me.date利用開始日._My日付 = New Date(CType(0, Long))
        Me.date利用開始日.BackColor = System.Drawing.Color.White
        Me.date利用開始日.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.date利用開始日.Location = New System.Drawing.Point(494, 261)
        Me.date利用開始日.Name = "date利用開始日"
        Me.date利用開始日.Size = New System.Drawing.Size(122, 19)
        Me.date利用開始日.TabIndex = 172
        Me.date利用開始日.Tag = ""
        '
        'txt口座番号
        '
        Me.txt口座番号.BackColor = System.Drawing.Color.White
        Me.txt口座番号.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt口座番号.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt口座番号.Location = New System.Drawing.Point(203, 310)
        Me.txt口座番号.MaxLength = 8
        Me.txt口座番号.Name = "txt口座番号"
        Me.txt口座番号.Size = New System.Drawing.Size(70, 20)
        Me.txt口座番号.TabIndex = 171
        Me.txt口座番号.Tag = ""
        '
        'cmb預金科目
        '
        Me.cmb預金科目.BackColor = System.Drawing.Color.White
        Me.cmb預金科目.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb預金科目.FormattingEnabled = True
        Me.cmb預金科目.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.cmb預金科目.Location = New System.Drawing.Point(203, 283)
        Me.cmb預金科目.Name = "cmb預金科目"
        Me.cmb預金科目.Size = New System.Drawing.Size(110, 21)
        Me.cmb預金科目.TabIndex = 184
        Me.cmb預金科目.Tag = ""
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(101, 287)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(53, 12)
        Me.Label5.TabIndex = 185
        Me.Label5.Text = "預金科目"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(101, 314)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(53, 12)
        Me.Label6.TabIndex = 186
        Me.Label6.Text = "口座番号"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(423, 265)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(65, 12)
        Me.Label7.TabIndex = 187
        Me.Label7.Text = "利用開始日"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(423, 296)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(53, 12)
        Me.Label8.TabIndex = 188
        Me.Label8.Text = "顧客番号"
        '
        'txt顧客番号
        '
        Me.txt顧客番号.BackColor = System.Drawing.Color.White
        Me.txt顧客番号.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt顧客番号.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt顧客番号.Location = New System.Drawing.Point(494, 292)
        Me.txt顧客番号.MaxLength = 20
        Me.txt顧客番号.Name = "txt顧客番号"
        Me.txt顧客番号.Size = New System.Drawing.Size(115, 20)
        Me.txt顧客番号.TabIndex = 192
        Me.txt顧客番号.Tag = ""
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(639, 295)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(141, 16)
        Me.CheckBox1.TabIndex = 193
        Me.CheckBox1.Text = "PK_利用者の数字と同じ"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'dlg銀行情報設定vb
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(809, 387)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.txt顧客番号)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.cmb預金科目)
        Me.Controls.Add(Me.date利用開始日)
        Me.Controls.Add(Me.txt口座番号)
        Me.Controls.Add(Me.cmb本人や連絡先)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txt口座名義人漢字)
        Me.Controls.Add(Me.txt口座名義人カナ)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txt支店ヨミ)
        Me.Controls.Add(Me.view支店一覧)
        Me.Controls.Add(Me.view銀行一覧)
        Me.Controls.Add(Me.txt銀行ヨミ)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlg銀行情報設定vb"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "自動引落し口座情報設定"
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.view支店一覧, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.view銀行一覧, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents txt支店ヨミ As System.Windows.Forms.TextBox
    Friend WithEvents view支店一覧 As System.Windows.Forms.DataGridView
    Friend WithEvents view銀行一覧 As System.Windows.Forms.DataGridView
    Friend WithEvents txt銀行ヨミ As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txt口座名義人カナ As System.Windows.Forms.TextBox
    Friend WithEvents txt口座名義人漢字 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmb本人や連絡先 As System.Windows.Forms.ComboBox
    Friend WithEvents date利用開始日 As TelmeVik.MyDate
    Friend WithEvents txt口座番号 As System.Windows.Forms.TextBox
    Friend WithEvents cmb預金科目 As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txt顧客番号 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox

End Class
