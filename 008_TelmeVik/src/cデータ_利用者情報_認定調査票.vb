' Holds one 認定調査票 record for a user in table T_利用者情報_認定調査票, and turns its 特記事項 notes into print
' cells. Saving and deleting go through the cデータ_基本 overrides with a cAdo object, and the cache
' entry for the user is refreshed after each one succeeds. A new record gets its numbers in
' SaveData_Lock直後 and its FK_利用者 in SaveData_Ado. PrintData calls printSyurui11 to printSyurui17
' in order, then lays out seven chapters of notes on pages of 55 lines. It shares a running top
' coordinate (rowCount) and a used-line count (pageNum) with the three private print helpers,
' which each add cells to the current page list.
Partial Public Class cデータ_利用者情報_認定調査票
    Inherits cデータ_基本

    ''' <summary>
    ''' Set from mFirstCare_共通情報.Selected利用者Key only when a new record is saved. It is the key
    ''' passed to mCashManager after a save or delete.
    ''' </summary>
    Public FK_利用者 As String
    Public 氏名 As String
    ''' <summary>
    ''' Assigned only for new records, in SaveData_Lock直後, from a table-wide maximum with no filter.
    ''' </summary>
    Public 登録seq番号 As Integer
    Public 作成年月日 As System.DateTime
    ''' <summary>
    ''' Assigned only for new records, from a maximum restricted to rows whose FK_利用者 matches the
    ''' selected user, so the numbering is counted per user.
    ''' </summary>
    Public 作成番号 As Integer

    Public P11_実施場所 As String
    Public P11_記入者 As String
    Public P11_記入者フリガナ As String
    Public P11_所属機関 As String
    Public P11_氏名フリガナ As String
    Public P11_氏名 As String
    Public P11_生年月日 As System.DateTime
    Public P11_性別 As String
    Public P11_現住所_郵便 As String
    Public P11_現住所_都道府県 As String
    Public P11_現住所_市区町村 As String
    Public P11_現住所_住所 As String
    Public P11_現住所_TEL As String
    Public P11_緊急_郵便 As String
    Public P11_緊急_都道府県 As String
    Public P11_緊急_市区町村 As String
    Public P11_緊急_住所 As String
    Public P11_緊急_TEL As String
    Public P11_緊急_氏名 As String
    Public P11_緊急_関係 As String
    Public P11_過去の認定 As String
    Public P11_前回認定日付 As System.DateTime
    Public P11_前回認定結果 As String

    ''' <summary>
    ''' Each service entry here is a String, while the facility kinds that follow are Boolean flags.
    ''' </summary>
    Public P12_訪問介護 As String
    Public P12_訪問入浴介護 As String
    Public P12_訪問看護 As String
    Public P12_訪問リハビリテーション As String
    Public P12_居宅療養管理指導 As String
    Public P12_通所介護 As String
    Public P12_通所リハビリテーション As String
    Public P12_福祉用具貸与 As String
    Public P12_短期入所生活介護 As String
    Public P12_短期入所療養介護 As String
    Public P12_痴呆対応型共同生活介護 As String
    Public P12_特定施設入所者生活介護 As String
    Public P12_福祉用具購入 As String
    Public P12_住宅改修 As String
    Public P12_夜間対応型訪問介護 As String
    Public P12_認知症対応型通所介護 As String
    Public P12_小規模多機能型居宅介護 As String
    Public P12_地域特定施設生活介護 As String
    Public P12_地域老人福祉施設生活介護 As String
    Public P12_複合型サービス As String
    Public P12_定期巡回随時対応型訪問介護看護 As String
    Public P12_市町村特別給付 As String
    Public P12_介護保険給付外 As String

    Public P12_介護老人福祉施設 As Boolean
    Public P12_介護老人保険施設 As Boolean
    Public P12_介護療養型医療施設 As Boolean
    Public P12_痴呆対応型 As Boolean
    Public P12_特定施設入所者 As Boolean
    Public P12_医療機関_療養 As Boolean
    Public P12_医療機関_療養以外 As Boolean
    Public P12_その他の施設 As Boolean
    Public P12_施設連絡先_施設名 As String
    Public P12_施設連絡先_郵便 As String
    Public P12_施設連絡先_都道府県 As String
    Public P12_施設連絡先_市区町村 As String
    Public P12_施設連絡先_住所 As String
    Public P12_施設連絡先_TEL As String

    Public P12_特記 As String


    '================================================================  　p2
    Public K1_1_特記 As String
    Public K1_2_特記 As String
    Public K1_3_特記 As String
    Public K1_4_特記 As String
    Public K1_5_特記 As String
    Public K1_6_特記 As String
    Public K1_7_特記 As String
    Public K1_8_特記 As String
    Public K1_9_特記 As String
    Public K1_10_特記 As String
    Public K1_11_特記 As String
    Public K1_12_特記 As String
    Public K1_13_特記 As String



    '================================================================  　p3
    Public K2_1_特記 As String
    ''' <summary>
    ''' Chapter 2 notes (12 items). Chapter 3 notes follow in the same block and go to index 2 of
    ''' str_Section2.
    ''' </summary>
    Public K2_2_特記 As String
    Public K2_3_特記 As String
    Public K2_4_特記 As String
    Public K2_5_特記 As String
    Public K2_6_特記 As String
    Public K2_7_特記 As String
    Public K2_8_特記 As String
    Public K2_9_特記 As String
    Public K2_10_特記 As String
    Public K2_11_特記 As String
    Public K2_12_特記 As String
    Public K3_1_特記 As String
    Public K3_2_特記 As String
    Public K3_3_特記 As String
    Public K3_4_特記 As String
    Public K3_5_特記 As String
    Public K3_6_特記 As String
    Public K3_7_特記 As String
    Public K3_8_特記 As String
    Public K3_9_特記 As String

    '================================================================  　p4
    Public K4_1_特記 As String
    ''' <summary>
    ''' Chapter 4 notes: 15 items, the longest chapter.
    ''' </summary>
    Public K4_2_特記 As String
    Public K4_3_特記 As String
    Public K4_4_特記 As String
    Public K4_5_特記 As String
    Public K4_6_特記 As String
    Public K4_7_特記 As String
    Public K4_8_特記 As String
    Public K4_9_特記 As String
    Public K4_10_特記 As String
    Public K4_11_特記 As String
    Public K4_12_特記 As String
    Public K4_13_特記 As String
    Public K4_14_特記 As String
    Public K4_15_特記 As String


    ''' <summary>
    ''' Chapter 5 notes, six items, printed as index 4 of str_Section2.
    ''' </summary>
    Public K5_1_特記 As String
    Public K5_2_特記 As String
    Public K5_3_特記 As String
    Public K5_4_特記 As String
    Public K5_5_特記 As String
    Public K5_6_特記 As String

    '================================================================  　p5
    Public K6_該当するものなし As Boolean


    ''' <summary>
    ''' Chapter 6 notes, twelve items. The K6_該当するものなし flag above is not read by PrintData.
    ''' </summary>
    Public K6_1_特記 As String
    Public K6_2_特記 As String
    Public K6_3_特記 As String
    Public K6_4_特記 As String
    Public K6_5_特記 As String
    Public K6_6_特記 As String
    Public K6_7_特記 As String
    Public K6_8_特記 As String
    Public K6_9_特記 As String
    Public K6_10_特記 As String
    Public K6_11_特記 As String
    Public K6_12_特記 As String

    '================================================================  　p6


    Public K7_1_特記 As String
    ''' <summary>
    ''' Chapter 7 has only two items, and it is the last chapter, index 6.
    ''' </summary>
    Public K7_2_特記 As String


    '================================================================  　p7
    Public D3_意思伝達能力 As String
    Public D4_食事自己動作 As String

    Private StrMidashi共通 As String = "について、あてはまる番号に一つだけ○印をつけてください"
    Private _Debug麻痺の種類 As String

    ''' <summary>
    ''' GetType on MyClass still returns the runtime type of the instance.
    ''' </summary>
    Public Overrides Function GetDataClassType() As System.Type
        Return MyClass.GetType
    End Function

    ' 機能 : コンストラクタ
    '
    ' 返り値 :
    '
    ' 機能説明 : 
    '
    ' 備考 : 
    '     : 
    '
    Public Sub New()
        ' The default constructor passes no item list and fixes the table name used for storage.
        Me.New(Nothing, "T_利用者情報_認定調査票")

    End Sub

    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)
        '   この行を残しておいて下さい。
        '   itemList 内のデータ項目は自動的に作成されます。
        '   itemList内にあるのにコードにないデータ項目は削除
        '   フィールドは自動的に作成されます。

        Me.ModifyList("FK_利用者")
        ' Together with FK_利用者 above, the five identifying fields are given to ModifyList. None of
        ' the survey answer fields are.
        Me.ModifyList("氏名")
        Me.ModifyList("登録seq番号")
        Me.ModifyList("作成番号")
        Me.ModifyList("作成年月日")
        '
        '   項目特有の初期化を行う
        '
    End Sub

    ' 機能 : Dataを消去します
    '
    ' 返り値 :
    '
    ' 機能説明 : 
    '
    ' 備考 : 
    '     : 
    '
    Public Overrides Sub ClearData()
        ' Nothing here is specific to this record; all clearing is done by the base class.
        MyBase.ClearData()
        '
        '   項目特有の初期化を行う
        '
    End Sub

    ''' <summary>
    ''' Only acts when isNew is True. Existing records keep their numbers, and the function returns
    ''' True in every case.
    ''' </summary>
    Public Overrides Function SaveData_Lock直後(adoObj As cAdo, ByVal isNew As Boolean) As Boolean
        If isNew Then
            ' The empty filter makes this maximum span the whole table, unlike the per-user 作成番号
            ' below.
            Me.登録seq番号 = Get最大_計画基準番号_改(adoObj, "T_利用者情報_認定調査票", "登録seq番号", True, "")
            ' For a selected key A01, the filter text becomes [FK_利用者] = 'A01'.
            Me.作成番号 = Get最大_計画基準番号_改(adoObj, "T_利用者情報_認定調査票", "作成番号", False, String.Format("[FK_利用者] = '{0}'", mFirstCare_共通情報.Selected利用者Key))
        End If
        Return True
    End Function

    ' 機能 : Dataを保存します
    '
    ' 返り値 : 必ずTrueを返す
    '
    ' 機能説明 : adoを使用してデータを保存します
    '
    ' 備考 : 
    '     : 
    '
    Public Overrides Function SaveData_Ado(adoObj As cAdo, ByVal isNew As Boolean) As Boolean
        ' Only new records take the currently selected user. An edited record keeps the FK_利用者 it
        ' was loaded with.
        If isNew Then
            Me.FK_利用者 = mFirstCare_共通情報.Selected利用者Key
        End If
        ' A failed base save returns False before the cache is touched.
        If Not MyBase.SaveData_Ado(adoObj, isNew) Then Return False

        ' Runs only after a successful save, keyed by this record's FK_利用者.
        mCashManager.Update管理情報_利用者基本(adoObj, Me.FK_利用者, False)

        Return True
    End Function

    ' 機能 : 保存時に追加処理をします
    '
    ' 返り値 : 常にTrueを返す
    '
    ' 機能説明 : 
    '
    ' 備考 : 
    '     : 
    '
    Public Overrides Function SaveData_Extra(adoObj As cAdo, ByRef isUpdate As Boolean) As Boolean

        ' isUpdate is forced to True on every call, and the function never fails.
        isUpdate = True

        Return True
    End Function
    ' 機能 : Dataを削除します
    '
    ' 返り値 : 必ずTrueを返す
    '
    ' 機能説明 : adoを使用してデータを削除します
    '
    ' 備考 : 
    '     : 
    '
    Public Overrides Function DeleteData_Ado(adoObj As cAdo) As Boolean
        ' Same order as saving: a failed base delete stops here, so the cache is refreshed only
        ' after a real delete.
        If Not MyBase.DeleteData_Ado(adoObj) Then Return False

        mCashManager.Update管理情報_利用者基本(adoObj, Me.FK_利用者, False)

        Return True
    End Function

    ' 機能 : Dataを印刷します
    '
    ' 返り値 : 必ずTrueを返す
    '
    ' 機能説明 : このデータ項目を印刷します
    '
    ' 備考 : 
    '     : 
    '
    Public Overloads Function PrintData(ByVal PrintDataListOfList As List(Of List(Of c印刷_Cell))) As Boolean

        Dim pageNum As Integer
        Dim i需給計画名称 As Integer
        Dim isPrintOK As Boolean
        Dim rowCount As Integer

        Dim str_Chapter() As String
        Dim str_Section() As String
        '   __ Level_3 = 6行目の見出し (小項目）
        Dim str_Section2()(,) As String

        Dim ColorGray As Color
        Dim PrintWidth As Short


        Dim PrintDataList As New List(Of c印刷_Cell)

        ' The printable width is stored in a Short and passed on as the full row width for titles
        ' and underlines.
        PrintWidth = m印刷処理.PrintableSize.Width
        ColorGray = System.Drawing.Color.FromArgb(212, 212, 212)

        ' The earlier pages are produced in this fixed order before the 特記事項 pages, each given the
        ' same width and gray color.
        Me.printSyurui11(PrintWidth, ColorGray)

        Me.printSyurui12(PrintWidth, ColorGray)

        Me.printSyurui13(PrintWidth, ColorGray)

        Me.printSyurui14(PrintWidth, ColorGray)

        Me.printSyurui15(PrintWidth, ColorGray)

        Me.printSyurui16(PrintWidth, ColorGray)

        Me.printSyurui17(PrintWidth, ColorGray)
        ' 特記事項
        '------------------------------------------------------------------------
        '1-1 麻痺等の有無,1-2 拘縮の有無,1-3 寝返り,1-4 起きあがり,1-5 座位保持,1-6 両足での立位,1-7 歩行,
        '1-8 立ち上がり,1-9 片足での立位,1-10 洗身,1-11 つめ切り,1-12 視力,1-13 聴力
        str_Chapter = New String() {"１　身体機能・起居動作に関連する項目についての特記事項", "２　生活機能に関連する項目についての特記事項", _
                                    "３　認知機能に関連する項目についての特記事項", "４　精神・行動障害に関連する項目についての特記事項", _
                                    "５　社会生活への適応に関連する項目についての特記事項", "６　特別な医療に関連についての特記事項", "７　日常生活自立度に関連する項目についての特記事項"}
        ' str_Chapter, str_Section and str_Section2 must stay aligned by index 0 to 6, because the
        ' loop below reads all three with the same counter.
        str_Section = New String() {"1-1 麻痺等の有無,1-2 拘縮の有無,1-3 寝返り,1-4 起きあがり,1-5 座位保持,1-6 両足での立位,1-7 歩行,1-8 立ち上がり,1-9 片足での立位,1-10 洗身,1-11 つめ切り,1-12 視力,1-13 聴力", _
                                    "2-1 移乗,2-2 移動,2-3 えん下,2-4 食事摂取,2-5 排尿,2-6 排便,2-7 口腔清潔,2-8 洗顔,2-9 整髪,2-10 上衣の着脱,2-11 ズボン等の着脱,2-12 外出頻度", _
                                    "3-1 意思の伝達,3-2 毎日の日課を理解,3-3 生年月日を言う,3-4 短期記憶,3-5 自分の名前を言う,3-6 今の季節を理解,3-7 場所の理解,3-8 徘徊,3-9 外出して戻れない", _
                                    "4-1 被害的,4-2 作話,4-3 感情が不安定,4-4 昼夜逆転,4-5 同じ話をする,4-6 大声を出す,4-7 介護に抵抗,4-8 落ち着きなし,4-9 一人で出たがる,4-10 収集癖,4-11 物や衣類を壊す,4-12 ひどい物忘れ,4-13 独り言・独り笑い,4-14 自分勝手に行動する,4-15 話がまとまらない", _
                                    "5-1 薬の内服,5-2 金銭の管理,5-3 日常の意思決定,5-4 集団への不適応,5-5 買い物,5-6 簡単な調理", _
                                    "6 特別な医療", _
                                    "7-1 障害高齢者の日常生活自立度（寝たきり度）,7-2 認知症高齢者の日常生活自立度"}
        ' Upper bound 6 gives seven slots, one per chapter.
        ReDim Preserve str_Section2(6)

        'Level_3
        str_Section2(0) = New String(,) {{"（１－１　）", K1_1_特記}, _
                                        {"（１－２　）", K1_2_特記}, _
                                        {"（１－３　）", K1_3_特記}, _
                                        {"（１－４　）", K1_4_特記}, _
                                        {"（１－５　）", K1_5_特記}, _
                                        {"（１－６　）", K1_6_特記}, _
                                        {"（１－７　）", K1_7_特記}, _
                                        {"（１－８　）", K1_8_特記}, _
                                        {"（１－９　）", K1_9_特記}, _
                                        {"（１－１０）", K1_10_特記}, _
                                        {"（１－１１）", K1_11_特記}, _
                                        {"（１－１２）", K1_12_特記}, _
                                        {"（１－１３）", K1_13_特記}}

        'Level_3
        str_Section2(1) = New String(,) {{"（２－１　）", K2_1_特記}, _
                                        {"（２－２　）", K2_2_特記}, _
                                        {"（２－３　）", K2_3_特記}, _
                                        {"（２－４　）", K2_4_特記}, _
                                        {"（２－５　）", K2_5_特記}, _
                                        {"（２－６　）", K2_6_特記}, _
                                        {"（２－７　）", K2_7_特記}, _
                                        {"（２－８　）", K2_8_特記}, _
                                        {"（２－９　）", K2_9_特記}, _
                                        {"（２－１０）", K2_10_特記}, _
                                        {"（２－１１）", K2_11_特記}, _
                                        {"（２－１２）", K2_12_特記}}

        'Level_3
        str_Section2(2) = New String(,) {{"（３－１　）", K3_1_特記}, _
                                        {"（３－２　）", K3_2_特記}, _
                                        {"（３－３　）", K3_3_特記}, _
                                        {"（３－４　）", K3_4_特記}, _
                                        {"（３－５　）", K3_5_特記}, _
                                        {"（３－６　）", K3_6_特記}, _
                                        {"（３－７　）", K3_7_特記}, _
                                        {"（３－８　）", K3_8_特記}, _
                                        {"（３－９　）", K3_9_特記}}

        'Level_3
        str_Section2(3) = New String(,) {{"（４－１　）", K4_1_特記}, _
                                        {"（４－２　）", K4_2_特記}, _
                                        {"（４－３　）", K4_3_特記}, _
                                        {"（４－４　）", K4_4_特記}, _
                                        {"（４－５　）", K4_5_特記}, _
                                        {"（４－６　）", K4_6_特記}, _
                                        {"（４－７　）", K4_7_特記}, _
                                        {"（４－８　）", K4_8_特記}, _
                                        {"（４－９　）", K4_9_特記}, _
                                        {"（４－１０）", K4_10_特記}, _
                                        {"（４－１１）", K4_11_特記}, _
                                        {"（４－１２）", K4_12_特記}, _
                                        {"（４－１３）", K4_13_特記}, _
                                        {"（４－１４）", K4_14_特記}, _
                                        {"（４－１５）", K4_15_特記}}

        'Level_3
        str_Section2(4) = New String(,) {{"（５－１　）", K5_1_特記}, _
                                        {"（５－２　）", K5_2_特記}, _
                                        {"（５－３　）", K5_3_特記}, _
                                        {"（５－４　）", K5_4_特記}, _
                                        {"（５－５　）", K5_5_特記}, _
                                        {"（５－６　）", K5_6_特記}}

        'Level_3
        str_Section2(5) = New String(,) {{"（６－１　）", K6_1_特記}, _
                                        {"（６－２　）", K6_2_特記}, _
                                        {"（６－３　）", K6_3_特記}, _
                                        {"（６－４　）", K6_4_特記}, _
                                        {"（６－５　）", K6_5_特記}, _
                                        {"（６－６　）", K6_6_特記}, _
                                        {"（６－７　）", K6_7_特記}, _
                                        {"（６－８　）", K6_8_特記}, _
                                        {"（６－９　）", K6_9_特記}, _
                                        {"（６－１０）", K6_10_特記}, _
                                        {"（６－１１）", K6_11_特記}, _
                                        {"（６－１２）", K6_12_特記}}
        'Level_3
        str_Section2(6) = New String(,) {{"（７－１　）", K7_1_特記}, _
                                        {"（７－２　）", K7_2_特記}}


        ' pageNum counts lines used on the current page against the limit of 55. rowCount is the
        ' vertical position for the next cell.
        pageNum = 0
        rowCount = 0
        isPrintOK = False

        ' One pass per chapter. isPrintOK makes sure the chapter title is printed only on the
        ' chapter's first page chunk.
        For i需給計画名称 = 0 To 6

            isPrintOK = False
            Dim TokkiJikou_SentenceList As New List(Of List(Of m印刷処理.c複数行))
            Dim part2_sentenceList As New List(Of m印刷処理.c複数行)
            Dim sentence2 As New m印刷処理.c複数行
            Dim sentenceGyosu2 As Integer = 0

            ' Stays True until some note in the chapter is not empty. An all-empty chapter then
            ' gets one blank entry instead of disappearing.
            Dim isExist_TokkijiKouNai As Boolean = True
            ' この２重ループはVisualBasic側で行う。他は、cReportsでループする

            Dim Kei As Integer
            ' Dimension 1 of the two-column array is the item row. For chapter 1's 13 rows this
            ' runs from 0 to 12.
            For Kei = 0 To UBound(str_Section2(i需給計画名称), 1)
                part2_sentenceList = New List(Of m印刷処理.c複数行)
                sentence2 = New m印刷処理.c複数行
                'Level_3
                sentence2.見出し = m印刷処理.MakeSentence(str_Section2(i需給計画名称)(Kei, 0), 10, vbCrLf, False)
                sentence2.本文 = m印刷処理.MakeSentence(str_Section2(i需給計画名称)(Kei, 1), 45, vbCrLf, False)

                ' Both arrays are resized to the same upper bound, 行数, so label and text line up
                ' row by row.
                ReDim Preserve sentence2.見出し(sentence2.行数)
                ReDim Preserve sentence2.本文(sentence2.行数)

                ' Empty notes are dropped. Each kept note is wrapped in its own one-element list,
                ' so ChangePageList treats every note as a separate unit.
                If str_Section2(i需給計画名称)(Kei, 1) <> "" Then
                    isExist_TokkijiKouNai = False
                    part2_sentenceList.Add(sentence2)
                    TokkiJikou_SentenceList.Add(part2_sentenceList)
                End If
            Next
            If isExist_TokkijiKouNai Then
                ' 特記事項がない場合は、空白欄を１つ作る
                part2_sentenceList = New List(Of m印刷処理.c複数行)
                sentence2 = New m印刷処理.c複数行
                'Level_3
                sentence2.見出し = m印刷処理.MakeSentence("（　　　　）", 10, vbCrLf, False)
                sentence2.本文 = m印刷処理.MakeSentence("", 45, vbCrLf, False)

                ReDim Preserve sentence2.見出し(sentence2.行数)
                ReDim Preserve sentence2.本文(sentence2.行数)

                part2_sentenceList.Add(sentence2)
                TokkiJikou_SentenceList.Add(part2_sentenceList)

            End If
            Dim TimeCount As Integer
            Dim 全を改ページして返す As New List(Of List(Of List(Of m印刷処理.c複数行)))
            全を改ページして返す = m印刷処理.ChangePageList(TokkiJikou_SentenceList, _
                System.Math.Max(1, 55 - pageNum - m印刷処理.MakeSentence(str_Section(i需給計画名称), 55, vbCrLf, False).Length), 55, True)

            TimeCount = 0
            Dim ページ分 As List(Of List(Of m印刷処理.c複数行))
            For Each ページ分 In 全を改ページして返す
                ' A new page with its header starts on chapter 1's first chunk and on every
                ' continuation chunk. Later chapters' first chunks continue the current page.
                If (i需給計画名称 = 0) OrElse (TimeCount > 0) Then
                    rowCount = 0
                    pageNum = 0

                    PrintDataList = New List(Of c印刷_Cell)
                    printTokkiJikouHeader(PrintDataList, PrintWidth, ColorGray, rowCount)
                    PrintDataListOfList.Add(PrintDataList)
                End If
                ' The title call also adds the heading's line count to pageNum, matching what was
                ' subtracted when the budget was computed.
                If Not isPrintOK Then
                    printTokkiJikouTitle(PrintDataList, PrintWidth, rowCount, str_Chapter(i需給計画名称), _
                                         str_Section(i需給計画名称), pageNum)
                    isPrintOK = True
                End If

                Dim Cell個 As List(Of m印刷処理.c複数行)
                For Each Cell個 In ページ分
                    printTokkiJikouBody(PrintDataList, PrintWidth, rowCount, Cell個)

                    pageNum = pageNum + UBound(Cell個(0).本文, 1)
                Next

                TimeCount = TimeCount + 1
            Next
            ' If a chapter filled the page, the next chapter gets a fresh page now. The check
            ' skips chapter 7, so no trailing blank page is added.
            If pageNum >= 55 AndAlso i需給計画名称 < 6 Then
                rowCount = 0
                pageNum = 0

                PrintDataList = New List(Of c印刷_Cell)
                printTokkiJikouHeader(PrintDataList, PrintWidth, ColorGray, rowCount)
                PrintDataListOfList.Add(PrintDataList)
            End If
        Next

        Return True
    End Function

    ''' <summary>
    ''' Adds the header cells for a 特記事項 page: date, insurer number and insured number, each with an
    ''' underline, then the page title. RefTop returns the bottom of the title cell.
    ''' </summary>
    Private Sub printTokkiJikouHeader(ByRef pdList As List(Of c印刷_Cell), _
                                        ByVal printWidth As Integer, _
                                        ByVal grayColor As Color, _
                                        ByRef RefTop As Integer)

        '   マクロ名　：printHeader
        '   機能　　　：内容を定めて印刷します。
        '   戻り値　　：

        Dim H_TITLE As Integer      'レポートのタイトルの高さ
        Dim H_NAMETITLE As Integer  'ニックネーム・氏名・届出先のタイトルの高さ
        Dim H_NAMEDATA As Integer   'ニックネーム・氏名・届出先のデータ部の高さ
        Dim H_LINE As Integer       '罫線の高さ
        Dim W_LEFTHAFU As Integer   '左余白（半分）
        Dim W_LEFT As Integer   '左余白
        Dim H_Y_Offset As Integer

        Dim txt(0) As String
        Dim printCell As c印刷_Cell
        Dim printCellKey As c印刷_Cell

        Dim W_LEFTTITLE_NABI As Integer
        Dim W_LEFTTITLE_02 As Integer
        Dim W_LEFTTITLE_03 As Integer


        H_TITLE = 50
        H_NAMETITLE = 45
        H_NAMEDATA = 50
        H_LINE = 20
        W_LEFTHAFU = -80
        W_LEFT = 5
        W_LEFTTITLE_NABI = 400
        W_LEFTTITLE_02 = 900
        W_LEFTTITLE_03 = 1400
        H_Y_Offset = 100

        printCell = New c印刷_Cell
        pdList.Add(printCell)
        With printCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .Text1 = "調査日"
            ' With no date set, an empty 平成 year/month/day template is printed so it can be filled
            ' in by hand. Otherwise the date is shown in the Japanese era format.
            If mAdo.isNullDate(P11_実施日時) Then
                .Text1 = .Text1 & "　平成  年  月  日"
            Else
                .Text1 = .Text1 & "　" & fc.d日付関係.和暦YMD(Me.P11_実施日時, False)
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .NoFrame = True
            ' With W_LEFTHAFU −80, the date label sits at x 50 and its underline at x 170. The
            ' insurer label sits at 640 with its underline at 820, and the insured label at 1170
            ' with its underline at 1380.
            .left = W_LEFTHAFU + 130
            .top = H_Y_Offset
            .height = 50
            .width = 0
        End With

        ' printCellKey keeps the text cell, so the next label is copied from text rather than from
        ' the zero-height underline.
        printCellKey = printCell
        printCell = printCell.CellCopy(printCell, pdList, en.印刷セル_コピー方向.同位置, 1)

        With printCell
            .left = W_LEFTHAFU + 250
            .AttrLine = True
            .FrameBold = 4
            .width = 280
            ' The underline sits at the label's bottom edge: top plus height, with a height of 0
            ' so only the ruled line shows.
            .top = .top + .height
            .height = 0
        End With


        printCell = printCell.CellCopy(printCellKey, pdList, en.印刷セル_コピー方向.右, 1)
        With printCell
            .left = W_LEFTHAFU + 720
            .Fontsize = 9

            .Text1 = "保険者番号　" & Me.P11_保険者番号

            .height = 50
        End With

        printCellKey = printCell
        printCell = printCell.CellCopy(printCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With printCell
            .left = W_LEFTHAFU + 900
            .AttrLine = True
            .FrameBold = 4
            .width = 250
            .top = .top + .height
            .height = 0
        End With


        printCell = printCell.CellCopy(printCellKey, pdList, en.印刷セル_コピー方向.右, 1)
        With printCell
            .left = W_LEFTHAFU + 1250
            .Fontsize = 9
            .Text1 = "被保険者番号　" & Me.P11_被保険者番号
            .height = 50
        End With

        printCellKey = printCell
        printCell = printCell.CellCopy(printCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With printCell
            .left = W_LEFTHAFU + 1460
            .AttrLine = True
            .FrameBold = 4
            .width = 250
            .top = .top + .height
            .height = 0
        End With

        ' The title is copied downward from the last label cell, then moved up 10, shifted to x 0
        ' and enlarged to 13 points.
        printCell = printCell.CellCopy(printCellKey, pdList, en.印刷セル_コピー方向.下, 1)
        With printCell
            .top = .top - 10
            .left = 0
            .Fontsize = 13
            .Text1 = "認定調査票（特記事項）"
            .height = 80
        End With
        RefTop = printCell.top + printCell.height
    End Sub

    ''' <summary>
    ''' Prints the chapter title, then the section list wrapped at 55 characters with one 9-point
    ''' row per line. RefTop is moved to the bottom of the last row, and IntGyosu is increased by
    ''' the array's Length.
    ''' </summary>
    Private Sub printTokkiJikouTitle(ByRef pdList As List(Of c印刷_Cell), ByVal printWidth As Integer, _
                                        ByRef RefTop As Integer, _
                                        ByVal Str_t1 As String, ByVal Str_t2 As String, ByRef IntGyosu As Integer)


        '   マクロ名　：printHeader
        '   機能　　　：内容を定めて印刷します。
        '   戻り値　　：

        Dim strMidashiLine() As String
        Dim intIdx As Integer     '   ループカウンタ
        Dim printCell As c印刷_Cell

        printCell = New c印刷_Cell
        pdList.Add(printCell)
        With printCell
            .NoFrame = True
            .top = RefTop
            .left = 0
            .FontBold = True '   太字

            .Fontsize = 11   '   ポイント数
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .height = 60
            .width = printWidth
            .Text1 = Str_t1
        End With
        ' Uses the same MakeSentence call as PrintData's budget calculation, so the Length added
        ' to IntGyosu equals the amount reserved there.
        strMidashiLine = m印刷処理.MakeSentence(Str_t2, 55, vbCrLf, False)
        printCell = printCell.CellCopy(printCell, pdList, en.印刷セル_コピー方向.下, 1)
        With printCell
            .FontBold = False   '   太字
            .Fontsize = 9   '   ポイント数
            .FontName = "ＭＳ ゴシック"
            .Text1 = strMidashiLine(1)   '   初期値セット
            .height = 40

        End With

        If UBound(strMidashiLine) >= 2 Then
            For intIdx = 2 To UBound(strMidashiLine)
                printCell = printCell.CellCopy(printCell, pdList, en.印刷セル_コピー方向.下, 1)
                With printCell
                    .Text1 = strMidashiLine(intIdx)   '   初期値セット
                End With
            Next
        End If
        RefTop = printCell.top + printCell.height
        IntGyosu = IntGyosu + strMidashiLine.Length
    End Sub

    ''' <summary>
    ''' Prints one note from StrList(0): the label cell at x 40, width 230, and its text lines to
    ''' the right. Every text row is followed by a zero-height underline from x 40 to the page
    ''' width. Only the first element of StrList is read, and PrintData always passes one-element
    ''' lists.
    ''' </summary>
    Private Sub printTokkiJikouBody(ByRef pdList As List(Of c印刷_Cell), ByVal printWidth As Integer, _
                                    ByRef RefTop As Integer, _
                                    ByVal StrList As List(Of m印刷処理.c複数行))

        '   マクロ名　：printHeader
        '   機能　　　：内容を定めて印刷します。
        '   戻り値　　：

        Dim intDataLine As Integer
        Dim printCell As c印刷_Cell
        Dim printCell_Start As c印刷_Cell

        Const int_X As Integer = 40

        printCell = New c印刷_Cell
        pdList.Add(printCell)
        With printCell
            .NoFrame = True
            .top = RefTop
            .left = int_X
            .Fontsize = 9   '   ポイント数
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .height = 40
            .width = 230
            'Level_3
            .Text1 = StrList(0).見出し(1)

        End With

        ' When the text array has only index 0, the loop does not run, and RefTop ends at the
        ' bottom of the label cell.
        For intDataLine = 1 To StrList(0).本文.Length - 1
            ' The first text line is placed to the right of the label, and each later line goes
            ' below the previous text row.
            If intDataLine = 1 Then
                printCell = printCell.CellCopy(printCell, pdList, en.印刷セル_コピー方向.右, 1)
            Else
                printCell = printCell.CellCopy(printCell, pdList, en.印刷セル_コピー方向.下, 1)
            End If

            With printCell
                'Level_3
                .Text1 = StrList(0).本文(intDataLine)
            End With

            ' The underline is kept in its own variable, so printCell still points at the text row
            ' that the next line is copied from.
            printCell_Start = printCell.CellCopy(printCell, pdList, en.印刷セル_コピー方向.下, 1)
            With printCell_Start
                .left = int_X
                .height = 0
                .NoFrame = False
                .width = printWidth - int_X
                .AttrLine = True
            End With
        Next intDataLine

        RefTop = printCell.top + printCell.height

    End Sub
   
End Class
