' Maps one progress-record row between the cAdo adapter and c記録系_基本 objects, and lays the class's
' 詳細行リスト out as print pages made of c印刷_Cell lists. InvokeLoadInf and InvokeSaveInf extend the
' base class's row mapping with this record's extra columns, and saving also derives the photo
' key. PrintKeikakusyoYoko and PrintKeikakusyoTate each wrap every record's text into c複数行 line
' arrays, split them into pages with ChangePageList, and then call their Header, Body and Footer
' helpers in that order for each page. The helpers share the layout width and left-edge fields,
' which only the two public print methods set. The class fields 予防タイトル, 計画作成者 and FK_利用者 must be
' filled before printing, because the headers read them.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Public Class cデータ_介護支援経過
    Inherits cデータ_記録系クラス_基本
    ''' <summary>
    ''' Printed in both header layouts to the right of the planner label.
    ''' </summary>
    Public 計画作成者 As String
    Public 作成年月日 As Date
    Public 利用者氏名 As String
    ''' <summary>
    ''' Class-level user key used only by the print headers to look up the printed user name; saving
    ''' writes each row's own DataS.FK_利用者 instead.
    ''' </summary>
    Public FK_利用者 As String
    ''' <summary>
    ''' When True, the headers print the 介護予防 title and the shorter planner label, and they use a
    ''' narrower label width and a smaller name offset.
    ''' </summary>
    Public 予防タイトル As Boolean

    ''' <summary>
    ''' Lets the base class build the record for row n, then fills in this record type's extra
    ''' columns. 支援経過内容 is passed through DecodeChar(…, True) before it becomes 内容.
    ''' </summary>
    Public Overrides Function InvokeLoadInf(ByRef adoobj As cAdo, ByVal n As Integer) As c記録系_基本
        Dim DataS As c記録系_基本 = MyBase.InvokeLoadInf(adoobj, n)
        DataS.サービス名称 = adoobj.GetString("サービス名称")
        DataS.内容 = fc.s文字関係.DecodeChar(adoobj.GetString("支援経過内容"), True)
        DataS.時刻 = adoobj.GetDate("時刻")
        DataS.印刷オプション = adoobj.GetString("印刷オプション")
        DataS.強調印字オプション = adoobj.GetString("強調印字オプション")
        DataS.場所 = adoobj.GetString("場所")
        DataS.写真バイナリキー = adoobj.GetString("写真バイナリキー")
        DataS.写真あり = adoobj.GetString("写真あり")
        DataS.情報公開 = adoobj.GetString("情報公開")
        DataS.サービス種類 = adoobj.GetString("サービス種類")
        Return DataS
    End Function
    ''' <summary>
    ''' Writes one record's columns. サービス名称 and サービス種類 always receive the fixed string "43",
    ''' whatever the record holds.
    ''' </summary>
    Public Overrides Sub InvokeSaveInf(ByRef adoobj As cAdo, ByVal DataS As c記録系_基本)
        adoobj.SetString("更新キー", DataS.更新キー)
        adoobj.SetString("FK_利用者", DataS.FK_利用者)
        adoobj.SetString("姓名", DataS.姓名)
        adoobj.SetInt("Seq番号", DataS.Seq番号)
        adoobj.SetString("サービス名称", "43")
        adoobj.SetDate("年月日", DataS.年月日)
        adoobj.SetDate("時刻", DataS.時刻)
        adoobj.SetString("分類", DataS.分類)
        adoobj.SetString("報告者", DataS.報告者)
        adoobj.SetString("印刷オプション", DataS.印刷オプション)
        adoobj.SetString("強調印字オプション", DataS.強調印字オプション)
        adoobj.SetString("場所", DataS.場所)
        adoobj.SetString("支援経過内容", DataS.内容)

        Dim hizuke As String = ""
        hizuke = DataS.年月日
        hizuke = VB.Mid(hizuke, 1, 10) & " " & fc.d日付関係.時間HMS(DataS.時刻, False)
        ' The photo key is derived only when photo data is present, for example FK_利用者 "U01" and
        ' 更新キー "K9" give "支援経過_写真_U01_K9". Otherwise it is cleared. DataS itself is changed, so
        ' the caller sees the new key, and this must happen before the key is written below.
        If DataS.写真バイナリデータ <> "" Then
            DataS.写真バイナリキー = "支援経過_写真_" & DataS.FK_利用者 & "_" & DataS.更新キー
        Else
            DataS.写真バイナリキー = ""
        End If
        adoobj.SetString("写真バイナリキー", DataS.写真バイナリキー)
        adoobj.SetString("写真あり", DataS.写真あり)
        adoobj.SetString("情報公開", DataS.情報公開)

        '居宅だけど画面ＩＤちゃんと入れないと何か座標取得で落ちる（．．）
        adoobj.SetString("設定画面ID", IIf(False, "3", "2"))

        ' Written from a literal, like サービス名称 above, rather than from DataS.サービス種類, which the load
        ' reads back.
        adoobj.SetString("サービス種類", "43")
    End Sub
    ''' <summary>
    ''' Returns the runtime type of the instance, so a derived class reports its own type.
    ''' </summary>
    Public Overrides Function GetDataClassType() As System.Type
        Return [GetType]()
    End Function

    ''' <summary>
    ''' Column geometry for the Yoko layout. The fields stay 0 until PrintKeikakusyoYoko assigns
    ''' them, so its header, body and footer helpers must not be called before that.
    ''' </summary>
    Private Yoko年月日width As Integer
    Private Yoko内容width As Integer
    Private LeftYoko開始 As Integer

    ''' <summary>
    ''' Column geometry for the Tate layout. PrintKeikakusyoTate assigns these fields before any
    ''' helper reads them.
    ''' </summary>
    Private Tate年月日width As Integer
    Private Tate時刻width As Integer
    Private Tate分類width As Integer
    Private Tate内容width As Integer
    Private LeftTate開始 As Integer


    ''' <summary>
    ''' Prints two record columns per sheet. Odd pages start a new cell list with the header, and
    ''' even pages add their records to the same list in the right-hand column. The footer is added
    ''' once per sheet, and each sheet's list is appended to PrintDataListOfList.
    ''' </summary>
    Public Sub PrintKeikakusyoYoko(ByVal printType As Integer, ByRef PrintDataListOfList As List(Of List(Of c印刷_Cell)))
        '共通のデータ部分を印刷
        Dim itemCount As Integer
        Dim PageNo As Integer
        Dim list1 As New List(Of List(Of c複数行))
        Dim data As New List(Of c複数行)
        Dim sc As c複数行 = New c複数行
        ' Each record becomes one c複数行 wrapped in its own list, so that ChangePageList can treat a
        ' record as one unit.
        For Each 詳細行 As c記録系_基本 In 詳細行リスト
            data = New List(Of c複数行)
            ''---ｹｰｽ記録
            Dim staff As String = "  :  "
            If isNullDate(詳細行.時刻) = False Then
                staff = fc.d日付関係.時間HM(詳細行.時刻, False)
            End If
            sc = New c複数行
            ' The left cell stacks the 和暦 date, the time, 分類 and 場所 on separate lines, wrapped at
            ' width 11. 内容 below is wrapped at width 26.
            sc.見出し = MakeSentence(fc.d日付関係.和暦YMD(詳細行.年月日, False) & vbCrLf & staff & vbCrLf & 詳細行.分類 & vbCrLf & 詳細行.場所, 11, vbCrLf, False)
            sc.本文 = MakeSentence(詳細行.内容, 26, vbCrLf, False)
            If 詳細行.強調印字オプション = "1" Then
                sc.強調表示 = True
            Else
                sc.強調表示 = False
            End If
            ' Both arrays are padded to the same upper bound so that the two cells of a record
            ' have equal height. For example, a heading of 4 elements and a body of 7 give 行数 6;
            ' the heading is resized to 0..6 and its indexes 4..6 are Nothing. The body prints
            ' indexes 1..行数.
            sc.行数 = Math.Max(sc.見出し.Length, sc.本文.Length) - 1
            ReDim Preserve sc.見出し(sc.行数)
            ReDim Preserve sc.本文(sc.行数)
            data.Add(sc)
            list1.Add(data)
        Next

        '---見出し（プリント横幅）を入れる   ＊＊＊共通＊＊＊
        Yoko年月日width = 380
        Yoko内容width = 900
        LeftYoko開始 = 100

        Dim cName As List(Of List(Of List(Of c複数行)))
        Dim cl As List(Of c印刷_Cell)
        Dim RefTop As Integer
        cName = ChangePageList(list1, 35, 35, True)
        ' The printable width is narrowed to Short here.
        Dim printWidth As Short = PrintableSize.Width
        cl = New List(Of c印刷_Cell)

        RefTop = 0
        PageNo = 0
        For Each List1a As List(Of List(Of c複数行)) In cName
            PageNo += 1
            ' For odd pages (1, 3, 5…), RefTop restarts at 0 and the header then advances it to
            ' the body's start. For even pages, 256 is that same start, which the header computes
            ' as row top 206 plus height 50. Records then go into the right column of the list the
            ' odd page created.
            If PageNo Mod 2 > 0 Then
                RefTop = 0
                itemCount = 0

                cl = New List(Of c印刷_Cell)
                PrintKeikakusyoYokoHeader(printType, PageNo, cl, RefTop, printWidth)
            Else
                RefTop = 256
            End If

            For Each List1b As List(Of c複数行) In List1a
                ' Records whose line count came out as 0 are skipped and get no item number.
                If List1b(0).行数 = 0 Then GoTo NEXTLOOP
                itemCount += 1

                PrintKeikakusyoYokoBody(printType, cl, RefTop, List1b, itemCount, PageNo, printWidth)
NEXTLOOP:
            Next
            ' The footer and the Add happen only on odd pages. The next even page keeps adding
            ' cells to the same list object after it has been appended, so those cells still end
            ' up on that sheet. The footer's page number is the current Count + 1, so the first
            ' sheet prints "1".
            If PageNo Mod 2 > 0 Then
                PrintKeikakusyoYokoFooter(printType, cl, PrintDataListOfList.Count, printWidth)
                PrintDataListOfList.Add(cl)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Lays out the title, the creation-date cell, the underlined user-name and planner-name
    ''' fields, and two pairs of 年月日/内容 column headings, each with a 1400-high frame below it.
    ''' RefTop returns the y where the first record goes.
    ''' </summary>
    Private Sub PrintKeikakusyoYokoHeader(ByVal printType As Integer, ByVal PageNo As Integer, ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer, ByVal printWidth As Integer)

        '---見出し（プリント縦幅）を入れる   ＊＊＊共通＊＊＊
        Dim cl As c印刷_Cell
        Dim printString As String()
        Dim temps As String
        Dim top As Integer
        Dim left As Integer = 10
        Dim LineColor As Long
        Dim YOSEN_NARA As Integer
        Dim width0 As Integer
        Dim saveCL As c印刷_Cell
        '１．空のセルを作る
        top = 30
        ReDim printString(0)
        LineColor = VB.RGB(212, 212, 212)
        ''---見出しをいれる
        cl = New c印刷_Cell()
        pdList.Add(cl)
        With cl
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 15
            .FontBold = True
            If 予防タイトル Then
                .Text1 = "介護予防支援経過"
            Else
                .Text1 = "介護支援経過"
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .NoFrame = True
            .left = 0
            .top = 50
            .height = 0
            .width = printWidth
        End With

        サービス計画_共通_印刷Cell.Create印刷Cell_枠外作成年月日(pdList, cl, 0, printWidth - 570, 570, 0 + 50)

        cl = New c印刷_Cell()  '最初のセルを生成
        pdList.Add(cl)

        With cl
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = False
            .Text1 = "利用者名"
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .left = LeftYoko開始
            .top = 150
            .width = 1000 - 370
            left = .left
            width0 = .width
            top = .top
        End With
        saveCL = cl
        ' The printed name is the cached user's simei after ConvertSecretString applies the print
        ' option in PropIni.
        temps = ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, mCashManager.Get利用者情報(FK_利用者).simei, 0)

        ' The copy keeps the label's position and then moves 240 to the right, so the name starts
        ' after the 利用者名 label.
        cl = cl.CellCopy(cl, pdList, en.印刷セル_コピー方向.同位置, 1)
        With cl
            ' Names longer than 8 characters drop to size 8 and split into two lines. The split
            ' comes after the first space, which stays on Text1; "ABCDE FGHIJ" gives "ABCDE " and
            ' "FGHIJ". With no space it splits after the 8th character; "ABCDEFGHIJ" gives
            ' "ABCDEFGH" and "IJ".
            If Len(temps) > 8 Then
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 8
            Else
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 11
            End If
            .Text1 = temps
            If Len(temps) > 8 Then  '複数行にする必要がある
                If InStr(temps, " ") > 0 Then
                    YOSEN_NARA = InStr(temps, " ")
                Else
                    YOSEN_NARA = 8
                End If

                .Text1 = Mid(temps, 1, YOSEN_NARA)
                .Text2 = Mid(temps, YOSEN_NARA + 1)
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = .left + 240
            .width = 0
        End With

        ' "様" goes 330 to the right of the name cell, which puts it at LeftYoko開始 + 570.
        cl = cl.CellCopy(cl, pdList, en.印刷セル_コピー方向.同位置, 1)
        With cl
            .Fontsize = 11
            .FontBold = False
            .Text1 = "様"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = .left + 250 + 80
        End With

        ' Copies the saved label cell, not the name cell, so this zero-height line spans the
        ' label's 630 width just below the field's top.
        cl = cl.CellCopy(saveCL, pdList, en.印刷セル_コピー方向.同位置, 1)
        With cl
            .AttrLine = True
            .FrameBold = 4
            .top = top + 6
            .height = 0
        End With

        ' The planner field starts 740 to the right of the user-name label.
        cl = New c印刷_Cell()  '最初のセルを生成
        pdList.Add(cl)
        With cl
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10

            If 予防タイトル Then
                .Text1 = "計画作成者氏名"
                .width = 1500 - 700
            Else
                .Text1 = "居宅サービス計画作成者（担当者）氏名"
                .width = 2400 - 1200
            End If

            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .left = left + 740
            .top = top
        End With

        saveCL = cl
        ' The planner's name is offset past the label: 400 for the shorter 予防 label and 700
        ' otherwise.
        cl = cl.CellCopy(cl, pdList, en.印刷セル_コピー方向.同位置, 1)
        With cl
            .Fontsize = 11
            .Text1 = 計画作成者
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            If 予防タイトル Then
                .left = .left + 400
            Else
                .left = .left + 700
            End If

            .width = 0
        End With

        ' Draws the underline under the planner field, using the width of the saved label cell.
        cl = cl.CellCopy(saveCL, pdList, en.印刷セル_コピー方向.同位置, 1)
        With cl
            .AttrLine = True
            .FrameBold = 4
            .top = top + 6
            .height = 0
        End With

        ' Column-heading row at y 206, height 50. Each heading is copied downward into a 1400-high
        ' frame for its column.
        cl = New c印刷_Cell()  '最初のセルを生成
        pdList.Add(cl)
        With cl
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = False
            .Text1 = "年月日"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .width = Yoko年月日width
            .left = LeftYoko開始
            .top = 50 + 156
            .height = 50
        End With

        saveCL = cl.CellCopy(cl, pdList, en.印刷セル_コピー方向.下, 1)
        With saveCL
            .height = 1400
        End With

        ' Each 右 copy places the next heading after the previous one. The pairs are 380 + 900 =
        ' 1280 wide, so the second pair starts at 100 + 1280 = 1380, the same left that the body
        ' uses on even pages.
        cl = cl.CellCopy(cl, pdList, en.印刷セル_コピー方向.右, 1)
        With cl
            .Text1 = "内" & ChrW(&H3000) & ChrW(&H3000) & ChrW(&H3000) & "容"
            .width = Yoko内容width
        End With

        saveCL = cl.CellCopy(cl, pdList, en.印刷セル_コピー方向.下, 1)
        With saveCL
            .height = 1400
        End With

        cl = cl.CellCopy(cl, pdList, en.印刷セル_コピー方向.右, 1)
        With cl
            .Text1 = "年月日"
            .width = Yoko年月日width
        End With

        saveCL = cl.CellCopy(cl, pdList, en.印刷セル_コピー方向.下, 1)
        With saveCL
            .height = 1400
        End With

        cl = cl.CellCopy(cl, pdList, en.印刷セル_コピー方向.右, 1)
        With cl
            .Text1 = "内" & ChrW(&H3000) & ChrW(&H3000) & ChrW(&H3000) & "容"
            .width = Yoko内容width
        End With
        ' Taken from the last heading: 206 + 50 = 256. PrintKeikakusyoYoko reuses this value for
        ' even pages.
        RefTop = cl.top + cl.height

        saveCL = cl.CellCopy(cl, pdList, en.印刷セル_コピー方向.下, 1)
        With saveCL
            .height = 1400
        End With

    End Sub

    ''' <summary>
    ''' Draws one record as a framed cell, 行数 × 40 high, for the heading text and another for the
    ''' body text. Inside each frame is one borderless, 40-high cell per line. RefTop is moved below
    ''' the record for the next call.
    ''' </summary>
    Private Sub PrintKeikakusyoYokoBody(ByVal printType As Integer, ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer, ByVal StrList As List(Of c複数行), ByVal GyoKaisu As Integer, ByVal PageNo As Integer, ByVal printWidth As Integer)
        Dim left As Integer
        Dim c0 As Integer
        '-----基本のセル
        Dim cl As c印刷_Cell
        Dim cd新 As c印刷_Cell
        Dim cd新1 As c印刷_Cell
        Dim List0 As c複数行 = StrList(0)  '見出しと内容
        Dim top As Integer = RefTop

        '偶数ページは右側の欄に印刷する
        If PageNo Mod 2 = 0 Then
            ' On even pages the record goes in the right column: 100 + 380 + 900 = 1380.
            left = LeftYoko開始 + Yoko年月日width + Yoko内容width
        Else
            left = LeftYoko開始
        End If

        cl = New c印刷_Cell()  '年月日セル
        pdList.Add(cl)
        With cl
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .Text1 = ""
            .NoFrame = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .top = RefTop
            .left = left
            ' For example, 行数 6 gives a frame 240 high holding six 40-high lines.
            .height = List0.行数 * 40
            .width = Yoko年月日width
            ' Records marked for emphasis get bold text and a thicker frame.
            If List0.強調表示 = True Then
                .FontBold = True
                .FrameBold = 5
            End If
        End With

        ' The first text line takes the frame's position and starts at index 1, so element 0 of
        ' 見出し is never printed.
        cd新1 = cl.CellCopy(cl, pdList, en.印刷セル_コピー方向.同位置, 1)  '本体セル
        With cd新1
            .NoFrame = True
            .height = 40
            .Text1 = List0.見出し(1)
            If List0.強調表示 = True Then
                .FontBold = True
            End If
        End With

        ' Each 下 copy stacks a line under the previous one. When 行数 is 1 the loop does not run.
        For c0 = 2 To List0.行数
            cd新1 = cd新1.CellCopy(cd新1, pdList, en.印刷セル_コピー方向.下, 1)
            With cd新1
                .Text1 = List0.見出し(c0)
                If List0.強調表示 = True Then
                    .FontBold = True
                End If
            End With
        Next
        ' RefTop only moves down by the frame height. The body column is placed from the frame
        ' cell, not from RefTop.
        RefTop = cl.top + cl.height

        ' The body frame is copied to the right, and then its left is set explicitly to the left
        ' edge of the body column.
        cd新 = cl.CellCopy(cl, pdList, en.印刷セル_コピー方向.右, 1)  '内容セル
        With cd新
            .left = left + Yoko年月日width
            .width = Yoko内容width
            If List0.強調表示 = True Then
                .FontBold = True
                .FrameBold = 5
            End If
        End With

        ' Lines of 本文 are laid out the same way as the heading lines, again starting from index 1.
        cd新1 = cd新.CellCopy(cd新, pdList, en.印刷セル_コピー方向.同位置, 1)  '本体セル
        With cd新1
            .NoFrame = True
            .height = 40
            .Text1 = List0.本文(1)
            If List0.強調表示 = True Then
                .FontBold = True
            End If
        End With

        For c0 = 2 To List0.行数
            cd新1 = cd新1.CellCopy(cd新1, pdList, en.印刷セル_コピー方向.下, 1)
            With cd新1
                .Text1 = List0.本文(c0)
                If List0.強調表示 = True Then
                    .FontBold = True
                End If
            End With
        Next
    End Sub

    ''' <summary>
    ''' Adds the office-name line and the centred page number at fixed y positions near the bottom
    ''' of the sheet. PageCount is the number of sheets already produced.
    ''' </summary>
    Private Sub PrintKeikakusyoYokoFooter(ByVal printType As Integer, ByRef pdList As List(Of c印刷_Cell), ByVal PageCount As Integer, ByVal printWidth As Integer)
        Dim cl As c印刷_Cell

        cl = New c印刷_Cell()
        pdList.Add(cl)
        With cl
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = False
            ' The office name comes from the cached 自社情報 list at index 43.
            .Text1 = "居宅介護支援事業所：" & mCashManager.Get自社情報().自己_事業所名称リスト(43)
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .left = LeftYoko開始
            .top = 1700 + 50
            .width = printWidth
        End With

        cl = New c印刷_Cell()
        pdList.Add(cl)
        With cl
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .Text1 = (PageCount + 1).ToString
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .left = 0
            .top = 1750 + 50
            .width = printWidth
        End With
    End Sub


    ''' <summary>
    ''' Prints one page per cell list, with four columns per record: date and time, 場所, 分類 and 内容.
    ''' Every page gets its own header and footer and is appended to PrintDataListOfList.
    ''' </summary>
    Public Sub PrintKeikakusyoTate(ByVal printType As Integer, ByRef PrintDataListOfList As List(Of List(Of c印刷_Cell)))
        Dim PageNo As Integer
        Dim itemCount As Integer
        Dim list1 As New List(Of List(Of c複数行))
        Dim data As New List(Of c複数行)
        Dim sc As c複数行 = New c複数行

        Dim klist As Integer()
        Dim lines As Integer = 0
        For Each 詳細行 As c記録系_基本 In 詳細行リスト
            ' klist has seven slots, but only 0 to 3 are filled. The rest stay 0 and cannot raise
            ' the maximum below.
            ReDim klist(6)
            lines = 0
            data = New List(Of c複数行)
            ''---ｹｰｽ記録
            Dim staff As String = "  :  "
            If isNullDate(詳細行.時刻) = False Then
                staff = fc.d日付関係.時間HM(詳細行.時刻, False)
            End If
            sc = New c複数行

            ' The date, a blank line and the time are wrapped at 31 \ 2, which is 15 because \ is
            ' integer division.
            sc.本文 = MakeSentence(fc.d日付関係.和暦YMD(詳細行.年月日, False) & vbCrLf & vbCrLf & staff, 31 \ 2, vbCrLf, False)
            klist(0) = sc.本文.Length
            If 詳細行.強調印字オプション = "1" Then
                sc.強調表示 = True
            Else
                sc.強調表示 = False
            End If
            data.Add(sc)

            sc = New c複数行
            ' 場所 wraps at width 4, 分類 at 11 and 内容 at 26.
            sc.本文 = MakeSentence(詳細行.場所, 4, vbCrLf, False)
            klist(1) = sc.本文.Length
            If 詳細行.強調印字オプション = "1" Then
                sc.強調表示 = True
            Else
                sc.強調表示 = False
            End If
            data.Add(sc)

            sc = New c複数行
            sc.本文 = MakeSentence(詳細行.分類, 11, vbCrLf, False)
            klist(2) = sc.本文.Length
            If 詳細行.強調印字オプション = "1" Then
                sc.強調表示 = True
            Else
                sc.強調表示 = False
            End If
            data.Add(sc)

            sc = New c複数行
            sc.本文 = MakeSentence(詳細行.内容, 26, vbCrLf, False)
            klist(3) = sc.本文.Length
            If 詳細行.強調印字オプション = "1" Then
                sc.強調表示 = True
            Else
                sc.強調表示 = False
            End If
            data.Add(sc)

            For Each gyoSu As Integer In klist
                If gyoSu > lines Then
                    lines = gyoSu
                End If
            Next
            For Each lineSC As c複数行 In data
                lineSC.行数 = lines - 1
            Next

            For Each lineSC As c複数行 In data
                ReDim Preserve lineSC.見出し(lines - 1)
                ReDim Preserve lineSC.本文(lines - 1)
            Next
            list1.Add(data)
        Next


        Dim cName As List(Of List(Of List(Of c複数行)))
        Dim cl2 As List(Of c印刷_Cell)
        Dim RefTop As Integer
        '---見出し（プリント縦幅）を入れる   ＊＊＊共通＊＊＊
        Tate年月日width = 300
        Tate時刻width = 150
        Tate分類width = 380
        Tate内容width = 900
        LeftTate開始 = 50

        cName = ChangePageList(list1, 60, 60, True)
        Dim printWidth As Short = PrintableSize.Width

        cl2 = New List(Of c印刷_Cell)

        RefTop = 0
        PageNo = 0
        For Each List1a As List(Of List(Of c複数行)) In cName
            PageNo += 1

            RefTop = 0
            itemCount = 0


            cl2 = New List(Of c印刷_Cell)
            PrintKeikakusyoTateHeader(printType, PageNo, cl2, RefTop, printWidth)

            For Each List1b As List(Of c複数行) In List1a
                ' Records with a line count of 0 are skipped.
                If List1b(0).行数 = 0 Then GoTo NEXTLOOP
                itemCount += 1
                PrintKeikakusyoTateBody(printType, cl2, RefTop, List1b, itemCount, PageNo, printWidth)
NEXTLOOP:
            Next
            ' The page number printed is the current Count + 1, so the first page shows "1".
            PrintKeikakusyoTateFooter(printType, cl2, PrintDataListOfList.Count, printWidth)
            PrintDataListOfList.Add(cl2)

        Next

    End Sub

    ''' <summary>
    ''' Builds the Tate title, the date cell, the user and planner fields, and four column headings,
    ''' each with a 2400-high frame below. RefTop returns the y where the first record goes.
    ''' </summary>
    Private Sub PrintKeikakusyoTateHeader(ByVal printType As Integer, ByVal PageNo As Integer, ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer, ByVal printWidth As Integer)
        Dim RGB_GRAY212 As Long

        '---見出し（プリント縦幅）を入れる   ＊＊＊共通＊＊＊
        Dim cl As c印刷_Cell
        Dim printString As String()
        Dim temps As String
        Dim top As Integer
        Dim left As Integer = 10

        Dim YOSEN_NARA As Integer
        Dim width0 As Integer
        Dim saveCL As c印刷_Cell
        '１．空のセルを作る
        top = 100
        ReDim printString(0)
        RGB_GRAY212 = VB.RGB(212, 212, 212)
        ''---見出しをいれる
        cl = New c印刷_Cell()
        pdList.Add(cl)
        With cl
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 15
            .FontBold = True
            If 予防タイトル Then
                .Text1 = "介護予防支援経過"
            Else
                .Text1 = "介護支援経過"
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .NoFrame = True
            .left = 0
            .top = top  '再計算のため、退避させる
            top = .top
            .height = 0
            .width = printWidth
        End With

        サービス計画_共通_印刷Cell.Create印刷Cell_枠外作成年月日(pdList, cl, 30, printWidth - 620, 570, 0 + 50)

        cl = New c印刷_Cell()  '最初のセルを生成　退避させる
        pdList.Add(cl)
        With cl
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = False
            .Text1 = "利用者名"
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .left = LeftTate開始
            ' Everything below is positioned relative to the title's top. The name row is 100
            ' lower, at 200.
            .top = top + 100
            .width = 1000 - 370
            left = .left
            width0 = .width
            top = .top
        End With

        saveCL = cl
        temps = ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, mCashManager.Get利用者情報(FK_利用者).simei, 0)

        cl = cl.CellCopy(cl, pdList, en.印刷セル_コピー方向.同位置, 1)
        With cl
            ' Same two-line split as in the Yoko header: names longer than 8 characters break
            ' after the first space, or after the 8th character if there is none.
            If Len(temps) > 8 Then
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 8
            Else
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 11
            End If
            .Text1 = temps
            If Len(temps) > 8 Then  '複数行にする必要がある
                If InStr(temps, " ") > 0 Then
                    YOSEN_NARA = InStr(temps, " ")
                Else
                    YOSEN_NARA = 8
                End If

                .Text1 = Mid(temps, 1, YOSEN_NARA)
                .Text2 = Mid(temps, YOSEN_NARA + 1)
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = .left + 240
            .width = 0
        End With

        cl = cl.CellCopy(cl, pdList, en.印刷セル_コピー方向.同位置, 1)
        With cl
            .Fontsize = 11
            .FontBold = False
            .Text1 = "様"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = .left + 250 + 80
        End With

        cl = cl.CellCopy(saveCL, pdList, en.印刷セル_コピー方向.同位置, 1)
        With cl
            .AttrLine = True
            .FrameBold = 4
            .top = top + 6
            .height = 0
        End With

        cl = New c印刷_Cell()  '計画作成者名前位置
        pdList.Add(cl)
        With cl
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10

            If 予防タイトル Then
                .Text1 = "計画作成者氏名"
                .width = 1500 - 700
            Else
                .Text1 = "居宅サービス計画作成者（担当者）氏名"
                .width = 2400 - 1200
            End If

            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .left = left + 740
            .top = top
        End With

        saveCL = cl
        cl = cl.CellCopy(cl, pdList, en.印刷セル_コピー方向.同位置, 1)
        With cl
            .Fontsize = 11
            .Text1 = 計画作成者
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            If 予防タイトル Then
                .left = .left + 400
            Else
                .left = .left + 700
            End If

            .width = 0
        End With

        cl = cl.CellCopy(saveCL, pdList, en.印刷セル_コピー方向.同位置, 1)
        With cl
            .AttrLine = True
            .FrameBold = 4
            ' Unlike in the Yoko header, this underline is given an explicit width of 990.
            .width = 990
            .top = top + 6
            .height = 0
        End With

        '------年月日・時刻ｾﾙ
        cl = New c印刷_Cell()
        pdList.Add(cl)
        With cl
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = False
            .Text1 = "年月日・時刻"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .width = Tate年月日width
            .left = LeftTate開始
            ' The heading row is at y 250 with height 50, so RefTop becomes 300.
            .top = top + 50
            .height = 50  '好きな値を入れておくこと
        End With

        saveCL = cl.CellCopy(cl, pdList, en.印刷セル_コピー方向.下, 1)
        With saveCL
            .height = 2400
        End With

        ' The 場所 heading uses Tate時刻width (150). The body uses the same width for its 場所 column,
        ' so the two stay aligned.
        cl = cl.CellCopy(cl, pdList, en.印刷セル_コピー方向.右, 1)
        With cl
            .Text1 = "場所"
            .width = Tate時刻width
        End With

        saveCL = cl.CellCopy(cl, pdList, en.印刷セル_コピー方向.下, 1)
        With saveCL
            .height = 2400
        End With

        cl = cl.CellCopy(cl, pdList, en.印刷セル_コピー方向.右, 1)
        With cl
            .Text1 = "分類"
            .width = Tate分類width
        End With

        saveCL = cl.CellCopy(cl, pdList, en.印刷セル_コピー方向.下, 1)
        With saveCL
            .height = 2400
        End With

        cl = cl.CellCopy(cl, pdList, en.印刷セル_コピー方向.右, 1)
        With cl
            .Text1 = "内" & ChrW(&H3000) & ChrW(&H3000) & ChrW(&H3000) & "容"
            .width = Tate内容width
        End With
        RefTop = cl.top + cl.height

        saveCL = cl.CellCopy(cl, pdList, en.印刷セル_コピー方向.下, 1)
        With saveCL
            .height = 2400
        End With

    End Sub


    ''' <summary>
    ''' Draws one record as four side-by-side framed columns. Each holds one 40-high cell per
    ''' wrapped line.
    ''' </summary>
    Private Sub PrintKeikakusyoTateBody(ByVal printType As Integer, ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer, ByVal StrList As List(Of c複数行), ByVal GyoKaisu As Integer, ByVal PageNo As Integer, ByVal printWidth As Integer)
        ''<64_T>ｹｰｽ記録　空欄は抜く
        '最初の引数のタイトル部分がない場合、次の2行を見てもらう時か、データが足りない
        Dim 空欄あり As Boolean = False
        For Each rec As c複数行 In StrList
            ' After PrintKeikakusyoTate's resizing, every 本文 array has the same length, lines. The
            ' test therefore skips the whole record only when lines ≤ 1. In that case nothing is
            ' added and RefTop does not move.
            If rec.本文.Length <= 1 Then
                空欄あり = True
            End If
        Next
        If 空欄あり = True Then
            Return
        End If


        Dim List0 As c複数行
        Dim List1 As c複数行
        Dim List2 As c複数行
        Dim List3 As c複数行
        ''---------------------------
        '共通部分

        List0 = StrList(0)  '時間
        ' The indexes follow the order in which PrintKeikakusyoTate added the four parts.
        List1 = StrList(1)  '場所
        List2 = StrList(2)  '分類
        List3 = StrList(3)  '内容

        Dim c0 As Integer
        '-----基本のセル
        Dim cl As c印刷_Cell
        Dim cd新 As c印刷_Cell
        Dim cd新1 As c印刷_Cell
        Dim cd新2 As c印刷_Cell
        Dim cd新3 As c印刷_Cell


        ''---------------------------
        '共通部分
        Dim top As Integer = RefTop
        Dim left As Integer

        ''***列***
        '-----左に年月日を印刷....
        left = LeftTate開始
        cl = New c印刷_Cell()  '時間セル
        pdList.Add(cl)
        With cl
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .Text1 = ""
            .NoFrame = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .top = RefTop
            .left = left
            ' All four parts share the same 行数, so all four frames are this height.
            .height = List0.行数 * 40
            .width = Tate年月日width
            If List0.強調表示 = True Then
                .FontBold = True
                .FrameBold = 5
            End If

        End With
        ' RefTop moves down once per record. The other columns are positioned by 右 copies from
        ' this frame, not by RefTop.
        RefTop = cl.top + cl.height

        cd新1 = cl.CellCopy(cl, pdList, en.印刷セル_コピー方向.同位置, 1)  '本体セル
        With cd新1
            .NoFrame = True
            .height = 40
            ' Text starts at index 1, as in the Yoko body.
            .Text1 = List0.本文(1)
            If List0.強調表示 = True Then
                .FontBold = True
            End If
        End With

        For c0 = 2 To List0.行数
            cd新1 = cd新1.CellCopy(cd新1, pdList, en.印刷セル_コピー方向.下, 1)
            With cd新1
                .Text1 = List0.本文(c0)
                If List0.強調表示 = True Then
                    .FontBold = True
                End If
            End With
        Next

        ' The 場所 column is copied to the right of the time frame, so its left edge follows from
        ' the time column's width.
        cd新 = cl.CellCopy(cl, pdList, en.印刷セル_コピー方向.右, 1)
        With cd新
            .width = Tate時刻width
            If List1.強調表示 = True Then
                .FontBold = True
                .FrameBold = 5
            End If
        End With

        cd新2 = cd新.CellCopy(cd新, pdList, en.印刷セル_コピー方向.同位置, 1)  '本体セル
        With cd新2
            .NoFrame = True
            .height = 40
            .Text1 = List1.本文(1)
            If List1.強調表示 = True Then
                .FontBold = True
            End If

        End With

        For c0 = 2 To List1.行数
            cd新2 = cd新2.CellCopy(cd新2, pdList, en.印刷セル_コピー方向.下, 1)
            With cd新2
                .Text1 = List1.本文(c0)
                If List1.強調表示 = True Then
                    .FontBold = True
                End If

            End With
        Next

        ' Each column is copied from the previous one, so changing one width shifts every column
        ' to its right.
        cd新 = cd新.CellCopy(cd新, pdList, en.印刷セル_コピー方向.右, 1)
        With cd新
            .width = Tate分類width
            If List2.強調表示 = True Then
                .FontBold = True
                .FrameBold = 5
            End If
        End With

        cd新2 = cd新.CellCopy(cd新, pdList, en.印刷セル_コピー方向.同位置, 1)  '本体セル
        With cd新2
            .NoFrame = True
            .height = 40
            .Text1 = List2.本文(1)
            If List2.強調表示 = True Then
                .FontBold = True
            End If

        End With

        For c0 = 2 To List2.行数
            cd新2 = cd新2.CellCopy(cd新2, pdList, en.印刷セル_コピー方向.下, 1)
            With cd新2
                .Text1 = List2.本文(c0)
                If List2.強調表示 = True Then
                    .FontBold = True
                End If

            End With
        Next

        ' The last column holds 内容 and uses Tate内容width (900).
        cd新 = cd新.CellCopy(cd新, pdList, en.印刷セル_コピー方向.右, 1)
        With cd新
            .width = Tate内容width
            If List3.強調表示 = True Then
                .FontBold = True
                .FrameBold = 5
            End If
        End With


        cd新3 = cd新.CellCopy(cd新, pdList, en.印刷セル_コピー方向.同位置, 1)  '本体セル
        With cd新3
            .NoFrame = True
            .height = 40
            .Text1 = List3.本文(1)
            If List3.強調表示 = True Then
                .FontBold = True
            End If
        End With

        For c0 = 2 To List3.行数
            cd新3 = cd新3.CellCopy(cd新3, pdList, en.印刷セル_コピー方向.下, 1)
            With cd新3
                .Text1 = List3.本文(c0)
                If List3.強調表示 = True Then
                    .FontBold = True
                End If
            End With
        Next

    End Sub


    ''' <summary>
    ''' The same footer as in the Yoko layout, placed lower at y 2750 and 2800 for the taller Tate
    ''' page.
    ''' </summary>
    Private Sub PrintKeikakusyoTateFooter(ByVal printType As Integer, ByRef pdList As List(Of c印刷_Cell), ByVal PageCount As Integer, ByVal printWidth As Integer)
        '---見出しを印刷する
        Dim cl As c印刷_Cell

        cl = New c印刷_Cell()
        pdList.Add(cl)
        With cl
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = False
            .Text1 = "居宅介護支援事業所：" & mCashManager.Get自社情報().自己_事業所名称リスト(43)
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .left = LeftTate開始
            .top = 2700 + 50
            .width = printWidth
        End With

        cl = New c印刷_Cell()
        pdList.Add(cl)
        With cl
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .Text1 = (PageCount + 1).ToString
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .left = 0
            .top = 2750 + 50
            .width = printWidth
        End With
    End Sub

End Class
