''' <summary>
''' Page buttons that switch between pages of the comprehensive independence-support assessment
''' sheet, where each button's TabIndex serves as its page number. The constructor disables the
''' button whose TabIndex equals Run.PageNo and gives the others fixed disabled colors. A click
''' first raises the Clicking event so the client class can cancel it, then dispatches to the
''' clicked button's page.
''' </summary>
Public Class My包括的自立支援プログラムPageButton

    Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

        For Each bt As MyButton In New MyButton() {Me.btn検討, btnチェック1, btnチェック2, btnチェック3,
                                                     btnチェック4, btnチェック5, btnチェック6, btnチェック7}
            With bt
                ' The current page's own button is the only one disabled.
                If .TabIndex = Run.PageNo Then
                    .Enabled = False
                Else
                    ' A later disable shows a white face, black text and the normal frame.
                    ._My無効_表面色 = Color.White
                    ._My無効_文字色 = Color.Black
                    ._My無効_左上枠色 = ._My通常_左上枠色
                    ._My無効_右下枠色 = ._My通常_右下枠色

                    .Enabled = True
                End If
            End With
        Next

    End Sub

    Private Sub 画面遷移ボタン_MyClicking(ByVal sender As MyButton, ByRef isCancel As Boolean) Handles btn検討._MyClicking, btnチェック1._MyClicking, btnチェック2._MyClicking, btnチェック3._MyClicking, btnチェック4._MyClicking, btnチェック5._MyClicking, btnチェック6._MyClicking, btnチェック7._MyClicking
        RaiseEvent _MyButtonsClicking(sender, isCancel)

        ' The flag is set only around the client's check, which may set the ByRef isCancel.
        Run.クライアントClass.Is他の画面へ移ろうとしているとき = True

        Run.クライアントClass.カテゴリ別共通リスト_Clicking(isCancel)

        Run.クライアントClass.Is他の画面へ移ろうとしているとき = False
    End Sub

    ''' <summary>
    ''' 押されたページボタンが持つ画面番号に遷移する
    ''' </summary>
    Private Sub 画面遷移ボタン_MyClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn検討._MyClick, btnチェック1._MyClick, btnチェック2._MyClick, btnチェック3._MyClick, btnチェック4._MyClick, btnチェック5._MyClick, btnチェック6._MyClick, btnチェック7._MyClick
        RaiseEvent _MyButtonsClick(sender, e)

        ' A button with TabIndex 3 dispatches page 3 of this sheet.
        Run.DispatchPage(en.タブボタン_番号.アセスメント, en.タブシート_番号.アセスメント_包括的自立支援, CType(sender, MyButton).TabIndex, False)
    End Sub

    Public Event _MyButtonsClick(ByVal sender As Object, ByVal e As System.EventArgs)
    Public Event _MyButtonsClicking(ByVal sender As MyButton, ByRef isCancel As Boolean)
End Class
