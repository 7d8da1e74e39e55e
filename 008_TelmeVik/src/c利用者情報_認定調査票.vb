''' <summary>
'''利用者情報_認定調査票
''' </summary>
''' <remarks>
'''</remarks>
Public Class c利用者情報_認定調査票
    Inherits Abstract画面_基本_計画書関連

#Region "■利用者情報_認定調査票■"
    ''' <summary>
    ''' Table name shared by the context-menu setup, both data objects, the list query and the
    ''' per-user latest-number update, so all of them address the same table.
    ''' </summary>
    Public Const DB_TBL_NAME As String = "T_利用者情報_認定調査票"

    ''' <summary>
    ''' Declared WithEvents so the form's events can be handled here; the constructor creates it,
    ''' and every screen property and handler in this class reads its controls through this field.
    ''' </summary>
    Private WithEvents クライアントForm As f利用者情報_認定調査票
    ''' <summary>
    ''' The record that is loaded, saved and printed: the base class gets it through PropData, and
    ''' the print class is built over it.
    ''' </summary>
    Private mData As cデータ_利用者情報_認定調査票
    ''' <summary>
    ''' Scratch copy that subFrmCtrlClick overwrites from mData and then from the screen on every
    ''' recalculation, so scoring never writes into mData.
    ''' </summary>
    Private mData判定用 As cデータ_利用者情報_認定調査票

    Private Printer As c印刷_利用者情報_認定調査票_実行メソッド

    Private IsCtlChanged As Boolean = False
    ''' <summary>
    ''' Reset to zero each time InvokeClearData runs.
    ''' </summary>
    Private ChangeCount As Int32 = 0

    ''' <summary>
    ''' Drops this class's only reference to the form.
    ''' </summary>
    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub

    ''' <summary>
    '''基本情報クラスへの参照用プロバティー
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides ReadOnly Property 画面_クライアントForm() As System.Windows.Forms.Form
        Get
            ' Returns the form created in the constructor; it is Nothing after クライアントForm_Nothing
            ' has run.
            Return クライアントForm
        End Get
    End Property
    ''' <summary>
    ''' Gives the base class the user panel on this form.
    ''' </summary>
    Public Overrides ReadOnly Property 画面_利用者パネル() As My利用者パネル
        Get
            Return クライアントForm.My利用者パネル1
        End Get
    End Property
    ''' <summary>
    ''' Gives the base class the combo that lists saved surveys; InvokeMakeListData builds its
    ''' entries.
    ''' </summary>
    Public Overrides ReadOnly Property 画面_DataSelectList() As System.Windows.Forms.ComboBox
        Get
            Return クライアントForm.cmb認定調査作成日
        End Get
    End Property

#Region "作成"
    '■NEW(クライアントフォームのインスタンス作成)
    Public Sub New()
        ' The base constructor runs before the form exists, so everything below that touches
        ' クライアントForm must stay after the form is created.
        MyBase.New()
        ' クライアントFormの作成
        クライアントForm = New f利用者情報_認定調査票
        '無視するコントロールの設定
        ReDim m無視するコントロール(0)
        ' The ignore array holds exactly one control, the warning-code label that subFrmCtrlClick
        ' rewrites on every recalculation.
        m無視するコントロール(0) = クライアントForm.lblエラーコード

        ' Handlers are wired before the data classes are built and before the debug paralysis
        ' combo is filled, so filling that combo already reaches subFrmCtrlClick.
        AddHandler_Sub()

        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True

        'データクラスの作成
        Dim lst As List(Of cItemData)
        ' The control list comes from the base class and is shared by the context menus and by
        ' both data objects, so mData and mData判定用 read and write the same screen controls.
        lst = MyBase.CreateControlList()
        mBrivariaModule.SetContextMenu(DB_TBL_NAME, lst, "")

        mData = New cデータ_利用者情報_認定調査票(lst, DB_TBL_NAME)
        ' The judging copy is built from the same control list, so its Screen2Data call in
        ' subFrmCtrlClick reads exactly the fields mData would.
        mData判定用 = New cデータ_利用者情報_認定調査票(lst, DB_TBL_NAME)
        '利用者情報_認定調査票個別の処理始める


        If PropIni.IsDebug認定調査_中間評価項目 Then
            クライアントForm.gbDebug中間評価.Visible = True
        Else
            クライアントForm.gbDebug中間評価.Visible = False
        End If

        ' Debug paralysis choices. The internal keys are not in display order (the fourth item
        ' carries 3 and the third carries 4), so code must go by cComboData.内部キー, as
        ' subFrmCtrlClick does, and never by index.
        With クライアントForm.cmbDebug麻痺
            .Items.Add(New cComboData("ない", 1))
            .Items.Add(New cComboData("いずれか一肢のみ", 2))
            .Items.Add(New cComboData("左上下肢あるいは右上下肢", 4))
            .Items.Add(New cComboData("両下肢のみ", 3))
            .Items.Add(New cComboData("その他の四肢の麻痺", 5))
            ' Selecting index 0 makes key 1 the default and makes sure SelectedItem is never empty
            ' when subFrmCtrlClick casts it.
            .SelectedIndex = 0
        End With
        '利用者情報_認定調査票個別の処理終わり
    End Sub
