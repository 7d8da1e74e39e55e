''' <summary>
''' A button strip that switches between the sub-pages of the "other information" sheet on the
''' registration tab. Each click is first passed to listeners through _MyButtonsClick. Unless 変更フラグ
''' is set, the click then calls DispatchPage with a fixed sub-page number. On load the buttons are
''' laid out for the current mode, the button for PageNo is disabled, and a shared pre-click handler
''' is attached that can cancel the move.
''' </summary>
Public Class My登録情報_その他情報PageButton

    ''' <summary>
    ''' When True, clicks still raise _MyButtonsClick, but no DispatchPage call is made.
    ''' </summary>
    Public 変更フラグ As Boolean
    Public Event _MyButtonsClick(ByVal sender As Object, ByVal e As System.EventArgs)
    Public Event _MyButtonsClicking(ByVal sender As MyButton, ByRef isCancel As Boolean)

    Private Sub btn職員グループ_MyClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn職員グループ._MyClick
        RaiseEvent _MyButtonsClick(sender, e)
        If Not 変更フラグ Then
            DispatchPage(en.タブボタン_番号.各種登録情報, en.タブシート_番号.各種登録情報_その他情報, 1, False)
        End If
    End Sub

    Private Sub btn福祉用具貸与情報_MyClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn福祉用具貸与情報._MyClick
        RaiseEvent _MyButtonsClick(sender, e)
        If Not 変更フラグ Then
            DispatchPage(en.タブボタン_番号.各種登録情報, en.タブシート_番号.各種登録情報_その他情報, 3, False)
        End If
    End Sub

    Private Sub btn祝祭日情報_MyClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn祝祭日情報._MyClick
        RaiseEvent _MyButtonsClick(sender, e)
        If Not 変更フラグ Then
            DispatchPage(en.タブボタン_番号.各種登録情報, en.タブシート_番号.各種登録情報_その他情報, 2, False)
        End If
    End Sub

    Private Sub btn部屋登録情報_MyClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn部屋登録情報._MyClick
        RaiseEvent _MyButtonsClick(sender, e)
        If Not 変更フラグ Then
            DispatchPage(en.タブボタン_番号.各種登録情報, en.タブシート_番号.各種登録情報_その他情報, 0, False)
        End If
    End Sub

    Private Sub btn機能訓練_訓練内容_MyClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn機能訓練_訓練内容._MyClick
        RaiseEvent _MyButtonsClick(sender, e)
        If Not 変更フラグ Then
            DispatchPage(en.タブボタン_番号.各種登録情報, en.タブシート_番号.各種登録情報_その他情報, 4, False)
        End If
    End Sub

    Private Sub My居宅_計画書PageButton_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Each array index equals the sub-page number passed to DispatchPage, so PageNo 2 disables
        ' btn祝祭日情報; index 0 stays empty here because the room button is hidden outside 居住モード.
        Dim btns As MyButton() = New MyButton() {Nothing, btn職員グループ, btn祝祭日情報, btn福祉用具貸与情報, btn機能訓練_訓練内容}

        '--------------------------------------------------------------
        '居住対応：位置を元に戻す
        If Is居住モード Then
            btns = New MyButton() {btn部屋登録情報, btn職員グループ, btn祝祭日情報, btn福祉用具貸与情報, btn機能訓練_訓練内容}

            ' Rotates the Left positions: staff group takes the holiday slot, holiday takes the
            ' rental slot, rental takes the room slot, and room takes the staff group's original
            ' slot.
            Dim intWk As Integer = btn職員グループ.Left
            btn職員グループ.Left = btn祝祭日情報.Left
            btn祝祭日情報.Left = btn福祉用具貸与情報.Left
            btn福祉用具貸与情報.Left = btn部屋登録情報.Left
            btn部屋登録情報.Left = intWk

        Else
        '--------------------------------------------------------------
            btn部屋登録情報.Visible = False
            ' Still reads the hidden room button's Left, so 機能訓練 moves into the gap it leaves.
            btn機能訓練_訓練内容.Left = btn部屋登録情報.Left
        End If

        For i As Integer = 0 To btns.Length - 1

            If btns(i) Is Nothing Then Continue For

            If i = PageNo Then
                btns(i).Enabled = False
            Else
                btns(i).Enabled = True
            End If
            If Is施設系() Then
                If btns(i).Equals(btn福祉用具貸与情報) Then
                    btns(i).Visible = False
                End If
            End If
            AddHandler btns(i)._MyClicking, AddressOf 画面遷移ボタン_MyClicking
        Next

        ' In design mode the 居宅介護支援のみ visibility check is skipped.
        If _Isデザインモード() Then Exit Sub

        If Is居宅介護支援のみ() Then
            btn機能訓練_訓練内容.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' isCancel is passed by reference to listeners and then to カテゴリ別共通リスト_Clicking, and either can
    ''' set it to stop the page change.
    ''' </summary>
    Private Sub 画面遷移ボタン_MyClicking(ByVal sender As MyButton, ByRef isCancel As Boolean)
        RaiseEvent _MyButtonsClicking(sender, isCancel)

        クライアントClass.Is他の画面へ移ろうとしているとき = True
        クライアントClass.カテゴリ別共通リスト_Clicking(isCancel)
        クライアントClass.Is他の画面へ移ろうとしているとき = False
    End Sub

End Class
