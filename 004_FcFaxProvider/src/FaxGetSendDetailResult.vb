''' <summary>
''' Accumulates send detail items through Friend AddItem; each read of Items returns a new array
''' copied from the list.
''' </summary>
Public Class FaxGetSendDetailResult
    Inherits FaxResultBase

    Private ReadOnly _items As New List(Of FaxSendDetailItem)
    Public ReadOnly Property Items As FaxSendDetailItem()
        Get
            Return _items.ToArray()
        End Get
    End Property

    Friend Sub AddItem(item As FaxSendDetailItem)
        _items.Add(item)

    End Sub

End Class
