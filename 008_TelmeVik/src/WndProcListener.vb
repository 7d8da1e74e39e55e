' Subclasses a control's window so that every WM_PASTE it receives raises ContextMenuPasteRaised,
' after which the message goes on to normal processing. The hook is released when the control's
' handle is destroyed.
Imports System.Security.Permissions
Imports System.Windows.Forms

Public Class WndProcListener
    Inherits NativeWindow
    Private Const WM_PASTE As Integer = &H302

    Protected m_enabled As Boolean = False


    Public Event ContextMenuPasteRaised(sender As Object)

    Public Sub New(ByVal c As Control)
        AssignHandle(c.Handle)
        AddHandler c.HandleDestroyed, AddressOf OnHandleDestroyed
    End Sub

    Friend Sub OnHandleDestroyed(sender As Object, e As EventArgs)
        ReleaseHandle()
    End Sub


    Public Property Enabled As Boolean
        Get
            Return m_enabled
        End Get
        Set
            m_enabled = Value
        End Set
    End Property


    <SecurityPermission(SecurityAction.LinkDemand, Flags:=SecurityPermissionFlag.UnmanagedCode)>
    Protected Overrides Sub WndProc(ByRef m As Message)
        ' Listen for operating system mssages
        Select Case m.Msg
            ' The event is raised before MyBase.WndProc, so subscribers run before the pasted text
            ' reaches the control.
            Case WM_PASTE
                RaiseEvent ContextMenuPasteRaised(Me)
        End Select
        MyBase.WndProc(m)
    End Sub
End Class
