' Brings the database up to date with the running program on each start. DoMaintenance first
' compares the EXE's file date and version against the stamps kept in 管理情報. When the EXE is newer,
' or a forced check is set, it rebuilds columns and tables from the mSchema list and seeds
' required rows. Then it runs every data patch in a fixed order and re-stamps 管理情報. The V4→V5
' routines and the ReCreateTable functions share the same AdoObj_Upd connection and the same
' DDL-building rules, and are called separately.
Option Strict Off
Option Explicit On

Imports System.Data.OleDb
Imports System.Text


Partial Module mMaintenance
    Private mV5移行後_計画書系_親テーブル削除 As String
    ''' <summary>
    ''' Lists each column of a table from the SQL Server system catalogs: name, type name, length, a
    ''' NotNull flag that is '1' when isnullable is 0, and a PK flag that is '1' for columns in the
    ''' index with indid 1 and a blank otherwise.
    ''' </summary>
    Private Const 定義取得用のSQL As String = "select  Col.name as 'レコード名' ,(Select top 1 name From systypes Where systypes.xtype = Col.xtype) as '型' ,Col.length as '桁数' ,case  Col.isnullable  when 0 then '1'  else '0'  end 'NotNull' ,isnull((select case colid when 0 then '0' else '1' end  from sysindexkeys as keys where col.id = keys.id  and col.colid = keys.colid and keys.indid = 1),' ') as 'PK'From syscolumns as col inner join sysobjects as obj on col.id = obj.id "
    Private Const Field_モニタリング_FK_利用者 As String = "FK_利用者"
    Private Const Field_モニタリング_作成年月日 As String = "作成年月日"
    Private Const Field_利用者_PK_利用者 As String = "PK_利用者"
    Private Const Field_利用者_モニタリング最終更新日 As String = "サービス計画書_モニタリング_最終更新日"
    ''' <summary>
    ''' When True, DoMaintenance skips the date/version comparison and always runs the schema update
    ''' and the seeding of required rows.
    ''' </summary>
    Public Is強制DBカラム更新チェック As Boolean = False
    ''' <summary>
    ''' Maps a PK_サービス事業者 value to its old region code. It must be filled before s_set地域区分_V5 runs,
    ''' because that routine empties it afterwards.
    ''' </summary>
    Public mV4地域区分 As New Dictionary(Of String, String)
#Region "メンテナンス処理を実行するタイミングを制御する\"
    Public IsCalledMaintenance As Boolean = False

    ''' <summary>
    ''' Only sets IsCalledMaintenance to True whichever branch runs. No maintenance work is done
    ''' here.
    ''' </summary>
    Public Sub MaintenanceDB()
        If IsCalledMaintenance Then
        Else
            IsCalledMaintenance = True
        End If
    End Sub
#End Region

    ''' <summary>
    ''' The flag is raised for the whole run and lowered at the end. Errors inside the patch block
    ''' are caught, so the flag is reset after them too. An exception from the schema or seeding
    ''' part leaves this method with the flag still set.
    ''' </summary>
    Public Sub DoMaintenance(Optional ByVal lblMsg As Windows.Forms.Label = Nothing, Optional ByVal pbar As ProgressBar = Nothing)
        IsCalledMaintenance = True
        Dim buf As cAdo = Nothing

        Dim 管理版数 As String = ""
        Dim 居宅版_最新バージョン番号 As Double = 0
        buf = AdoObj_Seq
        ' Reads only the 管理情報 row that is not marked deleted. If no such row exists, both stamps
        ' keep their empty/zero values.
        buf.GetRs(String.Format("Select [版数管理],[居宅版_最新バージョン番号] From [{0}] Where [レコード削除情報] Is NULL", C_K_管理情報))
        If buf.EOF Then
        Else
            ' A non-date 版数管理 leaves 管理版数 as "". Any formatted EXE date then compares greater, so
            ' a fresh database always triggers the schema update.
            If IsDate(buf.GetString("版数管理")) Then
                管理版数 = d日付関係.西暦YMDHMS(buf.GetDate("版数管理"))
            End If
            居宅版_最新バージョン番号 = Val(Mid(buf.GetString("居宅版_最新バージョン番号"), 3))
        End If

        ' The EXE's file modification time goes through the same 西暦YMDHMS formatter as 管理版数, so
        ' the two strings can be compared directly below.
        Dim EXEの更新日 As String = d日付関係.西暦YMDHMS(fファイル関係.ファイルの更新日を取得(aシステム関係.実行時のEXEパスを追加した完全パスを作成(aシステム関係.実行時のEXE名() & ".EXE")))
        ' Mid(...,3) drops the first two characters and Val reads the leading number that follows.
        ' Text with no number yields 0.
        Dim EXEのバージョン番号 As Double = Val(Mid(aシステム関係.バージョン番号(), 3))

        If Is強制DBカラム更新チェック Then
        Else
            ' Either test is enough to run the update. A newer file date, or a stored version
            ' lower than the EXE's version, falls through. Only when neither holds does control
            ' jump past the schema and seeding work to the patches.
            If (EXEの更新日 > 管理版数) OrElse (居宅版_最新バージョン番号 < EXEのバージョン番号) Then
            Else
                GoTo L_010
            End If
        End If

        ' Called without label or progress bar, so it shows no per-table progress here.
        updateSqlSchema()

        buf = AdoObj_Upd
        ' Guarantees exactly the minimum 管理情報 row exists, with 登録番号 0, so the stamp writes later
        ' in this method have a row to update.
        buf.GetRs_Update(C_K_管理情報)
        If buf.EOF Then
            buf.Append()
            buf.SetInt("登録番号", 0)
            buf.Update()
        End If
        ' An empty 自社 registration row is appended when the table has none.
        buf.GetRs_Update(C_M_登録情報_自社)
        If buf.EOF Then
            buf.Append()
            buf.Update()
        End If

        ' Defaults are written only when 初期値情報 is empty. Existing user settings are never
        ' overwritten.
        buf.GetRs_Update(C_M_初期値情報)
        If buf.EOF Then
            buf.Append()
            ' The length the monthly schedule gives a dropped service. Where no screen sets it: an
            ' hour for a visit, four hours for a day service, a day for a stay or equipment. 76's is
            ' 初期値情報's 基準時間, at the first choice that screen starts from: (なし), 0 minutes.
            buf.SetInt("訪問介護_11_デフォルト分数", 60)
            buf.SetInt("訪問入浴_12_デフォルト分数", 60)
            buf.SetInt("訪問看護_13_デフォルト分数", 60)
            buf.SetInt("訪問リハ_14_デフォルト分数", 60)
            buf.SetInt("夜間訪問_71_デフォルト分数", 60)
            buf.SetInt("居宅療養_31_デフォルト分数", 60)
            buf.SetInt("通所介護_15_デフォルト分数", 240)
            buf.SetInt("通所介護_16_デフォルト分数", 240)
            buf.SetInt("認知通所_72_デフォルト分数", 240)
            buf.SetInt("小規模_73_デフォルト分数", 240)
            buf.SetInt("短期生活_21_デフォルト日数", 1)
            buf.SetInt("定期巡回_76_デフォルト分数", 0)
            buf.Update()
            ' The timestamp comes from the buffer after the Update and is copied into 管理情報's
            ' 初期値情報_更新日 as the date the defaults were created.
            Dim dtmNow As DateTime = buf.GetObjDate
            buf.GetRs_Update(C_K_管理情報)
            If buf.EOF Then
            Else
                buf.SetDate("初期値情報_更新日", dtmNow)
                buf.Update()
            End If
        End If

        ' The substitute-holiday row is added only when the table already holds the earlier seeded
        ' holiday row of the same year, and only if it is not there yet.
        buf.GetRs_Update(C_M_登録情報_祝祭日, "[年月日] = '2010/1/1'")
        If buf.EOF Then
        Else
            buf.GetRs_Update(C_M_登録情報_祝祭日, "[年月日] = '2010/3/22'")
            If buf.EOF Then
                buf.Append()
                buf.SetDate("年月日", "2010/3/22")
                buf.SetString("コメント", "振替休日")
                buf.Update()
            End If
        End If

