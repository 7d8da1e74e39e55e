' Holds one assessment record of the home-return and home-support review and lays it out as print
' cells. The record covers six areas: caregiving capacity, living environment, usable social
' resources, social activity, emergency handling and guidance to the family. Saving and deleting
' first run the base class step and then hand off to an ExecuterOf計画書系_新規_複写_削除 that the
' constructor builds around this instance. The interface members implemented here give that
' executor the related care-check records and the initial numbering for a new record.
' PrintKeikakusyo reads the fields, places cells from top to bottom using a running vertical
' offset, and appends the finished cell list to m印刷処理.PrintDataListOfList.
Imports TelmeVik.mCashManager
''' <summary>
''' Answers are kept in public fields. Most string answers are matched in PrintKeikakusyo against
''' exact label text such as "あり" or "なし". A stored value that differs in any character, including
''' full-width versus half-width, therefore prints with none of its boxes marked.
''' </summary>
Public Class cデータ_包括的自立支援プログラム_在宅の検討
    Inherits Abstractデータ_アセスメント_包括的自立支援プログラム
    Implements ITargetExecuterOf計画書系_新規_複写_削除

    '■基本情報　及び　コンストラクタ 


    Public 作成番号 As Integer
    Public 作成年月日 As DateTime
    '1.介護力
    Public 主介護者 As String
    ''' <summary>
    ''' Caregiving-capacity choice fields hold the label of the ticked option. In print, "■" goes
    ''' before the label equal to the value and "□" before the others. For example, 介護意欲 = "積極的"
    ''' prints ■積極的 and □消極的, while "" or Nothing prints □ on both.
    ''' </summary>
    Public 介護意欲 As String
    Public 健康状態 As String
    Public 就労 As String
    Public 介護可能時間 As String
    Public 精神的負担感 As String
    ''' <summary>
    ''' Count printed the same way as 介護可能時間. 面会の頻度_期間 below must be exactly "週", "月" or "年" to put
    ''' WithCircle on one of the three marker cells. Any other value leaves all three markers unset.
    ''' </summary>
    Public 面会の頻度_回 As String
    Public 面会の頻度_期間 As String

    ''' <summary>
    ''' Printed as ■/□ against "あり" and "なし" in the right-hand block of section 1.
    ''' </summary>
    Public 副介護者 As String
    ''' <summary>
    ''' Year and month parts of the caregiving period, printed as "（{年}年{月}月）". An empty part is
    ''' replaced by four spaces so that the gap stays visible.
    ''' </summary>
    Public 介護期間_年 As String
    Public 介護期間_月 As String

    Public 家族関係 As String
    Public 育児 As String
    Public 身体的負担感 As String
    Public 経済的負担感 As String
    ''' <summary>
    ''' Outing/overnight count and period. They work like 面会の頻度_回 and _期間, but the three period
    ''' markers are placed 850 units further right.
    ''' </summary>
    Public 外出外泊_回 As String
    Public 外出外泊_期間 As String

    ''' <summary>
    ''' Free-text note for section 1. 特記事項2 to 特記事項6 follow the same pattern for their sections.
    ''' Each note is wrapped by m印刷処理.MakeSentence, and only elements 1 and 2 of the result are
    ''' printed.
    ''' </summary>
    Public 特記事項1 As String

    '2.生活環境
    Public 福祉用具の利用 As String
    ''' <summary>
    ''' Printed on the first row of the right-hand block of section 2 as ■/□ against "充足" and "不足".
    ''' </summary>
    Public 福祉用具の充足度 As String
    Public 住宅改修の必要性 As String
    ''' <summary>
    ''' The two housing fields (住宅環境_家 and 住宅環境_自室) are compared with "持ち家"/"借家" and "自室あり"/"自室なし".
    ''' </summary>
    Public 住宅環境_家 As String
    Public 住宅環境_自室 As String
    ''' <summary>
    ''' Compared with "一戸建て"/"集合住宅". 住居環境_回数 below is compared with "１階"/"２階以上" using full-width
    ''' digits, so the stored value must use the same characters.
    ''' </summary>
    Public 住宅環境_種類 As String
    Public 住居環境_回数 As String

    Public 特記事項2 As String

    '3.利用できる社会資源
    Public 居住地域_訪問介護 As Boolean
    ''' <summary>
    ''' Each 居住地域_ flag marks the service as available in the home area. PrintKeikakusyo copies
    ''' these flags into fixed-order arrays, so the array position, not the field name, decides
    ''' which printed row the box lands on.
    ''' </summary>
    Public 居住地域_訪問入浴介護 As Boolean
    Public 居住地域_訪問看護 As Boolean
    Public 居住地域_訪問リハ As Boolean
    Public 居住地域_居宅療養管理指導 As Boolean
    Public 居住地域_通所介護 As Boolean
    Public 居住地域_通所リハ As Boolean
    Public 居住地域_介護老人福祉施設 As Boolean
    Public 居住地域_介護老人保健施設 As Boolean
    Public 居住地域_介護療養型医療施設 As Boolean
    Public 居住地域_施設_その他 As Boolean

    ''' <summary>
    ''' Each 利用意思_ flag marks the intention to use the matching service. It is printed in the column
    ''' to the right of the matching 居住地域_ flag, in the same row order.
    ''' </summary>
    Public 利用意思_訪問介護 As Boolean
    Public 利用意思_訪問入浴介護 As Boolean
    Public 利用意思_訪問看護 As Boolean
    Public 利用意思_訪問リハ As Boolean
    Public 利用意思_居宅療養管理指導 As Boolean
    Public 利用意思_通所介護 As Boolean
    Public 利用意思_通所リハ As Boolean
    Public 利用意思_介護老人福祉施設 As Boolean
    Public 利用意思_介護老人保健施設 As Boolean
    Public 利用意思_介護療養型医療施設 As Boolean
    Public 利用意思_施設_その他 As Boolean

    ''' <summary>
    ''' Services for the right-hand block of section 3. The eight 居住地域_ flags here pair one-to-one,
    ''' in order, with the eight service labels printed at left 900.
    ''' </summary>
    Public 居住地域_福祉用具貸与 As Boolean
    Public 居住地域_短期入所生活介護 As Boolean
    Public 居住地域_短期入所療養介護 As Boolean
    Public 居住地域_認知症対応型共同生活介護 As Boolean
    Public 居住地域_特定施設入所者生活介護 As Boolean
    Public 居住地域_福祉用具購入 As Boolean
    Public 居住地域_住宅改修 As Boolean
    Public 居住地域_サービス_その他 As Boolean

    ''' <summary>
    ''' Intention flags for the same eight right-hand services, in the same order as the 居住地域_ group
    ''' above.
    ''' </summary>
    Public 利用意思_福祉用具貸与 As Boolean
    Public 利用意思_短期入所生活介護 As Boolean
    Public 利用意思_短期入所療養介護 As Boolean
    Public 利用意思_認知症対応型共同生活介護 As Boolean
    Public 利用意思_特定施設入所者生活介護 As Boolean
    Public 利用意思_福祉用具購入 As Boolean
    Public 利用意思_住宅改修 As Boolean
    Public 利用意思_サービス_その他 As Boolean

    Public 特記事項3 As String

    '4.社会活動への参加
    Public 趣味 As String
    ''' <summary>
    ''' Social-activity fields (趣味 to その他の活動) are each printed as ■/□ against "あり" and "なし".
    ''' </summary>
    Public 散歩 As String
    Public 付き合い As String
    Public 老人クラブの参加 As String
    Public 買物 As String
    Public その他の活動 As String

    Public 特記事項4 As String

    '5.緊急時の対応
    Public 主治医 As String
    ''' <summary>
    ''' Emergency fields (主治医, 家族間の連絡網, 入院受入先) are printed as ■/□ against "あり" and "なし".
    ''' </summary>
    Public 家族間の連絡網 As String
    Public 入院受入先 As String

    Public 特記事項5 As String

    '6.家族への指導
    Public 介護方法の指導 As String
    ''' <summary>
    ''' 介護方法の指導 is compared with "受けた"/"受けていない". The two 社会資源 fields are compared with
    ''' "知っている"/"知らない".
    ''' </summary>
    Public 社会資源の利用方法 As String
    Public 社会資源の利用費用 As String

    Public 特記事項6 As String

#Region "■関連データリスト"
    ''' <summary>
    ''' Builds the seven related care-check records tied to this record. Each gets the same SQL_Find
    ''' filter text, built from the current 登録seq番号. All three list hooks call this, so creating,
    ''' copying and deleting this record always deal with the same seven related records.
    ''' </summary>
    Private Sub Create関連データリストインスタンスExtracted(argList As List(Of cデータ_基本))
        Dim keyWord As String

        ' The filter is plain text formatted from the number. With 登録seq番号 = 25, every related
        ' record gets "登録Seq番号 = 25". The value must therefore be set before this runs, or the
        ' filter uses whatever number is current.
        keyWord = String.Format("登録Seq番号 = {0}", 登録seq番号)

        Dim data1 = New cデータ_包括的自立支援プログラム_ケアチェック表1()
        data1.SQL_Find = keyWord
        Dim data2 = New cデータ_包括的自立支援プログラム_ケアチェック表2()
        data2.SQL_Find = keyWord
        Dim data3 = New cデータ_包括的自立支援プログラム_ケアチェック表3()
        data3.SQL_Find = keyWord
        Dim data4 = New cデータ_包括的自立支援プログラム_ケアチェック表4()
        data4.SQL_Find = keyWord
        Dim data5 = New cデータ_包括的自立支援プログラム_ケアチェック表5()
        data5.SQL_Find = keyWord
        Dim data6 = New cデータ_包括的自立支援プログラム_ケアチェック表6()
        data6.SQL_Find = keyWord
        Dim data7 = New cデータ_包括的自立支援プログラム_ケアチェック表7()
        data7.SQL_Find = keyWord

        ' Records are appended after any already in argList, in order 1 through 7. The caller's
        ' list is mutated and nothing is returned.
        argList.Add(data1)
        argList.Add(data2)
        argList.Add(data3)
        argList.Add(data4)
        argList.Add(data5)
        argList.Add(data6)
        argList.Add(data7)

    End Sub

    ''' <summary>
    ''' Hook for creating a new record. It adds the same seven related records as the copy and
    ''' delete hooks; adoObj is passed through the interface but not read here.
    ''' </summary>
    Public Sub Create新規作成時_関連データリストインスタンス(argList As System.Collections.Generic.List(Of cデータ_基本), adoObj As cAdo) Implements ITargetExecuterOf計画書系_新規_複写_削除.Create新規作成時_関連データリストインスタンス
        Create関連データリストインスタンスExtracted(argList)
    End Sub

    ''' <summary>
    ''' Hook for deletion. It supplies the same seven filtered care-check records so the executor
    ''' can act on them alongside this record.
    ''' </summary>
    Public Sub Create削除時_関連データリストインスタンス(argList As List(Of cデータ_基本), adoObj As cAdo) Implements ITargetExecuterOf計画書系_新規_複写_削除.Create削除時_関連データリストインスタンス
        Create関連データリストインスタンスExtracted(argList)
    End Sub

    ''' <summary>
    ''' Hook for copying. The related list is built from this instance's current 登録seq番号, so it
    ''' reflects whichever record the instance holds when the executor calls it.
    ''' </summary>
    Public Sub Create複写作成時_関連データリストインスタンス(argList As List(Of cデータ_基本), adoObj As cAdo) Implements ITargetExecuterOf計画書系_新規_複写_削除.Create複写作成時_関連データリストインスタンス
        Create関連データリストインスタンスExtracted(argList)
    End Sub

    ''' <summary>
    ''' Executor created in the constructor with this instance as its target. SaveData_Lock直後,
    ''' SaveData_Ado and DeleteData_Ado all forward to it. It is declared WithEvents, so any events
    ''' it raises can be handled by this class.
    ''' </summary>
    Private WithEvents executor新規_複写 As ExecuterOf計画書系_新規_複写_削除
    ''' <summary>
    ''' Backing value for IsRunning複写処理. It starts False and changes only through the property
    ''' setter.
    ''' </summary>
    Private _Is複写 As Boolean = False
    ''' <summary>
    ''' Flag exposed through the interface. This class only stores and returns it, so its meaning is
    ''' set by whoever writes it.
    ''' </summary>
    Property IsRunning複写処理 As Boolean Implements ITargetExecuterOf計画書系_新規_複写_削除.IsRunning複写処理
        Set(value As Boolean)
            Me._Is複写 = value
        End Set
        Get
            Return Me._Is複写
        End Get
    End Property
    ''' <summary>
    ''' Prepares a new record's keys once the save lock is held. First the user key and name come
    ''' from the currently selected user. Then 登録seq番号 and 作成番号 are obtained from Get最大_計画基準番号_改 on
    ''' the table: 登録seq番号 uses True with no filter, and 作成番号 uses False with the filter "[FK_利用者] =
    ''' 'key'". For a key of A001, the filter is "[FK_利用者] = 'A001'".
    ''' </summary>
    Public Function 新規作成時の処理AtSaveDataLocked(adoObj As cAdo) As Boolean Implements ITargetExecuterOf計画書系_新規_複写_削除.新規作成時の処理AtSaveDataLocked
        FK_利用者 = Selected利用者Key
        利用者氏名 = Get利用者情報(Selected利用者Key).simei
        登録seq番号 = Get最大_計画基準番号_改(adoObj, "T_アセスメント_包括的自立支援_在宅医療の検討", "登録seq番号", True, "")
        作成番号 = Get最大_計画基準番号_改(adoObj, "T_アセスメント_包括的自立支援_在宅医療の検討", "作成番号", False, String.Format("[FK_利用者] = '{0}'", Selected利用者Key))

        ' Always reports success. Failures can only surface as exceptions from the lookups above.
        Return True
    End Function

#End Region

    ''' <summary>
    ''' Returns the runtime type, so a derived class reports its own type rather than this one.
    ''' </summary>
    Public Overrides Function GetDataClassType() As Type
        Return Me.GetType()
    End Function

    ''' <summary>
    ''' Default construction passes Nothing as the item list and fixes the table name used by this
    ''' record.
    ''' </summary>
    Public Sub New()
        Me.New(Nothing, "T_アセスメント_包括的自立支援_在宅医療の検討")
    End Sub

    Public Sub New(itemList As List(Of cItemData), tblName As String)
        ' The base constructor runs first. The executor is created after it, wrapping this
        ' instance, so the executor exists before any save or delete override can be called.
        MyBase.New(itemList, tblName)
        executor新規_複写 = New ExecuterOf計画書系_新規_複写_削除(Me)
    End Sub

    '■データ操作処理　オーバーライド

    Public Overrides Function SaveData_Lock直後(adoObj As cAdo, isNew As Boolean) As Boolean
        ' Runs right after the save lock is taken. All the work is left to the executor, which in
        ' turn holds this instance as its target.
        Return executor新規_複写.SaveData_Lock直後(adoObj, isNew)
    End Function

    Public Overrides Function SaveData_Ado(adoObj As cAdo, isNew As Boolean) As Boolean
        ' The base save must succeed first. If it returns False, the executor is never called and
        ' False is returned straight away.
        If Not MyBase.SaveData_Ado(adoObj, isNew) Then
            Return False
        End If
        ' Only after the base save has succeeded is the executor's save step run; its result
        ' becomes the overall result.
        Return executor新規_複写.SaveData_Ado(adoObj, isNew)
    End Function

    Public Overrides Function DeleteData_Ado(adoObj As cAdo) As Boolean
        ' Same order as saving: the base delete runs first, and a False result stops the
        ' executor's delete from running.
        If Not MyBase.DeleteData_Ado(adoObj) Then
            Return False
        End If
        Return executor新規_複写.DeleteData_Ado(adoObj)
    End Function

