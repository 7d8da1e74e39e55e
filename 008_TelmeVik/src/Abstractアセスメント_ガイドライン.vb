' Base screen for one guideline assessment per user: subclasses supply the form, the data object
' and the controls, and this class fills the assessment list and the survey list for the selected
' user, loads the chosen assessment, and saves it. クライアントForm_Myプログラム開始 rebuilds both lists,
' newest 作成番号 first, and reselects the remembered index. The assessment list's selection handler
' loads that record into PropData and mDataKijun, and InvokeData2Screen then selects the matching
' survey entry. A new assessment is either blank or a copy of the selected one; its first save
' inserts the main row, and NewAllTables inserts a row in every page table under the new 登録seq番号,
' copying the source rows when copying. After each successful save or delete, the user's master
' record gets the survey fields of the highest-numbered assessment.
Imports fc.Abstract_PKSeq
Imports TelmeVik.hWindows
Imports TelmeVik.Individual.Detail

Public MustInherit Class Abstractアセスメント_ガイドライン
    Inherits c画面_基本

#Region "MustOverride Property"

    '起動元FORM
    Public MustOverride ReadOnly Property 画面_クライアントForm() As Form
    ''' <summary>
    ''' PropData is the record the base class loads, shows, saves and prints; on a new save it
    ''' receives its keys from mDataKijun.
    ''' </summary>
    Public MustOverride ReadOnly Property PropData() As Abstractデータ_アセスメント_ガイドライン
#End Region

#Region "MustOverride control"

    Public MustOverride ReadOnly Property 画面_利用者パネル() As My利用者パネル
    Public MustOverride ReadOnly Property 画面_ガイドラインボタン() As Myガイドラインボタン

    ''' <summary>
    ''' Items carry 登録seq番号 as inner key and follow mViewList's order, so a list index is also an
    ''' index into mViewList.
    ''' </summary>
    Public MustOverride ReadOnly Property 画面_アセスメントSelectList() As ComboBox
    ''' <summary>
    ''' Items carry 作成番号 as inner key in mNinteiList's order, so a list index also indexes
    ''' mNinteiList.
    ''' </summary>
    Public MustOverride ReadOnly Property 画面_認定調査SelectList() As ComboBox
#End Region

#Region "MustOverride structure"
#End Region