L_010:

        ' The patches run on every call, including after the version check jumped to L_010. If one
        ' throws, the remaining patches, the batches and the 版数管理 stamp are all skipped for this
        ' run.
        Try
            Patch_佐藤_訪問看護計画報告_紐付け新仕様対応(lblMsg, pbar)
            Patch_佐藤_訪問看護計画書_対象年月セット(lblMsg, pbar)
            Patch_佐藤_訪問看護計画書_報告書_新バージョン対応(lblMsg, pbar)
            Patch_佐藤_訪問看護帳票_復旧時利用者リスト更新(lblMsg, pbar)

            Patch_佐藤_医療訪問看護_実績一覧金額再セット(lblMsg, pbar)
            Patch_佐藤_医療訪問看護_レセプト訪問日記号デフォルトセット(lblMsg, pbar)
            Patch_fennezo_利用者基本_被保険者証情報再セット(lblMsg, pbar)

            Patch_島村_計画書基準And計画書1結合(lblMsg, pbar)
            Patch_島村_計画書_利用者Keyセット(lblMsg, pbar)
            patch_島村_計画書2_移行(lblMsg, pbar)
            patch_島村_担当者会議_移行(lblMsg, pbar)
            patch_島村_照会内容_移行(lblMsg, pbar)
            Patch_島村_予防計画書_移行(lblMsg, pbar)
            patch_島村_予防支援計画表_移行(lblMsg, pbar)
            Patch_島村_支援経過_移行(lblMsg, pbar)
            Patch_島村_基本調査票_移行(lblMsg, pbar)
            Patch_島村_利用者個人_計画書作成日_移行(lblMsg, pbar)
            Patch_島村_日誌_基本フォーマットセット(lblMsg, pbar)
            Patch_島村_ヒストリーコンボ項目セット(lblMsg, pbar)

            Patch_島村_提供サービス計画書_移行(lblMsg, pbar)
            Patch_島村_提供サービス計画書_利用者名再セット(lblMsg, pbar)

            Patch_fennezo_通所介護施設区分と大規模減算_年度別項目移行(lblMsg, pbar)
            Patch_fennezo_事業所情報Ver4移行(lblMsg, pbar)
            Patch_fennezo_職員情報移行(lblMsg, pbar)
            Patch_fennezo_課金情報移行(lblMsg, pbar)
            Patch_fennezo_実績PKキー値更新(lblMsg, pbar)
            Patch_fennezo_patch_fennezo_ヘルパー休暇情報月末重複削除(lblMsg, pbar)

            Patch_島村_ver090経過記録復活_更新日(lblMsg, pbar)
            Patch_fennezo_利用者情報サービス種類セット(lblMsg, pbar)
            Patch_島村_予防サービス計画書_FK_利用者キー再セット(lblMsg, pbar)

            Patch_v5移行後_親テーブルが削除されているレコードを検索(lblMsg, pbar)
            Patch_食事時間_初期値登録()

            Patch_単位数管理更新(lblMsg, pbar)

            Patch_無効居住サービスを削除(lblMsg, pbar)

            Patch_売掛入金_未収金平成23年以前を削除(lblMsg, pbar)

            Patch_認証期限再計算(lblMsg, pbar)

            'v510
            Patch_排泄記録_排泄項目_初期値登録()
            Patch_居宅サービス計画_モニタリング_リストに表示する更新日修正(lblMsg, pbar)
            Patch_通所系計画書_プログラムに昼食セット(lblMsg, pbar)

            'v511
            If PropIni.Is開発中EXE Then Patch_更新キー重複チェック(lblMsg, pbar)

            '全ての更新が終わったら管理情報の版数更新に更新する
            If EXEの更新日 > 管理版数 Then
                ' This line is reached only when the EXE date is newer. In that case the jump to
                ' L_010 was not taken, so buf is always AdoObj_Upd here.
                buf.GetRs_Update(C_K_管理情報)
                buf.SetDate("版数管理", EXEの更新日)
                buf.Update()
            End If

            Patch_M_履歴_Seq番号修正(lblMsg, pbar)

            Patch_支払い方法の集金を現金集金へ変更(lblMsg, pbar)
            Patch_ケア記録_初期値登録()

            Patch_高齢者住宅版の居住サービスのサービス種類を設定(lblMsg, pbar)

            Patch_居住サービスの単独提供サービス種類セット(lblMsg, pbar)

            Patch_記録設定_選択項目()

            ' Batch-style patches run in list order inside the same Try, after the function-style
            ' patches.
            Dim mbs As New List(Of AbstractMentenanceBatch)
            mbs.Add(New MentenanceBatch訪問看護指示書_最新の開始日を再セット)
            For Each mb As AbstractMentenanceBatch In mbs
                mb.doMentenance(lblMsg, pbar)
            Next
        Catch ex As Exception
            ' Releases any DB lock still held before reporting, so a failed patch does not leave
            ' other users locked out.
            If cAdo.Isロック中 Then mLock.CancelLockDB(AdoObj_Upd)
            MsgBox("データベース関連のエラーです。" & ex.Message & vbCr & vbCr & ex.StackTrace)
            ' Stops in the debugger only in debug builds. Afterwards execution continues and the
            ' flag is reset.
            If fc._IsDebug() Then Diagnostics.Debugger.Break()
        End Try

        IsCalledMaintenance = False
    End Sub

    ''' <summary>
    ''' Flattens a control tree depth-first in Controls order. Panels, tab controls, tab pages and
    ''' table layout panels are replaced by their descendants. A ListView is dropped together with
    ''' everything inside it. Any other control is added as is, without its own children being
    ''' visited.
    ''' </summary>
    Public Function f_GetChildControlsList(ByVal parent As Windows.Forms.Control) As ArrayList
        Dim retList As New ArrayList
        For Each crl As Windows.Forms.Control In parent.Controls
            If TypeOf crl Is Windows.Forms.Panel OrElse _
               TypeOf crl Is Windows.Forms.TabControl OrElse _
               TypeOf crl Is Windows.Forms.TabPage OrElse _
               TypeOf crl Is Windows.Forms.TableLayoutPanel Then
                retList.AddRange(f_GetChildControlsList(crl))
            ElseIf TypeOf crl Is Windows.Forms.ListView Then
                '何もしない
            Else
                retList.Add(crl)
            End If
        Next
        Return retList
    End Function

    ''' <summary>
    ''' For each table in the mSchema list, it creates the table if it is missing or aligns existing
    ''' columns to the schema. Table names are matched case-insensitively against the list read once
    ''' at the start.
    ''' </summary>
    Private Sub updateSqlSchema(Optional ByVal lblMsg As Windows.Forms.Label = Nothing, Optional ByVal pbar As ProgressBar = Nothing)
        Dim saveMsg As String = ""
        If Not lblMsg Is Nothing Then
            ' The caller's label text is kept so it can be prefixed to each progress message and
            ' restored at the end.
            saveMsg = lblMsg.Text
        End If

        Dim adoerase As cAdo = AdoObj_Upd
        Dim sqlcmd As String = ""
        Dim tables() As String = adoerase.GetTableList
        mSchema.MakeSchemaList()

        Dim cnt As Integer = 0
        For Each stbls As mSchema.SCHEMA_TBLS In mSchema.SchemaAllTables
            If stbls.TableName Is Nothing Then Continue For
            ' Tables that exist only in old versions are neither created nor altered.
            If stbls.isOnlyExistOldVersion Then
                Debug.Print("----++++----++++ Skip Because Only Old Version Table[" & stbls.TableName & "] In updateSqlSchema()")
                Continue For
            End If

            Dim isContinue As Boolean = False
            Dim table As String = ""
            For Each table In tables
                If table Is Nothing Then Continue For
                ' On a match, the loop exits with table holding the database's own spelling of the
                ' name, which the column lookup below uses.
                If table.ToUpper = stbls.TableName.ToUpper Then '既にそのテーブルが存在している
                    isContinue = True
                    Exit For
                End If
            Next

            cnt += 1
            If lblMsg IsNot Nothing Then
                lblMsg.Text = saveMsg & " (" & s文字関係.To文字列_半角文字数桁固定(cnt, 2, True) & "/" & SchemaAllTables.Length & ") [" & stbls.TableName & "]を検査しています..."
                lblMsg.Refresh()
                _DoEvents()
            End If

            If isContinue Then '既にそのテーブルが存在している
                Dim isColFineded As Boolean = False


                Dim ColName As String = ""
                Dim ColType As String = ""
                Dim ColLenght As Integer = 0

                For Each scols As mSchema.SCHEMA_COLS In stbls.cols
                    If scols.colName Is Nothing Then Continue For
                    ColName = scols.colName
                    ' Only the first matching symbol in this ElseIf chain is translated before the
                    ' lookup. For example, "〒①" becomes "郵便番号①".
                    If 0 < InStr(ColName, "〒") Then
                        ColName = Replace(ColName, "〒", "郵便番号")
                    ElseIf 0 < InStr(ColName, "■") Then
                        ColName = Replace(ColName, "■", "")
                    ElseIf 0 < InStr(ColName, "●") Then
                        ColName = Replace(ColName, "●", "")
                    ElseIf 0 < InStr(ColName, "①") Then
                        ColName = Replace(ColName, "①", "1")
                    ElseIf 0 < InStr(ColName, "②") Then
                        ColName = Replace(ColName, "②", "2")
                    ElseIf 0 < InStr(ColName, "③") Then
                        ColName = Replace(ColName, "③", "3")
                    End If
                    ' An empty ColType after the lookup means the column does not exist.
                    adoerase.GetColInf(table, 0, ColName, ColType, ColLenght)
                    If ColType <> "" Then
                        ' A mismatch in either type or length triggers an ALTER. The column is
                        ' always made nullable.
                        If ColType <> scols.colType Or ColLenght <> scols.colLen Then
                            sqlcmd = String.Format("Alter Table [{0}] Alter Column [{1}]", stbls.TableName, ColName)
                            If scols.colType.ToLower = "varchar" Then
                                Dim strColLen As String = "max"
                                ' If the existing length is 0 or less, "max" is kept. Otherwise
                                ' the schema length is used, and a negative schema length gives
                                ' "max". For example, existing 50 with schema 100 becomes
                                ' varchar(100), and schema -1 becomes varchar(max).
                                If 0 < ColLenght Then
                                    strColLen = IIf(0 > scols.colLen, "max", scols.colLen)
                                End If
                                sqlcmd = sqlcmd & String.Format(" [{0}] ({1}) COLLATE Japanese_CI_AS NULL ", "varchar", strColLen)
                            Else
                                sqlcmd = sqlcmd & String.Format(" [{0}] NULL ", scols.colType.ToLower)
                            End If
                            adoerase.ExecCmd(sqlcmd)
                        End If
                    ElseIf ColType = "" Then '存在しない場合
                        sqlcmd = String.Format("Alter Table [{0}] Add [{1}]", stbls.TableName, scols.colName)
                        If scols.colType.ToLower = "varchar" Then
                            sqlcmd = sqlcmd & String.Format(" [{0}] ({1}) COLLATE Japanese_CI_AS NULL ", "varchar", IIf(0 > scols.colLen, "max", scols.colLen))
                        ElseIf scols.colType.ToLower = "int" Then
                            sqlcmd = sqlcmd & String.Format(" [{0}] NULL ", "int")
                        ElseIf scols.colType.ToLower = "datetime" Then
                            sqlcmd = sqlcmd & String.Format(" [{0}] NULL ", "datetime")
                        ElseIf scols.colType.ToLower = "uniqueidentifier" Then
                            ' New uniqueidentifier columns get a NewID() default, so existing rows
                            ' receive values and the column can be NOT NULL.
                            sqlcmd = sqlcmd & String.Format(" [{0}] Default(NewID()) NOT NULL ", "uniqueidentifier")
                        End If
                        adoerase.ExecCmd(sqlcmd)
                    End If
                Next

            Else
                ' A missing table is created in one statement with every schema column joined by
                ' commas, using the same type rules as column adds.
                sqlcmd = String.Format("CREATE TABLE [dbo].[{0}] (", stbls.TableName)
                Dim cmdbuf As New Text.StringBuilder
                For Each scols As mSchema.SCHEMA_COLS In stbls.cols
                    If scols.colName Is Nothing Then Continue For
                    If cmdbuf.Length > 0 Then
                        cmdbuf.Append(",")
                    End If
                    cmdbuf.Append(String.Format(" [{0}]", scols.colName))
                    If scols.colType.ToLower = "varchar" Then
                        cmdbuf.Append(String.Format(" [{0}] ({1}) COLLATE Japanese_CI_AS NULL ", "varchar", IIf(0 > scols.colLen, "max", scols.colLen)))
                    ElseIf scols.colType.ToLower = "int" Then
                        cmdbuf.Append(String.Format(" [{0}] NULL ", "int"))
                    ElseIf scols.colType.ToLower = "datetime" Then
                        cmdbuf.Append(String.Format(" [{0}] NULL ", "datetime"))
                    ElseIf scols.colType.ToLower = "uniqueidentifier" Then
                        cmdbuf.Append(String.Format(" [{0}] Default(NewID()) NOT NULL ", "uniqueidentifier"))
                    End If
                    ' Keeps the UI responsive while a long column list is built.
                    _DoEvents()
                Next
                sqlcmd = String.Format("CREATE TABLE [dbo].[{0}] ({1}) ON [PRIMARY]", stbls.TableName, cmdbuf.ToString)
                adoerase.ExecCmd(sqlcmd)
            End If
        Next
        If lblMsg IsNot Nothing Then
            lblMsg.Text = saveMsg
            lblMsg.Refresh()
            _DoEvents()
        End If
    End Sub

#Region "V4からV5へ上げる"
    ''' <summary>
    ''' Under the 利用者 lock, it writes each matching region code into the company row's 旧地域区分 and
    ''' then releases the lock. The dictionary is cleared at the end, so a second call changes
    ''' nothing unless it is refilled.
    ''' </summary>
    Public Sub s_set地域区分_V5()
        Dim adoReadLock As cAdo = AdoObj_Upd
        ' The connection returned by LockDB replaces AdoObj_Upd. Rows are read and updated through
        ' the locking connection.
        adoReadLock = mLock.LockDB(en.LOCK_TYPE.LOCK_RIYOSYA)

        For Each adoSel As cAdo In New SelectUpdate(C_M_登録情報_サービス事業者, "", adoReadLock)
            For Each kvp As KeyValuePair(Of String, String) In mV4地域区分
                ' Linear scan of the dictionary. The first key equal to the row's PK wins and gets
                ' written.
                If kvp.Key = adoSel.GetString(en施設.PK_サービス事業者) Then
                    adoSel.SetString("旧地域区分", kvp.Value)
                    adoSel.Update()
                    Exit For
                End If
            Next
        Next
        UnLockDB(adoReadLock)
        mV4地域区分.Clear()
    End Sub

    ''' <summary>
    ''' Copies the 平成23年度 facility class forward into the three later years, separately for 通所介護 and
    ''' 通所リハ. A row with both filled is updated twice. Empty source values leave the later years
    ''' untouched.
    ''' </summary>
    Public Sub s_Set施設区分_v5()
        Dim adoReadLock As cAdo = AdoObj_Upd
        adoReadLock = mLock.LockDB(en.LOCK_TYPE.LOCK_RIYOSYA)
        Dim val As String = ""

        For Each adoSel As cAdo In New SelectUpdate(C_M_登録情報_サービス事業者, "", adoReadLock)
            val = adoSel.GetString(en施設.詳細_通所介護_平成23年度_施設区分)
            If "" <> val Then
                adoSel.SetString(en施設.詳細_通所介護_平成24年度_施設区分, val)
                adoSel.SetString(en施設.詳細_通所介護_平成25年度_施設区分, val)
                adoSel.SetString(en施設.詳細_通所介護_平成26年度_施設区分, val)
                adoSel.Update()
            End If
            val = adoSel.GetString(en施設.詳細_通所リハ_平成23年度_施設区分)
            If "" <> val Then
                adoSel.SetString(en施設.詳細_通所リハ_平成24年度_施設区分, val)
                adoSel.SetString(en施設.詳細_通所リハ_平成25年度_施設区分, val)
                adoSel.SetString(en施設.詳細_通所リハ_平成26年度_施設区分, val)
                adoSel.Update()
            End If
        Next
        UnLockDB(adoReadLock)
    End Sub

    ''' <summary>
    ''' Copies a non-empty 重症者管理加算 value into 特別管理加算. The source column keeps its value.
    ''' </summary>
    Public Sub s_switchDB項目_v4tov5()
        Dim adoReadLock As cAdo = AdoObj_Upd
        adoReadLock = mLock.LockDB(en.LOCK_TYPE.LOCK_RIYOSYA)
        Dim val As String = ""

        For Each adoSel As cAdo In New SelectUpdate(C_M_登録情報_サービス事業者, "", adoReadLock)
            val = adoSel.GetString(en施設.詳細_訪問看護_医療_重症者管理加算)
            If "" <> val Then
                adoSel.SetString(en施設.詳細_訪問看護_医療_特別管理加算, val)
                adoSel.Update()
            End If
        Next
        UnLockDB(adoReadLock)
    End Sub

    ''' <summary>
    ''' Walks every row of the table under the 利用者 lock, ordered by plan key and plan number, newest
    ''' update first within each pair. It parses both keys to integers and does not write anything.
    ''' </summary>
    Public Sub s_CleaningDB項目_v4tov5()
        Dim adoReadLock As cAdo = AdoObj_Upd
        adoReadLock = mLock.LockDB(en.LOCK_TYPE.LOCK_RIYOSYA)

        Dim i_計画基準 As Integer = 0
        Dim i_計画書番号 As Integer = 0
        Dim buf As String = ""
        Dim bufList As New List(Of cデータ_提供サービス計画書_利用者状況記録1v5)
        For Each adoSel As cAdo In New SelectAll("T_サービス計画_提供_利用者状況記録1", "", "[FK_計画基準] asc , [計画書番号] asc, [レコード更新情報] desc", adoReadLock)
            i_計画基準 = ToInt(adoSel.GetString(en利用者状況記録1.FK_計画基準))
            i_計画書番号 = ToInt(adoSel.GetString(en利用者状況記録1.計画書番号))
        Next

        UnLockDB(adoReadLock)
    End Sub
