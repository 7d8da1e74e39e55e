' Stand-in for the DataDynamics ActiveReports reporting library: the preview control and its toolbar.
Namespace DataDynamics.ActiveReports.Toolbar
    Public Class Tool
        Public Property Id As Integer
        Public Property Caption As String = ""
        Public Property ImageIndex As Integer
    End Class
    Public Class Button
        Inherits Tool
    End Class
    Public Class Separator
        Inherits Tool
    End Class
    Public Class ToolClickEventArgs
        Inherits EventArgs
        Public ReadOnly Property Tool As Tool
        Public Sub New(tool As Tool)
            Me.Tool = tool
        End Sub
    End Class
    ''' <summary>The viewer's tools; every change redraws the tool strip.</summary>
    Public Class ToolCollection
        Inherits System.Collections.ObjectModel.Collection(Of Tool)
        Friend Changed As Action
        Protected Overrides Sub InsertItem(index As Integer, item As Tool)
            MyBase.InsertItem(index, item)
            Changed?.Invoke()
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            Changed?.Invoke()
        End Sub
        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            Changed?.Invoke()
        End Sub
    End Class
    Public Class ViewerToolbar
        Public Property Font As Font
        Public ReadOnly Property Tools As New ToolCollection
    End Class
End Namespace

Namespace DataDynamics.ActiveReports.Viewer
    Public Enum DisplayUnits
        Metric
    End Enum
    Public Enum ViewType
        Normal
        Continuous
    End Enum

    ''' <summary>Which page is shown (1 = first) and how large; a change repaints the viewer.</summary>
    Public Class ReportViewer
        Friend Changed As Action
        Private mPage As Integer
        Private mZoom As Single = 1
        ''' <summary>
        ''' This stub only stores DisplayUnits, MultiplePageCols, MultiplePageRows,
        ''' MultiplePageMode, RulerVisible and ViewType, and nothing reads them. The stub always
        ''' shows a single page with no rulers, unlike the library's viewer, which uses these
        ''' settings to lay out several pages, a continuous view or rulers.
        ''' </summary>
        Public Property DisplayUnits As DisplayUnits
        Public Property MultiplePageCols As Integer
        Public Property MultiplePageRows As Integer
        Public Property MultiplePageMode As Boolean
        Public Property RulerVisible As Boolean
        Public Property ViewType As ViewType
        Public Property CurrentPage As Integer
            Get
                Return mPage
            End Get
            Set(value As Integer)
                mPage = value
                Changed?.Invoke()
            End Set
        End Property
        Public Property Zoom As Single
            Get
                Return mZoom
            End Get
            Set(value As Single)
                mZoom = value
                Changed?.Invoke()
            End Set
        End Property
    End Class

    ''' <summary>Shows the current page of its Document plainly under a tool strip built from Toolbar.Tools.
    ''' The stock tools page and zoom; every click is also raised as ToolClick.</summary>
    Public Class Viewer
        Inherits System.Windows.Forms.UserControl
        Private Const 前頁 = 16, 次頁 = 17, 縮小 = 12, 拡大 = 13
        Private mDocument As New Global.DataDynamics.ActiveReports.Document.Document
        Private ReadOnly mStrip As New System.Windows.Forms.ToolStrip With {.Dock = System.Windows.Forms.DockStyle.Top}
        Private ReadOnly mPanel As New PagePanel With {.Dock = System.Windows.Forms.DockStyle.Fill, .BackColor = Color.DimGray, .AutoScroll = True}

        Public Event ToolClick(sender As Object, e As Global.DataDynamics.ActiveReports.Toolbar.ToolClickEventArgs)
        Public ReadOnly Property ReportViewer As New ReportViewer
        Public ReadOnly Property Toolbar As New Global.DataDynamics.ActiveReports.Toolbar.ViewerToolbar
        ''' <summary>
        ''' This stub never shows the table of contents and only holds the object, unlike the
        ''' library's viewer, which shows it in a pane beside the page.
        ''' </summary>
        Public ReadOnly Property TableOfContents As New Toc.TableOfContents
        Public Property TabTitleLength As Integer

        Public Sub New()
            Dim names = {"見出し", "", "印刷", "", "コピー", "", "検索", "", "単一ページ", "複数ページ", "連続ページ", "", "縮小", "拡大", "", "", "前のページ", "次のページ", "", "", "戻る", "進む"}
            For i = 0 To names.Length - 1
                Dim t = If(names(i) = "" AndAlso i <> 14 AndAlso i <> 18, New Global.DataDynamics.ActiveReports.Toolbar.Separator, New Global.DataDynamics.ActiveReports.Toolbar.Button)
                t.Id = i : t.Caption = names(i)
                Toolbar.Tools.Add(t)
            Next
            Toolbar.Tools.Changed = AddressOf Rebuild
            ReportViewer.Changed = AddressOf Rebuild
            mPanel.Owner = Me
            Controls.Add(mPanel)
            Controls.Add(mStrip)
            Rebuild()
        End Sub

        Public Property Document As Global.DataDynamics.ActiveReports.Document.Document
            Get
                Return mDocument
            End Get
            Set(value As Global.DataDynamics.ActiveReports.Document.Document)
                mDocument = value
                ReportViewer.CurrentPage = If(value IsNot Nothing AndAlso value.Pages.Count > 0, 1, 0)
            End Set
        End Property

        Friend ReadOnly Property ShownPage As Page
            Get
                Dim i = Math.Max(1, ReportViewer.CurrentPage) - 1
                Return If(mDocument IsNot Nothing AndAlso i < mDocument.Pages.Count, mDocument.Pages(i), Nothing)
            End Get
        End Property

        Private Sub Rebuild()
            mStrip.Items.Clear()
            If Toolbar.Font IsNot Nothing Then mStrip.Font = Toolbar.Font
            For Each t In Toolbar.Tools
                If TypeOf t Is Global.DataDynamics.ActiveReports.Toolbar.Separator Then
                    mStrip.Items.Add(New System.Windows.Forms.ToolStripSeparator)
                    Continue For
                End If
                Dim text = t.Caption
                If t.Id = 14 Then text = CInt(ReportViewer.Zoom * 100) & "%"
                If t.Id = 18 Then text = Math.Max(1, ReportViewer.CurrentPage) & " / " & If(mDocument Is Nothing, 0, mDocument.Pages.Count)
                Dim tool = t
                ' This stub shows each tool's Caption as plain text and ignores ImageIndex, unlike
                ' the library's toolbar, which draws each tool's image.
                mStrip.Items.Add(New System.Windows.Forms.ToolStripButton(text, Nothing, Sub() Clicked(tool)))
            Next
            Dim p = ShownPage
            mPanel.AutoScrollMinSize = If(p Is Nothing, Size.Empty, New Size(CInt(p.Width * 96 * ReportViewer.Zoom) + 20, CInt(p.Height * 96 * ReportViewer.Zoom) + 20))
            mPanel.Invalidate()
        End Sub

        ''' <summary>
        ''' Only the previous-page, next-page, zoom-out and zoom-in ids act here. Print, copy, find,
        ''' the view modes and back or forward do nothing in this stub except raise ToolClick,
        ''' whereas the library's viewer carries out those actions.
        ''' </summary>
        Private Sub Clicked(t As Global.DataDynamics.ActiveReports.Toolbar.Tool)
            Dim count = If(mDocument Is Nothing, 0, mDocument.Pages.Count)
            Select Case t.Id
                Case 前頁 : ReportViewer.CurrentPage = Math.Max(1, ReportViewer.CurrentPage - 1)
                Case 次頁 : ReportViewer.CurrentPage = Math.Min(count, ReportViewer.CurrentPage + 1)
                Case 縮小 : ReportViewer.Zoom = ReportViewer.Zoom / 1.25F
                Case 拡大 : ReportViewer.Zoom = ReportViewer.Zoom * 1.25F
            End Select
            RaiseEvent ToolClick(Me, New Global.DataDynamics.ActiveReports.Toolbar.ToolClickEventArgs(t))
        End Sub

        Private Class PagePanel
            Inherits System.Windows.Forms.Panel
            Friend Owner As Viewer
            Public Sub New()
                DoubleBuffered = True
            End Sub
            Protected Overrides Sub OnPaint(e As System.Windows.Forms.PaintEventArgs)
                MyBase.OnPaint(e)
                Dim p = Owner.ShownPage
                If p Is Nothing Then Return
                Dim scale = 96 * Owner.ReportViewer.Zoom
                Dim origin As New PointF(10 + AutoScrollPosition.X, 10 + AutoScrollPosition.Y)
                e.Graphics.FillRectangle(Brushes.White, origin.X, origin.Y, p.Width * scale, p.Height * scale)
                PagePainter.Paint(e.Graphics, p, origin, scale)
            End Sub
        End Class
    End Class
End Namespace
