' Holds one client's basic assessment record and lays it out as a one-page printed sheet. On save,
' a new record is numbered per client from the table's current maximum, and it takes the selected
' client as its key before the base class writes the row. After a successful save or delete, the
' client's cached management data is refreshed with this record's client key. PrintKeikakusyo
' turns the public fields into positioned print cells in fixed order: header, personal and
' physician details, family diagram, history and medication, daily-living grid with a matching
' remarks column, insurance and independence ratings, weekly schedule, and signature lines. Every
' cell goes into one list, which is appended to the caller's list of pages.
Partial Public Class cデータ_サービス計画_基本調査票
    Inherits cデータ_基本

#Region "フィールドと設定"
#Region "フィールド"
    ''' <summary>
    ''' Client key. It is set from the selected client only when a record is inserted, and it is the
    ''' key used for the cache refresh after save and delete.
    ''' </summary>
    Public FK_利用者 As String
    Public レコード作成情報 As Date
    Public 基本調査票_作成日 As Date
    ''' <summary>
    ''' Sequence number within one client's sheets. SaveData_Lock直後 assigns it only for new records.
    ''' </summary>
    Public 基本調査票_番号 As Integer
    ''' <summary>
    ''' Family diagram data, which PrintKeikakusyo passes to PrintCell家族図 without reading it itself.
    ''' </summary>
    Public 家族図 As String
    ''' <summary>
    ''' Start of the validity period, printed with 有効TO as "期間:from～to" in the second personal row.
    ''' </summary>
    Public 有効FROM As Date
    Public 有効TO As Date
    ''' <summary>
    ''' First plan date. When isNullDate treats it as empty, the header prints "初回作成日:" with nothing
    ''' after it.
    ''' </summary>
    Public 初回計画作成日 As Date
    ''' <summary>
    ''' Change date, printed as "作成(変更)日:" in the header cell copied below the first-plan date.
    ''' </summary>
    Public S計画変更日 As Date
    Public 介護区分 As String
    Public フリガナ As String
    Public 被保険者番号 As String
    Public 利用者_氏名 As String
    ''' <summary>
    ''' Matched by substring when printed. A value that contains both 男 and 女 fills both circles.
    ''' </summary>
    Public 利用者_性別 As String
    Public 利用者_生年月日 As Date
    ''' <summary>
    ''' Street part of the client's address. The printed address joins 利用者_郵便番号, 利用者住所_都道府県 and
    ''' 利用者住所_市区町村 in front of it.
    ''' </summary>
    Public 利用者_住所 As String
    ''' <summary>
    ''' Client phone, printed through ConvertSecretString below the address block.
    ''' </summary>
    Public 利用者TEL As String
    ''' <summary>
    ''' Staff code, used at print time to look up the 作成者 name through Get職員情報.
    ''' </summary>
    Public 計画作成者コード As String
    ''' <summary>
    ''' Office number passed to Get_サービス事業所情報_JigyosyoNo to fill the names on the signature line.
    ''' </summary>
    Public 支援事業所_番号 As String
    Public 緊急氏名 As String
    Public 緊急住所 As String
    Public 緊急TEL As String
    Public 主治医施設 As String
    Public 主治医住所 As String
    Public 主治医名 As String
    Public 主治医TEL As String
    ''' <summary>
    ''' Medical history text, wrapped to six lines of 18 characters on print.
    ''' </summary>
    Public 既往症 As String
    Public 服用薬 As String
    ''' <summary>
    ''' Printed after the label 必要サービス： and wrapped at 35 characters, so the label takes up part of
    ''' the first line.
    ''' </summary>
    Public 希望サービス As String
    Public 介護保険外 As String
    ''' <summary>
    ''' Morning entries for the weekly schedule. 午前1 prints in the first day column, headed 日, and
    ''' 午前7 in the seventh, headed 土.
    ''' </summary>
    Public 午前1 As String
    Public 午前2 As String
    Public 午前3 As String
    Public 午前4 As String
    Public 午前5 As String
    Public 午前6 As String
    Public 午前7 As String
    ''' <summary>
    ''' Afternoon entries, in the same column order as the morning fields: 午後1 under 日 through 午後7
    ''' under 土.
    ''' </summary>
    Public 午後1 As String
    Public 午後2 As String
    Public 午後3 As String
    Public 午後4 As String
    Public 午後5 As String
    Public 午後6 As String
    Public 午後7 As String
    ''' <summary>
    ''' Schedule notes, printed in the box to the right of the weekly grid after the 補足 label.
    ''' </summary>
    Public 補足 As String
    ''' <summary>
    ''' Single-choice values such as this are printed by exact comparison with fixed labels. A
    ''' stored value that matches none of them leaves every circle open.
    ''' </summary>
    Public 食事 As String
    Public 主食 As String
    Public 副食 As String
    Public 排泄 As String
    Public 尿意 As String
    Public 便意 As String
    ''' <summary>
    ''' Toilet-type flags are independent checkboxes printed as ■ or □, so any number of them can be
    ''' marked at once.
    ''' </summary>
    Public 種類_トイレ As Boolean
    Public 種類_紙おむつ As Boolean
    Public 種類_パット As Boolean
    Public 種類_ポータブルトイレ As Boolean
    Public 種類_尿器 As Boolean
    Public 入浴 As String
    Public 歩行 As String
    Public 起立 As String
    ''' <summary>
    ''' Equipment flags, printed as ■ or □ on the 器具 row. 器具_車椅子 also gates the 自走/介助 circles.
    ''' </summary>
    Public 器具_杖 As Boolean
    Public 器具_歩行器 As Boolean
    Public 器具_装具 As Boolean
    Public 器具_移動リフト As Boolean
    Public 器具_車椅子 As Boolean
    ''' <summary>
    ''' Wheelchair mode. Only the exact values 自走 and 介助 are circled, and only when 器具_車椅子 is True.
    ''' </summary>
    Public 車椅子 As String
    Public 睡眠 As String
    Public 更衣 As String
    Public 視力 As String
    Public 聴力 As String
    Public 言語 As String
    ''' <summary>
    ''' Compared on print with the exact strings 無し and 有り, which differ in form from the printed
    ''' labels なし and あり.
    ''' </summary>
    Public 喫煙 As String
    Public 飲酒 As String
    Public 認知症 As String
    Public 問題行動 As String
    Public 買物 As String
    Public 調理 As String
    Public 掃除 As String
    Public 洗濯 As String
    ''' <summary>
    ''' Remarks fields, printed one per row in the 備考 column in the same order as the daily-living
    ''' rows. The combined ones, such as 備考_睡眠と更衣, sit beside rows that hold two items.
    ''' </summary>
    Public 備考_食事 As String
    Public 備考_嚥下など As String
    Public 備考_主食 As String
    Public 備考_副食 As String
    Public 備考_排泄 As String
    Public 備考_尿意 As String
    Public 備考_便意 As String
    Public 備考_種類 As String
    Public 備考_入浴 As String
    Public 備考_歩行 As String
    Public 備考_起立 As String
    Public 備考_器具 As String
    Public 備考_睡眠と更衣 As String
    Public 備考_視力と聴力 As String
    Public 備考_言語 As String
    Public 備考_嗜好 As String
    Public 備考_認知症と問題行動 As String
    Public 備考_買物と調理 As String
    Public 備考_掃除と洗濯 As String
    ''' <summary>
    ''' Swallowing, dentures and therapeutic diet are printed as free text in 300-wide cells on the
    ''' 嚥下 row, not as choices.
    ''' </summary>
    Public 嚥下 As String
    Public 義歯 As String
    Public 治療食 As String
    ''' <summary>
    ''' Amount per day. When empty, the printout leaves a ten-space blank between １日 and 位).
    ''' </summary>
    Public 喫煙量 As String
    Public 飲酒量 As String
    ''' <summary>
    ''' Career and hobbies text, wrapped at 40 characters with only two lines printed.
    ''' </summary>
    Public その他 As String
    Public チェック1 As String
    Public チェック2 As String
    Public チェック3 As String
    Public チェック4 As String
    Public チェック5 As String
    Public チェック6 As String
    Public チェック7 As String
    Public チェック8_0 As String
    Public チェック8_1 As String
    Public チェック8_2 As String
    Public チェック8_3 As String
    Public チェック8_4 As String
    Public チェック9 As String
    Public チェック10 As String
    Public チェック11 As String
    Public チェック12 As String
    Public チェック13_0 As String
    Public チェック13_1 As String
    Public チェック13_2 As String
    Public チェック13_3 As String
    Public チェック13_4 As String
    Public チェック14 As String
    Public チェック15 As String
    Public チェック16 As String
    Public チェック17 As String
    Public チェック18 As String
    Public チェック19 As String
    Public チェック20 As String
    Public チェック21 As String
    Public チェック22 As String
    Public チェック23 As String
    Public チェック24 As String
    Public チェック25 As String
    Public チェック26 As String
    Public チェック27 As String
    Public チェック28 As String
    Public 備考1 As String
    Public 備考2 As String
    Public 備考3 As String
    Public 備考4 As String
    Public 備考5 As String
    Public 備考6 As String
    Public 備考7 As String
    Public 備考8 As String
    Public 備考9 As String
    Public 備考10 As String
    Public 備考11 As String
    Public 備考12 As String
    Public 備考13 As String
    Public 備考14 As String
    Public 備考15 As String
    Public 備考16 As String
    Public 備考17 As String
    Public 備考18 As String
    Public 備考19 As String
    Public 医療保険 As String
    ''' <summary>
    ''' Disability handbook type and grade, printed as "種 級" with the values in front of each. Empty
    ''' values still print both labels.
    ''' </summary>
    Public 身体障害者手帳_種 As String
    Public 身体障害者手帳_級 As String
    Public 生活保護 As String
    Public 寝たきり度 As String
    Public 認知症度 As String
    Public 複写フラグ As Boolean
    ''' <summary>
    ''' Client postal code and address parts, combined with 利用者_住所 into one string on print.
    ''' </summary>
    Public 利用者_郵便番号 As String
    Public 利用者住所_都道府県 As String
    Public 利用者住所_市区町村 As String
    ''' <summary>
    ''' Emergency contact address parts. On print they are combined and passed through
    ''' ConvertSecretString as a single string.
    ''' </summary>
    Public 緊急連絡先_郵便番号 As String
    Public 緊急連絡先_都道府県 As String
    Public 緊急連絡先_市区町村 As String
    ''' <summary>
    ''' Physician address parts, combined with 主治医住所 in the same way as the emergency address.
    ''' </summary>
    Public 主治医_郵便番号 As String
    Public 主治医_都道府県 As String
    Public 主治医_市区町村 As String
    ''' <summary>
    ''' Backing stores for the two 新規_ properties.
    ''' </summary>
    Private m新規_作成日 As Date
    Private m新規_調査票_番号 As Integer
    ''' <summary>
    ''' Returns the runtime type, so a derived class reports its own type rather than this one.
    ''' </summary>
    Public Overrides Function GetDataClassType() As System.Type
        Return Me.GetType
    End Function
