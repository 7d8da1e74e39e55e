''' <summary>
''' Fills the user-information panel and its labels and icons from cached records of a user, a staff
''' member or a service office. Set利用者パネル情報 copies a user's names, insurance-card details,
''' public-expense and burden-reduction flags, the other support office and a contact tooltip into a
''' My利用者パネル. Set利用者パネル情報_プラン関係 calls Set利用者パネル情報2 for the shared labels and icons, then sets the
''' care-manager label and the other-support icon. MajorNo is compared against en.タブボタン_番号 values
''' throughout; it picks which monthly field is read and indexes the icon arrays, so it must be set
''' before any of these calls. The staff, office and inquiry-screen variants fill only names and
''' related labels.
''' </summary>
Module m利用者パネル情報

    ''' <summary>
    ''' Places the panel at Left 18, Top 45 and copies the user fields, then resolves the insurance
    ''' card in two steps. The first lookup uses the month end of the target date. If no card is
    ''' found, a second lookup with a far-future date is tried and its details are shown in red. The
    ''' flags, the office and the tooltip are filled after that.
    ''' </summary>
    Public Sub Set利用者パネル情報(myPanel As My利用者パネル, cr As cCashRiyosya, Optional 対象年月日 As DateTime = Nothing)
        With myPanel
            .Left = 18
            .Top = 45
            ._MyMajorNo = MajorNo
            ._My氏名_姓 = cr.Sei
            ._My氏名_姓_カナ = cr.KanaSei
            ._My氏名_名 = cr.Mei
            ._My氏名_名_カナ = cr.KanaMei
            ._My性別 = cr.seibetu
            ._My生年月日 = cr.birth
            ._Myケアマネージャ = cr.TantosyaSimei
            ._My認定有効期間_文字色 = Color.Black
            ' An omitted target date is replaced by the result of 当日(), so the default lookup is
            ' for the current month.
            If isNullDate(対象年月日) Then 対象年月日 = fc.d日付関係.当日()


            ' A card counts as found only when HihoNo is non-empty. The same hoken variable is
            ' read again later for the other support office, so whichever lookup ran last decides
            ' those fields.
            Dim hoken As cCashHokensyo = cr.GetHokensyoInf(fc.d日付関係.月末(対象年月日), True, "")

            If hoken.HihoNo <> "" Then
                ' Mid from position 3 drops the first two characters of the application category.
                ' For example, a 5-character value keeps characters 3 to 5.
                ._My申請区分 = Mid(hoken.SinseiKubun, 3)
                ._My認定有効期間_開始日 = hoken.認定有効期間_開始日
                ._My認定有効期間_終了日 = hoken.認定有効期間_終了日
                ._My要介護度 = hoken.Yokaigodo
            Else
                ' The fallback lookup passes False as the second argument. A card found here
                ' differs from the default lookup's result, so its dates use the dark red set
                ' below instead of the black set above.
                hoken = cr.GetHokensyoInf(#12/31/2099#, False, "")
                If hoken.HihoNo <> "" Then
                    ' For a 自立 user the fallback card is not copied, so these panel fields keep
                    ' whatever values they already held.
                    If cr.Is自立 Then


                    Else
                        ._My認定有効期間_文字色 = Color.FromArgb(192, 0, 0)
                        ._My申請区分 = Mid(hoken.SinseiKubun, 3)
                        ._My認定有効期間_開始日 = hoken.認定有効期間_開始日
                        ._My認定有効期間_終了日 = hoken.認定有効期間_終了日
                        ._My要介護度 = hoken.Yokaigodo
                    End If
                Else
                    ' When no card exists at all, the care manager copied earlier is cleared as
                    ' well.
                    ._My要介護度 = ""
                    ._My申請区分 = ""
                    ._Myケアマネージャ = ""
                End If
            End If
            ' This only fills in 自立 when no care level was set. A level copied from either card
            ' always takes precedence.
            If ._My要介護度 = "" AndAlso cr.Is自立 Then
                ._My要介護度 = "自立"
            End If

            ' The 実績管理 tab reads the plan-target-month value; every other tab keeps the
            ' current-system-month value. The flag is true only when the user has a PK_Key and the
            ' chosen value is non-empty.
            Dim JCK_KohiSeido As String = cr.システム当月_KohiSeido
            Select Case MajorNo
                Case en.タブボタン_番号.予定管理, en.タブボタン_番号.日常業務
                Case en.タブボタン_番号.実績管理
                    JCK_KohiSeido = cr.プラン対象年月_KohiSeido
                Case Else
            End Select
            ._MyIs公費あり = Not (cr.PK_Key = "" OrElse JCK_KohiSeido = "")

            ' 負担額減額制度情報 
            JCK_KohiSeido = cr.システム当月_FutanSeido
            ' The burden-reduction flag uses the same tab rule and the same empty-key check as the
            ' public-expense flag above.
            Select Case MajorNo
                Case en.タブボタン_番号.予定管理, en.タブボタン_番号.日常業務
                Case en.タブボタン_番号.実績管理
                    JCK_KohiSeido = cr.プラン対象年月_FutanSeido
                Case Else
            End Select
            ._MyIs負担額減額あり = Not (cr.PK_Key = "" OrElse JCK_KohiSeido = "")

            '------------------ 他支援事業所 -------------------------------------
            ._MyIs他支援事業所 = If(hoken.IsTajigyosyo, True, False)
            ' The number is shown as is, even when the office lookup below finds no name for it.
            ._My他支援事業所番号 = hoken.SiteiJigyosyoNo43_Jno

            Dim 事業所番号 As String = "", 事業所名 As String = "", 法人名 As String = ""
            Dim 通所託児 As Boolean = False
            Dim 地域区分 As String = ""
            Dim 事業所種類 As String = ""
            ' Of the variables passed here, only 事業所名 is read afterwards.
            Get_サービス事業所情報_JigyosyoNo(en.介護サービス情報公表_サービス種類.居宅介護支援事業所_予防, hoken.SiteiJigyosyoNo43_Jno, 事業所番号, 事業所名, 通所託児, 地域区分, 事業所種類)
            ._My他支援事業所名 = 事業所名

            ' This office is looked up by a different number, HokatuJigyosyoNo. Its name is used
            ' only as the fallback below.
            Dim jj As cCashJigyosyo = Get_サービス事業所情報_PK_Key(hoken.HokatuJigyosyoNo)
            法人名 = jj.GetKobetuMeisyo(46)

            ' When the home-care support office has no name, both the displayed number and the
            ' name switch to the HokatuJigyosyoNo office.
            If 事業所名 = "" Then
                ._My他支援事業所番号 = hoken.HokatuJigyosyoNo
                ._My他支援事業所名 = 法人名
            End If

            ._My他支援事業所_担当者名 = hoken.SiteiJigyosyoNo43_Tanto


            '------------------------  利用者連絡先ツールチップ --------------------------------
            Dim rtn As String = " TEL："
            ' Each empty phone number is shown as (なし). For example, an empty TEL and a mobile of
            ' X give " TEL：(なし) 携帯：X".
            If cr.TEL <> "" Then rtn &= cr.TEL Else rtn &= "(なし)"
            rtn &= " 携帯："
            If cr.TEL_keitai <> "" Then rtn &= cr.TEL_keitai Else rtn &= "(なし)"

            ' The first contact person's block is appended only when that person has a name. Their
            ' phone numbers follow the same (なし) rule.
            If cr.Renraku1_Simei <> "" Then
                rtn &= " 連絡先："
                rtn &= cr.Renraku1_Simei & "(" & cr.Renraku1_Kankei & ")"
                rtn &= " TEL："
                If cr.Renraku1_TEL <> "" Then rtn &= cr.Renraku1_TEL Else rtn &= "(なし)"
                rtn &= " 携帯："
                If cr.Renraku1_TEL_Keitai <> "" Then rtn &= cr.Renraku1_TEL_Keitai Else rtn &= "(なし)"
            End If
            ._My利用者連絡先ツールチップ情報 = rtn
            '---------------------------------------------------------------------
        End With
    End Sub

    ''' <summary>
    ''' Fills the shared labels and icons first, then the care-manager label and the other-support
    ''' icon. Any control passed as Nothing is skipped.
    ''' </summary>
    Public Sub Set利用者パネル情報_プラン関係(cr As cCashRiyosya,
               i姓_フリガナ As Label, i名_フリガナ As Label, i姓 As Label, i名 As Label, i性別 As Label, i年齢 As Label,
               i保険証_最新有効期間 As Label, i申請区分 As Label, i要介護度アイコン As PictureBox, i公費アイコン As PictureBox, i減額アイコン As PictureBox,
               iケアマネージャ As Label, i他支援アイコン As PictureBox, is自社の利用者 As Boolean)

        Set利用者パネル情報2(cr, i姓_フリガナ, i名_フリガナ, i姓, i名, i性別, i年齢, i保険証_最新有効期間, i申請区分, i要介護度アイコン, i公費アイコン, i減額アイコン)

        If iケアマネージャ IsNot Nothing Then
            With iケアマネージャ
                ' The background comes from Run.Get背景色と枠色 for the current tab. The text is cleared
                ' first, so a user without a PK_Key leaves the label blank.
                .BackColor = Run.Get背景色と枠色(MajorNo)
                .Text = ""
                If cr Is Nothing = False AndAlso cr.PK_Key <> "" Then
                    .Text = "担当者：" & cr.TantosyaSimei
                End If
            End With
        End If

        If i他支援アイコン IsNot Nothing Then
            With i他支援アイコン
                ' The icon shows only for a user who is not the company's own and who has a
                ' non-empty kana surname.
                .Visible = If((is自社の利用者 OrElse cr.KanaSei = ""), False, True)
            End With
        End If
    End Sub

    ''' <summary>
    ''' Every label or icon is optional: a Nothing argument skips it. Each one is cleared or reset
    ''' first and is filled only when cr is set and has a PK_Key. The insurance card is looked up
    ''' once, with a Nothing date and False.
    ''' </summary>
    Public Sub Set利用者パネル情報2(cr As cCashRiyosya,
                                i姓_フリガナ As Label, i名_フリガナ As Label, i姓 As Label, i名 As Label, i性別 As Label, i年齢 As Label,
                                i保険証_最新有効期間 As Label, i申請区分 As Label, i要介護度アイコン As PictureBox, i公費アイコン As PictureBox, i減額アイコン As PictureBox)


        Dim hoken As cCashHokensyo = cr.GetHokensyoInf(Nothing, False, "")

        If i姓_フリガナ IsNot Nothing Then
            With i姓_フリガナ
                .BackColor = Color.FromArgb(235, 235, 235)
                .Text = ""
                If cr Is Nothing = False AndAlso cr.PK_Key <> "" Then .Text = cr.KanaSei
            End With
        End If

        If i名_フリガナ IsNot Nothing Then
            With i名_フリガナ
                .BackColor = Color.FromArgb(235, 235, 235)
                .Text = ""
                If cr Is Nothing = False AndAlso cr.PK_Key <> "" Then .Text = cr.KanaMei
            End With
        End If

        If i姓 IsNot Nothing Then
            With i姓
                .BackColor = Color.FromArgb(235, 235, 235)
                .Text = ""
                If cr Is Nothing = False AndAlso cr.PK_Key <> "" Then .Text = cr.Sei
            End With
        End If

        If i名 IsNot Nothing Then
            With i名
                .BackColor = Color.FromArgb(235, 235, 235)
                .Text = ""
                If cr Is Nothing = False AndAlso cr.PK_Key <> "" Then .Text = cr.Mei
            End With
        End If

        If i性別 IsNot Nothing Then
            With i性別
                .Text = ""
                If cr Is Nothing = False AndAlso cr.PK_Key <> "" Then
                    .Text = cr.seibetu
                    ' Only 男 and 女 get 性 appended, giving 男性 or 女性. Any other value is shown
                    ' unchanged.
                    If .Text = "男" Or .Text = "女" Then .Text &= "性"
                End If
            End With
        End If

        If i年齢 IsNot Nothing Then
            With i年齢
                .Text = ""
                If cr Is Nothing = False AndAlso cr.PK_Key <> "" Then
                    .Text = fc.d日付関係.年齢(cr.birth) & "歳"
                End If
            End With
        End If

        If i保険証_最新有効期間 IsNot Nothing Then
            With i保険証_最新有効期間
                .Text = "認定有効期間："
                If cr Is Nothing = False AndAlso cr.PK_Key <> "" Then
                    ' A card counts as present only when its start date is not null. The end date
                    ' is then formatted without its own check.
                    If hoken IsNot Nothing AndAlso Not isNullDate(hoken.認定有効期間_開始日) Then
                        .Text &= 和暦YMD(hoken.認定有効期間_開始日) & "～" & 和暦YMD(hoken.認定有効期間_終了日)
                    Else
                        .Text &= "　(保険証なし)"
                    End If
                End If
            End With
        End If

        If i要介護度アイコン IsNot Nothing Then
            With i要介護度アイコン
                ' VB upper bounds are inclusive, so this is 4 rows by 9 columns. The row is
                ' MajorNo and the column is the care level. MajorNo therefore must be 0 to 3 here.
                ' Row 1 holds only Nothing, so on that tab the image is cleared while the box
                ' still shows.
                Dim aicon(3, 8) As Bitmap
                aicon(0, 0) = My.Resources.アイコン_1_利用者情報_未定
                aicon(0, 1) = My.Resources.アイコン_1_利用者情報_要支援1
                aicon(0, 2) = My.Resources.アイコン_1_利用者情報_要支援2
                aicon(0, 3) = My.Resources.アイコン_1_利用者情報_経過介護
                aicon(0, 4) = My.Resources.アイコン_1_利用者情報_要介護1
                aicon(0, 5) = My.Resources.アイコン_1_利用者情報_要介護2
                aicon(0, 6) = My.Resources.アイコン_1_利用者情報_要介護3
                aicon(0, 7) = My.Resources.アイコン_1_利用者情報_要介護4
                aicon(0, 8) = My.Resources.アイコン_1_利用者情報_要介護5

                aicon(1, 0) = Nothing
                aicon(1, 1) = Nothing
                aicon(1, 2) = Nothing
                aicon(1, 3) = Nothing
                aicon(1, 4) = Nothing
                aicon(1, 5) = Nothing
                aicon(1, 6) = Nothing
                aicon(1, 7) = Nothing
                aicon(1, 8) = Nothing

                aicon(2, 0) = My.Resources.アイコン_2_サービス計画_未定
                aicon(2, 1) = My.Resources.アイコン_2_サービス計画_要支援1
                aicon(2, 2) = My.Resources.アイコン_2_サービス計画_要支援2
                aicon(2, 3) = My.Resources.アイコン_2_サービス計画_経過介護
                aicon(2, 4) = My.Resources.アイコン_2_サービス計画_要介護1
                aicon(2, 5) = My.Resources.アイコン_2_サービス計画_要介護2
                aicon(2, 6) = My.Resources.アイコン_2_サービス計画_要介護3
                aicon(2, 7) = My.Resources.アイコン_2_サービス計画_要介護4
                aicon(2, 8) = My.Resources.アイコン_2_サービス計画_要介護5

                aicon(3, 0) = My.Resources.アイコン_3_プラン情報_未定
                aicon(3, 1) = My.Resources.アイコン_3_プラン情報_要支援1
                aicon(3, 2) = My.Resources.アイコン_3_プラン情報_要支援2
                aicon(3, 3) = My.Resources.アイコン_3_プラン情報_経過介護
                aicon(3, 4) = My.Resources.アイコン_3_プラン情報_要介護1
                aicon(3, 5) = My.Resources.アイコン_3_プラン情報_要介護2
                aicon(3, 6) = My.Resources.アイコン_3_プラン情報_要介護3
                aicon(3, 7) = My.Resources.アイコン_3_プラン情報_要介護4
                aicon(3, 8) = My.Resources.アイコン_3_プラン情報_要介護5

                Dim i As Integer

                If cr Is Nothing = False AndAlso cr.PK_Key <> "" Then
                    ' Column 0, the undecided icon, is used when there is no card or the level
                    ' text matches no case. For example, 要介護３ with full-width digits maps to 6; a
                    ' half-width 要介護3 stays 0.
                    i = 0
                    If hoken IsNot Nothing AndAlso Not isNullDate(hoken.認定有効期間_開始日) Then
                        Select Case hoken.Yokaigodo
                            Case "要支援１" : i = 1
                            Case "要支援２" : i = 2
                            Case "経過介護" : i = 3
                            Case "要介護１" : i = 4
                            Case "要介護２" : i = 5
                            Case "要介護３" : i = 6
                            Case "要介護４" : i = 7
                            Case "要介護５" : i = 8
                        End Select
                    End If
                    .Image = aicon(MajorNo, i)
                    .Visible = True
                Else
                    ' With no user loaded the care-level icon is hidden, not cleared.
                    .Visible = False
                End If
            End With
        End If

        If i申請区分 IsNot Nothing Then
            With i申請区分
                .Text = "申請区分："
                If cr Is Nothing = False AndAlso cr.PK_Key <> "" Then
                    If hoken IsNot Nothing AndAlso Not isNullDate(hoken.認定有効期間_開始日) Then
                        .Text &= Mid(hoken.SinseiKubun, 3)
                    Else
                        ' When no card has a start date, the category shows a placeholder instead
                        ' of being left blank.
                        .Text &= "　----"
                    End If
                End If
            End With
        End If

        'Top
        Dim c As Integer = 0
        ' Both the public-expense and the reduction icon sit at Top 71, side by side at Left 641
        ' and 679.
        c = 70

        If i公費アイコン IsNot Nothing Then
            With i公費アイコン
                ' There is one icon per tab, indexed by MajorNo, so MajorNo must be 0 to 4 here.
                Dim aicon() As Bitmap = {My.Resources.アイコン_1_利用者情報_公費, My.Resources.アイコン_2_サービス計画_公費, My.Resources.アイコン_3_プラン情報_公費, My.Resources.アイコン_4_日常業務_公費, My.Resources.アイコン_5_ケア実績_公費}

                ' Unlike Set利用者パネル情報, only アセスメント, 居宅サービス計画 and 予定管理 keep the current-system-month
                ' value here. Every other tab uses the plan-target-month value.
                Dim JCK_KohiSeido As String = cr.システム当月_KohiSeido
                Select Case MajorNo
                    Case en.タブボタン_番号.アセスメント, en.タブボタン_番号.居宅サービス計画
                    Case en.タブボタン_番号.予定管理
                    Case Else
                        JCK_KohiSeido = cr.プラン対象年月_KohiSeido
                End Select

                ' When cr has no PK_Key the icon's visibility is left as it was, not hidden.
                If cr Is Nothing = False AndAlso cr.PK_Key <> "" Then
                    If JCK_KohiSeido <> "" Then
                        .Image = aicon(MajorNo)
                        .Top = c + 1
                        .Left = 641
                        .Visible = True
                    Else
                        .Visible = False
                    End If
                End If
            End With
        End If

        If i減額アイコン IsNot Nothing Then
            With i減額アイコン
                Dim aicon() As Bitmap = {My.Resources.アイコン_1_利用者情報_減額, My.Resources.アイコン_2_サービス計画_減額, My.Resources.アイコン_3_プラン情報_減額, My.Resources.アイコン_4_日常業務_減額, My.Resources.アイコン_5_ケア実績_減額}

                ' The burden-reduction icon follows the same tab rule and position logic as the
                ' public-expense icon, but at Left 679.
                Dim FutanSeido As String = cr.システム当月_FutanSeido
                Select Case MajorNo
                    Case en.タブボタン_番号.アセスメント, en.タブボタン_番号.居宅サービス計画
                    Case en.タブボタン_番号.予定管理
                    Case Else
                        FutanSeido = cr.プラン対象年月_FutanSeido
                End Select

                If cr Is Nothing = False AndAlso cr.PK_Key <> "" Then
                    If FutanSeido <> "" Then
                        .Image = aicon(MajorNo)
                        .Top = c + 1
                        .Left = 679
                        .Visible = True
                    Else
                        .Visible = False
                    End If
                End If
            End With
        End If

    End Sub

    ''' <summary>
    ''' This is the staff counterpart of the user labels; a staff member is treated as loaded when
    ''' SyokuinCode is non-empty. Each name label is also brought to the front, so it draws above
    ''' any control it overlaps.
    ''' </summary>
    Public Sub Set利用者パネル情報_職員(sd As cデータ_ログイン, i姓_フリガナ As Label, i名_フリガナ As Label, i姓 As Label, i名 As Label, i性別 As Label, i年齢 As Label)

        If i姓_フリガナ IsNot Nothing Then
            With i姓_フリガナ
                .BackColor = Color.FromArgb(235, 235, 235)
                .Text = ""
                If sd Is Nothing = False AndAlso sd.SyokuinCode <> "" Then .Text = sd.SeiFurigana
                .BringToFront()
            End With
        End If

        If i名_フリガナ IsNot Nothing Then
            With i名_フリガナ
                .BackColor = Color.FromArgb(235, 235, 235)
                .Text = ""
                If sd Is Nothing = False AndAlso sd.SyokuinCode <> "" Then .Text = sd.MeiFurigana
                .BringToFront()
            End With
        End If

        If i姓 IsNot Nothing Then
            With i姓
                .BackColor = Color.FromArgb(235, 235, 235)
                .Text = ""
                If sd Is Nothing = False AndAlso sd.SyokuinCode <> "" Then .Text = sd.Sei
                .BringToFront()
            End With
        End If

        If i名 IsNot Nothing Then
            With i名
                .BackColor = Color.FromArgb(235, 235, 235)
                .Text = ""
                If sd Is Nothing = False AndAlso sd.SyokuinCode <> "" Then .Text = sd.Mei
                .BringToFront()
            End With
        End If

        If i性別 IsNot Nothing Then
            With i性別
                .Text = ""
                If sd Is Nothing = False AndAlso sd.SyokuinCode <> "" Then
                    .Text = sd.Sex
                    If .Text = "男" Or .Text = "女" Then .Text &= "性"
                End If
            End With
        End If

        If i年齢 IsNot Nothing Then
            With i年齢
                .Text = ""
                If sd Is Nothing = False AndAlso sd.SyokuinCode <> "" Then
                    ' A null birth date leaves the age blank instead of computing an age from it.
                    If isNullDate(sd.birth) Then
                        .Text = ""
                    Else
                        .Text = CStr(fc.d日付関係.年齢(sd.birth)) & "歳"
                    End If
                End If
            End With
        End If

    End Sub


    ''' <summary>
    ''' Only the furigana and name labels are filled, using the same clear-then-fill pattern. An
    ''' office counts as loaded when PK_サービス事業者 is non-empty.
    ''' </summary>
    Public Sub Set利用者パネル情報_事業所情報(jjV2 As cCashJigyosyo, iフリガナ As Label, i名 As Label, i事業所番号 As Label, i地域区分 As Label, i事業区分 As Label, iTel As Label, iFAX As Label, i生活保護法指定 As Label)

        If iフリガナ IsNot Nothing Then
            With iフリガナ
                .BackColor = Color.FromArgb(235, 235, 235)
                .Text = ""
                If jjV2 Is Nothing = False AndAlso jjV2.PK_サービス事業者 <> "" Then .Text = jjV2.名称_フリガナ
                .BringToFront()
            End With
        End If

        If i名 IsNot Nothing Then
            With i名
                .BackColor = Color.FromArgb(235, 235, 235)
                .Text = ""
                If jjV2 Is Nothing = False AndAlso jjV2.PK_サービス事業者 <> "" Then .Text = jjV2.名称
                .BringToFront()
            End With
        End If


    End Sub

    Public Sub Set利用者パネル情報_問合せ管理画面(myPanel As My利用者パネル, simei As String, kana As String)
        With myPanel
            .Label1.Text = ""
            ._My氏名_姓 = ""
            ._My氏名_名 = ""
            ._My氏名_姓_カナ = ""
            ._My氏名_名_カナ = ""
            simei = Replace(simei, "　", " ")
            kana = Replace(kana, "　", " ")

            If 0 < InStr(kana, " ") Then
                ._My氏名_姓_カナ = Mid(kana, 1, InStr(kana, " ") - 1)
                ._My氏名_名_カナ = Mid(kana, InStr(kana, " ") + 1)
            Else
                ._My氏名_姓_カナ = kana
            End If

            If 0 < InStr(simei, " ") Then
                ._My氏名_姓 = Mid(simei, 1, InStr(simei, " ") - 1)
                ._My氏名_名 = Mid(simei, InStr(simei, " ") + 1)
            Else
                ._My氏名_姓 = simei
            End If

        End With
    End Sub

End Module
