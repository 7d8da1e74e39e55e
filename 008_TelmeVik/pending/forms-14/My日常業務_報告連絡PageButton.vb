''' <summary>
''' Page bar of the 報告連絡管理 sheet: page 0 reports and contacts, page 1 complaint handling.
''' The current page's button is shown selected and disabled.
''' </summary>
Public Class My日常業務_報告連絡PageButton
    Inherits System.Windows.Forms.UserControl

    Public Event _MyButtonsClick(ByVal sender As Object, ByVal e As System.EventArgs)
    Public Event _MyButtonsClicking(ByVal sender As MyButton, ByRef isCancel As Boolean)

    Friend WithEvents btn報告連絡 As TelmeVik.MyButton
    Friend WithEvents btn苦情処理 As TelmeVik.MyButton

    Public Sub New()
        btn報告連絡 = NewButton("報告・連絡", 8)
        btn苦情処理 = NewButton("苦情処理", 138)
        Me.BackColor = System.Drawing.Color.FromArgb(235, 235, 235)
        Me.Size = New System.Drawing.Size(270, 24)
        Me.Controls.Add(btn報告連絡)
        Me.Controls.Add(btn苦情処理)
    End Sub

    Private Shared Function NewButton(ByVal text As String, ByVal x As Integer) As MyButton
        Dim b As New MyButton
        b._Myボタンタイプ = en.ButtonType.選択固定_ボタン動作
        b._My文字列 = text
        b._My文字列フォント = New System.Drawing.Font("MS UI Gothic", 9.0!)
        b._My文字表示位置 = en.文字列表示位置.センター
        b._My選択中_文字色 = System.Drawing.Color.White
        b._My選択中_表面色 = System.Drawing.Color.FromArgb(192, 192, 192)
        b.Location = New System.Drawing.Point(x, 3)
        b.Size = New System.Drawing.Size(124, 18)
        Return b
    End Function

    Private Sub btn_MyClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn報告連絡._MyClick, btn苦情処理._MyClick
        RaiseEvent _MyButtonsClick(sender, e)
        Run.DispatchPage(en.タブボタン_番号.日常業務, en.タブシート_番号.日常業務_報告や連絡管理, If(sender Is btn苦情処理, 1, 0), False)
    End Sub

    Private Sub btn_MyClicking(ByVal sender As MyButton, ByRef isCancel As Boolean) Handles btn報告連絡._MyClicking, btn苦情処理._MyClicking
        RaiseEvent _MyButtonsClicking(sender, isCancel)
    End Sub

    Private Sub MyPageButton_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Myボタンリスト() As MyButton = {btn報告連絡, btn苦情処理}
        For i As Integer = 0 To Myボタンリスト.Length - 1
            With Myボタンリスト(i)
                If i = Run.PageNo Then
                    ._My無効_表面色 = ._My選択中_表面色
                    ._My無効_文字色 = ._My選択中_文字色
                    .Refresh()
                End If
                .Enabled = (i <> Run.PageNo)
            End With
        Next
    End Sub
End Class
