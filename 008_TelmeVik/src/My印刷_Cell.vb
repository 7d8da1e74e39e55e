' A PictureBox subclass that holds the settings of one printable cell: its kind (frame, line,
' circle, image or none), up to three text strings, font name, size and decoration, colors,
' alignment, copy count and flags. Many setters store the value and then call Refresh so the
' control repaints, while the Paint handler in this class is empty. Layout is reset on InitLayout
' and on every size change to no border, a fully transparent background and no AutoSize. ToString
' builds a one-line summary of name, tag, kind, text, bounds and either the font size or a
' not-printed mark.
Imports System.ComponentModel

Public Class My印刷_Cell
    Inherits System.Windows.Forms.PictureBox


#Region "●内部変数の Overrides void OnPaint new "
    Private Sub My印刷_Cell_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint

    End Sub
    ''' <summary>
    ''' Re-applies the fixed look after each resize, so a size change cannot leave AutoSize or a
    ''' border switched on.
    ''' </summary>
    Private Sub My印刷_Cell_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        myInitLayout()
    End Sub

    ''' <summary>
    ''' The base layout runs first, so the cell's own settings are applied last and take precedence.
    ''' </summary>
    Protected Overrides Sub InitLayout()
        MyBase.InitLayout()
        myInitLayout()
    End Sub
    Protected Friend Sub myInitLayout()
        Me.BorderStyle = BorderStyle.None
        ' An alpha of 0 makes the background fully transparent, so whatever lies behind the cell
        ' shows through.
        Me.BackColor = System.Drawing.Color.FromArgb(0, 0, 0, 0) 'Transparent
        Me.AutoSize = False
    End Sub
#End Region

#Region "●定数定義"
    ''' <summary>
    ''' The values fall into ranges: 0–5 framed, 10 no frame, 100–102 vertical lines, 110–112
    ''' horizontal lines, 200 circle and 210–211 images. An integer cast into a gap, such as 50,
    ''' gives an unnamed value.
    ''' </summary>
    Public Enum enum印刷Cell_タイプ
        枠あり_極細 = 0
        枠あり_細線 = 1
        枠あり_太線 = 2
        枠あり_斜線付き_極細 = 3
        枠あり_斜線付き_細線 = 4
        枠あり_斜線付き_太線 = 5
        枠なし = 10
        直線_たて_極細 = 100
        直線_たて_細線 = 101
        直線_たて_太線 = 102
        直線_よこ_極細 = 110
        直線_よこ_細線 = 111
        直線_よこ_太線 = 112
        円_太線 = 200
        イメージ_実寸 = 210
        イメージ_伸縮あり = 211
    End Enum

    ''' <summary>
    ''' Each value equals its point size. Sizes such as 13, 15 and 17–19 have no name.
    ''' </summary>
    Enum enumフォントサイズ As Integer
        最小 = 5
        極々小 = 6
        極小 = 7
        小 = 8
        デフォルトis9 = 9
        やや大 = 10
        大 = 11
        かなり大 = 12
        極大 = 14
        極々大 = 16
        最大 = 20
    End Enum
    ''' <summary>
    ''' Each value from 4 to 7 is the bold form of the value 4 lower; for example 5 is 1 plus bold.
    ''' </summary>
    Enum enumフォント飾り付き As Integer
        通常 = 0
        アンダーライン_細線_付き = 1
        アンダーライン_太線_付き = 2
        円_細線_囲み = 3

        太字 = 4
        太字_アンダーライン_細線_付き = 5
        太字_アンダーライン_太線_付き = 6
        太字_円_細線_囲み = 7
    End Enum

#End Region


