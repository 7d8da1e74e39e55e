' Fills a care-plan monitoring evaluation report from a plan record and a monitoring record, then
' keeps its row grid aligned as text grows. The constructor runs first. It sets the header, name
' and footer text, marks ○ labels by matching keywords in the monitoring fields, and wraps free
' text with MakeSentence. It also attaches two subreports fed from the record's detail rows.
' Detail_BeforePrint later reads the heights of the content boxes and moves and resizes the frame
' boxes and labels beside them, so each section stacks directly under the one above.
Partial Public Class rptモニタリング評価

    ''' <summary>
    ''' Works down from the top of txt本人変化内容 (lTmp) through the sections 本人, 家族, 生活環境 and 新しいニーズ;
    ''' each section's height comes from its content box, and the boxes beside it get matching Top
    ''' and Height.
    ''' </summary>
    Private Sub Detail_BeforePrint(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Detail.BeforePrint
        Dim lTmp As Single
        Dim h考察 As Single
        Dim h本人 As Single
        With Me
            ' The satisfaction frame and its title box take the height of the comment box so the
            ' row borders line up.
            h考察 = .txt考察.Height
            .txtサービスの満足度.Height = h考察
            .txtT考察.Height = h考察
            Dim h家族 As Single
            Dim h生活環境 As Single
            Dim h新しいニーズ As Single
            h本人 = .txt本人変化内容.Height
            lTmp = .txt本人変化内容.Top
            '---------------本人---------------------
            .txt本人.Height = h本人
            '身体状況
            .txt身体状況の変化.Height = h本人 / 2
            .txt身体状況の変化状況.Height = h本人 / 2
            '精神状況
            .txt精神状況の変化.Top = lTmp + .txt身体状況の変化.Height
            .txt精神状況の変化状況.Top = lTmp + .txt身体状況の変化状況.Height
            ' Subtracting rather than halving again keeps the two rows summing exactly to h本人.
            .txt精神状況の変化.Height = h本人 - .txt身体状況の変化.Height
            .txt精神状況の変化状況.Height = h本人 - .txt身体状況の変化.Height
            '---------------家族---------------------
            .txt家族.Top = lTmp + h本人
            .txt家族変化内容.Top = lTmp + h本人
            h家族 = .txt家族変化内容.Height
            .txt家族.Height = h家族
            '介護環境
            .txt介護環境の変化.Top = lTmp + h本人
            .txt介護環境の変化状況.Top = lTmp + h本人
            ' Same split as 本人: 介護環境 on top, 介護負担 below it with the remainder of h家族.
            .txt介護環境の変化.Height = h家族 / 2
            .txt介護環境の変化状況.Height = h家族 / 2
            '介護負担
            .txt介護負担の変化.Top = lTmp + .txt介護環境の変化.Height + h本人
            .txt介護負担の変化状況.Top = lTmp + .txt介護環境の変化状況.Height + h本人
            .txt介護負担の変化.Height = h家族 - .txt介護環境の変化.Height
            .txt介護負担の変化状況.Height = h家族 - .txt介護環境の変化状況.Height
            '---------------生活環境----------------
            .txt生活環境の変化.Top = lTmp + h本人 + h家族
            .txt生活環境の変化状況.Top = lTmp + h本人 + h家族
            .txt生活環境の変化内容.Top = lTmp + h本人 + h家族
            h生活環境 = .txt生活環境の変化内容.Height
            .txt生活環境の変化.Height = h生活環境
            .txt生活環境の変化状況.Height = h生活環境
            '---------------新しいニーズ----------------
            .txt新しいニーズ.Top = lTmp + h本人 + h家族 + h生活環境
            .txt新しいニーズ変化状況.Top = lTmp + h本人 + h家族 + h生活環境
            .txt新しいニーズ変化内容.Top = lTmp + h本人 + h家族 + h生活環境
            h新しいニーズ = .txt新しいニーズ変化内容.Height
            .txt新しいニーズ.Height = h新しいニーズ
            .txt新しいニーズ変化状況.Height = h新しいニーズ
            '----------------------------------------
            'label
            .lbl精神状況の変化_1.Top = .txt精神状況の変化.Top
            .lbl精神状況の変化_2.Top = .txt精神状況の変化.Top
            .lbl精神状況の変化_2_1.Top = .txt精神状況の変化.Top
            .lbl精神状況の変化_2_2.Top = .txt精神状況の変化.Top

            .lbl介護環境の変化_1.Top = .txt介護環境の変化.Top
            .lbl介護環境の変化_2.Top = .txt介護環境の変化.Top
            .lbl介護環境の変化_2_1.Top = .txt介護環境の変化.Top
            .lbl介護環境の変化_2_2.Top = .txt介護環境の変化.Top

            .lbl介護負担の変化_1.Top = .txt介護負担の変化.Top
            .lbl介護負担の変化_2.Top = .txt介護負担の変化.Top
            .lbl介護負担の変化_2_1.Top = .txt介護負担の変化.Top
            .lbl介護負担の変化_2_2.Top = .txt介護負担の変化.Top

            .lbl生活環境の変化_1.Top = .txt生活環境の変化.Top
            .lbl生活環境の変化_2.Top = .txt生活環境の変化.Top
            .lbl生活環境の変化_2_1.Top = .txt生活環境の変化.Top
            .lbl生活環境の変化_2_2.Top = .txt生活環境の変化.Top

            .lbl新しいニーズ_1.Top = .txt新しいニーズ.Top
            .lbl新しいニーズ_2.Top = .txt新しいニーズ.Top

            '考察２
            .txtT考察2.Height = .txt考察2.Height
        End With
    End Sub

    ''' <summary>
    ''' Builds all printed text when the report is created; c計画書1 supplies the user, office and plan
    ''' author, and cモニタリング評価 supplies the evaluation contents and detail rows.
    ''' </summary>
    Public Sub New(c計画書1 As cデータ_計画書_計画書1, cモニタリング評価 As cデータ_モニタリング評価)

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
        Dim foo As rpt_sサービス実施状況
        Dim foo2 As rpt_s目標別評価
        Dim strTmp名前 As String
        Dim intI As Integer
        Dim objPage As DataDynamics.ActiveReports.Document.Page
        Dim sizeName As SizeF

        With c計画書1

            ' The header date prints when a date is set, or, if the print-when-blank setting is
            ' on, as a blank form; otherwise the box is hidden.
            If PropRes.印刷設定_居宅サービス計画_枠外作成年月日_未入力でも印刷 OrElse Not isNullDate(PropRes.印刷設定_居宅サービス計画_枠外作成年月日) Then

                If isNullDate(PropRes.印刷設定_居宅サービス計画_枠外作成年月日) Then
                    txtH_作成年月日.Text = "作成年月日　　　年　　月　　日"
                Else
                    txtH_作成年月日.Text = "作成年月日　" & fc.d日付関係.和暦YMD(PropRes.印刷設定_居宅サービス計画_枠外作成年月日, False)
                End If
            Else
                txtH_作成年月日.Visible = False
            End If

            ' The name passes through ConvertSecretString with the privacy print option, so the
            ' length check below applies to the converted text.
            strTmp名前 = m印刷処理.ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, mCashManager.Get利用者情報(.FK_利用者).simei, 0)
            ' Names over 8 characters get an 8-point font, and the split point is the first space,
            ' or 8 if there is none.
            If Len(strTmp名前) > 8 Then
                '9文字以上の場合、スペースがあったらスペースのところから２行に
                'スペースがなかったらかなり小さくすることに
                intI = 0
                If InStr(strTmp名前, " ") > 0 Then
                    intI = InStr(strTmp名前, " ")
                Else
                    intI = 8
                End If
                txt利用者.Font = New System.Drawing.Font("ＭＳ ゴシック", 8)
                txt利用者.Text = Mid(strTmp名前, 1, intI) & Mid(strTmp名前, intI + 1)
                txt利用者.VerticalAlignment = DataDynamics.ActiveReports.VerticalTextAlignment.Bottom
                ' A Page object only measures the name's width in its new font, so txt様 can be
                ' placed right after the name.
                objPage = New DataDynamics.ActiveReports.Document.Page
                objPage.Font = txt利用者.Font
                sizeName = objPage.MeasureText(txt利用者.Text)
                txt様.Left = sizeName.Width + txt利用者.Left
            Else
                txt利用者.Font = New System.Drawing.Font("ＭＳ ゴシック", 11)
                txt利用者.Text = strTmp名前
                txt利用者.VerticalAlignment = DataDynamics.ActiveReports.VerticalTextAlignment.Bottom
            End If

            ' A null creation date leaves the implementation date blank.
            If isNullDate(cモニタリング評価.作成年月日) Then
                txt実施日.Text = ""
            Else
                txt実施日.Text = "実施日:" & fc.d日付関係.和暦YMD(cモニタリング評価.作成年月日, False)
            End If

            txt被保険者番号.Text = m印刷処理.ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, .被保険者番号, 0)
            ' With the recorder option on, the plan author's family and given names follow the
            ' office name in the left footer.
            If PropIni.計画書_居宅_モニタリング記録者 Then
                Txtフッタ左.Text = Get事業所名称_サービス種別(.支援事業所_番号, 43) & "  記録者　" & mCashManager.Get職員情報(.計画作成者コード).Sei & " " & mCashManager.Get職員情報(.計画作成者コード).Mei
            Else
                Txtフッタ左.Text = Get事業所名称_サービス種別(.支援事業所_番号, 43)
            End If
        End With

        foo = New TelmeVik.rpt_sサービス実施状況(cモニタリング評価.詳細_サービス評価行データ)
        Me.sr_サービスの実施状況.Report = foo
        'サービス満足度
        With cモニタリング評価
            ' Each phrase is checked on its own with InStr, so a value holding several phrases
            ' marks several circles, and an empty value marks none.
            lblサービスの満足度_1.Text = IIf(InStr(.サービスの満足度, "ほぼ満足") > 0, "○", "")
            lblサービスの満足度_2.Text = IIf(InStr(.サービスの満足度, "一部変更・改善希望") > 0, "○", "")
            lblサービスの満足度_3.Text = IIf(InStr(.サービスの満足度, "どちらでもない・無関心") > 0, "○", "")

            ' String.Join from index 1 drops the first element MakeSentence returns, e.g. {a, b,
            ' c} prints "b" and "c" on two lines; the array needs at least one element, since a
            ' negative count throws.
            txt考察.Text = String.Join(vbCrLf, m印刷処理.MakeSentence(.サービスの満足度_考察, 41, vbCrLf, False), 1, m印刷処理.MakeSentence(.サービスの満足度_考察, 41, vbCrLf, False).Length - 1)

        End With

        With cモニタリング評価
            '本人状況の変化
            lbl身体状況の変化_1.Text = IIf(InStr(.本人_身体状況の変化, "なし") > 0, "○", "")
            ' The second circle marks a change whenever the value contains 良い or 悪い, and the
            ' sub-circles show which; e.g. a value containing 良い marks _2 and _2_1.
            lbl身体状況の変化_2.Text = IIf(InStr(.本人_身体状況の変化, "良い") > 0 OrElse InStr(.本人_身体状況の変化, "悪い") > 0, "○", "")
            lbl身体状況の変化_2_1.Text = IIf(InStr(.本人_身体状況の変化, "良い") > 0, "○", "")
            lbl身体状況の変化_2_2.Text = IIf(InStr(.本人_身体状況の変化, "悪い") > 0, "○", "")
            lbl精神状況の変化_1.Text = IIf(InStr(.本人_精神状況の変化, "なし") > 0, "○", "")
            lbl精神状況の変化_2.Text = IIf(InStr(.本人_精神状況の変化, "良い") > 0 OrElse InStr(.本人_精神状況の変化, "悪い") > 0, "○", "")
            lbl精神状況の変化_2_1.Text = IIf(InStr(.本人_精神状況の変化, "良い") > 0, "○", "")
            lbl精神状況の変化_2_2.Text = IIf(InStr(.本人_精神状況の変化, "悪い") > 0, "○", "")
            '家族状況の変化
            lbl介護環境の変化_1.Text = IIf(InStr(.家族_介護環境の変化, "なし") > 0, "○", "")
            lbl介護環境の変化_2.Text = IIf(InStr(.家族_介護環境の変化, "良い") > 0 OrElse InStr(.家族_介護環境の変化, "悪い") > 0, "○", "")
            lbl介護環境の変化_2_1.Text = IIf(InStr(.家族_介護環境の変化, "良い") > 0, "○", "")
            lbl介護環境の変化_2_2.Text = IIf(InStr(.家族_介護環境の変化, "悪い") > 0, "○", "")
            lbl介護負担の変化_1.Text = IIf(InStr(.家族_介護負担の変化, "なし") > 0, "○", "")
            lbl介護負担の変化_2.Text = IIf(InStr(.家族_介護負担の変化, "良い") > 0 OrElse InStr(.家族_介護負担の変化, "悪い") > 0, "○", "")
            lbl介護負担の変化_2_1.Text = IIf(InStr(.家族_介護負担の変化, "良い") > 0, "○", "")
            lbl介護負担の変化_2_2.Text = IIf(InStr(.家族_介護負担の変化, "悪い") > 0, "○", "")
            '環境状況の変化
            lbl生活環境の変化_1.Text = IIf(InStr(.生活環境の変化, "なし") > 0, "○", "")
            lbl生活環境の変化_2.Text = IIf(InStr(.生活環境の変化, "良い") > 0 OrElse InStr(.生活環境の変化, "悪い") > 0, "○", "")
            lbl生活環境の変化_2_1.Text = IIf(InStr(.生活環境の変化, "良い") > 0, "○", "")
            lbl生活環境の変化_2_2.Text = IIf(InStr(.生活環境の変化, "悪い") > 0, "○", "")
            '新しいニーズ
            lbl新しいニーズ_1.Text = IIf(.新しいニーズ = "なし", "○", "")
            ' Yes/no fields are matched by exact equality, so any other text marks neither circle.
            lbl新しいニーズ_2.Text = IIf(.新しいニーズ = "有り", "○", "")

            '内容
            txt本人変化内容.Text = String.Join(vbCrLf, m印刷処理.MakeSentence(.本人_変化内容, 35, vbCrLf, False), 1, m印刷処理.MakeSentence(.本人_変化内容, 35, vbCrLf, False).Length - 1)
            ' Same skip-first-element join, with MakeSentence argument 35 for these three boxes
            ' and 38 for 新しいニーズ.
            txt家族変化内容.Text = String.Join(vbCrLf, m印刷処理.MakeSentence(.家族_変化内容, 35, vbCrLf, False), 1, m印刷処理.MakeSentence(.家族_変化内容, 35, vbCrLf, False).Length - 1)
            txt生活環境の変化内容.Text = String.Join(vbCrLf, m印刷処理.MakeSentence(.生活環境の変化_内容, 35, vbCrLf, False), 1, m印刷処理.MakeSentence(.生活環境の変化_内容, 35, vbCrLf, False).Length - 1)
            txt新しいニーズ変化内容.Text = String.Join(vbCrLf, m印刷処理.MakeSentence(.新しいニーズ_内容, 38, vbCrLf, False), 1, m印刷処理.MakeSentence(.新しいニーズ_内容, 38, vbCrLf, False).Length - 1)
        End With
        ' The goal evaluation subreport is fed from its own detail rows, like the service
        ' subreport.
        foo2 = New TelmeVik.rpt_s目標別評価(cモニタリング評価.詳細_目標別評価行データ)
        Me.sr_目標別評価.Report = foo2


        With cモニタリング評価
            'ニーズ
            lblプラン変更の必要性_1.Text = IIf(.プラン変更の必要性 = "なし", "○", "")
            lblプラン変更の必要性_2.Text = IIf(.プラン変更の必要性 = "有り", "○", "")
            lbl再アセスメントの必要性_1.Text = IIf(.再アセスメントの必要性 = "なし", "○", "")
            lbl再アセスメントの必要性_2.Text = IIf(.再アセスメントの必要性 = "有り", "○", "")
            lbl連絡調整の必要性_1.Text = IIf(.連絡調整の必要性 = "なし", "○", "")
            lbl連絡調整の必要性_2.Text = IIf(.連絡調整の必要性 = "有り", "○", "")
            ' Same join with argument 52; Detail_BeforePrint copies this box's height to txtT考察2.
            txt考察2.Text = String.Join(vbCrLf, m印刷処理.MakeSentence(.評価_考察, 52, vbCrLf, False), 1, m印刷処理.MakeSentence(.評価_考察, 52, vbCrLf, False).Length - 1)
        End With
    End Sub
End Class
