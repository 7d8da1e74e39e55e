''' <summary>
''' Holds one care-check sheet for medical and health care as public fields: three "○" flags per
''' care row, flags and free text for visit places and current drugs, 15 problem rows with two flags
''' each, and two wrapped text blocks. A new sheet is created with Createデータインスタンス and linked to a
''' parent assessment record by SetParamaterTo関連データAt新規作成時, which copies the parent's user key,
''' sequence number and name. PrintKeikakusyo lays the sheet out as absolutely positioned print
''' cells, from the title down to a footnote, and queues the finished list on
''' m印刷処理.PrintDataListOfList. Flags and labels are paired only by list position, so every flag list
''' must keep the same order and count as the labels it prints beside.
''' </summary>
Public Class cデータ_包括的自立支援プログラム_ケアチェック表6
    Inherits Abstractデータ_アセスメント_包括的自立支援プログラム

    Implements Iデータ_計画書系_新規_複写_関連データ有

#Region "プロパティーの定義"
    ''' <summary>
    ''' 薬剤管理 care rows. Each care row has three flags (提供, 家族, 予定), and each flag is printed as "○"
    ''' in its own column of the same row. These two rows are printed first.
    ''' </summary>
    Public 薬剤管理1_提供 As Boolean
    Public 薬剤管理1_家族 As Boolean
    Public 薬剤管理1_予定 As Boolean
    Public 薬剤管理2_提供 As Boolean
    Public 薬剤管理2_家族 As Boolean
    Public 薬剤管理2_予定 As Boolean

    ''' <summary>
    ''' Six 薬剤使用 rows, printed in the order 1 to 6 as care rows 3 to 8.
    ''' </summary>
    Public 薬剤使用1_提供 As Boolean
    Public 薬剤使用1_家族 As Boolean
    Public 薬剤使用1_予定 As Boolean
    Public 薬剤使用2_提供 As Boolean
    Public 薬剤使用2_家族 As Boolean
    Public 薬剤使用2_予定 As Boolean
    Public 薬剤使用3_提供 As Boolean
    Public 薬剤使用3_家族 As Boolean
    Public 薬剤使用3_予定 As Boolean
    Public 薬剤使用4_提供 As Boolean
    Public 薬剤使用4_家族 As Boolean
    Public 薬剤使用4_予定 As Boolean
    Public 薬剤使用5_提供 As Boolean
    Public 薬剤使用5_家族 As Boolean
    Public 薬剤使用5_予定 As Boolean
    Public 薬剤使用6_提供 As Boolean
    Public 薬剤使用6_家族 As Boolean
    Public 薬剤使用6_予定 As Boolean

    ''' <summary>
    ''' Eleven 処置等 rows. Numbers 1 to 11 must follow the order of the item labels in
    ''' PrintKeikakusyo, because flag and label are matched only by position.
    ''' </summary>
    Public 処置等1_提供 As Boolean
    Public 処置等1_家族 As Boolean
    Public 処置等1_予定 As Boolean
    Public 処置等2_提供 As Boolean
    Public 処置等2_家族 As Boolean
    Public 処置等2_予定 As Boolean
    Public 処置等3_提供 As Boolean
    Public 処置等3_家族 As Boolean
    Public 処置等3_予定 As Boolean
    Public 処置等4_提供 As Boolean
    Public 処置等4_家族 As Boolean
    Public 処置等4_予定 As Boolean
    Public 処置等5_提供 As Boolean
    Public 処置等5_家族 As Boolean
    Public 処置等5_予定 As Boolean
    Public 処置等6_提供 As Boolean
    Public 処置等6_家族 As Boolean
    Public 処置等6_予定 As Boolean
    Public 処置等7_提供 As Boolean
    Public 処置等7_家族 As Boolean
    Public 処置等7_予定 As Boolean
    Public 処置等8_提供 As Boolean
    Public 処置等8_家族 As Boolean
    Public 処置等8_予定 As Boolean
    Public 処置等9_提供 As Boolean
    Public 処置等9_家族 As Boolean
    Public 処置等9_予定 As Boolean
    Public 処置等10_提供 As Boolean
    Public 処置等10_家族 As Boolean
    Public 処置等10_予定 As Boolean
    Public 処置等11_提供 As Boolean
    Public 処置等11_家族 As Boolean
    Public 処置等11_予定 As Boolean

    ''' <summary>
    ''' Three 測定等 rows.
    ''' </summary>
    Public 測定等1_提供 As Boolean
    Public 測定等1_家族 As Boolean
    Public 測定等1_予定 As Boolean
    Public 測定等2_提供 As Boolean
    Public 測定等2_家族 As Boolean
    Public 測定等2_予定 As Boolean
    Public 測定等3_提供 As Boolean
    Public 測定等3_家族 As Boolean
    Public 測定等3_予定 As Boolean

    ''' <summary>
    ''' Five 受診検査 rows, which close the care section. The group sizes 2+6+11+3+5 give the 27 rows
    ''' that kimeHeight assumes.
    ''' </summary>
    Public 受診検査1_提供 As Boolean
    Public 受診検査1_家族 As Boolean
    Public 受診検査1_予定 As Boolean
    Public 受診検査2_提供 As Boolean
    Public 受診検査2_家族 As Boolean
    Public 受診検査2_予定 As Boolean
    Public 受診検査3_提供 As Boolean
    Public 受診検査3_家族 As Boolean
    Public 受診検査3_予定 As Boolean
    Public 受診検査4_提供 As Boolean
    Public 受診検査4_家族 As Boolean
    Public 受診検査4_予定 As Boolean
    Public 受診検査5_提供 As Boolean
    Public 受診検査5_家族 As Boolean
    Public 受診検査5_予定 As Boolean

    ''' <summary>
    ''' Six place flags, printed in the right-hand block. Only places 5 and 6 carry free text: row 5
    ''' prints "その他:" plus its text and row 6 prints its text alone.
    ''' </summary>
    Public 受診場所1 As Boolean
    Public 受診場所2 As Boolean
    Public 受診場所3 As Boolean
    Public 受診場所4 As Boolean
    Public 受診場所5_その他 As Boolean
    Public 受診場所5_その他_内容 As String
    Public 受診場所6_予備 As Boolean
    Public 受診場所6_予備_内容 As String

    ''' <summary>
    ''' Twenty-one drug rows. Each _内容 string is the printed row text and its Boolean sets the "○"
    ''' beside it. The 6 place rows plus these 21 also total 27, which fills the same height as the
    ''' care section.
    ''' </summary>
    Public 処方中の薬剤1 As Boolean
    Public 処方中の薬剤1_内容 As String
    Public 処方中の薬剤2 As Boolean
    Public 処方中の薬剤2_内容 As String
    Public 処方中の薬剤3 As Boolean
    Public 処方中の薬剤3_内容 As String
    Public 処方中の薬剤4 As Boolean
    Public 処方中の薬剤4_内容 As String
    Public 処方中の薬剤5 As Boolean
    Public 処方中の薬剤5_内容 As String
    Public 処方中の薬剤6 As Boolean
    Public 処方中の薬剤6_内容 As String
    Public 処方中の薬剤7 As Boolean
    Public 処方中の薬剤7_内容 As String
    Public 処方中の薬剤8 As Boolean
    Public 処方中の薬剤8_内容 As String
    Public 処方中の薬剤9 As Boolean
    Public 処方中の薬剤9_内容 As String
    Public 処方中の薬剤10 As Boolean
    Public 処方中の薬剤10_内容 As String
    Public 処方中の薬剤11 As Boolean
    Public 処方中の薬剤11_内容 As String
    Public 処方中の薬剤12 As Boolean
    Public 処方中の薬剤12_内容 As String
    Public 処方中の薬剤13 As Boolean
    Public 処方中の薬剤13_内容 As String
    Public 処方中の薬剤14 As Boolean
    Public 処方中の薬剤14_内容 As String
    Public 処方中の薬剤15 As Boolean
    Public 処方中の薬剤15_内容 As String
    Public 処方中の薬剤16 As Boolean
    Public 処方中の薬剤16_内容 As String
    Public 処方中の薬剤17 As Boolean
    Public 処方中の薬剤17_内容 As String
    Public 処方中の薬剤18 As Boolean
    Public 処方中の薬剤18_内容 As String
    Public 処方中の薬剤19 As Boolean
    Public 処方中の薬剤19_内容 As String
    Public 処方中の薬剤20 As Boolean
    Public 処方中の薬剤20_内容 As String
    Public 処方中の薬剤21 As Boolean
    Public 処方中の薬剤21_内容 As String

    ''' <summary>
    ''' Fifteen problem rows, each with an 有 flag and a 立案 flag, printed in two adjacent columns
    ''' beside the fifteen fixed problem labels.
    ''' </summary>
    Public 問題課題_有_1 As Boolean
    Public 問題課題_立案_1 As Boolean
    Public 問題課題_有_2 As Boolean
    Public 問題課題_立案_2 As Boolean
    Public 問題課題_有_3 As Boolean
    Public 問題課題_立案_3 As Boolean
    Public 問題課題_有_4 As Boolean
    Public 問題課題_立案_4 As Boolean
    Public 問題課題_有_5 As Boolean
    Public 問題課題_立案_5 As Boolean
    Public 問題課題_有_6 As Boolean
    Public 問題課題_立案_6 As Boolean
    Public 問題課題_有_7 As Boolean
    Public 問題課題_立案_7 As Boolean
    Public 問題課題_有_8 As Boolean
    Public 問題課題_立案_8 As Boolean
    Public 問題課題_有_9 As Boolean
    Public 問題課題_立案_9 As Boolean
    Public 問題課題_有_10 As Boolean
    Public 問題課題_立案_10 As Boolean
    Public 問題課題_有_11 As Boolean
    Public 問題課題_立案_11 As Boolean
    Public 問題課題_有_12 As Boolean
    Public 問題課題_立案_12 As Boolean
    Public 問題課題_有_13 As Boolean
    Public 問題課題_立案_13 As Boolean
    Public 問題課題_有_14 As Boolean
    Public 問題課題_立案_14 As Boolean
    Public 問題課題_有_15 As Boolean
    Public 問題課題_立案_15 As Boolean

    ''' <summary>
    ''' Wrapped for printing into at most 16 lines beside the problem table. Any further lines are
    ''' dropped by ReDim Preserve.
    ''' </summary>
    Public 具体的内容 As String

    ''' <summary>
    ''' Wrapped into at most 3 printed lines in the medical management box.
    ''' </summary>
    Public 医学的管理 As String
