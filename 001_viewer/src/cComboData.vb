''' <summary>
''' One drop-down entry: display text in one or more pieces, plus a key that is never shown.
''' </summary>
Public Class cComboData
    Public 表示テキスト情報 As New List(Of ComboTextItem)
    Public 内部キー As String

    ''' <summary>
    ''' Pieces are joined with no separator. Colours and positions are ignored here.
    ''' </summary>
    Public Overrides Function ToString() As String
        ' Pieces are joined in the order they were added, not sorted by 表示位置. For example, pieces
        ' "01" and "Tokyo" give "01Tokyo". A piece whose text is Nothing adds nothing to the
        ' result.
        Dim s As New System.Text.StringBuilder()
        For Each o As ComboTextItem In 表示テキスト情報
            s.Append(o.表示テキスト)
        Next
        Return s.ToString
    End Function
    ''' <summary>
    ''' This is a value type, so reading 表示テキスト情報(i) returns a copy. To change a piece, read the
    ''' element, change the copy and store it back at the same index.
    ''' </summary>
    Public Structure ComboTextItem
        Public 表示テキスト As String
        ''' <summary>
        ''' The single-colour overloads set this True; the constructors that take no colour at all
        ''' set it False.
        ''' </summary>
        Public Is色指定 As Boolean
        Public 表示色 As Color
        ''' <summary>
        ''' Constructors that take no colour for the first piece put it at 0. The colour overloads
        ''' let the caller choose every position, including the first piece's.
        ''' </summary>
        Public 表示位置 As Integer
        ''' <summary>
        ''' _MyAddItem never sets this field or the two below it. They keep False, False and 0
        ''' unless a caller sets them afterwards through the list.
        ''' </summary>
        Public Is表示テキスト太字 As Boolean
        Public Isプロポーショナルフォント As Boolean
        Public フォントサイズ As Integer
    End Structure


    ''' <summary>
    ''' This is the simplest form: one uncoloured piece at position 0, followed by the key.
    ''' </summary>
    Public Sub New(ByVal p表示テキスト1 As String, _
                    ByVal p内部キー As String)

        ' Without a colour, Is色指定 is False and Black only fills the field.
        _MyAddItem(p表示テキスト1, False, Color.Black, 0)
        内部キー = p内部キー
    End Sub

    ''' <summary>
    ''' This makes two uncoloured pieces. The key is always the last argument in every overload.
    ''' </summary>
    Public Sub New(ByVal p表示テキスト1 As String, _
                    ByVal p表示テキスト2 As String, _
                    ByVal p表示位置2 As Integer, _
                    ByVal p内部キー As String)
        _MyAddItem(p表示テキスト1, False, Color.Black, 0)
        ' The second piece has its own display position. The first is always at 0.
        _MyAddItem(p表示テキスト2, False, Color.Black, p表示位置2)

        内部キー = p内部キー
    End Sub

    ''' <summary>
    ''' This makes a single coloured piece. Unlike the first constructor, its position does not have
    ''' to be 0.
    ''' </summary>
    Public Sub New(ByVal p表示テキスト1 As String, _
                    ByVal p表示色1 As Color, _
                    ByVal p表示位置1 As Integer, _
                    ByVal p内部キー As String)
        _MyAddItem(p表示テキスト1, True, p表示色1, p表示位置1)
        内部キー = p内部キー
    End Sub

    ''' <summary>
    ''' This makes two coloured pieces, each with its own colour and position, both flagged as
    ''' coloured.
    ''' </summary>
    Public Sub New(ByVal p表示テキスト1 As String, _
                    ByVal p表示色1 As Color, _
                    ByVal p表示位置1 As Integer, _
                    ByVal p表示テキスト2 As String, _
                    ByVal p表示色2 As Color, _
                    ByVal p表示位置2 As Integer, _
                    ByVal p内部キー As String)
        _MyAddItem(p表示テキスト1, True, p表示色1, p表示位置1)
        _MyAddItem(p表示テキスト2, True, p表示色2, p表示位置2)
        内部キー = p内部キー
    End Sub
    ''' <summary>
    ''' The overloads from here to the one at 113 differ only in how many uncoloured pieces they
    ''' add, from three to seven. Texts are added in argument order, so ("A", "B", 40, "C", 80, key)
    ''' gives ToString "ABC" with positions 0, 40 and 80.
    ''' </summary>
    Public Sub New(ByVal p表示テキスト1 As String, ByVal p表示テキスト2 As String, ByVal p表示位置2 As Integer, ByVal p表示テキスト3 As String, ByVal p表示位置3 As Integer, ByVal p内部キー As String)
        _MyAddItem(p表示テキスト1, False, Color.Black, 0)
        _MyAddItem(p表示テキスト2, False, Color.Black, p表示位置2)
        _MyAddItem(p表示テキスト3, False, Color.Black, p表示位置3)
        Me.内部キー = p内部キー
    End Sub
    Public Sub New(ByVal p表示テキスト1 As String, ByVal p表示テキスト2 As String, ByVal p表示位置2 As Integer, ByVal p表示テキスト3 As String, ByVal p表示位置3 As Integer, ByVal p表示テキスト4 As String, ByVal p表示位置4 As Integer, ByVal p内部キー As String)
        _MyAddItem(p表示テキスト1, False, Color.Black, 0)
        _MyAddItem(p表示テキスト2, False, Color.Black, p表示位置2)
        _MyAddItem(p表示テキスト3, False, Color.Black, p表示位置3)
        _MyAddItem(p表示テキスト4, False, Color.Black, p表示位置4)
        Me.内部キー = p内部キー
    End Sub
    ''' <summary>
    ''' This and the overload at 96 also take a colour for the second piece. All other pieces use
    ''' Black.
    ''' </summary>
    Public Sub New(ByVal p表示テキスト1 As String, ByVal p表示テキスト2 As String, ByVal p表示色2 As Color, ByVal p表示位置2 As Integer, ByVal p表示テキスト3 As String, ByVal p表示位置3 As Integer, ByVal p表示テキスト4 As String, ByVal p表示位置4 As Integer, ByVal p内部キー As String)
        _MyAddItem(p表示テキスト1, False, Color.Black, 0)
        _MyAddItem(p表示テキスト2, False, p表示色2, p表示位置2)
        _MyAddItem(p表示テキスト3, False, Color.Black, p表示位置3)
        _MyAddItem(p表示テキスト4, False, Color.Black, p表示位置4)
        Me.内部キー = p内部キー
    End Sub
    Public Sub New(ByVal p表示テキスト1 As String, ByVal p表示テキスト2 As String, ByVal p表示位置2 As Integer, ByVal p表示テキスト3 As String, ByVal p表示位置3 As Integer, ByVal p表示テキスト4 As String, ByVal p表示位置4 As Integer, ByVal p表示テキスト5 As String, ByVal p表示位置5 As Integer, ByVal p内部キー As String)
        _MyAddItem(p表示テキスト1, False, Color.Black, 0)
        _MyAddItem(p表示テキスト2, False, Color.Black, p表示位置2)
        _MyAddItem(p表示テキスト3, False, Color.Black, p表示位置3)
        _MyAddItem(p表示テキスト4, False, Color.Black, p表示位置4)
        _MyAddItem(p表示テキスト5, False, Color.Black, p表示位置5)
        Me.内部キー = p内部キー
    End Sub
    Public Sub New(ByVal p表示テキスト1 As String, ByVal p表示テキスト2 As String, ByVal p表示色2 As Color, ByVal p表示位置2 As Integer, ByVal p表示テキスト3 As String, ByVal p表示位置3 As Integer, ByVal p表示テキスト4 As String, ByVal p表示位置4 As Integer, ByVal p表示テキスト5 As String, ByVal p表示位置5 As Integer, ByVal p内部キー As String)
        _MyAddItem(p表示テキスト1, False, Color.Black, 0)
        _MyAddItem(p表示テキスト2, False, p表示色2, p表示位置2)
        _MyAddItem(p表示テキスト3, False, Color.Black, p表示位置3)
        _MyAddItem(p表示テキスト4, False, Color.Black, p表示位置4)
        _MyAddItem(p表示テキスト5, False, Color.Black, p表示位置5)
        Me.内部キー = p内部キー
    End Sub
    Public Sub New(ByVal p表示テキスト1 As String, ByVal p表示テキスト2 As String, ByVal p表示位置2 As Integer, ByVal p表示テキスト3 As String, ByVal p表示位置3 As Integer, ByVal p表示テキスト4 As String, ByVal p表示位置4 As Integer, ByVal p表示テキスト5 As String, ByVal p表示位置5 As Integer, ByVal p表示テキスト6 As String, ByVal p表示位置6 As Integer, ByVal p内部キー As String)
        _MyAddItem(p表示テキスト1, False, Color.Black, 0)
        _MyAddItem(p表示テキスト2, False, Color.Black, p表示位置2)
        _MyAddItem(p表示テキスト3, False, Color.Black, p表示位置3)
        _MyAddItem(p表示テキスト4, False, Color.Black, p表示位置4)
        _MyAddItem(p表示テキスト5, False, Color.Black, p表示位置5)
        _MyAddItem(p表示テキスト6, False, Color.Black, p表示位置6)
        Me.内部キー = p内部キー
    End Sub
    Public Sub New(ByVal p表示テキスト1 As String, ByVal p表示テキスト2 As String, ByVal p表示位置2 As Integer, ByVal p表示テキスト3 As String, ByVal p表示位置3 As Integer, ByVal p表示テキスト4 As String, ByVal p表示位置4 As Integer, ByVal p表示テキスト5 As String, ByVal p表示位置5 As Integer, ByVal p表示テキスト6 As String, ByVal p表示位置6 As Integer, ByVal p表示テキスト7 As String, ByVal p表示位置7 As Integer, ByVal p内部キー As String)
        _MyAddItem(p表示テキスト1, False, Color.Black, 0)
        _MyAddItem(p表示テキスト2, False, Color.Black, p表示位置2)
        _MyAddItem(p表示テキスト3, False, Color.Black, p表示位置3)
        _MyAddItem(p表示テキスト4, False, Color.Black, p表示位置4)
        _MyAddItem(p表示テキスト5, False, Color.Black, p表示位置5)
        _MyAddItem(p表示テキスト6, False, Color.Black, p表示位置6)
        _MyAddItem(p表示テキスト7, False, Color.Black, p表示位置7)
        Me.内部キー = p内部キー
    End Sub
    ''' <summary>
    ''' This makes three coloured pieces. Each piece takes its own text, colour and position, in
    ''' that order.
    ''' </summary>
    Public Sub New(ByVal p表示テキスト1 As String, ByVal p表示色1 As Color, ByVal p表示位置1 As Integer, ByVal p表示テキスト2 As String, ByVal p表示色2 As Color, ByVal p表示位置2 As Integer, ByVal p表示テキスト3 As String, ByVal p表示色3 As Color, ByVal p表示位置3 As Integer, ByVal p内部キー As String)
        _MyAddItem(p表示テキスト1, True, p表示色1, p表示位置1)
        _MyAddItem(p表示テキスト2, True, p表示色2, p表示位置2)
        _MyAddItem(p表示テキスト3, True, p表示色3, p表示位置3)
        Me.内部キー = p内部キー
    End Sub
    ''' <summary>
    ''' The selected entry's key; "" when nothing is selected.
    ''' </summary>
    Public Shared ReadOnly Property _pValue(ByVal combo As ComboBox) As String
        Get
            ' If combo is Nothing, this line throws a NullReferenceException before the check
            ' runs.
            If combo.SelectedItem Is Nothing Then
                Return ""
            End If
            ' The DirectCast throws InvalidCastException if the selected item is not a cComboData.
            ' The combo must therefore be filled only with instances of this class. If the key was
            ' set to Nothing, this returns Nothing.
            Return DirectCast(combo.SelectedItem, cComboData).内部キー
        End Get
    End Property
    '-----------------------------
    Public Sub _MyAddItem(ByVal p表示テキスト As String, _
                            ByVal pIs色指定 As Boolean, _
                           ByVal p表示色 As Color, _
                           ByVal p表示位置 As Integer)
        ' New on the structure gives every field its default, so the fields not assigned below
        ' stay at False or 0.
        Dim o As New ComboTextItem
        With o
            .表示テキスト = p表示テキスト
            .表示色 = p表示色
            .Is色指定 = pIs色指定
            .表示位置 = p表示位置
        End With
        表示テキスト情報.Add(o)
    End Sub
End Class
