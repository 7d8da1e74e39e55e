''' <summary>
''' Copies the CSV files found in the subfolders of a temp folder beside the executable into a new
''' date-time folder under a save folder. Each row is rewritten on the way: column 1 becomes the
''' row's 1-based position, and column 9 of 8222 detail rows is renumbered. The entry point puts the
''' folder names and the pattern in shared fields, which the copy routine reads. SortFiles sets the
''' pattern itself and passes one folder as both source and target, so files are overwritten in
''' place.
''' </summary>
Public Class c伝送データ_履歴管理
    Private Shared m請求フォルダ名 As String
    Private Shared m保存フォルダ名 As String
    Private Shared m請求データ_ワイルドカード As String

    Public Shared Sub s_伝送データ_保存(ByVal is請求データをソートして保存 As Boolean)
        m請求フォルダ名 = "請求temp"
        m保存フォルダ名 = "請求データ保存"
        m請求データ_ワイルドカード = "*.csv"

        ' Nothing is saved when the temp folder is missing.
        Dim b請求FullPath As String = fc.aシステム関係.実行時のEXEパスを追加した完全パスを作成(m請求フォルダ名)
        If (fc.fファイル関係.Isフォルダが存在(b請求FullPath) = False) Then Return

        Dim f請求データが存在 As Boolean = False
        ' This scan only checks whether any subfolder holds a match for the pattern. It stops at
        ' the first match and copies nothing.
        For Each s As String In fc.fファイル関係.フォルダ名の全取得(b請求FullPath, "*.*")
            If ("" = s) Then Continue For

            If fc.fファイル関係.Isファイルが存在(s & "\" & m請求データ_ワイルドカード) Then
                f請求データが存在 = True
                Exit For
            End If
        Next
        If (f請求データが存在 = False) Then Return

        Dim r保存Path As String = fc.aシステム関係.実行時のEXEパスを追加した完全パスを作成(m保存フォルダ名)
        If (fc.fファイル関係.Isフォルダが存在(r保存Path) = False) Then
            If (fc.fファイル関係.フォルダを作成(r保存Path) = False) Then Return
        End If

        ' Each run gets its own subfolder named from the current date-time, so earlier saves are
        ' kept. If that folder can't be created, nothing is copied.
        r保存Path = r保存Path & "\" & fc.d日付関係.和暦YMDHMS(fc.d日付関係.当日())
        If (fc.fファイル関係.フォルダを作成(r保存Path) = False) Then
            Return
        End If

        ' f_copy伝送データ returns True on every path, so the result carries no information here.
        If (f_copy伝送データ(b請求FullPath, r保存Path, is請求データをソートして保存)) Then
        End If
    End Sub
    Private Shared Function f_copy伝送データ(ByVal i請求tempフォルダ名 As String, ByVal i請求データ保存フォルダ名 As String, ByVal is請求データをソートして保存 As Boolean) As Boolean
        For Each foldername退避 As String In fc.fファイル関係.フォルダ名の全取得(i請求tempフォルダ名, "*.*")
            If ("" = foldername退避) Then Continue For

            ' Mid from the last backslash keeps the backslash, so "…\請求temp\A01" maps to the
            ' target folder & "\A01". This mirrors one level of subfolders.
            Dim savefoldername As String = i請求データ保存フォルダ名 & Mid(foldername退避, InStrRev(foldername退避, "\"))
            If (fc.fファイル関係.Isフォルダが存在(savefoldername) = False) Then
                fc.fファイル関係.フォルダを作成(savefoldername)
            End If

            For Each filename As String In fc.fファイル関係.ファイル名の全取得(foldername退避, m請求データ_ワイルドカード)
                If ("" = filename) Then Continue For

                Dim olBuf As List(Of List(Of String)) = Nothing
                cCsvFile.ReadAll(filename, olBuf, True)

                ' Sorting must come before remakeCsv so that the numbers written into column 1
                ' follow the sorted order.
                If (is請求データをソートして保存) Then
                    olBuf.Sort(New cSort明細書関係)
                End If
                Dim osCsv() As String = remakeCsv(olBuf)

                ' The file keeps its name. When source and target are the same folder, this
                ' overwrites the file that was just read.
                Dim savefilename As String = savefoldername & Mid(filename, InStrRev(filename, "\"))
                cCsvFile.WriteAll(osCsv, savefilename)
            Next
        Next

        '' 成功！
        Return True
    End Function
    ' フォルダのソート処理
    Public Shared Sub SortFiles(ByVal フォルダパス As String, ByVal ワイルドカード As String)
        ' The pattern stays in the shared field after this call; s_伝送データ_保存 sets it back to
        ' "*.csv" when it runs.
        m請求データ_ワイルドカード = ワイルドカード
        f_copy伝送データ(フォルダパス, フォルダパス, True)
    End Sub

    ''' <summary>
    ''' Orders CSV rows by a text key built from selected columns. Nothing rows sort before all
    ''' others.
    ''' </summary>
    Private Class cSort明細書関係
        Implements System.Collections.IComparer, System.Collections.Generic.IComparer(Of List(Of String))

        Public Function Compare(ByVal o1 As System.Collections.Generic.List(Of String), ByVal o2 As System.Collections.Generic.List(Of String)) As Integer Implements System.Collections.Generic.IComparer(Of System.Collections.Generic.List(Of String)).Compare
            If (o1 Is Nothing) Then
                If (o2 Is Nothing) Then
                    Return 0
                End If
                Return -1
            ElseIf (o2 Is Nothing) Then
                If (o1 Is Nothing) Then
                    Return 0
                End If
                Return 1
            End If

            Dim s1 As String = ""
            Dim s2 As String = ""
            Dim s保険者 As String
            ' Only rows whose field 0 is exactly "2", as read and without TrimD, get a
            ' multi-column key. These rows need at least 8 fields, and the 02/10 branch reads up
            ' to index 19. Fields 2 and 3 are tested after TrimD but concatenated as read.
            If ("2" = o1(0)) Then
                With o1
                    ' Example: fields 2 "8122", 3 "05", 6 "A", 7 "B", 8 "X" give the key
                    ' "2_8122_A_B_05_X".
                    s1 = o1(0) & "_" & .Item(2) & "_" & .Item(6) & "_" & .Item(7) & "_" & .Item(3)
                    If ("02" = TrimD(.Item(3)) OrElse "10" = TrimD(.Item(3))) Then
                        s1 = s1 & "_" & .Item(8) & "_" & .Item(9)
                        s1 = s1 & "_" & .Item(10) & "_" & .Item(11) & "_" & .Item(12) & "_" & .Item(19)
                    ElseIf ("12" = TrimD(.Item(3))) Then
                        s1 = s1 & .Item(9)
                    ElseIf ("11" = TrimD(.Item(3))) Then
                        s1 = s1 & .Item(8)
                    ElseIf ("8122" = TrimD(.Item(2)) OrElse "8123" = TrimD(.Item(2))) Then
                        s1 = s1 & "_" & .Item(8)
                    ElseIf ("8124" = TrimD(.Item(2)) OrElse "8125" = TrimD(.Item(2))) Then
                        s1 = s1 & "_" & .Item(8) & "_" & .Item(17)
                    ElseIf ("8222" = TrimD(.Item(2))) Then
                        ' Field 9 is reduced to "99" or "00", so all rows other than 99 tie on it.
                        If (o1.Count > 20) Then
                            s保険者 = TrimD(.Item(9))
                            If ("99" <> s保険者) Then s保険者 = "00"
                            s1 = s1 & "_" & .Item(10) & "_" & s保険者 & "_" & .Item(18) & "_" & .Item(20)
                        End If
                    End If
                End With
            Else
                ' Other rows are keyed on field 0 alone, so a "1" row sorts before any "2_…" key.
                s1 = o1(0)
            End If

            ' The key for o2 is built by the same rules as the key for o1.
            If ("2" = o2(0)) Then
                With o2
                    s2 = o2(0) & "_" & .Item(2) & "_" & .Item(6) & "_" & .Item(7) & "_" & .Item(3)
                    If ("02" = TrimD(.Item(3)) OrElse "10" = TrimD(.Item(3))) Then
                        s2 = s2 & "_" & .Item(8) & "_" & .Item(9)
                        s2 = s2 & "_" & .Item(10) & "_" & .Item(11) & "_" & .Item(12) & "_" & .Item(19)
                    ElseIf ("12" = TrimD(.Item(3))) Then
                        s2 = s2 & .Item(9)
                    ElseIf ("11" = TrimD(.Item(3))) Then
                        s2 = s2 & .Item(8)
                    ElseIf ("8122" = TrimD(.Item(2)) OrElse "8123" = TrimD(.Item(2))) Then
                        s2 = s2 & "_" & .Item(8)
                    ElseIf ("8124" = TrimD(.Item(2)) OrElse "8125" = TrimD(.Item(2))) Then
                        s2 = s2 & "_" & .Item(8) & "_" & .Item(17)
                    ElseIf ("8222" = TrimD(.Item(2))) Then
                        If (o2.Count > 20) Then
                            s保険者 = TrimD(.Item(9))
                            If ("99" <> s保険者) Then s保険者 = "00"
                            s2 = s2 & "_" & .Item(10) & "_" & s保険者 & "_" & .Item(18) & "_" & .Item(20)
                        End If
                    End If
                End With
            Else
                s2 = o2(0)
            End If

            ' StrComp without a compare argument compares in binary. The result is reduced to -1,
            ' 0 or 1.
            If 0 > StrComp(s1, s2) Then
                Return -1
            ElseIf 0 < StrComp(s1, s2) Then
                Return 1
            End If
            Return 0
        End Function

        Public Function Compare1(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare
            ' This is the non-generic IComparer path. It casts both arguments and reuses the typed
            ' Compare.
            Return Compare(CType(x, System.Collections.Generic.List(Of String)), CType(y, System.Collections.Generic.List(Of String)))
        End Function
    End Class
    ''' <summary>
    ''' Removes one pair of enclosing double quotes: a quoted 02 gives "02", and a lone quote or an
    ''' empty pair gives "". Text not quoted at both ends comes back unchanged.
    ''' </summary>
    Private Shared Function TrimD(ByVal s As String) As String
        If ChrW(&H22) = Mid(s, 1, 1) Then
            If ChrW(&H22) = Mid(s, Len(s), 1) Then
                If 2 >= Len(s) Then Return ""
                Return Mid(s, 2, Len(s) - 2)
            End If
        End If
        Return s
    End Function


    ''' <summary>
    ''' Joins each row's fields with commas, adding no quoting or escaping, and returns one line per
    ''' row. An empty list gives an empty array.
    ''' </summary>
    Private Shared Function remakeCsv(ByVal inBuf As List(Of List(Of String))) As String()
        Dim fukaNum As Integer = 0
        Dim osString(inBuf.Count - 1) As String
        For yindex As Integer = 0 To inBuf.Count - 1
            osString(yindex) = ""
            For xindex As Integer = 0 To inBuf(yindex).Count - 1
                If (0 < xindex) Then
                    osString(yindex) &= ","
                End If
                ' Column 1 always gets the 1-based row index, whatever it held before.
                If (1 = xindex) Then
                    osString(yindex) &= (yindex + 1)
                    Continue For
                End If
                ' CInt(True) is -1, and xindex = 9 is also -1 or 0, so the bitwise And is non-zero
                ' only at column 9 of a "2"/"8222" row.
                Dim nyusigai As Integer = CInt("2" = TrimD(inBuf(yindex)(0)) AndAlso "8222" = TrimD(inBuf(yindex)(2)))
                If (0 <> (nyusigai And xindex = 9)) Then
                    ' fukaNum carries across rows. Column 9 values "05", "07", "99", "03" become
                    ' "01", "02", "99", "01", because a 99 resets the count.
                    If ("99" = TrimD(inBuf(yindex)(xindex))) Then
                        fukaNum = 99
                    Else
                        fukaNum += 1
                    End If
                    osString(yindex) &= ChrW(&H22) & Format(fukaNum, "00") & ChrW(&H22)
                    If (99 = fukaNum) Then
                        fukaNum = 0
                    End If
                    Continue For
                End If

                osString(yindex) &= inBuf(yindex)(xindex)
            Next
        Next
        Return osString
    End Function
End Class
