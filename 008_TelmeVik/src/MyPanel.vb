''' <summary>
''' Panel that keeps its scroll position when some child controls receive focus, unless that focus
''' came from the Tab key. ScrollToControl lets the listed control types and single-line TextBoxes
''' scroll as usual. For any other control it returns the current position, unless a Tab press was
''' flagged. The flag is set by a PreviewKeyDown handler hooked onto every childless TextBox found
''' by a recursive walk, first in InitLayout and again whenever s_AddHandler is called.
''' </summary>
Public Class MyPanel
    Inherits System.Windows.Forms.Panel


    ''' <summary>
    ''' When False, focus on the remaining control types always scrolls them into view.
    ''' </summary>
    Public Property _IsマウスクリックによるAutoScroll不可() As Boolean = True

    'キーDownでないフォーカスイベントはスクロールをしない。
    Private isTabキーによるフォーカスイベント As Boolean

    Protected Overrides Function ScrollToControl(ByVal activeControl As System.Windows.Forms.Control) As System.Drawing.Point
        If TypeOf activeControl Is CheckBox OrElse TypeOf activeControl Is System.Windows.Forms.RadioButton Then
            '//何もしない
        ElseIf TypeOf activeControl Is Button Then
            '//何もしない
        ElseIf TypeOf activeControl Is ComboBox Then
            '//何もしない(ComboBoxはなぜかKeyDownイベントが使えないため)
        ElseIf TypeOf activeControl Is MyButton Then
            '//何もしない
        ElseIf TypeOf activeControl Is MyImageボタン Then
            '//何もしない
        ElseIf TypeOf activeControl Is MyPicButton Then
            '//何もしない
        ElseIf TypeOf activeControl Is MyHistoryCombo Then
            '//何もしない
        ElseIf TypeOf activeControl Is MyDate Then
        ElseIf TypeOf activeControl Is MyTime Then
            '//何もしない
        ElseIf TypeOf activeControl Is MyNumeric Then
        ElseIf TypeOf activeControl Is MyYubin Then
        ElseIf TypeOf activeControl Is MyTel Then
        ElseIf TypeOf activeControl Is TextBox AndAlso DirectCast(activeControl, TextBox).Multiline = False Then
            '//テキスト改行不可の項目は何もしない
        Else
            ' The Tab flag is consumed here, so one Tab press allows one scroll.
            If isTabキーによるフォーカスイベント Then
                '//キーDown以外のフォーカスイベントは無視
                isTabキーによるフォーカスイベント = False
            Else
                ' Returning the negated current scroll values as the new AutoScrollPosition leaves
                ' the view where it is.
                If _IsマウスクリックによるAutoScroll不可 Then
                    '//何もしない (スクロール位置指定を無視する)
                    Return New System.Drawing.Point(-Me.HorizontalScroll.Value, -Me.VerticalScroll.Value)
                End If
            End If
        End If
        Return MyBase.ScrollToControl(activeControl)
    End Function

    Private isAddHandler済み As Boolean

    Protected Overrides Sub InitLayout()
        MyBase.InitLayout()
        setテキストボックスのイベント(Me)
    End Sub
    Public Sub s_AddHandler()
        ' Each handler is removed before it is added, so a rerun hooks new TextBoxes and never
        ' hooks one twice.
        setテキストボックスのイベント(Me)

    End Sub
    Private Sub setテキストボックスのイベント(ByVal iコンテナ As Control)
        Dim ctl As Control
        For Each ctl In iコンテナ.Controls
            ' A control with children is only descended into, never checked itself, so only leaf
            ' TextBoxes get the handler.
            If 0 < ctl.Controls.Count Then
                '//再帰呼び出し
                setテキストボックスのイベント(ctl)
            Else
                If TypeOf ctl Is TextBox Then
                    RemoveHandler DirectCast(ctl, TextBox).PreviewKeyDown, AddressOf evTextBox_SenseKey
                    AddHandler DirectCast(ctl, TextBox).PreviewKeyDown, AddressOf evTextBox_SenseKey
                    isAddHandler済み = True
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' Tab is seen in PreviewKeyDown, before focus moves, so the flag is already set when
    ''' ScrollToControl runs for the next control.
    ''' </summary>
    Private Sub evTextBox_SenseKey(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs)
        If e.KeyCode = Keys.Tab Then
            isTabキーによるフォーカスイベント = True
        End If
    End Sub
End Class
