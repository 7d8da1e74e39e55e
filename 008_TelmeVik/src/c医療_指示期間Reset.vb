''' <summary>
''' Trims a patient's ordinary and special instruction periods, two slots each, to the billing
''' month, changing them in place through ByRef arguments. If either special slot is set, ordinary
''' slot 1 is cleared first, and ordinary slot 2 is also cleared unless both special periods end
''' before it starts. Each period that does not overlap the month is then reset to New Date. An
''' empty first slot is filled from the second.
''' </summary>
Public Class c医療_指示期間Reset
    Public Sub reset指示期間(ByVal arg当月_月初 As Date, _
        ByVal arg当月_月末 As Date, _
        ByRef arg指示_開始 As Date, _
        ByRef arg指示_終了 As Date, _
        ByRef arg指示２_開始 As Date, _
        ByRef arg指示２_終了 As Date, _
        ByRef arg特指示_開始 As Date, _
        ByRef arg特指示_終了 As Date, _
        ByRef arg特指示２_開始 As Date, _
        ByRef arg特指示２_終了 As Date)
        If Not (mAdo.isNullDate(arg特指示_開始) AndAlso _
            mAdo.isNullDate(arg特指示２_開始)) Then
            '-----------------------------
            '特別指示が、指示を完全に包括
            '           している場合は、
            '           通常の指示は仕事なし
            '-----------------------------
            arg指示_開始 = New Date
            arg指示_終了 = New Date
            ' These special dates are checked before they are trimmed to the month. A second
            ' special slot left at New Date ends at Date.MinValue, so with special 1 ending on the
            ' 10th and instruction 2 starting on the 15th, instruction 2 is kept.
            If arg特指示_終了 < arg指示２_開始 AndAlso arg特指示２_終了 < arg指示２_開始 Then

            Else
                arg指示２_開始 = New Date
                arg指示２_終了 = New Date
            End If
        End If
        '----------------------------------------
        '特別指示のさらに特別指示は検定中の特別対応
        '----------------------------------------
        If fc.d日付関係.Isお互いの期間が重なっている(arg特指示_開始, arg特指示_終了, _
            arg当月_月初, arg当月_月末, True) Then

        Else
            arg特指示_開始 = New Date
            arg特指示_終了 = New Date
        End If
        If fc.d日付関係.Isお互いの期間が重なっている(arg特指示２_開始, arg特指示２_終了, _
            arg当月_月初, arg当月_月末, True) Then
            If mAdo.isNullDate(arg特指示_開始) Then
                arg特指示_開始 = arg特指示２_開始
                arg特指示_終了 = arg特指示２_終了
                arg特指示２_開始 = New Date
                arg特指示２_終了 = New Date
            End If
        Else
            arg特指示２_開始 = New Date
            arg特指示２_終了 = New Date
        End If
        '当月に含まれる指示なら、反映する
        '当月に含まれない指示は無視する
        If fc.d日付関係.Isお互いの期間が重なっている(arg指示_開始, arg指示_終了, _
            arg当月_月初, arg当月_月末, True) Then

        Else
            arg指示_開始 = New Date
            arg指示_終了 = New Date
        End If
        If fc.d日付関係.Isお互いの期間が重なっている(arg指示２_開始, arg指示２_終了, _
            arg当月_月初, arg当月_月末, True) Then

        Else
            arg指示２_開始 = New Date
            arg指示２_終了 = New Date
        End If
        If mAdo.isNullDate(arg指示_開始) Then
            If Not mAdo.isNullDate(arg指示２_開始) Then
                arg指示_開始 = arg指示２_開始
                arg指示_終了 = arg指示２_終了
                arg指示２_開始 = New Date
                arg指示２_終了 = New Date
            End If
        End If
    End Sub
End Class
