''' <summary>
''' Stores the excretion-care section of a care check sheet as public flags and free-text fields,
''' and lays that section out as one printable page. The class inherits its record plumbing from
''' Abstractデータ_アセスメント_包括的自立支援プログラム and binds itself to its table in the parameterless constructor.
''' Through the interface methods, a new blank instance can be created and can take the user key,
''' registration sequence number and user name from a parent record. PrintKeikakusyo builds a list
''' of c印刷_Cell objects with absolute coordinates. The list holds a 30-row care grid with three ○
''' columns, 30 place and tool rows with their own check column, and an 11-row problems table, and
''' it is finally added to m印刷処理.PrintDataListOfList. Most cells are placed by CellCopy relative to
''' the cell built just before, so the order of the steps fixes where everything lands.
''' </summary>
Public Class cデータ_包括的自立支援プログラム_ケアチェック表2

    Inherits Abstractデータ_アセスメント_包括的自立支援プログラム
    Implements Iデータ_計画書系_新規_複写_関連データ有

#Region " データフィールド "

    '--------------------  ２．排泄に関するケア  ---------------------------------

#Region " 排泄に関するケア "
    ''' <summary>
    ''' Each care row has three flags, _提供, _家族 and _予定, which PrintKeikakusyo reads into the first,
    ''' second and third ○ column. The rows 準備後始末1-7, 移乗移動1-5, 排尿1-8, 排便1-6 and おむつ交換1-4 give 30
    ''' rows in all, matched top to bottom with the 30 printed item labels.
    ''' </summary>
    Public 準備後始末1_提供 As Boolean
    Public 準備後始末1_家族 As Boolean
    Public 準備後始末1_予定 As Boolean
    Public 準備後始末2_提供 As Boolean
    Public 準備後始末2_家族 As Boolean
    Public 準備後始末2_予定 As Boolean
    Public 準備後始末3_提供 As Boolean
    Public 準備後始末3_家族 As Boolean
    Public 準備後始末3_予定 As Boolean
    Public 準備後始末4_提供 As Boolean
    Public 準備後始末4_家族 As Boolean
    Public 準備後始末4_予定 As Boolean
    Public 準備後始末5_提供 As Boolean
    Public 準備後始末5_家族 As Boolean
    Public 準備後始末5_予定 As Boolean
    Public 準備後始末6_提供 As Boolean
    Public 準備後始末6_家族 As Boolean
    Public 準備後始末6_予定 As Boolean
    Public 準備後始末7_提供 As Boolean
    Public 準備後始末7_家族 As Boolean
    Public 準備後始末7_予定 As Boolean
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
    Public 排尿1_提供 As Boolean
    Public 排尿1_家族 As Boolean
    Public 排尿1_予定 As Boolean
    Public 排尿2_提供 As Boolean
    Public 排尿2_家族 As Boolean
    Public 排尿2_予定 As Boolean
    Public 排尿3_提供 As Boolean
    Public 排尿3_家族 As Boolean
    Public 排尿3_予定 As Boolean
    Public 排尿4_提供 As Boolean
    Public 排尿4_家族 As Boolean
    Public 排尿4_予定 As Boolean
    Public 排尿5_提供 As Boolean
    Public 排尿5_家族 As Boolean
    Public 排尿5_予定 As Boolean
    Public 排尿6_提供 As Boolean
    Public 排尿6_家族 As Boolean
    Public 排尿6_予定 As Boolean
    Public 排尿7_提供 As Boolean
    Public 排尿7_家族 As Boolean
    Public 排尿7_予定 As Boolean
    Public 排尿8_提供 As Boolean
    Public 排尿8_家族 As Boolean
    Public 排尿8_予定 As Boolean
    Public 排便1_提供 As Boolean
    Public 排便1_家族 As Boolean
    Public 排便1_予定 As Boolean
    Public 排便2_提供 As Boolean
    Public 排便2_家族 As Boolean
    Public 排便2_予定 As Boolean
    Public 排便3_提供 As Boolean
    Public 排便3_家族 As Boolean
    Public 排便3_予定 As Boolean
    Public 排便4_提供 As Boolean
    Public 排便4_家族 As Boolean
    Public 排便4_予定 As Boolean
    Public 排便5_提供 As Boolean
    Public 排便5_家族 As Boolean
    Public 排便5_予定 As Boolean
    Public 排便6_提供 As Boolean
    Public 排便6_家族 As Boolean
    Public 排便6_予定 As Boolean
    Public おむつ交換1_提供 As Boolean
    Public おむつ交換1_家族 As Boolean
    Public おむつ交換1_予定 As Boolean
    Public おむつ交換2_提供 As Boolean
    Public おむつ交換2_家族 As Boolean
    Public おむつ交換2_予定 As Boolean
    Public おむつ交換3_提供 As Boolean
    Public おむつ交換3_家族 As Boolean
    Public おむつ交換3_予定 As Boolean
    Public おむつ交換4_提供 As Boolean
    Public おむつ交換4_家族 As Boolean
    Public おむつ交換4_予定 As Boolean
#End Region

#Region " 排泄場所 "
    ''' <summary>
    ''' These four flags fill the first four rows of the right-hand check column, in this order. The
    ''' その他 text is appended after "その他：" on the fourth label row.
    ''' </summary>
    Public 排泄場所1 As Boolean
    Public 排泄場所2 As Boolean
    Public 排泄場所3 As Boolean
    Public 排泄場所_その他 As Boolean
    Public 排泄場所_その他_内容 As String
#End Region

