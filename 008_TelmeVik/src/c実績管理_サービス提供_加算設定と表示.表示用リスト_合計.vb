' Rebuilds this service-record screen's display rows and totals for one of four page modes,
' numbered 0 to 3 by mPageNo. After the base class filters the data, pages 0, 1 and 3 match each
' filtered row back to its source record by update key. Page 2 instead groups every record by
' date, feeds those groups back to the base class as its initial data, and filters again.
' show合計_金額と件数 then reads the finished display lists and the add-on combo boxes to fill the count
' labels, so it must run only after the lists are rebuilt.
Option Strict Off
Option Explicit On

Partial Public Class c実績管理_サービス提供_加算設定と表示
    Inherits c一覧表示_基本クラス


    ''' <summary>
    ''' Overrides the base refresh so the page-specific display arrays stay in step with the base
    ''' class's filtered 表示データリスト, then refreshes the totals.
    ''' </summary>
    Public Overrides Sub Renew表示用リストBy条件一致()

        'ＭｙBaseの処理で、全データから抽出し、表側データとして画面に渡す対象リストを作ってしまう。
        MyBase.Renew表示用リストBy条件一致()

        '表示用リストで、表側を作っていく。
        Dim work利用者日付別 As c一覧_実績_加減算_日付別

        ' Pages 0 and 1 share one per-user, per-date list, so they share the same matching logic.
        If 0 = mPageNo OrElse 1 = mPageNo Then

            ' Sized to the filtered row count as an upper bound; rows whose key finds no record
            ' leave trailing slots that the ReDim Preserve below removes.
            ReDim m利用者日付別_画面表示用List(表示データリスト.Count - 1)
            Dim idx2 As Integer = -1
            Dim workデータ As c一覧表示_データクラス
            For Each workデータ In 表示データリスト

                For Each work利用者日付別 In m利用者日付別_全利用者List
                    If work利用者日付別.実績スケジュール.更新キー = workデータ.内部キー_更新キー Then
                        idx2 += 1
                        m利用者日付別_画面表示用List(idx2) = work利用者日付別
                        Exit For
                    End If
                Next
            Next
            ' If nothing matched, idx2 stays at -1 and ReDim Preserve to -1 leaves a zero-length
            ' array, which the Length-based loops in show合計_金額と件数 handle.
            ReDim Preserve m利用者日付別_画面表示用List(idx2)

        ElseIf 2 = mPageNo Then

            ' Has 32 slots, indexed by the integer 日付D_Int returns for each record's start time,
            ' so that value must lie between 0 and 31; the slot order becomes the display order.
            Dim work日付毎List(31) As c一覧_実績_加減算_月別表示_日付毎用
            For Each work利用者日付別 In m利用者日付別_全利用者List

                ' Option居宅予防 1 drops records whose insurance is IsYobo, 2 keeps only those, and
                ' any other value keeps all.
                If 1 = Option居宅予防 AndAlso work利用者日付別.保険証情報.IsYobo Then
                    Continue For
                End If

                If 2 = Option居宅予防 AndAlso work利用者日付別.保険証情報.IsYobo = False Then
                    Continue For
                End If

                Dim i日 As Integer = fc.d日付関係.日付D_Int(work利用者日付別.実績スケジュール.サービス開始日時)
                Dim workList() As String = work利用者日付別.Make加減算List
                Dim is加減算あり As Boolean = False
                For Each vv As String In workList

                    ' Each add-on entry is cut at the comma before comparing; a "---" entry counts
                    ' as no add-on.
                    vv = fc.s文字関係.Mid_指定文字直前まで(vv, ",")
                    If "---" = vv Then
                    Else
                        If work日付毎List(i日) Is Nothing Then
                            work日付毎List(i日) = New c一覧_実績_加減算_月別表示_日付毎用
                            work日付毎List(i日).サービス年月日 = fc.d日付関係.西暦YMD(work利用者日付別.実績スケジュール.サービス開始日時)
                        Else
                        End If
                        is加減算あり = True
                        work日付毎List(i日).Add利用者(work利用者日付別.FK_利用者)
                        work日付毎List(i日).Add加減算(vv)
                    End If
                Next
                ' A record with no real add-on still registers its user under an empty add-on, so
                ' the day appears and the user is counted.
                If is加減算あり = False Then

                    If work日付毎List(i日) Is Nothing Then
                        work日付毎List(i日) = New c一覧_実績_加減算_月別表示_日付毎用
                        work日付毎List(i日).サービス年月日 = fc.d日付関係.西暦YMD(work利用者日付別.実績スケジュール.サービス開始日時)
                    Else
                    End If

                    work日付毎List(i日).Add利用者(work利用者日付別.FK_利用者)
                    work日付毎List(i日).Add加減算("")
                End If
            Next

            ' Packs the non-empty day slots into a dense array in slot order, dropping days
            ' without records.
            Dim idx2 As Integer = -1
            ReDim m月別表示_日付毎用List(-1)
            For Each work月別 As c一覧_実績_加減算_月別表示_日付毎用 In work日付毎List
                If work月別 Is Nothing Then
                Else
                    idx2 += 1
                    ReDim Preserve m月別表示_日付毎用List(idx2)
                    m月別表示_日付毎用List(idx2) = work月別
                End If
            Next

            ' The grouped days replace the base class's source data, and the second base refresh
            ' filters those groups instead of the earlier extraction.
            Make初期データリスト(m月別表示_日付毎用List)

            MyBase.Renew表示用リストBy条件一致()

        ElseIf 3 = mPageNo Then

            ' Same key matching as pages 0 and 1, but against the per-user monthly list.
            ReDim m月別表示_利用者毎_表示用List(表示データリスト.Count - 1)
            Dim idx2 As Integer = -1
            Dim workデータ As c一覧表示_データクラス
            For Each workデータ In 表示データリスト
                For Each work月別 As c一覧_実績_加減算_月別表示_利用者毎用 In m月別表示_利用者毎_全利用者分List
                    If work月別.更新キー = workデータ.内部キー_更新キー Then
                        idx2 += 1
                        m月別表示_利用者毎_表示用List(idx2) = work月別
                        Exit For
                    End If
                Next
            Next
            ReDim Preserve m月別表示_利用者毎_表示用List(idx2)

        End If

        With クライアントForm

            .My一覧SelectList_日常業務_付帯1._ShowAllButton(False)
            show合計_金額と件数()

            Dim work加減算List(300) As String
            For Each work利用者 As c一覧_実績_加減算_日付別 In m利用者日付別_全利用者List
            Next

        End With

    End Sub

