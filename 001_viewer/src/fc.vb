''' <summary>
''' Holds the process-wide objects the viewer shares: helper data objects, database connection
''' objects and three settings files. _Init starts the network and graphics helpers and opens
''' FirstCare.Ini and Message.Ini from the executable's folder, or from a fixed path when they are
''' absent there. It creates Viewer.ini with default keys if missing and only then opens AdoObj,
''' because get_DsDb reads the server, instance and database names from IniFc. get_DsDb can cache
''' those names in PropRes so that later calls, such as AdoObj_Seq, reuse them. The module also
''' provides small integer, byte and hex-string conversions.
''' </summary>
Module fc
    Public aシステム関係 As xData.aシステム関係_DATA
    Public cカーソル関係 As xData.cカーソル関係_DATA
    Public s文字関係 As xData.s文字関係_DATA
    Public d日付関係 As xData.d日付関係_DATA
    Public fファイル関係 As xData.fファイル関係_Data
    Public nネットワーク関係 As xData.nネットワーク関係_Data
    Public gグラフィック関係 As xData.gグラフィック関係_Data
    Public AdoObj As cAdo
    Public AdoObj_FCV2_Seq As cAdo_FcV2
    Dim mAdoObj_Seq As cAdo = Nothing
    Public IniFc As cIniFile
    Public IniMsg As cIniFile
    Public IniViewer As cIniFile
    Dim isプログラムの終了 As Boolean = False
    ''' <summary>
    ''' Each read runs get_DsDb, which fills the PropRes cache on its first call. The cAdo(False)
    ''' object is created and opened only while the field is still Nothing, and every read returns
    ''' that one instance.
    ''' </summary>
    Public ReadOnly Property AdoObj_Seq() As cAdo
        Get

            Dim strDb As String = "" : Dim strDs As String = ""
            get_DsDb(strDb, strDs)
            If mAdoObj_Seq Is Nothing Then
                mAdoObj_Seq = New cAdo(False)
                mAdoObj_Seq.OpenAdo(strDb, strDs)
            Else
                mAdoObj_Seq.Close()
            End If

            Return mAdoObj_Seq
        End Get
    End Property
    Public Sub _Init()
        nネットワーク関係.GetNetworkInfo()
        gグラフィック関係.Init()

        If False = fファイル関係.Isファイルが存在(s文字関係.AddTail(aシステム関係.実行時のEXEパス(), "\") + "FirstCare.Ini") Then
            IniFc = New cIniFile("D:\TelmeVik\TelmeVik\bin\Debug\FirstCare.Ini")
        Else
            IniFc = New cIniFile(s文字関係.AddTail(aシステム関係.実行時のEXEパス(), "\") + "FirstCare.Ini")
        End If

        If False = fファイル関係.Isファイルが存在(s文字関係.AddTail(aシステム関係.実行時のEXEパス(), "\") + "Message.Ini") Then
            IniMsg = New cIniFile("D:\TelmeVik\TelmeVik\bin\Debug\Message.Ini")
        Else
            IniMsg = New cIniFile(s文字関係.AddTail(aシステム関係.実行時のEXEパス(), "\") + "Message.Ini")
        End If

        If False = fファイル関係.Isファイルが存在(s文字関係.AddTail(aシステム関係.実行時のEXEパス(), "\") + "Viewer.ini") Then
            MsgBox("ファイルが不足していので、追加します。Viewer.ini")
            ' The new file gets a [VIEWER] section with 様式番号位置_右, 五十音ソート and 様式二一覧分割 all set to 0.
            ' It is written before cIniFile opens it, so the reader always finds an existing file.
            My.Computer.FileSystem.WriteAllText(s文字関係.AddTail(aシステム関係.実行時のEXEパス(), "\") + "Viewer.ini", "[VIEWER]" + vbCrLf + "様式番号位置_右=0" + vbCrLf + "五十音ソート=0" + vbCrLf + "様式二一覧分割=0" + vbCrLf, False)
            IniViewer = New cIniFile(s文字関係.AddTail(aシステム関係.実行時のEXEパス(), "\") + "Viewer.ini")
        Else
            IniViewer = New cIniFile(s文字関係.AddTail(aシステム関係.実行時のEXEパス(), "\") + "Viewer.ini")
        End If
        ' This call must stay after IniFc is assigned, because _AdoObj_ReNew calls get_DsDb, which
        ' reads the MSEE section of IniFc.
        _AdoObj_ReNew()
        Ver4対応_サービスコード.m国保連マスタ_V4 = New 国保連サービスコード
    End Sub
    Public Sub _DoEvents()
    End Sub
    Function _Isデザインモード() As Boolean
        ' This returns True only when the current AppDomain's FriendlyName is exactly
        ' "DefaultDomain".
        If AppDomain.CurrentDomain.FriendlyName = "DefaultDomain" Then
            Return True
        End If
        Return False

    End Function
    Public Function _IsDebug() As Boolean
        Return System.Diagnostics.Debugger.IsAttached
    End Function
    Public Function _MaxValue(ByVal pLeftVal As Integer, ByVal pRightVal As Integer) As Integer
        If pLeftVal < pRightVal Then
            Return pRightVal
        Else
            Return pLeftVal
        End If
    End Function
    Public Function _MinValue(ByVal pLeftVal As Integer, ByVal pRightVal As Integer) As Integer
        If pLeftVal < pRightVal Then
            Return pLeftVal
        Else
            Return pRightVal
        End If
    End Function
    Friend Sub get_DsDb(ByRef ds As String, ByRef db As String, Optional isSaveToPropRes As Boolean = True)
        ' When isSaveToPropRes is False, the ini is always read and PropRes is left unchanged.
        ' Otherwise the ini is read only while PropRes.SQL_DbName is empty, and later calls build
        ' the names from PropRes. The first argument receives "server\instance" and the second the
        ' database name. With no ds key on a machine named PC01 and instance INST, the first
        ' argument becomes "PC01\INST".
        If PropRes.SQL_DbName = "" Or isSaveToPropRes = False Then
            ds = IniFc.GetString("MSEE", "ds")
            If ds = "" Then
                ds = My.Computer.Name
            End If
            If isSaveToPropRes Then
                PropRes.SQL_ServerName = ds
                PropRes.SQL_Instance = IniFc.GetString("MSEE", "instance")
                PropRes.SQL_DbName = IniFc.GetString("MSEE", "db")
            End If
            ds = ds + "\" + IniFc.GetString("MSEE", "instance") 'MSSQLSERVER

            db = IniFc.GetString("MSEE", "db")
        Else
            ds = PropRes.SQL_ServerName + "\" + PropRes.SQL_Instance
            db = PropRes.SQL_DbName
        End If
    End Sub
    Sub _AdoObj_ReNew()
        Dim strDb As String = "" : Dim strDs As String = ""
        get_DsDb(strDb, strDs, False)
        AdoObj = New cAdo(True)
        AdoObj.OpenAdo(strDb, strDs)
    End Sub

    Function ToInt(ByVal s As String) As Integer
        ' Text from the first dot onward is dropped before Val, so "12.7" gives 12 and "-3.9"
        ' gives -3: it truncates rather than rounds. Non-numeric text such as "abc" gives 0
        ' through Val.
        If IsNothing(s) Then : Return 0 : End If
        ''Val関数で処理される ここの領域は拡張可。
        If 0 < InStr(s, ".") Then '
            Return Val(Mid(s, 1, InStr(s, ".") - 1))
        Else
            Return Val(s)
        End If
    End Function
    Function ToByteArrayFrom16進数文字列(ByVal s As String) As Byte()
        Dim buf() As Byte = {}
        Dim data() As String = Split(s, ",")
        'RC02 のように末尾に、がついているパターン。RC01,RC02,
        If 1 < data.Length Then
            ' For "0A,FF,", Split yields three parts and the empty last one is removed, leaving a
            ' two-byte array. An empty part elsewhere is skipped, so its byte stays 0.
            If "" = data(data.Length - 1) Then
                ReDim Preserve data(data.Length - 2)
            End If
        End If
        ReDim buf(data.Length - 1)
        For i As Integer = 0 To data.Length - 1
            If "" = data(i) Then
                Continue For
            End If
            buf(i) = ToByte(data(i), True)
        Next
        Return buf
    End Function

    Function ToByte(ByVal s As String, Optional ByVal is16進数 As Boolean = False) As Byte
        If is16進数 Then
            ' The digit string has no "0", so InStr returns each hex digit's value directly: "A"
            ' is at position 10, while "0" is not found and gives 0. "0A" becomes 0*16+10 = 10,
            ' and "ff" after UCase becomes 15*16+15 = 255. Any character outside 0-9 and A-F also
            ' counts as 0, and strings of other lengths fall through to decimal ToInt.
            Dim buf As String = "123456789ABCDEF"
            If 1 = Len(s) Then
                Return InStr(buf, UCase(Mid(s, 1, 1)))
            ElseIf 2 = Len(s) Then
                Return InStr(buf, UCase(Mid(s, 1, 1))) * 16 + InStr(buf, UCase(Mid(s, 2, 1)))
            End If
        End If
        Return ToInt(s)
    End Function

End Module
Public Module xDefine
    Public Const FC_IS_データ移行 As Boolean = True

End Module

Module m_V2RiyosyaList
    Public Sub InvalidateRiyosyaList()
    End Sub
End Module