#Region " 排泄用具 "
    ''' <summary>
    ''' 排泄用具1-11, _自助具, _その他 and _予備1-13 fill the remaining 26 rows of the right-hand check column
    ''' in this order. The 予備 _内容 strings are printed as the row label with no prefix.
    ''' </summary>
    Public 排泄用具1 As Boolean
    Public 排泄用具2 As Boolean
    Public 排泄用具3 As Boolean
    Public 排泄用具4 As Boolean
    Public 排泄用具5 As Boolean
    Public 排泄用具6 As Boolean
    Public 排泄用具7 As Boolean
    Public 排泄用具8 As Boolean
    Public 排泄用具9 As Boolean
    Public 排泄用具10 As Boolean
    Public 排泄用具11 As Boolean
    Public 排泄用具_自助具 As Boolean
    Public 排泄用具_自助具_内容 As String
    Public 排泄用具_その他 As Boolean
    Public 排泄用具_その他_内容 As String
    Public 排泄用具_予備1 As Boolean
    Public 排泄用具_予備1_内容 As String
    Public 排泄用具_予備2 As Boolean
    Public 排泄用具_予備2_内容 As String
    Public 排泄用具_予備3 As Boolean
    Public 排泄用具_予備3_内容 As String
    Public 排泄用具_予備4 As Boolean
    Public 排泄用具_予備4_内容 As String
    Public 排泄用具_予備5 As Boolean
    Public 排泄用具_予備5_内容 As String
    Public 排泄用具_予備6 As Boolean
    Public 排泄用具_予備6_内容 As String
    Public 排泄用具_予備7 As Boolean
    Public 排泄用具_予備7_内容 As String
    Public 排泄用具_予備8 As Boolean
    Public 排泄用具_予備8_内容 As String
    Public 排泄用具_予備9 As Boolean
    Public 排泄用具_予備9_内容 As String
    Public 排泄用具_予備10 As Boolean
    Public 排泄用具_予備10_内容 As String
    Public 排泄用具_予備11 As Boolean
    Public 排泄用具_予備11_内容 As String
    Public 排泄用具_予備12 As Boolean
    Public 排泄用具_予備12_内容 As String
    Public 排泄用具_予備13 As Boolean
    Public 排泄用具_予備13_内容 As String
#End Region

#Region " 健康上・生活上の問題等 "
    ''' <summary>
    ''' Eleven pairs, one per numbered problem row ①-⑪ on the printout. _有_n drives the 有 column of
    ''' row n, and _立案_n drives its 立案 column.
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
    ''' Printed in the 具体的内容 column after being split by m印刷処理.MakeSentence with 25 as its second
    ''' argument. Only the pieces at indices 1 to 16 are laid out.
    ''' </summary>
    Public 具体的内容 As String
#End Region

#End Region

#Region " abstrcut property の実装 "

    '新規作成時にデータインスタンスを生成するメソッド
    Public Function Createデータインスタンス() As cデータ_基本 Implements Iデータ_計画書系_新規_複写_関連データ有.Createデータインスタンス
        ' Goes through the parameterless constructor, so the new instance is already bound to
        ' T_アセスメント_包括的自立支援_チェック2 and has no item list.
        Return New cデータ_包括的自立支援プログラム_ケアチェック表2
    End Function

    '新規作成時に関連データのFK_利用者と登録seq番号をセットする (関連データ有Interfaceの実装)
    Public Sub SetParamaterTo関連データAt新規作成時(ByVal ParentData As cデータ_基本) Implements Iデータ_計画書系_新規_複写_関連データ有.SetParamaterTo関連データAt新規作成時
        ' This is an implicit narrowing conversion. The parent passed in must really be an
        ' Abstractデータ_アセスメント_包括的自立支援プログラム, otherwise this line throws InvalidCastException at run
        ' time.
        Dim ppData As Abstractデータ_アセスメント_包括的自立支援プログラム = ParentData
        With ppData
            ' Copying these three values ties the new record to the same user and registration
            ' sequence as its parent, and lets it show the same name.
            Me.FK_利用者 = .FK_利用者
            Me.登録seq番号 = .登録seq番号
            Me.利用者氏名 = .利用者氏名
        End With
    End Sub

    Public Overrides Function GetDataClassType() As System.Type
        ' Uses the runtime type, so a derived class would report itself rather than this class.
        Return Me.GetType
    End Function

#End Region

#Region " Constractor "
    Public Sub New()
        ' Passes Nothing as the item list together with this section's fixed table name. Every
        ' instance created with New() therefore maps to the same table.
        Me.New(Nothing, "T_アセスメント_包括的自立支援_チェック2")
    End Sub

    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        ' All setup is left to the base constructor; this class adds nothing after it.
        MyBase.New(itemList, tblName)

    End Sub

