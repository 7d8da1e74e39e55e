' Fills a printed home-nursing care fee statement from one insurance claim record and the
' registered initial settings. The constructor copies claim fields into text boxes and shows or
' hides circle shapes to mark choices, while five Boolean print options decide whether some values
' appear. Visit-day marks are gathered per day by create訪問日, which reads the symbol settings from
' 初期値情報, so that field must be set before it runs. The marks go to a visit-day subreport. Fee
' sections, special notes and period strings come from other members called on Me.
Option Strict On
Option Explicit On
Imports System.Linq
Imports System.Collections.Generic

Partial Public Class rpt訪問看護療養費明細書H26
    Inherits DataDynamics.ActiveReports.ActiveReport

    ''' <summary>
    ''' Both stored fields are set before the With block because create訪問日 and the subreport setup
    ''' further down read 初期値情報 through Me.
    ''' </summary>
    Public Sub New(ByVal arg請求データ As cデータ_医療_保険請求 _
                   , ByVal arg初期値情報 As cデータ_登録_初期値情報 _
                   , ByVal arg印刷オプション_負担金額_公費 As Boolean _
                   , ByVal arg印刷オプション_負担金額_公費_0円でも記載 As Boolean _
                   , ByVal arg印刷オプション_実日数 As Boolean _
                   , ByVal arg印刷オプション_訪問日 As Boolean _
                      , ByVal arg印刷オプション_給付率 As Boolean _
                      )
        MyBase.New()
        ' InitializeComponent creates the designer controls, so it must run before any Text or
        ' Visible is assigned.
        Call InitializeComponent()

        Me.target請求データ = arg請求データ
        Me.初期値情報 = arg初期値情報
        With arg請求データ
            ' 出力対象年月 is an integer year-month. It is turned into the first day of that month,
            ' shown in Japanese era format, and suffixed with "分".
            Me.lbl請求対象年月.Text = fc.d日付関係.和暦YM(fc.d日付関係.西暦YM_Int2Date月初(.出力対象年月), False) & "分"
            Me.txt都道府県番号.Text = .都道府県番号
            Me.txtステーションコード.Text = .訪問看護ステーションコード
            Me.txt保険_種類.Text = .印刷_保険_種類
            Me.txt保険_単独併用.Text = .単独併用
            Me.txt保険_本人家族.Text = .印刷_本人_家族
            Me.txt公費負担者番号_1.Text = .公費負担者番号(0)
            Me.txt公費負担者番号_2.Text = .公費負担者番号(1)
            Me.txt公費負担医療受給者番号_1.Text = .公費負担医療の受給者番号(0)
            Me.txt公費負担医療受給者番号_2.Text = .公費負担医療の受給者番号(1)
            Me.txt保険者番号.Text = .保険者番号
            Me.txt被保険者証_記号番号.Text = .記号_番号
            '====================================================================
            '★給付割合の設定
            '★Add Start 2012/09/20
            If (arg印刷オプション_給付率 = True) Then
                ' The And here evaluates both sides. When the benefit-rate option is on and the
                ' claim is public expense only, 給付割合 is set to 10 on the passed claim object
                ' itself, so the change remains after this report is built.
                If ("公費" = .保険種類 And "1 単独" = .単独併用) Then
                    .給付割合 = 10
                End If
            End If

            ' The rate is hidden when the insurance type contains 社保, or when it contains 国保 and
            ' 本人_家族 is 高齢 or 高齢７. For example, 保険種類 "国保" with 本人_家族 "高齢" makes 給付表記 False, so
            ' nothing is drawn.
            Dim 社保 As Boolean = 0 < InStr(.保険種類, "社保")
            Dim 国保退職 As Boolean = 0 < InStr(.保険種類, "国保") AndAlso _
                    (("高齢" = .本人_家族) OrElse ("高齢７" = .本人_家族))
            Dim 給付表記 As Boolean = Not (社保 OrElse 国保退職)
            If (給付表記 = True) Then
                Me.draw給付割合(.給付割合)
            End If

            ' This runs after draw給付割合. If none of the four standard circles is visible, the ratio
            ' is positive and the rate is shown, the "other" circle is used with the value in
            ' parentheses: a ratio of 6 prints "(6)". Every other case prints the empty "(   )"
            ' placeholder.
            If Me.circle給付_10割.Visible = False And _
                    Me.circle給付_9割.Visible = False And _
                    Me.circle給付_8割.Visible = False And _
                    Me.circle給付_7割.Visible = False And .給付割合 > 0 And 給付表記 = True Then
                Me.circle給付割合_その他.Visible = True

                Me.txt給付割合_その他.Text = String.Format("({0})", .給付割合)

            Else
                Me.txt給付割合_その他.Text = "(   )"
                '★Add End 2012/09/20
            End If

            '====================================================================
            Me.txt氏名.Text = .氏名
            Me.draw性別(.性別)
            ' The era mark is the first two characters of the era-formatted birth date. The year
            ' is characters 2–3 of the abbreviated era string, and CInt drops a leading zero, so
            ' "05" prints as 5.
            Me.draw生年月日_年号(Mid(fc.d日付関係.和暦YMD(.生年月日, False), 1, 2))
            Me.txt生年月日.Text = String.Format("{0} . {1} . {2}", _
                    CInt(Mid(fc.d日付関係.和暦年号のみ簡略YM(.生年月日), 2, 2)), .生年月日.Month, .生年月日.Day)

            ' MakeSentence wraps the address into 28-character lines separated by CRLF before
            ' ConvertSentenceeStringBuilder takes it with a limit of 2.
            Me.txt訪問した住所.Text = Me.ConvertSentenceeStringBuilder( _
                    m印刷処理.MakeSentence(.印刷_訪問した住所, 28, vbCrLf, False), 2)

            Me.drawCircleByIntValue(fc.ToInt(.職務上の理由, False), Me.circle職務上の理由_1, Me.circle職務上の理由_2, Me.circle職務上の理由_3)

            Me.txt特記.Text = .印刷_特記()

            Me.txt訪問看護ステーションの住所及び名称.Text = .印刷_訪問看護ステーションの住所地及び名称(32).ToString()

            Me.txt心身の状態.Text = Me.ConvertSentenceeStringBuilder( _
                m印刷処理.MakeSentence(fc.s文字関係.DecodeChar(.心身の状態, True), 38, vbCrLf, False), 5)

            Me.txt主たる傷病名.Text = .印刷_主たる傷病名(33)

            Me.drawCircleByIntValue(fc.ToInt(.基準告示第２の１に規定する疾病等の有無, False), _
                    Me.circle疾病の有無_1, _
                    Me.circle疾病の有無_2, _
                    Me.circle疾病の有無_3)

            Me.circle人工呼吸器.Visible = .人工呼吸器使用の状態

            Me.circle気管カニューレ.Visible = .気管カニューレ使用の状態

            Me.circle褥瘡.Visible = .真皮を超える褥瘡の状態

            ' Each period box holds two periods as "start～end／start～end", and create指示期間 formats
            ' each of the four dates. The same layout is repeated for special, psychiatric and
            ' psychiatric special instructions.
            Me.txt指示期間.Text = String.Format("{0}～{1}／{2}～{3}", _
                        create指示期間(.指示期間_開始), _
                        create指示期間(.指示期間_終了), _
                        create指示期間(.指示期間２_開始), _
                        create指示期間(.指示期間２_終了))

            Me.txt特別指示期間.Text = String.Format("{0}～{1}／{2}～{3}", _
                        create指示期間(.特別指示１_開始), _
                        create指示期間(.特別指示１_終了), _
                        create指示期間(.特別指示２_開始), _
                        create指示期間(.特別指示２_終了))

            Me.txt精神指示期間.Text = String.Format("{0}～{1}／{2}～{3}", _
                        create指示期間(.精神指示期間_開始), _
                        create指示期間(.精神指示期間_終了), _
                        create指示期間(.精神指示期間２_開始), _
                        create指示期間(.精神指示期間２_終了))
            Me.txt精神特別指示期間.Text = String.Format("{0}～{1}／{2}～{3}", _
                        create指示期間(.精神特別指示１_開始), _
                        create指示期間(.精神特別指示１_終了), _
                        create指示期間(.精神特別指示２_開始), _
                        create指示期間(.精神特別指示２_終了))

            Me.txt訪問開始年月日.Text = fc.d日付関係.和暦YMD(.訪問開始年月日, True)


            Me.txt訪問終了年月日時刻.Text = fc.d日付関係.和暦YMD(.訪問終了年月日, True) & " " & fc.d日付関係.H時M分(.訪問終了時刻, True)

            Me.drawCircleByIntValue(fc.ToInt(.訪問終了の状況, False), Me.circle訪問終了の状況_1, _
            Me.circle訪問終了の状況_2, _
            Me.circle訪問終了の状況_3, _
            Me.circle訪問終了の状況_4, _
            Me.circle訪問終了の状況_5)

            ' Mid truncates to the box width of 13 characters, and a shorter string comes back
            ' whole. The 29-character limits below work the same way.
            Me.txt訪問終了の状況_その他.Text = Mid(.訪問終了の状況_その他, 1, 13)

            Me.txt主治医の属する医療機関の名称.Text = Mid(.主治医の属する医療機関の名称, 1, 29)
            Me.txt主治医の氏名.Text = Mid(.主治医の氏名, 1, 29)


            ' The "##" format prints an empty string for zero, so a zero day count leaves the box
            ' blank.
            Me.txt実日数_保険.Text = Format(.実日数_保険, "##")

            Me.txt実日数_公費1.Text = ""
            ' The public-expense day count is printed whenever it differs from the insurance
            ' count. When it is equal, it appears only with the 実日数 option: insurance 8 and public
            ' 8 stay blank unless the option is on.
            If (.実日数_保険 = .実日数_公費１) Then
                If (arg印刷オプション_実日数) Then
                    Me.txt実日数_公費1.Text = Format(.実日数_公費１, "##")
                End If
            Else
                Me.txt実日数_公費1.Text = Format(.実日数_公費１, "##")
            End If
            '-------------------------------------------------------------------------

            Me.txt実日数_公費2.Text = ""
            If (.実日数_保険 = .実日数_公費２) Then
                If (arg印刷オプション_実日数) Then
                    Me.txt実日数_公費2.Text = Format(.実日数_公費２, "##")
                End If
            Else
                Me.txt実日数_公費2.Text = Format(.実日数_公費２, "##")
            End If
            '====================================================
            Me.create基本療養費(arg請求データ)
            Me.create精神基本療養費(arg請求データ)

            '体制強化加算
            Me.circle24時間_対応.Visible = (fc.ToInt(.体制加算_２４時間, False) = 2)
            Me.circle24時間_連絡.Visible = (fc.ToInt(.体制加算_２４時間, False) = 3)

            Me.txt主治医への直近報告年月日.Text = fc.d日付関係.和暦YMD(.主治医への直近報告年月日, True)

            ' When this flag is True, only the two death text boxes are cleared. The five place
            ' circles are not touched in this branch.
            If (.hasターミナルケア療養費_金額ゼロ) Then
                Me.txt死亡の状況_年月日時刻.Text = ""
                Me.txt死亡の状況_場所_その他.Text = ""

            Else
                Me.txt死亡の状況_年月日時刻.Text = fc.d日付関係.和暦YMD(.死亡の状況_年月日, True) & " " & fc.d日付関係.H時M分(.死亡の状況_時刻, True)

                Me.drawCircleByIntValue(fc.ToInt(.死亡の状況_場所, False), Me.circle死亡の状況_1, _
                        Me.circle死亡の状況_2, _
                        Me.circle死亡の状況_3, _
                        Me.circle死亡の状況_4, _
                        Me.circle死亡の状況_5)

                Me.txt死亡の状況_場所_その他.Text = .死亡の状況_場所_その他
            End If


            ' When this flag is True, both information-provision boxes are cleared. Otherwise the
            ' summary is decoded, wrapped at 34 characters with a limit of 3, and the municipality
            ' name is cut to 29 characters.
            If (.has情報提供療養費_金額ゼロ) Then
                Me.txt提供した情報の概要.Text = ""
                Me.txt情報提供先の市区町村等の名称.Text = ""
            Else
                Me.txt提供した情報の概要.Text = Me.ConvertSentenceeStringBuilder( _
                                    m印刷処理.MakeSentence( _
                                         fc.s文字関係.DecodeChar(.提供した情報の概要, True), 34, vbCrLf, False), 3)

                Me.txt情報提供先の市区町村等の名称.Text = Mid(.情報提供先の市区町村の名称, 1, 29)
            End If


            '訪問日
            Dim 曜日様式四_訪問日 As List(Of String)() = Me.create訪問日(arg請求データ, arg印刷オプション_訪問日)
            ' The subreport gets the weekday index of the month's first day, an integer from the
            ' month's last day, the symbol rule, the per-day mark lists and the fixed-start
            ' setting.
            SubReport1.Report = New rpt訪問看護療養費明細書_訪問日(fc.d日付関係.曜日_Index(fc.d日付関係.月初(.出力対象年月), True), _
                                                             fc.d日付関係.日付D_Int(fc.d日付関係.月末(.出力対象年月)), _
                                                             初期値情報.医療看護_訪問日記号_ルール, _
                                                             曜日様式四_訪問日, 初期値情報.医療看護_様式四_訪問日_表示開始位置固定)

            Me.txt特記事項.Text = create特記事項(arg請求データ)

            Me.txt合計_請求_保険.Text = Format(.請求金額_保険, "#,###,###")
            ' A public-expense total is printed only when it differs from the insurance total; an
            ' equal amount leaves the box empty.
            If (Not (.請求金額_保険 = .請求金額_公費１)) Then
                Me.txt合計_請求_公費1.Text = Format(.請求金額_公費１, "#,###,###")
            Else
                Me.txt合計_請求_公費1.Text = ""
            End If
            If (Not (.請求金額_保険 = .請求金額_公費２)) Then
                Me.txt合計_請求_公費2.Text = Format(.請求金額_公費２, "#,###,###")
            Else
                Me.txt合計_請求_公費2.Text = ""
            End If

            Me.txt負担金額_保険.Text = ""
            ' The charge is printed only when positive. When the public share is also positive,
            ' two lines are written: public share 1200 and charge 3000 give " (1,200)", then CRLF,
            ' then "  3,000".
            If (0 < .一部負担金) Then
                If (0 < .一部負担金_公費分) Then
                    Me.txt負担金額_保険.Text = " (" & Format(.一部負担金_公費分, "#,###,###") & ")"
                    Me.txt負担金額_保険.Text &= vbCrLf
                    Me.txt負担金額_保険.Text &= "  " & Format(.一部負担金, "#,###,###")
                Else
                    Me.txt負担金額_保険.Text = "  " & Format(.一部負担金, "#,###,###")
                End If
            End If

            Me.txt負担金額_公費1.Text = ""
            Me.txt負担金額_公費2.Text = ""
            If (arg印刷オプション_負担金額_公費) Then
                If ("" <> .公費負担者番号(0)) Then
                    ' "#,###,##0" prints "0" for zero while "#,###,###" prints nothing, so a zero
                    ' amount shows only when the zero-yen option is on. Nothing is printed unless
                    ' the public option is on and that payer number is non-empty.
                    If (0 = .負担金額_公費１ AndAlso arg印刷オプション_負担金額_公費_0円でも記載 <> False) Then
                        Me.txt負担金額_公費1.Text = Format(.負担金額_公費１, "#,###,##0")
                    Else
                        Me.txt負担金額_公費1.Text = Format(.負担金額_公費１, "#,###,###")
                    End If
                End If
                If ("" <> .公費負担者番号(1)) Then
                    If (0 = .負担金額_公費２ AndAlso arg印刷オプション_負担金額_公費_0円でも記載 <> False) Then
                        Me.txt負担金額_公費2.Text = Format(.負担金額_公費２, "#,###,##0")
                    Else
                        Me.txt負担金額_公費2.Text = Format(.負担金額_公費２, "#,###,###")
                    End If
                End If
            End If


            ' The reduction value depends on 有無 being "減額", but the unit and state circles below
            ' are set from their own fields regardless of it.
            If ("減額" = .負担金額_減額_有無) Then
                Me.txt負担金額_減額_値.Text = Format(.負担金額_減額_値, "###")
            Else
                Me.txt負担金額_減額_値.Text = ""
            End If
            Me.circle負担金額_減額_単位_割.Visible = .負担金額_減額_単位 = "割"
            Me.circle負担金額_減額_単位_円.Visible = .負担金額_減額_単位 = "円"
            Me.circle負担金額_減額_状態_免除.Visible = .負担金額_減額_状態 = "免除"
            Me.circle負担金額_減額_状態_支払猶予.Visible = .負担金額_減額_状態 = "支払猶予"


            ' Remarks are decoded and wrapped at 12 characters per line with a limit of 3.
            Me.txt備考.Text = Me.ConvertSentenceeStringBuilder(m印刷処理.MakeSentence(fc.s文字関係.DecodeChar(.備考, True), 12, vbCrLf, False), 3)

        End With
    End Sub

    ''' <summary>
    ''' Builds a claim with only day 1 marked "○" plus six symbol settings using the "右" rule, then
    ''' runs create訪問日 and discards its result.
    ''' </summary>
    Private Sub testCreate訪問日()
        Dim c As New cデータ_医療_保険請求
        c.訪問日_実施日(1) = "○"

        Me.初期値情報 = New cデータ_登録_初期値情報
        With Me.初期値情報
            .医療看護_訪問日記号_ルール = "右"
            .医療看護_訪問日記号_一 = "01.○"
            .医療看護_訪問日記号_二 = "02.△"
            .医療看護_訪問日記号_三 = "03.◎"
            .医療看護_訪問日記号_四 = "04.◇"
            .医療看護_訪問日記号_五 = "05.□"
            .医療看護_訪問日記号_六 = "06.▽"

        End With
        Me.create訪問日(c, True)
    End Sub


    ''' <summary>
    ''' Returns one mark list per day of the month. With the option on, a non-empty special-multiple
    ''' mark replaces the 2-visit, 3-visit and special marks. Performed, long-visit and multi-staff
    ''' marks are always collected, and emergency marks only with the option.
    ''' </summary>
    Private Function create訪問日(ByVal arg請求データ As cデータ_医療_保険請求, ByVal argChk訪問日 As Boolean) As List(Of String)()
        ' An upper bound of 31 gives 32 elements. Days use indexes 1 to 31, and index 0 stays
        ' Nothing.
        Dim rtn曜日リスト(31) As List(Of String) '初期値 Nothing
        With arg請求データ
            Dim I As Integer
            For I = 1 To 31
                '訪問日に記載するかを判定する.
                '何れかに"○"が登録されていれば選択
                Dim List全てのマーク As New List(Of String)
                If (argChk訪問日 AndAlso Not ("" = .訪問日_特別複数回(I))) Then
                    List全てのマーク.Add(.訪問日_特別複数回(I))
                Else
                    If (Not ("" = .訪問日_２回(I))) Then
                        List全てのマーク.Add(.訪問日_２回(I))
                    End If
                    If (Not ("" = .訪問日_３回(I))) Then
                        List全てのマーク.Add(.訪問日_３回(I))
                    End If
                    If (Not ("" = .訪問日_特別(I))) Then
                        List全てのマーク.Add(.訪問日_特別(I))
                    End If
                End If
                If (Not ("" = .訪問日_実施日(I))) Then
                    List全てのマーク.Add(.訪問日_実施日(I))
                End If
                If (Not ("" = .訪問日_長時間(I))) Then
                    List全てのマーク.Add(.訪問日_長時間(I))
                End If
                If (Not ("" = .訪問日_複数名(I))) Then
                    List全てのマーク.Add(.訪問日_複数名(I))
                End If
                If (argChk訪問日 AndAlso Not ("" = .訪問日_緊急訪問(I))) Then
                    List全てのマーク.Add(.訪問日_緊急訪問(I))
                End If


                Dim listマーク As New List(Of String)
                ' The special-multiple and emergency marks are placed first whatever the symbol
                ' order. The test compares values, so with the option off, a 2-visit mark equal to
                ' the special-multiple value still puts that value first.
                If (List全てのマーク.Contains(.訪問日_特別複数回(I))) Then
                    listマーク.Add(.訪問日_特別複数回(I))
                End If
                If (List全てのマーク.Contains(.訪問日_緊急訪問(I))) AndAlso Not listマーク.Contains(.訪問日_緊急訪問(I)) Then
                    listマーク.Add(.訪問日_緊急訪問(I))
                End If

                ' The six symbol settings are read from Me.初期値情報 on each day, so it must not be
                ' Nothing here.
                Dim str記号一覧() As String = {Me.初期値情報.医療看護_訪問日記号_一, _
                                         Me.初期値情報.医療看護_訪問日記号_二, _
                                         Me.初期値情報.医療看護_訪問日記号_三, _
                                         Me.初期値情報.医療看護_訪問日記号_四, _
                                         Me.初期値情報.医療看護_訪問日記号_五, _
                                         Me.初期値情報.医療看護_訪問日記号_六}

                ' Marks are added in the order of the six configured symbols, not the order they
                ' were collected. A mark already in the list is not added again.
                For Each str記号 As String In str記号一覧
                    For Each e As String In List全てのマーク
                        ' InStr matches the mark as a substring of the setting: "◎" matches
                        ' "03.◎". A collected mark that appears in none of the six settings is
                        ' dropped from the result.
                        If (0 < InStr(str記号, e)) AndAlso Not listマーク.Contains(e) Then
                            listマーク.Add(e)
                        End If
                    Next
                Next
                ' Because of the Contains checks, the same mark from two categories appears only
                ' once: performed "○" plus long-visit "○" gives a single "○".
                rtn曜日リスト(I) = listマーク

            Next
        End With
        Return rtn曜日リスト
    End Function

    ''' <summary>
    ''' Fills the first basic-fee fields (unit 5000, 11 days, total 15000, public amounts 5000 each)
    ''' and passes the claim to create基本療養費.
    ''' </summary>
    Private Sub test()
        Dim dat As New cデータ_医療_保険請求
        dat.基本療養費Ⅰ_看護師等３日まで_単価 = 5000
        dat.基本療養費Ⅰ_看護師等３日まで_日数 = 11
        dat.基本療養費Ⅰ_看護師等３日まで_合計 = 15000
        dat.基本療養費Ⅰ_看護師等３日まで_公費金額１ = 5000
        dat.基本療養費Ⅰ_看護師等３日まで_公費金額２ = 5000

        create基本療養費(dat)

    End Sub

End Class
