' Base class for plan-document screens. It keeps a list of records (mViewList) in a combo box,
' loads the picked record into the form, and handles new, copy, save, delete and print for the
' selected user (利用者). Program start clears the data and enables controls only when a user is
' selected. It then rebuilds the combo from mViewList and restores mSelIndex; picking an entry
' loads the record whose 更新キー matches through mFindKey. Subclasses supply the form, data object,
' combo, user panel, per-record combo entry and print class, and must call AddHandler_Sub to wire
' the visibility and selection events.
Partial Public MustInherit Class Abstract画面_基本_計画書関連
    Inherits c画面_基本
    Public MustOverride ReadOnly Property 画面_クライアントForm() As Form
    Public MustOverride ReadOnly Property PropData() As cデータ_基本
    Public MustOverride ReadOnly Property 画面_利用者パネル() As My利用者パネル
    Public MustOverride ReadOnly Property 画面_DataSelectList() As ComboBox

    ''' <summary>
    ''' Records behind the combo. Entries whose InvokeMakeListData gives an empty 内部キー are left out
    ''' of the combo, so a combo position can differ from the array position.
    ''' </summary>
    Public mViewList() As cデータ_基本
    Public m無視するコントロール() As Control
    ''' <summary>
    ''' Format filled with the selected entry's 内部キー and passed to LoadData as the search condition;
    ''' key A1 gives [更新キー] = 'A1'.
    ''' </summary>
    Public mFindKey As String = "[更新キー] = '{0}'"
    ''' <summary>
    ''' Combo position restored after the list is rebuilt. It is reset to 0 on a user change, a
    ''' delete and a new record.
    ''' </summary>
    Public mSelIndex As Integer = 0
    ''' <summary>
    ''' True while a copied record is being edited as a new one; InvokeSaveData clears it after
    ''' every save.
    ''' </summary>
    Public Is複写 As Boolean = False

    Public Sub New()
        m利用者リスト.s_利用者リスト作成日順再表示_サービス計画()
    End Sub

    Public Overrides Sub クライアントForm_Myプログラム開始()
        InvokeClearData()
        ' Controls are enabled only when a user key is set.
        InvokeEnabledControls(PropData.ItemList, (("" <> mFirstCare_共通情報.Selected利用者Key)))
        InvokeMakeList()
        SetForm新規ボタン(("" <> mFirstCare_共通情報.Selected利用者Key))
        With 画面_DataSelectList
            .Enabled = (.Items.Count > 0)
            If .Items.Count > 0 Then
                ' List2MySelectList has already picked a selection; this reapplies mSelIndex only
                ' when it is below the last position.
                If mSelIndex < .Items.Count - 1 Then .SelectedIndex = mSelIndex
            Else
                初期状態_コントロール全有効化(False, m無視するコントロール)
            End If
        End With
        ' Clears the pending-change flag so the freshly shown screen does not trigger the save
        ' step in Click_新規ボタン.
        IsUpdate = False
        bcShow利用者パネル(mFirstCare_共通情報.Selected利用者Key)
        Notifyカテゴリ別共通リスト_Refresh()
    End Sub
    ''' <summary>
    ''' True only for the duration of カテゴリ別共通リスト_Clicking, so a save finishing inside that call
    ''' skips the user list renewal in bc保存成功.
    ''' </summary>
    Private mIs画面切替え直前 As Boolean = False
    ''' <summary>
    ''' Last combo item accepted by クライアントForm_DataListSelected; it is restored when a change is
    ''' cancelled.
    ''' </summary>
    Private mOldObj As cComboData
    ''' <summary>
    ''' Set while the handler restores the old item itself, so the SelectedIndexChanged event this
    ''' raises is ignored.
    ''' </summary>
    Private mIsIgnoreEvent As Boolean
    Public Overrides Sub カテゴリ別共通リスト_Clicking(ByRef isCancel As Boolean)
        mIs画面切替え直前 = True
        MyBase.カテゴリ別共通リスト_Clicking(isCancel)
        mIs画面切替え直前 = False
    End Sub

    Public Overrides ReadOnly Property Is新規作成時の複写あり() As Boolean
        Get
            ' Copying on new is offered only while a record is selected.
            Return 画面_DataSelectList.SelectedIndex >= 0
        End Get
    End Property
    Public Overrides Sub 新規作成のデータ複写後の処理()
        画面_DataSelectList.SelectedIndex = -1
    End Sub

    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return PropData
    End Function
    Public Overrides Function Getフォーム_クライアント() As Form
        Return Me.画面_クライアントForm
    End Function
    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        With PropData()
        End With
        Return True
    End Function
    Private Sub クライアントForm_最小化(ByVal sender As Object, ByVal e As System.EventArgs)
        If 画面_クライアントForm Is Nothing Then Return
        If 画面_クライアントForm.Visible Then
            カテゴリ別共通リスト_通常表示()
        Else
            カテゴリ別共通リスト_非表示()
        End If
    End Sub
    Public Overridable Sub AddHandler_Sub()
        ' Showing or hiding the form shows or hides the common list with it.
        AddHandler 画面_クライアントForm.VisibleChanged, AddressOf クライアントForm_最小化
        AddHandler 画面_DataSelectList.SelectedIndexChanged, AddressOf クライアントForm_DataListSelected
    End Sub
    Public Overrides Sub bcShow利用者パネル(ByVal PK_Key As String)
        If 画面_利用者パネル Is Nothing Then Exit Sub
        Dim cash As cCashRiyosya = mCashManager.Get利用者情報(PK_Key)
        With 画面_クライアントForm
            m利用者パネル情報.Set利用者パネル情報(画面_利用者パネル, cash, Date.MinValue)
        End With
    End Sub
    Public Overrides Sub bc保存成功()
        With PropData
            If mIs画面切替え直前 = False Then
                m利用者リスト.RenewCashAndRiyosyaList(False)
            End If
            ' With no selection (a new or copied record has just been saved), the whole screen
            ' restarts so the saved record appears in the list.
            If 画面_DataSelectList.SelectedIndex = -1 Then
                クライアントForm_Myプログラム開始()
            End If
        End With
    End Sub

    Public Overrides Sub InvokeEnabledControls(ByRef itemList As System.Collections.Generic.List(Of cItemData), ByVal isEnabled As Boolean)
        MyBase.InvokeEnabledControls(itemList, isEnabled)
    End Sub
    Public Overrides Sub bcInitCombo(ByVal combo As ComboBox)
        MyBase.bcInitCombo(combo)
    End Sub
    Public Overrides Sub InvokeMakeList(Optional ByVal findStr As String = "", Optional ByVal key1 As String = "", Optional ByVal key2 As String = "", Optional ByVal key3 As String = "", Optional ByVal key4 As String = "", Optional ByVal orderStr As String = "")
        List2MySelectList()
    End Sub
    Public Overridable Sub List2MySelectList()
        Dim cbo As ComboBox = 画面_DataSelectList
        cbo.Text = ""
        cbo.Items.Clear()
        Dim MyData As cデータ_基本
        For Each MyData In mViewList
            ' InvokeMakeListData is called twice per record. The base version returns an empty
            ' key, so with no override every record is skipped and the combo stays empty.
            If InvokeMakeListData(MyData).内部キー = "" Then Continue For
            cbo.Items.Add(InvokeMakeListData(MyData))
        Next
        If cbo.Items.Count > 0 Then
            ' If mSelIndex is past the end of the combo list, the first entry is selected instead.
            If (mSelIndex <= (cbo.Items.Count - 1)) Then
                cbo.SelectedIndex = mSelIndex
            Else
                If mViewList.Length <> 0 Then
                    cbo.SelectedIndex = 0
                End If
            End If
        End If
    End Sub
    Public Overridable Function InvokeMakeListData(ByVal d As cデータ_基本) As cComboData
        Return (New cComboData("", ""))
    End Function

    Protected MustOverride Sub Create印刷処理クラスインスタンス()
    Protected MustOverride ReadOnly Property 印刷処理クラス() As I印刷_計画書系_基本
    Protected Overridable Sub 印刷処理クラス_ダイアログLoad(ByVal sender As Object, ByVal e As System.EventArgs)
        MsgBox("Load処理未実装")
    End Sub
    Public Overrides Sub Click_印刷ボタン(ByVal sender As System.Object, ByVal e As System.EventArgs)
        InvokeScreen2Data()
        InvokePrintData()
    End Sub
    Public Overrides Function InvokePrintData() As Boolean
        Try
            ' A new print instance is created on every call and the dialog-load handler is
            ' attached before DoPrint. Any exception is shown with its stack trace and gives
            ' False.
            Create印刷処理クラスインスタンス()
            AddHandler 印刷処理クラス.Loaded印刷ダイアログ, AddressOf 印刷処理クラス_ダイアログLoad
            印刷処理クラス.DoPrint()
            Return True
        Catch ex As Exception
            MsgBox(ex.Message & vbCrLf & ex.StackTrace)
            Return False
        End Try
    End Function

    Public Overridable Sub クライアントForm_DataListSelected(ByVal sender As System.Object, ByVal e As System.EventArgs)
        With 画面_クライアントForm()
            ' Drops the event raised by the restore below.
            If mIsIgnoreEvent = True Then
                Exit Sub
            End If
            ' The base Clicking may set this flag to cancel the change; mIs画面切替え直前 is true while
            ' it runs.
            Dim Is変更キャンセル As Boolean = False
            カテゴリ別共通リスト_Clicking(Is変更キャンセル)
            If Is変更キャンセル = True Then
                ' With no remembered item the list goes back to no selection.
                mIsIgnoreEvent = True
                画面_DataSelectList.SelectedItem = mOldObj
                mIsIgnoreEvent = False
                Exit Sub
            Else
                InvokeDataSelectListChanged_Load前()
            End If
            ' Stored before loading so that a later cancel can put this item back.
            mOldObj = 画面_DataSelectList.SelectedItem
            Dim sel As cComboData = 画面_DataSelectList().SelectedItem
            If sel IsNot Nothing Then
                ' Example: picking the third entry, with key B7, stores 2 and loads with [更新キー] =
                ' 'B7', then shows the record and enables the controls.
                mSelIndex = 画面_DataSelectList.SelectedIndex
                InvokeLoadData(String.Format(mFindKey, sel.内部キー))
                InvokeData2Screen()
                初期状態_コントロール全有効化(True, m無視するコントロール)
            End If
        End With
    End Sub
    Public Overridable Sub InvokeDataSelectListChanged_Load前()
    End Sub
    Public Overridable Sub InvokeLoadData(Optional ByVal findStr As String = "")
        PropData.LoadData("", findStr, "")
    End Sub
    Public Overrides Sub InvokeData2Screen()
        MyBase.InvokeData2Screen()
    End Sub
    Public Overrides Function InvokeScreen2Data() As Boolean
        If MyBase.InvokeScreen2Data() = False Then
            Return False
        End If
        Return True
    End Function
    Public Overrides Function InvokeSaveData(ByVal isNew As Boolean) As Boolean
        Dim result As Boolean = MyBase.InvokeSaveData(isNew)
        ' The user cache and list are reloaded after the save unless a subclass hook returns
        ' False.
        If InovkeSave利用者リスト更新前(isNew) Then
            利用者リスト更新()
        End If

        Is複写 = False
        Return result
    End Function
    Overridable Function InovkeSave利用者リスト更新前(ByVal isNew As Boolean) As Boolean
        Return True
    End Function
    Public Overrides Function InvokeDeleteData() As Boolean
        ' Combo positions are mapped to mViewList positions, taking skipped entries into account.
        Dim r As Boolean = mViewList(ViewListIndexOfComboIndex(画面_DataSelectList.SelectedIndex)).DeleteData("", "")
        ' The user list is refreshed only when the delete succeeds.
        If r Then
            利用者リスト更新()
        End If
        Return r
    End Function
    ''' <summary>
    ''' Counts only the records that appear in the combo. Example: with keys "", A, B, combo index 1
    ''' gives n=0 at i=1 and n=1 at i=2, so 2 is returned. An index that no entry reaches, such as
    ''' -1, gives -1.
    ''' </summary>
    Private Function ViewListIndexOfComboIndex(ByVal comboIndex As Integer) As Integer
        Dim n As Integer = -1
        For i As Integer = 0 To mViewList.Length - 1
            If InvokeMakeListData(mViewList(i)).内部キー = "" Then Continue For
            n += 1
            If n = comboIndex Then Return i
        Next
        Return -1
    End Function
    Public Overridable Sub 利用者リスト更新()
        mCashManager.ReloadCashData(False)
        m利用者リスト.RefreshRiyosyaList()
    End Sub
    Public Overridable Function 新規ボタンClick時_判定() As Boolean
        ' True means abort: there is no user to create a record for.
        If "" = mFirstCare_共通情報.Selected利用者Key Then
            MsgBox("利用者が選択されていません。")
            Return True
        End If
        Return False
    End Function
    ''' <summary>
    ''' Values chosen in the new-record dialog, kept for Invoke新規作成時DataSet.
    ''' </summary>
    Public NewDate As Date = Now
    Public NewK1Data As cデータ_計画書_計画書1 = New cデータ_計画書_計画書1
    Public NewService As String = ""
    Dim Newひな型Data As cデータ_日常業務_日誌_基本 = New cデータ_日常業務_日誌_基本
    Protected NewEdition福祉用具 As Boolean = False
    Public Overrides Sub Click_新規ボタン(ByVal sender As System.Object, ByVal e As System.EventArgs)
        '基本行
        '利用者選択チェック
        If Me.新規ボタンClick時_判定() Then
            Exit Sub
        End If

        Is複写 = False
        ' Preset to success so that, with no pending edits, the flow goes on without saving.
        mClick保存ボタン_ステータス = en.保存ボタン_ステータス.成功
        '保存ボタンをClickして保存を実行する
        If IsUpdate Then
            Click_保存ボタン(Nothing, Nothing)
        End If
        ' Continues only when the save succeeded or the user chose to continue; any other status
        ' stops here.
        If mClick保存ボタン_ステータス = en.保存ボタン_ステータス.ユーザが処理続行 OrElse _
            mClick保存ボタン_ステータス = en.保存ボタン_ステータス.成功 _
            Then

        Else
            Exit Sub
        End If
        Dim result As d島村_新規作成_基本Dlg
        Dim 新規作成 As Boolean = True
        ' The dialog receives the number of existing list entries.
        result = New d島村_新規作成_基本Dlg(画面_DataSelectList.Items.Count)

        If result.ShowDialog() = DialogResult.OK Then
            NewDate = result.新規作成日
            NewK1Data = result.新規_計画書1データ
            NewService = result.新規サービス種類
            Newひな型Data = result.新規ひな型
            ' Stored as the inverse of the checkbox.
            NewEdition福祉用具 = Not result.chk福祉用具様式.Checked
            ' RadioButton2 selects copying the current record instead of starting blank.
            If result.RadioButton2.Checked Then
                新規作成 = False
            End If
        Else
            mClick保存ボタン_ステータス = en.保存ボタン_ステータス.ユーザがキャンセル
            Exit Sub
        End If

        ' Blank record: cleared, filled from the dialog values, shown, and new, save and delete
        ' are disabled.
        If 新規作成 = True Then
            InvokeClearData()

            Invoke新規作成時DataSet(NewDate, NewK1Data, NewService, Newひな型Data)
            InvokeData2Screen()

            初期状態_コントロール全有効化(True, m無視するコントロール)

            SetForm新規ボタン(False)
            SetForm保存ボタン(False)
            SetForm削除ボタン(False)
        Else
            Is複写 = True
            ' The copy keeps the loaded data but has an empty 更新キー for the save that follows.
            Getデータ_基本().更新キー = ""

            新規作成のデータ複写後の処理()

            SetForm新規ボタン(False)
            SetForm削除ボタン(False)

        End If
        SetForm印刷ボタン(False)
        画面_DataSelectList().Enabled = False
        画面_DataSelectList().SelectedIndex = -1
        ' A copy counts as having pending changes. A blank record instead goes through the
        ' 新規作成時の処理 hook.
        If Is複写 = True Then
            IsUpdate = True
        Else
            新規作成時の処理()
        End If
        ' The rebuilt list starts at its first entry after this record is saved.
        mSelIndex = 0
        Invoke新規ボタンクリック後の処理()
    End Sub
    Public Overridable Sub Invoke新規作成時DataSet(ByVal NewDate As Date, ByVal NewK1Data As cデータ_計画書_計画書1, ByVal NewService As String, ByVal Newひな型 As cデータ_日常業務_日誌_基本)
    End Sub
    Public Overridable Sub Invoke新規ボタンクリック後の処理()
    End Sub
    Public Overridable Sub 新規作成時の処理()
    End Sub

    Public Overrides Sub Click_削除ボタン(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim result As Boolean = False
        データ保存確認(result, "削除", False)
        ' When no pending edits remain after the delete prompt, the screen restarts at the first
        ' entry.
        If Not IsUpdate Then
            mSelIndex = 0
            クライアントForm_Myプログラム開始()
        End If
    End Sub

    Public Overrides Sub bcカテゴリ別共通リスト_Refresh()
        MyBase.bcカテゴリ別共通リスト_Refresh()
        Notifyカテゴリ別共通リスト_Refresh()
    End Sub
    Private Old_Selected利用者Key As String
    Public Overrides Sub カテゴリ別共通リスト_Click(ByVal PK_Riyosya As String)
        If "" = PK_Riyosya Then Return
        ' Reloading happens only when a different nonempty user is clicked; repeat clicks on the
        ' same user do nothing.
        If Not (Old_Selected利用者Key = PK_Riyosya) Then
            Old_Selected利用者Key = PK_Riyosya
            mSelIndex = 0
            カテゴリ別共通リスト_Click後_利用者Change()
            クライアントForm_Myプログラム開始()
        End If
    End Sub
    Public Overridable Sub カテゴリ別共通リスト_Click後_利用者Change()

    End Sub

    Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
        Return en.XXリスト表示.利用者情報リスト
    End Function
    ''' <summary>
    ''' Reads every row of the table that matches the condition, in the given sort order, into a new
    ''' instance from Createデータ_基本インスタンス. The array grows by one per row, so no rows gives a
    ''' zero-length array.
    ''' </summary>
    Public Function MakeListOfNew(ByVal argTableName As String, ByVal argSQL検索条件 As String, ByVal argSQLソート As String) As cデータ_基本()
        Dim rtn() As cデータ_基本 = New cデータ_基本() {}
        Dim Loopint As Integer = 0
        For Each sa As cAdo In New SelectAll(argTableName, argSQL検索条件, argSQLソート, Nothing)
            Dim d As cデータ_基本 = Createデータ_基本インスタンス()
            ReDim Preserve rtn(Loopint)
            ' The instance's public fields are passed so the row can be loaded into them.
            sa.Load_1レコード(d, d.GetType.GetFields)
            rtn(Loopint) = d
            Loopint += 1
        Next
        Return rtn
    End Function

    ''' <summary>
    ''' Returns the mViewList position of the record whose 更新キー equals 前回作成時データ_更新キー. An empty key,
    ''' or no match, gives the Integer 0.
    ''' </summary>
    Public Function GetSelectedIndexOf作成リストBy前回作成時データ() As Integer
        If "" = 前回作成時データ_更新キー Then
            Return Nothing
        End If
        Dim i As Integer
        For i = 0 To mViewList.Length - 1
            If mViewList(i).更新キー = 前回作成時データ_更新キー Then
                Return i
            End If
        Next
    End Function
    Protected Overridable Property 前回作成時データ_更新キー() As String
    Protected Sub makeViewList居宅サービス計画_4_5_6( _
        ByVal argData As Abstractデータ_サービス計画_居宅サービス計画_4_5_6 _
        , ByRef 関連計画書1データリスト() As cデータ_計画書_計画書1 _
        , ByVal tableName As String _
        , ByVal sql_OrderBy As String)

        ' The list is built by a left join with plan 1; each record then fills in its related
        ' plan-1 data from the list passed by reference.
        mViewList = Abstractデータ_サービス計画_居宅サービス計画_4_5_6.getViewListLeftJoin居宅サービス計画書1(argData _
            , tableName _
        , sql_OrderBy _
        )
        For Each d As Abstractデータ_サービス計画_居宅サービス計画_4_5_6 In mViewList
            d.Get関連計画書1_Is小規模多機能作成(関連計画書1データリスト)
        Next
    End Sub

End Class
