''' <summary>
''' Common printing contract. Handlers can react once the print dialog has loaded, before DoPrint
''' runs.
''' </summary>
Public Interface I印刷_計画書系_基本
    ''' <summary>
    ''' 印刷ダイアログが出力されたタイミング
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Event Loaded印刷ダイアログ(ByVal sender As Object, ByVal e As System.EventArgs)

    ''' <summary>
    ''' 印刷処理
    ''' </summary>
    ''' <remarks></remarks>
    Sub DoPrint()
End Interface
