''' <summary>
''' Shows the print options dialog for the user list. On load it clears the two shared selection
''' fields and fills the care-level, staff, target-month and service-type lists. Earlier choices are
''' restored from PropIni, and the staff list starts on the login user. On OK it writes the radio
''' option back to PropIni and copies the internal keys of the chosen staff and care level into the
''' shared fields.
''' </summary>
Public Class d利用者一覧印刷
    Public Shared 選択済み_担当者コード As String
    Public Shared 選択済み_要介護度 As String

    Private Sub d利用者一覧印刷_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Cleared on every load, so a value from an earlier opening does not stay in the shared
        ' fields when OK is not pressed.
        d利用者一覧印刷.選択済み_担当者コード = ""
        d利用者一覧印刷.選択済み_要介護度 = ""
        RadioButton3.Checked = PropIni.PrintOption利用者一覧_フリガナのかわりに独居などを印刷する
        ComboBox3.Items.Clear()
        ' The empty key stands for no care-level filter; index 0 is chosen below.
        ComboBox3.Items.Add(New cComboData("(全要介護度)", ""))
        ComboBox3.Items.Add(New cComboData("要支援１", "要支援１"))
        ComboBox3.Items.Add(New cComboData("要支援２", "要支援２"))
        ComboBox3.Items.Add(New cComboData("要介護１", "要介護１"))
        ComboBox3.Items.Add(New cComboData("要介護２", "要介護２"))
        ComboBox3.Items.Add(New cComboData("要介護３", "要介護３"))
        ComboBox3.Items.Add(New cComboData("要介護４", "要介護４"))
        ComboBox3.Items.Add(New cComboData("要介護５", "要介護５"))
        ComboBox3.SelectedIndex = 0
        Dim 選択 As cComboData
        Dim SQL As New cSqlString
        ' Collects the staff IDs of valid cached users that have one, so the staff list offers
        ' only staff with such users.
        For Each t As cCashRiyosya In mCashManager.mRiyosya
            If t Is Nothing Then Continue For
            If t.IsYuko = False Then Continue For
            If "" <> t.TantosyaId Then
                SQL.Add(t.TantosyaId, True, "", ",", "")
            End If
        Next
        選択 = Nothing
        ComboBox2.Items.Clear()
        ComboBox2.Items.Add(New cComboData("(全担当者)", ""))
        For Each tantosyaId As String In SQL.List
            Dim t As cデータ_ログイン = mCashManager.Get職員情報(tantosyaId)
            ' Staff whose code comes back empty are left out of the list.
            If "" <> t.SyokuinCode Then
                Dim d As New cComboData(t.氏名, t.SyokuinCode)
                ComboBox2.Items.Add(d)
                ' The login user is preselected if listed; otherwise index 0, all staff.
                If t.SyokuinCode = PropRes.LoginUserId Then
                    選択 = d
                End If
            End If
        Next
        If 選択 Is Nothing Then
            ComboBox2.SelectedIndex = 0
        Else
            ComboBox2.SelectedItem = 選択
        End If
        'サービスのない人は除外
        chk自社サービス提供なし.Checked = PropIni.PrintOption利用者台帳_自社サービス提供なし
        '対象月
        選択 = Nothing
        ' Months run newest first, from five months ahead down to 36 back, and the loop stops at
        ' the first month before April 2012.
        For i As Integer = 5 To -36 Step -1
            Dim yyyymm As Integer = fc.d日付関係.西暦YM_Int(fc.d日付関係.翌月または前月(fc.d日付関係.当日(), i))
            If yyyymm < fc.d日付関係.西暦YM_Int(#4/1/2012#) Then
                Exit For
            End If
            Dim c As New cComboData(fc.d日付関係.和暦YM(fc.d日付関係.西暦YM_Int2Date月初(yyyymm), False), CStr(yyyymm))
            cmb対象年月.Items.Add(c)
            ' A saved month in range wins: if it is older than today, the current month (i = 0) is
            ' picked first and then replaced.
            If 0 < PropIni.PrintOption利用者一覧_対象年月 AndAlso yyyymm = PropIni.PrintOption利用者一覧_対象年月 Then
                選択 = c
            Else
                If i = 0 AndAlso 選択 Is Nothing Then
                    選択 = c
                End If
            End If
        Next
        If 選択 IsNot Nothing Then
            cmb対象年月.SelectedItem = 選択
        End If
        選択 = Nothing
        ' Widened by 30 so the longer numbered service names fit.
        cmbサービス種類.DropDownWidth = cmbサービス種類.DropDownWidth + 30
        cmbサービス種類.Items.Add(New cComboData("(サービス種類を指定しない)", ""))
        For Each 種類 As Integer In New Integer() {11, 12, 13, 14, 15, 16, 17, 31, 71, 72, 73, 76, 77, 21, 22, 23, 27, 28, 38}
            Dim c As New cComboData(c請求_基本.Getサービス種類名称(種類, en.Getサービス種類名称_オプション.番号つき), CStr(種類))
            cmbサービス種類.Items.Add(c)
            If 0 < PropIni.PrintOption利用者一覧_サービス種類 AndAlso 種類 = PropIni.PrintOption利用者一覧_サービス種類 Then
                選択 = c
            End If
        Next
        If 選択 IsNot Nothing Then
            cmbサービス種類.SelectedItem = 選択
        Else
            cmbサービス種類.SelectedIndex = 0
        End If
        chk当月が誕生日の利用者のみ.Checked = PropIni.PrintOption利用者一覧_対象月が誕生月の利用者のみ印刷する
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        PropIni.PrintOption利用者一覧_フリガナのかわりに独居などを印刷する = RadioButton3.Checked
        ' An empty key here means all staff or all care levels.
        d利用者一覧印刷.選択済み_担当者コード = CType(ComboBox2.SelectedItem, cComboData).内部キー
        d利用者一覧印刷.選択済み_要介護度 = CType(ComboBox3.SelectedItem, cComboData).内部キー
    End Sub

End Class
