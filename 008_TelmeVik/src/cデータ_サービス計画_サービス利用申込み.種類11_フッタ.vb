' Lays out the type-11 (家事・身体) part of a service-use request form and its closing provider and
' reception block by appending positioned c印刷_Cell objects to a shared print list. The public
' fields hold the request data that printSyurui11 turns into checkbox rows. Both print routines
' share 高さ基準変数 as a vertical cursor. printSyurui11 only adds row heights to whatever value it
' finds there, so the cursor must already sit below the preceding content. printFooter ignores the
' incoming value, resets the cursor from fixed coordinates, and then uses it for its lower rows.
Partial Public Class cデータ_サービス計画_サービス利用申込み
    Inherits cデータ_基本
    ''' <summary>
    ''' Only the first two characters are examined. "15" and "21" move the whole footer down 100,
    ''' and "13", "14" and "16" select the larger reception table in printFooter.
    ''' </summary>
    Public サービス種類 As String
    Public 担当者名 As String

    ''' <summary>
    ''' Text for the 希望回数・時間 row. It is wrapped at 31 characters per line, and only the first two
    ''' wrapped lines are printed.
    ''' </summary>
    Public ak As String
    ''' <summary>
    ''' The 生活 flags below are printed as ■ (set) or □ (clear) on one line, in the order 調理, 洗濯, 掃除,
    ''' 買物, その他.
    ''' </summary>
    Public 種類11_生活_調理_有無 As Boolean
    Public 種類11_生活_洗濯_有無 As Boolean
    Public 種類11_生活_掃除_有無 As Boolean
    Public 種類11_生活_買物_有無 As Boolean
    Public 種類11_生活_その他_有無 As Boolean
    ''' <summary>
    ''' Printed in parentheses after the その他 box, cut to its first 10 characters. Nothing is added
    ''' when it is empty.
    ''' </summary>
    Public 種類11_生活_その他 As String

    ''' <summary>
    ''' The 身体 flags are printed in two rows of four. The row order is 食事/衣類/清拭/外出 and then
    ''' 排泄/入浴/洗髪/その他, which differs from the order of these declarations.
    ''' </summary>
    Public 種類11_身体_食事_有無 As Boolean
    Public 種類11_身体_排泄_有無 As Boolean
    Public 種類11_身体_衣類_有無 As Boolean
    Public 種類11_身体_入浴_有無 As Boolean
    Public 種類11_身体_清拭_有無 As Boolean
    Public 種類11_身体_洗髪_有無 As Boolean
    Public 種類11_身体_外出_有無 As Boolean
    Public 種類11_身体_その他_有無 As Boolean
    Public 種類11_身体_その他 As String

    ''' <summary>
    ''' Vertical cursor of the print pieces. printHeader leaves it under the header and
    ''' printSyurui11 keeps adding row heights to it; printFooter, printed last, sets it to 2340, or
    ''' 2440 for service codes 15 and 21, for its own rows.
    ''' </summary>
    Public 高さ基準変数 As Integer

    ''' <summary>
    ''' Prints the provider block (name, staff, address, TEL/FAX) and the reception table at the foot
    ''' of the page. Rows use fixed positions from 2230 on, shifted by the service code and by a
    ''' two-line address.
    ''' </summary>
    Private Sub printFooter(ByRef pdList As List(Of c印刷_Cell), ByVal printWidth As Integer)
        ' Office record for the company's own PK_事業所_43. Its name, address, postal code, TEL and
        ' FAX fill the block.
        Dim 借り事業所 As cCashJigyosyo
        Dim li As Integer = 30
        Dim 基本項目対象者名 As Integer = 90
        Dim 基本項目本文枠 As Integer = 280
        Dim 基本項目値 As Integer = 410

        Dim 高さ As Integer
        Dim 基本情報枠 As c印刷_Cell
        Dim 対象セル As c印刷_Cell
        Dim top As Integer

        ' The band runs from li to the right edge of the printable width.
        Dim 基本項目枠 As Integer = printWidth - li
        Dim st() As String = New String(0) {}

        Dim 背景色 As Color = Color.FromArgb(&HD4, &HD4, &HD4)

        借り事業所 = Nothing
        借り事業所 = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.Get自社情報.自己_PK_事業所_43)

        ' Record of the currently selected user. Only its TantosyaId is read, to find the staff
        ' member's name.
        Dim 借り利用者 As cCashRiyosya = mCashManager.Get利用者情報(mFirstCare_共通情報.Selected利用者Key)

        Dim 識別番号値 As String = Mid(サービス種類, 1, 2)
        ' Example: a サービス種類 starting with "21" gives 高さ = 2330, so every row below shifts down 100
        ' compared with "11" (2230).
        If 識別番号値 = "15" Or 識別番号値 = "21" Then
            高さ = 2230 + 100
        Else
            高さ = 2230
        End If

        'サービス事業所欄
        基本情報枠 = New c印刷_Cell
        ' Grey 30-high band at 高さ. The near-white label cell added next sits over it at the same
        ' top, starting at x = 90.
        pdList.Add(基本情報枠)
        With 基本情報枠
            .NoFrame = True
            .BackColor = 背景色
            .left = li
            .top = 高さ
            top = .top
            .height = 30
            .width = 基本項目枠
        End With
        基本情報枠 = New c印刷_Cell
        pdList.Add(基本情報枠)
        With 基本情報枠
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = True
            .BackColor = Color.FromArgb(&HFE, &HFE, &HFE)
            .Text1 = "【居宅介護支援事業者】"
            .left = 基本項目対象者名
            .top = top
            .height = 30
            .width = 420
        End With
        '-------------------------------
        '事業者名欄
        '-------------------------------
        基本情報枠 = New c印刷_Cell
        pdList.Add(基本情報枠)
        With 基本情報枠
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = False
            .Text1 = "事業者名："
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = True
            .left = 基本項目対象者名
            ' The name row sits 50 below the band, and the address row (高さ + 100) sits 50 below
            ' that.
            .top = 高さ + 50
            .height = 40
            .width = 280
        End With
        対象セル = 基本情報枠
        ' An empty individual name for code 43 falls back to the office's general 名称.
        Dim kanji As String = 借り事業所.KobetuMeisyo(43)
        If kanji = "" Then kanji = 借り事業所.名称
        '----
        '本文セル
        '----
        基本情報枠 = 基本情報枠.CellCopy(基本情報枠, pdList, en.印刷セル_コピー方向.右, 1)
        ' Each CellCopy to the right chains the next cell after the previous one on the same row:
        ' name value, then 担当者 label, then 担当者 value.
        With 基本情報枠
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .Text1 = kanji
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .width = 800
        End With
        '---

        '-------------------------------
        '担当者名欄
        '-------------------------------
        '----
        '名称セル
        '----
        基本情報枠 = 基本情報枠.CellCopy(基本情報枠, pdList, en.印刷セル_コピー方向.右, 1)
        With 基本情報枠
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .Text1 = "担当者名："
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .width = 180
        End With
        '----
        '本文セル
        '----
        基本情報枠 = 基本情報枠.CellCopy(基本情報枠, pdList, en.印刷セル_コピー方向.右, 1)
        With 基本情報枠
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            ' The staff record is looked up twice, once for the family name and once for the given
            ' name, joined with one space.
            .Text1 = mCashManager.Get職員情報(借り利用者.TantosyaId).Sei & " " & mCashManager.Get職員情報(借り利用者.TantosyaId).Mei
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
        End With
        '---

        '-------------------------------
        '住所欄
        '-------------------------------
        基本情報枠 = New c印刷_Cell
        pdList.Add(基本情報枠)
        With 基本情報枠
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = False
            .Text1 = "住　　所："
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = True
            .left = 基本項目対象者名
            .top = 高さ + 100
            .height = 40
            .width = 280
        End With
        対象セル = 基本情報枠

        ' In both cases the cursor becomes 高さ + 110. That is the lower line of a two-line address,
        ' and TEL/FAX is placed 30 below it.
        If 識別番号値 = "15" Or 識別番号値 = "21" Then
            高さ基準変数 = 2440
        Else
            高さ基準変数 = 2340
        End If

        '----
        '本文セル
        '----
        基本情報枠 = 基本情報枠.CellCopy(基本情報枠, pdList, en.印刷セル_コピー方向.右, 1)

        ' The city, street and extra address parts are joined and wrapped at 33 characters.
        ' Printing starts at st(1), so a length above 2 means a second line exists in st(2).
        st = m印刷処理.MakeSentence(借り事業所.住所_市区町村 + 借り事業所.住所_その他 + 借り事業所.住所_その他2, 33, vbCrLf, False)
        '-----
        With 基本情報枠
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .Text1 = "〒" & 借り事業所.住所_郵便番号 & "　" & st(1)
            ' Worked example for code "13" with a two-line address: the address cell moves to
            ' 2340, the cursor becomes 2370, 高さ becomes 2260, and TEL/FAX prints at 2400. With a
            ' one-line address TEL/FAX prints at 2370.
            If st.Length > 2 Then
                .Text2 = Space(12) + st(2)
                .top = 高さ基準変数
                高さ基準変数 += 30
                高さ += 30
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
        End With

        '-------------------------------
        '電話欄・FAX欄
        '-------------------------------
        基本情報枠 = New c印刷_Cell
        pdList.Add(基本情報枠)

        With 基本情報枠
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = False
            .Text1 = "TEL：" + 借り事業所.TEL + Space(3) + _
                                    "FAX：" + 借り事業所.FAX
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = True
            .left = 基本項目対象者名
            ' TEL and FAX share one cell, separated by three spaces.
            .top = 高さ基準変数 + 30
            .height = 40
            .width = 280
        End With


        ' Only service codes 13, 14 and 16 get the five-row reception table. All other codes get a
        ' two-row table with a tall 備考 row.
        If 識別番号値 = "13" Or 識別番号値 = "14" Or 識別番号値 = "16" Then
            高さ基準変数 += 90
            '＜＜ 受付者欄 ＞＞'
            基本情報枠 = New c印刷_Cell
            ' The cursor jumps 90 past TEL/FAX for the 【御社利用欄】 caption. With a one-line address
            ' this puts the caption at 2430 and the 受付年月日 row at 2470.
            pdList.Add(基本情報枠)
            With 基本情報枠
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .Text1 = "【御社利用欄】"
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .NoFrame = True
                .left = 0
                .top = 高さ基準変数
                .height = 30
            End With

            基本情報枠 = New c印刷_Cell
            pdList.Add(基本情報枠)
            With 基本情報枠
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .Text1 = "受付年月日"
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .left = 0
                .top = 高さ基準変数 + 40
                .height = 50
                .width = 200
            End With
            対象セル = 基本情報枠 '一番左の縦セル
            ' Remembered so the bold outer frame can later be placed from this first table cell.
            Dim 下地となるセル As c印刷_Cell = 基本情報枠   '「受付日時」セル
            基本情報枠 = 基本情報枠.CellCopy(基本情報枠, pdList, en.印刷セル_コピー方向.右, 1)
            With 基本情報枠
                .Text1 = "平成　　　年　　月　　日"
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .width = 630
            End With
            基本情報枠 = 基本情報枠.CellCopy(基本情報枠, pdList, en.印刷セル_コピー方向.右, 1)
            With 基本情報枠
                .Text1 = "受付者氏名"
                .width = 250
            End With
            基本情報枠 = 基本情報枠.CellCopy(基本情報枠, pdList, en.印刷セル_コピー方向.右, 1)
            With 基本情報枠
                ' The last cell in each row stretches from its left edge to printWidth, so the row
                ' always fills the page width.
                .width = printWidth - .left
            End With

            基本情報枠 = 基本情報枠.CellCopy(対象セル, pdList, en.印刷セル_コピー方向.下, 1)
            With 基本情報枠
                .Text1 = "指示書依頼"
            End With
            対象セル = 基本情報枠
            基本情報枠 = 基本情報枠.CellCopy(基本情報枠, pdList, en.印刷セル_コピー方向.右, 1)
            With 基本情報枠
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .Text1 = "　　未　・　済　（　　　月　　　日）"
                .width = printWidth - .left
            End With

            基本情報枠 = 基本情報枠.CellCopy(対象セル, pdList, en.印刷セル_コピー方向.下, 1)
            With 基本情報枠
                .Text1 = "利用連絡者"
            End With
            対象セル = 基本情報枠
            基本情報枠 = 基本情報枠.CellCopy(基本情報枠, pdList, en.印刷セル_コピー方向.右, 1)
            With 基本情報枠
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .Text1 = "　　未　・　済　"
                .width = printWidth - .left
            End With

            基本情報枠 = 基本情報枠.CellCopy(対象セル, pdList, en.印刷セル_コピー方向.下, 1)
            With 基本情報枠
                .Text1 = "保険の種類"
            End With
            対象セル = 基本情報枠
            基本情報枠 = 基本情報枠.CellCopy(基本情報枠, pdList, en.印刷セル_コピー方向.右, 1)
            With 基本情報枠
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .Text1 = "　　介護保険　・　医療保険　"
                .width = printWidth - .left
            End With
            基本情報枠 = 基本情報枠.CellCopy(対象セル, pdList, en.印刷セル_コピー方向.下, 1)
            ' A row with an empty-looking label and no value, left as a blank line in the table.
            With 基本情報枠
                .Text1 = "　　　　　"
            End With
            対象セル = 基本情報枠
            基本情報枠 = 基本情報枠.CellCopy(基本情報枠, pdList, en.印刷セル_コピー方向.右, 1)
            With 基本情報枠
                .width = printWidth - .left
            End With

            基本情報枠 = 基本情報枠.CellCopy(下地となるセル, pdList, en.印刷セル_コピー方向.下, 1)
            ' The frame top 高さ + 240 equals the 受付年月日 row top in both address cases (2470 or 2500
            ' for code 13). Its 250 height matches five rows of the 50 height set on that first
            ' row.
            With 基本情報枠
                .FrameBold = 7
                .top = 高さ + 240
                .height = 250
                .width = printWidth - .left
            End With
        Else

            '＜＜ 受付者欄 ＞＞'
            基本情報枠 = New c印刷_Cell
            ' This table is positioned from 高さ, not from the cursor. A two-line address still
            ' moves it down 30, because 高さ was raised with the cursor.
            pdList.Add(基本情報枠)
            With 基本情報枠
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .Text1 = "【御社利用欄】"
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .NoFrame = True
                .left = 0
                .top = 高さ + 190
                .height = 30
            End With
            基本情報枠 = New c印刷_Cell
            pdList.Add(基本情報枠)
            With 基本情報枠
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .Text1 = "受付年月日"
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .left = 0
                .top = 高さ + 230
                .height = 50
                .width = 200
            End With

            対象セル = 基本情報枠 '一番左の縦セル
            基本情報枠 = 基本情報枠.CellCopy(基本情報枠, pdList, en.印刷セル_コピー方向.右, 1)
            With 基本情報枠
                .Text1 = "平成　　　年　　月　　日"
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .width = 630
            End With
            基本情報枠 = 基本情報枠.CellCopy(基本情報枠, pdList, en.印刷セル_コピー方向.右, 1)
            With 基本情報枠
                .Text1 = "受付者氏名"
                .width = 250
            End With
            基本情報枠 = 基本情報枠.CellCopy(基本情報枠, pdList, en.印刷セル_コピー方向.右, 1)
            With 基本情報枠
                .width = printWidth - .left
            End With

            基本情報枠 = 基本情報枠.CellCopy(対象セル, pdList, en.印刷セル_コピー方向.下, 1)
            With 基本情報枠
                .Text1 = "備　　考"
                ' 備考 is a single 130-high row, so the table is 50 + 130 high.
                .height = 130
            End With
            基本情報枠 = 基本情報枠.CellCopy(基本情報枠, pdList, en.印刷セル_コピー方向.右, 1)
            With 基本情報枠
                .width = printWidth - .left
            End With

            基本情報枠 = 基本情報枠.CellCopy(対象セル, pdList, en.印刷セル_コピー方向.下, 1)
            ' 対象セル still holds the 受付年月日 cell here. The frame is re-topped to that row and given
            ' height 180, which covers both rows.
            With 基本情報枠
                .FrameBold = 7
                .top = 高さ + 230
                .height = 180
                .width = printWidth - .left
            End With
        End If
    End Sub

    ''' <summary>
    ''' Prints the 利用申込内容 section: start date, frequency/time, service checkboxes and a four-line
    ''' 備考. Each row advances 高さ基準変数 by its height and then draws a zero-height rule at the new
    ''' cursor position. The section therefore starts wherever the cursor was left and ends 40 below
    ''' the last 備考 line.
    ''' </summary>
    Private Sub printSyurui11(ByVal pdList As List(Of c印刷_Cell), ByVal printWidth As Integer)
        Dim 背景色 As Color = Color.FromArgb(&HD4, &HD4, &HD4)
        Dim st() As String = New String(0) {}
        Dim cell As c印刷_Cell
        Dim celt As c印刷_Cell
        Dim celp As c印刷_Cell

        ' Line weight shared by the rules under the 身体 rows and under the 備考 lines.
        Const ToukyoulineBold = 4

        Dim LeftMargin As Integer = 50


        Dim li As Integer = 30
        Dim 基本項目対象者名 As Integer = 90
        Dim 基本項目本文枠 As Integer = 280
        Dim 基本項目値 As Integer = 410

        '-----------------------------
        '各利用内容について
        '-----------------------------
        高さ基準変数 += 90

        'サービス内容〜
        cell = New c印刷_Cell
        ' The section header sits 90 below the incoming cursor. Its grey band has a fixed width of
        ' 1791 rather than one taken from printWidth.
        pdList.Add(cell)
        With cell
            .NoFrame = True
            .BackColor = 背景色
            .left = li
            .top = 高さ基準変数
            .height = 30
            .width = 1791
        End With
        cell = New c印刷_Cell
        pdList.Add(cell)
        With cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = True
            .BackColor = Color.FromArgb(&HFE, &HFE, &HFE)
            .Text1 = "【利用申込内容】"
            .left = 基本項目対象者名
            .top = 高さ基準変数
            .height = 30
            .width = 300
        End With

        '-------------------------------
        '希望利用開始日欄
        '-------------------------------
        高さ基準変数 += 50
        ' Worked example: with the cursor at S, the header is at S + 90, this row at S + 140 (50
        ' high), and its rule at S + 190.
        cell = New c印刷_Cell
        pdList.Add(cell)
        With cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .FontBold = False
            .Text1 = "希望利用開始日："
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = True
            .left = 基本項目対象者名
            .top = 高さ基準変数
            .height = 50
            .width = 320
        End With
        celt = cell
        cell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.右, 1)
        With cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            Dim dateString As String = ""
            ' A null start date leaves the value cell empty. Otherwise the date is shown in
            ' Japanese era form followed by " から".
            If Not mAdo.isNullDate(利用開始日) Then
                dateString = fc.d日付関係.和暦YMD(利用開始日, False) & " から"
            End If
            .Text1 = dateString
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .width = 130
        End With
        高さ基準変数 += 50
        ' Rule pattern: a zero-height line cell at the label's x position, re-topped to the
        ' advanced cursor and stretched to the right edge. It underlines the row just printed.
        cell = cell.CellCopy(celt, pdList, en.印刷セル_コピー方向.同位置, 1)
        With cell
            .AttrLine = True
            .FrameBold = 4
            .width = printWidth - .left
            .top = 高さ基準変数
            .height = 0
        End With

        cell = cell.CellCopy(celt, pdList, en.印刷セル_コピー方向.下, 1)
        With cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .FontBold = False
            .Text1 = "希望回数・時間："
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .height = 80
        End With

        celt = cell
        cell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.右, 1)

        ' MakeSentence wraps ak at 31 characters, as with the address above.
        st = m印刷処理.MakeSentence(ak, 31, vbCrLf, False)
        ' ReDim Preserve fixes the upper bound at 2, so st(1) and st(2) can be read even for short
        ' text. Any wrapped lines beyond the second are discarded.
        ReDim Preserve st(2)

        With cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .Text1 = st(1)
            .Text2 = st(2)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
        End With

        高さ基準変数 += 80
        cell = cell.CellCopy(celt, pdList, en.印刷セル_コピー方向.同位置, 1)
        With cell
            .AttrLine = True
            .FrameBold = 4
            .width = printWidth - .left
            .top = 高さ基準変数
            .height = 0
        End With


        'サービス内容欄
        cell = cell.CellCopy(celt, pdList, en.印刷セル_コピー方向.下, 1)
        With cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .FontBold = False
            .Text1 = "サービス内容："
            .height = 50
        End With
        celt = cell
        cell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.右, 1)
        With cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            ' Text1 is built by appending a filled or empty box plus a caption for each flag, so
            ' all five 生活 items end up in one cell.
            If _
            Me.種類11_生活_調理_有無 Then
                .Text1 &= "■"
            Else
                .Text1 &= "□"
            End If
            .Text1 &= "調理　"
            If Me.種類11_生活_洗濯_有無 Then
                .Text1 &= "■"
            Else
                .Text1 &= "□"
            End If
            .Text1 &= "洗濯　"
            If Me.種類11_生活_掃除_有無 Then
                .Text1 &= "■"
            Else
                .Text1 &= "□"
            End If
            .Text1 &= "掃除　"
            If Me.種類11_生活_買物_有無 Then
                .Text1 &= "■"
            Else
                .Text1 &= "□"
            End If
            .Text1 &= "買物　"

            If Me.種類11_生活_その他_有無 Then
                .Text1 &= "■"
            Else
                .Text1 &= "□"
            End If
            .Text1 &= "その他"

            ' Mid takes at most 10 characters. A shorter text is printed whole.
            If Me.種類11_生活_その他 <> "" Then
                .Text1 &= "（" & Mid(Me.種類11_生活_その他, 1, 10) & "）"
            End If

            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
        End With

        高さ基準変数 += 50
        cell = cell.CellCopy(celt, pdList, en.印刷セル_コピー方向.同位置, 1)
        With cell
            .AttrLine = True
            .FrameBold = 4
            .width = printWidth - .left
            .top = 高さ基準変数
            .height = 0
        End With

        高さ基準変数 += 40
        ' The cursor moves 40 before the first 身体 row. The row's own top is set 40 below the
        ' position of the downward copy of the label, and it starts at x = 410.
        cell = cell.CellCopy(celt, pdList, en.印刷セル_コピー方向.下, 1)
        With cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .FontBold = False
            If Me.種類11_身体_食事_有無 Then
                .Text1 &= "■"
            Else
                .Text1 &= "□"
            End If
            .Text1 &= "食事　"
            If Me.種類11_身体_衣類_有無 Then
                .Text1 &= "■"
            Else
                .Text1 &= "□"
            End If
            .Text1 &= "衣類着脱　"
            If Me.種類11_身体_清拭_有無 Then
                .Text1 &= "■"
            Else
                .Text1 &= "□"
            End If
            .Text1 &= "清拭　"
            If Me.種類11_身体_外出_有無 Then
                .Text1 &= "■"
            Else
                .Text1 &= "□"
            End If
            .Text1 &= "外出　"
            .top = .top + 40
            .left = 基本項目値
            .height = 40
        End With

        celp = cell
        高さ基準変数 += 40
        ' This rule's top is not set here; it relies on the downward copy of the first 身体 row. Its
        ' width runs from x = 410 to printWidth.
        cell = cell.CellCopy(celp, pdList, en.印刷セル_コピー方向.下, 1)
        With cell
            .AttrLine = True
            .FrameBold = ToukyoulineBold
            .width = printWidth - 基本項目値
            .height = 0
        End With

        高さ基準変数 += 10
        ' The second 身体 row is copied from the first one, then re-topped to the cursor, which is
        ' now 50 past the first row (40 row plus 10 gap).
        cell = cell.CellCopy(celp, pdList, en.印刷セル_コピー方向.下, 1)
        With cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .FontBold = False
            If Me.種類11_身体_排泄_有無 Then
                .Text1 &= "■"
            Else
                .Text1 &= "□"
            End If
            .Text1 &= "排泄　"
            If Me.種類11_身体_入浴_有無 Then
                .Text1 &= "■"
            Else
                .Text1 &= "□"
            End If
            .Text1 &= "入浴　　　"
            If Me.種類11_身体_洗髪_有無 Then
                .Text1 &= "■"
            Else
                .Text1 &= "□"
            End If
            .Text1 &= "洗髪　"
            If Me.種類11_身体_その他_有無 Then
                .Text1 &= "■"
            Else
                .Text1 &= "□"
            End If
            .Text1 &= "その他　"
            ' Same 10-character cut as the 生活 その他 text.
            If Me.種類11_身体_その他 <> "" Then
                .Text1 &= "（" & Mid(Me.種類11_身体_その他, 1, 10) & "）"
            End If
            .top = 高さ基準変数
            .left = 基本項目値
        End With

        celp = cell
        高さ基準変数 += 40
        cell = cell.CellCopy(celp, pdList, en.印刷セル_コピー方向.下, 1)
        With cell
            .AttrLine = True
            .FrameBold = ToukyoulineBold
            .height = 0
            .width = printWidth - 基本項目値
            .top = 高さ基準変数
        End With

        高さ基準変数 += 40
        ' The 備考 label is copied from the サービス内容 label column (celt) so it lines up with the
        ' labels above, then placed at the cursor.
        cell = cell.CellCopy(celt, pdList, en.印刷セル_コピー方向.下, 1)
        With cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .FontBold = False
            .Text1 = "備　　考："
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .height = 40
            .width = 200
            .top = 高さ基準変数
        End With
        ' 備考 is wrapped at 34 characters. ReDim Preserve to 4 guarantees st(1) through st(4)
        ' exist, so exactly four lines are laid out and any fifth line or later is dropped.
        st = m印刷処理.MakeSentence(Me.備考, 34, vbCrLf, False)
        ReDim Preserve st(4)
        cell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.右, 1)
        With cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .Text1 = st(1)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
        End With
        celt = cell
        高さ基準変数 += 40
        ' Each 備考 line gets its own rule 40 below it. The next line is copied downward from the
        ' current line cell (celt), not from the label.
        cell = cell.CellCopy(celt, pdList, en.印刷セル_コピー方向.同位置, 1)
        With cell
            .AttrLine = True
            .FrameBold = ToukyoulineBold
            .width = printWidth - .left
            .top = 高さ基準変数
            .height = 0
        End With

        cell = cell.CellCopy(celt, pdList, en.印刷セル_コピー方向.下, 1)
        With cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .Text1 = st(2)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
        End With
        celt = cell
        高さ基準変数 += 40
        cell = cell.CellCopy(celt, pdList, en.印刷セル_コピー方向.同位置, 1)
        With cell
            .AttrLine = True
            .FrameBold = ToukyoulineBold
            .width = printWidth - .left
            .top = 高さ基準変数
            .height = 0
        End With

        cell = cell.CellCopy(celt, pdList, en.印刷セル_コピー方向.下, 1)
        With cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .Text1 = st(3)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
        End With
        celt = cell
        高さ基準変数 += 40
        cell = cell.CellCopy(celt, pdList, en.印刷セル_コピー方向.同位置, 1)
        With cell
            .AttrLine = True
            .FrameBold = ToukyoulineBold
            .width = printWidth - .left
            .top = 高さ基準変数
            .height = 0
        End With

        cell = cell.CellCopy(celt, pdList, en.印刷セル_コピー方向.下, 1)
        With cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .Text1 = st(4)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
        End With
        celt = cell
        高さ基準変数 += 40
        ' The last rule leaves the cursor 40 below the fourth 備考 line, which is where this section
        ' ends.
        cell = cell.CellCopy(celt, pdList, en.印刷セル_コピー方向.同位置, 1)
        With cell
            .AttrLine = True
            .FrameBold = ToukyoulineBold
            .width = printWidth - .left
            .top = 高さ基準変数
            .height = 0
        End With
    End Sub
End Class
