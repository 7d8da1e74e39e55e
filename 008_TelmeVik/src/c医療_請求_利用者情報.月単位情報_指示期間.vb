' Copies unit prices, totals, day counts and public-expense amounts from this user's billing items
' into a billing-data record by matching field names through reflection. It also works out the
' instruction-period span used on the schedule screen. set計算金額Toデータ_医療_保険請求_プロパティ walks every
' public field of the record and offers it to the two private set helpers, which write only when
' the field name fits. The schedule methods take the earliest start and latest end among ten
' instruction dates from the planned or actual monthly info. They clamp these to 請求年月_月初 and
' 請求年月_月末, so both bounds are read on every such call.
Partial Public Class c医療_請求_利用者情報

    ''' <summary>
    ''' Upper bound for get最大_指示期間_終了日: a later latest end date is cut back to this value.
    ''' </summary>
    Public 請求年月_月末 As Date

#Region "月単位情報 "
    ''' <summary>
    ''' Each public field of the record is offered to every item in turn. A helper writes only when
    ''' the field name contains the runtime type name of the value passed, so when two values of one
    ''' type both match, the later call's value stays.
    ''' </summary>
    Public Sub set計算金額Toデータ_医療_保険請求_プロパティ(ByVal argデータ_医療保険_請求 As cデータ_医療_保険請求)
        Dim fi As Reflection.FieldInfo
        Dim fi_単価計算項目 As Reflection.FieldInfo

        With argデータ_医療保険_請求
            For Each fi In cデータ_医療_保険請求.MyPublicFields

                'BaseField  =>  単価,合計,日数,公費金額１，２ 

                For Each fi_単価計算項目 In GetType(c医療_単価と日数.基本Ⅱ_精神Ⅲ_同一日に３人以上).GetFields
                    ' Every field of 基本Ⅱ_精神Ⅲ_同一日に３人以上 is read from the main, 公費１ and 公費２ instances
                    ' and cast to 日単位, so each must hold a 日単位 value or CType throws
                    ' InvalidCastException.
                    set日単位_金額_H26改正新サービス(argデータ_医療保険_請求, fi, CType(fi_単価計算項目.GetValue(.基本Ⅱ_精神Ⅲ_同一日に３人以上), c医療_単価と日数.日単位), _
                                          CType(fi_単価計算項目.GetValue(.基本Ⅱ_精神Ⅲ_同一日に３人以上_公費１), c医療_単価と日数.日単位), CType(fi_単価計算項目.GetValue(.基本Ⅱ_精神Ⅲ_同一日に３人以上_公費２), c医療_単価と日数.日単位))
                Next
                set日単位_金額_H26改正新サービス(argデータ_医療保険_請求, fi, .精神科複数回訪問加算２回, .精神科複数回訪問加算２回_公費１, .精神科複数回訪問加算２回_公費２)
                set日単位_金額_H26改正新サービス(argデータ_医療保険_請求, fi, .精神科複数回訪問加算３回以上, .精神科複数回訪問加算３回以上_公費１, .精神科複数回訪問加算３回以上_公費２)
                ' The month-unit item goes through the 金額 suffix path rather than 単価, 合計 and 日数.
                set月単位_金額_H26改正新サービス(argデータ_医療保険_請求, fi, .精神科重症患者早期集中支援管理連携加算, .精神科重症患者早期集中支援管理連携加算_公費１, .精神科重症患者早期集中支援管理連携加算_公費２)

            Next
        End With
    End Sub

    ''' <summary>
    ''' For a value whose type is named X, a field named like "X_日数" receives fv.日数, and "X_公費金額１"
    ''' receives fv公費1.合計. Suffixes are tested in order, so a name holding two of them takes the
    ''' first. fv must not be Nothing because its type name is read.
    ''' </summary>
    Private Sub set日単位_金額_H26改正新サービス(ByVal argデータ_医療保険_請求 As cデータ_医療_保険請求, ByVal fiデータ As Reflection.FieldInfo, ByVal fv As c医療_単価と日数.日単位, ByVal fv公費1 As c医療_単価と日数.日単位, ByVal fv公費2 As c医療_単価と日数.日単位)

        ' InStr returns 0 when absent, and the test is containment, so a type name that is part of
        ' a longer one matches that field too.
        If (InStr(fiデータ.Name, fv.GetType.Name)) > 0 Then

            If InStr(fiデータ.Name, "_単価") > 0 Then
                fiデータ.SetValue(argデータ_医療保険_請求, fv.単価)
            ElseIf InStr(fiデータ.Name, "_合計") > 0 Then
                fiデータ.SetValue(argデータ_医療保険_請求, fv.合計)
            ElseIf InStr(fiデータ.Name, "_日数") > 0 Then
                fiデータ.SetValue(argデータ_医療保険_請求, fv.日数)
            ElseIf InStr(fiデータ.Name, "_公費金額１") > 0 Then
                fiデータ.SetValue(argデータ_医療保険_請求, fv公費1.合計)
            ElseIf InStr(fiデータ.Name, "_公費金額２") > 0 Then
                fiデータ.SetValue(argデータ_医療保険_請求, fv公費2.合計)
            End If

        End If

    End Sub
    ''' <summary>
    ''' Month-unit counterpart: only the _金額 suffix and the two public-expense suffixes are written,
    ''' each from the 金額 of the matching instance.
    ''' </summary>
    Private Sub set月単位_金額_H26改正新サービス(ByVal argデータ_医療保険_請求 As cデータ_医療_保険請求, ByVal fiデータ As Reflection.FieldInfo, ByVal fv As c医療_単価と日数.月単位, ByVal fv公費1 As c医療_単価と日数.月単位, ByVal fv公費2 As c医療_単価と日数.月単位)

        If (InStr(fiデータ.Name, fv.GetType.Name)) > 0 Then
            If InStr(fiデータ.Name, "_金額") > 0 Then
                fiデータ.SetValue(argデータ_医療保険_請求, fv.金額)
            ElseIf InStr(fiデータ.Name, "_公費金額１") > 0 Then
                fiデータ.SetValue(argデータ_医療保険_請求, fv公費1.金額)
            ElseIf InStr(fiデータ.Name, "_公費金額２") > 0 Then
                fiデータ.SetValue(argデータ_医療保険_請求, fv公費2.金額)
            End If

        End If
    End Sub

    ''' <summary>
    ''' A 6-character number gives "" and returns 1. An empty string or Nothing, since Len gives 0,
    ''' gives "KH" and returns 0. Otherwise the first two characters decide: "67…" returns 1, "39…"
    ''' returns 2, and anything else, such as "06…", returns 0.
    ''' </summary>
    Public Shared Function Get保険種類No(ByVal i医療_保険者番号 As String) As Integer
        Dim strH = ""
        If (6 = Len(i医療_保険者番号)) Then
            strH = ""
        ElseIf (0 = Len(i医療_保険者番号)) Then
            strH = "KH"
        Else
            strH = Mid(i医療_保険者番号, 1, 2)
        End If

        If ("" = strH Or "67" = strH) Then
            Return 1
        ElseIf ("39" = strH) Then
            Return 2
        Else
            Return 0
        End If

    End Function

    ''' <summary>
    ''' Sets the outputs to the 日付D_Int values of the period clipped to the target month. A period
    ''' starting before the month and ending on its 10th yields the month's first day and the 10th.
    ''' </summary>
    Private Sub Get期間内の開始日終了日(ByVal i対象年月 As Date, ByVal i開始日 As Date, ByVal i終了日 As Date, ByRef o月内_開始日 As Integer, ByRef o月内_終了日 As Integer)

        ' Both outputs stay 0 unless the period overlaps the target month.
        o月内_開始日 = 0
        o月内_終了日 = 0

        ' Exits only when neither end falls in the target month and the period ends before it or
        ' starts after it. A period spanning the whole month passes and is clipped below.
        If (fc.d日付関係.西暦YM_Int(i対象年月) <> fc.d日付関係.西暦YM_Int(i開始日)) And _
            (fc.d日付関係.西暦YM_Int(i対象年月) <> fc.d日付関係.西暦YM_Int(i終了日)) And _
            ((fc.d日付関係.西暦YM_Int(i終了日) < fc.d日付関係.西暦YM_Int(i対象年月)) Or _
             (fc.d日付関係.西暦YM_Int(i開始日) > fc.d日付関係.西暦YM_Int(i対象年月))) Then
            Exit Sub
        End If

        Dim s月初 = fc.d日付関係.月初(i対象年月)
        Dim s月末 = fc.d日付関係.月末(i対象年月)

        ' The end is clipped down to the month end and the start up to the month start. The order
        ' of the two steps does not matter.
        If (i終了日 >= s月末) Then
            o月内_終了日 = fc.d日付関係.日付D_Int(s月末)
        Else
            o月内_終了日 = fc.d日付関係.日付D_Int(i終了日)
        End If

        If (i開始日 <= s月初) Then
            o月内_開始日 = fc.d日付関係.日付D_Int(s月初)
        Else
            o月内_開始日 = fc.d日付関係.日付D_Int(i開始日)
        End If

    End Sub

