<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class d排泄_一括登録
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
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.date記録日時 = New TelmeVik.MyDate()
        Me.time記録日時1 = New TelmeVik.MyTime()
        Me.My一覧SelectListコントロール付き1 = New TelmeVik.My一覧SelectListコントロール付き()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lbl利用者名_月日 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 46.72489!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 53.27511!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 103.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(723, 482)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(235, 27)
        Me.TableLayoutPanel1.TabIndex = 2
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(22, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(64, 21)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(138, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 21)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "キャンセル"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.date記録日時)
        Me.GroupBox2.Controls.Add(Me.time記録日時1)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(216, 44)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "記録日時"
        '
        'date記録日時
        '
        Me.date記録日時._MyIsボタン表示 = True
        Me.date記録日時._My日付 = New Date(0)
        Me.date記録日時.BackColor = System.Drawing.Color.White
        Me.date記録日時.Location = New System.Drawing.Point(29, 18)
        Me.date記録日時.Name = "date記録日時"
        Me.date記録日時.Size = New System.Drawing.Size(126, 19)
        Me.date記録日時.TabIndex = 0
        '
        'time記録日時1
        '
        Me.time記録日時1.Location = New System.Drawing.Point(168, 18)
        Me.time記録日時1.Name = "time記録日時1"
        Me.time記録日時1.Size = New System.Drawing.Size(38, 19)
        Me.time記録日時1.TabIndex = 0
        '
        'My一覧SelectListコントロール付き1
        '
        Me.My一覧SelectListコントロール付き1._Button_X = 0
        Me.My一覧SelectListコントロール付き1.Location = New System.Drawing.Point(12, 95)
        Me.My一覧SelectListコントロール付き1.Name = "My一覧SelectListコントロール付き1"
        Me.My一覧SelectListコントロール付き1.Size = New System.Drawing.Size(949, 374)
        Me.My一覧SelectListコントロール付き1.TabIndex = 621
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(148, Byte), Integer))
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.lbl利用者名_月日)
        Me.Panel2.Location = New System.Drawing.Point(12, 62)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(949, 33)
        Me.Panel2.TabIndex = 622
        '
        'lbl利用者名_月日
        '
        Me.lbl利用者名_月日.AutoSize = True
        Me.lbl利用者名_月日.BackColor = System.Drawing.Color.Transparent
        Me.lbl利用者名_月日.Location = New System.Drawing.Point(11, 12)
        Me.lbl利用者名_月日.Name = "lbl利用者名_月日"
        Me.lbl利用者名_月日.Size = New System.Drawing.Size(53, 12)
        Me.lbl利用者名_月日.TabIndex = 379
        Me.lbl利用者名_月日.Text = "利用者名"
        '
        'd排泄_一括登録
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(970, 532)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.My一覧SelectListコントロール付き1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "d排泄_一括登録"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "排泄記録管理"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents date記録日時 As TelmeVik.MyDate
    Friend WithEvents time記録日時1 As TelmeVik.MyTime
    Friend WithEvents My一覧SelectListコントロール付き1 As TelmeVik.My一覧SelectListコントロール付き
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lbl利用者名_月日 As System.Windows.Forms.Label
End Class
