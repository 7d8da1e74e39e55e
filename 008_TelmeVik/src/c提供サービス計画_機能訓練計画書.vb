' Drives an edit screen for a training plan tied to a selected plan-basis entry. The constructor
' builds the record (mData) from the form's controls and hands its detail rows to a multi-row
' manager. Loading and saving follow a fixed order: InvokeData2Screen gives the manager mData's
' lists before the base fills the screen, and InvokeScreen2Data reads rows back only after the
' base succeeds. IsDataOK checks dates, overlapping periods and row content before saving.
' InvokeSaveData then copies key fields from the selected list entry into mData. Print setup
' reuses the same list and the shared selection index.
Option Strict Off
Option Explicit On
Public Class c提供サービス計画_機能訓練計画書
    Inherits Abstract画面_基本_計画書関連
    Private WithEvents クライアントForm As New f提供サービス計画書_機能訓練計画書

    Private mData As cデータ_提供サービス計画_機能訓練計画01_基本
    Private myMultiRowControlsManager As 機能訓練計画MultiRowControlsManager
    Private m印刷処理クラス As c提供サービス計画書_印刷_通所介護

    Public Sub New()
        MyBase.New()

        ' Fills the base-class array with a single entry, the page-switch control, before any
        ' handlers are attached.
        ReDim m無視するコントロール(0)
        m無視するコントロール(0) = クライアントForm.My提供サービス計画書ページ切り替え_通所介護1
        AddHandler_Sub()

        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True

        ' One control list serves both the context menus and mData's construction, so mData's
        ' fields follow the form's controls as they exist at this point.
        Dim cItemList As List(Of cItemData) = MyBase.CreateControlList()
        SetContextMenu(cデータ_提供サービス計画_機能訓練計画01_基本.TBL_NAME, cItemList, "")
        mData = New cデータ_提供サービス計画_機能訓練計画01_基本(cItemList, cデータ_提供サービス計画_機能訓練計画01_基本.TBL_NAME)

        ' The manager owns the program rows; the handlers below send row text changes to Event_値変更
        ' and keep the header strip aligned with the rows.
        myMultiRowControlsManager = New 機能訓練計画MultiRowControlsManager(クライアントForm.panelプログラム,
                                                                   クライアントForm.tableLayoutプログラム,
                                                                   クライアントForm.btn行追加,
                                                                   クライアントForm.btn行削除,
                                                                   クライアントForm.btn上移動,
                                                                   クライアントForm.btn下移動,
                                                                   New MultiRowCreater機能訓練計画_行)

        AddHandler myMultiRowControlsManager.TextChanged, _
                    AddressOf Event_値変更
        AddHandler myMultiRowControlsManager.RowCountChanged, _
                    AddressOf myMultiRowControlsManager_RowCountChanged
        AddHandler myMultiRowControlsManager.ev行削除前の確認, _
                    AddressOf evMultiRowControl行削除Click
        AddHandler myMultiRowControlsManager.RowSelectChanged, _
                    AddressOf row_select_changed
        AddHandler myMultiRowControlsManager.RowGotFocus, _
                    AddressOf row_select_changed

        ' mSelIndex starts from the index shared with the basic-info screen class, so both screens
        ' open on the same plan entry.
        MyBase.mFindKey = "[FK_計画基準] = '{0}'"
        MyBase.mSelIndex = c提供サービス計画書_基本情報_通所介護計画書.通所介護作成状況ComboLastSelectedIndex
        ' The shared dictionary is rebuilt each time an instance of this screen is created.
        s_CreateDictionary訓練内容マスター()
    End Sub

    ''' <summary>
    ''' Keyed by PK_訓練内容; Add throws on a duplicate key, and each rebuild replaces the whole
    ''' dictionary.
    ''' </summary>
    Public Shared dict訓練内容 As Dictionary(Of Integer, cデータ_登録情報_機能訓練_訓練内容)
    Public Shared Sub s_CreateDictionary訓練内容マスター()
        dict訓練内容 = New Dictionary(Of Integer, cデータ_登録情報_機能訓練_訓練内容)
        Dim sadoObj As cAdo = fc.AdoObj_Seq
        ' Rows are read in category and name order, and each record is filled through sadoObj.
        For Each ado As cAdo In New SelectAll(cデータ_登録情報_機能訓練_訓練内容.TBL_NAME, "", "カテゴリ1,カテゴリ2,訓練内容名", Nothing)
            Dim d As New cデータ_登録情報_機能訓練_訓練内容
            sadoObj.Load_1レコード(d, d.GetType.GetFields)
            dict訓練内容.Add(d.PK_訓練内容, d)
        Next
    End Sub
    ''' <summary>
    ''' The base list therefore holds day-care basic-info records, which InvokeSaveData and the
    ''' print class rely on.
    ''' </summary>
    Protected Overrides Function Createデータ_基本インスタンス() As cデータ_基本
        Return New cデータ_提供サービス計画書_基本情報_通所介護()
    End Function

    Public Overrides Sub InvokeMakeList(Optional ByVal findStr As String = "", Optional ByVal key1 As String = "", Optional ByVal key2 As String = "", Optional ByVal key3 As String = "", Optional ByVal key4 As String = "", Optional ByVal orderStr As String = "")
        ' Lists plans for the selected user with サービス区分 15, newest plan number first, doubling
        ' quotes in the key; the base is called with empty arguments, so the caller's filter
        ' arguments are not used.
        mViewList = MakeListOfNew("T_サービス計画_提供_基本情報", String.Format("[FK_利用者] = '{0}' And [サービス区分] = {1}", Replace(mFirstCare_共通情報.Selected利用者Key, "'", "''"), 15), "[計画書番号] desc")
        MyBase.InvokeMakeList("", "", "", "", "", "")
    End Sub

    Public Overrides Function InvokeMakeListData(ByVal d As cデータ_基本) As cComboData
        Dim data As Abstractデータ_提供サービス計画書_基本情報v5 = d
        Return New cComboData(Format(data.計画書番号, "0#") & "　" & fc.d日付関係.和暦YMD(data.計画基準日, False), CStr(data.PK_計画基準))
    End Function

    Public Overrides Sub クライアントForm_DataListSelected(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MyBase.クライアントForm_DataListSelected(sender, e)
        ' Writes the index back so the basic-info screen opens on the same entry.
        c提供サービス計画書_基本情報_通所介護計画書.通所介護作成状況ComboLastSelectedIndex = mSelIndex
    End Sub

    Private Sub クライアントForm_ページ切り替えボタンClicking(ByVal sender As MyButton, ByRef isCancel As Boolean)

        ' The page switch is never cancelled here; only the change flag is set from the
        ' category-list check.
        Dim isClicked As Boolean
        カテゴリ別共通リスト_Clicking(isClicked)
        クライアントForm.My提供サービス計画書ページ切り替え_通所介護1.変更フラグ = isClicked

    End Sub

    Private Sub クライアントForm_date開始日Changed(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' An empty start date changes nothing.
        If mAdo.isNullDate(クライアントForm.MyDate2._My日付) Then
            Exit Sub
        End If
        ' An empty end date is filled without asking; an existing end date is replaced only if the
        ' user answers Yes.
        If mAdo.isNullDate(クライアントForm.MyDate3._My日付) OrElse MsgBox("開始日「" & fc.d日付関係.和暦YMD(クライアントForm.MyDate2._My日付, False) & "」の3ヶ月後を終了日にセットしますか？", MsgBoxStyle.YesNo Or MsgBoxStyle.Information) = MsgBoxResult.Yes Then
            クライアントForm.MyDate3._My日付 = fc.d日付関係.三ヶ月後の前日(クライアントForm.MyDate2._My日付)
        End If
    End Sub
    ''' <summary>
    ''' The start-date handler added here is detached and re-attached by InvokeData2Screen.
    ''' </summary>
    Public Overrides Sub AddHandler_Sub()
        MyBase.AddHandler_Sub()
        With クライアントForm
            AddHandler .My提供サービス計画書ページ切り替え_通所介護1._MyButtonsClicking, _
                        AddressOf クライアントForm_ページ切り替えボタンClicking

            AddHandler .panelプログラム.Scroll, _
                        AddressOf クライアントForm_pnl個別メニューHeader_Scroll

            AddHandler .MyDate2._MyTextChanged, _
                        AddressOf クライアントForm_date開始日Changed


        End With

    End Sub

    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        '/// 保存ボタンをクリックしました
        '/// 正常時--->True
        '/// エラー　--->False

        If (mAdo.isNullDate(mData.開始日)) Then
            PropMsg.Show("6201", MsgBoxStyle.OkOnly, "開始日")
            Return False                                                    'NGだった場合
        End If
        If (mAdo.isNullDate(mData.終了日)) Then
            PropMsg.Show("6201", MsgBoxStyle.OkOnly, "終了日")
            Return False                                                    'NGだった場合
        End If

        ' Equal start and end dates pass.
        If mData.開始日 > mData.終了日 Then
            MsgBox("開始日 ＞ 終了日です。")
            Return False
        End If

        '期間重複チェック ==========================
        Dim t_key As String = ""
        ' Excludes the record being edited by its update key, so re-saving a plan never collides
        ' with itself.
        If "" <> mData.更新キー Then
            t_key = String.Format("[更新キー] <> '{0}' And ", Replace(mData.更新キー, "'", "''"))
        End If
        Dim userkey As String = mData.FK_利用者

        If "" = userkey Then
            userkey = mFirstCare_共通情報.Selected利用者Key
        End If

        ' Overlap test: either new endpoint lies inside an existing period, or an existing start
        ' lies inside the new one. For example, an existing period of 4/1–6/30 against a new one
        ' of 3/1–7/31 is caught only by the third test. The check stops at the first conflict and
        ' reports it.
        For Each ado As cAdo In New SelectAll(cデータ_提供サービス計画_機能訓練計画01_基本.TBL_NAME, String.Format( _
"{0} [FK_利用者] = '{3}' And (('{1}' Between [開始日] And [終了日]) Or ('{2}' Between [開始日] And [終了日]) Or ([開始日] Between '{1}' And '{2}'))", _
t_key, fc.d日付関係.西暦YMD(mData.開始日), fc.d日付関係.西暦YMD(mData.終了日), Replace(userkey, "'", "''")), "", fc.AdoObj_Seq)
            Dim dd As New cデータ_提供サービス計画_機能訓練計画01_基本(ado)
            MsgBox(String.Format("既存の機能訓練計画書と重複しない期間を指定してください。 " & vbCr & "既存の計画書(番号：{2:00} {0} ～ {1})", _
                                 fc.d日付関係.和暦YMD(dd.開始日, False), fc.d日付関係.和暦YMD(dd.終了日, False), dd.計画書番号))
            Return False
        Next
        '=========================================
        Dim strシリアルNoError As String = ""
        ' Collects 1-based numbers of rows with no training content; rows 1 and 3 empty give
        ' "1,3".
        For i As Integer = 0 To mData.mListデータ_詳細.Count - 1
            Dim d As cデータ_提供サービス計画_機能訓練計画02_詳細 = mData.mListデータ_詳細(i)

            If d.FK_訓練内容 = 0 Then
                If "" <> strシリアルNoError Then
                    strシリアルNoError &= ","
                End If
                strシリアルNoError &= i + 1
            End If
        Next
        If "" <> strシリアルNoError Then
            MsgBox(String.Format("プログラム：{0}行目の「内容」が選択されていません。", strシリアルNoError))
            Return False
        End If

        Return True
    End Function

    Public Overrides Function InvokeClearData() As Boolean
        ' Rows and the count label are reset only when the base clear succeeds.
        If MyBase.InvokeClearData Then
            myMultiRowControlsManager.initTableLayout()
            クライアントForm.lbl登録件数.Text = "0 件"
            Return True
        Else
            Return False
        End If
    End Function

    Public Overrides Sub InvokeData2Screen()
        ' Detached while loading, so setting the start date from data does not raise the
        ' three-month prompt.
        RemoveHandler クライアントForm.MyDate2._MyTextChanged, _
            AddressOf クライアントForm_date開始日Changed

        ' The lists must be set before Data2Screen, or the rows would show an earlier record's
        ' details.
        myMultiRowControlsManager.SetTargetDataLists(mData.mListデータ_詳細, mData.mList削除データ)
        MyBase.InvokeData2Screen()
        myMultiRowControlsManager.Data2Screen()

        ' A new record defaults the staff member to the logged-in user.
        If "" = mData.更新キー Then クライアントForm.MyCombo職員情報_検索1._Selected職員Key = PropRes.LoginUserId

        If mAdo.isNullDate(クライアントForm.DateS計画変更日._My日付) Then

            If Not クライアントForm.cmb計画作成日.SelectedItem Is Nothing Then
                Dim d As cComboData
                d = クライアントForm.cmb計画作成日.SelectedItem
                クライアントForm.DateS計画変更日._My日付 = CDate(Mid(d.表示テキスト情報(0).表示テキスト, 4))
                IsUpdate = False
            End If
        End If

        AddHandler クライアントForm.MyDate2._MyTextChanged, _
                AddressOf クライアントForm_date開始日Changed

    End Sub

    Public Overrides Function InvokeScreen2Data() As Boolean
        Dim rslt As Boolean = MyBase.InvokeScreen2Data
        If rslt Then
            ' Row contents are read back only after the base has read the screen successfully.
            myMultiRowControlsManager.Screen2Data()
        End If
        Return rslt
    End Function

    Public Overrides Function InvokeSaveData(ByVal isNew As Boolean) As Boolean

        ' mSelIndex must be a valid index into mViewList; that entry supplies the plan key,
        ' number, user and name before the base saves.
        Dim d As cデータ_提供サービス計画書_基本情報_通所介護 = Me.mViewList(mSelIndex)
        mData.FK_計画基準 = d.PK_計画基準
        mData.計画書番号 = d.計画書番号
        mData.FK_利用者 = d.FK_利用者
        mData.利用者_氏名 = d.利用者_氏名
        d = Nothing

        Return MyBase.InvokeSaveData(isNew)
    End Function
    Private Sub myMultiRowControlsManager_RowCountChanged(ByVal sender As Object, ByVal e As EventArgs)
        クライアントForm.lbl登録件数.Text = myMultiRowControlsManager.RowCount & " 件"
        row_select_changed(sender, e)
    End Sub

    ''' <summary>
    ''' Deletion is cancelled only when a record references the row and the user answers No; the
    ''' search ends at the first matching record, whatever the answer.
    ''' </summary>
    Private Sub evMultiRowControl行削除Click(ByVal sender As Object, ByVal i行Index As Integer, ByRef isCancel As Boolean)


        If mData Is Nothing OrElse mData.mListデータ_詳細 Is Nothing Then
            fc._Assert(False, "データなし mData Is Nothing または 詳細データリスト Is Nothing")
            Exit Sub
        End If
        ' An index past the list raises no prompt, so the deletion goes ahead.
        If mData.mListデータ_詳細.Count <= i行Index Then Exit Sub

        For Each ado機能訓練記録 As cAdo In New SelectAll(cデータ_機能訓練記録01_基本._TBL名, String.Format("[FK_利用者] = '{0}' And [FK_機能訓練計画書_基本] = '{1}'", Replace(mData.FK_利用者, "'", "''"), mData.mListデータ_詳細(i行Index).FK_機能訓練計画書_基本), "", fc.AdoObj_Seq)
            Dim i機能訓練記録_基本 As Integer = ado機能訓練記録.GetInt("PK_機能訓練記録_基本")
            ' The inner query runs on the outer query's connection object.
            For Each ado機能訓練記録_詳細 As cAdo In New SelectAll(cデータ_機能訓練記録02_詳細._TBL名, String.Format("[FK_利用者] = '{0}' And [FK_機能訓練記録_基本] = '{1}' And [FK_機能訓練計画書_詳細] = '{2}'", Replace(mData.FK_利用者, "'", "''"), i機能訓練記録_基本, mData.mListデータ_詳細(i行Index).PK_機能訓練計画書_詳細), "", ado機能訓練記録)
                If MsgBox("削除しようとしている行に対する記録が存在します。続行しますか？", MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = MsgBoxResult.No Then
                    isCancel = True
                    Exit Sub
                End If
                Exit Sub
            Next
        Next

    End Sub

    Private Sub クライアントForm_pnl個別メニューHeader_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs)
        ' Only horizontal scrolling moves the header; its negative offset keeps the header columns
        ' aligned with the rows.
        If e.ScrollOrientation = ScrollOrientation.VerticalScroll Then Exit Sub

        クライアントForm.tlp個別メニューHeader.Left = -1 * e.NewValue

    End Sub
    ''' <summary>
    ''' Re-aligns the header to the panel's current horizontal scroll after the row count, selection
    ''' or focus changes.
    ''' </summary>
    Private Sub row_select_changed(ByVal sender As Object, ByVal e As EventArgs)

        クライアントForm.tlp個別メニューHeader.Left = -1 * クライアントForm.panelプログラム.HorizontalScroll.Value
    End Sub

#Region "印刷"
    Protected Overrides Sub Create印刷処理クラスインスタンス()
        ' With no plan key yet, the key is taken from the selected combo entry and the selected
        ' user is recorded too, so printing works before the first save.
        Dim def計画基準 As Integer = mData.FK_計画基準
        If def計画基準 <= 0 Then
            def計画基準 = fc.ToInt(DirectCast(クライアントForm.cmb計画作成日.SelectedItem, cComboData).内部キー, True)
            mData.FK_計画基準 = def計画基準
            mData.FK_利用者 = mFirstCare_共通情報.Selected利用者Key
        End If

        ' The print object receives the same list and shared index used for selection, plus mData
        ' and its key.
        m印刷処理クラス = New c提供サービス計画書_印刷_通所介護(クライアントForm, mFirstCare_共通情報.Selected利用者Key, mViewList, c提供サービス計画書_基本情報_通所介護計画書.通所介護作成状況ComboLastSelectedIndex, mData, mData.FK_計画基準)
    End Sub

    Protected Overrides ReadOnly Property 印刷処理クラス() As I印刷_計画書系_基本
        Get
            Return m印刷処理クラス
        End Get
    End Property
    ''' <summary>
    ''' Nothing is done when the print dialog loads.
    ''' </summary>
    Protected Overrides Sub 印刷処理クラス_ダイアログLoad(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Public Overrides ReadOnly Property PropData() As cデータ_基本
        Get
            Return mData
        End Get
    End Property

    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub
    Public Overrides ReadOnly Property 画面_DataSelectList() As System.Windows.Forms.ComboBox
        Get
            Return クライアントForm.cmb計画作成日
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_クライアントForm() As System.Windows.Forms.Form
        Get
            Return クライアントForm
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_利用者パネル() As My利用者パネル
        Get
            Return クライアントForm.My利用者パネル1
        End Get
    End Property

    Public Overrides Sub クライアントForm_Myプログラム開始()
        MyBase.クライアントForm_Myプログラム開始()
        クライアントForm.btn印刷.Visible = True
        ' Adding rows is possible only once a plan date is selected.
        myMultiRowControlsManager.changeButtonEnableState()
        クライアントForm.btn行追加.Enabled = クライアントForm.cmb計画作成日.SelectedIndex > -1
        クライアントForm.tlp個別メニューHeader.Left = 0
    End Sub

#End Region
End Class
