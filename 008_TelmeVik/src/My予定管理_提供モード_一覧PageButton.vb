' Provides a two-button bar that switches between the schedule-management list screens (per user,
' and per user and provider). A click first raises _MyButtonsClick to the host, then opens page 0
' or 1 through Run.DispatchPage unless 変更フラグ is True. On load, the button whose index equals
' Run.PageNo is disabled and shown in its selected colours. Before a click, _MyButtonsClicking and
' the client's category check can cancel it through the shared isCancel flag.
Partial Public Class My予定管理_提供モード_一覧PageButton
    Public 変更フラグ As Boolean

#Region " PageButtonクラス "

   Public Event _MyButtonsClick(ByVal sender As Object, ByVal e As System.EventArgs)    'Buttonボタンクリック後
   Public Event _MyButtonsClicking(ByVal sender As MyButton, ByRef isCancel As Boolean) 'Buttonボタンクリック時

   Public Enum enum予定管理_一覧画面
      利用者別一覧
      利用者_事業者別
   End Enum


#End Region

#Region " PageButtonイベント "
   '***************************************************************
   'btn利用者別一覧クリック()
   '***************************************************************
   '機能：利用者別一覧画面の表示
   '***************************************************************
   Private Sub btn利用者別一覧_MyClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn利用者別一覧._MyClick
      RaiseEvent _MyButtonsClick(sender, e)
      ' _MyButtonsClick handlers run first, so one of them can set 変更フラグ to True to stop the page
      ' switch.
      If 変更フラグ = True Then Exit Sub
      ' The page number 0 matches this button's index in the Load array, so the button is disabled
      ' when this page is shown.
      Call Run.DispatchPage(en.タブボタン_番号.予定管理, en.タブシート_番号.予定管理_一覧, 0, False)
   End Sub

   '***************************************************************
   'btn利用者_事業者別一覧クリック()
   '***************************************************************
   '機能：利用者・事業者別一覧画面の表示
   '***************************************************************
   Private Sub btn利用者_事業者別一覧_MyClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn利用者_事業者別一覧._MyClick
      RaiseEvent _MyButtonsClick(sender, e)
      If 変更フラグ = True Then Exit Sub
      ' Page number 1 is this button's index in the Load array.
      Call Run.DispatchPage(en.タブボタン_番号.予定管理, en.タブシート_番号.予定管理_一覧, 1, False)
   End Sub

   '***************************************************************
   'My予定管理_PageButton_Load()
   '***************************************************************
   Private Sub My予定管理_一覧PageButton_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
      ' Array order must match the page numbers passed to DispatchPage, because Load compares the
      ' index with Run.PageNo.
      Dim button() As MyButton = {btn利用者別一覧, btn利用者_事業者別一覧}

      For i As Integer = 0 To button.Length - 1
         If i = Run.PageNo Then
            With button(i)
               .Enabled = False
               ' Copying the selected colours into the disabled colours makes the current page's
               ' button look selected rather than greyed out.
               ._My無効_右下枠色 = ._My選択中_右下枠色
               ._My無効_左上枠色 = ._My選択中_左上枠色
               ._My無効_表面色 = ._My選択中_表面色
               ._My無効_文字色 = ._My選択中_文字色
            End With
         Else
            button(i).Enabled = True
         End If
      Next
   End Sub

   '***************************************************************
   '画面遷移ボタン_MyClicking()
   '***************************************************************
   '機能：ボタンクリック時の共通的なルーチン
   '機能説明：他の画面に遷移する前に行う必要のある処理を行う
   '***************************************************************
   Private Sub 画面遷移ボタン_MyClicking(ByVal sender As MyButton, ByRef isCancel As Boolean) Handles btn利用者_事業者別一覧._MyClicking, btn利用者別一覧._MyClicking
      RaiseEvent _MyButtonsClicking(sender, isCancel)

      ' The flag is True only while カテゴリ別共通リスト_Clicking runs, after host handlers have had the
      ' chance to set isCancel.
      Run.クライアントClass.Is他の画面へ移ろうとしているとき = True
      Run.クライアントClass.カテゴリ別共通リスト_Clicking(isCancel)
      Run.クライアントClass.Is他の画面へ移ろうとしているとき = False

   End Sub
#End Region

End Class
