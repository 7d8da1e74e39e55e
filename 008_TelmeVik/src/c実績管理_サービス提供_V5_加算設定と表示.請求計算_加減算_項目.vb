' Writes the edited monthly schedule back to the database and runs billing for the listed clients.
' It also reads daily bath and training records, keeping only those on a 〆 service start/end
' record. The save routine works in three passes on the caller's adoObj. First it writes the
' edited schedule rows and gathers their clients. Then it recomputes the 定期巡回 service codes per
' client and office for one month. Last it fills the monthly unit records. The two record readers
' share one pattern: build a client and date filter, find the 〆 records, then keep only the bath
' or training records for those clients or dates.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Data.SqlClient
Imports System.Text
Imports System.Runtime.InteropServices

Partial Public Class c実績管理_サービス提供_V5_加算設定と表示
    Inherits c一覧表示_基本クラス

#Region ""


#End Region

#Region "実績変更がからみ介護累積情報など連動処理"
    ''' <summary>
    ''' Every select and update in the three passes goes through the caller's adoObj. The function
    ''' returns True once the last pass ends.
    ''' </summary>
    Private Function f_db月単位と月間スケジュール更新(ByVal adoObj As cAdo) As Boolean
        Dim FK_利用者List As New cSqlString
        ' 対象YM keeps the year-month of the last matched 定期巡回 or 予防 row. The second pass uses it
        ' for every queued client.
        Dim 対象YM As Integer = 0

        If m更新キーList.IsEmpty = False Then
            For Each rec As cAdo In New SelectUpdate("T_実績管理_居宅_月間", m更新キーList.Text(c月間DB_データ._Fld_更新キー, False, False), adoObj)
                For Each m月データ積上 As c一覧表示_データクラス In m全利用者_一覧リスト
                    ' The in-memory list is searched in order for the row with the same 更新キー. Exit
                    ' For stops at the first match, so each database row is filled from one list
                    ' entry only.
                    If rec.GetString(c月間DB_データ._Fld_更新キー) = m月データ積上.月間スケジュール.更新キー Then
                        m月データ積上.月間スケジュール.SaveData_Ado(rec, en.プランまたは実績.実績)
                        rec.Update()

                        ' A 居宅 row counts as 定期巡回 when 対象_13_サービス種別 converts to a non-zero number.
                        ' Every 予防 row is queued too, but the second pass only rewrites 居宅 rows
                        ' that pass this same test.
                        Dim is居宅サービス_定期巡回 As Boolean = If(m月データ積上.月間スケジュール.Intサービス種類 = en予防_居宅.居宅 AndAlso fc.ToInt(m月データ積上.月間スケジュール.対象_13_サービス種別, False) <> 0, True, False)
                        Dim is予防サービス_定期巡回 As Boolean = If(m月データ積上.月間スケジュール.Intサービス種類 = en予防_居宅.予防, True, False)
                        If is居宅サービス_定期巡回 OrElse is予防サービス_定期巡回 Then
                            ' The second pass reads List and ExtraList back by the same index, so
                            ' each client stays paired with its office.
                            FK_利用者List.Add(m月データ積上.月間スケジュール.FK_利用者, "'", ",", m月データ積上.月間スケジュール.FK_サービス事業所)
                            対象YM = fc.d日付関係.西暦YM_Int(m月データ積上.月間スケジュール.サービス開始日時)
                        End If
                        Exit For
                    End If
                Next
            Next
        End If

        If Not FK_利用者List.IsEmpty Then
            Dim idx As Integer = 0
            For idx = 0 To FK_利用者List.List.Length - 1
                Dim stFK_利用者 As String = FK_利用者List.List(idx)
                Dim stFK_サービス事業所 As String = FK_利用者List.ExtraList(idx)

                Dim cs_st定期_allHanteiCodeList As New cSqlString
                Dim in全ての資格者区分_看護師 As Boolean = False
                ' Quotes are doubled before the keys are embedded. The filter takes every row for
                ' this client and office in 対象YM, not just the edited ones, so the nurse check
                ' sees the whole month.
                Dim stSEL As String = String.Format("[{0}] = '{1}' And [{2}] = '{3}' And {4}", _
                                                    c月間DB_データ._Fld_FK_利用者, Replace(stFK_利用者, "'", "''"), _
                                                    c月間DB_データ._Fld_FK_サービス事業所, Replace(stFK_サービス事業所, "'", "''"), _
                                                    mV4_Ado.SQL_検索_日時を年月YYYYMMで絞込み("", 対象YM))
                For Each rec As cAdo In New SelectUpdate("T_実績管理_居宅_月間", stSEL, adoObj)
                    Dim m決済データ_tmp As New c月間DB_データ : m決済データ_tmp.LoadData_Ado(rec, en.プランまたは実績.実績)
                    If m決済データ_tmp.Intサービス種類 = en予防_居宅.居宅 AndAlso fc.ToInt(m決済データ_tmp.対象_13_サービス種別, False) <> 0 Then '定期巡回サービスの場合
                        cs_st定期_allHanteiCodeList.Add(m決済データ_tmp.更新キー, "'", ",", "")
                        ' One 看護師 row sets the flag for all of this client's 定期巡回 rows in the
                        ' month. For example, three rows of which one is 看護師 give True for all
                        ' three conversions below.
                        If fc.ToInt(m決済データ_tmp.対象_13_資格者区分, False) = CInt(en資格者区分.看護師) Then
                            in全ての資格者区分_看護師 = True
                        End If
                    End If
                Next

                ' The rows are selected again by their update keys so that they can be rewritten.
                ' Clients with no 定期巡回 row are skipped.
                If cs_st定期_allHanteiCodeList.IsEmpty = False Then
                    For Each rec As cAdo In New SelectUpdate("T_実績管理_居宅_月間", cs_st定期_allHanteiCodeList.Text(c月間DB_データ._Fld_更新キー, False, False), adoObj)
                        Dim st_サービスコード As String = rec.GetString(c月間DB_データ._Fld_対象_サービスコード)
                        Dim st_サービス名称 As String = ""
                        Dim in_単位数 As Integer = 0

                        '======ここで、定期巡回関連のサービスの場合は全利用者の資格者の組み合わせをチェックして看護師＋准看護師(看護職員)のコード？
                        st_サービスコード = f_convert正看護師or准看護師コード_定期巡回がらみのサービス(fc.ToInt(rec.GetString(c月間DB_データ._Fld_対象_サービス種類), False), st_サービスコード, in全ての資格者区分_看護師)
                        ' The name is looked up for the first day of 対象YM, with 居宅's enum value
                        ' put before the converted code.
                        Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(fc.d日付関係.西暦YM_Int2Date月初(対象YM), en予防_居宅.居宅 & st_サービスコード, st_サービス名称, in_単位数)

                        ' Only rows whose code really changed are written, so a rerun on unchanged
                        ' data issues no updates.
                        If st_サービスコード <> rec.GetString(c月間DB_データ._Fld_対象_サービスコード) Then '置き換え変更した場合
                            rec.SetString(c月間DB_データ._Fld_対象_サービスコード, st_サービスコード)
                            rec.SetString(c月間DB_データ._Fld_対象_サービスコード名称, st_サービス名称)
                            rec.Update()
                        End If
                    Next
                End If

            Next
        End If

        If Not m更新キーList_月単位情報.IsEmpty Then
            ' Monthly unit records are matched by 更新キー in the same way and filled from each
            ' entry's 月単位情報.
            For Each rec As cAdo In New SelectUpdate("T_実績管理_月単位情報", m更新キーList_月単位情報.Text(c請求_月単位情報._Fld_更新キー, False, False), adoObj)
                For Each m月データ積上 As c一覧表示_データクラス In m全利用者_一覧リスト
                    If rec.GetString(c請求_月単位情報._Fld_更新キー) = m月データ積上.月単位情報.更新キー Then
                        m月データ積上.月単位情報.SaveData_Ado(rec, en.プランまたは実績.実績)
                        Exit For
                    End If
                Next
            Next

        End If

        Return True
    End Function
