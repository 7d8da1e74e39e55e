Partial Module Ver4対応_サービスコード

    ' The program carries no code list for these kinds (11, 22, 23, 53): each table is set empty, so
    ' a lookup of such a code finds no row and gives no name and no units.
    Public Sub InitServiceCodeTable_11()
        国保連サービスコード.V4_ServiceCodeTable_11 = New String() {}
    End Sub
    Public Sub InitServiceCodeTable_22()
        国保連サービスコード.V4_ServiceCodeTable_22 = New String() {}
    End Sub
    Public Sub InitServiceCodeTable_23()
        国保連サービスコード.V4_ServiceCodeTable_23 = New String() {}
    End Sub
    Public Sub InitServiceCodeTable_53()
        国保連サービスコード.V4_ServiceCodeTable_53 = New String() {}
    End Sub

End Module

Partial Module m_V2ServiceCode

    ' No code list for kinds 11 and 23 either: the tables are empty, so lookups find no row.
    Private Sub initServiceCodeTable_11()
        serviceCodeTable_11 = New String() {}
    End Sub
    Private Sub initServiceCodeTable_23()
        serviceCodeTable_23 = New String() {}
    End Sub

End Module
