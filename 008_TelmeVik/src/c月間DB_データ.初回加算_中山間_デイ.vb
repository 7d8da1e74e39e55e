' Exposes a monthly schedule record's first-visit add-on values through the I介護スケジュール_初回加算
' interface, and adds shared helpers that filter monthly schedule lists by service type, office
' and user. It also removes day-care schedules whose periods overlap and builds the service labels
' used on the day schedule screen and in print. The interface getters return the record's own
' fields unchanged. The shared helpers only read the list passed in, except the overlap removal
' routine, which deletes items from the caller's list in place. Wherever a label is built, a set
' _医療_月間DB_データ switches it to the medical home-nursing form.
Option Strict On
Option Explicit On

Imports System.Collections.Generic


Partial Public Class c月間DB_データ : Implements IComparable, I介護スケジュール_初回加算

#Region "   初回加算用I/Fメンバー"
    Public ReadOnly Property I初回加算用_訪問介護_初回加算 As String Implements I介護スケジュール_初回加算.I初回加算用_訪問介護_初回加算
        Get
            Return 対象_11_初回加算
        End Get
    End Property

    Public ReadOnly Property I初回加算用_訪問看護_初回加算 As String Implements I介護スケジュール_初回加算.I初回加算用_訪問看護_初回加算
        Get
            Return 対象_13_初回加算
        End Get
    End Property

    Public ReadOnly Property I初回加算用_FK_サービス事業所 As String Implements I介護スケジュール_初回加算.I初回加算用_FK_サービス事業所
        Get
            Return FK_サービス事業所
        End Get
    End Property

    Public ReadOnly Property I初回加算用_対象_サービス種類 As String Implements I介護スケジュール_初回加算.I初回加算用_対象_サービス種類
        Get
            Return 対象_サービス種類
        End Get
    End Property

    ''' <summary>
    ''' Service numbers 11 and 61 return the home-care value, and 13 and 63 return the home-nursing
    ''' value. Any other number throws ArgumentException, so callers must check the service type
    ''' before calling.
    ''' </summary>
    Public Function I初回加算用_get初回加算_値_byサービス番号(serviceNo As Integer) As String Implements I介護スケジュール_初回加算.I初回加算用_get初回加算_値_byサービス番号
        Select Case serviceNo
            Case 11, 61
                Return Me.I初回加算用_訪問介護_初回加算
            Case 13, 63
                Return Me.I初回加算用_訪問看護_初回加算
            Case Else
                Throw New ArgumentException("訪問介護,訪問看護以外のサービス番号が渡されています。")
        End Select
    End Function

#End Region




    ''' <summary>
    ''' Returns the qualification category of the first type-76 record for the given office whose
    ''' category converts to 1. Initial add-on rows and standalone reduction rows are excluded. If
    ''' no record matches, the default is returned, and an empty default becomes "00.正看護師".
    ''' </summary>
    Public Shared Function f_Get76_訪問介護看護_准看護師情報(ByVal iデフォルト_資格者区分 As String, ByVal iFK_事業所 As String, ByVal i月間DBリスト As Generic.List(Of c月間DB_データ)) As String
        If "" = iデフォルト_資格者区分 Then iデフォルト_資格者区分 = "00.正看護師"

        For Each wDB As c月間DB_データ In i月間DBリスト
            If 76 <> wDB.Intサービス種類 Then Continue For
            If iFK_事業所 <> wDB.FK_サービス事業所 Then Continue For

            ' The Then branch is empty on purpose: a row is kept only when both flags are False,
            ' and a row with either flag set is skipped.
            If False = wDB.Is地域密着型_7X_初期加算行 AndAlso False = wDB.Is地域密着型_7X_減算独立行 Then
            Else
                Continue For
            End If

            If 1 = fc.ToInt(wDB.対象_76_訪問介護看護_資格者区分, False) Then
                iデフォルト_資格者区分 = wDB.対象_76_訪問介護看護_資格者区分
                Exit For
            End If
        Next

        Return iデフォルト_資格者区分
    End Function

    ''' <summary>
    ''' Holds one accumulated entry per office and service-type pair, recording whether the
    ''' office-level and the user-level add-on apply.
    ''' </summary>
    Private Class 中山間XX加算_データ
        Public FK_事業所 As String
        Public サービス種類 As String
        Public Is事業所加算あり As Boolean
        Public Is利用者加算あり As Boolean


        ''' <summary>
        ''' When both flags are False, nothing is added. For an existing pair, flags are only raised
        ''' to True and never cleared. Adding (A, 71, True, False) and then (A, 71, False, True)
        ''' leaves one entry with both flags True.
        ''' </summary>
        Public Shared Sub Add(ByVal ioリスト As List(Of 中山間XX加算_データ), ByVal iFK_事業所 As String, ByVal iサービス種類 As String _
                              , ByVal is事業所加算 As Boolean, ByVal is利用者加算 As Boolean _
                              )
            If False = is事業所加算 AndAlso False = is利用者加算 Then
                Return
            End If

            For Each wData As 中山間XX加算_データ In ioリスト
                If wData.FK_事業所 <> iFK_事業所 Then Continue For
                If wData.サービス種類 <> iサービス種類 Then Continue For

                If is事業所加算 Then wData.Is事業所加算あり = True
                If is利用者加算 Then wData.Is利用者加算あり = True

                Return
            Next

            Dim curData As New 中山間XX加算_データ()
            curData.FK_事業所 = iFK_事業所
            curData.サービス種類 = iサービス種類
            curData.Is事業所加算あり = is事業所加算
            curData.Is利用者加算あり = is利用者加算
            ioリスト.Add(curData)

        End Sub

        ''' <summary>
        ''' Returns the first entry matching both keys, or Nothing when the list has no such pair.
        ''' </summary>
        Public Shared Function Find(ByVal ioリスト As List(Of 中山間XX加算_データ), ByVal iFk_事業所 As String, ByVal iサービス種類 As String) As 中山間XX加算_データ
            For Each wData As 中山間XX加算_データ In ioリスト
                If wData.FK_事業所 <> iFk_事業所 Then Continue For
                If wData.サービス種類 <> iサービス種類 Then Continue For
                Return wData
            Next

            Return Nothing
        End Function
    End Class

    ''' <summary>
    ''' Each pass walks the list with cFor in its 最後から order and stops at the first day-care record
    ''' that overlaps other day-care records. All of those others are then removed while that record
    ''' itself stays, and a new pass begins. The loop ends when a full pass finds no overlap.
    ''' </summary>
    Private Shared Sub s_delete月間DBデータ_リストの通所系同日重複スケジュール(ByVal ioリスト As List(Of c月間DB_データ))

        Dim curリスト As New List(Of c月間DB_データ)

        Do
            curリスト.Clear()

            Dim forデータ1 As New cFor(Of c月間DB_データ)(ioリスト, cFor(Of c月間DB_データ).en処理順.最後から)

            For Each wデータ1 As c月間DB_データ In forデータ1
                If wデータ1.Is通所系スケジュール Then
                    For Each wデータ2 As c月間DB_データ In ioリスト
                        If wデータ2.Is通所系スケジュール Then
                            ' Equals skips comparing a record with itself, so a record never
                            ' counts as overlapping its own period.
                            If wデータ1.Equals(wデータ2) Then
                            Else
                                If fc.d日付関係.Isお互いの期間が重なっている(wデータ1.サービス開始日時, wデータ1.サービス終了日時, wデータ2.サービス開始日時, wデータ2.サービス終了日時, True) Then
                                    curリスト.Add(wデータ2)
                                End If
                            End If
                        End If
                    Next

                    ' The scan stops here so that items are not removed while ioリスト is still being
                    ' enumerated. Removal happens below, and the next pass restarts on the
                    ' shortened list.
                    If 0 < curリスト.Count Then
                        Exit For
                    End If
                End If
            Next

            If 0 < curリスト.Count Then
                For i As Integer = 0 To curリスト.Count - 1
                    ioリスト.Remove(curリスト(i))
                Next
            End If
        Loop While 0 < curリスト.Count


    End Sub

    ''' <summary>
    ''' For out-of-insurance schedules, the answer comes from the cached registration for the
    ''' record's code. For all others it is decided by the service type.
    ''' </summary>
    Public ReadOnly Property Is通所系スケジュール() As Boolean
        Get
            If Is保険外_スケジュール Then
                Dim wData As cデータ_登録_保険外サービス = mCashManager.Get保険外サービス情報(対象_99_保険外コード)
                Return wData.通所日付別で表示対象とする
            Else
                Return c請求_基本.Is通所系OrNot(Intサービス種類)

            End If
        End Get
    End Property

    Public Property _記録ステータス As String

    ''' <summary>
    ''' The label is wrapped in 【】. Type 76 gets a fixed label, other types get the short service
    ''' name, and records linked to medical data get the medical nursing label.
    ''' </summary>
    Public Function getデイスケジュール表示_サービス名称() As String
        Dim serviceName As String = ""

        If (Me._医療_月間DB_データ Is Nothing) Then
            If (76 = fc.ToInt(Me.対象_サービス種類, False)) Then
                serviceName = "定期巡回・随時"
            Else
                serviceName = c請求_基本.Getサービス種類名称(fc.ToInt(Me.対象_サービス種類, False), en.Getサービス種類名称_オプション.短縮名)
            End If

        Else
            serviceName = getデイスケジュール_医療スケジュール名称()

        End If

        Return "【" & serviceName & "】"

    End Function

    ''' <summary>
    ''' The name is cut to jikanMojiSu half-width characters, so a full-width character uses two of
    ''' that budget.
    ''' </summary>
    Public Function getデイスケジュール印刷時_サービスコード名称(ByVal jikanMojiSu As Integer) As String

        Dim targetStr As String = ""

        If (Me._医療_月間DB_データ Is Nothing) Then
            targetStr = Me.サービスコード名称
        Else
            targetStr = getデイスケジュール_医療スケジュール名称()
        End If

        Return fc.s文字関係.Mid_半角文字数指定(targetStr, jikanMojiSu, False)
    End Function

    Private Function getデイスケジュール_医療スケジュール名称() As String
        ' "・精神" is appended only when the linked medical record has its psychiatric flag set.
        Return "訪看・医療" + CStr(IIf(_医療_月間DB_データ.is精神基本療養費, "・精神", ""))
    End Function

    ''' <summary>
    ''' Always returns a new list. It returns an empty list when the service type is 0 or less, the
    ''' office key is empty, or the input list is Nothing. Medical home-nursing schedules are always
    ''' excluded, and an empty user key matches every user.
    ''' </summary>
    Public Shared Function f_do指定サービス種類と事業所による月間スケジュール_リスト作成(ByVal i月間スケジュール_リスト As List(Of c月間DB_データ), ByVal iサービス種類 As Integer, ByVal iFK_事業所 As String _
                                             , Optional ByVal is初期加算や減算データは無視する As Boolean = False, Optional ByVal iFK_利用者 As String = "" _
                                             ) As List(Of c月間DB_データ)
        Dim ret As New List(Of c月間DB_データ)

        If 0 >= iサービス種類 _
        OrElse "" = iFK_事業所 _
        OrElse i月間スケジュール_リスト Is Nothing Then
            Return ret
        End If

        For Each wDB As c月間DB_データ In i月間スケジュール_リスト
            If iサービス種類 <> wDB.Intサービス種類 Then Continue For
            If iFK_事業所 <> wDB.FK_サービス事業所 Then Continue For
            If wDB.Is医療訪問看護スケジュール Then Continue For

            If "" = iFK_利用者 OrElse iFK_利用者 = wDB.FK_利用者 Then

            Else
                Continue For
            End If

            ' When the ignore flag is set, rows of types 73, 75, 76 and 77 with category 4 or 5
            ' are dropped as reductions, and type-13 rows with category 2 are dropped as
            ' first-visit add-ons.
            If is初期加算や減算データは無視する Then
                If wDB.Intサービス種類 = 73 OrElse wDB.Intサービス種類 = 75 OrElse wDB.Intサービス種類 = 77 Then
                    '除外__減算(事業所都合/スタッフ都合)
                    If 4 = fc.ToInt(wDB.対象_7X_小規模多機能_サービス種別, False) OrElse 5 = fc.ToInt(wDB.対象_7X_小規模多機能_サービス種別, False) Then Continue For
                End If

                If wDB.Intサービス種類 = 76 Then
                    '除外__減算(事業所都合/スタッフ都合)
                    If 4 = fc.ToInt(wDB.対象_7X_小規模多機能_サービス種別, False) OrElse 5 = fc.ToInt(wDB.対象_7X_小規模多機能_サービス種別, False) Then
                        Continue For
                    End If
                End If

                If wDB.Intサービス種類 = 13 Then
                    '除外__初回加算
                    If 2 = fc.ToInt(wDB.対象_13_サービス種別, False) Then Continue For
                End If
            End If

            ret.Add(wDB)
        Next

        Return ret
    End Function

    ''' <summary>
    ''' Returns False when there is no linked medical record. Otherwise it checks whether the care
    ''' fee category is either the information-provision one or the terminal-care one.
    ''' </summary>
    Public Function is医療スケジュールかつ情報提供Orターミナル() As Boolean
        If _医療_月間DB_データ IsNot Nothing Then
            Return ((_医療_月間DB_データ._療養費区分 = c医療_月間DB_データ.en療養費区分.情報提供療養費) Or (_医療_月間DB_データ._療養費区分 = c医療_月間DB_データ.en療養費区分.ターミナルケア療養費))
        End If

        Return False
    End Function

End Class
