''' <summary>
''' Builds a new array from the first array, keeping each element for which the comparer's Is削除条件 is
''' false against every element of the second array. ListToArrayClassデータ_基本 supplies that test by
''' matching 更新キー. A Nothing second array returns the first array itself rather than a new one,
''' while an empty second array yields a new array with every element kept.
''' </summary>
Public Class ArrayDeleter(Of T)
    Public Shared Function ArrayItemDelete(ByVal argI比較条件 As InterfaceListToArray(Of T), ByVal array削除されるリスト As T(), ByVal array削除対象要素を入れたリスト As T()) As T()
        If array削除対象要素を入れたリスト Is Nothing Then
            Return array削除されるリスト
        End If
        Dim workList As New List(Of T)
        For Each Data As T In array削除されるリスト
            Dim sakujoflag As Boolean = False
            For Each data2 As T In array削除対象要素を入れたリスト
                If argI比較条件.Is削除条件(Data, data2) Then
                    sakujoflag = True
                    Exit For
                End If
            Next
            If sakujoflag = False Then
                workList.Add(Data)
            End If
        Next
        Return workList.ToArray
    End Function

End Class
Public Class ListToArrayClassデータ_基本
    Implements InterfaceListToArray(Of cデータ_基本)
    Public Function Is削除条件(ByVal TargetData As cデータ_基本, ByVal deletedData As cデータ_基本) As Boolean _
          Implements InterfaceListToArray(Of cデータ_基本).Is削除条件
        Return TargetData.更新キー = deletedData.更新キー
    End Function
End Class
