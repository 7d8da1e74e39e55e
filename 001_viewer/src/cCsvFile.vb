' Exports the rows of a record cursor to a quoted CSV file and reads CSV text back into nested
' lists. Both export routines produce the same layout. The first line is an unquoted header made
' of a row count followed by the column names. Each later line is one record, with every field
' wrapped in double quotes. Both routines skip the 更新キー column, compared after ToUpper. WriteAll
' keeps every line in memory and writes the file in one call, while WriteAll_NoBuffering streams
' each line through a StreamWriter. On the read side, ReadAll and ReadAll_Col parse each line into
' fields, and failures are reported by message box and a False return.
Imports System.IO
Imports System.Text

Public Class cCsvFile
    Private mFileName As String

    Sub New(ByVal csvFileName As String)
        Me.mFileName = csvFileName
    End Sub

    ''' <summary>
    ''' Walks adoObj from its current position to EOF and fills writeBuf, with the header in slot 0
    ''' and record n in slot n+1. It then writes every line at once to the path formed by putting
    ''' csvFileName into the {0} slot of csvFileNamePtn. Progress is shown only when lblMsg is
    ''' non-null, and pbar進行状況 must then be non-null as well.
    ''' </summary>
    Shared Function WriteAll(ByVal adoObj As cAdo, _
                             ByRef columnList() As String, _
                             ByVal csvFileNamePtn As String, _
                             ByVal csvFileName As String, _
                             ByVal totalRecordCount As Integer, _
                             ByVal lblMsg As Label, _
                             ByVal pbar進行状況 As ProgressBar) As Boolean

        ' Starts with 1001 slots, grows by 1000 at a time inside the loop and is trimmed to the
        ' exact line count after it.
        Dim writeBuf(1000) As String
        Dim lineCnt As Integer
        Dim capitalColumnListBuilder As StringBuilder
        Dim sbuf As String

        capitalColumnListBuilder = New StringBuilder
        ' The header keeps the non-null column names in their given order, minus 更新キー. Every row
        ' applies the same filter, so header and data columns stay aligned.
        For Each sbuf In columnList
            If (sbuf Is Nothing) = False AndAlso sbuf.ToUpper() <> "更新キー" Then
                If capitalColumnListBuilder.Length > 0 Then
                    capitalColumnListBuilder.Append(",")
                End If
                capitalColumnListBuilder.Append(sbuf)
            End If
        Next
        writeBuf(0) = capitalColumnListBuilder.ToString
        lineCnt = 0
        Do While Not adoObj.EOF

            Dim colName As String
            Dim fieldVal As String
            Dim buf As StringBuilder

            buf = New StringBuilder

            For Each colName In columnList
                If colName IsNot Nothing Then
                    If colName.ToUpper <> "更新キー" Then
                        ' Each value passes through fc.s文字関係.EncodeChar. The row code itself adds
                        ' only the surrounding double quotes and the separating commas.
                        fieldVal = fc.s文字関係.EncodeChar(adoObj.GetString(colName), True)

                        If buf.Length > 0 Then
                            buf.Append(",")
                        End If
                        buf.Append("""")
                        buf.Append(fieldVal)
                        buf.Append("""")
                    End If
                End If
            Next

            ' Row lineCnt goes into slot lineCnt + 1, which requires lineCnt <= Length - 2. With
            ' 1001 slots and lineCnt 1000, the test 999 < 1000 grows the array to upper bound 2001
            ' before slot 1001 is written.
            If writeBuf.Length - 2 < lineCnt Then
                ReDim Preserve writeBuf(writeBuf.Length + 1000)
            End If
            writeBuf(lineCnt + 1) = buf.ToString
            ' The label and bar refresh only when lineCnt Mod 50 is 1, that is on rows 1, 51, 101
            ' and so on. The bar value is clamped to its Maximum.
            If (lineCnt Mod 50) = 1 Then
                If lblMsg IsNot Nothing Then
                    lblMsg.Text = String.Format("{0}を処理しています...({1}/{2})", _
                                                           csvFileName, lineCnt, totalRecordCount)
                    pbar進行状況.Value = Math.Min(lineCnt, pbar進行状況.Maximum)
                End If
            End If
            fc._DoEvents()

            adoObj.MoveNext()

            lineCnt += 1

            ' Stops after 10,000,000 rows even if the cursor has not reached EOF.
            If lineCnt > 9999999 Then
                Exit Do
            End If
        Loop

        ' Trims the buffer to the header plus lineCnt rows, so no empty trailing lines are
        ' written. With zero records the file holds just the header.
        ReDim Preserve writeBuf(lineCnt)
        ' The header's first field is the number of rows actually written. For example, 3 records
        ' over columns A,B give the header 3,A,B.
        writeBuf(0) = CStr(lineCnt) & "," & writeBuf(0)

        If lblMsg IsNot Nothing Then
            pbar進行状況.Value = pbar進行状況.Maximum
            lblMsg.Text = String.Format("{0}を書き込んでいます...", csvFileName)
            fc._DoEvents()
        End If

        ' Only the file write is guarded. An exception raised while reading records above reaches
        ' the caller instead of producing a False return.
        Try
            Dim csvPath As String = String.Format(csvFileNamePtn, csvFileName)
            File.WriteAllLines(csvPath, writeBuf, System.Text.Encoding.Default)

            If lblMsg IsNot Nothing Then
                lblMsg.Text = String.Format("{0}を書き込みました。", csvFileName)
                fc._DoEvents()
            End If
        Catch ex As Exception
            MsgBox("Csv File Open Error - " & ex.Message, MsgBoxStyle.Critical)
            Return False
        End Try

        Return True
    End Function

    ''' <summary>メモリーバッファリングしないバックアップ処理です</summary>
    ''' <param name="adoObj"></param>
    ''' <param name="columnList"></param>
    ''' <param name="csvFileNamePtn"></param>
    ''' <param name="csvFileName"></param>
    ''' <param name="totalRecordCount"></param>
    ''' <param name="lblMsg"></param>
    ''' <param name="pbar進行状況"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Shared Function WriteAll_NoBuffering(ByVal adoObj As Object, _
                                         ByRef columnList() As String, _
                                         ByVal csvFileNamePtn As String, _
                                         ByVal csvFileName As String, _
                                         ByVal totalRecordCount As Integer, _
                                         ByVal lblMsg As Label, _
                                         ByVal pbar進行状況 As ProgressBar) As Boolean

        ' ret becomes True only after the stream has been fully written and closed, so any
        ' exception leaves the result False.
        Dim ret As Boolean = False

        ' False makes the StreamWriter overwrite an existing file instead of appending to it.
        Const appendYes = False

        Try
            Using sw As New StreamWriter(String.Format(csvFileNamePtn, csvFileName), appendYes, System.Text.Encoding.Default)

                Dim lineCnt As Integer
                Dim capitalColumnListBuilder As StringBuilder
                Dim sbuf As String

                capitalColumnListBuilder = New StringBuilder
                For Each sbuf In columnList
                    If (sbuf Is Nothing) = False AndAlso sbuf.ToUpper() <> "更新キー" Then
                        If capitalColumnListBuilder.Length > 0 Then
                            capitalColumnListBuilder.Append(",")
                        End If
                        capitalColumnListBuilder.Append(sbuf)
                    End If
                Next
                ' Unlike WriteAll, the count written here is totalRecordCount as passed in, before
                ' any row is read. It can therefore differ from the rows actually written, for
                ' example when the 10,000,000 cap is hit.
                sw.WriteLine(CStr(totalRecordCount) & "," & capitalColumnListBuilder.ToString)
                lineCnt = 0
                Do While Not adoObj.EOF

                    Dim colName As String
                    Dim fieldVal As String
                    Dim buf As StringBuilder

                    buf = New StringBuilder

                    For Each colName In columnList
                        If colName IsNot Nothing Then
                            If colName.ToUpper <> "更新キー" Then
                                fieldVal = fc.s文字関係.EncodeChar(adoObj.GetString(colName), True)

                                If buf.Length > 0 Then
                                    buf.Append(",")
                                End If
                                buf.Append("""")
                                buf.Append(fieldVal)
                                buf.Append("""")
                            End If
                        End If
                    Next

                    ' Each row goes straight to the file, so memory use does not grow with the
                    ' record count. If an exception occurs partway, the rows written before it
                    ' remain in the file when Using closes it.
                    sw.WriteLine(buf.ToString)

                    ' Uses the same 50-row cadence as WriteAll. Here fc._DoEvents is called only
                    ' on those rows, and the label and bar are repainted explicitly with Refresh.
                    If (lineCnt Mod 50) = 1 Then
                        If lblMsg IsNot Nothing Then
                            lblMsg.Text = String.Format("{0}を処理しています...({1}/{2})", _
                                                        csvFileName, lineCnt, totalRecordCount)
                            lblMsg.Refresh()

                            pbar進行状況.Value = Math.Min(lineCnt, pbar進行状況.Maximum)
                            pbar進行状況.Refresh()
                        End If
                        fc._DoEvents()
                    End If

                    adoObj.MoveNext()

                    lineCnt += 1

                    If lineCnt > 9999999 Then
                        Exit Do
                    End If
                Loop
            End Using

            If lblMsg IsNot Nothing Then
                lblMsg.Text = String.Format("{0}を書き込みました。", csvFileName)
                lblMsg.Refresh()

                pbar進行状況.Value = pbar進行状況.Maximum
                pbar進行状況.Refresh()
            End If

            ret = True

        Catch ex As Exception
            MsgBox("バックアップに失敗しました - " & ex.Message, MsgBoxStyle.OkOnly)
        End Try

        Return ret
    End Function

    ''' <summary>
    ''' Writes lines the caller has already prepared to csvFileName as given, with no pattern
    ''' applied, replacing any existing file. Returns False after a message box on failure.
    ''' </summary>
    Shared Function WriteAll(ByRef writeBuf() As String, ByVal csvFileName As String) As Boolean
        Try
            ' Each line ends in CRLF on every platform: the readers split the text on vbCrLf.
            File.WriteAllText(csvFileName, String.Concat(Array.ConvertAll(writeBuf, Function(l) l & vbCrLf)), System.Text.Encoding.Default)
        Catch ex As Exception
            MsgBox("Csv File Open Error - " & ex.Message, MsgBoxStyle.Critical)
            Return False
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Reads every line with the system default encoding and parses each with MakeCsvToDBFieldList,
    ''' so readFieldList(row)(col) is one field. readFieldList is replaced before the read, so a
    ''' failed open returns False with an empty list rather than the caller's old data. A blank line
    ''' gives an empty inner list.
    ''' </summary>
    Shared Function ReadAll(ByVal csvFileName As String, _
    ByRef readFieldList As List(Of List(Of String)), Optional ByVal is引用符は取り除かない As Boolean = False) As Boolean

        Dim buf() As String
        Dim linebuf As List(Of String)
        Dim cnt As Integer

        readFieldList = New List(Of List(Of String))
        Try
            buf = File.ReadAllLines(csvFileName, System.Text.Encoding.Default)
        Catch ex As Exception
            MsgBox("Csv File Open Error - " & ex.Message, MsgBoxStyle.Critical)
            Return False
        End Try

        For cnt = 0 To UBound(buf)

            linebuf = MakeCsvToDBFieldList(buf(cnt), is引用符は取り除かない)

            readFieldList.Add(linebuf)
        Next

        Return True
    End Function

    ''' <summary>
    ''' Splits one line into fields. For example, "a","b" gives [a, b], and a,b, gives [a, b, ""].
    ''' When is引用符は取り除かない is True, quoted fields keep their quote characters. An empty line gives an
    ''' empty list.
    ''' </summary>
    Shared Function MakeCsvToDBFieldList(ByVal readBuf As String, Optional ByVal is引用符は取り除かない As Boolean = False) As List(Of String)
        Dim linebuf As List(Of String) = New List(Of String)
        Dim i As Integer
        Dim currencyName As String
        Dim tmpCurrencyName As String
        Dim fieldVal As StringBuilder
        Dim lastDelimiterFound As Boolean = False

        ' i marks the start of the current field. The inner loop moves i to the field's end, so
        ' the outer Next lands on the first character of the following field.
        For i = 0 To Len(readBuf) - 1
            fieldVal = New StringBuilder

            ' A field that opens with a double or single quote runs to the next identical quote.
            ' An unquoted field runs to the next comma, and any quote inside it is kept as text.
            If readBuf.Substring(i, 1) = """" Then
                currencyName = """"
            ElseIf readBuf.Substring(i, 1) = "'" Then
                currencyName = "'"
            Else
                currencyName = ""
            End If

            lastDelimiterFound = False
            For j = i + Len(currencyName) To Len(readBuf) - 1
                tmpCurrencyName = readBuf.Substring(j, 1)
                ' On the closing quote, i moves onto the character after it, normally the comma,
                ' which the outer Next then steps past. lastDelimiterFound is set only if more
                ' characters follow the quote.
                If currencyName <> "" AndAlso tmpCurrencyName = currencyName Then
                    i = j + 1
                    If j < Len(readBuf) - 1 Then
                        lastDelimiterFound = True
                    Else
                        lastDelimiterFound = False
                    End If
                    Exit For
                ElseIf currencyName = "" AndAlso tmpCurrencyName = "," Then
                    i = j
                    lastDelimiterFound = True
                    Exit For
                End If
                lastDelimiterFound = False
                fieldVal.Append(tmpCurrencyName)
                i += 1
            Next
            If is引用符は取り除かない Then
                ' currencyName is empty for unquoted fields, so only quoted fields get their quote
                ' characters back.
                linebuf.Add(currencyName & fieldVal.ToString & currencyName)
            Else
                linebuf.Add(fieldVal.ToString)
            End If
        Next

        ' A line ending in a comma leaves lastDelimiterFound True, which adds the final empty
        ' field. In a,b, the last comma sets it and no later field clears it.
        If lastDelimiterFound Then
            linebuf.Add("")
        End If

        Return linebuf
    End Function

    ''' <summary>
    ''' Uses the same scan as MakeCsvToDBFieldList, but stores fields in Visual Basic Collections,
    ''' which are 1-based. Quotes are always stripped, and a trailing comma adds no empty field, so
    ''' a,b, yields two items.
    ''' </summary>
    Shared Function ReadAll_Col(ByVal csvFileName As String, _
            ByRef readFieldList As Collection) As Boolean

        Dim buf() As String
        Dim linebuf As Collection
        Dim cnt As Integer
        Dim i As Integer
        Dim currencyName As String
        Dim tmpCurrencyName As String
        Dim fieldVal As StringBuilder

        readFieldList = New Collection
        Try
            buf = File.ReadAllLines(csvFileName, System.Text.Encoding.Default)
        Catch ex As Exception
            MsgBox("Csv File Open Error - " & ex.Message, MsgBoxStyle.Critical)
            Return False
        End Try

        For cnt = 0 To UBound(buf)

            linebuf = New Collection

            For i = 0 To Len(buf(cnt)) - 1
                fieldVal = New StringBuilder

                If buf(cnt).Substring(i, 1) = """" Then
                    currencyName = """"
                ElseIf buf(cnt).Substring(i, 1) = "'" Then
                    currencyName = "'"
                Else
                    currencyName = ""
                End If

                For j = i + Len(currencyName) To Len(buf(cnt)) - 1
                    tmpCurrencyName = buf(cnt).Substring(j, 1)
                    If currencyName <> "" AndAlso tmpCurrencyName = currencyName Then
                        i = j + 1
                        Exit For
                    ElseIf currencyName = "" AndAlso tmpCurrencyName = "," Then
                        i = j
                        Exit For
                    End If
                    fieldVal.Append(tmpCurrencyName)
                    i += 1
                Next
                linebuf.Add(fieldVal.ToString)
            Next
            readFieldList.Add(linebuf)
        Next

        Return True
    End Function

End Class