#End Region
    ''' <summary>
    ''' Date value exposed with a normalised empty state, so callers can compare it with
    ''' Date.MinValue.
    ''' </summary>
    Public Property 新規_作成日() As Date
        Get
            ' Any value that isNullDate treats as empty is returned as Date.MinValue.
            If mAdo.isNullDate(m新規_作成日) Then Return Date.MinValue Else Return m新規_作成日
        End Get
        Set(ByVal value As Date)
            m新規_作成日 = value
        End Set
    End Property
    ''' <summary>
    ''' Integer backing value exposed unchanged. Zero comes back as zero.
    ''' </summary>
    Public Property 新規_調査票_番号() As Integer
        Get
            If m新規_調査票_番号 = 0 Then Return 0 Else Return m新規_調査票_番号
        End Get
        Set(ByVal value As Integer)
            m新規_調査票_番号 = value
        End Set
    End Property
    ''' <summary>
    '''コンストラクタ
    ''' </summary>
    Public Sub New()
        ' The default constructor binds this record to the basic-assessment table and passes no
        ' item list.
        Me.New(Nothing, "T_サービス計画_居宅_基本調査")
    End Sub
    ''' <summary>
    ''' Passes the item list and table name to the base first, then calls ModifyList for six columns
    ''' in fixed order.
    ''' </summary>
    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)
        ' These columns are registered only after the base constructor has run with the table
        ' name.
        Me.ModifyList("FK_利用者")
        Me.ModifyList("フリガナ")
        Me.ModifyList("レコード作成情報")
        Me.ModifyList("基本調査票_作成日")
        Me.ModifyList("基本調査票_番号")
        Me.ModifyList("家族図")
    End Sub
    ''' <summary>
    ''' フィールド等の初期化
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Sub ClearData()
        ' Delegates to the base reset. This override adds no reset of its own for the fields
        ' declared here.
        MyBase.ClearData()
    End Sub
