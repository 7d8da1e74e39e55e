''' <summary>
''' Draws a vital-sign chart on PictureBox1 each time it paints, for six kinds of series: pulse,
''' respiration, blood pressure, temperature, oxygen and weight. Each series has its own scale
''' range, reference band, colors and label position, kept in paired fields and properties. The data
''' is a list of グラフ_パラメータ filled through Add or Items. drawGraph splits the box into a chart area
''' between left and right label margins, with a comment band below it. It then runs the drawing
''' steps in a fixed order so later layers sit on top: comment band, background and labels,
''' blood-pressure area, white grid lines, line series, then the first item's comments. Properties
''' are read at every paint, so a change shows on the next Refresh.
''' </summary>
Public Class Myバイタル_折れ線_面グラフ

    Public Sub New()
        MyBase.New()

        'この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        'InitializeComponent() 呼び出しの後で初期化処理を追加してください。

    End Sub

    ''' <summary>
    ''' drawコメント reads up to this many comment entries from the first item; columns past the end of
    ''' that item's コメント array get no comment.
    ''' </summary>
    Private m列数 As Integer = 6
    ''' <summary>
    ''' Number of columns across the chart. The column width, the grid and comment separators and
    ''' the point x positions all divide by it, so it has to be at least 1.
    ''' </summary>
    Property _My列数() As Integer
        Get
            Return m列数
        End Get
        Set(ByVal Value As Integer)
            m列数 = Value
        End Set
    End Property
    ''' <summary>
    ''' Pixel width of one column: the control Width minus both label margins, divided by the column
    ''' count and rounded by CInt. Example: Width 400, margins 40 and 55, 6 columns gives 305 / 6 =
    ''' 50.83, so 51. Points and comments are placed by this value, while the grid lines use the
    ''' chart area computed from PictureBox1.
    ''' </summary>
    ReadOnly Property _My列幅() As Integer
        Get
            Return CInt((Width - _My右側_メモリ幅 - _My左側_メモリ幅) / _My列数)
        End Get
    End Property
    ''' <summary>
    ''' Number of tick intervals on the vertical axis. Labels are drawn at ticks 0 through this
    ''' value (9 labels with the default 8), and white grid lines at the inner ticks 1 through 7.
    ''' </summary>
    Private m目盛_きざみ数 As Integer = 8
    Property _My目盛_きざみ数() As Integer
        Get
            Return m目盛_きざみ数
        End Get
        Set(ByVal Value As Integer)
            m目盛_きざみ数 = Value
        End Set
    End Property

    Private m脈拍_グラフ_線色 As Color = Color.FromArgb(200, 191, 109)
    Property _My脈拍_グラフ_線色() As Color
        Get
            Return m脈拍_グラフ_線色
        End Get
        Set(ByVal Value As Color)
            m脈拍_グラフ_線色 = Value
        End Set
    End Property
    Private m脈拍_目盛_表示色 As Color = Color.FromArgb(210, 201, 119)
    Property _My脈拍_目盛_表示色() As Color
        Get
            Return m脈拍_目盛_表示色
        End Get
        Set(ByVal Value As Color)
            m脈拍_目盛_表示色 = Value
        End Set
    End Property
    ''' <summary>   1:左寄り 右寄りは マイナス値 </summary>
    Private m脈拍_目盛_表示位置 As Integer = 1
    ''' <summary>
    ''' A value of 0 or more is an absolute x from the left edge. A negative value is added to the
    ''' chart's right edge plus the right margin. Example: with the chart ending at x2 = 343 and a
    ''' 55 px margin, -60 puts the respiration labels at 338 and -38 puts the blood-pressure labels
    ''' at 360.
    ''' </summary>
    Property _My脈拍_目盛_表示位置() As Integer
        Get
            Return m脈拍_目盛_表示位置
        End Get
        Set(ByVal Value As Integer)
            m脈拍_目盛_表示位置 = Value
        End Set
    End Property
    ''' <summary>
    ''' The 目盛 highest and lowest values map to the top and bottom of the chart area, both for the
    ''' axis labels and for plotting. The highest must exceed the lowest, or the vertical ratio
    ''' divides by zero.
    ''' </summary>
    Private m脈拍_目盛_最高数値 As Double = 110
    Property _My脈拍_目盛_最高数値() As Double
        Get
            Return m脈拍_目盛_最高数値
        End Get
        Set(ByVal Value As Double)
            m脈拍_目盛_最高数値 = Value
        End Set
    End Property
    Private m脈拍_目盛_最低数値 As Double = 30
    Property _My脈拍_目盛_最低数値() As Double
        Get
            Return m脈拍_目盛_最低数値
        End Get
        Set(ByVal Value As Double)
            m脈拍_目盛_最低数値 = Value
        End Set
    End Property
    ''' <summary>
    ''' The 基準 upper and lower values bound the lighter band drawn behind the chart when Items holds
    ''' exactly one item of this series. draw背景と目盛 first clamps them into the scale range.
    ''' </summary>
    Private m脈拍_基準_上限数値 As Double = 68
    Property _My脈拍_基準_上限数値() As Double
        Get
            Return m脈拍_基準_上限数値
        End Get
        Set(ByVal Value As Double)
            m脈拍_基準_上限数値 = Value
        End Set
    End Property
    Private m脈拍_基準_下限数値 As Double = 60
    Property _My脈拍_基準_下限数値() As Double
        Get
            Return m脈拍_基準_下限数値
        End Get
        Set(ByVal Value As Double)
            m脈拍_基準_下限数値 = Value
        End Set
    End Property

    Private m呼吸_グラフ_線色 As Color = Color.FromArgb(170, 202, 102)
    Property _My呼吸_グラフ_線色() As Color
        Get
            Return m呼吸_グラフ_線色
        End Get
        Set(ByVal Value As Color)
            m呼吸_グラフ_線色 = Value
        End Set
    End Property
    Private m呼吸_目盛_表示色 As Color = Color.FromArgb(170, 202, 102)
    Property _My呼吸_目盛_表示色() As Color
        Get
            Return m呼吸_目盛_表示色
        End Get
        Set(ByVal Value As Color)
            m呼吸_目盛_表示色 = Value
        End Set
    End Property
    ''' <summary>   1:左寄り 右寄りは マイナス値 </summary>
    Private m呼吸_目盛_表示位置 As Integer = -60
    Property _My呼吸_目盛_表示位置() As Integer
        Get
            Return m呼吸_目盛_表示位置
        End Get
        Set(ByVal Value As Integer)
            m呼吸_目盛_表示位置 = Value
        End Set
    End Property
    Private m呼吸_目盛_最高数値 As Double = 30
    Property _My呼吸_目盛_最高数値() As Double
        Get
            Return m呼吸_目盛_最高数値
        End Get
        Set(ByVal Value As Double)
            m呼吸_目盛_最高数値 = Value
        End Set
    End Property
    Private m呼吸_目盛_最低数値 As Double = 6
    Property _My呼吸_目盛_最低数値() As Double
        Get
            Return m呼吸_目盛_最低数値
        End Get
        Set(ByVal Value As Double)
            m呼吸_目盛_最低数値 = Value
        End Set
    End Property
    Private m呼吸_基準_上限数値 As Double = 20
    Property _My呼吸_基準_上限数値() As Double
        Get
            Return m呼吸_基準_上限数値
        End Get
        Set(ByVal Value As Double)
            m呼吸_基準_上限数値 = Value
        End Set
    End Property
    Private m呼吸_基準_下限数値 As Double = 16
    Property _My呼吸_基準_下限数値() As Double
        Get
            Return m呼吸_基準_下限数値
        End Get
        Set(ByVal Value As Double)
            m呼吸_基準_下限数値 = Value
        End Set
    End Property

    ''' <summary>
    ''' Blood pressure is drawn as a filled band. The 面 color fills the polygon between the high and
    ''' low readings, and this 枠 color draws its upper and lower outlines.
    ''' </summary>
    Private m血圧_グラフ_枠色 As Color = Color.FromArgb(146, 176, 214)
    Property _My血圧_グラフ_枠色() As Color
        Get
            Return m血圧_グラフ_枠色
        End Get
        Set(ByVal Value As Color)
            m血圧_グラフ_枠色 = Value
        End Set
    End Property
    Private m血圧_グラフ_面色 As Color = Color.FromArgb(204, 219, 236)
    Property _My血圧_グラフ_面色() As Color
        Get
            Return m血圧_グラフ_面色
        End Get
        Set(ByVal Value As Color)
            m血圧_グラフ_面色 = Value
        End Set
    End Property
    Private m血圧_目盛_表示色 As Color = Color.FromArgb(184, 204, 228)
    Property _My血圧_目盛_表示色() As Color
        Get
            Return m血圧_目盛_表示色
        End Get
        Set(ByVal Value As Color)
            m血圧_目盛_表示色 = Value
        End Set
    End Property
    ''' <summary>   1:左寄り 右寄りは マイナス値 </summary>
    Private m血圧_目盛_表示位置 As Integer = -38
    Property _My血圧_目盛_表示位置() As Integer
        Get
            Return m血圧_目盛_表示位置
        End Get
        Set(ByVal Value As Integer)
            m血圧_目盛_表示位置 = Value
        End Set
    End Property
    ''' <summary>
    ''' With the default 0 to 200 range and 8 ticks, the labels step by 25, which fits the
    ''' three-character label slot.
    ''' </summary>
    Private m血圧_目盛_最高数値 As Double = 200
    Property _My血圧_目盛_最高数値() As Double
        Get
            Return m血圧_目盛_最高数値
        End Get
        Set(ByVal Value As Double)
            m血圧_目盛_最高数値 = Value
        End Set
    End Property
    Private m血圧_目盛_最低数値 As Double = 0
    Property _My血圧_目盛_最低数値() As Double
        Get
            Return m血圧_目盛_最低数値
        End Get
        Set(ByVal Value As Double)
            m血圧_目盛_最低数値 = Value
        End Set
    End Property
    Private m血圧_基準_上限数値 As Double = 140
    Property _My血圧_基準_上限数値() As Double
        Get
            Return m血圧_基準_上限数値
        End Get
        Set(ByVal Value As Double)
            m血圧_基準_上限数値 = Value
        End Set
    End Property
    Private m血圧_基準_下限数値 As Double = 90
    Property _My血圧_基準_下限数値() As Double
        Get
            Return m血圧_基準_下限数値
        End Get
        Set(ByVal Value As Double)
            m血圧_基準_下限数値 = Value
        End Set
    End Property

    Private m体温_グラフ_線色 As Color = Color.FromArgb(181, 166, 200)
    Property _My体温_グラフ_線色() As Color
        Get
            Return m体温_グラフ_線色
        End Get
        Set(ByVal Value As Color)
            m体温_グラフ_線色 = Value
        End Set
    End Property
    Private m体温_目盛_表示色 As Color = Color.FromArgb(204, 193, 217)
    Property _My体温_目盛_表示色() As Color
        Get
            Return m体温_目盛_表示色
        End Get
        Set(ByVal Value As Color)
            m体温_目盛_表示色 = Value
        End Set
    End Property
    ''' <summary>   1:左寄り 右寄りは マイナス値 </summary>
    Private m体温_目盛_表示位置 As Integer = 20
    Property _My体温_目盛_表示位置() As Integer
        Get
            Return m体温_目盛_表示位置
        End Get
        Set(ByVal Value As Integer)
            m体温_目盛_表示位置 = Value
        End Set
    End Property
    Private m体温_目盛_最高数値 As Double = 41
    Property _My体温_目盛_最高数値() As Double
        Get
            Return m体温_目盛_最高数値
        End Get
        Set(ByVal Value As Double)
            m体温_目盛_最高数値 = Value
        End Set
    End Property
    Private m体温_目盛_最低数値 As Double = 33
    Property _My体温_目盛_最低数値() As Double
        Get
            Return m体温_目盛_最低数値
        End Get
        Set(ByVal Value As Double)
            m体温_目盛_最低数値 = Value
        End Set
    End Property
    Private m体温_基準_上限数値 As Double = 37
    Property _My体温_基準_上限数値() As Double
        Get
            Return m体温_基準_上限数値
        End Get
        Set(ByVal Value As Double)
            m体温_基準_上限数値 = Value
        End Set
    End Property
    Private m体温_基準_下限数値 As Double = 36
    Property _My体温_基準_下限数値() As Double
        Get
            Return m体温_基準_下限数値
        End Get
        Set(ByVal Value As Double)
            m体温_基準_下限数値 = Value
        End Set
    End Property

    Private m酸素_グラフ_線色 As Color = Color.FromArgb(229, 185, 183)
    Property _My酸素_グラフ_線色() As Color
        Get
            Return m酸素_グラフ_線色
        End Get
        Set(ByVal Value As Color)
            m酸素_グラフ_線色 = Value
        End Set
    End Property
    Private m酸素_目盛_表示色 As Color = Color.FromArgb(229, 185, 183)
    Property _My酸素_目盛_表示色() As Color
        Get
            Return m酸素_目盛_表示色
        End Get
        Set(ByVal Value As Color)
            m酸素_目盛_表示色 = Value
        End Set
    End Property
    ''' <summary>   1:左寄り 右寄りは マイナス値 </summary>
    Private m酸素_目盛_表示位置 As Integer = -18
    Property _My酸素_目盛_表示位置() As Integer
        Get
            Return m酸素_目盛_表示位置
        End Get
        Set(ByVal Value As Integer)
            m酸素_目盛_表示位置 = Value
        End Set
    End Property
    Private m酸素_目盛_最高数値 As Double = 100
    Property _My酸素_目盛_最高数値() As Double
        Get
            Return m酸素_目盛_最高数値
        End Get
        Set(ByVal Value As Double)
            m酸素_目盛_最高数値 = Value
        End Set
    End Property
    Private m酸素_目盛_最低数値 As Double = 84
    Property _My酸素_目盛_最低数値() As Double
        Get
            Return m酸素_目盛_最低数値
        End Get
        Set(ByVal Value As Double)
            m酸素_目盛_最低数値 = Value
        End Set
    End Property
    Private m酸素_基準_上限数値 As Double = 99
    Property _My酸素_基準_上限数値() As Double
        Get
            Return m酸素_基準_上限数値
        End Get
        Set(ByVal Value As Double)
            m酸素_基準_上限数値 = Value
        End Set
    End Property
    Private m酸素_基準_下限数値 As Double = 96
    Property _My酸素_基準_下限数値() As Double
        Get
            Return m酸素_基準_下限数値
        End Get
        Set(ByVal Value As Double)
            m酸素_基準_下限数値 = Value
        End Set
    End Property

    Private m体重_グラフ_線色 As Color = Color.FromArgb(181, 166, 200)
    Property _My体重_グラフ_線色() As Color
        Get
            Return m体重_グラフ_線色
        End Get
        Set(ByVal Value As Color)
            m体重_グラフ_線色 = Value
        End Set
    End Property
    Private m体重_目盛_表示色 As Color = Color.FromArgb(204, 193, 217)
    Property _My体重_目盛_表示色() As Color
        Get
            Return m体重_目盛_表示色
        End Get
        Set(ByVal Value As Color)
            m体重_目盛_表示色 = Value
        End Set
    End Property
    ''' <summary>   1:左寄り 右寄りは マイナス値 </summary>
    Private m体重_目盛_表示位置 As Integer = 40
    Property _My体重_目盛_表示位置() As Integer
        Get
            Return m体重_目盛_表示位置
        End Get
        Set(ByVal Value As Integer)
            m体重_目盛_表示位置 = Value
        End Set
    End Property
    Private m体重_目盛_最高数値 As Double = 110
    Property _My体重_目盛_最高数値() As Double
        Get
            Return m体重_目盛_最高数値
        End Get
        Set(ByVal Value As Double)
            m体重_目盛_最高数値 = Value
        End Set
    End Property
    Private m体重_目盛_最低数値 As Double = 30
    Property _My体重_目盛_最低数値() As Double
        Get
            Return m体重_目盛_最低数値
        End Get
        Set(ByVal Value As Double)
            m体重_目盛_最低数値 = Value
        End Set
    End Property
    ''' <summary>
    ''' Equal to the scale range, so a single weight item gets a reference band covering the whole
    ''' chart height.
    ''' </summary>
    Private m体重_基準_上限数値 As Double = 110
    Property _My体重_基準_上限数値() As Double
        Get
            Return m体重_基準_上限数値
        End Get
        Set(ByVal Value As Double)
            m体重_基準_上限数値 = Value
        End Set
    End Property
    Private m体重_基準_下限数値 As Double = 30
    Property _My体重_基準_下限数値() As Double
        Get
            Return m体重_基準_下限数値
        End Get
        Set(ByVal Value As Double)
            m体重_基準_下限数値 = Value
        End Set
    End Property

    ''' <summary>
    ''' Height in pixels of the comment band under the chart. drawGraph subtracts it from the bottom
    ''' to find where the chart area ends.
    ''' </summary>
    Private mコメント_高さ As Integer = 84
    Property _Myコメント_高さ() As Integer
        Get
            Return mコメント_高さ
        End Get
        Set(ByVal Value As Integer)
            mコメント_高さ = Value
        End Set
    End Property

    ''' <summary>
    ''' Left and right margins reserved for the axis labels. drawGraph places the chart between
    ''' them, and negative label positions are measured from the right margin's outer edge.
    ''' </summary>
    Private m左側_メモリ幅 As Integer = 40
    Property _My左側_メモリ幅() As Integer
        Get
            Return m左側_メモリ幅
        End Get
        Set(ByVal Value As Integer)
            m左側_メモリ幅 = Value
        End Set
    End Property
    Private m右側_メモリ幅 As Integer = 55
    Property _My右側_メモリ幅() As Integer
        Get
            Return m右側_メモリ幅
        End Get
        Set(ByVal Value As Integer)
            m右側_メモリ幅 = Value
        End Set
    End Property

    ''' <summary>
    ''' Series kinds, in the same order as the label arrays in draw背景と目盛. An item whose グラフ種類 is
    ''' never set keeps 脈拍 and is drawn with the pulse scale and color. 血圧_面グラフ items go to
    ''' draw面グラフ; all other kinds go to draw折れ線グラフ.
    ''' </summary>
    Public Enum enグラフ_タイプ
        脈拍_折れ線グラフ
        呼吸_折れ線グラフ
        血圧_面グラフ
        体温_折れ線グラフ
        酸素_折れ線グラフ
        体重_折れ線グラフ
    End Enum
    ''' <summary>
    ''' One series to plot: one value per column, low blood-pressure values in 数値_血圧_低, and one
    ''' comment per column. Only the first item's comments are shown.
    ''' </summary>
    Public Class グラフ_パラメータ
        Public グラフ種類 As enグラフ_タイプ
        Public 数値() As Double
        Public 数値_血圧_低() As Double
        Public コメント() As String
        Public 色 As Color
        ''' <summary>
        ''' ReDim takes the upper bound, so an argument of n gives all three arrays n + 1 entries
        ''' and keeps them the same length.
        ''' </summary>
        Public Sub New(ByVal i数値Index As Integer)
            ReDim 数値(i数値Index)
            ReDim 数値_血圧_低(i数値Index)
            ReDim コメント(i数値Index)
        End Sub
        ''' <summary>
        ''' Private, so no instance can be created without its arrays.
        ''' </summary>
        Private Sub New()
        End Sub
    End Class
    Private mグラフ_パラメータ As List(Of グラフ_パラメータ)
    ''' <summary>
    ''' Returns Nothing while fc._Isデザインモード() is True. Otherwise it creates an empty list on first
    ''' read, so callers outside that mode never see Nothing. The setter ignores Nothing and stores
    ''' the given list itself.
    ''' </summary>
    Property Items() As List(Of グラフ_パラメータ)
        Get
            If fc._Isデザインモード() Then Return Nothing
            If mグラフ_パラメータ Is Nothing Then Clear()
            Return mグラフ_パラメータ
        End Get
        Set(ByVal value As List(Of グラフ_パラメータ))
            If value Is Nothing Then Return
            If mグラフ_パラメータ Is Nothing Then Clear()
            mグラフ_パラメータ = value
        End Set
    End Property

    ''' <summary>
    ''' Builds one グラフ_パラメータ from string arrays, converting each value with CDbl, which throws for
    ''' text that is not a number. iコメント, and i数値_血圧_低 when passed, need at least as many entries as
    ''' i数値 because they are read at the same indexes.
    ''' </summary>
    Public Overloads Sub Add(ByVal iグラフ種類() As enグラフ_タイプ, ByVal i数値() As String, ByVal iコメント() As String, ByVal i色 As Color, Optional ByVal i数値_血圧_低() As String = Nothing)
        Dim wData As New グラフ_パラメータ(i数値.Length - 1)
        For wIndex As Integer = 0 To i数値.Length - 1
            wData.数値(wIndex) = CDbl(i数値(wIndex))
            wData.コメント(wIndex) = iコメント(wIndex)
            wData.色 = i色
            ' Without low values, the 数値_血圧_低 entries stay 0.
            If i数値_血圧_低 IsNot Nothing Then
                wData.数値_血圧_低(wIndex) = CDbl(i数値_血圧_低(wIndex))
            End If
        Next
        If Items Is Nothing Then Items = New List(Of グラフ_パラメータ)
        Items.Add(wData)
    End Sub
    ''' <summary>
    ''' Replaces the list rather than emptying it, so a list handed in through Items is left as it
    ''' was.
    ''' </summary>
    Public Overloads Sub Clear()
        mグラフ_パラメータ = New List(Of グラフ_パラメータ)
    End Sub

    ''' <summary>
    ''' Forwards to PictureBox1.BackColor and reports White before PictureBox1 exists.
    ''' </summary>
    Property _MyBackColor() As Color
        Get
            If PictureBox1 Is Nothing Then Return Color.White
            Return PictureBox1.BackColor
        End Get
        Set(ByVal value As Color)
            If PictureBox1 Is Nothing Then Return
            PictureBox1.BackColor = value
        End Set
    End Property

    ''' <summary>
    ''' Repaints only PictureBox1, whose Paint handler redraws the whole chart from the current
    ''' properties and Items.
    ''' </summary>
    Public Overrides Sub Refresh()
        PictureBox1.Refresh()
    End Sub

    Private Sub PictureBox1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox1.Paint
        drawGraph(e.Graphics)
    End Sub
    ''' <summary>
    ''' Computes the layout from PictureBox1's size and runs the layers in order. Example: a 400 x
    ''' 300 box gives a chart from x 41 to 343 and y 0 to 215, and a comment band from y 215 to 299.
    ''' </summary>
    Private Sub drawGraph(ByVal g As Graphics)
        '背景と目盛り
        Dim xGrid1 As Integer
        Dim xGrid2 As Integer
        Dim xGrid_コメント As Integer
        ' xBf is a 1 px left inset and yBf means no top inset. xAt and yAt are the last usable
        ' pixel on each axis.
        Dim xBf As Integer = 1
        Dim xAt As Integer = PictureBox1.Width - xBf - 1
        Dim yBf As Integer = 0
        Dim yAt As Integer = PictureBox1.Height - yBf - 1
        Dim xLeft数 As Integer = _My左側_メモリ幅 : xGrid1 = xBf + xLeft数
        Dim xRight数 As Integer = _My右側_メモリ幅 : xGrid2 = xAt - xRight数
        Dim yComment As Integer = _Myコメント_高さ : xGrid_コメント = yAt - yComment
        ' Order matters. The area graph is drawn before the grid lines so the lines stay visible
        ' over it, and the line series come after so their markers sit on top.
        draw背景のコメント境界線(g, xGrid1, xGrid_コメント, xGrid2, yAt)
        draw背景と目盛(g, xGrid1, yBf, xGrid2, xGrid_コメント)
        draw面グラフ(g, xGrid1, yBf, xGrid2, xGrid_コメント)
        draw背景の目盛線(g, xGrid1, yBf, xGrid2, xGrid_コメント)
        draw折れ線グラフ(g, xGrid1, yBf, xGrid2, xGrid_コメント)
        drawコメント(g, xGrid1, xGrid_コメント, xGrid2, yAt)
    End Sub
    ''' <summary>
    ''' Fills the chart background and writes axis labels for all six series at every tick. When
    ''' exactly one item is present, it also adds a lighter band for that series' reference range.
    ''' </summary>
    Private Sub draw背景と目盛(ByVal g As Graphics, ByVal x1 As Integer, ByVal y1 As Integer, ByVal x2 As Integer, ByVal y2 As Integer)
        If x1 >= x2 AndAlso y1 >= y2 Then Return
        ' Nothing is drawn unless the chart area is at least 100 px wide and 100 px tall.
        If x2 - x1 < 100 OrElse y2 - y1 < 100 Then Return
        Dim i背景際色 As Integer = 235
        Dim i目盛り下げ幅 As Integer = 15
        Dim cl外枠 As Color = Color.FromArgb(i背景際色, i背景際色, i背景際色)
        ' Paints the full control width across the chart rows in gray 235, covering both label
        ' margins.
        fc.gグラフィック関係.draw四角形_塗りつぶし(g, 0, y1, Width, y2, cl外枠, cl外枠, 1)
        ' A single item darkens the background by 15, so the reference band drawn later in gray
        ' 235 stands out.
        If Items IsNot Nothing AndAlso Items.Count = 1 Then
            i背景際色 = i背景際色 - i目盛り下げ幅
        End If
        Dim cl外枠下 As Color = Color.FromArgb(i背景際色, i背景際色, i背景際色)
        Dim c背景左 As Color = Color.FromArgb(i背景際色 - 35, i背景際色 - 35, i背景際色 - 35)
        Dim c背景右 As Color = Color.FromArgb(i背景際色 - 13, i背景際色 - 13, i背景際色 - 13)

        '-- 背景色
        '-- 目盛り数値(とグラフの垂直範囲数値)
        fc.gグラフィック関係.draw四角形_塗りつぶし(g, x1, y1, x2, y2, c背景左, cl外枠下, 15) '目盛り左右背景

        Dim i種類 As Integer
        Dim str目盛り As String
        Dim i位置 As Integer
        Dim i位置左 As Integer

        ' The four arrays pair each series' label position, color and range by index.
        Dim i_脈拍目盛_表示位置() As Integer = {_My脈拍_目盛_表示位置, _My呼吸_目盛_表示位置, _My血圧_目盛_表示位置, _My体温_目盛_表示位置, _My酸素_目盛_表示位置, _My体重_目盛_表示位置}
        Dim c_脈拍目盛_表示色() As Color = {_My脈拍_目盛_表示色, _My呼吸_目盛_表示色, _My血圧_目盛_表示色, _My体温_目盛_表示色, _My酸素_目盛_表示色, _My体重_目盛_表示色}
        Dim d_脈拍目盛_最低数値() As Double = {_My脈拍_目盛_最低数値, _My呼吸_目盛_最低数値, _My血圧_目盛_最低数値, _My体温_目盛_最低数値, _My酸素_目盛_最低数値, _My体重_目盛_最低数値}
        Dim d_脈拍目盛_最高数値() As Double = {_My脈拍_目盛_最高数値, _My呼吸_目盛_最高数値, _My血圧_目盛_最高数値, _My体温_目盛_最高数値, _My酸素_目盛_最高数値, _My体重_目盛_最高数値}

        For i種類 = 0 To _My目盛_きざみ数
            ' Label y for tick i is the chart bottom minus i steps, raised 4 px so the text sits
            ' above its grid line, and never below 0. Example: y 0 to 215 with 8 ticks puts tick 3
            ' at 215 - 80.625, rounded to 134, so the label goes at 130.
            i位置 = Math.Max(0, -4 + CInt(y2 - (y2 - y1) / _My目盛_きざみ数 * i種類))
            For wIndex As Integer = 0 To i_脈拍目盛_表示位置.Length - 1
                ' The label value is the series minimum plus i equal steps. Pulse 30 to 110 with 8
                ' ticks gives 30, 40, ... 110.
                str目盛り = CStr(d_脈拍目盛_最低数値(wIndex) + (d_脈拍目盛_最高数値(wIndex) - d_脈拍目盛_最低数値(wIndex)) / _My目盛_きざみ数 * i種類)
                i位置左 = i_脈拍目盛_表示位置(wIndex)
                If i位置左 < 0 Then i位置左 = i位置左 + (x2 + _My右側_メモリ幅)
                ' Right with two leading spaces pads the text to three characters and keeps only
                ' the last three characters of longer texts.
                fc.gグラフィック関係.draw文字列(g, i位置左, i位置, Microsoft.VisualBasic.Strings.Right("  " & str目盛り, 3), c_脈拍目盛_表示色(wIndex))
            Next
        Next

        ' The reference band is drawn only for exactly one item; with none or several, the method
        ' ends here.
        If Items Is Nothing OrElse Items.Count <> 1 Then Return
        Dim wData As グラフ_パラメータ = Items(0)

        ' Restores gray 235 for the band.
        i背景際色 = i背景際色 + i目盛り下げ幅
        Dim cl内枠 As Color = Color.FromArgb(i背景際色, i背景際色, i背景際色)

        ' Pulse ranges are the default. Each ElseIf swaps in another series' scale and band
        ' bounds, with the band clamped inside the scale.
        Dim dbl最低数値 As Double = _My脈拍_目盛_最低数値
        Dim dbl最高数値 As Double = _My脈拍_目盛_最高数値
        Dim dbl内枠_下限数値 As Double = Math.Max(_My脈拍_基準_下限数値, dbl最低数値)
        Dim dbl内枠_上限数値 As Double = Math.Min(_My脈拍_基準_上限数値, dbl最高数値)
        If wData.グラフ種類 = enグラフ_タイプ.呼吸_折れ線グラフ Then
            dbl最低数値 = _My呼吸_目盛_最低数値
            dbl最高数値 = _My呼吸_目盛_最高数値
            dbl内枠_下限数値 = Math.Max(_My呼吸_基準_下限数値, dbl最低数値)
            dbl内枠_上限数値 = Math.Min(_My呼吸_基準_上限数値, dbl最高数値)
        ElseIf wData.グラフ種類 = enグラフ_タイプ.体温_折れ線グラフ Then
            dbl最低数値 = _My体温_目盛_最低数値
            dbl最高数値 = _My体温_目盛_最高数値
            dbl内枠_下限数値 = Math.Max(_My体温_基準_下限数値, dbl最低数値)
            dbl内枠_上限数値 = Math.Min(_My体温_基準_上限数値, dbl最高数値)
        ElseIf wData.グラフ種類 = enグラフ_タイプ.酸素_折れ線グラフ Then
            dbl最低数値 = _My酸素_目盛_最低数値
            dbl最高数値 = _My酸素_目盛_最高数値
            dbl内枠_下限数値 = Math.Max(_My酸素_基準_下限数値, dbl最低数値)
            dbl内枠_上限数値 = Math.Min(_My酸素_基準_上限数値, dbl最高数値)
        ElseIf wData.グラフ種類 = enグラフ_タイプ.血圧_面グラフ Then
            dbl最低数値 = _My血圧_目盛_最低数値
            dbl最高数値 = _My血圧_目盛_最高数値
            dbl内枠_下限数値 = Math.Max(_My血圧_基準_下限数値, dbl最低数値)
            dbl内枠_上限数値 = Math.Min(_My血圧_基準_上限数値, dbl最高数値)
        ElseIf wData.グラフ種類 = enグラフ_タイプ.体重_折れ線グラフ Then
            dbl最低数値 = _My体重_目盛_最低数値
            dbl最高数値 = _My体重_目盛_最高数値
            dbl内枠_下限数値 = Math.Max(_My体重_基準_下限数値, dbl最低数値)
            dbl内枠_上限数値 = Math.Min(_My体重_基準_上限数値, dbl最高数値)
        End If
        ' Pixels per unit of value. Example: pulse 30 to 110 over 215 px gives 2.6875, so the band
        ' bounds 68 and 60 map to y 113 and 134.
        Dim dbl単位 As Double = (y2 - y1 - 0) / (dbl最高数値 - dbl最低数値)
        fc.gグラフィック関係.draw四角形_塗りつぶし(g, x1 + 1, y2 - CInt(dbl単位 * (dbl内枠_上限数値 - dbl最低数値)), x2 - 1, y2 - CInt(dbl単位 * (dbl内枠_下限数値 - dbl最低数値)), cl内枠, cl内枠, 1)
    End Sub
    ''' <summary>
    ''' Draws white column separators, plus horizontal lines at the inner ticks.
    ''' </summary>
    Private Sub draw背景の目盛線(ByVal g As Graphics, ByVal x1 As Integer, ByVal y1 As Integer, ByVal x2 As Integer, ByVal y2 As Integer)
        If x1 >= x2 AndAlso y1 >= y2 Then Return
        If x2 - x1 < 100 OrElse y2 - y1 < 100 Then Return
        Dim xGrid As Integer
        Dim i種類 As Integer
        Dim i位置 As Integer
        For i種類 = 1 To _My列数 - 1
            ' Example: (343 - 41) / 6 = 50.33 rounds to 50, so the separators fall at 91, 141, ...
            ' 291.
            xGrid = x1 + CInt((x2 - x1) / _My列数) * i種類
            fc.gグラフィック関係.draw直線(g, xGrid, y1 + 1, xGrid, y2 - 1, Color.White, 1)
        Next
        For i種類 = 1 To _My目盛_きざみ数 - 1
            ' Same tick y as the labels but without their 4 px lift. The bottom and top ticks get
            ' no line.
            i位置 = Math.Max(0, CInt(y2 - (y2 - y1) / _My目盛_きざみ数 * i種類))
            fc.gグラフィック関係.draw直線(g, x1 + 1, i位置, x2 - 1, i位置, Color.White, 1)
        Next
    End Sub
    ''' <summary>
    ''' Fills the comment band in gray 235 from x1 to the right edge and fills the column area with
    ''' grays 200 and 235. It then draws the same white column separators as the chart grid and lays
    ''' a 235 strip just under the band's top edge. There is no minimum-size check here.
    ''' </summary>
    Private Sub draw背景のコメント境界線(ByVal g As Graphics, ByVal x1 As Integer, ByVal y1 As Integer, ByVal x2 As Integer, ByVal y2 As Integer)
        Dim i背景際色 As Integer = 235
        Dim cl外枠 As Color = Color.FromArgb(i背景際色, i背景際色, i背景際色)
        fc.gグラフィック関係.draw四角形_塗りつぶし(g, x1, y1, Width, y2, cl外枠, cl外枠, 1)
        Dim cl外枠下 As Color = Color.FromArgb(i背景際色 - 35, i背景際色 - 35, i背景際色 - 35)
        fc.gグラフィック関係.draw四角形_塗りつぶし(g, x1, y1, x2, y2, cl外枠下, cl外枠, 1)
        Dim xGrid As Integer
        Dim i種類 As Integer
        For i種類 = 1 To _My列数 - 1
            xGrid = x1 + CInt((x2 - x1) / _My列数) * i種類
            fc.gグラフィック関係.draw直線(g, xGrid, y1 + 1, xGrid, y2 - 1, Color.White, 1)
        Next
        fc.gグラフィック関係.draw四角形_塗りつぶし(g, x1, y1 + 1, x2, y1 + 2, cl外枠, cl外枠, 1)

    End Sub
    ''' <summary>
    ''' Wraps each comment of the first item to the column width, measured with the 9 pt font, and
    ''' stacks the lines from the top of the band.
    ''' </summary>
    Private Sub drawコメント(ByVal g As Graphics, ByVal x1 As Integer, ByVal y1 As Integer, ByVal x2 As Integer, ByVal y2 As Integer)
        If fc._Isデザインモード() Then Return
        If mグラフ_パラメータ Is Nothing OrElse 0 = mグラフ_パラメータ.Count Then Return

        Dim i列幅 As Double = _My列幅

        Dim fnt As New Font("ＭＳ ゴシック", 9, FontStyle.Regular)
        Dim i左位置 As Integer
        Dim iコメ行 As Integer
        Dim astr出力 As List(Of String)
        Dim i行高さ As Double
        Dim iコメ桁 As Integer
        Dim str一文字 As String
        Dim sz文字 As SizeF
        Dim str出力 As String
        Dim i上位置 As Double
        For iコメ行 = 0 To Math.Min(_My列数, mグラフ_パラメータ(0).コメント.Length) - 1
            astr出力 = New List(Of String)
            i行高さ = 0
            str出力 = ""
            ' Characters are added one at a time while the measured text still fits the column.
            ' The first one that would overflow closes the current line and starts the next. The
            ' line height comes from the last measurement that fitted.
            For iコメ桁 = 1 To Len(mグラフ_パラメータ(0).コメント(iコメ行))
                str一文字 = Mid(mグラフ_パラメータ(0).コメント(iコメ行), iコメ桁, 1)
                sz文字 = fc.gグラフィック関係.calc文字列_高さと幅(g, str出力 & str一文字, fnt)
                If sz文字.Width <= i列幅 Then
                    str出力 = str出力 & str一文字
                    i行高さ = sz文字.Height
                Else
                    astr出力.Add(str出力)
                    str出力 = str一文字
                End If
            Next
            ' Adds the unfinished last line. An empty or Nothing comment has length 0 and yields
            ' no lines.
            If "" <> str出力 Then astr出力.Add(str出力)
            i上位置 = 0
            For Each str出力 In astr出力
                ' Every line of a comment starts at its column's left edge. Lines go down by the
                ' line height, starting 2 px under the band top.
                i左位置 = x1 + CInt(i列幅 * iコメ行)
                fc.gグラフィック関係.draw文字列(g, i左位置, y1 + CInt(i上位置) + 2, str出力, Color.Black, "ＭＳ ゴシック", 9, False)
                i上位置 = i上位置 + i行高さ
            Next
        Next
        fnt.Dispose()

    End Sub
    ''' <summary>
    ''' Draws every non-blood-pressure item as a polyline joining its values at the column centers,
    ''' with a 9 x 9 square at each joined point.
    ''' </summary>
    Private Sub draw折れ線グラフ(ByVal g As Graphics, ByVal x1 As Integer, ByVal y1 As Integer, ByVal x2 As Integer, ByVal y2 As Integer)
        If fc._Isデザインモード() Then Return
        If mグラフ_パラメータ Is Nothing Then Return
        g.SmoothingMode = System.Drawing.Drawing2D.SmoothingMode.AntiAlias
        g.PixelOffsetMode = System.Drawing.Drawing2D.PixelOffsetMode.HighQuality

        Dim b線グラフ As Boolean
        Dim dbl垂直比 As Double
        Dim dbl最低数値 As Double
        Dim dbl最高数値 As Double
        Dim c線グラフ色 As Color
        Dim f位置 As SizeF

        Dim iIndex As Integer
        Dim dbl数値 As Double
        Dim xPos As Integer
        Dim iPos As Integer
        Dim dbl終点位置 As Double

        Dim wData As グラフ_パラメータ

        If mグラフ_パラメータ Is Nothing OrElse 0 = mグラフ_パラメータ.Count Then Return

        Dim i列幅 As Double = _My列幅 / 2

        ' Items are walked from last to first, so earlier items are painted over later ones.
        For wIndex As Integer = mグラフ_パラメータ.Count - 1 To 0 Step -1
            wData = mグラフ_パラメータ(wIndex)
            If enグラフ_タイプ.血圧_面グラフ = wData.グラフ種類 Then Continue For
            b線グラフ = True
            c線グラフ色 = _My脈拍_グラフ_線色
            dbl最低数値 = _My脈拍_目盛_最低数値
            dbl最高数値 = _My脈拍_目盛_最高数値
            If wData.グラフ種類 = enグラフ_タイプ.呼吸_折れ線グラフ Then
                dbl最低数値 = _My呼吸_目盛_最低数値
                dbl最高数値 = _My呼吸_目盛_最高数値
                c線グラフ色 = _My呼吸_グラフ_線色
            ElseIf wData.グラフ種類 = enグラフ_タイプ.体温_折れ線グラフ Then
                dbl最低数値 = _My体温_目盛_最低数値
                dbl最高数値 = _My体温_目盛_最高数値
                c線グラフ色 = _My体温_グラフ_線色
            ElseIf wData.グラフ種類 = enグラフ_タイプ.酸素_折れ線グラフ Then
                dbl最低数値 = _My酸素_目盛_最低数値
                dbl最高数値 = _My酸素_目盛_最高数値
                c線グラフ色 = _My酸素_グラフ_線色
            ElseIf wData.グラフ種類 = enグラフ_タイプ.体重_折れ線グラフ Then
                dbl最低数値 = _My体重_目盛_最低数値
                dbl最高数値 = _My体重_目盛_最高数値
                c線グラフ色 = _My体重_グラフ_線色
            End If

            ' Pixels per value unit for this series, measured up from the chart bottom y2.
            dbl垂直比 = (y2 - y1 - 0) / (dbl最高数値 - dbl最低数値)
            Dim iプロット数 As Integer
            iプロット数 = 0
            ' Counts the values above 0. The count only decides whether a lone point gets a start
            ' point.
            For iIndex = 0 To wData.数値.Length - 1
                If wData.数値(iIndex) > 0 Then iプロット数 = iプロット数 + 1
            Next
            f位置 = New SizeF(0, 0)   '開始位置/次の起点位置
            '１つだけは起点を強制プロット
            If iプロット数 = 1 Then
                ' With exactly one value above 0, the line starts at the left edge at the scale
                ' minimum, which maps to the chart bottom. A single reading is therefore still
                ' drawn as a segment with markers.
                f位置 = New SizeF(CSng(x1), CSng(dbl最低数値))
            End If

            For iIndex = 0 To wData.数値.Length - 1
                ' Values above the scale maximum are drawn at the top. Negative values are skipped
                ' without breaking the line, because the previous point stays as the start.
                dbl数値 = Math.Min(wData.数値(iIndex), dbl最高数値)
                Dim dbl始点位置 As Double = 0
                If 0 > dbl数値 Then Continue For
                ' Column centers are x1 plus half a column times (2i + 1). Example: a 51 px column
                ' gives halves of 25.5, so index 0 sits at x1 + 26 and index 1 at x1 + 76, since
                ' CInt rounds 25.5 and 76.5 to even.
                xPos = x1 + CInt(i列幅 * ((iIndex - 0) * 2 + 1))
                ' A Width of 0 in f位置 means no start point yet. The first usable value is only
                ' stored, and each later one draws the segment from the stored point.
                If 0 = f位置.Width Then
                    f位置 = New SizeF(CSng(xPos), CSng(dbl数値))
                Else
                    '-------- 始点
                    dbl数値 = Math.Min(f位置.Height, dbl最高数値)
                    ' f位置 keeps the previous x in Width and its value, not its pixel y, in Height.
                    ' The value is converted here and clamped to y2 when it is below the scale
                    ' minimum.
                    iPos = CInt(f位置.Width)
                    dbl始点位置 = y2 - dbl垂直比 * (dbl数値 - dbl最低数値)
                    If dbl始点位置 > y2 Then dbl始点位置 = y2
                    '******** 終点
                    dbl数値 = Math.Min(wData.数値(iIndex), dbl最高数値)
                    If 0 > dbl数値 Then Continue For
                    dbl終点位置 = y2 - dbl垂直比 * (dbl数値 - dbl最低数値)
                    If dbl終点位置 > y2 Then dbl終点位置 = y2
                    If iIndex = wData.数値.Length - 1 Then b線グラフ = False
                    b線グラフ = False
                    xPos = x1 + CInt(i列幅 * ((iIndex - 0) * 2 + 1))
                    fc.gグラフィック関係.draw直線(g, iPos, CInt(dbl始点位置), xPos, CInt(dbl終点位置), c線グラフ色, 1)
                    ' Markers are squares reaching 4 px around both ends, so inner points are
                    ' drawn twice in the same color.
                    fc.gグラフィック関係.draw四角形_塗りつぶし(g, iPos - 4, CInt(dbl始点位置) - 4, iPos + 4, CInt(dbl始点位置) + 4, c線グラフ色, c線グラフ色, 1)
                    fc.gグラフィック関係.draw四角形_塗りつぶし(g, xPos - 4, CInt(dbl終点位置) - 4, xPos + 4, CInt(dbl終点位置) + 4, c線グラフ色, c線グラフ色, 1)

                    ' The current point becomes the start of the next segment.
                    f位置 = New SizeF(CSng(xPos), CSng(dbl数値))
                End If
            Next
        Next
    End Sub
    ''' <summary>
    ''' Draws each blood-pressure item as a filled polygon bounded above by its high values and
    ''' below by its low values, then outlines both edges.
    ''' </summary>
    Private Sub draw面グラフ(ByVal g As Graphics, ByVal x1 As Integer, ByVal y1 As Integer, ByVal x2 As Integer, ByVal y2 As Integer)
        If fc._Isデザインモード() Then Return
        If mグラフ_パラメータ Is Nothing Then Return
        g.SmoothingMode = System.Drawing.Drawing2D.SmoothingMode.AntiAlias
        g.PixelOffsetMode = System.Drawing.Drawing2D.PixelOffsetMode.HighQuality

        ' Declared outside the item loop, so these outline lists gather points from every
        ' blood-pressure item drawn in this call.
        Dim pts面枠 As New List(Of Point)
        Dim pts面低 As New List(Of Point)

        Dim wData As グラフ_パラメータ

        If mグラフ_パラメータ Is Nothing OrElse 0 = mグラフ_パラメータ.Count Then Return

        Dim i列幅 As Double = _My列幅 / 2

        For wIndex As Integer = mグラフ_パラメータ.Count - 1 To 0 Step -1
            wData = mグラフ_パラメータ(wIndex)
            If wData.グラフ種類 <> enグラフ_タイプ.血圧_面グラフ Then Continue For

            Dim b面グラフ As Boolean = True
            Dim c面グラフ色 As Color = _My血圧_グラフ_面色
            Dim dbl最低数値 As Double = _My血圧_目盛_最低数値
            Dim dbl最高数値 As Double = _My血圧_目盛_最高数値

            Dim dbl垂直比 As Double = (y2 - y1 - 0) / (dbl最高数値 - dbl最低数値)

            ' The polygon takes the high values left to right, then the low values right to left,
            ' which closes the band without crossing.
            Dim pt面こえ As New List(Of Point)
            Dim dbl数値 As Double
            Dim dbl終点位置 As Double
            Dim pt始点 As Point
            For i高Index As Integer = 0 To wData.数値.Length - 1
                dbl数値 = Math.Min(wData.数値(i高Index), dbl最高数値)
                ' Example with the default 0 to 200 scale over 215 px: 120 maps to y 86 and 80
                ' maps to y 129.
                dbl終点位置 = y2 - dbl垂直比 * (dbl数値 - dbl最低数値)
                If dbl終点位置 > y2 Then dbl終点位置 = y2
                If 0 > dbl数値 Then Continue For
                pt始点 = New Point(x1 + CInt(i列幅 * ((i高Index - 0) * 2 + 1)), CInt(dbl終点位置))
                pt面こえ.Add(pt始点)
                pts面枠.Add(pt始点)
            Next

            Dim dbl低数値 As Double
            For i低Index As Integer = wData.数値.Length - 1 To 0 Step -1
                ' Low values are 0 when Add got none, and the default scale draws 0 on the chart
                ' bottom.
                dbl低数値 = Math.Min(wData.数値_血圧_低(i低Index), dbl最高数値)
                If 0 > dbl低数値 Then Continue For
                dbl終点位置 = y2 - dbl垂直比 * (dbl低数値 - dbl最低数値)
                If dbl終点位置 > y2 Then dbl終点位置 = y2
                pt始点 = New Point(x1 + CInt(i列幅 * ((i低Index - 0) * 2 + 1)), CInt(dbl終点位置))
                pt面こえ.Add(pt始点)
                pts面低.Add(pt始点)
            Next

            ' A single reading gives only two points. The bottom-left corner (x1, y2) is added to
            ' make a triangle and is put at the start of both outlines, which then run from that
            ' corner to the reading.
            If 2 = pt面こえ.Count Then
                Dim pt始点_底 As New Point(x1, y2)
                pt面こえ.Add(pt始点_底)
                pts面枠.Insert(0, pt始点_底)
                pts面低.Insert(0, pt始点_底)
            End If

            ' The fill needs at least two points; after the step above, a single reading has
            ' three.
            If 2 <= pt面こえ.Count Then
                Dim ptsからこえ(pt面こえ.Count - 1) As Point
                pt面こえ.CopyTo(ptsからこえ)
                fc.gグラフィック関係.draw多角形_塗りつぶし(g, ptsからこえ, c面グラフ色)
            End If

            Dim cl面枠色 As Color = _My血圧_グラフ_枠色
            Dim iまぶとさ As Integer = 1

            ' Each outline is drawn as segments between consecutive points. The check stops at the
            ' last point, which has no successor.
            For iData_枠 As Integer = 0 To pts面枠.Count - 1
                If iData_枠 >= pts面枠.Count - 1 Then Exit For
                fc.gグラフィック関係.draw直線(g, pts面枠(iData_枠).X, pts面枠(iData_枠).Y, pts面枠(iData_枠 + 1).X, pts面枠(iData_枠 + 1).Y, cl面枠色, iまぶとさ)
            Next
            For iData_下面枠 As Integer = 0 To pts面低.Count - 1
                If iData_下面枠 >= pts面低.Count - 1 Then Exit For
                fc.gグラフィック関係.draw直線(g, pts面低(iData_下面枠).X, pts面低(iData_下面枠).Y, pts面低(iData_下面枠 + 1).X, pts面低(iData_下面枠 + 1).Y, cl面枠色, iまぶとさ)
            Next
        Next
    End Sub

End Class
