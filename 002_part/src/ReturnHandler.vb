' Merges two Shift_JIS CSV record files into one file named K plus a four-digit era year and month
' plus _99.csv. Several locator methods search folders for files whose names start with K and fill
' aryfile, aryholder or the でんそう君 arrays. On a problem they show a message box, set 終了フラグ and
' return, so the caller must check the flag before going on. number1 reads the CSV copies of those
' files from Fname into 出力構造体 and collects the distinct months in 何月分. number2 then writes 出力構造体
' out under the earliest month, and チェック判定 picks the two-file mode (0) or the
' one-file-plus-external-file mode (1) throughout.
Imports System.IO
Public Class ReturnHandler
    ''' <summary>
    ''' One output line: 明細レコード becomes the first field and レコード件数 the second. 文字列 holds the
    ''' remaining fields already joined by commas; for the header element it also starts with a
    ''' comma.
    ''' </summary>
    Public Structure ClaimRecord
        Dim 明細レコード As String
        Dim レコード件数 As String
        Dim 文字列 As String
    End Structure
    Public 検索フォルダパス As String
    Public aryholder() As String
    Public aryfile() As String
    Public filepath As String
    ''' <summary>
    ''' Element 0 is built from the first file's first row, and later elements are the data rows in
    ''' read order; number1 grows the array with ReDim Preserve.
    ''' </summary>
    Public 出力構造体() As ClaimRecord
    ''' <summary>
    ''' Stays 0 while all is well; methods set 1 for missing, extra or misplaced files or a field 4
    ''' that is not 821, and 2 when the two files' field 7 differ.
    ''' </summary>
    Public 終了フラグ As Integer = 0
    ''' <summary>
    ''' 0 expects two K files in one folder; 1 expects one there and takes the second from the
    ''' fourth command-line argument or でんそう君ファイル(0).
    ''' </summary>
    Public チェック判定 As Integer = 0
    Public でんそう君フォルダ() As String
    Public でんそう君ファイル() As String
    ''' <summary>
    ''' Distinct six-character month strings; number1 clears it to one empty entry and the first
    ''' month found overwrites that entry because n starts at 0.
    ''' </summary>
    Public 何月分(0) As String
    Public ver別 As String
    Public Wareki As String
    Public lzh判定 As Integer
    Public Fname As String
    Public ファイル名年月部分() As String

    ''' <summary>
    ''' Rows whose first field starts with 2 get every field from index 2 on wrapped in double
    ''' quotes, in place. Example: {"2","5","abc"} becomes {"2","5","""abc"""}; fields already
    ''' starting with a quote are left alone, so a second call does not double-wrap.
    ''' </summary>
    Private Sub s_convertFCフォーマット(ByVal ioItems As String())
        'エラーチェック
        If ioItems Is Nothing OrElse 0 = ioItems.Length _
                OrElse ("2" <> Mid(ioItems(0), 1, 1)) _
            Then
            Exit Sub
        End If

        For i As Integer = 2 To UBound(ioItems)
            If ("""" <> Mid(ioItems(i), 1, 1)) Then
                ioItems(i) = """" & ioItems(i) & """"
            End If
        Next i
    End Sub
    ''' <summary>
    ''' Needs Fname and aryfile set, and at least one command-line argument because
    ''' CommandLineArgs(0) is read. The first file's first row becomes the header element, its
    ''' middle rows are appended and its last row is never copied. The second file's first row is
    ''' only checked, and all its other rows, the last included, are appended.
    ''' </summary>
    Public Sub number1()
        何月分(0) = ""
        Dim rec_C As Integer = 1
        ' filepath must name the file before iplus is called, because iplus opens whatever
        ' filepath holds.
        filepath = Fname & "\" & System.IO.Path.GetFileNameWithoutExtension(aryfile(0)) & ".csv"
        ' iplus(0) gives the index of the last row: a ten-row file gives 9, so the row with index
        ' 9 is skipped below.
        rec_C = iplus(0)
        Using MyReader As New Microsoft.VisualBasic.FileIO. _
        TextFieldParser(filepath, System.Text.Encoding.GetEncoding("Shift_JIS"))
            MyReader.TextFieldType = Microsoft.VisualBasic.FileIO.FieldType.Delimited
            MyReader.SetDelimiters(",")
            ' Quote characters stay in the field text, which is why the month is later read from
            ' the second character on.
            MyReader.HasFieldsEnclosedInQuotes = False
            Dim i_c As Integer = 0
            Dim currentRow As String()
            Dim currentRowN As Integer = 0
            Dim kingenC As Integer = 0
            Dim kingen As String = ""
            Dim n As Integer = 0
            While Not MyReader.EndOfData


                currentRow = MyReader.ReadFields()
                If currentRowN = 0 Then '一行目をWriteしない処理 かつレコード件数をゲット
                    ' Field 7 of this first row is kept to compare against the second file's first
                    ' row.
                    kingen = currentRow(7)
                    ReDim Preserve 出力構造体(currentRowN)
                    出力構造体(currentRowN).明細レコード = currentRow(0)
                    出力構造体(0).レコード件数 = currentRow(1)
                    Dim k As Integer
                    For k = 4 To UBound(currentRow)
                        ' Only when the first argument is "2" is field 9 replaced, by 4 in mode 0
                        ' or 1 in mode 1; otherwise all fields from index 4 are copied unchanged.
                        If k = 9 And チェック判定 = 0 And My.Application.CommandLineArgs(0) = "2" Then
                            出力構造体(currentRowN).文字列 = 出力構造体(currentRowN).文字列 & "," & 4
                        ElseIf k = 9 And チェック判定 = 1 And My.Application.CommandLineArgs(0) = "2" Then
                            出力構造体(currentRowN).文字列 = 出力構造体(currentRowN).文字列 & "," & 1
                        ElseIf k <> 9 And My.Application.CommandLineArgs(0) = "2" Then
                            出力構造体(currentRowN).文字列 = 出力構造体(currentRowN).文字列 & "," & currentRow(k)
                        ElseIf My.Application.CommandLineArgs(0) <> "2" Then
                            出力構造体(currentRowN).文字列 = 出力構造体(currentRowN).文字列 & "," & currentRow(k)
                        End If
                    Next
                    ' The string field is compared to the number 821 numerically; on a mismatch
                    ' the method stops with nothing further read.
                    If (currentRow(4) <> 821) Then
                        MessageBox.Show(filepath & "の固定が821ではありません。", "警告", MessageBoxButtons.OK,
                            MessageBoxIcon.Warning)
                        終了フラグ = 1
                        Exit Sub
                    End If
                End If
                ' Row rec_C, the last row of the first file, falls to the Else branch and is
                ' dropped.
                If currentRowN <> rec_C Then
                    s_convertFCフォーマット(currentRow)
                    ' For the first row i_c is 0, so this ReDim keeps the header element built
                    ' above.
                    ReDim Preserve 出力構造体(i_c)
                    If currentRowN <> 0 Then '一行目をWriteしない処理
                        'ファイルにwriteする
                        With 出力構造体(i_c)
                            .明細レコード = CStr(currentRow(0))
                            ' Records are renumbered 1, 2, 3 in output order across both files,
                            ' whatever field 1 held.
                            .レコード件数 = i_c + 1
                            For i As Integer = 2 To UBound(currentRow)
                                If i = 3 Then
                                    Dim k As Integer = 0
                                    For Each 月分 As String In 何月分
                                        ' After quoting, a field 3 of 201204 reads as "201204",
                                        ' and Mid from position 2 for 6 characters gives 201204.
                                        If 月分 = Mid(currentRow(3).ToString, 2, 6) Then
                                            k = 1
                                        End If
                                    Next
                                    If k = 0 Then
                                        ReDim Preserve 何月分(n)
                                        何月分(n) = Mid(currentRow(3).ToString, 2, 6)
                                        n = n + 1
                                    End If
                                End If
                                If i = 2 Then
                                    .文字列 = currentRow(i)
                                Else
                                    .文字列 = .文字列 & "," & currentRow(i)
                                End If
                            Next i
                        End With
                    End If
                    i_c = i_c + 1
                    currentRowN = currentRowN + 1
                Else
                    currentRowN = currentRowN + 1
                End If
            End While


            rec_C = 1

            If チェック判定 = 0 Then
                ' Mode 0 reads the CSV copy of the second K file; mode 1 reads the external file
                ' directly.
                filepath = Fname & "\" & System.IO.Path.GetFileNameWithoutExtension(aryfile(1)) & ".csv"
            ElseIf チェック判定 = 1 Then
                filepath = でんそう君ファイル(0)
            End If
            rec_C = iplus(0)
            ' After this loop the header's 文字列 gets "0" and UBound minus 1 put in front, which
            ' replaces its fields 2 and 3. Example: a header, five rows and the second file's last
            ' row make UBound 6, so the count is 5.
            Using MyReader2 As New Microsoft.VisualBasic.FileIO. _
            TextFieldParser(filepath, System.Text.Encoding.GetEncoding("Shift_JIS"))
                MyReader2.TextFieldType = Microsoft.VisualBasic.FileIO.FieldType.Delimited
                MyReader2.SetDelimiters(",")
                MyReader2.HasFieldsEnclosedInQuotes = False

                ' Starting at 1 sends the first row of the second file to the Else branch for
                ' checks only.
                currentRowN = 1
                While Not MyReader2.EndOfData
                    currentRow = MyReader2.ReadFields()
                    s_convertFCフォーマット(currentRow)
                    If currentRowN <> 1 Then
                        ReDim Preserve 出力構造体(i_c)
                        With 出力構造体(i_c)
                            .明細レコード = CStr(currentRow(0))
                            .レコード件数 = i_c + 1
                            For i As Integer = 2 To UBound(currentRow)
                                ' A month is collected only from rows whose field 7 is non-empty.
                                If i = 3 And currentRow(7) <> "" Then
                                    Dim k As Integer = 0
                                    For Each 月分 As String In 何月分
                                        If 月分 = Mid(currentRow(3).ToString, 2, 6) Then
                                            k = 1
                                        End If
                                    Next
                                    If k = 0 Then
                                        ReDim Preserve 何月分(n)
                                        何月分(n) = Mid(currentRow(3).ToString, 2, 6)
                                        n = n + 1
                                    End If
                                End If
                                If i = 2 Then
                                    .文字列 = currentRow(i)
                                Else
                                    .文字列 = .文字列 & "," & currentRow(i)
                                End If
                            Next i
                        End With
                        i_c = i_c + 1
                        currentRowN = currentRowN + 1
                    Else
                        ' The second file's first row must carry the same field 7 as the first
                        ' file's first row, or the method stops with flag 2.
                        If currentRow(7) <> kingen Then
                            If チェック判定 = 0 Then
                                MessageBox.Show(aryfile(0) & "と" & aryfile(1) & "の事業所番号が異なります", "警告", MessageBoxButtons.OK,
                                    MessageBoxIcon.Warning)
                                終了フラグ = 2
                                Exit Sub
                            ElseIf チェック判定 = 1 Then
                                MessageBox.Show(aryfile(0) & "と" & filepath & "の事業所番号が異なります", "警告", MessageBoxButtons.OK,
                                    MessageBoxIcon.Warning)
                                終了フラグ = 2
                                Exit Sub
                            End If
                        ElseIf (currentRow(4) <> 821) Then
                            MessageBox.Show(filepath & "の固定が821ではありません。", "警告", MessageBoxButtons.OK,
                                MessageBoxIcon.Warning)
                            終了フラグ = 1
                            ' Unlike the first file's check, this one also asks the application to
                            ' exit.
                            Application.Exit()
                            Exit Sub
                        End If
                        currentRowN = currentRowN + 1
                    End If
                End While
                出力構造体(0).文字列 = "0" & "," & UBound(出力構造体) - 1 & 出力構造体(0).文字列
                End Using
        End Using
        ver別 = ""
        ' Each month must be six digits, year then month, since Left and Mid feed the DateTime
        ' constructor.
        For Each ちゃっくん As String In 何月分
            Dim jpcalendar As System.Globalization.Calendar = New System.Globalization.JapaneseCalendar()
            Dim ja As New System.Globalization.CultureInfo("ja-JP", True)
            ja.DateTimeFormat.Calendar = jpcalendar
            ' The era comes from the first day of the month. Example: 201204 gives 平成24年04月分.
            Dim myDate As New DateTime(Left(ちゃっくん, 4), Mid(ちゃっくん, 5, 2), 1)
            Dim 年号 As String = myDate.ToString("ggyy年", ja)
            ' The string is compared to the numbers numerically, so 201203 and earlier are
            ' labelled ver3 and later months ver4.
            If ちゃっくん <= 201203 Then
                ちゃっくん = "ver3:　" & 年号 & Right(ちゃっくん.ToString, 2) & "月分"
            ElseIf ちゃっくん >= 201204 Then
                ちゃっくん = "ver4:　" & 年号 & Right(ちゃっくん.ToString, 2) & "月分"
            End If
            ' Each label is preceded by a line break, so ver別 starts with one.
            ver別 = ver別 & vbCrLf & ちゃっくん
        Next

    End Sub
    ''' <summary>
    ''' Adds to i the number of rows after the first in the file named by filepath. Example:
    ''' iplus(0) on a ten-row file returns 9.
    ''' </summary>
    Function iplus(ByVal i As Integer)
        Using MyReader As New Microsoft.VisualBasic.FileIO. _
        TextFieldParser(filepath, System.Text.Encoding.GetEncoding("Shift_JIS"))
            MyReader.TextFieldType = Microsoft.VisualBasic.FileIO.FieldType.Delimited
            MyReader.SetDelimiters(",")
            Dim currentRow As String()
            ' The first row is read outside the loop so it is not counted.
            currentRow = MyReader.ReadFields()
            While Not MyReader.EndOfData
                MyReader.ReadFields()
                i = i + 1
            End While
        End Using
        Return i
    End Function
    ''' <summary>
    ''' Writes 出力構造体 to a new file in Fname named after the earliest collected month; run it only
    ''' after number1 has succeeded.
    ''' </summary>
    Public Sub number2()
        ' CInt on each entry requires every month string to be numeric.
        Dim minGetu As Integer = 何月分(0)
        For Each ちゃっくん As String In 何月分
            If minGetu > CInt(ちゃっくん) Then
                minGetu = ちゃっくん
            End If

        Next

        ' A "yyyy/MM" string converts to the first day of that month.
        Dim ya1 As DateTime = CDate(Mid(minGetu, 1, 4) & "/" & Mid(minGetu, 5, 2))
        Dim jpcalendar As System.Globalization.Calendar = New System.Globalization.JapaneseCalendar()
        Dim ja As New System.Globalization.CultureInfo("ja-JP")
        ja.DateTimeFormat.Calendar = jpcalendar
        ' Two-digit era year plus month: 201302 gives 2502.
        Wareki = ya1.ToString("yyMM", ja)
        ' False overwrites any earlier merged file of the same name.
        Using writer As New StreamWriter(Fname & "\" & "K" & Wareki & "_" & "99.csv", False, System.Text.Encoding.GetEncoding("Shift_JIS"))
            writer.NewLine = vbCrLf ' as on Windows on every platform: 008 splits the merged file on vbCrLf

            For Each kobun As ClaimRecord In 出力構造体


                ' The header line comes out as field 0, field 1, 0, the count, then fields 4
                ' onward of the first file's first row.
                Dim writeBun As String = kobun.明細レコード & "," & kobun.レコード件数 & "," & kobun.文字列

                ' Records whose first field is 3 are written as just the type and the sequence
                ' number.
                If kobun.明細レコード = 3 Then
                    writeBun = kobun.明細レコード & "," & kobun.レコード件数
                End If
                writer.WriteLine(writeBun)
            Next

        End Using
    End Sub
    ''' <summary>
    ''' Only sets Wareki; number2 computes its file name itself.
    ''' </summary>
    Public Sub 結合ファイル名の和暦決定()
        ' The merged file is named after the earliest month in era year and month: 201203 gives 2403.
        Dim ja As New System.Globalization.CultureInfo("ja-JP")
        ja.DateTimeFormat.Calendar = New System.Globalization.JapaneseCalendar()
        ' A string minimum equals the numeric one here because every entry is six digits.
        Dim 最古月 As String = 何月分.Min()
        Wareki = New DateTime(CInt(Left(最古月, 4)), CInt(Mid(最古月, 5, 2)), 1).ToString("yyMM", ja)
    End Sub
    ''' <summary>
    ''' Each subfolder of 検索フォルダパス is scanned for K files, and exactly one folder may hold any. That
    ''' folder must hold two in mode 0, or one in mode 1 where the fourth command-line argument
    ''' supplies the other.
    ''' </summary>
    Public Sub GetHolder()
        Dim i_ As Integer = 0

        If Directory.Exists(検索フォルダパス) = False Then
            MessageBox.Show("給付管理ファイルの入ったフォルダ" &
    検索フォルダパス & "が見つかりません。", "通知",
    MessageBoxButtons.OK,
    MessageBoxIcon.Warning)
            終了フラグ = 1
            Exit Sub
        End If
        For Each フルパス As String In Directory.GetDirectories(検索フォルダパス)

            Dim i_KFile As Integer = 0
            ' Each folder restarts at index 0, and ReDim Preserve cuts the array back, so aryfile
            ' ends with the files of the last folder that had any.
            For Each yabai As String In Directory.GetFiles(フルパス, "K*")
                ReDim Preserve aryfile(i_KFile)
                aryfile(i_KFile) = yabai
                i_KFile = i_KFile + 1
            Next
            If i_KFile <> 0 Then
                ReDim Preserve aryholder(i_)
                aryholder(i_) = フルパス
                i_ = i_ + 1
            End If
        Next
        ' The outcomes that pass are two files in mode 0 and one file plus an existing external
        ' file in mode 1; every other count sets the flag.
        If i_ = 0 Then
            MessageBox.Show("給付管理ファイルが存在しません", "通知",
    MessageBoxButtons.OK,
    MessageBoxIcon.Warning)
            終了フラグ = 1
            Exit Sub

        ElseIf i_ > 1 Then
            Dim 重複ホルダー As String = ""
            For Each decubi As String In aryholder
                重複ホルダー = 重複ホルダー & vbCrLf & decubi
            Next
            MessageBox.Show("給付管理ファイルが複数フォルダに見つかりました" & vbCrLf &
重複ホルダー, "通知",
MessageBoxButtons.OK,
MessageBoxIcon.Warning)
            終了フラグ = 1
            Exit Sub

        ElseIf UBound(aryfile) = 0 Then
            If チェック判定 = 0 Then
                MessageBox.Show("給付管理ファイルは2つ必要です。" & vbCrLf &
aryfile(0), "通知",
MessageBoxButtons.OK,
MessageBoxIcon.Warning)
                終了フラグ = 1
                Exit Sub
            ElseIf チェック判定 = 1 Then

                ' Reads the fourth command-line argument, so mode 1 needs at least four.
                If System.IO.File.Exists(My.Application.CommandLineArgs(3)) = True Then
                    ReDim でんそう君ファイル(0)
                    ReDim でんそう君フォルダ(0)
                    でんそう君ファイル(0) = My.Application.CommandLineArgs(3)
                    でんそう君フォルダ(0) = System.IO.Path.GetDirectoryName(でんそう君ファイル(0))
                Else
                    ' End stops the whole program at once instead of setting the flag.
                    MessageBox.Show(My.Application.CommandLineArgs(3) & "が存在しません。", "通知",
MessageBoxButtons.OK,
MessageBoxIcon.Warning)
                    End
                End If

            End If
        ElseIf UBound(aryfile) = 1 And チェック判定 = 1 Then
            ' In mode 1 a second K file in the folder is refused, since the other file comes from
            ' outside.
            Dim 重複ホルダー As String = ""
            For Each decubi As String In aryfile
                重複ホルダー = 重複ホルダー & vbCrLf & decubi
            Next
            MessageBox.Show("給付管理ファイルが、" & aryholder(0) & "内に2つ以上存在します。" & vbCrLf &
重複ホルダー, "通知",
MessageBoxButtons.OK,
MessageBoxIcon.Warning)
            終了フラグ = 1
            Exit Sub
        ElseIf UBound(aryfile) > 1 Then
            Dim 重複ホルダー As String = ""
            For Each decubi As String In aryfile
                重複ホルダー = 重複ホルダー & vbCrLf & decubi
            Next
            MessageBox.Show("給付管理ファイルが3つ以上存在します。" & vbCrLf &
重複ホルダー, "通知",
MessageBoxButtons.OK,
MessageBoxIcon.Warning)
            終了フラグ = 1
            Exit Sub
        Else


        End If


    End Sub
    ''' <summary>
    ''' Like GetHolder's file checks, but lists aryholder(0) directly, so GetHolder must have filled
    ''' it.
    ''' </summary>
    Public Sub GetFile()
        Try


            Dim i_KFile As Integer = 0
            For Each yabai As String In Directory.GetFiles(aryholder(0), "K*")
                ReDim Preserve aryfile(i_KFile)
                aryfile(i_KFile) = yabai
                i_KFile = i_KFile + 1
            Next
            If i_KFile = 0 Then
                MessageBox.Show("給付管理ファイルが存在しません", "通知",
        MessageBoxButtons.OK,
        MessageBoxIcon.Warning)
                終了フラグ = 1
                Exit Sub


            End If
        Catch ex As Exception When Err.Number = 57
            ' Only exceptions raised with Err.Number 57 are caught here; any other goes to the
            ' caller.
            MessageBox.Show(ex.Message, "エラー",
            MessageBoxButtons.OK,
            MessageBoxIcon.Warning)
            終了フラグ = 1
            Exit Sub
        End Try

        ' The same count rules as GetHolder: two files in mode 0, one plus an existing external
        ' file in mode 1.
        If UBound(aryfile) = 0 Then
            If チェック判定 = 0 Then
                MessageBox.Show("給付管理ファイルは2つ必要です。" & vbCrLf &
                aryfile(0), "通知",
                MessageBoxButtons.OK,
                MessageBoxIcon.Warning)
                終了フラグ = 1
                Exit Sub
            ElseIf チェック判定 = 1 Then

                If System.IO.File.Exists(My.Application.CommandLineArgs(3)) = True Then
                    ReDim でんそう君ファイル(0)
                    ReDim でんそう君フォルダ(0)
                    でんそう君ファイル(0) = My.Application.CommandLineArgs(3)
                    でんそう君フォルダ(0) = System.IO.Path.GetDirectoryName(でんそう君ファイル(0))
                Else
                    MessageBox.Show(My.Application.CommandLineArgs(3) & "が存在しません。", "通知",
    MessageBoxButtons.OK,
    MessageBoxIcon.Warning)
                    End
                End If

            End If
        ElseIf UBound(aryfile) = 1 And チェック判定 = 1 Then
            Dim 重複ホルダー As String = ""
            For Each decubi As String In aryfile
                重複ホルダー = 重複ホルダー & vbCrLf & decubi
            Next
            MessageBox.Show("給付管理ファイルが、フロッピー内に2つ以上存在します。" & vbCrLf &
            重複ホルダー, "通知",
            MessageBoxButtons.OK,
            MessageBoxIcon.Warning)
            終了フラグ = 1
            Exit Sub
        ElseIf UBound(aryfile) > 1 Then
            Dim 重複ホルダー As String = ""
            For Each decubi As String In aryfile
                重複ホルダー = 重複ホルダー & vbCrLf & decubi
            Next
            MessageBox.Show("給付管理ファイルが3つ以上存在します。" & vbCrLf &
            重複ホルダー, "通知",
            MessageBoxButtons.OK,
            MessageBoxIcon.Warning)
            終了フラグ = 1
            Exit Sub
        Else


        End If
    End Sub
    ''' <summary>
    ''' Exactly one subfolder of the user's Documents folder may hold K files, and it must hold
    ''' exactly one, which is left in でんそう君ファイル(0).
    ''' </summary>
    Public Sub ドキュメント内検索()
        Dim folderpath As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        Dim i_ As Integer = 0
        If Directory.Exists(folderpath) = False Then
            MessageBox.Show("ドキュメントフォルダ" &
        folderpath & "が見つかりません", "通知",
        MessageBoxButtons.OK,
        MessageBoxIcon.Warning)
            終了フラグ = 1
            Exit Sub
        End If
        For Each フルパス As String In Directory.GetDirectories(folderpath)

            Dim i_KFile As Integer = 0
            ' These three subfolders are compared by exact path and skipped.
            If フルパス <> folderpath & "\My Music" And
                フルパス <> folderpath & "\My Pictures" And
                フルパス <> folderpath & "\My Videos" Then
                For Each yabai As String In Directory.GetFiles(フルパス, "K*")
                    ' As in GetHolder, each folder restarts at index 0, so the array keeps only
                    ' the last matching folder's files.
                    ReDim Preserve でんそう君ファイル(i_KFile)
                    でんそう君ファイル(i_KFile) = yabai
                    i_KFile = i_KFile + 1
                Next
                If i_KFile <> 0 Then
                    ReDim Preserve でんそう君フォルダ(i_)
                    でんそう君フォルダ(i_) = フルパス
                    i_ = i_ + 1
                End If
            End If

        Next
        If i_ = 0 Then
            MessageBox.Show("ドキュメント内に、給付管理ファイルが存在しません。", "通知",
    MessageBoxButtons.OK,
    MessageBoxIcon.Warning)
            終了フラグ = 1
            Exit Sub

        ElseIf i_ > 1 Then
            Dim 重複ホルダー As String = ""
            For Each decubi As String In でんそう君フォルダ
                重複ホルダー = 重複ホルダー & vbCrLf & decubi
            Next
            MessageBox.Show("給付管理ファイルがドキュメント内の複数フォルダに見つかりました" & vbCrLf &
重複ホルダー, "通知",
MessageBoxButtons.OK,
MessageBoxIcon.Warning)
            終了フラグ = 1
            Exit Sub

        ElseIf UBound(でんそう君ファイル) > 0 Then
            ' Reached with one folder found; more than one file in it is refused.
            Dim 重複ホルダー As String = ""
            For Each decubi As String In でんそう君ファイル
                重複ホルダー = 重複ホルダー & vbCrLf & decubi
            Next
            MessageBox.Show("ドキュメント内に給付管理ファイルが2つ以上存在します。" & vbCrLf &
重複ホルダー, "通知",
MessageBoxButtons.OK,
MessageBoxIcon.Warning)
            終了フラグ = 1
            Exit Sub

        Else


        End If
    End Sub

    ''' <summary>
    ''' Fname must hold exactly one K file, left in aryfile(0); the flag is set with no early return
    ''' because nothing follows the checks.
    ''' </summary>
    Public Sub Get給付管理Tempファイル()
        Dim i_KFile As Integer = 0


        For Each yabai As String In Directory.GetFiles(Fname, "K*")
            ReDim Preserve aryfile(i_KFile)
            aryfile(i_KFile) = yabai
            i_KFile = i_KFile + 1
        Next
        If i_KFile = 0 Then
            MessageBox.Show("給付管理ファイルが存在しません", "通知",
    MessageBoxButtons.OK,
    MessageBoxIcon.Warning)
            終了フラグ = 1

        ElseIf UBound(aryfile) > 0 Then
            Dim 重複ホルダー As String = ""
            For Each decubi As String In aryfile
                重複ホルダー = 重複ホルダー & vbCrLf & decubi
            Next
            MessageBox.Show("給付管理ファイルが、給付管理Temp内に2つ以上存在します。" & vbCrLf &
重複ホルダー, "通知",
MessageBoxButtons.OK,
MessageBoxIcon.Warning)
            終了フラグ = 1


        Else


        End If
    End Sub

End Class
