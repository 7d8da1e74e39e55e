' Holds one user's monthly medical claim: per-service price, day count, total and public-fund
' amounts, plus patient, station and instruction data formatted for printing. Read-only properties
' split the claim into an insurance-only part, an insurance benefit and the user's burden. They
' apply each public fund's benefit rate, insurance-first flag, payment limit and carry-over, then
' any reduction. m_Set限度金額_公費繰越_医療 fills the carry-over in pArr限度金額_公費繰越 from the previous record
' of the same user and month, so it must run before m_Fix公費負担金額_医療 and the burden getters.
' create特別指示書_開始終了日 must run before is特別指示書期間内. Reflection over public fields feeds the debug
' totals, so field-name suffixes matter.
Imports System.Reflection

Public Class cデータ_医療_保険請求
    ''' <summary>
    ''' Field-name suffix constants. The per-service fields below are named "&lt;service&gt;" plus
    ''' one of these suffixes, and _aDebug relies on that naming when it sums fields by reflection.
    ''' </summary>
    Public Const _フィールド名_単価 As String = "_単価"
    Public Const _フィールド名_日数 As String = "_日数"

    ''' <summary>
    ''' Both "_合計" (per-day items) and "_金額" (per-month items) are exactly three characters long,
    ''' and _aDebug compares them against the last three characters of each field name. Renaming
    ''' them to a different length breaks that match.
    ''' </summary>
    Public Const _フィールド名_日単位_金額 As String = "_合計"
    Public Const _フィールド名_月単位_金額 As String = "_金額"
    ''' <summary>
    ''' These public-fund suffixes are six characters long, matching the six-character tail that
    ''' _aDebug cuts from each field name.
    ''' </summary>
    Public Const _フィールド名_公費１ As String = "_公費金額１"
    Public Const _フィールド名_公費２ As String = "_公費金額２"

    ''' <summary>
    ''' Total claim amount for the month. It is the base from which the insurance-only period amount
    ''' is derived by subtracting public-fund amounts, and the reference value for the 様式四
    ''' public-fund display check.
    ''' </summary>
    Public 請求金額 As Integer

    ''' <summary>
    ''' Year-month as an integer, converted to the first day of that month by 西暦YM_Int2Date月初 in
    ''' _aDebug. m_Set限度金額_公費繰越_医療 compares it with the previous record to decide whether a
    ''' carry-over applies.
    ''' </summary>
    Public 出力対象年月 As Integer
    Public 都道府県番号 As String
    Public 訪問看護ステーションコード As String

    Public 保険者番号 As String
    Public 保険者名 As String
    Public 保険種類 As String
    Public 本人_家族 As String

    Public Property _利用者請求書用_利用者負担額10円未満四捨五入した差分 As Integer
    Public Property _利用者請求書用_請求金額 As Integer
    Public Property _利用者請求書用_保険請求金額 As Integer
    Public Property _利用者請求書用_公費請求金額 As Integer


    ''' <summary>
    ''' Written as a side effect of reading _利用者請求書用_利用者負担額. It is reset to 0 and then accumulates
    ''' each public-fund burden amount, so it is only meaningful after that getter has run.
    ''' </summary>
    Public Property _利用者請求書用_公費本人負担額_計算後 As Integer
    ''' <summary>
    ''' Also set by the _利用者請求書用_利用者負担額 getter. It is reset to 0 on every read and holds the amount
    ''' removed by the reduction step.
    ''' </summary>
    Public Property _利用者請求書用_負担額減額_計算後 As Integer
    Public Property _利用者請求書用_負担額減額単位 As String
    Public Property _利用者請求書用_負担額減額割合 As Integer
    Public Property _利用者請求書用_負担額減額方法 As String
    ''' <summary>
    ''' Effective insurance-first flag for fund 1. It returns the stored Is保険優先_公費１ flag, except
    ''' that a set flag is turned off when 単独併用 converts to 1. All burden and benefit calculations
    ''' use this adjusted form, not the raw field.
    ''' </summary>
    Private ReadOnly Property _Is公費１_保険優先 As Boolean
        Get
            If Is保険優先_公費１ Then
                If (1 = ToInt(単独併用, False)) Then
                    Return False
                End If
            End If
            Return Is保険優先_公費１
        End Get
    End Property
    ''' <summary>
    ''' Same rule as _Is公費１_保険優先, applied to fund 2's stored flag.
    ''' </summary>
    Private ReadOnly Property _Is公費２_保険優先 As Boolean
        Get
            If Is保険優先_公費２ Then
                If (1 = ToInt(単独併用, False)) Then
                    Return False
                End If
            End If
            Return Is保険優先_公費２
        End Get
    End Property
    ''' <summary>
    ''' Insurance benefit for the user invoice. It starts from the insurance-only benefit and adds
    ''' the insurance share of each public-fund amount whose fund is insurance-first. Example: 給付割合
    ''' 7 and 請求金額_公費１ 10000 add Fix(10000 × 7 / 10) = 7000. When only fund 2 has an amount, or the
    ''' funds overlap but fund 1 differs from the overlap amount, no fund share is added.
    ''' </summary>
    Public ReadOnly Property _利用者請求書用_保険給付分 As Integer
        Get
            Dim w保険給付分 As Integer = 0
            w保険給付分 += _利用者請求用_保険のみの保険給付金額

            ' Only fund 1 is billed, so only fund 1's insurance share can be added.
            If (0 < 請求金額_公費１ AndAlso 0 = 請求金額_公費２) Then
                If _Is公費１_保険優先 Then
                    w保険給付分 += Fix(請求金額_公費１ * 給付割合 / 10)
                End If
            ElseIf (0 < 請求金額_公費１ AndAlso 0 < 請求金額_公費２ AndAlso 0 = 請求金額_重複時期有の公費) Then
                If _Is公費１_保険優先 Then
                    w保険給付分 += Fix(請求金額_公費１ * 給付割合 / 10)
                End If
                If _Is公費２_保険優先 Then
                    w保険給付分 += Fix(請求金額_公費２ * 給付割合 / 10)
                End If

            ElseIf (0 < 請求金額_公費１ AndAlso 0 < 請求金額_公費２ AndAlso 0 < 請求金額_重複時期有の公費) Then
                If (請求金額_公費１ = 請求金額_重複時期有の公費) Then
                    If _Is公費１_保険優先 Then
                        w保険給付分 += Fix(請求金額_公費１ * 給付割合 / 10)
                    End If
                End If
            End If

            Return w保険給付分
        End Get

    End Property
    ''' <summary>
    ''' User burden for the invoice. It starts from the insurance-only burden and adds what the user
    ''' owes under each public fund, using that fund's rate, insurance-first flag, payment limit and
    ''' carry-over. A reduction or deferment is applied last. Reading this property also overwrites
    ''' the _計算後 properties and, when a reduction applies, the 減額 description properties, so callers
    ''' that print those must read this first.
    ''' </summary>
    Public ReadOnly Property _利用者請求書用_利用者負担額 As Integer
        Get
            Dim w利用者負担額 As Integer = _利用者請求用_保険のみの利用者負担額
            ' Reset before accumulating with +=, so repeated reads of this getter give the same
            ' figures instead of growing.
            _利用者請求書用_公費本人負担額_計算後 = 0
            _利用者請求書用_負担額減額_計算後 = 0



            ' Only fund 1 is billed.
            If (0 < 請求金額_公費１ AndAlso 0 = 請求金額_公費２) Then
                ' Part of the fund amount not covered by the fund's rate. Example: 10000 at rate
                ' 90 gives 10000 − 9000 = 1000; at rate 100 it is 0.
                Dim w請求割合后 = 請求金額_公費１ - Fix(請求金額_公費１ * 給付率_公費１ / 100)
                ' A positive 支払い額 is treated as the fund's monthly payment limit. Without one, the
                ' uncovered part is added directly in the Else branch.
                If 0 < 支払い額_公費１ Then
                    Dim w額 As Integer
                    Dim w公費側負担額 As Integer = 請求金額_公費１
                    If _Is公費１_保険優先 Then
                        ' Insurance-first fund: the fund's side is the rate minus the insurance
                        ' percentage. Example: 10000 × (100 − 7 × 10) / 100 = 3000.
                        w公費側負担額 = Fix(w公費側負担額 * (給付率_公費１ - (給付割合 * 10)) / 100)
                    End If
                    ' A positive uncovered part replaces the value above. The insurance-first
                    ' figure therefore survives only when the uncovered part is 0 or less, as at
                    ' rate 100.
                    If 0 < w請求割合后 Then w公費側負担額 = w請求割合后

                    ' The user pays no more than the payment limit, and no more than the
                    ' carry-over left from an earlier record in the same month when isNullInt
                    ' reports one as set.
                    w額 = Math.Min(支払い額_公費１, w公費側負担額)
                    If Not isNullInt(pArr限度金額_公費繰越(0)) Then
                        w額 = Math.Min(w額, pArr限度金額_公費繰越(0))
                    End If

                    _利用者請求書用_公費本人負担額_計算後 += w額
                    w利用者負担額 += w額
                Else
                    w利用者負担額 += w請求割合后
                End If

            Else
                ' No overlap. Fund 1 and fund 2 are each computed the same way as the single-fund
                ' case, fund 1 against carry-over index 0 and fund 2 against index 1, and their
                ' results are summed.
                If (0 = 請求金額_重複時期有の公費) Then
                    Dim w請求割合后 = 請求金額_公費１ - Fix(請求金額_公費１ * 給付率_公費１ / 100)
                    Dim w公費１額 As Integer = 0
                    If 0 < 支払い額_公費１ Then
                        Dim w額 As Integer
                        Dim w公費側負担額 As Integer = 請求金額_公費１
                        If _Is公費１_保険優先 Then
                            w公費側負担額 = Fix(w公費側負担額 * (給付率_公費１ - (給付割合 * 10)) / 100)
                        End If
                        If 0 < w請求割合后 Then w公費側負担額 = w請求割合后

                        w額 = Math.Min(支払い額_公費１, w公費側負担額)
                        If Not isNullInt(pArr限度金額_公費繰越(0)) Then
                            w額 = Math.Min(w額, pArr限度金額_公費繰越(0))
                        End If

                        _利用者請求書用_公費本人負担額_計算後 += w額
                        w公費１額 = w額
                    Else
                        w公費１額 = w請求割合后
                    End If

                    ' The variable is reused for fund 2's uncovered part, so fund 1's value must
                    ' already be consumed above.
                    w請求割合后 = 請求金額_公費２ - Fix(請求金額_公費２ * 給付率_公費２ / 100)
                    Dim w公費２額 As Integer = 0
                    If 0 < 支払い額_公費２ Then
                        Dim w額 As Integer
                        Dim w公費側負担額 As Integer = 請求金額_公費２
                        If _Is公費２_保険優先 Then
                            w公費側負担額 = Fix(w公費側負担額 * (給付率_公費２ - (給付割合 * 10)) / 100)
                        End If
                        If 0 < w請求割合后 Then w公費側負担額 = w請求割合后

                        w額 = Math.Min(支払い額_公費２, w公費側負担額)
                        If Not isNullInt(pArr限度金額_公費繰越(1)) Then
                            w額 = Math.Min(w額, pArr限度金額_公費繰越(1))
                        End If

                        _利用者請求書用_公費本人負担額_計算後 += w額
                        w公費２額 = w額


                    Else
                        w公費２額 = w請求割合后
                    End If
                    w利用者負担額 += (w公費１額 + w公費２額)


                ElseIf (請求金額_公費１ = 請求金額_公費２ AndAlso 請求金額_重複時期有の公費 = 請求金額_公費１) Then
                    ' When fund 1 pays everything, the user's share comes from m_Calc公費を適用した利用者負担額
                    ' for fund 1, then is capped by fund 2's limit. If fund 1 has no payment
                    ' limit, the user pays nothing here because w公費２額 stays 0.
                    If (100 = 給付率_公費１) Then
                        Dim w公費２額 As Integer = 0
                        If 0 < 支払い額_公費１ Then
                            ' 公費２の負担額=0の場合は、計算方法を変更する
                            Dim w額 = m_Calc公費を適用した利用者負担額(請求金額_公費１, 給付割合, 支払い額_公費１, pArr限度金額_公費繰越(0), 給付率_公費１, _Is公費１_保険優先)

                            w額 = Math.Min(支払い額_公費２, w額)
                            _利用者請求書用_公費本人負担額_計算後 += w額
                            w利用者負担額 += w額

                        Else
                            w利用者負担額 += w公費２額
                        End If

                    Else
                        ' Both results are computed up front. Fund 1's result serves only as the
                        ' replacement value for fund 2's side below, and is not added to the
                        ' burden on its own.
                        Dim w公費１金額 = m_Calc公費を適用した利用者負担額(請求金額_公費１, 給付割合, 支払い額_公費１, pArr限度金額_公費繰越(0), 給付率_公費１, _Is公費１_保険優先)
                        Dim w公費２金額 = m_Calc公費を適用した利用者負担額(請求金額_公費２, 給付割合, 支払い額_公費２, pArr限度金額_公費繰越(1), 給付率_公費２, _Is公費２_保険優先)

                        If 0 < 支払い額_公費２ Then
                            Dim w額 As Integer
                            Dim w公費側負担額 As Integer = 請求金額_公費２
                            ' This step reduces fund 2's side by the insurance percentage without
                            ' checking fund 2's insurance-first flag. A positive fund 1 result
                            ' then replaces it.
                            w公費側負担額 = Fix(w公費側負担額 * (給付率_公費２ - (給付割合 * 10)) / 100)
                            If 0 < w公費１金額 Then w公費側負担額 = w公費１金額

                            w額 = Math.Min(支払い額_公費２, w公費側負担額)
                            _利用者請求書用_公費本人負担額_計算後 += w額
                            w利用者負担額 += w額
                        Else
                            ' Without a fund 2 payment limit, the user pays fund 2's m_Calc
                            ' result.
                            w利用者負担額 += w公費２金額
                        End If


                    End If
                Else
                    ' Partial overlap. The difference is the overlap amount minus fund 2's amount,
                    ' and the in-period amount equals fund 2's amount. Example: overlap 15000 and
                    ' fund 2 10000 give a difference of 5000 handled under fund 1 and 10000
                    ' handled under fund 2.
                    Dim w重複差額 As Integer = 請求金額_重複時期有の公費 - 請求金額_公費２
                    Dim w期間内_公費近い額 As Integer = 請求金額_重複時期有の公費 - w重複差額

                    ' The uncovered part of the difference at fund 1's rate. Example: 5000 at rate
                    ' 90 leaves 500.
                    Dim w請求割合后 = w重複差額 - Fix(w重複差額 * 給付率_公費１ / 100)
                    Dim w公費１負担額算定額_control As Integer = 0
                    If 0 < 支払い額_公費１ Then
                        Dim w額 As Integer
                        Dim w公費側負担額 As Integer = w重複差額
                        If _Is公費１_保険優先 Then
                            w公費側負担額 = Fix(w公費側負担額 * (給付率_公費１ - (給付割合 * 10)) / 100)
                        End If
                        If 0 < w請求割合后 Then w公費側負担額 = w請求割合后

                        ' In this branch the result is capped only by fund 1's payment limit. The
                        ' carry-over array is not consulted.
                        w額 = Math.Min(支払い額_公費１, w公費側負担額)

                        _利用者請求書用_公費本人負担額_計算後 += w額
                        w公費１負担額算定額_control += w額
                    Else
                        w公費１負担額算定額_control = w請求割合后
                    End If

                    w請求割合后 = w期間内_公費近い額 - Fix(w期間内_公費近い額 * 給付率_公費２ / 100)
                    Dim w公費２負担額算定額_control As Integer = 0
                    If 0 < 支払い額_公費２ Then
                        Dim w額 As Integer
                        Dim w公費側負担額 As Integer = w期間内_公費近い額
                        ' Fund 2's side is reduced by fund 1's rate rather than the insurance
                        ' percentage, because this amount is already covered by fund 1 up to its
                        ' rate.
                        w公費側負担額 = Fix(w公費側負担額 * (給付率_公費２ - 給付率_公費１) / 100)
                        If 0 < w請求割合后 Then w公費側負担額 = w請求割合后

                        w額 = Math.Min(支払い額_公費２, w公費側負担額)
                        _利用者請求書用_公費本人負担額_計算後 += w額
                        w公費２負担額算定額_control += w額
                    Else
                        w公費２負担額算定額_control = w請求割合后
                    End If
                    ' Both fund shares are added on top of the insurance-only burden.
                    w利用者負担額 += (w公費１負担額算定額_control + w公費２負担額算定額_control)


                End If

            End If

            ' A reduction applies when the reduction marker contains "減額" or the state contains
            ' "猶予".
            If (0 < InStr(負担金額_減額_有無, "減額") OrElse 0 < InStr(負担金額_減額_状態, "猶予")) Then
                ' A yen reduction removes a fixed amount, never more than the burden. Example:
                ' burden 800 and value 1000 remove 800, leaving 0.
                If ("円" = 負担金額_減額_単位) Then
                    _利用者請求書用_負担額減額_計算後 = Math.Min(w利用者負担額, 負担金額_減額_値)
                    w利用者負担額 -= _利用者請求書用_負担額減額_計算後
                Else
                    ' Otherwise the value is read in tenths: value 3 gives 300, and Fix(1000 × 300
                    ' / 1000) removes 300 from a 1000 burden.
                    Dim w減額率 As Integer = 負担金額_減額_値 * 100
                    _利用者請求書用_負担額減額_計算後 = Fix(w利用者負担額 * w減額率 / 1000)
                    w利用者負担額 -= _利用者請求書用_負担額減額_計算後
                End If
                ' The description properties are written only in this branch. Without a reduction
                ' they keep whatever an earlier read left there.
                _利用者請求書用_負担額減額方法 = 負担金額_減額_状態
                _利用者請求書用_負担額減額単位 = 負担金額_減額_単位
                _利用者請求書用_負担額減額割合 = 負担金額_減額_値
            End If

            Return w利用者負担額

        End Get
    End Property
    ''' <summary>
    ''' Amount the user owes under one public fund after insurance and the fund's own share. The
    ''' insurance share is amount × 給付割合 / 10. An insurance-first fund covers its rate minus the
    ''' insurance percentage; otherwise the fund covers the whole amount and insurance nothing. The
    ''' remainder is then limited by the payment limit and carry-over, and finally by the fund
    ''' share. Example: 10000, 給付割合 7, rate 100, insurance-first, limit 5000, no carry-over:
    ''' insurance 7000, fund 3000, remainder 0, limit gives 5000, capped to 3000.
    ''' </summary>
    Private Function m_Calc公費を適用した利用者負担額(i請求金額 As Integer, i保険給付割合 As Integer, i公費支払い限度額 As Integer, i公費支払い限度_繰越額 As Integer, _
                                                       i公費給付率 As Integer, is保険優先の公費 As Boolean) As Integer

        ' VB returns the function-name variable, so it starts at 0 and is overwritten by the
        ' branches below.
        m_Calc公費を適用した利用者負担額 = 0


        Dim w保険給付分割_control As Integer
        Dim w保険給付分割_control_計2 As Integer
        Dim w公費給付分割_control_計2 As Integer


        w保険給付分割_control = Fix(i請求金額 * i保険給付割合 / 10)

        Dim w公費給付分割_control_計1 As Integer = 0
        If (is保険優先の公費) Then
            ' The fund share exists only when the fund rate exceeds the insurance percentage.
            ' Otherwise it stays 0, for example at rate 70 with 給付割合 7.
            If (i公費給付率 > (i保険給付割合 * 10)) Then
                w公費給付分割_control_計1 = Fix(i請求金額 * (i公費給付率 - (i保険給付割合 * 10)) / 100)
            End If
        Else
            ' A fund that is not insurance-first takes the whole amount, so the insurance share is
            ' dropped here.
            w保険給付分割_control = 0
            w公費給付分割_control_計1 = i請求金額
        End If
        w保険給付分割_control_計2 = i請求金額 - w保険給付分割_control - w公費給付分割_control_計1
        If (100 = i公費給付率) Then
            ' At a 100 rate the remainder is forced to 0, whatever rounding left.
            w保険給付分割_control_計2 = 0
        End If
        ' Start from the payment limit, then lower it to the carry-over when isNullInt reports the
        ' carry-over as set.
        w公費給付分割_control_計2 = i公費支払い限度額
        If Not isNullInt(i公費支払い限度_繰越額) Then
            w公費給付分割_control_計2 = Math.Min(w公費給付分割_control_計2, i公費支払い限度_繰越額)
        End If

        ' A set carry-over or a positive limit decides the result. With no remainder the limit is
        ' the result, otherwise the smaller of the two. With neither, the remainder alone is
        ' returned.
        If (Not isNullInt(i公費支払い限度_繰越額) OrElse 0 < w公費給付分割_control_計2) Then
            If (0 = w保険給付分割_control_計2) Then
                m_Calc公費を適用した利用者負担額 = w公費給付分割_control_計2
            Else
                m_Calc公費を適用した利用者負担額 = Math.Min(w保険給付分割_control_計2, w公費給付分割_control_計2)
            End If

        Else
            m_Calc公費を適用した利用者負担額 = w保険給付分割_control_計2

        End If

        ' When the fund rate equals the insurance percentage no further cap is applied. Any other
        ' rate caps the result by the fund share, which can bring it to 0 when that share was 0.
        If i公費給付率 = (i保険給付割合 * 10) Then

        Else
            m_Calc公費を適用した利用者負担額 = Math.Min(m_Calc公費を適用した利用者負担額, w公費給付分割_control_計1)
        End If


    End Function

    ''' <summary>
    ''' Rounds an amount to the nearest ten by inspecting the last character of its decimal text. A
    ''' last digit of 5 or more rounds up, otherwise down. Example: 1234 becomes 1230 and 1235
    ''' becomes 1240. It is a shared property that takes a parameter, so it is read as
    ''' _p利用者負担額調整_四捨五入(x).
    ''' </summary>
    Public Shared ReadOnly Property _p利用者負担額調整_四捨五入(i調整金額 As Integer) As Integer
        Get
            Dim w数値 As String = CStr(i調整金額)

            Dim w一の位 As Integer = ToInt(Mid(w数値, Len(w数値)), False)
            If 5 <= w一の位 Then
                i調整金額 += 10 - w一の位
            Else
                i調整金額 -= w一の位
            End If

            Return i調整金額
        End Get
    End Property
    ''' <summary>
    ''' Amount billed under insurance alone. With no fund amounts it is the whole claim. Without
    ''' overlap both fund amounts are subtracted; with overlap only the overlap amount is
    ''' subtracted. Example: total 20000, funds 8000 and 5000, no overlap give 7000; with overlap
    ''' 10000 the result is 10000 instead.
    ''' </summary>
    Public ReadOnly Property _利用者請求用_保険のみの期間の請求金額 As Integer
        Get
            ' w総額 is never read; every path returns directly.
            Dim w総額 As Integer = 0

            If (0 = 請求金額_公費１ AndAlso 0 = 請求金額_公費２) Then
                Return 請求金額
            Else
                If (0 = 請求金額_重複時期有の公費) Then
                    Return 請求金額 - (請求金額_公費１ + 請求金額_公費２)
                Else
                    Return 請求金額 - 請求金額_重複時期有の公費
                End If
            End If
        End Get
    End Property
    ''' <summary>
    ''' The remainder after the insurance benefit. Example: 7000 at 給付割合 7 gives 7000 − 4900 = 2100.
    ''' </summary>
    Public ReadOnly Property _利用者請求用_保険のみの利用者負担額 As Integer
        Get
            Return _利用者請求用_保険のみの期間の請求金額 - _利用者請求用_保険のみの保険給付金額
        End Get
    End Property
    Public ReadOnly Property _利用者請求用_保険のみの保険給付金額 As Integer
        Get
            ' Fix drops the fraction, so any rounding falls to the user's side of the remainder.
            Return Fix(_利用者請求用_保険のみの期間の請求金額 * 給付割合 / 10)
        End Get
    End Property

    ''' <summary>
    ''' Sort key for insurer numbers. "67" is prefixed when 保険種類 appears inside the text "国保" (for
    ''' example "国保"), since InStr searches for 保険種類 within that literal. The setter discards its
    ''' value.
    ''' </summary>
    Public Property _保険者番号_ソート用 As String
        Get
            Dim w保険者番号 As String = 保険者番号

            If (0 < InStr("国保", 保険種類)) Then
                w保険者番号 = "67"

                w保険者番号 &= 保険者番号
            End If

            Return w保険者番号
        End Get
        Set(value As String)

        End Set
    End Property
    ''' <summary>
    ''' Representative number used to group claims by designated city. For "退職者" numbers of eight
    ''' characters starting with "67", the first two characters are removed before the lookup. The
    ''' result is the number returned by c医療_政令指定都市, or "" when the lookup says the number is not
    ''' grouped.
    ''' </summary>
    Public ReadOnly Property _代表保険者番号_政令指定都市 As String
        Get
            Dim w都市が入るかもしれない場所 As String = ""

            If (保険種類 = "退職者" AndAlso 8 = 保険者番号.Length AndAlso "67" = Mid(保険者番号, 1, 2)) Then
                w都市が入るかもしれない場所 = Mid(保険者番号, 3)
            Else
                w都市が入るかもしれない場所 = 保険者番号
            End If

            If c医療_請求_利用者情報.c医療_政令指定都市.f_Is市で一つの請求書にする政令指定都市(w都市が入るかもしれない場所) Then
                Return c医療_請求_利用者情報.c医療_政令指定都市.f_Find番号_政令指定都市(w都市が入るかもしれない場所)
            Else
                Return ""
            End If
        End Get
    End Property


    ''' <summary>
    ''' Debug summary line: period, name, insurance type and user share in tenths, number, and the
    ''' claim total. Public fields are then found by reflection. Fields ending in _合計 or _金額 are
    ''' summed as a check total, and fields ending in _公費金額１ or _公費金額２ are summed per fund. The user
    ''' share is estimated as (check total − fund 1 − fund 2) × (10 − 給付割合) / 10.
    ''' </summary>
    Public ReadOnly Property _aDebug As String
        Get
            Dim w内容 As String
            w内容 = fc.d日付関係.和暦YM(fc.d日付関係.西暦YM_Int2Date月初(出力対象年月), False) & " " & 氏名 & " " & 保険種類 & "(" & 10 - 給付割合 & "割) " & 記号_番号
            w内容 &= " 請求金額：" & Format(請求金額, "#,##0") & "円"

            Dim w各日付項目合計 As Integer = 0
            Dim w公費１ As Integer = 0
            Dim w公費２ As Integer = 0

            Dim wf As FieldInfo
            ' MyPublicFields lists public fields only. The c医療_単価と日数 values declared as properties
            ' are not part of these sums.
            For Each wf In MyPublicFields

                ' Names of six characters or less are skipped, so the six-character tail taken
                ' below is always inside the name.
                If (6 < Len(wf.Name)) Then

                    If (_フィールド名_日単位_金額 = Mid(wf.Name, Len(wf.Name) - 3 + 1) OrElse _フィールド名_月単位_金額 = Mid(wf.Name, Len(wf.Name) - 3 + 1)) Then w各日付項目合計 += CInt(wf.GetValue(Me))
                    If (_フィールド名_公費１ = Mid(wf.Name, Len(wf.Name) - 6 + 1)) Then w公費１ += CInt(wf.GetValue(Me))
                    If (_フィールド名_公費２ = Mid(wf.Name, Len(wf.Name) - 6 + 1)) Then w公費２ += CInt(wf.GetValue(Me))
                End If
            Next

            w内容 &= " 検証合計=" & Format(w各日付項目合計, "#,##0") & "円 公費1=" & Format(w公費１, "#,##0") & "円 公費2=" & Format(w公費２, "#,##0") & "円 "
            ' Example: check total 20000, funds 5000 and 3000, 給付割合 7 give (20000 − 8000) × 3 / 10
            ' = 3600.
            w内容 &= " 利用者負担=" & Format(CInt(Fix((w各日付項目合計 - w公費１ - w公費２) * (10 - 給付割合) / 10)), "#,##0") & "円"
            Return w内容
        End Get
    End Property
    ''' <summary>
    ''' Concatenates the nonzero per-day totals of the basic fee Ⅰ–Ⅲ nursing items, with no
    ''' separator between entries.
    ''' </summary>
    Public ReadOnly Property _aDebug2 As String
        Get
            Dim w内容 = ""
            w内容 &= add記号_0以外("", 基本療養費Ⅰ_看護師等３日まで_合計)
            w内容 &= add記号_0以外("", 基本療養費Ⅰ_看護師等４日以降_合計)
            w内容 &= add記号_0以外("", 基本療養費Ⅰ_准看護師３日まで_合計)
            w内容 &= add記号_0以外("", 基本療養費Ⅰ_准看護師４日以降_合計)

            w内容 &= add記号_0以外("", 基本療養費Ⅰ_がん緩和ケア専門看護師_合計)
            w内容 &= add記号_0以外("", 基本療養費Ⅰ_褥瘡ケア専門看護師_合計)
            w内容 &= add記号_0以外("", 基本療養費Ⅱ_看護師等３日まで_合計)
            w内容 &= add記号_0以外("", 基本療養費Ⅱ_看護師等４日以降_合計)
            w内容 &= add記号_0以外("", 基本療養費Ⅱ_准看護師３日まで_合計)
            w内容 &= add記号_0以外("", 基本療養費Ⅱ_准看護師４日以降_合計)

            w内容 &= add記号_0以外("", 基本療養費Ⅱ_がん緩和ケア専門看護師_合計)
            w内容 &= add記号_0以外("", 基本療養費Ⅱ_褥瘡ケア専門看護師_合計)
            w内容 &= add記号_0以外("", 基本療養費Ⅲ_看護師等_合計)
            Return w内容
        End Get
    End Property
    ''' <summary>
    ''' Concatenates the nonzero per-day totals of the add-on items, in the order listed.
    ''' </summary>
    Public ReadOnly Property _aDebug3 As String
        Get
            Dim w内容 = ""
            w内容 &= add記号_0以外("", 夜間早朝加算_合計)
            w内容 &= add記号_0以外("", 深夜加算_合計)
            w内容 &= add記号_0以外("", 難病等複数回訪問加算２回_合計)
            w内容 &= add記号_0以外("", 難病等複数回訪問加算３回以上_合計)
            w内容 &= add記号_0以外("", 緊急訪問看護加算_合計)
            w内容 &= add記号_0以外("", 長時間訪問看護加算_合計)
            w内容 &= add記号_0以外("", 複数名訪問看護加算_看護師等_合計)
            w内容 &= add記号_0以外("", 複数名訪問看護加算_准看護師_合計)
            w内容 &= add記号_0以外("", 複数名訪問看護加算_看護補助者_合計)
            w内容 &= add記号_0以外("", 複数名訪問看護加算_精神_精神保健福祉士_合計)
            w内容 &= add記号_0以外("", 延長時間加算_合計)
            w内容 &= add記号_0以外("", 管理療養費_合計)
            w内容 &= add記号_0以外("", 退院時共同指導加算_合計)
            w内容 &= add記号_0以外("", 特別管理指導加算_合計)
            w内容 &= add記号_0以外("", 在宅患者緊急時等カンファレンス加算_合計)
            w内容 &= add記号_0以外("", 乳幼児加算_合計)
            w内容 &= add記号_0以外("", 幼児加算_合計)

            Return w内容
        End Get
    End Property
    ''' <summary>
    ''' Concatenates the nonzero monthly amounts, the fields that end in _金額.
    ''' </summary>
    Public ReadOnly Property _aDebug4 As String
        Get
            Dim w内容 = ""
            w内容 &= add記号_0以外("", 体制加算_２４時間_金額)
            w内容 &= add記号_0以外("", 特別管理加算_金額)
            w内容 &= add記号_0以外("", 退院支援指導加算_金額)
            w内容 &= add記号_0以外("", 在宅患者連携指導加算_金額)
            w内容 &= add記号_0以外("", 情報提供療養費_金額)
            w内容 &= add記号_0以外("", 訪問看護ターミナルケア療養費_金額)
            Return w内容
        End Get
    End Property
    ''' <summary>
    ''' Concatenates the nonzero per-day totals of the psychiatric basic fee Ⅰ–Ⅳ nursing items.
    ''' </summary>
    Public ReadOnly Property _aDebug5 As String
        Get
            Dim w内容 = ""
            w内容 &= add記号_0以外("", 精神基本療養費Ⅰ_看護師等３日まで_30分未満_合計)
            w内容 &= add記号_0以外("", 精神基本療養費Ⅰ_看護師等３日まで_30分以上_合計)
            w内容 &= add記号_0以外("", 精神基本療養費Ⅰ_看護師等４日以降_30分未満_合計)
            w内容 &= add記号_0以外("", 精神基本療養費Ⅰ_看護師等４日以降_30分以上_合計)
            w内容 &= add記号_0以外("", 精神基本療養費Ⅰ_准看護師３日まで_30分未満_合計)
            w内容 &= add記号_0以外("", 精神基本療養費Ⅰ_准看護師３日まで_30分以上_合計)
            w内容 &= add記号_0以外("", 精神基本療養費Ⅰ_准看護師４日以降_30分未満_合計)
            w内容 &= add記号_0以外("", 精神基本療養費Ⅰ_准看護師４日以降_30分以上_合計)
            w内容 &= add記号_0以外("", 精神基本療養費Ⅱ_看護師等_合計)
            w内容 &= add記号_0以外("", 精神基本療養費Ⅲ_看護師等３日まで_30分未満_合計)
            w内容 &= add記号_0以外("", 精神基本療養費Ⅲ_看護師等３日まで_30分以上_合計)
            w内容 &= add記号_0以外("", 精神基本療養費Ⅲ_看護師等４日以降_30分未満_合計)
            w内容 &= add記号_0以外("", 精神基本療養費Ⅲ_看護師等４日以降_30分以上_合計)
            w内容 &= add記号_0以外("", 精神基本療養費Ⅲ_准看護師３日まで_30分未満_合計)
            w内容 &= add記号_0以外("", 精神基本療養費Ⅲ_准看護師３日まで_30分以上_合計)
            w内容 &= add記号_0以外("", 精神基本療養費Ⅲ_准看護師４日以降_30分未満_合計)
            w内容 &= add記号_0以外("", 精神基本療養費Ⅲ_准看護師４日以降_30分以上_合計)
            w内容 &= add記号_0以外("", 精神基本療養費Ⅳ_看護師等_合計)

            Return w内容
        End Get
    End Property

    ''' <summary>
    ''' Returns "" for zero so that empty items disappear from the debug strings. Otherwise it
    ''' returns the prefix followed by the amount with thousands separators and "円", e.g. 12345
    ''' becomes "12,345円".
    ''' </summary>
    Private Function add記号_0以外(iPrefix As String, i金額 As Integer) As String

        If 0 = i金額 Then Return ""

        Return iPrefix & Format(i金額, "#,##0") & "円"
    End Function

    Public Enum en請求区分
        社保
        国保
        後期
        退職者
    End Enum
    ''' <summary>
    ''' Declared with upper bound 2, so each array has three slots. Index 0 is fund 1 and index 1 is
    ''' fund 2. The code compares the first two characters of these numbers to match the same fund
    ''' across records.
    ''' </summary>
    Public 公費負担者番号(2) As String
    Public 公費負担医療の受給者番号(2) As String
    ''' <summary>
    ''' Insurance benefit in tenths: the code divides by 10 for amounts and multiplies by 10 to
    ''' compare with percentage rates. At 10, m_Fix公費負担金額_医療 sets both public-fund burdens to 0.
    ''' </summary>
    Public 給付割合 As Integer
    Public 記号_番号 As String
    Public 氏名 As String
    Public 性別 As String
    Public 生年月日 As Date
    ''' <summary>
    ''' Must be assigned before 印刷_訪問した住所 is read, because that property reads its members directly.
    ''' </summary>
    Public 訪問した住所 As 住所
    Public Class 住所
        Public 郵便番号 As String
        Public 都道府県 As String
        Public 市区町村 As String
        Public 住所_1 As String
        Public 住所_2 As String
    End Class
    Public 職務上の理由 As String

    ''' <summary>
    ''' Special-note flags printed by 印刷_特記 in the declared order. Only the first three set labels,
    ''' together with 特記_その他, fit on the printout.
    ''' </summary>
    Public 特記_01公 As Boolean
    Public 特記_02長 As Boolean
    Public 特記_04後保 As Boolean
    Public 特記_10第三 As Boolean
    Public 特記_16長２ As Boolean
    Public 特記_17上位 As Boolean
    Public 特記_18一般 As Boolean
    Public 特記_19低所 As Boolean
    Public 特記_20二割 As Boolean
    Public 特記_21高半 As Boolean
    Public 特記_26区ア As Boolean
    Public 特記_27区イ As Boolean
    Public 特記_28区ウ As Boolean
    Public 特記_29区エ As Boolean
    Public 特記_30区オ As Boolean
    Public 特記_その他 As String
    Public 法人名 As String
    Public 訪問看護ステーションの住所地 As String
    ''' <summary>
    ''' When not empty, 印刷_訪問看護ステーションの住所地及び名称 prints it as the second address line instead of
    ''' wrapping the first.
    ''' </summary>
    Public 訪問看護ステーションの住所地2 As String '20180220
    Public 訪問看護ステーションの名称 As String
    Public 訪問看護ステーションのTEL As String
    Public 事業者氏名 As String

    Public 心身の状態 As String
    Public 主たる傷病名１ As String
    Public 主たる傷病名２ As String
    Public 主たる傷病名３ As String
    Public 主たる傷病名_別途 As String
    Public 基準告示第２の１に規定する疾病等の有無 As String
    Public 人工呼吸器使用の状態 As Boolean
    Public 気管カニューレ使用の状態 As Boolean
    Public 真皮を超える褥瘡の状態 As Boolean

    Public 指示期間_開始 As Date
    Public 指示期間_終了 As Date
    Public 指示期間２_開始 As Date
    Public 指示期間２_終了 As Date
    ''' <summary>
    ''' Copied from the monthly information by create特別指示書_開始終了日, which also builds the clipped
    ''' period objects from these dates.
    ''' </summary>
    Public 特別指示１_開始 As Date
    Public 特別指示１_終了 As Date
    Public 特別指示２_開始 As Date
    Public 特別指示２_終了 As Date
    Public 特別指示３_開始 As Date
    Public 特別指示３_終了 As Date

    Public 精神指示期間_開始 As Date
    Public 精神指示期間_終了 As Date
    Public 精神指示期間２_開始 As Date
    Public 精神指示期間２_終了 As Date
    Public 精神特別指示１_開始 As Date
    Public 精神特別指示１_終了 As Date
    Public 精神特別指示２_開始 As Date
    Public 精神特別指示２_終了 As Date
    Public 精神特別指示３_開始 As Date
    Public 精神特別指示３_終了 As Date

    ''' <summary>
    ''' Nothing until create特別指示書_開始終了日 runs. is特別指示書期間内 calls methods on all six, so it depends on
    ''' that call.
    ''' </summary>
    Private 指示書期間1 As 特別指示書期間
    Private 指示書期間2 As 特別指示書期間
    Private 指示書期間3 As 特別指示書期間
    Private 精神特別指示書期間1 As 特別指示書期間
    Private 精神特別指示書期間2 As 特別指示書期間
    Private 精神特別指示書期間3 As 特別指示書期間
    ''' <summary>
    ''' One instruction period limited to a single month. Start and end are stored as integers from
    ''' fc.d日付関係.日付D_Int, and 0 marks a missing date.
    ''' </summary>
    Private Class 特別指示書期間
        Private m開始日 As Integer
        Private m終了日 As Integer
        Public Overrides Function ToString() As String
            Return String.Format("開始日：{0} ～ 終了日：{1}", m開始日, m終了日)
        End Function
        ''' <summary>
        ''' A start before the month is moved to the first day and an end after it to the last day.
        ''' A null date stores 0, which makes is期間内 always False.
        ''' </summary>
        Public Sub New(w月初 As Date, date開始日 As Date, date終了日 As Date)

            If (isNullDate(date開始日)) Then
                m開始日 = 0
            Else
                m開始日 = Get期間内の開始日(w月初, date開始日)
            End If

            If (isNullDate(date終了日)) Then
                m終了日 = 0
            Else
                m終了日 = Get期間内の終了日(w月初, date終了日)
            End If
        End Sub

        ''' <summary>
        ''' Example: a start on the 20th of the previous month becomes the first of this month; a
        ''' start within the month is kept.
        ''' </summary>
        Private Function Get期間内の開始日(i対象年月 As Date, i開始日 As Date) As Integer

            Dim w月初 = fc.d日付関係.月初(i対象年月)
            If i開始日 <= w月初 Then
                Return fc.d日付関係.日付D_Int(w月初)
            End If

            Return fc.d日付関係.日付D_Int(i開始日)
        End Function
        ''' <summary>
        ''' Example: an end in the next month becomes the last day of this month.
        ''' </summary>
        Private Function Get期間内の終了日(i対象年月 As Date, i終了日 As Date) As Integer

            Dim w月末 = fc.d日付関係.月末(i対象年月)
            If i終了日 >= w月末 Then
                Return fc.d日付関係.日付D_Int(w月末)
            End If

            Return fc.d日付関係.日付D_Int(i終了日)
        End Function
        ''' <summary>
        ''' Inclusive on both ends. The day passed in must be in the same integer form as the stored
        ''' bounds for the comparison to hold.
        ''' </summary>
        Public Function is期間内(w当日 As Integer) As Boolean
            If m開始日 = 0 OrElse m終了日 = 0 Then Return False

            Return (w当日 >= m開始日 And w当日 <= m終了日)
        End Function
    End Class
    Public 訪問開始年月日 As Date
    Public 訪問終了年月日 As Date
    Public 訪問終了時刻 As Date

    ''' <summary>
    ''' Actual visit days counted under insurance, fund 1 and fund 2.
    ''' </summary>
    Public 実日数_保険 As Integer
    Public 実日数_公費１ As Integer
    Public 実日数_公費２ As Integer
    Public 訪問終了の状況 As String
    Public 訪問終了の状況_その他 As String
    Public 死亡の状況_年月日 As Date
    Public 死亡の状況_時刻 As Date
    Public 死亡の状況_場所 As String
    Public 死亡の状況_場所_その他 As String
    Public 主治医の属する医療機関の名称 As String
    Public 主治医の氏名 As String
    Public 訪問看護ステーションの住所地_郵便番号 As String
    Public 訪問看護ステーションの住所地_都道府県 As String
    Public 訪問看護ステーションの住所地_市区町村 As String

    ''' <summary>
    ''' Each per-day item has five fields: unit price, days, total, and the amounts billed to fund 1
    ''' and fund 2. Keeping the _合計 and _公費金額 suffixes keeps the item in the _aDebug sums.
    ''' </summary>
    Public 基本療養費Ⅰ_看護師等３日まで_単価 As Integer
    Public 基本療養費Ⅰ_看護師等３日まで_日数 As Integer
    Public 基本療養費Ⅰ_看護師等３日まで_合計 As Integer
    Public 基本療養費Ⅰ_看護師等３日まで_公費金額１ As Integer
    Public 基本療養費Ⅰ_看護師等３日まで_公費金額２ As Integer


    Public 基本療養費Ⅰ_看護師等４日以降_単価 As Integer
    Public 基本療養費Ⅰ_看護師等４日以降_日数 As Integer
    Public 基本療養費Ⅰ_看護師等４日以降_合計 As Integer
    Public 基本療養費Ⅰ_看護師等４日以降_公費金額１ As Integer
    Public 基本療養費Ⅰ_看護師等４日以降_公費金額２ As Integer


    Public 基本療養費Ⅰ_理学療法士等３日まで_単価 As Integer
    Public 基本療養費Ⅰ_理学療法士等３日まで_日数 As Integer
    Public 基本療養費Ⅰ_理学療法士等３日まで_合計 As Integer
    Public 基本療養費Ⅰ_理学療法士等３日まで_公費金額１ As Integer
    Public 基本療養費Ⅰ_理学療法士等３日まで_公費金額２ As Integer

    Public 基本療養費Ⅰ_理学療法士等４日以降_単価 As Integer
    Public 基本療養費Ⅰ_理学療法士等４日以降_日数 As Integer
    Public 基本療養費Ⅰ_理学療法士等４日以降_合計 As Integer
    Public 基本療養費Ⅰ_理学療法士等４日以降_公費金額１ As Integer
    Public 基本療養費Ⅰ_理学療法士等４日以降_公費金額２ As Integer

    Public 基本療養費Ⅰ_准看護師３日まで_単価 As Integer
    Public 基本療養費Ⅰ_准看護師３日まで_日数 As Integer
    Public 基本療養費Ⅰ_准看護師３日まで_合計 As Integer
    Public 基本療養費Ⅰ_准看護師３日まで_公費金額１ As Integer
    Public 基本療養費Ⅰ_准看護師３日まで_公費金額２ As Integer

    Public 基本療養費Ⅰ_准看護師４日以降_単価 As Integer
    Public 基本療養費Ⅰ_准看護師４日以降_日数 As Integer
    Public 基本療養費Ⅰ_准看護師４日以降_合計 As Integer
    Public 基本療養費Ⅰ_准看護師４日以降_公費金額１ As Integer
    Public 基本療養費Ⅰ_准看護師４日以降_公費金額２ As Integer

    Public 基本療養費Ⅰ_がん緩和ケア専門看護師_単価 As Integer
    Public 基本療養費Ⅰ_がん緩和ケア専門看護師_日数 As Integer
    Public 基本療養費Ⅰ_がん緩和ケア専門看護師_合計 As Integer
    Public 基本療養費Ⅰ_がん緩和ケア専門看護師_公費金額１ As Integer
    Public 基本療養費Ⅰ_がん緩和ケア専門看護師_公費金額２ As Integer

    Public 基本療養費Ⅰ_褥瘡ケア専門看護師_単価 As Integer
    Public 基本療養費Ⅰ_褥瘡ケア専門看護師_日数 As Integer
    Public 基本療養費Ⅰ_褥瘡ケア専門看護師_合計 As Integer
    Public 基本療養費Ⅰ_褥瘡ケア専門看護師_公費金額１ As Integer
    Public 基本療養費Ⅰ_褥瘡ケア専門看護師_公費金額２ As Integer

    Public 基本療養費Ⅱ_看護師等３日まで_単価 As Integer
    Public 基本療養費Ⅱ_看護師等３日まで_日数 As Integer
    Public 基本療養費Ⅱ_看護師等３日まで_合計 As Integer
    Public 基本療養費Ⅱ_看護師等３日まで_公費金額１ As Integer
    Public 基本療養費Ⅱ_看護師等３日まで_公費金額２ As Integer

    Public 基本療養費Ⅱ_看護師等４日以降_単価 As Integer
    Public 基本療養費Ⅱ_看護師等４日以降_日数 As Integer
    Public 基本療養費Ⅱ_看護師等４日以降_合計 As Integer
    Public 基本療養費Ⅱ_看護師等４日以降_公費金額１ As Integer
    Public 基本療養費Ⅱ_看護師等４日以降_公費金額２ As Integer

    Public 基本療養費Ⅱ_看護師等３日まで_３人以上_単価 As Integer
    Public 基本療養費Ⅱ_看護師等３日まで_３人以上_日数 As Integer
    Public 基本療養費Ⅱ_看護師等３日まで_３人以上_合計 As Integer
    Public 基本療養費Ⅱ_看護師等３日まで_３人以上_公費金額１ As Integer
    Public 基本療養費Ⅱ_看護師等３日まで_３人以上_公費金額２ As Integer

    Public 基本療養費Ⅱ_看護師等４日以降_３人以上_単価 As Integer
    ''' <summary>
    ''' Declaration order differs here (total before days). The reflection sums depend on names, not
    ''' order, so this has no effect.
    ''' </summary>
    Public 基本療養費Ⅱ_看護師等４日以降_３人以上_合計 As Integer
    Public 基本療養費Ⅱ_看護師等４日以降_３人以上_日数 As Integer
    Public 基本療養費Ⅱ_看護師等４日以降_３人以上_公費金額１ As Integer
    Public 基本療養費Ⅱ_看護師等４日以降_３人以上_公費金額２ As Integer

    Public 基本療養費Ⅱ_理学療法士等３日まで_単価 As Integer
    Public 基本療養費Ⅱ_理学療法士等３日まで_日数 As Integer
    Public 基本療養費Ⅱ_理学療法士等３日まで_合計 As Integer
    Public 基本療養費Ⅱ_理学療法士等３日まで_公費金額１ As Integer
    Public 基本療養費Ⅱ_理学療法士等３日まで_公費金額２ As Integer

    Public 基本療養費Ⅱ_理学療法士等４日以降_単価 As Integer
    Public 基本療養費Ⅱ_理学療法士等４日以降_日数 As Integer
    Public 基本療養費Ⅱ_理学療法士等４日以降_合計 As Integer
    Public 基本療養費Ⅱ_理学療法士等４日以降_公費金額１ As Integer
    Public 基本療養費Ⅱ_理学療法士等４日以降_公費金額２ As Integer


    Public 基本療養費Ⅱ_理学療法士等３日まで_３人以上_単価 As Integer
    Public 基本療養費Ⅱ_理学療法士等３日まで_３人以上_日数 As Integer
    Public 基本療養費Ⅱ_理学療法士等３日まで_３人以上_合計 As Integer
    Public 基本療養費Ⅱ_理学療法士等３日まで_３人以上_公費金額１ As Integer
    Public 基本療養費Ⅱ_理学療法士等３日まで_３人以上_公費金額２ As Integer

    Public 基本療養費Ⅱ_理学療法士等４日以降_３人以上_単価 As Integer
    Public 基本療養費Ⅱ_理学療法士等４日以降_３人以上_日数 As Integer
    Public 基本療養費Ⅱ_理学療法士等４日以降_３人以上_合計 As Integer
    Public 基本療養費Ⅱ_理学療法士等４日以降_３人以上_公費金額１ As Integer
    Public 基本療養費Ⅱ_理学療法士等４日以降_３人以上_公費金額２ As Integer

    Public 基本療養費Ⅱ_准看護師３日まで_単価 As Integer
    Public 基本療養費Ⅱ_准看護師３日まで_日数 As Integer
    Public 基本療養費Ⅱ_准看護師３日まで_合計 As Integer
    Public 基本療養費Ⅱ_准看護師３日まで_公費金額１ As Integer
    Public 基本療養費Ⅱ_准看護師３日まで_公費金額２ As Integer

    Public 基本療養費Ⅱ_准看護師４日以降_単価 As Integer
    Public 基本療養費Ⅱ_准看護師４日以降_日数 As Integer
    Public 基本療養費Ⅱ_准看護師４日以降_合計 As Integer
    Public 基本療養費Ⅱ_准看護師４日以降_公費金額１ As Integer
    Public 基本療養費Ⅱ_准看護師４日以降_公費金額２ As Integer

    Public 基本療養費Ⅱ_准看護師３日まで_３人以上_単価 As Integer
    Public 基本療養費Ⅱ_准看護師３日まで_３人以上_日数 As Integer
    Public 基本療養費Ⅱ_准看護師３日まで_３人以上_合計 As Integer
    Public 基本療養費Ⅱ_准看護師３日まで_３人以上_公費金額１ As Integer
    Public 基本療養費Ⅱ_准看護師３日まで_３人以上_公費金額２ As Integer

    Public 基本療養費Ⅱ_准看護師４日以降_３人以上_単価 As Integer
    Public 基本療養費Ⅱ_准看護師４日以降_３人以上_日数 As Integer
    Public 基本療養費Ⅱ_准看護師４日以降_３人以上_合計 As Integer
    Public 基本療養費Ⅱ_准看護師４日以降_３人以上_公費金額１ As Integer
    Public 基本療養費Ⅱ_准看護師４日以降_３人以上_公費金額２ As Integer

    Public 基本療養費Ⅱ_がん緩和ケア専門看護師_単価 As Integer
    Public 基本療養費Ⅱ_がん緩和ケア専門看護師_日数 As Integer
    Public 基本療養費Ⅱ_がん緩和ケア専門看護師_合計 As Integer
    Public 基本療養費Ⅱ_がん緩和ケア専門看護師_公費金額１ As Integer
    Public 基本療養費Ⅱ_がん緩和ケア専門看護師_公費金額２ As Integer

    Public 基本療養費Ⅱ_褥瘡ケア専門看護師_単価 As Integer
    Public 基本療養費Ⅱ_褥瘡ケア専門看護師_日数 As Integer
    Public 基本療養費Ⅱ_褥瘡ケア専門看護師_合計 As Integer
    Public 基本療養費Ⅱ_褥瘡ケア専門看護師_公費金額１ As Integer
    Public 基本療養費Ⅱ_褥瘡ケア専門看護師_公費金額２ As Integer

    Public 基本療養費Ⅲ_看護師等_単価 As Integer
    Public 基本療養費Ⅲ_看護師等_日数 As Integer
    Public 基本療養費Ⅲ_看護師等_合計 As Integer
    Public 基本療養費Ⅲ_看護師等_公費金額１ As Integer
    Public 基本療養費Ⅲ_看護師等_公費金額２ As Integer
    Public 基本療養費Ⅲ_理学療法士等_単価 As Integer
    Public 基本療養費Ⅲ_理学療法士等_日数 As Integer
    Public 基本療養費Ⅲ_理学療法士等_合計 As Integer
    Public 基本療養費Ⅲ_理学療法士等_公費金額１ As Integer
    Public 基本療養費Ⅲ_理学療法士等_公費金額２ As Integer
    Public 精神基本療養費Ⅰ_看護師等３日まで_30分未満_単価 As Integer
    Public 精神基本療養費Ⅰ_看護師等３日まで_30分未満_日数 As Integer
    Public 精神基本療養費Ⅰ_看護師等３日まで_30分未満_合計 As Integer
    Public 精神基本療養費Ⅰ_看護師等３日まで_30分未満_公費金額１ As Integer
    Public 精神基本療養費Ⅰ_看護師等３日まで_30分未満_公費金額２ As Integer
    Public 精神基本療養費Ⅰ_看護師等３日まで_30分以上_単価 As Integer
    Public 精神基本療養費Ⅰ_看護師等３日まで_30分以上_日数 As Integer
    Public 精神基本療養費Ⅰ_看護師等３日まで_30分以上_合計 As Integer
    Public 精神基本療養費Ⅰ_看護師等３日まで_30分以上_公費金額１ As Integer
    Public 精神基本療養費Ⅰ_看護師等３日まで_30分以上_公費金額２ As Integer
    Public 精神基本療養費Ⅰ_看護師等４日以降_30分未満_単価 As Integer
    Public 精神基本療養費Ⅰ_看護師等４日以降_30分未満_日数 As Integer
    Public 精神基本療養費Ⅰ_看護師等４日以降_30分未満_合計 As Integer
    Public 精神基本療養費Ⅰ_看護師等４日以降_30分未満_公費金額１ As Integer
    Public 精神基本療養費Ⅰ_看護師等４日以降_30分未満_公費金額２ As Integer
    Public 精神基本療養費Ⅰ_看護師等４日以降_30分以上_単価 As Integer
    Public 精神基本療養費Ⅰ_看護師等４日以降_30分以上_日数 As Integer
    Public 精神基本療養費Ⅰ_看護師等４日以降_30分以上_合計 As Integer
    Public 精神基本療養費Ⅰ_看護師等４日以降_30分以上_公費金額１ As Integer
    Public 精神基本療養費Ⅰ_看護師等４日以降_30分以上_公費金額２ As Integer
    Public 精神基本療養費Ⅰ_作業療法士３日まで_30分未満_単価 As Integer
    Public 精神基本療養費Ⅰ_作業療法士３日まで_30分未満_日数 As Integer
    Public 精神基本療養費Ⅰ_作業療法士３日まで_30分未満_合計 As Integer
    Public 精神基本療養費Ⅰ_作業療法士３日まで_30分未満_公費金額１ As Integer
    Public 精神基本療養費Ⅰ_作業療法士３日まで_30分未満_公費金額２ As Integer
    Public 精神基本療養費Ⅰ_作業療法士３日まで_30分以上_単価 As Integer
    Public 精神基本療養費Ⅰ_作業療法士３日まで_30分以上_日数 As Integer
    Public 精神基本療養費Ⅰ_作業療法士３日まで_30分以上_合計 As Integer
    Public 精神基本療養費Ⅰ_作業療法士３日まで_30分以上_公費金額１ As Integer
    Public 精神基本療養費Ⅰ_作業療法士３日まで_30分以上_公費金額２ As Integer
    Public 精神基本療養費Ⅰ_作業療法士４日以降_30分未満_単価 As Integer
    Public 精神基本療養費Ⅰ_作業療法士４日以降_30分未満_日数 As Integer
    Public 精神基本療養費Ⅰ_作業療法士４日以降_30分未満_合計 As Integer
    Public 精神基本療養費Ⅰ_作業療法士４日以降_30分未満_公費金額１ As Integer
    Public 精神基本療養費Ⅰ_作業療法士４日以降_30分未満_公費金額２ As Integer
    Public 精神基本療養費Ⅰ_作業療法士４日以降_30分以上_単価 As Integer
    Public 精神基本療養費Ⅰ_作業療法士４日以降_30分以上_日数 As Integer
    Public 精神基本療養費Ⅰ_作業療法士４日以降_30分以上_合計 As Integer
    Public 精神基本療養費Ⅰ_作業療法士４日以降_30分以上_公費金額１ As Integer
    Public 精神基本療養費Ⅰ_作業療法士４日以降_30分以上_公費金額２ As Integer
    Public 精神基本療養費Ⅰ_准看護師３日まで_30分未満_単価 As Integer
    Public 精神基本療養費Ⅰ_准看護師３日まで_30分未満_日数 As Integer
    Public 精神基本療養費Ⅰ_准看護師３日まで_30分未満_合計 As Integer
    Public 精神基本療養費Ⅰ_准看護師３日まで_30分未満_公費金額１ As Integer
    Public 精神基本療養費Ⅰ_准看護師３日まで_30分未満_公費金額２ As Integer
    Public 精神基本療養費Ⅰ_准看護師３日まで_30分以上_単価 As Integer
    Public 精神基本療養費Ⅰ_准看護師３日まで_30分以上_日数 As Integer
    Public 精神基本療養費Ⅰ_准看護師３日まで_30分以上_合計 As Integer
    Public 精神基本療養費Ⅰ_准看護師３日まで_30分以上_公費金額１ As Integer
    Public 精神基本療養費Ⅰ_准看護師３日まで_30分以上_公費金額２ As Integer
    Public 精神基本療養費Ⅰ_准看護師４日以降_30分未満_単価 As Integer
    Public 精神基本療養費Ⅰ_准看護師４日以降_30分未満_日数 As Integer
    Public 精神基本療養費Ⅰ_准看護師４日以降_30分未満_合計 As Integer
    Public 精神基本療養費Ⅰ_准看護師４日以降_30分未満_公費金額１ As Integer
    Public 精神基本療養費Ⅰ_准看護師４日以降_30分未満_公費金額２ As Integer
    Public 精神基本療養費Ⅰ_准看護師４日以降_30分以上_単価 As Integer
    Public 精神基本療養費Ⅰ_准看護師４日以降_30分以上_日数 As Integer
    Public 精神基本療養費Ⅰ_准看護師４日以降_30分以上_合計 As Integer
    Public 精神基本療養費Ⅰ_准看護師４日以降_30分以上_公費金額１ As Integer
    Public 精神基本療養費Ⅰ_准看護師４日以降_30分以上_公費金額２ As Integer
    Public 精神基本療養費Ⅱ_看護師等_単価 As Integer
    Public 精神基本療養費Ⅱ_看護師等_日数 As Integer
    Public 精神基本療養費Ⅱ_看護師等_合計 As Integer
    Public 精神基本療養費Ⅱ_看護師等_公費金額１ As Integer
    Public 精神基本療養費Ⅱ_看護師等_公費金額２ As Integer
    Public 精神基本療養費Ⅱ_作業療法士_単価 As Integer
    Public 精神基本療養費Ⅱ_作業療法士_日数 As Integer
    Public 精神基本療養費Ⅱ_作業療法士_合計 As Integer
    Public 精神基本療養費Ⅱ_作業療法士_公費金額１ As Integer
    Public 精神基本療養費Ⅱ_作業療法士_公費金額２ As Integer
    Public 精神基本療養費Ⅲ_看護師等３日まで_30分未満_単価 As Integer
    Public 精神基本療養費Ⅲ_看護師等３日まで_30分未満_日数 As Integer
    Public 精神基本療養費Ⅲ_看護師等３日まで_30分未満_合計 As Integer
    Public 精神基本療養費Ⅲ_看護師等３日まで_30分未満_公費金額１ As Integer
    Public 精神基本療養費Ⅲ_看護師等３日まで_30分未満_公費金額２ As Integer
    Public 精神基本療養費Ⅲ_看護師等３日まで_30分以上_単価 As Integer
    Public 精神基本療養費Ⅲ_看護師等３日まで_30分以上_日数 As Integer
    Public 精神基本療養費Ⅲ_看護師等３日まで_30分以上_合計 As Integer
    Public 精神基本療養費Ⅲ_看護師等３日まで_30分以上_公費金額１ As Integer
    Public 精神基本療養費Ⅲ_看護師等３日まで_30分以上_公費金額２ As Integer
    Public 精神基本療養費Ⅲ_看護師等４日以降_30分未満_単価 As Integer
    Public 精神基本療養費Ⅲ_看護師等４日以降_30分未満_日数 As Integer
    Public 精神基本療養費Ⅲ_看護師等４日以降_30分未満_合計 As Integer
    Public 精神基本療養費Ⅲ_看護師等４日以降_30分未満_公費金額１ As Integer
    Public 精神基本療養費Ⅲ_看護師等４日以降_30分未満_公費金額２ As Integer
    Public 精神基本療養費Ⅲ_看護師等４日以降_30分以上_単価 As Integer
    Public 精神基本療養費Ⅲ_看護師等４日以降_30分以上_日数 As Integer
    Public 精神基本療養費Ⅲ_看護師等４日以降_30分以上_合計 As Integer
    Public 精神基本療養費Ⅲ_看護師等４日以降_30分以上_公費金額１ As Integer
    Public 精神基本療養費Ⅲ_看護師等４日以降_30分以上_公費金額２ As Integer
    Public 精神基本療養費Ⅲ_看護師等３日まで_30分未満_３人以上_単価 As Integer
    Public 精神基本療養費Ⅲ_看護師等３日まで_30分未満_３人以上_日数 As Integer
    Public 精神基本療養費Ⅲ_看護師等３日まで_30分未満_３人以上_合計 As Integer
    Public 精神基本療養費Ⅲ_看護師等３日まで_30分未満_３人以上_公費金額１ As Integer
    Public 精神基本療養費Ⅲ_看護師等３日まで_30分未満_３人以上_公費金額２ As Integer
    Public 精神基本療養費Ⅲ_看護師等３日まで_30分以上_３人以上_単価 As Integer
    Public 精神基本療養費Ⅲ_看護師等３日まで_30分以上_３人以上_日数 As Integer
    Public 精神基本療養費Ⅲ_看護師等３日まで_30分以上_３人以上_合計 As Integer
    Public 精神基本療養費Ⅲ_看護師等３日まで_30分以上_３人以上_公費金額１ As Integer
    Public 精神基本療養費Ⅲ_看護師等３日まで_30分以上_３人以上_公費金額２ As Integer
    Public 精神基本療養費Ⅲ_看護師等４日以降_30分未満_３人以上_単価 As Integer
    Public 精神基本療養費Ⅲ_看護師等４日以降_30分未満_３人以上_日数 As Integer
    Public 精神基本療養費Ⅲ_看護師等４日以降_30分未満_３人以上_合計 As Integer
    Public 精神基本療養費Ⅲ_看護師等４日以降_30分未満_３人以上_公費金額１ As Integer
    Public 精神基本療養費Ⅲ_看護師等４日以降_30分未満_３人以上_公費金額２ As Integer
    Public 精神基本療養費Ⅲ_看護師等４日以降_30分以上_３人以上_単価 As Integer
    Public 精神基本療養費Ⅲ_看護師等４日以降_30分以上_３人以上_日数 As Integer
    Public 精神基本療養費Ⅲ_看護師等４日以降_30分以上_３人以上_合計 As Integer
    Public 精神基本療養費Ⅲ_看護師等４日以降_30分以上_３人以上_公費金額１ As Integer
    Public 精神基本療養費Ⅲ_看護師等４日以降_30分以上_３人以上_公費金額２ As Integer
    Public 精神基本療養費Ⅲ_作業療法士３日まで_30分未満_単価 As Integer
    Public 精神基本療養費Ⅲ_作業療法士３日まで_30分未満_日数 As Integer
    Public 精神基本療養費Ⅲ_作業療法士３日まで_30分未満_合計 As Integer
    Public 精神基本療養費Ⅲ_作業療法士３日まで_30分未満_公費金額１ As Integer
    Public 精神基本療養費Ⅲ_作業療法士３日まで_30分未満_公費金額２ As Integer
    Public 精神基本療養費Ⅲ_作業療法士３日まで_30分以上_単価 As Integer
    Public 精神基本療養費Ⅲ_作業療法士３日まで_30分以上_日数 As Integer
    Public 精神基本療養費Ⅲ_作業療法士３日まで_30分以上_合計 As Integer
    Public 精神基本療養費Ⅲ_作業療法士３日まで_30分以上_公費金額１ As Integer
    Public 精神基本療養費Ⅲ_作業療法士３日まで_30分以上_公費金額２ As Integer
    Public 精神基本療養費Ⅲ_作業療法士４日以降_30分未満_単価 As Integer
    Public 精神基本療養費Ⅲ_作業療法士４日以降_30分未満_日数 As Integer
    Public 精神基本療養費Ⅲ_作業療法士４日以降_30分未満_合計 As Integer
    Public 精神基本療養費Ⅲ_作業療法士４日以降_30分未満_公費金額１ As Integer
    Public 精神基本療養費Ⅲ_作業療法士４日以降_30分未満_公費金額２ As Integer
    Public 精神基本療養費Ⅲ_作業療法士４日以降_30分以上_単価 As Integer
    Public 精神基本療養費Ⅲ_作業療法士４日以降_30分以上_日数 As Integer
    Public 精神基本療養費Ⅲ_作業療法士４日以降_30分以上_合計 As Integer
    Public 精神基本療養費Ⅲ_作業療法士４日以降_30分以上_公費金額１ As Integer
    Public 精神基本療養費Ⅲ_作業療法士４日以降_30分以上_公費金額２ As Integer
    Public 精神基本療養費Ⅲ_作業療法士３日まで_30分未満_３人以上_単価 As Integer
    Public 精神基本療養費Ⅲ_作業療法士３日まで_30分未満_３人以上_日数 As Integer
    Public 精神基本療養費Ⅲ_作業療法士３日まで_30分未満_３人以上_合計 As Integer
    Public 精神基本療養費Ⅲ_作業療法士３日まで_30分未満_３人以上_公費金額１ As Integer
    Public 精神基本療養費Ⅲ_作業療法士３日まで_30分未満_３人以上_公費金額２ As Integer
    Public 精神基本療養費Ⅲ_作業療法士３日まで_30分以上_３人以上_単価 As Integer
    Public 精神基本療養費Ⅲ_作業療法士３日まで_30分以上_３人以上_日数 As Integer
    Public 精神基本療養費Ⅲ_作業療法士３日まで_30分以上_３人以上_合計 As Integer
    Public 精神基本療養費Ⅲ_作業療法士３日まで_30分以上_３人以上_公費金額１ As Integer
    Public 精神基本療養費Ⅲ_作業療法士３日まで_30分以上_３人以上_公費金額２ As Integer
    Public 精神基本療養費Ⅲ_作業療法士４日以降_30分未満_３人以上_単価 As Integer
    Public 精神基本療養費Ⅲ_作業療法士４日以降_30分未満_３人以上_日数 As Integer
    Public 精神基本療養費Ⅲ_作業療法士４日以降_30分未満_３人以上_合計 As Integer
    Public 精神基本療養費Ⅲ_作業療法士４日以降_30分未満_３人以上_公費金額１ As Integer
    Public 精神基本療養費Ⅲ_作業療法士４日以降_30分未満_３人以上_公費金額２ As Integer
    Public 精神基本療養費Ⅲ_作業療法士４日以降_30分以上_３人以上_単価 As Integer
    Public 精神基本療養費Ⅲ_作業療法士４日以降_30分以上_３人以上_日数 As Integer
    Public 精神基本療養費Ⅲ_作業療法士４日以降_30分以上_３人以上_合計 As Integer
    Public 精神基本療養費Ⅲ_作業療法士４日以降_30分以上_３人以上_公費金額１ As Integer
    Public 精神基本療養費Ⅲ_作業療法士４日以降_30分以上_３人以上_公費金額２ As Integer
    Public 精神基本療養費Ⅲ_准看護師３日まで_30分未満_単価 As Integer
    Public 精神基本療養費Ⅲ_准看護師３日まで_30分未満_日数 As Integer
    Public 精神基本療養費Ⅲ_准看護師３日まで_30分未満_合計 As Integer
    Public 精神基本療養費Ⅲ_准看護師３日まで_30分未満_公費金額１ As Integer
    Public 精神基本療養費Ⅲ_准看護師３日まで_30分未満_公費金額２ As Integer
    Public 精神基本療養費Ⅲ_准看護師３日まで_30分以上_単価 As Integer
    Public 精神基本療養費Ⅲ_准看護師３日まで_30分以上_日数 As Integer
    Public 精神基本療養費Ⅲ_准看護師３日まで_30分以上_合計 As Integer
    Public 精神基本療養費Ⅲ_准看護師３日まで_30分以上_公費金額１ As Integer
    Public 精神基本療養費Ⅲ_准看護師３日まで_30分以上_公費金額２ As Integer
    Public 精神基本療養費Ⅲ_准看護師４日以降_30分未満_単価 As Integer
    Public 精神基本療養費Ⅲ_准看護師４日以降_30分未満_日数 As Integer
    Public 精神基本療養費Ⅲ_准看護師４日以降_30分未満_合計 As Integer
    Public 精神基本療養費Ⅲ_准看護師４日以降_30分未満_公費金額１ As Integer
    Public 精神基本療養費Ⅲ_准看護師４日以降_30分未満_公費金額２ As Integer
    Public 精神基本療養費Ⅲ_准看護師４日以降_30分以上_単価 As Integer
    Public 精神基本療養費Ⅲ_准看護師４日以降_30分以上_日数 As Integer
    Public 精神基本療養費Ⅲ_准看護師４日以降_30分以上_合計 As Integer
    Public 精神基本療養費Ⅲ_准看護師４日以降_30分以上_公費金額１ As Integer
    Public 精神基本療養費Ⅲ_准看護師４日以降_30分以上_公費金額２ As Integer
    Public 精神基本療養費Ⅲ_准看護師３日まで_30分未満_３人以上_単価 As Integer
    Public 精神基本療養費Ⅲ_准看護師３日まで_30分未満_３人以上_日数 As Integer
    Public 精神基本療養費Ⅲ_准看護師３日まで_30分未満_３人以上_合計 As Integer
    Public 精神基本療養費Ⅲ_准看護師３日まで_30分未満_３人以上_公費金額１ As Integer
    Public 精神基本療養費Ⅲ_准看護師３日まで_30分未満_３人以上_公費金額２ As Integer
    Public 精神基本療養費Ⅲ_准看護師３日まで_30分以上_３人以上_単価 As Integer
    Public 精神基本療養費Ⅲ_准看護師３日まで_30分以上_３人以上_日数 As Integer
    Public 精神基本療養費Ⅲ_准看護師３日まで_30分以上_３人以上_合計 As Integer
    Public 精神基本療養費Ⅲ_准看護師３日まで_30分以上_３人以上_公費金額１ As Integer
    Public 精神基本療養費Ⅲ_准看護師３日まで_30分以上_３人以上_公費金額２ As Integer
    Public 精神基本療養費Ⅲ_准看護師４日以降_30分未満_３人以上_単価 As Integer
    Public 精神基本療養費Ⅲ_准看護師４日以降_30分未満_３人以上_日数 As Integer
    Public 精神基本療養費Ⅲ_准看護師４日以降_30分未満_３人以上_合計 As Integer
    Public 精神基本療養費Ⅲ_准看護師４日以降_30分未満_３人以上_公費金額１ As Integer
    Public 精神基本療養費Ⅲ_准看護師４日以降_30分未満_３人以上_公費金額２ As Integer
    Public 精神基本療養費Ⅲ_准看護師４日以降_30分以上_３人以上_単価 As Integer
    Public 精神基本療養費Ⅲ_准看護師４日以降_30分以上_３人以上_日数 As Integer
    Public 精神基本療養費Ⅲ_准看護師４日以降_30分以上_３人以上_合計 As Integer
    Public 精神基本療養費Ⅲ_准看護師４日以降_30分以上_３人以上_公費金額１ As Integer
    Public 精神基本療養費Ⅲ_准看護師４日以降_30分以上_３人以上_公費金額２ As Integer
    Public 精神基本療養費Ⅳ_看護師等_単価 As Integer
    Public 精神基本療養費Ⅳ_看護師等_日数 As Integer
    Public 精神基本療養費Ⅳ_看護師等_合計 As Integer
    Public 精神基本療養費Ⅳ_看護師等_公費金額１ As Integer
    Public 精神基本療養費Ⅳ_看護師等_公費金額２ As Integer
    Public 精神基本療養費Ⅳ_作業療法士_単価 As Integer
    Public 精神基本療養費Ⅳ_作業療法士_日数 As Integer
    Public 精神基本療養費Ⅳ_作業療法士_合計 As Integer
    Public 精神基本療養費Ⅳ_作業療法士_公費金額１ As Integer
    Public 精神基本療養費Ⅳ_作業療法士_公費金額２ As Integer
    Public 夜間早朝加算_単価 As Integer
    Public 夜間早朝加算_日数 As Integer
    Public 夜間早朝加算_合計 As Integer
    Public 夜間早朝加算_公費金額１ As Integer
    Public 夜間早朝加算_公費金額２ As Integer
    Public 深夜加算_単価 As Integer
    Public 深夜加算_日数 As Integer
    Public 深夜加算_合計 As Integer
    Public 深夜加算_公費金額１ As Integer
    Public 深夜加算_公費金額２ As Integer
    Public 夜間早朝加算_精神_単価 As Integer
    Public 夜間早朝加算_精神_日数 As Integer
    Public 夜間早朝加算_精神_合計 As Integer
    Public 夜間早朝加算_精神_公費金額１ As Integer
    Public 夜間早朝加算_精神_公費金額２ As Integer
    Public 深夜加算_精神_単価 As Integer
    Public 深夜加算_精神_日数 As Integer
    Public 深夜加算_精神_合計 As Integer
    Public 深夜加算_精神_公費金額１ As Integer
    Public 深夜加算_精神_公費金額２ As Integer
    Public 難病等複数回訪問加算２回_単価 As Integer
    Public 難病等複数回訪問加算２回_日数 As Integer
    Public 難病等複数回訪問加算２回_合計 As Integer
    Public 難病等複数回訪問加算２回_公費金額１ As Integer
    Public 難病等複数回訪問加算２回_公費金額２ As Integer
    Public 難病等複数回訪問加算３回以上_単価 As Integer
    Public 難病等複数回訪問加算３回以上_日数 As Integer
    Public 難病等複数回訪問加算３回以上_合計 As Integer
    Public 難病等複数回訪問加算３回以上_公費金額１ As Integer
    Public 難病等複数回訪問加算３回以上_公費金額２ As Integer
    Public 緊急訪問看護加算_単価 As Integer
    Public 緊急訪問看護加算_日数 As Integer
    Public 緊急訪問看護加算_合計 As Integer
    Public 緊急訪問看護加算_公費金額１ As Integer
    Public 緊急訪問看護加算_公費金額２ As Integer
    Public 長時間訪問看護加算_単価 As Integer
    Public 長時間訪問看護加算_日数 As Integer
    Public 長時間訪問看護加算_合計 As Integer
    Public 長時間訪問看護加算_公費金額１ As Integer
    Public 長時間訪問看護加算_公費金額２ As Integer
    Public 緊急訪問看護加算_精神_単価 As Integer
    Public 緊急訪問看護加算_精神_日数 As Integer
    Public 緊急訪問看護加算_精神_合計 As Integer
    Public 緊急訪問看護加算_精神_公費金額１ As Integer
    Public 緊急訪問看護加算_精神_公費金額２ As Integer
    Public 長時間訪問看護加算_精神_単価 As Integer
    Public 長時間訪問看護加算_精神_日数 As Integer
    Public 長時間訪問看護加算_精神_合計 As Integer
    Public 長時間訪問看護加算_精神_公費金額１ As Integer
    Public 長時間訪問看護加算_精神_公費金額２ As Integer
    Public 乳幼児加算_単価 As Integer
    Public 乳幼児加算_日数 As Integer
    Public 乳幼児加算_合計 As Integer
    Public 乳幼児加算_公費金額１ As Integer
    Public 乳幼児加算_公費金額２ As Integer
    Public 幼児加算_単価 As Integer
    Public 幼児加算_日数 As Integer
    Public 幼児加算_合計 As Integer
    Public 幼児加算_公費金額１ As Integer
    Public 幼児加算_公費金額２ As Integer
    Public 複数名訪問看護加算_看護師等_単価 As Integer
    Public 複数名訪問看護加算_看護師等_日数 As Integer
    Public 複数名訪問看護加算_看護師等_合計 As Integer
    Public 複数名訪問看護加算_看護師等_公費金額１ As Integer
    Public 複数名訪問看護加算_看護師等_公費金額２ As Integer
    Public 複数名訪問看護加算_理学療法士等_単価 As Integer
    Public 複数名訪問看護加算_理学療法士等_日数 As Integer
    Public 複数名訪問看護加算_理学療法士等_合計 As Integer
    Public 複数名訪問看護加算_理学療法士等_公費金額１ As Integer
    Public 複数名訪問看護加算_理学療法士等_公費金額２ As Integer
    Public 複数名訪問看護加算_准看護師_単価 As Integer
    Public 複数名訪問看護加算_准看護師_日数 As Integer
    Public 複数名訪問看護加算_准看護師_合計 As Integer
    Public 複数名訪問看護加算_准看護師_公費金額１ As Integer
    Public 複数名訪問看護加算_准看護師_公費金額２ As Integer
    Public 複数名訪問看護加算_看護補助者_単価 As Integer
    Public 複数名訪問看護加算_看護補助者_日数 As Integer
    Public 複数名訪問看護加算_看護補助者_合計 As Integer
    Public 複数名訪問看護加算_看護補助者_公費金額１ As Integer
    Public 複数名訪問看護加算_看護補助者_公費金額２ As Integer
    Public 複数名訪問看護加算_精神_看護師等_単価 As Integer
    Public 複数名訪問看護加算_精神_看護師等_日数 As Integer
    Public 複数名訪問看護加算_精神_看護師等_合計 As Integer
    Public 複数名訪問看護加算_精神_看護師等_公費金額１ As Integer
    Public 複数名訪問看護加算_精神_看護師等_公費金額２ As Integer
    Public 複数名訪問看護加算_精神_作業療法士_単価 As Integer
    Public 複数名訪問看護加算_精神_作業療法士_日数 As Integer
    Public 複数名訪問看護加算_精神_作業療法士_合計 As Integer
    Public 複数名訪問看護加算_精神_作業療法士_公費金額１ As Integer
    Public 複数名訪問看護加算_精神_作業療法士_公費金額２ As Integer
    Public 複数名訪問看護加算_精神_准看護師_単価 As Integer
    Public 複数名訪問看護加算_精神_准看護師_日数 As Integer
    Public 複数名訪問看護加算_精神_准看護師_合計 As Integer
    Public 複数名訪問看護加算_精神_准看護師_公費金額１ As Integer
    Public 複数名訪問看護加算_精神_准看護師_公費金額２ As Integer
    Public 複数名訪問看護加算_精神_看護補助者_単価 As Integer
    Public 複数名訪問看護加算_精神_看護補助者_日数 As Integer
    Public 複数名訪問看護加算_精神_看護補助者_合計 As Integer
    Public 複数名訪問看護加算_精神_看護補助者_公費金額１ As Integer
    Public 複数名訪問看護加算_精神_看護補助者_公費金額２ As Integer
    Public 複数名訪問看護加算_精神_精神保健福祉士_単価 As Integer
    Public 複数名訪問看護加算_精神_精神保健福祉士_日数 As Integer
    Public 複数名訪問看護加算_精神_精神保健福祉士_合計 As Integer
    Public 複数名訪問看護加算_精神_精神保健福祉士_公費金額１ As Integer
    Public 複数名訪問看護加算_精神_精神保健福祉士_公費金額２ As Integer
    ''' <summary>
    ''' This item counts hours instead of days, so its count field ends in _時間.
    ''' </summary>
    Public 延長時間加算_単価 As Integer
    Public 延長時間加算_合計 As Integer
    Public 延長時間加算_時間 As Integer
    Public 延長時間加算_公費金額１ As Integer
    Public 延長時間加算_公費金額２ As Integer
    ''' <summary>
    ''' Two unit prices (first day and later days) share one day count and one total.
    ''' </summary>
    Public 管理療養費初日_単価 As Integer
    Public 管理療養費２日以降_単価 As Integer
    Public 管理療養費２日以降_日数 As Integer
    Public 管理療養費_合計 As Integer
    Public 管理療養費_公費金額１ As Integer
    Public 管理療養費_公費金額２ As Integer
    ''' <summary>
    ''' A text field; its name does not end in a summed suffix, so the reflection sums leave it out.
    ''' </summary>
    Public 体制加算_２４時間 As String
    ''' <summary>
    ''' Monthly items keep one amount ending in _金額 instead of price, days and total; _aDebug sums
    ''' them with the per-day totals.
    ''' </summary>
    Public 体制加算_２４時間_金額 As Integer
    Public 体制加算_２４時間_公費金額１ As Integer
    Public 体制加算_２４時間_公費金額２ As Integer
    Public 特別管理加算_金額 As Integer
    Public 特別管理加算_公費金額１ As Integer
    Public 特別管理加算_公費金額２ As Integer
    Public 退院時共同指導加算_単価 As Integer
    Public 退院時共同指導加算_日数 As Integer
    Public 退院時共同指導加算_合計 As Integer
    Public 退院時共同指導加算_公費金額１ As Integer
    Public 退院時共同指導加算_公費金額２ As Integer
    Public 退院支援指導加算_金額 As Integer
    Public 退院支援指導加算_公費金額１ As Integer
    Public 退院支援指導加算_公費金額２ As Integer
    Public 特別管理指導加算_単価 As Integer
    Public 特別管理指導加算_日数 As Integer
    Public 特別管理指導加算_合計 As Integer
    Public 特別管理指導加算_公費金額１ As Integer
    Public 特別管理指導加算_公費金額２ As Integer
    Public 在宅患者連携指導加算_金額 As Integer
    Public 在宅患者連携指導加算_公費金額１ As Integer
    Public 在宅患者連携指導加算_公費金額２ As Integer
    Public 在宅患者緊急時等カンファレンス加算_単価 As Integer
    Public 在宅患者緊急時等カンファレンス加算_日数 As Integer
    Public 在宅患者緊急時等カンファレンス加算_合計 As Integer
    Public 在宅患者緊急時等カンファレンス加算_公費金額１ As Integer
    Public 在宅患者緊急時等カンファレンス加算_公費金額２ As Integer
    Public 情報提供療養費_金額 As Integer
    Public 情報提供療養費_公費金額１ As Integer
    Public 情報提供療養費_公費金額２ As Integer
    Public 訪問看護ターミナルケア療養費_金額 As Integer
    Public 訪問看護ターミナルケア療養費_公費金額１ As Integer
    Public 訪問看護ターミナルケア療養費_公費金額２ As Integer
    Public 精神科複数回訪問加算２回_単価 As Integer
    Public 精神科複数回訪問加算２回_日数 As Integer
    Public 精神科複数回訪問加算２回_合計 As Integer
    Public 精神科複数回訪問加算２回_公費金額１ As Integer
    Public 精神科複数回訪問加算２回_公費金額２ As Integer
    Public 精神科複数回訪問加算３回以上_単価 As Integer
    Public 精神科複数回訪問加算３回以上_日数 As Integer
    Public 精神科複数回訪問加算３回以上_合計 As Integer
    Public 精神科複数回訪問加算３回以上_公費金額１ As Integer
    Public 精神科複数回訪問加算３回以上_公費金額２ As Integer
    Public 精神科重症患者早期集中支援管理連携加算_金額 As Integer
    Public 精神科重症患者早期集中支援管理連携加算_公費金額１ As Integer
    Public 精神科重症患者早期集中支援管理連携加算_公費金額２ As Integer


    ''' <summary>
    ''' Each of these items is held three times, for insurance, fund 1 and fund 2. Each claim object
    ''' creates its own new instances. These are properties, so MyPublicFields and the debug sums do
    ''' not include them.
    ''' </summary>
    Public Property 基本Ⅱ_精神Ⅲ_同一日に３人以上 As c医療_単価と日数.基本Ⅱ_精神Ⅲ_同一日に３人以上 = New c医療_単価と日数.基本Ⅱ_精神Ⅲ_同一日に３人以上
    Public Property 基本Ⅱ_精神Ⅲ_同一日に３人以上_公費１ As c医療_単価と日数.基本Ⅱ_精神Ⅲ_同一日に３人以上 = New c医療_単価と日数.基本Ⅱ_精神Ⅲ_同一日に３人以上
    Public Property 基本Ⅱ_精神Ⅲ_同一日に３人以上_公費２ As c医療_単価と日数.基本Ⅱ_精神Ⅲ_同一日に３人以上 = New c医療_単価と日数.基本Ⅱ_精神Ⅲ_同一日に３人以上

    Public Property 精神科重症患者早期集中支援管理連携加算 As c医療_単価と日数.精神科重症患者早期集中支援管理連携加算 = New c医療_単価と日数.精神科重症患者早期集中支援管理連携加算
    Public Property 精神科重症患者早期集中支援管理連携加算_公費１ As c医療_単価と日数.精神科重症患者早期集中支援管理連携加算 = New c医療_単価と日数.精神科重症患者早期集中支援管理連携加算
    Public Property 精神科重症患者早期集中支援管理連携加算_公費２ As c医療_単価と日数.精神科重症患者早期集中支援管理連携加算 = New c医療_単価と日数.精神科重症患者早期集中支援管理連携加算


    Public Property 精神科複数回訪問加算２回 As c医療_単価と日数.精神科複数回訪問加算２回 = New c医療_単価と日数.精神科複数回訪問加算２回
    Public Property 精神科複数回訪問加算２回_公費１ As c医療_単価と日数.精神科複数回訪問加算２回 = New c医療_単価と日数.精神科複数回訪問加算２回
    Public Property 精神科複数回訪問加算２回_公費２ As c医療_単価と日数.精神科複数回訪問加算２回 = New c医療_単価と日数.精神科複数回訪問加算２回

    Public Property 精神科複数回訪問加算３回以上 As c医療_単価と日数.精神科複数回訪問加算３回以上 = New c医療_単価と日数.精神科複数回訪問加算３回以上
    Public Property 精神科複数回訪問加算３回以上_公費１ As c医療_単価と日数.精神科複数回訪問加算３回以上 = New c医療_単価と日数.精神科複数回訪問加算３回以上
    Public Property 精神科複数回訪問加算３回以上_公費２ As c医療_単価と日数.精神科複数回訪問加算３回以上 = New c医療_単価と日数.精神科複数回訪問加算３回以上


