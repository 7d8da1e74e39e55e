' Builds the printed pages of the form 4 medical insurance claim, one claim at a time. Print様式第四
' sends claims whose 出力対象年月 is 201404 or above through the rpt訪問看護療養費明細書H26 report. That report is
' configured from the client form's checkboxes and stored in list印刷_様式第四_H26. Older claims are
' drawn as lists of positioned c印刷_Cell objects built by the Header, Body and Footer helpers, and
' each list is appended to pdListOfList. Both branches advance the shared pageカウント. When a debug
' flag is on, s_PrintV5Data_Debug中 adds an extra cell page after each claim, tabulating unit
' price, days, totals and public-funding amounts per service.
Option Strict Off
Option Explicit On
Imports System.Data.SqlClient
Imports TelmeVik.c画面_請求_医療保険請求

Partial Public Class c画面_請求_医療保険請求
    Inherits c画面_基本

#Region " クライアントForm "

#End Region

#Region " DEBUG用 "
    ''' <summary>
    ''' Builds one extra page from its own local list: the shared header, a title line, a six-column
    ''' heading row, one row per service entry, then the shared footer. The list is appended to
    ''' pdListOfList and does not touch the caller's pdList.
    ''' </summary>
    Private Sub s_PrintV5Data_Debug中(ByVal iData As cデータ_医療_保険請求, ByRef pdListOfList As List(Of List(Of c印刷_Cell)))
        Dim cell As c印刷_Cell
        Dim pdList As New List(Of c印刷_Cell)


        '********************************************************************************
        '* 見出し
        Call Print様式第四_Header(iData, pdList)
        '********************************************************************************


        cell = New c印刷_Cell
        With cell
            .top = 700
            .Text1 = "H24改定による追加項目"
            .FontSet(10, "ＭＳ ゴシック", False)
        End With
        ' Only this title cell is added explicitly. Every later cell is produced by CellCopy, and
        ' each With block edits the copy that CellCopy returned, so the top positions below carry
        ' forward from this cell.
        pdList.Add(cell)

        '改行
        cell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.下, 1)

        ' codeArray, singleArray, 日数, 金額合計, 公費金額１ and 公費金額２ are parallel arrays of 28 entries
        ' each, read by the same index i. Inserting or reordering an entry in one array without
        ' the others shifts every row that follows. Each code is prefixed with "13" before the
        ' name lookup.
        Dim codeArray() As String = { _
                "13" & c月間スケジュール13_訪問看護.Code医療_基本療養費Ⅰがん看, _
                "13" & c月間スケジュール13_訪問看護.Code医療_基本療養費Ⅰ褥瘡看, _
                "13" & c月間スケジュール13_訪問看護.Code医療_基本療養費Ⅱがん看, _
                "13" & c月間スケジュール13_訪問看護.Code医療_基本療養費Ⅱ褥瘡看, _
                "13" & c月間スケジュール13_訪問看護.Code医療_基本療養費Ⅲ正看, _
                "13" & c月間スケジュール13_訪問看護.Code医療_夜間早朝訪問看護加算, _
                "13" & c月間スケジュール13_訪問看護.Code医療_深夜訪問看護加算, _
                "13" & c月間スケジュール13_訪問看護.Code医療_複数名訪問看護加算補助者, _
                "13" & c月間スケジュール13_訪問看護.Code医療_複数名訪問看護加算精神福祉士, _
                "13" & c月間スケジュール13_訪問看護.Code医療_特別管理指導加算１, _
                "13" & c月間スケジュール13_訪問看護.Code医療_精神基本療養費Ⅰ正看３_30分未満, _
                "13" & c月間スケジュール13_訪問看護.Code医療_精神基本療養費Ⅰ正看３_30分以上, _
                "13" & c月間スケジュール13_訪問看護.Code医療_精神基本療養費Ⅰ正看４_30分未満, _
                "13" & c月間スケジュール13_訪問看護.Code医療_精神基本療養費Ⅰ正看４_30分以上, _
                "13" & c月間スケジュール13_訪問看護.Code医療_精神基本療養費Ⅰ准看３_30分未満, _
                "13" & c月間スケジュール13_訪問看護.Code医療_精神基本療養費Ⅰ准看３_30分以上, _
                "13" & c月間スケジュール13_訪問看護.Code医療_精神基本療養費Ⅰ准看４_30分未満, _
                "13" & c月間スケジュール13_訪問看護.Code医療_精神基本療養費Ⅰ准看４_30分以上, _
                "13" & c月間スケジュール13_訪問看護.Code医療_精神基本療養費Ⅱ正看, _
                "13" & c月間スケジュール13_訪問看護.Code医療_精神基本療養費Ⅲ正看３_30分未満, _
                "13" & c月間スケジュール13_訪問看護.Code医療_精神基本療養費Ⅲ正看３_30分以上, _
                "13" & c月間スケジュール13_訪問看護.Code医療_精神基本療養費Ⅲ正看４_30分未満, _
                "13" & c月間スケジュール13_訪問看護.Code医療_精神基本療養費Ⅲ正看４_30分以上, _
                "13" & c月間スケジュール13_訪問看護.Code医療_精神基本療養費Ⅲ准看３_30分未満, _
                "13" & c月間スケジュール13_訪問看護.Code医療_精神基本療養費Ⅲ准看３_30分以上, _
                "13" & c月間スケジュール13_訪問看護.Code医療_精神基本療養費Ⅲ准看４_30分未満, _
                "13" & c月間スケジュール13_訪問看護.Code医療_精神基本療養費Ⅲ准看４_30分以上, _
                "13" & c月間スケジュール13_訪問看護.Code医療_精神基本療養費Ⅳ正看}

        '単価
        Dim singleArray() As Integer = { _
                iData.基本療養費Ⅰ_がん緩和ケア専門看護師_単価, _
                iData.基本療養費Ⅰ_褥瘡ケア専門看護師_単価, _
                iData.基本療養費Ⅱ_がん緩和ケア専門看護師_単価, _
                iData.基本療養費Ⅱ_褥瘡ケア専門看護師_単価, _
                iData.基本療養費Ⅲ_看護師等_単価, _
                iData.夜間早朝加算_単価, _
                iData.深夜加算_単価, _
                iData.複数名訪問看護加算_看護補助者_単価, _
                iData.複数名訪問看護加算_精神_精神保健福祉士_単価, _
                Integer.MinValue, _
                iData.精神基本療養費Ⅰ_看護師等３日まで_30分未満_単価, _
                iData.精神基本療養費Ⅰ_看護師等３日まで_30分以上_単価, _
                iData.精神基本療養費Ⅰ_看護師等４日以降_30分未満_単価, _
                iData.精神基本療養費Ⅰ_看護師等４日以降_30分以上_単価, _
                iData.精神基本療養費Ⅰ_准看護師３日まで_30分未満_単価, _
                iData.精神基本療養費Ⅰ_准看護師３日まで_30分以上_単価, _
                iData.精神基本療養費Ⅰ_准看護師４日以降_30分未満_単価, _
                iData.精神基本療養費Ⅰ_准看護師４日以降_30分以上_単価, _
                iData.精神基本療養費Ⅱ_看護師等_単価, _
                iData.精神基本療養費Ⅲ_看護師等３日まで_30分未満_単価, _
                iData.精神基本療養費Ⅲ_看護師等３日まで_30分以上_単価, _
                iData.精神基本療養費Ⅲ_看護師等４日以降_30分未満_単価, _
                iData.精神基本療養費Ⅲ_看護師等４日以降_30分以上_単価, _
                iData.精神基本療養費Ⅲ_准看護師３日まで_30分未満_単価, _
                iData.精神基本療養費Ⅲ_准看護師３日まで_30分以上_単価, _
                iData.精神基本療養費Ⅲ_准看護師４日以降_30分未満_単価, _
                iData.精神基本療養費Ⅲ_准看護師４日以降_30分以上_単価, _
                iData.精神基本療養費Ⅳ_看護師等_単価}

        ' Days per service, in the same order as codeArray; a value is only printed when the
        ' matching unit price is not the Integer.MinValue marker.
        Dim 日数() As Integer = { _
                 iData.基本療養費Ⅰ_がん緩和ケア専門看護師_日数, _
                iData.基本療養費Ⅰ_褥瘡ケア専門看護師_日数, _
                iData.基本療養費Ⅱ_がん緩和ケア専門看護師_日数, _
                iData.基本療養費Ⅱ_褥瘡ケア専門看護師_日数, _
                iData.基本療養費Ⅲ_看護師等_日数, _
                iData.夜間早朝加算_日数, _
                iData.深夜加算_日数, _
                iData.複数名訪問看護加算_看護補助者_日数, _
                iData.複数名訪問看護加算_精神_精神保健福祉士_日数, _
                iData.特別管理指導加算_日数, _
                iData.精神基本療養費Ⅰ_看護師等３日まで_30分未満_日数, _
                iData.精神基本療養費Ⅰ_看護師等３日まで_30分以上_日数, _
                iData.精神基本療養費Ⅰ_看護師等４日以降_30分未満_日数, _
                iData.精神基本療養費Ⅰ_看護師等４日以降_30分以上_日数, _
                iData.精神基本療養費Ⅰ_准看護師３日まで_30分未満_日数, _
                iData.精神基本療養費Ⅰ_准看護師３日まで_30分以上_日数, _
                iData.精神基本療養費Ⅰ_准看護師４日以降_30分未満_日数, _
                iData.精神基本療養費Ⅰ_准看護師４日以降_30分以上_日数, _
                iData.精神基本療養費Ⅱ_看護師等_日数, _
                iData.精神基本療養費Ⅲ_看護師等３日まで_30分未満_日数, _
                iData.精神基本療養費Ⅲ_看護師等３日まで_30分以上_日数, _
                iData.精神基本療養費Ⅲ_看護師等４日以降_30分未満_日数, _
                iData.精神基本療養費Ⅲ_看護師等４日以降_30分以上_日数, _
                iData.精神基本療養費Ⅲ_准看護師３日まで_30分未満_日数, _
                iData.精神基本療養費Ⅲ_准看護師３日まで_30分以上_日数, _
                iData.精神基本療養費Ⅲ_准看護師４日以降_30分未満_日数, _
                iData.精神基本療養費Ⅲ_准看護師４日以降_30分以上_日数, _
                iData.精神基本療養費Ⅳ_看護師等_日数}

        ' Total amount per service, printed for every row, including the one with no unit price.
        Dim 金額合計() As Integer = { _
                 iData.基本療養費Ⅰ_がん緩和ケア専門看護師_合計, _
                iData.基本療養費Ⅰ_褥瘡ケア専門看護師_合計, _
                iData.基本療養費Ⅱ_がん緩和ケア専門看護師_合計, _
                iData.基本療養費Ⅱ_褥瘡ケア専門看護師_合計, _
                iData.基本療養費Ⅲ_看護師等_合計, _
                iData.夜間早朝加算_合計, _
                iData.深夜加算_合計, _
                iData.複数名訪問看護加算_看護補助者_合計, _
                iData.複数名訪問看護加算_精神_精神保健福祉士_合計, _
                iData.特別管理指導加算_合計, _
                iData.精神基本療養費Ⅰ_看護師等３日まで_30分未満_合計, _
                iData.精神基本療養費Ⅰ_看護師等３日まで_30分以上_合計, _
                iData.精神基本療養費Ⅰ_看護師等４日以降_30分未満_合計, _
                iData.精神基本療養費Ⅰ_看護師等４日以降_30分以上_合計, _
                iData.精神基本療養費Ⅰ_准看護師３日まで_30分未満_合計, _
                iData.精神基本療養費Ⅰ_准看護師３日まで_30分以上_合計, _
                iData.精神基本療養費Ⅰ_准看護師４日以降_30分未満_合計, _
                iData.精神基本療養費Ⅰ_准看護師４日以降_30分以上_合計, _
                iData.精神基本療養費Ⅱ_看護師等_合計, _
                iData.精神基本療養費Ⅲ_看護師等３日まで_30分未満_合計, _
                iData.精神基本療養費Ⅲ_看護師等３日まで_30分以上_合計, _
                iData.精神基本療養費Ⅲ_看護師等４日以降_30分未満_合計, _
                iData.精神基本療養費Ⅲ_看護師等４日以降_30分以上_合計, _
                iData.精神基本療養費Ⅲ_准看護師３日まで_30分未満_合計, _
                iData.精神基本療養費Ⅲ_准看護師３日まで_30分以上_合計, _
                iData.精神基本療養費Ⅲ_准看護師４日以降_30分未満_合計, _
                iData.精神基本療養費Ⅲ_准看護師４日以降_30分以上_合計, _
                iData.精神基本療養費Ⅳ_看護師等_合計}

        ' First public-funding amount per service, same order as codeArray.
        Dim 公費金額１() As Integer = { _
                 iData.基本療養費Ⅰ_がん緩和ケア専門看護師_公費金額１, _
                iData.基本療養費Ⅰ_褥瘡ケア専門看護師_公費金額１, _
                iData.基本療養費Ⅱ_がん緩和ケア専門看護師_公費金額１, _
                iData.基本療養費Ⅱ_褥瘡ケア専門看護師_公費金額１, _
                iData.基本療養費Ⅲ_看護師等_公費金額１, _
                iData.夜間早朝加算_公費金額１, _
                iData.深夜加算_公費金額１, _
                iData.複数名訪問看護加算_看護補助者_公費金額１, _
                iData.複数名訪問看護加算_精神_精神保健福祉士_公費金額１, _
                iData.特別管理指導加算_公費金額１, _
                iData.精神基本療養費Ⅰ_看護師等３日まで_30分未満_公費金額１, _
                iData.精神基本療養費Ⅰ_看護師等３日まで_30分以上_公費金額１, _
                iData.精神基本療養費Ⅰ_看護師等４日以降_30分未満_公費金額１, _
                iData.精神基本療養費Ⅰ_看護師等４日以降_30分以上_公費金額１, _
                iData.精神基本療養費Ⅰ_准看護師３日まで_30分未満_公費金額１, _
                iData.精神基本療養費Ⅰ_准看護師３日まで_30分以上_公費金額１, _
                iData.精神基本療養費Ⅰ_准看護師４日以降_30分未満_公費金額１, _
                iData.精神基本療養費Ⅰ_准看護師４日以降_30分以上_公費金額１, _
                iData.精神基本療養費Ⅱ_看護師等_公費金額１, _
                iData.精神基本療養費Ⅲ_看護師等３日まで_30分未満_公費金額１, _
                iData.精神基本療養費Ⅲ_看護師等３日まで_30分以上_公費金額１, _
                iData.精神基本療養費Ⅲ_看護師等４日以降_30分未満_公費金額１, _
                iData.精神基本療養費Ⅲ_看護師等４日以降_30分以上_公費金額１, _
                iData.精神基本療養費Ⅲ_准看護師３日まで_30分未満_公費金額１, _
                iData.精神基本療養費Ⅲ_准看護師３日まで_30分以上_公費金額１, _
                iData.精神基本療養費Ⅲ_准看護師４日以降_30分未満_公費金額１, _
                iData.精神基本療養費Ⅲ_准看護師４日以降_30分以上_公費金額１, _
                iData.精神基本療養費Ⅳ_看護師等_公費金額１}

        ' Second public-funding amount per service, same order as codeArray.
        Dim 公費金額２() As Integer = { _
                 iData.基本療養費Ⅰ_がん緩和ケア専門看護師_公費金額２, _
                iData.基本療養費Ⅰ_褥瘡ケア専門看護師_公費金額２, _
                iData.基本療養費Ⅱ_がん緩和ケア専門看護師_公費金額２, _
                iData.基本療養費Ⅱ_褥瘡ケア専門看護師_公費金額２, _
                iData.基本療養費Ⅲ_看護師等_公費金額２, _
                iData.夜間早朝加算_公費金額２, _
                iData.深夜加算_公費金額２, _
                iData.複数名訪問看護加算_看護補助者_公費金額２, _
                iData.複数名訪問看護加算_精神_精神保健福祉士_公費金額２, _
                iData.特別管理指導加算_公費金額２, _
                iData.精神基本療養費Ⅰ_看護師等３日まで_30分未満_公費金額２, _
                iData.精神基本療養費Ⅰ_看護師等３日まで_30分以上_公費金額２, _
                iData.精神基本療養費Ⅰ_看護師等４日以降_30分未満_公費金額２, _
                iData.精神基本療養費Ⅰ_看護師等４日以降_30分以上_公費金額２, _
                iData.精神基本療養費Ⅰ_准看護師３日まで_30分未満_公費金額２, _
                iData.精神基本療養費Ⅰ_准看護師３日まで_30分以上_公費金額２, _
                iData.精神基本療養費Ⅰ_准看護師４日以降_30分未満_公費金額２, _
                iData.精神基本療養費Ⅰ_准看護師４日以降_30分以上_公費金額２, _
                iData.精神基本療養費Ⅱ_看護師等_公費金額２, _
                iData.精神基本療養費Ⅲ_看護師等３日まで_30分未満_公費金額２, _
                iData.精神基本療養費Ⅲ_看護師等３日まで_30分以上_公費金額２, _
                iData.精神基本療養費Ⅲ_看護師等４日以降_30分未満_公費金額２, _
                iData.精神基本療養費Ⅲ_看護師等４日以降_30分以上_公費金額２, _
                iData.精神基本療養費Ⅲ_准看護師３日まで_30分未満_公費金額２, _
                iData.精神基本療養費Ⅲ_准看護師３日まで_30分以上_公費金額２, _
                iData.精神基本療養費Ⅲ_准看護師４日以降_30分未満_公費金額２, _
                iData.精神基本療養費Ⅲ_准看護師４日以降_30分以上_公費金額２, _
                iData.精神基本療養費Ⅳ_看護師等_公費金額２}

        ' Column widths come from the differences between these left edges: 単価 is 650-470=180, 単位
        ' is 725-650=75 and 合計 is 900-725=175. 公費1 starts at 900 and 公費2 at 900+175=1075, each 175
        ' wide. The name column runs from 470-450=20 up to 470.
        Const X単価左端 As Integer = 470
        Const X単位左端 As Integer = 650
        Const X合計左端 As Integer = 725
        Const X公費1左端 As Integer = 900
        Const Cell幅 As Integer = 175

        ' Heading row, placed 30 below the working cell's current top.
        With cell
            .FontSet(F_FSM, "ＭＳ ゴシック", False)
            .Text1 = "サービス名称"
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .top = .top + 30
            .width = 450
            .left = X単価左端 - 450
            .height = 30
            .BackColor = System.Drawing.Color.White
            .NoFrame = True
        End With
        ' Copies with direction 同位置 keep the top. The following blocks change only text, left and
        ' width, so all six heading cells sit on the same line.
        cell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.同位置, 1)

        With cell
            .Text1 = "単価"
            .width = X単位左端 - X単価左端
            .left = X単価左端
        End With
        cell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.同位置, 1)

        With cell
            .Text1 = "単位"
            .width = X合計左端 - X単位左端
            .left = X単位左端
        End With
        cell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.同位置, 1)

        With cell
            .Text1 = "合計"
            .width = X公費1左端 - X合計左端
            .left = X合計左端
        End With
        cell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.同位置, 1)

        With cell
            .Text1 = "公費1"
            .width = Cell幅
            .left = X公費1左端
        End With
        cell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.同位置, 1)

        With cell
            .Text1 = "公費2"
            .width = Cell幅
            .left = X公費1左端 + Cell幅
        End With
        cell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.同位置, 1)


        ' The bound is taken from singleArray, so every other parallel array must have at least as
        ' many elements, or indexing throws.
        For i As Integer = 0 To UBound(singleArray, 1)


            With cell
                .FontSet(F_FSM, "ＭＳ ゴシック", False)

                Dim KAIGO_NAME As String = ""
                Dim TanniSu As Integer = Nothing
                ' Looks up the display name for the prefixed service code; the name fills the
                ' row's first cell.
                Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(Nothing, codeArray(i), KAIGO_NAME, TanniSu)

                .Text1 = KAIGO_NAME
                .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                ' Each row moves down 30 from the previous one, while the cell height is only 20,
                ' which leaves a gap between rows.
                .top = .top + 30
                .width = 450
                .left = X単価左端 - 450
                .height = 20
                .BackColor = System.Drawing.Color.White
                .NoFrame = True
            End With
            cell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.同位置, 1)

            With cell
                ' Integer.MinValue marks the entry with no unit price (index 9, the 特別管理指導加算１
                ' code). For that row the price and day cells are blank, but the total and both
                ' public amounts are still printed.
                If singleArray(i) <> Integer.MinValue Then
                    ' With the .NET custom format "###,###", 5550 becomes "5,550円×", and 0 formats
                    ' as an empty string, so a zero price shows only "円×".
                    .Text1 = Format(singleArray(i), "###,###") & "円×"
                Else
                    .Text1 = ""
                End If
                .width = X単位左端 - X単価左端
                .left = X単価左端
            End With
            cell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.同位置, 1)

            With cell
                If singleArray(i) <> Integer.MinValue Then
                    ' Days use the same pattern, so 12 gives "12日", while 0 gives just "日".
                    .Text1 = Format(日数(i), "###,###") & "日"
                Else
                    .Text1 = ""
                End If
                .width = X合計左端 - X単位左端
                .left = X単位左端
            End With
            cell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.同位置, 1)

            With cell
                ' A zero amount formats to an empty number, leaving only the txt円 suffix in the
                ' cell.
                .Text1 = Format(金額合計(i), "###,###") & txt円
                .width = X公費1左端 - X合計左端
                .left = X合計左端
            End With
            cell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.同位置, 1)

            With cell
                .Text1 = Format(公費金額１(i), "###,###") & txt円
                .width = Cell幅
                .left = X公費1左端
            End With
            cell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.同位置, 1)

            With cell
                .Text1 = Format(公費金額２(i), "###,###") & txt円
                .width = Cell幅
                .left = X公費1左端 + Cell幅
            End With
            ' The final copy for the row becomes the working cell that the next iteration moves
            ' down by 30.
            cell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.同位置, 1)
        Next

        '********************************************************************************
        '* フッダー
        Call Print様式第四_Footer(iData, pdList)
        '********************************************************************************

        pdListOfList.Add(pdList)
    End Sub
#End Region

#Region " PrintV5 "


    ''' <summary>
    ''' The caller's pdList variable is overwritten by the list of the last claim taken through the
    ''' cell branch. pdListOfList receives cell-branch pages and debug pages only; report-branch
    ''' claims are collected in list印刷_様式第四_H26 instead.
    ''' </summary>
    Public Sub Print様式第四(ByVal i医療請求データリスト As List(Of cデータ_医療_保険請求), _
                          ByRef pdList As List(Of c印刷_Cell), _
                          ByRef pdListOfList As List(Of List(Of c印刷_Cell)))

        ' Print settings are fetched once, before the loop, and applied to every report's margins.
        Dim dat As FcReports.c印刷関連_定義 = fcReport印刷.Get印刷設定(True, True)

        ' An empty claim list adds nothing and leaves pageカウント unchanged.
        For Each iData As cデータ_医療_保険請求 In i医療請求データリスト

            If iData.出力対象年月 >= 201404 Then
                ' Checkbox states are read from the client form at print time, so each report
                ' reflects the options selected when printing starts.
                Dim r As New rpt訪問看護療養費明細書H26(iData, _
                                     mCashManager.m初期値情報, _
                                       Me.クライアントForm.chk負担金額_公費.Checked, _
                                        Me.クライアントForm.chk負担金額_公費_0円でも記載.Checked, _
                                        Me.クライアントForm.chk実日数.Checked, _
                                        Me.クライアントForm.chk訪問日.Checked, _
                                        Me.クライアントForm.chk給付率.Checked)

                FcReports.c印刷関連.AdjustMargins(r, dat)

                ' The report is run here, before it is stored.
                r.Run(False)

                ' Each report is stored with pageカウント as it was before the increment. The counter
                ' advances by one per claim, however many pages the report itself produces.
                list印刷_様式第四_H26.Add(New 印刷_様式第四_H26_ページ数管理(pageカウント, r))
                pageカウント = pageカウント + 1
            Else
                ' A fresh list for each claim keeps pages from sharing cells.
                pdList = New List(Of c印刷_Cell)

                ' These five calls fill pdList in order. The cell positions are set by each
                ' helper, so the order only affects the order of cells in the list.
                Call Print様式第四_Header(iData, pdList)
                Call Print様式第四_Body１(iData, pdList)
                Call Print様式第四_Body２_Left(iData, pdList)
                Call Print様式第四_Body２_Right(iData, pdList)
                Call Print様式第四_Footer(iData, pdList)
                pdListOfList.Add(pdList)
                ' Keeps the count in step with the report branch, so page numbers continue across
                ' a mix of older and newer claims.
                pageカウント = pageカウント + 1
            End If

            ' The debug page follows each claim in pdListOfList for both branches and does not
            ' advance pageカウント.
            If PropIni.IsDebug_医療_精神科療養費表示 Then s_PrintV5Data_Debug中(iData, pdListOfList)
        Next
    End Sub

#End Region
End Class
