' Builds a printed welfare-equipment usage plan from the plan data and print options passed to the
' constructor. The constructor reads the selected user from the cache manager and masks name
' fields when the option asks for it. It splits the era-format birth date into circle labels and
' year, month and day labels, fills the header text, binds the combined H26 table as the report's
' DataSource, and fills or blanks the company block. Every font choice goes through setLabel,
' which picks a smaller size once the text's byte length passes a limit. Detail_BeforePrint
' applies that rule to each detail row's model fields. InitializeComponent must run before any
' control is touched.
Imports System.Data.SqlClient
Imports System.Drawing
Imports fc = FcReports.my_function.common_function
Imports fs = FcReports.my_function.string_function
Imports p = FcReports.my_function.printing_function
Imports mir = FcReports.印刷.main_routines

Partial Public Class rptサービス計画_提供サービス計画書_福祉用具_利用計画_H26
    Inherits FcReports.レポート_base


    Private WithEvents TextBox15 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Txt介護度 As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextBox16 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Txt認定期間 As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextBox22 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Txt支援事業所 As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextBox20 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Txt担当ケアマネジャー As DataDynamics.ActiveReports.TextBox
    Private WithEvents lbl様 As DataDynamics.ActiveReports.Label
    Private WithEvents Lbl生年月日_和暦年号まる1 As DataDynamics.ActiveReports.Label
    Private WithEvents Lbl生年月日_年 As DataDynamics.ActiveReports.Label
    Private WithEvents Lbl生年月日_月 As DataDynamics.ActiveReports.Label
    Private WithEvents Lbl生年月日_日 As DataDynamics.ActiveReports.Label
    Private WithEvents TextBox7 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Txt生活全般の解決すべき課題2 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Txt福祉用具利用目標2 As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextBox21 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Txt生活全般の解決すべき課題3 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Txt福祉用具利用目標3 As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextBox26 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Txt生活全般の解決すべき課題4 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Txt福祉用具利用目標4 As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextBox30 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label8 As DataDynamics.ActiveReports.Label
    Private WithEvents Label9 As DataDynamics.ActiveReports.Label
    ''' <summary>
    ''' The three era-circle labels are exclusive: the constructor's Select Case shows at most one
    ''' of them.
    ''' </summary>
    Private WithEvents Lbl生年月日_和暦年号まる2 As DataDynamics.ActiveReports.Label
    Private WithEvents Lbl生年月日_和暦年号まる3 As DataDynamics.ActiveReports.Label


    Sub New()
        Me.InitializeComponent()

    End Sub


