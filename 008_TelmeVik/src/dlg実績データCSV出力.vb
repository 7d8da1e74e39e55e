''' <summary>
''' Conditions of the actual-results CSV export (実績管理 → 実績データCSV出力). On load the controls are
''' filled from the last saved choices (cCSV_実績データ.InitControls); OK hands the choices to the
''' shared fields Exec実績データCSV_出力 reads and saves them in the ini for next time. SaveFileDialog1
''' asks the caller's file name afterwards.
''' </summary>
Public Class dlg実績データCSV出力
    Inherits Form

    ''' <summary>
    ''' The selected item's internal key, read through キー, becomes the service code. With no
    ''' selection, OK sends "0".
    ''' </summary>
    Public cmbサービス種類選択 As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Width = 200}
    Public radio居宅 As New RadioButton With {.Text = "要介護", .AutoSize = True}
    Public radio予防 As New RadioButton With {.Text = "要支援", .AutoSize = True}
    Public radio両方 As New RadioButton With {.Text = "両方", .AutoSize = True}
    Public chk期間指定 As New CheckBox With {.Text = "期間指定", .AutoSize = True}
    Public radio年月指定 As New RadioButton With {.Text = "年月指定", .AutoSize = True}
    Public cmb年月から As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Width = 150}
    ''' <summary>
    ''' The month count runs from 1 to 120. OK passes it on as an Integer together with the start
    ''' month.
    ''' </summary>
    Public num月間 As New NumericUpDown With {.Minimum = 1, .Maximum = 120, .Value = 1, .Width = 60}
    Public radio期日指定 As New RadioButton With {.Text = "期日指定", .AutoSize = True}
    ''' <summary>
    ''' OK reads both date pickers through _My日付, whether or not the date-range mode is chosen.
    ''' </summary>
    Public date期日から As New TelmeVik.MyDate
    Public date期日まで As New TelmeVik.MyDate
    Public chk利用者有効性 As New CheckBox With {.Text = "利用者有効性", .AutoSize = True}
    ''' <summary>
    ''' The validity, care-level and sex combos pass on their display Text. The insurer, user and
    ''' office combos pass on internal keys.
    ''' </summary>
    Public cmb利用者有効性 As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}
    Public chk要介護度 As New CheckBox With {.Text = "要介護度", .AutoSize = True}
    Public cmb要介護度 As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}
    Public chk保険者名 As New CheckBox With {.Text = "保険者", .AutoSize = True}
    Public cmb保険者名 As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Width = 250}
    Public chk利用者名 As New CheckBox With {.Text = "利用者", .AutoSize = True}
    Public cmb利用者名 As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Width = 250}
    Public chk性別 As New CheckBox With {.Text = "性別", .AutoSize = True}
    Public cmb性別 As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}
    Public chk事業所名 As New CheckBox With {.Text = "事業所", .AutoSize = True}
    Public cmb事業所名 As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Width = 250}
    Public chk自社の実績のみ出力する As New CheckBox With {.Text = "自社の実績のみ出力する", .AutoSize = True}
    ''' <summary>
    ''' Each sort key is passed on as the combo's display text. Its order comes only from its own 昇順
    ''' radio.
    ''' </summary>
    Public cmbソートキー1 As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}
    Public radio昇順1 As New RadioButton With {.Text = "昇順", .AutoSize = True}
    Public radio降順1 As New RadioButton With {.Text = "降順", .AutoSize = True}
    Public cmbソートキー2 As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}
    Public radio昇順2 As New RadioButton With {.Text = "昇順", .AutoSize = True}
    Public radio降順2 As New RadioButton With {.Text = "降順", .AutoSize = True}
    Public cmbソートキー3 As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}
    Public radio昇順3 As New RadioButton With {.Text = "昇順", .AutoSize = True}
    Public radio降順3 As New RadioButton With {.Text = "降順", .AutoSize = True}
    Public SaveFileDialog1 As New SaveFileDialog

    Public Sub New()
        Dim btnClear As New Button With {.Name = "btn初期化", .Text = "条件の初期化", .AutoSize = True}
        ' Rows are given top to bottom in screen order, and each 行 call wraps its controls in one
        ' panel.
        d新規作成.組み立て(Me, "実績データCSV出力",
            行("サービス種類", cmbサービス種類選択),
            行("対象", radio居宅, radio予防, radio両方),
            行("", chk期間指定),
            行("", radio年月指定, cmb年月から, New Label With {.Text = "から", .AutoSize = True}, num月間, New Label With {.Text = "か月", .AutoSize = True}),
            行("", radio期日指定, date期日から, New Label With {.Text = "～", .AutoSize = True}, date期日まで),
            行("", chk利用者有効性, cmb利用者有効性, chk要介護度, cmb要介護度, chk性別, cmb性別),
            行("", chk保険者名, cmb保険者名),
            行("", chk利用者名, cmb利用者名),
            行("", chk事業所名, cmb事業所名, chk自社の実績のみ出力する),
            行("並び順1", cmbソートキー1, radio昇順1, radio降順1),
            行("並び順2", cmbソートキー2, radio昇順2, radio降順2),
            行("並び順3", cmbソートキー3, radio昇順3, radio降順3),
            行("", btnClear))
        AddHandler btnClear.Click, Sub() cCSV_実績データ.検索条件の初期化(Me)
        ' AcceptButton is not assigned in this class, so it must already hold a Button after the
        ' layout call above. Otherwise the cast gives Nothing and AddHandler fails.
        AddHandler CType(Me.AcceptButton, Button).Click, AddressOf OK_Click
        ' All three events share one handler that recomputes every enabled state from scratch, so
        ' the order in which they fire does not matter.
        AddHandler chk期間指定.CheckedChanged, AddressOf 期間_Changed
        AddHandler radio年月指定.CheckedChanged, AddressOf 期間_Changed
        AddHandler radio期日指定.CheckedChanged, AddressOf 期間_Changed
    End Sub

    ''' <summary>One line of the form: an optional caption and the given controls side by side.</summary>
    Private Shared Function 行(ByVal caption As String, ByVal ParamArray controls() As Control) As FlowLayoutPanel
        ' WrapContents False keeps a line's controls on one row, and AutoSize lets the panel grow
        ' to fit them.
        Dim r As New FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        ' Each line is its own container, so a line's radios form one group.
        If "" <> caption Then r.Controls.Add(New Label With {.Text = caption, .AutoSize = True, .Width = 90})
        ' AddRange moves the controls into this panel, so each control may be passed to only one 行
        ' call.
        r.Controls.AddRange(controls)
        Return r
    End Function

    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        MyBase.OnLoad(e)
        ' This runs after the base call has raised Load, so the controls are filled once every
        ' Load handler has finished.
        cCSV_実績データ.InitControls(Me)
    End Sub

    ''' <summary>Only the inputs of the chosen period mode are enabled; without a period none is.</summary>
    Private Sub 期間_Changed(ByVal sender As Object, ByVal e As EventArgs)
        ' For example, with the period checked and 年月指定 chosen, the month combo and count are
        ' enabled and both dates are disabled. With the period unchecked, all six are disabled.
        radio年月指定.Enabled = chk期間指定.Checked
        radio期日指定.Enabled = chk期間指定.Checked
        cmb年月から.Enabled = chk期間指定.Checked AndAlso radio年月指定.Checked
        ' This copies the combo's state, so each input pair is always enabled or disabled
        ' together.
        num月間.Enabled = cmb年月から.Enabled
        date期日から.Enabled = chk期間指定.Checked AndAlso radio期日指定.Checked
        date期日まで.Enabled = date期日から.Enabled
    End Sub

    Private Shared Function キー(ByVal cmb As ComboBox) As String
        ' TryCast gives Nothing when nothing is selected or the item is not a cComboData, and ""
        ' is returned in that case.
        Dim cd As cComboData = TryCast(cmb.SelectedItem, cComboData)
        If cd Is Nothing Then Return ""
        ' The service, month, insurer, user and office choices pass on this internal key rather
        ' than the shown text.
        Return cd.内部キー
    End Function

    Private Shared Function 順(ByVal r昇順 As RadioButton) As en.ソート順
        ' Anything other than a checked 昇順 radio gives 降順, including the case where neither radio
        ' is checked.
        Return If(r昇順.Checked, en.ソート順.昇順, en.ソート順.降順)
    End Function

    ''' <summary>Hands the choices to the export and keeps them in the ini.</summary>
    Private Sub OK_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' The service code is "0" when no item is selected or the selected key is empty.
        cCSV_実績データ.DlgCsvService = If("" = キー(cmbサービス種類選択), "0", キー(cmbサービス種類選択))
        ' The value is 0 for 要介護, 1 for 要支援, and 2 otherwise, which covers 両方 and also no radio
        ' checked.
        cCSV_実績データ.DlgCsvKyotakuType = If(radio居宅.Checked, 0, If(radio予防.Checked, 1, 2))
        cCSV_実績データ.DlgCsvSiteiKikan = chk期間指定.Checked
        cCSV_実績データ.DlgCsvSiteiNengetu = radio年月指定.Checked
        cCSV_実績データ.DlgCsvSiteiKijitu = radio期日指定.Checked
        ' With no month selected, the shared DlgCsvNengetu keeps its earlier value. Otherwise the
        ' key text must convert with CDate, or this line throws.
        If "" <> キー(cmb年月から) Then cCSV_実績データ.DlgCsvNengetu = CDate(キー(cmb年月から))
        cCSV_実績データ.DlgCsvKikanSu = CInt(num月間.Value)
        cCSV_実績データ.DlgCsvKaisiBi = date期日から._My日付
        cCSV_実績データ.DlgCsvSyuryoBi = date期日まで._My日付
        cCSV_実績データ.DlgCsvSiteiYuko = chk利用者有効性.Checked
        ' A DropDownList combo gives the selected item's display text here, not an internal key.
        cCSV_実績データ.DlgCsvYuko = cmb利用者有効性.Text
        cCSV_実績データ.DlgCsvSiteiYokaigodo = chk要介護度.Checked
        cCSV_実績データ.DlgCsvYokaigodo = cmb要介護度.Text
        cCSV_実績データ.DlgCsvSiteiHokensya = chk保険者名.Checked
        cCSV_実績データ.DlgCsvHokensya = キー(cmb保険者名)
        cCSV_実績データ.DlgCsvSiteiRiyosya = chk利用者名.Checked
        cCSV_実績データ.DlgCsvRiyosya = キー(cmb利用者名)
        cCSV_実績データ.DlgCsvSiteiSeibetu = chk性別.Checked
        cCSV_実績データ.DlgCsvSeibetu = cmb性別.Text
        cCSV_実績データ.DlgCsvSiteiJigyosyo = chk事業所名.Checked
        cCSV_実績データ.DlgCsvJigyosyo = キー(cmb事業所名)
        cCSV_実績データ.Is自社の実績のみ出力する = chk自社の実績のみ出力する.Checked
        ' Each line sets the field name and order for one sort level, and the three levels are set
        ' independently.
        cCSV_実績データ.DlgCsvSort1 = cmbソートキー1.Text : cCSV_実績データ.DlgCsvSort1Order = 順(radio昇順1)
        cCSV_実績データ.DlgCsvSort2 = cmbソートキー2.Text : cCSV_実績データ.DlgCsvSort2Order = 順(radio昇順2)
        cCSV_実績データ.DlgCsvSort3 = cmbソートキー3.Text : cCSV_実績データ.DlgCsvSort3Order = 順(radio昇順3)

        ' The ini receives the same choices. Several lines below read the shared fields set above,
        ' so those assignments must come first.
        PropIni.CSV出力_実績データ_サービス種類 = cCSV_実績データ.DlgCsvService
        PropIni.CSV出力_実績データ_利用者タイプ = cCSV_実績データ.DlgCsvKyotakuType
        PropIni.CSV出力_実績データ_期間指定 = chk期間指定.Checked
        PropIni.CSV出力_実績データ_指定年月 = radio年月指定.Checked
        PropIni.CSV出力_実績データ_指定期日 = radio期日指定.Checked
        ' Unlike DlgCsvNengetu, the ini month is always written, as the raw key text, even when it
        ' is empty.
        PropIni.CSV出力_実績データ_年月 = キー(cmb年月から)
        ' This is taken from the shared field, which was already converted to Integer from num月間.
        PropIni.CSV出力_実績データ_期間数 = cCSV_実績データ.DlgCsvKikanSu
        PropIni.CSV出力_実績データ_指定期日_開始年月日 = date期日から._My日付
        PropIni.CSV出力_実績データ_指定期日_終了年月日 = date期日まで._My日付
        PropIni.CSV出力_実績データ_利用者有効性_有無 = chk利用者有効性.Checked
        PropIni.CSV出力_実績データ_利用者有効性_文字 = cmb利用者有効性.Text
        PropIni.CSV出力_実績データ_要介護度_有無 = chk要介護度.Checked
        PropIni.CSV出力_実績データ_要介護度_文字 = cmb要介護度.Text
        PropIni.CSV出力_実績データ_保険者_有無 = chk保険者名.Checked
        PropIni.CSV出力_実績データ_保険者_文字 = cCSV_実績データ.DlgCsvHokensya
        PropIni.CSV出力_実績データ_利用者_有無 = chk利用者名.Checked
        PropIni.CSV出力_実績データ_利用者_文字 = cCSV_実績データ.DlgCsvRiyosya
        PropIni.CSV出力_実績データ_性別_有無 = chk性別.Checked
        PropIni.CSV出力_実績データ_性別_文字 = cmb性別.Text
        PropIni.CSV出力_実績データ_事業所_有無 = chk事業所名.Checked
        PropIni.CSV出力_実績データ_事業所_文字 = cCSV_実績データ.DlgCsvJigyosyo
        PropIni.CSV出力_実績データ_ソート1_フィールド名 = cmbソートキー1.Text
        ' The order is stored as the en.ソート順 value that 順 computed from the radio.
        PropIni.CSV出力_実績データ_ソート1_ソート順 = cCSV_実績データ.DlgCsvSort1Order
        PropIni.CSV出力_実績データ_ソート2_フィールド名 = cmbソートキー2.Text
        PropIni.CSV出力_実績データ_ソート2_ソート順 = cCSV_実績データ.DlgCsvSort2Order
        PropIni.CSV出力_実績データ_ソート3_フィールド名 = cmbソートキー3.Text
        PropIni.CSV出力_実績データ_ソート3_ソート順 = cCSV_実績データ.DlgCsvSort3Order
    End Sub
End Class
