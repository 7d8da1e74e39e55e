<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgTMSデータ_集計情報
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
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.chkサービス提供費 = New System.Windows.Forms.CheckBox()
        Me.chk居宅介護支援費 = New System.Windows.Forms.CheckBox()
        Me.chk予防居宅介護支援費 = New System.Windows.Forms.CheckBox()
        Me.chk特定入所者サービス費 = New System.Windows.Forms.CheckBox()
        Me.chk特別療養費 = New System.Windows.Forms.CheckBox()
        Me.chk特定治療 = New System.Windows.Forms.CheckBox()
        Me.chk医療保険分 = New System.Windows.Forms.CheckBox()
        Me.chk付帯サービス = New System.Windows.Forms.CheckBox()
        Me.chk単独サービス = New System.Windows.Forms.CheckBox()
        Me.chk居住サービス = New System.Windows.Forms.CheckBox()
        Me.chk30日超ショートステイ = New System.Windows.Forms.CheckBox()
        Me.cmbサービス提供費 = New System.Windows.Forms.ComboBox()
        Me.cmb特定入所者サービス費 = New System.Windows.Forms.ComboBox()
        Me.cmb特別療養費 = New System.Windows.Forms.ComboBox()
        Me.cmb特定治療 = New System.Windows.Forms.ComboBox()
        Me.cmb付帯サービス = New System.Windows.Forms.ComboBox()
        Me.cmb単独サービス_サービス種類 = New System.Windows.Forms.ComboBox()
        Me.cmb居住サービス_サービス種類 = New System.Windows.Forms.ComboBox()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(800, 468)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 27)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(76, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 21)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "閉じる"
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Location = New System.Drawing.Point(11, 179)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowTemplate.Height = 21
        Me.DataGridView1.Size = New System.Drawing.Size(932, 276)
        Me.DataGridView1.TabIndex = 1
        '
        'chkサービス提供費
        '
        Me.chkサービス提供費.AutoSize = True
        Me.chkサービス提供費.Location = New System.Drawing.Point(26, 36)
        Me.chkサービス提供費.Name = "chkサービス提供費"
        Me.chkサービス提供費.Size = New System.Drawing.Size(97, 16)
        Me.chkサービス提供費.TabIndex = 2
        Me.chkサービス提供費.Text = "サービス提供費"
        Me.chkサービス提供費.UseVisualStyleBackColor = True
        '
        'chk居宅介護支援費
        '
        Me.chk居宅介護支援費.AutoSize = True
        Me.chk居宅介護支援費.Location = New System.Drawing.Point(26, 11)
        Me.chk居宅介護支援費.Name = "chk居宅介護支援費"
        Me.chk居宅介護支援費.Size = New System.Drawing.Size(108, 16)
        Me.chk居宅介護支援費.TabIndex = 3
        Me.chk居宅介護支援費.Text = "居宅介護支援費"
        Me.chk居宅介護支援費.UseVisualStyleBackColor = True
        '
        'chk予防居宅介護支援費
        '
        Me.chk予防居宅介護支援費.AutoSize = True
        Me.chk予防居宅介護支援費.Location = New System.Drawing.Point(162, 11)
        Me.chk予防居宅介護支援費.Name = "chk予防居宅介護支援費"
        Me.chk予防居宅介護支援費.Size = New System.Drawing.Size(132, 16)
        Me.chk予防居宅介護支援費.TabIndex = 4
        Me.chk予防居宅介護支援費.Text = "予防居宅介護支援費"
        Me.chk予防居宅介護支援費.UseVisualStyleBackColor = True
        '
        'chk特定入所者サービス費
        '
        Me.chk特定入所者サービス費.AutoSize = True
        Me.chk特定入所者サービス費.Location = New System.Drawing.Point(26, 60)
        Me.chk特定入所者サービス費.Name = "chk特定入所者サービス費"
        Me.chk特定入所者サービス費.Size = New System.Drawing.Size(133, 16)
        Me.chk特定入所者サービス費.TabIndex = 5
        Me.chk特定入所者サービス費.Text = "特定入所者サービス費"
        Me.chk特定入所者サービス費.UseVisualStyleBackColor = True
        '
        'chk特別療養費
        '
        Me.chk特別療養費.AutoSize = True
        Me.chk特別療養費.Location = New System.Drawing.Point(26, 84)
        Me.chk特別療養費.Name = "chk特別療養費"
        Me.chk特別療養費.Size = New System.Drawing.Size(84, 16)
        Me.chk特別療養費.TabIndex = 6
        Me.chk特別療養費.Text = "特別療養費"
        Me.chk特別療養費.UseVisualStyleBackColor = True
        '
        'chk特定治療
        '
        Me.chk特定治療.AutoSize = True
        Me.chk特定治療.Location = New System.Drawing.Point(527, 86)
        Me.chk特定治療.Name = "chk特定治療"
        Me.chk特定治療.Size = New System.Drawing.Size(72, 16)
        Me.chk特定治療.TabIndex = 7
        Me.chk特定治療.Text = "特定治療"
        Me.chk特定治療.UseVisualStyleBackColor = True
        '
        'chk医療保険分
        '
        Me.chk医療保険分.AutoSize = True
        Me.chk医療保険分.Location = New System.Drawing.Point(328, 11)
        Me.chk医療保険分.Name = "chk医療保険分"
        Me.chk医療保険分.Size = New System.Drawing.Size(84, 16)
        Me.chk医療保険分.TabIndex = 8
        Me.chk医療保険分.Text = "医療保険分"
        Me.chk医療保険分.UseVisualStyleBackColor = True
        '
        'chk付帯サービス
        '
        Me.chk付帯サービス.AutoSize = True
        Me.chk付帯サービス.Location = New System.Drawing.Point(26, 109)
        Me.chk付帯サービス.Name = "chk付帯サービス"
        Me.chk付帯サービス.Size = New System.Drawing.Size(85, 16)
        Me.chk付帯サービス.TabIndex = 9
        Me.chk付帯サービス.Text = "付帯サービス"
        Me.chk付帯サービス.UseVisualStyleBackColor = True
        '
        'chk単独サービス
        '
        Me.chk単独サービス.AutoSize = True
        Me.chk単独サービス.Location = New System.Drawing.Point(26, 131)
        Me.chk単独サービス.Name = "chk単独サービス"
        Me.chk単独サービス.Size = New System.Drawing.Size(85, 16)
        Me.chk単独サービス.TabIndex = 10
        Me.chk単独サービス.Text = "単独サービス"
        Me.chk単独サービス.UseVisualStyleBackColor = True
        '
        'chk居住サービス
        '
        Me.chk居住サービス.AutoSize = True
        Me.chk居住サービス.Location = New System.Drawing.Point(26, 152)
        Me.chk居住サービス.Name = "chk居住サービス"
        Me.chk居住サービス.Size = New System.Drawing.Size(85, 16)
        Me.chk居住サービス.TabIndex = 11
        Me.chk居住サービス.Tag = ""
        Me.chk居住サービス.Text = "居住サービス"
        Me.chk居住サービス.UseVisualStyleBackColor = True
        '
        'chk30日超ショートステイ
        '
        Me.chk30日超ショートステイ.AutoSize = True
        Me.chk30日超ショートステイ.Location = New System.Drawing.Point(527, 153)
        Me.chk30日超ショートステイ.Name = "chk30日超ショートステイ"
        Me.chk30日超ショートステイ.Size = New System.Drawing.Size(121, 16)
        Me.chk30日超ショートステイ.TabIndex = 12
        Me.chk30日超ショートステイ.Text = "30日超ショートステイ"
        Me.chk30日超ショートステイ.UseVisualStyleBackColor = True
        '
        'cmbサービス提供費
        '
        Me.cmbサービス提供費.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbサービス提供費.FormattingEnabled = True
        Me.cmbサービス提供費.Location = New System.Drawing.Point(162, 32)
        Me.cmbサービス提供費.Name = "cmbサービス提供費"
        Me.cmbサービス提供費.Size = New System.Drawing.Size(326, 20)
        Me.cmbサービス提供費.TabIndex = 13
        '
        'cmb特定入所者サービス費
        '
        Me.cmb特定入所者サービス費.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb特定入所者サービス費.FormattingEnabled = True
        Me.cmb特定入所者サービス費.Location = New System.Drawing.Point(162, 57)
        Me.cmb特定入所者サービス費.Name = "cmb特定入所者サービス費"
        Me.cmb特定入所者サービス費.Size = New System.Drawing.Size(326, 20)
        Me.cmb特定入所者サービス費.TabIndex = 14
        '
        'cmb特別療養費
        '
        Me.cmb特別療養費.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb特別療養費.FormattingEnabled = True
        Me.cmb特別療養費.Location = New System.Drawing.Point(162, 82)
        Me.cmb特別療養費.Name = "cmb特別療養費"
        Me.cmb特別療養費.Size = New System.Drawing.Size(326, 20)
        Me.cmb特別療養費.TabIndex = 15
        '
        'cmb特定治療
        '
        Me.cmb特定治療.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb特定治療.FormattingEnabled = True
        Me.cmb特定治療.Location = New System.Drawing.Point(617, 84)
        Me.cmb特定治療.Name = "cmb特定治療"
        Me.cmb特定治療.Size = New System.Drawing.Size(326, 20)
        Me.cmb特定治療.TabIndex = 16
        '
        'cmb付帯サービス
        '
        Me.cmb付帯サービス.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb付帯サービス.FormattingEnabled = True
        Me.cmb付帯サービス.Location = New System.Drawing.Point(162, 107)
        Me.cmb付帯サービス.Name = "cmb付帯サービス"
        Me.cmb付帯サービス.Size = New System.Drawing.Size(326, 20)
        Me.cmb付帯サービス.TabIndex = 17
        '
        'cmb単独サービス_サービス種類
        '
        Me.cmb単独サービス_サービス種類.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb単独サービス_サービス種類.FormattingEnabled = True
        Me.cmb単独サービス_サービス種類.Location = New System.Drawing.Point(162, 129)
        Me.cmb単独サービス_サービス種類.Name = "cmb単独サービス_サービス種類"
        Me.cmb単独サービス_サービス種類.Size = New System.Drawing.Size(326, 20)
        Me.cmb単独サービス_サービス種類.TabIndex = 18
        '
        'cmb居住サービス_サービス種類
        '
        Me.cmb居住サービス_サービス種類.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb居住サービス_サービス種類.FormattingEnabled = True
        Me.cmb居住サービス_サービス種類.Location = New System.Drawing.Point(162, 151)
        Me.cmb居住サービス_サービス種類.Name = "cmb居住サービス_サービス種類"
        Me.cmb居住サービス_サービス種類.Size = New System.Drawing.Size(326, 20)
        Me.cmb居住サービス_サービス種類.TabIndex = 19
        '
        'dlgTMSデータ_集計情報
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(958, 506)
        Me.Controls.Add(Me.cmb居住サービス_サービス種類)
        Me.Controls.Add(Me.cmb単独サービス_サービス種類)
        Me.Controls.Add(Me.cmb付帯サービス)
        Me.Controls.Add(Me.cmb特定治療)
        Me.Controls.Add(Me.cmb特別療養費)
        Me.Controls.Add(Me.cmb特定入所者サービス費)
        Me.Controls.Add(Me.cmbサービス提供費)
        Me.Controls.Add(Me.chk30日超ショートステイ)
        Me.Controls.Add(Me.chk居住サービス)
        Me.Controls.Add(Me.chk単独サービス)
        Me.Controls.Add(Me.chk付帯サービス)
        Me.Controls.Add(Me.chk医療保険分)
        Me.Controls.Add(Me.chk特定治療)
        Me.Controls.Add(Me.chk特別療養費)
        Me.Controls.Add(Me.chk特定入所者サービス費)
        Me.Controls.Add(Me.chk予防居宅介護支援費)
        Me.Controls.Add(Me.chk居宅介護支援費)
        Me.Controls.Add(Me.chkサービス提供費)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgTMSデータ_集計情報"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "集計情報"
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents chkサービス提供費 As System.Windows.Forms.CheckBox
    Friend WithEvents chk居宅介護支援費 As System.Windows.Forms.CheckBox
    Friend WithEvents chk予防居宅介護支援費 As System.Windows.Forms.CheckBox
    Friend WithEvents chk特定入所者サービス費 As System.Windows.Forms.CheckBox
    Friend WithEvents chk特別療養費 As System.Windows.Forms.CheckBox
    Friend WithEvents chk特定治療 As System.Windows.Forms.CheckBox
    Friend WithEvents chk医療保険分 As System.Windows.Forms.CheckBox
    Friend WithEvents chk付帯サービス As System.Windows.Forms.CheckBox
    Friend WithEvents chk単独サービス As System.Windows.Forms.CheckBox
    Friend WithEvents chk居住サービス As System.Windows.Forms.CheckBox
    Friend WithEvents chk30日超ショートステイ As System.Windows.Forms.CheckBox
    Friend WithEvents cmbサービス提供費 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb特定入所者サービス費 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb特別療養費 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb特定治療 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb付帯サービス As System.Windows.Forms.ComboBox
    Friend WithEvents cmb単独サービス_サービス種類 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb居住サービス_サービス種類 As System.Windows.Forms.ComboBox
End Class