#Region "訪問日文字列"
    ''' <summary>
    ''' Field list cached in a shared variable. The first read builds it from a fresh instance, and
    ''' later reads by any instance reuse the same array.
    ''' </summary>
    Public Shared ReadOnly Property MyPublicFields As FieldInfo()
        Get
            If mFieldList Is Nothing Then
                mFieldList = (New cデータ_医療_保険請求).GetType.GetFields
            End If

            Return mFieldList
        End Get
    End Property
    Private Shared mFieldList As FieldInfo()

    ''' <summary>
    ''' Upper bound 31 gives 32 slots (0 to 31), so day numbers 1 to 31 fit as indices.
    ''' </summary>
    Public 訪問日_実施日(31) As String
    Public 訪問日_特別(31) As String
    Public 訪問日_２回(31) As String
    Public 訪問日_３回(31) As String
    Public 訪問日_長時間(31) As String
    Public 訪問日_複数名(31) As String
#Region "精病複数回2回"
    Public 訪問日_特別複数回(31) As String
#End Region
    Public 訪問日_緊急訪問(31) As String

#Region "精神３０分未満"
    Public 訪問日_精神30分未満(31) As String
#End Region
    Public 主治医への直近報告年月日 As Date
    Public 提供した情報の概要 As String
    Public 情報提供先の市区町村の名称 As String
    Public 特記事項 As String
    Public 特記事項１_他１ As Boolean
    Public 特記事項１_他１_所在地及び名称 As String
    Public 特記事項２_他２ As Boolean
    Public 特記事項２_他２_所在地及び名称 As String
    Public 特記事項３_従 As Boolean
    Public 特記事項４_特地 As Boolean
    Public 特記事項４_特地_利用者の住所及び片道等 As String
    Public 特記事項４_特地_片道時間 As String
    Public 特記事項５_介 As Boolean
    Public 特記事項６_支援 As Boolean
    Public 特記事項７_同一日 As Boolean

#End Region

    ''' <summary>
    ''' Carries a public fund's remaining limit over from an earlier record of the same user and
    ''' month. The carry-over is the earlier payment limit minus the earlier burden; it is stored in
    ''' pArr限度金額_公費繰越 and caps this record's burden. Example: earlier limit 5000 and burden 3000
    ''' leave 2000, so a current burden of 2500 becomes 2000. A different month or user leaves
    ''' everything unchanged.
    ''' </summary>
    Public Sub m_Set限度金額_公費繰越_医療(iCls直前Data As cデータ_医療_保険請求)
        If iCls直前Data.出力対象年月 = 出力対象年月 AndAlso iCls直前Data.FK_利用者 = FK_利用者 Then
        Else
            Exit Sub
        End If

        ' The earlier record had only one fund (or none). Its fund is matched first against this
        ' record's fund 1, then against fund 2.
        If "" = iCls直前Data.公費負担者番号(1) Then
            If "" = iCls直前Data.公費負担者番号(0) Then
            Else
                If Mid(iCls直前Data.公費負担者番号(0), 1, 2) = Mid(公費負担者番号(0), 1, 2) Then   '左二桁が同じ場合、同じ公費とする
                    ' Nothing is carried when the earlier record had no positive payment limit.
                    If 0 < iCls直前Data.支払い額_公費１ Then
                        pArr限度金額_公費繰越(0) = iCls直前Data.支払い額_公費１ - iCls直前Data.負担金額_公費１
                        負担金額_公費１ = Math.Min(負担金額_公費１, pArr限度金額_公費繰越(0))
                        ' With a second fund present, fund 2's burden is also kept at or below
                        ' fund 1's capped burden.
                        If "" <> 公費負担者番号(1) Then
                            負担金額_公費２ = Math.Min(負担金額_公費１, 負担金額_公費２)
                        End If
                    End If
                Else
                    ' The earlier single fund matches this record's fund 2, so the carry-over goes
                    ' to index 1 and caps only fund 2's burden.
                    If "" <> 公費負担者番号(1) Then
                        If Mid(iCls直前Data.公費負担者番号(0), 1, 2) = Mid(公費負担者番号(1), 1, 2) Then
                            If 0 < iCls直前Data.支払い額_公費１ Then
                                pArr限度金額_公費繰越(1) = iCls直前Data.支払い額_公費１ - iCls直前Data.負担金額_公費１
                                負担金額_公費２ = Math.Min(負担金額_公費２, pArr限度金額_公費繰越(1))
                            End If
                        End If
                    End If
                End If
            End If
        Else
            ' The earlier record had two funds. The ElseIf chain tries earlier fund 1 against
            ' current fund 1, earlier fund 1 against current fund 2, earlier fund 2 against
            ' current fund 1, then earlier fund 2 against current fund 2. Only the first matching
            ' pairing runs, apart from the fund 2 check nested in the first.
            If Mid(iCls直前Data.公費負担者番号(0), 1, 2) = Mid(公費負担者番号(0), 1, 2) Then   '左二桁が同じ場合、同じ公費とする
                If 0 < iCls直前Data.支払い額_公費１ Then
                    pArr限度金額_公費繰越(0) = iCls直前Data.支払い額_公費１ - iCls直前Data.負担金額_公費１
                    負担金額_公費１ = Math.Min(負担金額_公費１, pArr限度金額_公費繰越(0))
                End If
                ' Inside the fund 1 match, fund 2 is carried separately when both records' fund 2
                ' numbers agree. Fund 2's burden is then limited to fund 1's in any case.
                If "" <> 公費負担者番号(1) Then
                    If Mid(iCls直前Data.公費負担者番号(1), 1, 2) = Mid(公費負担者番号(1), 1, 2) Then
                        If 0 < iCls直前Data.支払い額_公費２ Then
                            pArr限度金額_公費繰越(1) = iCls直前Data.支払い額_公費２ - iCls直前Data.負担金額_公費２
                            負担金額_公費２ = Math.Min(負担金額_公費２, pArr限度金額_公費繰越(1))
                        End If
                    End If

                    負担金額_公費２ = Math.Min(負担金額_公費１, 負担金額_公費２)
                End If
            ElseIf "" <> 公費負担者番号(1) AndAlso Mid(iCls直前Data.公費負担者番号(0), 1, 2) = Mid(公費負担者番号(1), 1, 2) Then   '左二桁が同じ場合、同じ公費とする
                ' The earlier fund 1 now appears as this record's fund 2, so its remaining limit
                ' goes to index 1.
                If 0 < iCls直前Data.支払い額_公費１ Then
                    pArr限度金額_公費繰越(1) = iCls直前Data.支払い額_公費１ - iCls直前Data.負担金額_公費１
                    負担金額_公費２ = Math.Min(負担金額_公費２, pArr限度金額_公費繰越(1))
                End If
            ElseIf Mid(iCls直前Data.公費負担者番号(1), 1, 2) = Mid(公費負担者番号(0), 1, 2) Then   '左二桁が同じ場合、同じ公費とする
                ' The earlier fund 2 now appears as this record's fund 1, so its remaining limit
                ' goes to index 0.
                If 0 < iCls直前Data.支払い額_公費２ Then
                    pArr限度金額_公費繰越(0) = iCls直前Data.支払い額_公費２ - iCls直前Data.負担金額_公費２
                    負担金額_公費１ = Math.Min(負担金額_公費１, pArr限度金額_公費繰越(0))
                End If
                If "" <> 公費負担者番号(1) Then
                    負担金額_公費２ = Math.Min(負担金額_公費１, 負担金額_公費２)
                End If

            ElseIf "" <> 公費負担者番号(1) AndAlso Mid(iCls直前Data.公費負担者番号(1), 1, 2) = Mid(公費負担者番号(1), 1, 2) Then
                ' Reached only when no earlier pairing matched and both records' fund 2 numbers
                ' agree.
                If 0 < iCls直前Data.支払い額_公費２ Then
                    pArr限度金額_公費繰越(1) = iCls直前Data.支払い額_公費２ - iCls直前Data.負担金額_公費２
                    負担金額_公費２ = Math.Min(負担金額_公費２, pArr限度金額_公費繰越(1))
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Recomputes each fund's burden with m_Calc公費を適用した利用者負担額, using the stored insurance-first
    ''' flags and the carry-over in pArr限度金額_公費繰越. When insurance pays everything (給付割合 10), both
    ''' burdens become 0. Fund 2 is computed only when a second payer number exists.
    ''' </summary>
    Public Sub m_Fix公費負担金額_医療()
        If 10 = 給付割合 Then
            負担金額_公費１ = 0
            負担金額_公費２ = 0
        Else
            負担金額_公費１ = m_Calc公費を適用した利用者負担額(請求金額_公費１, 給付割合, 支払い額_公費１, pArr限度金額_公費繰越(0), 給付率_公費１, Is保険優先_公費１)
            If "" <> 公費負担者番号(1) Then
                ' When fund 2's payment limit is larger than its current burden, the burden
                ' (possibly already capped by m_Set限度金額_公費繰越_医療) is used as the limit. Example:
                ' limit 5000 and burden 2000 pass 2000 to m_Calc. The burden is read here before
                ' being overwritten below.
                Dim w支払いが限度額に達しているとき用 As Integer = 支払い額_公費２
                If 0 < 支払い額_公費２ Then
                    If (支払い額_公費２ > 負担金額_公費２) Then
                        w支払いが限度額に達しているとき用 = 負担金額_公費２
                    Else

                    End If
                End If
                負担金額_公費２ = m_Calc公費を適用した利用者負担額(請求金額_公費２, 給付割合, w支払いが限度額に達しているとき用, pArr限度金額_公費繰越(1), 給付率_公費２, Is保険優先_公費２)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Zero or negative partial payments print as 0.
    ''' </summary>
    Public ReadOnly Property 様式記載用_負担額 As Integer
        Get
            If 一部負担金 > 0 Then
                Return 一部負担金
            Else
                Return 0
            End If
        End Get
    End Property
    Public ReadOnly Property CanPrint様式四_公費1金額 As Boolean
        Get
            Return get様式四_公費金額表示判定(請求金額_公費１)
        End Get
    End Property
    Public ReadOnly Property CanPrint様式四_公費2金額 As Boolean
        Get
            Return get様式四_公費金額表示判定(請求金額_公費２)
        End Get
    End Property
    ''' <summary>
    ''' A fund amount is shown only when the claim is positive and the fund does not cover the whole
    ''' claim. Example: total 10000 and fund 10000 give False; total 10000 and fund 4000 give True.
    ''' </summary>
    Private Function get様式四_公費金額表示判定(arg請求金額_公費 As Integer) As Boolean
        Return (0 < 請求金額) And (請求金額 <> arg請求金額_公費)
    End Function

    ''' <summary>
    ''' Copies the six instruction date pairs from the monthly information and builds the period
    ''' objects clipped to w月初's month. It must run before is特別指示書期間内.
    ''' </summary>
    Public Sub create特別指示書_開始終了日(w月単位情報 As c医療_請求_月単位情報, w月初 As Date)
