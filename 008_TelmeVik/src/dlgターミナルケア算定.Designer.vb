<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgターミナルケア算定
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
        Me.Label16 = New System.Windows.Forms.Label()
        Me.date死亡日 = New TelmeVik.MyDate()
        Me.btn取り消し = New System.Windows.Forms.Button()
        Me.chk訪問看護で算定 = New System.Windows.Forms.CheckBox()
        Me.TableLayoutPanel1.SuspendLayout()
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
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(137, 65)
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
        Me.OK_Button.Text = "算定"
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
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(40, 22)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(47, 12)
        Me.Label16.TabIndex = 5
        Me.Label16.Text = "死亡日："
        '
        'date死亡日
        '
        Me.date死亡日._MyIsReadOnly = False
        Me.date死亡日._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.date死亡日._MyIsボタン表示 = True
        Me.date死亡日._My日付 = New Date(0)
        Me.date死亡日.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.date死亡日.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.date死亡日.Location = New System.Drawing.Point(93, 18)
        Me.date死亡日.Name = "date死亡日"
        Me.date死亡日.Size = New System.Drawing.Size(126, 19)
        Me.date死亡日.TabIndex = 4
        Me.date死亡日.Tag = "死亡の状況_年月日,datetime"
        '
        'btn取り消し
        '
        Me.btn取り消し.Location = New System.Drawing.Point(12, 68)
        Me.btn取り消し.Name = "btn取り消し"
        Me.btn取り消し.Size = New System.Drawing.Size(75, 23)
        Me.btn取り消し.TabIndex = 12
        Me.btn取り消し.Text = "取り消し"
        Me.btn取り消し.UseVisualStyleBackColor = True
        '
        'chk訪問看護で算定
        '
        Me.chk訪問看護で算定.AutoSize = True
        Me.chk訪問看護で算定.Location = New System.Drawing.Point(140, 45)
        Me.chk訪問看護で算定.Name = "chk訪問看護で算定"
        Me.chk訪問看護で算定.Size = New System.Drawing.Size(120, 16)
        Me.chk訪問看護で算定.TabIndex = 13
        Me.chk訪問看護で算定.Text = "13.訪問看護で算定"
        Me.chk訪問看護で算定.UseVisualStyleBackColor = True
        '
        'dlgターミナルケア算定
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(295, 103)
        Me.Controls.Add(Me.chk訪問看護で算定)
        Me.Controls.Add(Me.btn取り消し)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.date死亡日)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgターミナルケア算定"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "(介護保険)ターミナルケア加算の算定"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents date死亡日 As MyDate
    Friend WithEvents btn取り消し As System.Windows.Forms.Button
    Friend WithEvents chk訪問看護で算定 As System.Windows.Forms.CheckBox

End Class
