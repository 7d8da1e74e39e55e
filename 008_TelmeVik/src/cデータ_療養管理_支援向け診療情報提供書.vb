' Holds one record of a referral letter to a home-care support provider and lays the record out as
' print cells, page by page. PrintKeikakusyo is the entry point. It draws the sections from top to
' bottom and passes a running vertical position (RefTop) and the current page's cell list by
' reference through every helper, so a helper that opens a new page replaces both for every
' section after it. Free-text sections are wrapped into heading/body rows and paginated by
' 複数行印刷メソッド, while each fixed-layout section compares RefTop against its own limit and opens a new
' page itself. Every new page is added both to the wider PrintDataListOfList and to
' ThisBlockPdList; only page 1 gets the address block and patient row in its header. Footers are
' added last, after the page count in ThisBlockPdList is final.
Partial Public Class cデータ_療養管理_支援向け診療情報提供書
    Inherits cデータ_基本
    Implements Iデータ_居宅療養管理指導計画書

    ''' <summary>
    ''' Key used with mCashManager.Get利用者情報 to fetch the patient's name, sex and birth date for the
    ''' header and the masked name for every footer.
    ''' </summary>
    Public FK_利用者 As String
    ''' <summary>
    ''' Returned as the record key through GetPK_Key.
    ''' </summary>
    Public PK_計画基準 As Integer
    Public 対象年月 As String
    Public 患者氏名 As String
    Public 作成年月日 As Date
    Public 送付先 As String
    Public 送付先名称 As String
    Public 送付先担当者 As String
    Public 送付先住所_郵便番号 As String
    Public 送付先住所_都道府県 As String
    Public 送付先住所_市区町村 As String
    Public 送付先住所_その他 As String
    Public 送付先住所_その他2 As String
    Public 送付先TEL As String
    Public 送付先FAX As String
    Public 患者性別 As String
    Public 患者生年月日 As Date
    Public 患者年齢 As String
    Public 傷病名 As String
    ''' <summary>
    ''' Compared by exact text with J1, J2, A1, A2, B1, B2, C1 and C2 in Print寝たきり度. Any other
    ''' value, including empty, leaves every option uncircled.
    ''' </summary>
    Public 寝たきり度 As String
    ''' <summary>
    ''' The six ADL_ fields are each compared by PrintSetADL with 自立, 一部介助 or 全面介助. Only an exact
    ''' match gets a circle.
    ''' </summary>
    Public ADL_移動 As String
    Public ADL_食事 As String
    Public ADL_排泄 As String
    Public ADL_入浴 As String
    Public ADL_更衣 As String
    Public ADL_整容 As String
    ''' <summary>
    ''' Compared by exact text, including the Roman-numeral and full-width characters, with 正常, Ⅰ,
    ''' Ⅱa, Ⅱb, Ⅲa, Ⅲb, Ⅳ and Ｍ in Print日常生活自立度.
    ''' </summary>
    Public 日常生活自立度 As String
    ''' <summary>
    ''' Free text printed as its own wrapped row after the ADL table.
    ''' </summary>
    Public 変化 As String
    Public 訪問診療_有無 As String
    Public 訪問診療_月回数 As String
    Public 訪問看護_有無 As String
    Public 訪問看護_月回数 As String
    ''' <summary>
    ''' Each 介護サービス_ flag prints as ■ when True and □ when False in the checkbox grid of
    ''' Print介護サービス.
    ''' </summary>
    Public 介護サービス_訪問看護 As Boolean
    Public 介護サービス_訪問入浴介護 As Boolean
    Public 介護サービス_通所リハビリ As Boolean
    Public 介護サービス_短期入所 As Boolean
    Public 介護サービス_不要 As Boolean
    Public 介護サービス_訪問介護 As Boolean
    Public 介護サービス_福祉用具貸与 As Boolean
    Public 介護サービス_通所介護 As Boolean
    Public 介護サービス_訪問栄養指導 As Boolean
    Public 介護サービス_訪問服薬指導 As Boolean
    Public 介護サービス_訪問診療 As Boolean
    Public 介護サービス_その他 As Boolean
    Public 介護サービス_その他_内容 As String
    ''' <summary>
    ''' Each _有無 value is printed first in its notes row. When the matching detail field is not
    ''' empty, that detail follows after a blank line.
    ''' </summary>
    Public 留意事項_血圧_有無 As String
    Public 留意事項_血圧 As String
    Public 留意事項_嚥下_有無 As String
    Public 留意事項_嚥下 As String
    Public 留意事項_摂食_有無 As String
    Public 留意事項_摂食 As String
    Public 留意事項_移動_有無 As String
    Public 留意事項_移動 As String
    Public 留意事項_その他 As String
    Public 問題点等 As String
    Public 一言アドバイス As String
    Public 病院名 As String
    Public 医師名 As String
    Public 病院住所_郵便番号 As String
    Public 病院住所_都道府県 As String
    Public 病院住所_市区町村 As String
    Public 病院住所_その他 As String
    Public 病院TEL As String
    Public 病院FAX As String

    ''' <summary>
    ''' Pages belonging to this one letter, in order. The list is reset at the start of
    ''' PrintKeikakusyo, its being empty is what makes 複数行印刷メソッド draw the page-1 header, and its
    ''' Count supplies both the page number for mid-document headers and the "n / total" in the
    ''' footers.
    ''' </summary>
    Dim ThisBlockPdList As List(Of List(Of c印刷_Cell))

    ''' <summary>
    ''' The three read-only properties expose the key, creation date and target month through the
    ''' Iデータ_居宅療養管理指導計画書 interface.
    ''' </summary>
    Public ReadOnly Property GetPK_Key() As Integer Implements Iデータ_居宅療養管理指導計画書.GetPK_Key
        Get
            Return PK_計画基準
        End Get
    End Property
    Public ReadOnly Property Get作成年月日() As Date Implements Iデータ_居宅療養管理指導計画書.Get作成年月日
        Get
            Return 作成年月日
        End Get
    End Property
    Public ReadOnly Property Get対象年月() As String Implements Iデータ_居宅療養管理指導計画書.Get対象年月
        Get
            Return 対象年月
        End Get
    End Property

    ''' <summary>
    ''' Returns the runtime type of this instance, so a subclass reports its own type.
    ''' </summary>
    Public Overrides Function GetDataClassType() As Type
        Return Me.GetType
    End Function
    ''' <summary>
    ''' Default construction passes no item list and fixes the table name that this record is bound
    ''' to.
    ''' </summary>
    Public Sub New()
        Me.New(Nothing, "T_サービス計画_療養管理_病院_支援向け診療情報提供書")
    End Sub

    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)
        ModifyList("FK_利用者")
        ModifyList("PK_計画基準")
        ModifyList("対象年月")
        ModifyList("患者氏名")

        ModifyList("送付先名称")
    End Sub

    ''' <summary>
    ''' Builds every page of the letter. Each helper receives PrintWholeCellList and RefTop by
    ''' reference, so after any helper opens a new page, later sections continue on that page at the
    ''' position it left. The call order below is the printed order of the sections.
    ''' </summary>
    Public Sub PrintKeikakusyo(ByVal printWidth As Integer)
        Dim PrintWholeCellList As New List(Of c印刷_Cell)
        ' Starts a fresh page set for this call. 複数行印刷メソッド draws the full page-1 header only while
        ' this list is empty.
        ThisBlockPdList = New List(Of List(Of c印刷_Cell))
        ' Starts at zero. The first 複数行印刷メソッド call draws the page-1 header, which sets RefTop to
        ' just below the patient row.
        Dim RefTop As Integer = 0
        Dim p1_複数行 As New List(Of List(Of m印刷処理.c複数行))
        Dim Current1行複数行List As New List(Of m印刷処理.c複数行)
        Dim pc_複数行 As New m印刷処理.c複数行
        Dim ss As String
        Dim 行数() As Integer : ReDim 行数(0)
        Dim 行数Start As Integer = 0
        Dim i As Integer
        Dim PageNumber As Integer = 0

        Current1行複数行List = New List(Of m印刷処理.c複数行)
        pc_複数行 = New m印刷処理.c複数行

        ' Diagnosis row: the heading is wrapped at width 10 and the body at width 12*3 = 36 by
        ' 行指定MakeSentence.
        pc_複数行.見出し = MakeSentence("傷病名", 10, vbNewLine, False)
        pc_複数行.本文 = mBrivariaModule.行指定MakeSentence(傷病名, 12 * 3, 3)

        ' Both arrays are resized to the same 行数, so heading and body of the row have the same
        ' line count. PrintKeikakusyoBody sizes the row's frame from the heading array alone, so
        ' this keeps the body inside it.
        ReDim Preserve pc_複数行.見出し(pc_複数行.行数)
        ReDim Preserve pc_複数行.本文(pc_複数行.行数)

        Current1行複数行List.Add(pc_複数行)
        ' Each inner list is one printed row, and the first element of that list is what
        ' PrintKeikakusyoBody draws. The call that follows paginates and prints this single row.
        p1_複数行.Add(Current1行複数行List)
        複数行印刷メソッド(printWidth, PrintWholeCellList, RefTop, p1_複数行)

        ' The fixed-layout sections follow the diagnosis in this order. Each one checks RefTop
        ' against its own limit and may move to a new page.
        Print寝たきり度(printWidth, PrintWholeCellList, RefTop)
        Print日常生活自立度(printWidth, PrintWholeCellList, RefTop)
        Print日常生活活動の状況(printWidth, PrintWholeCellList, RefTop)

        ' New lists are created so the rows already printed are not passed again to the next
        ' 複数行印刷メソッド call.
        p1_複数行 = New List(Of List(Of m印刷処理.c複数行))
        Current1行複数行List = New List(Of m印刷処理.c複数行)
        ReDim 行数(0)
        行数Start = 0
        PageNumber = 0

        Current1行複数行List = New List(Of m印刷処理.c複数行)
        pc_複数行 = New m印刷処理.c複数行

        ' Row for recent changes in bedridden level, ADL and dementia level. It is wrapped the
        ' same way as the diagnosis row.
        pc_複数行.見出し = MakeSentence("最近の寝たきり度、ＡＤＬ状況、認知症度の変化", 10, vbNewLine, False)
        pc_複数行.本文 = mBrivariaModule.行指定MakeSentence(変化, 12 * 3, 3)

        ReDim Preserve pc_複数行.見出し(pc_複数行.行数)
        ReDim Preserve pc_複数行.本文(pc_複数行.行数)

        Current1行複数行List.Add(pc_複数行)
        p1_複数行.Add(Current1行複数行List)
        複数行印刷メソッド(printWidth, PrintWholeCellList, RefTop, p1_複数行)

        ' The notes title is printed before the five notes rows so it sits directly above them,
        ' unless the title itself crossed onto a new page.
        Print介護サービス(printWidth, PrintWholeCellList, RefTop)
        Print留意事項タイトル(printWidth, PrintWholeCellList, RefTop)

        p1_複数行 = New List(Of List(Of m印刷処理.c複数行))
        Current1行複数行List = New List(Of m印刷処理.c複数行)
        ReDim 行数(0)
        行数Start = 0
        PageNumber = 0
        ss = ""
        ' For example, with 有無 "有" and detail "降圧剤服用中" the body text becomes "有", a line break, an
        ' empty line and then the detail. With an empty detail, only "有" is printed.
        If 留意事項_血圧 <> "" Then ss = vbNewLine & vbNewLine & 留意事項_血圧
        Current1行複数行List = New List(Of m印刷処理.c複数行)
        pc_複数行 = New m印刷処理.c複数行
        ' This heading is wrapped at width 12, while the other notes headings use 10.
        pc_複数行.見出し = MakeSentence("血圧について", 12, vbNewLine, False)
        pc_複数行.本文 = mBrivariaModule.行指定MakeSentence(留意事項_血圧_有無 & ss, 12 * 3, 1)
        ReDim Preserve pc_複数行.見出し(pc_複数行.行数)
        ReDim Preserve pc_複数行.本文(pc_複数行.行数)

        Current1行複数行List.Add(pc_複数行)
        ' All five notes rows accumulate in one p1_複数行 list, so they are paginated together by a
        ' single 複数行印刷メソッド call.
        p1_複数行.Add(Current1行複数行List)

        ss = ""
        If 留意事項_嚥下 <> "" Then ss = vbNewLine & vbNewLine & 留意事項_嚥下
        Current1行複数行List = New List(Of m印刷処理.c複数行)
        pc_複数行 = New m印刷処理.c複数行
        pc_複数行.見出し = MakeSentence("嚥下について", 10, vbNewLine, False)
        pc_複数行.本文 = mBrivariaModule.行指定MakeSentence(留意事項_嚥下_有無 & ss, 12 * 3, 1)
        ReDim Preserve pc_複数行.見出し(pc_複数行.行数)
        ReDim Preserve pc_複数行.本文(pc_複数行.行数)

        Current1行複数行List.Add(pc_複数行)
        p1_複数行.Add(Current1行複数行List)

        ss = ""
        If 留意事項_摂食 <> "" Then ss = vbNewLine & vbNewLine & 留意事項_摂食
        Current1行複数行List = New List(Of m印刷処理.c複数行)
        pc_複数行 = New m印刷処理.c複数行
        pc_複数行.見出し = MakeSentence("摂食について", 10, vbNewLine, False)
        pc_複数行.本文 = mBrivariaModule.行指定MakeSentence(留意事項_摂食_有無 & ss, 12 * 3, 1)
        ReDim Preserve pc_複数行.見出し(pc_複数行.行数)
        ReDim Preserve pc_複数行.本文(pc_複数行.行数)
        Current1行複数行List.Add(pc_複数行)
        p1_複数行.Add(Current1行複数行List)

        ss = ""
        If 留意事項_移動 <> "" Then ss = vbNewLine & vbNewLine & 留意事項_移動
        Current1行複数行List = New List(Of m印刷処理.c複数行)
        pc_複数行 = New m印刷処理.c複数行
        pc_複数行.見出し = MakeSentence("移動について", 10, vbNewLine, False)
        pc_複数行.本文 = mBrivariaModule.行指定MakeSentence(留意事項_移動_有無 & ss, 12 * 3, 1)
        ReDim Preserve pc_複数行.見出し(pc_複数行.行数)
        ReDim Preserve pc_複数行.本文(pc_複数行.行数)
        Current1行複数行List.Add(pc_複数行)
        p1_複数行.Add(Current1行複数行List)

        ' The その他 row has no 有無 part; its free text is the whole body.
        Current1行複数行List = New List(Of m印刷処理.c複数行)
        pc_複数行 = New m印刷処理.c複数行
        pc_複数行.見出し = MakeSentence("その他", 10, vbNewLine, False)
        pc_複数行.本文 = mBrivariaModule.行指定MakeSentence(留意事項_その他, 12 * 3, 1)
        ReDim Preserve pc_複数行.見出し(pc_複数行.行数)
        ReDim Preserve pc_複数行.本文(pc_複数行.行数)
        Current1行複数行List.Add(pc_複数行)
        p1_複数行.Add(Current1行複数行List)


        複数行印刷メソッド(printWidth, PrintWholeCellList, RefTop, p1_複数行)


        ' The problems row and the advice row are printed together as one paginated block.
        p1_複数行 = New List(Of List(Of m印刷処理.c複数行))
        Current1行複数行List = New List(Of m印刷処理.c複数行)
        ReDim 行数(0)
        行数Start = 0
        PageNumber = 0

        Current1行複数行List = New List(Of m印刷処理.c複数行)
        pc_複数行 = New m印刷処理.c複数行

        pc_複数行.見出し = MakeSentence("上記サービス利用上での問題点等", 10, vbNewLine, False)
        pc_複数行.本文 = mBrivariaModule.行指定MakeSentence(問題点等, 12 * 3, 3)

        ReDim Preserve pc_複数行.見出し(pc_複数行.行数)
        ReDim Preserve pc_複数行.本文(pc_複数行.行数)

        Current1行複数行List.Add(pc_複数行)
        p1_複数行.Add(Current1行複数行List)

        Current1行複数行List = New List(Of m印刷処理.c複数行)
        pc_複数行 = New m印刷処理.c複数行

        pc_複数行.見出し = MakeSentence("担当ケアマネージャへの一言アドバイス", 10, vbNewLine, False)
        pc_複数行.本文 = mBrivariaModule.行指定MakeSentence(一言アドバイス, 12 * 3, 3)

        ReDim Preserve pc_複数行.見出し(pc_複数行.行数)
        ReDim Preserve pc_複数行.本文(pc_複数行.行数)

        Current1行複数行List.Add(pc_複数行)
        p1_複数行.Add(Current1行複数行List)

        複数行印刷メソッド(printWidth, PrintWholeCellList, RefTop, p1_複数行)

        ' The hospital block comes last. The footer loop then stamps each page of this letter;
        ' with three pages, for example, it writes "1 / 3", "2 / 3" and "3 / 3".
        Print病院情報(printWidth, PrintWholeCellList, RefTop)
        For i = 0 To ThisBlockPdList.Count - 1
            Me.PrintFooter(printWidth, ThisBlockPdList(i), i + 1, ThisBlockPdList.Count)
        Next

    End Sub

    ''' <summary>
    ''' Splits the given rows into pages and prints them. printDataList and RefTop are ByRef, so the
    ''' caller ends up holding the last page used and the position below the last row printed.
    ''' </summary>
    Private Sub 複数行印刷メソッド(ByVal printWidth As Integer, ByRef printDataList As List(Of c印刷_Cell), ByRef RefTop As Integer, ByVal GyoList As List(Of List(Of m印刷処理.c複数行)))
        Dim i, jj As Integer
        Dim ListOfList複数行 As List(Of List(Of List(Of m印刷処理.c複数行)))

        Dim PrintKeikakusyoOnce As List(Of List(Of m印刷処理.c複数行))

        ListOfList複数行 = New List(Of List(Of List(Of m印刷処理.c複数行)))
        ' The first page's row capacity is the remaining height divided by 40 per line, using
        ' RefTop as it is on entry. For example, RefTop 1210 gives (2600-1210)/40 = 34.75, which
        ' CInt rounds to 35.
        ListOfList複数行 = m印刷処理.ChangePageList(GyoList, CInt((2600 - RefTop) / 40), 80, True)

        ' Only the first block of the letter opens page 1. It draws the full header into the
        ' current list and registers that list as the first page.
        If ThisBlockPdList.Count = 0 Then
            PrintHeader(printWidth, printDataList, RefTop, 1)
            PrintDataListOfList.Add(printDataList)
            ThisBlockPdList.Add(printDataList)
        End If

        jj = 0
        ' Each element of ListOfList複数行 is the set of rows for one page.
        For Each PrintKeikakusyoOnce In ListOfList複数行
            jj = jj + 1
            ' Every chunk after the first starts a new cell list, registers it in both page
            ' collections and draws a continuation header. PrintHeader then sets RefTop for the
            ' rows that follow.
            If jj <> 1 Then

                RefTop = 150
                printDataList = New List(Of c印刷_Cell)
                PrintDataListOfList.Add(printDataList)
                ThisBlockPdList.Add(printDataList)
                PrintHeader(printWidth, printDataList, RefTop, jj)

            End If
            i = 0
            Dim Attention As List(Of m印刷処理.c複数行)
            ' Rows on a page are stacked one after another; each call advances RefTop by the
            ' height of its row.
            For Each Attention In PrintKeikakusyoOnce
                i = i + 1
                PrintKeikakusyoBody(jj, printDataList, RefTop, Attention, i, printWidth)
            Next

        Next
    End Sub

    ''' <summary>
    ''' Draws the page header. For PageNo 1 it also draws the fold guide, recipient address block,
    ''' own office, doctor and patient row. For any other PageNo it draws only the title and date,
    ''' starting at RefTop 50. RefTop leaves the method just below the last header row.
    ''' </summary>
    Private Sub PrintHeader(ByVal printWidth As Integer, ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer, ByVal PageNo As Integer)
        Dim PdC, PdC2 As c印刷_Cell
        If PageNo = 1 Then

            ' Fold guide lines come from mBrivariaModule and are added before the other page-1
            ' cells.
            mBrivariaModule.Print三つ折り線ガイド(printWidth, pdList)
            '上段

            PdC = New c印刷_Cell : pdList.Add(PdC)
            With PdC
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .NoFrame = True
                ' Recipient postcode on the left. The TEL and FAX cells are copies of this cell
                ' moved to the right, so they keep its font and height.
                .Text1 = "〒" & 送付先住所_郵便番号
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .width = printWidth
                .left = 60
                .top = 80
                .height = 50
            End With
            PdC2 = PdC.CellCopy(PdC, pdList, en.印刷セル_コピー方向.右)
            With PdC2
                .width = 340
                .left = 1050
                .Text1 = "TEL:" & 送付先TEL
            End With
            PdC2 = PdC2.CellCopy(PdC2, pdList, en.印刷セル_コピー方向.右)
            With PdC2
                .Text1 = "FAX:" & 送付先FAX
            End With

            Dim Temp() As String
            ' The recipient address parts are joined and wrapped at width 11*2+7 = 29.
            Temp = MakeSentence(送付先住所_都道府県 & 送付先住所_市区町村 & 送付先住所_その他 & 送付先住所_その他2, 11 * 2 + 7, vbNewLine, False)
            ' ReDim Preserve to upper bound 2 guarantees that Temp(1) and Temp(2) exist when the
            ' address wraps to fewer lines. Any lines beyond the second are dropped.
            ReDim Preserve Temp(2)
            PdC = PdC.CellCopy(PdC, pdList, en.印刷セル_コピー方向.同位置)
            With PdC
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 12
                .FontBold = False
                ' Each address line is placed 50 below the previous cell by adding to top of a
                ' same-position copy.
                .top += 50
                .Text1 = Temp(1)
            End With
            PdC = PdC.CellCopy(PdC, pdList, en.印刷セル_コピー方向.同位置)
            With PdC
                .top += 50
                .Text1 = Temp(2)
            End With

            Dim TempJid As String
            Dim TempKey As String = ""
            Call Get_サービス事業所情報_JigyosyoNo(43, Me.送付先, TempJid, TempKey)

            Dim ps As cCashJigyosyo = Get_サービス事業所情報_PK_Key(TempJid)
            ' The recipient name is wrapped at width 14*2+7+5 = 40. Its first two lines go into
            ' Text1 and Text2 of one cell, which is also indented by 30.
            Temp = MakeSentence(Me.送付先名称, 14 * 2 + 7 + 5, vbNewLine, False)
            ReDim Preserve Temp(2)
            PdC = PdC.CellCopy(PdC, pdList, en.印刷セル_コピー方向.同位置)
            With PdC
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 12
                .FontBold = False
                .top += 70
                .left += 30
                .Text1 = Temp(1)
                .Text2 = Temp(2)
            End With
            PdC = PdC.CellCopy(PdC, pdList, en.印刷セル_コピー方向.同位置)
            With PdC
                .top += 70
                ' The person in charge is pushed right by three tabs and followed by 様 on the next
                ' line of the address block.
                .Text1 = vbTab & vbTab & vbTab & Me.送付先担当者 & " 様"
            End With

            ' The title on page 1 starts 60 below the address block.
            RefTop = PdC.top + PdC.height + 60
        Else
            ' Continuation pages have no address block, so the title starts near the top.
            RefTop = 50
        End If

        PdC = New c印刷_Cell : pdList.Add(PdC)
        With PdC
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 14
            .FontBold = False
            .NoFrame = True
            .Text1 = "居宅介護支援事業者向け診療情報提供書"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .width = printWidth
            .left = 0
            .top = RefTop
            .height = 50
        End With
        PdC = PdC.CellCopy(PdC, pdList, en.印刷セル_コピー方向.下)
        With PdC
            .Fontsize = 9
            ' A null creation date prints a blank era-date template for filling in by hand.
            ' Otherwise the date is formatted as a Japanese era date.
            If mAdo.isNullDate(Me.作成年月日) Then
                .Text1 = "　　　年　　月　　日"
            Else
                .Text1 = fc.d日付関係.和暦YMD(Me.作成年月日, False)
            End If

            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .height = 40
        End With
        ' The block after the date starts 50 below it, both on page 1 and on later pages.
        RefTop = PdC.top + PdC.height + 50
        If PageNo = 1 Then
            Dim ss As String
            PdC = PdC.CellCopy(PdC, pdList, en.印刷セル_コピー方向.下)
            With PdC
                .Fontsize = 9
                .left = CInt(printWidth / 2)
                ' The own-office name and then the doctor's name are stacked in the right half of
                ' the page, starting at printWidth / 2.
                .Text1 = mCashManager.Get自社情報().自己_事業所名称リスト(31)
                .height = 35
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            End With

            PdC = PdC.CellCopy(PdC, pdList, en.印刷セル_コピー方向.下)
            With PdC
                .Text1 = Me.医師名
            End With
            ' Start of the framed patient row: a 420-wide label, then the name, sex and birth-date
            ' cells copied to the right.
            PdC = PdC.CellCopy(PdC, pdList, en.印刷セル_コピー方向.下)
            With PdC
                .top += 30
                .left = 0
                .NoFrame = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .TextAlignV = en.印刷セル_テキスト印刷位置.センター
                .Text1 = vbTab & "患者氏名"

                .height = 50
                .width = 420
            End With

            ' RefTop is fixed at the bottom of the patient row, so the first body row is drawn
            ' flush below it.
            RefTop = PdC.top + PdC.height
            PdC = PdC.CellCopy(PdC, pdList, en.印刷セル_コピー方向.右)
            With PdC
                .Text1 = "様 "
                .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                .width = 600
            End With


            ' The masked patient name is overlaid, centred, on the same cell that holds the
            ' right-aligned 様, so 様 appears after the name inside a single frame.
            PdC2 = PdC.CellCopy(PdC, pdList, en.印刷セル_コピー方向.同位置)
            With PdC2
                .Fontsize = 11
                ' Whether the name is printed in full or masked is decided by ConvertSecretString
                ' from the ini print option.
                .Text1 = m印刷処理.ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, mCashManager.Get利用者情報(Me.FK_利用者).simei)
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            End With

            PdC = PdC.CellCopy(PdC, pdList, en.印刷セル_コピー方向.右)
            With PdC
                .Text1 = "性別"
                .width = 90
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            End With
            PdC = PdC.CellCopy(PdC, pdList, en.印刷セル_コピー方向.右)
            With PdC
                .Text1 = mCashManager.Get利用者情報(Me.FK_利用者).seibetu
                .width = 80
            End With


            PdC = PdC.CellCopy(PdC, pdList, en.印刷セル_コピー方向.右)
            With PdC
                .Text1 = "生年月日"
                .width = 180
            End With
            Dim k As cCashRiyosya = mCashManager.Get利用者情報(Me.FK_利用者)
            ' Without a birth date, a blank date-and-age template is printed. Otherwise the era
            ' date is followed by the age computed from the birth date.
            ss = "　　　年　月　日 （　）歳"
            If Not (isNullDate(k.birth)) Then ss = fc.d日付関係.和暦YMD(k.birth) & "（ " & fc.d日付関係.年齢(k.birth) & " ）歳"
            PdC = PdC.CellCopy(PdC, pdList, en.印刷セル_コピー方向.右)
            With PdC
                .Text1 = ss
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                ' The last cell is stretched to the right edge of the printable width.
                .width = printWidth - .left
            End With
        End If
    End Sub

    ''' <summary>
    ''' Prints one heading/body row at RefTop. It uses only the first c複数行 of StrList, skips index 0
    ''' of both arrays and prints lines from index 1 on. RefTop is advanced by the frame height,
    ''' which is derived from the heading line count.
    ''' </summary>
    Private Sub PrintKeikakusyoBody(ByVal PageNo As Integer, ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer, ByVal StrList As List(Of m印刷処理.c複数行), ByVal GyoKaisu As Integer, ByVal printWidth As Integer)
        Dim KOEI As Int32 = 35
        Dim tbled As Integer = 0
        Dim ii As Integer
        Dim RefTopOld As Integer = RefTop
        Dim S() As String = StrList(0).見出し
        ' Guarantees that S(1) exists so the first heading line can be read even when the array is
        ' empty or has only index 0.
        If S.Length <= 1 Then ReDim Preserve S(1)
        ' Line pitch is 35, or 10 when the first heading line contains a carriage return.
        If InStr(S(1), vbCr) > 0 Then KOEI = 10

        Dim pdc As c印刷_Cell = New c印刷_Cell : pdList.Add(pdc)
        With pdc
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .Text1 = ""
            .NoFrame = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .top = RefTop
            .left = 0
            ' Frame height is (line count) × pitch + 10. For example, a heading array of length 3
            ' holds two lines, giving 2*35+10 = 80.
            .height = (S.Length - 1) * KOEI + 10
            .width = 420
        End With

        ' RefTop moves past the frame now. The text cells below are positioned from the frame
        ' cell, not from RefTop.
        RefTop = pdc.top + pdc.height
        ' Heading lines are centred, start 10 below the frame top and are each KOEI high; every
        ' further line is copied downward.
        Dim pdc2 As c印刷_Cell = pdc.CellCopy(pdc, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pdc2
            .Fontsize = 9
            .FontBold = False
            .NoFrame = True
            .Text1 = S(1)
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .top += 10
            .left += 1
            .height = KOEI
        End With
        For ii = 2 To S.Length - 1
            pdc2 = pdc2.CellCopy(pdc2, pdList, en.印刷セル_コピー方向.下, 1)
            pdc2.Text1 = S(ii)
        Next

        ' The body uses the same pitch as the heading. The caller resized both arrays to equal
        ' length, so the body lines fit the heading-sized frame.
        S = StrList(0).本文
        If S.Length <= 1 Then ReDim Preserve S(1)
        ' The body frame is copied to the right of the heading frame and stretched to the right
        ' edge.
        pdc = pdc.CellCopy(pdc, pdList, en.印刷セル_コピー方向.右, 1)
        With pdc
            .NoFrame = False
            .width = printWidth - .left
            .BackColor = Color.White
        End With

        ' Body text lines are left-aligned and start 5 below the frame top.
        pdc2 = pdc.CellCopy(pdc, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pdc2
            .Fontsize = 9
            .FontBold = False
            .NoFrame = True
            .Text1 = S(1)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .top += 5
            .height = KOEI
            .BackColor = Color.White
        End With
        For ii = 2 To S.Length - 1
            pdc2 = pdc2.CellCopy(pdc2, pdList, en.印刷セル_コピー方向.下, 1)
            pdc2.Text1 = S(ii)
        Next
    End Sub

    ''' <summary>
    ''' Adds the footer cell to one page. It is called only after all pages exist, so MaxNo is the
    ''' final page count.
    ''' </summary>
    Private Sub PrintFooter(ByVal printWidth As Integer, ByRef pdList As List(Of c印刷_Cell), ByVal PageNo As Integer, ByVal MaxNo As Integer)

        Dim PdC As c印刷_Cell = New c印刷_Cell : pdList.Add(PdC)
        With PdC
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            ' The footer shows the patient name, masked by a separate ConvertSecretString
            ' overload, followed by 様 and "page / total".
            .Text1 = m印刷処理.ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, mCashManager.Get利用者情報(Me.FK_利用者).simei, 0) & String.Format(" 様  {0} / {1}", PageNo, MaxNo)
            ' The footer is placed 150 above the bottom of the printable area, independent of
            ' RefTop.
            .top = PrintableSize.Top + PrintableSize.Height - 150
            .width = printWidth
            .left = 0
            .height = 40
        End With

    End Sub

    ''' <summary>
    ''' Bedridden-level row. When RefTop is past 2080, the row moves to a new page registered in
    ''' both page collections. The header for that page gets the new page count as its number, so it
    ''' draws only the title and date.
    ''' </summary>
    Private Sub Print寝たきり度(ByVal printWidth As Integer, ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer)
        If RefTop > 2080 Then
            pdList = New List(Of c印刷_Cell)
            PrintDataListOfList.Add(pdList)
            ThisBlockPdList.Add(pdList)
            RefTop = 0
            PrintHeader(printWidth, pdList, RefTop, ThisBlockPdList.Count)
        End If

        ' The 800-wide left label holds the prompt to circle one option.
        Dim PdC As c印刷_Cell = New c印刷_Cell : pdList.Add(PdC)
        With PdC
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .Text1 = "寝たきり度（該当するものに○）"
            .top = RefTop
            .width = 800
            .height = 40
            .NoFrame = False
        End With

        ' The framed cell to its right gets width printWidth minus the copied 800.
        PdC = PdC.CellCopy(PdC, pdList, en.印刷セル_コピー方向.右, 1)
        PdC.width = printWidth - PdC.width
        ' RefTop is advanced to the bottom of this single row before the options are added,
        ' because the options sit inside it.
        RefTop = PdC.top + PdC.height
        ' The eight options are 80-wide unframed cells laid left to right inside the framed cell.
        PdC = PdC.CellCopy(PdC, pdList, en.印刷セル_コピー方向.同位置, 1)
        With PdC
            .NoFrame = True
            .width = 80
            .height = 40
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .Text1 = "J1"
            ' WithCircle 20 marks the option that exactly equals the stored value.
            If Me.寝たきり度 = "J1" Then .WithCircle = 20
        End With
        PdC = PdC.CellCopy(PdC, pdList, en.印刷セル_コピー方向.右, 1)
        With PdC
            .Text1 = "J2"
            If Me.寝たきり度 = "J2" Then .WithCircle = 20
        End With
        PdC = PdC.CellCopy(PdC, pdList, en.印刷セル_コピー方向.右, 1)
        With PdC
            .Text1 = "A1"
            If Me.寝たきり度 = "A1" Then .WithCircle = 20
        End With
        PdC = PdC.CellCopy(PdC, pdList, en.印刷セル_コピー方向.右, 1)
        With PdC
            .Text1 = "A2"
            If Me.寝たきり度 = "A2" Then .WithCircle = 20
        End With
        PdC = PdC.CellCopy(PdC, pdList, en.印刷セル_コピー方向.右, 1)
        With PdC
            .Text1 = "B1"
            If Me.寝たきり度 = "B1" Then .WithCircle = 20
        End With
        PdC = PdC.CellCopy(PdC, pdList, en.印刷セル_コピー方向.右, 1)
        With PdC
            .Text1 = "B2"
            If Me.寝たきり度 = "B2" Then .WithCircle = 20
        End With
        PdC = PdC.CellCopy(PdC, pdList, en.印刷セル_コピー方向.右, 1)
        With PdC
            .Text1 = "C1"
            If Me.寝たきり度 = "C1" Then .WithCircle = 20
        End With
        PdC = PdC.CellCopy(PdC, pdList, en.印刷セル_コピー方向.右, 1)
        With PdC
            .Text1 = "C2"
            If Me.寝たきり度 = "C2" Then .WithCircle = 20
        End With

    End Sub

    ''' <summary>
    ''' ADL table: a full-width title row, then three rows that each hold two label/value pairs.
    ''' </summary>
    Private Sub Print日常生活活動の状況(ByVal printWidth As Integer, ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer)
        If RefTop > 2440 Then
            pdList = New List(Of c印刷_Cell)
            PrintDataListOfList.Add(pdList)
            ThisBlockPdList.Add(pdList)
            RefTop = 0
            PrintHeader(printWidth, pdList, RefTop, ThisBlockPdList.Count)
        End If

        Dim PdC As c印刷_Cell = New c印刷_Cell : pdList.Add(PdC)
        Dim PdPoint As c印刷_Cell
        With PdC
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .Text1 = "日常生活活動（ＡＤＬ）の状況（該当するものに○）"
            .top = RefTop
            .width = printWidth
            .height = 40
            .NoFrame = False
        End With

        ' The left labels 移動, 排泄 and 更衣 are each 300 wide, stacked downward under the title.
        PdC = PdC.CellCopy(PdC, pdList, en.印刷セル_コピー方向.下, 1)
        With PdC
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .Text1 = "移　　動"
            .width = 300
        End With
        ' PdPoint remembers the first label, so the value column can be built to its right.
        PdPoint = PdC
        PdC = PdC.CellCopy(PdC, pdList, en.印刷セル_コピー方向.下, 1)
        With PdC
            .Text1 = "排　　泄"
        End With
        PdC = PdC.CellCopy(PdC, pdList, en.印刷セル_コピー方向.下, 1)
        With PdC
            .Text1 = "更　　衣"
        End With

        ' Each value cell is (printWidth - 600) / 2 wide, so two 300 labels and two value cells
        ' fill the row. For example, printWidth 2000 gives value cells of 700.
        PdPoint = PdPoint.CellCopy(PdPoint, pdList, en.印刷セル_コピー方向.右, 1)
        ' PdC keeps the first value cell so the second label column can be copied to its right
        ' afterwards.
        PdC = PdPoint
        With PdPoint
            .width = CInt((printWidth - 600) / 2)
        End With
        PrintSetADL(PdPoint, pdList, ADL_移動)
        PdPoint = PdPoint.CellCopy(PdPoint, pdList, en.印刷セル_コピー方向.下, 1)
        PrintSetADL(PdPoint, pdList, ADL_排泄)
        PdPoint = PdPoint.CellCopy(PdPoint, pdList, en.印刷セル_コピー方向.下, 1)
        PrintSetADL(PdPoint, pdList, ADL_更衣)

        ' The second label column (食事, 入浴, 整容) starts right of the first value cell.
        PdC = PdC.CellCopy(PdC, pdList, en.印刷セル_コピー方向.右, 1)
        With PdC
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .Text1 = "食　　事"
            .width = 300
        End With
        PdPoint = PdC
        PdC = PdC.CellCopy(PdC, pdList, en.印刷セル_コピー方向.下, 1)
        With PdC
            .Text1 = "入　　浴"
        End With
        PdC = PdC.CellCopy(PdC, pdList, en.印刷セル_コピー方向.下, 1)
        With PdC
            .Text1 = "整　　容"
        End With

        PdPoint = PdPoint.CellCopy(PdPoint, pdList, en.印刷セル_コピー方向.右, 1)
        With PdPoint
            .width = CInt((printWidth - 600) / 2)
        End With
        PrintSetADL(PdPoint, pdList, ADL_食事)
        PdPoint = PdPoint.CellCopy(PdPoint, pdList, en.印刷セル_コピー方向.下, 1)
        PrintSetADL(PdPoint, pdList, ADL_入浴)
        PdPoint = PdPoint.CellCopy(PdPoint, pdList, en.印刷セル_コピー方向.下, 1)
        PrintSetADL(PdPoint, pdList, ADL_整容)

        ' PdC is now the 整容 label in the third row, so RefTop moves to the bottom of the table.
        RefTop = PdC.top + PdC.height
    End Sub

    ''' <summary>
    ''' Draws the three ADL choices inside the given value cell and circles the one that exactly
    ''' matches Str. pCell is reassigned only locally, so the caller's variable still points at the
    ''' value cell it passed in.
    ''' </summary>
    Private Sub PrintSetADL(ByVal pCell As c印刷_Cell, ByRef pdList As List(Of c印刷_Cell), ByVal Str As String)
        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pCell
            .NoFrame = True
            ' The choices and the separator dots take 150+40+150+40+150 = 530 across.
            .width = 150
            .Text1 = "自立"
            If Str = .Text1 Then .WithCircle = 20
        End With

        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .width = 40
            .Text1 = "・"
        End With
        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .width = 150
            .Text1 = "一部介助"
            If Str = .Text1 Then .WithCircle = 20
        End With
        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .width = 40
            .Text1 = "・"
        End With
        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .width = 150
            .Text1 = "全面介助"
            If Str = .Text1 Then .WithCircle = 20
        End With

    End Sub

    ''' <summary>
    ''' Dementia-level row, laid out like the bedridden row. It moves to a new page when RefTop is
    ''' past 2320.
    ''' </summary>
    Private Sub Print日常生活自立度(ByVal printWidth As Integer, ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer)
        If RefTop > 2320 Then
            pdList = New List(Of c印刷_Cell)
            PrintDataListOfList.Add(pdList)
            ThisBlockPdList.Add(pdList)
            RefTop = 0
            PrintHeader(printWidth, pdList, RefTop, ThisBlockPdList.Count)
        End If

        Dim PdC As c印刷_Cell = New c印刷_Cell : pdList.Add(PdC)
        With PdC
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .Text1 = "認知症老人の日常生活自立度（該当するものに○）"
            .top = RefTop
            .width = 800
            .height = 40
            .NoFrame = False
        End With

        ' The framed cell to the right is sized to printWidth minus the copied 800, and the
        ' options go inside it.
        PdC = PdC.CellCopy(PdC, pdList, en.印刷セル_コピー方向.右, 1)
        PdC.width = printWidth - PdC.width
        RefTop = PdC.top + PdC.height
        PdC = PdC.CellCopy(PdC, pdList, en.印刷セル_コピー方向.同位置, 1)
        With PdC
            .NoFrame = True
            .width = 80
            .height = 40
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .Text1 = "正常"
            If Me.日常生活自立度 = "正常" Then .WithCircle = 20
        End With
        PdC = PdC.CellCopy(PdC, pdList, en.印刷セル_コピー方向.右, 1)
        With PdC
            .Text1 = "Ⅰ"
            If Me.日常生活自立度 = "Ⅰ" Then .WithCircle = 20
        End With
        PdC = PdC.CellCopy(PdC, pdList, en.印刷セル_コピー方向.右, 1)
        With PdC
            .Text1 = "Ⅱa"
            If Me.日常生活自立度 = "Ⅱa" Then .WithCircle = 20
        End With
        PdC = PdC.CellCopy(PdC, pdList, en.印刷セル_コピー方向.右, 1)
        With PdC
            .Text1 = "Ⅱb"
            If Me.日常生活自立度 = "Ⅱb" Then .WithCircle = 20
        End With
        PdC = PdC.CellCopy(PdC, pdList, en.印刷セル_コピー方向.右, 1)
        With PdC
            .Text1 = "Ⅲa"
            If Me.日常生活自立度 = "Ⅲa" Then .WithCircle = 20
        End With
        PdC = PdC.CellCopy(PdC, pdList, en.印刷セル_コピー方向.右, 1)
        With PdC
            .Text1 = "Ⅲb"
            If Me.日常生活自立度 = "Ⅲb" Then .WithCircle = 20
        End With
        PdC = PdC.CellCopy(PdC, pdList, en.印刷セル_コピー方向.右, 1)
        With PdC
            .Text1 = "Ⅳ"
            If Me.日常生活自立度 = "Ⅳ" Then .WithCircle = 20
        End With
        PdC = PdC.CellCopy(PdC, pdList, en.印刷セル_コピー方向.右, 1)
        With PdC
            .Text1 = "Ｍ"
            If Me.日常生活自立度 = "Ｍ" Then .WithCircle = 20
        End With


    End Sub
    ''' <summary>
    ''' Services block: a 420-wide two-line label next to a 160-high frame. The frame holds one line
    ''' of visit status and a three-row checkbox grid. The block moves to a new page when RefTop is
    ''' past 2440.
    ''' </summary>
    Private Sub Print介護サービス(ByVal printWidth As Integer, ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer)
        If RefTop > 2440 Then
            pdList = New List(Of c印刷_Cell)
            PrintDataListOfList.Add(pdList)
            ThisBlockPdList.Add(pdList)
            RefTop = 0
            PrintHeader(printWidth, pdList, RefTop, ThisBlockPdList.Count)
        End If

        Dim PdC As c印刷_Cell = New c印刷_Cell : pdList.Add(PdC)
        With PdC
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .Text1 = "必要な福祉、保険、介"
            .Text2 = "護サービスについて"
            .top = RefTop
            .width = 420
            .height = 160
            .NoFrame = False
        End With

        ' RefTop advances by the full 160 before any content is drawn. The content fills exactly
        ' that height: one 40-high line, then three 40-high rows.
        RefTop = PdC.top + PdC.height
        PdC = PdC.CellCopy(PdC, pdList, en.印刷セル_コピー方向.右, 1)
        With PdC
            .width = printWidth - 420
        End With

        Dim PdCPoint As c印刷_Cell
        ' First line: 訪問診療 and 訪問看護, each with 有, a monthly-count bracket and 無. The option
        ' matching the stored value gets a circle.
        PdCPoint = PdC.CellCopy(PdC, pdList, en.印刷セル_コピー方向.同位置, 1)
        With PdCPoint
            .left += 50
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = True
            .Text1 = "訪問診療"
            .width = 150
            .height = 40
        End With

        PdCPoint = PdCPoint.CellCopy(PdCPoint, pdList, en.印刷セル_コピー方向.右, 1)
        With PdCPoint
            .Text1 = "有"
            .width = 40
            If 訪問診療_有無 = .Text1 Then .WithCircle = 20
        End With

        PdCPoint = PdCPoint.CellCopy(PdCPoint, pdList, en.印刷セル_コピー方向.右, 1)
        With PdCPoint
            .width = 240
            .Text1 = "（月　　回程度）"
        End With
        PdCPoint = PdCPoint.CellCopy(PdCPoint, pdList, en.印刷セル_コピー方向.同位置, 1)
        With PdCPoint
            .left += 60
            .width = 40
            .Text1 = 訪問診療_月回数
        End With

        PdCPoint = PdCPoint.CellCopy(PdCPoint, pdList, en.印刷セル_コピー方向.右, 1)
        With PdCPoint
            ' 無 is pushed 180 further right so it clears the 240-wide bracket text that the count
            ' overlay sits on.
            .left += 180
            .Text1 = "無"
            .width = 40
            If 訪問診療_有無 = .Text1 Then .WithCircle = 20
        End With

        PdCPoint = PdCPoint.CellCopy(PdCPoint, pdList, en.印刷セル_コピー方向.右, 1)
        With PdCPoint
            .left += 100
            .Text1 = "訪問看護"
            .width = 150
        End With
        PdCPoint = PdCPoint.CellCopy(PdCPoint, pdList, en.印刷セル_コピー方向.右, 1)
        With PdCPoint
            .Text1 = "有"
            .width = 40
            If 訪問看護_有無 = .Text1 Then .WithCircle = 20
        End With

        PdCPoint = PdCPoint.CellCopy(PdCPoint, pdList, en.印刷セル_コピー方向.右, 1)
        With PdCPoint
            .width = 240
            .Text1 = "（月　　回程度）"
        End With
        PdCPoint = PdCPoint.CellCopy(PdCPoint, pdList, en.印刷セル_コピー方向.同位置, 1)
        With PdCPoint
            .left += 60
            .width = 40
            .Text1 = 訪問看護_月回数
        End With

        PdCPoint = PdCPoint.CellCopy(PdCPoint, pdList, en.印刷セル_コピー方向.右, 1)
        With PdCPoint
            .left += 180
            .Text1 = "無"
            .width = 40
            If 訪問看護_有無 = .Text1 Then .WithCircle = 20
        End With



        ' The checkbox grid starts 40 below the frame top, 50 in from its left edge. Each column
        ' is a 40-wide box and a 240-wide label, filled downward.
        PdC = PdC.CellCopy(PdC, pdList, en.印刷セル_コピー方向.同位置, 1)
        With PdC
            .top += 40
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = True
            .height = 40
            .width = 40
            .left += 50
            If Me.介護サービス_訪問看護 Then .Text1 = "■" Else .Text1 = "□"
        End With
        ' PdCPointPrev remembers the first box of the column so the labels can be copied to its
        ' right.
        Dim PdCPointPrev As c印刷_Cell
        PdCPointPrev = PdC
        PdC = PdC.CellCopy(PdC, pdList, en.印刷セル_コピー方向.下, 1)
        With PdC
            If Me.介護サービス_訪問介護 Then .Text1 = "■" Else .Text1 = "□"
        End With
        PdC = PdC.CellCopy(PdC, pdList, en.印刷セル_コピー方向.下, 1)
        With PdC
            If Me.介護サービス_訪問服薬指導 Then .Text1 = "■" Else .Text1 = "□"
        End With
        PdCPointPrev = PdCPointPrev.CellCopy(PdCPointPrev, pdList, en.印刷セル_コピー方向.右, 1)
        ' PdC is set to the first label of the column, so the next column's first box is copied to
        ' the right of that label.
        PdC = PdCPointPrev
        With PdCPointPrev
            .width = 240
            .Text1 = "訪問看護"
        End With
        PdCPointPrev = PdCPointPrev.CellCopy(PdCPointPrev, pdList, en.印刷セル_コピー方向.下, 1)
        With PdCPointPrev
            .Text1 = "訪問介護"
        End With
        PdCPointPrev = PdCPointPrev.CellCopy(PdCPointPrev, pdList, en.印刷セル_コピー方向.下, 1)
        With PdCPointPrev
            .Text1 = "訪問服薬指導"
        End With

        PdC = PdC.CellCopy(PdC, pdList, en.印刷セル_コピー方向.右, 1)
        With PdC
            .width = 40
            If Me.介護サービス_訪問入浴介護 Then .Text1 = "■" Else .Text1 = "□"
        End With
        PdCPointPrev = PdC
        PdC = PdC.CellCopy(PdC, pdList, en.印刷セル_コピー方向.下, 1)
        With PdC
            If Me.介護サービス_福祉用具貸与 Then .Text1 = "■" Else .Text1 = "□"
        End With
        PdC = PdC.CellCopy(PdC, pdList, en.印刷セル_コピー方向.下, 1)
        With PdC
            If Me.介護サービス_訪問診療 Then .Text1 = "■" Else .Text1 = "□"
        End With
        PdCPointPrev = PdCPointPrev.CellCopy(PdCPointPrev, pdList, en.印刷セル_コピー方向.右, 1)
        PdC = PdCPointPrev
        With PdCPointPrev
            .width = 240
            .Text1 = "訪問入浴介護"
        End With
        PdCPointPrev = PdCPointPrev.CellCopy(PdCPointPrev, pdList, en.印刷セル_コピー方向.下, 1)
        With PdCPointPrev
            .Text1 = "福祉用具貸与"
        End With
        PdCPointPrev = PdCPointPrev.CellCopy(PdCPointPrev, pdList, en.印刷セル_コピー方向.下, 1)
        With PdCPointPrev
            .Text1 = "訪問診療"
        End With

        PdC = PdC.CellCopy(PdC, pdList, en.印刷セル_コピー方向.右, 1)
        With PdC
            .width = 40
            If Me.介護サービス_通所リハビリ Then .Text1 = "■" Else .Text1 = "□"
        End With
        PdCPointPrev = PdC
        PdC = PdC.CellCopy(PdC, pdList, en.印刷セル_コピー方向.下, 1)
        With PdC
            If Me.介護サービス_通所介護 Then .Text1 = "■" Else .Text1 = "□"
        End With
        PdC = PdC.CellCopy(PdC, pdList, en.印刷セル_コピー方向.下, 1)
        With PdC
            If Me.介護サービス_その他 Then .Text1 = "■" Else .Text1 = "□"
        End With
        PdCPointPrev = PdCPointPrev.CellCopy(PdCPointPrev, pdList, en.印刷セル_コピー方向.右, 1)
        PdC = PdCPointPrev
        With PdCPointPrev
            .width = 240
            .Text1 = "通所リハビリ"
        End With
        PdCPointPrev = PdCPointPrev.CellCopy(PdCPointPrev, pdList, en.印刷セル_コピー方向.下, 1)
        With PdCPointPrev
            .Text1 = "通所介護"
        End With
        PdCPointPrev = PdCPointPrev.CellCopy(PdCPointPrev, pdList, en.印刷セル_コピー方向.下, 1)
        With PdCPointPrev
            .Text1 = "その他"
            ' その他 is only 100 wide so the bracket for its free text can follow on the same row.
            .width = 100
        End With
        PdCPointPrev = PdCPointPrev.CellCopy(PdCPointPrev, pdList, en.印刷セル_コピー方向.右, 1)
        With PdCPointPrev
            ' The bracket holds 36 spaces, and the free text is overlaid 60 inside it.
            Dim ss As String = Space(36)
            .Text1 = "（" & ss & "）"
        End With
        PdCPointPrev = PdCPointPrev.CellCopy(PdCPointPrev, pdList, en.印刷セル_コピー方向.同位置, 1)
        With PdCPointPrev
            .left += 60
            .Text1 = Me.介護サービス_その他_内容

        End With

        ' The fourth column has only two rows and the fifth column has only 不要.
        PdC = PdC.CellCopy(PdC, pdList, en.印刷セル_コピー方向.右, 1)
        With PdC
            .width = 40
            If Me.介護サービス_短期入所 Then .Text1 = "■" Else .Text1 = "□"
        End With
        PdCPointPrev = PdC
        PdC = PdC.CellCopy(PdC, pdList, en.印刷セル_コピー方向.下, 1)
        With PdC
            If Me.介護サービス_訪問栄養指導 Then .Text1 = "■" Else .Text1 = "□"
        End With
        PdCPointPrev = PdCPointPrev.CellCopy(PdCPointPrev, pdList, en.印刷セル_コピー方向.右, 1)
        PdC = PdCPointPrev
        With PdCPointPrev
            .width = 240
            .Text1 = "短期入所"
        End With
        PdCPointPrev = PdCPointPrev.CellCopy(PdCPointPrev, pdList, en.印刷セル_コピー方向.下, 1)
        With PdCPointPrev
            .Text1 = "訪問栄養指導"
        End With

        PdC = PdC.CellCopy(PdC, pdList, en.印刷セル_コピー方向.右, 1)
        With PdC
            .width = 40
            If Me.介護サービス_不要 Then .Text1 = "■" Else .Text1 = "□"
        End With
        PdCPointPrev = PdC
        PdCPointPrev = PdCPointPrev.CellCopy(PdCPointPrev, pdList, en.印刷セル_コピー方向.右, 1)
        With PdCPointPrev
            .width = 240
            .Text1 = "不要"
        End With


    End Sub
    ''' <summary>
    ''' Title row for the medical notes on care services. It moves to a new page when RefTop is past
    ''' 2560 and leaves RefTop below the 40-high row.
    ''' </summary>
    Private Sub Print留意事項タイトル(ByVal printWidth As Integer, ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer)
        If RefTop > 2560 Then
            pdList = New List(Of c印刷_Cell)
            PrintDataListOfList.Add(pdList)
            ThisBlockPdList.Add(pdList)
            RefTop = 0
            PrintHeader(printWidth, pdList, RefTop, ThisBlockPdList.Count)
        End If

        Dim PdC As c印刷_Cell = New c印刷_Cell : pdList.Add(PdC)
        With PdC
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .Text1 = "介護サービス（入浴サービス、訪問介護等）における医学的観点からの留意事項"
            .top = RefTop
            .width = printWidth
            .height = 40
            .NoFrame = False
        End With
        RefTop = PdC.top + PdC.height
    End Sub

    Private Sub Print同意欄(ByVal printWidth As Integer, ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer)
        If RefTop > 2400 Then
            pdList = New List(Of c印刷_Cell)
            PrintDataListOfList.Add(pdList)
            ThisBlockPdList.Add(pdList)
            RefTop = 0
            PrintHeader(printWidth, pdList, RefTop, ThisBlockPdList.Count)
        End If

        Dim PdC As c印刷_Cell = New c印刷_Cell : pdList.Add(PdC)
        With PdC
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .top = RefTop
            .width = printWidth
            .height = 200
            .NoFrame = False
        End With
        RefTop = PdC.top + PdC.height
        Dim PdCPoint As c印刷_Cell
        PdCPoint = PdC.CellCopy(PdC, pdList, en.印刷セル_コピー方向.同位置, 1)
        With PdCPoint
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = True
            .height = 40
            .width = printWidth

            .Text1 = "上記、訪問診療計画の内容について説明受け、居宅での療養を行っていただくことに同意いたします。"
        End With
        PdC = PdCPoint.CellCopy(PdCPoint, pdList, en.印刷セル_コピー方向.下, 1)
        With PdC
            PdC.top += 40
            .Text1 = "患者氏名"
            .width = 160
        End With
        PdCPoint = PdC
        PdC = PdC.CellCopy(PdC, pdList, en.印刷セル_コピー方向.右, 1)
        With PdC
            .WithUnderLine = 1
            .Text1 = Space(36)
            .width = 640
        End With
        PdC = PdC.CellCopy(PdC, pdList, en.印刷セル_コピー方向.右, 1)
        With PdC
            .Text1 = "家族氏名（代表者）"
            .width = 300
        End With
        PdC = PdC.CellCopy(PdC, pdList, en.印刷セル_コピー方向.右, 1)
        With PdC
            .WithUnderLine = 1
            .Text1 = Space(34)
            .width = 600
        End With

        PdCPoint = PdCPoint.CellCopy(PdCPoint, pdList, en.印刷セル_コピー方向.下, 1)
        With PdCPoint
            PdCPoint.top += 40
            .Text1 = "※患者ご本人がサインできない場合は、家族氏名欄に記載してください。"
            .width = 300
        End With

    End Sub

    ''' <summary>
    ''' Hospital block at the end of the letter. It moves to a new page when RefTop is past 2440 and
    ''' starts 40 below RefTop.
    ''' </summary>
    Private Sub Print病院情報(ByVal printWidth As Integer, ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer)
        If RefTop > 2440 Then
            pdList = New List(Of c印刷_Cell)
            PrintDataListOfList.Add(pdList)
            ThisBlockPdList.Add(pdList)
            RefTop = 0
            PrintHeader(printWidth, pdList, RefTop, ThisBlockPdList.Count)
        End If
        ' Name, address and phone numbers come from the own office's cached service-office record,
        ' not from the 病院 fields of this record.
        Dim ps As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.Get自社情報().自己_PK_事業所_31)
        Dim PdC As c印刷_Cell = New c印刷_Cell : pdList.Add(PdC)

        With PdC
            .NoFrame = True
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = False
            .Text1 = ps.GetKobetuMeisyo(31)
            .top = RefTop + 40
            .left = 50
            .width = printWidth
            .height = 45
        End With
        PdC = PdC.CellCopy(PdC, pdList, en.印刷セル_コピー方向.下, 1)
        With PdC
            .Text1 = "〒" & ps.住所_郵便番号
            .width = 200
        End With
        Dim PdCPoint As c印刷_Cell = PdC.CellCopy(PdC, pdList, en.印刷セル_コピー方向.右, 1)
        With PdCPoint
            ' The joined address is cut to its first 40 characters by Left and printed to the
            ' right of the postcode.
            .Text1 = Left(ps.住所_都道府県 & ps.住所_市区町村 & ps.住所_その他 & ps.住所_その他2, 40)
        End With

        PdC = PdC.CellCopy(PdC, pdList, en.印刷セル_コピー方向.下, 1)
        With PdC
            ' TEL goes on the row below the postcode, and FAX on a copy to its right.
            .Text1 = "TEL:" & ps.TEL
            .width = 350
        End With
        PdC = PdC.CellCopy(PdC, pdList, en.印刷セル_コピー方向.右, 1)
        With PdC
            .Text1 = "FAX:" & ps.FAX
        End With

    End Sub

End Class
