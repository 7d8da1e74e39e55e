' Drives the editing screen f居宅療養管理指導計画書_支援向け診療情報提供書 and binds it to a cデータ_療養管理_支援向け診療情報提供書
' record stored in DB_TBL_NAME. The constructor wires the form's events, builds the control list
' that the data object maps, and then creates that data object. Overrides extend the base class's
' list loading, record selection and saving. Records are listed for the selected user and picked
' by target year-month in cmb計画作成日, and the chosen index is kept in
' mBrivariaModule.m居宅療養管理指導SelIndex so that a rebuilt list reopens on the same entry. Two buttons
' fill the form from the 在宅医療計画書 record with the same PK_計画基準 and from cached office data, and
' SizeChanged handlers restack the group boxes as the text boxes grow.
Imports TelmeVik.Ex_mForm.My居宅療養管理指導Form
Imports TelmeVik.Ex_CashData.My居宅療養管理指導Data

Public Class c療養管理_支援向け診療情報提供書
    Inherits Abstract画面_基本_計画書関連

    ''' <summary>
    ''' Declared WithEvents, so the form's events can also reach Handles-bound members; the handlers
    ''' in AddHandler_Sub are attached explicitly instead.
    ''' </summary>
    Dim WithEvents クライアントForm As f居宅療養管理指導計画書_支援向け診療情報提供書
    Public Const DB_TBL_NAME As String = "T_サービス計画_療養管理_病院_支援向け診療情報提供書"

    ''' <summary>
    ''' The record object built in the constructor from the form's control list. PropData and the
    ''' print class both read it.
    ''' </summary>
    Dim mData As cデータ_療養管理_支援向け診療情報提供書
    Dim m印刷処理クラス As c印刷_居宅療養管理指導計画書_病院診療所
    ''' <summary>
    ''' Shared across all instances. クライアントForm_DataListSelected sets it to the internal key of the
    ''' item selected in cmb計画作成日.
    ''' </summary>
    Public Shared mSelected対象年月 As String