#End Region

#Region "スケジュール　表示用"
    Public Property スケジュール表示用_指示期間開始日 As Integer '画面の横軸を決定するパラメータ。日中夜間の期間指定のある使用者に対応(スケジュール入力画面で期間指定による色分けを行う)
    Public Property スケジュール表示用_指示期間終了日 As Integer

    ''' <summary>
    ''' Uses the planned monthly info, or the actual one when is実績 is True. If the chosen info is
    ''' Nothing, both display properties keep their earlier values.
    ''' </summary>
    Public Sub make予定スケジュール画面_指示期間表示_開始終了日(ByVal is実績 As Boolean)
        Dim w月単位情報 As c医療_請求_月単位情報 = DB月単位情報_予定

        If is実績 Then
            w月単位情報 = DB月単位情報_実績
        End If

        If w月単位情報 IsNot Nothing Then
            Dim s開始, s終了 As Date

            s開始 = get最小_指示期間_開始日(w月単位情報)
            s終了 = get最大_指示期間_終了日(w月単位情報)

            ' A null start or end date is shown as 0 instead of a day value.
            If (mAdo.isNullDate(s開始)) Then
                スケジュール表示用_指示期間開始日 = 0
            Else
                スケジュール表示用_指示期間開始日 = fc.d日付関係.日付D_Int(s開始)
            End If

            If (mAdo.isNullDate(s終了)) Then
                スケジュール表示用_指示期間終了日 = 0
            Else
                スケジュール表示用_指示期間終了日 = fc.d日付関係.日付D_Int(s終了)

            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns False at the first planned or actual entry whose service start is not inside the
    ''' clamped instruction span. Returns True when every entry fits, the list is empty, or w月単位情報
    ''' is Nothing.
    ''' </summary>
    Public Function is期間指定あり_医療訪問看護_期間内チェックOK(ByVal w月単位情報 As c医療_請求_月単位情報, ByVal is実績 As Boolean) As Boolean
        Dim rtn = True

        If w月単位情報 IsNot Nothing Then

            Dim s開始, s終了 As Date

            s開始 = get最小_指示期間_開始日(w月単位情報)
            s終了 = get最大_指示期間_終了日(w月単位情報)

            Dim l予定 As List(Of c医療_月間DB_データ) = DB月間予定_リスト
            If is実績 Then
                l予定 = DB月間実績_リスト
            End If
            '実績データが表示する期間内かチェックする。
            For Each w月間データ As c医療_月間DB_データ In l予定
                If (fc.d日付関係.Is期間の中に完全に含まれる(s開始, s終了, fc.d日付関係.西暦YMD_Date(w月間データ.サービス開始日時), fc.d日付関係.西暦YMD_Date(w月間データ.サービス開始日時))) Then
                Else
                    Return False
                End If
            Next

        End If

        Return rtn
    End Function

    ''' <summary>
    ''' Collects the ten start dates, skipping null ones, and returns Nothing when none remain.
    ''' Otherwise it takes the earliest and raises it to 請求年月_月初 if it is earlier.
    ''' </summary>
    Private Function get最小_指示期間_開始日(ByVal w月単位情報 As c医療_請求_月単位情報) As Date
        Dim l指示期間開始日 As New List(Of Date)
        Dim s最小開始日 As Date

        For Each s指示期間開始日 As Date In New Date() {w月単位情報.指示期間_開始, _
                                             w月単位情報.指示期間２_開始, _
                                             w月単位情報.特別指示１_開始, _
                                             w月単位情報.特別指示２_開始, _
                                             w月単位情報.特別指示３_開始, _
                                             w月単位情報.精神指示期間_開始, _
                                             w月単位情報.精神指示期間２_開始, _
                                             w月単位情報.精神特別指示１_開始, _
                                             w月単位情報.精神特別指示２_開始, _
                                             w月単位情報.精神特別指示３_開始}
            If Not (mAdo.isNullDate(s指示期間開始日)) Then
                l指示期間開始日.Add(s指示期間開始日)
            End If
        Next

        If (0 = l指示期間開始日.Count) Then
            Return Nothing
        End If

        ' An ascending sort puts the earliest date at index 0. For example, starts on the 25th of
        ' the prior month and the 10th of the billing month give the former, which is then clamped
        ' to the month start.
        l指示期間開始日.Sort()
        s最小開始日 = l指示期間開始日(0)

        If (mAdo.isNullDate(s最小開始日)) Then
        Else
            If (s最小開始日 < 請求年月_月初) Then
                s最小開始日 = 請求年月_月初
            End If
        End If

        Return s最小開始日
    End Function

    ''' <summary>
    ''' Nothing in a Date list is the default Date value, which sorts first; after Sort and Reverse
    ''' it ends last, and the latest of the sample dates sits at index 0.
    ''' </summary>
    Private Sub test_get最大_指示期間_終了日()
        Dim l指示期間開始日 As New List(Of Date)
        Call l指示期間開始日.Add(New Date(2014, 4, 1))
        Call l指示期間開始日.Add(New Date(2014, 4, 15))
        Call l指示期間開始日.Add(New Date(2014, 4, 16))
        Call l指示期間開始日.Add(New Date(2014, 5, 20))
        Call l指示期間開始日.Add(New Date(2014, 4, 1))
        Call l指示期間開始日.Add(New Date(2014, 4, 20))
        Call l指示期間開始日.Add(Nothing)   'Testing get 最大 Date
        Call l指示期間開始日.Add(Nothing)

        l指示期間開始日.Sort()
        l指示期間開始日.Reverse()
    End Sub

    ''' <summary>
    ''' Mirrors get最小_指示期間_開始日 with the ten end dates: it takes the latest and lowers it to 請求年月_月末
    ''' when later.
    ''' </summary>
    Private Function get最大_指示期間_終了日(ByVal w月単位情報 As c医療_請求_月単位情報) As Date

        Dim l指示期間終了日 As New List(Of Date)
        Dim s最大終了日 As Date

        For Each s指示期間終了日 As Date In New Date() {w月単位情報.指示期間_終了, _
                                             w月単位情報.指示期間２_終了, _
                                             w月単位情報.特別指示１_終了, _
                                             w月単位情報.特別指示２_終了, _
                                             w月単位情報.特別指示３_終了, _
                                             w月単位情報.精神指示期間_終了, _
                                             w月単位情報.精神指示期間２_終了, _
                                             w月単位情報.精神特別指示１_終了, _
                                             w月単位情報.精神特別指示２_終了, _
                                             w月単位情報.精神特別指示３_終了}
            If Not (mAdo.isNullDate(s指示期間終了日)) Then
                l指示期間終了日.Add(s指示期間終了日)
            End If
        Next

        If (0 = l指示期間終了日.Count) Then
            Return Nothing
        End If

        ' Sort followed by Reverse gives descending order, so index 0 is the latest end date.
        l指示期間終了日.Sort()
        l指示期間終了日.Reverse()
        s最大終了日 = l指示期間終了日(0)

        If (mAdo.isNullDate(s最大終了日)) Then
        Else
            If (請求年月_月末 < s最大終了日) Then
                s最大終了日 = 請求年月_月末
            End If
        End If
        Return s最大終了日
    End Function

#End Region

#Region "共通:医療保険_請求 、月単位情報"
    ''' <summary>
    ''' Returns 通月 when Is医療保険証が存在_一ヶ月間 is True. Returns 月途中開始 when that is False and
    ''' Is医療保険証が存在_一日以上 is True, and otherwise なし.
    ''' </summary>
    Public ReadOnly Property _医療保険証開始状態() As 医療保険証開始状態
        Get
            If Is医療保険証が存在_一ヶ月間() Then
                Return 医療保険証開始状態.通月

            ElseIf (Not Is医療保険証が存在_一ヶ月間() And Is医療保険証が存在_一日以上()) Then
                Return 医療保険証開始状態.月途中開始
            Else
                Return 医療保険証開始状態.なし
            End If

        End Get
    End Property


#End Region

End Class
