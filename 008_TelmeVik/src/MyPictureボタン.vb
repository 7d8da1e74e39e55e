''' <summary>
''' Picture button: shows one of five images for its state (normal, focus, click, selected,
''' disabled) with an optional caption on it. A command button goes back to normal after a click;
''' a fixed-selection button stays selected. A left press raises _MyClicking (which may cancel)
''' and the release _MyClick; a right press raises _MyShowContextMenu.
''' </summary>
Public Class MyPictureボタン
    Inherits Control

    Public Event _MyClicking(ByVal sender As Object, ByRef isCancel As Boolean)
    Public Event _MyClick As EventHandler
    Public Event _MyShowContextMenu(ByVal sender As Object, ByVal x As Integer, ByVal y As Integer)

    Public Property _Myイメージ_通常 As Image
    Public Property _Myイメージ_フォーカス As Image
    Public Property _Myイメージ_クリック As Image
    Public Property _Myイメージ_選択 As Image
    Public Property _Myイメージ_無効 As Image
    Public Property _Myボタンタイプ As en.ButtonType = en.ButtonType.コマンド_ボタン動作
    Public Property _Myキャプション_通常色 As Color = Color.Black
    Public Property _Myキャプション_クリック色 As Color = Color.Black
    ''' <summary>Caption colour while the pointer is over the button; empty keeps the normal colour.</summary>
    Public Property _Myキャプション_フォーカス色 As Color = Color.Empty
    Public Property _Myキャプション_選択色 As Color = Color.Black
    Public Property _Myキャプション_無効色 As Color = Color.Gray
    Public Property _Myキャプション_フォント名 As String = "ＭＳ Ｐゴシック"
    Public Property _Myキャプション_フォントサイズ As Single = 9
    Public Property _Myキャプション_微調整_x座標 As Integer
    Public Property _Myキャプション_微調整_y座標 As Integer
    ''' <summary>Set for the clock button, whose caption is the time.</summary>
    Public Property _MyIs時刻表示 As Boolean
    ''' <summary>Free text the owner keeps with the button (the side buttons keep their function).</summary>
    Public Property _MyTag As String

    Private m状態 As en.ボタン_表示状態 = en.ボタン_表示状態.通常
    Private m文字列 As String = ""
    Private mToolTip As ToolTip

    Public Sub New()
        SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.UserPaint Or ControlStyles.SupportsTransparentBackColor, True)
        BackColor = Color.Transparent
    End Sub

    Public Property _Myボタン現在状態 As en.ボタン_表示状態
        Get
            Return m状態
        End Get
        Set(ByVal value As en.ボタン_表示状態)
            m状態 = value
            Invalidate()
        End Set
    End Property

    Public Property _My文字列 As String
        Get
            Return m文字列
        End Get
        Set(ByVal value As String)
            m文字列 = If(value, "")
            Invalidate()
        End Set
    End Property

    Public Property _MyToolTip As String
        Get
            Return If(mToolTip Is Nothing, Nothing, mToolTip.GetToolTip(Me))
        End Get
        Set(ByVal value As String)
            If mToolTip Is Nothing Then mToolTip = New ToolTip
            mToolTip.SetToolTip(Me, value)
        End Set
    End Property

    ''' <summary>True while the button shows its selected state; False puts it back to normal.</summary>
    Public Property _MyIs選択状態 As Boolean
        Get
            Return m状態 = en.ボタン_表示状態.選択
        End Get
        Set(ByVal value As Boolean)
            _Myボタン現在状態 = If(value, en.ボタン_表示状態.選択, en.ボタン_表示状態.通常)
        End Set
    End Property

    ''' <summary>The state drawn: 無効 while disabled, else the current state.</summary>
    Protected ReadOnly Property 表示状態 As en.ボタン_表示状態
        Get
            Return If(Enabled, m状態, en.ボタン_表示状態.無効)
        End Get
    End Property

    Protected Overrides Sub OnEnabledChanged(ByVal e As EventArgs)
        MyBase.OnEnabledChanged(e)
        Invalidate()
    End Sub

    Protected Overrides Sub OnMouseEnter(ByVal e As EventArgs)
        MyBase.OnMouseEnter(e)
        If m状態 = en.ボタン_表示状態.通常 Then _Myボタン現在状態 = en.ボタン_表示状態.フォーカス
    End Sub

    Protected Overrides Sub OnMouseLeave(ByVal e As EventArgs)
        MyBase.OnMouseLeave(e)
        If m状態 = en.ボタン_表示状態.フォーカス OrElse m状態 = en.ボタン_表示状態.クリック Then _Myボタン現在状態 = en.ボタン_表示状態.通常
    End Sub

    Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
        MyBase.OnMouseDown(e)
        If e.Button = MouseButtons.Right Then
            RaiseEvent _MyShowContextMenu(Me, e.X, e.Y)
        ElseIf e.Button = MouseButtons.Left Then
            Dim isCancel As Boolean
            RaiseEvent _MyClicking(Me, isCancel)
            If Not isCancel Then _Myボタン現在状態 = en.ボタン_表示状態.クリック
            ' A dialog shown by _MyClicking (save the edits?) took the release: the click completes here.
            If Not isCancel AndAlso (Control.MouseButtons And MouseButtons.Left) = 0 Then OnMouseUp(e)
        End If
    End Sub

    Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
        MyBase.OnMouseUp(e)
        If e.Button <> MouseButtons.Left OrElse m状態 <> en.ボタン_表示状態.クリック Then Return
        If _Myボタンタイプ = en.ButtonType.コマンド_ボタン動作 Then
            _Myボタン現在状態 = If(ClientRectangle.Contains(e.Location), en.ボタン_表示状態.フォーカス, en.ボタン_表示状態.通常)
        Else
            _Myボタン現在状態 = en.ボタン_表示状態.選択
        End If
        RaiseEvent _MyClick(Me, EventArgs.Empty)
    End Sub

    Protected Function 状態のイメージ(ByVal 状態 As en.ボタン_表示状態) As Image
        Dim img As Image = Nothing
        Select Case 状態
            Case en.ボタン_表示状態.フォーカス : img = _Myイメージ_フォーカス
            Case en.ボタン_表示状態.クリック : img = _Myイメージ_クリック
            Case en.ボタン_表示状態.選択 : img = _Myイメージ_選択
            Case en.ボタン_表示状態.無効 : img = _Myイメージ_無効
        End Select
        Return If(img, _Myイメージ_通常)
    End Function

    Protected Function 状態のキャプション色(ByVal 状態 As en.ボタン_表示状態) As Color
        Select Case 状態
            Case en.ボタン_表示状態.フォーカス : If Not _Myキャプション_フォーカス色.IsEmpty Then Return _Myキャプション_フォーカス色
            Case en.ボタン_表示状態.クリック : Return _Myキャプション_クリック色
            Case en.ボタン_表示状態.選択 : Return _Myキャプション_選択色
            Case en.ボタン_表示状態.無効 : Return _Myキャプション_無効色
        End Select
        Return _Myキャプション_通常色
    End Function

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        MyBase.OnPaint(e)
        Dim 状態 As en.ボタン_表示状態 = 表示状態
        Dim img As Image = 状態のイメージ(状態)
        If img IsNot Nothing Then e.Graphics.DrawImage(img, ClientRectangle)
        If m文字列 <> "" Then
            Dim r As New Rectangle(_Myキャプション_微調整_x座標, _Myキャプション_微調整_y座標, Width, Height)
            Using f As New Font(_Myキャプション_フォント名, _Myキャプション_フォントサイズ, GraphicsUnit.Point)
                TextRenderer.DrawText(e.Graphics, m文字列, f, r, 状態のキャプション色(状態), TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.NoPadding)
            End Using
        End If
    End Sub
End Class
