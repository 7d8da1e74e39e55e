''' <summary>
''' Switches between the six care-plan pages from a strip of buttons, where each button's TabIndex
''' is its page number and PageNo is the page on show. On load, the current page's button is
''' disabled and the others are enabled with a white, black-text disabled look. A click runs in two
''' stages: first the clicking stage re-raises _MyButtonsClicking and lets
''' クライアントClass.カテゴリ別共通リスト_Clicking cancel the move, then the click stage re-raises _MyButtonsClick
''' and calls DispatchPage with the pressed button's TabIndex.
''' </summary>
Public Class My居宅_計画書PageButton

    Public 変更フラグ As Boolean

    Public Event _MyButtonsClick(ByVal sender As Object, ByVal e As System.EventArgs)
    Public Event _MyButtonsClicking(ByVal sender As MyButton, ByRef isCancel As Boolean)

    '' <summary>
    '' 計画書1を作成してないときのイベント
    '' </summary>
    Public Sub 計画書1未作成時(ByVal isEnabled As Boolean)
        ' Only these four buttons are affected; 計画書1 and 週間計画表 stay usable. With isEnabled False
        ' all four are disabled; with True each is enabled unless it is the current page's button.
        btn計画書2.Enabled = isEnabled AndAlso btn計画書2.TabIndex <> PageNo
        btn担当者会議.Enabled = isEnabled AndAlso btn担当者会議.TabIndex <> PageNo
        btn照会内容.Enabled = isEnabled AndAlso btn照会内容.TabIndex <> PageNo
        btnモニタリング.Enabled = isEnabled AndAlso btnモニタリング.TabIndex <> PageNo
    End Sub

    Private Sub My居宅_計画書PageButton_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        Dim myButtons As New List(Of MyButton)
        Dim btn As MyButton

        myButtons.Add(btn計画書1)
        myButtons.Add(btn計画書2)
        myButtons.Add(btn週間計画表)
        myButtons.Add(btn担当者会議)
        myButtons.Add(btn照会内容)
        myButtons.Add(btnモニタリング)

        For Each btn In myButtons
            With btn
                ' TabIndex is used as the page number, so disabling here stops a button from
                ' re-opening the page already shown.
                If .TabIndex = PageNo Then
                    .Enabled = False
                Else
                    ' Buttons disabled later, for example by 計画書1未作成時, keep a white face, black
                    ' text and their normal borders.
                    ._My無効_表面色 = Color.White
                    ._My無効_文字色 = Color.Black
                    ._My無効_左上枠色 = ._My通常_左上枠色
                    ._My無効_右下枠色 = ._My通常_右下枠色
                    .Enabled = True
                End If
            End With
        Next btn
    End Sub

    Private Sub 画面遷移ボタン_MyClicking(ByVal sender As MyButton, ByRef isCancel As Boolean) Handles btn計画書1._MyClicking, btn計画書2._MyClicking, _
    btn週間計画表._MyClicking, btn担当者会議._MyClicking, btn照会内容._MyClicking, _
    btnモニタリング._MyClicking

        ' isCancel is passed ByRef, so a handler of _MyButtonsClicking can set it, and that value
        ' then goes on to カテゴリ別共通リスト_Clicking.
        RaiseEvent _MyButtonsClicking(sender, isCancel)

        クライアントClass.Is他の画面へ移ろうとしているとき = True

        クライアントClass.カテゴリ別共通リスト_Clicking(isCancel)

        クライアントClass.Is他の画面へ移ろうとしているとき = False
    End Sub

    Private Sub 画面遷移ボタン_MyClick(ByVal sender As Object, _
        ByVal e As System.EventArgs) _
        Handles btn計画書1._MyClick, btn計画書2._MyClick, _
            btn週間計画表._MyClick, btn担当者会議._MyClick, btn照会内容._MyClick, _
            btnモニタリング._MyClick

        RaiseEvent _MyButtonsClick(sender, e)

        ' The target page is the sender's TabIndex, so each button's TabIndex must match its page
        ' number.
        DispatchPage(en.タブボタン_番号.居宅サービス計画, _
            en.タブシート_番号.居宅サービス計画書_居宅計画書, CType(sender, MyButton).TabIndex, _
                            False)
    End Sub
End Class
