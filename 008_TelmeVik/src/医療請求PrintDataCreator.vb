''' <summary>
''' Produces print cells for medical claim forms. For each insurance list it prints that list's own
''' form (様式第一 for 社保, 第二 for 国保, 第三 for 後期), then 様式第四 for the same list. Pages are appended to
''' thisPrintDataListOfList, which execute recreates on every call.
''' </summary>
Public Class 医療請求PrintDataCreator

    ''' <summary>
    ''' 印刷データ作成
    ''' </summary>
    Public Sub execute(ByVal m医療保険請求データリスト_社保 As List(Of cデータ_医療_保険請求), ByVal m医療保険請求データリスト_国保 As List(Of cデータ_医療_保険請求), ByVal m医療保険請求データリスト_後期 As List(Of cデータ_医療_保険請求), ByVal arg請求先_様式二 As String, ByVal arg請求先_様式三 As String)
        Me.thisPrintDataListOfList = New List(Of List(Of c印刷_Cell))

        ' One working list is shared by all six Print calls.
        Dim m請求データリスト As New List(Of c印刷_Cell)()

        With New c画面_請求_医療保険請求(False)
            .set請求先_様式二(arg請求先_様式二)
            .set請求先_様式三(arg請求先_様式三)
            .Print様式第一(m医療保険請求データリスト_社保, m請求データリスト, Me.thisPrintDataListOfList)

            .Print様式第四(m医療保険請求データリスト_社保, m請求データリスト, Me.thisPrintDataListOfList)

            .Print様式第二(m医療保険請求データリスト_国保, m請求データリスト, Me.thisPrintDataListOfList)
            .Print様式第四(m医療保険請求データリスト_国保, m請求データリスト, Me.thisPrintDataListOfList)

            .Print様式第三(m医療保険請求データリスト_後期, m請求データリスト, Me.thisPrintDataListOfList)
            .Print様式第四(m医療保険請求データリスト_後期, m請求データリスト, Me.thisPrintDataListOfList)
        End With


    End Sub

    Public thisPrintDataListOfList As List(Of List(Of c印刷_Cell))
End Class
