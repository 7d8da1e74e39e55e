''' <summary>
''' Builds and prints a user list report for one target month. s_一覧印刷 shows the filter dialog and
''' then rebuilds the month's schedule data. The nested data class filters and sorts the cached
''' users into list利用者一覧データ, and rep印刷_利用者一覧 prints them. The dialog's conditions live in a shared
''' field of dNew利用者一覧印刷, so they carry over between prints. During the print run, the paper control
''' raises header, detail, post-detail and footer events, and the handlers here fill each one with
''' string values, reading list利用者一覧データ by the relative row number.
''' </summary>
Public Class cNew印刷_利用者一覧
    Inherits cデータ_基本
#Region "印刷用Cls 利用者一覧データ	"
    ''' <summary>
    ''' One printable row: the cached user, the insurance card chosen for the target month, the
    ''' months left until that card expires, and the matching reduced-burden record, which may be
    ''' Nothing.
    ''' </summary>
    Private Class Cls利用者一覧データ
        Public clCashRiyosyaデータ As cCashRiyosya
        Public cl被保険者証 As cCashHokensyo
        Public int期限切れ月数 As Integer  '印刷日が包含月内なら　有効期限までの月数＝0,　それ以外は　-1
        Public cl負担額減額認定証 As cデータ_利用者_負担  '02/02/18 第n段階がわからず、それを明示するために追加（それに伴い負担金額は取得しなくなった！）

        ''' <summary>
        ''' Sort order read by the comparer. It is Shared, so f_Make利用者データ_リスト sets it just before
        ''' sorting, and it keeps the last value set.
        ''' </summary>
        Private Shared enソート順 As dNew利用者一覧印刷.enum印刷順序

        ''' <summary>
        ''' Declared Shadows rather than Overrides, so only calls through a variable of this type
        ''' reach it.
        ''' </summary>
        Public Shadows Function ToString() As String
            Return clCashRiyosyaデータ.ToString
        End Function

        ''' <summary>
        ''' Loads the burden records for the month, then walks every cached user and drops those
        ''' that fail any filter (validity, birth month, burden stage, residence in the month,
        ''' floor, staff, care level) before building and sorting rows. Each filter is skipped when
        ''' its condition is empty or off.
        ''' </summary>
        Public Shared Function f_Make利用者データ_リスト(ByVal iCls一覧_絞り込み条件 As dNew利用者一覧印刷.Cls一覧_絞り込み条件やソート順, ByVal iCls部屋情報 As cデータ_利用者_スケジュール情報) As List(Of Cls利用者一覧データ)
            Dim rtnList As New List(Of Cls利用者一覧データ)
            Dim list対象月の負担情報 As New List(Of cデータ_利用者_負担)
            Dim Cls利用者_負担 As cデータ_利用者_負担
            Dim clRiyosya As cCashRiyosya

            Dim clH As cCashHokensyo
            Dim cls利用者一覧データ As Cls利用者一覧データ
            Dim cls負担 As cデータ_利用者_負担

            '負担額一覧取得
            For Each r In New SelectAll("T_利用者情報_負担額", _
                String.Format("SubString([制度], 1, 1) = '{0}' And (('{1}' Between [有効期間_開始] And [有効期間_終了]) Or ('{2}' Between [有効期間_開始] And [有効期間_終了]) Or ([有効期間_開始] Between '{1}' And '{2}'))", _
                    "4", _
                    fc.d日付関係.西暦YMD(iCls一覧_絞り込み条件.date対象年月_初日), _
                    fc.d日付関係.西暦YMD(fc.d日付関係.月末(iCls一覧_絞り込み条件.date対象年月_初日)) _
                ), "", fc.AdoObj_Seq)
                ' Records are kept when the system code starts with "4" and the validity period
                ' overlaps the month: either the month's first or last day falls inside the
                ' period, or the period starts inside the month.
                Cls利用者_負担 = New cデータ_利用者_負担
                Cls利用者_負担.LoadData_Ado(r)
                list対象月の負担情報.Add(Cls利用者_負担)
            Next


            For Each clRiyosya In mCashManager.mRiyosya
                If clRiyosya Is Nothing Then Continue For
                '有効無効チェック----------------------
                If clRiyosya.IsYuko Then
                ElseIf iCls一覧_絞り込み条件.is無効も含む Then
                Else
                    Continue For
                End If
                '絞込み-------------------------
                If iCls一覧_絞り込み条件.is誕生月の利用者のみ Then
                    '誕生月指定あり
                    If fc.d日付関係.西暦M_Int(iCls一覧_絞り込み条件.date対象年月_初日) <> fc.d日付関係.西暦M_Int(clRiyosya.birth) Then Continue For
                End If
                ' Reset for each user so that a previous user's record never carries over; the
                ' first matching record in load order wins.
                Cls利用者_負担 = Nothing
                '02/02/18 item負担情報取得前に必要
                For Each cls負担 In list対象月の負担情報
                    If clRiyosya.PK_Key = cls負担.FK_利用者 Then
                        Cls利用者_負担 = cls負担
                        Exit For
                    End If
                Next
                ' Stage filter. 0 means no filter, and 1 to 3 keep only users whose computed stage
                ' equals the value. 4 drops users whose stage is 4, which covers users with no
                ' record or an unmatched food limit. Larger values filter nothing.
                If 0 < iCls一覧_絞り込み条件.int認定証_第n段階 Then
                    Dim iWariate As Integer = f_get第n段階(Cls利用者_負担)
                    If 4 > iCls一覧_絞り込み条件.int認定証_第n段階 Then
                        '指定あり
                        If iWariate <> iCls一覧_絞り込み条件.int認定証_第n段階 Then Continue For
                    ElseIf 4 = iCls一覧_絞り込み条件.int認定証_第n段階 Then
                        '指定なしだが、無し限定？
                        If 4 = iWariate Then Continue For
                    End If
                End If
                Dim cl利用者_部屋 As cデータ_予約情報 = Nothing
                ' Scans day 1 to the month's last day and stops at the first day with room data,
                ' so a room on any day of the month counts.
                For i As Integer = 1 To fc.d日付関係.日付D_Int(fc.d日付関係.月末(iCls一覧_絞り込み条件.date対象年月_初日))
                    cl利用者_部屋 = iCls部屋情報.Find利用者_部屋情報データ(clRiyosya.PK_Key, fc.d日付関係.西暦YMD_Date日指定(iCls一覧_絞り込み条件.date対象年月_初日, i))
                    If cl利用者_部屋 IsNot Nothing Then Exit For
                Next
                If cl利用者_部屋 Is Nothing AndAlso iCls一覧_絞り込み条件.is対象月入所中 Then Continue For
                '------------------------------
                If cl利用者_部屋 IsNot Nothing AndAlso Not "" = iCls一覧_絞り込み条件.strフロア情報 Then
                    ' The floor filter runs only when a room was found, so users without a room
                    ' pass it. The condition holds the building name and the floor joined by a
                    ' tab.
                    Dim cl部屋D As cデータ_NewType_登録_部屋情報 = mCashManager.Get部屋情報(cl利用者_部屋.FK_部屋コード)
                    Dim Data() As String = Split(iCls一覧_絞り込み条件.strフロア情報, vbTab)
                    ' Keeps index 1 present when the condition text has no tab, so Data(1) can be
                    ' read.
                    ReDim Preserve Data(1)
                    If Not Data(0) = cl部屋D.棟名 OrElse _
                        Not Data(1) = cl部屋D.フロア情報 Then
                        Continue For
                    End If
                End If
                ' Staff filter; s_一覧印刷 presets it to the login user unless that user is admin.
                If Not "" = iCls一覧_絞り込み条件.担当者コード AndAlso _
                   Not clRiyosya.TantosyaId = iCls一覧_絞り込み条件.担当者コード Then
                    '担当者指定あり　アンマッチ
                    Continue For
                End If

                '02/02/18　絞り込み条件　要介護度追加
                clH = clRiyosya.GetHokensyoInf(iCls一覧_絞り込み条件.date対象年月_初日, False, "")
                ' If the card for the month has no insured number, the card is fetched again with
                ' a far-future date, so older records without a start date still yield one.
                If "" = clH.HihoNo Then
                    '旧データ　有効開始年月日が入ってない（対象月の時点で判断できない）
                    clH = clRiyosya.GetHokensyoInf(#2099/12/31#, False, "")
                End If
                If Not "" = iCls一覧_絞り込み条件.要介護度 AndAlso _
                   Not clH.Yokaigodo = iCls一覧_絞り込み条件.要介護度 Then
                    '要支援度指定　アンマッチ
                    Continue For
                End If


                cls利用者一覧データ = New Cls利用者一覧データ
                cls利用者一覧データ.clCashRiyosyaデータ = clRiyosya
                cls利用者一覧データ.cl被保険者証 = clH
                ' -1 means no count is printed. It is replaced only when the card ends 0 to 2
                ' calendar months after the print date. DateDiff "m" counts month boundaries, so
                ' an end date anywhere two months after the print month gives 2, while three
                ' months after leaves -1.
                cls利用者一覧データ.int期限切れ月数 = -1
                If Not IsNullDate(clH.syuryoBi(False)) Then
                    If 0 <= DateDiff("m", iCls一覧_絞り込み条件.date印刷日付, clH.syuryoBi(False)) _
                        AndAlso 3 > DateDiff("m", iCls一覧_絞り込み条件.date印刷日付, clH.syuryoBi(False)) Then
                        cls利用者一覧データ.int期限切れ月数 = DateDiff("m", iCls一覧_絞り込み条件.date印刷日付, clH.syuryoBi(False))
                        '-----------------------------
                    End If
                End If
                cls利用者一覧データ.cl負担額減額認定証 = Cls利用者_負担
                rtnList.Add(cls利用者一覧データ)
            Next

            ' Must be set before Sort, because the comparer reads this shared field on each
            ' comparison.
            enソート順 = iCls一覧_絞り込み条件.enソート_印刷順
            rtnList.Sort(New Cls利用者一覧_ソート)

            Return rtnList
        End Function

        Private Class Cls利用者一覧_ソート
            Implements IComparer(Of Cls利用者一覧データ)

            ''' <summary>
            ''' Nothing sorts before any row. The default key is the narrowed kana name plus the
            ''' user key, so equal names keep a fixed order. The insurer order uses insurer number,
            ''' insured number and user key. The staff order uses staff ID, "_" and care level with
            ''' no user key, so ties return 0.
            ''' </summary>
            Public Function Compare(ByVal x As Cls利用者一覧データ, ByVal y As Cls利用者一覧データ) As Integer Implements System.Collections.Generic.IComparer(Of Cls利用者一覧データ).Compare
                Dim strX As String
                Dim strY As String
                If x Is Nothing AndAlso y Is Nothing Then
                    Return 0
                ElseIf x IsNot Nothing AndAlso y Is Nothing Then
                    Return 1
                ElseIf x Is Nothing AndAlso y IsNot Nothing Then
                    Return -1
                End If

                strX = StrConv(x.clCashRiyosyaデータ.simeiKana, VbStrConv.Narrow) & x.clCashRiyosyaデータ.PK_Key
                strY = StrConv(y.clCashRiyosyaデータ.simeiKana, VbStrConv.Narrow) & y.clCashRiyosyaデータ.PK_Key
                If Cls利用者一覧データ.enソート順 = dNew利用者一覧印刷.enum印刷順序.保険者番号_被保険者番号順 Then
                    strX = x.cl被保険者証.HokensyaNo & x.cl被保険者証.HihoNo & x.clCashRiyosyaデータ.PK_Key  'i: ユニーク保証で利用者IDも足しておく
                    strY = y.cl被保険者証.HokensyaNo & y.cl被保険者証.HihoNo & y.clCashRiyosyaデータ.PK_Key
                ElseIf Cls利用者一覧データ.enソート順 = dNew利用者一覧印刷.enum印刷順序.担当者_要介護度順 Then
                    strX = x.clCashRiyosyaデータ.TantosyaId & "_" & x.cl被保険者証.Yokaigodo
                    strY = y.clCashRiyosyaデータ.TantosyaId & "_" & y.cl被保険者証.Yokaigodo
                End If

                ' Maps the sign of StrComp to -1, 0 or 1.
                If 0 > StrComp(strX, strY) Then
                    '昇順
                    Return -1
                ElseIf 0 < StrComp(strX, strY) Then
                    '降順
                    Return 1
                Else
                    '一致
                    Return 0
                End If
            End Function

        End Class

    End Class
#End Region

#Region "データ定義"
    Private report利用者一覧 As rep印刷_利用者一覧
    ''' <summary>
    ''' Filled for each print and read by the detail and footer handlers through the relative row
    ''' number.
    ''' </summary>
    Private list利用者一覧データ As List(Of Cls利用者一覧データ)

    ''' <summary>
    ''' Schedule data for the target month, used for room lookup and rebuilt before each list build.
    ''' </summary>
    Private m利用者スケジュール情報 As cデータ_利用者_スケジュール情報 'i:

#End Region

#Region " プロパティ関係 "
    Public Overrides Function GetDataClassType() As System.Type
        Return Me.GetType
    End Function

#End Region


#Region "印刷帳票処理関係"
    ''' <summary>
    ''' Builds data and prints only on OK. The condition object is created once, set to the current
    ''' month's first day and, for a non-admin login, to that user as the staff filter. Later calls
    ''' reuse the previous choices, but the print date is reset to today every time.
    ''' </summary>
    Public Sub s_一覧印刷()
        Dim clダイアログ As New dNew利用者一覧印刷 'i:帳票タイプ別で変える
        With clダイアログ
            If dNew利用者一覧印刷._cl一覧_絞り込み条件やソート順 Is Nothing Then
                dNew利用者一覧印刷._cl一覧_絞り込み条件やソート順 = New dNew利用者一覧印刷.Cls一覧_絞り込み条件やソート順
                With dNew利用者一覧印刷._cl一覧_絞り込み条件やソート順
                    .date対象年月_初日 = fc.d日付関係.月初(fc.d日付関係.当日)
                    If Not LCase("admin") = LCase(PropRes.LoginUserId) Then
                        .担当者コード = PropRes.LoginUserId
                    End If
                End With
            End If
            dNew利用者一覧印刷._cl一覧_絞り込み条件やソート順.date印刷日付 = fc.d日付関係.当日
            If clダイアログ.ShowDialog(Run.クライアントForm) = Windows.Forms.DialogResult.OK Then

                Using waitCursor As New cWaitカーソル(Run.クライアントForm, True)

                    ' Must run before the list build, because the list takes its room lookups from
                    ' this data.
                    sInit利用者スケジュール情報()
                    '=========================================================
                    '印刷データ取得
                    list利用者一覧データ = Cls利用者一覧データ.f_Make利用者データ_リスト(dNew利用者一覧印刷._cl一覧_絞り込み条件やソート順, m利用者スケジュール情報)

                    '=========================================================
                    report利用者一覧 = New rep印刷_利用者一覧
                    '-------------------------------------------------
                    'イベント設定利用者一覧
                    With report利用者一覧
                        'Handlerがらみをこの位置に追加
                        AddHandler .My印刷用紙1._My印刷_ヘッダ_データ取得, AddressOf ev印刷_利用者一覧_ヘッダ処理
                        AddHandler .My印刷用紙1._My印刷_明細行_データ取得, AddressOf ev印刷_利用者一覧_明細行処理
                        AddHandler .My印刷用紙1._My印刷_明細行_後処理, AddressOf ev印刷_利用者一覧_明細行_後処理
                        AddHandler .My印刷用紙1._My印刷_フッタ_データ取得, AddressOf ev印刷_利用者一覧_フッタ処理
                        '--------------------
                        .My印刷用紙1._My印刷_実行(m印刷処理.PrintDataListOfList, dNew利用者一覧印刷._cl一覧_絞り込み条件やソート順.int部数, False)
                        .Close()
                    End With
                End Using
            Else
                '印刷やめる
            End If
        End With
    End Sub

    Private Sub ev印刷_利用者一覧_ヘッダ処理(ByVal sender As Object, ByVal ep As EventArgs)
        Dim ie As My印刷用紙.印刷EventArgs = CType(ep, My印刷用紙.印刷EventArgs)
        With ie
            Dim s(2) As String
            ' The title shows the sort enum name with underscores replaced by "・"; for example,
            ' 担当者_要介護度順 becomes 担当者・要介護度順.
            s(0) = "　利 用 者 一 覧 (" & Replace(dNew利用者一覧印刷._cl一覧_絞り込み条件やソート順.enソート_印刷順.ToString, "_", "・") & ")"
            s(1) = "- " & ie.intページ番号 & " -"
            s(2) = "印刷日　" & fc.d日付関係.__和暦YMD_MyDate内部用(dNew利用者一覧印刷._cl一覧_絞り込み条件やソート順.date印刷日付, "")
            .list印刷データ_値 = New List(Of String)(s)
        End With

    End Sub

    ''' <summary>
    ''' Maps a burden record to a stage from its food limit: 300 or less gives 1, exactly 390 gives
    ''' 2, exactly 650 gives 3. Any other amount, such as 500, or a Nothing record gives 4.
    ''' </summary>
    Private Shared Function f_get第n段階(ByVal i減額認定証 As cデータ_利用者_負担) As Integer
        If i減額認定証 IsNot Nothing Then
            If 300 >= i減額認定証.特定負担限度額_食費 Then
                Return 1
            ElseIf 390 = i減額認定証.特定負担限度額_食費 Then
                Return 2
            ElseIf 650 = i減額認定証.特定負担限度額_食費 Then
                Return 3
            End If
        End If

        Return 4
    End Function

    Private Sub ev印刷_利用者一覧_明細行処理(ByVal sender As Object, ByVal ep As EventArgs)
        Dim iData利用者 As Cls利用者一覧データ
        Dim ie As My印刷用紙.印刷EventArgs = CType(ep, My印刷用紙.印刷EventArgs)
        With ie
            ' Row numbers past the end of the list leave the values unset, so those rows print
            ' nothing.
            If list利用者一覧データ.Count <= .int明細_行相対番号 Then
                '設定しない
            Else
                iData利用者 = list利用者一覧データ(ie.int明細_行相対番号)
                ' Age at the print date, or at today when the print date is null.
                Dim i年齢 As Integer = fc.d日付関係.年齢(iData利用者.clCashRiyosyaデータ.birth, _
                     If(IsNullDate(dNew利用者一覧印刷._cl一覧_絞り込み条件やソート順.date印刷日付), fc.d日付関係.当日, dNew利用者一覧印刷._cl一覧_絞り込み条件やソート順.date印刷日付))
                Dim strお祝い年齢 As String = ""
                ' Print year minus birth year plus one, ignoring month and day; a 76-year
                ' difference gives 77 and the 喜寿 label. Only the counts listed below get a label.
                Dim i_seireki As Integer = 1 + fc.d日付関係.西暦Y_Int(If(IsNullDate(dNew利用者一覧印刷._cl一覧_絞り込み条件やソート順.date印刷日付), fc.d日付関係.当日, dNew利用者一覧印刷._cl一覧_絞り込み条件やソート順.date印刷日付)) - fc.d日付関係.西暦Y_Int(iData利用者.clCashRiyosyaデータ.birth)
                If 66 = i_seireki Then strお祝い年齢 = "緑寿(" & i_seireki & "歳)"
                If 70 = i_seireki Then strお祝い年齢 = "古希(" & i_seireki & "歳)"
                If 77 = i_seireki Then strお祝い年齢 = "喜寿(" & i_seireki & "歳)"
                If 80 = i_seireki Then strお祝い年齢 = "傘寿(" & i_seireki & "歳)"
                If 81 = i_seireki Then strお祝い年齢 = "半寿(" & i_seireki & "歳)"
                If 88 = i_seireki Then strお祝い年齢 = "米寿(" & i_seireki & "歳)"
                If 90 = i_seireki Then strお祝い年齢 = "卒寿(" & i_seireki & "歳)"
                If 99 = i_seireki Then strお祝い年齢 = "白寿(" & i_seireki & "歳)"
                If 108 = i_seireki Then strお祝い年齢 = "茶寿(" & i_seireki & "歳)"
                If 111 = i_seireki Then strお祝い年齢 = "皇寿(" & i_seireki & "歳)"
                Dim clt職員 As cデータ_ログイン = mCashManager.Get職員情報(iData利用者.clCashRiyosyaデータ.TantosyaId)
                '========================================================================================
                Dim str第n段階 As String = ""
                ' Index 4 and the unreachable index 0 both give "", so only stages 1 to 3 show
                ' text.
                str第n段階 = _
                    {"", "第一段階", "第二段階", "第三段階", _
                    ""}(f_get第n段階(iData利用者.cl負担額減額認定証))

                '02/02/18 第n段階がわからず、明示する
                With ie
                    Dim s(15) As String
                    ' Row numbers shown on paper start at 1.
                    s(0) = ie.int明細_行相対番号 + 1
                    s(1) = iData利用者.cl被保険者証.HokensyaNo
                    s(2) = iData利用者.cl被保険者証.HihoNo
                    ' Names are cut to 15 half-width characters (30 \ 2).
                    s(3) = fc.s文字関係.Mid_半角文字数指定(iData利用者.clCashRiyosyaデータ.simei, 30 \ 2, False)
                    s(4) = fc.s文字関係.Mid_半角文字数指定(iData利用者.clCashRiyosyaデータ.simeiKana, 30 \ 2, False)
                    s(5) = Mid(iData利用者.clCashRiyosyaデータ.seibetu, 1, 1)
                    s(6) = IIf(iData利用者.clCashRiyosyaデータ.Is中山間地域に居住, "山", "")
                    s(7) = iData利用者.cl被保険者証.認知症
                    s(8) = IIf(iData利用者.clCashRiyosyaデータ.Is独居高齢者, "独", "")
                    s(9) = fc.d日付関係.和暦YMD(iData利用者.clCashRiyosyaデータ.birth, False)
                    s(10) = i年齢
                    s(11) = strお祝い年齢
                    s(12) = iData利用者.cl被保険者証.Yokaigodo
                    ' The card end date followed by the months left when that count is 0 to 2; -1
                    ' prints nothing after the date.
                    s(13) = fc.d日付関係.__和暦YMD_MyDate内部用(iData利用者.cl被保険者証.syuryoBi(False), "") & " " & IIf(0 <= iData利用者.int期限切れ月数, iData利用者.int期限切れ月数, "")
                    ' Staff looked up by the user's staff ID, with the name cut to 11 half-width
                    ' characters.
                    s(14) = fc.s文字関係.Mid_半角文字数指定(clt職員.氏名, 11, False)
                    s(15) = str第n段階
                    .list印刷データ_値 = New List(Of String)(s)
                End With
                '========================================================================================

            End If
        End With
    End Sub

    '02/02/18　欄を増やしたため位置が少しずつ上にあがっていく⇒
    Private Sub ev印刷_利用者一覧_明細行_後処理(ByVal sender As Object, ByVal ep As EventArgs)
        Dim ie As My印刷用紙.印刷EventArgs = CType(ep, My印刷用紙.印刷EventArgs)
        With ie
            If 0 < .list印刷Cell.Count Then
                ' Searches the cells from the end and moves only the last cell tagged "d99",
                ' matched case-insensitively, to the next row's top coordinate.
                For i As Integer = .list印刷Cell.Count - 1 To 0 Step -1
                    If LCase("d99") = LCase(.list印刷Cell(i).Tag) Then
                        .list印刷Cell(i).top = .int明細行の次行_Top座標
                        Exit For
                    End If
                Next
            End If
        End With
    End Sub

    Private Sub ev印刷_利用者一覧_フッタ処理(ByVal sender As Object, ByVal ep As EventArgs)
        Dim ie As My印刷用紙.印刷EventArgs = CType(ep, My印刷用紙.印刷EventArgs)
        With ie
            Dim s(0) As String
            ' The count appears only once the row number reaches the end of the list; with 12
            ' users, "12 名" prints when the row number is 12 or more.
            s(0) = IIf(list利用者一覧データ.Count <= ie.int明細_行相対番号, list利用者一覧データ.Count & " 名", "")
            .list印刷データ_値 = New List(Of String)(s)
        End With
    End Sub

    Private Sub sInit利用者スケジュール情報()
        ' Built again on every print for the chosen month, so the room data is current.
        With dNew利用者一覧印刷._cl一覧_絞り込み条件やソート順
            ' Covers the chosen month from its first day to its last, with the last day passed as
            ' a Western-calendar YMD string.
            m利用者スケジュール情報 = New cデータ_利用者_スケジュール情報(.date対象年月_初日, fc.d日付関係.西暦YMD(fc.d日付関係.月末(.date対象年月_初日)), 0, False)
            '11/06/28 to 2020/12/31
        End With
    End Sub

#End Region
End Class
