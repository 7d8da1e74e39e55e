Partial Public Class en
    ''' <summary>Frame widths of printed rules: bold is the underline under a form's section labels.</summary>
    Public Enum WaltUsFrame
        bold = 4
    End Enum
End Class
