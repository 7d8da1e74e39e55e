' Base print flow. DoPrint resets the print data to an empty list of cell rows and creates a
' preview with the subclass's orientation and document name. It then has the subclass fill the
' rows, and finally shows the preview over the index range 0 to Count - 1.
Imports FCReports

Public MustInherit Class Abstract印刷

    Protected MustOverride ReadOnly Property Its印刷方向() As en.印刷_方向

    Public Overridable Sub DoPrint()
        Module上の印刷データ = New System.Collections.Generic.List(Of System.Collections.Generic.List(Of c印刷_Cell))()

        ' The preview is created before the rows are filled. If the subclass adds no rows, Show
        ' receives 0 and -1.
        Dim wPrintView As New c印刷プレビュー(Me.Its印刷方向, Me.印刷ドキュメント名)
        doPrint各計画書毎の印刷(Module上の印刷データ)
        wPrintView.Show(0, Module上の印刷データ.Count - 1)
    End Sub

    ''' <summary>
    ''' Holds nothing itself: both get and set pass straight through to m印刷処理.PrintDataListOfList.
    ''' </summary>
    Protected Overridable Property Module上の印刷データ() As System.Collections.Generic.List(Of System.Collections.Generic.List(Of c印刷_Cell))
        Get
            Return m印刷処理.PrintDataListOfList
        End Get
        Set(ByVal value As System.Collections.Generic.List(Of System.Collections.Generic.List(Of c印刷_Cell)))
            m印刷処理.PrintDataListOfList = value
        End Set
    End Property

    Protected MustOverride ReadOnly Property 印刷ドキュメント名() As String

    Protected MustOverride Sub doPrint各計画書毎の印刷(ByVal arg印刷データ As System.Collections.Generic.List(Of System.Collections.Generic.List(Of c印刷_Cell)))
End Class
