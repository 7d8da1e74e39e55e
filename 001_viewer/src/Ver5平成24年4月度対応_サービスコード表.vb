' Holds process-wide code tables as Shared String arrays, so every instance and caller sees the
' same single copy. Nothing here fills them, so each stays Nothing until something assigns it.
Partial Public Class Ver5平成24年4月度対応_サービスコード表

    ''' <summary>
    ''' Each codeList field is Private, so only code of this class (in any of its partial parts) can
    ''' read or assign it. Indexing one before it is assigned throws NullReferenceException.
    ''' </summary>
    Private Shared codeList11 As String()
    Private Shared codeList12 As String()
    Private Shared codeList13 As String()
    Private Shared codeList14 As String()
    Private Shared codeList15 As String()
    Private Shared codeList16 As String()
    Private Shared codeList17 As String()
    Private Shared codeList21 As String()
    Private Shared codeList22 As String()
    Private Shared codeList23 As String()
    Private Shared codeList24 As String()
    Private Shared codeList25 As String()
    Private Shared codeList26 As String()
    Private Shared codeList27 As String()
    Private Shared codeList28 As String()
    Private Shared codeList31 As String()
    Private Shared codeList32 As String()
    Private Shared codeList33 As String()
    Private Shared codeList34 As String()
    Private Shared codeList35 As String()
    Private Shared codeList36 As String()
    Private Shared codeList37 As String()
    Private Shared codeList38 As String()
    Private Shared codeList39 As String()
    Private Shared codeList43 As String()
    Private Shared codeList46 As String()

    ''' <summary>
    ''' Same rules as the fields above. The blank lines only group the fields by their numeric
    ''' suffix.
    ''' </summary>
    Private Shared codeList51 As String()
    Private Shared codeList52 As String()
    Private Shared codeList53 As String()
    Private Shared codeList54 As String()
    Private Shared codeList59 As String()
    Private Shared codeList61 As String()
    Private Shared codeList62 As String()
    Private Shared codeList63 As String()
    Private Shared codeList64 As String()
    Private Shared codeList65 As String()
    Private Shared codeList66 As String()
    Private Shared codeList67 As String()

    Private Shared codeList71 As String()
    Private Shared codeList72 As String()
    Private Shared codeList73 As String()
    Private Shared codeList74 As String()
    Private Shared codeList75 As String()
    Private Shared codeList76 As String()
    Private Shared codeList77 As String()


    ''' <summary>
    ''' A jagged array: each outer element is its own String array, so rows may differ in length or
    ''' be Nothing. Being Public Shared, any code may replace it or its rows.
    ''' </summary>
    Public Shared 介護保険マスタList As String()()

End Class
