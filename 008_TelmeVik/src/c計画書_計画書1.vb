' Drives the first-sheet care plan screen: it binds the f計画書_計画書1 form to the shared plan-screen
' base class and edits one record of T_サービス計画_居宅_計画書1 through mData. The constructor creates the
' form, wires handlers and builds mData from the base control list. InvokeMakeList then loads the
' selected user's plans into mViewList, newest first, and InvokeMakeListData formats each one for
' the date combo. New plans are prefilled from cached user, insurance and office data. When a plan
' is copied, 新規作成のデータ複写後の処理 must run before InovkeSave利用者リスト更新前, because it loads the weekly plan
' mData3 that the save then duplicates under the new plan key.
Imports Pelsalia.Reports
Imports Pelsalia.Reports.ConvertText

Imports FLB = Pelsalia.FoListBuilder


Imports FcFaxProvider
Public Class c計画書_計画書1
    Inherits TelmeVik.Abstract画面_基本_計画書関連

    ''' <summary>
    ''' Set to Nothing by クライアントForm_Nothing; 画面_利用者パネル and 画面_DataSelectList dereference it, so
    ''' they must not be read after that.
    ''' </summary>
    Private WithEvents クライアントForm As f計画書_計画書1

    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub
#Region "I_基本_計画書関連_クライアントForm プロパティ"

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

    Public Overrides ReadOnly Property 画面_DataSelectList() As System.Windows.Forms.ComboBox

        Get
            Return クライアントForm.cmb計画作成日
        End Get
    End Property
