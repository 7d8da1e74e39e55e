' Overlays a grid of extra input controls (combo buttons, image buttons, numeric fields and plain
' buttons) on the rows of the embedded list My一覧SelectList1, with one control per visible row and
' configured column. _CreateControl must run first: it builds mButton_List(visible row, column)
' and adds every control to this control's parent, positioned from the row height and row gap.
' Each time the list paints an item, the paint handler maps that item to its visible row and
' raises request events so the owner supplies each cell's setup, value and colour; a Nothing value
' hides the cell. Clicks and edits in the cells are mapped back from grid position to an absolute
' data index (first visible index plus row) and raised again, while mIgnoreEvent keeps the class's
' own programmatic updates from being reported as user actions.
Imports System.Windows.Forms
Public Class My一覧SelectListコントロール付き

    ''' <summary>
    ''' True only while the paint handler raises a combo's setup request or assigns its selection;
    ''' the three cell handlers return early while it is set, so changes from those steps are not
    ''' passed on to owners.
    ''' </summary>
    Dim mIgnoreEvent As Boolean

    ''' <summary>
    ''' Indexed as (visible row, column). Rows run from 0 to the inner grid's row count minus one,
    ''' and columns follow the definition array given to _CreateControl; cells are reused as the
    ''' list scrolls, so which data a cell holds depends on the current first visible index.
    ''' </summary>
    Dim mButton_List(,) As Control
    Dim mButton_X As Integer = 0
    Public Property _Button_X() As Integer
        Get
            Return mButton_X
        End Get
        Set(ByVal value As Integer)
            mButton_X = value
        End Set
    End Property
    ''' <summary>
    ''' Hides every cell and skips empty slots; the controls stay in the parent, so the next paint
    ''' or _ShowAllButton can show them again.
    ''' </summary>
    Public Sub _Myコントロール全非表示()
        Dim btn As Control
        For Each btn In mButton_List
            If Not btn Is Nothing Then
                btn.Visible = False
            End If
        Next
    End Sub

    ''' <summary>
    ''' Passes the inner list's double-click on unchanged, so owners of this control need not reach
    ''' into My一覧SelectList1.
    ''' </summary>
    Private Sub My一覧SelectList1__MyListDoubleClick(ByVal Index As Integer, ByRef obj As TelmeVik.c一覧ComboData) Handles My一覧SelectList1._MyListDoubleClick
        RaiseEvent _MyListDoubleClick(Index, obj)
    End Sub

    ''' <summary>
    ''' Runs once for each painted item cd; the item's position in Items gives its absolute index,
    ''' and subtracting the first visible index gives the grid row whose cells are refreshed.
    ''' </summary>
    Private Sub My一覧SelectList1_MyPainting(ByVal sender As MyButton, ByVal g As System.Drawing.Graphics, ByVal Status As en.ボタン_表示状態, ByRef cd As cComboData, ByRef IsNoDisp As Boolean, ByRef g3dList As Collection) Handles My一覧SelectList1._MyPainting
        Dim i As Integer
        For i = 0 To My一覧SelectList1.Items.Count - 1
            If My一覧SelectList1.Items(i).Equals(cd) Then
                ' Example: item 25 with first visible index 20 is drawn on grid row 5, and every
                ' request event below receives 5 + 20 = 25 again as the absolute index.
                Dim y座標_クライアント As Integer = i - My一覧SelectList1._My行頭Index
                ' The Length check skips the refresh when the grid has no cells, and the Nothing
                ' check skips rows whose first cell was never filled.
                If 0 < mButton_List.Length AndAlso mButton_List(y座標_クライアント, 0) IsNot Nothing Then
                    Dim x座標_クライアント As Integer
                    For x座標_クライアント = 0 To UBound(mButton_List, 2) - 0
                        Dim ctl As Control = mButton_List(y座標_クライアント, x座標_クライアント)
                        If TypeOf mButton_List(y座標_クライアント, x座標_クライアント) Is MyComboButton Then
                            Dim cmb As MyComboButton = CType(mButton_List(y座標_クライアント, x座標_クライアント), MyComboButton)
                            mIgnoreEvent = True
                            RaiseEvent _MyRequestボタン情報初期化(cmb, y座標_クライアント + My一覧SelectList1._My行頭Index, x座標_クライアント)
                            mIgnoreEvent = False
                            ' Starts as an empty string, or as the current selection's internal
                            ' key. A handler that leaves the ByRef value alone therefore keeps the
                            ' combo visible and its selection re-applied, while setting it to
                            ' Nothing hides the combo.
                            Dim comboValue As Object = ""
                            If cmb.SelectedItem IsNot Nothing Then
                                comboValue = cmb.SelectedItem.内部キー
                            End If
                            RaiseEvent _MyRequestボタン値(comboValue, y座標_クライアント + My一覧SelectList1._My行頭Index, x座標_クライアント, cmb)
                            ctl.Visible = Not (comboValue Is Nothing)
                            ' A string value is looked up by internal key among the combo's items;
                            ' with no match, selCd stays Nothing and the combo shows no selection.
                            ' Values that are not strings only affect visibility.
                            If TypeOf comboValue Is String Then
                                Dim key As String = TryCast(comboValue, String)
                                Dim selCd As cComboData = Nothing
                                Dim item As cComboData
                                For Each item In cmb.Items
                                    If key = item.内部キー Then
                                        selCd = item
                                        Exit For
                                    End If
                                Next
                                mIgnoreEvent = True
                                cmb.SelectedItem = selCd
                                mIgnoreEvent = False
                                ' The colour request comes after the selection is assigned, so the
                                ' handler sees the row's current selected item.
                                RaiseEvent _MyRequestボタン表示色(cmb, y座標_クライアント + My一覧SelectList1._My行頭Index, x座標_クライアント)
                                cmb.Refresh()
                            End If
                        ElseIf TypeOf mButton_List(y座標_クライアント, x座標_クライアント) Is MyImageボタン Then
                            ' A non-empty string puts the memo image into all five image states
                            ' and becomes the tooltip. Nothing hides the cell, and an empty string
                            ' shows it while leaving the image and tooltip as they were last set
                            ' on this reused control.
                            Dim imageValue As Object = Nothing
                            RaiseEvent _MyRequestボタン値(imageValue, y座標_クライアント + My一覧SelectList1._My行頭Index, x座標_クライアント, mButton_List(y座標_クライアント, x座標_クライアント))
                            ctl.Visible = Not (imageValue Is Nothing)
                            Dim img As MyImageボタン = CType(mButton_List(y座標_クライアント, x座標_クライアント), MyImageボタン)
                            If TypeOf imageValue Is String Then
                                If "" <> TryCast(imageValue, String) Then
                                    img._Myイメージ_クリック = My.Resources.memo_Yellow
                                    img._Myイメージ_フォーカス = img._Myイメージ_クリック
                                    img._Myイメージ_選択 = img._Myイメージ_クリック
                                    img._Myイメージ_通常 = img._Myイメージ_クリック
                                    img._Myイメージ_無効 = img._Myイメージ_クリック
                                    img._MyToolTip = CStr(imageValue)
                                End If
                            End If
                            img.Refresh()
                        ElseIf TypeOf mButton_List(y座標_クライアント, x座標_クライアント) Is MyNumeric Then
                            ' Numeric cells only take their visibility from the reply; their text
                            ' is not set here.
                            Dim numericValue As Object = Nothing
                            RaiseEvent _MyRequestボタン値(numericValue, y座標_クライアント + My一覧SelectList1._My行頭Index, x座標_クライアント, mButton_List(y座標_クライアント, x座標_クライアント))
                            ctl.Visible = Not (numericValue Is Nothing)
                        ElseIf TypeOf mButton_List(y座標_クライアント, x座標_クライアント) Is Windows.Forms.Button Then
                            Dim buttonValue As Object = Nothing
                            RaiseEvent _MyRequestボタン値(buttonValue, y座標_クライアント + My一覧SelectList1._My行頭Index, x座標_クライアント, mButton_List(y座標_クライアント, x座標_クライアント))
                            ctl.Visible = Not (buttonValue Is Nothing)
                            Dim btn As Windows.Forms.Button = TryCast(mButton_List(y座標_クライアント, x座標_クライアント), Windows.Forms.Button)
                            ' CStr of Nothing gives an empty string in Visual Basic, so a hidden
                            ' button's caption is cleared.
                            btn.Text = CStr(buttonValue)
                        End If
                        ctl = Nothing
                    Next
                End If
                Exit For
            End If
        Next
        ' Grid rows past the last item hold no data and are hidden on every paint; with 3 items
        ' and 10 grid rows, rows 3 to 9 are hidden.
        For i = My一覧SelectList1.Items.Count To My一覧SelectList1.MyGradSelectList1._My行数 - 1
            Dim x As Integer
            For x = 0 To UBound(mButton_List, 2)
                mButton_List(i, x).Visible = False
            Next
        Next
    End Sub

    ''' <summary>
    ''' Must run after this control has a parent, because each cell is added to Me.Parent.Controls
    ''' rather than to this control, and before any paint, because the paint handler reads
    ''' mButton_List. The ctl field of each definition is only tested for its type, and a new
    ''' control of that type is created for every row.
    ''' </summary>
    Public Sub _CreateControl(ByVal iコントロールList() As cExtraコントロール_定義, Optional ByVal iTOP座標_微調整値 As Integer = 0)
        ReDim mButton_List(My一覧SelectList1.MyGradSelectList1._My行数 - 1, iコントロールList.Length - 1)
        Dim y座標_クライアント As Integer
        Dim cIdx As Integer
        For y座標_クライアント = 0 To My一覧SelectList1.MyGradSelectList1._My行数 - 1
            Dim x座標_クライアント As Integer
            ' Despite its name, this holds the vertical base position: this control's Top plus the
            ' caller's adjustment, shared by every column of the row.
            x座標_クライアント = Me.Top + iTOP座標_微調整値
            For cIdx = 0 To iコントロールList.Length - 1
                If TypeOf iコントロールList(cIdx).ctl Is MyComboButton Then
                    mButton_List(y座標_クライアント, cIdx) = New MyComboButton
                    With CType(mButton_List(y座標_クライアント, cIdx), MyComboButton)
                        Dim cd As _請求viewer.cComboData
                        With .Items
                            .Clear()
                            For Each cd In iコントロールList(cIdx).comboList
                                .Add(cd)
                            Next
                        End With
                        ' The copied items start unselected; the paint handler later sets the
                        ' selection from the owner's reply.
                        .SelectedIndex = -1
                        ._My非選択状態から始めてクリックされたときのデフォルト値 = iコントロールList(cIdx).defaultValue
                        ._MyIs非選択状態なし = iコントロールList(cIdx).noNonSelItem
                        ._My指定の文字列で文字色を変更するSelectedIndex = iコントロールList(cIdx).SelectedIndex値以上の文字色変更
                        ._My指定の文字列で文字色を変更する文字色 = iコントロールList(cIdx).SelectedIndex値以上の文字色
                        .Left = iコントロールList(cIdx).left
                        .Width = iコントロールList(cIdx).width
                        .Height = 17
                        ' Top = base + (row height + row gap) × row + 1. With base 50, height 18,
                        ' gap 2 and row 3, the combo sits at 50 + 60 + 1 = 111. Image and numeric
                        ' cells add one more pixel (112), and plain buttons start two pixels
                        ' higher (109).
                        .Top = x座標_クライアント + (My一覧SelectList1.MyGradSelectList1._My行の高さ + My一覧SelectList1.MyGradSelectList1._My行間) * y座標_クライアント + 1
                        .Visible = False
                        ' The clicking event goes through SelectList_ButtonClicking, which lets
                        ' owners cancel; a completed selection change goes through
                        ' SelectList_ButtonClick.
                        AddHandler ._My項目選択_Clicking, AddressOf SelectList_ButtonClicking
                        AddHandler .SelectedIndexChanged, AddressOf SelectList_ButtonClick
                        Me.Parent.Controls.Add(mButton_List(y座標_クライアント, cIdx))
                        ' Each cell is brought to the front so it draws over the list it is laid
                        ' on.
                        .BringToFront()
                    End With
                ElseIf TypeOf iコントロールList(cIdx).ctl Is MyImageボタン Then
                    mButton_List(y座標_クライアント, cIdx) = New MyImageボタン
                    With CType(mButton_List(y座標_クライアント, cIdx), MyImageボタン)
                        .Left = iコントロールList(cIdx).left
                        .Width = iコントロールList(cIdx).width
                        .Height = 14
                        .Top = 1 + x座標_クライアント + (My一覧SelectList1.MyGradSelectList1._My行の高さ + My一覧SelectList1.MyGradSelectList1._My行間) * y座標_クライアント + 1
                        .Visible = False
                        Me.Parent.Controls.Add(mButton_List(y座標_クライアント, cIdx))
                        .BringToFront()
                    End With
                ElseIf TypeOf iコントロールList(cIdx).ctl Is MyNumeric Then
                    mButton_List(y座標_クライアント, cIdx) = New MyNumeric
                    With CType(mButton_List(y座標_クライアント, cIdx), MyNumeric)
                        .Left = iコントロールList(cIdx).left
                        .Width = iコントロールList(cIdx).width
                        .Height = 14
                        .Top = 1 + x座標_クライアント + (My一覧SelectList1.MyGradSelectList1._My行の高さ + My一覧SelectList1.MyGradSelectList1._My行間) * y座標_クライアント + 1
                        .Visible = False
                        AddHandler ._MyTextChanged, AddressOf SelectList_MyNumericTextChanged
                        Me.Parent.Controls.Add(mButton_List(y座標_クライアント, cIdx))
                        .BringToFront()
                    End With
                ElseIf TypeOf iコントロールList(cIdx).ctl Is Windows.Forms.Button Then
                    mButton_List(y座標_クライアント, cIdx) = New Windows.Forms.Button
                    With CType(mButton_List(y座標_クライアント, cIdx), Windows.Forms.Button)
                        .Left = iコントロールList(cIdx).left
                        .Width = iコントロールList(cIdx).width
                        .Height = 19
                        .Top = -2 + x座標_クライアント + (My一覧SelectList1.MyGradSelectList1._My行の高さ + My一覧SelectList1.MyGradSelectList1._My行間) * y座標_クライアント + 1
                        .Visible = False
                        ' Plain buttons report clicks through SelectList_ButtonClicked as
                        ' _MyButtonClick, the same event that combo changes raise.
                        AddHandler .Click, AddressOf SelectList_ButtonClicked
                        Me.Parent.Controls.Add(mButton_List(y座標_クライアント, cIdx))
                        .BringToFront()
                    End With
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Sets each slot to the given visibility, then calls BringToFront on every cell so the row
    ''' controls stay above other controls in the parent.
    ''' </summary>
    Public Sub _ShowAllButton(ByVal isVisible As Boolean)
        For Each ctl As Control In mButton_List
            ctl.Visible = isVisible
        Next
        Dim y As Integer
        Dim x As Integer
        For y = 0 To UBound(mButton_List, 1)
            For x = 0 To UBound(mButton_List, 2)
                mButton_List(y, x).BringToFront()
            Next
        Next
    End Sub

    ''' <summary>
    ''' i行番号 is a grid row (0 to the row count minus one), not an absolute data index; a caller
    ''' holding a data index must first subtract the first visible index.
    ''' </summary>
    Public Sub _ShowLineButton(ByVal isVisible As Boolean, ByVal i行番号 As Integer)

        For x As Integer = 0 To UBound(mButton_List, 2) - 0
            mButton_List(i行番号, x).Visible = isVisible
        Next
    End Sub

    ''' <summary>
    ''' Describes one column of cells: the control type to create, its left position and width, and
    ''' for combo columns the item list and the settings copied onto every combo created for the
    ''' column.
    ''' </summary>
    Public Class cExtraコントロール_定義
        Public ctl As Control
        Public left As Integer
        Public width As Integer
        Public comboList() As cComboData
        Public defaultValue As String
        Public noNonSelItem As Boolean
        ''' <summary>
        ''' This value is only copied to each combo in _CreateControl, so 9999 stays in effect
        ''' unless the caller sets it.
        ''' </summary>
        Public SelectedIndex値以上の文字色変更 As Integer = 9999
        Public SelectedIndex値以上の文字色 As Color
    End Class

    ''' <summary>
    ''' Raised from the paint handler for each combo cell, with the absolute data index and column,
    ''' before the value request.
    ''' </summary>
    Public Event _MyRequestボタン情報初期化(ByVal btn As MyComboButton, ByVal データ絶対位置_Index As Integer, ByVal カラムIndex As Integer)
    ''' <summary>
    ''' The handler writes the cell's value into the ByRef value. Nothing hides the cell, and the
    ''' value's type decides what the paint handler applies to the control.
    ''' </summary>
    Public Event _MyRequestボタン値(ByRef value As Object, ByVal データ絶対位置_Index As Integer, ByVal カラムIndex As Integer, ByVal ctl As Control)
    Public Event _MyRequestボタン表示色(ByVal btn As MyComboButton, ByVal データ絶対位置_Index As Integer, ByVal カラムIndex As Integer)

    ''' <summary>
    ''' isCancel is ByRef and is handed back to the combo that raised the clicking event.
    ''' </summary>
    Public Event _MyButtonClicking(ByVal sender As MyComboButton, ByVal i絶対位置_Index As Integer, ByVal cd As cComboData, ByVal カラムidx As Integer, ByRef isCancel As Boolean)
    Public Event _MyButtonClick(ByVal sender As Object, ByVal データ絶対位置_Index As Integer, ByVal cd As cComboData, ByVal カラムIndex As Integer)
    Public Event _MyTextChanged(ByVal sender As Object, ByVal データ絶対位置_Index As Integer, ByVal cd As cComboData, ByVal カラムIndex As Integer) '_Painting内からのデータ読み込みによるものを無視
    Public Event _MyListDoubleClick(ByVal Index As Integer, ByRef obj As TelmeVik.c一覧ComboData)

    ''' <summary>
    ''' Finds the sender by scanning the whole grid; its row plus the first visible index gives the
    ''' absolute data index. For example, with first visible index 20, a sender on row 2 maps to 22.
    ''' </summary>
    Private Sub SelectList_ButtonClicking(ByVal sender As MyComboButton, ByVal cd As cComboData, ByVal i絶対行Idx As Integer, ByRef isCancel As Boolean)
        If mIgnoreEvent Then Exit Sub
        Dim index行Top As Integer = My一覧SelectList1.MyGradSelectList1._My行頭Index
        Dim y座標_クライアント As Integer
        Dim x座標_クライアント As Integer
        For y座標_クライアント = 0 To UBound(mButton_List, 1)
            For x座標_クライアント = 0 To UBound(mButton_List, 2)
                If sender.Equals(mButton_List(y座標_クライアント, x座標_クライアント)) Then
                    RaiseEvent _MyButtonClicking(sender, index行Top + y座標_クライアント, cd, x座標_クライアント, isCancel)
                    Exit Sub
                End If
            Next
        Next
    End Sub
    ''' <summary>
    ''' For combos, the colour request is raised before _MyButtonClick so the new selection is
    ''' coloured first. The item passed is the list entry at the absolute index.
    ''' </summary>
    Private Sub SelectList_ButtonClick(ByVal sender As Object, ByVal e As System.EventArgs)
        If mIgnoreEvent Then Exit Sub
        Dim index行Top As Integer = My一覧SelectList1.MyGradSelectList1._My行頭Index
        Dim y座標_クライアント As Integer
        Dim x座標_クライアント As Integer
        For y座標_クライアント = 0 To UBound(mButton_List, 1) - 0
            For x座標_クライアント = 0 To UBound(mButton_List, 2) - 0
                If sender.Equals(mButton_List(y座標_クライアント, x座標_クライアント)) Then
                    If TypeOf sender Is MyComboButton Then
                        RaiseEvent _MyRequestボタン表示色(DirectCast(sender, MyComboButton), index行Top + y座標_クライアント, x座標_クライアント)
                    End If
                    RaiseEvent _MyButtonClick(sender, index行Top + y座標_クライアント, My一覧SelectList1.List(index行Top + y座標_クライアント), x座標_クライアント)
                    Exit Sub
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Subscribes the paint handler to the inner grid's paint event, which can only happen after
    ''' InitializeComponent has created My一覧SelectList1.
    ''' </summary>
    Public Sub New()

        ' この呼び出しは、Windows コントロール ライブラリ ユーザー コントロール デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で、初期化を追加します。
        AddHandler My一覧SelectList1.MyGradSelectList1._MyPainting, AddressOf My一覧SelectList1_MyPainting
    End Sub

    ''' <summary>
    ''' Reports numeric edits as _MyTextChanged, using the same grid-to-absolute-index mapping as
    ''' the click handlers; the flag filters out changes made while painting.
    ''' </summary>
    Private Sub SelectList_MyNumericTextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If mIgnoreEvent Then Exit Sub
        Dim index行Top As Integer = My一覧SelectList1.MyGradSelectList1._My行頭Index
        Dim y座標_クライアント As Integer
        Dim x座標_クライアント As Integer
        For y座標_クライアント = 0 To UBound(mButton_List, 1) - 0
            For x座標_クライアント = 0 To UBound(mButton_List, 2) - 0
                If sender.Equals(mButton_List(y座標_クライアント, x座標_クライアント)) Then
                    RaiseEvent _MyTextChanged(sender, index行Top + y座標_クライアント, My一覧SelectList1.List(index行Top + y座標_クライアント), x座標_クライアント)
                    Exit Sub
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Plain button clicks use the same scan and mapping, with the list entry at the absolute index
    ''' passed as the item.
    ''' </summary>
    Private Sub SelectList_ButtonClicked(ByVal sender As Object, ByVal e As System.EventArgs)
        If mIgnoreEvent Then Exit Sub
        Dim index行Top As Integer = My一覧SelectList1.MyGradSelectList1._My行頭Index
        Dim y座標_クライアント As Integer
        Dim x座標_クライアント As Integer
        For y座標_クライアント = 0 To UBound(mButton_List, 1) - 0
            For x座標_クライアント = 0 To UBound(mButton_List, 2) - 0
                If sender.Equals(mButton_List(y座標_クライアント, x座標_クライアント)) Then
                    RaiseEvent _MyButtonClick(sender, index行Top + y座標_クライアント, My一覧SelectList1.List(index行Top + y座標_クライアント), x座標_クライアント)
                    Exit Sub
                End If
            Next
        Next
    End Sub
End Class
