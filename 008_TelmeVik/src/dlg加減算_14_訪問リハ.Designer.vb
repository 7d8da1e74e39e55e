<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlg加減算_14_訪問リハ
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
        Me.GroupBox17 = New System.Windows.Forms.GroupBox
        Me.lblサービス提供体制強化加算要件 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.radio提供サービス体制強化加算_あり = New System.Windows.Forms.RadioButton
        Me.radio提供サービス体制強化加算_なし = New System.Windows.Forms.RadioButton
        Me.TableLayoutPanel1.SuspendLayout()
        Me.zBase月指定_13_訪問看護.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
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
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(218, 103)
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
        Me.zBase月指定_13_訪問看護.Location = New System.Drawing.Point(0, 0)
        Me.zBase月指定_13_訪問看護.Name = "zBase月指定_13_訪問看護"
        Me.zBase月指定_13_訪問看護.Size = New System.Drawing.Size(377, 89)
        Me.zBase月指定_13_訪問看護.TabIndex = 622
        '
        'lbl対象年月
        '
        Me.lbl対象年月.AutoSize = True
        Me.lbl対象年月.ForeColor = System.Drawing.Color.White
        Me.lbl対象年月.Location = New System.Drawing.Point(29, 7)
        Me.lbl対象年月.Name = "lbl対象年月"
        Me.lbl対象年月.Size = New System.Drawing.Size(83, 12)
        Me.lbl対象年月.TabIndex = 629
        Me.lbl対象年月.Text = "平成21年4月分"
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.lblサービス提供体制強化加算要件)
        Me.GroupBox17.Controls.Add(Me.Label2)
        Me.GroupBox17.Controls.Add(Me.radio提供サービス体制強化加算_あり)
        Me.GroupBox17.Controls.Add(Me.radio提供サービス体制強化加算_なし)
        Me.GroupBox17.Location = New System.Drawing.Point(30, 27)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(303, 37)
        Me.GroupBox17.TabIndex = 628
        Me.GroupBox17.TabStop = False
        Me.GroupBox17.Text = "【サービス提供体制強化加算】"
        '
        'lblサービス提供体制強化加算要件
        '
        Me.lblサービス提供体制強化加算要件.AutoSize = True
        Me.lblサービス提供体制強化加算要件.ForeColor = System.Drawing.Color.White
        Me.lblサービス提供体制強化加算要件.Location = New System.Drawing.Point(221, 18)
        Me.lblサービス提供体制強化加算要件.Name = "lblサービス提供体制強化加算要件"
        Me.lblサービス提供体制強化加算要件.Size = New System.Drawing.Size(29, 12)
        Me.lblサービス提供体制強化加算要件.TabIndex = 622
        Me.lblサービス提供体制強化加算要件.Text = "該当"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(164, 18)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(59, 12)
        Me.Label2.TabIndex = 621
        Me.Label2.Text = "加算要件："
        '
        'radio提供サービス体制強化加算_あり
        '
        Me.radio提供サービス体制強化加算_あり.AutoSize = True
        Me.radio提供サービス体制強化加算_あり.Location = New System.Drawing.Point(80, 16)
        Me.radio提供サービス体制強化加算_あり.Name = "radio提供サービス体制強化加算_あり"
        Me.radio提供サービス体制強化加算_あり.Size = New System.Drawing.Size(47, 16)
        Me.radio提供サービス体制強化加算_あり.TabIndex = 2
        Me.radio提供サービス体制強化加算_あり.TabStop = True
        Me.radio提供サービス体制強化加算_あり.Text = "該当"
        Me.radio提供サービス体制強化加算_あり.UseVisualStyleBackColor = True
        '
        'radio提供サービス体制強化加算_なし
        '
        Me.radio提供サービス体制強化加算_なし.AutoSize = True
        Me.radio提供サービス体制強化加算_なし.Location = New System.Drawing.Point(16, 16)
        Me.radio提供サービス体制強化加算_なし.Name = "radio提供サービス体制強化加算_なし"
        Me.radio提供サービス体制強化加算_なし.Size = New System.Drawing.Size(59, 16)
        Me.radio提供サービス体制強化加算_なし.TabIndex = 1
        Me.radio提供サービス体制強化加算_なし.TabStop = True
        Me.radio提供サービス体制強化加算_なし.Text = "非該当"
        Me.radio提供サービス体制強化加算_なし.UseVisualStyleBackColor = True
        '
        'dlg加減算_14_訪問リハ
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(376, 142)
        Me.Controls.Add(Me.zBase月指定_13_訪問看護)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlg加減算_14_訪問リハ"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "月単位加減算設定（訪問リハビリ）"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.zBase月指定_13_訪問看護.ResumeLayout(False)
        Me.zBase月指定_13_訪問看護.PerformLayout()
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox17.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents zBase月指定_13_訪問看護 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox17 As System.Windows.Forms.GroupBox
    Friend WithEvents radio提供サービス体制強化加算_あり As System.Windows.Forms.RadioButton
    Friend WithEvents radio提供サービス体制強化加算_なし As System.Windows.Forms.RadioButton
    Friend WithEvents lbl対象年月 As System.Windows.Forms.Label
    Friend WithEvents lblサービス提供体制強化加算要件 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
