' Builds the print pages for form 11: for each user group in sorted order, detail lines are
' buffered, and each line numbered "99" starts a new cell list that is added to the shared print
' list and then filled with a header, the buffered details and a footer.
Partial Public Class cListRecord
    Private Sub print様式11_DoPrint()
        Dim Detail_Count As Integer
        Dim ItemCount() As Short

        Dim ListOf_c印刷_Cell As New List(Of c印刷_Cell)

        ReDim ItemCount(10)

        '今月の利用者毎のリストを作る。

        Dim cr(19) As cRecord
        Dim sw As Integer
        For Each m In _MyList利用者毎_ソート(_MyList利用者毎)
            sw = 0
            ' Each group starts with 20 new cRecord objects, so unfilled slots passed to the
            ' detail printer are empty records rather than Nothing.
            ReDim cr(19)
            For i As Integer = 0 To 19
                cr(i) = New cRecord
            Next

            For Each r As cRecord In m.ListOfRecord
                Select Case r._給付管理票明細行番号
                    Case "01"
                        ' Beyond slot 19 the array grows by one. For example, the 21st detail line
                        ' has sw = 20, so the array becomes 0..20.
                        If sw > UBound(cr) Then ReDim Preserve cr(sw)
                        cr(sw) = r
                        sw += 1
                    Case "99"
                        ListOf_c印刷_Cell = New List(Of c印刷_Cell)
                        Call print様式11_header(ListOf_c印刷_Cell, ItemCount, r)
                        m印刷処理.PrintDataListOfList.Add(ListOf_c印刷_Cell)

                        ' The count taken right after adding is this page's 1-based position in
                        ' the print list.
                        Call Make利用者リスト(r, m印刷処理.PrintDataListOfList.Count)

                        Call print様式11_Detail(ListOf_c印刷_Cell, ItemCount, cr, Detail_Count)
                        Call print様式11_Footer(ListOf_c印刷_Cell, ItemCount, r, Detail_Count)
                    ' Lines with any other number are buffered exactly like "01".
                    Case Else
                        If sw > UBound(cr) Then ReDim Preserve cr(sw)
                        cr(sw) = r
                        sw += 1
                End Select
            Next
        Next
    End Sub
End Class
