''' <summary>
''' Builds the option list for a heavy-care add-on summary combo box, and passes service-type name
''' lookups and preventive/home-care type conversions straight through to c請求_基本. The three
''' pass-through methods add no logic, so their results, defaults and edge cases are those of
''' c請求_基本.
''' </summary>
Public Class cV4_請求_基本

    Public Shared Function f_make重度療養管理加算_摘要() As List(Of cComboData)
        Dim getList As New List(Of cComboData)
        Dim sw As String() = {"イ.常時頻回の喀痰吸引を実施している状態", _
                              "ロ.呼吸障害等により人工呼吸器を使用している状態", _
                              "ハ.中心静脈注射を実施している状態", _
                              "ニ.人工腎臓を実施しており、かつ、重篤な合併症を有する状態", _
                              "ホ.重篤な心機能障害、呼吸障害等により常時モニター測定を実施している状態", _
                              "ヘ.障害程度等級表の４級以上、かつ、ストーマの処置を実施している状態", _
                              "ト.経鼻胃管や胃瘻等の経腸栄養が行われている状態", _
                              "チ.褥瘡に対する治療を実施している状態", _
                              "リ.気管切開が行われている状態"}
        ' An entry with empty text and empty value comes first, so the list has one more item than
        ' the array.
        getList.Add(New cComboData("", ""))
        For Each S As String In sw
            ' The value is the label's first character: "イ.常時頻回…" is stored with the value "イ".
            getList.Add(New cComboData(S, Mid(S, 1, 1)))
        Next
        Return getList
    End Function

    Public Shared Function Getサービス種類名称(ByVal iサービス種類 As Integer, Optional ByVal getサービス種類名称オプション As en.Getサービス種類名称_オプション = en.Getサービス種類名称_オプション.番号なし) As String
        Return c請求_基本.Getサービス種類名称(iサービス種類, getサービス種類名称オプション)
    End Function

    Public Shared Function Get予防To居宅_サービス種類(ByVal syurui As Integer) As Integer
        Return c請求_基本.Get予防To居宅_サービス種類(syurui)
    End Function

    Public Shared Function Get居宅To予防_サービス種類(ByVal syurui As Integer) As Integer
        Return c請求_基本.Get居宅To予防_サービス種類(syurui)
    End Function
End Class
