''' <summary>
''' Builds a delimited list of quoted values and renders it either bare or as a bracketed column In
''' (...) clause. Add skips empty values, writes the separator only between entries, wraps each
''' value in the chosen opening mark and its matching closer, and doubles single quotes when quoting
''' with one. Text returns empty when nothing was added. Given a field name, it adds brackets unless
''' the name starts with "[" or ends with "]". For example, adding "A" then "B'C" with field Code
''' gives " And [Code] In ('A','B''C')".
''' </summary>
Public Class cSqlString
    '--- テキストカラム用の文字列編集クラス. 
    Private mStr As System.Text.StringBuilder
    Public Sub New()
        mStr = New System.Text.StringBuilder
    End Sub
    Public Sub Add(ByVal 値 As String, Optional ByVal 引用符 As String = "'", Optional ByVal 区切り文字 As String = ",")
        If 値 = "" Then Exit Sub

        If mStr.Length > 0 Then
            mStr.Append(区切り文字)
        End If
        Dim 終端文字 As String
        If 引用符 = "[" Then
            終端文字 = "]"
        ElseIf 引用符 = "(" Then
            終端文字 = ")"
        ElseIf 引用符 = "{" Then
            終端文字 = "}"
        ElseIf 引用符 = "<" Then
            終端文字 = ">"
        Else
            終端文字 = 引用符
        End If
        If 引用符 = "'" Then
            値 = Replace(値, "'", "''")
        End If
        mStr.Append(引用符 & 値 & 終端文字)
    End Sub
    Public Function Text(Optional ByVal DBフィールド名 As String = "", Optional ByVal isAnd付加 As Boolean = True) As String
        Dim パラメータ(4) As String
        If mStr.Length = 0 Then Return ""

        If DBフィールド名 <> "" Then
            If Mid(DBフィールド名, 1, 1) <> "[" And _
                Mid(DBフィールド名, Len(DBフィールド名)) <> "]" Then
                DBフィールド名 = "[" & DBフィールド名 & "]"
            End If
        End If
        If DBフィールド名 <> "" Then
            If Not isAnd付加 Then
                Return DBフィールド名 & " In (" & mStr.ToString & ")"
            Else
                パラメータ(0) = " And " : パラメータ(1) = DBフィールド名 : パラメータ(2) = " In (" : パラメータ(3) = mStr.ToString : パラメータ(4) = ")"
                Return String.Concat(パラメータ)
            End If
        Else
            Return mStr.ToString
        End If
    End Function
End Class
