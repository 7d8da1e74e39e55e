' Drives the edit screen for the company's own registration record (table M_登録情報_自社): it builds
' the form, fills the per-service office combo boxes and the collection-agency lists, and shows or
' hides the bank-transfer fields for the chosen agency. The constructor creates the form, hides
' parts that are not licensed, wires handlers, builds mData from the base control list and fills
' the combos. クライアントForm_Myプログラム開始 then loads the record, pushes it to the screen and reveals
' controls, and it runs again after each successful save. A c集金代行業者_0基本 helper, created for the
' selected agency, decides both which transfer fields are visible and, in IsDataOK, which of them
' must be valid before saving.
Option Strict On

Imports Microsoft.VisualBasic
Imports System.Math

Public Class c登録_自社情報画面
    Inherits c画面_基本

    ''' <summary>
    ''' Table name handed to the data object in the constructor.
    ''' </summary>
    Public Const DB_TBL_NAME As String = "M_登録情報_自社"

    ''' <summary>
    ''' Filter pieces kept between loads; InvokeLoadData overwrites each one only when it is given a
    ''' non-empty argument.
    ''' </summary>
    Private mFindStr As String = ""
    Private mKey1 As String = ""
    Private mKey2 As String = ""
    Private mKey3 As String = ""
    Private mKey4 As String = ""
    Private mOrderStr As String = ""

    ''' <summary>
    ''' Record bound to the form controls; it is created from the base control list after the form
    ''' exists.
    ''' </summary>
    Private mData As cデータ_登録_自社情報
    ''' <summary>
    ''' When True, bc保存成功 skips the cache refresh and the reload.
    ''' </summary>
    Private mIs画面切替え直前 As Boolean = False


    ''' <summary>
    ''' The order matters: the form must exist before its controls are hidden or wired, and mData is
    ''' built from the control list only after those changes.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me.クライアントForm = New f登録_自社情報画面()

        Dim z2 As List(Of cItemData)

        ' Indices 0..100, filled by Get新認証番号 with one licence flag per service number.
        Dim lst(100) As Boolean
        Get新認証番号(lst)
        ' Service 71 keeps its label and combo only when it is licensed.
        If lst(71) Then
            '事業所71は、未実装です（生きている部分的サービスが含まれている）
        Else
            クライアントForm.Label7.Visible = False

            クライアントForm.cmb事業所71.Visible = False
        End If


        Me.初期処理前_コントロール非表示()
        Me.AddHandler_Sub()

        Run.クライアントForm = Me.クライアントForm
        Run.クライアントFormLoadCompeted = True


        ' The base control list decides which controls mData reads and writes.
        z2 = MyBase.CreateControlList()
        Me.mData = New cデータ_登録_自社情報(z2, Me.DB_TBL_NAME)

        ' Combos are filled last because initCombo reads licence flags and the office cache.
        initCombo()
    End Sub
    ''' <summary>
    ''' Every handler and screen routine reaches the controls through this field; クライアントForm_Nothing
    ''' clears it.
    ''' </summary>
    Private WithEvents クライアントForm As f登録_自社情報画面
    ''' <summary>
    ''' Fills every combo on the form and colours the service labels by licence.
    ''' </summary>
    Private Sub initCombo()
        With Me.クライアントForm

            Dim lst(100) As Boolean
            Get新認証番号(lst)

            ' Each combo name ends in a two-digit service number, which is parsed below to pick
            ' offices and licence flags.
            Dim cmbs() As ComboBox = {.cmb事業所11, .cmb事業所12, .cmb事業所13, .cmb事業所14, .cmb事業所15, .cmb事業所16, .cmb事業所17, _
                                  .cmb事業所31, .cmb事業所71, .cmb事業所72, .cmb事業所73, .cmb事業所43, .cmb事業所46, _
                                  .cmb事業所61, .cmb事業所62, .cmb事業所63, .cmb事業所64, .cmb事業所65, .cmb事業所66, .cmb事業所67, .cmb事業所34, .cmb事業所74, .cmb事業所75, .cmb事業所99, .cmb事業所77, .cmb事業所76}
            For Each c As ComboBox In cmbs
                c.Items.Clear()
                ' A blank first entry lets a service have no office selected.
                c.Items.Add(New cComboData("", ""))
            Next

            ' Offices are added to each enabled combo whose service the office handles; a combo is
            ' disabled the first time its service turns out to be unlicensed, so an empty office
            ' cache leaves every combo enabled.
            For Each tor As cCashJigyosyo In mCashManager.mJigyosyoJoho_V2


                If tor Is Nothing Then Continue For
                For Each cmb As ComboBox In cmbs
                    ' Mid takes the last two characters, e.g. "cmb事業所11" gives "11" and then 11.
                    Dim i As Integer = fc.ToInt(Mid(cmb.Name, Len(cmb.Name) - 1), False)
                    If cmb.Enabled Then
                        If Not lst(i) Then
                            cmb.Enabled = False
                        Else
                            ' The display text is the office number plus the office's name for
                            ' that service; the internal key is the office PK.
                            If tor.TantoService(i) Then cmb.Items.Add(New cComboData(tor.事業所番号 & " " & tor.GetKobetuMeisyo(i), tor.PK_サービス事業者))
                        End If
                    End If
                Next
            Next

            ' labels(j) belongs to sIDs(j); both arrays hold 26 entries and must stay in step.
            Dim labels() As Label = {.Label17, .Label20, .Label21, .Label22, .Label1, .Label9, .Label2, .Label11, .Label3, .Label10, .Label24, .Label18, .Label4, .Label16, .Label5, .Label15, .Label6, .Label14, .Label7, .Label8, .Label12, .Label32, .Label31, .Label26, .Label13, .lbl定期巡回}
            Dim sIDs() As Integer = {43, 46, 11, 61, 12, 62, 13, 63, _
                                     14, 64, 15, 65, 16, 66, _
                                     17, _
                                     67, 31, 34, 71, 72, 74, 73, 75, 99, 77, 76}

            Dim b() As Boolean
            ' Indices 0..99 cover the largest id, 99.
            ReDim b(99)
            Get新認証番号(b)

            For j As Integer = 0 To sIDs.Length - 1
                If b(sIDs(j)) Then
                    ' Blue marks a licensed service and black an unlicensed one.
                    labels(j).ForeColor = System.Drawing.Color.Blue
                Else
                    labels(j).ForeColor = System.Drawing.Color.Black
                End If
            Next

            ' Collects, for each service kind 11..98 that has an own office after licensing, that
            ' office's name for the kind, for the print-name combo.
            Dim sFukusu As New cSqlString()
            Dim j2 As Integer
            For j2 = 11 To 98

                If 43 = j2 OrElse 46 = j2 Then
                    '←この２つは、バッチ更新しない
                ElseIf "" = mCashManager.認証適用後のサービス種類別自社FK_事業所List(j2) Then
                Else
                    ' An empty entry in the list means that kind has no own office; otherwise the
                    ' cached office is fetched by its PK.
                    Dim c As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.認証適用後のサービス種類別自社FK_事業所List(j2))
                    sFukusu.Add(c.GetKobetuMeisyo(j2), True, "", ",", "")
                End If
            Next
            For Each s As String In sFukusu.List
                .cmbサービス提供票印刷用事業所名称.Items.Add(s)
            Next

