' Loads and saves report and contact records through named cAdo columns, and lays out one date's
' records as a vertical printed list. Print報告連絡 keeps only records in 詳細行リスト dated on 対象年月日, wraps
' each record's time, reporter, category and content into line arrays, and pads the four arrays to
' one shared size. It hands these rows to m印刷処理.ChangePageList for paging. For each page it then
' calls the header, the body once per record, and the footer in that order, passing a running top
' position through ByRef so each row starts below the one before. 計画作成者, 作成年月日 and 対象年月日 are read
' while printing, so they must be set before Print報告連絡 is called.
Imports System.Text


Public Class c記録系データ_日常業務_報告連絡
    Inherits cデータ_記録系クラス_基本

#Region "印刷対象データ保存変数"
    Public 計画作成者 As String
    Public 作成年月日 As Date
    Public 利用者氏名 As String
    Public 対象年月日 As Date
#End Region

#Region "印刷書式"
    ''' <summary>
    ''' The header's column titles and full-height frames and each body row use these same widths,
    ''' so their column edges line up: 150 + 300 + 380 + 980 = 1810 across.
    ''' </summary>
    Dim Tate年月日width As Integer = 150
    Dim Tate時刻width As Integer = 300
    Dim Tate分類width As Integer = 380
    Dim Tate内容width As Integer = 980
