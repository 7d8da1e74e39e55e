''' <summary>
''' Asks which payment method the invoice list is printed for. The caller fills
''' 支払方法データ_リスト (key "" = every method separately, a tab-prefixed key = the old single
''' print) and reads 選択後_支払方法 after OK.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public Class d利用者請求書一覧印刷
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The caller fills this before showing the dialog. Nothing or an empty list leaves the combo
    ''' empty.
    ''' </summary>
    Public Shared 支払方法データ_リスト As List(Of cComboData)
    ''' <summary>
    ''' Load resets this to "" on every show, so a cancelled dialog leaves "" rather than the
    ''' previous choice.
    ''' </summary>
    Public Shared 選択後_支払方法 As String = ""

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmb支払方法 As System.Windows.Forms.ComboBox
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmb支払方法 = New System.Windows.Forms.ComboBox
        Me.OK_Button = New System.Windows.Forms.Button
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(20, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(197, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "印刷する「お支払い方法」を選んでください"
        '
        'cmb支払方法
        '
        Me.cmb支払方法.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb支払方法.Location = New System.Drawing.Point(22, 42)
        Me.cmb支払方法.Name = "cmb支払方法"
        Me.cmb支払方法.Size = New System.Drawing.Size(320, 20)
        Me.cmb支払方法.TabIndex = 1
        '
        'OK_Button
        '
        Me.OK_Button.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OK_Button.Location = New System.Drawing.Point(166, 80)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(85, 23)
        Me.OK_Button.TabIndex = 2
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(257, 80)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(85, 23)
        Me.Cancel_Button.TabIndex = 3
        Me.Cancel_Button.Text = "キャンセル"
        '
        'd利用者請求書一覧印刷
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(364, 118)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmb支払方法)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.Cancel_Button)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "d利用者請求書一覧印刷"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "利用者請求一覧表の印刷"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Private Sub d利用者請求書一覧印刷_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        選択後_支払方法 = ""
        cmb支払方法.Items.Clear()
        If 支払方法データ_リスト IsNot Nothing Then
            For Each item As cComboData In 支払方法データ_リスト
                cmb支払方法.Items.Add(item)
            Next
        End If
        ' The first entry is preselected, so OK without touching the combo returns it.
        If cmb支払方法.Items.Count > 0 Then cmb支払方法.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' The form closes after this handler through OK_Button's DialogResult, so the value is stored
    ''' before the caller sees OK.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        選択後_支払方法 = cComboData._pValue(cmb支払方法)
    End Sub
End Class
