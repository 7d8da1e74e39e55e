' Runs the billing calculation for every stored billing-procedure definition and writes the
' resulting claim CSV files. execute drives the flow: each definition goes through calc請求計算, which
' loads that definition's users in sorted order, computes each user's monthly actuals and appends
' form 2, 7 and 11 records to a shared per-provider list. execute then writes forms 1 to 7 into
' one folder per provider and form 11 for all providers into the output folder. Make請求手順データ
' registers billing targets by driving the billing screen's private members through reflection,
' and BackUpSDF makes a timestamped backup of the database file.
Option Strict Off
Imports System.Collections.Generic

''' <summary>
''' 請求手順データから国保連請求CSVを出力するクラス
''' </summary>
Public Class 国保連請求CSVCreator

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' 請求手順データから国保連請求CSVを出力する
    ''' </summary>
    ''' <param name="強制システム当日">システム当日を決め打ちで変更するための引数</param>
    Public Sub execute(ByVal mIs包括支援_データ出力 As Boolean, ByVal outputDirectoryPath As String, ByVal 強制システム当日? As Date, ByVal 明細ソート As Boolean)
        Dim o計算結果_利用者リスト As New List(Of c請求_利用者情報), o計算エラー_利用者リスト As New List(Of cデータ_請求手順_利用者別)
        Dim 請求計算エラーメッセージ_リスト As New List(Of String)
        Dim m国保連データ_リスト As New List(Of cデータ_請求_国保連)
        ' Empty filter and sort strings, so every definition row is processed in the order
        ' returned.
        Dim mデータ_請求手順定義 As cデータ_請求手順定義() = cデータ_基本.MakeList(Of cデータ_請求手順定義)("T_請求管理_請求手順_定義", "", "")
        For Each rec As cデータ_請求手順定義 In mデータ_請求手順定義
            ' The result, error and form lists are shared across definitions, so form records from
            ' every definition accumulate in m国保連データ_リスト. The message list is passed ByRef and
            ' replaced inside calc請求計算, so after the loop it holds only the last definition's
            ' messages.
            calc請求計算(rec, o計算結果_利用者リスト, o計算エラー_利用者リスト, m国保連データ_リスト, 請求計算エラーメッセージ_リスト, mIs包括支援_データ出力)
        Next
        For Each データ As cデータ_請求_国保連 In m国保連データ_リスト
            ' The forced date is applied before writing, so the CSV writers see it instead of the
            ' real system date.
            If 強制システム当日.HasValue Then
                データ.請求_システム当日 = 強制システム当日.Value
            End If
            Dim rec As cデータ_請求_国保連 = データ
            ' For example, 事業所番号 "1234567890" with output path "C:\out" gives
            ' "C:\out\J12345678900".
            Dim ディレクトリパス As String = outputDirectoryPath & "\" & "J" & rec.事業所番号 & "0"
            ' The folder and forms 1 to 7 are created only when the provider has form 7 or form 2
            ' records; a provider with only form 11 data gets no folder here.
            If rec.様式第七_リスト.Count > 0 OrElse rec.様式第二_リスト.Count > 0 Then
                fc.fファイル関係.フォルダを作成(ディレクトリパス)
                Dim type As en.請求_CSV出力_タイプ = en.請求_CSV出力_タイプ.国保連請求
                If mIs包括支援_データ出力 Then
                    type = en.請求_CSV出力_タイプ.包括支援センター請求
                End If
                c画面_国保連or包括.WriteCsv_様式第一から様式第七まで(type, mIs包括支援_データ出力, データ, ディレクトリパス)
            End If
        Next
        ' Form 11 is written once for the whole list into the root output folder, after all
        ' provider folders.
        c画面_国保連or包括.writeCsv_様式第十一(m国保連データ_リスト, outputDirectoryPath, mIs包括支援_データ出力)
        If 明細ソート Then
            c伝送データ_履歴管理.SortFiles(outputDirectoryPath, "*.csv")
        End If
    End Sub

    ''' <summary>
    ''' 請求計算する
    ''' </summary>
    Private Sub calc請求計算(ByVal job As cデータ_請求手順定義, ByRef o計算結果_利用者リスト As List(Of c請求_利用者情報), ByRef o計算エラー_利用者リスト As List(Of cデータ_請求手順_利用者別), ByRef m国保連データ_リスト As List(Of cデータ_請求_国保連), ByRef 請求計算エラーメッセージ_リスト As List(Of String), ByVal mIs包括支援_データ出力 As Boolean)
        ' Only the per-user rows belonging to this definition's 作成番号 are loaded.
        Dim mデータ_請求手順_利用者別() As cデータ_請求手順_利用者別 = cデータ_基本.MakeList(Of cデータ_請求手順_利用者別)("T_請求管理_請求手順_利用者別", String.Format("[作成番号] = '{0}'", job.作成番号), "")
        Dim index As Integer = -1
        Dim keys(mデータ_請求手順_利用者別.Length - 1) As String
        For Each rec As cデータ_請求手順_利用者別 In mデータ_請求手順_利用者別
            index += 1
            ' The insurer number is read as an integer and zero-padded to six digits. A
            ' non-preventive user with insurer "12345" and insured number "0000000001" gets
            ' "0_012345_0000000001".
            keys(index) = Format(fc.ToInt(rec.保険者番号, False), "000000") & "_" & rec.被保険者番号
            If rec.Is予防 Then
                keys(index) = "1_" & keys(index)
            Else
                keys(index) = "0_" & keys(index)
            End If
        Next
        ' Sorting the key array reorders the rows in step: non-preventive rows come before
        ' preventive ones, then rows are ordered by padded insurer number, then by insured number
        ' as text.
        Array.Sort(keys, mデータ_請求手順_利用者別)
        ' The name lookup table is rebuilt from every row of this job before any per-user
        ' calculation, so it holds only the current job's users.
        cV4_データ_様式_共通.Clear利用者氏名_被保険者番号_対応表()
        For Each rec As cデータ_請求手順_利用者別 In mデータ_請求手順_利用者別
            With rec
                cV4_データ_様式_共通.Add利用者氏名_被保険者番号_対応表(.保険者番号, .被保険者番号, .氏名)
            End With
        Next
        請求計算エラーメッセージ_リスト = New List(Of String)
        Dim m計算結果_プラン実績区分 As en.プランまたは実績 = en.プランまたは実績.実績
        Dim target_m月単位 As Date = fc.d日付関係.西暦YM_Int2Date月初(job.対象年月)
        For Each tgt_rec As cデータ_請求手順_利用者別 In mデータ_請求手順_利用者別
            Dim trgt_Ri As New c請求_利用者情報(en.請求計算方式.国保連請求_方式)
            With trgt_Ri
                .Clearスケジュール情報()
                Dim mCash As cCashRiyosya = mCashManager.Get利用者情報(tgt_rec.FK_利用者)
                Dim cashHokensyo As cCashHokensyo = mCash.GetHokensyoInf(target_m月単位, False)
                If FC.Is小規模多機能版_認証済み Then
                Else
                    ' Outside the small-scale multifunction edition, support-centre output skips
                    ' users whose certificate for the month is not preventive.
                    If mIs包括支援_データ出力 AndAlso cashHokensyo.IsYobo = False Then Continue For
                End If

                .請求年月_月初 = target_m月単位
                .給付管理_作成区分 = tgt_rec.請求区分_様式１１_タイプ
                Dim m_初期DB読込み_オプション As en.請求_初期DB読込み_オプション = en.請求_初期DB読込み_オプション.暫定または確定の実績のみ
                ' Only provisional or confirmed actuals are loaded, so plan-only data does not
                ' reach the claim.
                .InitLoad(tgt_rec.FK_利用者, .請求年月_月初, m_初期DB読込み_オプション, True)
                .Make公費情報(.請求年月_月末)
                .Make負担額減額(.請求年月_月末)
                For Each rec As c月間DB_データ In .DB月間実績_リスト
                    .Makeサービス種類別スケジュール_リスト追加(.DB月単位情報_実績, rec, en.プランまたは実績.実績)
                Next
                Dim m効果的介護フラグ As Boolean = False
                ' The unit lists must be initialised before the provision sheets and the 別表 list
                ' are built from them.
                .Makeサービス種類別単位数リスト初期化(.DB月間実績_リスト, .DB月単位情報_実績, .DB単位数管理実績_リスト)
                .Make提供票リスト(en.ソート_請求_基本.印刷用_事業所別_時間順_短期系_用具_特地加算, en.プランまたは実績.実績)
                Dim list_提供票 = .実績_提供票リスト
                Dim list_別表 As List(Of c請求_基本) = .Make別表リスト(en.プランまたは実績.実績, m効果的介護フラグ)
                '金額計算できるtotal__単位数を拡張する
                Dim total_max_unit As Integer = 0
                Dim total_band_1 As Integer = 0
                Dim total_band_2 As Integer = 0
                Dim total_band_3 As Integer = 0
                Dim total_band_4 As Integer = 0
                Dim total_band_5 As Integer = 0
                Dim total_band_6 As Integer = 0
                Dim total_band_7 As Integer = 0
                Dim total_band_8 As Integer = 0
                Dim total_band_9 As Integer = 0
                Dim total_band_10 As Integer = 0

                Dim total_単位数(99) As Integer
                Dim n_表示判定 As List(Of c単位数管理DB_データ) = Nothing
                '．．．サービス種類別の単位数の集計
                .Sum単位数_金額(list_別表, total_単位数, n_表示判定, total_max_unit, total_band_1, total_band_2, total_band_3, total_band_4, total_band_5, total_band_6, total_band_7, total_band_8, total_band_9, total_band_10)
                '別表リストの在処が異なる
                .実績_別表リスト = list_別表
                '国保連出力CHECK
                Dim b様式二追加済み1, b様式二追加済み2 As Boolean
                b様式二追加済み1 = False
                b様式二追加済み2 = False
                ' Form 2 is attempted twice, with False and then True, and a record from either
                ' call counts as added. Support-centre output never adds form 2.
                If Not mIs包括支援_データ出力 AndAlso tgt_rec.請求区分_様式２_区分 Then
                    b様式二追加済み1 = cデータ_様式第二.Add様式第二_利用者(False, trgt_Ri, .実績_別表リスト, m国保連データ_リスト)
                    b様式二追加済み2 = cデータ_様式第二.Add様式第二_利用者(True, trgt_Ri, .実績_別表リスト, m国保連データ_リスト)
                End If
                Dim b様式11追加済み As Boolean = False
                Dim bFlg11_居宅介護支援事業所フラグ As Boolean = False
                If cashHokensyo.IsTajigyosyo = False Then
                    ' Form 11 is added for the small-scale edition, for preventive users in
                    ' support-centre output, or for non-preventive users in normal output, and
                    ' only when the certificate is not marked as another provider's.
                    If FC.Is小規模多機能版_認証済み OrElse (mIs包括支援_データ出力 AndAlso cashHokensyo.IsYobo) OrElse Not (mIs包括支援_データ出力 OrElse cashHokensyo.IsYobo) Then
                        b様式11追加済み = cデータ_様式第十一.Add(bFlg11_居宅介護支援事業所フラグ, trgt_Ri, tgt_rec.請求区分_様式１１_タイプ, .実績_別表リスト, m国保連データ_リスト)
                    End If
                End If
                If tgt_rec.請求区分_様式７_区分 AndAlso cashHokensyo.IsTajigyosyo = False Then
                    If bFlg11_居宅介護支援事業所フラグ Then
                        cデータ_様式第七.Add(trgt_Ri, trgt_Ri.DB月単位情報_実績.居宅介護支援費, trgt_Ri.DB月単位情報_実績.居宅介護支援_初回加算,
                                            trgt_Ri.DB月単位情報_実績.H15_43_運営基準減算, trgt_Ri.DB月単位情報_実績.退院_退所加算,
                                            trgt_Ri.DB月単位情報_実績.認知症加算, trgt_Ri.DB月単位情報_実績.独居高齢者加算,
                                            trgt_Ri.DB月単位情報_実績.中山間地域_サービス提供加算, trgt_Ri.DB月単位情報_実績.入院時連携加算,
                                            trgt_Ri.DB月単位情報_実績.緊急時カンファレンス連携加算, trgt_Ri.DB月単位情報_実績.複合型サービス連携加算,
                                            trgt_Ri.DB月単位情報_実績.小規模多機能連携加算, trgt_Ri.保険証情報.月末の居宅サービス計画_特定事業所加算区分,
                                            trgt_Ri.保険証情報.月末の居宅サービス計画_中山間事業所加算区分, trgt_Ri.保険証情報.月末の居宅サービス計画_集中減算区分, m国保連データ_リスト)
                    End If
                End If
                ' A user counts as a result if any form 2 record was added, or if form 11 was
                ' added, or if the flag is set after the form 11 call. Otherwise the user goes to
                ' the error path.
                If b様式二追加済み1 OrElse b様式二追加済み2 Then
                    ''正常データ
                ElseIf b様式11追加済み = False Then
                    If bFlg11_居宅介護支援事業所フラグ Then
                    Else
                        ''出力データなし
                        GoTo SGoto
                    End If
                End If
