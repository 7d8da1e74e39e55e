' Draws a multi-series line chart on PictureBox1, with a value scale on the left, horizontal grid
' lines and one column per data point. Add stores each series and keeps index 0 as the running
' total of all other series. Refresh repaints the PictureBox, and its Paint handler runs
' drawGraph, which draws the scale and grid first and then the lines on top. Both drawing steps
' take their vertical scale from _My最大数値 and their left margin from _Myメモリ幅, so a change to either
' only shows after a Refresh.
Imports System.Windows.Forms
Imports System.Drawing

Public Class My折れ線グラフ
    ''' <summary>
    ''' One chart series: a value for each column and the colour its line is drawn in.
    ''' </summary>
    Public Class グラフ_パラメータ
        Public 数値() As Integer
        Public 色 As Color

        ''' <summary>
        ''' The argument is the last index, not the length, so New(11) gives 12 values.
        ''' </summary>
        Public Sub New(ByVal i数値Index As Integer)
            ReDim 数値(i数値Index)
        End Sub
        ''' <summary>
        ''' The parameterless constructor is private, so outside code can only build an instance
        ''' with an allocated array.
        ''' </summary>
        Private Sub New()
        End Sub
    End Class


    ''' <summary>
    ''' This value maps to the top of the plot area; 0 suppresses the scale and flattens every line
    ''' onto the baseline.
    ''' </summary>
    Private m最大数値 As Integer = 10000    'グラフの上限値
    ''' <summary>
    ''' Width in pixels of the left strip kept for scale labels; the plot area starts at 1 plus
    ''' this.
    ''' </summary>
    Private mメモリ幅 As Integer = 40       'ゲージ幅

    Private mグラフ_パラメータ As List(Of グラフ_パラメータ)

    Private mTotalColor As Color

Public Sub New()
        ' この呼び出しはデザイナで必要です。
        InitializeComponent()

    End Sub

