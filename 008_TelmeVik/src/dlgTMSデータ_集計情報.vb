''' <summary>
''' A dialog that totals a list of uploaded TMS sales records into a grid with one row per category,
''' filtered by row check boxes and by provider or service-type combos. On load it links each row
''' name to a check box, fills the combos from the records, hides rows that do not apply, and draws
''' the grid. Every later check box or combo change goes through evValueChanged, which may copy a
''' selection to sibling combos and then rebuilds the totals through s_view再表示. The caller must set
''' TMSデータ_CSVリスト before the form loads, because both the combo fill and the totals loop over it.
''' </summary>
Public Class dlgTMSデータ_集計情報
    ''' <summary>
    ''' Set by the caller before showing the dialog; a For Each over Nothing in s_initCombo or
    ''' s_sum統計情報 would throw.
    ''' </summary>
    Public TMSデータ_CSVリスト As List(Of cデータ_TMS_アップロード用_売上情報データ.cTMS_売上情報データ)
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Row names in display order; index i is grid row i and also mComboList(i). The last name is
    ''' the total row, which has no check box and stays visible.
    ''' </summary>
    Private m行List() As String
    ''' <summary>
    ''' Parallel to m行List by index, with Nothing for rows that have no provider combo, so loops
    ''' over it must skip Nothing.
    ''' </summary>
    Private mComboList() As System.Windows.Forms.ComboBox

