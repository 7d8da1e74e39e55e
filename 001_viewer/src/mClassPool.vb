' Caches, per type, the public fields found by reflection and a list of cItemData, in a fixed
' table of 257 slots that fill in order. GetClassPool must register a type before its item list
' can be stored or read.
Option Strict Off
Option Explicit On

Module mClassPool
    Structure MY_CLASS_POOL
        Public mClassType As Type
        Public mClassFieldList() As System.Reflection.FieldInfo
        Public mItemDataList As List(Of cItemData)
    End Structure

    Private mci(256) As MY_CLASS_POOL

    Public Function GetClassPool(ByVal classType As Type) As System.Reflection.FieldInfo()
        Dim i As Integer

        For i = 0 To mci.Length - 1
            If mci(i).mClassType Is Nothing Then
                mci(i).mClassType = classType
                mci(i).mClassFieldList = classType.GetFields()
                Return mci(i).mClassFieldList
            ElseIf mci(i).mClassType Is classType Then
                Return mci(i).mClassFieldList
            End If
        Next

        ' Returned only once all 257 slots hold other types.
        Return Nothing

    End Function

    Public Function GetItemDataPool(ByVal classTYpe As Type) As List(Of cItemData)
        Dim i As Integer

        For i = 0 To mci.Length - 1

            If mci(i).mClassType Is Nothing Then
                ' Slots fill from the front, so the first empty slot ends the search.
                Exit For
            ElseIf mci(i).mClassType Is classTYpe Then
                Return mci(i).mItemDataList
            End If
        Next

        Return Nothing

    End Function

    Public Sub SetItemDataPool(ByVal classType As Type, ByRef itemList As List(Of cItemData))
        Dim i As Integer

        For i = 0 To mci.Length - 1

            If mci(i).mClassType Is classType Then
                ' The first list stored for a type stays. Later calls, and calls for types never
                ' registered, change nothing.
                If mci(i).mItemDataList Is Nothing Then
                    mci(i).mItemDataList = itemList
                    Exit For
                End If
            End If
        Next

    End Sub

End Module
