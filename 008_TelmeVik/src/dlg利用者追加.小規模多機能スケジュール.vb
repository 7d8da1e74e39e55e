' Generates test users for small-scale multifunction (小規模多機能) services, either care (service type
' 73) or preventive (type 75), one user for each combination of option labels. For every
' combination it registers the user's basic record and insured-card data, then writes a month-unit
' plan record. Prorated (日割) combinations get a monthly plan row whose service code is looked up
' from a built name ending in "・日割". All other combinations get a weekly plan row instead. A
' shared progress dialog, an insurance base counter passed ByRef and a weekly serial counter are
' carried across all users in one call.
Option Strict Off
Option Explicit On

Imports FcEtc
Imports TelmeVik.class_利用者データ
Imports TelmeVik.joinSetテーブルフィールド取得
Imports FcReports
Imports FcReports.Common

Imports ActiveReports
Imports ActiveReports.Document
Imports ActiveReports.Export.Pdf
Imports ActiveReports.Export.Tiff

Imports TelmeVik.module_report
Imports System.Drawing
Imports System.Runtime.InteropServices
Imports TelmeVik.clsIniファイル
Imports TelmeVik.class_利用者履歴
Imports TelmeVik.JS
Imports TelmeVik.Constants
Imports TelmeVik.frmメイン
Imports System.Math
Imports TelmeVik.formatFunc
Imports System.Text.RegularExpressions.Regex

Partial Public Class dlg利用者追加
    Inherits System.Windows.Forms.Form





#Region "　小規模多機能_月単位 "

