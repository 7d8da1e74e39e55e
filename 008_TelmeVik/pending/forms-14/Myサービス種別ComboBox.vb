''' <summary>
''' Service-type picker. Items are cComboData with the service-type number as key.
''' </summary>
Public Class Myサービス種別ComboBox
    Inherits System.Windows.Forms.ComboBox

    Private Shared ReadOnly サービス種類リスト As Integer() = {43, 11, 12, 13, 14, 15, 16, 17, 31, 71, 72, 73, 76, 77, 21, 22, 23, 27, 28, 38}

    ''' <summary>Fills the list: with is自社のみ only the types one of the own offices provides.</summary>
    Public Sub init(ByVal is自社のみ As Boolean)
        Me.Items.Clear()
        For Each 種類 As Integer In サービス種類リスト
            If is自社のみ AndAlso "" = mCashManager.認証適用後のサービス種類別自社FK_事業所List(種類) Then Continue For
            Me.Items.Add(New cComboData(c請求_基本.Getサービス種類名称(種類, en.Getサービス種類名称_オプション.番号つき), CStr(種類)))
        Next
    End Sub

    ''' <summary>Key of the selected item ("" when none); setting selects the item with that key.</summary>
    Public Property _Selectedbyサービス種別番号() As String
        Get
            If Me.SelectedItem Is Nothing Then Return ""
            Return CType(Me.SelectedItem, cComboData).内部キー
        End Get
        Set(ByVal value As String)
            For i As Integer = 0 To Me.Items.Count - 1
                If CType(Me.Items(i), cComboData).内部キー = value Then
                    Me.SelectedIndex = i
                    Exit Property
                End If
            Next
            Me.SelectedIndex = -1
        End Set
    End Property
End Class
