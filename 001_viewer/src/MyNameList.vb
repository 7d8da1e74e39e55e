''' <summary>
''' A composite control that stacks a reading selector, a top 3D panel, a selection list and a
''' bottom 3D panel from top to bottom, and relays list work and events between its host and the
''' inner controls. The layout is rebuilt after construction and whenever Panel1 is resized. Each
''' step places one control from the position of the one above it, so the steps must run in that
''' order. List methods and ListIndex pass straight to MySelectList1, and the events of the inner
''' controls are raised again as this control's own events.
''' </summary>
Public Class MyNameList

    Public Sub 表示形式(ByVal majorNo As Integer, ByVal minorNo As Integer, ByVal pageNo As Integer)

    End Sub

    ''' <summary>
    ''' A resize of Panel1 re-runs the layout, so the list height is always trimmed to whole rows
    ''' for the new size.
    ''' </summary>
    Private Sub Panel1_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel1.SizeChanged

        repositioning()

    End Sub

    Public Sub New()
        MyBase.New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Call repositioning()
    End Sub

    ''' <summary>
    ''' Places each child from the bottom edge of the one above it. It also sets the height of the
    ''' list, which decides where the bottom panel goes.
    ''' </summary>
    Private Sub repositioning()
        Dim pitch As Integer
        Dim remains As Integer

        With My3Dパネル1
            .Left = 0 : .Width = Panel1.Width
            ' The top panel starts one pixel below the reading selector.
            .Top = MySelectYomi1.Height + 1
            ' The bottom panel takes the top panel's height here, before that height is subtracted
            ' on the remains line below.
            My3Dパネル2.Height = .Height
        End With

        With MySelectList1
            .Left = 0 : .Width = Panel1.Width
            .Top = My3Dパネル1.Top + My3Dパネル1.Height
            ' This is the height left for the list after the selector and both panels. If it is at
            ' least zero but smaller than pitch, no whole row fits and the list becomes 1 pixel
            ' high.
            remains = Panel1.Height - MySelectYomi1.Height - My3Dパネル1.Height - My3Dパネル2.Height
            pitch = MySelectList1._My行の高さ + MySelectList1._My行間
            ' Rows are cut down to a whole count, and the extra 1 pixel is added after that.
            ' Example: remains 264 and pitch 17 give 15 rows, so the height is 1 + 255 = 256.
            ' Pitch must not be zero.
            .Height = 1 + (remains \ pitch) * pitch
        End With

        With My3Dパネル2
            .Left = 0 : .Width = My3Dパネル1.Width
            .Top = MySelectList1.Top + MySelectList1.Height + 0
        End With

        ' The control only grows to show the whole bottom panel and never shrinks here.
        If Me.Height < My3Dパネル2.Top + My3Dパネル2.Height Then
            Me.Height = My3Dパネル2.Top + My3Dパネル2.Height
        End If

    End Sub

    Public Sub SetYomiBackColor(ByVal color As System.Drawing.Color)

        MySelectYomi1.SetBackColor(color)

    End Sub

#Region "---カスタムメソッド"
    Public Function ListCount() As Integer
        Return MySelectList1.List.Count
    End Function
    Public Sub ListClear()
        Call MySelectList1.ListClear()
    End Sub
    Public Sub ListAdd(ByVal obj As cComboData)
        Call MySelectList1.ListAdd(obj)
    End Sub
    ''' <summary>
    ''' Replaces an item in place by removing it and inserting the new one at the same Index,
    ''' working on the list's collection directly. Index must name an existing item.
    ''' </summary>
    Public Sub ListUpd(ByVal Index As Integer, ByVal obj As cComboData)
        Call MySelectList1.List.RemoveAt(Index)
        Call MySelectList1.List.Insert(Index, obj)
    End Sub
    Public Sub ListDel(ByVal Index As Integer)
        Call MySelectList1.ListDel(Index)
    End Sub
#End Region

