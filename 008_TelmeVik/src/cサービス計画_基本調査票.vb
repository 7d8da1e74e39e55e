''' <summary>
''' Runs the basic survey sheet screen of a service plan on top of the shared plan-screen base
''' class. It owns the f基本調査票 form, the data object bound to that form's controls and the print
''' object. The constructor builds the form, attaches handlers and registers the form with Run, then
''' creates the data object from the same control list the base class collects. The Invoke*
''' overrides extend the base behaviour to list the selected user's sheets, fill combos, move data
''' between screen and record, and clear the screen. New sheets are prefilled from the user's cached
''' profile and insurance data. A flag set around printing lets a save that succeeds during printing
''' refresh the user list and restart the screen.
''' </summary>
Public Class cサービス計画_基本調査票
    Inherits Abstract画面_基本_計画書関連

    Private WithEvents クライアントForm As f基本調査票
    Public Const DB_TBL_NAME As String = "T_サービス計画_居宅_基本調査"

    Private mData As cデータ_サービス計画_基本調査票
    Private m印刷処理クラス As c印刷_サービス計画_基本調査票
    ''' <summary>
    ''' True only while Click_印刷ボタン is running the base print handling; bc保存成功 reads it to tell a
    ''' save made during printing from an ordinary one.
    ''' </summary>
    Private mIs印刷処理中 As Boolean = False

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
            Return クライアントForm.cmb調査票作成日
        End Get
    End Property

    Public Sub New()
        MyBase.New()
        'フォームのインスタンス生成 
        クライアントForm = New f基本調査票


        'クライアントFormのイベントハンドラ追加
        Call AddHandler_Sub()
        Run.クライアントForm = Me.クライアントForm
        Run.クライアントFormLoadCompeted = True

        ' The same control list feeds both the context menu setup and the data object, so the
        ' fields the data object maps are exactly the controls collected from the form.
        Dim clist = MyBase.CreateControlList()
        Call SetContextMenu(DB_TBL_NAME, clist, "")
        '計画書データの実体
        mData = New cデータ_サービス計画_基本調査票(clist, DB_TBL_NAME)

    End Sub

    Public Overrides ReadOnly Property PropData() As cデータ_基本
        Get
            Return mData
        End Get
    End Property
    Public Overrides Sub AddHandler_Sub()
        MyBase.AddHandler_Sub()

        ' Besides the base handlers, the copy button runs the same prefill routine that 新規作成時の処理
        ' uses for a new sheet.
        AddHandler Me.クライアントForm.btn複写.Click, AddressOf クライアントForm_現在情報複写Click

    End Sub

    Public Overrides Sub bcInitCombo(ByVal combo As System.Windows.Forms.ComboBox)
        MyBase.bcInitCombo(combo)

        ' A combo without a Tag keeps whatever the base initialisation gave it; the tag, not the
        ' control name, picks which list is loaded.
        If combo Is Nothing OrElse combo.Tag Is Nothing Then
            Exit Sub
        End If

        Dim tag As String = CType(combo.Tag, String)
        Dim Name As String = combo.Name

        Dim SelectedValues() As String = Nothing
        With combo
            ' --- 介護度 ---
            If InStr(tag, "介護区分") > 0 Then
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
            ' --- 支援事業所名 ---
            If InStr(tag, "支援事業所_番号") > 0 Then
                .Items.Clear()
                For Each j As cCashJigyosyo In mCashManager.mJigyosyoJoho_V2
                    ' Only offices that exist, carry a key, handle service code 43 and have a
                    ' non-empty 有効フラグ are listed; each item shows the office's name for that
                    ' service and stores its office number, which the copy handler later matches
                    ' against the insurance record.
                    If j Is Nothing OrElse j.PK_サービス事業者 = "" OrElse j.GetTantoService(43) = False OrElse j.有効フラグ = "" Then Continue For
                    .Items.Add(New cComboData(j.GetKobetuMeisyo(43), j.事業所番号))
                Next j
            End If
            ' --- 計画作成者 ---
            If InStr(tag, "計画作成者コード") > 0 Then
                .Items.Clear()
                For Each c As cデータ_ログイン In mCashManager.mSyokuinJoho
                    ' Only staff flagged valid are offered; the item shows family and given name
                    ' separated by a space and stores the staff code, which the copy handler
                    ' compares with the user's TantosyaId.
                    If c Is Nothing OrElse c.IsYuko = False Then Continue For
                    .Items.Add(New cComboData(c.Sei & " " & c.Mei, c.SyokuinCode))
                Next c
            End If

            If InStr(tag, "寝たきり度") > 0 Then
                .Items.Clear()
                .Items.Add(New cComboData("", ""))
                .Items.Add(New cComboData("自立", "自立"))
                .Items.Add(New cComboData("Ｊ１", "Ｊ１"))
                .Items.Add(New cComboData("Ｊ２", "Ｊ２"))
                .Items.Add(New cComboData("Ａ１", "Ａ１"))
                .Items.Add(New cComboData("Ａ２", "Ａ２"))
                .Items.Add(New cComboData("Ｂ１", "Ｂ１"))
                .Items.Add(New cComboData("Ｂ２", "Ｂ２"))
                .Items.Add(New cComboData("Ｃ１", "Ｃ１"))
                .Items.Add(New cComboData("Ｃ２", "Ｃ２"))
            End If
            If InStr(tag, "認知症度") > 0 Then
                .Items.Clear()
                .Items.Add(New cComboData("", ""))
                .Items.Add(New cComboData("自立", "自立"))
                .Items.Add(New cComboData("Ⅰ", "Ⅰ"))
                .Items.Add(New cComboData("Ⅱa", "Ⅱa"))
                .Items.Add(New cComboData("Ⅱb", "Ⅱb"))
                .Items.Add(New cComboData("Ⅲa", "Ⅲa"))
                .Items.Add(New cComboData("Ⅲb", "Ⅲb"))
                .Items.Add(New cComboData("Ⅳ", "Ⅳ"))
                .Items.Add(New cComboData("Ｍ", "Ｍ"))

            End If
        End With
    End Sub
    '------------------------------------------------------------------------------------
    Protected Overrides Sub Create印刷処理クラスインスタンス()
        m印刷処理クラス = New c印刷_サービス計画_基本調査票(Me.クライアントForm, mFirstCare_共通情報.Selected利用者Key, mData, mData.更新キー)

    End Sub

    Protected Overrides ReadOnly Property 印刷処理クラス() As I印刷_計画書系_基本
        Get
            Return m印刷処理クラス
        End Get
    End Property

    Protected Overrides Sub 印刷処理クラス_ダイアログLoad(sender As Object, e As System.EventArgs)
    End Sub

    Public Overrides Sub InvokeEnabledControls(ByRef itemList As System.Collections.Generic.List(Of cItemData), ByVal isEnabled As Boolean)

        MyBase.InvokeEnabledControls(itemList, isEnabled)
    End Sub
    Public Overrides Sub InvokeMakeList(Optional ByVal findStr As String = "", Optional ByVal key1 As String = "", Optional ByVal key2 As String = "", Optional ByVal key3 As String = "", Optional ByVal key4 As String = "", Optional ByVal orderStr As String = "")
        ' Rebuilds the list for the selected user only, newest sheet number first; doubling single
        ' quotes keeps a key such as a'b inside the SQL string literal as a''b. The base call gets
        ' empty filters because the list is already built.
        mViewList = cデータ_基本.MakeList(Of cデータ_サービス計画_基本調査票)(DB_TBL_NAME, String.Format("[FK_利用者] = '{0}'", Replace(mFirstCare_共通情報.Selected利用者Key, "'", "''")), "[基本調査票_番号] desc", "")
        MyBase.InvokeMakeList("", "", "", "", "", "")

    End Sub

    Public Overrides Function InvokeMakeListData(ByVal d As cデータ_基本) As cComboData

        Dim v As cデータ_サービス計画_基本調査票 = CType(d, cデータ_サービス計画_基本調査票)
        ' Entries read as the sheet number padded to at least two digits, a full-width space and
        ' the creation date in Japanese era form: number 3 shows as "03", 12 stays "12". The
        ' stored key is the update key, so selection identifies the record, not its number.
        Return New cComboData(Format(v.基本調査票_番号, "0#") & "　" & Fc.d日付関係.和暦YMD(v.基本調査票_作成日, False), v.更新キー)
    End Function

    Public Overrides Sub Invoke新規作成時DataSet(ByVal NewDate As Date, ByVal NewK1Data As cデータ_計画書_計画書1, ByVal NewService As String, ByVal Newひな型 As cデータ_日常業務_日誌_基本)
        ' A new sheet only gets its creation date and the selected user; the other parameters are
        ' not used here.
        mData.基本調査票_作成日 = NewDate
        mData.FK_利用者 = mFirstCare_共通情報.Selected利用者Key

    End Sub
    Public Overrides Sub 新規作成のデータ複写後の処理()
        With Me.クライアントForm
            mData.基本調査票_作成日 = NewDate
            Me.クライアントForm.MyDate3._My日付 = NewDate
            IsUpdate = False
        End With
    End Sub

    ''' <summary>
    ''' The name panels are set by InvokeData2Screen, so they are blanked here as well before the
    ''' base clear.
    ''' </summary>
    Public Overrides Function InvokeClearData() As Boolean

        クライアントForm.NameKanaPanel.Text = ""
        クライアントForm.NamePanel.Text = ""
        Return MyBase.InvokeClearData()

    End Function
    Public Overrides Sub InvokeData2Screen()

        ' The base fills the bound controls first; the name panels are then looked up from the
        ' cache by the record's user key, each prefixed with a full-width space, with kana family
        ' and given names joined by a half-width space.
        MyBase.InvokeData2Screen()
        クライアントForm.NamePanel.Text = "　" & mCashManager.Get利用者情報(mData.FK_利用者).simei
        クライアントForm.NameKanaPanel.Text = "　" & _
                                               mCashManager.Get利用者情報(mData.FK_利用者).KanaSei & " " & _
                                               mCashManager.Get利用者情報(mData.FK_利用者).KanaMei

    End Sub
    Public Overrides Function InvokeScreen2Data() As Boolean
        Return MyBase.InvokeScreen2Data()

    End Function

    ''' <summary>
    ''' Passes this table's number, latest number, creation date and last-update column names so the
    ''' shared routine updates the user's entry for this sheet type before the base refresh.
    ''' </summary>
    Public Overrides Sub 利用者リスト更新()

        利用者個人_計画書作成日_update(DB_TBL_NAME, _
                       "基本調査票_番号", _
                       "基本調査票_最新作成番号", _
                       "基本調査票_作成日", _
                       "基本調査票_最終更新日", False, "", Nothing)
        MyBase.利用者リスト更新()

    End Sub
    ''' <summary>
    ''' A new sheet is prefilled exactly as if the copy button were pressed; the handler never reads
    ''' sender or e, so passing Nothing is fine.
    ''' </summary>
    Public Overrides Sub 新規作成時の処理()
        クライアントForm_現在情報複写Click(Nothing, Nothing)
    End Sub

    Private Sub クライアントForm_現在情報複写Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        With Me.クライアントForm
            Dim c As cCashRiyosya = mCashManager.Get利用者情報(mFirstCare_共通情報.Selected利用者Key)
            Dim h As cCashHokensyo = c.GetHokensyoInf(#12/31/2099#, False, "")
            Dim s As cComboData
            Dim t As cComboData

            '利用者
            .txt利用者氏名.Text = Left(c.Sei & " " & c.Mei, .txt利用者氏名.MaxLength)
            .txtフリガナ.Text = Left(c.KanaSei & " " & c.KanaMei, .txtフリガナ.MaxLength)

            .date生年月日._My日付 = c.birth
            .hist都道府県_利用者住所._Myデータ取得または設定 = c.JusyoKen
            .hist市区町村_利用者住所._Myデータ取得または設定 = c.JusyoSiku
            .txt利用者_住所.Text = Left(c.JusyoSonota1 & c.JusyoSonota2, .txt利用者_住所.MaxLength)

            .txt利用者TEL.Text = c.TEL
            .txt被保険者番号.Text = h.HihoNo
            .zip利用者住所._My郵便番号 = c.yubinNo

            ' Any other value leaves both radio buttons as they were.
            If c.seibetu = "男性" Then
                .rb男性.Checked = True
            ElseIf c.seibetu = "女性" Then
                .rb女性.Checked = True
            End If

            .cmb介護区分.Text = h.Yokaigodo
            .Date有効FROM._My日付 = h.kaisiBi(False)
            .Date有効TO._My日付 = h.syuryoBi(False)

            ' Selects the first office item whose key equals the certificate's designated office
            ' number; with no match the current selection stays. Every item must be a cComboData,
            ' as bcInitCombo adds.
            For Each s In .cmb支援事業所名.Items
                If h.SiteiJigyosyoNo43_Jno = s.内部キー Then
                    .cmb支援事業所名.SelectedItem = s
                    Exit For
                End If
            Next
            For Each t In .cmb作成担当者.Items
                If c.TantosyaId = t.内部キー Then
                    .cmb作成担当者.SelectedItem = t
                    Exit For
                End If

            Next
            '緊急
            .txt緊急氏名.Text = Left(c.Renraku1_Simei, .txt緊急氏名.MaxLength)
            .hist都道府県_緊急._Myデータ取得または設定 = c.Renraku1_JusyoKen
            .hist市区町村_緊急._Myデータ取得または設定 = c.Renraku1_JusyoSiku
            .Zip緊急連絡先._My郵便番号 = c.Renraku1_YubinNo
            .txt緊急住所.Text = Left(c.Renraku1_JusyoSonota1 & c.Renraku1_JusyoSonota2, .txt緊急住所.MaxLength)
            .txt緊急TEL.Text = c.Renraku1_TEL

            '主治医
            .cmb主治医施設.ComboBox1.Text = Left(c.Syujii_ByoinMei, .cmb主治医施設._MyMax漢字文字数)
            .cmb主治医名.ComboBox1.Text = Left(c.Syujii_Simei & " " & c.Syujii_ByoinKaMei, .cmb主治医名._MyMax漢字文字数)
            .hist都道府県_主治医._Myデータ取得または設定 = c.Syujii_JusyoKen
            .hist市区町村_主治医._Myデータ取得または設定 = c.Syujii_JusyoSiku
            .txt主治医住所.Text = Left(c.Syujii_JusyoSonota1 & c.Syujii_JusyoSonota2, .txt主治医住所.MaxLength)
            .zip主治医._My郵便番号 = c.Syujii_YubinNo
            .txt主治医TEL.Text = c.Syujii_TEL


            ' Only a Yes answer replaces the family diagram with the one built from the user's
            ' basic information; No keeps the current diagram.
            If MessageBox.Show("「基本情報」から家族図を取得しますか？", "FirstCare", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                .My家族図_画面用1.Data2Screen(mBrivariaModule.Get家族構成図From基本情報(mFirstCare_共通情報.Selected利用者Key), False)

            End If

        End With

    End Sub

    Public Overrides Sub bc保存成功()
        MyBase.bc保存成功()
        ' Only a save that succeeds while Click_印刷ボタン is running reloads the cache and user list
        ' and restarts the screen; ordinary saves stop after the base handling.
        If mIs印刷処理中 Then
            m利用者リスト.RenewCashAndRiyosyaList(False)
            Call クライアントForm_Myプログラム開始()

        End If
    End Sub
    Public Overrides Sub Click_印刷ボタン(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The flag brackets the base print call so bc保存成功 can see that printing is under way; it
        ' is reset once the base call returns.
        mIs印刷処理中 = True
        MyBase.Click_印刷ボタン(sender, e)
        mIs印刷処理中 = False
    End Sub

End Class
