''' <summary>
''' Its one method only shows a message box reporting that it was called, then returns True.
''' </summary>
Public Class c居宅系_スケジュールの月展開

    Public Function 個別利用者_部屋予約時のスケジュール削除(ByVal adoObj As cAdo, _
                                                    ByVal iFK_利用者 As String, ByVal i開始年月日 As Date, ByVal i終了年月日 As Date, _
                                                    ByVal iサービス種類 As String) As Boolean

        MsgBox("個別利用者_部屋予約時のスケジュール削除() Called!")
        Return True

    End Function
End Class
