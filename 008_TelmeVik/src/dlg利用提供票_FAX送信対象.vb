' Shows the rows of a FAX send as a checkbox grid and lets the user choose which offices to send
' to, then runs the send in the background. The caller supplies three things: a delegate that
' fills the table, a DoWork handler that does the sending, and the list of office numbers. On
' load, the table is built, bound and totalled. Each checkbox change is copied to every row with
' the same office number, and the page total is recalculated. OK removes unchecked offices from
' the caller's list, then starts the worker, and the worker's result sets DialogResult.
Imports System.ComponentModel
Imports System.Windows.Forms
Imports System.Windows.Forms.VisualStyles

Public Class dlg利用提供票_FAX送信対象
    ''' <summary>
    ''' Called once during Load with the empty table, after all columns are defined.
    ''' </summary>
    Private ReadOnly _fillTable As Action(Of DataTable)
    ''' <summary>
    ''' Runs on a BackgroundWorker thread, not the UI thread.
    ''' </summary>
    Private ReadOnly _sendFax As DoWorkEventHandler
    ''' <summary>
    ''' This is the caller's own list. OK_Button_Click removes entries from it, so the caller sees
    ''' the reduced list afterwards.
    ''' </summary>
    Private ReadOnly _送信先事業所番号リスト As List(Of String)

    Public Sub New(ByVal fillTable As Action(Of DataTable), ByVal sendFax As DoWorkEventHandler, ByVal 送信先事業所番号リスト As List(Of String))
        InitializeComponent()
        _fillTable = fillTable
        _sendFax = sendFax
        _送信先事業所番号リスト = 送信先事業所番号リスト
    End Sub

    ''' <summary>
    ''' Values go in column order. A row that is not a target stores DBNull in both 対象 and 枚数, which
    ''' leaves it with no checkbox and no page count.
    ''' </summary>
    Public Shared Sub AddTableRow(ByVal table As DataTable, ByVal 対象 As Boolean, ByVal 送信先事業所番号 As String, ByVal 送信先事業所名 As String, ByVal 利用者名 As String, ByVal 枚数 As Integer)
        table.Rows.Add(If(対象, True, DBNull.Value), 送信先事業所番号, 送信先事業所名, 利用者名, If(対象, 枚数, CObj(DBNull.Value)))
    End Sub

    Private Sub dlg利用提供票_FAX送信先_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillFAX送信対象一覧()
        CalculateSum()
    End Sub

    Private Sub FillFAX送信対象一覧()
        Dim table As New DataTable
        ' FAX送信対象となるデータを作成
        table.Columns.Add("対象", GetType(Boolean)) ' データバインドカラムと文字列の関連付けを防ぐため、対象カラム値は、チェックされている場合は1、未チェックの場合はnullを保持する
        table.Columns.Add("送信先事業所番号", GetType(String))
        table.Columns.Add("送信先事業所名", GetType(String))
        table.Columns.Add("利用者名", GetType(String))
        table.Columns.Add("枚数", GetType(Int32))
        ' 有効枚数 equals 枚数 only while the row is checked, so SUM counts only checked rows. For
        ' example, checked rows of 3 and 2 pages plus an unchecked row of 4 pages give a total of
        ' 5.
        table.Columns.Add("有効枚数", GetType(Int32), "IIF([対象] = 1, [枚数], NULL)")

        _fillTable.Invoke(table)

        ' dataGridView に FAX送信対象を表示
        Me.dgvFAX送信対象.AutoGenerateColumns = False
        dgvFAX送信対象.DataSource = table.DefaultView
    End Sub

    Private Sub CalculateSum()
        ' SUM returns DBNull when every 有効枚数 is null, for example when nothing is checked or the
        ' table is empty.
        Dim sum = CType(dgvFAX送信対象.DataSource, DataView).Table.Compute("SUM(有効枚数)", Nothing)
        If Convert.IsDBNull(sum) Then
            Me.lbl合計枚数値.Text = "0"
        Else
            Me.lbl合計枚数値.Text = sum.ToString()
        End If
    End Sub

    ''' <summary>
    ''' Office numbers are shared across several user rows, so all rows for one office must have the
    ''' same checked state.
    ''' </summary>
    Private Sub SynchronizeCheckStatus(ByVal changedRowIndex As Integer)
        Dim changedRow = dgvFAX送信対象.Rows(changedRowIndex)
        Dim changedDataRow = CType(changedRow.DataBoundItem, DataRowView).Row
        ' 変更があった行と同じ事業所番号の行を取得する
        Using otherRowView As New DataView(changedDataRow.Table, String.Format("送信先事業所番号 = '{0}'", changedDataRow("送信先事業所番号")), Nothing, DataViewRowState.CurrentRows)
            Dim otherRow As DataRowView
            For Each otherRow In otherRowView
                ' The changed row already holds the new value, so it is skipped.
                If otherRow.Row Is changedDataRow Then
                Else
                    ' 同じ事業所の行の「対象」の値を同じにする
                    otherRow("対象") = changedDataRow("対象")
                End If
            Next
        End Using
    End Sub
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Dim table = CType(dgvFAX送信対象.DataSource, DataView).Table

        ' Looping downward means RemoveAt never shifts an index that has not been visited yet.
        For index = _送信先事業所番号リスト.Count - 1 To 0 Step -1  ' Listをループする際には降順に操作
            Dim filter As String = String.Format("対象 = 1 AND 送信先事業所番号 = '{0}'", _送信先事業所番号リスト(index))
            ' An office stays in the list only if at least one of its rows is checked.
            If table.Select(filter).Length = 0 Then
                _送信先事業所番号リスト.RemoveAt(index)
            End If
        Next

        If _送信先事業所番号リスト.Count = 0 Then
            MsgBox("FAX送信対象の事業所がありません。")
            ' Setting DialogResult closes the modal dialog without sending.
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Else
            Call SendFaxAsync()
        End If
    End Sub

    Private Sub SendFaxAsync()
        Me.Cursor = Cursors.WaitCursor
        lblProcessing.Visible = True
        OK_Button.Enabled = False
        Cancel_Button.Enabled = False
        ' Lets the wait cursor and the disabled buttons paint before the worker starts.
        Application.DoEvents()

        Dim worker = New BackgroundWorker()
        worker.WorkerSupportsCancellation = True
        AddHandler worker.DoWork, _sendFax
        AddHandler worker.RunWorkerCompleted, AddressOf SendFaxCompleted
        ' The empty string reaches the DoWork handler as e.Argument.
        worker.RunWorkerAsync("")
    End Sub

    ''' <summary>
    ''' The BackgroundWorker was created on the UI thread, so this handler runs there and can touch
    ''' controls. On an error, DialogResult is left unset, so the dialog stays open with its buttons
    ''' enabled again.
    ''' </summary>
    Private Sub SendFaxCompleted(ByVal sender As System.Object, ByVal e As RunWorkerCompletedEventArgs)
        Me.lblProcessing.Visible = False
        Me.Cursor = Cursors.Default
        Me.OK_Button.Enabled = True
        Me.Cancel_Button.Enabled = True

        If e.Error Is Nothing Then
            Me.DialogResult = If(e.Cancelled, Windows.Forms.DialogResult.Cancel, Windows.Forms.DialogResult.OK)
        Else
            PropLog.ErrCatchMsg = e.Error.ToString()
            PropLog.ExceptionLog("FAX送信依頼エラー：" & Reflection.MethodBase.GetCurrentMethod.Name)
        End If
    End Sub

    Private Sub dgvFAX送信対象_CurrentCellDirtyStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvFAX送信対象.CurrentCellDirtyStateChanged
        Dim currentGrid = CType(sender, DataGridView)
        If currentGrid.IsCurrentCellDirty Then
            ' A checkbox stays dirty until the cell is left, so committing here makes
            ' CellValueChanged fire as soon as the box is clicked.
            currentGrid.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End If
    End Sub

    Private Sub dgvFAX送信対象_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvFAX送信対象.CellValueChanged
        Dim currentGrid = CType(sender, DataGridView)
        If 0 <= e.RowIndex AndAlso e.ColumnIndex = col対象.Index Then
            Dim row = currentGrid.Rows(e.RowIndex)
            Dim dataItem As DataRowView = row.DataBoundItem
            ' Ends the pending row edit so that SynchronizeCheckStatus and Compute read the new
            ' value.
            If dataItem.IsEdit Then
                dataItem.EndEdit()
            End If
            SynchronizeCheckStatus(e.RowIndex)
            CalculateSum()
        End If
    End Sub

    Private Sub dgvFAX送信対象_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles dgvFAX送信対象.CellFormatting
        Dim currentGrid = CType(sender, DataGridView)
        If e.ColumnIndex = col対象.Index AndAlso 0 <= e.RowIndex Then
            Dim dataView = CType(currentGrid.Rows(e.RowIndex).DataBoundItem, DataRowView)
            Dim dataRow = dataView.Row
            If dataRow.IsNull("対象") Then
                ' A null 対象 marks a row that is not a target, and making the cell read-only stops
                ' it from ever being checked.
                currentGrid.Rows(e.RowIndex).Cells(col対象.Index).ReadOnly = True
            End If
        End If
    End Sub

    Private Sub dgvFAX送信対象_CellPainting(ByVal sender As Object, ByVal e As DataGridViewCellPaintingEventArgs) Handles dgvFAX送信対象.CellPainting
        Dim currentGrid = CType(sender, DataGridView)
        If e.ColumnIndex = col対象.Index AndAlso 0 <= e.RowIndex Then
            Dim dataView = CType(currentGrid.Rows(e.RowIndex).DataBoundItem, DataRowView)
            Dim dataRow = dataView.Row
            If dataRow.IsNull("対象") Then
                ' チェックボックスのサイズを取得
                Dim checkBoxSize As Size = CheckBoxRenderer.GetGlyphSize(e.Graphics, CheckBoxState.CheckedNormal)
                ' Replaces the default painting of the empty cell with a disabled, unchecked box.
                e.Handled = True    ' イベントを処理させない
                e.PaintBackground(e.CellBounds, True)   ' セル全体にセルスタイルの各値を反映
                ' チェックボックスの表示される座標を求める
                Dim pt As New Point(CInt(e.CellBounds.X + e.CellBounds.Width / 2 - checkBoxSize.Width / 2), CInt(e.CellBounds.Y + e.CellBounds.Height / 2 - checkBoxSize.Height / 2))
                ' チェックボックスを表示する
                CheckBoxRenderer.DrawCheckBox(e.Graphics, pt, CheckBoxState.UncheckedDisabled)
            End If
        End If
    End Sub

    Private Sub dgvFAX送信対象_RowPostPaint(ByVal sender As Object, ByVal e As DataGridViewRowPostPaintEventArgs) Handles dgvFAX送信対象.RowPostPaint
        Dim currentGrid = CType(sender, DataGridView)
        Dim row = currentGrid.Rows(e.RowIndex)
        Dim dataView As DataRowView = row.DataBoundItem
        ' Rows that are null or unchecked are shown grey, and checked rows take the grid's default
        ' back colour.
        If dataView.Row.IsNull("対象") OrElse Not CBool(dataView("対象")) Then
            ' チェックのついていない行をグレーアウト
            row.DefaultCellStyle.BackColor = Color.LightGray
        Else
            row.DefaultCellStyle.BackColor = currentGrid.DefaultCellStyle.BackColor
        End If
    End Sub
End Class
