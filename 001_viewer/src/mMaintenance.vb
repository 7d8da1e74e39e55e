''' <summary>
''' Brings an existing SQL Server database in line with the table definitions that mSchema parses,
''' and runs one-time data patches recorded in K_管理情報. updateSqlSchema walks the parsed tables: a
''' table missing from the database is created, and for a table that exists each defined column is
''' added or altered when its type or length differs, without dropping anything. ReCreateTable
''' instead drops one table and rebuilds it from the same definitions. Every statement goes through
''' the cAdo object from fc.AdoObj, and wherever a table is created its varchar, int, datetime and
''' uniqueidentifier columns are spelled the same way.
''' </summary>
Module mMaintenance

    ''' <summary>
    ''' Set on the first call to MaintenanceDB and never cleared, so that routine's body runs at
    ''' most once per process.
    ''' </summary>
    Private mIsCalledMaintenance As Boolean = False
    '
    ' 古い仕様で保存された（または保存されていない）データを最新版のスキーマに即した内容に更新する
    '   データベース関連
    Public Sub MaintenanceDB()
        If mIsCalledMaintenance = True Then Exit Sub
        mIsCalledMaintenance = True
    End Sub
    '
    Public Sub DoMaintenance()
    End Sub
    '
    ' データベースの構造が、最新でない場合は更新する
    Private Sub updateSqlSchema()
        Dim ad As cAdo = fc.AdoObj
        Dim sql As String = ""

        ' Names of the tables already in the database; they are compared below without regard to
        ' letter case.
        Dim ExistingTblList() As String = ad.GetTableList()
        ' With False this reads the definition file only if it has not been loaded yet, so
        ' repeated calls cost nothing.
        MakeSchemaList(False)

        Dim chkTableMatch As Boolean
        Dim ExstTblNm As String = ""
        Dim iSchema As mSchema.SCHEMA_TBLS
        Dim iSchema_Cols As mSchema.SCHEMA_COLS

        For Each iSchema In mSchema.SchemaAllTables
            ' Skips unnamed entries, such as slot 0, which MakeSchemaList leaves without a name.
            If iSchema.TableName Is Nothing Then Continue For

            chkTableMatch = False
            ExstTblNm = ""
            ' ExstTblNm is the loop variable itself, so after Exit For it still holds the
            ' database's own spelling of the table name, which is what GetColInf is given below.
            For Each ExstTblNm In ExistingTblList
                If ExstTblNm Is Nothing Then Continue For

                If ExstTblNm.ToUpper = iSchema.TableName.ToUpper Then
                    chkTableMatch = True
                    Exit For
                End If
            Next

            ' Existing table: columns are only added or altered, and columns found in the database
            ' but absent from the definition are left alone.
            If chkTableMatch = True Then
                '既存テーブル
                If ExstTblNm.ToUpper = "M_履歴" Then
                End If

                Dim ColCheckErr As Boolean = False
                Dim iColNm As String = ""
                Dim iColType As String = ""
                Dim iColLen As Integer = 0

                For Each iSchema_Cols In iSchema.cols
                    If iSchema_Cols.colName Is Nothing Then Continue For

                    iColNm = iSchema_Cols.colName
                    ' GetColInf fills iColType and iColLen from the live table; an empty type is
                    ' taken to mean the column does not exist yet.
                    ad.GetColInf(ExstTblNm, 0, iColNm, iColType, iColLen)

                    If iColType <> "" Then
                        ' Either mismatch triggers ALTER COLUMN; the definition holds a length
                        ' only for varchar, so for other types a non-zero length reported by
                        ' GetColInf also counts as a mismatch.
                        If (iColType <> iSchema_Cols.colType) Or (iColLen <> iSchema_Cols.colLen) Then
                            ' 既存のカラムを変更
                            sql = String.Format("Alter Table [{0}] Alter Column [{1}]", iSchema.TableName, iColNm)
                            If iSchema_Cols.colType.ToLower = "varchar" Then
                                ' Example: Alter Table [S_操作ログ] Alter Column [分類] [varchar] (30)
                                ' COLLATE Japanese_CI_AS NULL; any other type is written as its
                                ' lower-case name followed by NULL.
                                sql = sql & String.Format(" [{0}] ({1}) COLLATE Japanese_CI_AS NULL ", "varchar", iSchema_Cols.colLen)
                            Else
                                sql = sql & String.Format(" [{0}] NULL ", iSchema_Cols.colType.ToLower)
                            End If
                            ad.ExecCmd(sql, False)
                        End If
                    ElseIf iColType = "" Then
                        ' 新しいカラムを追加
                        sql = String.Format("Alter Table [{0}] Add [{1}]", iSchema.TableName, iSchema_Cols.colName)
                        If iSchema_Cols.colType.ToLower = "varchar" Then
                            sql = sql & String.Format(" [{0}] ({1}) COLLATE Japanese_CI_AS NULL ", "varchar", iSchema_Cols.colLen)
                        ElseIf iSchema_Cols.colType.ToLower = "int" Then
                            sql = sql & String.Format(" [{0}] NULL ", "int")
                        ElseIf iSchema_Cols.colType.ToLower = "datetime" Then
                            sql = sql & String.Format(" [{0}] NULL ", "datetime")
                        ElseIf iSchema_Cols.colType.ToLower = "uniqueidentifier" Then
                            ' Added NOT NULL with a NewID() default, so SQL Server fills the new
                            ' column for rows that already exist.
                            sql = sql & String.Format(" [{0}] Default(NewID()) NOT NULL ", "uniqueidentifier")
                        End If
                        ad.ExecCmd(sql, False)
                    End If
                Next
            Else
                sql = String.Format("CREATE TABLE [dbo].[{0}] (", iSchema.TableName)
                Dim scCols As New System.Text.StringBuilder
                Dim iSCh As mSchema.SCHEMA_COLS

                For Each iSCh In iSchema.cols
                    If iSCh.colName Is Nothing Then Continue For

                    ' A comma goes before every column but the first, which keeps the column list
                    ' valid.
                    If scCols.Length > 0 Then scCols.Append(",")

                    scCols.Append(String.Format(" [{0}]", iSCh.colName))
                    If iSCh.colType.ToLower = "varchar" Then
                        scCols.Append(String.Format(" [{0}] ({1}) COLLATE Japanese_CI_AS NULL ", "varchar", iSCh.colLen))
                    ElseIf iSCh.colType.ToLower = "int" Then
                        scCols.Append(String.Format(" [{0}] NULL ", "int"))
                    ElseIf iSCh.colType.ToLower = "datetime" Then
                        scCols.Append(String.Format(" [{0}] NULL ", "datetime"))
                    ElseIf iSCh.colType.ToLower = "uniqueidentifier" Then
                        scCols.Append(String.Format(" [{0}] Default(NewID()) NOT NULL ", "uniqueidentifier"))
                    End If
                    _DoEvents()
                Next

                ' Example: columns ID and 日付 give CREATE TABLE [dbo].[T] ( [ID] [uniqueidentifier]
                ' Default(NewID()) NOT NULL , [日付] [datetime] NULL ) ON [PRIMARY].
                sql = String.Format("CREATE TABLE [dbo].[{0}] ({1}) ON [PRIMARY]", iSchema.TableName, scCols.ToString)
                ad.ExecCmd(sql, False)
            End If
        Next

    End Sub
    '
    ' 指定されたテーブルを再作成する
    Public Function ReCreateTable(ByVal iTableName As String) As Boolean
        ' Returns True only when iTableName, in any letter case, names a loaded definition;
        ' otherwise the database is not touched. The definitions are not loaded here, so
        ' MakeSchemaList must have run first or nothing matches.
        Dim ad As cAdo = fc.AdoObj
        Dim sql As String = ""

        Dim ExistingTblList() As String = ad.GetTableList()

        ReCreateTable = False

        Dim chkTableMatch As Boolean
        Dim ExstTblNm As String = ""
        For Each iSchema As mSchema.SCHEMA_TBLS In mSchema.SchemaAllTables
            If iSchema.TableName Is Nothing Then Continue For

            If iSchema.TableName.ToUpper <> iTableName.ToUpper Then Continue For

            chkTableMatch = False
            ExstTblNm = ""
            For Each ExstTblNm In ExistingTblList
                If ExstTblNm Is Nothing Then Continue For

                If ExstTblNm.ToUpper = iTableName.ToUpper Then
                    chkTableMatch = True
                    Exit For
                End If
            Next

            ' The drop happens only when the table exists; its rows are gone afterwards, since the
            ' rebuilt table starts empty.
            If chkTableMatch = True Then
                '既存テーブルを削除
                sql = String.Format("Drop Table [dbo].[{0}]", iTableName)
                ad.ExecCmd(sql, False)
            End If

            'テーブルを再作成
            Dim scCols As New System.Text.StringBuilder
            For Each iSCh As mSchema.SCHEMA_COLS In iSchema.cols
                If iSCh.colName Is Nothing Then Continue For

                If scCols.Length > 0 Then scCols.Append(",")

                scCols.Append(String.Format(" [{0}]", iSCh.colName))
                If iSCh.colType.ToLower = "varchar" Then
                    scCols.Append(String.Format(" [{0}] ({1}) COLLATE Japanese_CI_AS NULL ", "varchar", iSCh.colLen))
                ElseIf iSCh.colType.ToLower = "int" Then
                    scCols.Append(String.Format(" [{0}] NULL ", "int"))
                ElseIf iSCh.colType.ToLower = "datetime" Then
                    scCols.Append(String.Format(" [{0}] NULL ", "datetime"))
                ElseIf iSCh.colType.ToLower = "uniqueidentifier" Then
                    scCols.Append(String.Format(" [{0}] Default(NewID()) NOT NULL ", "uniqueidentifier"))
                End If
                _DoEvents()
            Next

            ' The new table takes the caller's spelling of iTableName, not the definition's.
            sql = String.Format("CREATE TABLE [dbo].[{0}] ({1}) ON [PRIMARY]", iTableName, scCols.ToString)
            ad.ExecCmd(sql, False)

            ReCreateTable = True
            Exit For
        Next

    End Function
    '
    ' パッチ関連
    '
    ' データ更新情報_預り金_M_履歴初期設定
    Private Sub patch_0411_預り金_M_履歴初期設定()
        ' The K_管理情報 item named in iItemNm serves as a done marker, so the patch runs once per
        ' database.
        Dim ad As cAdo = fc.AdoObj

        ad.GetRs(mAdo.AdoMakeSqlSelectAll("K_管理情報", "", True))
        ' With no K_管理情報 record there is nowhere to keep the marker, and the patch is not run.
        If ad.EOF = True Then Exit Sub

        Dim iItemNm As String = "データ更新情報_預り金_M_履歴初期設定"
        ' Only the first character is checked; a value beginning with 済 means the patch was
        ' already applied.
        If Mid(ad.GetString(iItemNm), 1, 1) = "済" Then Exit Sub

        ' 仮
        預り金_M_履歴初期化()

        ad.GetRs_Update("K_管理情報", "")
        ' The marker, 済 plus the current time as formatted by d日付関係.西暦YMDHMS, is written only
        ' after the initialisation returns, so if it throws the patch runs again next time.
        ad.SetString(iItemNm, String.Format("済,{0}", d日付関係.西暦YMDHMS(Date.Now)))
        ad.Update()
    End Sub

End Module
