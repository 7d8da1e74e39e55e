' Binds an array of records to a DataGridView and keeps the grid's selected row in step with the
' record the screen is showing, matched by 更新キー. Anchor_InvokeMakeList must run first: it copies
' the array into a List(Of T), binds it, and highlights the current key's row. The other anchor
' methods, a finished row change and a header sort all end by reselecting that row. When the user
' picks a row, the screen may veto leaving its current record; otherwise the chosen record is
' loaded and shown. mIsSelectionChanged_OFF is shared by all of these and stops the code's own
' selection changes from re-entering the SelectionChanged handler.
Option Strict Off
Option Explicit On

Imports System.Data.SqlClient
Imports System.Data.Odbc


Public Class cGridViewBind(Of T)
    Private m画面_基本 As c画面_基本
    Private mGridView As DataGridView
    Private mViewList() As T
    Private mDataBinding As New BindingSource
    Private mIsSelectionChanged_OFF As Boolean = False              ' SelectionChanged抑止フラグ
    Private m直前選択行 As DataGridViewRow
    Private lastSortedColumn As DataGridViewColumn
    Public Sub New(ByRef i画面_基本 As c画面_基本, ByRef iGridView As DataGridView)
        Me.m画面_基本 = i画面_基本
        Me.mGridView = iGridView
        ' Columns must be defined in advance, and each column's DataPropertyName also names the
        ' property that header-click sorting uses.
        mGridView.AutoGenerateColumns = False
        AddHandlar_Sub() 'ハンドラー設定
    End Sub

    '*****************************************************************
    Public Sub Anchor_InvokeMakeList(ByRef iViewList() As T)
        mViewList = iViewList
        DataGridViewLoad()
    End Sub

    '*****************************************************************
    Public Sub Anchor_InvokeLoadData()
        AutoSelection(m画面_基本.Getデータ_基本.更新キー)
    End Sub

    '*****************************************************************
    Public Sub Anchor_新規ボタンクリック()
        AutoSelection(m画面_基本.Getデータ_基本.更新キー)
    End Sub

    '*****************************************************************
    Public Sub Anchor_削除ボタンクリック()
        AutoSelection(m画面_基本.Getデータ_基本.更新キー)
    End Sub

    '*****************************************************************
    ' 更新キーに該当する行を選択する
    Private Sub AutoSelection(ByVal i更新キー As String)

        ' Selected assignments below raise SelectionChanged, so the flag keeps them from reaching
        ' the load-and-confirm path.
        mIsSelectionChanged_OFF = True

        m直前選択行 = Nothing
        For n As Integer = 0 To mGridView.Rows.Count - 1
            Dim drow As DataGridViewRow = mGridView.Rows(n)
            ' 更新キーが一致していたら選択状態にする
            If CType(drow.DataBoundItem, cデータ_基本).更新キー = i更新キー Then
                drow.Selected = True
                ' Remembered so that a vetoed row change can put the selection back here.
                m直前選択行 = mGridView.Rows(n)
                Exit For
            Else
                drow.Selected = False
            End If
            drow = Nothing
        Next

        mIsSelectionChanged_OFF = False

    End Sub
    '*****************************************************************
    ' データグリッドビューのロード
    Private Sub DataGridViewLoad()
        If mViewList Is Nothing Then Exit Sub

        mIsSelectionChanged_OFF = True
        ' A fresh List(Of T) becomes the DataSource because the header-click sort casts DataSource
        ' back to List(Of T) and sorts it in place.
        Dim mList As New List(Of T)

        For Each buf As T In mViewList
            mList.Add(buf)
        Next
        mGridView.DataSource = mList

        AutoSelection(m画面_基本.Getデータ_基本.更新キー)

        mIsSelectionChanged_OFF = False
    End Sub

    '*****************************************************************
    ' 当該クラスのハンドラー設定
    Private Sub AddHandlar_Sub()
        AddHandler mGridView.SelectionChanged, AddressOf mGridView_SelectionChanged
        AddHandler mGridView.ColumnHeaderMouseClick, AddressOf DataGridView_ColumnHeaderMouseClick
    End Sub

    '*****************************************************************
    ' データグリッドビューのレコード移動イベント
    Private Sub mGridView_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs)

        If mIsSelectionChanged_OFF = True Then Exit Sub

        Dim mDataGridView As DataGridView = CType(sender, DataGridView)

        ' Only the first selected row is used.
        If 0 < mDataGridView.SelectedRows.Count Then
            Dim i更新キー As String = CType(mDataGridView.SelectedRows(0).DataBoundItem, cデータ_基本).更新キー
            Dim i直前のフォーカスをキャンセル As Boolean = False
            ' The screen sets the ByRef flag to True to refuse leaving its current record, for
            ' example when there are unsaved edits.
            m画面_基本.画面遷移_直前確認(i直前のフォーカスをキャンセル)

            If i直前のフォーカスをキャンセル = True Then

                ' The old row is restored with the flag on, so that restoring it does not ask the
                ' screen a second time.
                mIsSelectionChanged_OFF = True
                mDataGridView.SelectedRows(0).Selected = False
                If Not m直前選択行 Is Nothing Then m直前選択行.Selected = True
                mIsSelectionChanged_OFF = False

            Else
                ' Input is disabled while the screen is cleared, the record is reloaded by key and
                ' written back to the controls. Afterwards the grid row is reselected by the key
                ' that was actually loaded.
                m画面_基本.InvokeEnabledControls(m画面_基本.Getデータ_基本.ItemList, False)
                m画面_基本.InvokeClearData()
                m画面_基本.Getデータ_基本.LoadDataBy更新キー(i更新キー)
                m画面_基本.InvokeData2Screen()
                m画面_基本.InvokeEnabledControls(m画面_基本.Getデータ_基本.ItemList, True)
                AutoSelection(m画面_基本.Getデータ_基本.更新キー)
            End If
        End If
    End Sub

    '*****************************************************************
    Private Sub DataGridView_ColumnHeaderMouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs)


        Dim list As List(Of T) = DirectCast(mGridView.DataSource, List(Of T))

        Dim column As DataGridViewColumn = mGridView.Columns(e.ColumnIndex)

        Dim orderAscending As Boolean
        Dim compare As DataSourceComparer(Of T)
        Dim SortGlyph As DataGridViewHeaderCell


        SortGlyph = column.HeaderCell
        orderAscending = True
        compare = New DataSourceComparer(Of T)()

        If (Not lastSortedColumn Is Nothing) Then
            If lastSortedColumn Is column Then
                ' Clicking the same column again flips the direction: Ascending becomes
                ' descending, and None or Descending becomes ascending. So clicks give asc, desc,
                ' asc. A different column clears the old glyph and starts ascending.
                orderAscending = IIf(lastSortedColumn.HeaderCell.SortGlyphDirection = System.Windows.Forms.SortOrder.Ascending, False, True)
            Else

                lastSortedColumn.HeaderCell.SortGlyphDirection = System.Windows.Forms.SortOrder.None
            End If
        End If

        compare.SortTargetProperty = column.DataPropertyName
        compare.Ascending = orderAscending
        ' List.Sort is not a stable sort, so rows with equal values may change their relative
        ' order.
        list.Sort(compare)


        lastSortedColumn = column

        lastSortedColumn.HeaderCell.SortGlyphDirection = CType(IIf(orderAscending, System.Windows.Forms.SortOrder.Ascending, System.Windows.Forms.SortOrder.Descending), System.Windows.Forms.SortOrder)

        ' The list was reordered in place without rebinding, so the grid is redrawn. The current
        ' record is then reselected because its row index has moved.
        mGridView.Refresh()
        AutoSelection(m画面_基本.Getデータ_基本.更新キー)
    End Sub


End Class
