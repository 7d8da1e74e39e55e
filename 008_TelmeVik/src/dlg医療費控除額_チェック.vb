' Runs a medical-expense-deduction check month by month over a chosen range and lists the flagged
' billing records in a grid, where they can be printed or exported to CSV. OK_Button_Click calls
' the check object once per month, and addList appends each month's results both to the grid and
' to チェック_リスト. The print and CSV handlers read only チェック_リスト, so they reflect the last completed
' run. When CheckBox1 is checked, both re-sort a copy by kana name and billing month; otherwise
' they use the list as collected. Printing builds pages of cells: printヘッダ, print明細 and printフッタ
' share a column list that each row overwrites.
Option Strict On

Imports System
Imports System.IO
Imports System.Text
Imports ei = TelmeVik.en.印刷セル_テキスト印刷位置

Public Class dlg医療費控除額_チェック

#Region "Static フィールド"
    ''' <summary>
    ''' Set to True as soon as a valid month range is accepted in OK_Button_Click, even if the run
    ''' later finds nothing or is interrupted, and reset to False each time the dialog loads.
    ''' </summary>
    Public Shared Is画面_再計算が必要 As Boolean
#End Region

#Region "自クラスフィールド"
    ''' <summary>
    ''' Filled only by addList, in the same order as the grid rows, and cleared at the start of each
    ''' run; printing and CSV output read from it.
    ''' </summary>
    Public チェック_リスト As New List(Of cデータ_利用者請求書_医療費控除額チェック.c医療費控除額_計算結果)
#End Region


