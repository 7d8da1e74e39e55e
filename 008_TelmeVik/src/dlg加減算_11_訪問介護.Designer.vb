<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlg加減算_11_訪問介護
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
        Me.zBase月指定_13_訪問看護 = New System.Windows.Forms.Panel
        Me.lbl対象年月 = New System.Windows.Forms.Label
        Me.GroupBox17 = New System.Windows.Forms.GroupBox
        Me.radio加算_Ⅲ = New System.Windows.Forms.RadioButton
        Me.radio加算_Ⅱ = New System.Windows.Forms.RadioButton
        Me.radio加算_Ⅰ = New System.Windows.Forms.RadioButton
        Me.radio加算_なし = New System.Windows.Forms.RadioButton
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.lbl加算要件 = New System.Windows.Forms.Label
        Me.radio中山間事業所_加算 = New System.Windows.Forms.RadioButton
        Me.radio中山間事業所_なし = New System.Windows.Forms.RadioButton
        Me.Label40 = New System.Windows.Forms.Label
        Me.TableLayoutPanel1.SuspendLayout()
        Me.zBase月指定_13_訪問看護.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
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
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(218, 154)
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
        Me.OK_Button.Text = "設定"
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
        'zBase月指定_13_訪問看護
        '
        Me.zBase月指定_13_訪問看護.BackColor = System.Drawing.Color.Silver
        Me.zBase月指定_13_訪問看護.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.zBase月指定_13_訪問看護.Controls.Add(Me.lbl対象年月)
        Me.zBase月指定_13_訪問看護.Controls.Add(Me.GroupBox17)
        Me.zBase月指定_13_訪問看護.Controls.Add(Me.GroupBox4)
        Me.zBase月指定_13_訪問看護.Location = New System.Drawing.Point(0, 0)
        Me.zBase月指定_13_訪問看護.Name = "zBase月指定_13_訪問看護"
        Me.zBase月指定_13_訪問看護.Size = New System.Drawing.Size(377, 142)
        Me.zBase月指定_13_訪問看護.TabIndex = 622
        '
        'lbl対象年月
        '
        Me.lbl対象年月.AutoSize = True
        Me.lbl対象年月.ForeColor = System.Drawing.Color.White
        Me.lbl対象年月.Location = New System.Drawing.Point(31, 7)
        Me.lbl対象年月.Name = "lbl対象年月"
        Me.lbl対象年月.Size = New System.Drawing.Size(83, 12)
        Me.lbl対象年月.TabIndex = 629
        Me.lbl対象年月.Text = "平成21年4月分"
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.radio加算_Ⅲ)
        Me.GroupBox17.Controls.Add(Me.radio加算_Ⅱ)
        Me.GroupBox17.Controls.Add(Me.radio加算_Ⅰ)
        Me.GroupBox17.Controls.Add(Me.radio加算_なし)
        Me.GroupBox17.Location = New System.Drawing.Point(30, 27)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(303, 37)
        Me.GroupBox17.TabIndex = 628
        Me.GroupBox17.TabStop = False
        Me.GroupBox17.Text = "【特定事業所加算】"
        '
        'radio加算_Ⅲ
        '
        Me.radio加算_Ⅲ.AutoSize = True
        Me.radio加算_Ⅲ.Location = New System.Drawing.Point(222, 16)
        Me.radio加算_Ⅲ.Name = "radio加算_Ⅲ"
        Me.radio加算_Ⅲ.Size = New System.Drawing.Size(71, 16)
        Me.radio加算_Ⅲ.TabIndex = 4
        Me.radio加算_Ⅲ.TabStop = True
        Me.radio加算_Ⅲ.Text = "加算（Ⅲ）"
        Me.radio加算_Ⅲ.UseVisualStyleBackColor = True
        '
        'radio加算_Ⅱ
        '
        Me.radio加算_Ⅱ.AutoSize = True
        Me.radio加算_Ⅱ.Location = New System.Drawing.Point(147, 16)
        Me.radio加算_Ⅱ.Name = "radio加算_Ⅱ"
        Me.radio加算_Ⅱ.Size = New System.Drawing.Size(71, 16)
        Me.radio加算_Ⅱ.TabIndex = 3
        Me.radio加算_Ⅱ.TabStop = True
        Me.radio加算_Ⅱ.Text = "加算（Ⅱ）"
        Me.radio加算_Ⅱ.UseVisualStyleBackColor = True
        '
        'radio加算_Ⅰ
        '
        Me.radio加算_Ⅰ.AutoSize = True
        Me.radio加算_Ⅰ.Location = New System.Drawing.Point(73, 16)
        Me.radio加算_Ⅰ.Name = "radio加算_Ⅰ"
        Me.radio加算_Ⅰ.Size = New System.Drawing.Size(71, 16)
        Me.radio加算_Ⅰ.TabIndex = 2
        Me.radio加算_Ⅰ.TabStop = True
        Me.radio加算_Ⅰ.Text = "加算（Ⅰ）"
        Me.radio加算_Ⅰ.UseVisualStyleBackColor = True
        '
        'radio加算_なし
        '
        Me.radio加算_なし.AutoSize = True
        Me.radio加算_なし.Location = New System.Drawing.Point(16, 16)
        Me.radio加算_なし.Name = "radio加算_なし"
        Me.radio加算_なし.Size = New System.Drawing.Size(59, 16)
        Me.radio加算_なし.TabIndex = 1
        Me.radio加算_なし.TabStop = True
        Me.radio加算_なし.Text = "非該当"
        Me.radio加算_なし.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.lbl加算要件)
        Me.GroupBox4.Controls.Add(Me.radio中山間事業所_加算)
        Me.GroupBox4.Controls.Add(Me.radio中山間事業所_なし)
        Me.GroupBox4.Controls.Add(Me.Label40)
        Me.GroupBox4.Location = New System.Drawing.Point(30, 83)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(303, 37)
        Me.GroupBox4.TabIndex = 626
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "【中山間地域等における小規模事業所加算】"
        '
        'lbl加算要件
        '
        Me.lbl加算要件.AutoSize = True
        Me.lbl加算要件.ForeColor = System.Drawing.Color.White
        Me.lbl加算要件.Location = New System.Drawing.Point(221, 18)
        Me.lbl加算要件.Name = "lbl加算要件"
        Me.lbl加算要件.Size = New System.Drawing.Size(29, 12)
        Me.lbl加算要件.TabIndex = 620
        Me.lbl加算要件.Text = "該当"
        '
        'radio中山間事業所_加算
        '
        Me.radio中山間事業所_加算.AutoSize = True
        Me.radio中山間事業所_加算.Location = New System.Drawing.Point(80, 16)
        Me.radio中山間事業所_加算.Name = "radio中山間事業所_加算"
        Me.radio中山間事業所_加算.Size = New System.Drawing.Size(47, 16)
        Me.radio中山間事業所_加算.TabIndex = 619
        Me.radio中山間事業所_加算.TabStop = True
        Me.radio中山間事業所_加算.Text = "加算"
        Me.radio中山間事業所_加算.UseVisualStyleBackColor = True
        '
        'radio中山間事業所_なし
        '
        Me.radio中山間事業所_なし.AutoSize = True
        Me.radio中山間事業所_なし.Location = New System.Drawing.Point(18, 16)
        Me.radio中山間事業所_なし.Name = "radio中山間事業所_なし"
        Me.radio中山間事業所_なし.Size = New System.Drawing.Size(42, 16)
        Me.radio中山間事業所_なし.TabIndex = 618
        Me.radio中山間事業所_なし.TabStop = True
        Me.radio中山間事業所_なし.Text = "なし"
        Me.radio中山間事業所_なし.UseVisualStyleBackColor = True
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(164, 18)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(59, 12)
        Me.Label40.TabIndex = 617
        Me.Label40.Text = "加算要件："
        '
        'dlg加減算_11_訪問介護
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(376, 193)
        Me.Controls.Add(Me.zBase月指定_13_訪問看護)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlg加減算_11_訪問介護"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "月単位加減算設定（訪問介護）"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.zBase月指定_13_訪問看護.ResumeLayout(False)
        Me.zBase月指定_13_訪問看護.PerformLayout()
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox17.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents zBase月指定_13_訪問看護 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox17 As System.Windows.Forms.GroupBox
    Friend WithEvents radio加算_Ⅱ As System.Windows.Forms.RadioButton
    Friend WithEvents radio加算_Ⅰ As System.Windows.Forms.RadioButton
    Friend WithEvents radio加算_なし As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl加算要件 As System.Windows.Forms.Label
    Friend WithEvents radio中山間事業所_加算 As System.Windows.Forms.RadioButton
    Friend WithEvents radio中山間事業所_なし As System.Windows.Forms.RadioButton
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents lbl対象年月 As System.Windows.Forms.Label
    Friend WithEvents radio加算_Ⅲ As System.Windows.Forms.RadioButton
End Class
