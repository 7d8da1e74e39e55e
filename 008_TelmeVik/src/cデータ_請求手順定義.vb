''' <summary>
''' Holds one billing-procedure definition row of T_請求管理_請求手順_定義, keyed by 作成番号, together with an
''' array of per-user rows stored in T_請求管理_請求手順_利用者別 under the same 作成番号. The constructors pass
''' field names to ModifyList after the base constructor has run. SaveData writes the definition row
''' and then replaces the per-user rows for that 作成番号, DeleteData removes both, and DeleteAllJob
''' empties both tables. Each of these three takes a lock with mLock.LockDB first. It releases the
''' lock with UnLockDB when every step succeeded, and otherwise calls CancelLockDB and writes an
''' exception log.
''' </summary>
Public Class cデータ_請求手順定義
    Inherits cデータ_基本

    Public 医療_請求区分_社保, 医療_請求区分_国保, 医療_請求区分_後期高齢者 As Boolean
    Public 医療_請求_対象者数, 医療_社保_対象者数, 医療_国保_対象者数, 医療_後期高齢者_対象者数 As Integer
    ''' <summary>
    ''' Passes the names of the four medical count fields to ModifyList; the constructor calls it
    ''' last, after its own field names.
    ''' </summary>
    Sub Welnolio_New()
        ModifyList(NameOf(医療_請求_対象者数))
        ModifyList(NameOf(医療_社保_対象者数))
        ModifyList(NameOf(医療_国保_対象者数))
        ModifyList(NameOf(医療_後期高齢者_対象者数))
    End Sub

    Public Overrides Function GetDataClassType() As System.Type
        Return Me.GetType
    End Function

    Public 作成番号, 対象年月 As Integer
    Public 一括または特定 As String
    Public 請求区分_様式１１, 請求区分_様式７, 請求区分_様式２_３ As Boolean
    Public 計画_対象者数, 管理_対象者数, 提供_対象者数 As Integer
    Public 処理完了日時 As DateTime
    Private m選択中の利用者数 As Integer
    Public Property 選択中の利用者数() As Integer
        Get
            Return Me.m選択中の利用者数
        End Get
        Set(ByVal value As Integer)
            Me.m選択中の利用者数 = value
        End Set
    End Property

    ''' <summary>
    ''' Starts as an empty array rather than Nothing, so SaveData can loop over it without a null
    ''' check even if nothing was ever assigned.
    ''' </summary>
    Private m請求JOB_利用者List() As cデータ_請求手順_利用者別 = New cデータ_請求手順_利用者別() {}
    Public Property 請求JOB_利用者List() As cデータ_請求手順_利用者別()
        Get
            Return Me.m請求JOB_利用者List
        End Get
        Set(ByVal value As cデータ_請求手順_利用者別())
            ' Assigning Nothing stores an empty array, so the list is never Nothing and SaveData
            ' then writes no per-user rows.
            If value Is Nothing Then
                Me.m請求JOB_利用者List = New cデータ_請求手順_利用者別() {}
            Else
                Me.m請求JOB_利用者List = value
            End If
        End Set
    End Property

    Public Sub New()
        Me.New(Nothing, "T_請求管理_請求手順_定義")
    End Sub

    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)
        Me.ModifyList(NameOf(作成番号))
        Me.ModifyList(NameOf(対象年月))
        Me.ModifyList(NameOf(処理完了日時))
        Me.ModifyList(NameOf(管理_対象者数))
        Me.ModifyList(NameOf(計画_対象者数))
        Me.ModifyList(NameOf(提供_対象者数))
        Call Welnolio_New()
    End Sub


    ''' <summary>
    ''' Removes every row of both tables, not just the rows of one 作成番号, and returns True only when
    ''' both commands finish without an exception.
    ''' </summary>
    Public Function DeleteAllJob() As Boolean
        Dim RetBool As Boolean = False
        Dim w定義Ado As cAdo = mLock.LockDB(en.LOCK_TYPE.LOCK_RIYOSYA)
        Try
            w定義Ado.ExecCmd(String.Format("Delete From [{0}]", "T_請求管理_請求手順_定義"), False)
            w定義Ado.ExecCmd(String.Format("Delete From [{0}]", "T_請求管理_請求手順_利用者別"), False)
            RetBool = True
        Catch ex As Exception
            PropLog.ErrCatchMsg = "予期せぬエラーが発生しました。 - " & ex.Message & vbCr & ex.StackTrace
        Finally
            ' RetBool becomes True only after the last command, so an exception in either delete
            ' leaves it False, and the lock is cancelled instead of released.
            If RetBool = False Then
                mLock.CancelLockDB(w定義Ado)
                PropLog.ExceptionLog("請求手順.DeleteAll()：")
            Else
                mLock.UnLockDB(w定義Ado, "", Date.MinValue)
            End If
        End Try
        Return RetBool
    End Function


    Public Overrides Function SaveData(ByVal isNew As Boolean, Optional ByVal defaultTblName As String = "", Optional ByVal defaultUniqueKey As String = "") As Boolean
        Dim RetBool As Boolean = False
        ' 作成番号 is an Integer, so the quoted key holds only digits; for example, 作成番号 15 gives
        ' [作成番号] = '15'.
        Dim SqlWhere As String = String.Format("[作成番号] = '{0}'", Me.作成番号)

        Dim w請求定義Ado As cAdo
        w請求定義Ado = mLock.LockDB(en.LOCK_TYPE.LOCK_RIYOSYA)
        Try
            '手順定義
            w請求定義Ado.GetRs_Update("T_請求管理_請求手順_定義", SqlWhere)
            ' The caller's isNew is overwritten here: an empty result (EOF) means no row with this
            ' 作成番号 exists yet, so SaveData_Ado inserts; otherwise it updates the found row.
            isNew = w請求定義Ado.EOF
            Me.SaveData_Ado(w請求定義Ado, isNew)

            '手順_利用者別
            w請求定義Ado.ExecCmd(String.Format("Delete From [{0}] {1} [作成番号] = '{2}'", "T_請求管理_請求手順_利用者別", mAdo.AdoMakeSqlWhere("", False), Me.作成番号), False)
            w請求定義Ado.GetRs_Update("T_請求管理_請求手順_利用者別", String.Format("[作成番号] = '{0}'", Me.作成番号))
            For Each w手順_利用者 As cデータ_請求手順_利用者別 In Me.請求JOB_利用者List
                w請求定義Ado.Append()
                With w手順_利用者
                    w請求定義Ado.SetString("更新キー", .更新キー)
                    ' The parent's 作成番号 is written instead of any value on the item, so every
                    ' appended row links to this definition.
                    w請求定義Ado.SetInt("作成番号", Me.作成番号)
                    w請求定義Ado.SetString("FK_利用者", .FK_利用者)
                    w請求定義Ado.SetString("氏名", .氏名)
                    w請求定義Ado.SetString("氏名_フリガナ", .氏名_フリガナ)
                    w請求定義Ado.SetString("保険者番号", .保険者番号)
                    w請求定義Ado.SetString("被保険者番号", .被保険者番号)
                    w請求定義Ado.SetString("要介護度", .要介護度)
                    w請求定義Ado.SetString("請求区分_様式１１_タイプ", .請求区分_様式１１_タイプ)
                    w請求定義Ado.SetBoolean("請求区分_様式７_区分", .請求区分_様式７_区分)
                    w請求定義Ado.SetBoolean("請求区分_様式２_区分", .請求区分_様式２_区分)

                    w請求定義Ado.SetString("医療_保険種類", .医療_保険種類)
                    w請求定義Ado.SetString("医療_保険者番号", .医療_保険者番号)
                    w請求定義Ado.SetString("医療_保険者名", .医療_保険者名)
                    w請求定義Ado.SetString("医療_記号番号", .医療_記号番号)
                    w請求定義Ado.SetBoolean("医療_請求区分_療養費_区分", .医療_請求区分_療養費_区分)

                    w請求定義Ado.SetInt("医療_月内_保険開始日DD", .医療_月内_保険開始日DD)
                    w請求定義Ado.SetInt("医療_月内_保険終了日DD", .医療_月内_保険終了日DD)


                    w請求定義Ado.SetDate("医療_公費_当月開始日", .医療_公費_当月開始日)
                    w請求定義Ado.SetDate("医療_公費_当月終了日", .医療_公費_当月終了日)
                End With
                ' Update is called once per appended row; an exception partway through leaves
                ' RetBool False, so the lock is cancelled.
                w請求定義Ado.Update()
            Next
            RetBool = True
        Catch ex As Exception
            PropLog.ErrCatchMsg = "予期せぬエラーが発生しました。 - " & ex.Message & vbCr & ex.StackTrace
        Finally
            If RetBool = False Then
                mLock.CancelLockDB(w請求定義Ado)
                PropLog.ExceptionLog("請求手順.SaveData()： key=" & SqlWhere)
            Else
                mLock.UnLockDB(w請求定義Ado, "", Date.MinValue)
            End If
        End Try
        Return RetBool
    End Function

    Public Overrides Function DeleteData(Optional ByVal defaultTblName As String = "", Optional ByVal defaultUniqueKey As String = "") As Boolean
        Dim RetBool As Boolean = False
        Dim SqlWhere As String = String.Format("[作成番号] = '{0}'", Me.作成番号)

        Dim w定義Ado As cAdo
        w定義Ado = mLock.LockDB(en.LOCK_TYPE.LOCK_RIYOSYA)
        Try
            '手順定義
            w定義Ado.GetRs_Update("T_請求管理_請求手順_定義", SqlWhere)
            ' DeleteData_Ado works on the recordset opened with the 作成番号 condition; the per-user
            ' rows are deleted afterwards inside the same locked block.
            Me.DeleteData_Ado(w定義Ado)

            '手順_利用者別
            w定義Ado.ExecCmd(String.Format("Delete From [{0}] {1} [作成番号] = '{2}'", "T_請求管理_請求手順_利用者別", mAdo.AdoMakeSqlWhere("", False), Me.作成番号), False)
            RetBool = True
        Catch ex As Exception
            PropLog.ErrCatchMsg = "予期せぬエラーが発生しました。 - " & ex.Message & vbCr & ex.StackTrace
        Finally
            If RetBool = False Then
                mLock.CancelLockDB(w定義Ado)
                PropLog.ExceptionLog("請求手順.DeleteData()： key=" & SqlWhere)
            Else
                mLock.UnLockDB(w定義Ado, "", Date.MinValue)
            End If
        End Try
        Return RetBool
    End Function

End Class
