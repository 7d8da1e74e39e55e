''' <summary>
''' Declares no members and serves as the dialog type that the daily-work print classes return and
''' set up.
''' </summary>
Public Class AbstractDlg印刷_日常業務

End Class
