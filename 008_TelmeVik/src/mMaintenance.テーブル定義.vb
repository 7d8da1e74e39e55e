' Reads a SQL Server table's column list from the database and writes it back out as a CREATE
' TABLE script, beside two plain record classes. テーブル定義 takes a table name. When an adoObj is
' passed, the constructor loads the columns at once; otherwise Load_テーブル定義 must run before
' Output_テーブル定義 has anything to emit. Each column becomes a レコード定義 holding type, length text, NOT
' NULL and PK flags, and the script is produced from them in load order.
Partial Module mMaintenance

    Private Class cRiyosyaKeySet
        Public PK_計画_基準 As Integer
        Public FK_利用者 As String
        Public 利用者_氏名 As String
        Public 計画基準日 As Date
        Public 計画書番号 As Integer
    End Class

    Private Class c家族図
        Public 更新キー As String
        Public 家族図 As String
        Public 文例名 As String
    End Class

    Private Class テーブル定義
        Public テーブル名 As String = ""
        Public レコード As New List(Of レコード定義)

        Public Overrides Function ToString() As String
            Return テーブル名
        End Function

        Public Sub New(テーブル名 As String, Optional ByRef adoObj As cAdo = Nothing)
            Me.テーブル名 = テーブル名
            If adoObj Is Nothing Then Return
            Load_テーブル定義(adoObj)
        End Sub

        Public Sub Load_テーブル定義(ByRef adoObj As cAdo)
            ' The table name goes into a SQL string literal, so each single quote is doubled.
            ' Result rows are then read through the columns レコード名, 型, 桁数, NotNull and PK.
            Dim strWhere As String = String.Format(" Where obj.name = '{0}'", テーブル名.Replace("'", "''"))
            Dim sql As String = 定義取得用のSQL & strWhere
            adoObj.GetRs(sql)
            Do While Not adoObj.EOF
                Dim rec As New レコード定義
                Dim 桁数 As Integer
                With rec
                    .レコード名 = adoObj.GetString("レコード名")
                    ' Type names are compared in lower case. Any other type leaves 型 at its
                    ' default, varchar (0), with 桁数 unset.
                    Select Case adoObj.GetString("型").ToLower()
                        Case "varchar"
                            .型 = DB型.varchar
                            桁数 = adoObj.GetInt("桁数")
                            ' A length of -1 is kept as the text "max", e.g. varchar(max); a
                            ' length of 50 is kept as "50".
                            If 桁数 = -1 Then
                                .桁数 = "max"
                            Else
                                .桁数 = 桁数.ToString()
                            End If
                        Case "int"
                            .型 = DB型.int
                        Case "datetime"
                            .型 = DB型.datetime
                        Case "uniqueidentifier"
                            .型 = DB型.uniqueidentifier
                    End Select
                    ' Only an integer 1 counts as true for NotNull and PK.
                    .NotNull制約 = adoObj.GetInt("NotNull") = 1
                    .PK = adoObj.GetInt("PK") = 1
                    ' The cursor moves on inside the With, before the record is added; without
                    ' this step EOF would never change and the loop would not end.
                    adoObj.MoveNext()
                End With
                レコード.Add(rec)
            Loop
        End Sub

        Public Function Output_テーブル定義() As String
            ' Example: table T with a varchar(10) NOT NULL and b int nullable gives "CREATE TABLE
            ' [dbo].[T] (", "    [a] [varchar] (10) COLLATE Japanese_CI_AS NOT NULL ,", "    [b]
            ' [int] NULL", ") ON [PRIMARY]", "GO" on separate CRLF lines.
            Dim sql As String = String.Format("CREATE TABLE [dbo].[{0}] (", テーブル名) & vbCrLf
            Dim i As Integer
            For i = 0 To レコード.Count - 1
                With レコード(i)
                    Select Case .型
                        Case DB型.varchar
                            sql &= String.Format("    [{0}] [varchar] ({1}) COLLATE Japanese_CI_AS", .レコード名, .桁数)
                        Case DB型.int
                            sql &= String.Format("    [{0}] [int]", .レコード名)
                        Case DB型.datetime
                            sql &= String.Format("    [{0}] [datetime]", .レコード名)
                        Case DB型.uniqueidentifier
                            sql &= String.Format("    [{0}] [uniqueidentifier] Default(NewID())", .レコード名)
                    End Select
                    If .NotNull制約 Then
                        sql &= " NOT NULL"
                    Else
                        sql &= " NULL"
                    End If
                    ' The last column gets only a line break, so no comma comes before the closing
                    ' parenthesis.
                    If i = レコード.Count - 1 Then
                        sql &= vbCrLf
                    Else
                        sql &= " ," & vbCrLf
                    End If
                End With
            Next
            sql &= ") ON [PRIMARY]" & vbCrLf
            sql &= "GO" & vbCrLf
            Return sql
        End Function

        Public Class レコード定義
            Public 型 As DB型
            Public レコード名 As String
            Public 桁数 As String
            Public NotNull制約 As Boolean = False
            Public PK As Boolean = False

            Public Overrides Function ToString() As String
                ' IIf returns Object, hence ToString; a column with neither flag ends in two
                ' spaces.
                Return レコード名 & " " & 型.ToString() & " " & 桁数 & " " _
                    & IIf(NotNull制約, "NotNull", "").ToString() & " " _
                    & IIf(PK, "PK", "").ToString()
            End Function
        End Class

        Public Enum DB型 As Integer
            varchar = 0
            int = 1
            datetime = 2
            uniqueidentifier = 3
        End Enum
    End Class

End Module
