''' <summary>
''' Print choices of the use/provision slips and their attachments: the month, which users (all,
''' the one picked in the user list, one care manager's), the documents, per-office printing,
''' shading, copies and privacy masking. ApplySettings hands them to the printers through
''' PropRes and c印刷_利用提供票_別表's 一括印刷_ fields and keeps the lasting ones in PropIni;
''' with no document chosen it sets Is一括印刷_取消し and the dialog stays open.
''' Used modal (the attachment print of a schedule, the fax dialog) and as the batch dialog of
''' c印刷ダイアログ_一括_提供票や別表など.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public Class dlg利用提供票別表印刷
    Inherits System.Windows.Forms.Form

    ''' <summary>Set when OK was pressed with nothing to print; the batch controller then ignores that OK once.</summary>
    Public Is一括印刷_取消し As Boolean
    ''' <summary>
    ''' Set by InitControls; ApplySettings tells fax mode apart by whether cmb部数 is enabled.
    ''' </summary>
    Private mIsFax送信モード As Boolean

    Friend WithEvents lbl利用者 As System.Windows.Forms.Label
    ''' <summary>
    ''' Filled with cComboData items by InitControls; ApplySettings converts the selected item's
    ''' 内部キー with CDate.
    ''' </summary>
    Friend WithEvents cmb対象年月 As System.Windows.Forms.ComboBox
    Friend WithEvents radio全利用者 As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' With this option, ApplySettings takes the user selected in mFirstCare_共通情報 when OK is
    ''' pressed, not when the dialog opened.
    ''' </summary>
    Friend WithEvents radio利用者指定印刷 As System.Windows.Forms.RadioButton
    Friend WithEvents radio担当者指定 As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' Each item carries a 職員コード as its value, read back through cComboData._pValue.
    ''' </summary>
    Friend WithEvents cmb担当者 As System.Windows.Forms.ComboBox
    Friend WithEvents chk利用票 As System.Windows.Forms.CheckBox
    Friend WithEvents chk利用票別表 As System.Windows.Forms.CheckBox
    Friend WithEvents chk提供票 As System.Windows.Forms.CheckBox
    Friend WithEvents chk提供票別表 As System.Windows.Forms.CheckBox
    Friend WithEvents chkカレンダー As System.Windows.Forms.CheckBox
    Friend WithEvents chk月間予定表 As System.Windows.Forms.CheckBox
    Friend WithEvents chk事業所別 As System.Windows.Forms.CheckBox
    Friend WithEvents chk事業所ごと1部 As System.Windows.Forms.CheckBox
    Friend WithEvents chk保険外サービス As System.Windows.Forms.CheckBox
    Friend WithEvents chk公費 As System.Windows.Forms.CheckBox
    Friend WithEvents chk小多機能サービス種別表示 As System.Windows.Forms.CheckBox
    Friend WithEvents chk福祉用具で商品名を印刷 As System.Windows.Forms.CheckBox
    Friend WithEvents chkプランが暫定は印刷しない As System.Windows.Forms.CheckBox
    Friend WithEvents chk支援事業所ごと As System.Windows.Forms.CheckBox
    Friend WithEvents cmb網掛け As System.Windows.Forms.ComboBox
    Friend WithEvents cmb個人情報保護 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbソート順 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb部数 As System.Windows.Forms.ComboBox
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lbl利用者 = New System.Windows.Forms.Label
        Me.cmb対象年月 = New System.Windows.Forms.ComboBox
        Me.radio全利用者 = New System.Windows.Forms.RadioButton
        Me.radio利用者指定印刷 = New System.Windows.Forms.RadioButton
        Me.radio担当者指定 = New System.Windows.Forms.RadioButton
        Me.cmb担当者 = New System.Windows.Forms.ComboBox
        Me.chk利用票 = New System.Windows.Forms.CheckBox
        Me.chk利用票別表 = New System.Windows.Forms.CheckBox
        Me.chk提供票 = New System.Windows.Forms.CheckBox
        Me.chk提供票別表 = New System.Windows.Forms.CheckBox
        Me.chkカレンダー = New System.Windows.Forms.CheckBox
        Me.chk月間予定表 = New System.Windows.Forms.CheckBox
        Me.chk事業所別 = New System.Windows.Forms.CheckBox
        Me.chk事業所ごと1部 = New System.Windows.Forms.CheckBox
        Me.chk保険外サービス = New System.Windows.Forms.CheckBox
        Me.chk公費 = New System.Windows.Forms.CheckBox
        Me.chk小多機能サービス種別表示 = New System.Windows.Forms.CheckBox
        Me.chk福祉用具で商品名を印刷 = New System.Windows.Forms.CheckBox
        Me.chkプランが暫定は印刷しない = New System.Windows.Forms.CheckBox
        Me.chk支援事業所ごと = New System.Windows.Forms.CheckBox
        Me.cmb網掛け = New System.Windows.Forms.ComboBox
        Me.cmb個人情報保護 = New System.Windows.Forms.ComboBox
        Me.cmbソート順 = New System.Windows.Forms.ComboBox
        Me.cmb部数 = New System.Windows.Forms.ComboBox
        Me.OK_Button = New System.Windows.Forms.Button
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.SuspendLayout()
        Dim y As Integer = 14
        Me.lbl利用者.AutoSize = True
        Me.lbl利用者.Location = New System.Drawing.Point(20, y)
        Me.lbl利用者.Name = "lbl利用者"
        Me.lbl利用者.Text = "すべての利用者"
        Me.Controls.Add(Me.lbl利用者)
        Me.cmb対象年月.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb対象年月.Location = New System.Drawing.Point(300, y - 4)
        Me.cmb対象年月.Name = "cmb対象年月"
        Me.cmb対象年月.Size = New System.Drawing.Size(150, 20)
        Me.Controls.Add(Me.cmb対象年月)
        y += 28
        Dim radios As System.Windows.Forms.RadioButton() = {Me.radio全利用者, Me.radio利用者指定印刷, Me.radio担当者指定}
        Dim rtexts As String() = {"全利用者", "利用者指定", "担当者指定"}
        For i As Integer = 0 To 2
            radios(i).AutoSize = True
            radios(i).Location = New System.Drawing.Point(20 + i * 100, y)
            radios(i).Text = rtexts(i)
            Me.Controls.Add(radios(i))
        Next
        Me.radio全利用者.Name = "radio全利用者" : Me.radio利用者指定印刷.Name = "radio利用者指定印刷" : Me.radio担当者指定.Name = "radio担当者指定"
        Me.radio全利用者.Checked = True
        Me.cmb担当者.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb担当者.Location = New System.Drawing.Point(320, y - 2)
        Me.cmb担当者.Name = "cmb担当者"
        Me.cmb担当者.Size = New System.Drawing.Size(130, 20)
        Me.Controls.Add(Me.cmb担当者)
        y += 32
        Dim checks As System.Windows.Forms.CheckBox() = {Me.chk利用票, Me.chk利用票別表, Me.chk提供票, Me.chk提供票別表, Me.chkカレンダー, Me.chk月間予定表, _
                                                         Me.chk事業所別, Me.chk事業所ごと1部, Me.chk保険外サービス, Me.chk公費, Me.chk小多機能サービス種別表示, _
                                                         Me.chk福祉用具で商品名を印刷, Me.chkプランが暫定は印刷しない, Me.chk支援事業所ごと}
        Dim names As String() = {"chk利用票", "chk利用票別表", "chk提供票", "chk提供票別表", "chkカレンダー", "chk月間予定表", "chk事業所別", "chk事業所ごと1部", _
                                 "chk保険外サービス", "chk公費", "chk小多機能サービス種別表示", "chk福祉用具で商品名を印刷", "chkプランが暫定は印刷しない", "chk支援事業所ごと"}
        Dim ctexts As String() = {"利用票", "利用票別表", "提供票", "提供票別表", "カレンダー", "月間予定表", "サービス事業所別に印刷", "事業所ごとに1部", _
                                  "保険外サービスも印刷", "公費を印刷", "小規模多機能のサービス種別を表示", "福祉用具は商品名を印刷", "プランが暫定のときは印刷しない", "支援事業所ごとに並べる"}
        For i As Integer = 0 To checks.Length - 1
            checks(i).AutoSize = True
            checks(i).Location = New System.Drawing.Point(20 + (i Mod 2) * 220, y + (i \ 2) * 24)
            checks(i).Name = names(i)
            checks(i).Text = ctexts(i)
            Me.Controls.Add(checks(i))
        Next
        y += ((checks.Length + 1) \ 2) * 24 + 8
        Dim combos As System.Windows.Forms.ComboBox() = {Me.cmb網掛け, Me.cmb個人情報保護, Me.cmbソート順, Me.cmb部数}
        Dim cnames As String() = {"cmb網掛け", "cmb個人情報保護", "cmbソート順", "cmb部数"}
        Dim caps As String() = {"網掛け", "個人情報", "並び順", "印刷部数"}
        For i As Integer = 0 To combos.Length - 1
            Dim cap As New System.Windows.Forms.Label
            cap.AutoSize = True
            cap.Location = New System.Drawing.Point(20 + (i Mod 2) * 220, y + (i \ 2) * 28 + 4)
            cap.Text = caps(i)
            Me.Controls.Add(cap)
            combos(i).DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            combos(i).Location = New System.Drawing.Point(90 + (i Mod 2) * 220, y + (i \ 2) * 28)
            combos(i).Name = cnames(i)
            combos(i).Size = New System.Drawing.Size(130, 20)
            Me.Controls.Add(combos(i))
        Next
        Me.cmb網掛け.Items.AddRange(New Object() {"濃い", "薄い", "なし"})
        Me.cmb個人情報保護.Items.AddRange(New Object() {"そのまま印刷", "一部虫食い", "全部墨塗り"})
        Me.cmbソート順.Items.AddRange(New Object() {"氏名順", "被保険者番号順"})
        Me.cmb部数.Items.AddRange(New Object() {"1部", "2部", "3部", "4部", "5部"})
        y += 64
        Me.OK_Button.Location = New System.Drawing.Point(270, y)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(90, 23)
        Me.OK_Button.Text = "次へ(プレビュー)"
        Me.Cancel_Button.Location = New System.Drawing.Point(366, y)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(85, 23)
        Me.Cancel_Button.Text = "キャンセル"
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.Cancel_Button)
        Me.AcceptButton = Me.OK_Button
        Me.CancelButton = Me.Cancel_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(470, y + 40)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlg利用提供票別表印刷"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "利用票・提供票・別表などの印刷"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    ''' <summary>Fills the month and staff lists and shows the current choices.</summary>
    Public Sub InitControls(ByVal isFax送信モード As Boolean)
        mIsFax送信モード = isFax送信モード
        c統計情報.MakeCombo基準年月(cmb対象年月, 0)
        cmb担当者.Items.Clear()
        ' Each item shows "姓 名" and holds the 職員コード, so two staff with the same name still map to
        ' different codes.
        For Each s As cデータ_登録_職員 In cデータ_基本.MakeリストOf基本データ(Of cデータ_登録_職員)("M_登録情報_職員", "", "")
            cmb担当者.Items.Add(New cComboData(s.職員名称_姓 & " " & s.職員名称_名, s.職員コード))
        Next
        ' With no staff registered, nothing is selected, and 担当者指定 then hands on whatever _pValue
        ' gives for an empty selection.
        If cmb担当者.Items.Count > 0 Then cmb担当者.SelectedIndex = 0
        ' PropRes keeps most document flags as integers: any nonzero value shows as checked, and
        ' ApplySettings writes back only 1 or 0.
        chk利用票.Checked = (0 <> PropRes.DlgPrintRiyohyo)
        chk利用票別表.Checked = (0 <> PropRes.DlgPrintRiyoBepyo)
        chk提供票.Checked = (0 <> PropRes.DlgPrintTeikyohyo)
        chk提供票別表.Checked = (0 <> PropRes.DlgPrintTeikyoBepyo)
        chkカレンダー.Checked = (0 <> PropRes.DlgPrintCalendar)
        chk月間予定表.Checked = PropRes.DlgPrint月間予定表
        chk事業所別.Checked = (0 <> PropRes.DlgPrintByJigyosyo)
        chk事業所ごと1部.Checked = PropRes.DlgPrintBy1CopyByJigyosyo
        chk保険外サービス.Checked = (0 <> PropRes.DlgPrintSyurui99)
        chk公費.Checked = (0 <> PropRes.DlgPrintKohi)
        chk小多機能サービス種別表示.Checked = PropRes.Is小多機能サービス種別表示
        ' When hidden, the box still holds the PropRes value, so ApplySettings writes that value
        ' back unchanged.
        chk小多機能サービス種別表示.Visible = fc.Is小規模多機能版_認証済み
        chk福祉用具で商品名を印刷.Checked = PropIni.PrintOption利用提供票_福祉用具で商品名を印刷
        chkプランが暫定は印刷しない.Checked = PropIni.PrintOption利用提供票別表_プランが暫定のときは印刷しない
        chk支援事業所ごと.Checked = PropIni.PrintOption利用提供票別表_支援事業所ごと
        ' Clamps the stored value to the three shading items (濃い, 薄い, なし): a stored 7 shows なし
        ' (index 2), and -1 shows 濃い (index 0).
        cmb網掛け.SelectedIndex = Math.Min(Math.Max(PropRes.DlgPrintAmikake, 0), 2)
        ' The enum value is used directly as the index, and ApplySettings casts the index back, so
        ' the item order must follow the enum values.
        cmb個人情報保護.SelectedIndex = CInt(PropIni.PrintOption個人情報印刷抑止)
        ' Any stored value other than 氏名順 shows as 被保険者番号順.
        cmbソート順.SelectedIndex = If(PropIni.PrintOption利用提供票別表_一括印刷ソート順_氏名Or被保険者番号 = en.印刷_ソート順.氏名順, 0, 1)
        ' Clamps to 1..5 copies and shifts to a zero-based index: a stored 0 shows "1部" (index 0),
        ' and 8 shows "5部" (index 4).
        cmb部数.SelectedIndex = Math.Min(Math.Max(PropIni.PrintOption利用提供票別表_印刷部数, 1), 5) - 1
        ' A fax goes out once, so the copies choice is left out.
        cmb部数.Enabled = Not isFax送信モード
    End Sub

    ''' <summary>Hands the choices to the printers; sets Is一括印刷_取消し when no document is chosen.</summary>
    Public Sub ApplySettings()
        ' Only the six document boxes count here; option boxes such as 公費 or 事業所別 alone do not
        ' make anything printable.
        Is一括印刷_取消し = Not (chk利用票.Checked OrElse chk利用票別表.Checked OrElse chk提供票.Checked OrElse chk提供票別表.Checked OrElse chkカレンダー.Checked OrElse chk月間予定表.Checked)
        If Is一括印刷_取消し Then
            MsgBox("印刷する帳票を選んでください")
            ' Leaves before anything is written, so PropRes, PropIni and the 一括印刷_ fields keep
            ' their earlier values.
            Exit Sub
        End If
        PropRes.DlgPrintRiyohyo = If(chk利用票.Checked, 1, 0)
        PropRes.DlgPrintRiyoBepyo = If(chk利用票別表.Checked, 1, 0)
        PropRes.DlgPrintTeikyohyo = If(chk提供票.Checked, 1, 0)
        PropRes.DlgPrintTeikyoBepyo = If(chk提供票別表.Checked, 1, 0)
        PropRes.DlgPrintCalendar = If(chkカレンダー.Checked, 1, 0)
        PropRes.DlgPrint月間予定表 = chk月間予定表.Checked
        PropRes.DlgPrintByJigyosyo = If(chk事業所別.Checked, 1, 0)
        PropRes.DlgPrintBy1CopyByJigyosyo = chk事業所ごと1部.Checked
        PropRes.DlgPrintSyurui99 = If(chk保険外サービス.Checked, 1, 0)
        PropRes.DlgPrintKohi = If(chk公費.Checked, 1, 0)
        PropRes.Is小多機能サービス種別表示 = chk小多機能サービス種別表示.Checked
        ' The index is written as is; InitControls clamps it when reading it back.
        PropRes.DlgPrintAmikake = cmb網掛け.SelectedIndex
        PropIni.PrintOption個人情報印刷抑止 = CType(cmb個人情報保護.SelectedIndex, en.印刷_セキュリティ考慮)
        ' The masking choice is kept in PropIni and also passed to the print run through PropRes.
        PropRes.IsDlgPrintSecretType = PropIni.PrintOption個人情報印刷抑止
        PropIni.PrintOption利用提供票_福祉用具で商品名を印刷 = chk福祉用具で商品名を印刷.Checked
        PropRes.DlgPrint利用提供票_福祉用具で商品名を印刷 = chk福祉用具で商品名を印刷.Checked
        ' In fax mode the stored copy count is left alone and this run prints one copy; otherwise,
        ' for example, "3部" (index 2) stores 3 and prints 3.
        If cmb部数.Enabled Then PropIni.PrintOption利用提供票別表_印刷部数 = cmb部数.SelectedIndex + 1
        PropRes.DlgPrint利用提供票別表_印刷部数 = If(cmb部数.Enabled, cmb部数.SelectedIndex + 1, 1)
        PropIni.PrintOption利用提供票別表_プランが暫定のときは印刷しない = chkプランが暫定は印刷しない.Checked
        PropIni.PrintOption利用提供票別表_支援事業所ごと = chk支援事業所ごと.Checked
        PropIni.PrintOption利用提供票別表_一括印刷ソート順_氏名Or被保険者番号 = If(cmbソート順.SelectedIndex = 0, en.印刷_ソート順.氏名順, en.印刷_ソート順.被保険者番号順)

        ' With no month selected, 一括印刷_対象年月_YMD and DlgPrintTaisyoNengetu keep their earlier
        ' values.
        If cmb対象年月.SelectedItem IsNot Nothing Then
            c印刷_利用提供票_別表.一括印刷_対象年月_YMD = CDate(CType(cmb対象年月.SelectedItem, cComboData).内部キー)
            PropRes.DlgPrintTaisyoNengetu = c印刷_利用提供票_別表.一括印刷_対象年月_YMD
        End If
        c印刷_利用提供票_別表.一括印刷_Is利用者指定 = radio利用者指定印刷.Checked
        c印刷_利用提供票_別表.一括印刷_利用者指定時のKey = If(radio利用者指定印刷.Checked, mFirstCare_共通情報.Selected利用者Key, "")
        c印刷_利用提供票_別表.一括印刷_Is担当者指定 = radio担当者指定.Checked
        c印刷_利用提供票_別表.一括印刷_担当者指定時のCode = If(radio担当者指定.Checked, cComboData._pValue(cmb担当者), "")
        ' This reads the PropIni value that was set a few lines above from cmbソート順.
        c印刷_利用提供票_別表.一括印刷_ソート順 = PropIni.PrintOption利用提供票別表_一括印刷ソート順_氏名Or被保険者番号
        c印刷_利用提供票_別表.一括印刷_ソート支援事業所ごと = chk支援事業所ごと.Checked
        c印刷_利用提供票_別表.一括印刷_Isプランが暫定は印刷しない = chkプランが暫定は印刷しない.Checked
    End Sub

    Private Sub OK_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ApplySettings()
        ' Setting DialogResult closes only a modal form; when the form is shown modeless, OK
        ' leaves it open here.
        If Not Is一括印刷_取消し AndAlso Me.Modal Then Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        ' When the form is shown modeless, Cancel does nothing here.
        If Me.Modal Then Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
End Class
