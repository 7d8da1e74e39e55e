<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class dケア記録_食事水分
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
        Me.cmb食事摂取_区分 = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.hist食事_主食 = New TelmeVik.MyHistoryCombo
        Me.Label4 = New System.Windows.Forms.Label
        Me.hist食事_副食 = New TelmeVik.MyHistoryCombo
        Me.Label5 = New System.Windows.Forms.Label
        Me.hist食事_汁物 = New TelmeVik.MyHistoryCombo
        Me.Label6 = New System.Windows.Forms.Label
        Me.hist食事_お茶類 = New TelmeVik.MyHistoryCombo
        Me.Label7 = New System.Windows.Forms.Label
        Me.histおやつ_おやつ = New TelmeVik.MyHistoryCombo
        Me.Label8 = New System.Windows.Forms.Label
        Me.histおやつ_飲み物 = New TelmeVik.MyHistoryCombo
        Me.Label9 = New System.Windows.Forms.Label
        Me.histその他水分摂取_水分 = New TelmeVik.MyHistoryCombo
        Me.Label10 = New System.Windows.Forms.Label
        Me.histその他水分摂取_内容 = New TelmeVik.MyHistoryCombo
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtメモ = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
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
        Me.Label2.Text = "区分"
        '
        'cmb食事摂取_区分
        '
        Me.cmb食事摂取_区分.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb食事摂取_区分.Items.AddRange(New Object() {"朝食", "amおやつ", "昼食", "pmおやつ", "夕食", "その他水分摂取"})
        Me.cmb食事摂取_区分.Location = New System.Drawing.Point(140, 70)
        Me.cmb食事摂取_区分.Name = "cmb食事摂取_区分"
        Me.cmb食事摂取_区分.Size = New System.Drawing.Size(150, 20)
        Me.cmb食事摂取_区分.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(15, 102)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(120, 12)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "主食"
        '
        'hist食事_主食
        '
        Me.hist食事_主食.Location = New System.Drawing.Point(140, 98)
        Me.hist食事_主食.Name = "hist食事_主食"
        Me.hist食事_主食.Size = New System.Drawing.Size(250, 20)
        Me.hist食事_主食.TabIndex = 7
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(15, 130)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(120, 12)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "副食"
        '
        'hist食事_副食
        '
        Me.hist食事_副食.Location = New System.Drawing.Point(140, 126)
        Me.hist食事_副食.Name = "hist食事_副食"
        Me.hist食事_副食.Size = New System.Drawing.Size(250, 20)
        Me.hist食事_副食.TabIndex = 9
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(15, 158)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(120, 12)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "汁物"
        '
        'hist食事_汁物
        '
        Me.hist食事_汁物.Location = New System.Drawing.Point(140, 154)
        Me.hist食事_汁物.Name = "hist食事_汁物"
        Me.hist食事_汁物.Size = New System.Drawing.Size(250, 20)
        Me.hist食事_汁物.TabIndex = 11
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(15, 186)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(120, 12)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "お茶類"
        '
        'hist食事_お茶類
        '
        Me.hist食事_お茶類.Location = New System.Drawing.Point(140, 182)
        Me.hist食事_お茶類.Name = "hist食事_お茶類"
        Me.hist食事_お茶類.Size = New System.Drawing.Size(250, 20)
        Me.hist食事_お茶類.TabIndex = 13
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(15, 214)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(120, 12)
        Me.Label7.TabIndex = 14
        Me.Label7.Text = "おやつ"
        '
        'histおやつ_おやつ
        '
        Me.histおやつ_おやつ.Location = New System.Drawing.Point(140, 210)
        Me.histおやつ_おやつ.Name = "histおやつ_おやつ"
        Me.histおやつ_おやつ.Size = New System.Drawing.Size(250, 20)
        Me.histおやつ_おやつ.TabIndex = 15
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(15, 242)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(120, 12)
        Me.Label8.TabIndex = 16
        Me.Label8.Text = "おやつの飲み物"
        '
        'histおやつ_飲み物
        '
        Me.histおやつ_飲み物.Location = New System.Drawing.Point(140, 238)
        Me.histおやつ_飲み物.Name = "histおやつ_飲み物"
        Me.histおやつ_飲み物.Size = New System.Drawing.Size(250, 20)
        Me.histおやつ_飲み物.TabIndex = 17
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(15, 270)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(120, 12)
        Me.Label9.TabIndex = 18
        Me.Label9.Text = "水分量"
        '
        'histその他水分摂取_水分
        '
        Me.histその他水分摂取_水分.Location = New System.Drawing.Point(140, 266)
        Me.histその他水分摂取_水分.Name = "histその他水分摂取_水分"
        Me.histその他水分摂取_水分.Size = New System.Drawing.Size(250, 20)
        Me.histその他水分摂取_水分.TabIndex = 19
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(15, 298)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(120, 12)
        Me.Label10.TabIndex = 20
        Me.Label10.Text = "水分の内容"
        '
        'histその他水分摂取_内容
        '
        Me.histその他水分摂取_内容.Location = New System.Drawing.Point(140, 294)
        Me.histその他水分摂取_内容.Name = "histその他水分摂取_内容"
        Me.histその他水分摂取_内容.Size = New System.Drawing.Size(250, 20)
        Me.histその他水分摂取_内容.TabIndex = 21
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(15, 326)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(70, 12)
        Me.Label11.TabIndex = 22
        Me.Label11.Text = "メモ"
        '
        'txtメモ
        '
        Me.txtメモ.Multiline = True
        Me.txtメモ.Location = New System.Drawing.Point(95, 322)
        Me.txtメモ.Name = "txtメモ"
        Me.txtメモ.Size = New System.Drawing.Size(300, 60)
        Me.txtメモ.TabIndex = 23
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(15, 396)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(70, 12)
        Me.Label12.TabIndex = 24
        Me.Label12.Text = "記録者"
        '
        'cmb記録者
        '
        Me.cmb記録者.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb記録者.Location = New System.Drawing.Point(95, 392)
        Me.cmb記録者.Name = "cmb記録者"
        Me.cmb記録者.Size = New System.Drawing.Size(160, 20)
        Me.cmb記録者.TabIndex = 25
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(220, 432)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(90, 23)
        Me.btnOk.TabIndex = 26
        Me.btnOk.Text = "登録"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(320, 432)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(90, 23)
        Me.btnCancel.TabIndex = 27
        Me.btnCancel.Text = "キャンセル"
        '
        'dケア記録_食事水分
        '
        Me.AcceptButton = Me.btnOk
        Me.CancelButton = Me.btnCancel
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(420, 472)
        Me.Controls.Add(Me.lbl利用者名)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.date記録日)
        Me.Controls.Add(Me.time記録時刻)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cmb食事摂取_区分)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.hist食事_主食)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.hist食事_副食)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.hist食事_汁物)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.hist食事_お茶類)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.histおやつ_おやつ)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.histおやつ_飲み物)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.histその他水分摂取_水分)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.histその他水分摂取_内容)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.txtメモ)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.cmb記録者)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.btnCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dケア記録_食事水分"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "食事・水分摂取記録"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbl利用者名 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents date記録日 As TelmeVik.MyDate
    Friend WithEvents time記録時刻 As TelmeVik.MyTime
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmb食事摂取_区分 As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents hist食事_主食 As TelmeVik.MyHistoryCombo
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents hist食事_副食 As TelmeVik.MyHistoryCombo
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents hist食事_汁物 As TelmeVik.MyHistoryCombo
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents hist食事_お茶類 As TelmeVik.MyHistoryCombo
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents histおやつ_おやつ As TelmeVik.MyHistoryCombo
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents histおやつ_飲み物 As TelmeVik.MyHistoryCombo
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents histその他水分摂取_水分 As TelmeVik.MyHistoryCombo
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents histその他水分摂取_内容 As TelmeVik.MyHistoryCombo
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtメモ As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents cmb記録者 As System.Windows.Forms.ComboBox
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
End Class
