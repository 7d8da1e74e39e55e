' Builds the weekly service plan report (第３表) entirely in the constructor, from a plan-3 data
' object and an optional plan-1 object. When plan 3 is given, the constructor fills the header
' (creation date, user name, sex), the non-weekly services text, the footer office name and the
' daily-activity column. It then lays out one shaded box and three labels for each weekly entry on
' a half-hour grid measured from the positions of the l0000, l0400, l0500 and l0400_END lines. All
' boxes are collected before all labels, and both are added to Detail in that order. Last, it
' decides whether the consent subreport is shown.
Imports FcReports
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document
Public Class rpt週間サービス計画表
#Region "IReportFormClass メンバ"

    ''' <summary>
    ''' All parameters are optional. When c計画書3 is Nothing, only the title and heading are set.
    ''' c計画書1 only affects how the footer office is found. Is署名捺印欄計画書1のみ suppresses the consent
    ''' section for non-予防 plans.
    ''' </summary>
    Public Sub New(Optional ByVal c計画書1 As cデータ_計画書_計画書1 = Nothing, _
                   Optional ByVal c計画書3 As cデータ_計画書_計画書3 = Nothing, Optional ByVal Is署名捺印欄計画書1のみ As Boolean = False)

        '       この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        '       InitializeComponent() 呼び出しの後で初期化を追加します。

        '''' ↑ここから共通で記載

        ''タイトル
        txtH_タイトル.Text = "週間サービス計画表"
        txtH_見出し1.Text = "第３表"

        If c計画書3 Is Nothing Then
        Else
            Dim c利用者 As cCashRiyosya

            ''PK利用者から、利用者名を復元
            Dim simeia As String, seibetu As String
            With c計画書3

                ' For 予防 plans the creation-date header is left untouched. Otherwise it is shown
                ' when the setting allows printing with no date, or when a date is set.
                If .Is予防 Then
                Else
                    '作成年月日
                    If PropRes.印刷設定_居宅サービス計画_枠外作成年月日_未入力でも印刷 OrElse mAdo.isNullDate(PropRes.印刷設定_居宅サービス計画_枠外作成年月日) = False Then
                        If mAdo.isNullDate(PropRes.印刷設定_居宅サービス計画_枠外作成年月日) = True Then
                            ' No date is set but printing is forced, so a blank era-date template
                            ' is printed for handwriting.
                            txtH_作成年月日.Text = "作成年月日　　　　年　　月　　日"
                        Else
                            txtH_作成年月日.Text = "作成年月日　" & d日付関係.和暦YMD(PropRes.印刷設定_居宅サービス計画_枠外作成年月日)
                        End If
                    Else
                        ' There is no date and printing is not forced, so the field is hidden.
                        txtH_作成年月日.Visible = False
                    End If
                End If

                Dim sName As String

                c利用者 = mCashManager.Get利用者情報(.FK_利用者)
                simeia = c利用者.simei
                seibetu = c利用者.seibetu

                ' The name is passed through ConvertSecretString with the personal-info
                ' suppression option, so the printed text may differ from simei. The length check
                ' below uses this converted text.
                sName = m印刷処理.ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, simeia)

                Me.lbl性別.Text = seibetu

                ' Names longer than 8 characters get an 8pt font and shorter ones 11pt, both
                ' bottom-aligned. For example, a 10-character name prints at 8pt.
                Dim yMojiSu As Integer = Len(sName)
                If yMojiSu > 8 Then    'モジS数
                    Dim yTarget As Integer = 0
                    '利用者名．スペース検索
                    yTarget = InStr(sName, " ")
                    If yTarget > 0 Then
                    Else
                        yTarget = 8
                    End If
                    Me.txt利用者.Font = New System.Drawing.Font("ＭＳ ゴシック", 8)
                    Me.txt利用者.Text = Mid(sName, 1, yTarget) & Mid(sName, yTarget + 1)
                    Me.txt利用者.VerticalAlignment = VerticalTextAlignment.Bottom
                Else
                    Me.txt利用者.Font = New System.Drawing.Font("ＭＳ ゴシック", 11)
                    Me.txt利用者.Text = sName
                    Me.txt利用者.VerticalAlignment = VerticalTextAlignment.Bottom
                End If

            End With

            Dim c事業所 As cCashJigyosyo
            Dim c事業所2 As cCashJigyosyo
            ''居宅事業所

            'スペース
            With c計画書3
                Dim ayData() As String

                ' The text is split by MakeSentence with 69 and vbNewLine. ReDim Preserve to upper
                ' bound 2 guarantees that indexes 1 and 2 exist when fewer pieces come back, and
                ' drops any beyond them. Index 0 is not printed.
                ayData = m印刷処理.MakeSentence(.週単位以外のサービス, 69, vbNewLine)
                ReDim Preserve ayData(2)

                Me.txt週単位以外のサービス.Text = ayData(1) & vbNewLine & ayData(2)
                Me.txt週単位以外のサービス.Font = New System.Drawing.Font("ＭＳ ゴシック", 9)

            End With

            ' Without plan 1, the footer office comes from Get自社情報_JigyosyoNo with code 43. Its
            ' second ByRef argument (winej) becomes the key passed to Get_サービス事業所情報_PK_Key.
            If c計画書1 Is Nothing Then
                Dim winex As String = "", winej As String = "", winej2 As String = ""

                '事業所取得
                Call mCashManager.Get自社情報_JigyosyoNo(43, winej, winex, winej2, False, False, "", "")

                c事業所2 = mCashManager.Get_サービス事業所情報_PK_Key(winej)

                Me.Txtフッタ左.Text = "居宅介護支援事業者：" & c事業所2.GetKobetuMeisyo(43)

                Me.Txtフッタ左.Visible = True
            Else
                Dim wiex As String = "", wibi2 As String = "", wiej As String = ""

                '事業所取得
                Call mCashManager.Get自社情報_JigyosyoNo(43, wibi2, wiex, wiej, False, False, "", "")

                ' With plan 1, the office list is scanned for the first entry that is non-null,
                ' has a PK, answers GetTantoService(43), and whose 事業所番号 equals plan 1's 支援事業所_番号.
                ' If none matches, the footer shows only the label prefix.
                Me.Txtフッタ左.Text = "居宅介護支援事業者："
                For Each c事業所 In mCashManager.mJigyosyoJoho_V2
                    If c事業所 Is Nothing = False AndAlso c事業所.PK_サービス事業者 <> "" AndAlso c事業所.GetTantoService(43) Then
                        If c計画書1.支援事業所_番号 = c事業所.事業所番号 Then
                            Me.Txtフッタ左.Text &= c事業所.GetKobetuMeisyo(43)
                            Exit For
                        End If
                    End If
                Next
                Me.Txtフッタ左.Visible = True
            End If

            Dim sp1 As Single
            sp1 = (l0500.Top - l0400.Top) / 2


            '主な日常生活上の活動
            With c計画書3
                Dim ayData() As String
                Dim ii As Integer

                ' The activity text is split on vbCr and padded or cut to 48 entries (indexes
                ' 0–47), and anything past 48 is dropped. Each of the 24 loop passes pairs two
                ' entries into one box two rows (one hour) tall. The boxes start at l0400, so ii =
                ' 46 is the last box and uses entries 46 and 47.
                ayData = Split(.主な日常生活上の活動, vbCr)
                ReDim Preserve ayData(47)
                For ii = 0 To 46 Step 2

                    Dim Atext As New DataDynamics.ActiveReports.TextBox
                    Dim font2 As New System.Drawing.Font("ＭＳ ゴシック", 8)
                    Atext.Font = font2

                    Atext.Left = Me.txt日常生活.Left
                    Atext.Top = l0400.Top + sp1 * ii
                    Atext.Height = sp1 * 2
                    Atext.Width = Me.txt日常生活.Width
                    Atext.Text = ayData(ii) & " " & vbNewLine & ayData(ii + 1) & " "
                    Me.Detail.Controls.Add(Atext)

                Next

            End With

            Dim w週幅 As Single
            ' Every day column is assumed to share the Sunday column's width.
            w週幅 = Me.txt週_日.Width

            With c計画書3

                Dim bDoc As DataDynamics.ActiveReports.Document.Page

                bDoc = New DataDynamics.ActiveReports.Document.Page

                '「枠」リスト
                Dim Area_List = New List(Of ARControl)
                Dim Text_List = New List(Of ARControl)
                Dim wList = New List(Of c週間DB_計画書)

                ' wList is built in two passes: entries whose 対象_7X_小規模多機能_サービス種別 is 3 come first,
                ' then all others. As a result, their boxes and labels are added to Detail ahead
                ' of the other entries'.
                For Each buf In cデータ_計画書_計画書3.計画書_週間リスト
                    If ToInt(buf.対象_7X_小規模多機能_サービス種別) = 3 Then wList.Add(buf)
                Next

                For Each buf In cデータ_計画書_計画書3.計画書_週間リスト
                    If ToInt(buf.対象_7X_小規模多機能_サービス種別) = 3 Then
                        Continue For
                    Else
                        wList.Add(buf)
                    End If
                Next

                For Each buf In wList

                    Dim fDay As Integer
                    ' The day index is the position of the first character of 対象_曜日 in "日月火水木金土",
                    ' so 日 gives 1 and 土 gives 7. Any other character gives 0, matches no case
                    ' below, and leaves the box at left 0.
                    fDay = InStr("日月火水木金土", Mid(buf.対象_曜日, 1, 1))

                    Dim wfDT As Date
                    Dim wtDT As Date
                    wfDT = buf.サービス開始日時
                    wtDT = buf.サービス終了日時
                    ' When the 小規模多機能 edition is authorized, type-3 entries are forced to run from
                    ' 4:00 to 4:00 on the next day. That gives 1440 minutes, or 48 rows, before
                    ' the clipping below.
                    If Is小規模多機能版_認証済み Then
                        If ToInt(buf.対象_7X_小規模多機能_サービス種別) = 3 Then
                            wfDT = CDate("2099-01-01 4:00")
                            wtDT = CDate(d日付関係.西暦YMD(d日付関係.翌日または前日(wfDT, 1)) & " 4:00")
                        End If
                    End If

                    Dim gq As Single = 0
                    Dim qs As Single = 0
                    Dim qw As Single = 0

                    Select Case fDay
                        Case 1
                            gq = Me.txt週_日.Left
                        Case 2
                            gq = Me.txt週_月.Left
                        Case 3
                            gq = Me.txt週_火.Left
                        Case 4
                            gq = Me.txt週_水.Left
                        Case 5
                            gq = Me.txt週_木.Left
                        Case 6
                            gq = Me.txt週_金.Left
                        Case 7
                            gq = Me.txt週_土.Left
                    End Select


                    ' Times at or after 4:00 are measured from the l0400 line, and earlier times
                    ' from l0000. For example, 9:30 is 330 min / 30 = 11, so qs = l0400.Top +
                    ' 11·sp1. A start of 2:00 is 120 / 30 = 4, so qs = l0000.Top + 4·sp1. The time
                    ' is reformatted by 時間HM and reparsed, so only hours and minutes count.
                    If CDate("4:00") <= CDate(d日付関係.時間HM(wfDT)) Then
                        '前段4:00
                        qs = Me.l0400.Top + CSng(DateDiff("n", CDate("4:00"), CDate(d日付関係.時間HM(wfDT))) / 30 * sp1)
                    Else
                        qs = Me.l0000.Top + CSng(DateDiff("n", CDate("0:00"), CDate(d日付関係.時間HM(wfDT))) / 30 * sp1)
                    End If

                    ' The height is the duration in half-hours times sp1, never less than one row.
                    ' For example, 9:30–11:00 is 90 min, giving 3·sp1. A zero or negative duration
                    ' still gets sp1.
                    qw = Math.Max(sp1, CSng(DateDiff("n", wfDT, wtDT) / 30 * sp1))

                    ' The box is clipped so it ends at most a quarter row below the l0400_END
                    ' line.
                    If (qs + qw) > Me.l0400_END.Top + (sp1 / 4) Then qw = Me.l0400_END.Top + (sp1 / 4) - qs

                    Dim wka As New DataDynamics.ActiveReports.TextBox
                    wka.BackColor = Color.FromArgb(232, 232, 232)
                    wka.Left = gq
                    wka.Top = qs
                    wka.Height = qw
                    wka.Width = w週幅
                    wka.Border.Style = BorderLineStyle.Solid

                    Area_List.Add(wka)

                    Dim wname As String = ""
                    Dim wstime As String = ""

                    If PropIni.Is印刷_週間計画書_サービス事業所名なし = False Then
                        If "" <> buf.対象_サービス事業所名 Then
                            wname = "　" & buf.対象_サービス事業所名
                        End If
                    End If

                    If PropIni.Is印刷_週間計画書_サービス提供時間あり Then
                        wstime = "　" & d日付関係.時間HM(buf.サービス開始日時) & "～" & d日付関係.時間HM(buf.サービス終了日時)
                    End If

                    If PropIni.Is印刷_週間計画書_サービス事業所名なし AndAlso PropIni.Is印刷_週間計画書_サービス提供時間あり Then
                        wname = wstime
                        wstime = ""
                    ElseIf PropIni.Is印刷_週間計画書_サービス事業所名なし = False AndAlso PropIni.Is印刷_週間計画書_サービス提供時間あり Then
                        Dim wswap As String = wname
                        wname = wstime
                        wstime = wswap
                    End If

                    ' Boxes at most one hour tall use 7pt labels stacked a full row apart. This
                    ' stacking can place ww2 and ww3 below the box itself.
                    If qw <= sp1 * 2 Then

                        Dim font2 As New System.Drawing.Font("ＭＳ ゴシック", 7)

                        Dim ww1 As New DataDynamics.ActiveReports.Label
                        Dim ww2 As New DataDynamics.ActiveReports.Label
                        Dim ww3 As New DataDynamics.ActiveReports.Label

                        ww1.Left = gq
                        ww1.Top = qs
                        ww1.Font = font2
                        ww1.WordWrap = False

                        ww2.Left = gq
                        ww2.Top = ww1.Top + sp1
                        ww2.Font = font2
                        ww2.Text = wname
                        ww2.WordWrap = False

                        ww3.Left = gq
                        ww3.Top = ww2.Top + sp1
                        ww3.Font = font2
                        ww3.Text = wstime
                        ww3.WordWrap = False
                        ww3.Width = w週幅 * 2
                        Text_List.Add(ww1)
                        Text_List.Add(ww2)
                        Text_List.Add(ww3)

                        ' The first line is normally the service type name cut to 8 characters,
                        ' with a leading full-width space. 通院乗降 entries show that word instead.
                        ' Type 99 takes 対象_サービス種類 from its 4th character on. The Select below can
                        ' still override any of these.
                        If buf.Is通院乗降 = True Then
                            ww1.Text = "　通院乗降"
                        Else
                            If 99 <> ToInt(buf.対象_サービス種類) Then
                                ww1.Text = "　" & Mid(c請求_基本.Getサービス種類名称(ToInt(buf.対象_サービス種類), en.Getサービス種類名称_オプション.番号なし), 1, 8)
                            Else
                                ww1.Text = "　" & Mid(buf.対象_サービス種類, 4)
                            End If
                        End If

                        ' Codes 73/75 (小規模多機能 edition) and 77 (複合型 edition) are replaced by the
                        ' short name only when the edition is authorized and the 種別 casts to
                        ' something other than 未定義. For 77, the abbreviations 訪介 and 訪看 are then
                        ' expanded.
                        Select Case ToInt(buf.対象_サービス種類)
                            Case 76
                                ww1.Text = "　定期巡回・随時"
                            Case 73, 75
                                If Is小規模多機能版_認証済み Then
                                    If c共通_各サービス.小規模多機能.Cast小規模多機能サービス種別(buf.対象_7X_小規模多機能_サービス種別) <> en.小規模多機能サービス種別.未定義 Then
                                        ww1.Text = c共通_各サービス.小規模多機能.Get小規模多機能サービス名_略称(ToInt(buf.対象_サービス種類), buf.対象_7X_小規模多機能_サービス種別)
                                    End If
                                End If
                            Case 77
                                If Is複合型サービス版_認証済み Then
                                    If c共通_各サービス.小規模多機能.Cast小規模多機能サービス種別(buf.対象_7X_小規模多機能_サービス種別) <> en.小規模多機能サービス種別.未定義 Then
                                        ww1.Text = c共通_各サービス.小規模多機能.Get小規模多機能サービス名_略称(ToInt(buf.対象_サービス種類), buf.対象_7X_小規模多機能_サービス種別)
                                        '複合型の場合の特殊処理
                                        ww1.Text = Replace(ww1.Text, "訪介", "訪問介護")
                                        ww1.Text = Replace(ww1.Text, "訪看", "訪問看護")
                                    End If
                                End If
                        End Select

                        ' bDoc is a scratch Page used only for MeasureText. Each label gets
                        ' exactly its measured width, with wrapping off, in ww1's font, which is
                        ' also the font of ww2 and ww3 in this branch.
                        bDoc.Font = ww1.Font

                        ww1.Width = bDoc.MeasureText(ww1.Text).Width
                        ww2.Width = bDoc.MeasureText(ww2.Text).Width
                        ww3.Width = bDoc.MeasureText(ww3.Text).Width

                    Else
                        ' Taller boxes use 8pt labels spaced 1.4 rows apart. The 通院乗降 flag is not
                        ' consulted in this branch.
                        Dim font2 As New System.Drawing.Font("ＭＳ ゴシック", 8)

                        Dim ww1 As New DataDynamics.ActiveReports.Label
                        Dim ww2 As New DataDynamics.ActiveReports.Label
                        Dim ww3 As New DataDynamics.ActiveReports.Label

                        ww1.Font = font2
                        ww2.Font = font2
                        ww3.Font = font2

                        ww1.Left = gq
                        ww1.Top = qs
                        ww1.WordWrap = False

                        ww2.Left = gq
                        ww2.Top = ww1.Top + sp1 * 1.4F
                        ww2.Text = wname
                        ww2.WordWrap = False

                        ww3.Left = gq
                        ww3.Top = ww2.Top + sp1 * 1.4F
                        ww3.Text = wstime
                        ww3.WordWrap = False
                        Text_List.Add(ww1)
                        Text_List.Add(ww2)
                        Text_List.Add(ww3)

                        ' aaas2 starts as the service type name cut to 8 characters. Code 76 and
                        ' codes 73/75/77 replace it as in the short branch, except that 73/75 fall
                        ' back to "小規模多機能" without the leading space.
                        Dim aaas2 As String = "　" & Mid(c請求_基本.Getサービス種類名称(ToInt(buf.対象_サービス種類), en.Getサービス種類名称_オプション.番号なし), 1, 8)

                        Select Case ToInt(buf.対象_サービス種類)
                            Case 76
                                aaas2 = "　定期巡回・随時"
                            Case 73, 75
                                aaas2 = "小規模多機能"
                                If Is小規模多機能版_認証済み Then
                                    If c共通_各サービス.小規模多機能.Cast小規模多機能サービス種別(buf.対象_7X_小規模多機能_サービス種別) <> en.小規模多機能サービス種別.未定義 Then
                                        aaas2 = c共通_各サービス.小規模多機能.Get小規模多機能サービス名_略称(ToInt(buf.対象_サービス種類), buf.対象_7X_小規模多機能_サービス種別)
                                    End If
                                End If
                            Case 77
                                If Is複合型サービス版_認証済み Then
                                    If c共通_各サービス.小規模多機能.Cast小規模多機能サービス種別(buf.対象_7X_小規模多機能_サービス種別) <> en.小規模多機能サービス種別.未定義 Then
                                        aaas2 = c共通_各サービス.小規模多機能.Get小規模多機能サービス名_略称(ToInt(buf.対象_サービス種類), buf.対象_7X_小規模多機能_サービス種別)

                                        '複合型の場合の特殊処理
                                        aaas2 = Replace(aaas2, "訪介", "訪問介護")
                                        aaas2 = Replace(aaas2, "訪看", "訪問看護")

                                    End If
                                End If
                        End Select

                        ' For type 99 the text from the 4th character of 対象_サービス種類 overrides
                        ' whatever the Select chose.
                        If 99 <> ToInt(buf.対象_サービス種類) Then
                            If 8 <= Len(aaas2) Then
                                font2 = New System.Drawing.Font("ＭＳ ゴシック", 8)
                                ww1.Font = font2
                                ww2.Font = font2
                                ww3.Font = font2
                            End If
                        Else
                            aaas2 = "　" & Mid(buf.対象_サービス種類, 4)
                        End If

                        ' When the entry's own time span exceeds 90 minutes and either the name or
                        ' the time text is empty, the labels move down and spread out. They start
                        ' 0.9 row into the box and are spaced 1.8 rows apart. For example,
                        ' 9:00–11:00 (120 min) with no office name qualifies.
                        If CInt(DateDiff("n", buf.サービス開始日時, buf.サービス終了日時)) > 90 Then
                            If "" = wname OrElse "" = wstime Then
                                ww1.Top = qs + sp1 * 0.9F
                                ww2.Top = ww1.Top + (sp1 * 1.8F)
                                ww3.Top = ww2.Top + (sp1 * 1.8F)
                            End If
                        End If

                        ww1.Text = aaas2

                        bDoc.Font = ww1.Font

                        ww1.Width = bDoc.MeasureText(ww1.Text).Width
                        ww2.Width = bDoc.MeasureText(ww2.Text).Width
                        ww3.Width = bDoc.MeasureText(ww3.Text).Width

                    End If

                Next

                ' ↑枠・テキスト整列の処理

                ' ↓枠描画("Detail"への追加)(枠上の上から描いた枠の斜線描画がテキストを邪魔するため)

                For Each A In Area_List
                    ' Area_List and Text_List are filled in the same loop. Adding every box before
                    ' any label keeps one entry's box from landing over another entry's labels.
                    Detail.Controls.Add(A)
                Next

                ' ↓テキスト描画("Detail"への追加)(枠に重なる枠上の上から描いた斜線を元に戻し描画)
                For Each A In Text_List
                    Detail.Controls.Add(A)
                Next


                Dim bSignFlag As Boolean = False

                ' For 予防 plans, the consent section follows 計画書_予防_利用者同意欄印刷. For other plans it is
                ' shown only when Is署名捺印欄計画書1のみ is False and 計画書_居宅_署名欄 is 0 or 2; any other value
                ' hides it.
                If .Is予防 Then
                    If PropIni.計画書_予防_利用者同意欄印刷 = True Then
                        bSignFlag = True
                    End If
                Else
                    If Is署名捺印欄計画書1のみ = True Then
                    Else
                        If PropIni.計画書_居宅_署名欄 = 0 OrElse PropIni.計画書_居宅_署名欄 = 2 Then
                            bSignFlag = True
                        End If
                    End If
                End If

                ' The subreport starts hidden and becomes visible only after a report has been
                ' assigned to it.
                Me.sr_同意欄.Visible = False

                If bSignFlag = True Then
                    '同意欄追記
                    If .Is予防 Then
                        ' 予防 plans use a fixed consent sentence, while other plans take the
                        ' sentence from PropRes.Dlg計画書_利用者同意欄の文章.
                        Dim wDouiran_yobo As New rpt_s居宅サービス居閏_同意欄_同意("上記の内容について説明を受け同意いたします。")
                        Me.sr_同意欄.Report = wDouiran_yobo
                    Else
                        Dim wDouiran As New rpt_s居宅サービス居閏_同意欄_同意(PropRes.Dlg計画書_利用者同意欄の文章)
                        Me.sr_同意欄.Report = wDouiran
                    End If

                    Me.sr_同意欄.Visible = True
                End If


            End With
        End If

    End Sub

    ''比較して大きいほうのDateを返す
    Private Function 時間_比較_最大値(ByVal date1 As DateTime, ByVal date2 As DateTime) As DateTime
        ' date1 is returned only when strictly later. Equal values return date2.
        If DateTime.Compare(date1, date2) > 0 Then '前の日付が後がすれ
            Return date1
        End If
        Return date2
    End Function

#End Region


End Class
