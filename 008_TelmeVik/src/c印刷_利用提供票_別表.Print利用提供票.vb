' Builds the print pages for a usage or provision slip from one user's billing data. Print利用提供票
' first chooses the header office for a provision slip from the rows that match the office number
' in PrefixId, storing it in the 印刷オプション_事業所_時間順 fields. It then calls make利用票データ to fill m請求計算情報
' and loops over that data's display list, adding one cell list per page to pAllDataList,
' optionally with a GroupKey. set包括支援センターと委託事業所情報 separately derives the planner name and the
' names of the home-care or support-center office and the delegated office.
Option Strict Off
Option Explicit On

Imports FirstCare.Data
Imports fc = FirstCare.Data.FCLib

Partial Public Class c印刷_利用提供票_別表

#Region "提供票　事業所時間順"
#End Region  '提供票　事業所時間順

    ''' <summary>
    ''' 利用票提供票　を印刷
    ''' </summary>
    ''' <param name="is利用票または提供票"></param>
    ''' <param name="isプランまたは実績"></param>
    ''' <remarks></remarks>
    Public Sub Print利用提供票(ByVal is利用票または提供票 As en.利用票または提供票,
               ByVal isプランまたは実績 As en.プランまたは実績,
               ByVal is保険外サービスを印刷しない As Boolean, _
               ByVal i請求データ As c請求_利用者情報,
               ByVal pAllDataList As List(Of List(Of c印刷_Cell)),
               ByVal PrefixId As String,
               ByVal is連携 As Boolean,
               ByVal i連携_加入者ID As String,
               ByVal i連携_指定FK_事業所リスト As List(Of String),
               ByVal groupKeysBy印刷CellList As Dictionary(Of List(Of c印刷_Cell), c印刷_利用提供票_別表.GroupKey))

        ' The three header fields are reset on every call, so a 利用票 run, or a provision run with
        ' no matching rows, never keeps the office chosen by a previous call.
        Me.印刷オプション_事業所_時間順_事業所番号 = ""
        Me.印刷オプション_事業所_時間順_宛先事業所名 = ""
        Me.印刷オプション_事業所_時間順_Is自社_事業所 = False

        ' These stay Nothing unless at least one matching row is found below; they then feed the
        ' GroupKey of every page.
        Dim wGroupKey用_事業所番号 As String = Nothing
        Dim wGroupKey用_FK_事業所 As String = Nothing

        '********************************************
        '印刷のヘッダー事業所を取得
        '
        '********************************************
        If (is利用票または提供票 = en.利用票または提供票.提供票) Then
            ' The first 10 characters of PrefixId are taken as the office number and rows are
            ' matched against it; if no row matches, it remains the header office number.
            Me.印刷オプション_事業所_時間順_事業所番号 = Mid(PrefixId, 1, 10)

            ' These are three parallel lists: index i holds a distinct service type, plus the FK
            ' and recipient name of the first row that had that type, so insertion order decides
            ' which office wins when there are several types.
            Dim m認証を適応時のサービス種類ListTemp As New List(Of Integer)
            Dim m事業所_FK_事業所_Listtemp As New List(Of String)
            Dim m事業所_宛先事業所名_Listtemp As New List(Of String)

            For Each w提供票 In i請求データ.表示印刷用_提供票リスト
                If w提供票 Is Nothing Then Continue For

                ' A row is skipped only when neither its plan side nor its result side belongs to
                ' the office number; a row that matches on either side is kept.
                If (w提供票.予定_提供票 Is Nothing OrElse Me.印刷オプション_事業所_時間順_事業所番号 <> w提供票.予定_提供票.事業所番号) AndAlso _
                    (w提供票.実績_提供票 Is Nothing OrElse Me.印刷オプション_事業所_時間順_事業所番号 <> w提供票.実績_提供票.事業所番号) Then Continue For

                Dim wintサービス種類 As Integer = 0
                Dim mFK_事業所 As String = ""
                Dim m宛先sサービス種類用_事業所名 As String = ""
                ' The plan side is preferred; the result side is read only when the plan side is
                ' missing or belongs to another office.
                If Not w提供票.予定_提供票 Is Nothing AndAlso Me.印刷オプション_事業所_時間順_事業所番号 = w提供票.予定_提供票.事業所番号 Then
                    wintサービス種類 = fc.ToInt(w提供票.予定_提供票.サービス種類, False)
                    mFK_事業所 = w提供票.予定_提供票.FK_事業所
                    m宛先sサービス種類用_事業所名 = w提供票.予定_提供票.提供票や別表用_サービス種類用_事業所名
                ElseIf Not w提供票.実績_提供票 Is Nothing AndAlso Me.印刷オプション_事業所_時間順_事業所番号 = w提供票.実績_提供票.事業所番号 Then
                    wintサービス種類 = fc.ToInt(w提供票.実績_提供票.サービス種類, False)
                    mFK_事業所 = w提供票.実績_提供票.FK_事業所
                    m宛先sサービス種類用_事業所名 = w提供票.実績_提供票.提供票や別表用_サービス種類用_事業所名
                End If

                ' A later row whose type was already seen is ignored even if its FK differs; for
                ' example, types 11, 11, 13 leave the lists with 11 and 13, and the FK of the
                ' first 11 row.
                Dim bln同一サービス1 As Boolean = False
                For Each intサービス種類Temp As Integer In m認証を適応時のサービス種類ListTemp
                    If intサービス種類Temp = wintサービス種類 Then
                        bln同一サービス1 = True
                        Exit For
                    End If
                Next
                If bln同一サービス1 = False Then
                    m認証を適応時のサービス種類ListTemp.Add(wintサービス種類)
                    m事業所_FK_事業所_Listtemp.Add(mFK_事業所)
                    m事業所_宛先事業所名_Listtemp.Add(m宛先sサービス種類用_事業所名)
                End If
                '2018/08/10
                'ここで認証＆サービス種類に応じて複数のリストを作成する。 すでに作成済みの場合追加しない。 
            Next

            ' With exactly one type, the office is fetched from the cache by the collected FK;
            ' with no types, the header keeps the prefix number and an empty name.
            If 1 = m認証を適応時のサービス種類ListTemp.Count Then
                'リストにが一つしか無い場合はその事業所を利用
                Dim serviceJigyosyo1 As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(m事業所_FK_事業所_Listtemp(0))
                ' When the key equals this literal, the recipient name comes from the row itself
                ' and the office is not marked as in-house; otherwise the name is the office's
                ' per-type name from GetKobetuMeisyo.
                If "000000000000_0" = serviceJigyosyo1.PK_サービス事業者 Then
                    'この場合、自社が請求対象では無い。
                    If (is利用票または提供票 = en.利用票または提供票.提供票) Then
                        '宛先事業所は請求対象名から取得する。
                    End If
                    Me.印刷オプション_事業所_時間順_宛先事業所名 = m事業所_宛先事業所名_Listtemp(0)
                    Me.印刷オプション_事業所_時間順_事業所番号 = serviceJigyosyo1.事業所番号
                    Me.印刷オプション_事業所_時間順_Is自社_事業所 = False
                Else
                    Dim m事業所名 As String = serviceJigyosyo1.GetKobetuMeisyo(m認証を適応時のサービス種類ListTemp(0))
                    Me.印刷オプション_事業所_時間順_宛先事業所名 = m事業所名
                    Me.印刷オプション_事業所_時間順_事業所番号 = serviceJigyosyo1.事業所番号
                    ' Is自社 becomes True only when the in-house FK registered for this service type
                    ' equals the FK collected from the rows.
                    If mCashManager.認証適用後のサービス種類別自社FK_事業所List(m認証を適応時のサービス種類ListTemp(0)) = m事業所_FK_事業所_Listtemp(0) Then
                        Me.印刷オプション_事業所_時間順_Is自社_事業所 = True
                    End If
                End If
                wGroupKey用_事業所番号 = serviceJigyosyo1.事業所番号
                wGroupKey用_FK_事業所 = m事業所_FK_事業所_Listtemp(0)
            ElseIf 1 < m認証を適応時のサービス種類ListTemp.Count Then
                ' Several types share one header, so the office of the first-collected type and
                ' its general 名称 are used, and only that first type is checked for the in-house
                ' flag.
                Dim serviceJigyosyo2 As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(m事業所_FK_事業所_Listtemp(0)) '複数のサービスをまとめるためサービス種類が先頭のサービス事業所を採用する
                Me.印刷オプション_事業所_時間順_宛先事業所名 = serviceJigyosyo2.名称
                Me.印刷オプション_事業所_時間順_事業所番号 = serviceJigyosyo2.事業所番号
                If mCashManager.認証適用後のサービス種類別自社FK_事業所List(m認証を適応時のサービス種類ListTemp(0)) = m事業所_FK_事業所_Listtemp(0) Then
                    Me.印刷オプション_事業所_時間順_Is自社_事業所 = True
                End If
                wGroupKey用_事業所番号 = serviceJigyosyo2.事業所番号
                wGroupKey用_FK_事業所 = m事業所_FK_事業所_Listtemp(0)
            End If
        End If

        ''**************************************
        ''請求_利用者情報クラスの初期化
        ''******************************************
        m処理対象_事業所番号 = ""
        ' This must run before the page loop, because it fills Me.m請求計算情報, whose 表示印刷用_提供票リスト is
        ' what the pages below print from, rather than the list in i請求データ.
        Me.make利用票データ(isプランまたは実績, is利用票または提供票, is保険外サービスを印刷しない, i請求データ)
        '**************************************
        '請求_利用者情報クラスの初期化
        '******************************************
        Dim b_利用票ソート As Boolean = False

        ''**************************************
        ''提供票を生成
        ''******************************************
        Dim m表示用リスト As List(Of c請求_利用者情報.提供票_予定と実績_マージ後の１行) = Me.m請求計算情報.表示印刷用_提供票リスト

        '表示印刷用リストでソートを行う必要がある場合に事業所順にする。
        Dim m利用票印刷用リスト As List(Of c請求_利用者情報.提供票_予定と実績_マージ後の１行) = m表示用リスト

        ' Collects the first row of each run of consecutive rows that share a service type and FK.
        ' When a run ends, the first 処遇改善加算 row in the display list that has the previous run's
        ' type and FK, and the same 30日超 flag as the row starting the new run, is added before
        ' that row. For example, types A, A, B at one FK give the first A row, A's 加算 row if one
        ' is found, then the B row.
        Dim m表示用リスト_改良本番_同一事業所連続 As New List(Of c請求_利用者情報.提供票_予定と実績_マージ後の１行)
        Dim lngPrevサービス種類_ As Integer = 0
        Dim strPrevFK事業所_ As String = ""
        For Each 表示用リスト行 In m利用票印刷用リスト
            Dim int表示用リスト行サービス種類 As Integer = If(表示用リスト行.予定_提供票 IsNot Nothing, 表示用リスト行.予定_提供票.intサービス種類, If(表示用リスト行.実績_提供票 IsNot Nothing, 表示用リスト行.実績_提供票.intサービス種類, 0))
            Dim str表示用リスト行事業所 As String = If(表示用リスト行.予定_提供票 IsNot Nothing, 表示用リスト行.予定_提供票.FK_事業所, If(表示用リスト行.実績_提供票 IsNot Nothing, 表示用リスト行.実績_提供票.FK_事業所, ""))
            Dim b30日超 As Boolean = If(表示用リスト行.予定_提供票 IsNot Nothing, (0 < InStr(表示用リスト行.予定_提供票.サービス名称, "30日超")), If(表示用リスト行.実績_提供票 IsNot Nothing, (0 < InStr(表示用リスト行.実績_提供票.サービス名称, "30日超")), False))
            If int表示用リスト行サービス種類 <> lngPrevサービス種類_ OrElse str表示用リスト行事業所 <> strPrevFK事業所_ Then

                ' A previous type of 0 means no run has started yet, so the first row is added
                ' without a search.
                If 0 <> lngPrevサービス種類_ Then
                    '同一グループでもっとも上の枝番の行を格納する。
                    For Each w候補表示用リスト行 In m表示用リスト

                        Dim int候補表示用リスト行サービス種類 As Integer = If(w候補表示用リスト行.予定_提供票 IsNot Nothing, w候補表示用リスト行.予定_提供票.intサービス種類, If(w候補表示用リスト行.実績_提供票 IsNot Nothing, w候補表示用リスト行.実績_提供票.intサービス種類, 0))
                        Dim str候補表示用リストサービスコード As String = If(w候補表示用リスト行.予定_提供票 IsNot Nothing, w候補表示用リスト行.予定_提供票.サービスコード, If(w候補表示用リスト行.実績_提供票 IsNot Nothing, w候補表示用リスト行.実績_提供票.サービスコード, ""))
                        Dim str候補表示用リスト行事業所 As String = If(w候補表示用リスト行.予定_提供票 IsNot Nothing, w候補表示用リスト行.予定_提供票.FK_事業所, If(w候補表示用リスト行.実績_提供票 IsNot Nothing, w候補表示用リスト行.実績_提供票.FK_事業所, ""))
                        Dim b30日超候補 As Boolean = If(w候補表示用リスト行.予定_提供票 IsNot Nothing, (0 < InStr(w候補表示用リスト行.予定_提供票.サービス名称, "30日超")), If(w候補表示用リスト行.実績_提供票 IsNot Nothing, (0 < InStr(w候補表示用リスト行.実績_提供票.サービス名称, "30日超")), False))
                        If c介護職員処遇改善_加算率.f_Is介護職員処遇改善加算(int候補表示用リスト行サービス種類, str候補表示用リストサービスコード) Then
                            If int候補表示用リスト行サービス種類 = lngPrevサービス種類_ AndAlso
                            str候補表示用リスト行事業所 = strPrevFK事業所_ AndAlso
                            b30日超 = b30日超候補 Then
                                m表示用リスト_改良本番_同一事業所連続.Add(w候補表示用リスト行)
                                Exit For
                            End If
                        End If
                    Next
                End If
                lngPrevサービス種類_ = int表示用リスト行サービス種類
                strPrevFK事業所_ = str表示用リスト行事業所
                m表示用リスト_改良本番_同一事業所連続.Add(表示用リスト行)
            End If
        Next

        ' i開始 is changed only by passing it to print利用提供票_印刷_明細, so the loop depends on that call
        ' moving it to the list's Count; each pass produces one page.
        Dim i開始 As Integer = 0
        While i開始 < Me.m請求計算情報.表示印刷用_提供票リスト.Count
            Dim pPrintDatalist As New List(Of c印刷_Cell)
            print利用提供票_印刷_ヘッダ(isプランまたは実績, is利用票または提供票, Me.m請求計算情報, pPrintDatalist, False, i請求データ.保険証情報.Is予防, is連携, i連携_加入者ID)

            ' The sort runs at most once, guarded by b_利用票ソート, and reorders the same list object
            ' that m請求計算情報 holds, because m表示用リスト refers to it.
            If PropIni.IsDebug提供票印刷_サービス事業所_時間順 Then
                If is利用票または提供票 = en.利用票または提供票.提供票 Then
                    If c印刷_利用提供票_別表.提供票印刷_事業所_時間順 Then
                        If Not b_利用票ソート Then
                            b_利用票ソート = True
                            m表示用リスト.Sort(New c印刷_利用提供票_別表.cソート用_提供票印刷時_事業所ごと順に並べ替え())
                        End If
                    End If
                End If
            End If

            ' In service provision mode, m表示用リスト is replaced on every page by the function's
            ' result, so later pages read the returned list rather than the one held by m請求計算情報.
            If fc.Isサービス提供モード Then
                m表示用リスト = f_sort表示印刷用_提供用リスト_限度対象外行を考慮(m表示用リスト, False)
            End If
            Me.print利用提供票_印刷_明細(isプランまたは実績, _
                is利用票または提供票, _
                m表示用リスト, pPrintDatalist, i開始)
            '***********************************************

            pAllDataList.Add(pPrintDatalist)
            '***********************************************
            '印刷分類のgroupキーを格納する場合
            If Not groupKeysBy印刷CellList Is Nothing Then
                Dim w帳票種別 As 帳票種別 = 帳票種別.提供票
                If is利用票または提供票 = en.利用票または提供票.利用票 Then
                    w帳票種別 = 帳票種別.利用票
                End If
                ' The page's cell list is the dictionary key; List does not override equality, so
                ' each newly created list is a distinct key and Add does not collide across pages.
                Dim groupKey As New GroupKey(i請求データ, w帳票種別, 表種別.本表, wGroupKey用_事業所番号, wGroupKey用_FK_事業所, 印刷オプション_事業所_時間順_宛先事業所名)
                groupKeysBy印刷CellList.Add(pPrintDatalist, groupKey)
            End If
            If PropRes.DlgPrintByJigyosyo Then
                If 0 < pPrintDatalist.Count Then
                    ' pAllDataList already contains this page, so the suffix is the page count
                    ' plus one; the first page added to an empty list gets PrefixId followed by
                    ' "002".
                    pPrintDatalist(0).prefix = PrefixId & Format(pAllDataList.Count + 1, "000")
                End If
            End If
            '**************************************
            '3割のレイアウト変更対応　Start 2014.06.05
            '**************************************
            Dim row押印欄y As Integer = 1720
            ' Moves the stamp row from 1720 to 1780 when the result report column is printed.
            If Me.mIs実績報告欄印刷 Then
                '実績報告欄が印刷される場合は60mmずらす
                '身エリア拡張サイズ変更時に修正も必要である。
                row押印欄y = row押印欄y + 60
            End If
            ' The second argument is True only for a provision slip, and the stamp row computed
            ' above is passed through.
            Me.s_Print居宅版Free版_情報(pPrintDatalist, is利用票または提供票 = en.利用票または提供票.提供票, False, row押印欄y)
            '**************************************
            '3割のレイアウト変更対応　End 2014.06.05
            '**************************************

        End While

    End Sub
    ''' <summary>
    ''' Fills three ByRef outputs from the billing data: the planner name, the home-care office or
    ''' support-center name, and the delegated office name.
    ''' </summary>
    Private Sub set包括支援センターと委託事業所情報(ByVal i請求データ As c請求_利用者情報, _
                                             ByRef o居宅または包括事業所名 As String, _
                                             ByRef o委託事業所名 As String, _
                                             ByRef oケアプランナー名 As String)
        ' Outputs are cleared first, so each branch below sets only what applies and the rest stay
        ' empty.
        o居宅または包括事業所名 = ""
        o委託事業所名 = ""
        oケアプランナー名 = ""
        Dim w請求データ As c請求_利用者情報 = i請求データ

        '担当者名は提供票居宅介護支援経過記録票に起こすのが担当なので、ここでは担当者名が空であれば該当する処理を行う
        If w請求データ.提供票実績報告用_担当者名 <> "" Then
            oケアプランナー名 = w請求データ.提供票実績報告用_担当者名
        Else
            oケアプランナー名 = w請求データ.ケアマネージャ_氏名
            ' For example, the number "123" gives "123 " followed by the name; with
            ' PrintOptionSenmon True or an empty number, only the name is used.
            If PropIni.PrintOptionSenmon = False Then
                If w請求データ.ケアマネージャ_専門員番号 <> "" Then
                    oケアプランナー名 = w請求データ.ケアマネージャ_専門員番号 & " " & oケアプランナー名
                End If
            End If
        End If

        ' For a prevention user, the support center's name goes in the office slot and a delegated
        ' name may be added; otherwise only the plan office name is used.
        If w請求データ.保険証情報.Is予防 Then
            '居宅介護支援事業所名に包括支援センターが入る
            o居宅または包括事業所名 = w請求データ.保険証情報.月末の包括支援センター_事業所名
            '委託
            If w請求データ.保険証情報.月末の包括支援センター_FK_事業所番号 <> "" Then
                ' The delegated name is set only when the plan office number is non-empty and
                ' differs from the center's number; an empty or equal number leaves it empty.
                If "" <> w請求データ.保険証情報.月末の居宅サービス計画_事業所番号 AndAlso w請求データ.保険証情報.月末の包括支援センター_事業所番号 <> w請求データ.保険証情報.月末の居宅サービス計画_事業所番号 Then
                    o委託事業所名 = w請求データ.保険証情報.月末の居宅サービス計画_事業所名
                End If
            End If
        Else
            o居宅または包括事業所名 = w請求データ.保険証情報.月末の居宅サービス計画_事業所名
        End If
        ' This clears only the local reference; the caller's i請求データ is unaffected.
        w請求データ = Nothing
    End Sub
End Class
