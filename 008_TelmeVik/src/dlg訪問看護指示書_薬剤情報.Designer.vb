<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlg訪問看護指示書_薬剤情報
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
        Me.grp備考 = New System.Windows.Forms.GroupBox
        Me.grp用法 = New System.Windows.Forms.GroupBox
        Me.lbl4_0薬剤名 = New System.Windows.Forms.Label
        Me.grp期間 = New System.Windows.Forms.GroupBox
        Me.grp用量 = New System.Windows.Forms.GroupBox
        Me.hist薬剤名_訪問看護指示書 = New TelmeVik.MyHistoryCombo
        Me.Ttxt備考 = New TelmeVik.TransTextbox
        Me.Ttxt用法 = New TelmeVik.TransTextbox
        Me.Ttxt期間 = New TelmeVik.TransTextbox
        Me.Ttxt用量 = New TelmeVik.TransTextbox
        Me.TableLayoutPanel1.SuspendLayout()
        Me.grp備考.SuspendLayout()
        Me.grp用法.SuspendLayout()
        Me.grp期間.SuspendLayout()
        Me.grp用量.SuspendLayout()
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
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(290, 125)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 27)
        Me.TableLayoutPanel1.TabIndex = 6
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
        'grp備考
        '
        Me.grp備考.Controls.Add(Me.Ttxt備考)
        Me.grp備考.Location = New System.Drawing.Point(327, 37)
        Me.grp備考.Name = "grp備考"
        Me.grp備考.Size = New System.Drawing.Size(109, 76)
        Me.grp備考.TabIndex = 5
        Me.grp備考.TabStop = False
        Me.grp備考.Text = "備考"
        '
        'grp用法
        '
        Me.grp用法.Controls.Add(Me.Ttxt用法)
        Me.grp用法.Location = New System.Drawing.Point(107, 37)
        Me.grp用法.Name = "grp用法"
        Me.grp用法.Size = New System.Drawing.Size(100, 76)
        Me.grp用法.TabIndex = 3
        Me.grp用法.TabStop = False
        Me.grp用法.Text = "用法"
        '
        'lbl4_0薬剤名
        '
        Me.lbl4_0薬剤名.AutoSize = True
        Me.lbl4_0薬剤名.Location = New System.Drawing.Point(8, 13)
        Me.lbl4_0薬剤名.Name = "lbl4_0薬剤名"
        Me.lbl4_0薬剤名.Size = New System.Drawing.Size(41, 12)
        Me.lbl4_0薬剤名.TabIndex = 0
        Me.lbl4_0薬剤名.Text = "薬剤名"
        '
        'grp期間
        '
        Me.grp期間.Controls.Add(Me.Ttxt期間)
        Me.grp期間.Location = New System.Drawing.Point(213, 37)
        Me.grp期間.Name = "grp期間"
        Me.grp期間.Size = New System.Drawing.Size(108, 76)
        Me.grp期間.TabIndex = 4
        Me.grp期間.TabStop = False
        Me.grp期間.Text = "期間"
        '
        'grp用量
        '
        Me.grp用量.Controls.Add(Me.Ttxt用量)
        Me.grp用量.Location = New System.Drawing.Point(1, 37)
        Me.grp用量.Name = "grp用量"
        Me.grp用量.Size = New System.Drawing.Size(100, 76)
        Me.grp用量.TabIndex = 2
        Me.grp用量.TabStop = False
        Me.grp用量.Text = "用量"
        '
        'hist薬剤名_訪問看護指示書
        '
        Me.hist薬剤名_訪問看護指示書._MyMax漢字文字数 = 100
        Me.hist薬剤名_訪問看護指示書._Myかな漢字モード = True
        Me.hist薬剤名_訪問看護指示書._Myかな漢字モード_半角カタカナ固定 = False
        Me.hist薬剤名_訪問看護指示書._Myツールチップ = Nothing
        Me.hist薬剤名_訪問看護指示書._Myデータ取得または設定 = ""
        Me.hist薬剤名_訪問看護指示書._Myヒストリ項目名 = "薬剤名_訪問看護帳票"
        Me.hist薬剤名_訪問看護指示書.BackColor = System.Drawing.Color.White
        Me.hist薬剤名_訪問看護指示書.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.hist薬剤名_訪問看護指示書.ImeMode = System.Windows.Forms.ImeMode.On
        Me.hist薬剤名_訪問看護指示書.Location = New System.Drawing.Point(62, 9)
        Me.hist薬剤名_訪問看護指示書.Name = "hist薬剤名_訪問看護指示書"
        Me.hist薬剤名_訪問看護指示書.Size = New System.Drawing.Size(145, 20)
        Me.hist薬剤名_訪問看護指示書.TabIndex = 1
        '
        'Ttxt備考
        '
        Me.Ttxt備考._BackColor = System.Drawing.SystemColors.Window
        Me.Ttxt備考._hasMaxHeight = False
        Me.Ttxt備考._MyText = ""
        Me.Ttxt備考._ReadOnly = False
        Me.Ttxt備考.Location = New System.Drawing.Point(8, 18)
        Me.Ttxt備考.MaxLength = 300
        Me.Ttxt備考.Name = "Ttxt備考"
        Me.Ttxt備考.Size = New System.Drawing.Size(92, 48)
        Me.Ttxt備考.TabIndex = 0
        Me.Ttxt備考.Tag = ""
        Me.Ttxt備考.入力行数 = 2
        Me.Ttxt備考.行数 = 3
        '
        'Ttxt用法
        '
        Me.Ttxt用法._BackColor = System.Drawing.SystemColors.Window
        Me.Ttxt用法._hasMaxHeight = False
        Me.Ttxt用法._MyText = ""
        Me.Ttxt用法._ReadOnly = False
        Me.Ttxt用法.Location = New System.Drawing.Point(8, 18)
        Me.Ttxt用法.MaxLength = 200
        Me.Ttxt用法.Name = "Ttxt用法"
        Me.Ttxt用法.Size = New System.Drawing.Size(80, 48)
        Me.Ttxt用法.TabIndex = 0
        Me.Ttxt用法.Tag = ""
        Me.Ttxt用法.入力行数 = 2
        Me.Ttxt用法.行数 = 3
        '
        'Ttxt期間
        '
        Me.Ttxt期間._BackColor = System.Drawing.SystemColors.Window
        Me.Ttxt期間._hasMaxHeight = False
        Me.Ttxt期間._MyText = ""
        Me.Ttxt期間._ReadOnly = False
        Me.Ttxt期間.Location = New System.Drawing.Point(7, 18)
        Me.Ttxt期間.MaxLength = 200
        Me.Ttxt期間.Name = "Ttxt期間"
        Me.Ttxt期間.Size = New System.Drawing.Size(91, 48)
        Me.Ttxt期間.TabIndex = 0
        Me.Ttxt期間.Tag = ""
        Me.Ttxt期間.入力行数 = 2
        Me.Ttxt期間.行数 = 3
        '
        'Ttxt用量
        '
        Me.Ttxt用量._BackColor = System.Drawing.SystemColors.Window
        Me.Ttxt用量._hasMaxHeight = False
        Me.Ttxt用量._MyText = ""
        Me.Ttxt用量._ReadOnly = False
        Me.Ttxt用量.Location = New System.Drawing.Point(10, 18)
        Me.Ttxt用量.MaxLength = 200
        Me.Ttxt用量.Name = "Ttxt用量"
        Me.Ttxt用量.Size = New System.Drawing.Size(80, 48)
        Me.Ttxt用量.TabIndex = 0
        Me.Ttxt用量.Tag = ""
        Me.Ttxt用量.入力行数 = 2
        Me.Ttxt用量.行数 = 3
        '
        'dlg訪問看護指示書_薬剤情報
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(445, 164)
        Me.Controls.Add(Me.hist薬剤名_訪問看護指示書)
        Me.Controls.Add(Me.grp備考)
        Me.Controls.Add(Me.grp用法)
        Me.Controls.Add(Me.lbl4_0薬剤名)
        Me.Controls.Add(Me.grp期間)
        Me.Controls.Add(Me.grp用量)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlg訪問看護指示書_薬剤情報"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "薬剤情報の登録"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.grp備考.ResumeLayout(False)
        Me.grp用法.ResumeLayout(False)
        Me.grp期間.ResumeLayout(False)
        Me.grp用量.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button

    Friend WithEvents grp備考 As System.Windows.Forms.GroupBox
    Friend WithEvents Ttxt備考 As TelmeVik.TransTextbox
    Friend WithEvents grp用法 As System.Windows.Forms.GroupBox
    Friend WithEvents Ttxt用法 As TelmeVik.TransTextbox
    Friend WithEvents lbl4_0薬剤名 As System.Windows.Forms.Label
    Friend WithEvents grp期間 As System.Windows.Forms.GroupBox
    Friend WithEvents Ttxt期間 As TelmeVik.TransTextbox
    Friend WithEvents grp用量 As System.Windows.Forms.GroupBox
    Friend WithEvents Ttxt用量 As TelmeVik.TransTextbox
    Friend WithEvents hist薬剤名_訪問看護指示書 As TelmeVik.MyHistoryCombo
End Class
