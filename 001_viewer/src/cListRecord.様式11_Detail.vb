' Builds print cells for a care-plan form and tallies figures for a summary sheet.
' print様式11_Detail appends a header row and twenty service rows of c印刷_Cell objects to pDataList.
' Each cell is placed by CellCopy relative to an anchor cell, and the method returns the bottom
' edge of its last cell through endOfTop. print様式11_Footer takes a starting top as iEndOfTop and
' draws a framed total with one box per digit. print給付管理総括票DoPrint walks every user's records,
' counts them by creation class, own or other prefecture and service group, then passes the
' summary to Print給付管理総括票 and queues the resulting cell list for printing.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Public Class cListRecord
#Region "単票印刷"

    ''' <summary>
    ''' yd is indexed from 0 to 19 whatever its length, so it must hold at least twenty non-null
    ''' records or the loop throws. endOfTop is only written, at the end, with the bottom of the
    ''' last cell created.
    ''' </summary>
    Private Sub print様式11_Detail(ByRef pDataList As List(Of c印刷_Cell), ByRef columnList() As Short, ByVal yd() As cRecord, ByRef endOfTop As Integer)
        Dim Csi As c印刷_Cell
        Dim CsaName As c印刷_Cell

        Const c明細行の数 As Short = 20
        Dim fullsvName(0) As String
        Dim wCell As c印刷_Cell
        Dim i As Integer
        Dim WDCell As c印刷_Cell
        Dim strKyufu単位数 As String
        Dim cColor As Long
        cColor = RGB(212, 212, 212)

        Const Chirosas2 = 10
        Const Cholder_width = 280
        Const C事業所番号Width As Short = 430
        Const C指定区分Width As Short = 260
        Const C名称Width As Short = 380
        Const C種類コードWidth As Short = 210
        Const C給付計画_width As Short = 220

        Dim Collength As Short
        Dim 印刷文字 As String

        ' The header always starts at a fixed top of 880; nothing in this method reads the
        ' incoming endOfTop.
        Dim iStartOfTop As Short = 880

        Csi = New c印刷_Cell

        pDataList.Add(Csi)
        With Csi
            .Text1 = " 居宅サービス・介護予防サービス"
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = True
            .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ
            .FrameBold = 5
            .left = Chirosas2 + 0
            .top = iStartOfTop
            .width = m共通情報.printWidth - 40
            .height = 60
        End With

        ' Each CellCopy call places a new cell relative to the cell given as first argument
        ' (below, to the right or at the same position). The returned cell becomes the next
        ' anchor, so the order of these calls fixes the left-to-right layout of the header row.
        Csi = Csi.CellCopy(Csi, pDataList, 印刷セル_コピー方向.下, 1)
        With Csi
            .height = 100
            .Fontsize = 9
            .FontBold = False
            .width = Cholder_width
            .Text1 = "サービス事業者の"
            .Text2 = "事業所名"
            .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ
        End With
        ' WDCell keeps the leftmost header cell so that the first detail row goes below it. Each
        ' row then replaces it with its own name cell, so the rows stack downward.
        WDCell = Csi
        wCell = New c印刷_Cell
        With wCell
            .FrameBold = 5
            .left = Csi.left
            .top = Csi.top
            .width = m共通情報.printWidth - 40

            .height = Csi.height
        End With
        Csi = Csi.CellCopy(Csi, pDataList, 印刷セル_コピー方向.右, 1)
        With Csi
            .width = C事業所番号Width
            .Text1 = "　事業所番号"
            .Text2 = "　（県番号－事業所番号）"
        End With
        Csi = Csi.CellCopy(Csi, pDataList, 印刷セル_コピー方向.右, 1)
        With Csi
            .width = C指定区分Width
            .Text1 = "指定／基準該当/"
            .Text2 = "　地域密着型　"
            .Text3 = " サービス識別　"
            .TextAlignH = 印刷セル_テキスト印刷位置.センター
        End With
        Csi = Csi.CellCopy(Csi, pDataList, 印刷セル_コピー方向.右, 1)
        With Csi
            .width = C名称Width
            .Text1 = "サービス"
            .Text2 = "　種類名　"
            .TextAlignH = 印刷セル_テキスト印刷位置.センター
        End With
        Csi = Csi.CellCopy(Csi, pDataList, 印刷セル_コピー方向.右, 1)
        With Csi
            .width = C種類コードWidth
            .Text1 = " サービス"
            .Text2 = "種類コード　　　"
            .TextAlignH = 印刷セル_テキスト印刷位置.センター
        End With
        Csi = Csi.CellCopy(Csi, pDataList, 印刷セル_コピー方向.右, 1)
        With Csi
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8
            .width = C給付計画_width
            .Text1 = "給付計画単位数"
            .TextAlignH = 印刷セル_テキスト印刷位置.センター
        End With
        pDataList.Add(wCell)
        ' Each pass builds one row: a name cell under the previous row's name cell, then the
        ' number, designation, type name, type code and plan-unit columns from left to right.
        For i = 0 To c明細行の数 - 1

            '---------------------------
            '事業所名 1
            Csi = Csi.CellCopy(WDCell, pDataList, 印刷セル_コピー方向.下, 1)
            With Csi
                .width = Cholder_width
                .height = 70

                Collength = .height
                .Fontsize = 6
                ' ReDim Preserve to 3 makes indexes 1 to 3 exist even when the name splits into
                ' fewer pieces, so the reads below cannot go out of range. Pieces past index 3 are
                ' dropped, and index 0 is never printed.
                fullsvName = m印刷処理.MakeSentence(yd(i).サービス事業所名, 12, vbCrLf, False)
                ReDim Preserve fullsvName(3)
                .Text1 = fullsvName(1)
                If fullsvName(2) <> "" Then
                    .Text2 = fullsvName(2)
                End If
                If fullsvName(3) <> "" Then
                    .Text3 = fullsvName(3)
                End If
                .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ
            End With
            WDCell = Csi

            '番号欄 2
            For j As Integer = 1 To 10
                Csi = Csi.CellCopy(Csi, pDataList, 印刷セル_コピー方向.右, 1)
                With Csi
                    .FrameBold = 1
                    .width = C事業所番号Width / 10
                    .Fontsize = 9
                    印刷文字 = VB.Mid(yd(i).サービス事業所番号, j, 1)
                    .Text1 = 印刷文字
                    .TextAlignH = 印刷セル_テキスト印刷位置.センター
                End With
            Next

            wCell = Csi
            '----------------------------------------------------------------------------------------
            '事業所欄 1
            Csi = Csi.CellCopy(WDCell, pDataList, 印刷セル_コピー方向.右, 1)
            With Csi
                .FrameBold = 5
                .width = C事業所番号Width
            End With

            ' A second thick frame of 430 / 10 * 2 = 86 covers the first two digits, the
            ' prefecture part named in the header.
            Csi = Csi.CellCopy(Csi, pDataList, 印刷セル_コピー方向.同位置, 1)
            With Csi
                .FrameBold = 5
                .width = C事業所番号Width / 10 * 2
            End With

            '----------------------------------------------------------------------------------------
            '指定文字 3'指定丸  4  '指定区分
            Csi = Csi.CellCopy(wCell, pDataList, 印刷セル_コピー方向.右, 1)
            With Csi
                .FrameBold = 5
                .width = C指定区分Width
            End With

            'New cCell loading
            CsaName = New c印刷_Cell
            'set cCell
            CsaName = Csi
            Csi = Csi.CellCopy(Csi, pDataList, 印刷セル_コピー方向.同位置, 1)


            '----------------------------------------------------------------------------------------
            With Csi
                .width = 70

                .left = .left + 10
                .NoFrame = True
                .Fontsize = 6
                .Text1 = "指定"

                ' Only the label whose code matches gets a circle: "1" for 指定, "2" for 基準該当 and
                ' "5" for 地域密着. Any other code, including empty, circles nothing.
                If "1" = yd(i).指定_基準該当_地域密着型サービス識別コード Then
                    .WithCircle = 15
                End If
                .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ
                .top = .top - 15
            End With

            Csi = Csi.CellCopy(Csi, pDataList, 印刷セル_コピー方向.右, 1)
            With Csi
                .width = 20

                .left = .left + 10

                .NoFrame = True
                .Text1 = "・"
                .TextAlignH = 印刷セル_テキスト印刷位置.センター

            End With

            Csi = Csi.CellCopy(Csi, pDataList, 印刷セル_コピー方向.右, 1)
            With Csi
                .width = 130

                .left = .left + 10

                .NoFrame = True
                .Text1 = "基準該当・"
                If "2" = yd(i).指定_基準該当_地域密着型サービス識別コード Then
                    .WithCircle = 15
                End If
                .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ
            End With


            ' 地域密着 is copied at the position of the 基準該当 label and moved 30 down, making a second
            ' line inside the same frame.
            Csi = Csi.CellCopy(Csi, pDataList, 印刷セル_コピー方向.同位置, 1)
            With Csi
                .top = .top + 30
                .width = 130

                .left = .left + 10

                .NoFrame = True
                .Text1 = "地域密着"
                If "5" = yd(i).指定_基準該当_地域密着型サービス識別コード Then
                    .WithCircle = 15
                End If

                .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ

            End With
            '----------------------------------------------------------------------------------------
            '種類名   5
            Csi = Csi.CellCopy(CsaName, pDataList, 印刷セル_コピー方向.右, 1)

            With Csi
                .Fontsize = 7
                .width = C名称Width
                ' Long names are split over two lines. If the name contains 小規模多機能, its last 4
                ' characters go to Text2; if it contains 定期巡回, its last 6 do. For a 10-character
                ' name in the first case, Text1 is characters 1 to 6 and Text2 is 7 to 10.
                If InStr(yd(i).サービス種類名, "小規模多機能") > 0 Then
                    .Text1 = VB.Mid(yd(i).サービス種類名, 1, VB.Len(yd(i).サービス種類名) - 4)
                    .Text2 = VB.Mid(yd(i).サービス種類名, VB.Len(yd(i).サービス種類名) - 3)
                ElseIf 0 < InStr(yd(i).サービス種類名, "定期巡回") Then
                    .Text1 = VB.Mid(yd(i).サービス種類名, 1, VB.Len(yd(i).サービス種類名) - 6)
                    .Text2 = VB.Mid(yd(i).サービス種類名, VB.Len(yd(i).サービス種類名) - 5)
                Else
                    .Text1 = yd(i).サービス種類名
                End If
                ' A full-width opening parenthesis in Text1 moves everything from it onward into
                ' Text2, overwriting any Text2 set above. For example, 訪問介護（予防） gives 訪問介護 and
                ' （予防）.
                If InStr(.Text1, "（") > 0 Then
                    .Text2 = VB.Mid(.Text1, InStr(.Text1, "（"))
                    .Text1 = VB.Mid(.Text1, 1, InStr(.Text1, "（") - 1)
                End If
                .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ
            End With

            '----------------------------------------------------------------------------------------
            '種類コード   6
            Csi = Csi.CellCopy(Csi, pDataList, 印刷セル_コピー方向.右, 1)

            With Csi
                .width = C種類コードWidth
            End With
            CsaName = Csi
            Csi = Csi.CellCopy(Csi, pDataList, 印刷セル_コピー方向.同位置, 1)
            With Csi
                .FrameBold = 1
                .Fontsize = 8
                ' Two boxes, each 210 / 2 = 105 wide, show the first and second characters of the
                ' service type code.
                .width = C種類コードWidth / 2
                .Text1 = VB.Mid(yd(i).サービス種類コード, 1, 1)
                .TextAlignH = 印刷セル_テキスト印刷位置.センター
            End With

            Csi = Csi.CellCopy(Csi, pDataList, 印刷セル_コピー方向.右, 1)

            With Csi
                .Text1 = VB.Mid(yd(i).サービス種類コード, 2, 1)
                .TextAlignH = 印刷セル_テキスト印刷位置.センター

            End With

            '-------------------------------------------------給付計画  7
            Csi = Csi.CellCopy(CsaName, pDataList, 印刷セル_コピー方向.同位置, 1)
            With Csi
                .FrameBold = 5
            End With



            Dim i給付計画 As Integer
            ' Val reads the leading number and gives 0 for non-numeric text. A nonzero value is
            ' right-aligned in five characters, so 1234 becomes " 1234" and fills boxes 2 to 5.
            ' Zero leaves all five boxes blank, and only up to five digits fit the field.
            i給付計画 = Val(yd(i).給付計画単位数_日数)
            If 0 <> i給付計画 Then
                strKyufu単位数 = Space(5 - Len(CStr(i給付計画))) & i給付計画
            Else
                strKyufu単位数 = Space(5)
            End If
            ' The plan-unit frame, 220 wide, sits right of the type-code frame. It is split into
            ' five boxes of 220 / 5 = 44, one per character of strKyufu単位数.
            Csi = Csi.CellCopy(CsaName, pDataList, 印刷セル_コピー方向.右, 1)
            With Csi
                .width = C給付計画_width
            End With

            Csi = Csi.CellCopy(Csi, pDataList, 印刷セル_コピー方向.同位置, 1)
            With Csi
                .FrameBold = 1
                .Fontsize = 9
                .width = C給付計画_width / 5
                .Text1 = VB.Mid(strKyufu単位数, 1, 1)
                .TextAlignH = 印刷セル_テキスト印刷位置.センター
            End With
            Csi = Csi.CellCopy(Csi, pDataList, 印刷セル_コピー方向.右, 1)
            With Csi
                .Text1 = VB.Mid(strKyufu単位数, 2, 1)
            End With
            Csi = Csi.CellCopy(Csi, pDataList, 印刷セル_コピー方向.右, 1)
            With Csi
                .Text1 = VB.Mid(strKyufu単位数, 3, 1)
            End With
            Csi = Csi.CellCopy(Csi, pDataList, 印刷セル_コピー方向.右, 1)
            With Csi
                .Text1 = VB.Mid(strKyufu単位数, 4, 1)
            End With
            Csi = Csi.CellCopy(Csi, pDataList, 印刷セル_コピー方向.右, 1)
            With Csi
                .Text1 = VB.Mid(strKyufu単位数, 5, 1)

            End With
        Next
        ' Because Csi is the last box of row twenty, this is the bottom edge of the whole detail
        ' grid.
        endOfTop = Csi.top + Csi.height

    End Sub

#End Region
#Region "合計印刷"
    ''' <summary>
    ''' yd is a single record here; only its plan total is printed. The outer frame starts at
    ''' iEndOfTop.
    ''' </summary>
    Private Sub print様式11_Footer(ByRef pDataList As List(Of c印刷_Cell), ByRef columnList() As Short, ByVal yd As cRecord, ByVal iEndOfTop As Integer)
        Dim Csi As c印刷_Cell
        Dim strKyufu単位数 As String
        Dim cColor As Long
        cColor = RGB(212, 212, 212)
        Dim iStartOfTop As Short = iEndOfTop
        Dim i As Integer
        Dim Chirosas2 As Short
        Chirosas2 = 10
        Dim frameHeight As Short

        frameHeight = 180

        Const C訪問通所_合計_SubWidth = 220

        Const 合計行Top = 970
        Dim 印刷文字 As String
        Dim saveCell As c印刷_Cell

        ' The outer frame is 180 high, spans the print width and holds the total row.
        Csi = New c印刷_Cell
        pDataList.Add(Csi)
        With Csi
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .left = Chirosas2
            .height = frameHeight
            .top = iStartOfTop
            .width = m共通情報.printWidth - 40
            .FrameBold = 5

            .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ
        End With
        '合計----------------------------------------------------
        Csi = Csi.CellCopy(Csi, pDataList, 印刷セル_コピー方向.右, 1)
        With Csi
            .Fontsize = 9
            .height = 60

            .left = 980

            .width = 590
            .Text1 = " 合計"
        End With
        saveCell = Csi

        '給付計画
        Csi = Csi.CellCopy(Csi, pDataList, 印刷セル_コピー方向.右, 1)
        Dim iWidth As Integer
        iWidth = C訪問通所_合計_SubWidth
        With Csi
            .width = iWidth
        End With
        saveCell = Csi

        ' The total is right-aligned in five characters, so 350 becomes "  350". Unlike the detail
        ' rows, a zero total still prints as "    0".
        strKyufu単位数 = Space(5 - Len(CStr(CInt(Val(yd.給付計画合計単位_日数))))) & CInt(Val(yd.給付計画合計単位_日数))


        saveCell = Csi

        ' The first box is copied at the frame's own position so that it starts at the frame's
        ' left edge. Boxes 2 to 5 follow to the right, each 44 wide.
        For i = 1 To 5
            If i = 1 Then
                Csi = Csi.CellCopy(Csi, pDataList, 印刷セル_コピー方向.同位置, 1)
            Else
                Csi = Csi.CellCopy(Csi, pDataList, 印刷セル_コピー方向.右, 1)
            End If
            With Csi
                .FrameBold = 1
                .Fontsize = 9
                .width = iWidth / 5
                印刷文字 = Mid(strKyufu単位数, i, 1)
                .Text1 = 印刷文字
                .TextAlignH = 印刷セル_テキスト印刷位置.センター
            End With
        Next

        ' The thick frame is copied again over the whole 220-wide span after the thin digit boxes
        ' have been added.
        Csi = Csi.CellCopy(saveCell, pDataList, 印刷セル_コピー方向.同位置, 1)
        With Csi
            .FrameBold = 5
        End With
    End Sub
#End Region
#Region "総括票作成"
    ''' <summary>
    ''' 総括票作成
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub print給付管理総括票DoPrint()
        ' cl総括票行 is filled by Print給付管理総括票 and then queued as one page in PrintDataListOfList.
        Dim cl総括票行 As New List(Of c印刷_Cell)

        Dim w広域総括票 As c給付管理総括票
        Dim w介護給付費明細書 As c給付管理総括票
        Dim columnList(10) As Short

        w広域総括票 = New c給付管理総括票
        w介護給付費明細書 = New c給付管理総括票

        w広域総括票.居宅介護支援事業所番号 = 事業所番号
        ' The office name and phone number come from two separate lookups with the same office
        ' number and key.
        w広域総括票.居宅介護支援事業所名 = m共通情報.FC事業所情報データ.Get事業所情報FromNo(事業所番号, 43).Get個別名称(43)
        w広域総括票.居宅介護支援事業所連絡先 = m共通情報.FC事業所情報データ.Get事業所情報FromNo(事業所番号, 43).電話番号
        w広域総括票.提出年月日 = 提出年月
        Dim i他県分_訪問通所_新規分_枚数 As Integer
        Dim i他県分_訪問通所_修正分_枚数 As Integer
        Dim i他県分_訪問通所_取消分_枚数 As Integer
        Dim i他県分_短期入所_新規分_枚数 As Integer
        Dim i他県分_短期入所_修正分_枚数 As Integer
        Dim i他県分_短期入所_取消分_枚数 As Integer
        Dim i自県分_訪問通所_新規分_枚数 As Integer
        Dim i自県分_訪問通所_修正分_枚数 As Integer
        Dim i自県分_訪問通所_取消分_枚数 As Integer
        Dim i自県分_短期入所_新規分_枚数 As Integer
        Dim i自県分_短期入所_修正分_枚数 As Integer
        Dim i自県分_短期入所_取消分_枚数 As Integer
        Dim wstr総括票サービス種類コード As String

        ' Users are visited in the order returned by _MyList利用者毎_ソート. The twelve per-user counters
        ' are reset for each user, so they only show whether that user had a matching record.
        For Each rlist As cListRiyosyaRecords In _MyList利用者毎_ソート(Me._MyList利用者毎)
            i他県分_訪問通所_新規分_枚数 = 0
            i他県分_訪問通所_修正分_枚数 = 0
            i他県分_訪問通所_取消分_枚数 = 0
            i他県分_短期入所_新規分_枚数 = 0
            i他県分_短期入所_修正分_枚数 = 0
            i他県分_短期入所_取消分_枚数 = 0
            i自県分_訪問通所_新規分_枚数 = 0
            i自県分_訪問通所_修正分_枚数 = 0
            i自県分_訪問通所_取消分_枚数 = 0
            i自県分_短期入所_新規分_枚数 = 0
            i自県分_短期入所_修正分_枚数 = 0
            i自県分_短期入所_取消分_枚数 = 0

            For Each r As cRecord In rlist.ListOfRecord
                ' Only records whose plan creation class code is "1" or "3" are counted.
                If r.居宅S計画作成区分コード = "1" OrElse r.居宅S計画作成区分コード = "3" Then
                    '保険者分別
                    '自県分
                    With r
                        ' A creation class of "1", "2" or "3" goes to the new, correction or
                        ' cancellation counters respectively; any other value is ignored.
                        Select Case .給付管理票情報作成区分コード
                            Case "1"
                                ' A record counts as own-prefecture when characters 3 and 4 of the
                                ' insurer number equal the first two characters of the office
                                ' number. For example, insurer 01230045 gives "23", which matches
                                ' office 2300000000.
                                If VB.Mid(r._証記載保険者番号, 3, 2) = VB.Mid(w広域総括票.居宅介護支援事業所番号, 1, 2) Then
                                    ' A service type code starting with "2" counts as short stay,
                                    ' an empty code is skipped, and anything else counts as visit
                                    ' or day service.
                                    wstr総括票サービス種類コード = VB.Mid(r.サービス種類コード, 1, 1)
                                    Select Case wstr総括票サービス種類コード
                                        Case "2"
                                            w広域総括票.自県分_短期入所_新規分_件数 += 1
                                            i自県分_短期入所_新規分_枚数 += 1
                                        Case ""
                                        Case Else
                                            w広域総括票.自県分_訪問通所_新規分_件数 += 1
                                            i自県分_訪問通所_新規分_枚数 += 1
                                    End Select
                                Else
                                    wstr総括票サービス種類コード = VB.Mid(r.サービス種類コード, 1, 1)
                                    Select Case wstr総括票サービス種類コード
                                        Case "2"
                                            w広域総括票.他県分_短期入所_新規分_件数 += 1
                                            i他県分_短期入所_新規分_枚数 += 1
                                        Case ""
                                        Case Else
                                            w広域総括票.他県分_訪問通所_新規分_件数 += 1
                                            i他県分_訪問通所_新規分_枚数 += 1
                                    End Select
                                End If
                            Case "2"
                                If VB.Mid(r._証記載保険者番号, 3, 2) = VB.Mid(w広域総括票.居宅介護支援事業所番号, 1, 2) Then
                                    wstr総括票サービス種類コード = VB.Mid(r.サービス種類コード, 1, 1)
                                    Select Case wstr総括票サービス種類コード
                                        Case "2"
                                            w広域総括票.自県分_短期入所_修正分_件数 += 1
                                            i自県分_短期入所_修正分_枚数 += 1
                                        Case ""
                                        Case Else
                                            w広域総括票.自県分_訪問通所_修正分_件数 += 1
                                            i自県分_訪問通所_修正分_枚数 += 1
                                    End Select
                                Else
                                    wstr総括票サービス種類コード = VB.Mid(r.サービス種類コード, 1, 1)
                                    Select Case wstr総括票サービス種類コード
                                        Case "2"
                                            w広域総括票.他県分_短期入所_修正分_件数 += 1
                                            i他県分_短期入所_修正分_枚数 += 1
                                        Case ""
                                        Case Else
                                            w広域総括票.他県分_訪問通所_修正分_件数 += 1
                                            i他県分_訪問通所_修正分_枚数 += 1
                                    End Select
                                End If
                            Case "3"
                                If VB.Mid(r._証記載保険者番号, 3, 2) = VB.Mid(w広域総括票.居宅介護支援事業所番号, 1, 2) Then
                                    wstr総括票サービス種類コード = VB.Mid(r.サービス種類コード, 1, 1)

                                    Select Case wstr総括票サービス種類コード
                                        Case "2"
                                            w広域総括票.自県分_短期入所_取消分_件数 += 1
                                            i自県分_短期入所_取消分_枚数 += 1
                                        Case ""
                                        Case Else
                                            w広域総括票.自県分_訪問通所_取消分_件数 += 1
                                            i自県分_訪問通所_取消分_枚数 += 1
                                    End Select

                                Else
                                    wstr総括票サービス種類コード = VB.Mid(r.サービス種類コード, 1, 1)

                                    Select Case wstr総括票サービス種類コード
                                        Case "2"
                                            w広域総括票.他県分_短期入所_取消分_件数 += 1
                                            i他県分_短期入所_取消分_枚数 += 1
                                        Case ""
                                        Case Else
                                            w広域総括票.他県分_訪問通所_取消分_件数 += 1
                                            i他県分_訪問通所_取消分_枚数 += 1
                                    End Select
                                End If
                        End Select
                    End With
                End If
            Next
            ' The sheet counts rise by at most one per user and category, while the case counts
            ' rise once per record. For example, a user with three own-prefecture new visit
            ' records adds 3 to 件数 and 1 to 枚数.
            If 0 < i他県分_訪問通所_新規分_枚数 Then
                w広域総括票.他県分_訪問通所_新規分_枚数 += 1
            End If
            If 0 < i他県分_訪問通所_修正分_枚数 Then
                w広域総括票.他県分_訪問通所_修正分_枚数 += 1
            End If
            If 0 < i他県分_訪問通所_取消分_枚数 Then
                w広域総括票.他県分_訪問通所_取消分_枚数 += 1
            End If
            If 0 < i他県分_短期入所_新規分_枚数 Then
                w広域総括票.他県分_短期入所_新規分_枚数 += 1
            End If
            If 0 < i他県分_短期入所_修正分_枚数 Then
                w広域総括票.他県分_短期入所_修正分_枚数 += 1
            End If
            If 0 < i他県分_短期入所_取消分_枚数 Then
                w広域総括票.他県分_短期入所_取消分_枚数 += 1
            End If
            If 0 < i自県分_訪問通所_新規分_枚数 Then
                w広域総括票.自県分_訪問通所_新規分_枚数 += 1
            End If
            If 0 < i自県分_訪問通所_修正分_枚数 Then
                w広域総括票.自県分_訪問通所_修正分_枚数 += 1
            End If
            If 0 < i自県分_訪問通所_取消分_枚数 Then
                w広域総括票.自県分_訪問通所_取消分_枚数 += 1
            End If
            If 0 < i自県分_短期入所_新規分_枚数 Then
                w広域総括票.自県分_短期入所_新規分_枚数 += 1
            End If
            If 0 < i自県分_短期入所_修正分_枚数 Then
                w広域総括票.自県分_短期入所_修正分_枚数 += 1
            End If
            If 0 < i自県分_短期入所_取消分_枚数 Then
                w広域総括票.自県分_短期入所_取消分_枚数 += 1
            End If
        Next
        ' When this setting is on, every case count is replaced by the matching sheet count, so
        ' both columns print the per-user figures.
        If PropIni.Print請求_総括表枚数Is件数 Then
            '他県分　件数に枚数をコピー
            With w広域総括票
                .他県分_訪問通所_新規分_件数 = .他県分_訪問通所_新規分_枚数
                .他県分_訪問通所_修正分_件数 = .他県分_訪問通所_修正分_枚数
                .他県分_訪問通所_取消分_件数 = .他県分_訪問通所_取消分_枚数
                .他県分_短期入所_新規分_件数 = .他県分_短期入所_新規分_枚数
                .他県分_短期入所_修正分_件数 = .他県分_短期入所_修正分_枚数
                .他県分_短期入所_取消分_件数 = .他県分_短期入所_取消分_枚数
                '自県分　件数に枚数をコピー
                .自県分_訪問通所_新規分_件数 = .自県分_訪問通所_新規分_枚数
                .自県分_訪問通所_修正分_件数 = .自県分_訪問通所_修正分_枚数
                .自県分_訪問通所_取消分_件数 = .自県分_訪問通所_取消分_枚数
                .自県分_短期入所_新規分_件数 = .自県分_短期入所_新規分_枚数
                .自県分_短期入所_修正分_件数 = .自県分_短期入所_修正分_枚数
                .自県分_短期入所_取消分_件数 = .自県分_短期入所_取消分_枚数
            End With
        End If


        Print給付管理総括票(cl総括票行, columnList, w広域総括票)
        m印刷処理.PrintDataListOfList.Add(cl総括票行)

    End Sub
#End Region

End Class
