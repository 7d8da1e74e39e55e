' Builds the service-type total labels and converts service-type codes between their home-care and
' preventive forms. It also turns one billing schedule entry into weekly or monthly database
' records. The shared functions are plain code lookups. The record builders read row 0 of
' 日付リスト.サービス日 (days 1 to 31) and the entry's start and end times. They get each blank record from
' an Overridable factory (スケジュールから週間DBデータ設定 or スケジュールから月間DBデータ設定) and then copy the entry's fields
' into it. The nested classes hold a per-day grid, public-expense figures, and three comparers
' that sort entries by joined string keys.
Partial Public Class c請求_基本


#Region "追加項目２ 2008.2.21"
    '  事業所区分追加　

#End Region




    ''' <summary>
    ''' Returns the total-row label for a service type, or "" when the code is not listed. All the
    ''' If tests run in turn, and no two codes overlap, so their order does not change the result.
    ''' For 23 and 26 only the first character of sisetuKubun23or26 picks the facility name. An
    ''' unlisted character such as "5" leaves that name empty, which gives "短期入所療養介護（）合計".
    ''' </summary>
    Public Shared Function Get合計サービス種類名称(ByVal syurui As Integer, ByVal sisetuKubun23or26 As String) As String
        Dim w名称 As String = ""

        If 11 = syurui Then w名称 = "訪問介護合計"
        If 12 = syurui Then w名称 = "訪問入浴介護合計"
        If 13 = syurui Then w名称 = "訪問看護合計"
        If 14 = syurui Then w名称 = "訪問リハビリテーション合計"
        If 15 = syurui Then w名称 = "通所介護合計"
        If 16 = syurui Then w名称 = "通所リハビリテーション合計"
        If 17 = syurui Then w名称 = "福祉用具貸与合計"
        If 21 = syurui Then w名称 = "短期入所生活介護合計"
        If 22 = syurui Then w名称 = "短期入所療養介護（介護老人保健施設）合計"
        If 23 = syurui Then
            Dim w施設区分名 As String = ""
            Select Case Mid(sisetuKubun23or26, 1, 1)
                Case "1"
                    w施設区分名 = "病院療養型"
                Case "2"
                    w施設区分名 = "診療所療養型"
                Case "3"
                    w施設区分名 = "認知症疾患型"
                Case "4"
                    w施設区分名 = "基準適合診療所型"
                Case "6"
                    w施設区分名 = "ユニット型病院療養型"
                Case "7"
                    w施設区分名 = "ユニット型診療所療養型"
                Case "8"
                    w施設区分名 = "ユニット型認知症疾患型"
                Case "A"
                    w施設区分名 = "病院経過型"
                Case "B"
                    w施設区分名 = "認知症経過型"
                Case "C"
                    w施設区分名 = "ユニット型病院経過型"
            End Select
            w名称 = "短期入所療養介護（" & w施設区分名 & "）合計"
        End If
        If 24 = syurui Then w名称 = "介護予防短期入所生活介護合計"
        If 25 = syurui Then w名称 = "介護予防短期入所療養介護（介護老人保健施設）合計"
        If 26 = syurui Then
            Dim w予防施設区分名 As String = ""
            Select Case Mid(sisetuKubun23or26, 1, 1)
                Case "1"
                    w予防施設区分名 = "病院療養型"
                Case "2"
                    w予防施設区分名 = "診療所療養型"
                Case "3"
                    w予防施設区分名 = "認知症疾患型"
                Case "4"
                    w予防施設区分名 = "基準適合診療所型"
                Case "6"
                    w予防施設区分名 = "ユニット型病院療養型"
                Case "7"
                    w予防施設区分名 = "ユニット型診療所療養型"
                Case "8"
                    w予防施設区分名 = "ユニット型認知症疾患型"
                Case "A"
                    w予防施設区分名 = "病院経過型"
                Case "B"
                    w予防施設区分名 = "認知症経過型"
                Case "C"
                    w予防施設区分名 = "ユニット型病院経過型"
            End Select
            w名称 = "介護予防短期入所療養介護（" & w予防施設区分名 & "）合計"
        End If
        If 32 = syurui Then w名称 = "認知症共同生活合計"
        If 33 = syurui Then w名称 = "特定施設合計"
        If 35 = syurui Then w名称 = "介護予防特定施設合計"
        If 37 = syurui Then w名称 = "介護予防認知症共同生活合計"
        If 51 = syurui Then w名称 = "介護老人福祉施設合計"
        If 61 = syurui Then w名称 = "介護予防訪問介護合計"
        If 62 = syurui Then w名称 = "介護予防訪問入浴介護合計"
        If 63 = syurui Then w名称 = "介護予防訪問看護合計"
        If 64 = syurui Then w名称 = "介護予防訪問リハビリテーション合計"
        If 65 = syurui Then w名称 = "介護予防通所介護合計"
        If 66 = syurui Then w名称 = "介護予防通所リハビリテーション合計"
        If 67 = syurui Then w名称 = "介護予防福祉用具貸与合計"
        If 71 = syurui Then w名称 = "夜間対応型訪問介護合計"
        If 72 = syurui Then w名称 = "認知症対応型通所介護合計"
        If 74 = syurui Then w名称 = "介護予防認知症対応型通所介護合計"
        If 73 = syurui Then w名称 = "小規模多機能型居宅介護合計"
        If 75 = syurui Then w名称 = "介護予防小規模多機能型居宅介護合計"
        If 31 = syurui Then w名称 = "居宅療養管理指導合計"
        If 34 = syurui Then w名称 = "介護予防居宅療養管理指導合計"
        If 38 = syurui Then w名称 = "認知症対応型共同生活介護(短期利用)合計"
        If 39 = syurui Then w名称 = "介護予防認知症対応型共同生活介護(短期利用)合計"
        If 27 = syurui Then w名称 = "特定施設入居者生活介護(短期利用)合計"
        If 28 = syurui Then w名称 = "地域密着型特定施設(短期利用)合計"
        If 77 = syurui Then w名称 = "複合型サービス合計"
        If 76 = syurui Then w名称 = "定期巡回・随時対応型訪問介護看護合計"
        If 99 = syurui Then w名称 = "保険外サービス合計"

        Return w名称
    End Function

    Public Shared Function Getサービスコードから要介護度の取得(ByVal iサービス種類 As Integer, ByVal iサービスコード As String) As String
        Return ""
    End Function

    Public Shared Function Is予防サービス種類(ByVal syurui As Integer) As Boolean
        Dim w結果 As Boolean
        ' A type counts as preventive only when Get予防To居宅_サービス種類 maps it to another type and it is
        ' not one of the listed exceptions. For example, 61 maps to 11, so 61 is True; 11 and 51
        ' stay unchanged, so they are False.
        If 71 = syurui OrElse 99 = syurui OrElse syurui = Get予防To居宅_サービス種類(syurui) OrElse 27 = syurui OrElse 28 = syurui OrElse 76 = syurui OrElse 77 = syurui Then
            w結果 = False
        Else
            w結果 = True
        End If
        Return w結果
    End Function

    ''' <summary>
    ''' Maps a preventive type to its home-care counterpart and returns any other value unchanged.
    ''' Worked values: 65 becomes 15 (minus 50), 26 becomes 23 (minus 3), 34 becomes 31, 35 becomes
    ''' 33 and 75 becomes 73. 71, 51 and 99 come back as they are. Is予防サービス種類 reads "unchanged" as
    ''' "not preventive", so adding a case here changes its answers too.
    ''' </summary>
    Public Shared Function Get予防To居宅_サービス種類(ByVal syurui As Integer) As Integer
        Dim w種類 As Integer = syurui
        If 61 <= syurui And syurui <= 67 Then
            w種類 = w種類 - 50
        ElseIf 24 <= syurui And syurui <= 26 Then
            w種類 = w種類 - 3
        ElseIf 34 = syurui Then
            w種類 = w種類 - 3
        ElseIf 35 = syurui Then
            w種類 = 33
        ElseIf 37 = syurui Then
            w種類 = 32
        ElseIf 39 = syurui Then
            w種類 = 38
        ElseIf 46 = syurui Then
            w種類 = 43
        ElseIf 74 = syurui Or 75 = syurui Then
            w種類 = w種類 - 2
        End If
        Return w種類
    End Function

    ''' <summary>
    ''' For example 11→61, 21→24, 31→34, 33→35, 32→37, 38→39, 43→46, 72→74 and 73→75. Is予防サービス種類
    ''' depends on which values the inverse, Get予防To居宅_サービス種類, maps.
    ''' </summary>
    Public Shared Function Get居宅To予防_サービス種類(ByVal syurui As Integer) As Integer
        Dim w種類 As Integer = syurui
        ' Values that match no case, such as 51, 71 or 99, come back unchanged. A caller cannot
        ' tell "has no preventive form" from a real mapping by the return value alone.
        If 11 <= syurui And syurui <= 17 Then
            w種類 = w種類 + 50
        ElseIf 21 <= syurui And syurui <= 23 Then
            w種類 = w種類 + 3
        ElseIf 31 = syurui Then
            w種類 = 34
        ElseIf 33 = syurui Then
            w種類 = 35
        ElseIf 32 = syurui Then
            w種類 = 37
        ElseIf 38 = syurui Then
            w種類 = 39
        ElseIf 43 = syurui Then
            w種類 = 46
        ElseIf 72 = syurui Or 73 = syurui Then
            w種類 = w種類 + 2
        End If
        Return w種類
    End Function

    ''' <summary>
    ''' Adds the "30日超" prefix when the schedule is flagged as over 30 days, so "訪問介護" becomes
    ''' "30日超訪問介護". The method is Overridable, so a derived class can change the wording.
    ''' </summary>
    Public Overridable Function Convertサービス名称(ByVal meisyo As String) As String
        If Is30日超スケジュール Then
            meisyo = "30日超" & meisyo
        End If
        Return meisyo
    End Function

    ''' <summary>
    ''' The source string starts with "/", so Split gives an empty element at index 0 and the codes
    ''' sit at indices 1 to 7. Index does not equal code number: code 3 is at index 2 and code 8 at
    ''' index 7. The one-element array declared first is replaced by Split's result.
    ''' </summary>
    Public Shared Function Get退所後の状況() As String()
        Dim w状況(0) As String
        w状況 = Split("/1.非該当/3.医療機関入院/4.死亡/5.その他/6.介護老人福祉施設入所/7.介護老人保健施設入所/8.介護療養型医療施設入院", "/")
        Return w状況
    End Function

    ''' <summary>
    ''' Emits at most one weekly record per weekday that has any service day in the month, so 31
    ''' flagged days collapse to at most 7 records. Times are placed on the fixed date 2099-01-01,
    ''' so only the time of day carries meaning.
    ''' </summary>
    Public Function スケジュールから週間DBデータリスト作成() As List(Of c週間DB_データ)
        Dim wリスト As New List(Of c週間DB_データ)
        ' The second loop reads indices 1 to 7 and maps them through "日月火水木金土", so 1 is Sunday and
        ' 7 is Saturday. A flag at index 0 would never produce a record.
        Dim w曜日(7) As Boolean

        ' Year and month come from サービス開始_日時. DateSerial rolls an out-of-range day forward, so day
        ' 31 of a 30-day month becomes the 1st of the next month.
        For w日 As Integer = 1 To 31
            If 日付リスト.サービス日(0, w日) > 0 Then
                Dim w日付 As Date = DateSerial(fc.d日付関係.西暦Y_Int(サービス開始_日時), fc.d日付関係.西暦M_Int(サービス開始_日時), w日)
                w曜日(fc.d日付関係.曜日_Index(w日付, True)) = True
            End If
        Next

        For w曜 As Integer = 1 To w曜日.Length - 1
            If Not w曜日(w曜) Then
                Continue For
            End If
            ' Gets the blank record from the Overridable factory, so a derived class can pre-fill
            ' fields before the common ones below are copied in.
            Dim wデータ As c週間DB_データ = スケジュールから週間DBデータ設定()
            With wデータ
                .対象_XX_介護職員処遇改善加算 = 対象_XX_介護職員処遇改善加算
                .対象_XX_通所_送迎減算 = 対象_XX_通所_送迎減算
                .対象_XX_サービス提供体制強化加算 = 対象_XX_サービス提供体制強化
                .対象_XX_中山間地域事業所加算 = 対象_XX_中山間地域事業所
                .対象_XX_中山間地域利用者加算 = 対象_XX_中山間地域利用者

                Dim w開始時間 As String = fc.d日付関係.時間HM(サービス開始_日時, False)
                Dim w終了時間 As String = fc.d日付関係.時間HM(サービス終了_日時, False)
                ' A night service such as 22:00 to 06:00 has "22:00" > "06:00" as strings, so its
                ' end moves to 2099-01-02 06:00. Equal times are not moved.
                .サービス開始日時 = CDate("2099-01-01 " & w開始時間)
                ' Boarding and alighting for hospital visits is stored with zero length: end
                ' equals start.
                If .Is通院乗降 Then
                    .サービス終了日時 = .サービス開始日時
                Else
                    .サービス終了日時 = CDate("2099-01-01 " & w終了時間)
                    If w開始時間 > w終了時間 Then
                        Dim w翌日 As Date = DateSerial(fc.d日付関係.西暦Y_Int(CDate("2099-01-01")), fc.d日付関係.西暦M_Int(CDate("2099-01-01")), 2)
                        .サービス終了日時 = CDate(fc.d日付関係.西暦YMD(w翌日) & " " & w終了時間)
                    End If
                End If
                ' Example: w曜 = 2 picks "月", giving "月曜日".
                .対象_曜日 = Mid("日月火水木金土", w曜, 1) & "曜日"
                .対象_サービス種類 = サービス種類
                .FK_サービス事業所 = FK_事業所
                .対象_サービスコード = サービスコード
                ' The name is filled only when the factory left it empty. Only types 73 and 75 get
                ' a master lookup, keyed by the type's first two characters plus the service code,
                ' together with the provider's municipal addition from the cache. Every other type
                ' gets "".
                If "" = .対象_サービスコード名称 Then
                    Dim wコード名称 As String = ""
                    Dim w単位数 As Integer = 0
                    If 73 = fc.ToInt(.対象_サービス種類, False) OrElse 75 = fc.ToInt(.対象_サービス種類, False) Then
                        Dim w事業所 As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(.FK_サービス事業所)
                        Dim w独自加算 As String = w事業所.詳細_小規模多機能_市町村独自加算
                        Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu_73(Date.MinValue, Mid(.対象_サービス種類, 1, 2) & .対象_サービスコード, wコード名称, w単位数, w独自加算)
                    End If
                    .対象_サービスコード名称 = wコード名称
                End If
                ' Each record gets a fresh GUID as its update key, even when two records come from
                ' the same entry.
                .更新キー = Guid.NewGuid().ToString()
            End With
            wリスト.Add(wデータ)
        Next

        Return wリスト
    End Function

    Public Overridable Function スケジュールから週間DBデータ設定() As c週間DB_データ
        Dim wデータ As New c週間DB_データ
        Return wデータ
    End Function

    ''' <summary>
    ''' Builds one record in either of two ways. A period schedule, or one of the two medical fee
    ''' codes, gives a single record from the start date to the end date. Otherwise one record is
    ''' built for each flagged day 1 to 31, with that day's times.
    ''' </summary>
    Public Function スケジュールから月間DBデータリスト作成(ByVal iFK_利用者 As String, ByVal iFK_XXメイン As String) As List(Of c月間DB_データ)
        Dim wリスト As New List(Of c月間DB_データ)

        If Is期間あり_スケジュール OrElse mAdo_Welnolio.Is医療_情報提供療養費スケジュール(サービスコード) OrElse mAdo_Welnolio.Is医療_ターミナルケア療養費スケジュール(サービスコード) Then
            ' Day 0 tells the factory this is the single whole-period record rather than a day's
            ' record.
            Dim wデータ As c月間DB_データ = スケジュールから月間DBデータ設定(0)
            With wデータ
                ' Only the care-worker improvement flag is copied in this branch. The per-day
                ' branch below also copies the transport, system, mountain-area and young-onset
                ' dementia flags.
                .対象_XX_介護職員処遇改善加算 = 対象_XX_介護職員処遇改善加算
                .FK_利用者 = iFK_利用者
                .FK_XXメイン = iFK_XXメイン
                .対象_サービス種類 = サービス種類
                .サービス開始日時 = fc.d日付関係.西暦YMD_Date(サービス開始_日時)
                ' Ending at 23:59:59 makes the range cover the whole last day.
                .サービス終了日時 = CDate(fc.d日付関係.西暦YMD(サービス終了_日時) & " 23:59:59")
                .FK_サービス事業所 = FK_事業所
                .対象_サービスコード = サービスコード
                .対象_サービスコード名称 = サービス名称
                If .Is福祉用具 Then
                    ' Only welfare-equipment records carry a serial number.
                    .対象_17_連番 = 福祉用具用_連番
                End If
                .更新キー = Guid.NewGuid().ToString()
            End With
            wリスト.Add(wデータ)
        Else
            For w日 As Integer = 1 To 31
                If 日付リスト.サービス日(0, w日) > 0 Then
                    Dim wデータ As c月間DB_データ = スケジュールから月間DBデータ設定(w日)
                    With wデータ
                        .対象_XX_介護職員処遇改善加算 = 対象_XX_介護職員処遇改善加算
                        .対象_XX_通所_送迎減算 = 対象_XX_通所_送迎減算
                        .対象_XX_サービス提供体制強化加算 = 対象_XX_サービス提供体制強化
                        .対象_XX_中山間地域事業所加算 = 対象_XX_中山間地域事業所
                        .対象_XX_中山間地域利用者加算 = 対象_XX_中山間地域利用者
                        .対象_XX_若年性認知症利用者受入加算 = 対象_XX_若年性認知症利用者受入加算
                        .FK_利用者 = iFK_利用者
                        .FK_XXメイン = iFK_XXメイン
                        .対象_サービス種類 = サービス種類

                        Dim w開始時間 As String = fc.d日付関係.時間HM(サービス開始_日時, False)
                        Dim w終了時間 As String = fc.d日付関係.時間HM(サービス終了_日時, False)
                        ' Each day's start and end are rebuilt from the entry's date with the day
                        ' replaced by w日. They pass through 和暦YMD text before CDate turns them
                        ' back into a Date.
                        .サービス開始日時 = CDate(和暦YMD(fc.d日付関係.西暦YMD_Date日指定(サービス開始_日時, w日), False) & " " & w開始時間)
                        .サービス終了日時 = CDate(和暦YMD(fc.d日付関係.西暦YMD_Date日指定(サービス終了_日時, w日), False) & " " & w終了時間)
                        If .Is通院乗降 Then
                            .サービス終了日時 = .サービス開始日時
                        Else
                            If w開始時間 > w終了時間 Then
                                ' The day after the start is built with DateSerial, so the 31st
                                ' rolls to the 1st of the next month. Example: start 31st 22:00
                                ' and end time 06:00 give an end of the 1st at 06:00.
                                Dim w翌日 As Date = DateSerial(fc.d日付関係.西暦Y_Int(.サービス開始日時), fc.d日付関係.西暦M_Int(.サービス開始日時), fc.d日付関係.日付D_Int(.サービス開始日時) + 1)
                                .サービス終了日時 = CDate(fc.d日付関係.西暦YMD(w翌日) & " " & w終了時間)
                            End If
                        End If
                        .FK_サービス事業所 = FK_事業所
                        .対象_サービスコード = サービスコード
                        .対象_サービスコード名称 = サービス名称
                        .更新キー = Guid.NewGuid().ToString()
                    End With
                    wリスト.Add(wデータ)
                End If
            Next
        End If

        Return wリスト
    End Function

    ''' <summary>
    ''' Blank-record factory for the monthly list. i日付 is 0 for the single whole-period record and 1
    ''' to 31 for a per-day record. A derived class can override it to pre-fill fields.
    ''' </summary>
    Public Overridable Function スケジュールから月間DBデータ設定(ByVal i日付 As Integer) As c月間DB_データ
        Dim wデータ As New c月間DB_データ
        Return wデータ
    End Function


    ''' <summary>
    ''' Holds a 9×32 grid of integers. This file reads only row 0, columns 1 to 31, and treats a
    ''' value above 0 as "service on that day". Integer elements already start at 0; the constructor
    ''' sets them to 0 explicitly.
    ''' </summary>
    Public Class c請求_日付
        '４週８曜分の日付
        Public サービス日(8, 31) As Integer '.Key
        '日_月_火_水_木_金_土_合計 'Item

        Public Sub New()
            Dim w週 As Integer
            Dim w曜 As Integer
            For w週 = 0 To 8
                For w曜 = 0 To 31
                    サービス日(w週, w曜) = 0
                Next
            Next
        End Sub
    End Class

    ''' <summary>
    ''' Holds unit counts split by public-expense coverage, plus the claim amounts and rates used to
    ''' work out charges. The defaults are 100 for benefit rates, 90 for insurance rates and 10 for
    ''' shares. Nothing in this file fills or reads these fields.
    ''' </summary>
    Public Class c公費計算用_データ

        Public 保険対象全体の単位数 As Integer = 0
        Public 第一公費のみの対象単位数 As Integer = 0
        Public 第一と第二公費の対象単位数 As Integer = 0
        Public 第二公費のみの対象単位数 As Integer = 0
        Public 公費対象外単位数 As Integer = 0

        Public 保険分請求額 As Integer = 0
        '第一公費請求額 = (第一公費のみの対象単位数 + 第一と第二公費の対象単位数 + 第二公費のみの対象単位数)×　10 ※ただし公費対象外単位数ある場合は引いた額とする
        Public 第一公費請求額 As Integer = 0
        Public 第一と第二公費請求額_併用分 As Integer = 0
        Public 第二公費請求額_保険併用分 As Integer = 0
        Public 第二公費請求額 As Integer = 0


        Public 利用者負担額 As Integer = 0

        Public 第一公費給付率 As Integer = 100
        Public 第一公費割合 As Integer = 10 '第一公費自己負担金額 / 10   2008.2.27
        Public 第一公費用保険給付率 As Integer = 90
        Public 第二公費給付率 As Integer = 100
        Public 第二公費割合 As Integer = 10 '第二公費自己負担金額 / 10　　2008.2.27
        Public 第二公費用保険給付率 As Integer = 90
        Public 第三公費給付率 As Integer = 100
        Public 第三公費割合 As Integer = 10 '第二公費自己負担金額 / 10　　2008.2.27
        Public 第三公費用保険給付率 As Integer = 90

        '2008.2.27
        Public 第一と第二混合公費割合 As Integer = 0

    End Class

#Region "利用提供票用ソート・時間別"

    ''' <summary>
    ''' Sorts for the on-screen provision sheet. It splits 画面表示用ソートキー on ".", puts the start date in
    ''' as the sixth part, rejoins the parts and compares the strings. Parts compare character by
    ''' character, so the order is textual, not numeric.
    ''' </summary>
    Private Class cソート_画面表示用時間別_提供票_値比較
        Implements IComparer(Of c請求_基本)
        Public Function Compare(ByVal o1 As c請求_基本, ByVal o2 As c請求_基本) As Integer Implements IComparer(Of c請求_基本).Compare

            If o1 Is Nothing Then
                If o2 Is Nothing Then
                    ' 両方とnullなら等しい.
                    Return 0
                Else
                    ' n1だけnullならn1の方が小さい.
                    Return -1
                End If
            Else
                If o2 Is Nothing Then
                    ' n2だけnullならn2の方が小さい.
                    Return 1
                End If
            End If
            Dim w1 As String
            Dim w2 As String
            Dim w画面表示用キー() As String

            '画面表示用キー()：（国保1、介護2、居宅3、減免4、公キー5、個キー6,日付7,要介護度8,サービス種類コード9)
            '比較キー        :（=3,日付7,要介護度8,サービス種類コード9)

            w画面表示用キー = Split(o1.画面表示用ソートキー, ".")

            ' Worked example: "a.b.c.d.e.f.g" has seven parts. ReDim to 8 elements shifts "f" and
            ' "g" to positions 6 and 7 and puts the date at 5, giving "a.b.c.d.e.DATE.f.g". Parts
            ' beyond the eighth are dropped, and a key with fewer parts leaves Nothing slots that
            ' join as empty text.
            ReDim Preserve w画面表示用キー(7)
            w画面表示用キー(7) = w画面表示用キー(6)
            w画面表示用キー(6) = w画面表示用キー(5)
            w画面表示用キー(5) = fc.d日付関係.西暦YMD(o1.サービス開始_日時)

            Dim w比較Key1 As String = ""
            ' A "." is added only once the built key is non-empty, so empty leading parts add no
            ' separators. "" and "." prefixes therefore compare the same.
            For Each ww As String In w画面表示用キー
                If w比較Key1 <> "" Then
                    w比較Key1 &= "."
                End If
                w比較Key1 &= ww
            Next
            w1 = w比較Key1

            w画面表示用キー = Split(o2.画面表示用ソートキー, ".")

            ReDim Preserve w画面表示用キー(7)
            w画面表示用キー(7) = w画面表示用キー(6)
            w画面表示用キー(6) = w画面表示用キー(5)
            w画面表示用キー(5) = fc.d日付関係.西暦YMD(o2.サービス開始_日時)

            Dim w比較Key2 As String = ""
            For Each ww As String In w画面表示用キー
                If w比較Key2 <> "" Then
                    w比較Key2 &= "."
                End If
                w比較Key2 &= ww
            Next
            w2 = w比較Key2

            If w1 > w2 Then
                Return 1
            ElseIf w1 = w2 Then
                Return 0
            Else
                Return -1
            End If

        End Function
    End Class
    ''' <summary>
    ''' Sorts for the printed sheet grouped by provider. The summary key is fitted to 8 parts by
    ''' s文字関係.RedimPreserve and joined with ".". Keys compare as strings, and the start date breaks
    ''' ties.
    ''' </summary>
    Private Class cソート_印刷用事業所別_提供票_値比較
        Implements IComparer(Of c請求_基本)
        Public Function Compare(ByVal o1 As c請求_基本, ByVal o2 As c請求_基本) As Integer Implements IComparer(Of c請求_基本).Compare

            If o1 Is Nothing Then
                If o2 Is Nothing Then
                    ' 両方とnullなら等しい.
                    Return 0
                Else
                    ' n1だけnullならn1の方が小さい.
                    Return -1
                End If
            Else
                If o2 Is Nothing Then
                    ' n2だけnullならn2の方が小さい.
                    Return 1
                End If
            End If
            Dim w1 As String
            Dim w2 As String

            '利用提供票用集計キー()：（'サービス種類コード9.事業所番号9'.Mid(利用者宛名キー,開始日2)）
            '画面表示用キー()Y：（国保1、介護2、居宅3、減免4、公キー5、個キー6,日付7,要介護度8,サービス種類コード9)
            '比較キー        :（'サービス種類コード9.事業所番号9'.Mid(利用者宛名キー,開始日2).介護・居宅3,サービス開始日時)

            Dim w利用提供票用集計キー() As String

            w利用提供票用集計キー = Split(o1.利用提供票用集計キー, ".")

            w利用提供票用集計キー = s文字関係.RedimPreserve(w利用提供票用集計キー, 7)
            w1 = Join(w利用提供票用集計キー, ".")

            w利用提供票用集計キー = Split(o2.利用提供票用集計キー, ".")

            w利用提供票用集計キー = s文字関係.RedimPreserve(w利用提供票用集計キー, 7)
            w2 = Join(w利用提供票用集計キー, ".")

            If w1 > w2 Then
                Return 1
            ElseIf w1 = w2 Then
                '利用提供票は福祉用具は日付は見ない
                If o1.Is福祉用具 Then
                    Return 0
                End If

                ' For equal keys the formatted start dates decide. Welfare equipment is checked on
                ' o1 only and always returns equal, so its items keep no date order.
                If fc.d日付関係.西暦YMD(o1.サービス開始_日時) > fc.d日付関係.西暦YMD(o2.サービス開始_日時) Then
                    Return 1
                ElseIf fc.d日付関係.西暦YMD(o1.サービス開始_日時) < fc.d日付関係.西暦YMD(o2.サービス開始_日時) Then
                    Return -1
                Else
                    Return 0
                End If
            Else
                Return -1
            End If

        End Function
    End Class
#End Region

#Region "実績報告書用ソート・時間順"

    ''' <summary>
    ''' Sorts for the performance report. The key is type_provider_startHM_endHM_date, so entries
    ''' group by type, then provider, then time slot, with the date last. Example: two type-11
    ''' visits at 09:00–10:00 on the 3rd and 10th sit next to each other, ordered by date.
    ''' </summary>
    Private Class cソート_実績報告用_サービス種類_事業所_時間順
        Implements IComparer(Of c請求_基本)
        Public Function Compare(ByVal x As c請求_基本, ByVal y As c請求_基本) As Integer Implements IComparer(Of c請求_基本).Compare

            If x Is Nothing Then
                If y Is Nothing Then
                    ' 両方とnullなら等しい.
                    Return 0
                Else
                    ' xだけnullなら小さい.
                    Return -1
                End If
            Else
                If y Is Nothing Then
                    ' yだけnullならxの方が大きい.
                    Return 1
                End If
            End If

            Dim ww1 As String
            Dim ww2 As String

            ww1 = CStr(x.intサービス種類) & "_" & x.FK_事業所 & "_" & fc.d日付関係.時間HM(x.サービス開始_日時) & "_" & fc.d日付関係.時間HM(x.サービス終了_日時) & "_" & fc.d日付関係.西暦YMD(x.サービス開始_日時)
            ww2 = CStr(y.intサービス種類) & "_" & y.FK_事業所 & "_" & fc.d日付関係.時間HM(y.サービス開始_日時) & "_" & fc.d日付関係.時間HM(y.サービス終了_日時) & "_" & fc.d日付関係.西暦YMD(y.サービス開始_日時)
            If ww1 < ww2 Then
                Return -1
            Else
                If ww1 > ww2 Then
                    Return 1
                Else
                    Return 0
                End If
            End If

        End Function
    End Class

#End Region

End Class
