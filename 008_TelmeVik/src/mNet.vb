''' <summary>
''' Lists computer names on the Windows network by calling the WNet enumeration API twice over.
''' GetComputerNameList first enumerates the top-level names under an empty remote name, then
''' enumerates each of those, and flattens the results into one array. It returns an empty array
''' when nothing is found.
''' </summary>
Module mNet

    ' ネットワーク上のコンピュータ名一覧を取得
    Public Function GetComputerNameList() As String()
        Dim i As Integer, j As Integer
        Dim names(-1) As String
        Dim domains() As String = getRemoteName("")
        Dim computers() As String
        For j = 0 To domains.Length - 1
            computers = getRemoteName(domains(j))
            For i = 0 To computers.Length - 1
                ReDim Preserve names(UBound(names) + 1)
                names(UBound(names)) = computers(i)
            Next
        Next
        Return names
    End Function

    Private Function getRemoteName(domainName As String) As String()
        Dim buf() As Byte
        Dim bufSize As Integer, hEnum As Integer = 0
        Dim nr As Win32API.NETRESOURCE
        Dim ret As Integer
        Dim names(-1) As String
        nr = New Win32API.NETRESOURCE
        ReDim buf(1000)
        ' strName is padded to 512 characters so lstrcpy has room, and the name is later cut at
        ' its first null character.
        Dim strName As String = s文字関係.RepeatString(512, " ")
        nr.dwScope = 2
        nr.dwType = 0
        nr.dwDisplayType = 1
        nr.dwUsage = 2
        nr.lpRemoteName = domainName
        nr.lpProvider = "Microsoft Windows Network"
        ret = Win32API.WNetOpenEnum(2, 0, 0, nr, hEnum)
        bufSize = 1000
        ' Entries are read one at a time into buf until WNetEnumResource returns nonzero; each is
        ' copied into nr to reach its lpRemoteName.
        Do While Win32API.WNetEnumResource(hEnum, 1, buf, bufSize) = 0
            Win32API.MoveMemory_NETRESOURCE(nr, buf, Len(nr))
            Win32API.lstrcpy(strName, nr.lpRemoteName)
            ReDim Preserve names(UBound(names) + 1)
            names(UBound(names)) = Left(strName, InStr(strName, vbNullChar) - 1)
        Loop
        Win32API.WNetCloseEnum(hEnum)
        Return names
    End Function

End Module
