<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlg特定集中減算印刷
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.cmb期間 = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.cmbサービス種類選択 = New System.Windows.Forms.ComboBox
        Me.cmb年月から = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.chk申請中の利用者も対象とする = New System.Windows.Forms.CheckBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.cmb年月から_一括計算用 = New System.Windows.Forms.ComboBox
        Me.radio一括計算 = New System.Windows.Forms.RadioButton
        Me.radio個別計算 = New System.Windows.Forms.RadioButton
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 62.55924!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 37.44076!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(254, 235)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(211, 27)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(124, 21)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "次へ(プレビュー)"
        Me.OK_Button.UseVisualStyleBackColor = True
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(137, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 21)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "キャンセル"
        Me.Cancel_Button.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.cmb期間)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.cmbサービス種類選択)
        Me.GroupBox1.Controls.Add(Me.cmb年月から)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(65, 48)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(393, 88)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "個別計算"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(296, 22)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(79, 12)
        Me.Label8.TabIndex = 8
        Me.Label8.Text = "※最大6ヶ月間"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmb期間
        '
        Me.cmb期間.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb期間.FormattingEnabled = True
        Me.cmb期間.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6"})
        Me.cmb期間.Location = New System.Drawing.Point(216, 18)
        Me.cmb期間.Name = "cmb期間"
        Me.cmb期間.Size = New System.Drawing.Size(43, 20)
        Me.cmb期間.TabIndex = 7
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(262, 22)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(29, 12)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "月間"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(19, 21)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(53, 12)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "期間指定"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(189, 22)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(23, 12)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "から"
        '
        'cmbサービス種類選択
        '
        Me.cmbサービス種類選択.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbサービス種類選択.FormattingEnabled = True
        Me.cmbサービス種類選択.Location = New System.Drawing.Point(115, 52)
        Me.cmbサービス種類選択.Name = "cmbサービス種類選択"
        Me.cmbサービス種類選択.Size = New System.Drawing.Size(137, 20)
        Me.cmbサービス種類選択.TabIndex = 1
        '
        'cmb年月から
        '
        Me.cmb年月から.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb年月から.FormattingEnabled = True
        Me.cmb年月から.Location = New System.Drawing.Point(78, 18)
        Me.cmb年月から.Name = "cmb年月から"
        Me.cmb年月から.Size = New System.Drawing.Size(105, 20)
        Me.cmb年月から.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(19, 55)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(90, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "サービス種類選択"
        '
        'chk申請中の利用者も対象とする
        '
        Me.chk申請中の利用者も対象とする.AutoSize = True
        Me.chk申請中の利用者も対象とする.Location = New System.Drawing.Point(12, 241)
        Me.chk申請中の利用者も対象とする.Name = "chk申請中の利用者も対象とする"
        Me.chk申請中の利用者も対象とする.Size = New System.Drawing.Size(236, 16)
        Me.chk申請中の利用者も対象とする.TabIndex = 7
        Me.chk申請中の利用者も対象とする.Text = "申請区分が「申請中」の利用者も対象とする"
        Me.chk申請中の利用者も対象とする.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.cmb年月から_一括計算用)
        Me.GroupBox3.Location = New System.Drawing.Point(65, 169)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(393, 49)
        Me.GroupBox3.TabIndex = 8
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "一括計算"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(214, 23)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(45, 12)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "６ヶ月間"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(19, 22)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(53, 12)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "期間指定"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(189, 23)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(23, 12)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "から"
        '
        'cmb年月から_一括計算用
        '
        Me.cmb年月から_一括計算用.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb年月から_一括計算用.FormattingEnabled = True
        Me.cmb年月から_一括計算用.Location = New System.Drawing.Point(78, 19)
        Me.cmb年月から_一括計算用.Name = "cmb年月から_一括計算用"
        Me.cmb年月から_一括計算用.Size = New System.Drawing.Size(105, 20)
        Me.cmb年月から_一括計算用.TabIndex = 2
        '
        'radio一括計算
        '
        Me.radio一括計算.AutoSize = True
        Me.radio一括計算.Location = New System.Drawing.Point(27, 149)
        Me.radio一括計算.Name = "radio一括計算"
        Me.radio一括計算.Size = New System.Drawing.Size(286, 16)
        Me.radio一括計算.TabIndex = 9
        Me.radio一括計算.TabStop = True
        Me.radio一括計算.Text = "一括計算：　６ヶ月分の対象サービス全てを計算します。"
        Me.radio一括計算.UseVisualStyleBackColor = True
        '
        'radio個別計算
        '
        Me.radio個別計算.AutoSize = True
        Me.radio個別計算.Location = New System.Drawing.Point(27, 28)
        Me.radio個別計算.Name = "radio個別計算"
        Me.radio個別計算.Size = New System.Drawing.Size(273, 16)
        Me.radio個別計算.TabIndex = 10
        Me.radio個別計算.TabStop = True
        Me.radio個別計算.Text = "個別計算：　指定月分の指定サービスを計算します。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.radio個別計算.UseVisualStyleBackColor = True
        '
        'dlg特定集中減算印刷
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(477, 273)
        Me.ControlBox = False
        Me.Controls.Add(Me.radio個別計算)
        Me.Controls.Add(Me.radio一括計算)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.chk申請中の利用者も対象とする)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlg特定集中減算印刷"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "特定事業所集中減算一覧表印刷"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents chk申請中の利用者も対象とする As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmb年月から As System.Windows.Forms.ComboBox
    Friend WithEvents cmbサービス種類選択 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cmb年月から_一括計算用 As System.Windows.Forms.ComboBox
    Friend WithEvents radio一括計算 As System.Windows.Forms.RadioButton
    Friend WithEvents radio個別計算 As System.Windows.Forms.RadioButton
    Friend WithEvents cmb期間 As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label

End Class