#Region "OK Button 処理"

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        With ProgressBar1
            .Value = 0
            .Refresh()
        End With
        With MyGradSelectList1
            .ListClear()
            .Refresh()
        End With

        ' The grid and progress bar are cleared before the confirmation, so answering No still
        ' leaves an empty grid, while the previous チェック_リスト is kept.
        If MsgBox("計算開始しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        チェック_リスト.Clear()

        ' The combo keys hold a Gregorian year-month-day string built in initControls, so CDate
        ' turns them back into the first day of each month.
        Dim s年月 As Date = CDate(DirectCast(ComboBox1.SelectedItem, cComboData).内部キー)
        Dim e年月 As Date = CDate(DirectCast(ComboBox2.SelectedItem, cComboData).内部キー)

        If s年月 > e年月 Then
            MsgBox("年月の指定に誤りがあります")
            Exit Sub
        Else
            Is画面_再計算が必要 = True
        End If

        ' Inclusive month count used as the bar maximum, e.g. January to December of one year
        ' gives DateDiff 11 + 1 = 12 steps, one per loop pass.
        Dim ProgressBar1_Max As Integer = CInt(DateDiff(DateInterval.Month, s年月, e年月)) + 1

        With ProgressBar1
            .Value = 0
            .Maximum = ProgressBar1_Max
            .Refresh()
        End With
        With MyGradSelectList1
            .ListClear()
            .Refresh()
        End With
        With Label4
            .Text = "件数：0 件"
            .Refresh()
        End With

        Dim cnt As Integer = 0
        Dim cユーザ請求書_医療費控除額チェック As New cデータ_利用者請求書_医療費控除額チェック

        Try
            Me.Enabled = False
            Do While s年月 <= e年月

                ' Shared interrupt flag, cleared before each month so that only an interrupt
                ' raised during this month's check ends the loop.
                c印刷_利用者請求書.Is処理中断 = False

                cユーザ請求書_医療費控除額チェック.医療費控除額_計算結果_リスト.Clear()
                ' Start and end are the same month, so each call checks exactly one month; results
                ' are cleared above because the object is reused across months.
                cユーザ請求書_医療費控除額チェック.利用者請求書_医療費控除額チェック(fc.d日付関係.西暦YM_Int(s年月), fc.d日付関係.西暦YM_Int(s年月))

                ' On interrupt, the rows already added for earlier months stay in the grid and in
                ' チェック_リスト.
                If c印刷_利用者請求書.Is処理中断 Then
                    Run.メインフレームForm.Enabled = False
                    MsgBox("処理を中断しました")
                    Me.Enabled = True
                    Exit Sub
                End If

                If 0 < cユーザ請求書_医療費控除額チェック.医療費控除額_計算結果_リスト.Count Then
                    cnt += (cユーザ請求書_医療費控除額チェック.医療費控除額_計算結果_リスト.Count)
                    addList(s年月, cユーザ請求書_医療費控除額チェック.医療費控除額_計算結果_リスト)
                End If

                ' Advances one month; the loop ends once the month passes e年月, which was already
                ' checked against s年月.
                s年月 = fc.d日付関係.翌月または前月(s年月, 1)
                With ProgressBar1 : .Value += 1 : .Refresh() : End With
            Loop

            Run.メインフレームForm.Enabled = False

            ' cnt counts result records across all months, so one person flagged in two months
            ' counts twice.
            If 0 = cnt Then
                MsgBox("チェック該当者は、存在しませんでした")
            Else
                MsgBox("チェック該当者は、" & cnt & " 名でした")
            End If

        Catch ex As Exception
            MsgBox("チェック中にエラーが発生しました。- " & ex.Message)
        End Try
        ' Re-enables the dialog after both normal completion and an exception; the interrupt path
        ' re-enables it before its own exit.
        Me.Enabled = True

    End Sub

    ''' <summary>
    ''' Turns one month's results into grid rows and mirrors each into チェック_リスト, then refreshes the
    ''' grid and the count label.
    ''' </summary>
    Private Sub addList(ByVal i請求年月日 As Date, ByVal i医療費控除額_計算結果_リスト As List(Of cデータ_利用者請求書_医療費控除額チェック.c医療費控除額_計算結果))

        For Each chkデータ As cデータ_利用者請求書_医療費控除額チェック.c医療費控除額_計算結果 In i医療費控除額_計算結果_リスト

            ' The row label is the Japanese-era year-month, and the key is a fresh GUID so that
            ' rows for the same month stay distinct.
            Dim item As New cComboData(fc.d日付関係.和暦YM(i請求年月日, False), System.Guid.NewGuid.ToString)

            Dim wkBackColer As System.Drawing.Color = Color.Black

            Dim wkX_クライアント氏名 As Integer = 80
            Dim wkX_医療費控除額 As Integer = 150
            Dim wkX_メッセージ As Integer = 180
            Dim wkW_メッセージ As Integer = 240

            If chkデータ.Is無効 Then
                ' Records marked Is無効 show the name in dark red (192,0,0); all other text colours
                ' are fixed.
                wkBackColer = Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
            Else
            End If

            item._MyAddItem(chkデータ.請求書_データ.氏名, False, wkBackColer, wkX_クライアント氏名)

            wkBackColer = Color.Black
            ' Pads with five spaces and keeps the rightmost 7 characters to right-align the
            ' amount, e.g. 5000 gives "5,000円" (6 chars), shown as " 5,000円".
            item._MyAddItem(Strings.Right("     " & Format(chkデータ.請求書_データ.医療費控除額, "##,##0") & "円", 7), False, wkBackColer, wkX_メッセージ)

            'メッセージ 明細枠
            wkBackColer = Color.Blue
            Dim wkMSG As String = ""
            ' The upper bound is Math.Min(0, Count-1), so at most the first message is taken, and
            ' none when the list is empty (0 To -1 does not run).
            For i As Integer = 0 To Math.Min(0, chkデータ.メッセージ_リスト.Count - 1)
                wkMSG &= chkデータ.メッセージ_リスト.Item(i)
            Next
            ' Trims the message with Mid_半角文字数指定 at a limit of 200 before placing it.
            item._MyAddItem(fc.s文字関係.Mid_半角文字数指定(wkMSG, 200, True), False, wkBackColer, wkW_メッセージ)

            MyGradSelectList1.ListAdd(item)

            チェック_リスト.Add(chkデータ)
        Next
        MyGradSelectList1.Refresh()
        ' The count shows all grid rows accumulated so far in this run, not just this month's.
        Label4.Text = "件数：" & MyGradSelectList1.List.Count & " 件"
    End Sub

#End Region


#Region "Cancel Button 処理"

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
#End Region

#Region "メソッド"

    Private Sub dlg医療費控除額_チェック_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        initControls()

        Is画面_再計算が必要 = False

    End Sub

    Private Sub initControls()
        ' The range always starts at April 2012; by default it ends in December three years later
        ' (December 2015), unless the debug ini setting supplies a non-null last month.
        Dim s対象年月_開始 As Date = #4/1/2012#
        Dim s対象年月_最終 As Date = DateSerial(fc.d日付関係.西暦Y_Int(fc.d日付関係.翌年または前年(s対象年月_開始, 3)), 12, 1)

        If Not mAdo.isNullDate(PropIni.IsDebug_利用者請求書_医療費控除対象者チェック_最終対象年月) Then s対象年月_最終 = PropIni.IsDebug_利用者請求書_医療費控除対象者チェック_最終対象年月

        Dim ym As Date
        With ComboBox1
            .Items.Clear()
            Dim co As cComboData = Nothing

            ym = s対象年月_開始
            Do While ym <= s対象年月_最終
                ' Display text is the Japanese-era year-month, matched by FindStringExact below;
                ' the key is the Gregorian date read back by CDate in OK_Button_Click.
                co = New cComboData(fc.d日付関係.和暦YM(ym, False), fc.d日付関係.西暦YMD(ym))
                .Items.Add(co)

                ym = fc.d日付関係.翌月または前月(ym, 1)
            Loop

            ' Defaults the start month to the current month, or to the first entry when today lies
            ' outside the list.
            .SelectedIndex = .FindStringExact(fc.d日付関係.和暦YM(fc.d日付関係.当日, False))
            If -1 = .SelectedIndex Then
                .SelectedIndex = 0
            End If
        End With

        With ComboBox2
            .Items.Clear()
            Dim co As cComboData = Nothing

            ym = s対象年月_開始
            Do While ym <= s対象年月_最終
                co = New cComboData(fc.d日付関係.和暦YM(ym, False), fc.d日付関係.西暦YMD(ym))
                .Items.Add(co)

                ym = fc.d日付関係.翌月または前月(ym, 1)
            Loop

            .SelectedIndex = .FindStringExact( _
                fc.d日付関係.和暦YM( _
                    DateSerial(fc.d日付関係.西暦Y_Int(fc.d日付関係.当日), 12, 1), False)) ' 当年の12月
            If -1 = .SelectedIndex Then
                ' co still holds the last item added, so the end month falls back to the final
                ' month of the range when December of this year is not listed.
                .SelectedItem = co
            End If
        End With
    End Sub


    Private Sub btn印刷Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn印刷.Click

        If 0 = チェック_リスト.Count Then
            MsgBox("印刷データは、ありません")
            Exit Sub
        End If

        If MsgBox("印刷しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub

        Dim chk_List As New List(Of cデータ_利用者請求書_医療費控除額チェック.c医療費控除額_計算結果)

        If CheckBox1.Checked Then
            ' When CheckBox1 is checked, a sorted copy is made and チェック_リスト itself keeps screen
            ' order; otherwise chk_List is the same list object.
            Dim chk_印刷データ(チェック_リスト.Count - 1) As cデータ_利用者請求書_医療費控除額チェック.c医療費控除額_計算結果

            chk_印刷データ = チェック_リスト.ToArray
            Dim S_key(chk_印刷データ.Length - 1) As String
            For icnt As Integer = 0 To chk_印刷データ.Length - 1
                S_key(icnt) = chk_印刷データ(icnt).請求書_データ.氏名_カナ & " " & fc.d日付関係.西暦YMD(chk_印刷データ(icnt).利用者計算結果_データ.請求年月_月初)
            Next

            ' Sorts the records by their parallel keys, kana name then "yyyy/mm/dd"-style billing
            ' month, so each person's months print together in date order.
            Array.Sort(Of String, cデータ_利用者請求書_医療費控除額チェック.c医療費控除額_計算結果)(S_key, chk_印刷データ)

            For idx As Integer = 0 To chk_印刷データ.Length - 1
                chk_List.Add(chk_印刷データ(idx))
            Next
        Else
            chk_List = チェック_リスト
        End If

        m印刷処理.PrintDataListOfList = New List(Of List(Of c印刷_Cell))


        Dim printWidth As Integer = 1700

        Dim iPageNo As Integer = 0
        Dim pageCells As New List(Of c印刷_Cell)
        Dim oLastColList As List(Of c印刷_Cell) = Nothing
        Dim wkPage As Integer = 0
        Dim wkLine As Integer = 0
        Dim lineMax As Integer = 50
        Dim cnt As Integer = 0
        Dim IsPageAdded As Boolean = False
        For Each item As cデータ_利用者請求書_医療費控除額チェック.c医療費控除額_計算結果 In chk_List
            IsPageAdded = False
            cnt += 1
            ' wkLine is 0 at the first record and after each full page of lineMax (50) rows, so a
            ' header is started; the previous page gets its footer first.
            If 0 = wkLine Then
                wkPage += 1

                If 1 < wkPage Then
                    ' oLastColList(0) is the number cell of the last row printed, because print明細
                    ' replaces the column entries row by row.
                    printフッタ(pageCells, oLastColList(0), printWidth) 'フッタを印刷,前ページをリストに追加
                    m印刷処理.PrintDataListOfList.Add(pageCells)
                End If
                pageCells = New List(Of c印刷_Cell) '新しいページを作成

                printヘッダ(pageCells, oLastColList, wkPage, printWidth) 'ヘッダを印刷
            End If
            wkLine += 1
            ' cnt is the running number across all pages; wkLine is the row within the page, and
            ' print明細 uses it only to offset the first row.
            print明細(pageCells, oLastColList, item, cnt, wkLine)
            If lineMax = wkLine Then
                IsPageAdded = True
                wkLine = 0
            End If
        Next

        ' Closes the final page, either partial or exactly full; after an exact fill, wkLine is 0
        ' but IsPageAdded is still True.
        If (0 < wkLine) OrElse IsPageAdded Then
            printフッタ(pageCells, oLastColList(0), printWidth) 'フッタを印刷,前ページをリストに追加
            m印刷処理.PrintDataListOfList.Add(pageCells)
        End If

        Dim frmP As c印刷プレビュー = New c印刷プレビュー(en.印刷_方向.たて, "医療費控除額チェックリスト")
        ' Previews pages 0 to wkPage-1, i.e. every page built.
        frmP.Show(0, wkPage - 1)
    End Sub

    ''' <summary>
    ''' oColList is ByRef and replaced with a new list, so each page's first row is copied from that
    ''' page's header cells, not from the last row of the previous page.
    ''' </summary>
    Private Sub printヘッダ(ByVal pdList As List(Of c印刷_Cell), ByRef oColList As List(Of c印刷_Cell), ByVal iPageNo As Integer, ByVal printWidth As Integer)

        oColList = New List(Of c印刷_Cell)
        Dim cell As New c印刷_Cell(pdList)

        With cell
            .NoFrame = True
            .top = 50
            .height = 50
            .width = printWidth
            .FontSet(14, "ＭＳ ゴシック", False)
            .Text1 = "医療費控除額チェックリスト"
            .TextAlignH = ei.センター
            .TextAlignV = ei.下寄せ
        End With

        ' The print-date cell copies the title cell's position, so both share one line, centred
        ' title and right-aligned date.
        cell = cell.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With cell
            .FontSet(10, "ＭＳ ゴシック", False)
            .Text1 = fc.d日付関係.和暦YMD(fc.d日付関係.当日, False) & " 印刷"
            .TextAlignH = ei.右寄せ
        End With

        'ヘッダ
        cell = New c印刷_Cell(pdList)
        With cell
            .NoFrame = True
            .left = 20
            .width = 40
            .height = 50
            .top = 100
            .Text1 = "番号"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
        End With
        oColList.Add(cell)

        cell = cell.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With cell
            .width = 220
            .Text1 = "対象年月"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
        End With
        oColList.Add(cell)

        cell = cell.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With cell
            .width = 70
            .Text1 = "無効"
        End With
        oColList.Add(cell)

        cell = cell.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With cell
            .width = 250
            .Text1 = "　氏名"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
        End With
        oColList.Add(cell)

        cell = cell.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With cell
            .width = 150
            .Text1 = "医療費控除額"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
        End With
        oColList.Add(cell)

        cell = cell.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With cell
            ' The message column takes whatever width remains up to printWidth.
            .width = printWidth - .left
            .Text1 = "メッセージ"
        End With
        oColList.Add(cell)

        'ヘッダ下部の色付き
        cell = New c印刷_Cell(pdList)
        ' Grey band directly under the header row; print明細 pushes the first row down to clear it.
        With cell
            .NoFrame = True
            .BackColor = Color.FromArgb(220, 220, 220)
            .height = 20
            .left = oColList(0).left
            .top = oColList(0).top + oColList(0).height
            .width = printWidth - .left
        End With
    End Sub

    Private Sub print明細(ByVal pdList As List(Of c印刷_Cell), ByVal iColList As List(Of c印刷_Cell), ByVal item As cデータ_利用者請求書_医療費控除額チェック.c医療費控除額_計算結果, ByVal iLineCnt As Integer, ByVal iLinePerPage As Integer)
        Dim iColIdx As Integer = -1
        Dim cell As c印刷_Cell
        Dim wkLEX As Integer = 0

        ' Only the first row on a page gets the extra 30 offset; later rows are copied below the
        ' previous row, which already carries it.
        If 1 = iLinePerPage Then wkLEX += 30

        iColIdx += 1
        cell = iColList(iColIdx).CellCopy(pdList, en.印刷セル_コピー方向.下)
        With cell
            .top += wkLEX
            .TextAlignH = ei.右寄せ
            .Text1 = Format(iLineCnt, "##0")
        End With
        ' Storing the new cell back makes the next row copy downward from this one, so the columns
        ' advance one row per call.
        iColList(iColIdx) = cell

        iColIdx += 1
        cell = iColList(iColIdx).CellCopy(pdList, en.印刷セル_コピー方向.下)
        With cell
            .top += wkLEX
            .TextAlignH = ei.右寄せ
            .Text1 = fc.d日付関係.和暦YM(item.利用者計算結果_データ.請求年月_月初, False) & " "
        End With
        iColList(iColIdx) = cell

        iColIdx += 1
        cell = iColList(iColIdx).CellCopy(pdList, en.印刷セル_コピー方向.下)
        With cell
            .top += wkLEX
            .TextAlignH = ei.センター
            .Text1 = CStr(IIf(item.Is無効, "●", ""))
        End With
        iColList(iColIdx) = cell

        iColIdx += 1
        cell = iColList(iColIdx).CellCopy(pdList, en.印刷セル_コピー方向.下)
        With cell
            .top += wkLEX
            .TextAlignH = ei.左寄せ
            .Text1 = item.請求書_データ.氏名
        End With
        iColList(iColIdx) = cell

        iColIdx += 1
        cell = iColList(iColIdx).CellCopy(pdList, en.印刷セル_コピー方向.下)
        With cell
            .top += wkLEX
            .TextAlignH = ei.右寄せ
            .Text1 = Format(item.請求書_データ.医療費控除額, "##,##0") & " 円 "
        End With
        iColList(iColIdx) = cell
        Dim wkMSG As String = ""
        ' Like the grid, only the first message is printed, in a smaller 8-point font to fit the
        ' column.
        If 0 < item.メッセージ_リスト.Count Then wkMSG = item.メッセージ_リスト.Item(0)

        iColList(iColIdx) = cell
        iColIdx += 1
        cell = iColList(iColIdx).CellCopy(pdList, en.印刷セル_コピー方向.下)
        With cell
            .top += wkLEX
            .TextAlignH = ei.左寄せ
            .Text1 = wkMSG
            .FontSet(8, "ＭＳ Ｐゴシック", False)
        End With
        iColList(iColIdx) = cell
    End Sub

    ''' <summary>
    ''' Draws a thin grey bar 10 units below the bottom of iLastCell, spanning from left 20 to
    ''' printWidth.
    ''' </summary>
    Private Sub printフッタ(ByVal pdList As List(Of c印刷_Cell), ByVal iLastCell As c印刷_Cell, ByVal printWidth As Integer)
        Dim clcell As c印刷_Cell = New c印刷_Cell(pdList)

        'フッタ
        Dim cell As c印刷_Cell = New c印刷_Cell(pdList)
        With cell
            .NoFrame = True
            .BackColor = Color.FromArgb(220, 220, 220)
            .top = iLastCell.top + iLastCell.height + 10
            .height = 10
            .left = 20
            .width = printWidth - .left
        End With
    End Sub

#End Region

#Region "CSV データ出力"
    Private Sub btnチェックリストCSV出力_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnチェックリストCSV出力.Click

        Dim MsgBoxTitle As String = "対象年月"
        ' The prompt names the order that csvデータ_書出し will use, which depends on CheckBox1 in the
        ' same way.
        If CheckBox1.Checked Then MsgBoxTitle = "名前"
        If MsgBox(MsgBoxTitle & "順にCSVデータを出力しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub

        With SaveFileDialog1
            .Title = "医療費控除額チェックリストCSVデータを保存するフォルダとファイル名を指定してください。"
            .CheckPathExists = True
            .FileName = "医療費控除額チェックリスト" & "_" & fc.d日付関係.和暦YMD(fc.d日付関係.当日, False)
            .InitialDirectory = ""
            .Filter = "CSVファイル(*.CSV)|*.CSV|全てのファイル(*.*)|*.*"

            Dim dst As String = ""

            If .ShowDialog() = Windows.Forms.DialogResult.Cancel Then Exit Sub

            dst = .FileName

            If csvデータ_書出し(dst) Then
                MsgBox("CSVファイルの書出しが終了しました")
            End If

        End With
    End Sub

    ''' <summary>
    ''' Writes チェック_リスト, sorted when CheckBox1 is checked, to the given path; returns True on
    ''' success and False after showing an error message.
    ''' </summary>
    Private Function csvデータ_書出し(ByVal csvFilePath As String) As Boolean
        Dim result As Boolean = False
        Dim chk_Lst As New List(Of cデータ_利用者請求書_医療費控除額チェック.c医療費控除額_計算結果)

        If CheckBox1.Checked Then
            Dim chk_印刷データ(チェック_リスト.Count - 1) As cデータ_利用者請求書_医療費控除額チェック.c医療費控除額_計算結果

            chk_印刷データ = チェック_リスト.ToArray
            Dim S_key(chk_印刷データ.Length - 1) As String
            For icnt As Integer = 0 To chk_印刷データ.Length - 1
                S_key(icnt) = chk_印刷データ(icnt).請求書_データ.氏名_カナ & " " & fc.d日付関係.西暦YMD(chk_印刷データ(icnt).利用者計算結果_データ.請求年月_月初)
            Next

            Array.Sort(Of String, cデータ_利用者請求書_医療費控除額チェック.c医療費控除額_計算結果)(S_key, chk_印刷データ)

            For cnt As Integer = 0 To chk_印刷データ.Length - 1
                chk_Lst.Add(chk_印刷データ(cnt))
            Next
        Else
            chk_Lst = チェック_リスト
        End If

        Dim CsvData() As String

        Try
            ' One slot per record plus index 0 for the header row, so with no results only the
            ' header is written.
            ReDim CsvData(chk_Lst.Count)
            CsvData(0) = "対象年月,氏名,医療費控除額,医療費控除額 編集後,メッセージ"
            Dim cnt As Integer = 0
            For Each chk As cデータ_利用者請求書_医療費控除額チェック.c医療費控除額_計算結果 In chk_Lst
                Dim chk_data As cデータ_利用者請求書_医療費控除額チェック.c医療費控除額_計算結果 = chk
                cnt += 1
                Dim wkMSG As String = ""
                If 0 < chk_data.メッセージ_リスト.Count Then wkMSG = chk_data.メッセージ_リスト.Item(0)
                ' Each row is the era year-month, the quoted name, the plain amount and the quoted
                ' formatted amount (12345 becomes 12345 and "12,345 円"), then the quoted first
                ' message.
                CsvData(cnt) = fc.d日付関係.和暦YM(chk_data.利用者計算結果_データ.請求年月_月初, False) & ",""" & chk_data.請求書_データ.氏名 & """," & _
                                              Format(chk_data.請求書_データ.医療費控除額, "####0") & ",""" & _
                                              Format(chk_data.請求書_データ.医療費控除額, "##,##0") & " 円"",""" & wkMSG & """"
            Next

            ' Encoding.Default writes the file in the system's ANSI code page.
            File.WriteAllLines(csvFilePath, CsvData, System.Text.Encoding.Default)
            result = True
        Catch ex As Exception
            MsgBox("ファイル " & csvFilePath & " の書出しに失敗しました" & Chr(13) & ex.Message)
            Return result
        End Try

        Return result
    End Function

#End Region

End Class