#Region "　小規模多機能_週間 "

    ''' <summary>
    ''' Each array pair below is parallel by index: the full label feeds service-code names and the
    ''' short form builds the user's given name, with index 0 meaning the option is off except for
    ''' 日割.
    ''' </summary>
    Private Sub create73_75_小規模多機能スケジュール(ByVal adoObj As cAdo, ByVal i作成年月 As Integer, _
                                                    ByVal i事業所情報List() As cデータ_登録_事業所, ByRef io利用者連続登録時の基数 As Integer, _
                                                    ByVal i居宅介護支援事業所キャッシュ As cCashJigyosyo, _
                                                    ByVal is予防 As Boolean, ByVal i姓 As String, ByVal i姓_カナ As String, ByVal dlg As d請求計算_進行状況)


        Dim s日割 As String() = {"１", "２", "３", "４", "５"}
        Dim s定超 As String() = {"", "人欠", "定超"}
        Dim s同一 As String() = {"", "同一"}
        Dim s過少 As String() = {"", "過少"}
        Dim s日割付き As String() = {"", "日割"}

        Dim s日割_略 As String() = {"１", "２", "３", "４", "５"}
        Dim s定超_略 As String() = {"", "欠", "超"}
        Dim s同一_略 As String() = {"", "同"}
        Dim s過少_略 As String() = {"", "少"}


        If dlg IsNot Nothing Then
            dlg.pbar進行状況.Value = 0
            ' The maximum is taken from the array lengths as they stand here, 5*3*2*2*2 = 120,
            ' before the preventive branch shortens s日割.
            dlg.Total利用者数 = s日割.Length * s同一.Length * s過少.Length * s定超.Length * s日割付き.Length
            dlg.pbar進行状況.Maximum = dlg.Total利用者数
        End If




        ' Care defaults to type 73 with five care levels; preventive switches to 75, "要支援" and
        ' only two levels, so levels "３"-"５" are never generated for it.
        Dim iService種類 As Integer = 73
        Dim s要介護度Or要支援度 As String = "要介護"

        Dim s利用者基本名 As String = "小規模多機能"
        If is予防 Then
            iService種類 = 75
            s要介護度Or要支援度 = "要支援"
            s日割 = {"１", "２"}
            s利用者基本名 = "予小規模多機能"
        End If

        Dim wsサービス種類 As String = c請求_基本.Getサービス種類名称(iService種類, en.Getサービス種類名称_オプション.番号つき)

        Dim i週間介護連番 As Integer = 0


        ' Added to the ByRef base once per created user, so the caller sees the base advanced by
        ' 13 times the number of users actually created.
        Const i一人当たり間隔4of5時間 = 13


        ' The prorate range is fixed to day 1 through day 1 and is never changed inside the loops.
        Dim i日割_開始日開 As Integer
        Dim i日割_終了日 As Integer
        i日割_開始日開 = 1
        i日割_終了日 = 1

        ' Loops nest as 日割 > 同一 > 日割付き > 過少 > 定超, so 定超 varies fastest.
        Dim cf_i日割 As New cFor(Of String)(s日割, cFor(Of String).en処理順.先頭から)
        For Each i日割 As String In cf_i日割
            Dim cf_i同一 As New cFor(Of String)(s同一, cFor(Of String).en処理順.先頭から)
            For Each i同一 As String In cf_i同一
                Dim cf_i日割付き As New cFor(Of String)(s日割付き, cFor(Of String).en処理順.先頭から)
                For Each i日割付き As String In cf_i日割付き
                    Dim cf_i過少 As New cFor(Of String)(s過少, cFor(Of String).en処理順.先頭から)
                    For Each i過少 As String In cf_i過少

                        Dim cf_i定超 As New cFor(Of String)(s定超, cFor(Of String).en処理順.先頭から)
                        For Each i定超 As String In cf_i定超

                            Dim is利用連番 As String = ""
                            Dim i状態 As String = ""
                            ' Records each loop's current index as a code string stored in the
                            ' given-name kana; e.g. indices 日割付き 0, 定超 2, 日割 2, 同一 1, 過少 1 give
                            ' "ﾋ0ｹﾞﾝ2ｶ2ﾄﾞｳ1ｶ1".
                            i状態 = i状態 & "ﾋ" & cf_i日割付き._pInt処理中Index
                            i状態 = i状態 & "ｹﾞﾝ" & cf_i定超._pInt処理中Index
                            i状態 = i状態 & "ｶ" & cf_i日割._pInt処理中Index
                            i状態 = i状態 & "ﾄﾞｳ" & cf_i同一._pInt処理中Index
                            i状態 = i状態 & "ｶ" & cf_i過少._pInt処理中Index



                            ' Builds the given name from short forms, skipping off options; for
                            ' the same example this gives "３同少超", and with prorating on it would
                            ' be "３日同少超".
                            is利用連番 = is利用連番 & s日割_略(cf_i日割._pInt処理中Index)

                            If "" <> i日割付き Then
                                is利用連番 = is利用連番 & {"", "日"}(cf_i日割付き._pInt処理中Index)
                            Else
                            End If

                            If "" <> i同一 Then
                                is利用連番 = is利用連番 & s同一_略(cf_i同一._pInt処理中Index)
                            End If

                            If "" <> i過少 Then
                                is利用連番 = is利用連番 & s過少_略(cf_i過少._pInt処理中Index)
                            End If

                            If "" <> i定超 Then
                                is利用連番 = is利用連番 & s定超_略(cf_i定超._pInt処理中Index)
                            End If

                            Dim clsデータ_利用者_基本 As cデータ_利用者_基本
                            clsデータ_利用者_基本 = Nothing
                            ' The surname plus built name must not already exist. Otherwise an
                            ' assertion is raised and this combination is skipped.
                            If find利用者By氏名(i姓, is利用連番) Is Nothing Then

                                clsデータ_利用者_基本 = New cデータ_利用者_基本
                                With clsデータ_利用者_基本
                                    .姓 = i姓
                                    .名 = is利用連番
                                    .姓_ﾌﾘｶﾞﾅ = i姓_カナ
                                    .名_ﾌﾘｶﾞﾅ = i状態
                                    .性別 = "女性"
                                    .生年月日 = ("昭和5年6月1日")
                                    .担当者コード_利用者 = Me.mデータ_職員.SyokuinCode

                                    ' Service start is set one month before the first day of the
                                    ' creation month.
                                    .サービス開始日 = fc.d日付関係.翌月または前月(fc.d日付関係.西暦YM_Int2Date月初(i作成年月), -1)
                                End With
                                s_create利用者基本情報(adoObj, clsデータ_利用者_基本)

                                ' The base is advanced before the call, so even the first user is
                                ' registered with the incoming base plus 13.
                                io利用者連続登録時の基数 = io利用者連続登録時の基数 + i一人当たり間隔4of5時間
                                ' The care level is the level word plus the 日割 label, e.g. "要介護３"
                                ' or "要支援２".
                                s_create被保険者証情報(adoObj, clsデータ_利用者_基本.PK_利用者, False, s要介護度Or要支援度 & i日割,
                                                  i居宅介護支援事業所キャッシュ, False, False,
                                                  io利用者連続登録時の基数, False, False)

                                ' Ends holding the key of the last user created in this call.
                                Me.mFK_利用者_新規追加後 = clsデータ_利用者_基本.PK_利用者

                                If dlg IsNot Nothing Then
                                    With dlg
                                        ' A ProgressBar throws when Value exceeds Maximum, so
                                        ' overflow is reported by assertion instead of being
                                        ' assigned.
                                        If .pbar進行状況.Value + 1 > .pbar進行状況.Maximum Then
                                            fc._Assert(False, "利用者カウンタ オーバー？")
                                        Else
                                            .pbar進行状況.Value += 1
                                        End If

                                        .Refresh()

                                        .lblMsg.Text = wsサービス種類 & "　" & clsデータ_利用者_基本.姓 & " " & clsデータ_利用者_基本.名 & " を作成中..."
                                        .lblMsg.Refresh()
                                        fc._DoEvents()
                                    End With
                                End If
                            Else
                                ' Skips to the next 定超 value without creating records; the base
                                ' counter and progress bar are left unchanged.
                                fc._Assert(False, "同一利用者が存在 - " & i姓 & " " & is利用連番)
                                Continue For
                            End If

                            ' The month-unit key is user key, creation year-month and "0" joined
                            ' by underscores; the weekly key below is derived from it.
                            Dim clsデータ_請求_月単位情報 As New c請求_月単位情報(clsデータ_利用者_基本.PK_利用者, i作成年月)

                            With clsデータ_請求_月単位情報
                                .PK_XXメイン = clsデータ_利用者_基本.PK_利用者 & "_" & i作成年月 & "_" & "0"

                                .XX_状態 = "暫定"

                                .ケアプラン_担当者コード = Me.mデータ_職員.SyokuinCode
                                .ケアプラン_担当者名 = Me.mデータ_職員.氏名
                                .ケアプラン_専門員番号 = Me.mデータ_職員.SenmonCode

                                ' Only prorated combinations set the prorate flag and range, on
                                ' the 75 fields for preventive and the 73 fields otherwise.
                                If "" <> i日割付き Then
                                    If is予防 Then
                                        .対象_75_給付単位_日割有無 = True
                                        .対象_75_給付単位_日割1_開始日 = i日割_開始日開
                                        .対象_75_給付単位_日割1_終了日 = i日割_終了日
                                    Else
                                        .対象_73_給付単位_日割有無 = True
                                        .対象_73_給付単位_日割1_開始日 = i日割_開始日開
                                        .対象_73_給付単位_日割1_終了日 = i日割_終了日
                                    End If
                                End If


                                ' Appends one row to the month-unit table and saves the plan-side
                                ' data.
                                For Each adoPrimary As cAdo In New SelectAppend("T_予定管理_月単位情報", adoObj)
                                    adoPrimary.Append()

                                    .SaveData_Ado(adoObj, en.プランまたは実績.プラン)
                                Next
                            End With


                            ' Prorated combinations get a single monthly row; every other
                            ' combination gets one weekly row.
                            If "" <> i日割付き Then

                                Dim clsデータ_月間DB_データ As New c月間DB_データ
                                With clsデータ_月間DB_データ
                                    .更新キー = Guid.NewGuid.ToString
                                    .FK_XXメイン = clsデータ_請求_月単位情報.PK_XXメイン

                                    .FK_利用者 = clsデータ_利用者_基本.PK_利用者

                                    ' Office data always comes from the first entry, so the list
                                    ' must hold at least one office.
                                    .FK_サービス事業所 = i事業所情報List(0).PK_サービス事業者
                                    If is予防 Then
                                        .対象_XX_サービス提供体制強化加算 = i事業所情報List(0).詳細_介護予防小規模多機能_サービス提供体制強化加算
                                        .対象_XX_介護職員処遇改善加算 = i事業所情報List(0).詳細_介護予防小規模多機能_介護職員処遇改善加算
                                    Else
                                        .対象_7X_小規模多機能_看護職員配置加算 = i事業所情報List(0).詳細_小規模多機能_看護職員配置加算
                                        .対象_XX_サービス提供体制強化加算 = i事業所情報List(0).詳細_小規模多機能_サービス提供体制強化加算
                                        .対象_XX_介護職員処遇改善加算 = i事業所情報List(0).詳細_小規模多機能_介護職員処遇改善加算
                                    End If

                                    .対象_サービス種類 = wsサービス種類

                                    .対象_XX_日割開始日 = i日割_開始日開
                                    .対象_XX_日割終了日 = i日割_終了日
                                    .対象_7X_小規模多機能_サービス種別 = en.enumToString(en.小規模多機能サービス種別.訪問, True)
                                    ' The visit runs from 9:00 on the first day of the creation
                                    ' month for two hours.
                                    .サービス開始日時 = fc.d日付関係.西暦YMD(fc.d日付関係.西暦YM_Int2Date月初(i作成年月)) & " 9:00"
                                    .サービス終了日時 = DateAdd(DateInterval.Hour, 2, .サービス開始日時)
                                    ' Worked example for care: 日割 "３", 定超 "人欠", 同一 "同一", 過少 "過少"
                                    ' gives "小規模多機能３・欠・同・少・日割", while with no 定超 the same case
                                    ' gives "小規模多機能３・同一・少・日割".
                                    .対象_サービスコード名称 = "小規模多機能" & i日割
                                    If is予防 Then
                                        .対象_サービスコード名称 = "予" & .対象_サービスコード名称
                                    End If

                                    If "" <> i定超 Then
                                        ' For preventive with 定超 set, "予小規模多機能１・超" becomes
                                        ' "予小多機能１・超".
                                        .対象_サービスコード名称 = .対象_サービスコード名称 & "・" & Replace(Replace(i定超, "人欠", "欠"), "定超", "超")
                                        If is予防 Then
                                            .対象_サービスコード名称 = Replace(.対象_サービスコード名称, "小規模多機能", "小多機能")
                                        End If
                                    End If

                                    If "" <> i同一 Then
                                        ' Care uses the full "・同一" only when 定超 is off; preventive
                                        ' always uses "・同".
                                        If is予防 Then
                                            .対象_サービスコード名称 = .対象_サービスコード名称 & "・同"
                                        ElseIf "" <> i定超 Then
                                            .対象_サービスコード名称 = .対象_サービスコード名称 & "・同"
                                        Else
                                            .対象_サービスコード名称 = .対象_サービスコード名称 & "・" & i同一
                                        End If
                                    End If

                                    If "" <> i過少 Then
                                        .対象_サービスコード名称 = .対象_サービスコード名称 & "・少"
                                    End If

                                    .対象_サービスコード名称 = .対象_サービスコード名称 & "・日割"

                                    ' The code is looked up by name for the first day of the
                                    ' creation month; an empty result only raises an assertion and
                                    ' the row is still saved.
                                    .対象_サービスコード = Ver4対応_サービスコード.Getサービス名称からサービスコード(fc.d日付関係.西暦YM_Int2Date月初(i作成年月),
                                                                                                          fc.ToInt(.対象_サービス種類, False),
                                                                                                          .対象_サービスコード名称)
                                    If "" = .対象_サービスコード Then
                                        fc._Assert(False, (.対象_サービス種類 & "　サービスコード取得不可 - " & .対象_サービスコード名称))
                                    End If
                                    ' Appends one row to the monthly plan table, saves it as plan
                                    ' data and commits it with Update.
                                    For Each adoPrimary As cAdo In New SelectAppend("T_予定管理_居宅月間", adoObj)
                                        adoPrimary.Append()

                                        .SaveData_Ado(adoPrimary, en.プランまたは実績.プラン)
                                        adoPrimary.Update()
                                    Next

                                End With
                            Else

                                Dim clsデータ_週間DB_データ As New c週間DB_データ
                                With clsデータ_週間DB_データ
                                    ._対象年月 = i作成年月

                                    .更新キー = Guid.NewGuid.ToString()

                                    ' The weekly serial is not reset per user, so keys keep
                                    ' counting across all users in this call; e.g. the third
                                    ' weekly row ends in "_0003".
                                    i週間介護連番 += 1
                                    .FK_利用者 = clsデータ_利用者_基本.PK_利用者

                                    .FK_プラン_メイン = clsデータ_請求_月単位情報.PK_XXメイン

                                    .PK_プラン_居宅週間 = .FK_プラン_メイン & "_" & Format(i週間介護連番, "0000")

                                    .FK_サービス事業所 = i事業所情報List(0).PK_サービス事業者
                                    If is予防 Then
                                        .対象_XX_サービス提供体制強化加算 = i事業所情報List(0).詳細_介護予防小規模多機能_サービス提供体制強化加算
                                        .対象_XX_介護職員処遇改善加算 = i事業所情報List(0).詳細_介護予防小規模多機能_介護職員処遇改善加算
                                    Else
                                        .対象_7X_小規模多機能_看護職員配置加算 = i事業所情報List(0).詳細_小規模多機能_看護職員配置加算
                                        .対象_XX_サービス提供体制強化加算 = i事業所情報List(0).詳細_小規模多機能_サービス提供体制強化加算
                                        .対象_XX_介護職員処遇改善加算 = i事業所情報List(0).詳細_小規模多機能_介護職員処遇改善加算
                                    End If

                                    .対象_サービス種類 = wsサービス種類

                                    Dim ws基本名 As String = s利用者基本名 & i日割

                                    Dim ws連番 As String = ""

                                    ' Monday is the default; a 定超 label containing "欠" (人欠) moves
                                    ' the row to Tuesday and "定超" moves it to Wednesday.
                                    .対象_曜日 = "月曜日"

                                    ' A fixed start date-time gives the 9:00 start time, and the
                                    ' end is set 120 minutes after it.
                                    .サービス開始日時 = ("2099-01-01 9:00")
                                    ' Preventive shortens 人欠 to 欠 and 定超 to 超, while care keeps
                                    ' the full word; unlike the monthly branch, "小規模多機能" is not
                                    ' shortened here.
                                    If "" <> i定超 Then
                                        If is予防 Then
                                            ws連番 = ws連番 & "・" & Replace(Replace(i定超, "人欠", "欠"), "定超", "超")
                                        Else
                                            ws連番 = ws連番 & "・" & i定超
                                        End If
                                        If InStr(i定超, "欠") > 0 Then
                                            .対象_曜日 = "火曜日"
                                        Else
                                            .対象_曜日 = "水曜日"
                                        End If
                                    End If

                                    If "" <> i同一 Then
                                        ws連番 = ws連番 & "・" & i同一
                                    End If

                                    If "" <> i過少 Then
                                        ws連番 = ws連番 & "・" & i過少
                                    End If

                                    .サービス終了日時 = DateAdd(DateInterval.Minute, 120, .サービス開始日時)

                                    ' Worked example for care: "小規模多機能２" & "・人欠・同一・過少" gives
                                    ' "小規模多機能２・人欠・同一・過少".
                                    .対象_サービスコード名称 = ws基本名 & ws連番

                                    .対象_サービスコード = Ver4対応_サービスコード.Getサービス名称からサービスコード(fc.d日付関係.西暦YM_Int2Date月初(i作成年月),
                                                                                                          fc.ToInt(.対象_サービス種類, False),
                                                                                                          .対象_サービスコード名称)

                                    If "" = .対象_サービスコード Then
                                        fc._Assert(False, (.対象_サービス種類 & "　サービスコード取得不可 - " & .対象_サービスコード名称))
                                    End If
                                    .対象_7X_小規模多機能_サービス種別 = en.enumToString(en.小規模多機能サービス種別.訪問, True)

                                    ' Appends one row to the weekly plan table, saves it through
                                    ' that row's cursor and commits it with Update.
                                    For Each adoPrimary As cAdo In New SelectAppend("T_予定管理_居宅週間", adoObj)
                                        adoPrimary.Append()

                                        .SaveData_Ado(adoPrimary)

                                        adoPrimary.Update()
                                    Next
                                End With
                            End If
                        Next
                    Next

                Next
            Next
        Next

    End Sub


#End Region

#End Region

End Class