#Region " プロパティ "

    Public Property _My最大数値() As Integer
        Get
            Return m最大数値
        End Get
        Set(ByVal value As Integer)
            m最大数値 = value
        End Set
    End Property

    Public Property _Myメモリ幅() As Integer
        Get
            Return mメモリ幅
        End Get
        Set(ByVal value As Integer)
            mメモリ幅 = value
        End Set
    End Property

    Public Property Items() As List(Of グラフ_パラメータ)
        Get
            ' Returns Nothing while fc._Isデザインモード is true, so callers must handle a missing list.
            If fc._Isデザインモード Then Return Nothing

            If mグラフ_パラメータ Is Nothing Then Clear()
            Return mグラフ_パラメータ
        End Get
        Set(ByVal value As List(Of グラフ_パラメータ))
            ' Assigning Nothing is ignored and the current list stays.
            If value Is Nothing Then Exit Property
            If mグラフ_パラメータ Is Nothing Then Clear()

            mグラフ_パラメータ = value
        End Set
    End Property

    ''' <summary>
    ''' Stores a copy of the values as a new series and rebuilds the total at index 0; the first
    ''' call creates that total in blue before it appends the series.
    ''' </summary>
    Public Sub Add(ByVal i数値() As Integer, ByVal i色 As Color)
        Dim b As New グラフ_パラメータ(i数値.Length - 1)
        For ix As Integer = 0 To i数値.Length - 1
            b.数値(ix) = i数値(ix)
            b.色 = i色
        Next ix


        If Items Is Nothing Then Items = New List(Of グラフ_パラメータ)
        If 0 = Items.Count Then
            Items.Add(New グラフ_パラメータ(i数値.Length - 1))
            Items(0).色 = Color.Blue
        End If
        Items.Add(b)


        'トータルを更新する
        Items(0).数値 = New Integer(i数値.Length - 1) {}
        ' The total is resized to the newest series' length and summed index by index over series
        ' 1 onward, so every series must share that length. Example: Add {1,2,3} then {4,5,6}
        ' leaves Items(0) as {5,7,9}.
        Dim i0グラフ As グラフ_パラメータ
        For ix0 As Integer = 1 To Items.Count - 1
            i0グラフ = Items(ix0)
            For ix As Integer = 0 To i0グラフ.数値.Length - 1
                Items(0).数値(ix) += i0グラフ.数値(ix)
            Next ix
        Next ix0
    End Sub

    Public Sub Clear()
        mグラフ_パラメータ = New List(Of グラフ_パラメータ)
    End Sub

    Public Property _MyBackColor() As Color
        Get
            If PictureBox1 Is Nothing Then Return Color.White
            Return PictureBox1.BackColor
        End Get
        Set(ByVal value As Color)
            If PictureBox1 Is Nothing Then Exit Property
            PictureBox1.BackColor = value
        End Set
    End Property

    ''' <summary>
    ''' Once set, index 0 is drawn in this colour, not in Items(0).色.
    ''' </summary>
    Public Property _MyTotalColor() As Color
        Get
            Return mTotalColor
        End Get
        Set(ByVal value As Color)
            ' A set is ignored until PictureBox1 exists, and the total then keeps Items(0).色.
            If PictureBox1 Is Nothing Then Exit Property
            mTotalColor = value
        End Set
    End Property


#End Region

    ''' <summary>
    ''' Repaints only the PictureBox; its Paint event redraws the whole chart.
    ''' </summary>
    Public Overrides Sub Refresh()
        PictureBox1.Refresh()
    End Sub

    Private Sub PictureBox1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox1.Paint
        drawGraph(e.Graphics)
    End Sub

    Private Sub drawGraph(ByVal g As Graphics)
        Dim x1, y1, x2, y2, x軸開始位置 As Integer

        x1 = 1
        x2 = PictureBox1.Width - x1 - 1

        y1 = 0
        y2 = PictureBox1.Height - y1 - 1
        ' Shifting x1 by the scale width gives the left edge of the plot area, which both drawing
        ' steps receive.
        x軸開始位置 = x1 + _Myメモリ幅

        drawゲージ(g, x軸開始位置, y1, x2, y2)

        draw折れ線グラフ(g, x軸開始位置, y1, x2, y2)

    End Sub

    Private Sub drawゲージ(ByVal g As Graphics, ByVal x1 As Integer, ByVal y1 As Integer, ByVal x2 As Integer, ByVal y2 As Integer)

        '背景を塗る
        Dim c黒 As Color, c白 As Color = PictureBox1.BackColor
        ' Fills the full width from 0 with the back colour, then fills the plot area from x1 with
        ' c灰 and c白.
        fc.gグラフィック関係.draw四角形_塗りつぶし(g, 0, y1, x2, y2 _
                           , c白, c白, 1)

        Dim c灰 As Color = Color.FromArgb(200, 200, 200)
        fc.gグラフィック関係.draw四角形_塗りつぶし(g, x1, y1, x2, y2 _
                           , c灰, c白, 15)

        ' Stops before drawing any scale when the upper limit is 0, which avoids dividing by zero
        ' below.
        If 0 = _My最大数値 Then Exit Sub

        '縦軸
        c黒 = Color.White
        Dim i横空き As Integer = 10
        Dim s最大数値 As String
        Dim i上限値 As Integer = 0    'メモリー単位

        '単位の算出
        s最大数値 = Format(_My最大数値, "0")
        ' Works out the step between scale marks from the digit count n and leading digit d of the
        ' upper limit. The loop yields 10^(n-1) and cuts the string to its first character; for
        ' steps above 10 the step becomes 10^(n-2)*(d+1). Example: 10000 gives 2000, 3500 gives
        ' 400, and 50 keeps 10.
        i上限値 = 1
        For i As Integer = Len(s最大数値) - 1 To 1 Step -1
            i上限値 *= 10
            s最大数値 = Mid(s最大数値, 1, i)
        Next i
        If 10 < i上限値 Then i上限値 = CInt(i上限値 / 10 * (fc.ToInt(s最大数値, False) + 1))

        Dim i倍率 As Double
        '１メモリは何ピクセルあたるか
        i倍率 = (y2 - y1 - 4) / _My最大数値  '(y2 - y1):sGC.MaxValue = i1メモリピクセル数 : i1メモリ数値
        Dim iY As Integer
        Dim scaleMark As Integer
        Dim s目盛り用 As String
        Dim f As System.Drawing.Font
        Dim fSize As SizeF
        For scaleMark = 1 To i横空き   '空き分も含む
            '目盛りの位置を算出
            iY = CInt(i上限値 * scaleMark * i倍率)
            ' At most ten marks are drawn, and none closer than 20 pixels to the top, where the
            ' upper limit is printed.
            If iY > y2 - 20 Then Exit For

            '線
            fc.gグラフィック関係.draw直線(g, x1 - 4, y2 - iY, x1, y2 - iY, c灰, 1)

            '表示
            fc.gグラフィック関係.draw直線(g, x1, y2 - iY, x2 - 1, y2 - iY, c黒, 1)
            s目盛り用 = CStr(i上限値 * scaleMark)
            f = New Font("ＭＳ ゴシック", 7, FontStyle.Regular)
            fSize = fc.gグラフィック関係.calc文字列_高さと幅(g, s目盛り用, f)
            fc.gグラフィック関係.draw文字列(g, x1 - CInt(fSize.Width) - 4 - 4, _
                                            y2 - iY - CInt(fSize.Height / 2), _
                                            s目盛り用, Color.Gray, f)
            f.Dispose()
        Next scaleMark

        'y軸の数値
        fc.gグラフィック関係.draw文字列(g, x1 - 32 - 6, y1 + 2, fc.s文字関係.To文字列_半角文字数桁固定(CStr(_My最大数値), 6, False), _
                                        Color.FromArgb(90, 90, 90), "ＭＳ ゴシック", 8, False)

        'x軸
        Dim iMaxCol As Integer = 12
        ' With no data the grid shows 12 columns; otherwise it shows one column for each value of
        ' the total series.
        If Not (mグラフ_パラメータ Is Nothing) Then
            If 0 < mグラフ_パラメータ.Count Then iMaxCol = mグラフ_パラメータ(0).数値.Length
        End If
        '1項目は何ピクセルあたるか
        Dim i倍率x As Double
        i倍率x = (x2 - x1) / iMaxCol
        Dim iX As Integer
        ' Only the inner column boundaries get a line, so n columns need n-1 lines.
        For i As Integer = 1 To iMaxCol - 1
            'x軸一本分
            iX = x1 + CInt(i倍率x * i)
            fc.gグラフィック関係.draw直線(g, iX, y1 + 1, iX, y2 - 1, c黒, 1)
        Next i
    End Sub

    Private Sub draw折れ線グラフ(ByVal g As Graphics, ByVal x1 As Integer, ByVal y1 As Integer, ByVal x2 As Integer, ByVal y2 As Integer)
        ' Nothing is plotted while fc._Isデザインモード is true or while no series exist.
        If fc._Isデザインモード Then Exit Sub

        Dim i1項目_幅ピクセル数 As Double
        Dim i1目盛り_上下ピクセル数 As Double

        If mグラフ_パラメータ Is Nothing Then Exit Sub
        g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
        g.PixelOffsetMode = Drawing2D.PixelOffsetMode.HighQuality

        If mグラフ_パラメータ Is Nothing OrElse mグラフ_パラメータ.Count = 0 Then Exit Sub

        '１項目何ピクセルあたるか
        i1項目_幅ピクセル数 = (x2 - x1) / mグラフ_パラメータ(0).数値.Length / 2
        '１メモリは何ピクセルあたるか
        i1目盛り_上下ピクセル数 = (y2 - y1 - 4) / _My最大数値  '(y2 - y1):sGC.MaxValue = i1メモリピクセル数 : i1メモリ数値
        ' With a limit of 0 the Double division above gives infinity, so the scale is reset to 0
        ' and every point lands on the baseline.
        If 0 = _My最大数値 Then i1目盛り_上下ピクセル数 = 0


        Dim i項目 As Integer

        Dim dY1, dY2 As Double

        ' Series are drawn from last to first, so the total at index 0 ends up on top.
        For グラフ As Integer = mグラフ_パラメータ.Count - 1 To 0 Step -1
            Dim i0グラフ As グラフ_パラメータ = mグラフ_パラメータ(グラフ)
            Dim c As Color = i0グラフ.色
            If 0 = グラフ AndAlso Not _MyTotalColor.IsEmpty Then c = _MyTotalColor
            Dim b始点 As Boolean = True
            ' A series with a single value draws nothing.
            For i As Integer = 1 To i0グラフ.数値.Length - 1
                dY1 = y2 - i1目盛り_上下ピクセル数 * i0グラフ.数値(i - 1)
                dY2 = y2 - i1目盛り_上下ピクセル数 * i0グラフ.数値(i)

                ' Segments are skipped while their starting value lies on the baseline, until one
                ' is drawn; the last segment is always drawn. Example: {0,0,5,3} draws only the
                ' 5-to-3 segment, while {2,0,4} draws both segments.
                If i = i0グラフ.数値.Length - 1 Then b始点 = False
                If b始点 AndAlso y2 = dY1 Then Continue For
                b始点 = False

                ' Points sit at column centres, at x1 plus half a column times (2i+1): with 12
                ' values across 480 pixels, half a column is 20, so point 0 is at x1+20 and point
                ' 1 at x1+60.
                i項目 = x1 + CInt(i1項目_幅ピクセル数 * ((i - 0) * 2 + 1))
                fc.gグラフィック関係.draw直線(g _
                                , x1 + CInt(i1項目_幅ピクセル数 * ((i - 1) * 2 + 1)), CInt(dY1) _
                                , i項目, CInt(dY2) _
                                , c, 20)
                '最終index
                If i = i0グラフ.数値.Length - 1 Then
                    ' Extends the final point flat to the right edge of the plot.
                    fc.gグラフィック関係.draw直線(g _
                                        , i項目, CInt(dY2) _
                                        , x2 - 1, CInt(dY2) _
                                        , c, 20)
                End If

            Next i

            ' With only the total and one series, only that series is drawn, because the total
            ' equals it.
            If 2 = mグラフ_パラメータ.Count Then Exit For   'トータルとそれぞれかいたか
        Next グラフ


    End Sub
End Class
