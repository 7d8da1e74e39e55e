''' <summary>
''' Picks the stage (第一～第三段階) of a reduction certificate for 特定入所者介護サービス費 and gives the
''' daily cost limits of that stage: food, conventional private room (個室), multi-bed room, unit
''' private and unit semi-private room. The 特養 edition has the lower private-room limits of
''' welfare facilities. 食費 given before ShowDialog preselects its stage (300 or less: 1, 390: 2,
''' 650: 3). 第n段階 stays 0 when "該当なし" is chosen.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public Class dlg特定入所者減額認定
    Inherits System.Windows.Forms.Form

    Public 食費 As Integer
    Public 個室 As Integer
    Public 多床室 As Integer
    Public ユニット型個室 As Integer
    Public ユニット型準個室 As Integer
    ''' <summary>
    ''' Reset to 0 at each OK and set to 1, 2 or 3 only for a chosen stage. Cancel leaves it as it
    ''' was.
    ''' </summary>
    Public 第n段階 As Integer

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub dlg特定入所者減額認定_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Zero or a negative 食費 fails the first test and falls to 該当なし. 390 and 650 must match
        ' exactly, so 400 also gives 該当なし.
        If 0 < 食費 AndAlso 食費 <= 300 Then
            Me.rb第一段階.Checked = True
        ElseIf 390 = 食費 Then
            Me.rb第二段階.Checked = True
        ElseIf 650 = 食費 Then
            Me.rb第三段階.Checked = True
        Else
            Me.rb該当なし.Checked = True
        End If
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        第n段階 = 0
        ' Each branch writes 食費 as 300, 390 or 650, so reopening with that value selects the same
        ' stage again. For example, the 特養 edition at stage 2 gives 個室 420, otherwise 490. With
        ' 該当なし, all five amounts keep their earlier values.
        If Me.rb第一段階.Checked Then
            第n段階 = 1 : 食費 = 300 : 個室 = If(fc.Is特養版, 320, 490) : 多床室 = 0 : ユニット型個室 = 820 : ユニット型準個室 = 490
        ElseIf Me.rb第二段階.Checked Then
            第n段階 = 2 : 食費 = 390 : 個室 = If(fc.Is特養版, 420, 490) : 多床室 = 320 : ユニット型個室 = 820 : ユニット型準個室 = 490
        ElseIf Me.rb第三段階.Checked Then
            第n段階 = 3 : 食費 = 650 : 個室 = If(fc.Is特養版, 820, 1310) : 多床室 = 320 : ユニット型個室 = 1640 : ユニット型準個室 = 1310
        End If
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        ' Cancel_Button also has DialogResult Cancel and is the form's CancelButton, so Esc closes
        ' the same way.
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' InitializeComponent does not assign components, so this test is what keeps Dispose
            ' from calling it on Nothing.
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.rb第一段階 = New System.Windows.Forms.RadioButton
        Me.rb第二段階 = New System.Windows.Forms.RadioButton
        Me.rb第三段階 = New System.Windows.Forms.RadioButton
        Me.rb該当なし = New System.Windows.Forms.RadioButton
        Me.OK_Button = New System.Windows.Forms.Button
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rb第一段階)
        Me.GroupBox1.Controls.Add(Me.rb第二段階)
        Me.GroupBox1.Controls.Add(Me.rb第三段階)
        Me.GroupBox1.Controls.Add(Me.rb該当なし)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(260, 126)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "負担限度額認定の段階"
        '
        'rb第一段階
        '
        Me.rb第一段階.AutoSize = True
        Me.rb第一段階.Location = New System.Drawing.Point(20, 22)
        Me.rb第一段階.Name = "rb第一段階"
        Me.rb第一段階.TabIndex = 0
        Me.rb第一段階.Text = "第一段階"
        '
        'rb第二段階
        '
        Me.rb第二段階.AutoSize = True
        Me.rb第二段階.Location = New System.Drawing.Point(20, 46)
        Me.rb第二段階.Name = "rb第二段階"
        Me.rb第二段階.TabIndex = 1
        Me.rb第二段階.Text = "第二段階"
        '
        'rb第三段階
        '
        Me.rb第三段階.AutoSize = True
        Me.rb第三段階.Location = New System.Drawing.Point(20, 70)
        Me.rb第三段階.Name = "rb第三段階"
        Me.rb第三段階.TabIndex = 2
        Me.rb第三段階.Text = "第三段階"
        '
        'rb該当なし
        '
        Me.rb該当なし.AutoSize = True
        Me.rb該当なし.Location = New System.Drawing.Point(20, 94)
        Me.rb該当なし.Name = "rb該当なし"
        Me.rb該当なし.TabIndex = 3
        Me.rb該当なし.Text = "該当なし（金額を変えない）"
        '
        'OK_Button
        '
        Me.OK_Button.Location = New System.Drawing.Point(92, 148)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(86, 26)
        Me.OK_Button.TabIndex = 1
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(186, 148)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(86, 26)
        Me.Cancel_Button.TabIndex = 2
        Me.Cancel_Button.Text = "キャンセル"
        '
        'dlg特定入所者減額認定
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(284, 186)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.Cancel_Button)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlg特定入所者減額認定"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "特定入所者 減額認定"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rb第一段階 As System.Windows.Forms.RadioButton
    Friend WithEvents rb第二段階 As System.Windows.Forms.RadioButton
    Friend WithEvents rb第三段階 As System.Windows.Forms.RadioButton
    Friend WithEvents rb該当なし As System.Windows.Forms.RadioButton
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
End Class
