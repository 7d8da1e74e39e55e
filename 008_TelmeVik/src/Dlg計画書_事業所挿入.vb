''' <summary>
''' Inserts the name of a registered service office: the valid offices of the office cache, by name.
''' </summary>
Public Class Dlg計画書_事業所挿入
    Inherits Dlg計画書_挿入

    Public Sub New(ByVal TextBoxName As String)
        MyBase.New("事業所", "事業所名の挿入", 有効な事業所名())
    End Sub

    Private Shared Function 有効な事業所名() As List(Of String)
        Dim names As New List(Of String)
        For Each item As cCashJigyosyo In mCashManager.mJigyosyoJoho_V2
            If item Is Nothing OrElse item.PK_サービス事業者 = "" OrElse item.有効フラグ = "" Then Continue For
            If Not names.Contains(item.名称) Then names.Add(item.名称)
        Next
        Return names
    End Function
End Class
