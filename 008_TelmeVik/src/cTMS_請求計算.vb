' Builds the list of users for a billing calculation at a target date, and then runs that
' calculation over a chosen list. The list builder resets caches and walks the cached users. For
' each user it reads insurance certificate data for the date, sets any error, and marks error-free
' entries as selected. It then sorts the list and passes it to Set請求エラー情報. The run method flags
' the service kinds that have an own office, calls the invoice calculation, and copies the shared
' results back only when the run finished uninterrupted.
Option Strict Off
Option Explicit On

Public Class cTMS_請求計算

    ''' <summary>
    ''' TMS連携 請求アップロード用の請求計算中
    ''' </summary>
    Public Shared Function IsTMS_アップロード用の請求計算中() As Boolean

        ' True only when Run.MinorNo equals the TMS upload billing tab number.
        Return Run.MinorNo = en.タブシート_番号.請求_TMS_アップロード
    End Function

    ''' <summary>
    ''' 請求計算対象_利用者リスト作成
    ''' </summary>
    ''' <param name="i対象年月日"></param>
    Public Shared Function f_Create請求計算_対象利用者_全員のリスト(i対象年月日 As Date) As List(Of cデータ_請求手順_利用者別)

        ' Assigning to the function name sets the return value; rows are added to this list in the
        ' loop, and it is sorted in place before the method ends.
        f_Create請求計算_対象利用者_全員のリスト = New List(Of cデータ_請求手順_利用者別)

        '■データクリア
        cデータ_登録_有料サービス.CreateCash(False)
        ' The residence cache is rebuilt for the year-month integer derived from the target date.
        cデータ_居住利用.CreateCashList_居住利用一覧用リスト(fc.d日付関係.西暦YM_Int(i対象年月日))

        Dim cJigyosyo As cデータ_登録_自社情報 = Get自社情報()

        For Each CRiyo As cCashRiyosya In mRiyosya
            ' Null slots in mRiyosya produce no row.
            If CRiyo Is Nothing Then Continue For

            Dim cH As cCashHokensyo = CRiyo.GetHokensyoInf(i対象年月日)

            ' Both medical lists stay empty unless the debug medical visiting-nursing setting is
            ' on. When they are empty, a missing certificate or a bad application category becomes
            ' an error.
            Dim CRiyoHi_N As New List(Of cデータ_利用者_医療保険_被保)                 'APP_CHG06409_Add 2015/06/12
            Dim cKohi As New List(Of cデータ_利用者_医療保険_公費)                      'APP_CHG06409_Add 2015/06/12

            If mWelnolio_PropIni.IsDebug_訪問看護_医療保険 Then
                CRiyoHi_N = CRiyo.GetHokensyoInf_IryoN(i対象年月日)
                cKohi = CRiyo.Get医療公費_n件分リスト(i対象年月日, Date.MinValue)
            End If

            Dim 自J事業所番号 As String = ""
            Dim 自J事業所CD As String = ""
            If cH.IsYobo Then
                If cH.SiteiJigyosyoNo43_Jno <> "" Then
                    mCashManager.Get_サービス事業所情報_JigyosyoNo(事業所種類_個別.予防_介護予防支援_内部2, cH.SiteiJigyosyoNo43_Jno, 自J事業所番号, 自J事業所CD)
                End If
            End If
            Dim 他J事業所番号 As String = ""
            Dim 他J事業所CD As String = ""
            Dim J事業所_他 As cCashJigyosyo = Nothing
            If cH.IsYobo = False Then
                If cH.SiteiJigyosyoNo43_Jno <> "" Then
                    mCashManager.Get_サービス事業所情報_JigyosyoNo(事業所種類_個別.介護_居宅介護支援_内部, cH.SiteiJigyosyoNo43_Jno, 他J事業所番号, 他J事業所CD)
                    ' If the lookup returns no number, mJigyosyoJoho_V2 is scanned for an office
                    ' whose number matches, and the first match is kept.
                    If 他J事業所番号 = "" Then
                        '他事業所検索で事業所キーにて検索
                        For Each J In mJigyosyoJoho_V2
                            If J Is Nothing Then Continue For

                            If J.事業所番号 = cH.SiteiJigyosyoNo43_Jno Then
                                J事業所_他 = J
                                Exit For
                            End If
                        Next
                    End If
                End If
            End If

            Dim cR As New cデータ_請求手順_利用者別

            'ws_Get被保険者証情報  利用者管理-被保険者情報    
            With cR
                .FK_利用者 = CRiyo.PK_Key
                .氏名 = CRiyo.simei
                .氏名_フリガナ = CRiyo.KanaSei & " " & CRiyo.KanaMei
                .サービス中止日付 = CRiyo.ServiceSyuryoBi
                .サービス中止理由 = CRiyo.serviceSyuryoRiyu

                ' Every row starts with no error and blank insurer, insured and care-level values,
                ' which stay blank when no certificate is found.
                .エラー要因 = en.請求_利用者JOB_定義.エラー_なし
                .ErrMsg = ""

                '初期処理
                .Is予防 = False

                .Is他事業所 = False
                .保険者番号 = ""
                .被保険者番号 = ""
                .要介護度 = ""

                '保険者番号、被保険者番号、要介護度、申請区分
                With cR
                    ' Checks run in order, and only the first that matches applies: an empty PK
                    ' means a deleted user, a blank insured number means no certificate for the
                    ' date, and otherwise the application category is checked.
                    If CRiyo.PK_Key = "" Then
                        '削除された利用者
                        .エラー要因 = en.請求_利用者JOB_定義.エラー_削除された利用者
                        .ErrMsg = "削除された利用者です"
                    ElseIf cH.HihoNo = "" Then
                        '[被保険者証情報] に対象年月のレコード無し

                        If CRiyoHi_N.Count = 0 AndAlso cKohi.Count = 0 Then
                            '高齢者住宅(非請求)チェック
                            If CRiyo.Is高齢者住宅版_入居の利用者 Then
                                '高齢者住宅の入居者はエラーにしない

                            Else

                                ' The certificate is read again with a far-future date; if one is
                                ' found, its start and end dates are added to the message in
                                ' parentheses.
                                cH = CRiyo.GetHokensyoInf(#12/31/2099#)

                                .エラー要因 = en.請求_利用者JOB_定義.エラー_被保_なし
                                .ErrMsg = "被保険者証が存在しません"

                                If cH.HihoNo <> "" Then
                                    .ErrMsg &= "(" & fc.d日付関係.和暦簡略Dot表示YMD(cH.開始年月日(False)) & " ～ " & fc.d日付関係.和暦簡略Dot表示YMD(cH.syuryoBi(False)) & ")" 'APP_CHG05608 Add 2015/5/7
                                End If
                            End If
                        End If

                    Else
                        .Is予防 = cH.IsYobo
                        .Is他事業所 = cH.IsTajigyosyo

                        .保険者番号 = cH.HokensyaNo
                        .被保険者番号 = cH.HihoNo
                        .要介護度 = cH.Yokaigodo
                        ._p申請区分 = cH.SinseiKubun

                        '【被保険者】RcH.申請区分に「認定」、「その他」、「申請中」いずれかの用語が含まれていない
                        If CRiyoHi_N.Count = 0 AndAlso cKohi.Count = 0 Then

                            ' The category passes if it contains 認定, その他 or 申請中 anywhere, since
                            ' InStr returns a position above 0. Any other text, including an empty
                            ' one, sets the category error.
                            If 0 < InStr(cH.SinseiKubun, "認定") Then

                            ElseIf 0 < InStr(cH.SinseiKubun, "その他") Then

                            ElseIf 0 < InStr(cH.SinseiKubun, "申請中") Then

                            Else

                                .エラー要因 = en.請求_利用者JOB_定義.エラー_被保険者証_申請区分

                            End If
                        End If


                    End If
                End With
            End With

            '画面における選択済み
            If cR.エラー要因 = en.請求_利用者JOB_定義.エラー_なし Then
                ' Rows with an error are still added so they can be listed, but only error-free
                ' rows are preselected.
                cR.Is選択済み = True
            End If

            f_Create請求計算_対象利用者_全員のリスト.Add(cR)
        Next


        '在宅 優先順位ソート
        f_Create請求計算_対象利用者_全員のリスト.Sort(New cCashComparer(Of cデータ_請求手順_利用者別)(en.ソート順.昇順))


        ' The sorted list is passed on with the same date for further error processing.
        cデータ_請求手順_利用者別.Set請求エラー情報(i対象年月日, f_Create請求計算_対象利用者_全員のリスト)


    End Function

    ''' <summary>
    ''' 請求計算 実行
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared Sub s_Calc請求計算(ByVal i計算対象利用者_リスト As List(Of cデータ_請求手順_利用者別), ByVal i対象年月 As Integer, o請求計算結果_利用者リスト As List(Of cデータ_請求_利用者請求書), Optional ByVal hide進捗状況Progress As Boolean = False)

        Dim cSeikyu As New c印刷_利用者請求書

        ' Indexes 0 to 99, one per service-kind number.
        Dim b計算対象サービス種類(99) As Boolean

        For iCnt As Integer = 0 To mCashManager.認証適用後のサービス種類別自社FK_事業所List.Length - 1
            If mCashManager.認証適用後のサービス種類別自社FK_事業所List(iCnt) = "" Then Continue For

            ' For each service kind whose own-office key is not empty, both that kind and the kind
            ' mapped by Get居宅To予防_サービス種類 are flagged.
            b計算対象サービス種類(iCnt) = True

            b計算対象サービス種類(c請求_基本.Get居宅To予防_サービス種類(iCnt)) = True
        Next

        If mWelnolio_PropIni.IsDebug_訪問看護_医療保険 Then
            ' Under the debug medical setting, visiting nursing is calculated even without an
            ' office.
            b計算対象サービス種類(en.サービス種類.訪問看護) = True
        End If

        '請求計算実行
        c印刷_利用者請求書.Is処理中断 = False

        '利用者分スタート
        cSeikyu.Exec利用者請求書印刷_請求計算(i対象年月, i計算対象利用者_リスト.ToArray, b計算対象サービス種類, True, hide進捗状況Progress)

        ' If the run was interrupted, the caller's list is left as it was.
        If c印刷_利用者請求書.Is処理中断 = True Then
        Else

            If c印刷_利用者請求書.Is処理完了 Then
                ' The list is cleared first, so it ends up holding only the results from the
                ' shared 請求書データ_リスト.
                o請求計算結果_利用者リスト.Clear()
                For Each c In c印刷_利用者請求書.請求書データ_リスト
                    o請求計算結果_利用者リスト.Add(c)
                Next
            End If
        End If

    End Sub


End Class
