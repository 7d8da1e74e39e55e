<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class d加減算_詳細表示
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
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.grp詳細 = New System.Windows.Forms.GroupBox
        Me.lbl対象年月 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.lbl利用者名 = New System.Windows.Forms.Label
        Me.MyGradSelectList1 = New TelmeVik.MyGradSelectList
        Me.Label1 = New System.Windows.Forms.Label
        Me.TableLayoutPanel1.SuspendLayout()
        Me.grp詳細.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 86.9863!))
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 0, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(19, 252)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(382, 27)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(127, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(128, 21)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "閉じる"
        '
        'grp詳細
        '
        Me.grp詳細.Controls.Add(Me.lbl対象年月)
        Me.grp詳細.Controls.Add(Me.Label3)
        Me.grp詳細.Controls.Add(Me.lbl利用者名)
        Me.grp詳細.Controls.Add(Me.MyGradSelectList1)
        Me.grp詳細.Controls.Add(Me.Label1)
        Me.grp詳細.Location = New System.Drawing.Point(19, 21)
        Me.grp詳細.Name = "grp詳細"
        Me.grp詳細.Size = New System.Drawing.Size(382, 210)
        Me.grp詳細.TabIndex = 1
        Me.grp詳細.TabStop = False
        Me.grp詳細.Text = "詳細内容"
        '
        'lbl対象年月
        '
        Me.lbl対象年月.AutoSize = True
        Me.lbl対象年月.Location = New System.Drawing.Point(69, 22)
        Me.lbl対象年月.Name = "lbl対象年月"
        Me.lbl対象年月.Size = New System.Drawing.Size(97, 12)
        Me.lbl対象年月.TabIndex = 4
        Me.lbl対象年月.Text = "平成YY年MM月分"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(14, 22)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(59, 12)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "対象年月："
        '
        'lbl利用者名
        '
        Me.lbl利用者名.AutoSize = True
        Me.lbl利用者名.Location = New System.Drawing.Point(235, 22)
        Me.lbl利用者名.Name = "lbl利用者名"
        Me.lbl利用者名.Size = New System.Drawing.Size(29, 12)
        Me.lbl利用者名.TabIndex = 2
        Me.lbl利用者名.Text = "氏名"
        '
        'MyGradSelectList1
        '
        Me.MyGradSelectList1._MyIs有効_ホイール = False
        Me.MyGradSelectList1._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(134, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(134, Byte), Integer))
        Me.MyGradSelectList1._Myフォーカス_左上枠色 = System.Drawing.Color.White
        Me.MyGradSelectList1._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.MyGradSelectList1._Myフォーカス_表面色 = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.MyGradSelectList1._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.MyGradSelectList1._My無効_左上枠色 = System.Drawing.Color.White
        Me.MyGradSelectList1._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MyGradSelectList1._My無効_表面色 = System.Drawing.Color.White
        Me.MyGradSelectList1._My行の高さ = 17
        Me.MyGradSelectList1._My行表示_無変化 = False
        Me.MyGradSelectList1._My行間 = 0
        Me.MyGradSelectList1._My行頭Index = -1
        Me.MyGradSelectList1._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.MyGradSelectList1._My通常_左上枠色 = System.Drawing.Color.White
        Me.MyGradSelectList1._My通常_文字色 = System.Drawing.Color.Black
        Me.MyGradSelectList1._My通常_表面明色 = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.MyGradSelectList1._My通常_表面暗色 = System.Drawing.Color.FromArgb(CType(CType(233, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.MyGradSelectList1._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer))
        Me.MyGradSelectList1._My選択中_左上枠色 = System.Drawing.Color.Black
        Me.MyGradSelectList1._My選択中_文字色 = System.Drawing.Color.White
        Me.MyGradSelectList1._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer))
        Me.MyGradSelectList1.ListIndex = -1
        Me.MyGradSelectList1.Location = New System.Drawing.Point(17, 44)
        Me.MyGradSelectList1.Name = "MyGradSelectList1"
        Me.MyGradSelectList1.Size = New System.Drawing.Size(344, 150)
        Me.MyGradSelectList1.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(170, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(59, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "利用者名："
        '
        'd加算_詳細表示
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(423, 291)
        Me.Controls.Add(Me.grp詳細)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "d加算_詳細表示"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "加減算詳細表示"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.grp詳細.ResumeLayout(False)
        Me.grp詳細.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents grp詳細 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl利用者名 As System.Windows.Forms.Label
    Friend WithEvents MyGradSelectList1 As TelmeVik.MyGradSelectList
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lbl対象年月 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
End Class
