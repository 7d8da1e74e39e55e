' Loads an INI-style file into an in-memory list of sections that keeps key lines, blank lines and
' other lines in file order, so the file can be written back with its layout intact. Init does all
' parsing. Reload calls Init when the file's timestamp is newer. Each Put method rebuilds the full
' text through setBuf, writes it over FullPath and re-runs Init so memory matches disk. Paths
' containing Message.Ini or Color.Ini are read from embedded resources instead of disk and are
' skipped by Reload. Section and key lookups ignore case.
Imports System.IO

Public Class cIniFile
    Public FullPath As String

    ''' <summary>
    ''' Holds the value fc.fファイル関係.ファイルの更新日を取得 returned at the last disk load, which Reload compares
    ''' against. It is not set for the two resource-backed files.
    ''' </summary>
    Private fileTime As Date
    Private SectionList As List(Of secData)
    ''' <summary>
    ''' sectionName is the text between the brackets. sectionComment holds the closing ']' and
    ''' whatever follows it on the header line. A section with an empty name holds the lines that
    ''' come before the first header, and setBuf writes no header for it.
    ''' </summary>
    Public Class secData
        Public sectionName As String
        Public sectionComment As String
        Public itemList As List(Of itemData)
    End Class

    ''' <summary>
    ''' keyword vbCr marks a blank line, and an empty keyword marks a line kept verbatim in
    ''' opComment. Otherwise keyword and operand are the key and its trimmed value, and opComment is
    ''' the text from the whitespace before ';' onward, so keyword &amp; "=" &amp; operand &amp;
    ''' opComment rebuilds the line.
    ''' </summary>
    Public Class itemData
        Public keyword As String
        Public operand As String
        Public opComment As String
    End Class

    ''' <summary>
    ''' Leaves the section list empty, so GetString returns "" and GetInt returns 0 for every key.
    ''' </summary>
    Public Sub New()
        Call Init("")
    End Sub

    Public Sub New(ByVal pInFileName As String)
        Call Init(pInFileName)
    End Sub

    Public Sub Reload()
        If InStr(Me.FullPath.ToLower, "Message.Ini".ToLower) > 0 Then
            Exit Sub
        End If
        If InStr(Me.FullPath.ToLower, "Color.Ini".ToLower) > 0 Then
            Exit Sub
        End If

        ' Re-parses only when the value now returned for FullPath is later than the one stored at
        ' the last Init.
        Dim fileTime As Date = fc.fファイル関係.ファイルの更新日を取得(Me.FullPath)
        If Me.fileTime < fileTime Then
            Call Init(Me.FullPath)
        End If
    End Sub

    ''' <summary>
    ''' SectionList is reset first, so a failed open or an empty path leaves no sections at all.
    ''' </summary>
    Private Sub Init(Optional ByVal pInFileName As String = "")
        Dim iniBuf() As String
        Dim Lbuf As String
        Dim i As Integer
        Dim ptr1, ptr2, ptr3, ptr4 As Integer

        SectionList = New List(Of secData)

        If pInFileName = "" Then
            Exit Sub
        End If

        Dim work As secData
        Dim c As itemData

        work = New secData
        work.sectionName = ""
        work.sectionComment = ""
        work.itemList = New List(Of itemData)

        Try
            If InStr(pInFileName.ToLower, "Message.Ini".ToLower) > 0 Then
                ' Resource text is split on vbCrLf, so lines are separated the same way as in a
                ' file read with ReadAllLines.
                iniBuf = Split(My.Resources.Message_Ini, vbCrLf)

                Me.FullPath = pInFileName
            ElseIf InStr(pInFileName.ToLower, "Color.Ini".ToLower) > 0 Then
                iniBuf = Split(My.Resources.Color_Ini, vbCrLf)

                Me.FullPath = pInFileName
            Else
                Me.FullPath = pInFileName

                iniBuf = File.ReadAllLines(pInFileName, System.Text.Encoding.Default)

                Me.fileTime = fc.fファイル関係.ファイルの更新日を取得(Me.FullPath)
            End If
        Catch ex As Exception
            MsgBox("Ini File Open Error - " & ex.Message, MsgBoxStyle.Critical)
            Exit Sub
        End Try

        For i = 0 To UBound(iniBuf)
            Lbuf = iniBuf(i)

            ' Blank lines inside a named section become vbCr items so setBuf can reproduce them.
            ' Blank lines before the first header are dropped.
            If Lbuf.Length = 0 Then
                If work.sectionName <> "" Then
                    c = New itemData
                    c.keyword = vbCr
                    c.operand = ""
                    c.opComment = ""
                    work.itemList.Add(c)
                End If
                Continue For
            End If

            For ptr1 = 1 To Lbuf.Length
                ptr2 = 0
                ptr2 = InStr(Lbuf, "=")
                ' A line counts as key=value only once a named section is open and '=' is not its
                ' first character. The key is everything before the first '=', so a=b=c gives key
                ' a and value b=c.
                If work.sectionName <> "" AndAlso ptr2 > 1 Then

                    For ptr3 = 1 To ptr2
                        If Mid(Lbuf, ptr3, 1) <> "" Then
                            Exit For
                        End If
                    Next

                    If ptr3 = ptr2 Then
                        Continue For
                    End If

                    c = New itemData

                    c.keyword = Mid(Lbuf, ptr3, ptr2 - ptr3)
                    c.opComment = Mid(Lbuf, ptr2 + 1)
                    c.operand = ""
                    ptr4 = 0

                    ' The operand collects characters up to ';' and is then trimmed at its end.
                    ' For abc  ;note, the operand becomes abc, and the backward scan below cuts
                    ' opComment to the two spaces plus ;note. With no ';', opComment ends up
                    ' empty.
                    For ptr3 = 1 To c.opComment.Length
                        If Mid(c.opComment, ptr3, 1) = " " Or Mid(c.opComment, ptr3, 1) = Chr(9) Then
                            If ptr4 = 0 Then
                                ptr4 = ptr3
                            End If
                        Else
                            ptr4 = 0
                        End If
                        If Mid(c.opComment, ptr3, 1) = ";" Then
                            Exit For
                        End If
                        c.operand = c.operand + Mid(c.opComment, ptr3, 1)
                    Next

                    c.operand = trimTabAndSpace(c.operand)
                    ptr4 = ptr3 - 1

                    For ptr4 = ptr3 - 1 To 1 Step -1
                        If Mid(c.opComment, ptr4, 1) = " " Or Mid(c.opComment, ptr4, 1) = Chr(9) Then
                        Else
                            c.opComment = Mid(c.opComment, ptr4 + 1)
                            Exit For
                        End If
                    Next

                    work.itemList.Add(c)

                    Exit For
                Else
                    ' Only lines starting with '[' are headers. [Main] x gives the name Main and
                    ' sectionComment "] x". A header with no ']' or with an empty name is dropped.
                    If Mid(Lbuf, ptr1, 1) = "[" Then
                        Dim sec As String = ""
                        For ptr2 = ptr1 + 1 To Lbuf.Length
                            If Mid(Lbuf, ptr2, 1) = "]" Then
                                Exit For
                            End If
                            sec = sec + Mid(Lbuf, ptr2, 1)
                        Next
                        If ptr2 > Lbuf.Length Then
                            sec = ""
                        End If
                        If sec <> "" Then
                            ' A new secData is started only if the current one already has items.
                            ' A header followed directly by another header renames the current
                            ' section in place, so the earlier header is not kept.
                            If work.itemList.Count <> 0 Then
                                Me.SectionList.Add(work)
                                work = New secData
                                work.itemList = New List(Of itemData)
                            End If
                            work.sectionName = sec
                            work.sectionComment = Mid(Lbuf, ptr2)
                        Else

                        End If
                    Else
                        ' Any other line, such as a comment or text before the first header, is
                        ' stored whole in opComment with an empty keyword.
                        c = New itemData
                        If Lbuf.Length = 0 Then
                            c.keyword = vbCr
                        Else
                            c.keyword = ""
                        End If
                        c.operand = ""
                        c.opComment = Lbuf
                        work.itemList.Add(c)
                    End If
                    Exit For
                End If
            Next
        Next

        ' The last section is stored only if it has items, so a final header with nothing under it
        ' is not kept.
        If work.itemList.Count > 0 Then
            Me.SectionList.Add(work)
        End If
    End Sub

    ''' <summary>
    ''' Strips trailing spaces and tabs only. A string made entirely of spaces and tabs becomes "".
    ''' </summary>
    Private Function trimTabAndSpace(ByVal s As String) As String
        Dim ret As String = ""
        Dim ptr4 As Integer = 0

        ptr4 = Len(s)

        For ptr4 = Len(s) To 1 Step -1
            If " " <> Mid(s, ptr4, 1) _
            AndAlso Chr(9) <> Mid(s, ptr4, 1) Then
                ret = Mid(s, 1, ptr4)
                Exit For
            End If
        Next
        Return ret
    End Function

    ''' <summary>
    ''' Returns the operand of the first matching key in file order, or "" when the section or key
    ''' is missing.
    ''' </summary>
    Public Function GetString(ByVal pSectionName As String, ByVal pKeyWord As String) As String
        For Each secitem In Me.SectionList
            If pSectionName.ToUpper() = CType(secitem, cIniFile.secData).sectionName.ToUpper() Then
                For Each itm In CType(secitem, cIniFile.secData).itemList
                    If pKeyWord.ToUpper() = CType(itm, cIniFile.itemData).keyword.ToUpper() Then
                        Return CType(itm, cIniFile.itemData).operand
                    End If
                Next
            End If
        Next
        Return ""
    End Function

    ''' <summary>
    ''' Same lookup as GetString, with the operand passed through fc.ToInt. Returns 0 when the
    ''' section or key is missing.
    ''' </summary>
    Public Function GetInt(ByVal pSectionName As String, ByVal pKeyWord As String) As Integer
        For Each secitem In Me.SectionList
            If pSectionName.ToUpper() = CType(secitem, cIniFile.secData).sectionName.ToUpper() Then
                For Each itm In CType(secitem, cIniFile.secData).itemList
                    If pKeyWord.ToUpper() = CType(itm, cIniFile.itemData).keyword.ToUpper() Then
                        Return fc.ToInt(CType(itm, cIniFile.itemData).operand)
                    End If
                Next
            End If
        Next
        Return 0
    End Function

    ''' <summary>
    ''' Rewrites the whole file with the new value, then re-parses it. A write failure is shown in a
    ''' message box and leaves the in-memory data unchanged.
    ''' </summary>
    Public Sub PutString(ByVal pSectionName As String, ByVal pKeyWord As String, ByVal pPutVal As String)
        Dim outbuf(0) As String

        Call Me.setBuf(pSectionName, pKeyWord, pPutVal, outbuf)
        Try
            File.WriteAllLines(Me.FullPath, outbuf, System.Text.Encoding.Default)
            Me.Init(Me.FullPath)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    Public Sub PutInt(ByVal pSectionName As String, ByVal pKeyWord As String, ByVal pPutVal As Integer)
        Dim outbuf(0) As String

        Call Me.setBuf(pSectionName, pKeyWord, CStr(pPutVal), outbuf)
        Call Me.writeFile(outbuf)
    End Sub

    Public Sub PutLong(ByVal pSectionName As String, ByVal pKeyWord As String, ByVal pPutVal As Long)
        Dim outbuf(0) As String

        Call Me.setBuf(pSectionName, pKeyWord, CStr(pPutVal), outbuf)
        Call Me.writeFile(outbuf)
    End Sub

    Private Sub writeFile(ByRef outBuf() As String)
        Try
            File.WriteAllLines(Me.FullPath, outBuf, System.Text.Encoding.Default)
            Me.Init(Me.FullPath)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' i counts output lines, with line n stored in slot n-1, and the array grows by 100 whenever
    ''' its upper bound reaches i. In a matching section, every item with the key is replaced and
    ''' keeps its opComment. If the key is absent there, it is appended after that section's last
    ''' item. If no section matches, a new header and the key are appended at the end.
    ''' </summary>
    Private Sub setBuf(ByVal pSectionName As String, ByVal pKeyWord As String, ByVal pPutVal As String, ByRef oOutBuf() As String)
        Dim i As Integer = 0
        Dim fp As Boolean = False
        Dim outbuf(100) As System.Text.StringBuilder

        Dim Wp As secData, Wp2 As itemData
        Dim inScnflg, puted As Boolean

        For Each Wp In Me.SectionList
            inScnflg = False
            puted = False

            If Wp.sectionName = Chr(13) Then
                i = i + 1
                If UBound(outbuf) = i Then
                    ReDim Preserve outbuf(i + 100)
                End If
                outbuf(i - 1) = New System.Text.StringBuilder
            ElseIf Wp.sectionName <> "" Then
                i = i + 1
                If UBound(outbuf) = i Then
                    ReDim Preserve outbuf(i + 100)
                End If
                ' Rebuilds the header as "[" & name & sectionComment, where sectionComment already
                ' starts with the closing ']'.
                outbuf(i - 1) = New System.Text.StringBuilder("[" & Wp.sectionName & Wp.sectionComment)
                If pSectionName.ToUpper() = Wp.sectionName.ToUpper() Then
                    inScnflg = True
                End If
            End If

            If Wp.itemList.Count > 0 Then
                For Each Wp2 In Wp.itemList
                    i = i + 1
                    If UBound(outbuf) = i Then
                        ReDim Preserve outbuf(i + 100)
                    End If
                    outbuf(i - 1) = New System.Text.StringBuilder
                    ' vbCr items emit an empty line, and empty-keyword items emit only their
                    ' stored text.
                    If Wp2.keyword <> Chr(13) Then
                        If inScnflg = True And Wp2.keyword.ToUpper() = pKeyWord.ToUpper() Then
                            fp = True
                            puted = True
                            outbuf(i - 1).Append(Wp2.keyword & "=" & pPutVal)
                        Else
                            If Wp2.keyword <> "" Then
                                outbuf(i - 1).Append(Wp2.keyword & "=" & Wp2.operand)
                            End If
                        End If
                        outbuf(i - 1).Append(Wp2.opComment)
                    End If
                Next
            End If
            ' Appends the key after the section's last item, including any trailing blank lines.
            If inScnflg = True And puted = False Then
                i = i + 1
                If UBound(outbuf) = i Then
                    ReDim Preserve outbuf(i + 100)
                End If
                outbuf(i - 1) = New System.Text.StringBuilder(pKeyWord & "=" & pPutVal)
                fp = True
            End If
        Next

        If fp = False Then
            i = i + 1
            If UBound(outbuf) = i Then
                ReDim Preserve outbuf(i + 100)
            End If
            outbuf(i - 1) = New System.Text.StringBuilder("[" & pSectionName & "]")
            i = i + 1
            outbuf(i - 1) = New System.Text.StringBuilder(pKeyWord & "=" & pPutVal)
        End If

        ' Trims to exactly i lines before converting the builders to strings for
        ' File.WriteAllLines.
        If i > 0 Then
            ReDim Preserve outbuf(i - 1)
        End If

        ReDim oOutBuf(UBound(outbuf))
        For i = 0 To UBound(outbuf)
            oOutBuf(i) = outbuf(i).ToString
        Next

    End Sub
End Class
