<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class dケア記録_バイタル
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
        Me.date記録日時 = New TelmeVik.MyDate
        Me.time記録日時 = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txt脈拍 = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txt呼吸 = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txt血圧_高 = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txt血圧_低 = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txt体温 = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txt酸素 = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.txt体重 = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtコメント = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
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
        'date記録日時
        '
        Me.date記録日時.Location = New System.Drawing.Point(95, 38)
        Me.date記録日時.Name = "date記録日時"
        Me.date記録日時.Size = New System.Drawing.Size(130, 20)
        Me.date記録日時.TabIndex = 2
        '
        'time記録日時
        '
        Me.time記録日時.Location = New System.Drawing.Point(235, 38)
        Me.time記録日時.Name = "time記録日時"
        Me.time記録日時.Size = New System.Drawing.Size(50, 19)
        Me.time記録日時.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(15, 74)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(130, 12)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "脈拍（回/分）"
        '
        'txt脈拍
        '
        Me.txt脈拍.Location = New System.Drawing.Point(160, 70)
        Me.txt脈拍.Name = "txt脈拍"
        Me.txt脈拍.Size = New System.Drawing.Size(60, 19)
        Me.txt脈拍.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(15, 100)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(130, 12)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "呼吸（回/分）"
        '
        'txt呼吸
        '
        Me.txt呼吸.Location = New System.Drawing.Point(160, 96)
        Me.txt呼吸.Name = "txt呼吸"
        Me.txt呼吸.Size = New System.Drawing.Size(60, 19)
        Me.txt呼吸.TabIndex = 7
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(15, 126)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(130, 12)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "血圧 高（mmHg）"
        '
        'txt血圧_高
        '
        Me.txt血圧_高.Location = New System.Drawing.Point(160, 122)
        Me.txt血圧_高.Name = "txt血圧_高"
        Me.txt血圧_高.Size = New System.Drawing.Size(60, 19)
        Me.txt血圧_高.TabIndex = 9
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(15, 152)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(130, 12)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "血圧 低（mmHg）"
        '
        'txt血圧_低
        '
        Me.txt血圧_低.Location = New System.Drawing.Point(160, 148)
        Me.txt血圧_低.Name = "txt血圧_低"
        Me.txt血圧_低.Size = New System.Drawing.Size(60, 19)
        Me.txt血圧_低.TabIndex = 11
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(15, 178)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(130, 12)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "体温（℃）"
        '
        'txt体温
        '
        Me.txt体温.Location = New System.Drawing.Point(160, 174)
        Me.txt体温.Name = "txt体温"
        Me.txt体温.Size = New System.Drawing.Size(60, 19)
        Me.txt体温.TabIndex = 13
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(15, 204)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(130, 12)
        Me.Label7.TabIndex = 14
        Me.Label7.Text = "血中酸素飽和度（％）"
        '
        'txt酸素
        '
        Me.txt酸素.Location = New System.Drawing.Point(160, 200)
        Me.txt酸素.Name = "txt酸素"
        Me.txt酸素.Size = New System.Drawing.Size(60, 19)
        Me.txt酸素.TabIndex = 15
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(15, 230)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(130, 12)
        Me.Label8.TabIndex = 16
        Me.Label8.Text = "体重（Kg）"
        '
        'txt体重
        '
        Me.txt体重.Location = New System.Drawing.Point(160, 226)
        Me.txt体重.Name = "txt体重"
        Me.txt体重.Size = New System.Drawing.Size(60, 19)
        Me.txt体重.TabIndex = 17
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(15, 256)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(70, 12)
        Me.Label9.TabIndex = 18
        Me.Label9.Text = "メモ"
        '
        'txtコメント
        '
        Me.txtコメント.Multiline = True
        Me.txtコメント.Location = New System.Drawing.Point(95, 252)
        Me.txtコメント.Name = "txtコメント"
        Me.txtコメント.Size = New System.Drawing.Size(300, 60)
        Me.txtコメント.TabIndex = 19
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(15, 326)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(70, 12)
        Me.Label10.TabIndex = 20
        Me.Label10.Text = "記録者"
        '
        'cmb記録者
        '
        Me.cmb記録者.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb記録者.Location = New System.Drawing.Point(95, 322)
        Me.cmb記録者.Name = "cmb記録者"
        Me.cmb記録者.Size = New System.Drawing.Size(160, 20)
        Me.cmb記録者.TabIndex = 21
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(220, 362)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(90, 23)
        Me.btnOk.TabIndex = 22
        Me.btnOk.Text = "登録"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(320, 362)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(90, 23)
        Me.btnCancel.TabIndex = 23
        Me.btnCancel.Text = "キャンセル"
        '
        'dケア記録_バイタル
        '
        Me.AcceptButton = Me.btnOk
        Me.CancelButton = Me.btnCancel
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(420, 402)
        Me.Controls.Add(Me.lbl利用者名)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.date記録日時)
        Me.Controls.Add(Me.time記録日時)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txt脈拍)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txt呼吸)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txt血圧_高)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txt血圧_低)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txt体温)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txt酸素)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.txt体重)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.txtコメント)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.cmb記録者)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.btnCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dケア記録_バイタル"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "バイタル記録"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbl利用者名 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents date記録日時 As TelmeVik.MyDate
    Friend WithEvents time記録日時 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txt脈拍 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txt呼吸 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txt血圧_高 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txt血圧_低 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txt体温 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txt酸素 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txt体重 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtコメント As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents cmb記録者 As System.Windows.Forms.ComboBox
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
End Class
