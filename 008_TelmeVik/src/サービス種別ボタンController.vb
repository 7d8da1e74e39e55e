''' <summary>
''' Manages a fixed group of ten service-type buttons as a single-choice selector. The constructor
''' enables each button whose Tag number is marked valid in the array filled by m認証.Get新認証番号, picks
''' a default selected button and sets each button's focus colour from its name. Clicking a button
''' makes it the only selected one, records it and re-raises the click through サービス種別btn_Click;
''' callers read the choice with 選択中サービス番号.
''' </summary>
Public Class サービス種別ボタンController

    Private mサービス種類ボタンList() As MyButton
    Private mクリック状態ボタン As MyButton

    Event サービス種別btn_Click(sender As Object, e As System.EventArgs)

    Public ReadOnly Property サービス種類ボタンList() As MyButton()
        Get
            Return mサービス種類ボタンList
        End Get
    End Property

    Public ReadOnly Property クリック状態ボタン() As MyButton
        Get
            Return mクリック状態ボタン
        End Get
    End Property

    Public Function 選択中サービス番号() As String
        If クリック状態ボタン Is Nothing Then
            Return ""
        Else
            Return CType(クリック状態ボタン.Tag, String)
        End If
    End Function

    Public Sub New(ByVal btn訪問介護11 As MyButton, _
                   ByVal btn訪問入浴12 As MyButton, _
                   ByVal btn訪問看護13 As MyButton, _
                   ByVal btn訪問リハ14 As MyButton, _
                   ByVal btn通所介護15 As MyButton, _
                   ByVal btn通所リハ16 As MyButton, _
                   ByVal btn福祉用具17 As MyButton, _
                   ByVal btn療養管理31 As MyButton, _
                   ByVal btn認知通所72 As MyButton, _
                   ByVal btn夜間訪問71 As MyButton)
        Dim ボタンList = {btn訪問介護11, _
                          btn訪問入浴12, _
                          btn訪問看護13, _
                          btn訪問リハ14, _
                          btn通所介護15, _
                          btn通所リハ16, _
                          btn福祉用具17, _
                          btn療養管理31, _
                          btn認知通所72, _
                          btn夜間訪問71}
        '計画書管理情報から契約が有効なサービス一覧を取得
        Dim isYuko(100) As Boolean
        m認証.Get新認証番号(isYuko)

        ReDim mサービス種類ボタンList(ボタンList.Length - 1)
        For i = 0 To ボタンList.Length - 1
            mサービス種類ボタンList(i) = ボタンList(i)
            AddHandler mサービス種類ボタンList(i)._MyClick, AddressOf クライアントForm_サービス種別btn_Click
            ' The last two characters of the button name are read as a number: a name ending in 11
            ' gives Mid(name, Len-1) = "11", which picks the lighter face colour.
            mサービス種類ボタンList(i)._Myフォーカス_表面色 = SS_FaceColorの薄くした色(ToInt(Mid(mサービス種類ボタンList(i).Name, Len(mサービス種類ボタンList(i).Name) - 1), False), False)
            ' Either edition flag hides every button, though they are still enabled and selected
            ' below.
            If is複合型サービス版_認証済み OrElse is小規模多機能版_認証済み Then
                mサービス種類ボタンList(i).Visible = False
            End If
        Next

        For Each btnL In mサービス種類ボタンList
            ' A missing Tag converts to Nothing, which VB compares equal to "", so such a button
            ' is disabled.
            If CType(btnL.Tag, String) = "" Then
                System.Diagnostics.Debug.Print("ボタンにTag定義なし!:" & btnL.Name)
                btnL.Enabled = False
            Else
                ' Each valid button becomes the default in turn, so the last valid one in list
                ' order ends up selected; button 15 is also enabled when 15 is invalid but 72 is
                ' valid.
                If isYuko(CType(btnL.Tag, Integer)) Then
                    btnL.Enabled = True
                    mクリック状態ボタン = btnL
                Else
                    btnL.Enabled = False
                End If
                If CType(btnL.Tag, Integer) = 15 And isYuko(15) = False And isYuko(72) = True Then
                    '通所が無効で、認知通所が有効な場合は通所をON→すぐにどちらかになる予定
                    btnL.Enabled = True
                    mクリック状態ボタン = btnL
                End If
            End If
        Next
        ' With no valid service the first button is selected even though it is disabled.
        If mクリック状態ボタン Is Nothing Then
            mクリック状態ボタン = mサービス種類ボタンList(0)
        End If
        mクリック状態ボタン._MyIs選択状態 = True
        mクリック状態ボタン.Refresh()
    End Sub

    Private Sub クライアントForm_サービス種別btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        For Each btnL In mサービス種類ボタンList
            If sender.Equals(btnL) Then
                btnL._MyIs選択状態 = True
                btnL.Refresh()
                mクリック状態ボタン = btnL
            Else
                ' Only buttons that were selected are cleared and redrawn.
                If btnL._MyIs選択状態 = True Then
                    btnL._MyIs選択状態 = False
                    btnL.Refresh()
                End If
            End If
        Next

        RaiseEvent サービス種別btn_Click(sender, e)
    End Sub
End Class
