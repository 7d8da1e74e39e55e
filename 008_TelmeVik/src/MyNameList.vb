''' <summary>
''' A list control that stacks a reading selector, a header panel, a row list of cComboData and a
''' footer panel, and lays them out again whenever Panel1 resizes. Adding, changing, reading and
''' removing rows is passed through to MySelectList1 and its List. The children's painting and click
''' events are raised again as this control's own events, with their ByRef arguments intact. The
''' host can therefore draw rows, header and footer, cancel clicks and recolour the selector
''' buttons. Batch changes go between BeginUpdate and EndUpdate.
''' </summary>
Public Class MyNameList

    Public Sub 表示形式(ByVal majorNo As Integer, ByVal minorNo As Integer, ByVal pageNo As Integer)

    End Sub

    Private Sub Panel1_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel1.SizeChanged
        ' Any change in Panel1's size reruns the layout, so the list height is recomputed for the
        ' new space.
        Call repositioning()
    End Sub

    Public Sub New()

        ' Layout reads the children's sizes, so the designer must create them before repositioning
        ' runs.
        Me.InitializeComponent()

        Call repositioning()
    End Sub
    Private Sub repositioning()
        Dim unit, h As Integer

        ' The header is placed first, and the footer takes its height here, because the list
        ' height below subtracts both.
        With Me.My3Dパネル1
            .Left = 0
            .Width = Me.Panel1.Width
            ' The one added pixel leaves a gap between the reading selector and the header.
            .Top = Me.MySelectYomi1.Height + 1
            Me.My3Dパネル2.Height = .Height
        End With
        With Me.MySelectList1
            .Left = 0
            .Width = Me.Panel1.Width
            .Top = Me.My3Dパネル1.Top + Me.My3Dパネル1.Height
            h = Me.Panel1.Height - Me.MySelectYomi1.Height - Me.My3Dパネル1.Height - Me.My3Dパネル2.Height
            unit = Me.MySelectList1._My行の高さ + Me.MySelectList1._My行間
            ' Rows are cut down to a whole count, so the list is never taller than the space
            ' left. With the designer sizes, h = 321 - 19 - 19 - 19 = 264 and unit = 17, so
            ' 264 \ 17 = 15 rows and the height is 256.
            ' Unit must be above zero, or the division throws.
            .Height = 1 + (h \ unit) * unit
        End With
        With Me.My3Dパネル2
            .Left = 0
            .Width = Me.My3Dパネル1.Width
            ' The footer sits right under the list's last row, with no gap.
            .Top = Me.MySelectList1.Top + Me.MySelectList1.Height + 0
        End With
        ' This only ever grows the control. In the example above the footer ends at 314, so the
        ' height stays as set. Panel1 fills the control, so if it grows, its SizeChanged runs
        ' this layout again.
        If Me.Height < Me.My3Dパネル2.Top + Me.My3Dパネル2.Height Then
            Me.Height = Me.My3Dパネル2.Top + Me.My3Dパネル2.Height
        End If

    End Sub
    Public Sub SetYomiBackColor(ByVal color As System.Drawing.Color)
        Me.MySelectYomi1.SetBackColor(color)
    End Sub
    Public Function ListCount() As Integer
        Return Me.MySelectList1.List.Count
    End Function
    Public Sub ListClear()
        Me.MySelectList1.ListClear()
    End Sub
    Public Sub ListAdd(ByVal obj As cComboData)
        Me.MySelectList1.ListAdd(obj)
    End Sub
    ''' <summary>
    ''' Replaces a row by removing it and inserting the new one at the same position. Index must
    ''' name an existing row, and the count does not change.
    ''' </summary>
    Public Sub ListUpd(ByVal Index As Integer, ByVal obj As cComboData)
        Me.MySelectList1.List.RemoveAt(Index)
        Me.MySelectList1.List.Insert(Index, obj)
    End Sub
    Public Sub ListDel(ByVal Index As Integer)
        Me.MySelectList1.ListDel(Index)
    End Sub
    ''' <summary>
    ''' Returns Nothing for an index outside 0 to Count - 1, such as -1 or Count, instead of
    ''' throwing.
    ''' </summary>
    Public Function ListGet(ByVal Index As Integer) As cComboData
        If 0 <= Index AndAlso Index < Me.MySelectList1.List.Count Then
            Return Me.MySelectList1.List.Item(Index)
        End If

        Return Nothing
    End Function
    Public Property ListIndex() As Integer
        Get
            Return Me.MySelectList1.ListIndex
        End Get
        Set(ByVal Value As Integer)
            Me.MySelectList1.ListIndex = Value
        End Set
    End Property
    Public Sub BeginUpdate()
        Me.MySelectList1.BeginUpdate()
    End Sub
    ''' <summary>
    ''' Closes a BeginUpdate batch, then repaints the header and footer so their painting events run
    ''' again.
    ''' </summary>
    Public Sub EndUpdate()
        Me.MySelectList1.EndUpadte()
        Me.My3Dパネル1.Refresh()
        Me.My3Dパネル2.Refresh()
    End Sub
    ''' <summary>
    ''' Repaints the header, footer and list only. The reading selector is not refreshed here.
    ''' </summary>
    Public Overrides Sub Refresh()
        Me.My3Dパネル1.Refresh()
        Me.My3Dパネル2.Refresh()
        Me.MySelectList1.Refresh()
    End Sub
    ''' <summary>
    ''' Builds one drawing record for each selector button paint and adds it to g3dList for the
    ''' caller to draw. The caption is centred in a 9-point font, white when the button is selected
    ''' and black otherwise.
    ''' </summary>
    Private Sub MySelectYomi1_MyPaintingButton(ByVal sender As MyButton, ByVal g As System.Drawing.Graphics, ByVal Status As en.ボタン_表示状態, ByRef IsNoDisp As Boolean, ByRef g3dList As Microsoft.VisualBasic.Collection) Handles MySelectYomi1._MyPaintingButton
        Dim o As xData.g3D_Data
        With sender
            '文字列
            o.文字列 = ._My文字列
            '文字表示位置
            o.文字表示位置 = CType(en.文字列表示位置.センター, xData.eVal_g3d表示位置)
            '文字色
            If ._MyIs選択状態 Then
                o.文字色 = Color.White
            Else
                o.文字色 = Color.Black
            End If
            '文字フォント
            o.文字フォント = fc.gグラフィック関係.drawフォント作成("ＭＳ ゴシック", 9, FontStyle.Regular)
            Dim o表面色, o明影色, o暗影色 As System.Drawing.Color
            o表面色 = Color.Gainsboro
            o明影色 = Color.Gainsboro
            o暗影色 = Color.FromArgb(134, 134, 134)
            ' The gray defaults are passed by reference, so a handler can replace any of the three
            ' colours before they are stored.
            RaiseEvent _MySelectYomiColor(o表面色, o明影色, o暗影色)
            o.表面色 = o表面色
            o.明影色 = o明影色
            o.暗影色 = o暗影色

            ' The selector background takes the final face colour, so it matches the buttons
            ' behind them.
            Me.MySelectYomi1.SetBackColor(o表面色)

            g3dList.Add(o)
        End With
    End Sub

    Private Sub MySelectYomi1_MySelectYomi(ByVal Index As Integer) Handles MySelectYomi1._MySelectYomi
        RaiseEvent _MySelectYomi(Index)
    End Sub

    Private Sub MySelectYomi1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MySelectYomi1.Load
        ' Selects the first reading once the selector has loaded, so it starts with a choice made.
        Me.MySelectYomi1.SelectYomi(0)
    End Sub

    Private Sub MySelectList1_MyBeforePaint(ByVal sender As MyButton, ByVal Index As Integer, ByVal g As System.Drawing.Graphics, ByVal Status As en.ボタン_表示状態, ByRef cd As _請求viewer.cComboData, ByRef IsNoDisp As Boolean, ByRef g3dList As Microsoft.VisualBasic.Collection) Handles MySelectList1._MyPainting
        ' The arguments are ByRef, so a handler's change to cd, IsNoDisp or g3dList reaches the
        ' list that is painting the row.
        RaiseEvent _My行情報_Painting(sender, Index, g, Status, cd, IsNoDisp, g3dList)
    End Sub

    Private Sub MySelectList1_MyListBeforeClick(ByVal sender As MyButton, ByRef isCancel As Boolean, ByRef obj As cComboData, ByRef クリック直前のObj As cComboData, ByRef クリックされようとしているObj As cComboData) Handles MySelectList1._MyListClicking
        ' A handler that sets isCancel to True passes that value back to the list, which can then
        ' stop the click.
        RaiseEvent _MyClicking(sender, isCancel, obj, クリック直前のObj, クリックされようとしているObj)
    End Sub

    Private Sub MySelectList1_MyListClick(ByVal Index As Integer, ByRef obj As cComboData) Handles MySelectList1._MyListClick
        RaiseEvent _MyClick(Index, obj)
    End Sub

    Private Sub My3Dパネル1_MyPainting(ByVal sender As My3Dパネル, ByVal g As System.Drawing.Graphics, ByRef IsNoDisp As Boolean, ByRef g3dList As Microsoft.VisualBasic.Collection) Handles My3Dパネル1._MyPainting
        ' Header painting goes to the host, which can set IsNoDisp or add drawing records to
        ' g3dList.
        RaiseEvent _Myヘッダ_Painting(sender, g, IsNoDisp, g3dList)
    End Sub

    Private Sub My3Dパネル2_MyPainting(ByVal sender As My3Dパネル, ByVal g As System.Drawing.Graphics, ByRef IsNoDisp As Boolean, ByRef g3dList As Microsoft.VisualBasic.Collection) Handles My3Dパネル2._MyPainting
        RaiseEvent _Myフッタ_Painting(sender, g, IsNoDisp, g3dList)
    End Sub

    Public Event _MySelectYomi(ByVal Index As Integer)
    Public Event _MyClicking(ByVal sender As MyButton, ByRef isCancel As Boolean, ByRef clickObj As _請求viewer.cComboData, ByRef クリック直前のObj As cComboData, ByRef クリックされようとしているObj As cComboData)
    Public Event _MyClick(ByVal Index As Integer, ByRef obj As _請求viewer.cComboData)
    ''' <summary>
    ''' Raised from the selector button paint handler with the default face, light and dark shade
    ''' colours, which any handler may overwrite.
    ''' </summary>
    Public Event _MySelectYomiColor(ByRef o表面色 As System.Drawing.Color, ByRef o明影色 As System.Drawing.Color, ByRef o暗影色 As System.Drawing.Color)
    Public Event _My行情報_Painting(ByVal sender As MyButton, ByVal Index As Integer, ByVal g As System.Drawing.Graphics, ByVal Status As en.ボタン_表示状態, ByRef cd As _請求viewer.cComboData, ByRef IsNoDisp As Boolean, ByRef g3dList As Microsoft.VisualBasic.Collection)
    Public Event _Myヘッダ_Painting(ByVal sender As My3Dパネル, ByVal g As System.Drawing.Graphics, ByRef IsNoDisp As Boolean, ByRef g3dList As Microsoft.VisualBasic.Collection)
    Public Event _Myヘッダ_Painted(ByVal sender As My3Dパネル, ByVal g As System.Drawing.Graphics, ByVal g3dList As Microsoft.VisualBasic.Collection)
    Public Event _Myフッタ_Painting(ByVal sender As My3Dパネル, ByVal g As System.Drawing.Graphics, ByRef IsNoDisp As Boolean, ByRef g3dList As Microsoft.VisualBasic.Collection)
    Public Event _Myフッタ_Painted(ByVal sender As My3Dパネル, ByVal g As System.Drawing.Graphics, ByVal g3dList As Microsoft.VisualBasic.Collection)

End Class
