''' <summary>
''' Lays out the first sheet of a care service plan as an ActiveReports report, filled in the
''' constructor from an optional plan data object. The constructor fills the header, the user and
''' support-office fields and the tick marks. It then wraps the four long free-text items into lines
''' and cuts them into table subreports through 項目作成, using the shared counters 現在_行数 and 最大_行数.
''' Each table is stacked below the fixed layout, and everything beneath it is pushed down by
''' Control_Top変更. A consent subreport sits in the page footer; the Format and BeforePrint handlers
''' collapse it except on the page whose running count matches Txt最大ページ, so it prints once.
''' </summary>
Public Class rpt居宅サービス計画書1

	Sub New(Optional ByVal c計画書1 As cデータ_計画書_計画書1 = Nothing, Optional ByVal Is事業所控 As Boolean = False)

		MyBase.New()
		InitializeComponent()

		' The field-level arrays below are built by initializers that run right after MyBase.New,
		' before InitializeComponent creates the controls, so they are rebuilt here once the
		' controls exist; the Visible properties and the 要支援 hiding step depend on these arrays.
		Me.介護利用状況_ctls = New DataDynamics.ActiveReports.ARControl() {txt_c_継続, txt_c_初回, txt_c_紹介, txt継続, txt初回, txt紹介, s_介護利用状況}
		Me.要支援_ctls = New DataDynamics.ActiveReports.ARControl() {txt要支援_r_1, txt要支援_r_2, txt要支援1, txt要支援2}
		Me.要介護_ctls = New DataDynamics.ActiveReports.ARControl() {txt要介護_r_1, txt要介護_r_2, txt要介護_r_3, txt要介護_r_4, txt要介護_r_5, txt要介護1, txt要介護2, txt要介護3, txt要介護4, txt要介護5}
		Me.区分認定状況_ctls = New DataDynamics.ActiveReports.ARControl() {txt_r_認定済, txt_r_申請中, txt認定済み, txt申請中, s_区分認定状況}

		txtH_タイトル.Text = "居宅サービス計画書（１）"
		txtH_見出し1.Text = "第１表"
		' Only when the office-copy setting is on does the second heading show which copy this is,
		' chosen by Is事業所控.
		If PropIni.計画書_居宅_事業所用 Then txtH_見出し2.Text = CStr(IIf(Is事業所控, "事業所控", "利用者控"))
		txtH_タイトル.Text = "居宅サービス計画書（１）"
		' The outside-the-frame creation date prints when a date is set, or when the setting asks
		' for it even if unset; an unset date then prints blank year, month and day slots, and
		' otherwise the field is hidden.
		If PropRes.印刷設定_居宅サービス計画_枠外作成年月日_未入力でも印刷 OrElse Not mAdo.isNullDate(PropRes.印刷設定_居宅サービス計画_枠外作成年月日) Then
			If mAdo.isNullDate(PropRes.印刷設定_居宅サービス計画_枠外作成年月日) Then
				txtH_作成年月日.Text = "作成年月日　　　年　　月　　日"
			Else
				txtH_作成年月日.Text = "作成年月日　" & fc.d日付関係.和暦YMD(PropRes.印刷設定_居宅サービス計画_枠外作成年月日, False)
			End If
		Else
			txtH_作成年月日.Visible = False
		End If

        If Not c計画書1 Is Nothing Then
			With c計画書1
				' The title is set in order: the small multi-function title, then the
				' compound-service title if that edition is authenticated, then a 介護予防 prefix on
				' whichever title won when the care category contains 要支援.
				If .Is小規模多機能計画 Then
                    txtH_タイトル.Text = "小規模多機能型居宅介護サービス計画書（１）"
                    If fc.Is複合型サービス版_認証済み Then
                        txtH_タイトル.Text = "複合型サービス" & "　" & "サービス計画書（１）"
                    End If
                    If InStr(.介護区分, "要支援") > 0 Then
						txtH_タイトル.Text = "介護予防" & txtH_タイトル.Text
					End If
				End If

                Me.介護利用状況_初回 = .介護利用状況_初回
                Me.介護利用状況_紹介 = .介護利用状況_紹介
                Me.介護利用状況_継続 = .介護利用状況_継続
				' Matched by substring, so both marks are set if the status text contains both 認定
				' and 申請.
				Me.区分認定状況_認定済 = InStr(.区分認定状況, "認定") > 0
				Me.区分認定状況_申請中 = InStr(.区分認定状況, "申請") > 0
			End With
			With c計画書1
				Dim strs() As String
				Dim aaa, name As String
                ' The user's name is passed through ConvertSecretString under the privacy option
                ' for plans and assessments before any length test, so the font is chosen from the
                ' text that actually prints.
                name = m印刷処理.ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, mCashManager.Get利用者情報(c計画書1.FK_利用者).simei, 0)
                aaa = name
                ' Names longer than 8 characters get a 9pt font instead of 11pt; ss is the first
                ' space position, or 8 if there is none.
                If Len(aaa) > 8 Then
                    Dim ss As Integer = 0
                    If InStr(aaa, " ") > 0 Then
                        ss = InStr(aaa, " ")
                    Else
                        ss = 8
                    End If
                    Me.txt利用者.Font = New System.Drawing.Font("ＭＳ ゴシック", 9)
                    Me.txt利用者.Text = Mid(aaa, 1, ss) & Mid(aaa, ss + 1)
                    Me.txt利用者.VerticalAlignment = DataDynamics.ActiveReports.VerticalTextAlignment.Bottom
                Else
                    Me.txt利用者.Font = New System.Drawing.Font("ＭＳ ゴシック", 11)
                    Me.txt利用者.Text = aaa
                    Me.txt利用者.VerticalAlignment = DataDynamics.ActiveReports.VerticalTextAlignment.Bottom
                End If
				If Not mAdo.isNullDate(.利用者_生年月日) Then Me.lbl生年月日.Text = fc.d日付関係.和暦YMD(.利用者_生年月日, False)
                ' A 〒 mark is prefixed only when the street address does not already contain one.
                Dim head_string As String = IIf(InStr(.利用者_住所, "〒") > 0, "", "〒 ")
                aaa = head_string & m印刷処理.ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, .利用者_郵便番号 & " " & .利用者住所_都道府県 & .利用者住所_市区町村 & .利用者_住所, 0)
                ' LenB counts byte width, so a line of double-width characters reaches the 64
                ' limit at about 32 characters; longer addresses are wrapped at 39 and printed in
                ' 8.5pt.
                If fc.s文字関係.LenB(aaa) > 64 Then
                    strs = m印刷処理.MakeSentence(aaa, 39, vbCrLf, False)
                    ' Elements 1 and 2 are read, so ReDim Preserve makes both indices exist and
                    ' drops any further lines; strs(2) stays Nothing when the text wrapped to one
                    ' line, which the next test checks.
                    ReDim Preserve strs(2)
                    Me.txt住所.Text = strs(1)
                    If Not strs(2) Is Nothing Then Me.txt住所.Text &= vbNewLine & strs(2)
                    Me.txt住所.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.5)
                Else
                    Me.txt住所.Text = aaa
                    Me.txt住所.Font = New System.Drawing.Font("ＭＳ ゴシック", 10)
                    Me.txt住所.VerticalAlignment = DataDynamics.ActiveReports.VerticalTextAlignment.Bottom
                End If
				Me.lbl作成者.Text = mCashManager.Get職員情報(.計画作成者コード).氏名
                Me.lbl被保険者番号.Text = m印刷処理.ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, .被保険者番号, 0)

                Dim f As cCashJigyosyo
                Dim s_事業所Key As String = "", s_NO As String = ""
                Dim s_被保険者番号 As String = "", s_保険者番号 As String = ""
                ' Service type 43 plus the support-office number are turned into the office key
                ' through the ByRef arguments, and that key then fetches the cached office record.
                mCashManager.Get_サービス事業所情報_JigyosyoNo(43, .支援事業所_番号, s_事業所Key, s_NO, False, s_被保険者番号, s_保険者番号)
                f = mCashManager.Get_サービス事業所情報_PK_Key(s_事業所Key)
                Dim ss事業所_s() As String
                ' The per-service-type name for 43 is preferred; an empty one falls back to the
                ' general name, and Nothing becomes "" so the length test cannot fail.
                Dim ss事業所 As String = f.KobetuMeisyo(43)
                If ss事業所 = "" Then ss事業所 = f.名称
                If ss事業所 Is Nothing Then ss事業所 = ""
                If ss事業所.Length > 20 Then
                    ss事業所_s = m印刷処理.MakeSentence(ss事業所, 25, vbCrLf, False)
                Else
                    ss事業所_s = m印刷処理.MakeSentence(ss事業所, 20, vbCrLf, False)
                End If
                ReDim Preserve ss事業所_s(2)
                Dim ZZ As String = IIf(InStr(.支援事業所_住所, "〒") > 0, "", "〒 ")
                aaa = ZZ & .支援事業所_郵便番号 & " " & .支援事業所_都道府県 & .支援事業所_市区町村 & .支援事業所_住所
                ' The office address wraps at 25 when its byte length is over 40, else at 20; the
                ' font is then chosen from the byte length of the first line alone (over 44 gives
                ' 8.5pt and two lines).
                If fc.s文字関係.LenB(aaa) > 40 Then
                    strs = m印刷処理.MakeSentence(aaa, 25, vbCrLf, False)
                Else
                    strs = m印刷処理.MakeSentence(aaa, 20, vbCrLf, False)
                End If
                ReDim Preserve strs(2)
                If fc.s文字関係.LenB(strs(1)) > 44 Then
                    Me.txt事業所住所.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.5)
                    Me.txt事業所住所.Text = strs(1)
                    If Not strs(2) Is Nothing Then Me.txt事業所住所.Text &= vbNewLine & strs(2)
                Else
                    Me.txt事業所住所.Font = New System.Drawing.Font("ＭＳ ゴシック", 10)
                    Me.txt事業所住所.Text = strs(1)
                    Me.txt事業所住所.VerticalAlignment = DataDynamics.ActiveReports.VerticalTextAlignment.Bottom
                End If
                ' The office name font is chosen from the byte length of the whole name, not of
                ' its wrapped lines.
                If fc.s文字関係.LenB(ss事業所) > 40 Then
                    Me.txt事業所名.Font = New System.Drawing.Font("ＭＳ ゴシック", 9)
                    Me.txt事業所名.Text = ss事業所_s(1)
                    If Not ss事業所_s(2) Is Nothing Then Me.txt事業所名.Text &= vbNewLine & ss事業所_s(2)
				Else
                    Me.txt事業所名.Font = New System.Drawing.Font("ＭＳ ゴシック", 10)
                    Me.txt事業所名.Text = ss事業所_s(1)
                    Me.txt事業所名.VerticalAlignment = DataDynamics.ActiveReports.VerticalTextAlignment.Bottom
                End If

                ' Each date label is written only for a non-null date, so empty dates keep the
                ' label's text from the report layout.
                If Not mAdo.isNullDate(.S計画変更日) Then Me.lbl計画書変更日.Text = fc.d日付関係.和暦YMD(.S計画変更日, False)
				If Not mAdo.isNullDate(.初回計画作成日) Then Me.lbl計画書作成日.Text = fc.d日付関係.和暦YMD(.初回計画作成日, False)
                If Not mAdo.isNullDate(.認定日) Then Me.lbl認定日.Text = fc.d日付関係.和暦YMD(.認定日, False)
				If Not mAdo.isNullDate(.有効FROM) Then Me.lbl認定有効日_開始.Text = fc.d日付関係.和暦YMD(.有効FROM, False)
				If Not mAdo.isNullDate(.有効TO) Then Me.lbl認定有効日_終了.Text = fc.d日付関係.和暦YMD(.有効TO, False)

				' Without the small multi-function edition the 要支援 controls are hidden, and every
				' 要介護 control moves left by the summed width of all four hidden controls to close
				' the gap.
				If fc.Is小規模多機能版_認証済み = False Then
					Dim value要支援が表示されていないときの常数 As Single = 0
					For Each ctl1 As DataDynamics.ActiveReports.ARControl In Me.要支援_ctls
						ctl1.Visible = False
						value要支援が表示されていないときの常数 += ctl1.Width
					Next
					For Each ctl As DataDynamics.ActiveReports.ARControl In Me.要介護_ctls
						ctl.Left -= value要支援が表示されていないときの常数
					Next
				End If

				' A care category other than these seven exact strings leaves every mark blank.
				Select Case .介護区分
					Case "要支援１" : Me.txt要支援_r_1.Text = "●"
					Case "要支援２" : Me.txt要支援_r_2.Text = "●"
					Case "要介護１" : Me.txt要介護_r_1.Text = "●"
					Case "要介護２" : Me.txt要介護_r_2.Text = "●"
					Case "要介護３" : Me.txt要介護_r_3.Text = "●"
					Case "要介護４" : Me.txt要介護_r_4.Text = "●"
					Case "要介護５" : Me.txt要介護_r_5.Text = "●"
				End Select
				' Val turns the stored text into a number, so text that is empty or not numeric
				' gives 0 and no box is ticked; choice 3 also prints the "other" text in brackets.
				Select Case Val(.生活援助中心)
					Case 1 : Me.txt生活援護_c_1.Text = "■"
					Case 2 : Me.txt生活援護_c_2.Text = "■"
					Case 3 : Me.txt生活援護_c_3.Text = "■" : Me.txtその他.Text = "（" & .生活援助中心その他 & "）"
				End Select
			End With

			' Consent-area settings 0 to 2 allow 20 lines on the first page and 38 on later pages;
			' setting 3 keeps the field defaults of 24 and 42, with 最大_行数 already 24 from its
			' initializer.
			Select Case PropIni.計画書_居宅_署名欄
				Case 0, 1, 2
					Me.行数1ページ目 = 20
					Me.行数2ページ目 = 20 + 18
					Me.最大_行数 = Me.行数1ページ目
				Case 3
			End Select
			' Each text is wrapped at width 63; the arrays go through 項目作成 in print order, because
			' that method carries the line count on the current page from one item to the next.
			Dim strs意向() As String = m印刷処理.MakeSentence(c計画書1.意向, 63, vbCrLf, False)
			Dim strs意見() As String = m印刷処理.MakeSentence(c計画書1.意見, 63, vbCrLf, False)
			Dim strs方針() As String = m印刷処理.MakeSentence(c計画書1.方針, 63, vbCrLf, False)
			Dim strsケアマネ特記() As String = m印刷処理.MakeSentence(c計画書1.ケアマネ特記, 63, vbCrLf, False)
			項目作成("", strs意向)
			項目作成("", strs意見)
			項目作成("", strs方針)
			' The care manager's special notes are printed on the office copy only.
			If Is事業所控 Then
				項目作成("", strsケアマネ特記)
			End If
		Else
			' With no plan data, empty arrays still go through 項目作成, which pads each one so that
			' every item keeps a blank block of rows.
			Dim strs意向() As String = {}
			Dim strs意見() As String = {}
			Dim strs方針() As String = {}
			Dim strsケアマネ特記() As String = {}
			項目作成("", strs意向)
			項目作成("", strs意見)
			項目作成("", strs方針)
			If Is事業所控 Then
				項目作成("", strsケアマネ特記)
			End If
		End If

		Dim s移動量 As Single
		' s移動量 is the gap between the bottom of the care-level box and the start line; each table
		' is given that much extra room in the stack.
		s移動量 = Me.lineSr_開始位置.Top - (Me.txt要介護状態区分.Top + Me.txt要介護状態区分.Height)
		For i As Integer = 0 To Me.mサブレポートリスト.Count - 1
			Dim sr As New DataDynamics.ActiveReports.SubReport
			With sr
				.Report = Me.mサブレポートリスト.Item(i)
				.Left = Me.lineSr_開始位置.Left
				.Width = Me.lineSr_開始位置.Width
				.Height = 0
				.CanGrow = True
				' Table i is placed i gaps below the start line; the 0.001 offset puts its top
				' just past the line so the strict comparison in Control_Top変更 does not move the
				' line itself.
				.Top = Me.lineSr_開始位置.Top + s移動量 * i + 0.001F
			End With
			' Every detail control whose top is below the new table's top moves down one gap; the
			' table is added after the shift, so it stays where it was placed.
			Me.Control_Top変更(s移動量, sr.Top, Single.MaxValue)
			Me.Detail.Controls.Add(sr)
		Next

		' The consent subreport type follows the signature setting; setting 3 attaches none and
		' skips the height adjustment.
		Select Case PropIni.計画書_居宅_署名欄
			Case 0
				Dim r As rpt_s居宅サービス計画書_同意欄
				r = New rpt_s居宅サービス計画書_同意欄(PropRes.Dlg計画書_利用者同意欄の文章, PropIni.計画書_代筆者名_続柄欄を設ける)
                Me.sr_同意欄.Report = r
                同意欄_表示_調整()

            Case 1
				Dim r As rpt_s居宅サービス計画書_同意欄_交付のみ
				r = New rpt_s居宅サービス計画書_同意欄_交付のみ(PropRes.Dlg計画書_利用者同意欄の文章)
                Me.sr_同意欄.Report = r
                同意欄_表示_調整()

            Case 2
				Dim r As rpt_s居宅サービス計画書_同意欄_同意のみ
				r = New rpt_s居宅サービス計画書_同意欄_同意のみ(PropRes.Dlg計画書_利用者同意欄の文章, PropIni.計画書_代筆者名_続柄欄を設ける)
                Me.sr_同意欄.Report = r
                同意欄_表示_調整()
            Case 3
        End Select
        ' Saved after any adjustment so the footer Format handler can restore this height on each
        ' page.
        m同意欄_高さ = Me.sr_同意欄.Height

    End Sub
    ''' <summary>
    ''' Enlarges the footer and the consent subreport by the same fixed amount and moves the three
    ''' page-number fields down by it, so they stay below the consent area.
    ''' </summary>
    Private Sub 同意欄_表示_調整()
        Dim adjust As Single
        adjust = 0.7106299


        Me.PageFooter1.Height += adjust
        Me.sr_同意欄.Height += adjust
        Me.Txt現在ページ.Top += adjust
        Me.Txtスラッシュ.Top += adjust
        Me.Txt最大ページ.Top += adjust
    End Sub
    ''' <summary>
    ''' Usable lines on the first and later pages; the constructor may lower them before any text is
    ''' laid out.
    ''' </summary>
    Private 行数1ページ目 As Integer = 24
    Private 行数2ページ目 As Integer = 24 + 18
    Private 現在_行数 As Integer = 0
    ''' <summary>
    ''' Line limit of the page being filled, switched to the later-page value once a page is full.
    ''' </summary>
    Private 最大_行数 As Integer = 行数1ページ目
    ''' <summary>
    ''' Tables made by 項目作成, in print order, which the constructor places one below another.
    ''' </summary>
    Private mサブレポートリスト As New List(Of DataDynamics.ActiveReports.ActiveReport)
    ''' <summary>
    ''' Splits one wrapped text into table rows and skips element 0, so rows hold elements 1 onward.
    ''' A row that leaves at least 3 spare lines on the page is added plainly. Otherwise it is added
    ''' with a third value of "TRUE", holding only what the page still fits, and the counter starts
    ''' over at the later-page limit.
    ''' </summary>
    Private Sub 項目作成(ByVal タイトル As String, ByVal strs() As String)
        Dim i As Integer = 0
        Dim titlename As String
        titlename = タイトル
        ' Arrays shorter than 4 are padded to 4 with a blank last element, so even empty text
        ' makes a row of 3 lines (elements 1 and 2 are Nothing and join as empty).
        If strs.Length < 4 Then
            ReDim Preserve strs(3)
            strs(3) = " "
        End If
        Do While i < strs.Length - 1
            Dim tbl As FcReports.rpt_sテーブル = コントロール1(0.1F)
            With tbl
                .Group設定(DataDynamics.ActiveReports.GroupKeepTogether.None, False, DataDynamics.ActiveReports.RepeatStyle.All)
                If 現在_行数 + strs.Length - 1 - i <= 最大_行数 - 3 Then
                    ._AddRowデータ(titlename, String.Join(vbCrLf, strs, i + 1, strs.Length - 1 - i))
                    現在_行数 += strs.Length - 1 - i
                    i += strs.Length - 1 - i
                    Me.mサブレポートリスト.Add(tbl)
                Else
                    If 現在_行数 + strs.Length - 1 - i <= 最大_行数 Then
                        ._AddRowデータ(titlename, String.Join(vbCrLf, strs, i + 1, strs.Length - 1 - i), "TRUE")
                    Else
                        ._AddRowデータ(titlename, String.Join(vbCrLf, strs, i + 1, Me.最大_行数 - Me.現在_行数), "TRUE")
                    End If
                    ' i moves by the space that was left on the page; when the whole rest fitted,
                    ' this can pass the last index, which also ends the loop.
                    i += Me.最大_行数 - Me.現在_行数
                    Me.現在_行数 = 0
                    Me.最大_行数 = Me.行数2ページ目
                    Me.mサブレポートリスト.Add(tbl)
                End If
                titlename = ""
            End With
        Loop
    End Sub
    ''' <summary>
    ''' Moves by 増減値 the detail controls whose top lies strictly between the two bounds; controls
    ''' exactly on a bound are not moved.
    ''' </summary>
    Private Sub Control_Top変更(ByVal 増減値 As Single, Optional ByVal 範囲下限 As Single = 0, Optional ByVal 範囲上限 As Single = Single.MaxValue)
        Dim ctl As DataDynamics.ActiveReports.ARControl
        For Each ctl In Detail.Controls
            If 範囲下限 < ctl.Top AndAlso _
             ctl.Top < 範囲上限 Then
                ctl.Top += 増減値
            End If
        Next ctl
    End Sub
    ''' <summary>
    ''' Builds an empty two-column table subreport with auto-height rows: a borderless 1.57-wide
    ''' item-name column and a 8.38-wide text column in 9.5pt with a solid border.
    ''' </summary>
    Private Function コントロール1(Optional ByVal 高さ As Single = 0.1) As FcReports.rpt_sテーブル_細線用
        Dim retValue As FcReports.rpt_sテーブル_細線用
        Dim tl_layout As New FcReports.c印刷関連.テーブル_レイアウト
        With tl_layout
            .行高さ_Detail = 高さ
            .行高さ_Auto = True
        End With
        With tl_layout.列情報_Detail
            Dim align_h As DataDynamics.ActiveReports.TextAlignment
            Dim align_v As DataDynamics.ActiveReports.VerticalTextAlignment
            Dim font_Detail As System.Drawing.Font
            Dim border_細 As DataDynamics.ActiveReports.Border
            Dim border_ダミー As DataDynamics.ActiveReports.Border
            align_h = DataDynamics.ActiveReports.TextAlignment.Left
            align_v = DataDynamics.ActiveReports.VerticalTextAlignment.Top
            font_Detail = New System.Drawing.Font("ＭＳ ゴシック", 9.5)

            border_細 = New DataDynamics.ActiveReports.Border
            border_細.Style = DataDynamics.ActiveReports.BorderLineStyle.None
            border_ダミー = New DataDynamics.ActiveReports.Border
            border_ダミー.Style = DataDynamics.ActiveReports.BorderLineStyle.Solid

            .Add(New FcReports.c印刷関連.テーブル_レイアウト.列情報("項目名", 1.570866F, (align_h), (align_v), Nothing, 2, 0, border_細, New DataDynamics.ActiveReports.PaddingEx(1)))
            .Add(New FcReports.c印刷関連.テーブル_レイアウト.列情報("表示文字列", 8.381891F, (align_h), (align_v), (font_Detail), 1, 0, border_ダミー, New DataDynamics.ActiveReports.PaddingEx(1)))
        End With
        'テーブルを作成
        Dim dtb As New DataTable
        ' The third column, PageBreak, takes the "TRUE" value that 項目作成 passes for rows at a page
        ' end.
        With dtb.Columns
            .Add("項目名")
            .Add("表示文字列")
            .Add("PageBreak")
        End With
        retValue = New FcReports.rpt_sテーブル_細線用(dtb, tl_layout)
        Return retValue
    End Function
    ''' <summary>
    ''' Counts footer prints, so it stands for the page number being printed.
    ''' </summary>
    Private PageFooter_beforePrint_count As Integer = 0
    Private m同意欄_高さ As Single
    Private Sub PageFooter1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter1.Format
        ' BeforePrint collapses the consent subreport on every page but the last, so each page starts from its set height.
        Me.sr_同意欄.Height = m同意欄_高さ
        Me.sr_同意欄.CanGrow = True
    End Sub
    ''' <summary>
    ''' On the page whose count equals the total-page text, the consent area is shown for settings 0
    ''' to 2; on every other page it is collapsed to zero height with no growth.
    ''' </summary>
    Private Sub PageFooter1_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter1.BeforePrint
        Me.PageFooter_beforePrint_count += 1

        ' CInt needs Txt最大ページ to hold a number by the time the footer prints.
        If PageFooter_beforePrint_count = CInt(Me.Txt最大ページ.Text) Then
            Select Case PropIni.計画書_居宅_署名欄
                Case 0, 1, 2
                    Me.sr_同意欄.Visible = True
            End Select
        Else
            Me.sr_同意欄.Height = 0
            Me.sr_同意欄.CanGrow = False
        End If
    End Sub

