''' <summary>
''' Navigation bar of four page buttons. On load it stores them in order, wires their click events,
''' and disables the button whose position equals Run.PageNo. A click first raises
''' _MyButtonsClicking and lets the client class set isCancel. It then raises _MyButtonsClick and,
''' unless 変更フラグ is set, dispatches to the page matching the button's position.
''' </summary>
Public Class My提供_加減算設定V5_PageButton

    Public Event _MyButtonsClick(ByVal sender As Object, ByVal e As EventArgs)
    Public Event _MyButtonsClicking(ByVal sender As MyButton, ByRef isCancel As Boolean)

    Private myMajorNo As en.タブボタン_番号 = Run.MajorNo
    Private myMinorNo As en.タブシート_番号 = en.タブシート_番号.実績管理_加算と表示
    Public 変更フラグ As Boolean

    Private mButtonList() As MyButton


    Private Sub MyPageButton_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim index As Integer

        ' Array position is the page index: clicking btn月別表示_日付毎 (position 2) dispatches page 2.
        Dim childbuttons() As MyButton = { _
                Me.btn日付別設定, Me.btn利用者別設定, _
                 Me.btn月別表示_日付毎, Me.btn月別表示_利用者毎}


        ReDim Me.mButtonList(childbuttons.Length - 1)
        Array.Copy(childbuttons, Me.mButtonList, childbuttons.Length)

        For index = 0 To childbuttons.Length - 1
            AddHandler childbuttons(index)._MyClicking, AddressOf Me.画面遷移ボタン_MyClicking
            AddHandler childbuttons(index)._MyClick, AddressOf Me.画面遷移ボタン_MyClick
            If index = Run.PageNo Then
                childbuttons(index).Enabled = False
            Else
                childbuttons(index).Enabled = True
            End If
        Next
    End Sub

    Private Sub 画面遷移ボタン_MyClick(ByVal sender As Object, ByVal e As System.EventArgs)

        RaiseEvent _MyButtonsClick(sender, e)

        ' Handlers of _MyButtonsClick run before this check, so they can set 変更フラグ to stop
        ' navigation.
        If 変更フラグ = True Then
            Return
        End If

        Dim index As Integer

        For index = 0 To Me.mButtonList.Length - 1
            If sender.Equals(Me.mButtonList(index)) = True Then

                Run.DispatchPage(Me.myMajorNo, Me.myMinorNo, index, False)
                Exit For
            End If
        Next
    End Sub

    Private Sub 画面遷移ボタン_MyClicking(ByVal sender As MyButton, ByRef isCancel As Boolean)
        RaiseEvent _MyButtonsClicking(sender, isCancel)

        ' The flag is true only for the duration of this call.
        Run.クライアントClass.Is他の画面へ移ろうとしているとき = True
        Run.クライアントClass.カテゴリ別共通リスト_Clicking(isCancel)
        Run.クライアントClass.Is他の画面へ移ろうとしているとき = False

    End Sub


End Class