#End Region

    Public Overrides ReadOnly Property PropData() As TelmeVik.cデータ_基本
        Get
            ' Exposes mData as the base data type so the shared load, save and clear logic works
            ' on this screen's record.
            Return mData
        End Get
    End Property

    Public Overrides Sub AddHandler_Sub()

        ' Base handlers are attached first; the handlers below only add screen-specific behavior
        ' on top.
        MyBase.AddHandler_Sub()
        '利用者情報_認定調査票個別の処理始める

        AddHandler クライアントForm.btn調査対象者設定.Click, AddressOf クライアントForm_現在情報複写Click
        ' All eleven paralysis and contracture boxes share one handler that keeps the "なし" box
        ' exclusive within its row.
        AddHandler クライアントForm.chk1_1_なし.Click, AddressOf クライアントForm_麻痺緊縮Check
        AddHandler クライアントForm.chk1_1_2.Click, AddressOf クライアントForm_麻痺緊縮Check
        AddHandler クライアントForm.chk1_1_3.Click, AddressOf クライアントForm_麻痺緊縮Check
        AddHandler クライアントForm.chk1_1_4.Click, AddressOf クライアントForm_麻痺緊縮Check
        AddHandler クライアントForm.chk1_1_5.Click, AddressOf クライアントForm_麻痺緊縮Check
        AddHandler クライアントForm.chk1_1_6.Click, AddressOf クライアントForm_麻痺緊縮Check

        AddHandler クライアントForm.chk1_2_なし.Click, AddressOf クライアントForm_麻痺緊縮Check
        AddHandler クライアントForm.chk1_2_2.Click, AddressOf クライアントForm_麻痺緊縮Check
        AddHandler クライアントForm.chk1_2_3.Click, AddressOf クライアントForm_麻痺緊縮Check
        AddHandler クライアントForm.chk1_2_4.Click, AddressOf クライアントForm_麻痺緊縮Check
        AddHandler クライアントForm.chk1_2_5.Click, AddressOf クライアントForm_麻痺緊縮Check

        ' Only the facility postal control is wired; the handler still checks the sender name
        ' before it fills anything.
        AddHandler クライアントForm.My施設郵便.Searched, AddressOf クライアントForm_SearchedMyYubin

        '医療
        With クライアントForm
            ' Items 1 to 12 of the medical section all clear item 13 when checked, and item 13
            ' clears all twelve (see chk医療_該当なし), so the two handlers keep "none" and the specific
            ' items exclusive.
            Dim ChkArray As CheckBox() = {.chkP20_8_1, .chkP20_8_2, .chkP20_8_3, .chkP20_8_4, .chkP20_8_5, .chkP20_8_6, _
             .chkP20_8_7, .chkP20_8_8, .chkP20_8_9, .chkP20_8_10, .chkP20_8_11, .chkP20_8_12}
            For Each chk As CheckBox In ChkArray
                AddHandler chk.CheckedChanged, AddressOf chk医療_該当あり
            Next
            AddHandler .chkP20_8_13.CheckedChanged, AddressOf chk医療_該当なし
        End With

        ' The list includes nested child controls. Only TransTextbox controls whose tag holds K or
        ' D and also contains 特記 get the resize handler that reflows their group boxes.
        Dim lst As ArrayList = mComSub.GetChildControlsList(クライアントForm, True)

        For Each ctl As Control In lst
            Dim tag As String = fc.s文字関係.Null2String(ctl.Tag)
            If InStr(tag, "K") > 0 OrElse InStr(tag, "D") > 0 Then
                If TypeOf ctl Is TransTextbox Then
                    With CType(ctl, TransTextbox)
                        If InStr(tag, "特記") > 0 Then
                            AddHandler .SizeChanged, AddressOf subFrmTransTextBoxSizeChanged
                        End If
                    End With
                End If
            End If
        Next

        '調査員所見
        AddHandler クライアントForm.mtbDebug1身体起居.TextChanged, AddressOf subFrmCtrlClick
        ' Editing any debug intermediate score or the debug paralysis type recalculates the
        ' judgment at once.
        AddHandler クライアントForm.mtbDebug2生活機能.TextChanged, AddressOf subFrmCtrlClick
        AddHandler クライアントForm.mtbDebug3認知機能.TextChanged, AddressOf subFrmCtrlClick
        AddHandler クライアントForm.mtbDebug4精神行動.TextChanged, AddressOf subFrmCtrlClick
        AddHandler クライアントForm.mtbDebug5社会生活.TextChanged, AddressOf subFrmCtrlClick
        AddHandler クライアントForm.cmbDebug麻痺.SelectedIndexChanged, AddressOf subFrmCtrlClick

        '利用者情報_認定調査票個別の処理終わり
    End Sub


    ''' <summary>
    ''' Fills prefecture, city and remaining address from the looked-up postal code, but only when
    ''' the sender's name contains 施設; other senders are ignored.
    ''' </summary>
    Private Sub クライアントForm_SearchedMyYubin(ByVal sender As MyYubin, ByVal addr As MyYubin.Yubin_Address)
        With クライアントForm
            If InStr(sender.Name, "施設") > 0 Then
                .hist施設_都道府県._Myデータ取得または設定 = addr.PrefectureKanji
                .hist施設_市区町村._Myデータ取得または設定 = addr.CityKanji
                .txt施設_住所.Text = addr.AreaKanji
            End If
        End With
    End Sub

    ''' <summary>
    ''' The base fills the combo first. The blocks below each test a substring of the tag and clear
    ''' the list before filling it, so if a tag matched several blocks, the last one would win.
    ''' Combos without a tag keep what the base put in.
    ''' </summary>
    Public Overrides Sub bcInitCombo(ByVal combo As ComboBox)
        MyBase.bcInitCombo(combo)
        ' A combo without a tag cannot match any block, so the method leaves it as the base filled
        ' it.
        If combo Is Nothing OrElse combo.Tag Is Nothing Then
            Exit Sub
        End If

        Dim strTag As String = CStr(combo.Tag)
        Dim cName As String = combo.Name
        Dim StrArray() As String = Nothing

        With combo
            ' The previous-certification combo starts with a blank entry so "no previous result"
            ' can be chosen; display text and key are the same string.
            If InStr(strTag, "P11_前回認定結果") > 0 Then
                .Items.Clear()
                .Items.Add(New cComboData("", ""))
                .Items.Add(New cComboData("要支援１", "要支援１"))
                .Items.Add(New cComboData("要支援２", "要支援２"))
                .Items.Add(New cComboData("要介護１", "要介護１"))
                .Items.Add(New cComboData("要介護２", "要介護２"))
                .Items.Add(New cComboData("要介護３", "要介護３"))
                .Items.Add(New cComboData("要介護４", "要介護４"))
                .Items.Add(New cComboData("要介護５", "要介護５"))
            End If

            ' Lists offices from the cache. An entry is skipped if it is Nothing, has an empty
            ' primary key, fails GetTantoService(43) or has an empty 有効フラグ. Each item shows
            ' GetKobetuMeisyo(43) and stores the office number as its key.
            If InStr(strTag, "支援事業所_番号") > 0 Then
                Dim jigyosyoData As cCashJigyosyo
                .Items.Clear()
                For Each jigyosyoData In mCashManager.mJigyosyoJoho_V2
                    If jigyosyoData Is Nothing Then
                        Continue For
                    End If
                    If jigyosyoData.PK_サービス事業者 = "" Then
                        Continue For
                    End If
                    If jigyosyoData.GetTantoService(43) = False Then
                        Continue For
                    End If
                    If jigyosyoData.有効フラグ = "" Then
                        Continue For
                    End If
                    .Items.Add(New cComboData(jigyosyoData.GetKobetuMeisyo(43), jigyosyoData.事業所番号))
                Next
            End If

            ' Lists only staff whose IsYuko is true. Each item shows family name, a space and
            ' given name, and stores the staff code as its key.
            If InStr(strTag, "P11_記入者") > 0 Then
                .Items.Clear()
                Dim syoku As cデータ_ログイン
                For Each syoku In mCashManager.mSyokuinJoho
                    If syoku Is Nothing Then
                        Continue For
                    End If
                    If Not syoku.IsYuko Then
                        Continue For
                    End If
                    .Items.Add(New cComboData(syoku.Sei & " " + syoku.Mei, syoku.SyokuinCode))
                Next
            End If
        End With
    End Sub


#Region "印刷処理"
    '印刷処理クラスインスタンス作成
    Protected Overrides Sub Create印刷処理クラスインスタンス()
        ' The printer is given mData, not the judging copy, so it prints the loaded record.
        Printer = New c印刷_利用者情報_認定調査票_実行メソッド(mData)
    End Sub
    '印刷処理クラスのプロパティー(MustOverride)
    Protected Overrides ReadOnly Property 印刷処理クラス() As I印刷_計画書系_基本
        Get
            ' The base print logic reaches the printer only through this property, so
            ' Create印刷処理クラスインスタンス must run before it is read.
            Return Printer
        End Get
    End Property

#End Region

    Public Overrides Function InvokeClearData() As Boolean
        ' Clearing starts by resetting the change counter, then puts the result area back to its
        ' empty look before the base clears the bound fields.
        ChangeCount = 0

        With クライアントForm

            ' The eight section panels go back to the same color subPanelColorChange uses for an
            ' incomplete section.
            Dim PnlArray() As Panel = {.Pnl_Check_1, .Pnl_Check_2, .Pnl_Check_3, .Pnl_Check_4, .Pnl_Check_5, .Pnl_Check_6, .Pnl_Check_7, .Pnl_Check_8}
            For Each Pnl As Panel In PnlArray
                Pnl.BackColor = Color.FromArgb(&HFF, &H80, &H80)
            Next

            ' Score, base-time and result labels are emptied because they are not bound fields;
            ' only subFrmCtrlClick writes them.
            Dim lblArray() As Label = {.lbl得点_1_身体起居, .lbl得点_2_生活機能, .lbl得点_3_認知機能, .lbl得点_4_精神行動障害, .lbl得点_5_社会生活への適応, .lbl得点_6_特別な医療, _
            .lbl基準時間_食事, .lbl基準時間_排泄, .lbl基準時間_清潔保持, .lbl基準時間_BPSD, .lbl基準時間_移動, .lbl基準時間_医療, .lbl基準時間_間接生活介助, .lbl基準時間_機能訓練, _
            .lbl結果_蓋然性, .lbl結果_自立度_主治医, .lbl結果_自立度_認定, .lbl結果_日常生活自立度_障害, .lbl結果_日常生活自立度_認知, .lbl一次判定結果_認知あり, .lbl基準時間_合計_認知あり, _
            .lbl安定性, .lbl給付区分}
            For Each lbl As Label In lblArray
                lbl.Text = ""
            Next

            ' These dementia-addition score table labels are the same set subFrmCtrlClick whitens
            ' before it highlights, so a cleared screen shows no highlight.
            Dim lblArray_bc() As Label = {.lbl_加算前状態_非該当, .lbl_加算前状態_要支援1, .lbl_加算前状態_要支援2, .lbl_加算前状態_要介護2, .lblスコア表1, .lblスコア表2, _
            .lbl_1段階加算_7, .lbl_1段階加算_125, .lbl_1段階加算_19, .lbl_1段階加算_20, .lbl適用項目数_5, _
            .lbl適用項目数_4, .lbl適用項目数_2以上, .lbl適用項目数_1以上, .lbl_2段階加算_125, .lbl_2段階加算_19, .lbl_2段階加算_20, .lbl_2段階加算_20_2}
            For Each lbl As Label In lblArray_bc
                lbl.BackColor = Color.White
            Next


            .NameKanaPanel.Text = ""
            .NamePanel.Text = ""
        End With
        ' Handlers are detached before the base clears the controls, so clearing each check box or
        ' radio button does not start a recalculation. Nothing reattaches them here;
        ' InvokeData2Screen does that after the next load.
        Control_handles(True)
        Return MyBase.InvokeClearData()
    End Function

    Public Overrides Sub InvokeEnabledControls(ByRef itemList As List(Of cItemData), ByVal isEnabled As Boolean)
        MyBase.InvokeEnabledControls(itemList, isEnabled)

        With クライアントForm
            ' The print and copy-subject-info buttons follow the same enabled state as the bound
            ' controls.
            .btn印刷.Enabled = isEnabled              '印刷
            .btn調査対象者設定.Enabled = isEnabled
        End With
    End Sub

    ''' <summary>
    ''' 派生クラスでオーバーライドして使用
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Sub InvokeMakeList(Optional ByVal findStr As String = "", Optional ByVal key1 As String = "", Optional ByVal key2 As String = "", Optional ByVal key3 As String = "", Optional ByVal key4 As String = "", Optional ByVal orderStr As String = "")
        ' Loads every survey of the selected user, newest number first. Quotes in the key are
        ' doubled so the filter string stays valid; a key O'Neil becomes O''Neil. The base call
        ' then receives empty arguments because the list is already built.
        Me.mViewList = cデータ_基本.MakeList(Of cデータ_利用者情報_認定調査票)(DB_TBL_NAME, String.Format("[FK_利用者] = '{0}'", Replace(mFirstCare_共通情報.Selected利用者Key, "'", "''")), "[作成番号] desc", "")
        MyBase.InvokeMakeList("", "", "", "", "", "")
    End Sub

    Public Overrides Function InvokeMakeListData(ByVal d As TelmeVik.cデータ_基本) As cComboData
        Dim data As cデータ_利用者情報_認定調査票 = CType(d, cデータ_利用者情報_認定調査票)
        ' Combo entry text is the creation number padded by "0#" (3 becomes "03"), a full-width
        ' space and the Japanese-era creation date; the value is the update key.
        Return New cComboData(Format(data.作成番号, "0#") + "　" + fc.d日付関係.和暦YMD(data.作成年月日, False), data.更新キー)
    End Function

    Public Overrides Sub Invoke新規作成時DataSet(ByVal NewDate As Date, ByVal NewK1Data As cデータ_計画書_計画書1, ByVal NewService As String, ByVal Newひな型 As cデータ_日常業務_日誌_基本)
        ' A new survey gets the chosen creation date and the selected user; the other arguments
        ' are not used by this screen.
        mData.作成年月日 = NewDate
        mData.FK_利用者 = mFirstCare_共通情報.Selected利用者Key
    End Sub

    Public Overrides Sub 利用者リスト更新()
        ' Writes this table's newest creation number and date into the user's latest-survey fields
        ' before the base refreshes the user list.
        mBrivariaModule.利用者個人_計画書作成日_update(DB_TBL_NAME, "作成番号", "認定調査_最新作成番号", "作成年月日", "認定調査_最新作成日", False, "", Nothing)
        MyBase.利用者リスト更新()
    End Sub

    ''' <summary>
    ''' A new survey copies the user's current personal data. The handler is called with Nothing
    ''' arguments because it never reads sender or e.
    ''' </summary>
    Public Overrides Sub 新規作成時の処理()
        クライアントForm_現在情報複写Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Only a change to checked clears item 13. The cleared box then raises its own CheckedChanged
    ''' with Checked false, which does nothing, so the two handlers cannot loop.
    ''' </summary>
    Private Sub chk医療_該当あり(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim chk As CheckBox = TryCast(sender, CheckBox)
        If chk.Checked Then
            クライアントForm.chkP20_8_13.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Checking "none" unchecks all twelve specific items. Each of them then fires chk医療_該当あり
    ''' unchecked, which returns without a change.
    ''' </summary>
    Private Sub chk医療_該当なし(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim chk As CheckBox = TryCast(sender, CheckBox)
        If chk.Checked Then
            With クライアントForm
                Dim ChkArray As CheckBox() = {.chkP20_8_1, .chkP20_8_2, .chkP20_8_3, .chkP20_8_4, .chkP20_8_5, .chkP20_8_6, _
                 .chkP20_8_7, .chkP20_8_8, .chkP20_8_9, .chkP20_8_10, .chkP20_8_11, .chkP20_8_12}
                For Each chkd As CheckBox In ChkArray
                    chkd.Checked = False
                Next
            End With
        End If
    End Sub

    ''' <summary>
    ''' Takes the selected user from the cache, then that user's insurance record, then looks up an
    ''' office whose key is the record's office number followed by "_0". Finally it writes the
    ''' user's personal and contact data into the subject fields.
    ''' </summary>
    Private Sub クライアントForm_現在情報複写Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim jigyosyo As New cCashJigyosyo
        Dim hokensya As cCashHokensyo
        Dim riyosya As cCashRiyosya
        riyosya = mCashManager.Get利用者情報(mFirstCare_共通情報.Selected利用者Key)
        hokensya = riyosya.GetHokensyoInf(#12/31/2099#, False, "")
        mCashManager.Get_サービス事業所情報_PK_Key(hokensya.JigyosyoNo43_Jno_1 + "_0", jigyosyo)

        With クライアントForm
            .txt保険者番号.Text = hokensya.HokensyaNo
            .txt被保険者番号.Text = hokensya.HihoNo
            .Date生年月日._My日付 = riyosya.birth
            ' Only the exact values 男性 and 女性 select a radio button; any other value leaves both
            ' as they were.
            If riyosya.seibetu = "男性" Then
                .rb男.Checked = True
            ElseIf riyosya.seibetu = "女性" Then
                .rb女.Checked = True
            End If
            ' Text is cut to the control's MaxLength so it cannot overflow. With MaxLength 10, a
            ' 12-character reading keeps its first 10 characters.
            .txt対象者_フリガナ.Text = Microsoft.VisualBasic.Left(riyosya.KanaSei + " " + riyosya.KanaMei, .txt対象者_フリガナ.MaxLength)
            .txt対象者氏名.Text = Microsoft.VisualBasic.Left(riyosya.simei, .txt対象者氏名.MaxLength)
            .txt対象者_郵便.Text = riyosya.yubinNo
            .hist対象者_都道府県.ComboBox1.Text = riyosya.JusyoKen
            .hist対象者_市区町村.ComboBox1.Text = riyosya.JusyoSiku
            ' The two address parts are joined with no separator before truncation.
            .txt対象者_住所.Text = Microsoft.VisualBasic.Left(riyosya.JusyoSonota1 + riyosya.JusyoSonota2, .txt対象者_住所.MaxLength)
            .txt対象者_TEL.Text = riyosya.TEL
            .txt連絡先_氏名.Text = riyosya.Renraku1_Simei
            .txt連絡先_郵便.Text = riyosya.Renraku1_YubinNo
            .hist連絡先_都道府県.ComboBox1.Text = riyosya.Renraku1_JusyoKen
            .hist連絡先_市区町村.ComboBox1.Text = riyosya.Renraku1_JusyoSiku
            .txt連絡先_住所.Text = Microsoft.VisualBasic.Left(riyosya.Renraku1_JusyoSonota1 + riyosya.Renraku1_JusyoSonota2, .txt連絡先_住所.MaxLength)
            .txt連絡先_TEL.Text = riyosya.Renraku1_TEL
            .txt連絡先_続柄.ComboBox1.Text = riyosya.Renraku1_Kankei
        End With
    End Sub

    ''' <summary>日常生活動作の麻痺・緊縮のチェックボックスを処理する</summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub クライアントForm_麻痺緊縮Check(ByVal sender As Object, ByVal e As System.EventArgs)

        ' Order matters: the "なし" boxes also contain chk1_1 or chk1_2 in their names, so their
        ' exact-name tests must come before the substring tests. Otherwise checking "なし" would
        ' only clear itself. Unchecking any box does nothing.
        Dim thischk As CheckBox = TryCast(sender, CheckBox)
        With クライアントForm
            If thischk.Name = "chk1_1_なし" And thischk.Checked Then
                .chk1_1_2.Checked = False
                .chk1_1_3.Checked = False
                .chk1_1_4.Checked = False
                .chk1_1_5.Checked = False
                .chk1_1_6.Checked = False
            ElseIf thischk.Name = "chk1_2_なし" And thischk.Checked Then
                .chk1_2_2.Checked = False
                .chk1_2_3.Checked = False
                .chk1_2_4.Checked = False
                .chk1_2_5.Checked = False
            ElseIf InStr(thischk.Name, "chk1_1") > 0 And thischk.Checked Then
                .chk1_1_なし.Checked = False
            ElseIf InStr(thischk.Name, "chk1_2") > 0 And thischk.Checked Then
                .chk1_2_なし.Checked = False
            End If
        End With

    End Sub

    Public Overrides Sub 新規作成のデータ複写後の処理()
        ' After the base copies an older survey into a new one, the creation date is replaced with
        ' the date chosen for the new record.
        mData.作成年月日 = Me.NewDate
    End Sub

    Public Overrides Sub InvokeData2Screen()
        ' Handlers are detached while the base loads controls, so each loaded check box does not
        ' trigger a full recalculation. One explicit recalculation follows, and then they are
        ' reattached.
        Control_handles(True)
        MyBase.InvokeData2Screen()

        クライアントForm.NamePanel.Text = "　" + mCashManager.Get利用者情報(mData.FK_利用者).simei
        クライアントForm.NameKanaPanel.Text = "　" + mCashManager.Get利用者情報(mData.FK_利用者).KanaSei + " " + mCashManager.Get利用者情報(mData.FK_利用者).KanaMei
        ' Recalculates once for the whole loaded record; sender and e are not read.
        subFrmCtrlClick(Nothing, Nothing)

        ' Reattaching comes after detaching at the start, so each load leaves exactly one
        ' subscription per control.
        Control_handles(False)
    End Sub

    ''' <summary>
    ''' Walks all nested controls. Only check boxes and radio buttons whose tag contains K or D are
    ''' wired or unwired. Removing a handler that is not attached does nothing in .NET, so calling
    ''' with True is harmless on an unwired form.
    ''' </summary>
    Private Sub Control_handles(Optional ByVal IsDelete As Boolean = False)
        Dim lst As ArrayList = mComSub.GetChildControlsList(クライアントForm, True)

        For Each ctl As Control In lst

            Dim tag As String = fc.s文字関係.Null2String(ctl.Tag)
            If InStr(tag, "K") > 0 OrElse InStr(tag, "D") > 0 Then
                If TypeOf ctl Is CheckBox Then
                    With CType(ctl, CheckBox)
                        If IsDelete Then
                            RemoveHandler .CheckedChanged, AddressOf subFrmCtrlClick
                        Else
                            AddHandler .CheckedChanged, AddressOf subFrmCtrlClick
                        End If
                    End With
                ElseIf TypeOf ctl Is RadioButton Then
                    With CType(ctl, RadioButton)
                        If IsDelete Then
                            RemoveHandler .CheckedChanged, AddressOf subFrmCtrlClick
                        Else
                            AddHandler .CheckedChanged, AddressOf subFrmCtrlClick
                        End If
                    End With
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' クリックチェック用プログラムダミー
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub subFrmCtrlClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The judging copy first takes mData's values and then the current screen, so unsaved
        ' edits are scored without touching mData.
        cデータ_基本.CopyTo(mData, mData判定用)
        mData判定用.Screen2Data()

        With クライアントForm
            Dim PnlArray() As Panel = {.Pnl_Check_1, .Pnl_Check_2, .Pnl_Check_3, .Pnl_Check_4, .Pnl_Check_5, .Pnl_Check_6, .Pnl_Check_7, .Pnl_Check_8}
            Dim bln入力チェック() As Boolean = {mData判定用.Get入力チェック_1_済, _
                                mData判定用.Get入力チェック_2_済, _
                                mData判定用.Get入力チェック_3_済, _
                                mData判定用.Get入力チェック_4_済, _
                                mData判定用.Get入力チェック_5_済, _
                                mData判定用.Get入力チェック_6_済, _
                                mData判定用.Get入力チェック_7_済, _
                                mData判定用.Get入力チェック_8_済}
            ' Panels and completion flags are paired by index, so both arrays must stay in the
            ' same section order, 1 to 8.
            For ii As Int32 = 0 To UBound(PnlArray)
                subPanelColorChange(PnlArray(ii), bln入力チェック(ii))
            Next
            .lblエラーコード.Text = "警告コード："

            ' An empty warning code shows "警告コード：_" in blue; any code is appended in red.
            If mData判定用.Get警告コード = "" Then
                .lblエラーコード.Text &= "_"
                .lblエラーコード.ForeColor = Color.Blue
            Else
                .lblエラーコード.Text &= mData判定用.Get警告コード
                .lblエラーコード.ForeColor = Color.Red
            End If

            ' Val reads the leading number and ignores the rest: "12a" gives 12, and empty text
            ' gives 0.
            mData判定用.Debug中間評価項目1_身体起居 = Val(.mtbDebug1身体起居.Text)
            mData判定用.Debug中間評価項目2_生活機能 = Val(.mtbDebug2生活機能.Text)
            mData判定用.Debug中間評価項目3_認知機能 = Val(.mtbDebug3認知機能.Text)
            mData判定用.Debug中間評価項目4_精神行動障害 = Val(.mtbDebug4精神行動.Text)
            mData判定用.Debug中間評価項目5_社会生活への適応 = Val(.mtbDebug5社会生活.Text)
            mData判定用.Debug麻痺の種類 = CType(.cmbDebug麻痺.SelectedItem, cComboData).内部キー

            .lbl結果_日常生活自立度_障害.Text = mData判定用.日常生活自立度_障害
            .lbl結果_日常生活自立度_認知.Text = mData判定用.日常生活自立度_認知症(mData判定用.K7_2_認知症高齢者の日常生活自立度)

            .lbl結果_自立度_認定.Text = mData判定用.日常生活自立度_認知症(mData判定用.K7_2_認知症高齢者の日常生活自立度)
            .lbl結果_自立度_主治医.Text = mData判定用.日常生活自立度_認知症(mData判定用.D5_認知症高齢者の日常生活自立度)

            ' Totals and the first judgment appear only when every section is complete. The
            ' variant with the dementia addition also needs section 8; otherwise its labels and
            ' the benefit-class results show "--".
            If mData判定用.Get入力チェックAll = True Then
                .lbl基準時間_合計_認知なし.Text = CStr(mData判定用.基準時間合計)
                .lbl一次判定結果_認知なし.Text = cデータ_利用者情報_認定調査票.一次判定_結果Str(cデータ_利用者情報_認定調査票.一次判定_結果(mData判定用.基準時間合計))
                .lbl基準時間_合計_認知なし.Text &= "分"
                If mData判定用.Get入力チェック_8_済 Then
                    ' The variant with the dementia addition adds 認知症加算 to the base-time total
                    ' before judging. For example, a total of 40 plus an addition of 19 is judged
                    ' at 59 and shown as "（59分）".
                    .lbl基準時間_合計_認知あり.Text = String.Format("（{0}分）", CStr(mData判定用.基準時間合計 + mData判定用.認知症加算))
                    .lbl一次判定結果_認知あり.Text = String.Format("（{0}）", cデータ_利用者情報_認定調査票.一次判定_結果Str(cデータ_利用者情報_認定調査票.一次判定_結果(mData判定用.基準時間合計 + mData判定用.認知症加算)))

                    .lbl結果_蓋然性.Text = CStr(mData判定用.給付区分_蓋然性_判定ロジック) & "％"
                    .lbl給付区分.Text = mData判定用.給付区分評価
                    .lbl安定性.Text = mData判定用.給付区分_状態安定性

                Else
                    .lbl基準時間_合計_認知あり.Text = "（　--　）"
                    .lbl一次判定結果_認知あり.Text = "（　--　）"

                    .lbl結果_蓋然性.Text = "--％"
                    .lbl給付区分.Text = "--"
                    .lbl安定性.Text = "--"
                End If

            Else
                .lbl基準時間_合計_認知なし.Text = "--"
                .lbl一次判定結果_認知なし.Text = "--"
                .lbl基準時間_合計_認知あり.Text = "--"
                .lbl一次判定結果_認知あり.Text = "--"

                .lbl基準時間_合計_認知あり.Text = "--分"
                .lbl結果_蓋然性.Text = "--％"
                .lbl給付区分.Text = "--"
                .lbl安定性.Text = "--"
            End If

            ' Branch base times and the addition are shown whether or not the input is complete.
            .lbl基準時間_食事.Text = CStr(mData判定用.樹形図1_食事)
            .lbl基準時間_排泄.Text = CStr(mData判定用.樹形図2_排泄)
            .lbl基準時間_移動.Text = CStr(mData判定用.樹形図3_移動)
            .lbl基準時間_清潔保持.Text = CStr(mData判定用.樹形図4_清潔保持)
            .lbl基準時間_間接生活介助.Text = CStr(mData判定用.樹形図5_間接生活介助)
            .lbl基準時間_BPSD.Text = CStr(mData判定用.樹形図6_BPSD)
            .lbl基準時間_機能訓練.Text = CStr(mData判定用.樹形図7_機能訓練行為)
            .lbl基準時間_医療.Text = CStr(mData判定用.樹形図8_医療関連行為)
            .lbl認知症加算.Text = CStr(mData判定用.認知症加算)

            ' Intermediate scores 1 to 5 show only for completed sections; score 6 has no
            ' completion check and is always shown.
            If mData判定用.Get入力チェック_1_済 Then
                .lbl得点_1_身体起居.Text = CStr(mData判定用.中間評価項目1_身体起居)
            Else
                .lbl得点_1_身体起居.Text = "--"
            End If
            If mData判定用.Get入力チェック_2_済 Then
                .lbl得点_2_生活機能.Text = CStr(mData判定用.中間評価項目2_生活機能)
            Else
                .lbl得点_2_生活機能.Text = "--"
            End If
            If mData判定用.Get入力チェック_3_済 Then
                .lbl得点_3_認知機能.Text = CStr(mData判定用.中間評価項目3_認知機能)
            Else
                .lbl得点_3_認知機能.Text = "--"
            End If
            If mData判定用.Get入力チェック_4_済 Then
                .lbl得点_4_精神行動障害.Text = CStr(mData判定用.中間評価項目4_精神行動障害)
            Else
                .lbl得点_4_精神行動障害.Text = "--"
            End If
            If mData判定用.Get入力チェック_5_済 Then
                .lbl得点_5_社会生活への適応.Text = CStr(mData判定用.中間評価項目5_社会生活への適応)
            Else
                .lbl得点_5_社会生活への適応.Text = "--"
            End If
            .lbl得点_6_特別な医療.Text = CStr(mData判定用.中間評価項目6_特別な医療)

            Dim lightColor As Color = System.Drawing.Color.FromArgb(&HC0, &HFF, &HC0)  '薄い緑色
            Dim lightBlue As Color = System.Drawing.Color.FromArgb(&HC0, &HC0, &HFF)   '薄い青色

            '認知症加算スコア表
            .lblスコア表1.Text = CStr(mData判定用.認知症加算ロジック_要介護1以下)
            .lblスコア表2.Text = CStr(mData判定用.認知症加算ロジック_要介護2)

            ' All table labels go back to white before highlighting, so a highlight from the
            ' previous recalculation cannot remain.
            Dim lblArray2() As Label = {.lbl_加算前状態_非該当, .lbl_加算前状態_要支援1, .lbl_加算前状態_要支援2, .lbl_加算前状態_要介護2, .lblスコア表1, .lblスコア表2, _
                .lbl_1段階加算_7, .lbl_1段階加算_125, .lbl_1段階加算_19, .lbl_1段階加算_20, .lbl適用項目数_5, _
                .lbl適用項目数_4, .lbl適用項目数_2以上, .lbl適用項目数_1以上, .lbl_2段階加算_125, .lbl_2段階加算_19, .lbl_2段階加算_20, .lbl_2段階加算_20_2}

            Dim lbl As Label
            For Each lbl In lblArray2
                lbl.BackColor = Color.White
            Next
            ' Only four first-judgment results have a "before addition" label; any other result
            ' leaves all four white.
            Select Case cデータ_利用者情報_認定調査票.一次判定_結果(mData判定用.基準時間合計)
                Case cデータ_利用者情報_認定調査票.判定結果.非該当
                    .lbl_加算前状態_非該当.BackColor = lightBlue
                Case cデータ_利用者情報_認定調査票.判定結果.要支援１
                    .lbl_加算前状態_要支援1.BackColor = lightBlue
                Case cデータ_利用者情報_認定調査票.判定結果.要支援２
                    .lbl_加算前状態_要支援2.BackColor = lightBlue
                Case cデータ_利用者情報_認定調査票.判定結果.要介護２
                    .lbl_加算前状態_要介護2.BackColor = lightBlue
            End Select

            ' Which score label is eligible depends on the first judgment. A score above 0.5
            ' lights it: 0.62 lights the label, 0.5 does not.
            Select Case cデータ_利用者情報_認定調査票.一次判定_結果(mData判定用.基準時間合計)
                Case cデータ_利用者情報_認定調査票.判定結果.非該当, cデータ_利用者情報_認定調査票.判定結果.要支援１, cデータ_利用者情報_認定調査票.判定結果.要支援２
                    If mData判定用.認知症加算ロジック_要介護1以下 > 0.5 Then
                        .lblスコア表1.BackColor = lightBlue
                    End If
                Case cデータ_利用者情報_認定調査票.判定結果.要介護２
                    If mData判定用.認知症加算ロジック_要介護2 > 0.5 Then
                        .lblスコア表2.BackColor = lightBlue
                    End If
            End Select

            '認知症加算スコア表　1段階加算
            If mData判定用.認知症加算() <> 0 Then
                Dim lblArray3() As Label = {.lbl_1段階加算_7, .lbl_1段階加算_125, .lbl_1段階加算_19, .lbl_1段階加算_20}
                For Each lbl In lblArray3
                    ' Each label's caption must parse as a number for CDbl. The label whose
                    ' caption equals the one-step minutes is lit, so with 19 minutes the label
                    ' captioned 19 lights.
                    If CDbl(lbl.Text) = mData判定用.認知症加算_1段階加算_分数() Then
                        lbl.BackColor = lightBlue
                    End If
                Next
                ' Only the first matching band lights: 5 lights _5, 4 lights _4, 2 or 3 lights
                ' 2以上, 1 lights 1以上, and 0 lights nothing.
                If mData判定用.認知症加算_2段階適用基準_項目数() = 5 Then
                    .lbl適用項目数_5.BackColor = lightBlue
                ElseIf mData判定用.認知症加算_2段階適用基準_項目数() >= 4 Then
                    .lbl適用項目数_4.BackColor = lightBlue
                ElseIf mData判定用.認知症加算_2段階適用基準_項目数() >= 2 Then
                    .lbl適用項目数_2以上.BackColor = lightBlue
                ElseIf mData判定用.認知症加算_2段階適用基準_項目数() >= 1 Then
                    .lbl適用項目数_1以上.BackColor = lightBlue
                End If

                '認知症加算スコア表　2段階加算
                If mData判定用.認知症加算_2段階適用基準 Then
                    ' Only the 12.5 and 19 style labels are matched by caption. The two 20-minute
                    ' labels are chosen below by the first judgment: 要支援２ lights _20, and 要介護２
                    ' lights _20_2.
                    Dim lblArray4() As Label = {.lbl_2段階加算_125, .lbl_2段階加算_19}
                    For Each lbl In lblArray4
                        If CDbl(lbl.Text) = mData判定用.認知症加算_2段階加算_分数 Then
                            lbl.BackColor = lightBlue
                        End If
                    Next
                    If mData判定用.認知症加算_2段階加算_分数 = 20 And cデータ_利用者情報_認定調査票.一次判定_結果(mData判定用.基準時間合計) = cデータ_利用者情報_認定調査票.判定結果.要支援２ Then
                        .lbl_2段階加算_20.BackColor = lightBlue
                    End If
                    If mData判定用.認知症加算_2段階加算_分数 = 20 And cデータ_利用者情報_認定調査票.一次判定_結果(mData判定用.基準時間合計) = cデータ_利用者情報_認定調査票.判定結果.要介護２ Then
                        .lbl_2段階加算_20_2.BackColor = lightBlue
                    End If
                End If
            End If

            '認知症自立度　例）医_自立
            If mData判定用.主治医_認知症自立度_自立 Then
                .lbl_医_自立.BackColor = lightColor
            Else
                .lbl_医_自立.BackColor = Color.White
            End If

            If mData判定用.主治医_認知症自立度_Ⅱ以上 Then
                .lbl_医_Ⅱ以上.BackColor = lightColor
            Else
                .lbl_医_Ⅱ以上.BackColor = Color.White
            End If

            If mData判定用.主治医_認知症自立度_記載なし Then
                .lbl_医_記載なし.BackColor = lightColor
            Else
                .lbl_医_記載なし.BackColor = Color.White
            End If

            If mData判定用.認定_認知症自立度_自立 Then
                .lbl_認_自立.BackColor = lightColor
            Else
                .lbl_認_自立.BackColor = Color.White
            End If

            If mData判定用.認定_認知症自立度_Ⅱ以上 Then
                .lbl_認_Ⅱ以上.BackColor = lightColor
            Else
                .lbl_認_Ⅱ以上.BackColor = Color.White
            End If

            ' The six benefit-class cells pair the physician's result (independent, II or above,
            ' none given) with the survey result (independent, II or above). Each cell lights only
            ' when both of its flags are true.
            If mData判定用.主治医_認知症自立度_自立 And mData判定用.認定_認知症自立度_自立 Then '自・自
                .lbl給付区分_自_自.BackColor = lightBlue
            Else
                .lbl給付区分_自_自.BackColor = Color.White
            End If
            If mData判定用.主治医_認知症自立度_自立 And mData判定用.認定_認知症自立度_Ⅱ以上 Then '自・Ⅱ
                .lbl給付区分_自_Ⅱ.BackColor = lightBlue
            Else
                .lbl給付区分_自_Ⅱ.BackColor = Color.White
            End If
            If mData判定用.主治医_認知症自立度_Ⅱ以上 And mData判定用.認定_認知症自立度_自立 Then  'Ⅱ・自
                .lbl給付区分_Ⅱ_自.BackColor = lightBlue
            Else
                .lbl給付区分_Ⅱ_自.BackColor = Color.White
            End If
            If mData判定用.主治医_認知症自立度_Ⅱ以上 And mData判定用.認定_認知症自立度_Ⅱ以上 Then 'Ⅱ・Ⅱ
                .lbl給付区分_Ⅱ_Ⅱ.BackColor = lightBlue
            Else
                .lbl給付区分_Ⅱ_Ⅱ.BackColor = Color.White
            End If

            If mData判定用.主治医_認知症自立度_記載なし And mData判定用.認定_認知症自立度_自立 Then '記載なし　自
                .lbl_給付区分_なし_自.BackColor = lightBlue
            Else
                .lbl_給付区分_なし_自.BackColor = Color.White
            End If
            If mData判定用.主治医_認知症自立度_記載なし And mData判定用.認定_認知症自立度_Ⅱ以上 Then '記載なし　Ⅱ
                .lbl_給付区分_なし_Ⅱ.BackColor = lightBlue
            Else
                .lbl_給付区分_なし_Ⅱ.BackColor = Color.White
            End If


            ' Probability and stability are shown here as raw values with their class results,
            ' alongside the summary labels filled earlier.
            .lbl蓋然性_値.Text = CStr(mData判定用.給付区分_蓋然性_判定ロジック)

            .lbl蓋然性_給付区分.Text = mData判定用.給付区分_蓋然性_結果

            .lbl安定性_値.Text = CStr(mData判定用.給付区分_状態安定性_判定ロジック)

            .lbl安定性_給付区分.Text = mData判定用.給付区分_状態安定性_結果

        End With

    End Sub

    ''' <summary>
    ''' Blue marks a completed section; the other color matches what InvokeClearData sets.
    ''' </summary>
    Private Sub subPanelColorChange(ByVal Pnl As Panel, ByVal Is入力チェック As Boolean)

        If Is入力チェック Then
            Pnl.BackColor = Color.Blue
        Else
            Pnl.BackColor = Color.FromArgb(&HFF, &H80, &H80)
        End If
    End Sub

    ''' <summary>
    ''' The row is picked from the name of the resized text box. Every group in that row is then
    ''' resized to its box, and each next group is moved below the one before it, so the whole row
    ''' is reflowed from its first group.
    ''' </summary>
    Private Sub subFrmTransTextBoxSizeChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim tb As System.Windows.Forms.TextBox = TryCast(sender, System.Windows.Forms.TextBox)
        Dim tbArray() As TransTextbox
        Dim gbArray() As GroupBox
        With クライアントForm
            tbArray = CType(Array.CreateInstance(GetType(TransTextbox), 1), TransTextbox())
            gbArray = CType(Array.CreateInstance(GetType(GroupBox), 1), GroupBox())
            If InStr(tb.Name, "特記1") > 0 Then
                tbArray = {.txt特記1_1, .txt特記1_2, .txt特記1_3, .txt特記1_4, .txt特記1_5, .txt特記1_6, .txt特記1_7, .txt特記1_8, .txt特記1_9, .txt特記1_10, .txt特記1_11, .txt特記1_12, .txt特記1_13}
                gbArray = {.gb1_1, .gb1_2, .gb1_3, .gb1_4, .gb1_5, .gb1_6, .gb1_7, .gb1_8, .gb1_9, .gb1_10, .gb1_11, .gb1_12, .gb1_13}
            ElseIf InStr(tb.Name, "特記2") > 0 Then
                tbArray = {.txt特記2_1, .txt特記2_2, .txt特記2_3, .txt特記2_4, .txt特記2_5, .txt特記2_6, .txt特記2_7, .txt特記2_8, .txt特記2_9, .txt特記2_10, .txt特記2_11, .txt特記2_12}
                gbArray = {.gb2_1, .gb2_2, .gb2_3, .gb2_4, .gb2_5, .gb2_6, .gb2_7, .gb2_8, .gb2_9, .gb2_10, .gb2_11, .gb2_12}
            ElseIf InStr(tb.Name, "特記3") > 0 Then
                tbArray = {.txt特記3_1, .txt特記3_2, .txt特記3_3, .txt特記3_4, .txt特記3_5, .txt特記3_6, .txt特記3_7, .txt特記3_8, .txt特記3_9}
                gbArray = {.gb3_1, .gb3_2, .gb3_3, .gb3_4, .gb3_5, .gb3_6, .gb3_7, .gb3_8, .gb3_9}
            ElseIf InStr(tb.Name, "特記4") > 0 Then
                tbArray = {.txt特記4_1, .txt特記4_2, .txt特記4_3, .txt特記4_4, .txt特記4_5, .txt特記4_6, .txt特記4_7, .txt特記4_8, .txt特記4_9, .txt特記4_10, .txt特記4_11, .txt特記4_12, .txt特記4_13, .txt特記4_14, .txt特記4_15}
                gbArray = {.gb4_1, .gb4_2, .gb4_3, .gb4_4, .gb4_5, .gb4_6, .gb4_7, .gb4_8, .gb4_9, .gb4_10, .gb4_11, .gb4_12, .gb4_13, .gb4_14, .gb4_15}
            ElseIf InStr(tb.Name, "特記5") > 0 Then
                tbArray = {.txt特記5_1, .txt特記5_2, .txt特記5_3, .txt特記5_4, .txt特記5_5, .txt特記5_6}
                gbArray = {.gb5_1, .gb5_2, .gb5_3, .gb5_4, .gb5_5, .gb5_6}
            ElseIf InStr(tb.Name, "特記6") > 0 Then
                tbArray = {.txt特記6_1, .txt特記6_2, .txt特記6_3, .txt特記6_4, .txt特記6_5, .txt特記6_6, .txt特記6_7, .txt特記6_8, .txt特記6_9, .txt特記6_10, .txt特記6_11, .txt特記6_12}
                gbArray = {.gb6_1, .gb6_2, .gb6_3, .gb6_4, .gb6_5, .gb6_6, .gb6_7, .gb6_8, .gb6_9, .gb6_10, .gb6_11, .gb6_12}
            ElseIf InStr(tb.Name, "特記7") > 0 Then
                tbArray = {.txt特記7_1, .txt特記7_2}
                gbArray = {.gb7_1, .gb7_2}
            End If
        End With
        ' Text box ii and group ii are paired by index, so each row's two arrays must list the
        ' same items in the same order.
        For ii As Int32 = 0 To UBound(tbArray)
            subGroupBoxHeightChanged(gbArray(ii), tbArray(ii))
            If ii < UBound(tbArray) Then
                subTopchanged(gbArray(ii + 1), gbArray(ii))
            End If
        Next
    End Sub

    ''' <summary>
    ''' Groups in row 6 get 40 extra pixels, row 7 gets 80 and the others get 20; a 60-pixel box in
    ''' row 4 gives an 80-pixel group.
    ''' </summary>
    Private Sub subGroupBoxHeightChanged(ByVal gb As GroupBox, ByVal tb As TransTextbox)
        Dim addHei As Int32
        If InStr(gb.Name, "gb6") > 0 Then  '処置
            addHei = 40
        ElseIf InStr(gb.Name, "gb7") > 0 Then
            addHei = 80
        Else
            addHei = 20
        End If
        gb.Height = tb.Height + addHei
    End Sub

    Private Sub subTopchanged(ByVal gb1 As GroupBox, ByVal gb2 As GroupBox)

        ' Keeps a 10-pixel gap: a group at Top 100 with Height 80 puts the next group at Top 190.
        gb1.Top = gb2.Top + gb2.Height + 10

    End Sub
#End Region


End Class
