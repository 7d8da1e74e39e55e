''' <summary>
''' Binds a screen of visit rows to its data object. The constructor wires the form, ignored
''' controls, event handlers and context menu, then creates mData. InvokeData2Screen rebuilds the
''' row panel from mData's row list, calling Get行データ for each row. InvokeScreen2Data does the
''' reverse with Set行データ, rebuilding the list from the panel's controls in their current order. Rows
''' sit side by side in Pnl行, and Set行位置 recomputes each row's Left from the shared m行追加位置 whenever
''' rows are added, removed, resized or edited. The add and delete buttons act on the one row marked
''' by click selection and set IsUpdate.
''' </summary>
Public Class c居宅療養管理指導計画書_訪問記録簿
    Inherits Abstract画面_居宅療養管理指導計画書_薬剤師

    Public Const DB_TBL_NAME As String = "T_サービス計画_療養管理_薬剤師_計画書_基本情報"

    Private WithEvents クライアントForm As f居宅療養管理指導計画書_訪問記録簿
    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub
    Public Overrides ReadOnly Property 画面_My_Form() As System.Windows.Forms.Form
        Get
            Return Me.クライアントForm
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_My_利用者パネル() As My利用者パネル
        Get
            Return Me.クライアントForm.My利用者パネル1
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_My_DataSelectList() As System.Windows.Forms.ComboBox
        Get
            Return Me.クライアントForm.cmb計画作成日
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_My_Pagebuttons() As My居宅療養管理指導_計画書PageButton
        Get
            Return Me.クライアントForm.My居宅療養管理指導_計画書PageButton1
        End Get
    End Property


    Public Sub New()

        ' The form comes from its default instance, and Run is given that same object. Handlers
        ' are attached before Run is told the form has finished loading.
        Me.クライアントForm = f居宅療養管理指導計画書_訪問記録簿
        ReDim Me.m無視するコントロール(0)
        Me.m無視するコントロール(0) = Me.クライアントForm.My居宅療養管理指導_計画書PageButton1
        Me.AddHandler_Sub()
        Run.クライアントForm = Me.クライアントForm
        Run.クライアントFormLoadCompeted = True

        ' The same control list drives the context menu for DB_TBL_NAME. mData must exist before
        ' PropData or either Invoke method runs, since each of them dereferences it.
        Dim l_レコードリスト As List(Of cItemData) = Me.CreateControlList()
        Call SetContextMenu(DB_TBL_NAME, l_レコードリスト, "")
        mData = New cデータ_居宅療養管理指導計画書_訪問記録簿()
    End Sub

    'ここに画面ﾃﾞｰﾀを保持します
    Private mData As cデータ_居宅療養管理指導計画書_訪問記録簿

#Region "データ操作"
#Region "Prop"
    Public Overrides ReadOnly Property PropData() As cデータ_基本
        Get
            Return mData
        End Get
    End Property

#End Region
#Region "AddHandler"
    Public Overrides Sub AddHandler_Sub()
        MyBase.AddHandler_Sub()

        '行追加
        AddHandler Me.クライアントForm.btn行追加.Click, AddressOf Me.クライアントForm_行追加
        '行削除
        AddHandler Me.クライアントForm.btn行削除.Click, AddressOf Me.クライアントForm_行削除
    End Sub
#End Region
#Region "InvokeData2Screen"
    ''' <summary>
    ''' Running left offset for the next row. Set行位置 resets it to 0 and leaves it at the summed
    ''' width of all rows; for example, three rows 250 wide end at 750.
    ''' </summary>
    Private m行追加位置 As Integer = 0
    Public Overrides Sub InvokeData2Screen()
        m行追加位置 = 0

        ' The old rows are copied to an array first because disposing a control removes it from
        ' its parent's collection, which would break enumeration over Pnl行.Controls. After Clear,
        ' each discarded row is disposed.
        Dim l_旧行Ctls(Me.クライアントForm.Pnl行.Controls.Count - 1) As System.Windows.Forms.Control
        Me.クライアントForm.Pnl行.Controls.CopyTo(l_旧行Ctls, 0)
        Me.クライアントForm.Pnl行.Controls.Clear()
        For Each l_旧行Ctl As System.Windows.Forms.Control In l_旧行Ctls
            l_旧行Ctl.Dispose()
        Next

        ' When mData's 行データ_リスト is empty, four blank rows are shown so a new log has space to
        ' fill in.
        If Me.mData.行データ_リスト.Count = 0 Then
            For i As Integer = 1 To 4
                Dim l_クライアント行Ctl As New My居宅療養管理指導_訪問記録簿
                AddHandle行Ctl(l_クライアント行Ctl)
                ' Each blank row gets a fresh GUID as its update key, which Set行データ later copies
                ' into the saved row.
                l_クライアント行Ctl.m更新キー = System.Guid.NewGuid.ToString
                Me.クライアントForm.Pnl行.Controls.Add(l_クライアント行Ctl)
            Next
        Else
            For Each l_クライアント行 As cデータ_居宅療養管理指導計画書_訪問記録簿_行 In Me.mData.行データ_リスト
                Dim l_クライアント行Ctl As New My居宅療養管理指導_訪問記録簿
                AddHandle行Ctl(l_クライアント行Ctl)
                ' Loaded rows keep their stored update key, and the list order becomes their
                ' left-to-right order on screen.
                Get行データ(l_クライアント行, l_クライアント行Ctl)
                Me.クライアントForm.Pnl行.Controls.Add(l_クライアント行Ctl)
            Next
        End If

        ' Layout runs only after every row is in the panel, and before the base class call.
        Call Set行位置()

        MyBase.InvokeData2Screen()

    End Sub
    ''' <summary>
    ''' Both loaded and newly added rows need these handlers. Text edits go to Event_値変更 and to the
    ''' relayout handler, both click events select the row, and size changes trigger a relayout.
    ''' </summary>
    Private Sub AddHandle行Ctl(ByRef gc As My居宅療養管理指導_訪問記録簿)
        AddHandler gc.TextChanged, AddressOf Event_値変更
        AddHandler gc.TextChanged, AddressOf クライアントForm_行TextChanged
        AddHandler gc._MyClick, AddressOf クライアントForm_行ClickToSelect
        AddHandler gc.Click, AddressOf クライアントForm_行ClickToSelect
        AddHandler gc.Sizechanged, AddressOf クライアントForm_行SizeChanged
    End Sub
#End Region
#Region "InvokeScreen2Data"
    Public Overrides Function InvokeScreen2Data() As Boolean
        Dim bln正常終了 As Boolean = True

        ' The list is replaced, not appended to, so rows removed on screen also disappear from the
        ' data. The order of Pnl行.Controls decides the saved order. This method always returns
        ' True.
        Me.mData.行データ_リスト = New System.Collections.Generic.List(Of cデータ_居宅療養管理指導計画書_訪問記録簿_行)
        For Each l_クライアント行Ctl As My居宅療養管理指導_訪問記録簿 In Me.クライアントForm.Pnl行.Controls
            Dim l_クライアント行 As New cデータ_居宅療養管理指導計画書_訪問記録簿_行
            Call Set行データ(l_クライアント行Ctl, l_クライアント行)
            ' A column left empty is no visit and is not kept (the empty columns a new record shows were saved as undated visits, which the load sorts before the visit).
            With l_クライアント行
                If isNullDate(.訪問日) AndAlso "" = .健康状態 & .動作 & .食欲 & .排泄状態 & .皮膚状態 & .睡眠 & .特記事項 & .服薬状況 & .服薬指導 & .保管状況 & .指導事項 Then Continue For
            End With
            Me.mData.行データ_リスト.Add(l_クライアント行)
        Next

        Return bln正常終了

    End Function

    ''' <summary>
    ''' A date is copied only when it is not null, so an undated row keeps whatever value the date
    ''' control already shows. Each radio group is matched by comparing button Text with the stored
    ''' string; if no text matches, no button in that group is checked here.
    ''' </summary>
    Private Sub Get行データ(ByVal gd As cデータ_居宅療養管理指導計画書_訪問記録簿_行, ByRef GyoCtl As My居宅療養管理指導_訪問記録簿)
        GyoCtl.m更新キー = gd.更新キー
        If Not isNullDate(gd.訪問日) Then GyoCtl.MyDate1._My日付 = gd.訪問日
        With GyoCtl
            For Each rb As System.Windows.Forms.RadioButton In New System.Windows.Forms.RadioButton() {.rb健康状態1, .rb健康状態2, .rb健康状態3}
                If rb.Text = gd.健康状態 Then rb.Checked = True
            Next
            For Each rb As System.Windows.Forms.RadioButton In New System.Windows.Forms.RadioButton() {.rb動作1, .rb動作2, .rb動作3}
                If rb.Text = gd.動作 Then rb.Checked = True
            Next
            For Each rb As System.Windows.Forms.RadioButton In New System.Windows.Forms.RadioButton() {.rb食欲1, .rb食欲2, .rb食欲3}
                If rb.Text = gd.食欲 Then rb.Checked = True
            Next
            For Each rb As System.Windows.Forms.RadioButton In New System.Windows.Forms.RadioButton() {.rb排泄状態1, .rb排泄状態2, .rb排泄状態3}
                If rb.Text = gd.排泄状態 Then rb.Checked = True
            Next
            For Each rb As System.Windows.Forms.RadioButton In New System.Windows.Forms.RadioButton() {.rb皮膚状態1, .rb皮膚状態2, .rb皮膚状態3}
                If rb.Text = gd.皮膚状態 Then rb.Checked = True
            Next
            For Each rb As System.Windows.Forms.RadioButton In New System.Windows.Forms.RadioButton() {.rb睡眠1, .rb睡眠2, .rb睡眠3}
                If rb.Text = gd.睡眠 Then rb.Checked = True
            Next
            For Each rb As System.Windows.Forms.RadioButton In New System.Windows.Forms.RadioButton() {.rb服薬状況1, .rb服薬状況2}
                If rb.Text = gd.服薬状況 Then rb.Checked = True
            Next
            For Each rb As System.Windows.Forms.RadioButton In New System.Windows.Forms.RadioButton() {.rb保管状況1, .rb保管状況2}
                If rb.Text = gd.保管状況 Then rb.Checked = True
            Next
            .txt特記事項.Text = gd.特記事項
            .txt服薬指導.Text = gd.服薬指導
            .txt指導事項.Text = gd.指導事項
        End With

    End Sub
    ''' <summary>
    ''' Header fields are copied from mData, so they must be set before InvokeScreen2Data runs. In
    ''' each radio group the last checked button wins. With none checked, the field keeps the value
    ''' the new row object started with, as 訪問日 does when the date control is null.
    ''' </summary>
    Private Sub Set行データ(ByVal GyoCtl As My居宅療養管理指導_訪問記録簿, ByRef gd As cデータ_居宅療養管理指導計画書_訪問記録簿_行)
        gd.FK_利用者 = Me.mData.FK_利用者
        gd.PK_計画基準 = Me.mData.PK_計画基準

        gd.対象年月 = Me.mData.対象年月
        gd.作成年月日 = Me.mData.作成年月日
        gd.利用者氏名 = Me.mData.利用者氏名


        gd.更新キー = GyoCtl.m更新キー
        With GyoCtl
            If Not isNullDate(.MyDate1._My日付) Then gd.訪問日 = .MyDate1._My日付

            For Each rb As System.Windows.Forms.RadioButton In New System.Windows.Forms.RadioButton() {.rb健康状態1, .rb健康状態2, .rb健康状態3}
                If rb.Checked Then gd.健康状態 = rb.Text
            Next
            For Each rb As System.Windows.Forms.RadioButton In New System.Windows.Forms.RadioButton() {.rb動作1, .rb動作2, .rb動作3}
                If rb.Checked Then gd.動作 = rb.Text
            Next
            For Each rb As System.Windows.Forms.RadioButton In New System.Windows.Forms.RadioButton() {.rb食欲1, .rb食欲2, .rb食欲3}
                If rb.Checked Then gd.食欲 = rb.Text
            Next
            For Each rb As System.Windows.Forms.RadioButton In New System.Windows.Forms.RadioButton() {.rb排泄状態1, .rb排泄状態2, .rb排泄状態3}
                If rb.Checked Then gd.排泄状態 = rb.Text
            Next
            For Each rb As System.Windows.Forms.RadioButton In New System.Windows.Forms.RadioButton() {.rb皮膚状態1, .rb皮膚状態2, .rb皮膚状態3}
                If rb.Checked Then gd.皮膚状態 = rb.Text
            Next
            For Each rb As System.Windows.Forms.RadioButton In New System.Windows.Forms.RadioButton() {.rb睡眠1, .rb睡眠2, .rb睡眠3}
                If rb.Checked Then gd.睡眠 = rb.Text
            Next
            For Each rb As System.Windows.Forms.RadioButton In New System.Windows.Forms.RadioButton() {.rb服薬状況1, .rb服薬状況2}
                If rb.Checked Then gd.服薬状況 = rb.Text
            Next
            For Each rb As System.Windows.Forms.RadioButton In New System.Windows.Forms.RadioButton() {.rb保管状況1, .rb保管状況2}
                If rb.Checked Then gd.保管状況 = rb.Text
            Next
            gd.特記事項 = .txt特記事項.Text
            gd.服薬指導 = .txt服薬指導.Text
            gd.指導事項 = .txt指導事項.Text

        End With

    End Sub

#End Region
#Region "赤チェック"
    ''' <summary>
    ''' Any text change in any row recomputes the whole row layout.
    ''' </summary>
    Private Sub クライアントForm_行TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Call Set行位置()
    End Sub
