' Holds one home medical care plan record for a user, saves it together with a companion
' 支援向け診療情報提供書 record, and lays the plan out as pages of print cells. When a record is new,
' SaveData_Lock直後 assigns PK_計画基準 and stores the companion record under that same key.
' SaveData_Ado and DeleteData_Ado update the user's management info, but only after the base call
' succeeds. PrintKeikakusyo runs the section printers from top to bottom and passes the current
' page list and the vertical cursor RefTop to each of them by reference. Each section printer
' starts a new page when RefTop passes that section's own limit. Every page is recorded in both
' PrintDataListOfList and ThisBlockPdList, and the page x of n footers are added after the last
' section.
Partial Public Class cデータ_療養管理_在宅医療計画書
    Inherits cデータ_基本
    Implements Iデータ_居宅療養管理指導計画書

    ''' <summary>
    ''' SaveData_Ado overwrites this with Selected利用者Key before the base save. The print code uses
    ''' it to fetch the user's name, sex and birth date through Get利用者情報.
    ''' </summary>
    Public FK_利用者 As String
    ''' <summary>
    ''' Key of the plan. For a new record, SaveData_Lock直後 fills it from Get最大_計画基準番号_改 and gives
    ''' the same value to the companion record. GetPK_Key returns it.
    ''' </summary>
    Public PK_計画基準 As Integer
    ''' <summary>
    ''' Returned by Get対象年月, and copied into the companion record when a new plan is first saved.
    ''' </summary>
    Public 対象年月 As String
    ''' <summary>
    ''' SaveData_Ado refreshes this from the selected user's cached name. The printed pages read the
    ''' name from Get利用者情報, not from this field.
    ''' </summary>
    Public 患者氏名 As String
    ''' <summary>
    ''' Printed at the top right of every page header. When isNullDate reports it empty, a blank
    ''' year-month-day template is printed instead.
    ''' </summary>
    Public 作成年月日 As DateTime
    ''' <summary>
    ''' Free text that 行指定MakeSentence wraps into the first multi-row block of the plan.
    ''' </summary>
    Public 主たる病名 As String
    Public 服薬留意事項 As String
    ''' <summary>
    ''' Print寝たきり度 compares this exactly with the eight labels J1 to C2 and circles the matching
    ''' label. Any other value, including an empty string, circles nothing.
    ''' </summary>
    Public 寝たきり度 As String
    ''' <summary>
    ''' PrintSetADL compares the six ADL fields exactly with 自立, 一部介助 and 全面介助, so only those
    ''' strings produce a circle.
    ''' </summary>
    Public ADL_移動 As String
    Public ADL_食事 As String
    Public ADL_排泄 As String
    Public ADL_入浴 As String
    Public ADL_更衣 As String
    Public ADL_整容 As String
    ''' <summary>
    ''' Matched exactly against 正常, Ⅰ, Ⅱa, Ⅱb, Ⅲa, Ⅲb, Ⅳ and Ｍ, which use full-width and
    ''' Roman-numeral characters, so a half-width M would not be circled.
    ''' </summary>
    Public 日常生活自立度 As String
    ''' <summary>
    ''' Printed as text beside the 要介護度 label in the page-one header. Print要介護度 instead circles it
    ''' against labels such as 要支援１ or 要介護３, written with full-width digits.
    ''' </summary>
    Public 要介護度 As String
    ''' <summary>
    ''' Either end of the certification period may be a null date. The header then leaves that side
    ''' of the range empty but still prints the ～ separator.
    ''' </summary>
    Public 認定有効期間開始 As DateTime
    Public 認定有効期間終了 As DateTime
    Public 訪問診療計画 As String
    Public 変化 As String
    ''' <summary>
    ''' Service flags. Print介護サービス draws each flag it uses as ■ when True and □ when False.
    ''' </summary>
    Public 介護サービス_訪問看護 As Boolean
    Public 介護サービス_訪問入浴介護 As Boolean
    Public 介護サービス_通所リハビリ As Boolean
    Public 介護サービス_短期入所 As Boolean
    Public 介護サービス_不要 As Boolean
    Public 介護サービス_訪問介護 As Boolean
    Public 介護サービス_福祉用具貸与 As Boolean
    Public 介護サービス_通所介護 As Boolean
    Public 介護サービス_訪問栄養指導 As Boolean
    Public 介護サービス_訪問服薬指導 As Boolean
    Public 介護サービス_訪問診療 As Boolean
    Public 介護サービス_その他 As Boolean
    ''' <summary>
    ''' Print介護サービス prints this text inside the bracket after the その他 box, offset so it lands over
    ''' the padding spaces.
    ''' </summary>
    Public 介護サービス_その他_内容 As String
    ''' <summary>
    ''' Each 留意事項 topic has a status field and a detail field. PrintKeikakusyo prints the status
    ''' and, when the detail is not empty, appends the detail after two line breaks.
    ''' </summary>
    Public 留意事項_血圧_有無 As String
    Public 留意事項_血圧 As String
    Public 留意事項_嚥下_有無 As String
    Public 留意事項_嚥下 As String
    Public 留意事項_摂食_有無 As String
    Public 留意事項_摂食 As String
    Public 留意事項_移動_有無 As String
    Public 留意事項_移動 As String
    ''' <summary>
    ''' The その他 topic has no status field, so its text is printed on its own.
    ''' </summary>
    Public 留意事項_その他 As String
    Public 看護有 As Boolean
    Public 看護回数 As String
    ''' <summary>
    ''' The four need-level flags are drawn as separate boxes, so any combination can be checked at
    ''' once.
    ''' </summary>
    Public 必要度_自立 As Boolean
    Public 必要度_見守り As Boolean
    Public 必要度_介助 As Boolean
    Public 必要度_その他 As Boolean
    ''' <summary>
    ''' Printed inside the bracket after the その他 label in Print看護必要度.
    ''' </summary>
    Public 必要度_その他_内容 As String
    ''' <summary>
    ''' Each true assistance flag circles its own item inside the bracket after 介助, independently of
    ''' 必要度_介助.
    ''' </summary>
    Public 介助_食事 As Boolean
    Public 介助_排泄 As Boolean
    Public 介助_起居 As Boolean
    Public 介助_入浴 As Boolean
    Public 介助_歩行 As Boolean
    Public 緊急時連絡先 As String
    Public 不在時対処法 As String
    Public その他 As String
    Public 病院名 As String
    Public 医師名 As String
    Public 病院住所_郵便番号 As String
    Public 病院住所_都道府県 As String
    Public 病院住所_市区町村 As String
    Public 病院住所_その他 As String
    Public 病院TEL As String
    Public 病院FAX As String
    ''' <summary>
    ''' Outdoor walking and wheelchair use hold the codes 1, 2 or 3, and each code checks one box in
    ''' its row of Print移動. Any other value leaves all three boxes of that row empty.
    ''' </summary>
    Public 移動_屋外歩行 As String
    Public 移動_車いすの使用 As String
    ''' <summary>
    ''' The three brace flags are independent booleans, which matches the heading that allows
    ''' several choices.
    ''' </summary>
    Public 移動_装具使用_ない As Boolean
    Public 移動_装具使用_屋外 As Boolean
    Public 移動_装具使用_屋内 As Boolean
    ''' <summary>
    ''' Both nutrition fields hold 1 or 2, and each value selects one of the two boxes in its row of
    ''' Print栄養食生活.
    ''' </summary>
    Public 栄養_食事行為 As String
    Public 栄養_栄養状態 As String
    ''' <summary>
    ''' Printed inside the bracket of the 栄養・食生活上の留意点 line.
    ''' </summary>
    Public 栄養_留意点 As String
    ''' <summary>
    ''' Each condition flag becomes its own ■ or □ box, so several conditions can be marked
    ''' together.
    ''' </summary>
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
    ''' <summary>
    ''' 対処方針_その他内容 fills the short bracket after the その他 box. 対処方針_文章 fills the long bracket on the
    ''' → 対処方針 line.
    ''' </summary>
    Public 対処方針_その他内容 As String
    Public 対処方針_文章 As String
    ''' <summary>
    ''' Holds 1, 2 or 3 to check 期待できる, 期待できない or 不明 in Print改善の見通し.
    ''' </summary>
    Public 改善の見通し As String
    ''' <summary>
    ''' Each medical management flag is an independent box in Print医学的管理の必要性, laid out in three rows
    ''' of up to four.
    ''' </summary>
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

    ''' <summary>
    ''' Pages created by the current PrintKeikakusyo run, in order. PrintKeikakusyo resets the list
    ''' at the start of each run. Its count supplies the n in the page x of n footers and decides
    ''' whether page one still needs its header.
    ''' </summary>
    Private ThisBlockPdList As List(Of List(Of c印刷_Cell))

    ''' <summary>
    ''' These three read-only properties expose the key, creation date and target month through
    ''' Iデータ_居宅療養管理指導計画書, so code that holds only the interface can read them.
    ''' </summary>
    Public ReadOnly Property GetPK_Key As Integer Implements Iデータ_居宅療養管理指導計画書.GetPK_Key
        Get
            Return PK_計画基準
        End Get
    End Property
    Public ReadOnly Property Get作成年月日 As Date Implements Iデータ_居宅療養管理指導計画書.Get作成年月日
        Get
            Return 作成年月日
        End Get
    End Property
    Public ReadOnly Property Get対象年月 As String Implements Iデータ_居宅療養管理指導計画書.Get対象年月
        Get
            Return 対象年月
        End Get
    End Property

    ''' <summary>
    ''' Chooses whether PrintHeader prints the 事業所控 or the 利用者控 label. It has an effect only when
    ''' PropIni.計画書_療養管理指導_控印刷 is not empty.
    ''' </summary>
    Private _Is事業所控 As Boolean
    Public Property Is事業所控 As Boolean
        Get
            Return _Is事業所控
        End Get
        Set(value As Boolean)
            _Is事業所控 = value
        End Set
    End Property

    ''' <summary>
    ''' Returns the runtime type, so a derived instance reports its own type rather than this class.
    ''' </summary>
    Public Overrides Function GetDataClassType() As Type
        Return Me.GetType
    End Function

    ''' <summary>
    ''' Creates an empty record bound to the 在宅医療計画書 table by passing Nothing as the item list.
    ''' </summary>
    Public Sub New()
        Me.New(Nothing, "T_サービス計画_療養管理_病院_在宅医療計画書")
    End Sub
    ''' <summary>
    ''' After the base constructor receives the item list and table name, the four identifying
    ''' fields are passed to ModifyList one at a time.
    ''' </summary>
    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)
        Me.ModifyList("FK_利用者")
        Me.ModifyList("PK_計画基準")
        Me.ModifyList("対象年月")
        Me.ModifyList("患者氏名")
    End Sub
    ''' <summary>
    ''' Companion 支援向け診療情報提供書 record, created with each instance. A caller can replace it through
    ''' pCopyTeikyosyoData before saving so that its own values are saved with it. SaveData_Lock直後
    ''' sets only the key, user, name, month and destination.
    ''' </summary>
    Private _pCopyTeikyosyoData As New cデータ_療養管理_支援向け診療情報提供書
    Public Property pCopyTeikyosyoData As cデータ_療養管理_支援向け診療情報提供書
        Get
            Return _pCopyTeikyosyoData
        End Get
        Set(value As cデータ_療養管理_支援向け診療情報提供書)
            _pCopyTeikyosyoData = value
        End Set
    End Property

    ''' <summary>
    ''' Hook that the base save sequence calls with adoObj and isNew. For a new record it assigns
    ''' the next plan key and saves the companion record under that key. For an existing record it
    ''' does nothing and returns True.
    ''' </summary>
    Public Overrides Function SaveData_Lock直後(ByVal adoObj As cAdo, ByVal isNew As Boolean) As Boolean
        If isNew Then
            ' Get最大_計画基準番号_改 supplies the next PK_計画基準 value for this table. Assigning it here
            ' lets the companion record below take the same key.
            PK_計画基準 = Get最大_計画基準番号_改(adoObj, "T_サービス計画_療養管理_病院_在宅医療計画書", "PK_計画基準", True, "") 'DataをNewで作成
            Me._pCopyTeikyosyoData.PK_計画基準 = PK_計画基準
            Me._pCopyTeikyosyoData.FK_利用者 = Selected利用者Key
            ' The companion's name and destination come from the cached info of the selected user,
            ' not from this record's fields.
            Me._pCopyTeikyosyoData.患者氏名 = Get利用者情報(Selected利用者Key).simei
            Me._pCopyTeikyosyoData.対象年月 = Me.対象年月
            ' 送付先 is the SiteiJigyosyoNo43_Jno of the insurance information that GetHokensyoInf
            ' returns for the arguments passed here.
            Me._pCopyTeikyosyoData.送付先 = Get利用者情報(Selected利用者Key).GetHokensyoInf(#12/31/2099#, False, "").SiteiJigyosyoNo43_Jno
            ' The companion is saved with isNew True into its own 支援向け診療情報提供書 table.
            Me._pCopyTeikyosyoData.SaveData(True, "T_サービス計画_療養管理_病院_支援向け診療情報提供書", "")
        End If
        Return True
    End Function

    ''' <summary>
    ''' FK_利用者 and 患者氏名 are refreshed from the current selection before the base write, so the
    ''' stored row matches the user being edited.
    ''' </summary>
    Public Overrides Function SaveData_Ado(adoObj As cAdo, ByVal isNew As Boolean) As Boolean
        Me.FK_利用者 = Selected利用者Key
        Me.患者氏名 = Get利用者情報(Selected利用者Key).simei
        ' If the base save fails, False is returned at once and the user's management info is left
        ' unchanged.
        If MyBase.SaveData_Ado(adoObj, isNew) = False Then
            Return False
        Else
            ' After a successful write, the user's base management info is updated through the
            ' same adoObj.
            Update管理情報_利用者基本(adoObj, Me.FK_利用者, False)
            Return True
        End If
    End Function

    ''' <summary>
    ''' Works like SaveData_Ado: the base delete runs first, and the management info is updated only
    ''' if it succeeds. FK_利用者 is not refreshed here, so it must already hold the plan's user.
    ''' </summary>
    Public Overrides Function DeleteData_Ado(adoObj As cAdo) As Boolean
        If MyBase.DeleteData_Ado(adoObj) = False Then
            Return False
        Else
            Update管理情報_利用者基本(adoObj, Me.FK_利用者, False)
            Return True
        End If
    End Function

    ''' <summary>
    ''' Builds the full plan sheet for printWidth, with the sections in a fixed order. Free-text
    ''' blocks go through 複数行印刷メソッド and fixed-layout sections through their own Print methods. Every
    ''' one of them advances RefTop and may replace pdList with a new page.
    ''' </summary>
    Public Sub PrintKeikakusyo(ByVal printWidth As Integer)
        ' The page currently being filled. Every call below takes it ByRef, so after a page break
        ' it points at the new page.
        Dim pdList As New List(Of c印刷_Cell)
        ' Cleared at the start of every run, so this document's page numbering starts at one and
        ' ignores pages already added to PrintDataListOfList.
        ThisBlockPdList = New List(Of List(Of c印刷_Cell))
        ' Vertical cursor. PrintHeader moves it below the header, and each section moves it below
        ' what it drew.
        Dim RefTop As Integer = 0

        '■変数宣言
        Dim GyoList As New List(Of List(Of c複数行))
        Dim busyoList As New List(Of c複数行)
        Dim printStr As New c複数行

        ' GyoStr holds the optional detail text that is appended to each 留意事項 status.
        Dim GyoStr As String
        Dim bodyStrList() As Integer
        Dim Gyo_Ptr As Integer = 0
        Dim lastGyo As Integer
        ReDim bodyStrList(0)
        Gyo_Ptr = 0
        lastGyo = 0
        busyoList = New List(Of c複数行)
        printStr = New c複数行

        '主たる病名
        printStr.見出し = MakeSentence("主たる病名", 10, vbCrLf, False)
        ' This block must be printed first. 複数行印刷メソッド adds the first page and its full header only
        ' while ThisBlockPdList is empty, and the section printers do not create a page while
        ' RefTop is still 0.
        printStr.本文 = 行指定MakeSentence(主たる病名, 36, 3)
        ' Both arrays are cut or padded to 行数, so the heading and the body have the same length.
        ' PrintKeikakusyoBody sizes the row frame from the heading array alone, so the matching
        ' length keeps the body lines inside the frame.
        ReDim Preserve printStr.見出し(printStr.行数)
        ReDim Preserve printStr.本文(printStr.行数)
        busyoList.Add(printStr)
        ' GyoList is a list of rows. Each row is a list of c複数行, and PrintKeikakusyoBody uses only
        ' its first entry.
        GyoList.Add(busyoList)
        ' Prints this one-row batch. On the first call it also creates page one and its header,
        ' which sets RefTop for everything below.
        Call 複数行印刷メソッド(printWidth, pdList, RefTop, GyoList)
        '寝たきり度
        Call Print寝たきり度(printWidth, pdList, RefTop)
        '日常生活自立度
        Call Print日常生活自立度(printWidth, pdList, RefTop)
        '日常生活活動の状況
        Call Print日常生活活動の状況(printWidth, pdList, RefTop)

        '訪問診療計画
        GyoList = New List(Of List(Of c複数行))
        ' GyoList was replaced just above, so the rows of the previous batch are not printed
        ' again. The three rows added next are printed together and may be split across pages.
        busyoList = New List(Of c複数行)
        ReDim bodyStrList(0)
        Gyo_Ptr = 0
        lastGyo = 0
        busyoList = New List(Of c複数行)
        printStr = New c複数行
        printStr.見出し = MakeSentence("訪 問 診 療 計 画", 12, vbCrLf, False)
        ' 主たる病名, 訪問診療計画, 服薬, 変化 and その他 pass 36 and 3 to 行指定MakeSentence. The 留意事項, 緊急時 and 不在時
        ' rows pass 1 as the last argument instead.
        printStr.本文 = 行指定MakeSentence(訪問診療計画, 36, 3)
        ReDim Preserve printStr.見出し(printStr.行数)
        ReDim Preserve printStr.本文(printStr.行数)
        busyoList.Add(printStr)
        GyoList.Add(busyoList)

        '服薬に係る留意事項
        busyoList = New List(Of c複数行)
        printStr = New c複数行
        printStr.見出し = MakeSentence("服薬にかかわる留意事項", 11, vbCrLf, False)
        printStr.本文 = 行指定MakeSentence(Me.服薬留意事項, 36, 3)
        ReDim Preserve printStr.見出し(printStr.行数)
        ReDim Preserve printStr.本文(printStr.行数)
        busyoList.Add(printStr)
        GyoList.Add(busyoList)

        '最近の変化
        busyoList = New List(Of c複数行)
        printStr = New c複数行
        printStr.見出し = MakeSentence("最近の寝たきり度、ＡＤＬ状況、認知症度の変化", 10, vbCrLf, False)
        printStr.本文 = 行指定MakeSentence(Me.変化, 36, 3)
        ReDim Preserve printStr.見出し(printStr.行数)
        ReDim Preserve printStr.本文(printStr.行数)
        busyoList.Add(printStr)
        GyoList.Add(busyoList)
        ' Prints the 訪問診療計画, 服薬 and 変化 rows as one batch, starting at the current RefTop.
        Call 複数行印刷メソッド(printWidth, pdList, RefTop, GyoList)

        ' Each fixed-layout section first checks RefTop against its own limit. If RefTop is past
        ' the limit, the section starts a fresh page with the short header before drawing.
        Call Print移動(printWidth, pdList, RefTop)
        Call Print栄養食生活(printWidth, pdList, RefTop)
        Call Print対処方針(printWidth, pdList, RefTop)
        Call Print改善の見通し(printWidth, pdList, RefTop)
        Call Print医学的管理の必要性(printWidth, pdList, RefTop)
        Call Print介護サービス(printWidth, pdList, RefTop)

        '医学的観点からの留意事項
        Call Print留意事項タイトル(printWidth, pdList, RefTop)
        ' Print留意事項タイトル has just drawn the heading bar. The five topic rows below are collected
        ' into a fresh GyoList and printed as one batch under it.
        GyoList = New List(Of List(Of c複数行))
        busyoList = New List(Of c複数行)
        ReDim bodyStrList(0)
        Gyo_Ptr = 0
        lastGyo = 0
        GyoStr = ""
        ' With status 有 and detail 減塩, the body text becomes 有, a blank line, and then 減塩. With an
        ' empty detail, only the status is printed.
        If Me.留意事項_血圧 <> "" Then
            GyoStr = vbCrLf & vbCrLf & Me.留意事項_血圧
        End If
        busyoList = New List(Of c複数行)
        printStr = New c複数行
        printStr.見出し = MakeSentence("血圧について", 12, vbCrLf, False)
        ' The last argument here is 1, the same as in the other 留意事項 rows.
        printStr.本文 = 行指定MakeSentence(Me.留意事項_血圧_有無 & GyoStr, 36, 1)
        ReDim Preserve printStr.見出し(printStr.行数)
        ReDim Preserve printStr.本文(printStr.行数)
        busyoList.Add(printStr)
        GyoList.Add(busyoList)
        ' GyoStr is cleared before each topic, so a detail from the previous topic is not carried
        ' into the next row.
        GyoStr = ""
        If Me.留意事項_嚥下 <> "" Then
            GyoStr = vbCrLf & vbCrLf & Me.留意事項_嚥下
        End If
        busyoList = New List(Of c複数行)
        printStr = New c複数行
        printStr.見出し = MakeSentence("嚥下について", 10, vbCrLf, False)
        printStr.本文 = 行指定MakeSentence(Me.留意事項_嚥下_有無 & GyoStr, 36, 1)
        ReDim Preserve printStr.見出し(printStr.行数)
        ReDim Preserve printStr.本文(printStr.行数)
        busyoList.Add(printStr)
        GyoList.Add(busyoList)
        GyoStr = ""
        If Me.留意事項_摂食 <> "" Then
            GyoStr = vbCrLf & vbCrLf & Me.留意事項_摂食
        End If
        busyoList = New List(Of c複数行)
        printStr = New c複数行
        printStr.見出し = MakeSentence("摂食について", 10, vbCrLf, False)
        printStr.本文 = 行指定MakeSentence(Me.留意事項_摂食_有無 & GyoStr, 36, 1)
        ReDim Preserve printStr.見出し(printStr.行数)
        ReDim Preserve printStr.本文(printStr.行数)
        busyoList.Add(printStr)
        GyoList.Add(busyoList)
        GyoStr = ""
        If Me.留意事項_移動 <> "" Then
            GyoStr = vbCrLf & vbCrLf & Me.留意事項_移動
        End If
        busyoList = New List(Of c複数行)
        printStr = New c複数行
        printStr.見出し = MakeSentence("移動について", 10, vbCrLf, False)
        printStr.本文 = 行指定MakeSentence(Me.留意事項_移動_有無 & GyoStr, 36, 1)
        ReDim Preserve printStr.見出し(printStr.行数)
        ReDim Preserve printStr.本文(printStr.行数)
        busyoList.Add(printStr)
        GyoList.Add(busyoList)

        ' The その他 topic has no status, so its text is passed alone.
        busyoList = New List(Of c複数行)
        printStr = New c複数行
        printStr.見出し = MakeSentence("その他", 10, vbCrLf, False)
        printStr.本文 = 行指定MakeSentence(Me.留意事項_その他, 36, 1)
        ReDim Preserve printStr.見出し(printStr.行数)
        ReDim Preserve printStr.本文(printStr.行数)
        busyoList.Add(printStr)
        GyoList.Add(busyoList)
        ' Prints the five 留意事項 rows as one batch below the heading bar.
        Call 複数行印刷メソッド(printWidth, pdList, RefTop, GyoList)

        '看護_訪問看護_必要度
        Call Print看護必要度(printWidth, pdList, RefTop)

        '緊急時の連絡先
        GyoList = New List(Of List(Of c複数行))
        ' Starts a new batch for 緊急時, 不在時 and その他. GyoList was replaced just above so that earlier
        ' rows are not repeated.
        busyoList = New List(Of c複数行)
        ReDim bodyStrList(0)
        Gyo_Ptr = 0
        lastGyo = 0
        busyoList = New List(Of c複数行)
        printStr = New c複数行
        printStr.見出し = MakeSentence("緊急時の連絡先", 12, vbCrLf, False)
        printStr.本文 = 行指定MakeSentence(Me.緊急時連絡先, 36, 1)
        ReDim Preserve printStr.見出し(printStr.行数)
        ReDim Preserve printStr.本文(printStr.行数)
        busyoList.Add(printStr)
        GyoList.Add(busyoList)

        '不在時の対応法
        busyoList = New List(Of c複数行)
        printStr = New c複数行
        printStr.見出し = MakeSentence("不在時の対応法", 12, vbCrLf, False)
        printStr.本文 = 行指定MakeSentence(Me.不在時対処法, 36, 1)
        ReDim Preserve printStr.見出し(printStr.行数)
        ReDim Preserve printStr.本文(printStr.行数)
        busyoList.Add(printStr)
        GyoList.Add(busyoList)

        'その他
        busyoList = New List(Of c複数行)
        printStr = New c複数行
        printStr.見出し = MakeSentence("そ　の　他", 10, vbCrLf, False)
        printStr.本文 = 行指定MakeSentence(Me.その他, 36, 3)
        ReDim Preserve printStr.見出し(printStr.行数)
        ReDim Preserve printStr.本文(printStr.行数)
        busyoList.Add(printStr)
        GyoList.Add(busyoList)
        Call 複数行印刷メソッド(printWidth, pdList, RefTop, GyoList)

        ' The consent area and the facility block come last. Print病院情報 does not move RefTop, so
        ' nothing else is placed after it.
        Call Print同意欄(printWidth, pdList, RefTop)
        Call Print病院情報(printWidth, pdList, RefTop)
        ' Footers are added only now, when the final page count is known. Each page of this run
        ' gets its index and the total, for example 2 / 3 on the second of three pages.
        For i As Integer = 0 To Me.ThisBlockPdList.Count - 1
            Call PrintFooter(printWidth, Me.ThisBlockPdList(i), i + 1, Me.ThisBlockPdList.Count)
        Next
    End Sub

    ''' <summary>
    ''' Lays out a batch of rows starting at the current RefTop. ChangePageList splits GyoList into
    ''' page groups. The first group continues the current page, and each later group gets a new
    ''' page with the short header.
    ''' </summary>
    Private Sub 複数行印刷メソッド(ByVal printWidth As Integer, ByRef printDataList As List(Of c印刷_Cell), ByRef RefTop As Integer, ByVal GyoList As List(Of List(Of c複数行)))
        Dim GyoSu As Integer = 0

        Dim pageKugiri1 As New List(Of List(Of List(Of c複数行)))
        ' The room left on the page is passed as the second argument. With RefTop at 600, that is
        ' (2600 - 600) / 40 = 50. The values 80 and True are passed as the remaining arguments.
        pageKugiri1 = ChangePageList(GyoList, (2600 - RefTop) / 40, 80, True)

        ' Only the first batch of a run finds ThisBlockPdList empty. That batch prints the
        ' page-one header onto the passed list and registers the list as page one in both
        ' collections.
        If Me.ThisBlockPdList.Count = 0 Then
            Call PrintHeader(printWidth, printDataList, RefTop, 1)
            PrintDataListOfList.Add(printDataList)
            Me.ThisBlockPdList.Add(printDataList)
        End If

        Dim SubPageNo As Integer = 0

        For Each pagekugiri As List(Of List(Of c複数行)) In pageKugiri1
            SubPageNo += 1
            ' Every group after the first starts a new page list. The list is registered in
            ' PrintDataListOfList and ThisBlockPdList and handed back to the caller through the
            ' ByRef printDataList.
            If SubPageNo <> 1 Then
                RefTop = 150
                printDataList = New List(Of c印刷_Cell)
                PrintDataListOfList.Add(printDataList)
                Me.ThisBlockPdList.Add(printDataList)
                ' SubPageNo is at least 2 here, so PrintHeader draws only the label, title and
                ' date rows and recomputes RefTop below them.
                Call PrintHeader(printWidth, printDataList, RefTop, SubPageNo)
            End If

            ' GyoSu counts rows within the page group and is passed on together with the page
            ' number.
            GyoSu = 0
            For Each bbb As List(Of c複数行) In pagekugiri
                GyoSu += 1
                ' Each row is drawn at RefTop and moves RefTop down by the row's frame height.
                Call PrintKeikakusyoBody(SubPageNo, printDataList, RefTop, bbb, GyoSu, printWidth)
            Next
        Next

    End Sub

    ''' <summary>
    ''' Draws the page header and leaves RefTop below it. Every page gets the optional copy label,
    ''' the title and the creation date. Only PageNo 1 adds the greeting, the facility and doctor
    ''' names, and the patient block.
    ''' </summary>
    Private Sub PrintHeader(ByVal printWidth As Integer, ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer, ByVal PageNo As Integer)
        Dim PrintCell As c印刷_Cell
        Dim PrintCell11 As c印刷_Cell
        Dim PrintCell2 As c印刷_Cell
        Dim kaishi As String
        Dim owari As String
        Dim 和暦期間 As String

        ' The copy label cell is drawn only when the 控印刷 option string is not empty.
        If PropIni.計画書_療養管理指導_控印刷 <> "" Then
            PrintCell = New c印刷_Cell
            pdList.Add(PrintCell)
            With PrintCell
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 12
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                If Me.Is事業所控 = True Then
                    .Text1 = "事業所控"
                Else
                    .Text1 = "利用者控"
                End If
                .height = 60
                .width = 250
            End With
        End If

        ' The title spans the full print width, centered, with no frame.
        PrintCell = New c印刷_Cell
        pdList.Add(PrintCell)
        With PrintCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 14
            .FontBold = False
            .NoFrame = True
            .Text1 = "在宅医療計画書（訪問診療同意書）"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .width = printWidth
            .left = 0
            .top = 50
            .height = 50
        End With
        ' The date cell is copied downward from the title cell and right-aligned.
        PrintCell = PrintCell.CellCopy(PrintCell, pdList, en.印刷セル_コピー方向.下, 1)
        With PrintCell
            .Fontsize = 9
            If isNullDate(作成年月日) Then
                .Text1 = "　　　年　　月　　日"
            Else
                .Text1 = fc.d日付関係.和暦YMD(作成年月日, False)
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .height = 40
        End With
        ' RefTop is set 50 below the date cell, where content starts on pages after the first.
        RefTop = PrintCell.top + PrintCell.height + 50

        ' The rest of the header is drawn only on page one. Section page breaks pass
        ' ThisBlockPdList.Count after adding the new page, which is at least 2 once page one
        ' exists. 複数行印刷メソッド passes a SubPageNo of at least 2. So later pages get the short header.
        If PageNo = 1 Then

            PrintCell = PrintCell.CellCopy(PrintCell, pdList, en.印刷セル_コピー方向.下, 1)
            With PrintCell
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .left = 400
                .width = 320
                .Fontsize = 9
                .Text1 = "今後の訪問診療については以下の通りに計画的に実施させていただきます。"
            End With
            PrintCell = PrintCell.CellCopy(PrintCell, pdList, en.印刷セル_コピー方向.下, 1)
            With PrintCell
                .Text1 = "なお、ご質問、ご相談等ございましたらご遠慮なくお尋ねください。"
            End With

            PrintCell = PrintCell.CellCopy(PrintCell, pdList, en.印刷セル_コピー方向.下, 1)
            With PrintCell
                .top = .top + 15
                ' The facility name, and the doctor name below it, are placed in the right half of
                ' the page.
                .left = printWidth / 2
                .Text1 = Get自社情報().自己_事業所名称リスト(31)
                .height = 35
            End With

            PrintCell = PrintCell.CellCopy(PrintCell, pdList, en.印刷セル_コピー方向.下, 1)
            With PrintCell
                ' Prints this record's 医師名 field, not a value from the facility master.
                .Text1 = 医師名
            End With

            PrintCell = PrintCell.CellCopy(PrintCell, pdList, en.印刷セル_コピー方向.下, 1)
            With PrintCell
                .top = .top + 30
                .left = 0
                .NoFrame = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .TextAlignV = en.印刷セル_テキスト印刷位置.センター
                .Text1 = "氏名"
                .height = 50
                .width = 420
            End With
            ' PrintCell11 keeps the 氏名 label cell, so the 要介護度 row can be copied straight below it
            ' and the two label columns line up.
            PrintCell11 = PrintCell

            PrintCell = PrintCell.CellCopy(PrintCell, pdList, en.印刷セル_コピー方向.右, 1)
            With PrintCell
                .Text1 = "様 "
                .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                .width = 600
            End With

            ' A second cell at the same position as the 様 cell prints the name centered while 様
            ' stays right-aligned, so both share one frame.
            PrintCell2 = PrintCell.CellCopy(PrintCell, pdList, en.印刷セル_コピー方向.同位置, 1)
            With PrintCell2
                .Fontsize = 11
                ' The name goes through ConvertSecretString with the personal-information print
                ' option, the same call the footer uses.
                .Text1 = ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, Get利用者情報(FK_利用者).simei, 0)
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            End With

            PrintCell = PrintCell.CellCopy(PrintCell, pdList, en.印刷セル_コピー方向.右, 1)
            With PrintCell
                .Text1 = "性別"
                .width = 90
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            End With

            PrintCell = PrintCell.CellCopy(PrintCell, pdList, en.印刷セル_コピー方向.右, 1)
            With PrintCell
                .Text1 = Get利用者情報(FK_利用者).seibetu
                .width = 80
            End With
            PrintCell = PrintCell.CellCopy(PrintCell, pdList, en.印刷セル_コピー方向.右, 1)
            With PrintCell
                .Text1 = "生年月日"
                .width = 180
            End With

            Dim 利用者 As cCashRiyosya = Get利用者情報(FK_利用者)
            Dim warekiYMD As String = "　　　年　月　日 （　）歳"
            ' When a birth date exists, the cell shows the Japanese-era date followed by the age
            ' from fc.d日付関係.年齢. Otherwise a blank template with empty brackets is printed.
            If isNullDate(利用者.birth) = False Then
                warekiYMD = fc.d日付関係.和暦YMD(利用者.birth, False) & String.Format("（ {0} ）歳", fc.d日付関係.年齢(利用者.birth, Date.MinValue))
            End If
            PrintCell = PrintCell.CellCopy(PrintCell, pdList, en.印刷セル_コピー方向.右, 1)
            With PrintCell
                .Text1 = warekiYMD
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                ' A width of printWidth - .left stretches the last cell of the row to the right
                ' margin. The certification period cell below does the same.
                .width = printWidth - .left
            End With

            PrintCell = PrintCell11.CellCopy(PrintCell11, pdList, en.印刷セル_コピー方向.下, 1)
            With PrintCell
                .Text1 = "要介護度"
            End With

            PrintCell = PrintCell.CellCopy(PrintCell, pdList, en.印刷セル_コピー方向.右, 1)
            With PrintCell
                .Text1 = 要介護度
                .width = 300
            End With

            PrintCell = PrintCell.CellCopy(PrintCell, pdList, en.印刷セル_コピー方向.右, 1)
            With PrintCell
                .Text1 = "認定有効期間"
            End With

            PrintCell = PrintCell.CellCopy(PrintCell, pdList, en.印刷セル_コピー方向.右, 1)
            With PrintCell
                .width = printWidth - .left
            End With

            ' kaishi and owari stay empty for null dates. A missing end prints the start date
            ' followed by ～ with nothing after it, and if both are missing only ～ is printed.
            kaishi = ""
            owari = ""
            If isNullDate(Me.認定有効期間開始) <> True Then
                kaishi = fc.d日付関係.和暦YMD(Me.認定有効期間開始, False)
            End If

            If isNullDate(Me.認定有効期間終了) <> True Then
                owari = fc.d日付関係.和暦YMD(Me.認定有効期間終了, False)
            End If

            和暦期間 = kaishi & "～" & owari

            PrintCell = PrintCell.CellCopy(PrintCell, pdList, en.印刷セル_コピー方向.同位置, 1)
            With PrintCell
                .Text1 = 和暦期間
            End With
            ' On page one, RefTop ends at the bottom of the 要介護度 row, without the extra 50 used
            ' for the short header.
            RefTop = PrintCell.top + PrintCell.height
        End If

    End Sub

    ''' <summary>
    ''' Draws one row: a framed heading cell 420 wide on the left and a framed body cell across the
    ''' rest, each holding one text cell per line. Lines are read from index 1; index 0 is skipped.
    ''' </summary>
    Private Sub PrintKeikakusyoBody(ByVal PageNo As Integer, ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer, ByVal StrList As List(Of c複数行), ByVal GyoKaisu As Integer, ByVal printWidth As Integer)
        Dim GyoHaba As Integer = 35
        Dim k_y As Integer = 0
        Dim j As Integer
        Dim C1 As c印刷_Cell
        Dim C2 As c印刷_Cell
        Dim printStr() As String
        Dim tempRefp As Integer = RefTop

        printStr = StrList(0).見出し

        ' An array with no element at index 1 is widened to include one, so printStr(1) exists
        ' below even for an empty heading.
        If printStr.Length <= 1 Then
            ReDim Preserve printStr(1)
        End If

        ' A carriage return inside the first heading line shrinks the line height from 35 to 10.
        If InStr(printStr(1), vbCr) > 0 Then
            GyoHaba = 10
        End If

        C1 = New c印刷_Cell
        pdList.Add(C1)
        With C1
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .Text1 = ""
            .NoFrame = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .top = RefTop
            .left = 0
            ' The frame height is lines × GyoHaba + 10. A heading array of length 4 holds three
            ' lines, which gives 3 × 35 + 10 = 115.
            .height = (printStr.Length - 1) * GyoHaba + 10
            .width = 420
        End With
        ' RefTop moves to the bottom of the frame before the text cells are added, so the next row
        ' starts directly under this one.
        RefTop = C1.top + C1.height

        C2 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.同位置, 1)
        With C2
            .Fontsize = 9
            .FontBold = False
            .NoFrame = True
            .Text1 = printStr(1)
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            ' Heading text starts 10 below the frame top and 1 in from its left. Each further line
            ' is copied downward from the line above.
            .top = .top + 10
            .left = .left + 1
            .height = GyoHaba
        End With

        For j = 2 To printStr.Length - 1
            C2 = C2.CellCopy(C2, pdList, en.印刷セル_コピー方向.下, 1)
            C2.Text1 = printStr(j)
        Next

        ' Body lines are placed inside the frame that was sized from the heading. PrintKeikakusyo
        ' gives both arrays the same length so the two columns line up.
        printStr = StrList(0).本文

        If printStr.Length <= 1 Then
            ReDim Preserve printStr(1)
        End If

        ' The body frame is copied to the right of the heading frame, widened to the right margin,
        ' and given a white background.
        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.右, 1)
        With C1
            .NoFrame = False
            .width = printWidth - .left
            .BackColor = Color.White
        End With

        C2 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.同位置, 1)
        With C2
            .Fontsize = 9
            .FontBold = False
            .NoFrame = True
            .Text1 = printStr(1)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            ' Body text starts 5 below the frame top and is left-aligned.
            .top = .top + 5
            .height = GyoHaba
            .BackColor = Color.White
        End With

        For j = 2 To printStr.Length - 1
            C2 = C2.CellCopy(C2, pdList, en.印刷セル_コピー方向.下, 1)
            C2.Text1 = printStr(j)
        Next

    End Sub

    ''' <summary>
    ''' Adds the footer to one page: the patient name as the print option allows, then 様 and PageNo
    ''' / MaxNo. It is right-aligned, 150 above the bottom of the printable area.
    ''' </summary>
    Private Sub PrintFooter(ByVal printWidth As Integer, ByRef pdList As List(Of c印刷_Cell), ByVal PageNo As Integer, ByVal MaxNo As Integer)
        Dim PrintCell As New c印刷_Cell
        pdList.Add(PrintCell)
        With PrintCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .Text1 = ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, Get利用者情報(FK_利用者).simei, 0) & String.Format(" 様  {0} / {1}", PageNo, MaxNo)
            .top = PrintableSize.Top + PrintableSize.Height - 150
            .width = printWidth
            .left = 0
            .height = 40
        End With

    End Sub

    ''' <summary>
    ''' Draws the bedridden-level row: a label cell 800 wide, a frame filling the rest of the row,
    ''' and eight 80-wide option cells inside the frame, with a circle on the matching one.
    ''' </summary>
    Private Sub Print寝たきり度(ByVal printWidth As Integer, ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer)
        ' After a break, RefTop is set to 0, and PrintHeader, called with ThisBlockPdList.Count as
        ' the page number, moves it below the short header. The other section printers follow the
        ' same pattern with their own limits.
        If RefTop > 2080 Then
            ' pdList is ByRef, so the caller and the sections after this one continue on the new
            ' page.
            pdList = New List(Of c印刷_Cell)
            PrintDataListOfList.Add(pdList)
            Me.ThisBlockPdList.Add(pdList)
            RefTop = 0
            Call PrintHeader(printWidth, pdList, RefTop, Me.ThisBlockPdList.Count)
        End If
        Dim C1 As New c印刷_Cell
        pdList.Add(C1)
        With C1
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .Text1 = "寝たきり度（該当するものに○）"
            .top = RefTop
            .width = 800
            .height = 40
            .NoFrame = False
        End With
        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.右, 1)
        ' The copied cell still has the label's width, so printWidth minus that width gives a
        ' frame that reaches the right margin. With a printWidth of 1800, the frame is 1000 wide.
        C1.width = printWidth - C1.width
        ' RefTop moves below the row here, and the option cells placed afterwards do not change
        ' it.
        RefTop = C1.top + C1.height
        ' The option cells start at the frame's left edge and are 80 wide each, so the eight
        ' labels take up 640 of the frame.
        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.同位置, 1)
        With C1
            .NoFrame = True
            .width = 80
            .height = 40
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .Text1 = "J1"
            If Me.寝たきり度 = "J1" Then
                .WithCircle = 20
            End If
        End With

        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.右, 1)
        With C1
            .Text1 = "J2"
            If Me.寝たきり度 = "J2" Then
                .WithCircle = 20
            End If
        End With

        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.右, 1)
        With C1
            .Text1 = "A1"
            If Me.寝たきり度 = "A1" Then
                .WithCircle = 20
            End If
        End With

        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.右, 1)
        With C1
            .Text1 = "A2"
            If Me.寝たきり度 = "A2" Then
                .WithCircle = 20
            End If
        End With

        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.右, 1)
        With C1
            .Text1 = "B1"
            If Me.寝たきり度 = "B1" Then
                .WithCircle = 20
            End If
        End With

        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.右, 1)
        With C1
            .Text1 = "B2"
            If Me.寝たきり度 = "B2" Then
                .WithCircle = 20
            End If
        End With

        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.右, 1)
        With C1
            .Text1 = "C1"
            If Me.寝たきり度 = "C1" Then
                .WithCircle = 20
            End If
        End With

        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.右, 1)
        With C1
            .Text1 = "C2"
            If Me.寝たきり度 = "C2" Then
                .WithCircle = 20
            End If
        End With

    End Sub

    ''' <summary>
    ''' Draws the ADL table: a title bar, then two pairs of label and option columns with three rows
    ''' each. 移動, 排泄 and 更衣 are on the left; 食事, 入浴 and 整容 are on the right.
    ''' </summary>
    Private Sub Print日常生活活動の状況(ByVal printWidth As Integer, ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer)
        If RefTop > 2440 Then
            pdList = New List(Of c印刷_Cell)
            PrintDataListOfList.Add(pdList)
            Me.ThisBlockPdList.Add(pdList)
            RefTop = 0
            Call PrintHeader(printWidth, pdList, RefTop, Me.ThisBlockPdList.Count)
        End If

        Dim C1 As New c印刷_Cell
        pdList.Add(C1)
        Dim C2 As c印刷_Cell
        With C1
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .Text1 = "日常生活活動（ＡＤＬ）の状況（該当するものに○）"
            .top = RefTop
            .width = printWidth
            .height = 40
            .NoFrame = False
        End With

        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.下, 1)
        With C1
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .Text1 = "移　　動"
            .width = 300
        End With
        ' C2 remembers the 移動 label, so the option column can be started to its right.
        C2 = C1

        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.下, 1)
        With C1
            .Text1 = "排　　泄"
        End With
        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.下, 1)
        With C1
            .Text1 = "更　　衣"
        End With

        C2 = C2.CellCopy(C2, pdList, en.印刷セル_コピー方向.右, 1)
        ' C1 is set to the first option cell, so the second label column can later be placed to
        ' the right of the option column.
        C1 = C2
        With C2
            ' Each option column gets half of the width left after the two 300-wide label columns.
            ' With a printWidth of 1800, that is (1800 - 600) / 2 = 600.
            .width = (printWidth - 600) / 2
        End With

        ' PrintSetADL receives C2 ByVal, so afterwards C2 still points at the row's first cell,
        ' and the next row is copied down from it.
        PrintSetADL(C2, pdList, ADL_移動)
        C2 = C2.CellCopy(C2, pdList, en.印刷セル_コピー方向.下, 1)
        PrintSetADL(C2, pdList, ADL_排泄)
        C2 = C2.CellCopy(C2, pdList, en.印刷セル_コピー方向.下, 1)
        PrintSetADL(C2, pdList, ADL_更衣)

        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.右, 1)
        With C1
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .Text1 = "食　　事"
            .width = 300
        End With
        C2 = C1

        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.下, 1)
        With C1
            .Text1 = "入　　浴"
        End With
        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.下, 1)
        With C1
            .Text1 = "整　　容"
        End With

        C2 = C2.CellCopy(C2, pdList, en.印刷セル_コピー方向.右, 1)
        With C2
            .width = (printWidth - 600) / 2
        End With

        PrintSetADL(C2, pdList, ADL_食事)
        C2 = C2.CellCopy(C2, pdList, en.印刷セル_コピー方向.下, 1)
        PrintSetADL(C2, pdList, ADL_入浴)
        C2 = C2.CellCopy(C2, pdList, en.印刷セル_コピー方向.下, 1)
        PrintSetADL(C2, pdList, ADL_整容)

        ' RefTop moves below the 整容 label, which is the last row of the right column.
        RefTop = C1.top + C1.height

    End Sub

    ''' <summary>
    ''' Draws the three choices 自立, 一部介助 and 全面介助 separated by dots, and circles the one equal to
    ''' Str. A value that matches none of them circles nothing. Each choice is 150 wide and each dot
    ''' 40, 530 in total.
    ''' </summary>
    Private Sub PrintSetADL(ByVal pCell As c印刷_Cell, ByRef pdList As List(Of c印刷_Cell), ByVal Str As String)

        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pCell
            .NoFrame = True
            .width = 150
            .Text1 = "自立"
            If Str = .Text1 Then
                .WithCircle = 20
            End If
        End With

        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .width = 40
            .Text1 = "・"
        End With

        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .width = 150
            .Text1 = "一部介助"
            If Str = .Text1 Then
                .WithCircle = 20
            End If
        End With

        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .width = 40
            .Text1 = "・"
        End With

        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .width = 150
            .Text1 = "全面介助"
            If Str = .Text1 Then
                .WithCircle = 20
            End If
        End With

    End Sub

    ''' <summary>
    ''' Same layout as Print寝たきり度, using the dementia scale labels and a page-break limit of 2320.
    ''' </summary>
    Private Sub Print日常生活自立度(ByVal printWidth As Integer, ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer)

        If RefTop > 2320 Then
            pdList = New List(Of c印刷_Cell)
            PrintDataListOfList.Add(pdList)
            Me.ThisBlockPdList.Add(pdList)
            RefTop = 0
            Call PrintHeader(printWidth, pdList, RefTop, Me.ThisBlockPdList.Count)
        End If

        Dim C1 As New c印刷_Cell
        pdList.Add(C1)
        With C1
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .Text1 = "認知症老人の日常生活自立度（該当するものに○）"
            .top = RefTop
            .width = 800
            .height = 40
            .NoFrame = False
        End With

        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.右, 1)
        C1.width = printWidth - C1.width
        RefTop = C1.top + C1.height
        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.同位置, 1)
        With C1
            .NoFrame = True
            .width = 80
            .height = 40
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .Text1 = "正常"
            If Me.日常生活自立度 = "正常" Then
                .WithCircle = 20
            End If
        End With

        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.右, 1)
        With C1
            .Text1 = "Ⅰ"
            If Me.日常生活自立度 = "Ⅰ" Then
                .WithCircle = 20
            End If
        End With
        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.右, 1)
        With C1
            .Text1 = "Ⅱa"
            If Me.日常生活自立度 = "Ⅱa" Then
                .WithCircle = 20
            End If
        End With
        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.右, 1)
        With C1
            .Text1 = "Ⅱb"
            If Me.日常生活自立度 = "Ⅱb" Then
                .WithCircle = 20
            End If
        End With
        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.右, 1)
        With C1
            .Text1 = "Ⅲa"
            If Me.日常生活自立度 = "Ⅲa" Then
                .WithCircle = 20
            End If
        End With
        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.右, 1)
        With C1
            .Text1 = "Ⅲb"
            If Me.日常生活自立度 = "Ⅲb" Then
                .WithCircle = 20
            End If
        End With
        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.右, 1)
        With C1
            .Text1 = "Ⅳ"
            If Me.日常生活自立度 = "Ⅳ" Then
                .WithCircle = 20
            End If
        End With
        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.右, 1)
        With C1
            .Text1 = "Ｍ"
            If Me.日常生活自立度 = "Ｍ" Then
                .WithCircle = 20
            End If
        End With

    End Sub

    Private Sub Print要介護度(ByVal printWidth As Integer, ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer)

        If RefTop > 2560 Then
            pdList = New List(Of c印刷_Cell)
            PrintDataListOfList.Add(pdList)
            Me.ThisBlockPdList.Add(pdList)
            RefTop = 0
            Call PrintHeader(printWidth, pdList, RefTop, Me.ThisBlockPdList.Count)
        End If

        Dim C1 As New c印刷_Cell
        pdList.Add(C1)
        With C1
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .Text1 = "要 介 護 度"
            .top = RefTop
            .width = 420
            .height = 40
            .NoFrame = False
        End With

        RefTop = C1.top + C1.height
        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.右, 1)
        With C1
            .width = printWidth - 420
        End With
        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.同位置, 1)
        With C1
            .NoFrame = True
            .Text1 = "申請無し"
            .width = 250
            ' This circle test compares against the cell's own label, so 要介護度 must be exactly 申請無し
            ' or 該当無し.
            If Me.要介護度 = .Text1 Then
                .WithCircle = 20
            End If
        End With

        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.右, 1)
        With C1
            .Text1 = "該当無し"
            If Me.要介護度 = .Text1 Then
                .WithCircle = 20
            End If
        End With

        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.右, 1)
        With C1
            .Text1 = "要支援（"
            .width = 200
        End With

        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.右, 1)
        With C1
            .Text1 = "１"
            .width = 40
            If Me.要介護度 = "要支援１" Then
                .WithCircle = 20
            End If
        End With

        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.右, 1)
        With C1
            .Text1 = "２"
            .width = 40
            If Me.要介護度 = "要支援２" Then
                .WithCircle = 20
            End If
        End With

        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.右, 1)
        With C1
            .Text1 = "　）"
        End With

        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.右, 1)
        With C1
            .Text1 = "要介護（"
            .width = 200
        End With

        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.右, 1)
        With C1
            .Text1 = "１"
            .width = 40
            If Me.要介護度 = "要介護１" Then
                .WithCircle = 20
            End If
        End With

        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.右, 1)
        With C1
            .Text1 = "２"
            .width = 40
            If Me.要介護度 = "要介護２" Then
                .WithCircle = 20
            End If
        End With

        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.右, 1)
        With C1
            .Text1 = "３"
            .width = 40
            If Me.要介護度 = "要介護３" Then
                .WithCircle = 20
            End If
        End With

        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.右, 1)
        With C1
            .Text1 = "４"
            .width = 40
            If Me.要介護度 = "要介護４" Then
                .WithCircle = 20
            End If
        End With

        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.右, 1)
        With C1
            .Text1 = "５"
            .width = 40
            If Me.要介護度 = "要介護５" Then
                .WithCircle = 20
            End If
        End With

        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.右, 1)
        With C1
            .Text1 = "　）"
            .width = 40
        End With
    End Sub

    ''' <summary>
    ''' Draws the mobility box: a 200-high frame, its title, and three rows, each with a label and
    ''' three checkbox options.
    ''' </summary>
    Private Sub Print移動(ByVal printWidth As Integer, ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer)
        If RefTop > 2480 Then
            pdList = New List(Of c印刷_Cell)
            PrintDataListOfList.Add(pdList)
            Me.ThisBlockPdList.Add(pdList)
            RefTop = 0
            Call PrintHeader(printWidth, pdList, RefTop, Me.ThisBlockPdList.Count)
        End If

        Dim C1 As New c印刷_Cell
        pdList.Add(C1)
        Dim C2 As c印刷_Cell
        With C1
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .Text1 = ""
            .top = RefTop
            .width = printWidth
            .height = 200
            .NoFrame = False
        End With
        ' RefTop is set to the frame bottom right away, so the inner rows do not affect where the
        ' next section starts.
        RefTop = C1.top + C1.height
        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.同位置, 1)
        With C1
            .NoFrame = True
            .Text1 = "移動"
            .height = 50
        End With

        '1行目
        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.下, 1)
        With C1
            .left = .left + 100
            .FontName = "ＭＳ 明朝"
            .Text1 = "屋外歩行"
            .width = 500
        End With
        ' C2 keeps the row's label cell. The next row is copied down from it so that all labels
        ' stay in one column.
        C2 = C1

        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.右, 1)
        With C1
            .Text1 = "自立"
            ' Codes 1, 2 and 3 select the first, second and third option. ■ marks the selected
            ' option and □ marks the others.
            If Me.移動_屋外歩行 = "1" Then
                .Text1 = "■" & .Text1
            Else
                .Text1 = "□" & .Text1
            End If
            .width = 300
        End With

        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.右, 1)
        With C1
            .Text1 = "介助があればしている"
            If Me.移動_屋外歩行 = "2" Then
                .Text1 = "■" & .Text1
            Else
                .Text1 = "□" & .Text1
            End If
            .width = 400
        End With

        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.右, 1)
        With C1
            .Text1 = "していない"
            If Me.移動_屋外歩行 = "3" Then
                .Text1 = "■" & .Text1
            Else
                .Text1 = "□" & .Text1
            End If
        End With

        '2行目
        C1 = C2.CellCopy(C2, pdList, en.印刷セル_コピー方向.下, 1)
        With C1
            .Text1 = "車いすの使用"
        End With
        C2 = C1

        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.右, 1)
        With C1
            .Text1 = "用いていない"
            If Me.移動_車いすの使用 = "1" Then
                .Text1 = "■" & .Text1
            Else
                .Text1 = "□" & .Text1
            End If
            .width = 300
        End With

        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.右, 1)
        With C1
            .Text1 = "主に自分で操作している"
            If Me.移動_車いすの使用 = "2" Then
                .Text1 = "■" & .Text1
            Else
                .Text1 = "□" & .Text1
            End If
            .width = 400
        End With

        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.右, 1)
        With C1
            .Text1 = "主に他人が操作している"
            If Me.移動_車いすの使用 = "3" Then
                .Text1 = "■" & .Text1
            Else
                .Text1 = "□" & .Text1
            End If
        End With

        '3行目
        C1 = C2.CellCopy(C2, pdList, en.印刷セル_コピー方向.下, 1)
        With C1
            .Text1 = "歩行補助具・装具の使用（複数選択可）"
            ' Moving this label to left 0 and widening it by 100 keeps its right edge where the
            ' indented labels end (100 + 500 = 0 + 600) when the frame starts at 0, so the boxes
            ' stay aligned.
            .left = 0
            .width = .width + 100
        End With
        C2 = C1

        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.右, 1)
        With C1
            .Text1 = "用いていない"
            ' The brace flags are tested separately, so any of the three boxes can be checked
            ' together.
            If Me.移動_装具使用_ない = True Then
                .Text1 = "■" & .Text1
            Else
                .Text1 = "□" & .Text1
            End If
            .width = 300
        End With

        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.右, 1)
        With C1
            .Text1 = "屋外で使用"
            If Me.移動_装具使用_屋外 Then
                .Text1 = "■" & .Text1
            Else
                .Text1 = "□" & .Text1
            End If
            .width = 400
        End With

        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.右, 1)
        With C1
            .Text1 = "屋内で使用"
            If Me.移動_装具使用_屋内 Then
                .Text1 = "■" & .Text1
            Else
                .Text1 = "□" & .Text1
            End If
        End With

    End Sub

    ''' <summary>
    ''' Same frame-and-rows pattern as Print移動, for eating, nutrition state and the nutrition note.
    ''' </summary>
    Private Sub Print栄養食生活(ByVal printWidth As Integer, ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer)
        If RefTop > 2480 Then
            pdList = New List(Of c印刷_Cell)
            PrintDataListOfList.Add(pdList)
            Me.ThisBlockPdList.Add(pdList)
            RefTop = 0
            Call PrintHeader(printWidth, pdList, RefTop, Me.ThisBlockPdList.Count)
        End If

        Dim C1 As New c印刷_Cell
        pdList.Add(C1)
        Dim C2 As c印刷_Cell
        With C1
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .Text1 = ""
            .top = RefTop
            .width = printWidth
            .height = 200
            .NoFrame = False
        End With
        RefTop = C1.top + C1.height
        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.同位置, 1)
        With C1
            .NoFrame = True
            .Text1 = "栄養・食生活"
            .height = 50
        End With

        '1行目
        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.下, 1)
        With C1
            .left = .left + 100
            .FontName = "ＭＳ 明朝"
            .Text1 = "食事行為"
            .width = 500
        End With
        C2 = C1

        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.右, 1)
        With C1
            .Text1 = "自立ないし何とか自分で食べられる"
            If Me.栄養_食事行為 = "1" Then
                .Text1 = "■" & .Text1
            Else
                .Text1 = "□" & .Text1
            End If
            .width = 800
        End With

        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.右, 1)
        With C1
            .Text1 = "全面介助"
            If Me.栄養_食事行為 = "2" Then
                .Text1 = "■" & .Text1
            Else
                .Text1 = "□" & .Text1
            End If
        End With

        '2行目
        C1 = C2.CellCopy(C2, pdList, en.印刷セル_コピー方向.下, 1)
        With C1
            .Text1 = "現在の栄養状態"
        End With
        C2 = C1

        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.右, 1)
        With C1
            .Text1 = "良好"
            If Me.栄養_栄養状態 = "1" Then
                .Text1 = "■" & .Text1
            Else
                .Text1 = "□" & .Text1
            End If
            .width = 800
        End With

        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.右, 1)
        With C1
            .Text1 = "不良"
            If Me.栄養_栄養状態 = "2" Then
                .Text1 = "■" & .Text1
            Else
                .Text1 = "□" & .Text1
            End If
        End With

        '3行目
        C1 = C2.CellCopy(C2, pdList, en.印刷セル_コピー方向.下, 1)
        With C1
            .left = 0
            ' The bracket is padded with 82 spaces, and the note is overlaid 470 to the right of
            ' the line start so it prints inside the bracket.
            .Text1 = "→　栄養・食生活上の留意点（" & Space(82) & "）"
        End With

        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.同位置, 1)
        With C1
            .left = .left + 470
            .Text1 = Me.栄養_留意点
        End With

    End Sub

    ''' <summary>
    ''' Draws the condition checklist inside a 200-high frame: two rows of checkboxes, followed by
    ''' the 対処方針 text line.
    ''' </summary>
    Private Sub Print対処方針(ByVal printWidth As Integer, ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer)

        If RefTop > 2480 Then
            pdList = New List(Of c印刷_Cell)
            PrintDataListOfList.Add(pdList)
            Me.ThisBlockPdList.Add(pdList)
            RefTop = 0
            Call PrintHeader(printWidth, pdList, RefTop, Me.ThisBlockPdList.Count)
        End If

        Dim C1 As New c印刷_Cell
        pdList.Add(C1)
        Dim C2 As c印刷_Cell
        With C1
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .Text1 = ""
            .top = RefTop
            .width = printWidth
            .height = 200
            .NoFrame = False
        End With
        RefTop = C1.top + C1.height
        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.同位置, 1)
        With C1
            .NoFrame = True
            .Text1 = "現在あるかまたは今後発生の可能性の高い状態とその対処方針"
            .height = 50
        End With

        '1行目
        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.下, 1)
        With C1
            ' Rows are indented by 50. C2 keeps each row's first box so the second row lines up
            ' under the first.
            .left = .left + 50
            .FontName = "ＭＳ 明朝"
            .Text1 = "尿失禁"
            If Me.対処方針_尿失禁 = True Then
                .Text1 = "■" & .Text1
            Else
                .Text1 = "□" & .Text1
            End If
            .width = 160
        End With
        C2 = C1

        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.右, 1)
        With C1
            .Text1 = "転倒・骨折"
            If Me.対処方針_転倒骨折 = True Then
                .Text1 = "■" & .Text1
            Else
                .Text1 = "□" & .Text1
            End If
            .width = 240
        End With

        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.右, 1)
        With C1
            .Text1 = "移動能力の低下"
            If Me.対処方針_移動能力低下 = True Then
                .Text1 = "■" & .Text1
            Else
                .Text1 = "□" & .Text1
            End If
            .width = 300
        End With

        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.右, 1)
        With C1
            .Text1 = "褥瘡"
            If Me.対処方針_褥瘡 = True Then
                .Text1 = "■" & .Text1
            Else
                .Text1 = "□" & .Text1
            End If
            .width = 120
        End With

        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.右, 1)
        With C1
            .Text1 = "心肺機能の低下"
            If Me.対処方針_心肺機能低下 = True Then
                .Text1 = "■" & .Text1
            Else
                .Text1 = "□" & .Text1
            End If
            .width = 280
        End With

        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.右, 1)
        With C1
            .Text1 = "閉じこもり"
            If Me.対処方針_閉じこもり = True Then
                .Text1 = "■" & .Text1
            Else
                .Text1 = "□" & .Text1
            End If
            .width = 240
        End With

        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.右, 1)
        With C1
            .Text1 = "意欲低下"
            If Me.対処方針_意欲低下 = True Then
                .Text1 = "■" & .Text1
            Else
                .Text1 = "□" & .Text1
            End If
            .width = 200
        End With

        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.右, 1)
        With C1
            .Text1 = "徘徊"
            If Me.対処方針_徘徊 = True Then
                .Text1 = "■" & .Text1
            Else
                .Text1 = "□" & .Text1
            End If
        End With

        '2行目
        C1 = C2.CellCopy(C2, pdList, en.印刷セル_コピー方向.下, 1)
        With C1
            .Text1 = "低栄養"
            If Me.対処方針_低栄養 = True Then
                .Text1 = "■" & .Text1
            Else
                .Text1 = "□" & .Text1
            End If
            .width = 160
        End With
        C2 = C1

        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.右, 1)
        With C1
            .Text1 = "摂食・嚥下機能低下"
            If Me.対処方針_摂食嚥下機能低下 = True Then
                .Text1 = "■" & .Text1
            Else
                .Text1 = "□" & .Text1
            End If
            .width = 360
        End With

        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.右, 1)
        With C1
            .Text1 = "脱水"
            If Me.対処方針_脱水 = True Then
                .Text1 = "■" & .Text1
            Else
                .Text1 = "□" & .Text1
            End If
            .width = 120
        End With

        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.右, 1)
        With C1
            .Text1 = "易感染症"
            If Me.対処方針_易感染症 = True Then
                .Text1 = "■" & .Text1
            Else
                .Text1 = "□" & .Text1
            End If
            .width = 200
        End With

        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.右, 1)
        With C1
            .Text1 = "がん等による疼痛"
            If Me.対処方針_がん等による疼痛 = True Then
                .Text1 = "■" & .Text1
            Else
                .Text1 = "□" & .Text1
            End If
            .width = 300
        End With

        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.右, 1)
        With C1
            .Text1 = "その他"
            If Me.対処方針_その他 = True Then
                .Text1 = "■" & .Text1
            Else
                .Text1 = "□" & .Text1
            End If
            .width = 120
        End With

        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.右, 1)
        With C1
            ' The その他 detail is overlaid 40 in from the start of this bracket padded with 21
            ' spaces.
            .Text1 = "（" & Space(21) & "）"
        End With

        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.同位置, 1)
        With C1
            .left = .left + 40
            .Text1 = Me.対処方針_その他内容
        End With

        '3行目
        C1 = C2.CellCopy(C2, pdList, en.印刷セル_コピー方向.下, 1)
        With C1
            .left = 0
            ' The policy text is overlaid 230 to the right, inside a bracket padded with 96
            ' spaces, on a line that starts at 0.
            .Text1 = "→　対処方針（" & Space(96) & "）"
        End With

        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.同位置, 1)
        With C1
            .left = .left + 230
            .Text1 = Me.対処方針_文章
        End With

    End Sub

    ''' <summary>
    ''' Draws the outlook box: a 100-high frame with the title and three checkboxes selected by the
    ''' codes 1, 2 and 3.
    ''' </summary>
    Private Sub Print改善の見通し(ByVal printWidth As Integer, ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer)

        If RefTop > 2480 Then
            pdList = New List(Of c印刷_Cell)
            PrintDataListOfList.Add(pdList)
            Me.ThisBlockPdList.Add(pdList)
            RefTop = 0
            Call PrintHeader(printWidth, pdList, RefTop, Me.ThisBlockPdList.Count)
        End If

        Dim C1 As New c印刷_Cell
        pdList.Add(C1)
        With C1
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .Text1 = ""
            .top = RefTop
            .width = printWidth
            .height = 100
            .NoFrame = False
        End With

        RefTop = C1.top + C1.height
        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.同位置, 1)
        With C1
            .NoFrame = True
            .Text1 = "サービス利用による生活機能の維持・改善の見通し"
            .height = 50
        End With

        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.下, 1)
        With C1
            .left = .left + 200
            .FontName = "ＭＳ 明朝"
            .Text1 = "期待できる"
            If Me.改善の見通し = "1" Then
                .Text1 = "■" & .Text1
            Else
                .Text1 = "□" & .Text1
            End If
            .width = 400
        End With

        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.右, 1)
        With C1
            .Text1 = "期待できない"
            If Me.改善の見通し = "2" Then
                .Text1 = "■" & .Text1
            Else
                .Text1 = "□" & .Text1
            End If
        End With

        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.右, 1)
        With C1
            .Text1 = "不明"
            If Me.改善の見通し = "3" Then
                .Text1 = "■" & .Text1
            Else
                .Text1 = "□" & .Text1
            End If
        End With

    End Sub

    ''' <summary>
    ''' Draws the medical management box: three rows of 400-wide checkboxes starting 200 in, with
    ''' the その他 detail overlaid in a bracket at the end of the third row.
    ''' </summary>
    Private Sub Print医学的管理の必要性(ByVal printWidth As Integer, ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer)

        If RefTop > 2480 Then
            pdList = New List(Of c印刷_Cell)
            PrintDataListOfList.Add(pdList)
            Me.ThisBlockPdList.Add(pdList)
            RefTop = 0
            Call PrintHeader(printWidth, pdList, RefTop, Me.ThisBlockPdList.Count)
        End If

        Dim C1 As New c印刷_Cell
        pdList.Add(C1)
        Dim C2 As c印刷_Cell
        With C1
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .Text1 = ""
            .top = RefTop
            .width = printWidth
            .height = 200
            .NoFrame = False
        End With

        RefTop = C1.top + C1.height
        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.同位置, 1)
        With C1
            .NoFrame = True
            .Text1 = "医学的管理の必要性"
            .height = 50
        End With

        '1行目
        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.下, 1)
        With C1
            .FontName = "ＭＳ 明朝"
            .Text1 = "訪問診療"
            If Me.医学的管理_訪問診療 = True Then
                .Text1 = "■" & .Text1
            Else
                .Text1 = "□" & .Text1
            End If
            .width = 400
            ' The 200 indent is set on the first box. Later rows are copied down from C2, so they
            ' share this left edge.
            .left = .left + 200
        End With
        C2 = C1

        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.右, 1)
        With C1
            .Text1 = "訪問看護"
            If Me.医学的管理_訪問看護 = True Then
                .Text1 = "■" & .Text1
            Else
                .Text1 = "□" & .Text1
            End If
        End With

        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.右, 1)
        With C1
            .Text1 = "訪問歯科診療"
            If Me.医学的管理_訪問歯科診療 = True Then
                .Text1 = "■" & .Text1
            Else
                .Text1 = "□" & .Text1
            End If
        End With

        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.右, 1)
        With C1
            .Text1 = "訪問薬剤管理指導"
            If Me.医学的管理_訪問薬剤管理指導 = True Then
                .Text1 = "■" & .Text1
            Else
                .Text1 = "□" & .Text1
            End If
        End With

        '2行目
        C1 = C2.CellCopy(C2, pdList, en.印刷セル_コピー方向.下, 1)
        With C1
            .Text1 = "訪問リハビリテーション"
            If Me.医学的管理_訪問リハビリ = True Then
                .Text1 = "■" & .Text1
            Else
                .Text1 = "□" & .Text1
            End If
        End With
        C2 = C1

        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.右, 1)
        With C1
            .Text1 = "短期入所療養介護"
            If Me.医学的管理_短期入所療養介護 = True Then
                .Text1 = "■" & .Text1
            Else
                .Text1 = "□" & .Text1
            End If
        End With

        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.右, 1)
        With C1
            .Text1 = "訪問歯科衛生指導"
            If Me.医学的管理_訪問歯科衛生指導 = True Then
                .Text1 = "■" & .Text1
            Else
                .Text1 = "□" & .Text1
            End If
        End With

        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.右, 1)
        With C1
            .Text1 = "訪問栄養食事指導"
            If Me.医学的管理_栄養食事指導 = True Then
                .Text1 = "■" & .Text1
            Else
                .Text1 = "□" & .Text1
            End If
        End With

        '3行目
        C1 = C2.CellCopy(C2, pdList, en.印刷セル_コピー方向.下, 1)
        With C1
            .Text1 = "通所リハビリテーション"
            If Me.医学的管理_通所リハ = True Then
                .Text1 = "■" & .Text1
            Else
                .Text1 = "□" & .Text1
            End If
        End With

        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.右, 1)
        With C1
            .Text1 = "その他の医療系サービス"
            If Me.医学的管理_その他 = True Then
                .Text1 = "■" & .Text1
            Else
                .Text1 = "□" & .Text1
            End If
        End With

        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.右, 1)
        With C1
            .Text1 = "（" & Space(41) & "）"
        End With

        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.同位置, 1)
        With C1
            .left = .left + 40
            .Text1 = Me.医学的管理_その他_内容
        End With

    End Sub

    ''' <summary>
    ''' Draws the care services box: a 420-wide label cell and a frame holding two rows of box and
    ''' label pairs.
    ''' </summary>
    Private Sub Print介護サービス(ByVal printWidth As Integer, ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer)

        If RefTop > 2480 Then
            pdList = New List(Of c印刷_Cell)
            PrintDataListOfList.Add(pdList)
            Me.ThisBlockPdList.Add(pdList)
            RefTop = 0
            Call PrintHeader(printWidth, pdList, RefTop, Me.ThisBlockPdList.Count)
        End If

        Dim C1 As New c印刷_Cell
        pdList.Add(C1)
        Dim C2 As c印刷_Cell
        With C1
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .Text1 = "必要な介護サービス"
            .top = RefTop
            .width = 420
            .height = 80
            .NoFrame = False
        End With

        RefTop = C1.top + C1.height
        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.右, 1)
        With C1
            .width = printWidth - 420
        End With
        ' The first box and the その他 row below it are drawn before the rest of the first row. C2
        ' keeps that first box so the row can be resumed to its right.
        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.同位置, 1)
        With C1
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = True
            .height = 40
            .width = 40
            .left = .left + 50
            If Me.介護サービス_訪問介護 Then
                .Text1 = "■"
            Else
                .Text1 = "□"
            End If
        End With
        C2 = C1

        '2行目
        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.下, 1)
        With C1
            If Me.介護サービス_その他 Then
                .Text1 = "■"
            Else
                .Text1 = "□"
            End If
        End With

        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.右, 1)
        With C1
            .Text1 = "その他"
            .width = 100
        End With

        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.右, 1)
        With C1
            .Text1 = "（" & Space(36) & "）"
        End With

        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.同位置, 1)
        With C1
            .left = .left + 40
            .Text1 = Me.介護サービス_その他_内容
        End With

        '1行目
        C1 = C2.CellCopy(C2, pdList, en.印刷セル_コピー方向.右, 1)
        With C1
            .width = 240
            .Text1 = "訪問介護"
        End With

        ' Each box is followed by its own label to the right. 訪問入浴介護, 通所介護, 福祉用具貸与 and 不要 continue
        ' the first row after 訪問介護.
        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.右, 1)
        With C1
            .width = 40
            If Me.介護サービス_訪問入浴介護 Then
                .Text1 = "■"
            Else
                .Text1 = "□"
            End If
        End With

        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.右, 1)
        With C1
            .width = 240
            .Text1 = "訪問入浴介護"
        End With

        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.右, 1)
        With C1
            .width = 40
            If Me.介護サービス_通所介護 Then
                .Text1 = "■"
            Else
                .Text1 = "□"
            End If
        End With

        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.右, 1)
        With C1
            .width = 240
            .Text1 = "通所介護"
        End With

        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.右, 1)
        With C1
            .width = 40
            If Me.介護サービス_福祉用具貸与 Then
                .Text1 = "■"
            Else
                .Text1 = "□"
            End If
        End With

        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.右, 1)
        With C1
            .width = 240
            .Text1 = "福祉用具貸与"
        End With

        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.右, 1)
        With C1
            .width = 40
            If Me.介護サービス_不要 Then
                .Text1 = "■"
            Else
                .Text1 = "□"
            End If
        End With

        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.右, 1)
        With C1
            .width = 240
            .Text1 = "不要"
        End With

    End Sub

    ''' <summary>
    ''' Draws only the full-width heading bar for the 留意事項 rows and moves RefTop below it. The
    ''' page-break limit here is 2560.
    ''' </summary>
    Private Sub Print留意事項タイトル(ByVal printWidth As Integer, ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer)

        If RefTop > 2560 Then
            pdList = New List(Of c印刷_Cell)
            PrintDataListOfList.Add(pdList)
            Me.ThisBlockPdList.Add(pdList)
            RefTop = 0
            Call PrintHeader(printWidth, pdList, RefTop, Me.ThisBlockPdList.Count)
        End If

        Dim C1 As New c印刷_Cell
        pdList.Add(C1)
        With C1
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .Text1 = "介護サービス（入浴サービス、訪問介護等）における医学的観点からの留意事項"
            .top = RefTop
            .width = printWidth
            .height = 40
            .NoFrame = False
        End With

        RefTop = C1.top + C1.height

    End Sub

    ''' <summary>
    ''' Draws the nursing need box. The left side shows 看護 with 有 circled and the monthly count. The
    ''' right side has boxes for 自立, 見守り and 介助 with the assistance items circled, plus a second row
    ''' for その他.
    ''' </summary>
    Private Sub Print看護必要度(ByVal printWidth As Integer, ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer)

        If RefTop > 2520 Then
            pdList = New List(Of c印刷_Cell)
            PrintDataListOfList.Add(pdList)
            Me.ThisBlockPdList.Add(pdList)
            RefTop = 0
            Call PrintHeader(printWidth, pdList, RefTop, Me.ThisBlockPdList.Count)
        End If

        Dim C1 As New c印刷_Cell
        pdList.Add(C1)
        Dim C2 As c印刷_Cell
        With C1
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .top = RefTop
            .width = 420
            .height = 80
            .NoFrame = False
        End With

        ' C2 keeps the left label cell, so the left column can be filled after the right frame is
        ' made.
        C2 = C1
        RefTop = C1.top + C1.height
        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.右, 1)
        With C1
            .width = printWidth - 420
        End With

        '左欄
        C2 = C2.CellCopy(C2, pdList, en.印刷セル_コピー方向.同位置, 1)
        With C2
            .NoFrame = True
            .height = 40
            .width = 420
            .Text1 = "看護(訪問看護)必要度"
        End With

        C2 = C2.CellCopy(C2, pdList, en.印刷セル_コピー方向.下, 1)
        With C2
            .Text1 = "看護"
            .width = 100
        End With

        C2 = C2.CellCopy(C2, pdList, en.印刷セル_コピー方向.右, 1)
        With C2
            .Text1 = "有"
            .width = 40
            If Me.看護有 Then
                .WithCircle = 20
            End If
        End With

        C2 = C2.CellCopy(C2, pdList, en.印刷セル_コピー方向.右, 1)
        With C2
            .width = 240
            .Text1 = "（月　　回程度）"
        End With

        C2 = C2.CellCopy(C2, pdList, en.印刷セル_コピー方向.同位置, 1)
        With C2
            .left = .left + 60
            .width = 40
            .Text1 = Me.看護回数
        End With

        '右欄
        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.同位置, 1)
        With C1
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = True
            .height = 40
            .width = 40
            .left = .left + 50
            If Me.必要度_自立 Then
                .Text1 = "■"
            Else
                .Text1 = "□"
            End If
        End With
        ' C2 keeps the 自立 box, and the その他 box is copied below it before the first row continues.
        C2 = C1

        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.下, 1)
        With C1
            If Me.必要度_その他 Then
                .Text1 = "■"
            Else
                .Text1 = "□"
            End If
        End With

        C2 = C2.CellCopy(C2, pdList, en.印刷セル_コピー方向.右, 1)
        ' C1 now points at the 自立 label, so 見守り and the rest of the first row continue to its
        ' right. C2 moves on down to the その他 row.
        C1 = C2
        With C2
            .width = 120
            .Text1 = "自立"
        End With

        C2 = C2.CellCopy(C2, pdList, en.印刷セル_コピー方向.下, 1)
        With C2
            .Text1 = "その他"
        End With

        C2 = C2.CellCopy(C2, pdList, en.印刷セル_コピー方向.右, 1)
        With C2
            .Text1 = "（" & Space(40) & "）"
        End With

        C2 = C2.CellCopy(C2, pdList, en.印刷セル_コピー方向.同位置, 1)
        With C2
            .left = .left + 60
            .Text1 = Me.必要度_その他_内容
        End With

        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.右, 1)
        With C1
            .width = 40
            If Me.必要度_見守り Then
                .Text1 = "■"
            Else
                .Text1 = "□"
            End If
        End With

        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.右, 1)
        With C1
            .width = 120
            .Text1 = "見守り"
        End With

        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.右, 1)
        With C1
            .width = 40
            If Me.必要度_介助 Then
                .Text1 = "■"
            Else
                .Text1 = "□"
            End If
        End With

        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.右, 1)
        With C1
            .width = 80
            .Text1 = "介助"
        End With

        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.右, 1)
        With C1
            .width = 60
            .Text1 = "（　"
        End With

        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.右, 1)
        With C1
            .width = 80
            .Text1 = "食事、"
            If Me.介助_食事 Then
                .WithCircle = 20
            End If
        End With

        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.右, 1)
        With C1
            .width = 80
            .Text1 = "排泄、"
            If Me.介助_排泄 Then
                .WithCircle = 20
            End If
        End With

        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.右, 1)
        With C1
            .width = 80
            .Text1 = "起居、"
            If Me.介助_起居 Then
                .WithCircle = 20
            End If
        End With

        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.右, 1)
        With C1
            .width = 80
            .Text1 = "入浴、"
            If Me.介助_入浴 Then
                .WithCircle = 20
            End If
        End With

        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.右, 1)
        With C1
            .width = 80
            .Text1 = "歩行　"
            If Me.介助_歩行 Then
                .WithCircle = 20
            End If
        End With

        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.右, 1)
        With C1
            .width = 40
            .Text1 = "）"
        End With

    End Sub

    ''' <summary>
    ''' Draws the consent box: the consent sentence from m初期値情報, underlined blanks for the patient
    ''' and family signatures, and a note below them.
    ''' </summary>
    Private Sub Print同意欄(ByVal printWidth As Integer, ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer)

        If RefTop > 2400 Then
            pdList = New List(Of c印刷_Cell)
            PrintDataListOfList.Add(pdList)
            Me.ThisBlockPdList.Add(pdList)
            RefTop = 0
            Call PrintHeader(printWidth, pdList, RefTop, Me.ThisBlockPdList.Count)
        End If

        Dim C1 As New c印刷_Cell
        pdList.Add(C1)
        Dim C2 As c印刷_Cell
        With C1
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .top = RefTop
            .width = printWidth
            .height = 200
            .NoFrame = False
        End With
        RefTop = C1.top + C1.height

        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.同位置, 1)
        With C1
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = True
            .height = 40
            .width = printWidth
            .Text1 = m初期値情報.居宅療養管理指導計画書_利用者同意欄文章
        End With

        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.下, 1)
        With C1
            ' Adds an extra gap of 40 above the signature line.
            .top = .top + 40
            .Text1 = "患者氏名"
            .width = 160
        End With
        C2 = C1

        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.右, 1)
        With C1
            .WithUnderLine = 1
            .Text1 = Space(36)
            .width = 640
        End With

        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.右, 1)
        With C1
            .Text1 = "家族氏名（代表者）"
            .width = 300
        End With

        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.右, 1)
        With C1
            .WithUnderLine = 1
            .Text1 = Space(34)
            .width = 600
        End With

        C2 = C2.CellCopy(C2, pdList, en.印刷セル_コピー方向.下, 1)
        With C2
            .top = .top + 40
            .Text1 = "※患者ご本人がサインできない場合は、家族氏名欄に記載してください。"
            .width = 300
        End With

    End Sub

    ''' <summary>
    ''' Prints the facility's name, postal code, address, telephone and fax from the service
    ''' provider record found through Get自社情報. The block starts 40 below RefTop and is indented 50,
    ''' and RefTop is not moved.
    ''' </summary>
    Private Sub Print病院情報(ByVal printWidth As Integer, ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer)
        If RefTop > 2440 Then
            pdList = New List(Of c印刷_Cell)
            PrintDataListOfList.Add(pdList)
            Me.ThisBlockPdList.Add(pdList)
            RefTop = 0
            Call PrintHeader(printWidth, pdList, RefTop, Me.ThisBlockPdList.Count)
        End If

        Dim 自社JigyosyoInf As cCashJigyosyo = Get_サービス事業所情報_PK_Key(Get自社情報().自己_PK_事業所_31)
        Dim C1 As New c印刷_Cell
        pdList.Add(C1)
        Dim C2 As c印刷_Cell
        With C1
            .NoFrame = True
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = False
            .Text1 = 自社JigyosyoInf.GetKobetuMeisyo(31)
            .top = RefTop + 40
            .left = 50
            .width = printWidth
            .height = 45
        End With

        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.下, 1)
        With C1
            .Text1 = "〒" & 自社JigyosyoInf.住所_郵便番号
            .width = 200
        End With

        C2 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.右, 1)
        With C2
            ' Left cuts the joined address to its first 40 characters, so a 45-character address
            ' loses its last 5.
            .Text1 = Left(自社JigyosyoInf.住所_都道府県 & 自社JigyosyoInf.住所_市区町村 & 自社JigyosyoInf.住所_その他 & 自社JigyosyoInf.住所_その他2, 40)
        End With

        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.下, 1)
        With C1
            .Text1 = "TEL:" & 自社JigyosyoInf.TEL
            .width = 350
        End With

        C1 = C1.CellCopy(C1, pdList, en.印刷セル_コピー方向.右, 1)
        With C1
            .Text1 = "FAX:" & 自社JigyosyoInf.FAX
        End With

    End Sub

    ''' <summary>
    ''' Builds a one-page explanation of the bedridden-level and dementia scales from fixed text.
    ''' The page is added directly to m印刷処理.PrintDataListOfList, without ThisBlockPdList and without
    ''' a footer.
    ''' </summary>
    Public Sub Print説明書(ByVal printWidth As Integer)
        Dim font_minti9 As String
        Dim Cell As c印刷_Cell
        Dim pdList As New List(Of c印刷_Cell)
        Dim Cell1 As c印刷_Cell

        font_minti9 = "ＭＳ 明朝"
        Cell = New c印刷_Cell
        pdList.Add(Cell)
        With Cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 13
            .FontBold = False
            .NoFrame = True
            .Text1 = "氏名　　　　　　　　　　様"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .width = 800
            .left = 0
            .top = 150
            .height = 80
            .WithUnderLine = 1
        End With

        ' The user's name is overlaid 150 into the underlined 氏名 line, so it sits between 氏名 and
        ' 様.
        Cell1 = Cell.CellCopy(Cell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With Cell1
            .FontName = font_minti9
            .Text1 = Get利用者情報(FK_利用者).simei
            .left = .left + 150
        End With

        Cell = Cell.CellCopy(Cell, pdList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .Text1 = "ご　家　族　様"
            .WithUnderLine = 1
        End With

        Cell = Cell.CellCopy(Cell, pdList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .FontName = font_minti9
            .Fontsize = 10
            .Text1 = "　在宅療養計画書の「寝たきり度」「認知症老人の日常生活自立度」についてご説明させて"
            .top = .top + 60
            .height = 40
        End With

        Cell = Cell.CellCopy(Cell, pdList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .Text1 = "いただきます。"
        End With

        '寝たきり度
        Cell = Cell.CellCopy(Cell, pdList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .top = .top + 40
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 12
            .Text1 = "■寝たきり度（障害老人の日常生活自立度判定基準）"
            .height = 80
        End With

        Cell = Cell.CellCopy(Cell, pdList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .FontName = font_minti9
            .Fontsize = 10
            .Text1 = "　厚生労働省が作成した基準で、介護職員や保健師などが、寝たきりの状態を把握するた"
            .height = 40
        End With

        Cell = Cell.CellCopy(Cell, pdList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .Text1 = "めの指標です。医療や介護で広く遣われております。"
        End With

        Cell = Cell.CellCopy(Cell, pdList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .top = .top + 40
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .Text1 = "ランクＪ　何らかの障害等を有するが、日常生活はほぼ自立しており独力で外出する"
            .height = 60
        End With

        Cell = Cell.CellCopy(Cell, pdList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .Text1 = "　Ｊ１"
            .width = 140
        End With

        ' Each rank code sits in a 140-wide cell with its description copied to the right. The
        ' second description is copied down from the first, so the descriptions stay in one
        ' column.
        Cell1 = Cell.CellCopy(Cell, pdList, en.印刷セル_コピー方向.右, 1)
        With Cell1
            .FontName = font_minti9
            .Text1 = "交通機関等を利用して外出する"
        End With

        Cell = Cell.CellCopy(Cell, pdList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .Text1 = "　Ｊ２"
        End With

        Cell1 = Cell1.CellCopy(Cell1, pdList, en.印刷セル_コピー方向.下, 1)
        With Cell1
            .FontName = font_minti9
            .Text1 = "隣近所へなら外出する"
        End With

        Cell = Cell.CellCopy(Cell, pdList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .Text1 = "ランクＡ　屋内での生活は概ね自立しているが、介助なしには外出しない"
            .height = 60
        End With

        Cell = Cell.CellCopy(Cell, pdList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .Text1 = "　Ａ１"
            .width = 140
        End With

        Cell1 = Cell.CellCopy(Cell, pdList, en.印刷セル_コピー方向.右, 1)
        With Cell1
            .FontName = font_minti9
            .Text1 = "日中はほとんどベットから離れて生活する"
        End With

        Cell = Cell.CellCopy(Cell, pdList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .Text1 = "　Ａ２"
        End With

        Cell1 = Cell1.CellCopy(Cell1, pdList, en.印刷セル_コピー方向.下, 1)
        With Cell1
            .FontName = font_minti9
            .Text1 = "日中も寝たり起きたりの生活をしている"
        End With

        Cell = Cell.CellCopy(Cell, pdList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .Text1 = "ランクＢ　屋内での生活は何らかの介助を要し、日中もベッド上での生活が主体で"
            .height = 60
        End With

        Cell = Cell.CellCopy(Cell, pdList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .Text1 = "　　　　　あるが座位を保つ"
        End With

        Cell = Cell.CellCopy(Cell, pdList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .Text1 = "　Ｂ１"
            .width = 140
        End With

        Cell1 = Cell.CellCopy(Cell, pdList, en.印刷セル_コピー方向.右, 1)
        With Cell1
            .FontName = font_minti9
            .Text1 = "介助なしで車椅子に移乗し、食事・排泄はベッドから離れて行う"
        End With

        Cell = Cell.CellCopy(Cell, pdList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .Text1 = "　Ｂ２"
        End With

        Cell1 = Cell1.CellCopy(Cell1, pdList, en.印刷セル_コピー方向.下, 1)
        With Cell1
            .FontName = font_minti9
            .Text1 = "介助により車椅子に移乗する"
        End With

        Cell = Cell.CellCopy(Cell, pdList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .Text1 = "ランクＣ　 一日中ベッド上で過ごし、排泄・食事・着替えにおいて介助を要する"
            .height = 60
        End With

        Cell = Cell.CellCopy(Cell, pdList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .Text1 = "　Ｃ１"
            .width = 140
        End With

        Cell1 = Cell.CellCopy(Cell, pdList, en.印刷セル_コピー方向.右, 1)
        With Cell1
            .FontName = font_minti9
            .Text1 = "自力で寝返りをうつ"
        End With

        Cell = Cell.CellCopy(Cell, pdList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .Text1 = "　Ｃ２"
        End With

        Cell1 = Cell1.CellCopy(Cell1, pdList, en.印刷セル_コピー方向.下, 1)
        With Cell1
            .FontName = font_minti9
            .Text1 = "自力で寝返りもうたない"
        End With

        '認知症老人の日常生活自立度
        Cell = Cell.CellCopy(Cell, pdList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 12
            .Text1 = "■認知症老人の日常生活自立度"
            ' A gap of 100 separates the dementia section from the bedridden-level section above
            ' it.
            .top = .top + 100
            .height = 80
        End With

        Cell = Cell.CellCopy(Cell, pdList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .top = .top + 20
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .Text1 = "Ⅰ"
            .height = 40
            .left = .left + 50
        End With

        Cell1 = Cell.CellCopy(Cell, pdList, en.印刷セル_コピー方向.右, 1)
        With Cell1
            .FontName = font_minti9
            .Text1 = "何らかの痴呆を有するが、日常生活は家庭内お呼び社会的にほぼ自立している。"
        End With

        Cell = Cell.CellCopy(Cell, pdList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .top = .top + 20
            .Text1 = "Ⅱa"
        End With

        Cell1 = Cell.CellCopy(Cell, pdList, en.印刷セル_コピー方向.右, 1)
        With Cell1
            .FontName = font_minti9
            .Text1 = "家庭外で、日常生活に支障を来すような症状・行動や意思疎通の困難さが多少見"
        End With
        Cell1 = Cell1.CellCopy(Cell1, pdList, en.印刷セル_コピー方向.下, 1)
        With Cell1
            .Text1 = "られても、誰かが注意していれば自立できる。"
        End With

        Cell = Cell.CellCopy(Cell, pdList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .top = .top + 60
            .Text1 = "Ⅱb"
        End With

        Cell1 = Cell.CellCopy(Cell, pdList, en.印刷セル_コピー方向.右, 1)
        With Cell1
            .FontName = font_minti9
            .Text1 = "家庭内でも、日常生活に支障を来すような症状・行動や意思疎通の困難さが多少"
        End With
        Cell1 = Cell1.CellCopy(Cell1, pdList, en.印刷セル_コピー方向.下, 1)
        With Cell1
            .Text1 = "見られても、誰かが注意していれば自立できる。"
        End With

        Cell = Cell.CellCopy(Cell, pdList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .top = .top + 60
            .Text1 = "Ⅲa"
        End With

        Cell1 = Cell.CellCopy(Cell, pdList, en.印刷セル_コピー方向.右, 1)
        With Cell1
            .FontName = font_minti9
            .Text1 = "日中を中心として、日常生活に支障を来すような症状・行動や意思疎通の困難さ"
        End With
        Cell1 = Cell1.CellCopy(Cell1, pdList, en.印刷セル_コピー方向.下, 1)
        With Cell1
            .Text1 = "が時々みられ、介護を必要とする。"
        End With

        Cell = Cell.CellCopy(Cell, pdList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .top = .top + 60
            .Text1 = "Ⅲb"
        End With

        Cell1 = Cell.CellCopy(Cell, pdList, en.印刷セル_コピー方向.右, 1)
        With Cell1
            .FontName = font_minti9
            .Text1 = "夜間を中心として、日常生活に支障を来すような症状・行動や医師の疎通の困難"
        End With
        Cell1 = Cell1.CellCopy(Cell1, pdList, en.印刷セル_コピー方向.下, 1)
        With Cell1
            .Text1 = "さが時々見られ、介護を必要とする。"
        End With

        Cell = Cell.CellCopy(Cell, pdList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .top = .top + 60
            .Text1 = "Ⅳ"
        End With

        Cell1 = Cell.CellCopy(Cell, pdList, en.印刷セル_コピー方向.右, 1)
        With Cell1
            .FontName = font_minti9
            .Text1 = "日常生活に支障を来すような症状・行動や意思疎通の困難さが頻繁に見られ、常"
        End With
        Cell1 = Cell1.CellCopy(Cell1, pdList, en.印刷セル_コピー方向.下, 1)
        With Cell1
            .Text1 = "に介護を必要とする。"
        End With

        Cell = Cell.CellCopy(Cell, pdList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .top = .top + 60
            .Text1 = "Ｍ"
        End With

        Cell1 = Cell.CellCopy(Cell, pdList, en.印刷セル_コピー方向.右, 1)
        With Cell1
            .FontName = font_minti9
            .Text1 = "著しい精神症状や問題行動或いは重篤な身体疾患（意思疎通が全くできない寝た"
        End With
        Cell1 = Cell1.CellCopy(Cell1, pdList, en.印刷セル_コピー方向.下, 1)
        With Cell1
            .Text1 = "きり状態）が見られ、専門医療を必用とする。"
        End With
        ' The finished page is added directly to the shared page list.
        m印刷処理.PrintDataListOfList.Add(pdList)

    End Sub

End Class