#End Region

#Region "請求計算処理 Run"
    ''' <summary>
    ''' Runs the billing calculation for every client in mFK_利用者List for the month in _p対象年月. It
    ''' then refreshes each client's cached management data through the update connection.
    ''' </summary>
    Private Function f_db請求計算() As Boolean
        Dim adoObj As cAdo

        Dim is請求計算処理を行うか As Boolean = True

        Dim F As New d請求計算_進行状況
        ' With Cancel hidden, the dialog shows progress but gives no way to stop the run.
        F.Cancel_Button.Visible = False
        F.Show()

        adoObj = fc.AdoObj_Upd

        '-----請求計算開始----------------------------------------------------
        If is請求計算処理を行うか Then
            F.lblMsg.Text = "処理中です..."
            F.lblMsg.Refresh()
            F.pbar進行状況.Value = 0
            ' The bar's range is set to the client count before F is handed to s_Calc請求計算 together
            ' with the client list.
            F.pbar進行状況.Maximum = mFK_利用者List.List.Length
            F.pbar進行状況.Refresh()

            c利用者_公費画面.s_Calc請求計算(mFK_利用者List.List, fc.d日付関係.西暦YM_Int2Date月初(_p対象年月), -1, F, 2, Nothing, Nothing)

            ' The cache updates run one per client, only after the whole calculation has returned.
            For Each stFK_利用者 As String In mFK_利用者List.List
                mCashManager.Update管理情報_利用者基本(adoObj, stFK_利用者, True)
            Next
        End If

        Run.メインフレームForm.RefreshTimer()

        F.Close()
        F = Nothing

        Return True
    End Function

