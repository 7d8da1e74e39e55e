''' <summary>
''' A history combo whose list is the choice list of M_記録設定_選択項目 under its item name
''' (_Myヒストリ項目名), newest first, shown decoded. What the user types that is not a choice yet
''' is kept there as an input-history choice (履歴情報 1).
''' </summary>
Public Class MySentakuCombo
    Inherits MyHistoryCombo

    ''' <summary>True: only digits may be typed.</summary>
    Public Property _is数値以外入力不許可() As Boolean

    ''' <summary>
    ''' Reads the choices of itemName ("" = the current item name). is入力履歴を含む also lists the
    ''' input-history choices; is選択項目キー keys the items by their 選択項目 number, otherwise by
    ''' their stored value.
    ''' </summary>
    Public Overloads Function _Myデータ読込み(ByVal itemName As String, ByVal is入力履歴を含む As Boolean, ByVal is選択項目キー As Boolean) As String()
        If itemName = "" Then itemName = _Myヒストリ項目名
        Dim ret As New List(Of String)
        ComboBox1.BeginUpdate()
        ComboBox1.Items.Clear()
        For Each d As cデータ_記録設定_選択項目 In 全選択肢()
            If d.項目名 <> itemName OrElse (d.履歴情報 <> 0 AndAlso Not is入力履歴を含む) Then Continue For
            Dim s As String = fc.s文字関係.DecodeChar(d.値, True)
            ret.Add(s)
            ComboBox1.Items.Add(New cComboData(s, If(is選択項目キー, CStr(d.選択項目), d.値)))
        Next
        ComboBox1.EndUpdate()
        Return ret.ToArray
    End Function

    ''' <summary>Keeps the shown (or given) value as an input-history choice unless the item name already has it.</summary>
    Public Shadows Sub _Myデータ保存(Optional ByVal value As String = "")
        If "" = _Myヒストリ項目名 Then Return
        If "" = value Then value = ComboBox1.Text
        If "" = value Then Return
        Dim v As String = fc.s文字関係.EncodeChar(value, True)
        Dim 選択項目 As Integer = 0, seq As Integer = 0
        For Each d As cデータ_記録設定_選択項目 In 全選択肢()
            選択項目 = Math.Max(選択項目, d.選択項目)
            If d.項目名 <> _Myヒストリ項目名 Then Continue For
            If d.値 = v Then Return
            seq = Math.Max(seq, d.登録seq番号)
        Next
        Dim n As New cデータ_記録設定_選択項目 With {.項目名 = _Myヒストリ項目名, .値 = v, .選択項目 = 選択項目 + 1, .登録seq番号 = seq + 1, .履歴情報 = 1}
        n.SaveData(True, "M_記録設定_選択項目", "")
    End Sub

    ' All choices not deleted, newest first.
    Private Shared Function 全選択肢() As List(Of cデータ_記録設定_選択項目)
        Return cデータ_基本.MakeリストOf基本データ(Of cデータ_記録設定_選択項目)("M_記録設定_選択項目", "", "登録seq番号 DESC", "")
    End Function

    Private Sub ComboBox1_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles ComboBox1.KeyPress
        If _is数値以外入力不許可 AndAlso Not Char.IsControl(e.KeyChar) AndAlso Not Char.IsDigit(e.KeyChar) Then e.Handled = True
    End Sub
End Class
