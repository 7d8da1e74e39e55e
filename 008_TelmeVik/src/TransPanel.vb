''' <summary>
''' Joins a set of row LinePanels to one background LinePanel. At setup each row is pinned to Left 0
''' and given the fixed width. When the background or any row raises SizeChanged, the row heights
''' are totalled, the background grows if it is shorter than that total, and the event is passed on.
''' </summary>
Public Class TransPanel

    Private Property BasePanel As LinePanel

    Private Property LinePanels As LinePanel()

    Private mLinePanelWidth As Integer

    Private ReadOnly Property LinePanelWidth As Integer
        Get
            Return mLinePanelWidth
        End Get
    End Property

    Public Sub New(ByVal argBasePanel As LinePanel, ByVal argLinePanels As LinePanel(), ByVal argLinePanelWidth As Integer)
        BasePanel = argBasePanel
        LinePanels = argLinePanels
        mLinePanelWidth = argLinePanelWidth
        InitControll()
    End Sub

    Private Sub InitControll()
        '各LinePanelのサイズチェンジイベント
        AddHandler BasePanel.SizeChanged, AddressOf LinePanelsSizeChanged
        ' The width is applied once here; later changes to row widths are not corrected.
        For Each panel As LinePanel In LinePanels
            AddHandler panel.SizeChanged, AddressOf LinePanelsSizeChanged
            panel.ParentPanel.Left = 0
            panel.ParentPanel.Width = mLinePanelWidth
        Next
    End Sub

    Public Event SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    Private Sub LinePanelsSizeChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Rows 40, 25 and 30 high give 95; if the background computes only 50, it and its
        ' ColumPanel are set to 95.
        Dim lngSumHeight As Integer = 0
        'LinePanelのサイズ合計
        For Each panel As LinePanel In LinePanels
            lngSumHeight = lngSumHeight + panel.ParentPanel.Height
        Next
        '背景パネルがサイズ合計よりも小さい場合
        If BasePanel.NowPanelHeight < lngSumHeight Then
            '背景パネルの高さを変更
            BasePanel.ParentPanel.Height = lngSumHeight
            ' Here the background only grows, and the comparison uses its computed NowPanelHeight
            ' rather than its current ParentPanel height.
            BasePanel.ColumPanel.Height = lngSumHeight
        End If
        ' Raised whether or not the background changed, with the row's original sender.
        RaiseEvent SizeChanged(sender, e)
    End Sub
End Class
