''' <summary>
''' Shows data in a read-only DataGridView with fixed sizes. `InitLayout` sets the appearance once,
''' reading `_HeaderColor` and `_IsFooter`, so those must be set before layout runs.
''' `OnDataBindingComplete` reapplies the header height, row height and column width after each
''' bind. The key and mouse overrides stop Tab, Shift and arrow navigation and clear the current
''' cell on click.
''' </summary>
Public Class MyDataGridView

#Region "Designerで使用するプロパティを追加"
    ''' <summary>
    ''' This constructor runs the parameterless one and then registers the grid with a designer
    ''' container, if one is given, so it is disposed with it.
    ''' </summary>
    Public Sub New(ByVal container As System.ComponentModel.IContainer)
        MyClass.New()
        '
        'Required for Windows.Forms Class Composition Designer support
        '
        If (container IsNot Nothing) Then
            container.Add(Me)
        End If

    End Sub

    Public Sub New()

        'This call is required by the Windows Form Designer.
        Me.InitializeComponent()

        'Add any initialization after the InitializeComponent() call.

    End Sub

    Public Property _ColumnWidth As Integer = 120
    Public Property _ColumnHeaderHeight As Integer = 26
    Public Property _HeaderColor As Color = Color.FromArgb(243, 234, 165)
    Public Property _IsFooter As Boolean = False
    Public Property _IsShortRow As Boolean = False
    Private OrgRowHeight As Integer = 36
    Public ReadOnly Property _RowHeight As Integer
        Get
            ' Short rows are half of `OrgRowHeight`; with the default 36, 36 / 2.0 = 18.0, which
            ' formats as "18" and parses back to 18.
            Return If(_IsShortRow, Integer.Parse((OrgRowHeight / 2.0).ToString()), OrgRowHeight)
        End Get
    End Property
#End Region

    ''' <summary>
    ''' This adds every column's `Width`, hidden columns included, e.g. three columns at the default
    ''' 120 give 360.
    ''' </summary>
    Public ReadOnly Property GetTotalColumnsWidth As Integer
        Get
            Dim mSum As Integer = 0
            For i As Integer = 0 To Me.Columns.Count - 1
                mSum += Me.Columns(i).Width
            Next
            Return mSum
        End Get
    End Property

    Public ReadOnly Property GetTotalRowsHeight As Integer
        Get
            Dim mSum As Integer = 0
            For i As Integer = 0 To Me.Rows.Count - 1
                mSum += Me.Rows(i).Height
            Next
            Return mSum
        End Get
    End Property

    ''' <summary>
    ''' レイアウト初期化
    ''' </summary>
    Protected Overrides Sub InitLayout()
        MyBase.InitLayout()
        Me.RowHeadersVisible = False
        Me.ReadOnly = True
        Me.AllowUserToAddRows = False
        Me.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DefaultCellStyle.WrapMode = DataGridViewTriState.True

        Me.ColumnHeadersDefaultCellStyle.Alignment =
            DataGridViewContentAlignment.MiddleCenter
        ' Visual styles must be off for the header `BackColor` set below to show.
        Me.EnableHeadersVisualStyles = False
        Me.ColumnHeadersDefaultCellStyle.BackColor = Me._HeaderColor

        Me.AllowUserToResizeColumns = False
        Me.AllowUserToResizeRows = False
        Me.BorderStyle = BorderStyle.None
        Me.TabStop = False
        ' A footer grid paints its cells in the header color as well.
        If Me._IsFooter Then
            Me.DefaultCellStyle.BackColor = Me._HeaderColor
        End If
        ' Selection colors are copied from the normal cell colors, so selected cells look
        ' unselected. This must follow the footer check to pick up the footer background.
        Me.DefaultCellStyle.SelectionBackColor = Me.DefaultCellStyle.BackColor
        Me.DefaultCellStyle.SelectionForeColor = Me.DefaultCellStyle.ForeColor
    End Sub
    ''' <summary>
    ''' データバインド完了
    ''' </summary>
    Protected Overrides Sub OnDataBindingComplete(ByVal e As System.Windows.Forms.DataGridViewBindingCompleteEventArgs)
        MyBase.OnDataBindingComplete(e)
        ' Binding can create new rows and columns, so the sizes are reapplied every time, and
        ' every column is made unsortable.
        Me.ColumnHeadersHeight = Me._ColumnHeaderHeight
        For r As Integer = 0 To Me.Rows.Count - 1
            Me.Rows(r).Height = Me._RowHeight
        Next
        For c As Integer = 0 To Me.Columns.Count - 1
            Me.Columns(c).Width = Me._ColumnWidth
            Me.Columns(c).SortMode = DataGridViewColumnSortMode.NotSortable
        Next
    End Sub
    Protected Overrides Sub OnPreviewKeyDown(e As PreviewKeyDownEventArgs)
        ' Marking Tab and Shift as input keys keeps focus in the grid, so `OnKeyDown` below
        ' receives them.
        If e.KeyCode = Keys.Tab OrElse e.KeyCode = Keys.ShiftKey Then
            e.IsInputKey = True
        Else
            MyBase.OnPreviewKeyDown(e)
        End If
    End Sub
    Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
        ' Tab, Shift and arrow keys never reach the base handler, so they do no cell navigation;
        ' every other key gets the normal handling.
        If e.KeyCode = Keys.Tab OrElse e.KeyCode = Keys.ShiftKey Then
        ElseIf e.KeyCode = Keys.Up Then
        ElseIf e.KeyCode = Keys.Down Then
        ElseIf e.KeyCode = Keys.Left Then
        ElseIf e.KeyCode = Keys.Right Then
        Else
            MyBase.OnKeyDown(e)
            Exit Sub
        End If
        e.Handled = False
    End Sub
    Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
        ' The base is not called, so a click selects no cell, and any current cell is cleared.
        Me.CurrentCell = Nothing
    End Sub
End Class
