' Shared helpers for date arithmetic, formatting, sentinel-date detection and interval tests.
' Arithmetic reads the parts through 西暦Y_Int, 西暦M_Int and 西暦D_Int, then rebuilds the date with
' DateSerial, which rolls an out-of-range month or day into the next or previous unit. Gregorian
' strings are produced with a fixed en-US culture, and Japanese-era strings with a ja-JP culture
' whose calendar is switched to JapaneseCalendar. Many formatters first ask isNullDate whether a
' value is a placeholder rather than a real date, and return a blank or template string in that
' case. The methods keep no state between calls.
Namespace FcReports
Public Class d日付関係
    Private mToday As Date
    Public Shared Sub Init()
    End Sub

    ''' <summary>
    ''' Sets the machine clock through the VB DateString and TimeString properties: the date as
    ''' yyyy-MM-dd first, then the time as HH:mm:ss.
    ''' </summary>
    Public Shared Sub システム時間設定(ByVal iDateTime As DateTime)
        DateString = 西暦YMD(iDateTime)
        TimeString = 時間HMS(iDateTime)
    End Sub

    ''' <summary>
    ''' Steps back one day at a time until 曜日_String reports Sunday, so a Sunday input is returned
    ''' unchanged; the Sunday-first week runs from this date to 週末.
    ''' </summary>
    Public Shared Function 週初日(ByVal i基準日 As Date) As Date
        Dim dTmp As Date = i基準日
        Do
            If "日曜日" = 曜日_String(dTmp) Then Exit Do
            dTmp = 翌日または前日(dTmp, -1)
        Loop
        Return dTmp
    End Function
    ''' <summary>
    ''' Mirror of 週初日: steps forward until Saturday, at most six steps.
    ''' </summary>
    Public Shared Function 週末(ByVal i基準日 As Date) As Date
        Dim dTmp As Date = i基準日
        Do
            If "土曜日" = 曜日_String(dTmp) Then Exit Do
            dTmp = 翌日または前日(dTmp)
        Loop
        Return dTmp

    End Function
    Public Shared Function 当日() As Date
        Return DateAdd(DateInterval.Minute, 0, DateTime.Now) 'PC日付セット系が入っているためシンプルに取得を試みる2009.10.27('2009.12.04確認)
    End Function
    ''' <summary>
    ''' DateSerial normalises the day overflow: 2024-01-31 with the default 1 becomes
    ''' DateSerial(2024,1,32) = 2024-02-01, and a negative count moves backward across month and
    ''' year edges.
    ''' </summary>
    Public Shared Function 翌日または前日(ByVal d As Date, Optional ByVal 日数 As Integer = 1) As Date
        Return DateSerial(西暦Y_Int(d), 西暦M_Int(d), 西暦D_Int(d) + 日数)
    End Function
    ''' <summary>
    ''' Moves by whole months but clamps the day to the target month's length. For 2024-01-31 +1,
    ''' the first of the target month is 2024-02-01, and 31 &gt; 29, so the result is 月末 =
    ''' 2024-02-29. For 2024-01-15 it is 2024-02-15.
    ''' </summary>
    Public Shared Function 翌月または前月(ByVal d As Date, Optional ByVal 月数 As Integer = 1) As Date
        Dim i日_保持れーしん As Integer = 日付D_Int(d)
        ' Anchoring on day 1 lets DateSerial carry month overflow into the year, such as month 13
        ' becoming January of the next year, without day overflow interfering.
        Dim d_toriai As Date = DateSerial(西暦Y_Int(d), 西暦M_Int(d) + 月数, 1)
        If i日_保持れーしん <= 日付D_Int(月末(d_toriai)) Then
            d_toriai = DateSerial(西暦Y_Int(d_toriai), 西暦M_Int(d_toriai), i日_保持れーしん)
        Else
            d_toriai = 月末(d_toriai)
        End If
        Return d_toriai
    End Function
    ''' <summary>
    ''' No clamping here: DateSerial rolls 2024-02-29 +1 year to 2025-03-01.
    ''' </summary>
    Public Shared Function 翌年または前年(ByVal d As Date, Optional ByVal 年数 As Integer = 1) As Date
        Return DateSerial(西暦Y_Int(d) + 年数, 西暦M_Int(d), 西暦D_Int(d))
    End Function
    Public Shared Function 月初(ByVal d As Date) As Date
        Return DateSerial(西暦Y_Int(d), 西暦M_Int(d), 1)
    End Function
    ''' <summary>
    ''' 0 means the current month. For 202403 the quotient 2024.03 converts to year 2024, and Mod
    ''' gives month 3.
    ''' </summary>
    Public Shared Function 月初(ByVal i年月_YYYYMM As Integer) As Date
        Dim d As Date
        If i年月_YYYYMM = 0 Then
            d = 月初(当日())
            Return d
        End If
        Return DateSerial(i年月_YYYYMM / 100, i年月_YYYYMM Mod 100, 1)

    End Function
    Public Shared Function 月末(ByVal d As Date) As Date
        ' Day 0 of the following month is the last day of this month: 2024-02-10 gives
        ' DateSerial(2024,3,0) = 2024-02-29.
        Return DateSerial(西暦Y_Int(d), 西暦M_Int(d) + 1, 0)
    End Function
    Public Shared Function 月末_最終時間(ByVal d As Date) As Date
        ' Builds the end-of-month moment by joining the date's default string with a fixed time
        ' and parsing it back with CDate in the current culture.
        Return CDate(CStr(月末(d)) & " 23:59:59")
    End Function
    ''' <summary>
    ''' Same YYYYMM split as the 月初 overload, with 0 again meaning the current month.
    ''' </summary>
    Public Shared Function 月末(ByVal i年月_YYYYMM As Integer) As Date
        Dim d As Date
        If i年月_YYYYMM = 0 Then
            d = 月末(当日())
            Return d
        End If
        Return DateSerial(i年月_YYYYMM / 100, i年月_YYYYMM Mod 100 + 1, 0)
    End Function
    Public Shared Function 日付D(ByVal d As Date) As String
        Return Format(d, "dd")
    End Function
    Public Shared Function 日付D_Int(ByVal d As Date) As Integer
        Dim s As String
        s = 日付D(d)
        Return s文字関係.ToInt(s, False)
    End Function
    ''' <summary>
    ''' Returns only the seconds field, 0 to 59.
    ''' </summary>
    Public Shared Function 日付S_Int(ByVal d As Date) As Integer
        Dim s As String
        s = Format(d, "ss")
        Return s文字関係.ToInt(s, False)
    End Function
    ''' <summary>
    ''' Returns 1 to 7, where 1 is Sunday by default, or Monday when the flag is False.
    ''' </summary>
    Public Shared Function 曜日_Index(ByVal d As Date, Optional ByVal is初日は日曜日 As Boolean = True) As Integer
        Dim iYoubi As Integer = 0
        If is初日は日曜日 Then
            iYoubi = DatePart(DateInterval.Weekday, d, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
        Else
            iYoubi = DatePart(DateInterval.Weekday, d, FirstDayOfWeek.Monday, FirstWeekOfYear.Jan1)
        End If

        Return iYoubi
    End Function
    Public Shared Function 曜日_String(ByVal d As Date) As String
        Dim iYoubi As Integer = 0
        iYoubi = DatePart(DateInterval.Weekday, d, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
        ' The Sunday-first weekday index, 1 to 7, picks one character from the seven-character
        ' table, and the same lookup is used in 曜日_カッコつき1文字.
        Return Mid("日月火水木金土", iYoubi, 1) & "曜日"
    End Function
    Public Shared Function 曜日_カッコつき1文字(ByVal d As Date) As String
        Dim iYoubi As Integer = 0
        iYoubi = DatePart(DateInterval.Weekday, d, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
        Return "(" & Mid("日月火水木金土", iYoubi, 1) & ")"
    End Function
    Public Shared Function 日時DHM(ByVal d As Date) As String
        Return Format(d, "dd HH:mm")
    End Function
    Public Shared Function 時間HMS(ByVal d As Date) As String
        Return Format(d, "HH:mm:ss")
    End Function
    Public Shared Function 時間HM(ByVal d As Date) As String
        Return Format(d, "HH:mm")
    End Function
    Public Shared Function 西暦YMDHM(ByVal d As Date) As String
        Dim en As New System.Globalization.CultureInfo("en-US")
        Return d.ToString("yyyy-MM-dd HH:mm", en)
    End Function
    Public Shared Function 西暦YMDHMS(ByVal d As Date) As String
        Dim en As New System.Globalization.CultureInfo("en-US")
        Return d.ToString("yyyy-MM-dd HH:mm:ss", en)
    End Function
    Public Shared Function 西暦YMD(ByVal d As Date) As String
        Dim en As New System.Globalization.CultureInfo("en-US")
        Return d.ToString("yyyy-MM-dd", en)
    End Function
    Public Shared Function 西暦YMD_Date(ByVal d As Date) As Date
        ' Drops the time part by formatting to yyyy-MM-dd and parsing the result back.
        Return CDate(西暦YMD(d))
    End Function
    Public Shared Function 西暦YMD_SQL形式111_Slash(ByVal d As Date) As String
        Dim en As New System.Globalization.CultureInfo("en-US")
        Return d.ToString("yyyy/MM/dd", en)
    End Function
    Public Shared Function 西暦YM_Int(ByVal d As Date) As Integer
        Dim en As New System.Globalization.CultureInfo("en-US")
        ' The yyyyMM string is converted implicitly to an Integer, so March 2024 gives 202403.
        Return d.ToString("yyyyMM", en)
    End Function
    Public Shared Function 西暦YM_Int2Date月初(ByVal yyyymm As Integer) As Date
        Return 西暦YM_Int2Date日指定(yyyymm, 1)
    End Function
    Public Shared Function 西暦YM_Int2Date月末(ByVal yyyymm As Integer) As Date
        Return 月末(西暦YM_Int2Date月初(yyyymm))
    End Function
    ''' <summary>
    ''' Splits yyyymm like 月初, but returns Nothing, which is the Date default of year 1, when the
    ''' year is below 1900 or the month is outside 1 to 12. isNullDate later treats that result as a
    ''' null date.
    ''' </summary>
    Public Shared Function 西暦YM_Int2Date日指定(ByVal yyyymm As Integer, Optional ByVal i日 As Integer = 1) As Date
        Dim y As Integer

        y = yyyymm / 100
        Dim m As Integer
        m = yyyymm Mod 100
        If y < 1900 OrElse 1 > m OrElse m > 12 Then
            Return Nothing
        End If


        ' A day beyond the month's length rolls forward through DateSerial, so day 31 in April
        ' gives May 1.
        Return DateSerial(y, m, i日)
    End Function
    ''' <summary>
    ''' Keeps the year and month of the given date and replaces only the day.
    ''' </summary>
    Public Shared Function 西暦YMD_Date日指定(ByVal yyyymmdd As Date, ByVal i日 As Integer) As Date
        Return 西暦YM_Int2Date日指定(西暦YM_Int(yyyymmdd), i日)
    End Function

    Public Shared Function 西暦Y_Int(ByVal d As Date) As Integer
        Dim en As New System.Globalization.CultureInfo("en-US")
        Return d.ToString("yyyy", en)
    End Function
    Public Shared Function 西暦M_Int(ByVal d As Date) As Integer
        Dim en As New System.Globalization.CultureInfo("en-US")
        Return d.ToString("MM", en)
    End Function
    Public Shared Function 西暦D_Int(ByVal d As Date) As Integer
        Dim en As New System.Globalization.CultureInfo("en-US")
        Return d.ToString("dd", en)
    End Function

    '******************************************************************
    '**********         和暦系　込み入った用途のロジック*******************
    '******************************************************************
    Public Shared Function 和暦Y(ByVal d As Date) As String
        Dim jp As New System.Globalization.CultureInfo("ja-JP")
        jp.DateTimeFormat.Calendar = New System.Globalization.JapaneseCalendar
        ' A null date is formatted as a fixed substitute date, so the call never receives the
        ' sentinel value itself.
        If isNullDate(d) Then d = CDate("2000/1/1")

        Return d.ToString("ggyy年", jp)
    End Function
    Public Shared Function 和暦YM(ByVal d As Date) As String
        Dim jp As New System.Globalization.CultureInfo("ja-JP")
        jp.DateTimeFormat.Calendar = New System.Globalization.JapaneseCalendar
        If isNullDate(d) Then d = CDate("2000/1/1")
        Return d.ToString("ggyy年MM月", jp)
    End Function
    Public Shared Function 和暦YMD(ByVal d As Date) As String
        Dim jp As New System.Globalization.CultureInfo("ja-JP")
        jp.DateTimeFormat.Calendar = New System.Globalization.JapaneseCalendar
        If isNullDate(d) Then d = CDate("2000/1/1")
        Return d.ToString("ggyy年MM月dd日", jp)
    End Function

    Public Shared Function 和暦MD(ByVal d As Date) As String
        Dim jp As New System.Globalization.CultureInfo("ja-JP")
        jp.DateTimeFormat.Calendar = New System.Globalization.JapaneseCalendar
        If isNullDate(d) Then d = CDate("2000/1/1")
        Return d.ToString("MM月dd日", jp)
    End Function
    ''' <summary>
    ''' True only when the string survives a round trip through __和暦YMD_MyDate内部用 unchanged apart
    ''' from outer spaces, so only text already in that exact layout qualifies.
    ''' </summary>
    Public Shared Function __Is和暦日付_MyDate内部用(ByVal d As String) As Boolean
        If d = "" Then Return False
        Dim s和暦 = __和暦YMD_MyDate内部用(d)
        If Trim(s和暦) <> Trim(d) Then Return False
        Return True
    End Function
    Public Shared Function __和暦YMD_MyDate内部用(ByVal d As String, Optional ByVal prefix As String = "") As String
        ' Unparseable or null input yields a blank template that keeps the same column widths as a
        ' real value.
        If Not IsDate(d) OrElse isNullDate(CDate(d)) Then Return prefix & " 　　   年  月  日"
        Dim wd As Date = CDate(d)
        Dim jp As New System.Globalization.CultureInfo("ja-JP")
        jp.DateTimeFormat.Calendar = New System.Globalization.JapaneseCalendar
        ' The format puts a space between the era and the year, and the prefix is followed by
        ' another space; the 印刷用 variants rely on that layout when they strip the space.
        Return prefix & " " & wd.ToString("gg yy年MM月dd日", jp)
    End Function
    Public Shared Function __和暦YMD_MyDate内部用(ByVal d As Date, Optional ByVal prefix As String = "") As String
        ' The date goes through its default string form and is reparsed by IsDate and CDate in the
        ' string overload.
        Return __和暦YMD_MyDate内部用(d.ToString, prefix)
    End Function
    Public Shared Function __和暦YMD_印刷用_年号の後に空白無し(ByVal d As Date, Optional ByVal prefix As String = "", Optional ByVal NullDate時のパターン As String = "平成  年  月  日") As String
        If isNullDate(d) Then Return NullDate時のパターン
        Dim wStr = Trim(__和暦YMD_MyDate内部用(d.ToString))
        ' After Trim the era occupies the first two characters. If the third character is the
        ' space from the internal format, it is removed: " 平成 05年03月01日" becomes "平成05年03月01日".
        If Mid(wStr, 3, 1) = " " Then wStr = Mid(wStr, 1, 2) & Mid(wStr, 4)
        Return prefix & wStr
    End Function
    Public Shared Function __和暦YM_印刷用_年号の後に空白無し(ByVal d As Date, Optional ByVal prefix As String = "", Optional ByVal NullDate時のパターン As String = "平成  年  月  日") As String
        If isNullDate(d) Then Return NullDate時のパターン
        ' Uses the same era-space removal as the YMD version, applied to the year-month form.
        Dim wStr = Trim(__和暦YM_MyDate内部用(d))
        If Mid(wStr, 3, 1) = " " Then wStr = Mid(wStr, 1, 2) & Mid(wStr, 4)
        Return prefix & wStr
    End Function
    Public Shared Function __和暦YMDHM_年号の後に空白無し(ByVal d As Date, Optional ByVal prefix As String = "") As String
        If isNullDate(d) Then Return "平成  年  月  日" & "   :  "
        Dim jp As New System.Globalization.CultureInfo("ja-JP")
        jp.DateTimeFormat.Calendar = New System.Globalization.JapaneseCalendar
        Return prefix & d.ToString("ggyy年MM月dd日 HH:mm", jp)

    End Function
    Public Shared Function __和暦YM_MyDate内部用(ByVal d As Date) As String
        If isNullDate(d) Then Return "平成   年  月"
        Dim wd As Date = d
        Dim jp As New System.Globalization.CultureInfo("ja-JP")
        jp.DateTimeFormat.Calendar = New System.Globalization.JapaneseCalendar
        Return wd.ToString("gg yy年MM月", jp)
    End Function
    ''' <summary>
    ''' On a null date the flag chooses between an empty string and a prefixed blank month-day
    ''' template.
    ''' </summary>
    Public Shared Function __和暦MD_MyDate内部用(ByVal d As Date, ByVal prefix As String, Optional ByVal isNullのとき年月なし As Boolean = False) As String
        If isNullDate(d) Then
            If isNullのとき年月なし Then Return ""
            Return prefix & "  月  日"
        End If
        Dim wd As Date = d
        Dim jp As New System.Globalization.CultureInfo("ja-JP")
        jp.DateTimeFormat.Calendar = New System.Globalization.JapaneseCalendar
        Return prefix & wd.ToString("MM月dd日", jp)
    End Function
    ''' <summary>
    ''' Era year and month as digits, read as an integer: 令和6年3月 gives "0603", which becomes 603.
    ''' The era itself is lost, so values from different eras can collide.
    ''' </summary>
    Public Shared Function __和暦YYMM_Int(ByVal d As Date) As Integer
        Dim jp As New System.Globalization.CultureInfo("ja-JP")
        jp.DateTimeFormat.Calendar = New System.Globalization.JapaneseCalendar
        Dim wd As Date = d
        Return s文字関係.ToInt(wd.ToString("yyMM", jp), False)
    End Function
    '******************************************************************
    '**********         西暦系　込み入った用途のロジック*******************
    '******************************************************************
    Public Shared Function __西暦YYYY_MM_DD_HH_MM_SS_内部用(ByVal d As Date) As String 'mydate型スタイルのデフォルトフォーマット
        If isNullDate(d) Then Return ""
        Return d.ToString("yyyy-MM-dd HH:mm:ss")
    End Function
    Public Shared Function __西暦YYYYMMDDHHMMSS_内部用(ByVal d As Date) As String 'mydate型スタイルのデフォルトフォーマット
        If isNullDate(d) Then Return ""
        Return d.ToString("yyyyMMddHHmmss")
    End Function
    Public Shared Function __西暦HH_MM_内部用(ByVal d As Date) As String
        If isNullDate(d) Then Return ""
        Return d.ToString("HH:mm")
    End Function
    Public Shared Function __西暦YYYYMMDD_内部用(ByVal d As Date) As String 'mydate型スタイルのデフォルトフォーマット
        If isNullDate(d) Then Return ""
        Return d.ToString("yyyyMMdd")
    End Function
    Public Shared Function __西暦MMDD_内部用(ByVal d As Date) As String
        If isNullDate(d) Then Return "  /  "
        Return d.ToString("MM/dd")
    End Function
    '******************************************************************
    '**********         和暦系　込み入った用途のロジック*******************
    '******************************************************************
    Public Shared Function __和暦HYYdotMMdotDD_内部用(ByVal d As Date) As String
        If isNullDate(d) Then Return ""
        Dim jp As New System.Globalization.CultureInfo("ja-JP")
        jp.DateTimeFormat.Calendar = New System.Globalization.JapaneseCalendar

        Dim ss, ww, DD, MM As String

        ' "ggg" yields the era name, and InStr tests whether it contains each known name.
        ss = d.ToString("ggg", jp)
        If 0 < InStr(ss, "明治") Then
            ss = "M"
        ElseIf 0 < InStr(ss, "昭和") Then
            ss = "S"
        ElseIf 0 < InStr(ss, "大正") Then
            ss = "T"
        ElseIf 0 < InStr(ss, "令和") Then
            ss = "R"
        Else
            ss = "H"
        End If
        ww = d.ToString("yy", jp)

        MM = d.ToString("MM")
        DD = d.ToString("dd")

        If isNullDate(d) Then Return ""
        Return ss & ww & "." & MM & "." & DD
    End Function
    Public Shared Function __和暦HYY年MM月DD日_内部用(ByVal d As Date) As String
        If isNullDate(d) Then Return ""
        Dim jp As New System.Globalization.CultureInfo("ja-JP")
        jp.DateTimeFormat.Calendar = New System.Globalization.JapaneseCalendar

        Dim ww, DD, MM As String

        ww = d.ToString("yy", jp)

        MM = d.ToString("MM")
        DD = d.ToString("dd")

        If isNullDate(d) Then Return ""
        ' Reuses the era letter from the dotted form, its first character, instead of repeating
        ' the era mapping.
        Return Left(__和暦HYYdotMMdotDD_内部用(d), 1) & ww & "年" & MM & "月" & DD & "日"
    End Function
    Public Shared Function __和暦YYYYMM_内部用(ByVal d As Date) As String
        If isNullDate(d) Then Return ""
        Dim jp As New System.Globalization.CultureInfo("ja-JP")
        jp.DateTimeFormat.Calendar = New System.Globalization.JapaneseCalendar
        Return d.ToString("yyMM", jp)
    End Function
    Public Shared Function 和暦YMDHMS(ByVal d As Date) As String
        Dim jp As New System.Globalization.CultureInfo("ja-JP")
        jp.DateTimeFormat.Calendar = New System.Globalization.JapaneseCalendar
        Return d.ToString("ggyy年MM月dd日 HH時mm分ss秒", jp)
    End Function
    Public Shared Function 和暦YMDHM(ByVal d As Date) As String
        Dim jp As New System.Globalization.CultureInfo("ja-JP")
        jp.DateTimeFormat.Calendar = New System.Globalization.JapaneseCalendar
        Return d.ToString("ggyy年MM月dd日 HH時mm分", jp)
    End Function
    Public Shared Function 和暦YY年MM月DD日空白HH_colon_MM(ByVal d As Date) As String
        Dim jp As New System.Globalization.CultureInfo("ja-JP")
        jp.DateTimeFormat.Calendar = New System.Globalization.JapaneseCalendar
        Return d.ToString("ggyy年MM月dd日 HH:mm", jp)
    End Function
    Public Shared Function 和暦MM月DD日空白HH_colon_MM(ByVal d As Date) As String
        Dim jp As New System.Globalization.CultureInfo("ja-JP")
        jp.DateTimeFormat.Calendar = New System.Globalization.JapaneseCalendar
        Return d.ToString("MM月dd日 HH:mm", jp)
    End Function
    Public Shared Function 和暦MM月DD日_曜日空白HH_colon_MM(ByVal d As Date) As String
        Dim jp As New System.Globalization.CultureInfo("ja-JP")
        jp.DateTimeFormat.Calendar = New System.Globalization.JapaneseCalendar
        Return d.ToString("MM月dd日", jp) & 曜日_カッコつき1文字(d) & d.ToString(" HH:mm", jp)
    End Function
    Public Shared Function H時M分S秒(ByVal d As Date) As String
        Dim jp As New System.Globalization.CultureInfo("ja-JP")
        jp.DateTimeFormat.Calendar = New System.Globalization.JapaneseCalendar
        Return d.ToString("HH時mm分ss秒", jp)
    End Function
    Public Shared Function H時M分(ByVal d As Date) As String
        Dim jp As New System.Globalization.CultureInfo("ja-JP")
        jp.DateTimeFormat.Calendar = New System.Globalization.JapaneseCalendar
        Return d.ToString("HH時mm分", jp)
    End Function
    Public Shared Function 和暦YMDHM_オプション専用(ByVal d As Date) As String
        Dim jp As New System.Globalization.CultureInfo("ja-JP")
        jp.DateTimeFormat.Calendar = New System.Globalization.JapaneseCalendar
        Return d.ToString("MM月dd日 HH:mm", jp)
    End Function
    Public Shared Function 和暦簡略Dot表示YMD(ByVal d As Date) As String
        ' Only Date.MinValue counts as unset here; other values that isNullDate treats as null,
        ' such as 1900-01-01, are still formatted.
        If Date.MinValue = d Then Return "   .  .  "
        Dim jp As New System.Globalization.CultureInfo("ja-JP")
        jp.DateTimeFormat.Calendar = New System.Globalization.JapaneseCalendar
        Dim ss As String = "H"
        If d.ToString("ggg", jp) = "明治" Then
            ss = "M"
        ElseIf d.ToString("ggg", jp) = "大正" Then
            ss = "T"
        ElseIf d.ToString("ggg", jp) = "昭和" Then
            ss = "S"
        ElseIf d.ToString("ggg", jp) = "令和" Then
            ss = "R"
        End If

        ' The era letter defaults to H and is overridden by an exact match on the era name, then
        ' prefixed to era year, month and day joined with dots.
        Return ss & d.ToString("yy.MM.dd", jp)
    End Function
    Public Shared Function 和暦年号のみ簡略YMD(ByVal d As Date) As String
        ' Same era-letter mapping as 和暦簡略Dot表示YMD, with kanji separators and a text marker when
        ' the date is unset.
        If Date.MinValue = d Then Return "年月日未設定"
        Dim jp As New System.Globalization.CultureInfo("ja-JP")
        jp.DateTimeFormat.Calendar = New System.Globalization.JapaneseCalendar
        Dim ss As String = "H"
        If d.ToString("ggg", jp) = "明治" Then
            ss = "M"
        ElseIf d.ToString("ggg", jp) = "大正" Then
            ss = "T"
        ElseIf d.ToString("ggg", jp) = "昭和" Then
            ss = "S"
        ElseIf d.ToString("ggg", jp) = "令和" Then
            ss = "R"
        End If

        Return ss & d.ToString("yy年MM月dd日", jp)
    End Function
    Public Shared Function 和暦年号のみ簡略YM(ByVal d As Date) As String
        ' Year-month variant of 和暦年号のみ簡略YMD.
        If Date.MinValue = d Then Return "年月未設定"
        Dim jp As New System.Globalization.CultureInfo("ja-JP")
        jp.DateTimeFormat.Calendar = New System.Globalization.JapaneseCalendar
        Dim ss As String = "H"
        If d.ToString("ggg", jp) = "明治" Then
            ss = "M"
        ElseIf d.ToString("ggg", jp) = "大正" Then
            ss = "T"
        ElseIf d.ToString("ggg", jp) = "昭和" Then
            ss = "S"
        ElseIf d.ToString("ggg", jp) = "令和" Then
            ss = "R"
        End If

        Return ss & d.ToString("yy年MM月", jp)
    End Function

    ''' <summary>
    ''' The default parameter is midnight of year 1, which isNullDate treats as null, so the age is
    ''' measured to today.
    ''' </summary>
    Public Shared Function 年齢(ByVal d As Date, Optional ByVal この日までに何歳か As Date = #12:00:00 AM#) As Integer
        If isNullDate(この日までに何歳か) Then この日までに何歳か = Date.Today
        Dim i As Integer
        Dim i大月差 As Integer

        ' Counts months between the dates and truncates the count to whole years. The count is
        ' lowered by one only when both dates share a month and the birthday's day is still ahead.
        ' Born 2000-03-20, on 2024-03-10: 288 months gives 24, and 20 > 10 gives 23. On
        ' 2024-02-25: 287 months gives 23.
        i大月差 = CInt(DateDiff(DateInterval.Month, d, この日までに何歳か))
        i = CInt(Fix(i大月差 / 12))
        If 西暦M_Int(d) = 西暦M_Int(この日までに何歳か) Then
            If 西暦D_Int(d) > 西暦D_Int(この日までに何歳か) Then
                i -= 1
            End If
        End If

        Return i
    End Function

    'データ内容から日付時間を作る。終わり時間が今日をまたいでたら翌日にする。
    Public Shared Sub 開始終了時間を年月日つきで求める(ByVal i開始時間 As String, ByVal i終了時間 As String, ByRef o開始_年月日時間 As Date, ByRef o終了_年月日時間 As Date, Optional ByVal is最大は翌日の0時 As Boolean = False, Optional ByVal iベース_年月日 As Date = #12:00:00 AM#)
        o開始_年月日時間 = Nothing
        o終了_年月日時間 = Nothing

        ' Without a base date, a fixed far-future day anchors the times, so only the time-of-day
        ' and the day offset carry meaning.
        Dim s2099_01_01 = "2099-01-01"
        If Not isNullDate(iベース_年月日) Then s2099_01_01 = 西暦YMD(iベース_年月日)

        If IsDate(i開始時間) AndAlso IsDate(i終了時間) Then
            'OK
        Else
            Return
        End If
        ' The times are compared as strings, which orders correctly only for zero-padded HH:mm.
        ' Equal times fall through to the next-day branch and produce a span of a full day.
        If i開始時間 < i終了時間 Then
            o開始_年月日時間 = CDate(s2099_01_01 & " " & i開始時間)
            o終了_年月日時間 = CDate(s2099_01_01 & " " & i終了時間)
        Else
            Dim s作業時間 = i終了時間
            ' Example: "22:00" to "05:00" gives base 22:00 to next day 05:00. With the flag set,
            ' the end becomes next day 00:00.
            If is最大は翌日の0時 Then s作業時間 = "00:00"

            o開始_年月日時間 = CDate(s2099_01_01 & " " & i開始時間)
            ' 翌日または前日 returns a Date, which is joined to the time through its default string and
            ' then reparsed by CDate.
            o終了_年月日時間 = CDate(翌日または前日(CDate(s2099_01_01)) & " " & s作業時間)
        End If


    End Sub
    Public Shared Function Isお互いの期間が重なっている(ByVal i年月日_開始1 As Date, ByVal i年月日_終了1 As Date, ByVal i年月日_開始2 As Date, ByVal i年月日_終了2 As Date, Optional ByVal is終了日時と開始日時は重なってても良い As Boolean = True) As Boolean
        Dim blRet As Boolean = False
        ' Each period is put into start-before-end order by swapping, so reversed arguments give
        ' the same answer.
        If i年月日_開始1 > i年月日_終了1 Then
            Dim dTmp As Date
            dTmp = i年月日_開始1
            i年月日_開始1 = i年月日_終了1
            i年月日_終了1 = dTmp
        End If
        If i年月日_開始2 > i年月日_終了2 Then
            Dim dTmp As Date
            dTmp = i年月日_開始2
            i年月日_開始2 = i年月日_終了2
            i年月日_終了2 = dTmp
        End If

        If is終了日時と開始日時は重なってても良い Then

            ' Overlap is found when either end of period 2 lies inside period 1, or failing that
            ' when period 1's start lies inside period 2, which covers period 1 sitting wholly
            ' within period 2.
            If i年月日_開始1 <= i年月日_開始2 AndAlso i年月日_開始2 <= i年月日_終了1 OrElse _
               i年月日_開始1 <= i年月日_終了2 AndAlso i年月日_終了2 <= i年月日_終了1 Then
                GoTo overlap1
            End If

            If i年月日_開始2 <= i年月日_開始1 AndAlso i年月日_開始1 <= i年月日_終了2 Then
                'OK
            Else
                GoTo nobody1
            End If
' overlap1 sets the result, and nobody1 skips that assignment, leaving False.
overlap1:
            blRet = True
nobody1:

        Else

            ' Same three tests with strict comparisons where the ends touch. For 9:00 to 12:00 and
            ' 12:00 to 15:00, the inclusive mode reports overlap, but here 12 < 12 fails and 12 <=
            ' 9 fails, so the result is False.
            If i年月日_開始1 <= i年月日_開始2 AndAlso i年月日_開始2 < i年月日_終了1 OrElse _
               i年月日_開始1 < i年月日_終了2 AndAlso i年月日_終了2 <= i年月日_終了1 Then
                GoTo overlap2
            End If

            If i年月日_開始2 <= i年月日_開始1 AndAlso i年月日_開始1 < i年月日_終了2 Then
                'OK
            Else
                GoTo nobody2
            End If
overlap2:
            blRet = True
nobody2:
        End If

        Return blRet
    End Function
    Public Shared Function Is期間の中に完全に含まれる(ByVal i期間_開始 As Date, ByVal i期間_終了 As Date, ByVal iチェックされる日時_開始 As Date, ByVal iチェックされる日時_終了 As Date) As Boolean
        ' Both ranges are normalised by swapping, as in the overlap check.
        If i期間_開始 > i期間_終了 Then
            Dim dTmp As Date
            dTmp = i期間_開始
            i期間_開始 = i期間_終了
            i期間_終了 = dTmp
        End If
        If iチェックされる日時_開始 > iチェックされる日時_終了 Then
            Dim dTmp As Date
            dTmp = iチェックされる日時_開始
            iチェックされる日時_開始 = iチェックされる日時_終了
            iチェックされる日時_終了 = dTmp
        End If

        ' Returns True when either the start or the end of the checked range lies within the
        ' period, bounds included. A period of 10 to 20 with a checked range of 15 to 25 gives
        ' True, because 15 falls inside.
        If i期間_開始 <= iチェックされる日時_開始 AndAlso iチェックされる日時_開始 <= i期間_終了 OrElse _
           i期間_開始 <= iチェックされる日時_終了 AndAlso iチェックされる日時_終了 <= i期間_終了 Then

            'OK
        Else
            GoTo nobody
        End If

        Return True

nobody:
        Return False
    End Function
    Public Shared Function isNullDate(ByVal d As Date) As Boolean
        ' Any time of day other than midnight makes a value real. Midnight values go on to the
        ' string test.
        If "00:00" <> Format(d, "HH:mm") Then Return False
        Return isNullDate(d.ToString)
    End Function

    ''' <summary>
    ''' Unparseable text counts as null. For dates, 1900-01-01 is null, and so is year 1 (Nothing
    ''' and Date.MinValue) or 1899 at midnight.
    ''' </summary>
    Public Shared Function isNullDate(ByVal d As String) As Boolean
        If Not IsDate(d) Then Return True
        Dim i As Integer = 西暦Y_Int(CDate(d))
        If i = 1900 AndAlso DatePart("m", d) = 1 AndAlso DatePart("d", d) = 1 Then
            Return True
        End If
        ' And binds tighter than OrElse, so year 1 is null at any time, and only 1899 needs the
        ' midnight check.
        If i = 1 OrElse i = 1899 And DatePart("h", d) = 0 And DatePart("n", d) = 0 And DatePart("s", d) = 0 Then Return True
        Return False
    End Function
End Class
End Namespace
