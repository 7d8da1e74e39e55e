''' <summary>
''' Draws a pie graph on PictureBox1, the pie sibling of My折れ線グラフ: one sector per item, clockwise
''' from twelve o'clock in the order added, each sized by its share of the total.
''' </summary>
Public Class My円グラフ
    ''' <summary>
    ''' One sector: its value, colour and share of the total in percent (0 to 100).
    ''' </summary>
    Public Class グラフ_パラメータ
        Public 数値 As Integer
        Public 色 As Color
        Public パーセンテージ As Double
    End Class

    Private mグラフ_パラメータ As New List(Of グラフ_パラメータ)

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' In design mode this returns Nothing.
    ''' </summary>
    Public Property Items() As List(Of グラフ_パラメータ)
        Get
            If DesignMode Then Return Nothing
            Return mグラフ_パラメータ
        End Get
        Set(ByVal value As List(Of グラフ_パラメータ))
            If value Is Nothing Then Exit Property
            mグラフ_パラメータ = value
            計算()
        End Set
    End Property

    ''' <summary>
    ''' Adds a sector and recomputes every share; with a zero total every share is 0.
    ''' </summary>
    Public Sub Add(ByVal i数値 As Integer, ByVal i色 As Color)
        mグラフ_パラメータ.Add(New グラフ_パラメータ With {.数値 = i数値, .色 = i色})
        計算()
    End Sub

    Public Sub Clear()
        mグラフ_パラメータ = New List(Of グラフ_パラメータ)
    End Sub

    Private Sub 計算()
        Dim total As Long = 0
        For Each p As グラフ_パラメータ In mグラフ_パラメータ
            total += p.数値
        Next
        For Each p As グラフ_パラメータ In mグラフ_パラメータ
            p.パーセンテージ = IIf(0 = total, 0.0, p.数値 * 100.0 / total)
        Next
    End Sub

    Public Property _MyBackColor() As Color
        Get
            Return PictureBox1.BackColor
        End Get
        Set(ByVal value As Color)
            PictureBox1.BackColor = value
        End Set
    End Property

    Public Overrides Sub Refresh()
        PictureBox1.Refresh()
    End Sub

    Private Sub PictureBox1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox1.Paint
        Dim d As Integer = Math.Min(PictureBox1.Width, PictureBox1.Height) - 2
        If d <= 0 Then Exit Sub
        Dim r As New Rectangle((PictureBox1.Width - d) \ 2, (PictureBox1.Height - d) \ 2, d, d)
        e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
        Dim start As Single = -90
        For Each p As グラフ_パラメータ In mグラフ_パラメータ
            Dim sweep As Single = CSng(p.パーセンテージ * 3.6)
            If sweep > 0 Then
                Using b As New SolidBrush(p.色)
                    e.Graphics.FillPie(b, r, start, sweep)
                End Using
            End If
            start += sweep
        Next
        e.Graphics.DrawEllipse(Pens.Gray, r)
    End Sub
End Class
