''' <summary>
''' The service kinds the office itself provides (after the licence is applied), as "NN.名称"
''' items keyed by the kind number. init(False) leaves out the care-plan support kinds (43, 46).
''' </summary>
Public Class Myサービス種別ComboBox
    Inherits System.Windows.Forms.ComboBox

    Public Sub init(ByVal is支援を含む As Boolean)
        Items.Clear()
        For i As Integer = 11 To 99
            If "" = mCashManager.認証適用後のサービス種類別自社FK_事業所List(i) Then Continue For
            If Not is支援を含む AndAlso (i = 43 OrElse i = 46) Then Continue For
            Items.Add(New cComboData(Replace(c請求_基本.Getサービス種類名称(i, en.Getサービス種類名称_オプション.番号つき), ":", "."), CStr(i)))
        Next
    End Sub

    ''' <summary>The selected kind number ("" when none); setting selects the item of that number, or none.</summary>
    Public Property _Selectedbyサービス種別番号() As String
        Get
            Return cComboData._pValue(Me)
        End Get
        Set(ByVal value As String)
            For i As Integer = 0 To Items.Count - 1
                If TypeOf Items(i) Is cComboData AndAlso CType(Items(i), cComboData).内部キー = value Then
                    SelectedIndex = i
                    Return
                End If
            Next
            SelectedIndex = -1
        End Set
    End Property
End Class