#Region "印刷処理"
    ''' <summary>
    ''' Lays out the whole review form as cells. The values come from this instance's fields, not
    ''' from KihonData. A running posY moves down section by section, while posX stays 0. Each label
    ''' column is followed by option columns whose text starts with ■ or □. All cells go into one
    ''' list, which is appended to m印刷処理.PrintDataListOfList at the end.
    ''' </summary>
    Public Overrides Sub PrintKeikakusyo(printWidth As Integer, KihonData As cデータ_包括的自立支援プログラム_在宅の検討)
        Dim posX, posY As Integer
        Dim salutation(0) As String
        Dim str年, str月 As String

        ' Boolean arrays that fix the printed row order of the section 3 checkboxes. The kaigo_
        ' arrays hold the left block and the service_ arrays the right block; the _yoti arrays
        ' hold the intention column.
        Dim kaigo_chk() As Boolean
        Dim service_chk() As Boolean
        Dim kaigo_chk_yoti() As Boolean
        Dim service_chk_yoti() As Boolean

        'ヘッダー部分
        posX = 0
        ' Header at y 100, section 1 at 200. The later sections start at 680, 1010, 1840, 2130 and
        ' 2370 as posY is advanced by 480, 330, 830, 290 and 240.
        posY = 100
        '列項目｛ ＣＥＬＬ  を入れるリスト（罫線コピーに必要）	
        Dim DataListOfCell As New List(Of c印刷_Cell)   '行リスト（ここに列を追加）	 	

        '定型のセルを定義		
        Dim cellItem As New c印刷_Cell

        ' Title cell spans the full width of 1580 and is centred. Every following section heading
        ' also uses width 1580.
        DataListOfCell.Add(cellItem)

        With cellItem
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 12
            .NoFrame = True
            .Text1 = "在宅復帰および在宅支援の検討"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .left = posX
            .top = posY
            .height = 60
            .width = 1580
        End With

        ' Blank bold cell at left 240, one row under the title. The copy made from it to the right
        ' carries the user's name.
        cellItem = New c印刷_Cell
        DataListOfCell.Add(cellItem)
        With cellItem
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = True
            .NoFrame = True
            .Text1 = ""
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = posX + 240
            .top = posY + 60
            .height = 60
            .width = 900
        End With

        ' Copied to the right of the blank cell. Only Text1 is changed afterwards, so the font,
        ' size and row come from the copy of the blank cell.
        cellItem = cellItem.CellCopy(cellItem, DataListOfCell, en.印刷セル_コピー方向.右, 1)
        cellItem.Text1 = "要介護者等の氏名：" & 利用者氏名

        ' Program name cell at left 1300, on the same top line as the title.
        cellItem = New c印刷_Cell
        DataListOfCell.Add(cellItem)

        With cellItem
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = True
            .NoFrame = True
            .Text1 = "包括的自立支援プログラム"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = posX + 1300
            .top = posY
            .height = 60
            .width = 300
        End With

        ' Moves below the header, so section 1 starts at y 200.
        posY = posY + 100

        cellItem = New c印刷_Cell
        DataListOfCell.Add(cellItem)
        With cellItem
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = True
            .Text1 = "１.介護力"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = posX
            .top = posY
            .height = 60
            .width = 1580
        End With

        ' Label column at left 40. The six labels after it are each a downward copy of the
        ' previous cell with only Text1 replaced.
        cellItem = New c印刷_Cell
        DataListOfCell.Add(cellItem)
        With cellItem
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = True
            .Text1 = "主介護者"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = posX + 40
            .top = posY + 50
            .height = 50
            .width = 300
        End With

        ' Copy direction 下 stacks the rows. The seven labels here line up with the seven option
        ' rows built at left 450 and 650.
        cellItem = cellItem.CellCopy(cellItem, DataListOfCell, en.印刷セル_コピー方向.下, 1)
        cellItem.Text1 = "介護意欲"

        cellItem = cellItem.CellCopy(cellItem, DataListOfCell, en.印刷セル_コピー方向.下, 1)
        cellItem.Text1 = "主介護者の健康状態"

        cellItem = cellItem.CellCopy(cellItem, DataListOfCell, en.印刷セル_コピー方向.下, 1)
        cellItem.Text1 = "主介護者の就労"

        cellItem = cellItem.CellCopy(cellItem, DataListOfCell, en.印刷セル_コピー方向.下, 1)
        cellItem.Text1 = "介護可能時間"

        cellItem = cellItem.CellCopy(cellItem, DataListOfCell, en.印刷セル_コピー方向.下, 1)
        cellItem.Text1 = "精神的負担感"

        cellItem = cellItem.CellCopy(cellItem, DataListOfCell, en.印刷セル_コピー方向.下, 1)
        cellItem.Text1 = "面会の頻度"

        ' First option column at left 450, with the same top as the label column, so row N of the
        ' labels faces row N of the options.
        cellItem = New c印刷_Cell
        DataListOfCell.Add(cellItem)
        With cellItem
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = True
            .Text1 = "あり"
            ' Box rule used throughout: the label is prefixed with "■" when the field equals it
            ' exactly, and with "□" otherwise.
            If 主介護者 = "あり" Then
                .Text1 = "■" & .Text1
            Else
                .Text1 = "□" & .Text1
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = posX + 450
            .top = posY + 50
            .height = 50
            .width = 300
        End With

        cellItem = cellItem.CellCopy(cellItem, DataListOfCell, en.印刷セル_コピー方向.下, 1)
        cellItem.Text1 = "積極的"
        If 介護意欲 = "積極的" Then
            cellItem.Text1 = "■" & cellItem.Text1
        Else
            cellItem.Text1 = "□" & cellItem.Text1
        End If

        cellItem = cellItem.CellCopy(cellItem, DataListOfCell, en.印刷セル_コピー方向.下, 1)
        cellItem.Text1 = "よい"
        If 健康状態 = "よい" Then
            cellItem.Text1 = "■" & cellItem.Text1
        Else
            cellItem.Text1 = "□" & cellItem.Text1
        End If

        cellItem = cellItem.CellCopy(cellItem, DataListOfCell, en.印刷セル_コピー方向.下, 1)
        cellItem.Text1 = "なし"
        If 就労 = "なし" Then
            cellItem.Text1 = "■" & cellItem.Text1
        Else
            cellItem.Text1 = "□" & cellItem.Text1
        End If

        cellItem = cellItem.CellCopy(cellItem, DataListOfCell, en.印刷セル_コピー方向.下, 1)
        If 介護可能時間 <> "" Then
            cellItem.Text1 = "　(" & 介護可能時間 & ")"
        Else
            cellItem.Text1 = "　(　)"
        End If

        cellItem = cellItem.CellCopy(cellItem, DataListOfCell, en.印刷セル_コピー方向.下, 1)
        cellItem.Text1 = "なし"
        If 精神的負担感 = "なし" Then
            cellItem.Text1 = "■" & cellItem.Text1
        Else
            cellItem.Text1 = "□" & cellItem.Text1
        End If

        cellItem = cellItem.CellCopy(cellItem, DataListOfCell, en.印刷セル_コピー方向.下, 1)
        If 面会の頻度_回 <> "" Then
            cellItem.Text1 = "　(" & 面会の頻度_回 & ")"
        Else
            cellItem.Text1 = "　(　)"
        End If

        ' Second option column at left 650 (450 + 200), which holds the opposite choice for each
        ' row.
        cellItem = New c印刷_Cell
        DataListOfCell.Add(cellItem)
        With cellItem
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = True
            .Text1 = "なし"
            If 主介護者 = "なし" Then
                .Text1 = "■" & .Text1
            Else
                .Text1 = "□" & .Text1
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = posX + 450 + 200
            .top = posY + 50
            .height = 50
            .width = 300
        End With

        cellItem = cellItem.CellCopy(cellItem, DataListOfCell, en.印刷セル_コピー方向.下, 1)
        cellItem.Text1 = "消極的"
        If 介護意欲 = "消極的" Then
            cellItem.Text1 = "■" & cellItem.Text1
        Else
            cellItem.Text1 = "□" & cellItem.Text1
        End If

        cellItem = cellItem.CellCopy(cellItem, DataListOfCell, en.印刷セル_コピー方向.下, 1)
        cellItem.Text1 = "悪い"
        If 健康状態 = "悪い" Then
            cellItem.Text1 = "■" & cellItem.Text1
        Else
            cellItem.Text1 = "□" & cellItem.Text1
        End If

        cellItem = cellItem.CellCopy(cellItem, DataListOfCell, en.印刷セル_コピー方向.下, 1)
        cellItem.Text1 = "あり"
        If 就労 = "あり" Then
            cellItem.Text1 = "■" & cellItem.Text1
        Else
            cellItem.Text1 = "□" & cellItem.Text1
        End If

        ' Unit label for the caregiving-hours row. It is moved left to 600 so that it sits just
        ' after the parenthesised value.
        cellItem = cellItem.CellCopy(cellItem, DataListOfCell, en.印刷セル_コピー方向.下, 1)
        cellItem.Text1 = "時間／日"
        cellItem.left = posX + 600

        cellItem = cellItem.CellCopy(cellItem, DataListOfCell, en.印刷セル_コピー方向.下, 1)
        cellItem.Text1 = "あり"
        If 精神的負担感 = "あり" Then
            cellItem.Text1 = "■" & cellItem.Text1
        Else
            cellItem.Text1 = "□" & cellItem.Text1
        End If
        ' This row returns to a box choice, so it is set to 650 after the unit label above used
        ' 600.
        cellItem.left = posX + 650

        ' Unit label for the visit-frequency row, again at 600. The three period markers built
        ' next sit to its right.
        cellItem = cellItem.CellCopy(cellItem, DataListOfCell, en.印刷セル_コピー方向.下, 1)
        cellItem.Text1 = "回／週・月・年"
        cellItem.left = posX + 600

        ' Unlabelled marker cell at left 700, with top at posY + 370 (570 in section 1). Its
        ' copies go to 775 and 850, and at most one of the three gets WithCircle set.
        cellItem = New c印刷_Cell
        DataListOfCell.Add(cellItem)

        With cellItem
            ' If 面会の頻度_期間 is "週", the marker at 700 gets WithCircle 20. For "月" it is the one at
            ' 775, and for "年" the one at 850.
            If 面会の頻度_期間 = "週" Then .WithCircle = 20
            .left = posX + 700
            .top = posY + 370
        End With

        ' Copied to the right, then its left is fixed at 775, so its final position is set here
        ' and not by the copy.
        cellItem = cellItem.CellCopy(cellItem, DataListOfCell, en.印刷セル_コピー方向.右, 1)
        If 面会の頻度_期間 = "月" Then cellItem.WithCircle = 20
        cellItem.left = posX + 775

        cellItem = cellItem.CellCopy(cellItem, DataListOfCell, en.印刷セル_コピー方向.右, 1)
        If 面会の頻度_期間 = "年" Then cellItem.WithCircle = 20
        cellItem.left = posX + 850

        ' Right half of section 1. Labels start at left 900 and follow the same seven-row stacking
        ' as the left half.
        cellItem = New c印刷_Cell
        DataListOfCell.Add(cellItem)
        With cellItem
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = True
            .Text1 = "副介護者"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = posX + 900
            .top = posY + 50
            .height = 50
            .width = 300
        End With

        cellItem = cellItem.CellCopy(cellItem, DataListOfCell, en.印刷セル_コピー方向.下, 1)
        cellItem.Text1 = "介護期間"

        cellItem = cellItem.CellCopy(cellItem, DataListOfCell, en.印刷セル_コピー方向.下, 1)
        cellItem.Text1 = "主介護者との家族関係"

        cellItem = cellItem.CellCopy(cellItem, DataListOfCell, en.印刷セル_コピー方向.下, 1)
        cellItem.Text1 = "主介護者の育児"

        cellItem = cellItem.CellCopy(cellItem, DataListOfCell, en.印刷セル_コピー方向.下, 1)
        cellItem.Text1 = "身体的負担感"

        cellItem = cellItem.CellCopy(cellItem, DataListOfCell, en.印刷セル_コピー方向.下, 1)
        cellItem.Text1 = "経済的負担感"

        cellItem = cellItem.CellCopy(cellItem, DataListOfCell, en.印刷セル_コピー方向.下, 1)
        cellItem.Text1 = "外出＋外泊の頻度"

        ' Right-hand option columns at 1300 and 1500, mirroring 450 and 650 on the left.
        cellItem = New c印刷_Cell
        DataListOfCell.Add(cellItem)
        With cellItem
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = True
            .Text1 = "あり"
            If 副介護者 = "あり" Then
                .Text1 = "■" & .Text1
            Else
                .Text1 = "□" & .Text1
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = posX + 1300
            .top = posY + 50
            .height = 50
            .width = 300
        End With
        ' Second row of the 1300 column, which holds the caregiving period rather than a box
        ' choice.
        cellItem = cellItem.CellCopy(cellItem, DataListOfCell, en.印刷セル_コピー方向.下, 1)

        ' Four spaces stand in for a missing year or month, keeping the printed brackets at a
        ' steady width.
        str年 = Space(4)
        str月 = Space(4)
        If 介護期間_年 <> "" Then
            str年 = 介護期間_年
        End If
        If 介護期間_月 <> "" Then
            str月 = 介護期間_月
        End If

        ' With 介護期間_年 = "2" and 介護期間_月 = "", this prints "（2年    月）".
        cellItem.Text1 = String.Format("（{0}年{1}月）", str年, str月)

        cellItem = cellItem.CellCopy(cellItem, DataListOfCell, en.印刷セル_コピー方向.下, 1)
        cellItem.Text1 = "よい"
        If 家族関係 = "よい" Then
            cellItem.Text1 = "■" & cellItem.Text1
        Else
            cellItem.Text1 = "□" & cellItem.Text1
        End If

        cellItem = cellItem.CellCopy(cellItem, DataListOfCell, en.印刷セル_コピー方向.下, 1)
        cellItem.Text1 = "なし"
        If 育児 = "なし" Then
            cellItem.Text1 = "■" & cellItem.Text1
        Else
            cellItem.Text1 = "□" & cellItem.Text1
        End If

        cellItem = cellItem.CellCopy(cellItem, DataListOfCell, en.印刷セル_コピー方向.下, 1)
        cellItem.Text1 = "なし"
        If 身体的負担感 = "なし" Then
            cellItem.Text1 = "■" & cellItem.Text1
        Else
            cellItem.Text1 = "□" & cellItem.Text1
        End If

        cellItem = cellItem.CellCopy(cellItem, DataListOfCell, en.印刷セル_コピー方向.下, 1)
        cellItem.Text1 = "なし"
        If 経済的負担感 = "なし" Then
            cellItem.Text1 = "■" & cellItem.Text1
        Else
            cellItem.Text1 = "□" & cellItem.Text1
        End If

        cellItem = cellItem.CellCopy(cellItem, DataListOfCell, en.印刷セル_コピー方向.下, 1)
        If 外出外泊_回 <> "" Then
            cellItem.Text1 = "　(" & 外出外泊_回 & ")"
        Else
            cellItem.Text1 = "　(　)"
        End If

        ' Column at 1500 for the opposite choices of the right half.
        cellItem = New c印刷_Cell
        DataListOfCell.Add(cellItem)
        With cellItem
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = True
            .Text1 = "なし"
            If 副介護者 = "なし" Then
                .Text1 = "■" & .Text1
            Else
                .Text1 = "□" & .Text1
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = posX + 1500
            .top = posY + 50
            .height = 50
            .width = 300
        End With

        ' Left empty because the caregiving-period row has only one value, printed in the 1300
        ' column.
        cellItem = cellItem.CellCopy(cellItem, DataListOfCell, en.印刷セル_コピー方向.下, 1)
        cellItem.Text1 = ""

        cellItem = cellItem.CellCopy(cellItem, DataListOfCell, en.印刷セル_コピー方向.下, 1)
        cellItem.Text1 = "悪い"
        If 家族関係 = "悪い" Then
            cellItem.Text1 = "■" & cellItem.Text1
        Else
            cellItem.Text1 = "□" & cellItem.Text1
        End If

        cellItem = cellItem.CellCopy(cellItem, DataListOfCell, en.印刷セル_コピー方向.下, 1)
        cellItem.Text1 = "あり"
        If 育児 = "あり" Then
            cellItem.Text1 = "■" & cellItem.Text1
        Else
            cellItem.Text1 = "□" & cellItem.Text1
        End If

        cellItem = cellItem.CellCopy(cellItem, DataListOfCell, en.印刷セル_コピー方向.下, 1)
        cellItem.Text1 = "あり"
        If 身体的負担感 = "あり" Then
            cellItem.Text1 = "■" & cellItem.Text1
        Else
            cellItem.Text1 = "□" & cellItem.Text1
        End If

        cellItem = cellItem.CellCopy(cellItem, DataListOfCell, en.印刷セル_コピー方向.下, 1)
        cellItem.Text1 = "あり"
        If 経済的負担感 = "あり" Then
            cellItem.Text1 = "■" & cellItem.Text1
        Else
            cellItem.Text1 = "□" & cellItem.Text1
        End If

        cellItem = cellItem.CellCopy(cellItem, DataListOfCell, en.印刷セル_コピー方向.下, 1)
        cellItem.Text1 = "回／週・月・年"
        ' Unit label for the outing/overnight row, placed at 1450.
        cellItem.left = posX + 1450

        ' Period markers for 外出外泊_期間 sit at 1550, 1625 and 1700, matching the left-half spacing of
        ' 75 and shifted 850 to the right.
        cellItem = New c印刷_Cell
        DataListOfCell.Add(cellItem)

        With cellItem
            If 外出外泊_期間 = "週" Then .WithCircle = 20
            .left = posX + 850 + 700
            .top = posY + 370
        End With

        cellItem = cellItem.CellCopy(cellItem, DataListOfCell, en.印刷セル_コピー方向.右, 1)
        If 外出外泊_期間 = "月" Then cellItem.WithCircle = 20
        cellItem.left = posX + 850 + 775

        cellItem = cellItem.CellCopy(cellItem, DataListOfCell, en.印刷セル_コピー方向.右, 1)
        If 外出外泊_期間 = "年" Then cellItem.WithCircle = 20
        cellItem.left = posX + 850 + 850

        ' Framed note box (NoFrame False) at posY + 400, which is 600 in section 1. It is 70 high
        ' and spans the full width.
        cellItem = New c印刷_Cell
        DataListOfCell.Add(cellItem)
        With cellItem
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            .Text1 = "特記事項："
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = posX + 50
            .top = posY + 400
            .height = 70
            .width = 1580
        End With

        '文字をバラしプレビューに追加　文字丸め
        salutation = m印刷処理.MakeSentence(Me.特記事項1, 33, vbCrLf, False)
        ' MakeSentence splits the note, called with 33 and vbCrLf. ReDim Preserve then fixes the
        ' upper bound at 2, so indexes 1 and 2 always exist: missing pieces become Nothing and
        ' pieces past index 2 are dropped.
        ReDim Preserve salutation(2)

        ' Copy at the same position as the framed box. It is then narrowed to an unframed 30-high
        ' text cell at left 250, 20 below the box top, with font size 8.
        cellItem = cellItem.CellCopy(cellItem, DataListOfCell, en.印刷セル_コピー方向.同位置, 1)
        With cellItem
            .Text1 = salutation(1)
            .Text2 = salutation(2)
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8
            .height = 30
            .top = posY + 420
            .left = posX + 250
            .NoFrame = True
        End With

        '２．生活環境
        posY = posY + 480
        ' Section 2 starts at posY 680. Its label column holds three rows, and its option columns
        ' again use 450 and 650.
        cellItem = New c印刷_Cell
        DataListOfCell.Add(cellItem)
        With cellItem
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = True
            .Text1 = "２.生活環境"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = posX
            .top = posY
            .height = 60
            .width = 1580
        End With

        cellItem = New c印刷_Cell
        DataListOfCell.Add(cellItem)
        With cellItem
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = True
            .Text1 = "福祉用具の利用"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = posX + 40
            .top = posY + 50
            .height = 50
            .width = 300
        End With

        cellItem = cellItem.CellCopy(cellItem, DataListOfCell, en.印刷セル_コピー方向.下, 1)
        cellItem.Text1 = "住宅改修の必要性"

        cellItem = cellItem.CellCopy(cellItem, DataListOfCell, en.印刷セル_コピー方向.下, 1)
        cellItem.Text1 = "住宅環境"

        ' The three rows at 450 pair with 福祉用具の利用, 住宅改修の必要性 and 住宅環境_家. The fourth row holds
        ' 住宅環境_自室, which has no label of its own.
        cellItem = New c印刷_Cell
        DataListOfCell.Add(cellItem)
        With cellItem
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = True
            .Text1 = "あり"
            If 福祉用具の利用 = "あり" Then
                .Text1 = "■" & .Text1
            Else
                .Text1 = "□" & .Text1
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = posX + 450
            .top = posY + 50
            .height = 50
            .width = 300
        End With

        cellItem = cellItem.CellCopy(cellItem, DataListOfCell, en.印刷セル_コピー方向.下, 1)
        cellItem.Text1 = "不要"
        If 住宅改修の必要性 = "不要" Then
            cellItem.Text1 = "■" & cellItem.Text1
        Else
            cellItem.Text1 = "□" & cellItem.Text1
        End If

        cellItem = cellItem.CellCopy(cellItem, DataListOfCell, en.印刷セル_コピー方向.下, 1)
        cellItem.Text1 = "持ち家"
        If 住宅環境_家 = "持ち家" Then
            cellItem.Text1 = "■" & cellItem.Text1
        Else
            cellItem.Text1 = "□" & cellItem.Text1
        End If

        cellItem = cellItem.CellCopy(cellItem, DataListOfCell, en.印刷セル_コピー方向.下, 1)
        cellItem.Text1 = "自室あり"
        If 住宅環境_自室 = "自室あり" Then
            cellItem.Text1 = "■" & cellItem.Text1
        Else
            cellItem.Text1 = "□" & cellItem.Text1
        End If

        cellItem = New c印刷_Cell
        DataListOfCell.Add(cellItem)
        With cellItem
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = True
            .Text1 = "なし"
            If 福祉用具の利用 = "なし" Then
                .Text1 = "■" & .Text1
            Else
                .Text1 = "□" & .Text1
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = posX + 450 + 200
            .top = posY + 50
            .height = 50
            .width = 300
        End With

        cellItem = cellItem.CellCopy(cellItem, DataListOfCell, en.印刷セル_コピー方向.下, 1)
        cellItem.Text1 = "必要"
        If 住宅改修の必要性 = "必要" Then
            cellItem.Text1 = "■" & cellItem.Text1
        Else
            cellItem.Text1 = "□" & cellItem.Text1
        End If

        cellItem = cellItem.CellCopy(cellItem, DataListOfCell, en.印刷セル_コピー方向.下, 1)
        cellItem.Text1 = "借家"
        If 住宅環境_家 = "借家" Then
            cellItem.Text1 = "■" & cellItem.Text1
        Else
            cellItem.Text1 = "□" & cellItem.Text1
        End If

        cellItem = cellItem.CellCopy(cellItem, DataListOfCell, en.印刷セル_コピー方向.下, 1)
        cellItem.Text1 = "自室なし"
        If 住宅環境_自室 = "自室なし" Then
            cellItem.Text1 = "■" & cellItem.Text1
        Else
            cellItem.Text1 = "□" & cellItem.Text1
        End If

        ' Right-hand labels at 900. Only the first row has text; the second row is blank, and the
        ' third and fourth hold housing-type and floor options.
        cellItem = New c印刷_Cell
        DataListOfCell.Add(cellItem)
        With cellItem
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = True
            .Text1 = "福祉用具の充足度"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = posX + 900
            .top = posY + 50
            .height = 50
            .width = 300
        End With

        ' Blank row, so that the housing-type and floor options below line up with the third and
        ' fourth rows of the left side.
        cellItem = cellItem.CellCopy(cellItem, DataListOfCell, en.印刷セル_コピー方向.下, 1)
        cellItem.Text1 = ""


        cellItem = cellItem.CellCopy(cellItem, DataListOfCell, en.印刷セル_コピー方向.下, 1)
        cellItem.Text1 = "一戸建て"
        If 住宅環境_種類 = "一戸建て" Then
            cellItem.Text1 = "■" & cellItem.Text1
        Else
            cellItem.Text1 = "□" & cellItem.Text1
        End If

        cellItem = cellItem.CellCopy(cellItem, DataListOfCell, en.印刷セル_コピー方向.下, 1)
        cellItem.Text1 = "１階"
        If 住居環境_回数 = "１階" Then
            cellItem.Text1 = "■" & cellItem.Text1
        Else
            cellItem.Text1 = "□" & cellItem.Text1
        End If

        ' Cells at 1100 that start with empty text, for the first two rows. The rows below them
        ' hold the 集合住宅 and ２階以上 alternatives.
        cellItem = New c印刷_Cell
        DataListOfCell.Add(cellItem)
        With cellItem
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = True
            .Text1 = ""
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = posX + 900 + 200
            .top = posY + 50
            .height = 50
            .width = 300
        End With

        cellItem = cellItem.CellCopy(cellItem, DataListOfCell, en.印刷セル_コピー方向.下, 1)
        cellItem.Text1 = ""

        cellItem = cellItem.CellCopy(cellItem, DataListOfCell, en.印刷セル_コピー方向.下, 1)
        cellItem.Text1 = "集合住宅"
        If 住宅環境_種類 = "集合住宅" Then
            cellItem.Text1 = "■" & cellItem.Text1
        Else
            cellItem.Text1 = "□" & cellItem.Text1
        End If

        cellItem = cellItem.CellCopy(cellItem, DataListOfCell, en.印刷セル_コピー方向.下, 1)
        cellItem.Text1 = "２階以上"
        If 住居環境_回数 = "２階以上" Then
            cellItem.Text1 = "■" & cellItem.Text1
        Else
            cellItem.Text1 = "□" & cellItem.Text1
        End If

        ' The supply options at 1300 and 1500 are separate new cells on the first row only, not
        ' copies. This keeps them from stacking under other cells.
        cellItem = New c印刷_Cell
        DataListOfCell.Add(cellItem)
        With cellItem
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = True
            .Text1 = "充足"
            If 福祉用具の充足度 = "充足" Then
                .Text1 = "■" & .Text1
            Else
                .Text1 = "□" & .Text1
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = posX + 1300
            .top = posY + 50
            .height = 50
            .width = 300
        End With

        cellItem = New c印刷_Cell
        DataListOfCell.Add(cellItem)
        With cellItem
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = True
            .Text1 = "不足"
            If 福祉用具の充足度 = "不足" Then
                .Text1 = "■" & .Text1
            Else
                .Text1 = "□" & .Text1
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = posX + 1500
            .top = posY + 50
            .height = 50
            .width = 300
        End With

        ' Section 2 note box at posY + 250, which is 930.
        cellItem = New c印刷_Cell
        DataListOfCell.Add(cellItem)
        With cellItem
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            .Text1 = "特記事項："
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = posX + 50
            .top = posY + 250
            .height = 70
            .width = 1580
        End With

        '文字をバラしプレビューに追加　文字丸め
        salutation = m印刷処理.MakeSentence(Me.特記事項2, 33, vbCrLf, False)
        ' Bounds the wrapped note to indexes 0..2. This guarantees that the salutation(1) and
        ' salutation(2) reads below cannot go out of range.
        ReDim Preserve salutation(2)

        cellItem = cellItem.CellCopy(cellItem, DataListOfCell, en.印刷セル_コピー方向.同位置, 1)
        With cellItem
            .Text1 = salutation(1)
            .Text2 = salutation(2)
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8
            .height = 30
            .top = posY + 270
            .left = posX + 250
            .NoFrame = True
        End With

        '３、利用できる社会資源
        posY = posY + 330
        ' Section 3 starts at posY 1010 and has two blocks, each with a label column and two
        ' checkbox columns.
        cellItem = New c印刷_Cell
        DataListOfCell.Add(cellItem)
        With cellItem
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = True
            .Text1 = "３.利用できる社会資源"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = posX
            .top = posY
            .height = 60
            .width = 1580
        End With

        ' Two-line column headings at 500 and, by the right copy, beside it. They are 80 high, so
        ' the rows below start at posY + 150.
        cellItem = New c印刷_Cell
        DataListOfCell.Add(cellItem)
        With cellItem
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = True
            .Text1 = "居住地域に"
            .Text2 = "ある"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = posX + 500
            .top = posY + 50
            .height = 80
            .width = 220
        End With


        cellItem = cellItem.CellCopy(cellItem, DataListOfCell, en.印刷セル_コピー方向.右, 1)
        cellItem.Text1 = "利用する"
        cellItem.Text2 = "意思あり"

        ' Twelve label rows from left 40. The eighth row, index 7, is blank and separates home
        ' services from facilities.
        cellItem = New c印刷_Cell
        DataListOfCell.Add(cellItem)
        With cellItem
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = True
            .Text1 = "訪問介護(ﾎｰﾑﾍﾙﾌﾟｻｰﾋﾞｽ)"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = posX + 40
            .top = posY + 150
            .height = 50
            .width = 300
        End With

        cellItem = cellItem.CellCopy(cellItem, DataListOfCell, en.印刷セル_コピー方向.下, 1)
        cellItem.Text1 = "訪問入浴介護"

        cellItem = cellItem.CellCopy(cellItem, DataListOfCell, en.印刷セル_コピー方向.下, 1)
        cellItem.Text1 = "訪問看護"

        cellItem = cellItem.CellCopy(cellItem, DataListOfCell, en.印刷セル_コピー方向.下, 1)
        cellItem.Text1 = "訪問ﾘﾊﾋﾞﾘﾃｰｼｮﾝ"

        cellItem = cellItem.CellCopy(cellItem, DataListOfCell, en.印刷セル_コピー方向.下, 1)
        cellItem.Text1 = "居宅療養管理指導"

        cellItem = cellItem.CellCopy(cellItem, DataListOfCell, en.印刷セル_コピー方向.下, 1)
        cellItem.Text1 = "通所介護(ﾃﾞｲｻｰﾋﾞｽ)"

        cellItem = cellItem.CellCopy(cellItem, DataListOfCell, en.印刷セル_コピー方向.下, 1)
        cellItem.Text1 = "通所ﾘﾊﾋﾞﾘﾃｰｼｮﾝ(ﾃﾞｲｹｱ)"

        cellItem = cellItem.CellCopy(cellItem, DataListOfCell, en.印刷セル_コピー方向.下, 1)
        cellItem.Text1 = ""

        cellItem = cellItem.CellCopy(cellItem, DataListOfCell, en.印刷セル_コピー方向.下, 1)
        cellItem.Text1 = "介護老人福祉施設"

        cellItem = cellItem.CellCopy(cellItem, DataListOfCell, en.印刷セル_コピー方向.下, 1)
        cellItem.Text1 = "介護老人保健施設"

        cellItem = cellItem.CellCopy(cellItem, DataListOfCell, en.印刷セル_コピー方向.下, 1)
        cellItem.Text1 = "介護療養型医療施設"

        cellItem = cellItem.CellCopy(cellItem, DataListOfCell, en.印刷セル_コピー方向.下, 1)
        cellItem.Text1 = "その他"


        ' Flags in the same order as the twelve labels. The constant False at index 7 keeps the
        ' array aligned with the blank label row.
        kaigo_chk = New Boolean() {居住地域_訪問介護, 居住地域_訪問入浴介護, 居住地域_訪問看護, 居住地域_訪問リハ, 居住地域_居宅療養管理指導,
                                   居住地域_通所介護, 居住地域_通所リハ, False, 居住地域_介護老人福祉施設, 居住地域_介護老人保健施設,
                                   居住地域_介護療養型医療施設, 居住地域_施設_その他}

        kaigo_chk_yoti = New Boolean() {利用意思_訪問介護, 利用意思_訪問入浴介護, 利用意思_訪問看護, 利用意思_訪問リハ, 利用意思_居宅療養管理指導,
                                       利用意思_通所介護, 利用意思_通所リハ, False, 利用意思_介護老人福祉施設, 利用意思_介護老人保健施設,
                                       利用意思_介護療養型医療施設, 利用意思_施設_その他}

        service_chk = New Boolean() {居住地域_福祉用具貸与, 居住地域_短期入所生活介護, 居住地域_短期入所療養介護, 居住地域_認知症対応型共同生活介護, 居住地域_特定施設入所者生活介護,
                                   居住地域_福祉用具購入, 居住地域_住宅改修, 居住地域_サービス_その他}

        service_chk_yoti = New Boolean() {利用意思_福祉用具貸与, 利用意思_短期入所生活介護, 利用意思_短期入所療養介護, 利用意思_認知症対応型共同生活介護, 利用意思_特定施設入所者生活介護,
                                         利用意思_福祉用具購入, 利用意思_住宅改修, 利用意思_サービス_その他}

        ' Area column boxes at left 560, starting on the first label row. Index 0 is set here, and
        ' the loop below handles indexes 1 to 11.
        cellItem = New c印刷_Cell
        DataListOfCell.Add(cellItem)
        With cellItem
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = True
            If kaigo_chk(0) Then
                .Text1 = "■"
            Else
                .Text1 = "□"
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = posX + 560
            .top = posY + 150
            .height = 50
            .width = 300
        End With

        Dim cntI2 As Integer
        ' Each pass copies the previous box one row down. The loop runs over 1 to Length - 1, so
        ' the number of rows follows the array length.
        For cntI2 = 1 To kaigo_chk.Length - 1
            cellItem = cellItem.CellCopy(cellItem, DataListOfCell, en.印刷セル_コピー方向.下, 1)
            ' Index 7 is the blank separator row, so its text is not set. A box is written only
            ' for rows that have a service.
            If cntI2 <> 7 Then
                If kaigo_chk(cntI2) Then
                    cellItem.Text1 = "■"
                Else
                    cellItem.Text1 = "□"
                End If
            End If
        Next

        ' Intention column at left 770, filled the same way from kaigo_chk_yoti, also skipping
        ' index 7.
        cellItem = New c印刷_Cell
        DataListOfCell.Add(cellItem)
        With cellItem
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = True
            If kaigo_chk_yoti(0) Then
                .Text1 = "■"
            Else
                .Text1 = "□"
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = posX + 770
            .top = posY + 150
            .height = 50
            .width = 300
        End With

        Dim cntI As Integer
        For cntI = 1 To kaigo_chk_yoti.Length - 1
            cellItem = cellItem.CellCopy(cellItem, DataListOfCell, en.印刷セル_コピー方向.下, 1)
            If cntI <> 7 Then
                If kaigo_chk_yoti(cntI) Then
                    cellItem.Text1 = "■"
                Else
                    cellItem.Text1 = "□"
                End If
            End If
        Next

        'サービス部分
        cellItem = New c印刷_Cell
        ' Headings for the right block at 1400. The copy to the right heads the intention column.
        DataListOfCell.Add(cellItem)
        With cellItem
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = True
            .Text1 = "居住地域に"
            .Text2 = "ある"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = posX + 1400
            .top = posY + 50
            .height = 80
            .width = 220
        End With

        cellItem = cellItem.CellCopy(cellItem, DataListOfCell, en.印刷セル_コピー方向.右, 1)
        cellItem.Text1 = "利用する"
        cellItem.Text2 = "意思あり"

        ' Eight service labels at left 900. Their order must match the service_chk arrays index
        ' for index.
        cellItem = New c印刷_Cell
        DataListOfCell.Add(cellItem)
        With cellItem
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = True
            .Text1 = "福祉用具貸与"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = posX + 900
            .top = posY + 150
            .height = 50
            .width = 300
        End With

        cellItem = cellItem.CellCopy(cellItem, DataListOfCell, en.印刷セル_コピー方向.下, 1)
        cellItem.Text1 = "短期入所生活介護(特養)"

        cellItem = cellItem.CellCopy(cellItem, DataListOfCell, en.印刷セル_コピー方向.下, 1)
        cellItem.Text1 = "短期入所療養介護(老健等)"

        cellItem = cellItem.CellCopy(cellItem, DataListOfCell, en.印刷セル_コピー方向.下, 1)
        cellItem.Text1 = "認知症対応型共同生活介護"

        cellItem = cellItem.CellCopy(cellItem, DataListOfCell, en.印刷セル_コピー方向.下, 1)
        cellItem.Text1 = "特定施設入所者生活介護"

        cellItem = cellItem.CellCopy(cellItem, DataListOfCell, en.印刷セル_コピー方向.下, 1)
        cellItem.Text1 = "福祉用具購入"

        cellItem = cellItem.CellCopy(cellItem, DataListOfCell, en.印刷セル_コピー方向.下, 1)
        cellItem.Text1 = "住宅改修"

        cellItem = cellItem.CellCopy(cellItem, DataListOfCell, en.印刷セル_コピー方向.下, 1)
        cellItem.Text1 = "その他"

        ' Area boxes for the right block at 1460. There is no separator row, so all eight indexes
        ' are written.
        cellItem = New c印刷_Cell
        DataListOfCell.Add(cellItem)
        With cellItem
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = True
            If service_chk(0) Then
                .Text1 = "■"
            Else
                .Text1 = "□"
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = posX + 1460
            .top = posY + 150
            .height = 50
            .width = 300
        End With

        Dim cntI5 As Integer
        For cntI5 = 1 To service_chk.Length - 1
            cellItem = cellItem.CellCopy(cellItem, DataListOfCell, en.印刷セル_コピー方向.下, 1)
            If service_chk(cntI5) Then
                cellItem.Text1 = "■"
            Else
                cellItem.Text1 = "□"
            End If
        Next

        ' Intention boxes for the right block at 1670, filled from service_chk_yoti in the same
        ' order.
        cellItem = New c印刷_Cell
        DataListOfCell.Add(cellItem)
        With cellItem
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = True
            If service_chk_yoti(0) Then
                .Text1 = "■"
            Else
                .Text1 = "□"
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = posX + 1670
            .top = posY + 150
            .height = 50
            .width = 300
        End With

        Dim cntI8 As Integer
        For cntI8 = 1 To service_chk_yoti.Length - 1
            cellItem = cellItem.CellCopy(cellItem, DataListOfCell, en.印刷セル_コピー方向.下, 1)
            If service_chk_yoti(cntI8) Then
                cellItem.Text1 = "■"
            Else
                cellItem.Text1 = "□"
            End If
        Next

        'テキスト
        cellItem = New c印刷_Cell
        ' Section 3 note box at posY + 750, which is 1760. It sits below the twelve rows of the
        ' left block.
        DataListOfCell.Add(cellItem)
        With cellItem
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            .Text1 = "特記事項："
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = posX + 50
            .top = posY + 750
            .height = 70
            .width = 1580
        End With

        '文字をバラしプレビューに追加　文字丸め
        salutation = m印刷処理.MakeSentence(Me.特記事項3, 33, vbCrLf, False)
        ' Same bounding as the other notes: only pieces 1 and 2 reach the printed cell.
        ReDim Preserve salutation(2)

        cellItem = cellItem.CellCopy(cellItem, DataListOfCell, en.印刷セル_コピー方向.同位置, 1)
        With cellItem
            .Text1 = salutation(1)
            .Text2 = salutation(2)
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8
            .height = 30
            .top = posY + 770
            .left = posX + 250
            .NoFrame = True
        End With

        '４、社会活動への参加 

        posY = posY + 830
        ' Section 4 starts at posY 1840, with three labels on the left and three on the right.
        cellItem = New c印刷_Cell
        DataListOfCell.Add(cellItem)
        With cellItem
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = True
            .Text1 = "４.社会活動への参加"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = posX
            .top = posY
            .height = 60
            .width = 1580
        End With

        cellItem = New c印刷_Cell
        DataListOfCell.Add(cellItem)
        With cellItem
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = True
            .Text1 = "趣味"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = posX + 40
            .top = posY + 50
            .height = 50
            .width = 300
        End With

        cellItem = cellItem.CellCopy(cellItem, DataListOfCell, en.印刷セル_コピー方向.下, 1)
        cellItem.Text1 = "散歩"

        cellItem = cellItem.CellCopy(cellItem, DataListOfCell, en.印刷セル_コピー方向.下, 1)
        cellItem.Text1 = "付き合い(近所、友人)"

        cellItem = New c印刷_Cell
        DataListOfCell.Add(cellItem)
        With cellItem
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = True
            .Text1 = "あり"
            If 趣味 = "あり" Then
                .Text1 = "■" & .Text1
            Else
                .Text1 = "□" & .Text1
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = posX + 450
            .top = posY + 50
            .height = 50
            .width = 300
        End With

        cellItem = cellItem.CellCopy(cellItem, DataListOfCell, en.印刷セル_コピー方向.下, 1)
        cellItem.Text1 = "あり"
        If 散歩 = "あり" Then
            cellItem.Text1 = "■" & cellItem.Text1
        Else
            cellItem.Text1 = "□" & cellItem.Text1
        End If

        cellItem = cellItem.CellCopy(cellItem, DataListOfCell, en.印刷セル_コピー方向.下, 1)
        cellItem.Text1 = "あり"
        If 付き合い = "あり" Then
            cellItem.Text1 = "■" & cellItem.Text1
        Else
            cellItem.Text1 = "□" & cellItem.Text1
        End If

        cellItem = New c印刷_Cell
        DataListOfCell.Add(cellItem)
        With cellItem
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = True
            .Text1 = "なし"
            If 趣味 = "なし" Then
                .Text1 = "■" & .Text1
            Else
                .Text1 = "□" & .Text1
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = posX + 450 + 200
            .top = posY + 50
            .height = 50
            .width = 300
        End With

        cellItem = cellItem.CellCopy(cellItem, DataListOfCell, en.印刷セル_コピー方向.下, 1)
        cellItem.Text1 = "なし"
        If 散歩 = "なし" Then
            cellItem.Text1 = "■" & cellItem.Text1
        Else
            cellItem.Text1 = "□" & cellItem.Text1
        End If

        cellItem = cellItem.CellCopy(cellItem, DataListOfCell, en.印刷セル_コピー方向.下, 1)
        cellItem.Text1 = "なし"
        If 付き合い = "なし" Then
            cellItem.Text1 = "■" & cellItem.Text1
        Else
            cellItem.Text1 = "□" & cellItem.Text1
        End If


        ' Right half of section 4 at left 900, with its options at 1300 and 1500.
        cellItem = New c印刷_Cell
        DataListOfCell.Add(cellItem)
        With cellItem
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = True
            .Text1 = "老人クラブの参加"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = posX + 900
            .top = posY + 50
            .height = 50
            .width = 300
        End With

        cellItem = cellItem.CellCopy(cellItem, DataListOfCell, en.印刷セル_コピー方向.下, 1)
        cellItem.Text1 = "買物"

        cellItem = cellItem.CellCopy(cellItem, DataListOfCell, en.印刷セル_コピー方向.下, 1)
        cellItem.Text1 = "その他の活動"

        cellItem = New c印刷_Cell
        DataListOfCell.Add(cellItem)
        With cellItem
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = True
            .Text1 = "あり"
            If 老人クラブの参加 = "あり" Then
                .Text1 = "■" & .Text1
            Else
                .Text1 = "□" & .Text1
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = posX + 1300
            .top = posY + 50
            .height = 50
            .width = 300
        End With

        cellItem = cellItem.CellCopy(cellItem, DataListOfCell, en.印刷セル_コピー方向.下, 1)
        cellItem.Text1 = "あり"
        If 買物 = "あり" Then
            cellItem.Text1 = "■" & cellItem.Text1
        Else
            cellItem.Text1 = "□" & cellItem.Text1
        End If

        cellItem = cellItem.CellCopy(cellItem, DataListOfCell, en.印刷セル_コピー方向.下, 1)
        cellItem.Text1 = "あり"
        If その他の活動 = "あり" Then
            cellItem.Text1 = "■" & cellItem.Text1
        Else
            cellItem.Text1 = "□" & cellItem.Text1
        End If

        cellItem = New c印刷_Cell
        DataListOfCell.Add(cellItem)
        With cellItem
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = True
            .Text1 = "なし"
            If 老人クラブの参加 = "なし" Then
                .Text1 = "■" & .Text1
            Else
                .Text1 = "□" & .Text1
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = posX + 1500
            .top = posY + 50
            .height = 50
            .width = 300
        End With

        cellItem = cellItem.CellCopy(cellItem, DataListOfCell, en.印刷セル_コピー方向.下, 1)
        cellItem.Text1 = "なし"
        If 買物 = "なし" Then
            cellItem.Text1 = "■" & cellItem.Text1
        Else
            cellItem.Text1 = "□" & cellItem.Text1
        End If

        cellItem = cellItem.CellCopy(cellItem, DataListOfCell, en.印刷セル_コピー方向.下, 1)
        cellItem.Text1 = "なし"
        If その他の活動 = "なし" Then
            cellItem.Text1 = "■" & cellItem.Text1
        Else
            cellItem.Text1 = "□" & cellItem.Text1
        End If

        ' Section 4 note box at posY + 200, which is 2040.
        cellItem = New c印刷_Cell
        DataListOfCell.Add(cellItem)
        With cellItem
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            .Text1 = "特記事項："
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = posX + 50
            .top = posY + 200
            .height = 70
            .width = 1580
        End With

        '文字をバラしプレビューに追加　文字丸め
        salutation = m印刷処理.MakeSentence(Me.特記事項4, 33, vbCrLf, False)
        ' Bounds the wrapped 特記事項4 to indexes 0..2 before the two printed pieces are read.
        ReDim Preserve salutation(2)

        cellItem = cellItem.CellCopy(cellItem, DataListOfCell, en.印刷セル_コピー方向.同位置, 1)
        With cellItem
            .Text1 = salutation(1)
            .Text2 = salutation(2)
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8
            .height = 30
            .top = posY + 220
            .left = posX + 250
            .NoFrame = True
        End With

        '５、緊急時の対応
        posY = posY + 290
        ' Section 5 starts at posY 2130. The left half has two rows, and the right half has one
        ' row for 入院受入先.
        cellItem = New c印刷_Cell
        DataListOfCell.Add(cellItem)
        With cellItem
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = True
            .Text1 = "５.緊急時の対応"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = posX
            .top = posY
            .height = 60
            .width = 1580
        End With

        cellItem = New c印刷_Cell
        DataListOfCell.Add(cellItem)
        With cellItem
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = True
            .Text1 = "主治医"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = posX + 40
            .top = posY + 50
            .height = 50
            .width = 300
        End With

        cellItem = cellItem.CellCopy(cellItem, DataListOfCell, en.印刷セル_コピー方向.下, 1)
        cellItem.Text1 = "家族間の連絡網"

        cellItem = New c印刷_Cell
        DataListOfCell.Add(cellItem)
        With cellItem
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = True
            .Text1 = "あり"
            If 主治医 = "あり" Then
                .Text1 = "■" & .Text1
            Else
                .Text1 = "□" & .Text1
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = posX + 450
            .top = posY + 50
            .height = 50
            .width = 300
        End With

        cellItem = cellItem.CellCopy(cellItem, DataListOfCell, en.印刷セル_コピー方向.下, 1)
        cellItem.Text1 = "あり"
        If 家族間の連絡網 = "あり" Then
            cellItem.Text1 = "■" & cellItem.Text1
        Else
            cellItem.Text1 = "□" & cellItem.Text1
        End If

        cellItem = New c印刷_Cell
        DataListOfCell.Add(cellItem)
        With cellItem
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = True
            .Text1 = "なし"
            If 主治医 = "なし" Then
                .Text1 = "■" & .Text1
            Else
                .Text1 = "□" & .Text1
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = posX + 450 + 200
            .top = posY + 50
            .height = 50
            .width = 300
        End With

        cellItem = cellItem.CellCopy(cellItem, DataListOfCell, en.印刷セル_コピー方向.下, 1)
        cellItem.Text1 = "なし"
        If 家族間の連絡網 = "なし" Then
            cellItem.Text1 = "■" & cellItem.Text1
        Else
            cellItem.Text1 = "□" & cellItem.Text1
        End If


        ' Single right-hand label at 900. Its two options are separate cells at 1300 and 1500 on
        ' the same row.
        cellItem = New c印刷_Cell
        DataListOfCell.Add(cellItem)
        With cellItem
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = True
            .Text1 = "入院受入先"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = posX + 900
            .top = posY + 50
            .height = 50
            .width = 300
        End With

        cellItem = New c印刷_Cell
        DataListOfCell.Add(cellItem)
        With cellItem
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = True
            .Text1 = "あり"
            If 入院受入先 = "あり" Then
                .Text1 = "■" & .Text1
            Else
                .Text1 = "□" & .Text1
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = posX + 1300
            .top = posY + 50
            .height = 50
            .width = 300
        End With

        cellItem = New c印刷_Cell
        DataListOfCell.Add(cellItem)
        With cellItem
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = True
            .Text1 = "なし"
            If 入院受入先 = "なし" Then
                .Text1 = "■" & .Text1
            Else
                .Text1 = "□" & .Text1
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = posX + 1500
            .top = posY + 50
            .height = 50
            .width = 300
        End With

        ' Section 5 note box at posY + 150, which is 2280.
        cellItem = New c印刷_Cell
        DataListOfCell.Add(cellItem)
        With cellItem
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            .Text1 = "特記事項："
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = posX + 50
            .top = posY + 150
            .height = 70
            .width = 1580
        End With

        '文字をバラしプレビューに追加　文字丸め
        salutation = m印刷処理.MakeSentence(Me.特記事項5, 33, vbCrLf, False)
        ' Bounds the wrapped 特記事項5 the same way before the two printed pieces are read.
        ReDim Preserve salutation(2)

        cellItem = cellItem.CellCopy(cellItem, DataListOfCell, en.印刷セル_コピー方向.同位置, 1)
        With cellItem
            .Text1 = salutation(1)
            .Text2 = salutation(2)
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8
            .height = 30
            .top = posY + 170
            .left = posX + 250
            .NoFrame = True
        End With

        '６、 家族への指導
        posY = posY + 240
        ' Section 6 starts at posY 2370. It has three rows and only one pair of option columns.
        cellItem = New c印刷_Cell
        DataListOfCell.Add(cellItem)
        With cellItem
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = True
            .Text1 = "６.家族への指導"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = posX
            .top = posY
            .height = 60
            .width = 1580
        End With

        cellItem = New c印刷_Cell
        DataListOfCell.Add(cellItem)
        With cellItem
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = True
            .Text1 = "介護方法の指導"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = posX + 40
            .top = posY + 50
            .height = 50
            .width = 300
        End With

        cellItem = cellItem.CellCopy(cellItem, DataListOfCell, en.印刷セル_コピー方向.下, 1)
        cellItem.Text1 = "社会資源の利用方法"

        cellItem = cellItem.CellCopy(cellItem, DataListOfCell, en.印刷セル_コピー方向.下, 1)
        cellItem.Text1 = "社会資源の利用費用"


        ' First option column at 450: "受けた" on the first row and "知っている" on the next two.
        cellItem = New c印刷_Cell
        DataListOfCell.Add(cellItem)
        With cellItem
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = True
            .Text1 = "受けた"
            If 介護方法の指導 = "受けた" Then
                .Text1 = "■" & .Text1
            Else
                .Text1 = "□" & .Text1
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = posX + 450
            .top = posY + 50
            .height = 50
            .width = 300
        End With

        cellItem = cellItem.CellCopy(cellItem, DataListOfCell, en.印刷セル_コピー方向.下, 1)
        cellItem.Text1 = "知っている"
        If 社会資源の利用方法 = "知っている" Then
            cellItem.Text1 = "■" & cellItem.Text1
        Else
            cellItem.Text1 = "□" & cellItem.Text1
        End If

        cellItem = cellItem.CellCopy(cellItem, DataListOfCell, en.印刷セル_コピー方向.下, 1)
        cellItem.Text1 = "知っている"
        If 社会資源の利用費用 = "知っている" Then
            cellItem.Text1 = "■" & cellItem.Text1
        Else
            cellItem.Text1 = "□" & cellItem.Text1
        End If

        ' The opposite column is at 700 (450 + 250) rather than 650, giving room for the longer
        ' label "受けていない".
        cellItem = New c印刷_Cell
        DataListOfCell.Add(cellItem)
        With cellItem
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = True
            .Text1 = "受けていない"
            If 介護方法の指導 = "受けていない" Then
                .Text1 = "■" & .Text1
            Else
                .Text1 = "□" & .Text1
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = posX + 450 + 250
            .top = posY + 50
            .height = 50
            .width = 300
        End With

        cellItem = cellItem.CellCopy(cellItem, DataListOfCell, en.印刷セル_コピー方向.下, 1)
        cellItem.Text1 = "知らない"
        If 社会資源の利用方法 = "知らない" Then
            cellItem.Text1 = "■" & cellItem.Text1
        Else
            cellItem.Text1 = "□" & cellItem.Text1
        End If

        cellItem = cellItem.CellCopy(cellItem, DataListOfCell, en.印刷セル_コピー方向.下, 1)
        cellItem.Text1 = "知らない"
        If 社会資源の利用費用 = "知らない" Then
            cellItem.Text1 = "■" & cellItem.Text1
        Else
            cellItem.Text1 = "□" & cellItem.Text1
        End If

        ' Last note box, at posY + 200 (2570). It is the lowest cell on the form.
        cellItem = New c印刷_Cell
        DataListOfCell.Add(cellItem)
        With cellItem
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            .Text1 = "特記事項："
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = posX + 50
            .top = posY + 200
            .height = 70
            .width = 1580
        End With

        '文字をバラしプレビューに追加　文字丸め
        salutation = m印刷処理.MakeSentence(Me.特記事項6, 33, vbCrLf, False)
        ' Bounds the wrapped 特記事項6 to indexes 0..2 before the last two reads.
        ReDim Preserve salutation(2)

        ' Text cell for the last note. Once it is set, the whole cell list is added to
        ' m印刷処理.PrintDataListOfList, so each call adds one more list there.
        cellItem = cellItem.CellCopy(cellItem, DataListOfCell, en.印刷セル_コピー方向.同位置, 1)
        With cellItem
            .Text1 = salutation(1)
            .Text2 = salutation(2)
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8
            .height = 30
            .top = posY + 220
            .left = posX + 250
            .NoFrame = True
        End With

        '全体をプレビューに追加
        m印刷処理.PrintDataListOfList.Add(DataListOfCell)

    End Sub

#End Region
End Class
