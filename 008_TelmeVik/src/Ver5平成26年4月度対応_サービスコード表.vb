' Gives the April 2014 tables the same jagged string table, 介護保険マスタList, as
' Ver5平成24年4月度対応_サービスコード表 by reusing that class's array instead of building a new one. The shared
' constructor makes the assignment once, before any shared member of this class is first used.
' Arrays are reference types, so both classes point at one array object, and an element changed
' through either class shows through the other.
Partial Public Class Ver5平成26年4月度対応_サービスコード表

    ''' <summary>
    ''' These numbered code lists are Shared fields, so one copy serves every caller of this class.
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

    Private Shared codeList51 As String()
    Private Shared codeList52 As String()

    Private Shared codeList54 As String()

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
    ''' Public and reassignable; replacing it here leaves the other class's field unchanged, but
    ''' editing its elements does not.
    ''' </summary>
    Public Shared 介護保険マスタList As String()()

    ''' <summary>The project holds one set of 国保連 code tables, the viewer's; they serve from April 2014 on too.</summary>
    Shared Sub New()
        介護保険マスタList = Ver5平成24年4月度対応_サービスコード表.介護保険マスタList
    End Sub

End Class