#Disable Warning BC42105 ' 関数はすべてのコード パスで値を返すとはかぎらない
#Disable Warning BC42105 ' 関数はすべてのコード パスで値を返すとはかぎらない
#Disable Warning BC42105 ' 関数はすべてのコード パスで値を返すとはかぎらない
#Disable Warning BC42105 ' 関数はすべてのコード パスで値を返すとはかぎらない
#Disable Warning BC42105 ' 関数はすべてのコード パスで値を返すとはかぎらない
#Disable Warning BC42105 ' 関数はすべてのコード パスで値を返すとはかぎらない
#Disable Warning BC42105 ' 関数はすべてのコード パスで値を返すとはかぎらない
#Disable Warning BC42105 ' 関数はすべてのコード パスで値を返すとはかぎらない
#Disable Warning BC42105 ' 関数はすべてのコード パスで値を返すとはかぎらない
#Disable Warning BC42105 ' 関数はすべてのコード パスで値を返すとはかぎらない
#Disable Warning BC42105 ' 関数はすべてのコード パスで値を返すとはかぎらない
#Disable Warning BC42105 ' 関数はすべてのコード パスで値を返すとはかぎらない
#Disable Warning BC42105 ' 関数はすべてのコード パスで値を返すとはかぎらない
#Disable Warning BC42105 ' 関数はすべてのコード パスで値を返すとはかぎらない
#Disable Warning BC42105 ' 関数はすべてのコード パスで値を返すとはかぎらない
#Disable Warning BC42105 ' 関数はすべてのコード パスで値を返すとはかぎらない

    ''' <summary>
    ''' Everything here is set once per report, before printing. Only the detail rows change later,
    ''' through the DataSource.
    ''' </summary>
    Sub New(ByVal データ As cデータ_サービス計画_提供サービス計画書_福祉用具, ByVal 印刷オプション As cデータ_サービス計画_提供サービス計画書_福祉用具_印刷オプション)

        ' この呼び出しは、IC デザイナで必要です。
        InitializeComponent()

        Dim c As cデータ_サービス計画_提供サービス計画書_福祉用具 = データ
        Dim 利用者 As cCashRiyosya = mCashManager.Get利用者情報(mFirstCare_共通情報.Selected利用者Key)
        Dim 保険証 As cCashHokensyo = 利用者.GetHokensyoInf(#12/31/2099#, False, "")
        ' The kana and the name both pass through ConvertSecretString with the suppression flag,
        ' so masking applies before font sizing measures the text.
        Me.Txtフリガナ.Text = m印刷処理.ConvertSecretString(印刷オプション.Is個人情報印刷抑止, 利用者.simeiKana, 0)
        ' Kana longer than 26 bytes drops from 9pt to 3.5pt, so a long reading still fits the box.
        Me.setLabel(Me.Txtフリガナ, Me.Txtフリガナ.Text, 9, 3.5, 26)
        Me.Txt氏名.Text = m印刷処理.ConvertSecretString(印刷オプション.Is個人情報印刷抑止, 利用者.simei, 0)
        Me.setLabel(Me.Txt氏名, Me.Txt氏名.Text, 9, 5, 21)
        ' The honorific label copies the name's resized font so both print at the same size.
        Me.lbl様.Font = Me.Txt氏名.Font
        Me.Txt性別.Text = 利用者.seibetu
        Dim strWareki, str元号 As String

        strWareki = fc.d日付関係.和暦YMD(利用者.birth, False)
        ' The substrings below assume a fixed layout: a two-character era, a two-digit year at
        ' index 2, the month at 5 and the day at 8. A shorter string makes Substring throw.
        str元号 = strWareki.Substring(0, 2)

        ' 明治 shows circle 1, 大正 circle 2 and 昭和 circle 3. Any other era shows no circle, though
        ' the year digits still print.
        Select Case str元号
            Case "昭和"
                Me.Lbl生年月日_和暦年号まる1.Visible = False
                Me.Lbl生年月日_和暦年号まる2.Visible = False
                Me.Lbl生年月日_和暦年号まる3.Visible = True

            Case "大正"
                Me.Lbl生年月日_和暦年号まる1.Visible = False
                Me.Lbl生年月日_和暦年号まる2.Visible = True
                Me.Lbl生年月日_和暦年号まる3.Visible = False
            Case "明治"
                Me.Lbl生年月日_和暦年号まる1.Visible = True
                Me.Lbl生年月日_和暦年号まる2.Visible = False
                Me.Lbl生年月日_和暦年号まる3.Visible = False
            Case Else
                Me.Lbl生年月日_和暦年号まる1.Visible = False
                Me.Lbl生年月日_和暦年号まる2.Visible = False
                Me.Lbl生年月日_和暦年号まる3.Visible = False
        End Select


        Me.Lbl生年月日_年.Text = strWareki.Substring(2, 2)
        Me.Lbl生年月日_月.Text = strWareki.Substring(5, 2)
        Me.Lbl生年月日_日.Text = strWareki.Substring(8, 2)

        ' Age is computed at the plan's creation date, not at print time, so a reprint shows the
        ' same age.
        Me.Txt年齢.Text = fc.d日付関係.年齢(利用者.birth, c.作成日).ToString
        Me.Txt介護度.Text = c.介護度
        ' Both ends of the certification period use the same era format and are joined with a wave
        ' dash.
        Me.Txt認定期間.Text = fc.d日付関係.和暦YMD(c.認定期間_開始_年月日, False) & " ～ " & fc.d日付関係.和暦YMD(c.認定期間_終了_年月日, False)
        Me.Txt支援事業所.Text = mCashManager.Get_サービス事業所情報_PK_Key(c.支援事業所_PK_事業所キー).GetKobetuMeisyo(43)
        Me.Txt担当ケアマネジャー.Text = c.担当ケアマネジャー
        Me.setLabel(Me.Txt担当ケアマネジャー, Me.Txt担当ケアマネジャー.Text, 8.7, 3.8, 24)

        ' When the option is off, the management-number box is not assigned here.
        If 印刷オプション.Is管理番号印刷 Then
            Me.Txt管理番号.Text = c._管理番号

        End If


        Me.Txt生活全般の解決すべき課題1.Text = c.生活全般の解決すべき課題
        Me.Txt福祉用具利用目標1.Text = c.福祉用具利用目標
        Me.Txt留意点.Text = c.留意点

        データ_DataTable = c.Get_Combined印刷データテーブル_H26
        ' Each row of this table drives one Detail pass, where Detail_BeforePrint resizes the
        ' model fields.
        Me.DataSource = データ_DataTable


        If 印刷オプション.Is自社情報印刷 Then
            Dim 自社 As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.Get自社情報.自己_PK_事業所_17)
            Me.Lbl法人名称.Text = 自社.GetKobetuMeisyo(17)
            Me.setLabel(Me.Lbl法人名称, Me.Lbl法人名称.Text, 8, 6, 50)

            ' Postal mark, code, a full-width space, then the address parts with no separators
            ' between them.
            Me.Lbl住所.Text = "〒" & 自社.住所_郵便番号 & "　" & 自社.住所_都道府県 & 自社.住所_市区町村 & 自社.住所_その他 & 自社.住所_その他2
            ' Truncation to 160 bytes happens before sizing, so the 60-byte font threshold below
            ' measures the shortened text.
            Me.Lbl住所.Text = getShortenAddress(Me.Lbl住所.Text, 160)

            Me.setLabel(Me.Lbl住所, Me.Lbl住所.Text, 7, 5.8, 60)

            Me.LblTel.Text = 自社.TEL
            Me.LblFax.Text = 自社.FAX

            Me.lbl福祉用具専門相談員.Text = c.作成者
            Me.setLabel(Me.lbl福祉用具専門相談員, Me.lbl福祉用具専門相談員.Text, 9, 6.3, 24)

        Else
            ' With the option off, the whole company block and the consultant name print empty.
            Me.Lbl法人名称.Text = ""
            Me.Lbl住所.Text = ""
            Me.LblTel.Text = ""
            Me.LblFax.Text = ""
            Me.lbl福祉用具専門相談員.Text = ""

        End If

        ' The consent wording comes from the options whether or not company info prints.
        Me.lbl同意欄.Text = 印刷オプション.同意欄文言

        c = Nothing
    End Sub

    ''' <summary>
    ''' Runs for each detail row after its values are in the boxes. Each of the eight model fields
    ''' drops from 8.6pt to 5.2pt past 36 bytes.
    ''' </summary>
    Private Sub Detail_BeforePrint(sender As Object, e As EventArgs) Handles Detail.BeforePrint

        Me.setLabel(Me.Txt機種型式1, Me.Txt機種型式1.Text, 8.6, 5.2, 36)
        Me.setLabel(Me.Txt機種型式2, Me.Txt機種型式2.Text, 8.6, 5.2, 36)
        Me.setLabel(Me.Txt機種型式3, Me.Txt機種型式3.Text, 8.6, 5.2, 36)
        Me.setLabel(Me.Txt機種型式4, Me.Txt機種型式4.Text, 8.6, 5.2, 36)
        Me.setLabel(Me.Txt機種型式5, Me.Txt機種型式5.Text, 8.6, 5.2, 36)
        Me.setLabel(Me.Txt機種型式6, Me.Txt機種型式6.Text, 8.6, 5.2, 36)
        Me.setLabel(Me.Txt機種型式7, Me.Txt機種型式7.Text, 8.6, 5.2, 36)
        Me.setLabel(Me.Txt機種型式8, Me.Txt機種型式8.Text, 8.6, 5.2, 36)


    End Sub

    ''' <summary>
    ''' The comparison is strict: with splitIndex 36, text of exactly 36 bytes keeps the larger size
    ''' and 37 bytes gets the smaller one. The new Font carries over only the family name, so style
    ''' resets to regular.
    ''' </summary>
    Public Sub setLabel(ByRef lbl As DataDynamics.ActiveReports.TextBox, ByVal checkedText As String,
                         ByVal largerSize As Single, ByVal smallerSize As Single, splitIndex As Integer)
        Dim bl As Integer = fc.s文字関係.ByteLengthFromString(checkedText)

        If bl > splitIndex Then
            lbl.Font = New Drawing.Font(lbl.Font.FontFamily.Name, smallerSize)

        Else
            lbl.Font = New Drawing.Font(lbl.Font.FontFamily.Name, largerSize)

        End If

    End Sub

    ''' <summary>
    ''' Label overload with the same byte-length rule, used for the company name, address and
    ''' consultant name.
    ''' </summary>
    Private Sub setLabel(ByRef lbl As DataDynamics.ActiveReports.Label, ByVal checkedText As String,
                         ByVal largerSize As Single, ByVal smallerSize As Single, splitIndex As Integer)
        Dim bl As Integer = fc.s文字関係.ByteLengthFromString(checkedText)

        If bl > splitIndex Then
            lbl.Font = New Drawing.Font(lbl.Font.FontFamily.Name, smallerSize)

        Else
            lbl.Font = New Drawing.Font(lbl.Font.FontFamily.Name, largerSize)

        End If

    End Sub

    ''' <summary>
    ''' Text within the limit returns unchanged. Otherwise characters are copied one at a time until
    ''' the built text reaches strLength minus 3 bytes, and then "…" is appended.
    ''' </summary>
    Private Function getShortenAddress(value As String, strLength As Integer) As String
        Dim strValue As String = value
        Dim bl As Integer = fc.s文字関係.ByteLengthFromString(strValue)

        If bl <= strLength Then Return strValue

        Dim sb As New System.Text.StringBuilder
        For index As Integer = 0 To strValue.Length - 1
            ' The length is checked before each append, so the last character can carry the text
            ' past the stop point. With a limit of 160, copying stops at 157 bytes or more, and a
            ' 2-byte character added at 156 bytes ends at 158.
            If fc.s文字関係.ByteLengthFromString(sb.ToString) >= (strLength - 3) Then Exit For
            sb.Append(strValue(index))
        Next

        sb.Append("…")

        Return sb.ToString

    End Function

End Class
