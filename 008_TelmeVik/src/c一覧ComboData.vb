''' <summary>
''' Extends the combo item data with two extra values, a check state and a button caption, so one
''' item can carry a checkbox and a button alongside its display text. Every constructor passes its
''' display texts, positions, optional colours and internal key unchanged to the matching cComboData
''' constructor, then stores the two extra values. Text rendering and key storage stay in the base
''' class: ToString and the 内部キー property only forward to it.
''' </summary>
Public Class c一覧ComboData
    Inherits cComboData
    '一覧コンボボックスに表示する「チェックボックス」用にデータを拡張する

    Public IsChecked As Boolean
    ''' <summary>
    ''' Stored exactly as given, including Nothing or an empty string.
    ''' </summary>
    Public CaptionButton As String

    ''' <summary>
    ''' Delegates to the base, so the check state and caption never appear in the text a combo box
    ''' shows for this item.
    ''' </summary>
    Public Overrides Function ToString() As String
        Return MyBase.ToString()
    End Function

    ''' <summary>
    ''' The two extra values always come first, ahead of the base arguments. For example, New(True,
    ''' "編集", "A", "K") gives the base ("A", "K") and sets IsChecked True and CaptionButton "編集".
    ''' </summary>
    Public Sub New(ByVal チェックボックス値 As Boolean, ByVal ボタンキャプション値 As String, ByVal p表示テキスト1 As String, ByVal p内部キー As String)
        ' VB requires MyBase.New to be the first statement, so the base fields are set before the
        ' extra fields.
        MyBase.New(p表示テキスト1, p内部キー)
        IsChecked = チェックボックス値
        CaptionButton = ボタンキャプション値
    End Sub

    ''' <summary>
    ''' The overloads from here to the 7-text form add one text and position pair at a time. Their
    ''' arguments must stay in the same order as the base constructor they call, or values shift
    ''' into the wrong parameters.
    ''' </summary>
    Public Sub New(ByVal チェックボックス値 As Boolean, ByVal ボタンキャプション値 As String, ByVal p表示テキスト1 As String, ByVal p表示テキスト2 As String, ByVal p表示位置2 As Integer, ByVal p内部キー As String)
        MyBase.New(p表示テキスト1, p表示テキスト2, p表示位置2, p内部キー)
        IsChecked = チェックボックス値
        CaptionButton = ボタンキャプション値
    End Sub

    Public Sub New(ByVal チェックボックス値 As Boolean, ByVal ボタンキャプション値 As String, ByVal p表示テキスト1 As String, ByVal p表示テキスト2 As String, ByVal p表示位置2 As Integer, ByVal p表示テキスト3 As String, ByVal p表示位置3 As Integer, ByVal p内部キー As String)
        MyBase.New(p表示テキスト1, p表示テキスト2, p表示位置2, p表示テキスト3, p表示位置3, p内部キー)
        IsChecked = チェックボックス値
        CaptionButton = ボタンキャプション値
    End Sub

    Public Sub New(ByVal チェックボックス値 As Boolean, ByVal ボタンキャプション値 As String, ByVal p表示テキスト1 As String, ByVal p表示テキスト2 As String, ByVal p表示位置2 As Integer, ByVal p表示テキスト3 As String, ByVal p表示位置3 As Integer, ByVal p表示テキスト4 As String, ByVal p表示位置4 As Integer, ByVal p内部キー As String)
        MyBase.New(p表示テキスト1, p表示テキスト2, p表示位置2, p表示テキスト3, p表示位置3, p表示テキスト4, p表示位置4, p内部キー)
        IsChecked = チェックボックス値
        CaptionButton = ボタンキャプション値
    End Sub

    Public Sub New(ByVal チェックボックス値 As Boolean, ByVal ボタンキャプション値 As String, ByVal p表示テキスト1 As String, ByVal p表示テキスト2 As String, ByVal p表示位置2 As Integer, ByVal p表示テキスト3 As String, ByVal p表示位置3 As Integer, ByVal p表示テキスト4 As String, ByVal p表示位置4 As Integer, ByVal p表示テキスト5 As String, ByVal p表示位置5 As Integer, ByVal p内部キー As String)
        MyBase.New(p表示テキスト1, p表示テキスト2, p表示位置2, p表示テキスト3, p表示位置3, p表示テキスト4, p表示位置4, p表示テキスト5, p表示位置5, p内部キー)
        IsChecked = チェックボックス値
        CaptionButton = ボタンキャプション値
    End Sub

    Public Sub New(ByVal チェックボックス値 As Boolean, ByVal ボタンキャプション値 As String, ByVal p表示テキスト1 As String, ByVal p表示テキスト2 As String, ByVal p表示位置2 As Integer, ByVal p表示テキスト3 As String, ByVal p表示位置3 As Integer, ByVal p表示テキスト4 As String, ByVal p表示位置4 As Integer, ByVal p表示テキスト5 As String, ByVal p表示位置5 As Integer, ByVal p表示テキスト6 As String, ByVal p表示位置6 As Integer, ByVal p内部キー As String)
        MyBase.New(p表示テキスト1, p表示テキスト2, p表示位置2, p表示テキスト3, p表示位置3, p表示テキスト4, p表示位置4, p表示テキスト5, p表示位置5, p表示テキスト6, p表示位置6, p内部キー)
        IsChecked = チェックボックス値
        CaptionButton = ボタンキャプション値
    End Sub

    Public Sub New(ByVal チェックボックス値 As Boolean, ByVal ボタンキャプション値 As String, ByVal p表示テキスト1 As String, ByVal p表示テキスト2 As String, ByVal p表示位置2 As Integer, ByVal p表示テキスト3 As String, ByVal p表示位置3 As Integer, ByVal p表示テキスト4 As String, ByVal p表示位置4 As Integer, ByVal p表示テキスト5 As String, ByVal p表示位置5 As Integer, ByVal p表示テキスト6 As String, ByVal p表示位置6 As Integer, ByVal p表示テキスト7 As String, ByVal p表示位置7 As Integer, ByVal p内部キー As String)
        MyBase.New(p表示テキスト1, p表示テキスト2, p表示位置2, p表示テキスト3, p表示位置3, p表示テキスト4, p表示位置4, p表示テキスト5, p表示位置5, p表示テキスト6, p表示位置6, p表示テキスト7, p表示位置7, p内部キー)
        IsChecked = チェックボックス値
        CaptionButton = ボタンキャプション値
    End Sub

    ''' <summary>
    ''' These overloads give each text a Color as well as a position. They differ from the
    ''' plain-text forms only by the Color argument type, which keeps overload resolution
    ''' unambiguous.
    ''' </summary>
    Public Sub New(ByVal チェックボックス値 As Boolean, ByVal ボタンキャプション値 As String, ByVal p表示テキスト1 As String, ByVal p表示色1 As System.Drawing.Color, ByVal p表示位置1 As Integer, ByVal p内部キー As String)
        MyBase.New(p表示テキスト1, p表示色1, p表示位置1, p内部キー)
        IsChecked = チェックボックス値
        CaptionButton = ボタンキャプション値
    End Sub

    Public Sub New(ByVal チェックボックス値 As Boolean, ByVal ボタンキャプション値 As String, ByVal p表示テキスト1 As String, ByVal p表示色1 As System.Drawing.Color, ByVal p表示位置1 As Integer, ByVal p表示テキスト2 As String, ByVal p表示色2 As System.Drawing.Color, ByVal p表示位置2 As Integer, ByVal p内部キー As String)
        MyBase.New(p表示テキスト1, p表示色1, p表示位置1, p表示テキスト2, p表示色2, p表示位置2, p内部キー)
        IsChecked = チェックボックス値
        CaptionButton = ボタンキャプション値
    End Sub

    Public Sub New(ByVal チェックボックス値 As Boolean, ByVal ボタンキャプション値 As String, ByVal p表示テキスト1 As String, ByVal p表示色1 As System.Drawing.Color, ByVal p表示位置1 As Integer, ByVal p表示テキスト2 As String, ByVal p表示色2 As System.Drawing.Color, ByVal p表示位置2 As Integer, ByVal p表示テキスト3 As String, ByVal p表示色3 As System.Drawing.Color, ByVal p表示位置3 As Integer, ByVal p内部キー As String)
        MyBase.New(p表示テキスト1, p表示色1, p表示位置1, p表示テキスト2, p表示色2, p表示位置2, p表示テキスト3, p表示色3, p表示位置3, p内部キー)
        IsChecked = チェックボックス値
        CaptionButton = ボタンキャプション値
    End Sub

    ''' <summary>
    ''' Mixed form: the first text has no colour or position, only the second text is coloured, and
    ''' the rest have positions only.
    ''' </summary>
    Public Sub New(ByVal チェックボックス値 As Boolean, ByVal ボタンキャプション値 As String, ByVal p表示テキスト1 As String, ByVal p表示テキスト2 As String, ByVal p表示色2 As System.Drawing.Color, ByVal p表示位置2 As Integer, ByVal p表示テキスト3 As String, ByVal p表示位置3 As Integer, ByVal p表示テキスト4 As String, ByVal p表示位置4 As Integer, ByVal p内部キー As String)
        MyBase.New(p表示テキスト1, p表示テキスト2, p表示色2, p表示位置2, p表示テキスト3, p表示位置3, p表示テキスト4, p表示位置4, p内部キー)
        IsChecked = チェックボックス値
        CaptionButton = ボタンキャプション値
    End Sub

    Public Sub New(ByVal チェックボックス値 As Boolean, ByVal ボタンキャプション値 As String, ByVal p表示テキスト1 As String, ByVal p表示テキスト2 As String, ByVal p表示色2 As System.Drawing.Color, ByVal p表示位置2 As Integer, ByVal p表示テキスト3 As String, ByVal p表示位置3 As Integer, ByVal p表示テキスト4 As String, ByVal p表示位置4 As Integer, ByVal p表示テキスト5 As String, ByVal p表示位置5 As Integer, ByVal p内部キー As String)
        MyBase.New(p表示テキスト1, p表示テキスト2, p表示色2, p表示位置2, p表示テキスト3, p表示位置3, p表示テキスト4, p表示位置4, p表示テキスト5, p表示位置5, p内部キー)
        IsChecked = チェックボックス値
        CaptionButton = ボタンキャプション値
    End Sub

    ''' <summary>
    ''' Shadows hides the base member, so a cComboData-typed reference binds to the base property.
    ''' Because both accessors forward to MyBase, either route reads and writes the same stored key.
    ''' </summary>
    Shadows Property 内部キー() As String
        Get
            Return MyBase.内部キー
        End Get
        Set(ByVal value As String)
            MyBase.内部キー = value
        End Set
    End Property

End Class