#Region " プロパティー  "
    ''' <summary>
    ''' Filter and keys last passed to InvokeMakeList or InvokeLoadData; only non-empty arguments
    ''' overwrite them. The list queries read only mKey1, as the user key.
    ''' </summary>
    Private mFindStr As String = "[FK_利用者] = '{0}'"
    Private mKey1 As String = ""
    Private mKey2 As String = ""
    Private mKey3 As String = ""
    Private mKey4 As String = ""
    Private mOrderStr As String = "Order By [作成番号] desc"
    ''' <summary>
    ''' Assessment rows of the selected user, loaded by InvokeMakeList; index 0 holds the highest
    ''' 作成番号.
    ''' </summary>
    Private mViewList() As cデータ_ガイドライン00_基準
    ''' <summary>
    ''' Survey rows of the same user, loaded with the same filter and order.
    ''' </summary>
    Private mNinteiList() As cデータ_利用者情報_認定調査票
    ''' <summary>
    ''' Index last chosen in the assessment list; restored when the lists are rebuilt and set back
    ''' to 0 when another user is picked.
    ''' </summary>
    Private mSelIndex As Integer = 0
    ''' <summary>
    ''' 登録seq番号 of the assessment a copy starts from; NewAllTables reads the source page rows by
    ''' this key.
    ''' </summary>
    Private m複写元キー As String = ""
    Private IsShow As Boolean = True
#End Region

#Region " 画面制御  "
#Region " クライアントフォーム"
    Public Overrides Sub クライアントForm_Myプログラム開始()
        '1.Dataクリア
        '2.コントロール初期化
        '3.リストメイン
        '4.リストサブ
        '5.基本　コントロール初期化
        '6.サブリストSelectedIndex 処理開始
        mSelectedNinteiData = New cデータ_利用者情報_認定調査票
        InvokeClearData()

        InvokeEnabledControls(PropData.ItemList, mFirstCare_共通情報.Selected利用者Key <> "")
        ' The user key goes in as key1 with descending order, so the first item is the newest;
        ' filling the list also selects an entry, whose change event loads that assessment.
        InvokeMakeList(mFindStr, mFirstCare_共通情報.Selected利用者Key, , , , "[作成番号] desc")
        SetForm新規ボタン(mFirstCare_共通情報.Selected利用者Key <> "")

        初期状態_コントロール全有効化(False)
        With 画面_アセスメントSelectList
            .Enabled = (.Items.Count > 0)
            If .Items.Count > 0 Then
                '-------------------------------------------------------
                ' コンボボックスによる選択
                初期状態_コントロール全有効化(True)

                '  前回と同じものを選択（先頭に新規追加なので）
                .SelectedIndex = mSelIndex
                画面_ガイドラインボタン.Enabled = True
            Else
                画面_ガイドラインボタン.Enabled = True
            End If

        End With
        bcShow利用者パネル(mFirstCare_共通情報.Selected利用者Key)
        Notifyカテゴリ別共通リスト_Refresh()

    End Sub

    Public Overrides ReadOnly Property Is新規作成時の複写あり() As Boolean
        Get
            Return (画面_アセスメントSelectList.SelectedIndex >= 0)
        End Get

    End Property

    ''' <summary>
    ''' Main-table row being edited: taken from mViewList on selection or copy, cleared for a blank
    ''' new record, and written by InvokeSaveData.
    ''' </summary>
    Dim mDataKijun As New cデータ_ガイドライン00_基準
    ''' <summary>
    ''' Creation date chosen in the new-record dialog, used for both blank and copied records.
    ''' </summary>
    Dim NewDate As DateTime = Now
    ''' <summary>
    ''' True for a blank new record, False when copying; InvokeSaveData passes its negation to
    ''' NewAllTables as the copy flag.
    ''' </summary>
    Public isNeedClear As Boolean = True
    ''' <summary>
    ''' Turns the selected assessment into the new record: it gets the new date and the copy mark,
    ''' its key is kept as the copy source, and the list selection is dropped.
    ''' </summary>
    Public Overrides Sub 新規作成のデータ複写後の処理()

        mDataKijun = mViewList(mSelIndex)

        画面_アセスメントSelectList.SelectedIndex = -1

        mDataKijun.IsRunning複写処理 = True

        mDataKijun.作成年月日 = NewDate
        m複写元キー = mDataKijun.登録seq番号

        ' PropData holds the source key until the first save, where InvokeSaveData copies in
        ' mDataKijun's key after inserting the main row.
        PropData.登録seq番号 = mDataKijun.登録seq番号
    End Sub

    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return PropData

    End Function
    Public Overrides Function Getフォーム_クライアント() As Form
        Return 画面_クライアントForm

    End Function

