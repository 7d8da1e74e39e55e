''' <summary>
''' Preventive-care plan, client basic information sheet 1 (T_サービス計画_予防_基本情報1): the plan's
''' base record (PK_計画_基準, plan number per client) that the other sheets of the plan hang on,
''' with the consultation, client, certification, disability, housing, income, visitor and
''' emergency-contact details.
''' </summary>
Public Class cデータ_予防計画書_基本情報1
    Inherits cデータ_基本

    ''' <summary>
    ''' Both the parameterless constructor and the numbering in SaveData_Lock直後 use this table name,
    ''' so the record and its key lookups read the same table.
    ''' </summary>
    Private Const TBL As String = "T_サービス計画_予防_基本情報1"

    Public PK_計画_基準 As Integer
    Public FK_利用者 As String
    Public 計画書番号 As Integer
    Public 利用者氏名 As String
    Public 複写フラグ As Boolean
    Public 住宅改修の有無 As Boolean
    Public 住居状況 As String
    Public 住居環境 As String
    Public 初回 As Boolean
    Public 初回作成日 As Date
    Public 利用者FAX As String
    Public 利用者TEL As String
    Public 利用者住所 As String
    Public 利用者年齢 As String
    Public 利用者性別 As String
    Public 利用者生年月日 As Date
    Public 前回介護度 As String
    Public 前回受付日 As Date
    Public 包括_名称 As String
    Public 厚生年金 As Boolean
    Public 受付 As String
    Public 国民年金 As Boolean
    Public 地域支援事業 As Boolean
    Public 契機 As String
    Public 契機_その他 As String
    Public 家族図 As String
    Public 家族関係 As String
    Public 支援事業所_番号 As String
    Public 有効FROM As Date
    Public 有効TO As Date
    Public 本人の現況 As String
    Public 本人の現況_その他 As String
    Public 本人住所_市区町村 As String
    Public 本人住所_郵便番号 As String
    Public 本人住所_都道府県 As String
    Public 来所者_TEL As String
    Public 来所者_住所 As String
    Public 来所者_氏名 As String
    Public 来所者_続柄 As String
    Public 来所者住所_市区町村 As String
    Public 来所者住所_郵便番号 As String
    Public 来所者住所_都道府県 As String
    Public 生活保護 As Boolean
    Public 申請区分 As String
    Public 療育 As String
    Public 相談日 As Date
    Public 精神 As String
    Public 紹介 As Boolean
    Public 経済状況_その他 As String
    Public 継続 As Boolean
    Public 緊急1_TEL As String
    Public 緊急1_住所 As String
    Public 緊急1_氏名 As String
    Public 緊急1_続柄 As String
    Public 緊急1住所_市区町村 As String
    Public 緊急1住所_郵便番号 As String
    Public 緊急1住所_都道府県 As String
    Public 緊急2_TEL As String
    Public 緊急2_住所 As String
    Public 緊急2_氏名 As String
    Public 緊急2_続柄 As String
    Public 緊急2住所_市区町村 As String
    Public 緊急2住所_郵便番号 As String
    Public 緊急2住所_都道府県 As String
    Public 緊急3_TEL As String
    Public 緊急3_住所 As String
    Public 緊急3_氏名 As String
    Public 緊急3_続柄 As String
    Public 緊急3住所_市区町村 As String
    Public 緊急3住所_郵便番号 As String
    Public 緊急3住所_都道府県 As String
    Public 緊急4_TEL As String
    Public 緊急4_住所 As String
    Public 緊急4_氏名 As String
    Public 緊急4_続柄 As String
    Public 緊急4住所_市区町村 As String
    Public 緊急4住所_郵便番号 As String
    Public 緊急4住所_都道府県 As String
    Public 自室の有無 As Boolean
    Public 要介護度 As String
    Public 計画作成者コード As String
    Public 計画基準日 As Date
    Public 認定日 As Date
    Public 認知_自立度 As String
    Public 身障_種 As String
    Public 身障_等級 As String
    Public 階数 As String
    Public 障害_その他 As String
    Public 障害_自立度 As String
    Public 障害年金 As Boolean
    Public 難病 As String

    Public Sub New()
        ' Passes no item list, so the only columns added here are the five key and identity
        ' columns registered by the other constructor.
        Me.New(Nothing, TBL)
    End Sub
    ''' <summary>The screen binds only its controls' columns; the plan's keys, client, name and copy flag are columns too.</summary>
    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)
        ' Each name passed to ModifyList matches a public field of this class.
        ModifyList("PK_計画_基準")
        ModifyList("FK_利用者")
        ModifyList("計画書番号")
        ModifyList("利用者氏名")
        ModifyList("複写フラグ")
    End Sub

    Public Overrides Function GetDataClassType() As System.Type
        Return Me.GetType
    End Function

    ''' <summary>A new plan gets the next base key over the table and the client's next plan number.</summary>
    Public Overrides Function SaveData_Lock直後(ByVal adoObj As cAdo, ByVal isNew As Boolean) As Boolean
        ' Keys are assigned only for a new plan, so an existing plan keeps its base key and plan
        ' number when it is saved again.
        If isNew Then
            ' The base key is looked up over the whole table with no condition, while the plan
            ' number on the next line is limited to rows whose FK_利用者 is the selected client, so
            ' plan numbers count per client.
            PK_計画_基準 = Get最大_計画基準番号_改(adoObj, TBL, "PK_計画_基準", True, "")
            計画書番号 = Get最大_計画基準番号_改(adoObj.パラメータ("@利用者", mFirstCare_共通情報.Selected利用者Key), TBL, "計画書番号", False, "[FK_利用者] = @利用者")
        End If
        ' Always reports success, so numbering never stops the save at this step.
        Return True
    End Function

    ''' <summary>A new plan belongs to the selected client; after a save the client's summary is refreshed.</summary>
    Public Overrides Function SaveData_Ado(ByVal adoObj As cAdo, ByVal isNew As Boolean) As Boolean
        ' The client key is set before the base save so that the new row is written with it, and a
        ' loaded plan keeps the client it already has.
        If isNew Then FK_利用者 = mFirstCare_共通情報.Selected利用者Key
        ' A failed base save returns at once, so the client summary is refreshed only after a
        ' successful write.
        If Not MyBase.SaveData_Ado(adoObj, isNew) Then Return False
        mCashManager.Update管理情報_利用者基本(adoObj, FK_利用者, False)
        Return True
    End Function

    Public Overrides Function DeleteData_Ado(ByVal adoObj As cAdo) As Boolean
        ' The summary refresh uses FK_利用者 still held in this object after the row is deleted.
        If Not MyBase.DeleteData_Ado(adoObj) Then Return False
        mCashManager.Update管理情報_利用者基本(adoObj, FK_利用者, False)
        Return True
    End Function

#Region "print"
    ''' <summary>
    ''' Width of the grey label column on every row; the entry cell gets the rest, w - 300.
    ''' </summary>
    Private Const 見出し幅 As Integer = 300
    ''' <summary>
    ''' Height of one row; the family block uses a multiple of it.
    ''' </summary>
    Private Const 行高 As Integer = 50

    ''' <summary>Adds sheet 1 as one page: a label column on the left and the entries beside it, section by section.</summary>
    Public Sub PrintKeikakusyo(ByVal printType As Integer, ByRef PrintDataListOfList As List(Of List(Of c印刷_Cell)))
        Dim w As Integer = m印刷処理.PrintableSize.Width
        Dim pd As New List(Of c印刷_Cell)
        ' Running top of the next row; each call to 行 returns it moved down by 50.
        Dim y As Integer = 50
        ' The title is 60 high at 50, and the step of 70 leaves a 10 gap, so the author line
        ' starts at 120.
        With セル(pd, 0, y, w, 60, "利用者基本情報")
            .NoFrame = True : .Fontsize = 14 : .FontBold = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
        End With
        y += 70
        With セル(pd, 0, y, w, 行高, "作成担当者：" & 担当者名() & "　　計画書No." & 計画書番号)
            .NoFrame = True
        End With
        y += 行高

        ' 日付 gives an empty string for a null date, and 括弧 adds nothing when the "other" text is
        ' empty.
        y = 行(pd, w, y, "相談日", 日付(相談日) & "　受付：" & 受付 & "　契機：" & 契機 & 括弧(契機_その他) & "　初回作成日：" & 日付(初回作成日))
        y = 行(pd, w, y, "本人氏名", 秘(利用者氏名) & "　" & 利用者性別 & "　" & 日付(利用者生年月日) & "生（" & 利用者年齢 & "歳）")
        y = 行(pd, w, y, "住所", 秘("〒" & 本人住所_郵便番号 & " " & 本人住所_都道府県 & 本人住所_市区町村 & 利用者住所))
        y = 行(pd, w, y, "連絡先", "TEL " & 秘(利用者TEL) & "　FAX " & 秘(利用者FAX))
        y = 行(pd, w, y, "本人の現況", 本人の現況 & 括弧(本人の現況_その他))
        y = 行(pd, w, y, "日常生活自立度", "障害高齢者：" & 障害_自立度 & "　認知症高齢者：" & 認知_自立度)
        y = 行(pd, w, y, "認定情報", 要介護度 & "　認定日 " & 日付(認定日) & "　有効期間 " & 日付(有効FROM) & "～" & 日付(有効TO) & "　前回 " & 前回介護度 & "（" & 日付(前回受付日) & "）")
        y = 行(pd, w, y, "申請区分", 申請区分 & If(初回, "　初回", "") & If(紹介, "　紹介", "") & If(継続, "　継続", "") & If(地域支援事業, "　地域支援事業", ""))
        y = 行(pd, w, y, "障害等認定", "身障 " & 身障_種 & 身障_等級 & "　療育 " & 療育 & "　精神 " & 精神 & "　難病 " & 難病 & "　その他 " & 障害_その他)
        ' The floor appears only when 階数 is non-empty, for example "2" gives "（2階）".
        y = 行(pd, w, y, "住環境", 住居環境 & "　" & 住居状況 & If("" <> 階数, "（" & 階数 & "階）", "") & If(自室の有無, "　自室あり", "") & If(住宅改修の有無, "　住宅改修あり", ""))
        y = 行(pd, w, y, "経済状況", String.Join("　", New String() {If(国民年金, "国民年金", ""), If(厚生年金, "厚生年金", ""), If(障害年金, "障害年金", ""), If(生活保護, "生活保護", ""), 経済状況_その他}.Where(Function(s) "" <> s)))
        y = 行(pd, w, y, "来所者（相談者）", 秘(来所者_氏名) & 括弧(来所者_続柄) & "　〒" & 来所者住所_郵便番号 & " " & 秘(来所者住所_都道府県 & 来所者住所_市区町村 & 来所者_住所) & "　TEL " & 秘(来所者_TEL))
        ' The first contact always gets a labelled row, even when it is empty.
        y = 行(pd, w, y, "緊急連絡先", 緊急(緊急1_氏名, 緊急1_続柄, 緊急1住所_郵便番号, 緊急1住所_都道府県 & 緊急1住所_市区町村 & 緊急1_住所, 緊急1_TEL))
        For Each 連絡先 As String In New String() {
                緊急(緊急2_氏名, 緊急2_続柄, 緊急2住所_郵便番号, 緊急2住所_都道府県 & 緊急2住所_市区町村 & 緊急2_住所, 緊急2_TEL),
                緊急(緊急3_氏名, 緊急3_続柄, 緊急3住所_郵便番号, 緊急3住所_都道府県 & 緊急3住所_市区町村 & 緊急3_住所, 緊急3_TEL),
                緊急(緊急4_氏名, 緊急4_続柄, 緊急4住所_郵便番号, 緊急4住所_都道府県 & 緊急4住所_市区町村 & 緊急4_住所, 緊急4_TEL)}
            ' Contacts 2 to 4 get an unlabelled row only when 緊急 returns text, which needs a name.
            If "" <> 連絡先 Then y = 行(pd, w, y, "", 連絡先)
        Next
        ' The family description is wrapped at 80, one array element per printed line.
        Dim 家族() As String = m印刷処理.MakeSentence(家族関係, 80, vbNewLine, False)
        ' At least one row high, for example three wrapped lines give 150.
        Dim 高さ As Integer = 行高 * Math.Max(1, 家族.Length)
        セル(pd, 0, y, 見出し幅, 高さ, "家族関係").BackColor = Color.FromArgb(212, 212, 212)
        ' Top alignment keeps multi-line family text starting at the row top.
        With セル(pd, 見出し幅, y, w - 見出し幅, 高さ, String.Join(vbNewLine, 家族))
            .TextAlignV = en.印刷セル_テキスト印刷位置.上寄せ
        End With
        y += 高さ
        セル(pd, 0, y, w, 行高, Get事業所名称_サービス種別(支援事業所_番号, en_ServiceSyubetu.居宅介護支援) & "　" & 包括_名称).NoFrame = True
        ' The whole sheet goes in as a single page, however far y has grown.
        PrintDataListOfList.Add(pd)
    End Sub

    Private Function 担当者名() As String
        ' Looks up the planner's name from the staff code.
        Return mCashManager.Get職員情報(計画作成者コード).氏名
    End Function

    Private Shared Function セル(ByVal pd As List(Of c印刷_Cell), ByVal x As Integer, ByVal y As Integer, ByVal w As Integer, ByVal h As Integer, ByVal s As String) As c印刷_Cell
        Dim c As New c印刷_Cell
        ' The cell is added to the page before its properties are set, and it is returned so that
        ' callers can change the frame or colour.
        pd.Add(c)
        With c
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .left = x : .top = y : .width = w : .height = h
            .Text1 = s
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
        End With
        Return c
    End Function

    ''' <summary>One row: a grey label cell and the entry beside it; returns the next row's top.</summary>
    Private Shared Function 行(ByVal pd As List(Of c印刷_Cell), ByVal w As Integer, ByVal y As Integer, ByVal 見出し As String, ByVal 内容 As String) As Integer
        セル(pd, 0, y, 見出し幅, 行高, 見出し).BackColor = Color.FromArgb(212, 212, 212)
        セル(pd, 見出し幅, y, w - 見出し幅, 行高, 内容)
        ' The next row starts directly below this one, with no gap.
        Return y + 行高
    End Function

    Private Shared Function 日付(ByVal d As Date) As String
        ' A null date prints as blank rather than as a converted era date.
        Return If(mAdo.isNullDate(d), "", fc.d日付関係.和暦YMD(d, False))
    End Function
    Private Shared Function 括弧(ByVal s As String) As String
        ' An empty value gives "" instead of an empty pair of brackets.
        Return If("" = s, "", "（" & s & "）")
    End Function
    ''' <summary>Personal details go through the print option that hides them.</summary>
    Private Shared Function 秘(ByVal s As String) As String
        ' Every personal detail on the sheet passes through here, under the same print option as
        ' the other plan and assessment sheets.
        Return m印刷処理.ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, s, 0)
    End Function
    Private Shared Function 緊急(ByVal 氏名 As String, ByVal 続柄 As String, ByVal 郵便番号 As String, ByVal 住所 As String, ByVal TEL As String) As String
        ' A contact without a name yields "", whatever its other fields hold.
        If "" = 氏名 Then Return ""
        Return 秘(氏名) & 括弧(続柄) & "　〒" & 郵便番号 & " " & 秘(住所) & "　TEL " & 秘(TEL)
    End Function
#End Region
End Class
