<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dケア記録_課金記録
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
        Me.components = New System.ComponentModel.Container
        Me.Label1 = New System.Windows.Forms.Label
        Me.lbl利用者名 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.date対象年月日 = New TelmeVik.MyDate
        Me.Label3 = New System.Windows.Forms.Label
        Me.time記録時刻 = New TelmeVik.MyTime
        Me.Label4 = New System.Windows.Forms.Label
        Me.cmb課金 = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.num単価 = New System.Windows.Forms.NumericUpDown
        Me.Label6 = New System.Windows.Forms.Label
        Me.num個数 = New System.Windows.Forms.NumericUpDown
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtコメント = New System.Windows.Forms.TextBox
        Me.btn削除 = New System.Windows.Forms.Button
        Me.OK_Button = New System.Windows.Forms.Button
        Me.Cancel_Button = New System.Windows.Forms.Button
        CType(Me.num単価, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num個数, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(16, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(60, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "利用者"
        '
        'lbl利用者名
        '
        Me.lbl利用者名.Location = New System.Drawing.Point(100, 16)
        Me.lbl利用者名.Name = "lbl利用者名"
        Me.lbl利用者名.Size = New System.Drawing.Size(300, 12)
        Me.lbl利用者名.TabIndex = 1
        Me.lbl利用者名.Text = ""
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(16, 44)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(60, 12)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "対象年月日"
        '
        'date対象年月日
        '
        Me.date対象年月日.Location = New System.Drawing.Point(100, 40)
        Me.date対象年月日.Name = "date対象年月日"
        Me.date対象年月日.Size = New System.Drawing.Size(128, 19)
        Me.date対象年月日.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(16, 72)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(60, 12)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "記録時刻"
        '
        'time記録時刻
        '
        Me.time記録時刻.Location = New System.Drawing.Point(100, 68)
        Me.time記録時刻.Name = "time記録時刻"
        Me.time記録時刻.Size = New System.Drawing.Size(64, 19)
        Me.time記録時刻.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(16, 100)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(60, 12)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "課金"
        '
        'cmb課金
        '
        Me.cmb課金.Location = New System.Drawing.Point(100, 96)
        Me.cmb課金.Name = "cmb課金"
        Me.cmb課金.Size = New System.Drawing.Size(300, 20)
        Me.cmb課金.TabIndex = 7
        Me.cmb課金.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(16, 128)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(60, 12)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "単価"
        '
        'num単価
        '
        Me.num単価.Location = New System.Drawing.Point(100, 124)
        Me.num単価.Name = "num単価"
        Me.num単価.Size = New System.Drawing.Size(100, 19)
        Me.num単価.TabIndex = 9
        Me.num単価.Maximum = New Decimal(New Integer() {9999999, 0, 0, 0})
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(220, 128)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(40, 12)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "個数"
        '
        'num個数
        '
        Me.num個数.Location = New System.Drawing.Point(270, 124)
        Me.num個数.Name = "num個数"
        Me.num個数.Size = New System.Drawing.Size(60, 19)
        Me.num個数.TabIndex = 11
        Me.num個数.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(16, 156)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(60, 12)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "コメント"
        '
        'txtコメント
        '
        Me.txtコメント.Location = New System.Drawing.Point(100, 152)
        Me.txtコメント.Name = "txtコメント"
        Me.txtコメント.Size = New System.Drawing.Size(300, 80)
        Me.txtコメント.TabIndex = 13
        Me.txtコメント.Multiline = True
        '
        'btn削除
        '
        Me.btn削除.Location = New System.Drawing.Point(16, 248)
        Me.btn削除.Name = "btn削除"
        Me.btn削除.Size = New System.Drawing.Size(75, 23)
        Me.btn削除.TabIndex = 14
        Me.btn削除.Text = "削除"
        '
        'OK_Button
        '
        Me.OK_Button.Location = New System.Drawing.Point(244, 248)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(75, 23)
        Me.OK_Button.TabIndex = 15
        Me.OK_Button.Text = "登録"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Location = New System.Drawing.Point(325, 248)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(75, 23)
        Me.Cancel_Button.TabIndex = 16
        Me.Cancel_Button.Text = "キャンセル"
        '
        'dケア記録_課金記録
        '
        Me.AcceptButton = Me.OK_Button
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(416, 287)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.btn削除)
        Me.Controls.Add(Me.txtコメント)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.num個数)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.num単価)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.cmb課金)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.time記録時刻)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.date対象年月日)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lbl利用者名)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dケア記録_課金記録"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "課金記録"
        CType(Me.num単価, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num個数, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lbl利用者名 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents date対象年月日 As TelmeVik.MyDate
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents time記録時刻 As TelmeVik.MyTime
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmb課金 As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents num単価 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents num個数 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtコメント As System.Windows.Forms.TextBox
    Friend WithEvents btn削除 As System.Windows.Forms.Button
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
End Class
