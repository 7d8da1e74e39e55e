' Adds two private fields to the partial ActiveReports report class rpt訪問看護療養費明細書H26.
Imports System.Runtime.InteropServices


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class rpt訪問看護療養費明細書H26
	Inherits DataDynamics.ActiveReports.ActiveReport

	''' <summary>
	''' Declared with Dim, so private to this report class.
	''' </summary>
	Dim target請求データ As cデータ_医療_保険請求
	Dim 初期値情報 As cデータ_登録_初期値情報

End Class
