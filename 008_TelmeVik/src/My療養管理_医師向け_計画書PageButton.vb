''' <summary>
''' Three buttons switch between sub-pages 6, 7 and 8 of the same tab sheet. Each click is first
''' re-raised to the host as _MyButtonsClick, and then the page is dispatched only if 変更フラグ is not
''' True. Because the host's handlers run before the flag is read, a handler can set the flag and
''' stop the page change. Clicking events are passed up with isCancel still ByRef, so the host can
''' cancel them. On load, the button for the current page is disabled.
''' </summary>
Public Class My療養管理_医師向け_計画書PageButton

    Public 変更フラグ As Boolean

    Public Event _MyButtonsClick(ByVal sender As Object, ByVal e As System.EventArgs)
    Public Event _MyButtonsClicking(ByVal sender As MyButton, ByRef isCancel As Boolean)

    '----------------------------------------------------------
    'ボタン押下時処理
    '----------------------------------------------------------
    '①計画書
    Private Sub btn基本情報__MyClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn計画書._MyClick
        ' Raising first matters: listeners run synchronously here and may set 変更フラグ before the
        ' check below.
        RaiseEvent _MyButtonsClick(sender, e)
        If 変更フラグ <> True Then
            Run.DispatchPage(en.タブボタン_番号.居宅サービス計画, en.タブシート_番号.提供サービス計画書_療養指導, 6, False)
        End If
    End Sub
    Public Sub btn基本情報__MyClicking(ByVal sender As MyButton, ByRef isCancel As Boolean) Handles btn計画書._MyClicking
        ' isCancel is ByRef, so a value set by any listener flows back to the button that raised
        ' _MyClicking.
        RaiseEvent _MyButtonsClicking(sender, isCancel)
    End Sub
    '②提供書（支援事業所向け）
    Private Sub btn提供書__MyClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn提供書_支援._MyClick
        RaiseEvent _MyButtonsClick(sender, e)
        If 変更フラグ <> True Then
            Run.DispatchPage(en.タブボタン_番号.居宅サービス計画, en.タブシート_番号.提供サービス計画書_療養指導, 7, False)
        End If
    End Sub
    Private Sub btn提供書__MyClicking(ByVal sender As MyButton, ByRef isCancel As Boolean) Handles btn提供書_支援._MyClicking
        RaiseEvent _MyButtonsClicking(sender, isCancel)
    End Sub
    '③主治医意見書
    Private Sub btn主治医意見書__MyClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn主治医意見書._MyClick
        RaiseEvent _MyButtonsClick(sender, e)
        If 変更フラグ <> True Then
            Run.DispatchPage(en.タブボタン_番号.居宅サービス計画, en.タブシート_番号.提供サービス計画書_療養指導, 8, False)
        End If
    End Sub
    Private Sub btn主治医意見書__MyClicking(ByVal sender As MyButton, ByRef isCancel As Boolean) Handles btn主治医意見書._MyClicking
        RaiseEvent _MyButtonsClicking(sender, isCancel)
    End Sub

    '----------------------------------------------------------
    'ロード時の状態設定処理
    '----------------------------------------------------------
    Private Sub My居宅_計画書PageButton_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim btnList As List(Of MyButton) = New List(Of MyButton)
        Dim btn As MyButton

        btnList.Add(Me.btn計画書)
        btnList.Add(Me.btn提供書_支援)
        btnList.Add(Me.btn主治医意見書)

        For Each btn In btnList
            ' A button is disabled only when its TabIndex equals Run.PageNo, so the open page's
            ' button can't be clicked again while the others stay enabled.
            If btn.TabIndex = Run.PageNo Then
                btn.Enabled = False
            Else
                btn.Enabled = True
            End If
        Next
    End Sub
End Class
