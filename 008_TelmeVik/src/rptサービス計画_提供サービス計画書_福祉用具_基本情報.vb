' Fills the welfare-equipment service plan basic-information report in its constructor, using a
' plan data object and print options. Most values come straight from the data object. Name, gender
' and birth date come instead from the user cache, looked up by the currently selected user key.
' Dates are printed in Japanese era form, and choice fields become ■/□ marks by matching each
' label's Tag. When the personal-information suppression option is set, the name, reading,
' address, phone, fax and consultant pass through ConvertSecretString. Long texts get a smaller
' font once their byte length passes a per-field limit.
Partial Public Class rptサービス計画_提供サービス計画書_福祉用具_基本情報
    Inherits FcReports.レポート_base

    Public Sub New(ByVal データ As cデータ_サービス計画_提供サービス計画書_福祉用具, 
                   ByVal 印刷オプション As cデータ_サービス計画_提供サービス計画書_福祉用具_印刷オプション)

        ' Must run before anything below, since every text box and label assigned in this
        ' constructor is created here.
        Me.InitializeComponent()

        With データ

            ' When the option is off, the management number box keeps whatever text the designer
            ' gave it.
            If (印刷オプション.Is管理番号印刷) Then
                Me.Txt管理番号.Text = ._管理番号
            End If
            Me.Txt作成日.Text = fc.d日付関係.和暦YMD(.作成日)
            Me.Txt作成者.Text = .作成者
            ' Uses 7.5pt when the creator's byte length is 24 or less, and 3.8pt when it is
            ' longer.
            Me.setLabel(Me.Txt作成者, Me.Txt作成者.Text, 7.5, 3.8, 24)


            ' User details come from the shared selection state, not from データ, so that selection
            ' must refer to the same person as the plan being printed.
            Dim myCash_利用者 As cCashRiyosya = mCashManager.Get利用者情報(mFirstCare_共通情報.Selected利用者Key)
            Dim myCash_保険証 As cCashHokensyo = myCash_利用者.GetHokensyoInf(#12/31/2099#)

            '氏名
            Me.Txtフリガナ.Text = m印刷処理.ConvertSecretString(印刷オプション.Is個人情報印刷抑止, myCash_利用者.simeiKana)
            Me.setLabel(Me.Txtフリガナ, Me.Txtフリガナ.Text, 6.8, 3.5, 26)
            Me.Txt氏名.Text = m印刷処理.ConvertSecretString(印刷オプション.Is個人情報印刷抑止, myCash_利用者.simei)
            Me.setLabel(Me.Txt氏名, Me.Txt氏名.Text, 7.8, 3.5, 21)
            ' Label81 copies the name box's font after setLabel runs, so it shrinks whenever the
            ' name does.
            Me.Label81.Font = Me.Txt氏名.Font


            '性別
            Me.Txt性別.Text = myCash_利用者.seibetu
            '生年月日
            Dim str生年月日 As String = fc.d日付関係.和暦YMD(myCash_利用者.birth)
            ' The substrings below assume a fixed layout: a two-character era, a two-digit year at
            ' index 2, a month at 5 and a day at 8. A shorter string would make Substring throw.
            Dim str生年月日_元号 As String = str生年月日.Substring(0, 2)
            ' Moves the circle marker onto the era printed on the form: 昭和 adds 0.38 to Left and
            ' 大正 adds 0.19. 明治 keeps the designer position, and any other era hides the marker.
            Select Case str生年月日_元号
                Case "昭和"
                    Me.Lbl生年月日_和暦年号まる.Left += 0.38
                Case "大正"
                    Me.Lbl生年月日_和暦年号まる.Left += 0.19
                Case "明治"
                Case Else
                    Me.Lbl生年月日_和暦年号まる.Visible = False
            End Select
            Me.Lbl生年月日_年.Text = str生年月日.Substring(2, 2)
            Me.Lbl生年月日_月.Text = str生年月日.Substring(5, 2)
            Me.Lbl生年月日_日.Text = str生年月日.Substring(8, 2)

            '年齢
            Me.Txt年齢.Text = fc.d日付関係.年齢(myCash_利用者.birth, .作成日).ToString

            '要介護度
            Me.Txt介護度.Text = .介護度


            '認定期間
            Me.Txt認定期間.Text = _
                fc.d日付関係.和暦YMD(.認定期間_開始_年月日) + " ～ " + _
                fc.d日付関係.和暦YMD(.認定期間_終了_年月日)

            '住所
            Me.Txt住所.Text = m印刷処理.ConvertSecretString(印刷オプション.Is個人情報印刷抑止, "〒"c & .利用者_住所_郵便番号 & vbCrLf & .利用者_住所_都道府県 & .利用者_住所_市区町村 & .利用者_住所_番地以下)

            Me.TxtTel.Text = m印刷処理.ConvertSecretString(印刷オプション.Is個人情報印刷抑止, .利用者_TEL)
            Me.TxtFax.Text = m印刷処理.ConvertSecretString(印刷オプション.Is個人情報印刷抑止, .利用者_FAX)

            '支援事業所 ・居宅介護支援事業者名・事業所名
            Me.Txt支援事業所.Text = mCashManager.Get_サービス事業所情報_PK_Key(.支援事業所_PK_事業所キー).GetKobetuMeisyo(事業所名種類.居宅介護支援事業者名)


            '担当ケアマネジャー
            Me.Txt担当ケアマネジャー.Text = .担当ケアマネジャー
            ' Care manager text uses 8pt up to 24 bytes and 3.2pt beyond that.
            Me.setLabel(Me.Txt担当ケアマネジャー, Me.Txt担当ケアマネジャー.Text, 8, 3.2, 24)

            '相談者
            Me.Txt相談者.Text = m印刷処理.ConvertSecretString(印刷オプション.Is個人情報印刷抑止, .相談者)
            Me.Txtご本人との関係.Text = .ご本人との続柄

            ' Relationship text uses 8pt up to 14 bytes and 5.3pt beyond that.
            Me.setLabel(Me.Txtご本人との関係, Me.Txtご本人との関係.Text, 8, 5.3, 14)

            '相談日
            Me.Txt相談日.Text = fc.d日付関係.和暦YMD(.相談日, True)

            'ご相談内容
            Me.Txtご相談内容.Text = .ご相談内容

            '相談記録
            Me.Txtケアマネジャーとの相談日.Text = fc.d日付関係.和暦YMD(.ケアマネジャーとの相談日, True)
            Me.Txtケアマネジャーとの相談記録.Text = .ケアマネジャーとの相談記録

            '身体状況_ADL
            Me.lblADL日付_年月.Text = fc.d日付関係.和暦YM(.身体状況ADL_現在日付_年月日, True)

            Me.Txt身長.Text = str0To空白(.身体状況ADL_身長)
            Me.Txt体重.Text = str0To空白(.身体状況ADL_体重)
            ' Every label in a group receives the same stored value, so only the labels whose Tag
            ' equals it get ■.
            Me.Is選択肢チェック(Me.Lbl寝返り1, .身体状況ADL_寝返り)
            Me.Is選択肢チェック(Me.Lbl寝返り2, .身体状況ADL_寝返り)
            Me.Is選択肢チェック(Me.Lbl寝返り3, .身体状況ADL_寝返り)
            Me.Is選択肢チェック(Me.Lbl起き上がり1, .身体状況ADL_起き上がり)
            Me.Is選択肢チェック(Me.Lbl起き上がり2, .身体状況ADL_起き上がり)
            Me.Is選択肢チェック(Me.Lbl起き上がり3, .身体状況ADL_起き上がり)
            Me.Is選択肢チェック(Me.Lbl立ち上がり1, .身体状況ADL_立ち上がり)
            Me.Is選択肢チェック(Me.Lbl立ち上がり2, .身体状況ADL_立ち上がり)
            Me.Is選択肢チェック(Me.Lbl立ち上がり3, .身体状況ADL_立ち上がり)
            Me.Is選択肢チェック(Me.Lbl歩行1, .身体状況ADL_歩行)
            Me.Is選択肢チェック(Me.Lbl歩行2, .身体状況ADL_歩行)
            Me.Is選択肢チェック(Me.Lbl歩行3, .身体状況ADL_歩行)
            Me.Is選択肢チェック(Me.Lbl移乗1, .身体状況ADL_移乗)
            Me.Is選択肢チェック(Me.Lbl移乗2, .身体状況ADL_移乗)
            Me.Is選択肢チェック(Me.Lbl移乗3, .身体状況ADL_移乗)
            Me.Is選択肢チェック(Me.Lbl移乗4, .身体状況ADL_移乗)
            Me.Is選択肢チェック(Me.Lbl座位1, .身体状況ADL_座位)
            Me.Is選択肢チェック(Me.Lbl座位2, .身体状況ADL_座位)
            Me.Is選択肢チェック(Me.Lbl座位3, .身体状況ADL_座位)
            Me.Is選択肢チェック(Me.Lbl座位4, .身体状況ADL_座位)
            Me.Is選択肢チェック(Me.Lbl移動1, .身体状況ADL_移動)
            Me.Is選択肢チェック(Me.Lbl移動2, .身体状況ADL_移動)
            Me.Is選択肢チェック(Me.Lbl移動3, .身体状況ADL_移動)
            Me.Is選択肢チェック(Me.Lbl移動4, .身体状況ADL_移動)
            Me.Is選択肢チェック(Me.Lbl排泄1, .身体状況ADL_排泄)
            Me.Is選択肢チェック(Me.Lbl排泄2, .身体状況ADL_排泄)
            Me.Is選択肢チェック(Me.Lbl排泄3, .身体状況ADL_排泄)
            Me.Is選択肢チェック(Me.Lbl排泄4, .身体状況ADL_排泄)
            Me.Is選択肢チェック(Me.Lbl入浴1, .身体状況ADL_入浴)
            Me.Is選択肢チェック(Me.Lbl入浴2, .身体状況ADL_入浴)
            Me.Is選択肢チェック(Me.Lbl入浴3, .身体状況ADL_入浴)
            Me.Is選択肢チェック(Me.Lbl入浴4, .身体状況ADL_入浴)
            Me.Txtその他.Text = .身体状況ADL_その他
            Me.Txt疾病.Text = .身体状況ADL_疾病
            Me.Txt麻痺.Text = .身体状況ADL_麻痺

            '他のサービスの利用状況
            Me.Txt他のサービス利用状況1.Text = .他のサービス利用状況1
            Me.Txt他のサービス利用状況2.Text = .他のサービス利用状況2
            Me.Txt他のサービス利用状況3.Text = .他のサービス利用状況3
            Me.Txt他のサービス利用状況4.Text = .他のサービス利用状況4
            Me.Txt他のサービス利用状況5.Text = .他のサービス利用状況5
            Me.Txt他のサービス利用状況6.Text = .他のサービス利用状況6
            Me.Txt他のサービス利用状況7.Text = .他のサービス利用状況7
            Me.Txt他のサービス利用状況8.Text = .他のサービス利用状況8
            Me.Txt家族構成_主介護者.Text = .家族構成_主介護者


            '利用している福祉用具
            Me.Txt利用している福祉用具.Text = .利用している福祉用具

            '日常生活自立度
            Me.Txt障害日常生活自立度.Text = .日常生活自立度_障害
            Me.Txt認知度の日常生活自立度.Text = .日常生活自立度_認知症

            '特記事項
            Me.Txt特記事項.Text = .特記事項

            Me.Is選択肢チェック(Me.Lblご本人の気持ち_確認状態1, .ご本人の気持ち_確認状態)
            Me.Is選択肢チェック(Me.Lblご本人の気持ち_確認状態2, .ご本人の気持ち_確認状態)
            Me.Is選択肢チェック(Me.Lblご本人の気持ち_確認状態3, .ご本人の気持ち_確認状態)
            Me.Txtご本人の気持ち_内容.Text = .ご本人の気持ち_内容
            Me.Txt意向_ご家族.Text = .生活に対する意向_ご家族
            Me.Txt意向_ご本人.Text = .生活に対する意向_ご本人
            Me.Txt総合的な援助方針.Text = .総合的な援助方針

            Me.Is選択肢チェック(Me.Lbl住環境_戸建, .住環境_住居)
            Me.Is選択肢チェック(Me.Lbl住環境_集合住宅, .住環境_住居)
            ' The floor count is printed as a plain number, with no blank for zero.
            Me.Lbl住環境_階数.Text = .住環境_階数.ToString
            Me.Is選択肢チェック(Me.Lbl住環境_エレベーター_あり, .住環境_エレベーター_有無)
            Me.Is選択肢チェック(Me.Lbl住環境_エレベーター_なし, .住環境_エレベーター_有無)

            Me.Txt住環境_備考.Text = .住環境_備考
        End With

    End Sub
    ''' <summary>
    ''' The returned Boolean is ignored by every caller in this class, which uses only the side
    ''' effect on Text.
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
    ''' Empty input stays blank. Otherwise a leading "0" lets ".5" parse as "0.5" and print "0.50",
    ''' and "165" becomes "0165", which prints "165.00". Non-numeric text makes CType throw.
    ''' </summary>
    Private Function str0To空白(ByVal 数字文字列 As String) As String
        If 数字文字列 = "" Then Return ""
        Return (CType("0" & 数字文字列, Single)).ToString("0.00")
    End Function

    ''' <summary>
    ''' The comparison is strict: with splitIndex 24, a length of 24 keeps largerSize and 25
    ''' switches to smallerSize. The new Font keeps only the family name, so any bold or italic
    ''' style is dropped.
    ''' </summary>
    Private Sub setLabel(ByRef lbl As DataDynamics.ActiveReports.TextBox, ByVal checkedText As String, ByVal largerSize As Single, ByVal smallerSize As Single, ByVal splitIndex As Integer)
        Dim len As Integer = fc.s文字関係.ByteLengthFromString(checkedText)
        If len > splitIndex Then
            lbl.Font = New System.Drawing.Font(lbl.Font.FontFamily.Name, smallerSize)
        Else
            lbl.Font = New System.Drawing.Font(lbl.Font.FontFamily.Name, largerSize)
        End If
    End Sub

End Class
