''' <summary>
''' Shows three buttons that switch between the schedule pages of the daily-work tab. Each button's
''' Clicking event is re-raised to listeners and also checked against the client's category list,
''' and either step may cancel it. The Click handlers re-raise the click and, unless 変更フラグ is set,
''' dispatch to page 0, 1 or 2. On load, the button for Run.PageNo is disabled and drawn as
''' selected.
''' </summary>
Public Class My日常業務_予定表_PageButton
#Region " ■■ プロパティ ■■ "
    ''' <summary>
    ''' When True, clicks are still reported through _MyButtonsClick, but no page dispatch happens.
    ''' </summary>
    Public 変更フラグ As Boolean
#End Region

#Region " ■■ コンストラクタ ■■ "
    '(フォーム起動時に最初に実行される)
    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

    End Sub
#End Region

#Region " ■■ コントロールイベント ■■ "

    Private Sub btn事業所予定表_MyClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn事業所予定表._MyClick
        RaiseEvent _MyButtonsClick(sender, e)
        If Me.変更フラグ = True Then Exit Sub

        ' The third argument is the page number, and it matches this button's index in the load
        ' list.
        Run.DispatchPage(en.タブボタン_番号.日常業務, en.タブシート_番号.日常業務_TOP_予定表, 0, False)
    End Sub
    Public Sub btn事業所予定表_MyClicking(ByVal sender As MyButton, ByRef isCancel As Boolean) Handles btn事業所予定表._MyClicking
        RaiseEvent _MyButtonsClicking(sender, isCancel)
    End Sub
    Private Sub btn職員行動予定表_MyClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn職員行動予定表._MyClick
        RaiseEvent _MyButtonsClick(sender, e)
        If Me.変更フラグ = True Then Exit Sub
        Run.DispatchPage(en.タブボタン_番号.日常業務, en.タブシート_番号.日常業務_TOP_予定表, 1, False)
    End Sub
    Private Sub btn職員行動予定表_MyClicking(ByVal sender As MyButton, ByRef isCancel As Boolean) Handles btn職員行動予定表._MyClicking
        RaiseEvent _MyButtonsClicking(sender, isCancel)
    End Sub
    Private Sub btn自己行動予定表_MyClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn自己行動予定表._MyClick
        RaiseEvent _MyButtonsClick(sender, e)
        If Me.変更フラグ = True Then Exit Sub
        Run.DispatchPage(en.タブボタン_番号.日常業務, en.タブシート_番号.日常業務_TOP_予定表, 2, False)
    End Sub
    Private Sub btn自己行動予定表_MyClicking(ByVal sender As MyButton, ByRef isCancel As Boolean) Handles btn自己行動予定表._MyClicking
        ' The comparison ignores case, so ADMIN is refused too; cancelling here also skips raising
        ' _MyButtonsClicking.
        If LCase("admin") = LCase(PropRes.LoginUserId) Then

            MsgBox("Admin以外のユーザでログインしている場合のみ" & vbCr & _
                   "「自己行動予定表」画面をご利用できます" & vbCr & vbCr & _
                   "※ ユーザの登録は、維持管理のログインユーザ設定画面で行います")

            isCancel = True

        Else
            RaiseEvent _MyButtonsClicking(sender, isCancel)

        End If

    End Sub
    
    Private Sub MyPageButton_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The order must match the page numbers passed to DispatchPage, since each index is
        ' compared with Run.PageNo.
        Dim Myボタンリスト() As MyButton = {btn事業所予定表, btn職員行動予定表, btn自己行動予定表}


        For i As Integer = 0 To Myボタンリスト.Length - 1

            If i = Run.PageNo Then
    
                With Myボタンリスト(i)
                    ' Copying the selected colours into the disabled ones makes the current page's
                    ' button look selected once it is disabled.
                    ._My無効_表面色 = ._My選択中_表面色
                    ._My無効_右下枠色 = ._My選択中_右下枠色
                    ._My無効_左上枠色 = ._My選択中_左上枠色
                    ._My無効_文字色 = ._My選択中_文字色
                    .Refresh()  '超重要
                End With

                Myボタンリスト(i).Enabled = False
            Else
                Myボタンリスト(i).Enabled = True
            End If
        Next

    End Sub

    Private Sub 画面遷移ボタン_MyClicking(ByVal sender As MyButton, ByRef isCancel As Boolean) _
    Handles btn自己行動予定表._MyClicking, btn職員行動予定表._MyClicking, btn事業所予定表._MyClicking
        ' isCancel is passed by reference, so a cancellation already set on this event skips the
        ' category-list check.
        If isCancel Then Exit Sub

        'カテゴリ別共通リストの処理
        Run.クライアントClass.Is他の画面へ移ろうとしているとき = True
        Run.クライアントClass.カテゴリ別共通リスト_Clicking(isCancel)
        Run.クライアントClass.Is他の画面へ移ろうとしているとき = False

    End Sub
#End Region

#Region " ■■ イベント ■■ "
    Public Event _MyButtonsClick(ByVal sender As Object, ByVal e As System.EventArgs)
    ''' <summary>
    ''' Listeners may set isCancel to True to stop the switch.
    ''' </summary>
    Public Event _MyButtonsClicking(ByVal sender As MyButton, ByRef isCancel As Boolean)

#End Region


End Class
