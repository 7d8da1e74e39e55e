<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlg加減算_17_福祉用具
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
        Me.zBase月指定_13_訪問看護 = New System.Windows.Forms.Panel
        Me.lbl対象年月 = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.lbl中山間事業所加算要件 = New System.Windows.Forms.Label
        Me.radio中山間事業所_加算 = New System.Windows.Forms.RadioButton
        Me.radio中山間事業所_なし = New System.Windows.Forms.RadioButton
        Me.Label40 = New System.Windows.Forms.Label
        Me.TableLayoutPanel1.SuspendLayout()
        Me.zBase月指定_13_訪問看護.SuspendLayout()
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
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(218, 112)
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
        Me.zBase月指定_13_訪問看護.Controls.Add(Me.GroupBox4)
        Me.zBase月指定_13_訪問看護.Location = New System.Drawing.Point(0, 0)
        Me.zBase月指定_13_訪問看護.Name = "zBase月指定_13_訪問看護"
        Me.zBase月指定_13_訪問看護.Size = New System.Drawing.Size(377, 99)
        Me.zBase月指定_13_訪問看護.TabIndex = 622
        '
        'lbl対象年月
        '
        Me.lbl対象年月.AutoSize = True
        Me.lbl対象年月.ForeColor = System.Drawing.Color.White
        Me.lbl対象年月.Location = New System.Drawing.Point(28, 7)
        Me.lbl対象年月.Name = "lbl対象年月"
        Me.lbl対象年月.Size = New System.Drawing.Size(83, 12)
        Me.lbl対象年月.TabIndex = 629
        Me.lbl対象年月.Text = "平成21年4月分"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.lbl中山間事業所加算要件)
        Me.GroupBox4.Controls.Add(Me.radio中山間事業所_加算)
        Me.GroupBox4.Controls.Add(Me.radio中山間事業所_なし)
        Me.GroupBox4.Controls.Add(Me.Label40)
        Me.GroupBox4.Location = New System.Drawing.Point(30, 34)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(303, 37)
        Me.GroupBox4.TabIndex = 626
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "【中山間地域等における小規模事業所加算】"
        '
        'lbl中山間事業所加算要件
        '
        Me.lbl中山間事業所加算要件.AutoSize = True
        Me.lbl中山間事業所加算要件.ForeColor = System.Drawing.Color.White
        Me.lbl中山間事業所加算要件.Location = New System.Drawing.Point(221, 18)
        Me.lbl中山間事業所加算要件.Name = "lbl中山間事業所加算要件"
        Me.lbl中山間事業所加算要件.Size = New System.Drawing.Size(29, 12)
        Me.lbl中山間事業所加算要件.TabIndex = 620
        Me.lbl中山間事業所加算要件.Text = "該当"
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
        'dlg加減算_17_福祉用具
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(376, 151)
        Me.Controls.Add(Me.zBase月指定_13_訪問看護)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlg加減算_17_福祉用具"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "月単位加減算設定（福祉用具）"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.zBase月指定_13_訪問看護.ResumeLayout(False)
        Me.zBase月指定_13_訪問看護.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents zBase月指定_13_訪問看護 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl中山間事業所加算要件 As System.Windows.Forms.Label
    Friend WithEvents radio中山間事業所_加算 As System.Windows.Forms.RadioButton
    Friend WithEvents radio中山間事業所_なし As System.Windows.Forms.RadioButton
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents lbl対象年月 As System.Windows.Forms.Label
End Class
