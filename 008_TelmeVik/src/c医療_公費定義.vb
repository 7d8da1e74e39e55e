    '法制度から公費を作るためのテンプレート
Public Class c医療_公費定義
    Public 法別番号 As String
    ''' <summary>
    ''' An Integer that ToString writes as-is, e.g. 100.
    ''' </summary>
    Public 給付率 As Integer
    Public 名称 As String
    Public 優先区分 As String
    Public 優先度 As Integer

    ''' <summary>
    ''' This gives the five fields joined by colons. For example, 法別番号 "12" and 給付率 100 give
    ''' "12:100:…".
    ''' </summary>
    Public Overrides Function ToString() As String
        Return String.Format("{0}:{1}:{2}:{3}:{4}", 法別番号, _
                                                給付率, _
                                                名称, _
                                                優先区分, _
                                                優先度)
    End Function

    ''' <summary>
    ''' Takes the five values in field order and stores them unchanged, with no range or null
    ''' checks.
    ''' </summary>
    Public Sub New(ByVal 法別番号 As String, _
                   ByVal 給付率 As Integer, _
                   ByVal 名称 As String, _
                   ByVal 優先区分 As String, _
                   ByVal 優先度 As Integer)
        ' The parameters share the fields' names and hide them, so Me. is needed here; without it
        ' each parameter would just be assigned to itself.
        Me.法別番号 = 法別番号
        Me.給付率 = 給付率
        Me.名称 = 名称
        Me.優先区分 = 優先区分
        Me.優先度 = 優先度
    End Sub
End Class