#Region "●変数ダグラス"

    ''' <summary>
    ''' Shadows rather than Overrides, so a call through an Object or Control reference uses the
    ''' base ToString. Example: Name "c1", Tag "x", Left 10, Top 20, Width 100, Height 30 gives "c1
    ''' Tag&lt;x&gt;【枠あり_細線】c1 (10,20)-(110,50) (w100,h30) デフォルトis9ポ". The font part is the enum
    ''' name, not the number.
    ''' </summary>
    Public Shadows Function ToString() As String
        Return "" & Me.Name _
         & " Tag<" & CType(Me.Tag, String) & ">" & "【" _
         & __印刷Cell_タイプ.ToString _
         & "】" & _
         _文字列1 _
         & " (" & CType(Me.Left, String) & "," & CType(Me.Top, String) _
         & ")-(" & CType(Me.Left + Me.Width, String) & "," & CType(Me.Top + Me.Height, String) _
         & ") (w" & CType(Me.Width, String) & ",h" & CType(Me.Height, String) & ") " _
         & CType(IIf(_Is印刷しない, "●非印字●", _フォントサイズ.ToString & "ポ"), String)
    End Function

    Public Property __印刷Cell_タイプ() As enum印刷Cell_タイプ
        Set(ByVal Value As enum印刷Cell_タイプ)
            m印刷Cell_タイプ = Value
            Me.Refresh()
        End Set
        Get
            Return m印刷Cell_タイプ
        End Get
    End Property
    Private m印刷Cell_タイプ As My印刷_Cell.enum印刷Cell_タイプ = My印刷_Cell.enum印刷Cell_タイプ.枠あり_細線

    Public Property _Is印刷しない() As Boolean
        Get
            Return Me.mIs印刷しない
        End Get
        Set(ByVal Value As Boolean)
            Me.mIs印刷しない = Value
        End Set
    End Property
    Private mIs印刷しない As Boolean = False

    Public Property _イメージ_データ() As Image
        Set(ByVal Value As Image)
            ' The image is stored only when the kind is one of the two image kinds. Otherwise the
            ' value is silently dropped, so set the kind before the image.
            If CType(__印刷Cell_タイプ, Integer) = enum印刷Cell_タイプ.イメージ_伸縮あり _
                OrElse CType(__印刷Cell_タイプ, Integer) = enum印刷Cell_タイプ.イメージ_実寸 Then
                Me.mイメージ_データ = Value
            End If
        End Set
        Get
            Return Me.mイメージ_データ
        End Get
    End Property
    Private mイメージ_データ As Image
    Public Property _文字列1() As String
        Set(ByVal Value As String)
            Me.m文字列1 = Value
            Me.Refresh()
        End Set
        Get
            ' Only Nothing falls back to Name. Setting "" keeps an empty text, and setting Nothing
            ' brings back the Name fallback.
            Return If(Me.m文字列1, Me.Name)
        End Get
    End Property
    ''' <summary>
    ''' Until a value is set, this text follows the cell's current Name.
    ''' </summary>
    Private m文字列1 As String = Nothing '  ##\\直接バインドさせよう（初期値は名前にしとく）！
    Public Property _文字列2() As String
        Set(ByVal Value As String)
            Me.m文字列2 = Value
            Me.Refresh()
        End Set
        Get
            Return Me.m文字列2
        End Get
    End Property
    Private m文字列2 As String = ""

    Public Property _文字列3() As String
        Set(ByVal Value As String)
            Me.m文字列3 = Value
            Me.Refresh()
        End Set
        Get
            Return Me.m文字列3
        End Get
    End Property
    Private m文字列3 As String = ""

    ''' <summary>
    ''' Unlike most setters here, this one does not repaint the cell.
    ''' </summary>
    Public Property _Is墨消し印刷() As en.印刷_セキュリティ考慮
        Get
            Return Me.mIs墨消し印刷
        End Get
        Set(ByVal Value As en.印刷_セキュリティ考慮)
            Me.mIs墨消し印刷 = Value
        End Set
    End Property
    Private mIs墨消し印刷 As en.印刷_セキュリティ考慮 = en.印刷_セキュリティ考慮.考慮しない

    Public Property _文字列の上下マージン調整() As en.印刷セル_テキスト印刷位置
        Get
            Return Me.m文字列のたて方向調整
        End Get
        Set(ByVal Value As en.印刷セル_テキスト印刷位置)
            ' The vertical setting shares its enum with the horizontal one. The left and right
            ' values are ignored here without error, and the old value is kept.
            If Value = en.印刷セル_テキスト印刷位置.左寄せ _
                OrElse Value = en.印刷セル_テキスト印刷位置.右寄せ Then
            Else
                Me.m文字列のたて方向調整 = Value
                Me.Refresh()
            End If

        End Set
    End Property
    Private m文字列のたて方向調整 As en.印刷セル_テキスト印刷位置 = en.印刷セル_テキスト印刷位置.センター

    Public Property _文字列の左右マージン調整() As en.印刷セル_テキスト印刷位置
        Get
            Return Me.m文字列のよこ方向調整
        End Get
        Set(ByVal Value As en.印刷セル_テキスト印刷位置)
            ' Mirrors the vertical setter: the top and bottom values are ignored, and the old
            ' horizontal value stays.
            If Value = en.印刷セル_テキスト印刷位置.上寄せ _
                OrElse Value = en.印刷セル_テキスト印刷位置.下寄せ Then
            Else
                Me.m文字列のよこ方向調整 = Value
                Me.Refresh()
            End If
        End Set
    End Property
    Private m文字列のよこ方向調整 As en.印刷セル_テキスト印刷位置 = en.印刷セル_テキスト印刷位置.左寄せ

    Public Property _フォント名() As String
        Get
            Return Me.mフォント名
        End Get
        Set(ByVal Value As String)
            Me.mフォント名 = Value
            Me.Refresh()
        End Set
    End Property
    Private mフォント名 As String = "ＭＳ ゴシック"

    Public Property _フォントサイズ() As My印刷_Cell.enumフォントサイズ
        Get
            Return Me.mフォントサイズ
        End Get
        Set(ByVal Value As My印刷_Cell.enumフォントサイズ)
            Me.mフォントサイズ = Value
            Me.Refresh()
        End Set
    End Property
    Private mフォントサイズ As My印刷_Cell.enumフォントサイズ = My印刷_Cell.enumフォントサイズ.デフォルトis9

    Public Property _フォント飾り付き() As My印刷_Cell.enumフォント飾り付き
        Get
            Return Me.mIsフォント飾り付き
        End Get
        Set(ByVal Value As My印刷_Cell.enumフォント飾り付き)
            Me.mIsフォント飾り付き = Value
            Me.Refresh()
        End Set
    End Property
    Private mIsフォント飾り付き As My印刷_Cell.enumフォント飾り付き = My印刷_Cell.enumフォント飾り付き.通常


    Public Property _文字色() As System.Drawing.Color
        Get
            Return Me.m文字色
        End Get
        Set(ByVal Value As System.Drawing.Color)
            Me.m文字色 = Value
            Me.Refresh()
        End Set
    End Property
    Private m文字色 As System.Drawing.Color = System.Drawing.Color.Black

    Public Property _背景色() As System.Drawing.Color
        Get
            Return Me.m背景色
        End Get
        Set(ByVal Value As System.Drawing.Color)
            Me.m背景色 = Value
            Me.Refresh()
        End Set
    End Property
    Private m背景色 As System.Drawing.Color = System.Drawing.Color.White

    Public Property _部数() As Integer
        Get
            Return Me.m部数
        End Get
        Set(ByVal Value As Integer)
            Me.m部数 = Value
        End Set
    End Property
    ''' <summary>
    ''' Starts at 0, and the setter accepts any integer without checking it.
    ''' </summary>
    Private m部数 As Integer = 0

    Public Property _Is文字列_固定() As Boolean
        Get
            Return Me.mIs文字列変更不可
        End Get
        Set(ByVal Value As Boolean)
            Me.mIs文字列変更不可 = Value
        End Set
    End Property
    Private mIs文字列変更不可 As Boolean


    Public ReadOnly Property _r左マージン調整() As Integer
        Get
            ' Returns -4 only when the text is right-aligned and 0 in every other case; this value
            ' is derived and cannot be set.
            Return CInt(IIf(_文字列の左右マージン調整 = en.印刷セル_テキスト印刷位置.右寄せ, -4, 0))
        End Get
    End Property

    Public ReadOnly Property _r上マージン調整() As Integer
        Get
            ' Returns 4 only when the text is top-aligned and 0 otherwise, mirroring the
            ' horizontal offset above.
            Return CInt(IIf(_文字列の上下マージン調整 = en.印刷セル_テキスト印刷位置.上寄せ, 4, 0))
        End Get
    End Property
#End Region

End Class