#Region " データチェック  "

    ''' <summary>
    ''' No checks are made; the With block is empty and every input passes.
    ''' </summary>
    Public Overrides Function IsDataOK(isNew As Boolean) As Boolean
        With PropData

        End With
        Return True
    End Function
#End Region

#End Region

#Region " 右クリックメニュー  "
#End Region

#Region " 画面終了処理 "

#End Region

#End Region

#Region " ユーザー関数  "

#Region " 画面制御  　"
    ''' <summary>
    ''' Shows the common list while the client form is visible and hides it otherwise; with no form
    ''' nothing changes.
    ''' </summary>
    Private Sub クライアントForm_最小化(sender As Object, e As EventArgs)

        If 画面_クライアントForm Is Nothing Then

        ElseIf 画面_クライアントForm.Visible = True Then
            カテゴリ別共通リスト_通常表示()
        Else
            カテゴリ別共通リスト_非表示()
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Call once the subclass's controls exist; a second call would attach each handler twice. The
    ''' survey list's two handlers run in the order added, Event_値変更 first.
    ''' </summary>
    Public Overridable Sub AddHandler_Sub()
        AddHandler 画面_クライアントForm.VisibleChanged, AddressOf クライアントForm_最小化
        AddHandler 画面_アセスメントSelectList.SelectedIndexChanged, AddressOf クライアントForm_計画書作成日リストSelected
        AddHandler 画面_認定調査SelectList.SelectedIndexChanged, AddressOf Event_値変更
        AddHandler 画面_認定調査SelectList.SelectedIndexChanged, AddressOf クライアントForm_認定調査実施日リストSelected
    End Sub

#Region " 利用者パネル  "
    Public Overrides Sub bcShow利用者パネル(PK_Key As String)
        ' 利用者情報取得
        Dim cr As cCashRiyosya = mCashManager.Get利用者情報(PK_Key)

        ' 表示
        With 画面_クライアントForm
            m利用者パネル情報.Set利用者パネル情報(画面_利用者パネル, cr)
        End With

    End Sub
#End Region

    ''' <summary>
    ''' While a category switch is running (mIs画面切替え直前 set), the reload is skipped; otherwise the
    ''' user cache and list are renewed and the screen rebuilt, reselecting mSelIndex.
    ''' </summary>
    Public Overrides Sub bc保存成功()

        With PropData

            If mIs画面切替え直前 = False Then   '11.07.16　カテゴリークリック時にSAVEしたとき
                m利用者リスト.RenewCashAndRiyosyaList()
                クライアントForm_Myプログラム開始()
            End If

        End With

    End Sub

#Region " InvokeControl "
    ''' <summary>
    ''' The survey list gets the same enabled state as the items.
    ''' </summary>
    Public Overrides Sub InvokeEnabledControls(ByRef itemList As List(Of cItemData), isEnabled As Boolean)
        MyBase.InvokeEnabledControls(itemList, isEnabled)

        With 画面_クライアントForm
            画面_認定調査SelectList.Enabled = isEnabled
        End With
    End Sub

    Public Overrides Sub bcInitCombo(combo As ComboBox)
        MyBase.bcInitCombo(combo)

    End Sub

    ''' <summary>
    ''' Empty arguments keep the stored values, so a call with no arguments re-queries the same
    ''' user.
    ''' </summary>
    Public Overrides Sub InvokeMakeList(Optional findStr As String = "", _
                                       Optional key1 As String = "", _
                                       Optional key2 As String = "", _
                                       Optional key3 As String = "", _
                                       Optional key4 As String = "", _
                                       Optional orderStr As String = "")

        If findStr <> "" Then mFindStr = findStr
        If key1 <> "" Then mKey1 = key1
        If key2 <> "" Then mKey2 = key2
        If key3 <> "" Then mKey3 = key3
        If key4 <> "" Then mKey4 = key4
        If orderStr <> "" Then mOrderStr = orderStr

        Dim and条件, where条件, where条件_看護情報 As String : and条件 = "" : where条件 = "" : where条件_看護情報 = ""

        ' Both queries filter on mKey1 with quotes doubled for the SQL literal; the extra format
        ' arguments have no placeholders and are ignored.
        Me.mViewList = cデータ_基本.MakeList(Of cデータ_ガイドライン00_基準)("T_アセスメント_ガイドライン00_メイン", String.Format("[FK_利用者] = '{0}'", Replace(mKey1, "'", "''"), mKey2, mKey3, mKey4), orderStr, where条件)
        Me.mNinteiList = cデータ_基本.MakeList(Of cデータ_利用者情報_認定調査票)("T_利用者情報_認定調査票", String.Format("[FK_利用者] = '{0}'", Replace(mKey1, "'", "''"), mKey2, mKey3, mKey4), orderStr, where条件)

        List2MySelectList()
    End Sub

    ''' <summary>
    ''' Rebuilds both combo boxes from the loaded arrays, keeping each item index equal to its array
    ''' index.
    ''' </summary>
    Private Sub List2MySelectList()

        With Me.画面_認定調査SelectList
            .Text = ""
            .Items.Clear()

            Dim strTitle As String
            For Each nc As cデータ_利用者情報_認定調査票 In mNinteiList
                If Not mAdo.isNullDate(nc.P11_実施日時) Then
                    strTitle = fc.d日付関係.和暦YMD(nc.P11_実施日時)
                Else
                    strTitle = "平成　年　月　日"
                End If
                ' The title is the 作成番号 padded to two digits, a full-width space and the date from
                ' 和暦YMD; 作成番号 5 gives "05", and a survey without a date shows the blank template.
                .Items.Add(New cComboData(Format(nc.作成番号, "0#") & "　" & strTitle, nc.作成番号))
            Next
        End With


        With Me.画面_アセスメントSelectList
            .Text = ""
            .Items.Clear()

            For Each dK As cデータ_ガイドライン00_基準 In mViewList
                .Items.Add(New cComboData(Format(dK.作成番号, "0#") & "　" & fc.d日付関係.和暦YMD(dK.作成年月日), dK.登録seq番号))
            Next
            ' Restores the remembered index clamped to the last item: with mSelIndex 3 and two
            ' items, index 1 is selected.
            If .Items.Count > 0 Then
                '-------------------------------------------------------
                ' コンボボックスによる選択
                '  前回と同じものを選択（先頭に新規追加なので）
                .SelectedIndex = System.Math.Min(mSelIndex, .Items.Count - 1)
            Else
                ' Empty list: nothing is selected or loaded.
                .SelectedIndex = -1
            End If
        End With

    End Sub
