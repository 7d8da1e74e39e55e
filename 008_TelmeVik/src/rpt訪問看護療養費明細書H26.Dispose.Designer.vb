Partial Public Class rpt訪問看護療養費明細書H26
    Inherits DataDynamics.ActiveReports.ActiveReport

    'Required by the ActiveReports Designer
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail

	Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing Then
		End If
		MyBase.Dispose(disposing)
	End Sub

End Class
