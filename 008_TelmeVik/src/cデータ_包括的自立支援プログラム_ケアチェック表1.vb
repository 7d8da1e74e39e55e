' Holds one meal and fluid intake care check record as public Boolean and String fields, and lays
' it out as a single printed page. A new record is filled from a parent assessment through
' SetParamaterTo関連データAt新規作成時, which copies the user key, registration sequence number and user's
' name. Createデータインスタンス hands out empty records bound to the fixed table name. PrintKeikakusyo
' turns the fields into c印刷_Cell objects at absolute coordinates: a title block, a 27-row care
' item table with three mark columns, a 27-row meal detail table on the right, and a 13-row
' problem section with free text. Most cells are made by CellCopy from the cell before, so the
' order of statements fixes where each cell lands, and the finished list is queued on m印刷処理 as one
' page.
Imports FcReports

Public Class cデータ_包括的自立支援プログラム_ケアチェック表1
    Inherits Abstractデータ_アセスメント_包括的自立支援プログラム
    Implements Iデータ_計画書系_新規_複写_関連データ有

    ''' <summary>
    ''' This returns a new empty record built by the parameterless constructor, which is bound to
    ''' the check table 1 table.
    ''' </summary>
    Public Function Createデータインスタンス() As cデータ_基本 Implements Iデータ_計画書系_新規_複写_関連データ有.Createデータインスタンス

        Return New cデータ_包括的自立支援プログラム_ケアチェック表1()

    End Function

    ''' <summary>
    ''' The parent must be an Abstractデータ_アセスメント_包括的自立支援プログラム, or DirectCast throws
    ''' InvalidCastException. With a Nothing parent, the first member read throws
    ''' NullReferenceException.
    ''' </summary>
    Public Sub SetParamaterTo関連データAt新規作成時(ByVal ParentData As cデータ_基本) Implements Iデータ_計画書系_新規_複写_関連データ有.SetParamaterTo関連データAt新規作成時
        With DirectCast(ParentData, Abstractデータ_アセスメント_包括的自立支援プログラム)

            ' A new record takes the user key, the registration sequence number and the user's
            ' name from the parent assessment, so it belongs to the same user entry.
            Me.FK_利用者 = .FK_利用者

            Me.登録seq番号 = .登録seq番号
            Me.利用者氏名 = .利用者氏名

        End With

    End Sub

    ''' <summary>
    ''' This returns the runtime type, so a derived class reports its own type and not this one.
    ''' </summary>
    Public Overrides Function GetDataClassType() As System.Type
        Return Me.GetType
    End Function
#Region " 空アイテム生成 "
    ''' <summary>
    ''' Createデータインスタンス calls this constructor, so every record it returns carries the table name
    ''' given here.
    ''' </summary>
    Public Sub New()
        ' There is no item list yet; only the table name is fixed for an empty record.
        MyBase.New(Nothing, "T_アセスメント_包括的自立支援_チェック1")

    End Sub

#End Region
    ''' <summary>
    ''' Both arguments go straight to the base class, so the table name is whatever the caller
    ''' passes, not the fixed one used by the parameterless constructor.
    ''' </summary>
    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)
    End Sub
