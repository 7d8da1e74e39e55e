' Shows a care-service user's header panel: name, kana, sex, age, certification period,
' application category, care manager, a care-level icon and several status icons, each tinted or
' imaged to match the current main screen. Each public property keeps its value in a backing
' field, and most also write straight to a label or icon, so what appears depends on the order of
' assignment. The screen number held by _MyMajorNo drives the background colour, the nameplate
' images and the icon row that later setters pick. A blank surname makes several setters show
' empty text. s_Set利用者情報 loads one user from the cache and feeds the setters in the order they
' need.
Imports TelmeVik.en

Public Class My利用者パネル
    ''' <summary>
    ''' Getter returns the screen number after the setter's remapping, not the value assigned.
    ''' Setting it recolours the text labels, swaps the two nameplate images and clears the
    ''' certification-period text.
    ''' </summary>
    Public Property _MyMajorNo() As タブボタン_番号
        Get
            Return m画面番号
        End Get
        Set(ByVal value As タブボタン_番号)

            'DutyPlanが予定管理。TC,但し、２ブロック目の右端(健康管理、Start)と最終更新(TC)がこの上に表示される	       
            value = Run.MajorNo

            m画面番号 = value
            ' Three screens borrow another screen's look: 健康管理 uses 予定管理, フロント業務 uses 日常業務 and
            ' 利用管理 uses 実績管理. Every colour and icon choice below and in other setters sees only
            ' the mapped number.
            If value = タブボタン_番号.健康管理 Then
                m画面番号 = タブボタン_番号.予定管理
            ElseIf value = タブボタン_番号.フロント業務 Then
                m画面番号 = タブボタン_番号.日常業務
            ElseIf value = タブボタン_番号.利用管理 Then
                m画面番号 = タブボタン_番号.実績管理
            End If

            ' _My背景色 reads _MyMajorNo, which now returns the m画面番号 just stored above, so these
            ' colours already match the new screen. Moving this block above the assignment would
            ' paint the previous screen's colour.
            lbl氏名.BackColor = _My背景色
            lbl性別.BackColor = _My背景色
            lbl年齢.BackColor = _My背景色
            lbl認定有効期間.BackColor = _My背景色
            ' The period text is cleared and only rebuilt by the _My認定有効期間_終了日 setter, so after a
            ' screen change the end date must be assigned again for the period to reappear.
            lbl認定有効期間.Text = ""
            lbl申請区分.BackColor = _My背景色
            Me.lblケアマネージャ.BackColor = _My背景色
            Label1.BackColor = _My背景色

            ' TOP画面 shares the 予定管理 images and 入居状況管理 shares アセスメント. Any screen number not listed
            ' leaves both images as they were.
            If m画面番号 = タブボタン_番号.利用者情報 Then
                PictureBox1.Image = My.Resources.Resources.ネームプレート_1_利用者
                pic氏名.Image = My.Resources.Resources.名前欄_1利用者情報
            ElseIf m画面番号 = タブボタン_番号.アセスメント OrElse m画面番号 = タブボタン_番号.入居状況管理 Then
                PictureBox1.Image = My.Resources.Resources.ネームプレート_6_アセスメント
                pic氏名.Image = My.Resources.Resources.名前欄_アセスメント
            ElseIf m画面番号 = タブボタン_番号.居宅サービス計画 Then
                PictureBox1.Image = My.Resources.Resources.ネームプレート_2_計画
                pic氏名.Image = My.Resources.Resources.名前欄_2サービス計画
            ElseIf m画面番号 = タブボタン_番号.予定管理 OrElse m画面番号 = タブボタン_番号.TOP画面 Then
                PictureBox1.Image = My.Resources.Resources.ネームプレート_3_プラン
                pic氏名.Image = My.Resources.Resources.名前欄_3月間ケアプラン
            ElseIf m画面番号 = タブボタン_番号.日常業務 Then
                PictureBox1.Image = My.Resources.Resources.ネームプレート_4_日常
                pic氏名.Image = My.Resources.Resources.名前欄_4日常業務
            ElseIf m画面番号 = タブボタン_番号.実績管理 Then
                PictureBox1.Image = My.Resources.Resources.ネームプレート_5_実績
                pic氏名.Image = My.Resources.Resources.名前欄_5月間ケア実績
            ElseIf m画面番号 = タブボタン_番号.各種登録情報 Then
                PictureBox1.Image = My.Resources.Resources.ネームプレート_8_登録
                pic氏名.Image = My.Resources.Resources.名前欄_8各種登録
            End If
        End Set
    End Property

    ''' <summary>
    ''' Starts at 利用者情報, so colours and icons follow that screen until _MyMajorNo is first assigned.
    ''' </summary>
    Private m画面番号 As タブボタン_番号 = タブボタン_番号.利用者情報
    Public ReadOnly Property _My背景色() As Color
        Get
            ' This base colour applies to 利用者情報 and to any screen number not matched below.
            Dim ret As Color = Color.FromArgb(180, 213, 184)
            ' アセスメント and 入居状況管理 share one colour, matching the shared nameplate images in the
            ' _MyMajorNo setter.
            If _MyMajorNo = タブボタン_番号.アセスメント OrElse _MyMajorNo = タブボタン_番号.入居状況管理 Then
                ret = Color.FromArgb(197, 228, 161)
            ElseIf _MyMajorNo = タブボタン_番号.居宅サービス計画 Then
                ret = Color.FromArgb(172, 219, 235)
            ElseIf _MyMajorNo = タブボタン_番号.予定管理 Then
                ret = Color.FromArgb(211, 197, 232)
            ElseIf _MyMajorNo = タブボタン_番号.日常業務 Then
                ret = Color.FromArgb(244, 208, 148)
            ElseIf _MyMajorNo = タブボタン_番号.実績管理 Then
                ret = Color.FromArgb(242, 234, 169)
            ElseIf _MyMajorNo = タブボタン_番号.各種登録情報 Then
                ret = Color.FromArgb(219, 183, 183)
            End If
            Return ret
        End Get
    End Property

    ''' <summary>
    ''' Only stored here; the surname and given-name labels show it as their hover tooltip.
    ''' </summary>
    Private m利用者連絡先ツールチップ情報 As String = ""
    Public Property _My利用者連絡先ツールチップ情報() As String
        Get
            Return m利用者連絡先ツールチップ情報
        End Get
        Set(ByVal value As String)
            m利用者連絡先ツールチップ情報 = value
        End Set
    End Property


    Private m氏名_姓_カナ As String = ""
    ''' <summary>
    ''' The four name setters work alike: store the text and show it on their label over a fixed
    ''' light grey, independent of the screen colour.
    ''' </summary>
    Public Property _My氏名_姓_カナ() As String
        Get
            Return m氏名_姓_カナ
        End Get
        Set(ByVal value As String)
            m氏名_姓_カナ = value
            With lbl姓_かな
                .BackColor = Color.FromArgb(235, 235, 235)
                .Text = value
            End With
        End Set
    End Property

    Private m氏名_名_カナ As String = ""
    Public Property _My氏名_名_カナ() As String
        Get
            Return m氏名_名_カナ
        End Get
        Set(ByVal value As String)
            m氏名_名_カナ = value
            With lbl名_かな
                .BackColor = Color.FromArgb(235, 235, 235)
                .Text = value
            End With
        End Set
    End Property

    Private m氏名_姓 As String = ""
    Public Property _My氏名_姓() As String
        Get
            Return m氏名_姓
        End Get
        Set(ByVal value As String)
            m氏名_姓 = value
            With lbl姓
                .BackColor = Color.FromArgb(235, 235, 235)
                .Text = value
            End With
        End Set
    End Property

    Private m氏名_名 As String = ""
    Public Property _My氏名_名() As String
        Get
            Return m氏名_名
        End Get
        Set(ByVal value As String)
            m氏名_名 = value
            With lbl名
                .BackColor = Color.FromArgb(235, 235, 235)
                .Text = value
            End With
        End Set
    End Property

    Private m性別 As String = ""
    Public Property _My性別() As String
        Get
            Return m性別
        End Get
        Set(ByVal value As String)
            m性別 = value
            ' Only the exact values 男 and 女 get 性 appended; anything else, including an empty
            ' string, is shown unchanged. The field keeps the suffixed text, so the getter returns
            ' 男性 rather than 男.
            If "男" = m性別 OrElse "女" = m性別 Then
                m性別 += "性"
            End If
            With lbl性別
                .Text = m性別
            End With
        End Set
    End Property

    Private m生年月日 As Date
    Public Property _My生年月日() As Date
        Get
            Return m生年月日
        End Get
        Set(ByVal value As Date)
            m生年月日 = value
            With lbl年齢
                .Text = ""
                ' Age text appears only when a surname is already set, so _My氏名_姓 must be assigned
                ' before this property; otherwise the label stays blank.
                If "" <> _My氏名_姓 Then
                    ' Date.MinValue is passed as the second argument, with the result suffixed by
                    ' 歳.
                    .Text = fc.d日付関係.年齢(value, Date.MinValue) & "歳"
                End If
            End With
        End Set
    End Property

    ''' <summary>
    ''' Read only inside the _My認定有効期間_終了日 setter, so a new colour takes effect only when the end
    ''' date is assigned after it.
    ''' </summary>
    Private m認定有効期間_文字色 As Color = Color.Black
    Public Property _My認定有効期間_文字色() As Color
        Get
            Return m認定有効期間_文字色
        End Get
        Set(ByVal value As Color)
            m認定有効期間_文字色 = value
        End Set
    End Property

    ''' <summary>
    ''' Nothing assigned to a Date gives Date.MinValue; the end-date setter checks this field with
    ''' mAdo.isNullDate before drawing anything.
    ''' </summary>
    Private m認定有効期間_開始日 As Date = Nothing
    Public Property _My認定有効期間_開始日() As Date
        Get
            Return m認定有効期間_開始日
        End Get
        Set(ByVal value As Date)
            m認定有効期間_開始日 = value
        End Set
    End Property

    Private m認定有効期間_終了日 As Date = Nothing
    Public Property _My認定有効期間_終了日() As Date
        Get
            Return m認定有効期間_終了日
        End Get
        Set(ByVal value As Date)
            m認定有効期間_終了日 = value
            ' When the start date counts as null, the label is left untouched, keeping whatever
            ' text was there, such as the empty text left by the _MyMajorNo setter.
            If Not mAdo.isNullDate(_My認定有効期間_開始日) Then
                With lbl認定有効期間
                    ' Brought to the front so the period text draws over any overlapping control,
                    ' with Label1 given the same screen colour as the label.
                    .BringToFront()
                    .BackColor = _My背景色
                    Label1.BackColor = _My背景色
                    .ForeColor = _My認定有効期間_文字色 '始期日のみの場合があったため、ここに移動 06/05/08
                    ' A blank surname leaves the period empty even when dates are present.
                    If "" = _My氏名_姓 Then
                        .Text = "" '退所者を参照するとき、
                    Else
                        .Text = ""
                        If "" <> _My氏名_姓 Then
                            If Not mAdo.isNullDate(_My認定有効期間_開始日) Then
                                ' Both dates go through fc.d日付関係.和暦YMD and are joined by ～, giving
                                ' text of the form start～end.
                                .Text += fc.d日付関係.和暦YMD(_My認定有効期間_開始日, False) & "～" & fc.d日付関係.和暦YMD(_My認定有効期間_終了日, False)
                            Else
                                .Text += "　(保険証なし)"
                            End If
                        End If
                    End If
                End With
            End If
        End Set
    End Property

    Private m申請区分 As String = ""
    Public Property _My申請区分() As String
        Get
            Return m申請区分
        End Get
        Set(ByVal value As String)
            ' An empty category becomes a full-width space followed by ----, and this placeholder
            ' is what gets stored, so the getter never returns an empty string after a set.
            If "" = value Then
                value = "　----"
            End If
            m申請区分 = value
            With lbl申請区分
                .BackColor = _My背景色
                ' With a blank surname the label is emptied, but the value is still stored in
                ' m申請区分.
                If "" = _My氏名_姓 Then
                    .Text = "" 'CU未定表示時、医療暫定表示時、退所情報表示時
                Else
                    .Text = "申請区分：" & value
                End If
            End With
        End Set
    End Property

    Private m担当者 As String = ""
    Public Property _Myケアマネージャ() As String
        Get
            Return m担当者
        End Get
        Set(ByVal value As String)
            m担当者 = value
            With lblケアマネージャ
                .BackColor = _My背景色
                ' With a blank surname the label is emptied, but m担当者 still keeps the value.
                If "" = _My氏名_姓 Then
                    .Text = "" 'CU未定表示時、医療暫定表示時、退所情報表示時
                Else
                    ' The label shows 担当： followed by the value passed through
                    ' fc.s文字関係.Mid_半角文字数指定 with 13 and False.
                    .Text = "担当：" & fc.s文字関係.Mid_半角文字数指定(value, 13, False)
                End If
            End With
        End Set
    End Property
 
    Private m要介護度 As String = ""
    Public Property _My要介護度() As String
        Get
            Return m要介護度
        End Get
        Set(ByVal value As String)
            ' With a blank surname the icon is only hidden and m要介護度 is not updated, so the getter
            ' keeps returning the previous level.
            If "" = _My氏名_姓 Then
                icon要介護度.Visible = False
            Else
                m要介護度 = value
                With icon要介護度
                    Dim w1アイコン(,) As System.Drawing.Bitmap
                    Dim i As Integer = 0
                    ' A 7 by 10 table: the row is the screen number and the column is the care
                    ' level. Rows 0 and 1 hold the same images, and column 0 holds each row's 未定
                    ' image.
                    Dim w2アイコン(6, 9) As System.Drawing.Bitmap
                    .Visible = True
                    w2アイコン(0, 0) = My.Resources.アイコン_1_利用者情報_未定
                    w2アイコン(0, 1) = My.Resources.アイコン_1_利用者情報_要支援1
                    w2アイコン(0, 2) = My.Resources.アイコン_1_利用者情報_要支援2
                    w2アイコン(0, 3) = My.Resources.アイコン_1_利用者情報_経過介護
                    w2アイコン(0, 4) = My.Resources.アイコン_1_利用者情報_要介護1
                    w2アイコン(0, 5) = My.Resources.アイコン_1_利用者情報_要介護2
                    w2アイコン(0, 6) = My.Resources.アイコン_1_利用者情報_要介護3
                    w2アイコン(0, 7) = My.Resources.アイコン_1_利用者情報_要介護4
                    w2アイコン(0, 8) = My.Resources.アイコン_1_利用者情報_要介護5
                    w2アイコン(0, 9) = My.Resources.アイコン_1_利用者情報_自立
                    w2アイコン(1, 0) = My.Resources.アイコン_1_利用者情報_未定
                    w2アイコン(1, 1) = My.Resources.アイコン_1_利用者情報_要支援1
                    w2アイコン(1, 2) = My.Resources.アイコン_1_利用者情報_要支援2
                    w2アイコン(1, 3) = My.Resources.アイコン_1_利用者情報_経過介護
                    w2アイコン(1, 4) = My.Resources.アイコン_1_利用者情報_要介護1
                    w2アイコン(1, 5) = My.Resources.アイコン_1_利用者情報_要介護2
                    w2アイコン(1, 6) = My.Resources.アイコン_1_利用者情報_要介護3
                    w2アイコン(1, 7) = My.Resources.アイコン_1_利用者情報_要介護4
                    w2アイコン(1, 8) = My.Resources.アイコン_1_利用者情報_要介護5
                    w2アイコン(1, 9) = My.Resources.アイコン_1_利用者情報_自立
                    w2アイコン(2, 0) = My.Resources.アイコン_x_アセス_未定
                    w2アイコン(2, 1) = My.Resources.アイコン_x_アセス_支１
                    w2アイコン(2, 2) = My.Resources.アイコン_x_アセス_支２
                    w2アイコン(2, 3) = My.Resources.アイコン_x_アセス_経過
                    w2アイコン(2, 4) = My.Resources.アイコン_x_アセス_要１
                    w2アイコン(2, 5) = My.Resources.アイコン_x_アセス_要２
                    w2アイコン(2, 6) = My.Resources.アイコン_x_アセス_要３
                    w2アイコン(2, 7) = My.Resources.アイコン_x_アセス_要４
                    w2アイコン(2, 8) = My.Resources.アイコン_x_アセス_要５
                    w2アイコン(2, 9) = My.Resources.アイコン_2_アセスメント_自立
                    w2アイコン(3, 0) = My.Resources.アイコン_2_サービス計画_未定
                    w2アイコン(3, 1) = My.Resources.アイコン_2_サービス計画_要支援1
                    w2アイコン(3, 2) = My.Resources.アイコン_2_サービス計画_要支援2
                    w2アイコン(3, 3) = My.Resources.アイコン_2_サービス計画_経過介護
                    w2アイコン(3, 4) = My.Resources.アイコン_2_サービス計画_要介護1
                    w2アイコン(3, 5) = My.Resources.アイコン_2_サービス計画_要介護2
                    w2アイコン(3, 6) = My.Resources.アイコン_2_サービス計画_要介護3
                    w2アイコン(3, 7) = My.Resources.アイコン_2_サービス計画_要介護4
                    w2アイコン(3, 8) = My.Resources.アイコン_2_サービス計画_要介護5
                    w2アイコン(3, 9) = My.Resources.アイコン_3_サービス計画_自立
                    w2アイコン(4, 0) = My.Resources.アイコン_3_プラン情報_未定
                    w2アイコン(4, 1) = My.Resources.アイコン_3_プラン情報_要支援1
                    w2アイコン(4, 2) = My.Resources.アイコン_3_プラン情報_要支援2
                    w2アイコン(4, 3) = My.Resources.アイコン_3_プラン情報_経過介護
                    w2アイコン(4, 4) = My.Resources.アイコン_3_プラン情報_要介護1
                    w2アイコン(4, 5) = My.Resources.アイコン_3_プラン情報_要介護2
                    w2アイコン(4, 6) = My.Resources.アイコン_3_プラン情報_要介護3
                    w2アイコン(4, 7) = My.Resources.アイコン_3_プラン情報_要介護4
                    w2アイコン(4, 8) = My.Resources.アイコン_3_プラン情報_要介護5
                    w2アイコン(4, 9) = My.Resources.アイコン_4_予定管理_自立
                    w2アイコン(5, 0) = My.Resources.アイコン_4_日常_未定
                    w2アイコン(5, 1) = My.Resources.アイコン_4_日常_支１
                    w2アイコン(5, 2) = My.Resources.アイコン_4_日常_支２
                    w2アイコン(5, 3) = My.Resources.アイコン_4_日常_経過
                    w2アイコン(5, 4) = My.Resources.アイコン_4_日常_要１
                    w2アイコン(5, 5) = My.Resources.アイコン_4_日常_要２
                    w2アイコン(5, 6) = My.Resources.アイコン_4_日常_要３
                    w2アイコン(5, 7) = My.Resources.アイコン_4_日常_要４
                    w2アイコン(5, 8) = My.Resources.アイコン_4_日常_要５
                    w2アイコン(5, 9) = My.Resources.アイコン_5_日常業務_自立
                    w2アイコン(6, 0) = My.Resources.アイコン_5_実績_未定
                    w2アイコン(6, 1) = My.Resources.アイコン_5_実績_支１
                    w2アイコン(6, 2) = My.Resources.アイコン_5_実績_支２
                    w2アイコン(6, 3) = My.Resources.アイコン_5_実績_経過
                    w2アイコン(6, 4) = My.Resources.アイコン_5_実績_要１
                    w2アイコン(6, 5) = My.Resources.アイコン_5_実績_要２
                    w2アイコン(6, 6) = My.Resources.アイコン_5_実績_要３
                    w2アイコン(6, 7) = My.Resources.アイコン_5_実績_要４
                    w2アイコン(6, 8) = My.Resources.アイコン_5_実績_要５
                    w2アイコン(6, 9) = My.Resources.アイコン_6_実績管理_自立
                    ' w1アイコン refers to the same array as w2アイコン; it is only a second name for the
                    ' lookup below.
                    w1アイコン = w2アイコン
                    ' The texts are matched exactly, with full-width digits, so 要介護1 typed with a
                    ' half-width digit, an empty string or any other text falls through to column
                    ' 0, the 未定 icon.
                    If "要支援１" = value Then
                        i = 1
                    ElseIf "要支援２" = value Then
                        i = 2
                    ElseIf "経過介護" = value Then
                        i = 3
                    ElseIf "要介護１" = value Then
                        i = 4
                    ElseIf "要介護２" = value Then
                        i = 5
                    ElseIf "要介護３" = value Then
                        i = 6
                    ElseIf "要介護４" = value Then
                        i = 7
                    ElseIf "要介護５" = value Then
                        i = 8
                    ElseIf "自立" = value Then
                        i = 9
                    End If
                    ' Example: value 要介護３ gives column 6, so the image comes from row
                    ' CInt(_MyMajorNo), column 6. CInt(_MyMajorNo) must be within 0 to 6, or the
                    ' array index is out of range. Because the row depends on the screen,
                    ' _MyMajorNo must be set before this property.
                    .Image = w1アイコン(CInt(_MyMajorNo), i)
                End With
            End If
        End Set
    End Property

    Private mIs公費あり As Boolean
    Public Property _MyIs公費あり() As Boolean
        Get
            Return mIs公費あり
        End Get
        Set(ByVal value As Boolean)
            mIs公費あり = value
            Me.icon公費.Visible = value
            ' A new image is chosen only when the flag is True, and only for the six screens
            ' listed; other screens, such as 入居状況管理, keep the previous image. Changing _MyMajorNo
            ' later does not refresh this icon unless the flag is assigned again.
            If value = True Then
                If _MyMajorNo = タブボタン_番号.利用者情報 Then
                    Me.icon公費.Image = My.Resources.アイコン_1_利用者情報_公費 'それぞれ色がちがう。
                ElseIf _MyMajorNo = タブボタン_番号.アセスメント Then
                    Me.icon公費.Image = My.Resources.アイコン_x_アセス_公費
                ElseIf _MyMajorNo = タブボタン_番号.居宅サービス計画 Then
                    Me.icon公費.Image = My.Resources.アイコン_2_サービス計画_公費
                ElseIf _MyMajorNo = タブボタン_番号.予定管理 Then
                    Me.icon公費.Image = My.Resources.アイコン_3_プラン情報_公費
                ElseIf _MyMajorNo = タブボタン_番号.日常業務 Then
                    Me.icon公費.Image = My.Resources.アイコン_4_日常業務_公費
                ElseIf _MyMajorNo = タブボタン_番号.実績管理 Then
                    Me.icon公費.Image = My.Resources.アイコン_5_ケア実績_公費
                End If
            End If
        End Set
    End Property

    Private mIs負担額減額あり As Boolean
    Public Property _MyIs負担額減額あり() As Boolean
        Get
            Return mIs負担額減額あり
        End Get
        Set(ByVal value As Boolean)
            mIs負担額減額あり = value
            Me.icon減額.Visible = value
            ' Same pattern as the public-funding icon: visibility follows the flag, and the image
            ' is picked per screen only when it is True.
            If value = True Then
                If _MyMajorNo = タブボタン_番号.利用者情報 Then
                    Me.icon減額.Image = My.Resources.アイコン_1_利用者情報_減額 'それぞれ色がちがう。
                ElseIf _MyMajorNo = タブボタン_番号.アセスメント Then
                    Me.icon減額.Image = My.Resources.アイコン_x_アセス_減額
                ElseIf _MyMajorNo = タブボタン_番号.居宅サービス計画 Then
                    Me.icon減額.Image = My.Resources.アイコン_2_サービス計画_減額
                ElseIf _MyMajorNo = タブボタン_番号.予定管理 Then
                    Me.icon減額.Image = My.Resources.アイコン_3_プラン情報_減額
                ElseIf _MyMajorNo = タブボタン_番号.日常業務 Then
                    Me.icon減額.Image = My.Resources.アイコン_4_日常業務_減額
                ElseIf _MyMajorNo = タブボタン_番号.実績管理 Then
                    Me.icon減額.Image = My.Resources.アイコン_5_ケア実績_減額
                End If
            End If
        End Set
    End Property

    Private mIs他支援事業所 As Boolean
    Public Property _MyIs他支援事業所() As Boolean
        Get
            Return mIs他支援事業所
        End Get
        Set(ByVal value As Boolean)
            mIs他支援事業所 = value
            ' Unlike the two icons above, the image is chosen whether or not the flag is set, and
            ' visibility is applied last.
            If _MyMajorNo = タブボタン_番号.利用者情報 Then
                Me.icon他支援.Image = My.Resources.アイコン_社外支援1利用者
            ElseIf _MyMajorNo = タブボタン_番号.アセスメント Then
                Me.icon他支援.Image = My.Resources.アイコン_社外支援6アセス
            ElseIf _MyMajorNo = タブボタン_番号.居宅サービス計画 Then
                Me.icon他支援.Image = My.Resources.アイコン_社外支援2計画
            ElseIf _MyMajorNo = タブボタン_番号.予定管理 Then
                Me.icon他支援.Image = My.Resources.アイコン_社外支援3プラン
            ElseIf _MyMajorNo = タブボタン_番号.日常業務 Then
                Me.icon他支援.Image = My.Resources.アイコン_社外支援4日常
            ElseIf _MyMajorNo = タブボタン_番号.実績管理 Then
                Me.icon他支援.Image = My.Resources.アイコン_社外支援5実績
            End If
            Me.icon他支援.Visible = value
        End Set
    End Property

    ''' <summary>
    ''' This field and the next two are only stored; the hover tooltip of icon他支援 reads them. They
    ''' start as Nothing, which &amp; concatenates as empty text.
    ''' </summary>
    Private m他支援事業所番号 As String
    Public Property _My他支援事業所番号() As String
        Get
            Return m他支援事業所番号
        End Get
        Set(ByVal value As String)
            m他支援事業所番号 = value
        End Set
    End Property

    Private m他支援事業所名 As String
    Public Property _My他支援事業所名() As String
        Get
            Return m他支援事業所名
        End Get
        Set(ByVal value As String)
            m他支援事業所名 = value
        End Set
    End Property

    Private m他支援事業所_担当者名 As String
    Public Property _My他支援事業所_担当者名() As String
        Get
            Return m他支援事業所_担当者名
        End Get
        Set(ByVal value As String)
            m他支援事業所_担当者名 = value
        End Set
    End Property

    ''' <summary>
    ''' Hides the tooltip that the MouseMove handler below opened, once the pointer leaves the icon.
    ''' </summary>
    Private Sub icon他支援_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles icon他支援.MouseLeave
        Me.ToolTip1.Hide(Me.icon他支援)
    End Sub

    ''' <summary>
    ''' Last pointer position seen by the MouseMove handlers, shared by the icon and both name
    ''' labels. The position is in the local coordinates of whichever control raised the event.
    ''' </summary>
    Private mToolTipXY As Point
    Private Sub icon他支援_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles icon他支援.MouseMove
        ' Repeated MouseMove events at the same position return here, so the tooltip is not
        ' re-shown. Because the position is shared, a first move over another control at the same
        ' local coordinates is also skipped.
        If mToolTipXY.X = e.X AndAlso mToolTipXY.Y = e.Y Then Exit Sub
        Me.icon他支援.Focus()
        mToolTipXY.X = e.X
        mToolTipXY.Y = e.Y
        Dim ちょうどない As String = Me._My他支援事業所番号 & " " & Me._My他支援事業所名
        ' VB string comparison treats Nothing as equal to "", so an unset person name adds no 担当
        ' line.
        If "" <> Me._My他支援事業所_担当者名 Then
            ちょうどない &= vbCr & "担当：" & _My他支援事業所_担当者名
        End If
        ' The tooltip is shown 5 pixels right of and below the pointer and closes after 10000 ms,
        ' or earlier on MouseLeave.
        Me.ToolTip1.Show(ちょうどない, Me.icon他支援, e.X + 5, e.Y + 5, 10000)
    End Sub

    Private Sub label利用者氏名_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lbl姓.MouseMove, lbl名.MouseMove
        If mToolTipXY.X = e.X AndAlso mToolTipXY.Y = e.Y Then Exit Sub
        DirectCast(sender, System.Windows.Forms.Label).Focus()
        mToolTipXY.X = e.X
        mToolTipXY.Y = e.Y
        Dim ちょうどない As String = Me._My利用者連絡先ツールチップ情報
        ' Both name labels show the same contact text, for up to 30000 ms, offset 5 pixels from
        ' the pointer.
        Me.ToolTip1.Show(ちょうどない, DirectCast(sender, System.Windows.Forms.Label), e.X + 5, e.Y + 5, 30000)
    End Sub
    Private Sub label利用者氏名_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl姓.MouseLeave, lbl名.MouseLeave
        ' The sender is cast to Label, so this handler depends on being wired only to the two name
        ' labels.
        Me.ToolTip1.Hide(DirectCast(sender, System.Windows.Forms.Label))
    End Sub

    Private Sub My利用者パネル_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Places the panel at a fixed offset of (18, 45) inside its parent every time it loads.
        Me.Left = 18
        Me.Top = 45
        Dim w As Control
        Dim w2 As Label
        ' Only direct children are visited, so labels nested inside other containers keep their
        ' font. The new Font keeps each label's size but uses the regular style, so bold or italic
        ' set in the designer is dropped.
        For Each w In Me.Controls
            If TypeOf w Is Label Then
                w2 = TryCast(w, Label)
                w2.Font = New Font("MS UI GOTHIC", w2.Font.Size)
            End If
        Next
    End Sub
    ''' <summary>
    ''' Fills the panel for one user and one month, given as an integer in YYYYMM form.
    ''' Public-funding, reduction, other-office, application-category and care-manager values are
    ''' not set here and keep their previous state.
    ''' </summary>
    Public Sub s_Set利用者情報(ByVal FK_利用者 As String, ByVal 年月YYYYMM_Int As Integer)
        ' The user comes from mCashManager's cache; the insurance record is then picked for the
        ' month-end date built by fc.d日付関係.西暦YM_Int2Date月末, so certification data valid on that
        ' last day is what gets shown.
        Dim w1Riyosya As cCashRiyosya = mCashManager.Get利用者情報(FK_利用者)
        Dim w1Hokensyo As cCashHokensyo = w1Riyosya.GetHokensyoInf(fc.d日付関係.西暦YM_Int2Date月末(年月YYYYMM_Int), False, "")

        ' The surname is assigned first because the age, care-level, category, manager and period
        ' setters all check whether it is blank.
        Me._My氏名_姓 = w1Riyosya.Sei
        Me._My氏名_名 = w1Riyosya.Mei
        Me._My氏名_姓_カナ = w1Riyosya.KanaSei
        Me._My氏名_名_カナ = w1Riyosya.KanaMei

        Me._My性別 = w1Riyosya.seibetu
        Me._My生年月日 = w1Riyosya.birth

        ' Must run before _My要介護度, whose icon row depends on the screen number. It must also
        ' precede the certification dates, because the _MyMajorNo setter clears the period text
        ' that the end-date setter then rebuilds.
        Me._MyMajorNo = Run.MajorNo
        Me._My要介護度 = w1Hokensyo.Yokaigodo
        ' The start date is assigned only to be stored; nothing is drawn until the end date is set
        ' on the next line.
        Me._My認定有効期間_開始日 = w1Hokensyo.hyojiKaisiBi
        Me._My認定有効期間_終了日 = w1Hokensyo.hyojiSyuryoBi '_My認定有効期間_開始日より後に設定すること。でないと表示位置がおかしい。(文字列の1マス日付がまだ古い)
    End Sub

End Class
