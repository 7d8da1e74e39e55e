' Builds page layouts for the 様式7 listing as lists of c印刷_Cell objects that are appended to
' PrintDataListOfList, in two variants. The newer path starts at print様式7_2_一覧表_DoPrint. It turns
' each user's record set into one c様式7_一覧 row and sums units, amounts and count into a footer
' object, then sorts the rows and hands them to a job routine that pages them 38 at a time. The
' older path starts at print様式7_旧_一覧表_DoPrint. It fills the 1-based m支援給付一覧 array from
' _MyListOfRecord, classifies each service code by its master name text, and pages up to 37 rows
' with a header on each page and totals only on the last page. Cells are placed by explicit top
' and left values, with CellCopy chaining neighbours, and the running vertical position is
' threaded through ByRef arguments so each block starts below the previous one.
Option Strict Off
Option Explicit On

Imports System.Data.OleDb
Imports VB = Microsoft.VisualBasic

Partial Public Class cListRecord

    ''' <summary>
    ''' Lays out one listing row as adjacent cells: the first value gets a new cell added to pdList,
    ''' and each later value gets a cell copied to the right of the previous one. When 年月 is at or
    ''' above 201204 the row has 18 values with the totals at positions 16 and 17; otherwise it has
    ''' 16 values with the totals at 14 and 15. Widths come from the matching width table, indexed
    ''' by position.
    ''' </summary>
    Private Sub print様式7_一覧表_Detail(ByVal pdList As List(Of c印刷_Cell), ByVal gyoCnt As Integer, ByVal pd As c様式7_一覧, ByRef IntRefTop As Integer)
        Dim v() As String
        If Val(年月) >= 201204 Then
            ' Totals pass through CInt before becoming text, so fractions are rounded to even:
            ' 1234.5 becomes 1234 and 1234.6 becomes 1235.
            v = New String() {pd.保険者番号, pd.被保番号, pd.氏名, pd.届出年月日, pd.支援費区分, pd.要介護度, pd.初回加算, pd.退院退所加算, pd.認知症加算, pd.独居加算, pd.中山間地域, pd.入院時情報連携加算, pd.緊急時カンファレンス加算, pd.小規模連携加算, pd.複合サービス連携加算, pd.運営基準減算, CStr(CInt(pd.単位数合計)), CStr(CInt(pd.保険請求額))}
        Else
            v = New String() {pd.保険者番号, pd.被保番号, pd.氏名, pd.届出年月日, pd.支援費区分, pd.要介護度, pd.中山間地域, pd.初回加算, pd.特定加算, pd.医療連携加算, pd.退院退所加算, pd.認知症加算, pd.独居加算, pd.小規模連携加算, CStr(CInt(pd.単位数合計)), CStr(CInt(pd.保険請求額))}
        End If
        Dim Cnt As Integer
        Dim s As String
        Dim pdL As New c印刷_Cell
        For Each s In v
            If Cnt = 0 Then
                pdL = New c印刷_Cell
                pdList.Add(pdL)
            Else
                pdL = pdL.CellCopy(pdL, pdList, en.印刷セル_コピー方向.右, 1)
            End If
            With pdL
                .top = IntRefTop
                .height = 40
                .NoFrame = False
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 9
                If Val(年月) >= 201204 Then
                    .width = print様式7_201204_枠width(Cnt)
                    If Cnt = 16 Then
                        ' The unit total text is read back with Val and grouped, so "1235" prints
                        ' as "1,235".
                        .Text1 = Format(CInt(Val(s)), "#,###,##0")
                    ElseIf Cnt = 17 Then
                        ' The amount gets a \ prefix and a space, so 12345 prints as "\ 12,345".
                        .Text1 = "\ " & Format(CInt(Val(s)), "###,###,###,##0")
                    Else
                        .Text1 = s
                    End If
                Else
                    .width = print様式7_枠width(Cnt)
                    If Cnt = 14 Then
                        .Text1 = Format(CInt(Val(s)), "#,###,##0")
                    ElseIf Cnt = 15 Then
                        .Text1 = "\ " & Format(CInt(Val(s)), "###,###,###,##0")
                    Else
                        .Text1 = s
                    End If
                End If
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                ' Odd row indexes get a light grey fill and even ones white, so with the caller's
                ' 0-based counter the first row is white and the fills alternate from there.
                If gyoCnt Mod 2 = 1 Then
                    .BackColor = Color.FromArgb(244, 244, 244)
                Else
                    .BackColor = Color.White
                End If
            End With
            Cnt = Cnt + 1
        Next
        ' Every cell in the row has top IntRefTop and height 40, so the position handed back puts
        ' the next row 40 lower.
        IntRefTop = pdL.top + pdL.height
    End Sub
    ''' <summary>
    ''' Adds the totals block at IntRefTop: a count cell, then two label/value pairs at left 2200.
    ''' Each value is a CellCopy of its label at the same position, switched to left alignment and
    ''' shifted 320 to the right.
    ''' </summary>
    Private Sub print様式7_一覧表_Footer(ByVal pdList As List(Of c印刷_Cell), _
                                       ByVal PageNo As Integer, ByRef IntRefTop As Integer, _
                                       ByVal FooterData As c様式7_一覧FooterData _
                                       )
        Dim gCell As New c印刷_Cell, pdB As c印刷_Cell, pdC As c印刷_Cell
        pdList.Add(gCell)
        With gCell
            .top = IntRefTop
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .Text1 = FooterData.件数 & " 件"
            ' left is incremented rather than assigned, so the 100 is added to whatever left the
            ' new cell starts with.
            .left += 100
            .height = 50
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .NoFrame = True
        End With

        gCell = New c印刷_Cell
        pdList.Add(gCell)
        With gCell
            .Text1 = "　合計単位数："
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .NoFrame = True
            .left = 2200
            .top = IntRefTop
            .width = 300
            .height = 50
        End With

        pdB = gCell.CellCopy(gCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pdB
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Text1 = Format(FooterData.単位数全合計, "#,###,##0")
            .left += 320
        End With

        ' The amount label is placed below the units label by CellCopy, and only its text is set
        ' here.
        gCell = gCell.CellCopy(gCell, pdList, en.印刷セル_コピー方向.下, 1)
        With gCell
            .Text1 = "合計請求金額："
        End With

        pdC = gCell.CellCopy(gCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pdC
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Text1 = "\ " & Format(FooterData.請求金額全合計, "###,###,###,##0")
            .left += 320
        End With

    End Sub

    '---------------------------------------------------------------------------------------
    ' 機能      : 様式７_一覧の印刷を実行
    '
    ' 返り値    : なし
    '
    ' 機能説明  : 
    '
    ' 備考      : 新サービスコード用
    '---------------------------------------------------------------------------------------
    Public Sub print様式7_2_一覧表_DoPrint()

        ' List様式7_一覧 is rebuilt on every call, and FooterData starts empty and accumulates across
        ' all users.
        List様式7_一覧 = New List(Of c様式7_一覧)
        Dim FooterData As New c様式7_一覧FooterData

        ' One listing row is produced per entry of the sorted per-user list, with identity and
        ' provider fields taken from the user's _My様式七_明細番号99レコード.
        For Each pd利用者 As cListRiyosyaRecords In _MyList利用者毎_ソート(_MyList利用者毎)
            Dim p様式七一覧 As New c様式7_一覧
            'データセット
            p様式七一覧.保険者番号 = pd利用者.保険者番号
            p様式七一覧.被保番号 = pd利用者.被保険者番号
            p様式七一覧.要介護度 = Get要介護度From区分コード(pd利用者._My様式七_明細番号99レコード.要介護状態区分コード)
            p様式七一覧.包括番号 = pd利用者._My様式七_明細番号99レコード._事業所番号
            p様式七一覧.包括名称 = pd利用者._My様式七_明細番号99レコード._事業所名称
            p様式七一覧.氏名 = pd利用者._My様式七_明細番号99レコード._被保険者氏名
            p様式七一覧.氏名カナ = pd利用者._My様式七_明細番号99レコード._フリガナ


            ' Sorts the user's ListOfRecord in place; the scan below walks _My様式七_明細List.
            pd利用者.ListOfRecord.Sort()

            For Each pd As cRecord In pd利用者._My様式七_明細List
                ' Nothing entries are skipped. Only three service codes are recognised, each
                ' setting one marker field; any other code leaves the row unchanged.
                If pd Is Nothing Then
                Else
                    Select Case Val(pd.サービスコード)
                        Case 462112
                            p様式七一覧.支援費区分 = "初回"
                        Case 464001
                            p様式七一覧.初回加算 = "○"
                        Case 466131
                            p様式七一覧.小規模連携加算 = "○"

                    End Select
                End If
            Next


            ' The date is read as an 8-character yyyyMMdd string: characters 1-4, 5-6 and 7-8 are
            ' joined with slashes, parsed by CDate and passed to fc.d日付関係.和暦YMD. An empty string
            ' leaves the field empty.
            If pd利用者._My様式七_明細番号99レコード.居宅S計画作成依頼届出年月日 <> "" Then
                p様式七一覧.届出年月日 = fc.d日付関係.和暦YMD(CDate(Mid(pd利用者._My様式七_明細番号99レコード.居宅S計画作成依頼届出年月日, 1, 4) & "/" & Mid(pd利用者._My様式七_明細番号99レコード.居宅S計画作成依頼届出年月日, 5, 2) & "/" & Mid(pd利用者._My様式七_明細番号99レコード.居宅S計画作成依頼届出年月日, 7, 2)))
            Else
                p様式七一覧.届出年月日 = ""
            End If

            ' Val yields 0 for text it cannot parse, so a blank total adds nothing to the footer
            ' instead of raising an error.
            p様式七一覧.単位数合計 = Val(pd利用者._My様式七_明細番号99レコード.単位数合計)
            FooterData.単位数全合計 += p様式七一覧.単位数合計

            p様式七一覧.保険請求額 = Val(pd利用者._My様式七_明細番号99レコード.請求金額)
            FooterData.請求金額全合計 += p様式七一覧.保険請求額
            FooterData.件数 += 1
            List様式7_一覧.Add(p様式七一覧)

        Next

        ' Sorting happens after the totals are summed, so the footer does not depend on order; the
        ' order comes from the default comparer of c様式7_一覧.
        List様式7_一覧.Sort()

        'JOBを実行
        print様式7_2_一覧表_JOB印刷(List様式7_一覧, FooterData)


    End Sub

    ''' <summary>
    ''' Pages the rows 38 per page. Whenever the 0-based counter is a multiple of 38, a fresh cell
    ''' list is created, registered in PrintDataListOfList and given a header, so rows 0, 38 and 76
    ''' begin pages 1, 2 and 3. The same counter is passed to the detail routine as the row index.
    ''' </summary>
    Private Sub print様式7_2_一覧表_JOB印刷(ByVal List様式7_一覧 As List(Of c様式7_一覧), ByVal FooterData As c様式7_一覧FooterData)
        Dim IntRefTop As Integer
        Dim Cnt As Integer

        Dim PageCnt As Integer


        Dim pdList As New List(Of c印刷_Cell)
        IntRefTop = 0

        For Each pd様式7_一覧 As c様式7_一覧 In List様式7_一覧
            If Cnt Mod 38 = 0 Then
                pdList = New List(Of c印刷_Cell)
                PrintDataListOfList.Add(pdList)
                PageCnt += 1
                print様式7_2_一覧表_Header(pdList, PageCnt, IntRefTop)
            End If
            print様式7_2_一覧表_Detail(pdList, Cnt, pd様式7_一覧, IntRefTop)


            Cnt = Cnt + 1
        Next
        ' The footer is added only to the last page's list, after the final row; with no rows, no
        ' page list is registered.
        print様式7_2_一覧表_Footer(pdList, PageCnt, IntRefTop, FooterData)

    End Sub

    ''' <summary>
    ''' Fills m支援給付一覧 from index 1 and leaves index 0 unused, so UBound equals the number of
    ''' records. The grand total of billed amounts is summed alongside and passed to the job
    ''' routine.
    ''' </summary>
    Public Sub print様式7_旧_一覧表_DoPrint()
        ReDim m支援給付一覧(0)
        Dim i As Integer = 1
        Dim 請求額_Total As Long
        For Each pd As cRecord In _MyListOfRecord
            ' ReDim Preserve grows the array by one element per record and keeps the entries
            ' already filled.
            ReDim Preserve m支援給付一覧(i)
            ' The fields are assigned on the array element itself. The analysis call at the end of
            ' the block takes the same element ByRef and fills the four classification fields from
            ' the service code.
            With m支援給付一覧(i)
                請求額_Total += CInt(Val(pd.請求金額))
                ' _サービス提供年月 is read as yyyyMM and turned into the first day of that month.
                .請求年月 = CDate(Mid(pd._サービス提供年月, 1, 4) & "/" & Mid(pd._サービス提供年月, 5, 2) & "/01")
                .保険者番号 = pd._証記載保険者番号
                .被保番号 = pd._被保険者番号
                .氏名 = pd._被保険者氏名
                .氏名カナ = pd._フリガナ
                .包括名称 = pd._事業所名称
                様式７_旧_サービスコード解析(m支援給付一覧(i), pd.サービスコード)

                .保険請求額 = CLng(pd.請求金額)
                ' 居宅S計画作成依頼届出年月日 is read as yyyyMMdd, split by position and joined with slashes
                ' for CDate.
                .届出年月日 = CDate(Mid(pd.居宅S計画作成依頼届出年月日, 1, 4) & "/" & Mid(pd.居宅S計画作成依頼届出年月日, 5, 2) & "/" & Mid(pd.居宅S計画作成依頼届出年月日, 7, 2))
            End With
            i += 1
        Next

        'JOBを実行
        print様式7_旧_一覧表_JOB印刷(m支援給付一覧, 請求額_Total)


    End Sub
    ''' <summary>
    ''' Classifies one service code into four text fields using the name text placed in vSB by
    ''' GetKaigoMasterNameAndTanniSu_V2. Each block tests substrings in a fixed order and stops at
    ''' the first hit, so a name containing both 初Ⅰ and 初Ⅱ yields 加算Ⅰ. When nothing matches, the
    ''' field becomes なし.
    ''' </summary>
    Public Sub 様式７_旧_サービスコード解析(ByRef p様式七一覧 As Type様式7_旧_一覧, ByVal pサービスコード As String)
        Dim vSB As String = ""
        Dim v単位数 As Integer = 0
        Dim v単価表記 As String = ""
        Call m_V2ServiceCode.GetKaigoMasterNameAndTanniSu_V2(pサービスコード, vSB, v単位数, v単価表記)

        '初回加算 
        If InStr(vSB, "初Ⅰ") > 0 Then
            p様式七一覧.初回加算 = "加算Ⅰ"
        ElseIf InStr(vSB, "初Ⅱ") > 0 Then
            p様式七一覧.初回加算 = "加算Ⅱ"
        ElseIf InStr(vSB, "介護予防支援・初回") > 0 Then
            p様式七一覧.初回加算 = "あり"
        Else
            p様式七一覧.初回加算 = "なし"
        End If

        '介護支援費 
        If InStr(vSB, "支援Ⅰ") > 0 Then
            p様式七一覧.介護支援費 = "Ⅰ"
        ElseIf InStr(vSB, "支援Ⅱ") > 0 Then
            p様式七一覧.介護支援費 = "Ⅱ"
        ElseIf InStr(vSB, "支援Ⅲ") > 0 Then
            p様式七一覧.介護支援費 = "Ⅲ"
        ElseIf InStr(vSB, "支援経") > 0 Then
            ' A name containing 支援経 maps to Ⅳ, but only after the Ⅰ to Ⅲ checks have failed.
            p様式七一覧.介護支援費 = "Ⅳ"
        Else
            p様式七一覧.介護支援費 = "なし"
        End If

        '運営減算 
        If InStr(vSB, "運１") > 0 Then
            p様式七一覧.運営減算 = "減算Ⅰ"
        ElseIf InStr(vSB, "運２") > 0 Then
            p様式七一覧.運営減算 = "減算Ⅱ"
        Else
            p様式七一覧.運営減算 = "なし"
        End If

        '集中減算 
        If InStr(vSB, "集") > 0 Then
            ' Any occurrence of 集 anywhere in the name counts.
            p様式七一覧.集中減算 = "あり"
        Else
            p様式七一覧.集中減算 = "なし"
        End If

    End Sub
    ''' <summary>
    ''' Pages the array using i as a shared cursor. Each pass starts a new cell list, writes the
    ''' header, puts the first detail row at top 180, and lets the detail routine advance i by up to
    ''' 37 rows. If rows remain, the footer gets -1 and draws only the closing rule; on the last
    ''' page it gets the record count (UBound) and the grand total.
    ''' </summary>
    Private Sub print様式7_旧_一覧表_JOB印刷(ByVal p支援給付一覧() As Type様式7_旧_一覧, ByVal p請求合計 As Long)
        Dim IntRefTop, i As Integer
        Dim PageCnt As Integer
        Dim printWidth As Integer = 2750


        Dim pdList As List(Of c印刷_Cell)
        PageCnt = 1
        i = 1
        While i <= UBound(p支援給付一覧)
            pdList = New List(Of c印刷_Cell)
            ' Every page header shows the first record's request month.
            print様式7_旧_一覧表_Header(pdList, p支援給付一覧(1).請求年月, PageCnt, printWidth)
            IntRefTop = 180
            print様式7_旧_一覧表_Detail(pdList, p支援給付一覧, i, printWidth, IntRefTop)
            If i <= UBound(p支援給付一覧) Then
                '改ページ
                print様式7_旧_一覧表_Footer(pdList, -1, 0, printWidth, IntRefTop)
            Else
                'ラストページであればJOB
                print様式7_旧_一覧表_Footer(pdList, UBound(p支援給付一覧), p請求合計, printWidth, IntRefTop)
            End If
            ' The page list is registered only after its footer has been added.
            PrintDataListOfList.Add(pdList)
            PageCnt += 1
        End While

    End Sub
    ''' <summary>
    ''' Builds the top of a page: the form number, a title with the month text, a right-aligned
    ''' label at printWidth, and the page number 60 below it. Below those comes one row of column
    ''' captions whose left offsets line up with the detail cells, closed by a bold rule.
    ''' </summary>
    Private Sub print様式7_旧_一覧表_Header(ByVal pdList As List(Of c印刷_Cell), ByVal Nengetu As Date, ByVal PageNo As Integer, ByVal printWidth As Integer)
        Dim gCell As c印刷_Cell
        Dim LeftMargin As Integer
        Dim buf(0) As String
        Dim FirstTop As Integer
        Dim Top As Integer
        Dim pdL As c印刷_Cell

        LeftMargin = 1270
        FirstTop = 60
        Dim rowTop As Integer = 0
        gCell = New c印刷_Cell
        pdList.Add(gCell)
        With gCell
            .Text1 = "様式番号 ０７"
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .FontBold = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .NoFrame = False
            .left = FirstTop + 1050 + 400
            .top = rowTop + 50
            .width = 0
        End With

        gCell = New c印刷_Cell
        pdList.Add(gCell)
        With gCell
            .Text1 = "給付明細内容一覧（" & Print対象年月_文字列設定(Nengetu) & " 月分）"
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 20
            .FontBold = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .NoFrame = True
            .left = FirstTop + 0
            .top = rowTop + 50
            .height = 40
            .width = 0
        End With

        gCell = New c印刷_Cell
        pdList.Add(gCell)
        With gCell
            .Text1 = "介護支援 "
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .FontBold = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .left = printWidth
            .top = rowTop + 50
            .height = 0
        End With

        ' The page number is a downward copy of the label cell, moved a further 60 down and set to
        ' a smaller font.
        gCell = gCell.CellCopy(gCell, pdList, en.印刷セル_コピー方向.下, 1)
        With gCell
            .top = .top + 60
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8
            .FontBold = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .Text1 = PageNo & " "
        End With

        pdL = gCell
        'ヘッダー行の指定
        Top = gCell.top + 20
        Dim gyoCnt As Integer
        For gyoCnt = 1 To 1
            rowTop = Top
            If gyoCnt = 2 Then FirstTop = LeftMargin + 50 + 100
            gCell = gCell.CellCopy(pdL, pdList, en.印刷セル_コピー方向.下, 1)
            With gCell
                .top = rowTop
                .left = FirstTop + 50
                .height = 40
                .NoFrame = True
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 9
                .Text1 = "保険者"
                .Text2 = "番号"
                .width = 0
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            End With

            gCell = gCell.CellCopy(gCell, pdList, en.印刷セル_コピー方向.右, 1)
            With gCell
                .left = FirstTop + 180
                .Text1 = "被保険"
                .Text2 = "者番号"
            End With
            gCell = gCell.CellCopy(gCell, pdList, en.印刷セル_コピー方向.右, 1)
            With gCell
                .left = FirstTop + 340
                .Text1 = "氏名"
            End With
            gCell = gCell.CellCopy(gCell, pdList, en.印刷セル_コピー方向.右, 1)
            With gCell
                .left = FirstTop + 550 - 30
                .Text1 = "初回加算"
            End With
            gCell = gCell.CellCopy(gCell, pdList, en.印刷セル_コピー方向.右, 1)
            With gCell
                .left = FirstTop + 750 - 30
                .Text1 = "支援費区分"
            End With
            gCell = gCell.CellCopy(gCell, pdList, en.印刷セル_コピー方向.右, 1)
            With gCell
                .left = FirstTop + 980 - 30
                .Text1 = "運営減算"
            End With
            gCell = gCell.CellCopy(gCell, pdList, en.印刷セル_コピー方向.右, 1)
            With gCell
                .left = FirstTop + 1210 - 30
                .Text1 = "集中減算"
            End With
            gCell = gCell.CellCopy(gCell, pdList, en.印刷セル_コピー方向.右, 1)
            With gCell
                .left = FirstTop + 1440 - 50
                .Text1 = "保険請求額"
            End With
            gCell = gCell.CellCopy(gCell, pdList, en.印刷セル_コピー方向.右, 1)
            With gCell
                .left = FirstTop + 1670 - 50
                .Text1 = "支援事業所"
                .Text2 = "届出年月日"
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 7
            End With
            ' The rule under the captions has left 60, so with printWidth 2750 it is 2750 - 60 -
            ' 60 = 2630 wide, drawn with FrameBold 8.
            gCell = gCell.CellCopy(gCell, pdList, en.印刷セル_コピー方向.下, 1)
            With gCell
                .left = FirstTop
                .width = printWidth - .left - 60
                .top = .top + 10
                .height = 0
                .AttrLine = True
                .FrameBold = 8
            End With
        Next gyoCnt

    End Sub

    ''' <summary>
    ''' Writes up to 37 rows starting at iSienKyufuItiran(lineCnt) and leaves lineCnt at the next
    ''' unprinted index for the caller's paging loop. endOfTop is read as the first row's top and
    ''' written back as the position after the last row.
    ''' </summary>
    Private Sub print様式7_旧_一覧表_Detail(ByVal pdList As List(Of c印刷_Cell), ByVal iSienKyufuItiran() As Type様式7_旧_一覧, ByRef lineCnt As Integer, ByVal printWidth As Integer, ByRef endOfTop As Integer)
        Dim gCell As c印刷_Cell
        Dim LeftMargin As Integer
        Dim buf(0) As String
        Dim FirstTop As Integer, i As Integer

        LeftMargin = 1270
        Dim Top As Integer = endOfTop

        FirstTop = 60
        Dim gyo As Integer
        For gyo = 1 To 37
            gCell = New c印刷_Cell
            pdList.Add(gCell)
            With gCell
                .NoFrame = True
                .left = FirstTop + 60
                .width = 0
                .top = Top
                .height = 40
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 8
                .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                ' The row number cell shows the array index of the record.
                .Text1 = lineCnt & "　"
            End With
            '保険者番号
            gCell = gCell.CellCopy(gCell, pdList, en.印刷セル_コピー方向.右, 1)
            With gCell
                .left = FirstTop + 50
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 8
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .Text1 = iSienKyufuItiran(lineCnt).保険者番号
            End With
            '被保険者番号
            gCell = gCell.CellCopy(gCell, pdList, en.印刷セル_コピー方向.右, 1)
            With gCell
                .left = FirstTop + 180
                .Text1 = iSienKyufuItiran(lineCnt).被保番号
            End With
            '氏名
            gCell = gCell.CellCopy(gCell, pdList, en.印刷セル_コピー方向.右, 1)
            With gCell
                .left = FirstTop + 340
                ' Names longer than 8 characters are cut to 7: a 9-character name prints its first
                ' 7 characters, while an 8-character name prints whole.
                If Len(iSienKyufuItiran(lineCnt).氏名) > 8 Then
                    .Text1 = Mid(iSienKyufuItiran(lineCnt).氏名, 1, 7)
                Else
                    .Text1 = iSienKyufuItiran(lineCnt).氏名
                End If
            End With
            '加算
            gCell = gCell.CellCopy(gCell, pdList, en.印刷セル_コピー方向.右, 1)
            With gCell
                .left = FirstTop + 550 - 30 - 20 + 60
                .Text1 = iSienKyufuItiran(lineCnt).初回加算
            End With
            '支援費区分
            gCell = gCell.CellCopy(gCell, pdList, en.印刷セル_コピー方向.右, 1)
            With gCell
                .left = FirstTop + 750 - 40 + 60
                .Text1 = iSienKyufuItiran(lineCnt).介護支援費
            End With
            '運営減算
            gCell = gCell.CellCopy(gCell, pdList, en.印刷セル_コピー方向.右, 1)
            With gCell
                .left = FirstTop + 980 - 40 - 20 + 60
                .Text1 = iSienKyufuItiran(lineCnt).運営減算
            End With
            '集中減算
            gCell = gCell.CellCopy(gCell, pdList, en.印刷セル_コピー方向.右, 1)
            With gCell
                .left = FirstTop + 1210 - 40 - 20 + 60
                .Text1 = iSienKyufuItiran(lineCnt).集中減算
            End With
            '保険請求額
            gCell = gCell.CellCopy(gCell, pdList, en.印刷セル_コピー方向.右, 1)
            With gCell
                .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                .left = FirstTop + 1580 - 50
                ' The amount gets a \ prefix with no space, so 12345 prints as \12,345.
                .Text1 = "\" & Format(iSienKyufuItiran(lineCnt).保険請求額, "###,##0")
            End With
            '支援事業所届時年月日
            gCell = gCell.CellCopy(gCell, pdList, en.印刷セル_コピー方向.右, 1)
            With gCell
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .left = FirstTop + 1670 - 50
                .Text1 = Format(iSienKyufuItiran(lineCnt).届出年月日, "yyyy/MM/dd")
            End With
            ' Row pitch: Top moves down by the date cell's height less 2, and by 5 more after the
            ' separator. With height 40 that is 43 per row, so 37 rows starting at 180 end at 180
            ' + 37 × 43 = 1771.
            Top = Top + gCell.height - 2
            gCell = gCell.CellCopy(gCell, pdList, en.印刷セル_コピー方向.下, 1)
            With gCell
                .left = FirstTop
                ' Row separators span LeftMargin × 2 = 2540, narrower than the 2630 rules in the
                ' header and footer.
                .width = LeftMargin * 2
                .top = Top
                .height = 0
                .AttrLine = True
                .FrameBold = 1
                ' Separators are thin (1) by default and thicker (3) where the next row's insurer
                ' number differs, which groups rows by insurer. The last record has no successor
                ' and keeps 1.
                If lineCnt >= UBound(iSienKyufuItiran, 1) Then
                Else
                    If iSienKyufuItiran(lineCnt).保険者番号 = iSienKyufuItiran(lineCnt + 1).保険者番号 Then
                    Else
                        .FrameBold = 3
                    End If
                End If
            End With
            Top = Top + 5
            lineCnt += 1

            ' Leaves the loop once the array is exhausted, with lineCnt at UBound + 1, which also
            ' ends the caller's While loop.
            If lineCnt > UBound(iSienKyufuItiran, 1) Then
                Exit For
            End If
        Next
        ' i is not assigned in this routine and stays 0, so endOfTop always receives the final
        ' Top.
        If i = 0 Then
            endOfTop = Top
        End If

    End Sub

    ''' <summary>
    ''' Draws a bold 2630-wide rule 40 below endOfTop. The count, 件, 合計 and bold total cells are
    ''' added only when kensu is positive, so the page-break calls that pass -1 get just the rule.
    ''' </summary>
    Private Sub print様式7_旧_一覧表_Footer(ByVal pdList As List(Of c印刷_Cell), ByVal kensu As Integer, ByVal seikyuGokei As Long, ByVal printWidth As Integer, ByVal endOfTop As Integer)
        Dim gCell As c印刷_Cell
        Dim buf(0) As String
        Dim FirstTop As Integer
        Dim FirstTopTansyu As Integer

        FirstTop = 60

        FirstTopTansyu = 50

        gCell = New c印刷_Cell
        pdList.Add(gCell)
        With gCell
            .left = FirstTop
            .width = printWidth - .left - 60
            .top = endOfTop + 40
            .height = 0
            .AttrLine = True
            .FrameBold = 8
        End With
        If kensu > 0 Then
            gCell = New c印刷_Cell
            pdList.Add(gCell)
            With gCell
                .NoFrame = True
                .left = FirstTop + 110
                .width = 0
                .top = endOfTop + 40
                .height = 40
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 8
                .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                .Text1 = kensu & " "
            End With
            gCell = gCell.CellCopy(gCell, pdList, en.印刷セル_コピー方向.右, 1)
            With gCell
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .Text1 = "件"
                .left = FirstTop + 130
            End With

            'Footer　下段
            gCell = gCell.CellCopy(gCell, pdList, en.印刷セル_コピー方向.右, 1)
            With gCell
                .left = FirstTop + 300 - 20
                .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                .Text1 = "合計"
            End With

            gCell = gCell.CellCopy(gCell, pdList, en.印刷セル_コピー方向.右, 1)
            With gCell
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 9
                .FontBold = True
                .left = FirstTop + 300 + 220
                .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                ' The total is grouped with a \ prefix, so 1234567 prints as \1,234,567.
                .Text1 = "\" & Format(seikyuGokei, "#,###,##0")
            End With
        End If

    End Sub

End Class
