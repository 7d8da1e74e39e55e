' Wraps ini access for the viewer. GetString, GetInt and GetLong pick a reader object from the
' file name: IniFc for the main ini (IniFileName), IniViewer for viewer.ini and IniMsg for
' Message.ini. SetString writes only the main ini and viewer.ini, and it refuses the color,
' property and renrakuhyo files. The properties below store booleans as text through these
' helpers: FC_CENTER flags use "1"/"" and read as true for any non-empty value, while VIEWER print
' options use "1"/"0" and are true only for "1". 印刷倍率 picks its file from PropRes.IsFC起動, and the
' MSEE properties hold the SQL Server login timeout, database name and instance.
Option Explicit On

Module PropIni
    ''' <summary>
    ''' These file-name constants are compared against the iniPath argument of the helpers;
    ''' SetString refuses to write ColorIniName, PropertyIniName and RenrakuIniName.
    ''' </summary>
    Public Const IniFileName = "firstCare.ini"
    Public Const ColorIniName = "color.ini"
    Public Const PropertyIniName = "property.ini"
    Public Const RenrakuIniName As String = "renrakuhyo.ini"
    Public Const ViewerIniName As String = "viewer.ini"
    Public WriteRemovable As Boolean = False                    'True書込み-リムーバブルドライブ＿オプションとバックアップ先フォルダ

    Private mDataSource As String = ""
    Private mDataBase As String = ""

    Private mIniTimeOut As Integer = 0
    Private mIsSetIniTimeOut As Boolean = False

    Private mIniPrintTextOnlyFile As Boolean = False
    Private mIsPrintTextOnlyFile As Boolean = False
    Public PrintTextFileName As String = ""

    ''' <summary>
    ''' Reads the current value first and writes only when it differs, so an unchanged value causes
    ''' no file write. Only the exact names in IniFileName and ViewerIniName are written; any other
    ''' name that passes the read-only check leaves every file untouched.
    ''' </summary>
    Sub SetString(ByVal section As String, ByVal keyword As String, ByVal value As String, Optional ByVal iniPath As String = "firstCare.ini")
        Dim r_path As String = s文字関係.AddTail(aシステム関係.実行時のEXEパス, "\") + iniPath
        Dim nowStr As String

        ' The read-only names are matched case-insensitively, so "COLOR.INI" is refused just like
        ' "color.ini".
        If LCase(iniPath) = LCase(ColorIniName) Or LCase(iniPath) = LCase(PropertyIniName) Or LCase(iniPath) = LCase(RenrakuIniName) Then
            Dim wMsg As String = "書き換え不可のファイルに対し、書き換えようとしました。 - " & iniPath
            MsgBox(wMsg)
            ' Stop breaks into an attached debugger only when _IsDebug() is True; the message box
            ' is shown and the error row is logged in either case.
            If _IsDebug() Then Stop
            PutLog(LOG_ERROR, "共通Ini SetString()", wMsg)
        Else
            ' Reads through GetString with the same file name, so a file GetString does not know
            ' yields "" here and any non-empty value counts as a change.
            nowStr = GetString(section, keyword, iniPath)
            If nowStr <> value Then                                             '書き換えようとする値と違った場合、書き換える
                ' This is a case-sensitive match, unlike the read-only check above.
                If iniPath = IniFileName Then
                    IniFc.PutString(section, keyword, value)                            'メインini の時
                ElseIf iniPath = ViewerIniName Then
                    IniViewer.PutString(section, keyword, value)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns "" for any file name it does not recognise, the same result as a missing key, so
    ''' callers cannot tell the two cases apart.
    ''' </summary>
    Function GetString(ByVal section As String, ByVal keyword As String, Optional ByVal iniPath As String = "firstCare.ini") As String
        Dim r_path As String = s文字関係.AddTail(aシステム関係.実行時のEXEパス, "\") + iniPath
        Dim r_val As String = ""

        ' IniFileName must match exactly, while viewer.ini and Message.ini are matched
        ' case-insensitively.
        If iniPath = IniFileName Then
            r_val = IniFc.GetString(section, keyword)
        ElseIf LCase(iniPath) = LCase(ViewerIniName) Then
            r_val = IniViewer.GetString(section, keyword)
        ElseIf LCase(iniPath) = LCase("Message.ini") Then
            r_val = IniMsg.GetString(section, keyword)
        End If
        Return r_val
    End Function

    ''' <summary>
    ''' Reads integers only from the main ini; for any other file name the result is 0 without
    ''' reading anything.
    ''' </summary>
    Function GetInt(ByVal section As String, ByVal keyword As String, Optional ByVal iniPath As String = "firstCare.ini") As Integer
        Dim r_path As String = s文字関係.AddTail(aシステム関係.実行時のEXEパス, "\") + iniPath
        Dim r_val As String = ""

        If iniPath = IniFileName Then
            Return IniFc.GetInt(section, keyword)
        End If
        Return 0
    End Function
    ''' <summary>
    ''' Reads through IniFc.GetInt and widens the result to Long, so it returns nothing beyond what
    ''' GetInt can return; files other than the main ini give 0.
    ''' </summary>
    Function GetLong(ByVal section As String, ByVal keyword As String, Optional ByVal iniPath As String = "firstCare.ini") As Long
        Dim r_path As String = s文字関係.AddTail(aシステム関係.実行時のEXEパス, "\") + iniPath
        Dim r_val As String = ""

        If iniPath = IniFileName Then
            Return IniFc.GetInt(section, keyword)
        End If
        Return 0
    End Function

    ''' <summary>
    ''' The timeout is kept in seconds under MSEE in the main ini; the getter goes through GetInt,
    ''' so an empty or absent key reads as whatever IniFc.GetInt returns for it.
    ''' </summary>
    Property IniLoginTimeOut() As Integer
        Get
            Dim wSoket As Integer = GetInt("MSEE", "ログインタイムアウト秒数", PropIni.IniFileName)

            Return wSoket
        End Get
        Set(ByVal Value As Integer)
            ' Zero is stored as an empty value rather than "0", so setting 0 clears the key.
            If Value = 0 Then
                SetString("MSEE", "ログインタイムアウト秒数", "", PropIni.IniFileName)
            Else
                ' Value is converted implicitly to its decimal text, for example 30 becomes "30".
                SetString("MSEE", "ログインタイムアウト秒数", Value, PropIni.IniFileName)
            End If
        End Set
    End Property


    ''' <summary>
    ''' Returns True unless PropRes.IsTokuyo or PropRes.IsSeikatuKaigo is set; with both False, the
    ''' default, linkage counts as on.
    ''' </summary>
    Function IsJigyosyoRenkei() As Boolean
        If PropRes.IsTokuyo = True Or PropRes.IsSeikatuKaigo = True Then
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Any non-empty text counts, so a stored "0" still reads as True; only a missing or empty key
    ''' gives False.
    ''' </summary>
    Function IsJigyosyoRenkeiJissekiDefaultCheck() As Boolean
        Dim wIsTrue As Boolean

        Dim wYes As String = GetString("FC_CENTER", "実績受信時自動チェック")
        If wYes <> "" Then wIsTrue = True

        Return wIsTrue
    End Function
    ''' <summary>
    ''' Write-only partner of the function above: True stores "1" and False stores "", which the
    ''' non-empty test reads back as False.
    ''' </summary>
    WriteOnly Property JigyosyoRenkeiJissekiDefaultCheck() As Boolean
        Set(ByVal Value As Boolean)
            Dim wYes As String = "1"

            If Value = True Then
                wYes = "1"
            Else
                ' Empty text rather than "0", because the reader would treat "0" as True.
                wYes = ""
            End If
            SetString("FC_CENTER", "実績受信時自動チェック", wYes)
        End Set
    End Property
    ''' <summary>
    ''' Same non-empty rule as IsJigyosyoRenkeiJissekiDefaultCheck, for key 自動_提供票送信対象 in FC_CENTER.
    ''' </summary>
    Function IsJigyosyoRenkeiDefaultSosinTeikyohyo() As Boolean
        Dim wIsTrue As Boolean

        Dim wYes As String = GetString("FC_CENTER", "自動_提供票送信対象")
        If wYes <> "" Then wIsTrue = True

        Return wIsTrue

    End Function
    ''' <summary>
    ''' Stores "1" or "" for the same key, matching the reader's non-empty test.
    ''' </summary>
    WriteOnly Property JigyosyoRenkeiDefaultSosinTeikyohyo() As Boolean
        Set(ByVal Value As Boolean)
            Dim wYes As String = "1"

            If Value = True Then
                wYes = "1"
            Else
                wYes = ""
            End If
            SetString("FC_CENTER", "自動_提供票送信対象", wYes)
        End Set
    End Property
    ''' <summary>
    ''' Same non-empty rule, for key 自動_実績報告送信対象.
    ''' </summary>
    Function IsJigyosyoRenkeiDefaultSosinJisseki() As Boolean
        Dim wIsTrue As Boolean

        Dim wYes As String = GetString("FC_CENTER", "自動_実績報告送信対象")
        If wYes <> "" Then wIsTrue = True

        Return wIsTrue
    End Function
    ''' <summary>
    ''' Stores "1" or "" for 自動_実績報告送信対象.
    ''' </summary>
    WriteOnly Property JigyosyoRenkeiDefaultSosinJisseki() As Boolean
        Set(ByVal Value As Boolean)
            Dim wYes As String = "1"

            If Value = True Then
                wYes = "1"
            Else
                wYes = ""
            End If
            SetString("FC_CENTER", "自動_実績報告送信対象", wYes)
        End Set
    End Property
    ''' <summary>
    ''' Read-only switch in the DEBUG section of the main ini; any non-empty value turns it on.
    ''' </summary>
    Function IsJigyosyoRenkeiDebug() As Boolean
        Dim wIsTrue As Boolean

        Dim wYes As String = GetString("DEBUG", "事業所連携DEBUG")
        If wYes <> "" Then wIsTrue = True

        Return wIsTrue
    End Function
    ''' <summary>
    ''' viewer.ini flag: the getter is True only for exactly "1", so a missing key ("") or any other
    ''' text reads as False.
    ''' </summary>
    Property Print請求_様式番号位置_右() As Boolean
        Get
            Dim wRtn As Boolean = False
            Dim wStr As String = GetString("VIEWER", "様式番号位置_右", PropIni.ViewerIniName)
            If wStr = "1" Then
                wRtn = True
            End If
            Return wRtn
        End Get
        Set(ByVal Value As Boolean)
            Dim wStr As String = ""
            If Value = True Then
                wStr = "1"
            Else
                ' False is written as "0" explicitly, unlike the FC_CENTER flags, which the
                ' "1"-only getter reads as False all the same.
                wStr = "0"
            End If
            SetString("VIEWER", "様式番号位置_右", wStr, PropIni.ViewerIniName)
        End Set
    End Property
    ''' <summary>
    ''' Same "1"/"0" pattern for key 五十音ソート in viewer.ini.
    ''' </summary>
    Property Print請求_五十音ソート() As Boolean
        Get
            Dim wRtn As Boolean = False
            Dim wStr As String = GetString("VIEWER", "五十音ソート", PropIni.ViewerIniName)
            If wStr = "1" Then
                wRtn = True
            End If
            Return wRtn
        End Get
        Set(ByVal Value As Boolean)
            Dim wStr As String = ""
            If Value = True Then
                wStr = "1"
            Else
                wStr = "0"
            End If
            SetString("VIEWER", "五十音ソート", wStr, PropIni.ViewerIniName)
        End Set
    End Property

    ''' <summary>
    ''' Same "1"/"0" pattern for key 様式二一覧分割.
    ''' </summary>
    Property Print請求_様式二一覧分割() As Boolean
        Get
            Dim wRtn As Boolean = False
            Dim wStr As String = GetString("VIEWER", "様式二一覧分割", PropIni.ViewerIniName)
            If wStr = "1" Then
                wRtn = True
            End If
            Return wRtn
        End Get
        Set(ByVal Value As Boolean)
            Dim wStr As String = ""
            If Value = True Then
                wStr = "1"
            Else
                wStr = "0"
            End If
            SetString("VIEWER", "様式二一覧分割", wStr, PropIni.ViewerIniName)
        End Set
    End Property


    ''' <summary>
    ''' Same "1"/"0" pattern for key 様式二事業所分割.
    ''' </summary>
    Property Print請求_様式二事業所分割() As Boolean
        Get
            Dim wRtn As Boolean = False
            Dim wStr As String = GetString("VIEWER", "様式二事業所分割", PropIni.ViewerIniName)
            If wStr = "1" Then
                wRtn = True
            End If
            Return wRtn
        End Get
        Set(ByVal Value As Boolean)
            Dim wStr As String = ""
            If Value = True Then
                wStr = "1"
            Else
                wStr = "0"
            End If
            SetString("VIEWER", "様式二事業所分割", wStr, PropIni.ViewerIniName)
        End Set
    End Property

    ''' <summary>
    ''' Same "1"/"0" pattern; the ini key is 様式十一委託時印刷, without the underscore in the property name.
    ''' </summary>
    Property Print請求_様式十一_委託時印刷() As Boolean
        Get
            Dim wRtn As Boolean = False
            Dim wStr As String = GetString("VIEWER", "様式十一委託時印刷", PropIni.ViewerIniName)
            If wStr = "1" Then
                wRtn = True
            End If
            Return wRtn
        End Get
        Set(ByVal Value As Boolean)
            Dim wStr As String = ""
            If Value = True Then
                wStr = "1"
            Else
                wStr = "0"
            End If
            SetString("VIEWER", "様式十一委託時印刷", wStr, PropIni.ViewerIniName)
        End Set
    End Property

    ''' <summary>
    ''' Same "1"/"0" pattern for key 様式十一一覧_包括ソート.
    ''' </summary>
    Property Print請求_様式十一一覧_包括ソート() As Boolean
        Get
            Dim wRtn As Boolean = False
            Dim wStr As String = GetString("VIEWER", "様式十一一覧_包括ソート", PropIni.ViewerIniName)
            If wStr = "1" Then
                wRtn = True
            End If
            Return wRtn
        End Get
        Set(ByVal Value As Boolean)
            Dim wStr As String = ""
            If Value = True Then
                wStr = "1"
            Else
                wStr = "0"
            End If
            SetString("VIEWER", "様式十一一覧_包括ソート", wStr, PropIni.ViewerIniName)
        End Set
    End Property


    ''' <summary>
    ''' Same "1"/"0" pattern; the key uses a full-width "＝", which must match exactly in the file.
    ''' </summary>
    Property Print請求_総括表枚数Is件数() As Boolean
        Get
            Dim wRtn As Boolean = False
            Dim wStr As String = GetString("VIEWER", "総括表枚数＝件数", PropIni.ViewerIniName)
            If wStr = "1" Then
                wRtn = True
            End If
            Return wRtn
        End Get
        Set(ByVal Value As Boolean)
            Dim wStr As String = ""
            If Value = True Then
                wStr = "1"
            Else
                wStr = "0"
            End If
            SetString("VIEWER", "総括表枚数＝件数", wStr, PropIni.ViewerIniName)
        End Set
    End Property

    ''' <summary>
    ''' The print scale is raw text with no conversion, and its file depends on PropRes.IsFC起動 at
    ''' the moment of each call. When that flag is True the scale goes to 印刷オプション in the main ini,
    ''' otherwise to VIEWER in viewer.ini, so a value written under one flag is not seen under the
    ''' other.
    ''' </summary>
    Property 印刷倍率() As String
        Get
            If PropRes.IsFC起動 Then
                Dim wstr As String = GetString("印刷オプション", "印刷倍率")
                Return wstr
            Else
                Return GetString("VIEWER", "印刷倍率", PropIni.ViewerIniName)
            End If
        End Get
        Set(ByVal Value As String)
            If PropRes.IsFC起動 Then
                SetString("印刷オプション", "印刷倍率", Value)
            Else
                SetString("VIEWER", "印刷倍率", Value, PropIni.ViewerIniName)
            End If
        End Set
    End Property


    ''' <summary>
    ''' Same "1"/"0" pattern for the page-number suppression key.
    ''' </summary>
    Property Print請求_ページ数が１枚のときページ数を表記しない() As Boolean
        Get
            Dim wRtn As Boolean = False
            Dim wStr As String = GetString("VIEWER", "ページ数が１枚のときページ数を表記しない", PropIni.ViewerIniName)
            If wStr = "1" Then
                wRtn = True
            End If
            Return wRtn
        End Get
        Set(ByVal Value As Boolean)
            Dim wStr As String = ""
            If Value = True Then
                wStr = "1"
            Else
                wStr = "0"
            End If
            SetString("VIEWER", "ページ数が１枚のときページ数を表記しない", wStr, PropIni.ViewerIniName)
        End Set
    End Property

    ''' <summary>
    ''' The getter upper-cases and the setter stores the text as given, so writing "mydb" reads back
    ''' as "MYDB".
    ''' </summary>
    Property MSEE_DbName() As String
        Get
            Return UCase(GetString("MSEE", "db", PropIni.IniFileName))
        End Get
        Set(ByVal Value As String)
            SetString("MSEE", "db", Value, PropIni.IniFileName)
        End Set
    End Property

    ''' <summary>
    ''' The instance name is read from the main ini and upper-cased like the database name; this
    ''' module gives it no setter.
    ''' </summary>
    Public ReadOnly Property MSEE_InstanceName() As String
        Get
            Return UCase(GetString("MSEE", "instance", PropIni.IniFileName))
        End Get
    End Property

End Module
