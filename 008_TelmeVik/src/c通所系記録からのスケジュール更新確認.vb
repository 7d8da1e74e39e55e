' Loads, for one date and optionally one user, the attendance records marked キャンセル or 欠席 and the
' bath records, then checks monthly schedule entries against them. The constructor must run first,
' because the two lists it fills are the only state the check methods read. Day-care entries whose
' provider is the company's own provider for that type return False before any record is read.
Imports System.Runtime.InteropServices.Marshal
Imports System.Runtime.InteropServices
Public Class c通所系記録からのスケジュール更新確認

    Dim m出欠席記録_リスト As New List(Of cデータ_サービス開始終了記録)


    Dim m入浴記録_リスト As New List(Of cデータ_入浴記録)


    Public Sub New(ByVal i対象年月日 As Date, Optional ByVal iFK_利用者_未指定は全利用者 As String = "", Optional ByVal iAdoObj As cAdo = Nothing)
        Dim iAdo As cAdo = iAdoObj

        ' The double negative falls back to AdoObj_Seq only when no connection was passed.
        If Not iAdo IsNot Nothing Then iAdo = AdoObj_Seq


        '対象年月日での記録を取得する


        Dim SQL As String = ""

        SQL = mV4_Ado.SQL_検索_日時を年月日で絞込み("対象年月日", i対象年月日)

        If "" <> iFK_利用者_未指定は全利用者 Then
            ' Single quotes in the user key are doubled, and an empty key leaves the filter off,
            ' so every user is loaded.
            SQL = SQL & " And [FK_利用者] = '" & Replace(iFK_利用者_未指定は全利用者, "'", "''") & "'"
        End If
        ' Only キャンセル and 欠席 rows are loaded, so a day with no such row gives False below.
        SQL = SQL & String.Format(" And ([{0}] = 'キャンセル' Or [{0}] = '欠席')", "記録区分")
        For Each cmd As cAdo In New SelectAll(cデータ_サービス開始終了記録._TBL名, SQL, "", iAdo)

            Dim cDataTmp As New cデータ_サービス開始終了記録
            cDataTmp.LoadData_Ado(cmd)
            m出欠席記録_リスト.Add(cDataTmp)

        Next
        ' Bath records are matched on the exact date text and are not filtered by record kind.
        For Each cmd As cAdo In New SelectAll("T_日常業務_入浴記録",
                                              String.Format("[対象年月日] = '{0}' {1}",
                                                            d日付関係.西暦YMD(i対象年月日),
                                                            IIf("" = iFK_利用者_未指定は全利用者, "",
                                                                " And [FK_利用者] = '" & Replace(iFK_利用者_未指定は全利用者, "'", "''") & "'")), "", iAdo)

            Dim cDataTmp As New cデータ_入浴記録
            cDataTmp.LoadData_Ado(cmd)
            m入浴記録_リスト.Add(cDataTmp)
        Next
    End Sub


    Public Function f_Is指定日の出欠席データはキャンセルまたは欠席(ByVal i月間DBデータ As c月間DB_データ) As Boolean
        If True = i月間DBデータ.Is通所系スケジュール Then
            ' An empty own-provider key for the type skips this test, so the entry is checked
            ' against the records.
            If "" <> mCashManager.認証適用後のサービス種類別自社FK_事業所List(i月間DBデータ.Intサービス種類) Then
                If i月間DBデータ.FK_サービス事業所 = mCashManager.認証適用後のサービス種類別自社FK_事業所List(i月間DBデータ.Intサービス種類) Then
                    Return False
                End If

            End If
        End If

        For Each DataTmp As cデータ_サービス開始終了記録 In m出欠席記録_リスト
            Dim cDataTmp As cデータ_サービス開始終了記録 = DataTmp
            If i月間DBデータ.FK_利用者 = cDataTmp.FK_利用者 Then
                ' Only the date part is compared; clock times are ignored.
                If fc.d日付関係.西暦YMD_Date(i月間DBデータ.サービス開始日時) = fc.d日付関係.西暦YMD_Date(cDataTmp.対象年月日) Then
                    If cDataTmp._p記録区分 = en.サービス開始終了記録.キャンセル OrElse
                        cDataTmp._p記録区分 = en.サービス開始終了記録.欠席 Then
                        Return True
                    End If

                End If
            End If

            cDataTmp = Nothing
        Next

        Return False
    End Function

    Public Function f_Is指定日の入浴記録は実施のため加算を算定する(ByVal i月間DBデータ As c月間DB_データ) As Boolean
        ' The add-on becomes "2.あり" only when a matching record says 実施; otherwise the entry is
        ' left unchanged.
        If True = f_Is指定日の入浴記録は実施または未実施(i月間DBデータ, True) Then
            i月間DBデータ.対象_通所_入浴 = "2.あり"
        End If
    End Function

    Public Function f_Is指定日の入浴記録は未実施のため加算を算定しない(ByVal i月間DBデータ As c月間DB_データ) As Boolean
        If True = f_Is指定日の入浴記録は実施または未実施(i月間DBデータ, False) Then
            i月間DBデータ.対象_通所_入浴 = "1.なし"
        End If
    End Function


    Private Function f_Is指定日の入浴記録は実施または未実施(ByVal i月間DBデータ As c月間DB_データ, ByVal is実施 As Boolean) As Boolean
        If i月間DBデータ.Is通所系スケジュール Then
            If "" <> mCashManager.認証適用後のサービス種類別自社FK_事業所List(i月間DBデータ.Intサービス種類) Then
                If i月間DBデータ.FK_サービス事業所 = mCashManager.認証適用後のサービス種類別自社FK_事業所List(i月間DBデータ.Intサービス種類) Then
                    Return False
                End If

            End If
        End If
        For Each DataTmp As cデータ_入浴記録 In m入浴記録_リスト
            Dim cDataTmp As cデータ_入浴記録 = DataTmp
            If i月間DBデータ.FK_利用者 = cDataTmp.FK_利用者 Then
                If fc.d日付関係.西暦YMD_Date(i月間DBデータ.サービス開始日時) = cDataTmp.対象年月日 Then
                    ' is実施 chooses which text counts. A record with any other text is skipped and
                    ' the search goes on, so the first record with the wanted text gives True.
                    If is実施 _
                    AndAlso "実施" = cDataTmp.入浴実施 Then

                    ElseIf Not is実施 _
                        AndAlso "未実施" = cDataTmp.入浴実施 Then

                    Else
                        Continue For
                    End If
                    Return True


                End If

            End If

            cDataTmp = Nothing
        Next
        Return False
    End Function
End Class
