''' <summary>
''' Draws two parts of the staff list for the business-log sheet: a "最新作成日" header, and each staff
''' member's latest log creation date. Both functions exit with False unless Run.MinorNo is the
''' business-log sheet, and they also check Run.MajorNo before drawing.
''' </summary>
Module m職員リスト_島村担当分

    Public Function 職員リスト_ヘッダ表示処理(ByVal g As Graphics, ByVal width As Integer, ByVal height As Integer, ByVal i表面色 As Color) As Boolean
        If Run.MinorNo <> en.タブシート_番号.日常業務_業務日誌 Then
            Return False
        End If

        Dim is仮ユーザーのため As Boolean

        is仮ユーザーのため = False

        ' The header draws and returns True only on the daily-work tab; any other path ends the
        ' function, and its Boolean result defaults to False.
        Select Case Run.MajorNo
            Case en.タブボタン_番号.日常業務
                Select Case Run.MinorNo
                    Case en.タブシート_番号.日常業務_業務日誌
                        ' The header text starts at x 140, and the row dates start at x 150.
                        fc.gグラフィック関係.draw文字列(g, 140, 4, "最新作成日", Color.Black, "ＭＳ ゴシック", 9, True)
                        Return True
                End Select

            Case Else
        End Select

    End Function


    Public Function 職員リスト_Extra表示処理(ByRef sd As cデータ_ログイン, ByVal g As Graphics, ByVal width As Integer, ByVal height As Integer, ByVal ButtonStatus As en.ボタン_表示状態) As Boolean

        If Run.MinorNo <> en.タブシート_番号.日常業務_業務日誌 Then
            Return False
        End If

        Dim disp As cAdo

        Dim i表面色_login事業所 As Color = Nothing
        Dim 背景色 As Color = Color.Black
        Dim li As Integer = 0
        Dim t As Integer
        Dim txt As String

        t = 3

        '****************************************************************************************
        '
        '           Titleの部分　
        '****************************************************************************************
        txt = ""

        背景色 = Color.Black
        ' The selected row keeps black; other rows take the tab's colour from Run.Get背景色と枠色.
        If ButtonStatus <> en.ボタン_表示状態.選択 Then
            背景色 = Run.Get背景色と枠色(Run.MajorNo)
        End If

        disp = fc.AdoObj_Seq
        li = 150
        txt = ""
        Select Case Run.MajorNo
            Case en.タブボタン_番号.日常業務
                Select Case Run.MinorNo
                    Case en.タブシート_番号.日常業務_業務日誌
                        ' A row with no creation date draws nothing but still returns True.
                        If isNullDate(sd.業務日誌_最新作成日) = False Then
                            txt = fc.d日付関係.和暦簡略Dot表示YMD(sd.業務日誌_最新作成日)


                            ' Any date other than today is forced to black, so only today's date
                            ' keeps the tab colour on unselected rows.
                            If fc.d日付関係.日付D(sd.業務日誌_最新作成日) <> fc.d日付関係.日付D(fc.d日付関係.当日()) Then
                                背景色 = Color.Black
                            End If
                            fc.gグラフィック関係.draw文字列(g, li, t, txt, 背景色, "ＭＳ ゴシック", 9, False)
                        End If

                End Select

        End Select

        Return True

    End Function

End Module