Ngoto:
                o計算結果_利用者リスト.Add(trgt_Ri)
                Continue For
SGoto:
                ' The user is recorded as having zero actual units and is excluded from the
                ' results.
                tgt_rec.エラー要因 = en.請求_利用者JOB_定義.エラー_実績単位数が０
                o計算エラー_利用者リスト.Add(tgt_rec)
                If PropIni.IsDebug請求_伝送データチェックあり Then
                    Dim s As String = ""
                    s &= "■" & trgt_Ri.氏名 & " " & fc.d日付関係.和暦YM(trgt_Ri.請求年月_月初) & "分は実績データが無いので請求対象外です。"
                    請求計算エラーメッセージ_リスト.Add(s)
                End If
            End With
        Next
    End Sub

    Public Sub Make請求手順データ(ByVal 請求対象年月 As Integer)
        MinorNo = en.タブシート_番号.請求_国保連_データ出力

        'タブの画面クラスを作成する
        Dim form As New c画面_国保連or包括
        '画面を準備する
        form.クライアントForm_Myプログラム開始()
        'タブの画面Formを取得する
        Dim fld As Reflection.FieldInfo = form.GetType.GetField("_クライアントForm", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        ' The private form field is read by name. If the field name changes, GetField returns
        ' Nothing and the next call throws a NullReferenceException.
        Dim tabForm As f請求_国保連or包括 = DirectCast(fld.GetValue(form), f請求_国保連or包括)

        '請求対象年月を選択する
        For Each item As cComboData In tabForm.cmb請求対象年月.Items
            ' The combo key is compared with the month's integer text. If nothing matches, the
            ' current selection stays and registration runs for it.
            If item.内部キー = 請求対象年月.ToString Then
                tabForm.cmb請求対象年月.SelectedItem = item
                Exit For
            End If
        Next
        'ボタンのハンドラメソッドを呼ぶ
        Dim mi As Reflection.MethodInfo = form.GetType.GetMethod("クライアントForm_btn請求対象として登録_Click", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        ' The private click handler is invoked directly, with the button as sender and Nothing as
        ' the event arguments.
        mi.Invoke(form, New Object() {tabForm.btn請求対象として登録, Nothing})

    End Sub

    Sub BackUpSDF()
        Dim tmpStr As String
        Dim tmpStr1 As String
        Dim intCnt As Integer

        tmpStr = cAdo.CeSdfPath
        ' Keeps only the file name without its extension, so "C:\data\abc.sdf" becomes "abc". If
        ' the path has no backslash, the whole text, extension included, is kept.
        If 0 < InStrRev(tmpStr, "\") Then
            tmpStr = Mid(tmpStr, InStrRev(tmpStr, "\") + 1)
            intCnt = InStrRev(tmpStr, ".")
            If 0 < intCnt Then
                tmpStr = Mid(tmpStr, 1, intCnt - 1)
            End If
        End If
        ' The file name combines a fixed prefix, the current Japanese-era timestamp and the
        ' database base name, so repeated backups get distinct names.
        tmpStr1 = "Testバックアップ_" & fc.d日付関係.和暦YMDHMS(fc.d日付関係.当日) & "_" & tmpStr & ".TB_"
        mBackup.DoExtBackup("\FirstCareバックアップ\" & tmpStr1, Nothing, Nothing)
    End Sub
End Class
