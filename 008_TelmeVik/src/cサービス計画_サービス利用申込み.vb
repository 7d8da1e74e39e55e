''' <summary>
''' Drives a service-usage application screen for the user whose key is in Selected利用者Key, keeping
''' one record (mData) bound to the form built in the constructor. InvokeMakeList reads that user's
''' rows from DB_TBL_NAME, newest 登録seq番号 first, and InvokeMakeListData turns each row into a combo
''' entry. Loading a record or starting a new one rebuilds the provider combo from the first two
''' characters of mData.サービス種類. InvokeData2Screen then shows only the group boxes that match the
''' full サービス種類 text. The five copy buttons share one handler that fills applicant, physician or
''' emergency fields from the cached user data. IsDataOK gates saving on a non-empty 申込日.
''' </summary>
Public Class cサービス計画_サービス利用申込み
    Inherits Abstract画面_基本_計画書関連

#Region "◆メンバー"

    ''' <summary>
    ''' The one table name used by SetContextMenu, the data object, MakeList and 利用者リスト更新, so list,
    ''' load and user-list refresh all work on the same table.
    ''' </summary>
    Public Const DB_TBL_NAME As String = "T_サービス計画_居宅_サービス利用申込み"

    ''' <summary>
    ''' The record shown on screen. Its サービス種類 selects the provider list and the visible panels, and
    ''' its 作成年月日 is copied into 申込日 by every copy button.
    ''' </summary>
    Private mData As cデータ_サービス計画_サービス利用申込み

    ''' <summary>
    ''' Stays Nothing until Create印刷処理クラスインスタンス runs, so 印刷処理クラス returns Nothing before then.
    ''' </summary>
    Private m印刷処理クラス As c印刷_サービス計画_サービス利用申込み

#End Region

