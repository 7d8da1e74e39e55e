''' <summary>
''' Sizes one row panel to fit its text boxes and keeps the rows below it stacked. Each time a text
''' box's text changes, the row's height becomes the tallest box's height, but never less than
''' MinimumHeight. That height is copied to ColumPanel and then to every child panel. The class then
''' raises SizeChanged and moves each row in the UnderPanel chain so that it starts where the row
''' above it ends. ColumPanel must be resized before the child panels, because they copy its height.
''' </summary>
Public Class LinePanel

    ''' <summary>
    ''' Shadows, not Overrides, so this text is returned only through a LinePanel-typed reference; a
    ''' call through Object gets the default text.
    ''' </summary>
    Shadows Function ToString() As String
        Return ParentPanel.Name & " hight:" & ParentPanel.Height
    End Function
    Property ParentPanel As Panel

    Private Property GroupTextBox As TransTextbox()

    Private Property UnderPanel As LinePanel

    Property ColumPanel As Panel

    Private Property MinimumHeight As Integer

    Private mChildPanels As Panel()
    ReadOnly Property ChildPanels As Panel()
        Get
            Return mChildPanels
        End Get
    End Property

    ''' <summary>
    ''' argUnderPanel may be Nothing for the last row; that is where the restacking chain ends.
    ''' </summary>
    Public Sub New(ByVal argParentPanel As Panel, ByVal argUnderPanel As LinePanel, ByVal argGroupTextBox As TransTextbox(), ByVal argColumPanel As Panel, ByVal argMinimumHeight As Integer, ByVal argChildPanels As Panel())
        Me.ParentPanel = argParentPanel
        Me.UnderPanel = argUnderPanel
        Me.GroupTextBox = argGroupTextBox
        Me.ColumPanel = argColumPanel
        Me.MinimumHeight = argMinimumHeight
        mChildPanels = argChildPanels
        InitControll()
    End Sub

    Private Sub InitControll()
        'パネル、子ボックスの高さを仮設定
        '子ボックスは親パネルの上
        '基準ボックスの高さを規定サイズで作成する
        For Each clsTextBox As TransTextbox In GroupTextBox
            ' Runs once per text box, so an empty GroupTextBox leaves the designer height
            ' unchanged.
            ParentPanel.Height = MinimumHeight  '仮の高さを入れてあげる
            AddHandler clsTextBox.TextChanged, AddressOf TextChanged
            clsTextBox.Top = 0
        Next
    End Sub

    Event SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    Protected Overridable Sub TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Must run before the loop, since the child panels copy ColumPanel.Height, which this call
        ' sets.
        SetMaxHeight()
        For Each childSetPanel As Panel In ChildPanels
            childSetPanel.Height = ColumPanel.Height
        Next
        ' Raised after the heights are set, so a handler that sums row heights sees the new value.
        RaiseEvent SizeChanged(sender, e)
        ParentPanelSizeChangedAndUnderPanelShouldTopChange()
    End Sub

    Protected Sub SetMaxHeight()
        ParentPanel.Height = NowPanelHeight
        ColumPanel.Height = ParentPanel.Height
    End Sub

    ''' <summary>
    ''' For boxes 18 and 40 high with a minimum of 25, this gives 40; for boxes all 18 high it gives
    ''' 25; with no boxes it gives the minimum.
    ''' </summary>
    ReadOnly Property NowPanelHeight As Integer
        Get
            'TextBoxの最大高さを取得
            Dim lngMaxHeight As Integer = 0
            For Each clsTextBox As TransTextbox In GroupTextBox
                If lngMaxHeight < clsTextBox.Height Then
                    lngMaxHeight = clsTextBox.Height
                End If
            Next
            'TextBox高さ < パネル最小高さならパネル最小高さを返す
            Return GetPanelHeight(MinimumHeight, lngMaxHeight)
        End Get
    End Property

    ''' <summary>
    ''' Returns the larger of the two; on a tie both are equal.
    ''' </summary>
    Private Function GetPanelHeight(ByVal min As Integer, ByVal max As Integer) As Integer
        If min > max Then
            Return min
        Else
            Return max
        End If
    End Function

    ''' <summary>
    ''' Recurses down the chain: a row at Top 0 and Height 40 puts the next row at Top 40, and that
    ''' row then places the one after it.
    ''' </summary>
    Sub ParentPanelSizeChangedAndUnderPanelShouldTopChange()
        If UnderPanel IsNot Nothing Then
            UnderPanel.ParentPanel.Top = ParentPanel.Top + ParentPanel.Height
            UnderPanel.ColumPanel.Top = UnderPanel.ParentPanel.Top
            UnderPanel.ParentPanelSizeChangedAndUnderPanelShouldTopChange()
        End If
    End Sub

End Class
