''' <summary>
''' The viewer's painted button: a picture box that draws itself in one of four states (normal,
''' selected, focus, disabled) with the colours set for that state. Command buttons click on release
''' over the box; toggle and fixed-selection buttons act on MouseDown.
''' </summary>
Public Class MyButton
    Inherits System.Windows.Forms.UserControl

    Public Enum ButtonType
        コマンド_ボタン動作
        選択固定_ボタン動作
        トグル_ボタン動作
    End Enum
    Public Enum ボタン_表示状態
        通常
        選択
        フォーカス
        無効
    End Enum
    ''' <summary>Same numbers as en.表示位置 (センター = 0, 左寄せ = 1, 右寄せ = 2).</summary>
    Public Enum 文字列表示位置
        センター
        左寄せ
        右寄せ
    End Enum

    ''' <summary>Raised on a left MouseDown of a non-command button before its state changes; isCancel stops the click.</summary>
    Public Event _MyClicking(ByVal sender As MyButton, ByRef isCancel As Boolean)
    Public Event _MyClick As EventHandler
    ''' <summary>
    ''' Raised before painting. A handler may fill g3dList with its own layers (the first gives the
    ''' face, the others only their text) or set IsNoDisp to paint everything itself.
    ''' </summary>
    Public Event _MyPainting(ByVal sender As MyButton, ByVal g As Graphics, ByVal Status As ボタン_表示状態, ByRef IsNoDisp As Boolean, ByRef g3dList As Collection)
    Public Event _MyPainted(ByVal sender As MyButton, ByVal g As Graphics, ByVal Status As ボタン_表示状態, ByVal g3dList As Collection)

    Friend WithEvents PictureBox1 As New PictureBox With {.Dock = DockStyle.Fill, .TabStop = False}
    Private ReadOnly ToolTip1 As New ToolTip

    Private mIsSelected As Boolean
    Private mIsKeepPushDown As Boolean
    Private mOnFocus As Boolean
    Private mTextFont As Font

    Public Property _Myボタンタイプ As ButtonType
    Public Property _My文字列 As String = ""
    Public Property _My文字表示位置 As 文字列表示位置
    Public Property _My通常_文字色 As Color = Color.Black
    Public Property _My通常_表面色 As Color = Color.White
    Public Property _My通常_左上枠色 As Color = Color.FromArgb(230, 230, 230)
    Public Property _My通常_右下枠色 As Color = Color.FromArgb(160, 160, 160)
    Public Property _My選択中_文字色 As Color = Color.White
    Public Property _My選択中_表面色 As Color = Color.FromArgb(192, 192, 192)
    Public Property _My選択中_左上枠色 As Color = Color.FromArgb(128, 128, 128)
    Public Property _My選択中_右下枠色 As Color = Color.FromArgb(230, 230, 230)
    Public Property _Myフォーカス_文字色 As Color = Color.Black
    Public Property _Myフォーカス_表面色 As Color = Color.White
    Public Property _Myフォーカス_左上枠色 As Color = Color.FromArgb(230, 230, 230)
    Public Property _Myフォーカス_右下枠色 As Color = Color.FromArgb(160, 160, 160)
    Public Property _My無効_文字色 As Color = Color.FromArgb(200, 200, 200)
    Public Property _My無効_表面色 As Color = SystemColors.Control
    Public Property _My無効_左上枠色 As Color = SystemColors.Control
    Public Property _My無効_右下枠色 As Color = SystemColors.Control

    ''' <summary>Setting this does not repaint; call Refresh to show the change.</summary>
    Public Property _MyIs選択状態 As Boolean
        Get
            Return mIsSelected
        End Get
        Set(ByVal value As Boolean)
            mIsSelected = value
        End Set
    End Property
    ''' <summary>Nothing keeps the current font.</summary>
    Public Property _My文字列フォント As Font
        Get
            Return mTextFont
        End Get
        Set(ByVal value As Font)
            If value IsNot Nothing Then mTextFont = value
        End Set
    End Property
    Public Property _Myツールチップ As String
        Get
            Return ToolTip1.GetToolTip(PictureBox1)
        End Get
        Set(ByVal value As String)
            If value IsNot Nothing Then ToolTip1.SetToolTip(PictureBox1, value)
        End Set
    End Property

    Public Sub New()
        Controls.Add(PictureBox1)
    End Sub

    Public Overrides Sub Refresh()
        PictureBox1.Refresh()
    End Sub

    Private Sub PictureBox1_Paint(ByVal sender As Object, ByVal e As PaintEventArgs) Handles PictureBox1.Paint
        Dim status As ボタン_表示状態 = ボタン_表示状態.通常
        Dim d As xData.g3D_Data
        d.文字列 = _My文字列
        d.文字表示位置 = CType(_My文字表示位置, xData.eVal_g3d表示位置)
        d.文字フォント = If(mTextFont, Font)
        d.文字色 = _My通常_文字色 : d.表面色 = _My通常_表面色 : d.明影色 = _My通常_左上枠色 : d.暗影色 = _My通常_右下枠色
        If Not Enabled Then
            status = ボタン_表示状態.無効
            d.文字色 = _My無効_文字色 : d.表面色 = _My無効_表面色 : d.明影色 = _My無効_左上枠色 : d.暗影色 = _My無効_右下枠色
        ElseIf mIsSelected Then
            status = ボタン_表示状態.選択
            d.文字色 = _My選択中_文字色 : d.表面色 = _My選択中_表面色 : d.明影色 = _My選択中_左上枠色 : d.暗影色 = _My選択中_右下枠色
        ElseIf mOnFocus Then
            status = ボタン_表示状態.フォーカス
            d.文字色 = _Myフォーカス_文字色 : d.表面色 = _Myフォーカス_表面色 : d.明影色 = _Myフォーカス_左上枠色 : d.暗影色 = _Myフォーカス_右下枠色
        End If

        Dim isNoDisp As Boolean = False
        Dim g3dList As New Collection
        RaiseEvent _MyPainting(Me, e.Graphics, status, isNoDisp, g3dList)
        If g3dList.Count = 0 Then g3dList.Add(d)
        If Not isNoDisp Then
            For i As Integer = 1 To g3dList.Count
                Dim layer As xData.g3D_Data = CType(g3dList(i), xData.g3D_Data)
                If i > 1 Then
                    layer.表面色 = Color.Transparent : layer.明影色 = Color.Transparent : layer.暗影色 = Color.Transparent
                End If
                fc.gグラフィック関係.draw3Dボタン(e.Graphics, 0, 0, PictureBox1.Width - 1, PictureBox1.Height - 1, layer)
            Next
        End If
        RaiseEvent _MyPainted(Me, e.Graphics, status, g3dList)
    End Sub

    Private Sub PictureBox1_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PictureBox1.MouseDown
        If e.Button <> MouseButtons.Left Then Exit Sub
        mIsKeepPushDown = True
        If _Myボタンタイプ = ButtonType.コマンド_ボタン動作 Then
            mIsSelected = True
        Else
            Dim isCancel As Boolean = False
            RaiseEvent _MyClicking(Me, isCancel)
            If isCancel Then mIsKeepPushDown = False : Exit Sub
            ' An already-selected fixed button ignores the press.
            If _Myボタンタイプ = ButtonType.選択固定_ボタン動作 AndAlso mIsSelected Then Exit Sub
            mIsSelected = Not mIsSelected
            raiseEventClick()
        End If
        mOnFocus = False
        PictureBox1.Refresh()
    End Sub

    Private Sub PictureBox1_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PictureBox1.MouseUp
        ' Only command buttons act on release, and only when released over the box.
        If e.Button = MouseButtons.Left AndAlso _Myボタンタイプ = ButtonType.コマンド_ボタン動作 AndAlso mIsKeepPushDown Then
            mIsSelected = PictureBox1.ClientRectangle.Contains(e.Location)
            raiseEventClick()
        End If
    End Sub

    Private Sub PictureBox1_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PictureBox1.MouseMove
        If e.Button = MouseButtons.None AndAlso Not mOnFocus Then
            mOnFocus = True
            PictureBox1.Refresh()
        End If
    End Sub

    Private Sub PictureBox1_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles PictureBox1.MouseLeave
        mIsKeepPushDown = False
        If _Myボタンタイプ = ButtonType.コマンド_ボタン動作 Then mIsSelected = False
        mOnFocus = False
        PictureBox1.Refresh()
    End Sub

    ''' <summary>
    ''' A selected button raises _MyClick. Only a toggle button keeps its selection; the others are
    ''' cleared here, so a fixed-selection button stays selected only if a _MyClick handler sets
    ''' _MyIs選択状態 again.
    ''' </summary>
    Private Sub raiseEventClick()
        mIsKeepPushDown = False
        Dim wasSelected As Boolean = mIsSelected
        If _Myボタンタイプ <> ButtonType.トグル_ボタン動作 Then mIsSelected = False
        PictureBox1.Refresh()
        If wasSelected Then RaiseEvent _MyClick(Me, EventArgs.Empty)
    End Sub
End Class
