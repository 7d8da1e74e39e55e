' Defines a holder pairing an image with a flag, and a print-preview wrapper around a d印刷プレビュー
' form. The constructor sizes the form by orientation, prepares PrintDocument1 through
' InitPrintInfo, restores the saved zoom and attaches the event handlers. Show sets the page
' spinner from the last page index and opens the form modally. Both preview and printing render
' through PrintMain, sharing m印刷処理's current page, print-all flag and page list. The zoom combo
' and print buttons stay disabled until a render finishes, and closing the form resets the copy
' count and empties the page list.
Imports TelmeVik.fcReport印刷

Public Class c印刷_Imageデータ
    Public ImageData As System.Drawing.Image
    Public IsDispose禁止 As Boolean

    Public Sub New(ByVal img As System.Drawing.Image, ByVal argIsDispose禁止 As Boolean)
        ImageData = img
        Me.IsDispose禁止 = argIsDispose禁止
    End Sub
End Class
Public Class c印刷プレビュー
    Public dForm As d印刷プレビュー

    ''' <summary>
    ''' Used as the printer job name; preview rendering uses a fixed name instead.
    ''' </summary>
    Private m印刷ドキュメント名 As String = ""
    Public Sub New(ByVal Landscape As en.印刷_方向, ByVal 印刷ドキュメント名 As String)

        Dim ZoomDeno As Double
        dForm = New d印刷プレビュー

        With dForm
            m印刷ドキュメント名 = 印刷ドキュメント名

            .numページ.Enabled = False
            .cmb倍率.Enabled = False
            .btn当ページのみ印刷.Enabled = False
            .btn全ページ印刷.Enabled = False

            If Landscape = en.印刷_方向.よこ Then
                ' Landscape width is screen width minus 100, clamped to 1010..1200: a 1920-pixel
                ' screen gives 1200, a 1024-pixel screen gives 1010.
                .Width = Math.Max(1010, Math.Min(1200, (My.Computer.Screen.Bounds.Width - 100)))

                ' Height is screen height minus 100 but at least 750; a 1080-pixel screen gives
                ' 980.
                .Height = Math.Max(750, (My.Computer.Screen.Bounds.Height - 100))
                InitPrintInfo(.PrintDocument1, Landscape, "")
            Else
                ' Portrait width is screen width minus 400, clamped to 730..900: 1920 gives 900,
                ' 1024 gives 730.
                .Width = Math.Max(730, Math.Min(900, My.Computer.Screen.Bounds.Width - 400))
                .Height = Math.Max(750, (My.Computer.Screen.Bounds.Height - 100))
                InitPrintInfo(.PrintDocument1, Landscape, "")
            End If

            ' 0.85 matches the " 85%" item, index 1, which is selected when no zoom was saved.
            .PrintPreviewControl1.Zoom = 0.85
            .PrintPreviewControl1.StartPage = 0
            ' The new preview renders from its first page; the last job left PrintCurPageNo past its end.
            m印刷処理.PrintCurPageNo = 0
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
            ' The saved zoom is the combo index as text. Handlers are not yet attached, so the
            ' zoom is applied here by hand: index 2 gives Val("100%") = 100, zoom 1.0.
            If PropIni.印刷倍率 = "" Then
                .cmb倍率.SelectedIndex = 1
            Else
                .cmb倍率.SelectedIndex = CType(PropIni.印刷倍率, Integer)
                ZoomDeno = Val(.cmb倍率.Text)
                dForm.PrintPreviewControl1.Zoom = ZoomDeno / 100.0
                dForm.PrintPreviewControl1.Refresh()
            End If
            ' When the OS version string begins with "5", the spinner and zoom combo shift 10
            ' pixels left and both print buttons lose 1 pixel of height.
            If Mid(My.Computer.Info.OSVersion, 1, 1) = "5" Then
                With .numページ
                    .Left = .Left - 10
                    .Top = .Top - 0
                End With
                With .cmb倍率
                    .Left = .Left - 10
                End With
                With .btn全ページ印刷
                    .Height = .Height - 1
                End With
                With .btn当ページのみ印刷
                    .Height = .Height - 1
                End With
            End If
            ' Handlers are attached last, so the selections made above do not fire them.
            addHander_Sub()
        End With
    End Sub
    Private Sub addHander_Sub()
        AddHandler dForm.Load, AddressOf d印刷プレビュー_Load
        AddHandler dForm.Resize, AddressOf d印刷プレビュー_Resize
        AddHandler dForm.FormClosed, AddressOf d印刷プレビュー_Close
        AddHandler dForm.PrintDocument1.PrintPage, AddressOf PrintDocument1_PrintPage
        AddHandler dForm.PrintDocument1.QueryPageSettings, AddressOf PrintDocument1_QueryPageSettings
        AddHandler dForm.btn当ページのみ印刷.Click, AddressOf btn当ページのみ印刷_Click
        AddHandler dForm.btn全ページ印刷.Click, AddressOf btn全ページ印刷_Click
        AddHandler dForm.numページ.ValueChanged, AddressOf numページ_ValueChanged
        AddHandler dForm.cmb倍率.SelectedIndexChanged, AddressOf cmb倍率_SelectedIndexChanged
    End Sub
    ''' <summary>
    ''' endPage is the 0-based last page index, and a negative value shows a message instead of the
    ''' form. With endPage 2 the spinner runs 1..3 and its tooltip reads "全 3 ページ".
    ''' </summary>
    Public Sub Show(ByVal startPage As Integer, ByVal endPage As Integer)
        If endPage < 0 Then
            MsgBox("印刷データはありません。")
            Exit Sub
        End If

        With dForm
            .numページ.Minimum = 1
            .numページ.Maximum = endPage + 1
            .ToolTip1.SetToolTip(.numページ, "全 " & .numページ.Maximum & " ページ")
            ' A single page leaves the spinner disabled.
            .numページ.Enabled = (1 < .numページ.Maximum)
        End With
        If dForm.ShowDialog() = Windows.Forms.DialogResult.OK Then

        End If
    End Sub


    '*******************************************************************************
    '* 印刷処理 
    '*
    '* [戻り値]  
    '*******************************************************************************
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        ' Preview passes get a fixed job name; a real print names the job after the document and
        ' its page count.
        If dForm.PrintDocument1.PrintController.IsPreview Then
            dForm.PrintDocument1.DocumentName = "印 刷 "
        Else
            dForm.PrintDocument1.DocumentName = m印刷ドキュメント名 & " 全 " & dForm.numページ.Maximum & " 枚 "
        End If

        PrintMain(dForm.PrintDocument1, e)

        ' Once the last page has rendered, the controls disabled in the constructor are enabled.
        If e.HasMorePages = False Then
            With dForm
                .cmb倍率.Enabled = True
                .btn当ページのみ印刷.Enabled = True
                .btn全ページ印刷.Enabled = True

            End With
        End If
    End Sub

    Private Sub PrintDocument1_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs)
    End Sub
    Private Sub btn当ページのみ印刷_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        With dForm
            ' A stored copy count above 1 is carried into the dialog; 0 or 1 both give one copy.
            If PropRes.DlgPrintBusu > 1 Then
                .PrintDialog1.PrinterSettings.Copies = CType(PropRes.DlgPrintBusu, Short)
            Else
                .PrintDialog1.PrinterSettings.Copies = 1
            End If
            If .PrintDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                m印刷処理.PrintAll = False
                Try
                    ' Spinner value 3 gives PrintCurPageNo 2, with PrintAll False.
                    m印刷処理.PrintCurPageNo = CType(Val(.numページ.Value), Integer) - 1
                    ' A preview leaves its own controller on the document; printing goes to the printer.
                    .PrintDocument1.PrintController = New System.Drawing.Printing.StandardPrintController()
                    .PrintDocument1.Print()
                Catch ex As Exception
                    MsgBox("印刷でエラーが発生しました。" & Chr(13) & Chr(13) & ex.Message)
                End Try
            End If
        End With

    End Sub

    Private Sub btn全ページ印刷_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        With dForm
            If PropRes.DlgPrintBusu > 1 Then
                .PrintDialog1.PrinterSettings.Copies = CType(PropRes.DlgPrintBusu, Short)
            Else
                .PrintDialog1.PrinterSettings.Copies = 1
            End If

            ' A page range is offered only for more than one page, defaulting to all pages.
            If 1 < m印刷処理.PrintDataListOfList.Count Then
                .PrintDialog1.AllowSomePages = True
                .PrintDialog1.PrinterSettings.FromPage = 1
                .PrintDialog1.PrinterSettings.ToPage = m印刷処理.PrintDataListOfList.Count
            End If

            If .PrintDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then

                '(印刷範囲)
                If 0 = .PrintDialog1.PrinterSettings.FromPage AndAlso 0 = .PrintDialog1.PrinterSettings.ToPage Then
                    '指定なし
                ElseIf 0 = .PrintDialog1.PrinterSettings.FromPage _
                        OrElse (.PrintDialog1.PrinterSettings.FromPage > .PrintDialog1.PrinterSettings.ToPage) _
                        OrElse (.PrintDialog1.PrinterSettings.ToPage > m印刷処理.PrintDataListOfList.Count) Then
                    '指定が不正
                    MsgBox("ページ指定が不正です - " & .PrintDialog1.PrinterSettings.FromPage & "-" & .PrintDialog1.PrinterSettings.ToPage)
                    Exit Sub
                End If

                ' A partial range replaces the shared page list with only those pages: with 5
                ' pages and range 2-4, indices 1..3 are kept, giving three pages.
                If 0 < .PrintDialog1.PrinterSettings.FromPage Then
                    If 1 <> .PrintDialog1.PrinterSettings.FromPage OrElse .PrintDialog1.PrinterSettings.ToPage <> m印刷処理.PrintDataListOfList.Count Then
                        '開始ページが1以外orページ数が全ページ数と一致しない場合は抽出
                        Dim newData As New List(Of List(Of c印刷_Cell))
                        For i As Integer = .PrintDialog1.PrinterSettings.FromPage - 1 To Math.Min(m印刷処理.PrintDataListOfList.Count, .PrintDialog1.PrinterSettings.ToPage) - 1
                            newData.Add(m印刷処理.PrintDataListOfList(i))
                        Next
                        m印刷処理.PrintDataListOfList = newData
                    End If
                End If

                ' Printing starts from the first page of the possibly trimmed list.
                m印刷処理.PrintCurPageNo = 0
                m印刷処理.PrintAll = True
                Try
                    .PrintDocument1.PrintController = New System.Drawing.Printing.StandardPrintController()
                    .PrintDocument1.Print()
                Catch ex As Exception
                    MsgBox("印刷でエラーが発生しました。" & Chr(13) & Chr(13) & ex.Message)
                End Try
                ' The form closes after the attempt whether or not printing failed, which runs the
                ' cleanup in d印刷プレビュー_Close.
                .Close()
            End If
        End With
    End Sub

    Private Sub numページ_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        With dForm
            ' Ignored while the spinner is hidden.
            If .numページ.Visible Then
                ' The 1-based spinner value becomes a 0-based page number, also used as StartPage.
                m印刷処理.PrintCurPageNo = Convert.ToInt32(.numページ.Value) - 1
                .PrintPreviewControl1.StartPage = m印刷処理.PrintCurPageNo
                ' Redraws the preview from the new start page.
                .PrintPreviewControl1.Refresh()
            End If
        End With
    End Sub

    Private Sub d印刷プレビュー_Close(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs)
        ' Resets the copy count, releases the print data and empties the shared page list, so the
        ' next preview starts without leftover pages.
        PropRes.DlgPrintBusu = 0
        印刷データの後始末()
        m印刷処理.PrintDataListOfList.Clear()
    End Sub
    Private Sub d印刷プレビュー_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        With dForm

        End With
    End Sub
    Private Sub d印刷プレビュー_Resize(ByVal sender As Object, ByVal e As System.EventArgs)

        With dForm
        End With
    End Sub
    Private Sub cmb倍率_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim ZoomDeno As Double

        With dForm
            ' Skipped while hidden or with nothing selected; Val of an empty text would give zoom
            ' 0.
            If .cmb倍率.Visible = False Then Exit Sub
            If .cmb倍率.SelectedIndex < 0 Then
                Exit Sub
            End If
            ZoomDeno = Val(.cmb倍率.Text)
            .PrintPreviewControl1.Zoom = ZoomDeno / 100.0
            .PrintPreviewControl1.Refresh()
            ' The index saved here is what the constructor restores next time.
            PropIni.印刷倍率 = CStr(.cmb倍率.SelectedIndex)
        End With

    End Sub

End Class