#End Region
#Region "I_クライアントForm_計画書関連 プロパティ"

    ''' <summary>
    ''' One name feeds the list query, the context menu, the data object and the latest-plan update
    ''' in 利用者リスト更新.
    ''' </summary>
    Public Const DB_TBL_NAME As String = "T_サービス計画_居宅_計画書1"
    ''' <summary>
    ''' The record being edited. It is built once in New over the same control list the base class
    ''' uses, and the base reaches it through PropData.
    ''' </summary>
    Private mData As cデータ_計画書_計画書1

    Private m印刷処理クラス As c印刷_サービス計画_居宅サービス計画_1_2_3

    ''' <summary>
    ''' The weekly plan loaded only after a copy; it stays Nothing until 新規作成のデータ複写後の処理 runs.
    ''' </summary>
    Private mData3 As cデータ_計画書_計画書3

#End Region
#Region "I_クライアントForm_計画書関連 初期化関数"

    Public Sub New()
        クライアントForm = f計画書_計画書1
        ' The form must be assigned first, because the ignored-control list and AddHandler_Sub
        ' both read its controls.
        m無視するコントロール = {クライアントForm.My居宅_計画書PageButton1}
        'AddHandlerサブルーチン
        AddHandler_Sub()

        'クライアントForm のPublic 変数へのセット
        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True

        Dim controlList As List(Of cItemData) = MyBase.CreateControlList
        SetContextMenu(DB_TBL_NAME, controlList, "")
        ' controlList is created by the base before mData, so the data object and the screen bind
        ' the same item list.
        mData = New cデータ_計画書_計画書1(controlList, DB_TBL_NAME)

        ' Restores the selection index kept in m計画書1SelectedIndex; it is written back on every
        ' list selection.
        mSelIndex = m計画書1SelectedIndex
        '認証していない場合非表示
        クライアントForm.gb小規模多機能.Visible = fc.Is小規模多機能版_認証済み
        ' On the composite-service version, the small multi-function wording in the checkbox label
        ' is swapped for the composite wording.
        If fc.Is複合型サービス版_認証済み = True Then
            クライアントForm.CheckBox1.Text = Replace(クライアントForm.CheckBox1.Text, "小規模多機能", "複合型サービス")
        End If
    End Sub
    ''' <summary>
    ''' The office-change handler is detached while the base loads a record, so filling cmb支援事業所名
    ''' does not overwrite the saved address fields with cached office data.
    ''' </summary>
    Public Overrides Sub クライアントForm_DataListSelected(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'Base Class の読込処理------ここから
        RemoveHandler クライアントForm.cmb支援事業所名.SelectedValueChanged, AddressOf クライアントForm_cmb支援事業所名_ValueChanged
        MyBase.クライアントForm_DataListSelected(sender, e)    'まず基本処理を行う
        AddHandler クライアントForm.cmb支援事業所名.SelectedValueChanged, AddressOf クライアントForm_cmb支援事業所名_ValueChanged
        m計画書1SelectedIndex = mSelIndex
    End Sub

    Public Overrides ReadOnly Property PropData() As cデータ_基本
        Get
            'リスト取得時
            Return mData
        End Get
    End Property

    Public Overrides Sub AddHandler_Sub()
        MyBase.AddHandler_Sub()
        '計画書用追加処理はここに…必要か？…クライアントイベントにあるで。
        AddHandler クライアントForm.btn複写.Click, AddressOf クライアントForm_btn複写Click
        AddHandler クライアントForm.txt居宅S計画1_方針.SizeChanged, AddressOf クライアントForm_TextBoxSizeChanged
        AddHandler クライアントForm.txt居宅S計画1_意見.SizeChanged, AddressOf クライアントForm_TextBoxSizeChanged
        AddHandler クライアントForm.txt居宅S計画1_意向.SizeChanged, AddressOf クライアントForm_TextBoxSizeChanged
        AddHandler クライアントForm.txt居宅S計画1_ケアマネ特記.SizeChanged, AddressOf クライアントForm_TextBoxSizeChanged
    End Sub

    ''' <summary>
    ''' Tags are matched with InStr, so one tag can hit several blocks; each block clears the items
    ''' first, so the last matching block wins.
    ''' </summary>
    Public Overrides Sub bcInitCombo(ByVal combo As System.Windows.Forms.ComboBox)

        MyBase.bcInitCombo(combo) 'これを忘れるとイベントコンボボックスの初期化されない。
        If combo Is Nothing OrElse combo.Tag Is Nothing Then
            Exit Sub
        End If


        Dim tagstr As String = CType(combo.Tag, String)
        Dim item() As String
        Dim name As String = combo.Name


        item = Nothing

        With combo

            If InStr(tagstr, "介護区分") > 0 Then
                .Items.Clear()
                .Items.Add(New cComboData("", ""))
                ' With small multi-function authorised, the care-level combo holds 8 entries:
                ' blank, 要支援１-２ and 要介護１-５. Otherwise it holds 6.
                If fc.Is小規模多機能版_認証済み = True Then
                    .Items.Add(New cComboData("要支援１", "要支援１"))
                    .Items.Add(New cComboData("要支援２", "要支援２"))
                End If
                .Items.Add(New cComboData("要介護１", "要介護１"))
                .Items.Add(New cComboData("要介護２", "要介護２"))
                .Items.Add(New cComboData("要介護３", "要介護３"))
                .Items.Add(New cComboData("要介護４", "要介護４"))
                .Items.Add(New cComboData("要介護５", "要介護５"))
            End If


            If InStr(tagstr, "支援事業所_番号") > 0 Then
                .Items.Clear()
                ' This loop variable hides the mData field. An office is listed only when it has a
                ' PK, has 有効フラグ set and GetTantoService(43) is true. The key 事業所番号 is what the
                ' prefill and the change handler look up.
                For Each mData As cCashJigyosyo In mCashManager.mJigyosyoJoho_V2
                    If mData IsNot Nothing AndAlso mData.PK_サービス事業者 <> "" AndAlso _
                       mData.GetTantoService(43) AndAlso mData.有効フラグ <> "" Then
                        .Items.Add(New cComboData(mData.GetKobetuMeisyo(43), mData.事業所番号))
                    End If
                Next
            End If

            If InStr(tagstr, "計画作成者コード") > 0 Then
                .Items.Clear()
                ' Staff are shown as "Sei Mei" and keyed by SyokuinCode, which the prefill matches
                ' against the user's TantosyaId.
                For Each mData As cデータ_ログイン In mCashManager.mSyokuinJoho
                    '有効なデータのみ取得
                    If mData IsNot Nothing AndAlso mData.IsYuko Then
                        .Items.Add(New cComboData(mData.Sei & " " & mData.Mei, mData.SyokuinCode))
                    End If
                Next mData
            End If

        End With

    End Sub
    ''' <summary>
    ''' This screen prints sheet 1 only: it is the only sheet checked and enabled, and only its
    ''' options stay enabled.
    ''' </summary>
    Protected Overrides Sub 印刷処理クラス_ダイアログLoad(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim d As Dlg印刷_サービス計画_居宅サービス計画_1_2_3 = CType(sender, Dlg印刷_サービス計画_居宅サービス計画_1_2_3)
        With d
            .chkサービス計画書1.Checked = True
            .chkサービス計画書2.Checked = False
            .chk週間計画表.Checked = False
            .chk担当者会議.Checked = False
            .chk照会内容.Checked = False
            .chkモニタリング.Checked = False

            .chkサービス計画書1.Enabled = True
            .chkサービス計画書2.Enabled = False
            .chk週間計画表.Enabled = False
            .chk担当者会議.Enabled = False
            .chk照会内容.Enabled = False
            .chkモニタリング.Enabled = False

            .chk計画書1事業者用.Enabled = True
            .chk交付者署名.Enabled = True
            .chk利用者同意署名.Enabled = True

            .chk計画書2改ページしない.Enabled = False
            .chk担当者会議_出席者捺印欄.Enabled = False
            .chkモニタリング記録者.Enabled = False

        End With
    End Sub
    Protected Overrides Sub Create印刷処理クラスインスタンス()
        ' The print class receives the whole list and the current index, so it prints the selected
        ' plan in landscape along with its base plan key.
        m印刷処理クラス = New c印刷_サービス計画_居宅サービス計画_1_2_3(クライアントForm,
                                                     mFirstCare_共通情報.Selected利用者Key,
                                                     mViewList, mSelIndex, en.印刷_方向.よこ, mData, mData.FK_計画_基準)
    End Sub

    Protected Overrides ReadOnly Property 印刷処理クラス() As I印刷_計画書系_基本
        Get
            Return m印刷処理クラス
        End Get
    End Property

    Public Overrides Function InvokeClearData() As Boolean
        MyBase.InvokeClearData()

        クライアントForm.lbl_Name.Text = ""
    End Function


    Public Overrides Sub InvokeEnabledControls(ByRef itemList As System.Collections.Generic.List(Of cItemData), ByVal isEnabled As Boolean)
        MyBase.InvokeEnabledControls(itemList, isEnabled)

        With クライアントForm
            .btn印刷.Enabled = isEnabled
        End With
    End Sub
#End Region
#Region "I_クライアントForm_計画書関連 処理関数"
    Public Overrides Sub InvokeMakeList(Optional ByVal findStr As String = "", _
                                        Optional ByVal key1 As String = "", _
                                        Optional ByVal key2 As String = "", _
                                        Optional ByVal key3 As String = "", _
                                        Optional ByVal key4 As String = "", _
                                        Optional ByVal orderStr As String = "")

        ' The user key has its quotes doubled before it goes into the filter. Sorting by 計画書番号
        ' descending puts the newest plan at index 0.
        mViewList = cデータ_基本.MakeList(Of cデータ_計画書_計画書1)(DB_TBL_NAME, _
                                                        String.Format("[FK_利用者] = '{0}'", Replace(mFirstCare_共通情報.Selected利用者Key, "'", "''")), _
                                                        "[計画書番号] desc", "")
        MyBase.InvokeMakeList()
    End Sub


    ''' <summary>
    ''' The combo text is a prefix, the two-digit plan number and the Japanese-era change date. For
    ''' example, small multi-function plan 3 gives "小:03 …", or "複:03 …" on the composite version;
    ''' other plans get three spaces. The value is 更新キー.
    ''' </summary>
    Public Overrides Function InvokeMakeListData(ByVal d As cデータ_基本) As cComboData
        Dim Inmaki As String = Space(3)
        Dim mdata As cデータ_計画書_計画書1
        mdata = CType(d, Global.TelmeVik.cデータ_計画書_計画書1)
        If mdata.Is小規模多機能計画 Then
            Inmaki = "小:"
            If fc.Is複合型サービス版_認証済み = True Then '複合
                Inmaki = Replace(Inmaki, "小", "複")
            End If
        End If
        Return New cComboData(Inmaki & Format(mdata.計画書番号, "0#") & " " & fc.d日付関係.和暦YMD(mdata.S計画変更日, False), mdata.更新キー)
    End Function


    Public Overrides Sub Invoke新規作成時DataSet(ByVal NewDate As DateTime, _
                                                 ByVal NewK1Data As cデータ_計画書_計画書1, _
                                                 ByVal NewService As String, _
                                                 ByVal Newひな型 As cデータ_日常業務_日誌_基本)

        mData.計画基準日 = NewDate
        mData.S計画変更日 = NewDate

        mData.FK_利用者 = mFirstCare_共通情報.Selected利用者Key
        mData.姓名 = mCashManager.Get利用者情報(mFirstCare_共通情報.Selected利用者Key).simei
        With クライアントForm
            ' An empty date combo means this is the user's first plan, so the new date becomes the
            ' first-creation date.
            If .cmb計画作成日.Items.Count = 0 Then
                'このサービス計画が１枚目の場合、作成日を入力する
                mData.初回計画作成日 = NewDate
                mData.介護利用状況_初回 = True
            Else
                ' Otherwise the first-creation date is taken from the change date of the user's
                ' plan number 1, and the record is marked as continued use.
                Dim work As New cデータ_計画書_計画書1
                work.LoadData("", String.Format("[FK_利用者] = '{0}' And [計画書番号] = 1", _
                                                Replace(mFirstCare_共通情報.Selected利用者Key, "'", "''")), "")

                mData.初回計画作成日 = work.S計画変更日
                mData.介護利用状況_継続 = True
            End If
        End With
    End Sub

    Public Overrides Sub 利用者リスト更新()
        利用者個人_計画書作成日_update(DB_TBL_NAME, "計画書番号", "サービス計画書_最新作成番号", "S計画変更日", _
                            "サービス計画書_最新作成日", False, "", Nothing)
        c計画書_サービス担当者会議.利用者リスト更新_担当者会議()
        c計画書_照会内容.利用者リスト更新_照会内容("")
        c計画書_モニタリング評価.利用者リスト更新_モニタリング評価("")
        MyBase.利用者リスト更新()
    End Sub
    Public Overrides Sub 新規作成時の処理()
        クライアントForm_New時利用者情報取得()
    End Sub

    Public Overrides Sub 新規作成のデータ複写後の処理()
        With クライアントForm
            ' Clearing the selection makes the copied content act as a new, unsaved record dated
            ' NewDate.
            .cmb計画作成日.SelectedIndex = -1
            .DateS計画変更日._My日付 = NewDate

            .Date初回計画作成日._My日付 = mData.初回計画作成日

            mData.計画基準日 = NewDate
            ' Loads the weekly plan rows for mData.FK_計画_基準 as it stands right after the copy. The
            ' save step re-keys them to the new plan.
            mData3 = New cデータ_計画書_計画書3("T_サービス計画_居宅_週間計画表_01基本", "T_サービス計画_居宅_週間計画表_02スケジュール")

            mData3.LoadData("T_サービス計画_居宅_週間計画表_01基本", _
                                                String.Format("[FK_計画_基準] = '{0}'", Replace(mData.FK_計画_基準, "'", "''")), "")

        End With
    End Sub
    Public Overrides Function InovkeSave利用者リスト更新前(ByVal isNew As Boolean) As Boolean
        ' Only a new record made by copying touches the weekly plan; every other save passes
        ' straight through as True.
        If isNew And Is複写 Then

            mData3.FK_計画_基準 = mData.FK_計画_基準
            mData3.計画書番号 = mData.計画書番号

            ' A fresh update key makes the copied weekly plan save as its own record instead of
            ' overwriting the source.
            mData3.更新キー = System.Guid.NewGuid.ToString
            Dim w As New List(Of c週間DB_計画書)

            ' The copies are gathered in w first, because adding to 計画書_週間リスト while a For Each
            ' walks it would throw.
            For Each old As c週間DB_計画書 In cデータ_計画書_計画書3.計画書_週間リスト
                Dim wk As New c週間DB_計画書
                wk.Clone(old)
                wk.FK_計画_基準 = mData.FK_計画_基準
                w.Add(wk)
            Next
            For Each new1 As c週間DB_計画書 In w
                Call cデータ_計画書_計画書3.計画書_週間リスト.Add(new1)
            Next


            ' The caller gets the weekly plan's save result, so a failed copy reports False.
            If mData3.SaveData(True, "", "") Then
                Return True
            Else
                Return False
            End If
        End If

        Return True
    End Function

    Private mSelIndex As Integer
    ''' <summary>
    ''' The copy button reruns the prefill, refreshing user, insurance and office fields from the
    ''' cache.
    ''' </summary>
    Private Sub クライアントForm_btn複写Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        クライアントForm_New時利用者情報取得()
    End Sub

    Public Overrides Sub InvokeData2Screen()
        MyBase.InvokeData2Screen()

        With クライアントForm
            .lbl_Name.Text = mCashManager.Get利用者情報(mData.FK_利用者).simei
        End With
    End Sub
    Private Sub クライアントForm_New時利用者情報取得()
        Dim cR As cCashRiyosya
        Dim cH As cCashHokensyo
        Dim cJ As cCashJigyosyo
        Dim sTmp As String
        Dim i As Integer

        'ユーザの報告書を開いた・・・事だ。
        cR = mCashManager.Get利用者情報(mFirstCare_共通情報.Selected利用者Key)
        ' Insurance data is requested as of 2099-12-31; its 43 office number selects both the
        ' office record and the office combo entry.
        cH = cR.GetHokensyoInf(DateSerial(2099, 12, 31), False, "")
        'cCashJigyosyを取得
        cJ = cShima共通メソッド.Get事業所情報From番号(43, cH.SiteiJigyosyoNo43_Jno)

        With クライアントForm
            .txt被保険者番号.Text = cH.HihoNo
            .txt利用者氏名.Text = cR.Sei & " " & cR.Mei
            ' Only the two exact values set a gender button; any other value leaves both buttons
            ' as they were.
            If cR.seibetu = "男性" Then
                .rb男性.Checked = True
            ElseIf cR.seibetu = "女性" Then
                .rb女性.Checked = True
            End If
            .date生年月日._My日付 = cR.birth
            .zip利用者住所._My郵便番号 = cR.yubinNo
            .hist都道府県_利用者住所._Myデータ取得または設定 = cR.JusyoKen
            .hist市区町村_利用者住所._Myデータ取得または設定 = cR.JusyoSiku
            ' The joined address lines are cut to the textbox MaxLength, so long addresses lose
            ' their tail, not the save.
            .txt利用者_住所.Text = Left((cR.JusyoSonota1 & cR.JusyoSonota2), .txt利用者_住所.MaxLength)
            i = 0
            Dim s As Boolean = False
            ' Index search over the staff combo; no match for TantosyaId leaves nothing selected.
            For Each wkItem As cComboData In .cmb計画作成者.Items
                With wkItem
                    If .内部キー = cR.TantosyaId Then
                        クライアントForm.cmb計画作成者.SelectedIndex = i
                        s = True
                        Exit For
                    End If
                End With
                i += 1
            Next
            If s = False Then
                .cmb計画作成者.SelectedIndex = -1
            End If

            Dim WKD As cComboData
            For Each WKD In .cmb支援事業所名.Items
                If cH.SiteiJigyosyoNo43_Jno = WKD.内部キー Then
                    ' Setting SelectedItem can raise the office-change handler, which writes the
                    ' same address fields again below.
                    .cmb支援事業所名.SelectedItem = WKD
                    Exit For
                End If
            Next
            .zip支援事業所._My郵便番号 = cJ.住所_郵便番号
            .hist支援事業所_都道府県._Myデータ取得または設定 = cJ.住所_都道府県
            .hist支援事業所_市区町村._Myデータ取得または設定 = cJ.住所_市区町村
            .txt住所.Text = Left((cJ.住所_その他 & cJ.住所_その他2), .txt住所.MaxLength)


            ' 認定 is tested before 申請, so a value containing both words selects 認定済.
            If InStr(cH.SinseiKubun, "認定") > 0 Then
                .op認定済.Checked = True
            ElseIf InStr(cH.SinseiKubun, "申請") > 0 Then
                .Op申請中.Checked = True
            End If
            If .cmb計画作成日.Items.Count = 0 Then
                '計画作成日が無かったら、初回
                .Chk初回.Checked = True
            End If
            .Date認定日._My日付 = cH.NinteiBi
            .Date有効FROM._My日付 = cH.Limited(False)
            .Date有効TO._My日付 = cH.syuryoBi '無期限対応
            .Cmb要介護度.Text = cH.Yokaigodo
            '意見欄
            If "" <> cH.Sinsakai Then
                .txt居宅S計画1_意見._MyText = cH.Sinsakai
            End If

        End With
    End Sub
    ''' <summary>
    ''' Each group box is kept 15 px taller than its textbox and stacked below the previous one with
    ''' a 5 px gap; e.g. 意向 at top 10 with a 100 px box gives a 115 px group and puts 意見 at 130.
    ''' </summary>
    Private Sub クライアントForm_TextBoxSizeChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        With クライアントForm
            .gb意向.Height = .txt居宅S計画1_意向.Height + 15
            .gb意見.Height = .txt居宅S計画1_意見.Height + 15
            .gb方針.Height = .txt居宅S計画1_方針.Height + 15
            .gb特記事項.Height = .txt居宅S計画1_ケアマネ特記.Height + 15
            .gb意見.Top = .gb意向.Top + .gb意向.Height + 5
            .gb方針.Top = .gb意見.Top + .gb意見.Height + 5
            .gb特記事項.Top = .gb方針.Top + .gb方針.Height + 5
        End With
    End Sub

    ''' <summary>
    ''' Formプログラムの開始（mainjinからの起動）
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Sub クライアントForm_Myプログラム開始()
        MyBase.クライアントForm_Myプログラム開始()
        ' Cleared after the base start-up, so values loaded during start-up do not count as user
        ' edits.
        IsUpdate = False
    End Sub


    ''' <summary>
    ''' Refreshes the office address fields from the cache whenever a different office is picked; no
    ''' selection leaves them untouched.
    ''' </summary>
    Private Sub クライアントForm_cmb支援事業所名_ValueChanged(ByVal sender As System.Object, _
                        ByVal e As System.EventArgs)
        '↓支援事業所が変わったときも拾えるように追加
        If クライアントForm.cmb支援事業所名.SelectedItem IsNot Nothing Then
            Dim cmbData As cComboData = DirectCast(クライアントForm.cmb支援事業所名.SelectedItem, Global._請求viewer.cComboData)
            Dim cJ As cCashJigyosyo
            'cCashJigyosyを取得
            cJ = cShima共通メソッド.Get事業所情報From番号(43, cmbData.内部キー)

            With クライアントForm
                .zip支援事業所._My郵便番号 = cJ.住所_郵便番号
                .hist支援事業所_都道府県._Myデータ取得または設定 = cJ.住所_都道府県
                .hist支援事業所_市区町村._Myデータ取得または設定 = cJ.住所_市区町村
                .txt住所.Text = Left((cJ.住所_その他 & cJ.住所_その他2), .txt住所.MaxLength)
            End With
        End If
    End Sub
#End Region
End Class
