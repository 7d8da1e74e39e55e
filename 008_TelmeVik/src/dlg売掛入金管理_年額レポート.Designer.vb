<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlg売掛入金管理_年額レポート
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.radio事業所全体の集計 = New System.Windows.Forms.RadioButton()
        Me.cmb対象年度 = New System.Windows.Forms.ComboBox()
        Me.cmb支払い方法 = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Radio全利用者一括印刷 = New System.Windows.Forms.RadioButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lbl利用者 = New System.Windows.Forms.Label()
        Me.radio利用者指定印刷 = New System.Windows.Forms.RadioButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel1.SuspendLayout()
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
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(201, 177)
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
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.radio事業所全体の集計)
        Me.GroupBox1.Controls.Add(Me.cmb対象年度)
        Me.GroupBox1.Controls.Add(Me.cmb支払い方法)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Radio全利用者一括印刷)
        Me.GroupBox1.Controls.Add(Me.Panel1)
        Me.GroupBox1.Controls.Add(Me.radio利用者指定印刷)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Location = New System.Drawing.Point(19, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(321, 154)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        '
        'radio事業所全体の集計
        '
        Me.radio事業所全体の集計.AutoSize = True
        Me.radio事業所全体の集計.Checked = True
        Me.radio事業所全体の集計.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.radio事業所全体の集計.Location = New System.Drawing.Point(16, 22)
        Me.radio事業所全体の集計.Name = "radio事業所全体の集計"
        Me.radio事業所全体の集計.Size = New System.Drawing.Size(135, 17)
        Me.radio事業所全体の集計.TabIndex = 409
        Me.radio事業所全体の集計.TabStop = True
        Me.radio事業所全体の集計.Text = "事業所全体の集計"
        Me.radio事業所全体の集計.UseVisualStyleBackColor = True
        '
        'cmb対象年度
        '
        Me.cmb対象年度.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb対象年度.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb対象年度.FormattingEnabled = True
        Me.cmb対象年度.Location = New System.Drawing.Point(106, 115)
        Me.cmb対象年度.Name = "cmb対象年度"
        Me.cmb対象年度.Size = New System.Drawing.Size(116, 23)
        Me.cmb対象年度.TabIndex = 408
        '
        'cmb支払い方法
        '
        Me.cmb支払い方法.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb支払い方法.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb支払い方法.FormattingEnabled = True
        Me.cmb支払い方法.Location = New System.Drawing.Point(106, 159)
        Me.cmb支払い方法.Name = "cmb支払い方法"
        Me.cmb支払い方法.Size = New System.Drawing.Size(116, 23)
        Me.cmb支払い方法.TabIndex = 406
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(21, 162)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(79, 15)
        Me.Label1.TabIndex = 405
        Me.Label1.Text = "支払い方法"
        '
        'Radio全利用者一括印刷
        '
        Me.Radio全利用者一括印刷.AutoSize = True
        Me.Radio全利用者一括印刷.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Radio全利用者一括印刷.Location = New System.Drawing.Point(16, 51)
        Me.Radio全利用者一括印刷.Name = "Radio全利用者一括印刷"
        Me.Radio全利用者一括印刷.Size = New System.Drawing.Size(137, 17)
        Me.Radio全利用者一括印刷.TabIndex = 403
        Me.Radio全利用者一括印刷.Text = "全利用者一括印刷"
        Me.Radio全利用者一括印刷.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.lbl利用者)
        Me.Panel1.Location = New System.Drawing.Point(145, 80)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(156, 19)
        Me.Panel1.TabIndex = 399
        '
        'lbl利用者
        '
        Me.lbl利用者.ForeColor = System.Drawing.Color.Blue
        Me.lbl利用者.Location = New System.Drawing.Point(4, 3)
        Me.lbl利用者.Name = "lbl利用者"
        Me.lbl利用者.Size = New System.Drawing.Size(149, 12)
        Me.lbl利用者.TabIndex = 0
        Me.lbl利用者.Text = "（指定してください）"
        '
        'radio利用者指定印刷
        '
        Me.radio利用者指定印刷.AutoSize = True
        Me.radio利用者指定印刷.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.radio利用者指定印刷.Location = New System.Drawing.Point(16, 80)
        Me.radio利用者指定印刷.Name = "radio利用者指定印刷"
        Me.radio利用者指定印刷.Size = New System.Drawing.Size(123, 17)
        Me.radio利用者指定印刷.TabIndex = 4
        Me.radio利用者指定印刷.Text = "利用者指定印刷"
        Me.radio利用者指定印刷.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(35, 119)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(67, 15)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "開始年月"
        '
        'dlg売掛入金管理_年額レポート
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(359, 215)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlg売掛入金管理_年額レポート"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "印刷設定"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents radio事業所全体の集計 As System.Windows.Forms.RadioButton
    Friend WithEvents cmb対象年度 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb支払い方法 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Radio全利用者一括印刷 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lbl利用者 As System.Windows.Forms.Label
    Friend WithEvents radio利用者指定印刷 As System.Windows.Forms.RadioButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