#Region "共通関数とクラス"
    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub

    Public Overrides ReadOnly Property 画面_クライアントForm() As System.Windows.Forms.Form
        Get
            Return Me.クライアントForm
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_利用者パネル() As My利用者パネル
        Get
            Return Me.クライアントForm.My利用者パネル1
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_DataSelectList() As System.Windows.Forms.ComboBox
        Get
            Return Me.クライアントForm.cmb計画作成日
        End Get
    End Property
    ''' <summary>
    ''' The form is taken before anything else, because the ignore list, handler wiring and
    ''' CreateControlList all read controls from クライアントForm.
    ''' </summary>
    Sub New()

        クライアントForm = f居宅療養管理指導計画書_支援向け診療情報提供書
        ' The page button is the single control that the enable/disable call in
        ' クライアントForm_DataListSelected leaves alone.
        m無視するコントロール = New Windows.Forms.Control(0) {}
        m無視するコントロール(0) = Me.クライアントForm.My療養管理_医師向け_計画書PageButton1

        AddHandler_Sub()
        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True
        Dim aDataList As List(Of cItemData)

        ' The control list must exist before the data object is built, since the constructor of
        ' cデータ_療養管理_支援向け診療情報提供書 receives it with the table name.
        aDataList = MyBase.CreateControlList
        SetContextMenu(DB_TBL_NAME, aDataList, "")

        Me.mData = New cデータ_療養管理_支援向け診療情報提供書(aDataList, DB_TBL_NAME)
        c療養管理_在宅医療計画書.療養管理_利用者リスト更新()
    End Sub
    Public Overrides ReadOnly Property PropData() As cデータ_基本
        Get
            Return Me.mData
        End Get
    End Property

    ''' <summary>
    ''' The base handlers are attached first. tb2 feeds the left column layout, and tb6, tb8, tb9
    ''' and tb10_1 to tb10_5 feed the right column layout.
    ''' </summary>
    Public Overrides Sub AddHandler_Sub()
        MyBase.AddHandler_Sub()
        With Me.クライアントForm
            AddHandler .My療養管理_医師向け_計画書PageButton1._MyButtonsClicking, AddressOf クライアントForm_計画書PageButtonsCliking
            AddHandler .btn事業所情報から取得.Click, AddressOf クライアントForm_btn事業所情報から取得_Click
            AddHandler .btn計画書から取得.Click, AddressOf クライアントForm_btn計画書から取得_Click

            AddHandler .tb2.SizeChanged, AddressOf Me.クライアントForm_TextSizeChanged_Left

            AddHandler .tb6.SizeChanged, AddressOf Me.クライアントForm_TextSizeChanged_Right
            AddHandler .tb10_1.SizeChanged, AddressOf Me.クライアントForm_TextSizeChanged_Right
            AddHandler .tb10_2.SizeChanged, AddressOf Me.クライアントForm_TextSizeChanged_Right
            AddHandler .tb10_3.SizeChanged, AddressOf Me.クライアントForm_TextSizeChanged_Right
            AddHandler .tb10_4.SizeChanged, AddressOf Me.クライアントForm_TextSizeChanged_Right
            AddHandler .tb10_5.SizeChanged, AddressOf Me.クライアントForm_TextSizeChanged_Right

            AddHandler .tb8.SizeChanged, AddressOf Me.クライアントForm_TextSizeChanged_Right
            AddHandler .tb9.SizeChanged, AddressOf Me.クライアントForm_TextSizeChanged_Right
        End With
    End Sub
    ''' <summary>
    ''' Before a page switch, runs the shared category-list check and copies the changed state it
    ''' reports into the page button's 変更フラグ. isCancel is left as received.
    ''' </summary>
    Private Sub クライアントForm_計画書PageButtonsCliking(ByVal sender As MyButton, ByRef isCancel As Boolean)
        Dim aChanged As Boolean
        カテゴリ別共通リスト_Clicking(aChanged)
        Me.クライアントForm.My療養管理_医師向け_計画書PageButton1.変更フラグ = aChanged
    End Sub

    ''' <summary>
    ''' Opens the print dialog with its date combo enabled and all three document checkboxes ticked.
    ''' </summary>
    Protected Overrides Sub 印刷処理クラス_ダイアログLoad(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim aDlg As Dlg印刷_居宅療養管理指導計画書_病院診療所
        aDlg = sender
        aDlg.cmb対象帳票作成日.Enabled = True
        aDlg.chk在宅医療計画書.Checked = True
        aDlg.chk診療情報提供書.Checked = True
        aDlg.chk日常生活自立度説明書.Checked = True
    End Sub
    ''' <summary>
    ''' The print class receives the form, the selected user key, the current list with its index,
    ''' the record and its PK_計画基準. It must be recreated whenever these change.
    ''' </summary>
    Protected Overrides Sub Create印刷処理クラスインスタンス()
        Me.m印刷処理クラス = New c印刷_居宅療養管理指導計画書_病院診療所(クライアントForm _
                , mFirstCare_共通情報.Selected利用者Key _
                , Me.mViewList, mSelIndex, Me.PropData _
                , Me.mData.PK_計画基準 _
        )
    End Sub
    Protected Overrides ReadOnly Property 印刷処理クラス() As I印刷_計画書系_基本
        Get
            Return Me.m印刷処理クラス
        End Get
    End Property

    ''' <summary>
    ''' All optional parameters are ignored. The list is always every record of the currently
    ''' selected user.
    ''' </summary>
    Public Overrides Sub InvokeMakeList(Optional ByVal findStr As String = "", Optional ByVal key1 As String = "" _
                                        , Optional ByVal key2 As String = "" _
                                        , Optional ByVal key3 As String = "" _
                                        , Optional ByVal key4 As String = "" _
                                        , Optional ByVal orderStr As String = "")

        ' Descending 対象年月 puts the newest month first, which matches the newest-first order used
        ' to build the month combo.
        Me.mViewList = cデータ_基本.MakeList(Of cデータ_療養管理_支援向け診療情報提供書)(DB_TBL_NAME _
            , String.Format("[FK_利用者] = '{0}'", mFirstCare_共通情報.Selected利用者Key) _
            , "[対象年月] desc")

        c療養管理_在宅医療計画書.利用者リスト_make基準年月コンボ(Me.mViewList, Me.クライアントForm.cmb計画作成日)
        ' Restores the index saved by クライアントForm_DataListSelected, so that reloading the list
        ' keeps the user on the same month.
        Me.クライアントForm.cmb計画作成日.SelectedIndex = mBrivariaModule.m居宅療養管理指導SelIndex
    End Sub
    ''' <summary>
    ''' After the user changes, selects the combo item whose internal key, read as a number, equals
    ''' Selected基準年月. If no item matches, both the selection and mSelIndex stay unchanged.
    ''' </summary>
    Public Overrides Sub カテゴリ別共通リスト_Click後_利用者Change()
        Dim aComboData As cComboData
        For Each aComboData In Me.クライアントForm.cmb計画作成日.Items
            If CDbl(aComboData.内部キー) = mFirstCare_共通情報.Selected基準年月 Then
                Me.クライアントForm.cmb計画作成日.SelectedItem = aComboData
                Me.mSelIndex = Me.クライアントForm.cmb計画作成日.SelectedIndex
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Fills cmb基準年月 with one item per month, newest first, running from three months after the
    ''' current month back to the fixed start month. A month that has a record in mViewList also
    ''' shows that record's creation date. Each item's internal key is the month as a YYYYMM value.
    ''' </summary>
    Private Sub 利用者リスト_make基準年月コンボ(ByVal cmb基準年月 As ComboBox, Optional ByVal i指定年月日 As Date = Nothing)

        ' Defaults a missing date to the first day of the current month. The loop below does not
        ' read i指定年月日.
        If mAdo.isNullDate(i指定年月日) Then i指定年月日 = fc.d日付関係.月初(fc.d日付関係.当日)

        Dim aCombo As ComboBox
        Dim i月 As DateTime
        Dim i開始 As DateTime, i終了実 As DateTime, i終了 As DateTime
        Dim aData As cデータ_療養管理_支援向け診療情報提供書
        Dim wStr As String
        Dim E As Boolean
        With cmb基準年月
            aCombo = cmb基準年月
            aCombo.Items.Clear()
            i開始 = CDate("平成18年4月1日") '当月:固定

            i終了 = i開始

            ' DateSerial rolls a month past 12 into the next year. If today is in November, the
            ' range starts at February of the following year.
            i終了実 = DateSerial(Year(Today), Month(Today) + 3, 1)

            i月 = i終了実

            ' Steps back one month per pass and stops after the start month has been added,
            ' because i終了 equals i開始.
            While i月 >= i終了
                E = False
                For Each aData In Me.mViewList
                    ' Records with an empty 対象年月 are skipped, since CDbl of an empty string would
                    ' throw.
                    If aData.対象年月 = "" Then Continue For
                    If fc.d日付関係.西暦YM_Int(i月) = CDbl(aData.対象年月) Then
                        wStr = ""
                        If mAdo.isNullDate(aData.作成年月日) Then
                            wStr = ""
                        Else
                            wStr = fc.d日付関係.和暦簡略Dot表示YMD(aData.作成年月日)
                        End If
                        ' A null creation date leaves wStr empty, so the label ends in a trailing
                        ' space. Only the first matching record is used.
                        aCombo.Items.Add(New cComboData(fc.d日付関係.和暦YM(i月, False) & " " & wStr, CStr(fc.d日付関係.西暦YM_Int(i月))))
                        E = True
                        Exit For
                    End If
                Next
                ' Months with no record still get an item, so every month in the range can be
                ' picked.
                If Not E Then aCombo.Items.Add(New cComboData(fc.d日付関係.和暦YM(i月, False), CStr(fc.d日付関係.西暦YM_Int(i月))))
                i月 = fc.d日付関係.翌月または前月(i月, -1)
            End While
        End With
    End Sub

    Public Overrides Sub クライアントForm_DataListSelected(ByVal sender As Object, ByVal e As EventArgs)

        ' String.Format applies only to the first literal. The "{0}" after [対象年月] stays in
        ' mFindKey unformatted.
        Me.mFindKey = String.Format("[FK_利用者] = '{0}' And", mFirstCare_共通情報.Selected利用者Key) _
                      & "[対象年月] = '{0}'"

        MyBase.クライアントForm_DataListSelected(sender, e)

        ' Saves the selection for InvokeMakeList to restore after the list is rebuilt.
        mBrivariaModule.m居宅療養管理指導SelIndex = Me.mSelIndex

        ' An empty 更新キー means no saved record for this month. The controls are set with False
        ' except the page button, and then the month combo is switched back on so that another
        ' month can still be chosen.
        If Me.PropData.更新キー = "" Then
            MyBase.初期状態_コントロール全有効化(False, m無視するコントロール)
            Me.クライアントForm.cmb計画作成日.Enabled = True
        End If
        mSelected対象年月 = CType(Me.画面_DataSelectList.SelectedItem, cComboData).内部キー
    End Sub

    ''' <summary>
    ''' Combos are first set up by the base class. This override then refills them by keywords in
    ''' their Tag: a 送付先 tag lists offices, and a 医師名 tag lists staff. A tag with both keywords runs
    ''' both fills, and the second replaces the first's items.
    ''' </summary>
    Public Overrides Sub bcInitCombo(ByVal combo As ComboBox)
        MyBase.bcInitCombo(combo)
        If combo Is Nothing OrElse combo.Tag Is Nothing Then Exit Sub
        Dim aTagArray As String()
        Dim aTag As String, aComboName As String = combo.Name
        aTagArray = Nothing

        aTag = combo.Tag

        With combo
            If InStr(aTag, "送付先") > 0 Then
                Dim aSennnyouJigyosyoFlag As Boolean = False
                ' Sets the flag when the own company is a provider for any service code from 11 to
                ' 98 other than 43 and 46.
                For jTanto As Integer = 11 To 98
                    If 43 = jTanto OrElse _
                       46 = jTanto Then
                        Continue For
                    End If
                    If mCashManager.Get自社情報.Is自社_サービス提供事業所(jTanto) = True Then
                        aSennnyouJigyosyoFlag = True
                        Exit For
                    End If
                Next
                .Items.Clear()
                ' A blank first item lets the user leave the destination unset.
                .Items.Add(New cComboData("", ""))
                Dim aJigyosyo As cCashJigyosyo
                For Each aJigyosyo In mCashManager.mJigyosyoJoho_V2
                    ' Offices with an empty PK_サービス事業者 or 有効フラグ are never listed.
                    If Not aJigyosyo Is Nothing AndAlso aJigyosyo.PK_サービス事業者 <> "" AndAlso aJigyosyo.有効フラグ <> "" Then
                        If aJigyosyo.GetTantoService(43) OrElse aJigyosyo.GetTantoService(46) Then
                            ' Without the flag, only offices with service 43 are added, so an
                            ' office offering only 46 is skipped. With the flag, offices with
                            ' either 43 or 46 are added. The label always uses the name for code
                            ' 43.
                            If Not aSennnyouJigyosyoFlag AndAlso aJigyosyo.GetTantoService(43) = True Then
                            ElseIf Not aSennnyouJigyosyoFlag Then
                                Continue For
                            End If
                            .Items.Add(New cComboData(aJigyosyo.GetKobetuMeisyo(43), aJigyosyo.事業所番号))
                        End If
                    End If
                Next
            End If
            ' Lists each valid staff member as family and given name, keyed by SyokuinCode. No
            ' blank item is added here.
            If InStr(aTag, "医師名") > 0 Then
                .Items.Clear()
                Dim aLogData As cデータ_ログイン
                For Each aLogData In mCashManager.mSyokuinJoho
                    If Not aLogData Is Nothing AndAlso aLogData.IsYuko Then
                        .Items.Add(New cComboData(aLogData.Sei & " " & aLogData.Mei, aLogData.SyokuinCode))
                    End If
                Next
            End If
        End With
    End Sub
    '********************************
    Private Sub クライアントForm_TextSizeChanged_Left(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Fits gb2 to tb2 with a 10-pixel margin and then stacks gb3 to gb5 below it with 10-pixel
        ' gaps. Each Top reads the Height set just before it, so this order must be kept.
        With Me.クライアントForm
            .gb2.Height = .tb2.Top + .tb2.Height + 10
            .gb3.Top = .gb2.Top + .gb2.Height + 10
            .gb4.Top = .gb3.Top + .gb3.Height + 10
            .gb5.Top = .gb4.Top + .gb4.Height + 10
        End With
    End Sub
    Private Sub クライアントForm_TextSizeChanged_Right(ByVal sender As Object, ByVal e As System.EventArgs)
        With Me.クライアントForm
            ' gb6 is sized to hold tb6 plus gb6_1 below it. gb6_1 and gb6_2 are both placed 10
            ' pixels under tb6.
            .gb6.Height = .tb6.Top + .tb6.Height + .gb6_1.Height + 20
            .gb6_1.Top = .tb6.Top + .tb6.Height + 10
            .gb6_2.Top = .tb6.Top + .tb6.Height + 10

            .gb7.Top = .gb6.Top + .gb6.Height + 10

            .gb10.Top = .gb7.Top + .gb7.Height + 10
            ' Each gb10_n is sized to its text box. If tb10_1 has Top 20 and Height 50, gb10_1
            ' gets Height 80, and gb10_2 starts 10 pixels below it. gb10_1's own Top is not
            ' changed here.
            .gb10_1.Height = .tb10_1.Top + .tb10_1.Height + 10
            .gb10_2.Top = .gb10_1.Top + .gb10_1.Height + 10
            .gb10_2.Height = .tb10_2.Top + .tb10_2.Height + 10
            .gb10_3.Top = .gb10_2.Top + .gb10_2.Height + 10
            .gb10_3.Height = .tb10_3.Top + .tb10_3.Height + 10
            .gb10_4.Top = .gb10_3.Top + .gb10_3.Height + 10
            .gb10_4.Height = .tb10_4.Top + .tb10_4.Height + 10
            .gb10_5.Top = .gb10_4.Top + .gb10_4.Height + 10
            .gb10_5.Height = .tb10_5.Top + .tb10_5.Height + 10
            ' The outer gb10 is the sum of the five inner heights plus 80. Because gb8 and gb9 are
            ' placed from it, it must be computed after the inner boxes.
            .gb10.Height = .gb10_1.Height + .gb10_2.Height + .gb10_3.Height + .gb10_4.Height + .gb10_5.Height + 80

            .gb8.Top = .gb10.Top + .gb10.Height + 10
            .gb8.Height = .tb8.Top + .tb8.Height + 10
            .gb9.Top = .gb8.Top + .gb8.Height + 10
            .gb9.Height = .tb9.Top + .tb9.Height + 10
        End With
    End Sub

    ''' <summary>
    ''' Copies values from the 在宅医療計画書 record that shares this record's PK_計画基準 into the matching
    ''' controls. Controls whose stored value matches no option keep their current state.
    ''' </summary>
    Private Sub クライアントForm_btn計画書から取得_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim aDt1 = New cデータ_療養管理_在宅医療計画書
        aDt1.LoadData("T_サービス計画_療養管理_病院_在宅医療計画書", String.Format("[PK_計画基準] ={0}", Me.mData.PK_計画基準))
        With Me.クライアントForm
            .cmb担当者.Text = aDt1.医師名
            .tb2.Text = aDt1.主たる病名

            Dim aRbArray As System.Windows.Forms.RadioButton()
            Dim aRadioA As System.Windows.Forms.RadioButton
            aRbArray = {.rb寝たきり度_正常, .rb寝たきり度_J1, .rb寝たきり度_J2 _
                        , .rb寝たきり度_A1, .rb寝たきり度_A2, .rb寝たきり度_B1, .rb寝たきり度_B2 _
                        , .rb寝たきり度_C1, .rb寝たきり度_C2}
            ' The empty check matters because InStr with an empty search string returns 1, which
            ' would tick every radio. A non-empty value ticks each radio whose Tag contains it as
            ' a substring.
            If aDt1.寝たきり度 <> "" Then
                For Each aRadioA In aRbArray
                    If InStr(aRadioA.Tag.ToString, aDt1.寝たきり度) > 0 Then
                        aRadioA.Checked = True
                    End If
                Next
            End If

            ' ADL groups match the stored value against the radio's Text exactly, so a value with
            ' no exact match leaves the group unchanged.
            aRbArray = {.rb移動_自立, .rb移動_一部介助, .rb移動_全面介助}
            For Each aRadioA In aRbArray
                If aRadioA.Text = aDt1.ADL_移動 Then
                    aRadioA.Checked = True
                End If
            Next

            aRbArray = {.rb食事_自立, .rb食事_一部介助, .rb食事_全面介助}
            For Each aRadioA In aRbArray
                If aRadioA.Text = aDt1.ADL_食事 Then
                    aRadioA.Checked = True
                End If
            Next

            aRbArray = {.rb排泄_自立, .rb排泄_一部介助, .rb排泄_全面介助}
            For Each aRadioA In aRbArray
                If aRadioA.Text = aDt1.ADL_排泄 Then
                    aRadioA.Checked = True
                End If
            Next

            aRbArray = {.rb入浴_自立, .rb入浴_一部介助, .rb入浴_全面介助}
            For Each aRadioA In aRbArray
                If aRadioA.Text = aDt1.ADL_入浴 Then
                    aRadioA.Checked = True
                End If
            Next

            aRbArray = {.rb更衣_自立, .rb更衣_一部介助, .rb更衣_全面介助}
            For Each aRadioA In aRbArray
                If aRadioA.Text = aDt1.ADL_更衣 Then
                    aRadioA.Checked = True
                End If
            Next

            aRbArray = {.rb整容_自立, .rb整容_一部介助, .rb整容_全面介助}
            For Each aRadioA In aRbArray
                If aRadioA.Text = aDt1.ADL_整容 Then
                    aRadioA.Checked = True
                End If
            Next

            .tb6.Text = aDt1.変化

            aRbArray = {.rb自立度_正常, .rb自立度_Ⅰ, .rb自立度_Ⅱa, .rb自立度_Ⅱb _
                        , .rb自立度_Ⅲa, .rb自立度_Ⅲb, .rb自立度_Ⅳ, .rb自立度_Ｍ}
            ' Guarded for the same reason as 寝たきり度: an empty value would match every Tag.
            If aDt1.日常生活自立度 <> "" Then
                For Each aRadioA In aRbArray
                    If InStr(aRadioA.Tag.ToString, aDt1.日常生活自立度) > 0 Then
                        aRadioA.Checked = True
                    End If
                Next
            End If


            ' The checkboxes take the stored Boolean values directly, so unticked services in the
            ' plan clear the form's boxes as well.
            .chk訪問看護.Checked = aDt1.介護サービス_訪問看護
            .chk訪問入浴介護.Checked = aDt1.介護サービス_訪問入浴介護
            .chk通所リハビリ.Checked = aDt1.介護サービス_通所リハビリ
            .chk短期入所.Checked = aDt1.介護サービス_短期入所
            .chk不要.Checked = aDt1.介護サービス_不要
            .chk訪問介護.Checked = aDt1.介護サービス_訪問介護
            .chk福祉用具貸与.Checked = aDt1.介護サービス_福祉用具貸与
            .chk通所介護.Checked = aDt1.介護サービス_通所介護
            .chk訪問栄養指導.Checked = aDt1.介護サービス_訪問栄養指導
            .chk訪問服薬指導.Checked = aDt1.介護サービス_訪問服薬指導
            .chk訪問診療.Checked = aDt1.介護サービス_訪問診療
            .chkその他.Checked = aDt1.介護サービス_その他
            .txtその他_内容.Text = aDt1.介護サービス_その他_内容

            .tb10_1.Text = aDt1.留意事項_血圧
            .tb10_2.Text = aDt1.留意事項_嚥下
            .tb10_3.Text = aDt1.留意事項_摂食
            .tb10_4.Text = aDt1.留意事項_移動
            .tb10_5.Text = aDt1.留意事項_その他

            ' Each あり/なし pair is set only when the stored text equals one of the radio texts.
            ' Otherwise the pair keeps its current state.
            If aDt1.留意事項_血圧_有無 = .rb血圧_あり.Text Then
                .rb血圧_あり.Checked = True
            ElseIf aDt1.留意事項_血圧_有無 = .rb血圧_なし.Text Then
                .rb血圧_なし.Checked = True
            End If
            If aDt1.留意事項_嚥下_有無 = .rb嚥下_あり.Text Then
                .rb嚥下_あり.Checked = True
            ElseIf aDt1.留意事項_嚥下_有無 = .rb嚥下_なし.Text Then
                .rb嚥下_なし.Checked = True
            End If
            If aDt1.留意事項_摂食_有無 = .rb摂食_あり.Text Then
                .rb摂食_あり.Checked = True
            ElseIf aDt1.留意事項_摂食_有無 = .rb摂食_なし.Text Then
                .rb摂食_なし.Checked = True
            End If
            If aDt1.留意事項_移動_有無 = .rb移動_あり.Text Then
                .rb移動_あり.Checked = True
            ElseIf aDt1.留意事項_移動_有無 = .rb移動_なし.Text Then
                .rb移動_なし.Checked = True
            End If
        End With
    End Sub
    '事業所情報の取得
    Private Sub クライアントForm_btn事業所情報から取得_Click(sender As Object, e As EventArgs)

        Dim aComboData As cComboData
        With Me.クライアントForm

            ' With no supplier selected, nothing is filled.
            aComboData = .cmb支援事業者.SelectedItem
            If Not aComboData Is Nothing Then

                Dim JigyosyoNo As String = ""
                Dim aJoP As String = ""
                ' Looks up the office for service code 43 using the combo's internal key, which
                ' bcInitCombo set to the 事業所番号.
                mCashManager.Get_サービス事業所情報_JigyosyoNo(43, aComboData.内部キー, JigyosyoNo, aJoP, False, "", "")

                ' JigyosyoNo, as it stands after the first lookup, keys the office record whose
                ' address, phone, fax and first contact are copied into the form.
                Dim aJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(JigyosyoNo)

                .zip支援事業者._My郵便番号 = aJigyosyo.住所_郵便番号
                .hist都道府県_支援事業者._Myデータ取得または設定 = aJigyosyo.住所_都道府県
                .hist市区町村_支援事業者._Myデータ取得または設定 = aJigyosyo.住所_市区町村
                .txt支援事業者_住所_その他1.Text = aJigyosyo.住所_その他
                .txt支援事業者_住所_その他2.Text = aJigyosyo.住所_その他2

                .tel支援事業者._My電話番号 = aJigyosyo.TEL
                .fax支援事業者._My電話番号 = aJigyosyo.FAX

                .hist支援事業者_担当者._Myデータ取得または設定 = aJigyosyo.担当_1_氏名
            End If

        End With

    End Sub

    ''' <summary>
    ''' After a successful save, refreshes the user list in c療養管理_在宅医療計画書, just as the constructor
    ''' does.
    ''' </summary>
    Public Overrides Sub bc保存成功()
        MyBase.bc保存成功()
        c療養管理_在宅医療計画書.療養管理_利用者リスト更新()
    End Sub
    ''' <summary>
    ''' Adds one value after the base copy from screen to data, and returns the base result
    ''' unchanged.
    ''' </summary>
    Public Overrides Function InvokeScreen2Data() As Boolean
        Dim aRtn As Boolean
        aRtn = MyBase.InvokeScreen2Data()

        ' 送付先名称 takes the supplier combo's displayed text, not its 事業所番号 key, and is set only when
        ' the base copy succeeded.
        If aRtn = True Then

            '事業所名の取得
            Me.mData.送付先名称 = Me.クライアントForm.cmb支援事業者.Text

            Return True
        Else
            Return False
        End If
    End Function
#End Region

End Class