#End Region
#Region "拡張メソッド"
    ''' <summary>
    ''' The filter string embeds the key in single quotes. For a selected key A001 it reads [FK_利用者]
    ''' = 'A001', and the number comes from that client's rows only.
    ''' </summary>
    Public Overrides Function SaveData_Lock直後(adoObj As cAdo, isNew As Boolean) As Boolean
        ' New records only: the next 基本調査票_番号 is looked up with a filter on the selected client's
        ' key, so numbering runs separately for each client. Existing records keep the number they
        ' were saved with.
        If isNew Then Me.基本調査票_番号 = Get最大_計画基準番号_改(adoObj, "T_サービス計画_居宅_基本調査", "基本調査票_番号", False, (String.Format("[FK_利用者] = '{0}'", mFirstCare_共通情報.Selected利用者Key)))
        ' Returns True on every path, so numbering never stops a save from this method.
        Return True
    End Function
    ''' <summary>
    ''' Both this method and SaveData_Lock直後 read mFirstCare_共通情報.Selected利用者Key on insert. A new
    ''' record's number and its client key therefore come from the same client only while that
    ''' selection stays unchanged between the two calls.
    ''' </summary>
    Public Overrides Function SaveData_Ado(adoObj As cAdo, isNew As Boolean) As Boolean
        ' The client key is set only on insert and must be in place before the base save writes
        ' the row. Updates keep whatever client the record already had.
        If isNew Then FK_利用者 = mFirstCare_共通情報.Selected利用者Key
        If Not MyBase.SaveData_Ado(adoObj, isNew) Then Return False '更新処理（保存処理）
        ' The client's cached data is refreshed only after the base save succeeds. A failed save
        ' returns False before this line, so the cache is left as it was.
        mCashManager.Update管理情報_利用者基本(adoObj, FK_利用者, False)
        Return True
    End Function
    ''' <summary>
    ''' Always reports an update and succeeds. This type has no extra save step.
    ''' </summary>
    Public Overrides Function SaveData_Extra(adoObj As cAdo, ByRef isUpdate As Boolean) As Boolean
        isUpdate = True
        Return True
    End Function
    Public Overrides Function DeleteData_Ado(adoObj As cAdo) As Boolean
        ' A failed base delete returns False at once, and the client cache is not refreshed.
        If Not MyBase.DeleteData_Ado(adoObj) Then Return False '削除処理
        ' The refresh uses FK_利用者 from this object, so the record must still carry its client key
        ' when it is deleted.
        mCashManager.Update管理情報_利用者基本(adoObj, FK_利用者, False)
        Return True
    End Function
    ''' <summary>
    ''' Lays out the whole one-page assessment sheet as print cells and appends them to the caller's
    ''' list as a single page. Coordinates are absolute print units; the framed area runs from left
    ''' 0 to 1790.
    ''' </summary>
    Public Sub PrintKeikakusyo(ByRef argPrintDataListOfList As List(Of List(Of c印刷_Cell)))

        ' Each 家_ string below holds one printed marker: ● or ○ for single-choice items, and ■ or
        ' □ for the independent checkbox flags.
        Dim 家_男 As String
        Dim 家_女 As String
        Dim 利用者名 As String
        Dim PrintWidth As Short
        PrintWidth = m印刷処理.PrintableSize.Width
        Dim counter As Integer
        ' Width of the daily-living area to the right of its 130-wide label column. Half-row
        ' widths and the remarks column position are derived from it.
        Dim 最大_利用者 As Integer
        Dim w_左端 As Integer
        Dim 中身 As c印刷_Cell
        Dim ob印刷Data As List(Of c印刷_Cell)
        Dim 計画作成者_名 As String
        Dim 居宅介護支援事業所名 As String
        Dim ob印刷Data_住所_1 As c印刷_Cell
        Dim 中身_右 As c印刷_Cell
        Dim 中身_車椅子 As c印刷_Cell
        Dim 家_主治医名_1 As c印刷_Cell
        ob印刷Data = New List(Of c印刷_Cell)
        Dim ob印刷Data_住所 As c印刷_Cell
        Dim 家_電話_1 As c印刷_Cell
        ' Reused for every wrapped text. Each MakeSentence result replaces it, and ReDim Preserve
        ' then fixes its upper bound so the code can read indices 1 up to that bound without going
        ' out of range.
        Dim html_文字列(0) As String
        ' Row anchors: w_列No for the personal-details block, w_列No2 for the daily-living grid and
        ' w_列No3 for the weekly schedule.
        Dim w_列No As Integer
        Dim w_列No2 As Integer
        Dim w_列No3 As Integer
        Dim 家_緊住所_1 As c印刷_Cell
        Dim fullAddr As String
        Dim strYM初回計画作成日 As String
        Dim strYM計画変更日 As String
        Dim 家_食事_自立, 家_食事_一部介助, 家_食事_全介助, 家_胃瘻, 家_経管栄養 As String
        Dim 家_主食_常食, 家_主食_粥食, 家_主食_ミキサー As String
        Dim 家_副食_常菜, 家_副食_きざみ, 家_副食_ミキサー As String
        Dim 家_排泄_自立, 家_排泄_誘導_一部介助, 家_排泄_全介助 As String
        Dim 家_尿意_ある, 家_尿意_時々ある, 家_尿意_ない As String
        Dim 家_便意_ある, 家_便意_時々ある, 家_便意_ない As String
        Dim 家_トイレ, 家_紙おむつ, 家_パット, 家_ポータブルトイレ, 家_尿器 As String
        Dim 家_入浴_自立, 家_入浴_一部介助, 家_入浴_全介助 As String
        Dim 家_歩行_自立, 家_歩行_一部介助, 家_歩行_全介助 As String
        Dim 家_起立_安定, 家_起立_不安定, 家_起立_不可 As String
        Dim 家_杖, 家_歩行器, 家_装具, 家_移動リフト, 家_車椅子 As String
        Dim 家_睡眠_普通, 家_睡眠_不眠 As String
        Dim 家_更衣_自立, 家_更衣_一部介助, 家_更衣_全介助 As String
        Dim 家_視力_支障なし, 家_視力_支障あり, 家_聴力_支障なし, 家_聴力_支障あり As String
        Dim 家_言語_支障なし, 家_言語_支障あり As String
        Dim 家_認知症_無し, 家_認知症_有り, 家_問題行動_無し, 家_問題行動_有り As String
        Dim 家_買物_自立, 家_買物_一部介助, 家_買物_全介助 As String
        Dim 家_調理_自立, 家_調理_一部介助, 家_調理_全介助 As String
        Dim 家_掃除_自立, 家_掃除_一部介助, 家_掃除_全介助 As String
        Dim 家_洗濯_自立, 家_洗濯_一部介助, 家_洗濯_全介助 As String

        '----------------------------------------------------------'
        中身 = New c印刷_Cell
        ' Title cell, centred across 0–1640 with no frame at top 110.
        ob印刷Data.Add(中身)
        With 中身
            .NoFrame = True
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 13
            .FontBold = False
            .Text1 = "基本調査票（アセスメントシート）"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .left = 0
            .top = 110
            .height = 60
            .width = 1640
        End With
        '----------------------------------------------------------'
        If mAdo.isNullDate(初回計画作成日) Then
            strYM初回計画作成日 = ""
        Else
            ' Formatted with 和暦YMD only when isNullDate says the date is set, so an empty date
            ' never reaches the formatter.
            strYM初回計画作成日 = fc.d日付関係.和暦YMD(初回計画作成日, False)
        End If

        ' An unset change date prints as blank rather than as a formatted minimum date.
        If mAdo.isNullDate(S計画変更日) Then
            strYM計画変更日 = ""
        Else
            strYM計画変更日 = fc.d日付関係.和暦YMD(S計画変更日, False)
        End If
        中身 = New c印刷_Cell
        ' Header date cell at left 1300, width 800. It reaches past the 1790 frame edge, but
        ' NoFrame is set so no border is drawn.
        ob印刷Data.Add(中身)
        With 中身
            .FrameBold = 5
            .NoFrame = True
            .Text1 = "初回作成日:" & strYM初回計画作成日
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = 1300
            .top = 105
            .height = 35
            .width = 800
        End With

        中身 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.下, 1)
        中身.Text1 = "作成(変更)日:" & strYM計画変更日
        '----------------------------------------------------------'
        中身 = New c印刷_Cell
        ' Thick-bordered frame around the whole upper section, from top 180 down to 890.
        ob印刷Data.Add(中身)
        With 中身
            .FrameBold = 5
            .left = 0
            .top = 180
            .height = 710
            ' The upper frame runs from 180 to 890, which is 20 units above the daily-living grid
            ' at 910.
            .width = 1790
        End With

        '----------------------------------------------------------'
        中身 = New c印刷_Cell
        ' First personal row, 50 high at top 180. Later rows in this block are either copies of
        ' this cell or placed at offsets from w_列No.
        ob印刷Data.Add(中身)
        With 中身
            .NoFrame = False
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = False
            ' Personal fields on this sheet go through ConvertSecretString with the
            ' assessment-sheet print setting.
            .Text1 = "フリガナ：" & m印刷処理.ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, フリガナ, 0)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = 0
            .top = 180
            w_列No = 180
            .height = 50
            .width = 510
        End With
        ' Holds the cell below the フリガナ cell, which is filled later with the client name once the
        ' rest of this row is laid out.
        ob印刷Data_住所_1 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.下, 1)
        ' This is a substring match, so any value containing the character marks the circle, and
        ' each sex is checked on its own.
        If InStr(利用者_性別, "男") > 0 Then 家_男 = "●" Else 家_男 = "○"
        If InStr(利用者_性別, "女") > 0 Then 家_女 = "●" Else 家_女 = "○"

        中身 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.右, 1)
        中身.Text1 = 家_男 & "男性　" & 家_女 & "女性"
        中身.TextAlignH = en.印刷セル_テキスト印刷位置.センター
        中身.width = 410
        中身 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.右, 1)
        中身.Text1 = "生年月日： " & fc.d日付関係.和暦YMD(利用者_生年月日, False)
        中身.TextAlignH = en.印刷セル_テキスト印刷位置.センター
        中身.width = 870
        '----------------------------------------------------------'
        利用者名 = サービス計画_共通_印刷Cell.Get個人情報保護用_利用者名(FK_利用者)
        中身 = ob印刷Data_住所_1
        With 中身
            ' Names over 8 characters drop to 8pt so they still fit the 510-wide cell.
            If Len(利用者名) > 8 Then
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 8
            Else
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
            End If
            ' The name comes from Get個人情報保護用_利用者名 keyed by FK_利用者, not from this record's 利用者_氏名
            ' field.
            .Text1 = "利用者名：" & 利用者名 & " 様"
        End With
        ' The copy below the name becomes the template for the address, phone and
        ' emergency-contact block.
        ob印刷Data_住所_1 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.下, 1)

        中身 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.右, 1)
        中身.Text1 = "被保険者番号：" & m印刷処理.ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, 被保険者番号, 0)
        中身.TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
        中身.width = 410
        中身.Fontsize = 9
        中身 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.右, 1)
        中身.Text1 = "要介護区分:" & 介護区分
        中身.TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
        中身.width = 300
        中身.Fontsize = 8

        中身 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.右, 1)
        中身.Text1 = "期間:" & fc.d日付関係.和暦YMD(有効FROM, False) & "～" & fc.d日付関係.和暦YMD(有効TO, False)
        中身.TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
        中身.width = 570

        中身 = ob印刷Data_住所_1
        中身.TextAlignV = en.印刷セル_テキスト印刷位置.上寄せ
        中身.Text1 = ""
        中身.width = 620 + 300
        中身.height = 100
        家_電話_1 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.下, 1)
        ' This variable is reused as a holding reference for different cells throughout the
        ' method. Each reassignment points it at a new cell.
        ob印刷Data_住所_1 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.右, 1)
        家_緊住所_1 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.右, 1)
        中身 = 家_緊住所_1
        中身.width = 875 - 5

        中身 = 家_電話_1
        中身.NoFrame = True
        中身.Text1 = "電話番号：" & m印刷処理.ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, 利用者TEL, 0)
        中身.TextAlignH = en.印刷セル_テキスト印刷位置.センター
        中身.Fontsize = 8
        中身.top = 345
        中身.width = 930 + 30
        中身.height = 30

        中身 = ob印刷Data_住所_1
        ' Emergency-contact label, 230 wide. The wrapped address goes in the cell copied to its
        ' right.
        With 中身
            .NoFrame = True
            .Text1 = "緊急連絡先住所："
            .width = 230
            .Fontsize = 8
            .height = 50
        End With
        '----'
        fullAddr = "〒" & m印刷処理.ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, 緊急連絡先_郵便番号 & " " & 緊急連絡先_都道府県 & 緊急連絡先_市区町村 & 緊急住所, 0)
        ' Wraps at 21 characters, matching the width of the cell to the right of the label.
        html_文字列 = m印刷処理.MakeSentence(fullAddr, 21, vbCrLf, False)
        ' Keeps indices 0 to 2. A longer wrap loses its third and later lines, and a one-line wrap
        ' leaves index 2 as Nothing.
        ReDim Preserve html_文字列(2)

        ' The address cell is copied right from the label, so it starts where the 230-wide label
        ' ends.
        ob印刷Data_住所 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.右, 1)
        With ob印刷Data_住所
            ' An emergency address over 22 characters switches to 7pt and drops 5 units so that
            ' two lines fit in the 50-high cell.
            If Len(fullAddr) > 22 Then
                .Fontsize = 7
                .top = .top + 5
            Else
                .Fontsize = 8
            End If
            .Text1 = html_文字列(1)
            .Text2 = html_文字列(2)
        End With
        中身 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.下, 1)
        With 中身
            ' Name and phone each go through ConvertSecretString separately, with four spaces
            ' between them.
            .Text1 = "氏名：" & m印刷処理.ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, 緊急氏名, 0) & Space(4) & " 電話：" & m印刷処理.ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, 緊急TEL, 0)
        End With

        ' Unlike the emergency address, this one is built unconverted. ConvertSecretString is
        ' applied on the next line, after the 住所： prefix is added outside it.
        fullAddr = "〒" & 利用者_郵便番号 & " " & 利用者住所_都道府県 & 利用者住所_市区町村 & 利用者_住所
        html_文字列 = m印刷処理.MakeSentence("住所：" & m印刷処理.ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, fullAddr, 0), 28, vbCrLf, False)
        ' Wrapped at 28 characters. Only the first two lines are kept, and the second is indented
        ' by three spaces.
        ReDim Preserve html_文字列(2)
        中身 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.同位置, 1)
        ' Copied at the same position, then moved to an absolute place, so only the copied
        ' formatting matters.
        With 中身
            .NoFrame = True
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .Text1 = html_文字列(1)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.上寄せ
            .left = 0
            ' Positions in this block are offsets from w_列No (180), the top of the
            ' personal-details frame.
            .top = w_列No + 105
            ' Two 30-high lines at w_列No + 105 and directly below fit above the family-diagram box
            ' at w_列No + 200.
            .height = 30
            .width = 960
        End With

        中身 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.下, 1)
        中身.Text1 = Space(3) & html_文字列(2)
        '----------------------------------------------------------'

        中身 = New c印刷_Cell
        ' The family-diagram box starts at top 380 (180 + 200) and ends at 800.
        ob印刷Data.Add(中身)
        With 中身
            .NoFrame = False
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = False
            .Text1 = ""
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.上寄せ
            .left = 0
            .top = w_列No + 200
            ' The family-diagram box is 420 high by 560 wide (70 × 6 by 70 × 8).
            .height = (70 * 6)
            .width = 70 * 8
        End With

        中身 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.右, 1)
        中身.Text1 = "主治医施設："
        中身.width = 200
        中身.Fontsize = 9
        中身.height = 75
        中身.NoFrame = True
        ' The facility label sits in the row to the right of the family-diagram box, and its value
        ' cell follows.
        html_文字列 = m印刷処理.MakeSentence(主治医施設, 13, vbCrLf, False)
        ' Wrapped at 13 characters into at most 2 lines for the 450-wide facility cell.
        ReDim Preserve html_文字列(2)
        中身 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.右, 1)
        中身.width = 200 + 250
        中身.Text1 = html_文字列(1)
        中身.Text2 = html_文字列(2)
        中身 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.右, 1)
        中身.Text1 = "主治医名(科)："
        中身.width = 200 + 20

        ' The physician name is passed through ConvertSecretString before wrapping, but the
        ' facility name above is not.
        html_文字列 = m印刷処理.MakeSentence(m印刷処理.ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, 主治医名, 0), 10, vbCrLf, False)
        ' The physician name is wrapped at 10 characters into at most 2 lines.
        ReDim Preserve html_文字列(2)
        家_主治医名_1 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.右, 1)
        家_主治医名_1.Text1 = html_文字列(1)
        家_主治医名_1.Text2 = html_文字列(2)

        '----------------------------------------------------------'
        中身 = New c印刷_Cell
        ' Framed box to the right of the diagram: left 560 plus width 1230 ends at the 1790 edge,
        ' covering 380 to 530.
        ob印刷Data.Add(中身)
        With 中身
            .NoFrame = False
            .left = 70 * 8
            .top = w_列No + 200
            .height = (75 * 2)
            .width = 1230
        End With

        '----------------------------------------------------------'
        fullAddr = "〒" & m印刷処理.ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, 主治医_郵便番号 & " " & 主治医_都道府県 & 主治医_市区町村 & 主治医住所, 0)
        html_文字列 = m印刷処理.MakeSentence("住所:" & fullAddr, 25, vbCrLf, False)
        ' Wrapped at 25 characters into at most 2 lines for the 815-wide address cell.
        ReDim Preserve html_文字列(2)
        中身 = New c印刷_Cell
        ' Physician address line at top 460 (180 + 280) and left 560. With 815 width, the phone
        ' cell to its right starts at 1375 and its 415 width ends at 1790.
        ob印刷Data.Add(中身)
        With 中身
            .NoFrame = True
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .Text1 = html_文字列(1)
            .Text2 = html_文字列(2)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.上寄せ
            .left = (70 * 8)
            .top = w_列No + 280
            .height = 75 - 25
            .width = 815
        End With
        中身 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.右, 1)
        中身.Text1 = "電話:" & m印刷処理.ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, 主治医TEL, 0)
        中身.width = 415
        '----------------------------------------------------------'
        中身 = New c印刷_Cell
        ' Two 615-wide boxes side by side from left 560, 560 + 615 + 615 = 1790, covering 530 to
        ' 800 for history and medication.
        ob印刷Data.Add(中身)
        With 中身
            .NoFrame = False
            .left = (70 * 8)
            .top = w_列No + 350
            .height = 270
            .width = 615
        End With
        中身 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.右, 1)
        中身.width = 615
        '----------------------------------------------------------'

        中身 = New c印刷_Cell
        ' Bottom row of the upper frame, 800 to 890, split into the service box and the
        ' non-insurance box.
        ob印刷Data.Add(中身)
        With 中身
            .NoFrame = False
            .left = 0
            .top = w_列No + 620
            .height = 90
            ' 70 × 10 + 475 = 1175 wide. The 615-wide cell to its right ends at 1790.
            .width = (70 * 10) + 475
        End With
        中身 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.右, 1)
        中身.width = 615
        中身 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.同位置, 1)
        ' Copied in place and then repositioned as the 家族図 label at top 390, inside the diagram
        ' box that starts at 380.
        With 中身
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8
            .FontBold = False
            .NoFrame = True
            .Text1 = "家族図:"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .top = w_列No + 210
            ' w_左端 is never assigned in this method, so it is 0 here and the label sits at left
            ' 10.
            .left = w_左端 + 10
            .height = 35
        End With
        ' The family diagram is drawn 15 units inside the label's top-left corner.
        PrintCell家族図(ob印刷Data, 家族図, 中身.top + 15, 中身.left + 15, 7, 24)

        ' Wrapped to 18 characters per line. ReDim Preserve on the next line keeps six lines.
        html_文字列 = m印刷処理.MakeSentence(既往症, 18, vbCrLf, False)
        ReDim Preserve html_文字列(6)
        中身 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.同位置, 1)
        With 中身
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .NoFrame = True
            .Text1 = "既往症"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            ' Heading sits 10 units inside the history box at left 560 and top 530.
            .left = (70 * 8) + 10
            .top = w_列No + 350 + 10
            .height = 35
        End With

        ' Each history line is stacked one row below the previous, under the 既往症 heading.
        For counter = 1 To 6
            中身 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.下, 1)
            中身.Text1 = html_文字列(counter)
        Next
        ' Same layout as the history block, but at 17 characters per line.
        html_文字列 = m印刷処理.MakeSentence(服用薬, 17, vbCrLf, False)
        ' Up to 6 lines of 17 characters. Longer text is cut off.
        ReDim Preserve html_文字列(6)
        中身 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.同位置, 1)
        With 中身
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .NoFrame = True
            .Text1 = "服用薬"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            ' 1185 is 10 units inside the medication box, which starts at 560 + 615 = 1175.
            .left = 1185
            .top = w_列No + 350 + 10
            .height = 35
        End With
        ' Each medication line is stacked below the 服用薬 heading.
        For counter = 1 To 6
            中身 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.下, 1)
            中身.Text1 = html_文字列(counter)
        Next
        '----------------------------------------------------------'
        html_文字列 = m印刷処理.MakeSentence("必要サービス：" & 希望サービス, 35, vbCrLf, False)
        ' Wrapped at 35 characters into at most 2 lines.
        ReDim Preserve html_文字列(2)
        中身 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.同位置, 1)
        ' First line sits at 810, 10 units into the 800–890 row. The next line's 14 spaces line up
        ' under the text after the seven-character label 必要サービス：.
        With 中身
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .NoFrame = True
            .Text1 = html_文字列(1)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = 10
            .top = w_列No + 620 + 10
            .height = 35
        End With
        中身 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.下, 1)
        中身.Text1 = Space(14) & html_文字列(2)
        '----------------------------------------------------------'
        html_文字列 = m印刷処理.MakeSentence("介護保険外：" & 介護保険外, 18, vbCrLf, False)
        ' Wrapped at 18 characters into at most 2 lines.
        ReDim Preserve html_文字列(2)
        中身 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.同位置, 1)
        ' The second line is indented by 12 spaces, matching the six-character label 介護保険外：.
        With 中身
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .NoFrame = True
            .Text1 = html_文字列(1)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            ' 1180 is 5 units inside the right-hand box, which starts at 1175.
            .left = 1180
            .top = w_列No + 620 + 10
            .height = 35
        End With
        中身 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.下, 1)
        中身.Text1 = Space(12) & html_文字列(2)
        '----------------------------------------------------------'
        中身 = New c印刷_Cell
        ' Top-left header cell of the 130-wide label column. Each label below is copied downward
        ' from it.
        ob印刷Data.Add(中身)
        With 中身
            .NoFrame = False
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = False
            .Text1 = ""
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.上寄せ
            .left = 0
            .top = w_列No + 730
            ' w_列No2 (180 + 730 = 910) is the top of the daily-living grid. The remarks column and
            ' the thick outer frame below are aligned to this same value, so it must stay in step
            ' with them.
            w_列No2 = w_列No + 730
            ' The header row is 30 high. Most rows below are 60, and 形態 is 120 because it spans
            ' the 主食 and 副食 rows.
            .height = 30
            .width = 130
        End With

        中身 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.下, 1)
        中身.Text1 = "食事"
        中身.height = 60
        '----------------------------------------------------------'
        中身 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.下, 1)
        中身.Text1 = "嚥下"
        '----------------------------------------------------------'
        中身 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.下, 1)
        中身.Text1 = "形態"
        中身.height = 120
        '----------------------------------------------------------'
        中身 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.下, 1)
        中身.Text1 = "排泄"
        中身.height = 60
        '----------------------------------------------------------'
        中身 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.下, 1)
        中身.Text1 = "尿意"
        '----------------------------------------------------------'
        中身 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.下, 1)
        中身.Text1 = "便意"
        '----------------------------------------------------------'
        中身 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.下, 1)
        中身.Text1 = "種類"
        '----------------------------------------------------------'
        中身 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.下, 1)
        中身.Text1 = "入浴"
        '----------------------------------------------------------'
        中身 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.下, 1)
        中身.Text1 = "歩行"
        '----------------------------------------------------------'
        中身 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.下, 1)
        中身.Text1 = "起立"
        '----------------------------------------------------------'
        中身 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.下, 1)
        中身.Text1 = "器具"
        '----------------------------------------------------------'
        中身 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.下, 1)
        中身.Text1 = "睡眠"
        '----------------------------------------------------------'
        中身 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.下, 1)
        中身.Text1 = "視力"
        '----------------------------------------------------------'
        中身 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.下, 1)
        中身.Text1 = "言語"
        '----------------------------------------------------------'
        中身 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.下, 1)
        中身.Text1 = "嗜好"
        '----------------------------------------------------------'
        中身 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.下, 1)
        中身.Text1 = "認知症"
        '----------------------------------------------------------'
        中身 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.下, 1)
        中身.Text1 = "買物"
        '----------------------------------------------------------'
        中身 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.下, 1)
        中身.Text1 = "掃除"

        最大_利用者 = 1160
        中身 = New c印刷_Cell
        ' Heading across the daily-living area, from left 130 to 1290. The first value row is
        ' copied downward from it, so it inherits the 1160 width.
        ob印刷Data.Add(中身)
        With 中身
            .NoFrame = False
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 7
            .FontBold = False
            .Text1 = "日　常　生　活　状　態"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .left = 130
            .top = w_列No + 730
            .height = 30
            .width = 最大_利用者
        End With

        '－－[日常生活]－－ '
        If 食事 = "自立" Then 家_食事_自立 = "●" Else 家_食事_自立 = "○"
        If 食事 = "一部介助" Then 家_食事_一部介助 = "●" Else 家_食事_一部介助 = "○"
        If 食事 = "全介助" Then 家_食事_全介助 = "●" Else 家_食事_全介助 = "○"

        '--------------------------------------------'
        If InStr(食事, "胃瘻") > 0 Then 家_胃瘻 = "●" Else 家_胃瘻 = "○"
        If 食事 = "経管栄養" Then 家_経管栄養 = "●" Else 家_経管栄養 = "○"

        中身 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.下, 1)
        中身.Text1 = Space(4) & 家_食事_自立 & "自立" & Space(2) & 家_食事_一部介助 & "一部介助" & Space(2) & 家_食事_全介助 & "全介助" & _
                     Space(2) & 家_胃瘻 & "胃瘻(いろう)" & Space(2) & 家_経管栄養 & "経管栄養"
        中身.height = 60
        中身.Fontsize = 10
        中身.TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ

        '-------------------------------------'
        中身 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.下, 1)
        中身.Text1 = 嚥下
        中身.width = 300
        中身.TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
        中身.Fontsize = 8

        中身_右 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.右, 1)
        中身_右.Text1 = "義歯"
        中身_右.width = 130
        中身_右.TextAlignH = en.印刷セル_テキスト印刷位置.センター
        中身_右.Fontsize = 10
        中身_右 = 中身_右.CellCopy(中身_右, ob印刷Data, en.印刷セル_コピー方向.右, 1)
        中身_右.Text1 = 義歯
        中身_右.width = 300
        中身_右.TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
        中身_右.Fontsize = 8
        中身_右 = 中身_右.CellCopy(中身_右, ob印刷Data, en.印刷セル_コピー方向.右, 1)
        中身_右.Text1 = "治療食"
        中身_右.width = 130
        中身_右.TextAlignH = en.印刷セル_テキスト印刷位置.センター
        中身_右.Fontsize = 10

        中身_右 = 中身_右.CellCopy(中身_右, ob印刷Data, en.印刷セル_コピー方向.右, 1)
        中身_右.Text1 = 治療食
        中身_右.width = 300
        中身_右.TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
        中身_右.Fontsize = 8

        '--------------------------------------------'
        If 主食 = "常食" Then 家_主食_常食 = "●" Else 家_主食_常食 = "○"
        If 主食 = "粥食" Then 家_主食_粥食 = "●" Else 家_主食_粥食 = "○"
        If 主食 = "ミキサー" Then 家_主食_ミキサー = "●" Else 家_主食_ミキサー = "○"

        中身 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.下, 1)
        中身.Text1 = Space(4) & "主食：" & Space(2) & 家_主食_常食 & "常食" & Space(2) & 家_主食_粥食 & "粥食" & Space(2) & 家_主食_ミキサー & "ミキサー"
        中身.height = 60
        中身.width = 最大_利用者
        中身.Fontsize = 10
        '--------------------------------------------'
        If 副食 = "常菜" Then 家_副食_常菜 = "●" Else 家_副食_常菜 = "○"
        If 副食 = "きざみ" Then 家_副食_きざみ = "●" Else 家_副食_きざみ = "○"
        If 副食 = "ミキサー" Then 家_副食_ミキサー = "●" Else 家_副食_ミキサー = "○"

        中身 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.下, 1)
        中身.Text1 = Space(4) & "副食：" & Space(2) & 家_副食_常菜 & "常菜" & Space(2) & 家_副食_きざみ & "きざみ" & Space(2) & 家_副食_ミキサー & "ミキサー"
        中身.height = 60

        '----------------------------------------------------------'
        If 排泄 = "自立" Then 家_排泄_自立 = "●" Else 家_排泄_自立 = "○"
        ' The middle choice must be stored as 誘導・一部介助, with the middle dot, to be marked.
        If 排泄 = "誘導・一部介助" Then 家_排泄_誘導_一部介助 = "●" Else 家_排泄_誘導_一部介助 = "○"
        If 排泄 = "全介助" Then 家_排泄_全介助 = "●" Else 家_排泄_全介助 = "○"

        中身 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.下, 1)
        中身.Text1 = Space(4) & 家_排泄_自立 & "自立" & Space(2) & 家_排泄_誘導_一部介助 & "誘導・一部介助" & Space(2) & 家_排泄_全介助 & "全介助"
        中身.height = 60

        '----------------------------------------------------------'
        If 尿意 = "ある" Then 家_尿意_ある = "●" Else 家_尿意_ある = "○"
        ' Urinary and bowel urge rows use the same three fixed values, ある, 時々ある and ない.
        If 尿意 = "時々ある" Then 家_尿意_時々ある = "●" Else 家_尿意_時々ある = "○"
        If 尿意 = "ない" Then 家_尿意_ない = "●" Else 家_尿意_ない = "○"

        中身 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.下, 1)
        中身.Text1 = Space(4) & 家_尿意_ある & "ある" & Space(2) & 家_尿意_時々ある & "時々ある" & Space(2) & 家_尿意_ない & "ない"
        中身.height = 60

        '----------------------------------------------------------'
        If 便意 = "ある" Then 家_便意_ある = "●" Else 家_便意_ある = "○"
        If 便意 = "時々ある" Then 家_便意_時々ある = "●" Else 家_便意_時々ある = "○"
        If 便意 = "ない" Then 家_便意_ない = "●" Else 家_便意_ない = "○"
        中身 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.下, 1)
        中身.Text1 = Space(4) & 家_便意_ある & "ある" & Space(2) & 家_便意_時々ある & "時々ある" & Space(2) & 家_便意_ない & "ない"
        中身.height = 60

        '----------------------------------------------------------'
        If 種類_トイレ Then 家_トイレ = "■" Else 家_トイレ = "□"
        If 種類_紙おむつ Then 家_紙おむつ = "■" Else 家_紙おむつ = "□"
        If 種類_パット Then 家_パット = "■" Else 家_パット = "□"
        If 種類_ポータブルトイレ Then 家_ポータブルトイレ = "■" Else 家_ポータブルトイレ = "□"
        If 種類_尿器 Then 家_尿器 = "■" Else 家_尿器 = "□"

        中身 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.下, 1)
        中身.Text1 = Space(4) & 家_トイレ & "トイレ" & Space(1) & 家_紙おむつ & "紙おむつ" & Space(1) & 家_パット & "パット" & Space(1) & 家_ポータブルトイレ & "ポータブルトイレ" & Space(1) & 家_尿器 & "尿器"
        中身.height = 60

        '----------------------------------------------------------'
        If 入浴 = "自立" Then 家_入浴_自立 = "●" Else 家_入浴_自立 = "○"
        If 入浴 = "一部介助" Then 家_入浴_一部介助 = "●" Else 家_入浴_一部介助 = "○"
        If 入浴 = "全介助" Then 家_入浴_全介助 = "●" Else 家_入浴_全介助 = "○"

        中身 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.下, 1)
        中身.Text1 = Space(4) & 家_入浴_自立 & "自立" & Space(2) & 家_入浴_一部介助 & "一部介助" & Space(2) & 家_入浴_全介助 & "全介助"
        中身.height = 60

        '----------------------------------------------------------'
        If 歩行 = "自立" Then 家_歩行_自立 = "●" Else 家_歩行_自立 = "○"
        If 歩行 = "一部介助" Then 家_歩行_一部介助 = "●" Else 家_歩行_一部介助 = "○"
        If 歩行 = "全介助" Then 家_歩行_全介助 = "●" Else 家_歩行_全介助 = "○"
        中身 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.下, 1)
        中身.Text1 = Space(4) & 家_歩行_自立 & "自立" & Space(2) & 家_歩行_一部介助 & "一部介助" & Space(2) & 家_歩行_全介助 & "全介助"
        中身.height = 60

        '----------------------------------------------------------'
        If 起立 = "安定" Then 家_起立_安定 = "●" Else 家_起立_安定 = "○"
        If 起立 = "不安定" Then 家_起立_不安定 = "●" Else 家_起立_不安定 = "○"
        If 起立 = "不可" Then 家_起立_不可 = "●" Else 家_起立_不可 = "○"
        中身 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.下, 1)
        中身.Text1 = Space(4) & 家_起立_安定 & "安定" & Space(2) & 家_起立_不安定 & "不安定" & Space(2) & 家_起立_不可 & "不可"
        中身.height = 60
        '----------------------------------------------------------'

        中身_車椅子 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.下, 1)
        中身_車椅子.NoFrame = True
        中身_車椅子.Text1 = "(自走"
        中身_車椅子.Fontsize = 10
        ' The circle around 自走 appears only when the wheelchair equipment box is also checked. The
        ' wording alone is not enough.
        If 車椅子 = "自走" And 器具_車椅子 Then
            中身_車椅子.WithCircle = 20
        Else
            中身_車椅子.WithCircle = 0
        End If
        中身_車椅子.width = 90
        中身_車椅子.left = w_左端 + 710
        中身_車椅子 = 中身_右.CellCopy(中身_車椅子, ob印刷Data, en.印刷セル_コピー方向.右, 1)
        中身_車椅子.Text1 = "・"
        中身_車椅子.width = 30

        中身_車椅子 = 中身_車椅子.CellCopy(中身_車椅子, ob印刷Data, en.印刷セル_コピー方向.右, 1)
        中身_車椅子.Text1 = "介助)"
        ' Same rule as 自走: 介助 is circled only when the wheelchair box is checked.
        If 車椅子 = "介助" And 器具_車椅子 Then
            中身_車椅子.WithCircle = 20
        Else
            中身_車椅子.WithCircle = 0
        End If
        中身_車椅子.width = 90
        '----------------------------------------------------------'
        If 器具_杖 Then 家_杖 = "■" Else 家_杖 = "□"
        If 器具_歩行器 Then 家_歩行器 = "■" Else 家_歩行器 = "□"
        If 器具_装具 Then 家_装具 = "■" Else 家_装具 = "□"
        If 器具_移動リフト Then 家_移動リフト = "■" Else 家_移動リフト = "□"
        ' The fourteen spaces after 車椅子 leave a gap for the (自走・介助) cells drawn over this row at
        ' left 710.
        If 器具_車椅子 Then 家_車椅子 = "■" Else 家_車椅子 = "□"

        中身 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.下, 1)
        中身.Text1 = Space(2) & 家_杖 & "杖" & Space(1) & 家_歩行器 & "歩行器" & Space(1) & 家_装具 & "装具" & Space(1) & 家_車椅子 & "車椅子" & Space(14) & 家_移動リフト & "移動リフト"
        中身.height = 60
        '----------------------------------------------------------'
        If 睡眠 = "普通" Then 家_睡眠_普通 = "●" Else 家_睡眠_普通 = "○"
        If 睡眠 = "不眠" Then 家_睡眠_不眠 = "●" Else 家_睡眠_不眠 = "○"
        中身 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.下, 1)
        中身.Text1 = Space(4) & 家_睡眠_普通 & "普通" & Space(2) & 家_睡眠_不眠 & "不眠"
        中身.height = 60
        中身.width = ((最大_利用者 - 130) / 2)
        '----------------------------------------------------------'
        中身_右 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.右, 1)
        中身_右.Text1 = "更衣"
        中身_右.TextAlignH = en.印刷セル_テキスト印刷位置.センター
        中身_右.width = 130
        ' Dressing uses the same exact-match values as the other 自立 rows.
        If 更衣 = "自立" Then 家_更衣_自立 = "●" Else 家_更衣_自立 = "○"
        If 更衣 = "一部介助" Then 家_更衣_一部介助 = "●" Else 家_更衣_一部介助 = "○"
        If 更衣 = "全介助" Then 家_更衣_全介助 = "●" Else 家_更衣_全介助 = "○"

        中身_右 = 中身_右.CellCopy(中身_右, ob印刷Data, en.印刷セル_コピー方向.右, 1)
        中身_右.Text1 = Space(1) & 家_更衣_自立 & "自立" & Space(1) & 家_更衣_一部介助 & "一部介助" & Space(1) & 家_更衣_全介助 & "全介助"
        中身_右.height = 60
        中身_右.width = ((最大_利用者 - 130) / 2)
        '----------------------------------------------------------'
        If 視力 = "支障なし" Then 家_視力_支障なし = "●" Else 家_視力_支障なし = "○"
        If 視力 = "支障あり" Then 家_視力_支障あり = "●" Else 家_視力_支障あり = "○"
        If 聴力 = "支障なし" Then 家_聴力_支障なし = "●" Else 家_聴力_支障なし = "○"
        If 聴力 = "支障あり" Then 家_聴力_支障あり = "●" Else 家_聴力_支障あり = "○"
        中身 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.下, 1)
        中身.Text1 = Space(4) & 家_視力_支障なし & "支障なし" & Space(2) & 家_視力_支障あり & "支障あり"
        中身.height = 60
        中身_右 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.右, 1)
        中身_右.Text1 = "聴力"
        中身_右.TextAlignH = en.印刷セル_テキスト印刷位置.センター
        中身_右.width = 130
        中身_右 = 中身_右.CellCopy(中身_右, ob印刷Data, en.印刷セル_コピー方向.右, 1)
        中身_右.Text1 = Space(2) & 家_聴力_支障なし & "支障なし" & Space(2) & 家_聴力_支障あり & "支障あり"
        中身_右.height = 60
        中身_右.width = (最大_利用者 - 130) / 2
        '----------------------------------------------------------'
        If 言語 = "支障なし" Then 家_言語_支障なし = "●" Else 家_言語_支障なし = "○"
        ' Language returns to the full 1160 width, and the 嗜好 row below it is built from separate
        ' borderless cells.
        If 言語 = "支障あり" Then 家_言語_支障あり = "●" Else 家_言語_支障あり = "○"
        中身 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.下, 1)
        中身.Text1 = Space(4) & 家_言語_支障なし & "支障なし" & Space(2) & 家_言語_支障あり & "支障あり"
        中身.height = 60
        中身.width = 最大_利用者

        '----------------------------------------------------------'
        中身_右 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.下, 1)
        中身_右.NoFrame = True
        中身_右.Text1 = "喫煙"
        中身_右.TextAlignH = en.印刷セル_テキスト印刷位置.センター
        中身_右.width = 100

        中身_右 = 中身_右.CellCopy(中身_右, ob印刷Data, en.印刷セル_コピー方向.右, 1)
        中身_右.Text1 = "(なし"
        中身_右.Fontsize = 8
        ' The circle is drawn only for the exact stored value 無し. Any other value leaves both
        ' choices unmarked unless it is 有り.
        If 喫煙 = "無し" Then
            中身_右.WithCircle = 20
        Else
            中身_右.WithCircle = 0
        End If
        中身_右.width = 60

        中身_右 = 中身_右.CellCopy(中身_右, ob印刷Data, en.印刷セル_コピー方向.右, 1)
        中身_右.Text1 = "・"
        中身_右.width = 20

        中身_右 = 中身_右.CellCopy(中身_右, ob印刷Data, en.印刷セル_コピー方向.右, 1)
        中身_右.Text1 = "あり"
        ' The あり cell is circled only for the exact value 有り.
        If 喫煙 = "有り" Then
            中身_右.WithCircle = 20
        Else
            中身_右.WithCircle = 0
        End If
        中身_右.width = 60

        中身_右 = 中身_右.CellCopy(中身_右, ob印刷Data, en.印刷セル_コピー方向.右, 1)
        ' With no amount, ten spaces keep the blank the same width for writing in by hand.
        If 喫煙量 = "" Then
            中身_右.Text1 = "１日" & Space(10) & "位)"
        Else
            中身_右.Text1 = "１日" & 喫煙量 & "位)"
        End If
        中身_右.width = 250
        '----------------------------------------------------------'
        中身_右 = 中身_右.CellCopy(中身_右, ob印刷Data, en.印刷セル_コピー方向.右, 1)
        中身_右.NoFrame = True
        中身_右.Text1 = "飲酒"
        中身_右.Fontsize = 10
        中身_右.TextAlignH = en.印刷セル_テキスト印刷位置.センター
        中身_右.width = 100

        中身_右 = 中身_右.CellCopy(中身_右, ob印刷Data, en.印刷セル_コピー方向.右, 1)
        中身_右.Text1 = "(なし"
        中身_右.Fontsize = 8
        ' Circled only for the exact value 無し, as with smoking.
        If 飲酒 = "無し" Then
            中身_右.WithCircle = 20
        Else
            中身_右.WithCircle = 0
        End If
        中身_右.width = 60

        中身_右 = 中身_右.CellCopy(中身_右, ob印刷Data, en.印刷セル_コピー方向.右, 1)
        中身_右.Text1 = "・"
        中身_右.width = 20

        中身_右 = 中身_右.CellCopy(中身_右, ob印刷Data, en.印刷セル_コピー方向.右, 1)
        中身_右.Text1 = "あり"
        ' Smoking takes 100 + 60 + 20 + 60 + 250 = 490 from left 130, and drinking repeats the
        ' same widths from 620 to 1110, leaving room before the remarks column at 1290.
        If 飲酒 = "有り" Then
            中身_右.WithCircle = 20
        Else
            中身_右.WithCircle = 0
        End If
        中身_右.width = 60

        中身_右 = 中身_右.CellCopy(中身_右, ob印刷Data, en.印刷セル_コピー方向.右, 1)
        ' With no amount, ten spaces keep the blank the same width for writing in by hand.
        If 飲酒量 = "" Then
            中身_右.Text1 = "１日" & Space(10) & "位)"
        Else
            中身_右.Text1 = "１日" & 飲酒量 & "位)"
        End If
        中身_右.width = 250
        '----------------------------------------------------------'
        If 認知症 = "無し" Then 家_認知症_無し = "●" Else 家_認知症_無し = "○"
        If 認知症 = "有り" Then 家_認知症_有り = "●" Else 家_認知症_有り = "○"
        ' The problem-behaviour label is 160 wide instead of 130, so its value cell is 515 − 30 =
        ' 485 to keep the row at 1160.
        If 問題行動 = "無し" Then 家_問題行動_無し = "●" Else 家_問題行動_無し = "○"
        If 問題行動 = "有り" Then 家_問題行動_有り = "●" Else 家_問題行動_有り = "○"
        中身 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.下, 1)
        中身 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.下, 1)
        中身.Text1 = Space(4) & 家_認知症_無し & "無し" & Space(2) & 家_認知症_有り & "有り" & Space(8)
        中身.height = 60
        中身.NoFrame = False
        中身.width = ((最大_利用者 - 130) / 2)
        中身_右 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.右, 1)
        中身_右.Text1 = "問題行動"
        中身_右.TextAlignH = en.印刷セル_テキスト印刷位置.センター
        中身_右.width = 160
        中身_右 = 中身_右.CellCopy(中身_右, ob印刷Data, en.印刷セル_コピー方向.右, 1)
        中身_右.Text1 = Space(1) & 家_問題行動_無し & "無し" & Space(2) & 家_問題行動_有り & "有り"
        中身_右.height = 60
        中身_右.width = ((最大_利用者 - 130) / 2) - 30
        '----------------------------------------------------------'
        If 買物 = "自立" Then 家_買物_自立 = "●" Else 家_買物_自立 = "○"
        If 買物 = "一部介助" Then 家_買物_一部介助 = "●" Else 家_買物_一部介助 = "○"
        If 買物 = "全介助" Then 家_買物_全介助 = "●" Else 家_買物_全介助 = "○"
        中身 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.下, 1)
        中身.Text1 = Space(1) & 家_買物_自立 & "自立" & Space(1) & 家_買物_一部介助 & "一部介助" & Space(1) & 家_買物_全介助 & "全介助"
        中身.height = 60
        中身.width = ((最大_利用者 - 130) / 2)

        中身_右 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.右, 1)
        中身_右.Text1 = "調理"
        中身_右.TextAlignH = en.印刷セル_テキスト印刷位置.センター
        中身_右.width = 130

        ' Cooking uses the same three fixed values as shopping.
        If 調理 = "自立" Then 家_調理_自立 = "●" Else 家_調理_自立 = "○"
        If 調理 = "一部介助" Then 家_調理_一部介助 = "●" Else 家_調理_一部介助 = "○"
        If 調理 = "全介助" Then 家_調理_全介助 = "●" Else 家_調理_全介助 = "○"

        中身_右 = 中身_右.CellCopy(中身_右, ob印刷Data, en.印刷セル_コピー方向.右, 1)
        中身_右.Text1 = Space(1) & 家_調理_自立 & "自立" & Space(1) & 家_調理_一部介助 & "一部介助" & Space(1) & 家_調理_全介助 & "全介助"
        中身_右.height = 60
        中身_右.width = ((最大_利用者 - 130) / 2)
        '----------------------------------------------------------'
        If 掃除 = "自立" Then 家_掃除_自立 = "●" Else 家_掃除_自立 = "○"
        If 掃除 = "一部介助" Then 家_掃除_一部介助 = "●" Else 家_掃除_一部介助 = "○"
        If 掃除 = "全介助" Then 家_掃除_全介助 = "●" Else 家_掃除_全介助 = "○"

        中身 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.下, 1)
        中身.Text1 = Space(1) & 家_掃除_自立 & "自立" & Space(1) & 家_掃除_一部介助 & "一部介助" & Space(1) & 家_掃除_全介助 & "全介助"
        中身.height = 60
        中身.width = ((最大_利用者 - 130) / 2)

        中身_右 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.右, 1)
        中身_右.Text1 = "洗濯"
        中身_右.TextAlignH = en.印刷セル_テキスト印刷位置.センター
        中身_右.width = 130

        ' Laundry uses the same exact-match values as the other household rows.
        If 洗濯 = "自立" Then 家_洗濯_自立 = "●" Else 家_洗濯_自立 = "○"
        If 洗濯 = "一部介助" Then 家_洗濯_一部介助 = "●" Else 家_洗濯_一部介助 = "○"
        If 洗濯 = "全介助" Then 家_洗濯_全介助 = "●" Else 家_洗濯_全介助 = "○"

        中身_右 = 中身_右.CellCopy(中身_右, ob印刷Data, en.印刷セル_コピー方向.右, 1)
        中身_右.Text1 = Space(1) & 家_洗濯_自立 & "自立" & Space(1) & 家_洗濯_一部介助 & "一部介助" & Space(1) & 家_洗濯_全介助 & "全介助"
        中身_右.height = 60
        中身_右.width = ((最大_利用者 - 130) / 2)
        '----------------------------------------------------------'

        中身 = New c印刷_Cell
        ob印刷Data.Add(中身)
        With 中身
            .NoFrame = False
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 7
            .FontBold = False
            .Text1 = "備　　考"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            ' The remarks column starts at 1290, which is 130 + 1160 (the daily-living width).
            ' With a width of 500 it ends at 1790. Its rows must match the daily-living rows one
            ' for one.
            .left = 1290
            ' Starts at the same top as the grid header, so the 30-high heading and the nineteen
            ' 60-high remarks rows end where the grid does: 910 + 30 + 1140 = 2080.
            .top = w_列No2
            .height = 30
            .width = 500
        End With

        '----------------------------------------------------------'
        中身 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.下, 1)
        中身.Text1 = 備考_食事
        中身.TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
        中身.Fontsize = 9
        中身.height = 60
        '----------------------------------------------------------'
        中身 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.下, 1)
        中身.Text1 = 備考_嚥下など
        '----------------------------------------------------------'
        中身 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.下, 1)
        中身.Text1 = 備考_主食
        '----------------------------------------------------------'
        中身 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.下, 1)
        中身.Text1 = 備考_副食
        '----------------------------------------------------------'
        中身 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.下, 1)
        中身.Text1 = 備考_排泄
        '----------------------------------------------------------'
        中身 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.下, 1)
        中身.Text1 = 備考_尿意
        '----------------------------------------------------------'
        中身 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.下, 1)
        中身.Text1 = 備考_便意
        '----------------------------------------------------------'
        中身 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.下, 1)
        中身.Text1 = 備考_種類
        '----------------------------------------------------------'
        中身 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.下, 1)
        中身.Text1 = 備考_入浴
        '----------------------------------------------------------'
        中身 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.下, 1)
        中身.Text1 = 備考_歩行
        '----------------------------------------------------------'
        中身 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.下, 1)
        中身.Text1 = 備考_起立
        '----------------------------------------------------------'
        中身 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.下, 1)
        中身.Text1 = 備考_器具
        '----------------------------------------------------------'
        中身 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.下, 1)
        中身.Text1 = 備考_睡眠と更衣
        '----------------------------------------------------------'
        中身 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.下, 1)
        中身.Text1 = 備考_視力と聴力
        '----------------------------------------------------------'
        中身 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.下, 1)
        中身.Text1 = 備考_言語
        '----------------------------------------------------------'
        中身 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.下, 1)
        中身.Text1 = 備考_嗜好
        '----------------------------------------------------------'
        中身 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.下, 1)
        中身.Text1 = 備考_認知症と問題行動
        '----------------------------------------------------------'
        中身 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.下, 1)
        中身.Text1 = 備考_買物と調理
        '----------------------------------------------------------'
        中身 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.下, 1)
        中身.Text1 = 備考_掃除と洗濯
        '----------------------------------------------------------'
        中身 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.下, 1)
        中身.Text1 = "その他(職歴・趣味)"
        中身.left = 0
        中身.Fontsize = 10
        中身.height = 80
        中身.NoFrame = True

        ' The その他 label is copied downward from the last remarks cell, then moved to left 0 with
        ' height 80.
        html_文字列 = m印刷処理.MakeSentence(その他, 40, vbCrLf, False)
        ' Wrapped at 40 characters. Only 2 lines are kept.
        ReDim Preserve html_文字列(2)
        中身 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.同位置, 1)
        With 中身
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = False
            .NoFrame = True
            .Text1 = html_文字列(1)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            ' Text starts at left 140 and top 2140 (910 + 1230), to the right of the label.
            .left = (70 * 2)
            .top = w_列No2 + 1230
            .height = 35
        End With
        中身 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.下, 1)
        中身.Text1 = html_文字列(2)
        '----------------------------------------------------------'
        中身 = New c印刷_Cell
        ' Thick outer frame from 910 to 2260. The insurance row is copied downward from it.
        ob印刷Data.Add(中身)
        With 中身
            .FrameBold = 5
            .NoFrame = False
            .left = 0
            .top = w_列No2
            ' A frame 1350 high from w_列No2 encloses the daily-living grid, the remarks column and
            ' the その他 text. That text is placed at w_列No2 + 1230, which must stay inside this
            ' frame.
            .height = 1350
            .width = 1790
        End With

        '----------------------------------------------------------'
        中身 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.下, 1)
        ' The 80-high row under the frame holds the insurance, disability, welfare and
        ' independence cells.
        With 中身
            .height = 80
        End With
        中身 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.同位置, 1)
        With 中身
            ' Copied in place so the label cell keeps the row's top and height, with a two-line
            ' caption.
            .Text1 = "医療保健"
            .Text2 = "種別"
            .width = 150
        End With
        中身 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.右, 1)
        With 中身
            html_文字列 = m印刷処理.MakeSentence(医療保険, 10, vbCrLf, False)
            ' Wrapped at 10 characters. Only 2 lines are kept.
            ReDim Preserve html_文字列(2)
            .Text1 = html_文字列(1)
            .Text2 = html_文字列(2)
            .width = 350
        End With
        中身 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.右, 1)
        With 中身
            .Text1 = "身体障害者"
            .Text2 = "手帳"
            .width = 170
        End With
        中身 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.右, 1)
        With 中身
            ' Both parts print even when empty, as " 種  級".
            .Text1 = 身体障害者手帳_種 & " 種 " & 身体障害者手帳_級 & " 級"
            .width = 180
        End With
        中身 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.右, 1)
        With 中身
            .Text1 = "生活保護"
            .width = 150
        End With
        中身 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.右, 1)
        With 中身
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            ' Printed as stored, centred in a 60-wide cell.
            .Text1 = 生活保護
            .width = 60
        End With
        中身 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.右, 1)
        With 中身
            ' The cells before this one take 150 + 350 + 170 + 180 + 150 + 60 = 1060, so this cell
            ' is 1790 − 1060 = 730 wide and 40 high.
            .Text1 = "日常生活自立度判定基準"
            .height = 40
            ' Stretches this cell to the right edge at 1790, whatever width the cells before it
            ' took up.
            .width = 1790 - .left
        End With
        中身 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.下, 1)
        With 中身
            .Text1 = "寝たきり度"
            ' The remaining width is split into four equal cells for the two labels and their
            ' values.
            .width = .width / 4
        End With
        中身 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.右, 1)
        ' The row below has a quarter of 730 for each cell, which is 182.5 before any conversion
        ' to the width's type. Its four cells together reach 1790.
        With 中身
            .Text1 = 寝たきり度
        End With
        中身 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.右, 1)
        With 中身
            .Text1 = "認知症度"
        End With
        中身 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.右, 1)
        With 中身
            .Text1 = 認知症度
        End With
        ' The weekly schedule starts at w_列No3. This is the top of the 寝たきり度 row plus twice its
        ' height (40 × 2 = 80), so it sits one 40-unit row below the bottom of that row.
        w_列No3 = 中身.top + 中身.height * 2

        '----------------------------------------------------------'
        中身 = New c印刷_Cell
        ob印刷Data.Add(中身)
        ' Day headings from 日 to 土 in seven 150-wide cells, with no border.
        With 中身
            .FrameBold = 9
            .NoFrame = True
            .Text1 = "日"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            ' Day headings start at 120, just past the 午前/午後 label column. Seven columns of 150
            ' give 120 + 1050 = 1170, the width of the frame drawn next.
            .left = 120
            .top = w_列No3
            .height = 50
            .width = 150
        End With
        中身 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.右, 1)
        中身.Text1 = "月"
        中身 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.右, 1)
        中身.Text1 = "火"
        中身 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.右, 1)
        中身.Text1 = "水"
        中身 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.右, 1)
        中身.Text1 = "木"
        中身 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.右, 1)
        中身.Text1 = "金"
        中身 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.右, 1)
        中身.Text1 = "土"

        中身 = New c印刷_Cell
        ob印刷Data.Add(中身)
        ' Thick frame for the schedule header row. It is copied right to reserve the 補足 cell, and
        ' then copied down twice for the two 120-high AM/PM frames.
        With 中身
            .FrameBold = 5
            .NoFrame = False
            .Text1 = ""
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = 0
            .top = w_列No3
            .height = 50
            .width = 1170
        End With
        ' This holds the cell to the right of the schedule (left 1170). It is later widened to 620
        ' so that it ends at 1790 and becomes the 補足 box.
        ob印刷Data_住所_1 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.右, 1)
        中身 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.下, 1)
        中身.height = 120
        中身 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.下, 1)

        '----------------------------------------------------------'
        中身 = New c印刷_Cell
        ' Label for the morning row, on the left 120 units of the schedule.
        ob印刷Data.Add(中身)
        With 中身
            .FrameBold = 5
            .NoFrame = False
            .Text1 = "午前"
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .left = 0
            ' The header row is 50 high, and the 午前 and 午後 rows are 120 each, giving 290 in all.
            ' This matches the 補足 box height set later.
            .top = w_列No3 + 50
            .height = 120
            .width = 120
        End With
        中身 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.右, 1)
        中身.FrameBold = 1
        中身.Fontsize = 8
        ' The first morning value cell is copied right of the 120-wide label, so it sits under 日.
        ' Each later copy moves one 150-wide column to the right.
        html_文字列 = m印刷処理.MakeSentence(午前1, 5, vbCrLf, False)
        ' Each day cell holds at most 3 lines of 5 characters. Longer entries are cut off.
        ReDim Preserve html_文字列(3)
        中身.Text1 = html_文字列(1)
        中身.Text2 = html_文字列(2)
        中身.Text3 = html_文字列(3)
        中身.width = 150
        中身 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.右, 1)
        ' This copy inherits FrameBold 1 and 8pt from the 午前1 cell, so it does not set them again.
        html_文字列 = m印刷処理.MakeSentence(午前2, 5, vbCrLf, False)
        ReDim Preserve html_文字列(3)
        中身.Text1 = html_文字列(1)
        中身.Text2 = html_文字列(2)
        中身.Text3 = html_文字列(3)
        中身 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.右, 1)
        中身.FrameBold = 1
        中身.Fontsize = 8
        html_文字列 = m印刷処理.MakeSentence(午前3, 5, vbCrLf, False)
        ReDim Preserve html_文字列(3)
        中身.Text1 = html_文字列(1)
        中身.Text2 = html_文字列(2)
        中身.Text3 = html_文字列(3)
        中身 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.右, 1)
        中身.FrameBold = 1
        中身.Fontsize = 8
        html_文字列 = m印刷処理.MakeSentence(午前4, 5, vbCrLf, False)
        ReDim Preserve html_文字列(3)
        中身.Text1 = html_文字列(1)
        中身.Text2 = html_文字列(2)
        中身.Text3 = html_文字列(3)
        中身 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.右, 1)
        中身.FrameBold = 1
        中身.Fontsize = 8
        html_文字列 = m印刷処理.MakeSentence(午前5, 5, vbCrLf, False)
        ReDim Preserve html_文字列(3)
        中身.Text1 = html_文字列(1)
        中身.Text2 = html_文字列(2)
        中身.Text3 = html_文字列(3)
        中身 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.右, 1)
        中身.FrameBold = 1
        中身.Fontsize = 8
        html_文字列 = m印刷処理.MakeSentence(午前6, 5, vbCrLf, False)
        ReDim Preserve html_文字列(3)
        中身.Text1 = html_文字列(1)
        中身.Text2 = html_文字列(2)
        中身.Text3 = html_文字列(3)
        中身 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.右, 1)
        中身.FrameBold = 1
        中身.Fontsize = 8
        html_文字列 = m印刷処理.MakeSentence(午前7, 5, vbCrLf, False)
        ReDim Preserve html_文字列(3)
        中身.Text1 = html_文字列(1)
        中身.Text2 = html_文字列(2)
        中身.Text3 = html_文字列(3)

        中身 = New c印刷_Cell
        ob印刷Data.Add(中身)
        With 中身
            .FrameBold = 5
            .NoFrame = False
            .Text1 = "午後"
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .left = 0
            ' The afternoon row sits directly under the morning row at w_列No3 + 170.
            .top = w_列No3 + 50 + 120
            .height = 120
            .width = 120
        End With
        中身 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.右, 1)
        中身.FrameBold = 1
        中身.Fontsize = 8
        ' Same wrap limits as the morning row. Text beyond 15 characters in total does not print.
        html_文字列 = m印刷処理.MakeSentence(午後1, 5, vbCrLf, False)
        ' Each day cell holds at most 3 lines of 5 characters, the same as the morning row.
        ReDim Preserve html_文字列(3)
        中身.Text1 = html_文字列(1)
        中身.Text2 = html_文字列(2)
        中身.Text3 = html_文字列(3)
        中身.width = 150
        中身 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.右, 1)
        ' Inherits the thin frame and 8pt font from the 午後1 cell, as 午前2 does.
        html_文字列 = m印刷処理.MakeSentence(午後2, 5, vbCrLf, False)
        ReDim Preserve html_文字列(3)
        中身.Text1 = html_文字列(1)
        中身.Text2 = html_文字列(2)
        中身.Text3 = html_文字列(3)
        中身 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.右, 1)
        中身.FrameBold = 1
        中身.Fontsize = 8
        html_文字列 = m印刷処理.MakeSentence(午後3, 5, vbCrLf, False)
        ReDim Preserve html_文字列(3)
        中身.Text1 = html_文字列(1)
        中身.Text2 = html_文字列(2)
        中身.Text3 = html_文字列(3)
        中身 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.右, 1)
        中身.FrameBold = 1
        中身.Fontsize = 8
        html_文字列 = m印刷処理.MakeSentence(午後4, 5, vbCrLf, False)
        ReDim Preserve html_文字列(3)
        中身.Text1 = html_文字列(1)
        中身.Text2 = html_文字列(2)
        中身.Text3 = html_文字列(3)
        中身 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.右, 1)
        中身.FrameBold = 1
        中身.Fontsize = 8
        html_文字列 = m印刷処理.MakeSentence(午後5, 5, vbCrLf, False)
        ReDim Preserve html_文字列(3)
        中身.Text1 = html_文字列(1)
        中身.Text2 = html_文字列(2)
        中身.Text3 = html_文字列(3)
        中身 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.右, 1)
        中身.FrameBold = 1
        中身.Fontsize = 8
        html_文字列 = m印刷処理.MakeSentence(午後6, 5, vbCrLf, False)
        ReDim Preserve html_文字列(3)
        中身.Text1 = html_文字列(1)
        中身.Text2 = html_文字列(2)
        中身.Text3 = html_文字列(3)
        中身 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.右, 1)
        中身.FrameBold = 1
        中身.Fontsize = 8
        html_文字列 = m印刷処理.MakeSentence(午後7, 5, vbCrLf, False)
        ReDim Preserve html_文字列(3)
        中身.Text1 = html_文字列(1)
        中身.Text2 = html_文字列(2)
        中身.Text3 = html_文字列(3)

        '----------------------------------------------------------'
        中身 = ob印刷Data_住所_1
        中身.width = 620
        中身.height = 290

        ' The label and its padding are wrapped together with the notes. Changing the padding or
        ' the 15-character width moves where the notes begin.
        html_文字列 = m印刷処理.MakeSentence("補足" & Space(26) & 補足, 15, vbCrLf, False)
        ReDim Preserve html_文字列(6)
        中身 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.同位置, 1)
        With 中身
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .NoFrame = True
            .Text1 = html_文字列(1)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            ' Text starts at left 1180, 10 units inside the 補足 box at 1170, and at w_列No3 + 10.
            .left = 1180
            .top = w_列No3 + 10
            .height = 35
        End With
        ' Each note line is a downward copy of the previous 35-high cell.
        For counter = 2 To 6
            中身 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.下, 1)
            中身.Text1 = html_文字列(counter)
        Next

        '計画作成者取得
        居宅介護支援事業所名 = "" : 計画作成者_名 = ""
        ' Fills the office name and the name used below by reference. Both start empty on every
        ' print.
        mCashManager.Get_サービス事業所情報_JigyosyoNo(43, 支援事業所_番号, 居宅介護支援事業所名, 計画作成者_名, False, "", "")
        中身 = New c印刷_Cell
        ob印刷Data.Add(中身)
        With 中身
            .FrameBold = 5
            .NoFrame = True
            ' The office line prints 計画作成者_名, the fourth argument filled by the lookup above.
            .Text1 = "居宅介護支援事業者:" & 計画作成者_名
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = 0
            ' 50 + 260 places the signature lines just below the schedule, whose AM and PM rows
            ' end at 50 + 240.
            .top = w_列No3 + 50 + 260
            ' 50-high lines placed below the schedule. The staff name line is copied below this
            ' one.
            .height = 50
            .width = 800
        End With
        中身 = 中身.CellCopy(中身, ob印刷Data, en.印刷セル_コピー方向.下, 1)
        中身.Text1 = "作成者:" & mCashManager.Get職員情報(計画作成者コード).氏名

        '----------------------------------------------------------'
        argPrintDataListOfList.Add(ob印刷Data)
    End Sub

#End Region
End Class
