<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlg実績_加算減算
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.OK_Button = New System.Windows.Forms.Button
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.radio加算_Ⅱ = New System.Windows.Forms.RadioButton
        Me.radio加算_Ⅰ = New System.Windows.Forms.RadioButton
        Me.radio運営基準減算_Ⅱ = New System.Windows.Forms.RadioButton
        Me.radio運営基準減算_Ⅰ = New System.Windows.Forms.RadioButton
        Me.radio加算減算_なし = New System.Windows.Forms.RadioButton
        Me.lblCopyMsg = New System.Windows.Forms.Label
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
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
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(159, 170)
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
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.radio加算_Ⅱ)
        Me.GroupBox1.Controls.Add(Me.radio加算_Ⅰ)
        Me.GroupBox1.Controls.Add(Me.radio運営基準減算_Ⅱ)
        Me.GroupBox1.Controls.Add(Me.radio運営基準減算_Ⅰ)
        Me.GroupBox1.Controls.Add(Me.radio加算減算_なし)
        Me.GroupBox1.Controls.Add(Me.lblCopyMsg)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(293, 140)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "加算・減算の選択"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(34, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(119, 12)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "-------------------"
        '
        'radio加算_Ⅱ
        '
        Me.radio加算_Ⅱ.AutoSize = True
        Me.radio加算_Ⅱ.Location = New System.Drawing.Point(27, 71)
        Me.radio加算_Ⅱ.Name = "radio加算_Ⅱ"
        Me.radio加算_Ⅱ.Size = New System.Drawing.Size(186, 16)
        Me.radio加算_Ⅱ.TabIndex = 8
        Me.radio加算_Ⅱ.TabStop = True
        Me.radio加算_Ⅱ.Text = "初回加算Ⅱ（運営基準減算なし）"
        Me.radio加算_Ⅱ.UseVisualStyleBackColor = True
        '
        'radio加算_Ⅰ
        '
        Me.radio加算_Ⅰ.AutoSize = True
        Me.radio加算_Ⅰ.Location = New System.Drawing.Point(27, 53)
        Me.radio加算_Ⅰ.Name = "radio加算_Ⅰ"
        Me.radio加算_Ⅰ.Size = New System.Drawing.Size(186, 16)
        Me.radio加算_Ⅰ.TabIndex = 7
        Me.radio加算_Ⅰ.TabStop = True
        Me.radio加算_Ⅰ.Text = "初回加算Ⅰ（運営基準減算なし）"
        Me.radio加算_Ⅰ.UseVisualStyleBackColor = True
        '
        'radio運営基準減算_Ⅱ
        '
        Me.radio運営基準減算_Ⅱ.AutoSize = True
        Me.radio運営基準減算_Ⅱ.Location = New System.Drawing.Point(27, 111)
        Me.radio運営基準減算_Ⅱ.Name = "radio運営基準減算_Ⅱ"
        Me.radio運営基準減算_Ⅱ.Size = New System.Drawing.Size(107, 16)
        Me.radio運営基準減算_Ⅱ.TabIndex = 6
        Me.radio運営基準減算_Ⅱ.TabStop = True
        Me.radio運営基準減算_Ⅱ.Text = "運営基準減算Ⅱ"
        Me.radio運営基準減算_Ⅱ.UseVisualStyleBackColor = True
        '
        'radio運営基準減算_Ⅰ
        '
        Me.radio運営基準減算_Ⅰ.AutoSize = True
        Me.radio運営基準減算_Ⅰ.Location = New System.Drawing.Point(27, 93)
        Me.radio運営基準減算_Ⅰ.Name = "radio運営基準減算_Ⅰ"
        Me.radio運営基準減算_Ⅰ.Size = New System.Drawing.Size(107, 16)
        Me.radio運営基準減算_Ⅰ.TabIndex = 5
        Me.radio運営基準減算_Ⅰ.TabStop = True
        Me.radio運営基準減算_Ⅰ.Text = "運営基準減算Ⅰ"
        Me.radio運営基準減算_Ⅰ.UseVisualStyleBackColor = True
        '
        'radio加算減算_なし
        '
        Me.radio加算減算_なし.AutoSize = True
        Me.radio加算減算_なし.Location = New System.Drawing.Point(27, 22)
        Me.radio加算減算_なし.Name = "radio加算減算_なし"
        Me.radio加算減算_なし.Size = New System.Drawing.Size(96, 16)
        Me.radio加算減算_なし.TabIndex = 4
        Me.radio加算減算_なし.TabStop = True
        Me.radio加算減算_なし.Text = "加算・減算なし"
        Me.radio加算減算_なし.UseVisualStyleBackColor = True
        '
        'lblCopyMsg
        '
        Me.lblCopyMsg.AutoSize = True
        Me.lblCopyMsg.Location = New System.Drawing.Point(16, 94)
        Me.lblCopyMsg.Name = "lblCopyMsg"
        Me.lblCopyMsg.Size = New System.Drawing.Size(0, 12)
        Me.lblCopyMsg.TabIndex = 3
        '
        'dlg実績_加算減算
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(317, 208)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlg実績_加算減算"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "加算・減算設定"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents radio運営基準減算_Ⅱ As System.Windows.Forms.RadioButton
    Friend WithEvents radio運営基準減算_Ⅰ As System.Windows.Forms.RadioButton
    Friend WithEvents radio加算減算_なし As System.Windows.Forms.RadioButton
    Friend WithEvents lblCopyMsg As System.Windows.Forms.Label
    Friend WithEvents radio加算_Ⅱ As System.Windows.Forms.RadioButton
    Friend WithEvents radio加算_Ⅰ As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label

End Class
