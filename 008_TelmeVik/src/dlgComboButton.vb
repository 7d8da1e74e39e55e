''' <summary>
''' A modal dialog for entering one value: the caller presets Value, 単位, 桁数 and the two flags, Load
''' copies them into the text box and label, and OK validates the text before writing it back to
''' Value and closing with OK. Cancel closes without touching Value.
''' </summary>
Public Class dlgComboButton
    Public Is全部数値 As Boolean = True
    Public Is小数点許可 As Boolean = False
    Public 桁数 As Integer = 7

    Public Value As String
    Public 単位 As String

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        If Is全部数値 Then
            If Not fc.s文字関係.Is全部数字(Trim(txt入力値.Text)) Then
                MsgBox("数字以外の文字が含まれています")
                Exit Sub
            End If
        End If

        ' No point gives one part, "12.5" gives two, and "1.2.3" gives three, which is rejected
        ' below.
        Dim 小数入力値() As String = Split(txt入力値.Text, ".")
        Select Case 小数入力値.Length
            Case 1
                Value = txt入力値.Text
            Case Else
                If Is小数点許可 = False Then
                    MsgBox("小数点は入力できません")
                    Exit Sub
                End If
                If 小数入力値.Length = 2 Then
                    ' ".5" leaves an empty integer part, so Value becomes "0.5".
                    If "" = 小数入力値(0) Then 小数入力値(0) = "0"
                    Value = 小数入力値(0) & "." & 小数入力値(1)
                Else
                    MsgBox("小数点が不正です")
                    Exit Sub
                End If
        End Select
        Value = Trim(Value)
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub dlgComboButton_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txt入力値.Text = Value
        txt入力値.MaxLength = 桁数
        txt入力値.Size = New Size(67, 19)
        lbl単位.Text = 単位
        ' Selecting after Shown makes typing replace the preset value once the form is visible.
        AddHandler Me.Shown, AddressOf dlgComboButton_Shown
    End Sub
    Private Sub dlgComboButton_Shown(ByVal sender As Object, ByVal e As System.EventArgs)
        txt入力値.Focus()
        txt入力値.SelectAll()
    End Sub

End Class
