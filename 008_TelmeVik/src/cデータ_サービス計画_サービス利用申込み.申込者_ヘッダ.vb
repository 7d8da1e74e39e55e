' Builds the header of a service-use application form as positioned print cells appended to
' pdList. It first looks up the care user, the insurance record in force on 申込日, the service
' office and the insurer through mCashManager. It then lays out cells from top to bottom: the
' title, the date, the office block, the applicant block, and a bordered user-information block.
' Rows are placed by moving the vertical cursor 高さ基準変数, and each value cell is made by copying the
' previous cell right or down with CellCopy and then adjusting it. Horizontal rules are
' zero-height line cells copied in place from the row's label cell, and personal fields pass
' through ConvertSecretString under the print-suppression option.
Option Strict Off
Option Explicit On

Partial Public Class cデータ_サービス計画_サービス利用申込み
    Inherits cデータ_基本

    ''-------------------------- プロパティ --------------------------------------

    Public FK_サービス事業所番号 As String

    ''' <summary>
    ''' Besides being printed, 申込日 chooses which insurance record printHeader reads; a null date
    ''' leaves that record empty.
    ''' </summary>
    Public 申込日 As Date
    ''' <summary>
    ''' Applicant fields print in the right-hand block, and all except 申込者_続柄 are filtered through
    ''' ConvertSecretString first.
    ''' </summary>
    Public 申込者_氏名 As String
    Public 申込者_続柄 As String
    Public 申込者_住所_郵便番号 As String
    Public 申込者_住所_都道府県 As String
    Public 申込者_住所_市区町村 As String
    Public 申込者_住所_その他 As String
    Public 申込者_TEL As String

    ''' <summary>
    ''' Appends cells to pdList in drawing order. printWidth is used as the title width, as the
    ''' right anchor of the date line, and as the right end of most rules and of the gray band.
    ''' </summary>
    Private Sub printHeader(ByRef pdList As List(Of c印刷_Cell), ByVal printWidth As Integer)

        Dim fixStr(0) As String

        Dim jigyo As cCashJigyosyo
        Dim hoken As cデータ_保険者
        Dim kaigo As cCashRiyosya
        Dim m As cCashHokensyo

        Dim strNen As String, strDate As String
        ' Light-gray RGB(212,212,212) fill for the band behind the 【利用者情報】 heading.
        Dim col_cyan As System.Drawing.Color = System.Drawing.Color.FromArgb(212, 212, 212)

        Dim i1 As Integer, i2 As Integer, i3 As Integer, i4 As Integer, i5 As Integer

        ' Each user field printed later (name, birth date, address, TEL/FAX) comes from this
        ' record, found by the currently selected user key.
        kaigo = mCashManager.Get利用者情報(mFirstCare_共通情報.Selected利用者Key)
        m = New cCashHokensyo
        ' With a null 申込日, m stays a freshly created cCashHokensyo, so the insurer lookup, the
        ' insured number, the application type, the care level and the validity period all read
        ' that empty instance.
        If mAdo.isNullDate(申込日) = False Then m = kaigo.GetHokensyoInf(申込日, False, "")

        jigyo = Nothing
        jigyo = mCashManager.Get_サービス事業所情報_PK_Key(Me.FK_サービス事業所番号)
        hoken = Nothing
        hoken = mCashManager.Get保険者情報(m.HokensyaNo)

        Dim サービス名 As String = ""
        Dim fixSyu As Integer   '57666 2011.11.30
        Dim fixNam As String
        ' Maps the service-type label to the title wording. A value not listed leaves サービス名 empty,
        ' so the title prints as just "利用申込書" between its spaces.
        Select Case サービス種類
            Case "11.訪問介護"
                サービス名 = "訪問介護サービス"
            Case "12.訪問入浴介護"
                サービス名 = "訪問入浴サービス"
            Case "13.訪問看護"
                サービス名 = "訪問看護"
            Case "14.訪問リハビリ"
                サービス名 = "訪問リハビリテーション"
            Case "15.通所介護"
                サービス名 = "通所介護（デイサービス）"
            Case "16.通所リハビリ"
                サービス名 = "通所リハビリテーション"
            Case "17.福祉用具貸与"
                サービス名 = "福祉用具貸与"
            Case "21.短期入所・療養"
                サービス名 = "短期入所（ショートステイ）"
            Case Else
        End Select

        Dim wk_cell As c印刷_Cell
        Dim org_cell As c印刷_Cell

        wk_cell = New c印刷_Cell
        pdList.Add(wk_cell)
        With wk_cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 13
            .FontBold = True
            ' The title cell is frameless with zero height, bottom-aligned and as wide as the
            ' page, so the underlined text is centered across printWidth at y 170.
            .WithUnderLine = 4
            .Text1 = "   " & サービス名 & "利用申込書   "
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .NoFrame = True
            .left = 0
            .top = 170
            .height = 0
            .width = printWidth
        End With

        高さ基準変数 = 50

        wk_cell = New c印刷_Cell
        pdList.Add(wk_cell)
        With wk_cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            If mAdo.isNullDate(申込日) Then
                .Text1 = "　年　月　日"
            Else
                .Text1 = fc.d日付関係.和暦YMD(申込日, False)
            End If

            .Text1 = "申込日：" & .Text1
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .NoFrame = True
            ' A left of printWidth with zero width and right alignment pins the date line to the
            ' page's right edge at y 50.
            .left = printWidth
            .top = 高さ基準変数
            .height = 0
            .width = 0
        End With

        高さ基準変数 = 高さ基準変数 + 220

        ' Splits the office name at width 30. The array is read from index 1, and ReDim Preserve
        ' to 2 guarantees that indices 1 and 2 exist, so a one-line name leaves line two empty.
        ' Any third line is discarded.
        fixStr = m印刷処理.MakeSentence(jigyo.名称, 30, vbCrLf, False)
        ReDim Preserve fixStr(2)

        wk_cell = New c印刷_Cell
        pdList.Add(wk_cell)
        With wk_cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .Text1 = fixStr(1)
            .Text2 = fixStr(2) & " "
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = True
            .left = 30
            .top = 高さ基準変数
            .height = 60
            .width = 0
        End With

        高さ基準変数 = 高さ基準変数 + 90

        ' Cursor trace: 50 for the date, +220 = 270 for the office name, +90 = 360 for TEL. The
        ' FAX cell shares that row at left 350.
        wk_cell = wk_cell.CellCopy(wk_cell, pdList, en.印刷セル_コピー方向.下, 1)
        pdList.Add(wk_cell)
        With wk_cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .Text1 = "TEL " & jigyo.TEL
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = True
            .top = 高さ基準変数
            .width = 0
        End With

        wk_cell = wk_cell.CellCopy(wk_cell, pdList, en.印刷セル_コピー方向.右, 1)
        pdList.Add(wk_cell)
        With wk_cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .Text1 = "FAX " & jigyo.FAX
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = True
            .left = 350
            .width = 0
        End With
        高さ基準変数 = 高さ基準変数 - 20  '高さ基準変数＋20を-20に 2011.10.23

        wk_cell = wk_cell.CellCopy(wk_cell, pdList, en.印刷セル_コピー方向.下, 1)
        pdList.Add(wk_cell)
        With wk_cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            ' Pads or cuts 担当者名 to exactly 10 characters before "様". A 2-character name gets 8
            ' trailing spaces, so the honorific sits at a fixed position for any name up to 10
            ' characters.
            .Text1 = Mid(担当者名 & Space(10), 1, 10) & "様"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = True
            .left = 30
            .top = 高さ基準変数
            .height = 0
            .width = 0
        End With

        '------------------------------------------------------------------申込者
        高さ基準変数 = 高さ基準変数 - 65   '65

        wk_cell = New c印刷_Cell
        pdList.Add(wk_cell)
        With wk_cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .Text1 = "申込者氏名"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = True
            .left = 990
            ' Keeps 990 in i3 so that the address label below lines up with this column; i3 is
            ' reused for another value later.
            i3 = .left
            .top = 高さ基準変数
            .height = 35
            .width = 250
        End With

        org_cell = wk_cell

        wk_cell = wk_cell.CellCopy(wk_cell, pdList, en.印刷セル_コピー方向.右, 1)
        With wk_cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .Text1 = m印刷処理.ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, 申込者_氏名, 0) & Space(3) & "様"
            ' The length test uses the raw name, not the masked text, and shrinks the font to 8
            ' for names longer than 8 characters.
            If Len(申込者_氏名) > 8 Then .Fontsize = 8
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = True
            .width = 320
        End With

        高さ基準変数 = 高さ基準変数 + 45 '45


        ' The copy is made from the name label (org_cell), not from the value cell, so the address
        ' label starts from the label's column; top and left are then set explicitly.
        wk_cell = wk_cell.CellCopy(org_cell, pdList, en.印刷セル_コピー方向.下, 1)
        With wk_cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .Text1 = "住　　所"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .NoFrame = True
            .left = i3
            .top = 高さ基準変数
            .height = 20
            .width = 170
        End With

        org_cell = wk_cell
        wk_cell = wk_cell.CellCopy(wk_cell, pdList, en.印刷セル_コピー方向.右, 1)
        With wk_cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .Text1 = m印刷処理.ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, 申込者_住所_郵便番号, 0)
            ' The "〒 " mark is added only when the masked postal code is non-empty, so a blank
            ' code prints nothing.
            If .Text1 <> "" Then .Text1 = "〒 " & .Text1
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = True
            .width = 0
        End With

        高さ基準変数 = 高さ基準変数 + 20 '20

        ' Prefecture, city and the rest of the address are joined, masked, then wrapped at width
        ' 18 into at most two kept lines.
        fixStr = m印刷処理.MakeSentence(m印刷処理.ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, 申込者_住所_都道府県 & 申込者_住所_市区町村 & 申込者_住所_その他, 0), 18, vbCrLf, False)
        ReDim Preserve fixStr(2)

        wk_cell = wk_cell.CellCopy(org_cell, pdList, en.印刷セル_コピー方向.下, 1)
        With wk_cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .top = 高さ基準変数
            .height = 55
            ' In VB an empty padded slot compares equal to vbNullString, so a one-line address
            ' stays at the cursor. A two-line address moves down 10 and pushes the cursor 30
            ' further.
            If fixStr(2) = vbNullString Then
                .Text1 = fixStr(1)
            Else
                .top = .top + 10
                .Text1 = fixStr(1)
                .Text2 = fixStr(2)
                高さ基準変数 = 高さ基準変数 + 30
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .NoFrame = True
            ' Offsets the address text 215 to the right of the copied label position.
            .left = .left + 215
            .width = 0
        End With

        高さ基準変数 = 高さ基準変数 + 60    '60

        ' Cursor trace for a one-line address: 275 name, +45 = 320 address label, +20 = 340
        ' address text, +60 = 400 for this TEL row (430 with a two-line address).
        wk_cell = wk_cell.CellCopy(org_cell, pdList, en.印刷セル_コピー方向.下, 1)
        With wk_cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .Text1 = "TEL"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = True
            .top = 高さ基準変数
            .height = 0
            .width = 60
        End With
        wk_cell = wk_cell.CellCopy(wk_cell, pdList, en.印刷セル_コピー方向.右, 1)
        With wk_cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .Text1 = m印刷処理.ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, 申込者_TEL, 0)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = True
            .width = 250
        End With

        wk_cell = wk_cell.CellCopy(wk_cell, pdList, en.印刷セル_コピー方向.右, 1)
        With wk_cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .Text1 = "続柄："
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = True
            .width = 90
        End With

        wk_cell = wk_cell.CellCopy(wk_cell, pdList, en.印刷セル_コピー方向.右, 1)
        With wk_cell
            .FontName = "ＭＳ ゴシック"
            .FontBold = False
            .Fontsize = 9
            ' Unlike the other applicant fields, the relationship is printed without
            ' ConvertSecretString.
            .Text1 = 申込者_続柄
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = True
            .width = 0
        End With

        '-----------------------------------------------------領域

        i1 = 50
        i2 = 30
        ' From here i3 is the left edge (90) of the label column in the user block.
        i3 = 90       'ラベル 行
        i4 = 280
        i5 = 410

        ' The band starts at i2 = 30, and its width printWidth − 30 makes it end exactly at
        ' printWidth.
        fixSyu = printWidth - i2

        '------------------------------------------------------------------枠
        高さ基準変数 = 高さ基準変数 + 40

        wk_cell = New c印刷_Cell
        pdList.Add(wk_cell)
        With wk_cell
            .NoFrame = True
            .BackColor = col_cyan
            .left = i2
            .top = 高さ基準変数
            .height = 30
            .width = fixSyu
        End With

        wk_cell = New c印刷_Cell
        pdList.Add(wk_cell)
        With wk_cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .NoFrame = True
            ' A near-white box at left 90 is drawn over the gray band, so the heading sits on a
            ' light patch inside it.
            .BackColor = System.Drawing.Color.FromArgb(254, 254, 254)
            .Text1 = "【利用者情報】"
            .left = 90
            .top = 高さ基準変数
            .height = 30
            .width = 240
        End With
        高さ基準変数 = 高さ基準変数 + 70
        wk_cell = New c印刷_Cell
        pdList.Add(wk_cell)
        With wk_cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .Text1 = "保険者"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .NoFrame = True
            .left = i3
            .top = 高さ基準変数
            .height = 40
            .width = 120
        End With
        org_cell = wk_cell
        wk_cell = wk_cell.CellCopy(wk_cell, pdList, en.印刷セル_コピー方向.右, 1)
        With wk_cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            ' hoken comes from the insurer number on m, so with a null 申込日 it is looked up from
            ' the empty record's number.
            .Text1 = hoken.保険者番号
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .width = 130
        End With

        wk_cell = wk_cell.CellCopy(wk_cell, pdList, en.印刷セル_コピー方向.右, 1)
        With wk_cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = False
            .Text1 = hoken.保険者名
        End With

        高さ基準変数 = 高さ基準変数 + 40

        ' A same-position copy of the 保険者 label with AttrLine set and zero height draws a 700-wide
        ' rule 40 below the row. The cursor then goes back 40, so 被保険者番号 prints on the same row at
        ' left 1050.
        wk_cell = wk_cell.CellCopy(org_cell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With wk_cell
            .AttrLine = True
            .FrameBold = 4
            .width = 700
            .top = 高さ基準変数
            .height = 0
        End With

        高さ基準変数 = 高さ基準変数 - 40
        wk_cell = wk_cell.CellCopy(org_cell, pdList, en.印刷セル_コピー方向.右, 1)
        With wk_cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .Text1 = "被保険者番号"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = True
            .top = 高さ基準変数
            .left = 1050
            .width = 240
        End With

        org_cell = wk_cell
        wk_cell = wk_cell.CellCopy(wk_cell, pdList, en.印刷セル_コピー方向.右, 1)
        With wk_cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .Text1 = m印刷処理.ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, m.HihoNo, 0)
        End With

        高さ基準変数 = 高さ基準変数 + 40      '40
        wk_cell = wk_cell.CellCopy(org_cell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With wk_cell
            .AttrLine = True
            .FrameBold = 4
            ' The width is taken from the cell's own left, so this rule runs from 1050 to the
            ' page's right edge. The user-block rules below use the same formula from column 90.
            .width = printWidth - .left
            .top = 高さ基準変数
            .height = 0
        End With

        高さ基準変数 = 高さ基準変数 + 50

        wk_cell = New c印刷_Cell
        pdList.Add(wk_cell)
        With wk_cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = True
            .Text1 = "利用者名："
            .left = i3
            .height = 60
            .top = 高さ基準変数
            .width = 320
        End With
        org_cell = wk_cell
        wk_cell = wk_cell.CellCopy(wk_cell, pdList, en.印刷セル_コピー方向.右, 1)
        With wk_cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 12
            .Text1 = m印刷処理.ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, kaigo.simei, 0)
            ' The length is tested on the unmasked name. A name over 8 characters gets font size 9
            ' here, and the "様" cell is pushed 200 further right.
            If Len(kaigo.simei) > 8 Then .Fontsize = 9
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .width = 350
        End With

        wk_cell = wk_cell.CellCopy(wk_cell, pdList, en.印刷セル_コピー方向.右, 1)
        With wk_cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 12
            .Text1 = "様"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            If Len(kaigo.simei) > 8 Then .left = .left + 200
        End With


        高さ基準変数 = 高さ基準変数 + 60 '60

        wk_cell = wk_cell.CellCopy(org_cell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With wk_cell
            .AttrLine = True
            .FrameBold = 4
            .width = printWidth - .left
            .top = 高さ基準変数
            .height = 0
        End With

        ' Each later label row sets only Text1; every other attribute is whatever CellCopy gives
        ' the downward copy of the previous label. That label then becomes org_cell for the next
        ' row.
        wk_cell = wk_cell.CellCopy(org_cell, pdList, en.印刷セル_コピー方向.下, 1)
        wk_cell.Text1 = "生年月日："
        org_cell = wk_cell
        wk_cell = wk_cell.CellCopy(wk_cell, pdList, en.印刷セル_コピー方向.右, 1)
        With wk_cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            strDate = ""
            ' A null birth date leaves the date text empty, but the age is still computed from
            ' kaigo.birth with Date.MinValue as the second argument.
            If mAdo.isNullDate(kaigo.birth) = False Then strDate = fc.d日付関係.和暦YMD(kaigo.birth, False)
            .Text1 = strDate & "　　" & fc.d日付関係.年齢(kaigo.birth, Date.MinValue) & "  歳"
            .width = 700
        End With


        高さ基準変数 = 高さ基準変数 + 50 '50

        wk_cell = wk_cell.CellCopy(org_cell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With wk_cell
            .AttrLine = True
            .FrameBold = 4
            .width = printWidth - .left
            .top = 高さ基準変数
            .height = 0
        End With

        wk_cell = wk_cell.CellCopy(org_cell, pdList, en.印刷セル_コピー方向.下, 1)
        wk_cell.Text1 = "申請区分："
        org_cell = wk_cell

        wk_cell = wk_cell.CellCopy(wk_cell, pdList, en.印刷セル_コピー方向.右, 1)
        With wk_cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            ' "認定" is tested before "申請", so a value containing both marks 認定済み. A value
            ' containing neither leaves both circles empty.
            If InStr(m.SinseiKubun, "認定") > 0 Then
                .Text1 = "●認定済み　○申請中"
            ElseIf InStr(m.SinseiKubun, "申請") > 0 Then
                .Text1 = "○認定済み　●申請中"
            Else
                .Text1 = "○認定済み　○申請中"
            End If

        End With

        高さ基準変数 = 高さ基準変数 + 60 '60

        wk_cell = wk_cell.CellCopy(org_cell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With wk_cell
            .AttrLine = True
            .FrameBold = 4
            .width = printWidth - .left
            .top = 高さ基準変数
            .height = 0
        End With

        '-------------------------------------------------------------------認定結果
        wk_cell = wk_cell.CellCopy(org_cell, pdList, en.印刷セル_コピー方向.下, 1)
        wk_cell.Text1 = "認定結果："
        org_cell = wk_cell
        wk_cell = wk_cell.CellCopy(wk_cell, pdList, en.印刷セル_コピー方向.右, 1)

        With wk_cell
            .Fontsize = 10

            ' Only the seven listed levels set the text; there is no Case Else, so any other value
            ' assigns nothing here.
            Select Case m.Yokaigodo
                Case "要介護１"
                    .Text1 = "●要介護１　○要介護２　○要介護３　○要介護４　○要介護５"
                Case "要介護２"
                    .Text1 = "○要介護１　●要介護２　○要介護３　○要介護４　○要介護５"
                Case "要介護３"
                    .Text1 = "○要介護１　○要介護２　●要介護３　○要介護４　○要介護５"
                Case "要介護４"
                    .Text1 = "○要介護１　○要介護２　○要介護３　●要介護４　○要介護５"
                Case "要介護５"
                    .Text1 = "○要介護１　○要介護２　○要介護３　○要介護４　●要介護５"
                Case "要支援１"
                    .Text1 = "●要支援１　○要支援２"
                Case "要支援２"
                    .Text1 = "○要支援１　●要支援２"
            End Select

        End With

        高さ基準変数 = 高さ基準変数 + 60 '60

        wk_cell = wk_cell.CellCopy(org_cell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With wk_cell
            .AttrLine = True
            .FrameBold = 4
            .width = printWidth - .left
            .top = 高さ基準変数
            .height = 0
        End With

        '-------------------------------------------------------------------認定有効期間
        wk_cell = wk_cell.CellCopy(org_cell, pdList, en.印刷セル_コピー方向.下, 1)
        wk_cell.Text1 = "認定有効期間："

        org_cell = wk_cell
        wk_cell = wk_cell.CellCopy(wk_cell, pdList, en.印刷セル_コピー方向.右, 1)
        With wk_cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            strDate = ""
            If mAdo.isNullDate(m.ninteiBi_from(False)) = False Then strDate = fc.d日付関係.和暦YMD(m.ninteiBi_from(False), False)
            strNen = ""
            If mAdo.isNullDate(m.syuryoBi(False)) = False Then strNen = fc.d日付関係.和暦YMD(m.syuryoBi(False), False)

            .Text1 = strDate & "　～　" & strNen
        End With

        高さ基準変数 = 高さ基準変数 + 60  '60

        wk_cell = wk_cell.CellCopy(org_cell, pdList, en.印刷セル_コピー方向.同位置, 1)

        With wk_cell
            .AttrLine = True
            .FrameBold = 4
            .width = printWidth - .left
            .top = 高さ基準変数
            .height = 0
        End With

        '-------------------------------------------------------------------住所
        wk_cell = wk_cell.CellCopy(org_cell, pdList, en.印刷セル_コピー方向.下, 1)
        wk_cell.Text1 = "住　　所:"
        org_cell = wk_cell
        wk_cell = wk_cell.CellCopy(wk_cell, pdList, en.印刷セル_コピー方向.右, 1)

        ' The "〒 " prefix is skipped when the address text already contains 〒, so the mark is not
        ' printed twice.
        fixNam = IIf(InStr(kaigo.jusyo, "〒") > 0, "", "〒 ")

        fixNam = fixNam & m印刷処理.ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, kaigo.yubinNo & " " & kaigo.jusyo, 0)

        ' This array is not padded, so only fixStr(1) is read unconditionally. The second line
        ' prints only when UBound is at least 2, which adds 40 to the cursor and enlarges the row to
        ' 90.
        fixStr = m印刷処理.MakeSentence(fixNam, 32, vbCrLf, False)

        With wk_cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = False

            ' The wrapped address is appended to the text the copied cell already carries, not
            ' assigned in place of it.
            .Text1 = .Text1 & fixStr(1)
            If UBound(fixStr) >= 2 Then
                .Text2 = "　　　     " & fixStr(2)
                .height = 90
                高さ基準変数 = 高さ基準変数 + 40
            End If
        End With

        高さ基準変数 = 高さ基準変数 + 60 '60

        ' This rule lands 60 below the address row, or 100 when the address wrapped to a second
        ' line.
        wk_cell = wk_cell.CellCopy(org_cell, pdList, en.印刷セル_コピー方向.同位置, 1)

        With wk_cell
            .AttrLine = True
            .FrameBold = 4
            .width = printWidth - .left
            .top = 高さ基準変数
            .height = 0
        End With

        高さ基準変数 = 高さ基準変数 + 10

        ' The TEL/FAX row is moved down an extra 10, and both the label and the value cell get the
        ' new top explicitly.
        wk_cell = wk_cell.CellCopy(org_cell, pdList, en.印刷セル_コピー方向.下, 1)
        wk_cell.Text1 = "TEL/FAX："

        wk_cell.top = 高さ基準変数
        org_cell = wk_cell
        wk_cell = wk_cell.CellCopy(wk_cell, pdList, en.印刷セル_コピー方向.右, 1)

        With wk_cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .top = 高さ基準変数

            ' TEL and FAX are masked separately and joined with four spaces.
            .Text1 = "TEL：" & m印刷処理.ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, kaigo.TEL, 0) & Space(4) & _
                "FAX：" & m印刷処理.ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, kaigo.FAX, 0)

        End With

        '-------------------------------------------------------------------
        高さ基準変数 = 高さ基準変数 + 50
        ' Final rule. The method leaves 高さ基準変数 at this rule's y position.
        wk_cell = wk_cell.CellCopy(org_cell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With wk_cell
            .AttrLine = True
            .FrameBold = 4
            .width = printWidth - .left
            .top = 高さ基準変数
            .height = 0
        End With
    End Sub

End Class
