''' <summary>
''' Provides the two page buttons (提供 and 居住) for the non-insurance service page of the registration
''' tab. A click first raises _MyButtonsClick to the host and then, unless 変更フラグ is set, switches
''' the page through Run.DispatchPage. A pending click is also passed on to the client class, which
''' can cancel it. On load, the button for the page already shown is disabled.
''' </summary>
Public Class My登録情報_保険外サービスPageButton

    ''' <summary>
    ''' クラス中の変数。利用者照会の時にクリックしても、利用者情報を消さないためのクラス変数
    ''' </summary>
    ''' <remarks></remarks>
    Public 変更フラグ As Boolean

#Region "ページレベルのイベント実装 *****************************************************************"

    '外部に公開するイベント
    Public Event _MyButtonsClick(ByVal sender As Object, ByVal e As System.EventArgs)
    Public Event _MyButtonsClicking(ByVal sender As MyButton, ByRef isCancel As Boolean)

    Private Sub btn提供モード_MyClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn提供モード._MyClick

        RaiseEvent _MyButtonsClick(sender, e)
        ' Listeners get the click before anything else; the page is switched only while 変更フラグ is
        ' False, so a host that sets it to True keeps the current screen.
        If 変更フラグ = False Then
            '一覧ボタンが押されたとき
            'PAGEを変更する(ページボタン)
            Run.DispatchPage(en.タブボタン_番号.各種登録情報, en.タブシート_番号.各種登録情報_保険外サービス, en.上位ページ.提供, False)
        End If
    End Sub

    Public Sub btn提供モード_MyClicking(ByVal sender As MyButton, ByRef isCancel As Boolean) Handles btn提供モード._MyClicking
        RaiseEvent _MyButtonsClicking(sender, isCancel)
    End Sub

    Private Sub btn居住モード_MyClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn居住モード._MyClick
        RaiseEvent _MyButtonsClick(sender, e)
        If 変更フラグ = False Then
            '一覧ボタンが押されたとき
            'PAGEを変更する(ページボタン)
            Run.DispatchPage(en.タブボタン_番号.各種登録情報, en.タブシート_番号.各種登録情報_保険外サービス, en.上位ページ.居住, False)
        End If
    End Sub

    Private Sub btn居住モード_MyClicking(ByVal sender As MyButton, ByRef isCancel As Boolean) Handles btn居住モード._MyClicking
        RaiseEvent _MyButtonsClicking(sender, isCancel)
    End Sub

    Private Sub MyPageButton_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim ButtonArray As MyButton() = {btn提供モード, btn居住モード} '小分類のページボタンを書く
        ' In 居宅支援 or サービス提供 mode, the 居住 button label is replaced with the name from xConst.
        If fc.Is居宅支援モード OrElse fc.Isサービス提供モード Then
            btn居住モード._My文字列 = xConst.Get居住サービス_名称()
        End If

        ' The array order must match Run.PageNo numbering: 0 is 提供 and 1 is 居住, so PageNo 1
        ' disables 居住 and enables 提供; any other PageNo leaves both buttons enabled.
        For i As Integer = 0 To (ButtonArray.Length - 1) '表示されているページにて、現在のページを判断
            If i = Run.PageNo Then
                ButtonArray(i).Enabled = False '該当ページなら、""ボタンは押せなくする。
            Else
                ButtonArray(i).Enabled = True '該当ページでないなら、""ボタンは押せるようにする。
            End If
        Next

    End Sub

    ''' <summary>
    ''' MyButtonの_MyClickingイベント処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="isCancel"></param>
    ''' <remarks></remarks>
    Private Sub 画面遷移ボタン_MyClicking(ByVal sender As MyButton, ByRef isCancel As Boolean) Handles btn提供モード._MyClicking, btn居住モード._MyClicking
        ' The flag is raised only around the call, so カテゴリ別共通リスト_Clicking can tell that a screen
        ' change is pending; isCancel goes ByRef so that call can stop the transition.
        Run.クライアントClass.Is他の画面へ移ろうとしているとき = True
        Run.クライアントClass.カテゴリ別共通リスト_Clicking(isCancel)
        Run.クライアントClass.Is他の画面へ移ろうとしているとき = False
    End Sub

#End Region

End Class