#End Region

    ''' <summary>
    ''' Item selected before the current one; put back when the pending-change check cancels.
    ''' </summary>
    Dim mOldObj As cComboData
    ''' <summary>
    ''' Set while the handler resets the selection itself, so that change does not run the check
    ''' again.
    ''' </summary>
    Dim mIsIgnoreEvent As Boolean
    ''' <summary>
    ''' Runs the same pending-change check as a category click, then remembers the index and loads
    ''' the chosen assessment.
    ''' </summary>
    Private Sub クライアントForm_計画書作成日リストSelected(ByVal sender As Object, ByVal e As System.EventArgs)
        With 画面_クライアントForm
            If mIsIgnoreEvent Then Exit Sub
            Dim isCancel As Boolean = False
            カテゴリ別共通リスト_Clicking(isCancel)
            ' When the pending-change check cancels, the previous item is put back. If there was
            ' no previous item, the list goes back to no selection.
            If isCancel Then
                mIsIgnoreEvent = True
                画面_アセスメントSelectList.SelectedItem = mOldObj
                mIsIgnoreEvent = False
                Exit Sub
            End If
            mOldObj = 画面_アセスメントSelectList.SelectedItem

            Dim dc As cComboData = 画面_アセスメントSelectList.SelectedItem
            If dc IsNot Nothing Then
                mSelIndex = 画面_アセスメントSelectList.SelectedIndex
                ' mDataKijun follows the selection so a later update or copy works on this row.
                mDataKijun = mViewList(mSelIndex)

                ' The item's inner key is the 登録seq番号, so this loads that single assessment into
                ' PropData.
                InvokeLoadData("[登録seq番号] = '{0}'", dc.内部キー)
                InvokeData2Screen()

                初期状態_コントロール全有効化(True)
            End If

        End With

    End Sub


    ''' <summary>
    ''' Survey chosen in the survey list, or an empty object when none is; InvokeScreen2Data copies
    ''' its number and date into mDataKijun.
    ''' </summary>
    Public mSelectedNinteiData As New cデータ_利用者情報_認定調査票

#Region " データーの移行  "

#Region " Data2Screen "
    ''' <summary>
    ''' Loads PropData with findStr formatted by the keys; only key1 has its quotes doubled.
    ''' Non-empty arguments are also stored in the shared fields.
    ''' </summary>
    Public Sub InvokeLoadData(Optional findStr As String = "", _
                                       Optional key1 As String = "", _
                                       Optional key2 As String = "", _
                                       Optional key3 As String = "", _
                                       Optional key4 As String = "", _
                                       Optional orderStr As String = "")
        If findStr <> "" Then mFindStr = findStr
        If key1 <> "" Then mKey1 = key1
        If key2 <> "" Then mKey2 = key2
        If key3 <> "" Then mKey3 = key3
        If key4 <> "" Then mKey4 = key4
        If orderStr <> "" Then mOrderStr = orderStr

        PropData.LoadData(, String.Format(findStr, Replace(key1, "'", "''"), key2, key3, key4))

    End Sub

    ''' <summary>
    ''' Inserts one row per page table for NewKijunData. With i複写あり each row starts as the source
    ''' row found by Key, otherwise as an empty object; either way user, name and 登録seq番号 come from
    ''' NewKijunData and each row gets a fresh GUID as 更新キー.
    ''' </summary>
    Private Sub NewAllTables(NewKijunData As cデータ_ガイドライン00_基準, Optional Key As String = "", Optional i複写あり As Boolean = False)
        Dim WhereStr As String = String.Format("[登録seq番号] = '{0}'", Key)

        Dim newD02 As New cデータ_ガイドライン02_家族状況
        If i複写あり Then newD02.LoadData("T_アセスメント_ガイドライン02_家族状況", WhereStr)
        newD02.FK_利用者 = NewKijunData.FK_利用者
        newD02.氏名 = NewKijunData.氏名
        newD02.登録seq番号 = NewKijunData.登録seq番号
        ' The family diagram comes from the user's cached record, even when copying.
        newD02.家族図 = mCashManager.Get利用者情報(NewKijunData.FK_利用者).家族図
        newD02.更新キー = System.Guid.NewGuid.ToString
        newD02.SaveData(True, "T_アセスメント_ガイドライン02_家族状況")
        Dim newD03 As New cデータ_ガイドライン03_サービス利用
        If i複写あり Then newD03.LoadData("T_アセスメント_ガイドライン03_サービス利用", WhereStr)
        newD03.FK_利用者 = NewKijunData.FK_利用者
        newD03.氏名 = NewKijunData.氏名
        newD03.登録seq番号 = NewKijunData.登録seq番号
        newD03.更新キー = System.Guid.NewGuid.ToString

        newD03.SaveData(True, "T_アセスメント_ガイドライン03_サービス利用")
        Dim newD04 As New cデータ_ガイドライン04_住居の状況
        If i複写あり Then newD04.LoadData("T_アセスメント_ガイドライン04_住居の状況", WhereStr)
        newD04.FK_利用者 = NewKijunData.FK_利用者
        newD04.氏名 = NewKijunData.氏名
        newD04.登録seq番号 = NewKijunData.登録seq番号
        newD04.更新キー = System.Guid.NewGuid.ToString

        newD04.SaveData(True, "T_アセスメント_ガイドライン04_住居の状況")
        Dim newD05 As New cデータ_ガイドライン05_健康状態
        If i複写あり Then newD05.LoadData("T_アセスメント_ガイドライン05_健康状態", WhereStr)
        newD05.FK_利用者 = NewKijunData.FK_利用者
        newD05.氏名 = NewKijunData.氏名
        newD05.登録seq番号 = NewKijunData.登録seq番号
        newD05.更新キー = System.Guid.NewGuid.ToString

        newD05.SaveData(True, "T_アセスメント_ガイドライン05_健康状態")

        Dim newD0601 As New cデータ_ガイドラインN0601_基本動作
        If i複写あり Then newD0601.LoadData("T_アセスメント_ガイドライン0601_基本動作", WhereStr)
        newD0601.FK_利用者 = NewKijunData.FK_利用者
        newD0601.氏名 = NewKijunData.氏名
        newD0601.登録seq番号 = NewKijunData.登録seq番号
        newD0601.更新キー = System.Guid.NewGuid.ToString
        newD0601.SaveData(True, "T_アセスメント_ガイドライン0601_基本動作")

        Dim newD0602 As New cデータ_ガイドラインN0602_生活機能
        If i複写あり Then newD0602.LoadData("T_アセスメント_ガイドライン0602_生活機能", WhereStr)
        newD0602.FK_利用者 = NewKijunData.FK_利用者
        newD0602.氏名 = NewKijunData.氏名
        newD0602.登録seq番号 = NewKijunData.登録seq番号
        newD0602.更新キー = System.Guid.NewGuid.ToString
        newD0602.SaveData(True, "T_アセスメント_ガイドライン0602_生活機能")
        Dim newD0603 As New cデータ_ガイドラインN0603_認知精神
        If i複写あり Then newD0603.LoadData("T_アセスメント_ガイドライン0603_認知精神", WhereStr)
        newD0603.FK_利用者 = NewKijunData.FK_利用者
        newD0603.氏名 = NewKijunData.氏名
        newD0603.登録seq番号 = NewKijunData.登録seq番号
        newD0603.更新キー = System.Guid.NewGuid.ToString
        newD0603.SaveData(True, "T_アセスメント_ガイドライン0603_認知精神")
        Dim newD0604 As New cデータ_ガイドラインN0604_社会生活力
        If i複写あり Then newD0604.LoadData("T_アセスメント_ガイドライン0604_社会生活力", WhereStr)
        newD0604.FK_利用者 = NewKijunData.FK_利用者
        newD0604.氏名 = NewKijunData.氏名
        newD0604.登録seq番号 = NewKijunData.登録seq番号
        newD0604.更新キー = System.Guid.NewGuid.ToString
        newD0604.SaveData(True, "T_アセスメント_ガイドライン0604_社会生活力")
        Dim newD0605 As New cデータ_ガイドラインN0605_医療健康
        If i複写あり Then newD0605.LoadData("T_アセスメント_ガイドライン0605_医療健康", WhereStr)
        newD0605.FK_利用者 = NewKijunData.FK_利用者
        newD0605.氏名 = NewKijunData.氏名
        newD0605.登録seq番号 = NewKijunData.登録seq番号
        newD0605.更新キー = System.Guid.NewGuid.ToString
        newD0605.SaveData(True, "T_アセスメント_ガイドライン0605_医療健康")

        Dim newD07 As New cデータ_ガイドライン07_全体のまとめ_Main
        If i複写あり Then newD07.LoadData("T_アセスメント_ガイドライン07_全体のまとめ", WhereStr)
        newD07.FK_利用者 = NewKijunData.FK_利用者
        newD07.氏名 = NewKijunData.氏名
        newD07.登録seq番号 = NewKijunData.登録seq番号
        newD07.更新キー = System.Guid.NewGuid.ToString

        newD07.SaveData(True, "T_アセスメント_ガイドライン07_全体のまとめ")
        ' Sequence rows loaded with the source are saved under the new 登録seq番号 too; with none
        ' loaded nothing is saved.
        Dim newDList As New List(Of cデータ_ガイドライン07_全体のまとめ_Seq)
        If newD07.Seqデータリスト IsNot Nothing Then
            For Each wD07_Seq As cデータ_ガイドライン07_全体のまとめ_Seq In newD07.Seqデータリスト
                wD07_Seq.登録seq番号 = newD07.登録seq番号
                newDList.Add(wD07_Seq)
            Next
            newD07.SaveSequences(newDList)
        End If

        Dim newD08 As New cデータ_ガイドライン08_１日の予定
        If i複写あり Then newD08.LoadData("T_アセスメント_ガイドライン08_一日の予定", WhereStr)
        newD08.FK_利用者 = NewKijunData.FK_利用者
        newD08.氏名 = NewKijunData.氏名
        newD08.登録seq番号 = NewKijunData.登録seq番号
        newD08.更新キー = System.Guid.NewGuid.ToString
        newD08.SaveData(True, "T_アセスメント_ガイドライン08_一日の予定")

    End Sub
