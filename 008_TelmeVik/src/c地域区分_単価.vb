' Maps a care service type and a regional grade to an integer unit price. Enum values can be
' rendered as labels with or without their number, and a string grade is parsed to the enum before
' pricing. Pricing first handles the fixed cases. It then sorts the service type into one of three
' groups, which picks a row of the price table, and indexes that row by the enum's numeric value.
Option Strict Off
Option Explicit On

Public Class c地域区分_単価

    Public Shared Function en地域区分_番号付き文字列(ByVal i地域区分 As en地域区分) As String
        ' For 地域区分_４級地 (value 2) this gives "2.４級地"; the function below drops the number and gives
        ' "４級地".
        Return CInt(i地域区分) & "." & Replace(i地域区分.ToString, "地域区分_", "")

    End Function

    Public Shared Function en地域区分_番号なし文字列(ByVal i地域区分 As en地域区分) As String
        Return Replace(i地域区分.ToString, "地域区分_", "")

    End Function

    Public Shared Function f_Get地域区分_単価(ByVal iサービス種類 As Integer _
        , ByVal i地域区分 As en地域区分) As Integer
        ' The checks run in order: this type returns 0 before the region is looked at, and the
        ' four types in the next check return 1000 for any region, including an unknown one.
        If en事業所_サービス種類.介護療養施設サービス = iサービス種類 Then
            Return 0 '単価は、明細or申請書or実績で上書き。

        ElseIf en事業所_サービス種類.福祉用具貸与 = iサービス種類 _
          OrElse en事業所_サービス種類.介護予防福祉用具貸与 = iサービス種類 _
          OrElse en事業所_サービス種類.居宅療養管理指導 = iサービス種類 _
          OrElse en事業所_サービス種類.介護予防居宅療養管理指導 = iサービス種類 _
          Then

            Return 1000

        ElseIf i地域区分 = en地域区分.地域区分_不明 Then
            If Is施設系 Then
                If en事業所_サービス種類.居宅介護支援 = iサービス種類 _
                    OrElse en事業所_サービス種類.介護予防支援 = iサービス種類 _
                Then

                    Return 0 '単価は、明細or申請書or実績で上書き。

                End If
            End If

            Return 0

        Else '地域区分

            ' The value -1 means no group matched; it stays -1 unless one of the lists below
            ' matches.
            Dim iDataTable地域区分テーブル As Integer = -1


            If en事業所_サービス種類.訪問介護サービス = iサービス種類 _
                OrElse en事業所_サービス種類.介護予防訪問介護サービス = iサービス種類 _
                OrElse en事業所_サービス種類.訪問入浴介護 = iサービス種類 _
                OrElse en事業所_サービス種類.介護予防訪問入浴介護 = iサービス種類 _
                OrElse en事業所_サービス種類.訪問看護サービス = iサービス種類 _
                OrElse en事業所_サービス種類.介護予防訪問看護サービス = iサービス種類 _
                OrElse en事業所_サービス種類.夜間対応型訪問介護 = iサービス種類 _
                OrElse en事業所_サービス種類.定期巡回随時対応型訪問介護看護 = iサービス種類 _
                OrElse en事業所_サービス種類.居宅介護支援 = iサービス種類 _
                OrElse en事業所_サービス種類.介護予防支援 = iサービス種類 _
                Then
                iDataTable地域区分テーブル = 2

            ElseIf en事業所_サービス種類.訪問リハビリテーションサービス = iサービス種類 _
                OrElse en事業所_サービス種類.介護予防訪問リハビリテーションサービス = iサービス種類 _
                OrElse en事業所_サービス種類.通所リハビリテーションサービス = iサービス種類 _
                OrElse en事業所_サービス種類.介護予防通所リハビリテーションサービス = iサービス種類 _
                OrElse en事業所_サービス種類.認知症対応型通所介護 = iサービス種類 _
                OrElse en事業所_サービス種類.介護予防認知症対応型通所介護 = iサービス種類 _
                OrElse en事業所_サービス種類.小規模多機能型居宅介護 = iサービス種類 _
                OrElse en事業所_サービス種類.介護予防小規模多機能型居宅介護 = iサービス種類 _
                OrElse en事業所_サービス種類.看護小規模多機能型居宅介護 = iサービス種類 _
                Then
                iDataTable地域区分テーブル = 1

            ElseIf en事業所_サービス種類.通所介護サービス = iサービス種類 _
              OrElse en事業所_サービス種類.介護予防通所介護サービス = iサービス種類 _
              OrElse en事業所_サービス種類.短期入所生活介護 = iサービス種類 _
              OrElse en事業所_サービス種類.介護予防短期入所生活介護 = iサービス種類 _
              OrElse en事業所_サービス種類.短期入所療養介護 = iサービス種類 _
              OrElse en事業所_サービス種類.介護予防短期入所療養介護 = iサービス種類 _
              OrElse en事業所_サービス種類.短期入所療養介護_療養病床 = iサービス種類 _
              OrElse en事業所_サービス種類.介護予防短期入所療養介護_療養病床 = iサービス種類 _
              OrElse en事業所_サービス種類.認知症対応型共同生活介護 = iサービス種類 _
              OrElse en事業所_サービス種類.介護予防認知症対応型共同生活介護 = iサービス種類 _
              OrElse en事業所_サービス種類.認知症対応型共同生活介護_短期利用 = iサービス種類 _
              OrElse en事業所_サービス種類.介護予防認知症対応型共同生活介護_短期利用 = iサービス種類 _
              OrElse en事業所_サービス種類.特定施設入居者生活介護 = iサービス種類 _
              OrElse en事業所_サービス種類.介護予防特定施設入居者生活介護 = iサービス種類 _
              OrElse en事業所_サービス種類.特定施設入居者生活介護_短期利用 = iサービス種類 _
              OrElse en事業所_サービス種類.地域密着型特定施設入居者生活介護 = iサービス種類 _
              OrElse en事業所_サービス種類.地域密着型特定施設入居者生活介護_短期利用 = iサービス種類 _
              OrElse en事業所_サービス種類.介護老人福祉施設サービス = iサービス種類 _
              OrElse en事業所_サービス種類.介護老人保健施設サービス = iサービス種類 _
              OrElse en事業所_サービス種類.介護療養型医療施設サービス = iサービス種類 _
              OrElse en事業所_サービス種類.地域密着型介護老人福祉施設サービス = iサービス種類 _
              Then
                iDataTable地域区分テーブル = 0

            ElseIf en事業所_サービス種類.福祉用具貸与 = iサービス種類 _
              OrElse en事業所_サービス種類.介護予防福祉用具貸与 = iサービス種類 _
              OrElse en事業所_サービス種類.居宅療養管理指導 = iサービス種類 _
              OrElse en事業所_サービス種類.介護予防居宅療養管理指導 = iサービス種類 _
              Then
                Return 1000

            End If

            '以上、4種類のテーブルに分別完了

            If 0 <= iDataTable地域区分テーブル Then
                ' The group number picks the row and the enum value picks the column, so the
                ' columns follow the enum numbering rather than grade order. For a type in the
                ' first list (group 2) with 地域区分_１級地 (1), the result is 1126; with 地域区分_６級地 (4) it
                ' is 1021. Column 0 is not reached here, because an unknown region returned
                ' earlier.
                Dim iDataTable地域区分単価 As Integer()() = {New Integer() {45, 1081, 1045, 1027, 1014, 1000, 1068, 1054, 1041, 1023} _
                                        , New Integer() {55, 1099, 1055, 1033, 1017, 1000, 1083, 1066, 1050, 1028} _
                                        , New Integer() {70, 1126, 1070, 1042, 1021, 1000, 1105, 1084, 1063, 1035} _
                                        }
                Return iDataTable地域区分単価(iDataTable地域区分テーブル)(CInt(i地域区分))
            Else
                ' A type that matched no group returns 0; the assertion expects only type 99 to
                ' arrive here.
                _Assert(99 = iサービス種類, _
                        "[c地域区分_単価.f_Get地域区分_単価()]不明なサービス種類 - " & iサービス種類)
                Return 0

            End If '4種類のテーブル


        End If '地域区分

    End Function '地域区分_単価

    Public Shared Function f_Get地域区分_単価(ByVal iサービス種類 As Integer _
        , ByVal i地域区分 As String) As Integer
        ' The string is parsed with ToInt and then priced, so "6" is treated as 地域区分_２級地.
        Return f_Get地域区分_単価(iサービス種類, f_Convert地域区分_Str2int(i地域区分))
    End Function

    Public Shared Function f_Convert地域区分_Str2int(ByVal i文字列_地域区分 As String) As en地域区分
        ' The cast does not check the range, so a number outside 0 to 9 becomes an enum value that
        ' lies outside the price rows.
        Return CType(ToInt(i文字列_地域区分, False), en地域区分)
    End Function

    ''' <summary>
    ''' The numbers are not in grade order: 6 to 9 are used for 2級地, 3級地 and the "の２" grades, and
    ''' the price columns follow these numbers.
    ''' </summary>
    Public Enum en地域区分
        地域区分_不明 = 0
        地域区分_１級地 = 1
        地域区分_４級地 = 2
        地域区分_５級地 = 3
        地域区分_６級地 = 4
        地域区分_その他 = 5

        地域区分_２級地 = 6
        地域区分_３級地 = 7
        地域区分_５級地の２ = 8
        地域区分_６級地の２ = 9
    End Enum


End Class
