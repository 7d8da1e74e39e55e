' Wraps the print preview dialog. The constructor sizes the form by orientation, prepares print
' settings through m印刷処理 and wires the form's events to the handlers here. Show sets the page
' range and opens the dialog modally, and each rendered page goes through m印刷処理.PrintMain. The
' zoom box and print buttons stay disabled until a page reports that no more pages follow. The
' page spinner and print buttons set m印刷処理.PrintCurPageNo and PrintAll before any rendering or
' printing.
Imports System
Imports System.Runtime.InteropServices.Marshal
Imports System.Text
Imports System.Drawing.Printing
Public Class c印刷プレビュー
	Public dForm As d印刷プレビュー
	Private m印刷ドキュメント名 As String = ""
	Public Sub New(ByVal Landscape As en.印刷_方向, ByVal 印刷ドキュメント名 As String)
		dForm = New d印刷プレビュー
		With dForm
			m印刷ドキュメント名 = 印刷ドキュメント名
			.numページ.Enabled = False
			.cmb倍率.Enabled = False
			.btn当ページのみ印刷.Enabled = False
			.btn全ページ印刷.Enabled = False
			If Landscape = en.印刷_方向.よこ Then
				.Width = 1010
				.Height = 750
				m印刷処理.InitPrintInfo(.PrintDocument1, Landscape, "")
			Else
				.Width = 730
				.Height = 750
				m印刷処理.InitPrintInfo(.PrintDocument1, Landscape, "")
			End If
			' 0.85 matches the entry at index 1 (" 85%"), which is selected below.
			.PrintPreviewControl1.Zoom = 0.85
			.PrintPreviewControl1.StartPage = 0
			.numページ.Enabled = False
			With .cmb倍率.Items
				.Clear()
				.Add(" 50%")
				.Add(" 85%")
				.Add("100%")
				.Add("150%")
				.Add("200%")
				.Add("400%")
			End With
			.cmb倍率.SelectedIndex = 1
			Try
				' When the OS version string starts with 5, or reading it throws, the spinner and
				' zoom box move 10 pixels left and both buttons lose one pixel of height.
				If Mid(My.Computer.Info.OSVersion, 1, 1) = "5" Then 'xp
					.numページ.Left -= 10
					.numページ.Top -= 0
					.cmb倍率.Left -= 10
					.btn全ページ印刷.Height = .btn全ページ印刷.Height - 1
					.btn当ページのみ印刷.Height = .btn当ページのみ印刷.Height - 1
				End If
			Catch ex As Exception
				.numページ.Left -= 10
				.numページ.Top -= 0
				.cmb倍率.Left -= 10
				.btn全ページ印刷.Height = .btn全ページ印刷.Height - 1
				.btn当ページのみ印刷.Height = .btn当ページのみ印刷.Height - 1
			End Try
		End With
		addHander_Sub()
	End Sub
	Private Sub addHander_Sub()
		AddHandler dForm.Load, AddressOf Me.d印刷プレビュー_Load
		AddHandler dForm.Resize, AddressOf Me.d印刷プレビュー_Resize
		AddHandler dForm.FormClosed, AddressOf Me.d印刷プレビュー_Close
		AddHandler dForm.PrintDocument1.PrintPage, AddressOf Me.PrintDocument1_PrintPage
		AddHandler dForm.btn当ページのみ印刷.Click, AddressOf btn当ページのみ印刷_Click
		AddHandler dForm.btn全ページ印刷.Click, AddressOf btn全ページ印刷_Click
		AddHandler dForm.numページ.ValueChanged, AddressOf numページ_ValueChanged
		AddHandler dForm.cmb倍率.SelectedIndexChanged, AddressOf Me.cmb倍率_SelectedIndexChanged
	End Sub
	''' <summary>
	''' endPage is the zero-based last page, so the spinner runs from 1 to endPage + 1. For example,
	''' endPage 2 gives three pages and an enabled spinner, while endPage 0 leaves the spinner
	''' disabled. A negative endPage shows a message, and the dialog never opens.
	''' </summary>
	Public Overloads Sub Show(ByVal startPage As Integer, endPage As Integer)
		If endPage < 0 Then
			MsgBox("印刷データはありません。")
			Return
		End If
		With dForm
			.numページ.Minimum = 1
			.numページ.Maximum = endPage + 1
			.ToolTip1.SetToolTip(.numページ, "全 " & .numページ.Maximum & " ページ")
			.numページ.Enabled = (1 < .numページ.Maximum)
		End With
		Dim result = dForm.ShowDialog()
		If result = System.Windows.Forms.DialogResult.OK Then
		End If
	End Sub
	Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
		' Preview renders get a fixed name, while a real print job is named with the document name
		' and the spinner's page total.
		If dForm.PrintDocument1.PrintController.IsPreview Then
			dForm.PrintDocument1.DocumentName = "印 刷 "
		Else
			dForm.PrintDocument1.DocumentName = m印刷ドキュメント名 & " 全 " & dForm.numページ.Maximum & " 枚 "
		End If
		m印刷処理.PrintMain(dForm.PrintDocument1, e)
		' Zoom and printing become usable only after the last page renders, so they cannot be
		' started while the preview is still being built.
		If e.HasMorePages = False Then
			With dForm
				.cmb倍率.Enabled = True
				.btn当ページのみ印刷.Enabled = True
				.btn全ページ印刷.Enabled = True
			End With
		End If
	End Sub

	Private Sub btn当ページのみ印刷_Click(ByVal sender As Object, ByVal e As System.EventArgs)
		With dForm
			' The copy count comes from PropRes.DlgPrintBusu when it is above 1, and is 1
			' otherwise. The value is narrowed with CShort for PrinterSettings.Copies.
			If PropRes.DlgPrintBusu > 1 Then
				.PrintDialog1.PrinterSettings.Copies = CShort(PropRes.DlgPrintBusu)
			Else
				.PrintDialog1.PrinterSettings.Copies = 1
			End If
			If .PrintDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
				m印刷処理.PrintAll = False
				Try
					m印刷処理.PrintCurPageNo = CInt(Val(.numページ.Value)) - 1
					' A preview leaves its own controller on the document; printing goes to the printer.
					.PrintDocument1.PrintController = New StandardPrintController()
					.PrintDocument1.Print()
				Catch ex As Exception
					MsgBox("印刷でエラーが発生しました。" & vbCr & vbCr & ex.Message)
				End Try
			End If
		End With
	End Sub

	Private Sub btn全ページ印刷_Click(ByVal sender As Object, ByVal e As System.EventArgs)
		With dForm
			If PropRes.DlgPrintBusu > 1 Then
				.PrintDialog1.PrinterSettings.Copies = CShort(PropRes.DlgPrintBusu)
			Else
				.PrintDialog1.PrinterSettings.Copies = 1
			End If
			If .PrintDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
				' Printing all pages starts from page 0 with PrintAll set. The form closes
				' afterwards whether or not Print threw.
				m印刷処理.PrintCurPageNo = 0
				m印刷処理.PrintAll = True
				Try
					.PrintDocument1.PrintController = New StandardPrintController()
					.PrintDocument1.Print()
				Catch ex As Exception
					MsgBox("印刷でエラーが発生しました。" & vbCr & vbCr & ex.Message)
				End Try
				.Close()
			End If
		End With
	End Sub

	Private Sub numページ_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
		With dForm
			If .numページ.Visible Then
				' The one-based value becomes a zero-based page number, also used as StartPage.
				m印刷処理.PrintCurPageNo = System.Convert.ToInt32(.numページ.Value) - 1
				.PrintPreviewControl1.StartPage = m印刷処理.PrintCurPageNo
				.PrintPreviewControl1.Refresh()
			End If
		End With
	End Sub

	Private Sub d印刷プレビュー_Close(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs)
		' Clearing the copy count means a later dialog falls back to one copy unless the count is
		' set again.
		PropRes.DlgPrintBusu = 0
	End Sub

	Private Sub d印刷プレビュー_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
		With dForm
		End With
	End Sub

	Private Sub d印刷プレビュー_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs)
		With dForm
		End With
	End Sub

	Private Sub cmb倍率_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
		Dim zoomVal As Double
		With dForm
			If .cmb倍率.Visible Then
				If .cmb倍率.SelectedIndex < 0 Then
					Exit Sub
				End If
				' Val reads the leading number, so " 85%" gives 85 and a zoom of 0.85, and "150%"
				' gives 1.5.
				zoomVal = Val(.cmb倍率.Text)
				.PrintPreviewControl1.Zoom = zoomVal / 100
				.PrintPreviewControl1.Refresh()
			End If
		End With
	End Sub
End Class
