''' <summary>
''' Orders objects for sorting through both IComparer interfaces, the non-generic one casting to T
''' and forwarding to the generic Compare. Nothing ranks before any object. Otherwise the rule
''' follows the runtime type of the first argument: cCashHokensyo values compare case-insensitively
''' on a string field read by reflection, cCashRiyosya values on a fixed-width kana key in reverse
''' order, and other types count as equal.
''' </summary>
Public Class cCashComparer(Of T)
    Implements System.Collections.IComparer, System.Collections.Generic.IComparer(Of T)

    '定数
    Public Const _SortKey氏名 As String = "SortKey"

    ''''''''''''''''''''''''''''''''''''''''''''''''
    '変数

    Dim sortType As Integer
    Public Sub New(ByVal pSortType As Integer)
        sortType = pSortType
    End Sub

    Public Overloads Function Compare(ByVal o1 As T, ByVal o2 As T) As Integer _
    Implements System.Collections.Generic.IComparer(Of T).Compare
        '------------------------
        'null チェック
        '------------------------

        If o1 Is Nothing Then
            If o2 Is Nothing Then
                'o1もo2もnull
                Return 0
            Else
                'o1がnull
                Return -1
            End If
        Else
            If o2 Is Nothing Then
                'o2がnull
                Return 1
            End If
        End If

        Dim stKana1 As String = ""
        Dim stKana2 As String = ""

        Dim x, y As String

        ' Only o1 is type-checked, so o2 must be the same class; the field is looked up on T by
        ' the name in _SortKey氏名.
        If GetType(cCashHokensyo).IsInstanceOfType(o1) Then
            x = makeSortKey氏名(GetType(T).GetField(_SortKey氏名).GetValue(o1).ToString)
            y = makeSortKey氏名(GetType(T).GetField(_SortKey氏名).GetValue(o2).ToString)
            System.Diagnostics.Debug.Print("Key Found 1<" & x & ">:2<" & y & ">")

            Return StrComp(x, y, CompareMethod.Text)

        ElseIf GetType(cCashRiyosya).IsInstanceOfType(o1) Then
            stKana1 = makeSortKey氏名(GetType(cCashRiyosya).GetField("KanaSei").GetValue(o1).ToString, GetType(cCashRiyosya).GetField("KanaMei").GetValue(o1).ToString)
            stKana2 = makeSortKey氏名(GetType(cCashRiyosya).GetField("KanaSei").GetValue(o2).ToString, GetType(cCashRiyosya).GetField("KanaMei").GetValue(o2).ToString)

            ' Signs are flipped, so a smaller key returns 1 and the sort comes out in descending
            ' kana order.
            If StrComp(stKana1, stKana2) = 0 Then
                Return 0
            ElseIf StrComp(stKana1, stKana2) < 0 Then
                Return 1
            ElseIf StrComp(stKana1, stKana2) > 0 Then
                Return -1
            End If

        End If

        Return 0
    End Function

    ''' <summary>
    ''' For a class T, Nothing casts to Nothing, so the null checks still apply; a non-T object
    ''' throws InvalidCastException.
    ''' </summary>
    Public Function Compare1(ByVal x As Object, ByVal y As Object) As Integer _
    Implements System.Collections.IComparer.Compare
        'ClassCastException を Null の時に防ぐため内部で生成する 型は cComparer(of t)と同じ
        Return Compare(CType(x, T), CType(y, T))
    End Function
    Private Function makeSortKey氏名(ByVal o1val As String) As String
        Return o1val
    End Function
    Private Function makeSortKey氏名(ByVal o1val As String, ByVal o2val As String) As String
        ' Mid keeps at most 10 characters of each part and a space joins them, so a 12-character
        ' surname is cut to 10.
        Return Mid(o1val & fc.s文字関係.RepeatString(10, " "), 1, 10) & " " & Mid(o2val & fc.s文字関係.RepeatString(10, " "), 1, 10)
    End Function

End Class
