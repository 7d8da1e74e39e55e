' Builds an outpatient-rehabilitation service name from the facility category, the visit length,
' the care level, the reduction category and the trained-staff flag. It then looks that name up in
' the service-code table. The code and name come back through ByRef arguments. On any rejection,
' oMsg holds a reason, and oCode and oMeisyo stay empty.
Imports System.Data.OleDb

Partial Module Ver4対応_サービスコード

    '（２）　通所リハビリテーション費　　***************************************************************************

    ' 返り単位数は無効 2015-06-10
    Public Sub Get_16_ServiceCode(ByVal iGenzanKubun As String, ByVal iIsNitijo As Boolean, ByVal iYokaigodo As String, ByVal iStartTime As Date, ByVal iEndTime As Date, _
                                  ByVal iIs研修を終了した資格者によるサービス提供 As Boolean, _
                                  ByRef oMeisyo As String, ByRef oCode As String, ByRef oMsg As String, _
                                  ByVal jjV2_詳細_通所リハ_施設区分 As String)
        ' Outputs are cleared first, so every early Return leaves the caller with empty code and
        ' name.
        oMeisyo = ""
        oCode = ""
        oMsg = ""

        '-------------------------------------------------------------------------------------------------------′
        ' 通所リハビリテーション費
        '-------------------------------------------------------------------------------------------------------′
        Dim 施設区分 As String = jjV2_詳細_通所リハ_施設区分
        ' Only categories 4, 5 and 6 are accepted; these map to Ⅰ, Ⅱ and Ⅲ further down.
        If 4 <> fc.ToInt(施設区分) AndAlso 5 <> fc.ToInt(施設区分) AndAlso 6 <> fc.ToInt(施設区分) Then
            oMsg = "事業所情報の施設区分が未設定か不正(" + 施設区分 + ")"
            Return
        End If
        ' Minutes are rounded up to the next multiple of 30, e.g. 70 minutes gives (70+29)\30 = 3,
        ' so 90.
        Dim 正規化サービス提供秒数 As Integer _
                = CInt( _
                    Fix( _
                        (DateDiff(DateInterval.Minute, iStartTime, iEndTime) + 29) _
                    / 30) _
                * 30)

        ' 制限数1
        If (正規化サービス提供秒数 < 60) Or (正規化サービス提供秒数 > 600) Or _
           isNullDate(iStartTime) Or isNullDate(iEndTime) Then
            ' A null start or end time alone exits with no message at all; only an out-of-range
            ' length sets oMsg.
            If (正規化サービス提供秒数 < 60) Or (正規化サービス提供秒数 > 600) Then
                oMsg = "指定可能な時間数は１時間以上、１０時間未満です"
                Return
            End If
            Exit Sub
        End If

        If iStartTime = iEndTime Then
            oMsg = "開始時間と終了時間が矛盾しています"
            Return
        End If

        '-------------------------------------------------------------------------------------------------------′
        '　・「延長加算」　及び　月又は週の’途中‘で「要介護度変更」が発生した時の利用の’終日設定‘
        '-------------------------------------------------------------------------------------------------------′
        If (480 <= 正規化サービス提供秒数) Then
            ' Unless the daily flag is set, lengths of 480 or more are capped at 480, so the
            ' extension suffixes can only appear when it is True.
            If (iIsNitijo = False) Then
                正規化サービス提供秒数 = 480
            End If
        End If

        Dim code As String = "通所リハ"
        Dim iCode2 As String = ""
        Dim iUnit As String = ""
        If 4 = fc.ToInt(施設区分) Then
            code += "Ⅰ"
        ElseIf 5 = fc.ToInt(施設区分) Then
            code += "Ⅱ"
        ElseIf 6 = fc.ToInt(施設区分) Then
            code += "Ⅲ"
        End If
        ' With trained staff, every length above 60 takes band １ and never gets a reduction or
        ' extension suffix. Exactly 60 minutes also takes band １.
        If 60 <= 正規化サービス提供秒数 AndAlso (iIs研修を終了した資格者によるサービス提供 OrElse 正規化サービス提供秒数 <= 120) Then
            code += "１"
        ElseIf 120 < 正規化サービス提供秒数 AndAlso 正規化サービス提供秒数 <= 180 Then
            ' 121 to 180 minutes uses band ２ with the time-reduction suffix, while 181 to 240 uses
            ' band ２ without it.
            code += "２"
            iCode2 = "・時減"
        ElseIf 180 < 正規化サービス提供秒数 AndAlso 正規化サービス提供秒数 <= 240 Then
            code += "２"
        ElseIf 240 < 正規化サービス提供秒数 AndAlso 正規化サービス提供秒数 <= 360 Then
            code += "３"
        ElseIf 360 < 正規化サービス提供秒数 AndAlso 正規化サービス提供秒数 <= 480 Then
            code += "４"
        ElseIf 480 < 正規化サービス提供秒数 AndAlso 正規化サービス提供秒数 <= 540 Then
            code += "４"
            iCode2 = "・延１"
        ElseIf 540 < 正規化サービス提供秒数 AndAlso 正規化サービス提供秒数 <= 600 Then
            code += "４"
            iCode2 = "・延２"
        Else
            oMsg = "指定可能な時間数は１時間以上、１０時間未満です"
            Return
        End If

        ' Care level must match one of these strings exactly; anything else is rejected.
        Select Case iYokaigodo '要介護度
            Case "要介護１"
                code += "１"
            Case "要介護２"
                code += "２"
            Case "要介護３"
                code += "３"
            Case "要介護４"
                code += "４"
            Case "要介護５"
                code += "５"
            Case Else
                oMsg = "要介護度が不正(" + iYokaigodo + ")"
                Return
        End Select

        ' A category containing both marks takes only the staff-shortage suffix, because "欠" is
        ' checked first.
        If 0 < InStr(iGenzanKubun, "欠") Then
            code += "・人欠"
        ElseIf 0 < InStr(iGenzanKubun, "超") Then
            code += "・定超"
        End If
        ' Suffix order (band, level, reduction, time suffix, trained staff) must match the table
        ' text, e.g. category 4, 180 minutes, 要介護３ gives 通所リハⅠ２３・時減.
        code += iCode2

        If iIs研修を終了した資格者によるサービス提供 Then
            code += "・看護"
        End If

        Dim iTempCode As String
        For Each iTempCode In 国保連サービスコード.V4_ServiceCodeTable_16
            ' Each table row holds the code in its first four characters and the name from
            ' character 12 on; only an exact match is returned.
            If code = Mid(iTempCode, 12) Then
                oCode = Mid(iTempCode, 1, 4)
                oMeisyo = code
                Return
            End If
        Next

        oMsg = "サービスコード取得不可"
        Return
    End Sub


End Module
