'''<summary>
'''「T_アセスメント_包括的自立支援_チェック3」クラス
''' </summary>
Public Class cデータ_包括的自立支援プログラム_ケアチェック表3
    Inherits Abstractデータ_アセスメント_包括的自立支援プログラム
    Implements Iデータ_計画書系_新規_複写_関連データ有


    'データ項目定義
    Public 準備後始末1_提供 As Boolean
    ''' <summary>
    ''' Each care item has three flags: _提供, _家族 and _予定. PrintKeikakusyo prints them as three ○
    ''' columns side by side, in declaration order. A new item needs all three flags plus a matching
    ''' slot in each of the three 30-element arrays built there.
    ''' </summary>
    Public 準備後始末1_家族 As Boolean
    Public 準備後始末1_予定 As Boolean
    Public 準備後始末2_提供 As Boolean
    Public 準備後始末2_家族 As Boolean
    Public 準備後始末2_予定 As Boolean
    ''' <summary>
    ''' The 15 移乗移動 triples fill the 15-row 移乗・移動 block. Their numbers 1 to 15 match the label order
    ''' in PrintKeikakusyo, from 浴槽・リフトへの誘導 down to 浴室内の見守り.
    ''' </summary>
    Public 移乗移動1_提供 As Boolean
    Public 移乗移動1_家族 As Boolean
    Public 移乗移動1_予定 As Boolean
    Public 移乗移動2_提供 As Boolean
    Public 移乗移動2_家族 As Boolean
    Public 移乗移動2_予定 As Boolean
    Public 移乗移動3_提供 As Boolean
    Public 移乗移動3_家族 As Boolean
    Public 移乗移動3_予定 As Boolean
    Public 移乗移動4_提供 As Boolean
    Public 移乗移動4_家族 As Boolean
    Public 移乗移動4_予定 As Boolean
    Public 移乗移動5_提供 As Boolean
    Public 移乗移動5_家族 As Boolean
    Public 移乗移動5_予定 As Boolean
    Public 移乗移動6_提供 As Boolean
    Public 移乗移動6_家族 As Boolean
    Public 移乗移動6_予定 As Boolean
    Public 移乗移動7_提供 As Boolean
    Public 移乗移動7_家族 As Boolean
    Public 移乗移動7_予定 As Boolean
    Public 移乗移動8_提供 As Boolean
    Public 移乗移動8_家族 As Boolean
    Public 移乗移動8_予定 As Boolean
    Public 移乗移動9_提供 As Boolean
    Public 移乗移動9_家族 As Boolean
    Public 移乗移動9_予定 As Boolean
    Public 移乗移動10_提供 As Boolean
    Public 移乗移動10_家族 As Boolean
    Public 移乗移動10_予定 As Boolean
    Public 移乗移動11_提供 As Boolean
    Public 移乗移動11_家族 As Boolean
    Public 移乗移動11_予定 As Boolean
    Public 移乗移動12_提供 As Boolean
    Public 移乗移動12_家族 As Boolean
    Public 移乗移動12_予定 As Boolean
    Public 移乗移動13_提供 As Boolean
    Public 移乗移動13_家族 As Boolean
    Public 移乗移動13_予定 As Boolean
    Public 移乗移動14_提供 As Boolean
    Public 移乗移動14_家族 As Boolean
    Public 移乗移動14_予定 As Boolean
    Public 移乗移動15_提供 As Boolean
    Public 移乗移動15_家族 As Boolean
    Public 移乗移動15_予定 As Boolean
    ''' <summary>
    ''' The 洗髪 (4), 洗身 (2) and 清拭部分浴 (7) triples follow the same scheme. Together with 準備後始末 (2) and
    ''' 移乗移動 (15) they total 30 rows, which is why every care-column array has upper bound 29.
    ''' </summary>
    Public 洗髪1_提供 As Boolean
    Public 洗髪1_家族 As Boolean
    Public 洗髪1_予定 As Boolean
    Public 洗髪2_提供 As Boolean
    Public 洗髪2_家族 As Boolean
    Public 洗髪2_予定 As Boolean
    Public 洗髪3_提供 As Boolean
    Public 洗髪3_家族 As Boolean
    Public 洗髪3_予定 As Boolean
    Public 洗髪4_提供 As Boolean
    Public 洗髪4_家族 As Boolean
    Public 洗髪4_予定 As Boolean
    Public 洗身1_提供 As Boolean
    Public 洗身1_家族 As Boolean
    Public 洗身1_予定 As Boolean
    Public 洗身2_提供 As Boolean
    Public 洗身2_家族 As Boolean
    Public 洗身2_予定 As Boolean
    Public 清拭部分浴1_提供 As Boolean
    Public 清拭部分浴1_家族 As Boolean
    Public 清拭部分浴1_予定 As Boolean
    Public 清拭部分浴2_提供 As Boolean
    Public 清拭部分浴2_家族 As Boolean
    Public 清拭部分浴2_予定 As Boolean
    Public 清拭部分浴3_提供 As Boolean
    Public 清拭部分浴3_家族 As Boolean
    Public 清拭部分浴3_予定 As Boolean
    Public 清拭部分浴4_提供 As Boolean
    Public 清拭部分浴4_家族 As Boolean
    Public 清拭部分浴4_予定 As Boolean
    Public 清拭部分浴5_提供 As Boolean
    Public 清拭部分浴5_家族 As Boolean
    Public 清拭部分浴5_予定 As Boolean
    Public 清拭部分浴6_提供 As Boolean
    Public 清拭部分浴6_家族 As Boolean
    Public 清拭部分浴6_予定 As Boolean
    Public 清拭部分浴7_提供 As Boolean
    Public 清拭部分浴7_家族 As Boolean
    Public 清拭部分浴7_予定 As Boolean
    ''' <summary>
    ''' The 浴槽の種類 flags are printed in declaration order, so _その他 sits at index 5, between 種類5 and
    ''' 種類6. That lines it up with the "その他:" label row. Moving it here without moving it in the
    ''' print array would shift every mark below it.
    ''' </summary>
    Public 浴槽の種類1 As Boolean
    Public 浴槽の種類2 As Boolean
    Public 浴槽の種類3 As Boolean
    Public 浴槽の種類4 As Boolean
    Public 浴槽の種類5 As Boolean
    Public 浴槽の種類_その他 As Boolean
    Public 浴槽の種類_その他_内容 As String
    Public 浴槽の種類6 As Boolean
    Public 浴槽の種類7 As Boolean
    ''' <summary>
    ''' The 15 bath-tool flags are 入浴用具1-8, 自助具, その他 and 予備1-5. The _内容 strings are the printed
    ''' label text for the free-text rows. 予備 rows print their 内容 with no prefix.
    ''' </summary>
    Public 入浴用具1 As Boolean
    Public 入浴用具2 As Boolean
    Public 入浴用具3 As Boolean
    Public 入浴用具4 As Boolean
    Public 入浴用具5 As Boolean
    Public 入浴用具6 As Boolean
    Public 入浴用具7 As Boolean
    Public 入浴用具8 As Boolean
    Public 入浴用具_自助具 As Boolean
    Public 入浴用具_自助具_内容 As String
    Public 入浴用具_その他 As Boolean
    Public 入浴用具_その他_内容 As String
    Public 入浴用具_予備1 As Boolean
    Public 入浴用具_予備1_内容 As String
    Public 入浴用具_予備2 As Boolean
    Public 入浴用具_予備2_内容 As String
    Public 入浴用具_予備3 As Boolean
    Public 入浴用具_予備3_内容 As String
    Public 入浴用具_予備4 As Boolean
    Public 入浴用具_予備4_内容 As String
    Public 入浴用具_予備5 As Boolean
    Public 入浴用具_予備5_内容 As String
    ''' <summary>
    ''' Seven hair-washing-place rows: four fixed, その他 and two 予備 rows. With the 8 bathtub rows and
    ''' 15 tool rows they make the 30 option rows on the right half of the sheet.
    ''' </summary>
    Public 洗髪場所1 As Boolean
    Public 洗髪場所2 As Boolean
    Public 洗髪場所3 As Boolean
    Public 洗髪場所4 As Boolean
    Public 洗髪場所_その他 As Boolean
    Public 洗髪場所_その他_内容 As String
    Public 洗髪場所_予備1 As Boolean
    Public 洗髪場所_予備1_内容 As String
    Public 洗髪場所_予備2 As Boolean
    Public 洗髪場所_予備2_内容 As String
    ''' <summary>
    ''' Ten 有/立案 pairs, one per printed problem row (①-⑩). Each list is turned into a 10-element
    ''' array that marks the 有 and 立案 columns.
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
    Public 具体的内容 As String


    ''' <summary>
    ''' Returns a new, empty instance of this same class. Through the interface this is how a blank
    ''' record of this type is obtained for new creation or copying.
    ''' </summary>
    Public Overloads Function Createデータインスタンス() As cデータ_基本 Implements Iデータ_計画書系_新規_複写_関連データ有.Createデータインスタンス
        Return New cデータ_包括的自立支援プログラム_ケアチェック表3
    End Function

    ''' <summary>
    ''' Copies only the user key, registration sequence number and user name from the parent record,
    ''' so the new check sheet belongs to the same assessment. CType throws InvalidCastException if
    ''' ParentData is not an Abstractデータ_アセスメント_包括的自立支援プログラム or derived from it. A Nothing parent
    ''' fails on the first member access.
    ''' </summary>
    Public Overloads Sub SetParamaterTo関連データAt新規作成時(ByVal ParentData As cデータ_基本) Implements Iデータ_計画書系_新規_複写_関連データ有.SetParamaterTo関連データAt新規作成時
        With CType(ParentData, Abstractデータ_アセスメント_包括的自立支援プログラム)
            MyBase.FK_利用者 = .FK_利用者
            MyBase.登録seq番号 = .登録seq番号
            MyBase.利用者氏名 = .利用者氏名
        End With

    End Sub
    ''' <summary>
    ''' GetType reports the object's runtime type even when called through MyBase. A subclass
    ''' instance therefore returns the subclass type, not this class.
    ''' </summary>
    Public Overrides Function GetDataClassType() As System.Type
        Return MyBase.GetType
    End Function
    ''' <summary>
    ''' The parameterless form binds the record to its table name and passes Nothing as the item
    ''' list.
    ''' </summary>
    Public Sub New()
        Me.New(Nothing, "T_アセスメント_包括的自立支援_チェック3")
    End Sub
    ''' <summary>
    ''' Both values are handed straight to the base class, which owns the item list and table name.
    ''' </summary>
    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)
    End Sub

    '''<summary>
    ''' 印刷指示
    ''' </summary>
    ''' <param name="printWidth">印刷幅（ポイント数）</param>
    ''' <param name="KihonData">アセスメントデータ</param>
    Public Overrides Sub PrintKeikakusyo(ByVal printWidth As Integer, ByVal KihonData As cデータ_包括的自立支援プログラム_在宅の検討)
        ' Three captions, set further down, for the vertical labels on the right-hand option
        ' blocks.
        Dim Printカテゴリー, Print機能分類 As String
        Dim top As Integer
        Dim 下段開始位置 As Integer
        Dim LineCount As Integer
        ' Starts with one element and is replaced by MakeSentence's result before use.
        Dim SentenceArray(0) As String
        Dim i As Integer

        ' top is a vertical position until it is reassigned in the 予定 column block. From then on
        ' it holds the horizontal offset 990, which every right-half cell uses as its left.
        top = 100
        Dim PrintDataList As New List(Of c印刷_Cell)
        Dim col As c印刷_Cell
        ' The row height of 50 drives every block height below, as a multiple of it.
        ' cellHeaderFontHeight (30) is passed to the header helper and is also used later as the
        ' row count: 50 × 30 = 1500 is the height of the 30-row check area.
        Dim cellHeight As Integer = 50
        Dim cellHeaderFontHeight As Integer = 30

        ' The title is centered across a 1580-wide frameless cell. The program name below overlaps
        ' its right end at left 1300.
        col = New c印刷_Cell
        PrintDataList.Add(col)
        With col
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 14
            .FontBold = True
            .NoFrame = True
            .Text1 = "ケアチェック表"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .left = 0
            .top = top
            .height = 60
            .width = 1580
        End With

        col = New c印刷_Cell
        PrintDataList.Add(col)
        With col
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = True
            .NoFrame = True
            .Text1 = "包括的自立支援プログラム"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = (0 + 1300)
            .top = top
            .height = 60
            .width = 300
        End With

        ' The section heading sits 100 below the title row. The copy to its right receives the
        ' user name from KihonData, not from this record's own 利用者氏名.
        col = New c印刷_Cell
        PrintDataList.Add(col)
        With col
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = True
            .NoFrame = True
            .Text1 = "３．入浴、清拭に関するケア"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = 0
            .top = top + 100
            .height = 60
            .width = 900
        End With

        col = col.CellCopy(col, PrintDataList, en.印刷セル_コピー方向.右, 1)
        col.Text1 = "要介護者等の氏名：" & KihonData.利用者氏名

        '印刷位置の調整
        top = top + 100

        col = New c印刷_Cell
        PrintDataList.Add(col)
        With col
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            .Text1 = "ケ　ア　の　内　容"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .left = 0
            .top = top + 80
            下段開始位置 = top + 80
            .height = 80
            .width = 720
        End With

        ' Hands the header's top, row height, header font height, the current cell and the cell
        ' list to the shared header routine before the body grid is added.
        Print包括的自立支援Header(下段開始位置, cellHeight, cellHeaderFontHeight, col, PrintDataList)

        ' The thick-framed outlines of the left half, 990 wide. They are an 80-high header band,
        ' then blocks of 2, 15, 4, 2 and 7 rows, one per care category. Their sum of 30 rows
        ' equals the 30 flags per column printed later.
        col = New c印刷_Cell
        PrintDataList.Add(col)
        With col
            .NoFrame = False
            .FrameBold = 10
            .left = 0
            .top = 下段開始位置
            .height = 80
            .width = 720 + 270
        End With

        col = col.CellCopy(col, PrintDataList, en.印刷セル_コピー方向.下, 1)
        col.height = cellHeight * 2

        col = col.CellCopy(col, PrintDataList, en.印刷セル_コピー方向.下, 1)
        col.height = cellHeight * 15

        col = col.CellCopy(col, PrintDataList, en.印刷セル_コピー方向.下, 1)
        col.height = cellHeight * 4

        col = col.CellCopy(col, PrintDataList, en.印刷セル_コピー方向.下, 1)
        col.height = cellHeight * 2

        col = col.CellCopy(col, PrintDataList, en.印刷セル_コピー方向.下, 1)
        col.height = cellHeight * 7


        ' The right-half outlines span 1710 - 990 = 720. They are an 80-high band, then 8, 15 and
        ' 7 rows for bathtub type, bath tools and hair-washing place, again 30 rows in total, so
        ' both halves end at the same line.
        col = New c印刷_Cell
        PrintDataList.Add(col)
        With col
            .NoFrame = False
            .FrameBold = 10
            .left = 0 + 720 + 270
            .top = 下段開始位置
            .height = 80
            .width = 1710 - (720 + 270)
        End With

        col = col.CellCopy(col, PrintDataList, en.印刷セル_コピー方向.下, 1)
        col.height = cellHeight * 8

        col = col.CellCopy(col, PrintDataList, en.印刷セル_コピー方向.下, 1)
        col.height = cellHeight * 15

        col = col.CellCopy(col, PrintDataList, en.印刷セル_コピー方向.下, 1)
        col.height = cellHeight * 7

        ' Category label cells are 200 wide and start just under the 80-high header band, at
        ' 下段開始位置 + 80 = 360. Each copy sets its own height to span that category's rows, and
        ' Text2/Text3 continue the label downward.
        col = New c印刷_Cell
        PrintDataList.Add(col)
        With col
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            .Text1 = "準　　　備"
            .Text2 = "後　始　末"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .left = 0
            .top = 下段開始位置 + 80
            .height = cellHeight * 2
            Dim width As Integer = 200
            .width = width
        End With

        col = col.CellCopy(col, PrintDataList, en.印刷セル_コピー方向.下, 1)
        col.Text1 = "移　　　乗"
        col.Text2 = "　　・　　"
        col.Text3 = "移　　　動"
        col.height = cellHeight * 15

        col = col.CellCopy(col, PrintDataList, en.印刷セル_コピー方向.下, 1)
        col.Text1 = "洗　　　髪"
        col.height = cellHeight * 4

        col = col.CellCopy(col, PrintDataList, en.印刷セル_コピー方向.下, 1)
        col.Text1 = "洗　　　身"
        col.height = cellHeight * 2


        col = col.CellCopy(col, PrintDataList, en.印刷セル_コピー方向.下, 1)
        col.Text1 = "清　　　拭"
        col.Text2 = "　　・　　"
        col.Text3 = "部　分　浴"
        col.height = cellHeight * 7

        ' The 30 single-row item labels sit at left 200 and are 520 wide, ending at 720. Their
        ' order must match the order of the flag arrays below row by row, or marks print against
        ' the wrong item.
        col = New c印刷_Cell
        PrintDataList.Add(col)
        With col
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8
            .NoFrame = False
            .Text1 = "浴室準備"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = (0 + 200)
            .top = 下段開始位置 + 80
            .height = cellHeight
            Dim width As Integer = 720 - 200
            .width = width
        End With

        col = col.CellCopy(col, PrintDataList, en.印刷セル_コピー方向.下, 1)
        col.Text1 = "浴室清掃・後始末"

        col = col.CellCopy(col, PrintDataList, en.印刷セル_コピー方向.下, 1)
        col.Text1 = "浴槽・リフトへの誘導"

        col = col.CellCopy(col, PrintDataList, en.印刷セル_コピー方向.下, 1)
        col.Text1 = "車椅子から浴槽内リフトへ移乗"

        col = col.CellCopy(col, PrintDataList, en.印刷セル_コピー方向.下, 1)
        col.Text1 = "車椅子から浴槽ストレッチャーへ移乗"

        ' The longest labels drop to font size 7. The following row sets 8 again so the smaller
        ' size does not carry on down the chain of copies.
        col = col.CellCopy(col, PrintDataList, en.印刷セル_コピー方向.下, 1)
        col.Text1 = "ストレッチャーから浴槽内リフトへ移乗"
        col.Fontsize = 7

        col = col.CellCopy(col, PrintDataList, en.印刷セル_コピー方向.下, 1)
        col.Text1 = "ストレッチャーから特殊浴槽へ移乗"
        col.Fontsize = 8

        col = col.CellCopy(col, PrintDataList, en.印刷セル_コピー方向.下, 1)
        col.Text1 = "浴槽内リフトからストレッチャーへ移乗"
        col.Fontsize = 7

        col = col.CellCopy(col, PrintDataList, en.印刷セル_コピー方向.下, 1)
        col.Text1 = "浴槽内リフトから車椅子へ移乗"
        col.Fontsize = 8

        col = col.CellCopy(col, PrintDataList, en.印刷セル_コピー方向.下, 1)
        col.Text1 = "特殊浴槽からストレッチャーへ移乗"

        col = col.CellCopy(col, PrintDataList, en.印刷セル_コピー方向.下, 1)
        col.Text1 = "浴槽ストレッチャーから車椅子へ移乗"

        col = col.CellCopy(col, PrintDataList, en.印刷セル_コピー方向.下, 1)
        col.Text1 = "抱える、抱き上げる、背負う"

        col = col.CellCopy(col, PrintDataList, en.印刷セル_コピー方向.下, 1)
        col.Text1 = "浴槽外から浴槽内へ移乗"

        col = col.CellCopy(col, PrintDataList, en.印刷セル_コピー方向.下, 1)
        col.Text1 = "浴槽内から浴槽外へ移乗"

        col = col.CellCopy(col, PrintDataList, en.印刷セル_コピー方向.下, 1)
        col.Text1 = "浴槽内への移動の介助"

        col = col.CellCopy(col, PrintDataList, en.印刷セル_コピー方向.下, 1)
        col.Text1 = "リフトの操作"

        col = col.CellCopy(col, PrintDataList, en.印刷セル_コピー方向.下, 1)
        col.Text1 = "浴室内の見守り"

        col = col.CellCopy(col, PrintDataList, en.印刷セル_コピー方向.下, 1)
        col.Text1 = "洗髪の必要物品準備"

        col = col.CellCopy(col, PrintDataList, en.印刷セル_コピー方向.下, 1)
        col.Text1 = "洗髪の使用物品後始末"

        col = col.CellCopy(col, PrintDataList, en.印刷セル_コピー方向.下, 1)
        col.Text1 = "洗髪一部介助"


        col = col.CellCopy(col, PrintDataList, en.印刷セル_コピー方向.下, 1)
        col.Text1 = "洗髪全介助"

        col = col.CellCopy(col, PrintDataList, en.印刷セル_コピー方向.下, 1)
        col.Text1 = "洗身一部介助"

        col = col.CellCopy(col, PrintDataList, en.印刷セル_コピー方向.下, 1)
        col.Text1 = "洗身全介助"

        col = col.CellCopy(col, PrintDataList, en.印刷セル_コピー方向.下, 1)
        col.Text1 = "身体清潔の必要物品準備"

        col = col.CellCopy(col, PrintDataList, en.印刷セル_コピー方向.下, 1)
        col.Text1 = "身体清潔の使用物品後始末"

        col = col.CellCopy(col, PrintDataList, en.印刷セル_コピー方向.下, 1)
        col.Text1 = "部分清拭"

        col = col.CellCopy(col, PrintDataList, en.印刷セル_コピー方向.下, 1)
        col.Text1 = "全身清拭"

        col = col.CellCopy(col, PrintDataList, en.印刷セル_コピー方向.下, 1)
        col.Text1 = "手指浴、足浴"

        col = col.CellCopy(col, PrintDataList, en.印刷セル_コピー方向.下, 1)
        col.Text1 = "陰部洗浄"

        col = col.CellCopy(col, PrintDataList, en.印刷セル_コピー方向.下, 1)
        col.Text1 = "乾布清拭"

        ' Index order is 0-1 準備後始末, 2-16 移乗移動, 17-20 洗髪, 21-22 洗身 and 23-29 清拭部分浴, the same as the
        ' label rows. Bound 29 with an initializer requires exactly 30 values.
        Dim aryCheck() As Boolean = New Boolean(29) {準備後始末1_提供, 準備後始末2_提供, 移乗移動1_提供, 移乗移動2_提供, 移乗移動3_提供, 移乗移動4_提供, 移乗移動5_提供, 移乗移動6_提供, 移乗移動7_提供, 移乗移動8_提供, 移乗移動9_提供, 移乗移動10_提供, 移乗移動11_提供, 移乗移動12_提供, 移乗移動13_提供, 移乗移動14_提供, 移乗移動15_提供, 洗髪1_提供, 洗髪2_提供, 洗髪3_提供, 洗髪4_提供, 洗身1_提供, 洗身2_提供, 清拭部分浴1_提供, 清拭部分浴2_提供, 清拭部分浴3_提供, 清拭部分浴4_提供, 清拭部分浴5_提供, 清拭部分浴6_提供, 清拭部分浴7_提供}
        ' The 提供 column is 90 wide at left 720, directly right of the labels. Row 0 is built
        ' explicitly so it starts on the first label row; the loop supplies rows 1 to 29.
        col = New c印刷_Cell
        PrintDataList.Add(col)
        With col
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            If aryCheck(0) = True Then
                .Text1 = "○"
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .left = (0 + 200 + (720 - 200))
            .top = 下段開始位置 + 80
            .height = cellHeight
            .width = 90
        End With

        ' Each pass adds the next row beneath the previous one and writes ○ only when that flag is
        ' True.
        For i = 1 To aryCheck.Length - 1
            col = col.CellCopy(col, PrintDataList, en.印刷セル_コピー方向.下, 1)
            If aryCheck(i) = True Then
                col.Text1 = "○"
            End If
        Next

        ' The 家族 column repeats the pattern one column to the right, at 720 + 90 = 810.
        aryCheck = New Boolean(29) {準備後始末1_家族, 準備後始末2_家族, 移乗移動1_家族, 移乗移動2_家族, 移乗移動3_家族, 移乗移動4_家族, 移乗移動5_家族, 移乗移動6_家族, 移乗移動7_家族, 移乗移動8_家族, 移乗移動9_家族, 移乗移動10_家族, 移乗移動11_家族, 移乗移動12_家族, 移乗移動13_家族, 移乗移動14_家族, 移乗移動15_家族, 洗髪1_家族, 洗髪2_家族, 洗髪3_家族, 洗髪4_家族, 洗身1_家族, 洗身2_家族, 清拭部分浴1_家族, 清拭部分浴2_家族, 清拭部分浴3_家族, 清拭部分浴4_家族, 清拭部分浴5_家族, 清拭部分浴6_家族, 清拭部分浴7_家族}
        col = New c印刷_Cell
        PrintDataList.Add(col)
        With col
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            If aryCheck(0) = True Then
                .Text1 = "○"
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .left = (0 + 200 + (720 - 200) + 90)
            .top = 下段開始位置 + 80
            .height = cellHeight
            .width = 90
        End With

        For i = 1 To aryCheck.Length - 1
            col = col.CellCopy(col, PrintDataList, en.印刷セル_コピー方向.下, 1)
            If aryCheck(i) = True Then
                col.Text1 = "○"
            End If
        Next

        ' The 予定 column sits at 200 + 520 + 90 + 90 + 10 = 910 and is 80 wide, so it ends at 990,
        ' the left/right split.
        aryCheck = New Boolean(29) {準備後始末1_予定, 準備後始末2_予定, 移乗移動1_予定, 移乗移動2_予定, 移乗移動3_予定, 移乗移動4_予定, 移乗移動5_予定, 移乗移動6_予定, 移乗移動7_予定, 移乗移動8_予定, 移乗移動9_予定, 移乗移動10_予定, 移乗移動11_予定, 移乗移動12_予定, 移乗移動13_予定, 移乗移動14_予定, 移乗移動15_予定, 洗髪1_予定, 洗髪2_予定, 洗髪3_予定, 洗髪4_予定, 洗身1_予定, 洗身2_予定, 清拭部分浴1_予定, 清拭部分浴2_予定, 清拭部分浴3_予定, 清拭部分浴4_予定, 清拭部分浴5_予定, 清拭部分浴6_予定, 清拭部分浴7_予定}
        col = New c印刷_Cell
        PrintDataList.Add(col)
        With col
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            If aryCheck(0) = True Then
                .Text1 = "○"
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .left = (0 + 200 + (720 - 200) + 90 + 90 + 10)
            ' Reuses top to hold 910 + 80 = 990, the left edge of the right half. All right-half
            ' left positions below are computed from it.
            top = (0 + 200 + (720 - 200) + 90 + 90 + 10 + 80)
            .top = 下段開始位置 + 80
            .height = cellHeight
            .width = 80
        End With

        For i = 1 To aryCheck.Length - 1
            col = col.CellCopy(col, PrintDataList, en.印刷セル_コピー方向.下, 1)
            If aryCheck(i) = True Then
                col.Text1 = "○"
            End If
        Next

        ' Captions for the three right-hand blocks, printed as stacked lines down the block's left
        ' edge.
        Dim strContent As String
        strContent = "浴槽の種類"
        Printカテゴリー = "入浴用具"
        Print機能分類 = "洗髪の場所"

        Dim AryContent() As String

        ' Called with a width of 1, and the result is read from index 1 onward. ReDim Preserve to
        ' 5 guarantees that indexes 1 to 5 exist for the loop. Missing lines stay Nothing, and
        ' anything past index 5 is dropped.
        AryContent = m印刷処理.MakeSentence(strContent, 1, vbNewLine, False)
        ReDim Preserve AryContent(5)

        ' Copied in place and then fully repositioned: top 360 + 10 = 370 and left 990 + 10 =
        ' 1000. Frameless 35-high lines mean five lines take 175, inside the 8-row (400) bathtub
        ' block.
        col = col.CellCopy(col, PrintDataList, en.印刷セル_コピー方向.同位置, 1)
        With col
            .Text1 = AryContent(1)
            .FontName = "ＭＳ ゴシック"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Fontsize = 10
            .height = 35
            .top = (下段開始位置 + 80 + 10)
            .left = (top + 10)
            .NoFrame = True
        End With

        LineCount = 2
        Do
            col = col.CellCopy(col, PrintDataList, en.印刷セル_コピー方向.下, 1)
            col.Text1 = AryContent(LineCount)
            LineCount += 1
        Loop Until LineCount > 5


        AryContent = m印刷処理.MakeSentence(Printカテゴリー, 1, vbNewLine, False)
        ReDim Preserve AryContent(5)
        col = col.CellCopy(col, PrintDataList, en.印刷セル_コピー方向.同位置, 1)
        With col
            .Text1 = AryContent(1)
            .FontName = "ＭＳ ゴシック"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Fontsize = 10
            .height = 35
            ' The tool caption starts 8 rows (400) lower, at the top of the 15-row tool block.
            .top = (下段開始位置 + 80 + 10 + (cellHeight * 8))
            .left = (top + 10)
            .NoFrame = True
        End With

        LineCount = 2
        Do
            col = col.CellCopy(col, PrintDataList, en.印刷セル_コピー方向.下, 1)
            col.Text1 = AryContent(LineCount)
            LineCount += 1
        Loop Until LineCount > 5


        AryContent = m印刷処理.MakeSentence(Print機能分類, 1, vbNewLine, False)
        ReDim Preserve AryContent(5)
        col = col.CellCopy(col, PrintDataList, en.印刷セル_コピー方向.同位置, 1)
        With col
            .Text1 = AryContent(1)
            .FontName = "ＭＳ ゴシック"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Fontsize = 10
            .height = 35
            ' The place caption starts 8 + 15 = 23 rows (1150) lower, at the top of the 7-row
            ' place block.
            .top = (下段開始位置 + 80 + 10 + (cellHeight * 23))
            .left = (top + 10)
            .NoFrame = True
        End With

        LineCount = 2
        Do
            col = col.CellCopy(col, PrintDataList, en.印刷セル_コピー方向.下, 1)
            col.Text1 = AryContent(LineCount)
            LineCount += 1
        Loop Until LineCount > 5

        ' The option labels start at 990 + 80 = 1070 and are 520 wide, leaving an 80-wide strip on
        ' the left for the captions. The 30 rows below run in the same order as the option flag
        ' array.
        col = New c印刷_Cell
        PrintDataList.Add(col)
        With col
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8
            .NoFrame = False
            .Text1 = "一般浴槽"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = (top + 80)
            .top = (下段開始位置 + 80)
            .height = cellHeight
            Dim width As Integer = 720 - 200
            .width = width
        End With

        col = col.CellCopy(col, PrintDataList, en.印刷セル_コピー方向.下, 1)
        col.Text1 = "臥床式特殊浴槽"

        col = col.CellCopy(col, PrintDataList, en.印刷セル_コピー方向.下, 1)
        col.Text1 = "座位式特殊浴槽"

        col = col.CellCopy(col, PrintDataList, en.印刷セル_コピー方向.下, 1)
        col.Text1 = "簡易浴槽"

        col = col.CellCopy(col, PrintDataList, en.印刷セル_コピー方向.下, 1)
        col.Text1 = "移動入浴車浴槽"

        col = col.CellCopy(col, PrintDataList, en.印刷セル_コピー方向.下, 1)
        ' Concatenating with & turns a Nothing 内容 into an empty string, so the row prints as just
        ' the prefix.
        col.Text1 = "その他:" & 浴槽の種類_その他_内容

        col = col.CellCopy(col, PrintDataList, en.印刷セル_コピー方向.下, 1)
        col.Text1 = "シャワーのみ"

        col = col.CellCopy(col, PrintDataList, en.印刷セル_コピー方向.下, 1)
        col.Text1 = "入浴しない"

        col = col.CellCopy(col, PrintDataList, en.印刷セル_コピー方向.下, 1)
        col.Text1 = "シャンプーハット"

        col = col.CellCopy(col, PrintDataList, en.印刷セル_コピー方向.下, 1)
        col.Text1 = "浴槽用チェアー"

        col = col.CellCopy(col, PrintDataList, en.印刷セル_コピー方向.下, 1)
        col.Text1 = "シャワーチェアー"

        col = col.CellCopy(col, PrintDataList, en.印刷セル_コピー方向.下, 1)
        col.Text1 = "滑り止めマット"

        col = col.CellCopy(col, PrintDataList, en.印刷セル_コピー方向.下, 1)
        col.Text1 = "バスボード"

        col = col.CellCopy(col, PrintDataList, en.印刷セル_コピー方向.下, 1)
        col.Text1 = "入浴担架"

        col = col.CellCopy(col, PrintDataList, en.印刷セル_コピー方向.下, 1)
        col.Text1 = "入浴用懸吊式リフト"

        col = col.CellCopy(col, PrintDataList, en.印刷セル_コピー方向.下, 1)
        col.Text1 = "入浴用台座式リフト"

        col = col.CellCopy(col, PrintDataList, en.印刷セル_コピー方向.下, 1)
        col.Text1 = "自助具:" & 入浴用具_自助具_内容

        col = col.CellCopy(col, PrintDataList, en.印刷セル_コピー方向.下, 1)
        col.Text1 = "その他:" & 入浴用具_その他_内容

        col = col.CellCopy(col, PrintDataList, en.印刷セル_コピー方向.下, 1)
        col.Text1 = 入浴用具_予備1_内容

        col = col.CellCopy(col, PrintDataList, en.印刷セル_コピー方向.下, 1)
        col.Text1 = 入浴用具_予備2_内容

        col = col.CellCopy(col, PrintDataList, en.印刷セル_コピー方向.下, 1)
        col.Text1 = 入浴用具_予備3_内容

        col = col.CellCopy(col, PrintDataList, en.印刷セル_コピー方向.下, 1)
        col.Text1 = 入浴用具_予備4_内容

        col = col.CellCopy(col, PrintDataList, en.印刷セル_コピー方向.下, 1)
        col.Text1 = 入浴用具_予備5_内容

        col = col.CellCopy(col, PrintDataList, en.印刷セル_コピー方向.下, 1)
        col.Text1 = "浴室（入浴時）"

        col = col.CellCopy(col, PrintDataList, en.印刷セル_コピー方向.下, 1)
        col.Text1 = "洗面所"

        col = col.CellCopy(col, PrintDataList, en.印刷セル_コピー方向.下, 1)
        col.Text1 = "ベッドの上"

        col = col.CellCopy(col, PrintDataList, en.印刷セル_コピー方向.下, 1)
        col.Text1 = "布団の上"

        col = col.CellCopy(col, PrintDataList, en.印刷セル_コピー方向.下, 1)
        col.Text1 = "その他：" & 洗髪場所_その他_内容

        col = col.CellCopy(col, PrintDataList, en.印刷セル_コピー方向.下, 1)
        col.Text1 = 洗髪場所_予備1_内容

        col = col.CellCopy(col, PrintDataList, en.印刷セル_コピー方向.下, 1)
        col.Text1 = 洗髪場所_予備2_内容

        ' Index order is 0-7 bathtub (その他 at 5), 8-22 tools and 23-29 places, matching the option
        ' rows above one to one.
        aryCheck = New Boolean(29) {浴槽の種類1, 浴槽の種類2, 浴槽の種類3, 浴槽の種類4, 浴槽の種類5, 浴槽の種類_その他, 浴槽の種類6, 浴槽の種類7, 入浴用具1, 入浴用具2, 入浴用具3, 入浴用具4, 入浴用具5, 入浴用具6, 入浴用具7, 入浴用具8, 入浴用具_自助具, 入浴用具_その他, 入浴用具_予備1, 入浴用具_予備2, 入浴用具_予備3, 入浴用具_予備4, 入浴用具_予備5, 洗髪場所1, 洗髪場所2, 洗髪場所3, 洗髪場所4, 洗髪場所_その他, 洗髪場所_予備1, 洗髪場所_予備2}
        ' The option mark column sits at 1070 + 520 = 1590 and is 120 wide, ending at 1710, the
        ' full table width.
        col = New c印刷_Cell
        PrintDataList.Add(col)
        With col
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            If aryCheck(0) = True Then
                .Text1 = "○"
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .left = (top + 80 + (720 - 200))
            .top = 下段開始位置 + 80
            .height = cellHeight
            .width = 120
        End With

        For i = 1 To aryCheck.Length - 1
            col = col.CellCopy(col, PrintDataList, en.印刷セル_コピー方向.下, 1)
            If aryCheck(i) = True Then
                col.Text1 = "○"
            End If
        Next

        ' The problem section starts right after the 30 check rows: 280 + 80 + 50 × 30 = 1860. Its
        ' title is a full-width 40-high band.
        col = New c印刷_Cell
        PrintDataList.Add(col)
        With col
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            .Text1 = "要介護者等の健康上や生活上の問題点および解決すべき課題等"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .left = (0)
            .top = (下段開始位置 + 80 + (cellHeight * cellHeaderFontHeight))
            .height = 40
            .width = 1710
        End With

        ' The sub-header splits the 1710 width into 540 + 80 + 120 + 970. The 有 and 立案 mark
        ' columns below reuse those same offsets.
        col = col.CellCopy(col, PrintDataList, en.印刷セル_コピー方向.下, 1)
        col.Text1 = "問題点や解決すべき課題等"
        col.width = 540

        col = col.CellCopy(col, PrintDataList, en.印刷セル_コピー方向.右, 1)
        col.Text1 = "有"
        col.width = 80

        col = col.CellCopy(col, PrintDataList, en.印刷セル_コピー方向.右, 1)
        col.Text1 = "立案"
        col.width = 120

        col = col.CellCopy(col, PrintDataList, en.印刷セル_コピー方向.右, 1)
        col.Text1 = "具体的内容／対応するケア項目"
        col.width = 970

        ' A single framed area below the 具体的内容 heading, (50 + 10) × 10 = 600 high, covering the
        ' ten 60-high problem rows.
        col = col.CellCopy(col, PrintDataList, en.印刷セル_コピー方向.下, 1)
        col.Text1 = ""
        col.height = (cellHeight + 10) * 10


        ' Thick outlines over the lower section: an 80-high band over both header rows, then the
        ' 600-high body.
        col = New c印刷_Cell
        PrintDataList.Add(col)
        With col
            .NoFrame = False
            .FrameBold = 10
            .left = 0
            .top = (下段開始位置 + 80 + (cellHeight * cellHeaderFontHeight))
            .height = 80
            .width = 1710
        End With

        col = col.CellCopy(col, PrintDataList, en.印刷セル_コピー方向.下, 1)
        col.height = (cellHeight + 10) * 10


        SentenceArray = m印刷処理.MakeSentence(具体的内容, 25, vbNewLine, False)
        ReDim Preserve SentenceArray(16)

        ' The text lines start at 1860 + 90 = 1950 and left 540 + 80 + 120 + 10 = 750, inside the
        ' 970-wide content column. Sixteen 30-high lines use 480 of its 600.
        col = col.CellCopy(col, PrintDataList, en.印刷セル_コピー方向.同位置, 1)
        With col
            .Text1 = SentenceArray(1)
            .FontName = "ＭＳ ゴシック"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Fontsize = 10
            .height = 30
            .top = ((下段開始位置 + 80 + (cellHeight * cellHeaderFontHeight)) + 90)
            .left = ((0 + 540 + 80 + 120) + 10)
            .NoFrame = True
        End With


        LineCount = 2
        Do
            col = col.CellCopy(col, PrintDataList, en.印刷セル_コピー方向.下, 1)
            col.Text1 = SentenceArray(LineCount)
            LineCount += 1
        Loop Until LineCount > 16


        ' The ten problem labels start under both 40-high header rows, at 1860 + 80 = 1940. Each
        ' is 60 high, so they end at 2540, level with the content area.
        col = New c印刷_Cell
        PrintDataList.Add(col)
        With col
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8
            .NoFrame = False
            .Text1 = "①本人の訴えや希望"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = 0
            .top = (下段開始位置 + 80 + (cellHeight * cellHeaderFontHeight) + 80)
            .height = cellHeight + 10
            .width = 540
        End With

        col = col.CellCopy(col, PrintDataList, en.印刷セル_コピー方向.下, 1)
        col.Text1 = "②家族の訴えや希望"

        col = col.CellCopy(col, PrintDataList, en.印刷セル_コピー方向.下, 1)
        col.Text1 = "③医療面での指示・管理等"

        col = col.CellCopy(col, PrintDataList, en.印刷セル_コピー方向.下, 1)
        col.Text1 = "④代替ケアの可能性"

        col = col.CellCopy(col, PrintDataList, en.印刷セル_コピー方向.下, 1)
        col.Text1 = "⑤移乗・移動面での問題等"

        col = col.CellCopy(col, PrintDataList, en.印刷セル_コピー方向.下, 1)
        col.Text1 = "⑥洗身動作面での問題等"

        col = col.CellCopy(col, PrintDataList, en.印刷セル_コピー方向.下, 1)
        col.Text1 = "⑦洗髪動作面での問題等"

        col = col.CellCopy(col, PrintDataList, en.印刷セル_コピー方向.下, 1)
        col.Text1 = "⑧入浴回数面での問題等"

        col = col.CellCopy(col, PrintDataList, en.印刷セル_コピー方向.下, 1)
        col.Text1 = "⑨身体の清潔面での問題等"

        col = col.CellCopy(col, PrintDataList, en.印刷セル_コピー方向.下, 1)
        col.Text1 = "⑩その他の問題等"

        ' The ten 有 flags are marked in the 80-wide column at 540, one row per problem label.
        aryCheck = New Boolean(9) {問題課題_有_1, 問題課題_有_2, 問題課題_有_3, 問題課題_有_4, 問題課題_有_5, 問題課題_有_6, 問題課題_有_7, 問題課題_有_8, 問題課題_有_9, 問題課題_有_10}
        col = New c印刷_Cell
        PrintDataList.Add(col)
        With col
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            If aryCheck(0) = True Then
                .Text1 = "○"
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .left = (0 + 540)
            .top = (下段開始位置 + 80 + (cellHeight * cellHeaderFontHeight) + 80)
            .height = cellHeight + 10
            .width = 80
        End With

        For i = 1 To aryCheck.Length - 1
            col = col.CellCopy(col, PrintDataList, en.印刷セル_コピー方向.下, 1)
            If aryCheck(i) = True Then
                col.Text1 = "○"
            End If
        Next

        ' The 立案 flags are marked in the 120-wide column at 620, ending where the content column
        ' begins.
        aryCheck = New Boolean(9) {問題課題_立案_1, 問題課題_立案_2, 問題課題_立案_3, 問題課題_立案_4, 問題課題_立案_5, 問題課題_立案_6, 問題課題_立案_7, 問題課題_立案_8, 問題課題_立案_9, 問題課題_立案_10}
        col = New c印刷_Cell
        PrintDataList.Add(col)
        With col
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            If aryCheck(0) = True Then
                .Text1 = "○"
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .left = (0 + 540 + 80)
            .top = (下段開始位置 + 80 + (cellHeight * cellHeaderFontHeight) + 80)
            .height = cellHeight + 10
            .width = 120
        End With

        For i = 1 To aryCheck.Length - 1
            col = col.CellCopy(col, PrintDataList, en.印刷セル_コピー方向.下, 1)
            If aryCheck(i) = True Then
                col.Text1 = "○"
            End If
        Next

        ' The footnote sits 10 below the problem grid: 1860 + 80 + 600 + 10 = 2550.
        col = New c印刷_Cell
        PrintDataList.Add(col)
        With col
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .NoFrame = True
            .Text1 = " ※代替ケアとは、自立支援あるいはＱＯＬ向上のために、他のケアの導入を検討。"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = 0
            .top = (下段開始位置 + 80 + (cellHeight * cellHeaderFontHeight) + 80 + ((cellHeight + 10) * 10) + 10)
            .height = 40
            .width = 1710
        End With

        '印刷指示
        m印刷処理.PrintDataListOfList.Add(PrintDataList)
    End Sub
End Class
