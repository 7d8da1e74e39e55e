' Reads and writes per-machine settings, mostly as text keys in firstCare.ini held by fc.IniFc,
' with display colors read from color.ini through fc.IniColor and message text through fc.IniMsg.
' Every typed property and helper goes through GetString or SetString, which choose the backing
' ini object from the file-name argument. SetString refuses the read-only files, compares with the
' current value and writes only on change. Boolean options are stored as text: usually "1" or "はい"
' for true and an empty string for false, with a few stored inverted so that a missing key means
' true. Some values fall back to cached database settings in mCashManager or PropDB, and many
' debug switches return constants.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Module PropIni

    ''' <summary>
    ''' Default target for GetString, GetInt, GetLong and SetString. It is the only file SetString
    ''' ever writes. The comparisons against it use plain "=", which is case-sensitive under the
    ''' default binary compare, so passing "FirstCare.ini" reads an empty string and writes nothing.
    ''' </summary>
    Public Const IniFileName As String = "firstCare.ini"

    ''' <summary>
    ''' SetString treats these three names as read-only. Of the three, GetString reads only
    ''' color.ini, because it compares against "Color.ini" in lower case and sends that lookup to
    ''' fc.IniColor. Reads naming property.ini or renrakuhyo.ini match no branch and return an empty
    ''' string.
    ''' </summary>
    Public Const ColorIniName As String = "color.ini"
    Public Const PropertyIniName As String = "property.ini"
    Public Const RenrakuIniName As String = "renrakuhyo.ini"

    ''' <summary>
    ''' Holding the key in one constant makes the getter and the setter of
    ''' PrintOption医療保険請求_様式四_Is公費の負担金額を記載_0円でも記載 address exactly the same 印刷オプション key.
    ''' </summary>
    Private Const OptionName医療保険請求_様式四_Is公費の負担金額を記載_0円でも記載 As String = "医療保険請求_様式四_Is公費の負担金額を記載_0円でも記載"

    Private mDataSource As String = ""
    Private mDataBase As String = ""
    Private mIniTimeOut As Integer = 0
    Private mIsSetIniTimeOut As Boolean = False
    Private mIniPrintTextOnlyFile As Boolean = False
    Private mIsPrintTextOnlyFile As Boolean = False
    Public PrintTextFileName As String = ""

    ''' <summary>
    ''' Writes one key. A write aimed at any of the three read-only files, matched
    ''' case-insensitively, shows a message box and logs an error through PropLog, then returns
    ''' without writing. Otherwise the current value is read first, and fc.IniFc.PutString runs only
    ''' when the text differs and the file is exactly IniFileName. Message.ini is neither rejected
    ''' nor written. Callers under Option Strict Off often pass Integer values, which reach this
    ''' String parameter through implicit conversion.
    ''' </summary>
    Public Sub SetString(ByVal section As String, ByVal keyword As String, ByVal value As String, Optional ByVal iniPath As String = IniFileName)
        If VB.LCase(iniPath) = VB.LCase(ColorIniName) Or VB.LCase(iniPath) = VB.LCase(PropertyIniName) Or VB.LCase(iniPath) = VB.LCase(RenrakuIniName) Then
            Dim strMsg As String = "書き換え不可のファイルに対し、書き換えようとしました。 - " & iniPath
            MsgBox(strMsg)
            ' In debug runs, execution halts here so that the caller attempting the forbidden
            ' write can be found on the call stack before the error is logged.
            If fc._IsDebug Then Stop
            PropLog.PutLog("E", "共通Ini SetString()", strMsg, "")
            Exit Sub
        End If
        ' The new value is compared with whatever GetString currently returns for the key.
        ' Assigning the same text again, for example an empty string to a key that already reads
        ' empty, causes no file write.
        Dim tmpValue As String = GetString(section, keyword, iniPath)
        If tmpValue <> value Then
            ' This test is case-sensitive. Only the exact default name reaches fc.IniFc, so writes
            ' to any other file name are dropped silently.
            If iniPath = IniFileName Then
                fc.IniFc.PutString(section, keyword, value)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reads a key from the ini object chosen by iniPath. The exact IniFileName goes to fc.IniFc,
    ''' and an empty string is returned while fc.IniFc is still Nothing. Message.ini and Color.ini
    ''' are matched case-insensitively and go to fc.IniMsg and fc.IniColor. Any other name yields an
    ''' empty string. Because every property below builds on this method, an empty string is the
    ''' common "not set" value that they test against.
    ''' </summary>
    Public Function GetString(ByVal section As String, ByVal keyword As String, Optional ByVal iniPath As String = IniFileName) As String
        Dim ret As String = ""
        If iniPath = IniFileName Then
            ' This guard lets string settings be read early, before the firstCare.ini object
            ' exists; such reads return an empty string.
            If fc.IniFc Is Nothing Then Return ""
            ret = fc.IniFc.GetString(section, keyword)
        ElseIf VB.LCase(iniPath) = VB.LCase("Message.ini") Then
            ret = fc.IniMsg.GetString(section, keyword)
        ElseIf VB.LCase(iniPath) = VB.LCase("Color.ini") Then
            ret = fc.IniColor.GetString(section, keyword)
        End If
        Return ret

    End Function

    ''' <summary>
    ''' Reads an integer only from firstCare.ini through fc.IniFc.GetInt, and returns 0 for every
    ''' other file name. Unlike GetString, this path has no Nothing check, so fc.IniFc must already
    ''' exist when it is called.
    ''' </summary>
    Public Function GetInt(ByVal section As String, ByVal keyword As String, Optional ByVal iniPath As String = IniFileName) As Integer
        If iniPath = IniFileName Then
            Return fc.IniFc.GetInt(section, keyword)
        End If
        Return 0
    End Function

    ''' <summary>
    ''' Uses the same fc.IniFc.GetInt lookup as GetInt and widens the Integer result to Long, so the
    ''' range of readable values is still that of an Integer.
    ''' </summary>
    Public Function GetLong(ByVal section As String, ByVal keyword As String, Optional ByVal iniPath As String = IniFileName) As Long
        If iniPath = IniFileName Then
            Return fc.IniFc.GetInt(section, keyword)
        End If
        Return 0
    End Function

    ''' <summary>
    ''' Server name from the MSEE section, key ds, always returned in upper case. An empty key
    ''' stands for this computer, so the getter substitutes fc.nネットワーク関係.コンピュータ名. The setter stores
    ''' an empty string when given this computer's own name (compared case-insensitively), which
    ''' keeps the stored value following whichever machine reads the file. Any other name is stored
    ''' as given.
    ''' </summary>
    Public Property MSEE_ServerName() As String
        Get
            If "" = GetString("MSEE", "ds", IniFileName) Then
                Return VB.UCase(fc.nネットワーク関係.コンピュータ名)
            Else
                ' GetString is called a second time here instead of reusing the first result; both
                ' calls read the same key.
                Return VB.UCase(GetString("MSEE", "ds", IniFileName))
            End If
        End Get
        Set(ByVal Value As String)
            If VB.UCase(fc.nネットワーク関係.コンピュータ名) = VB.UCase(Value) Then
                SetString("MSEE", "ds", "", IniFileName)
            Else
                SetString("MSEE", "ds", Value, IniFileName)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Database name from MSEE/db. It is upper-cased on read but stored exactly as given, so the
    ''' file may hold mixed case.
    ''' </summary>
    Public Property MSEE_DbName() As String
        Get
            Return VB.UCase(GetString("MSEE", "db", IniFileName))
        End Get
        Set(ByVal Value As String)
            SetString("MSEE", "db", Value, IniFileName)
        End Set
    End Property

    ''' <summary>
    ''' Instance name from MSEE/instance, upper-cased on read. There is no setter, so only edits to
    ''' the ini file change it.
    ''' </summary>
    Public ReadOnly Property MSEE_InstanceName() As String
        Get
            Return VB.UCase(GetString("MSEE", "instance", IniFileName))
        End Get
    End Property

    ''' <summary>
    ''' Raw text of the remember-user-name switch under MSEE. It is stored and returned unparsed, so
    ''' callers decide what a non-empty value means.
    ''' </summary>
    Public Property IniLoginUserOption() As String
        Get
            Return GetString("MSEE", "ユーザー名を記憶", IniFileName)
        End Get
        Set(ByVal Value As String)
            SetString("MSEE", "ユーザー名を記憶", Value, IniFileName)
        End Set
    End Property

    ''' <summary>
    ''' Full user name text under MSEE/ユーザー氏名, stored and returned as plain text.
    ''' </summary>
    Public Property IniLoginUserSimei() As String
        Get
            Return GetString("MSEE", "ユーザー氏名", IniFileName)
        End Get
        Set(ByVal Value As String)
            SetString("MSEE", "ユーザー氏名", Value, IniFileName)
        End Set
    End Property

    ''' <summary>
    ''' Login user name under MSEE/ユーザー名. SetString skips the write when the same name is already
    ''' stored.
    ''' </summary>
    Public Property IniLoginUserName() As String
        Get
            Return GetString("MSEE", "ユーザー名", IniFileName)
        End Get
        Set(ByVal Value As String)
            SetString("MSEE", "ユーザー名", Value, IniFileName)
        End Set
    End Property

    ''' <summary>
    ''' Login timeout in seconds under MSEE. Writing 0 clears the key instead of storing "0", so
    ''' only non-zero timeouts ever appear in the file. Any other integer is turned into text by
    ''' implicit conversion, for example 30 is stored as "30".
    ''' </summary>
    Public Property IniLoginTimeOut() As Integer
        Get
            Return GetInt("MSEE", "ログインタイムアウト秒数", IniFileName)
        End Get
        Set(ByVal Value As Integer)
            If Value = 0 Then
                SetString("MSEE", "ログインタイムアウト秒数", "", IniFileName)
            Else
                SetString("MSEE", "ログインタイムアウト秒数", Value, IniFileName)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Start-up window position, built from the 画面 section keys X座標 and Y座標 read through GetInt.
    ''' </summary>
    Public Property 起動時の座標() As System.Drawing.Point
        Get
            起動時の座標 = New System.Drawing.Point(GetInt("画面", "X座標", IniFileName), GetInt("画面", "Y座標", IniFileName))
        End Get
        Set(ByVal Value As System.Drawing.Point)
            ' The setter returns early when both stored coordinates already equal the new point.
            ' Otherwise it writes X and then Y, and SetString still skips whichever single
            ' coordinate is unchanged.
            If GetInt("画面", "X座標", IniFileName) = Value.X AndAlso GetInt("画面", "Y座標", IniFileName) = Value.Y Then Exit Property
            SetString("画面", "X座標", Value.X, IniFileName)
            SetString("画面", "Y座標", Value.Y, IniFileName)
        End Set
    End Property

    ''' <summary>
    ''' Exit Function leaves the Boolean result at its default, so this returns False whenever
    ''' PropRes.IsTokuyo or PropRes.IsSeikatuKaigo is set, and True in every other configuration.
    ''' </summary>
    Public Function IsJigyosyoRenkei() As Boolean
        If (PropRes.IsTokuyo) Or (PropRes.IsSeikatuKaigo) Then Exit Function
        Return True
    End Function

    ''' <summary>
    ''' Any non-empty text under FC_CENTER/実績受信時自動チェック counts as on. When the text is empty, the
    ''' function name is never assigned and the result stays False.
    ''' </summary>
    Public Function IsJigyosyoRenkeiJissekiDefaultCheck() As Boolean
        Dim tmp As String = GetString("FC_CENTER", "実績受信時自動チェック", IniFileName)
        If tmp <> "" Then
            IsJigyosyoRenkeiJissekiDefaultCheck = True
        End If
    End Function

    ''' <summary>
    ''' Stores "1" for True and an empty string for False, which matches the non-empty test in
    ''' IsJigyosyoRenkeiJissekiDefaultCheck. There is no getter on this property itself.
    ''' </summary>
    Public WriteOnly Property JigyosyoRenkeiJissekiDefaultCheck() As Boolean '実績受信自動選択
        Set(ByVal Value As Boolean)
            Dim tmp As String
            If Value Then
                tmp = "1"
            Else
                tmp = ""
            End If
            SetString("FC_CENTER", "実績受信時自動チェック", tmp, IniFileName)
        End Set
    End Property

    ''' <summary>
    ''' Non-empty text under FC_CENTER/自動_提供票送信対象 turns this on. An empty value leaves the function
    ''' result at False.
    ''' </summary>
    Public Function IsJigyosyoRenkeiDefaultSosinTeikyohyo() As Boolean
        Dim tmp As String = GetString("FC_CENTER", "自動_提供票送信対象", IniFileName)
        If tmp <> "" Then
            IsJigyosyoRenkeiDefaultSosinTeikyohyo = True
        End If
    End Function

    ''' <summary>
    ''' Setter-only counterpart of IsJigyosyoRenkeiDefaultSosinTeikyohyo: True writes "1" and False
    ''' clears the key.
    ''' </summary>
    Public WriteOnly Property JigyosyoRenkeiDefaultSosinTeikyohyo() As Boolean '自動で利用票を選択
        Set(ByVal Value As Boolean)
            Dim tmp As String
            If Value Then
                tmp = "1"
            Else
                tmp = ""
            End If
            SetString("FC_CENTER", "自動_提供票送信対象", tmp, IniFileName)
        End Set
    End Property

    ''' <summary>
    ''' Same non-empty test, applied to the FC_CENTER/自動_実績報告送信対象 key.
    ''' </summary>
    Public Function IsJigyosyoRenkeiDefaultSosinJisseki() As Boolean
        Dim tmp As String = GetString("FC_CENTER", "自動_実績報告送信対象", IniFileName)
        If tmp <> "" Then
            IsJigyosyoRenkeiDefaultSosinJisseki = True
        End If
    End Function

    ''' <summary>
    ''' Setter-only counterpart that writes "1" or clears FC_CENTER/自動_実績報告送信対象.
    ''' </summary>
    Public WriteOnly Property JigyosyoRenkeiDefaultSosinJisseki() As Boolean '自動で実績票を選択
        Set(ByVal Value As Boolean)
            Dim tmp As String
            If Value Then
                tmp = "1"
            Else
                tmp = ""
            End If
            SetString("FC_CENTER", "自動_実績報告送信対象", tmp, IniFileName)
        End Set
    End Property

    ''' <summary>
    ''' This debug switch reads the section spelled "DEBUG" in capitals, while most other debug
    ''' switches in this module use "Debug". Any non-empty value enables it.
    ''' </summary>
    Public Function IsJigyosyoRenkeiDebug() As Boolean
        Dim tmp As String = GetString("DEBUG", "事業所連携DEBUG", IniFileName)
        If tmp <> "" Then
            IsJigyosyoRenkeiDebug = True
        End If
    End Function

    Public WriteRemovable As Boolean = False

    ''' <summary>
    ''' Read-only debug switch: any non-empty value under Debug/請求画面の選択先へ出力ボタンを有効にする makes it True.
    ''' </summary>
    Public ReadOnly Property IsDebug_請求画面の選択先へ出力ボタンを有効にする() As Boolean
        Get
            Return "" <> GetString("Debug", "請求画面の選択先へ出力ボタンを有効にする", IniFileName)

        End Get
    End Property

    ''' <summary>
    ''' The billing options in 請求情報 use "はい" as the true marker and an empty string for false. The
    ''' getter requires exactly "はい", so "1" or any other text reads as False.
    ''' </summary>
    Public Property 請求オプション_でんそう君へ引継ぎ() As Boolean
        Set(ByVal Value As Boolean)
            If Value Then
                SetString("請求情報", "でんそう君へ引継ぎ", "はい", IniFileName)
            Else
                SetString("請求情報", "でんそう君へ引継ぎ", "", IniFileName)
            End If
        End Set
        Get
            Return "はい" = GetString("請求情報", "でんそう君へ引継ぎ", IniFileName)
        End Get
    End Property

    ''' <summary>
    ''' Same "はい" or empty encoding, applied to the 伝送による請求 key.
    ''' </summary>
    Public Property 請求オプション_伝送による請求() As Boolean
        Set(ByVal Value As Boolean)
            If Value Then
                SetString("請求情報", "伝送による請求", "はい", IniFileName)
            Else
                SetString("請求情報", "伝送による請求", "", IniFileName)
            End If
        End Set
        Get
            Return "はい" = GetString("請求情報", "伝送による請求", IniFileName)
        End Get
    End Property

    ''' <summary>
    ''' Same "はい" or empty encoding, applied to the インターネット請求 key.
    ''' </summary>
    Public Property 請求オプション_インターネット請求() As Boolean
        Set(ByVal Value As Boolean)
            If Value Then
                SetString("請求情報", "インターネット請求", "はい", IniFileName)
            Else
                SetString("請求情報", "インターネット請求", "", IniFileName)
            End If
        End Set
        Get
            Return "はい" = GetString("請求情報", "インターネット請求", IniFileName)
        End Get
    End Property

    ''' <summary>
    ''' Drive text for FD or MO output, stored and returned without validation.
    ''' </summary>
    Public Property 請求オプション_FDまたはMO() As String
        Get
            Return GetString("請求情報", "FDまたはMO時のドライブ", IniFileName)
        End Get
        Set(ByVal Value As String)
            SetString("請求情報", "FDまたはMO時のドライブ", Value, IniFileName)
        End Set
    End Property

    ''' <summary>
    ''' Unlike the three billing flags above, this one uses "1" as the true marker. Only the exact
    ''' text "1" reads as True, so a value of "はい" would read as False.
    ''' </summary>
    Public Property 請求オプション_MOに出力() As Boolean
        Get
            Return "1" = GetString("請求情報", "MOに出力", IniFileName)
        End Get
        Set(ByVal Value As Boolean)
            Dim tmp As String = ""
            If Value Then tmp = "1"
            SetString("請求情報", "MOに出力", tmp, IniFileName)
        End Set
    End Property

    ''' <summary>
    ''' Same "1" or empty encoding, under the key CD-Rに出力. The key keeps its hyphen even though the
    ''' property name uses an underscore.
    ''' </summary>
    Public Property 請求オプション_CD_Rに出力() As Boolean
        Get
            Return "1" = GetString("請求情報", "CD-Rに出力", IniFileName)
        End Get
        Set(ByVal Value As Boolean)
            Dim tmp As String = ""
            If Value Then tmp = "1"
            SetString("請求情報", "CD-Rに出力", tmp, IniFileName)
        End Set
    End Property

    ''' <summary>
    ''' Output folder text for CD-R output, stored unparsed.
    ''' </summary>
    Public Property 請求オプション_CD_R出力フォルダ() As String
        Get
            Return GetString("請求情報", "CD-R出力フォルダ", IniFileName)
        End Get
        Set(ByVal Value As String)
            SetString("請求情報", "CD-R出力フォルダ", Value, IniFileName)
        End Set
    End Property

    ''' <summary>
    ''' Drive text for the 包括支援センター output, kept in its own key separate from 請求オプション_FDまたはMO.
    ''' </summary>
    Public Property 請求オプション_包括支援センター_FDまたはMO() As String
        Get
            Return GetString("請求情報", "包括支援センター用FDまたはMO時のドライブ", IniFileName)
        End Get
        Set(ByVal Value As String)
            SetString("請求情報", "包括支援センター用FDまたはMO時のドライブ", Value, IniFileName)
        End Set
    End Property

    ''' <summary>
    ''' File-splitting flag. It goes back to the "はい" encoding used by the first billing flags, not
    ''' the "1" encoding of its neighbors.
    ''' </summary>
    Public Property 請求オプション_ファイル分割() As Boolean
        Set(ByVal Value As Boolean)
            If Value Then
                SetString("請求情報", "FDまたはMO時のファイル分割", "はい", IniFileName)
            Else
                SetString("請求情報", "FDまたはMO時のファイル分割", "", IniFileName)
            End If
        End Set
        Get
            Return "はい" = GetString("請求情報", "FDまたはMO時のファイル分割", IniFileName)
        End Get
    End Property

    ''' <summary>
    ''' Stored as "1" or empty, and read as True only for the exact text "1".
    ''' </summary>
    Public Property 請求オプション_委託先専門員番号の省略方法は空文字列() As Boolean
        Set(ByVal Value As Boolean)
            Dim tmp As String = ""
            If Value Then tmp = "1"
            SetString("請求情報", "委託先専門員番号の省略方法は空文字列", tmp, IniFileName)
        End Set
        Get
            Return "1" = GetString("請求情報", "委託先専門員番号の省略方法は空文字列", IniFileName)
        End Get
    End Property

    ''' <summary>
    ''' Stored as "1" or empty under 請求情報, using the full key name shown.
    ''' </summary>
    Public Property 請求オプション_小規模多機能版_医療系サービスと併用の時のみ医療費控除対象額を印刷() As Boolean
        Set(ByVal Value As Boolean)
            Dim tmp As String = ""
            If Value Then tmp = "1"
            SetString("請求情報", "小規模多機能版_医療系サービスと併用の時のみ医療費控除対象額を印刷", tmp, IniFileName)
        End Set
        Get
            Return "1" = GetString("請求情報", "小規模多機能版_医療系サービスと併用の時のみ医療費控除対象額を印刷", IniFileName)
        End Get
    End Property


    ''' <summary>
    ''' Debug time shift in minutes, read from Debug/当日の時間調整. A time such as "1:30" passes IsDate
    ''' and becomes DateDiff(Minute, 0:00, 1:30), which is 90. Empty or unparsable text yields 0.
    ''' The result is a Double, although DateDiff counts only whole minutes.
    ''' </summary>
    Public Function 時間調整_分数() As Double
        Dim ret As Double = 0
        Dim strTime As String = GetString("Debug", "当日の時間調整", IniFileName)
        If "" <> strTime Then
            If IsDate(strTime) Then
                ret = DateDiff(DateInterval.Minute, CDate("0:00"), CDate(strTime))
            End If
        End If
        Return ret
    End Function

    ''' <summary>
    ''' Display order stored as the integer's text. It is read back through fc.ToInt instead of
    ''' GetInt, so whatever text fc.ToInt accepts sets the result.
    ''' </summary>
    Public Property 居宅介護支援_加減算_表示順() As Integer
        Set(ByVal Value As Integer)
            SetString("居宅介護支援", "加減算_表示順", Value, IniFileName)
        End Set
        Get
            Return fc.ToInt(GetString("居宅介護支援", "加減算_表示順", IniFileName), False)
        End Get
    End Property

    ''' <summary>
    ''' Weekly full-time-equivalent hours. The value cached in mCashManager.m初期値情報 takes priority.
    ''' The ini key is consulted only while mAdo.isNullInt is true for that cached field.
    ''' </summary>
    Public Property 週当たりの常勤換算時間数() As Double
        Set(ByVal Value As Double)
        End Set
        Get
            If mAdo.isNullInt(mCashManager.m初期値情報.居宅介護支援_週当たりの常勤換算時間数) Then
                Dim strValue As String = GetString("居宅介護支援", "週当たりの常勤換算時間数", IniFileName)
                ' When fc.ToInt reads the text as 0, or fc.s文字関係.Is数値 rejects it, the default of
                ' 40 hours is returned. Otherwise Val parses the text as a Double, so a fractional
                ' value keeps its decimals.
                If 0 = fc.ToInt(strValue, False) OrElse Not fc.s文字関係.Is数値(strValue, True, True) Then
                    Return 40
                End If
                Return Val(strValue)
            Else
                ' A cached value of 0 also falls back to 40. This matches the ini path, where a
                ' zero reading gives the default.
                If 0 = mCashManager.m初期値情報.居宅介護支援_週当たりの常勤換算時間数 Then
                    Return 40
                End If
                Return mCashManager.m初期値情報.居宅介護支援_週当たりの常勤換算時間数
            End If
        End Get
    End Property
    ''' <summary>
    ''' Coefficient for the 全要支援 case. The cached mCashManager value wins whenever it is not null.
    ''' Otherwise the ini key is parsed, and empty or non-numeric text returns 50. Unlike
    ''' 週当たりの常勤換算時間数, a cached 0 is returned as 0. The setter writes only to the ini, so an
    ''' assignment does not change what is read while the cached value is set.
    ''' </summary>
    Public Property 係数_全要支援() As Integer
        Set(ByVal Value As Integer)
            Dim strValue As String
            strValue = Value
            SetString("居宅介護支援", "全要支援の係数", strValue, IniFileName)
        End Set
        Get
            If mAdo.isNullInt(mCashManager.m初期値情報.居宅介護支援_係数_全要支援) Then
                Dim strValue As String = GetString("居宅介護支援", "全要支援の係数", IniFileName)
                If "" = strValue OrElse Not fc.s文字関係.Is数値(strValue, True, True) Then
                    Return 50
                End If
                Return fc.ToInt(strValue, False)
            End If
            Return mCashManager.m初期値情報.居宅介護支援_係数_全要支援
        End Get
    End Property
    ''' <summary>
    ''' Same two-source scheme as 係数_全要支援. The cached field is 居宅介護支援_係数_暫定_要介護, and empty or
    ''' non-numeric ini text falls back to 20.
    ''' </summary>
    Public Property 係数_暫定_要介護() As Integer
        Set(ByVal Value As Integer)
            Dim strValue As String
            strValue = Value
            SetString("居宅介護支援", "暫定要介護の係数", strValue, IniFileName)
        End Set
        Get
            If mAdo.isNullInt(mCashManager.m初期値情報.居宅介護支援_係数_暫定_要介護) Then
                Dim strValue As String = GetString("居宅介護支援", "暫定要介護の係数", IniFileName)
                If "" = strValue OrElse Not fc.s文字関係.Is数値(strValue, True, True) Then
                    Return 20
                End If
                Return fc.ToInt(strValue, False)
            End If
            Return mCashManager.m初期値情報.居宅介護支援_係数_暫定_要介護
        End Get
    End Property
    ''' <summary>
    ''' Unlike the other two coefficients, this one has no cached database value. It always reads
    ''' the ini key and defaults to 10 for empty or non-numeric text, so here the setter does change
    ''' the read value.
    ''' </summary>
    Public Property 係数_暫定_要支援() As Integer
        Set(ByVal Value As Integer)
            Dim strValue As String
            strValue = Value
            SetString("居宅介護支援", "暫定要支援の係数", strValue, IniFileName)
        End Set
        Get
            Dim strValue As String = GetString("居宅介護支援", "暫定要支援の係数", IniFileName)
            If "" = strValue OrElse Not fc.s文字関係.Is数値(strValue, True, True) Then
                Return 10
            End If
            Return fc.ToInt(strValue, False)
        End Get
    End Property

    ''' <summary>
    ''' Maps a numeric service type to the suffix of its color.ini section name, so that related
    ''' codes share one color set. For example, 61 and 71 both map to 11_訪問介護, and 72 and 74 join
    ''' 15_通所介護. A code not listed, including 0 and negative numbers, falls to 99_その他, or to
    ''' 99_通所日付別専用 when the flag is True.
    ''' </summary>
    Private Function getServiceSyuruiName(ByVal serviceSyurui As Integer, ByVal is通所日付別専用の保険外単独サービス As Boolean) As String

        Select Case serviceSyurui
            Case 11, 61, 71
                Return "11_訪問介護"
            Case 12, 62
                Return "12_訪問入浴"
            Case 13, 63
                Return "13_訪問看護"
            Case 14, 64
                Return "14_訪問リハ"
            Case 15, 65, 72, 74
                Return "15_通所介護"
            Case 16, 66
                Return "16_通所リハ"
            Case 17, 67
                Return "17_用具貸与"
            Case 21, 24
                Return "21_短期生活"
            Case 22, 25
                Return "22_短期老健"
            Case 23, 26
                Return "23_短期医療"
            Case 27, 28
                Return "27_特定短期"
            Case 31, 34
                Return "31_療養指導"
            Case 32, 37
                Return "32_痴呆共同"
            Case 33, 35
                Return "33_特定施設"
            Case 38, 39
                Return "38_GH短期"
            Case 43, 46
                Return "43_サービス計画"
            Case 51
                Return "51_老人福祉施設"
            Case 73, 75, 76, 77
                Return "73_小規模多機能"
            Case Else
                ' Only the fallback branch looks at the flag. A listed code keeps its own section
                ' even when the flag is True.
                If is通所日付別専用の保険外単独サービス = True Then
                    Return "99_通所日付別専用"
                End If
                Return "99_その他"
        End Select

    End Function

    ''' <summary>
    ''' Parses "r,g,b" text into a Color with the given alpha, converting each part through
    ''' fc.ToInt. For example, "255,128,0" with alpha 255 gives opaque orange. Split on an empty
    ''' string yields a single element, so empty or two-part text fails at ss(1) or ss(2) with an
    ''' index error. Parts beyond the third are ignored. Color.FromArgb requires every component,
    ''' alpha included, to be within 0 to 255.
    ''' </summary>
    Public Function ToRGB(ByVal s As String, ByVal 透明度 As Integer) As System.Drawing.Color
        Dim ss() As String = Split(s, ",")
        Return System.Drawing.Color.FromArgb(透明度, fc.ToInt(ss(0), False), fc.ToInt(ss(1), False), fc.ToInt(ss(2), False))
    End Function

    ''' <summary>
    ''' Face color for a service type. When the 通所日付別 flag is set and firstCare.ini holds a
    ''' non-empty 表面色 under 通所日付別専用の保険外単独サービス, that override wins. Otherwise the color comes from
    ''' color.ini, in the section サービス種類_ plus the name from getServiceSyuruiName; type 62, for
    ''' example, reads サービス種類_12_訪問入浴. The enum 透明度 reaches ToRGB as its integer value, so its value
    ''' must lie in 0 to 255.
    ''' </summary>
    Public Function SS_FaceColor(ByVal serviceSyurui As Integer, Optional ByVal 透明度 As en.定義_透明度 = en.定義_透明度.不透明, Optional ByVal is通所日付別専用の保険外単独サービス As Boolean = False) As System.Drawing.Color

        If is通所日付別専用の保険外単独サービス = True Then
            Dim s通所日付別_表面色 As String = GetString("通所日付別専用の保険外単独サービス", "表面色", IniFileName)
            If "" <> s通所日付別_表面色 Then
                Return ToRGB(s通所日付別_表面色, 透明度)
            End If
        End If

        ' Reached when the flag is off or the override is empty. Passing the flag on again makes
        ' unlisted codes use the 99_通所日付別専用 section instead of 99_その他.
        Dim s As String = GetString("サービス種類_" & getServiceSyuruiName(serviceSyurui, is通所日付別専用の保険外単独サービス), "表面色", ColorIniName)

        Return ToRGB(s, 透明度)

    End Function

    ''' <summary>
    ''' Same override-then-color.ini order as SS_FaceColor, applied to the 明影色 key.
    ''' </summary>
    Public Function SS_BrightShadowColor(ByVal serviceSyurui As Integer, Optional ByVal 透明度 As en.定義_透明度 = en.定義_透明度.不透明, Optional ByVal is通所日付別専用の保険外単独サービス As Boolean = False) As System.Drawing.Color

        If is通所日付別専用の保険外単独サービス = True Then
            Dim s通所日付別_明影色 As String = GetString("通所日付別専用の保険外単独サービス", "明影色", IniFileName)
            If "" <> s通所日付別_明影色 Then
                Return ToRGB(s通所日付別_明影色, 透明度)
            End If
        End If

        Dim s As String = GetString("サービス種類_" & getServiceSyuruiName(serviceSyurui, is通所日付別専用の保険外単独サービス), "明影色", ColorIniName)

        Return ToRGB(s, 透明度)

    End Function

    ''' <summary>
    ''' Same override-then-color.ini order, applied to the 暗影色 key.
    ''' </summary>
    Public Function SS_DarkShadowColor(ByVal serviceSyurui As Integer, Optional ByVal 透明度 As en.定義_透明度 = en.定義_透明度.不透明, Optional ByVal is通所日付別専用の保険外単独サービス As Boolean = False) As System.Drawing.Color

        If is通所日付別専用の保険外単独サービス = True Then
            Dim s通所日付別_暗影色 As String = GetString("通所日付別専用の保険外単独サービス", "暗影色", IniFileName)
            If "" <> s通所日付別_暗影色 Then
                Return ToRGB(s通所日付別_暗影色, 透明度)
            End If
        End If

        Dim s As String = GetString("サービス種類_" & getServiceSyuruiName(serviceSyurui, is通所日付別専用の保険外単独サービス), "暗影色", ColorIniName)

        Return ToRGB(s, 透明度)

    End Function

    ''' <summary>
    ''' Text colors have no firstCare.ini override; the flag only affects which color.ini section an
    ''' unlisted code falls into.
    ''' </summary>
    Public Function SS_Text1Color(ByVal serviceSyurui As Integer, Optional ByVal 透明度 As en.定義_透明度 = en.定義_透明度.不透明, Optional ByVal is通所日付別専用の保険外単独サービス As Boolean = False) As System.Drawing.Color

        Dim s As String = GetString("サービス種類_" & getServiceSyuruiName(serviceSyurui, is通所日付別専用の保険外単独サービス), "文字色1", ColorIniName)

        Return ToRGB(s, 透明度)

    End Function

    ''' <summary>
    ''' Takes alpha as a plain Integer that defaults to 255, where the other service-type color
    ''' functions take the 透明度 enum.
    ''' </summary>
    Public Function SS_Text2Color(ByVal serviceSyurui As Integer, Optional ByVal 透明度 As Integer = 255, Optional ByVal is通所日付別専用の保険外単独サービス As Boolean = False) As System.Drawing.Color

        Dim s As String = GetString("サービス種類_" & getServiceSyuruiName(serviceSyurui, is通所日付別専用の保険外単独サービス), "文字色2", ColorIniName)

        Return ToRGB(s, 透明度)

    End Function

    ''' <summary>
    ''' Text color of 通所日付別 items on the 月間個人XX画面. A non-empty firstCare.ini value under
    ''' 月間個人XX画面_文字色 wins; otherwise the color comes from color.ini. The result is always fully
    ''' opaque.
    ''' </summary>
    Public Function SS_文字色_通所日付別専用の保険外単独サービス_月間個人XX画面() As System.Drawing.Color

        Dim s月間 As String = GetString("通所日付別専用の保険外単独サービス", "月間個人XX画面_文字色", IniFileName)
        If "" <> s月間 Then
            Return ToRGB(s月間, 255)
        End If

        Dim s As String = GetString("通所日付別専用の保険外単独サービス_月間個人XX画面", "表示文字色", ColorIniName)
        Return ToRGB(s, 255)

    End Function


    ''' <summary>
    ''' Same override order as the previous function, with its own key 通所日付別画面_文字色 and color.ini
    ''' section.
    ''' </summary>
    Public Function SS_文字色_通所日付別専用の保険外単独サービス_通所日付別画面() As System.Drawing.Color

        Dim s月間 As String = GetString("通所日付別専用の保険外単独サービス", "通所日付別画面_文字色", IniFileName)
        If "" <> s月間 Then
            Return ToRGB(s月間, 255)
        End If

        Dim s As String = GetString("通所日付別専用の保険外単独サービス_通所日付別画面", "表示文字色", ColorIniName)
        Return ToRGB(s, 255)

    End Function

    ''' <summary>
    ''' Lightened face color: each channel moves halfway toward 255 and alpha stays 255.
    ''' SS_FaceColor is evaluated three times, once per channel, so each channel repeats the full
    ''' ini lookup.
    ''' </summary>
    Public Function SS_FaceColorの薄くした色(ByVal iサービス種類 As Integer, Optional ByVal is通所日付別専用の保険外単独サービス As Boolean = False) As System.Drawing.Color
        Dim B As Byte
        Dim G As Byte
        Dim R As Byte

        R = SS_FaceColor(iサービス種類, en.定義_透明度.不透明, is通所日付別専用の保険外単独サービス).R()
        G = SS_FaceColor(iサービス種類, en.定義_透明度.不透明, is通所日付別専用の保険外単独サービス).G()
        B = SS_FaceColor(iサービス種類, en.定義_透明度.不透明, is通所日付別専用の保険外単独サービス).B()

        ' Pure white would stay white after lightening, so it is returned as a light grey of 243
        ' in every channel instead.
        If 255 = R AndAlso 255 = G AndAlso 255 = B Then
            Return System.Drawing.Color.FromArgb(243, 243, 243)
        Else
            ' For R = 100, the step is (255 − 100) / 2 = 77.5, which CInt rounds half to even to
            ' 78, giving 178. For R = 254, the step 0.5 rounds to 0, so the channel stays 254.
            Return System.Drawing.Color.FromArgb(CInt((255 - R) / 2) + R, CInt((255 - G) / 2) + G, CInt((255 - B) / 2) + B)
        End If
    End Function

    ''' <summary>
    ''' A fixed color.ini lookup with no built-in default: the key must hold r,g,b text, or ToRGB
    ''' fails.
    ''' </summary>
    Public Function Get介護予防_文字色() As System.Drawing.Color
        Dim s As String = GetString("V3介護予防", "表示文字色", ColorIniName)
        Return ToRGB(s, 255)
    End Function

    Public Function Get他事業所_背景色() As System.Drawing.Color
        Dim s As String = GetString("V3他支援事業所", "背景色", ColorIniName)
        Return ToRGB(s, 255)
    End Function

    ''' <summary>
    ''' The unselectable and selectable colors of the billing screen share the V3請求画面 section and
    ''' differ only in key name. Neither has a default.
    ''' </summary>
    Public Function Get請求_選択不可色() As System.Drawing.Color
        Dim s As String = GetString("V3請求画面", "選択不可色", ColorIniName)
        Return ToRGB(s, 255)
    End Function

    Public Function Get請求_選択色() As System.Drawing.Color
        Dim s As String = GetString("V3請求画面", "選択色", ColorIniName)
        Return ToRGB(s, 255)
    End Function

    ''' <summary>
    ''' Falls back to a built-in light grey of 230,230,230 when color.ini has no 表面色 for V3他社スケジュール.
    ''' The three sibling functions below follow the same pattern, each with its own fixed default.
    ''' </summary>
    Public Function Get他社スケジュール_表面色() As System.Drawing.Color
        Dim s As String = GetString("V3他社スケジュール", "表面色", ColorIniName)
        If "" <> s Then
            Return ToRGB(s, 255)
        End If
        Return System.Drawing.Color.FromArgb(230, 230, 230)
    End Function
    ''' <summary>
    ''' The default dark shadow is 200,110,160, used only when the key is empty.
    ''' </summary>
    Public Function Get他社スケジュール_暗影色() As System.Drawing.Color
        Dim s As String = GetString("V3他社スケジュール", "暗影色", ColorIniName)
        If "" <> s Then
            Return ToRGB(s, 255)
        End If
        Return System.Drawing.Color.FromArgb(200, 110, 160)
    End Function
    Public Function Get他社スケジュール_明影色() As System.Drawing.Color
        Dim s As String = GetString("V3他社スケジュール", "明影色", ColorIniName)
        If "" <> s Then
            Return ToRGB(s, 255)
        End If
        Return System.Drawing.Color.FromArgb(223, 174, 202)
    End Function
    Public Function Get他社スケジュール_文字色() As System.Drawing.Color
        Dim s As String = GetString("V3他社スケジュール", "文字色", ColorIniName)
        If "" <> s Then
            Return ToRGB(s, 255)
        End If
        Return System.Drawing.Color.FromArgb(200, 186, 200)
    End Function

    ''' <summary>
    ''' Fixed color.ini lookups for the service plan screen. As with the V3 lookups, there is no
    ''' default for a missing key.
    ''' </summary>
    Public Function Getサービス計画_基本情報未作成_文字色() As System.Drawing.Color
        Dim s As String = GetString("サービス計画", "基本情報未作成_表示文字色", ColorIniName)
        Return ToRGB(s, 255)
    End Function

    Public Function Getサービス計画_指示書未作成_マーク表示色() As System.Drawing.Color
        Dim s As String = GetString("サービス計画", "指示書未作成_マーク表示色", ColorIniName)
        Return ToRGB(s, 255)
    End Function

    ''' <summary>
    ''' Shared reader for the サイドバー section. The numbered GetSideBarN and SetSideBarN wrappers pass
    ''' the keys "1" to "6".
    ''' </summary>
    Private Function getSideBar_Sub(ByVal op As String) As String
        Dim tmp As String

        tmp = GetString("サイドバー", op, IniFileName)

        Return tmp
    End Function
    ''' <summary>
    ''' Shared writer for the same section. A value identical to the stored one is skipped by
    ''' SetString.
    ''' </summary>
    Private Sub setSideBar_Sub(ByVal op As String, ByVal value As String)
        SetString("サイドバー", op, value, IniFileName)
    End Sub

    Public Function GetSideBar1() As String
        Dim ret As String

        ret = getSideBar_Sub("1")

        Return ret
    End Function

    Public Sub SetSideBar1(ByVal value As String)
        setSideBar_Sub("1", value)
    End Sub

    Public Function GetSideBar2() As String
        Dim ret As String

        ret = getSideBar_Sub("2")

        Return ret
    End Function

    Public Sub SetSideBar2(ByVal value As String)
        setSideBar_Sub("2", value)
    End Sub

    Public Function GetSideBar3() As String
        Dim ret As String

        ret = getSideBar_Sub("3")

        Return ret
    End Function

    Public Sub SetSideBar3(ByVal value As String)
        setSideBar_Sub("3", value)
    End Sub


    Public Function GetSideBar4() As String
        Dim ret As String

        ret = getSideBar_Sub("4")

        Return ret
    End Function

    Public Sub SetSideBar4(ByVal value As String)
        setSideBar_Sub("4", value)
    End Sub

    Public Function GetSideBar5() As String
        Dim ret As String

        ret = getSideBar_Sub("5")

        Return ret
    End Function

    Public Sub SetSideBar5(ByVal value As String)
        setSideBar_Sub("5", value)
    End Sub


    Public Function GetSideBar6() As String
        Dim ret As String

        ret = getSideBar_Sub("6")

        Return ret
    End Function

    Public Sub SetSideBar6(ByVal value As String)
        setSideBar_Sub("6", value)
    End Sub

    ''' <summary>
    ''' From here on, the print options store "1" for True and an empty string for False, and read
    ''' True only for the exact text "1".
    ''' </summary>
    Public Property PrintOptionCalendar() As Boolean
        Set(ByVal Value As Boolean)
            Dim tmp As String = ""
            If Value Then tmp = "1"
            SetString("印刷オプション", "カレンダー印刷", tmp, IniFileName)
        End Set
        Get
            Return "1" = GetString("印刷オプション", "カレンダー印刷", IniFileName)
        End Get

    End Property

    ''' <summary>
    ''' The key name is 利用者確認欄, which differs from the property name, so search the ini for that key
    ''' and not for Stamp.
    ''' </summary>
    Public Property PrintOptionStamp() As Boolean
        Set(ByVal Value As Boolean)
            Dim tmp As String = ""
            If Value Then tmp = "1"
            SetString("印刷オプション", "利用者確認欄", tmp, IniFileName)
        End Set
        Get
            Return "1" = GetString("印刷オプション", "利用者確認欄", IniFileName)
        End Get
    End Property

    Public Property PrintOptionJigyosyaSuCopies() As Boolean
        Set(ByVal Value As Boolean)
            Dim tmp As String = ""
            If Value Then tmp = "1"
            SetString("印刷オプション", "事業者数分印刷", tmp, IniFileName)
        End Set
        Get
            Return "1" = GetString("印刷オプション", "事業者数分印刷", IniFileName)
        End Get
    End Property

    Public Property PrintOptionJigyosyaSuSitei() As Boolean
        Set(ByVal Value As Boolean)
            Dim tmp As String = ""
            If Value Then tmp = "1"
            SetString("印刷オプション", "事業者数分印刷指定", tmp, IniFileName)
        End Set
        Get
            Return "1" = GetString("印刷オプション", "事業者数分印刷指定", IniFileName)
        End Get
    End Property

    Public Property PrintOptionKohi() As Boolean
        Set(ByVal Value As Boolean)
            Dim tmp As String = ""
            If Value Then tmp = "1"
            SetString("印刷オプション", "公費情報", tmp, IniFileName)
        End Set
        Get
            Return "1" = GetString("印刷オプション", "公費情報", IniFileName)
        End Get
    End Property

    Public Property PrintOptionJigyosyaOrderSitei() As Boolean
        Set(ByVal Value As Boolean)
            Dim tmp As String = ""
            If Value Then tmp = "1"
            SetString("印刷オプション", "事業者順印刷指定", tmp, IniFileName)
        End Set
        Get
            Return "1" = GetString("印刷オプション", "事業者順印刷指定", IniFileName)
        End Get
    End Property
    ''' <summary>
    ''' Shading setting, stored as the integer's text and read with GetInt, whose result then passes
    ''' through mAdo.Null2Int.
    ''' </summary>
    Public Property PrintOptionAmikake() As Integer
        Set(ByVal Value As Integer)
            SetString("印刷オプション", "提供票網掛け指定", Value, IniFileName)
        End Set
        Get
            Return mAdo.Null2Int(GetInt("印刷オプション", "提供票網掛け指定", IniFileName))
        End Get
    End Property

    ''' <summary>
    ''' Stored under the key 保険外サービスを印刷しない. True means the 保険外 rows are left off the printout, as
    ''' the key states.
    ''' </summary>
    Public Property PrintOptionNotSyurui99() As Boolean
        Set(ByVal Value As Boolean)
            Dim tmp As String = ""
            If Value Then tmp = "1"
            SetString("印刷オプション", "保険外サービスを印刷しない", tmp, IniFileName)
        End Set
        Get
            Return "1" = GetString("印刷オプション", "保険外サービスを印刷しない", IniFileName)
        End Get
    End Property

    Public Property PrintOptionSenmon() As Boolean
        Set(ByVal Value As Boolean)
            Dim tmp As String = ""
            If Value Then tmp = "1"
            SetString("印刷オプション", "担当者専門員番号を印刷しない", tmp, IniFileName)
        End Set
        Get
            Return "1" = GetString("印刷オプション", "担当者専門員番号を印刷しない", IniFileName)
        End Get
    End Property

    Public Property Print月一サービス_実回数印刷() As Boolean
        Set(ByVal Value As Boolean)
            Dim tmp As String = ""
            If Value Then tmp = "1"
            SetString("印刷オプション", "予防実回数印刷", tmp, IniFileName)
        End Set
        Get
            Return "1" = GetString("印刷オプション", "予防実回数印刷", IniFileName)
        End Get
    End Property
    ''' <summary>
    ''' The key is spelled カレンダ without the trailing long vowel. Keep that spelling when reading the
    ''' setting elsewhere.
    ''' </summary>
    Public Property Printカレンダ_認知症印刷抑止() As Boolean
        Set(ByVal Value As Boolean)
            Dim tmp As String = ""
            If Value Then tmp = "1"
            SetString("印刷オプション", "カレンダ内に認知症を印刷しない", tmp, IniFileName)
        End Set
        Get
            Return "1" = GetString("印刷オプション", "カレンダ内に認知症を印刷しない", IniFileName)
        End Get
    End Property

    ''' <summary>
    ''' The key name contains a full-width slash and middle dots. It must be reproduced exactly, or
    ''' GetString returns an empty string.
    ''' </summary>
    Public Property Print小多機能サービス種別表示() As Boolean
        Set(ByVal Value As Boolean)
            Dim tmp As String = ""
            If Value Then tmp = "1"
            SetString("印刷オプション", "利用／提供票に訪問・通い・宿泊を表示", tmp, IniFileName)
        End Set
        Get
            Return "1" = GetString("印刷オプション", "利用／提供票に訪問・通い・宿泊を表示", IniFileName)
        End Get
    End Property

    ''' <summary>
    ''' Shares the Program/自動バージョンアップ確認しない key with Is自動バージョンアップ確認しない further down. This getter
    ''' needs exactly "1", while that one accepts any non-empty text, so a hand-edited value such as
    ''' "yes" makes them disagree.
    ''' </summary>
    Public Property IsFTPによる自動バージョンアップを行わない() As Boolean
        Set(ByVal Value As Boolean)
            Dim tmp As String = ""
            If Value Then tmp = "1"
            SetString("Program", "自動バージョンアップ確認しない", tmp, IniFileName)
        End Set
        Get
            Return "1" = GetString("Program", "自動バージョンアップ確認しない", IniFileName)
        End Get
    End Property


    ''' <summary>
    ''' The CSV export settings for 実績 data live in the CSVオプション section. The flag-style members
    ''' there write "1" or empty, and read any non-empty text as set.
    ''' </summary>
    Public Property CSV出力_実績データ_サービス種類() As String
        Get
            Return GetString("CSVオプション", "サービス種類選択", IniFileName)
        End Get
        Set(ByVal Value As String)
            SetString("CSVオプション", "サービス種類選択", Value, IniFileName)
        End Set
    End Property

    ''' <summary>
    ''' User type for CSV export, defaulting to 2 when the key is empty. The getter omits the file
    ''' argument and relies on GetString defaulting to IniFileName. The setter stores the integer as
    ''' text.
    ''' </summary>
    Public Property CSV出力_実績データ_利用者タイプ() As Integer
        Get
            If "" = GetString("CSVオプション", "居宅・予防") Then
                Return 2
            Else
                Return fc.ToInt(GetString("CSVオプション", "居宅・予防"), False)
            End If
        End Get
        Set(ByVal Value As Integer)
            SetString("CSVオプション", "居宅・予防", Value, IniFileName)
        End Set
    End Property


    ''' <summary>
    ''' Period-selection flag: any non-empty text reads as True, so hand-entered "0" would also
    ''' count as set.
    ''' </summary>
    Public Property CSV出力_実績データ_期間指定() As Boolean
        Get
            Return "" <> GetString("CSVオプション", "期間指定", IniFileName)
        End Get
        Set(ByVal Value As Boolean)
            If Value Then
                SetString("CSVオプション", "期間指定", "1", IniFileName)
            Else
                SetString("CSVオプション", "期間指定", "", IniFileName)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Year-month selection flag under the key 年月指定, using the same non-empty test.
    ''' </summary>
    Public Property CSV出力_実績データ_指定年月() As Boolean
        Get
            Return "" <> GetString("CSVオプション", "年月指定", IniFileName)
        End Get
        Set(ByVal Value As Boolean)
            If Value Then
                SetString("CSVオプション", "年月指定", "1", IniFileName)
            Else
                SetString("CSVオプション", "年月指定", "", IniFileName)
            End If
        End Set
    End Property
    ''' <summary>
    ''' Year-month kept as free text. Like the user-type getter, this read relies on the default
    ''' file argument.
    ''' </summary>
    Public Property CSV出力_実績データ_年月() As String
        Get
            Return GetString("CSVオプション", "年月")
        End Get
        Set(ByVal Value As String)
            SetString("CSVオプション", "年月", Value, IniFileName)
        End Set
    End Property
    ''' <summary>
    ''' Number of periods, stored as the integer's text and converted back with fc.ToInt.
    ''' </summary>
    Public Property CSV出力_実績データ_期間数() As Integer
        Get
            Return fc.ToInt(GetString("CSVオプション", "期間数", IniFileName), False)
        End Get
        Set(ByVal Value As Integer)
            SetString("CSVオプション", "期間数", Value, IniFileName)
        End Set
    End Property

    ''' <summary>
    ''' Date-range flag under 期日指定. The two dates themselves are held by the properties that follow.
    ''' </summary>
    Public Property CSV出力_実績データ_指定期日() As Boolean
        Get
            Return "" <> GetString("CSVオプション", "期日指定", IniFileName)
        End Get
        Set(ByVal Value As Boolean)
            If Value Then
                SetString("CSVオプション", "期日指定", "1", IniFileName)
            Else
                SetString("CSVオプション", "期日指定", "", IniFileName)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Start date of the CSV date range. The setter formats the date with fc.d日付関係.和暦YMD. The
    ''' getter returns the stored text when mAdo.isNullDate is false, converted to Date implicitly
    ''' under Option Strict Off. Otherwise it returns Nothing, which for Date is the default value
    ''' DateTime.MinValue.
    ''' </summary>
    Public Property CSV出力_実績データ_指定期日_開始年月日() As Date
        Get
            If Not mAdo.isNullDate(GetString("CSVオプション", "開始日", IniFileName)) Then
                Return GetString("CSVオプション", "開始日", IniFileName)
            End If
            Return Nothing
        End Get
        Set(ByVal Value As Date)
            SetString("CSVオプション", "開始日", fc.d日付関係.和暦YMD(Value, False), IniFileName)
        End Set
    End Property

    ''' <summary>
    ''' Same storage and read-back as the start date, under the 終了日 key.
    ''' </summary>
    Public Property CSV出力_実績データ_指定期日_終了年月日() As Date
        Get
            If Not mAdo.isNullDate(GetString("CSVオプション", "終了日", IniFileName)) Then
                Return GetString("CSVオプション", "終了日", IniFileName)
            End If
            Return Nothing
        End Get
        Set(ByVal Value As Date)
            SetString("CSVオプション", "終了日", fc.d日付関係.和暦YMD(Value, False), IniFileName)
        End Set
    End Property

    ''' <summary>
    ''' Each filter from here on is a pair: a 有無 flag stored as "1" or empty, and a 文字 property
    ''' holding the raw filter text, which is stored unchanged.
    ''' </summary>
    Public Property CSV出力_実績データ_利用者有効性_有無() As Boolean
        Get
            Return "" <> GetString("CSVオプション", "有効・無効指定", IniFileName)
        End Get
        Set(ByVal Value As Boolean)
            If Value Then
                SetString("CSVオプション", "有効・無効指定", "1", IniFileName)
            Else
                SetString("CSVオプション", "有効・無効指定", "", IniFileName)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Raw text used as the 有効・無効 filter value. Its format is left entirely to the callers.
    ''' </summary>
    Public Property CSV出力_実績データ_利用者有効性_文字() As String
        Get
            Return GetString("CSVオプション", "有効・無効", IniFileName)
        End Get
        Set(ByVal Value As String)
            SetString("CSVオプション", "有効・無効", Value, IniFileName)
        End Set
    End Property

    ''' <summary>
    ''' The care-level filter flag. The matching text is kept under the separate key 要介護度.
    ''' </summary>
    Public Property CSV出力_実績データ_要介護度_有無() As Boolean
        Get
            Return "" <> GetString("CSVオプション", "要介護度指定", IniFileName)
        End Get
        Set(ByVal Value As Boolean)
            If Value Then
                SetString("CSVオプション", "要介護度指定", "1", IniFileName)
            Else
                SetString("CSVオプション", "要介護度指定", "", IniFileName)
            End If
        End Set
    End Property

    Public Property CSV出力_実績データ_要介護度_文字() As String
        Get
            Return GetString("CSVオプション", "要介護度", IniFileName)
        End Get
        Set(ByVal Value As String)
            SetString("CSVオプション", "要介護度", Value, IniFileName)
        End Set
    End Property

    ''' <summary>
    ''' Insurer filter flag. The insurer text itself is in the 保険者 key read by the next property.
    ''' </summary>
    Public Property CSV出力_実績データ_保険者_有無() As Boolean
        Get
            Return "" <> GetString("CSVオプション", "保険者指定", IniFileName)
        End Get
        Set(ByVal Value As Boolean)
            If Value Then
                SetString("CSVオプション", "保険者指定", "1", IniFileName)
            Else
                SetString("CSVオプション", "保険者指定", "", IniFileName)
            End If
        End Set
    End Property

    Public Property CSV出力_実績データ_保険者_文字() As String
        Get
            Return GetString("CSVオプション", "保険者", IniFileName)
        End Get
        Set(ByVal Value As String)
            SetString("CSVオプション", "保険者", Value, IniFileName)
        End Set
    End Property

    ''' <summary>
    ''' User filter flag. The user text sits in the 利用者 key.
    ''' </summary>
    Public Property CSV出力_実績データ_利用者_有無() As Boolean
        Get
            Return "" <> GetString("CSVオプション", "利用者指定", IniFileName)
        End Get
        Set(ByVal Value As Boolean)
            If Value Then
                SetString("CSVオプション", "利用者指定", "1", IniFileName)
            Else
                SetString("CSVオプション", "利用者指定", "", IniFileName)
            End If
        End Set
    End Property

    Public Property CSV出力_実績データ_利用者_文字() As String
        Get
            Return GetString("CSVオプション", "利用者", IniFileName)
        End Get
        Set(ByVal Value As String)
            SetString("CSVオプション", "利用者", Value, IniFileName)
        End Set
    End Property

    ''' <summary>
    ''' Gender filter flag, paired with the 性別 text key.
    ''' </summary>
    Public Property CSV出力_実績データ_性別_有無() As Boolean
        Get
            Return "" <> GetString("CSVオプション", "性別指定", IniFileName)
        End Get
        Set(ByVal Value As Boolean)
            If Value Then
                SetString("CSVオプション", "性別指定", "1", IniFileName)
            Else
                SetString("CSVオプション", "性別指定", "", IniFileName)
            End If
        End Set
    End Property

    Public Property CSV出力_実績データ_性別_文字() As String
        Get
            Return GetString("CSVオプション", "性別", IniFileName)
        End Get
        Set(ByVal Value As String)
            SetString("CSVオプション", "性別", Value, IniFileName)
        End Set
    End Property

    ''' <summary>
    ''' Office filter flag, paired with the 事業所 text key.
    ''' </summary>
    Public Property CSV出力_実績データ_事業所_有無() As Boolean
        Get
            Return "" <> GetString("CSVオプション", "事業所指定", IniFileName)
        End Get
        Set(ByVal Value As Boolean)
            If Value Then
                SetString("CSVオプション", "事業所指定", "1", IniFileName)
            Else
                SetString("CSVオプション", "事業所指定", "", IniFileName)
            End If
        End Set
    End Property

    Public Property CSV出力_実績データ_事業所_文字() As String
        Get
            Return GetString("CSVオプション", "事業所", IniFileName)
        End Get
        Set(ByVal Value As String)
            SetString("CSVオプション", "事業所", Value, IniFileName)
        End Set
    End Property

    ''' <summary>
    ''' The sort keys use full-width digits in their names (ソート１ to ソート３). Keep that spelling when
    ''' adding or reading keys.
    ''' </summary>
    Public Property CSV出力_実績データ_ソート1_フィールド名() As String
        Get
            Return GetString("CSVオプション", "ソート１", IniFileName)
        End Get
        Set(ByVal Value As String)
            SetString("CSVオプション", "ソート１", Value, IniFileName)
        End Set
    End Property

    ''' <summary>
    ''' Any non-empty text under the 昇順・降順 key means descending, so an absent key reads as
    ''' ascending. The setter writes "1" only for 降順 and clears the key for every other value.
    ''' </summary>
    Public Property CSV出力_実績データ_ソート1_ソート順() As en.ソート順
        Get
            If "" <> GetString("CSVオプション", "ソート１昇順・降順", IniFileName) Then
                Return en.ソート順.降順
            End If
            Return en.ソート順.昇順
        End Get
        Set(ByVal Value As en.ソート順)
            If Value = en.ソート順.降順 Then
                SetString("CSVオプション", "ソート１昇順・降順", "1", IniFileName)
            Else
                SetString("CSVオプション", "ソート１昇順・降順", "", IniFileName)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Second sort field name, stored as given.
    ''' </summary>
    Public Property CSV出力_実績データ_ソート2_フィールド名() As String
        Get
            Return GetString("CSVオプション", "ソート２", IniFileName)
        End Get
        Set(ByVal Value As String)
            SetString("CSVオプション", "ソート２", Value, IniFileName)
        End Set
    End Property

    ''' <summary>
    ''' Same descending-if-non-empty rule, applied to the second sort key.
    ''' </summary>
    Public Property CSV出力_実績データ_ソート2_ソート順() As en.ソート順
        Get
            If "" <> GetString("CSVオプション", "ソート２昇順・降順", IniFileName) Then
                Return en.ソート順.降順
            End If
            Return en.ソート順.昇順
        End Get
        Set(ByVal Value As en.ソート順)
            If Value = en.ソート順.降順 Then
                SetString("CSVオプション", "ソート２昇順・降順", "1", IniFileName)
            Else
                SetString("CSVオプション", "ソート２昇順・降順", "", IniFileName)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Third sort field name, stored as given.
    ''' </summary>
    Public Property CSV出力_実績データ_ソート3_フィールド名() As String
        Get
            Return GetString("CSVオプション", "ソート３", IniFileName)
        End Get
        Set(ByVal Value As String)
            SetString("CSVオプション", "ソート３", Value, IniFileName)
        End Set
    End Property

    ''' <summary>
    ''' Same descending-if-non-empty rule, applied to the third sort key.
    ''' </summary>
    Public Property CSV出力_実績データ_ソート3_ソート順() As en.ソート順
        Get
            If "" <> GetString("CSVオプション", "ソート３昇順・降順", IniFileName) Then
                Return en.ソート順.降順
            End If
            Return en.ソート順.昇順
        End Get
        Set(ByVal Value As en.ソート順)
            If Value = en.ソート順.降順 Then
                SetString("CSVオプション", "ソート３昇順・降順", "1", IniFileName)
            Else
                SetString("CSVオプション", "ソート３昇順・降順", "", IniFileName)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Any non-empty text under 印刷オプション/運営減算印刷申請中 reads as True; the setter writes "1" or clears
    ''' the key.
    ''' </summary>
    Public Property Is特定集中減算_申請中を含む() As Boolean
        Get
            Return "" <> GetString("印刷オプション", "運営減算印刷申請中", IniFileName)
        End Get
        Set(ByVal Value As Boolean)
            If Value Then
                SetString("印刷オプション", "運営減算印刷申請中", "1", IniFileName)
            Else
                SetString("印刷オプション", "運営減算印刷申請中", "", IniFileName)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Reads the same key as IsFTPによる自動バージョンアップを行わない, but accepts any non-empty text. Writing
    ''' through either property updates both.
    ''' </summary>
    Public Property Is自動バージョンアップ確認しない() As Boolean
        Get
            Return "" <> GetString("Program", "自動バージョンアップ確認しない", IniFileName)
        End Get
        Set(ByVal Value As Boolean)
            If Value Then
                SetString("Program", "自動バージョンアップ確認しない", "1", IniFileName)
            Else
                SetString("Program", "自動バージョンアップ確認しない", "", IniFileName)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Fixed text for the FAX contact sheet, returned as a constant and never read from an ini
    ''' file. The address and telephone properties below work the same way.
    ''' </summary>
    Public ReadOnly Property FAX連絡票_送付先() As String
        Get
            Return "株式会社　peltebex"
        End Get
    End Property

    Public ReadOnly Property FAX連絡票_住所() As String
        Get
            Return "〒100-0000 東京都千代田区架空町１－２－３ サンプルビル２階"
        End Get
    End Property

    Public ReadOnly Property FAX連絡票_TEL() As String
        Get
            Return "03-0000-0001"
        End Get
    End Property

    ''' <summary>
    ''' The FAX number is masked with asterisks while m認証.Is居宅版Free版 is set; otherwise the fixed
    ''' number is returned.
    ''' </summary>
    Public ReadOnly Property FAX連絡票_FAX() As String
        Get
            If m認証.Is居宅版Free版 Then
                Return "***-***-****"
            Else
                Return "03-0000-0002"
            End If
        End Get
    End Property

    ''' <summary>
    ''' Screen flag under 画面. Any non-empty text suppresses the save confirmation, as the key name
    ''' states.
    ''' </summary>
    Public Property Is保存確認メッセージなし() As Boolean
        Get
            Return "" <> GetString("画面", "保存確認メッセージなし", IniFileName)
        End Get
        Set(ByVal Value As Boolean)
            Dim tmp As String = ""
            If Value Then tmp = "1"
            SetString("画面", "保存確認メッセージなし", tmp, IniFileName)
        End Set
    End Property

    ''' <summary>
    ''' Screen flag under 画面, using the same non-empty test and "1" or empty writes.
    ''' </summary>
    Public Property Isタブボタンのデフォルト移動先は一覧表示() As Boolean
        Get
            Return "" <> GetString("画面", "タブボタンのデフォルト移動先は一覧表示", IniFileName)
        End Get
        Set(ByVal Value As Boolean)
            Dim tmp As String = ""
            If Value Then tmp = "1"
            SetString("画面", "タブボタンのデフォルト移動先は一覧表示", tmp, IniFileName)
        End Set
    End Property


    ''' <summary>
    ''' Print flags of this block read any non-empty text as True, unlike the "1"-only reads of the
    ''' earlier print options.
    ''' </summary>
    Public Property Is印刷_実績報告記入欄あり() As Boolean
        Get
            Return "" <> GetString("印刷オプション", "実績報告記入欄あり", IniFileName)
        End Get
        Set(ByVal Value As Boolean)
            Dim tmp As String = ""
            If Value Then tmp = "1"
            SetString("印刷オプション", "実績報告記入欄あり", tmp, IniFileName)
        End Set
    End Property

    Public Property Is印刷_提供票_事業所_時間順() As Boolean
        Get
            Return "" <> GetString("印刷オプション", "提供票_事業所_時間順", IniFileName)
        End Get
        Set(ByVal Value As Boolean)
            Dim tmp As String = ""
            If Value Then tmp = "1"
            SetString("印刷オプション", "提供票_事業所_時間順", tmp, IniFileName)
        End Set
    End Property

    ''' <summary>
    ''' Raw display-order text for the day schedule, stored and returned without parsing.
    ''' </summary>
    Public Property 画面_日常業務_デイスケジュール_表示順() As String
        Set(ByVal Value As String)
            SetString("画面", "デイスケジュール_表示順", Value, IniFileName)
        End Set
        Get
            Dim tmp As String = GetString("画面", "デイスケジュール_表示順", IniFileName)
            Return tmp
        End Get
    End Property

    ''' <summary>
    ''' The title defaults to 利用者日別サービス予定表 when the key is empty, so storing an empty string
    ''' restores the default.
    ''' </summary>
    Public Property PrintOption日常業務_デイスケジュール_タイトル() As String
        Get
            Dim s As String = GetString("印刷オプション", "日常業務_デイスケジュール", IniFileName)
            If "" = s Then s = "利用者日別サービス予定表"
            Return s
        End Get
        Set(ByVal Value As String)
            SetString("印刷オプション", "日常業務_デイスケジュール", Value, IniFileName)
        End Set
    End Property

    ''' <summary>
    ''' Start time kept as display text, with "8 時" as the default. As with the title, an empty
    ''' value falls back to the default.
    ''' </summary>
    Public Property PrintOption日常業務_デイスケジュール_印刷開始時間() As String
        Get
            Dim s As String = GetString("印刷オプション", "日常業務_デイスケジュール_印刷開始時間", IniFileName)
            If "" = s Then
                s = "8 時"
            End If
            Return s
        End Get
        Set(ByVal Value As String)
            SetString("印刷オプション", "日常業務_デイスケジュール_印刷開始時間", Value, IniFileName)
        End Set
    End Property

    ''' <summary>
    ''' The copy count is clamped to at least 1 on both read and write. A stored 0 or a negative
    ''' value prints one copy; for example, setting −3 stores "1".
    ''' </summary>
    Public Property PrintOption利用提供票別表_印刷部数() As Integer
        Get
            Return Math.Max(1, GetInt("印刷オプション", "利用提供票別表_印刷部数", IniFileName))
        End Get
        Set(ByVal Value As Integer)
            SetString("印刷オプション", "利用提供票別表_印刷部数", Math.Max(1, Value), IniFileName)
        End Set
    End Property

    ''' <summary>
    ''' Payment-method text for the user invoice, stored unparsed.
    ''' </summary>
    Public Property PrintOption利用者請求書_支払い方法() As String
        Get
            Return GetString("印刷オプション", "利用者請求書_支払い方法", IniFileName)
        End Get
        Set(ByVal Value As String)
            SetString("印刷オプション", "利用者請求書_支払い方法", Value, IniFileName)
        End Set
    End Property


    ''' <summary>
    ''' Print invoices even when the amount is 0: stored as "1" or empty and read as True only for
    ''' "1".
    ''' </summary>
    Public Property PrintOption利用者請求書_Is請求金額0円でも印刷() As Boolean
        Get
            Return "1" = GetString("印刷オプション", "利用者請求書_請求金額0円でも印刷", IniFileName)
        End Get
        Set(ByVal Value As Boolean)
            Dim strValue As String
            strValue = ""
            If Value = True Then
                strValue = "1"
            End If
            SetString("印刷オプション", "利用者請求書_請求金額0円でも印刷", strValue, IniFileName)
        End Set
    End Property


    ''' <summary>
    ''' Inverted default: only an explicit "0" turns the calendar off, so a missing or empty key
    ''' prints it. The setter writes "1" or "0" and never clears the key.
    ''' </summary>
    Public Property PrintOption利用者請求書_ご利用日カレンダーを印刷する() As Boolean
        Get
            Return "0" <> GetString("印刷オプション", "ご利用日カレンダーを印刷する", IniFileName)
        End Get
        Set(ByVal Value As Boolean)
            Dim strValue As String
            strValue = "1"
            If Value = False Then
                strValue = "0"
            End If

            SetString("印刷オプション", "ご利用日カレンダーを印刷する", strValue, IniFileName)
        End Set
    End Property


    ''' <summary>
    ''' Flag for printing the public-expense amount on 様式四. Its 0円 variant below is a separate key,
    ''' so the two can be set independently.
    ''' </summary>
    Public Property PrintOption医療保険請求_様式四_Is公費の負担金額を記載() As Boolean
        Get
            Return "1" = GetString("印刷オプション", "医療保険請求_様式四_Is公費の負担金額を記載", IniFileName)
        End Get
        Set(ByVal Value As Boolean)
            Dim strValue As String
            strValue = ""
            If Value = True Then
                strValue = "1"
            End If
            SetString("印刷オプション", "医療保険請求_様式四_Is公費の負担金額を記載", strValue, IniFileName)
        End Set
    End Property
    Public Property PrintOption医療保険請求_様式四_Is公費の負担金額を記載_0円でも記載() As Boolean
        Get
            Return "1" = GetString("印刷オプション", OptionName医療保険請求_様式四_Is公費の負担金額を記載_0円でも記載, IniFileName)
        End Get
        Set(ByVal Value As Boolean)
            Dim strValue As String
            strValue = ""
            If Value = True Then
                strValue = "1"
            End If
            SetString("印刷オプション", OptionName医療保険請求_様式四_Is公費の負担金額を記載_0円でも記載, strValue, IniFileName)
        End Set
    End Property

    ''' <summary>
    ''' 様式四 flag stored as "1" or empty under the key shown.
    ''' </summary>
    Public Property PrintOption医療保険請求_様式四_Is公費の実日数を強制記載() As Boolean
        Get
            Return "1" = GetString("印刷オプション", "医療保険請求_様式四_Is公費の実日数を強制記載", IniFileName)
        End Get
        Set(ByVal Value As Boolean)
            Dim strValue As String
            strValue = ""
            If Value = True Then
                strValue = "1"
            End If
            SetString("印刷オプション", "医療保険請求_様式四_Is公費の実日数を強制記載", strValue, IniFileName)
        End Set
    End Property

    ''' <summary>
    ''' 様式四 flag stored as "1" or empty. The related 訪問日の記号を記載しない flag further down is a separate
    ''' key; nothing here links the two.
    ''' </summary>
    Public Property PrintOption医療保険請求_様式四_Is訪問日に特殊記号を使用() As Boolean
        Get
            Return "1" = GetString("印刷オプション", "医療保険請求_様式四_Is訪問日に特殊記号を使用", IniFileName)
        End Get
        Set(ByVal Value As Boolean)
            Dim strValue As String
            strValue = ""
            If Value = True Then
                strValue = "1"
            End If
            SetString("印刷オプション", "医療保険請求_様式四_Is訪問日に特殊記号を使用", strValue, IniFileName)
        End Set
    End Property

    ''' <summary>
    ''' 様式四 flag for 10割 payment with public expense alone, stored as "1" or empty.
    ''' </summary>
    Public Property PrintOption医療保険請求_様式四_Is公費単独で10割給付() As Boolean
        Get
            Return "1" = GetString("印刷オプション", "医療保険請求_様式四_Is公費単独で10割給付", IniFileName)
        End Get
        Set(ByVal Value As Boolean)
            Dim strValue As String
            strValue = ""
            If Value = True Then
                strValue = "1"
            End If
            SetString("印刷オプション", "医療保険請求_様式四_Is公費単独で10割給付", strValue, IniFileName)
        End Set
    End Property

    ''' <summary>
    ''' The 様式二 code-based option defaults to on, since only "0" disables it, while its companion
    ''' Is保険者名で請求 below defaults to off and needs "1". The two keys are independent, so nothing here
    ''' prevents both from reading True.
    ''' </summary>
    Public Property PrintOption医療保険請求_様式二_Is保険者コードで請求() As Boolean
        Get
            Return "0" <> GetString("印刷オプション", "医療保険請求_様式二_Is保険者コードで請求", IniFileName)
        End Get
        Set(ByVal Value As Boolean)
            Dim strValue As String
            strValue = "1"
            If Value = False Then
                strValue = "0"
            End If
            SetString("印刷オプション", "医療保険請求_様式二_Is保険者コードで請求", strValue, IniFileName)
        End Set
    End Property

    ''' <summary>
    ''' Off unless the key is exactly "1"; the setter clears the key for False.
    ''' </summary>
    Public Property PrintOption医療保険請求_様式二_Is保険者名で請求() As Boolean
        Get
            Return "1" = GetString("印刷オプション", "医療保険請求_様式二_Is保険者名で請求", IniFileName)
        End Get
        Set(ByVal Value As Boolean)
            Dim strValue As String
            strValue = ""
            If Value = True Then
                strValue = "1"
            End If
            SetString("印刷オプション", "医療保険請求_様式二_Is保険者名で請求", strValue, IniFileName)
        End Set
    End Property


    ''' <summary>
    ''' 様式三 reverses the defaults of 様式二: here the name-based key is on unless it holds "0", and the
    ''' code-based key below needs "1".
    ''' </summary>
    Public Property PrintOption医療保険請求_様式三_Is保険者名で請求() As Boolean
        Get
            Return "0" <> GetString("印刷オプション", "医療保険請求_様式三_Is保険者名で請求", IniFileName)
        End Get
        Set(ByVal Value As Boolean)
            Dim strValue As String
            strValue = "1"
            If Value = False Then
                strValue = "0"
            End If
            SetString("印刷オプション", "医療保険請求_様式三_Is保険者名で請求", strValue, IniFileName)
        End Set
    End Property

    ''' <summary>
    ''' Off unless exactly "1", mirroring the name-based 様式二 flag.
    ''' </summary>
    Public Property PrintOption医療保険請求_様式三_Is保険者コードで請求() As Boolean
        Get
            Return "1" = GetString("印刷オプション", "医療保険請求_様式三_Is保険者コードで請求", IniFileName)
        End Get
        Set(ByVal Value As Boolean)
            Dim strValue As String
            strValue = ""
            If Value = True Then
                strValue = "1"
            End If
            SetString("印刷オプション", "医療保険請求_様式三_Is保険者コードで請求", strValue, IniFileName)
        End Set
    End Property


    ''' <summary>
    ''' 様式三 aggregation flag, "1" or empty.
    ''' </summary>
    Public Property PrintOption医療保険請求_様式三_Is保険者番号単位で集計() As Boolean
        Get
            Return "1" = GetString("印刷オプション", "医療保険請求_様式三_Is保険者番号単位で集計", IniFileName)
        End Get
        Set(ByVal Value As Boolean)
            Dim strValue As String
            strValue = ""
            If Value = True Then
                strValue = "1"
            End If
            SetString("印刷オプション", "医療保険請求_様式三_Is保険者番号単位で集計", strValue, IniFileName)
        End Set
    End Property

    ''' <summary>
    ''' 様式四 flag, "1" or empty.
    ''' </summary>
    Public Property PrintOption医療保険請求_様式四_Is訪問日の記号を記載しない() As Boolean
        Get
            Return "1" = GetString("印刷オプション", "医療保険請求_様式四_Is訪問日の記号を記載しない", IniFileName)
        End Get
        Set(ByVal Value As Boolean)
            Dim strValue As String
            strValue = ""
            If Value = True Then
                strValue = "1"
            End If
            SetString("印刷オプション", "医療保険請求_様式四_Is訪問日の記号を記載しない", strValue, IniFileName)
        End Set
    End Property

    ''' <summary>
    ''' 様式四 flag, "1" or empty, under the long key name shown.
    ''' </summary>
    Public Property PrintOption医療保険請求_様式四_Is保険種別が同じでも訪問開始年月日を区別する() As Boolean
        Get
            Return "1" = GetString("印刷オプション", "医療保険請求_様式四_Is保険種別が同じでも訪問開始年月日を区別する", IniFileName)
        End Get
        Set(ByVal Value As Boolean)
            Dim strValue As String
            strValue = ""
            If Value = True Then
                strValue = "1"
            End If
            SetString("印刷オプション", "医療保険請求_様式四_Is保険種別が同じでも訪問開始年月日を区別する", strValue, IniFileName)
        End Set
    End Property

    ''' <summary>
    ''' Defaults to on like the other options where only "0" means off. The setter writes "1" or
    ''' "0".
    ''' </summary>
    Public Property PrintOption医療保険請求_様式四_Is訪問開始年月日変更時は変更後の訪問初日を記載する() As Boolean
        Get
            Return "0" <> GetString("印刷オプション", "医療保険請求_様式四_Is訪問開始年月日変更時は変更後の訪問初日を記載する", IniFileName)
        End Get
        Set(ByVal Value As Boolean)
            Dim strValue As String
            strValue = "1"
            If Value = False Then
                strValue = "0"
            End If
            SetString("印刷オプション", "医療保険請求_様式四_Is訪問開始年月日変更時は変更後の訪問初日を記載する", strValue, IniFileName)
        End Set
    End Property

    ''' <summary>
    ''' Insurance-card print filter: any non-empty text skips invalid users.
    ''' </summary>
    Public Property Is印刷_被保険者証_無効利用者を印刷しない() As Boolean
        Get
            Return "" <> GetString("印刷オプション", "被保険者証_無効利用者を印刷しない", IniFileName)
        End Get
        Set(ByVal Value As Boolean)
            Dim tmp As String = ""
            If Value Then tmp = "1"
            SetString("印刷オプション", "被保険者証_無効利用者を印刷しない", tmp, IniFileName)
        End Set
    End Property
    ''' <summary>
    ''' Insurance-card print filter for deceased users, with the same non-empty test.
    ''' </summary>
    Public Property Is印刷_被保険者証_死亡した利用者を印刷しない() As Boolean
        Get
            Return "" <> GetString("印刷オプション", "被保険者証_死亡した利用者を印刷しない", IniFileName)
        End Get
        Set(ByVal Value As Boolean)
            Dim tmp As String = ""
            If Value Then tmp = "1"
            SetString("印刷オプション", "被保険者証_死亡した利用者を印刷しない", tmp, IniFileName)
        End Set
    End Property

    ''' <summary>
    ''' General debug switch Debug/Debug; any non-empty text turns it on.
    ''' </summary>
    Public ReadOnly Property IsIniDebug() As Boolean
        Get
            Return "" <> GetString("Debug", "Debug", IniFileName)
        End Get
    End Property

    ''' <summary>
    ''' Returns True regardless of any ini content; no key backs this property.
    ''' </summary>
    Public ReadOnly Property IsDebug_サービス提供モード() As Boolean
        Get
            Return True
        End Get
    End Property

    ''' <summary>
    ''' True while Shift and Ctrl are both held at the moment the property is read, or on either of
    ''' two fixed computer names compared in lower case. Otherwise control reaches End Get without
    ''' an assignment, and the property returns the Boolean default False. Because the keyboard is
    ''' checked on every read, the result can change between calls.
    ''' </summary>
    Public ReadOnly Property IsDebug付帯サービスコンボ表示() As Boolean
        Get

            If My.Computer.Keyboard.ShiftKeyDown AndAlso My.Computer.Keyboard.CtrlKeyDown Then Return True 'デバッグ用モード
            If (("dev-pc.example" = VB.LCase(fc.nネットワーク関係.コンピュータ名())) OrElse
           ("second" = VB.LCase(fc.nネットワーク関係.コンピュータ名()))) _
                   Then Return True
        End Get
    End Property
    ''' <summary>
    ''' Same rule as IsDebug付帯サービスコンボ表示: the Shift+Ctrl chord or one of the two computer names, and
    ''' False otherwise.
    ''' </summary>
    Public ReadOnly Property IsDebug担当職員コンボ表示() As Boolean
        Get
            If My.Computer.Keyboard.ShiftKeyDown AndAlso My.Computer.Keyboard.CtrlKeyDown Then Return True 'デバッグ用モード
            If (("dev-pc.example" = VB.LCase(fc.nネットワーク関係.コンピュータ名())) OrElse
                ("second" = VB.LCase(fc.nネットワーク関係.コンピュータ名()))) _
                       Then Return True
        End Get
    End Property

    Public ReadOnly Property IsDebug保存直前に他のユーザ更新チェック() As Boolean
        Get
            Return True
        End Get
    End Property

    ''' <summary>
    ''' Reads the capital-letter DEBUG section, like IsJigyosyoRenkeiDebug; any non-empty text shows
    ''' the button.
    ''' </summary>
    Public ReadOnly Property IsDebug利用者請求書CSV出力ボタン表示() As Boolean
        Get
            Return "" <> GetString("DEBUG", "利用者請求書CSV出力", IniFileName)
        End Get
    End Property

    Public ReadOnly Property Is公費_中国残留邦人() As Boolean
        Get
            Return True
        End Get
    End Property

    Public ReadOnly Property Isサービスコード_平成20年5月以降() As Boolean
        Get
            Return True
        End Get
    End Property

    Public ReadOnly Property Isプランの確定_完全版() As Boolean
        Get
            Return True
        End Get
    End Property

    Public ReadOnly Property IsDebug_実績からプラン() As Boolean
        Get
            Return True
        End Get
    End Property

    Public ReadOnly Property IsDebug_週間プランから週間計画() As Boolean
        Get
            Return True
        End Get
    End Property


    ''' <summary>
    ''' Logging switch LOG/ログ出力; any non-empty text enables it.
    ''' </summary>
    Public ReadOnly Property IsLog出力あり() As Boolean
        Get
            Return "" <> GetString("LOG", "ログ出力", IniFileName)
        End Get
    End Property
    ''' <summary>
    ''' Combo items are stored one key per slot: syurui is zero-padded to two digits and the index
    ''' appended, so syurui 5 with idx 3 reads 項目_05_3. Format does not truncate larger numbers, so
    ''' 123 stays 123.
    ''' </summary>
    Public Function Get付帯サービス_コンボ項目(ByVal syurui As Integer, ByVal idx As Integer) As String
        Return GetString("付帯サービス", "項目_" & Format(syurui, "00") & "_" & idx, IniFileName)
    End Function
    Public Sub Set付帯サービス_コンボ項目(ByVal syurui As Integer, ByVal idx As Integer, ByVal value As String)
        SetString("付帯サービス", "項目_" & Format(syurui, "00") & "_" & idx, value, IniFileName)
    End Sub
    ''' <summary>
    ''' Staff-combo slots use 項目 plus the raw index with no padding; idx 3 becomes 項目3.
    ''' </summary>
    Public Function Get担当職員管理_コンボ項目(ByVal idx As Integer) As String
        Return GetString("担当職員管理", "項目" & idx, IniFileName)
    End Function
    Public Sub Set担当職員管理_コンボ項目(ByVal idx As Integer, ByVal value As String)
        SetString("担当職員管理", "項目" & idx, value, IniFileName)
    End Sub

    ''' <summary>
    ''' Display-order text for the support records, stored unparsed in its own section.
    ''' </summary>
    Public Property 支援経過記録_表示順() As String
        Set(ByVal Value As String)
            SetString("支援経過記録", "表示順", Value, IniFileName)
        End Set
        Get
            Return GetString("支援経過記録", "表示順", IniFileName)
        End Get
    End Property

    ''' <summary>
    ''' Display-order text for the provision records, kept in a section of its own.
    ''' </summary>
    Public Property 提供経過記録_表示順() As String
        Set(ByVal Value As String)
            SetString("提供経過記録", "表示順", Value, IniFileName)
        End Set
        Get
            Return GetString("提供経過記録", "表示順", IniFileName)
        End Get
    End Property

    ''' <summary>
    ''' Display-order text for the report and contact list.
    ''' </summary>
    Public Property 日常業務_報告連絡_表示順() As String
        Set(ByVal Value As String)
            SetString("日常業務_報告連絡", "表示順", Value, IniFileName)
        End Set
        Get
            Return GetString("日常業務_報告連絡", "表示順", IniFileName)
        End Get
    End Property


    ''' <summary>
    ''' Stored as raw text rather than as a "1" flag, so callers interpret its content.
    ''' </summary>
    Public Property 計画書_療養管理指導_控印刷() As String
        Set(ByVal Value As String)
            SetString("計画書_療養管理指導", "控印刷", Value, IniFileName)
        End Set
        Get
            Return GetString("計画書_療養管理指導", "控印刷", IniFileName)
        End Get
    End Property

    ''' <summary>
    ''' The plan-print flags from here read any non-empty text as True and write "1" or empty.
    ''' </summary>
    Public Property 計画書_予防_利用者同意欄印刷() As Boolean
        Set(ByVal Value As Boolean)
            Dim strValue As String = ""
            If Value = True Then
                strValue = "1"
            End If
            SetString("印刷オプション", "予防計画書_利用者同意欄印刷", strValue, IniFileName)
        End Set
        Get
            Return "" <> GetString("印刷オプション", "予防計画書_利用者同意欄印刷", IniFileName)
        End Get
    End Property
    Public Property 計画書_予防_週間計画表の作成日は当日() As Boolean
        Set(ByVal Value As Boolean)
            Dim strValue As String = ""
            If Value = True Then
                strValue = "1"
            End If
            SetString("印刷オプション", "予防計画書_週間計画表の作成日は当日", strValue, IniFileName)
        End Set
        Get
            Return "" <> GetString("印刷オプション", "予防計画書_週間計画表の作成日は当日", IniFileName)
        End Get
    End Property
    ''' <summary>
    ''' Signature-field setting kept as an integer: written as text and read with GetInt.
    ''' </summary>
    Public Property 計画書_居宅_署名欄() As Integer
        Set(ByVal Value As Integer)
            SetString("印刷オプション", "計画書_居宅_署名欄", Value, IniFileName)
        End Set
        Get
            Return GetInt("印刷オプション", "計画書_居宅_署名欄", IniFileName)
        End Get
    End Property
    Public Property 計画書_居宅_事業所用() As Boolean
        Get
            Return "" <> GetString("印刷オプション", "計画書_居宅_事業所用", IniFileName)
        End Get
        Set(ByVal Value As Boolean)
            Dim strValue As String = ""
            If Value = True Then
                strValue = "1"
            End If
            SetString("印刷オプション", "計画書_居宅_事業所用", strValue, IniFileName)
        End Set
    End Property

    Public Property 計画書_居宅_モニタリング記録者() As Boolean
        Get
            Return "" <> GetString("印刷オプション", "計画書_居宅_モニタリング記録者", IniFileName)
        End Get
        Set(ByVal Value As Boolean)
            Dim strValue As String = ""
            If Value = True Then
                strValue = "1"
            End If
            SetString("印刷オプション", "計画書_居宅_モニタリング記録者", strValue, IniFileName)
        End Set
    End Property

    Public Property 計画書_居宅_担当者会議出席者捺印() As Boolean
        Get
            Return "" <> GetString("印刷オプション", "計画書_居宅_担当者会議出席者捺印", IniFileName)
        End Get
        Set(ByVal Value As Boolean)
            Dim strValue As String = ""
            If Value = True Then
                strValue = "1"
            End If
            SetString("印刷オプション", "計画書_居宅_担当者会議出席者捺印", strValue, IniFileName)
        End Set
    End Property

    Public Property 計画書_計画書2行中改ページしない() As Boolean
        Get
            Return "" <> GetString("印刷オプション", "計画書2行中改ページしない", IniFileName)
        End Get
        Set(ByVal Value As Boolean)
            Dim strValue As String = ""
            If Value = True Then
                strValue = "1"
            End If
            SetString("印刷オプション", "計画書2行中改ページしない", strValue, IniFileName)
        End Set
    End Property

    ''' <summary>
    ''' Limits the signature field to plan 1; stored as "1" or empty.
    ''' </summary>
    Public Property 計画書_居宅_署名欄計画書1のみ() As Boolean
        Get
            Return "" <> GetString("印刷オプション", "計画書_居宅_署名欄計画書1のみ", IniFileName)
        End Get
        Set(ByVal Value As Boolean)
            Dim strValue As String = ""
            If Value = True Then
                strValue = "1"
            End If
            SetString("印刷オプション", "計画書_居宅_署名欄計画書1のみ", strValue, IniFileName)
        End Set
    End Property

    Public Property 計画書_代筆者名_続柄欄を設ける() As Boolean
        Get
            Return "" <> GetString("印刷オプション", "計画書_代筆者名_続柄欄を設ける", IniFileName)
        End Get
        Set(ByVal Value As Boolean)
            Dim strValue As String = ""
            If Value = True Then
                strValue = "1"
            End If
            SetString("印刷オプション", "計画書_代筆者名_続柄欄を設ける", strValue, IniFileName)
        End Set
    End Property

    ''' <summary>
    ''' Larger-font flag for the support plan. The key omits the 計画書_ prefix of the property name.
    ''' </summary>
    Public Property 計画書_予防_支援計画フォント大() As Boolean
        Get
            Return "" <> GetString("印刷オプション", "予防_支援計画フォント大", IniFileName)
        End Get
        Set(ByVal Value As Boolean)
            Dim strValue As String = ""
            If Value = True Then
                strValue = "1"
            End If
            SetString("印刷オプション", "予防_支援計画フォント大", strValue, IniFileName)
        End Set
    End Property

    ''' <summary>
    ''' Initial screen choice kept as raw text under 画面/居宅療養管理計画書.
    ''' </summary>
    Public Property 画面_居宅療養管理計画書_初期表示() As String
        Get
            Return GetString("画面", "居宅療養管理計画書", IniFileName)
        End Get
        Set(ByVal Value As String)
            SetString("画面", "居宅療養管理計画書", Value, IniFileName)
        End Set
    End Property
    ''' <summary>
    ''' These keys use 訪問看計画書, not 訪問看護計画書. Keep that exact spelling, or existing settings will no
    ''' longer be found.
    ''' </summary>
    Public Property 訪問看護計画書_利用者宛() As Boolean
        Get
            Return "" <> GetString("印刷オプション", "訪問看計画書_利用者宛", IniFileName)
        End Get
        Set(ByVal Value As Boolean)
            Dim strValue As String = ""
            If Value = True Then
                strValue = "1"
            End If
            SetString("印刷オプション", "訪問看計画書_利用者宛", strValue, IniFileName)
        End Set
    End Property
    Public Property 訪問看護計画書_医師宛() As Boolean
        Get
            Return "" <> GetString("印刷オプション", "訪問看計画書_医師宛", IniFileName)
        End Get
        Set(ByVal Value As Boolean)
            Dim strValue As String = ""
            If Value = True Then
                strValue = "1"
            End If
            SetString("印刷オプション", "訪問看計画書_医師宛", strValue, IniFileName)
        End Set
    End Property
    Public Property 訪問看護計画書_ケアマネ宛() As Boolean
        Get
            Return "" <> GetString("印刷オプション", "訪問看計画書_ケアマネ宛", IniFileName)
        End Get
        Set(ByVal Value As Boolean)
            Dim strValue As String = ""
            If Value = True Then
                strValue = "1"
            End If
            SetString("印刷オプション", "訪問看計画書_ケアマネ宛", strValue, IniFileName)
        End Set
    End Property

    ''' <summary>
    ''' The nursing-report flags below use the full 訪問看護 prefix in their keys, unlike the three
    ''' recipient flags above.
    ''' </summary>
    Public Property 訪問看護計画報告_国書式印刷() As Boolean
        Get
            Return "" <> GetString("印刷オプション", "訪問看護計画報告_国書式印刷", IniFileName)
        End Get
        Set(ByVal Value As Boolean)
            Dim strValue As String = ""
            If Value = True Then
                strValue = "1"
            End If
            SetString("印刷オプション", "訪問看護計画報告_国書式印刷", strValue, IniFileName)
        End Set
    End Property

    Public Property 訪問看護帳票_ヘッダーなし() As Boolean
        Get
            Return "" <> GetString("印刷オプション", "訪問看護帳票_ヘッダーなし", IniFileName)
        End Get
        Set(ByVal Value As Boolean)
            Dim strValue As String = ""
            If Value = True Then
                strValue = "1"
            End If
            SetString("印刷オプション", "訪問看護帳票_ヘッダーなし", strValue, IniFileName)
        End Set
    End Property

    Public Property 訪問看護計画報告_事業所控え印刷() As Boolean
        Get
            Return "" <> GetString("印刷オプション", "訪問看護計画報告_事業所控え印刷", IniFileName)
        End Get
        Set(ByVal Value As Boolean)
            Dim strValue As String = ""
            If Value = True Then
                strValue = "1"
            End If
            SetString("印刷オプション", "訪問看護計画報告_事業所控え印刷", strValue, IniFileName)
        End Set
    End Property
    ''' <summary>
    ''' Report date held only in memory for the current process. It is never written to the ini and
    ''' starts at the default Date value.
    ''' </summary>
    Private m訪問看護_報告書_報告日 As Date
    Public Property 訪問看護計画報告_報告日() As Date
        Get
            Return m訪問看護_報告書_報告日
        End Get
        Set(ByVal Value As Date)
            m訪問看護_報告書_報告日 = Value
        End Set
    End Property
    ''' <summary>
    ''' Prints which month the plan covers; any non-empty text reads as True.
    ''' </summary>
    Public Property 訪問看護計画報告_計画書に何月分かを印刷する() As Boolean
        Get
            Return "" <> GetString("印刷オプション", "訪問看護計画報告_計画書に何月分かを印刷する", IniFileName)
        End Get
        Set(ByVal Value As Boolean)
            Dim strValue As String = ""
            If Value = True Then
                strValue = "1"
            End If
            SetString("印刷オプション", "訪問看護計画報告_計画書に何月分かを印刷する", strValue, IniFileName)
        End Set
    End Property

    ''' <summary>
    ''' Inverted storage: the ini key says 同意署名欄を印刷しない, so the property is True while that key is
    ''' empty, and the setter writes "1" only for False. A missing key therefore means the consent
    ''' field is printed.
    ''' </summary>
    Public Property 訪問看護計画報告_利用者の同意日署名捺印欄を設ける() As Boolean
        Get
            Return "" = GetString("印刷オプション", "訪問看護計画報告_同意署名欄を印刷しない", IniFileName)
        End Get
        Set(ByVal Value As Boolean)
            Dim strValue As String = "1"
            If Value = True Then
                strValue = ""
            End If
            SetString("印刷オプション", "訪問看護計画報告_同意署名欄を印刷しない", strValue, IniFileName)
        End Set
    End Property
    ''' <summary>
    ''' Uses the bare key 代筆者名続柄代筆理由を設ける, without the 訪問看護計画報告_ prefix that its neighbors carry.
    ''' </summary>
    Public Property 訪問看護計画報告_代筆者名続柄代筆理由を設ける() As Boolean
        Get
            Return "" <> GetString("印刷オプション", "代筆者名続柄代筆理由を設ける", IniFileName)
        End Get
        Set(ByVal Value As Boolean)
            Dim strValue As String = ""
            If Value = True Then
                strValue = "1"
            End If
            SetString("印刷オプション", "代筆者名続柄代筆理由を設ける", strValue, IniFileName)
        End Set
    End Property

    ''' <summary>
    ''' Relationship of the proxy signer, stored as free text.
    ''' </summary>
    Public Property 訪問看護計画報告_代筆者の続柄() As String
        Get
            Return GetString("印刷オプション", "訪問看護計画報告_代筆者の続柄", IniFileName)
        End Get
        Set(ByVal Value As String)
            SetString("印刷オプション", "訪問看護計画報告_代筆者の続柄", Value, IniFileName)
        End Set
    End Property

    ''' <summary>
    ''' Reason for the proxy signature, stored as free text.
    ''' </summary>
    Public Property 訪問看護計画報告_代筆理由() As String
        Get
            Return GetString("印刷オプション", "訪問看護計画報告_代筆理由", IniFileName)
        End Get
        Set(ByVal Value As String)
            SetString("印刷オプション", "訪問看護計画報告_代筆理由", Value, IniFileName)
        End Set
    End Property
    Public Property 訪問看護計画報告_指示書の発行元医師情報は印刷しない() As Boolean
        Get
            Return "" <> GetString("印刷オプション", "訪問看護計画報告_指示書の発行元医師情報は印刷しない", IniFileName)
        End Get
        Set(ByVal Value As Boolean)
            Dim strValue As String = ""
            If Value = True Then
                strValue = "1"
            End If
            SetString("印刷オプション", "訪問看護計画報告_指示書の発行元医師情報は印刷しない", strValue, IniFileName)
        End Set
    End Property
    ''' <summary>
    ''' Honorific for the window-envelope doctor line, defaulting to 様. The setter writes 様 in place
    ''' of an empty value, so once set the key is never cleared, and a blank entry always reads back
    ''' as 様.
    ''' </summary>
    Public Property 訪問看護計画報告_窓付き封筒_主治医宛敬称() As String
        Get
            Dim tmp As String = GetString("印刷オプション", "訪問看護計画報告_窓付き封筒_主治医宛敬称", IniFileName)
            If "" <> tmp Then
                Return tmp
            End If
            Return "様"

        End Get
        Set(ByVal Value As String)
            Dim tmp As String = "様"
            If "" <> Value Then
                tmp = Value
            End If
            SetString("印刷オプション", "訪問看護計画報告_窓付き封筒_主治医宛敬称", tmp, IniFileName)

        End Set
    End Property

    ''' <summary>
    ''' Support-plan print flags follow the non-empty-is-True rule.
    ''' </summary>
    Public Property 予防支援計画表_確認印印刷しない() As Boolean
        Get
            Return "" <> GetString("印刷オプション", "予防支援計画表_確認印印刷しない", IniFileName)
        End Get
        Set(ByVal Value As Boolean)
            Dim strValue As String = ""
            If Value = True Then
                strValue = "1"
            End If
            SetString("印刷オプション", "予防支援計画表_確認印印刷しない", strValue, IniFileName)
        End Set
    End Property

    ''' <summary>
    ''' A3 printing flag for the support plan, "1" or empty.
    ''' </summary>
    Public Property 予防支援計画表_A3印刷() As Boolean
        Get
            Return "" <> GetString("印刷オプション", "予防支援計画表_A3印刷", IniFileName)
        End Get
        Set(ByVal Value As Boolean)
            Dim strValue As String = ""
            If Value = True Then
                strValue = "1"
            End If
            SetString("印刷オプション", "予防支援計画表_A3印刷", strValue, IniFileName)
        End Set
    End Property

    Public Property 予防支援計画表_A3行整列() As Boolean
        Get
            Return "" <> GetString("印刷オプション", "予防支援計画表_A3行整列", IniFileName)
        End Get
        Set(ByVal Value As Boolean)
            Dim strValue As String = ""
            If Value = True Then
                strValue = "1"
            End If
            SetString("印刷オプション", "予防支援計画表_A3行整列", strValue, IniFileName)
        End Set
    End Property

    ''' <summary>
    ''' The section is spelled Propgram, so this key lives apart from the Program section used
    ''' elsewhere in this module. Changing the spelling would leave already-stored folder names
    ''' unread.
    ''' </summary>
    Public Property バックアップファイル_フォルダ名() As String
        Get
            Return GetString("Propgram", "バックアップファイルフォルダ", IniFileName)
        End Get
        Set(ByVal Value As String)
            SetString("Propgram", "バックアップファイルフォルダ", Value, IniFileName)
        End Set
    End Property


    ''' <summary>
    ''' In-memory debug flag, not persisted; it starts as False each run.
    ''' </summary>
    Private mIsDebug_ログ出力 As Boolean = False
    Public Property IsDebug_ログ出力() As Boolean
        Get
            Return mIsDebug_ログ出力
        End Get
        Set(ByVal Value As Boolean)
            mIsDebug_ログ出力 = Value
        End Set
    End Property

    ''' <summary>
    ''' Debug switches here read any non-empty text under the Debug section as on.
    ''' </summary>
    Public ReadOnly Property IsDebug提供モード_プラン別表あり() As Boolean
        Get
            Return "" <> GetString("Debug", "提供モード_プラン別表あり", IniFileName)
        End Get
    End Property
    Public ReadOnly Property IsDebug提供モード_他社スケジュール表示() As Boolean
        Get
            Return "" <> GetString("Debug", "提供モード_他社スケジュール表示", IniFileName)
        End Get
    End Property

    ''' <summary>
    ''' Number of periods for the report, with a default of 6 when the key is empty. Non-empty text
    ''' goes through fc.ToInt without a range check.
    ''' </summary>
    Public ReadOnly Property GetDebug特定集中減算一覧表_報告書_期間数() As Integer
        Get
            Dim s As String = GetString("Debug", "特定集中減算一覧表_報告書_期間数", IniFileName)
            If "" <> s Then
                Return fc.ToInt(s, False)
            End If
            Return 6
        End Get
    End Property

    Public ReadOnly Property IsDebugサービスコード_22_テキスト出力あり() As Boolean
        Get
            Return "" <> GetString("Debug", "サービスコード_22_テキスト出力あり", IniFileName)
        End Get
    End Property

    Public ReadOnly Property IsDebug実績集計票印刷ボタン() As Boolean
        Get
            Return True
        End Get
    End Property

    Public ReadOnly Property IsDebug実績_加算と表示() As Boolean
        Get
            Return True
        End Get
    End Property

    Public ReadOnly Property IsDebugサービス提供_療養指導タブ() As Boolean
        Get
            Return True
        End Get
    End Property
    Public ReadOnly Property IsDebug提供票印刷_サービス事業所_時間順() As Boolean
        Get
            Return True
        End Get
    End Property

    ''' <summary>
    ''' IIf returns Object, and Option Strict Off converts it to the String that SetString expects.
    ''' </summary>
    Public Property Is提供票画面の実績回数の表示() As Boolean
        Get
            Return "" <> GetString("画面", "提供票画面の実績回数の表示", IniFileName)
        End Get
        Set(ByVal Value As Boolean)
            SetString("画面", "提供票画面の実績回数の表示", IIf(Value, "1", ""), IniFileName)
        End Set
    End Property

    ''' <summary>
    ''' Ledger print flags in this block read exactly "1" as True.
    ''' </summary>
    Public Property PrintOption利用者台帳_被保険者情報を印刷しない() As Boolean
        Get
            Return "1" = GetString("印刷オプション", "利用者台帳_被保険者情報を印刷しない", IniFileName)
        End Get
        Set(ByVal Value As Boolean)
            Dim strValue As String
            strValue = ""
            If Value = True Then
                strValue = "1"
            End If
            SetString("印刷オプション", "利用者台帳_被保険者情報を印刷しない", strValue, IniFileName)
        End Set
    End Property

    Public Property PrintOption利用者台帳_備考を画面の1行に合わせて印刷する() As Boolean
        Get
            Return "1" = GetString("印刷オプション", "利用者台帳_備考を画面の1行に合わせて印刷する", IniFileName)
        End Get
        Set(ByVal Value As Boolean)
            Dim strValue As String
            strValue = ""
            If Value = True Then
                strValue = "1"
            End If
            SetString("印刷オプション", "利用者台帳_備考を画面の1行に合わせて印刷する", strValue, IniFileName)
        End Set
    End Property

    Public Property PrintOption利用者台帳_自社サービス提供なし() As Boolean
        Get
            Return "1" = GetString("印刷オプション", "利用者台帳_自社サービス提供なし", IniFileName)
        End Get
        Set(ByVal Value As Boolean)
            Dim strValue As String
            strValue = ""
            If Value = True Then
                strValue = "1"
            End If
            SetString("印刷オプション", "利用者台帳_自社サービス提供なし", strValue, IniFileName)
        End Set
    End Property


    Public Property PrintOption利用者一覧_フリガナのかわりに独居などを印刷する() As Boolean
        Get
            Return "1" = GetString("印刷オプション", "利用者一覧_フリガナのかわりに独居などを印刷する", IniFileName)
        End Get
        Set(ByVal Value As Boolean)
            Dim strValue As String
            strValue = ""
            If Value = True Then
                strValue = "1"
            End If
            SetString("印刷オプション", "利用者一覧_フリガナのかわりに独居などを印刷する", strValue, IniFileName)
        End Set
    End Property

    ''' <summary>
    ''' Unlike its neighbors, this flag reads any non-empty text as True.
    ''' </summary>
    Public Property PrintOption利用者一覧_対象月が誕生月の利用者のみ印刷する() As Boolean
        Get
            Return "" <> GetString("印刷オプション", "利用者一覧_対象月が誕生月の利用者のみ印刷する", IniFileName)
        End Get
        Set(ByVal Value As Boolean)
            Dim strValue As String
            strValue = ""
            If Value = True Then
                strValue = "1"
            End If
            SetString("印刷オプション", "利用者一覧_対象月が誕生月の利用者のみ印刷する", strValue, IniFileName)
        End Set
    End Property

    ''' <summary>
    ''' Target year-month stored as the integer's text and read with GetInt. Its numeric layout is
    ''' decided by the callers.
    ''' </summary>
    Public Property PrintOption利用者一覧_対象年月() As Integer
        Get
            Return GetInt("印刷オプション", "利用者一覧_対象年月", IniFileName)
        End Get
        Set(ByVal Value As Integer)
            Dim strValue As String
            strValue = Value
            SetString("印刷オプション", "利用者一覧_対象年月", strValue, IniFileName)
        End Set
    End Property

    ''' <summary>
    ''' Service type filter for the user list, stored as integer text.
    ''' </summary>
    Public Property PrintOption利用者一覧_サービス種類() As Integer
        Get
            Return GetInt("印刷オプション", "利用者一覧_サービス種類", IniFileName)
        End Get
        Set(ByVal Value As Integer)
            Dim strValue As String
            strValue = Value
            SetString("印刷オプション", "利用者一覧_サービス種類", strValue, IniFileName)
        End Set
    End Property

    ''' <summary>
    ''' Weekly-plan print flags, "1" or empty.
    ''' </summary>
    Public Property Is印刷_週間計画書_サービス事業所名なし() As Boolean
        Get
            Return "1" = GetString("印刷オプション", "週間計画書_サービス事業所名なし", IniFileName)
        End Get
        Set(ByVal Value As Boolean)
            Dim tmp As String = ""
            If Value Then tmp = "1"
            SetString("印刷オプション", "週間計画書_サービス事業所名なし", tmp, IniFileName)
        End Set
    End Property

    Public Property Is印刷_週間計画書_サービス提供時間あり() As Boolean
        Get
            Return "1" = GetString("印刷オプション", "週間計画書_サービス提供時間あり", IniFileName)
        End Get
        Set(ByVal Value As Boolean)
            Dim tmp As String = ""
            If Value Then tmp = "1"
            SetString("印刷オプション", "週間計画書_サービス提供時間あり", tmp, IniFileName)
        End Set
    End Property

    ''' <summary>
    ''' The title defaults to お便りノート when the key is empty, so an empty assignment restores the
    ''' default.
    ''' </summary>
    Public Property PrintOption通所日付別_お便りノート_タイトル() As String
        Get
            Dim s As String = GetString("印刷オプション", "通所日付別_お便りノート_タイトル", IniFileName)
            If "" = s Then s = "お便りノート"
            Return s
        End Get
        Set(ByVal Value As String)
            SetString("印刷オプション", "通所日付別_お便りノート_タイトル", Value, IniFileName)
        End Set
    End Property

    Public Property Is印刷_通所日付別_右側にお便りノートを印刷() As Boolean
        Get
            Return "1" = GetString("印刷オプション", "通所日付別_右側にお便りノートを印刷", IniFileName)
        End Get
        Set(ByVal Value As Boolean)
            Dim tmp As String = ""
            If Value Then tmp = "1"
            SetString("印刷オプション", "通所日付別_右側にお便りノートを印刷", tmp, IniFileName)
        End Set
    End Property

    ''' <summary>
    ''' The key omits the 通所日付別_ prefix that the property name carries.
    ''' </summary>
    Public Property Is印刷_通所日付別_機能訓練記録の達成度を印刷() As Boolean
        Get
            Return "1" = GetString("印刷オプション", "機能訓練記録の達成度を印刷", IniFileName)
        End Get
        Set(ByVal Value As Boolean)
            Dim tmp As String = ""
            If Value Then tmp = "1"
            SetString("印刷オプション", "機能訓練記録の達成度を印刷", tmp, IniFileName)
        End Set
    End Property


    ''' <summary>
    ''' Mail list filters in the 連絡メール section, "1" or empty. The sent and received lists use
    ''' separate keys.
    ''' </summary>
    Public Property Is連絡メール_30日以前の送信メールを表示しない() As Boolean
        Get
            Return "1" = GetString("連絡メール", "30日以前の送信メールを表示しない", IniFileName)
        End Get
        Set(ByVal Value As Boolean)
            Dim tmp As String = ""
            If Value Then tmp = "1"
            SetString("連絡メール", "30日以前の送信メールを表示しない", tmp, IniFileName)
        End Set
    End Property

    Public Property Is連絡メール_30日以前の受信メールを表示しない() As Boolean
        Get
            Return "1" = GetString("連絡メール", "30日以前の受信メールを表示しない", IniFileName)
        End Get
        Set(ByVal Value As Boolean)
            Dim tmp As String = ""
            If Value Then tmp = "1"
            SetString("連絡メール", "30日以前の受信メールを表示しない", tmp, IniFileName)
        End Set
    End Property

    ''' <summary>
    ''' Print magnification kept as text, with no parsing or range check here.
    ''' </summary>
    Public Property 印刷倍率() As String
        Get
            Return GetString("印刷オプション", "印刷倍率", IniFileName)
        End Get
        Set(ByVal Value As String)
            SetString("印刷オプション", "印刷倍率", Value, IniFileName)
        End Set
    End Property

    ''' <summary>
    ''' Monthly schedule print flag: the setter writes "1" or empty, and the getter needs exactly
    ''' "1".
    ''' </summary>
    Public Property PrintOption月間予定表印刷() As Boolean
        Get
            Return "1" = GetString("印刷オプション", "月間予定表印刷", IniFileName)
        End Get
        Set(ByVal Value As Boolean)
            If Value Then
                SetString("印刷オプション", "月間予定表印刷", "1", IniFileName)
            Else
                SetString("印刷オプション", "月間予定表印刷", "", IniFileName)
            End If
        End Set
    End Property

    ''' <summary>
    ''' CSV flag that includes invalid users when set to "1".
    ''' </summary>
    Public Property Is利用者情報CSV出力_無効の利用者も出力する() As Boolean
        Get
            Return "1" = GetString("CSVオプション", "利用者情報CSV出力_無効の利用者も出力する", IniFileName)
        End Get
        Set(ByVal Value As Boolean)
            Dim tmp As String = ""
            If Value Then tmp = "1"
            SetString("CSVオプション", "利用者情報CSV出力_無効の利用者も出力する", tmp, IniFileName)
        End Set
    End Property

    ''' <summary>
    ''' The key name starts with an underscore, which must be kept when editing the ini.
    ''' </summary>
    Public ReadOnly Property IsDebug_利用者CSVデータ出力_キー付加() As Boolean
        Get
            Return "1" = GetString("Debug", "_利用者CSVデータ出力_キー付加", IniFileName)
        End Get
    End Property


    ''' <summary>
    ''' Last EXE update time from the server. It is read back only if IsDate accepts the stored
    ''' text, and otherwise Nothing, the default Date value, is returned. It is written through
    ''' fc.d日付関係.西暦YMDHMS.
    ''' </summary>
    Public Property サーバーからのEXE最新更新日() As Date
        Get
            Dim tmp As String = GetString("Program", "サーバーからのEXE最新更新日", IniFileName)
            If IsDate(tmp) Then
                Return CDate(tmp)
            Else
                Return Nothing
            End If
        End Get
        Set(ByVal Value As Date)
            Dim s As String
            s = fc.d日付関係.西暦YMDHMS(Value)
            SetString("Program", "サーバーからのEXE最新更新日", s, IniFileName)
        End Set
    End Property


    ''' <summary>
    ''' Requires IsDebug_その他情報タブ表示 as well as the "1" key. That property returns True, so in
    ''' practice the ini key decides.
    ''' </summary>
    Public Property PrintOption利用提供票_福祉用具で商品名を印刷() As Boolean
        Get
            Return IsDebug_その他情報タブ表示 AndAlso "1" = GetString("印刷オプション", "利用提供票_福祉用具で商品名を印刷", IniFileName)
        End Get
        Set(ByVal Value As Boolean)
            Dim tmp As String = ""
            If Value Then tmp = "1"
            SetString("印刷オプション", "利用提供票_福祉用具で商品名を印刷", tmp, IniFileName)
        End Set
    End Property


    ''' <summary>
    ''' Accounts-receivable print flags, "1" or empty.
    ''' </summary>
    Public Property PrintOption売掛入金管理印刷_一覧表を連続印刷() As Boolean
        Get
            Return "1" = GetString("印刷オプション", "売掛入金管理印刷_一覧表を連続印刷", IniFileName)
        End Get
        Set(ByVal Value As Boolean)
            Dim tmp As String = ""
            If Value Then tmp = "1"
            SetString("印刷オプション", "売掛入金管理印刷_一覧表を連続印刷", tmp, IniFileName)
        End Set
    End Property

    Public Property PrintOption売掛入金管理印刷_一覧表で0円は印刷する() As Boolean
        Get
            Return "1" = GetString("印刷オプション", "売掛入金管理印刷_一覧表で0円は印刷する", IniFileName)
        End Get
        Set(ByVal Value As Boolean)
            Dim tmp As String = ""
            If Value Then tmp = "1"
            SetString("印刷オプション", "売掛入金管理印刷_一覧表で0円は印刷する", tmp, IniFileName)
        End Set
    End Property


    ''' <summary>
    ''' Exactly "1" is required; any other text reads as False.
    ''' </summary>
    Public ReadOnly Property IsDebug多重起動許可() As Boolean
        Get
            Return "1" = GetString("Debug", "多重起動許可", IniFileName)
        End Get
    End Property

    Public ReadOnly Property IsDebugメール警告メッセージ抑止() As Boolean
        Get
            Return "1" = GetString("Debug", "メール画面警告メッセージ抑止", IniFileName)
        End Get
    End Property

    Public ReadOnly Property IsDebugでんそう君フォルダ情報を取得しない() As Boolean
        Get
            Return "1" = GetString("Debug", "でんそう君フォルダ情報を取得しない", IniFileName)
        End Get
    End Property

    ''' <summary>
    ''' Debug switch that needs exactly "1" under Debug/サーバーの時刻を参照しない.
    ''' </summary>
    Public ReadOnly Property IsDebug_サーバーの時刻を参照しない() As Boolean
        Get
            Return "1" = GetString("Debug", "サーバーの時刻を参照しない", IniFileName)
        End Get
    End Property

    ''' <summary>
    ''' Extra months for the year-month combos, capped at 99; for example, 150 becomes 99. Smaller
    ''' values pass through unchanged.
    ''' </summary>
    Public ReadOnly Property IsDebug_各種年月コンボ延長月数() As Integer
        Get
            Dim iCount As Integer = fc.ToInt(GetString("Debug", "各種年月コンボ延長月数", IniFileName), False)
            If 99 < iCount Then
                iCount = 99
            End If
            Return iCount
        End Get
    End Property

    Public ReadOnly Property IsDebugVer4請求対象年月6月分() As Boolean
        Get
            Return "1" = GetString("Debug", "請求対象年月6月分", IniFileName)
        End Get
    End Property

    Public ReadOnly Property IsDebug中によるサービス提供モード移行不可() As Boolean
        Get
            Return False
        End Get
    End Property

    Public ReadOnly Property IsDebugVer4請求画面制限中() As Boolean
        Get
            Return False
        End Get
    End Property

    ''' <summary>
    ''' Any non-empty text enables this switch, not just "1".
    ''' </summary>
    Public ReadOnly Property IsDebug認定調査_中間評価項目() As Boolean
        Get
            Return "" <> GetString("Debug", "認定調査_中間評価項目", IniFileName)
        End Get
    End Property

    Public ReadOnly Property IsDebugVer4初期値画面制限中() As Boolean
        Get
            Return False
        End Get
    End Property

    Public ReadOnly Property IsDebug短期老健_新吹き出し() As Boolean
        Get
            Return True
        End Get
    End Property

    Public ReadOnly Property IsDebugVer4アピックスさま職員削除() As Boolean
        Get
            Return "1" = GetString("Debug", "アピックスさま職員削除", IniFileName)
        End Get
    End Property

    Public ReadOnly Property IsDebug_新特定事業所集中減算表作成() As Boolean
        Get
            Return True
        End Get
    End Property

    ''' <summary>
    ''' Needs exactly "1" to skip the system date format check.
    ''' </summary>
    Public ReadOnly Property IsDebug_システム日付形式チェックなし() As Boolean
        Get
            Return "1" = GetString("Debug", "システム日付形式チェックなし", IniFileName)
        End Get
    End Property

    Public ReadOnly Property IsDebug_デイスケジュール_サービス種類吹き出し() As Boolean
        Get
            Return "1" = GetString("Debug", "デイスケジュール_サービス種類吹き出し", IniFileName)
        End Get
    End Property

    Public ReadOnly Property IsDebug_月間予定表印刷() As Boolean
        Get
            Return True
        End Get
    End Property

    Public ReadOnly Property IsDebug_New支援モード加減算設定画面() As Boolean
        Get
            Return True
        End Get
    End Property

    Public ReadOnly Property IsDebug_神奈川ケアさま() As Boolean
        Get
            Return ("1" = GetString("Debug", "神奈川ケアさま", IniFileName)) OrElse
                    m神奈川ケアさま調査用.Is神奈川ケアさま
        End Get
    End Property

    Public ReadOnly Property IsMSEE_クルーさまVPN関連調査() As Integer
        Get
            Return fc.ToInt(GetString("MSEE", "VPN関連調査", IniFileName), False)
        End Get
    End Property

    Public ReadOnly Property IsDebug_保険外随時単価設定可能() As Boolean
        Get
            Return True
        End Get
    End Property

    Public ReadOnly Property IsDebug_連絡票タブ表示() As Boolean
        Get
            Return True
        End Get
    End Property

    Public ReadOnly Property IsDebug_New利用者請求書一覧印刷() As Boolean
        Get
            Return True
        End Get
    End Property

    Public ReadOnly Property IsDebug_その他情報タブ表示() As Boolean
        Get
            Return True
        End Get
    End Property

    Public ReadOnly Property IsDebug_新版ガイドライン表示() As Boolean
        Get
            Return True
        End Get
    End Property

    Public ReadOnly Property IsProgram_バックアップ旧形式() As Boolean
        Get
            Return True
        End Get
    End Property


    Public ReadOnly Property IsDebug_実績一覧完全印刷対応() As Boolean
        Get
            Return True
        End Get
    End Property

    ''' <summary>
    ''' Debug dialog switch; exactly "1" shows it.
    ''' </summary>
    Public ReadOnly Property IsDebug_中山間利用者加算設定ダイアログ表示() As Boolean
        Get
            Return "1" = GetString("Debug", "中山間利用者加算設定ダイアログ表示", IniFileName)
        End Get
    End Property

    ''' <summary>
    ''' Design mode always enables this. Otherwise the Debug key must be "1", and one fixed office
    ''' number in PropDB.FC_認証時の事業所番号 turns it on even without the key.
    ''' </summary>
    Public ReadOnly Property IsDebug_新報告連絡画面() As Boolean
        Get
            If fc._Isデザインモード Then Return True
            Dim ret As Boolean = "1" = GetString("Debug", "新報告連絡画面", IniFileName)
            If (Not ret) AndAlso PropDB.FC_認証時の事業所番号 = "1470200179" Then
                ret = True
            End If
            Return ret
        End Get
    End Property


    ''' <summary>
    ''' A Debug key of "1" forces the authenticated state. Without it, the result is
    ''' fc.Is高齢者住宅版_認証済み.
    ''' </summary>
    Public ReadOnly Property IsDebug_高齢者専用住宅版_認証済み() As Boolean
        Get
            If "1" = GetString("Debug", "高齢者専用住宅版_仮認証", IniFileName) Then
                Return True
            End If
            Return fc.Is高齢者住宅版_認証済み
        End Get
    End Property

    ''' <summary>
    ''' Meal-information printing needs exactly "1" under Debug.
    ''' </summary>
    Public ReadOnly Property IsDebug_食事管理情報印刷() As Boolean
        Get
            Return "1" = GetString("Debug", "食事管理情報印刷", IniFileName)
        End Get
    End Property

    Public ReadOnly Property IsDebug_バイタル印刷ボタン表示() As Boolean
        Get
            Return True
        End Get
    End Property

    Public ReadOnly Property IsDebug_食事摂取_完食一括設定() As Boolean
        Get
            Return True
        End Get
    End Property

    Public ReadOnly Property IsDebug_被保険者証_印刷対応() As Boolean
        Get
            Return True
        End Get
    End Property

    ''' <summary>
    ''' Switch that allows entering an office name for 保険外 services; exactly "1".
    ''' </summary>
    Public ReadOnly Property IsDebug_保険外サービス事業所名_入力あり() As Boolean
        Get
            Return "1" = GetString("Debug", "保険外サービス事業所名_入力あり", IniFileName)
        End Get
    End Property

    Public ReadOnly Property IsDebug_訪問介護_初回加算_新対応() As Boolean
        Get
            Return "1" = GetString("Debug", "訪問介護_初回加算_新対応", IniFileName)
        End Get
    End Property

    Public ReadOnly Property IsDebug_利用者請求書_医療費控除対象者チェック() As Boolean
        Get
            Return True
        End Get
    End Property

    Public ReadOnly Property IsDebug_利用者請求書_訪問介護初回加算対象者チェック() As Boolean
        Get
            Return True
        End Get
    End Property

    ''' <summary>
    ''' Writable debug switch: unlike most Debug entries, it has a setter, which stores "1" or
    ''' clears the key.
    ''' </summary>
    Public Property IsDebug利用者請求書_計算しましたメッセージなし() As Boolean
        Get
            Return "" <> GetString("Debug", "利用者請求書_計算しましたメッセージなし", IniFileName)
        End Get
        Set(ByVal Value As Boolean)
            Dim tmp As String = ""
            If Value Then tmp = "1"
            SetString("Debug", "利用者請求書_計算しましたメッセージなし", tmp, IniFileName)
        End Set
    End Property

    ''' <summary>
    ''' Second writable debug switch, with the same "1" or empty storage.
    ''' </summary>
    Public Property IsDebug利用者請求書_印刷しますかメッセージなし() As Boolean
        Get
            Return "" <> GetString("Debug", "利用者請求書_印刷しますかメッセージなし", IniFileName)
        End Get
        Set(ByVal Value As Boolean)
            Dim tmp As String = ""
            If Value Then tmp = "1"
            SetString("Debug", "利用者請求書_印刷しますかメッセージなし", tmp, IniFileName)
        End Set
    End Property

    Public ReadOnly Property IsDebug_利用者請求書_負担額減額内訳印刷() As Boolean
        Get
            Return "1" = GetString("Debug", "利用者請求書_負担額減額内訳印刷", IniFileName)
        End Get
    End Property

    Public ReadOnly Property IsDebug_利用者請求書_医療費控除内訳印刷() As Boolean
        Get
            Return "1" = GetString("Debug", "利用者請求書_医療費控除内訳印刷", IniFileName)
        End Get
    End Property


    ''' <summary>
    ''' The year-month text from the ini gets "1日" appended, so that IsDate and CDate parse a full
    ''' date on the first of that month. Empty or unparsable text returns Nothing, the default Date
    ''' value.
    ''' </summary>
    Public ReadOnly Property IsDebug_利用者請求書_医療費控除対象者チェック_最終対象年月() As Date
        Get
            Dim s As String = GetString("Debug", "利用者請求書_医療費控除対象者チェック_最終対象年月", IniFileName)
            If "" <> s AndAlso IsDate(s & "1日") Then
                Return CDate(s & "1日")
            End If
            Return Nothing
        End Get
    End Property


    Public ReadOnly Property IsDebug_保険外サービス_居住モード専用画面() As Boolean
        Get
            Return True
        End Get
    End Property

    Public ReadOnly Property IsDebug_利用管理_居住利用画面印刷() As Boolean
        Get
            Return True
        End Get
    End Property

    ''' <summary>
    ''' Integer pattern number read directly with GetInt, with no range check.
    ''' </summary>
    Public ReadOnly Property IsDebug_モード切替ボタンPicパターン() As Integer
        Get
            Dim iRet As Integer = GetInt("Debug", "モード切替ボタンPicパターン", IniFileName)
            Return iRet
        End Get
    End Property

    Public ReadOnly Property IsDebug請求_摘要理由エラーメッセージ抑止() As Boolean
        Get
            Return True
        End Get
    End Property

    Public ReadOnly Property IsDebug請求_再計算あり() As Boolean
        Get
            Return True
        End Get
    End Property

    ''' <summary>
    ''' Needs exactly "1" under Debug/請求_伝送データチェックあり.
    ''' </summary>
    Public ReadOnly Property IsDebug請求_伝送データチェックあり() As Boolean
        Get
            Return "1" = GetString("Debug", "請求_伝送データチェックあり", IniFileName)
        End Get
    End Property

    Public ReadOnly Property IsDebug提供票画面_指定事業所優先表示() As Boolean
        Get
            Dim b As Boolean
            b = True
            If (Not b) AndAlso PropDB.FC_認証時の事業所番号 = "1470200179" Then
                b = True
            End If

            Return b
        End Get
    End Property

    ''' <summary>
    ''' MSEE/SQLServer起動確認なし must be exactly "1" to skip the check.
    ''' </summary>
    Public ReadOnly Property IsSQLServer起動確認なし() As Boolean
        Get
            Return "1" = GetString("MSEE", "SQLServer起動確認なし", IniFileName)
        End Get
    End Property

    Public ReadOnly Property IsDebug_サービス提供証明書_利用者全額負担で計算() As Boolean
        Get
            Return True
        End Get
    End Property


    Public Property サービス提供証明書印刷_利用者負担10割() As Boolean
        Get
            Return "1" = GetString("印刷オプション", "サービス提供証明書_利用者負担10割", IniFileName)
        End Get
        Set(ByVal Value As Boolean)
            Dim tmp As String = ""
            If Value Then tmp = "1"
            SetString("印刷オプション", "サービス提供証明書_利用者負担10割", tmp, IniFileName)
        End Set
    End Property


    ''' <summary>
    ''' Display-order text for the FAX contact sheet, kept in its own FAX連絡票 section.
    ''' </summary>
    Public Property FAX連絡票_表示順() As String
        Get
            Return GetString("FAX連絡票", "表示順", IniFileName)
        End Get
        Set(ByVal Value As String)
            SetString("FAX連絡票", "表示順", Value, IniFileName)
        End Set
    End Property


    Public ReadOnly Property IsDebug_経過記録_全表示() As Boolean
        Get
            Return "1" = GetString("Debug", "経過記録_全表示", IniFileName)
        End Get
    End Property

    ''' <summary>
    ''' Personal-data masking level, stored under 印刷オプション as "1", "2" or empty. The shared Read and
    ''' Write helpers convert between that text and en.印刷_セキュリティ考慮.
    ''' </summary>
    Public Property PrintOption個人情報印刷抑止() As en.印刷_セキュリティ考慮 'イニシャル表示 名前の一部表示を 1 で設定
        Get
            Return Read印刷オプション_個人情報印刷抑止("個人情報印刷抑止")
        End Get
        Set(ByVal Value As en.印刷_セキュリティ考慮)
            Write印刷オプション_個人情報印刷抑止(Value, "個人情報印刷抑止")
        End Set
    End Property

    ''' <summary>
    ''' The same masking scheme, with a separate key for plans and assessments, so the two levels
    ''' can differ.
    ''' </summary>
    Public Property PrintOption個人情報印刷抑止_計画書_アセスメント等() As en.印刷_セキュリティ考慮 'イニシャル表示 名前の一部表示を 1 で設定
        Get
            Return Read印刷オプション_個人情報印刷抑止("個人情報印刷抑止_計画書_アセスメント等")
        End Get
        Set(ByVal Value As en.印刷_セキュリティ考慮)
            Write印刷オプション_個人情報印刷抑止(Value, "個人情報印刷抑止_計画書_アセスメント等")
        End Set
    End Property

    ''' <summary>
    ''' Maps "1" to 一部虫食い and "2" to 全部墨塗り; any other text, including a missing key, means 考慮しない.
    ''' The argument is used as a key name within 印刷オプション, and GetString runs a second time when the
    ''' first test fails.
    ''' </summary>
    Private Function Read印刷オプション_個人情報印刷抑止(ByVal argセクション名 As String) As en.印刷_セキュリティ考慮
        If "1" = GetString("印刷オプション", argセクション名, IniFileName) Then
            Return en.印刷_セキュリティ考慮.一部虫食い
        ElseIf "2" = GetString("印刷オプション", argセクション名, IniFileName) Then
            Return en.印刷_セキュリティ考慮.全部墨塗り
        Else
            Return en.印刷_セキュリティ考慮.考慮しない
        End If
    End Function

    ''' <summary>
    ''' Inverse of the reader: 考慮しない and any enum value not listed clear the key.
    ''' </summary>
    Private Sub Write印刷オプション_個人情報印刷抑止(ByVal value As en.印刷_セキュリティ考慮, ByVal argセクション名 As String)

        If value = en.印刷_セキュリティ考慮.一部虫食い Then
            SetString("印刷オプション", argセクション名, "1", IniFileName)
        ElseIf value = en.印刷_セキュリティ考慮.全部墨塗り Then
            SetString("印刷オプション", argセクション名, "2", IniFileName)
        Else
            SetString("印刷オプション", argセクション名, "", IniFileName)
        End If

    End Sub

    ''' <summary>
    ''' IIf produces "1" or empty, converted implicitly from Object to String.
    ''' </summary>
    Public Property PrintOption利用提供票別表_一括印刷ソート順_ケアマネ() As Boolean
        Get
            Return "1" = GetString("印刷オプション", "利用提供票別表_一括印刷ソート順_ケアマネ", IniFileName)
        End Get
        Set(ByVal Value As Boolean)
            Dim tmp As String = IIf(Value, "1", "")
            SetString("印刷オプション", "利用提供票別表_一括印刷ソート順_ケアマネ", tmp, IniFileName)
        End Set
    End Property
    ''' <summary>
    ''' The setter stores CInt of the enum value. On read, only the integer 2 maps to 被保険者番号順, and
    ''' any other stored value or none maps to 氏名順. The round trip therefore holds only while that
    ''' enum member's value is 2.
    ''' </summary>
    Public Property PrintOption利用提供票別表_一括印刷ソート順_氏名Or被保険者番号() As en.印刷_ソート順
        Get
            If 2 = GetInt("印刷オプション", "利用提供票別表_一括印刷ソート順", IniFileName) Then
                Return en.印刷_ソート順.被保険者番号順
            Else
                Return en.印刷_ソート順.氏名順
            End If
        End Get
        Set(ByVal Value As en.印刷_ソート順)
            SetString("印刷オプション", "利用提供票別表_一括印刷ソート順", CInt(Value).ToString, IniFileName)
        End Set
    End Property
    Public Property PrintOption利用提供票別表_支援事業所ごと() As Boolean
        Get
            Return "1" = GetString("印刷オプション", "利用提供票別表_支援事業所ごと", IniFileName)
        End Get
        Set(ByVal Value As Boolean)
            Dim tmp As String = IIf(Value, "1", "")
            SetString("印刷オプション", "利用提供票別表_支援事業所ごと", tmp, IniFileName)
        End Set
    End Property

    ''' <summary>
    ''' In 居宅支援モード, the 利用提供票別表 output settings use separate keys with an extra _支援_ segment, so
    ''' each mode keeps its own folder, flags and sender details. Switching mode between a write and
    ''' a read returns the other mode's value.
    ''' </summary>
    Public Property PrintOption利用提供票別表_PDF出力フォルダ() As String
        Get
            If fc.Is居宅支援モード Then
                Return GetString("印刷オプション", "利用提供票別表_支援_PDF出力フォルダ", IniFileName)
            Else
                Return GetString("印刷オプション", "利用提供票別表_PDF出力フォルダ", IniFileName)
            End If
        End Get
        Set(ByVal Value As String)
            If fc.Is居宅支援モード Then
                SetString("印刷オプション", "利用提供票別表_支援_PDF出力フォルダ", Value, IniFileName)
            Else
                SetString("印刷オプション", "利用提供票別表_PDF出力フォルダ", Value, IniFileName)
            End If
        End Set
    End Property

    Public Property PrintOption利用提供票別表_PDF支援事業所ごと() As Boolean
        Get
            If fc.Is居宅支援モード Then
                Return "1" = GetString("印刷オプション", "利用提供票別表_支援_PDF支援事業所ごと", IniFileName)
            Else
                Return "1" = GetString("印刷オプション", "利用提供票別表_PDF支援事業所ごと", IniFileName)
            End If
        End Get
        Set(ByVal Value As Boolean)
            Dim tmp As String = IIf(Value, "1", "")
            If fc.Is居宅支援モード Then
                SetString("印刷オプション", "利用提供票別表_支援_PDF支援事業所ごと", tmp, IniFileName)
            Else
                SetString("印刷オプション", "利用提供票別表_PDF支援事業所ごと", tmp, IniFileName)
            End If
        End Set
    End Property

    Public Property PrintOption利用提供票別表_送信票出力() As Boolean
        Get
            If fc.Is居宅支援モード Then
                Return "1" = GetString("印刷オプション", "利用提供票別表_支援_送信票出力", IniFileName)
            Else
                Return "1" = GetString("印刷オプション", "利用提供票別表_送信票出力", IniFileName)
            End If
        End Get
        Set(ByVal Value As Boolean)
            Dim tmp As String = IIf(Value, "1", "")
            If fc.Is居宅支援モード Then
                SetString("印刷オプション", "利用提供票別表_支援_送信票出力", tmp, IniFileName)
            Else
                SetString("印刷オプション", "利用提供票別表_送信票出力", tmp, IniFileName)
            End If
        End Set
    End Property

    ''' <summary>
    ''' The sender key text is stored raw and split by mode like the other 送信票 settings.
    ''' </summary>
    Public Property PrintOption利用提供票別表_送信票_送信元事業所PK_Key() As String
        Get
            If fc.Is居宅支援モード Then
                Return GetString("印刷オプション", "利用提供票別表_支援_送信票_送信元事業所PK_Key", IniFileName)
            Else
                Return GetString("印刷オプション", "利用提供票別表_送信票_送信元事業所PK_Key", IniFileName)
            End If
        End Get
        Set(ByVal Value As String)
            If fc.Is居宅支援モード Then
                SetString("印刷オプション", "利用提供票別表_支援_送信票_送信元事業所PK_Key", Value, IniFileName)
            Else
                SetString("印刷オプション", "利用提供票別表_送信票_送信元事業所PK_Key", Value, IniFileName)
            End If
        End Set
    End Property

    Public Property PrintOption利用提供票別表_送信票_送信元事業所名() As String
        Get
            If fc.Is居宅支援モード Then
                Return GetString("印刷オプション", "利用提供票別表_支援_送信票_送信元事業所名", IniFileName)
            Else
                Return GetString("印刷オプション", "利用提供票別表_送信票_送信元事業所名", IniFileName)
            End If
        End Get
        Set(ByVal Value As String)
            If fc.Is居宅支援モード Then
                SetString("印刷オプション", "利用提供票別表_支援_送信票_送信元事業所名", Value, IniFileName)
            Else
                SetString("印刷オプション", "利用提供票別表_送信票_送信元事業所名", Value, IniFileName)
            End If
        End Set
    End Property
    Public Property PrintOption利用提供票別表_送信票_送信元Is施設() As Boolean
        Get
            If fc.Is居宅支援モード Then
                Return "1" = GetString("印刷オプション", "利用提供票別表_支援_送信票_送信元Is施設", IniFileName)
            Else
                Return "1" = GetString("印刷オプション", "利用提供票別表_送信票_送信元Is施設", IniFileName)
            End If
        End Get
        Set(ByVal Value As Boolean)
            Dim tmp As String = IIf(Value, "1", "")
            If fc.Is居宅支援モード Then
                SetString("印刷オプション", "利用提供票別表_支援_送信票_送信元Is施設", tmp, IniFileName)
            Else
                SetString("印刷オプション", "利用提供票別表_送信票_送信元Is施設", tmp, IniFileName)
            End If
        End Set
    End Property

    Public Property PrintOption利用提供票別表_送信票_送信者キー() As String
        Get
            If fc.Is居宅支援モード Then
                Return GetString("印刷オプション", "利用提供票別表_支援_送信票_送信者キー", IniFileName)
            Else
                Return GetString("印刷オプション", "利用提供票別表_送信票_送信者キー", IniFileName)
            End If
        End Get
        Set(ByVal Value As String)
            If fc.Is居宅支援モード Then
                SetString("印刷オプション", "利用提供票別表_支援_送信票_送信者キー", Value, IniFileName)
            Else
                SetString("印刷オプション", "利用提供票別表_送信票_送信者キー", Value, IniFileName)
            End If
        End Set
    End Property
    Public Property PrintOption利用提供票別表_送信票_明細出力なし() As Boolean
        Get
            If fc.Is居宅支援モード Then
                Return "1" = GetString("印刷オプション", "利用提供票別表_支援_送信票_明細出力なし", IniFileName)
            Else
                Return "1" = GetString("印刷オプション", "利用提供票別表_送信票_明細出力なし", IniFileName)
            End If
        End Get
        Set(ByVal Value As Boolean)
            Dim tmp As String = IIf(Value, "1", "")
            If fc.Is居宅支援モード Then
                SetString("印刷オプション", "利用提供票別表_支援_送信票_明細出力なし", tmp, IniFileName)
            Else
                SetString("印刷オプション", "利用提供票別表_送信票_明細出力なし", tmp, IniFileName)
            End If
        End Set
    End Property
    Public Property PrintOption利用提供票別表_プランが暫定のときは印刷しない() As Boolean
        Get
            Return "1" = GetString("印刷オプション", "利用提供票別表_プランが暫定のときは印刷しない", IniFileName)
        End Get
        Set(ByVal Value As Boolean)
            Dim tmp As String = IIf(Value, "1", "")
            SetString("印刷オプション", "利用提供票別表_プランが暫定のときは印刷しない", tmp, IniFileName)
        End Set
    End Property

    ''' <summary>
    ''' Read-only flag, so only edits to the ini file set it.
    ''' </summary>
    Public ReadOnly Property PrintOption利用提供票別表_旧式印刷() As Boolean
        Get
            Return "1" = GetString("印刷オプション", "利用提供票別表_旧式印刷", IniFileName)
        End Get
    End Property

    ''' <summary>
    ''' Welfare-equipment plan options use the shared "1" or empty helpers below.
    ''' </summary>
    Public Property PrintOption福祉用具個別援助計画_管理番号印刷() As Boolean
        Get
            Return Read印刷オプション_する_しない("福祉用具個別援助計画_管理番号印刷")
        End Get
        Set(ByVal Value As Boolean)
            Write印刷オプション_する_しない(Value, "福祉用具個別援助計画_管理番号印刷")
        End Set
    End Property

    Public Property PrintOption福祉用具個別援助計画_自社情報印刷() As Boolean
        Get
            Return Read印刷オプション_する_しない("福祉用具個別援助計画_自社情報印刷")
        End Get
        Set(ByVal Value As Boolean)
            Write印刷オプション_する_しない(Value, "福祉用具個別援助計画_自社情報印刷")
        End Set
    End Property

    ''' <summary>
    ''' Shared helpers for print options that use "1" for on and an empty string for off. Callers
    ''' pass the key name.
    ''' </summary>
    Private Function Read印刷オプション_する_しない(ByVal argセクション名 As String) As Boolean
        Return "1" = GetString("印刷オプション", argセクション名, IniFileName)
    End Function

    Private Sub Write印刷オプション_する_しない(ByVal value As Boolean, ByVal argセクション名 As String)
        Dim strValue As String
        strValue = IIf(value, "1", "")

        SetString("印刷オプション", argセクション名, strValue, IniFileName)
    End Sub

    Public ReadOnly Property IsDebug_ActiveReports変換() As Boolean
        Get
            Return "1" = GetString("Debug", "ActiveReport変換", IniFileName)
        End Get
    End Property

    Public ReadOnly Property IsDebug_New居住サービス仕様() As Boolean
        Get
            Return True
        End Get
    End Property
    ''' <summary>
    ''' Always False while fc.Is生活介護版 is set. Otherwise it is on when Debug/DB共有あり is "1" or when
    ''' PropRes.SQL_DbName contains 共有. InStr returns 0 when the text is absent, including for an
    ''' empty name.
    ''' </summary>
    Public ReadOnly Property IsDebug_DB共有あり() As Boolean
        Get
            Return Not fc.Is生活介護版 AndAlso _
            ("1" = GetString("Debug", "DB共有あり", IniFileName) OrElse _
            0 < InStr(PropRes.SQL_DbName, "共有"))
        End Get
    End Property


    ''' <summary>
    ''' Follows m認証.Is売掛金入金管理 rather than an ini key.
    ''' </summary>
    Public ReadOnly Property IsDebug_口座振替() As Boolean
        Get
            Return m認証.Is売掛金入金管理
        End Get
    End Property

    ''' <summary>
    ''' Folder name for the automatic-debit text output, stored as given under 請求情報.
    ''' </summary>
    Public Property 売掛入金管理_自動引落しText書出しフォルダ名() As String
        Get
            Return GetString("請求情報", "自動引落しText書出しフォルダ名", IniFileName)
        End Get
        Set(ByVal Value As String)
            SetString("請求情報", "自動引落しText書出しフォルダ名", Value, IniFileName)
        End Set
    End Property

    ''' <summary>
    ''' Start date of the yearly report. It is stored via fc.d日付関係.西暦YMD and returned only when
    ''' IsDate accepts the text, converted implicitly from String; otherwise Nothing is returned.
    ''' </summary>
    Public Property 売掛入金管理_年額レポート_開始年月1日() As Date
        Get
            Dim s As String
            s = GetString("請求情報", "売掛入金管理_年額レポート_開始年月日", IniFileName)
            If IsDate(s) Then
                Return s
            End If
            Return Nothing
        End Get
        Set(ByVal Value As Date)
            Dim s As String
            s = fc.d日付関係.西暦YMD(Value)
            SetString("請求情報", "売掛入金管理_年額レポート_開始年月日", s, IniFileName)
        End Set
    End Property

    Public ReadOnly Property IsDebug_部屋情報_家賃を常に印刷する() As Boolean
        Get
            Return "1" = GetString("Debug", "部屋情報_家賃を常に印刷する", IniFileName)
        End Get
    End Property

    Public ReadOnly Property IsDebug_小規模多機能版で毎月繰り返しの居住サービスに対応済み() As Boolean
        Get
            If fc.Is小規模多機能版_認証済み Then
                Return True
            Else
                Return True

            End If
        End Get
    End Property
    Public ReadOnly Property IsDebug_複数公費で利用者負担1円を公費請求する() As Integer
        Get
            Return 2
        End Get
    End Property

    ''' <summary>
    ''' Same pattern as IsDebug_新報告連絡画面: the Debug key set to "1", or the one fixed office number,
    ''' enables it.
    ''' </summary>
    Public ReadOnly Property IsDebug_日常業務_TOP画面は予定表() As Boolean
        Get
            Dim ret As Boolean = "1" = GetString("Debug", "日常業務_TOP画面は予定表", IniFileName)
            If (Not ret) AndAlso PropDB.FC_認証時の事業所番号 = "1470200179" Then
                ret = True
            End If

            Return ret
        End Get
    End Property

    ''' <summary>
    ''' Needs exactly "1" under Debug/請求データ保存_ソート.
    ''' </summary>
    Public ReadOnly Property IsDebug_請求データ保存_ソート() As Boolean
        Get
            Dim ret As Boolean = "1" = GetString("Debug", "請求データ保存_ソート", IniFileName)
            Return ret
        End Get
    End Property

    ''' <summary>
    ''' Last shown page of the schedule, stored as integer text and read through fc.ToInt.
    ''' </summary>
    Public Property 画面_予定表_前回表示していたページ番号() As Integer
        Get
            Return fc.ToInt(GetString("画面", "予定表_前回表示していたページ番号", IniFileName), False)
        End Get
        Set(ByVal Value As Integer)
            SetString("画面", "予定表_前回表示していたページ番号", Value, IniFileName)

        End Set
    End Property


    ''' <summary>
    ''' Group name for the schedule, stored as given in the 予定表 section.
    ''' </summary>
    Public Property 予定表_グループ名() As String
        Get
            Return GetString("予定表", "グループ名", IniFileName)
        End Get
        Set(ByVal Value As String)
            SetString("予定表", "グループ名", Value, IniFileName)

        End Set
    End Property

    ''' <summary>
    ''' Title text taken from the Debug section; empty when unset.
    ''' </summary>
    Public ReadOnly Property IsDebug_タイトル文字列() As String
        Get
            Return GetString("Debug", "タイトル文字列", IniFileName)
        End Get
    End Property


    Public ReadOnly Property IsDebug_売掛入金管理_新印刷対応() As Boolean
        Get
            Return "1" = GetString("Debug", "_売掛入金管理_新印刷対応", IniFileName)
        End Get
    End Property


    Public ReadOnly Property IsDebug_医療_情報提供療養費_時間なし() As Boolean
        Get
            Return True
        End Get
    End Property
    Public ReadOnly Property IsDebug_医療_ターミナルケア療養費_時間なし() As Boolean
        Get
            Return True
        End Get
    End Property
    ''' <summary>
    ''' Needs exactly "1" under a key whose name adds the 訪問看護 prefix that the property name lacks.
    ''' </summary>
    Public ReadOnly Property IsDebug_医療_精神科療養費表示() As Boolean
        Get
            Return "1" = GetString("Debug", "訪問看護医療_精神科療養費表示", IniFileName)
        End Get
    End Property

    Public ReadOnly Property IsDebug_医療_負担金額不掲載() As Boolean
        Get
            Return "1" = GetString("Debug", "訪問看護医療_負担金額不掲載", IniFileName)

        End Get
    End Property

    Public ReadOnly Property IsDebug_経過記録重複作成チェック() As Boolean
        Get
            Return "1" = GetString("Debug", "経過記録重複作成チェック", IniFileName)
        End Get
    End Property
    ''' <summary>
    ''' Login ID from 請求情報. An empty ini value falls back to the matching PropDB user-id property.
    ''' The setter updates both the ini and PropDB, so later reads agree whichever source supplies
    ''' the value.
    ''' </summary>
    Public Property でんそう君_LoginID() As String
        Get
            Dim ret As String
            ret = GetString("請求情報", "でんそう君ID", IniFileName)
            If "" = ret Then
                ret = PropDB.FC_でんそう君_UserId
            End If
            Return ret
        End Get
        Set(ByVal Value As String)
            SetString("請求情報", "でんそう君ID", Value, IniFileName)
            PropDB.FC_でんそう君_UserId = Value
        End Set
    End Property
    ''' <summary>
    ''' Same two-source scheme for the password: the ini first, then PropDB, with writes going to
    ''' both.
    ''' </summary>
    Public Property でんそう君_LoginPwd() As String
        Get
            Dim ret As String
            ret = GetString("請求情報", "でんそう君Pwd", IniFileName)
            If "" = ret Then
                ret = PropDB.FC_でんそう君_Password
            End If
            Return ret
        End Get
        Set(ByVal Value As String)
            SetString("請求情報", "でんそう君Pwd", Value, IniFileName)
            PropDB.FC_でんそう君_Password = Value
        End Set
    End Property

    ''' <summary>
    ''' Raw text under MSEE/restor, with no parsing.
    ''' </summary>
    Public Property MSEE_Restor() As String
        Get
            Dim ret As String
            ret = GetString("MSEE", "restor", IniFileName)
            Return ret
        End Get
        Set(ByVal Value As String)
            SetString("MSEE", "restor", Value, IniFileName)
        End Set
    End Property

    ''' <summary>
    ''' Reads the 実績にも反映 key of the スケジュール一括月展開 section, where any non-empty text is True. The
    ''' setter writes "1" or clears the key.
    ''' </summary>
    Public Property Is予定一覧_前月からの一括月展開() As Boolean
        Get
            Dim s As String
            s = GetString("スケジュール一括月展開", "実績にも反映", IniFileName)
            If "" = s Then Return False
            Return True

        End Get
        Set(ByVal Value As Boolean)
            Dim tmp As String
            tmp = ""
            If Value = True Then
                tmp = "1"
            End If
            SetString("スケジュール一括月展開", "実績にも反映", tmp, IniFileName)
        End Set
    End Property

    Public ReadOnly Property IsDebug_提供_加減算設定画面を保留() As Boolean
        Get
            Return False
        End Get
    End Property
    ''' <summary>
    ''' Any non-empty text under this Debug key turns it on.
    ''' </summary>
    Public ReadOnly Property IsDebug_平成24年1月から表示() As Boolean
        Get
            Dim s As String = GetString("Debug", "平成24年1月から表示", IniFileName)
            Return "" <> s
        End Get
    End Property

    Public ReadOnly Property IsDebug_吹き出しで自社の事業所体制を無効にする() As Boolean
        Get
            Dim s As String = GetString("Debug", "吹き出しで自社の事業所体制を無効にする", IniFileName)
            Return "" <> s
        End Get
    End Property

    ''' <summary>
    ''' Counts as on for any non-empty text in the 訪問看護 section.
    ''' </summary>
    Public ReadOnly Property Is訪問看護_退院時共同指導加算2回() As Boolean
        Get
            Return "" <> GetString("訪問看護", "退院時共同指導加算2回", IniFileName)
        End Get
    End Property

    ''' <summary>
    ''' Development flags: any non-empty text under Debug turns them on.
    ''' </summary>
    Public ReadOnly Property Is開発モード() As Boolean
        Get
            Return "" <> GetString("Debug", "開発モード", IniFileName)
        End Get
    End Property
    Public ReadOnly Property Is開発中EXE() As Boolean
        Get
            Return "" <> GetString("Debug", "開発中EXE", IniFileName)
        End Get
    End Property


    ''' <summary>
    ''' AR printing is on unless only the 通常印刷 key is set. A non-empty AR key forces True; otherwise
    ''' the result is True exactly when 居宅サービス計画書_通常印刷 is empty. With both keys empty the result is
    ''' True. With both set, AR still wins, while Is居宅サービス計画書_通常印刷 below also reports True.
    ''' </summary>
    Public ReadOnly Property Is居宅サービス計画書_AR印刷() As Boolean
        Get
            If GetString("Debug", "居宅サービス計画書_AR印刷", IniFileName) <> "" Then
                Return True
            End If
            Return "" = GetString("Debug", "居宅サービス計画書_通常印刷", IniFileName)
        End Get
    End Property

    Public ReadOnly Property Is居宅サービス計画書_通常印刷() As Boolean
        Get
            Return "" <> GetString("Debug", "居宅サービス計画書_通常印刷", IniFileName)
        End Get
    End Property

    ''' <summary>
    ''' In 居宅支援モード the service type is fixed at "43", and in 居住モード at "5", checked in that order;
    ''' only other modes read the 画面 key. The setter ignores writes in those two modes, so the
    ''' stored value is kept for the other modes.
    ''' </summary>
    Public Property ケア記録サービス種類() As String
        Get
            If fc.Is居宅支援モード Then Return "43"
            If fc.Is居住モード Then Return "5"
            Return GetString("画面", "ケア記録サービス種類", IniFileName)
        End Get
        Set(ByVal Value As String)
            If fc.Is居宅支援モード Then Exit Property
            If fc.Is居住モード Then Exit Property

            SetString("画面", "ケア記録サービス種類", Value, IniFileName)

        End Set
    End Property
    ''' <summary>
    ''' Needs exactly "1" under Debug/実績報告FAX送信.
    ''' </summary>
    Public ReadOnly Property isDebug実績報告FAX送信票利用可能 As Boolean
        Get
            Return "1" = GetString("Debug", "実績報告FAX送信", IniFileName)
        End Get
    End Property


    ''' <summary>
    ''' fc._IsDebug enables this unconditionally; otherwise Debug/TMS_アップロード must be "1".
    ''' </summary>
    Public ReadOnly Property IsDebugTMS_アップロード() As Boolean
        Get
            If fc._IsDebug Then Return True
            Return "1" = GetString("Debug", "TMS_アップロード", IniFileName)
        End Get
    End Property

    ''' <summary>
    ''' Stored under the 印刷 section, not 印刷オプション like the other print settings.
    ''' </summary>
    Public Property PrintOption医療利用者請求書_保険請求額を印刷する() As Boolean
        Get
            Return "1" = GetString("印刷", "医療利用者請求書_保険請求額を印刷する", IniFileName)
        End Get
        Set(ByVal Value As Boolean)
            Dim tmp As String = ""
            If Value Then tmp = "1"
            SetString("印刷", "医療利用者請求書_保険請求額を印刷する", tmp, IniFileName)
        End Set
    End Property


    ''' <summary>
    ''' Sort order for the 保険外 service CSV, kept as raw text.
    ''' </summary>
    Public Property CSV出力_保険外サービス_ソート順() As String
        Get
            Return GetString("CSVオプション", "保険外サービス_ソート順", IniFileName)

        End Get
        Set(ByVal Value As String)
            SetString("CSVオプション", "保険外サービス_ソート順", Value, IniFileName)
        End Set
    End Property

    Public ReadOnly Property IsDebug_訪問看護_定期巡回() As Boolean
        Get
            Return True
        End Get
    End Property

    ''' <summary>
    ''' Any non-empty text under 予定実績画面 turns off the check named by the key.
    ''' </summary>
    Public ReadOnly Property Is予定実績画面で退院時共同指導加算チェックなし() As Boolean
        Get
            Return "" <> GetString("予定実績画面", "退院時共同指導加算チェックなし", IniFileName)
        End Get
    End Property

    Public ReadOnly Property IsDebug週間計画書Log() As Boolean
        Get
            Return True
        End Get
    End Property

    ''' <summary>
    ''' Navigation address text from NAV/URL, returned exactly as stored.
    ''' </summary>
    Public ReadOnly Property GetNavigateUrl() As String
        Get
            Return GetString("NAV", "URL", IniFileName)
        End Get
    End Property

    ''' <summary>
    ''' Prints the office name in the provision-mode calendar when the key holds any non-empty text.
    ''' </summary>
    Public ReadOnly Property Is印刷_提供モード_カレンダー事業所名印刷() As Boolean
        Get
            Return "" <> GetString("印刷オプション", "提供モード_カレンダー事業所名印刷", IniFileName)
        End Get
    End Property

    ''' <summary>
    ''' CSV column-order flag: any non-empty text moves contact 3 to the end, as the key name
    ''' states.
    ''' </summary>
    Public ReadOnly Property IsCSV出力_利用者情報CSV出力_連絡先3は最後に追加() As Boolean
        Get
            Return "" <> GetString("CSVオプション", "利用者情報CSV出力_連絡先3は最後に追加", IniFileName)
        End Get
    End Property

    Public ReadOnly Property IsDeug枠内文字列自動調整印刷時の赤枠表示() As Boolean
        Get
            Return "" <> GetString("Debug", "枠内文字列自動調整印刷時の赤枠表示", IniFileName)
        End Get
    End Property

    ''' <summary>
    ''' Flag under login/free: any non-empty text hides the remote-maintenance button. The setter
    ''' writes "1" or clears the key.
    ''' </summary>
    Public Property IsFree版はログインダイアログでリモート保守ボタンを隠す() As Boolean
        Get
            Return "" <> GetString("login", "free", IniFileName)
        End Get
        Set(ByVal value As Boolean)
            Dim tmp As String = ""
            If value = True Then tmp = "1"
            SetString("login", "free", tmp, IniFileName)
        End Set
    End Property


End Module
