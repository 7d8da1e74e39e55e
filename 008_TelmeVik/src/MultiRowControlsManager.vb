''' <summary>
''' Keeps a TableLayoutPanel of row controls in step with a list of data items, and runs the add,
''' delete, move-up and move-down buttons. Data2Screen builds one row per item in the save list
''' through the MultiRowCreater. Screen2Data refills the save list from the row controls, and the
''' delete button moves an item from the save list to the delete list. Both lists come from
''' SetTargetDataLists, which must run before any of these. The selected row is kept in
''' mSelectedRow. After every change numberingRowControls renumbers the rows, updates the count and
''' visibility, and sets the buttons.
''' </summary>
Public Class MultiRowControlsManager(Of T As cデータ_基本)

#Region "メンバ－変数"

    ''' <summary>
    ''' Outer panel. Its scroll position is moved so that a newly added row is shown.
    ''' </summary>
    Private myParentPanel As Panel
    ''' <summary>
    ''' Each row control sits in column 0, so the cell row index is the row's place on screen.
    ''' </summary>
    Protected myTableLayout As TableLayoutPanel
    Private mbtn行追加 As Button
    Private mbtn行削除 As Button
    Private mbtn上移動 As Button
    Private mbtn下移動 As Button

    ''' <summary>
    ''' Nothing means no row is selected, which disables the delete and move buttons.
    ''' </summary>
    Private mSelectedRow As IMultiRowControl = Nothing

    Private mMultiRowCreater As MultiRowCreater
    Private myControl As IMultiRowControl

    'テーブルレイアウト内に、Controlsデータ数
    Private mRowCount As Integer

    'データリストとの関係
    Private List保存対象データ As List(Of T) 'データーの元　追加、編集　させているデータ.
    ''' <summary>
    ''' Items removed with the delete button collect here for the caller to delete from storage.
    ''' </summary>
    Private List削除対象データ As List(Of T)

    '項目変更により...
    Event TextChanged(ByVal sender As Object, ByVal e As EventArgs)
    '行数が変わったら...
    Event RowCountChanged(ByVal sender As Object, ByVal e As EventArgs)

#End Region

#Region " Eventハンドラ "
    ''' <summary>
    ''' Raised before a row is removed. A handler sets isCancel to True to stop the deletion.
    ''' </summary>
    Event ev行削除前の確認(ByVal sender As Object, rowIndex As Integer, ByRef isCancel As Boolean)

    Event RowSelectChanged(ByVal sender As Object, ByVal e As EventArgs)
    Event RowGotFocus(ByVal sender As Object, ByVal e As EventArgs)

#End Region

#Region " 初期化 "
    ''' <summary>
    ''' Keeps the controls and factory and wires the four button clicks. The data lists come later
    ''' from SetTargetDataLists.
    ''' </summary>
    Sub New(ByVal ParentPanel As Panel,
            ByVal TableLayout As TableLayoutPanel,
            ByVal btn行追加 As Button,
            ByVal btn行削除 As Button,
            ByVal btn上移動 As Button,
            ByVal btn下移動 As Button,
            ByVal MultiRowCreater As MultiRowCreater)
        MyBase.New()

        myParentPanel = ParentPanel
        myTableLayout = TableLayout
        mbtn行追加 = btn行追加
        mbtn行削除 = btn行削除
        mbtn上移動 = btn上移動
        mbtn下移動 = btn下移動
        Me.List保存対象データ = List保存対象データ
        Me.List削除対象データ = List削除対象データ

        mMultiRowCreater = MultiRowCreater
        AddHandler mbtn行追加.Click, AddressOf btn行追加_Click
        AddHandler mbtn行削除.Click, AddressOf btn行削除_Click
        AddHandler mbtn上移動.Click, AddressOf btn上移動_Click
        AddHandler mbtn下移動.Click, AddressOf btn下移動_Click
    End Sub

