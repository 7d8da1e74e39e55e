''' <summary>
''' Shows Items through a fixed window of five rows of controls (check box, label, text box, combo
''' box) over a PictureBox that paints the row bands, with the VScrollBar's Value as the index of
''' the item in the top row. Callers fill Items between BeginUpdate and EndUpdate. refreshControl
''' then copies the visible items into the row controls, setting mIsDisableEvent so the change
''' handlers ignore those copies. User edits are written back to Items and raise _MyValueChanged. A
''' click on a label moves ListIndex and raises _MyServiceSelected.
''' </summary>
Public Class cObjList
 Public Event _MyServiceSelected(ByVal sender As cObjList, ByVal clickingData As ObjListData) '
 Public Event _MyValueChanged(ByVal sender As cObjList, ByVal changedData As ObjListData) '
 ''' <summary>
 ''' The row controls only pick up changes to this list when EndUpdate, ClearLines or a scroll calls
 ''' refreshControl.
 ''' </summary>
 Public Items As New List(Of ObjListData) '
 '
 Private mListIndex As Integer = -1
 ''' <summary>
 ''' -1 means no selection. Out-of-range values are ignored, but the list still repaints.
 ''' </summary>
 Public Property ListIndex() As Integer
  Get
   Return mListIndex
  End Get
  Set(ByVal value As Integer)
   If mListIndex <> value Then
    If -1 <= value AndAlso value < Items.Count Then
     mListIndex = value
     ' If the new index is already inside the visible window it is left alone. Otherwise it is
     ' made the top row. Example: Value 0, five rows, 10 items, set 7; the top becomes Min(7,
     ' 10-5)=5, so item 7 shows in the third row.
     If mScrl.Value <= mListIndex AndAlso mListIndex < mScrl.Value + mScrl.LargeChange Then
     Else
      Me._My行頭Index = value
     End If
    End If
    mBase.Refresh()
   End If
  End Set
 End Property
 Private m行頭Index As Integer
 ''' <summary>
 ''' The top row index is simply the scrollbar Value, reported as -1 when the list is empty.
 ''' </summary>
 Public Property _My行頭Index() As Integer
  Get
   If Items.Count = 0 Then
    Return -1
   Else
    Return mScrl.Value
   End If
  End Get
  Set(ByVal value As Integer)
   If Items.Count = 0 OrElse Items.Count < value Then Exit Property
   If value < 0 Then Exit Property
   ' Clamps so the last page stays full. With 12 items and five rows, a request for 10 becomes 7.
   value = Math.Min(value, Items.Count - mScrl.LargeChange)
   mScrl.Value = Math.Max(0, value)
  End Set
 End Property '
 '
 Private WithEvents mContainer As Panel
 Private WithEvents mBase As PictureBox
 Private WithEvents mScrl As VScrollBar
 '
 Private WithEvents col1Line1 As CheckBox
 Private col1Line2 As CheckBox
 Private col1Line3 As CheckBox
 Private col1Line4 As CheckBox
 Private col1Line5 As CheckBox
 Private WithEvents col1_2Line1 As Label
 Private col1_2Line2 As Label
 Private col1_2Line3 As Label
 Private col1_2Line4 As Label
 Private col1_2Line5 As Label
 Private WithEvents col2Line1 As TextBox
 Private col2Line2 As TextBox
 Private col2Line3 As TextBox
 Private col2Line4 As TextBox
 Private col2Line5 As TextBox
 Private WithEvents col3Line1 As ComboBox
 Private col3Line2 As ComboBox
 Private col3Line3 As ComboBox
 Private col3Line4 As ComboBox
 Private col3Line5 As ComboBox
 '
 Private m行数 As Integer = 5
 Private m行の高さ As Integer = 20
 '
 Dim m背景色 As Color = Color.FromArgb(249, 253, 255)
 Dim m選択色 As Color = Color.FromArgb(245, 235, 235)
 Private mIsDisableEvent As Boolean = False
 '
 Public Sub New(ByVal panelBase As Panel, ByVal picBase As PictureBox, ByVal scrlBase As VScrollBar, ByVal 列1コントロール As CheckBox, ByVal 列1_2コントロール As Label, ByVal 列2コントロール As TextBox, ByVal 列3コントロール As ComboBox)
  '
  mContainer = panelBase
  ' With 20-pixel rows the panel gets 5*20+26=126 pixels, and the picture and scrollbar get
  ' 7+126-26=107.
  Dim c As Integer = 26
  mContainer.Height = m行の高さ * m行数 + c
  '
  mBase = picBase
  mBase.Height = 7 + mContainer.Height - c
  mScrl = scrlBase
  mScrl.Height = mBase.Height '
  col1Line1 = 列1コントロール
  col1_2Line1 = 列1_2コントロール
  col2Line1 = 列2コントロール
  col3Line1 = 列3コントロール
  '
  initControls()
  '
 End Sub
 '
 Private Sub initControls()
  Dim ctl As Control
  Dim h As Integer
  '
  ctl = col1Line1
  h = m行の高さ
  setProperty(ctl)
  col1Line1.BackColor = m背景色
  ' Each new row copies the previous control's left, width and height and sits h+1=21 pixels below
  ' it.
  col1Line2 = New CheckBox : ctl = createControls(col1Line2, "Col1Line2", ctl.Left, ctl.Top + h + 1, ctl.Width, ctl.Height) : ctl.BackColor = m背景色
  col1Line3 = New CheckBox : ctl = createControls(col1Line3, "Col1Line3", ctl.Left, ctl.Top + h + 1, ctl.Width, ctl.Height) : ctl.BackColor = m背景色
  col1Line4 = New CheckBox : ctl = createControls(col1Line4, "Col1Line4", ctl.Left, ctl.Top + h + 1, ctl.Width, ctl.Height) : ctl.BackColor = m背景色
  col1Line5 = New CheckBox : ctl = createControls(col1Line5, "Col1Line5", ctl.Left, ctl.Top + h + 1, ctl.Width, ctl.Height) : ctl.BackColor = m背景色
  '
  ctl = col1_2Line1
  col1_2Line1.BackColor = m背景色
  ' The extra 2 pixels carry down to rows 3 to 5, because each of those rows is placed from the
  ' one before it.
  col1_2Line2 = New Label : ctl = createControls(col1_2Line2, "Col1_2Line2", ctl.Left, ctl.Top + h + 1, ctl.Width, ctl.Height) : ctl.Top += 2 : ctl.BackColor = m背景色
  col1_2Line3 = New Label : ctl = createControls(col1_2Line3, "Col1_2Line3", ctl.Left, ctl.Top + h + 1, ctl.Width, ctl.Height) : ctl.BackColor = m背景色
  col1_2Line4 = New Label : ctl = createControls(col1_2Line4, "Col1_2Line4", ctl.Left, ctl.Top + h + 1, ctl.Width, ctl.Height) : ctl.BackColor = m背景色
  col1_2Line5 = New Label : ctl = createControls(col1_2Line5, "Col1_2Line5", ctl.Left, ctl.Top + h + 1, ctl.Width, ctl.Height) : ctl.BackColor = m背景色
  '
  ctl = col2Line1
  setProperty(ctl)
  col2Line2 = New TextBox : ctl = createControls(col2Line2, "Col2Line2", ctl.Left, ctl.Top + h + 1, ctl.Width, ctl.Height) : ctl.Font = col2Line1.Font
  col2Line3 = New TextBox : ctl = createControls(col2Line3, "Col2Line3", ctl.Left, ctl.Top + h + 1, ctl.Width, ctl.Height) : ctl.Font = col2Line1.Font
  col2Line4 = New TextBox : ctl = createControls(col2Line4, "Col2Line4", ctl.Left, ctl.Top + h + 1, ctl.Width, ctl.Height) : ctl.Font = col2Line1.Font
  col2Line5 = New TextBox : ctl = createControls(col2Line5, "Col2Line5", ctl.Left, ctl.Top + h + 1, ctl.Width, ctl.Height) : ctl.Font = col2Line1.Font
  '
  ctl = col3Line1
  setProperty(ctl)
  col3Line2 = New ComboBox : ctl = createControls(col3Line2, "Col3Line2", ctl.Left, ctl.Top + h + 1, ctl.Width, ctl.Height)
  col3Line3 = New ComboBox : ctl = createControls(col3Line3, "Col3Line3", ctl.Left, ctl.Top + h + 1, ctl.Width, ctl.Height)
  col3Line4 = New ComboBox : ctl = createControls(col3Line4, "Col3Line4", ctl.Left, ctl.Top + h + 1, ctl.Width, ctl.Height)
  col3Line5 = New ComboBox : ctl = createControls(col3Line5, "Col3Line5", ctl.Left, ctl.Top + h + 1, ctl.Width, ctl.Height)
  '
  AddHandler col1Line1.CheckedChanged, AddressOf Event_TextChanged
  AddHandler col1Line2.CheckedChanged, AddressOf Event_TextChanged
  AddHandler col1Line3.CheckedChanged, AddressOf Event_TextChanged
  AddHandler col1Line4.CheckedChanged, AddressOf Event_TextChanged
  AddHandler col1Line5.CheckedChanged, AddressOf Event_TextChanged
  '
  AddHandler col1_2Line1.Click, AddressOf Event_ServiceSelected
  AddHandler col1_2Line2.Click, AddressOf Event_ServiceSelected
  AddHandler col1_2Line3.Click, AddressOf Event_ServiceSelected
  AddHandler col1_2Line4.Click, AddressOf Event_ServiceSelected
  AddHandler col1_2Line5.Click, AddressOf Event_ServiceSelected
  '
  AddHandler col2Line1.TextChanged, AddressOf Event_TextChanged
  AddHandler col2Line2.TextChanged, AddressOf Event_TextChanged
  AddHandler col2Line3.TextChanged, AddressOf Event_TextChanged
  AddHandler col2Line4.TextChanged, AddressOf Event_TextChanged
  AddHandler col2Line5.TextChanged, AddressOf Event_TextChanged
  '
  AddHandler col3Line1.SelectedIndexChanged, AddressOf Event_TextChanged
  AddHandler col3Line2.SelectedIndexChanged, AddressOf Event_TextChanged
  AddHandler col3Line3.SelectedIndexChanged, AddressOf Event_TextChanged
  AddHandler col3Line4.SelectedIndexChanged, AddressOf Event_TextChanged
  AddHandler col3Line5.SelectedIndexChanged, AddressOf Event_TextChanged
  '
 End Sub
 '
 Private Function createControls(ByVal ctl As Control, ByVal name As String, ByVal left As Integer, ByVal top As Integer, ByVal width As Integer, ByVal height As Integer) As Control
  With ctl
   ' New controls go into the panel, so their coordinates match the row-1 controls only if those
   ' are children of the same panel.
   mContainer.Controls.Add(ctl)
   .Name = name
   .Left = left
   .Top = top
   .Width = width
   .Height = height
   .BringToFront()
  End With
  setProperty(ctl)
  Return ctl
  '
 End Function '
 Private Sub setProperty(ByVal ctl As Control)
  If TypeOf ctl Is TextBox Then
   Dim obj As TextBox = ctl
   ' Combos are filled so that index 1 is five stars down to index 5 for one star, with index 0
   ' blank. refreshControl relies on this order.
   obj.MaxLength = 25
   obj.ImeMode = ImeMode.[On]
  ElseIf TypeOf ctl Is ComboBox Then
   Dim obj As ComboBox = ctl
   obj.DropDownStyle = ComboBoxStyle.DropDownList
   obj.Items.Clear()
   obj.Items.Add(New cComboData("", ""))
   obj.Items.Add(New cComboData("　５", "★★★★★"))
   obj.Items.Add(New cComboData("　４", "★★★★"))
   obj.Items.Add(New cComboData("　３", "★★★"))
   obj.Items.Add(New cComboData("　２", "★★"))
   obj.Items.Add(New cComboData("　１", "★"))
  End If
  '
 End Sub
 '
#Region "・Itemsの操作"
 Public Sub BeginUpdate()
  ' Only clears the data. The row controls and scrollbar stay stale until EndUpdate runs.
  Items.Clear()
 End Sub
 Public Sub EndUpdate()
  With mScrl
   .Minimum = 0
   .Value = 0
   ' An empty list gives Maximum 0. Because LargeChange is the row count, the scrollbar can reach
   ' at most Maximum-5+1; with 12 items, Maximum 11 lets Value reach 7, showing items 7 to 11.
   .Maximum = Math.Max(.Minimum, Items.Count - 1)
   .SmallChange = 1
   .LargeChange = m行数
  End With
  ' Value is reset to 0 but ListIndex is kept.
  Call refreshControl()
 End Sub
 Public Sub ClearLines()
  Dim data As ObjListData
  ' Clears the editable columns but keeps 列1サービス名称, so the row labels remain.
  For Each data In Items
   With data
    .列1サービス種類 = Nothing
    .列2サービス用事業所名称 = ""
    .列3ランク = ""
   End With
  Next
  Call refreshControl()
 End Sub
#End Region
#Region "・サービスリストの描画とコントロールサイズの指定"
 Private Sub mBase_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles mBase.Paint
  Dim g As Graphics = e.Graphics
  Dim xs As Integer = 0
  Dim ys As Integer = 0
  Dim xe As Integer = mBase.Width
  Dim ye As Integer = mBase.Height
  Dim i As Integer
  Dim len As Integer = m行数
  ' With a 107-pixel picture each band is CInt(107/5)=21 pixels.
  Dim inc As Integer = CInt(ye / len)
  Dim col As Color
  Dim col偶数行 As Color = Color.FromArgb(240, 250, 255)
  Dim colLine As Color = Color.FromArgb(230, 230, 230)
  Dim cols() As Label = {col1_2Line1, col1_2Line2, col1_2Line3, col1_2Line4, col1_2Line5}
  Dim cols_Service() As TextBox = {col2Line1, col2Line2, col2Line3, col2Line4, col2Line5}
  col = m背景色
  '
  fc.gグラフィック関係.draw四角形_塗りつぶし(g, xs, ys, xe, ye, col, col, 1)
  '
  ye = 2
  ' The row whose absolute index equals ListIndex gets the selection colour on its band and label
  ' and on its text box. Other text boxes go back to white.
  For i = 0 To len - 1
   If mScrl.Value + CInt(i) = Me.ListIndex Then
    col = m選択色
    cols_Service(i).BackColor = col
   Else
    col = m背景色
    cols_Service(i).BackColor = Color.White
   End If
   cols(i).BackColor = col
   cols(i).Refresh()
   fc.gグラフィック関係.draw四角形_塗りつぶし(g, xs, ye, xe, ye + inc, col, col, 1)
   fc.gグラフィック関係.draw直線(g, xs, ye + inc - 1, xe, ye + inc - 1, colLine, 1)
   '
   ye += inc
  Next i
 End Sub
 Private Sub mScrl_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles mScrl.Enter
  ' Focus moves to the panel, where the MouseWheel handler listens.
  mContainer.Focus()
 End Sub
 Private Sub mScrl_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles mScrl.ValueChanged
  ' Scrolling changes which items the five rows show, so they are rebound.
  Call refreshControl()
 End Sub
 Private Sub refreshControl()
  '
  Dim i, idx As Integer
  Dim col1s() As CheckBox = {col1Line1, col1Line2, col1Line3, col1Line4, col1Line5}
  Dim col1_2s() As Label = {col1_2Line1, col1_2Line2, col1_2Line3, col1_2Line4, col1_2Line5}
  Dim col2s() As TextBox = {col2Line1, col2Line2, col2Line3, col2Line4, col2Line5}
  Dim col3s() As ComboBox = {col3Line1, col3Line2, col3Line3, col3Line4, col3Line5}
  '
  For i = 0 To col1s.Length - 1
   ' Row i shows Items(Value+i). Rows past the end of the list hide their check box, text box and
   ' combo.
   idx = mScrl.Value + i
   If 0 <= idx AndAlso idx < Items.Count Then
    col1s(i).Visible = True
    col2s(i).Visible = True
    ' Setting Checked, Text and SelectedIndex raises the handlers, so they are muted until the row
    ' is filled.
    mIsDisableEvent = True
    col1s(i).Checked = Items(idx).列1サービス種類
    col1s(i).Text = Items(idx).列1サービス名称
    col1_2s(i).Text = Items(idx).列1サービス名称
    col2s(i).Text = Items(idx).列2サービス用事業所名称
    ' A rank that matches none of the star strings, including an empty one, leaves the blank entry
    ' selected.
    col3s(i).SelectedIndex = 0
    If Items(idx).列3ランク = "★" Then col3s(i).SelectedIndex = 5
    If Items(idx).列3ランク = "★★" Then col3s(i).SelectedIndex = 4
    If Items(idx).列3ランク = "★★★" Then col3s(i).SelectedIndex = 3
    If Items(idx).列3ランク = "★★★★" Then col3s(i).SelectedIndex = 2
    If Items(idx).列3ランク = "★★★★★" Then col3s(i).SelectedIndex = 1
    col3s(i).Visible = False
    mIsDisableEvent = False
   Else
    col1s(i).Visible = False
    col2s(i).Visible = False
    col3s(i).Visible = False
   End If
  Next
  '
  Call mBase.Refresh()
  '
 End Sub '
#End Region
#Region "コントロールイベント"
 Private Sub Event_ServiceSelected(ByVal sender As Object, ByVal e As System.EventArgs)
  If mIsDisableEvent Then Exit Sub
  '
  Dim idx As Integer
  Dim ctl As Control = sender
  ' The row number comes from the last character of the control name. With Value 4, clicking
  ' Col1_2Line3 gives 4+3-1=6, so the row-1 controls passed to the constructor need names ending
  ' in 1.
  idx = mScrl.Value + fc.ToInt(Mid(ctl.Name, Len(ctl.Name)), False) - 1
  If 0 <= idx And idx < Items.Count Then
  Else : Exit Sub
  End If
  '
  Me.ListIndex = idx
  ' Repaints straight away so the highlight moves before handlers of the event run.
  Call mBase.Refresh()
  '
  RaiseEvent _MyServiceSelected(Me, Items(idx))
  '
 End Sub
 ''' <summary>
 ''' Writes the edited column of the matching item back, then reports the whole item through
 ''' _MyValueChanged.
 ''' </summary>
 Private Sub Event_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
  If mIsDisableEvent Then Exit Sub
  '
  Dim ctl As Control = CType(sender, Control)
  Dim idx As Integer
  idx = mScrl.Value + fc.ToInt(Mid(ctl.Name, Len(ctl.Name)), False) - 1
  If 0 <= idx And idx < Items.Count Then
  Else : Exit Sub
  End If
  '
  If TypeOf sender Is CheckBox Then
   Items(idx).列1サービス種類 = CType(sender, CheckBox).Checked
  ElseIf TypeOf sender Is TextBox Then
   Items(idx).列2サービス用事業所名称 = CType(sender, TextBox).Text
  ElseIf TypeOf sender Is ComboBox Then
   ' Stores the selected cComboData's 内部キー, which refreshControl later compares with the star
   ' strings.
   Items(idx).列3ランク = CType(CType(sender, ComboBox).SelectedItem, cComboData).内部キー
  End If
  '
  RaiseEvent _MyValueChanged(Me, Items(idx))
  '
 End Sub '
 ''' <summary>
 ''' One item per list entry. The check box, label, text box and combo of a row show these four
 ''' fields in that order.
 ''' </summary>
 Public Class ObjListData
  Public 列1サービス種類 As Boolean
  Public 列1サービス名称 As String
  Public 列2サービス用事業所名称 As String
  Public 列3ランク As String
 End Class '
#End Region
#Region "マウスホイールイベント"
 Private Sub mContainer_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles mContainer.MouseWheel
  ' A wheel event outside the panel hands focus to the parent and does not scroll.
  If 0 <= e.X AndAlso e.X <= mContainer.Width AndAlso 0 <= e.Y AndAlso e.Y <= mContainer.Height Then
  Else
   mContainer.Parent.Focus()
   Exit Sub
  End If
  ' Each 120-unit notch moves one row, and rolling down (negative Delta) raises Value.
  Dim v As Integer = CInt(e.Delta * 1 / 120) * (-1) + mScrl.Value
  If v < mScrl.Minimum Then v = mScrl.Minimum
  ' Keeps the last page full in the same way as the scrollbar. With Maximum 11 and LargeChange 5,
  ' Value stops at 7.
  If v + CInt(mScrl.LargeChange) > mScrl.Maximum + 1 Then v = mScrl.Maximum - CInt(mScrl.LargeChange) + 1
  mScrl.Value = v
 End Sub
#End Region
End Class
