Namespace fcZC

    ''' <summary>
    ''' Postal-code dictionary. GetJusyo looks a 7-digit code up and returns
    ''' "prefecture TAB city TAB area"; given "prefecture TAB city TAB area" it returns the code.
    ''' The entries are read from the Japan Post list KEN_ALL.CSV in the program folder when it is
    ''' there; without it the dictionary is empty and every lookup returns "".
    ''' </summary>
    Public Class fc郵便番号辞書
        Private ReadOnly m住所 As New Dictionary(Of String, String)
        Private ReadOnly m郵便番号 As New Dictionary(Of String, String)

        Public Sub New()
            Dim path As String = IO.Path.Combine(My.Application.Info.DirectoryPath, "KEN_ALL.CSV")
            If Not IO.File.Exists(path) Then Return
            Using p As New FileIO.TextFieldParser(path, Text.Encoding.GetEncoding("shift_jis"))
                p.SetDelimiters(",")
                Do Until p.EndOfData
                    Dim f As String() = p.ReadFields()
                    If f.Length < 9 Then Continue Do
                    Dim 住所 As String = f(6) & vbTab & f(7) & vbTab & f(8)
                    If Not m住所.ContainsKey(f(2)) Then m住所.Add(f(2), 住所)
                    If Not m郵便番号.ContainsKey(住所) Then m郵便番号.Add(住所, f(2))
                Loop
            End Using
        End Sub

        ''' <summary>key: a postal code (hyphen allowed) or a tab-joined address; 郵便番号: the code the caller holds now.</summary>
        Public Function GetJusyo(ByVal key As String, ByVal 郵便番号 As String) As String
            Dim result As String = Nothing
            If key.Contains(vbTab) Then
                If m郵便番号.TryGetValue(key, result) Then Return result
            ElseIf m住所.TryGetValue(Replace(key, "-", ""), result) Then
                Return result
            End If
            Return ""
        End Function
    End Class

End Namespace
