' Caches the public field list of each type in a fixed array of 257 slots, filled from the front.
' A list of cItemData can then be attached to a type that is already cached.
Imports System.Reflection

Module mClassPool

    Private mci(256) As MY_CLASS_POOL

    'EEFile内のプロパティ一覧を取得するための下請け関数
    Public Structure MY_CLASS_POOL
        Dim mClassType As Type '自身のクラスタイプ
        Dim mClassFieldList As FieldInfo()
        Dim mItemDataList As List(Of cItemData)
    End Structure
    Public Function GetClassPool(ByVal classType As Type) As FieldInfo()
        Dim i As Integer
        For i = 0 To mci.Length - 1
            ' The first empty slot claims the type. When all slots are held by other types,
            ' Nothing is returned.
            If mci(i).mClassType Is Nothing Then
                mci(i).mClassType = classType
                mci(i).mClassFieldList = classType.GetFields()
                Return mci(i).mClassFieldList
            ElseIf mci(i).mClassType Is classType Then
                Return mci(i).mClassFieldList
            End If
        Next

        Return Nothing
    End Function

    '----------------------------
    'ItemData群をプールしていく
    '----------------------------
    Public Function GetItemDataPool(ByVal classTYpe As Type) As List(Of cItemData)
        For i As Integer = 0 To mci.Length - 1
            ' Slots fill from the front, so an empty slot ends the search.
            If mci(i).mClassType Is Nothing Then
                Exit For
            ElseIf mci(i).mClassType Is classTYpe Then
                Return mci(i).mItemDataList
            End If
        Next

        Return Nothing
    End Function
    Public Sub SetItemDataPool(ByVal classType As Type, ByRef itemList As List(Of cItemData))
        For i As Integer = 0 To mci.Length - 1
            If mci(i).mClassType Is classType Then
                ' Only the first list stored for a type is kept, and nothing is stored for a type
                ' never passed to GetClassPool.
                If mci(i).mItemDataList Is Nothing Then
                    mci(i).mItemDataList = itemList
                    Exit For
                End If
            End If
        Next
    End Sub
End Module
