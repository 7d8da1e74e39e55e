''' <summary>
''' Helpers the web helper (003) calls under mFCLib that no other part holds; the other helpers it
''' names there are fc's.
''' </summary>
Public Module mFCLib
    ''' <summary>Bytes as text in the largest unit under 1024, e.g. 524288000 → "500MB", 1536 → "1.5KB".</summary>
    Public Function LongToバイト単位文字列(ByVal size As Long) As String
        Dim units As String() = {"バイト", "KB", "MB", "GB", "TB"}
        Dim i As Integer = 0
        Dim value As Double = size
        While value >= 1024 AndAlso i < units.Length - 1
            value /= 1024
            i += 1
        End While
        Return value.ToString(If(i = 0, "0", "0.##")) & units(i)
    End Function
End Module
