' Holds service-code tables, one shared string array per two-digit service kind, and publishes
' them into the viewer's master list indexed by that kind. Creating a 国保連サービスコード runs each
' per-kind initializer and then Set介護保険マスタList, which copies every V4_ServiceCodeTable_ field into
' the list slot named by its suffix. The viewer class's shared constructor triggers this while the
' master list is still Nothing, so the tables are filled before the copy reads them. The same
' construction then calls testCode, which compares rows of a code master file with the loaded
' tables.
Partial Public Class Ver5平成24年4月度対応_サービスコード表

    ''' <summary>008 reads the lists without building the viewer's code tables first: the first read builds them.</summary>
    Shared Sub New()
        ' Building happens only while the list is unassigned, so this path loads the tables at
        ' most once.
        If 介護保険マスタList Is Nothing Then
            ' The instance is not kept: its constructor fills the shared fields and ends by
            ' calling Set介護保険マスタList, which is what assigns the list.
            Dim tables As New 国保連サービスコード()
        End If
    End Sub

    ''' <summary>
    ''' The master list of each service kind is that kind's 国保連 code table (the same "code,units,name"
    ''' lines), indexed by the two-digit kind.
    ''' </summary>
    Friend Shared Sub Set介護保険マスタList()
        ' ReDim gives slots 0 to 99, enough for every two-digit kind; kinds with no table field
        ' stay Nothing, and any list set earlier is replaced.
        ReDim 介護保険マスタList(99)
        For Each f As Reflection.FieldInfo In GetType(国保連サービスコード).GetFields()
            ' The prefix is 20 characters long, so Mid from position 21 is the kind:
            ' V4_ServiceCodeTable_37 yields "37" and lands in slot 37. GetValue(Nothing) works
            ' because the fields are Shared, and a field still Nothing leaves its slot Nothing.
            If f.Name.StartsWith("V4_ServiceCodeTable_") Then 介護保険マスタList(CInt(Mid(f.Name, 21))) = CType(f.GetValue(Nothing), String())
        Next
    End Sub
End Class
''' <summary>
''' Every field is Shared, so an instance carries no state; constructing one is what loads the
''' tables.
''' </summary>
Public Class 国保連サービスコード

    ''' <summary>
    ''' Each name must be the prefix plus exactly two digits, because the reflection copy parses the
    ''' suffix as the list index; a new kind needs a field here and an initializer call in
    ''' InitServiceCodeTable_V4.
    ''' </summary>
    Public Shared V4_ServiceCodeTable_11() As String
    Public Shared V4_ServiceCodeTable_12() As String
    Public Shared V4_ServiceCodeTable_13() As String
    Public Shared V4_ServiceCodeTable_14() As String
    Public Shared V4_ServiceCodeTable_15() As String
    Public Shared V4_ServiceCodeTable_16() As String
    Public Shared V4_ServiceCodeTable_17() As String
    Public Shared V4_ServiceCodeTable_21() As String
    Public Shared V4_ServiceCodeTable_22() As String
    Public Shared V4_ServiceCodeTable_23() As String
    Public Shared V4_ServiceCodeTable_31() As String
    Public Shared V4_ServiceCodeTable_32() As String
    Public Shared V4_ServiceCodeTable_37() As String
    Public Shared V4_ServiceCodeTable_33() As String
    Public Shared V4_ServiceCodeTable_35() As String
    Public Shared V4_ServiceCodeTable_51() As String
    Public Shared V4_ServiceCodeTable_52() As String
    Public Shared V4_ServiceCodeTable_59() As String
    Public Shared V4_ServiceCodeTable_38() As String
    Public Shared V4_ServiceCodeTable_43() As String
    Public Shared V4_ServiceCodeTable_71() As String
    Public Shared V4_ServiceCodeTable_72() As String
    Public Shared V4_ServiceCodeTable_73() As String
    Public Shared V4_ServiceCodeTable_61() As String
    Public Shared V4_ServiceCodeTable_62() As String
    Public Shared V4_ServiceCodeTable_63() As String
    Public Shared V4_ServiceCodeTable_64() As String
    Public Shared V4_ServiceCodeTable_65() As String
    Public Shared V4_ServiceCodeTable_66() As String
    Public Shared V4_ServiceCodeTable_67() As String
    Public Shared V4_ServiceCodeTable_24() As String
    Public Shared V4_ServiceCodeTable_25() As String
    Public Shared V4_ServiceCodeTable_26() As String
    Public Shared V4_ServiceCodeTable_34() As String
    Public Shared V4_ServiceCodeTable_39() As String
    Public Shared V4_ServiceCodeTable_46() As String
    Public Shared V4_ServiceCodeTable_74() As String
    Public Shared V4_ServiceCodeTable_75() As String
    Public Shared V4_ServiceCodeTable_54() As String
    Public Shared V4_ServiceCodeTable_27() As String
    Public Shared V4_ServiceCodeTable_28() As String
    Public Shared V4_ServiceCodeTable_36() As String
    Public Shared V4_ServiceCodeTable_53() As String
    Public Shared V4_ServiceCodeTable_76() As String
    Public Shared V4_ServiceCodeTable_77() As String


    Public Sub New()
        Debug.Print("国保連マスター Init Start..." & fc.d日付関係.当日())
        ' The two Debug.Print lines bracket the load with the value of 当日() so the load time shows
        ' in the debug output.
        InitServiceCodeTable_V4()
        Debug.Print("国保連マスター Init End....." & fc.d日付関係.当日())
        ' Runs after loading, so the tables it checks against are already in place.
        testCode()
    End Sub


    ''' <summary>
    ''' Reads a comma-separated code master file and compares each selected row's name lookup and
    ''' unit count with the loaded tables, clearing Err_Check on any failure; the OK message appears
    ''' only when no row failed.
    ''' </summary>
    Private Sub testCode()

        Dim パス As String = "D:\"
        Dim fname As String = "KM090227.csv"


        If (1) Then GoTo Err_Exit

        If MsgBox("サービスコードマスターチェック開始しますか？" & vbCr & "（※ 32,33,37,35,51,52 サービスは、チェックしない）", MsgBoxStyle.YesNo) = vbNo Then Exit Sub
        Dim KmLine() As String

        Try
            ' Encoding.Default reads the file in the system ANSI code page; any read failure is
            ' reported and ends the check before any comparison.
            KmLine = IO.File.ReadAllLines(パス & fname, System.Text.Encoding.Default)
        Catch ex As Exception
            MsgBox("File Open Error - " & ex.Message, vbCritical)
            Exit Sub
        End Try

        Dim 対照SvType As String = ""
        Dim 対照SvCount As Integer = 0

        Dim Err_Check As Boolean = True

        For i As Integer = 0 To KmLine.Length - 1
            ' Each row is split on commas and passed through RedimPreserve with bound 10 before
            ' indices up to 6 are read.
            Dim KmRec() As String = fc.s文字関係.RedimPreserve(Split(KmLine(i), ","), 10)
            ' In a KM file the name and unit count sit in columns 5 and 6, so they are copied into
            ' columns 2 and 3, which the later checks read.
            If Mid(fname, 1, 2) = "KM" Then
                KmRec(2) = KmRec(5)
                KmRec(3) = KmRec(6)
                ' Only rows whose column 4 is 99999999 are compared; kind 59 and the kinds named
                ' in the prompt are skipped.
                If KmRec(4) <> "99999999" Then GoTo NEXT_I
                If KmRec(0) = "59" Then GoTo NEXT_I
                If "32" = KmRec(0) OrElse "33" = KmRec(0) OrElse _
                    "37" = KmRec(0) OrElse "35" = KmRec(0) OrElse _
                    "51" = KmRec(0) OrElse _
                    "52" = KmRec(0) Then GoTo NEXT_I  ' KM090227ｻｰﾋﾞｽｺｰﾄﾞ表（まだ11～77までなし）

                ' Counts are kept per consecutive run of one kind and printed when the kind
                ' changes, so rows are expected grouped by kind; otherwise one kind prints several
                ' partial counts.
                If 対照SvType <> KmRec(0) Then
                    If 対照SvType <> "" Then
                        Debug.Print("サービス種類：" & 対照SvType & " 件数=" & 対照SvCount & " チェック完了")
                    End If
                    対照SvCount = 0
                    対照SvType = KmRec(0)
                End If
                対照SvCount += 1

                ' Only kinds in this list go on to be compared; any other kind code is skipped.
                If Not ( _
                    KmRec(0) = "32" Or KmRec(0) = "33" Or KmRec(0) = "51" _
                    Or KmRec(0) = "59" Or KmRec(0) = "37" Or KmRec(0) = "35" Or KmRec(0) = "37" _
                    Or KmRec(0) = "71" Or KmRec(0) = "72" Or KmRec(0) = "74" _
                    Or KmRec(0) = "43" _
                    Or KmRec(0) = "46" Or KmRec(0) = "11" _
                     Or KmRec(0) = "12" Or KmRec(0) = "13" Or KmRec(0) = "14" Or KmRec(0) = "15" _
                     Or KmRec(0) = "16" Or KmRec(0) = "17" Or KmRec(0) = "21" Or KmRec(0) = "22" Or KmRec(0) = "23" _
                    Or KmRec(0) = "61" Or KmRec(0) = "62" Or KmRec(0) = "63" Or KmRec(0) = "64" _
                    Or KmRec(0) = "65" Or KmRec(0) = "66" Or KmRec(0) = "67" Or KmRec(0) = "24" Or KmRec(0) = "25" Or KmRec(0) = "26" _
                    Or KmRec(0) = "73" Or KmRec(0) = "75") Then
                    GoTo NEXT_I
                End If

                If (KmRec(0) = "33" Or KmRec(0) = "35") And (InStr(KmRec(2), "外部") > 0 Or InStr(KmRec(2), "予外") > 0) Then GoTo NEXT_I
                If (KmRec(0) = "51") And (InStr(KmRec(2), "小福") > 0 Or InStr(KmRec(2), "旧措置小") > 0 Or InStr(KmRec(2), "ユ型") > 0 Or InStr(KmRec(2), "ユ小") > 0 Or InStr(KmRec(2), "定超") > 0 Or InStr(KmRec(2), "人欠") > 0) Then GoTo NEXT_I

                Dim 所定単位 As String = ""
                Dim 単位数 As Integer = 0
                Dim 明細書名 As String = ""

                ' 2007,08,13 Add Start 
                Call GetKaigoMasterNameAndTanniSu(fc.d日付関係.当日(), KmRec(0) & KmRec(1), 所定単位, 単位数)
                ' The lookup uses today's date and the kind joined with column 1, and is expected
                ' to fill 所定単位 and 単位数; an empty 所定単位 means no name was found for that code.
                If 所定単位 = "" Then
                    MsgBox("名称が取得できない - " & KmRec(0) & KmRec(1) & " : KM =(" & KmRec(2) & ")")
                    Stop

                    Err_Check = False
                Else
                    ' 県国保連ﾃｰﾌﾞﾙの単位数は"0"設定もあり
                    If (KmRec(0) = "17" Or KmRec(0) = "67" Or KmRec(0) = "59") Then
                        ' A zero master unit count switches off the unit comparison below, which
                        ' only runs when Val(KmRec(3)) is non-zero.
                        KmRec(3) = "0"
                    End If

                    ' 県国保連ﾃｰﾌﾞﾙでは居宅療養は１０８２だが、KM定期後単位数確認必要
                    If (KmRec(0) = "11" And KmRec(3) = "1082") Then
                        ' Same zeroing for kind 11 rows whose master unit count is 1082, so those
                        ' rows skip the unit comparison.
                        KmRec(3) = "0"
                    End If

                    ' 県国保連ﾃｰﾌﾞﾙでは身9は単位数なしだが、KM定期後単位数確認必要
                    If (KmRec(0) = "11" And (InStr(KmRec(2), "身９") > 0 Or InStr(KmRec(2), "身体９") > 0)) Then
                        ' Rows of kind 11 whose name contains 身９ or 身体９ likewise skip the unit
                        ' comparison.
                        KmRec(3) = "0"
                    End If

                    ' マスターにないものは判定外（県国保連ﾃｰﾌﾞﾙにないが、KMにある）
                    If 所定単位 = "" And (KmRec(0) = "32" Or KmRec(0) = "33" Or KmRec(0) = "51" Or KmRec(0) = "59") Then
                        GoTo NEXT_I
                    End If

                    ' Example: master "0182" gives Val 182; a table 単位数 of 182 passes, while 180
                    ' reports a mismatch and clears Err_Check.
                    If Val(KmRec(3)) <> 0 And 単位数 <> fc.ToInt(KmRec(3)) Then
                        MsgBox("単位数が一致しない - " & KmRec(0) & KmRec(1) & ":(" & KmRec(2) & ") Tbl=" & 単位数 & " Master=" & KmRec(3))
                        Stop
                        Err_Check = False
                    End If

                    ' 2007,08,13 Add End 

                End If
            End If


NEXT_I:
        Next

        ' Prints the count of the final run, which the change-of-kind branch never reaches.
        If 対照SvType <> "" Then
            Debug.Print("サービス種類：" & 対照SvType & " 件数=" & 対照SvCount & " チェック完了")
        End If

        ' Err_Check starts True and is only cleared by a failed row, so this message means every
        ' compared row passed.
        If Err_Check Then
            MsgBox("マスター突合チェックOK <testCode()>")
        End If

Err_Exit:
    End Sub

    ''' <summary>
    ''' Every initializer call has to come before the final Set介護保険マスタList, which reads the fields
    ''' by reflection; a kind whose call is absent or placed after it stays Nothing in the master
    ''' list.
    ''' </summary>
    Private Sub InitServiceCodeTable_V4()
        ' 内容：サービスコードリストの初期化
        ' １：種類（例.”11"） 毎に１リスト
        ' ２：コード（例.”1111”  "1112"） ３：名称（例.”訪問介護”） ４：単位数（例.”0182”）

        Call InitServiceCodeTable_11()
        Call InitServiceCodeTable_12()
        Call InitServiceCodeTable_13()
        Call InitServiceCodeTable_14()
        Call InitServiceCodeTable_15()
        Call InitServiceCodeTable_16()
        Call InitServiceCodeTable_17()
        Call InitServiceCodeTable_31()
        Call InitServiceCodeTable_34()
        Call InitServiceCodeTable_32()
        Call InitServiceCodeTable_37()
        Call InitServiceCodeTable_33()
        Call InitServiceCodeTable_35()
        Call InitServiceCodeTable_38()
        Call InitServiceCodeTable_39()
        Call InitServiceCodeTable_51()
        Call InitServiceCodeTable_54()
        Call InitServiceCodeTable_43()
        Call InitServiceCodeTable_46()
        Call InitServiceCodeTable_61()
        Call InitServiceCodeTable_62()
        Call InitServiceCodeTable_63()
        Call InitServiceCodeTable_64()
        Call InitServiceCodeTable_65()
        Call InitServiceCodeTable_66()
        Call InitServiceCodeTable_67()
        Call InitServiceCodeTable_71()
        Call InitServiceCodeTable_72()
        Call InitServiceCodeTable_74()
        Call InitServiceCodeTable_73()
        Call InitServiceCodeTable_75()

        Call InitServiceCodeTable_52()
        Call InitServiceCodeTable_22()
        Call InitServiceCodeTable_25()
        Call InitServiceCodeTable_59()
        Call InitServiceCodeTable_21()
        Call InitServiceCodeTable_24()
        Call InitServiceCodeTable_23()
        Call InitServiceCodeTable_26()
        Call InitServiceCodeTable_27()
        Call InitServiceCodeTable_28()

        Call InitServiceCodeTable_36()
        Call InitServiceCodeTable_53()
        Call InitServiceCodeTable_76()
        Call InitServiceCodeTable_77()
        ' Must stay last: it copies the field values as they are at this moment.
        Ver5平成24年4月度対応_サービスコード表.Set介護保険マスタList()


    End Sub

End Class
