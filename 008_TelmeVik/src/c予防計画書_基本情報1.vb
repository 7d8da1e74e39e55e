' Drives one screen of a preventive care plan. It owns the form, builds its data object from the
' form's controls, fills combo lists from cached office and staff records or fixed values, and
' copies client, insurance and contact details from the cached client record into the form. The
' plan list is read for the selected client with the highest plan number first. When a new plan is
' made from an existing one, LoadCopyYobouData reads the source plan's four sibling documents into
' private fields, and SaveCopyYobouData writes them again under the new plan's keys when the new
' plan is saved. The weekly schedule is copied only when Is複写 is set, and the chosen list index is
' kept module-wide so the next instance of this screen starts on the same plan.
Imports System.Collections.Generic
Imports TelmeVik.FcCashManager


Public Class c予防計画書_基本情報1
    Inherits Abstract画面_基本_計画書関連

    'テーブル名
    Public Const DB_TBL_NAME As String = "T_サービス計画_予防_基本情報1"

    '画面クライアント変数
    Private WithEvents クライアントForm As f予防計画書_基本情報1

    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub

    Public Overrides ReadOnly Property 画面_クライアントForm() As System.Windows.Forms.Form
        Get
            Return クライアントForm
        End Get
    End Property

    ''' <summary>
    ''' Read through the base class, like the two properties around it, so the shared screen logic
    ''' can reach this form's controls.
    ''' </summary>
    Public Overrides ReadOnly Property 画面_利用者パネル() As My利用者パネル
        Get
            Return クライアントForm.My利用者パネル1
        End Get
    End Property

    ''' <summary>
    ''' The plan-date list: its SelectedIndex goes to the print class, and its item count decides in
    ''' Invoke新規作成時DataSet whether a plan is the client's first.
    ''' </summary>
    Public Overrides ReadOnly Property 画面_DataSelectList() As System.Windows.Forms.ComboBox
        Get
            Return クライアントForm.cmb計画作成日
        End Get
    End Property

    ''' <summary>
    ''' The order matters: the form must exist before the ignored-control array and handlers refer
    ''' to it, and the control list comes from the live form before the data object is built on it.
    ''' </summary>
    Public Sub New()
        クライアントForm = New f予防計画書_基本情報1
        ' One-element array holding the page button, so that the base class passes over that
        ' control.
        m無視するコントロール = New System.Windows.Forms.Control(0) {}
        m無視するコントロール(0) = クライアントForm.My予防_計画書PageButton1
        Me.AddHandler_Sub()
        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True

        'データの設定
        Dim wkList As List(Of cItemData) = MyBase.CreateControlList

        'コンテクストメニューの設定
        mBrivariaModule.SetContextMenu(DB_TBL_NAME, wkList, "")

        'コントロールの設定
        mData = New cデータ_予防計画書_基本情報1(wkList, DB_TBL_NAME)

        'リストボックスの最後に設定したデータのインデックスを覚えておく
        mSelIndex = mBrivariaModule.m予防計画書SelectedIndex
    End Sub

    '画面のデータ基本クラス
    Private mData As cデータ_予防計画書_基本情報1
    Public Overrides ReadOnly Property PropData() As cデータ_基本
        Get
            Return mData
        End Get
    End Property

    'ハンドラー追加
    Public Overrides Sub AddHandler_Sub()
        MyBase.AddHandler_Sub()
        ' Besides the base handlers, wires the page buttons, the three contact-copy buttons, the
        ' current-info copy button and the birth date box.
        AddHandler クライアントForm.My予防_計画書PageButton1._MyButtonsClicking, AddressOf クライアントForm_計画書PageButtonsCliking

        AddHandler クライアントForm.btn現在情報複写.Click, AddressOf クライアントForm_現在情報複写Click

        AddHandler クライアントForm.btn連絡先1から複写_1.Click, AddressOf クライアントForm_連絡先1から複写_1Click
        AddHandler クライアントForm.btn連絡先1から複写_2.Click, AddressOf クライアントForm_連絡先1から複写_2Click
        AddHandler クライアントForm.btn連絡先2から複写.Click, AddressOf クライアントForm_連絡先2から複写Click
        AddHandler クライアントForm.Date生年月日._MyTextChanged, AddressOf クライアントForm_Date生年月日Changed
    End Sub

    'コンボの設定
    Public Overrides Sub bcInitCombo(ByVal combo As System.Windows.Forms.ComboBox)
        MyBase.bcInitCombo(combo)
        ' A combo is matched by substrings of its Tag, so one combo can match more than one block;
        ' each match clears the list first, so the last matching block decides the items.
        If combo Is Nothing OrElse combo.Tag Is Nothing Then Return
        Dim sTagName As String = CType(combo.Tag, String)
        Dim myName As String = combo.Name
        Dim sKanma() As String = Nothing
        With combo
            If InStr(sTagName, "要介護度") > 0 Then
                .Items.Clear()
                ' A blank first item lets the field be left empty; the 計画作成者コード, 身障 and 療育/精神
                ' lists have none, so some entry is always offered there.
                .Items.Add(New cComboData("", ""))
                .Items.Add(New cComboData("非該当", "非該当"))
                .Items.Add(New cComboData("要支援１", "要支援１"))
                .Items.Add(New cComboData("要支援２", "要支援２"))
                .Items.Add(New cComboData("経過介護", "経過介護"))
                .Items.Add(New cComboData("要介護１", "要介護１"))
                .Items.Add(New cComboData("要介護２", "要介護２"))
                .Items.Add(New cComboData("要介護３", "要介護３"))
                .Items.Add(New cComboData("要介護４", "要介護４"))
                .Items.Add(New cComboData("要介護５", "要介護５"))
            End If

            If InStr(sTagName, "支援事業所_番号") > 0 Then
                .Items.Clear()
                .Items.Add(New cComboData("", ""))
                Dim jj As cCashJigyosyo
                ' Offices are shown by GetKobetuMeisyo(43) and keyed by 事業所番号; an entry is skipped
                ' if it is Nothing, has an empty key, lacks service 43 or has an empty 有効フラグ.
                For Each jj In mCashManager.mJigyosyoJoho_V2
                    If jj Is Nothing Then Continue For
                    If jj.PK_サービス事業者 = "" Then Continue For
                    If jj.GetTantoService(43) = False Then Continue For
                    If jj.有効フラグ = "" Then Continue For
                    .Items.Add(New cComboData(jj.GetKobetuMeisyo(43), jj.事業所番号))
                Next
            End If

            If InStr(sTagName, "計画作成者コード") > 0 Then
                .Items.Clear()
                Dim iwa As cデータ_ログイン
                For Each iwa In mCashManager.mSyokuinJoho
                    If iwa Is Nothing Then Continue For

                    ' Only staff whose IsYuko is True are listed, shown as family name, a space
                    ' and given name, with SyokuinCode as the key.
                    If iwa.IsYuko = True Then
                        '有効期間内
                        .Items.Add(New cComboData(iwa.Sei & " " & iwa.Mei, iwa.SyokuinCode))
                    End If
                Next
            End If

            If InStr(sTagName, "包括_名称") > 0 Then
                .Items.Clear()
                .Items.Add(New cComboData("", ""))

                Dim jj As cCashJigyosyo
                ' Same filters as the office list, but with service 46, and keyed by PK_サービス事業者,
                ' which is what 現在情報複写 compares against Houkatsu.
                For Each jj In mCashManager.mJigyosyoJoho_V2
                    If jj Is Nothing Then Continue For
                    If jj.PK_サービス事業者 = "" Then Continue For
                    If jj.GetTantoService(46) = False Then Continue For
                    If jj.有効フラグ = "" Then Continue For
                    .Items.Add(New cComboData(jj.GetKobetuMeisyo(46), jj.PK_サービス事業者))
                Next
            End If

            If InStr(sTagName, "申請区分") > 0 Then
                .Items.Clear()
                .Items.Add(New cComboData("", ""))
                .Items.Add(New cComboData("認定済み", "認定済み"))
                .Items.Add(New cComboData("申請中", "申請中"))
            End If

            If InStr(sTagName, "前回介護度") > 0 Then
                .Items.Clear()
                .Items.Add(New cComboData("", ""))
                .Items.Add(New cComboData("要支援１", "要支援１"))
                .Items.Add(New cComboData("要支援２", "要支援２"))
                .Items.Add(New cComboData("経過介護", "経過介護"))
                .Items.Add(New cComboData("要介護１", "要介護１"))
                .Items.Add(New cComboData("要介護２", "要介護２"))
                .Items.Add(New cComboData("要介護３", "要介護３"))
                .Items.Add(New cComboData("要介護４", "要介護４"))
                .Items.Add(New cComboData("要介護５", "要介護５"))
            End If
            If InStr(sTagName, "身障_種") > 0 Then
                .Items.Clear()
                .Items.Add(New cComboData("第1種", "第1種"))
                .Items.Add(New cComboData("第2種", "第2種"))
            End If
            If InStr(sTagName, "身障_等級") > 0 Then
                .Items.Clear()
                ' These three lists add plain strings, not cComboData, so code that casts items of
                ' these combos to cComboData would not work on them.
                .Items.Add("1級")
                .Items.Add("2級")
                .Items.Add("3級")
                .Items.Add("4級")
                .Items.Add("5級")
                .Items.Add("6級")
                .Items.Add("7級")
            End If
            If InStr(sTagName, "療育") > 0 Then
                .Items.Clear()
                .Items.Add("A")
                .Items.Add("A1")
                .Items.Add("A2")
                .Items.Add("B")
                .Items.Add("B1")
                .Items.Add("B2")
                .Items.Add("C")
            End If
            If InStr(sTagName, "精神") > 0 Then
                .Items.Clear()
                .Items.Add("1級")
                .Items.Add("2級")
                .Items.Add("3級")
            End If
        End With
    End Sub
