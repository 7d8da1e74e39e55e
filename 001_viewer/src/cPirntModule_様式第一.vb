''' <summary>
''' Turns a list of claim records into the cells of one printed claim form and queues the form for
''' printing. Print様式1_DoPrint folds the records into one cPrintData様式1 by law code (法別番号) and
''' category code. Print様式1_Detail then builds every label, value, slash and frame as c印刷_Cell
''' entries in a new list, and that list is appended to m印刷処理.PrintDataListOfList. Each cell is
''' placed by CellCopy relative to a cursor cell: the current row's label, the row's first data
''' cell, or the previous cell. Which public-expense rows appear depends on year-month thresholds,
''' and pirnt様式第一_公費行 draws one such row while advancing the caller's cursors.
''' </summary>
Public Class cPirntModule_様式第一

  ''' <summary>
  ''' Only its 年月 is read in this class. Detail uses it to decide whether the 54 and 57 rows are
  ''' drawn and how many rows the right-hand public-expense grid gets.
  ''' </summary>
  Public myRecord As cListRecord

  Public Sub New(ByVal targetRecord As cListRecord)
    ' The record is kept by reference. Detail reads myRecord.年月 later, so this must be set before
    ' printing starts.
    myRecord = targetRecord
  End Sub
  ''' <summary>
  ''' Reduces the records to one cPrintData様式1 and builds one page from it. Office header fields
  ''' come from the first record only. Row fields are assigned rather than added, so if two records
  ''' share a law code and category, the later one's figures are the ones printed. Only the 合計 and
  ''' 公費合計 fields accumulate across records.
  ''' </summary>
  Public Sub Print様式1_DoPrint(ByVal _MyListOfRecord As List(Of cRecord))
    Dim ws() As Short
    Dim yd As New cPrintData様式1()
    Dim pDataList As List(Of c印刷_Cell)

    '明細データ作成
    For iRow = 0 To _MyListOfRecord.Count - 1

      Dim r As cRecord = _MyListOfRecord(iRow)

      ' Header data is read once, from record 0. The office fields on later records are neither
      ' compared nor used.
      If iRow = 0 Then
        yd = New cPrintData様式1()
        yd._サービス提供年月 = r._サービス提供年月
        yd._事業所番号 = r._事業所番号
        yd._事業所名称 = r._事業所名称
        yd.事業所郵便番号 = r.事業所郵便番号
        yd.事業所住所 = r.事業所住所
        yd.事業所連絡先 = r.事業所連絡先
      End If

      ' Under law code "00", category "01" fills the service-provision row and "02" fills the
      ' care-support row of the insurance table. Any other category under "00" fills neither row,
      ' but it still counts toward the totals below.
      If r.法別番号 = "00" And r.請求情報区分コード = "01" Then
        ' Val reads the leading numeric part of each string and yields 0 when there is none. A
        ' blank or non-numeric amount therefore becomes 0 and later prints as an empty cell.
        yd.Y1_提供_サービス費用件数 = Val(r.サービス費用件数)
        yd.Y1_提供_サービス費用単位数 = Val(r.サービス費用単位数)
        yd.Y1_提供_サービス費用費用合計 = Val(r.サービス費用費用合計)
        yd.Y1_提供_サービス費用保険請求額 = Val(r.サービス費用保険請求額)
        yd.Y1_提供_サービス費用公費請求額 = Val(r.サービス費用公費請求額)
        yd.Y1_提供_サービス費用利用者負担 = Val(r.サービス費用利用者負担)
        yd.Y1_特定入所者介護サービス費等件数 = Val(r.特定入所者介護サービス費等件数)
        yd.Y1_特定入所者介護サービス費等費用合計 = Val(r.特定入所者介護サービス費等費用合計)
        yd.Y1_特定入所者介護サービス費等利用者負担 = Val(r.特定入所者介護サービス費等利用者負担)
        yd.Y1_特定入所者介護サービス費等公費請求額 = Val(r.特定入所者介護サービス費等公費請求額)
        yd.Y1_特定入所者介護サービス費等保険請求額 = Val(r.特定入所者介護サービス費等保険請求額)
      ElseIf r.法別番号 = "00" And r.請求情報区分コード = "02" Then
        yd.Y1_支援_サービス費用件数 = Val(r.サービス費用件数)
        yd.Y1_支援_サービス費用単位数 = Val(r.サービス費用単位数)
        yd.Y1_支援_サービス費用費用合計 = Val(r.サービス費用費用合計)
        yd.Y1_支援_サービス費用保険請求額 = Val(r.サービス費用保険請求額)
      End If

      ' The insurance totals sum every "00" record whatever its category. For example, a "01"
      ' record with 3 cases and a "02" record with 2 cases give a printed 合計 count of 5. Every
      ' non-"00" record instead adds only its public-expense amounts to the 公費合計 fields, which
      ' print as the public-expense grand totals.
      If r.法別番号 = "00" Then
        yd.Y1_合計_サービス費用件数 += Val(r.サービス費用件数)
        yd.Y1_合計_サービス費用単位数 += Val(r.サービス費用単位数)
        yd.Y1_合計_サービス費用費用合計 += Val(r.サービス費用費用合計)
        yd.Y1_合計_サービス費用保険請求額 += Val(r.サービス費用保険請求額)
        yd.Y1_合計_サービス費用公費請求額 += Val(r.サービス費用公費請求額)
        yd.Y1_合計_サービス費用利用者負担 += Val(r.サービス費用利用者負担)
        yd.Y1_合計_特定入所者介護サービス費等件数 += Val(r.特定入所者介護サービス費等件数)
        yd.Y1_合計_特定入所者介護サービス費等費用合計 += Val(r.特定入所者介護サービス費等費用合計)
        yd.Y1_合計_特定入所者介護サービス費等利用者負担 += Val(r.特定入所者介護サービス費等利用者負担)
        yd.Y1_合計_特定入所者介護サービス費等公費請求額 += Val(r.特定入所者介護サービス費等公費請求額)
        yd.Y1_合計_特定入所者介護サービス費等保険請求額 += Val(r.特定入所者介護サービス費等保険請求額)
      Else
        yd.Y1_公費合計_サービス費用公費請求額 += Val(r.サービス費用公費請求額)
        yd.Y1_公費合計_特定入所者介護サービス費等公費請求額 += Val(r.特定入所者介護サービス費等公費請求額)
      End If


      ' Code "12" is split by category like "00", into provision and support sub-rows. The Select
      ' below has no Case 12, so these fields are set only here.
      If r.法別番号 = "12" And r.請求情報区分コード = "01" Then
        yd.Y1_生保12_提供_サービス費用件数 = Val(r.サービス費用件数)
        yd.Y1_生保12_提供_サービス費用単位数 = Val(r.サービス費用単位数)
        yd.Y1_生保12_提供_サービス費用費用合計 = Val(r.サービス費用費用合計)
        yd.Y1_生保12_提供_サービス費用公費請求額 = Val(r.サービス費用公費請求額)
        yd.Y1_生保12_特定入所者介護サービス費等件数 = Val(r.特定入所者介護サービス費等件数)
        yd.Y1_生保12_特定入所者介護サービス費等費用合計 = Val(r.特定入所者介護サービス費等費用合計)
        yd.Y1_生保12_特定入所者介護サービス費等公費請求額 = Val(r.特定入所者介護サービス費等公費請求額)
      ElseIf r.法別番号 = "12" And r.請求情報区分コード = "02" Then
        yd.Y1_生保12_支援_サービス費用件数 = Val(r.サービス費用件数)
        yd.Y1_生保12_支援_サービス費用単位数 = Val(r.サービス費用単位数)
        yd.Y1_生保12_支援_サービス費用費用合計 = Val(r.サービス費用費用合計)
        yd.Y1_生保12_支援_サービス費用公費請求額 = Val(r.サービス費用公費請求額)
      End If
      ' Matching is on Val of the code, so "034" and "34" land in the same row. A code with no
      ' Case here, including "00" and "12", adds nothing beyond the total lines above.
      Select Case Val(r.法別番号)
        Case 34
          yd.Y1_結核34_サービス費用件数 = Val(r.サービス費用件数)
          yd.Y1_結核34_サービス費用単位数 = Val(r.サービス費用単位数)
          yd.Y1_結核34_サービス費用費用合計 = Val(r.サービス費用費用合計)
          yd.Y1_結核34_サービス費用公費請求額 = Val(r.サービス費用公費請求額)
        Case 35
          yd.Y1_結核35_サービス費用件数 = Val(r.サービス費用件数)
          yd.Y1_結核35_サービス費用単位数 = Val(r.サービス費用単位数)
          yd.Y1_結核35_サービス費用費用合計 = Val(r.サービス費用費用合計)
          yd.Y1_結核35_サービス費用公費請求額 = Val(r.サービス費用公費請求額)
        Case 21
          yd.Y1_障自通院21_サービス費用件数 = Val(r.サービス費用件数)
          yd.Y1_障自通院21_サービス費用単位数 = Val(r.サービス費用単位数)
          yd.Y1_障自通院21_サービス費用費用合計 = Val(r.サービス費用費用合計)
          yd.Y1_障自通院21_サービス費用公費請求額 = Val(r.サービス費用公費請求額)
        Case 15
          yd.Y1_障自更生15_サービス費用件数 = Val(r.サービス費用件数)
          yd.Y1_障自更生15_サービス費用単位数 = Val(r.サービス費用単位数)
          yd.Y1_障自更生15_サービス費用費用合計 = Val(r.サービス費用費用合計)
          yd.Y1_障自更生15_サービス費用公費請求額 = Val(r.サービス費用公費請求額)
        Case 19
          yd.Y1_原爆一般19_サービス費用件数 = Val(r.サービス費用件数)
          yd.Y1_原爆一般19_サービス費用単位数 = Val(r.サービス費用単位数)
          yd.Y1_原爆一般19_サービス費用費用合計 = Val(r.サービス費用費用合計)
          yd.Y1_原爆一般19_サービス費用公費請求額 = Val(r.サービス費用公費請求額)
        Case 51
          yd.Y1_特定疾患51_サービス費用件数 = Val(r.サービス費用件数)
          yd.Y1_特定疾患51_サービス費用単位数 = Val(r.サービス費用単位数)
          yd.Y1_特定疾患51_サービス費用費用合計 = Val(r.サービス費用費用合計)
          yd.Y1_特定疾患51_サービス費用公費請求額 = Val(r.サービス費用公費請求額)
        Case 57
          yd.Y1_障害57_サービス費用件数 = Val(r.サービス費用件数)
          yd.Y1_障害57_サービス費用単位数 = Val(r.サービス費用単位数)
          yd.Y1_障害57_サービス費用費用合計 = Val(r.サービス費用費用合計)
          yd.Y1_障害57_サービス費用公費請求額 = Val(r.サービス費用公費請求額)
        Case 81
          yd.Y1_被爆者助成81_サービス費用件数 = Val(r.サービス費用件数)
          yd.Y1_被爆者助成81_サービス費用単位数 = Val(r.サービス費用単位数)
          yd.Y1_被爆者助成81_サービス費用費用合計 = Val(r.サービス費用費用合計)
          yd.Y1_被爆者助成81_サービス費用公費請求額 = Val(r.サービス費用公費請求額)
        Case 86
          yd.Y1_被爆体験者86_サービス費用件数 = Val(r.サービス費用件数)
          yd.Y1_被爆体験者86_サービス費用単位数 = Val(r.サービス費用単位数)
          yd.Y1_被爆体験者86_サービス費用費用合計 = Val(r.サービス費用費用合計)
          yd.Y1_被爆体験者86_サービス費用公費請求額 = Val(r.サービス費用公費請求額)
        Case 87
          yd.Y1_有機ヒ素87_サービス費用件数 = Val(r.サービス費用件数)
          yd.Y1_有機ヒ素87_サービス費用単位数 = Val(r.サービス費用単位数)
          yd.Y1_有機ヒ素87_サービス費用費用合計 = Val(r.サービス費用費用合計)
          yd.Y1_有機ヒ素87_サービス費用公費請求額 = Val(r.サービス費用公費請求額)
        Case 88
          yd.Y1_水俣メチル88_サービス費用件数 = Val(r.サービス費用件数)
          yd.Y1_水俣メチル88_サービス費用単位数 = Val(r.サービス費用単位数)
          yd.Y1_水俣メチル88_サービス費用費用合計 = Val(r.サービス費用費用合計)
          yd.Y1_水俣メチル88_サービス費用公費請求額 = Val(r.サービス費用公費請求額)
        ' Only codes 66, 58 and 25 also carry 特定入所者介護サービス費等 figures. Those feed the unstruck
        ' bottom rows of the right-hand public-expense grid in Detail.
        Case 66
          yd.Y1_石綿66_サービス費用件数 = Val(r.サービス費用件数)
          yd.Y1_石綿66_サービス費用単位数 = Val(r.サービス費用単位数)
          yd.Y1_石綿66_サービス費用費用合計 = Val(r.サービス費用費用合計)
          yd.Y1_石綿66_サービス費用公費請求額 = Val(r.サービス費用公費請求額)
          yd.Y1_石綿66_特定入所者介護サービス費等件数 = Val(r.特定入所者介護サービス費等件数)
          yd.Y1_石綿66_特定入所者介護サービス費等費用合計 = Val(r.特定入所者介護サービス費等費用合計)
          yd.Y1_石綿66_特定入所者介護サービス費等公費請求額 = Val(r.特定入所者介護サービス費等公費請求額)
        Case 58
          yd.Y1_障害58_サービス費用件数 = Val(r.サービス費用件数)
          yd.Y1_障害58_サービス費用単位数 = Val(r.サービス費用単位数)
          yd.Y1_障害58_サービス費用費用合計 = Val(r.サービス費用費用合計)
          yd.Y1_障害58_サービス費用公費請求額 = Val(r.サービス費用公費請求額)
          yd.Y1_障害58_特定入所者介護サービス費等件数 = Val(r.特定入所者介護サービス費等件数)
          yd.Y1_障害58_特定入所者介護サービス費等費用合計 = Val(r.特定入所者介護サービス費等費用合計)
          yd.Y1_障害58_特定入所者介護サービス費等公費請求額 = Val(r.特定入所者介護サービス費等公費請求額)
        Case 25
          yd.Y1_残留法人25_サービス費用件数 = Val(r.サービス費用件数)
          yd.Y1_残留法人25_サービス費用単位数 = Val(r.サービス費用単位数)
          yd.Y1_残留法人25_サービス費用費用合計 = Val(r.サービス費用費用合計)
          yd.Y1_残留法人25_サービス費用公費請求額 = Val(r.サービス費用公費請求額)
          yd.Y1_残留法人25_特定入所者介護サービス費等件数 = Val(r.特定入所者介護サービス費等件数)
          yd.Y1_残留法人25_特定入所者介護サービス費等費用合計 = Val(r.特定入所者介護サービス費等費用合計)
          yd.Y1_残留法人25_特定入所者介護サービス費等公費請求額 = Val(r.特定入所者介護サービス費等公費請求額)
        Case 54
          yd.Y1_難病法54_サービス費用件数 = Val(r.サービス費用件数)
          yd.Y1_難病法54_サービス費用単位数 = Val(r.サービス費用単位数)
          yd.Y1_難病法54_サービス費用費用合計 = Val(r.サービス費用費用合計)
          yd.Y1_難病法54_サービス費用公費請求額 = Val(r.サービス費用公費請求額)
      End Select
      r = Nothing
    Next

    ' Each call builds a fresh cell list and appends it to the shared PrintDataListOfList, so
    ' calling DoPrint N times queues N forms in call order.
    pDataList = New List(Of c印刷_Cell)
    ReDim ws(10)
    pDataList = New List(Of c印刷_Cell)
    Print様式1_Detail(pDataList, ws, yd)
    m印刷処理.PrintDataListOfList.Add(pDataList)
  End Sub
  ''' <summary>
  ''' Lays out the whole form top to bottom into pDataList, using fixed coordinates measured against
  ''' m共通情報.printWidth. Cells copied from another cell are placed from its position and size, so
  ''' changing one row's height or width shifts what follows it. The *_ex, *_hoken, *_futan, *_koufi
  ''' and *_tokutei variables record extents while rows are drawn. The bold frames at the end of
  ''' each table are built from them, so those frames must come after that table's last row.
  ''' </summary>
  Public Sub Print様式1_Detail(ByRef pDataList As List(Of c印刷_Cell), ByRef columnList() As Short, ByVal yd As cPrintData様式1)

    Dim wakuleft_ex As Integer
    Dim wakutop_ex As Integer
    Dim wakuheight_ex As Integer
    Dim wakuright_ex As Integer
    Dim wakuleft_hoken As Integer
    Dim wakuwidth_hoken As Integer
    Dim wakutop_hoken As Integer
    Dim wakuheight_hoken As Integer
    Dim wakuleft_futan As Integer
    Dim wakuwidth_futan As Integer
    Dim wakutop_futan As Integer
    Dim wakuheight_futan As Integer
    Dim wakuleft_koufi As Integer
    Dim wakuwidth_koufi As Integer
    Dim wakutop_koufi As Integer
    Dim wakuheight_koufi As Integer
    Dim wakuleft_tokutei As Integer
    Dim wakuwidth_tokutei As Integer
    Dim wakutop_tokutei As Integer
    Dim wakuheight_tokutei As Integer
    ' Horizontal offset from the printable left edge used by the free-text blocks. topMargin is
    ' added to every absolute top coordinate, so changing it moves the whole page content down.
    Dim margin As Short = 10
    Dim sy As String
    Dim sm As String
    Dim sd As Date
    Dim seikyuDate As Date
    Dim i As Integer
    Dim wk As String
    Dim moji As String

    Dim s(0) As String

    ' wakuT is the cell being built and wakuH holds the current row's label cell, so the next row
    ' can be copied below it. wakuL does the same for the row's first data cell. wakuS keeps the
    ' サービス費用 header so the 特定入所者 header can start right of it. wakuW keeps a cell whose right
    ' neighbour comes next after a same-position overlay. wakuM is a side box.
    Dim wakuT As c印刷_Cell
    Dim wakuM As c印刷_Cell
    Dim wakuL As c印刷_Cell
    Dim wakuW As c印刷_Cell
    Dim wakuH As c印刷_Cell
    Dim wakuS As c印刷_Cell

    Dim topMargin As Short = 30

    '-------------------------
    ' タイトル
    '-------------------------
    '様式第一
    wakuT = New c印刷_Cell(pDataList, False, 0, topMargin, 0, 0, Color.White)
    With wakuT
      .Text1 = "様式第一 (附則第二条関係)"
      .FontName = "ＭＳ ゴシック"
      .Fontsize = 10
      .FontBold = False
      .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
      ' With the right-aligned setting, the cell's left is set to the full print width and the
      ' text aligns against it. Otherwise the cell starts at the margin.
      If (PropIni.Print請求_様式番号位置_右) Then
        .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
        .left = m共通情報.printWidth
      Else
        .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
        .left = margin + 0
      End If
      .NoFrame = True
    End With


    '"介護給付費請求書"
    wakuT = New c印刷_Cell(pDataList, False, margin, topMargin + 100, m共通情報.printWidth, 40, Color.White)
    With wakuT
      .Text1 = "介護給付費請求書"
      .Fontsize = 10
      .TextAlignH = en.印刷セル_テキスト印刷位置.センター
      .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
      .NoFrame = True
    End With

    '-------------------------
    '年月枠
    '-------------------------
    sy = Left(yd._サービス提供年月, 4)
    sm = Mid(yd._サービス提供年月, 5, 2)
    ' The service year-month is read as a YYYYMM string: characters 1–4 are the year and 5–6 the
    ' month. For example, "201504" gives the date 2015/04/01, which is used only for its era year
    ' and month. CDate raises an error if the pieces do not form a valid date.
    sd = CDate(sy & "/" & sm & "/" & "01 00:00:00")
    wakuT = New c印刷_Cell(pDataList, True, 20, topMargin + 70, 140, 70, Color.White)
    With wakuT
      ' Only the first two characters of the era-formatted year-month go into this bold box. The
      ' remainder is spread one character per cell below.
      .Text1 = Mid(fc.d日付関係.和暦YM(sd), 1, 2)
      .Fontsize = 9
      .FrameBold = 5
      .TextAlignH = en.印刷セル_テキスト印刷位置.センター
    End With

    wakuH = wakuT


    '年月のコマ
    wakuM = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.右, 1)
    ' This bold box sits right of the era cell and is twice as wide as it is high. It is passed to
    ' pDataList.Add only after the narrow character cells have been made.
    With wakuM
      .FrameBold = 5
      .TextAlignH = en.印刷セル_テキスト印刷位置.センター
      .FontName = "ＭＳ ゴシック"
      .Fontsize = 12
      .width = .height * 2
    End With

    ' Up to eight characters from position 3 are taken, but only the first five are placed, one
    ' per square cell. Mid returns an empty string past the end, so a shorter value leaves the
    ' trailing cells blank.
    moji = Mid(fc.d日付関係.和暦YM(sd), 3, 8)

    '----年月
    For i = 1 To 5
      wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.右, 1)
      With wakuT
        .width = .height
        .FrameBold = 1
        .Text1 = Mid(moji, i, 1)
      End With
    Next
    pDataList.Add(wakuM)

    ' Two more bold boxes follow to the right of wakuM, one square and one double width. Each copy
    ' uses the current wakuM as its source, so each lands after the previous one.
    wakuM = wakuT.CellCopy(wakuM, pDataList, en.印刷セル_コピー方向.右, 1)

    wakuM.width = wakuM.height

    wakuM = wakuT.CellCopy(wakuM, pDataList, en.印刷セル_コピー方向.右, 1)
    wakuM.width = wakuM.height * 2

    '--年月が隣の枠からはみ出ないように幅を小さくしておく

    wakuT = wakuT.CellCopy(wakuM, pDataList, en.印刷セル_コピー方向.右, 1)
    With wakuT
      .FontName = "ＭＳ ゴシック"
      .Fontsize = 9
      .width = 120
      .Text1 = "月分"
    End With

    '-------------------
    '   事業所番号
    '-------------------
    wakuT = New c印刷_Cell
    pDataList.Add(wakuT)
    With wakuT
      .FrameBold = 5
      .FontName = "ＭＳ ゴシック"
      .Fontsize = 9
      .width = 180
      ' Ten digit cells of 65 make 650. Setting the label's left to printWidth − 180 − 650
      ' therefore makes the label plus the digit row end exactly at the right print edge. The
      ' 650-wide bold wakuM box frames all ten digits.
      .left = m共通情報.printWidth - .width - 650 '右端から左へ650
      .top = topMargin + 170
      .height = 80
      .Text1 = "事業所番号"
    End With

    wakuH = wakuT
    wakuM = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.右, 1)
    wakuM.width = 650
    ' Each cell takes one character of the office number by position. A number shorter than ten
    ' characters leaves the remaining cells empty, and characters past the tenth are not shown.
    For i = 1 To 10
      wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.右, 1)
      With wakuT
        .TextAlignH = en.印刷セル_テキスト印刷位置.センター
        .FontName = "ＭＳ ゴシック"
        .Fontsize = 11
        .FrameBold = 1
        .width = 65
        .Text1 = Mid(yd._事業所番号, i, 1)
      End With
    Next
    pDataList.Add(wakuM)


    '-----------------------------------
    '             請求事業所
    '-----------------------------------
    wakuT = wakuT.CellCopy(wakuH, pDataList, en.印刷セル_コピー方向.下, 1)
    ' Copied below the 事業所番号 label, so the 請求事業所 label lines up under it. Its 380 height spans the
    ' name row (100), the address row (180) and the contact row (100) drawn beside it.
    With wakuT
      .height = 380
      .Text1 = "請求事業所"
    End With


    wakuH = wakuT

    'フリガナはない

    wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.右, 1)
    With wakuT
      .height = 100                         '2行取る
      .width = 140
      .Text1 = "名　称"
      .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
    End With

    wakuH = wakuT
    '事業者名
    wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.右, 1)
    With wakuT
      .width = m共通情報.printWidth - .left
      ' The name is printed from elements 1 to 3 of the returned array. ReDim Preserve s(3)
      ' guarantees those indices exist whatever size comes back, so a short result prints blank
      ' lines instead of failing. Elements beyond the third are dropped, and element 0 is not
      ' printed.
      s = m印刷処理.MakeSentence(yd._事業所名称, 15, vbNewLine, False)
      ReDim Preserve s(3)
      .Text1 = s(1)
      .Text2 = s(2)
      .Text3 = s(3)
      .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
    End With

    '所在地
    wakuT = wakuT.CellCopy(wakuH, pDataList, en.印刷セル_コピー方向.下, 1)
    With wakuT
      .height = 180
      .Text1 = "所在地"
    End With

    wakuH = wakuT

    '郵便番号
    moji = "〒" & yd.事業所郵便番号
    ' The "〒" mark takes the first of the nine 50-wide cells, leaving eight cells for the postal
    ' code's characters. Further characters are not shown.
    For i = 1 To 9
      wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.右, 1)
      With wakuT
        .FontName = "ＭＳ ゴシック"
        .Fontsize = 8
        .width = 50
        .height = 60
        .Text1 = Mid(moji, i, 1)
        .TextAlignH = en.印刷セル_テキスト印刷位置.センター
      End With
    Next
    wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.右, 1)
    With wakuT
      .width = m共通情報.printWidth - .left
    End With

    ' The address cell starts right of the 所在地 label, moved down 60 and made 60 shorter. This way
    ' it fills the part of the row below the 60-high postal-code cells instead of overlapping
    ' them.
    wakuT = wakuT.CellCopy(wakuH, pDataList, en.印刷セル_コピー方向.右, 1)
    With wakuT
      .FontName = "ＭＳ ゴシック"
      .Fontsize = 9
      .width = m共通情報.printWidth - .left
      .top = .top + 60
      .height = .height - 60
      s = m印刷処理.MakeSentence(yd.事業所住所, 15, vbNewLine, False)
      ReDim Preserve s(3)
      .Text1 = s(1)
      .Text2 = s(2)
      .Text3 = s(3)
    End With

    '連絡先
    wakuT = wakuT.CellCopy(wakuH, pDataList, en.印刷セル_コピー方向.下, 1)
    With wakuT
      .height = 100
      .Text1 = "連絡先"
    End With

    wakuH = wakuT


    wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.右, 1)
    With wakuT
      .width = m共通情報.printWidth - .left
      .Text1 = "電話番号　" & yd.事業所連絡先
    End With

    '------------------
    '     保険者        左に出ているフレームだけ
    '------------------

    wakuT = New c印刷_Cell
    pDataList.Add(wakuT)
    With wakuT
      .FontName = "ＭＳ ゴシック"
      .Fontsize = 9
      .NoFrame = True
      .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
      .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
      .left = margin + 80
      .top = topMargin + 350
      .Text1 = "保　険　者"
    End With

    ' 同位置 copies keep the previous text cell's font and frameless style, and only the position and
    ' text change. The addressee line, the request sentence and the date therefore share one
    ' style.
    wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.同位置, 1)
    With wakuT
      .left = margin + 130
      .top = topMargin + 430
      .Text1 = "（別　記）殿"
    End With

    '---------------------------
    '「下記の通り請求します」
    '---------------------------
    wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.同位置, 1)
    With wakuT
      .left = margin + 60
      .top = topMargin + 570
      .Text1 = "下記の通り請求します。"
    End With

    ' When no request date was set in the dialog, the current date and time are used.
    If mAdo.isNullDate(PropRes.DlgSeikyuDate) Then
      seikyuDate = Now()
    Else
      seikyuDate = PropRes.DlgSeikyuDate
    End If

    wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.同位置, 1)
    With wakuT
      .left = margin + 580 - 30
      If mAdo.isNullDate(seikyuDate) Then
        .Text1 = "平成    年    月    日"
      Else
        ' The era-formatted date is cut into four fixed-width pieces, starting at positions 1, 3,
        ' 6 and 9, and joined with double spaces. These positions depend on the fixed layout that
        ' fc.d日付関係.和暦YMD returns.
        .Text1 = _
        Mid(fc.d日付関係.和暦YMD(seikyuDate), 1, 2) & "  " & _
        Mid(fc.d日付関係.和暦YMD(seikyuDate), 3, 3) & "  " & _
        Mid(fc.d日付関係.和暦YMD(seikyuDate), 6, 3) & "  " & _
        Mid(fc.d日付関係.和暦YMD(seikyuDate), 9, 3)
      End If
    End With

    '保険請求
    wakuT = New c印刷_Cell
    pDataList.Add(wakuT)
    With wakuT
      .FontName = "ＭＳ ゴシック"
      .Fontsize = 8
      .NoFrame = True
      .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
      .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
      .left = margin
      .top = topMargin + 720
      .Text1 = "保険請求"
    End With
    wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.下, 1)
    With wakuT
      .FontName = "ＭＳ ゴシック"
      .Fontsize = 9
      .NoFrame = False
      .FrameBold = 1
      .width = 300
      .left = margin + 15
      .top = .top + 10
      .height = 120
      .Text1 = "区　分"
      .TextAlignH = en.印刷セル_テキスト印刷位置.センター
      .TextAlignV = en.印刷セル_テキスト印刷位置.センター
    End With

    ' The 区分 cell's top-left corner and height start the extent of the first bold outer frame.
    ' Each row label below adds its height to wakuheight_ex.
    wakuH = wakuT
    wakuleft_ex = wakuT.left
    wakutop_ex = wakuT.top
    wakuheight_ex = wakuT.height

    'サービス費用
    wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.右, 1)
    With wakuT
      .FrameBold = 1
      .width = 780
      .height = 50
      .Text1 = "サービス費用"
      .TextAlignH = en.印刷セル_テキスト印刷位置.センター
    End With
    ' Kept so the 特定入所者介護サービス費等 header can later be placed immediately right of this 780-wide
    ' header. The six 130-wide sub-headers below fill it exactly, since 6 × 130 = 780.
    wakuS = wakuT

    '件数
    wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.下, 1)
    With wakuT
      .width = 130
      .height = 70
      .Text1 = "件数"
    End With
    wakuL = wakuT

    '単位数・点数
    wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.右, 1)
    With wakuT
      .Text1 = "単位数"
      .Text2 = "・点数"
    End With
    '費用合計
    wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.右, 1)
    With wakuT
      .Text1 = "費用"
      .Text2 = "合計"
    End With

    '保険請求額
    wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.右, 1)
    With wakuT
      .Text1 = " 保険 "
      .Text2 = "請求額"
      ' The left, width and top of the 保険請求額 column are saved. Together with the height measured
      ' at the 合計 row, they give the bold box drawn round this column at the end.
      wakuleft_hoken = .left
      wakuwidth_hoken = .width
      wakutop_hoken = .top
    End With

    '公費請求額
    wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.右, 1)
    With wakuT
      .Text1 = " 公費 "
      .Text2 = "請求額"
    End With

    '利用者負担
    wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.右, 1)
    With wakuT
      .Text1 = "利用者"
      .Text2 = " 負担 "
    End With

    'サービス費用欄のラベル
    wakuT = wakuT.CellCopy(wakuH, pDataList, en.印刷セル_コピー方向.下, 1)
    With wakuT
      .Fontsize = 7
      .Text1 = "居宅・施設サービス・"
      .Text2 = "介護予防サービス"
      .Text3 = "地域密着型サービス等"
      .height = 88
      ' The frame height so far becomes 120 (区分) plus 88. The support and total rows add their
      ' label heights the same way.
      wakuheight_ex = wakuheight_ex + .height
    End With

    wakuH = wakuT
    'データ

    '件数
    wakuT = wakuT.CellCopy(wakuL, pDataList, en.印刷セル_コピー方向.下, 1) '件数のコマをコピー高さだけ引き伸ばし
    ' Copying below wakuL and taking wakuH's height keeps each data row exactly as tall as its
    ' label, so grid lines match across the table.
    With wakuT
      .FontName = "ＭＳ ゴシック"
      .Fontsize = 8
      .width = 130
      .height = wakuH.height
      ' Every value cell follows the same rule. The amount is rounded to Integer by CInt, which
      ' uses banker's rounding (2.5 → 2, 0.4 → 0), and a result of 0 prints as an empty cell. CInt
      ' raises OverflowException for values outside the Integer range.
      wk = CStr(CInt(yd.Y1_提供_サービス費用件数))
      If wk = "0" Then wk = ""
      .Text1 = wk
      .TextAlignH = en.印刷セル_テキスト印刷位置.センター
    End With
    wakuL = wakuT

    '単位数
    wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.右, 1)
    ' Writing only a nonzero rounded value leaves the cell empty for zero, the same result as
    ' blanking "0" in the neighbouring cells.
    If CInt(yd.Y1_提供_サービス費用単位数) <> 0 Then wakuT.Text1 = CStr(CInt(yd.Y1_提供_サービス費用単位数))

    '費用の合計

    wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.右, 1)
    With wakuT
      .FontName = "ＭＳ ゴシック"
      ' Amounts of 10,000,000 or more have eight digits, and the font drops from 8 to 7 points so
      ' they fit the 130-wide cell. For example, 12345678 prints at 7 points while 9999999 stays
      ' at 8.
      If CInt(yd.Y1_提供_サービス費用費用合計) >= 10000000 Then
        .Fontsize = 7
      Else
        .Fontsize = 8
      End If
      wk = CStr(CInt(yd.Y1_提供_サービス費用費用合計))
      If wk = "0" Then wk = ""
      .Text1 = wk
    End With

    '保険請求額
    wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.右, 1)
    With wakuT
      .FontName = "ＭＳ ゴシック"
      If CInt(yd.Y1_提供_サービス費用保険請求額) >= 10000000 Then
        .Fontsize = 7
      Else
        .Fontsize = 8
      End If
      wk = CStr(CInt(yd.Y1_提供_サービス費用保険請求額))
      If wk = "0" Then wk = ""
      .Text1 = wk
    End With

    '公費請求額
    wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.右, 1)
    With wakuT
      .FontName = "ＭＳ ゴシック"
      .Fontsize = 8
      wk = CStr(CInt(yd.Y1_提供_サービス費用公費請求額))
      If wk = "0" Then
        wk = ""
      End If
      .Text1 = wk
    End With

    '利用者負担
    wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.右, 1)
    wk = CStr(CInt(yd.Y1_提供_サービス費用利用者負担))
    If wk = "0" Then wk = ""
    wakuT.Text1 = wk


    'サービス費用欄のラベル切り替え
    wakuT = wakuT.CellCopy(wakuH, pDataList, en.印刷セル_コピー方向.下, 1)
    With wakuT
      .Text1 = "居宅介護支援・"
      .Text2 = "介護予防支援"
      wakuheight_ex = wakuheight_ex + .height
    End With
    wakuH = wakuT

    wakuT = wakuT.CellCopy(wakuL, pDataList, en.印刷セル_コピー方向.下, 1)
    With wakuT
      .FontName = "ＭＳ ゴシック"
      .Fontsize = 8
      wk = CStr(CInt(yd.Y1_支援_サービス費用件数))
      If wk = "0" Then wk = ""
      .Text1 = wk
    End With
    wakuL = wakuT

    '単位数
    wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.右, 1)
    wk = CStr(CInt(yd.Y1_支援_サービス費用単位数))
    If wk = "0" Then wk = ""
    wakuT.Text1 = wk

    '費用の合計
    wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.右, 1)
    With wakuT
      .FontName = "ＭＳ ゴシック"
      If CInt(yd.Y1_支援_サービス費用費用合計) >= 10000000 Then
        .Fontsize = 7
      Else
        .Fontsize = 8
      End If
      wk = CStr(CInt(yd.Y1_支援_サービス費用費用合計))
      If wk = "0" Then wk = ""
      .Text1 = wk
    End With

    '保険請求額
    wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.右, 1)
    With wakuT
      .FontName = "ＭＳ ゴシック"
      If CInt(yd.Y1_支援_サービス費用保険請求額) >= 10000000 Then
        .Fontsize = 7
      Else
        .Fontsize = 8
      End If
      wk = CStr(CInt(yd.Y1_支援_サービス費用保険請求額))
      If wk = "0" Then wk = ""
      .Text1 = wk
    End With

    '公費請求額
    wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.右, 1)
    ' In the support row, the 公費請求額 and 利用者負担 columns are not filled. Each gets an overlay at the
    ' same position with AttrLine set and its height negated, which is how this code draws the
    ' slash across a cell.
    wakuW = wakuT

    wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.同位置, 1)
    With wakuT
      .FrameBold = 1
      .AttrLine = True
      .height = -.height
    End With

    '利用者負担
    wakuT = wakuT.CellCopy(wakuW, pDataList, en.印刷セル_コピー方向.右, 1)

    wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.同位置, 1)
    With wakuT
      .FrameBold = 1
      .AttrLine = True
      .height = -.height
    End With

    'ここで「合計」ラベルを書く
    wakuT = wakuT.CellCopy(wakuH, pDataList, en.印刷セル_コピー方向.下, 1)
    With wakuT
      .FontName = "ＭＳ ゴシック"
      .Fontsize = 8
      .Text1 = "合　計"
      wakuheight_ex = wakuheight_ex + .height
    End With
    wakuH = wakuT

    wakuT = wakuT.CellCopy(wakuL, pDataList, en.印刷セル_コピー方向.下, 1)
    wk = CStr(CInt(yd.Y1_合計_サービス費用件数))
    If wk = "0" Then wk = ""
    wakuT.Text1 = wk


    '単位数
    wakuL = wakuT
    wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.右, 1)
    wk = CStr(CInt(yd.Y1_合計_サービス費用単位数))
    If wk = "0" Then wk = ""
    wakuT.Text1 = wk

    '費用の合計
    wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.右, 1)
    With wakuT

      .FontName = "ＭＳ ゴシック"

      If CInt(yd.Y1_合計_サービス費用費用合計) >= 10000000 Then
        .Fontsize = 7
      Else
        .Fontsize = 8
      End If

      wk = CStr(CInt(yd.Y1_合計_サービス費用費用合計))
      If wk = "0" Then wk = ""
      .Text1 = wk


    End With

    '保険請求額
    wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.右, 1)
    ' The bottom of the 合計 row's 保険請求額 cell minus the column header's top gives the full column
    ' height for its bold box.
    wakuheight_hoken = wakuT.top + wakuT.height - wakutop_hoken
    wakuW = wakuT
    ' An overlay inset 5 from left and right and 4 from top and bottom draws a second, inner frame
    ' round the total insurance amount written into it.
    wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.同位置, 1)
    With wakuT
      .FrameBold = 1
      .left = .left + 5
      .top = .top + 4
      .width = .width - 10
      .height = .height - 8
      .FontName = "ＭＳ ゴシック"
      If CInt(yd.Y1_合計_サービス費用保険請求額) >= 10000000 Then
        .Fontsize = 7
      Else
        .Fontsize = 8
      End If
      wk = CStr(CInt(yd.Y1_合計_サービス費用保険請求額))
      If wk = "0" Then wk = ""
      .Text1 = wk
    End With

    '公費請求額
    wakuT = wakuT.CellCopy(wakuW, pDataList, en.印刷セル_コピー方向.右, 1)
    With wakuT
      .FontName = "ＭＳ ゴシック"
      .Fontsize = 8
      wk = CStr(CInt(yd.Y1_合計_サービス費用公費請求額))
      If wk = "0" Then
        wk = ""
      End If

      .Text1 = wk
    End With

    '利用者負担
    wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.右, 1)
    wk = CStr(CInt(yd.Y1_合計_サービス費用利用者負担))
    If wk = "0" Then wk = ""
    wakuT.Text1 = wk

    '特定入所者サービス費等

    wakuT = wakuT.CellCopy(wakuS, pDataList, en.印刷セル_コピー方向.右, 1)
    ' This header starts right of the サービス費用 header and runs to the print edge. Its left is also
    ' the right edge of the first bold outer frame.
    With wakuT
      .width = m共通情報.printWidth - .left
      .Text1 = "特定入所者介護サービス費等"
      wakuright_ex = .left
    End With


    '件数
    wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.下, 1)
    With wakuT
      ' Five columns of 132 each. The last column is stretched to printWidth, so the table always
      ' ends at the right edge whatever the page width.
      .width = 132
      .height = 70
      .Text1 = "件数"
    End With
    wakuL = wakuT

    '費用合計
    wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.右, 1)
    With wakuT
      .Text1 = "費用"
      .Text2 = "合計"
    End With

    '利用者負担
    wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.右, 1)
    With wakuT
      .Text1 = "利用者"
      .Text2 = " 負担 "
      ' The top, left and width of this table's 利用者負担 column, later framed in bold down to its 合計
      ' row.
      wakutop_futan = .top
      wakuleft_futan = .left
      wakuwidth_futan = .width
    End With

    '公費請求額
    wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.右, 1)
    With wakuT
      .Text1 = " 公費 "
      .Text2 = "請求額"
    End With

    '保険請求額
    wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.右, 1)
    With wakuT
      .width = m共通情報.printWidth - .left
      .Text1 = " 保険 "
      .Text2 = "請求額"
    End With

    'データ
    wakuT = wakuT.CellCopy(wakuL, pDataList, en.印刷セル_コピー方向.下, 1)
    With wakuT
      .height = wakuH.height
      wk = CStr(CInt(yd.Y1_特定入所者介護サービス費等件数))
      If wk = "0" Then wk = ""
      .Text1 = wk
      .TextAlignH = en.印刷セル_テキスト印刷位置.センター
    End With
    wakuL = wakuT

    '費用合計
    wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.右, 1)
    wk = CStr(CInt(yd.Y1_特定入所者介護サービス費等費用合計))
    If wk = "0" Then wk = ""
    wakuT.Text1 = wk

    '利用者負担
    wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.右, 1)
    wk = CStr(CInt(yd.Y1_特定入所者介護サービス費等利用者負担))
    If wk = "0" Then wk = ""
    wakuT.Text1 = wk

    '公費請求額
    wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.右, 1)
    wk = CStr(CInt(yd.Y1_特定入所者介護サービス費等公費請求額))
    If wk = "0" Then wk = ""
    wakuT.Text1 = wk

    '保険請求額
    wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.右, 1)
    wakuT.width = m共通情報.printWidth - wakuT.left
    wk = CStr(CInt(yd.Y1_特定入所者介護サービス費等保険請求額))
    If wk = "0" Then wk = ""
    wakuT.Text1 = wk

    '斜線の行
    wakuT = wakuT.CellCopy(wakuL, pDataList, en.印刷セル_コピー方向.下, 1)
    ' This middle row lines up with the support row on the left. All five of its columns are
    ' struck through, using the heavier frame width 5.
    wakuL = wakuT
    wakuW = wakuT
    wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.同位置, 1)
    With wakuT
      .FrameBold = 5
      .AttrLine = True
      .height = -.height
    End With

    wakuT = wakuT.CellCopy(wakuW, pDataList, en.印刷セル_コピー方向.右, 1)
    wakuW = wakuT
    wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.同位置, 1)
    With wakuT
      .FrameBold = 5
      .AttrLine = True
      .height = -.height
    End With

    wakuT = wakuT.CellCopy(wakuW, pDataList, en.印刷セル_コピー方向.右, 1)
    wakuW = wakuT
    wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.同位置, 1)
    With wakuT
      .FrameBold = 5
      .AttrLine = True
      .height = -.height
    End With

    wakuT = wakuT.CellCopy(wakuW, pDataList, en.印刷セル_コピー方向.右, 1)
    wakuW = wakuT
    wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.同位置, 1)
    With wakuT
      .FrameBold = 5
      .AttrLine = True
      .height = -.height
    End With

    wakuT = wakuT.CellCopy(wakuW, pDataList, en.印刷セル_コピー方向.右, 1)
    wakuT.width = m共通情報.printWidth - wakuT.left
    wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.同位置, 1)
    With wakuT
      .FrameBold = 5
      .AttrLine = True
      .height = -.height
    End With

    '合計
    wakuT = wakuT.CellCopy(wakuL, pDataList, en.印刷セル_コピー方向.下, 1)
    With wakuT
      .height = wakuH.height
      wk = CStr(CInt(yd.Y1_合計_特定入所者介護サービス費等件数))
      If wk = "0" Then wk = ""
      .Text1 = wk
      .TextAlignH = en.印刷セル_テキスト印刷位置.センター
    End With
    wakuL = wakuT

    '費用合計
    wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.右, 1)
    wk = CStr(CInt(yd.Y1_合計_特定入所者介護サービス費等費用合計))
    If wk = "0" Then wk = ""
    wakuT.Text1 = wk

    '利用者負担
    wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.右, 1)
    wk = CStr(CInt(yd.Y1_合計_特定入所者介護サービス費等利用者負担))
    If wk = "0" Then wk = ""
    wakuT.Text1 = wk
    ' Measured at the 合計 row so the bold box covers the 利用者負担 column from header to total.
    wakuheight_futan = wakuT.top + wakuT.height - wakutop_futan

    '公費請求額
    wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.右, 1)
    wk = CStr(CInt(yd.Y1_合計_特定入所者介護サービス費等公費請求額))
    If wk = "0" Then wk = ""
    wakuT.Text1 = wk

    '保険請求額
    wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.右, 1)
    wakuW = wakuT
    wakuT.width = m共通情報.printWidth - wakuT.left
    wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.同位置, 1)
    With wakuT
      .FrameBold = 1
      .left = .left + 5
      .top = .top + 4
      .width = .width - 11
      .height = .height - 8
      wk = CStr(CInt(yd.Y1_合計_特定入所者介護サービス費等保険請求額))
      If wk = "0" Then
        .Text1 = ""
      Else
        .Text1 = wk
      End If
    End With

    '-------------------------------------------
    '          枠線
    '-------------------------------------------

    wakuT = New c印刷_Cell
    ' Four frames are drawn here. First the bold outline of the left table, from 区分 to the 特定入所者
    ' header's left, and then the right table from there to the print edge. Two same-position
    ' copies then box the 保険請求額 column and the 利用者負担 column. The copies inherit FrameBold 5 from
    ' the first frame.
    pDataList.Add(wakuT)
    With wakuT
      .FrameBold = 5
      .left = wakuleft_ex
      .width = wakuright_ex - wakuleft_ex
      .top = wakutop_ex
      .height = wakuheight_ex
    End With
    wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.右, 1)
    wakuT.width = m共通情報.printWidth - wakuright_ex

    wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.同位置, 1)
    With wakuT
      .left = wakuleft_hoken
      .width = wakuwidth_hoken
      .top = wakutop_hoken
      .height = wakuheight_hoken
    End With

    wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.同位置, 1)
    With wakuT
      .left = wakuleft_futan
      .width = wakuwidth_futan
      .top = wakutop_futan
      .height = wakuheight_futan
    End With


    ' The 公費請求 caption is placed 60 below the 合計 label row, with zero height and bottom alignment,
    ' so its text sits on that line. The next table is positioned from it.
    wakuT = wakuT.CellCopy(wakuH, pDataList, en.印刷セル_コピー方向.下, 1)
    With wakuT
      .NoFrame = True
      .FontName = "ＭＳ ゴシック"
      .Fontsize = 9
      .left = margin
      .top = .top + 60
      .height = 0
      .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
      .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
      .Text1 = "公費請求"
    End With


    wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.下, 1)
    With wakuT
      .NoFrame = False
      .top = .top + 10
      .width = 300
      .height = 120
      .left = margin + 20
      .TextAlignH = en.印刷セル_テキスト印刷位置.センター
      .TextAlignV = en.印刷セル_テキスト印刷位置.センター
      .Text1 = "区　分"
      wakuleft_ex = .left
      wakutop_ex = .top
      wakuheight_ex = .height
    End With

    wakuH = wakuT

    wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.右, 1)
    With wakuT
      .FrameBold = 1
      .width = 780
      .height = 50
      .Text1 = "サービス費用"
      .TextAlignH = en.印刷セル_テキスト印刷位置.センター
    End With
    wakuS = wakuT

    ' The columns here are 200, 200, 190 and 190, which again sum to 780 and fill the サービス費用
    ' header. Cells copied from the 200-wide 単位数 cell have their width set back to 190 at each
    ' 費用合計 cell in the rows below.
    wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.下, 1)
    With wakuT
      .width = 200
      .height = 70
      .Text1 = "件　数"
    End With
    wakuL = wakuT

    wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.右, 1)
    With wakuT
      .Text1 = "単位数"
      .Text2 = "・点数"
    End With

    wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.右, 1)
    With wakuT
      .width = 190
      .Text1 = "費用"
      .Text2 = "合計"
    End With

    wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.右, 1)
    With wakuT
      .Text1 = " 公費 "
      .Text2 = "請求額"
      wakuleft_koufi = .left
      wakuwidth_koufi = .width
      wakutop_koufi = .top
    End With

    ' The 12 row is 224 high because it holds two sub-rows, provision (140) and support (84). Its
    ' code cell is 70 wide and the name cells are 230, together matching the 300 of 区分.
    wakuT = wakuT.CellCopy(wakuH, pDataList, en.印刷セル_コピー方向.下, 1)
    With wakuT
      .Text1 = "12"
      .height = 224
      .width = 70
      wakuheight_ex = wakuheight_ex + .height
    End With

    wakuH = wakuT

    wakuT = wakuT.CellCopy(wakuH, pDataList, en.印刷セル_コピー方向.右, 1)
    With wakuT
      .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
      .height = 140
      .width = 230
    End With

    ' A frameless overlay inside the 140-high provision cell carries three label lines. A second
    ' overlay, moved up 20, adds a fourth line without enlarging the cell.
    wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.同位置, 1)
    With wakuT
      .NoFrame = True
      .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
      .FontName = "ＭＳ ゴシック"
      .Fontsize = 6
      .height = 110
      .width = 230
      .Text1 = "生　保"
      .Text2 = "居宅・施設サービス"
      .Text3 = "介護予防サービス"
    End With

    wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.下, 1)
    With wakuT
      .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
      .NoFrame = True
      .height = 40
      .top = .top - 20
      .Text1 = "地域密着型サービス等"
    End With

    wakuT = wakuT.CellCopy(wakuL, pDataList, en.印刷セル_コピー方向.下, 1)
    With wakuT
      wk = CStr(CInt(yd.Y1_生保12_提供_サービス費用件数))
      If wk = "0" Then wk = ""
      .Text1 = wk

      .height = 140
    End With
    wakuL = wakuT

    wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.右, 1)
    wk = CStr(CInt(yd.Y1_生保12_提供_サービス費用単位数))
    If wk = "0" Then wk = ""
    wakuT.Text1 = wk

    wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.右, 1)
    With wakuT
      wk = CStr(CInt(yd.Y1_生保12_提供_サービス費用費用合計))
      If wk = "0" Then wk = ""
      .Text1 = wk

      .width = 190
    End With

    wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.右, 1)
    wk = CStr(CInt(yd.Y1_生保12_提供_サービス費用公費請求額))
    If wk = "0" Then wk = ""
    wakuT.Text1 = wk

    wakuT = wakuT.CellCopy(wakuH, pDataList, en.印刷セル_コピー方向.右, 1)
    With wakuT
      .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
      .FontName = "ＭＳ ゴシック"
      .Fontsize = 6
      .Text1 = "生　保"
      .Text2 = "居宅介護支援・"
      .Text3 = "介護予防支援"
      ' 110 + 30 = 140 places the support label directly under the 140-high provision sub-row.
      .top = .top + 110 + 30
      .height = 84
      .width = 230
    End With

    wakuT = wakuT.CellCopy(wakuL, pDataList, en.印刷セル_コピー方向.下, 1)
    With wakuT
      wk = CStr(CInt(yd.Y1_生保12_支援_サービス費用件数))
      If wk = "0" Then wk = ""
      .Text1 = wk
      .height = 84
    End With
    wakuL = wakuT

    wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.右, 1)
    wk = CStr(CInt(yd.Y1_生保12_支援_サービス費用単位数))
    If wk = "0" Then wk = ""
    wakuT.Text1 = wk

    wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.右, 1)
    wk = CStr(CInt(yd.Y1_生保12_支援_サービス費用費用合計))
    If wk = "0" Then wk = ""
    wakuT.Text1 = wk
    wakuT.width = 190

    wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.右, 1)
    wk = CStr(CInt(yd.Y1_生保12_支援_サービス費用公費請求額))
    If wk = "0" Then wk = ""
    wakuT.Text1 = wk

    ' Copied below the 224-high 12 cell but given height 84. Later rows copy this cell and keep
    ' 84, which is the height every later public-expense row and each right-hand grid row use.
    wakuT = wakuT.CellCopy(wakuH, pDataList, en.印刷セル_コピー方向.下, 1)
    With wakuT
      .TextAlignH = en.印刷セル_テキスト印刷位置.センター
      .Text1 = "10"
      .height = 84
      .width = 70
      wakuheight_ex = wakuheight_ex + .height
    End With

    wakuH = wakuT

    wakuT = wakuT.CellCopy(wakuH, pDataList, en.印刷セル_コピー方向.右, 1)
    With wakuT
      .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
      .Fontsize = 8
      ' The service year-month is compared as a YYYYMM integer. For example, 200703 keeps the 34条
      ' label and 200704 switches to the 37条の2 label; the figures are the code-34 fields either
      ' way.
      If CInt(yd._サービス提供年月) <= 200703 Then
        .Text1 = "結核　34条"
      Else
        .Text1 = "感染症　37条の2"
      End If
      .width = 230
    End With

    wakuT = wakuT.CellCopy(wakuL, pDataList, en.印刷セル_コピー方向.下, 1)
    wk = CStr(CInt(yd.Y1_結核34_サービス費用件数))
    If wk = "0" Then wk = ""
    wakuT.Text1 = wk
    wakuL = wakuT

    wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.右, 1)
    wk = CStr(CInt(yd.Y1_結核34_サービス費用単位数))
    If wk = "0" Then wk = ""
    wakuT.Text1 = wk


    wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.右, 1)
    wk = CStr(CInt(yd.Y1_結核34_サービス費用費用合計))
    If wk = "0" Then wk = ""
    wakuT.Text1 = wk
    wakuT.width = 190

    wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.右, 1)
    wk = CStr(CInt(yd.Y1_結核34_サービス費用公費請求額))
    If wk = "0" Then wk = ""
    wakuT.Text1 = wk

    ' The code 11 row exists only up to 200703. Leaving it out moves every later row up by 84 and
    ' lowers wakuheight_ex, which is why the right-hand grid's row counts follow the same
    ' thresholds.
    If CInt(yd._サービス提供年月) <= 200703 Then
      wakuT = wakuT.CellCopy(wakuH, pDataList, en.印刷セル_コピー方向.下, 1)
      With wakuT
        .TextAlignH = en.印刷セル_テキスト印刷位置.センター
        .Text1 = "11"
        wakuheight_ex = wakuheight_ex + .height
      End With

      wakuH = wakuT

      wakuT = wakuT.CellCopy(wakuH, pDataList, en.印刷セル_コピー方向.右, 1)
      With wakuT
        .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
        .Text1 = "結核　35条"
        .width = 230
      End With

      wakuT = wakuT.CellCopy(wakuL, pDataList, en.印刷セル_コピー方向.下, 1)
      wk = CStr(CInt(yd.Y1_結核35_サービス費用件数))
      If wk = "0" Then wk = ""
      wakuT.Text1 = wk
      wakuL = wakuT

      wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.右, 1)
      wk = CStr(CInt(yd.Y1_結核35_サービス費用単位数))
      If wk = "0" Then wk = ""
      wakuT.Text1 = wk

      wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.右, 1)
      wk = CStr(CInt(yd.Y1_結核35_サービス費用費用合計))
      If wk = "0" Then wk = ""
      wakuT.Text1 = wk
      wakuT.width = 190

      wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.右, 1)
      wk = CStr(CInt(yd.Y1_結核35_サービス費用公費請求額))
      If wk = "0" Then wk = ""
      wakuT.Text1 = wk

    End If

    wakuT = wakuT.CellCopy(wakuH, pDataList, en.印刷セル_コピー方向.下, 1)
    With wakuT
      .TextAlignH = en.印刷セル_テキスト印刷位置.センター
      .Text1 = "21"
      wakuheight_ex = wakuheight_ex + .height
    End With

    wakuH = wakuT

    wakuT = wakuT.CellCopy(wakuH, pDataList, en.印刷セル_コピー方向.右, 1)
    With wakuT
      .FontName = "ＭＳ ゴシック"
      .Fontsize = 8
      .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
      .Text1 = "障自・通院医療"
      .width = 230
    End With

    wakuT = wakuT.CellCopy(wakuL, pDataList, en.印刷セル_コピー方向.下, 1)
    wk = CStr(CInt(yd.Y1_障自通院21_サービス費用件数))
    If wk = "0" Then wk = ""
    wakuT.Text1 = wk
    wakuL = wakuT

    wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.右, 1)
    wk = CStr(CInt(yd.Y1_障自通院21_サービス費用単位数))
    If wk = "0" Then wk = ""
    wakuT.Text1 = wk

    wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.右, 1)
    wk = CStr(CInt(yd.Y1_障自通院21_サービス費用費用合計))
    If wk = "0" Then wk = ""
    wakuT.Text1 = wk
    wakuT.width = 190

    wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.右, 1)
    wk = CStr(CInt(yd.Y1_障自通院21_サービス費用公費請求額))
    If wk = "0" Then wk = ""
    wakuT.Text1 = wk

    wakuT = wakuT.CellCopy(wakuH, pDataList, en.印刷セル_コピー方向.下, 1)
    With wakuT
      .TextAlignH = en.印刷セル_テキスト印刷位置.センター
      .Text1 = "15"
      wakuheight_ex = wakuheight_ex + .height
    End With

    wakuH = wakuT

    wakuT = wakuT.CellCopy(wakuH, pDataList, en.印刷セル_コピー方向.右, 1)
    With wakuT
      .FontName = "ＭＳ ゴシック"
      .Fontsize = 8
      .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
      .Text1 = "障自・更生医療"
      .width = 230
    End With

    wakuT = wakuT.CellCopy(wakuL, pDataList, en.印刷セル_コピー方向.下, 1)
    wk = CStr(CInt(yd.Y1_障自更生15_サービス費用件数))
    If wk = "0" Then wk = ""
    wakuT.Text1 = wk
    wakuL = wakuT

    wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.右, 1)
    wk = CStr(CInt(yd.Y1_障自更生15_サービス費用単位数))
    If wk = "0" Then wk = ""
    wakuT.Text1 = wk

    wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.右, 1)
    wk = CStr(CInt(yd.Y1_障自更生15_サービス費用費用合計))
    If wk = "0" Then wk = ""
    wakuT.Text1 = wk
    wakuT.width = 190

    wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.右, 1)
    wk = CStr(CInt(yd.Y1_障自更生15_サービス費用公費請求額))
    If wk = "0" Then wk = ""
    wakuT.Text1 = wk

    wakuT = wakuT.CellCopy(wakuH, pDataList, en.印刷セル_コピー方向.下, 1)
    With wakuT
      .TextAlignH = en.印刷セル_テキスト印刷位置.センター
      .Text1 = "19"
      wakuheight_ex = wakuheight_ex + .height
    End With

    wakuH = wakuT

    wakuT = wakuT.CellCopy(wakuH, pDataList, en.印刷セル_コピー方向.右, 1)
    With wakuT
      .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
      .Text1 = "原爆・一般"
      .width = 230
    End With

    wakuT = wakuT.CellCopy(wakuL, pDataList, en.印刷セル_コピー方向.下, 1)
    wk = CStr(CInt(yd.Y1_原爆一般19_サービス費用件数))
    If wk = "0" Then wk = ""
    wakuT.Text1 = wk
    wakuL = wakuT

    wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.右, 1)
    wk = CStr(CInt(yd.Y1_原爆一般19_サービス費用単位数))
    If wk = "0" Then wk = ""
    wakuT.Text1 = wk

    wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.右, 1)
    wk = CStr(CInt(yd.Y1_原爆一般19_サービス費用費用合計))
    If wk = "0" Then wk = ""
    wakuT.Text1 = wk
    wakuT.width = 190

    wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.右, 1)
    wk = CStr(CInt(yd.Y1_原爆一般19_サービス費用公費請求額))
    If wk = "0" Then wk = ""
    wakuT.Text1 = wk

    ' This test reads myRecord.年月, not the service year-month held in yd. From 201501 the helper
    ' draws the 54 row and, through its ByRef parameters, advances wakuH, wakuL and wakuT and adds
    ' to wakuheight_ex.
    If Val(myRecord.年月) >= 201501 Then
      Call pirnt様式第一_公費行("54", "難病法", yd.Y1_難病法54_サービス費用件数, yd.Y1_難病法54_サービス費用単位数, yd.Y1_難病法54_サービス費用費用合計, yd.Y1_難病法54_サービス費用公費請求額, wakuheight_ex, wakuT, wakuH, wakuL, pDataList)
    End If


    wakuT = wakuT.CellCopy(wakuH, pDataList, en.印刷セル_コピー方向.下, 1)
    With wakuT
      .TextAlignH = en.印刷セル_テキスト印刷位置.センター
      .Text1 = "51"
      wakuheight_ex = wakuheight_ex + .height
    End With

    wakuH = wakuT

    wakuT = wakuT.CellCopy(wakuH, pDataList, en.印刷セル_コピー方向.右, 1)
    With wakuT
      .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
      .Text1 = "特定疾患等"
      .Text2 = "治療研究"
      .width = 230
    End With

    wakuT = wakuT.CellCopy(wakuL, pDataList, en.印刷セル_コピー方向.下, 1)
    wk = CStr(CInt(yd.Y1_特定疾患51_サービス費用件数))
    If wk = "0" Then wk = ""
    wakuT.Text1 = wk
    wakuL = wakuT

    wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.右, 1)
    wk = CStr(CInt(yd.Y1_特定疾患51_サービス費用単位数))
    If wk = "0" Then wk = ""
    wakuT.Text1 = wk

    wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.右, 1)
    wk = CStr(CInt(yd.Y1_特定疾患51_サービス費用費用合計))
    If wk = "0" Then wk = ""
    wakuT.Text1 = wk
    wakuT.width = 190

    wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.右, 1)
    wk = CStr(CInt(yd.Y1_特定疾患51_サービス費用公費請求額))
    If wk = "0" Then wk = ""
    wakuT.Text1 = wk

    ' The 57 row is drawn only while myRecord.年月 is before 200904.
    If Val(myRecord.年月) < 200904 Then
      wakuT = wakuT.CellCopy(wakuH, pDataList, en.印刷セル_コピー方向.下, 1)
      With wakuT
        .TextAlignH = en.印刷セル_テキスト印刷位置.センター
        .Text1 = "57"
        wakuheight_ex = wakuheight_ex + .height
      End With

      wakuH = wakuT

      wakuT = wakuT.CellCopy(wakuH, pDataList, en.印刷セル_コピー方向.右, 1)
      With wakuT
        .FontName = "ＭＳ ゴシック"
        .Fontsize = 6
        .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
        .Text1 = "障害者・支援措置(経"
        .Text2 = "過措置)"
        .width = 230
      End With

      wakuT = wakuT.CellCopy(wakuL, pDataList, en.印刷セル_コピー方向.下, 1)
      wk = CStr(CInt(yd.Y1_障害57_サービス費用件数))
      If wk = "0" Then wk = ""
      wakuT.Text1 = wk
      wakuL = wakuT

      wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.右, 1)
      wk = CStr(CInt(yd.Y1_障害57_サービス費用単位数))
      If wk = "0" Then wk = ""
      wakuT.Text1 = wk

      wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.右, 1)
      wk = CStr(CInt(yd.Y1_障害57_サービス費用費用合計))
      If wk = "0" Then wk = ""
      wakuT.Text1 = wk
      wakuT.width = 190

      wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.右, 1)
      wk = CStr(CInt(yd.Y1_障害57_サービス費用公費請求額))
      If wk = "0" Then wk = ""
      wakuT.Text1 = wk
    End If

    wakuT = wakuT.CellCopy(wakuH, pDataList, en.印刷セル_コピー方向.下, 1)
    With wakuT
      .TextAlignH = en.印刷セル_テキスト印刷位置.センター
      .Text1 = "81"
      wakuheight_ex = wakuheight_ex + .height
    End With

    wakuH = wakuT

    wakuT = wakuT.CellCopy(wakuH, pDataList, en.印刷セル_コピー方向.右, 1)
    With wakuT
      .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
      .Text1 = "被爆者助成"
      .width = 230
    End With


    wakuT = wakuT.CellCopy(wakuL, pDataList, en.印刷セル_コピー方向.下, 1)
    wk = CStr(CInt(yd.Y1_被爆者助成81_サービス費用件数))
    If wk = "0" Then wk = ""
    wakuT.Text1 = wk
    wakuL = wakuT

    wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.右, 1)
    wk = CStr(CInt(yd.Y1_被爆者助成81_サービス費用単位数))
    If wk = "0" Then wk = ""
    wakuT.Text1 = wk

    wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.右, 1)
    wk = CStr(CInt(yd.Y1_被爆者助成81_サービス費用費用合計))
    If wk = "0" Then wk = ""
    wakuT.Text1 = wk
    wakuT.width = 190

    wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.右, 1)
    wk = CStr(CInt(yd.Y1_被爆者助成81_サービス費用公費請求額))
    If wk = "0" Then wk = ""
    wakuT.Text1 = wk

    wakuT = wakuT.CellCopy(wakuH, pDataList, en.印刷セル_コピー方向.下, 1)
    With wakuT
      .TextAlignH = en.印刷セル_テキスト印刷位置.センター
      .Text1 = "86"
      wakuheight_ex = wakuheight_ex + .height
    End With

    wakuH = wakuT

    wakuT = wakuT.CellCopy(wakuH, pDataList, en.印刷セル_コピー方向.右, 1)
    With wakuT
      .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
      .Text1 = "被爆体験者"
      .width = 230
    End With

    wakuT = wakuT.CellCopy(wakuL, pDataList, en.印刷セル_コピー方向.下, 1)
    wk = CStr(CInt(yd.Y1_被爆体験者86_サービス費用件数))
    If wk = "0" Then wk = ""
    wakuT.Text1 = wk
    wakuL = wakuT

    wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.右, 1)
    wk = CStr(CInt(yd.Y1_被爆体験者86_サービス費用単位数))
    If wk = "0" Then wk = ""
    wakuT.Text1 = wk

    wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.右, 1)
    wk = CStr(CInt(yd.Y1_被爆体験者86_サービス費用費用合計))
    If wk = "0" Then wk = ""
    wakuT.Text1 = wk
    wakuT.width = 190

    wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.右, 1)
    wk = CStr(CInt(yd.Y1_被爆体験者86_サービス費用公費請求額))
    If wk = "0" Then wk = ""
    wakuT.Text1 = wk

    wakuT = wakuT.CellCopy(wakuH, pDataList, en.印刷セル_コピー方向.下, 1)
    With wakuT
      .TextAlignH = en.印刷セル_テキスト印刷位置.センター
      .Text1 = "87"
      wakuheight_ex = wakuheight_ex + .height
    End With

    wakuH = wakuT

    wakuT = wakuT.CellCopy(wakuH, pDataList, en.印刷セル_コピー方向.右, 1)
    With wakuT
      .FontName = "ＭＳ ゴシック"
      .Fontsize = 6
      .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
      .Text1 = "有機ヒ素・緊急"
      .Text2 = "措置"
      .width = 230
    End With

    wakuT = wakuT.CellCopy(wakuL, pDataList, en.印刷セル_コピー方向.下, 1)
    wk = CStr(CInt(yd.Y1_有機ヒ素87_サービス費用件数))
    If wk = "0" Then wk = ""
    wakuT.Text1 = wk
    wakuL = wakuT

    wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.右, 1)
    wk = CStr(CInt(yd.Y1_有機ヒ素87_サービス費用単位数))
    If wk = "0" Then wk = ""
    wakuT.Text1 = wk

    wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.右, 1)
    wk = CStr(CInt(yd.Y1_有機ヒ素87_サービス費用費用合計))
    If wk = "0" Then wk = ""
    wakuT.Text1 = wk
    wakuT.width = 190

    wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.右, 1)
    wk = CStr(CInt(yd.Y1_有機ヒ素87_サービス費用公費請求額))
    If wk = "0" Then wk = ""
    wakuT.Text1 = wk

    wakuT = wakuT.CellCopy(wakuH, pDataList, en.印刷セル_コピー方向.下, 1)
    With wakuT
      .TextAlignH = en.印刷セル_テキスト印刷位置.センター
      .Text1 = "88"
      wakuheight_ex = wakuheight_ex + .height
    End With

    wakuH = wakuT

    wakuT = wakuT.CellCopy(wakuH, pDataList, en.印刷セル_コピー方向.右, 1)
    With wakuT
      .FontName = "ＭＳ ゴシック"
      .Fontsize = 8
      .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
      .Text1 = "水俣病総合対策"
      .Text2 = "メチル水銀"
      .width = 230
    End With

    wakuT = wakuT.CellCopy(wakuL, pDataList, en.印刷セル_コピー方向.下, 1)
    wk = CStr(CInt(yd.Y1_水俣メチル88_サービス費用件数))
    If wk = "0" Then wk = ""
    wakuT.Text1 = wk
    wakuL = wakuT

    wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.右, 1)
    wk = CStr(CInt(yd.Y1_水俣メチル88_サービス費用単位数))
    If wk = "0" Then wk = ""
    wakuT.Text1 = wk

    wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.右, 1)
    wk = CStr(CInt(yd.Y1_水俣メチル88_サービス費用費用合計))
    If wk = "0" Then wk = ""
    wakuT.Text1 = wk
    wakuT.width = 190

    wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.右, 1)
    wk = CStr(CInt(yd.Y1_水俣メチル88_サービス費用公費請求額))
    If wk = "0" Then wk = ""
    wakuT.Text1 = wk

    wakuT = wakuT.CellCopy(wakuH, pDataList, en.印刷セル_コピー方向.下, 1)
    With wakuT
      .TextAlignH = en.印刷セル_テキスト印刷位置.センター
      .Text1 = "66"
      wakuheight_ex = wakuheight_ex + .height
    End With

    wakuH = wakuT

    wakuT = wakuT.CellCopy(wakuH, pDataList, en.印刷セル_コピー方向.右, 1)
    With wakuT
      .FontName = "ＭＳ ゴシック"
      .Fontsize = 8
      .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
      .Text1 = "石綿・救済措置"
      .width = 230
    End With

    wakuT = wakuT.CellCopy(wakuL, pDataList, en.印刷セル_コピー方向.下, 1)
    wk = CStr(CInt(yd.Y1_石綿66_サービス費用件数))
    If wk = "0" Then wk = ""
    wakuT.Text1 = wk
    wakuL = wakuT

    wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.右, 1)
    wk = CStr(CInt(yd.Y1_石綿66_サービス費用単位数))
    If wk = "0" Then wk = ""
    wakuT.Text1 = wk

    wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.右, 1)
    wk = CStr(CInt(yd.Y1_石綿66_サービス費用費用合計))
    If wk = "0" Then wk = ""
    wakuT.Text1 = wk
    wakuT.width = 190

    wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.右, 1)
    wk = CStr(CInt(yd.Y1_石綿66_サービス費用公費請求額))
    If wk = "0" Then wk = ""
    wakuT.Text1 = wk

    wakuT = wakuT.CellCopy(wakuH, pDataList, en.印刷セル_コピー方向.下, 1)
    With wakuT
      .TextAlignH = en.印刷セル_テキスト印刷位置.センター
      .Text1 = "58"
      wakuheight_ex = wakuheight_ex + .height
    End With

    wakuH = wakuT

    wakuT = wakuT.CellCopy(wakuH, pDataList, en.印刷セル_コピー方向.右, 1)
    With wakuT
      .FontName = "ＭＳ ゴシック"
      .Fontsize = 6
      .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
      .Text1 = "障害者・支援措置(全"
      .Text2 = "額免除)"
      .width = 230
    End With

    wakuT = wakuT.CellCopy(wakuL, pDataList, en.印刷セル_コピー方向.下, 1)
    wk = CStr(CInt(yd.Y1_障害58_サービス費用件数))
    If wk = "0" Then wk = ""
    wakuT.Text1 = wk
    wakuL = wakuT

    wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.右, 1)
    wk = CStr(CInt(yd.Y1_障害58_サービス費用単位数))
    If wk = "0" Then wk = ""
    wakuT.Text1 = wk

    wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.右, 1)
    wk = CStr(CInt(yd.Y1_障害58_サービス費用費用合計))
    If wk = "0" Then wk = ""
    wakuT.Text1 = wk
    wakuT.width = 190

    wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.右, 1)
    wk = CStr(CInt(yd.Y1_障害58_サービス費用公費請求額))
    If wk = "0" Then wk = ""
    wakuT.Text1 = wk

    ' The 25 row is drawn from a service year-month of 200804 on.
    If 200804 <= CInt(yd._サービス提供年月) Then
      wakuT = wakuT.CellCopy(wakuH, pDataList, en.印刷セル_コピー方向.下, 1)
      With wakuT
        .TextAlignH = en.印刷セル_テキスト印刷位置.センター
        .Text1 = "25"
        wakuheight_ex = wakuheight_ex + .height
      End With

      wakuH = wakuT

      wakuT = wakuT.CellCopy(wakuH, pDataList, en.印刷セル_コピー方向.右, 1)
      With wakuT
        .FontName = "ＭＳ ゴシック"
        .Fontsize = 7
        .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
        .Text1 = "中国残留邦人等"
        .width = 230
      End With

      wakuT = wakuT.CellCopy(wakuL, pDataList, en.印刷セル_コピー方向.下, 1)
      wk = CStr(CInt(yd.Y1_残留法人25_サービス費用件数))
      If wk = "0" Then wk = ""
      wakuT.Text1 = wk
      wakuL = wakuT

      wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.右, 1)
      wk = CStr(CInt(yd.Y1_残留法人25_サービス費用単位数))
      If wk = "0" Then wk = ""
      wakuT.Text1 = wk

      wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.右, 1)
      wk = CStr(CInt(yd.Y1_残留法人25_サービス費用費用合計))
      If wk = "0" Then wk = ""
      wakuT.Text1 = wk
      wakuT.width = 190

      wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.右, 1)
      wk = CStr(CInt(yd.Y1_残留法人25_サービス費用公費請求額))
      If wk = "0" Then wk = ""
      wakuT.Text1 = wk

    End If

    ' The total row's label is widened to 300 so it spans both the code and name columns. Its 件数,
    ' 単位数 and 費用合計 cells are struck through, and only the 公費請求額 total is filled.
    wakuT = wakuT.CellCopy(wakuH, pDataList, en.印刷セル_コピー方向.下, 1)
    With wakuT
      .TextAlignH = en.印刷セル_テキスト印刷位置.センター
      .Text1 = "合　計"
      .width = 300
      wakuheight_ex = wakuheight_ex + .height
    End With

    wakuT = wakuT.CellCopy(wakuL, pDataList, en.印刷セル_コピー方向.下, 1)
    wakuL = wakuT
    wakuW = wakuT

    wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.同位置, 1)
    With wakuT
      .FrameBold = 1
      .AttrLine = True
      .height = -.height
    End With

    wakuT = wakuT.CellCopy(wakuW, pDataList, en.印刷セル_コピー方向.右, 1)
    wakuW = wakuT

    wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.同位置, 1)
    With wakuT
      .FrameBold = 1
      .AttrLine = True
      .height = -.height
    End With

    wakuT = wakuT.CellCopy(wakuW, pDataList, en.印刷セル_コピー方向.右, 1)
    wakuW = wakuT

    ' The bottom of the total row's 公費請求額 cell minus the column header's top gives the height of
    ' the bold box drawn round this column at the end.
    wakuheight_koufi = wakuT.top + wakuT.height - wakutop_koufi

    wakuT.width = 190

    wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.同位置, 1)
    With wakuT
      .FrameBold = 1
      .AttrLine = True
      .height = -.height
    End With

    wakuT = wakuT.CellCopy(wakuW, pDataList, en.印刷セル_コピー方向.右, 1)
    wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.同位置, 1)
    With wakuT
      .FrameBold = 1
      .left = .left + 9
      .top = .top + 6
      .width = .width - 18
      .height = .height - 10
      ' The total is assigned as the Double itself, not through CInt, and only when nonzero, so a
      ' zero leaves the cell empty like the other columns.
      If yd.Y1_公費合計_サービス費用公費請求額 <> 0.0 Then
        .Text1 = yd.Y1_公費合計_サービス費用公費請求額
      End If
    End With

    '特定入所者サービス費等
    wakuT = wakuT.CellCopy(wakuS, pDataList, en.印刷セル_コピー方向.右, 1)
    With wakuT
      .width = m共通情報.printWidth - .left
      .Text1 = "特定入所者介護サービス費等"
      wakuright_ex = .left
    End With


    '件数
    wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.下, 1)
    With wakuT
      ' Two columns of 220 each, with 公費請求額 stretched to the print edge. That last column's left,
      ' width and top are saved for its bold box.
      .width = 220
      .height = 70
      .Text1 = "件数"
    End With
    wakuL = wakuT

    '費用合計
    wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.右, 1)
    With wakuT
      .Text1 = "費用"
      .Text2 = "合計"
    End With

    '公費請求額
    wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.右, 1)
    With wakuT
      .width = m共通情報.printWidth - .left
      .Text1 = " 公費 "
      .Text2 = "請求額"
      wakuleft_tokutei = .left
      wakuwidth_tokutei = .width
      wakutop_tokutei = .top
    End With

    '一般
    wakuT = wakuT.CellCopy(wakuL, pDataList, en.印刷セル_コピー方向.下, 1)
    ' The first row is 140 high to line up with the 12 provision sub-row on the left, and it holds
    ' the code-12 figures.
    With wakuT
      .height = 140
      wk = CStr(CInt(yd.Y1_生保12_特定入所者介護サービス費等件数))
      If wk = "0" Then wk = ""
      .Text1 = wk
      .TextAlignH = en.印刷セル_テキスト印刷位置.センター
    End With
    wakuL = wakuT

    '費用合計
    wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.右, 1)
    wk = CStr(CInt(yd.Y1_生保12_特定入所者介護サービス費等費用合計))
    If wk = "0" Then wk = ""
    wakuT.Text1 = wk

    '公費請求額
    wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.右, 1)
    wk = CStr(CInt(yd.Y1_生保12_特定入所者介護サービス費等公費請求額))
    If wk = "0" Then wk = ""
    wakuT.Text1 = wk

    wakuT.width = m共通情報.printWidth - wakuT.left

    Dim MaxRow As Integer = 0                         '行数を入れる変数
    Dim MaxFrameRow As Integer = 0                    'Frameする行数を入れる変数

    ' With myRecord.年月 matching the service year-month, MaxRow equals the number of 84-high rows
    ' the left table has below the 12 provision sub-row. This makes both grids end level. Up to
    ' 200703, those rows are 12-support, 10, 11, 21, 15, 19, 51, 57, 81, 86, 87, 88, 66 and 58,
    ' which is 14.
    If CInt(Val(yd._サービス提供年月)) <= 200703 Then
      MaxRow = 14                                     '左はデータがない時でも最大行数
      MaxFrameRow = 12                                'ただし右はデータ行しか見えてはいけない
    ElseIf 200704 <= CInt(Val(yd._サービス提供年月)) And CInt(Val(yd._サービス提供年月)) <= 200803 Then
      MaxRow = 13
      MaxFrameRow = 11
    ElseIf 200904 <= Val(myRecord.年月) And Val(myRecord.年月) < 201501 Then
      MaxRow = 13
      MaxFrameRow = 12
    Else
      MaxRow = 14
      MaxFrameRow = 13
    End If

    Dim tokuKensu As Double
    Dim tokuHiyou As Double
    Dim tokuKouhi As Double
    Dim tokuPos As Integer

    ' Each pass adds one 84-high row of three cells below wakuL. wakuW keeps the real cell to copy
    ' rightward from, because wakuT may by then be a slash overlay.
    For i = 1 To MaxRow
      wakuT = wakuT.CellCopy(wakuL, pDataList, en.印刷セル_コピー方向.下, 1)
      wakuL = wakuT
      wakuT.height = 84
      wakuW = wakuT
      ' The plain rows are, from the bottom, 25 (only from 200804 on), 58 and 66.
      tokuKensu = 0
      tokuHiyou = 0
      tokuKouhi = 0
      If i > MaxFrameRow Then
        ' tokuPos counts rows up from the bottom: 0 for the last row, 1 for the one above. Before
        ' 200804 there is no 25 row, so adding 1 skips it. Up to 200703, MaxRow 14 and MaxFrameRow
        ' 12 leave rows 13 and 14 unstruck: 1+1 = 2 gives the 66 figures and 0+1 = 1 the 58
        ' figures. From 200904 to 201412, only row 13 is unstruck, with tokuPos 0 giving the 25
        ' row.
        tokuPos = MaxRow - i
        If CInt(yd._サービス提供年月) < 200804 Then tokuPos = tokuPos + 1
        Select Case tokuPos
          Case 0
            tokuKensu = yd.Y1_残留法人25_特定入所者介護サービス費等件数
            tokuHiyou = yd.Y1_残留法人25_特定入所者介護サービス費等費用合計
            tokuKouhi = yd.Y1_残留法人25_特定入所者介護サービス費等公費請求額
          Case 1
            tokuKensu = yd.Y1_障害58_特定入所者介護サービス費等件数
            tokuHiyou = yd.Y1_障害58_特定入所者介護サービス費等費用合計
            tokuKouhi = yd.Y1_障害58_特定入所者介護サービス費等公費請求額
          Case 2
            tokuKensu = yd.Y1_石綿66_特定入所者介護サービス費等件数
            tokuHiyou = yd.Y1_石綿66_特定入所者介護サービス費等費用合計
            tokuKouhi = yd.Y1_石綿66_特定入所者介護サービス費等公費請求額
        End Select
        ' The three values are reset to 0 each pass, so an unstruck row whose tokuPos matches no
        ' Case prints empty cells.
        wk = CStr(CInt(tokuKensu))
        If wk = "0" Then wk = ""
        wakuT.Text1 = wk
      End If
      If i <= MaxFrameRow Then
        wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.同位置, 1)
        With wakuT
          .FrameBold = 1
          .AttrLine = True
          .height = -.height
        End With
      End If

      wakuT = wakuT.CellCopy(wakuW, pDataList, en.印刷セル_コピー方向.右, 1)
      wakuW = wakuT
      If i > MaxFrameRow Then
        wk = CStr(CInt(tokuHiyou))
        If wk = "0" Then wk = ""
        wakuT.Text1 = wk
      End If

      If i <= MaxFrameRow Then
        wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.同位置, 1)
        With wakuT
          .FrameBold = 1
          .AttrLine = True
          .height = -.height
        End With
      End If

      wakuT = wakuT.CellCopy(wakuW, pDataList, en.印刷セル_コピー方向.右, 1)
      wakuW = wakuT
      wakuT.width = m共通情報.printWidth - wakuT.left
      If i > MaxFrameRow Then
        wk = CStr(CInt(tokuKouhi))
        If wk = "0" Then wk = ""
        wakuT.Text1 = wk
      End If

      If i <= MaxFrameRow Then
        wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.同位置, 1)
        With wakuT
          .FrameBold = 1
          .AttrLine = True
          .height = -.height
        End With
      End If
    Next i

    ' This grid's final total row strikes through 件数 and 費用合計. 公費請求額 gets an inset inner frame
    ' holding the summed public-expense 特定入所者 amount.
    wakuT = wakuT.CellCopy(wakuL, pDataList, en.印刷セル_コピー方向.下, 1)
    wakuW = wakuT

    wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.同位置, 1)
    With wakuT
      .FrameBold = 1
      .AttrLine = True
      .height = -.height
    End With

    wakuT = wakuT.CellCopy(wakuW, pDataList, en.印刷セル_コピー方向.右, 1)
    wakuW = wakuT

    ' The full height of the right-hand 公費請求額 column, from its header to the bottom of the total
    ' row.
    wakuheight_tokutei = wakuT.top + wakuT.height - wakutop_tokutei

    wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.同位置, 1)
    With wakuT
      .FrameBold = 1
      .AttrLine = True
      .height = -.height
    End With

    wakuT = wakuT.CellCopy(wakuW, pDataList, en.印刷セル_コピー方向.右, 1)
    wakuT.width = m共通情報.printWidth - wakuT.left

    wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.同位置, 1)
    With wakuT
      .FrameBold = 1
      .left = .left + 6
      .top = .top + 6
      .width = .width - 14
      .height = .height - 10
      wk = CStr(CInt(yd.Y1_公費合計_特定入所者介護サービス費等公費請求額))
      If wk = "0" Then wk = ""
      .Text1 = wk
    End With

    '-------------------------------------------
    '          枠線
    '-------------------------------------------

    wakuT = New c印刷_Cell
    ' The same frame set as for the insurance table: the left outline, the right outline, and
    ' same-position boxes round the 公費請求額 columns of both grids. Each copy inherits FrameBold 5.
    pDataList.Add(wakuT)

    With wakuT
      .FrameBold = 5
      .left = wakuleft_ex
      .top = wakutop_ex
      .height = wakuheight_ex
      .width = wakuright_ex - wakuleft_ex
    End With

    wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.右, 1)
    wakuT.width = m共通情報.printWidth - wakuT.left

    wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.同位置, 1)
    With wakuT
      .left = wakuleft_koufi
      .width = wakuwidth_koufi
      .top = wakutop_koufi
      .height = wakuheight_koufi
    End With

    wakuT = wakuT.CellCopy(wakuT, pDataList, en.印刷セル_コピー方向.同位置, 1)
    With wakuT
      .left = wakuleft_tokutei
      .width = wakuwidth_tokutei
      .top = wakutop_tokutei
      .height = wakuheight_tokutei
    End With

  End Sub
  ''' <summary>
  ''' 公費行
  ''' </summary>
  Private Sub pirnt様式第一_公費行(ByVal 法別番号 As String, ByVal 公費名 As String, ByVal サービス費用件数 As Double, ByVal サービス費用単位数 As Double, ByVal サービス費用費用合計 As Double, ByVal サービス費用公費請求額 As Double, ByRef wakuHeight As Integer, ByRef pCell As c印刷_Cell, ByRef pOrgCell As c印刷_Cell, ByRef pKensuCell As c印刷_Cell, ByRef pDataList As List(Of c印刷_Cell))
    ' Draws one public-expense row below pOrgCell: the code cell, the 230-wide name cell, and then
    ' count, units, total (narrowed to 190) and amount cells below pKensuCell. On return, pCell is
    ' the last amount cell, pOrgCell the code cell and pKensuCell the count cell. wakuHeight has
    ' grown by the row height, so the caller continues from this row.
    Dim sSub As String

    pCell = pCell.CellCopy(pOrgCell, pDataList, en.印刷セル_コピー方向.下, 1)
    With pCell
      .TextAlignH = en.印刷セル_テキスト印刷位置.センター
      .Text1 = 法別番号
      wakuHeight = wakuHeight + .height
    End With


    pOrgCell = pCell
    pCell = pCell.CellCopy(pOrgCell, pDataList, en.印刷セル_コピー方向.右, 1)
    With pCell
      .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
      .Text1 = 公費名
      .width = 230
    End With

    pCell = pCell.CellCopy(pKensuCell, pDataList, en.印刷セル_コピー方向.下, 1)
    ' Assigning CInt's Integer to the String turns it into text, so a zero becomes "0" and is then
    ' blanked, matching the inline rows.
    sSub = CInt(サービス費用件数)
    If sSub = "0" Then sSub = ""
    pCell.Text1 = sSub

    pKensuCell = pCell
    pCell = pCell.CellCopy(pCell, pDataList, en.印刷セル_コピー方向.右, 1)
    sSub = CInt(サービス費用単位数)
    If sSub = "0" Then sSub = ""
    pCell.Text1 = sSub
    pCell = pCell.CellCopy(pCell, pDataList, en.印刷セル_コピー方向.右, 1)
    sSub = CInt(サービス費用費用合計)
    If sSub = "0" Then sSub = ""
    pCell.Text1 = sSub
    pCell.width = 190

    pCell = pCell.CellCopy(pCell, pDataList, en.印刷セル_コピー方向.右, 1)
    sSub = CInt(サービス費用公費請求額)
    If sSub = "0" Then sSub = ""
    pCell.Text1 = sSub

  End Sub
End Class