#Region "プロパティ定義"

    ''' <summary>
    ''' 包括的自立支援プログラム_ケアチェック表1
    ''' </summary>
    Public 調理_1_提供, 調理_1_家族, 調理_1_予定 As Boolean
    ''' <summary>
    ''' Each care item has three flags: 提供, 家族 and 予定. PrintKeikakusyo gathers each kind into its
    ''' own array in declaration order and prints a ○ in the matching column for every True flag.
    ''' Adding an item here therefore also needs a label row and an entry in all three arrays.
    ''' </summary>
    Public 準備後始末1_提供, 準備後始末1_家族, 準備後始末1_予定 As Boolean
    Public 準備後始末2_提供, 準備後始末2_家族, 準備後始末2_予定 As Boolean
    Public 準備後始末3_提供, 準備後始末3_家族, 準備後始末3_予定 As Boolean
    Public 準備後始末4_提供, 準備後始末4_家族, 準備後始末4_予定 As Boolean
    Public 準備後始末5_提供, 準備後始末5_家族, 準備後始末5_予定 As Boolean
    ''' <summary>
    ''' The eight 摂取介助 items fill the 8-row 食事等の摂取介助 group of the left table. 経口流動食 takes 3 rows,
    ''' and 経管栄養 and 輸液輸血 take 5 each.
    ''' </summary>
    Public 摂取介助1_提供, 摂取介助1_家族, 摂取介助1_予定 As Boolean
    Public 摂取介助2_提供, 摂取介助2_家族, 摂取介助2_予定 As Boolean
    Public 摂取介助3_提供, 摂取介助3_家族, 摂取介助3_予定 As Boolean
    Public 摂取介助4_提供, 摂取介助4_家族, 摂取介助4_予定 As Boolean
    Public 摂取介助5_提供, 摂取介助5_家族, 摂取介助5_予定 As Boolean
    Public 摂取介助6_提供, 摂取介助6_家族, 摂取介助6_予定 As Boolean
    Public 摂取介助7_提供, 摂取介助7_家族, 摂取介助7_予定 As Boolean
    Public 摂取介助8_提供, 摂取介助8_家族, 摂取介助8_予定 As Boolean
    Public 経口流動食1_提供, 経口流動食1_家族, 経口流動食1_予定 As Boolean
    Public 経口流動食2_提供, 経口流動食2_家族, 経口流動食2_予定 As Boolean
    Public 経口流動食3_提供, 経口流動食3_家族, 経口流動食3_予定 As Boolean
    Public 経管栄養1_提供, 経管栄養1_家族, 経管栄養1_予定 As Boolean
    Public 経管栄養2_提供, 経管栄養2_家族, 経管栄養2_予定 As Boolean
    Public 経管栄養3_提供, 経管栄養3_家族, 経管栄養3_予定 As Boolean
    Public 経管栄養4_提供, 経管栄養4_家族, 経管栄養4_予定 As Boolean
    Public 経管栄養5_提供, 経管栄養5_家族, 経管栄養5_予定 As Boolean
    Public 輸液輸血1_提供, 輸液輸血1_家族, 輸液輸血1_予定 As Boolean
    Public 輸液輸血2_提供, 輸液輸血2_家族, 輸液輸血2_予定 As Boolean
    Public 輸液輸血3_提供, 輸液輸血3_家族, 輸液輸血3_予定 As Boolean
    Public 輸液輸血4_提供, 輸液輸血4_家族, 輸液輸血4_予定 As Boolean
    Public 輸液輸血5_提供, 輸液輸血5_家族, 輸液輸血5_予定 As Boolean
    ''' <summary>
    ''' These Boolean choices print as ○ in the right-hand mark column, in the order 食事の場所, 食事の区分,
    ''' 主食, 副食 and 食事用具. Each その他 choice has a matching _内容 string that is appended after its その他
    ''' label.
    ''' </summary>
    Public 食事の場所1, 食事の場所2, 食事の場所3, 食事の場所4, 食事の場所_その他 As Boolean
    Public 食事の場所_その他_内容 As String
    Public 食事の区分1, 食事の区分2, 食事の区分3, 食事の区分4, 食事の区分_その他 As Boolean
    ''' <summary>
    ''' The calorie and gram amounts are kept as text and printed inside brackets after the diet
    ''' name. An empty value prints as four spaces.
    ''' </summary>
    Public 食事の区分3_カロリー As String
    Public 食事の区分4_グラム As String
    Public 食事の区分_その他_内容 As String
    Public 主食1, 主食2, 主食_その他 As Boolean
    Public 主食_その他_内容 As String
    Public 副食1, 副食2, 副食3, 副食_その他 As Boolean
    Public 副食_その他_内容 As String
    ''' <summary>
    ''' 食事用具_自助具 and 食事用具_その他 print their _内容 text after a label. The four 予備 rows below print only
    ''' their own _内容 text.
    ''' </summary>
    Public 食事用具1, 食事用具2, 食事用具3, 食事用具4, 食事用具_自助具, 食事用具_その他 As Boolean
    Public 食事用具_自助具_内容 As String
    Public 食事用具_その他_内容 As String
    Public 食事用具_予備1 As Boolean
    Public 食事用具_予備1_内容 As String
    Public 食事用具_予備2 As Boolean
    Public 食事用具_予備2_内容 As String
    Public 食事用具_予備3 As Boolean
    Public 食事用具_予備3_内容 As String
    Public 食事用具_予備4 As Boolean
    Public 食事用具_予備4_内容 As String
    ''' <summary>
    ''' There are thirteen pairs of flags, one pair for each problem row from ① to ⑬. 有 prints in
    ''' the 80-wide column and 立案 in the 120-wide column beside it.
    ''' </summary>
    Public 問題課題_有_1, 問題課題_立案_1 As Boolean
    Public 問題課題_有_2, 問題課題_立案_2 As Boolean
    Public 問題課題_有_3, 問題課題_立案_3 As Boolean
    Public 問題課題_有_4, 問題課題_立案_4 As Boolean
    Public 問題課題_有_5, 問題課題_立案_5 As Boolean
    Public 問題課題_有_6, 問題課題_立案_6 As Boolean
    Public 問題課題_有_7, 問題課題_立案_7 As Boolean
    Public 問題課題_有_8, 問題課題_立案_8 As Boolean
    Public 問題課題_有_9, 問題課題_立案_9 As Boolean
    Public 問題課題_有_10, 問題課題_立案_10 As Boolean
    Public 問題課題_有_11, 問題課題_立案_11 As Boolean
    Public 問題課題_有_12, 問題課題_立案_12 As Boolean
    Public 問題課題_有_13, 問題課題_立案_13 As Boolean
    ''' <summary>
    ''' This free text is printed in the right part of the problem section, broken at width 25 and
    ''' cut to 16 lines.
    ''' </summary>
    Public 具体的内容 As String
#End Region

    ''' <summary>
    ''' Builds every cell of the page in one pass and hands the list to m印刷処理 at the end.
    ''' Coordinates are absolute, and the page is 1710 wide. KihonData is read only for the user's
    ''' name in the heading line; all other content comes from this record's fields.
    ''' </summary>
    Public Overrides Sub PrintKeikakusyo(ByVal printWidth As Integer, ByVal KihonData As cデータ_包括的自立支援プログラム_在宅の検討)

        ' These locals hold the five right-hand block headings as plain text. MakeSentence takes
        ' them later, and its result is printed one element per row in the narrow heading boxes.
        Dim 食事の場所, 食事の区分, 主食, 副食, 食事用具 As String
        食事の場所 = "食事の場所"
        食事の区分 = "食事の区分"
        主食 = "主食"
        副食 = "副食"
        食事用具 = "食事用具"

        ' The array is replaced by each MakeSentence result before use. Index 0 is never printed.
        Dim tokurokuStr() As String = {""}
        ' One counter serves every loop in the method. Each loop sets it from its own start value,
        ' so no value carries over between loops.
        Dim i As Integer

        ' tmpLeftP is never assigned, so it stays 0 in every x position. tmpTopP starts at 0 and
        ' is later moved to the table top.
        Dim tmpTopP, tmpLeftP, tmpWidthP, Tcount As Integer
        ' TcountS is set once, to the right edge of the 予定 column, and becomes the left edge of
        ' the whole right-hand table.
        Dim TcountS As Integer
        tmpTopP = 0

        '○１ページ目
        Dim topMargin, leftMargin, rowHeight, textheight As Integer
        topMargin = 100         '(1p目の)上下の読み
        leftMargin = 0          '(1p目の)左の余白
        rowHeight = 50          '行の高さ
        ' Despite its name, textheight is used only as a row count. rowHeight * textheight = 50 *
        ' 27 = 1350 is the height of the 27 care rows, which places the problem section directly
        ' below both tables.
        textheight = 27
        Dim PrintDataList As New List(Of c印刷_Cell)
        Dim PrintData As New c印刷_Cell()
        PrintDataList.Add(PrintData)

        ''タイトル
        With PrintData
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 14
            .FontBold = True
            .NoFrame = True
            ' The title is centred across a 1580-wide cell that starts at the left margin.
            .Text1 = "ケアチェック表"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .left = tmpLeftP + leftMargin
            .top = tmpTopP + topMargin
            .height = 60
            .width = 1580
        End With

        PrintData = New c印刷_Cell
        PrintDataList.Add(PrintData)
        With PrintData
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = True
            .NoFrame = True
            .Text1 = "包括的自立支援プログラム"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            ' The program name shares the title's line and sits inside its right end, running from
            ' x = 1300 to 1600.
            .left = tmpLeftP + leftMargin + 1300
            .top = tmpTopP + topMargin
            .height = 60
            .width = 300
        End With
        ''1.食事、水分取得等に関するケア
        PrintData = New c印刷_Cell
        PrintDataList.Add(PrintData)
        With PrintData
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = True
            .NoFrame = True
            .Text1 = "１．食事、水分取得等に関するケア"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = tmpLeftP + leftMargin
            ' The section heading goes 100 below the title, at y = 200.
            .top = tmpTopP + topMargin + 100
            .height = 60
            .width = 900
        End With
        ' The copy sits to the right of the 900-wide section heading, so the name starts at x =
        ' 900. The name comes from KihonData, not from this record.
        PrintData = PrintData.CellCopy(PrintData, PrintDataList, en.印刷セル_コピー方向.右, 1)
        PrintData.Text1 = "要介護者等の氏名：" & KihonData.利用者氏名

        ''見出し
        '1.ケアの内容
        tmpTopP = tmpTopP + 100
        PrintData = New c印刷_Cell
        PrintDataList.Add(PrintData)
        With PrintData
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            .Text1 = "ケ　ア　の　内　容"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .left = tmpLeftP + leftMargin
            .top = tmpTopP + topMargin + 80
            ' From here on tmpTopP is the table top: 0 + 100 + 100 + 80 = 280. The 80-high heading
            ' sits there and the body rows start at tmpTopP + 80 = 360.
            tmpTopP = tmpTopP + topMargin + 80
            .height = 80
            ' tmpWidthP = 720 is the combined width of the group label column and the item text
            ' column (200 + 520). Every later x for the mark columns is computed from it.
            tmpWidthP = 720
            .width = tmpWidthP
        End With
        ' This runs after tmpTopP has been moved to the table top, which the frame cells below
        ' also use.
        Call Print包括的自立支援Header(tmpTopP, rowHeight, textheight, PrintData, PrintDataList)

        ''罫線
        PrintData = New c印刷_Cell
        ' This bold frame and its copies outline the left table in blocks: first the 80-high
        ' heading, then one block per care group. Its width of 990 spans the label column, the
        ' text column and all three mark columns: 200 + 520 + 90 + 90 + 10 + 80.
        PrintDataList.Add(PrintData)
        With PrintData
            .NoFrame = False
            .FrameBold = 10
            .left = tmpLeftP + leftMargin
            .top = tmpTopP
            .height = 80
            .width = tmpWidthP + 270
        End With
        ' Each copy goes below the previous frame and is then resized to its group: 1, 5, 8, 3, 5
        ' and 5 rows, 27 in all. The left frames therefore end at 280 + 80 + 1350 = 1710.
        PrintData = PrintData.CellCopy(PrintData, PrintDataList, en.印刷セル_コピー方向.下, 1)
        PrintData.height = rowHeight * 1
        PrintData = PrintData.CellCopy(PrintData, PrintDataList, en.印刷セル_コピー方向.下, 1)
        PrintData.height = rowHeight * 5
        PrintData = PrintData.CellCopy(PrintData, PrintDataList, en.印刷セル_コピー方向.下, 1)
        PrintData.height = rowHeight * 8
        PrintData = PrintData.CellCopy(PrintData, PrintDataList, en.印刷セル_コピー方向.下, 1)
        PrintData.height = rowHeight * 3
        PrintData = PrintData.CellCopy(PrintData, PrintDataList, en.印刷セル_コピー方向.下, 1)
        PrintData.height = rowHeight * 5
        PrintData = PrintData.CellCopy(PrintData, PrintDataList, en.印刷セル_コピー方向.下, 1)
        PrintData.height = rowHeight * 5

        PrintData = New c印刷_Cell
        PrintDataList.Add(PrintData)
        With PrintData
            .NoFrame = False
            .FrameBold = 10
            ' The right table starts where the left one ends, at x = 990.
            .left = tmpLeftP + leftMargin + tmpWidthP + 270
            .top = tmpTopP
            .height = 80
            ' The right table fills the rest of the 1710 page width: 1710 - 990 = 720.
            .width = 1710 - (tmpWidthP + 270)
        End With
        ' The right block frames are 5, 5, 3, 4 and 10 rows high, matching the 食事Flags groups.
        PrintData = PrintData.CellCopy(PrintData, PrintDataList, en.印刷セル_コピー方向.下, 1)
        PrintData.height = rowHeight * 5
        PrintData = PrintData.CellCopy(PrintData, PrintDataList, en.印刷セル_コピー方向.下, 1)
        PrintData.height = rowHeight * 5
        PrintData = PrintData.CellCopy(PrintData, PrintDataList, en.印刷セル_コピー方向.下, 1)
        PrintData.height = rowHeight * 3
        PrintData = PrintData.CellCopy(PrintData, PrintDataList, en.印刷セル_コピー方向.下, 1)
        PrintData.height = rowHeight * 4
        PrintData = PrintData.CellCopy(PrintData, PrintDataList, en.印刷セル_コピー方向.下, 1)
        PrintData.height = rowHeight * 10

        '表の項目
        '★調理
        PrintData = New c印刷_Cell
        PrintDataList.Add(PrintData)
        With PrintData
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            .Text1 = "調　　　理"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .left = tmpLeftP + leftMargin
            .top = tmpTopP + 80
            .height = rowHeight
            ' Tcount = 200 is the width of the group label column. It is reused as the x offset
            ' and width reduction of the item text column (left 200, width 520).
            Tcount = 200
            .width = Tcount
        End With
        '★準備後始末
        PrintData = PrintData.CellCopy(PrintData, PrintDataList, en.印刷セル_コピー方向.下, 1)
        ' Text2 and Text3 split this label over three lines inside the 250-high cell.
        With PrintData
            .Text1 = "準　　　備"
            .Text2 = "　　・　　"
            .Text3 = "後　始　末"
            .height = rowHeight * 5
        End With
        '★食事等の
        PrintData = PrintData.CellCopy(PrintData, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With PrintData
            .Text1 = "食事等の"
            .Text2 = "摂取介助"
            .height = rowHeight * 8
        End With
        '★経口流動食
        PrintData = PrintData.CellCopy(PrintData, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With PrintData
            .Text1 = "経口流動食"
            .height = rowHeight * 3
        End With
        '★経管栄養
        PrintData = PrintData.CellCopy(PrintData, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With PrintData
            .Text1 = "経管栄養"
            .height = rowHeight * 5
        End With
        '★輸液輸血
        PrintData = PrintData.CellCopy(PrintData, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With PrintData
            .Text1 = "輸　　　液"
            .Text2 = "　　・　　"
            .Text3 = "輸　　　血"
            .height = rowHeight * 5
        End With

        '★調理
        PrintData = New c印刷_Cell
        ' Item labels sit in the second column at x = 200, 520 wide, in a smaller font. Each copy
        ' below is one 50-high row, giving 27 rows in the same order as the flag arrays.
        PrintDataList.Add(PrintData)
        With PrintData
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8
            .NoFrame = False
            .Text1 = "調理(食事を作る)"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = tmpLeftP + leftMargin + Tcount
            .top = tmpTopP + 80
            .height = rowHeight
            .width = tmpWidthP - Tcount
        End With
        '★準備後始末
        PrintData = PrintData.CellCopy(PrintData, PrintDataList, en.印刷セル_コピー方向.下, 1)
        ' The next five rows belong to the 5-row 準備・後始末 group.
        With PrintData
            .Text1 = "食事の準備・配膳等"
        End With
        PrintData = PrintData.CellCopy(PrintData, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With PrintData
            .Text1 = "食事の後始末、下膳"
        End With
        PrintData = PrintData.CellCopy(PrintData, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With PrintData
            .Text1 = "おやつの準備"
        End With
        PrintData = PrintData.CellCopy(PrintData, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With PrintData
            .Text1 = "おやつの後始末、下膳"
        End With
        PrintData = PrintData.CellCopy(PrintData, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With PrintData
            .Text1 = "飲み物の準備"
        End With
        '★食事等の
        PrintData = PrintData.CellCopy(PrintData, PrintDataList, en.印刷セル_コピー方向.下, 1)
        ' Eight rows for the 食事等の摂取介助 group follow from here.
        With PrintData
            .Text1 = "食事中の見守り"
        End With
        PrintData = PrintData.CellCopy(PrintData, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With PrintData
            .Text1 = "食事介助(切る、すりつぶす等)"
        End With
        PrintData = PrintData.CellCopy(PrintData, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With PrintData
            .Text1 = "食事摂取介助"
        End With
        PrintData = PrintData.CellCopy(PrintData, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With PrintData
            .Text1 = "食事摂取・水分量のチェック"
        End With
        PrintData = PrintData.CellCopy(PrintData, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With PrintData
            .Text1 = "おやつ中の見守り"
        End With
        PrintData = PrintData.CellCopy(PrintData, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With PrintData
            .Text1 = "おやつ介助(切る、すりつぶす等)"
        End With
        PrintData = PrintData.CellCopy(PrintData, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With PrintData
            .Text1 = "おやつ摂取介助"
        End With
        PrintData = PrintData.CellCopy(PrintData, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With PrintData
            .Text1 = "飲み物摂取介助"
        End With
        '★経口流動食
        PrintData = PrintData.CellCopy(PrintData, PrintDataList, en.印刷セル_コピー方向.下, 1)
        ' Three rows for 経口流動食 follow.
        With PrintData
            .Text1 = "経口流動食の準備"
        End With
        PrintData = PrintData.CellCopy(PrintData, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With PrintData
            .Text1 = "経口流動食の実施"
        End With
        PrintData = PrintData.CellCopy(PrintData, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With PrintData
            .Text1 = "経口流動食の後始末"
        End With
        '★経管栄養
        PrintData = PrintData.CellCopy(PrintData, PrintDataList, en.印刷セル_コピー方向.下, 1)
        ' Five rows for 経管栄養 follow.
        With PrintData
            .Text1 = "経管栄養(経鼻、胃瘻)"
        End With
        PrintData = PrintData.CellCopy(PrintData, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With PrintData
            .Text1 = "経管栄養の実施"
        End With
        PrintData = PrintData.CellCopy(PrintData, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With PrintData
            .Text1 = "経管栄養の後始末"
        End With
        PrintData = PrintData.CellCopy(PrintData, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With PrintData
            .Text1 = "チューブの交換"
        End With
        PrintData = PrintData.CellCopy(PrintData, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With PrintData
            .Text1 = "チューブの観察"
        End With
        '★輸液輸血
        PrintData = PrintData.CellCopy(PrintData, PrintDataList, en.印刷セル_コピー方向.下, 1)
        ' Five rows for 輸液・輸血 end the 27 item rows at y = 1710.
        With PrintData
            .Text1 = "点滴・ＩＶＨ・輸血の準備"
        End With
        PrintData = PrintData.CellCopy(PrintData, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With PrintData
            .Text1 = "点滴・ＩＶＨ・輸血の実施"
        End With
        PrintData = PrintData.CellCopy(PrintData, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With PrintData
            .Text1 = "点滴・ＩＶＨ・輸血の後始末"
        End With
        PrintData = PrintData.CellCopy(PrintData, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With PrintData
            .Text1 = "点滴・ＩＶＨ・輸血中の観察や調整等"
        End With
        PrintData = PrintData.CellCopy(PrintData, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With PrintData
            .Text1 = "輸液・輸血中の固定等"
        End With

        ' There are 27 flags in the same order as the 27 item labels stacked above, and index 0
        ' goes on the explicitly created first cell. Reordering, adding or dropping a field here
        ' without changing the labels moves every ○ onto the wrong row.
        Dim 提供Flags() As Boolean = {Me.調理_1_提供, Me.準備後始末1_提供, Me.準備後始末2_提供, Me.準備後始末3_提供, Me.準備後始末4_提供, Me.準備後始末5_提供, _
                               Me.摂取介助1_提供, Me.摂取介助2_提供, Me.摂取介助3_提供, Me.摂取介助4_提供, Me.摂取介助5_提供, Me.摂取介助6_提供, Me.摂取介助7_提供, Me.摂取介助8_提供, _
                               Me.経口流動食1_提供, Me.経口流動食2_提供, Me.経口流動食3_提供, Me.経管栄養1_提供, Me.経管栄養2_提供, Me.経管栄養3_提供, Me.経管栄養4_提供, Me.経管栄養5_提供, _
                               Me.輸液輸血1_提供, Me.輸液輸血2_提供, Me.輸液輸血3_提供, Me.輸液輸血4_提供, Me.輸液輸血5_提供}
        PrintData = New c印刷_Cell
        PrintDataList.Add(PrintData)
        With PrintData
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            If 提供Flags(0) Then .Text1 = "○"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            ' This works out to x = 720, directly right of the item text column (200 + 520).
            .left = tmpLeftP + leftMargin + Tcount + (tmpWidthP - Tcount)
            .top = tmpTopP + 80
            .height = rowHeight
            .width = 90
        End With
        ' The loop starts at 1 because index 0 was placed on the cell created above.
        For i = 1 To 提供Flags.Length - 1
            ' Each copy lands one 50-high row lower, so flag i ends up level with item label i.
            PrintData = PrintData.CellCopy(PrintData, PrintDataList, en.印刷セル_コピー方向.下, 1)
            If 提供Flags(i) Then PrintData.Text1 = "○"
        Next
        Dim 家族Flags() As Boolean = {Me.調理_1_家族, Me.準備後始末1_家族, Me.準備後始末2_家族, Me.準備後始末3_家族, Me.準備後始末4_家族, Me.準備後始末5_家族, _
                                    Me.摂取介助1_家族, Me.摂取介助2_家族, Me.摂取介助3_家族, Me.摂取介助4_家族, Me.摂取介助5_家族, Me.摂取介助6_家族, Me.摂取介助7_家族, Me.摂取介助8_家族, _
                                   Me.経口流動食1_家族, Me.経口流動食2_家族, Me.経口流動食3_家族, Me.経管栄養1_家族, Me.経管栄養2_家族, Me.経管栄養3_家族, Me.経管栄養4_家族, Me.経管栄養5_家族, _
                                   Me.輸液輸血1_家族, Me.輸液輸血2_家族, Me.輸液輸血3_家族, Me.輸液輸血4_家族, Me.輸液輸血5_家族}
        ' The 家族 column starts at x = 810, right after the 90-wide 提供 column at 720.
        PrintData = New c印刷_Cell
        PrintDataList.Add(PrintData)
        With PrintData
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            If 家族Flags(0) Then .Text1 = "○"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .left = tmpLeftP + leftMargin + Tcount + (tmpWidthP - Tcount) + 90
            .top = tmpTopP + 80
            .height = rowHeight
            .width = 90
        End With
        ' This column is stacked the same way as the 提供 column, one row per item.
        For i = 1 To 家族Flags.Length - 1
            PrintData = PrintData.CellCopy(PrintData, PrintDataList, en.印刷セル_コピー方向.下, 1)
            If 家族Flags(i) Then PrintData.Text1 = "○"
        Next

        Dim 予定Flags() As Boolean = {Me.調理_1_予定, Me.準備後始末1_予定, Me.準備後始末2_予定, Me.準備後始末3_予定, Me.準備後始末4_予定, Me.準備後始末5_予定, _
                                    Me.摂取介助1_予定, Me.摂取介助2_予定, Me.摂取介助3_予定, Me.摂取介助4_予定, Me.摂取介助5_予定, Me.摂取介助6_予定, Me.摂取介助7_予定, Me.摂取介助8_予定, _
                                   Me.経口流動食1_予定, Me.経口流動食2_予定, Me.経口流動食3_予定, Me.経管栄養1_予定, Me.経管栄養2_予定, Me.経管栄養3_予定, Me.経管栄養4_予定, Me.経管栄養5_予定, _
                                   Me.輸液輸血1_予定, Me.輸液輸血2_予定, Me.輸液輸血3_予定, Me.輸液輸血4_予定, Me.輸液輸血5_予定}
        PrintData = New c印刷_Cell
        PrintDataList.Add(PrintData)
        With PrintData
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            If 予定Flags(0) Then .Text1 = "○"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            ' This is x = 910, which leaves a 10-wide gap after the 家族 column that ends at 900.
            ' TcountS becomes 990, the right edge of this 80-wide column.
            .left = tmpLeftP + leftMargin + Tcount + (tmpWidthP - Tcount) + 90 + 90 + 10
            TcountS = tmpLeftP + leftMargin + Tcount + (tmpWidthP - Tcount) + 90 + 90 + 10 + 80
            .top = tmpTopP + 80
            .height = rowHeight
            .width = 80
        End With
        ' This column is stacked the same way again, one row per item, in the 80-wide column at x
        ' = 910.
        For i = 1 To 予定Flags.Length - 1
            PrintData = PrintData.CellCopy(PrintData, PrintDataList, en.印刷セル_コピー方向.下, 1)
            If 予定Flags(i) Then PrintData.Text1 = "○"
        Next
        ' These empty framed boxes form the 80-wide heading column of the right table at x = 990.
        ' Their heights of 5, 5, 3, 4 and 10 rows match the blocks of labels to their right.
        PrintData = New c印刷_Cell
        PrintDataList.Add(PrintData)
        With PrintData
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            .Text1 = ""
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .left = TcountS
            .top = tmpTopP + 80
            .height = rowHeight * 5
            .width = 80
        End With
        PrintData = PrintData.CellCopy(PrintData, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With PrintData
            .Text1 = ""
            .height = rowHeight * 5
        End With
        PrintData = PrintData.CellCopy(PrintData, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With PrintData
            .Text1 = ""
            .height = rowHeight * 3
        End With
        PrintData = PrintData.CellCopy(PrintData, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With PrintData
            .Text1 = ""
            .height = rowHeight * 4
        End With
        PrintData = PrintData.CellCopy(PrintData, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With PrintData
            .Text1 = ""
            .height = rowHeight * 10
        End With

        ' The local 食事の場所 holds the literal heading, not a field. Only elements 1 to 5 are
        ' printed, one per row; ReDim Preserve to 5 makes indexes up to 5 exist for a shorter
        ' result and cuts off anything past 5.
        tokurokuStr = m印刷処理.MakeSentence(食事の場所, 1, vbCrLf, False)
        ReDim Preserve tokurokuStr(5)
        ' The copy is made at the same position as the last box and then given its own top and
        ' left. NoFrame keeps the overlay from drawing a second border.
        PrintData = PrintData.CellCopy(PrintData, PrintDataList, en.印刷セル_コピー方向.同位置, 1)
        With PrintData
            .Text1 = tokurokuStr(1)
            .FontName = "ＭＳ ゴシック"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Fontsize = 10
            .height = 40
            ' Text starts 20 below and 10 right of the box edge, in steps of 40, so 5 lines take
            ' 200 of the 250-high first block.
            .top = tmpTopP + 80 + 20
            .left = TcountS + 10
            .NoFrame = True
        End With
        For i = 2 To 5
            PrintData = PrintData.CellCopy(PrintData, PrintDataList, en.印刷セル_コピー方向.下, 1)
            PrintData.Text1 = tokurokuStr(i)
        Next

        ' The same five-line heading pattern repeats for each block; only the source text and the
        ' top offset change.
        tokurokuStr = m印刷処理.MakeSentence(食事の区分, 1, vbCrLf, False)
        ReDim Preserve tokurokuStr(5)
        PrintData = PrintData.CellCopy(PrintData, PrintDataList, en.印刷セル_コピー方向.同位置, 1)
        With PrintData
            .Text1 = tokurokuStr(1)
            .FontName = "ＭＳ ゴシック"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Fontsize = 10
            .height = 40
            ' The heading offsets follow the cumulative row heights of the right-hand blocks (5,
            ' 5, 3, 4, 10), giving offsets of 0, 5, 10, 13 and 17 rows. Changing a block height
            ' means changing these multipliers too.
            .top = tmpTopP + 80 + 20 + rowHeight * 5
            .left = TcountS + 10
            .NoFrame = True
        End With
        For i = 2 To 5
            PrintData = PrintData.CellCopy(PrintData, PrintDataList, en.印刷セル_コピー方向.下, 1)
            PrintData.Text1 = tokurokuStr(i)
        Next

        ' 主食 is placed 10 rows down, at the start of the 3-row staple block.
        tokurokuStr = m印刷処理.MakeSentence(主食, 1, vbCrLf, False)
        ReDim Preserve tokurokuStr(5)
        PrintData = PrintData.CellCopy(PrintData, PrintDataList, en.印刷セル_コピー方向.同位置, 1)
        With PrintData
            .Text1 = tokurokuStr(1)
            .FontName = "ＭＳ ゴシック"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Fontsize = 10
            .height = 40
            .top = tmpTopP + 80 + 20 + rowHeight * 10
            .left = TcountS + 10
            .NoFrame = True
        End With
        For i = 2 To 5
            PrintData = PrintData.CellCopy(PrintData, PrintDataList, en.印刷セル_コピー方向.下, 1)
            PrintData.Text1 = tokurokuStr(i)
        Next

        ' 副食 starts 13 rows down, after 5 + 5 + 3 rows.
        tokurokuStr = m印刷処理.MakeSentence(副食, 1, vbCrLf, False)
        ReDim Preserve tokurokuStr(5)
        PrintData = PrintData.CellCopy(PrintData, PrintDataList, en.印刷セル_コピー方向.同位置, 1)
        With PrintData
            .Text1 = tokurokuStr(1)
            .FontName = "ＭＳ ゴシック"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Fontsize = 10
            .height = 40
            .top = tmpTopP + 80 + 20 + rowHeight * 13
            .left = TcountS + 10
            .NoFrame = True
        End With
        For i = 2 To 5
            PrintData = PrintData.CellCopy(PrintData, PrintDataList, en.印刷セル_コピー方向.下, 1)
            PrintData.Text1 = tokurokuStr(i)
        Next

        ' 食事用具 starts 17 rows down, after 5 + 5 + 3 + 4 rows, and its block fills the last 10
        ' rows.
        tokurokuStr = m印刷処理.MakeSentence(食事用具, 1, vbCrLf, False)
        ReDim Preserve tokurokuStr(5)
        PrintData = PrintData.CellCopy(PrintData, PrintDataList, en.印刷セル_コピー方向.同位置, 1)
        With PrintData
            .Text1 = tokurokuStr(1)
            .FontName = "ＭＳ ゴシック"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Fontsize = 10
            .height = 40
            .top = tmpTopP + 80 + 20 + rowHeight * 17
            .left = TcountS + 10
            .NoFrame = True
        End With
        For i = 2 To 5
            PrintData = PrintData.CellCopy(PrintData, PrintDataList, en.印刷セル_コピー方向.下, 1)
            PrintData.Text1 = tokurokuStr(i)
        Next

        ' The right-hand labels start at x = 1070, after the 80-wide heading column. They reuse
        ' the 520 width of the left item text, so they end at 1590 and leave 120 for the mark
        ' column.
        PrintData = New c印刷_Cell
        PrintDataList.Add(PrintData)
        With PrintData
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8
            .NoFrame = False
            .Text1 = "食堂・ホール"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = TcountS + 80
            .top = tmpTopP + 80
            .height = rowHeight
            .width = tmpWidthP - Tcount
        End With
        PrintData = PrintData.CellCopy(PrintData, PrintDataList, en.印刷セル_コピー方向.下, 1)
        PrintData.Text1 = "居室（ベッド以外）"
        PrintData = PrintData.CellCopy(PrintData, PrintDataList, en.印刷セル_コピー方向.下, 1)
        PrintData.Text1 = "ベッドの上"
        PrintData = PrintData.CellCopy(PrintData, PrintDataList, en.印刷セル_コピー方向.下, 1)
        PrintData.Text1 = "布団の上"
        PrintData = PrintData.CellCopy(PrintData, PrintDataList, en.印刷セル_コピー方向.下, 1)
        ' The free text is joined with &, which in VB treats a Nothing string as empty, so an
        ' unset field prints just the label.
        PrintData.Text1 = "その他：" & 食事の場所_その他_内容
        PrintData = PrintData.CellCopy(PrintData, PrintDataList, en.印刷セル_コピー方向.下, 1)
        ' 一般食 is the sixth row and opens the 5-row 食事の区分 block.
        PrintData.Text1 = "一般食"

        Dim tmp糖尿_カロリー As String
        ' When the value is empty, the four spaces keep a blank between the brackets, so 糖尿食（
        ' ）kcal is still printed. A Nothing string also compares equal to "" in VB, so it gets the
        ' blank as well.
        tmp糖尿_カロリー = Space(4)
        If Me.食事の区分3_カロリー <> "" Then
            tmp糖尿_カロリー = Me.食事の区分3_カロリー
        End If

        PrintData = PrintData.CellCopy(PrintData, PrintDataList, en.印刷セル_コピー方向.下, 1)
        PrintData.Text1 = "糖尿食（" & tmp糖尿_カロリー & "）kcal"

        Dim tmp高血圧_グラム As String
        ' This uses the same blank rule as the calorie value, giving 高血圧食（    ）g when no amount is
        ' stored.
        tmp高血圧_グラム = Space(4)
        If Me.食事の区分4_グラム <> "" Then
            tmp高血圧_グラム = Me.食事の区分4_グラム
        End If

        PrintData = PrintData.CellCopy(PrintData, PrintDataList, en.印刷セル_コピー方向.下, 1)
        PrintData.Text1 = "高血圧食（" & tmp高血圧_グラム & "）g"
        PrintData = PrintData.CellCopy(PrintData, PrintDataList, en.印刷セル_コピー方向.下, 1)
        PrintData.Text1 = "抗潰瘍食"
        PrintData = PrintData.CellCopy(PrintData, PrintDataList, en.印刷セル_コピー方向.下, 1)
        PrintData.Text1 = "その他:" & 食事の区分_その他_内容
        PrintData = PrintData.CellCopy(PrintData, PrintDataList, en.印刷セル_コピー方向.下, 1)
        ' This 普通食 opens the 3-row 主食 block. The next 普通食 opens the 4-row 副食 block.
        PrintData.Text1 = "普通食"
        PrintData = PrintData.CellCopy(PrintData, PrintDataList, en.印刷セル_コピー方向.下, 1)
        PrintData.Text1 = "粥食"
        PrintData = PrintData.CellCopy(PrintData, PrintDataList, en.印刷セル_コピー方向.下, 1)
        PrintData.Text1 = "その他:" & 主食_その他_内容
        PrintData = PrintData.CellCopy(PrintData, PrintDataList, en.印刷セル_コピー方向.下, 1)
        PrintData.Text1 = "普通食"
        PrintData = PrintData.CellCopy(PrintData, PrintDataList, en.印刷セル_コピー方向.下, 1)
        ' 刻み食 and ミキサー食 complete the 副食 choices before its その他 row.
        PrintData.Text1 = "刻み食"
        PrintData = PrintData.CellCopy(PrintData, PrintDataList, en.印刷セル_コピー方向.下, 1)
        PrintData.Text1 = "ミキサー食"
        PrintData = PrintData.CellCopy(PrintData, PrintDataList, en.印刷セル_コピー方向.下, 1)
        PrintData.Text1 = "その他:" & 副食_その他_内容
        PrintData = PrintData.CellCopy(PrintData, PrintDataList, en.印刷セル_コピー方向.下, 1)
        ' The 10 utensil rows begin here: four fixed items, then 自助具, その他 and four spare rows.
        PrintData.Text1 = "食事用エプロン"
        PrintData = PrintData.CellCopy(PrintData, PrintDataList, en.印刷セル_コピー方向.下, 1)
        PrintData.Text1 = "滑り止めマット・シート"
        PrintData = PrintData.CellCopy(PrintData, PrintDataList, en.印刷セル_コピー方向.下, 1)
        PrintData.Text1 = "カップ・コップ・湯のみ"
        PrintData = PrintData.CellCopy(PrintData, PrintDataList, en.印刷セル_コピー方向.下, 1)
        PrintData.Text1 = "吸い飲み・薬のみ"
        PrintData = PrintData.CellCopy(PrintData, PrintDataList, en.印刷セル_コピー方向.下, 1)
        PrintData.Text1 = "自助具:" & 食事用具_自助具_内容
        PrintData = PrintData.CellCopy(PrintData, PrintDataList, en.印刷セル_コピー方向.下, 1)
        PrintData.Text1 = "その他:" & 食事用具_その他_内容
        PrintData = PrintData.CellCopy(PrintData, PrintDataList, en.印刷セル_コピー方向.下, 1)
        ' The spare utensil rows print only the stored free text, with no label prefix.
        PrintData.Text1 = 食事用具_予備1_内容
        PrintData = PrintData.CellCopy(PrintData, PrintDataList, en.印刷セル_コピー方向.下, 1)
        PrintData.Text1 = 食事用具_予備2_内容
        PrintData = PrintData.CellCopy(PrintData, PrintDataList, en.印刷セル_コピー方向.下, 1)
        PrintData.Text1 = 食事用具_予備3_内容
        PrintData = PrintData.CellCopy(PrintData, PrintDataList, en.印刷セル_コピー方向.下, 1)
        PrintData.Text1 = 食事用具_予備4_内容

        ' The 27 flags follow the right-hand labels in order: 5 place, 5 category, 3 staple, 4
        ' side and 10 utensil rows. Keeping the same order as the labels is what puts each ○ on
        ' its own row.
        Dim 食事Flags() As Boolean = {Me.食事の場所1, Me.食事の場所2, Me.食事の場所3, Me.食事の場所4, Me.食事の場所_その他, _
                                     Me.食事の区分1, Me.食事の区分2, Me.食事の区分3, Me.食事の区分4, Me.食事の区分_その他, _
                                   Me.主食1, Me.主食2, Me.主食_その他, _
                                   Me.副食1, Me.副食2, Me.副食3, Me.副食_その他, _
                                   Me.食事用具1, Me.食事用具2, Me.食事用具3, Me.食事用具4, Me.食事用具_自助具, Me.食事用具_その他, _
                                   Me.食事用具_予備1, Me.食事用具_予備2, Me.食事用具_予備3, Me.食事用具_予備4}
        PrintData = New c印刷_Cell
        PrintDataList.Add(PrintData)
        With PrintData
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            If 食事Flags(0) Then .Text1 = "○"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            ' This is 990 + 80 + 520 = 1590, and with width 120 the column ends at the 1710 page
            ' edge.
            .left = TcountS + 80 + (tmpWidthP - Tcount)
            .top = tmpTopP + 80
            .height = rowHeight
            .width = 120
        End With

        For i = 1 To 食事Flags.Length - 1
            PrintData = PrintData.CellCopy(PrintData, PrintDataList, en.印刷セル_コピー方向.下, 1)
            If 食事Flags(i) Then PrintData.Text1 = "○"
        Next

        PrintData = New c印刷_Cell
        PrintDataList.Add(PrintData)
        With PrintData
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            ' The section title spans the full 1710 width, above the column headings.
            .Text1 = "要介護者等の健康上や生活上の問題点および解決すべき課題等"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .left = tmpLeftP + leftMargin
            ' Here y = 280 + 80 + 50*27 = 1710. The title and the column headings below it are 40
            ' high each, so the problem rows start at 1790.
            .top = tmpTopP + 80 + rowHeight * textheight
            .height = 40
            .width = 1710
        End With
        ' The heading row is split as 540 + 80 + 120 + 970 = 1710. Each later column's x follows
        ' from these widths.
        PrintData = PrintData.CellCopy(PrintData, PrintDataList, en.印刷セル_コピー方向.下, 1)
        PrintData.Text1 = "問題点や解決すべき課題等"
        PrintData.width = 540
        PrintData = PrintData.CellCopy(PrintData, PrintDataList, en.印刷セル_コピー方向.右, 1)
        PrintData.Text1 = "有"
        PrintData.width = 80
        PrintData = PrintData.CellCopy(PrintData, PrintDataList, en.印刷セル_コピー方向.右, 1)
        PrintData.Text1 = "立案"
        PrintData.width = 120
        PrintData = PrintData.CellCopy(PrintData, PrintDataList, en.印刷セル_コピー方向.右, 1)
        PrintData.Text1 = "具体的内容／対応するケア項目"
        PrintData.width = 970
        ' The 具体的内容 body cell goes below its heading at x = 740. It is 60 * 13 = 780 high, the
        ' height of the 13 problem rows.
        PrintData = PrintData.CellCopy(PrintData, PrintDataList, en.印刷セル_コピー方向.下, 1)
        PrintData.Text1 = ""
        PrintData.height = (rowHeight + 10) * 13

        ''罫線
        PrintData = New c印刷_Cell
        PrintDataList.Add(PrintData)
        With PrintData
            .NoFrame = False
            .FrameBold = 10
            .left = tmpLeftP + leftMargin
            ' The bold frame covers the two 40-high heading rows together (80), and its copy below
            ' covers the 780-high body.
            .top = tmpTopP + 80 + rowHeight * textheight
            .height = 80
            .width = 1710
        End With
        ' The copy is 780 high, so the bold outline ends where the problem rows end.
        PrintData = PrintData.CellCopy(PrintData, PrintDataList, en.印刷セル_コピー方向.下, 1)
        PrintData.height = (rowHeight + 10) * 13

        ' The free text is broken at width 25. Only elements 1 to 16 are printed, each 35 high,
        ' which is 560 inside the 780-high body; text beyond 16 lines is dropped.
        tokurokuStr = m印刷処理.MakeSentence(具体的内容, 25, vbCrLf, False)
        ReDim Preserve tokurokuStr(16)
        PrintData = PrintData.CellCopy(PrintData, PrintDataList, en.印刷セル_コピー方向.同位置, 1)
        With PrintData
            .Text1 = tokurokuStr(1)
            .FontName = "ＭＳ ゴシック"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Fontsize = 10
            .height = 35
            ' The text starts 90 below the table top, 10 under the 80 of headings.
            .top = tmpTopP + 80 + rowHeight * textheight + 90
            ' Here x = 540 + 80 + 120 + 10 = 750, which is 10 inside the 具体的内容 column that starts
            ' at 740.
            .left = tmpLeftP + leftMargin + 540 + 80 + 120 + 10
            .NoFrame = True
        End With
        For i = 2 To 16
            PrintData = PrintData.CellCopy(PrintData, PrintDataList, en.印刷セル_コピー方向.下, 1)
            PrintData.Text1 = tokurokuStr(i)
        Next

        ' The 13 problem labels fill the 540-wide first column and start at y = 1790, just under
        ' the two heading rows.
        PrintData = New c印刷_Cell
        PrintDataList.Add(PrintData)
        With PrintData
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8
            .NoFrame = False
            .Text1 = "①本人の訴えや希望"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = tmpLeftP + leftMargin
            ' The problem rows are 60 high (rowHeight + 10), not 50. The 有 and 立案 columns use the
            ' same 60 so their marks line up with these 13 rows.
            .top = tmpTopP + 80 + rowHeight * textheight + 80
            .height = rowHeight + 10
            .width = 540
        End With
        ' Each copy goes one 60-high row lower and keeps the 540 width.
        PrintData = PrintData.CellCopy(PrintData, PrintDataList, en.印刷セル_コピー方向.下, 1)
        PrintData.Text1 = "②家族の訴えや希望"
        PrintData = PrintData.CellCopy(PrintData, PrintDataList, en.印刷セル_コピー方向.下, 1)
        PrintData.Text1 = "③医療面での指示・管理等"
        PrintData = PrintData.CellCopy(PrintData, PrintDataList, en.印刷セル_コピー方向.下, 1)
        PrintData.Text1 = "④代替ケアの可能性"
        PrintData = PrintData.CellCopy(PrintData, PrintDataList, en.印刷セル_コピー方向.下, 1)
        PrintData.Text1 = "⑤移乗・移動面での問題等"
        PrintData = PrintData.CellCopy(PrintData, PrintDataList, en.印刷セル_コピー方向.下, 1)
        PrintData.Text1 = "⑥炊事面での問題等"
        PrintData = PrintData.CellCopy(PrintData, PrintDataList, en.印刷セル_コピー方向.下, 1)
        PrintData.Text1 = "⑦摂取動作面での問題等"
        PrintData = PrintData.CellCopy(PrintData, PrintDataList, en.印刷セル_コピー方向.下, 1)
        PrintData.Text1 = "⑧咀嚼機能面での問題等"
        PrintData = PrintData.CellCopy(PrintData, PrintDataList, en.印刷セル_コピー方向.下, 1)
        PrintData.Text1 = "⑨嚥下機能面での問題等"
        PrintData = PrintData.CellCopy(PrintData, PrintDataList, en.印刷セル_コピー方向.下, 1)
        PrintData.Text1 = "⑩摂取量面での問題等"
        PrintData = PrintData.CellCopy(PrintData, PrintDataList, en.印刷セル_コピー方向.下, 1)
        PrintData.Text1 = "⑪体重の変化（増減）"
        PrintData = PrintData.CellCopy(PrintData, PrintDataList, en.印刷セル_コピー方向.下, 1)
        PrintData.Text1 = "⑫食事の好み（好き嫌い）"
        PrintData = PrintData.CellCopy(PrintData, PrintDataList, en.印刷セル_コピー方向.下, 1)
        PrintData.Text1 = "⑬その他の問題等"

        ' There are 13 flags in the order of the labels ① to ⑬. The 立案 flags below follow the same
        ' order.
        Dim 有Flags() As Boolean = {Me.問題課題_有_1, Me.問題課題_有_2, Me.問題課題_有_3, Me.問題課題_有_4, Me.問題課題_有_5, Me.問題課題_有_6, Me.問題課題_有_7, Me.問題課題_有_8, Me.問題課題_有_9, Me.問題課題_有_10, Me.問題課題_有_11, Me.問題課題_有_12, Me.問題課題_有_13}
        ' The 有 column is the 80-wide cell right of the labels at x = 540, lined up with the 有
        ' heading above.
        PrintData = New c印刷_Cell
        PrintDataList.Add(PrintData)
        With PrintData
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            If 有Flags(0) Then .Text1 = "○"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .left = tmpLeftP + leftMargin + 540
            .top = tmpTopP + 80 + rowHeight * textheight + 80
            .height = rowHeight + 10
            .width = 80
        End With
        ' Each copy drops one 60-high row, so flag i sits beside label number i + 1, since index 0
        ' is ①.
        For i = 1 To 有Flags.Length - 1
            PrintData = PrintData.CellCopy(PrintData, PrintDataList, en.印刷セル_コピー方向.下, 1)
            If 有Flags(i) Then PrintData.Text1 = "○"
        Next
        Dim 立案Flags As Boolean() = {Me.問題課題_立案_1, Me.問題課題_立案_2, Me.問題課題_立案_3, Me.問題課題_立案_4, Me.問題課題_立案_5, Me.問題課題_立案_6, Me.問題課題_立案_7, Me.問題課題_立案_8, Me.問題課題_立案_9, Me.問題課題_立案_10, Me.問題課題_立案_11, Me.問題課題_立案_12, Me.問題課題_立案_13}
        ' The 立案 column starts at x = 620, after 540 + 80, under the 立案 heading.
        PrintData = New c印刷_Cell
        PrintDataList.Add(PrintData)
        With PrintData
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            If 立案Flags(0) Then .Text1 = "○"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .left = tmpLeftP + leftMargin + 540 + 80
            .top = tmpTopP + 80 + rowHeight * textheight + 80
            .height = rowHeight + 10
            .width = 120
        End With
        For i = 1 To 立案Flags.Length - 1
            PrintData = PrintData.CellCopy(PrintData, PrintDataList, en.印刷セル_コピー方向.下, 1)
            If 立案Flags(i) Then PrintData.Text1 = "○"
        Next
        ' A borderless footnote spans the page width below the problem section.
        PrintData = New c印刷_Cell
        PrintDataList.Add(PrintData)
        With PrintData
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .NoFrame = True
            .Text1 = " ※代替ケアとは、自立支援あるいはＱＯＬ向上のために、他のケアの導入を検討。"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = tmpLeftP + leftMargin
            ' The note goes 10 under the bottom of the 13 problem rows: 1710 + 80 + 780 + 10 =
            ' 2580.
            .top = tmpTopP + 80 + rowHeight * textheight + 80 + (rowHeight + 10) * 13 + 10
            .height = 40
            .width = 1710
        End With
        ' Every cell of this page must already be in PrintDataList, because the whole list is
        ' handed over here as one page.
        m印刷処理.PrintDataListOfList.Add(PrintDataList)

    End Sub

End Class
