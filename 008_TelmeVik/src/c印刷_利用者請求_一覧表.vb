''' <summary>
''' Portrait list of the month's user invoices (利用者請求 screen, 請求一覧表印刷): one row per
''' invoice with the insured share, full self-pay, non-insured and incidental charges and the
''' total, 40 rows a page and the grand total on the last page; the pages replace
''' m印刷処理.PrintDataListOfList. With Is支払方法_対応 the rows are taken in the order given
''' (sorted by payment method), each payment method starts a new page and ends with its own
''' subtotal.
''' </summary>
Public Class c印刷_利用者請求_一覧表

    ''' <summary>Set by the caller before each print: group the list by payment method.</summary>
    Public Shared Is支払方法_対応 As Boolean = False
    ''' <summary>Date printed in the heading.</summary>
    Public Shared 印刷_請求日 As Date

    ''' <summary>
    ''' Each row is 58 high and the first detail row starts at 330, so the heading row sits at 272
    ''' and row 39, the last of a page, at 330 + 39*58 = 2592.
    ''' </summary>
    Private Const 行数 As Integer = 40
    Private Const 行高 As Integer = 58
    Private Const 明細Top As Integer = 330
    ''' <summary>
    ''' These three arrays are parallel, one entry per column. Each column starts where the previous
    ''' one ends (40+100=140, 140+560=700, …, 1540+260=1800). Columns 2 to 6 show 金額(0) to 金額(4).
    ''' </summary>
    Private Shared ReadOnly 列Left As Integer() = {40, 140, 700, 910, 1120, 1330, 1540}
    Private Shared ReadOnly 列幅 As Integer() = {100, 560, 210, 210, 210, 210, 260}
    Private Shared ReadOnly 見出し As String() = {"No", "氏名", "保険分", "全額自費", "保険外", "付帯", "請求額"}

    ''' <summary>
    ''' The shared page list is replaced on every call. Subtotal rows and total rows take up row
    ''' slots just like detail rows. The two arrays hold the five amounts in column order.
    ''' </summary>
    Public Sub Exec利用者請求一覧表_印刷(ByVal i対象年月YYYYMM As Integer, ByVal i請求書List As List(Of cデータ_請求_利用者請求書), ByVal i利用者List As List(Of c請求_利用者情報))
        m印刷処理.PrintDataListOfList = New List(Of List(Of c印刷_Cell))
        Dim 総合計(4) As Integer
        Dim 小計(4) As Integer
        Dim page As List(Of c印刷_Cell) = Nothing
        Dim 行 As Integer = 0
        Dim No As Integer = 0
        Dim 現在の支払方法 As String = Nothing
        For Each s As cデータ_請求_利用者請求書 In i請求書List
            Dim 支払方法 As String = 支払方法Of(s, i利用者List)
            ' 支払方法Of never returns "", so the first invoice always counts as a change. Because
            ' page is still Nothing for that invoice, no subtotal is written for it. On later
            ' changes, the previous group's subtotal goes on its current page, and clearing page
            ' forces a new page for the next group.
            If Is支払方法_対応 AndAlso page IsNot Nothing AndAlso 支払方法 <> 現在の支払方法 Then
                合計行(page, 行, 現在の支払方法 & " 小計", 小計)
                page = Nothing
            End If
            If page Is Nothing OrElse 行 >= 行数 Then
                page = 新ページ(i対象年月YYYYMM, If(Is支払方法_対応, 支払方法, ""))
                行 = 0
            End If
            ' The subtotal restarts for each group. 総合計 keeps running across all groups.
            If Is支払方法_対応 AndAlso 支払方法 <> 現在の支払方法 Then
                現在の支払方法 = 支払方法
                小計 = New Integer(4) {}
            End If
            ' No runs across every page and group. At the end it gives the count shown in the
            ' grand total.
            No += 1
            Dim 金額 As Integer() = {s.合計_利用者負担額_保険請求分, s.合計_利用者負担額_全額自費分, s.合計_利用者_保険外課金分, s.合計_利用者_付帯サービス, s.合計_請求額}
            For i As Integer = 0 To 4
                総合計(i) += 金額(i)
                小計(i) += 金額(i)
            Next
            明細行(page, 行, CStr(No), s.氏名, 金額)
            行 += 1
        Next
        ' An empty invoice list still produces one page, with a "合計 0名" total of zeros.
        If page Is Nothing Then page = 新ページ(i対象年月YYYYMM, "")
        If Is支払方法_対応 AndAlso 現在の支払方法 IsNot Nothing Then
            ' The closing subtotal and the grand total each get a new page when the current page
            ' already holds 40 rows.
            If 行 >= 行数 Then page = 新ページ(i対象年月YYYYMM, 現在の支払方法) : 行 = 0
            合計行(page, 行, 現在の支払方法 & " 小計", 小計)
            行 += 1
        End If
        If 行 >= 行数 Then page = 新ページ(i対象年月YYYYMM, "") : 行 = 0
        合計行(page, 行, "合計 " & No & "名", 総合計)
    End Sub

    ''' <summary>The payment method of the invoice's user, "その他" when it is blank.</summary>
    Private Shared Function 支払方法Of(ByVal s As cデータ_請求_利用者請求書, ByVal i利用者List As List(Of c請求_利用者情報)) As String
        ' The invoice's own payment method is used unless an entry for the same user exists. The
        ' first such entry overrides it, even when that entry is blank. A blank result then
        ' becomes "その他".
        Dim ret As String = s.請求_お支払い方法
        If i利用者List IsNot Nothing Then
            For Each r As c請求_利用者情報 In i利用者List
                If r.FK_利用者 = s.FK_利用者 Then ret = r.利用者請求書_お支払い方法 : Exit For
            Next
        End If
        Return If(ret = "", "その他", ret)
    End Function

    ''' <summary>
    ''' The page is added to the shared list before it is filled, so pages print in the order they
    ''' are created.
    ''' </summary>
    Private Shared Function 新ページ(ByVal i対象年月YYYYMM As Integer, ByVal i支払方法 As String) As List(Of c印刷_Cell)
        Dim page As New List(Of c印刷_Cell)
        m印刷処理.PrintDataListOfList.Add(page)
        文字(page, "利 用 者 請 求 一 覧 表", 0, 120, 1900, 80, 14, True, en.印刷セル_テキスト印刷位置.センター)
        文字(page, fc.d日付関係.和暦YM(fc.d日付関係.西暦YM_Int2Date月初(i対象年月YYYYMM)) & "分", 40, 220, 600, 50, 10, False, en.印刷セル_テキスト印刷位置.左寄せ)
        If i支払方法 <> "" Then 文字(page, "お支払い方法：" & i支払方法, 660, 220, 700, 50, 10, False, en.印刷セル_テキスト印刷位置.左寄せ)
        文字(page, "請求日：" & fc.d日付関係.和暦YMD(印刷_請求日, True), 1400, 220, 400, 50, 10, False, en.印刷セル_テキスト印刷位置.右寄せ)
        ' The gray heading row sits one row height above 明細Top.
        For i As Integer = 0 To 見出し.Length - 1
            Dim c As New c印刷_Cell
            With c
                .FontName = "ＭＳ ゴシック" : .Fontsize = 9 : .Text1 = 見出し(i)
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター : .TextAlignV = en.印刷セル_テキスト印刷位置.センター
                .BackColor = System.Drawing.Color.FromArgb(212, 212, 212)
                .left = 列Left(i) : .top = 明細Top - 行高 : .width = 列幅(i) : .height = 行高
            End With
            page.Add(c)
        Next
        Return page
    End Function

    ''' <summary>
    ''' The row is drawn at 明細Top + i行 * 行高, and each of the seven columns appends one cell. Amounts
    ''' use "#,0", so 12345 prints as "12,345". i金額 needs at least five entries.
    ''' </summary>
    Private Shared Sub 明細行(ByVal page As List(Of c印刷_Cell), ByVal i行 As Integer, ByVal iNo As String, ByVal i氏名 As String, ByVal i金額 As Integer())
        Dim top As Integer = 明細Top + i行 * 行高
        For i As Integer = 0 To 見出し.Length - 1
            Dim c As New c印刷_Cell
            With c
                .FontName = "ＭＳ ゴシック" : .Fontsize = 9
                Select Case i
                    Case 0 : .Text1 = iNo : .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                    Case 1 : .Text1 = i氏名 : .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                    Case Else : .Text1 = Format(i金額(i - 2), "#,0") : .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                End Select
                .TextAlignV = en.印刷セル_テキスト印刷位置.センター
                .left = 列Left(i) : .top = top : .width = 列幅(i) : .height = 行高
            End With
            page.Add(c)
        Next
    End Sub

    Private Shared Sub 合計行(ByVal page As List(Of c印刷_Cell), ByVal i行 As Integer, ByVal i見出し As String, ByVal i金額 As Integer())
        明細行(page, i行, "", i見出し, i金額)
        ' This relies on 明細行 having just appended 見出し.Length cells. The last seven cells are
        ' therefore the total row, which is restyled bold on a lighter gray.
        For i As Integer = page.Count - 見出し.Length To page.Count - 1
            page(i).FontBold = True
            page(i).BackColor = System.Drawing.Color.FromArgb(235, 235, 235)
        Next
    End Sub

    Private Shared Sub 文字(ByVal page As List(Of c印刷_Cell), ByVal iText As String, ByVal x As Integer, ByVal y As Integer, ByVal w As Integer, ByVal h As Integer, ByVal size As Integer, ByVal bold As Boolean, ByVal align As en.印刷セル_テキスト印刷位置)
        Dim c As New c印刷_Cell
        With c
            .FontName = "ＭＳ ゴシック" : .Fontsize = size : .FontBold = bold : .Text1 = iText
            .TextAlignH = align : .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            ' Heading labels have no frame and are bottom-aligned within their box.
            .NoFrame = True
            .left = x : .top = y : .width = w : .height = h
        End With
        page.Add(c)
    End Sub
End Class
