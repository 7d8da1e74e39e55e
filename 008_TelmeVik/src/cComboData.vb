' Holds one combo-box entry as an ordered list of text segments plus a hidden key. Each
' constructor appends its segments through _MyAddItem in argument order, then sets 内部キー. ToString
' joins the segment texts so the entry shows as one string wherever the combo box falls back to
' ToString. The per-segment position, color and flag stay in 表示テキスト情報 for any code that draws the
' segments itself. The shared _pValue reads the key of whichever entry a ComboBox has selected, so
' callers get back the key, not the text.
Option Explicit  On
Option Strict On

Public Class cComboData


    ''' <summary>
    ''' Filled by the constructors in argument order; in every constructor without a first-segment
    ''' color, the first segment is black at position 0.
    ''' </summary>
    Public 表示テキスト情報 As New List(Of ComboTextItem)

    ''' <summary>
    ''' Value handed back by _pValue for the selected entry; every constructor sets it after adding
    ''' the segments.
    ''' </summary>
    Public 内部キー As String

    ''' <summary>
    ''' Concatenates the segment texts with no separator, ignoring positions and colors; for example
    ''' segments "A01" and "山田" give "A01山田".
    ''' </summary>
    Public Overrides Function ToString() As String
        Dim s As New System.Text.StringBuilder
        Dim fai As ComboTextItem
        For Each fai In 表示テキスト情報
            s.Append(fai.表示テキスト)
        Next
        Return s.ToString
    End Function

''' <summary>
''' データロード時のコンストラクタ
''' </summary>
Public Sub New(ByVal p表示テキスト1 As String, ByVal p内部キー As String)
        ' Single plain segment: black, Is色指定 False, position 0.
        _MyAddItem(p表示テキスト1, False, Color.Black, 0)
        Me.内部キー = p内部キー
    End Sub

    Public Sub New(ByVal p表示テキスト1 As String, ByVal p表示テキスト2 As String, ByVal p表示位置2 As Integer, ByVal p内部キー As String)
        _MyAddItem(p表示テキスト1, False, Color.Black, 0)
        ' Later segments keep the caller's start position as given; nothing checks that positions
        ' increase or that segments don't overlap.
        _MyAddItem(p表示テキスト2, False, Color.Black, p表示位置2)
        Me.内部キー = p内部キー
    End Sub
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

    Public Sub New(ByVal p表示テキスト1 As String, ByVal p表示テキスト2 As String, ByVal p表示位置2 As Integer, ByVal p表示テキスト3 As String, ByVal p表示位置3 As Integer, ByVal p表示テキスト4 As String, ByVal p表示位置4 As Integer, ByVal p表示テキスト5 As String, ByVal p表示位置5 As Integer, ByVal p内部キー As String)
        _MyAddItem(p表示テキスト1, False, Color.Black, 0)
        _MyAddItem(p表示テキスト2, False, Color.Black, p表示位置2)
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


    Public Sub New(ByVal p表示テキスト1 As String, ByVal p表示テキスト2 As String, ByVal p表示色2 As Color, ByVal p表示位置2 As Integer, ByVal p表示テキスト3 As String, ByVal p表示位置3 As Integer, ByVal p表示テキスト4 As String, ByVal p表示位置4 As Integer, ByVal p内部キー As String)
        _MyAddItem(p表示テキスト1, False, Color.Black, 0)
        ' This overload stores p表示色2 in 表示色 but still passes False for Is色指定, unlike the overloads
        ' whose first segment takes a color.
        _MyAddItem(p表示テキスト2, False, p表示色2, p表示位置2)
        _MyAddItem(p表示テキスト3, False, Color.Black, p表示位置3)
        _MyAddItem(p表示テキスト4, False, Color.Black, p表示位置4)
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
''' <summary>
''' データロード時のコンストラクタ
''' </summary>
Public Sub New(ByVal p表示テキスト1 As String, ByVal p表示色1 As Color, ByVal p表示位置1 As Integer, ByVal p内部キー As String)
        ' Colored overloads pass True for Is色指定 on every segment and take the first segment's
        ' position from the caller instead of fixing it at 0.
        _MyAddItem(p表示テキスト1, True, p表示色1, p表示位置1)
        Me.内部キー = p内部キー
    End Sub
''' <summary>
''' データロード時のコンストラクタ
''' </summary>
Public Sub New(ByVal p表示テキスト1 As String, ByVal p表示色1 As Color, ByVal p表示位置1 As Integer, ByVal p表示テキスト2 As String, ByVal p表示色2 As Color, ByVal p表示位置2 As Integer, ByVal p内部キー As String)
        _MyAddItem(p表示テキスト1, True, p表示色1, p表示位置1)
        _MyAddItem(p表示テキスト2, True, p表示色2, p表示位置2)
        Me.内部キー = p内部キー
    End Sub
''' <summary>
''' データロード時のコンストラクタ
''' </summary>
Public Sub New(ByVal p表示テキスト1 As String, ByVal p表示色1 As Color, ByVal p表示位置1 As Integer, ByVal p表示テキスト2 As String, ByVal p表示色2 As Color, ByVal p表示位置2 As Integer, ByVal p表示テキスト3 As String, ByVal p表示色3 As Color, ByVal p表示位置3 As Integer, ByVal p内部キー As String)
        _MyAddItem(p表示テキスト1, True, p表示色1, p表示位置1)
        _MyAddItem(p表示テキスト2, True, p表示色2, p表示位置2)
        _MyAddItem(p表示テキスト3, True, p表示色3, p表示位置3)
        Me.内部キー = p内部キー
    End Sub
''' <summary>
''' フィールドに情報を追加する
''' </summary>
Public Sub _MyAddItem(ByVal p表示テキスト As String, ByVal pIs色指定 As Boolean, ByVal p表示色 As Color, ByVal p表示位置 As Integer)
' Is表示テキスト太字, Isプロポーショナルフォント and フォントサイズ are not set here, so each segment added by this class
' keeps False, False and 0.
Dim fai As New ComboTextItem
fai.表示テキスト = p表示テキスト
fai.表示色 = p表示色
fai.Is色指定 = pIs色指定
fai.表示位置 = p表示位置
表示テキスト情報.Add(fai)
End Sub

''' <summary>
''' Returns the selected entry's 内部キー, or an empty string when nothing is selected; DirectCast
''' throws InvalidCastException if the selected item is not a cComboData, so the combo box must hold
''' only this class.
''' </summary>
Public Shared ReadOnly Property _pValue(ByVal combo As ComboBox) As String
Get
If combo.SelectedItem Is Nothing Then
	Return ""
End If
Return DirectCast(combo.SelectedItem, cComboData).内部キー
End Get
End Property

''' <summary>
''' One segment of an entry; as a structure it is copied by value, so changing a ComboTextItem read
''' out of 表示テキスト情報 does not change the stored one.
''' </summary>
Public Structure ComboTextItem
Public 表示テキスト As String
''' <summary>
''' false時は黒文字
''' </summary>
Public Is色指定 As Boolean
Public 表示色 As Color

''' <summary>
''' 文字の開始位置
''' </summary>
Public 表示位置 As Integer
Public Is表示テキスト太字 As Boolean
''' <summary>
''' プロポーショナルフォントで表示
''' </summary>
Public Isプロポーショナルフォント As Boolean

Public フォントサイズ As Integer

End Structure
End Class
