''' <summary>
''' Print dialog of the insurance-card list (c印刷ダイアログ_被保険者証一覧 reads its controls):
''' sort order, print date, copies, which cards (current, by start month, by end month, ending
''' within three months) and the users to leave out.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class d被保険者証一覧印刷
    Inherits System.Windows.Forms.Form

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.OK_Button = New System.Windows.Forms.Button
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.MyDate1 = New MyDate
        Me.Label3 = New System.Windows.Forms.Label
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.radio現在有効 = New System.Windows.Forms.RadioButton
        Me.radio開始年月 = New System.Windows.Forms.RadioButton
        Me.radio終了年月 = New System.Windows.Forms.RadioButton
        Me.ComboBox2 = New System.Windows.Forms.ComboBox
        Me.radio3ヶ月後以内に終了する利用者のみ印刷する = New System.Windows.Forms.RadioButton
        Me.chk無効利用者を印刷しない = New System.Windows.Forms.CheckBox
        Me.chk死亡した利用者を印刷しない = New System.Windows.Forms.CheckBox
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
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
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(214, 352)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(209, 27)
        Me.TableLayoutPanel1.TabIndex = 8
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(98, 21)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "次へ(プレビュー)"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(108, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(97, 21)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "キャンセル"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(40, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(59, 12)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "印刷日付："
        '
        'MyDate1
        '
        Me.MyDate1.BackColor = System.Drawing.Color.White
        Me.MyDate1.Location = New System.Drawing.Point(105, 20)
        Me.MyDate1.Name = "MyDate1"
        Me.MyDate1.Size = New System.Drawing.Size(125, 19)
        Me.MyDate1.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(260, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(59, 12)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "印刷部数："
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.Items.AddRange(New Object() {"1部", "2部", "3部", "4部", "5部", "6部", "7部", "8部", "9部"})
        Me.ComboBox1.Location = New System.Drawing.Point(325, 20)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(60, 20)
        Me.ComboBox1.TabIndex = 3
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RadioButton1)
        Me.GroupBox1.Controls.Add(Me.RadioButton2)
        Me.GroupBox1.Location = New System.Drawing.Point(28, 56)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(395, 40)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "印刷順序"
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Location = New System.Drawing.Point(16, 16)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "名前順"
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(120, 16)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(203, 16)
        Me.RadioButton2.TabIndex = 1
        Me.RadioButton2.Text = "保険者番号・被保険者番号順"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.radio現在有効)
        Me.GroupBox2.Controls.Add(Me.radio開始年月)
        Me.GroupBox2.Controls.Add(Me.radio終了年月)
        Me.GroupBox2.Controls.Add(Me.ComboBox2)
        Me.GroupBox2.Controls.Add(Me.radio3ヶ月後以内に終了する利用者のみ印刷する)
        Me.GroupBox2.Location = New System.Drawing.Point(28, 106)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(395, 150)
        Me.GroupBox2.TabIndex = 5
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "印刷する被保険者証"
        '
        'radio現在有効
        '
        Me.radio現在有効.AutoSize = True
        Me.radio現在有効.Checked = True
        Me.radio現在有効.Location = New System.Drawing.Point(16, 20)
        Me.radio現在有効.Name = "radio現在有効"
        Me.radio現在有効.Size = New System.Drawing.Size(155, 16)
        Me.radio現在有効.TabIndex = 0
        Me.radio現在有効.TabStop = True
        Me.radio現在有効.Text = "現在有効な被保険者証"
        '
        'radio開始年月
        '
        Me.radio開始年月.AutoSize = True
        Me.radio開始年月.Location = New System.Drawing.Point(16, 46)
        Me.radio開始年月.Name = "radio開始年月"
        Me.radio開始年月.Size = New System.Drawing.Size(155, 16)
        Me.radio開始年月.TabIndex = 1
        Me.radio開始年月.Text = "有効期間の開始月を指定"
        '
        'radio終了年月
        '
        Me.radio終了年月.AutoSize = True
        Me.radio終了年月.Location = New System.Drawing.Point(16, 72)
        Me.radio終了年月.Name = "radio終了年月"
        Me.radio終了年月.Size = New System.Drawing.Size(155, 16)
        Me.radio終了年月.TabIndex = 2
        Me.radio終了年月.Text = "有効期間の終了月を指定"
        '
        'ComboBox2
        '
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.Location = New System.Drawing.Point(200, 57)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(150, 20)
        Me.ComboBox2.TabIndex = 3
        '
        'radio3ヶ月後以内に終了する利用者のみ印刷する
        '
        Me.radio3ヶ月後以内に終了する利用者のみ印刷する.AutoSize = True
        Me.radio3ヶ月後以内に終了する利用者のみ印刷する.Location = New System.Drawing.Point(16, 110)
        Me.radio3ヶ月後以内に終了する利用者のみ印刷する.Name = "radio3ヶ月後以内に終了する利用者のみ印刷する"
        Me.radio3ヶ月後以内に終了する利用者のみ印刷する.Size = New System.Drawing.Size(245, 16)
        Me.radio3ヶ月後以内に終了する利用者のみ印刷する.TabIndex = 4
        Me.radio3ヶ月後以内に終了する利用者のみ印刷する.Text = "3ヶ月後以内に有効期間が終了する利用者のみ"
        '
        'chk無効利用者を印刷しない
        '
        Me.chk無効利用者を印刷しない.AutoSize = True
        Me.chk無効利用者を印刷しない.Location = New System.Drawing.Point(44, 272)
        Me.chk無効利用者を印刷しない.Name = "chk無効利用者を印刷しない"
        Me.chk無効利用者を印刷しない.Size = New System.Drawing.Size(156, 16)
        Me.chk無効利用者を印刷しない.TabIndex = 6
        Me.chk無効利用者を印刷しない.Text = "無効の利用者を印刷しない"
        '
        'chk死亡した利用者を印刷しない
        '
        Me.chk死亡した利用者を印刷しない.AutoSize = True
        Me.chk死亡した利用者を印刷しない.Location = New System.Drawing.Point(44, 298)
        Me.chk死亡した利用者を印刷しない.Name = "chk死亡した利用者を印刷しない"
        Me.chk死亡した利用者を印刷しない.Size = New System.Drawing.Size(168, 16)
        Me.chk死亡した利用者を印刷しない.TabIndex = 7
        Me.chk死亡した利用者を印刷しない.Text = "死亡した利用者を印刷しない"
        '
        'd被保険者証一覧印刷
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(450, 394)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.MyDate1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.chk無効利用者を印刷しない)
        Me.Controls.Add(Me.chk死亡した利用者を印刷しない)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "d被保険者証一覧印刷"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "被保険者証一覧の印刷"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    ''' <summary>
    ''' OK_Button has no DialogResult here, unlike Cancel_Button, which closes the form with Cancel.
    ''' </summary>
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents MyDate1 As MyDate
    Friend WithEvents Label3 As System.Windows.Forms.Label
    ''' <summary>
    ''' ComboBox1 offers 1部 to 9部 but has no selection set in the designer.
    ''' </summary>
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' These two radios sit in GroupBox1 and form the order choice, with 名前順 checked. Each group
    ''' box keeps its radios apart from the other group's.
    ''' </summary>
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' radio現在有効 is checked by default. ComboBox2 is placed between the 開始年月 and 終了年月 radios, and
    ''' it has no items in the designer.
    ''' </summary>
    Friend WithEvents radio現在有効 As System.Windows.Forms.RadioButton
    Friend WithEvents radio開始年月 As System.Windows.Forms.RadioButton
    Friend WithEvents radio終了年月 As System.Windows.Forms.RadioButton
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents radio3ヶ月後以内に終了する利用者のみ印刷する As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' The two exclusion checkboxes are independent of each other and start unticked.
    ''' </summary>
    Friend WithEvents chk無効利用者を印刷しない As System.Windows.Forms.CheckBox
    Friend WithEvents chk死亡した利用者を印刷しない As System.Windows.Forms.CheckBox
End Class
