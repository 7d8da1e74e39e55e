''' <summary>
''' Root of the print-settings dialogs: the copies list (cmb部数 in GroupBox6) and OK / Cancel.
''' The print class (Abstract印刷_ダイアログ) fills the list and handles the buttons; derived dialogs
''' add their own settings above and move these three controls.
''' </summary>
Public Class AbstractDlg印刷_ダイアログ
    Inherits Form

    Friend WithEvents GroupBox6 As New GroupBox With {.Location = New Point(12, 89), .Size = New Size(150, 44), .Text = "印刷部数", .TabIndex = 250}
    Friend WithEvents cmb部数 As New ComboBox With {.Location = New Point(10, 16), .Size = New Size(128, 20), .DropDownStyle = ComboBoxStyle.DropDownList, .TabIndex = 0}
    Friend WithEvents btnOK As New Button With {.Location = New Point(178, 103), .Size = New Size(88, 26), .Text = "印刷", .TabIndex = 251}
    Friend WithEvents btnCancel As New Button With {.Location = New Point(278, 103), .Size = New Size(88, 26), .Text = "キャンセル", .TabIndex = 252}

    Public Sub New()
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MaximizeBox = False : Me.MinimizeBox = False : Me.ShowInTaskbar = False
        Me.StartPosition = FormStartPosition.CenterParent
        Me.ClientSize = New Size(386, 144)
        GroupBox6.Controls.Add(cmb部数)
        Me.Controls.AddRange(New Control() {GroupBox6, btnOK, btnCancel})
    End Sub
End Class
