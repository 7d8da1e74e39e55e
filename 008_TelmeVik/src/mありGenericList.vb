''' <summary>
''' List membership test the public-expense screen calls bare (ありGenericList(New Integer() {...}, code)).
''' </summary>
Public Module mありGenericList
    Public Function ありGenericList(Of T)(ByVal list As T(), ByVal value As T) As Boolean
        Return list IsNot Nothing AndAlso Array.IndexOf(list, value) >= 0
    End Function
End Module