#Region " 合計（金額と件数） "
    ''' <summary>
    ''' Fills the count labels from the add-on combos and the current display lists. Every branch
    ''' reads only the display arrays for the current mPageNo.
    ''' </summary>
    Private Sub show合計_金額と件数()

        ' One slot per combo, holding "---" when nothing or an empty key is selected, and
        ' otherwise the selected 内部キー.
        ReDim m選択済み_加減算List(mCmb加減算List.Length - 1)

        For idx = 0 To mCmb加減算List.Length - 1
            m選択済み_加減算List(idx) = "---"

            If mCmb加減算List(idx).SelectedItem Is Nothing Then
            Else
                If "" = CType(mCmb加減算List(idx).SelectedItem, cComboData).内部キー Then
                Else
                    m選択済み_加減算List(idx) = CType(mCmb加減算List(idx).SelectedItem, cComboData).内部キー
                End If
            End If
        Next idx

        '集計された件数を消去

        Dim c As Integer = 0
        ' Always has at least five slots: with 3 combos UBound is 2, Math.Max(4, 2) gives 4, so
        ' the slots run 0 through 4; with 7 combos the slots run 0 through 6.
        ReDim m加減算件数List(Math.Max(4, UBound(m選択済み_加減算List)))
        For idx = 0 To m選択済み_加減算List.Length - 1
            If "---" = m選択済み_加減算List(idx) Then
            Else
                '選択済みの加減算の件数を集計する。

                Dim work日付別() As String = Nothing
                If 0 = mPageNo OrElse 1 = mPageNo Then
                    For j = 0 To m利用者日付別_画面表示用List.Length - 1
                        Dim ix日 As Integer = fc.d日付関係.日付D_Int(m利用者日付別_画面表示用List(j).実績スケジュール.サービス開始日時)
                        work日付別 = m利用者日付別_画面表示用List(j).Make加減算List

                        For k = 0 To work日付別.Length - 1
                            ' Matches by substring with InStr, so an entry counts when the
                            ' selected key appears anywhere inside it, while pages 2 and 3 need an
                            ' exact match and add up stored counts.
                            If InStr(work日付別(k), m選択済み_加減算List(idx)) > 0 Then
                                m加減算件数List(idx) += 1
                            End If
                        Next
                    Next
                ElseIf 2 = mPageNo Then
                    For j = 0 To m月別表示_日付毎用List.Length - 1
                        For k = 0 To m月別表示_日付毎用List(j).加減算リスト.Count - 1
                            If m選択済み_加減算List(idx) = m月別表示_日付毎用List(j).加減算リスト(k) Then
                                m加減算件数List(idx) += m月別表示_日付毎用List(j).加減算件数(k)
                            End If
                        Next
                    Next

                ElseIf 3 = mPageNo Then

                    For j = 0 To m月別表示_利用者毎_表示用List.Length - 1
                        For k = 0 To m月別表示_利用者毎_表示用List(j).加減算リスト.Count - 1
                            If m選択済み_加減算List(idx) = m月別表示_利用者毎_表示用List(j).加減算リスト(k) Then
                                m加減算件数List(idx) += m月別表示_利用者毎_表示用List(j).加減算件数(k)
                            End If
                        Next
                    Next

                End If

            End If
        Next

        ' Indexes m選択済み_加減算List with the label array's length, so there must be no more labels
        ' than combos.
        For idx = 0 To m合計件数List.Length - 1
            If "---" = m選択済み_加減算List(idx) Then
                m合計件数List(idx).Text = ""
            Else
                m合計件数List(idx).Text = "計 " & Format(m加減算件数List(idx), "##0") & " 件"
            End If
        Next idx
        c = 0
        ' Pages 0 and 1 add up every entry returned by Make加減算列List for each displayed row.
        If 0 = mPageNo Then
            Dim w対象年月日 As Integer = fc.d日付関係.日付D_Int(クライアントForm.date対象年月日._My日付)
            For i = 0 To m利用者日付別_画面表示用List.Length - 1
                Dim wList() As String = m利用者日付別_画面表示用List(i).Make加減算List
                c += wList.Length

            Next
        ElseIf 1 = mPageNo Then
            For i = 0 To m利用者日付別_画面表示用List.Length - 1
                Dim work対象年月日 As Integer = fc.d日付関係.日付D_Int(m利用者日付別_画面表示用List(i).実績スケジュール.サービス開始日時)
                Dim wList() As String = m利用者日付別_画面表示用List(i).Make加減算List
                c += wList.Length
            Next
        ElseIf 2 = mPageNo Then
            For i = 0 To m月別表示_日付毎用List.Length - 1
                Dim wCalc合計 As Integer = 0
                ' The day total comes back through the argument and is added to the page-wide
                ' count.
                m月別表示_日付毎用List(i).Calc日付単位の合計(wCalc合計)
                c += wCalc合計
            Next i
            Dim 人数計 As Integer = 0
            ' The head count sums each day's user list, so a user who appears on several days is
            ' counted once per day.
            For Each work月別 As c一覧_実績_加減算_月別表示_日付毎用 In m月別表示_日付毎用List
                人数計 += work月別.利用者リスト.Count
            Next
            If mLbl月別表示用_回数合計 Is Nothing Then
            Else
                mLbl月別表示用_回数合計.Text = "人数計： " & 人数計 & " 名"
            End If
        ElseIf 3 = mPageNo Then

            For i = 0 To m月別表示_利用者毎_表示用List.Length - 1
                Dim wCalc利用回数計 As Integer = 0
                m月別表示_利用者毎_表示用List(i).Calc利用者単位の合計(wCalc利用回数計)
                c += wCalc利用回数計

            Next i
            Dim 回数計 As Integer = 0
            For Each work月別 As c一覧_実績_加減算_月別表示_利用者毎用 In m月別表示_利用者毎_表示用List
                回数計 += work月別.利用回数
            Next
            ' The monthly label is optional and is updated only when it exists.
            If mLbl月別表示用_回数合計 Is Nothing Then
            Else
                mLbl月別表示用_回数合計.Text = "回数計： " & 回数計 & " 回"
            End If
        End If

        ' Only page 0 is labelled per day; pages 1 to 3 are labelled per month.
        Dim st対象XXX名 As String = "対象日"
        If 1 = mPageNo OrElse 2 = mPageNo OrElse 3 = mPageNo Then
            st対象XXX名 = "対象月"
        End If
        クライアントForm.lbl画面別_対象XX件数.Text = st対象XXX名 & "件数 " & Format(c, "#,##0") & " 件"
    End Sub
#End Region


    ''' <summary>
    ''' Shows the wait cursor while the base save runs; the Using block disposes it when the save
    ''' returns or throws.
    ''' </summary>
    Public Overrides Sub Click_保存ボタン(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Using (New cWaitカーソル(クライアントForm, True))
            MyBase.Click_保存ボタン(sender, e)
        End Using
    End Sub

End Class
