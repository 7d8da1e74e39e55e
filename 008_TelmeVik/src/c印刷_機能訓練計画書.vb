''' <summary>
''' Builds the cell layout for a printed individual function-training plan and appends it to a
''' caller's list. The layout is a list of pages, and each page is a list of c印刷_Cell.
''' doPrint機能訓練計画書 runs the header builder, then the detail builder, and finally stamps page
''' numbers. The current page list is passed ByRef, so the multi-line helpers can close a full page
''' into printDataOfDataList and swap in a fresh list. Vertical position is carried as a running top
''' value and compared with a fixed limit of 2750 to decide page breaks. The two data fields are set
''' only by the constructors.
''' </summary>
Public Class c印刷_機能訓練計画書

    ''' <summary>
    ''' Supplies the plan number, care level, insurer and insured numbers and the certification
    ''' period. s_printHeader reads the plan number directly, but reads the other values only inside
    ''' a Nothing check.
    ''' </summary>
    Private m通所介護計画書_基本情報 As Abstractデータ_提供サービス計画書_基本情報v5
    ''' <summary>
    ''' Supplies the creation date, author key, patient key, training period, initial evaluation,
    ''' special notes and the list of detail rows printed by this class.
    ''' </summary>
    Private m基本と詳細データ As cデータ_提供サービス計画_機能訓練計画01_基本

    Protected ReadOnly Property Its印刷方向() As en.印刷_方向
        Get
            Its印刷方向 = en.印刷_方向.たて
        End Get
    End Property

    Protected ReadOnly Property 印刷ドキュメント名() As String
        Get
            印刷ドキュメント名 = "通所介護機能訓練計画書"
        End Get
    End Property

    ''' <summary>
    ''' Leaves _枠外作成年月日 at its default Date value. s_printHeader passes that value to
    ''' mAdo.isNullDate to decide whether the top date cell prints.
    ''' </summary>
    Public Sub New(ByVal iデータ_基本情報 As Abstractデータ_提供サービス計画書_基本情報v5, ByVal i基本と詳細データ As cデータ_提供サービス計画_機能訓練計画01_基本)
        m通所介護計画書_基本情報 = iデータ_基本情報
        m基本と詳細データ = i基本と詳細データ
    End Sub

    ''' <summary>
    ''' Set by doPrint機能訓練計画書 to the bottom (top + height) of the last cell on the final page. It
    ''' keeps its previous value when that page has no cells, which is 0 on a fresh instance.
    ''' </summary>
    Public Property _印刷_最終Top位置() As Integer

    ''' <summary>
    ''' Same as the two-argument constructor, but also records the date printed centered at the top
    ''' of the sheet.
    ''' </summary>
    Public Sub New(ByVal iデータ_基本情報 As Abstractデータ_提供サービス計画書_基本情報v5, ByVal i基本と詳細データ As cデータ_提供サービス計画_機能訓練計画01_基本, ByVal i枠外作成年月日 As Date)
        m通所介護計画書_基本情報 = iデータ_基本情報
        m基本と詳細データ = i基本と詳細データ
        _枠外作成年月日 = i枠外作成年月日
    End Sub

    Public Sub doPrint機能訓練計画書(ByVal arg印刷データ As List(Of List(Of c印刷_Cell)), ByVal i同意欄_交付欄印刷_Top As Integer, ByVal printWidth As Integer)

        ' Lowest top a block may reach. Page numbers are placed 50 below it, at 2800.
        Dim printHeight As Integer = 2750
        Dim printDataOfDataList As New List(Of List(Of c印刷_Cell))
        Dim pdList As New List(Of c印刷_Cell)

        ' Because pdList is ByRef in both builders, afterwards it refers to the page still being
        ' filled, which is not necessarily the list created above.
        s_printHeader(printDataOfDataList, pdList, printWidth)
        s_printDetail(printDataOfDataList, pdList, printWidth, printHeight)

        ' Closes the last page. Pages that the helpers filled earlier were already added when they
        ' broke.
        If 0 < pdList.Count Then
            printDataOfDataList.Add(pdList)
        End If

        Dim c As c印刷_Cell
        If 0 < pdList.Count Then
            c = pdList(pdList.Count - 1)
            _印刷_最終Top位置 = c.top + c.height
        End If

        ' The blank list is appended as a page of its own, so s_addページ値 counts it in the total and
        ' numbers it like the others.
        If _印刷_最終Top位置 > i同意欄_交付欄印刷_Top Then
            'TOPが同意欄印刷開始位置より下にある場合は、新しいページを追加
            pdList = New List(Of c印刷_Cell)
            printDataOfDataList.Add(pdList)
        End If

        ' Numbering must run after all pages exist, including that blank one, because every "i /
        ' n" label uses the final count.
        s_addページ値(printDataOfDataList, printWidth, printHeight)

        ' Copies the page lists into the caller's list in order. The loop variable reuses pdList.
        For Each pdList In printDataOfDataList
            arg印刷データ.Add(pdList)
        Next
    End Sub

    Private Property _枠外作成年月日() As Date

    ''' <summary>
    ''' Lays out the top of the first page: the optional date, the plan number, creator and
    ''' creation-date lines with rules, the title, and a three-row patient table. Nearly every cell
    ''' is made with CellCopy from the previous one, so a width set on one cell determines where the
    ''' next one lands. Nothing is added to printDataOfDataList here, so the header never breaks a
    ''' page.
    ''' </summary>
    Private Sub s_printHeader(ByVal printDataOfDataList As List(Of List(Of c印刷_Cell)), ByRef pdList As List(Of c印刷_Cell), ByVal printWidth As Integer)

        '引数から必要なデータを取り出し
        'データの作成
        Dim c As c印刷_Cell
        Dim cCreDate As c印刷_Cell
        Dim c住所欄 As c印刷_Cell
        Dim c作成者名欄 As c印刷_Cell
        Dim c作成者見出し As c印刷_Cell
        Dim c利用者欄 As c印刷_Cell
        Dim c被保険者欄 As c印刷_Cell
        Dim c番号欄 As c印刷_Cell

        Dim backColor As Color
        ' Gray fill for label cells. Each value cell resets its fill to white.
        backColor = Color.FromArgb(215, 215, 215)

        ' The plan's creation date is used both as the printed creation date and as the reference
        ' date for the age.
        Dim sakuseiday As Date = m基本と詳細データ.作成日

        '***************************************************
        '帳票見出し印刷
        '***************************************************
        c = New c印刷_Cell(pdList)
        With c
            .left = 0
            .height = 50
            .width = 570
            .FontSet(10, "ＭＳ ゴシック", FontStyle.Regular)
            ' When mAdo.isNullDate treats the date as null, the top cell stays as a blank,
            ' frameless 50-high spacer. Otherwise the formatted date is centered, and an exact
            ' (binary) Replace removes the space after 平成.
            If mAdo.isNullDate(_枠外作成年月日) Then
                .NoFrame = True
                .Text1 = ""
            Else
                .Text1 = Replace(fc.d日付関係.__和暦YMD_MyDate内部用(_枠外作成年月日, ""), "平成 ", "平成", , , CompareMethod.Binary)
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            End If
        End With

        c番号欄 = c.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With c番号欄
            .NoFrame = True
            .FontSet(10, "ＭＳ ゴシック", FontStyle.Regular)
            ' Math.Max clamps the number, so 0 or a negative value prints as "No. 1", while 3
            ' prints as "No. 3".
            .Text1 = "No. " & Math.Max(1, m通所介護計画書_基本情報.計画書番号)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
        End With

        c = c.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With c
            .NoFrame = True
            .width = printWidth
            .height = 40
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .FontSet(9, "ＭＳ ゴシック", FontStyle.Regular)
            ' The trailing full-width spaces push the right-aligned label leftwards. That leaves
            ' blank room on the right where the name cell is overlaid.
            .Text1 = "作成者氏名：　　　　　　　　　　"
        End With
        c作成者見出し = c
        ' Copied at the same position, then made 520 wide, flush with the right edge and 0 high.
        ' Moving it down by the row height puts it along the bottom of the creator row.
        cCreDate = c.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With cCreDate
            .AttrLine = True
            .FrameBold = 1
            .width = 520
            .left = printWidth - .width
            .top += .height
            .height = 0
        End With
        ' Staff record for the plan's author. Its name is cut to 17 half-width characters before
        ' printing.
        Dim r As cデータ_ログイン = mCashManager.Get職員情報(m基本と詳細データ.作成者)
        c = c.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With c
            ' At this point .width is still printWidth, inherited from the label cell. For
            ' example, printWidth 2000 gives left 1700, and with width 250 the name ends 50 short
            ' of the right edge.
            .left = .width - 300
            .width = 250
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Text1 = " " & fc.s文字関係.Mid_半角文字数指定(r.氏名, 17)
        End With
        c作成者名欄 = c

        ' The creation-date row is copied below the creator label, and its value below the name
        ' cell, each with an extra 10 gap, so both columns stay aligned.
        c = c作成者見出し.CellCopy(pdList, en.印刷セル_コピー方向.下)
        c.top += 10
        c.Text1 = "作成年月日：　　　　　　　　　　"

        c = c作成者名欄.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With c
            .top += 10
            .Text1 = fc.d日付関係.__和暦YMD_MyDate内部用(sakuseiday, "")
        End With
        ' A second rule is copied from the first, keeping its 520 width and right alignment, and
        ' moved under the date value row.
        cCreDate = cCreDate.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With cCreDate
            .top = c.top + c.height
        End With

        '***タイトル印刷***
        c = c.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With c
            .top += 20
            .left = pdList(0).left
            .height = 70
            .width = printWidth
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .FontSet(13, "ＭＳ ゴシック", FontStyle.Regular)
            .Text1 = "個別機能訓練計画書"
        End With

        '***名前印刷***
        c = c.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With c
            ' NoFrame is cleared because this cell descends from frameless text cells.
            .NoFrame = False
            .left = pdList(0).left
            .width = 150
            .height = 80
            .FrameBold = 4
            .FontSet(9, "ＭＳ ゴシック", FontStyle.Regular)
            .BackColor = backColor
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .Text1 = "利用者"
            .Text2 = "氏　名"
        End With
        ' Kept so the second table row can be started directly below it.
        c利用者欄 = c
        ' Name, insured number, postal code, address lines and phone go through
        ' ConvertSecretString with the print option setting. Insurer number, sex, birth date and
        ' age are printed as they are.
        Dim m利用者情報 As cCashRiyosya = mCashManager.Get利用者情報(m基本と詳細データ.FK_利用者)
        c = c.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With c
            .width = 300
            .BackColor = Color.White
            .Text1 = m印刷処理.ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, fc.s文字関係.Mid_半角文字数指定(m利用者情報.simei, 17))
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
        End With
        c = c.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With c
            .width = 120
            .BackColor = backColor
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .Text1 = "性　別"
        End With
        c = c.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With c
            .width = 85
            .BackColor = Color.White
            ' Only the first character of the sex field is kept, with 性 appended.
            .Text1 = Mid(m利用者情報.seibetu, 1, 1) & "性"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
        End With

        c = c.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With c
            .width = 150
            .BackColor = backColor
            .Text1 = "生年月日"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
        End With
        c = c.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With c
            .width = 320
            .BackColor = Color.White
            .Text1 = fc.d日付関係.__和暦YMD_MyDate内部用(m利用者情報.birth, "")
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
        End With

        c = c.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With c
            .width = 120
            .BackColor = backColor
            .Text1 = "年　齢"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
        End With
        c = c.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With c
            .width = 110
            .BackColor = Color.White
            ' Age is computed as of the plan's creation date.
            .Text1 = fc.d日付関係.年齢(m利用者情報.birth, sakuseiday) & " 歳"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
        End With

        c = c.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With c
            .width = 140
            .BackColor = backColor
            .Text1 = "要介護度"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
        End With

        ' Fallbacks used when the plan header is Nothing: empty strings, and default Date values
        ' for the certification period.
        Dim Val要介護度 As String = "", 保険者番号 As String = "", 被保険者番号 As String = ""
        Dim 認定有効開始日 As Date, 認定有効終了日 As Date

        If m通所介護計画書_基本情報 IsNot Nothing Then
            Val要介護度 = m通所介護計画書_基本情報.要介護度
            保険者番号 = m通所介護計画書_基本情報.保険者番号
            被保険者番号 = m通所介護計画書_基本情報.被保険者番号
            認定有効開始日 = m通所介護計画書_基本情報.認定有効期間開始
            認定有効終了日 = m通所介護計画書_基本情報.認定有効期間終了
        End If

        c = c.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With c
            ' The care-level value stretches to printWidth, absorbing whatever width the fixed
            ' cells left.
            .width = printWidth - .left
            .BackColor = Color.White
            .Text1 = Val要介護度
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
        End With

        ' The second row starts below the 利用者 label and inherits its gray fill and 80 height. Its
        ' width is widened to 220.
        c = c利用者欄.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With c
            .width = 220
            .Text1 = "被保険者番号"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
        End With
        c被保険者欄 = c

        c = c.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With c
            .width = 200
            .BackColor = Color.White
            .Text1 = m印刷処理.ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, 被保険者番号)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
        End With

        c = c.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With c
            .width = 190
            .BackColor = backColor
            .Text1 = "保険者番号"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
        End With
        c = c.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With c
            .width = 130
            .BackColor = Color.White
            .Text1 = 保険者番号
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
        End With

        c = c.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With c
            .width = 250
            .BackColor = backColor
            .Text1 = "認定の有効期間"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
        End With
        c = c.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With c
            .width = printWidth - .left
            .BackColor = Color.White
            .Text1 = fc.d日付関係.__和暦YMD_MyDate内部用(認定有効開始日, "") & " ～" & fc.d日付関係.__和暦YMD_MyDate内部用(認定有効終了日, "")
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
        End With


        ' The third row's label goes back to the first row's 150 width.
        c = c被保険者欄.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With c
            .width = c利用者欄.width
            .Text1 = "住　所"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
        End With

        c = c.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With c
            ' Reserves 370 on the right. The phone label takes 150 and the phone value gets the
            ' remaining 220, because both are chained rightwards from a cell of this width.
            .width = printWidth - .left - 370
            .BackColor = Color.White
            .Text1 = " "
            If "" <> m利用者情報.yubinNo Then
                .Text1 &= "〒 " & m印刷処理.ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, m利用者情報.yubinNo) & " "
                .Text2 = "　"
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
        End With

        ' A frameless overlay at the same position carries the address. Both of its lines start
        ' with seven full-width spaces, keeping room at the left for the postal-code text in the
        ' cell beneath.
        c住所欄 = c.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With c住所欄
            .NoFrame = True
            .Text1 = "　　　　　　　"
            .Text2 = .Text1
            Dim s() As String = fc.s文字関係.MakeSentence(m利用者情報.JusyoKen & m利用者情報.JusyoSiku & m利用者情報.JusyoSonota1 & m利用者情報.JusyoSonota2, 27, vbCrLf)
            ' The address is split at 27 characters. ReDim Preserve to index 2 pads a short result
            ' and truncates a long one, so at most the lines at indexes 1 and 2 print.
            ReDim Preserve s(2)
            .Text1 &= m印刷処理.ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, s(1))
            .Text2 &= m印刷処理.ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, s(2))
        End With

        ' Chained from the overlay, which shares the postal cell's position and width, so the
        ' phone label starts at that cell's right edge.
        c = c.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With c
            .width = 150
            .BackColor = backColor
            .Text1 = "電話番号"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
        End With
        c = c.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With c
            .width = printWidth - .left
            .BackColor = Color.White
            .Text1 = m印刷処理.ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, m利用者情報.TEL)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
        End With
    End Sub

    ''' <summary>
    ''' Lays out the training period, the multi-line initial evaluation, the table of detail rows
    ''' and the multi-line special notes, one after another. A running bottom (プレv_Bottom) is passed
    ''' ByRef to the helpers so each section starts below the previous one, with a 30 gap between
    ''' sections. Cells made without a page list serve only as templates whose geometry and text the
    ''' helpers copy onto real pages.
    ''' </summary>
    Private Sub s_printDetail(ByVal printDataOfDataList As List(Of List(Of c印刷_Cell)), ByRef pdList As List(Of c印刷_Cell), ByVal printWidth As Integer, ByVal printHeight As Integer)

        Dim cBase As c印刷_Cell = Nothing
        Dim backColor As Color

        backColor = Color.FromArgb(215, 215, 215)
        Dim c訓練期間見出し As c印刷_Cell
        Dim c見出し_初回評価 As c印刷_Cell
        Dim c値_初回評価 As c印刷_Cell
        Dim c項番見出し As c印刷_Cell
        Dim c内容見出し As c印刷_Cell
        Dim c目標見出し As c印刷_Cell
        Dim c特記事項見出し As c印刷_Cell
        Dim c見出し_特記事項 As c印刷_Cell
        Dim cointentShotokibou As c印刷_Cell
        Dim iPace As Integer = pdList(0).left
        Dim prevTop As Integer = pdList(0).top
        ' Bottom of the last header cell. The detail section is positioned from here.
        Dim プレv_Bottom As Integer = pdList(pdList.Count - 1).top + pdList(pdList.Count - 1).height
        Dim i行見出し_base高さ As Integer = 30
        Dim i行見出し_高さ As Integer = 60

        cBase = New c印刷_Cell(pdList)
        c訓練期間見出し = cBase
        With c訓練期間見出し
            .left = iPace
            .height = i行見出し_高さ
            .width = 300
            ' 30 below the header.
            .top = プレv_Bottom + i行見出し_base高さ
            .FrameBold = 4
            .BackColor = backColor
            .Text1 = "　訓練期間"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .FontSet(10, "ＭＳ ゴシック", FontStyle.Regular)
        End With

        cBase = cBase.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With cBase
            .BackColor = Color.White
            .width = printWidth - .left
            ' Prints the training start and end dates joined by " ～".
            .Text1 = fc.d日付関係.__和暦YMD_MyDate内部用(m基本と詳細データ.開始日, "") & " ～" & fc.d日付関係.__和暦YMD_MyDate内部用(m基本と詳細データ.終了日, "")
        End With

        '訓練期間

        プレv_Bottom = cBase.top + cBase.height
        プレv_Bottom += i行見出し_base高さ

        Dim 初回評価表示 As String() = fc.s文字関係.MakeSentence(fc.s文字関係.DecodeChar(m基本と詳細データ.初回評価, True), 40, vbCrLf)
        ' 45 is the height of one data line. The same value is later passed as the row height for
        ' the detail table.
        Dim i初回評価_１行開始_Time As Integer = 45
        Dim iData_行_Height As Integer = Math.Max(c訓練期間見出し.height, (i初回評価_１行開始_Time) * (初回評価表示.Length - 1))


        ' Template with no page list. The helper uses only its left, width, height, fill, text,
        ' alignment and font size.
        c見出し_初回評価 = New c印刷_Cell
        With c見出し_初回評価
            .left = c訓練期間見出し.left
            .top = プレv_Bottom
            .width = c訓練期間見出し.width
            .height = c訓練期間見出し.height
            .Text1 = "　初回評価"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .BackColor = backColor
            .FrameBold = 4
            .FontSet(10, "ＭＳ ゴシック", FontStyle.Regular)
        End With
        ' Of this template the helper reads only the width, which reaches the right edge, and the
        ' 45 line height.
        c値_初回評価 = New c印刷_Cell
        With c値_初回評価
            .left = c見出し_初回評価.left + c見出し_初回評価.width
            .top = c見出し_初回評価.top
            .height = i初回評価_１行開始_Time
            .width = printWidth - .left
        End With
        ' pdList(0).top is evaluated now and used as the top on continuation pages. True makes any
        ' block that does not fit move to a new page. プレv_Bottom comes back as the bottom of the
        ' last block printed.
        s_print複数行_初回評価と特記事項(printDataOfDataList, pdList, 初回評価表示, c見出し_初回評価, c値_初回評価, プレv_Bottom, printHeight, pdList(0).top, True)

        プレv_Bottom += i行見出し_base高さ

        '項番の見出し
        '内容の見出し
        '目標の見出し
        '特記事項の見出し


        c項番見出し = New c印刷_Cell
        ' The column heading templates have no top, because the helper places headings at the
        ' running top. Widths are 70, 630 and 620, and the last column takes the rest.
        With c項番見出し
            .left = iPace
            .height = i行見出し_高さ
            .width = 70
            .FrameBold = 4
            .BackColor = c見出し_初回評価.BackColor
            .FontSet(c見出し_初回評価.Fontsize, "ＭＳ ゴシック", FontStyle.Regular)
            .Text1 = "項番"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
        End With

        c内容見出し = New c印刷_Cell
        With c内容見出し
            .left = c項番見出し.left + c項番見出し.width
            .height = i行見出し_高さ
            .width = 630
            .FrameBold = 4
            .BackColor = c見出し_初回評価.BackColor
            .FontSet(c見出し_初回評価.Fontsize, "ＭＳ ゴシック", FontStyle.Regular)
            .Text1 = "内容"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
        End With

        c目標見出し = New c印刷_Cell
        With c目標見出し
            .left = c内容見出し.left + c内容見出し.width
            .height = c内容見出し.height
            .width = 620
            .FrameBold = c内容見出し.FrameBold
            .BackColor = c内容見出し.BackColor
            .FontSet(c内容見出し.Fontsize, "ＭＳ ゴシック", FontStyle.Regular)
            .Text1 = "強度の目標・回数・セット数"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
        End With

        c特記事項見出し = New c印刷_Cell
        With c特記事項見出し
            .left = c目標見出し.left + c目標見出し.width
            .height = c内容見出し.height
            .width = printWidth - .left
            .FrameBold = c内容見出し.FrameBold
            .BackColor = c内容見出し.BackColor
            .FontSet(c内容見出し.Fontsize, "ＭＳ ゴシック", FontStyle.Regular)
            .Text1 = "個人の特記"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
        End With

        ' Detail rows follow the evaluation block. 45 is the height of one line in each row.
        s_print複数行_訓練内容の詳細行(printDataOfDataList, pdList, m基本と詳細データ.mListデータ_詳細, c項番見出し, c内容見出し, c目標見出し, c特記事項見出し, i初回評価_１行開始_Time, プレv_Bottom, printHeight, pdList(0).top, True)
        プレv_Bottom += i行見出し_base高さ

        '*** 特記事項【START】 -----------------------------------------------------------------------------
        初回評価表示 = fc.s文字関係.MakeSentence(fc.s文字関係.DecodeChar(m基本と詳細データ.特記事項, True), 40, vbCrLf)
        '***PRINT***
        c見出し_特記事項 = New c印刷_Cell
        With c見出し_特記事項
            .left = c訓練期間見出し.left
            .top = プレv_Bottom
            .width = c訓練期間見出し.width
            .height = c訓練期間見出し.height
            .Text1 = "　特記事項"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .BackColor = backColor
            .FrameBold = 4
            .FontSet(10, "ＭＳ ゴシック", FontStyle.Regular)
        End With

        cointentShotokibou = New c印刷_Cell
        With cointentShotokibou
            .left = c見出し_特記事項.left + c見出し_特記事項.width
            .top = c見出し_特記事項.top
            .height = i初回評価_１行開始_Time
            .width = printWidth - .left
        End With


        ' Same helper and settings as the initial evaluation.
        s_print複数行_初回評価と特記事項(printDataOfDataList, pdList, 初回評価表示, c見出し_特記事項, cointentShotokibou, プレv_Bottom, printHeight, pdList(0).top, True)
        プレv_Bottom += i行見出し_base高さ
        '*** 特記事項【END】   ------------------------------------------------------------------------------

    End Sub

    Private Sub s_printFooter(ByVal printDataOfDataList As List(Of List(Of c印刷_Cell)), ByRef pdList As List(Of c印刷_Cell), ByVal printWidth As Integer, ByVal printHeight As Integer)
        'フッターは印刷するつもりがないので、ダミー
    End Sub

    ''' <summary>
    ''' Adds a centered, frameless "i / n" cell to every page, where n is the page count at call
    ''' time. For example, three pages get "1 / 3", "2 / 3" and "3 / 3".
    ''' </summary>
    Private Sub s_addページ値(ByVal printDataOfDataList As List(Of List(Of c印刷_Cell)), ByVal printWidth As Integer, ByVal printHeight As Integer)
        For i As Integer = 0 To printDataOfDataList.Count - 1
            Dim c As New c印刷_Cell(printDataOfDataList(i))
            With c
                .NoFrame = True
                .width = printWidth
                .height = 50
                ' Placed at 2800, below the 2750 printable limit used for content.
                .top = printHeight + 50
                .FontSet(8, "ＭＳ ゴシック", FontStyle.Regular)
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .Text1 = "" & (i + 1) & " / " & printDataOfDataList.Count
            End With
        Next
    End Sub


    ''' <summary>
    ''' Prints a labelled block of text lines: a framed label column on the left and one cell per
    ''' line on the right. If the lines do not fit before i印刷可能最終Top, the block is split across
    ''' pages, with the label repeated on each part. io現在の印刷Top is read as the start position and
    ''' written back as the bottom of the last part.
    ''' </summary>
    Private Sub s_print複数行_初回評価と特記事項(ByVal printDataListOfList As List(Of List(Of c印刷_Cell)),
                                  ByRef pdList As List(Of c印刷_Cell), ByVal i印刷行データList() As String, ByVal i見出しCell As c印刷_Cell, ByVal iデータCell As c印刷_Cell,
                                  ByRef io現在の印刷Top As Integer, ByVal i印刷可能最終Top As Integer, ByVal i次ページ印刷Top As Integer, ByVal is先頭ページは分割しない As Boolean)

        ' A trailing empty line is dropped, so an array of length 3 ending in "" becomes length 2.
        If "" = i印刷行データList(UBound(i印刷行データList)) Then
            ReDim Preserve i印刷行データList(UBound(i印刷行データList) - 1)
        End If

        ' Guarantees that index 1 exists, so at least one line, possibly blank, is printed and the
        ' label always appears.
        If 0 >= UBound(i印刷行データList) Then
            ReDim Preserve i印刷行データList(1)
        End If

        ' Working top. It is copied back to io現在の印刷Top only after the loop.
        Dim io次ページ印刷Top As Integer = io現在の印刷Top
        Dim printIndex As Integer = 1
        While printIndex < i印刷行データList.Length
            Dim 残り行 As Integer = i印刷行データList.Length - printIndex
            ' Lines that still fit on this page. For example, limit 2750, top 2500 and height 45
            ' give Fix(250 / 45) = 5.
            Dim canPrint行数 As Integer = Fix((i印刷可能最終Top - io次ページ印刷Top) / iデータCell.height)
            If (残り行 <= canPrint行数) Then

            Else
                ' If the block does not fit and the top is already the continuation top, or the
                ' flag is True, the current page is closed and lines are counted again from the
                ' continuation top. Otherwise as many lines as fit are printed here, and the rest
                ' carry on to the next pass. Every call in this class passes True.
                If io次ページ印刷Top = i次ページ印刷Top OrElse is先頭ページは分割しない Then
                    io次ページ印刷Top = i次ページ印刷Top       '次のページの印刷開始Topの値を初期化
                    canPrint行数 = Fix((i印刷可能最終Top - io次ページ印刷Top) / iデータCell.height)    '最終行の次の行からの印刷できる行数を再計算（最終行辺り）
                    printDataListOfList.Add(pdList)        '現行ページの内容を確定して新しいリストをコレクションに追加（印刷ページの加算）
                    pdList = New List(Of c印刷_Cell)      '新しいページのリストをCELLのコレクションインスタンスに置き換える
                End If
            End If
            ' Lines printed in this pass. If it is zero or less, nothing is drawn and the loop
            ' tries again.
            Dim iデータ行数 As Integer = Math.Min(残り行, canPrint行数)
            If 0 < iデータ行数 Then
                ' The block is never shorter than the label. With label 60 and line height 45, one
                ' line gives 60 and three lines give 135.
                Dim i見出しとデータの高さ As Integer = Math.Max(i見出しCell.height, iデータ行数 * iデータCell.height)
                Dim rowIndex As Integer
                ' *****見出し部分の為のセル作成 ここから
                Dim cEトレーシング As c印刷_Cell
                ' The framed label cell spans the whole block height.
                Dim c見出し_内容 As c印刷_Cell = New c印刷_Cell(pdList, True, i見出しCell.left, io次ページ印刷Top, i見出しCell.width, i見出しとデータの高さ, i見出しCell.BackColor)
                ' The data column frame sits to the right with the data template's width and a
                ' transparent fill.
                cEトレーシング = c見出し_内容.CellCopy(pdList, en.印刷セル_コピー方向.右)
                cEトレーシング.width = iデータCell.width
                cEトレーシング.BackColor = Color.Transparent

                ' Frameless label text overlaid at the template's label height, so the label stays
                ' at the top of a tall block.
                c見出し_内容 = c見出し_内容.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
                With c見出し_内容
                    .NoFrame = True
                    .height = i見出しCell.height
                    .Text1 = i見出しCell.Text1
                    .TextAlignH = i見出しCell.TextAlignH
                    .FontSet(i見出しCell.Fontsize, "ＭＳ ゴシック", FontStyle.Regular)
                    .BackColor = Color.Transparent
                End With
                ' *****見出し部分の為のセル作成 ここまで

                Dim c内容 As c印刷_Cell = Nothing

                For rowIndex = 0 To iデータ行数 - 1
                    If 0 = rowIndex Then
                        ' *****最初の行開始セル作成 ここから
                        c内容 = cEトレーシング.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
                        With c内容
                            .NoFrame = True
                            .height = iデータCell.height
                            ' A single line takes the whole block height, for example 60 rather
                            ' than 45.
                            If 1 = iデータ行数 Then
                                .height = i見出しとデータの高さ
                            End If
                            .FontSet(9, "ＭＳ ゴシック", FontStyle.Regular)
                        End With
                        ' *****最初の行開始セル作成 ここまで
                    Else
                        ' データは1行ずつだけど次に進む
                        c内容 = c内容.CellCopy(pdList, en.印刷セル_コピー方向.下)
                    End If
                    ' ***** 内容の値代入
                    With c内容
                        ' Reads from printIndex onward, so the lines left over from a split
                        ' continue where the last part stopped.
                        .Text1 = " " & i印刷行データList(printIndex + rowIndex)
                        .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                    End With

                Next rowIndex

                ' Advances past the printed lines and moves the top below this block.
                printIndex += iデータ行数
                io次ページ印刷Top += i見出しとデータの高さ

            End If
        End While
        io現在の印刷Top = io次ページ印刷Top
    End Sub


    ''' <summary>
    ''' Prints the detail table: a heading row, then one block per detail row with number, content,
    ''' goal and note columns. Page breaks follow the same rules as s_print複数行_初回評価と特記事項. Rows are
    ''' first ordered by 表示SEQ番号. After each page break the heading row is drawn again at the top of
    ''' the new page.
    ''' </summary>
    Private Sub s_print複数行_訓練内容の詳細行(ByVal printDataListOfList As List(Of List(Of c印刷_Cell)), _
                                  ByRef pdList As List(Of c印刷_Cell), ByVal i詳細行_リスト As List(Of cデータ_提供サービス計画_機能訓練計画02_詳細), _
                                  ByVal i見出し_項番Cell As c印刷_Cell, ByVal i見出し_内容Cell As c印刷_Cell, ByVal i見出し_目標Cell As c印刷_Cell, ByVal i見出し_特記事項Cell As c印刷_Cell, ByVal iデータ行_Height As Integer, _
                                  ByRef io現在の印刷Top As Integer, ByVal i印刷可能最終Top As Integer, ByVal i次ページ印刷Top As Integer, ByVal is先頭ページは分割しない As Boolean)

        ' True initially and after every page break, so the next block is preceded by the column
        ' headings.
        Dim is見出し行 As Boolean = True  ' 印刷する行が見出し行なの 2010 4 28

        Dim vFor1 As cFor(Of cデータ_提供サービス計画_機能訓練計画02_詳細)

        ' Running top for this table. It is written back to io現在の印刷Top at the end.
        Dim pList As Integer = io現在の印刷Top
        Dim pEats As New List(Of cデータ_提供サービス計画_機能訓練計画02_詳細)
        ' Insertion sort by 表示SEQ番号. Each row goes before the first row with a strictly greater
        ' value, so equal values keep their input order. For example, 3, 1, 2 becomes [3], then
        ' [1, 3], then [1, 2, 3].
        For Each i In i詳細行_リスト
            Dim isInsertComp As Boolean = False

            Dim vFor As New cFor(Of cデータ_提供サービス計画_機能訓練計画02_詳細)(pEats, cFor(Of cデータ_提供サービス計画_機能訓練計画02_詳細).en処理順.先頭から)
            For Each j In vFor
                If (j.表示SEQ番号 > i.表示SEQ番号) Then
                    pEats.Insert(vFor._pInt処理中Index, i)
                    isInsertComp = True
                    Exit For
                End If
            Next j

            If Not isInsertComp Then
                pEats.Add(i)
            End If
        Next
        vFor1 = New cFor(Of cデータ_提供サービス計画_機能訓練計画02_詳細)(pEats, cFor(Of cデータ_提供サービス計画_機能訓練計画02_詳細).en処理順.先頭から)


        For Each i詳細行データ In vFor1
            ' Note lines are split at 13 wide and read from index 1.
            Dim l特記事項行Array() As String = fc.s文字関係.MakeSentence(fc.s文字関係.DecodeChar(i詳細行データ.特記事項, True), 13, vbCrLf)

            ' Guarantees at least one, possibly blank, note line for each detail row.
            If 0 >= UBound(l特記事項行Array) Then
                ReDim Preserve l特記事項行Array(1)
            End If


            Dim printIndex As Integer = 1
            While printIndex < l特記事項行Array.Length

                ' Recomputed on every pass. When a row's notes continue on a new page, the number,
                ' content and goal cells are drawn again beside the continuation.
                Dim 行データLen As Integer = l特記事項行Array.Length - printIndex

                Dim v見出し行Height As Integer = 0
                If (is見出し行) Then
                    v見出し行Height = i見出し_内容Cell.height
                End If

                ' Lines that fit after reserving the heading row when one is due. For example,
                ' limit 2750, top 2400 and heading 60 give Fix(290 / 45) = 6.
                Dim canPrint行Fn As Integer = Fix((i印刷可能最終Top - pList - v見出し行Height) / iデータ行_Height)

                ' 項目欄（１，２，３，４行）の計算
                Dim c項目行 As Integer = 1   'カレント詳細行の項目数
                Dim 訓練内容__ As New cデータ_登録情報_機能訓練_訓練内容
                ' The first TryGetValue only tests the key, and the second fills 訓練内容__. If the
                ' key is missing, the fresh instance supplies the names and units used below.
                If c提供サービス計画_機能訓練計画書.dict訓練内容.TryGetValue(i詳細行データ.FK_訓練内容, Nothing) Then
                    c提供サービス計画_機能訓練計画書.dict訓練内容.TryGetValue(i詳細行データ.FK_訓練内容, 訓練内容__)
                    ' Content lines are the name plus one per category. With two categories the
                    ' row needs 3 lines.
                    If "" <> 訓練内容__._カテゴリ1名 Then
                        c項目行 = c項目行 + 1  '見出し行を１項目欄行として計算
                    End If
                    If "" <> 訓練内容__._カテゴリ2名 Then
                        c項目行 = c項目行 + 1  '見出し行を１項目欄行として計算
                    End If
                End If

                ' 強度欄（目安値）の論理
                Dim 強度入力値 As String = ""
                ' Each goal part is built only when both its unit and its value are non-empty.
                ' Strength and amount end with a space as a separator.
                If "" <> 訓練内容__.単位_強度 AndAlso "" <> i詳細行データ.目標_強度 Then
                    強度入力値 = i詳細行データ.目標_強度 & 訓練内容__.単位_強度 & " "

                End If

                ' 量欄（目安値）の論理
                Dim 量入力値 As String = ""
                If "" <> 訓練内容__.単位_量 AndAlso "" <> i詳細行データ.目標_量 Then
                    量入力値 = i詳細行データ.目標_量 & 訓練内容__.単位_量 & " "
                End If

                Dim セット入力値 As String = ""
                If "" <> 訓練内容__.単位_セット AndAlso "" <> i詳細行データ.目標_セット Then
                    セット入力値 = i詳細行データ.目標_セット & 訓練内容__.単位_セット
                End If

                Dim 入力値byte数 As Integer = 42
                Dim v目標詳細セルの必要行数 As Integer = 0
                ' Below 42 bytes the parts share one line. At 42 bytes or more, each non-empty
                ' part gets its own line, so 50 bytes with all three parts needs 3 lines.
                If 入力値byte数 <= fc.s文字関係.ByteLengthFromString(" " & 強度入力値 & 量入力値 & セット入力値) Then
                    '1行で帳票指定バイト数を超える場合は項目ごとに行を分ける
                    If "" <> 強度入力値 Then
                        v目標詳細セルの必要行数 = v目標詳細セルの必要行数 + 1
                    End If
                    If "" <> 量入力値 Then
                        v目標詳細セルの必要行数 = v目標詳細セルの必要行数 + 1
                    End If
                    If "" <> セット入力値 Then
                        v目標詳細セルの必要行数 = v目標詳細セルの必要行数 + 1
                    End If
                End If

                ' Zero becomes one line. A single long part also counts as 1 and is therefore
                ' truncated on one line.
                If 0 = v目標詳細セルの必要行数 Then
                    v目標詳細セルの必要行数 = 1
                End If

                行データLen = Math.Max(行データLen, c項目行)

                行データLen = Math.Max(行データLen, v目標詳細セルの必要行数)

                ' The block height is the largest of the remaining note lines, the content lines
                ' and the goal lines.
                If (行データLen <= canPrint行Fn) Then
                Else
                    If pList = i次ページ印刷Top OrElse is先頭ページは分割しない Then
                        pList = i次ページ印刷Top       '次のページの印刷開始Topの値を初期化
                        ' On the new page the heading row is always reserved, because is見出し行 is
                        ' set again below.
                        canPrint行Fn = Fix((i印刷可能最終Top - pList - i見出し_内容Cell.height) / iデータ行_Height)
                        '次のリストへの最初の行という事で見出し項目 追加->項番の位置は1行目なのでマージン分を引く
                        '再計算（最終行辺り）
                        printDataListOfList.Add(pdList)        '現行ページの内容を確定して新しいリストをコレクションに追加（印刷ページの加算）
                        pdList = New List(Of c印刷_Cell)      '新しいページのリストをCELLのコレクションインスタンスに置き換える
                        is見出し行 = True
                    End If
                End If

                ' Lines printed in this pass, limited by the space left on the page.
                Dim i内容と見出しのdata高さ As Integer = Math.Min(行データLen, canPrint行Fn)

                If 0 < i内容と見出しのdata高さ Then

                    If (is見出し行) Then   '次のページを新しく書き出す時は見出し行を書き出す。しなければ、次の処理へ

                        ' All four heading cells share the 項番 template's top and height and are
                        ' chained to the right with each template's width.
                        Dim c見出し_項番 As c印刷_Cell = New c印刷_Cell(pdList, True, i見出し_項番Cell.left, pList, i見出し_項番Cell.width, i見出し_項番Cell.height, i見出し_項番Cell.BackColor)
                        With c見出し_項番
                            .Text1 = i見出し_項番Cell.Text1
                            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                        End With

                        Dim c見出し_内容 As c印刷_Cell = c見出し_項番.CellCopy(pdList, en.印刷セル_コピー方向.右)
                        With c見出し_内容
                            .width = i見出し_内容Cell.width
                            .Text1 = i見出し_内容Cell.Text1
                            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                        End With


                        Dim c見出し_目標 As c印刷_Cell = c見出し_内容.CellCopy(pdList, en.印刷セル_コピー方向.右)
                        With c見出し_目標
                            .width = i見出し_目標Cell.width
                            .Text1 = i見出し_目標Cell.Text1
                        End With


                        Dim c見出し_特記事項 As c印刷_Cell = c見出し_目標.CellCopy(pdList, en.印刷セル_コピー方向.右)
                        With c見出し_特記事項
                            .width = i見出し_特記事項Cell.width
                            .Text1 = i見出し_特記事項Cell.Text1
                        End With

                        is見出し行 = False
                        ' The block starts below the heading row.
                        pList = c見出し_内容.top + c見出し_内容.height
                    End If

                    ' The block is at least as tall as a heading. With 45-high lines, one line
                    ' gives 60 and three lines give 135.
                    Dim ElementsHeight As Integer = Math.Max(i見出し_内容Cell.height, i内容と見出しのdata高さ * iデータ行_Height)

                    ' *****項番、内容、目標、特記事項の据え付け為のセル作成 ここから
                    Dim i内容のElemts As c印刷_Cell = New c印刷_Cell(pdList, False, i見出し_項番Cell.left, pList, i見出し_項番Cell.width, ElementsHeight, Color.Transparent)
                    With i内容のElemts

                    End With

                    ' *****項番の値代入　ここから
                    Dim c項番 As c印刷_Cell = i内容のElemts.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
                    With c項番
                        .NoFrame = True
                        .height = iデータ行_Height
                        ' The number is the row's position in the sorted list plus 1, not its
                        ' 表示SEQ番号.
                        .Text1 = vFor1._pInt処理中Index + 1
                        .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                    End With
                    ' *****項番の値代入 ここまで

                    ' *****内容の値代入 ここから
                    Dim c内容 As c印刷_Cell = i内容のElemts.CellCopy(pdList, en.印刷セル_コピー方向.右)
                    With c内容
                        .width = i見出し_内容Cell.width
                    End With

                    Dim s1 As String = 訓練内容__._カテゴリ1名
                    Dim s2 As String = 訓練内容__._カテゴリ2名

                    ' If only the second category is set, it moves up into the first line.
                    If "" = s1 AndAlso "" <> s2 Then
                        s1 = s2
                        s2 = ""
                    End If

                    ' Inactive entries get the *無効* prefix, and the result is cut to 42 half-width
                    ' characters.
                    Dim 訓練内容_名 As String = CStr(IIf(訓練内容__.有効フラグ, "", "*無効* ")) & 訓練内容__._訓練内容名
                    訓練内容_名 = fc.s文字関係.Mid_半角文字数指定(訓練内容_名, 42, True)

                    Dim objCatgs As c印刷_Cell = c内容.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
                    With objCatgs
                        .NoFrame = True
                        .height = iデータ行_Height
                        .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                        ' Lines are stacked downward: category 1, category 2 if present, then the
                        ' name. Without categories the name takes the first line.
                        If "" <> s1 Then
                            .Text1 = " " & s1
                            Dim cカテゴリ次行 As c印刷_Cell = objCatgs.CellCopy(pdList, en.印刷セル_コピー方向.下)
                            If "" <> s2 Then
                                cカテゴリ次行.Text1 = " " & s2
                                cカテゴリ次行 = cカテゴリ次行.CellCopy(pdList, en.印刷セル_コピー方向.下)
                            End If
                            cカテゴリ次行.Text1 = " " & 訓練内容_名
                        Else
                            .Text1 = " " & 訓練内容_名
                        End If

                    End With
                    ' *****内容の値代入 ここまで


                    ' *****目標の値代入 ここから
                    Dim c目標 As c印刷_Cell = c内容.CellCopy(pdList, en.印刷セル_コピー方向.右)
                    With c目標
                        .width = i見出し_目標Cell.width
                    End With

                    Dim c目標行 As c印刷_Cell = c目標.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
                    With c目標行
                        .NoFrame = True
                        .height = iデータ行_Height
                        ' One line holds the joined parts cut to 42 bytes. Otherwise three lines
                        ' are always written, one per part.
                        If 1 = v目標詳細セルの必要行数 Then
                            .Text1 = " "
                            .Text1 &= 強度入力値
                            .Text1 &= 量入力値
                            .Text1 &= セット入力値
                            .Text1 = fc.s文字関係.Mid_半角文字数指定(.Text1, 入力値byte数, True)
                        Else
                            Dim 目標行List As New List(Of String)
                            If "" <> 強度入力値 Then
                                目標行List.Add(強度入力値)
                            End If
                            If "" <> 量入力値 Then
                                目標行List.Add(量入力値)
                            End If
                            If "" <> セット入力値 Then
                                目標行List.Add(セット入力値)
                            End If

                            目標行List.Add("")
                            目標行List.Add("")
                            目標行List.Add("")

                            .Text1 = fc.s文字関係.Mid_半角文字数指定(" " & Trim(目標行List(0)), 入力値byte数, True)
                            Dim c目標次行 As c印刷_Cell = c目標行.CellCopy(pdList, en.印刷セル_コピー方向.下)
                            c目標次行.Text1 = fc.s文字関係.Mid_半角文字数指定(" " & Trim(目標行List(1)), 入力値byte数, True)
                            c目標次行 = c目標次行.CellCopy(pdList, en.印刷セル_コピー方向.下)
                            c目標次行.Text1 = fc.s文字関係.Mid_半角文字数指定(" " & Trim(目標行List(2)), 入力値byte数, True)
                        End If
                    End With

                    ' *****目標の値代入 ここまで

                    ' *****特記事項の値代入 ここから
                    Dim c特記事項 As c印刷_Cell = c目標.CellCopy(pdList, en.印刷セル_コピー方向.右)
                    With c特記事項
                        .width = i見出し_特記事項Cell.width
                        ' The note column frame is set to the full block height.
                        .height = ElementsHeight
                    End With

                    Dim c特記事項行 As c印刷_Cell = Nothing
                    Dim rowIndex As Integer
                    For rowIndex = 0 To i内容と見出しのdata高さ - 1
                        '１行の値のCellの基本形
                        If 0 = rowIndex Then
                            c特記事項行 = c特記事項.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
                            With c特記事項行
                                .NoFrame = True
                                .height = iデータ行_Height
                                If 1 = i内容と見出しのdata高さ Then
                                    .height = ElementsHeight
                                End If
                                .FontSet(9, "ＭＳ ゴシック", FontStyle.Regular)
                            End With
                        Else
                            ' データは1行ずつだけど次に進む
                            c特記事項行 = c特記事項行.CellCopy(pdList, en.印刷セル_コピー方向.下)
                        End If

                        With c特記事項行
                            ' Lines beyond the end of the note array print as a blank, which
                            ' happens when content or goal lines make the block taller than the
                            ' notes.
                            If l特記事項行Array.Length > (printIndex + rowIndex) Then
                                .Text1 = " " & l特記事項行Array(printIndex + rowIndex)
                            Else
                                .Text1 = " "
                            End If
                            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                        End With
                    Next rowIndex
                    ' *****項番、内容、目標、特記事項の据え付け為のセル作成 ここまで

                    printIndex += canPrint行Fn
                    ' The next block starts below this one. printIndex was advanced by
                    ' canPrint行Fn. When everything fit, that is at least the remaining count,
                    ' which ends the loop for this row. When the row was split, it equals the
                    ' number of lines printed.
                    pList += ElementsHeight
                End If
            End While
        Next
        ' The bottom of the last block is returned to the caller.
        io現在の印刷Top = pList
    End Sub

End Class
