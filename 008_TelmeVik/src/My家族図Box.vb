' Draws one cell of a symbol grid into a bitmap shown in its picture box. Line and box-drawing
' symbols become lines scaled to the cell, and any other text is drawn as a string. Setting _文字列
' redraws the cell, so _X位置, _Y位置, size and FontSize must be set before it. _Get周囲Box finds the
' cells around this one in a panel by grid coordinates. When built with MyEnable True, the cell
' passes its picture box's drag and mouse events on with itself as sender, and offers a context
' menu of symbols whose icons come from the same drawing routine.
Imports System.Drawing.Drawing2D
Imports System.Drawing

Public Class My家族図Box
    Public FontSize As Integer = 12
    Private m文字列 As String = ""
    Public 文字位置_X As Integer = -1
    Public 文字位置_Y As Integer = 2

    ''' <summary>
    ''' The setter stores the text and rebuilds the cell image from scratch: first the light border,
    ''' then the symbol or text through DrawPicture. Empty text leaves only the border.
    ''' </summary>
    Public Property _文字列() As String

        Get
            Return m文字列
        End Get
        Set(ByVal value As String)

            m文字列 = value
            ' Column 20 and row 14 shrink the border rectangle by one pixel. DrawRectangle on a
            ' W-wide rectangle puts its right edge at x=W, which is outside the bitmap. For
            ' example, a 12-pixel cell in column 20 gets its right edge at x=11, which closes the
            ' grid's outer edge, while other cells show only their left and top lines.
            Dim x2Rand As Integer = 0
            Dim y2Rand As Integer = 0
            If Me._X位置 = 20 Then x2Rand = 1
            If Me._Y位置 = 14 Then y2Rand = 1
            With Me.PictureBox1
                ' Releases the previous bitmap before replacing it, since each assignment creates
                ' a new one.
                If .Image IsNot Nothing Then .Image.Dispose()
                .Image = New Bitmap(Me.Width, Me.Height)
                Dim g As Graphics = Graphics.FromImage(.Image)
                Dim r As New Rectangle(0, 0, Me.Width - x2Rand, Me.Height - y2Rand)
                Using p As New Pen(Color.FromArgb(235, 235, 235))
                    g.DrawRectangle(p, r)
                End Using
                Dim f As New Font("ＭＳ ゴシック", FontSize)


                DrawPicture(m文字列, g, f, Me.Width, Me.Height)
                f.Dispose()
                g.Dispose()

            End With
        End Set
    End Property
    ''' <summary>
    ''' Maps a symbol to lines centred in a w×h area, where i is the offset of each doubled line
    ''' from the centre. With a 12×12 cell, p_w = p_h = 6, so ＝ with i=1 draws at y=5 and y=7. Menu
    ''' icons are 35×35 with i=2, so CInt(17.5)=18 and the lines fall at y=16 and y=20.
    ''' </summary>
    Private Sub DrawPicture(ByVal b文字列 As String, ByVal g As Graphics, ByVal f As Font, ByVal w As Integer, ByVal h As Integer, Optional ByVal i As Integer = 1)
        Dim p_w As Integer = CInt(w / 2)
        Dim p_h As Integer = CInt(h / 2)
        Dim x2 As Integer = w
        Dim y2 As Integer = h

        ' Only the listed single characters are drawn as lines. Anything else, including ◎, ○, □
        ' and the text 消す, falls through to DrawString at 文字位置_X and 文字位置_Y.
        Select Case b文字列
            Case "─", "―"
                g.DrawLine(Pens.Black, 0, p_h, x2, p_h)

            Case "｜", "│"
                g.DrawLine(Pens.Black, p_w, 0, p_w, y2)

            Case "＝"
                g.DrawLine(Pens.Black, 0, p_h - i, x2, p_h - i)
                g.DrawLine(Pens.Black, 0, p_h + i, x2, p_h + i)

            Case "〒"
                g.DrawLine(Pens.Black, 0, p_h - i, x2, p_h - i)
                g.DrawLine(Pens.Black, 0, p_h + i, x2, p_h + i)
                g.DrawLine(Pens.Black, p_w, p_h + i, p_w, y2)
            ' ≧ draws a doubled vertical line with a horizontal branch that leaves to the right
            ' from the right-hand line.
            Case "≧"

                g.DrawLine(Pens.Black, p_w - i, 0, p_w - i, y2)
                g.DrawLine(Pens.Black, p_w + i, 0, p_w + i, y2)


                g.DrawLine(Pens.Black, p_w + i, p_h, x2, p_h)
            Case "Ⅱ"

                g.DrawLine(Pens.Black, p_w - i, 0, p_w - i, y2)
                g.DrawLine(Pens.Black, p_w + i, 0, p_w + i, y2)

            Case "┼"
                g.DrawLine(Pens.Black, 0, p_h, x2, p_h)
                g.DrawLine(Pens.Black, p_w, 0, p_w, y2)


            ' Corner and tee pieces start or stop their half-lines at the centre point, so the
            ' full lines in neighbouring cells meet them.
            Case "┌"
                g.DrawLine(Pens.Black, p_w, p_h, x2, p_h)
                g.DrawLine(Pens.Black, p_w, p_h, p_w, y2)
            Case "┐"
                g.DrawLine(Pens.Black, 0, p_h, p_w, p_h)
                g.DrawLine(Pens.Black, p_w, p_h, p_w, y2)

            Case "┤"
                g.DrawLine(Pens.Black, 0, p_h, p_w, p_h)
                g.DrawLine(Pens.Black, p_w, 0, p_w, y2)
            Case "├"
                g.DrawLine(Pens.Black, p_w, p_h, x2, p_h)
                g.DrawLine(Pens.Black, p_w, 0, p_w, y2)

            Case "┴"
                g.DrawLine(Pens.Black, p_w, 0, p_w, p_h)
                g.DrawLine(Pens.Black, 0, p_h, x2, p_h)

            Case "┬"
                g.DrawLine(Pens.Black, 0, p_h, x2, p_h)

                g.DrawLine(Pens.Black, p_w, p_h, p_w, y2)

            Case Else
                g.DrawString(b文字列, f, Brushes.Black, Me.文字位置_X, Me.文字位置_Y)

        End Select

    End Sub

    ''' <summary>
    ''' Grid column and row, 1-based when set by the screen control. They drive the border
    ''' adjustment and the neighbour lookup.
    ''' </summary>
    Private mX位置 As Integer
    Private mY位置 As Integer

    Public Property _X位置() As Integer
        Get
            Return Me.mX位置
        End Get
        Set(ByVal value As Integer)
            Me.mX位置 = value
        End Set
    End Property
    Public Property _Y位置() As Integer
        Get
            Return Me.mY位置
        End Get
        Set(ByVal value As Integer)
            Me.mY位置 = value
        End Set
    End Property

    ''' <summary>
    ''' Neighbour references filled by _Get周囲Box, named by their direction from this cell.
    ''' </summary>
    Private m右隣Box As My家族図Box

    Public Property _右隣Box() As My家族図Box
        Get
            Return Me.m右隣Box
        End Get
        Set(ByVal value As My家族図Box)
            Me.m右隣Box = value
        End Set
    End Property
    Private m左隣Box As My家族図Box

    Public Property _左隣Box() As My家族図Box
        Get
            Return Me.m左隣Box
        End Get
        Set(ByVal value As My家族図Box)
            Me.m左隣Box = value
        End Set
    End Property
    Private m左隣_左Box As My家族図Box

    Public Property _左隣_左Box() As My家族図Box
        Get
            Return Me.m左隣_左Box
        End Get
        Set(ByVal value As My家族図Box)
            Me.m左隣_左Box = value
        End Set
    End Property
    Private m左隣_上段Box As My家族図Box

    Public Property _左隣_上段Box() As My家族図Box
        Get
            Return Me.m左隣_上段Box
        End Get
        Set(ByVal value As My家族図Box)
            Me.m左隣_上段Box = value
        End Set
    End Property
    Private m左隣_下段Box As My家族図Box

    Public Property _左隣_下段Box() As My家族図Box
        Get
            Return Me.m左隣_下段Box
        End Get
        Set(ByVal value As My家族図Box)
            Me.m左隣_下段Box = value
        End Set
    End Property
    Private m上段Box As My家族図Box

    Public Property _上段Box() As My家族図Box
        Get
            Return Me.m上段Box
        End Get
        Set(ByVal value As My家族図Box)
            Me.m上段Box = value
        End Set
    End Property

    Private m下段Box As My家族図Box

    Public Property _下段Box() As My家族図Box
        Get
            Return Me.m下段Box
        End Get
        Set(ByVal value As My家族図Box)
            Me.m下段Box = value
        End Set
    End Property
    Private m上段_上Box As My家族図Box

    Public Property _上段_上Box() As My家族図Box
        Get
            Return Me.m上段_上Box
        End Get
        Set(ByVal value As My家族図Box)
            Me.m上段_上Box = value
        End Set
    End Property
    Private m上段_左Box As My家族図Box

    Public Property _上段_左Box() As My家族図Box
        Get
            Return Me.m上段_左Box
        End Get
        Set(ByVal value As My家族図Box)
            Me.m上段_左Box = value
        End Set
    End Property
    Private m上段_右Box As My家族図Box

    Public Property _上段_右Box() As My家族図Box
        Get
            Return Me.m上段_右Box
        End Get
        Set(ByVal value As My家族図Box)
            Me.m上段_右Box = value
        End Set
    End Property
    ''' <summary>
    ''' Scans every control in Pnl and stores the one at each fixed offset from this cell's grid
    ''' coordinates: right, left, two left, left-above, left-below, above, below, two above,
    ''' above-left and above-right. After the scan, any field still Nothing gets a fresh cell that
    ''' is not in the panel. So all ten fields are non-Nothing, and off-grid neighbours read as
    ''' empty text. For example, for cell (1,1), 左隣Box and 上段Box become such placeholders.
    ''' </summary>
    Public Sub _Get周囲Box(ByVal Pnl As Panel)

        Dim mybox As My家族図Box
        For Each con As Control In Pnl.Controls
            mybox = TryCast(con, My家族図Box)
            If mybox._X位置 = Me._X位置 + 1 And mybox._Y位置 = Me._Y位置 Then Me.m右隣Box = mybox
            If mybox._X位置 = Me._X位置 - 1 And mybox._Y位置 = Me._Y位置 Then Me.m左隣Box = mybox
            If mybox._X位置 = Me._X位置 - 2 And mybox._Y位置 = Me._Y位置 Then Me.m左隣_左Box = mybox
            If mybox._X位置 = Me._X位置 - 1 And mybox._Y位置 = Me._Y位置 - 1 Then Me.m左隣_上段Box = mybox
            If mybox._X位置 = Me._X位置 - 1 And mybox._Y位置 = Me._Y位置 + 1 Then Me.m左隣_下段Box = mybox
            If mybox._Y位置 = Me._Y位置 - 1 And mybox._X位置 = Me._X位置 Then Me.m上段Box = mybox
            If mybox._Y位置 = Me._Y位置 + 1 And mybox._X位置 = Me._X位置 Then Me.m下段Box = mybox
            If mybox._Y位置 = Me._Y位置 - 2 And mybox._X位置 = Me._X位置 Then Me.m上段_上Box = mybox
            If mybox._Y位置 = Me._Y位置 - 1 And mybox._X位置 = Me._X位置 - 1 Then Me.m上段_左Box = mybox
            If mybox._Y位置 = Me._Y位置 - 1 And mybox._X位置 = Me._X位置 + 1 Then Me.m上段_右Box = mybox

        Next

        If Me.m右隣Box Is Nothing Then Me.m右隣Box = New My家族図Box(True)
        If Me.m左隣Box Is Nothing Then Me.m左隣Box = New My家族図Box(True)
        If Me.m左隣_左Box Is Nothing Then Me.m左隣_左Box = New My家族図Box(True)
        If Me.m左隣_上段Box Is Nothing Then Me.m左隣_上段Box = New My家族図Box(True)
        If Me.m左隣_下段Box Is Nothing Then Me.m左隣_下段Box = New My家族図Box(True)
        If Me.m上段Box Is Nothing Then Me.m上段Box = New My家族図Box(True)
        If Me.m下段Box Is Nothing Then Me.m下段Box = New My家族図Box(True)
        If Me.m上段_上Box Is Nothing Then Me.m上段_上Box = New My家族図Box(True)
        If Me.m上段_左Box Is Nothing Then Me.m上段_左Box = New My家族図Box(True)
        If Me.m上段_右Box Is Nothing Then Me.m上段_右Box = New My家族図Box(True)

    End Sub


    ''' <summary>
    ''' Raised with Me as sender, so listeners get the cell rather than the inner picture box. The
    ''' drag and mouse-down relays are wired only when the constructor's MyEnable is True, whereas
    ''' Click is always wired through Handles.
    ''' </summary>
    Public Event DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs)
    Private Sub PictureBox1_DragEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs)
        RaiseEvent DragEnter(Me, e)

    End Sub

    Public Event MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
    Private Sub PictureBox1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        RaiseEvent MouseDown(Me, e)
    End Sub

    Public Event Click(ByVal sender As Object, ByVal e As System.EventArgs)
    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        RaiseEvent Click(Me, e)
    End Sub


    ''' <summary>
    ''' MyEnable False gives a display-only cell, with no drag, mouse or hover handlers and no
    ''' context menu.
    ''' </summary>
    Sub New(Optional ByVal MyEnable As Boolean = True)

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

        Me.PictureBox1.AllowDrop = True
        If MyEnable Then
            AddHandler Me.PictureBox1.DragEnter, AddressOf PictureBox1_DragEnter
            AddHandler Me.PictureBox1.MouseDown, AddressOf PictureBox1_MouseDown
            AddHandler Me.PictureBox1.MouseHover, AddressOf PictureBox1_MouseHover
            AddHandler Me.PictureBox1.MouseLeave, AddressOf PictureBox1_MouseLeave


            ' Builds one menu item per symbol. Each item's Text is the value ConItemClick applies,
            ' and its icon is drawn by DrawPicture at 35×35 with offset 2.
            Dim ConM As New System.Windows.Forms.ContextMenuStrip
            Dim mList記号() As String = {"消す", "◎", "回", "○", "□", "●", "■", "＝", "Ⅱ", "〒", "≧", "―", "｜", "┌", "┐", "├", "┤", "┴", "┼", "┬"}
            ConM.Font = New System.Drawing.Font("ＭＳ ゴシック", 9, System.Drawing.FontStyle.Regular)


            AddHandler ConM.Closed, AddressOf Me.ConM_Closed
            With ConM
                For Each s As String In mList記号
                    Dim item As New System.Windows.Forms.ToolStripMenuItem
                    Dim g As Graphics
                    With item
                        .DisplayStyle = ToolStripItemDisplayStyle.Image
                        .Text = s
                        Dim h As Integer = 35
                        Dim w As Integer = 35
                        .Image = New Bitmap(w, h)
                        g = Graphics.FromImage(.Image)
                        Dim f As New Font("ＭＳ ゴシック", 13)
                        DrawPicture(s, g, f, w, h, 2)
                        f.Dispose()
                        AddHandler item.Click, AddressOf Me.ConItemClick
                        .ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
                        .Image = .Image
                    End With
                    .Items.Add(item)
                    g.Dispose()
                Next

            End With
            Me.PictureBox1.ContextMenuStrip = ConM
        End If

    End Sub

    Public Event _MyContextSet()


    ''' <summary>
    ''' After the menu closes, moves the mouse pointer to the cell's centre. For example, a 12×12
    ''' cell at screen point (100,200) puts the pointer at (106,206).
    ''' </summary>
    Private Sub ConM_Closed(ByVal sender As Object, ByVal e As System.EventArgs)

        'メニューを閉じたとき 対応枠へカーソル移動
        With Me
            Dim p0 As Point = .PictureBox1.ClientRectangle.Location
            Dim posNow As Point = .PictureBox1.PointToScreen(p0)
            Dim p1 As New Point(posNow.X + .Width / 2, posNow.Y + .Height / 2)
            Cursor.Position = p1
        End With

    End Sub

    ''' <summary>
    ''' Applies the chosen symbol only when it differs from the current text, and 消す clears the
    ''' cell. _MyContextSet is raised after the setter has redrawn the cell, and is not raised at
    ''' all when nothing changed.
    ''' </summary>
    Private Sub ConItemClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim sItem As System.Windows.Forms.ToolStripMenuItem = TryCast(sender, System.Windows.Forms.ToolStripMenuItem)
        If Me._文字列 <> sItem.Text Then
            If sItem.Text = "消す" Then
                Me._文字列 = ""

            Else
                Me._文字列 = sItem.Text
            End If
            RaiseEvent _MyContextSet()
        End If

    End Sub

    Private Sub PictureBox1_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.PictureBox1.BackColor = System.Drawing.Color.Pink
    End Sub

    ''' <summary>
    ''' Keeps the pink hover colour while the context menu is open. The menu always exists here,
    ''' because this handler is attached only in the same branch that creates it.
    ''' </summary>
    Private Sub PictureBox1_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Not Me.PictureBox1.ContextMenuStrip.Visible Then
            Me.PictureBox1.BackColor = System.Drawing.Color.White
        End If
    End Sub

    ''' <summary>
    ''' While a drag from this control is in progress, replaces the default drag cursors with a
    ''' hand.
    ''' </summary>
    Private Sub PictureBox1_GiveFeedback(ByVal sender As Object, ByVal e As System.Windows.Forms.GiveFeedbackEventArgs) Handles Me.GiveFeedback
        e.UseDefaultCursors = False
        Cursor.Current = Cursors.Hand
    End Sub

End Class
