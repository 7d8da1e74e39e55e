<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class dケア記録_入浴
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
        Me.lbl利用者名 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.date記録日 = New TelmeVik.MyDate
        Me.time記録時刻 = New TelmeVik.MyTime
        Me.Label2 = New System.Windows.Forms.Label
        Me.cmb時間帯 = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.hist入浴方法 = New TelmeVik.MyHistoryCombo
        Me.chk入浴実施 = New System.Windows.Forms.CheckBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtメモ = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.cmb記録者 = New System.Windows.Forms.ComboBox
        Me.btnOk = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lbl利用者名
        '
        Me.lbl利用者名.AutoSize = True
        Me.lbl利用者名.Location = New System.Drawing.Point(15, 12)
        Me.lbl利用者名.Name = "lbl利用者名"
        Me.lbl利用者名.Size = New System.Drawing.Size(300, 12)
        Me.lbl利用者名.TabIndex = 0
        Me.lbl利用者名.Text = ""
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(15, 42)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(70, 12)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "記録日時"
        '
        'date記録日
        '
        Me.date記録日.Location = New System.Drawing.Point(95, 38)
        Me.date記録日.Name = "date記録日"
        Me.date記録日.Size = New System.Drawing.Size(130, 20)
        Me.date記録日.TabIndex = 2
        '
        'time記録時刻
        '
        Me.time記録時刻.Location = New System.Drawing.Point(235, 38)
        Me.time記録時刻.Name = "time記録時刻"
        Me.time記録時刻.Size = New System.Drawing.Size(60, 20)
        Me.time記録時刻.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(15, 74)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(120, 12)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "時間帯"
        '
        'cmb時間帯
        '
        Me.cmb時間帯.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb時間帯.Items.AddRange(New Object() {"午前", "午後"})
        Me.cmb時間帯.Location = New System.Drawing.Point(140, 70)
        Me.cmb時間帯.Name = "cmb時間帯"
        Me.cmb時間帯.Size = New System.Drawing.Size(150, 20)
        Me.cmb時間帯.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(15, 102)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(120, 12)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "入浴方法"
        '
        'hist入浴方法
        '
        Me.hist入浴方法.Location = New System.Drawing.Point(140, 98)
        Me.hist入浴方法.Name = "hist入浴方法"
        Me.hist入浴方法.Size = New System.Drawing.Size(250, 20)
        Me.hist入浴方法.TabIndex = 7
        '
        'chk入浴実施
        '
        Me.chk入浴実施.AutoSize = True
        Me.chk入浴実施.Location = New System.Drawing.Point(140, 126)
        Me.chk入浴実施.Name = "chk入浴実施"
        Me.chk入浴実施.Size = New System.Drawing.Size(200, 16)
        Me.chk入浴実施.TabIndex = 8
        Me.chk入浴実施.Text = "入浴を実施した"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(15, 154)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(70, 12)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "メモ"
        '
        'txtメモ
        '
        Me.txtメモ.Multiline = True
        Me.txtメモ.Location = New System.Drawing.Point(95, 150)
        Me.txtメモ.Name = "txtメモ"
        Me.txtメモ.Size = New System.Drawing.Size(300, 60)
        Me.txtメモ.TabIndex = 10
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(15, 224)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(70, 12)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "記録者"
        '
        'cmb記録者
        '
        Me.cmb記録者.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb記録者.Location = New System.Drawing.Point(95, 220)
        Me.cmb記録者.Name = "cmb記録者"
        Me.cmb記録者.Size = New System.Drawing.Size(160, 20)
        Me.cmb記録者.TabIndex = 12
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(220, 260)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(90, 23)
        Me.btnOk.TabIndex = 13
        Me.btnOk.Text = "登録"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(320, 260)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(90, 23)
        Me.btnCancel.TabIndex = 14
        Me.btnCancel.Text = "キャンセル"
        '
        'dケア記録_入浴
        '
        Me.AcceptButton = Me.btnOk
        Me.CancelButton = Me.btnCancel
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(420, 300)
        Me.Controls.Add(Me.lbl利用者名)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.date記録日)
        Me.Controls.Add(Me.time記録時刻)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cmb時間帯)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.hist入浴方法)
        Me.Controls.Add(Me.chk入浴実施)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtメモ)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.cmb記録者)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.btnCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dケア記録_入浴"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "入浴記録"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbl利用者名 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents date記録日 As TelmeVik.MyDate
    Friend WithEvents time記録時刻 As TelmeVik.MyTime
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmb時間帯 As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents hist入浴方法 As TelmeVik.MyHistoryCombo
    Friend WithEvents chk入浴実施 As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtメモ As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cmb記録者 As System.Windows.Forms.ComboBox
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
End Class
