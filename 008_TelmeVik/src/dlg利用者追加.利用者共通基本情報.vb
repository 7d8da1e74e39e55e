' Builds sample data for the user-add dialog: one user's insurance certificate, public-subsidy and
' cost-reduction records, and shared billing masters for out-of-insurance, attached and residence
' services, each written through SelectAppend record sets on a caller-supplied cAdo. Master rows
' are inserted only when a count query finds their billing code absent, so repeated runs leave
' existing masters alone. The attached-service routine also writes its category and code pairs
' into the M_初期値情報 defaults. Two button handlers run generator routines under a locked update,
' then s_doデータ登録後の処理 refreshes the cached data named by the registration flags. A helper maps a
' short home-care label to its service code.
Option Strict Off
Option Explicit On
Imports System.Runtime.InteropServices
Imports System.Drawing.Drawing2D

Imports jp.ne.sakura.renvidex
Imports jp.ne.sakura.renvidex.ファイル操作_基礎関数
Imports jp.ne.sakura.renvidex.ファイルアクセス直接



Imports System.Security.Cryptography

Partial Public Class dlg利用者追加
    Inherits System.Windows.Forms.Form

#Region "変数（データ）"

    ''' <summary>
    ''' These Boolean fields start False and are read by s_doデータ登録後の処理 to decide which cached
    ''' management areas to refresh after a successful locked update.
    ''' </summary>
    Private mIs自社情報_登録済み As Boolean
    Private mIs事業所情報_登録済み As Boolean
    Private mIs課金情報_登録済み As Boolean
    Private mIs初期値情報_登録済み As Boolean

#End Region

    '利用者の共通基本情報
    '============================================================


