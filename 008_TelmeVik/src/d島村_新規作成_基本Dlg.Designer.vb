<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class d島村_新規作成_基本Dlg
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
        Me.gbタイトル = New System.Windows.Forms.GroupBox()
        Me.chkサービス評価表 = New System.Windows.Forms.CheckBox()
        Me.gb作成日 = New System.Windows.Forms.GroupBox()
        Me.Date作成日 = New TelmeVik.MyDate()
        Me.gbリスト = New System.Windows.Forms.GroupBox()
        Me.cmb計画作成日 = New System.Windows.Forms.ComboBox()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.chk福祉用具様式 = New System.Windows.Forms.CheckBox()
        Me.lbl平成24年度版の旧様式で作成する = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.gbタイトル.SuspendLayout()
        Me.gb作成日.SuspendLayout()
        Me.gbリスト.SuspendLayout()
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
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(224, 151)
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
        'gbタイトル
        '
        Me.gbタイトル.Controls.Add(Me.chkサービス評価表)
        Me.gbタイトル.Controls.Add(Me.gb作成日)
        Me.gbタイトル.Controls.Add(Me.gbリスト)
        Me.gbタイトル.Controls.Add(Me.RadioButton2)
        Me.gbタイトル.Controls.Add(Me.RadioButton1)
        Me.gbタイトル.Location = New System.Drawing.Point(15, 17)
        Me.gbタイトル.Name = "gbタイトル"
        Me.gbタイトル.Size = New System.Drawing.Size(352, 125)
        Me.gbタイトル.TabIndex = 1
        Me.gbタイトル.TabStop = False
        Me.gbタイトル.Text = "新規作成時のオプション"
        '
        'chkサービス評価表
        '
        Me.chkサービス評価表.AutoSize = True
        Me.chkサービス評価表.Location = New System.Drawing.Point(41, 99)
        Me.chkサービス評価表.Name = "chkサービス評価表"
        Me.chkサービス評価表.Size = New System.Drawing.Size(159, 16)
        Me.chkサービス評価表.TabIndex = 2
        Me.chkサービス評価表.Text = "サービス評価表を複写しない"
        Me.chkサービス評価表.UseVisualStyleBackColor = True
        '
        'gb作成日
        '
        Me.gb作成日.Controls.Add(Me.Date作成日)
        Me.gb作成日.Location = New System.Drawing.Point(129, 70)
        Me.gb作成日.Name = "gb作成日"
        Me.gb作成日.Size = New System.Drawing.Size(150, 46)
        Me.gb作成日.TabIndex = 202
        Me.gb作成日.TabStop = False
        Me.gb作成日.Text = "作成日"
        '
        'Date作成日
        '
        Me.Date作成日._MyIsReadOnly = False
        Me.Date作成日._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.Date作成日._MyIsボタン表示 = True
        Me.Date作成日._My日付 = New Date(CType(0, Long))
        Me.Date作成日.BackColor = System.Drawing.Color.White
        Me.Date作成日.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Date作成日.Location = New System.Drawing.Point(13, 18)
        Me.Date作成日.Name = "Date作成日"
        Me.Date作成日.Size = New System.Drawing.Size(128, 20)
        Me.Date作成日.TabIndex = 2
        '
        'gbリスト
        '
        Me.gbリスト.Controls.Add(Me.cmb計画作成日)
        Me.gbリスト.Location = New System.Drawing.Point(129, 18)
        Me.gbリスト.Name = "gbリスト"
        Me.gbリスト.Size = New System.Drawing.Size(205, 46)
        Me.gbリスト.TabIndex = 201
        Me.gbリスト.TabStop = False
        Me.gbリスト.Text = "計画書(1)作成日"
        '
        'cmb計画作成日
        '
        Me.cmb計画作成日.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb計画作成日.FormattingEnabled = True
        Me.cmb計画作成日.Location = New System.Drawing.Point(12, 18)
        Me.cmb計画作成日.Name = "cmb計画作成日"
        Me.cmb計画作成日.Size = New System.Drawing.Size(183, 20)
        Me.cmb計画作成日.TabIndex = 199
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(24, 77)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(75, 16)
        Me.RadioButton2.TabIndex = 1
        Me.RadioButton2.Text = "複写します"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Location = New System.Drawing.Point(24, 37)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(99, 16)
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "新規作成します"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'chk福祉用具様式
        '
        Me.chk福祉用具様式.AutoSize = True
        Me.chk福祉用具様式.Enabled = False
        Me.chk福祉用具様式.ForeColor = System.Drawing.Color.Maroon
        Me.chk福祉用具様式.Location = New System.Drawing.Point(39, 154)
        Me.chk福祉用具様式.Name = "chk福祉用具様式"
        Me.chk福祉用具様式.Size = New System.Drawing.Size(152, 16)
        Me.chk福祉用具様式.TabIndex = 2
        Me.chk福祉用具様式.Text = "平成24年度の様式で作成"
        Me.chk福祉用具様式.UseVisualStyleBackColor = True
        Me.chk福祉用具様式.Visible = False
        '
        'lbl平成24年度版の旧様式で作成する
        '
        Me.lbl平成24年度版の旧様式で作成する.AutoSize = True
        Me.lbl平成24年度版の旧様式で作成する.ForeColor = System.Drawing.Color.FromArgb(CType(CType(118, Byte), Integer), CType(CType(113, Byte), Integer), CType(CType(113, Byte), Integer))
        Me.lbl平成24年度版の旧様式で作成する.Location = New System.Drawing.Point(37, 173)
        Me.lbl平成24年度版の旧様式で作成する.Name = "lbl平成24年度版の旧様式で作成する"
        Me.lbl平成24年度版の旧様式で作成する.Size = New System.Drawing.Size(375, 12)
        Me.lbl平成24年度版の旧様式で作成する.TabIndex = 206
        Me.lbl平成24年度版の旧様式で作成する.Text = "平成26年度様式から平成24年度様式への複写はできません。ご注意ください。"
        Me.lbl平成24年度版の旧様式で作成する.Visible = False
        '
        'd島村_新規作成_基本Dlg
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(382, 189)
        Me.Controls.Add(Me.lbl平成24年度版の旧様式で作成する)
        Me.Controls.Add(Me.chk福祉用具様式)
        Me.Controls.Add(Me.gbタイトル)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "d島村_新規作成_基本Dlg"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "新規作成します..."
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.gbタイトル.ResumeLayout(False)
        Me.gbタイトル.PerformLayout()
        Me.gb作成日.ResumeLayout(False)
        Me.gbリスト.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents gbタイトル As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents Date作成日 As TelmeVik.MyDate
    Friend WithEvents cmb計画作成日 As System.Windows.Forms.ComboBox
    Friend WithEvents gb作成日 As System.Windows.Forms.GroupBox
    Friend WithEvents gbリスト As System.Windows.Forms.GroupBox
    Friend WithEvents chkサービス評価表 As System.Windows.Forms.CheckBox
    Friend WithEvents chk福祉用具様式 As System.Windows.Forms.CheckBox
    Friend WithEvents lbl平成24年度版の旧様式で作成する As System.Windows.Forms.Label
End Class
