' Shared global state and helper functions for the viewer. The global state covers print flags,
' startup and transfer data paths, a user list and the office, user and staff data objects,
' alongside a form-code enum. The helpers read the version from an executable's version resource
' and format the executable's modification time. They also build era-based year-month text for
' printing, parse yyyyMMdd strings into dates, split integers into right-aligned per-digit cells,
' and map form codes to ordinal labels. All fields are public and mutable, and only mRiyosyaList
' and 印刷方向_よこ get initial values here.
Option Strict Off
Option Explicit On

Module m共通情報
    Public Const DebugPath As String = "D:\TelmeVik\TelmeVik\bin\Debug\"
    'Unlha 書庫処理（■■実行にはunlha32.dllが必要）
    Public Declare Function Unlha Lib "unlha32" (ByVal hWnd As Integer, ByVal szCmdLine As String, ByVal szOutput As String, ByVal dwSize As Integer) As Integer

    ''' <summary>
    ''' Numeric form codes; Get様式番号 matches them against Val of a string, and the old and new
    ''' variants of 七, 七の二 and 九 map to the same label.
    ''' </summary>
    Public Enum num識別番号
        様式一 = 7111
        '2017/12追加
        様式二 = 7131
        '2017/12追加
        様式二の二 = 7132
        様式三 = 7143
        '2016/01追加
        様式三の二 = 7144
        様式四 = 7155
        '2017/04追加
        様式四の二 = 7156
        様式六 = 7171
        '様式六に追加
        様式六の二 = 7172
        '2016/06追加
        様式六の三 = 7173
        '2017/04追加
        様式六の四 = 7174
        '2017/04追加
        様式六の五 = 7175
        '2018/06追加
        様式六の六 = 7176
        '2018/06追加
        様式六の七 = 7177
        様式七_旧 = 8122
        様式七の二_旧 = 8123
        '2015/03追加 仕様変更
        様式七 = 8124
        様式七の二 = 8125
        様式八 = 7183
        様式九 = 7194
        '2012/03追加 仕様変更
        様式九_平成24年以降 = 7195
        様式十一 = 8222
    End Enum

    ''' <summary>
    ''' Print settings shared by any code that prints; they keep their values between print runs
    ''' until reassigned.
    ''' </summary>
    Public 印刷方向_よこ As Boolean = False '2013/10/31追加
    Public Is一覧印刷 As Boolean
    Public Is一覧印刷_医療分 As Boolean
    Public printWidth As Integer

    Public 起動時データパス As String  '戻り値のデータを待避（起動パラメータ)
    Public 伝送データパス As String
    Public mRiyosyaList As New List(Of c利用者リスト)

    Public FC事業所情報データ As cFC事業所データ
    Public FC利用者情報データ As cFC利用者情報データ
    Public FC職員情報データ As cFC職員情報データ

    ''' <summary>
    ''' FirstCareのバージョン番号を取得する
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function FCバージョン番号() As String
        Dim fc_ver As String, major As Integer, minor As Integer, YYMM表記 As Integer

        ' Prefer TelmeVik.exe and fall back to TelmeVikS.exe. If neither exists, the user
        ' sees a message and the result is an empty string rather than a version.
        Dim path As String = System.IO.Path.GetFullPath(fc.aシステム関係.実行時のEXEパス() & "\TelmeVik.exe")
        'V6に対応していないため、V5ExeがないときV5SExeのバージョンをみるように。
        If (Not fc.fファイル関係.Isファイルが存在(path)) Then
            path = System.IO.Path.GetFullPath(fc.aシステム関係.実行時のEXEパス() & "\TelmeVikS.exe")
            If (Not fc.fファイル関係.Isファイルが存在(path)) Then
                MsgBox("ファイルが存在しません。- " & path, MsgBoxStyle.OkOnly)
                Return ""
            End If
        End If
        ' The version is read from the file's version resource, so major always comes from
        ' FileMajorPart regardless of the ProductVersion text.
        Dim info = System.Diagnostics.FileVersionInfo.GetVersionInfo(path)

        fc_ver = info.ProductVersion
        major = info.FileMajorPart
        minor = info.FileMinorPart
        YYMM表記 = 0

        ' Only a ProductVersion starting with "5." overrides minor and fills YYMM表記. For example,
        ' "5.3.012" gives minor 3 (character 3) and YYMM表記 12 (characters 5 to 7). Any other
        ' version keeps FileMinorPart and ends in ".0".
        If "5." = Mid(fc_ver, 1, 2) Then
            minor = Fix(Val(Mid(fc_ver, 3, 1)))
            YYMM表記 = Fix(Val(Mid(fc_ver, 5, 3)))
        End If

        Return major & "." & minor & "." & YYMM表記

    End Function

    ''' <summary>
    ''' EXEの更新日をYYYY/MM/DD hh:mm:ss形式で返す
    ''' </summary>
    ''' <returns>YYYY/MM/DD hh:mm:ss</returns>
    ''' <remarks></remarks>
    Public Function exe更新日() As String
        ' Joins the executable directory with a fixed file name and formats that file's
        ' modification time.
        Return fc.d日付関係.西暦YMDHMS(fc.fファイル関係.ファイルの更新日を取得(fc.aシステム関係.実行時のEXEパス() & "\■請求viewer.exe"))
    End Function

    Public Function Print対象年月_文字列設定(ByVal Nengetu As Date) As String
        Dim 対象年月 As String

        Print対象年月_文字列設定 = "" : 対象年月 = ""
        対象年月 = Mid(fc.d日付関係.和暦YMD(Nengetu), 1, 2) + "  " + Mid(fc.d日付関係.和暦YM(Nengetu), 3, 2) + " 年 " + Mid(fc.d日付関係.和暦MD(Nengetu), 1, 2)
        Print対象年月_文字列設定 = 対象年月
    End Function

    ''' <summary>
    ''' Expects exactly yyyyMMdd. An empty string yields Nothing, the default Date, and malformed
    ''' text makes CDate throw.
    ''' </summary>
    Public Function Pinrt西暦年月日StrToData(ByVal StrDate As String) As Date
        If StrDate = "" Then
            Pinrt西暦年月日StrToData = Nothing
        Else
            Pinrt西暦年月日StrToData = CDate(Left(StrDate, 4) & "/" & Mid(StrDate, 5, 2) & "/" & Mid(StrDate, 7, 2) & " 00:00:00")
        End If
    End Function

    ''' <summary>
    ''' Returns one string per digit for boxed printing, right-aligned. For example, 桁数 5 and value
    ''' 42 give " ", " ", " ", "4", "2". A value wider than 桁数 widens the array, and a minus sign
    ''' takes a cell of its own.
    ''' </summary>
    Public Function 数値_枠_変換(ByVal 桁数 As Integer, ByVal value As Integer,
                            Optional ByVal 表示判定 As Boolean = True) As String()
        Dim buf() As String
        Dim i As Integer, s1 As String, si As Integer

        If 桁数 < Len(CStr(value)) Then 桁数 = Len(CStr(value))
        ' Preserve has nothing to keep here, since buf is unallocated, so this only sizes the
        ' array to 桁数 cells.
        ReDim Preserve buf(桁数 - 1)

        ' Zero leaves every cell empty, except that the last cell shows "0" when 表示判定 is True;
        ' padding here is "" rather than the spaces used for other values.
        If value = 0 Then
            For i = 0 To 桁数 - 1
                If i = 桁数 - 1 Then
                    If 表示判定 = True Then
                        buf(i) = "0"
                    Else
                        buf(i) = ""
                    End If
                Else
                    buf(i) = ""
                End If
            Next i
        Else
            s1 = Space(桁数 - Len(CStr(value))) & CStr(value)
            For si = 0 To 桁数 - 1
                buf(si) = Mid(s1, si + 1, 1)
            Next si
        End If
        Return buf
    End Function

    '1から12までの名称取得用(列挙子に英数字を設定することを避けた為作成）
    Private Function Get様式番号(ByVal 識別番号 As String) As String
        Get様式番号 = ""
        Select Case Val(識別番号)
            Case CInt(num識別番号.様式一) : Get様式番号 = "第一"
            Case CInt(num識別番号.様式二) : Get様式番号 = "第二"  '2017/12追加
            Case CInt(num識別番号.様式二の二) : Get様式番号 = "第二の二" '2017/12追加
            Case CInt(num識別番号.様式三) : Get様式番号 = "第三"
            Case CInt(num識別番号.様式三の二) : Get様式番号 = "第三の二"    '2016/01追加
            Case CInt(num識別番号.様式四) : Get様式番号 = "第四"
            Case CInt(num識別番号.様式四の二) : Get様式番号 = "第四の二"   '2017/04追加
            Case CInt(num識別番号.様式六) : Get様式番号 = "第六"  '様式六に追加
            Case CInt(num識別番号.様式六の二) : Get様式番号 = "第六の二" '2016/06追加
            Case CInt(num識別番号.様式六の三) : Get様式番号 = "第六の三"   '2017/04追加
            Case CInt(num識別番号.様式六の四) : Get様式番号 = "第六の四"   '2017/04追加
            Case CInt(num識別番号.様式六の五) : Get様式番号 = "第六の五"   '2018/06追加
            Case CInt(num識別番号.様式六の六) : Get様式番号 = "第六の六"   '2018/06追加
            Case CInt(num識別番号.様式六の七) : Get様式番号 = "第六の七"   '2018/06追加
            Case CInt(num識別番号.様式七), CInt(num識別番号.様式七_旧) : Get様式番号 = "第七"
            Case CInt(num識別番号.様式八) : Get様式番号 = "第八"
            Case CInt(num識別番号.様式九), CInt(num識別番号.様式九_平成24年以降) : Get様式番号 = "第九"
            Case CInt(num識別番号.様式七の二), CInt(num識別番号.様式七の二_旧) : Get様式番号 = "第七の二"
            Case CInt(num識別番号.様式十一) : Get様式番号 = "第十一"
        End Select
    End Function

End Module
