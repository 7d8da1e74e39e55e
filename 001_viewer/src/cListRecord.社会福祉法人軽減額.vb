' Lays out the social-welfare-corporation reduction block of form 2-3-8 as print cells appended to
' pDataList. The exchange information ID picks a fixed table of service codes and names. Each yd
' record is matched to a table row by service type code, and the reduction rate is read from the
' first few yd records. The block is a tall label cell on the left, then a header row holding the
' rate digits and the amount headings, then one row per table entry with three six-digit amount
' fields. Each row is copied downward from the first cell of the row above, and endOfTop returns
' the bottom of the block.
Imports System.Data.OleDb

Partial Public Class cListRecord

#Region "public Const"
#End Region

#Region "データ印刷"
    ''' <summary>
    ''' 様式２－３－８　社会福祉法人等軽減額
    ''' </summary>
    ''' <param name="pDataList"></param>
    ''' <param name="columnList"></param>
    ''' <param name="yd"></param>
    ''' <param name="ydKihon"></param>
    ''' <param name="endOfTop"></param>
    ''' <remarks></remarks>
    Public Sub Print様式2_3_8_社会福祉法人軽減額(ByRef pDataList As List(Of c印刷_Cell), ByRef columnList() As Short, ByVal yd() As cRecord, ByVal ydKihon As cRecord, ByRef endOfTop As Integer)

        Dim lngMask社福法人軽減 As Long = RGB(212, 212, 212)
        Dim ShoukeiCell As c印刷_Cell
        Dim mRate As Long = 0
        Dim Left基本 As Integer = 10
        Dim row As Integer
        Dim rate As String

        Dim pCellT As c印刷_Cell
        Dim pCellT0 As c印刷_Cell

        Dim rec As c印刷用_軽減額データ
        Dim serviceRec軽減額 As cRecord
        ' The block starts 15 units below the caller's endOfTop, which is later overwritten with
        ' the bottom of the label cell.
        Dim top As Integer = endOfTop + 15
        Dim _社福法人軽減額(0) As cListRecord.c印刷用_軽減額データ

        Dim listServiceCount As Integer
        Dim i As Integer

        Dim ichi As Integer

        Dim HeightX As Short

        Dim listServiceCode(0, 0) As String
        ' Chooses the rows to print from the exchange information ID; for 7131 the table also
        ' lists codes 76 and 77 when Is平成24年以降 is true for the service month. Any other ID keeps
        ' the 1x1 placeholder array.
        Select Case Val(ydKihon._交換情報識別番号)
            Case 7131
                If Is平成24年以降(ydKihon._サービス提供年月) = True Then
                    listServiceCode = New String(,) {{"11", "訪問介護"}, {"15", "通所介護"}, {"76", "定期巡回・随時対応型訪問介護看護"}, {"71", "夜間対応型訪問介護"}, {"72", "認知症対応型通所介護"}, {"73", "小規模多機能型居宅介護"}, {"77", "複合型サービス"}}
                Else
                    listServiceCode = New String(,) {{"11", "訪問介護"}, {"15", "通所介護"}, {"71", "夜間対応型訪問介護"}, {"72", "認知症対応型通所介護"}, {"73", "小規模多機能型居宅介護"}}
                End If
            Case 7132
                listServiceCode = New String(,) {{"61", "介護予防訪問介護"}, {"65", "介護予防通所介護"}, {"74", "介護予防認知症対応型通所介護"}, {"75", "介護予防小規模多機能型居宅介護"}}
            Case 7143
                listServiceCode = New String(,) {{"21", "短期入所生活介護"}}
            Case 7144
                listServiceCode = New String(,) {{"24", "介護予防短期入所生活介護"}}
            Case 7183
                listServiceCode = New String(,) {{"51", "介護福祉施設サービス"}, {"54", "地域密着型介護老人福祉施設入所者生活介護"}}
        End Select

        ' Length counts every element of the two-column table and Rank is 2, so this is the row
        ' count: 7 rows x 2 columns = 14, and 14 \ 2 = 7. For an unlisted ID the placeholder gives
        ' 1 \ 2 = 0, the ReDim below makes an empty array, and no data rows are printed.
        listServiceCount = listServiceCode.Length \ listServiceCode.Rank

        ReDim _社福法人軽減額(CInt(listServiceCount - 1))
        For i = 0 To _社福法人軽減額.Length - 1
            _社福法人軽減額(i) = New cListRecord.c印刷用_軽減額データ
            With _社福法人軽減額(i)
                .印刷用_サービス種類コード = listServiceCode(i, 0)
                .印刷用_サービス名称 = listServiceCode(i, 1)
            End With
        Next

        ' Attaches each non-Nothing service record to the table row with the same service type
        ' code; if several records share a code, the last one in yd is kept.
        For Each serviceRec軽減額 In yd  ' サービスレコードの列挙
            If serviceRec軽減額 IsNot Nothing Then
                For Each rec In _社福法人軽減額 ' 軽減額データの列挙
                    If serviceRec軽減額.サービス種類コード = rec.印刷用_サービス種類コード Then rec.c軽減額 = serviceRec軽減額
                Next
            End If
        Next

        pCellT = New c印刷_Cell
        pDataList.Add(pCellT)
        With pCellT
            .Text1 = "社会福祉法"
            .Text2 = "人等による"
            .Text3 = "軽減欄　　"
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .FrameBold = 5
            .top = top
            .left = Left基本 + 0
            ' The label height must span the header row and every data row: 7131 is 50 + 36 per
            ' row (7 rows give 302), 7132 is 60 + 4 x 40 = 220, 7183 is 70 + 40 + 60 (code 54 is
            ' 1.5 x 40) = 170, and 7143/7144 is 70 + 40 = 110.
            Select Case Val(ydKihon._交換情報識別番号)
                Case 7183
                    .height = 170
                Case 7131
                    .height = 50 + 36 * listServiceCount
                Case 7132
                    .height = 220
                Case 7143, 7144
                    .height = 110
            End Select
            .width = 180
        End With

        endOfTop = pCellT.top + pCellT.height

        pCellT = pCellT.CellCopy(pCellT, pDataList, en.印刷セル_コピー方向.右, 1)
        With pCellT
            .Text1 = "軽減率"
            ' Header row height, matching the first term of each label height above.
            Select Case Val(ydKihon._交換情報識別番号)
                Case 7131
                    .height = 50
                Case 7132
                    .height = 60
                Case Else
                    .height = 70
            End Select

            .width = 140
        End With
        ' pCellT0 always holds the leftmost cell of the latest row, so each data row can be copied
        ' downward from it.
        pCellT0 = pCellT

        ' 軽減率
        If yd.Length >= 2 Then
            ' 予防の「月額報酬算定」、２つめと３つめは必ずブランクサービス
            If yd(1) IsNot Nothing AndAlso yd(1).軽減率 > 0 Then
                ' With two or more records, yd(1) is preferred over yd(0), and any positive rate
                ' in yd(2) to yd(4) overrides both, so rates 0, 10, 0, 25 give 25. Records past
                ' index 4 are not read.
                mRate = CLng(yd(1).軽減率)
            Else
                If yd(0) IsNot Nothing AndAlso yd(0).軽減率 > 0 Then
                    mRate = CLng(yd(0).軽減率)
                End If
            End If
            If yd.Length >= 3 Then
                If yd(2) IsNot Nothing AndAlso yd(2).軽減率 > 0 Then
                    mRate = CLng(yd(2).軽減率)
                End If
                If yd.Length >= 4 Then
                    If yd(3) IsNot Nothing AndAlso yd(3).軽減率 > 0 Then
                        mRate = CLng(yd(3).軽減率)
                    End If
                    If yd.Length >= 5 Then
                        If yd(4) IsNot Nothing AndAlso yd(4).軽減率 > 0 Then
                            mRate = CLng(yd(4).軽減率)
                        End If
                    End If
                End If
            End If
        ElseIf 1 = yd.Length Then
            ' A single record's rate is taken even when it is zero.
            If yd(0) IsNot Nothing Then mRate = CLng(yd(0).軽減率)
        End If
        ' Right-aligns the rate in four characters: 25 formats as "25" and becomes "  25". A zero
        ' rate formats as an empty string under "####" and leaves four blanks.
        rate = Right(Space(4) & Format(mRate, "####"), 4)

        ' 軽減率の枠
        ShoukeiCell = pCellT.CellCopy(pCellT, pDataList, en.印刷セル_コピー方向.右, 1)
        ' This 160-wide frame is exactly covered by the four 40-wide digit cells placed over it.
        With ShoukeiCell
            .FrameBold = 5
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 12
            .width = 160
        End With

        ' Each digit cell takes one character of rate, so spaces leave empty boxes.
        For row = 1 To 4
            pCellT = pCellT.CellCopy(pCellT, pDataList, en.印刷セル_コピー方向.右, 1)
            With pCellT
                .width = 40
                .FrameBold = 0
                .Text1 = Mid(rate, row, 1)
            End With
        Next

        ' A small frameless marker copied onto the last digit position, shifted down 8 and
        ' bottom-aligned.
        pCellT = pCellT.CellCopy(pCellT, pDataList, en.印刷セル_コピー方向.同位置, 1)
        With pCellT
            .Text1 = "▲"
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 7
            .NoFrame = True
            .top = .top + 8
            .width = 0
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
        End With

        ' 軽減率名
        pDataList.Add(ShoukeiCell)
        ' The % cell is copied to the right of the rate frame rather than of the last digit cell.
        ' The frame itself is appended to pDataList only after its digit cells.
        pCellT = pCellT.CellCopy(ShoukeiCell, pDataList, en.印刷セル_コピー方向.右, 1)
        With pCellT
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .width = 120
            .Text1 = "％"
        End With

        pCellT = pCellT.CellCopy(pCellT, pDataList, en.印刷セル_コピー方向.右, 1)
        With pCellT
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 7
            .width = 300
            .Text1 = "受領すべき利用者"
            .Text2 = "負担の総額(円)"
        End With

        ' 負担の総額
        pCellT = pCellT.CellCopy(pCellT, pDataList, en.印刷セル_コピー方向.右, 1)
        With pCellT
            .Text1 = "軽減額(円)"
        End With

        ' 軽減額
        pCellT = pCellT.CellCopy(pCellT, pDataList, en.印刷セル_コピー方向.右, 1)
        With pCellT
            .Text1 = "軽減後利用者"
            .Text2 = "負担額(円)"
        End With

        ' 軽減後利用者負担額(円)
        pCellT = pCellT.CellCopy(pCellT, pDataList, en.印刷セル_コピー方向.右, 1)
        With pCellT
            ' The remarks column stretches to printWidth, so the header row ends at the print
            ' width whatever the widths before it sum to.
            .width = printWidth - .left
            .Text1 = "備考"
        End With

        ' Per-row height; 7131 uses 36 so that its rows match the 36 per row used in its label
        ' height.
        Select Case Val(ydKihon._交換情報識別番号)
            Case 7131
                HeightX = 36
            Case Else
                HeightX = 40
        End Select

        ' データ印刷
        ichi = 1
        For Each rec In _社福法人軽減額
            ' Each row starts under pCellT0, which is the first cell of the previous row, or the
            ' rate label cell for the first row.
            pCellT = pCellT.CellCopy(pCellT0, pDataList, en.印刷セル_コピー方向.下, 1)
            With pCellT
                If rec.印刷用_サービス種類コード = cListRecord.サービス番号_54_地域密着型介護老人福祉施設入所者生活介護 Then
                    ' Code 54 gets 1.5 times the height (40 becomes 60) to hold its name, which is
                    ' printed on two lines below.
                    .height = HeightX * 1.5
                Else
                    .height = HeightX
                End If
                .TextAlignV = en.印刷セル_テキスト印刷位置.センター
                .width = 60
                .Text1 = rec.印刷用_サービス種類コード
            End With
            pCellT0 = pCellT

            ' サービス名称
            pCellT = pCellT.CellCopy(pCellT, pDataList, en.印刷セル_コピー方向.右, 1)
            With pCellT
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .width = 360
                .FontName = "ＭＳ ゴシック"
                If rec.印刷用_サービス種類コード = cListRecord.サービス番号_54_地域密着型介護老人福祉施設入所者生活介護 Then
                    Dim sName() As String
                    ' The MakeSentence result is resized to three elements, so sName(1) and
                    ' sName(2) can always be read and any later pieces are dropped. Only those two
                    ' pieces are printed.
                    sName = m印刷処理.MakeSentence(rec.印刷用_サービス名称, 13, vbCrLf, False)
                    ReDim Preserve sName(2)
                    .Text1 = sName(1)
                    .Text2 = sName(2)
                    .Fontsize = 6
                Else
                    If rec.印刷用_サービス種類コード = cListRecord.サービス番号_74_介護予防認知症対応型通所介護 Or
                       rec.印刷用_サービス種類コード = cListRecord.サービス番号_75_介護予防小規模多機能型居宅介護 Or
                       rec.印刷用_サービス種類コード = cListRecord.サービス番号_76_定期巡回随時対応型訪問介護看護 Then
                        .Fontsize = 6
                    Else
                        .Fontsize = 8
                    End If
                    .Text1 = rec.印刷用_サービス名称
                End If
            End With

            ' 料金
            ShoukeiCell = pCellT.CellCopy(pCellT, pDataList, en.印刷セル_コピー方向.右, 1)
            ' Each 300-wide amount frame is covered by six 50-wide digit cells.
            With ShoukeiCell
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 8
                .width = 300
            End With

            ' 軽減率
            If rec.c軽減額.軽減率 <> 0 Then
                ' Right-aligns the whole-yen amount in six characters: 1234 becomes "  1234". When
                ' the record's rate is 0, all six boxes stay blank, and the same rule applies to
                ' the next two amounts.
                rate = Space(6 - Len(CStr(CInt(Val(rec.c軽減額.受領すべき利用者負担額の総額))))) & CInt(Val(rec.c軽減額.受領すべき利用者負担額の総額))
            Else
                rate = Space(6)
            End If
            For row = 1 To Len(rate)
                If row = 1 Then
                    ' The first digit cell sits at the frame's own position; each later one steps
                    ' right from the previous digit.
                    pCellT = pCellT.CellCopy(ShoukeiCell, pDataList, en.印刷セル_コピー方向.同位置, 1)
                    pCellT.FrameBold = 0
                    pCellT.width = 50
                Else
                    pCellT = pCellT.CellCopy(pCellT, pDataList, en.印刷セル_コピー方向.右, 1)
                End If
                pCellT.Text1 = Mid(rate, row, 1)
                pCellT.TextAlignH = en.印刷セル_テキスト印刷位置.センター
            Next

            ' 軽減額
            pDataList.Add(ShoukeiCell)
            ' The next frame is copied to the right of the previous frame, not of its last digit
            ' cell, so the frames sit side by side.
            ShoukeiCell = pCellT.CellCopy(ShoukeiCell, pDataList, en.印刷セル_コピー方向.右, 1)
            With ShoukeiCell
                .width = 300
            End With

            If rec.c軽減額.軽減率 <> 0 Then
                rate = Space(6 - Len(CStr(CInt(Val(rec.c軽減額.軽減額))))) & CInt(Val(rec.c軽減額.軽減額))
            Else
                rate = Space(6)
            End If
            For row = 1 To Len(rate)
                If row = 1 Then
                    pCellT = pCellT.CellCopy(ShoukeiCell, pDataList, en.印刷セル_コピー方向.同位置, 1)
                    pCellT.FrameBold = 0
                    pCellT.width = 50
                Else
                    pCellT = pCellT.CellCopy(pCellT, pDataList, en.印刷セル_コピー方向.右, 1)
                End If
                pCellT.Text1 = Mid(rate, row, 1)
                pCellT.TextAlignH = en.印刷セル_テキスト印刷位置.センター
            Next

            ' 軽減後利用者負担額(円)
            pDataList.Add(ShoukeiCell)
            ShoukeiCell = pCellT.CellCopy(ShoukeiCell, pDataList, en.印刷セル_コピー方向.右, 1)
            With ShoukeiCell
                .width = 300
            End With

            If rec.c軽減額.軽減率 <> 0 Then
                rate = Space(6 - Len(CStr(CInt(Val(rec.c軽減額.軽減後利用者負担額))))) & CInt(Val(rec.c軽減額.軽減後利用者負担額))
            Else
                rate = Space(6)
            End If
            For row = 1 To Len(rate)
                If row = 1 Then
                    pCellT = pCellT.CellCopy(ShoukeiCell, pDataList, en.印刷セル_コピー方向.同位置, 1)
                    pCellT.FrameBold = 0
                    pCellT.width = 50
                Else
                    pCellT = pCellT.CellCopy(pCellT, pDataList, en.印刷セル_コピー方向.右, 1)
                End If
                pCellT.Text1 = Mid(rate, row, 1)
                pCellT.TextAlignH = en.印刷セル_テキスト印刷位置.センター
            Next

            pDataList.Add(ShoukeiCell)
            ' Closes the row with a remarks cell stretched to printWidth, matching the header row.
            pCellT = pCellT.CellCopy(ShoukeiCell, pDataList, en.印刷セル_コピー方向.右, 1)
            pCellT.width = printWidth - pCellT.left

        Next

    End Sub
#End Region
End Class
