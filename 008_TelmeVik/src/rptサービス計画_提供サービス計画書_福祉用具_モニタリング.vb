' Report that fills its header fields from a service-plan data object and print options, then
' prints one detail row per row of the DataTable built from the selected welfare-equipment list.
' InitializeComponent must run before any control is touched, and the DataSource is bound last.
' Font sizes of long texts are chosen by byte length through the shared setLabel overloads: once
' for header fields in the constructor, and again for each detail row in Detail_BeforePrint.
' getShortenAddress trims the address before its font is chosen.
Partial Public Class rptサービス計画_提供サービス計画書_福祉用具_モニタリング
    Inherits FcReports.レポート_base

    ''' <summary>
    ''' Holds the print table from the equipment list; assigned as DataSource at the end of the
    ''' constructor.
    ''' </summary>
    Private データ_DataTable As DataTable = Nothing

    ''' <summary>
    ''' Detail-row model fields whose font is resized before each row prints.
    ''' </summary>
    Private WithEvents Txt機種_型式2 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Txt機種_型式3 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Txt機種_型式4 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Txt機種_型式5 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Txt機種_型式6 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Txt機種_型式7 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Txt機種_型式8 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Txt機種_型式9 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Txt機種_型式10 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Txt管理番号 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label81 As DataDynamics.ActiveReports.Label

    Public Sub New(ByVal データ As cデータ_サービス計画_提供サービス計画書_福祉用具, ByVal 印刷オプション As cデータ_サービス計画_提供サービス計画書_福祉用具_印刷オプション)


        InitializeComponent()
        Dim 利用者 As cCashRiyosya
        Dim 自社情報 As cCashJigyosyo

        With データ
            '管理番号印刷

            If 印刷オプション.Is管理番号印刷 Then
                ' Both management-number fields receive the same value.
                Me.Txt管理番号.Text = ._管理番号
                Me.Txt管理番号2.Text = ._管理番号
            Else

            End If


            '自社情報
            If 印刷オプション.Is自社情報印刷 Then
                自社情報 = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.Get自社情報.自己_PK_事業所_17)
                ' The company name uses 6.8pt at up to 50 bytes, otherwise 4.6pt.
                Me.Lbl法人名称.Text = 自社情報.GetKobetuMeisyo(17)
                setLabel(Me.Lbl法人名称, Me.Lbl法人名称.Text, 6.8, 4.6, 50)
                Me.Lbl住所.Text = "〒" & 自社情報.住所_郵便番号 & "　" & 自社情報.住所_都道府県 & 自社情報.住所_市区町村 & 自社情報.住所_その他 & 自社情報.住所_その他2
                ' The address is cut to 160 bytes first, so the font below is chosen from the
                ' shortened text, for example 4.3pt for anything over 50 bytes.
                Me.Lbl住所.Text = getShortenAddress(Me.Lbl住所.Text, 160)
                '住所が長ければ長いほど文字サイズが小さくあるべき
                setLabel(Me.Lbl住所, Me.Lbl住所.Text, 6.5, 4.3, 50)

                Me.LblTel.Text = 自社情報.TEL
                ' The creator prints only together with the company information and is cleared
                ' otherwise.
                Me.Lbl作成者.Text = .作成者

            Else
                Me.Lbl法人名称.Text = ""
                Me.Lbl住所.Text = ""
                Me.LblTel.Text = ""
                Me.Lbl作成者.Text = ""
            End If

            '利用者情報
            利用者 = mCashManager.Get利用者情報(mFirstCare_共通情報.Selected利用者Key)

            ' Names pass through ConvertSecretString with the suppression option, so the font size
            ' is judged on the text actually printed; for the kana, over 26 bytes gives 4.6pt.
            Me.Txtフリガナ.Text = m印刷処理.ConvertSecretString(印刷オプション.Is個人情報印刷抑止, 利用者.simeiKana, 0)
            setLabel(Txtフリガナ, Txtフリガナ.Text, 8.0, 4.6, 26)
            Me.Txt利用者氏名.Text = m印刷処理.ConvertSecretString(印刷オプション.Is個人情報印刷抑止, 利用者.simei, 0)
            setLabel(Txt利用者氏名, Txt利用者氏名.Text, 9.0, 4.3, 21)

            '様ラベルと同じフォントを設定
            Label81.Font = Txt利用者氏名.Font

            Me.Txt支援事業所.Text = mCashManager.Get_サービス事業所情報_PK_Key(.支援事業所_PK_事業所キー).GetKobetuMeisyo(43)
            Me.Txt介護度.Text = .介護度

            ' Start and end dates are both printed in Japanese era format, joined by "～".
            Me.Txt認定期間.Text = fc.d日付関係.和暦YMD(.認定期間_開始_年月日, False) & " ～ " & fc.d日付関係.和暦YMD(.認定期間_終了_年月日, False)

            Me.Txt利用目標.Text = .福祉用具利用目標

            Me.Txt担当ケアマネジャー.Text = .担当ケアマネジャー
            setLabel(Txt担当ケアマネジャー, Txt担当ケアマネジャー.Text, 5.8, 4.7, 24)
            'DataSource
            データ_DataTable = .選定福祉用具リスト.Get_印刷データテーブル
            Me.DataSource = データ_DataTable
        End With
    End Sub

    ''' <summary>
    ''' Runs for every detail row, so each model text is sized independently: up to 36 bytes gives
    ''' 9.0pt, more gives 4.8pt.
    ''' </summary>
    Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.BeforePrint
        setLabel(Txt機種_型式1, Txt機種_型式1.Text, 9.0, 4.8, 36)
        setLabel(Txt機種_型式2, Txt機種_型式2.Text, 9.0, 4.8, 36)
        setLabel(Txt機種_型式3, Txt機種_型式3.Text, 9.0, 4.8, 36)
        setLabel(Txt機種_型式4, Txt機種_型式4.Text, 9.0, 4.8, 36)
        setLabel(Txt機種_型式5, Txt機種_型式5.Text, 9.0, 4.8, 36)
        setLabel(Txt機種_型式6, Txt機種_型式6.Text, 9.0, 4.8, 36)
        setLabel(Txt機種_型式7, Txt機種_型式7.Text, 9.0, 4.8, 36)
        setLabel(Txt機種_型式8, Txt機種_型式8.Text, 9.0, 4.8, 36)
        setLabel(Txt機種_型式9, Txt機種_型式9.Text, 9.0, 4.8, 36)
        setLabel(Txt機種_型式10, Txt機種_型式10.Text, 9.0, 4.8, 36)
    End Sub

    ''' <summary>
    ''' 比較元の文字列のバイト単位での文字数を基に指定されたラベルオブジェクトの文字サイズを自動的に設定する
    ''' </summary>
    ''' <param name="lbl">処理対象のラベルオブジェクト</param>
    ''' <param name="checkedText">チェック対象の元の文字列</param>
    ''' <param name="largerSize">分割判定する文字数に満たない場合に適用するフォントサイズ</param>
    ''' <param name="smallerSize">分割判定する文字数を超えた場合に適用するフォントサイズ</param>
    ''' <param name="splitIndex">分割判定する文字数(バイト単位)</param>
    Public Sub setLabel(ByRef lbl As DataDynamics.ActiveReports.TextBox, ByVal checkedText As String, ByVal largerSize As Single, ByVal smallerSize As Single, ByVal splitIndex As Integer)
        ' The comparison is strictly greater, so text of exactly splitIndex bytes keeps the larger
        ' size. Only the family name is carried over, so the new font takes the default style.
        If fc.s文字関係.ByteLengthFromString(checkedText) > splitIndex Then
            lbl.Font = New System.Drawing.Font(lbl.Font.FontFamily.Name, smallerSize)
        Else
            lbl.Font = New System.Drawing.Font(lbl.Font.FontFamily.Name, largerSize)
        End If
    End Sub
    ''' <summary>
    ''' Label overload with the same rule as the TextBox version.
    ''' </summary>
    Private Sub setLabel(ByRef lbl As DataDynamics.ActiveReports.Label, ByVal checkedText As String, ByVal largerSize As Single, ByVal smallerSize As Single, ByVal splitIndex As Integer)
        If fc.s文字関係.ByteLengthFromString(checkedText) > splitIndex Then
            lbl.Font = New System.Drawing.Font(lbl.Font.FontFamily.Name, smallerSize)
        Else
            lbl.Font = New System.Drawing.Font(lbl.Font.FontFamily.Name, largerSize)
        End If
    End Sub

    Private Function getShortenAddress(ByVal value As String, ByVal strLength As Integer) As String
        Dim returnValue As String = value
        Dim cutStr As New System.Text.StringBuilder
        ' Text already within the byte limit is returned unchanged, without an ellipsis.
        If fc.s文字関係.ByteLengthFromString(returnValue) <= strLength Then Return returnValue
        For idx As Integer = 0 To returnValue.Length - 1
            ' The check runs before each append, so with a limit of 160 copying stops once the
            ' prefix reaches 157 bytes. The last character copied may reach that point from below,
            ' for example a two-byte character taking the prefix from 156 to 158, and "…" is then
            ' added.
            If fc.s文字関係.ByteLengthFromString(cutStr.ToString) >= strLength - 3 Then Exit For
            cutStr.Append(returnValue(idx))
        Next
        cutStr.Append("…")
        Return cutStr.ToString
    End Function
End Class
