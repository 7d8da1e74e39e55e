<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlg試算の時の要介護度
    Inherits System.Windows.Forms.Form

    'Form は Dispose をオーバーライドしてコンポーネントの一覧をクリーンアップします。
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
        Me.radio要支援１ = New System.Windows.Forms.RadioButton
        Me.pic境界線 = New System.Windows.Forms.PictureBox
        Me.radio要支援２ = New System.Windows.Forms.RadioButton
        Me.radio要介護１ = New System.Windows.Forms.RadioButton
        Me.radio要介護２ = New System.Windows.Forms.RadioButton
        Me.radio要介護３ = New System.Windows.Forms.RadioButton
        Me.radio要介護４ = New System.Windows.Forms.RadioButton
        Me.radio要介護５ = New System.Windows.Forms.RadioButton
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.pic境界線, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(277, 128)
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
        Me.OK_Button.Text = "OK"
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
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.radio要介護５)
        Me.GroupBox1.Controls.Add(Me.radio要介護４)
        Me.GroupBox1.Controls.Add(Me.radio要介護３)
        Me.GroupBox1.Controls.Add(Me.radio要介護２)
        Me.GroupBox1.Controls.Add(Me.radio要介護１)
        Me.GroupBox1.Controls.Add(Me.radio要支援２)
        Me.GroupBox1.Controls.Add(Me.radio要支援１)
        Me.GroupBox1.Controls.Add(Me.pic境界線)
        Me.GroupBox1.Location = New System.Drawing.Point(21, 22)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(399, 94)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "要介護度"
        '
        'radio要支援１
        '
        Me.radio要支援１.AutoSize = True
        Me.radio要支援１.ForeColor = System.Drawing.Color.FromArgb(CType(CType(118, Byte), Integer), CType(CType(118, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.radio要支援１.Location = New System.Drawing.Point(16, 24)
        Me.radio要支援１.Name = "radio要支援１"
        Me.radio要支援１.Size = New System.Drawing.Size(67, 16)
        Me.radio要支援１.TabIndex = 1
        Me.radio要支援１.TabStop = True
        Me.radio要支援１.Text = "要支援１"
        Me.radio要支援１.UseVisualStyleBackColor = True
        '
        'pic境界線
        '
        Me.pic境界線.BackColor = System.Drawing.Color.Silver
        Me.pic境界線.Location = New System.Drawing.Point(16, 49)
        Me.pic境界線.Name = "pic境界線"
        Me.pic境界線.Size = New System.Drawing.Size(377, 1)
        Me.pic境界線.TabIndex = 0
        Me.pic境界線.TabStop = False
        '
        'radio要支援２
        '
        Me.radio要支援２.AutoSize = True
        Me.radio要支援２.ForeColor = System.Drawing.Color.FromArgb(CType(CType(118, Byte), Integer), CType(CType(118, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.radio要支援２.Location = New System.Drawing.Point(94, 24)
        Me.radio要支援２.Name = "radio要支援２"
        Me.radio要支援２.Size = New System.Drawing.Size(67, 16)
        Me.radio要支援２.TabIndex = 2
        Me.radio要支援２.TabStop = True
        Me.radio要支援２.Text = "要支援２"
        Me.radio要支援２.UseVisualStyleBackColor = True
        '
        'radio要介護１
        '
        Me.radio要介護１.AutoSize = True
        Me.radio要介護１.Location = New System.Drawing.Point(16, 62)
        Me.radio要介護１.Name = "radio要介護１"
        Me.radio要介護１.Size = New System.Drawing.Size(67, 16)
        Me.radio要介護１.TabIndex = 3
        Me.radio要介護１.TabStop = True
        Me.radio要介護１.Text = "要介護１"
        Me.radio要介護１.UseVisualStyleBackColor = True
        '
        'radio要介護２
        '
        Me.radio要介護２.AutoSize = True
        Me.radio要介護２.Location = New System.Drawing.Point(94, 62)
        Me.radio要介護２.Name = "radio要介護２"
        Me.radio要介護２.Size = New System.Drawing.Size(67, 16)
        Me.radio要介護２.TabIndex = 4
        Me.radio要介護２.TabStop = True
        Me.radio要介護２.Text = "要介護２"
        Me.radio要介護２.UseVisualStyleBackColor = True
        '
        'radio要介護３
        '
        Me.radio要介護３.AutoSize = True
        Me.radio要介護３.Location = New System.Drawing.Point(171, 62)
        Me.radio要介護３.Name = "radio要介護３"
        Me.radio要介護３.Size = New System.Drawing.Size(67, 16)
        Me.radio要介護３.TabIndex = 5
        Me.radio要介護３.TabStop = True
        Me.radio要介護３.Text = "要介護３"
        Me.radio要介護３.UseVisualStyleBackColor = True
        '
        'radio要介護４
        '
        Me.radio要介護４.AutoSize = True
        Me.radio要介護４.Location = New System.Drawing.Point(248, 62)
        Me.radio要介護４.Name = "radio要介護４"
        Me.radio要介護４.Size = New System.Drawing.Size(67, 16)
        Me.radio要介護４.TabIndex = 6
        Me.radio要介護４.TabStop = True
        Me.radio要介護４.Text = "要介護４"
        Me.radio要介護４.UseVisualStyleBackColor = True
        '
        'radio要介護５
        '
        Me.radio要介護５.AutoSize = True
        Me.radio要介護５.Location = New System.Drawing.Point(326, 62)
        Me.radio要介護５.Name = "radio要介護５"
        Me.radio要介護５.Size = New System.Drawing.Size(67, 16)
        Me.radio要介護５.TabIndex = 7
        Me.radio要介護５.TabStop = True
        Me.radio要介護５.Text = "要介護５"
        Me.radio要介護５.UseVisualStyleBackColor = True
        '
        'dlg試算の時の要介護度
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(435, 166)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlg試算の時の要介護度"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "試算の時の要介護度"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.pic境界線, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents radio要支援１ As System.Windows.Forms.RadioButton
    Friend WithEvents pic境界線 As System.Windows.Forms.PictureBox
    Friend WithEvents radio要介護５ As System.Windows.Forms.RadioButton
    Friend WithEvents radio要介護４ As System.Windows.Forms.RadioButton
    Friend WithEvents radio要介護３ As System.Windows.Forms.RadioButton
    Friend WithEvents radio要介護２ As System.Windows.Forms.RadioButton
    Friend WithEvents radio要介護１ As System.Windows.Forms.RadioButton
    Friend WithEvents radio要支援２ As System.Windows.Forms.RadioButton

End Class
