' Manages the staff group registration screen, where each table row pairs one group name with one
' staff code. A group is therefore rebuilt in memory by merging its rows by group name. The form's
' events edit a working member list, m全職員データ_リスト, which InvokeScreen2Data copies into mData before
' saving. Saving rewrites, deletes or inserts rows to match the new member set. The mIs画面切替え直前
' flag is set around the base class Clicking call so that a save made while leaving the entry does
' not trigger a full reload through bc保存成功.
Option Strict Off
Option Explicit On

Imports System.Windows.Forms

Public Class cV4_登録_職員グループ画面
    Inherits c画面_基本

    Private WithEvents クライアントForm As fV4_登録_職員グループ
    Public Const DB_TBL_NAME As String = "T_日常業務_簡易メールグループ"
    Private mFindStr As String = "[グループ名] = '{0}'"
    Private mKey1 As String = ""
    Private mKey2 As String = ""
    Private mKey3 As String = ""
    Private mKey4 As String = ""
    Private mOrderStr As String = "Order By [グループ名]"


    ''' <summary>
    ''' Holds one loaded object per table row, so a group with three members appears three times;
    ''' InvokeMakeList fills it with cデータ_職員グループ instances, which the inner Clone cast depends on.
    ''' </summary>
    Private m職員グループ_リスト As New List(Of cデータ_連絡メール_グループ)
    Private mData As cデータ_職員グループ
    ''' <summary>
    ''' Holds one merged entry per distinct group, indexed in step with the rows of lst職員グループ情報, so
    ''' a list index from the form selects the matching entry here.
    ''' </summary>
    Private mViewList() As cデータ_職員グループ
    ''' <summary>
    ''' Holds the members being edited for the current group; the add, delete and delete-all
    ''' handlers change only this list until InvokeScreen2Data copies its codes into mData.
    ''' </summary>
    Private m全職員データ_リスト As List(Of cデータ_ログイン)

    ''' <summary>
    ''' True only while the base class Clicking runs, so that a save triggered by switching entries
    ''' skips the reload in bc保存成功.
    ''' </summary>
    Private mIs画面切替え直前 As Boolean = False

    ''' <summary>
    ''' Builds the form, hides its controls and wires events before registering the form with Run;
    ''' mData is created from the base control list so it can map fields to controls.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        クライアントForm = New fV4_登録_職員グループ
        m職員リスト.UnSelectSyokuinList()
        初期処理前_コントロール非表示()
        AddHandler_Sub()
        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True


        Dim controlList As List(Of cItemData) = MyBase.CreateControlList()
        mData = New cデータ_職員グループ(controlList, DB_TBL_NAME)
        With クライアントForm
            ' For sites that are not 施設系, "職種／" is removed from the caption, since edit行_職員データ
            ' still prefixes the service list with the occupation.
            If fc.Is施設系 = False Then
                .Label26.Text = Replace(.Label26.Text, "職種／", "")
            End If
        End With
    End Sub

    ''' <summary>
    ''' Resets the screen to its idle state: clears data, leaves no list selection, disables edit
    ''' controls and reloads every group, then enables only the New button path.
    ''' </summary>
    Public Overrides Sub クライアントForm_Myプログラム開始()
        mData.Clear()
        InvokeData2Screen()
        クライアントForm.lst職員グループ情報.ListIndex = -1
        InvokeEnabledControls(mData.ItemList, False)

        ' The arguments are ignored by this override, which always loads all rows ordered by group
        ' name.
        InvokeMakeList("", "", "", "", "", "[グループ名]")

        初期処理前_コントロール全表示(CType(Nothing, List(Of Control)))
        MyBase.初期状態_コントロール全有効化(False)
        MyBase.SetForm新規ボタン(True)
        クライアントForm.lst職員グループ情報.Parent.Parent.Enabled = クライアントForm.lst職員グループ情報.List.Count > 0
        クライアントForm.My登録情報_その他情報PageButton1.Enabled = True

        Notifyカテゴリ別共通リスト_Refresh()
    End Sub

    ''' <summary>
    ''' Returns True whether or not a group is selected.
    ''' </summary>
    Public Overrides ReadOnly Property Is新規作成の許可あり() As Boolean
        Get
            If クライアントForm.lst職員グループ情報.ListIndex < 0 Then
                Return True
            End If
            Return True
        End Get
    End Property
    Public Overrides ReadOnly Property Is新規作成時の複写あり() As Boolean
        Get
            Return True
        End Get
    End Property
    Public Overrides ReadOnly Property Is新規作成時のダイアログで複写を有効にする() As Boolean
        Get
            Return クライアントForm.lst職員グループ情報.ListIndex >= 0
        End Get
    End Property

    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub
    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return mData
    End Function

    Public Overrides Function Getフォーム_クライアント() As Form
        Return クライアントForm
    End Function

    ''' <summary>
    ''' Rejects an empty name, a name already used by another listed group and a group with no
    ''' members. Entries are told apart by 更新キー, so the entry being edited is skipped rather than
    ''' treated as a duplicate of itself.
    ''' </summary>
    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        With mData
            If "" = mData.グループ名 Then
                MsgBox("グループ名を入力してください")
                Return False
            End If
            For Each oldData As cデータ_職員グループ In mViewList
                If mData.更新キー = oldData.更新キー Then
                    Continue For
                End If
                If mData.グループ名 = oldData.グループ名 Then
                    MsgBox("同一のグループ名(" & oldData.グループ名 & ")が、存在するので保存できません")
                    Return False
                End If
            Next
            If 0 = mData.職員コード_リスト.Count Then
                MsgBox("職員は1名以上、選択してください")
                Return False
            End If
        End With
        Return True
    End Function


#Region " クライアントForm上の操作 By ｸﾗｲｱﾝﾄForn "

    Private Sub クライアントForm_最小化(ByVal sender As Object, ByVal e As System.EventArgs)
        If クライアントForm Is Nothing Then Return
        If クライアントForm.Visible Then
            カテゴリ別共通リスト_通常表示()
        Else
            カテゴリ別共通リスト_非表示()
        End If

    End Sub

    Private Sub クライアントForm_lst登録職員Click(ByVal Index As Integer, ByRef obj As cComboData)
        With クライアントForm
            .btn職員_削除.Enabled = True
        End With
    End Sub

    ''' <summary>
    ''' Runs before the selection moves. If the base class saved the current entry, that entry is
    ''' rebuilt locally from mData and the working member list, and its row is redrawn in place
    ''' instead of reloading the whole list.
    ''' </summary>
    Private Sub クライアントForm_lst職員グループ情報Clicking(ByVal sender As MyButton, ByRef isCancel As Boolean, ByRef obj As cComboData)
        With クライアントForm
            mIs画面切替え直前 = True
            MyBase.カテゴリ別共通リスト_Clicking(isCancel)
            mIs画面切替え直前 = False
            If mClick保存ボタン_ステータス = en.保存ボタン_ステータス.成功 Then
                If .lst職員グループ情報.ListIndex >= 0 Then
                    Dim Data As New cデータ_職員グループ
                    Data.Clone(mData)
                    Data.Oldグループ名 = Data.グループ名
                    ' A fresh list is used so the view entry does not share its member list with
                    ' mData.
                    Data.職員コード_リスト = New List(Of String)
                    For Each member As cデータ_ログイン In m全職員データ_リスト
                        Data.職員コード_リスト.Add(member.SyokuinCode)
                    Next
                    mViewList(.lst職員グループ情報.ListIndex) = Data
                    .lst職員グループ情報.List(.lst職員グループ情報.ListIndex) = editLine(Data)
                End If
            End If
            .lst職員グループ情報.Refresh()
        End With
    End Sub
    ''' <summary>
    ''' Loads the clicked group into the editor; Clone shares the entry's member list with mData
    ''' until InvokeScreen2Data replaces it with a new list.
    ''' </summary>
    Private Sub クライアントForm_lst職員グループ情報Click(ByVal Index As Integer, ByRef obj As cComboData)
        If IsData2Screen処理中 Then Return
        With クライアントForm
            mData.Clone(mViewList(Index))
            InvokeData2Screen()
            InvokeEnabledControls(mData.ItemList, True)
            .Button3.Enabled = True
            m職員リスト.UnSelectSyokuinList()
        End With
    End Sub

    Public Overrides Sub 新規作成のデータ複写後の処理()
        With クライアントForm
            .lst職員グループ情報.ListIndex = -1
        End With
    End Sub

    Private Sub AddHandler_Sub()
        AddHandler クライアントForm.VisibleChanged, AddressOf クライアントForm_最小化
        AddHandler クライアントForm.lst職員グループ情報._MyListClicking, AddressOf クライアントForm_lst職員グループ情報Clicking
        AddHandler クライアントForm.lst職員グループ情報._MyListClick, AddressOf クライアントForm_lst職員グループ情報Click
        AddHandler クライアントForm.lst登録職員._MyListClick, AddressOf クライアントForm_lst登録職員Click
        AddHandler クライアントForm.btn職員_削除.Click, AddressOf クライアントForm_btn職員_削除Click
        AddHandler クライアントForm.btn職員_全削除.Click, AddressOf クライアントForm_btn職員_全削除Click
        AddHandler クライアントForm.MySelectYomi1._MySelectYomi, AddressOf クライアントForm_よみClick
    End Sub
    ''' <summary>
    ''' Removes the selected member from the working list after confirmation; the visible row is
    ''' deleted only if a matching code was found.
    ''' </summary>
    Private Sub クライアントForm_btn職員_削除Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Found全職員data As Boolean = False
        With クライアントForm.lst登録職員
            If 0 < .List.Count AndAlso 0 <= .ListIndex Then
                If MsgBox("削除しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
                For Each data As cデータ_ログイン In m全職員データ_リスト
                    If data.SyokuinCode <> .List(.ListIndex).内部キー Then Continue For
                    Found全職員data = True
                    m全職員データ_リスト.Remove(data)
                    Exit For
                Next
                ' If the code is missing from the working list, the cached name is shown and both
                ' lists are left unchanged.
                If Found全職員data = False Then
                    Dim Temp全職員data As cデータ_ログイン
                    Temp全職員data = mCashManager.Get職員情報(.List(.ListIndex).内部キー)
                    MsgBox("全職員データの中に、" & Temp全職員data.氏名 & " さんが見つかりませんでした")
                    Exit Sub
                End If
                .ListDel(.ListIndex)
                IsUpdate = True
            End If
            .Refresh()
        End With
    End Sub
    ''' <summary>
    ''' Empties both the working list and the visible list; the change reaches the database only
    ''' when the group is saved.
    ''' </summary>
    Private Sub クライアントForm_btn職員_全削除Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If 0 < クライアントForm.lst登録職員.List.Count Then
            If MsgBox("職員全員を削除しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
            m全職員データ_リスト.Clear()
            クライアントForm.lst登録職員.ListClear()
            IsUpdate = True
        End If
        クライアントForm.lst登録職員.Refresh()
    End Sub
#End Region

#Region " リストの内容変更 By ｸﾗｲｱﾝﾄForn "
   
#End Region

#Region " カテゴリ別共通リストの操作 "

    Public Overrides Sub InvokeMakeList(Optional ByVal findStr As String = "", _
            Optional ByVal key1 As String = "", Optional ByVal key2 As String = "", _
            Optional ByVal key3 As String = "", Optional ByVal key4 As String = "", _
            Optional ByVal orderStr As String = "")

        m職員グループ_リスト.Clear()
        ' Rows come ordered by group name, but List2MySelectList searches every merged entry, so
        ' it does not need rows of a group to be adjacent.
        For Each adoObj As cAdo In New SelectAll(DB_TBL_NAME, "", "[グループ名]", Nothing)
            Dim data As New cデータ_職員グループ
            data.LoadData_Ado(adoObj)
            m職員グループ_リスト.Add(data)
        Next

        List2MySelectList()
    End Sub

    ''' <summary>
    ''' Builds one display row for a group: the name, the member count, the joined member names and
    ''' the comment, with 更新キー as the row's key.
    ''' </summary>
    Private Function editLine(ByVal data As cデータ_職員グループ) As cComboData
        Dim ReturnData As cComboData
        Dim CODE As String, obj As String, val As String, Val_Factor As Integer
        Dim memo As String, memo_Factor As Integer
        Dim syokusyu As String, syokusyu_Factor As Integer

        CODE = ""
        Val_Factor = 127
        syokusyu_Factor = 178
        memo_Factor = 490

        obj = ""
        val = ""
        syokusyu = ""
        memo = ""

        With data
            CODE = data.グループ名
            If "" = data.グループ名 Then
                data = data
            End If
            ' The count is right-aligned in four characters, so 12 members shows as "  12名".
            val = String.Format("{0,4:##0}名", data.職員コード_リスト.Count)

            Dim Login As cデータ_ログイン
            ' Codes whose cached login has an empty SyokuinCode are skipped; the names of the
            ' remaining codes are joined with "・".
            For Each userCode As String In data.職員コード_リスト
                Login = mCashManager.Get職員情報(userCode)
                If "" <> Login.SyokuinCode Then
                    If "" <> syokusyu Then
                        syokusyu &= "・"
                    End If
                    syokusyu &= Login.氏名
                End If
            Next

            ' Long name lists are cut to 50 by the shared helper so the column stays bounded.
            syokusyu = fc.s文字関係.Mid_半角文字数指定(syokusyu, 50, True)
            memo = data.コメント
            obj = .更新キー
        End With

        ReturnData = New cComboData(CODE, val, Val_Factor, syokusyu, syokusyu_Factor, memo, memo_Factor, obj)

        Return ReturnData
    End Function

    ''' <summary>
    ''' Merges per-row records into one entry per group name. With rows A/001, A/002 and B/003, A
    ''' gets codes 001 and 002 and B gets code 003, giving two entries.
    ''' </summary>
    Private Sub List2MySelectList()
        mViewList = New cデータ_職員グループ(300) {}
        Dim obj As String

        ' OutAckN is the index of the last filled slot; -1 means nothing has been merged yet.
        Dim OutAckN As Integer = -1
        For Each orgData As cデータ_連絡メール_グループ In m職員グループ_リスト
            Dim i As Integer = 0
            If 0 <= OutAckN Then
                With orgData
                    For i = 0 To OutAckN
                        If orgData.グループ名 = mViewList(i).グループ名 Then
                            mViewList(i).職員コード_リスト.Add(orgData.職員コード)
                            Exit For
                        End If
                    Next
                End With
            End If
            ' A match exits the search with i at or below OutAckN; without a match the loop ends
            ' at OutAckN+1, so a new entry is appended.
            If i <= OutAckN Then
                Continue For
            End If
            Dim data As New cデータ_職員グループ
            data.Clone(orgData)
            data.職員コード_リスト = New List(Of String)
            data.職員コード_リスト.Add(orgData.職員コード)
            OutAckN += 1
            mViewList(OutAckN) = data
        Next

        ' Trims the 301-slot working array to the filled slots; with no rows it becomes an empty
        ' array.
        ReDim Preserve mViewList(OutAckN)

        obj = ""
        With クライアントForm.lst職員グループ情報
            .ListClear()
            For i As Integer = 0 To mViewList.Length - 1
                .ListAdd(editLine(mViewList(i)))
            Next
            .Refresh()
        End With

        With クライアントForm
            .lbl登録グループ件数.Text = Format(mViewList.Length, "") & "件"

        End With
    End Sub
    ''' <summary>
    ''' Skips the reload when the save came from switching entries, because the Clicking handler
    ''' then updates the edited row itself.
    ''' </summary>
    Public Overrides Sub bc保存成功()
        With mData
            If mIs画面切替え直前 Then Return
            クライアントForm_Myプログラム開始()
        End With
    End Sub

    ''' <summary>
    ''' Used before a save to refuse a group name that already has any row; single quotes are
    ''' doubled for the SQL literal.
    ''' </summary>
    Public Overrides Function bc保存時に二重登録の可否確認() As Boolean
        Dim Data As cデータ_職員グループ = mData
        Dim adoObj As cAdo = fc.AdoObj_Seq

        For Each adoObj In New SelectAll(DB_TBL_NAME, String.Format("[グループ名] = '{0}'", Replace(Data.グループ名, "'", "''")), "", Nothing)
            MsgBox("グループ名 (" & Data.グループ名 & ") は、すでに存在します")
            Return False
        Next

        Return True
    End Function

    ''' <summary>
    ''' After the base class reads the controls, the name is converted to full width and the member
    ''' codes are rebuilt from the working list.
    ''' </summary>
    Public Overrides Function InvokeScreen2Data() As Boolean
        If False = MyBase.InvokeScreen2Data Then Return False

        With Me.mData
            ' Converting to full width means names that differ only in character width are stored
            ' and compared alike.
            .グループ名 = StrConv(.グループ名, VbStrConv.Wide)
            .職員コード_リスト = New List(Of String)
            For Each data As cデータ_ログイン In m全職員データ_リスト
                .職員コード_リスト.Add(data.SyokuinCode)
            Next
        End With

        Return True
    End Function


    Public Overrides Function InvokeSaveData(ByVal isNew As Boolean) As Boolean
        Return fc.AdoObj_Upd.LockありのDB更新(New cAdo.updateProc(AddressOf dbUpdateProc))
    End Function

    ''' <summary>
    ''' Reconciles stored rows with the new member set, matching rows by the name the group was
    ''' loaded under so that a rename still finds them.
    ''' </summary>
    Private Function dbUpdateProc(ByVal adoObj As cAdo) As Boolean
        With mData
            Dim olndata As cデータ_連絡メール_グループ
            For Each rsObj As cAdo In New SelectUpdate(DB_TBL_NAME, String.Format("[グループ名] = '{0}'", Replace(mData.Oldグループ名, "'", "''")), adoObj)
                olndata = New cデータ_連絡メール_グループ
                olndata.LoadData_Ado(rsObj)
                Dim 再利用可能 As Boolean = False
                Dim 職員コード As String
                For Each 職員コード In mData.職員コード_リスト
                    If olndata.職員コード = 職員コード Then
                        再利用可能 = True
                        Exit For
                    End If
                Next
                ' A row whose member stays is rewritten with the current group fields but keeps
                ' its own key, code and name; a row whose member left is deleted.
                If 再利用可能 Then
                    mData.更新キー = olndata.更新キー
                    mData.職員コード = olndata.職員コード
                    mData.職員名 = olndata.職員名
                    mData.SaveData_Ado(rsObj, False)
                    rsObj.Update()
                Else
                    olndata.DeleteData_Ado(rsObj)
                End If
                ' Removing each handled code leaves only new members in the list. With old members
                ' 001 and 002 and new members 002 and 003, row 001 is deleted, row 002 is
                ' rewritten, and only 003 remains to insert.
                mData.職員コード_リスト.Remove(olndata.職員コード)
            Next

            ' Each remaining code is saved through this recordset with a new GUID key and its
            ' cached name. The second argument is True here, while the rewrite above passes False.
            adoObj.GetRs_Update(DB_TBL_NAME, "[更新キー] Is Null")
            Dim login As cデータ_ログイン
            Dim userCode As String
            For Each userCode In mData.職員コード_リスト
                mData.職員コード = userCode
                login = mCashManager.Get職員情報(userCode)
                mData.職員名 = login.氏名
                mData.更新キー = Guid.NewGuid.ToString
                mData.SaveData_Ado(adoObj, True)
            Next
        End With
        Return True
    End Function

    ''' <summary>
    ''' Deletes every row under the loaded group name, then resets the screen whatever the result.
    ''' </summary>
    Public Overrides Function InvokeDeleteData() As Boolean
        Dim ret As Boolean = True
        If ret Then
            ret = fc.AdoObj_Upd.LockありのDB更新(New cAdo.updateProc(AddressOf dbDeleteProc))
            クライアントForm_Myプログラム開始()
        End If
        Return ret
    End Function

    ''' <summary>
    ''' Matches rows by Oldグループ名 so that a name edited but not yet saved does not change which rows
    ''' are removed.
    ''' </summary>
    Private Function dbDeleteProc(ByVal adoObj As cAdo) As Boolean
        With mData
            For Each rsObj As cAdo In New SelectUpdate(DB_TBL_NAME, String.Format("[グループ名] = '{0}'", Replace(mData.Oldグループ名, "'", "''")), adoObj)
                rsObj.Delete()
                rsObj.Update()
            Next
        End With
        Return True
    End Function
    Public Overrides Function InvokeClearData() As Boolean
        mData.Clear()
    End Function


    ''' <summary>
    ''' Prepares an empty, editable group with no list selection and puts focus on the name box.
    ''' </summary>
    Public Overrides Sub Click_新規ボタン(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MyBase.Click_新規ボタン(sender, e)
        mData.Clear()
        InvokeEnabledControls(mData.ItemList, True)
        With クライアントForm
            .lst職員グループ情報.ListIndex = -1
            .lst職員グループ情報.Refresh()
            .Button3.Enabled = False
            m職員リスト.UnSelectSyokuinList()
            .txt商品名.Focus()
        End With
    End Sub


    ''' <summary>
    ''' After the base class fills the controls, the working member list is rebuilt from mData's
    ''' codes through the cache, replacing any earlier edits.
    ''' </summary>
    Public Overrides Sub InvokeData2Screen()
        MyBase.InvokeData2Screen()
        With クライアントForm
            m全職員データ_リスト = New List(Of cデータ_ログイン)
            For Each userCode As String In mData.職員コード_リスト
                Dim Login As cデータ_ログイン
                Login = mCashManager.Get職員情報(userCode)
                m全職員データ_リスト.Add(Login)
            Next
            show職員情報表示()
        End With
    End Sub

#End Region

#Region " カテゴリ別共通リストの操作 "
    Public Overrides Sub bcカテゴリ別共通リスト_Refresh()
        MyBase.bcカテゴリ別共通リスト_Refresh()
        Notifyカテゴリ別共通リスト_Refresh()
    End Sub
    ''' <summary>
    ''' When staying on this screen, a pick from the shared staff list is refused unless a group is
    ''' open for editing, shown by the name box being enabled. When moving to another screen, the
    ''' base class handles it with the save guard flag set.
    ''' </summary>
    Public Overrides Sub カテゴリ別共通リスト_Clicking(ByRef isCancel As Boolean)
        If False = Is他の画面へ移ろうとしているとき Then
            If クライアントForm.txt商品名.Enabled = False Then
                MsgBox("新規ボタンを押すか、職員グループ情報一覧から選択してください")
                isCancel = True
            End If
            Return
        End If
        mIs画面切替え直前 = True
        MyBase.カテゴリ別共通リスト_Clicking(isCancel)
        mIs画面切替え直前 = False
    End Sub
    ''' <summary>
    ''' Adds the staff member picked in the shared list. It is refused if that member has no login
    ''' user set up or is already in the working list.
    ''' </summary>
    Public Overrides Sub カテゴリ別共通リスト_Click(ByVal PK_Riyosya As String)
        Dim Login As cデータ_ログイン

        Login = mCashManager.Get職員情報(PK_Riyosya)
        If Login.Isユーザログイン設定済み = False Then
            MsgBox("維持管理のログインユーザ設定画面で" & vbCr & _
                            "登録されているユーザのみ、指定できます。")
            m職員リスト.UnSelectSyokuinList()
            Exit Sub
        End If

        Dim data As cデータ_ログイン
        For Each data In m全職員データ_リスト
            If data.SyokuinCode = Login.SyokuinCode Then
                MsgBox("すでに、登録済みです")
                Exit Sub
            End If
        Next

        m全職員データ_リスト.Add(Login)
        show職員情報表示()
        IsUpdate = True
    End Sub

    Private Sub クライアントForm_よみClick(ByVal Index As Integer)
        show職員情報表示()
    End Sub
    ''' <summary>
    ''' Redraws the member list from the working list. The よみ filter applies only for index 1 to 10,
    ''' and 0 or any higher value shows everyone; the filter hides rows but never removes members.
    ''' </summary>
    Private Sub show職員情報表示()
        With クライアントForm
            .lst登録職員.ListClear()
            For Each data As cデータ_ログイン In m全職員データ_リスト
                If 0 < .MySelectYomi1._よみIndex AndAlso _
                                .MySelectYomi1._よみIndex <= 10 AndAlso _
                                .MySelectYomi1._よみIndex <> fc.s文字関係.よみIndex(data.SeiFurigana) Then
                    Continue For
                End If
                .lst登録職員.ListAdd(edit行_職員データ(data.SyokuinCode))
            Next
            .lst登録職員.Refresh()
            .lbl登録者数.Text = Format(.lst登録職員.List.Count, "##0") & "名"
            ' Delete stays disabled until a member row is clicked, because a redraw leaves no row
            ' selected.
            .btn職員_削除.Enabled = False
            .btn職員_全削除.Enabled = 0 < .lst登録職員.List.Count
        End With
    End Sub
    ''' <summary>
    ''' Builds a member row with the name and a second column made of the occupation followed by the
    ''' service types this member is assigned to.
    ''' </summary>
    Private Function edit行_職員データ(ByVal iPK_Key As String) _
                     As cComboData
        Dim ReturnData As cComboData
        Dim Login As cデータ_ログイン
        Login = mCashManager.Get職員情報(iPK_Key)
        ReturnData = New cComboData(Login.SyokuinCode, Login.SyokuinCode)

        Dim col As System.Drawing.Color
        Dim Factor As Integer
        col = Drawing.Color.Black
        Factor = 44

        With Login
            ReturnData._MyAddItem(.氏名, True, col, Factor)

            Dim syokusyu As String = .職種(False)
            If "" <> syokusyu Then syokusyu &= "／"
            Dim sg As String = ""
            ' arr and arrg are matched by index, so both must keep the same length and order; for
            ' example, if only 職員区分11 and 職員区分15 are set, the labels become "訪問介護・通所介護".
            Dim arr As String() = New String() { _
                    .職員区分43, _
                    .職員区分11, .職員区分12, .職員区分13, .職員区分14, .職員区分15, .職員区分16, .職員区分17, _
                    .職員区分71, .職員区分72, .職員区分21, .職員区分22, .職員区分51, .職員区分52, .職員区分73}
            Dim arrg As String() = New String() { _
                    "居宅介護支援", "訪問介護", "訪問入浴", "訪問看護", "訪問リハ", "通所介護", "通所リハ", "福祉用具", _
                    "夜間訪問", "認知通所", "短期生活", "短期老健", "福祉施設", "保健施設", "小規模多機能"}

            Dim i As Integer
            Dim temp As String
            For i = 0 To arr.Length - 1
                temp = arr(i)
                ' Empty values and "なし" mean the member has no assignment for that service.
                If "" = temp OrElse "なし" = temp Then Continue For
                If "" <> sg Then sg &= "・"
                sg &= arrg(i)
            Next
            Factor = 158
            ReturnData._MyAddItem(syokusyu & sg, True, col, Factor)
            Debug.Print("PK_Key=" & iPK_Key & " 職種など=" & syokusyu & sg)
        End With
        Return ReturnData
    End Function

    Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
        Return en.XXリスト表示.職員情報リスト
    End Function
#End Region
    ''' <summary>
    ''' Extends the per-row record with the member codes of the whole group and with the name the
    ''' group was loaded under.
    ''' </summary>
    Private Class cデータ_職員グループ
        Inherits cデータ_連絡メール_グループ
        
        Public 職員コード_リスト As List(Of String)

        Sub New()
            職員コード_リスト = New List(Of String)
        End Sub
        Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
            MyBase.New(itemList, tblName)
            職員コード_リスト = New List(Of String)
        End Sub
        Public Sub Clear()
            ClearData()
            更新キー = ""
            有効フラグ = True
            Oldグループ名 = ""
            職員コード_リスト.Clear()
        End Sub
        Public Overrides Function LoadData_Ado(ByVal adoObj As cAdo) As Boolean
            Dim ret As Boolean = MyBase.LoadData_Ado(adoObj)

            ' Records the name as loaded, so later update and delete queries still find the stored
            ' rows after the user edits the name.
            Oldグループ名 = グループ名
            Return ret
        End Function

        ''' <summary>
        ''' Assigns the source's member list object rather than copying it, so both records share
        ''' one list until one of them replaces it.
        ''' </summary>
        Public Overrides Sub Clone(ByVal iOrgデータ As cデータ_連絡メール_グループ)
            MyBase.Clone(iOrgデータ)
            With CType(iOrgデータ, cデータ_職員グループ)
                職員コード_リスト = .職員コード_リスト
                Oldグループ名 = .Oldグループ名
            End With
        End Sub

        Private mOldグループ名 As String
        Public Property Oldグループ名() As String
            Get
                Return mOldグループ名
            End Get
            Set(ByVal value As String)
                mOldグループ名 = value
            End Set
        End Property
    End Class
End Class