#End Region

    '基底Class呼び出し
    Public Overrides Sub InvokeData2Screen()

        ' Selects the survey entry whose key equals the assessment's 認定調査票No, compared as strings
        ' (No 3 matches key "3"); with no match the list is cleared, and when the index changes
        ' the handler resets mSelectedNinteiData.
        Dim i As Integer = 0
        Dim bFound As Boolean = False
        For Each oNC As cComboData In Me.画面_認定調査SelectList.Items
            With oNC
                If .内部キー = CStr(mDataKijun.認定調査票No) Then
                    画面_認定調査SelectList.SelectedIndex = i
                    bFound = True
                    Exit For
                End If
            End With
            i += 1
        Next
        If Not bFound Then
            画面_認定調査SelectList.SelectedIndex = -1
        End If

        MyBase.InvokeData2Screen()
    End Sub

    '基底Class呼び出し
    Public Overrides Function InvokeScreen2Data() As Boolean
        ' The base copies the screen first; if it fails nothing is written to mDataKijun.
        If Not MyBase.InvokeScreen2Data Then Return False

        With 画面_クライアントForm
            ' The selected survey, or the empty object when none is, is written into the main row.
            mDataKijun.認定調査票No = mSelectedNinteiData.作成番号
            mDataKijun.認定調査票実施年月日 = mSelectedNinteiData.P11_実施日時
        End With

        Return True
    End Function
