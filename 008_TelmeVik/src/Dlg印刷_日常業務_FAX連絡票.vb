''' <summary>
''' Class for the FAX contact sheet print dialog; its body here declares no members.
''' </summary>
Public Class Dlg印刷_日常業務_FAX連絡票

End Class
