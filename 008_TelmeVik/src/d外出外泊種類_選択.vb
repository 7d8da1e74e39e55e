''' <summary>
''' Offers four buttons. Clicking one stores its text, with full-width spaces removed, in 選択内容 and
''' closes the dialog with OK, while Cancel closes it with Cancel. At load, the buttons take their
''' face colours from d外出外泊.
''' </summary>
Public Class d外出外泊種類_選択

    ''' <summary>
    ''' Stays empty when the dialog is cancelled. Callers should check DialogResult before reading
    ''' it.
    ''' </summary>
    Public 選択内容 As String = ""

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub MyButton_MyClick(ByVal sender As Object, ByVal e As EventArgs) Handles btn一覧設定._MyClick, btn利用者別設定._MyClick, MyButton1._MyClick, MyButton2._MyClick
        Dim mb As MyButton = CType(sender, MyButton)
        Dim str外出種類 As String = mb._My文字列
        選択内容 = Replace(str外出種類, "　", "")
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub d外出外泊種類_選択_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Colours from d外出外泊 replace the designer values at load; each Refresh repaints the button
        ' with them.
        btn一覧設定._My通常_表面色 = d外出外泊.Color外出_表面色
        btn一覧設定.Refresh()
        btn利用者別設定._My通常_表面色 = d外出外泊.Color外泊_表面色
        btn利用者別設定.Refresh()

        MyButton2._My通常_表面色 = d外出外泊.Color受診_表面色
        MyButton2.Refresh()
        MyButton1._My通常_表面色 = d外出外泊.Color面会_表面色
        MyButton1.Refresh()

    End Sub
End Class
