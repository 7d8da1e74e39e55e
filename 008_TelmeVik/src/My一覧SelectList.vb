''' <summary>
''' Wraps the inner grid list MyGradSelectList1 and keeps its own Items list of c一覧ComboData, which
''' is copied into the inner list by EndUpdate. It can also lay a CheckBox and a Button over each
''' visible row, adding them to the inner list's parent, so row i always stands for item 行頭Index +
''' i. Each paint of a row button syncs that row's checkbox and button caption from its item, and
''' may draw checked rows in the selected colors. Inner list events are re-raised with the data cast
''' to c一覧ComboData. Checkbox and button changes go back to the items through handlers that are
''' muted while painting.
''' </summary>
Public Class My一覧SelectList

    Public Event _MyListClicking(ByVal sender As MyButton, ByRef isCancel As Boolean, ByRef obj As c一覧ComboData)
    Public Event _MyListDoubleClick(ByVal Index As Integer, ByRef obj As c一覧ComboData)
    Public Event _MyListClick(ByVal Index As Integer, ByRef obj As c一覧ComboData)
    Public Event _MyPainting(ByVal sender As MyButton, ByVal g As System.Drawing.Graphics, ByVal Status As en.ボタン_表示状態, ByRef cd As cComboData, ByRef IsNoDisp As Boolean, ByRef g3dList As Microsoft.VisualBasic.Collection)
    Public Event _MyPainted(ByVal sender As MyButton, ByVal g As System.Drawing.Graphics, ByVal Status As en.ボタン_表示状態, ByVal g3dList As Microsoft.VisualBasic.Collection)
    Public Event _MyCheckBoxClick(ByVal Index As Integer, ByRef obj As c一覧ComboData)
    Public Event _MyButtonClick(ByVal Index As Integer, ByRef obj As c一覧ComboData)

    Public Items As Generic.List(Of c一覧ComboData)
    ''' <summary>
    ''' Returns Nothing in design mode; otherwise it creates Items on first use and returns that
    ''' same list, so edits through List and Items are shared.
    ''' </summary>
    Public Property List() As Generic.List(Of c一覧ComboData)
        Get
            If fc._Isデザインモード() Then
                Return Nothing
            Else
                If Me.Items Is Nothing Then Me.Items = New Generic.List(Of c一覧ComboData)
                Return Me.Items
            End If
        End Get
        Set(ByVal value As Generic.List(Of c一覧ComboData))
            Me.Items = value
        End Set
    End Property

    Public SelectedIndex As Integer = -1
    Public SelectedItem As c一覧ComboData

    ''' <summary>
    ''' Absolute item index of the row last painted, set in the painting handler.
    ''' </summary>
    Private m表示_絶対行Index As Integer
    Public ReadOnly Property _My表示_絶対行Index() As Integer
        Get
            Return Me.m表示_絶対行Index
        End Get
    End Property

    '-------------------------------------
    ' チェックボックス生成関連の処理開始
    '-------------------------------------
    Public Property _Myチェックボックスを非表示にする() As Boolean
    ''' <summary>
    ''' Set only while a row is being painted, so setting Checked from item data there does not
    ''' write back into Items or raise _MyCheckBoxClick.
    ''' </summary>
    Private mIgnoreEvent As Boolean = False
    ''' <summary>
    ''' One checkbox per visible row, indexed by row position on screen, not by item index.
    ''' </summary>
    Private mCheckBox_List() As CheckBox
    Private mCheckBox_X As Integer = 0
    ''' <summary>
    ''' When set, clicking a row toggles its checkbox instead of selecting it, and checked rows are
    ''' drawn in the selected colors.
    ''' </summary>
    Public Isチェックされたら選択行とみなす As Boolean
    Public Property _CheckBox_X() As Integer
        Get
            Return mCheckBox_X
        End Get
        Set(ByVal value As Integer)
            mCheckBox_X = value
        End Set
    End Property
    ''' <summary>
    ''' Needs MyGradSelectList1 to have a parent and its row count set. Top is 2 + (row height + row
    ''' gap) * i. For example, height 20, gap 2 and row 3 give 68. Boxes start hidden and disabled.
    ''' Painting and EndUpdate decide when they show.
    ''' </summary>
    Public Sub _CreateCheckBox()
        ReDim Me.mCheckBox_List(Me.MyGradSelectList1._My行数 - 1)
        For i As Integer = 0 To Me.MyGradSelectList1._My行数 - 1
            Me.mCheckBox_List(i) = New CheckBox
            With Me.mCheckBox_List(i)
                .Left = _CheckBox_X
                .Width = 13
                .Height = 13
                .Top = 2 + ((Me.MyGradSelectList1._My行の高さ + Me.MyGradSelectList1._My行間) * i)
                .Visible = False
                .Enabled = False
                AddHandler .CheckedChanged, AddressOf SelectList_CheckBoxClick
                Me.MyGradSelectList1.Parent.Controls.Add(Me.mCheckBox_List(i))
                .BringToFront()
            End With
        Next
    End Sub

    Private Sub SelectList_CheckBoxClick(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.mIgnoreEvent Then Return
        ' The item index is the top index plus the row position. With top 10 and the third box (i
        ' = 2), item 12 is updated.
        Dim hIndex As Integer = Me.MyGradSelectList1._My行頭Index
        For i As Integer = 0 To Me.mCheckBox_List.Length - 1
            If sender.Equals(Me.mCheckBox_List(i)) Then
                Me.Items(hIndex + i).IsChecked = Me.mCheckBox_List(i).Checked
                RaiseEvent _MyCheckBoxClick(hIndex + i, Me.List.Item(hIndex + i))
                ' Repaints so a check change shows at once, including the selected-colour drawing.
                Me.Refresh()
                Return
            End If
        Next
    End Sub

    Private Sub MyGradSelectList1_MyListClick(ByVal Index As Integer, ByRef obj As cComboData) Handles MyGradSelectList1._MyListClick
        RaiseEvent _MyListClick(Index, CType(obj, c一覧ComboData))
    End Sub
    Private Sub MyGradSelectList1_MyListDoubleClick(ByVal Index As Integer, ByRef obj As cComboData) Handles MyGradSelectList1._MyListDoubleClick
        RaiseEvent _MyListDoubleClick(Index, CType(obj, c一覧ComboData))
    End Sub
    Private Sub MyGradSelectList1_MyListClicking(ByVal sender As MyButton, ByRef isCancel As Boolean, ByRef obj As cComboData) Handles MyGradSelectList1._MyListClicking
        ' The row is the inner list's pre-click index minus the top index. Toggling that checkbox
        ' runs SelectList_CheckBoxClick, which updates the item. Setting isCancel then stops the
        ' inner list from selecting the row, and subscribers receive it already set to True.
        If Me.Isチェックされたら選択行とみなす Then
            Dim hIndex As Integer = Me.MyGradSelectList1._My行頭Index
            Dim ck As CheckBox = mCheckBox_List(Me.MyGradSelectList1.BeforeClick_SelectedIndex - hIndex)
            If ck IsNot Nothing Then ck.Checked = Not ck.Checked
            isCancel = True
        End If
        RaiseEvent _MyListClicking(sender, isCancel, CType(obj, c一覧ComboData))
    End Sub
    Private Sub MyGradSelectList1_MyPainting(ByVal sender As MyButton, ByVal g As Graphics, ByVal Status As en.ボタン_表示状態, ByRef cd As cComboData, ByRef IsNoDisp As Boolean, ByRef g3dList As Microsoft.VisualBasic.Collection) Handles MyGradSelectList1._MyPainting
        Me.mIgnoreEvent = True

        ' The row number comes from the digits after "MyButton" in the button's name, which are
        ' 1-based, so "MyButton1" maps to row 0.
        Dim index As Integer = fc.ToInt(Mid(sender.Name, Len("MyButton") + 1), False) - 1
        Me.m表示_絶対行Index = index + Me.MyGradSelectList1._My行頭Index

        If Me.Items IsNot Nothing AndAlso Me.Items.Count > 0 AndAlso Me.mCheckBox_List IsNot Nothing Then
            ' Restores the box from the item, because the same box serves a different item after
            ' scrolling.
            Me.mCheckBox_List(index).Checked = Me.Items(index + Me.MyGradSelectList1._My行頭Index).IsChecked
            Me.mCheckBox_List(index).Visible = Not Me._Myチェックボックスを非表示にする

            If Me.Isチェックされたら選択行とみなす AndAlso Me.mCheckBox_List(index).Checked Then
                ' IsNoDisp tells the inner list to skip its own drawing of this row. The code
                ' below then draws a 3D rectangle in the selected colours and each text item at
                ' its own X position, 3 px from the top.
                IsNoDisp = True

                Dim gp3 As New xData.g3D_Data
                With gp3
                    .表面色 = sender._My選択中_表面色
                    .明影色 = sender._My選択中_左上枠色
                    .暗影色 = sender._My選択中_右下枠色
                    fc.gグラフィック関係.draw3D矩形(g, 0, 0, sender.Width, sender.Height, gp3)
                    '文字列
                    For Each ct As cComboData.ComboTextItem In cd.表示テキスト情報
                        .文字列 = ct.表示テキスト
                        .文字表示X座標 = ct.表示位置
                        .文字表示位置 = en.表示位置.左寄せ
                        .文字フォント = sender._My文字列フォント
                        .文字色 = sender._My選択中_文字色
                        .表面色 = sender._My選択中_表面色
                        .明影色 = sender._My選択中_左上枠色
                        .暗影色 = sender._My選択中_右下枠色
                        fc.gグラフィック関係.draw文字列(g, .文字表示X座標, 3, .文字列, .文字色, .文字フォント)
                    Next
                End With
            End If
        End If
        If Me.Items IsNot Nothing AndAlso Me.Items.Count > 0 AndAlso Me.mButton_List IsNot Nothing Then
            ' Buttons are relabelled from the item now shown in their row.
            Me.mButton_List(index).Text = Me.Items(index + Me.MyGradSelectList1._My行頭Index).CaptionButton
        End If

        ' Raised after the drawing above, so subscribers see IsNoDisp as already decided and can
        ' still change it or draw over the row.
        RaiseEvent _MyPainting(sender, g, Status, cd, IsNoDisp, g3dList)

        Me.mIgnoreEvent = False
    End Sub

    Public Overrides Sub Refresh()
        Me.MyGradSelectList1.Refresh()
    End Sub

    ''' <summary>
    ''' Index of the first visible item, passed straight through to the inner list.
    ''' </summary>
    Public Property _My行頭Index() As Integer
        Get
            Return Me.MyGradSelectList1._My行頭Index
        End Get
        Set(ByVal value As Integer)
            Me.MyGradSelectList1._My行頭Index = value
        End Set
    End Property

    ''' <summary>
    ''' Only empties Items. The inner list keeps showing old data until EndUpdate.
    ''' </summary>
    Public Shadows Sub BeginUpdate()
        Me.ListClear()
    End Sub

    ''' <summary>
    ''' Rebuilds the inner list from Items, then shows a row's checkbox and button only if that row
    ''' maps to an existing item. For example, with 5 rows, top index 8 and 10 items, rows 0–1
    ''' (items 8 and 9) are shown and rows 2–4 are hidden.
    ''' </summary>
    Public Shadows Sub EndUpdate()
        With Me.MyGradSelectList1
            .BeginUpdate()
            .ListClear()
            For Each i As c一覧ComboData In Me.Items
                .ListAdd(i)
            Next
            .EndUpadte()
            .Refresh()
            ' チェックボックス
            For u As Integer = 0 To ._My行数 - 1
                If Me.mCheckBox_List IsNot Nothing Then
                    Me.mCheckBox_List(u).Visible = ._My行頭Index >= 0 AndAlso u + ._My行頭Index < Me.Items.Count
                End If
                If Me.mButton_List IsNot Nothing Then
                    Me.mButton_List(u).Visible = ._My行頭Index >= 0 AndAlso u + ._My行頭Index < Me.Items.Count
                End If
            Next
        End With
        Me.Refresh()
    End Sub

    Public Property ListIndex() As Integer
        Get
            Return Me.MyGradSelectList1.ListIndex
        End Get
        Set(ByVal value As Integer)
            Me.MyGradSelectList1.ListIndex = value
        End Set
    End Property

    Public Sub ListClear()
        If Me.Items Is Nothing Then Me.Items = New Generic.List(Of c一覧ComboData)
        Me.Items.Clear()
    End Sub

    Public Sub ListAdd(ByVal value As c一覧ComboData)
        If Me.Items Is Nothing Then Me.Items = New Generic.List(Of c一覧ComboData)
        Me.Items.Add(value)
    End Sub

    ''' <summary>
    ''' Indexes at or past Count are ignored. Removal affects Items only, and the inner list follows
    ''' at the next EndUpdate.
    ''' </summary>
    Public Sub ListDel(ByVal value As c一覧ComboData, ByVal Index As Integer)
        If Me.Items Is Nothing Then
            Me.Items = New Generic.List(Of c一覧ComboData)
        Else
            If Index < Me.Items.Count Then Me.Items.RemoveAt(Index)
        End If
    End Sub

    ''' <summary>
    ''' Writes into both Items and the inner list, so the new value can show without EndUpdate.
    ''' </summary>
    Public Sub ListUpd(ByVal value As c一覧ComboData, ByVal Index As Integer)
        If Me.Items Is Nothing Then
            Me.Items = New Generic.List(Of c一覧ComboData)
        Else
            If Index < Me.Items.Count Then
                Me.Items(Index) = value
                MyGradSelectList1.List.Item(Index) = CType(value, cComboData)
            End If
        End If
    End Sub

    '----------------
    ' ボタン生成関連
    '----------------
    Private mButton_List() As Button
    Private mButton_X As Integer = 0
    Public Property _Button_X() As Integer
        Get
            Return mButton_X
        End Get
        Set(ByVal value As Integer)
            mButton_X = value
        End Set
    End Property
    ''' <summary>
    ''' Same row layout as the checkboxes, but 45×18 with no 2 px top offset. Buttons start hidden,
    ''' and visibility is set in EndUpdate.
    ''' </summary>
    Public Sub _CreateButton()
        ReDim Me.mButton_List(Me.MyGradSelectList1._My行数 - 1)
        For i As Integer = 0 To Me.MyGradSelectList1._My行数 - 1
            Me.mButton_List(i) = New Button
            With Me.mButton_List(i)
                .Font = New System.Drawing.Font("ＭＳ ゴシック", 8.0!, System.Drawing.FontStyle.Regular)
                .Left = _Button_X
                .Width = 45
                .Height = 18
                .Top = 0 + ((Me.MyGradSelectList1._My行の高さ + Me.MyGradSelectList1._My行間) * i)
                .Visible = False
                AddHandler .Click, AddressOf SelectList_ButtonClick
                Me.MyGradSelectList1.Parent.Controls.Add(Me.mButton_List(i))
                .BringToFront()
            End With
        Next
    End Sub
    Private Sub SelectList_ButtonClick(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.mIgnoreEvent Then Return
        ' Resolves the clicked button to item index top + row and passes that item to subscribers.
        ' Clicks are ignored while a row is being painted.
        Dim hIndex As Integer = Me.MyGradSelectList1._My行頭Index
        For i As Integer = 0 To Me.mButton_List.Length - 1
            If sender.Equals(Me.mButton_List(i)) Then
                RaiseEvent _MyButtonClick(hIndex + i, Me.List.Item(hIndex + i))
                Return
            End If
        Next
    End Sub

End Class
