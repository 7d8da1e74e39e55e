' Lays out the request-details and attending-doctor sections of a service-use application form as
' a list of print cells for tables 13 and 14. Each table method appends cells to the caller's
' list: a gray title band with a white label over it, then rows for start date and weekdays,
' desired time and frequency, and four lines of request text. It then hands the same list to the
' shared doctor-section routine at a fixed lower position. Rows are chained: the label cell of
' each row is kept as the anchor, value cells are copied to its right, a zero-height copy becomes
' the row's bold underline, and the next row is copied downward from the anchor. The two table
' methods produce the same layout from the same fields.
Option Explicit On

Partial Public Class cデータ_サービス計画_サービス利用申込み : Inherits cデータ_基本 '0----- ベース -----0
    ''' <summary>
    ''' Doctor facility name, printed unchanged; unlike the name, address and phone, it is not
    ''' passed through the personal-information masking call.
    ''' </summary>
    Public 主治医施設 As String
    Public 主治医師名 As String
    Public 主治医住所 As String
    Public 主治医TEL As String
    ''' <summary>
    ''' Three weekday preferences shared by service types 13, 14 and 16; an empty or Nothing value
    ''' prints as three full-width spaces so the columns keep their place.
    ''' </summary>
    Public 種類13_14_16_第１希望曜日 As String
    Public 種類13_14_16_第２希望曜日 As String
    Public 種類13_14_16_第３希望曜日 As String
    ''' <summary>
    ''' Desired time window; isNullDate decides whether each end is printed or replaced by five
    ''' spaces.
    ''' </summary>
    Public 種類13_14_16_希望時間から As DateTime
    Public 種類13_14_16_希望時間まで As DateTime
    ''' <summary>
    ''' Per-week and per-month frequency text, printed as entered; only when blank or
    ''' whitespace-only is the placeholder "  回" used instead.
    ''' </summary>
    Public 種類13_14_16_希望利用日_週 As String
    Public 種類13_14_16_希望利用日_月 As String
    ''' <summary>
    ''' Postal code, prefecture and city are joined in front of 主治医住所 to form the printed address.
    ''' </summary>
    Public 主治医_郵便番号 As String
    Public 主治医_都道府県 As String
    Public 主治医_市区町村 As String


    ''' <summary>
    ''' 第13表をPDFに印刷します。
    ''' </summary>
    Private Sub printSyurui13(ByVal pdList As List(Of c印刷_Cell), ByVal printWidth As Integer)
        '-----------
        Dim P3A_TOP As Integer = 1100

        ' l1 is the left edge of the gray band and l2 the left edge of labels; l3 and l4 are not
        ' read in this method.
        Dim l1 As Integer = 30, l2 As Integer = 90, l3 As Integer = 280, l4 As Integer = 410
        Dim w1 As Integer = printWidth - l1
        Dim c As c印刷_Cell, ct As c印刷_Cell
        Dim s As String, s1 As String, s2 As String, s3 As String
        Dim ls(0) As String

        'H2. 【利用申込内容】
        c = New c印刷_Cell
        ' Cells created with New are added to pdList explicitly; later cells come from CellCopy,
        ' which is given pdList.
        pdList.Add(c)

        '種類/希望利用日/時間
        With c
            .NoFrame = True
            ' The band is light gray; the near-white label cell placed over it at l2 leaves gray
            ' showing on both sides of the heading text.
            .BackColor = System.Drawing.Color.FromArgb(CType(212, Byte), CType(212, Byte), CType(212, Byte))
            .left = l1
            .top = P3A_TOP
            .height = 30
            .width = w1
        End With

        c = New c印刷_Cell
        pdList.Add(c)
        With c
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = True
            .BackColor = System.Drawing.Color.FromArgb(CType(254, Byte), CType(254, Byte), CType(254, Byte))
            .Text1 = "【利用申込内容】"
            .left = l2
            .top = P3A_TOP
            .height = 30
            .width = 300
        End With

        '希望利用開始日
        c = New c印刷_Cell
        pdList.Add(c)
        With c
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .FontBold = False
            .Text1 = "希望利用開始日："
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = True
            .left = l2
            ' First row sits 70 below the band top: 1100 + 70 = 1170, and with height 50 it ends
            ' at 1220.
            .top = P3A_TOP + 70
            .height = 50
            .width = 320
        End With

        ' ct keeps the row's label cell so the underline and the next row can be positioned from
        ' it after the value cells move c to the right.
        ct = c
        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.右, 1)
        With c
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            Dim val As String = ""
            If Not isNullDate(Me.利用開始日) Then
                val = fc.d日付関係.和暦YMD(Me.利用開始日, False) & " から"
            End If
            .Text1 = val
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .width = 450
        End With

        ' Weekday text is copied right from the date value cell, so its horizontal position
        ' depends on that cell's width of 450.
        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.右, 1)
        With c
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11

            ' In VB, = "" also holds for Nothing, so an unset weekday gets the same placeholder as
            ' an empty one.
            If Me.種類13_14_16_第１希望曜日 = "" Then
                s = "　　　"
            Else
                s = Me.種類13_14_16_第１希望曜日
            End If
            If Me.種類13_14_16_第２希望曜日 = "" Then
                s1 = "　　　"
            Else
                s1 = Me.種類13_14_16_第２希望曜日
            End If
            If Me.種類13_14_16_第３希望曜日 = "" Then
                s2 = "　　　"
            Else
                s2 = Me.種類13_14_16_第３希望曜日
            End If
            .Text1 = "希望曜日：　" & s & "  " & s1 & "  " & s2
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .height = 50
        End With

        ' A copy of the label at the same position becomes the underline: its width is stretched
        ' to the right print edge and it is moved to the bottom of the row with zero height. For
        ' example, 1170 + 50 places the line at 1220.
        c = c.CellCopy(ct, pdList, en.印刷セル_コピー方向.同位置, 1)
        With c
            .AttrLine = True
            .FrameBold = en.WaltUsFrame.bold
            .width = printWidth - .left
            .top = .top + .height
            .height = 0
        End With

        '希望時間
        c = c.CellCopy(ct, pdList, en.印刷セル_コピー方向.下, 1)
        With c
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .FontBold = False
            .Text1 = "希望時間："
            ' The top is set absolutely, overriding where the downward copy placed it: 1100 + 150
            ' = 1250, leaving a 30 gap below the first row's line at 1220.
            .top = P3A_TOP + 150
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .width = 320
            .height = 50
        End With

        '開始時刻
        ct = c
        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.右, 1)
        With c
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            ' Each time is formatted only when set; the start time gets a trailing "～" so a filled
            ' pair reads start ～ end.
            If isNullDate(Me.種類13_14_16_希望時間から) Then
                s = "     "
            Else
                s = fc.d日付関係.時間HM(Me.種類13_14_16_希望時間から, False) & "　～"
            End If
            If isNullDate(Me.種類13_14_16_希望時間まで) Then
                s1 = "     "
            Else
                s1 = fc.d日付関係.時間HM(Me.種類13_14_16_希望時間まで, False) & ""
            End If
            If Trim(Me.種類13_14_16_希望利用日_週) = "" Then
                s2 = "  回"
            Else
                s2 = Me.種類13_14_16_希望利用日_週
            End If
            If Trim(Me.種類13_14_16_希望利用日_月) = "" Then
                s3 = "  回"
            Else
                s3 = Me.種類13_14_16_希望利用日_月
            End If
            ' With both times unset and both frequencies blank, the text is "     " & "  " & "
            ' " followed by the brackets holding "週   回 または 月   回".
            .Text1 = s & "  " & s1 & "　　　　【週 " & s2 & " または 月 " & s3 & "】"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .height = 50
        End With

        ' Underline for the time row, anchored to the 希望時間 label at 1250, so it falls at 1300.
        c = c.CellCopy(ct, pdList, en.印刷セル_コピー方向.同位置, 1)
        With c
            .AttrLine = True
            .FrameBold = en.WaltUsFrame.bold
            .width = printWidth - .left
            .top = .top + .height
            .height = 0
        End With

        '依頼内容
        c = c.CellCopy(ct, pdList, en.印刷セル_コピー方向.下, 1)
        With c
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .FontBold = False
            .Text1 = "依頼内容："
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            ' left, height and width are reset here, and the top is pushed 50 below the downward
            ' copy of the time label, separating the free-text block from the rows above.
            .left = l2
            .height = 40
            .width = 200
            .top = .top + 50
        End With

        ' 備考 is split into lines of at most 34 characters at line breaks; the result feeds the
        ' four text rows below.
        ls = MakeSentence(Me.備考, 34, vbNewLine, False)
        ' Resizing to upper bound 4 keeps indexes 1 to 4 valid however many lines MakeSentence
        ' returned, and drops any lines beyond index 4; only indexes 1 to 4 are printed.
        ReDim Preserve ls(4)

        ' First request line sits to the right of the 依頼内容 label; each later line is copied
        ' downward from the previous line cell, not from the label.
        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.右, 1)
        With c
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .Text1 = ls(1)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
        End With

        ' From here the anchor is the text cell itself, so each underline and following line share
        ' the text cell's left edge instead of the label's.
        ct = c
        c = c.CellCopy(ct, pdList, en.印刷セル_コピー方向.同位置, 1)
        With c
            .AttrLine = True
            .FrameBold = en.WaltUsFrame.bold
            .width = printWidth - .left
            .top = .top + .height
            .height = 0
        End With


        ' Second text line, copied below the first line cell.
        c = c.CellCopy(ct, pdList, en.印刷セル_コピー方向.下, 1)
        With c
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .Text1 = ls(2)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
        End With

        ct = c
        c = c.CellCopy(ct, pdList, en.印刷セル_コピー方向.同位置, 1)
        With c
            .AttrLine = True
            .FrameBold = en.WaltUsFrame.bold
            .width = printWidth - .left
            .top = .top + .height
            .height = 0
        End With


        ' Third text line; as with the others, an index left empty by the resize prints as an
        ' empty row that still gets its underline.
        c = c.CellCopy(ct, pdList, en.印刷セル_コピー方向.下, 1)
        With c
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .Text1 = ls(3)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
        End With

        ct = c
        c = c.CellCopy(ct, pdList, en.印刷セル_コピー方向.同位置, 1)
        With c
            .AttrLine = True
            .FrameBold = en.WaltUsFrame.bold
            .width = printWidth - .left
            .top = .top + .height
            .height = 0
        End With


        ' Fourth and last printed line of the request text.
        c = c.CellCopy(ct, pdList, en.印刷セル_コピー方向.下, 1)
        With c
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .Text1 = ls(4)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
        End With

        ct = c
        c = c.CellCopy(ct, pdList, en.印刷セル_コピー方向.同位置, 1)
        With c
            .AttrLine = True
            .FrameBold = en.WaltUsFrame.bold
            .width = printWidth - .left
            .top = .top + .height
            .height = 0
        End With

        '主治医
        PrintParts主治医(pdList, printWidth, l1, l2, 1750, w1, System.Drawing.Color.FromArgb(CType(212, Byte), CType(212, Byte), CType(212, Byte)))

    End Sub

    ''' <summary>
    ''' Draws the doctor block at the given top using the same band, label, value and underline
    ''' pattern as the request section, with four rows: facility, name, address and phone.
    ''' </summary>
    Private Sub PrintParts主治医(ByVal pdList As List(Of c印刷_Cell), ByVal printWidth As Integer, ByVal l1 As Integer, ByVal l2 As Integer, ByVal P3A_TOP As Integer, ByVal w1 As Integer, ByVal grayColor As System.Drawing.Color)
        Dim c As New c印刷_Cell, ct As c印刷_Cell, s As String
        pdList.Add(c)
        With c
            .NoFrame = True
            .BackColor = grayColor
            .left = l1
            ' Here P3A_TOP is the section top passed by the caller (1750 from both table methods),
            ' not the 1100 used in those methods.
            .top = P3A_TOP
            .height = 30
            .width = w1
        End With

        c = New c印刷_Cell
        pdList.Add(c)
        With c
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = True
            .BackColor = System.Drawing.Color.FromArgb(CType(254, Byte), CType(254, Byte), CType(254, Byte))
            .Text1 = "【主治医】"
            .left = l2
            .top = P3A_TOP
            .height = 30
            .width = 200
        End With

        '主治医施設
        c = New c印刷_Cell
        pdList.Add(c)
        With c
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .FontBold = False
            .Text1 = "主治医施設："
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = True
            .left = l2
            ' First row is 70 below the section top, for example 1750 + 70 = 1820.
            .top = P3A_TOP + 70
            .height = 50
            .width = 320
        End With
        ct = c
        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.右, 1)
        With c
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .Text1 = Me.主治医施設
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .width = 450
        End With
        ' Underline for the facility row at the label's top plus its height, for example 1820 + 50
        ' = 1870.
        c = c.CellCopy(ct, pdList, en.印刷セル_コピー方向.同位置, 1)
        With c
            .AttrLine = True
            .FrameBold = en.WaltUsFrame.bold
            .width = printWidth - .left
            .top = .top + .height
            .height = 0
        End With

        '主治医師名
        c = c.CellCopy(ct, pdList, en.印刷セル_コピー方向.下, 1)
        With c
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .FontBold = False
            .Text1 = "主治医師名："
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            ' Each later label is copied downward from the previous label and then moved down
            ' another 20 to leave a gap below the previous row's underline.
            .top = .top + 20
            .NoFrame = True
        End With
        ct = c
        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.右, 1)
        With c
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            ' The name passes through ConvertSecretString together with the personal-information
            ' print setting, so what is printed depends on that setting.
            .Text1 = ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, Me.主治医師名, 0)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .width = 450
        End With
        c = c.CellCopy(ct, pdList, en.印刷セル_コピー方向.同位置, 1)
        With c
            .AttrLine = True
            .FrameBold = en.WaltUsFrame.bold
            .width = printWidth - .left
            .top = .top + .height
            .height = 0
        End With


        '主治医住所
        c = c.CellCopy(ct, pdList, en.印刷セル_コピー方向.下, 1)
        With c
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .FontBold = False
            .Text1 = "主治医住所："
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .top = .top + 20
            .NoFrame = True
        End With
        ct = c
        ' The "〒 " prefix is added only when 主治医住所 itself contains no 〒; InStr returns 0 for a
        ' missing mark, and the postal code field is not checked. For example, an address of
        ' "1-2-3" gets the prefix, and one that starts with "〒" does not.
        s = IIf(InStr(Me.主治医住所, "〒") > 0, "", "〒 ")
        ' Postal code, a space, then prefecture, city and address are joined first and masked as
        ' one string, so the 〒 prefix stays outside the masking.
        s = s & ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, Me.主治医_郵便番号 & " " & Me.主治医_都道府県 & Me.主治医_市区町村 & Me.主治医住所, 0)
        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.右, 1)
        With c
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .Text1 = s
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .width = 450
        End With
        ' Address underline, anchored to the address label like the other rows.
        c = c.CellCopy(ct, pdList, en.印刷セル_コピー方向.同位置, 1)
        With c
            .AttrLine = True
            .FrameBold = en.WaltUsFrame.bold
            .width = printWidth - .left
            .top = .top + .height
            .height = 0
        End With

        '主治医TEL
        c = c.CellCopy(ct, pdList, en.印刷セル_コピー方向.下, 1)
        With c
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .FontBold = False
            .Text1 = "主治医TEL："
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .top = .top + 20
            .NoFrame = True
        End With
        ct = c
        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.右, 1)
        With c
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            ' Phone number uses the same masking setting as the name and address.
            .Text1 = ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, Me.主治医TEL, 0)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .width = 450
        End With
        ' Closing underline for the phone row; nothing further is placed after it in this section.
        c = c.CellCopy(ct, pdList, en.印刷セル_コピー方向.同位置, 1)
        With c
            .AttrLine = True
            .FrameBold = en.WaltUsFrame.bold
            .width = printWidth - .left
            .top = .top + .height
            .height = 0
        End With
    End Sub

    ''' <summary>
    ''' 第14表をPDFに印刷します。
    ''' </summary>
    Private Sub printSyurui14(ByVal pdList As List(Of c印刷_Cell), ByVal printWidth As Integer)


        '-----------
        Dim P3A_TOP As Integer = 1100

        ' l3 and l4 are not read here either; only l1, l2 and w1 are used, and the last two are
        ' passed on to the doctor section.
        Dim l1 As Integer = 30, l2 As Integer = 90, l3 As Integer = 280, l4 As Integer = 410
        Dim w1 As Integer = printWidth - l1
        Dim c As c印刷_Cell, ct As c印刷_Cell
        Dim s_a As String, s_b As String, s_c As String, s_d As String
        Dim ls(0) As String

        'H2. 【利用申込内容】
        c = New c印刷_Cell
        pdList.Add(c)

        '種類/希望利用日/時間
        With c
            .NoFrame = True
            .BackColor = System.Drawing.Color.FromArgb(CType(212, Byte), CType(212, Byte), CType(212, Byte))
            .left = l1
            .top = P3A_TOP
            .height = 30
            .width = w1
        End With

        c = New c印刷_Cell
        pdList.Add(c)
        With c
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = True
            .BackColor = System.Drawing.Color.FromArgb(CType(254, Byte), CType(254, Byte), CType(254, Byte))
            .Text1 = "【利用申込内容】"
            .left = l2
            .top = P3A_TOP
            .height = 30
            .width = 300
        End With

        '希望利用開始日
        c = New c印刷_Cell
        pdList.Add(c)
        With c
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .FontBold = False
            .Text1 = "希望利用開始日："
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = True
            .left = l2
            .top = P3A_TOP + 70
            .height = 50
            .width = 320
        End With

        ' ct again holds the start-date label so the underline and the time row are anchored to
        ' it.
        ct = c
        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.右, 1)
        With c
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            Dim val As String = ""
            If Not isNullDate(Me.利用開始日) Then
                val = fc.d日付関係.和暦YMD(Me.利用開始日, False) & " から"
            End If
            .Text1 = val
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .width = 450
        End With
        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.右, 1)
        With c
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11

            ' Blank or Nothing weekdays become three full-width spaces, keeping the later weekdays
            ' in place.
            If Me.種類13_14_16_第１希望曜日 = "" Then
                s_a = "　　　"
            Else
                s_a = Me.種類13_14_16_第１希望曜日
            End If
            If Me.種類13_14_16_第２希望曜日 = "" Then
                s_b = "　　　"
            Else
                s_b = Me.種類13_14_16_第２希望曜日
            End If
            If Me.種類13_14_16_第３希望曜日 = "" Then
                s_c = "　　　"
            Else
                s_c = Me.種類13_14_16_第３希望曜日
            End If
            .Text1 = "希望曜日：　" & s_a & "  " & s_b & "  " & s_c
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .height = 50
        End With

        c = c.CellCopy(ct, pdList, en.印刷セル_コピー方向.同位置, 1)
        With c
            .AttrLine = True
            .FrameBold = en.WaltUsFrame.bold
            .width = printWidth - .left
            .top = .top + .height
            .height = 0
        End With

        '希望時間
        c = c.CellCopy(ct, pdList, en.印刷セル_コピー方向.下, 1)
        With c
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .FontBold = False
            .Text1 = "希望時間："
            ' Absolute top of 1250, as in table 13, rather than the position from the downward
            ' copy.
            .top = P3A_TOP + 150
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .width = 320
            .height = 50
        End With
        ct = c
        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.右, 1)
        With c
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            If isNullDate(Me.種類13_14_16_希望時間から) Then
                s_a = "     "
            Else
                s_a = fc.d日付関係.時間HM(Me.種類13_14_16_希望時間から, False) & "　～"
            End If
            If isNullDate(Me.種類13_14_16_希望時間まで) Then
                s_b = "     "
            Else
                s_b = fc.d日付関係.時間HM(Me.種類13_14_16_希望時間まで, False) & ""
            End If
            ' Frequency placeholders apply only to blank or whitespace-only text; any other value
            ' is printed as entered, without an added "回".
            If Trim(Me.種類13_14_16_希望利用日_週) = "" Then
                s_c = "  回"
            Else
                s_c = Me.種類13_14_16_希望利用日_週
            End If
            If Trim(Me.種類13_14_16_希望利用日_月) = "" Then
                s_d = "  回"
            Else
                s_d = Me.種類13_14_16_希望利用日_月
            End If
            .Text1 = s_a & "  " & s_b & "　　　　【週 " & s_c & " または 月 " & s_d & "】"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .height = 50
        End With
        c = c.CellCopy(ct, pdList, en.印刷セル_コピー方向.同位置, 1)
        With c
            .AttrLine = True
            .FrameBold = en.WaltUsFrame.bold
            .width = printWidth - .left
            .top = .top + .height
            .height = 0
        End With

        '依頼内容
        c = c.CellCopy(ct, pdList, en.印刷セル_コピー方向.下, 1)
        With c
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .FontBold = False
            .Text1 = "依頼内容："
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = l2
            .height = 40
            .width = 200
            ' 50 is added after the downward copy, so the request block starts lower than a plain
            ' next row.
            .top = .top + 50
        End With

        ls = MakeSentence(Me.備考, 34, vbNewLine, False)
        ' Guarantees indexes 1 to 4 exist before the four text cells read them.
        ReDim Preserve ls(4)

        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.右, 1)
        With c
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .Text1 = ls(1)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
        End With

        ct = c
        c = c.CellCopy(ct, pdList, en.印刷セル_コピー方向.同位置, 1)
        With c
            .AttrLine = True
            .FrameBold = en.WaltUsFrame.bold
            .width = printWidth - .left
            .top = .top + .height
            .height = 0
        End With

        ' Each text line is copied downward from the previous line cell, keeping the left edge of
        ' the first line.
        c = c.CellCopy(ct, pdList, en.印刷セル_コピー方向.下, 1)
        With c
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .Text1 = ls(2)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
        End With

        ct = c
        c = c.CellCopy(ct, pdList, en.印刷セル_コピー方向.同位置, 1)
        With c
            .AttrLine = True
            .FrameBold = en.WaltUsFrame.bold
            .width = printWidth - .left
            .top = .top + .height
            .height = 0
        End With

        c = c.CellCopy(ct, pdList, en.印刷セル_コピー方向.下, 1)
        With c
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .Text1 = ls(3)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
        End With

        ct = c
        c = c.CellCopy(ct, pdList, en.印刷セル_コピー方向.同位置, 1)
        With c
            .AttrLine = True
            .FrameBold = en.WaltUsFrame.bold
            .width = printWidth - .left
            .top = .top + .height
            .height = 0
        End With

        ' Fourth request line; any text beyond what fits in indexes 1 to 4 is not printed.
        c = c.CellCopy(ct, pdList, en.印刷セル_コピー方向.下, 1)
        With c
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .Text1 = ls(4)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
        End With

        ct = c
        c = c.CellCopy(ct, pdList, en.印刷セル_コピー方向.同位置, 1)
        With c
            .AttrLine = True
            .FrameBold = en.WaltUsFrame.bold
            .width = printWidth - .left
            .top = .top + .height
            .height = 0
        End With

        '主治医
        PrintParts主治医(pdList, printWidth, l1, l2, 1750, w1, System.Drawing.Color.FromArgb(CType(212, Byte), CType(212, Byte), CType(212, Byte)))


    End Sub


End Class
