<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlg実績集計印刷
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
    Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
    Me.OK_Button = New System.Windows.Forms.Button()
    Me.Cancel_Button = New System.Windows.Forms.Button()
    Me.Label2 = New System.Windows.Forms.Label()
    Me.MyDate1 = New TelmeVik.MyDate()
    Me.GroupBox2 = New System.Windows.Forms.GroupBox()
    Me.GroupBox3 = New System.Windows.Forms.GroupBox()
    Me.chk連続印刷 = New System.Windows.Forms.CheckBox()
    Me.Label3 = New System.Windows.Forms.Label()
    Me.Label1 = New System.Windows.Forms.Label()
    Me.num月間 = New System.Windows.Forms.NumericUpDown()
    Me.cmb年月から = New System.Windows.Forms.ComboBox()
    Me.GroupBox4 = New System.Windows.Forms.GroupBox()
    Me.chk保険者分割 = New System.Windows.Forms.CheckBox()
    Me.chk無効 = New System.Windows.Forms.CheckBox()
    Me.Label4 = New System.Windows.Forms.Label()
    Me.Label5 = New System.Windows.Forms.Label()
    Me.GroupBox1 = New System.Windows.Forms.GroupBox()
    Me.chk小規模多機能 = New System.Windows.Forms.CheckBox()
    Me.chk福祉用具貸与 = New System.Windows.Forms.CheckBox()
    Me.chk複合型サービス = New System.Windows.Forms.CheckBox()
    Me.chk認知症対応型通所介護 = New System.Windows.Forms.CheckBox()
    Me.chk居宅療養管理指導 = New System.Windows.Forms.CheckBox()
    Me.chk通所リハビリ = New System.Windows.Forms.CheckBox()
    Me.chk通所介護 = New System.Windows.Forms.CheckBox()
    Me.chk訪問リハビリ = New System.Windows.Forms.CheckBox()
    Me.chk訪問看護 = New System.Windows.Forms.CheckBox()
    Me.chk訪問入浴介護 = New System.Windows.Forms.CheckBox()
    Me.chk訪問介護 = New System.Windows.Forms.CheckBox()
    Me.btnCheckFalse = New System.Windows.Forms.Button()
    Me.Label6 = New System.Windows.Forms.Label()
    Me.chk定期巡回 = New System.Windows.Forms.CheckBox()
    Me.TableLayoutPanel1.SuspendLayout()
    Me.GroupBox2.SuspendLayout()
    Me.GroupBox3.SuspendLayout()
    CType(Me.num月間, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.GroupBox4.SuspendLayout()
    Me.GroupBox1.SuspendLayout()
    Me.SuspendLayout()
    '
    'TableLayoutPanel1
    '
    Me.TableLayoutPanel1.Anchor = System.Windows.Forms.AnchorStyles.None
    Me.TableLayoutPanel1.ColumnCount = 2
    Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
    Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
    Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
    Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
    Me.TableLayoutPanel1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.TableLayoutPanel1.Location = New System.Drawing.Point(159, 406)
    Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
    Me.TableLayoutPanel1.RowCount = 1
    Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
    Me.TableLayoutPanel1.Size = New System.Drawing.Size(253, 27)
    Me.TableLayoutPanel1.TabIndex = 0
    '
    'OK_Button
    '
    Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
    Me.OK_Button.Location = New System.Drawing.Point(3, 3)
    Me.OK_Button.Name = "OK_Button"
    Me.OK_Button.Size = New System.Drawing.Size(120, 21)
    Me.OK_Button.TabIndex = 0
    Me.OK_Button.Text = "次へ(プレビュー)"
    '
    'Cancel_Button
    '
    Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
    Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
    Me.Cancel_Button.Location = New System.Drawing.Point(132, 3)
    Me.Cancel_Button.Name = "Cancel_Button"
    Me.Cancel_Button.Size = New System.Drawing.Size(114, 21)
    Me.Cancel_Button.TabIndex = 1
    Me.Cancel_Button.Text = "キャンセル"
    '
    'Label2
    '
    Me.Label2.AutoSize = True
    Me.Label2.Location = New System.Drawing.Point(15, 21)
    Me.Label2.Name = "Label2"
    Me.Label2.Size = New System.Drawing.Size(65, 12)
    Me.Label2.TabIndex = 2
    Me.Label2.Text = "印刷日付："
    '
    'MyDate1
    '
    Me.MyDate1._MyIsReadOnly = False
    Me.MyDate1._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
    Me.MyDate1._MyIsボタン表示 = True
    Me.MyDate1._My日付 = New Date(CType(0, Long))
    Me.MyDate1.BackColor = System.Drawing.Color.White
    Me.MyDate1.ImeMode = System.Windows.Forms.ImeMode.Disable
    Me.MyDate1.Location = New System.Drawing.Point(91, 17)
    Me.MyDate1.Name = "MyDate1"
    Me.MyDate1.Size = New System.Drawing.Size(126, 19)
    Me.MyDate1.TabIndex = 3
    '
    'GroupBox2
    '
    Me.GroupBox2.Controls.Add(Me.Label2)
    Me.GroupBox2.Controls.Add(Me.MyDate1)
    Me.GroupBox2.Location = New System.Drawing.Point(13, 297)
    Me.GroupBox2.Name = "GroupBox2"
    Me.GroupBox2.Size = New System.Drawing.Size(248, 47)
    Me.GroupBox2.TabIndex = 7
    Me.GroupBox2.TabStop = False
    '
    'GroupBox3
    '
    Me.GroupBox3.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
    Me.GroupBox3.Controls.Add(Me.chk連続印刷)
    Me.GroupBox3.Controls.Add(Me.Label3)
    Me.GroupBox3.Controls.Add(Me.Label1)
    Me.GroupBox3.Controls.Add(Me.num月間)
    Me.GroupBox3.Controls.Add(Me.cmb年月から)
    Me.GroupBox3.Location = New System.Drawing.Point(12, 12)
    Me.GroupBox3.Name = "GroupBox3"
    Me.GroupBox3.Size = New System.Drawing.Size(402, 52)
    Me.GroupBox3.TabIndex = 8
    Me.GroupBox3.TabStop = False
    Me.GroupBox3.Text = "期間指定"
    '
    'chk連続印刷
    '
    Me.chk連続印刷.AutoSize = True
    Me.chk連続印刷.Checked = True
    Me.chk連続印刷.CheckState = System.Windows.Forms.CheckState.Checked
    Me.chk連続印刷.Location = New System.Drawing.Point(262, 21)
    Me.chk連続印刷.Name = "chk連続印刷"
    Me.chk連続印刷.Size = New System.Drawing.Size(120, 16)
    Me.chk連続印刷.TabIndex = 14
    Me.chk連続印刷.Text = "連続して印刷する"
    Me.chk連続印刷.UseVisualStyleBackColor = True
    '
    'Label3
    '
    Me.Label3.AutoSize = True
    Me.Label3.Location = New System.Drawing.Point(220, 22)
    Me.Label3.Name = "Label3"
    Me.Label3.Size = New System.Drawing.Size(29, 12)
    Me.Label3.TabIndex = 5
    Me.Label3.Text = "月間"
    '
    'Label1
    '
    Me.Label1.AutoSize = True
    Me.Label1.Location = New System.Drawing.Point(147, 21)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(29, 12)
    Me.Label1.TabIndex = 4
    Me.Label1.Text = "から"
    '
    'num月間
    '
    Me.num月間.Location = New System.Drawing.Point(177, 19)
    Me.num月間.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
    Me.num月間.Name = "num月間"
    Me.num月間.Size = New System.Drawing.Size(37, 19)
    Me.num月間.TabIndex = 3
    Me.num月間.Value = New Decimal(New Integer() {1, 0, 0, 0})
    '
    'cmb年月から
    '
    Me.cmb年月から.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.cmb年月から.FormattingEnabled = True
    Me.cmb年月から.Location = New System.Drawing.Point(36, 18)
    Me.cmb年月から.Name = "cmb年月から"
    Me.cmb年月から.Size = New System.Drawing.Size(105, 20)
    Me.cmb年月から.TabIndex = 2
    '
    'GroupBox4
    '
    Me.GroupBox4.Controls.Add(Me.chk保険者分割)
    Me.GroupBox4.Location = New System.Drawing.Point(12, 70)
    Me.GroupBox4.Name = "GroupBox4"
    Me.GroupBox4.Size = New System.Drawing.Size(402, 40)
    Me.GroupBox4.TabIndex = 11
    Me.GroupBox4.TabStop = False
    '
    'chk保険者分割
    '
    Me.chk保険者分割.AutoSize = True
    Me.chk保険者分割.Location = New System.Drawing.Point(35, 16)
    Me.chk保険者分割.Name = "chk保険者分割"
    Me.chk保険者分割.Size = New System.Drawing.Size(192, 16)
    Me.chk保険者分割.TabIndex = 1
    Me.chk保険者分割.Text = "保険者ごとに集計して出力する"
    Me.chk保険者分割.UseVisualStyleBackColor = True
    '
    'chk無効
    '
    Me.chk無効.AutoSize = True
    Me.chk無効.Location = New System.Drawing.Point(288, 305)
    Me.chk無効.Name = "chk無効"
    Me.chk無効.Size = New System.Drawing.Size(228, 16)
    Me.chk無効.TabIndex = 2
    Me.chk無効.Text = "無効状態の利用者の実績は集計しない"
    Me.chk無効.UseVisualStyleBackColor = True
    Me.chk無効.Visible = False
    '
    'Label4
    '
    Me.Label4.AutoSize = True
    Me.Label4.Location = New System.Drawing.Point(24, 356)
    Me.Label4.Name = "Label4"
    Me.Label4.Size = New System.Drawing.Size(209, 12)
    Me.Label4.TabIndex = 12
    Me.Label4.Text = "※無効の利用者の実績も集計します。"
    '
    'Label5
    '
    Me.Label5.AutoSize = True
    Me.Label5.Location = New System.Drawing.Point(24, 388)
    Me.Label5.Name = "Label5"
    Me.Label5.Size = New System.Drawing.Size(197, 12)
    Me.Label5.TabIndex = 13
    Me.Label5.Text = "※「請求対象外」は集計しません。"
    '
    'GroupBox1
    '
    Me.GroupBox1.Controls.Add(Me.chk定期巡回)
    Me.GroupBox1.Controls.Add(Me.chk小規模多機能)
    Me.GroupBox1.Controls.Add(Me.chk福祉用具貸与)
    Me.GroupBox1.Controls.Add(Me.chk複合型サービス)
    Me.GroupBox1.Controls.Add(Me.chk認知症対応型通所介護)
    Me.GroupBox1.Controls.Add(Me.chk居宅療養管理指導)
    Me.GroupBox1.Controls.Add(Me.chk通所リハビリ)
    Me.GroupBox1.Controls.Add(Me.chk通所介護)
    Me.GroupBox1.Controls.Add(Me.chk訪問リハビリ)
    Me.GroupBox1.Controls.Add(Me.chk訪問看護)
    Me.GroupBox1.Controls.Add(Me.chk訪問入浴介護)
    Me.GroupBox1.Controls.Add(Me.chk訪問介護)
    Me.GroupBox1.Location = New System.Drawing.Point(12, 145)
    Me.GroupBox1.Name = "GroupBox1"
    Me.GroupBox1.Size = New System.Drawing.Size(402, 146)
    Me.GroupBox1.TabIndex = 14
    Me.GroupBox1.TabStop = False
    Me.GroupBox1.Text = "印刷対象"
    '
    'chk小規模多機能
    '
    Me.chk小規模多機能.AutoSize = True
    Me.chk小規模多機能.Location = New System.Drawing.Point(207, 120)
    Me.chk小規模多機能.Name = "chk小規模多機能"
    Me.chk小規模多機能.Size = New System.Drawing.Size(156, 16)
    Me.chk小規模多機能.TabIndex = 15
    Me.chk小規模多機能.Text = "小規模多機能型居宅介護"
    Me.chk小規模多機能.UseVisualStyleBackColor = True
    '
    'chk福祉用具貸与
    '
    Me.chk福祉用具貸与.AutoSize = True
    Me.chk福祉用具貸与.Location = New System.Drawing.Point(207, 54)
    Me.chk福祉用具貸与.Name = "chk福祉用具貸与"
    Me.chk福祉用具貸与.Size = New System.Drawing.Size(96, 16)
    Me.chk福祉用具貸与.TabIndex = 6
    Me.chk福祉用具貸与.Text = "福祉用具貸与"
    Me.chk福祉用具貸与.UseVisualStyleBackColor = True
    '
    'chk複合型サービス
    '
    Me.chk複合型サービス.AutoSize = True
    Me.chk複合型サービス.Location = New System.Drawing.Point(207, 87)
    Me.chk複合型サービス.Name = "chk複合型サービス"
    Me.chk複合型サービス.Size = New System.Drawing.Size(108, 16)
    Me.chk複合型サービス.TabIndex = 10
    Me.chk複合型サービス.Text = "複合型サービス"
    Me.chk複合型サービス.UseVisualStyleBackColor = True
    '
    'chk認知症対応型通所介護
    '
    Me.chk認知症対応型通所介護.AutoSize = True
    Me.chk認知症対応型通所介護.Location = New System.Drawing.Point(17, 120)
    Me.chk認知症対応型通所介護.Name = "chk認知症対応型通所介護"
    Me.chk認知症対応型通所介護.Size = New System.Drawing.Size(144, 16)
    Me.chk認知症対応型通所介護.TabIndex = 9
    Me.chk認知症対応型通所介護.Text = "認知症対応型通所介護"
    Me.chk認知症対応型通所介護.UseVisualStyleBackColor = True
    '
    'chk居宅療養管理指導
    '
    Me.chk居宅療養管理指導.AutoSize = True
    Me.chk居宅療養管理指導.Location = New System.Drawing.Point(17, 87)
    Me.chk居宅療養管理指導.Name = "chk居宅療養管理指導"
    Me.chk居宅療養管理指導.Size = New System.Drawing.Size(120, 16)
    Me.chk居宅療養管理指導.TabIndex = 7
    Me.chk居宅療養管理指導.Text = "居宅療養管理指導"
    Me.chk居宅療養管理指導.UseVisualStyleBackColor = True
    '
    'chk通所リハビリ
    '
    Me.chk通所リハビリ.AutoSize = True
    Me.chk通所リハビリ.Location = New System.Drawing.Point(105, 54)
    Me.chk通所リハビリ.Name = "chk通所リハビリ"
    Me.chk通所リハビリ.Size = New System.Drawing.Size(96, 16)
    Me.chk通所リハビリ.TabIndex = 5
    Me.chk通所リハビリ.Text = "通所リハビリ"
    Me.chk通所リハビリ.UseVisualStyleBackColor = True
    '
    'chk通所介護
    '
    Me.chk通所介護.AutoSize = True
    Me.chk通所介護.Location = New System.Drawing.Point(17, 54)
    Me.chk通所介護.Name = "chk通所介護"
    Me.chk通所介護.Size = New System.Drawing.Size(72, 16)
    Me.chk通所介護.TabIndex = 4
    Me.chk通所介護.Text = "通所介護"
    Me.chk通所介護.UseVisualStyleBackColor = True
    '
    'chk訪問リハビリ
    '
    Me.chk訪問リハビリ.AutoSize = True
    Me.chk訪問リハビリ.Location = New System.Drawing.Point(304, 22)
    Me.chk訪問リハビリ.Name = "chk訪問リハビリ"
    Me.chk訪問リハビリ.Size = New System.Drawing.Size(96, 16)
    Me.chk訪問リハビリ.TabIndex = 3
    Me.chk訪問リハビリ.Text = "訪問リハビリ"
    Me.chk訪問リハビリ.UseVisualStyleBackColor = True
    '
    'chk訪問看護
    '
    Me.chk訪問看護.AutoSize = True
    Me.chk訪問看護.Location = New System.Drawing.Point(207, 22)
    Me.chk訪問看護.Name = "chk訪問看護"
    Me.chk訪問看護.Size = New System.Drawing.Size(72, 16)
    Me.chk訪問看護.TabIndex = 2
    Me.chk訪問看護.Text = "訪問看護"
    Me.chk訪問看護.UseVisualStyleBackColor = True
    '
    'chk訪問入浴介護
    '
    Me.chk訪問入浴介護.AutoSize = True
    Me.chk訪問入浴介護.Location = New System.Drawing.Point(105, 22)
    Me.chk訪問入浴介護.Name = "chk訪問入浴介護"
    Me.chk訪問入浴介護.Size = New System.Drawing.Size(96, 16)
    Me.chk訪問入浴介護.TabIndex = 1
    Me.chk訪問入浴介護.Text = "訪問入浴介護"
    Me.chk訪問入浴介護.UseVisualStyleBackColor = True
    '
    'chk訪問介護
    '
    Me.chk訪問介護.AutoSize = True
    Me.chk訪問介護.Location = New System.Drawing.Point(17, 22)
    Me.chk訪問介護.Name = "chk訪問介護"
    Me.chk訪問介護.Size = New System.Drawing.Size(72, 16)
    Me.chk訪問介護.TabIndex = 0
    Me.chk訪問介護.Text = "訪問介護"
    Me.chk訪問介護.UseVisualStyleBackColor = True
    '
    'btnCheckFalse
    '
    Me.btnCheckFalse.Location = New System.Drawing.Point(252, 120)
    Me.btnCheckFalse.Name = "btnCheckFalse"
    Me.btnCheckFalse.Size = New System.Drawing.Size(150, 23)
    Me.btnCheckFalse.TabIndex = 15
    Me.btnCheckFalse.Text = "すべてのチェックを外す"
    Me.btnCheckFalse.UseVisualStyleBackColor = True
    '
    'Label6
    '
    Me.Label6.AutoSize = True
    Me.Label6.Location = New System.Drawing.Point(24, 371)
    Me.Label6.Name = "Label6"
    Me.Label6.Size = New System.Drawing.Size(245, 12)
    Me.Label6.TabIndex = 16
    Me.Label6.Text = "※支援版で実績が暫定の場合も集計します。"
    '
    'chk定期巡回
    '
    Me.chk定期巡回.AutoSize = True
    Me.chk定期巡回.Location = New System.Drawing.Point(304, 54)
    Me.chk定期巡回.Name = "chk定期巡回"
    Me.chk定期巡回.Size = New System.Drawing.Size(72, 16)
    Me.chk定期巡回.TabIndex = 16
    Me.chk定期巡回.Text = "定期巡回"
    Me.chk定期巡回.UseVisualStyleBackColor = True
    '
    'dlg実績集計印刷
    '
    Me.AcceptButton = Me.OK_Button
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
    Me.CancelButton = Me.Cancel_Button
    Me.ClientSize = New System.Drawing.Size(426, 445)
    Me.ControlBox = False
    Me.Controls.Add(Me.Label6)
    Me.Controls.Add(Me.btnCheckFalse)
    Me.Controls.Add(Me.GroupBox1)
    Me.Controls.Add(Me.Label5)
    Me.Controls.Add(Me.Label4)
    Me.Controls.Add(Me.chk無効)
    Me.Controls.Add(Me.GroupBox4)
    Me.Controls.Add(Me.GroupBox3)
    Me.Controls.Add(Me.GroupBox2)
    Me.Controls.Add(Me.TableLayoutPanel1)
    Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
    Me.MaximizeBox = False
    Me.MinimizeBox = False
    Me.Name = "dlg実績集計印刷"
    Me.ShowInTaskbar = False
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
    Me.Text = "実績集計表印刷"
    Me.TableLayoutPanel1.ResumeLayout(False)
    Me.GroupBox2.ResumeLayout(False)
    Me.GroupBox2.PerformLayout()
    Me.GroupBox3.ResumeLayout(False)
    Me.GroupBox3.PerformLayout()
    CType(Me.num月間, System.ComponentModel.ISupportInitialize).EndInit()
    Me.GroupBox4.ResumeLayout(False)
    Me.GroupBox4.PerformLayout()
    Me.GroupBox1.ResumeLayout(False)
    Me.GroupBox1.PerformLayout()
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
  Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
  Friend WithEvents OK_Button As System.Windows.Forms.Button
  Friend WithEvents Cancel_Button As System.Windows.Forms.Button
  Friend WithEvents Label2 As System.Windows.Forms.Label
  Friend WithEvents MyDate1 As TelmeVik.MyDate
  Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
  Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
  Friend WithEvents Label3 As System.Windows.Forms.Label
  Friend WithEvents Label1 As System.Windows.Forms.Label
  Friend WithEvents num月間 As System.Windows.Forms.NumericUpDown
  Friend WithEvents cmb年月から As System.Windows.Forms.ComboBox
  Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
  Friend WithEvents chk保険者分割 As System.Windows.Forms.CheckBox
  Friend WithEvents chk無効 As System.Windows.Forms.CheckBox
  Friend WithEvents Label4 As System.Windows.Forms.Label
  Friend WithEvents Label5 As System.Windows.Forms.Label
  Friend WithEvents chk連続印刷 As System.Windows.Forms.CheckBox
  Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
  Friend WithEvents chk福祉用具貸与 As System.Windows.Forms.CheckBox
  Friend WithEvents chk複合型サービス As System.Windows.Forms.CheckBox
  Friend WithEvents chk認知症対応型通所介護 As System.Windows.Forms.CheckBox
  Friend WithEvents chk居宅療養管理指導 As System.Windows.Forms.CheckBox
  Friend WithEvents chk通所リハビリ As System.Windows.Forms.CheckBox
  Friend WithEvents chk通所介護 As System.Windows.Forms.CheckBox
  Friend WithEvents chk訪問リハビリ As System.Windows.Forms.CheckBox
  Friend WithEvents chk訪問看護 As System.Windows.Forms.CheckBox
  Friend WithEvents chk訪問入浴介護 As System.Windows.Forms.CheckBox
  Friend WithEvents chk訪問介護 As System.Windows.Forms.CheckBox
  Friend WithEvents btnCheckFalse As System.Windows.Forms.Button
  Friend WithEvents Label6 As System.Windows.Forms.Label
  Friend WithEvents chk小規模多機能 As System.Windows.Forms.CheckBox
  Friend WithEvents chk定期巡回 As System.Windows.Forms.CheckBox

End Class
