' Loads room reservation records and outing and overnight records for a date range into in-memory
' lists, then answers per-resident questions about a given moment: which room and bed a housing
' resident occupies, and whether they are out, away overnight, receiving a visitor or at a medical
' appointment. Every constructor funnels into init, which fills the lists; all Find, Get and Count
' methods only search those lists, so their answers depend on the period given at construction.
' Results come back as cスケジュール情報 objects built by get部屋予約と外出外泊情報. Count居住日数_課金コード指定 walks each day
' of the target month against the same reservation list.
Option Strict Off
Option Explicit On

Public Class cデータ_利用者_スケジュール情報

    ''' <summary>
    ''' trueなら 予定・実績管理のスケジュール画面
    ''' </summary>
    Public Is予定_実績管理_スケジュール画面 As Boolean

    ''' <summary>
    ''' Set by init. Count居住日数_課金コード指定 takes the month from 対象年月_開始日 and the last day number from
    ''' 対象年月_終了日.
    ''' </summary>
    Public 対象年月_開始日, 対象年月_終了日 As Date

    ''' <summary>
    ''' Each list starts empty. It stays empty if init returns early because no resident qualifies,
    ''' so lookups then find nothing.
    ''' </summary>
    Private 月間データ_検索リスト As New List(Of cV4_提供票_月間DB_データ.c検索データ)
    Private 外出外泊_リスト As New List(Of cデータ_外出外泊)
    Private 部屋予約情報_リスト As New List(Of cデータ_予約情報)

    ''' <summary>
    ''' Keeps cached residents that are non-null, valid and flagged as housing residents, in cache
    ''' order. The result does not depend on the date argument.
    ''' </summary>
    Public Function Make居住者リスト(ByVal i対象年月日 As DateTime) As List(Of cCashRiyosya)

        Dim ret As New List(Of cCashRiyosya)

        Dim r As cCashRiyosya

        For Each r In mCashManager.mRiyosya
            If r Is Nothing Then Continue For
            If r.IsYuko = False Then Continue For
            If r.Is高齢者住宅版_入居の利用者 = False Then Continue For
            ret.Add(r)
        Next

        Return ret

    End Function

    ''' <summary>
    ''' 居住日数の計算方法
    ''' </summary>
    Public Enum en居住日数計算方法
        最初の日から最終日までで途中不在でも関係なし = 0
        正確に居住している日数 = 1
    End Enum

    ''' <summary>
    ''' Private so that an instance always has a period and loaded lists.
    ''' </summary>
    Private Sub New()
    End Sub

    ''' <summary>
    ''' Covers a single month, from its first day to the month-end value given by 月末_最終時間. Monthly
    ''' service data is skipped when the optional flag is True.
    ''' </summary>
    Public Sub New(ByVal i対象年月 As Integer, Optional ByVal is提供票月間データは読み込まない As Boolean = False)

        Dim d対象年月_開始 As Date = fc.d日付関係.西暦YM_Int2Date月初(i対象年月)
        Dim d対象年月_終了 As Date = fc.d日付関係.月末_最終時間(d対象年月_開始)

        init(d対象年月_開始, d対象年月_終了, 0, is提供票月間データは読み込まない)
    End Sub

    ''' <summary>
    ''' The end is the month-end moment of the last month, so a range of two months spans both
    ''' months in full.
    ''' </summary>
    Public Sub New(ByVal i対象年月_開始 As Integer, ByVal i対象年月_終了 As Integer, Optional intサービス種類 As Integer = 0, Optional ByVal is提供票月間データは読み込まない As Boolean = False)

        Dim d対象年月_開始 As Date = fc.d日付関係.西暦YM_Int2Date月初(i対象年月_開始)
        Dim d対象年月_終了 As Date = fc.d日付関係.月末_最終時間(fc.d日付関係.西暦YM_Int2Date月初(i対象年月_終了))

        init(d対象年月_開始, d対象年月_終了, intサービス種類, is提供票月間データは読み込まない)
    End Sub

    Public Sub New(ByVal i対象年月日_開始 As DateTime, ByVal i対象年月日_終了 As DateTime, Optional intサービス種類 As Integer = 0, Optional ByVal is提供票月間データは読み込まない As Boolean = False)

        init(i対象年月日_開始, i対象年月日_終了, intサービス種類, is提供票月間データは読み込まない)
    End Sub

    Private Sub init( _
        ByVal i開始年月日 As DateTime, _
        ByVal i終了年月日 As DateTime, _
        ByVal intサービス種類 As Integer, _
        ByVal is提供票月間データは読み込まない As Boolean _
        )

        ' Records whether the current major tab is health management or usage management.
        Me.Is予定_実績管理_スケジュール画面 = (Run.MajorNo = en.タブボタン_番号.健康管理 OrElse Run.MajorNo = en.タブボタン_番号.利用管理)

        対象年月_開始日 = i開始年月日
        対象年月_終了日 = i終了年月日

        Dim d提供票_開始, d提供票_終了 As DateTime

        Dim s As New cSqlString

        Dim r As cCashRiyosya

        For Each r In mCashManager.mRiyosya
            If r Is Nothing Then Continue For
            If r.IsYuko = False Then Continue For
            ' A resident with a facility leave date before the range start is left out. A null
            ' leave date keeps the resident in.
            If mAdo.isNullDate(r.SisetuTaisyoBi) = False AndAlso r.SisetuTaisyoBi < i開始年月日 Then Continue For

            s.Add(r.PK_Key, True, "'", ",", "")
        Next

        ' With no qualifying resident, the method returns before anything is loaded, and all three
        ' lists stay as they were.
        If 0 = s.List.Length Then Return

        ' Only the start month's monthly data is fetched, even when the range spans several
        ' months.
        If is提供票月間データは読み込まない Then
            月間データ_検索リスト = New List(Of cV4_提供票_月間DB_データ.c検索データ)
        Else
            月間データ_検索リスト = cV4_提供票_月間DB_データ.GetList_月間データ(s.Text("[FK_利用者]", False, False), fc.d日付関係.西暦YM_Int(i開始年月日))
        End If


        '外出外泊データ の取り直し
        d提供票_開始 = i開始年月日
        ' Outing and overnight records are loaded for the whole range, not only for the residents
        ' collected above.
        d提供票_終了 = i終了年月日

        外出外泊_リスト = New List(Of cデータ_外出外泊)
        cデータ_外出外泊.Loadデータ(外出外泊_リスト, d提供票_開始, d提供票_終了)

        '部屋予約データ の取り直し
        部屋予約情報_リスト = New List(Of cデータ_予約情報)

        Dim ado As cAdo
        ' Each row selected by its 開始日 and 終了日 columns against the range becomes one cデータ_予約情報,
        ' kept in database order. Lookups take the first match, so this order matters.
        For Each ado In New SelectAll("T_入居管理_入居期間管理_部屋予約情報", mV4_Ado.SQL_検索_任意のキー_両方の範囲内("開始日", "終了日", d提供票_開始, d提供票_終了, True), "", Nothing)
            Dim o As New cデータ_予約情報
            o.LoadData_Ado(ado)
            部屋予約情報_リスト.Add(o)
        Next

    End Sub

    ''' <summary>
    ''' Replaces the monthly list on its own, without touching the reservation or outing lists. An
    ''' empty key means every valid resident, with no leave-date filter as in init; otherwise only
    ''' that resident. If no key results, the list stays empty.
    ''' </summary>
    Public Sub Make月間データ_スケジュールリスト( _
        ByVal iFK_利用者 As String, _
        ByVal i開始年月日 As DateTime, _
        ByVal i終了年月日 As DateTime _
        )


        月間データ_検索リスト = New List(Of cV4_提供票_月間DB_データ.c検索データ)

        Dim s As New cSqlString

        If "" = iFK_利用者 Then

            Dim r As cCashRiyosya

            For Each r In mCashManager.mRiyosya
                If r Is Nothing Then Continue For
                If r.IsYuko = False Then Continue For

                s.Add(r.PK_Key, True, "'", ",", "")
            Next

        Else
            s.Add(iFK_利用者, "'", ",", "")
        End If


        If 0 = s.List.Length Then Return

        月間データ_検索リスト = cV4_提供票_月間DB_データ.GetList_月間データ(s.Text("[FK_利用者]", False, False), fc.d日付関係.西暦YM_Int(i開始年月日))

    End Sub

    ''' <summary>
    ''' スケジュールには外出外泊のデータも含む
    ''' </summary>
    Private Function makeスケジュール_リスト( _
        ByVal iFK_利用者 As String, _
        ByVal i対象年月日_時分 As DateTime, _
        ByVal is施設在所者のみ対象 As Boolean, _
        Optional ByVal is外泊の初日と最終日は外泊としない As Boolean = False _
        ) As List(Of cスケジュール情報)

        ' Builds one entry per housing resident at the given moment. Is居住 becomes True only when a
        ' reservation supplied a bed type. A Nothing bed type also equals "" here, so a resident
        ' without a reservation stays non-resident.
        Dim ret As New List(Of cスケジュール情報)

        '部屋予約・外泊 情報を取得する
        Dim r As cCashRiyosya

        For Each r In Make居住者リスト(i対象年月日_時分)

            Dim s As cスケジュール情報 = Nothing

            ' s is passed as Nothing, so the helper creates and fills a new object.
            get部屋予約と外出外泊情報(s, r.PK_Key, i対象年月日_時分, is外泊の初日と最終日は外泊としない)
            If "" = s.ベッドの種類 Then
            Else
                s.Is居住 = True
            End If

            ret.Add(s)

        Next

        Return ret

    End Function

    ''' <summary>
    ''' A new object gets its identity and termination fields from the cache and starts with Is未契約
    ''' True. Only a matching reservation can clear that flag, so a resident with no reservation
    ''' reads as uncontracted.
    ''' </summary>
    Private Sub get部屋予約と外出外泊情報( _
        ByRef oスケジュール情報 As cスケジュール情報, _
        ByVal iFK_利用者 As String, _
        ByVal i対象年月日_時分 As DateTime, _
        Optional ByVal is外泊の初日と最終日は外泊としない As Boolean = False _
        )

        If oスケジュール情報 Is Nothing Then
            oスケジュール情報 = New cスケジュール情報
            With oスケジュール情報
                .FK_利用者 = iFK_利用者
                Dim r利用者 As cCashRiyosya = mCashManager.Get利用者情報(iFK_利用者)
                .利用者名 = r利用者.simei
                .サービス中止日 = r利用者.ServiceSyuryoBi
                .退所日 = r利用者.SisetuTaisyoBi
                .中止または退所理由 = r利用者.serviceSyuryoRiyu
                .Is未契約 = True
            End With
        End If

        Dim findItem As cデータ_予約情報
        For Each findItem In 部屋予約情報_リスト
            With findItem
                ' The match takes the first reservation of this resident whose start is at or
                ' before the moment and whose end date, extended to 23:59:59, is at or after it.
                ' For example, a reservation ending 2024-04-10 still matches 2024-04-10 18:00.
                If .FK_利用者 = iFK_利用者 AndAlso _
                    .開始日 <= i対象年月日_時分 AndAlso _
                    i対象年月日_時分 <= CType(fc.d日付関係.西暦YMD(.終了日) & " 23:59:59", DateTime) Then

                    Dim rRoom As cデータ_NewType_登録_部屋情報 = mCashManager.Get部屋情報(.FK_部屋コード)

                    ' The third character of the room code selects the building name, which is
                    ' joined by a space to the room's floor text.
                    oスケジュール情報.フロア情報 = c登録_NewType_部屋情報画面.Get建物名称(Mid(.FK_部屋コード, 3, 1)) & " " & rRoom.フロア情報
                    oスケジュール情報.ベッドの種類 = .ベッドの種類
                    oスケジュール情報.表示用通番 = rRoom.表示用通番
                    oスケジュール情報.家賃 = mAdo.Null2Int(rRoom.家賃)
                    oスケジュール情報.部屋名称 = rRoom.部屋名称
                    oスケジュール情報.ヘッド名称 = rRoom(rRoom.コード)
                    ' A matching reservation that is not confirmed keeps the resident marked as
                    ' uncontracted.
                    oスケジュール情報.Is未契約 = (.予約確定フラグ = False)
                    oスケジュール情報.部屋情報_入所日 = .開始日
                    oスケジュール情報.部屋情報_退所日 = .終了日

                    Exit For
                End If

            End With
        Next

        ' An empty floor text means no reservation matched. Outing data is then not read, so a
        ' resident without a room never shows as out.
        If oスケジュール情報.フロア情報 = "" Then
            Exit Sub
        End If

        Dim w外出外泊先 As cデータ_外出外泊

        Dim l外出外泊_リスト As New List(Of cデータ_外出外泊)

        ' Find利用者 returns one record and fills l外出外泊_リスト with all matching records. A non-Nothing
        ' return is what opens the block below.
        w外出外泊先 = cデータ_外出外泊.Find利用者(外出外泊_リスト, iFK_利用者, i対象年月日_時分, l外出外泊_リスト)

        '外出期間を検索する--------------------------------------------------------------------

        If Not (w外出外泊先 Is Nothing) Then

            ' Each record is classified in this order: visit, medical visit, same-day outing,
            ' otherwise overnight stay. A later record of the same kind overwrites the fields set
            ' by an earlier one.
            For Each w外出外泊先 In l外出外泊_リスト

                If w外出外泊先.Is面会 Then
                    oスケジュール情報.Is面会 = True
                    oスケジュール情報.面会_開始日時 = w外出外泊先.開始日時
                    oスケジュール情報.面会_終了日時 = w外出外泊先.終了日時
                    oスケジュール情報.面会者 = w外出外泊先.外出外泊先
                    '-----------------------------------------------------------------------------
                ElseIf w外出外泊先.Is受診 Then
                    oスケジュール情報.Is受診 = True
                    oスケジュール情報.受診_開始日時 = w外出外泊先.開始日時
                    oスケジュール情報.受診_終了日時 = w外出外泊先.終了日時
                    oスケジュール情報.受診先 = w外出外泊先.外出外泊先
                    oスケジュール情報.受診料 = w外出外泊先.受診料
                    oスケジュール情報.受診料_払い済みフラグ = w外出外泊先.受診料_払い済みフラグ
                    '-----------------------------------------------------------------------------
                ElseIf fc.d日付関係.西暦YMD(w外出外泊先.開始日時) = fc.d日付関係.西暦YMD(w外出外泊先.終了日時) Then
                    oスケジュール情報.Is外出 = True
                    oスケジュール情報.外出_開始日時 = w外出外泊先.開始日時
                    oスケジュール情報.外出_終了日時 = w外出外泊先.終了日時
                    oスケジュール情報.外出先 = w外出外泊先.外出外泊先
                    '-----------------------------------------------------------------------------
                Else
                    ' With this flag, an overnight stay from 04-10 to 04-12 reads as away only
                    ' when queried on 04-11. The first and last days give Is外泊 False.
                    If is外泊の初日と最終日は外泊としない Then
                        '提供票を作成する入所系のスケジュールのチェックさせない場合

                        If fc.d日付関係.西暦YMD(i対象年月日_時分) = fc.d日付関係.西暦YMD(w外出外泊先.開始日時) OrElse _
                            fc.d日付関係.西暦YMD(i対象年月日_時分) = fc.d日付関係.西暦YMD(w外出外泊先.終了日時) Then

                            oスケジュール情報.Is外泊 = False
                        Else
                            oスケジュール情報.Is外泊 = True
                            oスケジュール情報.外泊_開始日時 = w外出外泊先.開始日時
                            oスケジュール情報.外泊_終了日時 = w外出外泊先.終了日時
                            oスケジュール情報.外泊先 = w外出外泊先.外出外泊先
                        End If

                    Else
                        '初日・前日・外泊日数にはカウントする場合
                        oスケジュール情報.Is外泊 = True
                        oスケジュール情報.外泊_開始日時 = w外出外泊先.開始日時
                        oスケジュール情報.外泊_終了日時 = w外出外泊先.終了日時
                        oスケジュール情報.外泊先 = w外出外泊先.外出外泊先
                    End If

                    '-----------------------------------------------------------------------------
                End If
            Next

            ' Both flags are reset before being judged against today. After the loop, w外出外泊先 holds
            ' the last record of l外出外泊_リスト, so that record is the one judged.
            oスケジュール情報.Is未記録のため不在のはずが在宅中 = False
            oスケジュール情報.Is未記録のため在宅中のはずが不在 = False

            ' A record that started before today with neither end confirmed is flagged as should
            ' be away but at home. So is one still running whose end is already confirmed.
            If w外出外泊先.開始日時 < fc.d日付関係.当日() Then
                If w外出外泊先.開始_確認済み = False AndAlso w外出外泊先.終了_確認済み = False Then
                    oスケジュール情報.Is未記録のため不在のはずが在宅中 = True
                End If
                If fc.d日付関係.当日() < w外出外泊先.終了日時 Then
                    If w外出外泊先.終了_確認済み Then
                        oスケジュール情報.Is未記録のため不在のはずが在宅中 = True
                    End If
                End If
            End If
            ' A record that ended before today without a confirmed end overrides the check above.
            ' For example, 04-01 to 04-03 with nothing confirmed and today 04-05 ends with only
            ' the second flag set.
            If w外出外泊先.終了日時 < fc.d日付関係.当日() Then
                If w外出外泊先.終了_確認済み = False Then
                    oスケジュール情報.Is未記録のため不在のはずが在宅中 = False
                    oスケジュール情報.Is未記録のため在宅中のはずが不在 = True
                End If
            End If

        End If

    End Sub

    ''' <summary>
    ''' キャッシュデータ を検索する
    ''' </summary>
    Public Function Find利用者_部屋情報データ( _
        ByVal iFK_利用者 As String, _
        ByVal i対象年月日 As Date _
        ) As cデータ_予約情報

        ' Returns the first reservation covering the date, counting its whole end day. Unconfirmed
        ' reservations are included, and Nothing comes back when none matches.
        Dim item As cデータ_予約情報

        For Each item In 部屋予約情報_リスト
            With item
                If .FK_利用者 = iFK_利用者 AndAlso _
                    .開始日 <= i対象年月日 AndAlso _
                    i対象年月日 <= CType(fc.d日付関係.西暦YMD(.終了日) & " 23:59:59", DateTime) Then

                    Return item

                End If

            End With
        Next

        Return Nothing

    End Function

    ''' <summary>
    ''' キャッシュデータ を検索する
    ''' </summary>
    Public Function Find利用者_部屋情報データ( _
        ByVal iFK_利用者 As String, _
        ByVal i開始年月日 As Date, _
        ByVal i終了年月日 As Date _
        ) As cデータ_予約情報

        ' Returns the first reservation of this resident whose period overlaps the given range,
        ' according to Isお互いの期間が重なっている. Returns Nothing when none overlaps.
        Dim item As cデータ_予約情報

        For Each item In 部屋予約情報_リスト
            With item
                If .FK_利用者 = iFK_利用者 Then

                    If fc.d日付関係.Isお互いの期間が重なっている(.開始日, .終了日, i開始年月日, i終了年月日, True) Then

                        Return item

                    End If

                End If
            End With
        Next

        Return Nothing

    End Function

    ''' <summary>
    ''' The helper always creates the object, so the result is never Nothing. A resident without a
    ''' reservation comes back with an empty room name and Is未契約 True.
    ''' </summary>
    Public Function Find利用者( _
        ByVal iFK_利用者 As String, _
        ByVal i対象年月日_時分 As DateTime, _
        Optional ByVal is施設在所者のみ対象 As Boolean = False, _
        Optional ByVal is外泊の初日と最終日は外泊としない As Boolean = False _
        ) As cスケジュール情報

        Dim s As cスケジュール情報
        s = Nothing
        get部屋予約と外出外泊情報(s, iFK_利用者, i対象年月日_時分, is外泊の初日と最終日は外泊としない)
        Return s

    End Function

    Public Function Find入居中の利用者_対象年月分( _
        ByVal iFK_利用者 As String, _
        ByVal i対象年月 As Integer, _
        Optional ByVal is月内の全ての日をチェックする As Boolean = False _
        ) As cスケジュール情報


        Dim s As cスケジュール情報
        ' The first day of the month is tried first, and the last day only when no room was found.
        ' An unconfirmed reservation found on the first day returns Nothing without consulting the
        ' last day.
        s = Find利用者(iFK_利用者, fc.d日付関係.月初(fc.d日付関係.西暦YM_Int2Date月初(i対象年月)))
        If s Is Nothing OrElse s.部屋名称 = "" Then
            s = Find利用者(iFK_利用者, fc.d日付関係.月末(fc.d日付関係.西暦YM_Int2Date月末(i対象年月)))
        End If


        If s Is Nothing Then
            If is月内の全ての日をチェックする Then
                Return find全ての日付で入居チェックする(iFK_利用者, i対象年月)
            End If
            Return Nothing

        ElseIf s.Is未契約 Then
            Return Nothing

        ElseIf s.部屋名称 = "" Then
            ' For a stay from the 15th to the 20th, neither end of the month has a room. With the
            ' flag set, the day scan then returns the 15th's result.
            If is月内の全ての日をチェックする Then
                Return find全ての日付で入居チェックする(iFK_利用者, i対象年月)
            End If
            Return Nothing

        Else

            Return s
        End If

    End Function

    ''' <summary>
    ''' Tries each day from 1 to the month's last day. It returns the first day that has a confirmed
    ''' reservation with a room name, or Nothing.
    ''' </summary>
    Private Function find全ての日付で入居チェックする(ByVal iFK_利用者 As String, ByVal i対象年月 As Integer) As cスケジュール情報

        Dim l最終日 As Integer = fc.d日付関係.日付D_Int(fc.d日付関係.西暦YM_Int2Date月末(i対象年月))

        Dim s As cスケジュール情報 = Nothing

        For i日付D As Integer = 1 To l最終日
            s = Find利用者(iFK_利用者, fc.d日付関係.西暦YM_Int2Date日指定(i対象年月, i日付D))

            If s IsNot Nothing Then
                If False = s.Is未契約 Then
                    If "" <> s.部屋名称 Then

                        Return s

                    End If
                End If
            End If
        Next

        Return Nothing

    End Function

    Public Function Getスケジュール情報リスト( _
        ByVal i対象年月日_時分 As DateTime, _
        Optional ByVal is施設在所者のみ対象 As Boolean = False, _
        Optional ByVal is未契約は無視する As Boolean = True _
        ) As List(Of cスケジュール情報)

        Dim w作成時の情報リスト As List(Of cスケジュール情報)
        ' Because residents without a reservation start as uncontracted, the default of is未契約は無視する
        ' also drops them. Only residents holding a confirmed reservation at that moment remain.
        w作成時の情報リスト = makeスケジュール_リスト("", i対象年月日_時分, is施設在所者のみ対象)

        Dim ret As New List(Of cスケジュール情報)

        Dim w利用者情報_スケジュール As cスケジュール情報
        For Each w利用者情報_スケジュール In w作成時の情報リスト
            If is施設在所者のみ対象 AndAlso w利用者情報_スケジュール.部屋名称 = "" Then Continue For

            If is未契約は無視する AndAlso w利用者情報_スケジュール.Is未契約 Then Continue For

            ret.Add(w利用者情報_スケジュール)
        Next

        Return ret

    End Function

    Public Function Count居住日数_課金コード指定( _
        ByVal i計算方法 As en居住日数計算方法, _
        ByVal iFK_利用者 As String, _
        ByVal i課金コード As String _
        ) As Integer

        Dim b有料サービス中はなにもしないという指定の項目がある As Boolean = False


        Dim ret As Integer = 0
        ' Zero means no paid day has been seen yet. Day numbers start at 1.
        Dim w実働開始日, w最終日 As Integer
        Dim w終了日 As Integer = 0

        Dim w予約ひとつ As cデータ_予約情報
        Dim wカウント計算対象日 As Date
        Dim w有料サービス As cデータ_登録_有料サービス

        '利用者指定した予約情報から
        '一ヶ月
        For i日付D As Integer = 1 To fc.d日付関係.日付D_Int(対象年月_終了日)

            ' Each day of the month is built on 対象年月_開始日, so the period is treated as one month.
            wカウント計算対象日 = fc.d日付関係.西暦YMD_Date日指定(対象年月_開始日, i日付D)
            w予約ひとつ = Find利用者_部屋情報データ(iFK_利用者, wカウント計算対象日)

            If w予約ひとつ Is Nothing Then
                'データ削除済み。退所
                Continue For
            End If

            ' A reservation with an empty room code counts toward nothing.
            If w予約ひとつ.FK_部屋コード = "" Then
                'データ削除済み。退所

            Else
                If Not w予約ひとつ.予約確定フラグ Then
                    '未契約は無視する
                    Continue For
                End If
                ' An empty initial value for this billing code marks a free day, which is counted
                ' in ret. Any other value marks a paid day, which is tracked below.
                If "" = w予約ひとつ.f_GetString初期値項目(cデータ_予約情報.enum項目ID.居住, i課金コード, Nothing, Nothing) Then
                    '無料サービス。居住日数はカウントする。
                    w有料サービス = cデータ_登録_有料サービス.Find(i課金コード)
                    ret += 1
                    Continue For
                End If

                '集計対象。有料サービスの内容
                b有料サービス中はなにもしないという指定の項目がある = True

                '居住開始日
                If 0 = w実働開始日 Then w実働開始日 = i日付D
                If 0 < w実働開始日 Then w最終日 = i日付D
                w終了日 += 1
            End If
        Next

        ' Once any paid day is seen, the free-day count in ret is dropped and the result comes
        ' from the paid-day trackers. With no paid day at all, ret is returned.
        If b有料サービス中はなにもしないという指定の項目がある Then
        Else
            Return ret
        End If

        ' Paid days 3–5 and 10–12 give 12 − 3 + 1 = 10 under the first-to-last method, and 6 under
        ' the exact method.
        If 0 = w実働開始日 Then
            Return 0
        ElseIf en居住日数計算方法.最初の日から最終日までで途中不在でも関係なし = i計算方法 Then
            '※最初の入所日から最終日まで数える。
            Return w最終日 - w実働開始日 + 1
        ElseIf en居住日数計算方法.正確に居住している日数 = i計算方法 Then
            Return w終了日
        Else
            'それ以外の場合
            Return 0
        End If

    End Function

    ''' <summary>
    ''' Holds per-resident results: identity and termination data from the cache, room details from
    ''' a reservation, and absence details from outing records. Service-kind flags are set only
    ''' through サービス種類.
    ''' </summary>
    Public Class cスケジュール情報
        Public FK_利用者 As String
        Public 利用者名 As String
        Public Isその他_居宅 As Boolean
        Public Is通所 As Boolean
        Public Is短期 As Boolean
        Public Is入所 As Boolean
        Public Is生活介護 As Boolean
        Public Is居住 As Boolean
        Public Is未契約 As Boolean
        Public 表示用通番 As Integer
        Public フロア情報 As String
        Public 部屋名称 As String
        Public ヘッド名称 As String
        Public 家賃 As Integer
        Public Is外出 As Boolean
        Public 外出_開始日時 As DateTime
        Public 外出_終了日時 As DateTime
        Public 外出先 As String
        Public Is外泊 As Boolean
        Public 外泊_開始日時 As DateTime
        Public 外泊_終了日時 As DateTime
        Public 外泊先 As String
        Public Is面会 As Boolean
        Public 面会_開始日時 As DateTime
        Public 面会_終了日時 As DateTime
        Public 面会者 As String
        Public Is受診 As Boolean
        Public 受診_開始日時 As DateTime
        Public 受診_終了日時 As DateTime
        Public 受診先 As String
        Public 受診料 As String
        Public 受診料_払い済みフラグ As Boolean
        Public Is未記録のため不在のはずが在宅中 As Boolean
        Public Is未記録のため在宅中のはずが不在 As Boolean
        Public サービス中止日 As DateTime
        Public 退所日 As DateTime
        Public 中止または退所理由 As String
        Public ベッドの種類 As String
        Public 部屋情報_入所日 As DateTime
        Public 部屋情報_退所日 As DateTime

        ''' <summary>
        ''' Shadows hides Object.ToString rather than overriding it, so a call through an Object
        ''' reference uses the base text. The text lists name and key, room and bed, then each
        ''' active absence in Japanese-era dates; the medical fee is formatted as currency with ●
        ''' for paid and × otherwise.
        ''' </summary>
        Public Shadows Function ToString() As String
            Dim ret As String = ""
            ret &= 利用者名 & "(" & FK_利用者 & ")"
            ret &= " " & 部屋名称 & "：" & ヘッド名称
            If Is外泊 Then
                ret &= " 《外泊》" & fc.d日付関係.和暦YMDHM(外泊_開始日時) & " ～ " & fc.d日付関係.和暦YMDHM(外泊_終了日時) & "→" & 外泊先
            End If
            If Is外出 Then
                ret &= " 《外出》" & fc.d日付関係.和暦YMDHM(外出_開始日時) & " ～ " & fc.d日付関係.和暦YMDHM(外出_終了日時) & "→" & 外出先
            End If
            If Is面会 Then
                ret &= " 《面会》" & fc.d日付関係.和暦YMDHM(面会_開始日時) & " ～ " & fc.d日付関係.和暦YMDHM(面会_終了日時) & "：" & 面会者
            End If
            If Is受診 Then
                ret &= " 《受診》" & fc.d日付関係.和暦YMDHM(受診_開始日時) & " ～ " & fc.d日付関係.和暦YMDHM(受診_終了日時) & "→" & 受診先 & _
                    " 料金：" & String.Format("{0:C}", fc.ToInt(受診料, True)) & _
                    " 済：" & CStr(IIf(受診料_払い済みフラグ, "●", "×"))
            End If
            Return ret
        End Function

        ''' <summary>
        ''' Each listed code only sets its flag to True and never clears one, so several assignments
        ''' accumulate. For example, 21 then 51 leave both Is短期 and Is入所 True. An unlisted code
        ''' changes nothing.
        ''' </summary>
        Public WriteOnly Property サービス種類() As Integer
            Set(ByVal value As Integer)
                If 15 = value OrElse 65 = value Then Is通所 = True
                If 16 = value OrElse 66 = value Then Is通所 = True
                If 21 = value OrElse 24 = value Then Is短期 = True
                If 22 = value OrElse 25 = value Then Is短期 = True
                If 51 = value OrElse 52 = value Then Is入所 = True
                If 32 = value OrElse 37 = value Then Is生活介護 = True
                If 33 = value OrElse 35 = value Then Is生活介護 = True
                If 11 = value OrElse 61 = value OrElse _
                   12 = value OrElse 62 = value OrElse _
                   13 = value OrElse 63 = value OrElse _
                   14 = value OrElse 64 = value OrElse _
                   31 = value OrElse 34 = value OrElse _
                   71 = value OrElse 72 = value OrElse _
                   74 = value OrElse 73 = value OrElse _
                   75 = value Then
                    Isその他_居宅 = True
                End If
            End Set
        End Property

        ''' <summary>
        ''' Is生活介護 does not count toward in-facility use. Being out, away overnight or uncontracted
        ''' always gives False.
        ''' </summary>
        Public ReadOnly Property Is施設利用中() As Boolean
            Get
                Return Not Is外泊 AndAlso Not Is外出 AndAlso Not Is未契約 AndAlso _
                    (Isその他_居宅 OrElse Is通所 OrElse Is短期 OrElse Is入所)
            End Get
        End Property

        ''' <summary>
        ''' This is a substring test on the bed type. A Nothing bed type makes InStr return 0, so
        ''' the result is False.
        ''' </summary>
        Public ReadOnly Property Is個室() As Boolean
            Get
                Return 0 < InStr(ベッドの種類, "個室")
            End Get
        End Property

        Public ReadOnly Property Is多床室() As Boolean
            Get
                Return 0 < InStr(ベッドの種類, "多床")
            End Get
        End Property
    End Class

End Class
