''' <summary>
''' Dialog for picking one of three modes: each mode button raises its own shared flag and then
''' closes with OK, while Cancel closes with every flag false. Since the flags are shared, the
''' caller reads them on the class after the dialog returns, and Load clears them so an earlier
''' choice never carries over.
''' </summary>
Public Class d業務切替_支援提供住居

    ''' <summary>
    ''' Not wired to any event here; the three mode-button handlers below call it once their flag is
    ''' set.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Public Shared Is支援モードへ As Boolean
    Public Shared Is提供モードへ As Boolean
    Public Shared Is高専賃モードへ As Boolean

    Private Sub Btn支援モード_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn支援モード._MyClick
        Is支援モードへ = True

        Me.OK_Button_Click(sender, e)

    End Sub

    Private Sub Btn提供モード_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn提供モード._MyClick
        Is提供モードへ = True

        Me.OK_Button_Click(sender, e)

    End Sub

    Private Sub Btn住居管理モード_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn住居管理モード._MyClick
        Is高専賃モードへ = True

        Me.OK_Button_Click(sender, e)
    End Sub

    Private Sub d業務切替_支援提供住居_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Is支援モードへ = False
        Is提供モードへ = False
        Is高専賃モードへ = False
    End Sub
End Class
