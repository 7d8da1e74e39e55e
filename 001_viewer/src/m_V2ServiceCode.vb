' Holds per-kind service-code tables in module-level string arrays and fills each one through its
' own initServiceCodeTable_ routine. InitServiceCodeTable_V2 is the single entry point: it runs
' every initializer and then testCode. testCode checks a master CSV against
' GetKaigoMasterNameAndTanniSu_V2, which is meant to read these tables, so the check only means
' something once every table is filled.
Option Strict Off
Option Explicit On
Partial Module m_V2ServiceCode

    ''' <summary>
    ''' One array per two-digit service kind; the number in each name matches the kind code that
    ''' testCode compares against column 0 of the CSV.
    ''' </summary>
    Dim serviceCodeTable_11() As String
    Dim serviceCodeTable_71() As String
    Dim serviceCodeTable_12() As String
    Dim serviceCodeTable_13() As String
    Dim serviceCodeTable_14() As String
    Dim serviceCodeTable_15() As String
    Dim serviceCodeTable_72() As String
    Dim serviceCodeTable_16() As String
    Dim serviceCodeTable_17() As String
    Dim serviceCodeTable_21() As String
    Dim serviceCodeTable_22() As String
    Dim serviceCodeTable_23() As String
    Dim serviceCodeTable_43() As String
    Dim serviceCodeTable_61() As String
    Dim serviceCodeTable_62() As String
    Dim serviceCodeTable_63() As String
    Dim serviceCodeTable_64() As String
    Dim serviceCodeTable_65() As String
    Dim serviceCodeTable_74() As String
    Dim serviceCodeTable_66() As String
    Dim serviceCodeTable_67() As String
    Dim serviceCodeTable_24() As String
    Dim serviceCodeTable_25() As String
    Dim serviceCodeTable_26() As String
    Dim serviceCodeTable_46() As String
    Dim serviceCodeTable_73() As String
    Dim serviceCodeTable_75() As String
    Dim serviceCodeTable_31() As String
    Dim serviceCodeTable_34() As String
    Dim serviceCodeTable_32() As String
    Dim serviceCodeTable_33() As String
    Dim serviceCodeTable_37() As String
    Dim serviceCodeTable_35() As String
    Dim serviceCodeTable_51() As String
    Dim serviceCodeTable_52() As String
    Dim serviceCodeTable_59() As String
    Private mFoundLine As String

    ''' <summary>
    ''' Call this before any lookup. Each table has one initializer here, grouped by kind family,
    ''' with the elderly group last.
    ''' </summary>
    Public Sub InitServiceCodeTable_V2()


        initServiceCodeTable_11()
        initServiceCodeTable_12()
        initServiceCodeTable_13()
        initServiceCodeTable_14()
        initServiceCodeTable_15()
        initServiceCodeTable_16()
        initServiceCodeTable_17()

        initServiceCodeTable_21()
        initServiceCodeTable_22()
        initServiceCodeTable_23()

        initServiceCodeTable_31()
        initServiceCodeTable_34()
        initServiceCodeTable_32()
        initServiceCodeTable_37()
        initServiceCodeTable_33()
        initServiceCodeTable_35()


        initServiceCodeTable_51()
        initServiceCodeTable_52()
        initServiceCodeTable_59()


        initServiceCodeTable_43()
        initServiceCodeTable_46()
        initServiceCodeTable_61()
        initServiceCodeTable_62()
        initServiceCodeTable_63()
        initServiceCodeTable_64()
        initServiceCodeTable_65()
        initServiceCodeTable_66()
        initServiceCodeTable_67()

        initServiceCodeTable_24()
        initServiceCodeTable_25()
        initServiceCodeTable_26()


        '-----------老人
        initServiceCodeTable_71()
        initServiceCodeTable_72()
        initServiceCodeTable_74()

        initServiceCodeTable_73()
        initServiceCodeTable_75()


        ' Runs last so that every table exists before the cross-check looks anything up.
        testCode()

    End Sub

    '' この関数をドラッグ＆ドロップしてもいいけど…
    Private Sub testCode()
        ' The path is built by plain concatenation, so fileDir must end with a backslash.
        Dim fileDir As String = "D:\" '仮置き
        Dim fileName As String = "KM060701.csv" '仮置き

        If 1 Then Exit Sub

        '● 第一段階データチェック <Viewer DB>
        Dim fBuff() As String '読込みバッファ
        Try
            ' The file is read whole, using the system's default ANSI code page. On an open
            ' failure the routine reports the error and returns with Result untouched.
            fBuff = System.IO.File.ReadAllLines(fileDir & fileName, System.Text.Encoding.Default)
        Catch ex As Exception
            MsgBox("File Open Error - " & ex.Message, MsgBoxStyle.Critical)
            Exit Sub
        End Try
        Dim Result As Boolean = True

        Dim lineIdx As Integer
        For lineIdx = 0 To fBuff.Length - 1
            ' Fields are read up to index 6 below, so each split line is passed through
            ' RedimPreserve before any indexing.
            Dim vLine() As String = fc.s文字関係.RedimPreserve(Split(fBuff(lineIdx), ",", ), 10)
            ' KM-format files keep the name and unit count in columns 5 and 6. These are copied
            ' into columns 2 and 3 so the checks below can use one layout.
            If Mid(fileName, 1, 2) = "KM" Then
                vLine(2) = vLine(5)
                vLine(3) = vLine(6)
                ' Only rows whose column 4 is 99999999 are compared; all other rows are passed
                ' over.
                If vLine(4) = "99999999" Then
                    ' Kind 59 is excluded first. The next branch excludes any kind not in the
                    ' listed set. The two after that exclude external items of kinds 33/35 and
                    ' kind-51 items with a separate master, matched by substrings of the name.
                    If vLine(0) = "59" Then '1876005は 開始前のため
                    ElseIf vLine(0) <> "32" And vLine(0) <> "33" And vLine(0) <> "51" And vLine(0) <> "59" _
                        And vLine(0) <> "37" And vLine(0) <> "35" And vLine(0) <> "37" And vLine(0) <> "71" And vLine(0) <> "72" And vLine(0) <> "74" _
                        And vLine(0) <> "43" And vLine(0) <> "46" _
                        And vLine(0) <> "11" And vLine(0) <> "12" And vLine(0) <> "13" And vLine(0) <> "14" And vLine(0) <> "15" And vLine(0) <> "16" And vLine(0) <> "17" _
                        And vLine(0) <> "21" And vLine(0) <> "22" And vLine(0) <> "23" _
                        And vLine(0) <> "61" And vLine(0) <> "62" And vLine(0) <> "63" And vLine(0) <> "64" And vLine(0) <> "65" And vLine(0) <> "66" And vLine(0) <> "67" _
                        And vLine(0) <> "24" And vLine(0) <> "25" And vLine(0) <> "26" _
                        And vLine(0) <> "73" And vLine(0) <> "75" Then

                    ElseIf (vLine(0) = "33" Or vLine(0) = "35") And (InStr(vLine(2), "外部") > 0 Or InStr(vLine(2), "予外") > 0) Then '外部項目は突き合わせから除く
                    ElseIf vLine(0) = "51" And (InStr(vLine(2), "小福") > 0 Or InStr(vLine(2), "旧措置小") > 0 Or InStr(vLine(2), "ユ型") > 0 Or InStr(vLine(2), "ユ小") > 0 Or InStr(vLine(2), "定超") > 0 Or InStr(vLine(2), "人欠") > 0) Then 'マスターが別の項目は除く
                    Else
                        '突き合わせ作業
                        Dim msg As String = ""
                        Dim hasTani As Integer = 0
                        Dim gentaiKanji As String = ""
                        ' The key is kind plus item code joined as strings, e.g. "11" + "1111"
                        ' gives "111111".
                        GetKaigoMasterNameAndTanniSu_V2(vLine(0) + vLine(1), msg, hasTani, gentaiKanji)
                        ' An empty msg after the lookup is treated as "not found" and fails the
                        ' check.
                        If msg = "" Then '-- 見つからない
                            MsgBox("名称が取得できない - " & vLine(0) & vLine(1) & " : KM =(" & vLine(2) & ")")
                            ' Stop breaks into the debugger at the offending row when one is
                            ' attached.
                            Stop
                            Result = False
                        Else '-- 見つかった
                            ' Setting the unit to "0" makes Val return 0, which skips the unit
                            ' comparison for kinds whose units vary by reason.
                            If vLine(0) = "17" Or vLine(0) = "67" Or vLine(0) = "59" Then 'これらは理由によって単位が変わる
                                vLine(3) = "0"
                            End If
                            If vLine(0) = "11" And vLine(3) = "1082" Then 'これも状態に依って変わる
                                vLine(3) = "0"
                            End If
                            If vLine(0) = "11" And (InStr(vLine(2), "身９") > 0 Or InStr(vLine(2), "身体９") > 0) Then 'これは終了者につき０ via 1877001
                                vLine(3) = "0"
                            End If
                            If msg = "" And _
                                    (vLine(0) = "32" Or vLine(0) = "33" Or vLine(0) = "51" Or vLine(0) = "59") Then
                                '無視する項目（変換なし）
                            ElseIf Val(vLine(3)) <> 0 And Not (hasTani = CInt(Val(vLine(3)))) Then
                                ' Reached when the master has a nonzero unit that differs from the
                                ' table, e.g. Master=350 and Tbl=349. A master unit of 0 is never
                                ' compared.
                                MsgBox("単位数が一致しない - " & vLine(0) & vLine(1) & ":(" & vLine(2) & ")" _
                                        & " Tbl=" & hasTani _
                                        & " Master=" & vLine(3))
                                Stop
                                Result = False
                            Else
                                'OK
                            End If
                        End If
                    End If
                End If
            End If
        Next

        ' Result stays True only if no row failed the lookup or the unit comparison.
        If Result Then MsgBox("マスター突合チェックOK <testCode()>")
    End Sub


End Module
