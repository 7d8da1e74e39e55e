' Holds the answers for one care-check sheet page (section 5: basic movement assistance and
' rehabilitation) as public flags and texts, and lays that page out as positioned print cells.
' Createデータインスタンス supplies a blank record bound to a fixed table name. SetParamaterTo関連データAt新規作成時
' links it to a parent assessment by copying the user key, registration number and name.
' PrintKeikakusyo builds one cell list from top to bottom: titles, a 33-row care table with three
' check columns, a 33-row equipment table, and an 11-row problems grid with a free-text box. It
' then adds that list to m印刷処理.PrintDataListOfList. Each Boolean array used in printing must
' follow the order in which the matching caption cells are generated, because the n-th check cell
' is simply the n-th downward copy.
Option Strict Off
Option Explicit On
Public Class cデータ_包括的自立支援プログラム_ケアチェック表5
	Inherits Abstractデータ_アセスメント_包括的自立支援プログラム
	Implements Iデータ_計画書系_新規_複写_関連データ有
	
	''' <summary>
	''' Each care item has three flags, 提供, 家族 and 予定, which print as "○" in three adjacent columns.
	''' PrintKeikakusyo walks them group by group: 3 体位変換, 4 起居, 5 移乗, 6 移動, 6 リハビリ and 9 spare
	''' rows, giving 33 rows in all.
	''' </summary>
	Public 体位変換1_提供 As Boolean
	Public 体位変換1_家族 As Boolean
	Public 体位変換1_予定 As Boolean
	Public 体位変換2_提供 As Boolean
	Public 体位変換2_家族 As Boolean
	Public 体位変換2_予定 As Boolean
	Public 体位変換3_提供 As Boolean
	Public 体位変換3_家族 As Boolean
	Public 体位変換3_予定 As Boolean
	''' <summary>
	''' 起居1–4 print against the captions 体を起こす, 端座位から臥床, ギャッチベッドの操作 and ベッドからの昇降介助, in that order.
	''' </summary>
	Public 起居1_提供 As Boolean
	Public 起居1_家族 As Boolean
	Public 起居1_予定 As Boolean
	Public 起居2_提供 As Boolean
	Public 起居2_家族 As Boolean
	Public 起居2_予定 As Boolean
	Public 起居3_提供 As Boolean
	Public 起居3_家族 As Boolean
	Public 起居3_予定 As Boolean
	Public 起居4_提供 As Boolean
	Public 起居4_家族 As Boolean
	Public 起居4_予定 As Boolean
	''' <summary>
	''' 移乗1–5 follow the five transfer captions, from 車椅子の準備・後始末 through 車椅子、椅子間等の移乗.
	''' </summary>
	Public 移乗1_提供 As Boolean
	Public 移乗1_家族 As Boolean
	Public 移乗1_予定 As Boolean
	Public 移乗2_提供 As Boolean
	Public 移乗2_家族 As Boolean
	Public 移乗2_予定 As Boolean
	Public 移乗3_提供 As Boolean
	Public 移乗3_家族 As Boolean
	Public 移乗3_予定 As Boolean
	Public 移乗4_提供 As Boolean
	Public 移乗4_家族 As Boolean
	Public 移乗4_予定 As Boolean
	Public 移乗5_提供 As Boolean
	Public 移乗5_家族 As Boolean
	Public 移乗5_予定 As Boolean
	''' <summary>
	''' 移動1–6 follow the six movement captions, from 歩行の見守り through the carrying/lifting row.
	''' </summary>
	Public 移動1_提供 As Boolean
	Public 移動1_家族 As Boolean
	Public 移動1_予定 As Boolean
	Public 移動2_提供 As Boolean
	Public 移動2_家族 As Boolean
	Public 移動2_予定 As Boolean
	Public 移動3_提供 As Boolean
	Public 移動3_家族 As Boolean
	Public 移動3_予定 As Boolean
	Public 移動4_提供 As Boolean
	Public 移動4_家族 As Boolean
	Public 移動4_予定 As Boolean
	Public 移動5_提供 As Boolean
	Public 移動5_家族 As Boolean
	Public 移動5_予定 As Boolean
	Public 移動6_提供 As Boolean
	Public 移動6_家族 As Boolean
	Public 移動6_予定 As Boolean
	''' <summary>
	''' リハビリ1–6 are the fixed therapy rows, from 身体機能の訓練 through 言語療法.
	''' </summary>
	Public リハビリ1_提供 As Boolean
	Public リハビリ1_家族 As Boolean
	Public リハビリ1_予定 As Boolean
	Public リハビリ2_提供 As Boolean
	Public リハビリ2_家族 As Boolean
	Public リハビリ2_予定 As Boolean
	Public リハビリ3_提供 As Boolean
	Public リハビリ3_家族 As Boolean
	Public リハビリ3_予定 As Boolean
	Public リハビリ4_提供 As Boolean
	Public リハビリ4_家族 As Boolean
	Public リハビリ4_予定 As Boolean
	Public リハビリ5_提供 As Boolean
	Public リハビリ5_家族 As Boolean
	Public リハビリ5_予定 As Boolean
	Public リハビリ6_提供 As Boolean
	Public リハビリ6_家族 As Boolean
	Public リハビリ6_予定 As Boolean
	''' <summary>
	''' Spare rehabilitation rows: the 内容 string is printed as the row's caption in place of fixed
	''' text. Their three flags go into the same three columns as the fixed rows, after リハビリ6.
	''' </summary>
	Public リハビリ_予備_1_内容 As String
	Public リハビリ_予備_1_提供 As Boolean
	Public リハビリ_予備_1_家族 As Boolean
	Public リハビリ_予備_1_予定 As Boolean
	Public リハビリ_予備_2_内容 As String
	Public リハビリ_予備_2_提供 As Boolean
	Public リハビリ_予備_2_家族 As Boolean
	Public リハビリ_予備_2_予定 As Boolean
	Public リハビリ_予備_3_内容 As String
	Public リハビリ_予備_3_提供 As Boolean
	Public リハビリ_予備_3_家族 As Boolean
	Public リハビリ_予備_3_予定 As Boolean
	Public リハビリ_予備_4_内容 As String
	Public リハビリ_予備_4_提供 As Boolean
	Public リハビリ_予備_4_家族 As Boolean
	Public リハビリ_予備_4_予定 As Boolean
	Public リハビリ_予備_5_内容 As String
	Public リハビリ_予備_5_提供 As Boolean
	Public リハビリ_予備_5_家族 As Boolean
	Public リハビリ_予備_5_予定 As Boolean
	Public リハビリ_予備_6_内容 As String
	Public リハビリ_予備_6_提供 As Boolean
	Public リハビリ_予備_6_家族 As Boolean
	Public リハビリ_予備_6_予定 As Boolean
	Public リハビリ_予備_7_内容 As String
	Public リハビリ_予備_7_提供 As Boolean
	Public リハビリ_予備_7_家族 As Boolean
	Public リハビリ_予備_7_予定 As Boolean
	Public リハビリ_予備_8_内容 As String
	Public リハビリ_予備_8_提供 As Boolean
	Public リハビリ_予備_8_家族 As Boolean
	Public リハビリ_予備_8_予定 As Boolean
	Public リハビリ_予備_9_内容 As String
	Public リハビリ_予備_9_提供 As Boolean
	Public リハビリ_予備_9_家族 As Boolean
	Public リハビリ_予備_9_予定 As Boolean
	''' <summary>
	''' Flags for the right-hand table, one per row. The 7 places are six fixed rows plus その他, and
	''' the その他 text is printed after "その他:".
	''' </summary>
	Public リハビリ場所1 As Boolean
	Public リハビリ場所2 As Boolean
	Public リハビリ場所3 As Boolean
	Public リハビリ場所4 As Boolean
	Public リハビリ場所5 As Boolean
	Public リハビリ場所6 As Boolean
	Public リハビリ場所7_その他 As Boolean
	Public リハビリ場所7_その他_内容 As String
	''' <summary>
	''' Five bedding rows (布団, three bed kinds, その他), with the その他 text appended to "その他のベッド:".
	''' </summary>
	Public 寝具種類1 As Boolean
	Public 寝具種類2 As Boolean
	Public 寝具種類3 As Boolean
	Public 寝具種類4 As Boolean
	Public 寝具種類5_その他 As Boolean
	Public 寝具種類5_その他_内容 As String
	''' <summary>
	''' Seven pressure-relief rows, the last being その他 with its own free text.
	''' </summary>
	Public 除圧体位変換用具1 As Boolean
	Public 除圧体位変換用具2 As Boolean
	Public 除圧体位変換用具3 As Boolean
	Public 除圧体位変換用具4 As Boolean
	Public 除圧体位変換用具5 As Boolean
	Public 除圧体位変換用具6 As Boolean
	Public 除圧体位変換用具7_その他 As Boolean
	Public 除圧体位変換用具7_その他_内容 As String
	''' <summary>
	''' Fourteen transfer and movement rows. 杖, 補装具, 歩行器, リフター and その他 each have a 内容 string that is
	''' appended after their caption.
	''' </summary>
	Public 移乗移動用具1 As Boolean
	Public 移乗移動用具2 As Boolean
	Public 移乗移動用具3_杖 As Boolean
	Public 移乗移動用具3_杖_内容 As String
	Public 移乗移動用具4_補装具 As Boolean
	Public 移乗移動用具4_補装具_内容 As String
	Public 移乗移動用具5_歩行器 As Boolean
	Public 移乗移動用具5_歩行器_内容 As String
	Public 移乗移動用具6 As Boolean
	Public 移乗移動用具7_リフター As Boolean
	Public 移乗移動用具7_リフター_内容 As String
	Public 移乗移動用具8 As Boolean
	Public 移乗移動用具9 As Boolean
	Public 移乗移動用具10 As Boolean
	Public 移乗移動用具11 As Boolean
	Public 移乗移動用具12 As Boolean
	Public 移乗移動用具13 As Boolean
	Public 移乗移動用具14_その他 As Boolean
	Public 移乗移動用具14_その他_内容 As String
    ''' <summary>
    ''' Eleven 有/立案 pairs. Index n belongs to the n-th problem row, ① to ⑪, and prints in the 有 and
    ''' 立案 columns respectively.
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
	''' <summary>
	''' Free text for the large box in the problems grid. It is split by MakeSentence and only its
	''' first 16 pieces are printed.
	''' </summary>
	Public 具体的内容 As String
	
	''' <summary>
	''' Goes through the parameterless constructor, so the new record gets the same fixed table
	''' name. No field of Me is carried over.
	''' </summary>
	Public Function Createデータインスタンス() As cデータ_基本 Implements Iデータ_計画書系_新規_複写_関連データ有.Createデータインスタンス
		Return New cデータ_包括的自立支援プログラム_ケアチェック表5
	End Function
	
	''' <summary>
	''' For reference types, CType throws InvalidCastException if ParentData is an object of an
	''' unrelated type. If ParentData is Nothing, the first member access inside the With block
	''' throws NullReferenceException. Only the three identifying values are copied; every flag and
	''' text stays at its default (False or Nothing).
	''' </summary>
	Public Sub SetParamaterTo関連データAt新規作成時(ByVal ParentData As cデータ_基本) Implements Iデータ_計画書系_新規_複写_関連データ有.SetParamaterTo関連データAt新規作成時
		With CType(ParentData, Abstractデータ_アセスメント_包括的自立支援プログラム)
			FK_利用者 = .FK_利用者
			登録seq番号 = .登録seq番号
			利用者氏名 = .利用者氏名
		End With
	End Sub

	''' <summary>
	''' Uses Me.GetType, so it reports the runtime type of the instance rather than a fixed class.
	''' </summary>
	Public Overrides Function GetDataClassType() As System.Type
		GetDataClassType = Me.GetType
	End Function
	
	''' <summary>
	''' Chains to the two-argument constructor with no item list and the fixed table name.
	''' </summary>
	Public Sub New()
		Me.New(Nothing, "T_アセスメント_包括的自立支援_チェック5")
	End Sub
	''' <summary>
	''' Passes both arguments unchanged to the base constructor; this class adds no setup of its
	''' own.
	''' </summary>
	Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
		MyBase.New(itemList, tblName)
	End Sub
	
	
	''' <summary>
	''' Builds every cell of the page into one local list using absolute coordinates (left edge 0,
	''' table width 1710), then queues that list. Only the user name is taken from KihonData. Most
	''' cells come from CellCopy, which receives the current cell, the list and a direction, and
	''' returns the new cell that the code continues with. The layout relies on each copy keeping
	''' its source's settings: for example, font size 7 is set for one caption and has to be set
	''' back to 8 for the next one.
	''' </summary>
	Public Overrides Sub PrintKeikakusyo(ByVal printWidth As Integer, ByVal KihonData As cデータ_包括的自立支援プログラム_在宅の検討)
        Dim KomokuTile1 As String
        Dim KomokuTile2 As String
        Dim KomokuTile3 As String
        Dim KomokuTile4 As String
        Dim CellTiles() As String
        Dim 開始位置 As Integer
        Dim Y開始位置 As Integer
        Dim 高さ As Integer
        Dim HM3 As Integer
        Dim cnt As Integer
        Dim WK As Integer
        Dim W1 As Integer
        Dim W2 As Integer
        
        Dim tmpItems() As Boolean
        Dim tmpItems2() As Boolean
        Dim cell As c印刷_Cell
        Dim cnt2 As Integer
        
        Dim list As List(Of c印刷_Cell)
        
        
        ReDim CellTiles(0)
        開始位置 = 0
        
        
        ' Top margin for the titles. Worked through: titles sit at 100 and the section heading at
        ' 200. Y開始位置 then becomes 200, so the table header row starts at 200 + 80 = 280.
        Y開始位置 = 100
        
        list = New List(Of c印刷_Cell)
        高さ = 40 '1行の高さ
        ' HM3 is the number of 40-high rows in each table: 3+4+5+6+15 on the left and 7+5+7+14 on
        ' the right, both 33. The problems section therefore starts at WK + 80 + 40×33 = WK +
        ' 1400.
        HM3 = 33
        
        ' The title is centred across 1580 units. The program name below is placed at left 1300 on
        ' the same top, over the title's right end.
        cell = New c印刷_Cell
        list.Add(cell)
        With cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 14
            .FontBold = True
            .NoFrame = True
            .Text1 = "ケアチェック表"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .left = 開始位置
            .top = Y開始位置
            .height = 60
            .width = 1580
        End With
        
        cell = New c印刷_Cell
        list.Add(cell)
        With cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = True
            .NoFrame = True
            .Text1 = "包括的自立支援プログラム"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = 開始位置 + 1300
            .top = Y開始位置
            .height = 60
            .width = 300
        End With
        
        
        cell = New c印刷_Cell
        list.Add(cell)
        With cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = True
            .NoFrame = True
            .Text1 = "５．基本動作介助、リハビリテーション等に関するケア"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = 開始位置
            .top = Y開始位置 + 100
            .height = 60
            .width = 900
        End With
        
        
        
        ' Takes a copy in the 右 direction, which keeps the heading's font and 900 width. It then
        ' moves it 20 further right and replaces its text with the user name from KihonData.
        cell = cell.CellCopy(cell, list, en.印刷セル_コピー方向.右, 1)
        With cell
            .left = .left + 20
            .Text1 = "要介護者等の氏名：" & KihonData.利用者氏名
        End With
        
        
        ' Moves down to the heading line; the table header row starts 80 below it.
        Y開始位置 = Y開始位置 + 100
        cell = New c印刷_Cell
        list.Add(cell)
        
        With cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            .Text1 = "ケ　ア　の　内　容"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .left = 開始位置
            .top = Y開始位置 + 80
            ' WK records the table's top edge (280). All later rows of both tables and of the
            ' problems section are positioned from WK, not from Y開始位置.
            WK = Y開始位置 + 80
            .height = 80
            W1 = 720
            .width = W1
        End With
        ' Passes the header row's top, the row height, the row count, the current cell and the
        ' same list. Any cells the routine adds therefore end up on this page.
        Call Print包括的自立支援Header(WK, 高さ, HM3, cell, list) '計画タイトル以下Header
        
        
        
        
            ' Bold frames for the left table, 990 wide (W1 + 270), covering the label, caption and
            ' three check columns. The first frame is the 80-high header row. Each following copy
            ' spans one group: 120, 160, 200, 240 and 600, i.e. 3, 4, 5, 6 and 15 rows of 40.
            cell = New c印刷_Cell
            list.Add(cell)
            With cell
                .NoFrame = False
                .FrameBold = 10     '外枠のみ太枠
                .left = 開始位置    '左上を設定
                .top = WK           '左上を設定
                .height = 80        '大きさを設定
                .width = W1 + 270
            End With
            cell = cell.CellCopy(cell, list, en.印刷セル_コピー方向.下, 1) '下に1つコピー
            cell.height = 高さ * 3
            cell = cell.CellCopy(cell, list, en.印刷セル_コピー方向.下, 1) '下に1つコピー
            cell.height = 高さ * 4
            cell = cell.CellCopy(cell, list, en.印刷セル_コピー方向.下, 1) '下に1つコピー
            cell.height = 高さ * 5
            cell = cell.CellCopy(cell, list, en.印刷セル_コピー方向.下, 1) '下に1つコピー
            cell.height = 高さ * 6
            cell = cell.CellCopy(cell, list, en.印刷セル_コピー方向.下, 1) '下に1つコピー
            cell.height = 高さ * 15
            
            ' Frames for the right table start at x 990 and take the remaining 720 of the 1710
            ' width. Their heights of 7, 5, 7 and 14 rows match the four equipment groups and also
            ' total 33.
            cell = New c印刷_Cell
            list.Add(cell)
            With cell
                .NoFrame = False
                .FrameBold = 10     '外枠のみ太枠
                .left = 開始位置 + W1 + 270    '左上を設定
                .top = WK           '左上を設定
                .height = 80        '大きさを設定
                .width = 1710 - (W1 + 270)
            End With
            cell = cell.CellCopy(cell, list, en.印刷セル_コピー方向.下, 1) '下に1つコピー
            cell.height = 高さ * 7
            cell = cell.CellCopy(cell, list, en.印刷セル_コピー方向.下, 1) '下に1つコピー
            cell.height = 高さ * 5
            cell = cell.CellCopy(cell, list, en.印刷セル_コピー方向.下, 1) '下に1つコピー
            cell.height = 高さ * 7
            cell = cell.CellCopy(cell, list, en.印刷セル_コピー方向.下, 1) '下に1つコピー
            cell.height = 高さ * 14
            
            ' Group labels, 200 wide. Each height must equal its group's number of caption rows so
            ' that labels line up with the rows beside them.
            cell = New c印刷_Cell
            list.Add(cell)
            With cell
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .NoFrame = False
                .Text1 = "体位変換"
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .left = 開始位置
                .top = WK + 80
                .height = 高さ * 3
                W2 = 200
                .width = W2
            End With
            
            cell = cell.CellCopy(cell, list, en.印刷セル_コピー方向.下, 1) '下に1つコピー
            cell.Text1 = "起　　　居"
            cell.height = 高さ * 4
            cell = cell.CellCopy(cell, list, en.印刷セル_コピー方向.下, 1) '下に1つコピー
            cell.Text1 = "移　　　乗"
            cell.height = 高さ * 5
            cell = cell.CellCopy(cell, list, en.印刷セル_コピー方向.下, 1) '下に1つコピー
            cell.Text1 = "移　　　動"
            cell.height = 高さ * 6
            cell = cell.CellCopy(cell, list, en.印刷セル_コピー方向.下, 1) '下に1つコピー
            ' The 15-row rehabilitation label is split over Text1–Text3 so it fits in the 200-wide
            ' column.
            cell.Text1 = "リ　ハ　ビ"
            cell.Text2 = "リ　テ　ー"
            cell.Text3 = "シ　ョ　ン"
            cell.height = 高さ * 15

            ' Caption column at x 200, width 520 (W1 − W2). Each downward copy adds one 40-high
            ' row, 33 in the order used by the flag arrays below.
            cell = New c印刷_Cell
            list.Add(cell)
            With cell
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 8
                .NoFrame = False
                .Text1 = "体位変換一部介助"
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .left = 開始位置 + W2
                .top = WK + 80
                .height = 高さ
                .width = (W1 - W2)
            End With
            
            cell = cell.CellCopy(cell, list, en.印刷セル_コピー方向.下, 1) '下に1つコピー
            cell.Text1 = "体位変換全介助"
            cell = cell.CellCopy(cell, list, en.印刷セル_コピー方向.下, 1) '下に1つコピー
            cell.Text1 = "ビーズパッド・円座・足底板等の使用"
            cell = cell.CellCopy(cell, list, en.印刷セル_コピー方向.下, 1) '下に1つコピー
            cell.Text1 = "体を起こす、支える"
            cell = cell.CellCopy(cell, list, en.印刷セル_コピー方向.下, 1) '下に1つコピー
            cell.Text1 = "端座位から臥床させる、寝かせる"
            cell = cell.CellCopy(cell, list, en.印刷セル_コピー方向.下, 1) '下に1つコピー
            cell.Text1 = "ギャッチベッドの操作"
            cell = cell.CellCopy(cell, list, en.印刷セル_コピー方向.下, 1) '下に1つコピー
            cell.Text1 = "ベッドからの昇降介助"
            cell = cell.CellCopy(cell, list, en.印刷セル_コピー方向.下, 1) '下に1つコピー
            cell.Text1 = "車椅子の準備・後始末"
            cell = cell.CellCopy(cell, list, en.印刷セル_コピー方向.下, 1) '下に1つコピー
            cell.Text1 = "ベッド、車椅子間の移乗"
            cell = cell.CellCopy(cell, list, en.印刷セル_コピー方向.下, 1) '下に1つコピー
            cell.Text1 = "ベッド、ストレッチャー間の移乗"
            cell = cell.CellCopy(cell, list, en.印刷セル_コピー方向.下, 1) '下に1つコピー
            cell.Text1 = "車椅子、床・マット間の移乗"
            cell = cell.CellCopy(cell, list, en.印刷セル_コピー方向.下, 1) '下に1つコピー
            cell.Text1 = "車椅子、椅子間等の移乗"
            cell = cell.CellCopy(cell, list, en.印刷セル_コピー方向.下, 1) '下に1つコピー
            cell.Text1 = "歩行の見守り"
            cell = cell.CellCopy(cell, list, en.印刷セル_コピー方向.下, 1) '下に1つコピー
            cell.Text1 = "歩行の介助"
            cell = cell.CellCopy(cell, list, en.印刷セル_コピー方向.下, 1) '下に1つコピー
            cell.Text1 = "車椅子での移動の見守り"
            cell = cell.CellCopy(cell, list, en.印刷セル_コピー方向.下, 1) '下に1つコピー
            cell.Text1 = "車椅子での移動の介助"
            cell = cell.CellCopy(cell, list, en.印刷セル_コピー方向.下, 1) '下に1つコピー
            cell.Text1 = "ストレッチャーによる移動"
            cell = cell.CellCopy(cell, list, en.印刷セル_コピー方向.下, 1) '下に1つコピー
            cell.Text1 = "抱える、抱き上げる、背負っての移動介助"
            ' This longest caption needs size 7. The next copy inherits it, so the following row
            ' restores size 8.
            cell.Fontsize = 7
            cell = cell.CellCopy(cell, list, en.印刷セル_コピー方向.下, 1) '下に1つコピー
            cell.Text1 = "身体機能の訓練(間接可動域訓練等)"
            cell.Fontsize = 8
            cell = cell.CellCopy(cell, list, en.印刷セル_コピー方向.下, 1) '下に1つコピー
            cell.Text1 = "基本動作訓練(座位、立位、歩行等)"
            cell = cell.CellCopy(cell, list, en.印刷セル_コピー方向.下, 1) '下に1つコピー
            cell.Text1 = "日常生活訓練(食事・排泄動作等)"
            cell = cell.CellCopy(cell, list, en.印刷セル_コピー方向.下, 1) '下に1つコピー
            cell.Text1 = "物理療法(温熱療法、電気療法等)"
            cell = cell.CellCopy(cell, list, en.印刷セル_コピー方向.下, 1) '下に1つコピー
            cell.Text1 = "作業療法"
            cell = cell.CellCopy(cell, list, en.印刷セル_コピー方向.下, 1) '下に1つコピー
            cell.Text1 = "言語療法"
            cell = cell.CellCopy(cell, list, en.印刷セル_コピー方向.下, 1) '下に1つコピー
            ' Spare rows take their caption from the stored 内容 strings instead of fixed text.
            cell.Text1 = Me.リハビリ_予備_1_内容
            cell = cell.CellCopy(cell, list, en.印刷セル_コピー方向.下, 1) '下に1つコピー
            cell.Text1 = Me.リハビリ_予備_2_内容
            cell = cell.CellCopy(cell, list, en.印刷セル_コピー方向.下, 1) '下に1つコピー
            cell.Text1 = Me.リハビリ_予備_3_内容
            cell = cell.CellCopy(cell, list, en.印刷セル_コピー方向.下, 1) '下に1つコピー
            cell.Text1 = Me.リハビリ_予備_4_内容
            cell = cell.CellCopy(cell, list, en.印刷セル_コピー方向.下, 1) '下に1つコピー
            cell.Text1 = Me.リハビリ_予備_5_内容
            cell = cell.CellCopy(cell, list, en.印刷セル_コピー方向.下, 1) '下に1つコピー
            cell.Text1 = Me.リハビリ_予備_6_内容
            cell = cell.CellCopy(cell, list, en.印刷セル_コピー方向.下, 1) '下に1つコピー
            cell.Text1 = Me.リハビリ_予備_7_内容
            cell = cell.CellCopy(cell, list, en.印刷セル_コピー方向.下, 1) '下に1つコピー
            cell.Text1 = Me.リハビリ_予備_8_内容
            cell = cell.CellCopy(cell, list, en.印刷セル_コピー方向.下, 1) '下に1つコピー
            cell.Text1 = Me.リハビリ_予備_9_内容
            
        
            ' 提供 flags in exactly the caption order. Index 0 fills the cell created explicitly,
            ' and the loop copies downward for indices 1 to 32, setting "○" where the flag is
            ' True.
            tmpItems = New Boolean() {Me.体位変換1_提供, Me.体位変換2_提供, Me.体位変換3_提供, Me.起居1_提供, Me.起居2_提供, Me.起居3_提供, Me.起居4_提供, Me.移乗1_提供, Me.移乗2_提供, Me.移乗3_提供, Me.移乗4_提供, Me.移乗5_提供, Me.移動1_提供, Me.移動2_提供, Me.移動3_提供, Me.移動4_提供, Me.移動5_提供, Me.移動6_提供, Me.リハビリ1_提供, Me.リハビリ2_提供, Me.リハビリ3_提供, Me.リハビリ4_提供, Me.リハビリ5_提供, Me.リハビリ6_提供, Me.リハビリ_予備_1_提供, Me.リハビリ_予備_2_提供, Me.リハビリ_予備_3_提供, Me.リハビリ_予備_4_提供, Me.リハビリ_予備_5_提供, Me.リハビリ_予備_6_提供, Me.リハビリ_予備_7_提供, Me.リハビリ_予備_8_提供, Me.リハビリ_予備_9_提供}
            cell = New c印刷_Cell
            list.Add(cell)
            With cell
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .NoFrame = False
                If tmpItems(0) Then .Text1 = "○"
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                ' The 提供 column sits at x 720 with width 90, so it ends where 家族 begins at 810.
                .left = 開始位置 + W2 + (W1 - W2)
                .top = WK + 80
                .height = 高さ
                .width = 90
            End With
            For cnt = 1 To tmpItems.Length - 1
                cell = cell.CellCopy(cell, list, en.印刷セル_コピー方向.下, 1) '下に1つコピー
                If tmpItems(cnt) = True Then cell.Text1 = "○"
            Next
    
            tmpItems = New Boolean() {Me.体位変換1_家族, Me.体位変換2_家族, Me.体位変換3_家族, Me.起居1_家族, Me.起居2_家族, Me.起居3_家族, Me.起居4_家族, Me.移乗1_家族, Me.移乗2_家族, Me.移乗3_家族, Me.移乗4_家族, Me.移乗5_家族, Me.移動1_家族, Me.移動2_家族, Me.移動3_家族, Me.移動4_家族, Me.移動5_家族, Me.移動6_家族, Me.リハビリ1_家族, Me.リハビリ2_家族, Me.リハビリ3_家族, Me.リハビリ4_家族, Me.リハビリ5_家族, Me.リハビリ6_家族, Me.リハビリ_予備_1_家族, Me.リハビリ_予備_2_家族, Me.リハビリ_予備_3_家族, Me.リハビリ_予備_4_家族, Me.リハビリ_予備_5_家族, Me.リハビリ_予備_6_家族, Me.リハビリ_予備_7_家族, Me.リハビリ_予備_8_家族, Me.リハビリ_予備_9_家族}
            
            cell = New c印刷_Cell
            list.Add(cell)
            With cell
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .NoFrame = False
                If tmpItems(0) Then .Text1 = "○"
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                ' The 家族 column is at x 810, width 90, ending at 900.
                .left = 開始位置 + W2 + (W1 - W2) + 90
                .top = WK + 80
                .height = 高さ
                .width = 90
            End With
            For cnt = 1 To tmpItems.Length - 1
                cell = cell.CellCopy(cell, list, en.印刷セル_コピー方向.下, 1) '下に1つコピー
                If tmpItems(cnt) = True Then cell.Text1 = "○"
            Next
            
            ' 予定 flags, in the same 33-row order as the two arrays before it.
            tmpItems = New Boolean() {Me.体位変換1_予定, Me.体位変換2_予定, Me.体位変換3_予定, Me.起居1_予定, Me.起居2_予定, Me.起居3_予定, Me.起居4_予定, Me.移乗1_予定, Me.移乗2_予定, Me.移乗3_予定, Me.移乗4_予定, Me.移乗5_予定, Me.移動1_予定, Me.移動2_予定, Me.移動3_予定, Me.移動4_予定, Me.移動5_予定, Me.移動6_予定, Me.リハビリ1_予定, Me.リハビリ2_予定, Me.リハビリ3_予定, Me.リハビリ4_予定, Me.リハビリ5_予定, Me.リハビリ6_予定, Me.リハビリ_予備_1_予定, Me.リハビリ_予備_2_予定, Me.リハビリ_予備_3_予定, Me.リハビリ_予備_4_予定, Me.リハビリ_予備_5_予定, Me.リハビリ_予備_6_予定, Me.リハビリ_予備_7_予定, Me.リハビリ_予備_8_予定, Me.リハビリ_予備_9_予定}
            
            cell = New c印刷_Cell
            list.Add(cell)
            With cell
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .NoFrame = False
                If tmpItems(0) Then .Text1 = "○"
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                ' The 予定 column starts at 910, 10 after 家族 ends. Its width is 80, so it ends at
                ' 990. cnt2 keeps that 990, the right table's left edge, and later x positions are
                ' measured from it.
                .left = 開始位置 + W2 + (W1 - W2) + 180 + 10
                cnt2 = 開始位置 + W2 + (W1 - W2) + 180 + 10 + 80
                .top = WK + 80
                .height = 高さ
                .width = 80
            End With
            For cnt = 1 To tmpItems.Length - 1
                cell = cell.CellCopy(cell, list, en.印刷セル_コピー方向.下, 1) '下に1つコピー
                If tmpItems(cnt) = True Then cell.Text1 = "○"
            Next
            
            ' Titles for the four equipment groups, set vertically in the 80-wide strip between x
            ' 990 and 1070.
            KomokuTile1 = "リハビリの場所"
            KomokuTile2 = "寝具の種類"
            KomokuTile3 = "除圧・体位変換用具"
            KomokuTile4 = "移乗・移動用具"
            
            ' MakeSentence is called with 1 and its result is read from index 1 up. ReDim Preserve
            ' then fixes the upper bound to the number of cells filled below, so CellTiles(cnt)
            ' stays in range: a shorter result is padded with Nothing and a longer one is cut.
            CellTiles = m印刷処理.MakeSentence(KomokuTile1, 1, vbNewLine, False)
            ReDim Preserve CellTiles(7)
            ' Copies in place from the last 予定 cell and then repositions. The width of 80 comes
            ' from that cell, while text, font, alignment, height, top, left and frame are all set
            ' again.
            cell = cell.CellCopy(cell, list, en.印刷セル_コピー方向.同位置, 1) '同位置にコピー
            
            With cell
                .Text1 = CellTiles(1)
                .FontName = "ＭＳ ゴシック"
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .Fontsize = 10
                ' Seven cells of 35 take 245, which fits inside the first right-hand frame of 280
                ' when started 10 below its top.
                .height = 35
                .top = WK + 80 + 10
                .left = cnt2 + 10
                .NoFrame = True
            End With
            For cnt = 2 To 7
                cell = cell.CellCopy(cell, list, en.印刷セル_コピー方向.下, 1) '下に1つコピー
                cell.Text1 = CellTiles(cnt)

            Next

            
            CellTiles = m印刷処理.MakeSentence(KomokuTile2, 1, vbNewLine, False)
            ReDim Preserve CellTiles(5)
            cell = cell.CellCopy(cell, list, en.印刷セル_コピー方向.同位置, 1) '同位置にコピー
            With cell
                .Text1 = CellTiles(1)
                .FontName = "ＭＳ ゴシック"
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .Fontsize = 10
                .height = 35
                ' Offset of 7 rows places this title in the second frame; five cells of 35 take
                ' 175 of its 200.
                .top = WK + 80 + 10 + 高さ * 7
                .left = cnt2 + 10
                .NoFrame = True
            End With
            For cnt = 2 To 5
                cell = cell.CellCopy(cell, list, en.印刷セル_コピー方向.下, 1) '下に1つコピー
                cell.Text1 = CellTiles(cnt)
            Next
            
            

            CellTiles = m印刷処理.MakeSentence(KomokuTile3, 1, vbNewLine, False)
            ' Nine cells here, so font 9 and height 30 are used: 9×30 = 270, which fits the
            ' 280-high third frame starting 12 rows down (7 + 5).
            ReDim Preserve CellTiles(9)
            cell = cell.CellCopy(cell, list, en.印刷セル_コピー方向.同位置, 1) '同位置にコピー
            
            With cell
                .Text1 = CellTiles(1)
                .FontName = "ＭＳ ゴシック"
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .Fontsize = 9
                .height = 30
                .top = WK + 80 + 10 + 高さ * 12
                ' Shifted a further 5 right to suit the smaller font.
                .left = cnt2 + 10 + 5
                .NoFrame = True
            End With
            For cnt = 2 To 9
                cell = cell.CellCopy(cell, list, en.印刷セル_コピー方向.下, 1) '下に1つコピー
                cell.Text1 = CellTiles(cnt)
            Next
            


            CellTiles = m印刷処理.MakeSentence(KomokuTile4, 1, vbNewLine, False)
            ReDim Preserve CellTiles(7)
            cell = cell.CellCopy(cell, list, en.印刷セル_コピー方向.同位置, 1) '同位置にコピー
            
            With cell
                .Text1 = CellTiles(1)
                .FontName = "ＭＳ ゴシック"
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .Fontsize = 10
                .height = 35
                ' The fourth frame begins 19 rows down (7+5+7). An offset of 21 rows starts the
                ' title two rows into it, and seven cells of 35 take 245 of its 560.
                .top = WK + 80 + 10 + 高さ * 21
                .left = cnt2 + 10
                .NoFrame = True
            End With
            For cnt = 2 To 7
                cell = cell.CellCopy(cell, list, en.印刷セル_コピー方向.下, 1) '下に1つコピー
                cell.Text1 = CellTiles(cnt)

            Next
            
      
            ' Right-hand captions at x cnt2 + 80 = 1070, width 520, with 33 rows in the same order
            ' as the flag array below. The その他 rows and several device rows append their stored
            ' text after the caption.
            cell = New c印刷_Cell
            list.Add(cell)
            With cell
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 8
                .NoFrame = False
                .Text1 = "リハビリ室"
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .left = cnt2 + 80
                .top = WK + 80
                .height = 高さ
                .width = (W1 - W2)
            End With
            
            cell = cell.CellCopy(cell, list, en.印刷セル_コピー方向.下, 1) '下に1つコピー
            cell.Text1 = "作業室・活動室"
            cell = cell.CellCopy(cell, list, en.印刷セル_コピー方向.下, 1) '下に1つコピー
            cell.Text1 = "ホール"
            cell = cell.CellCopy(cell, list, en.印刷セル_コピー方向.下, 1) '下に1つコピー
            cell.Text1 = "居室（ベッド以外）"
            cell = cell.CellCopy(cell, list, en.印刷セル_コピー方向.下, 1) '下に1つコピー
            cell.Text1 = "ベッド"
            cell = cell.CellCopy(cell, list, en.印刷セル_コピー方向.下, 1) '下に1つコピー
            cell.Text1 = "布団"
            cell = cell.CellCopy(cell, list, en.印刷セル_コピー方向.下, 1) '下に1つコピー
            cell.Text1 = "その他:" & Me.リハビリ場所7_その他_内容
            cell = cell.CellCopy(cell, list, en.印刷セル_コピー方向.下, 1) '下に1つコピー
            cell.Text1 = "布団"
            cell = cell.CellCopy(cell, list, en.印刷セル_コピー方向.下, 1) '下に1つコピー
            cell.Text1 = "固定式ベッド"
            cell = cell.CellCopy(cell, list, en.印刷セル_コピー方向.下, 1) '下に1つコピー
            cell.Text1 = "手動式ベッド"
            cell = cell.CellCopy(cell, list, en.印刷セル_コピー方向.下, 1) '下に1つコピー
            cell.Text1 = "ギャッチベッド"
            cell = cell.CellCopy(cell, list, en.印刷セル_コピー方向.下, 1) '下に1つコピー
            cell.Text1 = "その他のベッド:" & Me.寝具種類5_その他_内容
            cell = cell.CellCopy(cell, list, en.印刷セル_コピー方向.下, 1) '下に1つコピー
            cell.Text1 = "エアーマット"
            cell = cell.CellCopy(cell, list, en.印刷セル_コピー方向.下, 1) '下に1つコピー
            cell.Text1 = "無圧式ウレタンマット"
            cell = cell.CellCopy(cell, list, en.印刷セル_コピー方向.下, 1) '下に1つコピー
            cell.Text1 = "ビーズマット"
            cell = cell.CellCopy(cell, list, en.印刷セル_コピー方向.下, 1) '下に1つコピー
            cell.Text1 = "円座"
            cell = cell.CellCopy(cell, list, en.印刷セル_コピー方向.下, 1) '下に1つコピー
            cell.Text1 = "ムートン"
            cell = cell.CellCopy(cell, list, en.印刷セル_コピー方向.下, 1) '下に1つコピー
            cell.Text1 = "体位変換器"
            cell = cell.CellCopy(cell, list, en.印刷セル_コピー方向.下, 1) '下に1つコピー
            cell.Text1 = "その他:" & Me.除圧体位変換用具7_その他_内容
            cell = cell.CellCopy(cell, list, en.印刷セル_コピー方向.下, 1) '下に1つコピー
            cell.Text1 = "移乗板"
            cell = cell.CellCopy(cell, list, en.印刷セル_コピー方向.下, 1) '下に1つコピー
            cell.Text1 = "移動バー"
            cell = cell.CellCopy(cell, list, en.印刷セル_コピー方向.下, 1) '下に1つコピー
            cell.Text1 = "杖:" & Me.移乗移動用具3_杖_内容
            cell = cell.CellCopy(cell, list, en.印刷セル_コピー方向.下, 1) '下に1つコピー
            cell.Text1 = "補装具:" & Me.移乗移動用具4_補装具_内容
            cell = cell.CellCopy(cell, list, en.印刷セル_コピー方向.下, 1) '下に1つコピー
            cell.Text1 = "歩行器：" & Me.移乗移動用具5_歩行器_内容
            cell = cell.CellCopy(cell, list, en.印刷セル_コピー方向.下, 1) '下に1つコピー
            cell.Text1 = "シルバーカー"
            cell = cell.CellCopy(cell, list, en.印刷セル_コピー方向.下, 1) '下に1つコピー
            cell.Text1 = "リフター:" & Me.移乗移動用具7_リフター_内容
            cell = cell.CellCopy(cell, list, en.印刷セル_コピー方向.下, 1) '下に1つコピー
            cell.Text1 = "普通型車椅子"
            cell = cell.CellCopy(cell, list, en.印刷セル_コピー方向.下, 1) '下に1つコピー
            cell.Text1 = "介助型車椅子"
            cell = cell.CellCopy(cell, list, en.印刷セル_コピー方向.下, 1) '下に1つコピー
            cell.Text1 = "片麻痺用車椅子"
            cell = cell.CellCopy(cell, list, en.印刷セル_コピー方向.下, 1) '下に1つコピー
            cell.Text1 = "リクライニング型車椅子"
            cell = cell.CellCopy(cell, list, en.印刷セル_コピー方向.下, 1) '下に1つコピー
            cell.Text1 = "電動車椅子"
            cell = cell.CellCopy(cell, list, en.印刷セル_コピー方向.下, 1) '下に1つコピー
            cell.Text1 = "電動三輪車"
            cell = cell.CellCopy(cell, list, en.印刷セル_コピー方向.下, 1) '下に1つコピー
            cell.Text1 = "その他:" & Me.移乗移動用具14_その他_内容
        
            ' 33 flags for the right-hand table in caption order: 7 places, 5 bedding types, 7
            ' pressure-relief items and 14 transfer/movement items.
            tmpItems = New Boolean() { _
        Me.リハビリ場所1, _
        Me.リハビリ場所2, _
        Me.リハビリ場所3, _
        Me.リハビリ場所4, _
        Me.リハビリ場所5, _
        Me.リハビリ場所6, _
        Me.リハビリ場所7_その他, _
        Me.寝具種類1, _
        Me.寝具種類2, _
        Me.寝具種類3, _
        Me.寝具種類4, _
        Me.寝具種類5_その他, _
        Me.除圧体位変換用具1, _
        Me.除圧体位変換用具2, _
        Me.除圧体位変換用具3, _
        Me.除圧体位変換用具4, _
        Me.除圧体位変換用具5, _
        Me.除圧体位変換用具6, _
        Me.除圧体位変換用具7_その他, _
        Me.移乗移動用具1, _
        Me.移乗移動用具2, _
        Me.移乗移動用具3_杖, _
        Me.移乗移動用具4_補装具, _
        Me.移乗移動用具5_歩行器, _
        Me.移乗移動用具6, _
        Me.移乗移動用具7_リフター, _
        Me.移乗移動用具8, _
        Me.移乗移動用具9, _
        Me.移乗移動用具10, _
        Me.移乗移動用具11, _
        Me.移乗移動用具12, _
        Me.移乗移動用具13, _
        Me.移乗移動用具14_その他}
            
            cell = New c印刷_Cell
            list.Add(cell)
            With cell
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .NoFrame = False
                If tmpItems(0) Then .Text1 = "○"
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                ' Check column at x 1070 + 520 = 1590, width 120, ending at 1710, the right
                ' frame's outer edge.
                .left = cnt2 + 80 + (W1 - W2)
                .top = WK + 80
                .height = 高さ
                .width = 120
            End With
            For cnt = 1 To tmpItems.Length - 1
                cell = cell.CellCopy(cell, list, en.印刷セル_コピー方向.下, 1) '下に1つコピー
                If tmpItems(cnt) = True Then cell.Text1 = "○"
            Next
                
        ' Problems section heading spans the full 1710 width at WK + 1400, just below the 33 table
        ' rows.
        cell = New c印刷_Cell
        list.Add(cell)
        With cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            .Text1 = "要介護者等の健康上や生活上の問題点および解決すべき課題等"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .left = 開始位置
            .top = WK + 80 + (高さ * HM3)
            .height = 40
            .width = 1710
        End With
        ' Column headings one row down. Their widths 540 + 80 + 120 + 970 add up to 1710, and each
        ' 右 copy starts where the previous cell ends.
        cell = cell.CellCopy(cell, list, en.印刷セル_コピー方向.下, 1) '下に1つコピー
        cell.Text1 = "問題点や解決すべき課題等"
        cell.width = 540
        cell = cell.CellCopy(cell, list, en.印刷セル_コピー方向.右, 1) '右に1つコピー
        cell.Text1 = "有"
        cell.width = 80
        cell = cell.CellCopy(cell, list, en.印刷セル_コピー方向.右, 1) '右に1つコピー
        cell.Text1 = "立案"
        cell.width = 120
        cell = cell.CellCopy(cell, list, en.印刷セル_コピー方向.右, 1) '右に1つコピー
        cell.Text1 = "具体的内容／対応するケア項目"
        cell.width = 970
        ' Body of the content column, copied below its heading with the text cleared. Its height
        ' is 11 rows of 50, or 550, matching the eleven ①–⑪ rows.
        cell = cell.CellCopy(cell, list, en.印刷セル_コピー方向.下, 1) '下に1つコピー
        cell.Text1 = ""
        cell.height = (高さ + 10) * 11
        
        ' Bold outline for the section: 80 high over the two heading rows, then a copy 550 high
        ' over the body.
        cell = New c印刷_Cell
        list.Add(cell)
        With cell
            .NoFrame = False
            .FrameBold = 10     '外枠のみ太枠
            .left = 開始位置    '左上を設定
            .top = WK + 80 + (高さ * HM3)          '左上を設定
            .height = 80        '大きさを設定
            .width = 1710
        End With
        
        cell = cell.CellCopy(cell, list, en.印刷セル_コピー方向.下, 1) '下に1つコピー
        cell.height = (高さ + 10) * 11
        
        ' The free text is split by MakeSentence with 25 and vbNewLine. ReDim Preserve to 16 keeps
        ' indices 1 to 16, dropping further pieces and padding short text.
        CellTiles = m印刷処理.MakeSentence(Me.具体的内容, 25, vbNewLine, False)
        ReDim Preserve CellTiles(16)
        
        cell = cell.CellCopy(cell, list, en.印刷セル_コピー方向.同位置, 1) '同位置にコピー
        
        With cell
            .Text1 = CellTiles(1)
            .FontName = "ＭＳ ゴシック"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Fontsize = 10
            ' Line height is (550 − 10) \ 16 = 33, since integer division truncates 33.75. Sixteen
            ' lines take 528, and starting 10 below the box top they end inside the 550 box.
            .height = ((高さ + 10) * 11 - 10) \ 16
            .top = WK + 80 + (高さ * HM3) + 90
            ' x 750 is 10 inside the content column, which starts at 540 + 80 + 120 = 740.
            .left = 開始位置 + 540 + 80 + 120 + 10
            .NoFrame = True
        End With
        
        For cnt = 2 To 16
            
            cell = cell.CellCopy(cell, list, en.印刷セル_コピー方向.下, 1) '下に1つコピー
            cell.Text1 = CellTiles(cnt)
        Next
        
        
        ' Row captions ① to ⑪, each 50 high (高さ + 10), starting at WK + 1480. Their total of 550
        ' matches the text box beside them.
        cell = New c印刷_Cell
        list.Add(cell)
        With cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8
            .NoFrame = False
            .Text1 = "①本人の訴えや希望"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = 開始位置
            .top = WK + 80 + (高さ * HM3) + 80
            .height = 高さ + 10
            .width = 540
        End With
        
        
        cell = cell.CellCopy(cell, list, en.印刷セル_コピー方向.下, 1) '下に1つコピー
        cell.Text1 = "②家族の訴えや希望"
        cell = cell.CellCopy(cell, list, en.印刷セル_コピー方向.下, 1) '下に1つコピー
        cell.Text1 = "③医療面での指示・管理等"
        cell = cell.CellCopy(cell, list, en.印刷セル_コピー方向.下, 1) '下に1つコピー
        cell.Text1 = "④代替ケアの可能性"
        cell = cell.CellCopy(cell, list, en.印刷セル_コピー方向.下, 1) '下に1つコピー
        cell.Text1 = "⑤体位変換動作面での問題など"
        cell = cell.CellCopy(cell, list, en.印刷セル_コピー方向.下, 1) '下に1つコピー
        cell.Text1 = "⑥起居動作面での問題等"
        cell = cell.CellCopy(cell, list, en.印刷セル_コピー方向.下, 1) '下に1つコピー
        cell.Text1 = "⑦移乗・移動面での問題等"
        cell = cell.CellCopy(cell, list, en.印刷セル_コピー方向.下, 1) '下に1つコピー
        cell.Text1 = "⑧手指・上肢動作面での問題等"
        cell = cell.CellCopy(cell, list, en.印刷セル_コピー方向.下, 1) '下に1つコピー
        cell.Text1 = "⑨生活(住)環境面での問題等"
        cell = cell.CellCopy(cell, list, en.印刷セル_コピー方向.下, 1) '下に1つコピー
        cell.Text1 = "⑩在宅生活継続・復帰面での問題等"
        cell = cell.CellCopy(cell, list, en.印刷セル_コピー方向.下, 1) '下に1つコピー
        cell.Text1 = "⑪その他の問題等"
        
        ' 有 flags for rows ① to ⑪, index 0 to 10, printed in the column at x 540 with width 80.
        tmpItems2 = New Boolean() { _
        Me.問題課題_有_1, _
        Me.問題課題_有_2, _
        Me.問題課題_有_3, _
        Me.問題課題_有_4, _
        Me.問題課題_有_5, _
        Me.問題課題_有_6, _
        Me.問題課題_有_7, _
        Me.問題課題_有_8, _
        Me.問題課題_有_9, _
        Me.問題課題_有_10, _
        Me.問題課題_有_11}
            
            cell = New c印刷_Cell
            list.Add(cell)
            With cell
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .NoFrame = False
                If tmpItems2(0) Then .Text1 = "○"
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .left = 開始位置 + 540
                .top = WK + 80 + (高さ * HM3) + 80
                .height = 高さ + 10
                .width = 80
            End With
            For cnt = 1 To tmpItems2.Length - 1
                cell = cell.CellCopy(cell, list, en.印刷セル_コピー方向.下, 1) '下に1つコピー
                If tmpItems2(cnt) = True Then cell.Text1 = "○"
            Next
            
            ' 立案 flags in the same row order, printed in the column at x 620 with width 120.
            tmpItems2 = New Boolean() { _
        Me.問題課題_立案_1, _
        Me.問題課題_立案_2, _
        Me.問題課題_立案_3, _
        Me.問題課題_立案_4, _
        Me.問題課題_立案_5, _
        Me.問題課題_立案_6, _
        Me.問題課題_立案_7, _
        Me.問題課題_立案_8, _
        Me.問題課題_立案_9, _
        Me.問題課題_立案_10, _
        Me.問題課題_立案_11}
            
            cell = New c印刷_Cell
            list.Add(cell)
            With cell
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .NoFrame = False
                If tmpItems2(0) Then .Text1 = "○"
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .left = 開始位置 + 540 + 80
                .top = WK + 80 + (高さ * HM3) + 80
                .height = 高さ + 10
                .width = 120
            End With
            For cnt = 1 To tmpItems2.Length - 1
                cell = cell.CellCopy(cell, list, en.印刷セル_コピー方向.下, 1) '下に1つコピー
                If tmpItems2(cnt) = True Then cell.Text1 = "○"
            Next
        cell = New c印刷_Cell
        list.Add(cell)
        With cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .NoFrame = True
            .Text1 = " ※代替ケアとは、自立支援あるいはＱＯＬ向上のために、他のケアの導入を検討。"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = 開始位置
            ' Footnote sits 10 below the grid: WK + 1480 + 550 + 10.
            .top = WK + 80 + (高さ * HM3) + 80 + ((高さ + 10) * 11) + 10
            .height = 40
            .width = 1710
        End With
        
        ' No drawing happens here. The finished list is added as a single entry of
        ' m印刷処理.PrintDataListOfList, so every cell built above must already be in list before this
        ' call.
        Call m印刷処理.PrintDataListOfList.Add(list)
    End Sub
End Class