#End Region
#Region "行追加削除"
    ''' <summary>
    ''' Marks only the sender row as selected, then scrolls Panel3 so that row is visible; the
    ''' second loop finds the row just marked. Row deletion acts on this selection.
    ''' </summary>
    Private Sub クライアントForm_行ClickToSelect(ByVal sender As Object, ByVal e As System.EventArgs)
        For Each l_GyoCtl As My居宅療養管理指導_訪問記録簿 In Me.クライアントForm.Pnl行.Controls
            If l_GyoCtl Is CType(sender, My居宅療養管理指導_訪問記録簿) Then
                l_GyoCtl._MySelected = True
            Else
                l_GyoCtl._MySelected = False
            End If
        Next
        For Each l_GyoCtl As My居宅療養管理指導_訪問記録簿 In Me.クライアントForm.Pnl行.Controls
            If l_GyoCtl._MySelected Then
                Me.クライアントForm.Panel3.ScrollControlIntoView(CType(l_GyoCtl, System.Windows.Forms.Control))
                Exit For
            End If
        Next

    End Sub
    ''' <summary>
    ''' The new row is appended to Pnl行.Controls, so Set行位置 places it after all existing rows. For
    ''' example, with two rows 200 wide it lands at Left 400.
    ''' </summary>
    Private Sub クライアントForm_行追加(ByVal sender As Object, ByVal e As System.EventArgs)

        '選択解除
        For Each l_GyoCtl As My居宅療養管理指導_訪問記録簿 In Me.クライアントForm.Pnl行.Controls
            l_GyoCtl._MySelected = False
        Next

        Dim l_クライアント行Ctl As New My居宅療養管理指導_訪問記録簿
        AddHandle行Ctl(l_クライアント行Ctl)
        l_クライアント行Ctl.m更新キー = System.Guid.NewGuid.ToString
        Me.クライアントForm.Pnl行.Controls.Add(l_クライアント行Ctl)
        Call Set行位置()
        l_クライアント行Ctl._MySelected = True
        Me.クライアントForm.Panel3.ScrollControlIntoView(CType(l_クライアント行Ctl, System.Windows.Forms.Control))

        '更新フラグON
        IsUpdate = True
    End Sub
    ''' <summary>
    ''' Only the first selected row is removed. Dispose takes it out of Pnl行.Controls, so the loop
    ''' must exit at once. With no row selected nothing changes and IsUpdate stays as it was. If
    ''' every row is deleted, InvokeScreen2Data saves an empty list.
    ''' </summary>
    Private Sub クライアントForm_行削除(ByVal sender As Object, ByVal e As System.EventArgs)
        For Each l_GyoCtl As My居宅療養管理指導_訪問記録簿 In Me.クライアントForm.Pnl行.Controls
            If l_GyoCtl._MySelected Then
                l_GyoCtl.Dispose()
                Call Set行位置()
                IsUpdate = True
                Exit For
            End If
        Next
    End Sub
#End Region
#Region "行位置決定"
    ''' <summary>
    ''' Lays rows out left to right in collection order, each Left being the sum of the widths
    ''' before it. For example, widths 300, 250 and 300 give Left 0, 300 and 550.
    ''' </summary>
    Private Sub Set行位置()
        m行追加位置 = 0
        For Each l_GyoCtl As My居宅療養管理指導_訪問記録簿 In Me.クライアントForm.Pnl行.Controls
            l_GyoCtl.Left = m行追加位置
            m行追加位置 = l_GyoCtl.Left + l_GyoCtl.Width
        Next
    End Sub
    ''' <summary>
    ''' A resized row shifts every row after it, so the whole layout is recomputed.
    ''' </summary>
    Private Sub クライアントForm_行SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Call Set行位置()

    End Sub
#End Region
#End Region

End Class
