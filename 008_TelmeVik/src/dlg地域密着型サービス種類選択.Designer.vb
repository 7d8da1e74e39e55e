<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlg地域密着型サービス種類選択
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.radio73_小規模多機能型居宅介護 = New System.Windows.Forms.RadioButton()
        Me.radio72_認知症対応型通所介護 = New System.Windows.Forms.RadioButton()
        Me.radio71_夜間対応型訪問介護 = New System.Windows.Forms.RadioButton()
        Me.radio77_複合型サービス = New System.Windows.Forms.RadioButton()
        Me.radio76_定期巡回随時訪問介護看護 = New System.Windows.Forms.RadioButton()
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
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(116, 155)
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
        Me.OK_Button.Text = "決定"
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
        Me.GroupBox1.Controls.Add(Me.radio76_定期巡回随時訪問介護看護)
        Me.GroupBox1.Controls.Add(Me.radio77_複合型サービス)
        Me.GroupBox1.Controls.Add(Me.radio73_小規模多機能型居宅介護)
        Me.GroupBox1.Controls.Add(Me.radio72_認知症対応型通所介護)
        Me.GroupBox1.Controls.Add(Me.radio71_夜間対応型訪問介護)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(247, 132)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        '
        'radio73_小規模多機能型居宅介護
        '
        Me.radio73_小規模多機能型居宅介護.AutoSize = True
        Me.radio73_小規模多機能型居宅介護.Location = New System.Drawing.Point(22, 62)
        Me.radio73_小規模多機能型居宅介護.Name = "radio73_小規模多機能型居宅介護"
        Me.radio73_小規模多機能型居宅介護.Size = New System.Drawing.Size(169, 16)
        Me.radio73_小規模多機能型居宅介護.TabIndex = 5
        Me.radio73_小規模多機能型居宅介護.TabStop = True
        Me.radio73_小規模多機能型居宅介護.Text = "73.小規模多機能型居宅介護"
        Me.radio73_小規模多機能型居宅介護.UseVisualStyleBackColor = True
        '
        'radio72_認知症対応型通所介護
        '
        Me.radio72_認知症対応型通所介護.AutoSize = True
        Me.radio72_認知症対応型通所介護.Location = New System.Drawing.Point(22, 40)
        Me.radio72_認知症対応型通所介護.Name = "radio72_認知症対応型通所介護"
        Me.radio72_認知症対応型通所介護.Size = New System.Drawing.Size(157, 16)
        Me.radio72_認知症対応型通所介護.TabIndex = 4
        Me.radio72_認知症対応型通所介護.TabStop = True
        Me.radio72_認知症対応型通所介護.Text = "72.認知症対応型通所介護"
        Me.radio72_認知症対応型通所介護.UseVisualStyleBackColor = True
        '
        'radio71_夜間対応型訪問介護
        '
        Me.radio71_夜間対応型訪問介護.AutoSize = True
        Me.radio71_夜間対応型訪問介護.Location = New System.Drawing.Point(22, 18)
        Me.radio71_夜間対応型訪問介護.Name = "radio71_夜間対応型訪問介護"
        Me.radio71_夜間対応型訪問介護.Size = New System.Drawing.Size(145, 16)
        Me.radio71_夜間対応型訪問介護.TabIndex = 3
        Me.radio71_夜間対応型訪問介護.TabStop = True
        Me.radio71_夜間対応型訪問介護.Text = "71.夜間対応型訪問介護"
        Me.radio71_夜間対応型訪問介護.UseVisualStyleBackColor = True
        '
        'radio77_複合型サービス
        '
        Me.radio77_複合型サービス.AutoSize = True
        Me.radio77_複合型サービス.Location = New System.Drawing.Point(22, 84)
        Me.radio77_複合型サービス.Name = "radio77_複合型サービス"
        Me.radio77_複合型サービス.Size = New System.Drawing.Size(110, 16)
        Me.radio77_複合型サービス.TabIndex = 6
        Me.radio77_複合型サービス.TabStop = True
        Me.radio77_複合型サービス.Text = "77.複合型サービス"
        Me.radio77_複合型サービス.UseVisualStyleBackColor = True
        '
        'radio76_定期巡回随時訪問介護看護
        '
        Me.radio76_定期巡回随時訪問介護看護.AutoSize = True
        Me.radio76_定期巡回随時訪問介護看護.Location = New System.Drawing.Point(22, 106)
        Me.radio76_定期巡回随時訪問介護看護.Name = "radio76_定期巡回随時訪問介護看護"
        Me.radio76_定期巡回随時訪問介護看護.Size = New System.Drawing.Size(223, 16)
        Me.radio76_定期巡回随時訪問介護看護.TabIndex = 7
        Me.radio76_定期巡回随時訪問介護看護.TabStop = True
        Me.radio76_定期巡回随時訪問介護看護.Text = "76.定期巡回・随時対応型訪問介護看護"
        Me.radio76_定期巡回随時訪問介護看護.UseVisualStyleBackColor = True
        '
        'dlg地域密着型サービス種類選択
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(274, 193)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlg地域密着型サービス種類選択"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "地域密着型サービスを選択してください..."
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents radio73_小規模多機能型居宅介護 As System.Windows.Forms.RadioButton
    Friend WithEvents radio72_認知症対応型通所介護 As System.Windows.Forms.RadioButton
    Friend WithEvents radio71_夜間対応型訪問介護 As System.Windows.Forms.RadioButton
    Friend WithEvents radio76_定期巡回随時訪問介護看護 As System.Windows.Forms.RadioButton
    Friend WithEvents radio77_複合型サービス As System.Windows.Forms.RadioButton

End Class
