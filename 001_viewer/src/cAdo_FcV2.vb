' Wraps one SQL Server connection in a cursor-style interface. OpenAdo, or the first GetRs call,
' opens the connection through openCon and records the server's clock. GetRs runs a query, keeps
' the reader in the shared dr field and moves to the first row, so EOF is already set when it
' returns. MoveNext and the typed Get* accessors then work on that current row, switching on
' mIsDataReader between the reader and a DataSet row indexed by mCurRecord. Each of these steps
' writes PreviousSqlText, which ErrorStop shows in debug mode. Schema lists use separate OLE DB
' connections, and Dispose closes the reader and the connection.
Imports System.Data.SqlClient
Imports System.Text


Public Class cAdo_FcV2
    Implements IDisposable
    ''' <summary>
    ''' The shared connection. openCon assigns it, leaves it Nothing after a failed open, and
    ''' Dispose closes it.
    ''' </summary>
    Public con As SqlConnection
    Public adapter As SqlDataAdapter

    ''' <summary>
    ''' openCon sets these to empty strings first and fills them only on a successful open, so after
    ''' a failed open they stay empty and do not return to their initial text.
    ''' </summary>
    Public ClientPCName As String = "設定未"
    Public ServerPCName As String = "設定未"
    Public ServerPCInstance As String = "設定未"
    Public DBName As String = "設定未"

    ''' <summary>
    ''' Holds the last SQL text or accessor step, so ErrorStop can show where processing stopped.
    ''' </summary>
    Public PreviousSqlText As String = ""


    ''' <summary>
    ''' Filled once per OpenAdo and never refreshed, so EditUpdateInf reports connect time rather
    ''' than the current time.
    ''' </summary>
    Private mObjDate As Date                  ' サーバーから取得する日時（共通時間）
    Private mTimeOut As Integer = 0         ' 0の場合は既定値（30秒）
    Private mEOF As Boolean = False
    Private mIsDataReader As Boolean = True

    Public dr As SqlDataReader
    Public dset As DataSet

    Public sqlTransaction As SqlTransaction
    Public isUnderTransactionProcess As Boolean = False
    Public isUpdating As Boolean = False   ' AddNewの後でtrue
    Private mRecordCount As Integer = 0   ' dataset時に使用する
    ''' <summary>
    ''' Zero-based index into dset.Tables(0).Rows; mRecordCount bounds it in MoveNext and MoveLast.
    ''' </summary>
    Private mCurRecord As Integer = 0   ' dataset時に使用する
    Private mUpdateFieldList As List(Of String) ' dataset時用フィールド更新用一時記憶

    Private mUniqueKeyName As String
    Private mTableName As String

    Public Function OpenAdo(Optional ByVal ds As String = "", Optional ByVal db As String = "") As SqlConnection

        On Error GoTo ErrorHandler1

        PropDB.IsConnectionError = False
        ' openCon reports failure by returning False, not by raising, so the handler below is not
        ' reached. Exit Function then returns Nothing with IsConnectionError set.
        If openCon(ds, db) = False Then
            PropDB.IsConnectionError = True
            PropDB.IsIgnoreConnectionError = False
            Exit Function
        End If

        Dim cmd As New SqlCommand("Select GetDate() as DateStr", con)
        ' This local dr shadows the field, so the reader returned by GetRs is left untouched.
        Dim dr As SqlDataReader = cmd.ExecuteReader()
        dr.Read()
        mObjDate = dr("DateStr")
        dr.Close()
        dr = Nothing

        PropDB.IsIgnoreConnectionError = False


        Return con

    ' Only error number 5 produces a message. Other errors skip the If and return Nothing without
    ' one. When IsIgnoreConnectionError is False, End stops the whole application; otherwise the
    ' flag is reset for the next call.
    ErrorHandler1:
        If Err.Number = 5 Then ' サーバーに接続できませんでした
            MsgBox("サーバーに接続できなかったか、データベースが存在しません。- " & _
                   "(サーバー名：" & ds & " データベース名：" & db & ")" & _
                   vbCr & vbCr & "エラー要因：" & Err.Description)
            Err.Clear()
            PropDB.IsConnectionError = True
            If PropDB.IsIgnoreConnectionError = False Then
                End
            Else
                PropDB.IsIgnoreConnectionError = False
            End If
        End If

        Return Nothing

    End Function
    Private Function openCon(ByVal ds As String, ByVal db As String) As Boolean

        ClientPCName = ""
        ServerPCName = ""
        ServerPCInstance = ""

        ' With Resume Next, a failing con.Open does not throw, so the loop decides what to do from
        ' Err.Number.
        On Error Resume Next

        Dim IsRetry As Boolean

        Do
            ' Builds "server\instance" from the MSDE settings. For example, with no ds entry,
            ' machine PC1 and instance SQLEXPRESS, ds becomes "PC1\SQLEXPRESS". db is replaced
            ' only in this branch. Because ds is no longer empty, a retry pass reuses the same
            ' values.
            If ds = "" Then ' データソースの指定がない場合はPrivate名を基にINIファイルを検索
                ds = fc.IniFc.GetString("MSDE", "ds")
                If ds = "" Then
                    ds = My.Computer.Name.ToUpper
                End If
                ds = String.Format("{0}\{1}", _
                                   ds, _
                                   fc.IniFc.GetString("MSDE", "instance"))
                db = fc.IniFc.GetString("MSDE", "db")
            End If

            Dim conString As String = String.Format("Data Source={0};user id=sa;password={1};Initial Catalog={2};", _
                                       ds, _
                                       "<db-password>", _
                                       db)
            ' Connection Timeout is added only when the ignore flag is set and IniLoginTimeOut is
            ' nonzero; otherwise the driver default applies. Outside that mode the setting is
            ' reset to zero.
            If PropDB.IsIgnoreConnectionError = True Then 'プロジェクトの状態で接続に問題が発生する場合のtry
                Select Case PropIni.IniLoginTimeOut
                    Case Is = 0

                    Case Else
                        conString &= "Connection Timeout=" & PropIni.IniLoginTimeOut & ";"
                End Select
            Else
                PropIni.IniLoginTimeOut = 0
            End If


            con = New SqlConnection(conString)

            con.Open()

            If Err.Number = 0 Then
                ClientPCName = My.Computer.Name.ToUpper
                ServerPCName = UCase(con.DataSource)
                ' For example, DataSource "pc1\sqlexpress" gives ServerPCName "PC1" and
                ' ServerPCInstance "SQLEXPRESS". Without a backslash, the instance stays empty.
                If InStr(ServerPCName, "\") > 0 Then
                    ServerPCInstance = Mid(ServerPCName, InStr(ServerPCName, "\") + 1)
                    ServerPCName = Mid(ServerPCName, 1, InStr(ServerPCName, "\") - 1)
                End If
                DBName = con.Database

                Return ((True))
            Else
                ' The loop runs at most twice. One retry is allowed when the first failure is
                ' error 5 with timeout text in its description; a second failure, or any other
                ' error, returns False.
                If Err.Number = 5 And InStr(Err.Description, "時間切れ") > 0 And IsRetry = False Then
                    IsRetry = True
                    Err.Clear()
                Else
                    con = Nothing
                    Return False
                End If
            End If
        Loop

    End Function

    Public Function GetObjDate() As Date
        Return Me.mObjDate
    End Function


    Public Function GetRs(ByVal sqlText As StringBuilder) As SqlDataReader
        Return GetRs(sqlText.ToString)
    End Function
    ''' <summary>
    ''' The reader is left on the first row, so callers read with Get* before calling MoveNext, for
    ''' example in a Do Until EOF loop.
    ''' </summary>
    Public Function GetRs(ByVal sqlText As String) As SqlDataReader
        PreviousSqlText = sqlText

        ' Opens lazily with the MSDE settings when no connection exists yet.
        If con Is Nothing Then Me.OpenAdo()
        mIsDataReader = True
        With sqlText
            Dim cmd As New SqlCommand(sqlText, con)

            ' A SqlConnection allows only one open reader by default, so the previous reader is
            ' closed before the new command runs.
            If dr IsNot Nothing Then dr.Close()
            dr = cmd.ExecuteReader
            If dr.HasRows() Then
                dr.Read()
                mEOF = False
            Else
                mEOF = True
            End If
        End With
        PropLog.SqlLogPut("GetRS_Seq OK>" & sqlText, False)

        Return dr
    End Function

    Public Property EOF() As Boolean
        Get
            Return mEOF
        End Get
        Set(ByVal value As Boolean)
            mEOF = value
        End Set
    End Property


    ''' <summary>
    ''' On the DataSet path, with mRecordCount 3 and mCurRecord 2, the index becomes 3, and 3 &gt;=
    ''' 3 sets EOF.
    ''' </summary>
    Public Sub MoveNext()
        PreviousSqlText = "MoveNext"
        If mIsDataReader Then
            mEOF = Not dr.Read
        Else
            If mEOF Then Exit Sub

            mCurRecord += 1
            If mCurRecord >= mRecordCount Then mEOF = True
        End If
    End Sub

    ''' <summary>
    ''' Moves only the DataSet index and leaves mEOF unchanged. The reader path is not affected.
    ''' </summary>
    Public Sub MoveFirst()
        If mRecordCount = 0 Then Exit Sub

        mCurRecord = 0

    End Sub
    Public Sub MoveLast()
        If mRecordCount = 0 Then Exit Sub

        mCurRecord = mRecordCount - 1
    End Sub

    ''' <summary>
    ''' DBNull becomes "". On an exception, a message box is shown and "" is returned, so callers
    ''' see a failure the same way as an empty value.
    ''' </summary>
    Public Function GetString(ByVal fieldName As String) As String
        PreviousSqlText = "GetString:" & fieldName
        Try
            If mIsDataReader = True Then
                If IsDBNull(dr(fieldName)) = True Then Return ""
                Return dr(fieldName).ToString
            Else
                If IsDBNull(dset.Tables(0).Rows(mCurRecord)(fieldName)) = True Then Return ""
                Return dset.Tables(0).Rows(mCurRecord)(fieldName).ToString
            End If
        Catch ex As Exception
            MsgBox("データベース関連のエラーです(Ver2 フィールド読込み) - " & ex.Message & vbCr & vbCr & ex.StackTrace)
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Integer.MinValue marks null or a failed read. The reader path treats empty text as null and
    ''' uses CInt, so non-numeric text goes to the Catch. The DataSet path uses Val, so "12abc"
    ''' gives 12 and "abc" gives 0.
    ''' </summary>
    Public Function GetInt(ByVal fieldName As String) As Integer
        PreviousSqlText = "GetInt:" & fieldName
        Try
            If mIsDataReader = True Then

                If dr(fieldName).ToString() = "" Then
                    Return Integer.MinValue
                End If
                Return CInt(dr(fieldName).ToString)
            Else
                If IsDBNull(dset.Tables(0).Rows(mCurRecord)(fieldName)) = True Then Return Integer.MinValue

                Return Val(dset.Tables(0).Rows(mCurRecord)(fieldName).ToString)
            End If
        Catch ex As Exception
            MsgBox("データベース関連のエラーです(Ver2 フィールド読込み) - " & ex.Message & vbCr & vbCr & ex.StackTrace)
            Return Integer.MinValue
        End Try

    End Function

    ''' <summary>
    ''' Delegates to GetInt, so results are limited to the Integer range.
    ''' </summary>
    Public Function GetLong(ByVal fieldName As String) As Integer
        Return GetInt(fieldName)
    End Function
    ''' <summary>
    ''' Returns True only for text "1" or text starting with Y in any case. For example, "yes" gives
    ''' True, while "N" or DBNull gives False.
    ''' </summary>
    Public Function GetBoolean(ByVal fieldName As String) As Boolean
        PreviousSqlText = "GetBoolean:" & fieldName
        Try
            If mIsDataReader = True Then
                If IsDBNull(dr(fieldName)) = True Then Return False
                If dr(fieldName).ToString = "1" Or _
                    (Mid(dr(fieldName).ToString.ToUpper, 1, 1) = "Y") Then
                    Return True
                Else
                    Return False
                End If
            Else
                If IsDBNull(dset.Tables(0).Rows(mCurRecord)(fieldName)) = True Then Return False
                If dset.Tables(0).Rows(mCurRecord)(fieldName).ToString = "1" Or _
                    (Mid(dset.Tables(0).Rows(mCurRecord)(fieldName).ToString.ToUpper, 1, 1) = "Y") Then
                    Return True
                Else
                    Return False
                End If
            End If
        Catch ex As Exception

            MsgBox("データベース関連のエラーです(Ver2 フィールド読込み) - " & ex.Message & vbCr & vbCr & ex.StackTrace)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Null or empty values give Date.MinValue. Conversion goes through text with CDate, so it
    ''' follows the current culture's date formats.
    ''' </summary>
    Public Function GetDate(ByVal fieldName As String) As Date
        PreviousSqlText = "GetDate:" & fieldName
        Try
            If mIsDataReader = True Then
                If dr(fieldName).ToString = "" Then
                    Return Date.MinValue
                Else
                    Return CDate(dr(fieldName).ToString)
                End If
            Else
                If IsDBNull(dset.Tables(0).Rows(mCurRecord)(fieldName)) = True Then
                    Return Date.MinValue
                Else
                    Return CDate(dset.Tables(0).Rows(mCurRecord)(fieldName).ToString)
                End If
            End If
        Catch ex As Exception
            MsgBox("データベース関連のエラーです(Ver2 フィールド読込み) - " & ex.Message & vbCr & vbCr & ex.StackTrace)
            Return Date.MinValue
        End Try
    End Function

    ''' <summary>
    ''' Formats the server time captured in OpenAdo.
    ''' </summary>
    Public Function EditUpdateInf() As String
        Return fc.d日付関係.西暦YMDHMS(mObjDate)
    End Function

    ''' <summary>
    ''' Opens its own OLE DB connection from the MSDE settings, independent of con, and limits the
    ''' schema query to TABLE rows. Schema column 2 is the table name.
    ''' </summary>
    Public Function GetTableList() As String()
        '20220826～
        Dim tableList() As String = {}
        Dim connStr As String
        Dim ds As String = fc.IniFc.GetString("MSDE", "ds")
        If ds = "" Then ds = My.Computer.Name
        connStr = String.Format("provider=sqloledb.1;data source={0}\{1};initial catalog={2};user id=sa;password={3};", _
                                    ds, _
                                    fc.IniFc.GetString("MSDE", "Instance"), _
                                    fc.IniFc.GetString("MSDE", "db"), _
                                    "<db-password>")

        Dim conn As New OleDb.OleDbConnection(connStr)

        Dim dt As DataTable
        conn.Open()
        ' テーブルのリストを取得する
        dt = conn.GetOleDbSchemaTable( _
            OleDb.OleDbSchemaGuid.Tables, New Object() _
            {Nothing, Nothing, Nothing, "TABLE"})
        conn.Close()

        ' Sized Count+1 and filled from index 1, so index 0 stays Nothing. For example, 3 tables
        ' give length 4 with names at 1 to 3.
        ReDim tableList(dt.Rows.Count)
        Dim idx As Integer = 0
        For Each r As DataRow In dt.Rows
            Debug.Print("Table=" & r(2).ToString)
            idx += 1
            tableList(idx) = r(2).ToString.ToUpper
        Next
        Return tableList
    End Function

    ''' <summary>
    ''' Uses the same OLE DB approach as GetTableList, restricting by table name in the third
    ''' position and taking column 3 as the column name. The array uses the same 1-based fill, and
    ''' names keep their original case.
    ''' </summary>
    Public Function GetColumnList(ByVal tableName As String) As String()
        '20220826～
        Dim columnList() As String = {}
        Dim connStr As String
        Dim ds As String = fc.IniFc.GetString("MSDE", "ds")
        If ds = "" Then ds = My.Computer.Name
        connStr = String.Format("provider=sqloledb.1;data source={0}\{1};initial catalog={2};user id=sa;password={3};", _
                                    ds, _
                                    fc.IniFc.GetString("MSDE", "Instance"), _
                                    fc.IniFc.GetString("MSDE", "db"), _
                                    "<db-password>")

        Dim conn As New OleDb.OleDbConnection(connStr)
        Dim dt As DataTable
        conn.Open()
        ' カラムのリストを取得する
        dt = conn.GetOleDbSchemaTable( _
            OleDb.OleDbSchemaGuid.Columns, New Object() _
            {Nothing, Nothing, tableName, Nothing})
        conn.Close()

        ReDim columnList(dt.Rows.Count)
        Dim idx As Integer = 0
        For Each r As DataRow In dt.Rows
            Debug.Print("Table=" & tableName & ":" & "Column=" & r(3).ToString)
            idx += 1
            columnList(idx) = r(3).ToString
        Next
        Return columnList
    End Function


    ''' <summary>
    ''' Logs, shows a message, then calls fc.aシステム関係.終了処理 on every path. In debug mode, extraInfo is
    ''' cut to start at the executable name when it appears, and PreviousSqlText is added.
    ''' </summary>
    Public Sub ErrorStop(ByVal stmt As String, Optional ByVal extraInfo As String = "")
        Dim msg As String = "予期せぬエラーが発生しました。終了します。" & vbCr

        PropLog.SqlLogPut(msg & stmt & extraInfo, True)
        If fc._IsDebug Then
            Dim idx As Integer = 1
            If InStr(extraInfo, fc.aシステム関係.実行時のEXE名) > 0 Then
                idx = InStr(extraInfo, fc.aシステム関係.実行時のEXE名)
            End If
            MsgBox(msg & stmt & vbCr & PreviousSqlText & vbCr & Mid(extraInfo, idx))
        Else
            MsgBox(msg & stmt)
        End If

        fc.aシステム関係.終了処理()

    End Sub

#Region " IDisposable Support "
    Private disposedValue As Boolean = False        ' 重複する呼び出しを検出するには

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        ' The reader and connection are closed whether or not disposing is True, and disposedValue
        ' keeps this to one run.
        If Not Me.disposedValue Then
            If disposing Then
            End If

            If dr IsNot Nothing Then
                dr.Close()
            End If
            If con IsNot Nothing Then
                con.Close()
            End If
        End If
        Me.disposedValue = True
    End Sub

#Region " IDisposable Support "
    ' このコードは、破棄可能なパターンを正しく実装できるように Visual Basic によって追加されました。
    Public Sub Dispose() Implements IDisposable.Dispose
        ' このコードを変更しないでください。クリーンアップ コードを上の Dispose(ByVal disposing As Boolean) に記述します。
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

#End Region

End Class
