' Shows the sending history of FAX jobs from the FAX provider in a grid, filtered by FAX kind,
' send month and destination office, with download and resend actions for each row. The nested
' FAX種別 classes each map a one-letter kind code to a title, an image rotation and the metadata
' keys that the kind's items carry. FAX種別全 keeps the list of concrete kinds and resolves a kind
' from its letter. On load, on a kind change, on refresh or after a resend, a BackgroundWorker
' fetches the items and builds a sorted DataView. The completion handler binds that view, rebuilds
' both filter combos and re-enables the controls. The filters then act on that view through
' ApplyFilter.
Imports FcFaxProvider

Public Class dlgFAX送信履歴

#Region "FAX種別定義"

    ''' <summary>
    ''' Base for the kinds. A subclass passes its letter, title and metadata key list to the
    ''' constructor and may override the rotation used when a sent image is downloaded. The
    ''' protected shared accessors let FAX種別全 read these values from other kind instances.
    ''' </summary>
    Public MustInherit Class FAX種別

        ''' <summary>
        ''' 子クラスが定義するサービス情報の識別文字
        ''' </summary>
        Private ReadOnly _識別文字 As String


        ''' <summary>
        ''' 子クラスが定義するサービス情報のタイトル
        ''' </summary>
        Private ReadOnly _タイトル As String

        ''' <summary>
        ''' metaInfoに格納されているキー一覧
        ''' </summary>
        Private ReadOnly _metaInfoKeys As String()

        ''' <summary>
        ''' サービス情報ファクトリ
        ''' </summary>
        Protected Sub New(ByVal 識別文字 As String, タイトル As String, metaInfoKeys As String())
            Me._識別文字 = 識別文字
            Me._タイトル = タイトル
            Me._metaInfoKeys = metaInfoKeys
        End Sub


        Public ReadOnly Property 識別文字() As String
            Get
                Return Me._識別文字
            End Get
        End Property

        Public ReadOnly Property タイトル() As String
            Get
                Return Me._タイトル
            End Get
        End Property

        ''' <summary>
        ''' デフォルトは0度回転なし
        ''' </summary>
        Protected Overridable ReadOnly Property RotateFlipType() As System.Drawing.RotateFlipType
            Get
                Return System.Drawing.RotateFlipType.RotateNoneFlipNone
            End Get
        End Property

        ''' <summary>
        ''' サービス種類インスタンスを生成する
        ''' </summary>
        ''' <param name="FAX種別Type">サービス種類を表すTypeオブジェクト</param>
        ''' <returns>サービス種類インスタンス</returns>
        Public Shared Function Create(ByVal FAX種別Type As Type) As FAX種別

            ' The type must derive from FAX種別 and have a public parameterless constructor, or the
            ' cast or the activation throws.
            Return DirectCast(Activator.CreateInstance(FAX種別Type), FAX種別)

        End Function

        ''' <summary>
        ''' この種別における送信先事業所の事業所名と名前を返す
        ''' </summary>
        Public Overridable Function Get送信先事業所名(ByVal 事業所PK_Key As String) As String()

            ' Binds to the protected two-argument overload, so a kind that does not override this
            ' uses the plain office name with no preferred service types.
            Return Me.Get送信先事業所名(事業所PK_Key, Nothing)

        End Function

        Protected Shared Function GetRotateFlipType(ByVal FAX種別 As FAX種別) As System.Drawing.RotateFlipType
            Return FAX種別.RotateFlipType
        End Function

        Protected Shared Function GetMetaInfoKeys(ByVal FAX種別 As FAX種別) As String()
            Return FAX種別._metaInfoKeys
        End Function


        ''' <summary>
        ''' Returns a two-element array of display name and kana sort key. When the office is not
        ''' found, is the empty cache entry or has no name, the key itself comes back as the name
        ''' and the kana is Nothing, so callers must handle a Nothing second element.
        ''' </summary>
        Protected Function Get送信先事業所名(ByVal 事業所PK_Key As String, ByVal 優先サービス種類Arr As Integer()) As String()

            Dim 事業所情報 As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(事業所PK_Key)
            If 事業所情報 Is Nothing OrElse 事業所情報 Is mCashManager.EmptyCashJigyosyo OrElse String.IsNullOrEmpty(事業所情報.名称) Then
                Return New String() {事業所PK_Key, Nothing}
            End If


            Dim 事業所名 As String = 事業所情報.名称
            ' Preferred service types are tried in array order, and the first one with a non-empty
            ' individual name replaces the office name. If none has one, the base name is kept.
            If 優先サービス種類Arr IsNot Nothing Then

                For Each 優先サービス種類 As Integer In 優先サービス種類Arr

                    Dim 個別名称 As String = 事業所情報.GetKobetuMeisyo(優先サービス種類)
                    If Not String.IsNullOrEmpty(個別名称) Then
                        事業所名 = 個別名称
                        Exit For
                    End If

                Next

            End If

            ' The kana always comes from the office's base reading, even when an individual name
            ' was chosen above, and is passed through the shared sort-key adjustment helper.
            Dim 事業所名カナ As String = cCashComparer(Of cCashRiyosya).f_Adjustソート用_姓名(事業所情報.名称_フリガナ)

            Return New String() {事業所名, 事業所名カナ}

        End Function

    End Class

    ''' <summary>
    ''' 種別共通のFAX種別クラス
    ''' </summary>
    Public Class FAX種別全
        Inherits FAX種別

        ''' <summary>
        ''' Registers the concrete kinds. CreateFAX種別From識別文字 and the kind combo both enumerate this
        ''' array in this order, so a new kind must be added here to be recognised or listed.
        ''' </summary>
        Shared Sub New()

            Dim typeList As New List(Of Type)
            typeList.Add(GetType(FAX種別提供票別表))
            typeList.Add(GetType(FAX種別実績報告))
            typeList.Add(GetType(FAX種別同報))
            FAX種別Types = typeList.ToArray() 'ListOf(Type).ToArrayで定義して外に出すとうまくいかない
        End Sub

        Private Shared ReadOnly FAX種別Types As Type()
        Public Shared ReadOnly Property GetFAX種別Types() As Type()
            Get
                Return FAX種別Types
            End Get
        End Property

        ''' <summary>
        ''' The letter is Nothing, which GetSendItems treats as no kind filter. The title only shows
        ''' in the window caption, because the combo lists this entry with an empty display text.
        ''' </summary>
        Public Sub New()
            MyBase.New(Nothing, "全種別", Nothing)
        End Sub

        Public Overloads Shared Function GetRotateFlipType(ByVal 識別文字 As String) As System.Drawing.RotateFlipType

            Return FAX種別.GetRotateFlipType(CreateFAX種別From識別文字(識別文字))

        End Function

        ''' <summary>
        ''' Two-step metadata read: first only the FAX種別 key is fetched to learn the kind letter,
        ''' then that kind's full key list is returned, so the caller can read every key the kind
        ''' defines.
        ''' </summary>
        Public Overloads Shared Function GetMetaInfoKeys(sendItem As FcFaxProvider.FaxSendItem) As String()

            Dim 識別文字 As String = sendItem.GetMetaInfo(Nothing, "FAX種別")("FAX種別")

            Return FAX種別.GetMetaInfoKeys(CreateFAX種別From識別文字(識別文字))

        End Function

        ''' <summary>
        ''' Builds a new instance of each registered kind and returns the first whose letter
        ''' matches. Returns Nothing for an unknown letter, and the callers in this form dereference
        ''' the result, so every item that reaches them must carry a registered letter.
        ''' </summary>
        Public Shared Function CreateFAX種別From識別文字(ByVal 識別文字 As String) As FAX種別

            For Each FAX種別Type As Type In FAX種別Types

                Dim FAX種別 As FAX種別 = FAX種別.Create(FAX種別Type)

                If FAX種別.識別文字 = 識別文字 Then
                    Return FAX種別
                End If

            Next

            Return Nothing

        End Function

        Protected Overrides ReadOnly Property RotateFlipType() As System.Drawing.RotateFlipType
            Get
                Return System.Drawing.RotateFlipType.RotateNoneFlipNone
            End Get
        End Property
    End Class

    ''' <summary>
    ''' FAX種別提供票別表（サービス情報）
    ''' </summary>
    Public Class FAX種別提供票別表
        Inherits FAX種別


        Public Sub New()
            ' Key list used by GetMetaInfoKeys. Compared with the broadcast kind it adds 対象年月 and
            ' 利用者数, which CreateDataSource reads only when present.
            MyBase.New("提", "提供票別表", New String() {"クラウドコード", "FAX種別", "対象年月", "送信先事業所PK_Key", "利用者数"})
        End Sub

        Protected Overrides ReadOnly Property RotateFlipType() As System.Drawing.RotateFlipType
            Get
                ' Downloaded images of this kind are rotated 270 degrees before they are saved.
                Return System.Drawing.RotateFlipType.Rotate270FlipNone
            End Get
        End Property

        Public Overrides Function Get送信先事業所名(ByVal 事業所PK_Key As String) As String()
            Return MyBase.Get送信先事業所名(事業所PK_Key)
        End Function

    End Class

    ''' <summary>
    ''' FAX種別実績報告（サービス情報）
    ''' </summary>
    Public Class FAX種別実績報告
        Inherits FAX種別


        Public Sub New()
            MyBase.New("実", "実績報告", New String() {"クラウドコード", "FAX種別", "対象年月", "送信先事業所PK_Key", "利用者数"})
        End Sub

        Protected Overrides ReadOnly Property RotateFlipType() As System.Drawing.RotateFlipType
            Get
                Return System.Drawing.RotateFlipType.Rotate270FlipNone
            End Get
        End Property


        Public Overrides Function Get送信先事業所名(ByVal 事業所PK_Key As String) As String()

            ' Passes two preferred service-type codes, so a matching individual name takes the
            ' place of the office name in the grid and in the office filter.
            Return Me.Get送信先事業所名(事業所PK_Key, New Integer() {43, 46})

        End Function

    End Class

    ''' <summary>
    ''' FAX種別同報（請求ではない）
    ''' </summary>
    Public Class FAX種別同報
        Inherits FAX種別

        Public Sub New()
            ' This kind has no target month or user count in its metadata, so those grid cells
            ' stay empty for its rows.
            MyBase.New("同", "同報FAX", New String() {"クラウドコード", "FAX種別", "送信先事業所PK_Key"})
        End Sub

        Protected Overrides ReadOnly Property RotateFlipType() As System.Drawing.RotateFlipType
            Get
                Return System.Drawing.RotateFlipType.RotateNoneFlipNone
            End Get
        End Property


    End Class


#End Region

    ''' <summary>
    ''' The given kind becomes the initial combo selection and the window caption, and it is the
    ''' filter used by the first load.
    ''' </summary>
    Public Sub New(ByVal defaultFAX種別 As FAX種別)

        ' この呼び出しはデザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        InitializeForm(defaultFAX種別)
    End Sub

    Public Shared Function Create(Of T As {New, FAX種別})() As dlgFAX送信履歴

        ' Generic shortcut that opens the dialog preset to kind T, which the New constraint lets
        ' the code create.
        Return New dlgFAX送信履歴(Activator.CreateInstance(Of T)())

    End Function

    ''' <summary>
    ''' Columns are bound only through their DataPropertyName, so AutoGenerateColumns is off to keep
    ''' the DataTable's extra helper columns hidden.
    ''' </summary>
    Private Sub InitializeForm(ByVal defaultFAX種別 As FAX種別)
        Me.dgvHistory.AutoGenerateColumns = False
        AddHandler Me.bgWorker.DoWork, AddressOf Me.UpdateList
        AddHandler Me.bgWorker.RunWorkerCompleted, AddressOf Me.UpdatedList_Completed


        ' The combo is bound to pairs of kind Type and title. The all-kinds entry comes first with
        ' an empty title, so selecting it shows a blank item.
        Dim FAX種別一覧 As New List(Of KeyValuePair(Of Type, String))
        FAX種別一覧.Add(New KeyValuePair(Of Type, String)(GetType(FAX種別全), ""))
        For Each FAX種別Type As Type In FAX種別全.GetFAX種別Types
            FAX種別一覧.Add(New KeyValuePair(Of Type, String)(FAX種別Type, FAX種別.Create(FAX種別Type).タイトル))
        Next
        Me.cboFAX種別.DataSource = FAX種別一覧
        Me.cboFAX種別.ValueMember = "Key"
        Me.cboFAX種別.DisplayMember = "Value"

        ' Selection is matched by Type, so the default kind must be FAX種別全 or one of the
        ' registered types, or nothing will be selected.
        Me.cboFAX種別.SelectedValue = defaultFAX種別.GetType()


        Me.SetFAX種別(defaultFAX種別)

    End Sub

    ''' <summary>
    ''' The current kind. It is written on the UI thread and read by GetSendItems on the worker
    ''' thread, so it must be set before RunWorkerAsync is called.
    ''' </summary>
    Private _FAX種別 As FAX種別
    Private Sub SetFAX種別(ByVal FAX種別 As FAX種別)

        Me._FAX種別 = FAX種別

        Me.Text = String.Format("FAX送信履歴（{0}）", _FAX種別.タイトル)

    End Sub
    Private Sub dlgFAX送信履歴_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' The first fetch starts only after the form is loaded, so the controls it touches through
        ' Invoke already have handles.
        Me.bgWorker.RunWorkerAsync()

    End Sub

    Private Sub dlgFAX送信履歴_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        ' This only requests cancellation. GetSendItems checks for it once the provider call
        ' returns, so the request itself still finishes.
        If Me.bgWorker.IsBusy Then
            'キャンセル
            Me.bgWorker.CancelAsync()
        End If

    End Sub

    ''' <summary>
    ''' Runs on the worker thread. UI changes are marshalled through Invoke, while the fetch and the
    ''' table build run here. When the fetch gives Nothing (missing settings, error or cancel),
    ''' e.Result stays Nothing.
    ''' </summary>
    Private Sub UpdateList(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs)
        Me.Invoke(New MethodInvoker(Sub()

                                        Me.Cursor = Cursors.WaitCursor
                                        Me.cboFAX種別.Enabled = False
                                        Me.dgvHistory.Enabled = False
                                        Me.lblProcessing.Visible = True

                                    End Sub))




        Dim items As FaxSendItem() = GetSendItems(e, False)
        If items Is Nothing Then
            Return
        End If

        'データソース作る
        Dim dataView As DataView = CreateDataSource(items)

        'Doworkの結果をセットして戻す
        e.Result = dataView

    End Sub


    ''' <summary>
    ''' Raised back on the UI thread. Each branch then falls through to the common restore block,
    ''' except a cancellation that arrives after the form is disposed.
    ''' </summary>
    Private Sub UpdatedList_Completed(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs)

        If e.Error IsNot Nothing Then

            PropLog.ErrCatchMsg = e.Error.ToString()
            PropLog.ExceptionLog("FAX送信依頼エラー：" & System.Reflection.MethodBase.GetCurrentMethod().Name)

        ElseIf e.Cancelled Then

            If Me.IsDisposed Then
                Exit Sub
            End If

        Else
            '画面に反映
            Me.dgvHistory.DataSource = e.Result

            If e.Result IsNot Nothing Then

                Dim dataTable As DataTable = DirectCast(e.Result, DataView).Table

                Me.Initialize送信年月Combo(dataTable)
                Me.Initialize送信先事業所Combo(dataTable)

            End If


        End If


        ' Undoes the changes made by UpdateList whatever the outcome, so the kind combo and grid
        ' become usable again even after an error.
        Me.lblProcessing.Visible = False
        Me.dgvHistory.Enabled = True
        Me.dgvHistory.Focus()
        Me.cboFAX種別.Enabled = True
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Returns the filtered items, or Nothing after showing a message or after a cancellation. The
    ''' retry flag allows at most one recursive retry.
    ''' </summary>
    Private Function GetSendItems(e As System.ComponentModel.DoWorkEventArgs, ByVal retry As Boolean) As FaxSendItem()

        'クラウドコード
        Dim cloudCode As String
        If String.IsNullOrEmpty(PropDB.FC_クラウドコード1) AndAlso String.IsNullOrEmpty(PropDB.FC_クラウドコード2) Then
            MsgBox("クラウドコードが設定されていません。")
            Return Nothing
        End If
        ' Both parts are zero-padded to four digits and joined. For example 12 and 345 give
        ' 00120345.
        cloudCode = String.Format("{0}{1}", PropDB.FC_クラウドコード1.PadLeft(4, "0"c), PropDB.FC_クラウドコード2.PadLeft(4, "0"c))

        'アカウント
        If String.IsNullOrEmpty(My.MySettings.Default.FcFaxProvider_faximoAPIFS_UserId) Then
            MsgBox("FAX認証情報が設定されていません。")
            Return Nothing
        End If

        '期間指定でデータを取得
        Dim param As New FcFaxProvider.FaxGetSendListParameter
        param.SendDateTo = DateTime.Now
        ' Subject search pattern that uses % as a wildcard, e.g. %00120345|%. Matching is loose,
        ' so each returned item's cloud code is checked exactly again below.
        param.Subject = String.Format("%{0}|%", cloudCode)

        Dim provider As FaximoProvider = FaximoProvider.CreateWithEncryptedPassword(My.MySettings.Default.FcFaxProvider_faximoAPIFS_UserId, My.MySettings.Default.FcFaxProvider_faximoAPIFS_Password)

        Dim send As FaxGetSendListResult = provider.GetSendList(param)

        If bgWorker.CancellationPending Then
            e.Cancel = True
            Return Nothing
        ElseIf Not send.Success Then
            ' Only this one error code, and only on the first attempt, causes a wait of 2000 ms
            ' and a single retry. Any other failure, or a second failure, lists every error code
            ' and message in one box.
            If Not retry AndAlso send.Erros.ContainsKey("001100") Then
                '何らかの原因で左記エラーになることがあるため、１回リトライ
                System.Threading.Thread.Sleep(2000)
                Return GetSendItems(e, True)
            Else
                Dim sb As New System.Text.StringBuilder
                For Each item As KeyValuePair(Of String, String) In send.Erros
                    sb.AppendFormat("{0}：{1}", item.Key, item.Value)
                    sb.AppendLine()
                Next
                MsgBox(sb.ToString())
                Return Nothing

            End If
        End If

        Dim subjectProp As Reflection.PropertyInfo = GetType(FaxSendItem).GetProperty("Subject", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public)
        Dim items As New List(Of FaxSendItem)
        For Each item As FaxSendItem In send.Items

            '件名修正（送信時に「到」を使っていたものが「同」になっているので）
            subjectProp.SetValue(item, item.Subject.Replace("|到|", "|同|"), Nothing)

            'クラウドコード＆FAX種別
            Dim metaInfo As Dictionary(Of String, String) = item.GetMetaInfo("クラウドコード", "FAX種別")
            If metaInfo("クラウドコード") <> cloudCode Then
                Continue For
            End If
            ' An empty letter, as for the all-kinds entry, turns off the kind filter. Otherwise
            ' only items whose letter equals the current kind's are kept.
            If Not String.IsNullOrEmpty(_FAX種別.識別文字) AndAlso
                metaInfo("FAX種別") <> _FAX種別.識別文字 Then
                Continue For
            End If

            items.Add(item)

        Next

        Return items.ToArray

    End Function

    ''' <summary>
    ''' Builds one row per item, including hidden helper columns (kana sort key, send month text,
    ''' error flag, send keys, detail flag) that later code relies on for sorting, filtering,
    ''' painting and actions.
    ''' </summary>
    Private Function CreateDataSource(ByVal items As FaxSendItem()) As DataView

        Dim table As New DataTable()

        table.Columns.Add("FAX種別識別文字", GetType(String))

        table.Columns.Add("FAX種別タイトル", GetType(String))

        table.Columns.Add("対象年月", GetType(String))

        table.Columns.Add("送信先事業所名", GetType(String))

        table.Columns.Add("送信先事業所名カナ", GetType(String))

        table.Columns.Add("利用者数", GetType(Integer))

        table.Columns.Add("枚数", GetType(Integer))

        table.Columns.Add("再送信", GetType(String))

        table.Columns.Add("送信日時", GetType(DateTime))

        table.Columns.Add("送信年月", GetType(String))

        table.Columns.Add("送信先FAX番号", GetType(String))

        table.Columns.Add("結果", GetType(String))

        table.Columns.Add("結果エラー", GetType(Boolean))

        table.Columns.Add("送信キー", GetType(String))

        table.Columns.Add("送信サブキー", GetType(String))

        table.Columns.Add("送信エラーコード", GetType(String))

        table.Columns.Add("詳細あり", GetType(Boolean))

        For Each faxImage As FaxSendItem In items

            Dim metaInfo As Dictionary(Of String, String) = faxImage.GetMetaInfo(FAX種別全.GetMetaInfoKeys(faxImage))

            Dim row As DataRow = table.NewRow()

            Dim 識別文字 As String = metaInfo("FAX種別")
            Dim FAX種別 As FAX種別 = FAX種別全.CreateFAX種別From識別文字(識別文字)
            row("FAX種別識別文字") = 識別文字
            ' Only the first character of the title is shown, e.g. 提 for 提供票別表 and 同 for 同報FAX.
            row("FAX種別タイトル") = FAX種別.タイトル.Substring(0, 1)
            row("送信日時") = faxImage.SendDate
            ' Text form of the send month. The send-month combo lists these values and ApplyFilter
            ' compares against them, so the same format must be kept in all three places.
            row("送信年月") = faxImage.SendDate.ToString("yyyy年MM月")
            If metaInfo.ContainsKey("対象年月") Then
                Dim 対象年月 As String = metaInfo("対象年月")
                ' A four-character value that parses as yyMM is rewritten as a four-digit year and
                ' month. Any other value is stored unchanged, and a missing key leaves the cell
                ' DBNull.
                If 対象年月 IsNot Nothing AndAlso 対象年月.Length = 4 Then
                    Dim dt As DateTime
                    If DateTime.TryParseExact(対象年月, "yyMM", Nothing, Globalization.DateTimeStyles.None, dt) Then
                        対象年月 = dt.ToString("yyyy年MM月")
                    End If
                End If
                row("対象年月") = 対象年月
            End If

            Dim 事業所pk_Key As String = metaInfo("送信先事業所PK_Key")
            Dim 送信先事業所名 As String() = FAX種別.Get送信先事業所名(事業所pk_Key)
            row("送信先事業所名") = 送信先事業所名(0)
            ' When the office was not found, the kana is Nothing and the name, which is the raw
            ' key, is used for sorting instead.
            row("送信先事業所名カナ") = If(送信先事業所名(1) IsNot Nothing, 送信先事業所名(1), 送信先事業所名(0))

            If metaInfo.ContainsKey("利用者数") Then
                Dim 利用者数 As Integer
                ' A non-numeric user count leaves the cell DBNull rather than failing the whole
                ' load.
                If Integer.TryParse(metaInfo("利用者数"), 利用者数) Then
                    row("利用者数") = 利用者数
                End If

            End If
            row("再送信") = If(faxImage.IsReSend, "再", "")
            row("送信先FAX番号") = faxImage.FaxNumber
            Dim results As String = faxImage.StatusText
            If Not String.IsNullOrEmpty(faxImage.SendErrorText) Then
                results &= vbCrLf + faxImage.SendErrorText
            End If
            row("結果") = results
            row("結果エラー") = faxImage.StatusIsError
            row("枚数") = faxImage.PageCount
            row("送信キー") = faxImage.SendKey
            row("送信サブキー") = faxImage.SendSubKey
            row("送信エラーコード") = faxImage.SendErrorCode

            row("詳細あり") = faxImage.HasDetailData

            table.Rows.Add(row)

        Next

        ' Default order: newest send first, then newest target month, then office kana.
        Dim order As String = "送信日時 DESC, 対象年月 DESC, 送信先事業所名カナ"
        Return New DataView(table, Nothing, order, DataViewRowState.CurrentRows)


    End Function

    ''' <summary>
    ''' Rebuilds the distinct send months, newest first, after a leading blank item that means no
    ''' filter. The previous choice is kept by text when it is still present, and otherwise index 0
    ''' is selected.
    ''' </summary>
    Private Sub Initialize送信年月Combo(ByVal table As DataTable)

        Dim before As String = DirectCast(Me.cbo送信年月.SelectedItem, String)

        Me.cbo送信年月.Items.Clear()

        Call Me.cbo送信年月.Items.Add("")

        Dim selectedIndex As Integer = 0
        Dim values As DataView = New DataView(table, Nothing, "送信年月 DESC", DataViewRowState.CurrentRows)
        ' The distinct ToTable keeps the order of the sorted view, so the combo lists the months
        ' in descending order.
        For Each row As DataRow In values.ToTable(True, "送信年月").Rows
            Dim value As String = row("送信年月").ToString()
            Dim index As Integer = Me.cbo送信年月.Items.Add(value)
            If value = before Then selectedIndex = index
        Next

        Me.cbo送信年月.SelectedIndex = selectedIndex

    End Sub
    ''' <summary>
    ''' Same rebuild for offices, ordered by kana. Empty names are skipped so that they do not clash
    ''' with the leading blank item.
    ''' </summary>
    Private Sub Initialize送信先事業所Combo(ByVal table As DataTable)


        Dim before As String = DirectCast(Me.cbo送信先事業所.SelectedItem, String)

        Me.cbo送信先事業所.Items.Clear()


        Call Me.cbo送信先事業所.Items.Add("")

        Dim selectedIndex As Integer = 0
        Dim values As DataView = New DataView(table, Nothing, "送信先事業所名カナ", DataViewRowState.CurrentRows)
        For Each row As DataRow In values.ToTable(True, "送信先事業所名").Rows
            Dim value As String = row("送信先事業所名").ToString()
            If String.IsNullOrEmpty(value) Then
                Continue For
            End If
            Dim index As Integer = Me.cbo送信先事業所.Items.Add(value)
            If value = before Then selectedIndex = index
        Next

        Me.cbo送信先事業所.SelectedIndex = selectedIndex

    End Sub

    Private Sub cboFAX種別_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cboFAX種別.SelectionChangeCommitted
        Dim FAX種別 As FAX種別 = FAX種別.Create(DirectCast(Me.cboFAX種別.SelectedValue, Type))
        Me.SetFAX種別(FAX種別)
        ' There is no IsBusy check here, but the combo is disabled for the whole background run,
        ' so a second run cannot be started from it.
        Me.bgWorker.RunWorkerAsync()
    End Sub

    Private Sub cbo対象年月_SelectedIndexChanged(sender As Object, e As EventArgs)
        ApplyFilter()
    End Sub

    Private Sub cbo送信年月_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbo送信年月.SelectedIndexChanged
        ApplyFilter()
    End Sub

    Private Sub cbo送信先事業所_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbo送信先事業所.SelectedIndexChanged
        ApplyFilter()
    End Sub

    ''' <summary>
    ''' Index 0 in either combo is the blank item meaning no filter. The two conditions are joined
    ''' with AND on the grid's view.
    ''' </summary>
    Private Sub ApplyFilter()

        Dim sb_where As New System.Text.StringBuilder
        If Me.cbo送信年月.SelectedIndex > 0 Then
            sb_where.AppendFormat("(送信年月 = '{0}')", DirectCast(Me.cbo送信年月.SelectedItem, String))
        End If

        ' Captured before the office condition is appended, so the page total below reflects only
        ' the send-month filter.
        Dim Filter As String = sb_where.ToString()

        If Me.cbo送信先事業所.SelectedIndex > 0 Then
            If sb_where.Length > 0 Then sb_where.Append(" AND ")
            ' Single quotes are doubled for the DataView expression syntax. Month values come from
            ' the fixed date format and are inserted as they are.
            sb_where.AppendFormat("(送信先事業所名 = '{0}')", DirectCast(Me.cbo送信先事業所.SelectedItem, String).Replace("'", "''"))
        End If

        Dim table As DataView = DirectCast(Me.dgvHistory.DataSource, DataView)
        If table Is Nothing Then Return
        table.RowFilter = sb_where.ToString()

        '枚数を集計表示
        Dim view As New DataView(table.Table, Filter, Nothing, DataViewRowState.CurrentRows)
        ' Sums pages only over rows whose error flag is false. With no such rows the result is
        ' DBNull and the label shows 0.
        Dim sum As Object = view.ToTable().Compute("SUM(枚数)", "結果エラー = 0")
        Me.lbl正常枚数.Text = If(sum Is DBNull.Value, 0, CInt(sum)).ToString()
    End Sub

    Private Sub btnUpdate_Click(sender As Object, e As EventArgs) Handles btnUpdate.Click

        ' Holding Shift while clicking shows the send key column, and clicking without Shift hides
        ' it again. The column state changes even when a fetch is already running.
        Me.col送信キー.Visible = ((Control.ModifierKeys And Keys.Shift) = Keys.Shift)

        If Me.bgWorker.IsBusy Then Return

        Me.bgWorker.RunWorkerAsync()

    End Sub

    Private Sub dgvHistory_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvHistory.CellContentClick
        If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Return

        Dim row As DataRowView = DirectCast(Me.dgvHistory.Rows(e.RowIndex).DataBoundItem, DataRowView)
        ' Rows without detail data ignore clicks on both action columns, matching the blank cells
        ' painted for them in CellPainting.
        If Not DirectCast(row.Item("詳細あり"), Boolean) Then
            Return
        End If

        Dim column As DataGridViewColumn = Me.dgvHistory.Columns(e.ColumnIndex)

        If column Is Me.colダウンロード Then
            Me.DownloadImage(row.Item("送信キー").ToString(), row.Item("送信サブキー").ToString(), row.Item("FAX種別識別文字").ToString())
        ElseIf column Is Me.col再送信実行 Then
            Me.ReSendFax(row.Item("送信キー").ToString(), row.Item("送信サブキー").ToString())
        End If

        Me.dgvHistory.CurrentCell = Me.dgvHistory(e.ColumnIndex, e.RowIndex)

    End Sub

    Private Sub DownloadImage(ByVal sendKey As String, ByVal sendSubKey As String, ByVal FAX種別識別文字 As String)

        Dim send__detail As FaxGetSendDetailResult
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim provider As FaximoProvider = FaximoProvider.CreateWithEncryptedPassword(My.MySettings.Default.FcFaxProvider_faximoAPIFS_UserId, My.MySettings.Default.FcFaxProvider_faximoAPIFS_Password)

            send__detail = provider.GetSendDetails(sendKey, sendSubKey)
        Finally
            Me.Cursor = Cursors.Default
        End Try

        ' Any provider error, an empty item list or a missing image means nothing is saved.
        If send__detail.Erros.Count > 0 OrElse send__detail.Items.Length = 0 OrElse send__detail.Items(0).FaxImage Is Nothing Then
            MsgBox("送信イメージを取得できませんでした。")
            Return
        End If

        Dim sendDetail As FaxSendDetailItem = send__detail.Items(0)

        Dim faxImage__byteData As Byte() = sendDetail.GetFaxImage(FAX種別全.GetRotateFlipType(FAX種別識別文字))

        ' Name built from send key, sub key padded to three digits (7 becomes 007) and the current
        ' time to the second, so repeated downloads do not overwrite each other.
        Dim faxImage__fileName As String = String.Format("{0}-{1}_{2:yyyyMMddHHmmss}.tif", sendDetail.SendKey, sendDetail.SendSubKey.PadLeft(3, "0"c), DateTime.Now)
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), faxImage__fileName)

        IO.File.WriteAllBytes(path, faxImage__byteData)

        fc.aシステム関係.URLまたはMailで開く(path)

    End Sub

    Private Sub ReSendFax(ByVal sendKey As String, ByVal sendSubKey As String)

        ' Asks for confirmation first. Any answer other than Yes cancels without calling the
        ' provider.
        If MsgBox("FAXを再送信してよろしいですか？", MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then
            Return
        End If

        Dim provider__result As FaxSendResult
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim provider As FaximoProvider = FaximoProvider.CreateWithEncryptedPassword(My.MySettings.Default.FcFaxProvider_faximoAPIFS_UserId, My.MySettings.Default.FcFaxProvider_faximoAPIFS_Password)

            Dim reSendParam As New FaxReSendParameter
            reSendParam.SendKey = sendKey
            reSendParam.SendSubKey = sendSubKey
            ' The provider takes an array, and here it gets one entry for the clicked row.
            provider__result = provider.ReSendFax(New FaxReSendParameter() {reSendParam})

        Finally
            Me.Cursor = Cursors.Default
        End Try

        '成功
        If provider__result.Success Then
            MsgBox("FAXの再送信依頼が完了しました。")
            'リロード
            Me.bgWorker.RunWorkerAsync()
        Else
            MsgBox("FAXを再送信できませんでした。")
        End If

    End Sub

    Private Sub dgvHistory_CellPainting(sender As Object, e As DataGridViewCellPaintingEventArgs) Handles dgvHistory.CellPainting
        If e.ColumnIndex < 0 OrElse e.RowIndex < 0 Then Return

        Dim column As DataGridViewColumn = Me.dgvHistory.Columns(e.ColumnIndex)


        Dim row As DataRowView = DirectCast(Me.dgvHistory.Rows(e.RowIndex).DataBoundItem, DataRowView)

        ' For rows without detail data, only the background is painted and the event is marked
        ' handled, so the download and resend buttons are not drawn.
        If (column Is Me.colダウンロード OrElse column Is Me.col再送信実行) Then
            If Not DirectCast(row.Item("詳細あり"), Boolean) Then

                Dim itemIsSelected As Boolean = (e.State And DataGridViewElementStates.Selected) = DataGridViewElementStates.Selected
                e.PaintBackground(e.CellBounds, itemIsSelected)
                e.Handled = True

            End If
        End If

    End Sub

    ''' <summary>
    ''' Draws a 1-based row number in the row header and colours error rows. The number is
    ''' right-aligned in a rectangle 4 pixels narrower than the header.
    ''' </summary>
    Private Sub DrawGridRowNumber(sender As System.Object, e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles dgvHistory.RowPostPaint


        'コントロールの取得
        Dim dgv As DataGridView = DirectCast(sender, DataGridView)

        '行番号を描画するときの四角い領域
        'DataGridViewの行ヘッダーのスタイルのアライメントが
        '[全体]ならば、rec.Left,rec.Top+2からdgv.RowHeadersWidth-4, e.RowBounds.Height-4
        'の四角で描画される
        Dim rec As New Rectangle(e.RowBounds.Location.X, e.RowBounds.Location.Y, dgv.RowHeadersWidth - 4, e.RowBounds.Height)

        '行番号を描画する
        TextRenderer.DrawText(e.Graphics, (e.RowIndex + 1).ToString(), dgv.RowHeadersDefaultCellStyle.Font, rec, dgv.RowHeadersDefaultCellStyle.ForeColor, TextFormatFlags.Right Or TextFormatFlags.VerticalCenter)


        Dim row As DataGridViewRow = dgv.Rows(e.RowIndex)
        Dim r As DataRowView = DirectCast(row.DataBoundItem, DataRowView)

        If CBool(r("結果エラー")) Then
            row.Cells(Me.col結果.Index).Style.ForeColor = Color.Red
            row.DefaultCellStyle.BackColor = Color.LightPink

        Else
            row.Cells(Me.col結果.Index).Style.ForeColor = dgv.DefaultCellStyle.ForeColor
            row.DefaultCellStyle.BackColor = dgv.DefaultCellStyle.BackColor

        End If

    End Sub

    ''' <summary>
    ''' Sorting is applied to the DataView by hand, and only for columns with programmatic sort
    ''' mode. A column shown ascending switches to descending, and any other state switches to
    ''' ascending. Sent time and target month, both newest first, break ties.
    ''' </summary>
    Private Sub dgvHistory_ColumnHeaderMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles dgvHistory.ColumnHeaderMouseClick

        Dim column As DataGridViewColumn = Me.dgvHistory.Columns(e.ColumnIndex)
        If column.SortMode <> DataGridViewColumnSortMode.Programmatic Then
            Return
        End If

        Dim direction As System.ComponentModel.ListSortDirection
        Dim desc As String = ""
        If column.HeaderCell.SortGlyphDirection = SortOrder.Ascending Then
            direction = System.ComponentModel.ListSortDirection.Descending
            desc = " DESC"
        Else
            direction = System.ComponentModel.ListSortDirection.Ascending
        End If

        Dim dv As DataView = DirectCast(Me.dgvHistory.DataSource, DataView)
        ' The office column is sorted by its kana helper column rather than by the displayed name.
        If column Is Me.col送信先事業所名 Then
            dv.Sort = String.Format("送信先事業所名カナ{0}, 送信日時 DESC, 対象年月 DESC", desc)
        Else
            dv.Sort = String.Format("{0}{1}, 送信日時 DESC, 対象年月 DESC", column.DataPropertyName, desc)
        End If
        column.HeaderCell.SortGlyphDirection = If(direction = System.ComponentModel.ListSortDirection.Ascending, System.Windows.Forms.SortOrder.Ascending, System.Windows.Forms.SortOrder.Descending)

    End Sub


End Class
