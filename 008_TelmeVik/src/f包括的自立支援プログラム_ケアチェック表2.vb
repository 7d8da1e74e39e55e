' A Windows Forms window that declares checkboxes, labels, a group box and a text box as
' WithEvents fields, together with event-handler methods. The handlers with Handles clauses are
' bound to their controls' events, but their bodies are empty. So every check, click, focus change
' and edit in the window produces only the controls' own built-in behaviour.
Partial Public Class f包括的自立支援プログラム_ケアチェック表2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared WithEvents so the Handles clauses below can bind to this control's events. Whenever
    ''' a control object is assigned to such a field, Visual Basic detaches the handlers from the
    ''' previous object and attaches them to the new one, so replacing a control keeps its handlers
    ''' connected.
    ''' </summary>
    Friend WithEvents CheckBox136 As System.Windows.Forms.CheckBox
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents CheckBox135 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox134 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox133 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox132 As System.Windows.Forms.CheckBox
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents CheckBox131 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox130 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox142 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox143 As System.Windows.Forms.CheckBox
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents CheckBox141 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox140 As System.Windows.Forms.CheckBox
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents CheckBox139 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox138 As System.Windows.Forms.CheckBox
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents GroupBox16 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' This is the form's only text box field, and TextBox17_TextChanged below handles its
    ''' TextChanged event.
    ''' </summary>
    Friend WithEvents TextBox17 As System.Windows.Forms.TextBox
    Friend WithEvents Label67 As System.Windows.Forms.Label

    Private Sub CheckBox4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Label9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' A GroupBox raises Enter when keyboard focus moves onto any control inside it, whether by
    ''' tabbing or by clicking a child control. It is not raised when the mouse pointer merely
    ''' passes over the box.
    ''' </summary>
    Private Sub GroupBox4_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox4.Enter

    End Sub

    Private Sub CheckBox9_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' CheckedChanged is raised on every change of Checked, both from a user click and from code
    ''' that assigns Checked. Logic placed in this or any other CheckedChanged handler here also
    ''' runs when values are filled in programmatically.
    ''' </summary>
    Private Sub CheckBox28_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox28.CheckedChanged

    End Sub

    ''' <summary>
    ''' A Label cannot take focus, so its Click event comes only from the mouse and never from the
    ''' keyboard.
    ''' </summary>
    Private Sub Label13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label13.Click

    End Sub

    Private Sub GroupBox6_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox6.Enter

    End Sub

    Private Sub CheckBox35_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Paint is raised each time the panel needs redrawing, for example after it is uncovered or
    ''' resized. The Graphics in e is valid only during this call, so anything drawn here must be
    ''' drawn again on every call to stay visible.
    ''' </summary>
    Private Sub Panel1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel1.Paint

    End Sub

    Private Sub Label35_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub CheckBox61_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox61.CheckedChanged

    End Sub

    Private Sub GroupBox8_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub GroupBox7_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox7.Enter

    End Sub

    Private Sub GroupBox5_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox5.Enter

    End Sub

    Private Sub Label38_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Label40_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub GroupBox3_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub GroupBox9_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Label52_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label52.Click

    End Sub

    Private Sub CheckBox107_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox107.CheckedChanged

    End Sub

    Private Sub CheckBox117_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox117.CheckedChanged

    End Sub

    Private Sub Label55_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label55.Click

    End Sub

    ''' <summary>
    ''' TextChanged is raised once per keystroke and also when code assigns the Text property. Work
    ''' added here therefore runs for each character typed, not once when editing is finished.
    ''' </summary>
    Private Sub TextBox17_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox17.TextChanged

    End Sub

    Private Sub Label66_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label66.Click

    End Sub

    Private Sub Label57_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label57.Click

    End Sub

    Private Sub Label58_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label58.Click

    End Sub

    Private Sub Label59_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label59.Click

    End Sub

    Private Sub Label60_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label60.Click

    End Sub

    Private Sub Label61_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label61.Click

    End Sub

    Private Sub Label62_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label62.Click

    End Sub

    Private Sub Label63_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label63.Click

    End Sub

    Private Sub Label64_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label64.Click

    End Sub

    Private Sub Label65_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label65.Click

    End Sub

    Private Sub Label56_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label56.Click

    End Sub

    ''' <summary>
    ''' Each CheckedChanged handler from here on is bound to exactly one checkbox through its own
    ''' Handles clause. The sender argument is that checkbox, so its state can be read from sender
    ''' as well as from the field.
    ''' </summary>
    Private Sub CheckBox142_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox142.CheckedChanged

    End Sub

    Private Sub CheckBox123_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox123.CheckedChanged

    End Sub

    Private Sub CheckBox124_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox124.CheckedChanged

    End Sub

    Private Sub CheckBox125_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox125.CheckedChanged

    End Sub

    Private Sub CheckBox126_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox126.CheckedChanged

    End Sub

    Private Sub CheckBox127_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox127.CheckedChanged

    End Sub

    Private Sub CheckBox128_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox128.CheckedChanged

    End Sub

    Private Sub CheckBox129_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox129.CheckedChanged

    End Sub

    Private Sub CheckBox130_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox130.CheckedChanged

    End Sub

    Private Sub CheckBox131_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox131.CheckedChanged

    End Sub

    Private Sub CheckBox132_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox132.CheckedChanged
    End Sub

    Private Sub CheckBox133_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox133.CheckedChanged

    End Sub

    Private Sub CheckBox134_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox134.CheckedChanged

    End Sub

    Private Sub CheckBox135_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox135.CheckedChanged

    End Sub

    Private Sub CheckBox136_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox136.CheckedChanged

    End Sub

    Private Sub CheckBox137_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox137.CheckedChanged

    End Sub

    Private Sub CheckBox138_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox138.CheckedChanged

    End Sub

    Private Sub CheckBox139_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox139.CheckedChanged

    End Sub

    Private Sub CheckBox140_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox140.CheckedChanged

    End Sub

    Private Sub CheckBox141_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox141.CheckedChanged

    End Sub

    Private Sub CheckBox143_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox143.CheckedChanged

    End Sub

    Private Sub CheckBox122_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox122.CheckedChanged

    End Sub

    Private Sub CheckBox108_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox108.CheckedChanged

    End Sub

    Private Sub CheckBox121_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox121.CheckedChanged

    End Sub
End Class
