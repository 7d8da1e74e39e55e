' Dialog with a close button that, when it loads, centres itself over the form that owns it.
Imports System.Windows.Forms

Public Class dlgアップロード進行状況
    Private Sub btn閉じる_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn閉じる.Click
        Me.Close()
    End Sub

    Private Sub dlgアップロード進行状況_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Needs Owner to be set before showing; for example, owner X 100, width 800, dialog width
        ' 300 gives X = 100 + 500 \ 2 = 350.
        Me.Location = New System.Drawing.Point(Owner.Location.X + (Owner.Width - Me.Width) \ 2, _
                                                Owner.Location.Y + (Owner.Height - Me.Height) \ 2)
    End Sub

End Class
