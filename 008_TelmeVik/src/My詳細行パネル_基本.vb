' Manages a vertical list of detail-row controls inside the container returned by the overridable
' 画面_ properties. Rows are built from an array of cデータ_基本 through the overridable
' InvokeMakeGyoData factory, stacked by 行幅変更, and read back into data by 行Screen2Data. 行追加, 行削除
' and 上下移動 edit the rows in place, track the current row in 選択行, and re-raise TextChanged so the
' host sees edits. 行_Init wires each row's text, size, click and leave events back to this panel,
' and 行_Click sets 選択行 from the row whose _Selected flag is on.
Partial Public Class My詳細行パネル_基本

    Public Sub New()
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

    End Sub
    ''' <summary>
    ''' Running top offset that 行幅変更 uses to stack the rows.
    ''' </summary>
    Private 行位置 As Integer
    Public 選択行 As My詳細行_基本
    Public 行合計 As Integer = 0
    ''' <summary>
    ''' Holds the data shown on screen; 行Data2Screen replaces it and 行Screen2Data rebuilds it from
    ''' the row controls.
    ''' </summary>
    Public 行データリスト() As cデータ_基本
    ''' <summary>
    ''' Holds the data of rows removed by 行削除 until 行ClearData empties it.
    ''' </summary>
    Public 削除行データ As New List(Of cデータ_基本)

    ''' <summary>
    ''' The base version returns a new empty Panel on each access, and every row method reaches the
    ''' row container only through this property.
    ''' </summary>
    Public Overridable ReadOnly Property 画面_Pnl追加行() As System.Windows.Forms.Panel
        Get
            Return New System.Windows.Forms.Panel
        End Get
    End Property

    Public Overridable ReadOnly Property 画面_Pnl追加行ベース() As System.Windows.Forms.Panel
        Get
            Return New System.Windows.Forms.Panel
        End Get
    End Property

    Public Overridable ReadOnly Property 画面_Lbl件数表示() As System.Windows.Forms.Label
        Get
            Return New System.Windows.Forms.Label
        End Get
    End Property

    Public Sub 行ClearData()
        ' ReDim(0) leaves a one-element array holding Nothing, not an empty array.
        ReDim 行データリスト(0)
        Me.行合計 = 0
        Me.削除行データ.Clear()
        Me.行コントロール破棄()
    End Sub

    Private Sub 行コントロール破棄()
        ' The controls are copied out first so they can still be disposed after Clear detaches
        ' them from the panel.
        Dim ctls(Me.画面_Pnl追加行.Controls.Count - 1) As System.Windows.Forms.Control
        Me.画面_Pnl追加行.Controls.CopyTo(ctls, 0)
        Me.画面_Pnl追加行.Controls.Clear()
        For Each ctl As System.Windows.Forms.Control In ctls
            ctl.Dispose()
        Next
    End Sub

    Public Overridable Sub 行Data2Screen(ByVal gdList() As cデータ_基本, Optional ByVal IsNotLoadData As Boolean = False)
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
        Me.行データリスト = gdList
        ' A Nothing list builds no rows and leaves the existing rows in place, but the layout and
        ' the count label are still refreshed.
        If Me.行データリスト IsNot Nothing Then
            CashData2Screen(Me.行データリスト, IsNotLoadData)
        End If
        Me.行幅変更()
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
    End Sub

    Private Sub CashData2Screen(ByVal gdList() As cデータ_基本, Optional ByVal IsNotLoadData As Boolean = False)
        Me.行コントロール破棄()
        Dim n_Cnt As Integer = 0
        For Each gd As cデータ_基本 In gdList
            Dim Gyo As My詳細行_基本 = Me.InvokeMakeGyoData
            ' Unless IsNotLoadData is True, each row reloads its own record filtered on the item's
            ' 更新キー before it is shown; rows are numbered from 1.
            If IsNotLoadData = False Then Gyo.LoadData("", String.Format("[更新キー] = '{0}'", gd.更新キー), "")
            Gyo.Data2Screen()
            n_Cnt += 1
            Me.行_Init(Gyo, n_Cnt)
            Me.画面_Pnl追加行.Controls.Add(Gyo)
        Next
    End Sub

    Private Function GetデータFrom行コントール() As cデータ_基本()
        ReDim 行データリスト(画面_Pnl追加行.Controls.Count - 1)
        For n_Cnt As Integer = 0 To 画面_Pnl追加行.Controls.Count - 1
            Dim gyo As My詳細行_基本 = TryCast(画面_Pnl追加行.Controls(n_Cnt), My詳細行_基本)
            ' Each row first pushes its screen values into mData, so the array reflects the
            ' current edits in control order.
            gyo.Screen2Data()
            Me.行データリスト(n_Cnt) = gyo.mData
        Next
        Return Me.行データリスト
    End Function

    Public Function 行Screen2Data(Of T As cデータ_基本)() As T()
        Dim retData() As T = Nothing
        ' Starting from an empty array means that with no rows the result has zero length rather
        ' than being Nothing.
        ReDim Preserve retData(-1)
        Dim 行番 As Integer = 0
        For Each gd As cデータ_基本 In Me.GetデータFrom行コントール()
            ' Sort numbers follow the on-screen order from 1, so three rows get 1, 2 and 3.
            CType(gd, Iデータ_複数行入力クラス).表示用ソート番号 = 行番 + 1
            ReDim Preserve retData(行番)
            retData(行番) = CType(gd, T)
            行番 += 1
        Next
        If 行番 = 0 Then
            ReDim Preserve retData(-1)
        End If
        Return retData
    End Function

    Public Sub 行幅変更()
        Me.行位置 = 0
        For Each ctl As Windows.Forms.Control In 画面_Pnl追加行.Controls
            ' Rows are laid edge to edge in control order, so heights of 30 and 40 give tops of 0
            ' and 30.
            ctl.Top = 行位置
            行位置 += ctl.Height
        Next
        画面_Lbl件数表示.Text = "計　" & CStr(画面_Pnl追加行.Controls.Count) & "　件"
    End Sub

    Public Sub 行追加(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The panel is capped at 100 rows.
        If 画面_Pnl追加行.Controls.Count >= 100 Then
            MsgBox("作成行数が100行に達しています。これ以上は作成できません。")
            Exit Sub
        End If

        Dim Gyo As My詳細行_基本 = Me.InvokeMakeGyoData
        行_Init(Gyo, 画面_Pnl追加行.Controls.Count + 1)
        Me.画面_Pnl追加行.Controls.Add(Gyo)
        Me.行幅変更()
        Me.画面_Pnl追加行ベース.ScrollControlIntoView(Gyo)
        Me.行_選択(Gyo)
        RaiseEvent TextChanged(sender, e)
    End Sub

    Public Overridable Function InvokeMakeGyoData() As My詳細行_基本
        Return New My詳細行_基本
    End Function

    Private Function 行非選択時ダイアログ() As Boolean
        If 選択行 Is Nothing Then
            MsgBox("行が選択されていません")
            Return True
        End If
        Return False
    End Function

    Public Sub 行削除(ByVal sender As Object, ByVal e As System.EventArgs)
        If 行非選択時ダイアログ() Then Exit Sub

        Dim cnt As Integer = 0
        For Each Gyo As My詳細行_基本 In Me.画面_Pnl追加行.Controls
            If 選択行 Is Gyo Then
                削除行データ.Add(Gyo.mData)
                Me.画面_Pnl追加行.Controls.Remove(Gyo)
                Gyo.Dispose()
            End If
            cnt += 1
        Next
        行データリスト = ArrayDeleter(Of cデータ_基本).ArrayItemDelete(New ListToArrayClassデータ_基本, 行データリスト, 削除行データ.ToArray)
        選択行 = Nothing
        Me.行幅変更()
        RaiseEvent TextChanged(sender, e)
    End Sub

    Public Sub 上下移動(ByVal sender As Object, ByVal e As System.EventArgs, ByVal Is上移動 As Boolean)
        If 行非選択時ダイアログ() Then Exit Sub

        Dim cnt As Integer = 0
        Dim Idx_Selected As Integer = 0
        Dim gyoList As New List(Of My詳細行_基本)
        For Each Gyo As My詳細行_基本 In Me.画面_Pnl追加行.Controls
            If 選択行 Is Gyo Then
                Idx_Selected = cnt
            End If
            gyoList.Add(Gyo)
            cnt += 1
        Next
        Dim ShiftFrom As Integer = 0
        Dim ShiftTo As Integer = 0
        If Is上移動 = True Then
            If Idx_Selected = 0 Then
                MsgBox("最上段の行を選択しています。")
                行_選択(選択行)
                Exit Sub
            End If
            ShiftFrom = -1
            ShiftTo = -1
        Else
            If Idx_Selected = Me.画面_Pnl追加行.Controls.Count - 1 Then
                MsgBox("最下段の行を選択しています。")
                行_選択(選択行)
                Exit Sub
            End If
            ShiftFrom = 0
            ShiftTo = 1
        End If
        ' Reversing two items swaps the selected row with its neighbour: moving up from index 2
        ' swaps items 1 and 2 and reselects index 1, while moving down swaps items 2 and 3 and
        ' reselects index 3.
        gyoList.Reverse(Idx_Selected + ShiftFrom, 2)

        ' The rows are re-added in their new order so that 行幅変更 recomputes their tops.
        Me.画面_Pnl追加行.Controls.Clear()
        For Each Gyo As My詳細行_基本 In gyoList
            Me.画面_Pnl追加行.Controls.Add(Gyo)
        Next
        Me.行幅変更()
        選択行 = Nothing
        選択行 = TryCast(画面_Pnl追加行.Controls(Idx_Selected + ShiftTo), My詳細行_基本)
        Me.行_選択(選択行)
        RaiseEvent TextChanged(sender, e)
    End Sub


    Private Sub 行_選択(ByVal Gyo As My詳細行_基本)
        ' After the row is flagged, 行_Click finds the flagged row and makes it 選択行.
        If Gyo Is Nothing = True Then Exit Sub
        Gyo.Focus()
        Gyo._Selected = True
        Me.行_Click(Gyo, Nothing)
    End Sub

#Region "元データを参照する行の共通処理"

    ''' <summary>
    ''' Names rows 行Name_n.
    ''' </summary>
    Public Sub 行_Init(ByRef 行 As My詳細行_基本, ByVal n As Integer)

        行.Name = "行Name_" & n
        ' Because the row's size changes come back to this panel, a change in one row's height
        ' re-stacks every row.
        AddHandler 行.TextChanged, AddressOf 行_Changed
        AddHandler 行.SizeChanged, AddressOf 行_SizeChanged
        AddHandler 行.Click, AddressOf 行_Click
        AddHandler 行.Leave, AddressOf 行_Leave
    End Sub

    Public Event TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
    Public Sub 行_Changed(ByVal sender As Object, ByVal e As System.EventArgs)
        RaiseEvent TextChanged(sender, e)
    End Sub

    Public Sub 行_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.行幅変更()
    End Sub

    Public Property Selected() As Boolean
        Get
            Return _Selected
        End Get
        Set(ByVal value As Boolean)
            _Selected = value
            ' Derived classes respond to selection changes through InvokeSetSelected, which does
            ' nothing in the base.
            Me.InvokeSetSelected()
        End Set
    End Property
    Public Overridable Sub InvokeSetSelected()
    End Sub

    Private _Selected As Boolean
    Public Event Click(ByVal sender As Object, ByVal e As System.EventArgs)
    Public Sub MyClick(ByVal sender As Object, ByVal e As System.EventArgs)
        RaiseEvent Click(sender, e)
    End Sub
    Public Sub 行_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        For Each Gyo As My詳細行_基本 In Me.画面_Pnl追加行.Controls
            ' If several rows are flagged, the last flagged row in control order becomes 選択行.
            If Gyo._Selected = True Then
                Me.選択行 = New My詳細行_基本
                Me.選択行 = Gyo
            End If
        Next
        Me.Selected = True
        RaiseEvent Click(sender, e)
    End Sub

    Public Sub 行_Leave(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Leaving any row clears the selected flag on every row, while 選択行 itself is kept.
        For Each Gyo As My詳細行_基本 In Me.画面_Pnl追加行.Controls
            If Gyo._Selected = True Then
                Gyo._Selected = False
            End If
        Next
    End Sub

#End Region

    Private Sub クライアントForm_行Added(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.画面_Pnl追加行.Controls Is Nothing Then Exit Sub

        ' Sets up the most recently added control and names it from its zero-based position.
        Dim idx As Integer = Me.画面_Pnl追加行.Controls.Count - 1
        Dim gyo As My詳細行_基本 = TryCast(Me.画面_Pnl追加行.Controls(idx), My詳細行_基本)
        Me.行_Init(gyo, idx)
    End Sub
End Class
