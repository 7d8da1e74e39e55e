' Declares part of a Windows Forms form that holds checkbox and label controls and ties events of
' two group boxes and a panel to handler methods through Handles clauses.
Partial Public Class f包括的自立支援プログラム_ケアチェック表5
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each control field is WithEvents so Handles clauses can subscribe to its events, and Friend
    ''' so other code in the same assembly can read or set it.
    ''' </summary>
    Friend WithEvents CheckBox149 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox150 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox151 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox152 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox153 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox154 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox155 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox156 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox157 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox158 As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' The label fields follow the same Friend WithEvents pattern as the checkboxes.
    ''' </summary>
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents Label78 As System.Windows.Forms.Label

    ''' <summary>
    ''' Handles subscribes this method to the Enter event, which fires when focus moves into the
    ''' group box or one of its child controls.
    ''' </summary>
    Private Sub GroupBox7_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox7.Enter

    End Sub

    ''' <summary>
    ''' Paint fires each time the panel is redrawn, and e.Graphics gives the surface to draw on for
    ''' that pass.
    ''' </summary>
    Private Sub Panel1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel1.Paint

    End Sub

    ''' <summary>
    ''' Wired to GroupBox13's Enter event in the same way as the GroupBox7 handler.
    ''' </summary>
    Private Sub GroupBox13_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox13.Enter

    End Sub

End Class
