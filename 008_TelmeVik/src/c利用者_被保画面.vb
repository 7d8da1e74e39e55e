' Drives the screen for a user's long-term care insurance certificates: it lists them newest
' first, loads a chosen one into the form, validates input before saving, and after a save or
' delete writes one certificate's key fields into M_利用者_個人 and starts billing recalculation. mData
' is the record bound to the form, and mViewList rows follow lst被保険者証 order, so one list index
' addresses both. bcInitCombo fills combos from cached offices and insurers, and the addCombo
' helpers append stored values the filters left out. mIs画面切替え直前 and a disabled cmb申請区分 mark
' changes as programmatic.
Imports TelmeVik.PropIni
Imports TelmeVik.claInterface


Public Class c利用者_被保画面
    Inherits c画面_基本

    ''' <summary>
    ''' Form driven by this controller. Its handlers are attached explicitly in AddHandler_Sub.
    ''' クライアントForm_Nothing sets it to Nothing, which is why クライアントForm_最小化 tests for Nothing first.
    ''' </summary>
    Private WithEvents クライアントForm As f利用者_被保画面
    ''' <summary>
    ''' Table behind mData; the duplicate checks in IsDataOK and bc保存時に二重登録の可否確認 and the reload
    ''' after a delete query it by name.
    ''' </summary>
    Public Const DB_TBL_NAME As String = "M_利用者情報_被保険者証"

    ''' <summary>
    ''' Filter template whose {0}..{3} placeholders take the keys. A non-empty findStr passed to
    ''' InvokeMakeList or InvokeLoadData replaces it, so after a list-row click it holds the 更新キー
    ''' filter until a later call passes the 利用者 filter again.
    ''' </summary>
    Private mFindStr As String = "[FK_利用者] = '{0}'"
    ''' <summary>
    ''' The four keys are assigned only from non-empty arguments, so an empty argument leaves the
    ''' previous key in place.
    ''' </summary>
    Private mKey1 As String = ""
    Private mKey2 As String = ""
    Private mKey3 As String = ""
    Private mKey4 As String = ""
    Private mOrderStr As String = "Order By [表示_有効期間_開始] desc, [表示_有効期間_終了] desc"

    ''' <summary>
    ''' Record currently bound to the form. It is created once in New from the control list and
    ''' reloaded in place by InvokeLoadData, so validation, saving and printing all work on this one
    ''' instance.
    ''' </summary>
    Private mData As cデータ_利用者_被保
    ''' <summary>
    ''' Rows built by InvokeMakeList. List2MySelectList adds them to lst被保険者証 in array order, so
    ''' list index i and mViewList(i) are the same certificate; with the descending sort, index 0
    ''' has the latest start.
    ''' </summary>
    Private mViewList() As cデータ_利用者_被保


    '========================================================================================
    '[Purpose]  新規作成ボタン -> ダイアログの結果
    '========================================================================================
    Private mIs新規作成ダイアログ_キャンセルした As Boolean
    ''' <summary>
    ''' Set True by f_Show新規作成ダイアログ whenever its dialog is not cancelled; 新規作成のデータ複写後の処理 then copies
    ''' the template below into the form.
    ''' </summary>
    Private mIs新規作成ダイアログ_複写する As Boolean
    ''' <summary>
    ''' Template record taken from the dialog's 仮の被保険者証データ; it is reset to Nothing each time the
    ''' dialog opens.
    ''' </summary>
    Private m新規作成ダイアログ_ひな形データ As cデータ_利用者_被保

    '========================================================================================
    '[Purpose]  ボタン・リストボックスクリック等で、結果、画面切替えが発生する時、
    '           その操作直前に一時的に設定
    '========================================================================================
    Private mIs画面切替え直前 As Boolean = False

    ''' <summary>
    ''' Last user key that カテゴリ別共通リスト_Click acted on, so clicking the same user again does not
    ''' reinitialise the screen.
    ''' </summary>
    Private mOld_PK_Riyosya As String = ""


    ''' <summary>
    ''' Steps run in this order: the form is created, its controls hidden and its handlers attached
    ''' before it is handed to Run; mData is then built from CreateControlList once the form's
    ''' controls exist; finally the dementia combo is filled and the alternate-period labels set to
    ''' their hint text.
    ''' </summary>
    Public Sub New()

        クライアントForm = New f利用者_被保画面

        クライアントForm.btn印刷.Tag = ""

        Me.初期処理前_コントロール非表示()

        AddHandler_Sub()

        Run.クライアントForm = Me.クライアントForm
        Run.クライアントFormLoadCompeted = True

        Dim cList As List(Of cItemData)
        cList = Me.CreateControlList
        mData = New cデータ_利用者_被保(cList, DB_TBL_NAME)

        With Me.クライアントForm
            ' Dementia level choices. Display text and key are equal, so the stored value is the
            ' label itself; index 0 is the blank item that Myプログラム開始 and the copy step select to
            ' mean none.
            With .ComboBox1.Items
                .Add(New cComboData("", ""))
                .Add(New cComboData("不明", "不明"))
                .Add(New cComboData("自立", "自立"))
                .Add(New cComboData("Ⅰ", "Ⅰ"))
                .Add(New cComboData("Ⅱa", "Ⅱa"))
                .Add(New cComboData("Ⅱb", "Ⅱb"))
                .Add(New cComboData("Ⅲa", "Ⅲa"))
                .Add(New cComboData("Ⅲb", "Ⅲb"))
                .Add(New cComboData("Ⅳ", "Ⅳ"))
                .Add(New cComboData("Ｍ", "Ｍ"))
            End With
        End With

        clear被保険者証_記載期間情報()

    End Sub
    ''' <summary>
    ''' Full refresh for the user in mFirstCare_共通情報.Selected利用者Key: clears the data, rebuilds the
    ''' certificate list, sets control enablement, refreshes the user panel and category list, and
    ''' points mData.FK_利用者 at that user. bc保存成功, InvokeDeleteData, InvokeClearData and
    ''' カテゴリ別共通リスト_Click all use it as their reset.
    ''' </summary>
    Public Overrides Sub クライアントForm_Myプログラム開始()

        ' MyBase is called rather than Me because the InvokeClearData override in this class calls
        ' back into this method; calling it through Me would recurse.
        MyBase.InvokeClearData()

        ' Leaves no row selected; Is新規作成の許可あり, Is新規作成時のダイアログで複写を有効にする and f_Show新規作成ダイアログ treat
        ' ListIndex >= 0 as having a selection.
        Me.クライアントForm.lst被保険者証.ListIndex = -1

        Me.クライアントForm.ComboBox1.SelectedIndex = 0

        ' Input controls are editable only when a user is selected.
        Me.InvokeEnabledControls(Me.mData.ItemList, mFirstCare_共通情報.Selected利用者Key <> "")


        ' The filter is passed explicitly because a row click leaves a 更新キー filter in mFindStr.
        ' With no user selected the empty key is ignored by InvokeMakeList and the previous mKey1
        ' is reused.
        Me.InvokeMakeList("[FK_利用者] = '{0}'", mFirstCare_共通情報.Selected利用者Key, "", "", "", "[表示_有効期間_開始] Desc, [表示_有効期間_終了] Desc")

        '-----------------------------------------------------------------------------------------------
        Me.初期処理前_コントロール全表示(New Control() {Me.クライアントForm.btn印刷})

        If PropIni.IsDebug_被保険者証_印刷対応 Then
            Me.クライアントForm.btn印刷.Visible = True
        End If
        '-----------------------------------------------------------------------------------------------
        Me.初期状態_コントロール全有効化(False)
        Me.SetForm新規ボタン(mFirstCare_共通情報.Selected利用者Key <> "")
        '-----------------------------------------------------------------------------------------------
        Me.クライアントForm.lst被保険者証.Parent.Enabled = (0 < Me.クライアントForm.lst被保険者証.List.Count)

        Me.bcShow利用者パネル(mFirstCare_共通情報.Selected利用者Key)

        Me.Notifyカテゴリ別共通リスト_Refresh()

        ' Assigned after the clear so that a new record and the duplicate checks compare against
        ' the selected user rather than a leftover key.
        mData.FK_利用者 = mFirstCare_共通情報.Selected利用者Key

        Dim s As String

        ' One hint text is shared by the three 担当者 history combos.
        s = "他支援事業者または地域包括支援センターの担当者名を入力すると" & vbCr & _
                "利用票の担当者欄に優先で印刷されます"

        Me.クライアントForm.hist支援事業者_担当者1._Myツールチップ = s
        Me.クライアントForm.hist支援事業者_担当者2._Myツールチップ = s
        Me.クライアントForm.hist支援事業者_担当者3._Myツールチップ = s

        clear被保険者証_記載期間情報()

    End Sub
    ''' <summary>
    ''' Blocks the 新規 button while the selected certificate's status contains 申請中, which the 認定申請
    ''' combo uses for its items 1 to 3. With no row selected a new record is allowed. The status is
    ''' read from mData, which holds the clicked row.
    ''' </summary>
    Public Overrides ReadOnly Property Is新規作成の許可あり As Boolean
        Get
            If Me.クライアントForm.lst被保険者証.ListIndex >= 0 Then
                If 0 < InStr(Me.mData.認定申請_状態, "申請中") Then
                    MsgBox("被保険者証が『申請中』なので「新規」ボタンはクリックできません。" & vbCr & _
                            "先に被保険者証を正しい内容に変更してください。")
                    Return False
                End If

            End If
            Return True
        End Get

    End Property
    Public Overrides ReadOnly Property Is新規作成時の複写あり As Boolean
        Get
            Return True
        End Get

    End Property
    ''' <summary>
    ''' Copying in the new-record dialog is offered only when a list row is selected, since that row
    ''' is what the dialog receives as the source.
    ''' </summary>
    Public Overrides ReadOnly Property Is新規作成時のダイアログで複写を有効にする As Boolean
        Get
            Return (0 <= Me.クライアントForm.lst被保険者証.ListIndex)

        End Get

    End Property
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
    ''' Checks run in a fixed order and stop at the first failure, which shows a message, usually
    ''' focuses the offending control and returns False. Some checks write back into mData: 被保険者番号
    ''' is normalised and 地域包括支援センター事業者番号 may be defaulted, so a passing call can change the record
    ''' being saved.
    ''' </summary>
    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        Dim preYM As Date
        '================================================================================
        '[目的]　　入力内容チェック -> tmp_cデータに情報格納
        '================================================================================

        With Me.mData

            '--------------------------------------------------------------------------------
            If .保険者番号 = "" Then
                Call PropMsg.Show("6202", vbOKOnly, "保険者")
                Me.クライアントForm.cmb保険者.Focus()
                Return False
            End If

            ' With the placeholder insurer 999999 the status must be empty or contain 中;
            ' 4.認定済（新規）, 5.認定済（継続） and N.その他 contain no 中 and are rejected.
            If "999999" = .保険者番号 Then
                If .認定申請_状態 <> "" AndAlso 0 = InStr(.認定申請_状態, "中") Then
                    MsgBox("証記載保険者が「(仮)保険者」のため、認定済みにはできません。" & vbCr & _
                            "認定済みにする場合は被保険者証に記載された保険者を選択して" & vbCr & _
                            "ください。")
                    Return False
                End If
            End If

            '--------------------------------------------------------------------------------
            If .被保険者番号 = "" Then
                Call PropMsg.Show("6201", vbOKOnly, "被保険者番号")
                Me.クライアントForm.txt被保番号.Focus()
                Return False
            End If

            ' The length check comes before the character check, so a 9- or 11-character value
            ' fails here whether or not it is provisional.
            If Len(.被保険者番号) <> 10 Then
                Call PropMsg.Show("7021", vbOKOnly, "")
                Me.クライアントForm.txt被保番号.Focus()
                Return False
            End If

            ' Non-numeric numbers: a provisional number (prefix from d被保険者証新規作成, compared
            ' case-insensitively) gets the same status rule as the placeholder insurer. Any other
            ' value is narrowed and upper-cased and must then be H followed by digits. Example:
            ' full-width ｈ plus nine digits becomes H plus nine digits, passes when Is数値 accepts
            ' the nine digits, and the normalised form stays in mData.
            If Not fc.s文字関係.Is数値(.被保険者番号, True, True) Then
                If LCase(d被保険者証新規作成.Prefix仮被保険者番号) = LCase(Mid(.被保険者番号, 1, Len(d被保険者証新規作成.Prefix仮被保険者番号))) Then
                    If .認定申請_状態 <> "" AndAlso 0 = InStr(.認定申請_状態, "中") Then
                        MsgBox("被保険者番号が「" & .被保険者番号 & "」のため、認定済みにはできません。" & vbCr & _
                                "認定済みにする場合は被保険者証に記載された被保険者番号を設定" & vbCr & _
                                "してください。")
                        Return False
                    End If
                Else
                    .被保険者番号 = UCase(StrConv(.被保険者番号, VbStrConv.Narrow))
                    If Not (fc.s文字関係.Is数値(Mid(.被保険者番号, 2), True, True) AndAlso "H" = Mid(.被保険者番号, 1, 1)) Then
                        Call PropMsg.Show("7022", vbOKOnly, "")

                        Me.クライアントForm.txt被保番号.Focus()
                        Return False
                    End If
                End If

            End If

            '-------------------------------------------------------------------------------------
            With fc.AdoObj_Seq
                ' Finds other users holding the same insurer and insured numbers; single quotes in
                ' each value are doubled before being formatted into the filter.
                .GetRs_SelectAll(c利用者_被保画面.DB_TBL_NAME, String.Format("[FK_利用者] <> '{0}' And [保険者番号] = '{1}' And [被保険者番号] = '{2}'", Replace(Me.mData.FK_利用者, "'", "''"), Replace(Me.mData.保険者番号, "'", "''"), Replace(Me.mData.被保険者番号, "'", "''")), "")

                ' Rows whose user is not in the cache are skipped. For the first cached user the
                ' operator is asked; No aborts validation, Yes ends the scan, so further
                ' duplicates are not asked about.
                Do Until (.EOF)
                    Dim o利用者情報 As cCashRiyosya

                    o利用者情報 = mCashManager.Get利用者情報(.GetString("FK_利用者"))

                    If o利用者情報.PK_Key <> "" Then
                        Select Case PropMsg.Show("3340", vbYesNo, o利用者情報.simei)
                            Case vbNo
                                Me.クライアントForm.txt被保番号.Focus()
                                Return False
                        End Select
                        Exit Do
                    End If
                    .MoveNext()
                Loop
            End With

            '-------------------------------------------------------------------------------------
            If .認定申請_状態 = "" Then
                Call PropMsg.Show("6202", vbOKOnly, "申請区分")
                Me.クライアントForm.cmb申請区分.Focus()
                Return False
            End If

            ' The empty Then branch lets statuses containing 中 or starting with N keep a
            ' provisional number; the 認定済 statuses fall to the Else branch and are rejected while
            ' the provisional prefix remains.
            If 0 < InStr(.認定申請_状態, "中") OrElse "N" = Mid(.認定申請_状態, 1, 1) Then
            Else
                '---------------------------------------------------------------------------
                '仮の被保険者番号の確認
                If LCase(d被保険者証新規作成.Prefix仮被保険者番号) = LCase(Mid(.被保険者番号, 1, Len(d被保険者証新規作成.Prefix仮被保険者番号))) Then
                    MsgBox("仮の被保険者番号のままです。")
                    Me.クライアントForm.txt被保番号.Focus()
                    Return False
                End If
            End If
            '---------------------------------------------------------------------------

            If mAdo.isNullDate(.表示_有効期間_開始) Then
                Call PropMsg.Show("6201", vbOKOnly, "認定の有効期間(開始)")
                Me.クライアントForm.date有効期間_開始.Focus()
                Return False
            End If

            If mAdo.isNullDate(.表示_有効期間_終了) Then
                Call PropMsg.Show("6201", vbOKOnly, "認定の有効期間(終了)")
                Me.クライアントForm.date有効期間_終了.Focus()
                Return False
            End If

            '有効期間_終了にその月の最終日がセットされているか
            preYM = DateSerial(fc.d日付関係.西暦Y_Int(.表示_有効期間_終了), fc.d日付関係.西暦M_Int(.表示_有効期間_終了) + 1, 0)
            If preYM <> .表示_有効期間_終了 Then
                Call PropMsg.Show("3335", vbOKOnly, "")
                Me.クライアントForm.date有効期間_終了.Focus()
                Return False
            End If

            ' Compared after the month-end check, so a start later than a valid month-end end date
            ' gets its own message.
            If .表示_有効期間_開始 > .表示_有効期間_終了 Then
                Call PropMsg.Show("3334", vbOKOnly, "")
                Me.クライアントForm.date有効期間_終了.Focus()
                Return False
            End If


            Dim isDup As Boolean = False
            Dim DupStart As Date
            Dim DupEnd As Date
            Dim err開始日 As Date
            Dim err終了日 As Date
            Dim is直前の保険証更新必要 As Boolean
            Dim is新規追加不可 As Boolean


            ' The overlap test is delegated to checkHokensyo; the DupStart and DupEnd it returns
            ' name the overlapping range in the message.
            isDup = Me.checkHokensyo(err開始日, err終了日, is直前の保険証更新必要, is新規追加不可, DupStart, DupEnd)


            If (isDup) Then
                Call PropMsg.Show("3344", vbOKOnly, " 重複している期間[ " & fc.d日付関係.和暦YMD(DupStart, False) & " ～ " & fc.d日付関係.和暦YMD(DupEnd, False) & " ]")
                Return False
            End If


            '========================================================================================
            '介護_支援(Count) check
            '========================================================================================
            If fc.Is施設系 Then
                If .支援事業者_番号1 = "" AndAlso _
                   .支援事業者_番号2 = "" AndAlso _
                   .支援事業者_番号3 = "" Then
                    Return True
                End If
            End If

            If .要介護状態区分等 = "" Then
                Call PropMsg.Show("6202", vbOKOnly, "要介護状態区分")
                Return False
            End If

            ' Small-scale multi-function edition with a 支援 level: the 複合型 edition rejects it
            ' unless Shift is held; otherwise the company's own 介護予防小規模多機能 office must exist,
            ' becomes the center when none is chosen, and a different chosen center is rejected.
            If fc.Is小規模多機能版_認証済み Then
                If 0 < InStr(.要介護状態区分等, "支援") Then
                    If fc.Is複合型サービス版_認証済み Then
                        MsgBox("要支援の利用者は複合型サービスは利用できません。")
                        If My.Computer.Keyboard.ShiftKeyDown Then
                        Else
                            Return False
                        End If
                    Else
                        If "" = mCashManager.認証適用後のサービス種類別自社FK_事業所List(EnumサービスKind.介護予防小規模多機能型居宅介護) Then
                            MsgBox("自社の事業所に、「75.介護予防小規模多機能」が設定されていません。")
                            Return False
                        End If
                        If "" = .地域包括支援センター事業者番号 Then
                            .地域包括支援センター事業者番号 = mCashManager.認証適用後のサービス種類別自社FK_事業所List(EnumサービスKind.介護予防小規模多機能型居宅介護)
                        End If
                        If "" = .地域包括支援センター事業者番号 Then
                            Call PropMsg.Show("6202", vbOKOnly, "地域包括支援センター")
                            Return False
                        End If
                        If .地域包括支援センター事業者番号 <> mCashManager.認証適用後のサービス種類別自社FK_事業所List(EnumサービスKind.介護予防小規模多機能型居宅介護) Then
                            MsgBox("地域包括支援センターには、自社の予防小規模多機能事業所を選択してください。")
                            Return False
                        End If
                    End If
                End If
            End If

            Debug.Print("被保険者証：IsDateOK()で、居宅版のみ支援事業者情報がチェックされるべき")
            '--------------------------------------------------------------------------------------------
            If .支援事業者_番号1 = "" Then
                Call PropMsg.Show("6202", vbOKOnly, "居宅介護支援事業者番号")
                Me.クライアントForm.cmb支援事業者1.Focus()
                Return False
            End If

            If mAdo.isNullDate(.支援事業者_名称1_届出年月日) Then
                Call PropMsg.Show("6201", vbOKOnly, "居宅介護支援事業者の届出年月日")
                Me.クライアントForm.date支援事業者_届出年月日1.Focus()
                Return False
            End If

            '--------------------------------------------------------------------------------
            If .支援事業者_番号2 <> "" AndAlso _
               mAdo.isNullDate(.支援事業者_名称2_届出年月日) Then
                Call PropMsg.Show("6201", vbOKOnly, "2番目の居宅介護支援事業者の届出年月日")
                Me.クライアントForm.date支援事業者_届出年月日2.Focus()
                Return False
            End If

            If .支援事業者_番号3 <> "" AndAlso _
               mAdo.isNullDate(.支援事業者_名称3_届出年月日) Then
                Call PropMsg.Show("6201", vbOKOnly, "3番目の居宅介護支援事業者の届出年月日")
                Me.クライアントForm.date支援事業者_届出年月日3.Focus()
                Return False
            End If

            If Not mAdo.isNullDate(.支援事業者_名称3_届出年月日) AndAlso .支援事業者_番号3 = "" Then
                Call PropMsg.Show("6202", vbOKOnly, "3番目の居宅介護支援事業者番号")
                Me.クライアントForm.cmb支援事業者3.Focus()
                Return False
            End If

            If Not mAdo.isNullDate(.支援事業者_名称2_届出年月日) AndAlso .支援事業者_番号2 = "" Then
                Call PropMsg.Show("6202", vbOKOnly, "2番目の居宅介護支援事業者番号")
                Me.クライアントForm.cmb支援事業者2.Focus()
                Return False
            End If

            If Not mAdo.isNullDate(.支援事業者_名称3_届出年月日) AndAlso mAdo.isNullDate(.支援事業者_名称2_届出年月日) Then
                Call PropMsg.Show("6201", vbOKOnly, "2番目の居宅介護支援事業者の届出年月日")
                Me.クライアントForm.date支援事業者_届出年月日2.Focus()
                Return False
            End If

            If Not mAdo.isNullDate(.支援事業者_名称2_届出年月日) AndAlso _
               .支援事業者_名称2_届出年月日 <= .支援事業者_名称1_届出年月日 Then
                Call PropMsg.Show("3343", vbOKOnly, "")
                Me.クライアントForm.date支援事業者_届出年月日2.Focus()
                Return False

            End If

            If Not mAdo.isNullDate(.支援事業者_名称3_届出年月日) AndAlso _
               .支援事業者_名称3_届出年月日 <= .支援事業者_名称2_届出年月日 Then
                Call PropMsg.Show("3343", vbOKOnly, "")
                Me.クライアントForm.date支援事業者_届出年月日3.Focus()
                Return False
            End If


            ' s_syurui is the service kind used for lookups; JNo and JKobetu receive the out
            ' values of Get_サービス事業所情報_JigyosyoNo and are overwritten by each call.
            Dim s_syurui As Integer, JNo As String, JKobetu As String


            s_syurui = EnumサービスKind.居宅介護支援
            JNo = ""
            JKobetu = ""

            ' For the 包括支援版 edition, finds the office of the last filled slot, trying 予防居宅介護支援
            ' before 居宅介護支援. When slot 3 is empty its lookup is replaced by slot 2's, and when
            ' slot 2 is also empty by slot 1's. If that office does not provide 居宅介護支援, the level
            ' must contain 要支援.
            If m認証.Is包括支援版 Then
                Call mCashManager.Get_サービス事業所情報_JigyosyoNo(EnumサービスKind.予防居宅介護支援, Me.mData.支援事業者_番号3, JNo, JKobetu, False, "", "")
                If "" = JNo Then
                    Call mCashManager.Get_サービス事業所情報_JigyosyoNo(EnumサービスKind.居宅介護支援, Me.mData.支援事業者_番号3, JNo, JKobetu, False, "", "")
                End If
                If "" = Me.mData.支援事業者_番号3 Then
                    Call mCashManager.Get_サービス事業所情報_JigyosyoNo(EnumサービスKind.予防居宅介護支援, Me.mData.支援事業者_番号2, JNo, JKobetu, False, "", "")
                    If "" = JNo Then
                        Call mCashManager.Get_サービス事業所情報_JigyosyoNo(EnumサービスKind.居宅介護支援, Me.mData.支援事業者_番号2, JNo, JKobetu, False, "", "")
                    End If
                    If "" = Me.mData.支援事業者_番号2 Then
                        Call mCashManager.Get_サービス事業所情報_JigyosyoNo(EnumサービスKind.予防居宅介護支援, Me.mData.支援事業者_番号1, JNo, JKobetu, False, "", "")
                        If "" = JNo Then
                            Call mCashManager.Get_サービス事業所情報_JigyosyoNo(EnumサービスKind.居宅介護支援, Me.mData.支援事業者_番号1, JNo, JKobetu, False, "", "")
                        End If
                    End If
                End If
                If mCashManager.Get_サービス事業所情報_PK_Key(JNo).TantoService(EnumサービスKind.居宅介護支援) Then
                    '担当サービスあり
                Else
                    With mCashManager.Get_サービス事業所情報_PK_Key(JNo)
                        If 0 < InStr(mData.要介護状態区分等, "要支援") Then
                        Else
                            MsgBox("委託先の予防居宅介護支援事業所を指定している時は、" & vbCr & _
                                    "要介護状態区分は「要支援１」または「要支援２」です。")
                            Return False
                        End If
                    End With
                End If
            End If

            '------------------------------------------------------------------------------------------
            If InStr(mData.要介護状態区分等, "要支援") > 0 Then
                s_syurui = EnumサービスKind.予防居宅介護支援
            End If

            ' Resolves slot 3's office by the chosen kind, falling back to 小規模多機能 and then
            ' 介護予防小規模多機能; s_syurui ends as the last kind tried, which the checks below read.
            Call mCashManager.Get_サービス事業所情報_JigyosyoNo(s_syurui, Me.mData.支援事業者_番号3, JNo, JKobetu, False, "", "")
            If "" = JNo Then
                s_syurui = EnumサービスKind.小規模多機能型居宅介護
                Call mCashManager.Get_サービス事業所情報_JigyosyoNo(s_syurui, Me.mData.支援事業者_番号3, JNo, JKobetu, False, "", "")
                If "" = JNo Then
                    s_syurui = EnumサービスKind.介護予防小規模多機能型居宅介護
                    Call mCashManager.Get_サービス事業所情報_JigyosyoNo(s_syurui, Me.mData.支援事業者_番号3, JNo, JKobetu, False, "", "")
                End If
            End If
            Dim S As cCashJigyosyo

            S = mCashManager.Get_サービス事業所情報_PK_Key(JNo)

            ' When slot 3 is empty the kind is reset from the level, and slot 2 is used if it has
            ' both a number and a date, otherwise slot 1, with the same kind fallbacks; S becomes
            ' that slot's office.
            If "" = Me.mData.支援事業者_番号3 Then
                s_syurui = EnumサービスKind.居宅介護支援
                If 0 < InStr(mData.要介護状態区分等, "要支援") Then
                    s_syurui = EnumサービスKind.予防居宅介護支援
                End If

                If Not mAdo.isNullDate(.支援事業者_名称2_届出年月日) AndAlso "" <> Me.mData.支援事業者_番号2 Then
                    Call mCashManager.Get_サービス事業所情報_JigyosyoNo(s_syurui, Me.mData.支援事業者_番号2, JNo, JKobetu, False, "", "")
                    If "" = JNo Then
                        s_syurui = EnumサービスKind.小規模多機能型居宅介護
                        Call mCashManager.Get_サービス事業所情報_JigyosyoNo(s_syurui, Me.mData.支援事業者_番号2, JNo, JKobetu, False, "", "")
                        If "" = JNo Then
                            s_syurui = EnumサービスKind.介護予防小規模多機能型居宅介護
                            Call mCashManager.Get_サービス事業所情報_JigyosyoNo(s_syurui, Me.mData.支援事業者_番号2, JNo, JKobetu, False, "", "")
                        End If
                    End If
                    S = mCashManager.Get_サービス事業所情報_PK_Key(JNo)
                Else
                    Call mCashManager.Get_サービス事業所情報_JigyosyoNo(s_syurui, Me.mData.支援事業者_番号1, JNo, JKobetu, False, "", "")
                    If "" = JNo Then
                        s_syurui = EnumサービスKind.小規模多機能型居宅介護
                        Call mCashManager.Get_サービス事業所情報_JigyosyoNo(s_syurui, Me.mData.支援事業者_番号1, JNo, JKobetu, False, "", "")
                        If "" = JNo Then
                            s_syurui = EnumサービスKind.介護予防小規模多機能型居宅介護
                            Call mCashManager.Get_サービス事業所情報_JigyosyoNo(s_syurui, Me.mData.支援事業者_番号1, JNo, JKobetu, False, "", "")
                        End If
                    End If
                    S = mCashManager.Get_サービス事業所情報_PK_Key(JNo)
                End If
            End If

            '被保険者証・対象利用者の要介護度に合わせた居宅介護サービス事業所が、
            '事業所情報にて指定されていることのチェック

            If "" = S.PK_サービス事業者 Then
                If EnumサービスKind.居宅介護支援 = s_syurui Then
                    Call PropMsg.Show("7321", vbOKOnly, mData.要介護状態区分等)
                    Return False
                End If

                If EnumサービスKind.予防居宅介護支援 = s_syurui Then
                    Call PropMsg.Show("7322", vbOKOnly, mData.要介護状態区分等)
                    Return False
                End If
            End If

            ' A 要支援 level with no center: the small-scale edition fills in the company's own
            ' 予防居宅介護支援 office, or rejects when there is none; other editions require the operator
            ' to choose.
            If (0 < InStr(mData.要介護状態区分等, "要支援")) AndAlso
                "" = Me.mData.地域包括支援センター事業者番号 Then
                If fc.Is小規模多機能版_認証済み Then
                    If "" = mCashManager.認証適用後のサービス種類別自社FK_事業所List(EnumサービスKind.予防居宅介護支援) Then
                        MsgBox("自社の事業所情報に、「46.介護予防居宅介護支援」が指定されていません")
                        Return False
                    End If
                    Me.mData.地域包括支援センター事業者番号 = mCashManager.認証適用後のサービス種類別自社FK_事業所List(EnumサービスKind.予防居宅介護支援)
                Else
                    Call PropMsg.Show("6202", vbOKOnly, "地域包括支援センター")
                    Me.クライアントForm.cmb包括支援センター.Focus()
                    Return False
                End If
            End If

            ' For 要支援 levels with a center, the last filled provider must offer 予防居宅介護支援; slot 3
            ' counts only when slot 2 is also filled.
            If (("" <> Me.mData.地域包括支援センター事業者番号) And (0 < InStr(mData.要介護状態区分等, "要支援"))) Then

                Dim s支援事業者 As String

                s支援事業者 = .支援事業者_番号1

                If "" <> .支援事業者_番号2 Then
                    s支援事業者 = .支援事業者_番号2
                    If "" <> .支援事業者_番号3 Then
                        s支援事業者 = .支援事業者_番号3
                    End If
                End If
                Call mCashManager.Get_サービス事業所情報_JigyosyoNo(EnumサービスKind.予防居宅介護支援, s支援事業者, JNo, JKobetu, False, "", "")
                If "" = JNo Then
                    Call MsgBox("介護予防の利用者においては、居宅介護支援事業者は、事業所情報にて" & vbCr _
                                & "「46.介護予防支援」サービスが指定されている必要があります")
                    Return False
                End If
            End If
            ' A center together with a non-要支援 level is rejected; the 要介護度 handler clears the
            ' center for such levels while editing.
            If (("" <> Me.mData.地域包括支援センター事業者番号) And (0 = InStr(mData.要介護状態区分等, "要支援"))) Then
                Call PropMsg.Show("7323", vbOKOnly, mData.要介護状態区分等)
                Return False
            End If
        End With

        Return True
    End Function
    ''' <summary>
    ''' Resets both flags, asserts that mData.FK_利用者 names a cached user, and returns False when the
    ''' user or either display date is missing. IsDataOK and InvokeScreen2Data both call it and read
    ''' its result and its ByRef values.
    ''' </summary>
    Private Function checkHokensyo(ByRef o調整後の認定_開始日 As Date, _
                                   ByRef o調整後の認定_終了日 As Date, _
                                   ByRef is直前の保険証更新必要 As Boolean, _
                                   ByRef is新規追加不可 As Boolean, _
                                   ByRef oErr開始日 As Date, _
                                   ByRef oErr終了日 As Date) As Boolean
        Dim o利用者情報 As cCashRiyosya
        Dim Isダブり As Boolean = False

        is直前の保険証更新必要 = False
        is新規追加不可 = False

        o利用者情報 = mCashManager.Get利用者情報(Me.mData.FK_利用者)

        fc._Assert("" <> o利用者情報.PK_Key, "FK_利用者が未指定")

        If "" = o利用者情報.PK_Key Then Return False

        ' Date.MinValue is the unset value of a Date, so a certificate without display dates skips
        ' the check.
        If Date.MinValue = Me.mData.表示_有効期間_開始 Then Return False

        If Date.MinValue = Me.mData.表示_有効期間_終了 Then Return False

        Return Isダブり
    End Function
    ''' <summary>
    ''' When the chosen level lacks 要支援 (the blank item included) the center combo returns to its
    ''' blank item at index 0, matching the IsDataOK rule that a center goes only with 要支援 levels.
    ''' </summary>
    Private Sub クライアントForm_要介護度クリックによる地域包括情報クリア(ByVal sender As Object, ByVal e As System.EventArgs)

        If DirectCast(sender, ComboBox).SelectedItem Is Nothing Then Exit Sub


        With (DirectCast(DirectCast(sender, ComboBox).SelectedItem, cComboData))

            If 0 = InStr(.内部キー, "要支援") Then
                Me.クライアントForm.cmb包括支援センター.SelectedIndex = 0
            End If

        End With

    End Sub
    ''' <summary>
    ''' Suppressed while data is copied to the screen and while the combo is hidden or disabled;
    ''' code that sets the combo programmatically disables it first for exactly this reason. Holding
    ''' Shift also suppresses the message.
    ''' </summary>
    Private Sub クライアントForm_申請区分警告表示(ByVal sender As Object, ByVal e As System.EventArgs)

        If IsData2Screen処理中 Then Exit Sub

        With DirectCast(sender, Control)

            If Not .Visible Then Return
            If Not .Enabled Then Return

            If My.Computer.Keyboard.ShiftKeyDown Then
            Else
                MsgBox("申請区分の設定内容の変更に伴い、特に次の内容が正しいことを確認してください。" & vbCr & vbCr & _
                        "　　　　・被保険者証番号" & vbCr & _
                        "　　　　・被保険者証の有効期間" & vbCr & _
                        "　　　　・要介護状態区分等" & vbCr & _
                        "　　　　・認知症自立度")
            End If

        End With

    End Sub
    ''' <summary>
    ''' Attached to VisibleChanged, so the category list is shown and hidden together with the form.
    ''' </summary>
    Private Sub クライアントForm_最小化(ByVal sender As Object, ByVal e As System.EventArgs)

        If Me.クライアントForm Is Nothing Then Exit Sub
        If Me.クライアントForm.Visible Then
            Me.カテゴリ別共通リスト_通常表示()

        Else
            Me.カテゴリ別共通リスト_非表示()
        End If

    End Sub
    ''' <summary>
    ''' Runs before the list selection changes. mIs画面切替え直前 is held True around the base call so that
    ''' a save it triggers is not followed by a full reload in bc保存成功. After a successful save the
    ''' selected mViewList entry is synced with mData through CopyTo and its row rebuilt from mData,
    ''' so the list shows the saved values without a reload.
    ''' </summary>
    Private Sub クライアントForm_My保険証リストClicking(ByVal sender As MyButton, _
                                                        ByRef isCancel As Boolean, _
                                                        ByRef obj As cComboData)

        With Me.クライアントForm
            Me.mIs画面切替え直前 = True
            MyBase.カテゴリ別共通リスト_Clicking(isCancel)
            Me.mIs画面切替え直前 = False

            If Me.mClick保存ボタン_ステータス = en.保存ボタン_ステータス.成功 Then
                If Me.クライアントForm.lst被保険者証.ListIndex >= 0 Then
                    cデータ_基本.CopyTo(Me.mData, Me.mViewList(.lst被保険者証.ListIndex))
                    .lst被保険者証.List(.lst被保険者証.ListIndex) = Me.editLine(Me.mData)
                End If
            End If

            .lst被保険者証.Refresh()
        End With

    End Sub
    ''' <summary>
    ''' Loads the clicked certificate by the 更新キー that editLine stored in the row, copies it to the
    ''' screen, then shows the alternate period or the hint text when both of its dates are empty.
    ''' cmb申請区分 is disabled meanwhile so loading does not raise its warning.
    ''' </summary>
    Private Sub クライアントForm_My保険証リストClick(ByVal Index As Integer, _
                                                      ByRef obj As cComboData)

        If Me.IsData2Screen処理中 Then Exit Sub

        With Me.クライアントForm
            .cmb申請区分.Enabled = False

            Me.InvokeLoadData("[更新キー] = '{0}'", obj.内部キー)

            Me.InvokeData2Screen()

            If mAdo.isNullDate(Me.mData.保険者番号が異なるときの_認定の有効期間_開始日) AndAlso _
                mAdo.isNullDate(Me.mData.保険者番号が異なるときの_認定の有効期間_終了日) Then

                Me.clear被保険者証_記載期間情報()

            Else
                .lbl表示期間_開始.Text = IIf(mAdo.isNullDate(Me.mData.保険者番号が異なるときの_認定の有効期間_開始日), "", fc.d日付関係.和暦YMD(Me.mData.保険者番号が異なるときの_認定の有効期間_開始日, False))
                .lbl表示期間_から.Text = "～"
                .lbl表示期間_終了.Text = IIf(mAdo.isNullDate(Me.mData.保険者番号が異なるときの_認定の有効期間_終了日), "", fc.d日付関係.和暦YMD(Me.mData.保険者番号が異なるときの_認定の有効期間_終了日, False))
            End If
            .cmb申請区分.Enabled = True
        End With

        ' Controls are enabled only after a certificate is on screen.
        Me.初期状態_コントロール全有効化(True)

    End Sub
    ''' <summary>
    ''' Prepares the form for a new certificate: clears selection, period, level and dementia
    ''' fields, compacts the support provider slots against the previous start date, resets the
    ''' alternate period, and, when the dialog chose to copy, fills fields from the template.
    ''' cmb申請区分 is set while disabled so its warning stays silent.
    ''' </summary>
    Public Overrides Sub 新規作成のデータ複写後の処理()
        '[Purpose]  新規作成ボタン -> ダイアログの結果  にて、実行する処理
        '　　　　　　　　　　　　　ex. 新規作成ダイアログで、複写を採用時は、入力欄にデータをセット


        With Me.クライアントForm

            .lst被保険者証.ListIndex = -1

            With .cmb申請区分
                .Enabled = False
                .SelectedIndex = -1
                .Enabled = True
            End With

            Dim oldKamo有効期間_開始 As Date

            '-------------------------------------------------------------------------------
            oldKamo有効期間_開始 = .date有効期間_開始._My日付
            .date有効期間_開始._My日付 = Nothing
            .date有効期間_終了._My日付 = Nothing

            .cmb要介護度.SelectedIndex = -1

            .MyDate2._My日付 = Nothing
            .MyDate1._My日付 = Nothing
            .ComboBox1.SelectedIndex = 0

            Dim oList_Item As New List(Of cComboData)
            Dim hList_Tanto As New List(Of String)
            Dim dList_Todoke As New List(Of Date)
            Dim oMin異常ケース届出年月日 As Date
            Dim i As Integer

            Dim cb支援事業者 As ComboBox()
            Dim myHis担当者 As MyHistoryCombo()
            Dim myDate届出 As MyDate()


            cb支援事業者 = New ComboBox() {.cmb支援事業者1, .cmb支援事業者2, .cmb支援事業者3}

            myHis担当者 = New MyHistoryCombo() {.hist支援事業者_担当者1, .hist支援事業者_担当者2, .hist支援事業者_担当者3}

            myDate届出 = New MyDate() {.date支援事業者_届出年月日1, .date支援事業者_届出年月日2, .date支援事業者_届出年月日3}

            '-------------------------------------------------------------------------------
            oMin異常ケース届出年月日 = Nothing

            ' Walks slots from 3 down to 1, skipping empty or undated ones. The newest dated slot
            ' is kept; earlier slots are kept when dated on or after the old start, and the first
            ' one dated before it is kept and its date recorded, after which earlier-dated slots
            ' are dropped. Example: dates d1 < d2 < start <= d3 keeps d2 and d3; Insert(0) keeps
            ' their order.
            For i = cb支援事業者.Length - 1 To 0 Step -1

                If (cb支援事業者(i).SelectedItem Is Nothing) Then Continue For
                If mAdo.isNullDate(myDate届出(i)._My日付) Then Continue For

                If (0 = oList_Item.Count) Then
                ElseIf (Not mAdo.isNullDate(myDate届出(i)._My日付) AndAlso
                             (oldKamo有効期間_開始 <= myDate届出(i)._My日付)) Then

                ElseIf (mAdo.isNullDate(myDate届出(i)._My日付) OrElse
                        (oMin異常ケース届出年月日 > myDate届出(i)._My日付)) Then
                    Continue For
                End If

                If myDate届出(i)._My日付 < oldKamo有効期間_開始 Then
                    oMin異常ケース届出年月日 = myDate届出(i)._My日付
                End If
                '-------------------------------------------------------------------------------
                oList_Item.Insert(0, cb支援事業者(i).SelectedItem)
                hList_Tanto.Insert(0, myHis担当者(i)._Myデータ取得または設定)
                dList_Todoke.Insert(0, myDate届出(i)._My日付)

            Next
            '-------------------------------------------------------------------------------
            For i = 0 To cb支援事業者.Length - 1
                If (i < oList_Item.Count) Then
                    For j As Integer = 0 To cb支援事業者(i).Items.Count - 1
                        If DirectCast(cb支援事業者(i).Items(j), cComboData).内部キー = oList_Item(i).内部キー Then
                            cb支援事業者(i).SelectedIndex = j
                            Exit For
                        End If
                    Next
                    myHis担当者(i)._Myデータ取得または設定 = hList_Tanto(i)
                    myDate届出(i)._My日付 = dList_Todoke(i)

                Else
                    cb支援事業者(i).SelectedItem = Nothing
                    myHis担当者(i)._Myデータ取得または設定 = ""
                    myDate届出(i)._My日付 = Nothing

                End If

            Next
            '-------------------------------------------------------------------------------
            mData.保険者番号が異なるときの_認定の有効期間_開始日 = Nothing
            mData.保険者番号が異なるときの_認定の有効期間_終了日 = Nothing

            clear被保険者証_記載期間情報()
            '-------------------------------------------------------------------------------

            '-------------------------------------------------------------------------------
            '[ひな形]

            If Me.mIs新規作成ダイアログ_複写する Then

                '保険者番号
                Dim s保険者 As cComboData = Nothing

                ' When no item matches the template's insurer, SelectedItem becomes Nothing and
                ' the combo is left empty.
                For Each cm As cComboData In .cmb保険者.Items
                    If cm.内部キー = Me.m新規作成ダイアログ_ひな形データ.保険者番号 Then
                        s保険者 = cm
                        Exit For
                    End If
                Next
                .cmb保険者.SelectedItem = s保険者

                '被保険者証_番号
                .txt被保番号.Text = Me.m新規作成ダイアログ_ひな形データ.被保険者番号

                '証記載の有効期間
                .date有効期間_開始._My日付 = Me.m新規作成ダイアログ_ひな形データ.表示_有効期間_開始
                .date有効期間_終了._My日付 = Me.m新規作成ダイアログ_ひな形データ.表示_有効期間_終了

                '申請区分
                Dim sCombo As cComboData = Nothing

                ' Held True while the status is set, as around the list Clicking handler.
                Me.mIs画面切替え直前 = True

                For Each cm As cComboData In .cmb申請区分.Items
                    If cm.内部キー = Me.m新規作成ダイアログ_ひな形データ.認定申請_状態 Then
                        sCombo = cm
                        Exit For
                    End If
                Next
                .cmb申請区分.Enabled = False
                .cmb申請区分.SelectedItem = sCombo
                .cmb申請区分.Enabled = True

                Me.mIs画面切替え直前 = False
                '要介護状態区分

                sCombo = Nothing

                For Each cm As cComboData In .cmb要介護度.Items
                    If cm.内部キー = Me.m新規作成ダイアログ_ひな形データ.要介護状態区分等 Then
                        sCombo = cm
                        Exit For
                    End If
                Next
                Dim c As cComboData, sCombo支援1 As cComboData
                .cmb要介護度.SelectedItem = sCombo
                c = DirectCast(.cmb支援事業者1.SelectedItem, cComboData)
                sCombo支援1 = Nothing

                For Each cm As cComboData In .cmb支援事業者1.Items
                    If cm.内部キー = Me.m新規作成ダイアログ_ひな形データ.支援事業者_番号1 Then
                        sCombo支援1 = cm
                        Exit For
                    End If
                Next

                ' Slot 1 is overwritten only when the template's provider differs from the current
                ' selection, date or staff; an identical slot is left untouched.
                If Not (sCombo支援1 Is Nothing) Then
                    Dim is更新 As Boolean = True
                    If Not (c Is Nothing) AndAlso _
                        c.内部キー = sCombo支援1.内部キー AndAlso _
                        .date支援事業者_届出年月日1._My日付 = Me.m新規作成ダイアログ_ひな形データ.支援事業者_名称1_届出年月日 AndAlso _
                        .hist支援事業者_担当者1._Myデータ取得または設定 = Me.m新規作成ダイアログ_ひな形データ.支援事業者_担当者1 _
                    Then
                        is更新 = False
                    End If

                    If is更新 Then
                        .cmb支援事業者1.SelectedItem = sCombo支援1
                        '1番目の支援事業者-届出年月日
                        .date支援事業者_届出年月日1._My日付 = Nothing
                        ' A date is copied only for a non-blank provider, so the blank item never
                        ' gets a date.
                        If "" <> sCombo支援1.内部キー Then
                            .date支援事業者_届出年月日1._My日付 = Me.m新規作成ダイアログ_ひな形データ.支援事業者_名称1_届出年月日
                        End If

                        '1番目の支援事業者-担当者
                        .hist支援事業者_担当者1._Myデータ取得または設定 = Me.m新規作成ダイアログ_ひな形データ.支援事業者_担当者1

                    End If
                End If

                '2番目の支援事業者：Empty
                .cmb支援事業者2.SelectedItem = Nothing
                .date支援事業者_届出年月日2._My日付 = Nothing
                .hist支援事業者_担当者2._Myデータ取得または設定 = ""

                '3番目の支援事業者：Empty
                .cmb支援事業者3.SelectedItem = Nothing
                .date支援事業者_届出年月日3._My日付 = Nothing
                .hist支援事業者_担当者3._Myデータ取得または設定 = ""

                '包括支援センター区分_状態
                Dim sホーカツ As cComboData = Nothing


                ' The center and its staff number are copied only for 要支援 templates, matching the
                ' IsDataOK rule.
                If 0 < InStr(Me.m新規作成ダイアログ_ひな形データ.要介護状態区分等, "要支援") Then
                    For Each c In .cmb包括支援センター.Items
                        If c.内部キー = Me.m新規作成ダイアログ_ひな形データ.地域包括支援センター事業者番号 Then
                            sホーカツ = c
                            Exit For
                        End If
                    Next
                    .cmb包括支援センター.SelectedItem = sホーカツ
                    .TextBox6.Text = Me.m新規作成ダイアログ_ひな形データ.地域包括支援センター担当者専門員番号
                End If
                '-------------------------------------------------------------------------------
                '認知症自立度
                If "" <> m新規作成ダイアログ_ひな形データ.認知症 Then
                    Dim sニンチ As cComboData = Nothing

                    For Each c In .ComboBox1.Items
                        If c.内部キー = m新規作成ダイアログ_ひな形データ.認知症 Then
                            sニンチ = c
                            Exit For
                        End If
                    Next
                    .ComboBox1.SelectedItem = sニンチ

                End If
            End If
        End With

    End Sub
    ''' <summary>
    ''' Called once from New. The provider and center combos get their SelectedIndexChanged handler
    ''' in bcInitCombo instead.
    ''' </summary>
    Private Sub AddHandler_Sub()

        '---------------------------------------------------------------------------

        AddHandler クライアントForm.VisibleChanged, AddressOf クライアントForm_最小化

        AddHandler クライアントForm.lst被保険者証._MyListClicking, AddressOf クライアントForm_My保険証リストClicking
        AddHandler クライアントForm.lst被保険者証._MyListClick, AddressOf クライアントForm_My保険証リストClick

        AddHandler クライアントForm.cmb申請区分.SelectedIndexChanged, AddressOf クライアントForm_申請区分警告表示
        AddHandler クライアントForm.cmb要介護度.SelectedIndexChanged, AddressOf クライアントForm_要介護度クリックによる地域包括情報クリア
        AddHandler クライアントForm.cmb区分_訪問通所_サービス種類1.SelectedIndexChanged, AddressOf クライアントForm_cmb種類別支給限度額Click
        AddHandler クライアントForm.cmb区分_訪問通所_サービス種類2.SelectedIndexChanged, AddressOf クライアントForm_cmb種類別支給限度額Click
        AddHandler クライアントForm.cmb区分_訪問通所_サービス種類3.SelectedIndexChanged, AddressOf クライアントForm_cmb種類別支給限度額Click
        AddHandler クライアントForm.date有効期間_開始._MyTextChanged, AddressOf クライアントForm_有効期間開始Changed

        AddHandler クライアントForm.btn印刷.Click, AddressOf クライアントForm_btn印刷Click
        AddHandler クライアントForm.cmb要介護度.DrawItem, AddressOf クライアントForm_cmb要介護度_DrawItem

        AddHandler クライアントForm.btn被保険者証_記載期間の設定.Click, AddressOf クライアントForm_btn記載期間_設定Click

    End Sub
    ''' <summary>
    ''' Fills a combo chosen by a substring of its Tag; the first matching branch wins. Each list
    ''' starts with a blank item at index 0, which other code selects to mean none. A combo without
    ''' a Tag is left unchanged.
    ''' </summary>
    Public Overrides Sub bcInitCombo(ByVal combo As ComboBox)

        If combo Is Nothing OrElse
            combo.Tag Is Nothing Then Exit Sub

        Dim s名称 As String

        s名称 = combo.Tag
        '--------------------------------------------------------------------------------------------
        With DirectCast(combo, ComboBox)
            ' IsDataOK reads these labels: 中 marks an application in progress, N starts the other
            ' status, and the leading digit is converted in クライアントForm_有効期間開始Changed.
            If 0 < InStr(s名称, "認定申請") Then
                .Items.Clear()
                .Items.Add(New cComboData("", ""))
                .Items.Add(New cComboData("1.新規申請中", "1.新規申請中"))
                .Items.Add(New cComboData("2.変更申請中", "2.変更申請中"))
                .Items.Add(New cComboData("3.更新申請中", "3.更新申請中"))

                .Items.Add(New cComboData("4.認定済（新規）", "4.認定済（新規）"))
                .Items.Add(New cComboData("5.認定済（継続）", "5.認定済（継続）"))
                .Items.Add(New cComboData("N.その他", "N.その他"))
                '------------------------------------------------------------------------------------

            ElseIf 0 < InStr(s名称, "要介護") Then
                .Items.Clear()
                .Items.Add(New cComboData("", ""))
                .Items.Add(New cComboData("要支援１", "要支援１"))
                .Items.Add(New cComboData("要支援２", "要支援２"))

                .Items.Add(New cComboData("要介護１", "要介護１"))
                .Items.Add(New cComboData("要介護２", "要介護２"))
                .Items.Add(New cComboData("要介護３", "要介護３"))
                .Items.Add(New cComboData("要介護４", "要介護４"))
                .Items.Add(New cComboData("要介護５", "要介護５"))
                '------------------------------------------------------------------------------------

            ElseIf 0 < InStr(s名称, "給付制限") Then
                .Items.Clear()
                .Items.Add(New cComboData("", ""))
                ' Display text 70% is stored under the key 70.
                .Items.Add(New cComboData("70%", "70"))
                '------------------------------------------------------------------------------------

            ElseIf 0 < InStr(s名称, "介護保険施設") Then
                .Items.Clear()
                .Items.Add(New cComboData("", ""))
                .Items.Add(New cComboData("51.介護福祉施設", "51.介護福祉施設"))
                .Items.Add(New cComboData("52.介護保健施設", "52.介護保健施設"))
                .Items.Add(New cComboData("53.介護療養施設", "53.介護療養施設"))

                '------------------------------------------------------------------------------------

            ElseIf 0 < InStr(s名称, "区分_訪問通所") Then

                .Items.Clear()
                .Items.Add(New cComboData("", ""))
                .Items.Add(New cComboData("11.訪問介護", "11.訪問介護"))
                .Items.Add(New cComboData("12.訪問入浴介護", "12.訪問入浴介護"))
                .Items.Add(New cComboData("13.訪問看護", "13.訪問看護"))
                .Items.Add(New cComboData("14.訪問リハビリ", "14.訪問リハビリ"))
                .Items.Add(New cComboData("15.通所介護", "15.通所介護"))
                .Items.Add(New cComboData("16.通所リハビリ", "16.通所リハビリ"))
                .Items.Add(New cComboData("17.福祉用具貸与", "17.福祉用具貸与"))
                .Items.Add(New cComboData("21.短期入所：特養", "21.短期入所：特養"))
                .Items.Add(New cComboData("22.短期入所：老健", "22.短期入所：老健"))
                .Items.Add(New cComboData("23.短期入所：医療", "23.短期入所：医療"))

                .Items.Add(New cComboData("61.介護予防訪問介護", "61.介護予防訪問介護"))
                .Items.Add(New cComboData("62.介護予防訪問入浴介護", "62.介護予防訪問入浴介護"))
                .Items.Add(New cComboData("63.介護予防訪問看護", "63.介護予防訪問看護"))
                .Items.Add(New cComboData("64.介護予防訪問リハビリ", "64.介護予防訪問リハビリ"))
                .Items.Add(New cComboData("67.介護予防福祉用具貸与", "67.介護予防福祉用具貸与"))
                .Items.Add(New cComboData("24.介護予防短期入所：特養", "24.介護予防短期入所：特養"))
                .Items.Add(New cComboData("25.介護予防短期入所：老健", "25.介護予防短期入所：老健"))
                .Items.Add(New cComboData("26.介護予防短期入所：医療", "26.介護予防短期入所：医療"))

                .Items.Add(New cComboData("71.夜間対応型訪問介護", "71.夜間対応型訪問介護"))
                .Items.Add(New cComboData("72.認知症対応型通所介護", "72.認知通所"))
                .Items.Add(New cComboData("74.介護予防認知症対応型通所介護", "74.介護予防認知通所"))
                .Items.Add(New cComboData("76.定期巡回・随時対応型訪問介護看護", "76.定期巡回"))
                .Items.Add(New cComboData("73.小規模多機能", "73.小規模多機能"))
                .Items.Add(New cComboData("75.介護予防小規模多機能", "75.介護予防小規模多機能"))
                .Items.Add(New cComboData("77.複合型サービス", "77.複合型サービス"))

                .Items.Add(New cComboData("38.GH(短期利用)", "38.GH(短期利用)"))
                .Items.Add(New cComboData("39.介護予防GH(短期利用)", "39.介護予防GH(短期利用)"))
                .Items.Add(New cComboData("27.特定施設(短期利用)", "27.特定施設(短期利用)"))
                .Items.Add(New cComboData("28.地域密着型特定施設(短期利用)", "28.地域特定施設(短期利用)"))
                .DropDownWidth = .DropDownWidth + 50
                '------------------------------------------------------------------------------------

            ElseIf 0 < InStr(s名称, "支援事業者") Then
                combo.DropDownWidth = 530

                AddHandler DirectCast(combo, ComboBox).SelectedIndexChanged, AddressOf クライアントForm_cmb居宅支援事業所かcmb包括支援センターClick

                Dim isAll = False
                For l As Integer = 11 To 98
                    If l <> EnumサービスKind.居宅介護支援 AndAlso
                        l <> EnumサービスKind.予防居宅介護支援 Then

                        If mCashManager.Get自社情報.Is自社_サービス提供事業所(l) Then
                            isAll = True
                            Exit For
                        End If
                    End If

                Next

                '-----------------------------------------------------------------------------------------------
                .Items.Clear()
                .Items.Add(New cComboData("", ""))

                ' Offices without a key or with an empty 有効フラグ are skipped, as are offices
                ' offering none of the four support or small-scale kinds.
                For Each j As cCashJigyosyo In mCashManager.mJigyosyoJoho_V2
                    If j Is Nothing Then Continue For
                    If "" = j.PK_サービス事業者 Then Continue For
                    If "" = j.有効フラグ Then Continue For

                    '----------------------------------------------------------------------------------------
                    If j.GetTantoService(EnumサービスKind.居宅介護支援) OrElse
                        j.GetTantoService(EnumサービスKind.予防居宅介護支援) Then
                    ElseIf j.GetTantoService(EnumサービスKind.小規模多機能型居宅介護) Then
                    ElseIf j.GetTantoService(EnumサービスKind.介護予防小規模多機能型居宅介護) Then
                    Else
                        Continue For
                    End If

                    '----------------------------------------------------------------------------------------
                    isAll = True
                    If Not isAll Then
                        If Not j.GetTantoService(EnumサービスKind.居宅介護支援) Then
                            Continue For
                        End If
                    End If

                    ' The label uses the 居宅介護支援 name when the office offers it, otherwise the
                    ' 予防居宅介護支援 name.
                    Dim iSyurui As Integer

                    iSyurui = EnumサービスKind.居宅介護支援
                    If Not j.GetTantoService(iSyurui) Then
                        iSyurui = EnumサービスKind.予防居宅介護支援
                    End If

                    Dim s委託先 As String = ""

                    ' Offices flagged 詳細_介護予防居宅介護支援_委託先 get a 【委託】 prefix in their label.
                    If True = j.詳細_介護予防居宅介護支援_委託先 Then
                        s委託先 = "【委託】"
                    End If

                    ' Items are keyed by 事業所番号, which IsDataOK and addCombo居宅介護支援事業者 also use.
                    .Items.Add(New cComboData(j.事業所番号 & " " & s委託先 & j.GetKobetuMeisyo(iSyurui), j.事業所番号))
                Next

                '------------------------------------------------------------------------------------
            ElseIf 0 < InStr(s名称, "包括支援センター") Then
                combo.DropDownWidth = 530

                AddHandler DirectCast(combo, ComboBox).SelectedIndexChanged, AddressOf クライアントForm_cmb居宅支援事業所かcmb包括支援センターClick
                '-----------------------------------------------------------------------------------------------
                .Items.Clear()
                .Items.Add(New cComboData("", ""))

                For Each j As cCashJigyosyo In mCashManager.mJigyosyoJoho_V2

                    If j Is Nothing Then Continue For
                    If "" = j.PK_サービス事業者 Then Continue For
                    If "" = j.有効フラグ Then Continue For

                    ' Only offices offering 予防居宅介護支援 are listed, and unlike the provider combos
                    ' they are keyed by PK_サービス事業者.
                    If Not j.GetTantoService(EnumサービスKind.予防居宅介護支援) Then
                        Continue For
                    End If

                    .Items.Add(New cComboData(j.事業所番号 & " " & j.GetKobetuMeisyo(EnumサービスKind.予防居宅介護支援), j.PK_サービス事業者))

                Next

            ElseIf 0 < InStr(s名称, "保険者番号") Then
                '------------------------------------------------------------------------------------
                .Items.Clear()
                .Items.Add(New cComboData("", ""))

                ' Arrays are sized for every cached insurer, filled with the valid ones, then
                ' trimmed. With three cached insurers of which one is not IsYuko, iPos ends at 1
                ' and both arrays shrink to two elements; with none valid they shrink to zero
                ' length.
                Dim oList_Hokensya(mCashManager.mHokensyaJoho.Length - 1) As cデータ_保険者
                Dim sList_data(UBound(oList_Hokensya)) As String
                Dim iPos As Integer = -1

                For Each d保険者 As cデータ_保険者 In mCashManager.mHokensyaJoho
                    If d保険者 Is Nothing _
                        OrElse (Not d保険者.IsYuko) Then Continue For

                    iPos += 1
                    oList_Hokensya(iPos) = d保険者
                    sList_data(iPos) = d保険者.保険者番号
                Next
                ReDim Preserve oList_Hokensya(iPos)
                ReDim Preserve sList_data(iPos)
                ' Array.Sort with a key array reorders oList_Hokensya in step with sList_data, so
                ' the combo lists insurers in insurer-number order.
                Array.Sort(sList_data, oList_Hokensya)
                For Each d保険者 As cデータ_保険者 In oList_Hokensya

                    If d保険者 Is Nothing _
                        OrElse (Not d保険者.IsYuko) Then Continue For

                    .Items.Add(New cComboData(d保険者.保険者番号 & " " & d保険者.保険者名, d保険者.保険者番号))
                Next


            End If
        End With
    End Sub
    ''' <summary>
    ''' Appends the stored insurer when no item has its number, e.g. one filtered out as not IsYuko,
    ''' so a loaded certificate can still be shown; the name is cut to 10 characters.
    ''' </summary>
    Private Sub addCombo保険者(ByVal combo As ComboBox, ByVal iHokensyaNo As String)
        If iHokensyaNo = "" Then Exit Sub

        Dim bAdd As Boolean = False

        For Each c As cComboData In combo.Items
            If c.内部キー = iHokensyaNo Then
                bAdd = True
                Exit For
            End If
        Next
        If Not bAdd Then

            Dim d保険者 As cデータ_保険者

            d保険者 = mCashManager.Get保険者情報(iHokensyaNo)

            combo.Items.Add(New cComboData(iHokensyaNo & " " & Mid(d保険者.保険者名, 1, 10), iHokensyaNo))
        End If

    End Sub
    ''' <summary>
    ''' Appends a stored provider missing from the combo. The lookup tries the given kind, then the
    ''' other support kind when the first returns nothing; the label uses the fifth argument's
    ''' returned value cut to 10 characters, and the key is the 事業所番号.
    ''' </summary>
    Private Sub addCombo居宅介護支援事業者(ByVal combo As ComboBox, ByVal iJigyosyoNo As String, Optional ByVal iSyurui As Integer = EnumサービスKind.居宅介護支援)
        If iJigyosyoNo = "" Then Exit Sub

        Dim bAdd As Boolean = False

        For Each c As cComboData In combo.Items
            If c.内部キー = iJigyosyoNo Then
                bAdd = True
                Exit For
            End If
        Next
        If Not bAdd Then

            Dim oJi As cCashJigyosyo = Nothing
            Dim s事業名称 As String = ""
            Dim sJigyosyoNo As String = ""

            Call mCashManager.Get_サービス事業所情報_JigyosyoNo(iSyurui, iJigyosyoNo, s事業名称, sJigyosyoNo, False, "", "")
            If "" = s事業名称 Then
                If EnumサービスKind.居宅介護支援 = iSyurui Then
                    iSyurui = EnumサービスKind.予防居宅介護支援
                Else
                    iSyurui = EnumサービスKind.居宅介護支援
                End If
                Call mCashManager.Get_サービス事業所情報_JigyosyoNo(iSyurui, iJigyosyoNo, s事業名称, sJigyosyoNo, False, "", "")
            End If
            combo.Items.Add(New cComboData(iJigyosyoNo & " " & Mid(sJigyosyoNo, 1, 10), iJigyosyoNo))
        End If

    End Sub
    ''' <summary>
    ''' Appends a stored center missing from the combo, keyed by PK_サービス事業者 like the items
    ''' bcInitCombo builds.
    ''' </summary>
    Private Sub addCombo包括支援センター事業者(ByVal combo As ComboBox, ByVal iPK_Jigyosyo As String)
        If iPK_Jigyosyo = "" Then Exit Sub

        Dim bAdd As Boolean = False

        For Each c As cComboData In combo.Items
            If c.内部キー = iPK_Jigyosyo Then
                bAdd = True
                Exit For
            End If
        Next
        If Not bAdd Then

            Dim oJi As cCashJigyosyo

            oJi = mCashManager.Get_サービス事業所情報_PK_Key(iPK_Jigyosyo)

            combo.Items.Add(New cComboData(oJi.事業所番号 & " " & Mid(oJi.GetKobetuMeisyo(EnumサービスKind.予防居宅介護支援), 1, 10), iPK_Jigyosyo))
        End If

    End Sub
    ''' <summary>
    ''' Shows the selected item's first display text as a tooltip, since the combo may be too narrow
    ''' for the full label; with no item the tooltip is cleared.
    ''' </summary>
    Private Sub クライアントForm_cmb居宅支援事業所かcmb包括支援センターClick(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim o As cComboData

        o = DirectCast(DirectCast(sender, ComboBox).SelectedItem, cComboData)
        If o Is Nothing Then
            Me.クライアントForm.ToolTip1.SetToolTip(DirectCast(sender, Control), "")
            Exit Sub
        End If

        Me.クライアントForm.ToolTip1.SetToolTip(DirectCast(sender, Control), o.表示テキスト情報(0).表示テキスト)

    End Sub
    ''' <summary>
    ''' Stores each non-empty argument, then builds mViewList and redraws the list. The orderStr
    ''' argument is replaced by the derived sort columns, which fall back to the display dates
    ''' through COALESCE: a row with no 認定 start sorts by its 表示 start.
    ''' </summary>
    Public Overrides Sub InvokeMakeList(Optional ByVal findStr As String = "", _
                                        Optional ByVal key1 As String = "", _
                                        Optional ByVal key2 As String = "", _
                                        Optional ByVal key3 As String = "", _
                                        Optional ByVal key4 As String = "", _
                                        Optional ByVal orderStr As String = "")

        If (findStr <> "") Then
            Me.mFindStr = findStr
        End If
        If (key1 <> "") Then
            Me.mKey1 = key1
        End If
        If (key2 <> "") Then
            Me.mKey2 = key2
        End If
        If (key3 <> "") Then
            Me.mKey3 = key3
        End If
        If (key4 <> "") Then
            Me.mKey4 = key4
        End If
        If (orderStr <> "") Then
            Me.mOrderStr = orderStr
        End If

        Dim optionORSelect As String = ""
        Dim str_orderByString As String = ""
        Dim str_SqlColumn As String = ""

        str_SqlColumn = ""
        '----------------------------------------------------------------------------------------------
        str_SqlColumn = "COALESCE([認定の有効期間_開始], [表示_有効期間_開始]) As [ソート用_有効期間_開始], " & _
                            "COALESCE([認定の有効期間_終了], [表示_有効期間_終了]) As [ソート用_有効期間_終了]"
        orderStr = "[ソート用_有効期間_開始] Desc, [ソート用_有効期間_終了] Desc"

        With Me
            .mViewList = cデータ_基本.MakeList(Of cデータ_利用者_被保) _
                                (.mData.SQL_TblName, _
                                 String.Format(.mFindStr, .mKey1, .mKey2, .mKey3, .mKey4), _
                                    orderStr, _
                                    str_SqlColumn)
        End With

        Me.List2MySelectList()

    End Sub
    ''' <summary>
    ''' Builds one list row keyed by 更新キー, which the row-click handler loads by. The period comes
    ''' from the display dates, or from the 認定 dates when the display start is empty; levels
    ''' containing 支援 use the prevention text colour. The integer arguments are passed to _MyAddItem
    ''' as they stand.
    ''' </summary>
    Private Function editLine(ByVal data As cデータ_利用者_被保) As cComboData
        Dim val1 As String = ""
        Dim val2 As Integer = 325
        Dim val3 As Integer = 430
        Dim val4 As Integer = 567
        Dim val5 As Integer = 767


        Dim s_YYYYMM開始 As String = ""
        Dim s_from As String = ""
        Dim s_YYYYMM終了 As String = ""
        Dim s保険者番号 As String = ""
        Dim s_要介護 As String = ""


        '----------------------------------------------------------------------------------
        Dim Item As cComboData = Nothing
        Dim j保険者 As cデータ_保険者
        Dim s開始 As String
        Dim s終了 As String


        With data

            Item = New cComboData("", .更新キー)

            s開始 = fc.d日付関係.和暦YMD(.表示_有効期間_開始, False)
            s終了 = fc.d日付関係.和暦YMD(.表示_有効期間_終了, False)

            If mAdo.isNullDate(.表示_有効期間_開始) Then
                s開始 = fc.d日付関係.和暦YMD(.認定の有効期間_開始, False)
                s終了 = fc.d日付関係.和暦YMD(.認定の有効期間_終了, False)
            End If

            '-------------------------------------------------------------------------------------------------"
            Dim c As System.Drawing.Color

            c = Color.Black

            s_YYYYMM開始 = "   " & s開始 & " ～ " & s終了
            Item._MyAddItem(s_YYYYMM開始, True, c, 2)

            Dim c要介護 As Color

            c要介護 = c
            If (0 < InStr(.要介護状態区分等, "支援")) Then
                c要介護 = PropIni.Get介護予防_文字色()
            End If
            Item._MyAddItem(.要介護状態区分等, True, c要介護, val2)
            Item._MyAddItem(.認定申請_状態, True, c, val3)

            j保険者 = mCashManager.Get保険者情報(.保険者番号)
            ' The insurer name is cut to 10 characters.
            s保険者番号 = .保険者番号 & " " & Mid(j保険者.保険者名, 1, 10)

            Item._MyAddItem(s保険者番号, True, c, val4)
            Item._MyAddItem(.被保険者番号, True, c, val5)

        End With
        Return Item
    End Function
    ''' <summary>
    ''' Adds rows in mViewList order; other handlers rely on row i being mViewList(i).
    ''' </summary>
    Private Sub List2MySelectList()
        Dim NO As String = ""
        Dim i As Integer

        With Me.クライアントForm.lst被保険者証

            .ListClear()

            For i = 0 To Me.mViewList.Length - 1
                .ListAdd(Me.editLine(Me.mViewList(i)))
            Next

            .Refresh()
        End With

    End Sub
    ''' <summary>
    ''' Loads one record into mData, then fills each period pair from the other so both the 認定 and
    ''' 表示 pairs are set whenever either is; a record with only 表示 dates gets 認定 dates equal to
    ''' them. Finally the addCombo helpers make sure its insurer, providers and center appear in
    ''' their combos.
    ''' </summary>
    Public Sub InvokeLoadData(Optional ByVal findStr As String = "", _
                              Optional ByVal key1 As String = "", _
                              Optional ByVal key2 As String = "", _
                              Optional ByVal key3 As String = "", _
                              Optional ByVal key4 As String = "", _
                              Optional ByVal orderStr As String = "")

        If (findStr <> "") Then
            Me.mFindStr = findStr
        End If
        If (key1 <> "") Then
            Me.mKey1 = key1
        End If
        If (key2 <> "") Then
            Me.mKey2 = key2
        End If
        If (key3 <> "") Then
            Me.mKey3 = key3
        End If
        If (key4 <> "") Then
            Me.mKey4 = key4
        End If
        If (orderStr <> "") Then
            Me.mOrderStr = orderStr
        End If

        With Me.mData
            .LoadData("", String.Format(Me.mFindStr, key1, key2, key3, key4), "")

            If mAdo.isNullDate(.認定の有効期間_開始) Then
                .認定の有効期間_開始 = .表示_有効期間_開始
            End If
            If mAdo.isNullDate(.認定の有効期間_終了) Then
                .認定の有効期間_終了 = .表示_有効期間_終了
            End If
            If mAdo.isNullDate(.表示_有効期間_開始) Then
                .表示_有効期間_開始 = .認定の有効期間_開始
            End If
            If mAdo.isNullDate(.表示_有効期間_終了) Then
                .表示_有効期間_終了 = .認定の有効期間_終了
            End If
        End With


        addCombo保険者(Me.クライアントForm.cmb保険者, Me.mData.保険者番号)

        addCombo居宅介護支援事業者(Me.クライアントForm.cmb支援事業者1, Me.mData.支援事業者_番号1)
        addCombo居宅介護支援事業者(Me.クライアントForm.cmb支援事業者2, Me.mData.支援事業者_番号2)
        addCombo居宅介護支援事業者(Me.クライアントForm.cmb支援事業者3, Me.mData.支援事業者_番号3)
        addCombo包括支援センター事業者(Me.クライアントForm.cmb包括支援センター, Me.mData.地域包括支援センター事業者番号)

    End Sub
    ''' <summary>
    ''' Fills the user panel from the cached user record for PK_Key.
    ''' </summary>
    Public Overrides Sub bcShow利用者パネル(ByVal PK_Key As String)

        Dim Riyosya As cCashRiyosya

        Riyosya = mCashManager.Get利用者情報(PK_Key)

        With Me.クライアントForm

            m利用者パネル情報.Set利用者パネル情報(.My利用者パネル1, Riyosya, Nothing)

        End With

    End Sub
    ''' <summary>
    ''' Reinitialises the whole screen after a save unless the save came from a list or category
    ''' switch, during which mIs画面切替え直前 is True. cmb申請区分 is disabled meanwhile so its warning is not
    ''' raised.
    ''' </summary>
    Public Overrides Sub bc保存成功()

        With Me.mData

            If Me.mIs画面切替え直前 = False Then
                '-------------------------------------------------------------------------------
                Me.クライアントForm.cmb申請区分.Enabled = False

                Me.クライアントForm_Myプログラム開始()

                Me.クライアントForm.cmb申請区分.Enabled = True
            End If

        End With


    End Sub
    ''' <summary>
    ''' Looks for the same insurer and insured numbers under another user; when the first match is
    ''' found the operator is asked, and No blocks the save.
    ''' </summary>
    Public Overrides Function bc保存時に二重登録の可否確認() As Boolean
        '被保険者_被保険者証TBL
        Dim oAdo As cAdo

        With Me.mData

            oAdo = fc.AdoObj_Seq
            Call oAdo.GetRs(String.Format("select * From {0} {1} ([FK_利用者] <> '{2}' And [保険者番号] = '{3}' And [被保険者番号] = '{4}')", _
                                          DB_TBL_NAME, _
                                          mAdo.AdoMakeSqlWhere("", False), _
                                          Replace(.FK_利用者, "'", "''"), _
                                          Replace(.保険者番号, "'", "''"), _
                                          Replace(.被保険者番号, "'", "''")))

            If Not oAdo.EOF Then
                '重複データ
                If (MsgBoxResult.No = PropMsg.Show("3340", vbYesNo, mCashManager.Get利用者情報(oAdo.GetString("FK_利用者")).simei)) Then
                    Return False
                End If

            End If
        End With

        Return True


    End Function
    ''' <summary>
    ''' Runs the base transfer first and stops if it fails. The 認定 period then comes from
    ''' checkHokensyo's adjusted dates, or from the display dates when those are unset, and
    ''' Is新規追加_不可 records its flag.
    ''' </summary>
    Public Overrides Function InvokeScreen2Data() As Boolean
        '========================================================================================
        '   画面に入力された内容を -> データオブジェクトへ取込み　→ DBにInsertするデータを確定

        If Not MyBase.InvokeScreen2Data() Then
            Return False
        End If

        Dim isDup As Boolean = False
        Dim Start1 As Date
        Dim End1 As Date
        Dim DupStart As Date
        Dim DupEnd As Date
        Dim is直前の保険証更新必要 As Boolean
        Dim is新規追加不可 As Boolean

        isDup = Me.checkHokensyo(Start1, End1, is直前の保険証更新必要, is新規追加不可, DupStart, DupEnd)

        fc._Assert(Not isDup, "保険証チェックエラー - 重複期間[ " & DupStart & " ～ " & DupEnd)


        If mAdo.isNullDate(Start1) Then
            Me.mData.認定の有効期間_開始 = Me.mData.表示_有効期間_開始
        Else
            Me.mData.認定の有効期間_開始 = Start1
        End If

        If mAdo.isNullDate(End1) Then
            Me.mData.認定の有効期間_終了 = Me.mData.表示_有効期間_終了
        Else
            Me.mData.認定の有効期間_終了 = End1
        End If
        Me.mData.Is新規追加_不可 = is新規追加不可


        Return True
    End Function
    ''' <summary>
    ''' After a successful save, recalculates billing and chooses which certificate to copy into
    ''' M_利用者_個人. mViewList(0) has the latest start in the list; if it is another certificate whose
    ''' start is on or after the saved one's, that row is copied. Otherwise the saved record is
    ''' copied, provided its start does not follow its end.
    ''' </summary>
    Public Overrides Function InvokeSaveData(ByVal isNew As Boolean) As Boolean
        Dim fBool As Boolean
        fBool = MyBase.InvokeSaveData(isNew)
        If fBool Then
            Me.請求再計算()
            If Me.mViewList Is Nothing OrElse
                Me.mViewList.Length = 0 Then
            ElseIf Me.mData.更新キー = Me.mViewList(0).更新キー Then
            ElseIf Me.mViewList(0).認定の有効期間_開始 >= Me.mData.認定の有効期間_開始 Then
                Me.update利用者基本情報(Me.mViewList(0))
                Return fBool
            End If
            If Me.mData.認定の有効期間_開始 <= Me.mData.認定の有効期間_終了 Then
                Me.update利用者基本情報(mData)
            End If
        End If
        Return fBool

    End Function
    ''' <summary>
    ''' Writes insurer, insured number, level, 認定 period and status into each M_利用者_個人 row of the
    ''' user. Errors are shown in a message and not passed on, so the caller's save result does not
    ''' change.
    ''' </summary>
    Private Sub update利用者基本情報(ByVal updateData As cデータ_利用者_被保)

        Dim oAdo As cAdo

        Try

            oAdo = fc.AdoObj_Upd
            For Each o利用者基本 As cAdo In New SelectUpdate("M_利用者_個人", String.Format("[PK_利用者] = '{0}'", Replace(updateData.FK_利用者, "'", "''")), _
                                                     oAdo)

                With o利用者基本

                    .SetString("保険者番号", updateData.保険者番号)
                    .SetString("被保険者番号", updateData.被保険者番号)
                    .SetString("要介護状態区分等", updateData.要介護状態区分等)

                    .SetDate("認定の有効期間_開始", updateData.認定の有効期間_開始)
                    .SetDate("認定の有効期間_終了", updateData.認定の有効期間_終了)

                    .SetString("申請区分", updateData.認定申請_状態)

                    .Update()

                End With

            Next

        Catch ex As Exception
            MsgBox("保険者証の個人TBLへの更新が失敗しました - " & ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' After a successful delete, recalculates billing and copies the certificate that now comes
    ''' first into M_利用者_個人, then refreshes the screen. cmb申請区分 stays disabled throughout so no
    ''' warning appears.
    ''' </summary>
    Public Overrides Function InvokeDeleteData() As Boolean

        Me.クライアントForm.cmb申請区分.Enabled = False

        Dim fBool As Boolean
        fBool = MyBase.InvokeDeleteData()

        If fBool Then
            Me.請求再計算()

            Dim tmp_data As New cデータ_利用者_被保

            tmp_data.FK_利用者 = Me.mData.FK_利用者


            ' With two or more rows, the replacement is row 1 when the deleted record was row 0,
            ' otherwise row 0, and it is reloaded from the table by 更新キー. With one row or none,
            ' tmp_data holds only FK_利用者 and its other fields keep the initial values of a new
            ' object.
            If Not Me.mViewList Is Nothing AndAlso 1 < Me.mViewList.Length Then
                If Me.mData.更新キー = Me.mViewList(0).更新キー Then
                    If 1 < Me.mViewList.Length Then
                        tmp_data = Me.mViewList(1)
                    End If
                Else
                    tmp_data = Me.mViewList(0)
                End If

                For Each tmp_adoSelectAll As cAdo In New SelectAll(DB_TBL_NAME, _
                                                           String.Format("[更新キー] = '{0}'", Replace(tmp_data.更新キー, "'", "''")), _
                                                           "", _
                                                           fc.AdoObj_Seq)

                    tmp_data.LoadData_Ado(tmp_adoSelectAll)

                Next
            End If

            Call update利用者基本情報(tmp_data)

            Me.クライアントForm_Myプログラム開始()

        End If
        Me.クライアントForm.cmb申請区分.Enabled = True

        Return fBool

    End Function
    ''' <summary>
    ''' Waits for the M_利用者_個人 cache update, checking up to 21 times with a 100 ms sleep and message
    ''' pumping in between (about 2.1 seconds), then proceeds whether or not the update has
    ''' finished.
    ''' </summary>
    Private Sub 請求再計算()

        'M_利用者_個人のキャッシュ更新中を待機
        If RunNew_タブボタン_タブシート.Isキャッシュ更新中 Then
            For i As Integer = 0 To 20
                If Not RunNew_タブボタン_タブシート.Isキャッシュ更新中 Then
                    Exit For
                Else
                    Call fc._Sleep(100)
                    Call fc._DoEvents()
                End If
            Next
        End If

        If fc._IsDebug() Then

        Else
            Call c利用者_公費画面.変更後の請求再計算処理(Me.mData.FK_利用者, Nothing, Nothing)
        End If
    End Sub
    ''' <summary>
    ''' Requires at least one cached insurer with a number before the base handler runs. The cancel
    ''' flag, written by f_Show新規作成ダイアログ, is read and reset after the base call so a later click
    ''' starts from False.
    ''' </summary>
    Public Overrides Sub Click_新規ボタン(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim isCancel As Boolean
        Dim is保険者ok As Boolean = False

        For Each d保険者 As cデータ_保険者 In mCashManager.mHokensyaJoho
            If d保険者 Is Nothing Then Continue For
            If "" <> d保険者.保険者番号 Then
                is保険者ok = True
                Exit For
            End If
        Next

        If Not is保険者ok Then
            MsgBox("各種登録情報の保険者情報画面で、保険者を登録してください")
            Exit Sub
        End If
        Call MyBase.Click_新規ボタン(sender, e)
        isCancel = Me.mIs新規作成ダイアログ_キャンセルした
        Me.mIs新規作成ダイアログ_キャンセルした = False

        If isCancel Then Exit Sub

        Call Me.SetForm削除ボタン(False)

        With Me.クライアントForm
            '住所_標準設置
            If "" = mData.被保険者番号 Then
                Dim oCs As cCashRiyosya

                oCs = mCashManager.Get利用者情報(mFirstCare_共通情報.Selected利用者Key)

                If "" <> oCs.PK_Key Then
                    .zip住所.TextBox1.Text = oCs.yubinNo
                    .hist都道府県._Myデータ取得または設定 = oCs.JusyoKen
                    .hist市区町村._Myデータ取得または設定 = oCs.JusyoSiku
                    .txt住所１.Text = oCs.JusyoSonota1
                    .txt住所2.Text = oCs.JusyoSonota2
                End If
                ' In the small-scale edition slot 1 is preselected with the company's own office,
                ' the 複合型 office replacing it in that edition; items are matched by 事業所番号.
                If fc.Is小規模多機能版_認証済み Then
                    Dim oJi As cCashJigyosyo
                    oJi = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.認証適用後のサービス種類別自社FK_事業所List(EnumサービスKind.小規模多機能型居宅介護))
                    If fc.Is複合型サービス版_認証済み Then
                        oJi = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.認証適用後のサービス種類別自社FK_事業所List(EnumサービスKind.複合型サービス))
                    End If
                    For Each c As cComboData In .cmb支援事業者1.Items
                        If oJi.事業所番号 = c.内部キー Then
                            .cmb支援事業者1.SelectedItem = c
                            Exit For
                        End If
                    Next
                End If
            End If
        End With
    End Sub
    ''' <summary>
    ''' Clearing means a full reinitialisation through クライアントForm_Myプログラム開始.
    ''' </summary>
    Public Overrides Function InvokeClearData() As Boolean

        Me.クライアントForm_Myプログラム開始()

    End Function
    Public Overrides Sub bcカテゴリ別共通リスト_Refresh()
        MyBase.bcカテゴリ別共通リスト_Refresh()

        Me.Notifyカテゴリ別共通リスト_Refresh()

    End Sub
    ''' <summary>
    ''' Holds mIs画面切替え直前 True during the base call so that a save it triggers skips the full reload
    ''' in bc保存成功.
    ''' </summary>
    Public Overrides Sub カテゴリ別共通リスト_Clicking(ByRef isCancel As Boolean)
        Me.mIs画面切替え直前 = True
        MyBase.カテゴリ別共通リスト_Clicking(isCancel)
        Me.mIs画面切替え直前 = False


    End Sub
    ''' <summary>
    ''' Empty keys are ignored, and the screen reinitialises only when the user differs from the
    ''' last one handled.
    ''' </summary>
    Public Overrides Sub カテゴリ別共通リスト_Click(ByVal PK_Riyosya As String)
        If PK_Riyosya = "" Then Exit Sub
        If Me.mOld_PK_Riyosya <> PK_Riyosya Then
            Me.mOld_PK_Riyosya = PK_Riyosya

            Me.クライアントForm_Myプログラム開始()

        End If

    End Sub
    ''' <summary>
    ''' Warns about the limit only for a user choice: the combo must be enabled and a non-blank item
    ''' selected.
    ''' </summary>
    Private Sub クライアントForm_cmb種類別支給限度額Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If DirectCast(sender, ComboBox).SelectedItem Is Nothing Then Exit Sub


        If DirectCast(sender, ComboBox).Enabled AndAlso _
            "" <> DirectCast(DirectCast(sender, ComboBox).SelectedItem, cComboData).内部キー Then
            MsgBox("種類支給限度基準額で指定した単位数を超えた分は、" & vbCr & _
                    "全額自費となります（1以上の値を指定した場合）")
        End If


    End Sub
    ''' <summary>
    ''' Acts only when the end date is empty and Shift is held. The end date becomes a month end a
    ''' number of months after the start, and outside the 老健, 特養 and 生活介護 editions slot 1 gets a
    ''' default date and the company's own office.
    ''' </summary>
    Private Sub クライアントForm_有効期間開始Changed(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim i As Integer

        With Me.クライアントForm

            If mAdo.isNullDate(.date有効期間_終了._My日付) Then
                i = 0
                If My.Computer.Keyboard.ShiftKeyDown Then

                    Dim iJyoTai As Integer = 0

                    If Not .cmb申請区分.SelectedItem Is Nothing Then
                        iJyoTai = fc.ToInt(DirectCast(.cmb申請区分.SelectedItem, cComboData).内部キー, False)
                    End If

                    ' 1 and 4 are the leading digits of the two 新規 status items; other statuses
                    ' use 11 months, and an empty selection gives 0, so it also uses 11.
                    If 1 = iJyoTai OrElse 4 = iJyoTai Then
                        '新規
                        i = 5
                    Else
                        '更新
                        i = 11
                    End If

                    If 0 < i Then
                        ' The start date is moved to its first of the month, shifted by i months
                        ' through 翌月または前月, then 月末 gives the last day of that month, which also
                        ' satisfies the month-end rule in IsDataOK.
                        Me.クライアントForm.date有効期間_終了._My日付 = fc.d日付関係.月末(fc.d日付関係.翌月または前月(fc.d日付関係.月初(CDate(fc.d日付関係.西暦YMD(Me.クライアントForm.date有効期間_開始._My日付))), i))
                        .date有効期間_終了.Refresh()
                    End If

                    If Not fc.Is老健版 AndAlso Not fc.Is特養版 AndAlso Not fc.Is生活介護版 Then
                        ' The slot-1 date defaults to the first of the start month only when it is
                        ' empty.
                        If mAdo.isNullDate(.date支援事業者_届出年月日1._My日付) Then .date支援事業者_届出年月日1._My日付 = fc.d日付関係.月初(.date有効期間_開始._My日付)

                        Dim oJi As cCashJigyosyo

                        If "" <> mCashManager.認証適用後のサービス種類別自社FK_事業所List(EnumサービスKind.居宅介護支援) Then
                            If .cmb支援事業者1.SelectedItem Is Nothing OrElse
                                "" = DirectCast(.cmb支援事業者1.SelectedItem, cComboData).内部キー Then
                                oJi = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.認証適用後のサービス種類別自社FK_事業所List(EnumサービスKind.居宅介護支援))
                                If "" <> oJi.PK_サービス事業者 Then
                                    For Each c As cComboData In .cmb支援事業者1.Items
                                        If oJi.事業所番号 = c.内部キー Then
                                            .cmb支援事業者1.SelectedItem = c
                                            Exit For
                                        End If
                                    Next
                                End If
                            End If
                        End If
                    End If
                End If
            End If

        End With

    End Sub
    ''' <summary>
    ''' Unsaved edits are first copied into mData so the print uses what is on screen; cancelling
    ''' the dialog prints nothing.
    ''' </summary>
    Private Sub クライアントForm_btn印刷Click(ByVal sender As Object, ByVal e As System.EventArgs)

        If Me.IsUpdate Then
            Me.InvokeScreen2Data()
        End If

        Dim d印刷 As New dlg印刷_被保険者証
        Dim obj As DialogResult

        obj = d印刷.ShowDialog(Me.クライアントForm)

        If obj = DialogResult.Cancel Then Exit Sub

        Me.mData.Print被保険者証()

    End Sub
    ''' <summary>
    ''' Owner draw for the level combo: paints the background, draws the item text vertically
    ''' centred, draws a separator line under 要支援２, then draws the focus rectangle.
    ''' </summary>
    Private Sub クライアントForm_cmb要介護度_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs)

        '[Purpose]  コンボの選択アイテムのフォントの色を変える

        '===============================================================================================================
        'ウィンドウに表示される内容を塗りつぶす
        e.DrawBackground()
        '===========================================================================================================
        With DirectCast(sender, ComboBox)

            Dim iFont As Font
            Dim iBrush As SolidBrush
            Dim iColor As Color
            Dim i表示文字 As String


            If e.Index > -1 Then
                i表示文字 = DirectCast(.Items(e.Index), cComboData).表示テキスト情報(0).表示テキスト
            Else
                i表示文字 = ""
            End If

            If i表示文字 = "要支援１" Then
                i表示文字 = i表示文字
            End If
            '描画するフォントを作成
            iFont = New Font(.Font.Name, .Font.Size)
            iColor = e.ForeColor

            ' The text colour is replaced only when the system colour is black: items containing
            ' 要介護 stay black, all others, the blank item included, take the prevention colour.
            If iColor.R = 0 AndAlso
                iColor.G = 0 AndAlso
                iColor.B = 0 Then

                If 0 < InStr(i表示文字, "要介護") Then
                    iColor = Color.Black
                Else
                    iColor = PropIni.Get介護予防_文字色()
                End If
            End If
            '描画する色を作成
            iBrush = New SolidBrush(iColor)
            '文字列を描画（中央）
            Dim y As Single = (e.Bounds.Height - _
                                e.Graphics.MeasureString(i表示文字, iFont).Height) / 2
            e.Graphics.DrawString(i表示文字, iFont, iBrush, e.Bounds.X, e.Bounds.Y + y)

            iFont.Dispose()
            iBrush.Dispose()

            ' The light line under 要支援２ separates the 要支援 items from the 要介護 items that follow.
            If i表示文字 = "要支援２" Then
                Dim myPen As New Pen(Color.FromArgb(230, 230, 230))

                e.Graphics.DrawLine(myPen, e.Bounds.X, e.Bounds.Y + e.Bounds.Height - 1, _
                                e.Bounds.X + e.Bounds.Width, e.Bounds.Y + e.Bounds.Height - 1)
                myPen.Dispose()
            End If

            'フォーカスがあるときは、フォーカス矩形を描画
            e.DrawFocusRectangle()
        End With

    End Sub
    ''' <summary>
    ''' Edits the alternate certificate period in a dialog. On OK the dates go into mData, the
    ''' labels show them (empty for unset dates), and IsUpdate is set so the change counts as an
    ''' unsaved edit.
    ''' </summary>
    Private Sub クライアントForm_btn記載期間_設定Click(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim d記載期間 As New dlg被保険者証_記載期間_設定

        With d記載期間
            .開始日 = Me.mData.保険者番号が異なるときの_認定の有効期間_開始日
            .終了日 = Me.mData.保険者番号が異なるときの_認定の有効期間_終了日

            If .ShowDialog(Me.クライアントForm) = DialogResult.OK Then
                Me.mData.保険者番号が異なるときの_認定の有効期間_開始日 = .開始日
                Me.mData.保険者番号が異なるときの_認定の有効期間_終了日 = .終了日

                Me.クライアントForm.lbl表示期間_開始.Text = IIf(mAdo.isNullDate(.開始日), "", fc.d日付関係.和暦YMD(.開始日, False))
                Me.クライアントForm.lbl表示期間_から.Text = "～"
                Me.クライアントForm.lbl表示期間_終了.Text = IIf(mAdo.isNullDate(.終了日), "", fc.d日付関係.和暦YMD(.終了日, False))
                Me.IsUpdate = True
            End If

        End With

    End Sub
    ''' <summary>
    ''' With no alternate period the start label carries the hint text and the other two labels are
    ''' emptied.
    ''' </summary>
    Private Sub clear被保険者証_記載期間情報()
        With Me.クライアントForm
            .lbl表示期間_開始.Text = " ※ 市町村合併などによる特殊ケースの設定"
            .lbl表示期間_から.Text = ""
            .lbl表示期間_終了.Text = ""
        End With

    End Sub
    Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
        '-----------------------------------------------------------------------------
        Return en.XXリスト表示.利用者情報リスト
        '------------------------------------------------------------------------------------------------------
    End Function

    ''' <summary>
    ''' Resets the three dialog-result fields, then passes the selected row and row 0 to the dialog.
    ''' Cancel sets isCancel and the cancel flag; any other result turns off clearing, sets the copy
    ''' flag and takes the dialog's template. True is returned in both cases.
    ''' </summary>
    Public Overrides Function f_Show新規作成ダイアログ(ByRef isNeedClear As Boolean, ByRef isCancel As Boolean) As Boolean
        Dim dlg As New d被保険者証新規作成

        With dlg
            Me.mIs新規作成ダイアログ_キャンセルした = False
            Me.mIs新規作成ダイアログ_複写する = False
            Me.m新規作成ダイアログ_ひな形データ = Nothing

            If Me.クライアントForm.lst被保険者証.ListIndex >= 0 Then
                .リスト選択中の被保険者証データ = Me.mViewList(Me.クライアントForm.lst被保険者証.ListIndex)
            End If
            If Not Me.mViewList Is Nothing AndAlso 0 < mViewList.Length Then
                .既存の被保険者証の存在確認のため = Me.mViewList(0)
            End If

            If .ShowDialog(Me.クライアントForm) = DialogResult.Cancel Then

                isCancel = True
                Me.mIs新規作成ダイアログ_キャンセルした = True
                Return True
            End If
            isNeedClear = False
            Me.mIs新規作成ダイアログ_複写する = True
            Me.m新規作成ダイアログ_ひな形データ = .仮の被保険者証データ

            Call Me.初期状態_コントロール全有効化(True)
        End With

        Return True
    End Function
End Class
