' Keeps the group boxes of this section stacked tightly as their text boxes grow or shrink, in two
' columns: gb_a3_1 to gb_a3_7 and gb_a3_8 to gb_a3_14. Each SizeChanged handler first fits its own
' group box around its text box. It then moves every group box below it in the same column, in
' order, so each sits 5 pixels under the one above. Last, it calls changeHeight to resize the
' enclosing gb解決すべき課題.
Partial Public Class f簡易アセスメント
    Inherits System.Windows.Forms.Form

#Region "3.1 解決されるべき課題"

    Private Sub ttb_a3_4_SizeChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ttb_a3_4.SizeChanged
        ' The group box height runs from its top edge to the text box's bottom, plus a 5-pixel
        ' margin. For example, a text box with Top 20 and Height 60 gives a height of 85.
        gb_a3_4.Height = ttb_a3_4.Top + ttb_a3_4.Height + 5
        ' The boxes below must be moved from top to bottom, because each new Top reads the
        ' position of the box just above it. If gb_a3_4.Top is 300 and its height is 85,
        ' gb_a3_5.Top becomes 390.
        gb_a3_5.Top = gb_a3_4.Top + gb_a3_4.Height + 5
        gb_a3_6.Top = gb_a3_5.Top + gb_a3_5.Height + 5
        gb_a3_7.Top = gb_a3_6.Top + gb_a3_6.Height + 5
        changeHeight()
    End Sub

    Private Sub ttb_a3_5_SizeChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ttb_a3_5.SizeChanged
        gb_a3_5.Height = ttb_a3_5.Top + ttb_a3_5.Height + 5
        gb_a3_6.Top = gb_a3_5.Top + gb_a3_5.Height + 5
        gb_a3_7.Top = gb_a3_6.Top + gb_a3_6.Height + 5
        changeHeight()
    End Sub

    Private Sub ttb_a3_6_SizeChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ttb_a3_6.SizeChanged
        gb_a3_6.Height = ttb_a3_6.Top + ttb_a3_6.Height + 5
        gb_a3_7.Top = gb_a3_6.Top + gb_a3_6.Height + 5
        changeHeight()
    End Sub

    Private Sub ttb_a3_7_SizeChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ttb_a3_7.SizeChanged
        ' gb_a3_7 is last in its column, so only its own height and the outer box change.
        gb_a3_7.Height = ttb_a3_7.Top + ttb_a3_7.Height + 5
        changeHeight()
    End Sub

    ''' <summary>
    ''' Sizes the outer box to the taller of the two column spans. A column's span runs from its
    ''' first box's Top to its last box's bottom. For example, spans of 600 and 550 give 600, and
    ''' then 650 after the padding is added.
    ''' </summary>
    Private Sub changeHeight()
        If gb_a3_7.Top + gb_a3_7.Height - gb_a3_1.Top > gb_a3_14.Top + gb_a3_14.Height - gb_a3_8.Top Then
            gb解決すべき課題.Height = gb_a3_7.Top + gb_a3_7.Height - gb_a3_1.Top
        Else
            gb解決すべき課題.Height = gb_a3_14.Top + gb_a3_14.Height - gb_a3_8.Top
        End If
        ' The 50 pixels are added after the choice, so either branch gets the same padding.
        gb解決すべき課題.Height += 50
    End Sub

    Private Sub ttb_a3_8_SizeChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ttb_a3_8.SizeChanged
        ' This handler changes the right column, which changeHeight measures from gb_a3_8.
        gb_a3_8.Height = ttb_a3_8.Top + ttb_a3_8.Height + 5
        gb_a3_9.Top = gb_a3_8.Top + gb_a3_8.Height + 5
        gb_a3_10.Top = gb_a3_9.Top + gb_a3_9.Height + 5
        gb_a3_11.Top = gb_a3_10.Top + gb_a3_10.Height + 5
        gb_a3_12.Top = gb_a3_11.Top + gb_a3_11.Height + 5
        gb_a3_13.Top = gb_a3_12.Top + gb_a3_12.Height + 5
        gb_a3_14.Top = gb_a3_13.Top + gb_a3_13.Height + 5
        changeHeight()
    End Sub

    Private Sub ttb_a3_9_SizeChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ttb_a3_9.SizeChanged
        gb_a3_9.Height = ttb_a3_9.Top + ttb_a3_9.Height + 5
        gb_a3_10.Top = gb_a3_9.Top + gb_a3_9.Height + 5
        gb_a3_11.Top = gb_a3_10.Top + gb_a3_10.Height + 5
        gb_a3_12.Top = gb_a3_11.Top + gb_a3_11.Height + 5
        gb_a3_13.Top = gb_a3_12.Top + gb_a3_12.Height + 5
        gb_a3_14.Top = gb_a3_13.Top + gb_a3_13.Height + 5
        changeHeight()
    End Sub

    Private Sub ttb_a3_10_SizeChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ttb_a3_10.SizeChanged
        gb_a3_10.Height = ttb_a3_10.Top + ttb_a3_10.Height + 5
        gb_a3_11.Top = gb_a3_10.Top + gb_a3_10.Height + 5
        gb_a3_12.Top = gb_a3_11.Top + gb_a3_11.Height + 5
        gb_a3_13.Top = gb_a3_12.Top + gb_a3_12.Height + 5
        gb_a3_14.Top = gb_a3_13.Top + gb_a3_13.Height + 5
        changeHeight()
    End Sub

    Private Sub ttb_a3_11_SizeChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ttb_a3_11.SizeChanged
        gb_a3_11.Height = ttb_a3_11.Top + ttb_a3_11.Height + 5
        gb_a3_12.Top = gb_a3_11.Top + gb_a3_11.Height + 5
        gb_a3_13.Top = gb_a3_12.Top + gb_a3_12.Height + 5
        gb_a3_14.Top = gb_a3_13.Top + gb_a3_13.Height + 5
        changeHeight()
    End Sub

    Private Sub ttb_a3_12_SizeChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ttb_a3_12.SizeChanged
        gb_a3_12.Height = ttb_a3_12.Top + ttb_a3_12.Height + 5
        gb_a3_13.Top = gb_a3_12.Top + gb_a3_12.Height + 5
        gb_a3_14.Top = gb_a3_13.Top + gb_a3_13.Height + 5
        changeHeight()
    End Sub

    Private Sub ttb_a3_13_SizeChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ttb_a3_13.SizeChanged
        gb_a3_13.Height = ttb_a3_13.Top + ttb_a3_13.Height + 5
        gb_a3_14.Top = gb_a3_13.Top + gb_a3_13.Height + 5
        changeHeight()
    End Sub

    Private Sub ttb_a3_14_SizeChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ttb_a3_14.SizeChanged
        ' gb_a3_14 is last in the right column, so no box moves before the outer height is
        ' recomputed.
        gb_a3_14.Height = ttb_a3_14.Top + ttb_a3_14.Height + 5
        changeHeight()
    End Sub

#End Region

End Class
