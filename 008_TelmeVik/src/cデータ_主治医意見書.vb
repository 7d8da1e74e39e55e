' Holds one physician opinion form record for the currently selected client and lays it out as two
' printed pages. Saving fills FK_計画基準 and 作成番号 on insert, stamps the client key and name from the
' client cache, hands the row write to the base class, and then refreshes the client's management
' info. Deletion follows the same order: base class first, then the refresh. Print builds each
' page as a list of c印刷_Cell objects. Each cell is placed relative to an earlier one through
' CellCopy in the 右, 下 or 同位置 direction. Both lists go into the caller's collection, and a footer
' is added to every list in that collection.
Partial Public Class cデータ_主治医意見書
    Inherits cデータ_基本
    ''' <summary>
    ''' Overwritten with mFirstCare_共通情報.Selected利用者Key on every SaveData_Ado. When printing, it is
    ''' the key used to fetch kana, name, birth date and sex from mCashManager.
    ''' </summary>
    Public FK_利用者 As String
    ''' <summary>
    ''' Assigned only when a new record is saved, from Get最大_計画基準番号_改 over this table's FK_計画基準
    ''' column; existing records keep whatever value they were loaded with.
    ''' </summary>
    Public FK_計画基準 As Integer
    ''' <summary>
    ''' Assigned on insert by the same helper, with the lookup restricted to rows of the selected
    ''' client, and printed in each page footer after "No:".
    ''' </summary>
    Public 作成番号 As Integer
    ''' <summary>
    ''' Drives three things: the header date, the reference date for the printed age, and the footer
    ''' date. When mAdo.isNullDate reports it as null, the header shows the blank 平成 date text
    ''' instead.
    ''' </summary>
    Public 記入年月日 As Date
    ''' <summary>
    ''' Replaced with the cached simei of the selected client on every save, so a value set
    ''' elsewhere does not survive saving; printed in each page footer.
    ''' </summary>
    Public 申請者 As String
    ''' <summary>
    ''' The four applicant address parts are concatenated in declaration order with no separators,
    ''' then wrapped; only the first two wrapped lines appear on the form.
    ''' </summary>
    Public 申請者住所_郵便番号 As String
    Public 申請者住所_都道府県 As String
    Public 申請者住所_市区町村 As String
    Public 申請者住所_その他 As String
    Public 申請者住所_その他2 As String
    Public 申請者TEL As String
    Public 医師氏名 As String
    Public 医療機関名 As String
    Public 医療機関住所_郵便番号 As String
    Public 医療機関住所_都道府県 As String
    Public 医療機関住所_市区町村 As String
    Public 医療機関住所_その他 As String
    Public 医療機関TEL As String
    Public 医療機関FAX As String
    ''' <summary>
    ''' Printed in section (1) only when mAdo.isNullDate reports it as set; otherwise the row shows
    ''' an empty 平成 date.
    ''' </summary>
    Public 最終診察日 As Date
    ''' <summary>
    ''' Holds the label text itself: Print ticks "初回" or "２回目以上" only on an exact string match, so
    ''' any other value, including an empty one, leaves both boxes unticked.
    ''' </summary>
    Public 意見書作成回数 As String
    ''' <summary>
    ''' Compared as text with "有" and "無". The department flags below are printed from their own
    ''' values whatever this field holds.
    ''' </summary>
    Public 他科受診_有無 As String
    Public 他科受診_内科 As Boolean
    Public 他科受診_精神科 As Boolean
    Public 他科受診_外科 As Boolean
    Public 他科受診_整形外科 As Boolean
    Public 他科受診_脳神経外科 As Boolean
    Public 他科受診_皮膚科 As Boolean
    Public 他科受診_泌尿器科 As Boolean
    Public 他科受診_婦人科 As Boolean
    Public 他科受診_眼科 As Boolean
    Public 他科受診_耳鼻咽喉科 As Boolean
    Public 他科受診_リハビリテーション科 As Boolean
    Public 他科受診_歯科 As Boolean
    Public 他科受診_その他 As Boolean
    Public 他科受診_その他_内容 As String
    Public 診断名1 As String
    Public 診断名2 As String
    Public 診断名3 As String
    ''' <summary>
    ''' Onset dates are free text printed verbatim beside each diagnosis; nothing parses or
    ''' validates them.
    ''' </summary>
    Public 診断名1_発症年月日 As String
    Public 診断名2_発症年月日 As String
    Public 診断名3_発症年月日 As String
    ''' <summary>
    ''' Matched exactly against "安定", "不安定" and "不明"; the detail text below is printed whichever
    ''' option is ticked.
    ''' </summary>
    Public 症状としての安定性 As String
    ''' <summary>
    ''' Wrapped and printed on at most two lines; anything further is dropped from the printout.
    ''' </summary>
    Public 症状としての安定性_具体的状況 As String
    ''' <summary>
    ''' Wrapped and printed on at most ten lines in section 1 (3).
    ''' </summary>
    Public 治療内容_経過_投薬内容 As String
    Public 処置内容_点滴の管理 As Boolean
    Public 処置内容_中心静脈栄養 As Boolean
    Public 処置内容_透析 As Boolean
    Public 処置内容_ストーマの処置 As Boolean
    Public 処置内容_酸素療法 As Boolean
    Public 処置内容_レスピレーター As Boolean
    Public 処置内容_気管切開 As Boolean
    Public 処置内容_疼痛看護 As Boolean
    Public 処置内容_経管栄養 As Boolean
    Public 特別対応_モニター測定 As Boolean
    Public 特別対応_褥瘡の処置 As Boolean
    Public 失禁対応_カテーテル As Boolean
    ''' <summary>
    ''' Compared case-insensitively with the labels 自立, J1 … C2, so "j1" ticks J1. It must hold a
    ''' string when Print runs, because ToLower is called on it.
    ''' </summary>
    Public 寝たきり度 As String
    ''' <summary>
    ''' Matched case-insensitively against 自立, Ⅰ, Ⅱa … M, with the same requirement that it is not
    ''' Nothing when printing.
    ''' </summary>
    Public 認知症自立度 As String
    ''' <summary>
    ''' Matched exactly against "問題なし"/"問題あり". 認知能力 and 伝達能力 below are each matched against their
    ''' own four option labels.
    ''' </summary>
    Public 短期記憶 As String
    Public 認知能力 As String
    Public 伝達能力 As String
    ''' <summary>
    ''' "無" or "有" ticks the two leading boxes of section 3 (3); the individual behaviour flags are
    ''' printed from their own values regardless.
    ''' </summary>
    Public 問題行動_有無 As String
    Public 問題行動_幻視幻聴 As Boolean
    Public 問題行動_妄想 As Boolean
    Public 問題行動_昼夜逆転 As Boolean
    Public 問題行動_暴言 As Boolean
    Public 問題行動_暴行 As Boolean
    Public 問題行動_介護への抵抗 As Boolean
    Public 問題行動_徘徊 As Boolean
    Public 問題行動_火の不始末 As Boolean
    Public 問題行動_不潔行為 As Boolean
    Public 問題行動_異食行動 As Boolean
    Public 問題行動_性的問題行動 As Boolean
    Public 問題行動_その他 As Boolean
    Public 問題行動_その他_内容 As String
    Public 精神神経症状の有無 As String
    Public 精神神経症状名 As String
    Public 精神神経症状_受診の有無 As String
    Public 精神神経症状_専門医 As String
    ''' <summary>
    ''' Holds "右" or "左". The printed labels carry brackets, so Print compares this field with the
    ''' bare character rather than the label text.
    ''' </summary>
    Public 利き腕 As String
    ''' <summary>
    ''' Height and weight are strings printed as-is inside bold boxes; the code does no numeric
    ''' conversion or range check.
    ''' </summary>
    Public 体重 As String
    Public 身長 As String
    ''' <summary>
    ''' Matched with "増加", "維持" or "減少"; the last label carries a trailing bracket, so Print
    ''' compares with the bare word.
    ''' </summary>
    Public 体重の変化 As String
    Public 身体状態_四肢欠損 As Boolean
    Public 身体状態_四肢欠損_部位 As String
    Public 身体状態_麻痺 As Boolean
    Public 身体状態_麻痺_右上肢 As Boolean
    ''' <summary>
    ''' Each 程度 string ticks a box in Print程度 only when it equals "軽", "中" or "重" exactly.
    ''' </summary>
    Public 身体状態_麻痺_右上肢_程度 As String
    Public 身体状態_麻痺_左上肢 As Boolean
    Public 身体状態_麻痺_左上肢_程度 As String
    Public 身体状態_麻痺_右下肢 As Boolean
    Public 身体状態_麻痺_右下肢_程度 As String
    Public 身体状態_麻痺_左下肢 As Boolean
    Public 身体状態_麻痺_左下肢_程度 As String
    Public 身体状態_麻痺_その他 As Boolean
    Public 身体状態_麻痺_その他_部位 As String
    Public 身体状態_麻痺_その他_程度 As String
    Public 身体状態_筋力低下 As Boolean
    Public 身体状態_筋力低下_部位 As String
    Public 身体状態_筋力低下_程度 As String
    Public 身体状態_褥瘡 As Boolean
    Public 身体状態_褥瘡_部位 As String
    Public 身体状態_褥瘡_程度 As String
    Public 身体状態_皮膚疾患 As Boolean
    Public 身体状態_皮膚疾患_部位 As String
    Public 身体状態_皮膚疾患_程度 As String
    Public 身体状態_関節拘縮 As Boolean
    Public 身体状態_関節拘縮_部位 As String
    Public 身体状態_関節拘縮_程度 As String
    Public 身体状態_関節痛み As Boolean
    Public 身体状態_関節痛み_部位 As String
    Public 身体状態_関節痛み_程度 As String
    Public 身体状態_関節拘縮_肩関節_左 As Boolean
    Public 身体状態_関節拘縮_肩関節_右 As Boolean
    Public 身体状態_関節拘縮_股関節_左 As Boolean
    Public 身体状態_関節拘縮_股関節_右 As Boolean
    Public 身体状態_関節拘縮_肘関節_左 As Boolean
    Public 身体状態_関節拘縮_肘関節_右 As Boolean
    Public 身体状態_関節拘縮_膝関節_左 As Boolean
    Public 身体状態_関節拘縮_膝関節_右 As Boolean
    Public 身体状態_失調付随運動 As Boolean
    Public 身体状態_失調_上肢_左 As Boolean
    Public 身体状態_失調_上肢_右 As Boolean
    Public 身体状態_失調_下肢_左 As Boolean
    Public 身体状態_失調_下肢_右 As Boolean
    Public 身体状態_失調_体幹_左 As Boolean
    Public 身体状態_失調_体幹_右 As Boolean
    ''' <summary>
    ''' Coded field: "1", "2" or "3" selects the first, second or third printed option, and any
    ''' other value leaves all three unticked. 車いすの使用 uses the same coding; the two 栄養 codes use
    ''' "1"/"2", and 改善の見通し uses "1"–"3".
    ''' </summary>
    Public 移動_屋外歩行 As String
    Public 移動_車いすの使用 As String
    Public 移動_装具使用_ない As Boolean
    Public 移動_装具使用_屋外 As Boolean
    Public 移動_装具使用_屋内 As Boolean
    Public 栄養_食事行為 As String
    Public 栄養_栄養状態 As String
    Public 栄養_留意点 As String
    Public 対処方針_尿失禁 As Boolean
    Public 対処方針_転倒骨折 As Boolean
    Public 対処方針_移動能力低下 As Boolean
    Public 対処方針_褥瘡 As Boolean
    Public 対処方針_心肺機能低下 As Boolean
    Public 対処方針_閉じこもり As Boolean
    Public 対処方針_意欲低下 As Boolean
    Public 対処方針_徘徊 As Boolean
    Public 対処方針_低栄養 As Boolean
    Public 対処方針_摂食嚥下機能低下 As Boolean
    Public 対処方針_脱水 As Boolean
    Public 対処方針_易感染症 As Boolean
    Public 対処方針_がん等による疼痛 As Boolean
    Public 対処方針_その他 As Boolean
    Public 対処方針_その他内容 As String
    Public 対処方針_文章 As String
    Public 改善の見通し As String
    Public 医学的管理_訪問診療 As Boolean
    Public 医学的管理_訪問看護 As Boolean
    Public 医学的管理_訪問リハビリ As Boolean
    Public 医学的管理_通所リハ As Boolean
    Public 医学的管理_短期入所療養介護 As Boolean
    Public 医学的管理_訪問歯科診療 As Boolean
    Public 医学的管理_訪問歯科衛生指導 As Boolean
    Public 医学的管理_訪問薬剤管理指導 As Boolean
    Public 医学的管理_栄養食事指導 As Boolean
    Public 医学的管理_その他 As Boolean
    Public 医学的管理_その他_内容 As String
    Public 医学的管理_看護職員相談支援 As Boolean
    ''' <summary>
    ''' Each 介護サービス_ pair is read by Print留意事項. The first string ticks "特になし" or "あり" by exact
    ''' match; the _内容 text is overlaid inside the bracket.
    ''' </summary>
    Public 介護サービス_血圧 As String
    Public 介護サービス_血圧_内容 As String
    Public 介護サービス_嚥下 As String
    Public 介護サービス_嚥下_内容 As String
    Public 介護サービス_摂食 As String
    Public 介護サービス_摂食_内容 As String
    Public 介護サービス_移動 As String
    Public 介護サービス_移動_内容 As String
    Public 介護サービス_運動 As String
    Public 介護サービス_運動_内容 As String
    ''' <summary>
    ''' Has no yes/no companion; it is printed only as free text inside the "・その他" bracket.
    ''' </summary>
    Public 介護サービス_その他 As String
    ''' <summary>
    ''' Matched with "無", "有" and "不明"; the 不明 box is printed after the detail bracket rather than
    ''' beside 有.
    ''' </summary>
    Public 感染症有無 As String
    Public 感染症有無_内容 As String
    ''' <summary>
    ''' Wrapped and printed on at most fifteen lines inside the framed box at the end of page 2.
    ''' </summary>
    Public 特記事項 As String

    ''' <summary>
    ''' Returns the runtime type, so an instance of a derived class reports its own type rather than
    ''' this class.
    ''' </summary>
    Public Overrides Function GetDataClassType() As System.Type
        Return Me.GetType
    End Function
    ''' <summary>
    ''' Parameterless construction binds to the table T_サービス計画_療養管理_病院_主治医意見書, the same table
    ''' SaveData_Lock直後 queries when numbering.
    ''' </summary>
    Public Sub New()
        Me.New(Nothing, "T_サービス計画_療養管理_病院_主治医意見書")

    End Sub
    ''' <summary>
    ''' After the base constructor runs, registers through ModifyList exactly the four columns that
    ''' the save methods assign in code: FK_利用者, FK_計画基準, 作成番号 and 申請者.
    ''' </summary>
    Public Sub New(ByVal itemList As List(Of cItemData), tblName As String)
        MyBase.New(itemList, tblName)
        Me.ModifyList("FK_利用者")
        Me.ModifyList("FK_計画基準")
        Me.ModifyList("作成番号")
        Me.ModifyList("申請者")
    End Sub

    ''' <summary>
    ''' Does numbering work only for inserts; for updates both numbers are left untouched, and the
    ''' function returns True on both paths.
    ''' </summary>
    Public Overrides Function SaveData_Lock直後(ByVal adoObj As cAdo, ByVal isNew As Boolean) As Boolean
        If isNew Then
            ' FK_計画基準 is drawn from the FK_計画基準 column of this same table with an empty filter, so
            ' it runs across all clients.
            Me.FK_計画基準 = mBrivariaModule.Get最大_計画基準番号_改(adoObj, "T_サービス計画_療養管理_病院_主治医意見書", "FK_計画基準", True, "")
            ' The filter limits the lookup to rows whose FK_利用者 is the selected client, so 作成番号 is
            ' counted within that client, while FK_計画基準 uses an empty filter; the True/False flag
            ' is the only other difference between the two calls.
            Me.作成番号 = mBrivariaModule.Get最大_計画基準番号_改(adoObj, "T_サービス計画_療養管理_病院_主治医意見書", "作成番号", False, String.Format("[FK_利用者] = '{0}'", mFirstCare_共通情報.Selected利用者Key))
        End If
        Return True
    End Function

    ''' <summary>
    ''' Stamps the client key and name before delegating, so the base save writes them. If the base
    ''' save fails, the method returns False before the management info is refreshed.
    ''' </summary>
    Public Overrides Function SaveData_Ado(ByVal adoObj As cAdo, ByVal isNew As Boolean) As Boolean
        Me.FK_利用者 = mFirstCare_共通情報.Selected利用者Key

        ' Reads the name through Selected利用者Key; after the previous line, FK_利用者 holds the same
        ' key.
        Me.申請者 = mCashManager.Get利用者情報(mFirstCare_共通情報.Selected利用者Key).simei

        If MyBase.SaveData_Ado(adoObj, isNew) = False Then Return False

        ' Runs only after the base save has succeeded, on the same adoObj, with the key just
        ' stored in FK_利用者.
        mCashManager.Update管理情報_利用者基本(adoObj, Me.FK_利用者, False)

        Return True
    End Function

    ''' <summary>
    ''' FK_利用者 is not re-derived here, so it must already hold the record's client key; the
    ''' management refresh is skipped when the base delete fails.
    ''' </summary>
    Public Overrides Function DeleteData_Ado(ByVal adoObj As cAdo) As Boolean

        If MyBase.DeleteData_Ado(adoObj) = False Then Return False
        mCashManager.Update管理情報_利用者基本(adoObj, Me.FK_利用者, False)
        Return True
    End Function



    ''' <summary>
    ''' Font name assigned to most body and value text; headings and some labels set "ＭＳ ゴシック"
    ''' explicitly instead.
    ''' </summary>
    Dim StrFonM As String = "ＭＳ 明朝"

    ''' <summary>
    ''' Builds page 1 in PrintDataList and appends it to TargetPrintDataListOfLIst, then builds page
    ''' 2 in a fresh list and appends that too. It then adds a footer to every list in the
    ''' collection. Several cursor variables drive the layout. BaseCell is the left cell of the
    ''' current section row. FrameCell is the bold outer frame, whose height grows by each row
    ''' added. PosCell and SubCell remember a cell to return to after a run of 右 copies. Cell is the
    ''' cell most recently placed.
    ''' </summary>
    Public Sub Print(TargetPrintDataListOfLIst As List(Of List(Of c印刷_Cell)))
        Dim PrintDataList As New List(Of c印刷_Cell)
        Dim BaseCell, Cell, SubCell, PosCell, FrameCell As c印刷_Cell
        Dim Str, sBuff(), tmp(), tmp2() As String
        ' Read once and used wherever a cell must span the full page width or fill the rest of a
        ' row.
        Dim PrintableWidth As Integer = m印刷処理.PrintableSize.Width
        ' The title cell is the root of page 1; every later page-1 cell is derived from it,
        ' directly or through other cells, by copying.
        Cell = New c印刷_Cell
        PrintDataList.Add(Cell)
        '-------------------------------------
        '  表題
        '-------------------------------------
        With Cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 14
            .FontBold = True
            .Text1 = "主治医意見書"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .NoFrame = True
            .left = 0
            .top = 100
            .height = 80
            .width = 1400
        End With
        '-------------------------------------
        '   年月日
        '-------------------------------------
        SubCell = Cell
        ' The date label and its value are copied to the right of the title, and each is
        ' explicitly added to PrintDataList.
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        PrintDataList.Add(Cell)
        With Cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .Text1 = "記入日"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .width = 150
        End With
        ' Text printed when 記入年月日 counts as null for mAdo.isNullDate.
        Str = "平成　年　月　日"
        If mAdo.isNullDate(Me.記入年月日) = False Then

            Str = fc.d日付関係.和暦YMD(Me.記入年月日, False)
        End If
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        PrintDataList.Add(Cell)
        With Cell
            .Text1 = Str
            .WithUnderLine = 1
        End With
        '-------------------------------------
        '   申請者
        '-------------------------------------
        Cell = SubCell.CellCopy(SubCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .Fontsize = 9
            .FontBold = False
            .NoFrame = False
            .Text1 = "申　請　者"
            .height = 150
            .width = 240
        End With
        '  枠物
        BaseCell = Cell
        ' Same-position copy widened to PrintableWidth with FrameBold 5. Its height starts at 150,
        ' and each following row adds its own height, so the bold frame encloses the header and
        ' sections (1)–(3). Worked: 150 + 240 + 50 + 50 + 130 = 620.
        FrameCell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.同位置, 1)
        With FrameCell
            .width = PrintableWidth
            .FrameBold = 5
        End With
        'フリガナ
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .NoFrame = True
            .FontName = StrFonM
            .Text1 = "（ふりがな）"
            .height = 40
            .width = 650
        End With
        ' Remembered so the sex column can be placed to the right of the kana/name column, at the
        ' full height of the applicant block.
        PosCell = Cell
        'アンダーライン
        SubCell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With SubCell

            .AttrLine = True
            .height = 0
        End With
        'フリガナ＿文字
        SubCell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.同位置, 1)
        With SubCell
            .NoFrame = True
            .left += 200
            ' The kana goes through m印刷処理.ConvertSecretString with the
            ' PrintOption個人情報印刷抑止_計画書_アセスメント等 setting. So do the name, applicant address, phone,
            ' doctor's name, hospital address, phone and fax below. 医療機関名 and the medical entries
            ' are printed without it.
            .Text1 = m印刷処理.ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, mCashManager.Get利用者情報(Me.FK_利用者).KanaSei & " " & mCashManager.Get利用者情報(Me.FK_利用者).KanaMei, 0)
        End With
        '文字
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .Text1 = m印刷処理.ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, mCashManager.Get利用者情報(Me.FK_利用者).simei, 0)
            .Fontsize = 13
            .FontName = "ＭＳ ゴシック"
            .height = 70
        End With
        '生年月日、年齢
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .FontName = StrFonM
            .Fontsize = 11
            .NoFrame = False
            .height = 40
        End With
        ' Formatted birth date. The three characters below are circled by searching this string,
        ' and the date text printed later is this string minus its first two characters.
        Str = fc.d日付関係.和暦YMD(mCashManager.Get利用者情報(Me.FK_利用者).birth, False)

        '明治
        ''１文字目を探す-------------------------------------
        SubCell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.同位置, 1)
        With SubCell
            .NoFrame = True
            .Fontsize = 9
            .Text1 = "明"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .left += 20
            .width = 40
            If InStr(Str, .Text1) > 0 Then
                .WithCircle = 20
            End If
        End With
        '黒の・
        SubCell = SubCell.CellCopy(SubCell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With SubCell
            .Text1 = "・"
            .width = 20
        End With
        '大正
        SubCell = SubCell.CellCopy(SubCell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With SubCell
            .Text1 = "大"
            .width = 40
            If InStr(Str, .Text1) > 0 Then
                .WithCircle = 20
            End If
        End With
        '黒の・
        SubCell = SubCell.CellCopy(SubCell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With SubCell
            .Text1 = "・"
            .width = 20
        End With
        '昭
        SubCell = SubCell.CellCopy(SubCell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With SubCell
            .Text1 = "昭"
            .width = 40
            If InStr(Str, .Text1) > 0 Then
                .WithCircle = 20
            End If
        End With

        ' Prints Str from its third character onward, followed by 生; for example, a five-character
        ' Str "ABcde" prints "cde生". The cell starts 50 to the right of the last fixed character.
        SubCell = SubCell.CellCopy(SubCell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With SubCell
            .left += 50
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Text1 = Mid(Str, 3) & "生"
            .width = 250
        End With
        SubCell = SubCell.CellCopy(SubCell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With SubCell
            ' The age is computed from the cached birth date and 記入年月日, the same date shown at the
            ' top of the form.
            .Text1 = "(" & fc.d日付関係.年齢(mCashManager.Get利用者情報(Me.FK_利用者).birth, Me.記入年月日) & ") 歳"
            .width = 150
        End With


        '性別
        Cell = PosCell.CellCopy(PosCell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .NoFrame = False
            .width = 100
            .height = 150
        End With
        'ラベル　
        SubCell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.同位置, 1)
        With SubCell
            .FontName = "ＭＳ ゴシック"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .NoFrame = True
            .top = .top + 20
            .height = 40
            .Text1 = "男"
            ' 男 is circled only when seibetu equals "男性", and 女 below only for "女性"; any other
            ' value circles neither.
            If mCashManager.Get利用者情報(Me.FK_利用者).seibetu = "男性" Then .WithCircle = 30
        End With
        'ラベル　
        SubCell = SubCell.CellCopy(SubCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With SubCell
            .Text1 = "・"
        End With
        'ラベル　
        SubCell = SubCell.CellCopy(SubCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With SubCell
            .Text1 = "女"
            If mCashManager.Get利用者情報(Me.FK_利用者).seibetu = "女性" Then .WithCircle = 30
        End With

        '住所
        'ラベル　
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .width = PrintableWidth - .left
        End With
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.同位置, 1)
        With Cell
            .NoFrame = True
            .Text1 = "〒" & m印刷処理.ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, Me.申請者住所_郵便番号, 0)
            .height = 35
        End With
        ' The joined address is split by MakeSentence, with 22 as its length argument and
        ' vbNewLine as the separator argument.
        sBuff = m印刷処理.MakeSentence(Me.申請者住所_都道府県 & Me.申請者住所_市区町村 & Me.申請者住所_その他 & Me.申請者住所_その他2, 22, vbNewLine, False)

        ' ReDim Preserve to upper bound 2 guarantees that sBuff(1) and sBuff(2) exist even when
        ' fewer lines come back, and drops anything past index 2. Only indices 1 and 2 are
        ' printed, so a long address is cut after two lines.
        ReDim Preserve sBuff(2)
        'ラベル　
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .Text1 = m印刷処理.ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, sBuff(1), 0)
        End With
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .Text1 = m印刷処理.ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, sBuff(2), 0)
        End With
        'TEL
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .left += 50
            .Text1 = "連絡先  " & m印刷処理.ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, Me.申請者TEL, 0)
        End With
        '枠に高さ追加
        Cell = BaseCell.CellCopy(BaseCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With Cell

            .width = PrintableWidth
            .height = 240
            FrameCell.height += .height

        End With
        ' From here BaseCell is this 240-high row; the statement, doctor and hospital lines are
        ' overlaid inside it.
        BaseCell = Cell
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.同位置, 1)
        With Cell
            .FontName = StrFonM
            .left += 20
            .NoFrame = True
            .Text1 = "上記の申請者に関する意見は以下のとおりです。"
            .height = 50
        End With

        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With Cell
            ' Both consent boxes are fixed "□" text; no field of the record ticks either one.
            .Text1 = "主治医として、本意見書が介護サービス計画作成に利用されることに" & _
            "　　□同意する。　　□同意しない。"
        End With

        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .Text1 = "医師氏名" & Space(8) & m印刷処理.ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, Me.医師氏名, 0)
            .height = 40
            .width = 1200
        End With

        SubCell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With SubCell
            .AttrLine = True
            .height = 0
        End With

        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .Text1 = "医療機関名" & Space(6) & Me.医療機関名
        End With
        ' Remembered so the phone and fax column starts on the same row as 医療機関名, a further 150 to
        ' the right of its copy.
        PosCell = Cell

        SubCell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With SubCell
            .AttrLine = True
            .height = 0
        End With

        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .top += 10
            .Text1 = "医療機関所在地" & Space(2)
            ' In Visual Basic, Nothing compares equal to "", so an unset or empty postal code
            ' omits the 〒 prefix entirely.
            If "" <> Me.医療機関住所_郵便番号 Then .Text1 &= "〒" & m印刷処理.ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, 医療機関住所_郵便番号 & " ", 0)
            .Text1 &= m印刷処理.ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, 医療機関住所_都道府県 & Me.医療機関住所_市区町村 & Me.医療機関住所_その他, 0)
            .height = 30

        End With

        SubCell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With SubCell
            .AttrLine = True
            .height = 0
        End With

        ' Copied to the right of the 医療機関名 row, so phone sits on that row and fax one row below;
        ' each gets its own zero-height AttrLine cell underneath.
        Cell = PosCell.CellCopy(PosCell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .width = 420
            .left += 150
            .Text1 = "電話" & Space(6) & m印刷処理.ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, Me.医療機関TEL, 0)

        End With
        SubCell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With SubCell
            .AttrLine = True
            .height = 0
        End With

        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .Text1 = "FAX " & Space(6) & m印刷処理.ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, Me.医療機関FAX, 0)

        End With
        SubCell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With SubCell
            .AttrLine = True
            .height = 0
        End With


        '----------------------------------------------------
        '   （１）最終診察日
        '----------------------------------------------------
        '   枠
        Cell = BaseCell.CellCopy(BaseCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .Text1 = "（１）最 終 診 察 日"
            .width = 400
            .height = 50
            FrameCell.height += .height
        End With
        BaseCell = Cell

        ' The value area runs from the label's right edge to the right margin.
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .width = PrintableWidth - .left
        End With
        SubCell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.同位置, 1)
        With SubCell
            .FontName = StrFonM
            ' The formatted date is printed when mAdo.isNullDate says the date is set; otherwise
            ' an empty 平成 date is printed.
            If mAdo.isNullDate(Me.最終診察日) = False Then .Text1 = fc.d日付関係.和暦YMD(Me.最終診察日, False) Else .Text1 = "平成　　年　　月　　日"
        End With
        '----------------------------------------------------
        '   （２）意見書作成回数
        '----------------------------------------------------
        Cell = BaseCell.CellCopy(BaseCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .Text1 = "（２）意見書作成回数"
            FrameCell.height += .height
        End With
        BaseCell = Cell
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .width = PrintableWidth - .left
        End With

        'ラベル　
        SubCell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.同位置, 1)
        With SubCell
            .NoFrame = True
            .Text1 = "初回"
            .FontName = StrFonM
            ' ■ or □ is prefixed to the label, so "初回" becomes "■初回" when the field matches and
            ' "□初回" otherwise. The same prefix pattern recurs for the data-driven boxes throughout
            ' Print.
            If Me.意見書作成回数 = .Text1 Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1

            .width = 150
        End With
        'ラベル　
        SubCell = SubCell.CellCopy(SubCell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With SubCell

            .Text1 = "２回目以上"
            If Me.意見書作成回数 = .Text1 Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
        End With
        '----------------------------------------------------
        '   （３）他科受診の有無
        '----------------------------------------------------
        Cell = BaseCell.CellCopy(BaseCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .Text1 = "（３）他科受診の有無"
            .height = 130
            FrameCell.height += .height
        End With
        BaseCell = Cell
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .width = PrintableWidth - .left
        End With

        'ラベル　
        SubCell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.同位置, 1)
        With SubCell
            .NoFrame = True
            .Text1 = "有"
            .FontName = StrFonM
            If Me.他科受診_有無 = .Text1 Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
            .height = 40
            .width = 150
        End With
        ' Cell is pointed at the 有 box so the next lines are copied down from it, lining them up
        ' with the 有/無 row's left edge.
        Cell = SubCell
        'ラベル　
        SubCell = SubCell.CellCopy(SubCell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With SubCell

            .Text1 = "無"
            If Me.他科受診_有無 = .Text1 Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
        End With
        'ラベル　
        SubCell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With SubCell

            .Text1 = "(有の場合)→"
            .width = 210
        End With
        ' The "(有の場合)→" cell becomes the anchor: the first department line continues to its right,
        ' and the second line starts one row under it.
        Cell = SubCell
        'ラベル　
        SubCell = SubCell.CellCopy(SubCell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With SubCell

            .Text1 = "内科"
            If Me.他科受診_内科 = True Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
            .width = 120
        End With
        'ラベル　
        SubCell = SubCell.CellCopy(SubCell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With SubCell

            .Text1 = "精神科"
            If Me.他科受診_精神科 = True Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
            .width = 160
        End With
        'ラベル　
        SubCell = SubCell.CellCopy(SubCell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With SubCell

            .Text1 = "外科"
            If Me.他科受診_外科 = True Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
            .width = 120
        End With
        'ラベル　
        SubCell = SubCell.CellCopy(SubCell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With SubCell

            .Text1 = "整形外科"
            If Me.他科受診_整形外科 = True Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
            .width = 200
        End With
        'ラベル　
        SubCell = SubCell.CellCopy(SubCell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With SubCell

            .Text1 = "脳神経外科"
            If Me.他科受診_脳神経外科 = True Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
            .width = 240
        End With
        'ラベル　
        SubCell = SubCell.CellCopy(SubCell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With SubCell

            .Text1 = "皮膚科"
            If Me.他科受診_皮膚科 = True Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
            .width = 160
        End With
        'ラベル　
        SubCell = SubCell.CellCopy(SubCell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With SubCell

            .Text1 = "泌尿器科"
            If Me.他科受診_泌尿器科 = True Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
            .width = 160
        End With
        'ラベル　
        SubCell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With SubCell

            .left += 50
            .Text1 = "婦人科"
            If Me.他科受診_婦人科 = True Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
            .width = 160
        End With
        'ラベル　
        SubCell = SubCell.CellCopy(SubCell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With SubCell

            .Text1 = "眼科"
            If Me.他科受診_眼科 = True Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
            .width = 120
        End With
        'ラベル　
        SubCell = SubCell.CellCopy(SubCell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With SubCell

            .Text1 = "耳鼻咽喉科"
            If Me.他科受診_耳鼻咽喉科 = True Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
            .width = 240
        End With
        'ラベル　
        SubCell = SubCell.CellCopy(SubCell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With SubCell

            .Text1 = "ﾘﾊﾋﾞﾘﾃｰｼｮﾝ科"
            If Me.他科受診_リハビリテーション科 = True Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
            .width = 260
        End With
        'ラベル　
        SubCell = SubCell.CellCopy(SubCell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With SubCell

            .Text1 = "歯科"
            If Me.他科受診_歯科 = True Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
            .width = 120
        End With
        'ラベル　
        SubCell = SubCell.CellCopy(SubCell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With SubCell

            .Text1 = "その他"
            If Me.他科受診_その他 = True Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
            .width = 120
        End With
        'ラベル　
        SubCell = SubCell.CellCopy(SubCell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With SubCell

            ' A bracket of 18 spaces prints an empty frame; the free text is then overlaid on the
            ' same cell at left + 35 in size 8.
            .Text1 = "（" & Space(18) & "）"
            .width = 120
        End With
        'ラベル　
        SubCell = SubCell.CellCopy(SubCell, PrintDataList, en.印刷セル_コピー方向.同位置, 1)
        With SubCell

            .left += 35
            .Fontsize = 8
            .Text1 = Me.他科受診_その他_内容
        End With

        '診断名を記入------------------------------------------------
        Cell = BaseCell.CellCopy(BaseCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .NoFrame = True
            .Text1 = "１．傷病に関する意見"
            .top += 20
            .height = 40
        End With
        ' Framed body of section 1, full width and 250 high. It becomes BaseCell, and a bold
        ' FrameCell copy of it grows as rows are added: 250 + 140 + 500 = 890.
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .NoFrame = False

            .height = 250
            .width = PrintableWidth
        End With
        BaseCell = Cell
        '枠太
        FrameCell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.同位置, 1)
        With FrameCell
            .FrameBold = 5
        End With
        'ラベル
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.同位置, 1)
        With Cell
            .NoFrame = True
            .Text1 = "（１）診断名（特定疾病または生活機能低下の直接の原因となっている傷病名については１．に記入）及び発症年月日"
            .height = 50
        End With
        'ラベル
        SubCell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.同位置, 1)
        ' Two zero-height AttrLine cells, 40 below the heading's top and offset horizontally under
        ' parts of the heading text.
        With SubCell
            .AttrLine = True
            .top += 40
            .height = 0
            .left += 240
            .width = 120

        End With
        SubCell = SubCell.CellCopy(SubCell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With SubCell
            .left += 110
            .width = 680
        End With
        'ラベル
        SubCell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With SubCell
            ' Three underlined rows of 50 spaces form the lines for diagnoses 1–3; the diagnosis
            ' text is overlaid later at left + 50.
            .Text1 = "１．" & Space(50)
            .WithUnderLine = 1
            .height = 60
            .width = 950
            .left += 80
        End With
        Cell = SubCell
        ' PosCell marks row １ so the 発症年月日 labels can start to its right.
        PosCell = SubCell
        SubCell = SubCell.CellCopy(SubCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With SubCell
            .Text1 = "２．" & Space(50)
            .WithUnderLine = 1
        End With
        SubCell = SubCell.CellCopy(SubCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With SubCell
            .Text1 = "３．" & Space(50)
            .WithUnderLine = 1
        End With
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.同位置, 1)
        With Cell
            .left += 50
            .FontName = StrFonM
            .Text1 = Me.診断名1
        End With
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .Text1 = Me.診断名2
        End With
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .Text1 = Me.診断名3
        End With
        ' The onset-date labels form a column to the right of the diagnosis rows, followed by a
        ' column of brackets. The free-text dates are overlaid inside the brackets at left + 50.
        PosCell = PosCell.CellCopy(PosCell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With PosCell
            .Text1 = "発症年月日"
            .width = 180

        End With
        Cell = PosCell
        PosCell = PosCell.CellCopy(PosCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With PosCell
            .Text1 = "発症年月日"
        End With
        PosCell = PosCell.CellCopy(PosCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With PosCell
            .Text1 = "発症年月日"
        End With
        '   発症年月日
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .Text1 = "（" & Space(32) & "）"
            .width = 240
        End With
        ' PosCell now marks the first bracket, the anchor from which the three onset date strings
        ' are overlaid and copied down.
        PosCell = Cell
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .Text1 = "（" & Space(32) & "）"
        End With
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .Text1 = "（" & Space(32) & "）"
        End With
        Cell = PosCell.CellCopy(PosCell, PrintDataList, en.印刷セル_コピー方向.同位置, 1)
        With Cell
            .FontName = StrFonM
            .left += 50
            .Text1 = Me.診断名1_発症年月日

        End With
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .Text1 = Me.診断名2_発症年月日
        End With
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .Text1 = Me.診断名3_発症年月日
        End With
        '症状の安定性
        Cell = BaseCell.CellCopy(BaseCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .height = 140
            FrameCell.height += .height
        End With

        BaseCell = Cell
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.同位置, 1)
        With Cell
            .NoFrame = False
            .Text1 = "（２）症状としての安定性"
            .height = 50
        End With
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.同位置, 1)
        With Cell
            .FontName = StrFonM
            .NoFrame = True
            ' The three options start 900 to the right of the label, on the label's own line.
            .left += 900
            .Text1 = "安定"
            If Me.症状としての安定性 = .Text1 Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
            .width = 200
        End With

        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .Text1 = "不安定"
            If Me.症状としての安定性 = .Text1 Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
        End With
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .Text1 = "不明"
            If Me.症状としての安定性 = .Text1 Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
        End With
        ' The explanation line goes one row down and is moved back to the frame's left edge with
        ' left = 0.
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .left = 0
            .Text1 = "（「不安定」とした場合、具体的な状況を記入）"
            .width = 800
        End With
        ' Wrapped with 30 as MakeSentence's length argument. ReDim Preserve to bound 2 keeps
        ' indices 1 and 2, printed to the right of the explanation and one row below it.
        sBuff = m印刷処理.MakeSentence(Me.症状としての安定性_具体的状況, 30, vbNewLine, False)
        ReDim Preserve sBuff(2)
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .Text1 = sBuff(1)
            .height = 40
        End With
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .Text1 = sBuff(2)
        End With


        'ラベル
        Cell = BaseCell.CellCopy(BaseCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .height = 500
            FrameCell.height += .height
        End With
        BaseCell = Cell
        'ラベル
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.同位置, 1)
        With Cell
            .NoFrame = True
            .Text1 = "（３）生活機能低下の直接の原因となっている傷病または特定疾病の経過及び投薬内容を含む治療内容"
            .height = 50
        End With
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .left += 80
            .Text1 = "〔最近（概ね6か月以内）介護に影響のあったもの及び特定疾病についてはその診断の根拠等について記入〕"
            .height = 40
        End With
        SubCell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.同位置, 1)
        With SubCell
            .AttrLine = True
            .top += 40
            .height = 0
            .left += 30
            .width = 715
        End With
        SubCell = SubCell.CellCopy(SubCell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With SubCell
            .left += 70
            .width = 120
        End With
        ' Wrapped with 55 as the length argument. ReDim Preserve to bound 10 lets the loop read
        ' indices 1 to 10 even for short text; lines past the tenth are dropped.
        sBuff = m印刷処理.MakeSentence(Me.治療内容_経過_投薬内容, 55, vbNewLine, False)
        ReDim Preserve sBuff(10)
        For i As Integer = 1 To 10
            Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.下, 1)
            With Cell
                .FontName = StrFonM
                ' Each line restarts at left = 5, so text runs from near the frame's left edge
                ' rather than from the indented note.
                .left = 5
                .Text1 = sBuff(i)
            End With
        Next
        '--------------------------
        ' 特別な医療
        '--------------------------
        Cell = BaseCell.CellCopy(BaseCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .NoFrame = True
            .Text1 = "２．特 別 な 医 療　（過去１４日間以内に受けた医療のすべてにチェック）"
            .top += 20
            .height = 40
        End With
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .NoFrame = False

            .height = 180
            .width = PrintableWidth
        End With
        BaseCell = Cell
        '枠太
        FrameCell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.同位置, 1)
        With FrameCell
            .FrameBold = 5
        End With
        'ラベル
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.同位置, 1)
        With Cell
            .NoFrame = True
            .Text1 = "処置内容"
            .WithUnderLine = 1
            .left += 20
            .width = 250
            .height = 40
        End With
        'ラベル
        SubCell = Cell
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With Cell
            ' After the copy moves down one row, top is pushed down by a further 40. This lines
            ' 特別な対応 up with the third row of boxes, because the second row of treatments occupies
            ' the line it skips.
            .top += .height
            .Text1 = "特別な対応"
            .WithUnderLine = 1
        End With

        'ラベル
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        ' 失禁への対応 lands on the fourth line, level with the catheter box.
        With Cell
            .Text1 = "失禁への対応"
            .WithUnderLine = 1
        End With

        'ラベル
        Cell = SubCell.CellCopy(SubCell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .FontName = StrFonM
            .Text1 = "点滴の管理"
            If Me.処置内容_点滴の管理 Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
            .width = 270
        End With
        ' SubCell marks the first box so the second row of treatments starts directly below it.
        SubCell = Cell
        'ラベル
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .Text1 = "中心静脈栄養"
            If Me.処置内容_中心静脈栄養 Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
            .width = 300
        End With
        'ラベル
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .Text1 = "透析"
            If Me.処置内容_透析 Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
            .width = 200
        End With
        'ラベル
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .Text1 = "ストーマの処置"
            If Me.処置内容_ストーマの処置 Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
            .width = 300
        End With
        'ラベル
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .Text1 = "酸素療法"
            If Me.処置内容_酸素療法 Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
            .width = 250
        End With

        'ラベル
        Cell = SubCell.CellCopy(SubCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .Text1 = "レスピレーター"
            If Me.処置内容_レスピレーター Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
        End With
        SubCell = Cell
        'ラベル
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .Text1 = "気管切開の処置"
            If Me.処置内容_気管切開 Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
            .width = 300
        End With
        'ラベル
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .Text1 = "疼痛の看護"
            If Me.処置内容_疼痛看護 Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
            .width = 200
        End With
        'ラベル
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .Text1 = "経管栄養"
            If Me.処置内容_経管栄養 Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
        End With
        'ラベル
        Cell = SubCell.CellCopy(SubCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .Text1 = "モニター測定（血圧、心拍、酸素飽和度等）"
            If Me.特別対応_モニター測定 Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
            ' Width 770 equals the first three columns above (270 + 300 + 200), so 褥瘡の処置 lines up
            ' with the fourth column.
            .width = 770
        End With
        SubCell = Cell
        'ラベル
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .Text1 = "褥瘡の処置"
            If Me.特別対応_褥瘡の処置 Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
        End With

        'ラベル
        Cell = SubCell.CellCopy(SubCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .Text1 = "カテーテル（コンドームカテーテル、留置カテーテル等）"
            If Me.失禁対応_カテーテル Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
        End With

        ' Section 3 heading, placed 20 below the section 2 frame. Its body starts at 150, and rows
        ' of 190, 150 and 100 are added, so its FrameCell ends at 590.
        Cell = BaseCell.CellCopy(BaseCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .NoFrame = True
            .Text1 = "３．心身の状況に関する意見"
            .top += 20
            .height = 40
        End With
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .NoFrame = False
            .height = 150
            .width = PrintableWidth
        End With
        BaseCell = Cell
        '枠太
        FrameCell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.同位置, 1)
        With FrameCell
            .FrameBold = 5
        End With

        '日常生活の自立度について
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.同位置, 1)
        With Cell
            .NoFrame = True
            .Text1 = "（１）日常生活の自立度について"
            .height = 50
        End With
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .FontName = StrFonM
            .Text1 = "・障害高齢者の日常生活自立度（寝たきり度）"
            .width = 700
        End With
        'ラベル-------------------------------------------------
        SubCell = Cell
        ' Option labels for 寝たきり度; each is placed to the right of the previous one and is 120
        ' wide.
        tmp = New String() {"自立", "J1", "J2", "A1", "A2", "B1", "B2", "C1", "C2"}
        For Each s As String In tmp
            SubCell = SubCell.CellCopy(SubCell, PrintDataList, en.印刷セル_コピー方向.右, 1)
            With SubCell
                .Text1 = s
                ' Case-insensitive match, requiring 寝たきり度 to hold a string since ToLower is called
                ' on it.
                If Me.寝たきり度.ToLower = .Text1.ToLower Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
                .width = 120
            End With
        Next
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .FontName = StrFonM
            .Text1 = "・認知症高齢者の日常生活自立度"
        End With
        SubCell = Cell
        tmp2 = New String() {"自立", "Ⅰ", "Ⅱa", "Ⅱb", "Ⅲa", "Ⅲb", "Ⅳ", "M"}
        For Each s As String In tmp2
            SubCell = SubCell.CellCopy(SubCell, PrintDataList, en.印刷セル_コピー方向.右, 1)
            With SubCell
                .Text1 = s
                ' The same case-insensitive match, so "m" ticks M; 認知症自立度 must not be Nothing here
                ' either.
                If Me.認知症自立度.ToLower = .Text1.ToLower Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
                .width = 120
            End With
        Next


        ' Row (2) is 190 high: heading 50 + three items of 45 = 185.
        Cell = BaseCell.CellCopy(BaseCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .height = 190
            FrameCell.height += .height
        End With
        BaseCell = Cell

        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.同位置, 1)
        With Cell
            .NoFrame = True
            .Text1 = "（２）認知症の中核症状（認知症以外での疾患で同様の症状を認める場合を含む）"
            .height = 50
        End With
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .FontName = StrFonM
            .Text1 = "・短期記憶"
            .height = 45
            .width = 650
        End With

        ' SubCell keeps the 短期記憶 label. Its options start to its right, and the options for the
        ' other two items are copied down from the first option, so the three rows share columns.
        SubCell = Cell
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .Text1 = "・日常の意思決定を行うための認知能力"
        End With

        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .Text1 = "・自分の意思の伝達能力"
        End With

        Cell = SubCell.CellCopy(SubCell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .Text1 = "問題なし"
            If Me.短期記憶 = .Text1 Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
            .width = 200
        End With
        SubCell = Cell
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .Text1 = "問題あり"
            If Me.短期記憶 = .Text1 Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1


        End With


        ' Copied down from the 問題なし box, so the 認知能力 options start in the same column.
        Cell = SubCell.CellCopy(SubCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .Text1 = "自立"
            If Me.認知能力 = .Text1 Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1


        End With


        SubCell = Cell
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .Text1 = "いくらか困難"
            If Me.認知能力 = .Text1 Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
            .width = 250

        End With
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .Text1 = "見守りが必要"
            If Me.認知能力 = .Text1 Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
            .width = 400

        End With
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .Text1 = "判断できない"
            If Me.認知能力 = .Text1 Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1


        End With

        ' Copied down from the 自立 box, since SubCell was moved to it, keeping the third row
        ' aligned with the two above.
        Cell = SubCell.CellCopy(SubCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .Text1 = "伝えられる"
            If Me.伝達能力 = .Text1 Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1


        End With

        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .Text1 = "いくらか困難"
            If Me.伝達能力 = .Text1 Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
            .width = 250

        End With
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .Text1 = "具体的要求に限られる"
            If Me.伝達能力 = .Text1 Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
            .width = 400

        End With
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .Text1 = "伝えられない"
            If Me.伝達能力 = .Text1 Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1


        End With

        '   次の項目
        Cell = BaseCell.CellCopy(BaseCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .height = 150
            FrameCell.height += .height
        End With
        BaseCell = Cell

        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.同位置, 1)
        With Cell
            .NoFrame = True

            .Text1 = "（３）認知症の周辺症状（該当する項目全てチェック：認知症以外の疾患で同様の症状を認める場合を含む）"
            .height = 50
        End With
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .FontName = StrFonM
            .Text1 = "無"
            ' "無" and "有" from 問題行動_有無 lead the row; the behaviour flags follow on the same line
            ' and on a second line.
            If Me.問題行動_有無 = .Text1 Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
            .left += 50
            .height = 45
            .width = 120
        End With
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .Text1 = "有"
            If Me.問題行動_有無 = .Text1 Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
            .width = 200
        End With
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .Text1 = "幻視・幻聴"
            If Me.問題行動_幻視幻聴 Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
            .width = 240
        End With
        ' SubCell marks 幻視・幻聴 so the second line of behaviours starts directly under it, not under
        ' 無.
        SubCell = Cell
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .Text1 = "妄想"
            If Me.問題行動_妄想 Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
            .width = 200
        End With
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .Text1 = "昼夜逆転"
            If Me.問題行動_昼夜逆転 Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
            .width = 200
        End With
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .Text1 = "暴言"
            If Me.問題行動_暴言 Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
            .width = 120
        End With
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .Text1 = "暴行"
            If Me.問題行動_暴行 Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
            .width = 120
        End With
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .Text1 = "介護への抵抗"
            If Me.問題行動_介護への抵抗 Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
            .width = 260
        End With
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .Text1 = "徘徊"
            If Me.問題行動_徘徊 Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
            .width = 300
        End With
        Cell = SubCell.CellCopy(SubCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .Text1 = "火の不始末"
            If Me.問題行動_火の不始末 Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
            .width = 240
        End With
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .Text1 = "不潔行為"
            If Me.問題行動_不潔行為 Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
            .width = 200
        End With
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .Text1 = "異食行動"
            If Me.問題行動_異食行動 Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
            .width = 200
        End With
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .Text1 = "性的問題行動"
            If Me.問題行動_性的問題行動 Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
            .width = 240
        End With
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .Text1 = "その他"
            If Me.問題行動_その他 Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
            .width = 120
        End With
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            ' An empty bracket of 22 spaces; the other-behaviour text is overlaid on it 40 to the
            ' right.
            .Text1 = "（" & Space(22) & "）"

        End With
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.同位置, 1)
        With Cell
            .left += 40
            .Text1 = Me.問題行動_その他_内容
        End With
        ' Row (4) is 100 high: heading 50 plus one 45-high line.
        Cell = BaseCell.CellCopy(BaseCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .height = 100
            FrameCell.height += .height
        End With
        BaseCell = Cell

        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.同位置, 1)
        With Cell
            .NoFrame = True
            .Text1 = "（４）その他の精神・神経症状"
            .height = 50
        End With
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .FontName = StrFonM
            .Text1 = "無"
            If Me.精神神経症状の有無 = .Text1 Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
            .left += 50
            .height = 45
            .width = 120
        End With
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .Text1 = "有"
            If Me.精神神経症状の有無 = .Text1 Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
            .width = 80
        End With
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .Text1 = "〔症状名："
            .width = 160

        End With
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .Text1 = Me.精神神経症状名
            .width = 450

        End With
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .Text1 = "専門医受診の有無"
            .width = 300

        End With
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .Text1 = "有"
            If Me.精神神経症状_受診の有無 = .Text1 Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
            .width = 80
        End With
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .Text1 = "（" & Space(21) & "）"

        End With
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.同位置, 1)
        With Cell
            .left += 40
            .Text1 = Me.精神神経症状_専門医
            .width = 380
        End With
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .Text1 = "無〕"
            ' The printed label is "無〕", so the comparison uses the literal "無" instead of the
            ' label text.
            If Me.精神神経症状_受診の有無 = "無" Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
            .width = 80
        End With

        '-------------------------------------------------------------
        '   Page 2
        '-------------------------------------------------------------
        TargetPrintDataListOfLIst.Add(PrintDataList)
        PrintDataList = New List(Of c印刷_Cell)
        ' Page 2 gets a fresh root cell at top 100, full width and 600 high. A bold copy of it
        ' frames (5), and no height is added to that frame afterwards.
        Cell = New c印刷_Cell : PrintDataList.Add(Cell)
        With Cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .top = 100
            .left = 0
            .width = PrintableWidth
            .height = 600
        End With
        BaseCell = Cell
        '枠太
        FrameCell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.同位置, 1)
        With FrameCell
            .FrameBold = 5
        End With
        'ラベル
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.同位置, 1)
        With Cell
            .NoFrame = True
            .Text1 = "（５）身体の状態"
            .height = 50
        End With
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .FontName = StrFonM
            .Text1 = "利き腕"
            .left += 50
            .height = 45
            .width = 100
        End With
        ' SubCell marks the 利き腕 label; the body-state rows are copied down from it.
        SubCell = Cell
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .Text1 = "右"
            If Me.利き腕 = .Text1 Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
            ' The bracket is added in front after the tick prefix, giving for example "（■右".
            .Text1 = "（" & .Text1
            .width = 120
        End With
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .Text1 = "左）"
            ' Compared with "左" because the label text includes the closing bracket.
            If Me.利き腕 = "左" Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
            .width = 120
        End With
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .Text1 = "身長＝"
            .width = 110
        End With
        ' Height and weight values sit in boxes framed with FrameBold 5. The weight box inherits
        ' the centred alignment set on the height box until the kg cell sets it back to left.
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .NoFrame = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .Text1 = Me.身長
            .FrameBold = 5
        End With
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .NoFrame = True
            .Text1 = "cm"
            .width = 60
        End With
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .Text1 = "体重＝"
            .width = 110
        End With
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .NoFrame = False
            .Text1 = Me.体重
            .FrameBold = 5
        End With
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Text1 = "kg"
            .width = 60
        End With
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .Text1 = "（過去６ヶ月間の体重の変化"
            .width = 450
        End With
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .Text1 = "増加"
            If Me.体重の変化 = .Text1 Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1

            .width = 120
        End With
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .Text1 = "維持"
            If Me.体重の変化 = .Text1 Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1

            .width = 120
        End With
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .Text1 = "減少 ）"
            ' Compared with "減少" because the label carries " ）".
            If Me.体重の変化 = "減少" Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1

            .width = 120
        End With

        ' Each body-state row is 50 high and is copied down from the previous row's label.
        Cell = SubCell.CellCopy(SubCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .Text1 = "四肢欠損"
            If Me.身体状態_四肢欠損 Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
            .width = 340
            .height = 50
        End With
        SubCell = Cell
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .Text1 = "（部位："
            .width = 130
        End With
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            ' An underlined run of 60 spaces forms the site field; the site text is overlaid on
            ' the same cell.
            .Text1 = Space(60)
            .WithUnderLine = 1
            .width = 1000
        End With
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.同位置, 1)
        With Cell
            .Text1 = Me.身体状態_四肢欠損_部位

        End With
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .Text1 = "）"

        End With
        Cell = SubCell.CellCopy(SubCell, PrintDataList, en.印刷セル_コピー方向.下, 1)

        With Cell
            .Text1 = "麻痺"
            If Me.身体状態_麻痺 Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
        End With
        SubCell = Cell
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .Text1 = "右上肢"
            If Me.身体状態_麻痺_右上肢 Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
            .width = 140
        End With
        ' PosCell marks 右上肢 so that 右下肢 and その他 stack directly under it.
        PosCell = Cell
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)

        With Cell
            .Text1 = "（程度："
        End With
        ' Print程度 leaves Cell on its last box ("重）"), so the next 右 copy continues from there, a
        ' further 80 to the right.
        Print程度(Cell, PrintDataList, Me.身体状態_麻痺_右上肢_程度)
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .left += 80
            .Text1 = "左上肢"
            If Me.身体状態_麻痺_左上肢 Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1

            .width = 140
        End With
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .Text1 = "（程度："
        End With
        Print程度(Cell, PrintDataList, Me.身体状態_麻痺_左上肢_程度)

        'ラベル
        Cell = PosCell.CellCopy(PosCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With Cell

            .Text1 = "右下肢"
            If Me.身体状態_麻痺_右下肢 Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
            .width = 140
        End With
        PosCell = Cell
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .Text1 = "（程度："
        End With
        Print程度(Cell, PrintDataList, Me.身体状態_麻痺_右下肢_程度)
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .left += 80
            .Text1 = "左下肢"
            If Me.身体状態_麻痺_左下肢 Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
            .width = 140

        End With
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .Text1 = "（程度："
        End With
        Print程度(Cell, PrintDataList, Me.身体状態_麻痺_左下肢_程度)

        Cell = PosCell.CellCopy(PosCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With Cell

            .Text1 = "その他"
            If Me.身体状態_麻痺_その他 Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
            .width = 140

        End With
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .Text1 = "（部位："
        End With
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .Text1 = Me.身体状態_麻痺_その他_部位
            .width = 350
        End With
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .Text1 = "程度："
            .width = 120
        End With
        Print程度(Cell, PrintDataList, Me.身体状態_麻痺_その他_程度)

        'ラベル
        Cell = SubCell.CellCopy(SubCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With Cell

            .Text1 = "筋力の低下"
            If Me.身体状態_筋力低下 Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
            ' Copied one 50-high row below 麻痺, then pushed 100 further down, skipping the two
            ' extra lines used by 右下肢 and その他.
            .top += 100
        End With
        ' SubCell keeps the label before Print部位and程度 moves Cell along the row, so the next item
        ' is copied down from the label.
        SubCell = Cell
        Print部位and程度(Cell, PrintDataList, Me.身体状態_筋力低下_部位, Me.身体状態_筋力低下_程度)
        Cell = SubCell.CellCopy(SubCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        'ラベル
        With Cell

            .Text1 = "関節の拘縮"
            If Me.身体状態_関節拘縮 Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
        End With
        SubCell = Cell
        Print部位and程度(Cell, PrintDataList, Me.身体状態_関節拘縮_部位, Me.身体状態_関節拘縮_程度)
        Cell = SubCell.CellCopy(SubCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        'ラベル
        With Cell

            .Text1 = "関節の痛み"
            If Me.身体状態_関節痛み Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
        End With
        SubCell = Cell
        Print部位and程度(Cell, PrintDataList, Me.身体状態_関節痛み_部位, Me.身体状態_関節痛み_程度)
        Cell = SubCell.CellCopy(SubCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With Cell

            .Text1 = "失調・不随意運動"
            If Me.身体状態_失調付随運動 Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
        End With
        SubCell = Cell
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .Text1 = "・上肢"
            .width = 120
        End With
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .Text1 = "右"
            If Me.身体状態_失調_上肢_右 Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
            .width = 80
        End With
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .Text1 = "左"
            If Me.身体状態_失調_上肢_左 Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
            .width = 80
        End With
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            ' Leaves a 120 gap between the upper-limb group and the lower-limb group; the trunk
            ' group below uses the same gap.
            .left += 120
            .Text1 = "・下肢"
            .width = 120
        End With
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .Text1 = "右"
            If Me.身体状態_失調_下肢_右 Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
            .width = 80
        End With
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .Text1 = "左"
            If Me.身体状態_失調_下肢_左 Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
            .width = 80
        End With
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .left += 120
            .Text1 = "・体幹"
            .width = 120
        End With
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .Text1 = "右"
            If Me.身体状態_失調_体幹_右 Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
            .width = 80
        End With
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .Text1 = "左"
            If Me.身体状態_失調_体幹_左 Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
            .width = 80
        End With

        'ラベル
        Cell = SubCell.CellCopy(SubCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .Text1 = "褥瘡"
            If Me.身体状態_褥瘡 Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
        End With
        SubCell = Cell
        Print部位and程度(Cell, PrintDataList, Me.身体状態_褥瘡_部位, Me.身体状態_褥瘡_程度)
        'ラベル
        Cell = SubCell.CellCopy(SubCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .Text1 = "その他の皮膚疾患"
            If Me.身体状態_皮膚疾患 Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
        End With

        ' No SubCell is saved because nothing is copied down from this row; section 4 starts from
        ' BaseCell instead.
        Print部位and程度(Cell, PrintDataList, Me.身体状態_皮膚疾患_部位, Me.身体状態_皮膚疾患_程度)
        'ラベル
        Cell = BaseCell.CellCopy(BaseCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .NoFrame = True
            .Text1 = "４．生活機能とサービスに関する意見"
            .top += 20
            .height = 40
        End With
        ' Section 4 frame, full width. With the rows added later it totals 200 + 200 + 200 + 100 +
        ' 200 + 200 + 100 = 1200.
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .NoFrame = False
            .height = 200
            .width = PrintableWidth
        End With
        BaseCell = Cell
        '枠太
        FrameCell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.同位置, 1)
        With FrameCell
            .FrameBold = 5
        End With
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.同位置, 1)
        With Cell
            .NoFrame = True
            .Text1 = "（１）移動"
            .height = 50
        End With
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .left += 100
            .FontName = StrFonM
            .Text1 = "屋外歩行"
            .width = 500
        End With
        SubCell = Cell
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .Text1 = "自立"
            ' This row is driven by the codes "1"/"2"/"3" rather than by label text.
            If Me.移動_屋外歩行 = "1" Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
            .width = 300
        End With
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .Text1 = "介助があればしている"
            If Me.移動_屋外歩行 = "2" Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
            .width = 400
        End With
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .Text1 = "していない"
            If Me.移動_屋外歩行 = "3" Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
        End With
        Cell = SubCell.CellCopy(SubCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .Text1 = "車いすの使用"
        End With
        SubCell = Cell

        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .Text1 = "用いていない"
            If Me.移動_車いすの使用 = "1" Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
            .width = 300
        End With
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .Text1 = "主に自分で操作している"
            If Me.移動_車いすの使用 = "2" Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
            .width = 400
        End With
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .Text1 = "主に他人が操作している"
            If Me.移動_車いすの使用 = "3" Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
        End With
        ' Left is reset to 0 and width grown from 500 to 600. The label now ends at x 600, the
        ' same as the 100 + 500 labels above, so its options stay in the same column.
        Cell = SubCell.CellCopy(SubCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .Text1 = "歩行補助具・装具の使用（複数選択可）"
            .left = 0
            .width += 100
        End With
        SubCell = Cell
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .Text1 = "用いていない"
            If Me.移動_装具使用_ない Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
            .width = 300
        End With
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .Text1 = "屋外で使用"
            If Me.移動_装具使用_屋外 Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
            .width = 400
        End With
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .Text1 = "屋内で使用"
            If Me.移動_装具使用_屋内 Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
        End With
        Cell = BaseCell.CellCopy(BaseCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .height = 200
            FrameCell.height += .height
        End With
        BaseCell = Cell
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.同位置, 1)
        With Cell
            .NoFrame = True
            .Text1 = "（２）栄養・食生活"
            .height = 50
        End With
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .left += 100
            .FontName = StrFonM
            .Text1 = "食事行為"
            .width = 500
        End With

        SubCell = Cell
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .Text1 = "自立ないし何とか自分で食べられる"
            ' "1" ticks the first option and "2" the second; the first box is 800 wide, so the
            ' second starts far to the right.
            If Me.栄養_食事行為 = "1" Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
            .width = 800
        End With
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .Text1 = "全面介助"
            If Me.栄養_食事行為 = "2" Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
        End With
        Cell = SubCell.CellCopy(SubCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .Text1 = "現在の栄養状態"
        End With

        SubCell = Cell
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .Text1 = "良好"
            If Me.栄養_栄養状態 = "1" Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
            .width = 800
        End With
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .Text1 = "不良"
            If Me.栄養_栄養状態 = "2" Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
        End With
        Cell = SubCell.CellCopy(SubCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With Cell
            ' Left goes back to 0. The bracket of 82 spaces is the empty field, and the note text
            ' is overlaid 470 to the right on the same row.
            .left = 0
            .Text1 = "→　栄養・食生活上の留意点（" & Space(82) & "）"

        End With
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.同位置, 1)
        With Cell
            .left += 470
            .Text1 = Me.栄養_留意点
        End With
        Cell = BaseCell.CellCopy(BaseCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .height = 200
            FrameCell.height += .height
        End With
        BaseCell = Cell
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.同位置, 1)
        With Cell
            .NoFrame = True
            .Text1 = "（３）現在あるかまたは今後発生の可能性の高い状態とその対処方針"
            .height = 50
        End With

        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .left += 50

            .FontName = StrFonM
            .Text1 = "尿失禁"
            If Me.対処方針_尿失禁 Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
            .width = 160

        End With
        ' SubCell marks 尿失禁 so the second line of states starts under it.
        SubCell = Cell

        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .Text1 = "転倒・骨折"
            If Me.対処方針_転倒骨折 Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
            .width = 240
        End With
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .Text1 = "移動能力の低下"
            If Me.対処方針_移動能力低下 Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
            .width = 300
        End With
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .Text1 = "褥瘡"
            If Me.対処方針_褥瘡 Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
            .width = 120
        End With
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .Text1 = "心肺機能の低下"
            If Me.対処方針_心肺機能低下 Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
            .width = 280
        End With

        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .Text1 = "閉じこもり"
            If Me.対処方針_閉じこもり Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
            .width = 240
        End With
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .Text1 = "意欲低下"
            If Me.対処方針_意欲低下 Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
            .width = 200
        End With
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .Text1 = "徘徊"
            If Me.対処方針_徘徊 Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1

        End With
        Cell = SubCell.CellCopy(SubCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .Text1 = "低栄養"
            If Me.対処方針_低栄養 Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
            .width = 160
        End With
        SubCell = Cell
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .Text1 = "摂食・嚥下機能低下"
            If Me.対処方針_摂食嚥下機能低下 Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
            .width = 360
        End With
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .Text1 = "脱水"
            If Me.対処方針_脱水 Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
            .width = 120
        End With
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .Text1 = "易感染症"
            If Me.対処方針_易感染症 Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
            .width = 200
        End With
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .Text1 = "がん等による疼痛"
            If Me.対処方針_がん等による疼痛 Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
            .width = 300
        End With
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .Text1 = "その他"
            If Me.対処方針_その他 Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
            .width = 120
        End With
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .Text1 = "（" & Space(21) & "）"

        End With
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.同位置, 1)
        With Cell
            .left += 40
            .Text1 = Me.対処方針_その他内容
        End With
        ' Copied down from 低栄養 and moved to left 0; the policy text is overlaid 230 to the right,
        ' inside the bracket of 96 spaces.
        Cell = SubCell.CellCopy(SubCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .left = 0
            .Text1 = "→　対処方針（" & Space(96) & "）"


        End With
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.同位置, 1)
        With Cell
            .left += 230
            .Text1 = Me.対処方針_文章
        End With
        Cell = BaseCell.CellCopy(BaseCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .height = 100
            FrameCell.height += .height
        End With
        BaseCell = Cell

        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.同位置, 1)
        With Cell
            .NoFrame = True
            .Text1 = "（４）サービス利用による生活機能の維持・改善の見通し"
            .height = 50
        End With

        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .left += 200

            .FontName = StrFonM
            .Text1 = "期待できる"

            ' Coded "1"/"2"/"3" for the three outlook options.
            If Me.改善の見通し = "1" Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
            .width = 400
        End With
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .Text1 = "期待できない"
            If Me.改善の見通し = "2" Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
        End With
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .Text1 = "不明"
            If Me.改善の見通し = "3" Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
        End With
        ' Row (5) is 200 high and adds to FrameCell like the rows before it.
        Cell = BaseCell.CellCopy(BaseCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .height = 200
            FrameCell.height += .height
        End With
        BaseCell = Cell

        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.同位置, 1)
        With Cell
            .NoFrame = True
            .Text1 = "（５）医学的管理の必要性"
            .height = 50
        End With

        ' Three lines of boxes, each 440 wide by inheritance. The printed order differs from the
        ' field declaration order, so match each box to its field by the name in its condition.
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With Cell

            .FontName = StrFonM
            .Text1 = "訪問診療"
            If Me.医学的管理_訪問診療 Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
            .width = 440
        End With
        SubCell = Cell

        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .Text1 = "訪問看護"
            If Me.医学的管理_訪問看護 Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1

        End With
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .Text1 = "看護職員による相談・支援"
            If Me.医学的管理_看護職員相談支援 Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1

        End With
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .Text1 = "訪問歯科診療"
            If Me.医学的管理_訪問歯科診療 Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
        End With
        Cell = SubCell.CellCopy(SubCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .Text1 = "訪問薬剤管理指導"
            If Me.医学的管理_訪問薬剤管理指導 Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1

        End With

        SubCell = Cell
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .Text1 = "訪問リハビリテーション"
            If Me.医学的管理_訪問リハビリ Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1

        End With
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .Text1 = "短期入所療養介護"
            If Me.医学的管理_短期入所療養介護 Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1

        End With
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .Text1 = "訪問歯科衛生指導"
            If Me.医学的管理_訪問歯科衛生指導 Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
        End With
        Cell = SubCell.CellCopy(SubCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .Text1 = "訪問栄養食事指導"
            If Me.医学的管理_栄養食事指導 Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1

        End With

        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .Text1 = "通所リハビリテーション"
            If Me.医学的管理_通所リハ Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
        End With
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .Text1 = "その他の医療系サービス"
            If Me.医学的管理_その他 Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1

        End With
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            ' Moves the bracket 50 to the left, closer to the 440-wide その他 box before it.
            .left += -50
            .Text1 = "（" & Space(20) & "）"


        End With
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.同位置, 1)
        With Cell
            .left += 40
            .Text1 = Me.医学的管理_その他_内容
        End With
        Cell = BaseCell.CellCopy(BaseCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .height = 200
            FrameCell.height += .height
        End With
        BaseCell = Cell
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.同位置, 1)
        With Cell
            .NoFrame = True
            .Text1 = "（６）サービス提供時における医学的観点からの留意事項"
            .height = 50
        End With
        ' Cell starts as the title cell of the first note; SubCell keeps it so the right-hand
        ' column can begin on the same line.
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        Cell.FontName = StrFonM
        SubCell = Cell
        ' Print留意事項 does not reassign pCell, so Cell is still the title cell afterwards, and each
        ' 下 copy starts the next item one line lower. The left column holds 血圧, 摂食, 嚥下.
        Print留意事項(Cell, PrintDataList, "血圧", Me.介護サービス_血圧, Me.介護サービス_血圧_内容)
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        Print留意事項(Cell, PrintDataList, "摂食", Me.介護サービス_摂食, Me.介護サービス_摂食_内容)
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        Print留意事項(Cell, PrintDataList, "嚥下", Me.介護サービス_嚥下, Me.介護サービス_嚥下_内容)
        ' The right column starts 800 beyond the first title's right edge and holds 移動, 運動 and
        ' then ・その他.
        Cell = SubCell.CellCopy(SubCell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .left += 800
        End With
        Print留意事項(Cell, PrintDataList, "移動", Me.介護サービス_移動, Me.介護サービス_移動_内容)
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        Print留意事項(Cell, PrintDataList, "運動", Me.介護サービス_運動, Me.介護サービス_運動_内容)
        'ラベル
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .Text1 = "・その他"
            .width = 120
        End With
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .Text1 = "（" & Space(41) & "）"
        End With
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.同位置, 1)
        With Cell
            .left += 40
            .Text1 = Me.介護サービス_その他
        End With


        ' Row (7) is 100 high: heading 50 plus one 45-high line.
        Cell = BaseCell.CellCopy(BaseCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .height = 100
            FrameCell.height += .height
        End With
        BaseCell = Cell
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.同位置, 1)
        With Cell
            .NoFrame = True
            .Text1 = "（７）感染症の有無（有の場合は具体的に記入してください）"
            .height = 50
        End With
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .FontName = StrFonM
            .Text1 = "無"
            If Me.感染症有無 = .Text1 Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
            .left += 50
            .height = 45
            .width = 120
        End With
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .Text1 = "有"
            If Me.感染症有無 = .Text1 Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
            .width = 80
        End With
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .Text1 = "（" & Space(30) & "）"
            .width = 800

        End With
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.同位置, 1)

        With Cell
            .left += 40
            .Text1 = Me.感染症有無_内容
        End With

        ' Copied to the right of the overlaid text cell (800 wide, shifted 40), so 不明 is placed
        ' after the detail bracket.
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            .Text1 = "不明"
            If Me.感染症有無 = .Text1 Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1

        End With
        ' Section 5 sits under the last row of section 4, outside its bold frame.
        Cell = BaseCell.CellCopy(BaseCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .NoFrame = True
            .Text1 = "５．特記すべき事項"
            .top += 20
            .height = 40
        End With
        ' Two fixed instruction lines in size 8, indented 50.
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .FontName = StrFonM
            .Fontsize = 8
            .left += 50
            .Text1 = "　要介護認定及び介護サービス計画作成時に必要な医学的なご意見等を記載して下さい。なお、専門医等に別途意見を求め"
            .height = 40
        End With
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .Text1 = "た場合はその内容、結果も記載して下さい。（情報提供書や身体障害者申請診断書の写し等を添付していただいても結構です。）"
        End With
        ' A framed box 600 high at left 0; fifteen lines of 40 fill it exactly (15 × 40 = 600).
        Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .left = 0
            .NoFrame = False
            .FrameBold = 5
            .height = 600
        End With
        ' Wrapped with 55 as the length argument. ReDim Preserve to bound 15 lets the loop read
        ' indices 1–15; text past the fifteenth line is dropped.
        sBuff = m印刷処理.MakeSentence(Me.特記事項, 55, vbNewLine, False)

        ReDim Preserve sBuff(15)
        For i As Integer = 1 To 15
            ' The first line is placed at the box's own position, and each later line one 40-high
            ' row down.
            If i = 1 Then
                Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.同位置, 1)
            Else
                Cell = Cell.CellCopy(Cell, PrintDataList, en.印刷セル_コピー方向.下, 1)
            End If

            With Cell
                .FontName = StrFonM
                .Fontsize = 9
                .NoFrame = True
                .left = 5
                .Text1 = sBuff(i)
                .height = 40

            End With

        Next
        '--------------------------------------
        '　２枚目終了
        '-----------------------------------
        TargetPrintDataListOfLIst.Add(PrintDataList)
        ' Walks every list in TargetPrintDataListOfLIst, so pages already in the collection when
        ' Print was called also receive this record's footer.
        For Each pdList As List(Of c印刷_Cell) In TargetPrintDataListOfLIst

            PrintFooter(pdList)
        Next
    End Sub
    ''' <summary>
    ''' Adds two cells at a fixed position (left 1400, top 2720): the applicant name, and below it
    ''' "No:" with 作成番号 and the formatted 記入年月日.
    ''' </summary>
    Private Sub PrintFooter(ByRef pdList As List(Of c印刷_Cell))

        Dim Cell As New c印刷_Cell : pdList.Add(Cell)
        With Cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .Text1 = "氏名：" & m印刷処理.ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, Me.申請者, 0)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .NoFrame = True
            .left = 1400
            .top = 2720
            .height = 40
            .width = 200
        End With
        Cell = Cell.CellCopy(Cell, pdList, en.印刷セル_コピー方向.下, 1)
        With Cell
            ' 作成番号 is an Integer, converted to text by the & concatenation.
            .Text1 = "No:" & Me.作成番号 & "　" & _
            fc.d日付関係.和暦YMD(Me.記入年月日, False)
        End With

    End Sub
    ''' <summary>
    ''' Adds "（部位：", an underlined 40-space field 700 wide with the site text overlaid, "程度：" and
    ''' the three 程度 boxes. pCell is ByRef and ends on the last box, so the caller continues from
    ''' there.
    ''' </summary>
    Private Sub Print部位and程度(ByRef pCell As c印刷_Cell, ByRef pdList As List(Of c印刷_Cell), ByVal 部位Str As String, ByVal 程度Str As String)
        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .Text1 = "（部位："
            .width = 130
        End With
        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .Text1 = Space(40)
            .WithUnderLine = 1
            .width = 700
        End With
        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pCell
            .Text1 = 部位Str
        End With
        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .Text1 = "程度："
            .width = 120
        End With

        Print程度(pCell, pdList, 程度Str)
    End Sub


    ''' <summary>
    ''' Adds three boxes to the right of pCell and leaves pCell on the third. Only an exact "軽", "中"
    ''' or "重" ticks a box; an empty or other value leaves all three as □.
    ''' </summary>
    Private Sub Print程度(ByRef pCell As c印刷_Cell, ByRef pdList As List(Of c印刷_Cell), ByVal Str As String)
        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .Text1 = "軽"
            If Str = "軽" Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
            .width = 80
        End With
        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .Text1 = "中"
            If Str = "中" Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
            .width = 80
        End With
        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .Text1 = "重）"
            ' The label includes the closing bracket, so the comparison uses the bare "重".
            If Str = "重" Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
            .width = 80
        End With
    End Sub
    ''' <summary>
    ''' Writes the title into pCell itself and builds the options in a local chain, so pCell still
    ''' points at the title cell on return. 有無Str ticks "特になし" or "あり" by exact match, and 内容Str is
    ''' overlaid inside a 21-space bracket.
    ''' </summary>
    Private Sub Print留意事項(ByRef pCell As c印刷_Cell, ByRef pdList As List(Of c印刷_Cell), ByVal タイトルStr As String, ByVal 有無Str As String, ByVal 内容Str As String)
        Dim BaseCell As c印刷_Cell
        With pCell
            .FontName = StrFonM
            .Text1 = "・" & タイトルStr
            .width = 120

        End With
        BaseCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
        With BaseCell
            .Text1 = "特になし"
            If 有無Str = .Text1 Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
            .width = 200
        End With
        BaseCell = BaseCell.CellCopy(BaseCell, pdList, en.印刷セル_コピー方向.右, 1)
        With BaseCell
            .Text1 = "あり"
            If 有無Str = .Text1 Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
            .width = 120
        End With
        BaseCell = BaseCell.CellCopy(BaseCell, pdList, en.印刷セル_コピー方向.右, 1)
        With BaseCell
            .Text1 = "（" & Space(21) & "）"

        End With
        BaseCell = BaseCell.CellCopy(BaseCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With BaseCell
            .left += 40
            .Text1 = 内容Str
        End With
    End Sub

End Class
