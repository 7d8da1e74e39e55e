''' <summary>
''' Death details of a terminal-care month (c吹き出し_月間_03_医療訪問看護 sets the d… fields,
''' shows the dialog and takes them back on OK). 場所 is "1" 自宅 to "4" 診療所 as the record
''' prints them, "5" その他 with its free text.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public Class dlg詳細_死亡の状況
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These fields are in and out. The caller sets them before showing the dialog, Load reads
    ''' them, and only OK overwrites them.
    ''' </summary>
    Public d死亡の状況_年月日 As Date
    Public d死亡の状況_時刻 As Date
    Public d死亡の状況_場所 As String
    Public d死亡の状況_場所_その他 As String

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents date死亡年月日 As MyDate
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents time死亡時刻 As MyTime
    Friend WithEvents grp場所 As System.Windows.Forms.GroupBox
    Friend WithEvents rdo場所1 As System.Windows.Forms.RadioButton
    Friend WithEvents rdo場所2 As System.Windows.Forms.RadioButton
    Friend WithEvents rdo場所3 As System.Windows.Forms.RadioButton
    Friend WithEvents rdo場所4 As System.Windows.Forms.RadioButton
    Friend WithEvents rdo場所5 As System.Windows.Forms.RadioButton
    Friend WithEvents txt場所_その他 As System.Windows.Forms.TextBox
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.date死亡年月日 = New MyDate
        Me.Label2 = New System.Windows.Forms.Label
        Me.time死亡時刻 = New MyTime
        Me.grp場所 = New System.Windows.Forms.GroupBox
        Me.rdo場所1 = New System.Windows.Forms.RadioButton
        Me.rdo場所2 = New System.Windows.Forms.RadioButton
        Me.rdo場所3 = New System.Windows.Forms.RadioButton
        Me.rdo場所4 = New System.Windows.Forms.RadioButton
        Me.rdo場所5 = New System.Windows.Forms.RadioButton
        Me.txt場所_その他 = New System.Windows.Forms.TextBox
        Me.OK_Button = New System.Windows.Forms.Button
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.grp場所.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(20, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(77, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "死亡年月日"
        '
        'date死亡年月日
        '
        Me.date死亡年月日.BackColor = System.Drawing.Color.White
        Me.date死亡年月日.Location = New System.Drawing.Point(104, 18)
        Me.date死亡年月日.Name = "date死亡年月日"
        Me.date死亡年月日.Size = New System.Drawing.Size(125, 19)
        Me.date死亡年月日.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(248, 22)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(29, 12)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "時刻"
        '
        'time死亡時刻
        '
        Me.time死亡時刻.Location = New System.Drawing.Point(284, 18)
        Me.time死亡時刻.Name = "time死亡時刻"
        Me.time死亡時刻.Size = New System.Drawing.Size(38, 19)
        Me.time死亡時刻.TabIndex = 3
        '
        'grp場所
        '
        Me.grp場所.Controls.Add(Me.rdo場所1)
        Me.grp場所.Controls.Add(Me.rdo場所2)
        Me.grp場所.Controls.Add(Me.rdo場所3)
        Me.grp場所.Controls.Add(Me.rdo場所4)
        Me.grp場所.Controls.Add(Me.rdo場所5)
        Me.grp場所.Controls.Add(Me.txt場所_その他)
        Me.grp場所.Location = New System.Drawing.Point(20, 50)
        Me.grp場所.Name = "grp場所"
        Me.grp場所.Size = New System.Drawing.Size(340, 96)
        Me.grp場所.TabIndex = 4
        Me.grp場所.TabStop = False
        Me.grp場所.Text = "死亡の場所"
        '
        'rdo場所1
        '
        Me.rdo場所1.AutoSize = True
        Me.rdo場所1.Location = New System.Drawing.Point(14, 20)
        Me.rdo場所1.Name = "rdo場所1"
        Me.rdo場所1.Size = New System.Drawing.Size(47, 16)
        Me.rdo場所1.TabIndex = 0
        Me.rdo場所1.Text = "自宅"
        '
        'rdo場所2
        '
        Me.rdo場所2.AutoSize = True
        Me.rdo場所2.Location = New System.Drawing.Point(90, 20)
        Me.rdo場所2.Name = "rdo場所2"
        Me.rdo場所2.Size = New System.Drawing.Size(47, 16)
        Me.rdo場所2.TabIndex = 1
        Me.rdo場所2.Text = "施設"
        '
        'rdo場所3
        '
        Me.rdo場所3.AutoSize = True
        Me.rdo場所3.Location = New System.Drawing.Point(166, 20)
        Me.rdo場所3.Name = "rdo場所3"
        Me.rdo場所3.Size = New System.Drawing.Size(47, 16)
        Me.rdo場所3.TabIndex = 2
        Me.rdo場所3.Text = "病院"
        '
        'rdo場所4
        '
        Me.rdo場所4.AutoSize = True
        Me.rdo場所4.Location = New System.Drawing.Point(242, 20)
        Me.rdo場所4.Name = "rdo場所4"
        Me.rdo場所4.Size = New System.Drawing.Size(59, 16)
        Me.rdo場所4.TabIndex = 3
        Me.rdo場所4.Text = "診療所"
        '
        'rdo場所5
        '
        Me.rdo場所5.AutoSize = True
        Me.rdo場所5.Location = New System.Drawing.Point(14, 56)
        Me.rdo場所5.Name = "rdo場所5"
        Me.rdo場所5.Size = New System.Drawing.Size(53, 16)
        Me.rdo場所5.TabIndex = 4
        Me.rdo場所5.Text = "その他"
        '
        'txt場所_その他
        '
        Me.txt場所_その他.Location = New System.Drawing.Point(90, 54)
        Me.txt場所_その他.MaxLength = 50
        Me.txt場所_その他.Name = "txt場所_その他"
        Me.txt場所_その他.Size = New System.Drawing.Size(230, 19)
        Me.txt場所_その他.TabIndex = 5
        '
        'OK_Button
        '
        Me.OK_Button.Location = New System.Drawing.Point(184, 160)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(85, 23)
        Me.OK_Button.TabIndex = 5
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(275, 160)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(85, 23)
        Me.Cancel_Button.TabIndex = 6
        Me.Cancel_Button.Text = "キャンセル"
        '
        'dlg詳細_死亡の状況
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(380, 198)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.date死亡年月日)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.time死亡時刻)
        Me.Controls.Add(Me.grp場所)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.Cancel_Button)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlg詳細_死亡の状況"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "死亡の状況"
        Me.grp場所.ResumeLayout(False)
        Me.grp場所.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    ''' <summary>
    ''' Builds a new array on each access; index i holds rdo場所(i+1).
    ''' </summary>
    Private ReadOnly Property 場所ボタン As RadioButton()
        Get
            Return New RadioButton() {rdo場所1, rdo場所2, rdo場所3, rdo場所4, rdo場所5}
        End Get
    End Property

    Private Sub dlg詳細_死亡の状況_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        date死亡年月日._My日付 = d死亡の状況_年月日
        ' A null time leaves the time box empty.
        If Not mAdo.isNullDate(d死亡の状況_時刻) Then time死亡時刻.Text = fc.d日付関係.時間HM(d死亡の状況_時刻, False)
        Dim n As Integer = fc.ToInt(d死亡の状況_場所, False)
        ' A value outside 1 to 5, such as "" or "9", leaves every place button unchecked.
        If 1 <= n AndAlso n <= 5 Then 場所ボタン(n - 1).Checked = True
        txt場所_その他.Text = d死亡の状況_場所_その他
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        d死亡の状況_年月日 = date死亡年月日._My日付
        ' An empty box gives Nothing; CDate throws on text it cannot convert.
        d死亡の状況_時刻 = If(time死亡時刻.Text = "", Nothing, CDate(time死亡時刻.Text))
        ' With no button checked, the place stays "". For example, with rdo場所3 checked it becomes
        ' "3".
        d死亡の状況_場所 = ""
        For i As Integer = 0 To 4
            If 場所ボタン(i).Checked Then d死亡の状況_場所 = CStr(i + 1)
        Next
        ' The free text is kept only when その他 is chosen, so stale text is dropped.
        d死亡の状況_場所_その他 = If(rdo場所5.Checked, txt場所_その他.Text, "")
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
End Class