#Region "介護保険証情報"

    ''' <summary>
    ''' Appends a certificate row for iFK_利用者 on each record set SelectAppend yields; every date is
    ''' derived from today, and the optional flags shift the validity period, add benefit limits or
    ''' change the number prefix.
    ''' </summary>
    Private Sub s_create被保険者証情報(ByVal adoObj As cAdo, ByVal iFK_利用者 As String, _
                                       ByVal is生保単独 As Boolean, ByVal i要介護度 As String, _
                                        ByVal jjV2 As cCashJigyosyo, _
                                        Optional ByVal is月途中から開始 As Boolean = False _
                                        , Optional ByVal is月途中で終了 As Boolean = False _
                                        , Optional ByVal i連続登録時の差分数値 As Integer = 0 _
                                        , Optional ByVal is給付制限7割 As Boolean = False _
                                        , Optional ByVal is償還払い As Boolean = False _
                                        )

        For Each rs As cAdo In New SelectAppend("M_利用者情報_被保険者証", _
                                    adoObj)


            Dim regObj_利用者_被保 As New cデータ_利用者_被保
            With regObj_利用者_被保

                ' A fresh GUID on each call gives every appended row its own update key, even when
                ' the same user receives several rows.
                .更新キー = System.Guid.NewGuid.ToString
                .FK_利用者 = iFK_利用者
                '介護保険証
                .保険者番号 = mデータ_保険者.保険者番号

                ' The insured number is today's time text with its colons removed, read as an
                ' integer, plus the offset, padded to ten digits; a time text of 13:05:09 gives
                ' 130509, and an offset of 2 gives 0000130511. Adding the offset lets consecutive
                ' calls within the same second produce different numbers.
                .被保険者番号 = Format(CInt(i連続登録時の差分数値) + fc.ToInt(Replace(fc.d日付関係.時間HMS(fc.d日付関係.当日(), False), ":", ""), False), "0000000000")

                If is生保単独 Then
                    ' For the welfare-only case the first character is replaced, so 0000130511
                    ' becomes H000130511 and the length stays ten.
                    .被保険者番号 = "H" & Mid(.被保険者番号, 2)
                End If

                .認定申請_状態 = "4.認定済（新規）"
                ' Takes today's year-month and passes 10 as the day argument; both the mid-month
                ' start and the mid-month end options below hinge on this date.
                Dim tmp現在月初めの1日 = fc.d日付関係.西暦YM_Int2Date日指定(fc.d日付関係.西暦YM_Int(fc.d日付関係.当日()), 10)

                ' A mid-month start begins on that day-10 date, otherwise on the first day of
                ' today's month; the certification start below copies whichever is chosen.
                If is月途中から開始 Then
                    .表示_有効期間_開始 = tmp現在月初めの1日
                Else
                    .表示_有効期間_開始 = fc.d日付関係.月初(fc.d日付関係.当日())
                End If

                ' The end is the last day of the month five months after the start, a six-month
                ' display period: a start on the first of April ends on the last day of September.
                .表示_有効期間_終了 = fc.d日付関係.月末(fc.d日付関係.翌月または前月(.表示_有効期間_開始, 5))

                .認定の有効期間_開始 = .表示_有効期間_開始
                If is月途中で終了 Then
                    ' With a mid-month end, certification stops on the day before tmp現在月初めの1日,
                    ' while the display period keeps its six-month end.
                    .認定の有効期間_終了 = fc.d日付関係.翌日または前日(tmp現在月初めの1日, -1)
                Else
                    .認定の有効期間_終了 = .表示_有効期間_終了
                End If

                .要介護状態区分等 = i要介護度


                .支援事業者_番号1 = jjV2.事業所番号
                .支援事業者_名称1_届出年月日 = fc.d日付関係.月初(fc.d日付関係.当日())

                ' Only care grades whose text contains 支援 get a community support centre number,
                ' taken from entry 46 of the per-service office list when it is non-empty,
                ' otherwise the fixed literal below.
                If 0 < InStr(.要介護状態区分等, "支援") Then
                    If "" <> mCashManager.認証適用後のサービス種類別自社FK_事業所List(46) Then
                        .地域包括支援センター事業者番号 = mCashManager.認証適用後のサービス種類別自社FK_事業所List(46)
                    Else
                        .地域包括支援センター事業者番号 = "9999999999_0"
                    End If
                End If


                ' Both limits write slot 1; if both flags are true, the refund-payment category
                ' replaces the reduced-benefit one while the 70 percent rate set here remains.
                If is給付制限7割 Then
                    .給付制限_給付率1 = 70
                    .給付制限_区分1 = "給付額減額等"
                    .給付制限_内容1開始日付 = fc.d日付関係.月初(fc.d日付関係.当日())

                End If
                If is償還払い Then
                    .給付制限_区分1 = "償還払い"
                    .給付制限_内容1開始日付 = fc.d日付関係.月初(fc.d日付関係.当日())
                End If


            End With

            ' Append opens a new row on the record set and Save_1レコード then writes the object's
            ' values into it, so the two calls must stay in this order.
            rs.Append()
            rs.Save_1レコード(regObj_利用者_被保, Nothing)

        Next


    End Sub
#End Region

#Region "公費"
    ''' <summary>
    ''' Appends a public-subsidy row with empty insurer and insured numbers, subsidy numbers derived
    ''' from the current timestamp, a one-month validity and the caller's own-payment amount.
    ''' </summary>
    Private Sub s_create公費情報(ByVal adoObj As cAdo, ByVal iFK_利用者 As String _
                                 , ByVal i本人負担額 As Integer _
                                 , Optional ByVal is月途中から開始 As Boolean = False _
                                 , Optional ByVal i連続登録時の差分数値 As Integer = 0 _
                                 )
        For Each rs As cAdo In New SelectAppend("M_利用者情報_公費", _
                                               adoObj)

            Dim regObj_利用者_公費 As New cデータ_利用者_公費
            With regObj_利用者_公費

                .更新キー = System.Guid.NewGuid.ToString
                .FK_利用者 = iFK_利用者
                '介護保険証
                .保険者番号 = ""
                .被保険者番号 = ""
                ' Both numbers put 12 before the tail of today's YYYYMMDDHHMMSS text plus the
                ' offset: the bearer number uses the last six digits, the recipient number the
                ' last five. With a timestamp ending in 130509 and an offset of 2 they become
                ' 12130511 and 1230511.
                .公費負担者番号 = "12" & Format(CInt(i連続登録時の差分数値) + fc.ToInt(fc.s文字関係.MidRight(fc.d日付関係.__西暦YYYYMMDDHHMMSS_内部用(fc.d日付関係.当日()), 6), False), "000000")

                .公費受給者番号 = "12" & Format(CInt(i連続登録時の差分数値) + fc.ToInt(fc.s文字関係.MidRight(fc.d日付関係.__西暦YYYYMMDDHHMMSS_内部用(fc.d日付関係.当日()), 5), False), "00000")

                Dim tmp現在月初めの1日 = fc.d日付関係.西暦YM_Int2Date日指定(fc.d日付関係.西暦YM_Int(fc.d日付関係.当日()), 10)

                If is月途中から開始 Then
                    .有効期間_開始 = tmp現在月初めの1日
                Else
                    .有効期間_開始 = fc.d日付関係.月初(fc.d日付関係.当日())
                End If

                ' Validity ends on the last day of the start month, whichever start option was
                ' chosen.
                .有効期間_終了 = fc.d日付関係.月末(.有効期間_開始)

                .制度 = "12:1"

                    .利用者負担額 = i本人負担額

            End With

            rs.Append()
            rs.Save_1レコード(regObj_利用者_公費, Nothing)

        Next

    End Sub
#End Region

#Region "負担額減額"

    ''' <summary>
    ''' Appends a cost-reduction row whose scheme i制度 decides which service kinds are covered and
    ''' how the burden ratio is filled; is受領委任払い picks the payment method.
    ''' </summary>
    Private Sub s_create負担額減額情報(ByVal adoObj As cAdo _
                                        , ByVal iFK_利用者 As String _
                                        , ByVal i制度 As String _
                                        , ByVal i社福保険割合 As Integer _
                                        , ByVal i社福の食費割合 As Integer _
                                        , ByVal i社福の居住費割合 As Integer _
                                        , Optional ByVal is受領委任払い As Boolean = False _
                                        , Optional ByVal i制度3給付割合小数点付き As String = "" _
                                        )

        For Each rs As cAdo In New SelectAppend("T_利用者情報_負担額", adoObj)

            Dim regObj_利用者_負担 As New cデータ_利用者_負担
            With regObj_利用者_負担

                .更新キー = System.Guid.NewGuid.ToString
                .FK_利用者 = iFK_利用者
                .保険者番号 = ""
                .被保険者番号 = ""
                If is受領委任払い Then
                    .助成費の支給方法 = "受領委任払い (自社)"
                Else
                    .助成費の支給方法 = "国保連"
                End If


                .制度 = i制度
                .有効期間_開始 = fc.d日付関係.月初(fc.d日付関係.当日())
                ' The period always ends on June 30: a start month from June to December ends June
                ' 30 of the following year, January to May ends June 30 of the same year. The year
                ' is added as an integer before concatenation, since + binds tighter than &.
                If 6 <= fc.d日付関係.西暦M_Int(.有効期間_開始) Then
                    .有効期間_終了 = fc.d日付関係.西暦Y_Int(.有効期間_開始) + 1 & "-06-30"
                Else
                    .有効期間_終了 = fc.d日付関係.西暦Y_Int(.有効期間_開始) + 0 & "-06-30"
                End If

                ' Scheme 2 covers seven service kinds and stores the three social-welfare
                ' percentages, the burden ratio with .0 appended, so 90 becomes 90.0. A scheme
                ' other than 2 or 3 leaves the kinds and ratios at the new object's values.
                If 2 = fc.ToInt(.制度, False) Then
                    .種類11_訪問介護 = True
                    .種類15_通所介護 = True

                    .種類71_地域密着夜間対応訪問介護 = True
                    .種類72_地域密着通所介護 = True
                    .種類73_小規模多機能 = True
                    .種類76_定期巡回随時訪問介護看護 = True
                    .種類77_複合型サービス = True

                    .利用者負担割合_小数点付き = i社福保険割合 & ".0"

                    .社福_食費のみ_軽減率 = i社福の食費割合
                    .社福_居住費のみ_軽減率 = i社福の居住費割合

                ElseIf 3 = fc.ToInt(.制度, False) Then
                    '生保単独の特殊設定
                    .種類11_訪問介護 = True
                    ' Scheme 3 covers thirteen service kinds, six more than scheme 2.
                    .種類12_訪問入浴 = True
                    .種類13_訪問看護 = True
                    .種類14_訪問リハ = True
                    .種類15_通所介護 = True
                    .種類16_通所リハ = True
                    .種類17_用具貸与 = True
                    .種類31_療養指導 = True

                    .種類71_地域密着夜間対応訪問介護 = True
                    .種類72_地域密着通所介護 = True
                    .種類73_小規模多機能 = True
                    .種類76_定期巡回随時訪問介護看護 = True
                    .種類77_複合型サービス = True

                    ' A ratio string from the caller is stored as given; an empty one falls back
                    ' to 100.0.
                    If "" <> i制度3給付割合小数点付き Then
                        .利用者負担割合_小数点付き = i制度3給付割合小数点付き
                    Else
                        .利用者負担割合_小数点付き = "100.0"
                    End If


                End If
            End With

            rs.Append()
            rs.Save_1レコード(regObj_利用者_負担, Nothing)

        Next
    End Sub

#End Region

#Region "保険外単独サービス"

    ''' <summary>
    ''' Inserts two out-of-insurance master rows, a per-use meal charge and a variable residence
    ''' charge, both bound to the given service kind and to mCashManager.mJisyaJoho.自己_PK_事業所_99;
    ''' each insert is skipped when its billing code already exists.
    ''' </summary>
    Private Sub s_create保険外単独サービス(ByVal adoObj As cAdo, _
                                           ByVal i対象_サービス種類 As Integer)

        Dim regObj_保険外サービス As New cデータ_登録_保険外サービス
        With regObj_保険外サービス

            .課金コード = "990001"
            ' The count filters on the code just set, and only a zero count leads to an insert, so
            ' rerunning adds no second row for this code.
            If 0 = adoObj.GetRs_SelectCount("M_登録情報_保険外サービス", _
                    String.Format("[課金コード] = '{0}'", regObj_保険外サービス.課金コード), "", _
                    False) Then

                For Each rs As cAdo In New SelectAppend("M_登録情報_保険外サービス", _
                                                        adoObj)


                    .分類 = "食費"
                    .名称カナ = "ﾀﾝﾄﾞｸｼｬﾌｸｼｮｸ"
                    .課金名称 = "単独社福食"
                    .有効フラグ = True
                    .FK_サービス事業者 = mCashManager.mJisyaJoho.自己_PK_事業所_99
                    .社会福祉法人軽減の対象とする = "2.食費"
                    .料金計算単位 = "1.１回毎"
                    .介護保険サービス種類との関連 = "1.なし"
                    .金額 = 500
                    .保険外単独専用_サービス種類 = i対象_サービス種類

                    rs.Append()
                    rs.Save_1レコード(regObj_保険外サービス, Nothing)
                Next
            End If


            ' One object serves both inserts; this block assigns every property the meal block
            ' assigned, so nothing from the meal row carries into this one even when both inserts
            ' run.
            .課金コード = "990022"
            If 0 = adoObj.GetRs_SelectCount("M_登録情報_保険外サービス", _
                    String.Format("[課金コード] = '{0}'", regObj_保険外サービス.課金コード), "", _
                    False) Then


                For Each rs As cAdo In New SelectAppend("M_登録情報_保険外サービス", _
                                                        adoObj)

                    .分類 = "居住費"
                    .名称カナ = "ﾀﾝﾄﾞｸｼｬﾌｸｷｮ"
                    .課金名称 = "単独社福居"
                    .有効フラグ = True
                    .FK_サービス事業者 = mCashManager.mJisyaJoho.自己_PK_事業所_99
                    .社会福祉法人軽減の対象とする = "3.居住費"
                    .料金計算単位 = "3.各スケジュールで都度設定（金額は可変）"
                    .介護保険サービス種類との関連 = "1.なし"
                    .金額 = 1900 ' 社福-共同生活ケア8_自部屋=1900
                    .保険外単独専用_サービス種類 = i対象_サービス種類

                    rs.Append()
                    rs.Save_1レコード(regObj_保険外サービス, Nothing)
                Next
            End If
        End With

    End Sub

