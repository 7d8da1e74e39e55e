' A print-settings dialog for a results summary. InitControls must run before the dialog is shown:
' it sets today's date, fills the start-month combo, sets the month count to 1, and enables and
' pre-checks each service box from the flag array returned by m認証.Get新認証番号. On OK, the date,
' start-month key, month count and every checkbox state are copied into c印刷_実績集計印刷, and the dialog
' closes with DialogResult.OK. A later caller can then read those values.
Imports System.Windows.Forms

Public Class dlg実績集計印刷

  Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

    ' OK is refused only when all twelve service boxes are unchecked; one checked box is enough to
    ' continue.
    If (chk訪問介護.Checked = False) And _
        (chk訪問入浴介護.Checked = False) And _
        (chk訪問看護.Checked = False) And _
        (chk訪問リハビリ.Checked = False) And _
        (chk通所介護.Checked = False) And _
        (chk通所リハビリ.Checked = False) And _
        (chk福祉用具貸与.Checked = False) And _
        (chk認知症対応型通所介護.Checked = False) And _
        (chk居宅療養管理指導.Checked = False) And _
        (chk複合型サービス.Checked = False) And _
        (chk定期巡回.Checked = False) And _
        (chk小規模多機能.Checked = False) Then
      MsgBox("サービスを選択してください")
      Return
    End If

    ' The print date is stored twice, in the print settings and in PropRes.DlgPrintDate.
    c印刷_実績集計印刷.印刷日付 = MyDate1._My日付
    PropRes.DlgPrintDate = MyDate1._My日付

    ' This needs a selected combo item. With none, CType returns Nothing and reading 内部キー throws,
    ' which is why InitControls fills the combo first.
    c印刷_実績集計印刷.集計開始年月 = CType(cmb年月から.SelectedItem, cComboData).内部キー
    c印刷_実績集計印刷.期間数 = num月間.Value

    c印刷_実績集計印刷.Is保険者毎 = (chk保険者分割.Checked)
    c印刷_実績集計印刷.Is訪問介護 = chk訪問介護.Checked
    c印刷_実績集計印刷.Is通所介護 = chk通所介護.Checked
    c印刷_実績集計印刷.Is通所リハビリ = chk通所リハビリ.Checked

    c印刷_実績集計印刷.Is訪問介護 = chk訪問介護.Checked
    c印刷_実績集計印刷.Is訪問入浴 = chk訪問入浴介護.Checked
    c印刷_実績集計印刷.Is訪問リハビリ = chk訪問リハビリ.Checked
    c印刷_実績集計印刷.Is訪問看護 = chk訪問看護.Checked
    c印刷_実績集計印刷.Is通所介護 = chk通所介護.Checked
    c印刷_実績集計印刷.Is通所リハビリ = chk通所リハビリ.Checked
    c印刷_実績集計印刷.Is福祉用具貸与 = chk福祉用具貸与.Checked
    c印刷_実績集計印刷.Is居宅療養管理指導 = chk居宅療養管理指導.Checked
    c印刷_実績集計印刷.Is認知症対応型通所介護 = chk認知症対応型通所介護.Checked
    c印刷_実績集計印刷.Is複合型サービス = chk複合型サービス.Checked
    c印刷_実績集計印刷.Is小規模多機能 = chk小規模多機能.Checked
    c印刷_実績集計印刷.Is定期巡回 = chk定期巡回.Checked
    c印刷_実績集計印刷.Is無効検索 = (chk無効.Checked)
    c印刷_実績集計印刷.Is連続して印刷 = chk連続印刷.Checked


    ' DialogResult is set before Close so the code that opened the dialog sees OK.
    Me.DialogResult = System.Windows.Forms.DialogResult.OK
    Me.Close()
  End Sub

  Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
    Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
    Me.Close()
  End Sub

  Public Sub InitControls()
    ' The array holds indices 0 to 100, and only 11–17, 31, 72, 73, 76 and 77 are read below.
    Dim auth(100) As Boolean
    MyDate1._My日付 = Now()
    c統計情報.MakeCombo基準年月(cmb年月から, 0)
    num月間.Value = 1

    m認証.Get新認証番号(auth)

    ' Each box is enabled and checked from the same flag. A service without its flag starts
    ' unchecked and cannot be ticked, so if no flags are set, OK always stops at the
    ' empty-selection check.
    chk訪問介護.Enabled = auth(11)
    chk訪問介護.Checked = auth(11)

    chk訪問入浴介護.Enabled = auth(12)
    chk訪問入浴介護.Checked = auth(12)

    chk訪問看護.Enabled = auth(13)
    chk訪問看護.Checked = auth(13)

    chk訪問リハビリ.Enabled = auth(14)
    chk訪問リハビリ.Checked = auth(14)

    chk通所介護.Enabled = auth(15)
    chk通所介護.Checked = auth(15)

    chk通所リハビリ.Enabled = auth(16)
    chk通所リハビリ.Checked = auth(16)

    chk福祉用具貸与.Enabled = auth(17)
    chk福祉用具貸与.Checked = auth(17)

    chk居宅療養管理指導.Enabled = auth(31)
    chk居宅療養管理指導.Checked = auth(31)

    chk認知症対応型通所介護.Enabled = auth(72)
    chk認知症対応型通所介護.Checked = auth(72)

    chk小規模多機能.Enabled = auth(73)
    chk小規模多機能.Checked = auth(73)

    chk定期巡回.Enabled = auth(76)
    chk定期巡回.Checked = auth(76)

    chk複合型サービス.Enabled = auth(77)
    chk複合型サービス.Checked = auth(77)


  End Sub

  ''' <summary>
  ''' Only the service boxes are cleared, disabled ones included. The split, invalid-search and
  ''' continuous-print boxes keep their state.
  ''' </summary>
  Private Sub btnCheckFalse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCheckFalse.Click
    For Each chk As CheckBox In New CheckBox() _
             {chk訪問介護, chk訪問入浴介護, chk訪問看護, chk訪問リハビリ, chk通所介護,
              chk通所リハビリ, chk福祉用具貸与, chk居宅療養管理指導, chk認知症対応型通所介護, chk小規模多機能, chk複合型サービス, chk定期巡回}
      chk.Checked = False
    Next

  End Sub
End Class
