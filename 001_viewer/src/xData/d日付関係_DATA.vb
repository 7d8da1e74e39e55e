Namespace xData
    ''' <summary>
    ''' Date helpers used through fc.d日付関係: Western (西暦) and Japanese-era (和暦) text, month
    ''' and week boundaries, ages and period tests. An empty date (mAdo.isNullDate) is the year-1
    ''' default, 1900-01-01 or 1899 at midnight.
    ''' </summary>
    Public Structure d日付関係_DATA
        Private m未使用 As Byte

        ''' <summary>The date every empty date field starts from.</summary>
        Public ReadOnly Property 初期日付 As Date
            Get
                Return Nothing
            End Get
        End Property
        Public ReadOnly Property 末日_Max_31 As Integer
            Get
                Return 31
            End Get
        End Property

        ''' <summary>Era name, letter and first day, newest first.</summary>
        Private Shared ReadOnly mEras As Object(,) = {
            {"令和", "R", #5/1/2019#}, {"平成", "H", #1/8/1989#}, {"昭和", "S", #12/25/1926#},
            {"大正", "T", #7/30/1912#}, {"明治", "M", #9/8/1868#}}
        Private Shared ReadOnly mEn As CultureInfo = CultureInfo.InvariantCulture

        Public Sub Init()
        End Sub
        Public Sub システム時間設定(ByVal iDateTime As DateTime)
            DateString = iDateTime.ToString("MM-dd-yyyy", mEn)
            TimeString = iDateTime.ToString("HH:mm:ss", mEn)
        End Sub

#Region "和暦"
        Private Shared Function EraIndex(ByVal d As Date) As Integer
            For i As Integer = 0 To mEras.GetUpperBound(0) - 1
                If d.Date >= CDate(mEras(i, 2)) Then Return i
            Next
            Return mEras.GetUpperBound(0)
        End Function
        ''' <summary>Era name, for example 平成 for 1989-01-08 and 令和 from 2019-05-01.</summary>
        Public Function 年号(ByVal d As Date) As String
            Return CStr(mEras(EraIndex(d), 0))
        End Function
        ''' <summary>Era letter M, T, S, H or R.</summary>
        Public Function 年号略号(ByVal d As Date) As String
            Return CStr(mEras(EraIndex(d), 1))
        End Function
        Public Function 和暦年(ByVal d As Date) As Integer
            Return d.Year - CDate(mEras(EraIndex(d), 2)).Year + 1
        End Function
        ''' <summary>
        ''' Formats with "gg" for the era name and "yy" for the two-digit era year; the rest is a
        ''' .NET date format. An empty date prints as 2000-01-01, or "" when isNull空白.
        ''' </summary>
        Private Function 和暦Format(ByVal d As Date, ByVal fmt As String, Optional ByVal isNull空白 As Boolean = False) As String
            If mAdo.isNullDate(d) Then
                If isNull空白 Then Return ""
                d = #1/1/2000#
            End If
            fmt = fmt.Replace("yy", """" & 和暦年(d).ToString("00") & """").Replace("gg", """" & 年号(d) & """")
            Return d.ToString(fmt, mEn)
        End Function
        Public Function 和暦Y(ByVal d As Date, Optional ByVal isNull空白 As Boolean = False) As String
            Return 和暦Format(d, "ggyy年", isNull空白)
        End Function
        Public Function 和暦YM(ByVal d As Date, Optional ByVal isNull空白 As Boolean = False) As String
            Return 和暦Format(d, "ggyy年MM月", isNull空白)
        End Function
        Public Function 和暦YMD(ByVal d As Date, Optional ByVal isNull空白 As Boolean = False) As String
            Return 和暦Format(d, "ggyy年MM月dd日", isNull空白)
        End Function
        Public Function 和暦MD(ByVal d As Date, Optional ByVal isNull空白 As Boolean = False) As String
            Return 和暦Format(d, "MM月dd日", isNull空白)
        End Function
        Public Function 和暦YMDHMS(ByVal d As Date) As String
            Return 和暦Format(d, "ggyy年MM月dd日 HH時mm分ss秒")
        End Function
        Public Function 和暦YMDHM(ByVal d As Date) As String
            Return 和暦Format(d, "ggyy年MM月dd日 HH時mm分")
        End Function
        Public Function 和暦YY年MM月DD日空白HH_colon_MM(ByVal d As Date) As String
            Return 和暦Format(d, "ggyy年MM月dd日 HH:mm")
        End Function
        Public Function 和暦MM月DD日空白HH_colon_MM(ByVal d As Date) As String
            Return d.ToString("MM月dd日 HH:mm", mEn)
        End Function
        Public Function 和暦MM月DD日_曜日空白HH_colon_MM(ByVal d As Date) As String
            Return d.ToString("MM月dd日", mEn) & 曜日_カッコつき1文字(d) & d.ToString(" HH:mm", mEn)
        End Function
        ''' <summary>Letter form such as H12.01.01; Date.MinValue gives "   .  .  ".</summary>
        Public Function 和暦簡略Dot表示YMD(ByVal d As Date) As String
            If d = Date.MinValue Then Return "   .  .  "
            Return 年号略号(d) & 和暦Format(d, "yy.MM.dd")
        End Function
        Public Function 和暦年号のみ簡略YMD(ByVal d As Date) As String
            If d = Date.MinValue Then Return "年月日未設定"
            Return 年号略号(d) & 和暦Format(d, "yy年MM月dd日")
        End Function
        Public Function 和暦年号のみ簡略YM(ByVal d As Date) As String
            If d = Date.MinValue Then Return "年月未設定"
            Return 年号略号(d) & 和暦Format(d, "yy年MM月")
        End Function

        ' Forms used by the date input controls: a space after the era, blank templates when empty.
        Public Function __和暦YMD_MyDate内部用(ByVal d As String, Optional ByVal prefix As String = "") As String
            If Not IsDate(d) OrElse mAdo.isNullDate(CDate(d)) Then Return prefix & " 　　   年  月  日"
            Return prefix & " " & 和暦Format(CDate(d), "gg yy年MM月dd日")
        End Function
        Public Function __和暦YMD_MyDate内部用(ByVal d As Date, Optional ByVal prefix As String = "") As String
            Return __和暦YMD_MyDate内部用(d.ToString, prefix)
        End Function
        ''' <summary>True when the text is already in the __和暦YMD_MyDate内部用 form.</summary>
        Public Function __Is和暦日付_MyDate内部用(ByVal d As String) As Boolean
            If d = "" Then Return False
            Return Trim(__和暦YMD_MyDate内部用(d)) = Trim(d)
        End Function
        Public Function __和暦YM_MyDate内部用(ByVal d As Date) As String
            If mAdo.isNullDate(d) Then Return "平成   年  月"
            Return 和暦Format(d, "gg yy年MM月")
        End Function
        Public Function __和暦MD_MyDate内部用(ByVal d As Date, ByVal prefix As String, Optional ByVal isNullのとき年月なし As Boolean = False) As String
            If mAdo.isNullDate(d) Then Return If(isNullのとき年月なし, "", prefix & "  月  日")
            Return prefix & d.ToString("MM月dd日", mEn)
        End Function
        Public Function __和暦YMD_印刷用_年号の後に空白無し(ByVal d As Date, Optional ByVal prefix As String = "", Optional ByVal NullDate時のパターン As String = "平成  年  月  日") As String
            If mAdo.isNullDate(d) Then Return NullDate時のパターン
            Return prefix & 和暦YMD(d)
        End Function
        Public Function __和暦YM_印刷用_年号の後に空白無し(ByVal d As Date, Optional ByVal prefix As String = "", Optional ByVal NullDate時のパターン As String = "平成  年  月  日") As String
            If mAdo.isNullDate(d) Then Return NullDate時のパターン
            Return prefix & 和暦YM(d)
        End Function
        Public Function __和暦YMDHM_年号の後に空白無し(ByVal d As Date, Optional ByVal prefix As String = "") As String
            If mAdo.isNullDate(d) Then Return "平成  年  月  日   :  "
            Return prefix & 和暦Format(d, "ggyy年MM月dd日 HH:mm")
        End Function
        Public Function __和暦HYYdotMMdotDD_内部用(ByVal d As Date) As String
            If mAdo.isNullDate(d) Then Return ""
            Return 年号略号(d) & 和暦Format(d, "yy.MM.dd")
        End Function
        Public Function __和暦HYY年MM月DD日_内部用(ByVal d As Date) As String
            If mAdo.isNullDate(d) Then Return ""
            Return 年号略号(d) & 和暦Format(d, "yy年MM月dd日")
        End Function
        ''' <summary>Era year and month without the era, for example 1204 for 平成12年4月.</summary>
        Public Function __和暦YYYYMM_内部用(ByVal d As Date) As String
            If mAdo.isNullDate(d) Then Return ""
            Return 和暦Format(d, "yyMM")
        End Function
