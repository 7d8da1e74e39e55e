''' <summary>
''' Two plain data holders with only public fields and no logic: a branch record that links to its
''' bank record, and a person record.
''' </summary>
Public Class cCashSiten
    ''' <summary>
    ''' キャッシュ専用Class
    ''' </summary>
    Public BankInf As cCashBank
    Public PK_支店コード As String
    Public 支店コード As String
    Public 支店名 As String
End Class

Public Class cCashTest
    ''' <summary>
    ''' キャッシュ専用Class
    ''' </summary>
    Public SortKey As String
    Public FindKey As String
    Public FindKey2 As String
    Public Simei As String
    Public Furigana As String
    ''' <summary>
    ''' Integer field, so it reads as 0 when never assigned.
    ''' </summary>
    Public Age As Integer
End Class
