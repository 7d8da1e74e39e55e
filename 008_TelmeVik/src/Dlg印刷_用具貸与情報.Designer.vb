<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Dlg印刷_用具貸与情報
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

    'メモ: 次のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.OK_Button = New System.Windows.Forms.Button
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.rb種類順 = New System.Windows.Forms.RadioButton
        Me.rb商品名順 = New System.Windows.Forms.RadioButton
        Me.rb商品コード順 = New System.Windows.Forms.RadioButton
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.chk事業所ごと = New System.Windows.Forms.CheckBox
        Me.TableLayoutPanel1.SuspendLayout()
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
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(95, 89)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(253, 27)
        Me.TableLayoutPanel1.TabIndex = 1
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
        'rb種類順
        '
        Me.rb種類順.AutoSize = True
        Me.rb種類順.Location = New System.Drawing.Point(243, 20)
        Me.rb種類順.Name = "rb種類順"
        Me.rb種類順.Size = New System.Drawing.Size(59, 16)
        Me.rb種類順.TabIndex = 2
        Me.rb種類順.Text = "種類順"
        Me.rb種類順.UseVisualStyleBackColor = True
        '
        'rb商品名順
        '
        Me.rb商品名順.AutoSize = True
        Me.rb商品名順.Checked = True
        Me.rb商品名順.Location = New System.Drawing.Point(17, 20)
        Me.rb商品名順.Name = "rb商品名順"
        Me.rb商品名順.Size = New System.Drawing.Size(119, 16)
        Me.rb商品名順.TabIndex = 3
        Me.rb商品名順.TabStop = True
        Me.rb商品名順.Text = "商品名（五十音順）"
        Me.rb商品名順.UseVisualStyleBackColor = True
        '
        'rb商品コード順
        '
        Me.rb商品コード順.AutoSize = True
        Me.rb商品コード順.Location = New System.Drawing.Point(144, 20)
        Me.rb商品コード順.Name = "rb商品コード順"
        Me.rb商品コード順.Size = New System.Drawing.Size(86, 16)
        Me.rb商品コード順.TabIndex = 4
        Me.rb商品コード順.Text = "商品コード順"
        Me.rb商品コード順.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rb商品名順)
        Me.GroupBox1.Controls.Add(Me.rb商品コード順)
        Me.GroupBox1.Controls.Add(Me.rb種類順)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(336, 47)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "印刷順序"
        '
        'chk事業所ごと
        '
        Me.chk事業所ごと.AutoSize = True
        Me.chk事業所ごと.Location = New System.Drawing.Point(29, 65)
        Me.chk事業所ごと.Name = "chk事業所ごと"
        Me.chk事業所ごと.Size = New System.Drawing.Size(153, 16)
        Me.chk事業所ごと.TabIndex = 6
        Me.chk事業所ごと.Text = "提供事業所ごとに印刷する"
        Me.chk事業所ごと.UseVisualStyleBackColor = True
        '
        'Dlg印刷_用具貸与情報
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(363, 128)
        Me.Controls.Add(Me.chk事業所ごと)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Dlg印刷_用具貸与情報"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "福祉用具貸与情報　一覧印刷"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents rb種類順 As System.Windows.Forms.RadioButton
    Friend WithEvents rb商品名順 As System.Windows.Forms.RadioButton
    Friend WithEvents rb商品コード順 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents chk事業所ごと As System.Windows.Forms.CheckBox

End Class
