' Fills a fixed-layout printed sheet of basic information for a welfare-equipment service plan,
' which inherits from fcReports.レポート_base. The data constructor copies plan fields from the data
' object into designer controls. It takes the person's name, kana, sex and birth date from the
' cache entry for the currently selected user, not from the data object. Name, address, phone and
' consultant pass through ConvertSecretString with the suppression flag. Helper functions tick
' choice boxes, format numbers and shrink fonts when text would overflow its box.
Partial Public Class rptサービス計画_提供サービス計画書_福祉用具_基本情報_H26
    Inherits fcReports.レポート_base

    Private WithEvents Lbl意思の伝達3 As DataDynamics.ActiveReports.Label
    Private WithEvents Label122 As DataDynamics.ActiveReports.Label
    Private WithEvents Lbl意思の伝達4 As DataDynamics.ActiveReports.Label
    Private WithEvents Label124 As DataDynamics.ActiveReports.Label
    Private WithEvents Lbl生年月日_和暦年号まる2 As DataDynamics.ActiveReports.Label
    Private WithEvents Lbl生年月日_和暦年号まる3 As DataDynamics.ActiveReports.Label

#Region "コンストラクタ"
    ''' <summary>
    ''' Builds only the designer layout with no data, so every control keeps its design-time text.
    ''' </summary>
    Public Sub New()
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
        ' InitializeComponent() 呼び出しの後で初期化を追加します。

    End Sub
    ''' <summary>
    ''' Populates the controls in a single pass. InitializeComponent must run first, because every
    ''' assignment below targets controls it creates.
    ''' </summary>
    Public Sub New(ByVal データ As cデータ_サービス計画_提供サービス計画書_福祉用具,
                   ByVal 印刷オプション As cデータ_サービス計画_提供サービス計画書_福祉用具_印刷オプション)

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        '----------------------------------------------------------
        'データセット
        With データ

            ' When the print option is off, the management number box keeps whatever text the
            ' designer gave it.
            If 印刷オプション.Is管理番号印刷 Then
                Me.Txt管理番号.Text = ._管理番号
            Else
            End If

            Me.Txt作成日.Text = fc.d日付関係.和暦YMD(.作成日, False)
            Me.Txt作成者.Text = .作成者
            ' setLabel picks a font size from the byte length of the text. A creator name of 25
            ' bytes exceeds 24 and prints at 4.3pt, while 24 bytes or fewer prints at 8pt.
            Me.setLabel(Me.Txt作成者, Me.Txt作成者.Text, 8, 4.3, 24)



            ' The personal details come from the cache entry for the user selected in the shared
            ' state, so that selection must already match this plan.
            Dim c利用者 As cCashRiyosya = mCashManager.Get利用者情報(mFirstCare_共通情報.Selected利用者Key)
            Dim 保険情報 As cCashHokensyo = c利用者.GetHokensyoInf(#12/31/2099#, False, "")

            Txtフリガナ.Text = ConvertSecretString(印刷オプション.Is個人情報印刷抑止, c利用者.simeiKana, 0)
            Me.setLabel(Txtフリガナ, Txtフリガナ.Text, 6.8, 3.5, 26)
            Txt氏名.Text = ConvertSecretString(印刷オプション.Is個人情報印刷抑止, c利用者.simei, 0)
            Me.setLabel(Txt氏名, Txt氏名.Text, 8, 3.8, 21)
            ' Gives the honorific label the font just chosen for the name, so both shrink
            ' together.
            Me.lbl様.Font = Txt氏名.Font
            Txt性別.Text = c利用者.seibetu

            ' The code assumes a fixed layout for the formatted date: a two-character era name,
            ' then the year at 2–3, the month at 5–6 and the day at 8–9, with single separators at
            ' 4 and 7.
            Dim tmpstr As String = fc.d日付関係.和暦YMD(c利用者.birth, False)
            Dim gengo As String = tmpstr.Substring(0, 2)
            ' Marks the era on the preprinted form: まる1 for Meiji, まる2 for Taisho and まる3 for
            ' Showa. Any other era hides all three marks.
            Select Case gengo
                Case "昭和"
                    Lbl生年月日_和暦年号まる1.Visible = False
                    Lbl生年月日_和暦年号まる2.Visible = False
                    Lbl生年月日_和暦年号まる3.Visible = True
                Case "大正"
                    Lbl生年月日_和暦年号まる1.Visible = False
                    Lbl生年月日_和暦年号まる2.Visible = True
                    Lbl生年月日_和暦年号まる3.Visible = False
                Case "明治"
                    Lbl生年月日_和暦年号まる1.Visible = True
                    Lbl生年月日_和暦年号まる2.Visible = False
                    Lbl生年月日_和暦年号まる3.Visible = False
                Case Else
                    Lbl生年月日_和暦年号まる1.Visible = False
                    Lbl生年月日_和暦年号まる2.Visible = False
                    Lbl生年月日_和暦年号まる3.Visible = False
            End Select
            Lbl生年月日_年.Text = tmpstr.Substring(2, 2)
            Lbl生年月日_月.Text = tmpstr.Substring(5, 2)
            Lbl生年月日_日.Text = tmpstr.Substring(8, 2)
            ' Age is computed as of the plan's creation date, not the print date.
            Txt年齢.Text = fc.d日付関係.年齢(c利用者.birth, .作成日).ToString

            Txt介護度.Text = .介護度

            Txt認定期間.Text = fc.d日付関係.和暦YMD(.認定期間_開始_年月日, False) _
                & " ～ " & fc.d日付関係.和暦YMD(.認定期間_終了_年月日, False)

            ' The postal code, with a 〒 prefix and two trailing spaces, is added only when it is
            ' non-empty. The whole address is built before masking is applied.
            Txt住所.Text = ConvertSecretString(印刷オプション.Is個人情報印刷抑止, _
                            IIf(.利用者_住所_郵便番号 <> "",
                            "〒" & .利用者_住所_郵便番号 & "  ",
                            "").ToString & .利用者_住所_都道府県 & .利用者_住所_市区町村 & .利用者_住所_番地以下, 0)
            Me.setLabel(Txt住所, Txt住所.Text, 8, 6.9, 69)

            TxtTel.Text = ConvertSecretString(印刷オプション.Is個人情報印刷抑止, .利用者_TEL, 0)

            Me.Txt支援事業所.Text = mCashManager.Get_サービス事業所情報_PK_Key(.支援事業所_PK_事業所キー).GetKobetuMeisyo(43)
            Me.Txt担当ケアマネジャー.Text = .担当ケアマネジャー
            Me.setLabel(Me.Txt担当ケアマネジャー, Me.Txt担当ケアマネジャー.Text, 8.6, 4.3, 24)

            Txt相談者.Text = ConvertSecretString(印刷オプション.Is個人情報印刷抑止, .相談者, 0)
            Me.setLabel(Txt相談者, Txt相談者.Text, 8.5, 4.6, 24)
            Txtご本人との関係.Text = .ご本人との続柄
            Me.setLabel(Txtご本人との関係, Txtご本人との関係.Text, 6.0, 3.9, 14)
            Txt相談日.Text = fc.d日付関係.和暦YMD(.相談日, True)
            Txtご相談内容.Text = .ご相談内容
            Txtケアマネジャーとの相談日.Text = fc.d日付関係.和暦YMD(.ケアマネジャーとの相談日, True)
            Txtケアマネジャーとの相談記録.Text = .ケアマネジャーとの相談記録

            lblADL日付_年月.Text = fc.d日付関係.和暦YM(.身体状況ADL_現在日付_年月日, True)
            Txt身長.Text = str0To空白(.身体状況ADL_身長)
            Txt体重.Text = str0To空白(.身体状況ADL_体重)
            ' Each ADL item has four labels whose Tag holds that option's value. Is選択肢チェック fills
            ' the square on the label whose Tag equals the stored value and empties the squares on
            ' the rest.
            Is選択肢チェック(Lbl寝返り1, .身体状況ADL_寝返り)
            Is選択肢チェック(Lbl寝返り2, .身体状況ADL_寝返り)
            Is選択肢チェック(Lbl寝返り3, .身体状況ADL_寝返り)
            Is選択肢チェック(Lbl寝返り4, .身体状況ADL_寝返り)
            Is選択肢チェック(Lbl起き上がり1, .身体状況ADL_起き上がり)
            Is選択肢チェック(Lbl起き上がり2, .身体状況ADL_起き上がり)
            Is選択肢チェック(Lbl起き上がり3, .身体状況ADL_起き上がり)
            Is選択肢チェック(Lbl起き上がり4, .身体状況ADL_起き上がり)
            Is選択肢チェック(Lbl立ち上がり1, .身体状況ADL_立ち上がり)
            Is選択肢チェック(Lbl立ち上がり2, .身体状況ADL_立ち上がり)
            Is選択肢チェック(Lbl立ち上がり3, .身体状況ADL_立ち上がり)
            Is選択肢チェック(Lbl立ち上がり4, .身体状況ADL_立ち上がり)
            Is選択肢チェック(Lbl移乗1, .身体状況ADL_移乗)
            Is選択肢チェック(Lbl移乗2, .身体状況ADL_移乗)
            Is選択肢チェック(Lbl移乗3, .身体状況ADL_移乗)
            Is選択肢チェック(Lbl移乗4, .身体状況ADL_移乗)
            Is選択肢チェック(Lbl座位1, .身体状況ADL_座位)
            Is選択肢チェック(Lbl座位2, .身体状況ADL_座位)
            Is選択肢チェック(Lbl座位3, .身体状況ADL_座位)
            Is選択肢チェック(Lbl座位4, .身体状況ADL_座位)
            Is選択肢チェック(Lbl屋内歩行1, .身体状況ADL_屋内歩行)
            Is選択肢チェック(Lbl屋内歩行2, .身体状況ADL_屋内歩行)
            Is選択肢チェック(Lbl屋内歩行3, .身体状況ADL_屋内歩行)
            Is選択肢チェック(Lbl屋内歩行4, .身体状況ADL_屋内歩行)
            Is選択肢チェック(Lbl屋外歩行1, .身体状況ADL_屋外歩行)
            Is選択肢チェック(Lbl屋外歩行2, .身体状況ADL_屋外歩行)
            Is選択肢チェック(Lbl屋外歩行3, .身体状況ADL_屋外歩行)
            Is選択肢チェック(Lbl屋外歩行4, .身体状況ADL_屋外歩行)
            Is選択肢チェック(Lbl移動1, .身体状況ADL_移動)
            Is選択肢チェック(Lbl移動2, .身体状況ADL_移動)
            Is選択肢チェック(Lbl移動3, .身体状況ADL_移動)
            Is選択肢チェック(Lbl移動4, .身体状況ADL_移動)
            Is選択肢チェック(Lbl排泄1, .身体状況ADL_排泄)
            Is選択肢チェック(Lbl排泄2, .身体状況ADL_排泄)
            Is選択肢チェック(Lbl排泄3, .身体状況ADL_排泄)
            Is選択肢チェック(Lbl排泄4, .身体状況ADL_排泄)
            Is選択肢チェック(Lbl入浴1, .身体状況ADL_入浴)
            Is選択肢チェック(Lbl入浴2, .身体状況ADL_入浴)
            Is選択肢チェック(Lbl入浴3, .身体状況ADL_入浴)
            Is選択肢チェック(Lbl入浴4, .身体状況ADL_入浴)
            Is選択肢チェック(Lbl食事1, .身体状況ADL_食事)
            Is選択肢チェック(Lbl食事2, .身体状況ADL_食事)
            Is選択肢チェック(Lbl食事3, .身体状況ADL_食事)
            Is選択肢チェック(Lbl食事4, .身体状況ADL_食事)
            Is選択肢チェック(Lbl更衣1, .身体状況ADL_更衣)
            Is選択肢チェック(Lbl更衣2, .身体状況ADL_更衣)
            Is選択肢チェック(Lbl更衣3, .身体状況ADL_更衣)
            Is選択肢チェック(Lbl更衣4, .身体状況ADL_更衣)
            Is選択肢チェック(Lbl意思の伝達1, .身体状況ADL_意思の伝達)
            Is選択肢チェック(Lbl意思の伝達2, .身体状況ADL_意思の伝達)
            Is選択肢チェック(Lbl意思の伝達3, .身体状況ADL_意思の伝達)
            Is選択肢チェック(Lbl意思の伝達4, .身体状況ADL_意思の伝達)
            Txt視覚聴覚.Text = .身体状況ADL_視覚聴覚

            txt疾病.Text = .身体状況ADL_疾病
            txt麻痺筋力低下.Text = .身体状況ADL_麻痺
            Txt障害日常生活自立度.Text = .日常生活自立度_障害
            Txt認知度の日常生活自立度.Text = .日常生活自立度_認知症
            txt身体状況ADL_特記事項.Text = .身体状況ADL_特記事項

            Txt家族構成_主介護者.Text = .家族構成_主介護者
            Txt他のサービス利用状況1.Text = .他のサービス利用状況1
            Txt他のサービス利用状況2.Text = .他のサービス利用状況2
            Txt他のサービス利用状況3.Text = .他のサービス利用状況3
            Txt他のサービス利用状況4.Text = .他のサービス利用状況4
            Txt他のサービス利用状況5.Text = .他のサービス利用状況5
            Txt他のサービス利用状況6.Text = .他のサービス利用状況6
            Txt他のサービス利用状況7.Text = .他のサービス利用状況7
            Txt他のサービス利用状況8.Text = .他のサービス利用状況8

            Txt利用している福祉用具.Text = .利用している福祉用具

            Me.Txt特記事項.Text = .特記事項
            ' Notes judged to need more than two printed lines switch to 5pt with no line spacing.
            ' Otherwise they print at 8.7pt with spacing 2.
            If Is特記事項_縮小(Txt特記事項.Text) Then
                Txt特記事項.Font = New System.Drawing.Font(Txt特記事項.Font.FontFamily, 5)
                Txt特記事項.LineSpacing = 0
            Else
                Txt特記事項.Font = New System.Drawing.Font(Txt特記事項.Font.FontFamily, 8.7)
                Txt特記事項.LineSpacing = 2
            End If

            Is選択肢チェック(Lblご本人の気持ち_確認状態1, .ご本人の気持ち_確認状態)
            Is選択肢チェック(Lblご本人の気持ち_確認状態2, .ご本人の気持ち_確認状態)
            Txtご本人の気持ち_内容.Text = .ご本人の気持ち_内容
            Txt意向_ご家族.Text = .生活に対する意向_ご家族
            Txt意向_ご本人.Text = .生活に対する意向_ご本人
            Txt総合的な援助方針.Text = .総合的な援助方針

            Is選択肢チェック(Lbl住環境_戸建, .住環境_住居)
            Is選択肢チェック(Lbl住環境_集合住宅, .住環境_住居)
            Lbl住環境_階数.Text = .住環境_階数.ToString

            Is選択肢チェック(Lbl住環境_エレベーター_あり, .住環境_エレベーター_有無)
            Is選択肢チェック(Lbl住環境_エレベーター_なし, .住環境_エレベーター_有無)
            Txt住環境_備考.Text = .住環境_備考

        End With
    End Sub

#End Region
#Region "メンバー関数"
    ''' <summary>
    ''' Sets the label to a filled or empty square depending on whether its Tag text equals the
    ''' value, and returns that result. Callers here ignore the return value.
    ''' </summary>
    Private Function Is選択肢チェック(ByRef lbl As DataDynamics.ActiveReports.Label, ByVal 比較文字列 As String) As Boolean
        If lbl.Tag.ToString = 比較文字列 Then
            lbl.Text = "■"
            Return True
        Else
            lbl.Text = "□"
            Return False
        End If
    End Function
    ''' <summary>
    ''' An empty string stays empty. Otherwise a leading "0" is added before parsing, so ".5"
    ''' becomes "0.50" and "165" becomes "165.00", always with two decimals.
    ''' </summary>
    Private Function str0To空白(ByVal 数字文字列 As String) As String
        If 数字文字列 = "" Then
            Return ""
        Else
            Return CSng("0" & 数字文字列).ToString("0.00")
        End If
    End Function

#Region "住所短縮"

#Region "キャストラベル"

    ''' <summary>
    ''' The size choice uses a strict comparison: text whose byte length equals splitIndex still
    ''' gets largerSize. Only the family name is kept from the old font, so any other font style is
    ''' dropped.
    ''' </summary>
    Public Overloads Sub setLabel(ByRef lbl As DataDynamics.ActiveReports.TextBox, checkedText As String, largerSize As Single, smallerSize As Single, splitIndex As Integer)
        'テキストボックス　拡張なし

        Dim keta As Integer = fc.s文字関係.ByteLengthFromString(checkedText)

        If keta > splitIndex Then
            lbl.Font = New System.Drawing.Font(lbl.Font.FontFamily.Name, smallerSize)
        Else
            lbl.Font = New System.Drawing.Font(lbl.Font.FontFamily.Name, largerSize)
        End If
    End Sub
    ''' <summary>
    ''' Applies the same byte-length rule as the TextBox overload, but for Label controls.
    ''' </summary>
    Private Overloads Sub setLabel(ByRef lbl As DataDynamics.ActiveReports.Label, checkedText As String, largerSize As Single, smallerSize As Single, splitIndex As Integer)
        Dim keta As Integer = fc.s文字関係.ByteLengthFromString(checkedText)

        If keta > splitIndex Then
            lbl.Font = New System.Drawing.Font(lbl.Font.FontFamily.Name, smallerSize)
        Else
            lbl.Font = New System.Drawing.Font(lbl.Font.FontFamily.Name, largerSize)
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Text within strLength bytes is returned unchanged. Otherwise characters are copied one at a
    ''' time until the copy reaches strLength − 2 bytes, and then "…" is appended. With strLength
    ''' 10, copying stops once 8 bytes are held.
    ''' </summary>
    Private Function getShortenAddress(value As String, strLength As Integer) As String

        Dim adr As String = value
        If (fc.s文字関係.ByteLengthFromString(adr) <= strLength) Then
            Return adr
        Else
            Dim sb As New System.Text.StringBuilder
            For i = 0 To adr.Length() - 1
                ' The check runs before each append, so a wide character added at 7 bytes can push
                ' the copy past strLength − 2.
                If (fc.s文字関係.ByteLengthFromString(sb.ToString) >= strLength - 2) Then
                    Exit For
                End If
                sb.Append(adr(i))
            Next
            sb.Append("…")

            Return sb.ToString

        End If

    End Function

    ''' <summary>
    ''' Estimates printed lines for the notes box, assuming about 21 characters per line, and
    ''' returns True when the estimate exceeds two.
    ''' </summary>
    Private Function is特記事項_縮小(str As String) As Boolean
        '結果=trueなら小さくする
        Dim list() As String = str.Split({Environment.NewLine}, StringSplitOptions.None)
        ' Each newline-separated line, including empty ones, counts as one line to start with.
        Dim lineCnt As Integer = list.Length
        For Each modsutr As String In list
            If modsutr.Length > 0 Then
                ' Adds the extra lines each non-empty line wraps into. A 43-character line adds
                ' floor(42/21) = 2, giving 3 and triggering the shrink, while two 21-character
                ' lines total 2 and do not.
                lineCnt += Math.Floor((modsutr.Length - 1) / 21)
            End If
        Next

        If lineCnt > 2 Then
            Return True
        End If
        Return False
    End Function
#End Region
#End Region

End Class