#Region "介護利用状況"
    ''' <summary>
    ''' Controls shown or hidden together by 介護利用状況_Visible.
    ''' </summary>
    Private 介護利用状況_ctls() As DataDynamics.ActiveReports.ARControl = {txt_c_継続, txt_c_初回, txt_c_紹介, txt継続, txt初回, txt紹介, s_介護利用状況}
    Private Is介護利用状況_Visible As Boolean = True
    ''' <summary>
    ''' The setter keeps the flag and applies it to every control in the group; the getter returns
    ''' the flag and does not read the controls.
    ''' </summary>
    Public Property 介護利用状況_Visible() As Boolean
        Get
            Return Is介護利用状況_Visible
        End Get
        Set(value As Boolean)
            Me.Is介護利用状況_Visible = value

            For Each bbb As DataDynamics.ActiveReports.ARControl In Me.介護利用状況_ctls
                bbb.Visible = value
            Next
        End Set
    End Property
    ''' <summary>
    ''' Each check state is kept only as its box glyph, ■ for true and □ for false, and the getter
    ''' reads it back by comparing with ■.
    ''' </summary>
    Public Property 介護利用状況_継続() As Boolean
        Get
            Return Me.txt_c_継続.Text = "■"
        End Get
        Set(value As Boolean)
            Me.txt_c_継続.Text = IIf(value, "■", "□").ToString
        End Set
    End Property
    Public Property 介護利用状況_初回() As Boolean
        Get
            Return Me.txt_c_初回.Text = "■"
        End Get
        Set(value As Boolean)
            Me.txt_c_初回.Text = IIf(value, "■", "□").ToString
        End Set
    End Property
    Public Property 介護利用状況_紹介() As Boolean
        Get
            Return Me.txt_c_紹介.Text = "■"
        End Get
        Set(value As Boolean)
            Me.txt_c_紹介.Text = IIf(value, "■", "□").ToString
        End Set
    End Property

#End Region

#Region "区分認定状況"
    ''' <summary>
    ''' 要支援_ctls is also summed for width when the 要支援 column is hidden, so its order does not
    ''' matter but its contents set the shift.
    ''' </summary>
    Private 要支援_ctls() As DataDynamics.ActiveReports.ARControl = {txt要支援_r_1, txt要支援_r_2, txt要支援1, txt要支援2}
    Private 要介護_ctls() As DataDynamics.ActiveReports.ARControl = {txt要介護_r_1, txt要介護_r_2, txt要介護_r_3, txt要介護_r_4, txt要介護_r_5, txt要介護1, txt要介護2, txt要介護3, txt要介護4, txt要介護5}
    Private 区分認定状況_ctls() As DataDynamics.ActiveReports.ARControl = {txt_r_認定済, txt_r_申請中, txt認定済, txt申請中, s_区分認定状況}
    Private Is区分認定状況_Visible As Boolean = True
    Public Property 区分認定状況_Visible() As Boolean
        Get
            Return Is区分認定状況_Visible
        End Get
        Set(value As Boolean)
            Me.Is区分認定状況_Visible = value
            For Each bbb As DataDynamics.ActiveReports.ARControl In Me.区分認定状況_ctls
                bbb.Visible = value
            Next
        End Set
    End Property
    ''' <summary>
    ''' Radio-style marks: ● for true and ○ for false, read back by comparing with ●.
    ''' </summary>
    Public Property 区分認定状況_認定済() As Boolean
        Get
            Return Me.txt_r_認定済.Text = "●"
        End Get
        Set(value As Boolean)
            Me.txt_r_認定済.Text = IIf(value, "●", "○").ToString
        End Set
    End Property
    Public Property 区分認定状況_申請中() As Boolean
        Get
            Return Me.txt_r_申請中.Text = "●"
        End Get
        Set(value As Boolean)
            Me.txt_r_申請中.Text = IIf(value, "●", "○").ToString
        End Set
    End Property
#End Region
End Class
