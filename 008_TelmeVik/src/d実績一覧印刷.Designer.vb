<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class d実績一覧印刷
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.My3Dパネル1 = New My3Dパネル()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.chk小規模多機能 = New System.Windows.Forms.CheckBox()
        Me.chk福祉用具貸与 = New System.Windows.Forms.CheckBox()
        Me.chk用具貸与_実績報告 = New System.Windows.Forms.CheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.chk保険外サービス = New System.Windows.Forms.CheckBox()
        Me.chk複合型サービス = New System.Windows.Forms.CheckBox()
        Me.chk認知症対応型通所介護 = New System.Windows.Forms.CheckBox()
        Me.chk居宅療養管理指導 = New System.Windows.Forms.CheckBox()
        Me.chk通所リハビリ = New System.Windows.Forms.CheckBox()
        Me.chk通所介護 = New System.Windows.Forms.CheckBox()
        Me.chk訪問リハビリ = New System.Windows.Forms.CheckBox()
        Me.chk訪問看護 = New System.Windows.Forms.CheckBox()
        Me.chk訪問入浴介護 = New System.Windows.Forms.CheckBox()
        Me.chk訪問介護 = New System.Windows.Forms.CheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.MyDate1 = New MyDate()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.btnCheckFalse = New System.Windows.Forms.Button()
        Me.chk連続印刷 = New System.Windows.Forms.CheckBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.chk定期巡回 = New System.Windows.Forms.CheckBox()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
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
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(216, 359)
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
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.My3Dパネル1)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(12, 12)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(373, 38)
        Me.Panel1.TabIndex = 1
        '
        'My3Dパネル1
        '
        Me.My3Dパネル1._Myツールチップ = ""
        Me.My3Dパネル1._My文字列 = "すべての利用者"
        Me.My3Dパネル1._My文字列フォント = Nothing
        Me.My3Dパネル1._My文字表示位置 = En.文字列表示位置.センター
        Me.My3Dパネル1._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.My3Dパネル1._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.My3Dパネル1._My通常_文字色 = System.Drawing.Color.Black
        Me.My3Dパネル1._My通常_表面色 = System.Drawing.Color.White
        Me.My3Dパネル1.Location = New System.Drawing.Point(133, 7)
        Me.My3Dパネル1.Name = "My3Dパネル1"
        Me.My3Dパネル1.Size = New System.Drawing.Size(205, 19)
        Me.My3Dパネル1.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(46, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(67, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "利用者名"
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
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chk定期巡回)
        Me.GroupBox1.Controls.Add(Me.chk小規模多機能)
        Me.GroupBox1.Controls.Add(Me.chk福祉用具貸与)
        Me.GroupBox1.Controls.Add(Me.chk用具貸与_実績報告)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.chk保険外サービス)
        Me.GroupBox1.Controls.Add(Me.chk複合型サービス)
        Me.GroupBox1.Controls.Add(Me.chk認知症対応型通所介護)
        Me.GroupBox1.Controls.Add(Me.chk居宅療養管理指導)
        Me.GroupBox1.Controls.Add(Me.chk通所リハビリ)
        Me.GroupBox1.Controls.Add(Me.chk通所介護)
        Me.GroupBox1.Controls.Add(Me.chk訪問リハビリ)
        Me.GroupBox1.Controls.Add(Me.chk訪問看護)
        Me.GroupBox1.Controls.Add(Me.chk訪問入浴介護)
        Me.GroupBox1.Controls.Add(Me.chk訪問介護)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 183)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(502, 146)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "印刷対象"
        '
        'chk小規模多機能
        '
        Me.chk小規模多機能.AutoSize = True
        Me.chk小規模多機能.Location = New System.Drawing.Point(207, 120)
        Me.chk小規模多機能.Name = "chk小規模多機能"
        Me.chk小規模多機能.Size = New System.Drawing.Size(156, 16)
        Me.chk小規模多機能.TabIndex = 14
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
        'chk用具貸与_実績報告
        '
        Me.chk用具貸与_実績報告.AutoSize = True
        Me.chk用具貸与_実績報告.Location = New System.Drawing.Point(317, 53)
        Me.chk用具貸与_実績報告.Name = "chk用具貸与_実績報告"
        Me.chk用具貸与_実績報告.Size = New System.Drawing.Size(84, 16)
        Me.chk用具貸与_実績報告.TabIndex = 13
        Me.chk用具貸与_実績報告.Text = "実績報告用"
        Me.chk用具貸与_実績報告.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(295, 55)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(125, 12)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "（　　　　　　　　）"
        '
        'chk保険外サービス
        '
        Me.chk保険外サービス.AutoSize = True
        Me.chk保険外サービス.Location = New System.Drawing.Point(374, 120)
        Me.chk保険外サービス.Name = "chk保険外サービス"
        Me.chk保険外サービス.Size = New System.Drawing.Size(108, 16)
        Me.chk保険外サービス.TabIndex = 12
        Me.chk保険外サービス.Text = "保険外サービス"
        Me.chk保険外サービス.UseVisualStyleBackColor = True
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
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(14, 368)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(65, 12)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "印刷部数："
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"1部", "2部", "3部", "4部", "5部", "6部", "7部", "8部", "9部"})
        Me.ComboBox1.Location = New System.Drawing.Point(79, 365)
        Me.ComboBox1.MaxDropDownItems = 6
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(61, 20)
        Me.ComboBox1.TabIndex = 6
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
        Me.GroupBox2.Location = New System.Drawing.Point(12, 56)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(248, 47)
        Me.GroupBox2.TabIndex = 7
        Me.GroupBox2.TabStop = False
        '
        'btnCheckFalse
        '
        Me.btnCheckFalse.Location = New System.Drawing.Point(275, 156)
        Me.btnCheckFalse.Name = "btnCheckFalse"
        Me.btnCheckFalse.Size = New System.Drawing.Size(150, 23)
        Me.btnCheckFalse.TabIndex = 8
        Me.btnCheckFalse.Text = "すべてのチェックを外す"
        Me.btnCheckFalse.UseVisualStyleBackColor = True
        '
        'chk連続印刷
        '
        Me.chk連続印刷.AutoSize = True
        Me.chk連続印刷.Location = New System.Drawing.Point(29, 335)
        Me.chk連続印刷.Name = "chk連続印刷"
        Me.chk連続印刷.Size = New System.Drawing.Size(156, 16)
        Me.chk連続印刷.TabIndex = 10
        Me.chk連続印刷.Text = "改ページなしの連続印刷"
        Me.chk連続印刷.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.RadioButton2)
        Me.GroupBox3.Controls.Add(Me.RadioButton1)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 109)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(349, 36)
        Me.GroupBox3.TabIndex = 12
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "印刷順序"
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(176, 14)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(155, 16)
        Me.RadioButton2.TabIndex = 1
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "保険者・被保険者番号順"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Location = New System.Drawing.Point(71, 14)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "名前順"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'chk定期巡回
        '
        Me.chk定期巡回.AutoSize = True
        Me.chk定期巡回.Location = New System.Drawing.Point(424, 53)
        Me.chk定期巡回.Name = "chk定期巡回"
        Me.chk定期巡回.Size = New System.Drawing.Size(72, 16)
        Me.chk定期巡回.TabIndex = 17
        Me.chk定期巡回.Text = "定期巡回"
        Me.chk定期巡回.UseVisualStyleBackColor = True
        '
        'd実績一覧印刷
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(526, 409)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.chk連続印刷)
        Me.Controls.Add(Me.btnCheckFalse)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "d実績一覧印刷"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "実績一覧表印刷"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents My3Dパネル1 As My3Dパネル
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents MyDate1 As MyDate
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents chk福祉用具貸与 As System.Windows.Forms.CheckBox
    Friend WithEvents chk通所リハビリ As System.Windows.Forms.CheckBox
    Friend WithEvents chk通所介護 As System.Windows.Forms.CheckBox
    Friend WithEvents chk訪問リハビリ As System.Windows.Forms.CheckBox
    Friend WithEvents chk訪問看護 As System.Windows.Forms.CheckBox
    Friend WithEvents chk訪問入浴介護 As System.Windows.Forms.CheckBox
    Friend WithEvents chk訪問介護 As System.Windows.Forms.CheckBox
    Friend WithEvents chk認知症対応型通所介護 As System.Windows.Forms.CheckBox
    Friend WithEvents chk居宅療養管理指導 As System.Windows.Forms.CheckBox
    Friend WithEvents chk複合型サービス As System.Windows.Forms.CheckBox
    Friend WithEvents chk保険外サービス As System.Windows.Forms.CheckBox
    Friend WithEvents chk用具貸与_実績報告 As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btnCheckFalse As System.Windows.Forms.Button
    Friend WithEvents chk連続印刷 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents chk小規模多機能 As System.Windows.Forms.CheckBox
    Friend WithEvents chk定期巡回 As System.Windows.Forms.CheckBox
End Class
