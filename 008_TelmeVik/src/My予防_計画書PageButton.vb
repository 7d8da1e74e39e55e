' Provides six page-navigation buttons for a plan document. On load, the button for the current
' page is disabled. Each click either switches to the matching page through DispatchPage or is
' held back. Every click handler raises _MyButtonsClick before it reads 変更フラグ, so the host can set
' that public flag from its own handler and stop navigation. Clicking events pass through
' unchanged to _MyButtonsClicking, so the host decides whether to cancel.
Option Strict Off
Option Explicit On
Public Class My予防_計画書PageButton
    ''' <summary>
    ''' When True, clicks still raise _MyButtonsClick but DispatchPage is skipped, so the current
    ''' page stays shown.
    ''' </summary>
    Public 変更フラグ As Boolean
    Event _MyButtonsClick(ByVal sender As Object, ByVal e As System.EventArgs)
    ''' <summary>
    ''' isCancel is ByRef, so a value set by any subscriber flows back to the button that raised
    ''' _MyClicking.
    ''' </summary>
    Event _MyButtonsClicking(ByVal sender As MyButton, ByRef isCancel As Boolean)

    ' ボタン初期化
    Private Sub My居宅_計画書PageButton_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        Dim btns As New List(Of MyButton)
        btns.Add(btn基本情報1)
        btns.Add(btn基本情報2)
        btns.Add(btn基本チェック)
        btns.Add(btn支援計画)
        btns.Add(btn週間計画)
        btns.Add(btnサービス評価)

        For Each btn As MyButton In btns
            ' Only the button whose TabIndex equals PageNo is disabled; the other five are
            ' re-enabled even if they were disabled before.
            If btn.TabIndex = PageNo Then
                btn.Enabled = False
            Else
                btn.Enabled = True
            End If
        Next

    End Sub
    Private Sub btn基本情報1_MyClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn基本情報1._MyClick
        ' Handlers of this event run before the flag check below, so a handler that sets 変更フラグ to
        ' True prevents this page switch.
        RaiseEvent _MyButtonsClick(sender, e)
        If Not 変更フラグ Then
            ' The fourth argument selects the page; the six buttons pass 0 through 5 in the order
            ' they appear in the list built on load.
            Call DispatchPage(en.タブボタン_番号.居宅サービス計画, en.タブシート_番号.居宅サービス計画書_予防計画書, 0, False)
        End If
    End Sub

    Private Sub btn基本情報2_MyClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn基本情報2._MyClick
        RaiseEvent _MyButtonsClick(sender, e)
        If Not 変更フラグ Then
            Call DispatchPage(en.タブボタン_番号.居宅サービス計画, en.タブシート_番号.居宅サービス計画書_予防計画書, 1, False)
        End If
    End Sub


    Private Sub btn基本チェック_MyClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn基本チェック._MyClick
        RaiseEvent _MyButtonsClick(sender, e)
        If Not 変更フラグ Then
            Call DispatchPage(en.タブボタン_番号.居宅サービス計画, en.タブシート_番号.居宅サービス計画書_予防計画書, 2, False)
        End If

    End Sub

    Private Sub btn支援計画_MyClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn支援計画._MyClick
        RaiseEvent _MyButtonsClick(sender, e)
        If Not 変更フラグ Then
            Call DispatchPage(en.タブボタン_番号.居宅サービス計画, en.タブシート_番号.居宅サービス計画書_予防計画書, 3, False)
        End If
    End Sub
    Private Sub btn週間計画_MyClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn週間計画._MyClick
        RaiseEvent _MyButtonsClick(sender, e)
        If Not 変更フラグ Then
            Call DispatchPage(en.タブボタン_番号.居宅サービス計画, en.タブシート_番号.居宅サービス計画書_予防計画書, 4, False)
        End If
    End Sub
    Private Sub btnサービス評価_MyClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnサービス評価._MyClick
        RaiseEvent _MyButtonsClick(sender, e)
        If Not 変更フラグ Then
            Call DispatchPage(en.タブボタン_番号.居宅サービス計画, en.タブシート_番号.居宅サービス計画書_予防計画書, 5, False)
        End If
    End Sub

    Private Sub btn基本情報1_MyClicking(ByVal sender As MyButton, ByRef isCancel As Boolean) Handles btn基本情報1._MyClicking
        ' Because RaiseEvent forwards isCancel by reference, a host handler that sets it to True
        ' cancels the click on this button.
        RaiseEvent _MyButtonsClicking(sender, isCancel)
    End Sub
    Private Sub btn基本情報2_MyClicking(ByVal sender As MyButton, ByRef isCancel As Boolean) Handles btn基本情報2._MyClicking
        RaiseEvent _MyButtonsClicking(sender, isCancel)
    End Sub
    Private Sub btn基本チェック_MyClicking(ByVal sender As MyButton, ByRef isCancel As Boolean) Handles btn基本チェック._MyClicking
        RaiseEvent _MyButtonsClicking(sender, isCancel)
    End Sub
    Private Sub btn支援計画_MyClicking(ByVal sender As MyButton, ByRef isCancel As Boolean) Handles btn支援計画._MyClicking
        RaiseEvent _MyButtonsClicking(sender, isCancel)
    End Sub
    Private Sub btn週間計画_MyClicking(ByVal sender As MyButton, ByRef isCancel As Boolean) Handles btn週間計画._MyClicking
        RaiseEvent _MyButtonsClicking(sender, isCancel)
    End Sub
    Private Sub btnサービス評価_MyClicking(ByVal sender As MyButton, ByRef isCancel As Boolean) Handles btnサービス評価._MyClicking
        RaiseEvent _MyButtonsClicking(sender, isCancel)
    End Sub

End Class