#End Region

#Region "ver4以前のテーブルをver5のテーブル名にする場合を想定した再作成"
    '''<summary>指定されたテーブル名をDB上から探し、見つかった場合そのテーブルを削除する。
    '''対象のデーブルがDB上に存在せず、且つSchemeリスト上にテーブルが登録されているならば新規に作成する</summary>
    Public Function ReCreateTable_v5(ByVal iTableName As String, ByVal TableNameList As ConvertTableName, ByRef ioNewTableName As String) As Boolean
        Dim adoerase As cAdo = AdoObj_Upd
        Dim sqlcmd As String = ""
        ' The table list is read once, before any drop or create in this call.
        Dim tables() As String = adoerase.GetTableList
        Dim blnReNewed As Boolean = False

        For Each MatchTableName As MatchTableName In TableNameList.Listテーブル名対照表
            If MatchTableName._OldTableName Is Nothing Then Continue For
            If MatchTableName._OldTableName.ToUpper <> iTableName.ToUpper Then Continue For

            ' ioNewTableName is set even when no schema entry is found later, so the caller learns
            ' the new name regardless.
            ioNewTableName = MatchTableName._NewTableName

            Dim isContinue As Boolean = False
            Dim table As String = ""
            For Each table In tables
                If table Is Nothing Then Continue For
                If table.ToUpper = MatchTableName._NewTableName.ToUpper Then '既にそのテーブルが存在している
                    isContinue = True
                    Exit For
                End If
            Next
            If isContinue Then '既にそのテーブルが存在している
                '再作成
                sqlcmd = String.Format("Drop Table [dbo].[{0}]", MatchTableName._NewTableName)
                adoerase.ExecCmd(sqlcmd)
            End If

            Dim cmdbuf As New Text.StringBuilder
            For Each stbls As mSchema.SCHEMA_TBLS In mSchema.SchemaAllTables
                If stbls.TableName Is Nothing Then Continue For
                ' This comparison is case-sensitive, unlike the old-name match above. When no
                ' schema entry matches, the new table stays dropped and the result is False.
                If stbls.TableName = MatchTableName._OldTableName Then
                    For Each scols As mSchema.SCHEMA_COLS In stbls.cols
                        If scols.colName Is Nothing Then Continue For
                        If cmdbuf.Length > 0 Then
                            cmdbuf.Append(",")
                        End If
                        cmdbuf.Append(String.Format(" [{0}]", scols.colName))
                        If scols.colType.ToLower = "varchar" Then
                            cmdbuf.Append(String.Format(" [{0}] ({1}) COLLATE Japanese_CI_AS NULL ", "varchar", IIf(0 > scols.colLen, "max", scols.colLen)))
                        ElseIf scols.colType.ToLower = "int" Then
                            cmdbuf.Append(String.Format(" [{0}] NULL ", "int"))
                        ElseIf scols.colType.ToLower = "datetime" Then
                            cmdbuf.Append(String.Format(" [{0}] NULL ", "datetime"))
                        ElseIf scols.colType.ToLower = "uniqueidentifier" Then
                            cmdbuf.Append(String.Format(" [{0}] Default(NewID()) NOT NULL ", "uniqueidentifier"))
                        End If
                        _DoEvents()
                    Next
                    ' The table is created empty under the new name with the old entry's columns.
                    ' No rows are copied.
                    sqlcmd = String.Format("CREATE TABLE [dbo].[{0}] ({1}) ON [PRIMARY]", MatchTableName._NewTableName, cmdbuf.ToString)
                    adoerase.ExecCmd(sqlcmd)
                    blnReNewed = True
                    Exit For
                End If
            Next
        Next
        Return blnReNewed
    End Function

    '''<summary>指定されたテーブル名をDB上から探し、見つかった場合そのテーブルを削除する。
    '''対象のデーブルがDB上に存在せず、且つSchemeリスト上にテーブルが登録されているならば新規に作成する</summary>
    Public Function ReCreateTable(ByVal iTableName As String) As Boolean
        Dim adoerase As cAdo = AdoObj_Upd
        Dim sqlcmd As String = ""
        Dim tables() As String = adoerase.GetTableList
        Dim blnReNewed As Boolean = False

        For Each stbls As mSchema.SCHEMA_TBLS In mSchema.SchemaAllTables
            If stbls.TableName Is Nothing Then Continue For
            If stbls.TableName.ToUpper <> iTableName.ToUpper Then Continue For

            Dim isContinue As Boolean = False
            Dim table As String = ""
            For Each table In tables
                If table Is Nothing Then Continue For
                If table.ToUpper = iTableName.ToUpper Then '既にそのテーブルが存在している
                    isContinue = True
                    Exit For
                End If
            Next
            If isContinue Then '既にそのテーブルが存在している
                '再作成
                sqlcmd = String.Format("Drop Table [dbo].[{0}]", iTableName)
                adoerase.ExecCmd(sqlcmd)
            End If

            ' This check comes after the drop. An old-version-only table is therefore removed and
            ' not recreated, and the function returns False.
            If stbls.isOnlyExistOldVersion Then
                Debug.Print("-------------------- 旧バージョンのみ存在するテーブル[" & iTableName & "]なのでスキップ")
                Return False
            End If

            Dim cmdbuf As New Text.StringBuilder
            For Each scols As mSchema.SCHEMA_COLS In stbls.cols
                If scols.colName Is Nothing Then Continue For
                If cmdbuf.Length > 0 Then
                    cmdbuf.Append(",")
                End If
                cmdbuf.Append(String.Format(" [{0}]", scols.colName))
                If scols.colType.ToLower = "varchar" Then
                    cmdbuf.Append(String.Format(" [{0}] ({1}) COLLATE Japanese_CI_AS NULL ", "varchar", IIf(0 > scols.colLen, "max", scols.colLen)))
                ElseIf scols.colType.ToLower = "int" Then
                    cmdbuf.Append(String.Format(" [{0}] NULL ", "int"))
                ElseIf scols.colType.ToLower = "datetime" Then
                    cmdbuf.Append(String.Format(" [{0}] NULL ", "datetime"))
                ElseIf scols.colType.ToLower = "uniqueidentifier" Then
                    cmdbuf.Append(String.Format(" [{0}] Default(NewID()) NOT NULL ", "uniqueidentifier"))
                End If
                _DoEvents()
            Next
            sqlcmd = String.Format("CREATE TABLE [dbo].[{0}] ({1}) ON [PRIMARY]", iTableName, cmdbuf.ToString)
            adoerase.ExecCmd(sqlcmd)
            blnReNewed = True
            ' Only the first schema entry whose name matches is used.
            Exit For
        Next
        Return blnReNewed
    End Function
#End Region

End Module
