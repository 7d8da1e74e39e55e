''' <summary>
''' List of CashClass items; MyAdd appends and MySort sorts using a cCashComparer constructed with
''' 0.
''' </summary>
Public Class cCashObj(Of CashClass)
    Inherits System.Collections.Generic.List(Of CashClass)

    Public Sub MyAdd(ByVal pObj As CashClass)
        Me.Add(pObj)
    End Sub

    Public Sub MySort()
        Dim newComparer As New cCashComparer(Of CashClass)(0)

        Me.Sort(AddressOf newComparer.Compare)
    End Sub

End Class