#End Region

#Region "西暦"
        Public Function 西暦YMD(ByVal d As Date) As String
            Return d.ToString("yyyy-MM-dd", mEn)
        End Function
        Public Function 西暦YMDHM(ByVal d As Date) As String
            Return d.ToString("yyyy-MM-dd HH:mm", mEn)
        End Function
        Public Function 西暦YMDHMS(ByVal d As Date) As String
            Return d.ToString("yyyy-MM-dd HH:mm:ss", mEn)
        End Function
        Public Function 西暦YMD_SQL形式111_Slash(ByVal d As Date) As String
            Return d.ToString("yyyy/MM/dd", mEn)
        End Function
        Public Function 西暦YMD_Date(ByVal d As Date) As Date
            Return d.Date
        End Function
        Public Function 西暦Y_Int(ByVal d As Date) As Integer
            Return d.Year
        End Function
        Public Function 西暦M_Int(ByVal d As Date) As Integer
            Return d.Month
        End Function
        Public Function 西暦D_Int(ByVal d As Date) As Integer
            Return d.Day
        End Function
        Public Function 日付D(ByVal d As Date) As String
            Return d.ToString("dd", mEn)
        End Function
        Public Function 日付D_Int(ByVal d As Date) As Integer
            Return d.Day
        End Function
        ''' <summary>Year and month as a number, for example 202404.</summary>
        Public Function 西暦YM_Int(ByVal d As Date) As Integer
            Return d.Year * 100 + d.Month
        End Function
        ''' <summary>Day i日 of month yyyymm; a year before 1900 or a month outside 1-12 gives Nothing.</summary>
        Public Function 西暦YM_Int2Date日指定(ByVal yyyymm As Integer, Optional ByVal i日 As Integer = 1) As Date
            Dim y As Integer = yyyymm \ 100, m As Integer = yyyymm Mod 100
            If y < 1900 OrElse m < 1 OrElse m > 12 Then Return Nothing
            Return DateSerial(y, m, i日)
        End Function
        Public Function 西暦YM_Int2Date月初(ByVal yyyymm As Integer) As Date
            Return 西暦YM_Int2Date日指定(yyyymm, 1)
        End Function
        Public Function 西暦YM_Int2Date月末(ByVal yyyymm As Integer) As Date
            Return 月末(西暦YM_Int2Date月初(yyyymm))
        End Function
        Public Function 西暦YMD_Date日指定(ByVal d As Date, ByVal i日 As Integer) As Date
            Return 西暦YM_Int2Date日指定(西暦YM_Int(d), i日)
        End Function
        Public Function 西暦YM_Int翌月または前月(ByVal yyyymm As Integer, ByVal 月数 As Integer) As Integer
            Return 西暦YM_Int(翌月または前月(西暦YM_Int2Date月初(yyyymm), 月数))
        End Function
        Public Function __西暦YYYY_MM_DD_HH_MM_SS_内部用(ByVal d As Date) As String
            Return If(mAdo.isNullDate(d), "", d.ToString("yyyy-MM-dd HH:mm:ss", mEn))
        End Function
        Public Function __西暦YYYYMMDDHHMMSS_内部用(ByVal d As Date) As String
            Return If(mAdo.isNullDate(d), "", d.ToString("yyyyMMddHHmmss", mEn))
        End Function
        Public Function __西暦YYYYMMDD_内部用(ByVal d As Date) As String
            Return If(mAdo.isNullDate(d), "", d.ToString("yyyyMMdd", mEn))
        End Function
        Public Function __西暦MMDD_内部用(ByVal d As Date) As String
            Return If(mAdo.isNullDate(d), "  /  ", d.ToString("MM/dd", mEn))
        End Function
        Public Function 時間HM(ByVal d As Date, Optional ByVal isNull空白 As Boolean = False) As String
            Return If(isNull空白 AndAlso mAdo.isNullDate(d), "", d.ToString("HH:mm", mEn))
        End Function
        Public Function 時間HMS(ByVal d As Date, Optional ByVal isNull空白 As Boolean = False) As String
            Return If(isNull空白 AndAlso mAdo.isNullDate(d), "", d.ToString("HH:mm:ss", mEn))
        End Function
        Public Function H時M分(ByVal d As Date, Optional ByVal isNull空白 As Boolean = False) As String
            Return If(isNull空白 AndAlso mAdo.isNullDate(d), "", d.ToString("HH時mm分", mEn))
        End Function
