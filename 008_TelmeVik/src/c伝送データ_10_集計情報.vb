''' <summary>
''' Holds one record of type 10 (集計情報) in numbered public fields and validates it, collecting
''' Japanese error messages instead of throwing. Set項目とエラーチェック fills every field whose name contains
''' 項番 from a string list by reflection, using the two digits after 項番 to pick the list slot. It
''' then stores the service period, the form type, the preventive flag and a per-service-code array
''' of detail-line counts, and runs エラーチェック. エラーチェック builds a fresh message list on each call, and
''' エラー情報 reads it back by index. The field list comes from MyPublicFieldList, which is fetched once
''' and shared by all instances.
''' </summary>
Public Class c伝送データ_10_集計情報
    Public 項番01_交換情報識別番号 As String
    Public 項番02_レコード種別コード As String = "10"
    Public 項番03_サービス提供年月 As Integer
    Public 項番04_事業所番号 As String
    Public 項番05_保険者番号 As String
    Public 項番06_被保険者番号 As String
    Public 項番07_サービス種類コード As String
    Public 項番08_サービス実日数 As Integer
    Public 項番09_計画単位数 As Integer
    Public 項番10_限度額管理対象単位数 As Integer
    Public 項番11_限度額管理対象外単位数 As Integer
    Public 項番12_短期入所計画日数 As String = "00"
    Public 項番13_短期入所実日数 As String = "00"
    Public 項番14_保険_単位数合計 As Integer
    Public 項番15_保険_単位数単価 As Integer
    Public 項番16_保険_請求額 As Integer
    Public 項番17_保険_利用者負担額 As Integer
    Public 項番18_公費1_単位数合計 As Integer
    Public 項番19_公費1_請求額 As Integer
    Public 項番20_公費1_本人負担額 As Integer
    Public 項番21_公費2_単位数合計 As Integer
    Public 項番22_公費2_請求額 As Integer
    Public 項番23_公費2_本人負担額 As Integer
    Public 項番24_公費3_単位数合計 As Integer
    Public 項番25_公費3_請求額 As Integer
    Public 項番26_公費3_本人負担額 As Integer
    ''' <summary>
    ''' Fields 27 to 38 default to empty strings, and エラーチェック never examines any of them.
    ''' </summary>
    Public 項番27_保険分出来高医療費単位数合計 As String = ""
    Public 項番28_保険分出来高医療費請求額 As String = ""
    Public 項番29_保険分出来高医療費利用者負担額 As String = ""
    Public 項番30_公費1分出来高医療費単位数合計 As String = ""
    Public 項番31_公費1分出来高医療費請求額 As String = ""
    Public 項番32_公費1分出来高医療費本人負担額 As String = ""
    Public 項番33_公費2分出来高医療費単位数合計 As String = ""
    Public 項番34_公費2分出来高医療費請求額 As String = ""
    Public 項番35_公費2分出来高医療費本人負担額 As String = ""
    Public 項番36_公費3分出来高医療費単位数合計 As String = ""
    Public 項番37_公費3分出来高医療費請求額 As String = ""
    Public 項番38_公費3分出来高医療費本人負担額 As String = ""
    '==========================
    Private mエラー情報 As New List(Of String)

    ''' <summary>
    ''' Returns the message at Index, or an empty string for a negative or too-large index, so
    ''' reading past the end never raises an out-of-range exception.
    ''' </summary>
    Public Function エラー情報(Index As Integer) As String
        If (0 <= Index AndAlso Index < mエラー情報.Count) Then
            Return mエラー情報(Index)
        Else
            Return ""
        End If
    End Function

    ''' <summary>
    ''' The form type and preventive flag decide which service codes エラーチェック accepts; when set
    ''' through Set項目とエラーチェック, the form type is always 様式第二.
    ''' </summary>
    Private m伝送様式_タイプ As en.伝送様式_タイプ
    Private mIs予防 As Boolean
    ''' <summary>
    ''' Indexed by numeric service code; a zero entry means no detail line exists for that code, and
    ''' エラーチェック indexes it directly with the record's code, so the array needs an entry at that
    ''' index.
    ''' </summary>
    Private mサービス種類List() As Integer

    ''' <summary>
    ''' Service start and suspension dates narrow the calendar-day span used to bound 項番08; a null
    ''' suspension date leaves the month end unchanged.
    ''' </summary>
    Private aサービス開始年月日 As Date
    Private aサービス中止年月日 As Date

    ''' <summary>
    ''' Starts empty so that MyPublicFieldList can use UBound &lt; 0 to detect the first access.
    ''' </summary>
    Private Shared mPublicFieldList() As Reflection.FieldInfo = {}

    Public Sub エラーチェック()
        ' A new list per run keeps repeated calls from stacking duplicate messages.
        mエラー情報 = New List(Of String)

        ' Message prefix is built in stages: section tag, then the year-month text, then the user
        ' name looked up from the insurer and insured numbers; messages from the 03, 05 and 06
        ' checks are added before the name is appended, so they lack it.
        Dim s利用者 As String = "【集計情報】"
        '項番03	サービス提供年月
        If 0 = 項番03_サービス提供年月 Then
            mエラー情報.Add(s利用者 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("ZZ") & " サービス提供年月が未設定")
            ' With no year-month set, a blank placeholder keeps the prefix layout the same.
            s利用者 &= "平成  年  月分 "
        Else
            s利用者 &= fc.d日付関係.和暦YM(fc.d日付関係.西暦YM_Int2Date月初(項番03_サービス提供年月)) & "分 "
        End If
        '項番05	保険者番号
        If "" = 項番05_保険者番号 OrElse 8 <> Len(項番05_保険者番号) Then
            ' Insurer number must be exactly 8 characters and insured number exactly 10; empty
            ' text fails either test.
            mエラー情報.Add(s利用者 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("Q7") & " 番号：" & 項番05_保険者番号)
        End If
        '項番06	被保険者番号
        If "" = 項番06_被保険者番号 OrElse 10 <> Len(項番06_被保険者番号) Then
            mエラー情報.Add(s利用者 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("BR") & " 番号：" & 項番06_被保険者番号)
        End If
        s利用者 &= cV4_データ_様式_共通.Get利用者氏名_被保険者番号Dicから(項番05_保険者番号, 項番06_被保険者番号)
        '項番01	交換情報識別番号
        If "" = 項番01_交換情報識別番号 Then
            mエラー情報.Add(s利用者 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("BF")) '不正な情報が入力された場合
        End If
        '項番04	事業所番号
        If "" = 項番04_事業所番号 Then
            mエラー情報.Add(s利用者 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("D0") & "事業所番号(項番04)未定義エラー")
        End If
        'サービス
        Dim iサービス As Integer = fc.ToInt(項番07_サービス種類コード)
        ' Each form accepts a fixed set of codes and anything else gets BF; within 様式第二 the
        ' preventive form rejects 11–17, 31 and 71–73, and the benefit form rejects 61–67, 34, 74
        ' and 75.
        If m伝送様式_タイプ = en.伝送様式_タイプ.様式第二 Then
            If (11 <= iサービス AndAlso iサービス <= 17) OrElse 31 = iサービス OrElse 34 = iサービス OrElse (61 <= iサービス AndAlso iサービス <= 67) OrElse (71 <= iサービス AndAlso iサービス <= 75) Then

                If mIs予防 Then
                    '介護予防様式に介護給付サービス種類	11 訪問介護予防, 12 訪問入浴介護(予防) 13 訪問看護(予防) 14 訪問リハビリ(予防) 15 居宅療養管理指導(予防) 16 介護予防支援 17 通所介護予防 31 福祉用具貸与(予防)
                    If (11 <= iサービス AndAlso iサービス <= 17) OrElse 31 = iサービス OrElse 71 = iサービス OrElse 72 = iサービス OrElse 73 = iサービス OrElse 38 = iサービス OrElse 27 = iサービス OrElse 28 = iサービス Then
                        mエラー情報.Add(s利用者 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("BF") & " 不正なサービス種類（介護予防様式に介護給付サービス種類）：" & iサービス)
                    End If
                Else
                    '介護給付様式に介護予防サービス種類　出現コードは、「サービス種類名称」列に記載している番号と一致します。
                    If (61 <= iサービス AndAlso iサービス <= 67) OrElse (34 = iサービス) OrElse (74 = iサービス) OrElse (75 = iサービス) Then
                        mエラー情報.Add(s利用者 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("BF") & " 不正なサービス種類（介護給付様式に介護予防サービス種類）：" & iサービス)
                    End If
                End If
            Else
                mエラー情報.Add(s利用者 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("BF") & " 不正なサービス種類：" & iサービス)
            End If
        ElseIf m伝送様式_タイプ = en.伝送様式_タイプ.様式第三 Then
            '21	訪問入浴介護 24	介護老人福祉施設
            If 21 = iサービス OrElse 24 = iサービス Then
                ' Only 21 and 24 reach here; the preventive form rejects 21 and the benefit form
                ' rejects 24.
                If mIs予防 Then
                    If 21 = iサービス Then
                        mエラー情報.Add(s利用者 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("BF") & " 不正なサービス種類（介護予防様式に介護給付サービス種類）：" & iサービス)
                    End If
                    '介護給付様式に介護予防サービス種類
                Else
                    If 24 = iサービス Then
                        mエラー情報.Add(s利用者 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("BF") & " 不正なサービス種類（介護給付様式に介護予防サービス種類）：" & iサービス)
                    End If
                End If
            Else
                mエラー情報.Add(s利用者 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("BF") & " 不正なサービス種類：" & iサービス)
            End If
        ElseIf m伝送様式_タイプ = en.伝送様式_タイプ.様式第四 Then
            '22	短期入所生活介護 25	短期入所療養介護
            If 22 = iサービス OrElse 25 = iサービス Then
                ' Only 22 and 25 reach here; the preventive form rejects 22 and the benefit form
                ' rejects 25.
                If mIs予防 Then
                    If 22 = iサービス Then
                        mエラー情報.Add(s利用者 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("BF") & " 不正なサービス種類（介護予防様式に介護給付サービス種類）：" & iサービス)
                    End If
                Else
                    If 25 = iサービス Then
                        mエラー情報.Add(s利用者 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("BF") & " 不正なサービス種類（介護給付様式に介護予防サービス種類）：" & iサービス)
                    End If
                End If
            Else
                mエラー情報.Add(s利用者 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("BF") & " 不正なサービス種類：" & iサービス)
            End If
        ElseIf m伝送様式_タイプ = en.伝送様式_タイプ.様式第六 Then
            '32	夜間対応型訪問介護 33	認知症対応型通所介護(予防) 35	小規模多機能型居宅介護(予防) 37	地域密着型通所介護(予防) 38	看護小規模多機能居宅介護(予防) 39	地域密着型通所介護
            If 32 = iサービス OrElse 33 = iサービス OrElse 35 = iサービス OrElse (37 <= iサービス AndAlso iサービス <= 39) Then
                ' Only 32, 33, 35 and 37–39 reach here; the preventive form rejects 32, 33 and 38,
                ' and the benefit form rejects 35, 37 and 39.
                If mIs予防 Then
                    '介護予防様式に介護給付サービス種類 32	夜間対応型訪問介護   33	認知症対応型通所介護(予防)  38	看護小規模多機能居宅介護(予防)
                    If 32 = iサービス OrElse 33 = iサービス OrElse 38 = iサービス OrElse 27 = iサービス OrElse 28 = iサービス Then
                        mエラー情報.Add(s利用者 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("BF") & " 不正なサービス種類（介護予防様式に介護給付サービス種類）：" & iサービス)
                    End If
                Else
                    '介護給付様式に介護予防サービス種類 37	地域密着型通所介護(予防)  39	地域密着型通所介護
                    If 37 = iサービス OrElse 35 = iサービス OrElse 39 = iサービス Then
                        mエラー情報.Add(s利用者 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("BF") & " 不正なサービス種類（介護給付様式に介護予防サービス種類）：" & iサービス)
                    End If
                End If
            Else
                mエラー情報.Add(s利用者 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("BF") & " 不正なサービス種類：" & iサービス)
            End If

        ElseIf m伝送様式_タイプ = en.伝送様式_タイプ.様式第八 Then
            '51	通所リハビリテーション費 54	介護老人保健施設 の二種類のサービスがあれば可
            If 51 = iサービス OrElse 54 = iサービス Then
            Else
                ' Under 様式第八 any code other than 51 or 54 fails.
                mエラー情報.Add(s利用者 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("BF") & " 不正なサービス種類：" & iサービス)
            End If

        ElseIf m伝送様式_タイプ = en.伝送様式_タイプ.様式第九 Then
            '52	通所リハビリテーション費
            If 52 = iサービス Then
            Else
                mエラー情報.Add(s利用者 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("BF") & " 不正なサービス種類：" & iサービス)
            End If
        End If

        ' Runs for every form, so a code that its form accepts still fails when it has no detail
        ' lines.
        If 0 = mサービス種類List(iサービス) Then
            mエラー情報.Add(s利用者 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("BF") & " 不正なサービス種類（該当サービス種類の明細行が存在しない）：" & iサービス)
        End If

        '項番08	サービス実日数
        If m伝送様式_タイプ = en.伝送様式_タイプ.様式第八 _
            OrElse m伝送様式_タイプ = en.伝送様式_タイプ.様式第九 Then
        Else
            ' Zero actual days fails on every form except 様式第六; 様式第八 and 様式第九 skip the day checks
            ' entirely.
            If 0 = 項番08_サービス実日数 AndAlso m伝送様式_タイプ <> en.伝送様式_タイプ.様式第六 Then
                mエラー情報.Add(s利用者 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("TM"))
            End If
            If m伝送様式_タイプ = en.伝送様式_タイプ.様式第二 _
                OrElse m伝送様式_タイプ = en.伝送様式_タイプ.様式第三 _
                OrElse m伝送様式_タイプ = en.伝送様式_タイプ.様式第四 Then
                ' Span runs from the later of month start and service start to the earlier of
                ' month end and suspension date, inclusive. Example: in a 30-day month with
                ' service starting on the 11th, 30 − 11 + 1 = 20 days, so 21 actual days raises
                ' E2.
                Dim dt月初 As Date = fc.d日付関係.西暦YM_Int2Date月初(項番03_サービス提供年月)
                Dim dt開始日 As Date = dt月初
                If dt開始日 < aサービス開始年月日 Then
                    dt開始日 = aサービス開始年月日
                End If
                Dim dt月末日 As Date = fc.d日付関係.西暦YM_Int2Date月末(項番03_サービス提供年月)
                Dim dt月末 As Date = dt月末日
                If Not mAdo.isNullDate(aサービス中止年月日) AndAlso aサービス中止年月日 < dt月末 Then
                    dt月末 = aサービス中止年月日
                End If
                Dim i暦日数 As Integer = fc.d日付関係.日付D_Int(dt月末) - fc.d日付関係.日付D_Int(dt開始日) + 1
                If 項番08_サービス実日数 > i暦日数 Then
                    mエラー情報.Add(s利用者 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("E2") & " (サービス種類:" & 項番07_サービス種類コード & ") 実日数：" & 項番08_サービス実日数 & "日 期間：" & fc.d日付関係.和暦YMD(dt開始日) & " ～ " & fc.d日付関係.和暦YMD(dt月末) & "( " & i暦日数 & " 日間)")
                End If
            End If
        End If

        '項番14	保険_単位数合計
        If 0 >= 項番14_保険_単位数合計 Then
            ' Total insurance units must be positive on every form.
            mエラー情報.Add(s利用者 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("TE") & " (サービス種類:" & 項番07_サービス種類コード & ")")
        End If
        If m伝送様式_タイプ = en.伝送様式_タイプ.様式第八 _
            OrElse m伝送様式_タイプ = en.伝送様式_タイプ.様式第九 _
            OrElse m伝送様式_タイプ = en.伝送様式_タイプ.様式第六 Then
            '該当なし
        Else
            '項番09	計画単位数
            '項番10	限度額管理対象単位数

            If (31 = iサービス OrElse 34 = iサービス) Then
                '介護サービス	31 居宅療養管理指導
                '介護予防サービス	34 居宅療養管理指導
                If 0 = 項番10_限度額管理対象単位数 _
                    AndAlso 0 = 項番11_限度額管理対象外単位数 _
                    AndAlso (0 < 項番14_保険_単位数合計) Then
                Else
                    ' For codes 31 and 34 the record passes only with both limit-unit fields at 0
                    ' and a positive unit total; any other combination fails.
                    mエラー情報.Add(s利用者 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("ZZ") & " (居宅療養管理指導サービスで、限度額管理対象単位数=0、限度額管理対象外単位数=0、保険単位数合計>0 でない) 計画単位数=" & 項番10_限度額管理対象単位数 & " 限度額管理対象外単位数=" & 項番11_限度額管理対象外単位数 & " 保険単位数合計=" & 項番14_保険_単位数合計)
                End If
            Else
                '基本的に
                If (0 >= 項番09_計画単位数) AndAlso (0 >= 項番10_限度額管理対象単位数) Then
                    ' TL fires only when plan units and limit units are both non-positive; one
                    ' positive value is enough to pass.
                    mエラー情報.Add(s利用者 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("TL") & " (サービス種類:" & 項番07_サービス種類コード & ")")
                End If
                '項番14	保険_単位数合計
                If 項番14_保険_単位数合計 <> Math.Min(項番09_計画単位数 + 項番11_限度額管理対象外単位数, 項番10_限度額管理対象単位数 + 項番11_限度額管理対象外単位数) Then
                    mエラー情報.Add(s利用者 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("ZZ") & " (サービス種類:" & 項番07_サービス種類コード & ") 給付単位数が、計画単位数または限度額管理対象単位数のいずれか少ないほうの単位数でない")
                End If
            End If
        End If

        '項番15	保険_単位数単価
        If 0 >= 項番15_保険_単位数単価 Then
            mエラー情報.Add(s利用者 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("ZZ") & " (サービス種類:" & 項番07_サービス種類コード & ") 単位数単価が「０」")
        End If

        'x項番16	保険_請求額
        'x項番17	保険_利用者負担額
        'x項番19	公費1_請求額
        'x項番20	公費1_本人負担額
        '０円の時、エラーメッセージを出す

        If 0 >= 項番16_保険_請求額 _
            AndAlso 0 >= 項番17_保険_利用者負担額 _
            AndAlso 0 >= 項番19_公費1_請求額 _
            AndAlso 0 >= 項番20_公費1_本人負担額 Then
            ' Fails only when all four amounts are zero or negative; a single positive amount
            ' passes.
            mエラー情報.Add(s利用者 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("ZZ") & " (サービス種類:" & 項番07_サービス種類コード & ") 保険請求額・利用者負担額・公費請求額・公費本人負担額のいずれも「０」")
        End If

        'x項番16	保険_請求額
        'x項番17	保険_利用者負担額	Ｈで始まる場合、項番16:0、項番17:0を許可する。
        'x項番19	公費1_請求額
        'x項番20	公費1_本人負担額	Ｈで始まる場合、項番19:0のみ許可する。

        If Mid(項番06_被保険者番号, 1, 1) = "H" Then
            ' For insured numbers beginning with H, a positive insurance claim raises T5 and a
            ' zero public-fund-1 claim raises T8; a negative 項番19 does not raise T8, and both
            ' checks add to the all-zero check above.
            If 0 < 項番16_保険_請求額 Then
                mエラー情報.Add(s利用者 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("T5") & " (サービス種類:" & 項番07_サービス種類コード & ") 保険請求額：" & 項番16_保険_請求額)
            End If
            If 0 = 項番19_公費1_請求額 Then
                mエラー情報.Add(s利用者 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("T8") & " (サービス種類:" & 項番07_サービス種類コード & ") 公費1請求額：" & 項番19_公費1_請求額)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Fetches the public fields on the first call, while the shared array is still empty, and
    ''' returns the same array afterwards. GetFields returns only public fields, so the private
    ''' m-prefixed state stays out of the mapping.
    ''' </summary>
    Public Shared ReadOnly Property MyPublicFieldList() As Reflection.FieldInfo()
        Get
            'この手法は公開変数しか使えないので公開変数にした。
            If UBound(mPublicFieldList) < 0 Then
                '         ┏━━━━━━━━ 変更箇所
                mPublicFieldList = (New c伝送データ_10_集計情報).GetType.GetFields

            End If

            Return mPublicFieldList
        End Get
    End Property

    Public Sub Set項目とエラーチェック(ByVal i出力データList As List(Of String), ByVal iサービス開始年月日 As Date, ByVal iサービス中止年月日 As Date, ByVal iサービス種類List() As Integer)
        '各項目を設定
        With i出力データList
            Dim s値 As String
            ' Field order does not matter, because each field finds its list slot from its own
            ' name.
            For Each fi As Reflection.FieldInfo In MyPublicFieldList

                If 0 = InStr(fi.Name, "項番") Then Continue For

                ' Characters 3–4 of the name give the item number and the list is offset by one:
                ' 項番01 reads item 2 and 項番38 reads item 39, so the list must reach index 39.
                s値 = .Item(1 + fc.ToInt(Mid(fi.Name, 3, 2)))

                ' Type is matched by CLR type name: Int32 fields get a converted integer, DateTime
                ' fields a parsed date, and all others the raw string.
                If "Int32" = fi.FieldType.Name Then
                    fi.SetValue(Me, fc.ToInt(s値, True))
                ElseIf "DateTime" = fi.FieldType.Name Then
                    ' An 8-digit numeric value is reshaped to yyyy/mm/dd before IsDate; anything
                    ' that still does not parse becomes Date.MinValue.
                    If IsNumeric(s値) AndAlso Len(s値) = 8 Then
                        s値 = Mid(s値, 1, 4) & "/" & Mid(s値, 5, 2) & "/" & Mid(s値, Len(s値) - 1, 2)
                    End If

                    If IsDate(s値) Then
                        fi.SetValue(Me, CDate(s値))
                    Else
                        fi.SetValue(Me, Date.MinValue)
                    End If
                Else
                    fi.SetValue(Me, s値)
                End If
            Next
        End With

        aサービス開始年月日 = iサービス開始年月日
        aサービス中止年月日 = iサービス中止年月日

        ' Form is fixed to 様式第二 here; item 2, the same slot 項番01 reads, equal to 7132 marks the
        ' preventive form.
        m伝送様式_タイプ = en.伝送様式_タイプ.様式第二
        If "7132" = i出力データList(2) Then
            mIs予防 = True
        End If
        mサービス種類List = iサービス種類List

        エラーチェック()
    End Sub
End Class