#End Region
    ''' <summary>
    ''' The base call fills the common fields, and this override adds the record-specific columns.
    ''' The stored 報告連絡内容 text goes through DecodeChar before it reaches 内容.
    ''' </summary>
    Public Overrides Function InvokeLoadInf(ByRef adoobj As cAdo, ByVal n As Integer) As c記録系_基本
        Dim DataS As c記録系_基本 = MyBase.InvokeLoadInf(adoobj, n)
        DataS.内容 = fc.s文字関係.DecodeChar(adoobj.GetString("報告連絡内容"), True)
        DataS.時刻 = adoobj.GetDate("時刻")
        DataS.表示区分 = adoobj.GetString("表示区分")
        DataS.表示色 = adoobj.GetString("表示色")
        DataS.サービス種類 = adoobj.GetString("サービス種類")

        Return DataS
    End Function


    ''' <summary>
    ''' Writes every column itself, including FK_利用者, 姓名, Seq番号 and the other shared fields, without
    ''' calling the base save. The column names match those read in InvokeLoadInf.
    ''' </summary>
    Public Overrides Sub InvokeSaveInf(ByRef adoobj As cAdo, ByVal DataS As c記録系_基本)
        adoobj.SetString("FK_利用者", DataS.FK_利用者)
        adoobj.SetString("姓名", DataS.姓名)
        adoobj.SetInt("Seq番号", DataS.Seq番号)
        adoobj.SetString("分類", DataS.分類)
        adoobj.SetString("報告者", DataS.報告者)
        adoobj.SetDate("年月日", DataS.年月日)
        adoobj.SetDate("時刻", DataS.時刻)
        adoobj.SetString("表示区分", DataS.表示区分)
        adoobj.SetString("表示色", DataS.表示色)
        adoobj.SetString("報告連絡内容", DataS.内容)
        adoobj.SetString("サービス種類", DataS.サービス種類)
    End Sub
    Public Overrides Function GetDataClassType() As System.Type
        Return Me.GetType
    End Function

    ''' <summary>
    ''' Appends one cell list per printed page to PrintDataListOfList. Lists already in it are kept,
    ''' and their count sets the page numbers of the new pages.
    ''' </summary>
    Public Sub Print報告連絡(arg印刷事業所名称 As String, ByRef PrintDataListOfList As List(Of List(Of c印刷_Cell)))
        '縦形式
        Dim printDataOfListA As New List(Of List(Of m印刷処理.c複数行))
        Dim printDataOfList As New List(Of m印刷処理.c複数行)
        Dim mojisuu項目名 As New m印刷処理.c複数行
        Dim mojisuu1 As m印刷処理.c複数行
        Dim mojisuu2 As m印刷処理.c複数行
        Dim mojisuu内容 As m印刷処理.c複数行

        Dim pagelist As List(Of List(Of List(Of m印刷処理.c複数行)))

        Dim maxGyoukaisuu As Integer = 0
        Dim LastPage As List(Of m印刷処理.c複数行)

        ' Dates are compared as formatted year-month-day strings, so the time of day is ignored.
        For Each s As c記録系_基本 In 詳細行リスト
            If fc.d日付関係.西暦YMD(対象年月日) <> fc.d日付関係.西暦YMD(s.年月日) Then
                Continue For
            End If
            ' There are seven slots, but only indexes 0 to 3 get filled. The rest stay 0 and
            ' cannot raise the maximum.
            Dim Gyoukaisuu(6) As Integer
            maxGyoukaisuu = 0
            '========================
            Dim __date As Date
            Dim user名 As String
            '========================
            printDataOfList = New List(Of m印刷処理.c複数行)
            __date = s.時刻
            ' The reporter's name is built from the cached staff entry as Sei, a space, then Mei.
            user名 = mCashManager.Get職員情報(s.報告者).Sei & " " & mCashManager.Get職員情報(s.報告者).Mei


            '==========時刻に行数設定========
            mojisuu1 = New m印刷処理.c複数行
            ' MakeSentence wraps each column at its own width: 5 for the time, 9 for the reporter,
            ' 11 for the category and 28 for the content. The element count of the resulting 本文
            ' array is recorded as that column's size.
            mojisuu1.本文 = m印刷処理.MakeSentence(fc.d日付関係.時間HM(__date, False), 5, vbCrLf, False)
            Gyoukaisuu(0) = mojisuu1.本文.Length
            printDataOfList.Add(mojisuu1)


            '============報告者の行数設定========
            mojisuu2 = New m印刷処理.c複数行
            mojisuu2.本文 = m印刷処理.MakeSentence(user名, 9, vbCrLf, False)
            Gyoukaisuu(1) = mojisuu2.本文.Length
            printDataOfList.Add(mojisuu2)


            '========分類に行数設定============
            mojisuu項目名 = New m印刷処理.c複数行
            ' With no service type, the category is followed by one line break and the empty
            ' string. Otherwise the string is parsed into en.サービス種類, and its short name is shown
            ' after a blank line.
            If s.サービス種類 Is Nothing OrElse s.サービス種類.Length = 0 Then
                mojisuu項目名.本文 = m印刷処理.MakeSentence(s.分類 & vbCrLf & s.サービス種類, 11, vbCrLf, False)
            Else
                Dim サービス種類 As en.サービス種類 = en.StringToenum(Of en.サービス種類)(s.サービス種類, True)
                mojisuu項目名.本文 = m印刷処理.MakeSentence(s.分類 & vbCrLf & vbCrLf & KaigoSeriveTypeInfos.getサービス種類情報(サービス種類).短縮名称, 11, vbCrLf, False)
            End If
            Gyoukaisuu(2) = mojisuu項目名.本文.Length
            printDataOfList.Add(mojisuu項目名)

            '========内容に行数設定============
            Dim stmpstr As String = ""
            ' The 【利用者】 block and the user's name go before the content only when the cached
            ' user's Sei is not empty.
            If mCashManager.Get利用者情報(s.FK_利用者).Sei <> "" Then
                stmpstr = "【利用者】" & vbCrLf & mCashManager.Get利用者情報(s.FK_利用者).Sei & " " & mCashManager.Get利用者情報(s.FK_利用者).Mei & vbCrLf & vbCrLf
            Else
                stmpstr = ""
            End If

            mojisuu内容 = New m印刷処理.c複数行
            mojisuu内容.本文 = m印刷処理.MakeSentence(stmpstr & s.内容, 28, vbCrLf, False)
            Gyoukaisuu(3) = mojisuu内容.本文.Length
            printDataOfList.Add(mojisuu内容)


            For Each ii As Integer In Gyoukaisuu
                If ii > maxGyoukaisuu Then
                    maxGyoukaisuu = ii
                End If
            Next

            '誤差補正
            If maxGyoukaisuu <= 3 Then
                ' Subtracting one turns the largest element count into an array upper bound, and
                ' the floor is 3. For example, counts 2, 3, 3 and 6 give 6 and then upper bound 5.
                ' Counts of 2, 2, 3 and 3 give upper bound 3, so four elements.
                maxGyoukaisuu = 3
            Else
                maxGyoukaisuu = maxGyoukaisuu - 1
            End If
            For Each ii As m印刷処理.c複数行 In printDataOfList
                ' ReDim Preserve resizes every column's arrays in place to the same upper bound.
                ' Shorter columns are padded with Nothing, and the longest column keeps all its
                ' elements.
                ReDim Preserve ii.見出し(maxGyoukaisuu)
                ReDim Preserve ii.本文(maxGyoukaisuu)
            Next

            ' Adds one entry per record. Each entry always holds the four columns in the order
            ' time, reporter, category, content, which is the order the body reads them by index.
            printDataOfListA.Add(printDataOfList)
        Next

        '改ページデータリストを作成
        pagelist = m印刷処理.ChangePageList(printDataOfListA, 60, 60, True)

        '-----------
        Dim PrintWidth As Short = m印刷処理.PrintableSize.Width
        Dim pdList As New List(Of c印刷_Cell)

        Dim Gyoukaisuu2 As Integer = 0
        Dim pagecount As Integer = 0

        ' Each page starts a fresh cell list and resets the running top, which the header sets to
        ' just below the column titles.
        For Each oneset As List(Of List(Of m印刷処理.c複数行)) In pagelist
            pagecount += 1
            Gyoukaisuu2 = 0
            Dim rowcount As Integer = 0

            pdList = New List(Of c印刷_Cell)

            PrintKeikakusyoTateHeader(pagecount, pdList, Gyoukaisuu2, PrintWidth)

            For Each LastPage In oneset
                rowcount += 1
                ' Each body call moves Gyoukaisuu2 down by that record's row height, so the next
                ' record is drawn directly underneath.
                PrintKeikakusyoTateBody(pdList, Gyoukaisuu2, LastPage, rowcount, pagecount, PrintWidth)
            Next

            ' The count is taken before this page is added, so the footer prints it plus one. With
            ' two lists already present, the page number is 3.
            PrintKeikakusyoTateFooter(arg印刷事業所名称, pdList, PrintDataListOfList.Count, PrintWidth)

            PrintDataListOfList.Add(pdList)

        Next

    End Sub

    ''' <summary>
    ''' Draws the title, the print date, the target date and the creator name with underlines, and
    ''' the column title row. Under each column title it places a 2400-high frame, and it leaves
    ''' RefTop at the bottom of the title row.
    ''' </summary>
    Private Sub PrintKeikakusyoTateHeader(ByVal PageNo As Integer, ByRef pdList As List(Of c印刷_Cell),
                                   ByRef RefTop As Integer, printWidth As Integer)
        Dim Saisyounen As Integer = 10
        Dim Saisyuuchi As Integer = 30
        Dim SaisyuuWidth As Integer

        Dim header_RGB As Long = RGB(212, 212, 212)
        Dim tmpCell As c印刷_Cell

        '=================
        tmpCell = New c印刷_Cell
        pdList.Add(tmpCell)
        With tmpCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 15
            .FontBold = True
            .Text1 = "報告連絡一覧"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .NoFrame = True
            .left = 0
            .top = 70
            .height = 0
            .width = printWidth
        End With
        '=================
        tmpCell = New c印刷_Cell
        pdList.Add(tmpCell)
        With tmpCell
            .NoFrame = True
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = False
            ' The print-date cell is always added, but it gets text only when 作成年月日 is not a null
            ' date.
            If Not mAdo.isNullDate(作成年月日) Then .Text1 = "印刷日：" & fc.d日付関係.和暦YMD(作成年月日, False)
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .width = 570
            .left = printWidth - .width
            .top = 0
            .height = 50
        End With
        '=================
        tmpCell = New c印刷_Cell
        pdList.Add(tmpCell)
        With tmpCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = False
            .Text1 = "対象年月日"
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .left = 40
            .top = 150
            .width = 630
            ' The label's left 40, top 150 and width 630 are kept so the creator label (left 780)
            ' and both underlines can be placed relative to them.
            Saisyounen = .left
            SaisyuuWidth = .width
            Saisyuuchi = .top
        End With
        ' The unshifted label cell is kept so the underline copy takes the label's position, not
        ' the shifted value cell's.
        Dim tmpCell_base_DATE = tmpCell
        tmpCell = tmpCell.CellCopy(tmpCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With tmpCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            ' A null target date prints blank spaces with only the year, month and day markers.
            If mAdo.isNullDate(対象年月日) Then
                .Text1 = "　　　年　　月　　日"
            Else
                .Text1 = fc.d日付関係.和暦YMD(対象年月日, False)
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = .left + 240
            .width = 0
        End With
        tmpCell = tmpCell.CellCopy(tmpCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With tmpCell
            .Fontsize = 11
            .FontBold = False
            .Text1 = ""
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = .left + 330
        End With

        ' The underline copies the date label's width, sits 6 below its top and has height 0,
        ' drawn as a line with frame weight 4.
        tmpCell = tmpCell.CellCopy(tmpCell_base_DATE, pdList, en.印刷セル_コピー方向.同位置, 1)
        With tmpCell
            .AttrLine = True
            .FrameBold = 4
            .top = Saisyuuchi + 6
            .height = 0
        End With

        '=================
        tmpCell = New c印刷_Cell
        pdList.Add(tmpCell)
        With tmpCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .Text1 = "作成者　氏名"
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .left = Saisyounen + 740
            .width = 1200
            .top = Saisyuuchi
        End With
        Dim tmpCell_base_名前 = tmpCell
        tmpCell = tmpCell.CellCopy(tmpCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With tmpCell
            .Fontsize = 11
            .Text1 = 計画作成者
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = .left + 400
            .width = 0
        End With

        tmpCell = tmpCell.CellCopy(tmpCell_base_名前, pdList, en.印刷セル_コピー方向.同位置, 1)
        With tmpCell
            .AttrLine = True
            .FrameBold = 4
            ' The creator underline runs from its left edge to the right edge of the printable
            ' width, so its width is printWidth minus 780.
            .width = printWidth - .left
            .top = Saisyuuchi + 6
            .height = 0
        End With


        '=================
        tmpCell = New c印刷_Cell
        pdList.Add(tmpCell)
        With tmpCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = False
            .Text1 = "時刻"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .width = Tate年月日width
            .left = 0
            .top = 200 + 6
            .height = 50
        End With

        ' The copy placed below the title is stretched to height 2400, giving a column frame that
        ' runs behind all body rows of the page.
        Dim tmpCellBase_時刻 = tmpCell.CellCopy(tmpCell, pdList, en.印刷セル_コピー方向.下, 1)
        With tmpCellBase_時刻
            .height = 2400
        End With
        tmpCell = tmpCell.CellCopy(tmpCell, pdList, en.印刷セル_コピー方向.右, 1)
        With tmpCell
            .Text1 = "報告者"
            .width = Tate時刻width
        End With
        Dim tmpCellBase_報告者 = tmpCell.CellCopy(tmpCell, pdList, en.印刷セル_コピー方向.下, 1)
        With tmpCellBase_報告者
            .height = 2400
        End With
        tmpCell = tmpCell.CellCopy(tmpCell, pdList, en.印刷セル_コピー方向.右, 1)
        With tmpCell
            .Text1 = "分類"
            .width = Tate分類width
        End With
        Dim tmpCellBase_分類 = tmpCell.CellCopy(tmpCell, pdList, en.印刷セル_コピー方向.下, 1)
        With tmpCellBase_分類
            .height = 2400
        End With
        tmpCell = tmpCell.CellCopy(tmpCell, pdList, en.印刷セル_コピー方向.右, 1)
        With tmpCell
            .Text1 = "内　　　容"
            .width = Tate内容width
        End With
        ' The title row's top is 206 and its height is 50, which puts the first body row at 256.
        ' The height-2400 frames copied below these titles are set only after this value is taken.
        RefTop = tmpCell.top + tmpCell.height
        Dim tmpCellBase_内容 = tmpCell.CellCopy(tmpCell, pdList, en.印刷セル_コピー方向.下, 1)
        With tmpCellBase_内容
            .height = 2400
        End With
    End Sub

    ''' <summary>
    ''' Draws one record as a row of four framed cells at RefTop. Each cell is 行数 × 40 high, so 5
    ''' lines give a height of 200. Inside each frame, separate unframed cells 40 high hold the text
    ''' lines, stacked downward.
    ''' </summary>
    Private Sub PrintKeikakusyoTateBody(ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer, ByVal StrList As List(Of m印刷処理.c複数行), ByVal GyoKaisu As Integer, ByVal PageNo As Integer, ByVal printWidth As Integer)
        Dim Saisyounen As Integer = 0
        Dim Pitiロット項目 As m印刷処理.c複数行 = StrList(0)
        Dim PitiピッチLeft As m印刷処理.c複数行 = StrList(1)
        Dim PitiピッチMidium As m印刷処理.c複数行 = StrList(2)
        Dim Pitiピッチrifht内容 As m印刷処理.c複数行 = StrList(3)

        Dim TopRef = RefTop
        Dim tmpCell As c印刷_Cell
        '--------------------------------------------------------
        tmpCell = New c印刷_Cell
        pdList.Add(tmpCell)
        With tmpCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .Text1 = ""
            .NoFrame = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .top = RefTop
            .left = Saisyounen
            .height = Pitiロット項目.行数 * 40
            .width = Tate年月日width
            ' Emphasized columns get bold text and a thicker frame of weight 5.
            If Pitiロット項目.強調表示 Then
                .FontBold = True
                .FrameBold = 5
            End If
        End With

        ' RefTop moves past this row before the columns are drawn, which leaves the next record's
        ' start position ready for the following call.
        RefTop = tmpCell.top + tmpCell.height
        Dim tmpCellBase = tmpCell


        Dim tmpA As c印刷_Cell = tmpCellBase.CellCopy(tmpCellBase, pdList, en.印刷セル_コピー方向.同位置, 1)
        ' Text cells are made only when 本文 has at least two elements. Lines are read from index 1
        ' up to 行数, so element 0 is not printed here.
        If Pitiロット項目.本文.Length >= 2 Then
            With tmpA
                .NoFrame = True
                .height = 40
                .Text1 = Pitiロット項目.本文(1)
                If Pitiロット項目.強調表示 Then
                    .FontBold = True
                End If
            End With
            For i = 2 To Pitiロット項目.行数
                tmpA = tmpA.CellCopy(tmpA, pdList, en.印刷セル_コピー方向.下, 1)
                With tmpA
                    .Text1 = Pitiロット項目.本文(i)
                    If Pitiロット項目.強調表示 Then
                        .FontBold = True
                    End If
                End With
            Next
        End If

        'ピッチで折り返し文字を含む列
        tmpCell = tmpCell.CellCopy(tmpCell, pdList, en.印刷セル_コピー方向.右, 1)
        With tmpCell
            .width = Tate時刻width
            If PitiピッチLeft.強調表示 Then
                .FontBold = True
                .FrameBold = 5
            End If
        End With
        If PitiピッチLeft.本文.Length >= 2 Then
            Dim tmpB As c印刷_Cell = tmpCell.CellCopy(tmpCell, pdList, en.印刷セル_コピー方向.同位置, 1)
            With tmpB
                .NoFrame = True
                .height = 40
                .Text1 = PitiピッチLeft.本文(1)
                If PitiピッチLeft.強調表示 Then
                    .FontBold = True
                End If
            End With
            For i = 2 To PitiピッチLeft.行数
                tmpB = tmpB.CellCopy(tmpB, pdList, en.印刷セル_コピー方向.下, 1)
                With tmpB
                    .Text1 = PitiピッチLeft.本文(i)
                    If PitiピッチLeft.強調表示 Then
                        .FontBold = True
                    End If
                End With
            Next
        End If

        ' The category column follows the same pattern: a framed cell copied to the right at the
        ' row's full height, then stacked 40-high text lines.
        tmpCell = tmpCell.CellCopy(tmpCell, pdList, en.印刷セル_コピー方向.右, 1)
        With tmpCell
            .width = Tate分類width
            If PitiピッチMidium.強調表示 Then
                .FontBold = True
                .FrameBold = 5
            End If
        End With

        If PitiピッチMidium.本文.Length >= 2 Then
            Dim tmpD As c印刷_Cell = tmpCell.CellCopy(tmpCell, pdList, en.印刷セル_コピー方向.同位置, 1)
            With tmpD
                .NoFrame = True
                .height = 40
                .Text1 = PitiピッチMidium.本文(1)
                If PitiピッチMidium.強調表示 Then
                    .FontBold = True
                End If
            End With
            For i = 2 To PitiピッチMidium.行数
                tmpD = tmpD.CellCopy(tmpD, pdList, en.印刷セル_コピー方向.下, 1)
                With tmpD
                    .Text1 = PitiピッチMidium.本文(i)
                    If PitiピッチMidium.強調表示 Then
                        .FontBold = True
                    End If
                End With
            Next
        End If


        ' The content column is the widest at 980 and finishes the row.
        tmpCell = tmpCell.CellCopy(tmpCell, pdList, en.印刷セル_コピー方向.右, 1)
        With tmpCell
            .width = Tate内容width
            If Pitiピッチrifht内容.強調表示 Then
                .FontBold = True
                .FrameBold = 5
            End If
        End With
        If Pitiピッチrifht内容.本文.Length >= 2 Then
            Dim tmpE As c印刷_Cell = tmpCell.CellCopy(tmpCell, pdList, en.印刷セル_コピー方向.同位置, 1)
            With tmpE
                .NoFrame = True
                .height = 40
                .Text1 = Pitiピッチrifht内容.本文(1)
                If Pitiピッチrifht内容.強調表示 Then
                    .FontBold = True
                End If
            End With
            For i = 2 To Pitiピッチrifht内容.行数
                tmpE = tmpE.CellCopy(tmpE, pdList, en.印刷セル_コピー方向.下, 1)
                With tmpE
                    .Text1 = Pitiピッチrifht内容.本文(i)
                    If Pitiピッチrifht内容.強調表示 Then
                        .FontBold = True
                    End If
                End With
            Next
        End If
    End Sub


    ''' <summary>
    ''' Places the facility name at top 2700 and the page number at 2750, below the column frames,
    ''' which end at 256 + 2400 = 2656.
    ''' </summary>
    Private Sub PrintKeikakusyoTateFooter(ByVal arg印刷事業所名称 As String, ByRef pdList As List(Of c印刷_Cell), ByVal PageCount As Integer, printWidth As Integer)
        Dim tmpCell As c印刷_Cell

        '________________
        tmpCell = New c印刷_Cell
        pdList.Add(tmpCell)
        With tmpCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = False
            .Text1 = arg印刷事業所名称
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .left = 0
            .top = 2700
            .width = printWidth
        End With
        '..............
        tmpCell = New c印刷_Cell
        pdList.Add(tmpCell)
        With tmpCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .Text1 = CStr(PageCount + 1)
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .left = 0
            .top = 2750
            .width = printWidth
        End With
    End Sub

End Class
