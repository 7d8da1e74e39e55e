' Dialog that lists the distinct plan keys in T_予定管理_居宅週間 for the user in FK_利用者, newest first,
' labelled by the year-month taken from each key. The caller sets FK_利用者 before showing it, and
' after OK reads the chosen key from 選択後_週間_FK_プラン_メイン.
Public Partial Class dlg週間からのスケジュール複写
    Public Shared FK_利用者 As String
    Public Shared 選択後_週間_FK_プラン_メイン As String
    Public Shared Isサービス事業所名を空白にする As Boolean

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        選択後_週間_FK_プラン_メイン = CType(cmb対象年月.SelectedItem, cComboData).内部キー
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub dlg週間からのスケジュール複写_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Single quotes in the user key are doubled so they stay inside the SQL literal.
        For Each ado As cAdo In New SelectSQL( _
            String.Format("Select Distinct [FK_プラン_メイン] From [{0}] {1} [FK_利用者] = '{2}' " + _
                                "Order By [FK_プラン_メイン] desc", "T_予定管理_居宅週間", mAdo.AdoMakeSqlWhere("", False), Replace(FK_利用者, "'", "''")), CType(Nothing, cAdo))
            With Me.cmb対象年月.Items
                Dim strプラン As String = ado.GetString("FK_プラン_メイン")
                Dim arrプラン As String() = Split(strプラン, "_")
                ' Keeps index 1 valid when a key has no underscore.
                ReDim Preserve arrプラン(2)
                ' For example, "X_201004_1" gives 201004, which is kept, while "X_200812" is
                ' skipped.
                If fc.s文字関係.Is数値(arrプラン(1), True, True) AndAlso 200904 <= fc.ToInt(arrプラン(1), False) Then
                    .Add(New cComboData(fc.d日付関係.和暦YM(fc.d日付関係.西暦YM_Int2Date月初(fc.ToInt(arrプラン(1), False)), False) & "分", strプラン))
                End If
            End With
        Next

        If 0 < Me.cmb対象年月.Items.Count Then
            Me.cmb対象年月.SelectedIndex = 0
        Else
            ' With no items, OK stays disabled, so the OK handler never reads an empty selection.
            Me.OK_Button.Enabled = False
        End If
    End Sub
End Class
