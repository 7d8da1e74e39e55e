''' <summary>
''' Builds a vertical per-user report out of positioned print cells. A subclass returns its pages
''' from MakePrintDataListOfList, where each inner list is one page. doPrint then adds the footer
''' cells (gray band, office name, page x/total, and user name with footer title) to each page and
''' hands the page to m印刷処理.PrintDataListOfList. doPrint never calls PrintPartsHeader, so a subclass
''' must call it while building each page. It then places body cells below the PrintStartTop that
''' PrintPartsHeader returns. The values captured by the constructor are read by both header and
''' footer parts and are never reassigned.
''' </summary>
Public MustInherit Class Abstractドキュメント_FC縦書き帳票_利用者指定

    ''' <summary>
    ''' Set once in the constructor and read by the header and footer parts; nothing else in the
    ''' class writes them.
    ''' </summary>
    Private タイトル As String
    Private 利用者データ As cCashRiyosya
    Private 要介護度 As String
    Private 作成者 As String
    Private 印刷日 As Date
    Private 事業所名 As String
    Private Footerタイトル As String

    ''' <summary>
    ''' Full page width in cell units. The title, both gray bands and every footer cell span 0 to
    ''' printwidth. It is Protected so subclasses can size body cells to match.
    ''' </summary>
    Protected ReadOnly printwidth As Integer = 1815
    ''' <summary>
    ''' These three add up to the body start returned by PrintPartsHeader: 200 + 15 + 50 = 265.
    ''' </summary>
    Private ReadOnly HeaderHeight As Integer = 200
    Private ReadOnly MarginHeaderAndBody As Integer = 50

    ''' <summary>
    ''' The title cell is 80 high, so it spans y 120 to 200 and shares height with both header rows.
    ''' The rows start at 100 and 150 and are 50 high, and they sit at the left and right edges
    ''' while the title is centered.
    ''' </summary>
    Protected ReadOnly TitleTop As Integer = 120
    Private ReadOnly HeaderParts1段目Top As Integer = 100
    Private ReadOnly HeaderParts2段目Top As Integer = 150
    ''' <summary>
    ''' Labels sit at x 0 (left column) and x 1270 (right column). Their values are shifted by these
    ''' offsets, so they land at 180 and 1270 + 140 = 1410.
    ''' </summary>
    Private ReadOnly Header左側PartsDetailLeft As Integer = 180
    Private ReadOnly Header右側PartsLeft As Integer = 1270
    Private ReadOnly Header右側PartsDetailLeft As Integer = 140
    ''' <summary>
    ''' Starts where the second header row ends (150 + 50), so the 15-high band covers y 200 to 215.
    ''' </summary>
    Private ReadOnly HeaderPartsBorderLineTop As Integer = 200
    Private ReadOnly HeaderBorderLineHeight As Integer = 15

    ''' <summary>
    ''' Footer cells start at this y. The footer gray band sits in the 15 units just above it, at
    ''' 2730 to 2745.
    ''' </summary>
    Private ReadOnly FooterTop As Integer = 2745

    ''' <summary>
    ''' Stores arguments without checks. 事業所名 is read with .Length and 利用者データ with .Sei/.Mei when
    ''' the footer is built, so either being Nothing fails there.
    ''' </summary>
    Public Sub New(ByVal argタイトル As String, ByVal arg利用者データ As cCashRiyosya, ByVal arg要介護度 As String, ByVal arg作成者 As String, ByVal arg印刷日 As Date, ByVal arg事業所名 As String, ByVal argFooterタイトル As String)
        タイトル = argタイトル
        利用者データ = arg利用者データ
        要介護度 = arg要介護度
        作成者 = arg作成者
        印刷日 = arg印刷日
        事業所名 = arg事業所名
        Footerタイトル = argFooterタイトル
    End Sub

    ''' <summary>
    ''' Calls MakePrintDataListOfList once. For each page it appends footer cells with a 1-based
    ''' page number and the page total, then queues the page. With 3 pages the footers read 1/3, 2/3
    ''' and 3/3. An empty result queues nothing. Footer cells come after the subclass's cells in
    ''' each page list.
    ''' </summary>
    Public Sub doPrint()

        'ユーザー定義で運営側はいぶん変えられる
        Dim printDataLOL As List(Of List(Of c印刷_Cell)) = MakePrintDataListOfList()

        ' pageno is zero-based, hence pageno + 1 in the footer; the page total is the outer list's
        ' Count.
        For pageno As Integer = 0 To printDataLOL.Count - 1
            '*************************
            'フッターパーツ
            '*************************
            PrintPartsFooter(printDataLOL(pageno), pageno + 1, printDataLOL.Count)
            ' Appends to the shared m印刷処理 list, so calling doPrint twice queues every page twice.
            m印刷処理.PrintDataListOfList.Add(printDataLOL(pageno))
        Next
    End Sub

    ''' <summary>
    ''' returnされたList(Of List(Of c印刷_Cell))の要素をユーザー定義してください.
    ''' fc(ドキュメント)本体で印刷も行うので必ず要素追加メソッドを記述してください.
    ''' </summary>
    ''' <returns>追加データを無しで追加すると1ページ目のヘッダー・フッターのみの印刷するだけの設計</returns>
    ''' <remarks></remarks>
    Protected MustOverride Function MakePrintDataListOfList() As List(Of List(Of c印刷_Cell))

    ''' <summary>
    '''   ヘッダーパーツを定義します. 
    ''' </summary>
    ''' <param name="PrintStartTop">印刷を開始するy座標</param>
    ''' <remarks></remarks>
    Protected Overridable Sub PrintPartsHeader(ByRef PrintStartTop As Integer, ByVal pdList As List(Of c印刷_Cell))
        ' Header cells are added in this order: title, user name, care level, author, print date,
        ' gray band. The body start is written back through the ByRef argument whatever the
        ' subclass had there.
        PrintPartsTitle(pdList)
        PrintParts利用者名(pdList)
        PrintParts要介護度(pdList)
        PrintParts作成者(pdList)
        PrintParts印刷日(pdList)
        PrintPartsHeaderBorderLineBackGray(pdList)
        ' 200 + 15 + 50 = 265, the first y below the header band plus the margin.
        PrintStartTop = Me.HeaderHeight + Me.HeaderBorderLineHeight + Me.MarginHeaderAndBody
    End Sub

    ''' <summary>
    '''   ヘッダー_タイトルを定義します. 
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overridable Sub PrintPartsTitle(ByVal pdList As List(Of c印刷_Cell))

        ' The cell is added to pdList first and then filled through .This.
        With New c印刷_Cell
            pdList.Add(.This)
            With .This
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 16
                .NoFrame = True
                .Text1 = タイトル
                ' Centering across 0 to printwidth puts the title in the middle of the page,
                ' between the left and right header columns.
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .left = 0
                .top = Me.TitleTop
                .height = 80
                .width = printwidth
            End With
        End With
    End Sub

    ''' <summary>
    ''' The common template for the four header parts: 10 pt, 200 wide, 50 high, at x 0, with no
    ''' frame. It is not added to any list; each caller adds it and sets top/left. Overriding it
    ''' changes all four parts at once.
    ''' </summary>
    Protected Overridable Function CreateCellHeader() As c印刷_Cell
        With New c印刷_Cell
            With .This
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .height = 50
                .width = 200
                .left = 0
                .NoFrame = True
            End With
            Return .This
        End With

    End Function
    ''' <summary>
    ''' Keeps at most six characters of surname and of given name, joined by one space. Mid returns
    ''' what exists when a part is shorter. An 8-character surname prints as its first 6. Both the
    ''' header and the footer use this.
    ''' </summary>
    Private ReadOnly Property Get利用者_姓名_省略6文字ずつ() As String
        Get
            With Me.利用者データ
                Return Mid(.Sei, 1, 6) & " " & Mid(.Mei, 1, 6)
            End With
        End Get
    End Property
    ''' <summary>
    '''   ヘッダー_利用者名Partsを定義します. 
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overridable Sub PrintParts利用者名(ByVal pdList As List(Of c印刷_Cell))

        ' The label cell sits at x 0, y 100. The value cell starts as a same-position copy made
        ' through CellCopy and is then shifted right by 180, so both share the row.
        With CreateCellHeader()
            '-------------------------------------
            pdList.Add(.This)
            With .This
                .Text1 = "利用者名："
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .top = Me.HeaderParts1段目Top
            End With
            '-------------------------------------
            With .CellCopy(pdList, en.印刷セル_コピー方向.同位置)
                With .This
                    .Text1 = Me.Get利用者_姓名_省略6文字ずつ
                    .left += Me.Header左側PartsDetailLeft
                End With

            End With

            'Partsの追加終了
        End With
    End Sub

    ''' <summary>
    '''   ヘッダー_要介護度Partsを定義します. 
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overridable Sub PrintParts要介護度(ByVal pdList As List(Of c印刷_Cell))
        With CreateCellHeader()
            '-------------------------------------
            pdList.Add(.This)
            With .This
                .Text1 = "要介護度："
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .top = Me.HeaderParts2段目Top
                .width = 200
            End With
            '-------------------------------------
            With .CellCopy(pdList, en.印刷セル_コピー方向.同位置)
                With .This
                    ' An empty care level prints 未定. VB's = treats Nothing as equal to "", so
                    ' Nothing prints 未定 too.
                    .Text1 = IIf(要介護度 = "", "未定", 要介護度)
                    .left += Me.Header左側PartsDetailLeft
                End With

            End With
        End With
    End Sub

    ''' <summary>
    '''   ヘッダー_作成者Partsを定義します. 
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overridable Sub PrintParts作成者(ByVal pdList As List(Of c印刷_Cell))
        With CreateCellHeader()
            '-------------------------------------
            pdList.Add(.This)
            With .This
                .Text1 = "作成者："
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                ' Right column: the label is at x 1270 on the first row, and the copied value cell
                ' below lands at 1270 + 140 = 1410.
                .left = Me.Header右側PartsLeft
                .top = Me.HeaderParts1段目Top
                .width = 200
            End With
            '-------------------------------------
            With .CellCopy(pdList, en.印刷セル_コピー方向.同位置)
                With .This

                    ' Only the first 11 characters of the author are printed. A shorter value
                    ' prints whole.
                    .Text1 = Mid(作成者, 1, 11)
                    .left += Me.Header右側PartsDetailLeft
                End With

            End With

            'Partsの追加終了
        End With
    End Sub

    ''' <summary>
    '''   ヘッダー_印刷日Partsを定義します. 
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overridable Sub PrintParts印刷日(ByVal pdList As List(Of c印刷_Cell))
        With CreateCellHeader()
            '-------------------------------------
            pdList.Add(.This)
            With .This
                .Text1 = "印刷日："
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .left = Me.Header右側PartsLeft
                .top = Me.HeaderParts2段目Top
                .width = 200

            End With
            '-------------------------------------
            With .CellCopy(pdList, en.印刷セル_コピー方向.同位置)
                With .This
                    ' Date text is the 和暦 date followed by the one-character weekday in
                    ' parentheses, both built by fc.d日付関係.
                    .Text1 = fc.d日付関係.和暦YMD(印刷日, False) & fc.d日付関係.曜日_カッコつき1文字(印刷日)
                    .left += Me.Header右側PartsDetailLeft

                End With

            End With
        End With
    End Sub

    ''' <summary>
    '''   ヘッダーパーツ下側の灰色帯を定義します. 
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overridable Sub PrintPartsHeaderBorderLineBackGray(ByVal pdList As List(Of c印刷_Cell))

        ' Full-width gray band at y 200 to 215, directly under the second header row. The footer
        ' band uses the same color.
        With New c印刷_Cell
            pdList.Add(.This)
            With .This
                .top = Me.HeaderPartsBorderLineTop
                .left = 0
                .height = Me.HeaderBorderLineHeight
                .width = printwidth
                .NoFrame = True
                .BackColor = System.Drawing.Color.FromArgb(200, 201, 202)
            End With
        End With
    End Sub



    ''' <summary>
    '''   フッターパーツを定義します. 
    ''' </summary>
    ''' <param name="pagecount">現在のページ</param>
    ''' <param name="pageSum">総ページ数</param>
    ''' <remarks></remarks>
    Protected Overridable Sub PrintPartsFooter(ByVal pdList As List(Of c印刷_Cell), ByVal pagecount As Integer, ByVal pageSum As Integer)
        '-------------------------------------
        '*************************
        'フッターパーツ下側の灰色帯
        '*************************
        PrintPartsFooterBorderLineBackGray(pdList)


        '*************************
        'フッター_事業所パーツ
        '*************************
        PrintPartsFooter事業所名(pdList)


        '*************************
        'フッター_頁数パーツ
        '*************************
        PrintPartsPageNo(pdList, pagecount, pageSum)

        '*************************
        'フッター_利用者名andタイトルパーツ
        '*************************
        PrintPartsFooter利用者名Andタイトル(pdList)

    End Sub

    ''' <summary>
    '''   フッターパーツの上側灰色帯を定義します. 
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overridable Sub PrintPartsFooterBorderLineBackGray(ByVal pdList As List(Of c印刷_Cell))
        ' Sits at FooterTop - 15 = 2730 and is 15 high, so it ends exactly where the footer cells
        ' begin.
        With New c印刷_Cell
            pdList.Add(.This)
            With .This
                .top = Me.FooterTop - 15
                .left = 0
                .height = 15
                .width = printwidth
                .NoFrame = True
                .BackColor = System.Drawing.Color.FromArgb(200, 201, 202)
            End With
        End With
    End Sub

    ''' <summary>
    ''' Every footer part starts from this same full-width rectangle at y 2745. The parts differ
    ''' only in alignment: office name left, page number center, user/title right. Long texts in
    ''' them can therefore overlap.
    ''' </summary>
    Protected Overridable Function CreateCellFooter() As c印刷_Cell
        With New c印刷_Cell
            With .This
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .top = Me.FooterTop
                .left = 0
                .height = 50
                .width = printwidth
                .NoFrame = True

            End With
            Return .This
        End With
    End Function

    ''' <summary>
    '''   フッター_事業所パーツを定義します. 
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overridable Sub PrintPartsFooter事業所名(ByVal pdList As List(Of c印刷_Cell))
        With CreateCellFooter()
            '-------------------------------------
            pdList.Add(.This)
            ' Names under 20 characters print on one line. At 20 or more, MakeSentence splits the
            ' name and only elements 1 and 2 are printed, on two stacked lines.
            If 事業所名.Length < 20 Then
                With .This
                    .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                    .Text1 = String.Format("{0}", 事業所名)
                End With
            Else
                Dim buffer() As String
                buffer = MakeSentence(事業所名, 20, vbCrLf, False)
                ' Fixing the upper bound at 2 makes buffer(1) and buffer(2) exist even when
                ' MakeSentence returned fewer elements, and drops any beyond index 2.
                ReDim Preserve buffer(2)
                With .This
                    .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                    .Text1 = buffer(1)
                End With
                ' The second line goes in a copy of the first cell placed downward, below the
                ' footer row.
                With .CellCopy(pdList, en.印刷セル_コピー方向.下)
                    .This.Text1 = buffer(2)
                End With
            End If

        End With
    End Sub

    ''' <summary>
    '''   フッター_頁数パーツを定義します. 
    ''' </summary>
    ''' <param name="pagecount">現在のページ</param>
    ''' <param name="pageSum">総ページ数</param>
    ''' <remarks></remarks>
    Protected Overridable Sub PrintPartsPageNo(ByVal pdList As List(Of c印刷_Cell), ByVal pagecount As Integer, ByVal pageSum As Integer)
        With CreateCellFooter()
            '-------------------------------------
            pdList.Add(.This)
            With .This
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                ' Prints the current and total page, for example 2/5 for the second of five pages.
                .Text1 = pagecount & "/" & pageSum
            End With

        End With
    End Sub

    ''' <summary>
    '''   フッター_利用者名andタイトルパーツを定義します. 
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overridable Sub PrintPartsFooter利用者名Andタイトル(ByVal pdList As List(Of c印刷_Cell))
        With CreateCellFooter()
            '-------------------------------------
            pdList.Add(.This)
            With .This
                .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                ' Right-aligned text such as the truncated name, then a full-width colon, then
                ' Footerタイトル.
                .Text1 = String.Format("{0}：{1}", Me.Get利用者_姓名_省略6文字ずつ, Footerタイトル)
            End With

        End With
    End Sub

End Class
