''' <summary>
''' Wraps the inner MyPicButton1 as a tab button. It re-raises the inner button's clicking and click
''' events with this control as sender, and passes context-menu requests through. Whenever the inner
''' button reports a paint status, it sets the inner picCur to one of the pictures picNormal,
''' picClicked, picSelected, picFocus or picDisabled. The tooltip and selection properties write
''' through to the inner button. Setting _MyIs選択済みのためクリック無視 disables the inner button, and the
''' painting handler then shows the selected picture rather than the disabled one, so a selected tab
''' ignores clicks without looking disabled.
''' </summary>
Public Class MyTabButton

    Public Event _MyClicking(ByVal sender As Object, ByRef isCancel As Boolean)
    Public Event _MyClick(ByVal sender As Object, ByVal e As System.EventArgs)
    Public Event _MyShowContextMenu(ByVal sender As Object, ByVal x As Integer, ByVal y As Integer)

    Dim oldToolTip As String = ""
    Dim mToolTip As String = ""
    Dim mIsIgnoreClick As Boolean = False
    Public Property _MyToolTip() As String
        Get
            Return mToolTip
        End Get
        Set(ByVal Value As String)
            ' The inner button is only updated when the text changes, which avoids redundant
            ' tooltip writes.
            If mToolTip <> Value Then
                Me.MyPicButton1._Myツールチップ = Value
            End If
            mToolTip = Value
        End Set
    End Property

    Public Property _MyIs選択済みのためクリック無視() As Boolean
        Get
            Return mIsIgnoreClick
        End Get
        Set(ByVal Value As Boolean)
            mIsIgnoreClick = Value
            ' Disabling the inner button is what blocks clicks, and the Refresh repaints it so the
            ' 無効 branch below can swap in the selected picture.
            Me.MyPicButton1.Enabled = Not Value
            Me.MyPicButton1.Refresh()
        End Set
    End Property
    Private Sub MyPicButton1_MyClicking(ByVal sender As Object, ByRef isCancel As Boolean) Handles MyPicButton1._MyClicking
        ' isCancel is ByRef on both sides, so a subscriber that sets it to True cancels the inner
        ' button's click as well.
        RaiseEvent _MyClicking(Me, isCancel)
    End Sub
    Private Sub MyPicButton1_MyClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyPicButton1._MyClick
        RaiseEvent _MyClick(Me, e)
    End Sub
    Private Sub MyPicButton1_MyPainting(ByVal sender As Object, ByVal Status As en.ボタン_表示状態) Handles MyPicButton1._MyPainting
        With DirectCast(sender, MyPicButton)
            With .picCur
                ' For 初期状態, picCur is left as it is.
                If Status = en.ボタン_表示状態.初期状態 Then
                Else
                    ' For every other status, picCur is placed at 0,0 and sized from picNormal's
                    ' image, whichever picture is then chosen.
                    .Left = 0
                    .Top = 0
                    .Width = Me.picNormal.Image.Width
                    .Height = Me.picNormal.Image.Height
                    If Status = en.ボタン_表示状態.通常 Then
                        .Image = Me.picNormal.Image
                    ElseIf Status = en.ボタン_表示状態.クリック Then
                        .Image = Me.picClicked.Image
                        ' Only the clicked picture is repainted immediately, so the press shows
                        ' before the click handlers run.
                        .Refresh()
                    ElseIf Status = en.ボタン_表示状態.選択 Then
                        .Image = Me.picSelected.Image
                    ElseIf Status = en.ボタン_表示状態.フォーカス Then
                        .Image = Me.picFocus.Image
                    ElseIf Status = en.ボタン_表示状態.無効 Then
                        ' A button disabled through _MyIs選択済みのためクリック無視 is drawn as selected, not
                        ' greyed.
                        If mIsIgnoreClick Then
                            .Image = Me.picSelected.Image
                        Else
                            .Image = Me.picDisabled.Image
                        End If
                    End If
                End If
            End With
        End With
    End Sub
    Public Overloads Property _MyIs選択状態() As Boolean
        Set(ByVal Value As Boolean)
            Me.MyPicButton1._MyIs選択状態 = Value
        End Set
        Get
            Return Me.MyPicButton1._MyIs選択状態
        End Get
    End Property
    Public Overloads Sub Refresh()
        ' The inner button's Tag is set to this control's name before each repaint.
        Me.MyPicButton1.Tag = Me.Name
        Me.MyPicButton1.Refresh()
    End Sub

    Private Sub MyPicButton1__MyShowContextMenu(ByVal sender As Object, ByVal x As Integer, ByVal y As Integer) Handles MyPicButton1._MyShowContextMenu
        ' Unlike the click events, this one forwards the inner button's sender rather than Me.
        RaiseEvent _MyShowContextMenu(sender, x, y)
    End Sub
End Class