#End Region


    ''' <summary>
    ''' Builds the whole page from a fixed origin (x 0, y 100) and fixed sizes, so the layout does
    ''' not change with the data. Only the ○ marks and the text fields vary. The printed name is
    ''' taken from KihonData.利用者氏名, not from this record's own 利用者氏名.
    ''' </summary>
    Public Overrides Sub PrintKeikakusyo(ByVal printWidth As Integer, ByVal KihonData As cデータ_包括的自立支援プログラム_在宅の検討)
        Dim printLeft As Integer = 0
        Dim printtop As Integer = 100
        Dim objCell As c印刷_Cell
        Dim objCells As New List(Of c印刷_Cell)
        Dim left As Integer

        ' Later on, w is the width of the care-content column (720), w2 is the width of the
        ' group-label column inside it (200), h is the row height (50) and 行数 is the number of
        ' care rows (30). Nearly every later coordinate is derived from these four values.
        Dim w, w2, h, 行数 As Integer
        Dim cellTop As Integer
        ' The three flag arrays are reused: flag１ holds the 提供 column, then the place/tool flags,
        ' then the 有 flags, and flag２ holds the 家族 column, then the 立案 flags. Each array's length
        ' sets how many rows its loop prints.
        Dim flag１() As Boolean
        Dim flag２() As Boolean
        Dim flag３() As Boolean
        Dim Label1 As String
        Dim Label２ As String
        ' Replaced by each MakeSentence result and then padded with ReDim Preserve before it is
        ' read.
        Dim data(0) As String

        '「ケアチェック表」
        h = 50
        行数 = 30

        ' The title is centred across 1580 units at y 100, and the next cell is placed over its
        ' right end at the same height.
        objCell = New c印刷_Cell
        objCells.Add(objCell)
        With objCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 14
            .FontBold = True
            .NoFrame = True
            .Text1 = "ケアチェック表"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .left = printLeft
            .top = printtop
            .height = 60
            .width = 1580
        End With

        '"包括的自立支援プログラム"
        objCell = New c印刷_Cell
        objCells.Add(objCell)
        With objCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = True
            .NoFrame = True
            .Text1 = "包括的自立支援プログラム"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = printLeft + 1300
            .top = printtop
            .height = 60
            .width = 300
        End With

        '"２．排泄に関するケア"
        objCell = New c印刷_Cell
        objCells.Add(objCell)
        With objCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = True
            .NoFrame = True
            .Text1 = "２．排泄に関するケア"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = printLeft
            .top = printtop + 100
            .height = 60
            .width = 900
        End With
        '"要介護者等の氏名："
        objCell = objCell.CellCopy(objCell, objCells, en.印刷セル_コピー方向.右, 1)
        With objCell
            .Text1 = "要介護者等の氏名：" + KihonData.利用者氏名
        End With

        ' printtop becomes 200, which puts the column-heading cell and cellTop at 280. cellTop is
        ' the y origin for the whole grid below.
        printtop = printtop + 100
        '"ケ　ア　の　内　容"
        objCell = New c印刷_Cell
        objCells.Add(objCell)
        With objCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            .Text1 = "ケ　ア　の　内　容"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .left = printLeft
            .top = printtop + 80
            cellTop = printtop + 80
            .height = 80
            w = 720
            .width = w
        End With

        'セルのタイトル部分を印刷
        Call mBrivariaModule.Print包括的自立支援Header(cellTop, h, 行数, objCell, objCells)

        '各ケア項目のセルを枠で囲む。
        '準備開始
        objCell = New c印刷_Cell
        objCells.Add(objCell)
        With objCell
            .NoFrame = False
            .FrameBold = 10
            .left = printLeft
            .top = cellTop
            .height = 80
            .width = w + 270
        End With
        objCell = objCell.CellCopy(objCell, objCells, en.印刷セル_コピー方向.下, 1)
        objCell.height = h * 7
        '移乗移動開始
        objCell = objCell.CellCopy(objCell, objCells, en.印刷セル_コピー方向.下, 1)
        objCell.height = h * 5

        '排尿開始
        objCell = objCell.CellCopy(objCell, objCells, en.印刷セル_コピー方向.下, 1)
        objCell.height = h * 8

        '排便開始
        objCell = objCell.CellCopy(objCell, objCells, en.印刷セル_コピー方向.下, 1)
        objCell.height = h * 6

        'おむつ交換開始
        objCell = objCell.CellCopy(objCell, objCells, en.印刷セル_コピー方向.下, 1)
        objCell.height = h * 4

        '"本人（提供者）"枠
        objCell = New c印刷_Cell
        objCells.Add(objCell)
        With objCell
            .NoFrame = False
            .FrameBold = 10
            .left = printLeft + w + 270
            .top = cellTop
            .height = 80
            .width = 1710 - (w + 270)
        End With
        objCell = objCell.CellCopy(objCell, objCells, en.印刷セル_コピー方向.下, 1)
        objCell.height = h * 4

        'セル内の内容印刷
        '各ケアのラベル部分の表示

        '介助実施時間（分）
        '"本人（提供者）"枠
        objCell = objCell.CellCopy(objCell, objCells, en.印刷セル_コピー方向.下, 1)
        objCell.height = h * 26

        '"準備"
        objCell = New c印刷_Cell
        objCells.Add(objCell)
        With objCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            .Text1 = "準　　　備"
            .Text2 = "　　・　　"
            .Text3 = "後　始　末"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .left = printLeft
            .top = cellTop + 80
            .height = h * 7
            w2 = 200
            .width = w2
        End With

        '"移乗移動"

        objCell = objCell.CellCopy(objCell, objCells, en.印刷セル_コピー方向.下, 1)
        objCell.Text1 = "移　　　乗"
        objCell.Text2 = "　　・　　"
        objCell.Text3 = "移　　　動"
        objCell.height = h * 5

        '排尿8点
        objCell = objCell.CellCopy(objCell, objCells, en.印刷セル_コピー方向.下, 1)
        objCell.Text1 = "排　　　尿"
        objCell.height = h * 8

        '排便6点
        objCell = objCell.CellCopy(objCell, objCells, en.印刷セル_コピー方向.下, 1)
        objCell.Text1 = "排　　　便"
        objCell.height = h * 6

        'おむつ交換4点
        objCell = objCell.CellCopy(objCell, objCells, en.印刷セル_コピー方向.下, 1)
        objCell.Text1 = "お　む　つ"
        objCell.Text2 = "交　　　換"
        objCell.height = h * 4
#Region "３０項目"

        '"準備"
        objCell = New c印刷_Cell
        objCells.Add(objCell)
        With objCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8
            .NoFrame = False
            .Text1 = "排尿介助の必要物品準備"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = printLeft + w2
            .top = cellTop + 80
            .height = h
            .width = w - w2
        End With

        '"後始末7点"

        objCell = objCell.CellCopy(objCell, objCells, en.印刷セル_コピー方向.下, 1)
        objCell.Text1 = "排便介助の必要物品準備"

        objCell = objCell.CellCopy(objCell, objCells, en.印刷セル_コピー方向.下, 1)
        objCell.Text1 = "尿収器の後始末"

        objCell = objCell.CellCopy(objCell, objCells, en.印刷セル_コピー方向.下, 1)
        objCell.Text1 = "さしこみ便器の後始末"

        objCell = objCell.CellCopy(objCell, objCells, en.印刷セル_コピー方向.下, 1)
        objCell.Text1 = "排尿後のポータブルトイレの後始末"

        objCell = objCell.CellCopy(objCell, objCells, en.印刷セル_コピー方向.下, 1)
        objCell.Text1 = "排便後のポータブルトイレの後始末"

        objCell = objCell.CellCopy(objCell, objCells, en.印刷セル_コピー方向.下, 1)
        objCell.Text1 = "尿器・便器・ポータブルトイレの消毒"

        '移乗移動のケア５項目
        objCell = objCell.CellCopy(objCell, objCells, en.印刷セル_コピー方向.下, 1)
        objCell.Text1 = "トイレ・ポータブルトイレへの誘導"

        objCell = objCell.CellCopy(objCell, objCells, en.印刷セル_コピー方向.下, 1)
        objCell.Text1 = "車椅子から便座へ移乗"

        objCell = objCell.CellCopy(objCell, objCells, en.印刷セル_コピー方向.下, 1)
        objCell.Text1 = "便座から車椅子へ移乗"

        objCell = objCell.CellCopy(objCell, objCells, en.印刷セル_コピー方向.下, 1)
        objCell.Text1 = "ベッドからポータブルトイレへ移乗"


        objCell = objCell.CellCopy(objCell, objCells, en.印刷セル_コピー方向.下, 1)
        objCell.Text1 = "ポータブルトイレからベッドへ移乗"

        '排尿８項目
        objCell = objCell.CellCopy(objCell, objCells, en.印刷セル_コピー方向.下, 1)
        objCell.Text1 = "排尿時の見守り"

        objCell = objCell.CellCopy(objCell, objCells, en.印刷セル_コピー方向.下, 1)
        objCell.Text1 = "排尿動作援助（衣服の着脱は除く）"

        objCell = objCell.CellCopy(objCell, objCells, en.印刷セル_コピー方向.下, 1)
        objCell.Text1 = "排尿後の後始末"

        objCell = objCell.CellCopy(objCell, objCells, en.印刷セル_コピー方向.下, 1)
        objCell.Text1 = "膀胱手圧排尿、叩打法"

        objCell = objCell.CellCopy(objCell, objCells, en.印刷セル_コピー方向.下, 1)
        objCell.Text1 = "導尿、留置カテーテル交換"

        objCell = objCell.CellCopy(objCell, objCells, en.印刷セル_コピー方向.下, 1)
        objCell.Text1 = "膀胱洗浄"

        objCell = objCell.CellCopy(objCell, objCells, en.印刷セル_コピー方向.下, 1)
        objCell.Text1 = "留置カテーテル・尿量等のチェック"

        objCell = objCell.CellCopy(objCell, objCells, en.印刷セル_コピー方向.下, 1)
        objCell.Text1 = "排尿頻度・量・間隔のチェック"


        '排便6項目
        objCell = objCell.CellCopy(objCell, objCells, en.印刷セル_コピー方向.下, 1)
        objCell.Text1 = "排便時の見守り"

        objCell = objCell.CellCopy(objCell, objCells, en.印刷セル_コピー方向.下, 1)
        objCell.Text1 = "排便動作援助（衣服の着脱は除く）"

        objCell = objCell.CellCopy(objCell, objCells, en.印刷セル_コピー方向.下, 1)
        objCell.Text1 = "排便の後始末"

        objCell = objCell.CellCopy(objCell, objCells, en.印刷セル_コピー方向.下, 1)
        objCell.Text1 = "摘便"

        objCell = objCell.CellCopy(objCell, objCells, en.印刷セル_コピー方向.下, 1)
        objCell.Text1 = "浣腸"

        objCell = objCell.CellCopy(objCell, objCells, en.印刷セル_コピー方向.下, 1)
        objCell.Text1 = "人工肛門のケア"


        'おむつ交換４項目
        objCell = objCell.CellCopy(objCell, objCells, en.印刷セル_コピー方向.下, 1)
        objCell.Text1 = "おむつ交換の必要物品準備"

        objCell = objCell.CellCopy(objCell, objCells, en.印刷セル_コピー方向.下, 1)
        objCell.Text1 = "おむつ交換の使用物品後始末"

        objCell = objCell.CellCopy(objCell, objCells, en.印刷セル_コピー方向.下, 1)
        objCell.Text1 = "おむつの点検・確認"

        objCell = objCell.CellCopy(objCell, objCells, en.印刷セル_コピー方向.下, 1)
        objCell.Text1 = "おむつの除去・装着"

#End Region

        ' Index 0 is the top label row (排尿介助の必要物品準備) and index 29 is the bottom one. Reordering
        ' this list without reordering the labels would put the marks against the wrong items.
        flag１ = {Me.準備後始末1_提供, Me.準備後始末2_提供, Me.準備後始末3_提供,
                   Me.準備後始末4_提供, Me.準備後始末5_提供, Me.準備後始末6_提供, Me.準備後始末7_提供,
                   Me.移乗移動1_提供, Me.移乗移動2_提供, Me.移乗移動3_提供,
                   Me.移乗移動4_提供, Me.移乗移動5_提供,
                         Me.排尿1_提供, Me.排尿2_提供, Me.排尿3_提供, Me.排尿4_提供,
                   Me.排尿5_提供, Me.排尿6_提供, Me.排尿7_提供, Me.排尿8_提供,
                   Me.排便1_提供, Me.排便2_提供, Me.排便3_提供,
                   Me.排便4_提供, Me.排便5_提供, Me.排便6_提供,
                   Me.おむつ交換1_提供, Me.おむつ交換2_提供, Me.おむつ交換3_提供, Me.おむつ交換4_提供}
#Region "提供等"
        ' The 提供 column sits at x 0 + 200 + 520 = 720 and is 90 wide. Its first cell is built
        ' explicitly for index 0, and the loop below copies it downward for indices 1 to 29.
        objCell = New c印刷_Cell
        objCells.Add(objCell)
        With objCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            If flag１(0) Then .Text1 = "○"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .left = printLeft + w2 + (w - w2)
            .top = cellTop + 80
            .height = h
            .width = 90
        End With


        ' Starts at 1 because the cell above already represents index 0. Each copy moves one row
        ' down and gets a ○ when its flag is True.
        For i As Integer = 1 To flag１.Length - 1
            objCell = objCell.CellCopy(objCell, objCells, en.印刷セル_コピー方向.下, 1)
            If flag１(i) Then objCell.Text1 = "○"
        Next
#End Region

        '"○"
        flag２ = {Me.準備後始末1_家族, Me.準備後始末2_家族, Me.準備後始末3_家族,
                   Me.準備後始末4_家族, Me.準備後始末5_家族, Me.準備後始末6_家族, Me.準備後始末7_家族,
                    Me.移乗移動1_家族, Me.移乗移動2_家族, Me.移乗移動3_家族,
                   Me.移乗移動4_家族, Me.移乗移動5_家族,
                         Me.排尿1_家族, Me.排尿2_家族, Me.排尿3_家族, Me.排尿4_家族,
                   Me.排尿5_家族, Me.排尿6_家族, Me.排尿7_家族, Me.排尿8_家族,
                   Me.排便1_家族, Me.排便2_家族, Me.排便3_家族,
                   Me.排便4_家族, Me.排便5_家族, Me.排便6_家族,
                   Me.おむつ交換1_家族, Me.おむつ交換2_家族, Me.おむつ交換3_家族, Me.おむつ交換4_家族}
#Region "○"

        objCell = New c印刷_Cell
        objCells.Add(objCell)
        With objCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            If flag２(0) Then .Text1 = "○"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            ' The 家族 column sits directly right of 提供, at x 720 + 90 = 810.
            .left = printLeft + w2 + (w - w2) + 90
            .top = cellTop + 80
            .height = h
            .width = 90
        End With


        For i As Integer = 1 To flag２.Length - 1
            objCell = objCell.CellCopy(objCell, objCells, en.印刷セル_コピー方向.下, 1)
            If flag２(i) Then objCell.Text1 = "○"
        Next
#End Region
        '"○"
        flag３ = {Me.準備後始末1_予定, Me.準備後始末2_予定, Me.準備後始末3_予定,
                   Me.準備後始末4_予定, Me.準備後始末5_予定, Me.準備後始末6_予定, Me.準備後始末7_予定,
                    Me.移乗移動1_予定, Me.移乗移動2_予定, Me.移乗移動3_予定,
                   Me.移乗移動4_予定, Me.移乗移動5_予定,
                         Me.排尿1_予定, Me.排尿2_予定, Me.排尿3_予定, Me.排尿4_予定,
                   Me.排尿5_予定, Me.排尿6_予定, Me.排尿7_予定, Me.排尿8_予定,
                   Me.排便1_予定, Me.排便2_予定, Me.排便3_予定,
                   Me.排便4_予定, Me.排便5_予定, Me.排便6_予定,
                   Me.おむつ交換1_予定, Me.おむつ交換2_予定, Me.おむつ交換3_予定, Me.おむつ交換4_予定}
#Region "○"

        objCell = New c印刷_Cell
        objCells.Add(objCell)
        With objCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            If flag３(0) Then .Text1 = "○"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            ' The 予定 column sits at x 720 + 190 = 910 and is 80 wide, so it ends at 990. left is
            ' set to that edge and positions everything in the right-hand half.
            .left = printLeft + w2 + (w - w2) + 180 + 10
            left = printLeft + w2 + (w - w2) + 180 + 10 + 80
            .top = cellTop + 80
            .height = h
            .width = 80
        End With


        For i As Integer = 1 To flag３.Length - 1
            objCell = objCell.CellCopy(objCell, objCells, en.印刷セル_コピー方向.下, 1)
            If flag３(i) Then objCell.Text1 = "○"
        Next
#End Region

        '"実施家族　予定"島　
        objCell = New c印刷_Cell
        objCells.Add(objCell)
        With objCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            .Text1 = ""
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .left = left
            .top = cellTop + 80
            .height = h * 4
            .width = 80
        End With

        '備考
        objCell = objCell.CellCopy(objCell, objCells, en.印刷セル_コピー方向.下, 1)
        objCell.Text1 = ""
        objCell.height = h * 26

        Label1 = "排泄場所"
        Label２ = "排泄用具"

        '排泄場所
        data = m印刷処理.MakeSentence(Label1, 1, vbCrLf, False)
        ReDim Preserve data(5)
        ' This is a same-position copy of the tall box, resized into frameless 35-high text cells.
        ' They start 10 in from the box, at x 1000 and y 370, and five rows take 175 of the box's
        ' 200.
        objCell = objCell.CellCopy(objCell, objCells, en.印刷セル_コピー方向.同位置, 1)
        With objCell
            .Text1 = data(1)
            .FontName = "ＭＳ ゴシック"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Fontsize = 10
            .height = 35
            .top = cellTop + 80 + 10
            .left = left + 10

            .NoFrame = True
        End With
        For i As Integer = 2 To 5
            objCell = objCell.CellCopy(objCell, objCells, en.印刷セル_コピー方向.下, 1)
            objCell.Text1 = data(i)
        Next
        '排泄用具
        data = m印刷処理.MakeSentence(Label２, 1, vbCrLf, False)
        ReDim Preserve data(5)
        objCell = objCell.CellCopy(objCell, objCells, en.印刷セル_コピー方向.同位置, 1)
        With objCell
            .Text1 = data(1)
            .FontName = "ＭＳ ゴシック"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Fontsize = 10
            .height = 35
            ' Starts four rows (200) lower than the place label, at y 570, so the text falls
            ' inside the 26-row tool box.
            .top = cellTop + 80 + 10 + (h * 4)
            .left = left + 10

            .NoFrame = True
        End With

        For i As Integer = 2 To 5
            objCell = objCell.CellCopy(objCell, objCells, en.印刷セル_コピー方向.下, 1)
            objCell.Text1 = data(i)
        Next

        '備考の内容

        'Repeat　排泄場所
        objCell = New c印刷_Cell
        objCells.Add(objCell)
        With objCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8
            .NoFrame = False
            .Text1 = "トイレ"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = left + 80

            .top = cellTop + 80
            .height = h
            .width = w - w2
        End With


        objCell = objCell.CellCopy(objCell, objCells, en.印刷セル_コピー方向.下, 1)
        objCell.Text1 = "ポータブルトイレ"

        objCell = objCell.CellCopy(objCell, objCells, en.印刷セル_コピー方向.下, 1)
        objCell.Text1 = "ベッド・布団"

        objCell = objCell.CellCopy(objCell, objCells, en.印刷セル_コピー方向.下, 1)
        ' VB string + treats a Nothing string as empty, so an unset 排泄場所_その他_内容 prints just
        ' "その他：".
        objCell.Text1 = "その他：" + 排泄場所_その他_内容


        '排泄用具
        objCell = objCell.CellCopy(objCell, objCells, en.印刷セル_コピー方向.下, 1)
        objCell.Text1 = "ポータブルトイレ"

        objCell = objCell.CellCopy(objCell, objCells, en.印刷セル_コピー方向.下, 1)
        objCell.Text1 = "差し込み便器"

        objCell = objCell.CellCopy(objCell, objCells, en.印刷セル_コピー方向.下, 1)
        objCell.Text1 = "採尿器・し瓶"

        objCell = objCell.CellCopy(objCell, objCells, en.印刷セル_コピー方向.下, 1)
        objCell.Text1 = "自動採尿器"

        objCell = objCell.CellCopy(objCell, objCells, en.印刷セル_コピー方向.下, 1)
        objCell.Text1 = "装着尿器"

        objCell = objCell.CellCopy(objCell, objCells, en.印刷セル_コピー方向.下, 1)
        objCell.Text1 = "布おむつ"

        objCell = objCell.CellCopy(objCell, objCells, en.印刷セル_コピー方向.下, 1)
        objCell.Text1 = "紙おむつ"

        objCell = objCell.CellCopy(objCell, objCells, en.印刷セル_コピー方向.下, 1)
        objCell.Text1 = "尿とりパッド"

        objCell = objCell.CellCopy(objCell, objCells, en.印刷セル_コピー方向.下, 1)
        objCell.Text1 = "失禁用パンツ"

        objCell = objCell.CellCopy(objCell, objCells, en.印刷セル_コピー方向.下, 1)
        objCell.Text1 = "尿感知器（おむつ）"

        objCell = objCell.CellCopy(objCell, objCells, en.印刷セル_コピー方向.下, 1)
        objCell.Text1 = "ストーマ装具"

        objCell = objCell.CellCopy(objCell, objCells, en.印刷セル_コピー方向.下, 1)
        objCell.Text1 = "自助具:" + 排泄用具_自助具_内容

        objCell = objCell.CellCopy(objCell, objCells, en.印刷セル_コピー方向.下, 1)
        objCell.Text1 = "その他:" + 排泄用具_その他_内容

        objCell = objCell.CellCopy(objCell, objCells, en.印刷セル_コピー方向.下, 1)
        ' These 13 rows show only the stored text. A row whose text is empty still gets its check
        ' cell in the column to the right.
        objCell.Text1 = 排泄用具_予備1_内容

        objCell = objCell.CellCopy(objCell, objCells, en.印刷セル_コピー方向.下, 1)
        objCell.Text1 = 排泄用具_予備2_内容

        objCell = objCell.CellCopy(objCell, objCells, en.印刷セル_コピー方向.下, 1)
        objCell.Text1 = 排泄用具_予備3_内容

        objCell = objCell.CellCopy(objCell, objCells, en.印刷セル_コピー方向.下, 1)
        objCell.Text1 = 排泄用具_予備4_内容

        objCell = objCell.CellCopy(objCell, objCells, en.印刷セル_コピー方向.下, 1)
        objCell.Text1 = 排泄用具_予備5_内容

        objCell = objCell.CellCopy(objCell, objCells, en.印刷セル_コピー方向.下, 1)
        objCell.Text1 = 排泄用具_予備6_内容

        objCell = objCell.CellCopy(objCell, objCells, en.印刷セル_コピー方向.下, 1)
        objCell.Text1 = 排泄用具_予備7_内容

        objCell = objCell.CellCopy(objCell, objCells, en.印刷セル_コピー方向.下, 1)
        objCell.Text1 = 排泄用具_予備8_内容

        objCell = objCell.CellCopy(objCell, objCells, en.印刷セル_コピー方向.下, 1)
        objCell.Text1 = 排泄用具_予備9_内容

        objCell = objCell.CellCopy(objCell, objCells, en.印刷セル_コピー方向.下, 1)
        objCell.Text1 = 排泄用具_予備10_内容

        objCell = objCell.CellCopy(objCell, objCells, en.印刷セル_コピー方向.下, 1)
        objCell.Text1 = 排泄用具_予備11_内容

        objCell = objCell.CellCopy(objCell, objCells, en.印刷セル_コピー方向.下, 1)
        objCell.Text1 = 排泄用具_予備12_内容

        objCell = objCell.CellCopy(objCell, objCells, en.印刷セル_コピー方向.下, 1)
        objCell.Text1 = 排泄用具_予備13_内容
        ' flag１ now holds 4 place flags followed by 26 tool flags, in the same order as the 30
        ' label rows just built.
        flag１ = {Me.排泄場所1, Me.排泄場所2, Me.排泄場所3, Me.排泄場所_その他,
        Me.排泄用具1, Me.排泄用具2, Me.排泄用具3, Me.排泄用具4, Me.排泄用具5,
        Me.排泄用具6, Me.排泄用具7, Me.排泄用具8, Me.排泄用具9, Me.排泄用具10,
        Me.排泄用具11, Me.排泄用具_自助具, Me.排泄用具_その他,
        Me.排泄用具_予備1, Me.排泄用具_予備2, Me.排泄用具_予備3, Me.排泄用具_予備4, Me.排泄用具_予備5, Me.排泄用具_予備6, Me.排泄用具_予備7, Me.排泄用具_予備8, Me.排泄用具_予備9, Me.排泄用具_予備10, Me.排泄用具_予備11, Me.排泄用具_予備12, Me.排泄用具_予備13}
#Region "○"

        ' This check column sits at x 1070 + 520 = 1590 and is 120 wide, ending at 1710, the right
        ' edge of the table.
        objCell = New c印刷_Cell
        objCells.Add(objCell)
        With objCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            If flag１(0) Then .Text1 = "○"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .left = left + 80 + (w - w2)
            .top = cellTop + 80
            .height = h
            .width = 120
        End With


        For i As Integer = 1 To flag１.Length - 1
            objCell = objCell.CellCopy(objCell, objCells, en.印刷セル_コピー方向.下, 1)
            If flag１(i) Then objCell.Text1 = "○"
        Next
#End Region

        '＜要介護者等の健康上や生活上の問題点および解決すべき課題等＞
        objCell = New c印刷_Cell
        objCells.Add(objCell)
        With objCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            .Text1 = "要介護者等の健康上や生活上の問題点および解決すべき課題等"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .left = printLeft
            .top = cellTop + 80 + (h * 行数)
            .height = 40
            .width = 1710
        End With

        ' The sub-header row below the title holds columns 540, 80, 120 and 970 wide, which add up
        ' to 1710.
        objCell = objCell.CellCopy(objCell, objCells, en.印刷セル_コピー方向.下, 1)
        objCell.Text1 = "問題点や解決すべき課題等"
        objCell.width = 540

        objCell = objCell.CellCopy(objCell, objCells, en.印刷セル_コピー方向.右, 1)
        objCell.Text1 = "有"
        objCell.width = 80
        objCell = objCell.CellCopy(objCell, objCells, en.印刷セル_コピー方向.右, 1)
        objCell.Text1 = "立案"
        objCell.width = 120
        objCell = objCell.CellCopy(objCell, objCells, en.印刷セル_コピー方向.右, 1)
        objCell.Text1 = "具体的内容／対応するケア項目"
        objCell.width = 970


        ' The body of the 具体的内容 column is (h + 10) × 11 = 660 high, matching the eleven 60-high
        ' problem rows.
        objCell = objCell.CellCopy(objCell, objCells, en.印刷セル_コピー方向.下, 1)
        objCell.Text1 = ""
        objCell.height = (h + 10) * 11

        ' Thick outline: 80 high over the two 40-high header rows, then a 660-high copy around the
        ' body.
        objCell = New c印刷_Cell
        objCells.Add(objCell)
        With objCell
            .NoFrame = False
            .FrameBold = 10
            .left = printLeft
            .top = cellTop + 80 + (h * 行数)
            .height = 80
            .width = 1710
        End With

        objCell = objCell.CellCopy(objCell, objCells, en.印刷セル_コピー方向.下, 1)
        objCell.height = (h + 10) * 11


        ' Padding to index 16 lets the loop below read indices 1 to 16 without going out of range.
        ' The lines start at x 540 + 80 + 120 + 10 = 750 and y 1950, and 16 lines of 35 take 560
        ' of the 660 body height.
        data = m印刷処理.MakeSentence(具体的内容, 25, vbCrLf, False)
        ReDim Preserve data(16)

        objCell = objCell.CellCopy(objCell, objCells, en.印刷セル_コピー方向.同位置, 1)
        With objCell

            .Text1 = data(1)
            .FontName = "ＭＳ ゴシック"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Fontsize = 10
            .height = 35
            .top = cellTop + 80 + (h * 行数) + 90
            .left = printLeft + 540 + 80 + 120 + 10

            .NoFrame = True
        End With
        For i As Integer = 2 To 16
            objCell = objCell.CellCopy(objCell, objCells, en.印刷セル_コピー方向.下, 1)
            objCell.Text1 = data(i)
        Next

        '各項目名称
        objCell = New c印刷_Cell
        objCells.Add(objCell)
        With objCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8
            .NoFrame = False
            .Text1 = "①本人の訴えや希望"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = printLeft
            .top = cellTop + 80 + (h * 行数) + 80
            .height = h + 10
            .width = 540
        End With

        objCell = objCell.CellCopy(objCell, objCells, en.印刷セル_コピー方向.下, 1)
        objCell.Text1 = "②家族の訴えや希望"

        objCell = objCell.CellCopy(objCell, objCells, en.印刷セル_コピー方向.下, 1)
        objCell.Text1 = "③医療面での指示・管理等"

        objCell = objCell.CellCopy(objCell, objCells, en.印刷セル_コピー方向.下, 1)
        objCell.Text1 = "④代替ケアの可能性"

        objCell = objCell.CellCopy(objCell, objCells, en.印刷セル_コピー方向.下, 1)
        objCell.Text1 = "⑤移乗・移動面での問題等"

        objCell = objCell.CellCopy(objCell, objCells, en.印刷セル_コピー方向.下, 1)
        objCell.Text1 = "⑥排泄動作面での問題等"

        objCell = objCell.CellCopy(objCell, objCells, en.印刷セル_コピー方向.下, 1)
        objCell.Text1 = "⑦尿意・便意面での問題等"


        objCell = objCell.CellCopy(objCell, objCells, en.印刷セル_コピー方向.下, 1)
        objCell.Text1 = "⑧失禁面での問題等"

        objCell = objCell.CellCopy(objCell, objCells, en.印刷セル_コピー方向.下, 1)
        objCell.Text1 = "⑨排尿量や回数面での問題等"


        objCell = objCell.CellCopy(objCell, objCells, en.印刷セル_コピー方向.下, 1)
        objCell.Text1 = "⑩排便量や回数面での問題等"

        objCell = objCell.CellCopy(objCell, objCells, en.印刷セル_コピー方向.下, 1)
        objCell.Text1 = "⑪その他の問題等"


        ' Index n − 1 is row n, so 問題課題_有_1 marks ① and 問題課題_有_11 marks ⑪.
        flag１ = {Me.問題課題_有_1, Me.問題課題_有_2, Me.問題課題_有_3, Me.問題課題_有_4, Me.問題課題_有_5, 問題課題_有_6,
        Me.問題課題_有_7, Me.問題課題_有_8, Me.問題課題_有_9, Me.問題課題_有_10, Me.問題課題_有_11}
#Region "有"

        objCell = New c印刷_Cell
        objCells.Add(objCell)
        With objCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            If flag１(0) Then .Text1 = "○"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            ' The 有 column is at x 540 and 80 wide, built the same way as the grid columns: an
            ' explicit cell for index 0, then one copy per row.
            .left = printLeft + 540
            .top = cellTop + 80 + (h * 行数) + 80
            .height = h + 10
            .width = 80
        End With


        For i As Integer = 1 To flag１.Length - 1
            objCell = objCell.CellCopy(objCell, objCells, en.印刷セル_コピー方向.下, 1)
            If flag１(i) Then objCell.Text1 = "○"
        Next
#End Region

        '"○"
        flag２ = {Me.問題課題_立案_1, Me.問題課題_立案_2, Me.問題課題_立案_3, Me.問題課題_立案_4, Me.問題課題_立案_5, Me.問題課題_立案_6,
          Me.問題課題_立案_7, Me.問題課題_立案_8, Me.問題課題_立案_9, Me.問題課題_立案_10, Me.問題課題_立案_11}
#Region "立案"

        objCell = New c印刷_Cell
        objCells.Add(objCell)
        With objCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            If flag２(0) Then .Text1 = "○"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            ' The 立案 column is at x 540 + 80 = 620 and 120 wide, which brings the 具体的内容 column to
            ' x 740.
            .left = printLeft + 540 + 80
            .top = cellTop + 80 + (h * 行数) + 80
            .height = h + 10
            .width = 120
        End With


        For i As Integer = 1 To flag２.Length - 1
            objCell = objCell.CellCopy(objCell, objCells, en.印刷セル_コピー方向.下, 1)
            If flag２(i) Then objCell.Text1 = "○"
        Next
#End Region

        objCell = New c印刷_Cell
        objCells.Add(objCell)
        With objCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .NoFrame = True
            .Text1 = " ※代替ケアとは、自立支援あるいはＱＯＬ向上のために、他のケアの導入を検討。"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = printLeft
            ' The footnote is placed at y 1860 + 80 + 660 + 10 = 2610, 10 below the bottom of the
            ' problems table.
            .top = cellTop + 80 + (h * 行数) + 80 + ((h + 10) * 11) + 10
            .height = 40
            .width = 1710
        End With


        ' The method only creates and positions cell objects. The finished list for this page is
        ' handed on by adding it to m印刷処理.PrintDataListOfList.
        m印刷処理.PrintDataListOfList.Add(objCells)

    End Sub

End Class
