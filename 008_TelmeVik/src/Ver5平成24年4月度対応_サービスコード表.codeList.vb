' Declares shared storage for string arrays: a set of private String array fields whose suffixes
' are two-digit numbers, and one public array of String arrays. Because every field is Shared,
' each value is held once for the type rather than per instance, and each starts as Nothing until
' something assigns it.
Partial Public Class Ver5平成24年4月度対応_サービスコード表

    ''' <summary>
    ''' 介護保険マスター
    ''' </summary>
    Private Shared codeList11 As String()
    ''' <summary>
    ''' The suffixes skip values (17 is followed by 21, and 39 by 43), so they do not form a
    ''' continuous sequence.
    ''' </summary>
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
    ''' Each element of this jagged array is itself a String array, so inner arrays can differ in
    ''' length. Indexing it while it is still Nothing throws NullReferenceException.
    ''' </summary>
    Public Shared 介護保険マスタList As String()()

End Class
