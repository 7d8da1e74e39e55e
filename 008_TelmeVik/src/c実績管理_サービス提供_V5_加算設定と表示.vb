' Sets up the screen for choosing add-ons and reductions on monthly service records. The
' constructor first fills a table of add-on items grouped by service type. It then creates the
' form, registers it with Run, and colours it by the current major tab. Next it passes the form's
' heading labels, count labels and bulk-set buttons to the inherited fields. Each item's property
' is looked up by name on a c月間DB_データ through reflection, so every name in the table has to exist
' there.
Imports System.Reflection

Partial Public Class c実績管理_サービス提供_V5_加算設定と表示
    Inherits c一覧表示_基本クラス

#Region "定数"
    ''' <summary>
    ''' Declared as public instance fields rather than Const, so each instance holds its own value
    ''' and callers can reassign it.
    ''' </summary>
    Public mConstリハビリ起算日_名 As String = "退院(所)日又は認定日"
    Public mConst起算日_メッセージ As String = "「介護保険サービス名称」をダブルクリックして、退院(所)日又は認定日を確認してください。"

#End Region

    '全利用者一覧リスト
    Private m全利用者_一覧リスト As New List(Of c一覧表示_データクラス)

#Region "列挙体 加減算項目"

#End Region

    '取り込み処理
    Private m取込処理 As c取り込み処理

    '見出しLabel()
    '列件数Label()
    '列の数
    'この画面で使う一括Buttonのリスト

    Public m取込年月 As DateTime

    ''' <summary>
    ''' The local arrays declared here have the same names as the inherited fields, so the code uses
    ''' Me. to reach the fields whenever it means them.
    ''' </summary>
    Public Sub New()
        Dim k月間DB As c月間DB_データ
        Dim wサービス別加減算_項目List() As c加減算_項目
        Dim wfプロパティ As PropertyInfo
        Dim w値 As String
        Dim w項目 As c加減算_項目
        Dim m一括Button() As Windows.Forms.Button
        Dim m列件数Label() As Windows.Forms.Label
        Dim m見出しLabel() As Windows.Forms.Label

        ' The table has one inner array per service group, twelve in all. Each entry gives a
        ' service code, a column caption, a control type, a c月間DB_データ property name and option
        ' strings, followed by a second code. Every option list starts with "1.なし", but the
        ' prefixes can skip numbers: 機能訓練 in group 15 jumps from 1 to 3. The largest group, 16,
        ' has nine entries, which matches the nine heading columns built below.
        m加減算_項目List = New c加減算_項目()() {
            New c加減算_項目() {
                New c加減算_項目(11, "居住減算", en加減算_項目タイプ.コンボ, "対象_XX_同一建物居住減算", {"1.なし", "2.減算"}, 61),
                New c加減算_項目(11, "２人訪問", en加減算_項目タイプ.コンボ, "対象_11_二人訪問", {"1.なし", "2.あり"}, 0),
                New c加減算_項目(11, "緊急訪問", en加減算_項目タイプ.チェック, "対象_11_緊急時訪問加算", {"1.なし", "2.あり"}, 0),
                New c加減算_項目(11, "機能向上", en加減算_項目タイプ.コンボ_起算日, "対象_11_生活機能向上連携加算", {"1.なし", "2.あり"}, 61)
            },
            New c加減算_項目() {
                New c加減算_項目(12, "居住減算", en加減算_項目タイプ.コンボ, "対象_XX_同一建物居住減算", {"1.なし", "2.減算"}, 62),
                New c加減算_項目(12, "部分浴", en加減算_項目タイプ.コンボ, "対象_加減算M_12入浴_部分浴", {"1.なし", "2.あり"}, 62),
                New c加減算_項目(12, "介護職員", en加減算_項目タイプ.コンボ, "対象_加減算M_12入浴_介護職員のみ", {"1.なし", "2.あり"}, 62)
            },
            New c加減算_項目() {
                New c加減算_項目(13, "資格者区分", en加減算_項目タイプ.コンボ, "対象_加減算M_13看護_資格者区分", {"1.なし", "2.准看"}, 63),
                New c加減算_項目(13, "居住減算", en加減算_項目タイプ.コンボ, "対象_XX_同一建物居住減算", {"1.なし", "2.減算"}, 63),
                New c加減算_項目(13, "複数名訪問", en加減算_項目タイプ.コンボ, "対象_加減算M_13看護_複数名訪問", {"1.なし", "2.30分未満", "3.30分以上"}, 63)
            },
            New c加減算_項目() {
                New c加減算_項目(14, "居住減算", en加減算_項目タイプ.コンボ, "対象_XX_同一建物居住減算", {"1.なし", "2.減算"}, 64),
                New c加減算_項目(14, "短期集中", en加減算_項目タイプ.コンボ, "対象_加減算M_14訪リハ_短期集中", {"1.なし", "2.１月以内", "3.３月以内"}, 64),
                New c加減算_項目(14, "介護連携", en加減算_項目タイプ.コンボ_起算日, "対象_14_訪問介護連携加算", {"1.なし", "2.あり"}, 64)
            },
            New c加減算_項目() {
                New c加減算_項目(72, "送迎減算", en加減算_項目タイプ.チェック, "対象_加減算_通所_送迎減算", {"1.なし", "2.減算"}, 74),
                New c加減算_項目(72, "入浴介助", en加減算_項目タイプ.チェック, "対象_通所_入浴", {"1.なし", "2.あり"}, 74),
                New c加減算_項目(72, "機能訓練", en加減算_項目タイプ.チェック, "対象_15_機能訓練", {"1.なし", "2.あり"}, 74),
                New c加減算_項目(72, "栄養改善", en加減算_項目タイプ.チェック, "対象_通所_栄養改善サービス", {"1.なし", "2.あり"}, 74),
                New c加減算_項目(72, "口腔機能", en加減算_項目タイプ.チェック, "対象_通所_口腔機能向上", {"1.なし", "2.あり"}, 74)
            },
            New c加減算_項目() {
                New c加減算_項目(15, "送迎減算", en加減算_項目タイプ.チェック, "対象_加減算_通所_送迎減算", {"1.なし", "2.減算"}, 65),
                New c加減算_項目(15, "入浴介助", en加減算_項目タイプ.チェック, "対象_通所_入浴", {"1.なし", "2.あり"}, 0),
                New c加減算_項目(15, "機能訓練", en加減算_項目タイプ.チェック, "対象_15_機能訓練", {"1.なし", "3.加算Ⅰ", "4.加算Ⅱ", "5.加算Ⅰ・Ⅱ"}, 0),
                New c加減算_項目(15, "栄養改善", en加減算_項目タイプ.チェック, "対象_通所_栄養改善サービス", {"1.なし", "2.あり"}, 65),
                New c加減算_項目(15, "口腔機能", en加減算_項目タイプ.チェック, "対象_通所_口腔機能向上", {"1.なし", "2.あり"}, 65),
                New c加減算_項目(0, "運動器", en加減算_項目タイプ.チェック, "対象_6X_運動器機能", {"1.なし", "2.あり"}, 65),
                New c加減算_項目(0, "ｸﾞﾙｰﾌﾟ活動", en加減算_項目タイプ.チェック, "対象_65_生活機能向上グループ活動加算", {"1.なし", "2.あり"}, 65),
                New c加減算_項目(0, "複数ｻｰﾋﾞｽ", en加減算_項目タイプ.チェック, "対象_6X_選択的サービス複数実施加算", {"1.なし", "2.運動・栄養", "3.運動・口腔", "4.栄養・口腔", "5.全３加算"}, 65)
            },
            New c加減算_項目() {
                New c加減算_項目(16, "送迎減算", en加減算_項目タイプ.チェック, "対象_加減算_通所_送迎減算", {"1.なし", "2.減算"}, 66),
                New c加減算_項目(16, "入浴介助", en加減算_項目タイプ.チェック, "対象_通所_入浴", {"1.なし", "2.あり"}, 0),
                New c加減算_項目(16, "認知症集中", en加減算_項目タイプ.チェック, "対象_16_認知症短期集中", {"1.なし", "2.あり"}, 0),
                New c加減算_項目(16, "短期集中", en加減算_項目タイプ.チェック, "対象_16_短期集中リハ", {"1.なし", "2.１月以内", "3.３月以内"}, 0),
                New c加減算_項目(16, "個別リハ", en加減算_項目タイプ.チェック, "対象_16_個別リハ", {"1.なし", "2.１回", "3.２回", "4.３回", "5.４回", "6.５回", "7.６回"}, 0),
                New c加減算_項目(16, "栄養改善", en加減算_項目タイプ.チェック, "対象_通所_栄養改善サービス", {"1.なし", "2.あり"}, 66),
                New c加減算_項目(16, "口腔機能", en加減算_項目タイプ.チェック, "対象_通所_口腔機能向上", {"1.なし", "2.あり"}, 66),
                New c加減算_項目(0, "運動器", en加減算_項目タイプ.チェック, "対象_6X_運動器機能", {"1.なし", "2.あり"}, 66),
                New c加減算_項目(0, "複数ｻｰﾋﾞｽ", en加減算_項目タイプ.チェック, "対象_6X_選択的サービス複数実施加算", {"1.なし", "2.運動・栄養", "3.運動・口腔", "4.栄養・口腔", "5.全３加算"}, 66)
            },
            New c加減算_項目() {
                New c加減算_項目(31, "居住減算", en加減算_項目タイプ.コンボ, "対象_XX_同一建物居住減算", {"1.なし", "2.減算"}, 34)
            },
            New c加減算_項目() {
                New c加減算_項目(71, "居住減算", en加減算_項目タイプ.コンボ, "対象_XX_同一建物居住減算", {"1.なし", "2.減算"}, 0)
            },
            New c加減算_項目() {
                New c加減算_項目(73, "居住減算", en加減算_項目タイプ.コンボ, "対象_XX_同一建物居住減算", {"1.なし", "2.減算"}, 75),
                New c加減算_項目(73, "過少減算", en加減算_項目タイプ.コンボ, "対象_加減算M_73小規模_過少サービス減算", {"1.なし", "2.減算"}, 75),
                New c加減算_項目(73, "認知症", en加減算_項目タイプ.コンボ, "対象_7X_小規模多機能_認知症加算", {"1.なし", "2.Ⅰ", "3.Ⅱ"}, 0)
            },
            New c加減算_項目() {
                New c加減算_項目(77, "過少減算", en加減算_項目タイプ.コンボ, "対象_加減算M_73小規模_過少サービス減算", {"1.なし", "2.減算"}, 75),
                New c加減算_項目(77, "認知症", en加減算_項目タイプ.コンボ, "対象_7X_小規模多機能_認知症加算", {"1.なし", "2.Ⅰ", "3.Ⅱ"}, 0)
            },
            New c加減算_項目() {
                New c加減算_項目(76, "看護ｻｰﾋﾞｽ", en加減算_項目タイプ.コンボ, "対象_加減算_76_看護サービス区分", {"1.なし", "2.あり"}, 0),
                New c加減算_項目(76, "資格者区分", en加減算_項目タイプ.コンボ, "対象_加減算_76_看護_資格者区分", {"1.なし", "2.准看"}, 0)
            }
        }

        クライアントForm = New f実績管理_サービス提供_V5_加減算設定
        ' Registers the form with Run before it is configured, so other code that reads
        ' Run.クライアントForm sees this instance.
        Run.クライアントForm = クライアントForm

        Run.クライアントFormLoadCompeted = True

        With クライアントForm

            ' The page button is hidden only when the screen is opened from the 日常業務 tab.
            If Run.MajorNo = en.タブボタン_番号.日常業務 Then .My提供_加減算設定V5_PageButton1.Visible = False

            ' Every coloured area uses the same call with Run.MajorNo, so the screen's colour
            ' follows whichever major tab opened it.
            .lbl対象日.BackColor = Run.Get背景色と枠色(Run.MajorNo)
            .lbl表示件数.BackColor = Run.Get背景色と枠色(Run.MajorNo)
            .lbl画面別_対象XX件数.BackColor = Run.Get背景色と枠色(Run.MajorNo)
            .Panel2.BackColor = Run.Get背景色と枠色(Run.MajorNo)
            .zBase合計.BackColor = Run.Get背景色と枠色(Run.MajorNo)

        End With

        'クラスの項目デフォルトに値を設定しておく。
        '非定型以外は、項目数が決まっているので、クラスの初期値を設定しておく。
        k月間DB = New c月間DB_データ

        With k月間DB

            For Each wサービス別加減算_項目List In m加減算_項目List
                For Each w項目 In wサービス別加減算_項目List
                    ' The service type has to be set before the property is read, because the
                    ' value read next depends on the record's state. Entries whose 居宅 code is 0
                    ' fall back to their 予防 code.
                    .対象_サービス種類 = w項目.サービス種類_居宅
                    If w項目.サービス種類_居宅 = 0 Then .対象_サービス種類 = w項目.サービス種類_予防
                    ' GetProperty returns Nothing when the name does not match a public property,
                    ' and the GetValue call on the next line would then throw, so a misspelled
                    ' name in the table stops construction here.
                    wfプロパティ = .GetType.GetProperty(w項目.スケジュール_プロパティ名)
                    w値 = wfプロパティ.GetValue(k月間DB, Nothing)
                Next
            Next
        End With

        With クライアントForm
            '見出し関連
            m見出しLabel = {.Label2, .Label4, .Label5, .Label7, .Label8, .Label9, .Label12, .Label15, .Label16}

            ' The field is resized to the local array's length and the references are copied into
            ' it. m列数 then becomes 9, the number of heading labels.
            ReDim Me.m見出しLabel(m見出しLabel.Length - 1)
            Array.Copy(m見出しLabel, Me.m見出しLabel, m見出しLabel.Length)
            Me.m列数 = Me.m見出しLabel.Length

            '見出し件数関連
            m列件数Label = {.Label1, .Label3, .Label6, .Label10, .Label11, .Label14, .Label13, .Label18, .Label17}
            ' The count labels are copied the same way and also number nine, the same as the
            ' headings.
            ReDim Me.m列件数Label(m列件数Label.Length - 1)
            Array.Copy(m列件数Label, Me.m列件数Label, m列件数Label.Length)

            '一括ボタン関連
            m一括Button = {.btn一括設定1, .btn一括設定2, .btn一括設定3, .btn一括設定4, .btn一括設定5, .btn一括設定6, .Button1, .Button3, .Button2}
            ' The bulk buttons are copied into the inherited field in the same way and also number
            ' nine, the same as the headings and counts.
            ReDim Me.m一括Button(m一括Button.Length - 1)
            Array.Copy(m一括Button, Me.m一括Button, m一括Button.Length)

            '初期見出し設定
            s_show見出し_サービス種類別(0)

            ' When the combined-service edition is authenticated, both the 居宅 and 予防 switch
            ' buttons are hidden.
            If fc.Is複合型サービス版_認証済み = True Then
                .MyBtn居宅.Visible = False
                .MyBtn予防.Visible = False
            End If

        End With


    End Sub

End Class