#End Region

#Region "付帯サービス"
    ''' <summary>
    ''' Inserts seven attached-service masters (three meals, lodging, two diaper types and gauze),
    ''' each only when its code is absent and each flagged for kind 77, then stores chosen
    ''' categories and codes in the defaults table.
    ''' </summary>
    Private Sub s_create付帯サービス(ByVal adoObj As cAdo)

        Dim regObj_保険外サービス As New cデータ_登録_保険外サービス
        With regObj_保険外サービス

            ' The holders start with the same code and category each insert assigns, so the
            ' default strings built below come out identical whether the masters are new or
            ' already present. The day diaper code 773305 serves both the daytime-visit and the
            ' home-visit entries.
            Dim t課金コード昼食 As String = "770003"
            Dim t課金コード宿泊 As String = "770101"

            Dim t課金コード夜パンツ As String = "773301"

            Dim t分類_昼食 As String = "食費"
            Dim t分類_おむつ通い昼用 As String = "日用品費"
            Dim t課金コード_おむつ通い昼用 As String = "773305"


            Dim t分類_宿泊 As String = "居住費"
            Dim t分類_おむつ訪問昼用 As String = "日用品費"
            Dim t課金コード_おむつ訪問昼用 As String = "773305"


            Dim t分類_夜パンツ As String = "日用品費"


            Dim t分類_ガーぜ As String = "日用品費"
            Dim t課金コード_ガーゼ As String = "773411"


            '==========================================
            '食費
            '==========================================
            .課金コード = "770001"
            ' Reusing one object works because each block assigns the same properties before
            ' saving; FK_サービス事業者 is not assigned anywhere in this routine, so these masters keep
            ' whatever the new object holds for it.
            If 0 = adoObj.GetRs_SelectCount("M_登録情報_保険外サービス", _
                    String.Format("[課金コード] = '{0}'", regObj_保険外サービス.課金コード), "", _
                    False) Then

                For Each rs As cAdo In New SelectAppend("M_登録情報_保険外サービス", _
                                                        adoObj)
                    .分類 = "食費"
                    .名称カナ = "ｱｻｼｮｸ"
                    .課金名称 = "朝食"
                    .有効フラグ = True
                    .社会福祉法人軽減の対象とする = "2.食費"
                    .料金計算単位 = "1.１回毎"
                    .介護保険サービス種類との関連 = "2.あり"
                    .金額 = 450
                    .種類77_複合型サービス = True

                    rs.Append()
                    rs.Save_1レコード(regObj_保険外サービス, Nothing)
                Next
            End If

            .課金コード = "770003"
            If 0 = adoObj.GetRs_SelectCount("M_登録情報_保険外サービス", _
                    String.Format("[課金コード] = '{0}'", regObj_保険外サービス.課金コード), "", _
                    False) Then


                For Each rs As cAdo In New SelectAppend("M_登録情報_保険外サービス", _
                                                        adoObj)
                    .分類 = "食費"
                    .名称カナ = "ﾋﾙｼｮｸ"
                    .課金名称 = "昼食"
                    .有効フラグ = True
                    .社会福祉法人軽減の対象とする = "2.食費"
                    .料金計算単位 = "1.１回毎"
                    .介護保険サービス種類との関連 = "2.あり"
                    .金額 = 510
                    .種類77_複合型サービス = True

                    rs.Append()
                    rs.Save_1レコード(regObj_保険外サービス, Nothing)

                    ' These holders start with the standard code and category, and are set
                    ' again here when this run inserts the code.
                    t課金コード昼食 = .課金コード
                    t分類_昼食 = .分類

                Next
            End If
            .課金コード = "770005"
            If 0 = adoObj.GetRs_SelectCount("M_登録情報_保険外サービス", _
                    String.Format("[課金コード] = '{0}'", regObj_保険外サービス.課金コード), "", _
                    False) Then


                For Each rs As cAdo In New SelectAppend("M_登録情報_保険外サービス", _
                                                        adoObj)
                    .分類 = "食費"
                    .名称カナ = "ﾕｳｼｮｸ"
                    .課金名称 = "夕食"
                    .有効フラグ = True
                    .社会福祉法人軽減の対象とする = "2.食費"
                    .料金計算単位 = "1.１回毎"
                    .介護保険サービス種類との関連 = "2.あり"
                    .金額 = 630
                    .種類77_複合型サービス = True

                    rs.Append()
                    rs.Save_1レコード(regObj_保険外サービス, Nothing)

                Next
            End If
            '===================================================
            '===================================================

            '===================================================
            .課金コード = "770101"
            If 0 = adoObj.GetRs_SelectCount("M_登録情報_保険外サービス", _
                    String.Format("[課金コード] = '{0}'", regObj_保険外サービス.課金コード), "", _
                    False) Then

                For Each rs As cAdo In New SelectAppend("M_登録情報_保険外サービス", _
                                                        adoObj)
                    .分類 = "居住費"
                    .名称カナ = "ｼｭｸﾊｸﾀﾞｲ"
                    .課金名称 = "宿泊代"
                    .有効フラグ = True
                    .社会福祉法人軽減の対象とする = "3.居住費"
                    .料金計算単位 = "1.１回毎"
                    .介護保険サービス種類との関連 = "2.あり"
                    .金額 = 2500
                    .種類77_複合型サービス = True

                    rs.Append()
                    rs.Save_1レコード(regObj_保険外サービス, Nothing)
                    t課金コード宿泊 = .課金コード
                    t分類_宿泊 = .分類
                Next
            End If
            '===================================================
            '===================================================


            '日用品費

            .課金コード = "773301"
            If 0 = adoObj.GetRs_SelectCount("M_登録情報_保険外サービス", _
                    String.Format("[課金コード] = '{0}'", regObj_保険外サービス.課金コード), "", _
                    False) Then


                For Each rs As cAdo In New SelectAppend("M_登録情報_保険外サービス", _
                                                        adoObj)
                    .分類 = "日用品費"

                    .名称カナ = "ｵﾑﾂﾖﾙﾖｳ"
                    .課金名称 = "おむつ夜用"
                    .有効フラグ = True
                    .社会福祉法人軽減の対象とする = "1.なし"
                    .料金計算単位 = "1.１回毎"
                    .介護保険サービス種類との関連 = "2.あり"
                    .金額 = 240
                    .種類77_複合型サービス = True

                    rs.Append()
                    rs.Save_1レコード(regObj_保険外サービス, Nothing)

                    t課金コード夜パンツ = .課金コード
                    t分類_夜パンツ = .分類


                Next
            End If

            .課金コード = "773305"
            If 0 = adoObj.GetRs_SelectCount("M_登録情報_保険外サービス", _
                    String.Format("[課金コード] = '{0}'", regObj_保険外サービス.課金コード), "", _
                    False) Then


                For Each rs As cAdo In New SelectAppend("M_登録情報_保険外サービス", _
                                                        adoObj)
                    .分類 = "日用品費"
                    .名称カナ = "ｵﾑﾂﾋﾙﾖｳ"
                    .課金名称 = "おむつ昼用"
                    .有効フラグ = True
                    .社会福祉法人軽減の対象とする = "1.なし"
                    .料金計算単位 = "1.１回毎"
                    .介護保険サービス種類との関連 = "2.あり"
                    .金額 = 200
                    .種類77_複合型サービス = True

                    rs.Append()
                    rs.Save_1レコード(regObj_保険外サービス, Nothing)

                    t課金コード_おむつ通い昼用 = .課金コード
                    t分類_おむつ通い昼用 = .分類

                    t課金コード_おむつ訪問昼用 = .課金コード
                    t分類_おむつ訪問昼用 = .分類

                Next
            End If

            .課金コード = "773411"
            If 0 = adoObj.GetRs_SelectCount("M_登録情報_保険外サービス", _
                    String.Format("[課金コード] = '{0}'", regObj_保険外サービス.課金コード), "", _
                    False) Then


                For Each rs As cAdo In New SelectAppend("M_登録情報_保険外サービス", _
                                                        adoObj)

                    .分類 = "日用品費"
                    .名称カナ = "ｶﾞｰｾﾞﾀﾞｲ"
                    .課金名称 = "ガーゼ代"
                    .有効フラグ = True
                    .社会福祉法人軽減の対象とする = "1.なし"
                    .料金計算単位 = "1.１回毎"
                    .介護保険サービス種類との関連 = "2.あり"
                    .金額 = 50
                    .種類77_複合型サービス = True

                    rs.Append()
                    rs.Save_1レコード(regObj_保険外サービス, Nothing)

                    t課金コード_ガーゼ = .課金コード
                    t分類_ガーぜ = .分類

                Next
            End If

            ' 初期値システムに書き込む
            '=============================================================================================
            Dim tIs_初期値情報追加登録 As Boolean = 0 = adoObj.GetRs_SelectCount("M_初期値情報", "", "", False)

            Dim regObj_初期値情報 As cデータ_登録_初期値情報 = mCashManager.m初期値情報

            If tIs_初期値情報追加登録 Then
                regObj_初期値情報 = New cデータ_登録_初期値情報
                regObj_初期値情報.更新キー = System.Guid.NewGuid.ToString
            Else
            End If

            ' Each entry is category, tab, code, and each entry ends with a carriage return; with
            ' the standard codes this field becomes 日用品費, tab, 773301, CR, 居住費, tab, 770101, CR.
            regObj_初期値情報.地域_73_課金情報 = t分類_夜パンツ & vbTab & t課金コード夜パンツ
            With regObj_初期値情報
                .地域_73_課金情報 &= vbCr & t分類_宿泊 & vbTab & t課金コード宿泊 & vbCr
            End With

            ' The daytime-visit list pairs lunch 770003 with day diapers 773305; the home-visit
            ' list holds day diapers alone and the kind-77 nursing list holds gauze 773411 alone.
            regObj_初期値情報.地域_73_課金情報_通い = t分類_昼食 & vbTab & t課金コード昼食
            With regObj_初期値情報
                .地域_73_課金情報_通い &= vbCr & t分類_おむつ通い昼用 & vbTab & t課金コード_おむつ通い昼用 & vbCr
            End With


            regObj_初期値情報.地域_73_課金情報_訪問 = t分類_おむつ訪問昼用 & vbTab & t課金コード_おむつ訪問昼用 & vbCr
            regObj_初期値情報.地域_77_課金情報_看護 = t分類_ガーぜ & vbTab & t課金コード_ガーゼ & vbCr

            ' The insert path appends a new row; the update path opens SelectUpdate with an empty
            ' condition, and SaveData_Ado writes the object onto each record it yields.
            If tIs_初期値情報追加登録 Then
                For Each rs As cAdo In New SelectAppend("M_初期値情報", adoObj)
                    rs.Append()
                    rs.Save_1レコード(regObj_初期値情報, Nothing)
                Next
            Else
                For Each rs As cAdo In New SelectUpdate("M_初期値情報", "", adoObj)
                    regObj_初期値情報.SaveData_Ado(rs, False)
                Next
            End If

        End With
    End Sub
#End Region

#Region "居住サービス"

    ''' <summary>
    ''' Inserts three paid-service masters into the table named by cデータ_登録_有料サービス._TBL名: a
    ''' management fee billed per month and copied from the previous month, an electricity fee
    ''' billed per day, and a diaper charge billed as needed, with display order 1 to 3. Each insert
    ''' is skipped when its code exists.
    ''' </summary>
    Private Sub s_create居住サービス(ByVal adoObj As cAdo, _
                                      ByVal i対象_サービス種類 As Integer)
        Dim regObj_有料サービス As New cデータ_登録_有料サービス
        With regObj_有料サービス

            .課金コード = "773101"
            ' The count and the insert both use the class's table-name constant, so the existence
            ' check and the write address the same table.
            If 0 = adoObj.GetRs_SelectCount(cデータ_登録_有料サービス._TBL名, _
                    String.Format("[課金コード] = '{0}'", .課金コード), "", _
                    False) Then

                For Each rs As cAdo In New SelectAppend(cデータ_登録_有料サービス._TBL名, _
                                                    adoObj)

                    .表示順SEQ番号 = 1
                    .名称カナ = "ｶﾝﾘﾋ"
                    .課金名称 = "管理費"
                    .有効フラグ = True
                    ._p課金単位 = cデータ_登録_有料サービス.en課金単位.月単位
                    .前月から複写の対象とする = True
                    .社会福祉法人軽減の対象とする = "1.なし"
                    .料金計算単位 = "1.固定"
                    .金額 = 1000
                    .対象_サービス種類 = i対象_サービス種類

                    rs.Append()
                    rs.Save_1レコード(regObj_有料サービス, Nothing)

                Next
            End If


            .課金コード = "773202"
            If 0 = adoObj.GetRs_SelectCount(cデータ_登録_有料サービス._TBL名, _
                    String.Format("[課金コード] = '{0}'", .課金コード), "", _
                    False) Then

                For Each rs As cAdo In New SelectAppend(cデータ_登録_有料サービス._TBL名, _
                                                    adoObj)

                    .表示順SEQ番号 = 2
                    .名称カナ = "ﾃﾞﾝｷﾀﾞｲ"
                    .課金名称 = "電気代"
                    .有効フラグ = True
                    ._p課金単位 = cデータ_登録_有料サービス.en課金単位.日単位
                    .前月から複写の対象とする = False
                    .社会福祉法人軽減の対象とする = "1.なし"
                    .料金計算単位 = "1.固定"
                    .金額 = 100
                    .対象_サービス種類 = i対象_サービス種類
                    rs.Append()
                    rs.Save_1レコード(regObj_有料サービス, Nothing)

                Next
            End If


            .課金コード = "773303"
            If 0 = adoObj.GetRs_SelectCount(cデータ_登録_有料サービス._TBL名, _
                    String.Format("[課金コード] = '{0}'", .課金コード), "", _
                    False) Then

                For Each rs As cAdo In New SelectAppend(cデータ_登録_有料サービス._TBL名, _
                                                    adoObj)

                    .表示順SEQ番号 = 3
                    .名称カナ = "ｶﾐｵﾑﾂ"
                    .課金名称 = "紙おむつ"
                    .有効フラグ = True
                    ._p課金単位 = cデータ_登録_有料サービス.en課金単位.随時
                    .前月から複写の対象とする = False
                    .社会福祉法人軽減の対象とする = "1.なし"
                    .料金計算単位 = "1.固定"
                    .金額 = 150
                    .対象_サービス種類 = i対象_サービス種類
                    rs.Append()
                    rs.Save_1レコード(regObj_有料サービス, Nothing)

                Next
            End If
        End With
    End Sub
#End Region
End Class


''' <summary>
''' 新規 或る ケア・データ(利用者) と 合成
''' </summary>
''' <remarks></remarks>
''' 
Partial Public Class dlg利用者追加

    '複合サービス 更新等 Sample