#Region "◆プロパティ"

    ''' <summary>
    ''' After クライアントForm_Nothing clears this field, the properties below that read its controls
    ''' throw NullReferenceException.
    ''' </summary>
    Private WithEvents クライアントForm As fサービス計画_サービス利用申込み

    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub

    Public Overrides ReadOnly Property 画面_クライアントForm As System.Windows.Forms.Form
        Get
            Return クライアントForm
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_利用者パネル As My利用者パネル
        Get
            Return クライアントForm.My利用者パネル1
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_DataSelectList As System.Windows.Forms.ComboBox
        Get
            Return クライアントForm.cmb申込作成日
        End Get
    End Property

    ''' <summary>
    ''' The order matters: the form must exist before AddHandler_Sub and CreateControlList reach its
    ''' controls. The single itemList is then shared by the context menu and the data object.
    ''' </summary>
    Public Sub New()
        クライアントForm = New fサービス計画_サービス利用申込み
        AddHandler_Sub() : Run.クライアントForm = クライアントForm : Run.クライアントFormLoadCompeted = True
        Dim itemList As List(Of cItemData) = MyBase.CreateControlList()
        Call SetContextMenu(DB_TBL_NAME, itemList, "")
        mData = New cデータ_サービス計画_サービス利用申込み(itemList, DB_TBL_NAME)
    End Sub

    Public Overrides ReadOnly Property PropData As cデータ_基本
        Get
            Return mData
        End Get
    End Property
    ''' <summary>
    ''' All five copy buttons go to one handler, which branches on the button's Name. A renamed
    ''' button therefore falls to Case Else and copies only 申込日.
    ''' </summary>
    Public Overrides Sub AddHandler_Sub()
        MyBase.AddHandler_Sub()
        AddHandler クライアントForm.btn本人.Click, AddressOf クライアントForm_現在情報複写Click
        AddHandler クライアントForm.btn連絡先1.Click, AddressOf クライアントForm_現在情報複写Click
        AddHandler クライアントForm.btn主治医.Click, AddressOf クライアントForm_現在情報複写Click
        AddHandler クライアントForm.btn緊急連絡先1.Click, AddressOf クライアントForm_現在情報複写Click
        AddHandler クライアントForm.btn緊急連絡先2.Click, AddressOf クライアントForm_現在情報複写Click

    End Sub

    ''' <summary>
    ''' The base fills the combo first, and a combo with no Tag keeps those items. A Tag containing
    ''' 介護区分 gets the fixed care-level list, and any of the six 希望曜日 tags gets the weekdays. Both
    ''' tests run, so a Tag matching both ends with the weekday list, because the second block
    ''' clears the first.
    ''' </summary>
    Public Overrides Sub bcInitCombo(combo As System.Windows.Forms.ComboBox)
        MyBase.bcInitCombo(combo)
        If combo Is Nothing OrElse combo.Tag Is Nothing Then Exit Sub
        Dim strTag As String = CStr(combo.Tag)
        Dim strName As String = combo.Name
        Dim listStr() As String = Nothing
        Dim item As String
        Dim listYoubi() As String = New String() {"月曜日", "火曜日", "水曜日", "木曜日", "金曜日", "土曜日", "日曜日"}
        With combo
            ' InStr returns a 1-based position, or 0 when the text is absent, so > 0 means the
            ' keyword appears anywhere in the Tag.
            If InStr(strTag, "介護区分") > 0 Then
                .Items.Clear()
                ' The blank first entry lets the field be left unselected.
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
            If InStr(strTag, "種類12_第１希望曜日") > 0 Or
                InStr(strTag, "種類12_第２希望曜日") > 0 Or
                InStr(strTag, "種類12_第３希望曜日") > 0 Or
                InStr(strTag, "種類13_14_16_第１希望曜日") > 0 Or
                InStr(strTag, "種類13_14_16_第２希望曜日") > 0 Or
                InStr(strTag, "種類13_14_16_第３希望曜日") > 0 Then
                .Items.Clear()
                .Items.Add(New cComboData("", ""))
                For Each item In listYoubi
                    .Items.Add(New cComboData(item, item))
                Next
            End If
        End With
    End Sub

    Protected Overrides Sub Create印刷処理クラスインスタンス()
        ' Hands the form, the selected user key, the current record and its 登録seq番号 to the print
        ' class.
        m印刷処理クラス = New c印刷_サービス計画_サービス利用申込み(クライアントForm, Selected利用者Key, mData, mData.登録seq番号)
    End Sub

    Protected Overrides ReadOnly Property 印刷処理クラス As I印刷_計画書系_基本
        Get
            Return m印刷処理クラス
        End Get
    End Property

    ''' <summary>
    ''' Intentionally empty, so nothing extra happens when the print dialog loads.
    ''' </summary>
    Protected Overrides Sub 印刷処理クラス_ダイアログLoad(sender As Object, e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Disabling panelメイン also disables every service-specific group box inside it in one step.
    ''' </summary>
    Public Overrides Sub InvokeEnabledControls(ByRef itemList As List(Of cItemData), isEnabled As Boolean)

        MyBase.InvokeEnabledControls(itemList, isEnabled)
        With クライアントForm
            .btn印刷.Enabled = isEnabled
            .panelメイン.Enabled = isEnabled
        End With
    End Sub

    ''' <summary>
    ''' This is the same reset that 表示Tab決定 starts with: every control in panelメイン is hidden, the
    ''' height goes back to 485 and scrolling is turned off. Only the two always-present boxes are
    ''' shown again.
    ''' </summary>
    Public Overrides Function InvokeClearData() As Boolean

        Dim result As Boolean
        result = MyBase.InvokeClearData()
        With クライアントForm
            Dim ctl As Control

            For Each ctl In .panelメイン.Controls
                ctl.Visible = False
            Next
            .panelメイン.Height = 485
            .Panelスクロール.AutoScroll = False
            .gb事業者.Visible = True
            .gbお客様情報.Visible = True
        End With
        ' IsUpdate is set to False only after the base clear has run.
        IsUpdate = False
        Return result
    End Function

    ''' <summary>
    ''' リスト作成のときのSQLのWhere文を作成
    ''' </summary>
    Public Overrides Sub InvokeMakeList(Optional findStr As String = "", Optional key1 As String = "", Optional key2 As String = "", Optional key3 As String = "", Optional key4 As String = "", Optional orderStr As String = "")
        ' Filters on FK_利用者 with single quotes doubled, so a key ab'c becomes 'ab''c' in the SQL.
        ' Rows sort by 登録seq番号 descending so the newest application comes first.
        mViewList = cデータ_基本.MakeList(Of cデータ_サービス計画_サービス利用申込み)(DB_TBL_NAME _
                                    , String.Format("[FK_利用者] = '{0}'", Replace(Selected利用者Key, "'", "''")) _
                                    , "[登録seq番号] desc", "")
        ' The base is called with empty arguments, so the parameters passed into this method have
        ' no effect.
        Call MyBase.InvokeMakeList("", "", "", "", "", "")
    End Sub

    Public Overrides Function InvokeMakeListData(d As cデータ_基本) As cComboData
        Dim data As cデータ_サービス計画_サービス利用申込み = d
        Dim sigyo As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(data.FK_サービス事業所番号)
        Dim サービス種類 As String = Left(data.サービス種類, 2)
        Dim 事業所名 As String
        '' 窓口名を取得する
        事業所名 = sigyo.GetKobetuMeisyo(CInt(サービス種類))

        '' 窓口名は、１２文字で表示する
        事業所名 = Left(事業所名, 12)

        Dim fmt As String = "{0}　{1}：{2}　{3}"

        ' The "0#" format pads single digits, so 登録seq番号 3 shows as "03" while 12 stays "12".
        Dim text111 As String = String.Format(fmt _
                                           , Format(data.登録seq番号, "0#") _
                                           , fc.s文字関係.To文字列_半角文字数桁固定(data.サービス種類, 18, True) _
                                           , fc.s文字関係.To文字列_半角文字数桁固定(事業所名, 24, True) _
                                           , fc.d日付関係.和暦YMD(data.作成年月日, False) _
                                           )
        Return New cComboData(text111, data.更新キー)
    End Function

    ''' <summary>
    ''' Only the date and service kind are used here. The provider combo must be rebuilt because its
    ''' choices depend on the new kind.
    ''' </summary>
    Public Overrides Sub Invoke新規作成時DataSet(NewDate As Date, NewK1Data As cデータ_計画書_計画書1, NewService As String, Newひな型 As cデータ_日常業務_日誌_基本)
        mData.作成年月日 = NewDate
        mData.サービス種類 = NewService
        Call Makeサービス事業所ComboList()
    End Sub

    ''' <summary>
    ''' データのロードを行います。
    ''' </summary>
    Public Overrides Sub InvokeLoadData(Optional findStr As String = "")
        ' The base load runs first so that mData.サービス種類 holds the loaded record before the
        ' provider list is built from it.
        MyBase.InvokeLoadData(findStr)
        Call Makeサービス事業所ComboList()
    End Sub

    ''' <summary>
    ''' Maps the two-digit kind to every code whose providers qualify. For example, 15 gives {15,
    ''' 65, 72, 74}, and an unlisted code such as 33 gives {33} only. CInt(Mid(...)) throws when the
    ''' first two characters are not digits.
    ''' </summary>
    Private Sub Makeサービス事業所ComboList()
        Dim srvcList() As Integer
        Dim srvc As Integer = CInt(Mid(mData.サービス種類, 1, 2))
        Select Case srvc
            Case 11 : srvcList = New Integer() {11, 61, 71}
            Case 12 : srvcList = New Integer() {12, 62}
            Case 13 : srvcList = New Integer() {13, 63}
            Case 14 : srvcList = New Integer() {14, 64}
            Case 15 : srvcList = New Integer() {15, 65, 72, 74}
            Case 16 : srvcList = New Integer() {16, 66}
            Case 17 : srvcList = New Integer() {17, 67}
            Case 21 : srvcList = New Integer() {21, 22, 23, 31, 34, 38, 39}
            Case Else
                srvcList = New Integer() {srvc}
        End Select
        With クライアントForm.cmbサービス事業所
            ' Clearing first keeps entries from a previous kind from piling up.
            .Items.Clear()
            '' En種別１～１９に該当する指定事業所一覧を作成する。

            Dim sigyo As cCashJigyosyo
            ' Skips cache entries that are Nothing or have an empty PK_サービス事業者 or 有効フラグ.
            For Each sigyo In mCashManager.mJigyosyoJoho_V2
                If sigyo Is Nothing Then Continue For
                If sigyo.PK_サービス事業者 = "" Then Continue For
                If sigyo.有効フラグ = "" Then Continue For

                Dim sr As Integer
                ' A provider can match several codes in srvcList, so the inner scan keeps it from
                ' being added twice.
                For Each sr In srvcList
                    If sigyo.TantoService(sr) = True Then
                        '' いままで登録していない事業所なら登録する
                        Dim flg As Boolean = True
                        Dim cc As cComboData
                        For Each cc In .Items
                            ' Duplicates are detected by display name, not key, so of two
                            ' providers sharing a 名称 only the first one met is listed.
                            If cc.表示テキスト情報(0).表示テキスト = sigyo.名称 Then
                                flg = False
                            End If
                        Next
                        If flg = True Then
                            .Items.Add(New cComboData(sigyo.名称, sigyo.PK_サービス事業者))
                        End If
                    End If
                Next
            Next
        End With
    End Sub


    ''' <summary>
    ''' The base fills the controls first, and the layout is then arranged around the loaded サービス種類.
    ''' </summary>
    Public Overrides Sub InvokeData2Screen()
        MyBase.InvokeData2Screen()
        '' 表示するTabを決定
        Call 表示Tab決定()
    End Sub


    ''' <summary>
    ''' Passes this table's seq, count and date column names to 利用者個人_計画書作成日_update before the base
    ''' refresh runs.
    ''' </summary>
    Public Overrides Sub 利用者リスト更新()
        利用者個人_計画書作成日_update(DB_TBL_NAME _
                                        , "登録seq番号" _
                                        , "利用申し込み_回数" _
                                        , "作成年月日" _
                                        , "利用申し込み_最新作成日" _
                                        , False, "", Nothing)
        MyBase.利用者リスト更新()
    End Sub

    ''' <summary>
    ''' 新規作成時の処理
    ''' </summary>
    Public Overrides Sub 新規作成時の処理()
        クライアントForm_現在情報複写Click(クライアントForm.btn本人, Nothing)
    End Sub

    ''' <summary>
    ''' 新規作成のデータ複写を行った後の処理を実装します。
    ''' </summary>
    Public Overrides Sub 新規作成のデータ複写後の処理()
        ' Runs after the copy, so the copied record takes NewDate instead of keeping the source
        ' record's 作成年月日.
        mData.作成年月日 = NewDate
    End Sub

    ''' <summary>
    ''' Hides everything in panelメイン, greys all eight service labels, then highlights one label in
    ''' blue and positions its group boxes. The left column stacks under gb利用開始日 with 10-pixel gaps;
    ''' for example, Top 100 and Height 60 put the next box at 170. The right column sits 15 pixels
    ''' beside gbお客様情報.
    ''' </summary>
    Private Sub 表示Tab決定()
        Dim ctl As Control

        With クライアントForm
            For Each ctl In .panelメイン.Controls
                ctl.Visible = False
            Next
            .panelメイン.Height = 485
            .Panelスクロール.AutoScroll = False
            .gb事業者.Visible = True
            .gbお客様情報.Visible = True
            .lbl訪問介護.ForeColor = Color.Gray
            .lbl訪問入浴介護.ForeColor = Color.Gray
            .lbl訪問看護.ForeColor = Color.Gray
            .lbl訪問リハビリ.ForeColor = Color.Gray
            .lbl通所介護.ForeColor = Color.Gray
            .lbl通所リハビリ.ForeColor = Color.Gray
            .lbl福祉用具.ForeColor = Color.Gray
            .lbl短期入所.ForeColor = Color.Gray

            ' This matches the whole string, such as "11.訪問介護", while the provider combo uses only
            ' the first two characters. A kind whose code matches but whose text differs gets
            ' providers but no panels beyond the two base boxes.
            Select Case mData.サービス種類
                Case "11.訪問介護"
                    .lbl訪問介護.ForeColor = Color.Blue
                    .gb利用開始日.Visible = True
                    .gb訪問介護_希望回数.Left = .gb利用開始日.Left
                    .gb訪問介護_希望回数.Top = .gb利用開始日.Top + .gb利用開始日.Height + 10
                    .gb訪問介護_希望回数.Visible = True
                    .gb備考.Left = .gb訪問介護_希望回数.Left
                    .gb備考.Top = .gb訪問介護_希望回数.Top + .gb訪問介護_希望回数.Height + 10
                    .gb備考.Visible = True
                    .gb備考.Text = "備考"
                    .gb訪問介護_サービス内容.Visible = True
                    .gb訪問介護_サービス内容.Left = .gbお客様情報.Left + .gbお客様情報.Width + 15
                    .gb訪問介護_サービス内容.Top = .gbお客様情報.Top

                Case "12.訪問入浴介護"
                    .lbl訪問入浴介護.ForeColor = Color.Blue
                    .gb利用開始日.Visible = True
                    .gb訪問入浴_希望曜日時間.Left = .gb利用開始日.Left
                    .gb訪問入浴_希望曜日時間.Top = .gb利用開始日.Top + .gb利用開始日.Height + 10
                    .gb訪問入浴_希望曜日時間.Visible = True
                    .gb備考.Left = .gb訪問入浴_希望曜日時間.Left
                    .gb備考.Top = .gb訪問入浴_希望曜日時間.Top + .gb訪問入浴_希望曜日時間.Height + 10
                    .gb備考.Visible = True
                    .gb備考.Text = "連絡事項"

                Case "13.訪問看護"
                    .lbl訪問看護.ForeColor = Color.Blue
                    .gb利用開始日.Visible = True
                    .gb希望曜日時間13_14_16.Left = .gb利用開始日.Left
                    .gb希望曜日時間13_14_16.Top = .gb利用開始日.Top + .gb利用開始日.Height + 10
                    .gb希望曜日時間13_14_16.Visible = True
                    .gb備考.Left = .gb希望曜日時間13_14_16.Left
                    .gb備考.Top = .gb希望曜日時間13_14_16.Top + .gb希望曜日時間13_14_16.Height + 10
                    .gb備考.Visible = True
                    .gb備考.Text = "依頼内容"
                    .gb主治医.Visible = True
                    .gb主治医.Left = .gbお客様情報.Left + .gbお客様情報.Width + 15
                    .gb主治医.Top = .gbお客様情報.Top

                Case "14.訪問リハビリ"
                    .lbl訪問リハビリ.ForeColor = Color.Blue
                    .gb利用開始日.Visible = True
                    .gb希望曜日時間13_14_16.Left = .gb利用開始日.Left
                    .gb希望曜日時間13_14_16.Top = .gb利用開始日.Top + .gb利用開始日.Height + 10
                    .gb希望曜日時間13_14_16.Visible = True
                    .gb備考.Left = .gb希望曜日時間13_14_16.Left
                    .gb備考.Top = .gb希望曜日時間13_14_16.Top + .gb希望曜日時間13_14_16.Height + 10
                    .gb備考.Visible = True
                    .gb備考.Text = "依頼内容"
                    .gb主治医.Visible = True
                    .gb主治医.Left = .gbお客様情報.Left + .gbお客様情報.Width + 15
                    .gb主治医.Top = .gbお客様情報.Top

                ' 通所介護 uses tighter spacing than the others: gaps of 2 and 5, and an offset of 5
                ' beside gbお客様情報.
                Case "15.通所介護"
                    .lbl通所介護.ForeColor = Color.Blue
                    .gb利用開始日.Visible = True
                    .gb通所介護_希望曜日時間.Left = .gb利用開始日.Left
                    .gb通所介護_希望曜日時間.Top = .gb利用開始日.Top + .gb利用開始日.Height + 2
                    .gb通所介護_希望曜日時間.Visible = True
                    .gb備考.Left = .gb通所介護_希望曜日時間.Left
                    .gb備考.Top = .gb通所介護_希望曜日時間.Top + .gb通所介護_希望曜日時間.Height + 5
                    .gb備考.Visible = True
                    .gb備考.Text = "備考"
                    .gb通所介護_状況.Visible = True
                    .gb通所介護_状況.Left = .gbお客様情報.Left + .gbお客様情報.Width + 5
                    .gb通所介護_状況.Top = .gbお客様情報.Top

                Case "16.通所リハビリ"
                    .lbl通所リハビリ.ForeColor = Color.Blue
                    .gb利用開始日.Visible = True
                    .gb希望曜日時間13_14_16.Left = .gb利用開始日.Left
                    .gb希望曜日時間13_14_16.Top = .gb利用開始日.Top + .gb利用開始日.Height + 10
                    .gb希望曜日時間13_14_16.Visible = True
                    .gb備考.Left = .gb希望曜日時間13_14_16.Left
                    .gb備考.Top = .gb希望曜日時間13_14_16.Top + .gb希望曜日時間13_14_16.Height + 10
                    .gb備考.Visible = True
                    .gb備考.Text = "依頼内容"
                    .gb主治医.Visible = True
                    .gb主治医.Left = .gbお客様情報.Left + .gbお客様情報.Width + 15
                    .gb主治医.Top = .gbお客様情報.Top

                ' 福祉用具貸与 and 短期入所 do not show gb利用開始日. Their boxes stack directly below gbお客様情報.
                Case "17.福祉用具貸与"
                    .lbl福祉用具.ForeColor = Color.Blue
                    .gb福祉用具_希望.Left = .gbお客様情報.Left
                    .gb福祉用具_希望.Top = .gbお客様情報.Top + .gbお客様情報.Height + 5
                    .gb福祉用具_希望.Visible = True
                    .gb福祉用具貸与_状況.Visible = True
                    .gb福祉用具貸与_状況.Left = .gbお客様情報.Left + .gbお客様情報.Width + 10
                    .gb福祉用具貸与_状況.Top = .gbお客様情報.Top
                    .gb備考.Top = .gb福祉用具_希望.Top + .gb福祉用具_希望.Height + 5
                    .gb備考.Left = .gb福祉用具_希望.Left
                    .gb備考.Visible = True
                    .gb備考.Text = "備考"

                Case "21.短期入所・療養"
                    .lbl短期入所.ForeColor = Color.Blue
                    .gb短期入所_希望.Left = .gbお客様情報.Left
                    .gb短期入所_希望.Top = .gbお客様情報.Top + .gbお客様情報.Height + 10
                    .gb短期入所_希望.Visible = True
                    .gb備考.Left = .gb短期入所_希望.Left
                    .gb備考.Top = .gb短期入所_希望.Top + .gb短期入所_希望.Height + 10
                    .gb備考.Visible = True
                    .gb備考.Text = "依頼内容"
                    .gb短期入所_状況.Visible = True
                    .gb短期入所_状況.Left = .gbお客様情報.Left + .gbお客様情報.Width + 10
                    .gb短期入所_状況.Top = .gbお客様情報.Top
                    ' Only 短期入所 places gb主治医 under its status box rather than beside gbお客様情報.
                    .gb主治医.Visible = True
                    .gb主治医.Left = .gb短期入所_状況.Left
                    .gb主治医.Top = .gb短期入所_状況.Top + .gb短期入所_状況.Height + 5
            End Select

        End With

    End Sub

    ''' <summary>
    ''' The user and insurance data are loaded before the button name is checked, so this lookup
    ''' happens for any sender.
    ''' </summary>
    Private Sub クライアントForm_現在情報複写Click(sender As Object, e As System.EventArgs)
        '' 選択されたコントロールを調べる。
        Dim btn As Button = TryCast(sender, Button)
#Region "変数宣言"
        Dim 事業所 As New cCashJigyosyo
        Dim 利用者 As cCashRiyosya
        Dim 保険証 As cCashHokensyo
#End Region

#Region "エンティティーの生成＆データLoad"
        利用者 = mCashManager.Get利用者情報(Selected利用者Key)
        保険証 = 利用者.GetHokensyoInf(Date.MinValue, False, "")

        ' The provider key is the insurance's JigyosyoNo43_Jno_1 with "_0" appended, and the
        ' result is written into 事業所.
        mCashManager.Get_サービス事業所情報_PK_Key(保険証.JigyosyoNo43_Jno_1 & "_0", 事業所)
#End Region

#Region "画面へ複写"
        With クライアントForm
            ' Every button first sets 申込日 from the record's 作成年月日, including names that later hit
            ' Case Else.
            .Date申込日._My日付 = mData.作成年月日

            Select Case btn.Name
                Case "btn本人"
                    .cmb申込者_氏名.ComboBox1.Text = 利用者.simei
                    .cmb申込者_続柄.ComboBox1.Text = "本人"
                    .zip本人._My郵便番号 = 利用者.yubinNo
                    .hist都道府県_申込者._Myデータ取得または設定 = 利用者.JusyoKen
                    .hist市区町村_申込者._Myデータ取得または設定 = 利用者.JusyoSiku
                    ' The two address parts are joined and then cut to the textbox MaxLength, so
                    ' the assigned text never exceeds the box limit.
                    .txt住所_申込者.Text = Left((利用者.JusyoSonota1 & 利用者.JusyoSonota2), .txt住所_申込者.MaxLength)
                    .tel申込者.Text = 利用者.TEL
                    .fax申込者.Text = 利用者.FAX
                Case "btn連絡先1"
                    .cmb申込者_氏名.ComboBox1.Text = 利用者.Renraku1_Simei
                    .cmb申込者_続柄.ComboBox1.Text = 利用者.Renraku1_Kankei
                    .zip本人._My郵便番号 = 利用者.Renraku1_YubinNo
                    .hist都道府県_申込者._Myデータ取得または設定 = 利用者.Renraku1_JusyoKen
                    .hist市区町村_申込者._Myデータ取得または設定 = 利用者.Renraku1_JusyoSiku
                    .txt住所_申込者.Text = Left((利用者.Renraku1_JusyoSonota1 & 利用者.Renraku1_JusyoSonota2), .txt住所_申込者.MaxLength)
                    .tel申込者.Text = 利用者.Renraku1_TEL
                    .fax申込者.Text = 利用者.Renraku1_FAX
                Case "btn主治医"
                    ' The hospital and department names are joined with a space and then cut to
                    ' the control's _MyMax漢字文字数.
                    .hist主治医施設.ComboBox1.Text = Left((利用者.Syujii_ByoinMei & " " & 利用者.Syujii_ByoinKaMei), .hist主治医施設._MyMax漢字文字数)
                    .hist主治医師名.ComboBox1.Text = Left(利用者.Syujii_Simei, .hist主治医師名._MyMax漢字文字数)
                    .zip主治医._My郵便番号 = 利用者.Syujii_YubinNo
                    .hist都道府県_主治医._Myデータ取得または設定 = 利用者.Syujii_JusyoKen
                    .hist市区町村_主治医._Myデータ取得または設定 = 利用者.Syujii_JusyoSiku
                    .txt主治医住所.Text = Left((利用者.Syujii_JusyoSonota1 & 利用者.Syujii_JusyoSonota2), .txt主治医住所.MaxLength)
                    .tel主治医.Text = 利用者.Syujii_TEL
                ' Reads the same Renraku1 fields as btn連絡先1 but writes them into the
                ' emergency-contact controls instead of the applicant ones.
                Case "btn緊急連絡先1"
                    .cmb緊急_氏名.ComboBox1.Text = 利用者.Renraku1_Simei
                    .cmb緊急_続柄.ComboBox1.Text = 利用者.Renraku1_Kankei
                    .zip緊急._My郵便番号 = 利用者.Renraku1_YubinNo
                    .hist都道府県_緊急._Myデータ取得または設定 = 利用者.Renraku1_JusyoKen
                    .hist市区町村_緊急._Myデータ取得または設定 = 利用者.Renraku1_JusyoSiku
                    .txt緊急住所.Text = Left((利用者.Renraku1_JusyoSonota1 & 利用者.Renraku1_JusyoSonota2), .txt緊急住所.MaxLength)
                    .tel緊急.Text = 利用者.Renraku1_TEL
                Case "btn緊急連絡先2"
                    .cmb緊急_氏名.ComboBox1.Text = 利用者.Renraku2_Simei
                    .cmb緊急_続柄.ComboBox1.Text = 利用者.Renraku2_Kankei
                    .zip緊急._My郵便番号 = 利用者.Renraku2_YubinNo
                    .hist都道府県_緊急._Myデータ取得または設定 = 利用者.Renraku2_JusyoKen
                    .hist市区町村_緊急._Myデータ取得または設定 = 利用者.Renraku2_JusyoSiku
                    .txt緊急住所.Text = Left((利用者.Renraku2_JusyoSonota1 & 利用者.Renraku2_JusyoSonota2), .txt緊急住所.MaxLength)
                    .tel緊急.Text = 利用者.Renraku2_TEL
                Case Else
                    Exit Sub
            End Select
        End With

#End Region

    End Sub

    ''' <summary>
    ''' The only rule checked is that 申込日 holds a date. Otherwise message 6201 names the field,
    ''' focus moves to it and saving is refused; isNew is not consulted.
    ''' </summary>
    Public Overrides Function IsDataOK(isNew As Boolean) As Boolean
        With mData
            If mAdo.isNullDate(.申込日) Then
                PropMsg.Show("6201", MsgBoxStyle.OkOnly, "申込日")
                クライアントForm.Date申込日.Focus()
                Return False
            End If
        End With
        Return True
    End Function

    ''' <summary>
    ''' Returns 利用者情報リスト regardless of tab or category.
    ''' </summary>
    Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
        Return en.XXリスト表示.利用者情報リスト
    End Function

#End Region

End Class
