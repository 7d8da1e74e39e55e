<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class dNew利用者一覧印刷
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
        Me.Label1 = New System.Windows.Forms.Label
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.RadioButton5 = New System.Windows.Forms.RadioButton
        Me.Label2 = New System.Windows.Forms.Label
        Me.date対象年月 = New TelmeVik.MyDate
        Me.chk無効も含む = New System.Windows.Forms.CheckBox
        Me.chk誕生月の利用者のみ = New System.Windows.Forms.CheckBox
        Me.chk対象月入所中 = New System.Windows.Forms.CheckBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.cmb第n段階 = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.cmbフロア = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.cmb担当者 = New System.Windows.Forms.ComboBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.cmb要介護度 = New System.Windows.Forms.ComboBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.MyDate1 = New TelmeVik.MyDate
        Me.Label8 = New System.Windows.Forms.Label
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.OK_Button = New System.Windows.Forms.Button
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(15, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(60, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "印刷順"
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Location = New System.Drawing.Point(90, 13)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(120, 16)
        Me.RadioButton1.TabIndex = 1
        Me.RadioButton1.Text = "氏名順"
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(90, 35)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(180, 16)
        Me.RadioButton2.TabIndex = 2
        Me.RadioButton2.Text = "保険者・被保険者番号順"
        '
        'RadioButton5
        '
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.Location = New System.Drawing.Point(90, 57)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(180, 16)
        Me.RadioButton5.TabIndex = 3
        Me.RadioButton5.Text = "担当者・要介護度順"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(15, 92)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(60, 12)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "対象年月"
        '
        'date対象年月
        '
        Me.date対象年月.Location = New System.Drawing.Point(90, 88)
        Me.date対象年月.Name = "date対象年月"
        Me.date対象年月.Size = New System.Drawing.Size(130, 20)
        Me.date対象年月.TabIndex = 5
        '
        'chk無効も含む
        '
        Me.chk無効も含む.AutoSize = True
        Me.chk無効も含む.Location = New System.Drawing.Point(90, 116)
        Me.chk無効も含む.Name = "chk無効も含む"
        Me.chk無効も含む.Size = New System.Drawing.Size(200, 16)
        Me.chk無効も含む.TabIndex = 6
        Me.chk無効も含む.Text = "無効の利用者も含む"
        '
        'chk誕生月の利用者のみ
        '
        Me.chk誕生月の利用者のみ.AutoSize = True
        Me.chk誕生月の利用者のみ.Location = New System.Drawing.Point(90, 138)
        Me.chk誕生月の利用者のみ.Name = "chk誕生月の利用者のみ"
        Me.chk誕生月の利用者のみ.Size = New System.Drawing.Size(200, 16)
        Me.chk誕生月の利用者のみ.TabIndex = 7
        Me.chk誕生月の利用者のみ.Text = "誕生月の利用者のみ"
        '
        'chk対象月入所中
        '
        Me.chk対象月入所中.AutoSize = True
        Me.chk対象月入所中.Location = New System.Drawing.Point(90, 160)
        Me.chk対象月入所中.Name = "chk対象月入所中"
        Me.chk対象月入所中.Size = New System.Drawing.Size(220, 16)
        Me.chk対象月入所中.TabIndex = 8
        Me.chk対象月入所中.Text = "対象月に入所中の利用者のみ"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(15, 190)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(60, 12)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "負担段階"
        '
        'cmb第n段階
        '
        Me.cmb第n段階.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb第n段階.Items.AddRange(New Object() {"(指定なし)", "第1段階", "第2段階", "第3段階", "第1～3段階"})
        Me.cmb第n段階.Location = New System.Drawing.Point(90, 186)
        Me.cmb第n段階.Name = "cmb第n段階"
        Me.cmb第n段階.Size = New System.Drawing.Size(200, 20)
        Me.cmb第n段階.TabIndex = 10
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(15, 216)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(60, 12)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "フロア"
        '
        'cmbフロア
        '
        Me.cmbフロア.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbフロア.Location = New System.Drawing.Point(90, 212)
        Me.cmbフロア.Name = "cmbフロア"
        Me.cmbフロア.Size = New System.Drawing.Size(200, 20)
        Me.cmbフロア.TabIndex = 12
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(15, 242)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(60, 12)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "担当者"
        '
        'cmb担当者
        '
        Me.cmb担当者.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb担当者.Location = New System.Drawing.Point(90, 238)
        Me.cmb担当者.Name = "cmb担当者"
        Me.cmb担当者.Size = New System.Drawing.Size(200, 20)
        Me.cmb担当者.TabIndex = 14
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(15, 268)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(60, 12)
        Me.Label6.TabIndex = 15
        Me.Label6.Text = "要介護度"
        '
        'cmb要介護度
        '
        Me.cmb要介護度.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb要介護度.Location = New System.Drawing.Point(90, 264)
        Me.cmb要介護度.Name = "cmb要介護度"
        Me.cmb要介護度.Size = New System.Drawing.Size(200, 20)
        Me.cmb要介護度.TabIndex = 16
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(15, 298)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(60, 12)
        Me.Label7.TabIndex = 17
        Me.Label7.Text = "印刷日付"
        '
        'MyDate1
        '
        Me.MyDate1.Location = New System.Drawing.Point(90, 294)
        Me.MyDate1.Name = "MyDate1"
        Me.MyDate1.Size = New System.Drawing.Size(130, 20)
        Me.MyDate1.TabIndex = 18
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(15, 326)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(60, 12)
        Me.Label8.TabIndex = 19
        Me.Label8.Text = "部数"
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.Items.AddRange(New Object() {"1部", "2部", "3部", "4部", "5部", "6部", "7部", "8部", "9部", "10部"})
        Me.ComboBox1.Location = New System.Drawing.Point(90, 322)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(80, 20)
        Me.ComboBox1.TabIndex = 20
        '
        'OK_Button
        '
        Me.OK_Button.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OK_Button.Location = New System.Drawing.Point(160, 360)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(90, 23)
        Me.OK_Button.TabIndex = 21
        Me.OK_Button.Text = "プレビュー"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(260, 360)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(90, 23)
        Me.Cancel_Button.TabIndex = 22
        Me.Cancel_Button.Text = "キャンセル"
        '
        'dNew利用者一覧印刷
        '
        Me.AcceptButton = Me.OK_Button
        Me.CancelButton = Me.Cancel_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(360, 400)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.RadioButton1)
        Me.Controls.Add(Me.RadioButton2)
        Me.Controls.Add(Me.RadioButton5)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.date対象年月)
        Me.Controls.Add(Me.chk無効も含む)
        Me.Controls.Add(Me.chk誕生月の利用者のみ)
        Me.Controls.Add(Me.chk対象月入所中)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.cmb第n段階)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.cmbフロア)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.cmb担当者)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.cmb要介護度)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.MyDate1)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.Cancel_Button)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dNew利用者一覧印刷"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "利用者一覧印刷"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents date対象年月 As TelmeVik.MyDate
    Friend WithEvents chk無効も含む As System.Windows.Forms.CheckBox
    Friend WithEvents chk誕生月の利用者のみ As System.Windows.Forms.CheckBox
    Friend WithEvents chk対象月入所中 As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmb第n段階 As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmbフロア As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cmb担当者 As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cmb要介護度 As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents MyDate1 As TelmeVik.MyDate
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
End Class