#End Region

    ''' <summary>
    ''' Returns a fresh, empty instance built by the parameterless constructor, so it is bound to
    ''' the default table name. None of this instance's field values carry over.
    ''' </summary>
    Public Function Createデータインスタンス() As cデータ_基本 Implements Iデータ_計画書系_新規_複写_関連データ有.Createデータインスタンス
        Return New cデータ_包括的自立支援プログラム_ケアチェック表6
    End Function

    ''' <summary>
    ''' Links a newly created sheet to its parent by copying the user key, registration sequence
    ''' number and user name. CType throws InvalidCastException when the parent is not an
    ''' Abstractデータ_アセスメント_包括的自立支援プログラム. A Nothing parent fails on the first member access.
    ''' </summary>
    Public Sub SetParamaterTo関連データAt新規作成時(ParentData As cデータ_基本) Implements Iデータ_計画書系_新規_複写_関連データ有.SetParamaterTo関連データAt新規作成時
        With CType(ParentData, Abstractデータ_アセスメント_包括的自立支援プログラム)
            FK_利用者 = .FK_利用者
            登録seq番号 = .登録seq番号
            利用者氏名 = .利用者氏名
        End With
    End Sub

    ''' <summary>
    ''' Me.GetType reports the runtime type, so a derived class would report itself rather than this
    ''' class.
    ''' </summary>
    Public Overrides Function GetDataClassType() As Type
        Return Me.GetType
    End Function

    ''' <summary>
    ''' The default constructor passes Nothing as the item list and fixes the table name used for
    ''' this sheet.
    ''' </summary>
    Public Sub New()
        Me.New(Nothing, "T_アセスメント_包括的自立支援_チェック6")
    End Sub
    ''' <summary>
    ''' Forwards both arguments unchanged to the base constructor. Callers that need another table
    ''' or item list use this overload.
    ''' </summary>
    Public Sub New(itemList As List(Of cItemData), tblName As String)
        MyBase.New(itemList, tblName)
    End Sub

    ''' <summary>
    ''' Builds one page of print cells. All tops are measured from careY, row heights are multiples
    ''' of Width1, and the widths of each band add up to 1710. Nothing is drawn here: the cell list
    ''' is only appended to a shared list at the end. KihonData is read only for the user's name.
    ''' </summary>
    Public Overrides Sub PrintKeikakusyo(printWidth As Integer, KihonData As cデータ_包括的自立支援プログラム_在宅の検討)
        Dim PrintDataList As List(Of c印刷_Cell)
        Dim PrintCell As c印刷_Cell
        ' Used only on the unlabelled outline cells, which are laid over the labelled cells to
        ' give each group a heavy border.
        Const FrameBold As Integer = 10

        Dim i As Integer

        Dim Width1 As Integer

        ' 27 is both the number of care rows (2+6+11+3+5) and the number of right-hand rows
        ' (6+21). Times Width1 it gives the 1080-unit body height, and every block below the care
        ' section is offset by that height.
        Dim kimeHeight As Integer
        Dim tempCareList As List(Of Boolean)
        ' Receives the wrapped lines from each MakeSentence call. Only indexes from 1 upward are
        ' printed, and the array is resized after every call.
        Dim TabStr(0) As String

        Dim CareY1 As Integer
        Dim CareY2 As Integer

        ' Despite its name, rowY is the left x origin. It is 0, so most left edges equal the
        ' offsets added to it.
        Dim rowY As Integer = 0
        ' Vertical cursor: the title row sits at 100.
        Dim Y As Integer = 100
        Dim careY As Integer

        PrintDataList = New List(Of c印刷_Cell)
        Width1 = 40
        kimeHeight = 27
        PrintCell = New c印刷_Cell
        PrintDataList.Add(PrintCell)
        With PrintCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 14
            .FontBold = True
            .NoFrame = True
            .Text1 = "ケアチェック表"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .left = rowY
            .top = Y
            .height = 60
            .width = 1580
        End With

        PrintCell = New c印刷_Cell
        PrintDataList.Add(PrintCell)
        With PrintCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = True
            .NoFrame = True
            .Text1 = "包括的自立支援プログラム"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            ' The subtitle starts at x 1300, inside the right end of the 1580-wide centred title
            ' cell, so both share the first row.
            .left = rowY + 1300
            .top = Y
            .height = 60
            .width = 300

        End With

        PrintCell = New c印刷_Cell
        PrintDataList.Add(PrintCell)
        With PrintCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = True
            .NoFrame = True
            .Text1 = "６．医療、健康に関するケア"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = rowY
            .top = Y + 100
            .height = 60
            .width = 900

        End With
        ' The copy sits to the right of the section heading and inherits its font, bold style,
        ' frameless look and 900 width. Only the text changes, to the name taken from KihonData
        ' rather than from this instance.
        PrintCell = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        PrintCell.Text1 = "要介護者等の氏名：" & KihonData.利用者氏名

        ' Y becomes 200, so the care header row starts at 280.
        Y = Y + 100

        PrintCell = New c印刷_Cell
        PrintDataList.Add(PrintCell)
        With PrintCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            .Text1 = "ケ　ア　の　内　容"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .left = rowY
            .top = Y + 80
            ' careY (280 with the values above) is the anchor for every later top in this method.
            careY = Y + 80
            .height = 80
            ' CareY1 = 720 is the combined width of the group and item columns, and also the x
            ' where the 提供 column starts.
            CareY1 = 24 * 30
            .width = CareY1
        End With
        Dim tempY As Integer


        ' careY, Width1 and kimeHeight are set before this call. The cells after it are placed
        ' from careY as it stands after the call.
        Print包括的自立支援Header(careY, Width1, kimeHeight, PrintCell, PrintDataList)


        ' Bold outline for the left block, 990 wide (720 for labels and items plus 270 for the
        ' three flag columns). It starts with the 80-high header, then stacks group boxes of 80,
        ' 240, 440, 120 and 200, one per care group, for a body of 1080.
        PrintCell = New c印刷_Cell
        PrintDataList.Add(PrintCell)
        With PrintCell
            .NoFrame = False
            .FrameBold = FrameBold

            .left = rowY
            .top = careY
            .height = 80
            .width = CareY1 + 270


        End With

        ' Each copy is placed beneath the previous cell, so the height set after a copy also
        ' decides where the next copy starts.
        PrintCell = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        PrintCell.height = Width1 * 2
        PrintCell = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        PrintCell.height = Width1 * 6
        PrintCell = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        PrintCell.height = Width1 * 11
        PrintCell = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        PrintCell.height = Width1 * 3
        PrintCell = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        PrintCell.height = Width1 * 5

        ' Bold outline for the right block, from x 990 with width 720 (1710 − 990): an 80-high
        ' header, then 240 for the 6 place rows and 840 for the 21 drug rows.
        PrintCell = New c印刷_Cell
        PrintDataList.Add(PrintCell)
        With PrintCell
            .NoFrame = False
            .FrameBold = FrameBold

            .left = rowY + CareY1 + 270
            .top = careY
            .height = 80
            .width = 1710 - (CareY1 + 270)


        End With


        PrintCell = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        PrintCell.height = Width1 * 6
        PrintCell = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        PrintCell.height = Width1 * 21


        ' Group label column, 200 wide (CareY2). Each group's height is its row count times 40, so
        ' the labels line up with the outline boxes above.
        PrintCell = New c印刷_Cell
        PrintDataList.Add(PrintCell)
        With PrintCell
            .FontName = "ＭＳ ゴシック"

            .Fontsize = 10
            .NoFrame = False
            .Text1 = "薬剤管理"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .left = rowY
            .top = careY + 80
            .height = Width1 * 2
            CareY2 = 10 * 20
            .width = CareY2
        End With

        ' Copies keep the 200 width, font and centring. Only the text and height are replaced.
        PrintCell = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        PrintCell.Text1 = "薬剤使用"
        PrintCell.height = Width1 * 6

        PrintCell = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        PrintCell.Text1 = "処　置　等"
        PrintCell.height = Width1 * 11

        PrintCell = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        PrintCell.Text1 = "測　定　等"
        PrintCell.height = Width1 * 3

        PrintCell = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        PrintCell.Text1 = "受　　　診"
        ' This label is the only one split over three text lines.
        PrintCell.Text2 = "　　・　　"
        PrintCell.Text3 = "検　　　査"

        PrintCell.height = Width1 * 5

        ' Item labels at x 200, width 520 (720 − 200), one 40-high row each. The 27 texts below
        ' must stay in the same order as the flag lists built afterwards.
        PrintCell = New c印刷_Cell


        PrintDataList.Add(PrintCell)
        With PrintCell
            .FontName = "ＭＳ ゴシック"

            .Fontsize = 8
            .NoFrame = False
            .Text1 = "薬の照合・区分・準備"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = rowY + CareY2
            .top = careY + 80
            .height = Width1
            .width = CareY1 - CareY2
        End With


        PrintCell = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        PrintCell.Text1 = "薬を渡す、服薬介助"

        PrintCell = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        PrintCell.Text1 = "坐薬（緩下剤、解熱剤等）の挿入"

        PrintCell = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        PrintCell.Text1 = "褥瘡等の処置、軟膏塗布、薬浴等"
        PrintCell = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        PrintCell.Text1 = "目・耳・鼻の外用薬の使用等"
        PrintCell = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        PrintCell.Text1 = "温・冷あん法・湿布を張る等"

        PrintCell = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        PrintCell.Text1 = "自己注射（インシュリン等）の指導等"

        PrintCell = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        PrintCell.Text1 = "注射の準備・実施・後始末"

        PrintCell = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        PrintCell.Text1 = "吸引の準備・実施・後始末"
        PrintCell = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        PrintCell.Text1 = "吸入の準備・実施・後始末"

        PrintCell = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        PrintCell.Text1 = "タッピング、体位排痰法等の実施"

        PrintCell = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        PrintCell.Text1 = "透析関連のケア"

        PrintCell = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        PrintCell.Text1 = "ベッド上での牽引"

        PrintCell = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        PrintCell.Text1 = "酸素吸入の準備・実施・後始末"
        PrintCell = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        PrintCell.Text1 = "気管内挿管の準備・実施・後始末"
        PrintCell = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        PrintCell.Text1 = "気管切開口のケア、カニューレの交換"
        PrintCell = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        PrintCell.Text1 = "人工呼吸器使用中の観察"
        PrintCell = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        PrintCell.Text1 = "持続吸引、他のカテーテルの管理等"
        PrintCell = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        ' This longest label drops to size 7. Copies inherit the font size, which is why the next
        ' row sets 8 again.
        PrintCell.Text1 = "在宅酸素・吸引器等の在宅医療器具点検"
        PrintCell.Fontsize = 7

        PrintCell = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        PrintCell.Text1 = "巡視（夜間）・容態観察"
        PrintCell.Fontsize = 8
        PrintCell = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        PrintCell.Text1 = "バイタルサインのチェック"
        PrintCell = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        PrintCell.Text1 = "身長・体重・腹囲等の測定"

        PrintCell = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        PrintCell.Text1 = "通院・入院・受診の援助と付き添い"
        PrintCell = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        PrintCell.Text1 = "処置中の固定等"
        PrintCell = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        PrintCell.Text1 = "検査用物品の準備・後始末"

        PrintCell = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        PrintCell.Text1 = "検体採取の準備・実施・後始末"
        PrintCell = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        PrintCell.Text1 = "分離・隔離等に伴うケア"


        ' Collects the 27 提供 flags in label order. The first cell is built explicitly and the loop
        ' copies it down once per remaining flag.
        tempCareList = New List(Of Boolean)

        tempCareList.Add(薬剤管理1_提供)
        tempCareList.Add(薬剤管理2_提供)
        tempCareList.Add(薬剤使用1_提供)
        tempCareList.Add(薬剤使用2_提供)
        tempCareList.Add(薬剤使用3_提供)
        tempCareList.Add(薬剤使用4_提供)
        tempCareList.Add(薬剤使用5_提供)
        tempCareList.Add(薬剤使用6_提供)

        tempCareList.Add(処置等1_提供)
        tempCareList.Add(処置等2_提供)
        tempCareList.Add(処置等3_提供)
        tempCareList.Add(処置等4_提供)
        tempCareList.Add(処置等5_提供)
        tempCareList.Add(処置等6_提供)
        tempCareList.Add(処置等7_提供)
        tempCareList.Add(処置等8_提供)
        tempCareList.Add(処置等9_提供)
        tempCareList.Add(処置等10_提供)
        tempCareList.Add(処置等11_提供)

        tempCareList.Add(測定等1_提供)
        tempCareList.Add(測定等2_提供)
        tempCareList.Add(測定等3_提供)

        tempCareList.Add(受診検査1_提供)
        tempCareList.Add(受診検査2_提供)
        tempCareList.Add(受診検査3_提供)
        tempCareList.Add(受診検査4_提供)
        tempCareList.Add(受診検査5_提供)
        Dim tempList As List(Of Boolean)
        ' tempList refers to the same List object as tempCareList, not a copy.
        tempList = tempCareList
        PrintCell = New c印刷_Cell
        PrintDataList.Add(PrintCell)
        With PrintCell
            .FontName = "ＭＳ ゴシック"

            .Fontsize = 10
            .NoFrame = False
            If tempList(0) Then .Text1 = "○"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            ' Works out to x 720 (200 + 520), the first of the three flag columns, 90 wide.
            .left = rowY + CareY2 + (CareY1 - CareY2)
            .top = careY + 80
            .height = Width1
            .width = 3 * 30

        End With

        ' Starts at 1 because index 0 was handled on the explicit cell. 27 flags give 26 copies,
        ' each 40 below the last.
        For i = 1 To tempCareList.Count - 1
            PrintCell = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
            If tempList(i) Then PrintCell.Text1 = "○"
        Next

        ' A new list is created rather than clearing the old one, so the list just printed is left
        ' as it was.
        tempCareList = New List(Of Boolean)

        tempCareList.Add(薬剤管理1_家族)
        tempCareList.Add(薬剤管理2_家族)
        tempCareList.Add(薬剤使用1_家族)
        tempCareList.Add(薬剤使用2_家族)
        tempCareList.Add(薬剤使用3_家族)
        tempCareList.Add(薬剤使用4_家族)
        tempCareList.Add(薬剤使用5_家族)
        tempCareList.Add(薬剤使用6_家族)

        tempCareList.Add(処置等1_家族)
        tempCareList.Add(処置等2_家族)
        tempCareList.Add(処置等3_家族)
        tempCareList.Add(処置等4_家族)
        tempCareList.Add(処置等5_家族)
        tempCareList.Add(処置等6_家族)
        tempCareList.Add(処置等7_家族)
        tempCareList.Add(処置等8_家族)
        tempCareList.Add(処置等9_家族)
        tempCareList.Add(処置等10_家族)
        tempCareList.Add(処置等11_家族)

        tempCareList.Add(測定等1_家族)
        tempCareList.Add(測定等2_家族)
        tempCareList.Add(測定等3_家族)

        tempCareList.Add(受診検査1_家族)
        tempCareList.Add(受診検査2_家族)
        tempCareList.Add(受診検査3_家族)
        tempCareList.Add(受診検査4_家族)
        tempCareList.Add(受診検査5_家族)


        tempList = tempCareList
        PrintCell = New c印刷_Cell
        PrintDataList.Add(PrintCell)
        With PrintCell
            .FontName = "ＭＳ ゴシック"

            .Fontsize = 10
            .NoFrame = False
            If tempList(0) Then .Text1 = "○"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            ' The 家族 column is at x 810, immediately after the 90-wide 提供 column.
            .left = rowY + CareY2 + (CareY1 - CareY2) + 3 * 30
            .top = careY + 80
            .height = Width1
            .width = 3 * 30

        End With

        For i = 1 To tempCareList.Count - 1
            PrintCell = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
            If tempList(i) Then PrintCell.Text1 = "○"
        Next

        tempCareList = New List(Of Boolean)

        tempCareList.Add(薬剤管理1_予定)
        tempCareList.Add(薬剤管理2_予定)
        tempCareList.Add(薬剤使用1_予定)
        tempCareList.Add(薬剤使用2_予定)
        tempCareList.Add(薬剤使用3_予定)
        tempCareList.Add(薬剤使用4_予定)
        tempCareList.Add(薬剤使用5_予定)
        tempCareList.Add(薬剤使用6_予定)

        tempCareList.Add(処置等1_予定)
        tempCareList.Add(処置等2_予定)
        tempCareList.Add(処置等3_予定)
        tempCareList.Add(処置等4_予定)
        tempCareList.Add(処置等5_予定)
        tempCareList.Add(処置等6_予定)
        tempCareList.Add(処置等7_予定)
        tempCareList.Add(処置等8_予定)
        tempCareList.Add(処置等9_予定)
        tempCareList.Add(処置等10_予定)
        tempCareList.Add(処置等11_予定)

        tempCareList.Add(測定等1_予定)
        tempCareList.Add(測定等2_予定)
        tempCareList.Add(測定等3_予定)

        tempCareList.Add(受診検査1_予定)
        tempCareList.Add(受診検査2_予定)
        tempCareList.Add(受診検査3_予定)
        tempCareList.Add(受診検査4_予定)
        tempCareList.Add(受診検査5_予定)


        tempList = tempCareList
        PrintCell = New c印刷_Cell
        PrintDataList.Add(PrintCell)
        With PrintCell
            .FontName = "ＭＳ ゴシック"

            .Fontsize = 10
            .NoFrame = False
            If tempList(0) Then .Text1 = "○"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            ' The 予定 column starts at x 910 (720 + 180 + 10) and is 80 wide, so it ends at 990.
            ' tempY records that 990, the left edge of the right-hand block.
            .left = rowY + CareY2 + (CareY1 - CareY2) + 6 * 30 + 10
            tempY = rowY + CareY2 + (CareY1 - CareY2) + 6 * 30 + 10 + 2 * 40
            .top = careY + 80
            .height = Width1
            .width = 2 * 40
        End With

        For i = 1 To tempCareList.Count - 1
            PrintCell = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
            If tempList(i) Then PrintCell.Text1 = "○"
        Next

        ' Frameless-text label column for the right block at x 990, 80 wide: a 240-high box for
        ' the 6 place rows, then a copy 840 high for the 21 drug rows. The label text is overlaid
        ' afterwards as separate cells.
        PrintCell = New c印刷_Cell
        PrintDataList.Add(PrintCell)
        With PrintCell
            .FontName = "ＭＳ ゴシック"

            .Fontsize = 10
            .NoFrame = False
            .Text1 = ""
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .left = tempY
            .top = careY + 80
            .height = Width1 * 6
            .width = 2 * 40
        End With
        PrintCell = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        PrintCell.Text1 = ""
        PrintCell.height = Width1 * 21

        Dim SentenceStr As String
        Dim SentenceStr2 As String


        SentenceStr = "受診場所"


        SentenceStr2 = "現在処方中の薬剤"

        ' MakeSentence results are read from index 1. ReDim Preserve to 4 makes indexes 1 to 4
        ' always exist (missing ones stay Nothing) and drops anything beyond. The bound equals the
        ' four characters of the label.
        TabStr = m印刷処理.MakeSentence(SentenceStr, 1, vbCrLf, False)
        ReDim Preserve TabStr(4)

        ' A same-position copy of the 840 box, reshaped into a frameless 35-high text line set 10
        ' in from the top and left of the place box.
        PrintCell = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.同位置, 1)
        With PrintCell
            .Text1 = TabStr(1)
            .FontName = "ＭＳ ゴシック"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Fontsize = 10
            .height = 35
            .top = careY + 80 + 10
            .left = tempY + 10
            .NoFrame = True
        End With
        ' Four lines at 35 each take 140 of the 240-high place box.
        For i = 2 To 4
            PrintCell = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
            PrintCell.Text1 = TabStr(i)
        Next
        TabStr = m印刷処理.MakeSentence(SentenceStr2, 1, vbCrLf, False)
        ' The bound 8 equals the character count of the drug label. Eight lines at 35 take 280 of
        ' the 840-high drug box.
        ReDim Preserve TabStr(8)

        PrintCell = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.同位置, 1)
        With PrintCell
            .Text1 = TabStr(1)
            .FontName = "ＭＳ ゴシック"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Fontsize = 10
            .height = 35
            ' Adds 240 (Width1 × 6) so these lines start inside the drug box, below the place
            ' rows.
            .top = careY + 80 + 10 + Width1 * 6
            .left = tempY + 10
            .NoFrame = True
        End With
        For i = 2 To 8
            PrintCell = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
            PrintCell.Text1 = TabStr(i)
        Next


        ' Right-hand row texts at x 1070 (tempY + 80), reusing the 520 item width. Six place rows
        ' and 21 drug rows follow, 40 high each.
        PrintCell = New c印刷_Cell
        PrintDataList.Add(PrintCell)
        With PrintCell
            .FontName = "ＭＳ ゴシック"

            .Fontsize = 8
            .NoFrame = False
            .Text1 = "自宅（往診等）"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = tempY + 80
            .top = careY + 80
            .height = Width1
            .width = CareY1 - CareY2
        End With

        PrintCell = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        PrintCell.Text1 = "診察室（外来通院）"
        PrintCell = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        PrintCell.Text1 = "診察室（入院・入所先）"
        PrintCell = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        PrintCell.Text1 = "居室（入院・入所先）"
        PrintCell = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        ' The "その他:" prefix is always printed. Concatenating a Nothing string with & yields the
        ' prefix alone.
        PrintCell.Text1 = "その他:" & 受診場所5_その他_内容
        PrintCell = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        ' The spare place row has no fixed label and prints only its stored text.
        PrintCell.Text1 = 受診場所6_予備_内容

        PrintCell = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        PrintCell.Text1 = 処方中の薬剤1_内容
        PrintCell = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        PrintCell.Text1 = 処方中の薬剤2_内容
        PrintCell = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        PrintCell.Text1 = 処方中の薬剤3_内容
        PrintCell = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        PrintCell.Text1 = 処方中の薬剤4_内容
        PrintCell = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        PrintCell.Text1 = 処方中の薬剤5_内容
        PrintCell = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        PrintCell.Text1 = 処方中の薬剤6_内容
        PrintCell = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        PrintCell.Text1 = 処方中の薬剤7_内容
        PrintCell = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        PrintCell.Text1 = 処方中の薬剤8_内容
        PrintCell = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        PrintCell.Text1 = 処方中の薬剤9_内容
        PrintCell = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        PrintCell.Text1 = 処方中の薬剤10_内容
        PrintCell = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        PrintCell.Text1 = 処方中の薬剤11_内容
        PrintCell = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        PrintCell.Text1 = 処方中の薬剤12_内容
        PrintCell = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        PrintCell.Text1 = 処方中の薬剤13_内容
        PrintCell = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        PrintCell.Text1 = 処方中の薬剤14_内容
        PrintCell = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        PrintCell.Text1 = 処方中の薬剤15_内容
        PrintCell = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        PrintCell.Text1 = 処方中の薬剤16_内容
        PrintCell = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        PrintCell.Text1 = 処方中の薬剤17_内容
        PrintCell = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        PrintCell.Text1 = 処方中の薬剤18_内容
        PrintCell = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        PrintCell.Text1 = 処方中の薬剤19_内容
        PrintCell = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        PrintCell.Text1 = 処方中の薬剤20_内容
        PrintCell = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        PrintCell.Text1 = 処方中の薬剤21_内容


        ' The 27 right-hand flags must stay in the same order as the 6 place texts and 21 drug
        ' texts above.
        tempCareList = New List(Of Boolean)

        tempCareList.Add(受診場所1)
        tempCareList.Add(受診場所2)
        tempCareList.Add(受診場所3)
        tempCareList.Add(受診場所4)
        tempCareList.Add(受診場所5_その他)
        tempCareList.Add(受診場所6_予備)

        tempCareList.Add(処方中の薬剤1)
        tempCareList.Add(処方中の薬剤2)
        tempCareList.Add(処方中の薬剤3)
        tempCareList.Add(処方中の薬剤4)
        tempCareList.Add(処方中の薬剤5)
        tempCareList.Add(処方中の薬剤6)
        tempCareList.Add(処方中の薬剤7)
        tempCareList.Add(処方中の薬剤8)
        tempCareList.Add(処方中の薬剤9)
        tempCareList.Add(処方中の薬剤10)
        tempCareList.Add(処方中の薬剤11)
        tempCareList.Add(処方中の薬剤12)
        tempCareList.Add(処方中の薬剤13)
        tempCareList.Add(処方中の薬剤14)
        tempCareList.Add(処方中の薬剤15)
        tempCareList.Add(処方中の薬剤16)
        tempCareList.Add(処方中の薬剤17)
        tempCareList.Add(処方中の薬剤18)
        tempCareList.Add(処方中の薬剤19)
        tempCareList.Add(処方中の薬剤20)
        tempCareList.Add(処方中の薬剤21)

        tempList = tempCareList
        PrintCell = New c印刷_Cell
        PrintDataList.Add(PrintCell)
        With PrintCell
            .FontName = "ＭＳ ゴシック"

            .Fontsize = 10
            .NoFrame = False
            If tempList(0) Then .Text1 = "○"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            ' x 1590 (1070 + 520), width 120, so this column ends exactly at 1710.
            .left = tempY + 80 + (CareY1 - CareY2)
            .top = careY + 80
            .height = Width1
            .width = 4 * 30
        End With

        For i = 1 To tempCareList.Count - 1
            PrintCell = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
            If tempList(i) Then PrintCell.Text1 = "○"
        Next

        ' The problem table starts right under both care blocks, at careY + 80 + 1080 (1440 when
        ' careY is 280), and spans the full 1710.
        PrintCell = New c印刷_Cell
        PrintDataList.Add(PrintCell)
        With PrintCell
            .FontName = "ＭＳ ゴシック"

            .Fontsize = 10
            .NoFrame = False
            .Text1 = "要介護者等の健康上や生活上の問題点および解決すべき課題等"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .left = rowY
            .top = careY + 80 + Width1 * kimeHeight
            .height = 40
            .width = 1710
        End With


        ' The second header row is split into 540 + 80 + 120 + 970 = 1710, giving the four table
        ' columns.
        PrintCell = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        PrintCell.Text1 = "問題点や解決すべき課題等"
        PrintCell.width = 3 * 180
        PrintCell = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        PrintCell.Text1 = "有"
        PrintCell.width = 80
        PrintCell = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        PrintCell.Text1 = "立案"
        PrintCell.width = 120

        PrintCell = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        PrintCell.Text1 = "具体的内容／対応するケア項目"
        PrintCell.width = 970

        ' Body box under the free-text column: 15 rows × 50 (Width1 + 10) = 750 high. The copy
        ' inherits the header text, so it is blanked.
        PrintCell = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        PrintCell.Text1 = ""
        PrintCell.height = (Width1 + 10) * 15


        ' Bold outline over both 40-high header rows (80 in all), then a 750 body copy below it.
        PrintCell = New c印刷_Cell
        PrintDataList.Add(PrintCell)
        With PrintCell
            .NoFrame = False
            .FrameBold = FrameBold

            .left = rowY
            .top = careY + 80 + Width1 * kimeHeight
            .height = 80
            .width = 1710


        End With


        PrintCell = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        PrintCell.height = (Width1 + 10) * 15

        ' Wrapped into up to 16 lines, with the same index-1 and ReDim Preserve rule as the labels
        ' above.
        TabStr = m印刷処理.MakeSentence(具体的内容, 25, vbCrLf, False)
        ReDim Preserve TabStr(16)
        PrintCell = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.同位置, 1)
        With PrintCell
            .Text1 = TabStr(1)
            .FontName = "ＭＳ ゴシック"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Fontsize = 10
            .height = 35
            ' 90 below the table top is 10 inside the body box. Sixteen 35-high lines take 560 of
            ' its 750.
            .top = careY + 80 + Width1 * kimeHeight + 90
            ' x 750 = the 540 + 80 + 120 columns plus a 10 inset.
            .left = rowY + 540 + 80 + 120 + 10
            .NoFrame = True
        End With
        For i = 2 To 16
            PrintCell = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
            PrintCell.Text1 = TabStr(i)
        Next


        ' The fifteen fixed problem labels, each 50 high at x 0 and 540 wide. Their order is the
        ' order of the 有 and 立案 flag lists below.
        PrintCell = New c印刷_Cell
        PrintDataList.Add(PrintCell)
        With PrintCell
            .FontName = "ＭＳ ゴシック"

            .Fontsize = 8
            .NoFrame = False
            .Text1 = "①本人の訴えや希望"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = rowY
            .top = careY + 80 + Width1 * kimeHeight + 80
            .height = Width1 + 10
            .width = 540
        End With

        PrintCell = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        PrintCell.Text1 = "②家族の訴えや希望"
        PrintCell = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        PrintCell.Text1 = "③医療面での指示・管理等"
        PrintCell = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        PrintCell.Text1 = "④代替ケアの可能性"
        PrintCell = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        PrintCell.Text1 = "⑤治療中の疾病"
        PrintCell = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        PrintCell.Text1 = "⑥処方されている薬剤"
        PrintCell = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        PrintCell.Text1 = "⑦薬剤の管理や服薬面での問題等"
        PrintCell = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        PrintCell.Text1 = "⑧受診介助面での問題等"
        PrintCell = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        PrintCell.Text1 = "⑨バイタルサイン面での問題等"
        PrintCell = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        PrintCell.Text1 = "⑩疼痛等の自覚症状"
        PrintCell = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        PrintCell.Text1 = "⑪麻痺・拘縮"
        PrintCell = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        PrintCell.Text1 = "⑫創傷・褥瘡等の皮膚疾患"
        PrintCell = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        PrintCell.Text1 = "⑬浮腫"
        PrintCell = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        PrintCell.Text1 = "⑭終末期の検討の必要性"
        PrintCell = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        PrintCell.Text1 = "⑮その他の問題等"

        ' Fifteen 有 flags in label order, printed in the 80-wide column at x 540.
        tempCareList = New List(Of Boolean)

        tempCareList.Add(問題課題_有_1)
        tempCareList.Add(問題課題_有_2)
        tempCareList.Add(問題課題_有_3)

        tempCareList.Add(問題課題_有_4)
        tempCareList.Add(問題課題_有_5)
        tempCareList.Add(問題課題_有_6)
        tempCareList.Add(問題課題_有_7)
        tempCareList.Add(問題課題_有_8)
        tempCareList.Add(問題課題_有_9)
        tempCareList.Add(問題課題_有_10)
        tempCareList.Add(問題課題_有_11)
        tempCareList.Add(問題課題_有_12)
        tempCareList.Add(問題課題_有_13)

        tempCareList.Add(問題課題_有_14)

        tempCareList.Add(問題課題_有_15)

        tempList = tempCareList
        PrintCell = New c印刷_Cell
        PrintDataList.Add(PrintCell)
        With PrintCell
            .FontName = "ＭＳ ゴシック"

            .Fontsize = 10
            .NoFrame = False
            If tempList(0) Then .Text1 = "○"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .left = rowY + 540
            .top = careY + 80 + Width1 * kimeHeight + 80
            .height = Width1 + 10
            .width = 80

        End With

        For i = 1 To tempCareList.Count - 1
            PrintCell = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
            If tempList(i) Then PrintCell.Text1 = "○"
        Next

        tempCareList = New List(Of Boolean)

        tempCareList.Add(問題課題_立案_1)
        tempCareList.Add(問題課題_立案_2)
        tempCareList.Add(問題課題_立案_3)
        tempCareList.Add(問題課題_立案_4)
        tempCareList.Add(問題課題_立案_5)
        tempCareList.Add(問題課題_立案_6)
        tempCareList.Add(問題課題_立案_7)
        tempCareList.Add(問題課題_立案_8)
        tempCareList.Add(問題課題_立案_9)
        tempCareList.Add(問題課題_立案_10)
        tempCareList.Add(問題課題_立案_11)
        tempCareList.Add(問題課題_立案_12)
        tempCareList.Add(問題課題_立案_13)
        tempCareList.Add(問題課題_立案_14)
        tempCareList.Add(問題課題_立案_15)

        tempList = tempCareList
        PrintCell = New c印刷_Cell
        PrintDataList.Add(PrintCell)
        With PrintCell
            .FontName = "ＭＳ ゴシック"

            .Fontsize = 10
            .NoFrame = False
            If tempList(0) Then .Text1 = "○"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            ' The 立案 column sits at x 620, directly after the 80-wide 有 column.
            .left = rowY + 540 + 80
            .top = careY + 80 + Width1 * kimeHeight + 80
            .height = Width1 + 10
            .width = 120

        End With

        For i = 1 To tempCareList.Count - 1
            PrintCell = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
            If tempList(i) Then PrintCell.Text1 = "○"
        Next

        ' The medical management box starts below the 750-high problem body (2270 when careY is
        ' 280). It is 120 high, with a 540-wide bold label cell on the left.
        PrintCell = New c印刷_Cell
        PrintDataList.Add(PrintCell)
        With PrintCell
            .Text1 = "医学的管理の内容と留意事項"
            .FontName = "ＭＳ ゴシック"

            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .Fontsize = 9
            .NoFrame = False
            .FrameBold = FrameBold
            .left = rowY
            .top = careY + 80 + Width1 * kimeHeight + 80 + (Width1 + 10) * 15
            .height = 120
            .width = 540
        End With

        ' The copy to the right takes the remaining 1170, ending at 1710.
        PrintCell = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        PrintCell.width = 1170


        ' At most 3 wrapped lines. Three lines of 35 fit inside the 120-high box after the 10
        ' inset.
        TabStr = m印刷処理.MakeSentence(医学的管理, 26, vbCrLf, False)
        ReDim Preserve TabStr(3)
        PrintCell = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.同位置, 1)
        With PrintCell
            .Text1 = TabStr(1)
            .FontName = "ＭＳ ゴシック"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Fontsize = 10
            .height = 35
            .top = careY + 80 + Width1 * kimeHeight + 80 + (Width1 + 10) * 15 + 10
            ' This left edge is not offset by rowY.
            .left = 540 + 10
            .NoFrame = True
        End With
        For i = 2 To 3
            PrintCell = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
            PrintCell.Text1 = TabStr(i)
        Next


        PrintCell = New c印刷_Cell
        PrintDataList.Add(PrintCell)
        With PrintCell
            .FontName = "ＭＳ ゴシック"

            .Fontsize = 9
            .NoFrame = True
            .Text1 = " ※代替ケアとは、自立支援あるいはＱＯＬ向上のために、他のケアの導入を検討。"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = rowY
            ' The footnote is placed 10 below the bottom of the medical management box.
            .top = careY + 80 + Width1 * kimeHeight + 80 + (Width1 + 10) * 15 + 10 + 120
            .height = 40
            .width = 1710
        End With

        ' Queues this page's cells on the shared list. Calling the method again appends a second,
        ' separate copy of the page.
        m印刷処理.PrintDataListOfList.Add(PrintDataList)

    End Sub

End Class
