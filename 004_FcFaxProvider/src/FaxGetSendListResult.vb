''' <summary>
''' Accumulates send list items through Friend AddItem; each read of Items returns a new array
''' copied from the list.
''' </summary>
Public Class FaxGetSendListResult
    Inherits FaxResultBase

    Private ReadOnly _items As New List(Of FaxSendItem)
    Public ReadOnly Property Items As FaxSendItem()
        Get
            Return _items.ToArray()
        End Get
    End Property

    Friend Sub AddItem(item As FaxSendItem)
        _items.Add(item)
    End Sub

End Class
