<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlg訪問看護計画書_問題点解決策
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
        Me.Label1 = New System.Windows.Forms.Label
        Me.MyD日付_問題点解決策 = New MyDate
        Me.Ttxt問題点 = New System.Windows.Forms.TextBox
        Me.Ttxt解決策 = New System.Windows.Forms.TextBox
        Me.Ttxt評価 = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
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
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(509, 208)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 27)
        Me.TableLayoutPanel1.TabIndex = 4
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
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(20, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 12)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "年月日"
        '
        'MyD日付_問題点解決策
        '
        Me.MyD日付_問題点解決策._MyIsReadOnly = False
        Me.MyD日付_問題点解決策._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.MyD日付_問題点解決策._MyIsボタン表示 = True
        Me.MyD日付_問題点解決策._My日付 = New Date(CType(0, Long))
        Me.MyD日付_問題点解決策.BackColor = System.Drawing.Color.White
        Me.MyD日付_問題点解決策.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyD日付_問題点解決策.Location = New System.Drawing.Point(75, 12)
        Me.MyD日付_問題点解決策.Name = "MyD日付_問題点解決策"
        Me.MyD日付_問題点解決策.Size = New System.Drawing.Size(126, 19)
        Me.MyD日付_問題点解決策.TabIndex = 0
        Me.MyD日付_問題点解決策.Tag = ""
        '
        'Ttxt問題点
        '
        Me.Ttxt問題点.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ttxt問題点.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.Ttxt問題点.Location = New System.Drawing.Point(19, 63)
        Me.Ttxt問題点.MaxLength = 300
        Me.Ttxt問題点.Multiline = True
        Me.Ttxt問題点.Name = "Ttxt問題点"
        Me.Ttxt問題点.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Ttxt問題点.Size = New System.Drawing.Size(208, 133)
        Me.Ttxt問題点.TabIndex = 1
        '
        'Ttxt解決策
        '
        Me.Ttxt解決策.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ttxt解決策.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.Ttxt解決策.Location = New System.Drawing.Point(233, 63)
        Me.Ttxt解決策.MaxLength = 1000
        Me.Ttxt解決策.Multiline = True
        Me.Ttxt解決策.Name = "Ttxt解決策"
        Me.Ttxt解決策.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Ttxt解決策.Size = New System.Drawing.Size(208, 133)
        Me.Ttxt解決策.TabIndex = 2
        '
        'Ttxt評価
        '
        Me.Ttxt評価.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ttxt評価.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.Ttxt評価.Location = New System.Drawing.Point(447, 63)
        Me.Ttxt評価.MaxLength = 1000
        Me.Ttxt評価.Multiline = True
        Me.Ttxt評価.Name = "Ttxt評価"
        Me.Ttxt評価.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Ttxt評価.Size = New System.Drawing.Size(208, 133)
        Me.Ttxt評価.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(20, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(41, 12)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "問題点"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(233, 48)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(41, 12)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "解決策"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(451, 48)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(29, 12)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "評価"
        '
        'dlg訪問看護計画書_問題点解決策
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(683, 242)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Ttxt評価)
        Me.Controls.Add(Me.Ttxt解決策)
        Me.Controls.Add(Me.Ttxt問題点)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.MyD日付_問題点解決策)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlg訪問看護計画書_問題点解決策"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "問題点・解決策・評価の登録"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents MyD日付_問題点解決策 As MyDate
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Ttxt問題点 As System.Windows.Forms.TextBox
    Friend WithEvents Ttxt解決策 As System.Windows.Forms.TextBox
    Friend WithEvents Ttxt評価 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label

End Class
