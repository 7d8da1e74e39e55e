' Base form logic for the visit-nursing service plan screens, built on the plan-document screen
' base, with concrete forms supplying the controls through the MustOverride properties. On load it
' reads the selected user's basic-info records and then the instruction documents tied to them,
' and both lists feed the selection combo through GetCombodata. The record list is rebuilt from
' mViewList, and the selection is restored either by the previous key or by the key saved right
' after a new record is stored. Flags such as mIs新規作成中 and the InvokeXxx 処理中 flags mark re-entrant
' phases so that event handlers can tell when a selection change comes from the code itself.
Partial Public MustInherit Class c提供サービス計画_訪問看護Renew_画面_基本Class
    Inherits Abstract画面_基本_計画書関連

    Public mサービス種別 As Integer
    Public 対象年月 As String
    ''' <summary>
    ''' Month entries built once in the constructor by makeCmb対象年月, and copied into the combo named
    ''' 対象年月 by bcInitCombo.
    ''' </summary>
    Public Property _nengetuList As cComboData()

    Dim mData As cデータ_基本

    ''' <summary>
    ''' Basic-info records for the selected user, newest plan number first; m_LoadShizisyoList
    ''' depends on these being loaded first.
    ''' </summary>
    Public mKihonList() As cデータ_提供サービス計画書_基本情報_訪問看護

    Public Property _PreviousDataKey As String

    ''' <summary>
    ''' Instruction documents kept only when their FK_計画基準 matches a loaded basic-info record.
    ''' </summary>
    Public mShizisyoList() As cデータ_提供サービス計画書_訪問看護指示書

    ''' <summary>
    ''' Category chosen in the new-record dialog, stored for use after the dialog closes.
    ''' </summary>
    Public m新規作成時の区分指定 As String
    ''' <summary>
    ''' True only while Click_新規ボタン clears the list selection, so that clearing does not reload a
    ''' record.
    ''' </summary>
    Public mIs新規作成中 As Boolean
    Public mIsH26年度版様式で作成 As Boolean
    Public pBase基本情報 As cデータ_提供サービス計画書_基本
    Public pBase指示書情報 As cデータ_提供サービス計画書_訪問看護指示書

    ''' <summary>
    ''' Keeps only the instructions whose FK_計画基準 matches the PK_計画基準 of a loaded basic record, in
    ''' the query's descending plan/instruction order, so mKihonList must be current before this
    ''' runs.
    ''' </summary>
    Public Sub m_LoadShizisyoList()
        PropLog.Debugログ出力(" 画面親クラス＞m_LoadShizisyoList ： MakeList")
        Dim ci As Integer
        Dim sList() As cデータ_提供サービス計画書_訪問看護指示書 = cデータ_基本.MakeList(Of cデータ_提供サービス計画書_訪問看護指示書)("T_サービス計画_提供_訪問看護指示書",
            String.Format("[FK_利用者] = '{0}'", mFirstCare_共通情報.Selected利用者Key),
            "Order By [計画書番号] desc , [指示書番号] desc", "")
        ci = 0
        For Each 指示書 As cデータ_提供サービス計画書_訪問看護指示書 In sList
            For Each 基本 As cデータ_提供サービス計画書_基本情報_訪問看護 In mKihonList
                If 基本.PK_計画基準 = 指示書.FK_計画基準 Then
                    ' The array grows one slot per kept item; ReDim Preserve creates it when it is
                    ' Nothing.
                    ReDim Preserve mShizisyoList(ci)
                    mShizisyoList(ci) = 指示書
                    ci += 1
                    Exit For
                End If
            Next
        Next
        ' Trims the array to the count kept; with no matches, ci is 0 and this yields an empty
        ' array rather than Nothing, so Length checks elsewhere stay valid.
        ReDim Preserve mShizisyoList(ci - 1)
    End Sub

    Public MustOverride ReadOnly Property 画面_提供_Form As System.Windows.Forms.Form

    Public MustOverride ReadOnly Property 画面_提供_利用者パネル As My利用者パネル

    Public MustOverride ReadOnly Property 画面_提供_DataSelectList As ComboBox

    Public MustOverride ReadOnly Property 画面_提供_Pagebuttons As My提供サービス計画書ページ切り替え_訪問看護

    Public MustOverride ReadOnly Property 画面_cmb対象年月 As ComboBox

    Public MustOverride ReadOnly Property 画面_指示期間ラベル As Label

    Public MustOverride ReadOnly Property 画面_指示書種類ラベル As Label

    Public MustOverride ReadOnly Property 画面_区分ラベル As Label

    Public Overrides ReadOnly Property 画面_クライアントForm As Form
        Get
            画面_クライアントForm = 画面_提供_Form
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_利用者パネル As My利用者パネル
        Get
            画面_利用者パネル = 画面_提供_利用者パネル
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_DataSelectList As ComboBox
        Get
            Return 画面_提供_DataSelectList
        End Get
    End Property

    Public Sub New()
        ' Service kind 13 is also the value m_LoadKihonList filters on, so the two must stay in
        ' step.
        mサービス種別 = 13
        mBrivariaModule.m提供計画書_直前の計画書 = mサービス種別
        Dim sPageno As String
        ' Page 0 finds records by their own PK_計画基準; other pages find child records by FK_計画基準.
        Select Case PageNo
            Case 0
                sPageno = "[PK_計画基準] = '{0}'"
            Case Else
                sPageno = "[FK_計画基準] = '{0}'"
        End Select
        ' Only the service-kind placeholder is filled here; the {0} from sPageno is left for the
        ' key to be substituted later.
        mFindKey = sPageno & String.Format("And [サービス区分] = {0}", mサービス種別)
        _nengetuList = makeCmb対象年月()
        ' The lists are loaded only if still unset, and basic info is loaded before instructions
        ' because the instruction filter reads mKihonList.
        If mKihonList Is Nothing Then
            m_LoadKihonList()
        End If
        If mShizisyoList Is Nothing Then
            m_LoadShizisyoList()
        End If
    End Sub

    Public Overrides Sub bcInitCombo(combo As ComboBox)
        MyBase.bcInitCombo(combo)
        ' Untagged combos get only the base setup; the Tag and Name checks below are not
        ' exclusive, so a later match clears the items an earlier one added.
        If (combo Is Nothing) OrElse (combo.Tag Is Nothing) Then
            Return
        End If
        Dim mtag As String = combo.Tag
        Dim mName As String = combo.Name
        Dim cols() As String = Nothing
        With combo
            If InStr(mtag, "要介護度") > 0 Then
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

            If (InStr(mtag, "支援事業所_番号") > 0) Then
                .Items.Clear()
                '自分が所属する事業者だけを表示する。
                For Each 事業所 As cCashJigyosyo In mCashManager.mJigyosyoJoho_V2
                    If 事業所 Is Nothing Then Continue For
                    If 事業所.PK_サービス事業者 = "" Then Continue For
                    ' Offices are kept only when they report service 43 and have a nonblank valid
                    ' flag; the display name comes from the same service code.
                    If Not 事業所.GetTantoService(43) Then
                        Continue For
                    End If
                    If 事業所.有効フラグ = "" Then Continue For
                    .Items.Add(New cComboData(事業所.GetKobetuMeisyo(43), 事業所.事業所番号))
                Next
            End If

            If (InStr(mtag, "作成者") > 0) Or
                (InStr(mtag, "評価者") > 0) OrElse
                (InStr(mtag, "訪問者") > 0) Then
                .Items.Clear()
                For Each 職員 As cデータ_ログイン In mCashManager.mSyokuinJoho
                    If 職員 Is Nothing Then Continue For
                    If 職員.IsYuko Then
                        .Items.Add(New cComboData(職員.Sei & " " & 職員.Mei, 職員.SyokuinCode))
                    End If
                Next
            End If

            ' This branch and the 管理者 branch match on the control's Name, not its Tag.
            If InStr(mName, "対象年月") > 0 Then
                .Items.Clear()
                .Items.Add(New cComboData("", ""))

                Dim sSyoriNY As Integer = d日付関係.西暦YM_Int(d日付関係.月初(d日付関係.当日))
                If sSyoriNY < 200909 Then
                    sSyoriNY = 200909
                End If

                For Each nms As cComboData In _nengetuList
                    .Items.Add(nms)
                Next
            End If

            If InStr(mName, "管理者") > 0 Then
                .Items.Clear()
                For Each 職員 As cデータ_ログイン In mCashManager.mSyokuinJoho
                    If 職員 Is Nothing Then Continue For
                    ' Manager entries use the full name as both display text and key, unlike the
                    ' staff combos above, which store SyokuinCode.
                    If (職員.IsYuko) AndAlso (職員.担当業務13_管理者) Then
                        .Items.Add(New cComboData(職員.Sei & " " & 職員.Mei, 職員.Sei & " " & 職員.Mei))
                    End If
                Next
            End If
        End With
    End Sub

    Private mIs旧バージョン読み込みあり As Boolean

    Public Property _Is旧バージョン読み込みあり As Boolean
        Get
            Return mIs旧バージョン読み込みあり
        End Get
        Set(value As Boolean)
            mIs旧バージョン読み込みあり = value
        End Set
    End Property

    Public Overrides Sub クライアントForm_DataListSelected(sender As Object, e As System.EventArgs)

        ' Ignored during new-record setup, because setting the list's SelectedIndex to -1 would
        ' otherwise reload a record over the blank form.
        If mIs新規作成中 Then Exit Sub
        MyBase.クライアントForm_DataListSelected(sender, e)

        ' After a normal load the screen counts as unmodified; when the flag is set, the IsUpdate
        ' value from the base is kept.
        If _Is旧バージョン読み込みあり = False Then IsUpdate = False

        SetForm新規ボタン(Not IsUpdate)
        SetForm保存ボタン(IsUpdate)

    End Sub

    Public Overrides Sub 利用者リスト更新()
        Z_c提供サービス計画書_基本.s_Update利用者リスト_訪問看護("")
        MyBase.利用者リスト更新()
    End Sub

    ''' <summary>
    ''' Takes the change flag from the shared category-list clicking check and passes it to the page
    ''' buttons.
    ''' </summary>
    Private Sub クライアントForm_計画書PageButtonsCliking(sender As MyButton, ByRef isCancel As Boolean)
        Dim pagebtn_変更フラグ As Boolean
        カテゴリ別共通リスト_Clicking(pagebtn_変更フラグ)
        画面_提供_Pagebuttons.変更フラグ = pagebtn_変更フラグ
    End Sub

    Public Overrides ReadOnly Property PropData As cデータ_基本
        Get
            Return mData
        End Get
    End Property

    ''' <summary>
    ''' GotFocus and MouseHover share one handler; in this class it only returns, and derived forms
    ''' may override it.
    ''' </summary>
    Public Overrides Sub AddHandler_Sub()
        MyBase.AddHandler_Sub()
        AddHandler Me.画面_提供_Pagebuttons._MyButtonsClicking, AddressOf クライアントForm_計画書PageButtonsCliking

        AddHandler 画面_cmb対象年月.SelectedIndexChanged, AddressOf クライアントform_年月SelectedChanged
        AddHandler 画面_cmb対象年月.GotFocus, AddressOf クライアントform_対象年月MouseUp
        AddHandler 画面_cmb対象年月.MouseHover, AddressOf クライアントform_対象年月MouseUp

    End Sub

    Public Overridable Sub クライアントform_対象年月MouseUp(sender As System.Object, e As System.EventArgs)
        If IsData2Screen処理中 Then Return
    End Sub

    ''' <summary>
    ''' Clears the modified state, then rebuilds the record list for the chosen month key; month
    ''' changes caused by screen filling are ignored.
    ''' </summary>
    Public Overridable Sub クライアントform_年月SelectedChanged(sender As Object, e As System.EventArgs)
        IsUpdate = False
        If IsData2Screen処理中 Then Return
        Dim sSelectList As New cComboData("", "")
        If 画面_cmb対象年月.SelectedItem IsNot Nothing Then
            sSelectList = 画面_cmb対象年月.SelectedItem
        End If
        InvokeMakeList(sSelectList.内部キー)

        ' With no entries the form is cleared and left with no selection, but the month combo
        ' stays usable so the user can pick another month.
        If mViewList.Length = 0 OrElse 画面_提供_DataSelectList.Items.Count = 0 Then
            '表示すべきデータがない場合
            画面_DataSelectList.Enabled = False
            InvokeClearData()
            mSelIndex = -1
            画面_cmb対象年月.Enabled = True
            If Not 画面_指示期間ラベル Is Nothing Then
                画面_指示期間ラベル.Visible = (0 < 画面_提供_DataSelectList.Items.Count)
            End If
            If Not 画面_指示書種類ラベル Is Nothing Then
                画面_指示書種類ラベル.Visible = (0 < 画面_提供_DataSelectList.Items.Count)
            End If
        Else
            画面_DataSelectList.Enabled = True
            ' Loads the first record directly, then syncs the combo to index 0.
            mSelIndex = 0
            クライアントForm_DataListSelected(Nothing, Nothing)
            画面_DataSelectList.SelectedIndex = mSelIndex
        End If
    End Sub

    ''' <summary>
    ''' After a user change the month filter is reset and both lists are reloaded for the new user
    ''' before the label visibility is recomputed.
    ''' </summary>
    Public Overrides Sub カテゴリ別共通リスト_Click後_利用者Change()
        MyBase.カテゴリ別共通リスト_Click後_利用者Change()

        画面_cmb対象年月.SelectedIndex = -1

        m_LoadKihonList()
        m_LoadShizisyoList()
        If Not 画面_指示期間ラベル Is Nothing Then
            画面_指示期間ラベル.Visible = (0 < 画面_提供_DataSelectList.Items.Count)
        End If
        If Not 画面_指示書種類ラベル Is Nothing Then
            画面_指示書種類ラベル.Visible = (0 < 画面_提供_DataSelectList.Items.Count)
        End If
    End Sub

    Private mIsMyプログラム開始中 As Boolean

    Public Property _IsMyプログラム開始中 As Boolean
        Get
            Return mIsMyプログラム開始中
        End Get
        Set(value As Boolean)
            mIsMyプログラム開始中 = value
        End Set
    End Property

    ''' <summary>
    ''' Start-up sequence: load the lists, clear the screen, enable controls only when a user is
    ''' selected, build the list, then restore the selection and button states.
    ''' </summary>
    Public Overrides Sub クライアントForm_Myプログラム開始()
        _IsMyプログラム開始中 = True
        m_LoadKihonList()
        m_LoadShizisyoList()
        InvokeClearData()
        InvokeEnabledControls(PropData.ItemList, (mFirstCare_共通情報.Selected利用者Key <> ""))
        PropLog.Debugログ出力(" 画面親クラス＞Myプログラム開始 ： InvokeMakeList")
        InvokeMakeList()
        MyBase.SetForm新規ボタン(mFirstCare_共通情報.Selected利用者Key <> "")
        With 画面_DataSelectList
            .Enabled = (.Items.Count > 0)
            If .Items.Count > 0 Then
                ' The stored index is applied only when it is below Count-1; with 3 items, index 0
                ' or 1 is applied and index 2 is not.
                If mSelIndex < (.Items.Count - 1) Then
                    .SelectedIndex = mSelIndex
                End If
            Else
                MyBase.初期状態_コントロール全有効化(False, m無視するコントロール)
            End If
        End With

        If (_Is旧バージョン読み込みあり = False) Then
            IsUpdate = False
        Else
            ' The old-version flag is consumed once here, so the next start-up resets IsUpdate
            ' again.
            _Is旧バージョン読み込みあり = False
            SetForm新規ボタン(Not IsUpdate)
            SetForm保存ボタン(IsUpdate)
        End If
        bcShow利用者パネル(mFirstCare_共通情報.Selected利用者Key)
        画面_cmb対象年月.Enabled = (0 < mViewList.Length)
        画面_cmb対象年月.Enabled = (0 < 画面_提供_DataSelectList.Items.Count)
        If Not 画面_指示期間ラベル Is Nothing Then
            画面_指示期間ラベル.Visible = (0 < 画面_提供_DataSelectList.Items.Count)
            画面_指示期間ラベル.Enabled = 画面_指示期間ラベル.Visible
        End If
        If Not 画面_指示書種類ラベル Is Nothing Then
            画面_指示書種類ラベル.Visible = (0 < 画面_提供_DataSelectList.Items.Count)
            画面_指示書種類ラベル.Enabled = 画面_指示書種類ラベル.Visible
        End If
        _IsMyプログラム開始中 = False
    End Sub

    ''' <summary>
    ''' Once any value is edited, the month combo is locked so the filter cannot change under
    ''' unsaved edits.
    ''' </summary>
    Public Overrides Sub Event_値変更(sender As Object, e As System.EventArgs)
        画面_cmb対象年月.Enabled = False
        MyBase.Event_値変更(sender, e)
    End Sub

    Public Sub m_LoadKihonList()
        mKihonList = cデータ_基本.MakeList(Of cデータ_提供サービス計画書_基本情報_訪問看護)("T_サービス計画_提供_基本情報",
                String.Format("[FK_利用者] = '{0}' and [サービス区分] = '{1}'", mFirstCare_共通情報.Selected利用者Key, 13),
                "[計画書番号] desc", "")
    End Sub

    ''' <summary>
    ''' The arguments are not used here; the combo is rebuilt from the current mViewList, with the
    ''' flag marking the rebuild.
    ''' </summary>
    Public Overrides Sub InvokeMakeList(Optional findStr As String = "", Optional key1 As String = "", Optional key2 As String = "", Optional key3 As String = "", Optional key4 As String = "", Optional orderStr As String = "")
        mIsInvokeMakeListの処理中 = True
        List2MySelectList()
        mIsInvokeMakeListの処理中 = False
    End Sub

    Private mIsInvokeMakeListの処理中 As Boolean = False

    Dim m更新キー_新規データ保存直後 As String

    ''' <summary>
    ''' Rebuilds the selection combo from mViewList and restores a selection, preferring the key of
    ''' a just-saved new record when one is pending.
    ''' </summary>
    Public Overrides Sub List2MySelectList()
        ' The post-save key is read once and cleared, so only the rebuild right after a new save
        ' uses it.
        Dim sTmp更新キー As String = m更新キー_新規データ保存直後
        m更新キー_新規データ保存直後 = ""
        With 画面_DataSelectList
            Dim sindex As Integer = 0
            Dim scombo As New cComboData("", "")
            Dim sDataList As New List(Of cデータ_基本)
            sindex = .SelectedIndex
            ' Remembers the current item before Items.Clear resets the selection.
            If -1 < sindex Then scombo = CType(.SelectedItem, cComboData)

            .Text = ""
            .Items.Clear()
            sDataList.Clear()

            For Each temp As cデータ_基本 In mViewList
                Dim wkData As cComboData = InvokeMakeListData(temp)
                ' Records whose combo key is blank are skipped, and sDataList stays index-aligned
                ' with Items for the lookup below.
                If "" = wkData.内部キー Then Continue For
                .Items.Add(wkData)
                sDataList.Add(temp)
            Next

            If .Items.Count > 0 Then
                Dim mIndex As Integer = 0

                ' The previous key is matched against each record's 更新キー; for example, with 3
                ' items and a match on the second, mIndex is 1, while with no match mIndex reaches
                ' 3 and the first item is selected.
                If "" = sTmp更新キー Then
                    For Each temp As cデータ_基本 In sDataList
                        If scombo.内部キー = temp.更新キー Then Exit For
                        mIndex += 1
                    Next temp
                    If .Items.Count > mIndex Then
                        .SelectedIndex = mIndex
                    ElseIf 0 <> mIndex Then
                        .SelectedIndex = 0
                    End If
                Else
                    ' A pending key selects the matching entry; if none matches, the combo stays
                    ' unselected after the clear.
                    For Each cCombo As cComboData In .Items
                        If sTmp更新キー = cCombo.内部キー Then
                            .SelectedItem = cCombo
                            Exit For
                        End If
                    Next
                End If
                If _IsDebug() AndAlso (.SelectedIndex <> mSelIndex) Then
                    Debug.Print("selectedindex: " & .SelectedIndex & " ,mSelIndex: " & mSelIndex)
                End If
            End If
        End With
    End Sub

    Public Overrides Function InvokeMakeListData(d As cデータ_基本) As cComboData
        ' Every listed record must implement the 訪問看護指示書以降 interface, or the cast throws; its text
        ' is built with both loaded lists.
        InvokeMakeListData = CType(d, Iデータ_提供サービス計画_訪問看護指示書以降).GetCombodata(mKihonList, mShizisyoList)
    End Function

    Public mIsInvokeClearDataの処理中 As Boolean = False

    Public Overrides Function InvokeClearData() As Boolean
        mIsInvokeClearDataの処理中 = True
        InvokeClearData = MyBase.InvokeClearData()
        mIsInvokeClearDataの処理中 = False
    End Function

    Public Overrides Function InvokeSaveData(isNew As Boolean) As Boolean
        If MyBase.InvokeSaveData(isNew) = False Then Return False
        If isNew Then
            ' Saves the new record's key so the next List2MySelectList selects it instead of the
            ' previous item.
            m更新キー_新規データ保存直後 = Getデータ_基本().更新キー
        End If
        Return True
    End Function

    Public Overrides Sub InvokeDataSelectListChanged_Load前()
        MyBase.InvokeDataSelectListChanged_Load前()
        '共通
        mFindKey = "[更新キー] = '{0}'"
    End Sub

    Public Overrides Sub InvokeLoadData(Optional findStr As String = "")
        PropLog.Debugログ出力(" 画面親クラス＞InvokeLoadData")
        Call MyBase.InvokeLoadData(findStr)
        If TypeOf 画面_DataSelectList.SelectedItem Is cComboData Then
            ' The key of the loaded entry is kept as the previous-data key.
            Me._PreviousDataKey = CType(画面_DataSelectList.SelectedItem, cComboData).内部キー
        End If
    End Sub

    Public mIsInvokeData2Screenの処理中 As Boolean = False

    Public Overrides Sub InvokeData2Screen()
        mIsInvokeData2Screenの処理中 = True
        MyBase.InvokeData2Screen()
        mIsInvokeData2Screenの処理中 = False
        ' Re-applied after the base fill so the New button reflects only whether a user is
        ' selected.
        MyBase.SetForm新規ボタン(mFirstCare_共通情報.Selected利用者Key <> "")
    End Sub

    ''' <summary>
    ''' Finds the instruction by PK_指示書基準; if none matches, an empty instance is used, and the
    ''' period label reads 指示期間未設定.
    ''' </summary>
    Public Sub s_Set指示期間Label(iFK_指示書基準 As Integer, Optional iIsKaigyo As Boolean = False, Optional iIs期間のみ更新 As Boolean = False)

        Dim sLbl As String

        Dim sItem As New cデータ_提供サービス計画書_訪問看護指示書
        For Each shizi As cデータ_提供サービス計画書_訪問看護指示書 In mShizisyoList
            If shizi.PK_指示書基準 = iFK_指示書基準 Then
                sItem = shizi
                Exit For
            End If
        Next

        sLbl = ""


        ' A nursing period takes precedence over a drip period; iIsKaigyo puts the dates on a new
        ' line after the caption.
        If 0 < InStr(sItem.指示期間_看護, "あり") Then
            sLbl = "看護指示期間："
            If iIsKaigyo Then sLbl = sLbl & vbCrLf
            sLbl = sLbl _
                & d日付関係.和暦年号のみ簡略YMD(sItem.指示書期間_開始) _
                & "～" _
                & d日付関係.和暦年号のみ簡略YMD(sItem.指示書期間_終了)
        ElseIf 0 < InStr(sItem.指示期間_点滴, "あり") Then
            sLbl = "点滴指示期間："
            If iIsKaigyo Then sLbl = sLbl & vbCrLf
            sLbl = sLbl _
                & d日付関係.和暦年号のみ簡略YMD(sItem.点滴期間_開始) _
                & "～" _
                & d日付関係.和暦年号のみ簡略YMD(sItem.点滴期間_終了)
        Else
            sLbl = "指示期間未設定"
        End If

        画面_指示期間ラベル.Text = sLbl
        画面_指示期間ラベル.Visible = True
        画面_指示期間ラベル.Enabled = True

        sLbl = ""
        ' A normal instruction is labelled medical only when 保険区分 is exactly 医療, and as care
        ' insurance otherwise; an unmatched category leaves the label blank.
        If (My訪問看護指示期間.en訪問看護指示書区分.通常指示書 = sItem._m指示書区分) Then
            If "医療" = sItem.保険区分 Then
                sLbl = "指示書(医療保険)"
            Else
                sLbl = "指示書(介護保険)"
            End If
        ElseIf (My訪問看護指示期間.en訪問看護指示書区分.特別指示書 = sItem._m指示書区分) Then
            sLbl = "特別指示書"
        ElseIf (My訪問看護指示期間.en訪問看護指示書区分.精神指示書 = sItem._m指示書区分) Then
            sLbl = "精神指示書"
        End If
        画面_指示書種類ラベル.Text = sLbl
        画面_指示書種類ラベル.Visible = True
        画面_指示書種類ラベル.Enabled = True

        ' A period-only refresh leaves the category label's state unchanged.
        If Not iIs期間のみ更新 Then
            If Not 画面_区分ラベル Is Nothing Then
                画面_区分ラベル.Visible = True
                画面_区分ラベル.Enabled = True
            End If
        End If
    End Sub

    Public Overrides Function InvokeScreen2Data() As Boolean
        Dim WS画面の内容から表示用データ作成 = MyBase.InvokeScreen2Data()

        Return WS画面の内容から表示用データ作成
    End Function

    Public Overrides Sub InvokeEnabledControls(ByRef itemList As List(Of cItemData), isEnabled As Boolean)
        MyBase.InvokeEnabledControls(itemList, isEnabled)
    End Sub

    ''' <summary>
    ''' After the delete confirmation, if no unsaved edits remain, the screen restarts and selects
    ''' the first remaining entry, or none when the list is empty.
    ''' </summary>
    Public Overrides Sub Click_削除ボタン(sender As Object, e As System.EventArgs)
        Dim c削除時保存確認 = False
        データ保存確認(c削除時保存確認, "削除")
        If IsUpdate = False Then
            mSelIndex = 0
            クライアントForm_Myプログラム開始()
            画面_cmb対象年月.SelectedIndex = -1

            画面_DataSelectList.SelectedIndex = ToInt(IIf(mViewList.Length > 0, 0, -1).ToString, True)
            画面_DataSelectList.SelectedIndex = ToInt(IIf(画面_DataSelectList.Items.Count > 0, 0, -1).ToString, True)
        End If
        Exit Sub
    End Sub

    Public Overrides Sub Click_新規ボタン(sender As Object, e As System.EventArgs)
        ' The guard returns True to block creation, after showing its message.
        If 新規ボタンClick時_判定() Then Return

        Is複写 = False
        mClick保存ボタン_ステータス = en.保存ボタン_ステータス.成功
        ' Pending edits are saved first, and the flow continues only when that save succeeded or
        ' the user chose to continue.
        If IsUpdate Then
            Click_保存ボタン(Nothing, Nothing)
        End If

        If (mClick保存ボタン_ステータス = en.保存ボタン_ステータス.ユーザが処理続行 OrElse mClick保存ボタン_ステータス = en.保存ボタン_ステータス.成功) Then
            Dim sForm As dlg提供サービス計画_訪問看護_新規作成
            Dim 新規作成する As Boolean = True
            ' The dialog gets the current entry count and format flag; on cancel it is disposed
            ' and nothing changes.
            sForm = New dlg提供サービス計画_訪問看護_新規作成(画面_DataSelectList.Items.Count, Me.mIsH26年度版様式で作成)
            If sForm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Me.NewDate = sForm.p新規作成日
                Me.pBase指示書情報 = sForm.p紐付け元_指示書データ
                Me.m新規作成時の区分指定 = sForm.mSelected区分
                If sForm.btn複写.Checked Then
                    新規作成する = False
                End If
            Else
                sForm.Dispose()
                Return
            End If

            ' The format flag is the inverse of the dialog's old-format checkbox and is kept for
            ' the next dialog.
            Me.mIsH26年度版様式で作成 = Not sForm.chk平成24年度版の旧様式で作成する.Checked
            sForm.Dispose()

            If 新規作成する Then
                InvokeClearData()
                InvokeData2Screen()
                初期状態_コントロール全有効化(True, m無視するコントロール)
                SetForm新規ボタン(False)
                SetForm保存ボタン(False)
                SetForm削除ボタン(False)
            Else
                Is複写 = True
                新規作成のデータ複写後の処理()
                ' A copied record gets a blank key, so it is not tied to the record it was copied
                ' from.
                Getデータ_基本.更新キー = ""
                SetForm新規ボタン(False)
                SetForm削除ボタン(False)
            End If
            SetForm印刷ボタン(False)

            画面_DataSelectList.Enabled = False
            ' Guards the selection reset so that DataListSelected does not load a record over the
            ' new form.
            mIs新規作成中 = True
            画面_DataSelectList.SelectedIndex = -1
            mIs新規作成中 = False

            If Is複写 Then
                ' A copy counts as modified right away, so it must be saved or confirmed like any
                ' edit.
                IsUpdate = True
                画面_cmb対象年月.Enabled = False
            Else
                新規作成時の処理()
            End If

            mSelIndex = 0
            画面_cmb対象年月.Enabled = False
            画面_DataSelectList.Enabled = False
            Invoke新規ボタンクリック後の処理()
        End If
    End Sub

    ''' <summary>
    ''' Lists months newest first, starting three months after today's month and going back to April
    ''' 2012, capped at 100 entries; display text is the Japanese-era year/month and the key is the
    ''' yyyymm integer.
    ''' </summary>
    Public Overridable Function makeCmb対象年月() As cComboData()

        Dim nList(100) As cComboData
        Dim CurrentIndex As Integer = -1

        ' DateSerial rolls months over, so in November the start is month 14, which becomes
        ' February of the next year.
        Dim sSyoriNY As Date = DateSerial(d日付関係.西暦Y_Int(d日付関係.当日), d日付関係.西暦M_Int(d日付関係.当日) + 3, 1)

        CurrentIndex = 0
        Do
            Dim rb As cComboData = New cComboData(d日付関係.和暦YM(sSyoriNY, False), d日付関係.西暦YM_Int(sSyoriNY))
            nList(CurrentIndex) = rb
            sSyoriNY = DateSerial(d日付関係.西暦Y_Int(sSyoriNY), d日付関係.西暦M_Int(sSyoriNY) - 1, 1)
            ' April 2012 is the oldest entry, because the exit happens only after the date moves
            ' below it.
            If #4/1/2012# > sSyoriNY Then
                Exit Do
            End If
            CurrentIndex += 1
            ' For a start of 2024-08 the cap stops at 100 entries, with 2016-05 as the oldest,
            ' before reaching 2012.
            If CurrentIndex > 99 Then
                Exit Do
            End If
        Loop

        ' Trims unused slots; CurrentIndex is the last filled index in both exit cases.
        ReDim Preserve nList(Math.Min(CurrentIndex, 99))

        Return nList
    End Function

    ''' <summary>
    ''' Returns True (block) without a user, without basic info or instructions, or when every
    ''' linked instruction is drip-only.
    ''' </summary>
    Public Overrides Function 新規ボタンClick時_判定() As Boolean
        If mFirstCare_共通情報.Selected利用者Key = "" Then
            MsgBox("利用者が選択されていません。")
            Return True
        End If
        If Me.mKihonList.Length = 0 Then
            MsgBox("基本情報が１件も登録されていません。")
            Return True
        End If
        If Me.mShizisyoList.Length = 0 Then
            MsgBox("指示書が１件も登録されていません。")
            Return True
        End If

        '基本に紐付けることが出来る指示書
        Dim sKihonAllowShizisyoList As New List(Of cデータ_提供サービス計画書_訪問看護指示書)
        For Each sShiji As cデータ_提供サービス計画書_訪問看護指示書 In Me.mShizisyoList
            For Each sKihon As cデータ_提供サービス計画書_基本情報_訪問看護 In Me.mKihonList
                If sShiji.FK_計画基準 = sKihon.PK_計画基準 Then
                    sKihonAllowShizisyoList.Add(sShiji)
                    Exit For
                End If
            Next
        Next

        '上記から点滴指示しかないものは除く
        Dim sAllowShizisyoList As New List(Of cデータ_提供サービス計画書_訪問看護指示書)
        For Each shizisyo As cデータ_提供サービス計画書_訪問看護指示書 In sKihonAllowShizisyoList
            ' An instruction with a missing nursing start or end date is dropped when it has any
            ' drip date; one with no dates at all is kept.
            If mAdo.isNullDate(shizisyo.指示書期間_開始) OrElse mAdo.isNullDate(shizisyo.指示書期間_終了) Then
                If Not mAdo.isNullDate(shizisyo.点滴期間_開始) OrElse Not mAdo.isNullDate(shizisyo.点滴期間_終了) Then
                    Continue For
                End If
            End If
            sAllowShizisyoList.Add(shizisyo)
        Next
        If sAllowShizisyoList.Count > 0 Then Return False

        MsgBox("対応可能な指示書が１件も登録されていません。" & vbCrLf & "点滴指示のみの指示書は、計画書以下を対応させることができません。")
        Return True

    End Function

    ''' <summary>
    ''' Deletes the listed record whose 更新キー equals the module-level delete key, refreshing the user
    ''' list only on success; it returns False when nothing matches.
    ''' </summary>
    Public Overrides Function InvokeDeleteData() As Boolean
        Dim sDeleteBool As Boolean = False
        Dim ci As Integer = -1
        For Each t As cデータ_基本 In mViewList
            ci += 1
            If t.更新キー = mTelriviaModule.m提供計画書_削除用SelectedKey Then
                sDeleteBool = mViewList(ci).DeleteData("", "")
                Exit For
            End If
        Next
        If sDeleteBool Then
            利用者リスト更新()
        End If
        Return sDeleteBool
    End Function

End Class
