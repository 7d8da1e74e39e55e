''' <summary>
''' Bundles a tab-button number, tab-sheet number and page number as one page target; the private
''' parameterless constructor forces callers to supply all three.
''' </summary>
Public Class cRunPage
	Public MajorNo As en.タブボタン_番号
	Public MinorNo As en.タブシート_番号
	Public PageNo As Integer

	Public Sub New(ByVal iMajorNo As en.タブボタン_番号, ByVal iMinorNo As en.タブシート_番号, ByVal iPageNo As Integer)
		MajorNo = iMajorNo
		MinorNo = iMinorNo
		PageNo = iPageNo
	End Sub
	Private Sub New()
	End Sub
End Class