#Region "---カスタムプロパティ"
    Public Property ListIndex() As Integer
        Get
            ListIndex = MySelectList1.ListIndex
        End Get
        Set(ByVal Value As Integer)
            MySelectList1.ListIndex = Value
        End Set
    End Property
#End Region

#Region "---カスタムメソッド"
    ''' <summary>
    ''' BeginUpdate is meant to be paired with EndUpdate.
    ''' </summary>
    Public Sub BeginUpdate()
        MySelectList1.BeginUpdate()
    End Sub
    ''' <summary>
    ''' Besides ending the list update, this also redraws both panels.
    ''' </summary>
    Public Sub EndUpdate()
        Call MySelectList1.EndUpadte()
        Call My3Dパネル1.Refresh()
        Call My3Dパネル2.Refresh()
    End Sub
    ''' <summary>
    ''' Redraws only the three children and does not call the base Refresh.
    ''' </summary>
    Public Overrides Sub Refresh()
        Call My3Dパネル1.Refresh()
        Call My3Dパネル2.Refresh()
        Call MySelectList1.Refresh()
    End Sub
#End Region

#Region "---テスト"
    Private Sub MySelectYomi1__MySelectYomi(ByVal Index As Integer) Handles MySelectYomi1._MySelectYomi
        RaiseEvent _MySelectYomi(Index)
    End Sub
    ''' <summary>
    ''' Selecting index 0 when the selector loads means a reading is already chosen at startup.
    ''' </summary>
    Private Sub MySelectYomi1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MySelectYomi1.Load
        Call MySelectYomi1.SelectYomi(0)
    End Sub
#End Region


    Public Event _MySelectYomi(ByVal Index As Integer)

#Region "---内部リストボックスイベント"
    Private Sub MySelectList1__MyBeforePaint(ByVal sender As MyButton, ByVal g As System.Drawing.Graphics, ByVal Status As MyButton.ボタン_表示状態, ByRef IsNoDisp As Boolean, ByRef g3dList As Microsoft.VisualBasic.Collection) Handles MySelectList1._MyPainting
        '----------------------------------------------------------------------------------------------------------------------------------
        '機能 : ボタン 表示イベント
        'INT  : [IN]  sender          : イベント発生元
        '       [IN]  g               : Graphics
        '       [IN]  Status          : ボタン状態( 通常 / フォーカスあり / 押下 / 無効 )
        '       [IN]  IsNoDisp        : Trueの場合、呼び出し元で通常表示をしません
        '       [IN]  g3dList         : 常に前面に表示する枠ライン
        'RET  :
        'MEMO :
        '
        '----------------------------------------------------------------------------------------------------------------------------------

    End Sub

    Private Sub MySelectList1__MyListBeforeClick(ByVal sender As MyButton, ByRef isCancel As Boolean, ByRef obj As cComboData) Handles MySelectList1._MyListClicking
        '----------------------------------------------------------------------------------------------------------------------------------
        '機能 : ボタン クリックイベント
        'INT  : [IN]  sender     : イベント発生元
        '       [IN]  isCancel   : Trueの場合、イベント発生元へのクリックイベントを中止します
        'RET  : 
        'MEMO : 
        '
        '----------------------------------------------------------------------------------------------------------------------------------
        RaiseEvent _MyClicking(sender, isCancel)


    End Sub

    Private Sub MySelectList1_MyListClick(ByVal Index As Integer, ByRef obj As cComboData) Handles MySelectList1._MyListClick
        '----------------------------------------------------------------------------------------------------------------------------------
        '機能 : ボタン 押下イベント
        'INT  : [IN]  obj    : ボタン定義オブジェクト
        'RET  :
        'MEMO : ListIndexは自動的にセットされます
        '
        '----------------------------------------------------------------------------------------------------------------------------------
        RaiseEvent _MyClick(Index, obj)

    End Sub

    Public Event _MyClicking(ByVal sender As MyButton, ByRef isCancel As Boolean)
    Public Event _MyClick(ByVal Index As Integer, ByRef obj As cComboData)
#End Region
End Class
