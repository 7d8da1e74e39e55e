''' <summary>
''' Maps each care service type to its three staff-treatment-improvement addition codes, and turns a
''' base unit count into addition units and yen amounts. f_create介護職員処遇改善加算List builds the code
''' table that the code lookups and f_Is介護職員処遇改善加算 scan. f_Calc介護職員処遇改善加算_単位数 applies a per-mille
''' rate by service type and then a class ratio, and the amount overloads convert those units to
''' money. s_Calc介護職員処遇改善加算行_単位数 sums total rows per service type, office key and 30-day flag in the
''' nested collector class, then rewrites each addition row from those sums. The collector's
''' grouping and excess handling depend on the shared calculation-method property.
''' </summary>
Public Class c介護職員処遇改善_加算率

    ''' <summary>
    ''' Selects how units beyond the payment limit and schedules beyond 30 days feed the addition.
    ''' The collector's Add reads it through Is処遇改善加算_超過分単位数に対しても請求計算する; the middle member has no
    ''' explicit value and so takes 1.
    ''' </summary>
    Public Enum en介護職員処遇改善加算_計算方法
        '50号対応:
        超過分と30日超過スケジュールを自費分として計算する = 0       '超過分及び30日超過スケジュールは保険対象外かつ自費分としても取り扱う。
        超過分を含むが30日超過スケジュールは含まないで計算する     '30日超過スケジュールは計算しない。
        超過分を含めないで計算する = 2                   '超過分は含めないで計算する。当然30日超過スケジュールも除外されます
    End Enum

    Public Shared ReadOnly Property Is処遇改善加算_超過分単位数に対しても請求計算する() As en介護職員処遇改善加算_計算方法
        Get
            ' Always returns mode 0, so Add keeps the 30-day flag as part of the grouping key and
            ' also accumulates over-limit units; the other branches in Add run only if this value
            ' changes.
            Return en介護職員処遇改善加算_計算方法.超過分と30日超過スケジュールを自費分として計算する
        End Get
    End Property

    ''' <summary>
    ''' Decides whether a code is an addition code for the given service type.
    ''' </summary>
    Public Shared Function f_Is介護職員処遇改善加算(ByVal iサービス種類 As Integer, ByVal iサービスコード As String) As Boolean
        ' Types 23 and 26 are checked against a local list of nine fixed codes instead of the
        ' table, so the office's facility class plays no part here; a match with any of the nine
        ' is enough.
        If iサービス種類 = 23 OrElse iサービス種類 = 26 Then
            Dim j処遇改善加算_短期特別(8) As String
            j処遇改善加算_短期特別(0) = "2711"
            j処遇改善加算_短期特別(1) = "2712"
            j処遇改善加算_短期特別(2) = "2713"

            j処遇改善加算_短期特別(3) = "3711"
            j処遇改善加算_短期特別(4) = "3712"
            j処遇改善加算_短期特別(5) = "3713"

            j処遇改善加算_短期特別(6) = "4711"
            j処遇改善加算_短期特別(7) = "4712"
            j処遇改善加算_短期特別(8) = "4713"
            '案３－Ｃコード:その他のサービスのそれぞれの区分に応じ算出された単位数×（95／100）
            '案3－Cコード：用意して無し・・・高知だけ特別対応。
            For Each j As String In j処遇改善加算_短期特別
                If j = iサービスコード Then Return True
            Next
            Return False
        End If

        ' For other types, a code counts if it equals column 1, 2 or 3 of a row whose key converts
        ' to the same type through fc.ToInt. The loop starts at 1 because column 0 holds the key.
        Dim j加算リスト()() As String = f_create介護職員処遇改善加算List()
        For Each j加算() As String In j加算リスト
            If fc.ToInt(j加算(0), False) <> iサービス種類 Then Continue For
            For i As Integer = 1 To 3
                If j加算(i) = iサービスコード Then
                    Return True
                End If
            Next
        Next
        Return False
    End Function

    ''' <summary>
    ''' Returns the table code for an addition class. The class comes from i加算区分, or, when that is
    ''' empty, from the office's own setting for the service type and month. Class "2" selects
    ''' column 1 (Ⅰ), "3" column 2 and "4" column 3. Example: i加算区分 "3" gives -1 + 3 = 2, so column
    ''' 2.
    ''' </summary>
    Public Shared Function f_Getサービス種類別_介護職員処遇改善加算コード(ByVal iサービス種類 As Integer, ByVal jjV2 As cCashJigyosyo, _
                                    Optional ByVal i加算区分 As String = "", Optional ByVal i対象年月YYYYMM_Int As Integer = 0) As String
        Dim j加算リスト()() As String = f_create介護職員処遇改善加算List()
        For Each j加算() As String In j加算リスト
            Dim j加算区分_区分 As Integer = 0
            If "" = i加算区分 Then
                ' The class is recomputed for each row although it does not depend on the row.
                ' When no class applies, the return below therefore fires on the very first row.
                j加算区分_区分 = -1 + fc.ToInt(jjV2.f_Get事象優先_事業所体制_介護職員処遇改善加算(iサービス種類, i対象年月YYYYMM_Int), False)
            Else
                j加算区分_区分 = -1 + fc.ToInt(i加算区分, False)
            End If
            ' A class that converts to 1 or less means no addition and yields "".
            If j加算区分_区分 <= 0 Then Return ""

            ' Only the first two characters of the key are compared, so the 23 and 26 rows, whose
            ' keys carry a space and facility characters, still match on their type prefix.
            If fc.ToInt(Mid(j加算(0), 1, 2), False) = iサービス種類 Then

                If iサービス種類 = 23 OrElse iサービス種類 = 26 Then
                    ' Types 23 and 26 have three rows sharing the prefix. The one chosen is the
                    ' first whose text from character 4 on (for example "16AC" of "23 16AC")
                    ' contains the first character of the office's 詳細_短期医療_施設区分. Example: a
                    ' facility class starting with "B" matches only row "23 38B".
                    If InStr(Mid(j加算(0), 4), Mid(jjV2.詳細_短期医療_施設区分, 1, 1)) > 0 Then
                        Return j加算(j加算区分_区分)
                    End If
                Else
                    ' Any other type returns from the first row with the same two-character
                    ' prefix.
                    Return j加算(j加算区分_区分)
                End If
            End If
        Next
        Return ""
    End Function
    '4989-1: 処遇改善加算(加算率)
    Public Shared Function f_Getサービス区分指定_介護職員処遇改善加算コード(ByVal iサービス種類 As Integer, ByVal i加算区分 As String) As String
        Dim j加算リスト()() As String = f_create介護職員処遇改善加算List()
        For Each j加算() As String In j加算リスト
            If fc.ToInt(j加算(0), False) <> iサービス種類 Then Continue For
            Dim j As Integer = fc.ToInt(i加算区分, False)
            If 2 <= j AndAlso j <= 4 Then
                Return j加算(j - 1)
            End If
        Next
        Return ""
    End Function
    ''' <summary>
    ''' Builds a new table on every call. Each row covers one service type: element 0 is the key,
    ''' and elements 1 to 3 are the codes for classes Ⅰ, Ⅱ and Ⅲ. Several types reuse another type's
    ''' codes: 24 uses 21, 25 uses 22, 39 uses 38, 74 uses 72, 75 uses 73 and 28 uses 27.
    ''' </summary>
    Private Shared Function f_create介護職員処遇改善加算List() As String()()
        Dim j() As String

        ' Bound 28 gives 29 slots for exactly the 29 rows added below. Every slot is filled, which
        ' matters because the callers read element 0 of each row. Adding a row needs a larger
        ' bound here, or the assignment past slot 28 throws.
        Dim jj(28)() As String
        Dim jjIndex As Integer = 0

        j = New String(3) {}
        j(0) = "11"
        j(1) = c月間スケジュール11_訪問介護.Code処遇改善加算Ⅰ
        j(2) = c月間スケジュール11_訪問介護.Code処遇改善加算Ⅱ
        j(3) = c月間スケジュール11_訪問介護.Code処遇改善加算Ⅲ
        jj(jjIndex) = j : jjIndex += 1

        j = New String(3) {}
        j(0) = "12"
        j(1) = c月間スケジュール12_訪問入浴.Code処遇改善加算Ⅰ
        j(2) = c月間スケジュール12_訪問入浴.Code処遇改善加算Ⅱ
        j(3) = c月間スケジュール12_訪問入浴.Code処遇改善加算Ⅲ
        jj(jjIndex) = j : jjIndex += 1

        j = New String(3) {}
        j(0) = "15"
        j(1) = c月間スケジュール15_通所介護.Code処遇改善加算Ⅰ
        j(2) = c月間スケジュール15_通所介護.Code処遇改善加算Ⅱ
        j(3) = c月間スケジュール15_通所介護.Code処遇改善加算Ⅲ
        jj(jjIndex) = j : jjIndex += 1

        j = New String(3) {}
        j(0) = "16"
        j(1) = c月間スケジュール16_通所リハ.Code処遇改善加算Ⅰ
        j(2) = c月間スケジュール16_通所リハ.Code処遇改善加算Ⅱ
        j(3) = c月間スケジュール16_通所リハ.Code処遇改善加算Ⅲ
        jj(jjIndex) = j : jjIndex += 1

        j = New String(3) {}
        j(0) = "21"
        j(1) = c月間スケジュール21_短期生活.Code処遇改善加算Ⅰ
        j(2) = c月間スケジュール21_短期生活.Code処遇改善加算Ⅱ
        j(3) = c月間スケジュール21_短期生活.Code処遇改善加算Ⅲ
        jj(jjIndex) = j : jjIndex += 1
        j = New String(3) {}
        j(0) = "24"
        j(1) = c月間スケジュール21_短期生活.Code処遇改善加算Ⅰ
        j(2) = c月間スケジュール21_短期生活.Code処遇改善加算Ⅱ
        j(3) = c月間スケジュール21_短期生活.Code処遇改善加算Ⅲ
        jj(jjIndex) = j : jjIndex += 1

        j = New String(3) {}
        j(0) = "22"
        j(1) = cNew月間スケジュール22_短期老健.Code処遇改善加算Ⅰ
        j(2) = cNew月間スケジュール22_短期老健.Code処遇改善加算Ⅱ
        j(3) = cNew月間スケジュール22_短期老健.Code処遇改善加算Ⅲ
        jj(jjIndex) = j : jjIndex += 1
        j = New String(3) {}
        j(0) = "25"
        j(1) = cNew月間スケジュール22_短期老健.Code処遇改善加算Ⅰ
        j(2) = cNew月間スケジュール22_短期老健.Code処遇改善加算Ⅱ
        j(3) = cNew月間スケジュール22_短期老健.Code処遇改善加算Ⅲ
        jj(jjIndex) = j : jjIndex += 1

        j = New String(3) {}
        ' Keys for types 23 and 26 add a space and the facility characters searched by
        ' f_Getサービス種類別_介護職員処遇改善加算コード. Their codes are literal strings that match the fixed list in
        ' f_Is介護職員処遇改善加算.
        j(0) = "23 16AC"
        '案３－Ｃコード:その他のサービスのそれぞれの区分に応じ算出された単位数×（95／100）
        '案3－Cコード：用意して無し
        j(1) = "2711"
        j(2) = "2712"
        j(3) = "2713"
        jj(jjIndex) = j : jjIndex += 1

        j = New String(3) {}
        j(0) = "23 27"
        '案３－Ｃコード:その他のサービスのそれぞれの区分に応じ算出された単位数×（95／100）
        '案3－Cコード：用意して無し
        j(1) = "3711"
        j(2) = "3712"
        j(3) = "3713"
        jj(jjIndex) = j : jjIndex += 1

        j = New String(3) {}
        j(0) = "23 38B"
        '案３－Ｃコード:その他のサービスのそれぞれの区分に応じ算出された単位数×（95／100）
        '案3－Cコード：用意して無し
        j(1) = "4711"
        j(2) = "4712"
        j(3) = "4713"
        jj(jjIndex) = j : jjIndex += 1

        j = New String(3) {}
        j(0) = "26 16AC"
        '案３－Ｃコード:その他のサービスのそれぞれの区分に応じ算出された単位数×（95／100）
        '案3－Cコード：用意して無し
        j(1) = "2711"
        j(2) = "2712"
        j(3) = "2713"
        jj(jjIndex) = j : jjIndex += 1

        j = New String(3) {}
        j(0) = "26 27"
        '案３－Ｃコード:その他のサービスのそれぞれの区分に応じ算出された単位数×（95／100）
        '案3－Cコード：用意して無し
        j(1) = "3711"
        j(2) = "3712"
        j(3) = "3713"
        jj(jjIndex) = j : jjIndex += 1

        j = New String(3) {}
        j(0) = "26 38B"
        '案３－Ｃコード:その他のサービスのそれぞれの区分に応じ算出された単位数×（95／100）
        '案3－Cコード：用意して無し
        j(1) = "4711"
        j(2) = "4712"
        j(3) = "4713"
        jj(jjIndex) = j : jjIndex += 1

        j = New String(3) {}
        j(0) = "27"
        j(1) = c月間スケジュール27_特定施設短期.Code処遇改善加算Ⅰ
        j(2) = c月間スケジュール27_特定施設短期.Code処遇改善加算Ⅱ
        j(3) = c月間スケジュール27_特定施設短期.Code処遇改善加算Ⅲ
        jj(jjIndex) = j : jjIndex += 1
        '===================================================================
        'Start: 予防
        j = New String(3) {}
        j(0) = "61"
        j(1) = c月間スケジュール61_予防訪問介護.Code処遇改善加算Ⅰ
        j(2) = c月間スケジュール61_予防訪問介護.Code処遇改善加算Ⅱ
        j(3) = c月間スケジュール61_予防訪問介護.Code処遇改善加算Ⅲ
        jj(jjIndex) = j : jjIndex += 1
        j = New String(3) {}
        j(0) = "62"
        j(1) = c月間スケジュール62_予防訪問入浴.Code処遇改善加算Ⅰ
        j(2) = c月間スケジュール62_予防訪問入浴.Code処遇改善加算Ⅱ
        j(3) = c月間スケジュール62_予防訪問入浴.Code処遇改善加算Ⅲ
        jj(jjIndex) = j : jjIndex += 1
        j = New String(3) {}
        j(0) = "65"
        j(1) = c月間スケジュール65_予防通所介護.Code処遇改善加算Ⅰ
        j(2) = c月間スケジュール65_予防通所介護.Code処遇改善加算Ⅱ
        j(3) = c月間スケジュール65_予防通所介護.Code処遇改善加算Ⅲ
        jj(jjIndex) = j : jjIndex += 1
        j = New String(3) {}
        j(0) = "66"
        j(1) = c月間スケジュール66_予防通所リハ.Code処遇改善加算Ⅰ
        j(2) = c月間スケジュール66_予防通所リハ.Code処遇改善加算Ⅱ
        j(3) = c月間スケジュール66_予防通所リハ.Code処遇改善加算Ⅲ
        jj(jjIndex) = j : jjIndex += 1
        j = New String(3) {}
        j(0) = "38"
        j(1) = c月間スケジュール38_GH短期.Code処遇改善加算Ⅰ
        j(2) = c月間スケジュール38_GH短期.Code処遇改善加算Ⅱ
        j(3) = c月間スケジュール38_GH短期.Code処遇改善加算Ⅲ
        jj(jjIndex) = j : jjIndex += 1
        j = New String(3) {}
        j(0) = "39"
        j(1) = c月間スケジュール38_GH短期.Code処遇改善加算Ⅰ
        j(2) = c月間スケジュール38_GH短期.Code処遇改善加算Ⅱ
        j(3) = c月間スケジュール38_GH短期.Code処遇改善加算Ⅲ
        jj(jjIndex) = j : jjIndex += 1

        '============================
        'Start: 地域密着
        j = New String(3) {}
        j(0) = "71"
        j(1) = c月間スケジュール71_夜間訪問介護.Code処遇改善加算Ⅰ
        j(2) = c月間スケジュール71_夜間訪問介護.Code処遇改善加算Ⅱ
        j(3) = c月間スケジュール71_夜間訪問介護.Code処遇改善加算Ⅲ
        jj(jjIndex) = j : jjIndex += 1

        j = New String(3) {}
        j(0) = "72"
        j(1) = c月間スケジュール72_認知症通所介護.Code処遇改善加算Ⅰ
        j(2) = c月間スケジュール72_認知症通所介護.Code処遇改善加算Ⅱ
        j(3) = c月間スケジュール72_認知症通所介護.Code処遇改善加算Ⅲ
        jj(jjIndex) = j : jjIndex += 1
        j = New String(3) {}
        j(0) = "74"
        j(1) = c月間スケジュール72_認知症通所介護.Code処遇改善加算Ⅰ
        j(2) = c月間スケジュール72_認知症通所介護.Code処遇改善加算Ⅱ
        j(3) = c月間スケジュール72_認知症通所介護.Code処遇改善加算Ⅲ
        jj(jjIndex) = j : jjIndex += 1

        j = New String(3) {}
        j(0) = "73"
        j(1) = c月間スケジュール73_小規模多機能.Code処遇改善加算Ⅰ
        j(2) = c月間スケジュール73_小規模多機能.Code処遇改善加算Ⅱ
        j(3) = c月間スケジュール73_小規模多機能.Code処遇改善加算Ⅲ
        jj(jjIndex) = j : jjIndex += 1
        j = New String(3) {}
        j(0) = "75"
        j(1) = c月間スケジュール73_小規模多機能.Code処遇改善加算Ⅰ
        j(2) = c月間スケジュール73_小規模多機能.Code処遇改善加算Ⅱ
        j(3) = c月間スケジュール73_小規模多機能.Code処遇改善加算Ⅲ
        jj(jjIndex) = j : jjIndex += 1
        '============================

        j = New String(3) {}
        j(0) = "28"
        j(1) = c月間スケジュール27_特定施設短期.Code処遇改善加算Ⅰ
        j(2) = c月間スケジュール27_特定施設短期.Code処遇改善加算Ⅱ
        j(3) = c月間スケジュール27_特定施設短期.Code処遇改善加算Ⅲ
        jj(jjIndex) = j : jjIndex += 1

        j = New String(3) {}
        j(0) = "76"
        j(1) = c月間スケジュール76_定期巡回随時訪問介護看護.Code処遇改善加算Ⅰ
        j(2) = c月間スケジュール76_定期巡回随時訪問介護看護.Code処遇改善加算Ⅱ
        j(3) = c月間スケジュール76_定期巡回随時訪問介護看護.Code処遇改善加算Ⅲ
        jj(jjIndex) = j : jjIndex += 1

        j = New String(3) {}
        j(0) = "77"
        j(1) = c月間スケジュール77_複合型サービス.Code処遇改善加算Ⅰ
        j(2) = c月間スケジュール77_複合型サービス.Code処遇改善加算Ⅱ
        j(3) = c月間スケジュール77_複合型サービス.Code処遇改善加算Ⅲ
        jj(jjIndex) = j : jjIndex += 1

        Return jj
    End Function
    ''' <param name="i処遇改善加算_区分">Ⅰ,Ⅱ,Ⅲ,なし</param>
    ''' <param name="i処遇改善加算_単位数">元となる単位数</param>
    Public Shared Function f_Get介護職員処遇改善_金額(ByVal i処遇改善加算_区分 As String, _
                                    ByVal iサービス種類 As Integer, _
                                    ByVal i地域区分 As c地域区分_単価.en地域区分, _
                                    ByVal i処遇改善加算_単位数 As Integer) As Integer
        ' Resolves the area's unit price for the service type and delegates to the price overload.
        Dim j地域区分_単価 As Integer = c地域区分_単価.f_Get地域区分_単価(iサービス種類, i地域区分)
        Return f_Get介護職員処遇改善_金額(i処遇改善加算_区分, iサービス種類, j地域区分_単価, i処遇改善加算_単位数)
    End Function
    Public Shared Function f_Get介護職員処遇改善_金額(ByVal i処遇改善加算_区分 As String, _
                                    ByVal iサービス種類 As Integer, _
                                    ByVal i地域区分_文字列 As String, _
                                    ByVal i処遇改善加算_単位数 As Integer) As Integer
        ' Converts the area text through c地域区分_単価 and passes the result on to another overload.
        Return f_Get介護職員処遇改善_金額(i処遇改善加算_区分, iサービス種類, c地域区分_単価.f_Convert地域区分_Str2int(i地域区分_文字列), i処遇改善加算_単位数)
    End Function
    Public Shared Function f_Get介護職員処遇改善_金額(ByVal i処遇改善加算_区分 As String, _
                                                           ByVal iサービス種類 As Integer, _
                                                           ByVal i単価 As Integer, _
                                                           ByVal i処遇改善加算_単位数 As Integer) As Integer
        ' A class converting below 2 means no addition, so the amount is 0 without calling the
        ' unit calculation.
        If 2 > fc.ToInt(i処遇改善加算_区分, False) Then Return 0

        Dim j処遇改善加算_単位数 As Integer = i処遇改善加算_単位数
        j処遇改善加算_単位数 = f_Calc介護職員処遇改善加算_単位数(i処遇改善加算_区分, iサービス種類, j処遇改善加算_単位数)
        ' Units times price are divided by 100 and truncated toward zero. Example: 36 units at
        ' price 1072 gives 36 × 1072 / 100 = 385.92, so 385.
        Dim j処遇改善加算_金額 As Integer = Fix(j処遇改善加算_単位数 * i単価 / 100)
        Return j処遇改善加算_金額
    End Function
    ''' <summary>
    ''' 単位数を求める。
    ''' </summary>
    ''' <param name="i処遇改善加算_区分">Ⅰ,Ⅱ,Ⅲ,なし</param>
    ''' <param name="i元となる単位数"></param>
    ''' <param name="o加算率">計算の結果、求められる加算率（÷ 1000）</param>
    ''' <param name="o区分比率">計算の結果、求められる区分比率</param>
    Public Shared Function f_Calc介護職員処遇改善加算_単位数(ByVal i処遇改善加算_区分 As String, _
                                    ByVal iサービス種類 As Integer, _
                                    ByVal i元となる単位数 As Integer, _
                                    Optional ByRef o加算率 As Object = Nothing, _
                                    Optional ByRef o区分比率 As Object = Nothing, _
                                    Optional ByRef o加算率計算後の単位数 As String = Nothing, _
                                    Optional ByRef o区分比率計算後の単位数 As String = Nothing) As Integer
        ' Each optional output is written only when the caller passes a non-Nothing argument, as
        ' s_Calc介護職員処遇改善加算行_単位数 does with its own variables. They are reset first, so an early
        ' return leaves 0 and "0".
        If o加算率 IsNot Nothing Then o加算率 = 0
        If o区分比率 IsNot Nothing Then o区分比率 = 0
        If o加算率計算後の単位数 IsNot Nothing Then o加算率計算後の単位数 = "0"
        If o区分比率計算後の単位数 IsNot Nothing Then o区分比率計算後の単位数 = "0"

        Dim j区分比率 As Integer = 0
        ' Class ratio in percent: "2" (Ⅰ) is 100, "3" (Ⅱ) is 90 and "4" (Ⅲ) is 80. Any other class
        ' returns 0 before the rate lookup, so the rate output then stays 0.
        If 2 = fc.ToInt(i処遇改善加算_区分, False) Then
            j区分比率 = 100
        ElseIf 3 = fc.ToInt(i処遇改善加算_区分, False) Then
            j区分比率 = 90
        ElseIf 4 = fc.ToInt(i処遇改善加算_区分, False) Then
            j区分比率 = 80
        Else
            Return 0
        End If
        If o区分比率 IsNot Nothing Then o区分比率 = j区分比率

        Dim j加算率 As Integer = 0
        ' Rate in per mille by service type. A type not listed leaves the rate at 0, and the
        ' result is then 0 units.
        Select Case iサービス種類
            Case 11, 61
                j加算率 = 40
            Case 12, 62
                j加算率 = 18
            Case 15, 65
                j加算率 = 19
            Case 16, 66
                j加算率 = 17
            Case 21, 24
                j加算率 = 25
            Case 22, 25
                j加算率 = 15
            Case 23, 26
                j加算率 = 11
            Case 27, 28, 33, 35
                j加算率 = 30
            Case Is = 76
                j加算率 = 40

            Case 71
                j加算率 = 40
            Case 72, 74
                j加算率 = 29
            Case 73, 75
                j加算率 = 42

            Case 32, 37, 38, 39
                j加算率 = 39
            Case 36
                j加算率 = 30
            Case 54
                j加算率 = 25
            Case 77
                j加算率 = 42
            Case 51
                j加算率 = 25
            Case 52
                j加算率 = 15
            Case 53
                j加算率 = 11
        End Select
        If o加算率 IsNot Nothing Then o加算率 = j加算率

        ' Each stage adds 0.5 and truncates, which rounds half up for non-negative units. Example:
        ' 1234 units of type 15 (19‰) gives 1234 × 19 / 1000 = 23.446, so 23; with class "4", 23 ×
        ' 80 / 100 = 18.4, so 18.
        Dim j加算率計算後の単位数 As Integer = Fix(i元となる単位数 * j加算率 / 1000 + 0.5)
        ' The string outputs keep the unrounded value to one decimal, for the debug trace in
        ' s_Calc介護職員処遇改善加算行_単位数.
        If o加算率計算後の単位数 IsNot Nothing Then o加算率計算後の単位数 = Format(i元となる単位数 * j加算率 / 1000.0, "#0.0")

        ' The ratio is applied to the already rounded first-stage units, not to the raw product,
        ' so two roundings take place.
        Dim j区分比率計算後の単位数 As Integer = Fix(j加算率計算後の単位数 * j区分比率 / 100 + 0.5)
        If o区分比率計算後の単位数 IsNot Nothing Then o区分比率計算後の単位数 = Format(j加算率計算後の単位数 * j区分比率 / 100.0, "#0.0")

        Return j区分比率計算後の単位数
    End Function
    ''' <summary>
    ''' Rewrites each addition row in the detail list from the summed units of its service type,
    ''' office and 30-day flag. i合計行別表リスト supplies the totals; when the flag is set, special-area
    ''' and mountain-area rows from the detail list are summed too. For each payer slot, the
    ''' addition is computed on in-limit plus out-of-limit units. When the group also has over-limit
    ''' units, the addition on the whole is computed as well, and the difference becomes the row's
    ''' excess units.
    ''' </summary>
    Public Shared Sub s_Calc介護職員処遇改善加算行_単位数(ByVal i合計行別表リスト As List(Of c請求_基本), _
                                                   ByVal io当加算がマージされる明細行別表リスト As List(Of c請求_基本), _
                                                   ByVal is特地加算行の単位数は明細行にセット済み As Boolean)

        Dim j当加算がマージされる明細行_サービスFK_事業所_単位数集計 As New List(Of cサービス種類_FK_事業所_合計単位数_集計)

        If is特地加算行の単位数は明細行にセット済み Then
            For Each 明細 As c請求_基本 In io当加算がマージされる明細行別表リスト
                ' Only non-30-day rows are summed in this loop, so the IIf below always takes the
                ' over-limit units here.
                If 明細.Is30日超スケジュール Then Continue For
                If 明細.Is特地加算行や中山間地域行 Then
                    cサービス種類_FK_事業所_合計単位数_集計.Add(j当加算がマージされる明細行_サービスFK_事業所_単位数集計, 明細.intサービス種類, 明細.FK_事業所, 明細.Is30日超スケジュール, 明細.公費含む区分支給限度基準内単位数, 明細.公費含む区分支給限度対象外_単位数,
                                                                 CInt(IIf(明細.Is30日超スケジュール, 明細.利用者全額負担分単位数, 明細.区分支給限度基準を超える単位数)))
                End If
            Next
        End If
        Dim j加算がマージされる行 As c請求_基本
        For Each 合計行 As c請求_基本 In i合計行別表リスト
            j加算がマージされる行 = 合計行
            ' Total rows for 30-day-over schedules contribute their full-user-burden units as the
            ' excess figure; other total rows contribute their over-limit units.
            cサービス種類_FK_事業所_合計単位数_集計.Add(j当加算がマージされる明細行_サービスFK_事業所_単位数集計, j加算がマージされる行.intサービス種類, j加算がマージされる行.FK_事業所, j加算がマージされる行.Is30日超スケジュール, j加算がマージされる行.公費含む区分支給限度基準内単位数, j加算がマージされる行.公費含む区分支給限度対象外_単位数,
                                                 CInt(IIf(j加算がマージされる行.Is30日超スケジュール, j加算がマージされる行.利用者全額負担分単位数, j加算がマージされる行.区分支給限度基準を超える単位数)))
        Next

        ' cFor exposes the position being processed, which is used at the end to store the
        ' modified row back.
        Dim jFor As New cFor(Of c請求_基本)(io当加算がマージされる明細行別表リスト, cFor(Of c請求_基本).en処理順.先頭から)
        For Each 当加算行 As c請求_基本 In jFor
            If 当加算行.Is介護職員処遇改善加算行 = False Then Continue For

            ' Slot 8 of the count array marks a row for processing, and rows with 0 there are
            ' skipped. The slot is set to 1 further down whenever a slot is written.
            If 当加算行.公費含む回数(8) = 0 Then Continue For

            Dim j当加算行 As c請求_基本 = 当加算行
            ' The lookup uses the addition row's own 30-day flag, so the row matches only a group
            ' recorded by Add with the same flag.
            Dim j合計行 As cサービス種類_FK_事業所_合計単位数_集計 = cサービス種類_FK_事業所_合計単位数_集計.Find(j当加算がマージされる明細行_サービスFK_事業所_単位数集計, j当加算行.intサービス種類, j当加算行.FK_事業所, j当加算行.Is30日超スケジュール)
            If j合計行 Is Nothing Then
                ' When no group matches, a debug assertion fires and the row is left untouched.
                fc._Assert(False, "介護職員処遇改善加算行に対する「合計行」が見つからない")
                Continue For
            End If

            For jEn As en.保険分と公費分 = en.保険分と公費分.保険分 To en.保険分と公費分.Max_ENum
                ' Each slot's base (group in-limit plus out-of-limit units) is stored first in the
                ' row's out-of-limit units. It is overwritten with the addition units in the loop
                ' below, and the row's excess is cleared before being recomputed.
                j当加算行.公費含む区分支給限度対象外_単位数(jEn) = j合計行.公費含む区分支給限度基準内単位数(jEn) + j合計行.公費含む区分支給限度対象外_単位数(jEn)
            Next
            j当加算行.区分支給限度基準を超える単位数 = 0

            Dim j対象合計単位数 As Integer = 0
            Dim j対象1つずつの単位数 As Integer = 0
            Dim j加算率計算後の単位数別 = New Object
            Dim j区分比率計算後の単位数別 = New Object
            Dim j加算率計算後の単位数 As String = ""
            Dim j区分比率計算後の単位数 As String = ""

            For jEn As en.保険分と公費分 = en.保険分と公費分.保険分 To en.保険分と公費分.Max_ENum

                j対象1つずつの単位数 = j当加算行.公費含む区分支給限度対象外_単位数(jEn)
                ' Whole units are this slot's base plus the group's over-limit units, a single
                ' figure shared by all slots.
                j対象合計単位数 = j対象1つずつの単位数 + j合計行.区分支給限度基準を超える単位数

                ' The class is taken from the service name: Ⅰ, Ⅱ and Ⅲ become "2.Ⅰ", "3.Ⅱ" and
                ' "4.Ⅲ", checked in that order. A name with none of them gives "1.なし" and
                ' therefore 0 units.
                Dim j当加算Index別 As String
                j当加算Index別 = "1.なし"
                If 0 < InStr(j当加算行.サービス名称, "Ⅰ") Then
                    j当加算Index別 = "2.Ⅰ"
                ElseIf 0 < InStr(j当加算行.サービス名称, "Ⅱ") Then
                    j当加算Index別 = "3.Ⅱ"
                ElseIf 0 < InStr(j当加算行.サービス名称, "Ⅲ") Then
                    j当加算Index別 = "4.Ⅲ"
                End If
                j当加算行.公費含む区分支給限度対象外_単位数(jEn) = f_Calc介護職員処遇改善加算_単位数(j当加算Index別, j当加算行.intサービス種類, j対象1つずつの単位数, j加算率計算後の単位数別, j区分比率計算後の単位数別, j加算率計算後の単位数, j区分比率計算後の単位数)
                ' A slot with no addition and no group excess is left without an amount or count.
                ' A 30-day-over group is still written, so its zero values get set.
                If 0 >= j当加算行.公費含む区分支給限度対象外_単位数(jEn) AndAlso 0 >= j合計行.区分支給限度基準を超える単位数 Then
                    If j合計行.Is30日超過スケジュール = False Then Continue For
                End If

                ' The addition units are copied into the slot's amount field; the slot's count
                ' becomes 1 only for a positive value.
                j当加算行.公費含むサービス単位数_金額(jEn) = j当加算行.公費含む区分支給限度対象外_単位数(jEn)
                If 0 < j当加算行.公費含むサービス単位数_金額(jEn) Then j当加算行.公費含む回数(jEn) = 1
                j当加算行.公費含む回数(8) = 1    '該当移譲ありシンボル

                If (jEn = en.保険分と公費分.保険分) Then
                    System.Diagnostics.Debug.Print(String.Format("◆◇◆◇◆◇ 介護職員処遇改善加算行({0}.{1}):① ＝ 単位数{2} × {3} ／ 1000 <{5}を四捨五入> → ① × {4} ／ 100 <{6}を四捨五入>", _
                                                                 j当加算行.intサービス種類, _
                                                                 j当加算行.サービス名称, _
                                                                 j対象1つずつの単位数, _
                                                                 j加算率計算後の単位数別, _
                                                                 j区分比率計算後の単位数別, _
                                                                j加算率計算後の単位数, _
                                                                j区分比率計算後の単位数 _
                                                                 ))
                End If

                'まずは、保険内単位数に合わせた処遇改善加算を求める
                '保険内のサービスが0や10などで円以下が切り捨てられる場合を考える

                '次に、超過単位数で処遇改善加算を求める
                'それをj当加算行の超過単位数へ設定する。
                'すると、この超過単位に対する処遇改善加算の単位数を、保険内とは別に自費として計上できる。

                If j合計行.区分支給限度基準を超える単位数 > 0 Then
                    Dim j超過分の単位数 As Integer
                    ' Example: base 10000, group excess 2000, type 11, class "2". The in-limit
                    ' addition is 10000 × 40 / 1000 = 400 and the whole addition is 12000 × 40 /
                    ' 1000 = 480, so the row's excess becomes 480 − 400 = 80, billed apart from
                    ' the insured part.
                    j超過分の単位数 = f_Calc介護職員処遇改善加算_単位数(j当加算Index別, j当加算行.intサービス種類, j対象合計単位数, j加算率計算後の単位数別, j区分比率計算後の単位数別, j加算率計算後の単位数, j区分比率計算後の単位数)

                    System.Diagnostics.Debug.Print(String.Format("◆◇◆◇◆◇ (超過分)処遇改善加算行({0}.{1}):① ＝ 全体単位数({2}) × {3} ／ 1000 <{5}を四捨五入> → ① × {4} ／ 100 <{6}を四捨五入> ①{7} - {8} = 自費分の超過単位{9}", _
                                                                 j当加算行.intサービス種類, _
                                                                 j当加算行.サービス名称, _
                                                                 j対象合計単位数, _
                                                                 j加算率計算後の単位数別, _
                                                                 j区分比率計算後の単位数別, _
                                                                j加算率計算後の単位数, _
                                                                j区分比率計算後の単位数, _
                                                                 j超過分の単位数, _
                                                                 j当加算行.公費含む区分支給限度対象外_単位数(jEn), _
                                                                 j超過分の単位数 - j当加算行.公費含む区分支給限度対象外_単位数(jEn)))

                    ' Only the insurance slot stores the excess, and only when the whole addition
                    ' is positive. For public-fund slots the figure is computed for the trace
                    ' alone.
                    If (jEn = en.保険分と公費分.保険分) AndAlso 0 < j超過分の単位数 Then
                        j当加算行.区分支給限度基準を超える単位数 = j超過分の単位数 - j当加算行.公費含む区分支給限度対象外_単位数(jEn)
                    End If
                End If
            Next
            ' Stores the modified row at the iterator's current index, so the list holds the
            ' updated row.
            io当加算がマージされる明細行別表リスト(jFor._pInt処理中Index) = j当加算行
        Next
    End Sub
    ''' <summary>
    ''' Holds the summed units for one key of service type, office key and 30-day flag. Its arrays
    ''' are indexed by payer slot.
    ''' </summary>
    Private Class cサービス種類_FK_事業所_合計単位数_集計
        Public サービス種類 As Integer
        Public FK_事業所 As String
        Public Is30日超過スケジュール As Boolean
        Public 公費含む区分支給限度対象外_単位数() As Integer
        Public 公費含む区分支給限度基準内単位数() As Integer
        Public 区分支給限度基準を超える単位数 As Integer
        Public Sub New()
            ' Bound 8 gives nine elements, one per payer slot index from 0 to 8.
            ReDim 公費含む区分支給限度対象外_単位数(8)
            ReDim 公費含む区分支給限度基準内単位数(8)
        End Sub
        Public Shared Sub Add(ByVal ioリスト As List(Of cサービス種類_FK_事業所_合計単位数_集計), _
                              ByVal iサービス種類 As Integer, _
                              ByVal iFK_事業所 As String, _
                              ByVal is30日超過スケジュール As Boolean, _
                              ByVal i限度内単位数List() As Integer, _
                              ByVal i限度対象外単位数List() As Integer, _
                              ByVal i支給限度を超える単位数 As Integer)

            ' Merges into an existing group with the same key, or appends a new one, so repeated
            ' rows for one key are summed.
            Dim j As cサービス種類_FK_事業所_合計単位数_集計 = Find(ioリスト, iサービス種類, iFK_事業所, is30日超過スケジュール)
            If j Is Nothing Then
                j = New cサービス種類_FK_事業所_合計単位数_集計
                ioリスト.Add(j)
            End If
            With j
                .サービス種類 = iサービス種類
                .FK_事業所 = iFK_事業所
                ' Under modes 1 and 2 the 30-day flag is not copied, so a new group keeps False.
                ' Under the current mode 0 the flag is copied and becomes part of the key.
                If en介護職員処遇改善加算_計算方法.超過分を含めないで計算する = _
                    c介護職員処遇改善_加算率.Is処遇改善加算_超過分単位数に対しても請求計算する OrElse _
                    en介護職員処遇改善加算_計算方法.超過分を含むが30日超過スケジュールは含まないで計算する = _
                    c介護職員処遇改善_加算率.Is処遇改善加算_超過分単位数に対しても請求計算する Then
                    '30日超過までは対象とする
                Else
                    .Is30日超過スケジュール = is30日超過スケジュール
                End If
                For jEn As en.保険分と公費分 = en.保険分と公費分.保険分 To en.保険分と公費分.Max_ENum
                    .公費含む区分支給限度基準内単位数(jEn) += i限度内単位数List(jEn)
                    .公費含む区分支給限度対象外_単位数(jEn) += i限度対象外単位数List(jEn)
                Next
                ' Mode 2 leaves over-limit units out of the group, so no excess addition arises;
                ' modes 0 and 1 sum them.
                If en介護職員処遇改善加算_計算方法.超過分を含めないで計算する = c介護職員処遇改善_加算率.Is処遇改善加算_超過分単位数に対しても請求計算する Then
                Else
                    .区分支給限度基準を超える単位数 += i支給限度を超える単位数
                End If
            End With
        End Sub
        ''' <summary>
        ''' Linear search that returns the first group whose three key fields equal the arguments,
        ''' or Nothing when none does.
        ''' </summary>
        Public Shared Function Find(ByVal ioリスト As List(Of cサービス種類_FK_事業所_合計単位数_集計), _
                              ByVal iサービス種類 As Integer, _
                              ByVal iFK_事業所 As String, _
                              ByVal is30日超過スケジュール As Boolean) As cサービス種類_FK_事業所_合計単位数_集計
            For Each it As cサービス種類_FK_事業所_合計単位数_集計 In ioリスト
                If it.サービス種類 = iサービス種類 AndAlso it.FK_事業所 = iFK_事業所 AndAlso is30日超過スケジュール = it.Is30日超過スケジュール Then
                    Return it
                End If
            Next
            Return Nothing
        End Function
    End Class
End Class
