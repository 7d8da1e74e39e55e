' Stand-in for SQL Server Management Objects (SMO): Server, Backup and Restore send BACKUP / RESTORE T-SQL over SqlClient.
Namespace Microsoft.SqlServer.Management.Common
    ''' <summary>The connection of a Server: "computer\instance", Windows login.</summary>
    Public Class ServerConnection
        Public Property ServerInstance As String
        Public Property LoginSecure As Boolean = True
        Private _conn As SqlConnection

        Friend Function Connection() As SqlConnection
            If _conn Is Nothing Then
                ' No Windows login exists here: a secure login goes as this user's name, which the SQL stand-in accepts.
                _conn = New SqlConnection(New SqlConnectionStringBuilder With {.DataSource = ServerInstance, .InitialCatalog = "master", .UserID = Environment.UserName}.ConnectionString)
                _conn.Open()
            End If
            Return _conn
        End Function

        Public Sub Disconnect()
            If _conn IsNot Nothing Then _conn.Dispose()
            _conn = Nothing
        End Sub
    End Class

    Public Class ServerMessageEventArgs
        Inherits EventArgs
    End Class

    Public Enum DeviceType
        File = 2
    End Enum
End Namespace

Namespace Microsoft.SqlServer.Management.Smo
    Public Class Server
        Public ReadOnly Property ConnectionContext As New Common.ServerConnection
    End Class

    Public Class BackupDeviceItem
        Public ReadOnly Name As String
        Public Sub New(name As String, type As Common.DeviceType)
            Me.Name = name
        End Sub
    End Class

    Public Class RelocateFile
        Public Property LogicalFileName As String
        Public Property PhysicalFileName As String
    End Class

    Public Enum BackupActionType
        Database = 0
    End Enum

    Public Enum RestoreActionType
        Database = 0
    End Enum

    Public Enum BackupTruncateLogType
        TruncateOnly = 0
    End Enum

    ''' <summary>What Backup and Restore share: the device, the media password, progress events.</summary>
    Public MustInherit Class BackupRestoreBase
        Public Property Database As String
        Public ReadOnly Property Devices As New List(Of BackupDeviceItem)
        Public Property PercentCompleteNotification As Integer
        Private _password As String
        Public Event PercentComplete(sender As Object, e As Common.ServerMessageEventArgs)
        Public Event Complete(sender As Object, e As Common.ServerMessageEventArgs)

        Public Sub SetPassword(password As String)
            _password = password
        End Sub

        ''' <summary>Runs "<paramref name="sql"/> ... DISK = @disk [, PASSWORD = @password]"; returns what it reads.</summary>
        Protected Function Run(srv As Server, sql As String, Optional read As Boolean = False) As DataTable
            Using cmd As New SqlCommand(sql & If(_password Is Nothing, "", If(sql.Contains(" WITH "), ", ", " WITH ") & "PASSWORD = @password"), srv.ConnectionContext.Connection())
                cmd.CommandTimeout = 0
                cmd.Parameters.AddWithValue("@disk", Devices(0).Name)
                If _password IsNot Nothing Then cmd.Parameters.AddWithValue("@password", _password)
                Dim table As New DataTable
                If read Then table.Load(cmd.ExecuteReader()) Else cmd.ExecuteNonQuery()
                Return table
            End Using
        End Function

        Protected Sub Done()
            RaiseEvent PercentComplete(Me, New Common.ServerMessageEventArgs)
            RaiseEvent Complete(Me, New Common.ServerMessageEventArgs)
        End Sub
    End Class

    Public Class Backup
        Inherits BackupRestoreBase
        Public Property Action As BackupActionType
        Public Property Incremental As Boolean
        Public Property Initialize As Boolean
        Public Property LogTruncation As BackupTruncateLogType

        Public Sub SqlBackup(srv As Server)
            Run(srv, String.Format("BACKUP DATABASE [{0}] TO DISK = @disk{1}", Database.Replace("]", "]]"), If(Initialize, " WITH INIT", "")))
            Done()
        End Sub
    End Class

    Public Class Restore
        Inherits BackupRestoreBase
        Public Property Action As RestoreActionType
        Public Property ReplaceDatabase As Boolean
        Public ReadOnly Property RelocateFiles As New List(Of RelocateFile)

        ''' <summary>RESTORE VERIFYONLY; the server's message goes to errorMessage when the media is unreadable.</summary>
        Public Function SqlVerify(srv As Server, ByRef errorMessage As String) As Boolean
            Try
                Run(srv, "RESTORE VERIFYONLY FROM DISK = @disk")
                Return True
            Catch ex As SqlException
                errorMessage = ex.Message
                Return False
            End Try
        End Function

        ''' <summary>RESTORE FILELISTONLY: LogicalName, PhysicalName, Type ("D" data, "L" log) ...</summary>
        Public Function ReadFileList(srv As Server) As DataTable
            Return Run(srv, "RESTORE FILELISTONLY FROM DISK = @disk", True)
        End Function

        ''' <summary>RESTORE DATABASE ... REPLACE. The stand-in server keeps each database in its own data folder, so RelocateFiles is not sent.</summary>
        Public Sub SqlRestore(srv As Server)
            Run(srv, String.Format("RESTORE DATABASE [{0}] FROM DISK = @disk{1}", Database.Replace("]", "]]"), If(ReplaceDatabase, " WITH REPLACE", "")))
            Done()
        End Sub
    End Class
End Namespace