#End Region

#Region " DB処理  "
    Public Overrides Function InvokeSaveData(isNew As Boolean) As Boolean

        ' A new record inserts the main row first so its 登録seq番号 is there for NewAllTables and
        ' PropData; an existing one is updated with its 更新キー.
        If isNew Then
            mDataKijun.SaveData(True, "T_アセスメント_ガイドライン00_メイン")
            ' The other pages' rows of the new assessment (copies of the source's when copying),
            ' so each page finds its row under the new 登録seq番号.
            NewAllTables(mDataKijun, m複写元キー, Not isNeedClear)

            PropData.FK_利用者 = mDataKijun.FK_利用者
            PropData.氏名 = mDataKijun.氏名
            PropData.登録seq番号 = mDataKijun.登録seq番号

        Else
            mDataKijun.SaveData(False, "T_アセスメント_ガイドライン00_メイン", mDataKijun.更新キー)
        End If

        ' The base save runs after the main row, and the user record is refreshed only when it
        ' succeeds.
        Dim b As Boolean = MyBase.InvokeSaveData(isNew)

        If b Then
            利用者リスト更新()
        End If

        Return b
    End Function
    ''' <summary>
    ''' Deletes the mViewList row at the list's current index, so an assessment must be selected;
    ''' index -1 falls outside the array.
    ''' </summary>
    Public Overrides Function InvokeDeleteData() As Boolean
        Dim b As Boolean = mViewList(画面_アセスメントSelectList.SelectedIndex).DeleteData()
        If b Then
            利用者リスト更新()
        End If
        Return b
    End Function

    ''' <summary>
    ''' Writes the latest-assessment fields into the user's master record, then reloads the user
    ''' cache and list.
    ''' </summary>
    Private Sub 利用者リスト更新()


        mBrivariaModule.利用者個人_計画書作成日_update("T_アセスメント_ガイドライン00_メイン", _
                      "作成番号", _
                      "ガイドライン_最新作成番号", _
                      "作成年月日", _
                      "ガイドライン_最新作成日")

        'update for Riyosya index.
        With fc.AdoObj_Seq
            Dim d認定調査日時 As Date
            Dim d認定調査作成番号 As Integer

            Dim strWhere最大行 As String
            Dim SQL_String_Selectは主キーのみ As New System.Text.StringBuilder()

            ' Subquery for the user's highest 作成番号; the outer select reads that row, so with rows
            ' 1, 2 and 3 row 3's survey date and number are taken.
            strWhere最大行 = String.Format( _
                            "(Select Max([作成番号]) From [{0}] {1} [FK_利用者] = '{2}')", _
                            "T_アセスメント_ガイドライン00_メイン", _
                              mADO.AdoMakeSqlWhere(), _
                              Replace(mFirstCare_共通情報.Selected利用者Key, "'", "''"))

            SQL_String_Selectは主キーのみ.Append(String.Format( _
                                                "Select * From {0} {1} [FK_利用者] = '{2}' And [作成番号] = {3}", _
                                                "T_アセスメント_ガイドライン00_メイン", _
                                                mADO.AdoMakeSqlWhere(), _
                                                Replace(mFirstCare_共通情報.Selected利用者Key, "'", "''"), _
                                                strWhere最大行))

            .GetRs(SQL_String_Selectは主キーのみ.ToString)
            ' With no row, the locals keep their defaults (the minimum Date and 0) and those are
            ' written.
            If Not .EOF Then
                d認定調査日時 = .GetDate("認定調査票実施年月日")
                d認定調査作成番号 = .GetInt("認定調査票No")
            End If

            ' The user record is updated under a lock released right after.
            Dim rsLock As cAdo = mLock.LockDB(en.LOCK_TYPE.LOCK_RIYOSYA)

            rsLock.GetRs_Update("M_利用者_個人", String.Format("[PK_利用者] = '{0}'", Replace(mFirstCare_共通情報.Selected利用者Key, "'", "''")))
            If rsLock.EOF = False Then
                rsLock.SetDate("ガイドライン_認定調査実施日", d認定調査日時)
                rsLock.SetInt("ガイドライン_認定調査作成番号", d認定調査作成番号)
                rsLock.Update()
            End If
            mLock.UnLockDB(rsLock)

            mCashManager.ReloadCashData(False)
            m利用者リスト.RefreshRiyosyaList()
        End With

    End Sub

    ''' <summary>
    ''' Pending changes are saved first when IsUpdate is set; the new record goes ahead only if that
    ''' save succeeded or the user chose to continue. The dialog gives the date and, by its second
    ''' radio button, whether to copy.
    ''' </summary>
    Public Overrides Sub Click_新規ボタン(sender As Object, e As EventArgs)


        isNeedClear = True

        If mFirstCare_共通情報.Selected利用者Key = "" Then
            MsgBox("利用者が選択されていません。")
            Exit Sub
        End If

        mClick保存ボタン_ステータス = en.保存ボタン_ステータス.成功

        If IsUpdate Then
            Click_保存ボタン(Nothing, Nothing)
        End If


        If mClick保存ボタン_ステータス = en.保存ボタン_ステータス.ユーザが処理続行 OrElse _
            mClick保存ボタン_ステータス = en.保存ボタン_ステータス.成功 Then

            '名前を入力
            Using nc As New d島村_新規作成_基本Dlg(画面_アセスメントSelectList.Items.Count)

            ' Cancelling the dialog leaves the current record as it is.
            If nc.ShowDialog = Windows.Forms.DialogResult.OK Then
                NewDate = nc.新規作成日

                If nc.RadioButton2.Checked Then
                    isNeedClear = False
                End If
            Else
                Exit Sub
            End If
            End Using

            ' Blank new record: the screen and main row are cleared and the new, save and delete
            ' buttons disabled.
            If isNeedClear = True Then
                InvokeClearData()
                mDataKijun.ClearData()
                mDataKijun.作成年月日 = NewDate

                InvokeData2Screen()
                初期状態_コントロール全有効化(True)

                SetForm新規ボタン(False)
                SetForm保存ボタン(False)
                SetForm削除ボタン(False)
            Else
                ' The base data's update key is emptied before the copy takes over the selected
                ' assessment.
                Getデータ_基本.更新キー = ""
                新規作成のデータ複写後の処理()
                SetForm新規ボタン(False)
                SetForm削除ボタン(False)
            End If

            ' Print is off and the list locked while a new record is pending, so the selection
            ' cannot move away from it.
            SetForm印刷ボタン(False)
            画面_アセスメントSelectList.Enabled = False
            画面_アセスメントSelectList.SelectedIndex = -1

            If isNeedClear = True Then

                新規作成時の処理()
            Else
                ' A copy counts as changed at once, so it is unsaved even without edits.
                IsUpdate = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' Hook for subclasses, called only for a blank new record; empty here.
    ''' </summary>
    Public Overridable Sub 新規作成時の処理()

    End Sub

    Public Overrides Sub Click_削除ボタン(sender As Object, e As EventArgs)
        Dim bln As Boolean = False
        データ保存確認(bln, "削除", False)
        ' After the delete confirmation the screen is rebuilt unless changes are still pending.
        If IsUpdate = False Then
            クライアントForm_Myプログラム開始()
        End If

    End Sub
#End Region

    ''' <summary>
    ''' Screen values are copied first so the print, built from PropData and its 登録seq番号, matches
    ''' the screen; the result is always True.
    ''' </summary>
    Public Overrides Function InvokePrintData() As Boolean

        InvokeScreen2Data()

        Dim cq As New c印刷_アセスメント_全社協ガイドライン_実行メソッド(PropData, PropData.登録seq番号)
        cq.DoPrint()
        Return True
    End Function


#Region " カテゴリ別共通リスト  "
    Public Overrides Sub bcカテゴリ別共通リスト_Refresh()

        MyBase.bcカテゴリ別共通リスト_Refresh()

        Notifyカテゴリ別共通リスト_Refresh()
    End Sub
    Dim mIs画面切替え直前 As Boolean = False
    ''' <summary>
    ''' Marks the switch while the base handles pending changes, so bc保存成功 skips its reload if a
    ''' save happens inside.
    ''' </summary>
    Public Overrides Sub カテゴリ別共通リスト_Clicking(ByRef isCancel As Boolean)

        mIs画面切替え直前 = True

        MyBase.カテゴリ別共通リスト_Clicking(isCancel)

        mIs画面切替え直前 = False
    End Sub

    Private Old_Selected利用者Key As String
    ''' <summary>
    ''' Only a different, non-empty user rebuilds the screen, starting again at the newest
    ''' assessment.
    ''' </summary>
    Public Overrides Sub カテゴリ別共通リスト_Click(PK_Riyosya As String)
        If PK_Riyosya = "" Then
            Exit Sub
        Else
            If Old_Selected利用者Key <> PK_Riyosya Then
                Old_Selected利用者Key = PK_Riyosya
                mSelIndex = 0
                クライアントForm_Myプログラム開始()
            End If
        End If

    End Sub
#End Region

    ''' <summary>
    ''' Takes the survey at the selected index, or an empty object when none, and passes it to the
    ''' subclass hook.
    ''' </summary>
    Private Sub クライアントForm_認定調査実施日リストSelected(sender As Object, e As EventArgs)
        mSelectedNinteiData = New cデータ_利用者情報_認定調査票

        If 画面_認定調査SelectList.SelectedIndex > -1 Then
            mSelectedNinteiData = mNinteiList(画面_認定調査SelectList.SelectedIndex)
        End If

        認定調査Data2Screen(mSelectedNinteiData)
    End Sub

    ''' <summary>
    ''' Hook for subclasses to show the survey's values; empty here.
    ''' </summary>
    Public Overridable Sub 認定調査Data2Screen(mND As cデータ_利用者情報_認定調査票)

    End Sub

#End Region

End Class
