' Loads and saves lists of c記録系_基本 rows for a record table. LoadInf runs a select and fills 詳細行リスト
' through GetDataList, which calls the overridable InvokeLoadInf once per row; the result is also
' published in the shared Share詳細行リスト. SaveInf takes the user lock and deletes the rows whose
' update keys are queued in 削除行リスト. It then upserts, by update key, each row flagged IsUpdate
' through InvokeSaveInf, removes photo binaries that are no longer referenced, refreshes the
' user's cache entry and releases the lock. Subclasses supply the table-specific columns by
' overriding InvokeLoadInf and InvokeSaveInf.
Option Strict On
Option Explicit On

Imports System.Text
Imports System.Collections.Generic
Imports fc.cData_Base
Imports fc.FcConvert
Imports fc.fc_data

Public Class cデータ_記録系クラス_基本
    Inherits cデータ_基本

    ''' <summary>
    ''' Rows as loaded and edited; SaveInf writes back only those whose IsUpdate is True.
    ''' </summary>
    Public 詳細行リスト As Generic.List(Of c記録系_基本)
    ''' <summary>
    ''' Shared across all instances, so it always points at the list from the most recent LoadInf of
    ''' any instance.
    ''' </summary>
    Public Shared Share詳細行リスト As Generic.List(Of c記録系_基本)
    ''' <summary>
    ''' Update keys queued for deletion by the next SaveInf, which iterates it unconditionally, so
    ''' it must be set before saving.
    ''' </summary>
    Public 削除行リスト As Generic.List(Of String)

    Public Overrides Function GetDataClassType() As Type
        Return Me.GetType
    End Function
    Public Overridable Sub LoadInf(Optional ByVal defaultTblName As String = "", _
                              Optional ByVal defaultFindStr As String = "", _
                              Optional ByVal defaultOrderStr As String = "")
        Dim currentAdo As cAdo
        Dim Sql As String
        ' An empty table name only raises an alert in debug runs; execution continues and the
        ' query is built with an empty table name.
        If defaultTblName = "" Then
            If fc._IsDebug Then
                MsgBox("LoadInf():テーブル名指定なし！")
                Stop
            End If
        End If
        Dim Str As String = ""

        ' A find string is appended directly after the AdoMakeSqlWhere prefix, so it must be a
        ' bare condition with no leading keyword.
        If defaultFindStr <> "" Then
            Str = AdoMakeSqlWhere("", False) & defaultFindStr
        Else
            Str = AdoMakeSqlWhere("", True)    'WHERE無し
        End If

        If defaultOrderStr = "" Then
            defaultOrderStr = "Order by [Seq番号] desc"
        End If

        currentAdo = fc.AdoObj_Seq
        ' With table T_X and no find or order arguments, this yields Select * From [T_X] followed
        ' by the where text and Order by [Seq番号] desc, so the newest sequence numbers come first.
        Sql = String.Format("Select * From [{0}] " + " {1} {2}", defaultTblName, Str, defaultOrderStr)
        currentAdo.GetRs(Sql)

        詳細行リスト = New Generic.List(Of c記録系_基本)()

        詳細行リスト = Me.GetDataList(currentAdo)
        Share詳細行リスト = 詳細行リスト
    End Sub
    ''' <summary>
    ''' Reads from the recordset's current position up to EOF, numbering rows from 1, so three
    ''' records get 行番号 1, 2 and 3; an empty result gives an empty list.
    ''' </summary>
    Public Overridable Function GetDataList(ByRef adoobj As cAdo) As Generic.List(Of c記録系_基本)

        Dim item_no As Integer
        item_no = 1
        Dim list As New Generic.List(Of c記録系_基本)()
        While adoobj.EOF = False
            list.Add(Me.InvokeLoadInf(adoobj, item_no))

            item_no = item_no + 1
            adoobj.MoveNext()
        End While
        Return DirectCast(list, Generic.List(Of c記録系_基本))
    End Function
    ''' <summary>
    ''' The base mapping fills only the columns shared by every record table; overrides add the
    ''' table-specific ones.
    ''' </summary>
    Public Overridable Function InvokeLoadInf(ByRef adoobj As cAdo, ByVal n As Integer) As c記録系_基本
        Dim DataS As New c記録系_基本

        DataS.行番号 = n
        DataS.FK_利用者 = adoobj.GetString("FK_利用者")
        DataS.姓名 = adoobj.GetString("姓名")
        DataS.Seq番号 = adoobj.GetInt("Seq番号")
        DataS.更新キー = adoobj.GetString("更新キー")
        DataS.年月日 = adoobj.GetDate("年月日")
        DataS.分類 = adoobj.GetString("分類")
        DataS.報告者 = adoobj.GetString("報告者")

        Return DataS

    End Function

    Public Sub SaveInf(Optional ByVal defaultTblName As String = "")
        Dim currentAdo As cAdo
        Dim CurrentDataS As c記録系_基本
        Dim Sql As String
        Dim Str As String
        Dim Str居宅経過記録Filter As String = ""

        If defaultTblName = "" Then
            If fc._IsDebug Then
                MsgBox("LoadInf():テーブル名指定なし！")
                Stop
            End If
        End If

        ' The connection returned by the lock is used for every step below and is handed back to
        ' UnLockDB at the end of the method.
        currentAdo = mLock.LockDB(en.LOCK_TYPE.LOCK_RIYOSYA)
        Str = ""

        Select Case defaultTblName
            Case "T_日常業務_報告連絡"
                Str = AdoMakeSqlWhere("", True)

            Case "T_サービス計画_介護支援経過"
                Select Case Run.MinorNo
                    Case en.タブシート_番号.居宅サービス計画書_介護経過 '居宅 

                        ' Under the shared-database debug setting, this overwrites a shared filter
                        ' string, and the change stays in effect for every later reader of it.
                        If PropIni.IsDebug_DB共有あり Then
                            c介護支援経過記録.Str支援経過記録DB検索 = "[サービス名称] = '施設'"
                        End If

                        Str = String.Format("{0} [FK_利用者] = '{1}' And " + c介護支援経過記録.Str支援経過記録DB検索, AdoMakeSqlWhere("", False), mFirstCare_共通情報.Selected利用者Key)
                        Str += Str居宅経過記録Filter

                    Case en.タブシート_番号.提供サービス計画書_経過記録 '提供
                        Str = String.Format("{0} [FK_利用者] = '{1}' And [サービス名称] = '提供'", AdoMakeSqlWhere("", False), mFirstCare_共通情報.Selected利用者Key)
                    Case en.タブシート_番号.健康管理_経過記録
                        Str = String.Format("{0} [FK_利用者] = '{1}' And [サービス名称] = '居住'", AdoMakeSqlWhere("", False), mFirstCare_共通情報.Selected利用者Key)

                End Select

            Case "T_日常業務_FAX連絡票"
                If PropRes.LoginUserId = "admin" Then
                    Str = AdoMakeSqlWhere("", True)
                Else
                    Str = String.Format("{0} [作成者] = '{1}'", AdoMakeSqlWhere("", False), PropRes.LoginUserId)
                End If

            Case Else
                Str = String.Format("{0} [FK_利用者] = '{1}'", AdoMakeSqlWhere("", False), mFirstCare_共通情報.Selected利用者Key)

        End Select

        Dim DeleteList As New Generic.List(Of String)()

        Sql = String.Format("Select * From [{0}]", defaultTblName) + Str

        Dim cr As New cSqlString
        Dim i As Integer
        ' Each queued key is added wrapped in single quotes and separated by commas, and the
        ' result is used as the selection condition on 更新キー.
        For Each sqlKey As String In 削除行リスト
            cr.Add(sqlKey, "'", ",", "")
        Next

        Dim DeleteCrSyashinバイナリ As New cSqlString
        ' The delete pass runs only when keys are queued, so no update recordset is opened for an
        ' empty key list.
        If Not cr.IsEmpty Then
            currentAdo.GetRs_Update(defaultTblName, cr.Text("更新キー", False, False))
            i = 1
            While Not currentAdo.EOF
                ' For the support-progress table, each row's photo binary key is read before the
                ' row is deleted, because it can no longer be read afterwards.
                If defaultTblName = "T_サービス計画_介護支援経過" Then
                    System.Diagnostics.Debug.Print(String.Format("経過記録セーブ行：【削除】:{0}:{1}", currentAdo.GetString("姓名"), fc.d日付関係.和暦YMD(currentAdo.GetDate("年月日"), False)))
                    DeleteCrSyashinバイナリ.Add(currentAdo.GetString("写真バイナリキー"), True, "'", ",", "")
                End If
                ' Delete followed by Update commits each removal before the cursor advances.
                currentAdo.Delete()
                currentAdo.Update()
                currentAdo.MoveNext()
                i = i + 1
            End While
        End If

        ' Binary records are removed only after all row deletions are finished, with the merge
        ' flag set to True for every key.
        If 0 < DeleteCrSyashinバイナリ.List.Length Then
            Dim bCrマージ As Boolean = True
            For Each バイナリキー As String In DeleteCrSyashinバイナリ.List
                cデータ_バイナリ管理._SharedDeleteバイナリ(currentAdo, バイナリキー, bCrマージ)

            Next
        End If

        削除行リスト = New Generic.List(Of String)()

        Dim sCrバイナリ削除 As New Generic.List(Of String)
        For Each CurrentDataS In 詳細行リスト

            Dim logText As String = GetLogText(CurrentDataS)

            ' Rows that were never flagged are left as they are in the table.
            If CurrentDataS.IsUpdate = False Then
                System.Diagnostics.Debug.Print("【保持】" & logText)
                Continue For
            End If

            ' Single quotes in the key are doubled so that it stays inside the literal, for
            ' example ab'c becomes 'ab''c'. EOF means no stored row has this key, so a new record
            ' is appended; otherwise the existing one is overwritten.
            currentAdo.GetRs_Update(defaultTblName, String.Format("[更新キー] = '{0}'", Replace(CurrentDataS.更新キー, "'", "''")))
            If currentAdo.EOF Then
                currentAdo.Append()
                System.Diagnostics.Debug.Print("【登録】" & logText)
            Else
                System.Diagnostics.Debug.Print("【更新】" & logText)
            End If

            ' Empty photo data with a key still set means the photo was removed. The key is queued
            ' here, and its binary is deleted only after every row has been saved.
            If "" = CurrentDataS.写真バイナリデータ Then
                If Not "" = CurrentDataS.写真バイナリキー Then
                    sCrバイナリ削除.Add(CurrentDataS.写真バイナリキー)
                End If
            End If

            ' The subclass writes its columns first; the update key is then set explicitly, so an
            ' appended row carries it even if InvokeSaveInf does not set it.
            Me.InvokeSaveInf(currentAdo, CurrentDataS)
            System.Diagnostics.Debug.Print("【保存前】" + GetLogText(CurrentDataS))
            currentAdo.SetString("更新キー", CurrentDataS.更新キー)
            currentAdo.Update()
            System.Diagnostics.Debug.Print("【保存後】" + GetLogText(CurrentDataS))
        Next

        For Each sKey As String In sCrバイナリ削除
            cデータ_バイナリ管理._SharedDeleteバイナリ(currentAdo, sKey, True)
        Next

        ' Refreshes the cached management data for the currently selected user after all writes
        ' are done.
        mCashManager.Update管理情報_利用者基本(currentAdo, mFirstCare_共通情報.Selected利用者Key, False)

        mLock.UnLockDB(currentAdo, "", Date.MinValue)  ''テーブルロック
    End Sub
    ''' <summary>
    ''' Builds the debug line from the update key, IsUpdate flag, user name, Japanese-era date and
    ''' content, in that order.
    ''' </summary>
    Private Function GetLogText(ByVal DataS As c記録系_基本) As String
        Dim Str As String = "経過記録【{0}】:{1}:{2}：{3}：{4}"
        Return String.Format(Str, DataS.更新キー, DataS.IsUpdate, mCashManager.Get利用者情報(DataS.FK_利用者).simei, fc.d日付関係.和暦YMD(DataS.年月日, False), DataS.内容)

    End Function

    ''' <summary>
    ''' The base version writes nothing, so without an override an appended row receives only its
    ''' update key.
    ''' </summary>
    Public Overridable Sub InvokeSaveInf(ByRef adoobj As cAdo, ByVal DataS As c記録系_基本)

    End Sub


End Class
