''' <summary>
''' Holds one project-wide Boolean constant, FC_IS_データ移行, fixed at True.
''' </summary>
Module xDefine
    Public Const FC_IS_データ移行 As Boolean = True
End Module
