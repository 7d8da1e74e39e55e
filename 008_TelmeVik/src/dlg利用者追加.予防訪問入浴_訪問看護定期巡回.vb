' Builds sample care recipients and their planned schedules for two service types, inside the
' recipient-adding dialog class. Each routine creates a recipient's basic record and insurance
' card through s_create利用者基本情報 and s_create被保険者証情報, and adds 13 to the ByRef 基数 counter before
' each card. It then writes a provisional monthly plan header and appends schedule rows that carry
' that header's key. Service codes are looked up from a composed service name for the first day of
' the target month, and an assertion fires when no code is found. The optional progress dialog is
' reset at the start and stepped once for each recipient created.
Option Strict Off
Option Explicit On

Imports System.Data.OleDb

Partial Public Class dlg利用者追加
	Inherits System.Windows.Forms.Form
	
    ''' <summary>
    ''' Creates one preventive home-bathing recipient named i姓 二郎 and eight weekly plan rows, one
    ''' for each combination of the staff, partial-bath and same-building variants. Only element 0
    ''' of i事業所情報List is read, so the list must hold at least one entry.
    ''' </summary>
    Private Sub create62_予防訪問入浴スケジュール(ByVal adoObj As cAdo, _
                                          ByVal i作成年月 As Integer, _
                                          ByVal i事業所情報List() As cデータ_登録_事業所, _
                                          ByRef io利用者連続登録時の基数 As Integer, _
                                          ByVal i居宅介護支援事業所キャッシュ As cCashJigyosyo, _
                                          ByVal i姓 As String, _
                                          ByVal i姓_カナ As String, _
                                          ByVal dlg As d請求計算_進行状況 _
                                          )
        '-------------------------------------------------------------------------------
        '  利用者作成
        '-------------------------------------------------------------------------------

        Dim cnt As Int32
        ' Only one recipient is made here, so the progress bar runs from 0 to 1.
        cnt = 1
        If dlg IsNot Nothing Then
            dlg.pbar進行状況.Value = 0
            dlg.Total利用者数 = cnt
            dlg.pbar進行状況.Maximum = dlg.Total利用者数
        End If

        Dim サービス種類番号 As Integer = 62
        Dim サービス種類名称 = c請求_基本.Getサービス種類名称(サービス種類番号, Getサービス種類名称_オプション.番号つき)

        Dim u利用者_基本 As cデータ_利用者_基本 = Nothing
        Dim t姓 As String = "二郎"

        ' Recipients are matched by family and given name; if one already exists, nothing is
        ' created, an assertion is raised and the schedule is skipped.
        If find利用者By氏名(i姓, t姓) Is Nothing Then
            u利用者_基本 = New cデータ_利用者_基本
            With u利用者_基本
                .姓 = i姓
                .名 = t姓
                .姓_ﾌﾘｶﾞﾅ = i姓_カナ
                .名_ﾌﾘｶﾞﾅ = "ｼﾞﾛｳ"""
                .性別 = "男性"
                .生年月日 = CDate("昭和5年5月12日")
                .担当者コード_利用者 = Me.mデータ_職員.SyokuinCode
                ' Moving the first day of i作成年月 by -1 month puts the service start before the
                ' target month.
                .サービス開始日 = fc.d日付関係.翌月または前月(fc.d日付関係.西暦YM_Int2Date月初(i作成年月), -1)
            End With
            Call Me.s_create利用者基本情報(adoObj, u利用者_基本)

            ' 基数 is ByRef and carries over between consecutive registrations; it grows by 13
            ' before the insurance card is built, so each recipient receives a different base
            ' value.
            io利用者連続登録時の基数 = io利用者連続登録時の基数 + 13
            Call Me.s_create被保険者証情報(adoObj, u利用者_基本.PK_利用者, False, "要支援２", i居宅介護支援事業所キャッシュ, False, False, io利用者連続登録時の基数, False, False)

            Me.mFK_利用者_新規追加後 = u利用者_基本.PK_利用者
            If dlg IsNot Nothing Then
                With dlg
                    .pbar進行状況.Value += 1
                    .Refresh()
                    .lblMsg.Text = String.Concat(サービス種類名称, "　", u利用者_基本.姓, " ", u利用者_基本.名, " を作成中...")
                    .lblMsg.Refresh()
                    _DoEvents()
                End With
            End If
        Else
            ' Exit Sub also skips the plan header and the weekly rows, because u利用者_基本 is still
            ' Nothing on this path.
            _Assert(False, "同一利用者が存在 - " & i姓 & " " & t姓)
            Exit Sub
        End If

        ' The header key has the form <利用者PK>_<作成年月>_0. Every weekly row stores it as FK_プラン_メイン
        ' and builds its own key from it.
        Dim up請求月情報 As New c請求_月単位情報(u利用者_基本.PK_利用者, i作成年月)
        With up請求月情報
            .PK_XXメイン = u利用者_基本.PK_利用者 & "_" & i作成年月 & "_0"
            .XX_状態 = "暫定"
            .ケアプラン_担当者コード = mデータ_職員.SyokuinCode
            .ケアプラン_担当者名 = mデータ_職員.氏名
            .ケアプラン_専門員番号 = mデータ_職員.SenmonCode

            ' The header is saved through adoObj with the plan flag, once for each table that
            ' SelectAppend yields.
            For Each wTable As cAdo In New SelectAppend("T_予定管理_月単位情報", adoObj)
                Call wTable.Append()
                Call .SaveData_Ado(adoObj, プランまたは実績.プラン)
            Next

        End With

        ' 週間_ID numbers the eight weekly rows 1 to 8 and becomes a four-digit key suffix. The
        ' plain row gets _0001, and the row with all three variants set gets _0008.
        Dim 週間_ID As Integer = 0
        For Each 対象_a In New cFor(Of String)(New String() {"", "職員"}, cFor(Of String).en処理順.先頭から)
            For Each 対象_b In New cFor(Of String)(New String() {"", "部分浴"}, cFor(Of String).en処理順.先頭から)
                For Each 対象_c In New cFor(Of String)(New String() {"", "同一"}, cFor(Of String).en処理順.先頭から)

                    ' w対象 collects the set variants in the fixed order a, b, c. For example, staff
                    ' plus same-building gives ・職員・同一.
                    Dim w対象 As String = ""
                    If "" <> 対象_a Then
                        w対象 += "・" & 対象_a
                    End If
                    If "" <> 対象_b Then
                        w対象 += "・" & 対象_b
                    End If
                    If "" <> 対象_c Then
                        w対象 += "・" & 対象_c
                    End If

                    Dim 週間_データ As New c週間DB_データ
                    With 週間_データ
                        ._対象年月 = i作成年月
                        .更新キー = Guid.NewGuid.ToString

                        'カウンタ
                        週間_ID += 1

                        .FK_利用者 = u利用者_基本.PK_利用者
                        .FK_プラン_メイン = up請求月情報.PK_XXメイン
                        .PK_プラン_居宅週間 = .FK_プラン_メイン & "_" & Format(週間_ID, "0000")

                        .FK_サービス事業所 = i事業所情報List(0).PK_サービス事業者
                        .対象_XX_介護職員処遇改善加算 = i事業所情報List(0).詳細_介護予防訪問入浴_介護職員処遇改善加算

                        .対象_サービス種類 = サービス種類名称
                        ' The weekday follows the first variant that is set, checked in the order
                        ' a, b, c: 火 for staff, otherwise 水 for partial bath, otherwise 木 for
                        ' same-building, and 月 when none is set.
                        .対象_曜日 = "月曜日"
                        If "" <> 対象_a Then
                            .対象_曜日 = "火曜日"
                            .サービス開始日時 = DateAdd(DateInterval.Hour, 2, .サービス開始日時)
                        ElseIf "" <> 対象_b Then
                            .対象_曜日 = "水曜日"
                        ElseIf "" <> 対象_c Then
                            .対象_曜日 = "木曜日"
                        End If
                        ' The start is 9:00 on a fixed far-future date plus two hours for each
                        ' variant set. Staff plus same-building gives 13:00, and all three give
                        ' 15:00. The end is one hour after the start.
                        .サービス開始日時 = CDate("2099-01-01 9:00")
                        If "" <> 対象_a Then
                            .サービス開始日時 = DateAdd(DateInterval.Hour, 2, .サービス開始日時)
                        End If
                        If "" <> 対象_b Then
                            .サービス開始日時 = DateAdd(DateInterval.Hour, 2, .サービス開始日時)
                        End If
                        If "" <> 対象_c Then
                            .サービス開始日時 = DateAdd(DateInterval.Hour, 2, .サービス開始日時)
                        End If
                        .サービス終了日時 = DateAdd(DateInterval.Hour, 1, .サービス開始日時)

                        ' The composed name, e.g. 予防訪問入浴・職員・部分浴, must match a name that
                        ' Getサービス名称からサービスコード knows for the month. If it does not, the code stays
                        ' empty and an assertion is raised, but the row is still saved.
                        Dim サービスコード名称 As String = ("予防訪問入浴")
                        サービスコード名称 &= w対象
                        .対象_サービスコード名称 = サービスコード名称

                        .対象_サービスコード = Ver4対応_サービスコード.Getサービス名称からサービスコード(fc.d日付関係.西暦YM_Int2Date月初(i作成年月), ToInt(.対象_サービス種類, False), .対象_サービスコード名称)
                        If "" = .対象_サービスコード Then
                            _Assert(False, .対象_サービス種類 & "　サービスコード取得不可 - " & .対象_サービスコード名称)
                        End If

                        ' A Clone copy of 週間_データ is saved; one row is appended and updated for
                        ' each table yielded.
                        For Each wTable As cAdo In New SelectAppend("T_予定管理_居宅週間", adoObj)
                            Dim w週間_コピー As New c週間DB_データ
                            Call w週間_コピー.Clone(週間_データ)
                            Call wTable.Append()
                            Call w週間_コピー.SaveData_Ado(wTable)
                            Call wTable.Update()
                        Next

                    End With
                Next
            Next
        Next

    End Sub


    ''' <summary>
    ''' Creates eight regular-patrol visiting-nursing recipients, one for each combination of nurse
    ''' grade (正/准), care level (１/５) and proration (none/日割). Each recipient gets its own plan
    ''' header plus either one prorated monthly row or one weekly row.
    ''' </summary>
    Private Sub create13_訪問看護_定期巡回専用(ByVal adoObj As cAdo, _
                                    ByVal i作成年月 As Integer, _
                                    ByVal i事業所情報List() As cデータ_登録_事業所, _
                                    ByRef io利用者連続登録時の基数 As Integer, _
                                    ByVal i居宅介護支援事業所キャッシュ As cCashJigyosyo, _
                                    ByVal i姓 As String, _
                                    ByVal i姓_カナ As String, _
                                    ByVal dlg As d請求計算_進行状況 _
                                    )
        '-------------------------------------------------------------------------------
        '  利用者作成
        '-------------------------------------------------------------------------------


        Dim t1_准 As String()
        ' These arrays set the progress total (2×2×2 = 8) and supply the text added to the given
        ' name. The loops below build arrays with the same contents, so the two must be changed
        ' together.
        t1_准 = New String() {"", "准"}

        Dim t1_要中 As String()
        t1_要中 = New String() {"１", "５"}

        Dim t1_日割 As String()
        t1_日割 = New String() {"", "日割"}

        Const 利用者情報増分 = 13
        ' Prorated rows run from day 1 to day 1 of the month.
        Dim 開始日_日割 As Integer = 1
        Dim 終了日_日割 As Integer = 1


        If dlg IsNot Nothing Then
            dlg.pbar進行状況.Value = 0
            dlg.Total利用者数 = t1_准.Length * t1_要中.Length * t1_日割.Length
            dlg.pbar進行状況.Maximum = dlg.Total利用者数
        End If

        ' This weekly key counter rises only for non-prorated rows and is never reset between
        ' recipients. The four weekly rows therefore get the suffixes 2001 to 2004 in loop order.
        Dim サービスコード As Integer = 2000

        Dim サービス種類番号 As Integer = 13
        Dim サービス種類 = c請求_基本.Getサービス種類名称(サービス種類番号, Getサービス種類名称_オプション.番号つき)

        Dim cFor_准 As New cFor(Of String)(New String() {"", "准"}, cFor(Of String).en処理順.先頭から)
        For Each 対象1_准 In cFor_准
            Dim cFor_要中 As New cFor(Of String)(New String() {"１", "５"}, cFor(Of String).en処理順.先頭から)
            For Each 対象1_要中 In cFor_要中
                Dim cFor_日割 As New cFor(Of String)(New String() {"", "日割"}, cFor(Of String).en処理順.先頭から)
                For Each 対象1_日割 In cFor_日割
                    Dim 対象1 As String = ""

                    'フリガナの設定
                    Dim w姓_ﾌﾘｶﾞﾅ As String = "ﾜ"
                    ' The kana is ﾜ followed by each loop's current _pInt処理中Index, which keeps all
                    ' eight kana distinct. The same indices also select entries from the
                    ' two-element arrays below.
                    w姓_ﾌﾘｶﾞﾅ &= "ﾋ" & cFor_日割._pInt処理中Index
                    w姓_ﾌﾘｶﾞﾅ &= "ｼﾞ" & cFor_准._pInt処理中Index
                    w姓_ﾌﾘｶﾞﾅ &= "ｶ" & cFor_要中._pInt処理中Index

                    ' The given name is built as 日, then 准, then the level, and is then prefixed
                    ' with 定. Prorated 准 level ５ gives 定日准５, and the plain registered-nurse level
                    ' １ case gives 定１. The level is never empty, so it is always appended.
                    If "" <> 対象1_日割 Then
                        対象1 &= New String() {"", "日"}(cFor_日割._pInt処理中Index)
                    End If
                    If "" <> 対象1_准 Then
                        対象1 &= t1_准(cFor_准._pInt処理中Index)
                    End If
                    If "" <> 対象1_要中 Then
                        対象1 &= t1_要中(cFor_要中._pInt処理中Index)
                    End If

                    '表示用には、"定"を付加している
                    対象1 = "定" & 対象1

                    Dim u利用者_基本 As cデータ_利用者_基本 = Nothing
                    ' A duplicate name raises an assertion, and Continue For skips only that
                    ' combination; the progress bar is not advanced for it.
                    If find利用者By氏名(i姓, 対象1) Is Nothing Then
                        u利用者_基本 = New cデータ_利用者_基本
                        With u利用者_基本
                            .姓 = i姓
                            .名 = 対象1
                            .姓_ﾌﾘｶﾞﾅ = i姓_カナ
                            .名_ﾌﾘｶﾞﾅ = w姓_ﾌﾘｶﾞﾅ
                            .性別 = "男性"
                            .生年月日 = CDate("昭和5年3月1日")
                            .担当者コード_利用者 = Me.mデータ_職員.SyokuinCode
                            .サービス開始日 = fc.d日付関係.翌月または前月(fc.d日付関係.西暦YM_Int2Date月初(i作成年月), -1)
                            .定期巡回の利用者 = True
                        End With
                        Call Me.s_create利用者基本情報(adoObj, u利用者_基本)
                        io利用者連続登録時の基数 = io利用者連続登録時の基数 + 利用者情報増分

                        ' The care level on the insurance card is 要介護１ or 要介護５, taken directly
                        ' from the loop value.
                        Call Me.s_create被保険者証情報(adoObj, u利用者_基本.PK_利用者, False, "要介護" & 対象1_要中, i居宅介護支援事業所キャッシュ, False, False, io利用者連続登録時の基数, False, False)

                        Me.mFK_利用者_新規追加後 = u利用者_基本.PK_利用者
                        If dlg IsNot Nothing Then
                            With dlg
                                ' This check keeps the bar from going past the total of 8 set
                                ' above; reaching it means more recipients were created than
                                ' counted.
                                If (.pbar進行状況.Value + 1) > .pbar進行状況.Maximum Then
                                    _Assert(False, "利用者カウンタ オーバー？")
                                Else
                                    .pbar進行状況.Value += 1
                                End If
                                .Refresh()
                                .lblMsg.Text = String.Concat(サービス種類, "(定期巡回)　", u利用者_基本.姓, " ", u利用者_基本.名, " を作成中...")
                                .lblMsg.Refresh()
                                _DoEvents()
                            End With
                        End If
                    Else
                        _Assert(False, "同一利用者が存在 - " & i姓 & " " & 対象1)
                        Continue For
                    End If

                    ' This header uses the same key pattern and provisional state as the bathing
                    ' routine.
                    Dim up請求月情報 As New c請求_月単位情報(u利用者_基本.PK_利用者, i作成年月)
                    With up請求月情報
                        .PK_XXメイン = u利用者_基本.PK_利用者 & "_" & i作成年月 & "_0"
                        .XX_状態 = "暫定"
                        .ケアプラン_担当者コード = mデータ_職員.SyokuinCode
                        .ケアプラン_担当者名 = mデータ_職員.氏名
                        .ケアプラン_専門員番号 = mデータ_職員.SenmonCode

                        For Each wTable As cAdo In New SelectAppend("T_予定管理_月単位情報", adoObj)
                            Call wTable.Append()
                            Call .SaveData_Ado(adoObj, プランまたは実績.プラン)
                        Next

                    End With

                    ' A prorated recipient gets a row in the monthly table instead of the weekly
                    ' one. The row starts at 9:00 on the first day of i作成年月 and lasts two hours.
                    If "日割" = 対象1_日割 Then
                        '' ----------------------------------
                        ''  月間
                        '' ----------------------------------
                        Dim 月間_データ As New c月間DB_データ
                        With 月間_データ
                            .更新キー = Guid.NewGuid.ToString

                            .FK_XXメイン = up請求月情報.PK_XXメイン

                            .FK_利用者 = u利用者_基本.PK_利用者
                            .FK_サービス事業所 = i事業所情報List(0).PK_サービス事業者
                            .対象_サービス種類 = サービス種類

                            .対象_XX_日割開始日 = 開始日_日割
                            .対象_XX_日割終了日 = 終了日_日割

                            .FK_サービス事業所 = i事業所情報List(0).PK_サービス事業者
                            .対象_XX_サービス提供体制強化加算 = i事業所情報List(0).詳細_訪問看護_サービス提供体制強化加算

                            'ここは日割
                            .サービス開始日時 = CDate(fc.d日付関係.西暦YMD(fc.d日付関係.西暦YM_Int2Date月初(i作成年月)) & " 9:00")
                            .サービス終了日時 = DateAdd(DateInterval.Hour, 2, .サービス開始日時)

                            ' The name starts with 定期巡回訪看, adds ・准１ for 准 and ・介５ for level ５, and
                            ' always ends with ・日割 in this branch. Level １ adds nothing, e.g.
                            ' 定期巡回訪看・准１・介５・日割.
                            .対象_サービスコード名称 = "定期巡回訪看"
                            If "" <> 対象1_准 Then
                                .対象_サービスコード名称 &= "・" & 対象1_准 & "１"
                            End If
                            If "５" = 対象1_要中 Then
                                .対象_サービスコード名称 &= "・介５"
                            End If
                            .対象_サービスコード名称 &= "・日割"

                            .対象_サービスコード = Ver4対応_サービスコード.Getサービス名称からサービスコード(fc.d日付関係.西暦YM_Int2Date月初(i作成年月), ToInt(.対象_サービス種類, False), .対象_サービスコード名称)
                            If "" = .対象_サービスコード Then
                                _Assert(False, .対象_サービス種類 & "　サービスコード取得不可 - " & .対象_サービスコード名称)
                            End If


                            '----------------------------
                            '* 資格者区分の設定
                            '----------------------------
                            .対象_13_サービス種別 = enumToString(訪問看護_定期巡回用サービス種別.訪問, True)

                            ' 資格者区分 follows the 准 flag: 01.准看護師 when it is set, otherwise 00.正看護師.
                            .対象_13_資格者区分 = "00.正看護師"
                            If "" <> 対象1_准 Then
                                .対象_13_資格者区分 = "01.准看護師"
                            End If

                            For Each wTable As cAdo In New SelectAppend("T_予定管理_居宅月間", adoObj)
                                Call wTable.Append()
                                Call 月間_データ.SaveData_Ado(wTable, プランまたは実績.プラン)
                                Call wTable.Update()
                            Next

                        End With
                    Else
                        '' ----------------------------------
                        ''  週間
                        '' ----------------------------------
                        Dim 週間_データ As New c週間DB_データ
                        With 週間_データ
                            ._対象年月 = i作成年月
                            .更新キー = Guid.NewGuid.ToString

                            '最初数字はサービスコード　次がインクリメント 2000 - 2009
                            '10コもあればたりるだろう
                            サービスコード += 1

                            .FK_利用者 = u利用者_基本.PK_利用者

                            .FK_プラン_メイン = up請求月情報.PK_XXメイン
                            ' The weekly key is the header key, an underscore and the shared
                            ' counter, e.g. <header>_2003 for the third weekly row.
                            .PK_プラン_居宅週間 = .FK_プラン_メイン & "_" & Format(サービスコード, "0000")

                            .FK_サービス事業所 = i事業所情報List(0).PK_サービス事業者
                            .対象_XX_サービス提供体制強化加算 = i事業所情報List(0).詳細_訪問看護_サービス提供体制強化加算


                            .対象_サービス種類 = サービス種類

                            ' This is the same name as in the monthly branch but without ・日割, e.g.
                            ' 定期巡回訪看・介５.
                            Dim サービスコード名称 As String = ("定期巡回訪看")
                            If "" <> 対象1_准 Then
                                サービスコード名称 &= "・" & 対象1_准 & "１"
                            End If
                            If "５" = 対象1_要中 Then
                                サービスコード名称 &= "・介５"
                            End If
                            ' Every weekly row here is Monday 9:00 to 10:00 on the fixed
                            ' far-future date.
                            .対象_曜日 = "月曜日"
                            .サービス開始日時 = CDate("2099-01-01 9:00")
                            .サービス終了日時 = DateAdd(DateInterval.Hour, 1, .サービス開始日時)

                            .対象_サービスコード名称 = サービスコード名称
                            .対象_サービスコード = Ver4対応_サービスコード.Getサービス名称からサービスコード(fc.d日付関係.西暦YM_Int2Date月初(i作成年月), ToInt(.対象_サービス種類, False), .対象_サービスコード名称)
                            If "" = .対象_サービスコード Then
                                _Assert(False, .対象_サービス種類 & "(定期巡回)　サービスコード取得不可 - " & .対象_サービスコード名称)
                            End If


                            '----------------------------
                            '* 資格者区分の設定
                            '----------------------------
                            .対象_13_サービス種別 = enumToString(訪問看護_定期巡回用サービス種別.訪問, True)

                            .対象_13_資格者区分 = "00.正看護師"
                            If "" <> 対象1_准 Then
                                .対象_13_資格者区分 = "01.准看護師"
                            End If

                            ' Unlike the bathing routine, 週間_データ is saved directly, without a
                            ' Clone copy.
                            For Each wTable As cAdo In New SelectAppend("T_予定管理_居宅週間", adoObj)
                                Call wTable.Append()
                                Call 週間_データ.SaveData_Ado(wTable)
                                Call wTable.Update()
                            Next

                        End With
                    End If
                Next
            Next
        Next


    End Sub


End Class
