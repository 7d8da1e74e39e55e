' Builds the medical billing rows for one user and billing month, and totals the amounts shown on
' the user's invoice. Calc医療_請求計算_利用者請求書など first orders the user's insurance certificates by start
' day. It then turns each usable certificate into a billing row, carrying limit and public-fund
' state from one row to the next, and files the rows by insurer kind. A second pass reads each
' row's amount fields by reflection and splits the billed amount into insurance, public-fund and
' user shares. It writes those shares back to the row and sums them into the four totals. 請求年月_月初
' must be set before the call.
Partial Public Class c医療_請求_利用者情報

    Public 請求年月_月初 As Date

    ''' <summary>
    ''' The four totals are reset and refilled by each run of Calc医療_請求計算_利用者請求書など, so they hold
    ''' only the latest run.
    ''' </summary>
    Public Property _合計_請求金額 As Integer
    Public Property _合計_保険分 As Integer
    Public Property _合計_公費分 As Integer
    Public Property _合計_利用者負担分 As Integer


    Private Function _p利用者負担_割合分_金額(ByVal i金額 As Integer, ByVal i給付割合 As Integer) As Integer


        ' Scales the amount by a ratio in tenths and drops the fraction with Fix, e.g. 1234 with
        ' ratio 3 gives 370.2, returned as 370.
        Dim i As Integer = CInt(Fix(i金額 * i給付割合 / 10))
        Return i
    End Function

    ''' <summary>
    ''' The optional argument picks plan or actual figures and is passed on to Make療養費明細書データ; it
    ''' defaults to actual.
    ''' </summary>
    Public Sub Calc医療_請求計算_利用者請求書など(Optional ByVal i予定または実績 As en.プランまたは実績 = en.プランまたは実績.実績)

        Dim RiyoushaData As cCashRiyosya = mCashManager.Get利用者情報(Me.FK_利用者)
        Dim targetHokensyo As List(Of cデータ_請求手順_利用者別) = get対象保険証(RiyoushaData, Me.請求年月_月初, RiyoushaData.GetHokensyoInf_Iryo(#12/31/2099#, False, ""))

        ' Keys are zero-padded two-digit days, so string order matches day order ("05" before
        ' "12"); a zero in-month insurance start day falls back to the day of the public-fund
        ' start date.
        Dim s並び順別(targetHokensyo.Count - 1) As String
        For i = 0 To targetHokensyo.Count - 1
            If targetHokensyo(i).医療_月内_保険開始日DD = 0 Then
                s並び順別(i) = Format(fc.d日付関係.日付D_Int(targetHokensyo(i).医療_公費_当月開始日), "00")
            Else
                s並び順別(i) = Format(targetHokensyo(i).医療_月内_保険開始日DD, "00")
            End If
        Next
        Dim targetHokensyo_array = targetHokensyo.ToArray
        ' Array.Sort is not stable, so certificates with the same start day may come out in any
        ' order.
        Array.Sort(s並び順別, targetHokensyo_array)
        targetHokensyo = New List(Of cデータ_請求手順_利用者別)(targetHokensyo_array)

        Me.m医療保険請求データリスト_社保 = New List(Of cデータ_医療_保険請求)
        Me.m医療保険請求データリスト_国保 = New List(Of cデータ_医療_保険請求)
        Me.m医療保険請求データリスト_後期 = New List(Of cデータ_医療_保険請求)
        ' Only slot 0 of the per-start-day collection is reset here, and every built row goes into
        ' it.
        Me.m一利用者の中の開始日別_医療データ_リスト(0) = New List(Of cデータ_医療_保険請求)
        Dim DataRowPrev_限度公費繰越 As cデータ_医療_保険請求 = Nothing

        For Each HokensyoIno In targetHokensyo
            If HokensyoIno.エラー要因 <> en.請求_利用者JOB_定義.エラー_なし Then
                ' A certificate flagged 無効 is still processed outside the 請求 tab; any other error
                ' skips it.
                If Run.MajorNo <> en.タブボタン_番号.請求 AndAlso HokensyoIno.エラー要因 = en.請求_利用者JOB_定義.エラー_無効 Then
                Else
                    Continue For
                End If
            End If


            Dim DataRow As cデータ_医療_保険請求 = Make療養費明細書データ(HokensyoIno, Me.請求年月_月初, i予定または実績)

            ' Rows are built in start-day order, so each one takes over the limit and public-fund
            ' carry-over from the row before it.
            If Not (DataRowPrev_限度公費繰越 Is Nothing) Then
                DataRow.m_Set限度金額_公費繰越_医療(DataRowPrev_限度公費繰越)
            End If

            ' Insurer kinds 0, 1 and 2 go to the 社保, 国保 and 後期 lists; any other kind lands only in
            ' the combined list.
            Select Case Me.Get保険種類No(HokensyoIno.医療_保険者番号)
                Case 0 : Me.m医療保険請求データリスト_社保.Add(DataRow)
                Case 1 : Me.m医療保険請求データリスト_国保.Add(DataRow)
                Case 2 : Me.m医療保険請求データリスト_後期.Add(DataRow)
            End Select
            Me.m一利用者の中の開始日別_医療データ_リスト(0).Add(DataRow)
            DataRowPrev_限度公費繰越 = DataRow

        Next
        Me._合計_請求金額 = 0
        Me._合計_保険分 = 0
        Me._合計_公費分 = 0
        Me._合計_利用者負担分 = 0


        For Each DataBody In Me.m一利用者の中の開始日別_医療データ_リスト
            For Each DataRow In DataBody
                Dim _i請求金額_計算中 As Integer = 0
                Dim _i公費１_計算中 As Integer = 0
                Dim _i給付割合 As Integer = 0
                Dim DataRowTmp As cデータ_医療_保険請求 = DataRow
                For Each FieldInfoN In cデータ_医療_保険請求.MyPublicFields
                    ' Only Int32 fields with names longer than "_公費金額１", and fields of type
                    ' cデータ_療養費明細_計算用, reach the suffix checks.
                    If Len("_公費金額１") < Len(FieldInfoN.Name) AndAlso FieldInfoN.FieldType.Name = "Int32" Then
                    ElseIf "cデータ_療養費明細_計算用" <> FieldInfoN.FieldType.Name Then
                        Continue For
                    End If
                    If False Then
                    ElseIf "_合計" = Mid(FieldInfoN.Name, (1 + Len(FieldInfoN.Name)) - Len("_合計")) Then
                        _i請求金額_計算中 += CInt(FieldInfoN.GetValue(DataRow))
                        If 0 < CInt(FieldInfoN.GetValue(DataRow)) Then System.Diagnostics.Debug.Print(FieldInfoN.Name & ":" & FieldInfoN.GetValue(DataRow).ToString)
                    ElseIf "_金額" = Mid(FieldInfoN.Name, (1 + Len(FieldInfoN.Name)) - Len("_金額")) Then
                        _i請求金額_計算中 += CInt(FieldInfoN.GetValue(DataRow))
                        If 0 < CInt(FieldInfoN.GetValue(DataRow)) Then System.Diagnostics.Debug.Print(FieldInfoN.Name & ":" & FieldInfoN.GetValue(DataRow).ToString)
                    ElseIf "_公費金額１" = Mid(FieldInfoN.Name, (1 + Len(FieldInfoN.Name)) - Len("_公費金額１")) Then
                        _i公費１_計算中 += CInt(FieldInfoN.GetValue(DataRow))
                        If 0 < CInt(FieldInfoN.GetValue(DataRow)) Then System.Diagnostics.Debug.Print(FieldInfoN.Name & ":" & FieldInfoN.GetValue(DataRow).ToString)
                    ElseIf "_公費金額２" = Mid(FieldInfoN.Name, (1 + Len(FieldInfoN.Name)) - Len("_公費金額２")) Then
                        _i公費１_計算中 += CInt(FieldInfoN.GetValue(DataRow))
                        If 0 < CInt(FieldInfoN.GetValue(DataRow)) Then System.Diagnostics.Debug.Print(FieldInfoN.Name & ":" & FieldInfoN.GetValue(DataRow).ToString)
                    End If

                Next
                _i給付割合 = DataRowTmp.給付割合
                ' For a public-fund row with both public amounts and no overlap amount, the row's
                ' own 請求金額 replaces the field sum.
                If 0 < InStr(DataRowTmp.保険種類, "公費") AndAlso 0 = DataRowTmp.請求金額_重複時期有の公費 AndAlso 0 < DataRowTmp.請求金額_公費１ AndAlso 0 < DataRowTmp.請求金額_公費２ Then
                    _i請求金額_計算中 = DataRowTmp.請求金額
                End If
                Dim i保険分 As Integer = DataRowTmp._利用者請求用_保険のみの保険給付金額
                i保険分 = DataRowTmp._利用者請求書用_保険給付分
                Dim i利用者負担額 As Integer = DataRowTmp._利用者請求書用_利用者負担額

                ' A positive burden reduction is counted in the insurance share rather than the
                ' user's share.
                If 0 < DataRowTmp._利用者請求書用_負担額減額_計算後 Then
                    i保険分 += DataRowTmp._利用者請求書用_負担額減額_計算後
                End If

                Me._合計_請求金額 += _i請求金額_計算中
                Me._合計_保険分 += i保険分

                ' The user total takes the burden as adjusted by _p利用者負担額調整_四捨五入, and the
                ' difference is kept on the row.
                DataRowTmp._利用者請求書用_利用者負担額10円未満四捨五入した差分 = cデータ_医療_保険請求._p利用者負担額調整_四捨五入(DataRowTmp._利用者請求書用_利用者負担額) - DataRowTmp._利用者請求書用_利用者負担額
                Me._合計_利用者負担分 += (DataRowTmp._利用者請求書用_利用者負担額10円未満四捨五入した差分 + DataRowTmp._利用者請求書用_利用者負担額)


                _i公費１_計算中 = DataRowTmp.請求金額_重複時期有の公費
                If 0 = _i公費１_計算中 Then
                    _i公費１_計算中 = DataRowTmp.請求金額_公費１ + DataRowTmp.請求金額_公費２
                End If

                _i公費１_計算中 = Math.Max(0, _i公費１_計算中 - Math.Max(0, DataRowTmp._利用者請求書用_利用者負担額 - DataRowTmp._利用者請求用_保険のみの利用者負担額))


                ' The public share is what remains after the insurance share and the raw burden
                ' are taken out, e.g. 10000 − 7000 − 2500 = 500.
                _i公費１_計算中 = _i請求金額_計算中 - i保険分 - DataRowTmp._利用者請求書用_利用者負担額

                Me._合計_公費分 += _i公費１_計算中
                DataRowTmp._利用者請求書用_請求金額 = _i請求金額_計算中
                DataRowTmp._利用者請求書用_保険請求金額 = i保険分
                DataRowTmp._利用者請求書用_公費請求金額 = _i公費１_計算中
                ' The rounding difference is moved out of the insurance share, or out of the
                ' public share if the insurance share is zero, so the row still sums with the
                ' adjusted burden. For example, a difference of −4 raises the insurance share by
                ' 4.
                If 0 <> DataRowTmp._利用者請求書用_利用者負担額10円未満四捨五入した差分 Then
                    If 0 < DataRowTmp._利用者請求書用_保険請求金額 Then
                        DataRowTmp._利用者請求書用_保険請求金額 -= DataRowTmp._利用者請求書用_利用者負担額10円未満四捨五入した差分
                        Me._合計_保険分 -= DataRowTmp._利用者請求書用_利用者負担額10円未満四捨五入した差分
                    ElseIf 0 < DataRowTmp._利用者請求書用_公費請求金額 Then
                        DataRowTmp._利用者請求書用_公費請求金額 -= DataRowTmp._利用者請求書用_利用者負担額10円未満四捨五入した差分
                        Me._合計_公費分 -= DataRowTmp._利用者請求書用_利用者負担額10円未満四捨五入した差分
                    End If
                End If


                DataRowTmp = Nothing
            Next

        Next
    End Sub
End Class
