' Collects the options for the 特定集中減算 list and writes them into the shared members of
' c印刷_特定集中減算一覧表 when OK is pressed, so the caller should check DialogResult before printing.
' InitControls must run before the dialog is shown because it fills the combos and attaches the
' month handler. Two radio buttons switch between individual and batch mode, and each mode enables
' its own group of inputs.
Option Strict On

Public Class dlg特定集中減算印刷

    Private Sub OK_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        ' Fills every setting from the individual-mode controls first; in batch mode some of them
        ' are overwritten below.
        c印刷_特定集中減算一覧表.サービス種類 = CType(cmbサービス種類選択.SelectedItem, cComboData).内部キー
        c印刷_特定集中減算一覧表.開始年月_1日 = CDate(CType(cmb年月から.SelectedItem, cComboData).内部キー)
        c印刷_特定集中減算一覧表.期間数 = fc.ToInt(DirectCast(cmb期間.SelectedItem, String), False)
        c印刷_特定集中減算一覧表.Is申請中も対象 = chk申請中の利用者も対象とする.Checked
        c印刷_特定集中減算一覧表.Is一括印刷 = radio一括計算.Checked

        ' Batch mode ignores the service-type and period combos: it clears the service type, reads
        ' the period count from PropIni and takes the month from the batch combo.
        If c印刷_特定集中減算一覧表.Is一括印刷 Then
            c印刷_特定集中減算一覧表.サービス種類 = ""
            c印刷_特定集中減算一覧表.期間数 = PropIni.GetDebug特定集中減算一覧表_報告書_期間数
            c印刷_特定集中減算一覧表.開始年月_1日 = CDate(CType(cmb年月から_一括計算用.SelectedItem, cComboData).内部キー)

            ' A start of April 2012 forces 5 periods, matching the "５ヶ月間" label shown for that
            ' month.
            If #4/1/2012# = c印刷_特定集中減算一覧表.開始年月_1日 Then
                c印刷_特定集中減算一覧表.期間数 = 5
            End If
        End If

        Me.DialogResult = System.Windows.Forms.DialogResult.OK

        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Public Sub InitControls()
        Me.Height = 302
        '---------------------------------------------------------------------------
        'サービス種類コンボボックス
        c印刷_特定集中減算一覧表.全サービス種類リスト = "11,15,17,12,13,14,16,21,22,23,31,27,61,62,63,64,65,66,67,24,25,26,34,71,72,73,38,76,77,28,74,39,75"

        With Me.cmbサービス種類選択.Items
            ' The empty key for "すべて" is the same empty value that batch mode assigns.
            .Add(New cComboData("すべて", ""))
            .Add(New cComboData("11.訪問介護", "11"))
            .Add(New cComboData("15.通所介護", "15"))
            .Add(New cComboData("17.福祉用具貸与", "17"))

        End With
        cmbサービス種類選択.SelectedIndex = 0

        '---------------------------------------------------------------------------
        'コンボボックス
        c統計情報.MakeCombo基準年月(cmb年月から, 0)
        c統計情報.MakeCombo基準年月(cmb年月から_一括計算用, 0)

        ' The handler is attached only afterwards, so the label for the initial selection is set
        ' here.
        If Me.cmb年月から_一括計算用.SelectedItem Is Nothing = False Then
            If #4/1/2012# = CDate(CType(Me.cmb年月から_一括計算用.SelectedItem, cComboData).内部キー) Then
                Me.Label5.Text = "５ヶ月間"
            End If
        End If


        AddHandler cmb年月から_一括計算用.SelectedIndexChanged, AddressOf dlgCmb年月から_一括計算用Click

        cmb期間.SelectedIndex = 0

        ' Setting Checked in code does not pass through the Click handlers, so GroupBox3 is
        ' disabled directly to match.
        radio個別計算.Checked = True
        GroupBox3.Enabled = False

        '--------------------------------------------------------------------------
        'チェックボックス
        chk申請中の利用者も対象とする.Checked = PropIni.Is特定集中減算_申請中を含む


        '-------------------------------------------------------------------------
        'ウィンドウの位置決定
        fc.aシステム関係.センタリング_ウィンドウ(Me)

    End Sub
    Private Sub dlgCmb年月から_一括計算用Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Any month other than April 2012, or no selection at all, shows six months.
        If Me.cmb年月から_一括計算用.SelectedItem IsNot Nothing AndAlso #4/1/2012# = CDate(CType(Me.cmb年月から_一括計算用.SelectedItem, cComboData).内部キー) Then
            Me.Label5.Text = "５ヶ月間"
        Else
            Me.Label5.Text = "６ヶ月間"
        End If
    End Sub
    Private Sub radio個別計算_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radio個別計算.Click
        GroupBox1.Enabled = True
        GroupBox3.Enabled = False
    End Sub

    ''' <summary>
    ''' Batch mode disables GroupBox1 and enables GroupBox3, the reverse of individual mode.
    ''' </summary>
    Private Sub radio一括計算_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radio一括計算.Click
        GroupBox1.Enabled = False
        GroupBox3.Enabled = True
    End Sub
End Class
