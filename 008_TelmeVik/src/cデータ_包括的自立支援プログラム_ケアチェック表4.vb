''' <summary>
''' Holds the answers of one assessment check sheet for 洗面, 口腔清潔, 整容 and 更衣 care, as Boolean marks
''' and free-text fields, and lays them out as a printable form. The interface factory creates an
''' empty instance, and SetParamaterTo関連データAt新規作成時 copies the identifying values from a parent
''' record. The parameterless constructor binds the instance to the table "T_アセスメント_包括的自立支援_チェック4".
''' PrintKeikakusyo turns the fields into positioned c印刷_Cell objects and appends the finished list
''' to m印刷処理.PrintDataListOfList. Within it, coordinates are derived step by step from shared locals
''' (k2, f, LineHight, Highkei, Hirosa), so cells placed later depend on values computed earlier.
''' </summary>
Public Class cデータ_包括的自立支援プログラム_ケアチェック表4
    Inherits Abstractデータ_アセスメント_包括的自立支援プログラム
    Implements Iデータ_計画書系_新規_複写_関連データ有

    ''' <summary>
    ''' Each of the 20 care items has three flags (_提供, _家族, _予定). PrintKeikakusyo gathers them by
    ''' suffix into three arrays in the order 洗面1–4, 口腔清潔1–6, 整容1–5, 更衣1–5 (4+6+5+5 = 20), and that
    ''' order must match the 20 item labels printed down the grid.
    ''' </summary>
    Public 洗面1_提供 As Boolean
    Public 洗面1_家族 As Boolean
    Public 洗面1_予定 As Boolean
    Public 洗面2_提供 As Boolean
    Public 洗面2_家族 As Boolean
    Public 洗面2_予定 As Boolean
    Public 洗面3_提供 As Boolean
    Public 洗面3_家族 As Boolean
    Public 洗面3_予定 As Boolean
    Public 洗面4_提供 As Boolean
    Public 洗面4_家族 As Boolean
    Public 洗面4_予定 As Boolean
    Public 口腔清潔1_提供 As Boolean
    Public 口腔清潔1_家族 As Boolean
    Public 口腔清潔1_予定 As Boolean
    Public 口腔清潔2_提供 As Boolean
    Public 口腔清潔2_家族 As Boolean
    Public 口腔清潔2_予定 As Boolean
    Public 口腔清潔3_提供 As Boolean
    Public 口腔清潔3_家族 As Boolean
    Public 口腔清潔3_予定 As Boolean
    Public 口腔清潔4_提供 As Boolean
    Public 口腔清潔4_家族 As Boolean
    Public 口腔清潔4_予定 As Boolean
    Public 口腔清潔5_提供 As Boolean
    Public 口腔清潔5_家族 As Boolean
    Public 口腔清潔5_予定 As Boolean
    Public 口腔清潔6_提供 As Boolean
    Public 口腔清潔6_家族 As Boolean
    Public 口腔清潔6_予定 As Boolean
    Public 整容1_提供 As Boolean
    Public 整容1_家族 As Boolean
    Public 整容1_予定 As Boolean
    Public 整容2_提供 As Boolean
    Public 整容2_家族 As Boolean
    Public 整容2_予定 As Boolean
    Public 整容3_提供 As Boolean
    Public 整容3_家族 As Boolean
    Public 整容3_予定 As Boolean
    Public 整容4_提供 As Boolean
    Public 整容4_家族 As Boolean
    Public 整容4_予定 As Boolean
    Public 整容5_提供 As Boolean
    Public 整容5_家族 As Boolean
    Public 整容5_予定 As Boolean
    Public 更衣1_提供 As Boolean
    Public 更衣1_家族 As Boolean
    Public 更衣1_予定 As Boolean
    Public 更衣2_提供 As Boolean
    Public 更衣2_家族 As Boolean
    Public 更衣2_予定 As Boolean
    Public 更衣3_提供 As Boolean
    Public 更衣3_家族 As Boolean
    Public 更衣3_予定 As Boolean
    Public 更衣4_提供 As Boolean
    Public 更衣4_家族 As Boolean
    Public 更衣4_予定 As Boolean
    Public 更衣5_提供 As Boolean
    Public 更衣5_家族 As Boolean
    Public 更衣5_予定 As Boolean
    ''' <summary>
    ''' 洗面場所1–4 and 洗面場所_その他 map to the first five option rows of the right-hand block; the _内容 text
    ''' is printed after "その他:" on the matching row.
    ''' </summary>
    Public 洗面場所1 As Boolean
    Public 洗面場所2 As Boolean
    Public 洗面場所3 As Boolean
    Public 洗面場所4 As Boolean
    Public 洗面場所_その他 As Boolean
    Public 洗面場所_その他_内容 As String
    ''' <summary>
    ''' 洗面用具1, 洗面用具2, _自助具, _その他, _予備1 and _予備2 fill the next six option rows. The 予備 rows print
    ''' only their _内容 string, with no fixed label.
    ''' </summary>
    Public 洗面用具1 As Boolean
    Public 洗面用具2 As Boolean
    Public 洗面用具_自助具 As Boolean
    Public 洗面用具_自助具_内容 As String
    Public 洗面用具_その他 As Boolean
    Public 洗面用具_その他_内容 As String
    Public 洗面用具_予備1 As Boolean
    Public 洗面用具_予備1_内容 As String
    Public 洗面用具_予備2 As Boolean
    Public 洗面用具_予備2_内容 As String
    ''' <summary>
    ''' The nine oral-care tool flags (1–3, 自助具, その他, 予備1–4) fill the last nine option rows, giving
    ''' 5 + 6 + 9 = 20 rows in total, the same count as the care-item grid.
    ''' </summary>
    Public 口腔清潔用具1 As Boolean
    Public 口腔清潔用具2 As Boolean
    Public 口腔清潔用具3 As Boolean
    Public 口腔清潔用具_自助具 As Boolean
    Public 口腔清潔用具_自助具_内容 As String
    Public 口腔清潔用具_その他 As Boolean
    Public 口腔清潔用具_その他_内容 As String
    Public 口腔清潔用具_予備1 As Boolean
    Public 口腔清潔用具_予備1_内容 As String
    Public 口腔清潔用具_予備2 As Boolean
    Public 口腔清潔用具_予備2_内容 As String
    Public 口腔清潔用具_予備3 As Boolean
    Public 口腔清潔用具_予備3_内容 As String
    Public 口腔清潔用具_予備4 As Boolean
    Public 口腔清潔用具_予備4_内容 As String
    ''' <summary>
    ''' There are fourteen numbered problem rows, each with a 有 flag and a 立案 flag. They are printed
    ''' as two mark columns beside the labels ①–⑭, so index n here pairs with label n.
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
    ''' <summary>
    ''' Free text that PrintKeikakusyo splits with m印刷処理.MakeSentence and prints in the wide right
    ''' column of the problem section, up to 16 pieces.
    ''' </summary>
    Public 具体的内容 As String


    '-------------------------------------
    ' データインスタンス 作り出し関数
    '-------------------------------------
    Public Function Createデータインスタンス() As cデータ_基本 Implements Iデータ_計画書系_新規_複写_関連データ有.Createデータインスタンス
        ' Returns a new, empty instance of this same class, so new or copied records get all
        ' fields at their defaults.
        Return New cデータ_包括的自立支援プログラム_ケアチェック表4()
    End Function

    ''' <summary>
    ''' 新規作成時、関連データに登録.利用者等の情報を登録する.
    ''' </summary>
    ''' <param name="ParentData">関連データ(計画書の場合Acces_利用者)</param>
    Public Sub SetParamaterTo関連データAt新規作成時(ByVal ParentData As cデータ_基本) Implements Iデータ_計画書系_新規_複写_関連データ有.SetParamaterTo関連データAt新規作成時
        ' CType raises InvalidCastException when ParentData is not an
        ' Abstractデータ_アセスメント_包括的自立支援プログラム. A Nothing ParentData converts to Nothing, and the With
        ' block then fails on first member access.
        Dim ParentData_Converted = CType(ParentData, Abstractデータ_アセスメント_包括的自立支援プログラム)
        With ParentData_Converted
            ' Copies only the three identifying values, so the new sheet is linked to the same
            ' user and registration sequence as the parent; no check-sheet answers are copied.
            FK_利用者 = .FK_利用者
            登録seq番号 = .登録seq番号
            利用者氏名 = .利用者氏名
        End With
    End Sub

    Public Overrides Function GetDataClassType() As System.Type
        ' Me.GetType reports the runtime type, so a derived class would return its own type rather
        ' than this one.
        Return Me.GetType
    End Function


    ''' <summary>
    ''' nullデータを返す.
    ''' </summary>
    Public Sub New()
        ' Delegates to the two-argument constructor with no item list and this sheet's fixed table
        ' name, so every default-constructed instance targets the same table.
        Me.New(Nothing, _
               "T_アセスメント_包括的自立支援_チェック4")
    End Sub

    ''' <summary>
    ''' 項目を設定する
    ''' </summary>
    Public Sub New(ByVal itemList As List(Of cItemData), _
                   ByVal tblName As String)

        ' All construction funnels here, so the item list and table name always reach the base
        ' class unchanged.
        MyBase.New(itemList, tblName)

    End Sub

    ''' <summary>
    ''' Builds the whole form as cells in a new list; only KihonData.利用者氏名 is read from KihonData.
    ''' The x origin is i = 0, the full form width is 1710, and j starts the title row at y = 100.
    ''' </summary>
    Public Overrides Sub PrintKeikakusyo(ByVal printWidth As Integer, ByVal KihonData As cデータ_包括的自立支援プログラム_在宅の検討)
        Dim i, f, cnt As Integer
        Dim k2 As Integer
        Dim Hirosa As Integer
        Dim cell As c印刷_Cell
        Dim CellList As List(Of c印刷_Cell)
        i = 0
        Dim j As Integer = 100
        CellList = New List(Of c印刷_Cell)
        ' LineHight = 50 is the height of one care-item row. Highkei = 20 serves both as a
        ' vertical gap and as the row count: LineHight * Highkei = 1000 is the height of the
        ' 20-row grid, and the problem section starts that far below it.
        Dim LineHight As Integer = 50
        Dim Highkei As Integer = 20

        ' The title is centred over width 1580. The subtitle cell below sits in the same row at x
        ' = 1300, overlapping the right end of this box.
        cell = New c印刷_Cell
        CellList.Add(cell)
        With cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 14
            .FontBold = True
            .NoFrame = True
            .Text1 = "ケアチェック表"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .left = i
            .top = j
            .height = 60
            .width = 1580
        End With
        cell = New c印刷_Cell
        CellList.Add(cell)
        With cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = True
            .NoFrame = True
            .Text1 = "包括的自立支援プログラム"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = i + 1300
            .top = j
            .height = 60
            .width = 300
        End With
        ' The section heading sits at j + Highkei + 80 = 100 + 100 = 200, below the title row.
        cell = New c印刷_Cell
        CellList.Add(cell)
        With cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = True
            .NoFrame = True
            .Text1 = "４．洗面、口腔清潔、整容、更衣に関するケア"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = i
            .top = j + Highkei + 80
            .height = 60
            .width = 900
        End With
        ' The name cell is derived from the heading cell through CellCopy in the 右 direction, so
        ' it inherits the heading's font and size; only its text is replaced.
        cell = cell.CellCopy(cell, CellList, en.印刷セル_コピー方向.右, 1)
        cell.Text1 = "要介護者等の氏名：" & KihonData.利用者氏名
        ' j becomes 200, so the grid header below starts at j + 80 = 280.
        j = j + Highkei + 80

        cell = New c印刷_Cell
        CellList.Add(cell)
        With cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            .Text1 = "ケ　ア　の　内　容"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .left = i
            .top = j + 80
            ' k2 (280 here) is the top of the grid header, and every later y coordinate in the
            ' grid and problem section is measured from it.
            k2 = j + 80

            .height = 80
            ' f = 720 is the width of the care-content column. Later columns are derived from it:
            ' labels get f − 200 = 520, and the left frame gets f + 270 = 990.
            f = 720
            .width = f
        End With
        ' The module call draws the shared header row of the grid from k2, the row height, the gap
        ' and the current cell. The frame cells below assume that header is 80 high starting at
        ' k2.
        mBrivariaModule.Print包括的自立支援Header(k2, LineHight, Highkei, cell, CellList)
        ' Bold outline of the left block, 990 wide. After the 80-high header come boxes of 200,
        ' 300, 250 and 250, which are 4, 6, 5 and 5 rows of 50 and match the four care categories.
        cell = New c印刷_Cell
        CellList.Add(cell)
        With cell
            .NoFrame = False
            .FrameBold = 10
            .left = i
            .top = k2
            .height = 80
            .width = f + 270
        End With
        cell = cell.CellCopy(cell, CellList, en.印刷セル_コピー方向.下, 1)
        cell.height = LineHight * 4
        cell = cell.CellCopy(cell, CellList, en.印刷セル_コピー方向.下, 1)
        cell.height = LineHight * 6
        cell = cell.CellCopy(cell, CellList, en.印刷セル_コピー方向.下, 1)
        cell.height = LineHight * 5
        cell = cell.CellCopy(cell, CellList, en.印刷セル_コピー方向.下, 1)
        cell.height = LineHight * 5

        ' Bold outline of the right block, starting at x = 990 with width 1710 − 990 = 720. Below
        ' its header come boxes of 250, 300 and 450 (5, 6 and 9 rows), matching the location,
        ' wash-tool and oral-tool option groups. Both blocks total 20 rows, or 1000.
        cell = New c印刷_Cell
        CellList.Add(cell)
        With cell
            .NoFrame = False
            .FrameBold = 10
            .left = i + f + (270)
            .top = k2
            .height = 80
            .width = 1710 - (f + 270)
        End With
        cell = cell.CellCopy(cell, CellList, en.印刷セル_コピー方向.下, 1)
        cell.height = LineHight * 5
        cell = cell.CellCopy(cell, CellList, en.印刷セル_コピー方向.下, 1)
        cell.height = LineHight * 6
        cell = cell.CellCopy(cell, CellList, en.印刷セル_コピー方向.下, 1)
        cell.height = LineHight * 9


        ' Category label cells 200 wide, with the same heights as the left frames (200, 300, 250,
        ' 250), so each label spans exactly its items.
        cell = New c印刷_Cell
        CellList.Add(cell)
        With cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            .Text1 = "洗　　　面"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .left = i
            .top = k2 + 80
            .height = LineHight * 4
            Dim kaizon = 200
            .width = kaizon
        End With
        cell = cell.CellCopy(cell, CellList, en.印刷セル_コピー方向.下, 1)
        cell.Text1 = "口腔清潔"
        cell.height = LineHight * 6
        cell = cell.CellCopy(cell, CellList, en.印刷セル_コピー方向.下, 1)
        cell.Text1 = "整　　　容"
        cell.height = LineHight * 5
        cell = cell.CellCopy(cell, CellList, en.印刷セル_コピー方向.下, 1)
        cell.Text1 = "更　　　衣"
        cell.height = LineHight * 5

        ' First item label at x = 200, width 520, one 50-high row. Each CellCopy 下 below adds the
        ' next row, so the 20 texts must stay in the same order as the flag arrays.
        cell = New c印刷_Cell
        CellList.Add(cell)
        With cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8
            .NoFrame = False
            .Text1 = "洗面所までの誘導"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = i + (100 * 2)
            .top = k2 + 80
            .height = LineHight
            .width = f - (100 * 2)
        End With
        cell = cell.CellCopy(cell, CellList, en.印刷セル_コピー方向.下, 1)
        cell.Text1 = "洗面動作の指示"
        cell = cell.CellCopy(cell, CellList, en.印刷セル_コピー方向.下, 1)
        cell.Text1 = "洗面一部介助"
        cell = cell.CellCopy(cell, CellList, en.印刷セル_コピー方向.下, 1)
        cell.Text1 = "洗面全介助"
        cell = cell.CellCopy(cell, CellList, en.印刷セル_コピー方向.下, 1)
        cell.Text1 = "口腔清潔の必要物品準備"
        cell = cell.CellCopy(cell, CellList, en.印刷セル_コピー方向.下, 1)
        cell.Text1 = "口腔清潔の使用物品後始末"
        cell = cell.CellCopy(cell, CellList, en.印刷セル_コピー方向.下, 1)
        cell.Text1 = "口腔清潔（歯みがき等）"
        cell = cell.CellCopy(cell, CellList, en.印刷セル_コピー方向.下, 1)
        cell.Text1 = "うがいの介助"
        cell = cell.CellCopy(cell, CellList, en.印刷セル_コピー方向.下, 1)
        cell.Text1 = "入れ歯の手入れ"
        cell = cell.CellCopy(cell, CellList, en.印刷セル_コピー方向.下, 1)
        cell.Text1 = "口唇の乾燥を防ぐ"
        cell = cell.CellCopy(cell, CellList, en.印刷セル_コピー方向.下, 1)
        cell.Text1 = "結髪、整髪"
        cell = cell.CellCopy(cell, CellList, en.印刷セル_コピー方向.下, 1)
        cell.Text1 = "散髪"
        cell = cell.CellCopy(cell, CellList, en.印刷セル_コピー方向.下, 1)
        cell.Text1 = "爪切り"
        cell = cell.CellCopy(cell, CellList, en.印刷セル_コピー方向.下, 1)
        cell.Text1 = "髭剃り"
        cell = cell.CellCopy(cell, CellList, en.印刷セル_コピー方向.下, 1)
        cell.Text1 = "耳掃除"
        cell = cell.CellCopy(cell, CellList, en.印刷セル_コピー方向.下, 1)
        cell.Text1 = "衣服・靴下・靴の準備"
        cell = cell.CellCopy(cell, CellList, en.印刷セル_コピー方向.下, 1)
        cell.Text1 = "更衣動作の見守り、指示"
        cell = cell.CellCopy(cell, CellList, en.印刷セル_コピー方向.下, 1)
        cell.Text1 = "更衣動作の一部介助"
        cell = cell.CellCopy(cell, CellList, en.印刷セル_コピー方向.下, 1)
        cell.Text1 = "更衣動作の全介助"
        cell = cell.CellCopy(cell, CellList, en.印刷セル_コピー方向.下, 1)
        cell.Text1 = "衣服を整える"

        ' The three arrays take a snapshot of the flags at print time. Their shared order is what
        ' ties each mark to its label row, and their Length (20) drives the loops.
        Dim FLAGlist() As Boolean = {洗面1_提供, 洗面2_提供, 洗面3_提供, 洗面4_提供, _
                                              口腔清潔1_提供, 口腔清潔2_提供, 口腔清潔3_提供, 口腔清潔4_提供, _
                                              口腔清潔5_提供, 口腔清潔6_提供, 整容1_提供, 整容2_提供, _
                                              整容3_提供, 整容4_提供, 整容5_提供, 更衣1_提供, 更衣2_提供, _
                                              更衣3_提供, 更衣4_提供, 更衣5_提供}
        Dim FLAGlist2() As Boolean = {洗面1_家族, 洗面2_家族, 洗面3_家族, 洗面4_家族, _
                                              口腔清潔1_家族, 口腔清潔2_家族, 口腔清潔3_家族, 口腔清潔4_家族, _
                                              口腔清潔5_家族, 口腔清潔6_家族, 整容1_家族, 整容2_家族, _
                                              整容3_家族, 整容4_家族, 整容5_家族, 更衣1_家族, 更衣2_家族, _
                                              更衣3_家族, 更衣4_家族, 更衣5_家族}
        Dim FLAGlist3() As Boolean = {洗面1_予定, 洗面2_予定, 洗面3_予定, 洗面4_予定, _
                                      口腔清潔1_予定, 口腔清潔2_予定, 口腔清潔3_予定, 口腔清潔4_予定, _
                                      口腔清潔5_予定, 口腔清潔6_予定, 整容1_予定, 整容2_予定, _
                                      整容3_予定, 整容4_予定, 整容5_予定, 更衣1_予定, 更衣2_予定, _
                                      更衣3_予定, 更衣4_予定, 更衣5_予定}

        ' The first mark column starts at x = 200 + 520 = 720 (= f), right after the labels, and
        ' is 90 wide (100 * 9 / 10). Index 0 is set here because the loop below starts at 1.
        cell = New c印刷_Cell
        CellList.Add(cell)
        With cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            If FLAGlist(0) = True Then
                .Text1 = "○"
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .left = i + ((100 * 2)) + (f - (100 * 2))
            .top = k2 + 80
            .height = LineHight
            .width = 100 * 9 / 10
        End With

        ' Each pass copies the previous mark cell one row down and writes "○" when the matching
        ' flag is True, producing 20 cells for the 20 labels.
        For cnt = 1 To (FLAGlist.Length - 1)
            cell = cell.CellCopy(cell, CellList, en.印刷セル_コピー方向.下, 1)
            If FLAGlist(cnt) = True Then
                cell.Text1 = "○"
            End If
        Next

        ' The second mark column sits at x = 720 + 90 = 810, with the same 90 width, and reads the
        ' _家族 flags.
        cell = New c印刷_Cell
        CellList.Add(cell)
        With cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            If FLAGlist2(0) = True Then
                .Text1 = "○"
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .left = i + ((100 * 2)) + (f - (100 * 2)) + (100 * 9 / 10)
            .top = k2 + 80
            .height = LineHight
            .width = 100 * 9 / 10
        End With

        For cnt = 1 To (FLAGlist2.Length - 1)
            cell = cell.CellCopy(cell, CellList, en.印刷セル_コピー方向.下, 1)
            If FLAGlist2(cnt) = True Then
                cell.Text1 = "○"
            End If
        Next

        ' The third column starts at 720 + 180 + 10 = 910 and is 80 wide. Hirosa = 990 is its
        ' right edge, which equals the left frame width f + 270, so text placed from Hirosa lines
        ' up with the right block.
        cell = New c印刷_Cell
        CellList.Add(cell)
        With cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            If FLAGlist3(0) = True Then
                .Text1 = "○"
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .left = i + ((100 * 2)) + (f - (100 * 2)) + ((100 * 9 / 10) * 2) + 10
            Hirosa = i + ((100 * 2)) + (f - (100 * 2)) + ((100 * 9 / 10) * 2) + 10 + ((100 * 8 / 10))
            .top = k2 + 80
            .height = LineHight
            .width = 100 * 8 / 10
        End With

        ' Same stepping as the other mark columns, using the _予定 flags.
        For cnt = 1 To (FLAGlist3.Length - 1)
            cell = cell.CellCopy(cell, CellList, en.印刷セル_コピー方向.下, 1)
            If FLAGlist3(cnt) = True Then
                cell.Text1 = "○"
            End If
        Next
        Dim str1() As String
        Dim str2() As String
        Dim str3() As String
        ' The heading string is split by MakeSentence with argument 1. ReDim Preserve to 5 makes
        ' indices 1–5 exist, whatever count was returned, so the loop below cannot go out of
        ' range; index 0 is never printed.
        str1 = m印刷処理.MakeSentence("洗面の場所", 1, vbCrLf, False)
        ReDim Preserve str1(5)
        ' The 同位置 copy reuses the last mark cell as a template. Its text, font, alignment, size,
        ' top and left are all overwritten, and the frame is turned off so the pieces float inside
        ' the block.
        cell = cell.CellCopy(cell, CellList, en.印刷セル_コピー方向.同位置, 1)
        With cell
            .Text1 = str1(1)
            .FontName = "ＭＳ ゴシック"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Fontsize = 10
            .height = 35
            ' The pieces start 10 below the first option row and step down in cells 35 high, at x
            ' = Hirosa + 10 = 1000.
            .top = k2 + 80 + 10
            .left = Hirosa + 10
            .NoFrame = True
        End With
        For cnt = 2 To 5
            cell = cell.CellCopy(cell, CellList, en.印刷セル_コピー方向.下, 1)
            cell.Text1 = str1(cnt)
        Next
        ' The wash-tool heading is offset by LineHight * 5 = 250, the height of the five location
        ' rows, so it starts beside the 洗面器 row.
        str2 = m印刷処理.MakeSentence("洗面用具", 1, vbCrLf, False)
        ReDim Preserve str2(5)
        cell = cell.CellCopy(cell, CellList, en.印刷セル_コピー方向.同位置, 1)
        With cell
            .Text1 = str2(1)
            .FontName = "ＭＳ ゴシック"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Fontsize = 10
            .height = 35
            .top = k2 + 80 + 10 + (LineHight * 5)
            .left = Hirosa + 10
            .NoFrame = True
        End With
        For cnt = 2 To 5
            cell = cell.CellCopy(cell, CellList, en.印刷セル_コピー方向.下, 1)
            cell.Text1 = str2(cnt)
        Next
        ' The oral-tool heading is offset by 50 * (5 + 6) = 550, past the location and wash-tool
        ' rows. It is resized to 6 because its block is 9 rows tall and holds one more piece
        ' (indices 1–6).
        str3 = m印刷処理.MakeSentence("口腔清潔用具", 1, vbCrLf, False)
        ReDim Preserve str3(6)
        cell = cell.CellCopy(cell, CellList, en.印刷セル_コピー方向.同位置, 1)
        With cell
            .Text1 = str3(1)
            .FontName = "ＭＳ ゴシック"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Fontsize = 10
            .height = 35
            .top = k2 + 80 + 10 + (LineHight * (5 + 6))
            .left = Hirosa + 10
            .NoFrame = True
        End With
        For cnt = 2 To 6
            cell = cell.CellCopy(cell, CellList, en.印刷セル_コピー方向.下, 1)
            cell.Text1 = str3(cnt)
        Next

        ' The option labels start at x = 990 + 80 = 1070, leaving room for the headings, and are
        ' 520 wide. The 20 rows below must follow the same order as the ChkFlag array that
        ' follows.
        cell = New c印刷_Cell
        CellList.Add(cell)
        With cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8
            .NoFrame = False
            .Text1 = "洗面所"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = Hirosa + (100 * 8 / 10)
            .top = k2 + 80
            .height = LineHight
            .width = f - (100 * 2)
        End With
        cell = cell.CellCopy(cell, CellList, en.印刷セル_コピー方向.下, 1)
        cell.Text1 = "ホール"
        cell = cell.CellCopy(cell, CellList, en.印刷セル_コピー方向.下, 1)
        cell.Text1 = "居室（ベッド以外）"
        cell = cell.CellCopy(cell, CellList, en.印刷セル_コピー方向.下, 1)
        cell.Text1 = "ベッド・布団"
        cell = cell.CellCopy(cell, CellList, en.印刷セル_コピー方向.下, 1)
        cell.Text1 = "その他:" & 洗面場所_その他_内容
        cell = cell.CellCopy(cell, CellList, en.印刷セル_コピー方向.下, 1)
        cell.Text1 = "洗面器"
        cell = cell.CellCopy(cell, CellList, en.印刷セル_コピー方向.下, 1)
        cell.Text1 = "蒸しタオル"
        cell = cell.CellCopy(cell, CellList, en.印刷セル_コピー方向.下, 1)
        cell.Text1 = "自助具:" & 洗面用具_自助具_内容
        cell = cell.CellCopy(cell, CellList, en.印刷セル_コピー方向.下, 1)
        cell.Text1 = "その他:" & 洗面用具_その他_内容
        cell = cell.CellCopy(cell, CellList, en.印刷セル_コピー方向.下, 1)
        ' The spare rows print only the stored text, so an empty value leaves a labelled-less row
        ' that can still carry a mark.
        cell.Text1 = 洗面用具_予備1_内容
        cell = cell.CellCopy(cell, CellList, en.印刷セル_コピー方向.下, 1)
        cell.Text1 = 洗面用具_予備2_内容
        cell = cell.CellCopy(cell, CellList, en.印刷セル_コピー方向.下, 1)
        cell.Text1 = "歯ブラシ"
        cell = cell.CellCopy(cell, CellList, en.印刷セル_コピー方向.下, 1)
        cell.Text1 = "綿棒・ガーゼ等"
        cell = cell.CellCopy(cell, CellList, en.印刷セル_コピー方向.下, 1)
        cell.Text1 = "義歯洗浄剤"
        cell = cell.CellCopy(cell, CellList, en.印刷セル_コピー方向.下, 1)
        cell.Text1 = "自助具:" & 口腔清潔用具_自助具_内容
        cell = cell.CellCopy(cell, CellList, en.印刷セル_コピー方向.下, 1)
        cell.Text1 = "その他:" & 口腔清潔用具_その他_内容
        cell = cell.CellCopy(cell, CellList, en.印刷セル_コピー方向.下, 1)
        cell.Text1 = 口腔清潔用具_予備1_内容
        cell = cell.CellCopy(cell, CellList, en.印刷セル_コピー方向.下, 1)
        cell.Text1 = 口腔清潔用具_予備2_内容
        cell = cell.CellCopy(cell, CellList, en.印刷セル_コピー方向.下, 1)
        cell.Text1 = 口腔清潔用具_予備3_内容
        cell = cell.CellCopy(cell, CellList, en.印刷セル_コピー方向.下, 1)
        cell.Text1 = 口腔清潔用具_予備4_内容

        ' The 20 flags are listed in the same order as the option labels above; changing either
        ' list without the other shifts every mark by a row.
        Dim ChkFlag() As Boolean = {洗面場所1, 洗面場所2, 洗面場所3, 洗面場所4, 洗面場所_その他, 洗面用具1, 洗面用具2, 洗面用具_自助具, _
                                    洗面用具_その他, 洗面用具_予備1, 洗面用具_予備2, 口腔清潔用具1, 口腔清潔用具2, 口腔清潔用具3, _
                                    口腔清潔用具_自助具, 口腔清潔用具_その他, 口腔清潔用具_予備1, 口腔清潔用具_予備2, 口腔清潔用具_予備3, 口腔清潔用具_予備4}

        ' The option mark column starts at 1070 + 520 = 1590 and is 120 wide, so its right edge is
        ' 1710, the full form width.
        cell = New c印刷_Cell
        CellList.Add(cell)
        With cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            If ChkFlag(0) = True Then
                .Text1 = "○"
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .left = Hirosa + (100 * 8 / 10) + (f - (100 * 2))
            .top = k2 + 80
            .height = LineHight
            .width = (100 * 12 / 10)
        End With

        For cnt = 1 To (ChkFlag.Length - 1)
            cell = cell.CellCopy(cell, CellList, en.印刷セル_コピー方向.下, 1)
            If ChkFlag(cnt) = True Then
                cell.Text1 = "○"
            End If
        Next
        ' The problem section starts at k2 + 80 + 1000, directly under the 20 grid rows, and the
        ' title spans the full 1710 width.
        cell = New c印刷_Cell
        CellList.Add(cell)
        With cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            .Text1 = "要介護者等の健康上や生活上の問題点および解決すべき課題等"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .left = i
            .top = k2 + 80 + (LineHight * Highkei)
            .height = 40
            .width = 1710
        End With
        ' Column headers of 540, 80, 120 and 970 add up to 1710, so the 有 and 立案 columns below
        ' must keep the widths 80 and 120.
        cell = cell.CellCopy(cell, CellList, en.印刷セル_コピー方向.下, 1)
        cell.Text1 = "問題点や解決すべき課題等"
        cell.width = 540
        cell = cell.CellCopy(cell, CellList, en.印刷セル_コピー方向.右, 1)
        cell.Text1 = "有"
        cell.width = 80
        cell = cell.CellCopy(cell, CellList, en.印刷セル_コピー方向.右, 1)
        cell.Text1 = "立案"
        cell.width = 120
        cell = cell.CellCopy(cell, CellList, en.印刷セル_コピー方向.右, 1)
        cell.Text1 = "具体的内容／対応するケア項目"
        cell.width = 970
        ' An empty box under the 970-wide header, 60 * 14 = 840 high, which is the same height as
        ' the fourteen 60-high problem rows it stands beside.
        cell = cell.CellCopy(cell, CellList, en.印刷セル_コピー方向.下, 1)
        cell.Text1 = ""
        cell.height = (LineHight + 10) * 14
        ' Bold frame around the whole section: 80 for the two 40-high header rows, then the 840
        ' body.
        cell = New c印刷_Cell
        CellList.Add(cell)
        With cell
            .NoFrame = False
            .FrameBold = 10
            .left = i
            .top = k2 + 80 + (LineHight * Highkei)
            .height = 80
            .width = 1710
        End With
        cell = cell.CellCopy(cell, CellList, en.印刷セル_コピー方向.下, 1)
        cell.height = (LineHight + 10) * 14
        ' The detail text is split with argument 25 and resized to 16, so indices 1–16 exist. Any
        ' pieces beyond index 16 are dropped by ReDim Preserve.
        str1 = m印刷処理.MakeSentence(具体的内容, 25, vbCrLf, False)
        ReDim Preserve str1(16)
        cell = cell.CellCopy(cell, CellList, en.印刷セル_コピー方向.同位置, 1)
        With cell
            .Text1 = str1(1)
            .FontName = "ＭＳ ゴシック"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Fontsize = 10
            .height = 35
            .top = k2 + 80 + (LineHight * Highkei) + 90
            ' x = 540 + 80 + 120 + 10 = 750, which puts the text 10 inside the detail column, and
            ' the 90 top offset keeps it below the headers.
            .left = i + 540 + 80 + 120 + 10
            .NoFrame = True
        End With
        For cnt = 2 To 16
            cell = cell.CellCopy(cell, CellList, en.印刷セル_コピー方向.下, 1)
            cell.Text1 = str1(cnt)
        Next


        ' Problem labels begin 80 below the section top, under both header rows. Each row is 60
        ' high, so fourteen rows fill exactly the 840 body.
        cell = New c印刷_Cell
        CellList.Add(cell)
        With cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8
            .NoFrame = False
            .Text1 = "①本人の訴えや希望"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = i
            .top = k2 + 80 + (LineHight * Highkei) + 80
            .height = (LineHight + 10)
            .width = 540
        End With
        cell = cell.CellCopy(cell, CellList, en.印刷セル_コピー方向.下, 1)
        cell.Text1 = "②家族の訴えや希望"
        cell = cell.CellCopy(cell, CellList, en.印刷セル_コピー方向.下, 1)
        cell.Text1 = "③医療面での指示・管理等"
        cell = cell.CellCopy(cell, CellList, en.印刷セル_コピー方向.下, 1)
        cell.Text1 = "④代替ケアの可能性"
        cell = cell.CellCopy(cell, CellList, en.印刷セル_コピー方向.下, 1)
        cell.Text1 = "⑤移乗・移動面での問題等"
        cell = cell.CellCopy(cell, CellList, en.印刷セル_コピー方向.下, 1)
        cell.Text1 = "⑥洗面動作面での問題等"
        cell = cell.CellCopy(cell, CellList, en.印刷セル_コピー方向.下, 1)
        cell.Text1 = "⑦口腔清潔面での問題等"
        cell = cell.CellCopy(cell, CellList, en.印刷セル_コピー方向.下, 1)
        cell.Text1 = "⑧入れ歯の手入れ面での問題等"
        cell = cell.CellCopy(cell, CellList, en.印刷セル_コピー方向.下, 1)
        cell.Text1 = "⑨整髪動作面での問題等"
        cell = cell.CellCopy(cell, CellList, en.印刷セル_コピー方向.下, 1)
        cell.Text1 = "⑩爪切り動作面での問題等"
        cell = cell.CellCopy(cell, CellList, en.印刷セル_コピー方向.下, 1)
        cell.Text1 = "⑪髭剃り動作面での問題等"
        cell = cell.CellCopy(cell, CellList, en.印刷セル_コピー方向.下, 1)
        cell.Text1 = "⑫耳掃除動作面での問題等"
        cell = cell.CellCopy(cell, CellList, en.印刷セル_コピー方向.下, 1)
        cell.Text1 = "⑬更衣動作面での問題等"
        cell = cell.CellCopy(cell, CellList, en.印刷セル_コピー方向.下, 1)
        cell.Text1 = "⑭その他の問題等"

        ' ChkFlag is reassigned to a new 14-element array, so the loop bound below follows its
        ' Length and yields 14 mark rows, not 20.
        ChkFlag = {問題課題_有_1, 問題課題_有_2, 問題課題_有_3, 問題課題_有_4, 問題課題_有_5, 問題課題_有_6, 問題課題_有_7, _
                   問題課題_有_8, 問題課題_有_9, 問題課題_有_10, 問題課題_有_11, 問題課題_有_12, 問題課題_有_13, 問題課題_有_14}

        ' The 有 marks use x = 540, width 80, matching the 有 header above.
        cell = New c印刷_Cell
        CellList.Add(cell)
        With cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            If ChkFlag(0) = True Then
                .Text1 = "○"
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .left = i + 540
            .top = k2 + 80 + (LineHight * Highkei) + 80
            .height = (LineHight + 10)
            .width = 80
        End With

        For cnt = 1 To (ChkFlag.Length - 1)
            cell = cell.CellCopy(cell, CellList, en.印刷セル_コピー方向.下, 1)
            If ChkFlag(cnt) = True Then
                cell.Text1 = "○"
            End If
        Next

        ' The 立案 flags replace ChkFlag again, in the same ①–⑭ order as the labels.
        ChkFlag = {問題課題_立案_1, 問題課題_立案_2, 問題課題_立案_3, 問題課題_立案_4, 問題課題_立案_5, 問題課題_立案_6, 問題課題_立案_7, _
                       問題課題_立案_8, 問題課題_立案_9, 問題課題_立案_10, 問題課題_立案_11, 問題課題_立案_12, 問題課題_立案_13, 問題課題_立案_14}

        ' The 立案 marks use x = 620, width 120, matching the 立案 header.
        cell = New c印刷_Cell
        CellList.Add(cell)
        With cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            If ChkFlag(0) = True Then
                .Text1 = "○"
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .left = i + 540 + 80
            .top = k2 + 80 + (LineHight * Highkei) + 80
            .height = (LineHight + 10)
            .width = 120
        End With

        For cnt = 1 To (ChkFlag.Length - 1)
            cell = cell.CellCopy(cell, CellList, en.印刷セル_コピー方向.下, 1)
            If ChkFlag(cnt) = True Then
                cell.Text1 = "○"
            End If
        Next

        cell = New c印刷_Cell
        CellList.Add(cell)
        With cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .NoFrame = True
            .Text1 = " ※代替ケアとは、自立支援あるいはＱＯＬ向上のために、他のケアの導入を検討。"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = i
            ' The note is placed 10 below the section's bottom: section top + 80 header + 840 body
            ' + 10.
            .top = k2 + 80 + (LineHight * Highkei) + 80 + (LineHight + 10) * 14 + (10)
            .height = 40
            .width = 1710
        End With
        ' The method itself only builds cells. The finished list is added as one entry to the
        ' shared m印刷処理.PrintDataListOfList, and output happens wherever that list is consumed.
        m印刷処理.PrintDataListOfList.Add(CellList)
    End Sub

End Class