#End Region

#Region "日付の計算"
        Public Function 当日() As Date
            Return DateTime.Now
        End Function
        ''' <summary>Today without the time of day.</summary>
        Public Function 当日App() As Date
            Return DateTime.Today
        End Function
        ''' <summary>As DateSerial counts it: the empty date less a day gives 2000/12/31 (DateSerial's year 1 is 2001), no error.</summary>
        Public Function 翌日または前日(ByVal d As Date, Optional ByVal 日数 As Integer = 1) As Date
            Return DateSerial(d.Year, d.Month, d.Day + 日数)
        End Function
        ''' <summary>Same day n months on, clamped to the month end (Jan 31 + 1 = Feb 28/29).</summary>
        Public Function 翌月または前月(ByVal d As Date, Optional ByVal 月数 As Integer = 1) As Date
            Return d.Date.AddMonths(月数)
        End Function
        Public Function 翌年または前年(ByVal d As Date, Optional ByVal 年数 As Integer = 1) As Date
            Return DateSerial(d.Year + 年数, d.Month, d.Day)
        End Function
        Public Function 月初(ByVal d As Date) As Date
            Return New Date(d.Year, d.Month, 1)
        End Function
        ''' <summary>First day of month yyyymm; 0 means the current month.</summary>
        Public Function 月初(ByVal i年月_YYYYMM As Integer) As Date
            If i年月_YYYYMM = 0 Then Return 月初(当日())
            Return DateSerial(i年月_YYYYMM \ 100, i年月_YYYYMM Mod 100, 1)
        End Function
        Public Function 月末(ByVal d As Date) As Date
            Return 月初(d).AddMonths(1).AddDays(-1)
        End Function
        Public Function 月末(ByVal i年月_YYYYMM As Integer) As Date
            Return 月末(月初(i年月_YYYYMM))
        End Function
        ''' <summary>Month end at 23:59:59.</summary>
        Public Function 月末_最終時間(ByVal d As Date) As Date
            Return 月末(d).AddSeconds(86399)
        End Function
        Public Function 当月の日数(ByVal d As Date) As Integer
            Return Date.DaysInMonth(d.Year, d.Month)
        End Function
        Public Function 当月の日数(ByVal i年月_YYYYMM As Integer) As Integer
            Return 当月の日数(月初(i年月_YYYYMM))
        End Function
        ''' <summary>The day before the same date n months later (the end of an n-month period).</summary>
        Public Function 一ヶ月後の前日(ByVal d As Date) As Date
            Return 翌月または前月(d, 1).AddDays(-1)
        End Function
        Public Function 三ヶ月後の前日(ByVal d As Date) As Date
            Return 翌月または前月(d, 3).AddDays(-1)
        End Function
        ''' <summary>The start of the n-month period that ends on d.</summary>
        Public Function 数ヶ月前の翌日(ByVal d As Date, ByVal 月数 As Integer) As Date
            Return 翌月または前月(d, -月数).AddDays(1)
        End Function
        ''' <summary>Sunday of the week (the date itself when it is a Sunday).</summary>
        Public Function 週初日(ByVal d As Date) As Date
            Return d.Date.AddDays(-d.DayOfWeek)
        End Function
        ''' <summary>Saturday of the week.</summary>
        Public Function 週末(ByVal d As Date) As Date
            Return d.Date.AddDays(6 - d.DayOfWeek)
        End Function
        ''' <summary>1-7, Sunday first; with is初日は日曜日 False, Monday is 1 and Sunday 7.</summary>
        Public Function 曜日_Index(ByVal d As Date, Optional ByVal is初日は日曜日 As Boolean = True) As Integer
            Return Weekday(d, If(is初日は日曜日, FirstDayOfWeek.Sunday, FirstDayOfWeek.Monday))
        End Function
        Public Function 曜日_String(ByVal d As Date) As String
            Return "日月火水木金土".Substring(d.DayOfWeek, 1) & "曜日"
        End Function
        Public Function 曜日_カッコつき1文字(ByVal d As Date) As String
            Return "(" & "日月火水木金土".Substring(d.DayOfWeek, 1) & ")"
        End Function
        ''' <summary>Full years on この日 (today when omitted); the birthday itself counts.</summary>
        Public Function 年齢(ByVal d As Date, Optional ByVal この日までに何歳か As Date = Nothing) As Integer
            If mAdo.isNullDate(この日までに何歳か) Then この日までに何歳か = Date.Today
            Dim age As Integer = この日までに何歳か.Year - d.Year
            If この日までに何歳か.Month < d.Month OrElse (この日までに何歳か.Month = d.Month AndAlso この日までに何歳か.Day < d.Day) Then age -= 1
            Return age
        End Function
#End Region

#Region "期間"
        Private Shared Sub 昇順(ByRef a As Date, ByRef b As Date)
            Dim t As Date = a
            If a > b Then a = b : b = t
        End Sub
        ''' <summary>
        ''' Two periods overlap; ends touching (10:00-12:00 and 12:00-13:00) count unless the last
        ''' argument is False. Reversed ends are swapped first.
        ''' </summary>
        Public Function Isお互いの期間が重なっている(ByVal s1 As Date, ByVal e1 As Date, ByVal s2 As Date, ByVal e2 As Date, Optional ByVal is終了日時と開始日時は重なってても良い As Boolean = True) As Boolean
            昇順(s1, e1) : 昇順(s2, e2)
            If is終了日時と開始日時は重なってても良い Then Return s1 <= e2 AndAlso s2 <= e1
            Return s1 < e2 AndAlso s2 < e1
        End Function
        ''' <summary>Either end of the checked range lies inside the period (bounds included).</summary>
        Public Function Is期間の中に完全に含まれる(ByVal 期間_開始 As Date, ByVal 期間_終了 As Date, ByVal 開始 As Date, ByVal 終了 As Date) As Boolean
            昇順(期間_開始, 期間_終了) : 昇順(開始, 終了)
            Return (期間_開始 <= 開始 AndAlso 開始 <= 期間_終了) OrElse (期間_開始 <= 終了 AndAlso 終了 <= 期間_終了)
        End Function
        ''' <summary>Both ends of the checked range lie inside the period (bounds included).</summary>
        Public Function Is期間の中に完全に含まれる_本当に完全に含まれている(ByVal 期間_開始 As Date, ByVal 期間_終了 As Date, ByVal 開始 As Date, ByVal 終了 As Date) As Boolean
            昇順(期間_開始, 期間_終了) : 昇順(開始, 終了)
            Return 期間_開始 <= 開始 AndAlso 終了 <= 期間_終了
        End Function
#End Region
    End Structure
End Namespace
