''' <summary>
''' The pop-ups of one service day on the monthly schedule: besides the common parts, the office
''' name, the calendar of the chosen days, the message line and the unit total.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class f吹き出し_月間_共通
    Inherits f吹き出し_共通

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lbl事業所名称 = New System.Windows.Forms.Label
        Me.dateカレンダー = New TelmeVik.MyCalendar
        Me.lblMsg = New System.Windows.Forms.Label
        Me.lbl単位数 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'lbl事業所名称
        '
        Me.lbl事業所名称.BackColor = System.Drawing.Color.Gainsboro
        Me.lbl事業所名称.Location = New System.Drawing.Point(8, 28)
        Me.lbl事業所名称.Name = "lbl事業所名称"
        Me.lbl事業所名称.Size = New System.Drawing.Size(480, 14)
        Me.lbl事業所名称.Text = "事業所一覧からお選び下さい"
        '
        'dateカレンダー
        '
        Me.dateカレンダー.Location = New System.Drawing.Point(5, 47)
        Me.dateカレンダー.Name = "dateカレンダー"
        Me.dateカレンダー.Size = New System.Drawing.Size(150, 150)
        '
        'lblMsg
        '
        Me.lblMsg.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblMsg.BackColor = System.Drawing.Color.Gainsboro
        Me.lblMsg.Location = New System.Drawing.Point(6, 300)
        Me.lblMsg.Name = "lblMsg"
        Me.lblMsg.Size = New System.Drawing.Size(240, 14)
        Me.lblMsg.Text = "カレンダーから対象日を指定してください。"
        '
        'lbl単位数
        '
        Me.lbl単位数.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lbl単位数.BackColor = System.Drawing.Color.Gainsboro
        Me.lbl単位数.Location = New System.Drawing.Point(6, 317)
        Me.lbl単位数.Name = "lbl単位数"
        Me.lbl単位数.Size = New System.Drawing.Size(240, 14)
        '
        'f吹き出し_月間_共通
        '
        Me.Controls.Add(Me.lbl事業所名称)
        Me.Controls.Add(Me.dateカレンダー)
        Me.Controls.Add(Me.lblMsg)
        Me.Controls.Add(Me.lbl単位数)
        Me.base背景.SendToBack()
        Me.Name = "f吹き出し_月間_共通"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
    Friend WithEvents lbl事業所名称 As System.Windows.Forms.Label
    Friend WithEvents dateカレンダー As TelmeVik.MyCalendar
    Friend WithEvents lblMsg As System.Windows.Forms.Label
    Friend WithEvents lbl単位数 As System.Windows.Forms.Label
End Class