#End Region

    ''' <summary>
    ''' Returns the count recorded at the last numberingRowControls, not a live count.
    ''' </summary>
    Public ReadOnly Property RowCount() As Integer
        Get
            Return mRowCount
        End Get
    End Property

#Region "表示"

    ''' <summary>
    ''' The controls are copied to an array before Clear and disposed afterwards, so disposing never
    ''' changes the collection being looped over. The row styles are then reset to one AutoSize
    ''' style.
    ''' </summary>
    Public Sub initTableLayout()
        mSelectedRow = Nothing
        With Me.myTableLayout
            Dim oldControls(.Controls.Count - 1) As Control
            .Controls.CopyTo(oldControls, 0)
            .Controls.Clear()
            For Each oldControl As Control In oldControls
                oldControl.Dispose()
            Next
            .RowStyles.Clear()  '8a9333　追加
            Dim rw_Style As New RowStyle()
            rw_Style.Height = 30
            rw_Style.SizeType = SizeType.AutoSize
            .RowStyles.Add(rw_Style)
            .AutoSize = True
        End With

    End Sub

    ''' <summary>
    ''' Both lists are kept by reference, so the caller sees every Screen2Data refill and every
    ''' deletion.
    ''' </summary>
    Public Sub SetTargetDataLists(ByVal List保存対象データ As List(Of T), ByVal List削除対象データ As List(Of T))
        Me.List保存対象データ = List保存対象データ
        Me.List削除対象データ = List削除対象データ
    End Sub

    'row-add  row-remove ボタンのEnable設定を行う.
    Public Sub changeButtonEnableState()
        ' Adding is always allowed. Delete and the moves depend on the selection and on its
        ' position.
        Dim is行追加Enable As Boolean = True
        Dim is行削除Enable As Boolean = True
        Dim is上移動Enable As Boolean = True
        Dim is下移動Enable As Boolean = True

        If mSelectedRow Is Nothing Then
            is行削除Enable = False
            is上移動Enable = False
            is下移動Enable = False
        Else
            Dim RowIndex As Integer =
            myTableLayout.GetPositionFromControl(mSelectedRow.myControl).Row()
            '　一番下にある場合
            If myTableLayout.Controls.Count <= RowIndex + 1 Then
                is下移動Enable = False
            End If

            '　一番上にある場合
            If RowIndex = 0 Then
                is上移動Enable = False
            End If
        End If

        mbtn行追加.Enabled = is行追加Enable
        mbtn行削除.Enabled = is行削除Enable
        mbtn上移動.Enabled = is上移動Enable
        mbtn下移動.Enabled = is下移動Enable

    End Sub

    ''' <summary>
    ''' Rebuilds every row from the save list, in list order. The old row controls are disposed and
    ''' the selection is cleared.
    ''' </summary>
    Public Sub Data2Screen()
        With myTableLayout
            mSelectedRow = Nothing
            .ResumeLayout(False)
            initTableLayout()
            Dim data As T
            For Each data In List保存対象データ
                Dim ctrlRow As IMultiRowControl
                ' The control from CreateInstance is cast to IMultiRowControl, so the factory must
                ' return a control that implements it.
                ctrlRow = CType(CObj(mMultiRowCreater.CreateInstance()), IMultiRowControl)
                ctrlRow.GetDataClass = data
                ctrlRow.Data2Screen()
                add行(ctrlRow)
            Next

            '　行番号の採番を行う
            .ResumeLayout(True)
            ' Row numbering also updates visibility, RowCount and the button states.
            numberingRowControls()

        End With
        RaiseEvent RowCountChanged(Me, Nothing)
    End Sub

    ''' <summary>
    ''' The list is filled in the order of the Controls collection. Moves only change cell
    ''' positions, so the on-screen order is carried by each row's RowID.
    ''' </summary>
    Public Sub Screen2Data()
        List保存対象データ.Clear()
        With [Run].クライアントForm
            For Each obj As Object In myTableLayout.Controls
                Dim ctrlRow As IMultiRowControl
                ' Every control in the table must implement IMultiRowControl, or DirectCast
                ' throws.
                ctrlRow = DirectCast(obj, IMultiRowControl)
                ctrlRow.Screen2Data()
                List保存対象データ.Add(DirectCast(CObj(ctrlRow.GetDataClass), T))
            Next
        End With
    End Sub

#End Region

