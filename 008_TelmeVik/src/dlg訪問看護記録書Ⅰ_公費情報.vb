''' <summary>
''' Entry of one public-funding line of the nursing record I (c提供サービス計画書_訪問看護記録書Ⅰ
''' adds or edits its 公費 list from these fields after OK). m_SetData fills the fields for an edit.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public Class dlg訪問看護記録書Ⅰ_公費情報
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' InitializeComponent builds these in a loop: label i is paired with input i, and each sits
    ''' one 28-pixel row below the one before.
    ''' </summary>
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txt公費_法別番号 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txt公費_名称 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txt公費_公費負担者番号 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txt公費_公費受給者番号 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txt公費_給付率 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    ''' <summary>
    ''' Both period fields are MyDate controls, and m_SetData writes them through _My日付.
    ''' </summary>
    Friend WithEvents Date公費_期間_開始 As MyDate
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Date公費_期間_終了 As MyDate
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.txt公費_法別番号 = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txt公費_名称 = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txt公費_公費負担者番号 = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txt公費_公費受給者番号 = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txt公費_給付率 = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Date公費_期間_開始 = New MyDate
        Me.Label7 = New System.Windows.Forms.Label
        Me.Date公費_期間_終了 = New MyDate
        Me.OK_Button = New System.Windows.Forms.Button
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.SuspendLayout()
        Dim labels As System.Windows.Forms.Label() = {Me.Label1, Me.Label2, Me.Label3, Me.Label4, Me.Label5, Me.Label6, Me.Label7}
        Dim texts As String() = {"法別番号", "公費名称", "公費負担者番号", "公費受給者番号", "給付率(%)", "期間 開始", "期間 終了"}
        Dim fields As System.Windows.Forms.Control() = {Me.txt公費_法別番号, Me.txt公費_名称, Me.txt公費_公費負担者番号, Me.txt公費_公費受給者番号, Me.txt公費_給付率, Me.Date公費_期間_開始, Me.Date公費_期間_終了}
        Dim names As String() = {"txt公費_法別番号", "txt公費_名称", "txt公費_公費負担者番号", "txt公費_公費受給者番号", "txt公費_給付率", "Date公費_期間_開始", "Date公費_期間_終了"}
        Dim widths As Integer() = {40, 220, 100, 100, 40, 125, 125}
        For i As Integer = 0 To 6
            labels(i).AutoSize = True
            labels(i).Location = New System.Drawing.Point(20, 22 + i * 28)
            labels(i).Name = "Label" & (i + 1)
            labels(i).TabIndex = i * 2
            labels(i).Text = texts(i)
            fields(i).Location = New System.Drawing.Point(130, 18 + i * 28)
            fields(i).Name = names(i)
            fields(i).Size = New System.Drawing.Size(widths(i), 19)
            fields(i).TabIndex = i * 2 + 1
            Me.Controls.Add(labels(i))
            Me.Controls.Add(fields(i))
        Next
        Me.txt公費_法別番号.MaxLength = 2
        Me.txt公費_公費負担者番号.MaxLength = 8
        Me.txt公費_公費受給者番号.MaxLength = 7
        Me.txt公費_給付率.MaxLength = 3
        '
        'OK_Button
        '
        Me.OK_Button.Location = New System.Drawing.Point(184, 222)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(85, 23)
        Me.OK_Button.TabIndex = 14
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Location = New System.Drawing.Point(275, 222)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(85, 23)
        Me.Cancel_Button.TabIndex = 15
        Me.Cancel_Button.Text = "キャンセル"
        '
        'dlg訪問看護記録書Ⅰ_公費情報
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(380, 260)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.Cancel_Button)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlg訪問看護記録書Ⅰ_公費情報"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "公費情報"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    ''' <summary>Wires OK and Cancel; the caller calls it once before ShowDialog.</summary>
    Public Sub AddHandler_Sub()
        AddHandler OK_Button.Click, AddressOf OK_Button_Click
        AddHandler Cancel_Button.Click, AddressOf Cancel_Button_Click
    End Sub

    ''' <summary>Fills the fields with the line being edited.</summary>
    Public Sub m_SetData(ByVal i法別番号 As String, ByVal i名称 As String, ByVal i負担者番号 As String, ByVal i受給者番号 As String, ByVal i給付率 As String, ByVal i期間_開始 As Date, ByVal i期間_終了 As Date)
        ' MaxLength only limits typing, so values longer than the 2, 8, 7 or 3 character limits
        ' set here are still shown in full.
        txt公費_法別番号.Text = i法別番号
        txt公費_名称.Text = i名称
        txt公費_公費負担者番号.Text = i負担者番号
        txt公費_公費受給者番号.Text = i受給者番号
        txt公費_給付率.Text = i給付率
        Date公費_期間_開始._My日付 = i期間_開始
        Date公費_期間_終了._My日付 = i期間_終了
    End Sub

    Private Sub OK_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' No field is checked before OK is returned; the caller reads the controls as they stand.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Cancel leaves the fields as typed, and only the DialogResult tells the caller to ignore
        ' them.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