#Region "特別指示書"
        '特別指示書の開始と終了を作成
        特別指示１_開始 = w月単位情報.特別指示１_開始
        特別指示１_終了 = w月単位情報.特別指示１_終了

        特別指示２_開始 = w月単位情報.特別指示２_開始
        特別指示２_終了 = w月単位情報.特別指示２_終了

        特別指示３_開始 = w月単位情報.特別指示３_開始
        特別指示３_終了 = w月単位情報.特別指示３_終了

        指示書期間1 = New 特別指示書期間(w月初, 特別指示１_開始, 特別指示１_終了)
        指示書期間2 = New 特別指示書期間(w月初, 特別指示２_開始, 特別指示２_終了)
        指示書期間3 = New 特別指示書期間(w月初, 特別指示３_開始, 特別指示３_終了)


        '精神特別指示の開始と終了
        精神特別指示１_開始 = w月単位情報.精神特別指示１_開始
        精神特別指示１_終了 = w月単位情報.精神特別指示１_終了

        精神特別指示２_開始 = w月単位情報.精神特別指示２_開始
        精神特別指示２_終了 = w月単位情報.精神特別指示２_終了

        精神特別指示３_開始 = w月単位情報.精神特別指示３_開始
        精神特別指示３_終了 = w月単位情報.精神特別指示３_終了

        精神特別指示書期間1 = New 特別指示書期間(w月初, 精神特別指示１_開始, 精神特別指示１_終了)
        精神特別指示書期間2 = New 特別指示書期間(w月初, 精神特別指示２_開始, 精神特別指示２_終了)
        精神特別指示書期間3 = New 特別指示書期間(w月初, 精神特別指示３_開始, 精神特別指示３_終了)
