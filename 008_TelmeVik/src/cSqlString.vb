''' <summary>
''' Builds a comma-separated, quoted value list for SQL IN clauses. Each accepted Add writes the
''' escaped, quoted value into a StringBuilder and grows two parallel arrays by one: raw values and
''' auxiliary info. Lookups, Count and the ToString preview read the raw array. IsEmpty and Text
''' read the built string. Duplicate suppression is opt-in: the Boolean Add overload or Addユニーク
''' scans the stored raw values first, and both list constructors always use it.
''' </summary>
Public Class cSqlString
    ''' <summary>
    ''' Holds the joined, quoted output; IsEmpty, Text and TextExceptSQL read this, not the arrays.
    ''' </summary>
    Private mStr As New System.Text.StringBuilder()
    ' リストのコピーを保持する配列
    Private mValList As String() = New String() {}
    ''' <summary>
    ''' Parallel to mValList: index i holds the auxiliary info passed with value i, "" by default.
    ''' </summary>
    Private mExtraList As String() = New String() {}

    ''' <summary>
    ''' Returns a preview such as "&lt;3&gt;：A,B,C" for values A, B and C. It stops appending once
    ''' the byte length passes 100 and adds "...". An empty list gives "&lt;データなし&gt;".
    ''' </summary>
    Public Overloads Function ToString() As String
        Dim wret As String = ""
        If Me.IsEmpty Then wret = "<データなし>" : Return wret

        For Each w As String In Me.List
            If wret <> "" Then wret &= "," Else wret = "<" & Me.List.Length & ">："
            wret &= w

            If 100 < fc.s文字関係.ByteLengthFromString(wret) Then
                wret &= "..."
                Exit For
            End If
        Next

        Return wret
    End Function
    Public Sub New()
    End Sub
    ''' <summary>
    ''' Empty strings are skipped. Passing True selects the no-duplicate Add overload, so repeated
    ''' entries are kept once.
    ''' </summary>
    Public Sub New(ByVal iList As String())
        For Each lStr As String In iList
            If lStr <> "" Then Me.Add(lStr, True)
        Next
    End Sub
    Public Sub New(ByVal iリスト As List(Of String))
        For Each lStr As String In iリスト
            If lStr <> "" Then Me.Add(lStr, True)
        Next
    End Sub

    Public ReadOnly Property List() As String()
        Get
            Return Me.mValList
        End Get
    End Property
    Public ReadOnly Property ExtraList() As String()
        Get
            Return Me.mExtraList
        End Get
    End Property

    Public ReadOnly Property Count() As Integer
        Get
            Return Me.List.Length
        End Get
    End Property
    Public ReadOnly Property Items() As String()
        Get
            Return Me.List
        End Get
    End Property

    Public ReadOnly Property IsEmpty() As Boolean
        Get
            Return "" = Me.mStr.ToString()
        End Get
    End Property


    ''' <summary>
    ''' An empty value is ignored completely, with no separator and no array entry. An opening
    ''' bracket quote is closed with its matching bracket; any other quote is used on both sides.
    ''' The closing character inside the value is doubled, so "O'Neil" becomes 'O''Neil' and, with
    ''' "[", "a]b" becomes [a]]b].
    ''' </summary>
    Public Sub Add(ByVal 値 As String, Optional ByVal 引用符 As String = "'", Optional ByVal 区切り文字 As String = ",", Optional ByVal 補助情報 As String = "")

        If "" = 値 Then
            '何もしない
        Else
            Dim l終端の引用符 As String

            ' The separator goes before every value except the first, so the list never starts or
            ' ends with one.
            If Me.mStr.Length > 0 Then mStr.Append(区切り文字)

            If "[" = 引用符 Then
                l終端の引用符 = "]"
            ElseIf "(" = 引用符 Then
                l終端の引用符 = ")"
            ElseIf "{" = 引用符 Then
                l終端の引用符 = "}"
            ElseIf "<" = 引用符 Then
                l終端の引用符 = ">"
            Else
                l終端の引用符 = 引用符
            End If

            'リストのコピーの配列を拡張して値をコピー
            ReDim Preserve Me.mValList(UBound(Me.mValList) + 1)
            Me.mValList(UBound(Me.mValList)) = 値

            ReDim Preserve Me.mExtraList(UBound(Me.mExtraList) + 1)
            Me.mExtraList(UBound(Me.mExtraList)) = 補助情報

            Dim l出力値 As String = 値
            ' With an empty quote no escaping is done, and the value is appended bare.
            If "" <> l終端の引用符 Then l出力値 = 値.Replace(l終端の引用符, l終端の引用符 & l終端の引用符)

            mStr.Append(引用符 & l出力値 & l終端の引用符)
        End If
    End Sub
    ''' <summary>
    ''' When the flag is set, the new value is dropped if an identical raw value is already stored;
    ''' otherwise it behaves like the plain Add.
    ''' </summary>
    Public Sub Add(ByVal 値 As String, ByVal is値重複なし As Boolean, Optional ByVal 引用符 As String = "'", Optional ByVal 区切り文字 As String = ",", Optional ByVal 補助情報 As String = "")
        If is値重複なし = False Then
            Me.Add(値, 引用符, 区切り文字, 補助情報)
            Return
        End If

        Dim li As Integer = 0
        For li = 0 To mValList.Length - 1
            If 値 = mValList(li) Then Return
        Next

        Me.Add(値, 引用符, 区切り文字, 補助情報)
    End Sub

    Public Sub Addユニーク(ByVal 値 As String, Optional ByVal 引用符 As String = "'", Optional ByVal 区切り文字 As String = ",", Optional ByVal 補助情報 As String = "")
        Me.Add(値, True, 引用符, 区切り文字, 補助情報)
    End Sub

    '<summery>
    ' ADOオブジェクトのレコードの全項目を追加する
    '</summery>
    Public Function AddText_Ado(ByVal adoObj As cAdo, ByVal getStringFieldName As String, Optional ByVal sqlFieldName As String = "", Optional ByVal isAnd付加 As Boolean = True, Optional ByVal 引用符 As String = "'", Optional ByVal 区切り文字 As String = ",") As String
        ' Reads the field from every remaining record, leaving the cursor at EOF. Values are not
        ' de-duplicated. The SQL field name defaults to the read field name.
        If "" = sqlFieldName Then sqlFieldName = getStringFieldName
        While False = adoObj.EOF
            Me.Add(adoObj.GetString(getStringFieldName), 引用符, 区切り文字)
            adoObj.MoveNext()
        End While
        Return Me.Text(sqlFieldName, isAnd付加)
    End Function

    Public Function Find(ByVal 検索値 As String) As String
        For Each w As String In mValList
            If w = 検索値 Then Return w
        Next
        Return ""
    End Function
    Public Function IsFind(ByVal 検索値 As String) As Boolean
        For Each w As String In mValList
            If w = 検索値 Then Return True
        Next
        Return False
    End Function
    ''' <summary>
    ''' Returns True as soon as any stored value differs from the argument; it returns False for an
    ''' empty list or when all values are equal.
    ''' </summary>
    Public Function IsFind_UnMatch(ByVal 検索値 As String) As Boolean
        For Each w As String In mValList
            If w <> 検索値 Then Return True
        Next
        Return False
    End Function

    Public Function FindIndex(ByVal 検索値 As String) As Integer

        Dim li As Integer = 0
        For li = 0 To mValList.Length - 1
            If mValList(li) = 検索値 Then
                Return li
            End If
        Next

        Return -1
    End Function

    ''' <summary>
    ''' An empty list yields "", so callers can append the result unconditionally. For example,
    ''' Text("code") over 'a' and 'b' gives " And [code] In ('a','b')". An empty field name returns
    ''' just the bare list.
    ''' </summary>
    Public Function Text(ByVal DBフィールド名 As String, Optional ByVal isAnd付加 As Boolean = True, Optional ByVal isフィールド名にカッコなし As Boolean = False) As String
        If mStr.Length = 0 Then Return ""

        If "" <> DBフィールド名 Then
            Dim l付加数 As Integer
            If isフィールド名にカッコなし Then
                l付加数 = 0
            ElseIf "[" = Mid$(DBフィールド名, 1, 1) Then
                l付加数 = 0
            Else
                l付加数 = 1
            End If
            ' l付加数 is 1 only when no opt-out applies and the name doesn't start with "["; a name
            ' ending in "]" is also left alone. For example, "tbl.code" becomes "[tbl.code]".
            If l付加数 And ("]" <> Mid(DBフィールド名, Len(DBフィールド名))) Then DBフィールド名 = "[" & DBフィールド名 & "]"
        End If

        If "" = DBフィールド名 Then
            Return mStr.ToString()
        ElseIf isAnd付加 Then
            Return " And " & DBフィールド名 & " In (" & mStr.ToString() & ")"
        Else
            Return DBフィールド名 & " In (" & mStr.ToString() & ")"
        End If
    End Function
    Public Function TextExceptSQL() As String
        Return mStr.ToString()
    End Function
End Class
