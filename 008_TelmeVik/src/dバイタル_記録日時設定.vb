''' <summary>
''' A dialog for editing the shared 記録日時 value. Load splits it into the date and time controls. Each
''' edit re-checks whether OK may be enabled, and OK joins both parts back into 記録日時. Callers read
''' 記録日時 after the dialog returns OK.
''' </summary>
Public Class dバイタル_記録日時設定
    Public Shared 記録日時 As Date

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        記録日時 = CDate(fc.d日付関係.西暦YMD(MyDate1._My日付) & " " & MyTime1.Text)
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub dバイタル_記録日時設定_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        MyDate1._My日付 = CDate(fc.d日付関係.西暦YMD(記録日時))
        MyTime1.Text = fc.d日付関係.時間HM(記録日時, False)
        AddHandler MyTime1._MyChange, AddressOf myTextChange
        AddHandler MyDate1.TextBox1.TextChanged, AddressOf myTextChange
        ' This runs once so the OK button reflects the initial values before any edit.
        myTextChange(Nothing, Nothing)
    End Sub

    Private Sub myTextChange(ByVal sender As Object, ByVal e As EventArgs)
        ' Both parts must parse as dates and must not be null dates according to mAdo.isNullDate.
        If IsDate(MyDate1.TextBox1.Text) AndAlso Not mAdo.isNullDate(MyDate1.TextBox1.Text) AndAlso _
            IsDate(MyTime1.Text) AndAlso Not mAdo.isNullDate(CDate(MyTime1.Text)) Then
            OK_Button.Enabled = True
        Else
            OK_Button.Enabled = False
        End If
    End Sub
End Class
