' Groups the records in _MyListOfRecord by insurer number plus public-expense payer number,
' keeping groups in first-seen order, then cuts each group into pages of five records. Each page
' is passed to print様式7_旧_Detail with a fresh cell list, and that list is then appended to
' m印刷処理.PrintDataListOfList. A group's last page is padded with empty cRecord objects so each call
' gets five. The same TtlGo array is passed to every call.
Partial Public Class cListRecord

#Region "_MyListOfRecord 変数宣言"
#End Region

#Region "計算順に並んだ入院外のみの請求書のリストから印刷リスト作成"
    Public Sub print様式7_旧_DoPrint()
        Dim TtlGo(10) As Short
        Dim CountRecord_In_a_Form As Integer
        Dim PrintDataList As New List(Of c印刷_Cell)

        ' The array starts with one Nothing slot, which the first key reuses; with no records it
        ' stays Nothing and the grouping loop below skips it.
        Dim TmpRecordListArray_In同じ保険者and事業者(0) As List(Of cRecord) '全データを証記載保険者と事業者でListを用意
        Dim _InsurerList As List(Of String)
        Dim TmpInsurerRecordListArray_In同じ保険者and事業者 As List(Of cRecord)
        Dim TmpDoubleList As New List(Of List(Of cRecord))
        Dim TmpDoubleList_In同じ保険者and事業者 As List(Of List(Of cRecord))
        Dim CurrentTerm As Integer = 0
        Dim r(4) As cRecord

        '  各請求に用紙を割り当てる
        _InsurerList = New List(Of String)
        For Each rec As cRecord In _MyListOfRecord
            If Not _InsurerList.Contains(rec._証記載保険者番号 & "_" & rec.公費負担者番号) Then
                _InsurerList.Add(rec._証記載保険者番号 & "_" & rec.公費負担者番号)
                ReDim Preserve TmpRecordListArray_In同じ保険者and事業者(_InsurerList.Count - 1)
                TmpRecordListArray_In同じ保険者and事業者(_InsurerList.Count - 1) = New List(Of cRecord)
            End If
        Next

        For Each rec As cRecord In _MyListOfRecord
            For Index2 As Integer = 0 To _InsurerList.Count - 1
                If _InsurerList(Index2) = rec._証記載保険者番号 & "_" & rec.公費負担者番号 Then
                    TmpRecordListArray_In同じ保険者and事業者(Index2).Add(rec)
                End If
            Next
        Next


        For i As Integer = 0 To TmpRecordListArray_In同じ保険者and事業者.Length - 1
            If TmpRecordListArray_In同じ保険者and事業者(i) Is Nothing Then Continue For
            TmpInsurerRecordListArray_In同じ保険者and事業者 = New List(Of cRecord)
            For Each Re As cRecord In TmpRecordListArray_In同じ保険者and事業者(i)
                If Re IsNot Nothing Then
                    TmpInsurerRecordListArray_In同じ保険者and事業者.Add(Re) 'insert
                    ' The list is added by reference on its first record, so later records still
                    ' land in it; a group holding only Nothing is never added.
                    If 1 = TmpInsurerRecordListArray_In同じ保険者and事業者.Count Then '1つ目のときのみ、行う
                        TmpDoubleList.Add(TmpInsurerRecordListArray_In同じ保険者and事業者)
                    End If
                End If
            Next
        Next

        For Each r_child As List(Of cRecord) In TmpDoubleList
            CountRecord_In_a_Form = 0
            For Index As Integer = 0 To r_child.Count - 1
                ' Resizes r to CurrentTerm+1 slots, so its length counts the records held for the
                ' current page.
                ReDim Preserve r(CurrentTerm)
                r(CurrentTerm) = New cRecord()
                r(CurrentTerm) = r_child(Index)
                If Index = r_child.Count - 1 Then
                    ' Example: a 7-record group fills slots 0–4 for page one; records 5 and 6 then
                    ' fill slots 0–1, and slots 2–4 get blanks.
                    If 5 > r.Length Then
                        Dim ctr As Integer = r.Length
                        ReDim Preserve r(4)
                        For k As Integer = ctr To 4
                            r(k) = New cRecord()
                        Next
                    End If
                End If
                If 5 = r.Length Then 'ひとまとまり
                    PrintDataList = New List(Of c印刷_Cell)
                    print様式7_旧_Detail(PrintDataList, TtlGo, r, CountRecord_In_a_Form)
                    m印刷処理.PrintDataListOfList.Add(PrintDataList)
                    ' Offset for the group's next page: 0, 5, 10, restarting at each group.
                    CountRecord_In_a_Form = CountRecord_In_a_Form + 5
                    CurrentTerm = 0
                Else
                    CurrentTerm = CurrentTerm + 1
                End If
            Next
        Next
    End Sub
#End Region

End Class
