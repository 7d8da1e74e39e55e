' Declares the controls of a Windows Forms form (panels, radio buttons, check boxes and labels) as
' Friend WithEvents fields, so code in this partial class can read them and bind handlers to their
' events, and attaches three event handlers whose bodies are empty.
Partial Public Class f登録_事業所画面
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Friend lets other code in the same assembly reach the control, and WithEvents lets any
    ''' method of this class subscribe to its events through a Handles clause.
    ''' </summary>
    Friend WithEvents Panel250 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton636 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton637 As System.Windows.Forms.RadioButton
    Friend WithEvents Label394 As System.Windows.Forms.Label
    Friend WithEvents Label395 As System.Windows.Forms.Label
    Friend WithEvents Label396 As System.Windows.Forms.Label
    Friend WithEvents Label397 As System.Windows.Forms.Label
    ''' <summary>
    ''' Windows Forms makes radio buttons that share one parent container mutually exclusive, so
    ''' which panel holds each button decides which choices clear each other.
    ''' </summary>
    Friend WithEvents Panel232 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton598 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton599 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel236 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton604 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton605 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel238 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton606 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton610 As System.Windows.Forms.RadioButton
    Friend WithEvents Label377 As System.Windows.Forms.Label
    Friend WithEvents Label379 As System.Windows.Forms.Label
    Friend WithEvents Label381 As System.Windows.Forms.Label
    Friend WithEvents Label388 As System.Windows.Forms.Label
    Friend WithEvents CheckBox13 As System.Windows.Forms.CheckBox
    Friend WithEvents RadioButton619 As System.Windows.Forms.RadioButton
    Friend WithEvents chkFAX送信対象 As System.Windows.Forms.CheckBox
    Friend WithEvents Label389 As System.Windows.Forms.Label
    Friend WithEvents Panel241 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton621 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton622 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton623 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel242 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton628 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton629 As System.Windows.Forms.RadioButton
    Friend WithEvents Label390 As System.Windows.Forms.Label

    ''' <summary>
    ''' The Handles clause binds this method to the Load event, but the empty body means nothing
    ''' runs when the event fires.
    ''' </summary>
    Private Sub hist市区町村_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hist市区町村.Load

    End Sub
    ''' <summary>
    ''' CheckedChanged fires both when the button becomes checked and when it is cleared, so any
    ''' code added here should test Checked first.
    ''' </summary>
    Private Sub RadioButton103_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton103.CheckedChanged

    End Sub
    ''' <summary>
    ''' This handler is empty like the one above, so changing this button's state runs no code here.
    ''' </summary>
    Private Sub RadioButton164_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton164.CheckedChanged

    End Sub
End Class