#Region "複合型サービス "

    ''' <summary>
    ''' After a Yes, runs s_create_77複合型サービス_データ through LockありのDB更新 on the update connection; only
    ''' on success are the caches refreshed, a message shown and the Debug flag written to
    ''' firstCare.ini. The dialog then closes through Cancel_Button_Click whether or not the update
    ''' succeeded.
    ''' </summary>
    Private Sub btn複合型サービス_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn複合型サービス.Click
        If vbNo = MsgBox("複合型サービス データを生成しますか？", MsgBoxStyle.YesNo) Then
            Exit Sub
        End If

        Dim adoObj As cAdo = fc.AdoObj_Upd

        ' Passing the generator as a delegate lets LockありのDB更新 run it under its lock and report
        ' the outcome as a Boolean; the post-processing below reuses the same adoObj.
        If adoObj.LockありのDB更新(AddressOf Me.s_create_77複合型サービス_データ) Then
            s_doデータ登録後の処理(adoObj)
            mCashManager.ReloadCashData(True)
            MsgBox("登録しました。")
            PropIni.SetString("Debug", "複合型サービス", "1", "firstCare.ini")
        End If

        Cancel_Button_Click(sender, e)
    End Sub
#End Region


#Region "サブルーチン(データ更新OK)"

    ''' <summary>
    ''' Refreshes mCashManager's management data for what this dialog registered: the user entry
    ''' when mFK_利用者_新規追加後 is non-empty, and each other area only when its flag is True, then
    ''' reloads the cache.
    ''' </summary>
    Private Sub s_doデータ登録後の処理(ByVal adoObj As cAdo)
        '利用者情報
        If "" <> mFK_利用者_新規追加後 Then

            mCashManager.Update管理情報_利用者基本(adoObj, mFK_利用者_新規追加後, False)
        End If

        '職員情報
        If mIs職員情報_登録済み Then


            mCashManager.Update管理情報_職員情報(adoObj)
        End If


        '自社情報
        If mIs自社情報_登録済み Then

            mCashManager.Update管理情報_自社情報(adoObj)
        End If

        '職員情報
        If mIs職員情報_登録済み Then

            mCashManager.Update管理情報_職員情報(adoObj)
        End If

        '自社保険者情報
        If mIs保険者情報_登録済み Then
            mCashManager.Update管理情報_保険者情報(adoObj)
        End If

        '自社事業所情報
        If mIs事業所情報_登録済み Then
            mCashManager.Update管理情報_事業所情報(adoObj)
        End If


        '自社課金情報
        If mIs課金情報_登録済み Then

            mCashManager.Update管理情報_課金情報(adoObj)
        End If

        '自社初期値情報
        If mIs初期値情報_登録済み Then

            mCashManager.Update管理情報_初期値情報(adoObj)
        End If

        mCashManager.ReloadCashData(True)
    End Sub

#End Region

End Class

''' <summary>
''' 新規 或る ケア・データ(利用者) と 合成
''' </summary>
''' <remarks></remarks>
''' 
Partial Public Class dlg利用者追加

    '複合サービス 更新等 Sample
