''' <summary>
''' Maps service-provision progress records between cAdo columns and record objects, and lays them
''' out as printable cell lists in two page formats. The landscape path turns each record of 詳細行リスト
''' into one heading-plus-content block and puts two logical pages side by side on each sheet. The
''' portrait path builds four aligned columns per record, with one page per sheet. Each public print
''' method sets the width and left-offset fields that its private header, body and footer helpers
''' read, so those helpers depend on it running first. 計画作成者, FK_利用者, 予防タイトル and 印刷用事業所名 must be set
''' before printing.
''' </summary>
Public Class cデータ_提供_経過記録
    Inherits cデータ_記録系クラス_基本
    ''' <summary>
    ''' Printed as the creator's name in both header layouts, to the right of the 作成者（担当者）氏名 label.
    ''' </summary>
    Public 計画作成者 As String
    Public 作成年月日 As Date
    ''' <summary>
    ''' Overwritten with the masked name by the landscape header each time a sheet is started; the
    ''' portrait header uses a local instead and leaves this field unchanged.
    ''' </summary>
    Public 利用者氏名 As String
    ''' <summary>
    ''' Key passed to mCashManager.Get利用者情報 to fetch the name printed in the headers; it is separate
    ''' from the FK_利用者 on each detail record.
    ''' </summary>
    Public FK_利用者 As String
    ''' <summary>
    ''' When True, the title is 介護予防経過記録 whatever fc.Is居住モード returns.
    ''' </summary>
    Public 予防タイトル As Boolean
    ''' <summary>
    ''' Printed at the bottom left of every sheet in both layouts.
    ''' </summary>
    Public 印刷用事業所名 As String

    ''' <summary>
    ''' Lets the base class build the record for row n, then fills the columns specific to this
    ''' record type. The stored 支援経過内容 goes through DecodeChar on the way in, while InvokeSaveInf
    ''' writes 内容 to that column as it is.
    ''' </summary>
    Public Overrides Function InvokeLoadInf(ByRef adoobj As cAdo, ByVal n As Integer) As c記録系_基本
        Dim ret = MyBase.InvokeLoadInf(adoobj, n)

        ret.サービス名称 = adoobj.GetString("サービス名称")
        ret.内容 = fc.s文字関係.DecodeChar(adoobj.GetString("支援経過内容"), True)
        ret.時刻 = adoobj.GetDate("時刻")
        ret.印刷オプション = adoobj.GetString("印刷オプション")
        ret.強調印字オプション = adoobj.GetString("強調印字オプション")
        ret.場所 = adoobj.GetString("場所")

        ret.写真バイナリキー = adoobj.GetString("写真バイナリキー")
        ret.写真あり = adoobj.GetString("写真あり")
        ret.情報公開 = adoobj.GetString("情報公開")
        ret.サービス種類 = adoobj.GetString("サービス種類")

        Return ret
    End Function
    ''' <summary>
    ''' Writes one record's columns, including the identity columns FK_利用者, 姓名 and Seq番号. サービス名称 is
    ''' always stored as 提供 rather than taken from the record.
    ''' </summary>
    Public Overrides Sub InvokeSaveInf(ByRef adoobj As cAdo, ByVal DataS As c記録系_基本)
        adoobj.SetString("FK_利用者", DataS.FK_利用者)
        adoobj.SetString("姓名", DataS.姓名)
        adoobj.SetInt("Seq番号", DataS.Seq番号)

        adoobj.SetString("サービス名称", "提供")
        adoobj.SetDate("年月日", DataS.年月日)
        adoobj.SetDate("時刻", DataS.時刻)
        adoobj.SetString("分類", DataS.分類)
        adoobj.SetString("報告者", DataS.報告者)
        adoobj.SetString("印刷オプション", DataS.印刷オプション)
        adoobj.SetString("強調印字オプション", DataS.強調印字オプション)
        adoobj.SetString("場所", DataS.場所)
        adoobj.SetString("支援経過内容", DataS.内容)
        Dim update時刻 As String = ""
        update時刻 = DataS.年月日
        update時刻 = Mid(update時刻, 1, 10) & " " & fc.d日付関係.時間HMS(DataS.時刻, False)

        ' Side effect on the caller's object: DataS.写真バイナリキー is rewritten before it is saved. With
        ' photo data present, the key is built from the user key and 更新キー, so FK_利用者 A01 and 更新キー
        ' 5 give 支援経過_写真_A01_5. With no data, the key is cleared, so a key left from an earlier
        ' save is not written again.
        If DataS.写真バイナリデータ <> "" Then
            DataS.写真バイナリキー = "支援経過_写真_" & DataS.FK_利用者 & "_" & DataS.更新キー
        Else
            DataS.写真バイナリキー = ""
        End If
        adoobj.SetString("写真バイナリキー", DataS.写真バイナリキー)
        adoobj.SetString("写真あり", DataS.写真あり)
        adoobj.SetString("情報公開", DataS.情報公開)
        adoobj.SetString("設定画面ID", IIf(False, "3", "2"))
        adoobj.SetString("サービス種類", DataS.サービス種類)


    End Sub

    ''' <summary>
    ''' Returns the runtime type, so an instance of a subclass reports its own type rather than this
    ''' class.
    ''' </summary>
    Public Overrides Function GetDataClassType() As System.Type
        Return Me.GetType
    End Function

    ''' <summary>
    ''' Landscape layout metrics. They are assigned in PrintKeikakusyoYoko before the header and
    ''' body helpers read them, and they are zero until then.
    ''' </summary>
    Private Yoko年月日width As Integer
    Private Yoko内容width As Integer
    Private LeftYoko開始 As Integer

    ''' <summary>
    ''' Builds the landscape printout and appends one cell list per sheet to PrintDataListOfList.
    ''' Records are converted to line arrays and split into pages by m印刷処理.ChangePageList. Each odd
    ''' page then opens a new sheet with a header, and the following even page is drawn into the
    ''' same cell list as the right half.
    ''' </summary>
    Public Sub PrintKeikakusyoYoko(ByVal printType As Integer _
                                            , ByRef PrintDataListOfList As List(Of List(Of c印刷_Cell)))
        Dim c As m印刷処理.c複数行
        Dim i1 As Integer
        Dim ConvListList As New List(Of List(Of m印刷処理.c複数行))
        Dim Str1Gyo As New List(Of m印刷処理.c複数行)
        c = New m印刷処理.c複数行

        ' Each record becomes its own single-element list, so ChangePageList receives one row per
        ' record.
        For Each kr As c記録系_基本 In 詳細行リスト
            Str1Gyo = New List(Of m印刷処理.c複数行)
            ' Placeholder that keeps the heading's line layout when the record has no time.
            Dim jikoku As String = "  :  "
            If mAdo.isNullDate(kr.時刻) = False Then
                jikoku = fc.d日付関係.時間HM(kr.時刻, False)
            End If
            c = New m印刷処理.c複数行
            ' The heading column stacks the Japanese-era date, the time, 分類 and 場所 on separate
            ' lines, wrapped at 11; the content is wrapped at 26.
            c.見出し = m印刷処理.MakeSentence(fc.d日付関係.和暦YMD(kr.年月日, False) + vbCrLf + jikoku + vbCrLf + kr.分類 + vbCrLf + kr.場所, 11, vbCrLf, False)
            c.本文 = m印刷処理.MakeSentence(kr.内容, 26, vbCrLf, False)
            If kr.強調印字オプション = "1" Then
                c.強調表示 = True
            Else
                c.強調表示 = False
            End If
            ' Sizes both arrays to the same upper bound 行数, so the body can index 見出し and 本文 from
            ' 1 to 行数 without running past either one. The shorter array gets empty trailing
            ' entries.
            ReDim Preserve c.見出し(c.行数)
            ReDim Preserve c.本文(c.行数)
            Str1Gyo.Add(c)

            ConvListList.Add(Str1Gyo)

        Next
        ' Two pairs of 380 + 900 starting at 100 end at 100 + 2 × 1280 = 2660 across the sheet.
        Yoko年月日width = 380
        Yoko内容width = 900
        LeftYoko開始 = 100

        ' At the body's 40 units per line, 35 lines equal the 1400-unit column frames drawn by the
        ' header (35 × 40 = 1400).
        Dim PrintPageList = m印刷処理.ChangePageList(ConvListList, 35, 35, True)

        Dim PrintWidth As Short = m印刷処理.PrintableSize.Width

        '次の文で表示されるデータは初期化
        Dim pdList As New List(Of c印刷_Cell)
        Dim RefTop As Integer = 0
        Dim PageNo As Integer = 0 '0スタート

        For Each StrList As List(Of List(Of m印刷処理.c複数行)) In PrintPageList
            PageNo = PageNo + 1

            '２ページ目は上から始まる
            If PageNo Mod 2 > 0 Then

                ' Odd pages start a fresh sheet: the cell list is replaced, and the header is
                ' drawn. The header sets RefTop to 256, the top of the first row under the column
                ' headings.
                RefTop = 0
                i1 = 0
                pdList = New List(Of c印刷_Cell)
                PrintKeikakusyoYokoHeader(printType, PageNo, pdList, RefTop, PrintWidth) 'PrintDataListOfListの中に追加
            Else
                ' Even pages continue on the sheet of the preceding odd page, so RefTop is reset
                ' to the same 256 the header produced (206 + 50), and the body shifts these rows
                ' into the right column pair. The cell list is not replaced; because it was
                ' already added to PrintDataListOfList, these rows land on that sheet.
                RefTop = 256
            End If

            For Each ml In StrList
                i1 = i1 + 1
                PrintKeikakusyoYokoBody(printType, pdList, RefTop, ml, i1, PageNo, PrintWidth) 'PrintDataListOfListの中に追加

            Next
            ' Footer and registration happen once per sheet, after the odd page's rows.
            ' PrintDataListOfList.Count is read before the Add, and the footer prints that count
            ' plus one. A final odd page with no even partner leaves the right half empty.
            If PageNo Mod 2 > 0 Then
                PrintKeikakusyoYokoFooter(printType, pdList, PrintDataListOfList.Count, PrintWidth)
                PrintDataListOfList.Add(pdList)

            End If

        Next

    End Sub
    ''' <summary>
    ''' Adds the landscape sheet's title, the creation-date cell, the user and creator names with
    ''' their underlines, and the four column headings with their tall empty frames. It returns
    ''' through RefTop the top edge where the first body row goes.
    ''' </summary>
    Private Sub PrintKeikakusyoYokoHeader(ByVal printType As Integer, ByVal PageNo As Integer, ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer, ByVal printWidth As Integer)
        Dim spacing As Integer = 10

        Dim kajoTop As Integer = 50

        Dim cPD As c印刷_Cell
        Dim rPD As c印刷_Cell
        Dim SentenceList() As String
        Dim BasicTop As Integer = 30

        ReDim SentenceList(0)
        Dim col As Long = Microsoft.VisualBasic.RGB(212, 212, 212)
        Dim PrintableWidth As Integer
        Dim ButtonWidth As Integer
        '作成年月日は仮決め右寄せです
        cPD = New c印刷_Cell
        pdList.Add(cPD)
        With cPD
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 15
            .FontBold = True
            ' Title choice: 予防タイトル wins, then fc.Is居住モード selects 経過記録, otherwise 介護経過記録.
            If 予防タイトル Then
                .Text1 = "介護予防経過記録"
            Else
                If fc.Is居住モード Then
                    .Text1 = "経過記録"
                Else
                    .Text1 = "介護経過記録"

                End If
            End If

            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .NoFrame = True
            .left = 0
            .top = kajoTop
            .height = 0

            .width = printWidth
        End With

        サービス計画_共通_印刷Cell.Create印刷Cell_枠外作成年月日(pdList, cPD, 0, printWidth - 570, 570, 50)
        cPD = New c印刷_Cell
        pdList.Add(cPD)
        With cPD
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = False

            .Text1 = "利用者名"

            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            ' The label's left, width and top are captured below and reused as anchors for the
            ' name, the creator block and the underlines.
            .left = LeftYoko開始
            .top = 150
            .width = 630

            ButtonWidth = .left
            PrintableWidth = .width
            BasicTop = .top
        End With
        rPD = cPD
        ' The name is masked according to the print-suppression option before printing, and the
        ' result is stored in the 利用者氏名 field.
        Me.利用者氏名 = m印刷処理.ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, mCashManager.Get利用者情報(FK_利用者).simei, 0)
        cPD = cPD.CellCopy(cPD, pdList, en.印刷セル_コピー方向.同位置, 1)
        With cPD
            ' Names longer than 8 characters drop to size 8 so they fit as two lines.
            If Microsoft.VisualBasic.Len(Me.利用者氏名) > 8 Then
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 8
            Else
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 11
            End If

            .Text1 = Me.利用者氏名
            Dim kukaku As Integer
            ' The split comes after the first space if there is one, otherwise after the 8th
            ' character. For example, ABCDE FGHIJ (11 characters, space at 6) gives ABCDE with its
            ' space and FGHIJ; a 10-character name without a space gives its first 8 and last 2
            ' characters.
            If Microsoft.VisualBasic.Len(Me.利用者氏名) > 8 Then

                If InStr(Me.利用者氏名, " ") > 0 Then
                    kukaku = InStr(Me.利用者氏名, " ")

                Else
                    kukaku = 8
                End If
                .Text1 = Microsoft.VisualBasic.Mid(Me.利用者氏名, 1, kukaku)
                .Text2 = Microsoft.VisualBasic.Mid(Me.利用者氏名, kukaku + 1)

            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            ' Offsets are relative to the copied label: the name goes at 100 + 240 = 340, and the
            ' 様 cell copied from it at 340 + 330 = 670.
            .left = .left + 240
            .width = 0
        End With
        cPD = cPD.CellCopy(cPD, pdList, en.印刷セル_コピー方向.同位置, 1)
        With cPD
            .Fontsize = 11
            .FontBold = False

            .Text1 = "様"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = .left + 330
        End With
        ' The underline is copied from the label cell held in rPD, not from the name cell. It is a
        ' zero-height line cell whose top, 156, is 6 below the shared 150 baseline.
        cPD = cPD.CellCopy(rPD, pdList, en.印刷セル_コピー方向.同位置, 1)
        With cPD
            .AttrLine = True
            .FrameBold = 4

            .top = BasicTop + 6
            .height = 0

        End With

        cPD = New c印刷_Cell
        pdList.Add(cPD)
        With cPD
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10

            .Text1 = "作成者（担当者）氏名"
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            ' The creator label goes at 100 + 740 = 840, and the creator name copied from it at
            ' 840 + 700 = 1540.
            .left = ButtonWidth + 740
            .width = 1200
            .top = BasicTop

        End With
        rPD = cPD

        cPD = cPD.CellCopy(cPD, pdList, en.印刷セル_コピー方向.同位置, 1)
        With cPD
            .Fontsize = 11

            .Text1 = 計画作成者
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ

            .left = .left + 700
            .width = 0
        End With

        cPD = cPD.CellCopy(rPD, pdList, en.印刷セル_コピー方向.同位置, 1)
        With cPD
            .AttrLine = True
            .FrameBold = 4

            .top = BasicTop + 6

            .height = 0

        End With

        cPD = New c印刷_Cell
        pdList.Add(cPD)
        With cPD
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = False

            .Text1 = "年月日"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            ' Headings are 50 tall at top 206. Each is copied downward into a 1400-tall frame and
            ' then rightward for the next heading, giving 年月日 and 内容 twice: the left pair from 100
            ' and the right pair from 1380.
            .width = Yoko年月日width
            .left = LeftYoko開始
            .top = 206
            .height = 50


        End With

        rPD = cPD.CellCopy(cPD, pdList, en.印刷セル_コピー方向.下, 1)
        With rPD
            .height = 1400
        End With
        cPD = cPD.CellCopy(cPD, pdList, en.印刷セル_コピー方向.右, 1)
        With cPD
            .Text1 = "内　　　容"
            .width = Yoko内容width
        End With
        rPD = cPD.CellCopy(cPD, pdList, en.印刷セル_コピー方向.下, 1)
        With rPD
            .height = 1400
        End With
        cPD = cPD.CellCopy(cPD, pdList, en.印刷セル_コピー方向.右, 1)
        With cPD
            .Text1 = "年月日"
            .width = Yoko年月日width
        End With
        rPD = cPD.CellCopy(cPD, pdList, en.印刷セル_コピー方向.下, 1)
        With rPD
            .height = 1400
        End With
        cPD = cPD.CellCopy(cPD, pdList, en.印刷セル_コピー方向.右, 1)
        With cPD
            .Text1 = "内　　　容"
            .width = Yoko内容width
        End With
        ' RefTop = 206 + 50 = 256, taken from the last heading before its frame is copied. The
        ' caller relies on this same value for even pages.
        RefTop = cPD.top + cPD.height
        rPD = cPD.CellCopy(cPD, pdList, en.印刷セル_コピー方向.下, 1)
        With rPD
            .height = 1400
        End With
    End Sub
    ''' <summary>
    ''' Draws one record as a framed heading cell and a framed content cell of equal height, fills
    ''' each with one frameless 40-unit text cell per line, and advances RefTop by the row height.
    ''' Odd pages use the left column pair (left 100); even pages use the right pair (left 100 + 380
    ''' + 900 = 1380).
    ''' </summary>
    Private Sub PrintKeikakusyoYokoBody(ByVal printType As Integer, ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer, ByVal StrList As List(Of m印刷処理.c複数行), ByVal GyoKaisu As Integer, ByVal PageNo As Integer, ByVal PrintWidth As Integer)
        '項目欄
        Dim c As m印刷処理.c複数行 = StrList(0)
        Dim BasicTextTop As Integer = RefTop
        Dim ButtonWidth As Integer
        If PageNo Mod 2 = 0 Then
            ButtonWidth = LeftYoko開始 + Yoko年月日width + Yoko内容width
        Else
            ButtonWidth = LeftYoko開始
        End If

        Dim cpd As c印刷_Cell
        Dim rPD, kpd As c印刷_Cell

        cpd = New c印刷_Cell
        pdList.Add(cpd)
        With cpd
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False

            .Text1 = ""
            .NoFrame = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .top = RefTop
            .left = ButtonWidth

            ' Height is 40 per line; for example, 行数 3 gives 120 and moves RefTop from 256 to 376.
            .height = c.行数 * 40

            .width = Me.Yoko年月日width
            ' Emphasised records get bold text and a heavier frame on both cells of the row.
            If c.強調表示 Then
                .FontBold = True
                .FrameBold = 5
            End If

        End With

        kpd = cpd.CellCopy(cpd, pdList, en.印刷セル_コピー方向.同位置, 1)
        With kpd
            .NoFrame = True

            .height = 40
            .Text1 = c.見出し(1)
            If c.強調表示 Then .FontBold = True

        End With

        '２行目以降の場合はコピーする
        For i As Integer = 2 To c.行数
            kpd = kpd.CellCopy(kpd, pdList, en.印刷セル_コピー方向.下, 1)
            With kpd
                .Text1 = c.見出し(i)
                If c.強調表示 Then .FontBold = True
            End With
        Next
        ' Advanced from the outer cell, so the next record starts right under this block whatever
        ' the line cells did.
        RefTop = cpd.top + cpd.height


        rPD = cpd.CellCopy(cpd, pdList, en.印刷セル_コピー方向.右, 1)
        With rPD
            ' Left is set explicitly to the content column of the current pair, so the row lines
            ' up with the header's 内容 column at 480 or 1760.
            .left = ButtonWidth + Yoko年月日width
            .width = Me.Yoko内容width
            If c.強調表示 Then
                .FontBold = True
                .FrameBold = 5
            End If
        End With
        kpd = rPD.CellCopy(rPD, pdList, en.印刷セル_コピー方向.同位置, 1)
        With kpd
            .NoFrame = True
            .height = 40
            .Text1 = c.本文(1)
            If c.強調表示 Then .FontBold = True
        End With

        '２行目以降の場合はコピーする
        For i As Integer = 2 To c.行数
            kpd = kpd.CellCopy(kpd, pdList, en.印刷セル_コピー方向.下, 1)
            With kpd
                .Text1 = c.本文(i)
                If c.強調表示 Then .FontBold = True
            End With

        Next

    End Sub
    ''' <summary>
    ''' Adds the office name at 1750 and the sheet number at 1800, both below the 1656 bottom of the
    ''' column frames (256 + 1400).
    ''' </summary>
    Private Sub PrintKeikakusyoYokoFooter(ByVal printType As Integer, ByRef pdList As List(Of c印刷_Cell), ByVal PageCount As Integer, ByVal printWidth As Integer)

        Dim cpd As c印刷_Cell

        cpd = New c印刷_Cell
        pdList.Add(cpd)
        With cpd
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = False

            .Text1 = 印刷用事業所名
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .left = LeftYoko開始
            .top = 1750
            .width = printWidth
        End With

        cpd = New c印刷_Cell
        pdList.Add(cpd)
        With cpd
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False

            ' PageCount is the number of sheets already in the output list, so numbering continues
            ' from whatever the caller passed in; with two sheets already added, this sheet prints
            ' 3.
            .Text1 = PageCount + 1
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .left = 0
            .top = 1800
            .width = printWidth
        End With


    End Sub
#Region "縦"
    ''' <summary>
    ''' Portrait layout metrics, assigned in PrintKeikakusyoTate; the four columns 300 + 150 + 380 +
    ''' 900, starting at 50, end at 1780.
    ''' </summary>
    Private Tate年月日width As Integer
    Private Tate時刻width As Integer
    Private Tate分類width As Integer
    Private Tate内容width As Integer
    Private LeftTate開始 As Integer
    ''' <summary>
    ''' Builds the portrait printout. Each record becomes four column texts forced to the same line
    ''' count, and ChangePageList splits them into pages. Every page gets its own cell list with
    ''' header, rows and footer, appended to PrintDataListOfList.
    ''' </summary>
    Public Sub PrintKeikakusyoTate(ByVal printType As Integer _
                                            , ByRef PrintDataListOfList As List(Of List(Of c印刷_Cell)))

        Dim c As m印刷処理.c複数行
        Dim ConvListList As New List(Of List(Of m印刷処理.c複数行))
        Dim Str1Gyo As New List(Of m印刷処理.c複数行)
        c = New m印刷処理.c複数行
        Dim arrLen() As Integer
        Dim StrList1LineCount As Integer = 0
        For Each kplist As c記録系_基本 In 詳細行リスト
            ' Seven slots, of which only the first four are filled. The remaining zeros can never
            ' exceed a real array length, so they do not change the maximum.
            ReDim arrLen(6)
            StrList1LineCount = 0
            Str1Gyo = New List(Of m印刷処理.c複数行)
            Dim jikoku As String = "  :  "
            If mAdo.isNullDate(kplist.時刻) = False Then
                jikoku = fc.d日付関係.時間HM(kplist.時刻, False)
            End If
            c = New m印刷処理.c複数行
            ' Date, an empty line and the time, wrapped at 15. Below, 場所 is wrapped at 4, 分類 at 11
            ' and 内容 at 26.
            c.本文 = m印刷処理.MakeSentence(fc.d日付関係.和暦YMD(kplist.年月日, False) + vbCrLf + vbCrLf + jikoku, 15, vbCrLf, False)
            arrLen(0) = c.本文.Length
            If kplist.強調印字オプション = "1" Then
                c.強調表示 = True
            Else
                c.強調表示 = False
            End If
            Str1Gyo.Add(c)

            c = New m印刷処理.c複数行
            c.本文 = m印刷処理.MakeSentence(kplist.場所, 4, vbCrLf, False)
            arrLen(1) = c.本文.Length
            If kplist.強調印字オプション = "1" Then
                c.強調表示 = True
            Else
                c.強調表示 = False
            End If
            Str1Gyo.Add(c)

            c = New m印刷処理.c複数行
            c.本文 = m印刷処理.MakeSentence(kplist.分類, 11, vbCrLf, False)
            arrLen(2) = c.本文.Length
            If kplist.強調印字オプション = "1" Then
                c.強調表示 = True
            Else
                c.強調表示 = False
            End If
            Str1Gyo.Add(c)

            c = New m印刷処理.c複数行
            c.本文 = m印刷処理.MakeSentence(kplist.内容, 26, vbCrLf, False)
            arrLen(3) = c.本文.Length
            If kplist.強調印字オプション = "1" Then
                c.強調表示 = True
            Else
                c.強調表示 = False
            End If
            Str1Gyo.Add(c)

            For Each i As Integer In arrLen
                If i > StrList1LineCount Then
                    StrList1LineCount = i
                End If
            Next

            ' Every column gets 行数 = longest array length − 1 and arrays of that upper bound, so
            ' the four cells of a row have the same height. For example, lengths 4, 2, 2 and 6
            ' give 行数 5 and arrays 0..5 in all four, and the shorter columns print blank lines.
            For Each str As m印刷処理.c複数行 In Str1Gyo
                str.行数 = StrList1LineCount - 1
            Next
            For Each str As m印刷処理.c複数行 In Str1Gyo
                ReDim Preserve str.見出し(StrList1LineCount - 1)
                ReDim Preserve str.本文(StrList1LineCount - 1)
            Next
            ConvListList.Add(Str1Gyo)

        Next
        Tate年月日width = 300
        Tate時刻width = 150
        Tate分類width = 380
        Tate内容width = 900
        LeftTate開始 = 50
        ' 60 lines at 40 units equal the 2400-unit column frames drawn by the portrait header.
        Dim PrintPageList = m印刷処理.ChangePageList(ConvListList, 60, 60, True)

        Dim PrintWidth As Short = m印刷処理.PrintableSize.Width

        '次の文で表示されるデータは初期化
        Dim pdList As New List(Of c印刷_Cell)
        Dim RefTop As Integer = 0
        Dim PageNo As Integer = 0
        For Each StrList As List(Of List(Of m印刷処理.c複数行)) In PrintPageList
            PageNo = PageNo + 1
            ' Unlike the landscape path, every page resets RefTop and starts its own cell list,
            ' header and footer.
            RefTop = 0
            Dim i1 = 0
            pdList = New List(Of c印刷_Cell)
            PrintKeikakusyoTateHeader(printType, PageNo, pdList, RefTop, PrintWidth) 'PrintDataListOfListの中に追加

            For Each ml In StrList
                i1 = i1 + 1
                PrintKeikakusyoTateBody(printType, pdList, RefTop, ml, i1, PageNo, PrintWidth) 'PrintDataListOfListの中に追加
            Next
            ' The count is read before the Add, so the first sheet added by this call prints as
            ' the existing count plus one.
            PrintKeikakusyoTateFooter(printType, pdList, PrintDataListOfList.Count, PrintWidth)
            PrintDataListOfList.Add(pdList)

        Next
    End Sub
    ''' <summary>
    ''' Same structure as the landscape header with portrait offsets: the title at 100, the name row
    ''' at 200 and the headings at 250. RefTop is returned as 300.
    ''' </summary>
    Private Sub PrintKeikakusyoTateHeader(ByVal printType As Integer, ByVal PageNo As Integer, ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer, ByVal printWidth As Integer)
        Dim spacing As Integer = 10

        Dim kajoTop As Integer = 100

        Dim cPD As c印刷_Cell
        Dim rPD As c印刷_Cell
        Dim SentenceList() As String
        Dim printSTR1 As String
        Dim BasicTop As Integer = 100

        ReDim SentenceList(0)
        Dim col As Long = Microsoft.VisualBasic.RGB(212, 212, 212)
        Dim PrintableWidth As Integer
        Dim ButtonWidth As Integer
        '作成年月日は仮決め右寄せです
        cPD = New c印刷_Cell
        pdList.Add(cPD)
        With cPD
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 15
            .FontBold = True
            If 予防タイトル Then
                .Text1 = "介護予防経過記録"
            Else
                If fc.Is居住モード Then
                    .Text1 = "経過記録"
                Else
                    .Text1 = "介護経過記録"

                End If
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .NoFrame = True
            .left = 0
            .top = kajoTop
            ' BasicTop follows the title top and then the name row, so later tops are relative to
            ' it: name row 100 + 100 = 200, underlines 206, headings 50 + 200 = 250.
            BasicTop = .top
            .height = 0

            .width = printWidth
        End With

        サービス計画_共通_印刷Cell.Create印刷Cell_枠外作成年月日(pdList, cPD, 30, printWidth - 620, 570, 50)
        cPD = New c印刷_Cell
        pdList.Add(cPD)
        With cPD
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = False

            .Text1 = "利用者名"

            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .left = LeftTate開始
            .top = 100 + BasicTop
            .width = 630

            ButtonWidth = .left
            PrintableWidth = .width
            BasicTop = .top
        End With
        rPD = cPD


        ' Masked into a local here, so the 利用者氏名 field keeps whatever the landscape header or the
        ' caller set.
        printSTR1 = m印刷処理.ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, mCashManager.Get利用者情報(FK_利用者).simei, 0)

        cPD = cPD.CellCopy(cPD, pdList, en.印刷セル_コピー方向.同位置, 1)
        With cPD
            If Microsoft.VisualBasic.Len(printSTR1) > 8 Then
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 8
            Else
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 11
            End If

            .Text1 = printSTR1
            Dim kukaku As Integer
            ' Same split rule as the landscape header: after the first space, otherwise after 8
            ' characters, with the rest on Text2.
            If Microsoft.VisualBasic.Len(printSTR1) > 8 Then

                If InStr(printSTR1, " ") > 0 Then
                    kukaku = InStr(printSTR1, " ")

                Else
                    kukaku = 8
                End If
                .Text1 = Microsoft.VisualBasic.Mid(printSTR1, 1, kukaku)
                .Text2 = Microsoft.VisualBasic.Mid(printSTR1, kukaku + 1)

            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = .left + 240
            .width = 0
        End With
        cPD = cPD.CellCopy(cPD, pdList, en.印刷セル_コピー方向.同位置, 1)
        With cPD
            .Fontsize = 11
            .FontBold = False

            .Text1 = "様"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = .left + 330
        End With
        cPD = cPD.CellCopy(rPD, pdList, en.印刷セル_コピー方向.同位置, 1)
        With cPD
            .AttrLine = True
            .FrameBold = 4

            .top = BasicTop + 6
            .height = 0

        End With


        cPD = New c印刷_Cell
        pdList.Add(cPD)
        With cPD
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10

            .Text1 = "作成者（担当者）氏名"
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            ' The creator label goes at 50 + 700 = 750, and the creator name copied from it at 750
            ' + 600 = 1350.
            .left = ButtonWidth + 700
            .width = 1150
            .top = BasicTop

        End With
        rPD = cPD

        cPD = cPD.CellCopy(cPD, pdList, en.印刷セル_コピー方向.同位置, 1)
        With cPD
            .Fontsize = 11

            .Text1 = 計画作成者
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ

            .left = .left + 600
            .width = 0
        End With

        cPD = cPD.CellCopy(rPD, pdList, en.印刷セル_コピー方向.同位置, 1)
        With cPD
            .AttrLine = True
            .FrameBold = 4
            ' The creator underline is given width 1030, while the label it is copied from has
            ' 1150.
            .width = 1030
            .top = BasicTop + 6

            .height = 0

        End With


        cPD = New c印刷_Cell
        pdList.Add(cPD)
        With cPD
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = False

            .Text1 = "年月日・時刻"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .width = Tate年月日width
            .left = LeftTate開始
            .top = 50 + BasicTop
            .height = 50


        End With

        ' Frames run 2400 tall, from 300 to 2700, above the footer at 2750.
        rPD = cPD.CellCopy(cPD, pdList, en.印刷セル_コピー方向.下, 1)
        With rPD
            .height = 2400
        End With
        cPD = cPD.CellCopy(cPD, pdList, en.印刷セル_コピー方向.右, 1)
        With cPD
            ' The 場所 heading uses Tate時刻width, 150, the same width the body uses for 場所 text
            ' wrapped at 4.
            .Text1 = "場所"
            .width = Tate時刻width
        End With
        rPD = cPD.CellCopy(cPD, pdList, en.印刷セル_コピー方向.下, 1)
        With rPD
            .height = 2400
        End With
        cPD = cPD.CellCopy(cPD, pdList, en.印刷セル_コピー方向.右, 1)
        With cPD
            .Text1 = "分類"
            .width = Tate分類width
        End With
        rPD = cPD.CellCopy(cPD, pdList, en.印刷セル_コピー方向.下, 1)
        With rPD
            .height = 2400
        End With
        cPD = cPD.CellCopy(cPD, pdList, en.印刷セル_コピー方向.右, 1)
        With cPD
            .Text1 = "内　　　容"
            .width = Tate内容width
        End With

        ' RefTop = 250 + 50 = 300, the top of the first record row.
        RefTop = cPD.top + cPD.height
        rPD = cPD.CellCopy(cPD, pdList, en.印刷セル_コピー方向.下, 1)
        With rPD
            .height = 2400
        End With

    End Sub
    ''' <summary>
    ''' Draws one record as four side-by-side framed cells of equal height, each filled with one
    ''' frameless 40-unit line per wrapped text line. Because all four arrays share one length, the
    ''' blank check skips the record, leaving RefTop unchanged, exactly when that shared length is 1
    ''' or less.
    ''' </summary>
    Private Sub PrintKeikakusyoTateBody(ByVal printType As Integer, ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer, ByVal StrList As List(Of m印刷処理.c複数行), ByVal GyoKaisu As Integer, ByVal PageNo As Integer, ByVal PrintWidth As Integer)
        Dim blank As Boolean = False
        For Each c1 In StrList
            If c1.本文.Length <= 1 Then
                '空白
                blank = True
            End If
        Next
        If blank Then Exit Sub

        '項目欄
        Dim c As m印刷処理.c複数行 = StrList(0)
        ' The order matches how PrintKeikakusyoTate filled the list: date and time, 場所, 分類, 内容.
        Dim ChousaName As m印刷処理.c複数行 = StrList(1)
        Dim ChousaSya As m印刷処理.c複数行 = StrList(2)
        Dim ChousaNaiyou As m印刷処理.c複数行 = StrList(3)
        Dim BasicTextTop As Integer = RefTop
        Dim ButtonWidth As Integer = LeftTate開始

        Dim cpd As c印刷_Cell
        Dim rPD, kpd As c印刷_Cell


        cpd = New c印刷_Cell
        pdList.Add(cpd)
        With cpd
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False

            .Text1 = ""
            .NoFrame = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .top = RefTop
            .left = ButtonWidth

            ' 40 units per line; for example, 行数 5 gives 200 and moves RefTop from 300 to 500.
            .height = c.行数 * 40

            .width = Me.Tate年月日width
            If c.強調表示 Then
                .FontBold = True
                .FrameBold = 5
            End If

        End With
        ' Advanced before the line cells are drawn; later cells take their position from cpd and
        ' kpd, not from RefTop.
        RefTop = cpd.top + cpd.height
        kpd = cpd.CellCopy(cpd, pdList, en.印刷セル_コピー方向.同位置, 1)
        With kpd
            .NoFrame = True

            .height = 40
            .Text1 = c.本文(1)
            If c.強調表示 Then .FontBold = True

        End With

        '２行目以降の場合はコピーする
        For i As Integer = 2 To c.行数
            kpd = kpd.CellCopy(kpd, pdList, en.印刷セル_コピー方向.下, 1)
            With kpd
                .Text1 = c.本文(i)
                If c.強調表示 Then .FontBold = True
            End With
        Next

        ' Each further column is copied to the right of the previous framed cell, and only its
        ' width changes.
        rPD = cpd.CellCopy(cpd, pdList, en.印刷セル_コピー方向.右, 1)
        With rPD

            .width = Me.Tate時刻width
            ' Each column checks its own 強調表示, though all four were set from the same record's
            ' 強調印字オプション.
            If ChousaName.強調表示 Then
                .FontBold = True
                .FrameBold = 5
            End If
        End With
        kpd = rPD.CellCopy(rPD, pdList, en.印刷セル_コピー方向.同位置, 1)
        With kpd
            .NoFrame = True
            .height = 40
            .Text1 = ChousaName.本文(1)
            If ChousaName.強調表示 Then .FontBold = True
        End With

        '２行目以降の場合はコピーする
        For i As Integer = 2 To ChousaName.行数
            kpd = kpd.CellCopy(kpd, pdList, en.印刷セル_コピー方向.下, 1)
            With kpd
                .Text1 = ChousaName.本文(i)
                If ChousaName.強調表示 Then .FontBold = True
            End With

        Next

        rPD = rPD.CellCopy(rPD, pdList, en.印刷セル_コピー方向.右, 1)
        With rPD

            .width = Me.Tate分類width
            If ChousaSya.強調表示 Then
                .FontBold = True
                .FrameBold = 5
            End If
        End With
        kpd = rPD.CellCopy(rPD, pdList, en.印刷セル_コピー方向.同位置, 1)
        With kpd
            .NoFrame = True
            .height = 40
            .Text1 = ChousaSya.本文(1)
            If ChousaSya.強調表示 Then .FontBold = True
        End With

        '２行目以降の場合はコピーする
        For i As Integer = 2 To ChousaSya.行数
            kpd = kpd.CellCopy(kpd, pdList, en.印刷セル_コピー方向.下, 1)
            With kpd
                .Text1 = ChousaSya.本文(i)
                If ChousaSya.強調表示 Then .FontBold = True
            End With
        Next

        rPD = rPD.CellCopy(rPD, pdList, en.印刷セル_コピー方向.右, 1)
        With rPD

            .width = Me.Tate内容width
            If ChousaNaiyou.強調表示 Then
                .FontBold = True
                .FrameBold = 5
            End If

        End With
        kpd = rPD.CellCopy(rPD, pdList, en.印刷セル_コピー方向.同位置, 1)
        With kpd
            .NoFrame = True
            .height = 40
            .Text1 = ChousaNaiyou.本文(1)
            If ChousaNaiyou.強調表示 Then .FontBold = True
        End With

        '２行目以降の場合はコピーする
        For i As Integer = 2 To ChousaNaiyou.行数
            kpd = kpd.CellCopy(kpd, pdList, en.印刷セル_コピー方向.下, 1)
            With kpd
                .Text1 = ChousaNaiyou.本文(i)
                If ChousaNaiyou.強調表示 Then .FontBold = True
            End With
        Next

    End Sub
    ''' <summary>
    ''' Adds the office name at 2750 and the page number at 2800, below the 2700 bottom of the
    ''' frames. The number is the count of lists already in the output plus one.
    ''' </summary>
    Private Sub PrintKeikakusyoTateFooter(ByVal printType As Integer, ByRef pdList As List(Of c印刷_Cell), ByVal PageCount As Integer, ByVal printWidth As Integer)

        Dim cpd As c印刷_Cell

        cpd = New c印刷_Cell
        pdList.Add(cpd)
        With cpd
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = False

            .Text1 = 印刷用事業所名
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .left = LeftTate開始
            .top = 2750
            .width = printWidth
        End With

        cpd = New c印刷_Cell
        pdList.Add(cpd)
        With cpd
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False

            .Text1 = PageCount + 1
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .left = 0
            .top = 2800
            .width = printWidth
        End With


    End Sub
#End Region
End Class
