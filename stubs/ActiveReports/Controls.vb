' Stand-in for the DataDynamics ActiveReports / DDCssLib reporting library: report controls, sections, borders and style rules.
Namespace DataDynamics.ActiveReports

    Public Enum BorderLineStyle
        None
        Solid
        Dash
        Dot
        DashDot
        DashDotDot
    End Enum
    ''' <summary>Values 0..5 follow BorderLineStyle, so the code may assign the integers.</summary>
    Public Enum LineStyle
        Transparent
        Solid
        Dash
        Dot
        DashDot
        DashDotDot
    End Enum
    Public Enum GroupKeepTogether
        None
        FirstDetail
        All
    End Enum
    Public Enum NewPage
        None
        Before
        After
    End Enum
    Public Enum RepeatStyle
        None
        OnPage
        All
        OnPageIncludeNoDetail
    End Enum
    Public Enum ShapeType
        Rectangle
        Ellipse
        RoundRect
    End Enum
    Public Enum SizeModes
        Clip
        Stretch
        Zoom
    End Enum
    Public Enum SummaryFunc
        Sum
        Count
        Min
        Max
    End Enum
    Public Enum SummaryRunning
        None
        Group
        All
    End Enum
    Public Enum SummaryType
        None
        SubTotal
        GrandTotal
        PageCount
    End Enum
    Public Enum TextAlignment
        Left
        Right
        Center
    End Enum
    Public Enum VerticalTextAlignment
        Top
        Middle
        Bottom
    End Enum

    Public Class Border
        Private mStyle As BorderLineStyle
        Public Property TopStyle As BorderLineStyle
        Public Property LeftStyle As BorderLineStyle
        Public Property RightStyle As BorderLineStyle
        Public Property BottomStyle As BorderLineStyle
        Public Property TopColor As Color = Color.Black
        Public Property LeftColor As Color = Color.Black
        Public Property RightColor As Color = Color.Black
        Public Property BottomColor As Color = Color.Black
        Public Property Shadow As Boolean
        ''' <summary>Sets all four sides.</summary>
        Public Property Style As BorderLineStyle
            Get
                Return mStyle
            End Get
            Set(value As BorderLineStyle)
                mStyle = value
                TopStyle = value : LeftStyle = value : RightStyle = value : BottomStyle = value
            End Set
        End Property
    End Class

    ''' <summary>Inner spacing of a text control, in points.</summary>
    Public Structure PaddingEx
        Public Left, Top, Right, Bottom As Integer
        Public Sub New(all As Integer)
            Me.New(all, all, all, all)
        End Sub
        Public Sub New(left As Integer, top As Integer, right As Integer, bottom As Integer)
            Me.Left = left : Me.Top = top : Me.Right = right : Me.Bottom = bottom
        End Sub
        Public Shared Operator =(a As PaddingEx, b As PaddingEx) As Boolean
            Return a.Left = b.Left AndAlso a.Top = b.Top AndAlso a.Right = b.Right AndAlso a.Bottom = b.Bottom
        End Operator
        Public Shared Operator <>(a As PaddingEx, b As PaddingEx) As Boolean
            Return Not a = b
        End Operator
    End Structure

    Public Class ControlCollection
        Inherits System.Collections.ObjectModel.Collection(Of ARControl)
        Public Sub AddRange(controls As ARControl())
            For Each c In controls
                Add(c)
            Next
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As ARControl)
            item.Owner = Me
            MyBase.InsertItem(index, item)
        End Sub
    End Class

    ''' <summary>Common base of every report control; positions and sizes are in inches.</summary>
    Public Class ARControl
        Implements System.ComponentModel.ISupportInitialize
        Friend Owner As ControlCollection
        Private mFont As Font
        Private mAlignment As TextAlignment?
        Private mVertical As VerticalTextAlignment?
        Private mForeColor As Color?

        Public Property Name As String = ""
        Public Overridable Property Left As Single
        Public Overridable Property Top As Single
        Public Overridable Property Width As Single
        Public Overridable Property Height As Single
        Public Property Visible As Boolean = True
        Public Property Border As New Border
        Public Property DataField As String = ""
        Public Property Tag As Object
        Public Property Style As String = ""
        Public Property HyperLink As String
        Public Property Text As String
        Public Property CanGrow As Boolean = True
        Public Property CanShrink As Boolean
        Public Property WordWrap As Boolean = True
        Public Property MultiLine As Boolean = True
        Public Property CharacterSpacing As Single
        Public Property LineSpacing As Single
        Public Property Padding As PaddingEx
        Public Property BackColor As Color = Color.Transparent
        Public Property LineColor As Color = Color.Black
        Public Property LineStyle As LineStyle = LineStyle.Solid
        Public Property LineWeight As Single = 1
        Public Property SummaryGroup As String = ""
        Public Property SummaryRunning As SummaryRunning

        ''' <summary>An explicit font, else the font the Style string names (10pt ＭＳ ゴシック by default).</summary>
        Public Property Font As Font
            Get
                If mFont IsNot Nothing Then Return mFont
                Dim size = StyleValue("font-size").Replace("pt", "")
                Dim family = StyleValue("font-family").Trim(""""c)
                Return New Font(If(family = "", "ＭＳ ゴシック", family), If(size = "", 10.0F, CSng(Val(size))),
                                If(StyleValue("font-weight") = "bold", FontStyle.Bold, FontStyle.Regular))
            End Get
            Set(value As Font)
                mFont = If(value Is Nothing, Nothing, CType(value.Clone(), Font))
            End Set
        End Property
        Public Property ForeColor As Color
            Get
                If mForeColor.HasValue Then Return mForeColor.Value
                Dim c = StyleValue("color")
                Return If(c = "", Color.Black, Color.FromName(c))
            End Get
            Set(value As Color)
                mForeColor = value
            End Set
        End Property
        Public Property Alignment As TextAlignment
            Get
                If mAlignment.HasValue Then Return mAlignment.Value
                Select Case StyleValue("text-align")
                    Case "right" : Return TextAlignment.Right
                    Case "center" : Return TextAlignment.Center
                End Select
                Return TextAlignment.Left
            End Get
            Set(value As TextAlignment)
                mAlignment = value
            End Set
        End Property
        Public Property VerticalAlignment As VerticalTextAlignment
            Get
                If mVertical.HasValue Then Return mVertical.Value
                Select Case StyleValue("vertical-align")
                    Case "middle" : Return VerticalTextAlignment.Middle
                    Case "bottom" : Return VerticalTextAlignment.Bottom
                End Select
                Return VerticalTextAlignment.Top
            End Get
            Set(value As VerticalTextAlignment)
                mVertical = value
            End Set
        End Property
        Public Property Size As SizeF
            Get
                Return New SizeF(Width, Height)
            End Get
            Set(value As SizeF)
                Width = value.Width : Height = value.Height
            End Set
        End Property
        Public Property Location As PointF
            Get
                Return New PointF(Left, Top)
            End Get
            Set(value As PointF)
                Left = value.X : Top = value.Y
            End Set
        End Property
        Public ReadOnly Property Bounds As RectangleF
            Get
                Return New RectangleF(Left, Top, Width, Height)
            End Get
        End Property

        ''' <summary>Reads one property out of a CSS-like Style string ("text-align: right; ...").</summary>
        Friend Function StyleValue(key As String) As String
            For Each part In If(Style, "").Split(";"c)
                Dim kv = part.Split(":"c)
                If kv.Length = 2 AndAlso kv(0).Trim().ToLowerInvariant() = key Then Return kv(1).Trim().ToLowerInvariant()
            Next
            Return ""
        End Function
        Public Sub BringToFront()
            Reorder(True)
        End Sub
        Public Sub SendToBack()
            Reorder(False)
        End Sub
        Private Sub Reorder(front As Boolean)
            If Owner Is Nothing Then Return
            Owner.Remove(Me)
            If front Then Owner.Add(Me) Else Owner.Insert(0, Me)
        End Sub
        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class TextBox
        Inherits ARControl
        Private mValue As Object
        Public Property OutputFormat As String
        Public Property CountNullValues As Boolean
        Public Property SummaryFunc As SummaryFunc
        Public Property SummaryType As SummaryType
        ''' <summary>Setting a value shows it through OutputFormat.</summary>
        Public Property Value As Object
            Get
                Return If(mValue, Text)
            End Get
            Set(value As Object)
                mValue = value
                If value Is Nothing OrElse IsDBNull(value) Then
                    Text = ""
                ElseIf String.IsNullOrEmpty(OutputFormat) OrElse TypeOf value Is String Then
                    Text = value.ToString()
                Else
                    Text = Microsoft.VisualBasic.Format(value, OutputFormat)
                End If
            End Set
        End Property
    End Class

    Public Class Label
        Inherits ARControl
        Public Property TextJustify As Integer
        Public Property VerticalText As Boolean
    End Class

    ''' <summary>A line from (X1, Y1) to (X2, Y2); Left/Top/Width/Height are read from and moved with its ends.</summary>
    Public Class Line
        Inherits ARControl
        Public Property X1 As Single
        Public Property Y1 As Single
        Public Property X2 As Single
        Public Property Y2 As Single
        Public Property AnchorBottom As Boolean
        Public Overrides Property Left As Single
            Get
                Return Math.Min(X1, X2)
            End Get
            Set(value As Single)
                Dim d = value - Left
                X1 += d : X2 += d
            End Set
        End Property
        Public Overrides Property Top As Single
            Get
                Return Math.Min(Y1, Y2)
            End Get
            Set(value As Single)
                Dim d = value - Top
                Y1 += d : Y2 += d
            End Set
        End Property
        Public Overrides Property Width As Single
            Get
                Return Math.Abs(X2 - X1)
            End Get
            Set(value As Single)
                X2 = X1 + value
            End Set
        End Property
        Public Overrides Property Height As Single
            Get
                Return Math.Abs(Y2 - Y1)
            End Get
            Set(value As Single)
                Y2 = Y1 + value
            End Set
        End Property
    End Class

    Public Class Shape
        Inherits ARControl
        Public Property RoundingRadius As Single
        Public Shadows Property Style As ShapeType
    End Class

    Public Class Picture
        Inherits ARControl
        Public Property Image As Image
        Public Property ImageData As Object
        Public Property SizeMode As SizeModes
    End Class

    ''' <summary>Runs its Report into the parent's page at its own place.</summary>
    Public Class SubReport
        Inherits ARControl
        ''' <summary>
        ''' This stub only holds Report and runs nothing, whereas ActiveReports runs the subreport's
        ''' own report inside the parent page at this control's place.
        ''' </summary>
        Public Property Report As ActiveReport
        Public Property ReportName As String
        Public Property CloseBorder As Boolean
    End Class

    Public Class PageBreak
        Inherits ARControl
    End Class

    ''' <summary>Shows FormatString with {PageNumber} and {PageCount} filled in.</summary>
    Public Class ReportInfo
        Inherits ARControl
        ''' <summary>
        ''' This stub only stores FormatString and fills nothing in; ActiveReports puts the page
        ''' number and page count in for {PageNumber} and {PageCount} when it renders the page.
        ''' </summary>
        Public Property FormatString As String = "{PageNumber}"
    End Class

    ''' <summary>One band of a report; the events run as the report lays it out.</summary>
    Public Class Section
        Public Property Name As String = ""
        Public Property Height As Single
        Public Property Visible As Boolean = True
        Public Property CanGrow As Boolean = True
        Public Property CanShrink As Boolean
        Public Property KeepTogether As Boolean
        Public Property NewPage As NewPage
        Public Property PrintAtBottom As Boolean
        Public Property BackColor As Color = Color.Transparent
        Public Property ColumnLayout As Boolean = True
        Public Property ColumnSpacing As Single
        Public Property DataField As String = ""
        Public Property GroupKeepTogether As GroupKeepTogether
        Public Property RepeatStyle As RepeatStyle
        Public Property RepeatToFill As Boolean
        Public ReadOnly Property Controls As New ControlCollection
        Friend ReadOnly Bookmarks As New List(Of String)

        ''' <summary>
        ''' This stub raises Format, BeforePrint and AfterPrint only when OnFormat, OnBeforePrint or
        ''' OnAfterPrint is called; ActiveReports raises them itself for each section as it runs the
        ''' report.
        ''' </summary>
        Public Event Format(sender As Object, e As EventArgs)
        Public Event BeforePrint(sender As Object, e As EventArgs)
        Public Event AfterPrint(sender As Object, e As EventArgs)

        Public Sub AddBookmark(label As String)
            Bookmarks.Add(label)
        End Sub
        Friend Sub OnFormat()
            RaiseEvent Format(Me, EventArgs.Empty)
        End Sub
        Friend Sub OnBeforePrint()
            RaiseEvent BeforePrint(Me, EventArgs.Empty)
        End Sub
        Friend Sub OnAfterPrint()
            RaiseEvent AfterPrint(Me, EventArgs.Empty)
        End Sub
    End Class
    Public Class Detail
        Inherits Section
    End Class
    Public Class PageHeader
        Inherits Section
    End Class
    Public Class PageFooter
        Inherits Section
    End Class
    Public Class GroupHeader
        Inherits Section
    End Class
    Public Class GroupFooter
        Inherits Section
    End Class
    Public Class ReportHeader
        Inherits Section
    End Class
    Public Class ReportFooter
        Inherits Section
    End Class

    ''' <summary>A report's sections in print order; adding one whose Name is taken replaces that one in its place.</summary>
    Public Class SectionCollection
        Inherits List(Of Section)
        Public Shadows Sub Add(section As Section)
            Dim i = FindIndex(Function(s) s.Name <> "" AndAlso s.Name = section.Name)
            If i >= 0 Then Item(i) = section Else MyBase.Add(section)
        End Sub
    End Class

    Public Class Field
        Public Property Value As Object
    End Class
    ''' <summary>Report fields by name; a name read before it is added is added empty.</summary>
    Public Class FieldCollection
        Inherits Dictionary(Of String, Field)
        Public Overloads Sub Add(name As String)
            MyBase.Item(name) = New Field
        End Sub
        Default Public Shadows ReadOnly Property Item(name As String) As Field
            Get
                If Not ContainsKey(name) Then MyBase.Item(name) = New Field
                Return MyBase.Item(name)
            End Get
        End Property
    End Class

    Public Class Margins
        Public Property Top As Single = 1
        Public Property Bottom As Single = 1
        Public Property Left As Single = 1
        Public Property Right As Single = 1
    End Class

    ''' <summary>Paper size in inches; a known PaperKind sets it.</summary>
    Public Class PageSettings
        Private mKind As Drawing.Printing.PaperKind
        Public Property DefaultPaperSize As Boolean = True
        Public Property Gutter As Single
        Public ReadOnly Property Margins As New Margins
        Public Property Orientation As Document.PageOrientation
        Public Property PaperWidth As Single = 8.5F
        Public Property PaperHeight As Single = 11.0F
        Public Property PaperKind As Drawing.Printing.PaperKind
            Get
                Return mKind
            End Get
            Set(value As Drawing.Printing.PaperKind)
                mKind = value
                Select Case value
                    Case Drawing.Printing.PaperKind.A4 : PaperWidth = 8.267716F : PaperHeight = 11.69291F
                    Case Drawing.Printing.PaperKind.A3 : PaperWidth = 11.69291F : PaperHeight = 16.53543F
                    Case Drawing.Printing.PaperKind.B4 : PaperWidth = 10.11811F : PaperHeight = 14.33071F
                    Case Drawing.Printing.PaperKind.B5 : PaperWidth = 7.165354F : PaperHeight = 10.11811F
                End Select
            End Set
        End Property
    End Class
End Namespace

Namespace DataDynamics.ActiveReports.Toc
    ''' <summary>The viewer's table-of-contents pane (its caption and width).</summary>
    Public Class TableOfContents
        Public Property Text As String
        Public Property Width As Integer
    End Class
End Namespace

Namespace DDCssLib
    ''' <summary>A named CSS rule of a report's style sheet.</summary>
    Public Class StyleSheetRule
        Public ReadOnly Property CssText As String
        Public ReadOnly Property Name As String
        Public Sub New(cssText As String, name As String, Optional basedOn As String = Nothing)
            Me.CssText = cssText
            Me.Name = name
        End Sub
    End Class
End Namespace