#If DEBUG Then
            ' In debug builds with a shared DB, only the combos for 15, 65, 16 and 66 are
            ' disabled; every other combo reaches Continue For.
            If PropIni.IsDebug_DB共有あり Then
                For Each Cmb As ComboBox In cmbs
                    Dim i As Integer = fc.ToInt(Mid(Cmb.Name, Len(Cmb.Name) - 1), False)
                    If 15 = i OrElse 65 = i Then
                    ElseIf 16 = i OrElse 66 = i Then
                    Else
                        Continue For
                    End If
                    Cmb.Enabled = False
                Next
            End If
#End If
            Dim cmb2 As ComboBox
            cmb2 = .cmb集金代行会社
            cmb2.Items.Clear()
            ' Walks enum values by number until the name matches EndOfData; a number with no enum
            ' member would give its digits as the name.
            For i As Integer = 0 To 99
                Dim s As String = CType(i, c集金代行業者_0基本.en集金代行業者).ToString
                If s = CType(c集金代行業者_0基本.en集金代行業者.EndOfData, c集金代行業者_0基本.en集金代行業者).ToString Then Exit For
                ' M_NET is shown with a hyphen, but its key keeps the enum name.
                If s = CType(c集金代行業者_0基本.en集金代行業者.M_NET, c集金代行業者_0基本.en集金代行業者).ToString() Then
                    cmb2.Items.Add(New cComboData(Replace(s, "_", "-"), s))
                Else
                    cmb2.Items.Add(New cComboData(s, s))
                End If
            Next
            cmb2 = Nothing
            cmb2 = .cmb預金科目
            cmb2.Items.Clear()
            ' The display text and the key are the same string.
            cmb2.Items.Add(New cComboData("1.普通預金", "1.普通預金"))
            cmb2.Items.Add(New cComboData("2.当座預金", "2.当座預金"))
            cmb2 = Nothing

            ' Code class and new code each take the value 0 or 1.
            cmb2 = Me.クライアントForm.cmb集金代行業者_汎用_コード区分
            cmb2.Width = 40
            cmb2.Items.Clear()
            cmb2.Items.Add(New cComboData("0", "0"))
            cmb2.Items.Add(New cComboData("1", "1"))
            cmb2 = Nothing

            cmb2 = Me.クライアントForm.cmb集金代行業者_汎用_新規コード
            cmb2.Width = 40
            cmb2.Items.Clear()
            cmb2.Items.Add(New cComboData("0", "0"))
            cmb2.Items.Add(New cComboData("1", "1"))
            cmb2 = Nothing

            ' Hidden here; show集金代行業者情報_ゆうちょ銀行など shows it only for the generic agency type.
            Me.クライアントForm.grp汎用_集金代行業者.Visible = False

        End With
    End Sub
    ''' <summary>
    ''' Loads the record, pushes it to the screen, then sets visibility; it runs at start and after
    ''' saves.
    ''' </summary>
    Public Overrides Sub クライアントForm_Myプログラム開始()
        InvokeLoadData()
        Me.InvokeData2Screen()
        ' InvokeMakeList runs after InvokeLoadData, so the first load uses the filter held at that
        ' moment (empty at first), and later loads use the one set there.
        Me.InvokeMakeList()
        With Me.クライアントForm
            .住所.Visible = fc.Is居住モード()
            .grp口座振替情報.Parent.Visible = PropIni.IsDebug_口座振替
            .chk自動引落しを行う.Parent.Enabled = Is自動引落し認証()

            Dim c() As Control = {.住所, .grp口座振替情報.Parent}
            ' The two controls whose visibility was just decided are passed to the base show-all
            ' routine.
            Me.初期処理前_コントロール全表示(c)
            ' Runs after the data is on screen, so the layout follows the agency of the loaded
            ' record.
            Me.show集金代行業者情報_ゆうちょ銀行など()


            ' Reset after the programmatic changes above, so the screen starts as unmodified.
            Me.IsUpdate = False

        End With

        Notifyカテゴリ別共通リスト_Refresh()

    End Sub
    ''' <summary>
    ''' Releases the form; the handlers check for Nothing.
    ''' </summary>
    Public Overrides Sub クライアントForm_Nothing()
        Me.クライアントForm = Nothing
    End Sub
    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return Me.mData
    End Function
    Public Overrides Function Getフォーム_クライアント() As System.Windows.Forms.Form
        Return Me.クライアントForm
    End Function
    ''' <summary>
    ''' Checks only while the 口座振替 debug flag is on and auto-debit is set; otherwise it passes.
    ''' Checks run in a fixed order, and the first failure focuses its control and stops.
    ''' </summary>
    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        With Me.mData
            If PropIni.IsDebug_口座振替 AndAlso .自動引落しを行う Then
                If .集金代行会社 = "" Then
                    PropMsg.Show("6202", MsgBoxStyle.OkOnly, "集金代行会社")
                    ' With Shift held, the missing-agency message is shown but validation carries
                    ' on.
                    If My.Computer.Keyboard.ShiftKeyDown Then
                    Else
                        Me.クライアントForm.cmb集金代行会社.Focus()
                        Return False
                    End If
                End If
                ' Unlike the display helper, this one is built on the full record, so the real
                ' values are checked.
                Dim o集金代行業者_0基本 As c集金代行業者_0基本 = c集金代行業者_0基本._CreateInstance(Me.mData, 0, Nothing, False)

                If Not o集金代行業者_0基本.f_IsDataOK_自社情報_委託者コード() Then
                    Me.クライアントForm.TextBox4.Focus()
                    Return False
                End If
                If Not o集金代行業者_0基本.f_IsDataOK_自社情報_委託者名_上() Then
                    Me.クライアントForm.TextBox5.Focus()
                    Return False
                End If
                If Not o集金代行業者_0基本.f_IsDataOK_自社情報_委託者名_下() Then
                    Me.クライアントForm.TextBox5.Focus() '通常表示のTextBox5_Enterイベントで4を表示する
                    Return False
                End If
                If Not o集金代行業者_0基本.f_IsDataOK_自社情報_取引銀行番号() Then
                    Me.クライアントForm.MyHistoryCombo1.Focus()
                    Return False
                End If
                If Not o集金代行業者_0基本.f_IsDataOK_自社情報_取引銀行名_カナ() Then
                    Me.クライアントForm.MyHistoryCombo2.Focus()
                    Return False
                End If
                If Not o集金代行業者_0基本.f_IsDataOK_自社情報_取引支店番号() Then
                    Me.クライアントForm.MyHistoryCombo3.Focus()
                    Return False
                End If
                If Not o集金代行業者_0基本.f_IsDataOK_自社情報_取引支店名_カナ() Then
                    Me.クライアントForm.MyHistoryCombo4.Focus()
                    Return False
                End If
                If Not o集金代行業者_0基本.f_IsDataOK_自社情報_預金科目() Then
                    Me.クライアントForm.cmb預金科目.Focus()
                    Return False
                End If
                If Not o集金代行業者_0基本.f_IsDataOK_自社情報_口座番号() Then
                    Me.クライアントForm.TextBox6.Focus()
                    Return False
                End If

                If Not o集金代行業者_0基本.f_IsDataOK_自社情報_振替日() Then
                    Me.クライアントForm.MyNumeric1.Focus()
                    Return False
                End If
                ' A bad file name fails without moving focus.
                If Not o集金代行業者_0基本.f_Verify振替結果出力用Textファイル名(.引落しファイル名) Then Return False


                If Not o集金代行業者_0基本.f_IsDataOK_自社情報_汎用_コード区分() Then
                    Me.クライアントForm.cmb集金代行業者_汎用_コード区分.Focus()
                    Return False
                End If
                If Not o集金代行業者_0基本.f_IsDataOK_自社情報_汎用_新規コード() Then
                    Me.クライアントForm.cmb集金代行業者_汎用_新規コード.Focus()
                    Return False
                End If
                If Not o集金代行業者_0基本.f_IsDataOK_自社情報_汎用_顧客番号14桁() Then
                    Me.クライアントForm.txt集金代行業者_汎用_顧客番号14桁.Focus()
                    Return False
                End If

                ' Normalized to narrow upper case, e.g. "ａｂ１" becomes "AB1".
                .委託者コード = UCase(StrConv(.委託者コード, VbStrConv.Narrow))

            End If

        End With

        Return True
    End Function
    ''' <summary>
    ''' On VisibleChanged the common list follows the form; the guard covers events after the form
    ''' is released.
    ''' </summary>
    Private Sub クライアントForm_最小化(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.クライアントForm Is Nothing Then
            Exit Sub
        End If
        If Me.クライアントForm.Visible Then
            カテゴリ別共通リスト_通常表示()
        Else
            カテゴリ別共通リスト_非表示()
        End If
    End Sub

    ''' <summary>
    ''' Wired in the constructor before mData exists, so the handlers must cope with early events.
    ''' </summary>
    Private Sub AddHandler_Sub()
        AddHandler Me.クライアントForm.VisibleChanged, AddressOf クライアントForm_最小化
        AddHandler Me.クライアントForm.zip施設住所.Searched, AddressOf クライアントForm_SearchedMyYubin
        AddHandler Me.クライアントForm.chk自動引落しを行う.CheckedChanged, AddressOf クライアントForm_chk自動引落しを行う
        AddHandler Me.クライアントForm.cmb集金代行会社.SelectedIndexChanged, AddressOf クライアントForm_cmb集金代行会社Click
        AddHandler Me.クライアントForm.RadioButton221.CheckedChanged, AddressOf クライアントForm_radio振替月_翌月または翌々月Click
        AddHandler Me.クライアントForm.RadioButton222.CheckedChanged, AddressOf クライアントForm_radio振替月_翌月または翌々月Click
    End Sub
    ''' <summary>
    ''' Ignores its arguments: it sets the filter to rows with a non-null update key and clears the
    ''' first two keys for the next InvokeLoadData.
    ''' </summary>
    Public Overrides Sub InvokeMakeList(Optional ByVal findStr As String = "", Optional ByVal key1 As String = "", Optional ByVal key2 As String = "", Optional ByVal key3 As String = "", Optional ByVal key4 As String = "", Optional ByVal orderStr As String = "")
        '２度通ったときのため
        Dim tmp As String = ""
        tmp = ""

        Me.mFindStr = "[更新キー] Is Not Null"
        Me.mKey1 = ""
        Me.mKey2 = ""

        orderStr = "[対象日] Desc"

        Me.List2MySelectList()

    End Sub
    Private Sub List2MySelectList()

        Dim tmp As String
        tmp = ""

    End Sub
    ''' <summary>
    ''' Counts entries collected by user FK from monthly results for one service kind or its paired
    ''' kind, at the own office, within a date range.
    ''' </summary>
    Private Function count事象対象人数(ByVal syurui As Integer, ByVal kaisiBi As Date, ByVal syuryoBi As Date) As Integer
        Dim findStr As String

        ' With no end date the range is the start day alone; otherwise the start moves to the 1st
        ' of its month, e.g. the 15th becomes the 1st.
        If mAdo.isNullDate(syuryoBi) Then
            syuryoBi = kaisiBi
        Else
            kaisiBi = fc.d日付関係.月初(kaisiBi)
        End If
        ' Appending 23:59:59 keeps the whole end day inside Between.
        Dim eDay As String = fc.d日付関係.西暦YMD(syuryoBi) + " 23:59:59"
        ' A kind with no own office counts as 0.
        If "" = mCashManager.認証適用後のサービス種類別自社FK_事業所List(syurui) Then Return 0
        ' The first two characters of 対象_サービス種類 may match either the given kind or the kind
        ' returned for it here.
        Dim from二重 As Integer = c請求_基本.Get居宅To予防_サービス種類(syurui)

        findStr = String.Format("(SubString([対象_サービス種類], 1, 2) = '{0}' Or SubString([対象_サービス種類], 1, 2) = '{1}') And ([サービス開始日時] Between '{2}' And '{3}') And [FK_サービス事業所] = '{4}'", _
                                syurui, from二重, fc.d日付関係.西暦YMD(kaisiBi), eDay, mCashManager.認証適用後のサービス種類別自社FK_事業所List(syurui))

        With fc.AdoObj_Seq
            .GetRs_SelectAll("T_実績管理_居宅_月間", findStr, "")

            Dim scount As New cSqlString()
            Do Until .EOF
                scount.Add(.GetString("FK_利用者"), True, "", ",", "")
                .MoveNext()
            Loop

            ' The result is the length of the collected list.
            Return scount.List.Length
        End With
    End Function
    ''' <summary>
    ''' Clears through the base, which also repaints the screen, then sets the common list to
    ''' unselected.
    ''' </summary>
    Public Overrides Function InvokeClearData() As Boolean
        MyBase.InvokeClearData() '←InvokeData2Screen    
        Notifyカテゴリ別共通リスト_非選択状態()
    End Function

    ''' <summary>
    ''' The stored find string is a format whose {0}..{3} take this call's key1..key4, e.g.
    ''' "[X]='{0}'" with key1 "A" gives "[X]='A'"; stored keys are not used in the format.
    ''' </summary>
    Public Sub InvokeLoadData(Optional ByVal findStr As String = "", Optional ByVal key1 As String = "", Optional ByVal key2 As String = "", Optional ByVal key3 As String = "", Optional ByVal key4 As String = "", Optional ByVal orderStr As String = "")
        If "" <> findStr Then Me.mFindStr = findStr
        If "" <> key1 Then Me.mKey1 = key1
        If "" <> key2 Then Me.mKey2 = key2
        If "" <> key3 Then Me.mKey3 = key3
        If "" <> key4 Then Me.mKey4 = key4
        If "" <> orderStr Then Me.mOrderStr = orderStr

        Me.mData.LoadData("", String.Format(Me.mFindStr, key1, key2, key3, key4), "")
        ' Calls the handler directly so the group's enabled state matches the freshly loaded
        ' checkbox.
        Me.クライアントForm_chk自動引落しを行う(クライアントForm.chk自動引落しを行う, EventArgs.Empty)

    End Sub

    ''' <summary>
    ''' Sets the bank-name and branch-name combos to half-width katakana input before the base save
    ''' runs.
    ''' </summary>
    Public Overrides Sub Click_保存ボタン(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim c() As MyHistoryCombo = {Me.クライアントForm.MyHistoryCombo2, Me.クライアントForm.MyHistoryCombo4}
        For Each cb As MyHistoryCombo In c
            cb.ComboBox1.ImeMode = ImeMode.KatakanaHalf
        Next

        MyBase.Click_保存ボタン(sender, e)
    End Sub
    ''' <summary>
    ''' After a save the insurer cache is refreshed and the screen reloaded, unless a screen switch
    ''' is flagged.
    ''' </summary>
    Public Overrides Sub bc保存成功()
        With Me.mData
            If Not Me.mIs画面切替え直前 Then '★帳票種類が変わったときも、再表示
                m保険者リスト.RenewCashAndHokensyaList(True)
                Me.クライアントForm_Myプログラム開始()
            Else
                Debug.Print("bc保存成功(): 別利用者のクリック時は、利用者リストのリフレッシュは最低必要なはず")
            End If
        End With
    End Sub
    ''' <summary>
    ''' Answers the base duplicate-registration check with True in every case.
    ''' </summary>
    Public Overrides Function bc保存時に二重登録の可否確認() As Boolean
        Return True
    End Function

#Region " InvokeData2Cls() "

#End Region

    ''' <summary>
    ''' A successful save reloads the screen; a failed one leaves the edits in place.
    ''' </summary>
    Public Overrides Function InvokeSaveData(ByVal isNew As Boolean) As Boolean
        Dim b As Boolean
        b = MyBase.InvokeSaveData(isNew)
        If b Then Me.クライアントForm_Myプログラム開始()

        Return b
    End Function

#Region "共通体制等状況情報（一覧表の共用）"
    Private Sub クライアントForm_体制等状況_リスト_DoubleClick(ByVal Index As Integer, ByRef obj As cComboData)
    End Sub
    Private Sub クライアントForm_btn共通_体制等状況_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

#End Region

    ''' <summary>
    ''' Skipped while data is being pushed to the screen, so loading a record does not overwrite its
    ''' stored address.
    ''' </summary>
    Private Sub クライアントForm_SearchedMyYubin(ByVal sender As MyYubin, ByVal addr As MyYubin.Yubin_Address)
        If Me.IsData2Screen処理中 Then Exit Sub
        With Me.クライアントForm
            .hist都道府県_本人._Myデータ取得または設定 = addr.PrefectureKanji
            .hist市区町村_本人._Myデータ取得または設定 = addr.CityKanji
            .txt住所１_本人.Text = addr.AreaKanji
        End With
    End Sub
    Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
        Return en.XXリスト表示.リスト表示なし
    End Function

    ''' <summary>
    ''' Both radios raise CheckedChanged on a switch; only the newly checked one moves the 振替日 box
    ''' to its own height.
    ''' </summary>
    Private Sub クライアントForm_radio振替月_翌月または翌々月Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim rb As RadioButton = CType(sender, RadioButton)
        If Not rb.Checked Then Return
        クライアントForm.zBase振替日.Top = rb.Top
    End Sub

    ''' <summary>
    ''' The transfer group is editable only while auto-debit is checked.
    ''' </summary>
    Private Sub クライアントForm_chk自動引落しを行う(ByVal sender As Object, ByVal e As System.EventArgs)
        クライアントForm.grp口座振替情報.Enabled = クライアントForm.chk自動引落しを行う.Checked
    End Sub
    ''' <summary>
    ''' Ignored when nothing is selected or the combo is hidden. Otherwise it re-lays the fields and
    ''' sets the transfer day for the new agency.
    ''' </summary>
    Private Sub クライアントForm_cmb集金代行会社Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If CType(sender, ComboBox).SelectedItem Is Nothing Then Exit Sub
        If Not CType(sender, ComboBox).Visible Then Exit Sub

        Dim o集金代行会社 As cComboData = CType(CType(sender, ComboBox).SelectedItem, cComboData)
        With Me.クライアントForm

            '１．フォームのコントロールの表示／非表示の変更
            '２．集金代行会社の初期化（振替日）
            Me.show集金代行業者情報_ゆうちょ銀行など()

            ' A record holding only the agency, so the helper reflects the selection rather than
            ' the saved data.
            Dim x_ParamDataに限定する As New cデータ_登録_自社情報()
            x_ParamDataに限定する.集金代行会社 = o集金代行会社.内部キー

            Dim xc集金代行業者_0基本 As c集金代行業者_0基本 = c集金代行業者_0基本._CreateInstance(x_ParamDataに限定する, 0, Nothing, False)
            xc集金代行業者_0基本.s_インフォメーション_自社情報_集金代行業者選択時()

            ' For this agency the transfer day is fixed from the helper and locked; others get the
            ' stored day back, blank when it is 0 or less.
            If o集金代行会社.内部キー = CType(c集金代行業者_0基本.en集金代行業者.株式会社シーエスエス, c集金代行業者_0基本.en集金代行業者).ToString() Then
                .MyNumeric1.Enabled = False
                .MyNumeric1.TextBox1.Text = CStr(xc集金代行業者_0基本._p自社情報_振替日1)
            Else
                .MyNumeric1.Enabled = True
                .MyNumeric1.TextBox1.Text = CStr(IIf(0 >= mAdo.Null2Int(Me.mData.振替日), "", CStr(Me.mData.振替日)))
            End If
        End With
    End Sub
    ''' <summary>
    ''' Relabels and shows or hides the transfer fields for the selected agency; does nothing when
    ''' no agency is selected.
    ''' </summary>
    Private Sub show集金代行業者情報_ゆうちょ銀行など()

        With Me.クライアントForm
            .TextBox8.MaxLength = 50
            Dim o集金代行会社 As cComboData = Nothing
            If .cmb集金代行会社.SelectedItem Is Nothing Then Exit Sub
            o集金代行会社 = CType(.cmb集金代行会社.SelectedItem, cComboData)

            Dim isゆうちょOK As Boolean = (o集金代行会社.内部キー = CType(c集金代行業者_0基本.en集金代行業者.ゆうちょ銀行, c集金代行業者_0基本.en集金代行業者).ToString())
            ' Only the agency and file name are set, so a check that passes here means that field
            ' is not needed for this agency, and the field is hidden.
            Dim x_ParamDataに限定する As New cデータ_登録_自社情報()
            x_ParamDataに限定する.集金代行会社 = o集金代行会社.内部キー
            x_ParamDataに限定する.引落しファイル名 = .TextBox8.Text
            Dim xc集金代行業者_0基本 As c集金代行業者_0基本 = c集金代行業者_0基本._CreateInstance(x_ParamDataに限定する, 0, Nothing, True)

            ' ゆうちょ uses its own field names and has no bank, bank-name, branch-name or
            ' account-type inputs.
            .Label44.Text = CStr(IIf(isゆうちょOK, "事業主番号", "委託者コード"))
            .Label43.Text = CStr(IIf(isゆうちょOK, "事業主名上", "委託者名上"))
            .Label35.Text = CStr(IIf(isゆうちょOK, "事業主名下", "委託者名下"))
            .Label36.Visible = Not isゆうちょOK
            .MyHistoryCombo1.Visible = Not isゆうちょOK
            .Label38.Visible = Not isゆうちょOK
            .MyHistoryCombo2.Visible = Not isゆうちょOK
            .Label37.Text = CStr(IIf(isゆうちょOK, "口座記号", "支店コード"))
            .Label39.Visible = Not isゆうちょOK
            .MyHistoryCombo4.Visible = Not isゆうちょOK
            .Label40.Visible = Not isゆうちょOK
            .cmb預金科目.Visible = Not isゆうちょOK

            ' Takes the agency's default file name; a bare ".txt" is cleared.
            .TextBox8.Text = xc集金代行業者_0基本._pデフォルト_口座振替出力用Textのファイル名
            If ".txt" = LCase(.TextBox8.Text) Then .TextBox8.Text = ""

            Dim isM_NET As Boolean = (o集金代行会社.内部キー = CType(c集金代行業者_0基本.en集金代行業者.MBS, c集金代行業者_0基本.en集金代行業者).ToString())
            Dim isCS As Boolean = (o集金代行会社.内部キー = CType(c集金代行業者_0基本.en集金代行業者.株式会社シーエスエス, c集金代行業者_0基本.en集金代行業者).ToString())

            ' Controls are matched by substrings of a label's Text or an input's Tag; Label34 is
            ' left to the code after the loop.
            For Each c As Control In .grp口座振替情報.Controls

                If c Is Me.クライアントForm.Label34 Then
                ElseIf TypeOf (c) Is Label Then
                    If c.Equals(.Label36) OrElse c.Equals(.Label38) OrElse c.Equals(.Label39) OrElse c.Equals(.Label40) Then
                        c.Visible = Not isゆうちょOK
                    Else
                        c.Visible = True
                    End If
                    If InStr(CStr(c.Text), "委託者名") > 0 OrElse InStr(CStr(c.Text), "事業主名") > 0 Then
                        If xc集金代行業者_0基本.f_IsDataOK_自社情報_委託者名_上() Then
                            c.Visible = False
                        End If
                    End If
                    If InStr(CStr(c.Text), "銀行コード") > 0 Then
                        If xc集金代行業者_0基本.f_IsDataOK_自社情報_取引銀行番号() Then
                            c.Visible = False
                        End If
                    End If
                    If InStr(CStr(c.Text), "銀行名") > 0 Then
                        If xc集金代行業者_0基本.f_IsDataOK_自社情報_取引銀行名_カナ() Then
                            c.Visible = False
                        End If
                    End If
                    If InStr(CStr(c.Text), "支店コード") > 0 OrElse InStr(CStr(c.Text), "口座記号") > 0 Then
                        If xc集金代行業者_0基本.f_IsDataOK_自社情報_取引支店番号() Then
                            c.Visible = False
                        End If
                    End If
                    If InStr(CStr(c.Text), "支店名") > 0 Then
                        If xc集金代行業者_0基本.f_IsDataOK_自社情報_取引支店名_カナ() Then
                            c.Visible = False
                        End If
                    End If
                    If InStr(CStr(c.Text), "預金科目") > 0 Then
                        If xc集金代行業者_0基本.f_IsDataOK_自社情報_預金科目() Then
                            c.Visible = False
                        End If
                    End If
                    If InStr(CStr(c.Text), "口座番号") > 0 Then
                        If xc集金代行業者_0基本.f_IsDataOK_自社情報_口座番号() Then
                            c.Visible = False
                        End If
                    End If


                End If

                If TypeOf (c) Is TextBox Then
                    ' Text boxes tagged 引落 keep their current visibility.
                    If InStr(CStr(c.Tag), "引落") > 0 Then Continue For

                    c.Visible = True
                    If InStr(CStr(c.Tag), "委託者名") > 0 OrElse InStr(CStr(c.Tag), "事業主名") > 0 Then
                        If xc集金代行業者_0基本.f_IsDataOK_自社情報_委託者名_上() Then
                            c.Visible = False
                        End If
                    End If
                    If InStr(CStr(c.Tag), "口座番号") > 0 Then
                        If xc集金代行業者_0基本.f_IsDataOK_自社情報_口座番号() Then
                            c.Visible = False
                        End If
                    End If
                End If

                If TypeOf (c) Is MyHistoryCombo Then
                    If c.Equals(.MyHistoryCombo1) OrElse c.Equals(.MyHistoryCombo2) OrElse c.Equals(.MyHistoryCombo4) Then
                        c.Visible = Not isゆうちょOK
                    Else
                        c.Visible = True
                    End If

                    If InStr(CStr(c.Tag), "取引銀行番号") > 0 Then
                        If xc集金代行業者_0基本.f_IsDataOK_自社情報_取引銀行番号() Then
                            c.Visible = False
                        End If
                    End If
                    If InStr(CStr(c.Tag), "取引銀行名") > 0 Then
                        If xc集金代行業者_0基本.f_IsDataOK_自社情報_取引銀行名_カナ() Then
                            c.Visible = False
                        End If
                    End If
                    If InStr(CStr(c.Tag), "取引支店番号") > 0 Then
                        If xc集金代行業者_0基本.f_IsDataOK_自社情報_取引支店番号() Then
                            c.Visible = False
                        End If
                    End If
                    If InStr(CStr(c.Tag), "取引支店名") > 0 Then
                        If xc集金代行業者_0基本.f_IsDataOK_自社情報_取引支店名_カナ() Then
                            c.Visible = False
                        End If
                    End If
                End If
                ' The agency combo stays visible; the others hide for ゆうちょ.
                If TypeOf (c) Is ComboBox Then
                    If c.Equals(.cmb集金代行会社) Then
                        c.Visible = True
                    Else
                        c.Visible = Not isゆうちょOK
                    End If
                    If InStr(CStr(c.Tag), "預金科目") > 0 Then
                        If xc集金代行業者_0基本.f_IsDataOK_自社情報_預金科目() Then
                            c.Visible = False
                        End If
                    End If
                End If
            Next c
            .Label34.Visible = True
            .TextBox8.Visible = True
            ' The file-name area stays only when the helper asks for it; otherwise it is hidden
            ' and emptied.
            If xc集金代行業者_0基本._pIs自社情報_振替結果出力用Textファイル入力域を表示する Then
            Else
                .Label34.Visible = False
                .TextBox8.Text = ""
                .TextBox8.Visible = False
            End If

            .grp汎用_集金代行業者.Visible = False
            ' Only the generic agency type shows its group; the 14-digit box is hidden when the
            ' helper gives no caption for it.
            If TypeOf (xc集金代行業者_0基本) Is c集金代行業者_汎用の集金代行会社 Then
                .lbl集金代行業者_汎用_顧客番号14桁.Text = xc集金代行業者_0基本.f_Get自社情報_汎用_顧客番号14桁_名称()
                .grp汎用_集金代行業者.Visible = True
                .grp汎用_集金代行業者.Enabled = True

                .txt集金代行業者_汎用_顧客番号14桁.Visible = If("" = .lbl集金代行業者_汎用_顧客番号14桁.Text, False, True)

            Else
                ' For other agencies the generic fields are cleared so no stale values remain on
                ' the form.
                .cmb集金代行業者_汎用_コード区分.SelectedIndex = -1
                .cmb集金代行業者_汎用_新規コード.SelectedIndex = -1
                .txt集金代行業者_汎用_顧客番号14桁.Text = ""
            End If

        End With

    End Sub


End Class
