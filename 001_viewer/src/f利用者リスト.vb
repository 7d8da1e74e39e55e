''' <summary>
''' The beneficiary list window beside the print preview: 001's MyNameList (kana-row buttons and
''' the names), whose events Run handles.
''' </summary>
Public Class f利用者リスト
    Inherits System.Windows.Forms.Form

    Public WithEvents MyNameList1 As New MyNameList With {.Dock = DockStyle.Fill}

    Public Sub New()
        Text = "利用者"
        FormBorderStyle = FormBorderStyle.SizableToolWindow
        ControlBox = False
        ClientSize = New Size(240, 570)
        Controls.Add(MyNameList1)
    End Sub
End Class