#Region " Form_LOAD "
    Private Sub dlgTMSデータ_統計情報_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Loaded first because the check-box loop, the hiding step and every redraw index into
        ' this list.
        m行List = cTMS売上情報_集計.集計種類名称

        Me.chk居住サービス.Text = xConst.Get居住サービス_名称

        mComboList = New System.Windows.Forms.ComboBox() {Me.cmbサービス提供費, Nothing, Nothing, Nothing, _
            Me.cmb特定入所者サービス費, Me.cmb特別療養費, Me.cmb特定治療, Me.cmb付帯サービス, _
                Nothing, Nothing, Nothing, Nothing}

        ' 行見出し
        For Each iText In m行List
            ' Stops at the first entry whose text equals the last name, the total row, which has
            ' no check box.
            If iText = m行List(m行List.Length - 1) Then
                Exit For
            End If

            Dim ck = f_findCheckBox(iText)
            If ck Is Nothing Then
                _Assert(False, "行に対するチェックボックスなし - " & iText)
            Else
                ' Checked is set before the handler is attached so that load does not trigger a
                ' redraw while the combos are still empty; casting an empty SelectedItem there
                ' would throw.
                ck.Checked = True
                AddHandler ck.CheckedChanged, AddressOf evValueChanged
            End If
        Next

        ' Runs after the check boxes are wired and before the first redraw, because s_view再表示
        ' reads every combo's SelectedItem.
        s_initCombo()

        ' 対象外のサービス種別けす
        If is施設系 Then
            ' Facility mode hides rows 1, 2, 3, 5 and 6 together with their combos, but in 老健版
            ' mode keeps any of them whose name contains 特定治療 or 特別療養費. Because s_view再表示 only
            ' shows rows whose check box is visible, hiding a box here also hides its grid row.
            For Each i In New Integer() {1, 2, 3, 5, 6}
                Dim c = f_findCheckBox(m行List(i))
                If c IsNot Nothing Then
                    If is老健版 AndAlso (0 < InStr(m行List(i), "特定治療") OrElse 0 < InStr(m行List(i), "特別療養費")) Then
                    Else
                        c.Visible = False
                        If mComboList(i) IsNot Nothing Then
                            mComboList(i).Visible = False
                        End If
                    End If
                End If
            Next
        Else
            ' Non-facility mode hides rows 4, 5, 6 and 10 instead.
            For Each i In New Integer() {4, 5, 6, 10}
                Dim c = f_findCheckBox(m行List(i))
                If c IsNot Nothing Then
                    c.Visible = False
                    If mComboList(i) IsNot Nothing Then
                        mComboList(i).Visible = False
                    End If
                End If
            Next
        End If


        s_view再表示()

        With DataGridView1
            .RowHeadersWidth = 130
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect

            ' Binding cTMS_統計情報 yields only its eight Integer properties as columns (名称 is a
            ' field, not a property), so columns 0 to 7 are all money columns shown as currency.
            For i As Integer = 0 To 7
                .Columns(i).DefaultCellStyle.Format = "c"
                .Columns(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .Columns(i).DefaultCellStyle.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Regular)
            Next

            .ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            ' Row names are drawn in the row header by this handler rather than shown in a bound
            ' column.
            AddHandler .CellPainting, AddressOf DataGridView1_行項目名表示_CellPainting
        End With
    End Sub

    ''' <summary>
    ''' Looks only at the form's direct child controls and returns the first check box whose
    ''' non-empty Tag equals the text or whose Text equals it. A box with a different Tag can still
    ''' match by Text; Nothing means no match.
    ''' </summary>
    Private Function f_findCheckBox(ByVal iText As String) As System.Windows.Forms.CheckBox
        For Each ctl As System.Windows.Forms.Control In Me.Controls
            If TypeOf (ctl) Is System.Windows.Forms.CheckBox Then
                If "" <> CStr(ctl.Tag) AndAlso iText = CStr(ctl.Tag) Then
                ElseIf ctl.Text <> iText Then
                    Continue For
                End If
                Return TryCast(ctl, System.Windows.Forms.CheckBox)
            End If
        Next

        Return Nothing
    End Function


    ''' <summary>
    ''' Each combo gets an "all" entry with an empty key and starts at index 0, so SelectedItem is
    ''' never Nothing when the totals are built. Records are then sorted by record type, and the
    ''' collected keys are turned into combo items.
    ''' </summary>
    Private Sub s_initCombo()

        ' 事業所
        Dim cmbList(5 - 1) As System.Windows.Forms.ComboBox
        cmbList(0) = Me.cmbサービス提供費
        cmbList(1) = Me.cmb特定入所者サービス費
        cmbList(2) = Me.cmb特別療養費
        cmbList(3) = Me.cmb特定治療
        cmbList(4) = Me.cmb付帯サービス
        For Each cmb In cmbList
            cmb.Items.Add(New cComboData("(全てのサービス提供事業所)", ""))
            cmb.SelectedIndex = 0
            ' The handler is added after SelectedIndex is set, so the initial selection does not
            ' fire a redraw.
            AddHandler cmb.SelectedIndexChanged, AddressOf evValueChanged
        Next


        ' ここからコンボにつめる値
        Dim 事業所リスト_サービス提供費 = New cSqlString
        Dim 事業所リスト_居宅介護支援費 = New cSqlString
        Dim 事業所リスト_予防居宅介護支援費 = New cSqlString
        Dim 事業所リスト_付帯サービス = New cSqlString
        Dim 事業所リスト_特定入所者サービス費 = New cSqlString
        Dim サービスリスト_単独サービス = New cSqlString
        Dim サービスリスト_居住サービス = New cSqlString
        For Each tmpItm In TMSデータ_CSVリスト
            For Each itm In TMSデータ_CSVリスト
                With CType(itm, cデータ_TMS_アップロード用_売上情報データ.cTMS_売上情報データ)
                    ' Type 1 collects provider keys except for service types 43 and 46; types 6,
                    ' 2, 4 and 3 collect provider keys; types 8 and 7 collect service-type codes;
                    ' any other type is ignored. The service type is passed as the last argument
                    ' and is later read back through ExtraList at the same index as List.
                    If ToInt(.レコード区分) = 1 Then
                        ' サービス提供費
                        If 43 = .サービス種類 OrElse 46 = .サービス種類 Then
                            Continue For
                        End If
                        事業所リスト_サービス提供費.Add(.FK_事業所, True, "'", ",", .サービス種類)
                    ElseIf ToInt(.レコード区分) = 6 Then
                        ' 特定入所者サービス費
                        事業所リスト_特定入所者サービス費.Add(.FK_事業所, True, "'", ",", .サービス種類)
                    ElseIf ToInt(.レコード区分) = 8 Then
                        ' 居住サービス
                        サービスリスト_居住サービス.Add(.サービス種類, True, "'", ",", .サービス種類)
                    ElseIf ToInt(.レコード区分) = 7 Then
                        ' 単独サービス
                        サービスリスト_単独サービス.Add(.サービス種類, True, "'", ",", .サービス種類)
                    ElseIf ToInt(.レコード区分) = 2 Then
                        ' 居宅介護支援費
                        事業所リスト_居宅介護支援費.Add(.FK_事業所, True, "'", ",", .サービス種類)
                    ElseIf ToInt(.レコード区分) = 4 Then
                        ' 予防居宅介護支援費
                        事業所リスト_予防居宅介護支援費.Add(.FK_事業所, True, "'", ",", .サービス種類)
                    ElseIf ToInt(.レコード区分) = 3 Then
                        ' 付帯サービス
                        事業所リスト_付帯サービス.Add(.FK_事業所, True, "'", ",", .サービス種類)
                    End If
                End With
            Next
        Next

        ' 事業所PK値
        Dim tmp = New cSqlString() {事業所リスト_サービス提供費, _
                        事業所リスト_居宅介護支援費, _
                        事業所リスト_予防居宅介護支援費, _
                        事業所リスト_付帯サービス, _
                        事業所リスト_特定入所者サービス費}
        ' The list at position idx fills cmbList(idx); empty lists add nothing beyond the "all"
        ' entry. Each item shows the provider number and a name chosen for the service type held
        ' in ExtraList(j), with the provider PK as its key.
        For idx As Integer = 0 To tmp.Length - 1
            If tmp(idx).IsEmpty Then
                Continue For
            End If

            For j As Integer = 0 To tmp(idx).List.Length - 1
                ' The provider is resolved from the cache by the key collected above; the result
                ' is used without a Nothing check.
                Dim c As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(tmp(idx).List(j))
                cmbList(idx).Items.Add(New cComboData(c.事業所番号 + " " + c.GetKobetuMeisyo(ToInt(tmp(idx).ExtraList(j))), c.PK_サービス事業者))
            Next
        Next


        ' 単独サービス
        Me.cmb単独サービス_サービス種類.Items.Add(New cComboData("(全てのサービス種類)", ""))
        Me.cmb単独サービス_サービス種類.SelectedIndex = 0
        AddHandler Me.cmb単独サービス_サービス種類.SelectedIndexChanged, AddressOf evValueChanged
        ' The service-type code itself is the item key, so evValueChanged can match the same code
        ' across both service-type combos.
        If サービスリスト_単独サービス.IsEmpty Then
        Else
            For idx As Integer = 0 To サービスリスト_単独サービス.List.Length - 1
                Dim srviceCode As String = サービスリスト_単独サービス.List(idx)
                Dim tmpCombo As cComboData = New cComboData(c請求_基本.Getサービス種類名称(ToInt(srviceCode), en.Getサービス種類名称_オプション.番号つき), srviceCode)
                ' Codes 5 and 99 replace the looked-up name. For example, code "5" gives Format(5,
                ' "00") = "05", shown as "05.高齢者住宅".
                If 5 = ToInt(srviceCode) Then
                    tmpCombo = New cComboData(Format(5, "00") + ".高齢者住宅", srviceCode)
                ElseIf 99 = ToInt(srviceCode) Then
                    tmpCombo = New cComboData("99.【指定なし】", srviceCode)
                End If

                Me.cmb単独サービス_サービス種類.Items.Add(tmpCombo)
            Next
        End If

        ' 居住サービス
        Me.cmb居住サービス_サービス種類.Items.Add(New cComboData("(全てのサービス種類)", ""))
        Me.cmb居住サービス_サービス種類.SelectedIndex = 0
        AddHandler Me.cmb居住サービス_サービス種類.SelectedIndexChanged, AddressOf evValueChanged
        If サービスリスト_居住サービス.IsEmpty Then
        Else
            For idx As Integer = 0 To サービスリスト_居住サービス.List.Length - 1
                Dim srviceCode As String = サービスリスト_居住サービス.List(idx)
                Dim tmpCombo As cComboData = New cComboData(c請求_基本.Getサービス種類名称(ToInt(srviceCode), en.Getサービス種類名称_オプション.番号つき), srviceCode)
                If 5 = ToInt(srviceCode) Then
                    tmpCombo = New cComboData(Format(5, "00") + ".高齢者住宅", srviceCode)
                ElseIf 99 = ToInt(srviceCode) Then
                    tmpCombo = New cComboData("99.【指定なし】", srviceCode)
                End If

                Me.cmb居住サービス_サービス種類.Items.Add(tmpCombo)
            Next
        End If
    End Sub
    ''' <summary>
    ''' Re-entry guard: while a selection is being copied to other combos, each SelectedItem
    ''' assignment fires SelectedIndexChanged again, and this flag makes those calls return without
    ''' asking again or redrawing.
    ''' </summary>
    Private mIsコンボ更新中 As Boolean

    ''' <summary>
    ''' Shared handler for every row check box and combo; it ends with one redraw whatever the user
    ''' answers.
    ''' </summary>
    Private Sub evValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If mIsコンボ更新中 Then
            Exit Sub
        End If
        If TypeOf sender Is System.Windows.Forms.ComboBox Then
            ' サービス種類コンボ：単独、居住用
            ' 事業所コンボ：各帳票
            ' 1箇所変更したらその他も変更するか、と聞く
            Dim 内部キー As String = CType(CType(sender, System.Windows.Forms.ComboBox).SelectedItem, cComboData).内部キー

            If sender.Equals(Me.cmb居住サービス_サービス種類) OrElse sender.Equals(Me.cmb単独サービス_サービス種類) Then
                ' サービス種別
                ' 単独サービス、居住サービスコンボ
                If MsgBoxResult.Yes = MsgBox("その他のサービス種類も変更しますか？", MsgBoxStyle.Information Or MsgBoxStyle.YesNo) Then

                    mIsコンボ更新中 = True
                    Dim tmpリスト() As System.Windows.Forms.ComboBox = New System.Windows.Forms.ComboBox() _
                                {Me.cmb居住サービス_サービス種類, Me.cmb単独サービス_サービス種類}

                    For Each tmp As System.Windows.Forms.ComboBox In tmpリスト
                        ' Hidden combos are skipped. A combo with no item for the chosen key keeps
                        ' its current selection.
                        If tmp Is Nothing OrElse tmp.Visible = False Then
                            Continue For
                        End If
                        For Each itm As cComboData In tmp.Items
                            If 内部キー = itm.内部キー Then
                                tmp.SelectedItem = itm
                                Exit For
                            End If
                        Next
                    Next
                    mIsコンボ更新中 = False
                End If
            Else
                ' 事業所コンボ
                If MsgBoxResult.Yes = MsgBox("その他の事業所も変更しますか？", MsgBoxStyle.Information Or MsgBoxStyle.YesNo) Then

                    mIsコンボ更新中 = True

                    ' The Nothing slots of mComboList are skipped. The sender is included in the
                    ' loop but already shows the chosen key.
                    For Each tmp As System.Windows.Forms.ComboBox In mComboList
                        If tmp Is Nothing OrElse tmp.Visible = False Then
                            Continue For
                        End If
                        For Each itm As cComboData In tmp.Items
                            If 内部キー = itm.内部キー Then
                                tmp.SelectedItem = itm
                                Exit For
                            End If
                        Next
                    Next
                    mIsコンボ更新中 = False
                End If
            End If


        ElseIf TypeOf sender Is System.Windows.Forms.CheckBox Then
            ' 行Check
            Dim c = CType(sender, System.Windows.Forms.CheckBox)
            ' Enables or disables each combo whose Name contains the check box text; for example,
            ' a box whose text is 特定治療 controls cmb特定治療.
            For Each tmp As System.Windows.Forms.ComboBox In mComboList
                If tmp Is Nothing Then
                    Continue For
                End If

                If 0 < InStr(tmp.Name, c.Text) Then
                    tmp.Enabled = c.Checked
                End If
            Next

        End If

        s_view再表示()
    End Sub

    ''' <summary>
    ''' Bold font for the total row, owned by the form and released in Disposed.
    ''' </summary>
    Private m合計行Font As New System.Drawing.Font("Times New Roman", 11.0!, System.Drawing.FontStyle.Bold)

    Private Sub dlgTMSデータ_集計情報_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Disposed
        m合計行Font.Dispose()
    End Sub

    ''' <summary>
    ''' Rebuilds the whole grid: it creates one empty cTMS_統計情報 per row name in m行List order, passes
    ''' the current combo keys and check states to cTMS売上情報_集計, lets s_sum統計情報 fill the amounts,
    ''' then binds the list and sets row visibility.
    ''' </summary>
    Private Sub s_view再表示()
        Dim dataList = New List(Of cTMS_統計情報)
        For Each itm In m行List
            Dim d = New cTMS_統計情報
            d.名称 = itm
            dataList.Add(d)
        Next

        ' 集計オブジェクトの作成と集計
        Dim param As New cTMS売上情報_集計.cTMS集計パラメータ()
        param.selectedサービス提供費_FK事業所 = CType(cmbサービス提供費.SelectedItem, cComboData).内部キー
        param.selected付帯サービス_FK事業所 = CType(cmb付帯サービス.SelectedItem, cComboData).内部キー
        param.selected単独サービス_サービス種類 = CType(cmb単独サービス_サービス種類.SelectedItem, cComboData).内部キー
        param.selected居住サービス_サービス種類 = CType(cmb居住サービス_サービス種類.SelectedItem, cComboData).内部キー
        param.selected特定入所者サービス費_FK事業所 = CType(cmb特定入所者サービス費.SelectedItem, cComboData).内部キー
        param.selected特別療養費_FK事業所 = CType(cmb特別療養費.SelectedItem, cComboData).内部キー
        param.selected特定治療_FK事業所 = CType(cmb特定治療.SelectedItem, cComboData).内部キー

        param.isサービス提供費 = chkサービス提供費.Checked
        param.is居宅介護支援費 = chk居宅介護支援費.Checked
        param.is予防居宅介護支援費 = chk予防居宅介護支援費.Checked
        param.is医療保険分 = chk医療保険分.Checked
        param.is特定入所者サービス費 = chk特定入所者サービス費.Checked
        param.is特別療養費 = chk特別療養費.Checked
        param.is特定治療 = chk特定治療.Checked
        param.is付帯サービス = chk付帯サービス.Checked
        param.is単独サービス = chk単独サービス.Checked
        param.is居住サービス = chk居住サービス.Checked
        param.is30日超ショートステイ = chk30日超ショートステイ.Checked
        Dim tmp As New cTMS売上情報_集計(param)
        tmp.s_sum統計情報(dataList, TMSデータ_CSVリスト)

        ' 表示設定
        With Me.DataGridView1
            .DataSource = dataList
            ' Covers every row except the last; the total row is always shown. A row is shown only
            ' if its check box exists, is visible and is checked.
            For i As Integer = 0 To Me.m行List.Length - 1 - 1
                Dim ck = f_findCheckBox(m行List(i))
                If ck IsNot Nothing AndAlso ck.Visible AndAlso ck.Checked Then
                    .Rows.Item(i).Visible = True
                Else
                    ' The grid will not hide the row that holds the current cell and throws if
                    ' asked to, so the current cell is cleared first.
                    .CurrentCell = Nothing
                    .Rows.Item(i).Visible = False
                End If
            Next

            ' last row 費用欄計
            With .Rows(.Rows.Count - 1).DefaultCellStyle
                .BackColor = Color.AliceBlue
                .Font = m合計行Font
            End With
        End With
    End Sub

    Private Sub DataGridView1_行項目名表示_CellPainting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellPaintingEventArgs)
        ' A negative column index means the row header. The default header is painted first, then
        ' the row name from m行List is drawn right-aligned inside a rectangle inset by 2 pixels.
        ' Handled stops the default header text from being drawn over it.
        If e.ColumnIndex < 0 And e.RowIndex >= 0 Then
            ' Paint the border and background of the cell
            e.Paint(e.ClipBounds, DataGridViewPaintParts.All)

            'Get the cell display rectangle
            Dim cutAreaRect As Rectangle = e.CellBounds

            'Shrink the rectangle
            cutAreaRect.Inflate(-2, -2)

            ' The total row uses a bold font that is created for each paint and released by Using.
            If e.RowIndex = Me.DataGridView1.Rows.Count - 1 Then
                Using font As System.Drawing.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!, FontStyle.Bold)
                    TextRenderer.DrawText(e.Graphics, _
                                          Me.m行List(e.RowIndex), font, cutAreaRect, e.CellStyle.ForeColor, _
                                          TextFormatFlags.VerticalCenter Or _
                                          TextFormatFlags.Right)
                End Using
            Else
                TextRenderer.DrawText(e.Graphics, _
                                      Me.m行List(e.RowIndex), e.CellStyle.Font, cutAreaRect, e.CellStyle.ForeColor, _
                                      TextFormatFlags.VerticalCenter Or _
                                      TextFormatFlags.Right)
            End If

            'Mark as Handled
            e.Handled = True

        End If
        ' For data cells in a row whose name is empty, only the border and background are painted,
        ' so that row shows no amounts.
        If 0 <= e.ColumnIndex AndAlso 0 <= e.RowIndex Then
            If (e.PaintParts And DataGridViewPaintParts.ContentForeground) = DataGridViewPaintParts.ContentForeground Then
                If "" = Me.m行List(e.RowIndex) Then

                    ' Paint everything except the foreground of the cell.
                    Dim paintPartsWithoutForeground As DataGridViewPaintParts = e.PaintParts And Not DataGridViewPaintParts.ContentForeground
                    e.Paint(e.ClipBounds, paintPartsWithoutForeground)

                    ' Handle the painting of the cell foreground yourself.
                    e.Handled = True
                End If
            End If
        End If
    End Sub
#End Region

    ''' <summary>
    ''' One grid row. 名称 is a public field, so it is not bound as a column; the Integer properties
    ''' become the grid's columns.
    ''' </summary>
    Public Class cTMS_統計情報
        Public 名称 As String
        Public Property 費用合計 As Integer
        Public Property 保険請求額 As Integer
        Public Property 公費請求額 As Integer
        Public Property 利用者負担額 As Integer
        Public Property 限度額超過分 As Integer
        Public Property 社福軽減額 As Integer
        Public Property 制度３軽減額 As Integer
        Public Property 利用者分総額 As Integer

        Public Overrides Function ToString() As String
            Dim sb = New System.Text.StringBuilder

            ' 名称: プロパティをすべて出力
            sb.Append("名称:")
            sb.Append(名称)
            sb.Append(Space(1))
            ' Lists every public property, cast to Integer. Adding a property of another type
            ' would make DirectCast throw. Output looks like "名称:X 費用合計:100 …".
            For Each tmp In Me.GetType().GetMembers()
                If tmp.MemberType = System.Reflection.MemberTypes.Property Then
                    Dim tmpVal As Integer = DirectCast(CType(tmp, System.Reflection.PropertyInfo).GetValue(Me, Nothing), Integer)
                    sb.Append(tmp.Name)
                    sb.Append(":")
                    sb.Append(tmpVal)
                    sb.Append(Space(1))
                End If
            Next

            Return sb.ToString()
        End Function
    End Class

End Class
