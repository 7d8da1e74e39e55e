''' <summary>
''' Print dialog whose title and date-column text boxes give the care-record report its heading
''' texts.
''' </summary>
Public Class Dlg印刷_日常業務_ケア記録

End Class