#Region "Rowコントロール.events"

    ''' <summary>
    ''' The previous row is deselected and repainted first, so only one row is highlighted. Clicking
    ''' a row that is already selected changes nothing but still raises RowSelectChanged.
    ''' </summary>
    Private Sub Row_Contorol_Click(sender As Object, e As EventArgs)
        Dim ctrlRow As IMultiRowControl = CType(sender, IMultiRowControl)
        If ctrlRow.IsSelected Then '　何もしない
        Else
            If Not mSelectedRow Is Nothing Then
                mSelectedRow.IsSelected = False
                mSelectedRow.myControl.Refresh()
            End If
            ctrlRow.IsSelected = True
            mSelectedRow = ctrlRow
            mSelectedRow.myControl.Refresh()
        End If

        RaiseEvent RowSelectChanged(sender, e)
        changeButtonEnableState()
    End Sub

    Private Sub raiseTextChanged(sender As Object, e As EventArgs)
        RaiseEvent TextChanged(sender, e)
    End Sub

    Private Sub raizeGotFocus(sender As Object, e As EventArgs)
        RaiseEvent RowGotFocus(sender, e)
    End Sub

#End Region

#Region " 行追加ボタン.Click"
    ''' <summary>
    ''' A new row goes to the next free cell at the bottom, then is numbered, selected and scrolled
    ''' into view. Its data reaches the save list only through Screen2Data.
    ''' </summary>
    Private Sub btn行追加_Click(ByVal sender As Object, ByVal e As System.EventArgs)


        Dim ctrlRow As IMultiRowControl = CType(CObj(mMultiRowCreater.CreateInstance()), IMultiRowControl)

        ' An override that returns False cancels the add, and nothing after this runs.
        If add新規行追加(ctrlRow) Then

            numberingRowControls()
            raiseTextChanged(sender, e)
            Row_Contorol_Click(ctrlRow, e)
            myParentPanel.AutoScrollPosition = New Point(0, ctrlRow.myControl.Top)

            RaiseEvent RowCountChanged(Me, e)
        End If
    End Sub

    ''' <summary>
    ''' 行追加　処理そのものを　オーバーライド可能
    ''' </summary>
    ''' <param name="row_control"></param>
    ''' <remarks></remarks>
    Protected Overridable Function add新規行追加(ByRef row_control As IMultiRowControl) As Boolean
        ' By default the row is added with its handlers and no check.
        add行(row_control)
        Return True
    End Function

#End Region

#Region " 行削除ボタン.Click"
    ''' <summary>
    ''' isCancel is reset before raising, so the deletion goes ahead when no handler sets it.
    ''' </summary>
    Private Sub raise行削除Click(ByVal iRowIndex As Integer, ByRef isCancel As Boolean)
        isCancel = False
        RaiseEvent ev行削除前の確認(Me, iRowIndex, isCancel)
    End Sub
    Private Sub btn行削除_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        With myTableLayout
            Dim i As Integer
            If .Controls.Count = 0 Then
                MsgBox("×")
            ElseIf mSelectedRow Is Nothing Then
                MsgBox("×")
            Else
                '　選択されている行を　末尾にする
                Dim iRowIndex As Integer
                iRowIndex = .GetPositionFromControl(Me.mSelectedRow.myControl).Row

                Dim isCancel As Boolean = False
                raise行削除Click(iRowIndex, isCancel)
                If isCancel Then
                    Exit Sub
                End If
                .ResumeLayout(False)
                ' Bubbles the selected row down to the last position by swaps. Example: with 4
                ' rows and row 1 selected, the swaps (1,2) and (2,3) leave it in row 3 and shift
                ' the others up, so removing it leaves no gap.
                For i = iRowIndex To .Controls.Count - 2
                    ReplacementOrder(i, i + 1)
                Next

                ' The item's data object moves from the save list to the delete list.
                List削除対象データ.Add(DirectCast(CObj(mSelectedRow.GetDataClass), T))
                List保存対象データ.Remove(DirectCast(CObj(mSelectedRow.GetDataClass), T))
                .Controls.Remove(mSelectedRow.myControl)
                .ResumeLayout(True)
                ' The selection is cleared before renumbering, so the delete and move buttons turn
                ' disabled.
                mSelectedRow = Nothing
                numberingRowControls()
                raiseTextChanged(sender, e)
                RaiseEvent RowCountChanged(Me, e)

            End If
        End With
    End Sub

#End Region