#Region "印刷処理"
    Protected Overrides Sub Create印刷処理クラスインスタンス()
        ' Hands the print class the form, the client key, the loaded plan list, the selected list
        ' position, the current data and its plan key, so it prints the plan now on screen.
        m印刷処理クラス = New c印刷_サービス計画_予防サービス計画(クライアントForm _
                                                                                    , mFirstCare_共通情報.Selected利用者Key _
                                                                                    , mViewList _
                                                                                    , 画面_DataSelectList.SelectedIndex _
                                                                                    , mData _
                                                                                    , mData.PK_計画_基準)
    End Sub
    Private m印刷処理クラス As c印刷_サービス計画_予防サービス計画
    Protected Overrides ReadOnly Property 印刷処理クラス() As I印刷_計画書系_基本
        Get
            Return m印刷処理クラス
        End Get
    End Property
    Protected Overrides Sub 印刷処理クラス_ダイアログLoad(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim dlg As Dlg印刷_サービス計画_予防サービス計画 = CType(sender, Dlg印刷_サービス計画_予防サービス計画)
        ' The basic-information section is checked and enabled whenever the print dialog opens
        ' from this screen.
        dlg.chk基本情報1.Checked = True
        dlg.chk基本情報1.Enabled = True
    End Sub
#End Region
    '利用者の変更に伴う処理
    Public Overrides Sub InvokeEnabledControls(ByRef itemList As System.Collections.Generic.List(Of cItemData), ByVal isEnabled As Boolean)
        ' The base toggles the listed controls; the print button is set separately because it
        ' follows the same enabled state.
        MyBase.InvokeEnabledControls(itemList, isEnabled)
        With クライアントForm
            .btn印刷.Enabled = isEnabled
        End With
    End Sub
    Public Overrides Sub InvokeMakeList(Optional ByVal findStr As String = "", Optional ByVal key1 As String = "", Optional ByVal key2 As String = "", Optional ByVal key3 As String = "", Optional ByVal key4 As String = "", Optional ByVal orderStr As String = "")
        ' Loads only the selected client's plans; sorting by 計画書番号 descending puts the newest plan
        ' first in the date list.
        mViewList = cデータ_基本.MakeList(Of cデータ_予防計画書_基本情報1)(DB_TBL_NAME _
                                     , String.Format("[FK_利用者] = '{0}'", mFirstCare_共通情報.Selected利用者Key) _
                                     , "[計画書番号] desc", "")

        'V1対応要注意リスト更新
        MyBase.InvokeMakeList()
    End Sub

    Public Overrides Function InvokeMakeListData(d As cデータ_基本) As _請求viewer.cComboData
        Dim data As cデータ_予防計画書_基本情報1 = CType(d, cデータ_予防計画書_基本情報1)
        ' Label is the plan number padded to two digits, a full-width space and the base date
        ' formatted by 和暦YMD; for example, number 3 gives "03", while 12 stays "12". The value is
        ' 更新キー.
        Return New cComboData(Format(data.計画書番号, "0#") & "　" & fc.d日付関係.和暦YMD(data.計画基準日, False), data.更新キー)
    End Function

    Public Overrides Sub Invoke新規作成時DataSet(ByVal NewDate As Date, ByVal NewK1Data As cデータ_計画書_計画書1, ByVal NewService As String, ByVal Newひな型 As cデータ_日常業務_日誌_基本)
        ' Name and sex come from the cached client record; each property fetches that record
        ' again.
        mData.計画基準日 = NewDate
        mData.利用者氏名 = mCashManager.Get利用者情報(mFirstCare_共通情報.Selected利用者Key).simei
        mData.利用者性別 = mCashManager.Get利用者情報(mFirstCare_共通情報.Selected利用者Key).seibetu
        ' An empty plan list means this is the client's first plan, so its first-created date is
        ' the new base date; otherwise 初回作成日 keeps its value.
        If クライアントForm.cmb計画作成日.Items.Count = 0 Then
            mData.初回作成日 = NewDate
        End If
    End Sub
    Public Overrides Sub 利用者リスト更新()
        ' Passes this table's plan-number and base-date columns and the matching client-list
        ' columns, so the client list shows this client's latest preventive plan number and date.
        mBrivariaModule.利用者個人_計画書作成日_update(DB_TBL_NAME _
                                                      , "計画書番号" _
                                                      , "サービス計画書_予防_作成番号" _
                                                      , "計画基準日" _
                                                      , "サービス計画書_予防_作成日" _
                                                      , False _
                                                      , "" _
                                                      , Nothing)
        MyBase.利用者リスト更新()
    End Sub
    ''' <summary>
    ''' Runs the same fill as the copy button, passing Nothing for sender and e, which that handler
    ''' never reads; the family-diagram question therefore also appears on every new plan.
    ''' </summary>
    Public Overrides Sub 新規作成時の処理()
        クライアントForm_現在情報複写Click(Nothing, Nothing)

    End Sub
    Public Overrides Sub 新規作成のデータ複写後の処理()
        With クライアントForm
            ' Clearing the list selection detaches the screen from the source plan before the base
            ' date is set to the new date.
            .cmb計画作成日.SelectedIndex = -1
            mData.計画基準日 = NewDate
            .Date計画基準日._My日付 = NewDate

            'データ複写
            Me.LoadCopyYobouData()
            mData.複写フラグ = True
        End With
    End Sub
    Public Overrides Function InovkeSave利用者リスト更新前(isNew As Boolean) As Boolean
        ' Copies are written only for a new plan and before the client list is refreshed; a plan
        ' made without the copy step gets blank documents, not those of an earlier copy. This
        ' always returns True.
        If isNew Then
            If Not Is複写 Then
                mData2 = New cデータ_予防計画書_基本情報2 : mData3 = New cデータ_予防_基本チェックリスト
                mData4 = New cデータ_予防計画書_支援計画表 : mData5 = New cデータ_予防計画書_サービス評価表
            End If
            SaveCopyYobouData()
        End If
        Return True
    End Function
    ''' <summary>
    ''' After the base handles the selection, the index is stored module-wide so the constructor of
    ''' the next instance can restore it.
    ''' </summary>
    Public Overrides Sub クライアントForm_DataListSelected(sender As Object, e As System.EventArgs)
        MyBase.クライアントForm_DataListSelected(sender, e)
        mBrivariaModule.m予防計画書SelectedIndex = mSelIndex
    End Sub
    ''' <summary>
    ''' The flag is handed to the page button after カテゴリ別共通リスト_Clicking has run; isCancel is never
    ''' set here, so the page change is not blocked.
    ''' </summary>
    Private Sub クライアントForm_計画書PageButtonsCliking(ByVal sender As MyButton, ByRef isCancel As Boolean)
        Dim 変更フラグ As Boolean
        カテゴリ別共通リスト_Clicking(変更フラグ)
        クライアントForm.My予防_計画書PageButton1.変更フラグ = 変更フラグ
    End Sub
    ''' <summary>
    ''' The four sibling documents start empty; they hold data only after LoadCopyYobouData, and
    ''' SaveCopyYobouData writes whatever they hold at save time.
    ''' </summary>
    Private mData2 As New cデータ_予防計画書_基本情報2
    Private mData3 As New cデータ_予防_基本チェックリスト
    Private mData4 As New cデータ_予防計画書_支援計画表
    Private mData5 As New cデータ_予防計画書_サービス評価表
    ''' <summary>
    ''' Built from the weekly plan's base and schedule table names; LoadCopyYobouData builds a new
    ''' one each time so that no earlier load carries over.
    ''' </summary>
    Private mData6 As New cデータ_計画書_計画書3("T_サービス計画_予防_週間計画表01_基本", "T_サービス計画_予防_週間計画表02_スケジュール")
    ''' <summary>
    ''' Each document is read by foreign key from its own table; the four loads do not depend on one
    ''' another.
    ''' </summary>
    Private Sub LoadCopyYobouData()


        mData2.LoadData("T_サービス計画_予防_基本情報2", String.Format("[FK_計画_基準]='{0}'", mData.PK_計画_基準), "")
        mData3.LoadData("T_サービス計画_予防_基本チェックリスト", String.Format("[FK_計画_基準]='{0}'", mData.PK_計画_基準), "")
        mData4.LoadData("T_サービス計画_予防_支援計画表01_基本", String.Format("[FK_計画_基準]='{0}'", mData.PK_計画_基準), "")
        mData5.LoadData("T_サービス計画_予防_サービス評価表01_基本", String.Format("[FK_計画_基準]='{0}'", mData.PK_計画_基準), "")

        If mBrivariaModule.Is予防サービス評価表を複写しない Then
            ' ReDim without Preserve drops the loaded evaluation rows and leaves three default
            ' elements (indices 0 to 2), so the evaluation sheet is saved without the source rows.
            ReDim mData5.詳細行データ(2)
        End If

        mData6 = New cデータ_計画書_計画書3("T_サービス計画_予防_週間計画表01_基本", "T_サービス計画_予防_週間計画表02_スケジュール")
        mData6.LoadData("T_サービス計画_予防_週間計画表01_基本", String.Format("[FK_計画_基準] = '{0}'", mData.PK_計画_基準), "")

    End Sub
    ''' <summary>
    ''' Each document is tied to the new plan through FK_計画_基準, FK_利用者, 計画書番号 and the base date, and
    ''' given a fresh GUID as 更新キー, so it is saved as a separate record and does not overwrite the
    ''' source plan's.
    ''' </summary>
    Private Sub SaveCopyYobouData()
        mData2.FK_計画_基準 = mData.PK_計画_基準
        mData2.FK_利用者 = mData.FK_利用者
        mData2.計画変更日 = mData.計画基準日
        mData2.計画書番号 = mData.計画書番号
        mData2.更新キー = System.Guid.NewGuid.ToString
        mData2.SaveData(True, "", "")

        mData3.FK_計画_基準 = mData.PK_計画_基準
        mData3.FK_利用者 = mData.FK_利用者
        mData3.計画変更日 = mData.計画基準日
        mData3.計画書番号 = mData.計画書番号
        mData3.更新キー = System.Guid.NewGuid.ToString
        mData3.SaveData(True, "", "")

        mData4.FK_計画_基準 = mData.PK_計画_基準
        mData4.FK_利用者 = mData.FK_利用者
        mData4.計画変更日 = mData.計画基準日
        mData4.計画書番号 = mData.計画書番号
        mData4.更新キー = System.Guid.NewGuid.ToString
        mData4.SaveData(True, "", "")

        mData5.FK_計画_基準 = mData.PK_計画_基準
        mData5.FK_利用者 = mData.FK_利用者
        mData5.計画変更日 = mData.計画基準日
        mData5.計画書番号 = mData.計画書番号
        mData5.更新キー = System.Guid.NewGuid.ToString
        mData5.SaveData(True, "", "")

        If Is複写 Then
            Dim wk As New List(Of c週間DB_計画書)
            mData6.FK_利用者 = mData.FK_利用者
            mData6.FK_計画_基準 = mData.PK_計画_基準
            mData6.計画書番号 = mData.計画書番号
            mData6.更新キー = System.Guid.NewGuid.ToString
            Dim 週間データ As c週間DB_計画書
            ' The clones go into wk first and are added to the shared 計画書_週間リスト only after the
            ' loop, so that list is not changed while it is being enumerated. The source entries
            ' stay in the list beside the clones, which carry the new plan key.
            For Each 週間データ In cデータ_計画書_計画書3.計画書_週間リスト
                Dim 新データ As New c週間DB_計画書
                新データ.Clone(週間データ)
                新データ.FK_計画_基準 = mData.PK_計画_基準
                wk.Add(新データ)
            Next
            For Each 週間データ In wk
                cデータ_計画書_計画書3.計画書_週間リスト.Add(週間データ)
            Next
            mData6.SaveData(True, "", "")
        End If

    End Sub
    ''' <summary>
    ''' Filled by CreateInfo and read by the copy handlers; every handler calls CreateInfo first, so
    ''' these match the currently selected client.
    ''' </summary>
    Private jjV2 As cCashJigyosyo
    Private Houkatsu As cCashJigyosyo
    Private cr As cCashRiyosya
    Private ch As cCashHokensyo
    Private Sub CreateInfo()
        cr = mCashManager.Get利用者情報(mFirstCare_共通情報.Selected利用者Key)
        ' Takes the insurance record valid at the fixed cutoff date in this call, not at the plan
        ' date.
        ch = cr.GetHokensyoInf(#12/31/2099#, False, "")

        ' The office key is JigyosyoNo43_Jno_1 followed by "_0"; for example, "A1" gives "A1_0".
        ' The second lookup fills Houkatsu from HokatuJigyosyoNo.
        mCashManager.Get_サービス事業所情報_PK_Key(ch.JigyosyoNo43_Jno_1 & "_" & "0", jjV2)  '計画作成事業所
        mCashManager.Get_サービス事業所情報_PK_Key(ch.HokatuJigyosyoNo, Houkatsu) '地域包括
    End Sub
    Private Sub クライアントForm_現在情報複写Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim 地域包括 As cComboData
        Dim 作成事業所 As cComboData
        Dim 作成担当者 As cComboData

        CreateInfo()

        With クライアントForm
            .Date生年月日._My日付 = cr.birth
            ' Age is computed from the date just set, by the same call as in the birth date
            ' handler, so the two stay in step.
            .txt年齢.Text = CStr(fc.d日付関係.年齢(.Date生年月日._My日付, Date.MinValue))
            .hist本人_都道府県._Myデータ取得または設定 = cr.JusyoKen
            .hist本人_市区町村._Myデータ取得または設定 = cr.JusyoSiku
            ' Address parts are joined and cut to the box's MaxLength; for example, 14 characters
            ' into a 10-character box keeps the first 10.
            .txt利用者住所.Text = Left(cr.JusyoSonota1 & cr.JusyoSonota2, .txt利用者住所.MaxLength)
            .txt利用者TEL.Text = cr.TEL
            .txt利用者FAX.Text = cr.FAX
            .zip本人._My郵便番号 = cr.yubinNo

            ' Sex is found by substring; if the value holds neither character, both radio buttons
            ' keep their current state.
            If InStr(cr.seibetu, "男") > 0 Then
                .rb男性.Checked = True
            ElseIf InStr(cr.seibetu, "女") > 0 Then
                .rb女性.Checked = True
            End If

            ' Maps the insurance record's application type onto one of the three items of the 申請区分
            ' list, with blank for any other value.
            If InStr(ch.SinseiKubun, "認定済") > 0 Then
                .cmb申請区分.Text = "認定済み"
            ElseIf InStr(ch.SinseiKubun, "申請中") > 0 Then
                .cmb申請区分.Text = "申請中"
            Else
                .cmb申請区分.Text = ""
            End If

            .cmb要介護度.Text = ch.Yokaigodo
            .date認定年月日._My日付 = ch.NinteiBi

            .Date有効FROM._My日付 = ch.HihokensyaKihonInfoV2.適用開始日V2(False)
            .Date有効TO._My日付 = ch.HihokensyaKihonInfoV2.適用終了日V2(False)

            ' Each combo is searched for the item whose 内部キー equals the cached key; with no match,
            ' the current selection is left unchanged.
            For Each 作成事業所 In .cmb計画作成事業所.Items
                If ch.SiteiJigyosyoNo43_Jno = 作成事業所.内部キー Then
                    .cmb計画作成事業所.SelectedItem = 作成事業所
                    Exit For
                End If
            Next

            For Each 地域包括 In .cmb地域包括.Items
                If Houkatsu.PK_サービス事業者 = 地域包括.内部キー Then
                    .cmb地域包括.SelectedItem = 地域包括
                    Exit For
                End If
            Next


            For Each 作成担当者 In .cmb作成担当者.Items
                If cr.TantosyaId = 作成担当者.内部キー Then
                    .cmb作成担当者.SelectedItem = 作成担当者
                    Exit For
                End If
            Next

            ' Asks before overwriting, because Data2Screen replaces the family diagram already on
            ' the form.
            If MessageBox.Show("「基本情報」から家族図を取得しますか？", "FirstCare", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

                .My家族図_画面用1.Data2Screen(mBrivariaModule.Get家族構成図From基本情報(mFirstCare_共通情報.Selected利用者Key), False)
            End If
        End With
    End Sub
    ''' <summary>
    ''' Copies contact 1 into the visitor fields; the handler below copies the same contact into
    ''' emergency contact 1, and the last one copies contact 2 into emergency contact 2, each
    ''' cutting the address to its box's MaxLength.
    ''' </summary>
    Private Sub クライアントForm_連絡先1から複写_1Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        CreateInfo()
        With クライアントForm
            .txt来所者氏名.Text = cr.Renraku1_Simei
            .txt来所者続柄.Text = cr.Renraku1_Kankei

            .hist来所者_都道府県._Myデータ取得または設定 = cr.Renraku1_JusyoKen
            .hist来所者_市区町村._Myデータ取得または設定 = cr.Renraku1_JusyoSiku
            .txt来所者住所.Text = Left(cr.Renraku1_JusyoSonota1 & cr.Renraku1_JusyoSonota2, .txt来所者住所.MaxLength)
            .txt来所者TEL.Text = cr.Renraku1_TEL
            .zip来所者._My郵便番号 = cr.Renraku1_YubinNo
        End With
    End Sub
    Private Sub クライアントForm_連絡先1から複写_2Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        CreateInfo()
        With クライアントForm
            .txt連絡先1_氏名.Text = cr.Renraku1_Simei
            .txt連絡先1_続柄.Text = cr.Renraku1_Kankei

            .hist緊急連絡先1_都道府県._Myデータ取得または設定 = cr.Renraku1_JusyoKen
            .hist緊急連絡先1_市区町村._Myデータ取得または設定 = cr.Renraku1_JusyoSiku
            .txt連絡先1_住所.Text = Left(cr.Renraku1_JusyoSonota1 & cr.Renraku1_JusyoSonota2, .txt連絡先1_住所.MaxLength)
            .txt連絡先1_TEL.Text = cr.Renraku1_TEL
            .zip緊急連絡先1._My郵便番号 = cr.Renraku1_YubinNo
        End With
    End Sub
    Private Sub クライアントForm_連絡先2から複写Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        CreateInfo()
        With クライアントForm
            .txt連絡先2_氏名.Text = cr.Renraku2_Simei
            .txt連絡先2_続柄.Text = cr.Renraku2_Kankei

            .hist緊急連絡先2_都道府県._Myデータ取得または設定 = cr.Renraku2_JusyoKen
            .hist緊急連絡先2_市区町村._Myデータ取得または設定 = cr.Renraku2_JusyoSiku
            .txt連絡先2_住所.Text = Left(cr.Renraku2_JusyoSonota1 & cr.Renraku2_JusyoSonota2, .txt連絡先2_住所.MaxLength)
            .txt連絡先2_TEL.Text = cr.Renraku2_TEL
            .zip緊急連絡先2._My郵便番号 = cr.Renraku2_YubinNo
        End With
    End Sub
    ''' <summary>
    ''' Keeps the age box in step when the birth date is edited by hand or set by the copy handler.
    ''' </summary>
    Private Sub クライアントForm_Date生年月日Changed(ByVal sender As System.Object, ByVal e As System.EventArgs)
        With クライアントForm
            .txt年齢.Text = CStr(fc.d日付関係.年齢(.Date生年月日._My日付, Date.MinValue))
        End With
    End Sub

    ''' <summary>
    ''' Tells the shared screen logic to show the client information list for this screen.
    ''' </summary>
    Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
        Return en.XXリスト表示.利用者情報リスト
    End Function
End Class
