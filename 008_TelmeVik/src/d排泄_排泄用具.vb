''' <summary>
''' Chooses the excretion aids of a record from the master list (M_記録設定_選択項目, 項目名
''' 排泄記録_排泄用具, kept on the initial-settings screen). 排泄用具 carries the stored values in
''' and out; an aid no longer in the master stays listed so that it is not dropped unseen.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public Class d排泄_排泄用具
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Going in, this holds the stored values, and blanks are ignored. After OK it holds the ticked
    ''' values in list order. Cancel leaves it unchanged.
    ''' </summary>
    Public Shared 排泄用具() As String = New String() {}

    ''' <summary>
    ''' m値List(i) is the raw value behind list item i, while the list shows the decoded text. OK
    ''' maps the ticks back through this index, so both must always be added together.
    ''' </summary>
    Private m値List As New List(Of String)

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub d排泄_排泄用具_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim 選択済み As New List(Of String)
        If 排泄用具 IsNot Nothing Then
            For Each s As String In 排泄用具
                If "" <> s Then 選択済み.Add(s)
            Next
        End If
        ' Master rows come in descending 登録seq番号 order. Blank and repeated values are skipped so
        ' that each value is listed once, ticked if it was already selected.
        For Each rec As cデータ_記録設定_選択項目 In cデータ_基本.MakeリストOf基本データ(Of cデータ_記録設定_選択項目)("M_記録設定_選択項目", "[項目名] = '排泄記録_排泄用具'", "登録seq番号 DESC", "")
            If "" = rec.値 OrElse m値List.Contains(rec.値) Then Continue For
            m値List.Add(rec.値)
            Me.lst排泄用具.Items.Add(fc.s文字関係.DecodeChar(rec.値, True), 選択済み.Contains(rec.値))
        Next
        ' Selected values missing from the master are appended, ticked. For example, master {A, B}
        ' and stored {B, C} give A unticked, B ticked and C ticked, and an untouched OK returns
        ' {B, C}.
        For Each s As String In 選択済み
            If m値List.Contains(s) Then Continue For
            m値List.Add(s)
            Me.lst排泄用具.Items.Add(fc.s文字関係.DecodeChar(s, True), True)
        Next
    End Sub

    ''' <summary>
    ''' OK_Button has no DialogResult in the designer, so this handler sets it.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Dim 選択 As New List(Of String)
        For i As Integer = 0 To Me.lst排泄用具.Items.Count - 1
            If Me.lst排泄用具.GetItemChecked(i) Then 選択.Add(m値List(i))
        Next
        排泄用具 = 選択.ToArray()
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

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
        Me.lst排泄用具 = New System.Windows.Forms.CheckedListBox
        Me.OK_Button = New System.Windows.Forms.Button
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lst排泄用具
        '
        Me.lst排泄用具.CheckOnClick = True
        Me.lst排泄用具.FormattingEnabled = True
        Me.lst排泄用具.Location = New System.Drawing.Point(12, 12)
        Me.lst排泄用具.Name = "lst排泄用具"
        Me.lst排泄用具.Size = New System.Drawing.Size(260, 240)
        Me.lst排泄用具.TabIndex = 0
        '
        'OK_Button
        '
        Me.OK_Button.Location = New System.Drawing.Point(104, 262)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(80, 26)
        Me.OK_Button.TabIndex = 1
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(192, 262)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(80, 26)
        Me.Cancel_Button.TabIndex = 2
        Me.Cancel_Button.Text = "キャンセル"
        '
        'd排泄_排泄用具
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(284, 300)
        Me.Controls.Add(Me.lst排泄用具)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.Cancel_Button)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "d排泄_排泄用具"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "排泄用具の選択"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lst排泄用具 As System.Windows.Forms.CheckedListBox
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
End Class