#Region "訪問看護(定期巡回)"
    ''' <summary>
    ''' Follows the kind-77 button's flow but runs s_create_13訪問看護_定期巡回_データ and writes no ini flag;
    ''' it is wired to btn特定条件の利用者を生成.
    ''' </summary>
    Private Sub btn訪問看護_定期巡回_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn特定条件の利用者を生成.Click
        If vbNo = MsgBox("訪問看護(定期巡回) データを生成しますか？", MsgBoxStyle.YesNo) Then
            Exit Sub
        End If

        Dim adoObj As cAdo = fc.AdoObj_Upd

        '定期巡回 だけの Ver
        If adoObj.LockありのDB更新(AddressOf Me.s_create_13訪問看護_定期巡回_データ) Then
            s_doデータ登録後の処理(adoObj)
            mCashManager.ReloadCashData(True)
            MsgBox("登録しました。")
        End If

        Cancel_Button_Click(sender, e)

    End Sub


#End Region
    ''' <summary>
    ''' Searches the care-insurance master for year-month i年月 and service kind 11 for an entry whose
    ''' shortened name equals i検索キー, returning the entry's first four characters as the code and its
    ''' full name. Both outputs are cleared first, so they stay empty when nothing matches and the
    ''' assertion reports the key.
    ''' </summary>
    Private Sub find訪問介護サービスコード(ByVal i年月 As Integer, ByVal i検索キー As String, ByRef oコード As String, ByRef o名称 As String)
        oコード = ""
        o名称 = ""
        Dim tcodeList() As String = Ver4対応_サービスコード.Get介護保険マスタList(i年月, 11)
        For Each tdata As String In tcodeList
            ' The name is the text after the last comma; an entry without a comma gives InStrRev
            ' 0, so the whole entry is taken.
            Dim t名称 As String = Mid(tdata, InStrRev(tdata, ",") + 1)
            ' Longer phrases are replaced first: 身体介護 must go before 身体, or 身体介護1 would become
            ' 身介護1 and never reach 身1; 生活援助 precedes 生活 for the same reason.
            Dim t短縮 As String = Replace(t名称, "身体介護", "身")

            t短縮 = Replace(t短縮, "身体", "身")
            t短縮 = Replace(t短縮, "生活援助", "生")
            t短縮 = Replace(t短縮, "生活", "生")
            If i検索キー = t短縮 Then
                oコード = Mid(tdata, 1, 4)
                o名称 = t名称
                Exit Sub
            End If
        Next

        fc._Assert(False, "コードが見つからない " & i検索キー)


    End Sub

End Class
