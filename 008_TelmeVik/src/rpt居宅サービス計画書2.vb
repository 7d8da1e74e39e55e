' Builds the second sheet of a home care service plan as a landscape report from one plan object.
' The constructor fills the header and footer fields. It then wraps each detail row into eight
' column texts of fixed character widths and pads them to a shared line count, putting each goal's
' period under its goal. Unless a setting forbids it, rows that cross the 30-line page are cut
' into page-sized chunks. 行の作成 then places text boxes and border shapes at absolute positions, and
' the footer events use a page counter to size the consent subreport and show the delivery-date
' fields.
Imports FcReports.m印刷処理
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document

Public Class rpt居宅サービス計画書2
    Inherits FcReports.AbstractRptFc標準フォーマット_横_HF無し
    ''' <summary>
    ''' The constructor collects the detail text boxes and border shapes generated by 行の作成 here, and
    ''' adds them to Detail only after all rows are laid out.
    ''' </summary>
    Private コントロールリスト_Detail As New List(Of DataDynamics.ActiveReports.ARControl)
    Private mIs署名捺印欄計画書1のみ As Boolean = False
    ''' <summary>
    ''' Set when the signature setting is 1 or 3; PageFooter1_Format reads it to keep the consent
    ''' subreport hidden on every page.
    ''' </summary>
    Private mIs同意欄非表示 As Boolean = False
    ''' <summary>
    ''' Designed height of the consent subreport, captured before any page changes it, so
    ''' PageFooter1_Format can restore it after BeforePrint has set it to 0 on an earlier page.
    ''' </summary>
    Private mSr同意欄_高さ As Single
    ''' <summary>
    ''' Height of one printed text line; each box is this times its line count, and the
    ''' constructor's note asks designer text tops to be whole multiples of it.
    ''' </summary>
    Private 高さ_1行 As Single = 0.157F
    ''' <summary>
    ''' Page capacity in text lines, used both when splitting rows in the constructor and when
    ''' inserting page breaks in 行の作成.
    ''' </summary>
    Private 行数_1ページ As Integer = 30
    ''' <summary>
    ''' Incremented on each footer BeforePrint and compared with the page total to recognise the
    ''' last page.
    ''' </summary>
    Private PageFooter_beforePrint_count As Integer = 0

    Public Sub New(Optional ByVal c計画書1 As cデータ_計画書_計画書1 = Nothing, Optional ByVal Is事業所控 As Boolean = False, Optional ByVal Is署名捺印欄計画書1のみ As Boolean = False)

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' Stored before the early exit so the footer logic sees the flag even when no plan data is
        ' given.
        mIs署名捺印欄計画書1のみ = Is署名捺印欄計画書1のみ
        mSr同意欄_高さ = sr_同意欄.Height
        ' Without plan data no header, rows or consent subreport are set up, and the report keeps
        ' its designer defaults.
        If c計画書1 Is Nothing Then Exit Sub
        Dim c As c複数行, 複数行集 As List(Of List(Of c複数行)), i行数 As Integer, 複数行(3) As String, x As List(Of c複数行)

        With c計画書1
            '表題----------------------------------------------------------------------
            If .Is小規模多機能計画 Then
                txtH_タイトル.Text = "小規模多機能型居宅介護サービス計画書（２）"
                If fc.Is複合型サービス版_認証済み Then
                    txtH_タイトル.Text = "複合型サービス　サービス計画書（２）"
                End If
                If InStr(.介護区分, "要支援") > 0 Then
                    txtH_タイトル.Text = "介護予防" & txtH_タイトル.Text
                End If
            Else
                txtH_タイトル.Text = "居宅サービス計画書（２）"
            End If
            If PropIni.計画書_居宅_事業所用 Then txtH_見出し2.Text = IIf(Is事業所控, "事業所控", "利用者控")

            ' The outer creation date prints if the setting allows a blank date or a date is
            ' stored; an empty date prints the blank 年月日 template, otherwise the Japanese-era
            ' date.
            If PropRes.印刷設定_居宅サービス計画_枠外作成年月日_未入力でも印刷 OrElse Not isNullDate(PropRes.印刷設定_居宅サービス計画_枠外作成年月日) Then
                If isNullDate(PropRes.印刷設定_居宅サービス計画_枠外作成年月日) Then
                    txtH_作成年月日.Text = "作成年月日　　　年　　月　　日"
                Else
                    txtH_作成年月日.Text = "作成年月日　" & fc.d日付関係.和暦YMD(PropRes.印刷設定_居宅サービス計画_枠外作成年月日, False)
                End If
            Else
                txtH_作成年月日.Visible = False
            End If


            Dim pSimei As String = m印刷処理.ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, mCashManager.Get利用者情報(.FK_利用者).simei, 0)

            ' Names longer than 8 characters are printed in 8pt instead of 11pt so they fit the
            ' box.
            If Len(pSimei) > 8 Then
                Dim p空白位置 As Integer = 0
                If InStr(pSimei, " ") > 0 Then
                    p空白位置 = InStr(pSimei, " ")
                Else
                    p空白位置 = 8
                End If
                txt利用者.Font = New Font("ＭＳ ゴシック", 8)
                txt利用者.Text = Mid(pSimei, 1, p空白位置) & Mid(pSimei, p空白位置 + 1)
                txt利用者.VerticalAlignment = VerticalTextAlignment.Bottom
            Else
                txt利用者.Font = New Font("ＭＳ ゴシック", 11)
                txt利用者.Text = pSimei
                txt利用者.VerticalAlignment = VerticalTextAlignment.Bottom
            End If

            lbl作成者.Text = mCashManager.Get職員情報(.計画作成者コード).氏名
            lbl被保険者番号.Text = m印刷処理.ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, .被保険者番号, 0)
            If Not isNullDate(.S計画変更日) Then lbl計画書変更日.Text = fc.d日付関係.和暦YMD(.S計画変更日, False)
            If Not isNullDate(.初回計画作成日) Then lbl計画書作成日.Text = fc.d日付関係.和暦YMD(.初回計画作成日, False)
            If Not isNullDate(.有効FROM) Then lbl認定有効日_開始.Text = fc.d日付関係.和暦YMD(.有効FROM, False)
            If Not isNullDate(.有効TO) Then lbl認定有効日_終了.Text = fc.d日付関係.和暦YMD(.有効TO, False)

            Dim j地域包括番号 As String = ""
            Dim j居宅番号 As String = ""
            Dim j事業所名 As String = ""
            Call mCashManager.Get自社情報_JigyosyoNo(43, j居宅番号, j地域包括番号, j事業所名, False, False, "", "")
            Txtフッタ左.Text = "居宅介護支援事業者："
            Dim j事業所() As cCashJigyosyo = mCashManager.mJigyosyoJoho_V2
            ' Takes the first cached office that is responsible for service code 43 and whose
            ' office number equals the plan's support office number, and appends its individual
            ' name to the footer label; with no match the label keeps only its prefix.
            For Each jc As cCashJigyosyo In j事業所
                If jc IsNot Nothing Then
                    If jc.PK_サービス事業者 <> "" Then
                        If jc.GetTantoService(43) Then
                            If c計画書1.支援事業所_番号 = jc.事業所番号 Then
                                Txtフッタ左.Text &= jc.GetKobetuMeisyo(43)
                                Exit For
                            End If
                        End If
                    End If
                End If
            Next
            Txtフッタ左.Visible = True
        End With

        複数行集 = New List(Of List(Of c複数行))
        x = New List(Of c複数行)
        c = New c複数行
        i行数 = 0

        '------------------------------------------------------------------------------------------
        'c複数行を使う場合は、必ず行数を設定してください。MakeSentence()関数で、自動で設定されます。
        'txt***.top  = 高さ_1行の整数倍にしてください。
        '------------------------------------------------------------------------------------------

        For Each lp計画書2詳細 As cデータ_計画書2_詳細 In c計画書1.計画書2_詳細行データ
            x = New List(Of c複数行)

            ' Holds each column's needed line count; the row's height is the largest of the eight.
            Dim tmp(7) As Integer
            i行数 = 0
            Dim i As Integer = 0

            c = New c複数行
            ' Each MakeSentence result is used from index 1 on, since テキスト生成 skips element 0 and
            ' line counts are Length - 1; the numbers are the column widths in characters.
            c.本文 = m印刷処理.MakeSentence(lp計画書2詳細.課題_見出し & vbCrLf & vbCrLf & lp計画書2詳細.課題, 14, vbCrLf, False)
            tmp(0) = c.本文.Length

            x.Add(c)
            c = New c複数行
            c.本文 = m印刷処理.MakeSentence(lp計画書2詳細.長期目標, 13, vbCrLf, False)
            ' Both goal columns reserve two extra entries for the goal period lines written below.
            tmp(1) = c.本文.Length + 2

            x.Add(c)
            c = New c複数行
            c.本文 = m印刷処理.MakeSentence(lp計画書2詳細.短期目標, 13, vbCrLf, False)
            tmp(2) = c.本文.Length + 2
            x.Add(c)
            c = New c複数行
            c.本文 = m印刷処理.MakeSentence(lp計画書2詳細.サービス内容, 15, vbCrLf, False)
            tmp(3) = c.本文.Length
            x.Add(c)
            c = New c複数行
            c.本文 = m印刷処理.MakeSentence(lp計画書2詳細.サービス種別, 8, vbCrLf, False)
            tmp(4) = c.本文.Length
            x.Add(c)
            c = New c複数行
            c.本文 = m印刷処理.MakeSentence(lp計画書2詳細.提供事業所, 8, vbCrLf, False)
            tmp(5) = c.本文.Length
            x.Add(c)
            c = New c複数行
            c.本文 = m印刷処理.MakeSentence(lp計画書2詳細.頻度, 3, vbCrLf, False)
            tmp(6) = c.本文.Length
            x.Add(c)
            c = New c複数行
            c.本文 = m印刷処理.MakeSentence(lp計画書2詳細.期間, 3, vbCrLf, False)
            tmp(7) = c.本文.Length
            x.Add(c)

            ' Example: issue text returning Length 5, long goal Length 3 (3 + 2 = 5) and others
            ' shorter give i行数 = 5, so every column prints four lines.
            For Each p As Integer In tmp
                If p > i行数 Then
                    i行数 = p
                End If
            Next
            ' 行数 is the printable line count, and the page split loop uses it as its end.
            For Each cc As c複数行 In x
                cc.行数 = i行数 - 1
            Next
            For Each cc As c複数行 In x
                ' Pads or trims every column to upper bound i行数 - 1, so all eight arrays share one
                ' length and the row prints as one height.
                ReDim Preserve cc.見出し(i行数 - 1)
                ReDim Preserve cc.本文(i行数 - 1)
                'サービス計画書1に期間を含める場合
                If i = 1 Then
                    複数行 = m印刷処理.MakeSentence(lp計画書2詳細.長期目標_期間, 13, vbCrLf, False)
                    ' Ensures indices 1 and 2 exist so a period of fewer than two lines still
                    ' fills both slots, with Nothing for the missing part.
                    ReDim Preserve 複数行(3)
                    ' The leading vbCr marks the first period line; 行の作成 looks for it to draw a
                    ' separate period box, and テキスト生成 strips it when printing.
                    cc.本文(i行数 - 2) = vbCr & 複数行(1)
                    cc.本文(i行数 - 1) = 複数行(2)
                ElseIf i = 2 Then
                    複数行 = m印刷処理.MakeSentence(lp計画書2詳細.短期目標_期間, 13, vbCrLf, False)
                    ReDim Preserve 複数行(2)
                    cc.本文(i行数 - 2) = vbCr & 複数行(1)
                    cc.本文(i行数 - 1) = 複数行(2)
                End If
                i += 1
            Next
            複数行集.Add(x)
        Next

        ' When rows must not break across pages, each row is laid out whole and 行の作成 alone inserts
        ' page breaks before rows that do not fit.
        If PropIni.計画書_計画書2行中改ページしない Then
            Dim s As SizeF

            s = 行の作成(複数行集, コントロールリスト_Detail)
            Detail.Height = s.Height + 0.01

        Else

            Dim s As SizeF
            Dim list_複数行 As New List(Of List(Of c複数行))
            ' Lines already used on the current page, carried across rows.
            Dim i行 As Integer = 0

            For Each x1 As List(Of c複数行) In 複数行集

                ' Printable line count of this row, the same for all eight columns after padding.
                Dim n項目の行数 As Integer = x1(0).本文.Length - 1

                If i行 + n項目の行数 > 行数_1ページ Then

                    Dim x1_next As New List(Of c複数行)
                    For i As Integer = 0 To 7
                        ' Upper bound 30 - i行 gives that many printable entries after the unused
                        ' element 0; copying from index 1 keeps element 0 unused in the chunk too.
                        Dim s複数行(行数_1ページ - i行) As String
                        Array.Copy(x1(i).本文, 1, s複数行, 1, s複数行.Length - 1)
                        Dim c分割 As New c複数行
                        c分割.本文 = s複数行
                        x1_next.Add(c分割)
                    Next
                    list_複数行.Add(x1_next)


                    ' j列 counts how many printable lines of the row have been emitted so far.
                    Dim j列 = 行数_1ページ - i行
                    Do Until j列 >= x1(0).行数
                        x1_next = New List(Of c複数行)
                        Dim n列数 As Integer
                        ' Lines left in the row, capped at a full page.
                        n列数 = x1(0).行数 - j列
                        If n列数 > 行数_1ページ Then
                            n列数 = 行数_1ページ
                        End If
                        For i As Integer = 0 To 7
                            Dim s複数行(n列数) As String
                            Array.Copy(x1(i).本文, j列 + 1, s複数行, 1, s複数行.Length - 1)
                            Dim c分割 As New c複数行
                            c分割.本文 = s複数行
                            x1_next.Add(c分割)
                        Next
                        j列 += n列数
                        list_複数行.Add(x1_next)
                    Loop

                    ' The final chunk's length is what remains on the new page; a total that ends
                    ' exactly on a page boundary gives 0.
                    i行 = (i行 + n項目の行数) Mod 行数_1ページ

                Else
                    i行 += n項目の行数
                    list_複数行.Add(x1)
                    ' A row that fills the page exactly resets the count, so the next row starts a
                    ' new page.
                    If i行 = 行数_1ページ Then
                        i行 = 0
                    End If
                End If


            Next
            s = 行の作成(list_複数行, コントロールリスト_Detail)
            Detail.Height = s.Height + 0.01
        End If


        For Each lp In コントロールリスト_Detail
            ' Adds the generated text boxes and shapes to Detail; the page breaks were already
            ' added there directly by 行の作成.
            Me.Detail.Controls.Add(lp)
        Next

        If mIs署名捺印欄計画書1のみ = False Then
            ' Settings 0 and 2 load the consent subreport with the stored consent text, and 1 and
            ' 3 hide it; other values, or the plan-1-only signature flag, leave the designed
            ' subreport as it is.
            Select Case PropIni.計画書_居宅_署名欄
                Case 0, 2
                    Dim sr As New rpt_s居宅サービス居閏_同意欄_同意(PropRes.Dlg計画書_利用者同意欄の文章)
                    sr_同意欄.Report = sr
                Case 1, 3
                    sr_同意欄.Visible = False
                    mIs同意欄非表示 = True
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Stacks the rows top to bottom from Detail_Height 0, placing the eight columns left to right
    ''' at the header boxes' widths, each with a text box and a border rectangle. It returns the
    ''' total width and height so the caller can size Detail.
    ''' </summary>
    Private Function 行の作成(ByVal GyoList As List(Of List(Of c複数行)), ByRef コントロールリスト As List(Of ARControl)) As SizeF
        Dim x_padding As Single = 1
        Dim Detail_Height As Single = 0
        Dim 印字開始位置_左 As Single = txt課題H.Left
        Dim old_item_lineCount As Integer = 0
        Dim item_count As Integer = 0
        For Each 行 As List(Of c複数行) In GyoList
            '-------------------------------
            印字開始位置_左 = txt課題H.Left
            item_count += 1
            ' Printable lines of this row or chunk; element 0 of each array is not counted.
            Dim item_lineCount As Integer = 行(0).本文.Length - 1
            Dim テキストボックスの高さ As Single
            テキストボックスの高さ = 高さ_1行 * item_lineCount

            ' A page break is inserted before any item except the first when the previous page
            ' ended full (counter 0) or this item would overflow 30 lines. The 0.01 step keeps the
            ' break below the previous box's bottom.
            If (old_item_lineCount = 0 AndAlso item_count <> 1) OrElse (old_item_lineCount + item_lineCount > 行数_1ページ AndAlso item_count <> 1) Then
                old_item_lineCount = item_lineCount
                Dim pageBreak As New DataDynamics.ActiveReports.PageBreak
                Detail_Height += 0.01
                pageBreak.Top = Detail_Height
                Me.Detail.Controls.Add(pageBreak)
            Else
                old_item_lineCount += item_lineCount
            End If

            ' Wraps the counter when an item ends a page exactly or overflows it, for example 25 +
            ' 5 becomes 0, so the next item starts a new page.
            If old_item_lineCount >= 行数_1ページ Then
                old_item_lineCount = old_item_lineCount Mod 行数_1ページ
            End If
            '-------------------------------

            コントロールリスト.Add(テキスト生成(行(0).本文, 印字開始位置_左, Detail_Height, txt課題H.Width, テキストボックスの高さ))
            コントロールリスト.Add(罫線生成(印字開始位置_左, Detail_Height, txt課題H.Width, テキストボックスの高さ))
            印字開始位置_左 += txt課題H.Width


            ' When the second-last entry carries the vbCr marker, the last two lines are the goal
            ' period. The body box is two lines shorter and a separate two-line box with its own
            ' border sits beneath it.
            If 行(1).本文.Length > 2 AndAlso 行(1).本文(行(1).本文.Length - 2) IsNot Nothing AndAlso 行(1).本文(行(1).本文.Length - 2).Contains(vbCr) Then
                Dim Ary_line As String() = New String(行(1).本文.Length - 3) {}
                Dim Ary_item As String() = New String(2) {}
                Array.Copy(行(1).本文, Ary_line, Ary_line.Length)
                ' Copies three entries starting one before the period lines, because テキスト生成 skips
                ' element 0 and so prints exactly the two period lines.
                Array.Copy(行(1).本文, Ary_line.Length - 1, Ary_item, 0, 3)
                コントロールリスト.Add(テキスト生成(Ary_line, 印字開始位置_左, Detail_Height, txt長期目標H.Width, テキストボックスの高さ - 高さ_1行 * 2))
                コントロールリスト.Add(テキスト生成(Ary_item, 印字開始位置_左, Detail_Height + テキストボックスの高さ - 高さ_1行 * 2, txt長期目標H.Width, 高さ_1行 * 2))
                コントロールリスト.Add(罫線生成(印字開始位置_左, Detail_Height, txt長期目標H.Width, テキストボックスの高さ - 高さ_1行 * 2))
                コントロールリスト.Add(罫線生成(印字開始位置_左, Detail_Height + テキストボックスの高さ - 高さ_1行 * 2, txt長期目標H.Width, 高さ_1行 * 2))
            ElseIf 行(1).本文.Length > 2 AndAlso 行(1).本文(行(1).本文.Length - 1) IsNot Nothing AndAlso 行(1).本文(行(1).本文.Length - 1).Contains(vbCr) Then
                ' Marker on the last entry, as when a page split leaves only the first period line
                ' in this chunk; the period box is then one line high.
                Dim Ary_line As String() = New String(行(1).本文.Length - 2) {}
                Dim Ary_item As String() = New String(1) {}
                Array.Copy(行(1).本文, Ary_line, Ary_line.Length)
                Array.Copy(行(1).本文, Ary_line.Length - 1, Ary_item, 0, 2)
                コントロールリスト.Add(テキスト生成(Ary_line, 印字開始位置_左, Detail_Height, txt長期目標H.Width, テキストボックスの高さ - 高さ_1行))
                コントロールリスト.Add(テキスト生成(Ary_item, 印字開始位置_左, Detail_Height + テキストボックスの高さ - 高さ_1行, txt長期目標H.Width, 高さ_1行))
                コントロールリスト.Add(罫線生成(印字開始位置_左, Detail_Height, txt長期目標H.Width, テキストボックスの高さ - 高さ_1行))
                コントロールリスト.Add(罫線生成(印字開始位置_左, Detail_Height + テキストボックスの高さ - 高さ_1行, txt長期目標H.Width, 高さ_1行))
            Else
                コントロールリスト.Add(テキスト生成(行(1).本文, 印字開始位置_左, Detail_Height, txt長期目標H.Width, テキストボックスの高さ))
                コントロールリスト.Add(罫線生成(印字開始位置_左, Detail_Height, txt長期目標H.Width, テキストボックスの高さ))
            End If
            印字開始位置_左 += txt長期目標H.Width


            ' Same period layout as the long-term goal column, applied to the short-term goal
            ' column.
            If 行(2).本文.Length > 2 AndAlso 行(2).本文(行(2).本文.Length - 2) IsNot Nothing AndAlso 行(2).本文(行(2).本文.Length - 2).Contains(vbCr) Then
                Dim Ary_line As String() = New String(行(2).本文.Length - 3) {}
                Dim Ary_item As String() = New String(2) {}
                Array.Copy(行(2).本文, Ary_line, Ary_line.Length)
                Array.Copy(行(2).本文, Ary_line.Length - 1, Ary_item, 0, 3)
                コントロールリスト.Add(テキスト生成(Ary_line, 印字開始位置_左, Detail_Height, txt短期目標H.Width, テキストボックスの高さ - 高さ_1行 * 2))
                コントロールリスト.Add(テキスト生成(Ary_item, 印字開始位置_左, Detail_Height + テキストボックスの高さ - 高さ_1行 * 2, txt短期目標H.Width, 高さ_1行 * 2))
                コントロールリスト.Add(罫線生成(印字開始位置_左, Detail_Height, txt短期目標H.Width, テキストボックスの高さ - 高さ_1行 * 2))
                コントロールリスト.Add(罫線生成(印字開始位置_左, Detail_Height + テキストボックスの高さ - 高さ_1行 * 2, txt短期目標H.Width, 高さ_1行 * 2))
            ElseIf 行(1).本文.Length > 2 AndAlso 行(2).本文(行(2).本文.Length - 1) IsNot Nothing AndAlso 行(2).本文(行(2).本文.Length - 1).Contains(vbCr) Then
                Dim Ary_line As String() = New String(行(2).本文.Length - 2) {}
                Dim Ary_item As String() = New String(1) {}
                Array.Copy(行(2).本文, Ary_line, Ary_line.Length)
                Array.Copy(行(2).本文, Ary_line.Length - 1, Ary_item, 0, 2)
                コントロールリスト.Add(テキスト生成(Ary_line, 印字開始位置_左, Detail_Height, txt短期目標H.Width, テキストボックスの高さ - 高さ_1行))
                コントロールリスト.Add(テキスト生成(Ary_item, 印字開始位置_左, Detail_Height + テキストボックスの高さ - 高さ_1行, txt短期目標H.Width, 高さ_1行))
                コントロールリスト.Add(罫線生成(印字開始位置_左, Detail_Height, txt短期目標H.Width, テキストボックスの高さ - 高さ_1行))
                コントロールリスト.Add(罫線生成(印字開始位置_左, Detail_Height + テキストボックスの高さ - 高さ_1行, txt短期目標H.Width, 高さ_1行))
            Else
                コントロールリスト.Add(テキスト生成(行(2).本文, 印字開始位置_左, Detail_Height, txt短期目標H.Width, テキストボックスの高さ))
                コントロールリスト.Add(罫線生成(印字開始位置_左, Detail_Height, txt短期目標H.Width, テキストボックスの高さ))
            End If
            印字開始位置_左 += txt短期目標H.Width

            コントロールリスト.Add(テキスト生成(行(3).本文, 印字開始位置_左, Detail_Height, txtサービス内容H.Width, テキストボックスの高さ))
            コントロールリスト.Add(罫線生成(印字開始位置_左, Detail_Height, txtサービス内容H.Width, テキストボックスの高さ))
            印字開始位置_左 += txtサービス内容H.Width

            コントロールリスト.Add(テキスト生成(行(4).本文, 印字開始位置_左, Detail_Height, txtサービス種別H.Width, テキストボックスの高さ))
            コントロールリスト.Add(罫線生成(印字開始位置_左, Detail_Height, txtサービス種別H.Width, テキストボックスの高さ))
            印字開始位置_左 += txtサービス種別H.Width

            コントロールリスト.Add(テキスト生成(行(5).本文, 印字開始位置_左, Detail_Height, txtサービス事業所H.Width, テキストボックスの高さ))
            コントロールリスト.Add(罫線生成(印字開始位置_左, Detail_Height, txtサービス事業所H.Width, テキストボックスの高さ))
            印字開始位置_左 += txtサービス事業所H.Width


            コントロールリスト.Add(テキスト生成(行(6).本文, 印字開始位置_左, Detail_Height, txt頻度H.Width, テキストボックスの高さ))
            コントロールリスト.Add(罫線生成(印字開始位置_左, Detail_Height, txt頻度H.Width, テキストボックスの高さ))
            印字開始位置_左 += txt頻度H.Width

            コントロールリスト.Add(テキスト生成(行(7).本文, 印字開始位置_左, Detail_Height, txt期間H.Width, テキストボックスの高さ))
            コントロールリスト.Add(罫線生成(印字開始位置_左, Detail_Height, txt期間H.Width, テキストボックスの高さ))
            印字開始位置_左 += txt期間H.Width
            ' The next row starts directly below this one, since all columns share the row height.
            Detail_Height += テキストボックスの高さ
        Next
        ' Width is the right edge of the last column; the caller uses only the height.
        Dim s As New SizeF(印字開始位置_左, Detail_Height)

        Return s

    End Function

    ''' <summary>
    ''' Builds a fixed-size, non-growing, non-wrapping 9pt text box at the given position. Entries
    ''' from index 1 on are joined with vbCrLf, and the vbCr period marker is removed from the first
    ''' line.
    ''' </summary>
    Private Function テキスト生成(ByVal 本文() As String, ByVal 印字開始位置_左 As Single, ByVal 印字開始位置_上 As Single, ByVal 幅 As Single, ByVal 行の高さ As Single) As TextBox
        Dim t As New TextBox
        t.Left = 印字開始位置_左
        t.Top = 印字開始位置_上
        t.Width = 幅
        t.Height = 行の高さ
        t.CanGrow = False
        t.WordWrap = False
        t.Font = New Font("ＭＳ ゴシック", 9)
        t.Alignment = TextAlignment.Left
        t.VerticalAlignment = VerticalTextAlignment.Top
        t.LineSpacing = 2
        t.CharacterSpacing = 0
        t.Padding = New PaddingEx(1, 1, 1, 0)
        t.Border.Style = DataDynamics.ActiveReports.BorderLineStyle.None

        ' An array with no entry past index 0 leaves the text unset.
        If 本文.Length > 1 Then
            t.Text = (本文(1) & "").Replace(vbCr, "")
        End If

        For i = 2 To 本文.Length - 1
            t.Text &= (vbCrLf & 本文(i))
        Next
        Return t
    End Function
    ''' <summary>
    ''' A solid rectangle matching a text box's bounds, drawn with the thinnest line weight as that
    ''' cell's border.
    ''' </summary>
    Private Function 罫線生成(ByVal 印字開始位置_左 As Single, ByVal 印字開始位置_上 As Single, ByVal 幅 As Single, ByVal 行の高さ As Single) As Shape
        Dim s As New Shape
        s.Left = 印字開始位置_左
        s.Top = 印字開始位置_上
        s.Width = 幅
        s.Height = 行の高さ
        s.LineWeight = 0
        s.LineStyle = LineStyle.Solid
        Return s
    End Function
    Private Sub PageFooter1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter1.Format
        ' Unless the signature option hid it, the subreport is made visible with its designed height
        ' each time the footer is laid out. BeforePrint then decides its height per page.
        sr_同意欄.Visible = Not mIs同意欄非表示
        sr_同意欄.Height = mSr同意欄_高さ

    End Sub
    ''' <summary>
    ''' Treats the footer whose call count equals the page total in Txt最大ページ as the last page, so
    ''' that text must hold an integer by then. Only there is the consent subreport kept at its
    ''' restored height, and elsewhere it is collapsed.
    ''' </summary>
    Private Sub PageFooter1_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter1.BeforePrint
        PageFooter_beforePrint_count += 1

        Dim s利用者控 As Boolean = False
        If PageFooter_beforePrint_count = CInt(Me.Txt最大ページ.Text) Then
            If mIs署名捺印欄計画書1のみ = False Then
                ' Setting 0 shows the consent box and delivery dates, 1 shows only the dates, 2
                ' only the consent box; other values show neither.
                Select Case PropIni.計画書_居宅_署名欄
                    Case 0
                        sr_同意欄.Visible = True
                        s利用者控 = True
                    Case 1
                        s利用者控 = True
                    Case 2
                        sr_同意欄.Visible = True
                End Select
            End If

        Else
            ' Collapsing the height and disabling growth keeps the consent area from taking space
            ' on pages before the last.
            sr_同意欄.Height = 0
            sr_同意欄.CanGrow = False
        End If
        ' The delivery-date text boxes and their shapes are shown together, only when the
        ' last-page setting asked for them.
        For Each lp As ARControl In {txt交付_交付日Ｔ1, txt交付_交付日Ｔ2, txt交付_交付日Ｔ3, txt交付_交付日Ｔ4, s_交付_交付日Ｔ1, s_交付_交付日Ｔ2, s_交付_交付日Ｔ3, s_交付_交付日Ｔ4}
            lp.Visible = s利用者控
        Next

    End Sub
End Class
