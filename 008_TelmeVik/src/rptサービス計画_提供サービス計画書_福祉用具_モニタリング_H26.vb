' Fills the header of a welfare-equipment monitoring report from a plan data object and its print
' options, then binds the plan's combined data table so the detail section prints one row per
' record. Header values are set once in the constructor, after InitializeComponent has created the
' controls. Detail model fields are resized per row in BeforePrint. Both setLabel overloads pick
' one of two font sizes by the text's byte length. Addresses are first cut to a byte budget by
' getShortenAddress.
Partial Public Class rptサービス計画_提供サービス計画書_福祉用具_モニタリング_H26
    Inherits FcReports.レポート_base

#Region "メンバー変数宣言"

    Private WithEvents LblTel As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextBox221 As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextBox222 As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextBox223 As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextBox224 As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextBox225 As DataDynamics.ActiveReports.TextBox
#End Region

#Region " Windows フォーム デザイナで生成されたコード "

    Public Sub New()
        MyBase.New()

        'この呼び出しは、Windows フォーム Web Form デザイナで必要です。
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Each header control is filled here. Only the model fields are adjusted again at print time.
    ''' </summary>
    Public Sub New(ByVal データ As cデータ_サービス計画_提供サービス計画書_福祉用具, ByVal 印刷オプション As cデータ_サービス計画_提供サービス計画書_福祉用具_印刷オプション)

        '汎用
        MyBase.New()
        'この呼び出しは、Windows フォーム Web Form デザイナで必要です。
        InitializeComponent()

        Dim d事業所 As cCashJigyosyo
        Dim d利用者 As cCashRiyosya

        With データ

            ' When this option is off, the control keeps its designer text.
            If 印刷オプション.Is管理番号印刷 Then
                Me.Txt管理番号.Text = ._管理番号
            Else
            End If

            If 印刷オプション.Is自社情報印刷 Then
                ' The own-company info supplies the office key, and the office details are then
                ' looked up by that key.
                d事業所 = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.Get自社情報.自己_PK_事業所_17)
                Me.Lbl法人名称.Text = d事業所.GetKobetuMeisyo(17)
                ' A corporate name over 50 bytes prints at 5.5pt, otherwise at 8.0pt.
                setLabel(Lbl法人名称, Lbl法人名称.Text, 8.0, 5.5, 50)
                Me.Lbl住所.Text = "〒" & d事業所.住所_郵便番号 & "  " & d事業所.住所_都道府県 & d事業所.住所_市区町村 & d事業所.住所_その他 & d事業所.住所_その他2
                ' The address is capped at 160 bytes before its font size is chosen, so a long
                ' address both shrinks and is truncated.
                Me.Lbl住所.Text = getShortenAddress(Me.Lbl住所.Text, 160)
                setLabel(Lbl住所, Lbl住所.Text, 8.0, 5.0, 50)
                Me.LblTel.Text = d事業所.TEL
                Me.Lbl福祉用具専門相談員.Text = .作成者
                setLabel(Lbl福祉用具専門相談員, Lbl福祉用具専門相談員.Text, 9.0F, 8.0, 24)
            Else
                ' With company printing off, the author name is cleared along with the office
                ' fields.
                Me.Lbl法人名称.Text = ""
                Me.Lbl住所.Text = ""
                Me.LblTel.Text = ""
                Me.Lbl福祉用具専門相談員.Text = ""
            End If

            ' The user comes from the globally selected user key, not from データ.
            d利用者 = mCashManager.Get利用者情報(mFirstCare_共通情報.Selected利用者Key)
            ' The suppression flag is passed to ConvertSecretString, so masking is decided there.
            Me.Txtフリガナ.Text = m印刷処理.ConvertSecretString(印刷オプション.Is個人情報印刷抑止, d利用者.simeiKana, 0)
            setLabel(Txtフリガナ, Txtフリガナ.Text, 9.0F, 4.0, 26)

            Me.Txt利用者氏名.Text = m印刷処理.ConvertSecretString(印刷オプション.Is個人情報印刷抑止, d利用者.simei, 0)
            setLabel(Txt利用者氏名, Txt利用者氏名.Text, 9.0F, 4.9, 21)
            ' The honorific copies the name's font, so it follows whichever size setLabel chose.
            lbl様.Font = Txt利用者氏名.Font

            Me.Txt支援事業所.Text = mCashManager.Get_サービス事業所情報_PK_Key(.支援事業所_PK_事業所キー).GetKobetuMeisyo(43)
            Me.Txt介護度.Text = .介護度
            Me.Txt認定期間.Text = fc.d日付関係.和暦YMD(.認定期間_開始_年月日, False) & " ～ " & fc.d日付関係.和暦YMD(.認定期間_終了_年月日, False)

            Me.Txt担当ケアマネジャー.Text = .担当ケアマネジャー
            setLabel(Txt担当ケアマネジャー, Txt担当ケアマネジャー.Text, 7.5, 5.0, 24)


            データ_DataTable = .Get_Combined印刷データテーブル_H26
            ' Binding the table drives the detail section, which raises Detail_BeforePrint for
            ' each row.
            Me.DataSource = データ_DataTable

        End With

    End Sub
    ''' <summary>
    ''' This runs after each row's fields are bound, so each model text is sized by its own length.
    ''' Over 36 bytes prints at 4.9pt, otherwise at 8.1pt.
    ''' </summary>
    Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.BeforePrint
        setLabel(Me.Txt機種_型式1, Me.Txt機種_型式1.Text, 8.1, 4.9, 36)
        setLabel(Me.Txt機種_型式2, Me.Txt機種_型式2.Text, 8.1, 4.9, 36)
        setLabel(Me.Txt機種_型式3, Me.Txt機種_型式3.Text, 8.1, 4.9, 36)
        setLabel(Me.Txt機種_型式4, Me.Txt機種_型式4.Text, 8.1, 4.9, 36)
        setLabel(Me.Txt機種_型式5, Me.Txt機種_型式5.Text, 8.1, 4.9, 36)
        setLabel(Me.Txt機種_型式6, Me.Txt機種_型式6.Text, 8.1, 4.9, 36)
        setLabel(Me.Txt機種_型式7, Me.Txt機種_型式7.Text, 8.1, 4.9, 36)
        setLabel(Me.Txt機種_型式8, Me.Txt機種_型式8.Text, 8.1, 4.9, 36)
    End Sub


    ''' <summary>
    ''' Only the family name and the new size go into the new Font. Text exactly at splitIndex bytes
    ''' keeps the larger size; for example, 24 bytes with splitIndex 24 stays large.
    ''' </summary>
    Public Sub setLabel(ByRef lbl As DataDynamics.ActiveReports.TextBox, ByVal checkedText As String, ByVal largerSize As Single, ByVal smallerSize As Single, ByVal splitIndex As Integer)
        Dim l As Integer = fc.s文字関係.ByteLengthFromString(checkedText)
        If l > splitIndex Then
            lbl.Font = New System.Drawing.Font(lbl.Font.FontFamily.Name, smallerSize)
        Else
            lbl.Font = New System.Drawing.Font(lbl.Font.FontFamily.Name, largerSize)
        End If
    End Sub
    ''' <summary>
    ''' This overload applies the same rule to Label controls.
    ''' </summary>
    Private Sub setLabel(ByRef lbl As DataDynamics.ActiveReports.Label, ByVal checkedText As String, ByVal largerSize As Single, ByVal smallerSize As Single, ByVal splitIndex As Integer)
        Dim l As Integer = fc.s文字関係.ByteLengthFromString(checkedText)
        If l > splitIndex Then
            lbl.Font = New System.Drawing.Font(lbl.Font.FontFamily.Name, smallerSize)
        Else
            lbl.Font = New System.Drawing.Font(lbl.Font.FontFamily.Name, largerSize)
        End If
    End Sub

    '文字列長を指定された長さ未満に調節します
    Private Function getShortenAddress(ByVal value As String, ByVal strLength As Integer) As String
        Dim prevStr As String = value

        ' Text within the budget is returned unchanged, without an ellipsis.
        If fc.s文字関係.ByteLengthFromString(prevStr) <= strLength Then
            Return prevStr
        End If

        Dim sb As New System.Text.StringBuilder
        ' Length is checked before each append. With strLength 160, copying stops once the built
        ' text reaches 158 bytes, and then the ellipsis is added.
        For i As Integer = 0 To prevStr.Length - 1
            If (fc.s文字関係.ByteLengthFromString(sb.ToString()) >= strLength - 2) Then
                Exit For
            End If
            sb.Append(prevStr.Chars(i))
        Next
        sb.Append("…")
        Return sb.ToString()
    End Function

#End Region

End Class
