' A dialog whose OK button closes it with DialogResult.OK and whose link opens the product page.
Imports System
Public Class dフリー版Honey_直前警告と終了のお知らせ
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' This handler has no Handles clause, so it runs only if it is attached to an event somewhere
    ''' else.
    ''' </summary>
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub d一括購入_1_直前警告_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        fc.aシステム関係.URLまたはMailで開く("http://www.product-site.example/honey/index.html")

    End Sub

End Class
