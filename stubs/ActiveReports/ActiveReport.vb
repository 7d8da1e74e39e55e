' Stand-in for the DataDynamics ActiveReports reporting library: a report and the plain engine that runs it.
Namespace DataDynamics.ActiveReports

    ''' <summary>
    ''' Run raises ReportStart, DataInitialize, then FetchData per record (once per DataSource row, or until
    ''' EOF without one), Format/BeforePrint/AfterPrint per section and PageStart/PageEnd per page, then
    ''' ReportEnd. Sections are laid top to bottom on pages of PageSettings' size; each visible control's
    ''' text, lines, shapes and pictures go onto Document.Pages. Units are inches.
    ''' </summary>
    Public Class ActiveReport
        Inherits System.ComponentModel.Component
        Implements System.ComponentModel.ISupportInitialize

        Public Class FetchEventArgs
            Inherits EventArgs
            Public Property EOF As Boolean
        End Class

        Public Event ReportStart(sender As Object, e As EventArgs)
        Public Event ReportEnd(sender As Object, e As EventArgs)
        Public Event DataInitialize(sender As Object, e As EventArgs)
        Public Event FetchData(sender As Object, eArgs As FetchEventArgs)
        Public Event PageStart(sender As Object, e As EventArgs)
        Public Event PageEnd(sender As Object, e As EventArgs)

        Public ReadOnly Property Document As New Document.Document
        Public ReadOnly Property PageSettings As New PageSettings
        Public ReadOnly Property Sections As New SectionCollection
        Public ReadOnly Property StyleSheet As New List(Of DDCssLib.StyleSheetRule)
        Public ReadOnly Property Fields As New FieldCollection
        Public Property DataSource As Object
        Public Property PrintWidth As Single = 6.5F
        Public Property MasterReport As Boolean
        ''' <summary>
        ''' ScriptLanguage is only stored here and nothing in Run reads it, so no report script is
        ''' ever run, unlike the library, which runs the report's script in this language.
        ''' </summary>
        Public Property ScriptLanguage As String

        Private mPage As Page
        Private mPageNo As Integer
        Private mY As Single
        Private mBodyOnPage As Boolean
        Private mBreakPending As Boolean
        Private mEmbedded As Boolean
        Private mGroupFirstPage As Integer
        Private ReadOnly mOpenGroups As New List(Of GroupHeader)
        ''' <summary>Text items whose page counts are known only later, with their text pattern.</summary>
        Private ReadOnly mLate As New List(Of KeyValuePair(Of PageItem, String))
        ''' <summary>Values seen so far by each SubTotal/GrandTotal text box.</summary>
        Private ReadOnly mTotals As New Dictionary(Of TextBox, List(Of Object))

        Public ReadOnly Property PageNumber As Integer
            Get
                Return mPageNo
            End Get
        End Property
        Public Shared Function CmToInch(cm As Single) As Single
            Return cm / 2.54F
        End Function
        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
        Public Sub LoadLayout(reader As System.Xml.XmlTextReader)
            ' Any layout file is refused with NotSupportedException here, whereas the library's
            ' LoadLayout reads an .rpx layout into the report's sections and controls.
            Throw New NotSupportedException("This reporting stand-in does not read layout (.rpx) files.")
        End Sub

        Public Sub Run()
            Run(False)
        End Sub
        Public Sub Run(syncDocument As Boolean)
            Document.Pages.Clear()
            mPage = Nothing : mPageNo = 0 : mBreakPending = False
            mOpenGroups.Clear() : mLate.Clear() : mTotals.Clear()
            RaiseEvent ReportStart(Me, EventArgs.Empty)
            RaiseEvent DataInitialize(Me, EventArgs.Empty)
            Dim rows = DataRows()
            Dim headers = Sections.OfType(Of GroupHeader)().ToList()
            Dim footers = Sections.OfType(Of GroupFooter)().ToList()
            Dim keys(headers.Count - 1) As Object
            Body(Sections.OfType(Of ReportHeader)().FirstOrDefault())
            Dim i = 0
            While NextRecord(rows, i)
                Dim level = -1
                For g = 0 To headers.Count - 1
                    If i = 0 OrElse (headers(g).DataField <> "" AndAlso Not Equals(FieldValue(headers(g).DataField), keys(g))) Then level = g : Exit For
                Next
                If level >= 0 Then
                    If i > 0 Then CloseGroups(level, footers)
                    For g = level To headers.Count - 1
                        keys(g) = FieldValue(headers(g).DataField)
                        Body(headers(g))
                        If g = 0 Then mGroupFirstPage = Math.Max(1, mPageNo)
                        mOpenGroups.Add(headers(g))
                    Next
                End If
                AddTotals(level = 0)
                Body(Sections.OfType(Of Detail)().FirstOrDefault())
                i += 1
            End While
            If i > 0 Then CloseGroups(0, footers)
            Body(Sections.OfType(Of ReportFooter)().FirstOrDefault())
            If mPage Is Nothing Then StartPage()
            EndPage()
            FillLate("{PageCount}", mPageNo)
            RaiseEvent ReportEnd(Me, EventArgs.Empty)
        End Sub

        ''' <summary>Runs as a SubReport: one endless page, no page sections. Returns the height used.</summary>
        Friend Function RunEmbedded(ByRef items As List(Of PageItem)) As Single
            mEmbedded = True
            Try
                Run(False)
            Finally
                mEmbedded = False
            End Try
            items = mPage.Items
            Return mY
        End Function

        Private Function DataRows() As IList
            If DataSource Is Nothing Then Return Nothing
            If TypeOf DataSource Is DataTable Then Return CType(DataSource, DataTable).Rows.Cast(Of Object)().ToList()
            Return CType(DataSource, IEnumerable).Cast(Of Object)().ToList()
        End Function
        Private Function NextRecord(rows As IList, i As Integer) As Boolean
            If rows IsNot Nothing AndAlso i >= rows.Count Then Return False
            Dim e As New FetchEventArgs With {.EOF = rows Is Nothing AndAlso i > 0}
            If rows IsNot Nothing Then LoadFields(rows(i))
            RaiseEvent FetchData(Me, e)
            Return Not e.EOF
        End Function
        Private Sub LoadFields(row As Object)
            If TypeOf row Is DataRowView Then row = CType(row, DataRowView).Row
            Dim r = TryCast(row, DataRow)
            If r IsNot Nothing Then
                For Each c As DataColumn In r.Table.Columns
                    Fields(c.ColumnName).Value = r(c)
                Next
                Return
            End If
            For Each p In row.GetType().GetProperties()
                If p.GetIndexParameters().Length = 0 Then Fields(p.Name).Value = p.GetValue(row)
            Next
            For Each f In row.GetType().GetFields()
                Fields(f.Name).Value = f.GetValue(row)
            Next
        End Sub
        Private Function FieldValue(name As String) As Object
            Return If(String.IsNullOrEmpty(name) OrElse Not Fields.ContainsKey(name), Nothing, Fields(name).Value)
        End Function

        Private Sub CloseGroups(level As Integer, footers As List(Of GroupFooter))
            For g = mOpenGroups.Count - 1 To level Step -1
                If footers.Count - 1 - g >= 0 Then Body(footers(footers.Count - 1 - g))
                mOpenGroups.RemoveAt(g)
            Next
            If level = 0 Then FillLate("{GroupPageCount}", mPageNo - mGroupFirstPage + 1)
        End Sub
        Private Sub FillLate(token As String, count As Integer)
            For Each kv In mLate.ToList()
                If Not kv.Value.Contains(token) Then Continue For
                kv.Key.Text = kv.Value.Replace(token, count.ToString())
                mLate.Remove(kv)
                If kv.Key.Text.Contains("{") Then mLate.Add(New KeyValuePair(Of PageItem, String)(kv.Key, kv.Key.Text))
            Next
        End Sub
        ''' <summary>Feeds the current record to every SubTotal/GrandTotal box; SubTotals restart with a new outer group.</summary>
        Private Sub AddTotals(newGroup As Boolean)
            For Each t In Sections.SelectMany(Function(s) s.Controls).OfType(Of TextBox)()
                If t.SummaryType <> SummaryType.SubTotal AndAlso t.SummaryType <> SummaryType.GrandTotal Then Continue For
                If Not mTotals.ContainsKey(t) OrElse (newGroup AndAlso t.SummaryType = SummaryType.SubTotal) Then mTotals(t) = New List(Of Object)
                Dim v = FieldValue(t.DataField)
                If t.CountNullValues OrElse (v IsNot Nothing AndAlso Not IsDBNull(v)) Then mTotals(t).Add(v)
            Next
        End Sub
        Private Function Total(t As TextBox) As Object
            Dim vs = mTotals(t)
            Select Case t.SummaryFunc
                Case SummaryFunc.Count : Return vs.Count
                Case SummaryFunc.Min : Return If(vs.Count = 0, Nothing, vs.Min())
                Case SummaryFunc.Max : Return If(vs.Count = 0, Nothing, vs.Max())
            End Select
            ' Every SummaryFunc other than Count, Min and Max ends here as a plain sum of the
            ' values converted to Double, whereas the library gives each of its other functions,
            ' such as Avg, its own result.
            Return vs.Sum(Function(v) CDbl(v))
        End Function

        ''' <summary>Puts bound values and running summaries into a section's controls before its Format.</summary>
        Private Sub Bind(s As Section)
            For Each c In s.Controls
                Dim t = TryCast(c, TextBox)
                If t IsNot Nothing AndAlso mTotals.ContainsKey(t) Then
                    t.Value = Total(t)
                ElseIf t IsNot Nothing AndAlso t.SummaryType = SummaryType.PageCount Then
                    If t.SummaryRunning <> SummaryRunning.None Then t.Value = If(t.SummaryRunning = SummaryRunning.Group, mPageNo - mGroupFirstPage + 1, mPageNo)
                ElseIf c.DataField <> "" AndAlso Fields.ContainsKey(c.DataField) Then
                    Dim v = Fields(c.DataField).Value
                    If t IsNot Nothing Then t.Value = v Else c.Text = If(v Is Nothing, "", v.ToString())
                End If
            Next
        End Sub

        Private Sub Body(s As Section)
            If s Is Nothing Then Return
            Bind(s)
            s.OnFormat()
            If Not s.Visible Then Return
            If mPage Is Nothing Then StartPage()
            If Not mEmbedded AndAlso mBodyOnPage AndAlso (mBreakPending OrElse s.NewPage = NewPage.Before) Then BreakPage()
            mBreakPending = False
            Place(s, True)
            If s.NewPage = NewPage.After Then mBreakPending = True
        End Sub

        ''' <summary>Grows the section's text boxes to their text, starts a new page when a body section does
        ''' not fit, raises BeforePrint, draws the section at the cursor and raises AfterPrint. Heights
        ''' and tops changed after Format are put back for the next record.</summary>
        Private Sub Place(s As Section, isBody As Boolean)
            Dim saved = s.Controls.Where(Function(c) Not TypeOf c Is Line).ToDictionary(Function(c) c, Function(c) c.Height)
            Dim tops = s.Controls.ToDictionary(Function(c) c, Function(c) c.Top)
            Dim subs As New Dictionary(Of ARControl, List(Of PageItem))
            Dim h = Grow(s, subs)
            If isBody AndAlso Not mEmbedded AndAlso mBodyOnPage AndAlso mY + h > Bottom() + 0.001F Then BreakPage()
            s.OnBeforePrint()
            h = SectionHeight(s)
            Draw(s, mY, h, subs)
            mY += h
            ' A section of no height puts nothing on the page.
            If isBody AndAlso h > 0 Then mBodyOnPage = True
            For Each kv In saved
                kv.Key.Height = kv.Value
            Next
            For Each kv In tops
                kv.Key.Top = kv.Value
            Next
            s.OnAfterPrint()
            For Each b In s.Bookmarks
                mPage.Bookmarks.Add(New Bookmark(b))
            Next
            s.Bookmarks.Clear()
        End Sub
        Private Function Grow(s As Section, subs As Dictionary(Of ARControl, List(Of PageItem))) As Single
            Dim was = s.Controls.ToDictionary(Function(c) c, Function(c) c.Top + c.Height)
            For Each c In s.Controls.Where(Function(x) x.Visible)
                Dim sr = TryCast(c, SubReport)
                If sr IsNot Nothing AndAlso sr.Report IsNot Nothing Then
                    Dim items As List(Of PageItem) = Nothing
                    Dim used = sr.Report.RunEmbedded(items)
                    subs(c) = items
                    If used > c.Height AndAlso c.CanGrow Then c.Height = used
                ElseIf TypeOf c Is TextBox AndAlso c.CanGrow AndAlso Not String.IsNullOrEmpty(c.Text) Then
                    Dim p = c.Padding
                    Dim need = Measure.Text(c.Text, c.Font, c.Width - (p.Left + p.Right) / 72.0F).Height + (p.Top + p.Bottom) / 72.0F
                    If need > c.Height Then c.Height = need
                End If
            Next
            ' As the library lays out: a control moves down by as much as the controls above it (its top at or
            ' under their old bottom) grew or were moved; the section then grows to hold them.
            Dim done As New List(Of ARControl)
            For Each c In s.Controls.Where(Function(x) x.Visible).OrderBy(Function(x) x.Top).ToList()
                Dim d = done.Where(Function(a) c.Top >= was(a) - 0.001F).Select(Function(a) a.Top + a.Height - was(a)).DefaultIfEmpty(0).Max()
                If d > 0 Then c.Top += d
                done.Add(c)
            Next
            Return SectionHeight(s)
        End Function
        Private Function SectionHeight(s As Section) As Single
            Dim bottom = 0.0F
            For Each c In s.Controls.Where(Function(x) x.Visible)
                bottom = Math.Max(bottom, c.Top + c.Height)
            Next
            Dim h = s.Height
            If s.CanGrow Then h = Math.Max(h, bottom)
            If s.CanShrink Then h = Math.Min(h, bottom)
            Return h
        End Function

        Private Sub Draw(s As Section, y As Single, h As Single, subs As Dictionary(Of ARControl, List(Of PageItem)))
            Dim x0 = If(mEmbedded, 0, PageSettings.Margins.Left)
            If s.BackColor.A > 0 Then mPage.Items.Add(New PageItem With {.Kind = PageItemKind.Rect, .Bounds = New RectangleF(x0, y, PrintWidth, h), .BackColor = s.BackColor, .ForeColor = Color.Transparent})
            For Each c In s.Controls.Where(Function(x) x.Visible)
                Dim r As New RectangleF(x0 + c.Left, y + c.Top, c.Width, c.Height)
                Dim pen = If(c.LineStyle = LineStyle.Transparent, Color.Transparent, c.LineColor)
                If TypeOf c Is Line Then
                    Dim l = CType(c, Line)
                    mPage.Items.Add(New PageItem With {.Kind = PageItemKind.Line, .Bounds = New RectangleF(x0 + l.X1, y + l.Y1, l.X2 - l.X1, l.Y2 - l.Y1), .ForeColor = pen, .PenWidth = c.LineWeight})
                ElseIf TypeOf c Is Shape Then
                    mPage.Items.Add(New PageItem With {.Kind = If(CType(c, Shape).Style = ShapeType.Ellipse, PageItemKind.Ellipse, PageItemKind.Rect), .Bounds = r, .ForeColor = pen, .BackColor = c.BackColor, .PenWidth = c.LineWeight})
                ElseIf TypeOf c Is Picture Then
                    If CType(c, Picture).Image IsNot Nothing Then mPage.Items.Add(New PageItem With {.Kind = PageItemKind.Image, .Bounds = r, .Image = CType(c, Picture).Image})
                ElseIf subs.ContainsKey(c) Then
                    For Each it In subs(c)
                        it.Bounds.Offset(r.X, r.Y)
                        mPage.Items.Add(it)
                    Next
                ElseIf TypeOf c Is ReportInfo Then
                    Late(AddText(c, r, CType(c, ReportInfo).FormatString.Replace("{PageNumber}", mPageNo.ToString())))
                ElseIf TypeOf c Is TextBox AndAlso CType(c, TextBox).SummaryType = SummaryType.PageCount AndAlso c.SummaryRunning = SummaryRunning.None Then
                    Late(AddText(c, r, If(c.SummaryGroup = "", "{PageCount}", "{GroupPageCount}")))
                ElseIf TypeOf c Is TextBox OrElse TypeOf c Is Label Then
                    AddText(c, r, c.Text)
                End If
                Dim b = c.Border
                Side(b.TopStyle, b.TopColor, r.Left, r.Top, r.Right, r.Top)
                Side(b.BottomStyle, b.BottomColor, r.Left, r.Bottom, r.Right, r.Bottom)
                Side(b.LeftStyle, b.LeftColor, r.Left, r.Top, r.Left, r.Bottom)
                Side(b.RightStyle, b.RightColor, r.Right, r.Top, r.Right, r.Bottom)
            Next
        End Sub
        Private Sub Late(it As PageItem)
            If it.Text.Contains("{") Then mLate.Add(New KeyValuePair(Of PageItem, String)(it, it.Text))
        End Sub
        Private Function AddText(c As ARControl, r As RectangleF, text As String) As PageItem
            Dim p = c.Padding
            Dim it As New PageItem With {.Kind = PageItemKind.Text, .Text = text, .Font = c.Font, .ForeColor = c.ForeColor,
                .Bounds = New RectangleF(r.X + p.Left / 72.0F, r.Y + p.Top / 72.0F, r.Width - (p.Left + p.Right) / 72.0F, r.Height - (p.Top + p.Bottom) / 72.0F),
                .Alignment = c.Alignment, .VerticalAlignment = c.VerticalAlignment, .VerticalText = TypeOf c Is Label AndAlso CType(c, Label).VerticalText}
            mPage.Items.Add(it)
            Return it
        End Function
        Private Sub Side(style As BorderLineStyle, color As Color, x1 As Single, y1 As Single, x2 As Single, y2 As Single)
            If style <> BorderLineStyle.None Then mPage.Items.Add(New PageItem With {.Kind = PageItemKind.Line, .Bounds = New RectangleF(x1, y1, x2 - x1, y2 - y1), .ForeColor = color})
        End Sub

        Private Function PaperSize() As SizeF
            Dim w = PageSettings.PaperWidth, h = PageSettings.PaperHeight
            If PageSettings.Orientation = PageOrientation.Landscape AndAlso h > w Then Return New SizeF(h, w)
            Return New SizeF(w, h)
        End Function
        Private Function Bottom() As Single
            Dim pf = Sections.OfType(Of PageFooter)().FirstOrDefault()
            Return PaperSize().Height - PageSettings.Margins.Bottom - If(pf IsNot Nothing AndAlso pf.Visible, pf.Height, 0)
        End Function
        Private Sub BreakPage()
            EndPage()
            StartPage()
        End Sub
        ''' <summary>Takes the document's page of this number if the code made it already, else adds one;
        ''' raises PageStart, prints the page header and repeats the open group headers that ask for it.</summary>
        Private Sub StartPage()
            mPageNo += 1
            mBodyOnPage = False
            If mEmbedded Then
                mPage = New Page With {.Width = PrintWidth, .Height = Single.MaxValue}
                mY = 0
                Return
            End If
            If Document.Pages.Count >= mPageNo Then
                mPage = Document.Pages(mPageNo - 1)
            Else
                mPage = New Page
                Document.Pages.Add(mPage)
            End If
            Dim size = PaperSize()
            mPage.Width = size.Width : mPage.Height = size.Height : mPage.Orientation = PageSettings.Orientation
            mY = PageSettings.Margins.Top
            RaiseEvent PageStart(Me, EventArgs.Empty)
            Dim ph = Sections.OfType(Of PageHeader)().FirstOrDefault()
            If ph IsNot Nothing Then
                Bind(ph)
                ph.OnFormat()
                If ph.Visible Then Place(ph, False)
            End If
            For Each g In mOpenGroups.Where(Function(x) x.RepeatStyle <> RepeatStyle.None).ToList()
                Place(g, False)
            Next
        End Sub
        Private Sub EndPage()
            If mEmbedded Then Return
            Dim pf = Sections.OfType(Of PageFooter)().FirstOrDefault()
            If pf IsNot Nothing Then
                Bind(pf)
                pf.OnFormat()
                If pf.Visible Then
                    mY = PaperSize().Height - PageSettings.Margins.Bottom - pf.Height
                    Place(pf, False)
                End If
            End If
            RaiseEvent PageEnd(Me, EventArgs.Empty)
        End Sub
    End Class
End Namespace