#End Region

    Public Overrides Sub カテゴリ別共通リスト_Clicking(ByRef isCancel As Boolean)
        MyBase.カテゴリ別共通リスト_Clicking(isCancel)

    End Sub
    Public Overrides Sub カテゴリ別共通リスト_Click(ByVal PK_Key As String)
        ' An empty key is ignored, so the selected client and the loaded data stay as they were.
        If PK_Key = "" Then
            Exit Sub
        End If

        ' The selection is stored before the panel and the data are reloaded. The reload uses the
        ' service type selected now.
        mFirstCare_共通情報.Selected利用者Key = PK_Key
        クライアントForm.My利用者パネル1.s_Set利用者情報(PK_Key, _p対象年月)

        Dim in選択中サービス種類 As Integer = f_get選択中_サービス種類()
        s_データ読込み(in選択中サービス種類)
    End Sub

    Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
        ' Only Run.PageNo 1 shows the shared client list; every other page shows none.
        If 1 = Run.PageNo Then
            Return en.XXリスト表示.利用者情報リスト

        Else
            Return en.XXリスト表示.リスト表示なし

        End If
    End Function

    Private Sub クライアントForm_Link説明Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        fc.aシステム関係.URLまたはMailで開く("http://support.example/support/605.html")
    End Sub

    ''' <summary>
    ''' Returns bath records only for dates that have a 〆 service start/end record. With 年月日_1日 it
    ''' takes the clients closed on that day, and with 年月_1ヶ月 the closed days of that month. An
    ''' empty iFK_利用者 means all clients. An option outside the enum returns an empty list.
    ''' </summary>
    Private Function f_make入浴記録リストByサービス〆記録の日付に限定(ByVal i記録読込みオプション As en記録読込みオプション, ByVal iFK_利用者 As String, ByVal i対象年月日 As Date) As List(Of cデータ_入浴記録)
        Dim ret As New List(Of cデータ_入浴記録)

        '----条件作成--利用者で絞込み
        Dim stSEL利用者 As String = ""
        If "" <> iFK_利用者 Then
            stSEL利用者 = String.Format("[{0}] = '{1}'", cデータ_入浴記録._Fld_FK_利用者, Replace(iFK_利用者, "'", "''"))
        End If

        '-----日付年月・年月日----
        Dim st日付条件 As String = ""


        If i記録読込みオプション = en記録読込みオプション.年月日_1日 Then
            st日付条件 = String.Format("[{0}] = '{1}'", cデータ_入浴記録._Fld_対象年月日, fc.d日付関係.西暦YMD(i対象年月日))
            ' The date condition gets a leading " And " only when a client condition comes before
            ' it, so the WHERE text stays valid both with and without a client.
            If "" <> stSEL利用者 Then
                st日付条件 = " And " & st日付条件
            End If

        ElseIf i記録読込みオプション = en記録読込みオプション.年月_1ヶ月 Then
            st日付条件 = mV4_Ado.SQL_検索_日時を年月YYYYMMで絞込み(cデータ_入浴記録._Fld_対象年月日, fc.d日付関係.西暦YM_Int(i対象年月日))
            If "" <> stSEL利用者 Then
                st日付条件 = " And " & st日付条件
            End If
        End If

        If i記録読込みオプション = en記録読込みオプション.年月日_1日 Then
            'サービスグループ指定の場合、サービス開始終了記録(DBテーブル)に抽出
            Dim cs_FK_利用者 As New cSqlString

            For Each rec As cAdo In New SelectAll(cデータ_サービス開始終了記録._TBL名, stSEL利用者 & st日付条件 & String.Format(" And [{0}] = '{1}'", cデータ_サービス開始終了記録._Fld_記録区分, en.enumToString(en.サービス開始終了記録.〆, True)), "", fc.AdoObj_Seq)
                Dim m As New cデータ_サービス開始終了記録
                rec.Load_1レコード(m, m.GetType().GetFields())

                cs_FK_利用者.Add(m.FK_利用者, True, "'", ",", "")
            Next

            If cs_FK_利用者.IsEmpty = False Then
                ' With no client filter, the date condition has no leading And yet. For example,
                ' with an empty client the query becomes the client-key list, then " And ", then
                ' the date test.
                If 0 = InStr(st日付条件, "And") Then
                    st日付条件 = " And " & st日付条件
                End If
                For Each rec As cAdo In New SelectAll("T_日常業務_入浴記録", cs_FK_利用者.Text(cデータ_入浴記録._Fld_FK_利用者, False, False) & st日付条件, "", fc.AdoObj_Seq)
                    Dim m As New cデータ_入浴記録
                    rec.Load_1レコード(m, m.GetType().GetFields())

                    ret.Add(m)
                Next
            End If

        ElseIf i記録読込みオプション = en記録読込みオプション.年月_1ヶ月 Then
            '利用者を絞込み＋サービスグループに
            Dim cs対象年月日 As New cSqlString
            For Each rec As cAdo In New SelectAll(cデータ_サービス開始終了記録._TBL名, stSEL利用者 & st日付条件 & String.Format(" And [{0}] = '{1}'", cデータ_サービス開始終了記録._Fld_記録区分, en.enumToString(en.サービス開始終了記録.〆, True)), "", fc.AdoObj_Seq)
                Dim m As New cデータ_サービス開始終了記録
                rec.Load_1レコード(m, m.GetType().GetFields())

                ' Dates are collected as Western YMD strings, the same form that the bath query
                ' then matches.
                cs対象年月日.Add(fc.d日付関係.西暦YMD(m.対象年月日), True, "'", ",", "")
            Next
            If cs対象年月日.IsEmpty = False Then
                If 0 = InStr(st日付条件, "And") Then
                    st日付条件 = " And " & st日付条件
                End If
                ' The client condition comes first and the date list follows. Text's second
                ' argument is True only when a client condition exists.
                For Each rec As cAdo In New SelectAll("T_日常業務_入浴記録", stSEL利用者 & cs対象年月日.Text(cデータ_入浴記録._Fld_対象年月日, IIf("" = stSEL利用者, False, True), False), "", fc.AdoObj_Seq)
                    Dim m As New cデータ_入浴記録
                    rec.Load_1レコード(m, m.GetType().GetFields())

                    ret.Add(m)
                Next
            End If

        End If                     'If i記録読込みオプション = ..


        Return ret
    End Function
    ''' <summary>
    ''' Selects the same records as the bath version. Training records, however, are loaded through
    ''' f_Make利用者_機能訓練記録_基本と詳細リスト and filtered in memory rather than in SQL.
    ''' </summary>
    Private Function f_make訓練記録リストByサービス〆記録の日付に限定(ByVal i記録読込みオプション As en記録読込みオプション, ByVal iFK_利用者 As String, ByVal i対象年月日 As Date) As List(Of cデータ_機能訓練記録01_基本)
        Dim m_訓練記録 As New List(Of cデータ_機能訓練記録01_基本)
        Dim ret As New List(Of cデータ_機能訓練記録01_基本)

        '----条件作成--利用者で絞込み
        Dim stSEL利用者 As String = ""
        If "" <> iFK_利用者 Then
            stSEL利用者 = String.Format("[{0}] = '{1}'", cデータ_機能訓練記録01_基本._Fld_FK_利用者, Replace(iFK_利用者, "'", "''"))
        End If

        '-----日付年月・年月日----
        Dim st日付条件 As String = ""
        If i記録読込みオプション = en記録読込みオプション.年月日_1日 Then
            st日付条件 = String.Format("[{0}] = '{1}'", cデータ_機能訓練記録01_基本._Fld_対象年月日, fc.d日付関係.西暦YMD(i対象年月日))
            If "" <> stSEL利用者 Then
                st日付条件 = " And " & st日付条件
            End If

        ElseIf i記録読込みオプション = en記録読込みオプション.年月_1ヶ月 Then
            st日付条件 = mV4_Ado.SQL_検索_日時を年月YYYYMMで絞込み(cデータ_機能訓練記録01_基本._Fld_対象年月日, fc.d日付関係.西暦YM_Int(i対象年月日))
            If "" <> stSEL利用者 Then
                st日付条件 = " And " & st日付条件
            End If
        End If

        If i記録読込みオプション = en記録読込みオプション.年月日_1日 Then
            'サービスグループ指定の場合、サービス開始終了記録(DBテーブル)に抽出
            Dim cs_FK_利用者 As New cSqlString

            For Each rec As cAdo In New SelectAll(cデータ_サービス開始終了記録._TBL名, stSEL利用者 & st日付条件 & String.Format(" And [{0}] = '{1}'", cデータ_サービス開始終了記録._Fld_記録区分, en.enumToString(en.サービス開始終了記録.〆, True)), "", fc.AdoObj_Seq)
                Dim m As New cデータ_サービス開始終了記録
                rec.Load_1レコード(m, m.GetType().GetFields())

                cs_FK_利用者.Add(m.FK_利用者, True, "'", ",", "")
            Next

            ' All clients' training records for the day are loaded before the 〆 list is checked. A
            ' record is kept only when its client appears in cs_FK_利用者.
            m_訓練記録 = cデータ_機能訓練記録01_基本.f_Make利用者_機能訓練記録_基本と詳細リスト("", i対象年月日)
            If cs_FK_利用者.IsEmpty = False Then
                For Each recRec As cデータ_機能訓練記録01_基本 In m_訓練記録
                    If cs_FK_利用者.IsFind(recRec.FK_利用者) Then
                        ret.Add(recRec)
                    End If
                Next
            End If

        ElseIf i記録読込みオプション = en記録読込みオプション.年月_1ヶ月 Then
            '利用者を絞込み＋サービスグループに
            Dim cs対象年月日 As New cSqlString
            For Each rec As cAdo In New SelectAll(cデータ_サービス開始終了記録._TBL名, stSEL利用者 & st日付条件 & String.Format(" And [{0}] = '{1}'", cデータ_サービス開始終了記録._Fld_記録区分, en.enumToString(en.サービス開始終了記録.〆, True)), "", fc.AdoObj_Seq)
                Dim m As New cデータ_サービス開始終了記録
                rec.Load_1レコード(m, m.GetType().GetFields())

                cs対象年月日.Add(fc.d日付関係.西暦YMD(m.対象年月日), True, "'", ",", "")
            Next

            If cs対象年月日.IsEmpty = False Then
                If 0 = InStr(st日付条件, "And") Then
                    st日付条件 = " And " & st日付条件
                End If

                ' The loader gets Date.MinValue, so the month test below is what limits records to
                ' the target month. Each record's day must also appear in the 〆 date list.
                m_訓練記録 = cデータ_機能訓練記録01_基本.f_Make利用者_機能訓練記録_基本と詳細リスト(iFK_利用者, Date.MinValue)
                For Each recRec As cデータ_機能訓練記録01_基本 In m_訓練記録
                    If fc.d日付関係.西暦YM_Int(recRec.対象年月日) = fc.d日付関係.西暦YM_Int(i対象年月日) AndAlso cs対象年月日.IsFind(fc.d日付関係.西暦YMD(recRec.対象年月日)) Then
                        ret.Add(recRec)
                    End If
                Next
            End If

        End If                     'If i記録読込みオプション = ..

        Return ret
    End Function

    ''' <summary>
    ''' Holds one add-on column: service-type codes for 居宅 and 予防, header text, item type, the
    ''' schedule property it reads, and its selectable values.
    ''' </summary>
    Private Class c加減算_項目
        Public サービス種類_居宅 As Integer
        Public サービス種類_予防 As Integer
        Public 見出し列名 As String
        Public 項目タイプ As en加減算_項目タイプ
        Public スケジュール_プロパティ名 As String
        Public 選択値List As String()

        ' Run.PageNo of this screen's four tabs (the same order as en画面ID).
        Public Enum enPageNo As Integer
            日別対象者確認 = 0
            利用者別設定_期間入力 = 1
            月別表示_日付毎 = 2
            月別表示_利用者毎 = 3
        End Enum

        ''' <summary>
        ''' Builds one line of text. For example, header A with 居宅 0 and 予防 5 gives "&lt;A&gt; 居宅:X
        ''' 予防:5 【prop】", followed by the selectable values run together with no separator.
        ''' </summary>
        Public Shadows Function ToString() As String
            Dim ret As String = ""
            ret = ret & "<" & 見出し列名 & "> 居宅:" & CStr(IIf(0 = サービス種類_居宅, "X ", サービス種類_居宅)) & " 予防:" & CStr(IIf(0 = サービス種類_予防, "X ", サービス種類_予防)) & " 【" & スケジュール_プロパティ名 & "】"
            Dim 選択値For As New cFor(Of String)(選択値List, cFor(Of String).en処理順.先頭から)
            For Each st選択値 As String In 選択値For
                ret &= st選択値
            Next
            Return ret
        End Function

        ''' <summary>
        ''' 予防 is optional and defaults to 0, which ToString shows as X.
        ''' </summary>
        Public Sub New(ByVal サービス種類_居宅 As Integer, ByVal 見出し列名 As String, ByVal 項目タイプ As en加減算_項目タイプ, ByVal スケジュール_プロパティ名 As String, ByVal 選択値List As String(), Optional ByVal サービス種類_予防 As Integer = 0)
            Me.サービス種類_居宅 = サービス種類_居宅
            Me.見出し列名 = 見出し列名
            Me.項目タイプ = 項目タイプ
            Me.スケジュール_プロパティ名 = スケジュール_プロパティ名
            Me.選択値List = 選択値List
            Me.サービス種類_予防 = サービス種類_予防
        End Sub
    End Class

    Private Enum en加減算_項目タイプ As Integer
        一回 = 0
        名称 = 1
        初回 = 2
        一月 = 3
        コンボ = 4
        チェック = 5
        コンボ_起算日 = 6
    End Enum

    Private Enum en画面ID As Integer
        日付別設定_対象日 = 0
        利用者別設定_基準年月 = 1
        月別表示_日付毎 = 2
        月別表示_利用者毎 = 3
    End Enum

    ' 対象_13_資格者区分 is "00.正看護師" or "01.准看護師"; its number 1 is the one that turns a
    ' 定期巡回 code into its 准看 code (as in f_convert正看護師or准看護師コード_定期巡回がらみのサービス's other caller).
    Private Enum en資格者区分 As Integer
        看護師 = 1
    End Enum

    ''' <summary>
    ''' Chooses whether the two record readers limit their results to one day or to a whole month.
    ''' </summary>
    Private Enum en記録読込みオプション As Integer
        年月日_1日 = 0
        年月_1ヶ月 = 1
    End Enum

End Class