#Region " 上移動ボタン.Click"
    ''' <summary>
    ''' Moving row 0 up shows a message instead of swapping.
    ''' </summary>
    Private Sub btn上移動_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        With myTableLayout
            Dim currentIndex As Integer
            If .Controls.Count = 0 Then
                MsgBox("×")
            ElseIf mSelectedRow Is Nothing Then
                MsgBox("×")
            Else
                currentIndex = .GetPositionFromControl(Me.mSelectedRow.myControl).Row
                If currentIndex = 0 Then
                    MsgBox("×")
                Else
                    ReplacementOrder(currentIndex, currentIndex - 1)
                    numberingRowControls()
                    raiseTextChanged(sender, e)

                End If
            End If
        End With
    End Sub

#End Region


#Region " 下移動ボタン.Click"
    ''' <summary>
    ''' No selection or bottom check is made here. This relies on changeButtonEnableState disabling
    ''' the button when nothing is selected or the row is last.
    ''' </summary>
    Private Sub btn下移動_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        With myTableLayout
            Dim currentIndex As Integer
            currentIndex = .GetPositionFromControl(Me.mSelectedRow.myControl).Row
            ReplacementOrder(currentIndex, currentIndex + 1)
            numberingRowControls()
            raiseTextChanged(sender, e)
        End With
    End Sub

#End Region

#Region "row の入れ替え"

    ''' <summary>
    ''' Swaps the column-0 controls of two rows. Both positions are expected to hold a control.
    ''' </summary>
    Private Sub ReplacementOrder(ByVal targetIndex As Integer, ByVal destinationIndex As Integer)
        With myTableLayout
            Dim targetControl As Control
            Dim destinationControl As Control

            targetControl = .GetControlFromPosition(0, targetIndex)
            destinationControl = .GetControlFromPosition(0, destinationIndex)

            .SetCellPosition(targetControl, New TableLayoutPanelCellPosition(0, destinationIndex))
            .SetCellPosition(destinationControl, New TableLayoutPanelCellPosition(0, targetIndex))
        End With
    End Sub

#End Region

#Region "Row-control の 追加＆イベント設定"
    ''' <summary>
    ''' Paint handlers go on the row and on its extra controls, so repainting any of them redraws
    ''' the selection highlight.
    ''' </summary>
    Private Sub add行(ByRef row_control As IMultiRowControl)

        AddHandler row_control.Click, AddressOf Row_Contorol_Click
        AddHandler row_control.TextChanged, AddressOf raiseTextChanged
        AddHandler row_control.Enter, AddressOf raizeGotFocus
        AddHandler row_control.myControl.Paint, AddressOf EventHandlerPaint
        For Each ctrl As Control In row_control.myPaintRaiseControls
            AddHandler ctrl.Paint, AddressOf EventHandlerPaint
        Next
        Me.myTableLayout.Controls.Add(row_control.myControl)
    End Sub

#End Region
    ''' <summary>
    ''' Whichever wired control paints, the highlight is drawn on the selected row's paint-target
    ''' control through CreateGraphics, not on the sender.
    ''' </summary>
    Private Sub EventHandlerPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)
        If mSelectedRow Is Nothing Then
        Else
            If mSelectedRow.IsSelected = False Then
            Else
                With mSelectedRow.myPaintTargetControl
                    Dim g As Graphics
                    Dim r As Rectangle

                    g = .CreateGraphics()
                    r = New Rectangle(0, 0, .Width, .Height)
                    FcColeredRectangleCreater.Draw(g, r)
                    g.Dispose()

                End With
            End If
        End If
    End Sub

#Region " 共通処理 "

    ''' <summary>
    ''' テーブルレイアウトに貼りつけている　コントロールの順序にしたがって
    ''' 行番号(.rowIndex)設定を行う
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub numberingRowControls()
        Dim obj As Object
        Dim ctrlRow As IMultiRowControl
        For Each obj In myTableLayout.Controls
            Debug.Assert(Not TryCast(obj, IMultiRowControl) Is Nothing)
            ctrlRow = DirectCast(obj, IMultiRowControl)
            ' RowID is the cell row plus one, so the top row is numbered 1.
            ctrlRow.RowID = myTableLayout.GetPositionFromControl(ctrlRow.myControl).Row() + 1
        Next

        ' An empty table is hidden.
        If myTableLayout.Controls.Count = 0 Then
            myTableLayout.Visible = False
        Else
            myTableLayout.Visible = True
        End If

        mRowCount = myTableLayout.Controls.Count
        changeButtonEnableState()

    End Sub
#End Region

End Class
