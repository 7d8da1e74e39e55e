' Keeps the weekly and monthly schedule lists of c請求_月単位情報 in step with a just-edited schedule,
' and builds and validates the 日割 periods of month-unit services. Set月単位情報_吹き出しClosed直後_週間スケジュール
' copies 加算 flags and per-type settings from iスケジュールデータ_基本 onto the c週間DB_データ and c月間DB_データ
' entries with the same サービス種類 and 事業所, choosing the concrete schedule class by the service-type
' number. f_Make日割期間 collects the month's known 日割 periods day by day, adds the one being entered,
' and returns them sorted. f_Check日割期間_月単位サービス returns error messages, which are empty when the
' checks pass. It checks either a schedule being entered or, when none is given, the stored
' monthly records. Option Strict Off is needed because several branches assign the base object
' straight to a variable of a derived schedule type without a cast.
Option Strict Off
Option Explicit On

Imports System.Collections.Generic
Imports jp.co.calbetor.fc.fcReports

Partial Public Class c請求_月単位情報

    ''' <summary>
    ''' Works only by setting fields on the elements of both lists; the lists themselves are neither
    ''' replaced nor resized. Medical home-nursing schedules (Is医療訪問看護スケジュール) leave both lists
    ''' untouched.
    ''' </summary>
    Public Sub Set月単位情報_吹き出しClosed直後_週間スケジュール(ByRef iスケジュールデータ_基本 As c請求_基本, _
                                                     ByVal io週間スケジュール_リスト As List(Of c週間DB_データ), _
                                                     ByVal io月間スケジュール_リスト As List(Of c月間DB_データ))

        'bug要注意!...メソッドの呼び出し直後の
        'Run.吹き出し表示直前のスケジュールのデータ
        'が有効なこと

        If iスケジュールデータ_基本.Is医療訪問看護スケジュール Then Exit Sub

        '------------------
        'サービス種類 共通

        Dim サービス種類 As Integer

        サービス種類 = iスケジュールデータ_基本.intサービス種類

        ' Common step for every service type: matching weekly entries take the base schedule's
        ' four 対象_XX_ flag values. Entries of another サービス種類 or another 事業所 keep their own values.
        For Each 週間 As c週間DB_データ In io週間スケジュール_リスト

            If 週間.Intサービス種類 <> サービス種類 Then Continue For
            If 週間.FK_サービス事業所 <> iスケジュールデータ_基本.FK_事業所 Then Continue For

            週間.対象_XX_サービス提供体制強化加算 = iスケジュールデータ_基本.対象_XX_サービス提供体制強化
            週間.対象_XX_介護職員処遇改善加算 = iスケジュールデータ_基本.対象_XX_介護職員処遇改善加算
            週間.対象_XX_中山間地域事業所加算 = iスケジュールデータ_基本.対象_XX_中山間地域事業所
            週間.対象_XX_中山間地域利用者加算 = iスケジュールデータ_基本.対象_XX_中山間地域利用者

        Next

        ' Same copy for the monthly entries, so weekly and monthly lists agree after the call.
        ' Note that 対象_XX_サービス提供体制強化加算 is fed from 対象_XX_サービス提供体制強化 on the base object.
        For Each 月間 As c月間DB_データ In io月間スケジュール_リスト

            If 月間.Intサービス種類 <> サービス種類 Then Continue For
            If 月間.FK_サービス事業所 <> iスケジュールデータ_基本.FK_事業所 Then Continue For

            月間.対象_XX_サービス提供体制強化加算 = iスケジュールデータ_基本.対象_XX_サービス提供体制強化
            月間.対象_XX_介護職員処遇改善加算 = iスケジュールデータ_基本.対象_XX_介護職員処遇改善加算
            月間.対象_XX_中山間地域事業所加算 = iスケジュールデータ_基本.対象_XX_中山間地域事業所
            月間.対象_XX_中山間地域利用者加算 = iスケジュールデータ_基本.対象_XX_中山間地域利用者

        Next

        '------------------
        'サービス種類 別

        '------------
        '訪問介護

        If 11 = サービス種類 Then
            ' For type 11 the base object must be a c月間スケジュール11_訪問介護, or DirectCast throws
            ' InvalidCastException. Only the weekly list receives 生活機能向上連携加算.
            Dim objスケジュール = DirectCast(iスケジュールデータ_基本, c月間スケジュール11_訪問介護)

            For Each 週間_11 As c週間DB_データ In io週間スケジュール_リスト
                If サービス種類 = 週間_11.Intサービス種類 Then
                    If objスケジュール.FK_事業所 = 週間_11.FK_サービス事業所 Then
                        週間_11.対象_11_生活機能向上連携加算 = objスケジュール.有無_生活機能向上連携加算
                    End If
                End If
            Next
        End If

        '------------
        '介護予防訪問介護
        If 61 = サービス種類 Then
            ' Type 61 writes into the same 対象_11_生活機能向上連携加算 field used for type 11, reading from a
            ' c月間スケジュール61_予防訪問介護 base.
            Dim objスケジュール = DirectCast(iスケジュールデータ_基本, c月間スケジュール61_予防訪問介護)

            For Each 週間_61 As c週間DB_データ In io週間スケジュール_リスト
                If サービス種類 = 週間_61.Intサービス種類 Then
                    If objスケジュール.FK_事業所 = 週間_61.FK_サービス事業所 Then
                        週間_61.対象_11_生活機能向上連携加算 = objスケジュール.有無_生活機能向上連携加算
                    End If
                End If
            Next

        End If


        '------------
        '訪問看護

        If 13 = サービス種類 OrElse _
           63 = サービス種類 Then

            ' Unlike the 11 and 61 branches, this one is guarded by TypeOf, so a base of another
            ' class for type 13 or 63 simply skips the nursing update.
            If TypeOf iスケジュールデータ_基本 Is c月間スケジュール13_訪問看護 Then

                Dim obj月間スケジュール_13_訪問看護 As c月間スケジュール13_訪問看護

                obj月間スケジュール_13_訪問看護 = iスケジュールデータ_基本

                For Each 週間 As c週間DB_データ In io週間スケジュール_リスト

                    ' This loop accepts weekly entries of both 13 and 63 whatever the base's own
                    ' type is. A 13 schedule therefore also updates 63 entries of the same 事業所,
                    ' and vice versa.
                    If 13 <> 週間.Intサービス種類 AndAlso _
                        63 <> 週間.Intサービス種類 Then Continue For
                    If obj月間スケジュール_13_訪問看護.FK_事業所 <> 週間.FK_サービス事業所 Then Continue For

                    週間.hi = obj月間スケジュール_13_訪問看護.有無_介護連携強化加算
                    週間.対象_13_介護連携強化加算_出席日 = obj月間スケジュール_13_訪問看護.摘要_連携加算_出席日

                Next


            End If

        End If


        '資格者区分 対象_13_資格者区分

        If 13 = サービス種類 OrElse _
               63 = サービス種類 Then

            '訪問看護

            If TypeOf iスケジュールデータ_基本 IsNot c月間スケジュール13_訪問看護 Then

            Else

                Dim obj月間スケジュール_13_訪問看護 As c月間スケジュール13_訪問看護

                obj月間スケジュール_13_訪問看護 = iスケジュールデータ_基本

                ' The per-day flag is worked out only when the base schedule's 資格者区分 converts to
                ' 2. Other values leave every 対象_13_強制でリハビリ2超 field as it is.
                If 2 = fc.ToInt(obj月間スケジュール_13_訪問看護.資格者区分, False) Then

                    Dim b強制リハビリ2超該当 As Boolean

                    ' Computed once, outside the day loop: True only when 有無_強制でリハビリ2超 converts to
                    ' 2.
                    b強制リハビリ2超該当 = 2 = fc.ToInt(obj月間スケジュール_13_訪問看護.有無_強制でリハビリ2超, False)

                    ' Walks days 1 to 31; a day counts only when サービス日(8, i) is positive.
                    For i = 1 To 31
                        If 0 < iスケジュールデータ_基本.日付リスト.サービス日(8, i) Then

                            'ここに、 i により 日が取得できること
                            Dim str各日_曜 As String

                            ' Builds the weekday text of day i in the month of サービス開始_日時. It is
                            ' compared with the weekly entry's 対象_曜日 and with the weekday of each
                            ' monthly entry's start date, so both sides must use the 曜日_String
                            ' format.
                            str各日_曜 = fc.d日付関係.曜日_String(fc.d日付関係.西暦YMD_Date日指定(iスケジュールデータ_基本.サービス開始_日時, i))

                            '週間
                            For Each d週間 As c週間DB_データ In io週間スケジュール_リスト

                                ' Here weekly entries must match the base's exact サービス種類, unlike
                                ' the 13/63 loop above.
                                If サービス種類 <> d週間.Intサービス種類 Then Continue For
                                If iスケジュールデータ_基本.FK_事業所 <> d週間.FK_サービス事業所 Then Continue For

                                If 0 < InStr(d週間.対象_サービスコード名称, "定期") Then

                                    '対象_サービスコード名称"定期"を含む場合 は 除く

                                Else
                                    If str各日_曜 = d週間.対象_曜日 Then

                                        ' Only entries whose own 資格者区分 is 2 get the flag. The base
                                        ' values do not change inside the day loop, so an entry
                                        ' hit on several days receives the same value each time.
                                        If 2 = fc.ToInt(d週間.対象_13_資格者区分, False) Then

                                            If b強制リハビリ2超該当 Then
                                                d週間.対象_13_強制でリハビリ2超 = cVal._2該当()
                                            Else
                                                d週間.対象_13_強制でリハビリ2超 = cVal._1非該当()
                                            End If

                                        Else

                                        End If

                                    Else
                                        'str各日_曜に該当しない
                                    End If
                                End If
                            Next

                            '月間
                            For Each d月間 As c月間DB_データ In io月間スケジュール_リスト

                                If サービス種類 <> d月間.Intサービス種類 Then Continue For
                                If iスケジュールデータ_基本.FK_事業所 <> d月間.FK_サービス事業所 Then Continue For

                                If 0 < InStr(d月間.対象_サービスコード名称, "定期") Then

                                    '対象_サービスコード名称"定期"を含む場合 は 除く

                                Else
                                    ' Monthly entries carry no stored weekday, so it is derived
                                    ' from each entry's own サービス開始日時.
                                    If str各日_曜 = fc.d日付関係.曜日_String(d月間.サービス開始日時) Then

                                        If 2 = fc.ToInt(d月間.対象_13_資格者区分, False) Then

                                            If b強制リハビリ2超該当 Then
                                                d月間.対象_13_強制でリハビリ2超 = cVal._2該当()
                                            Else
                                                d月間.対象_13_強制でリハビリ2超 = cVal._1非該当()
                                            End If

                                        Else

                                        End If

                                    Else
                                        'str各日_曜に該当しない
                                    End If
                                End If
                            Next

                        Else
                            '指定日が設定されていない
                        End If
                    Next
                Else
                    '訪問看護
                    '資格者区分 対象_13_資格者区分
                    '看護師　⇒　指定日はない

                End If
            End If

        End If

        '-------------
        '定期巡回看護
        If 76 = サービス種類 Then

            ' Type 76 requires a c月間スケジュール76_定期巡回随時訪問介護看護 base, or DirectCast throws. The weekly
            ' 訪問介護看護費区分 is overwritten first, so the test below reads the new value.
            Dim objスケジュール = DirectCast(iスケジュールデータ_基本, c月間スケジュール76_定期巡回随時訪問介護看護)

            For Each 週間_76 As c週間DB_データ In io週間スケジュール_リスト
                If 76 = 週間_76.Intサービス種類 Then
                    If objスケジュール.FK_事業所 = 週間_76.FK_サービス事業所 Then
                        週間_76.対象_76_訪問介護看護_訪問介護看護費区分 = objスケジュール.訪問介護看護費区分

                        ' With 区分 1 or 3, a set 看護サービス flag is turned off; with any other value
                        ' the flag is left as is.
                        If 1 = fc.ToInt(週間_76.対象_76_訪問介護看護_訪問介護看護費区分, False) OrElse
                           3 = fc.ToInt(週間_76.対象_76_訪問介護看護_訪問介護看護費区分, False) _
                        Then '訪問看護 OrElse 特別地域訪問看護

                            If True = 週間_76.対象_76_訪問介護看護_看護サービス Then
                                週間_76.対象_76_訪問介護看護_看護サービス = False
                            End If

                        End If
                    End If
                End If

            Next

        End If

        '-------------
        '訪問リハ
        If 14 = サービス種類 Then

            ' Relies on the implicit narrowing conversion allowed by Option Strict Off. The base
            ' must really be a c月間スケジュール14_訪問リハ, or the assignment throws.
            Dim obj月間スケジュール_14_訪問リハ As c月間スケジュール14_訪問リハ

            obj月間スケジュール_14_訪問リハ = iスケジュールデータ_基本

            ' Each matching weekly entry gets the text "2.あり" or "1.なし", chosen by the Boolean
            ' 有無_Is訪問介護連携加算.
            For Each 週間 As c週間DB_データ In io週間スケジュール_リスト

                If サービス種類 <> 週間.Intサービス種類 Then Continue For
                If obj月間スケジュール_14_訪問リハ.FK_事業所 <> 週間.FK_サービス事業所 Then Continue For

                週間.対象_14_訪問介護連携加算 = IIf(obj月間スケジュール_14_訪問リハ.有無_Is訪問介護連携加算, _
                                                     "2.あり", _
                                                     "1.なし")

            Next

        End If

        '-------------
        '介護予防訪問リハ
        If 64 = サービス種類 Then

            ' Same as the 14 branch but for type 64, writing the 対象_64_ field from a
            ' c月間スケジュール64_予防訪問リハ base.
            Dim obj月間スケジュール_64_予防訪問リハ As c月間スケジュール64_予防訪問リハ

            obj月間スケジュール_64_予防訪問リハ = iスケジュールデータ_基本

            For Each 週間 As c週間DB_データ In io週間スケジュール_リスト

                If サービス種類 <> 週間.Intサービス種類 Then Continue For
                If obj月間スケジュール_64_予防訪問リハ.FK_事業所 <> 週間.FK_サービス事業所 Then Continue For

                週間.対象_64_訪問介護連携加算 = IIf(obj月間スケジュール_64_予防訪問リハ.有無_Is訪問介護連携加算, _
                                                     "2.あり", _
                                                     "1.なし")

            Next

        End If

        '-------------
        For Each 週間 As c週間DB_データ In io週間スケジュール_リスト

            ' This final pass covers the weekly list only; the monthly list gets no 市町村独自加算 value
            ' here.
            If サービス種類 <> 週間.Intサービス種類 Then Continue For
            If iスケジュールデータ_基本.FK_事業所 <> 週間.FK_サービス事業所 Then Continue For

            ' Type 71 reads its value through DirectCast, so a base of another class throws here.
            If 71 = サービス種類 Then
                週間.対象_71_夜間訪問_市町村独自加算 = DirectCast(iスケジュールデータ_基本, c月間スケジュール71_夜間訪問介護).市町村独自加算
            End If

            ' Types 73, 75 and 76 all write the same 対象_7X_小規模多機能_市町村独自加算 field, each reading from
            ' its own schedule class through implicit conversion.
            If 73 = サービス種類 Then
                Dim obj月間スケジュール_73_小規模多機能 As c月間スケジュール73_小規模多機能

                obj月間スケジュール_73_小規模多機能 = iスケジュールデータ_基本
                週間.対象_7X_小規模多機能_市町村独自加算 = obj月間スケジュール_73_小規模多機能.市町村独自加算
            End If

            If 75 = サービス種類 Then
                Dim obj月間スケジュール_75_予防小規模多機能 As c月間スケジュール75_予防小規模多機能

                obj月間スケジュール_75_予防小規模多機能 = iスケジュールデータ_基本
                週間.対象_7X_小規模多機能_市町村独自加算 = obj月間スケジュール_75_予防小規模多機能.市町村独自加算
            End If
            ' For 76 the shared 7X field is used as well, so a 76 weekly entry carries its 市町村独自加算
            ' there rather than in a 76-specific field.
            If 76 = サービス種類 Then
                Dim obj月間スケジュール_76_定期巡回随時訪問介護看護 As c月間スケジュール76_定期巡回随時訪問介護看護

                obj月間スケジュール_76_定期巡回随時訪問介護看護 = iスケジュールデータ_基本
                週間.対象_7X_小規模多機能_市町村独自加算 = obj月間スケジュール_76_定期巡回随時訪問介護看護.市町村独自加算
            End If

        Next

    End Sub

    ''' <summary>
    ''' Returns the 日割 periods of the target month for one service type, plus the period being
    ''' entered, sorted by c日割_期間's comparison.
    ''' </summary>
    Public Function f_Make日割期間(ByVal iサービス種類 As Integer, _
                                   ByVal i被保険者証情報 As c請求_保険証情報, _
                                   ByVal i入力中期間_開始日 As Integer, _
                                   ByVal i入力中期間_終了日 As Integer _
                                   ) As List(Of c日割_期間)
        Dim lst期間リスト = New List(Of c日割_期間)()

        Dim i日数E As Integer
        Dim i日数S As Integer = 1

        ' The end day starts at the last day of Me.XX_対象年月 and may be shortened below for type 76.
        i日数E = fc.d日付関係.日付D_Int(fc.d日付関係.月末(Me.XX_対象年月))

        ' Only type 76 narrows the scanned days around a mid-month change. Example with 月途中_変更日 =
        ' 15: Is月途中_予防_居宅 scans days 15 to the month end, and Is月途中_居宅_予防 scans days 1 to 14.
        ' Other service types always scan the whole month.
        If 76 = iサービス種類 Then
            If i被保険者証情報.Is月途中_予防_居宅 Then
                i日数S = i被保険者証情報.月途中_変更日
            ElseIf i被保険者証情報.Is月途中_居宅_予防 Then
                i日数E = i被保険者証情報.月途中_変更日 - 1
            End If
        End If

        ' Each day looks up the stored period that contains it. A period spanning several days is
        ' therefore found once per day and handed to c日割_期間.Add with the same bounds each time.
        For i As Integer = i日数S To i日数E
            Dim day = c日割フィールド対応情報.f_find日割期間_指定日を含む(Me, _
                                                               iサービス種類, _
                                                               i)
            If day IsNot Nothing Then
                c日割_期間.Add(lst期間リスト, day.開始日付, day.終了日付)
            End If
        Next
        ' A start day of 0 or below means no period is being entered, and nothing is added.
        If (0 < i入力中期間_開始日) Then c日割_期間.Add(lst期間リスト, i入力中期間_開始日, i入力中期間_終了日)

        ' A fresh c日割_期間 instance serves as the comparer, so the list comes back in that class's
        ' order.
        lst期間リスト.Sort(New c請求_月単位情報.c日割_期間)
        Return lst期間リスト
    End Function

    ''' <summary>
    ''' Checks the 日割 and 月単位 schedules of one service type for consistency and returns the problems
    ''' as user-facing messages; an empty list means no problem. With i吹き出し_スケジュール set, it validates
    ''' that schedule against the stored monthly records. With Nothing, it checks the stored records
    ''' themselves, limited by iチェックオプション. Most checks return right after adding one message.
    ''' </summary>
    Public Function f_Check日割期間_月単位サービス(ByVal iサービス種類 As Integer, _
                                                   ByVal i月間DBスケジュール_リスト As List(Of c月間DB_データ), _
                                                   ByVal i保険証情報 As c請求_保険証情報, _
                                                   ByVal i公費_切替日 As Integer, _
                                                   ByVal iチェックオプション As c請求_月単位情報.enチェックオプション_月単位サービス, _
                                                   Optional ByVal i吹き出し_スケジュール As c請求_基本 = Nothing _
                                                   ) As List(Of String)

        Dim lstエラーメッセージ = New List(Of String)
        Dim dayfind As c請求_月単位情報.c日割_期間

        '日割の判定
        Dim b日割タイプ As Boolean
        Dim b既存_日割タイプ As Boolean
        Dim b月単位タイプ As Boolean

        Dim str_事業所 As String
        Dim str過去月末_事業所 As cSqlString
        Dim str過去月末_日割期間 As cSqlString

        Dim str過去月末_事業所_Flag As Boolean

        Dim i日割開始日 As Integer
        Dim i日割終了日 As Integer
        Dim i直前_日割開始日 As Integer
        Dim i直前_日割終了日 As Integer

        ' Builds the candidate records: same service type; for 13, only those whose 対象_13_サービス種別
        ' is 1; for 71, only Is夜間訪問_基本 rows or 介護費区分 2. Every later loop walks this filtered list,
        ' so the same-type tests inside them always pass.
        Dim lst月間_search = New List(Of c月間DB_データ)
        For Each 月間 As c月間DB_データ In i月間DBスケジュール_リスト

            If 月間.Intサービス種類 <> iサービス種類 Then Continue For

            '事業所ごとに 集計
            If 13 = 月間.Intサービス種類 Then
                If 1 <> fc.ToInt(月間.対象_13_サービス種別, False) Then Continue For
            End If

            ' 低所得者対策加算 等では検出しない
            If 71 = 月間.Intサービス種類 Then
                If Not (月間.Is夜間訪問_基本 OrElse
                    2 = fc.ToInt(月間.対象_71_夜間訪問_介護費区分, False)) Then Continue For
            End If

            lst月間_search.Add(月間)

        Next

        ' Four buckets indexed by the 76 訪問介護看護費区分 value, 0 to 3. Each bucket holds the "start-end
        ' " range strings of records with that 区分. The value is used directly as the index, so it
        ' must lie in 0 to 3.
        Dim lst_過去_複数_x月単位_訪問介護看護費区分別 As New List(Of List(Of String))

        lst_過去_複数_x月単位_訪問介護看護費区分別.Add(New List(Of String))
        lst_過去_複数_x月単位_訪問介護看護費区分別.Add(New List(Of String))
        lst_過去_複数_x月単位_訪問介護看護費区分別.Add(New List(Of String))
        lst_過去_複数_x月単位_訪問介護看護費区分別.Add(New List(Of String))

        str過去月末_事業所 = New cSqlString
        str過去月末_日割期間 = New cSqlString

        For Each 月間 As c月間DB_データ In lst月間_search

            ' Every record's 事業所 is added. Only records whose 事業所 equals List(0) also add their
            ' "start-end" range, so str過去月末_日割期間 holds the periods of the 事業所 at List(0).
            str過去月末_事業所.Add(月間.FK_サービス事業所, True, "", ",", "")
            If str過去月末_事業所.List(0) = 月間.FK_サービス事業所 Then
                '同じ事業所ならば 日割期間は 集約
                str過去月末_日割期間.Add(String.Format("{0}-{1}", 月間.対象_XX_日割開始日, 月間.対象_XX_日割終了日), True, "", ",", "")
            End If

            ' For 76, each record's range also goes into the bucket of its 訪問介護看護費区分; the cross-区分
            ' check at the end reads these buckets.
            If 76 = iサービス種類 Then
                lst_過去_複数_x月単位_訪問介護看護費区分別(fc.ToInt(月間.対象_76_訪問介護看護_訪問介護看護費区分, False)).Add(String.Format("{0}-{1} ", 月間.対象_XX_日割開始日, _
                    月間.対象_XX_日割終了日))
            End If
        Next

        ' True when str過去月末_事業所 holds more than one entry.
        str過去月末_事業所_Flag = 1 < str過去月末_事業所.List.Length

        '入力中の判定

        b日割タイプ = False
        ' These are the defaults for the branch without a schedule; there the ranges stay 0 and
        ' b日割タイプ stays False.
        i日割開始日 = 0
        i日割終了日 = 0
        i直前_日割開始日 = 0
        i直前_日割終了日 = 0
        str_事業所 = ""


        '過去月末 チェック
        If i吹き出し_スケジュール IsNot Nothing Then
            '現在 日割入力中のとき

            If i吹き出し_スケジュール.Is地域密着型_7X_初期加算行 Then Return lstエラーメッセージ
            ' From here on, the schedule being entered drives the checks; its 日割 range and 事業所 are
            ' captured once.
            b日割タイプ = i吹き出し_スケジュール.Is日割タイプ

            '入力中の日割期間と、過去の日割期間  にて
            i日割開始日 = i吹き出し_スケジュール.日割_サービス開始日付
            i日割終了日 = i吹き出し_スケジュール.日割_サービス終了日付
            str_事業所 = i吹き出し_スケジュール.FK_事業所

            ' A month-unit entry is refused when stored records exist and IsFind_UnMatch reports
            ' against the entry's 事業所, as the message requires 日割 when several 事業所 are billed.
            If Not str過去月末_事業所.IsEmpty Then
                '重複あり...

                '月単位サービスの場合
                If Not b日割タイプ AndAlso _
                    Not i吹き出し_スケジュール.Is地域密着型_7X_初期加算行 AndAlso _
                    str過去月末_事業所.IsFind_UnMatch(str_事業所) Then
                    lstエラーメッセージ.Add("複数事業所を算定するときは『日割』でスケジュールしてください。")

                    Return lstエラーメッセージ
                End If

            End If


            '過去月末_日割_事業所不一致
            For Each DB月間 As c月間DB_データ In lst月間_search
                If DB月間.Intサービス種類 <> iサービス種類 Then Continue For

                '事業所ごとに 集計
                If DB月間.Is地域密着型_7X_初期加算行 Then Continue For

                ' A stored record with exactly the same 日割 range but a different 事業所 stops the
                ' check. The message names that record's 事業所, looked up through mCashManager.
                If DB月間.対象_XX_日割開始日 = i吹き出し_スケジュール.日割_サービス開始日付 AndAlso _
                    DB月間.対象_XX_日割終了日 = i吹き出し_スケジュール.日割_サービス終了日付 Then
                    If DB月間.FK_サービス事業所 <> i吹き出し_スケジュール.FK_事業所 Then
                        Dim cash事業所 = mCashManager.Get_サービス事業所情報_PK_Key(DB月間.FK_サービス事業所)

                        lstエラーメッセージ.Add(String.Format("日割期間「{0}日～{1}日」の事業所が不一致です。 《{2}》", DB月間.対象_XX_日割開始日, _
                                                 DB月間.対象_XX_日割終了日, cash事業所.GetKobetuMeisyo(DB月間.Intサービス種類)))

                        Return lstエラーメッセージ
                        '継続不可能   
                    End If
                End If

                ' A stored record's type is decided by 対象_XX_日割開始日: positive means 日割, otherwise
                ' 月単位. Example: a stored 3–10 record with a month-unit entry gives the mixing
                ' error, and so does a stored 0 record with a 日割 entry.
                If 0 < DB月間.対象_XX_日割開始日 Then
                    If Not i吹き出し_スケジュール.Is日割タイプ Then
                        lstエラーメッセージ.Add("『日割』と『月単位』のスケジュールを混在できません。")
                        Return lstエラーメッセージ
                    End If
                Else
                    If i吹き出し_スケジュール.Is日割タイプ Then
                        lstエラーメッセージ.Add("『日割』と『月単位』のスケジュールを混在できません。")
                        Return lstエラーメッセージ
                    End If
                End If
            Next


            '日割区分開始日及び終了日
            If i保険証情報 IsNot Nothing Then
                '身障等は区分変更がないため  判定が不可能なため スルー
                If i保険証情報.Is月途中_居宅_居宅 OrElse _
                    i保険証情報.Is月途中_居宅_予防 OrElse _
                    i保険証情報.Is月途中_予防_居宅 OrElse _
                    i保険証情報.Is月途中_予防_予防 Then
                    ' A 居宅_居宅 change is ignored for types 61 and 71. Every other kind of change,
                    ' and every other service type, is tested against the entered range.
                    If i保険証情報.Is月途中_居宅_居宅 AndAlso _
                        (61 = iサービス種類 OrElse 71 = iサービス種類 _
                         ) _
                    Then
                        '介護予防訪問介護
                        '夜間対応型訪問介護
                    Else
                        '入力中の日割期間の途中に 区分変更日  確認
                        If i吹き出し_スケジュール IsNot Nothing Then
                            ' The change day must not fall inside the entered range after its
                            ' first day. Example with range 10–20: change day 15 gives an error,
                            ' since 10 < 15 and 15 <= 20. Change day 10 passes because 10 < 10 is
                            ' false. Change day 21 passes because 21 <= 20 is false.
                            If i吹き出し_スケジュール.日割_サービス開始日付 < i保険証情報.月途中_変更日 AndAlso _
                                i保険証情報.月途中_変更日 <= i吹き出し_スケジュール.日割_サービス終了日付 Then
                                lstエラーメッセージ.Add(String.Format("入力中の日割期間「{0}日～{1}日」途中に区分変更日「{2}日」が存在します。", _
                                                                      i吹き出し_スケジュール.日割_サービス開始日付, _
                                                                      i吹き出し_スケジュール.日割_サービス終了日付, _
                                                                      i保険証情報.月途中_変更日))
                                Return lstエラーメッセージ
                            End If
                        End If


                    End If
                End If
            End If


            ' The range the schedule had before the balloon opened comes from Run and is passed,
            ' together with the new range, to the overlap search.
            i直前_日割開始日 = Run.吹き出し表示直前の_スケジュールデータ_日割開始日
            i直前_日割終了日 = Run.吹き出し表示直前の_スケジュールデータ_日割終了日

            '既存の日割期間　と 重複する日割期間が存在しないこと    日割追加の場合の チェック
            dayfind = c日割フィールド対応情報.f_check日割期間の重なり(Me, iサービス種類, i日割開始日, i日割終了日, _
                                                                       i直前_日割開始日, i直前_日割終了日)

            ' A returned period means an overlap; its bounds go into the message.
            If Not dayfind Is Nothing Then
                lstエラーメッセージ.Add(String.Format("日割期間「{0}日～{1}日」は、既存の日割期間「{2}日～{3}日」と重なっています。", _
                                                      i日割開始日, i日割終了日, _
                                                      dayfind.開始日付, _
                                                      dayfind.終了日付))
                Return lstエラーメッセージ
            End If
            ' For a month-unit entry in a month with a 公費 switch day, a Nothing result from
            ' f_find日割期間途中の日付 is treated as an error.
            If Not i吹き出し_スケジュール.Is日割タイプ Then
                If 0 < i公費_切替日 Then
                    '月途中の公費切り替え月は   月単位サービスでは 作成不可
                    dayfind = c日割フィールド対応情報.f_find日割期間途中の日付(Me, _
                                                                    iサービス種類, _
                                                                    i公費_切替日)
                    If dayfind Is Nothing Then
                        lstエラーメッセージ.Add(String.Format("月途中の公費がある月は『月単位』ではなく『日割』でスケジュールしてください。"))
                        Return lstエラーメッセージ
                    End If
                End If
            End If

            ' Every check for the entered schedule has passed.
            Return lstエラーメッセージ

        Else
            ' b日割タイプ is still False here, so both type flags start False and are set only by what
            ' the records contain.
            b既存_日割タイプ = b日割タイプ
            b月単位タイプ = False
            ' Which mixing test fires depends on record order. Example: start days 0 then 5 set
            ' b月単位タイプ first, and the first test fires on the second record. Start days 5 then 0
            ' fire the second test instead.
            For Each DB月間 As c月間DB_データ In lst月間_search
                If DB月間.Intサービス種類 <> iサービス種類 Then Continue For

                '事業所ごとに 集計
                If DB月間.Is地域密着型_7X_初期加算行 Then Continue For

                If 0 < DB月間.対象_XX_日割開始日 Then
                    b既存_日割タイプ = True
                Else

                    b月単位タイプ = True
                End If

                If 0 < DB月間.対象_XX_日割開始日 AndAlso b月単位タイプ Then
                    lstエラーメッセージ.Add("『日割』と『月単位』のスケジュールを混在できません。")
                    Return lstエラーメッセージ
                End If
                If 0 = DB月間.対象_XX_日割開始日 Then
                    If b既存_日割タイプ Then
                        lstエラーメッセージ.Add("『日割』と『月単位』のスケジュールを混在できません。")
                        Return lstエラーメッセージ
                    End If
                End If

                ' i日割開始日 and i日割終了日 are still 0 in this branch, so f_find日割期間 is queried with 0–0.
                ' Only when it returns Nothing is the 区分 change day tested against the existing
                ' periods.
                If b既存_日割タイプ Then

                    '既存の日割期間　と 重複する日割期間が存在しないこと    日割追加の場合の チェック
                    If c日割フィールド対応情報.f_find日割期間(Me, iサービス種類, i日割開始日, i日割終了日) Is Nothing Then
                        '同期間の 日割期間が存在したときは  日割期間途中 は 判定しない

                        If i吹き出し_スケジュール Is Nothing Then
                            If i保険証情報 IsNot Nothing Then
                                If i保険証情報.Is月途中_居宅_居宅 OrElse _
                                    i保険証情報.Is月途中_居宅_予防 OrElse _
                                    i保険証情報.Is月途中_予防_居宅 OrElse _
                                    i保険証情報.Is月途中_予防_予防 Then
                                    If i保険証情報.Is月途中_居宅_居宅 AndAlso _
                                        (61 = iサービス種類 OrElse 71 = iサービス種類 _
                                         ) _
                                    Then
                                        '介護予防訪問介護
                                        '夜間対応型訪問介護
                                    Else
                                        ' A non-Nothing result is reported with that period's
                                        ' bounds and the change day.
                                        dayfind = c日割フィールド対応情報.f_find日割期間途中の日付(Me, _
                                                                            iサービス種類, _
                                                               i保険証情報.月途中_変更日)
                                        If dayfind Is Nothing Then
                                        Else

                                            lstエラーメッセージ.Add(String.Format("既存の日割期間「{0}日～{1}日」途中に区分変更日「{2}日」が存在します。", dayfind.開始日付, _
                                                                                  dayfind.終了日付, _
                                                                                  i保険証情報.月途中_変更日))
                                            Return lstエラーメッセージ
                                        End If
                                    End If
                                End If
                            End If
                        End If


                    End If

                Else
                    ' Month-unit records in a month with a 公費 switch day go through the same test
                    ' as in the entered-schedule branch.
                    If 0 < i公費_切替日 Then
                        '月途中の公費切り替え月は   月単位サービスでは 作成不可
                        dayfind = c日割フィールド対応情報.f_find日割期間途中の日付(Me, _
                                                                        iサービス種類, _
                                                                        i公費_切替日)
                        If dayfind Is Nothing Then
                            lstエラーメッセージ.Add(String.Format("月途中の公費がある月は『月単位』ではなく『日割』でスケジュールしてください。"))
                            Return lstエラーメッセージ
                        End If
                    End If
                End If

            Next

            '日割区分変更存在月は   日割タイプの追加をしなければならない
            If i吹き出し_スケジュール Is Nothing Then

                ' Runs only when at least one candidate record exists, because with no records
                ' neither flag is set.
                If b既存_日割タイプ OrElse b月単位タイプ Then
                    ' The insurance-card checks run for the 被保険者証タブ option or for 全てをチェック.
                    If iチェックオプション = c請求_月単位情報.enチェックオプション_月単位サービス.被保険者証タブ画面でのチェック OrElse _
                        iチェックオプション = c請求_月単位情報.enチェックオプション_月単位サービス.全てをチェック Then
                        If i保険証情報 IsNot Nothing Then
                            If i保険証情報.Is月途中_居宅_居宅 OrElse _
                                i保険証情報.Is月途中_居宅_予防 OrElse _
                                i保険証情報.Is月途中_予防_居宅 OrElse _
                                i保険証情報.Is月途中_予防_予防 Then
                                If i保険証情報.Is月途中_居宅_居宅 AndAlso _
                                    (61 = iサービス種類 OrElse 71 = iサービス種類 _
                                     ) _
                                Then
                                    '介護予防訪問介護
                                    '夜間対応型訪問介護
                                Else
                                    ' With a 区分 change, month-unit records are refused outright;
                                    ' 日割 records fail only when a period contains the change day.
                                    If b月単位タイプ Then
                                        lstエラーメッセージ.Add(String.Format("区分変更「{0}日」がある月は『月単位』ではなく『日割』でスケジュールしてください。", _
                                                                  i保険証情報.月途中_変更日))
                                        Return lstエラーメッセージ

                                    Else
                                        dayfind = c日割フィールド対応情報.f_find日割期間途中の日付(Me, iサービス種類, i保険証情報.月途中_変更日)

                                        If Not dayfind Is Nothing Then
                                            lstエラーメッセージ.Add(String.Format("日割期間「{0}日～{1}日」途中に区分変更日「{2}日」が存在します。", dayfind.開始日付, _
                                                                                  dayfind.終了日付, _
                                                                                  i保険証情報.月途中_変更日))
                                            Return lstエラーメッセージ

                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If

                    ' The 公費 switch check runs for the 公費情報タブ option or for 全てをチェック, and it fails
                    ' month-unit records only.
                    If iチェックオプション = c請求_月単位情報.enチェックオプション_月単位サービス.公費情報タブ画面でのチェック OrElse _
                        iチェックオプション = c請求_月単位情報.enチェックオプション_月単位サービス.全てをチェック Then
                        If 0 < i公費_切替日 Then
                            If b月単位タイプ Then
                                '月途中の公費切り替え月は   月単位サービスでは 作成不可
                                lstエラーメッセージ.Add(String.Format("月途中の公費がある月は『月単位』ではなく『日割』でスケジュールしてください。"))
                                Return lstエラーメッセージ

                            End If
                        End If
                    End If


                End If


            End If

            If i吹き出し_スケジュール Is Nothing Then
                ' With more than one 事業所 entry, month-unit records are refused, and for type 76
                ' the 日割 records are cross-checked by date.
                If str過去月末_事業所_Flag Then
                    If b月単位タイプ Then
                        lstエラーメッセージ.Add("複数事業所を算定するときは『日割』でスケジュールしてください。")
                        Return lstエラーメッセージ
                    End If
                    If 76 = iサービス種類 Then
                        '-----------------
                        '日割の場合も同期間は  過去同一の事業所
                        For Each 月間 As c月間DB_データ In lst月間_search

                            If iサービス種類 = 月間.Intサービス種類 Then
                                ' Each record of a 事業所 other than List(0) has its start day
                                ' checked against the List(0) 事業所's ranges. Exit For leaves only
                                ' the range loop, so several records can each add a message.
                                If str過去月末_事業所.List(0) <> 月間.FK_サービス事業所 Then
                                    'エラー
                                    '定期巡回_別事業所_同期間_OVER

                                    Dim iYMD As Integer
                                    iYMD = fc.d日付関係.日付D_Int(月間.サービス開始日時)

                                    Dim s As String
                                    For Each s In str過去月末_日割期間.List
                                        Dim aryYMD() As String

                                        aryYMD = Split(s, "-")
                                        ' Makes sure index 1 exists. Example: "3-9" gives "3" and
                                        ' "9"; a string with no "-" gives one piece plus a Nothing
                                        ' second element.
                                        ReDim Preserve aryYMD(1)

                                        If fc.ToInt(aryYMD(0), False) <= iYMD AndAlso _
                                            iYMD <= fc.ToInt(aryYMD(1), False) Then
                                            lstエラーメッセージ.Add(String.Format("「{0}日」は、別の事業所の日割期間「{1}日～{2}日」です。", iYMD, _
                                                                                   fc.ToInt(aryYMD(0), False), _
                                                                                    fc.ToInt(aryYMD(1), False)))

                                            Exit For
                                        End If
                                    Next

                                End If
                            End If
                        Next
                    End If
                End If
            End If

            If i吹き出し_スケジュール Is Nothing Then
                If 76 = iサービス種類 Then
                    ' The 訪問介護看護費区分 cross-check is skipped only for the 定期巡回_訪問介護看護費区分はチェックしない
                    ' option.
                    If iチェックオプション = c請求_月単位情報.enチェックオプション_月単位サービス.定期巡回_訪問介護看護費区分はチェックしない Then
                    Else

                        '定期巡回　限定
                        'iSELECT　の　結果のBirthDayにて 同日付の 訪問介護看護費区分の判定

                        Dim i指定日 As Integer

                        '過去月にて

                        '訪問介護看護費区分等の区分毎に 存在する  日付を　記録
                        For Each 月間DB_76 As c月間DB_データ In lst月間_search

                            If iサービス種類 = 月間DB_76.Intサービス種類 Then
                                '定期巡回
                                Dim i訪問介護看護費区分 As Integer

                                i訪問介護看護費区分 = fc.ToInt(月間DB_76.対象_76_訪問介護看護_訪問介護看護費区分, False)


                                ' Records with 区分 0 are not checked. Bucket 0 is also skipped by
                                ' the index loop below, which runs from 1 to Count - 1, that is 1
                                ' to 3.
                                If 0 = i訪問介護看護費区分 Then
                                    '訪問介護看護費選択なし
                                    Continue For
                                End If

                                ' Each record's start day is compared with the ranges of every
                                ' other nonzero 区分. Example: a 区分 1 record starting on day 4,
                                ' tested against bucket 2 holding "3-9 ", gives an error naming
                                ' 3–9.
                                For i_index As Integer = 1 To lst_過去_複数_x月単位_訪問介護看護費区分別.Count - 1

                                    If i_index = i訪問介護看護費区分 Then
                                        '同じ分類はスルー

                                    Else
                                        i指定日 = fc.d日付関係.日付D_Int(月間DB_76.サービス開始日時)

                                        Dim s As String
                                        For Each s In lst_過去_複数_x月単位_訪問介護看護費区分別(i_index)
                                            ' "1-5"
                                            Dim aryYMD() As String
                                            aryYMD = Split(s, "-")
                                            ReDim Preserve aryYMD(1)

                                            '日付のSearch
                                            If fc.ToInt(aryYMD(0), False) <= i指定日 AndAlso _
                                                i指定日 <= fc.ToInt(aryYMD(1), False) Then
                                                'エラー_複数訪問看護費区分_使用_SameDAY
                                                lstエラーメッセージ.Add(String.Format("「{0}日」は、異なる訪問介護看護費区分の日割期間「{1}日～{2}日」です。", i指定日, _
                                                                                        fc.ToInt(aryYMD(0), False), _
                                                                                         fc.ToInt(aryYMD(1), False)))
                                                Exit For
                                            End If
                                        Next

                                        ' Stops scanning the other 区分 of this record once any
                                        ' message exists.
                                        If 0 < lstエラーメッセージ.Count Then
                                            Exit For
                                        End If

                                    End If

                                Next

                            End If

                            ' Once the message list is non-empty, including messages from the 事業所
                            ' check above, the scan ends after the current record.
                            If 0 < lstエラーメッセージ.Count Then
                                Exit For
                            End If

                        Next

                    End If

                End If
            End If
            ' Returns every message gathered in this branch; the 76 date checks can contribute
            ' more than one.
            Return lstエラーメッセージ
        End If

    End Function


End Class