#End Region

    End Sub
    ''' <summary>
    ''' True when the service date falls in any ordinary or psychiatric special-instruction period.
    ''' Or evaluates all six checks, so every period object must already exist.
    ''' </summary>
    Public Function is特別指示書期間内(wサービス開始日時 As Date) As Boolean
        Dim w当日 As Integer = fc.d日付関係.西暦D_Int(wサービス開始日時)

        '精神特別指示も期間を確認する
        Return (指示書期間1.is期間内(w当日)) Or (指示書期間2.is期間内(w当日)) Or (指示書期間3.is期間内(w当日)) Or
               (精神特別指示書期間1.is期間内(w当日)) Or (精神特別指示書期間2.is期間内(w当日)) Or (精神特別指示書期間3.is期間内(w当日))
    End Function

    Public 単独併用 As String
    ''' <summary>
    ''' Count 1 gives "1 単独", 2 gives "2 ２併", more than 2 gives "3 ３併", and 0 or less leaves "".
    ''' _Is公費１_保険優先 and _Is公費２_保険優先 read this value back.
    ''' </summary>
    Public Sub setValue単独併用(count_単独併用 As Integer)
        単独併用 = ""
        If (count_単独併用 = 1) Then
            単独併用 = "1 単独"
        ElseIf (count_単独併用 = 2) Then
            単独併用 = "2 ２併"
        ElseIf (count_単独併用 > 2) Then
            単独併用 = "3 ３併"
        End If
    End Sub

    ''' <summary>
    ''' Maps the insurance type to its printed code and label. 社保 and 国保 share one code, and unknown
    ''' types print "".
    ''' </summary>
    Public ReadOnly Property 印刷_保険_種類 As String
        Get
            Dim w結果 As String = 保険種類
            Select Case w結果
                Case "社保"
                    Return "1 社・国"
                Case "国保"
                    Return "1 社・国"
                Case "公費"
                    Return "2 公費"
                Case "後期"
                    Return "3 後期"
                Case "退職者"
                    Return "4 退職"
                Case Else
                    Return ""
            End Select
        End Get
    End Property

    ''' <summary>
    ''' Maps the insured-person category to its printed code and label; unknown values print "".
    ''' </summary>
    Public ReadOnly Property 印刷_本人_家族 As String
        Get
            Dim w結果 As String = 本人_家族
            Select Case w結果
                Case "本人"
                    Return "2 本人"
                Case "６歳"
                    Return "4 六歳"
                Case "家族"
                    Return "6 家族"
                Case "高齢"
                    Return "8 高齢一"
                Case "高齢７"
                    Return "0 高齢７"
                Case Else
                    Return ""
            End Select
        End Get
    End Property

    Public ReadOnly Property 印刷_訪問した住所 As String
        Get
            Return 訪問した住所.都道府県 & 訪問した住所.市区町村 & 訪問した住所.住所_1 & 訪問した住所.住所_2
        End Get
    End Property

    ''' <summary>
    ''' Collects the labels of the set flags in order, then 特記_その他, and resizes the list to exactly
    ''' three entries for three printed lines. Example: 01公 and 10第三 set with その他 "X" give "01公",
    ''' "10第三", "X" on separate lines. With three or more flags set, 特記_その他 and any later labels are
    ''' dropped.
    ''' </summary>
    Public Function 印刷_特記() As String
        Dim l As New List(Of String)

        If (特記_01公) Then l.Add("01公")
        If (特記_02長) Then l.Add("02長")
        If (特記_04後保) Then l.Add("04後保")
        If (特記_10第三) Then l.Add("10第三")
        If (特記_16長２) Then l.Add("16長２")
        If (特記_17上位) Then l.Add("17上位")
        If (特記_18一般) Then l.Add("18一般")
        If (特記_19低所) Then l.Add("19低所")
        If (特記_20二割) Then l.Add("20二割")
        If (特記_21高半) Then l.Add("21高半")
        If (特記_26区ア) Then l.Add("26区ア")
        If (特記_27区イ) Then l.Add("27区イ")
        If (特記_28区ウ) Then l.Add("28区ウ")
        If (特記_29区エ) Then l.Add("29区エ")
        If (特記_30区オ) Then l.Add("30区オ")

        l.Add(特記_その他)
        Dim w = l.ToArray

        ' Resizing to upper bound 2 adds Nothing slots when fewer than three entries exist; these
        ' join as empty lines.
        ReDim Preserve w(2)

        Return w(0) & vbNewLine & w(1) & vbNewLine & w(2)
    End Function

    ''' <summary>
    ''' Builds the station block: address on one or two lines, then corporation name, station name
    ''' and an optional "TEL" line. Each is cut to oステーション_文字数 characters.
    ''' </summary>
    Public Function 印刷_訪問看護ステーションの住所地及び名称(oステーション_文字数 As Integer) As System.Text.StringBuilder
        Dim w訪問看護ステーションの住所地 As String
        Dim result As New System.Text.StringBuilder

        ' The prefecture, city and rest of the address are joined first, so truncation and
        ' wrapping apply to the full address.
        w訪問看護ステーションの住所地 = 訪問看護ステーションの住所地_都道府県 & 訪問看護ステーションの住所地_市区町村 & 訪問看護ステーションの住所地


        If "" <> 訪問看護ステーションの住所地2 Then
            result.Append(Mid(w訪問看護ステーションの住所地, 1, oステーション_文字数))
            result.AppendLine()
            result.Append(訪問看護ステーションの住所地2)

        Else


            ' Wrapping happens only when fc.s文字関係.LenB of the address exceeds twice the character
            ' limit. Elements 1 and 2 of the MakeSentence result are printed, and element 0 is
            ' not.
            If (fc.s文字関係.LenB(w訪問看護ステーションの住所地) > oステーション_文字数 * 2) Then
                Dim w住所地 As String() = m印刷処理.MakeSentence(w訪問看護ステーションの住所地, oステーション_文字数, vbNewLine, False)
                ' The resize guarantees that indices 1 and 2 exist even when MakeSentence returns
                ' fewer pieces.
                ReDim Preserve w住所地(2)
                result.Append(w住所地(1))
                result.AppendLine()

                result.Append(w住所地(2))
            Else
                result.Append(w訪問看護ステーションの住所地)
            End If
        End If

        result.AppendLine()
        result.Append(Mid(法人名, 1, oステーション_文字数))

        result.AppendLine()
        result.Append(Mid(訪問看護ステーションの名称, 1, oステーション_文字数))

        If "" <> 訪問看護ステーションのTEL Then
            result.AppendLine()
            result.Append("TEL ")
            result.Append(Mid(訪問看護ステーションのTEL, 1, oステーション_文字数))
        End If
        Return result

    End Function

    Public Function 印刷_主たる傷病名(lineMax_body1 As Integer) As String
        Dim w主たる傷病名() As String
        Dim result As New System.Text.StringBuilder

        Dim s1() As String = {主たる傷病名１, 主たる傷病名２, 主たる傷病名３, 主たる傷病名_別途}
        w主たる傷病名 = s1
        Dim i1 As Integer
        For i1 = 0 To UBound(w主たる傷病名)

            If i1 < UBound(w主たる傷病名) Then
                result.Append("　" & i1 + 1 & "." &
                              (Mid(Trim(w主たる傷病名(i1)), 1, lineMax_body1 - 1)))
                result.AppendLine()
            Else
                result.Append(Mid(Trim(w主たる傷病名(i1)), 1, lineMax_body1))
            End If

        Next i1

        Return result.ToString
    End Function


    ''' <summary>
    ''' True when the terminal-care fee is zero across insurance and both funds.
    ''' </summary>
    Public ReadOnly Property hasターミナルケア療養費_金額ゼロ() As Boolean
        Get
            Return (0 = 訪問看護ターミナルケア療養費_金額 + 訪問看護ターミナルケア療養費_公費金額１ + 訪問看護ターミナルケア療養費_公費金額２)
        End Get
    End Property
    ''' <summary>
    ''' True when the information-provision fee is zero across insurance and both funds.
    ''' </summary>
    Public ReadOnly Property has情報提供療養費_金額ゼロ() As Boolean
        Get
            Return (0 = 情報提供療養費_金額 + 情報提供療養費_公費金額１ + 情報提供療養費_公費金額２)
        End Get
    End Property


    Public 請求金額_保険 As Integer
    ''' <summary>
    ''' Portions of the claim billed under fund 1 and fund 2. A value of 0 means the fund is not
    ''' billed, and the burden and benefit branches are chosen by which of these are positive.
    ''' </summary>
    Public 請求金額_公費１ As Integer
    Public 請求金額_公費２ As Integer
    Public 負担金額_保険 As Integer
    ''' <summary>
    ''' Reduction settings read by the final step of _利用者請求書用_利用者負担額: a marker text, a value, a unit
    ''' ("円" means yen, anything else tenths) and a state text.
    ''' </summary>
    Public 負担金額_減額_有無 As String
    Public 負担金額_減額_値 As Integer
    Public 負担金額_減額_単位 As String
    Public 負担金額_減額_状態 As String
    ''' <summary>
    ''' Per-fund burdens. They are capped by m_Set限度金額_公費繰越_医療 and recomputed by m_Fix公費負担金額_医療.
    ''' m_Set限度金額_公費繰越_医療 also reads them from the earlier record to work out the remaining limit.
    ''' </summary>
    Public 負担金額_公費１ As Integer
    Public 負担金額_公費２ As Integer
    ''' <summary>
    ''' Fund benefit rates in percent, compared with 100 and with 給付割合 × 10.
    ''' </summary>
    Public 給付率_公費１ As Integer
    Public 給付率_公費２ As Integer
    ''' <summary>
    ''' Per-fund payment limits. Only positive values act as limits; 0 or less takes the no-limit
    ''' branches.
    ''' </summary>
    Public 支払い額_公費１ As Integer
    Public 支払い額_公費２ As Integer
    ''' <summary>
    ''' Amount covered by both funds. A value of 0 selects the no-overlap paths. A value equal to
    ''' both fund amounts is full overlap, and any other positive value is partial overlap.
    ''' </summary>
    Public 請求金額_重複時期有の公費 As Integer
    ''' <summary>
    ''' Stored insurance-first flags. The private _Is… properties adjust them by 単独併用 before the
    ''' invoice calculations use them.
    ''' </summary>
    Public Is保険優先_公費１ As Boolean
    Public Is保険優先_公費２ As Boolean
    Public 氏名_カナ As String
    Public 金額_重複分のみ_公費 As Integer
    Public 一部負担金 As Integer
    Public 一部負担金_公費分 As Integer
    Public 備考 As String
    ''' <summary>
    ''' Compared with the earlier record's value so that carry-over happens only within the same
    ''' user.
    ''' </summary>
    Public FK_利用者 As String

    ''' <summary>
    ''' Carry-over of remaining payment limit: index 0 for fund 1, index 1 for fund 2. The array is
    ''' written only by m_Set限度金額_公費繰越_医療 and otherwise keeps its default 0. isNullInt decides
    ''' whether a slot counts as set.
    ''' </summary>
    Public pArr限度金額_公費繰越(2) As Integer

End Class
