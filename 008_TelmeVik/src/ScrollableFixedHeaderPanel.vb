' Lays out a scrollable grid with a frozen left column header, a frozen top row header and a
' detail area, each hosted in its own bordered frame panel on a parent control. The constructor
' stores the geometry and bodies and then positions every frame in a fixed order, because each
' frame's location comes from the ones placed before it. Two scroll bars move the bodies inside
' their frames, so the frames clip them. The vertical bar moves the column header and the detail
' together, and the horizontal bar moves the row header and the detail together.
Imports System.Windows.Forms
Imports System.Drawing
Public Class ScrollableFixedHeaderPanel

    Public Property PanelColumHeaderFrame() As System.Windows.Forms.Panel
    ''' <summary>
    ''' Body controls are supplied by the caller and moved inside their frames; the Frame properties
    ''' are the clipping panels created here.
    ''' </summary>
    Dim PanelColumHeaderBody As System.Windows.Forms.Control

    Public Property PanelLinesHeaderFrame() As System.Windows.Forms.Panel
    Dim PanelLinesHeaderBody As System.Windows.Forms.Control

    Public Property PanelDetailFrame() As System.Windows.Forms.Panel
    Dim PanelDetailBody As System.Windows.Forms.Control

    Dim ScrollVertical As VScrollBar
    Dim ScrollHorizonal As HScrollBar
    Dim ParentFom As System.Windows.Forms.Control
    Dim FramePoint As System.Drawing.Point
    Dim FrameSize As System.Drawing.Size

    Sub New(ByVal argFramePoint As System.Drawing.Point, ByVal argFrameSize As System.Drawing.Size, _
            ByVal argParentFom As System.Windows.Forms.Control, ByVal argColumBody As System.Windows.Forms.Control, _
            ByVal argLinesBody As System.Windows.Forms.Control, ByVal argDetailBody As System.Windows.Forms.Control)
        FramePoint = argFramePoint
        FrameSize = argFrameSize
        ParentFom = argParentFom
        PanelColumHeaderFrame = New System.Windows.Forms.Panel
        PanelColumHeaderBody = argColumBody
        PanelLinesHeaderFrame = New System.Windows.Forms.Panel
        PanelLinesHeaderBody = argLinesBody
        PanelDetailFrame = New System.Windows.Forms.Panel
        PanelDetailBody = argDetailBody
        ColumAndLinesAdjsutmentControlls()
    End Sub

    Private Sub ColumAndLinesAdjsutmentControlls()

        ' The column header frame sits at the left, shifted down by the row header body's height
        ' and as tall as the whole frame size. For example, at point (10,10) with a row header 30
        ' high, its top is 40.
        Me.constructPanels(PanelColumHeaderFrame, PanelColumHeaderBody, New Size(PanelColumHeaderBody.Width, FrameSize.Height), New Point(FramePoint.X, FramePoint.Y + PanelLinesHeaderBody.Height), New Size(PanelColumHeaderBody.Width, PanelColumHeaderBody.Height))
        ' The row header frame starts at the column frame's right edge, and its top is lifted back
        ' by the row header height, so it lands at FramePoint.Y.
        Me.constructPanels(PanelLinesHeaderFrame, PanelLinesHeaderBody, New Size(FrameSize.Width, PanelLinesHeaderBody.Height), New Point(PanelColumHeaderFrame.Left + PanelColumHeaderFrame.Width, PanelColumHeaderFrame.Top - PanelLinesHeaderBody.Height), New Size(PanelLinesHeaderBody.Width, PanelLinesHeaderBody.Height))
        ' Moving one pixel left and one down makes the single borders of neighbouring frames
        ' overlap rather than doubling.
        PanelLinesHeaderFrame.Left -= 1
        PanelLinesHeaderFrame.Top += 1

        ' The detail frame takes the row header's left and width and the column header's top and
        ' height. Its body width then follows the row header body, so horizontal scrolling stays
        ' aligned.
        Me.constructPanels(PanelDetailFrame, PanelDetailBody, New Size(PanelLinesHeaderFrame.Width, PanelColumHeaderFrame.Height), New Point(PanelLinesHeaderFrame.Left, PanelColumHeaderFrame.Top), FrameSize)
        PanelDetailBody.Width = PanelLinesHeaderBody.Width

        ' The scroll bars are placed from the final frame positions and must exist before their
        ' maximums are set.
        constructScrollVertical()
        constructScrollHorizonal()
        ChangeScrollMaximum()

    End Sub

    Private Sub constructPanels(ByVal Frame As System.Windows.Forms.Panel, ByVal body As System.Windows.Forms.Control, _
                                ByVal Framesize As System.Drawing.Size, ByVal Framelocation As System.Drawing.Point, _
                                ByVal bodysize As System.Drawing.Size)
        Frame.Size = Framesize
        Frame.Location = Framelocation
        Frame.BorderStyle = BorderStyle.FixedSingle
        body.Location = New System.Drawing.Point(0, 0)
        body.Size = bodysize

        Frame.Controls.Add(body)
        ParentFom.Controls.Add(Frame)
    End Sub

    Private Sub constructScrollVertical()
        ScrollVertical = New VScrollBar
        AddHandler ScrollVertical.ValueChanged, AddressOf ScrollVertical_ScrollChanged
        ScrollVertical.Location = New Point(PanelLinesHeaderFrame.Left + PanelLinesHeaderFrame.Width, PanelLinesHeaderFrame.Top + PanelLinesHeaderFrame.Height)
        ScrollVertical.Height = PanelColumHeaderFrame.Height
        ParentFom.Controls.Add(ScrollVertical)
    End Sub

    Private Sub constructScrollHorizonal()
        ScrollHorizonal = New HScrollBar
        AddHandler ScrollHorizonal.ValueChanged, AddressOf ScrollHorizonal_ScrollChanged
        ScrollHorizonal.Location = New Point(PanelColumHeaderFrame.Left + PanelColumHeaderFrame.Width, PanelColumHeaderFrame.Top + PanelColumHeaderFrame.Height)
        ScrollHorizonal.Width = PanelLinesHeaderFrame.Width
        ParentFom.Controls.Add(ScrollHorizonal)
    End Sub


    Public Sub ChangeScrollMaximum()

        ' Each range is the body length minus the visible bar length plus 8. For example, a detail
        ' body 1000 high with a bar 400 high gives 608. This method can be called again after
        ' resizing the bodies.
        ScrollVertical.Maximum = PanelDetailBody.Height - ScrollVertical.Height + 8

        ScrollHorizonal.Maximum = PanelLinesHeaderBody.Width - ScrollHorizonal.Width + 8

    End Sub


    Private Sub ScrollVertical_ScrollChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The offset is negative so that the content moves up as the value grows, and both bodies
        ' move by the same amount to keep rows aligned.
        PanelColumHeaderBody.Top = 0 - ScrollVertical.Value
        PanelDetailBody.Top = 0 - ScrollVertical.Value
    End Sub

    Private Sub ScrollHorizonal_ScrollChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The row header and the detail body shift left together, so the columns stay under their
        ' headers.
        PanelLinesHeaderBody.Left = 0 - ScrollHorizonal.Value
        PanelDetailBody.Left = 0 - ScrollHorizonal.Value
    End Sub

End Class
