' Wraps a d印刷プレビュー_base preview form and fills it with the report built by the shared m印刷プレビュー変換
' module. The constructor creates the form and defers building until the viewer's Load event, so
' PrintDataListOfList and the callbacks must be set before Show opens the dialog. RunReport builds
' the pages, prints timings to debug output, then applies the optional ModifyDocument hook. PDF
' export splits the finished document into several files by page lists. One cancel flag,
' m印刷プレビュー変換.IsPrintCancel, is shared by every progress indicator's cancel button and every stage
' that checks it.
Imports System.IO

Imports DataDynamics.ActiveReports.Document

Namespace FcReports
Public Class c印刷プレビュー変換

    Public ReadOnly dForm_AR As d印刷プレビュー_base
    Private ReadOnly mインジケータ表示 As Boolean

    ''' <summary>
    ''' Times only the PrintMain_ActiveReports call in RunReport, for the debug timing text.
    ''' </summary>
    Private sw As New Stopwatch

    ''' <summary>
    ''' Forwards to m印刷プレビュー変換, so the data is held there rather than by this instance.
    ''' </summary>
    Property PrintDataListOfList() As List(Of List(Of c印刷_Cell))
        Get
            Return m印刷プレビュー変換.PrintDataListOfList
        End Get
        Set(ByVal value As List(Of List(Of c印刷_Cell)))
            m印刷プレビュー変換.PrintDataListOfList = value
        End Set
    End Property
    Public ReadOnly Property PrintableSize As Rectangle
        Get
            Return m印刷プレビュー変換.PrintableSize
        End Get
    End Property

    Public Property FAX送信Enabled As Boolean
        Get
            Return dForm_AR.FAX送信Enabled
        End Get
        Set(ByVal value As Boolean)
            dForm_AR.FAX送信Enabled = value
        End Set
    End Property

    ''' <summary>
    ''' Each entry pairs an output file name with zero-based page indexes of the whole document;
    ''' when set, Show enables PDF export through ExportPdfFiles.
    ''' </summary>
    Public Property PageIndexesByFileName As List(Of KeyValuePair(Of String, Integer()))
    ''' <summary>
    ''' Updated after each confirmed export, so the next folder dialog opens at the last folder
    ''' chosen.
    ''' </summary>
    Public Property SelectedPdfExportFolder As String

    ''' <summary>
    ''' Runs once the document is built, before the viewer is reset to page 1.
    ''' </summary>
    Public Property ModifyDocument As Action(Of Document)

    Public Sub New(ByVal Landscape As AR_en.印刷_方向, ByVal 印刷ドキュメント名 As String, Optional ByVal 印刷関連_定義 As c印刷関連_定義 = Nothing, Optional ByVal インジケータ表示 As Boolean = True)

        mインジケータ表示 = インジケータ表示

        Dim d印刷インジケータ As d印刷インジケータ_base = Nothing
        If mインジケータ表示 Then
            d印刷インジケータ = New d印刷インジケータ_base
            With d印刷インジケータ
                .SupportsCancellation = False
                .StartPosition = FormStartPosition.CenterScreen

                ' The cancel button sets the shared flag that RunReport and ExportPdfFiles check.
                AddHandler .btnキャンセル.Click, Sub()
                                                     m印刷プレビュー変換.IsPrintCancel = True
                                                 End Sub
                .タイトル更新("帳票作成を準備しています・・・")
                .最大値更新(0, 0)
                .現在値更新(0)
                .Show()
            End With

            ' The short sleep and DoEvents let the indicator paint before form creation blocks the
            ' UI thread.
            System.Threading.Thread.Sleep(100)
            System.Windows.Forms.Application.DoEvents()
        End If

        dForm_AR = New d印刷プレビュー_base(Landscape, 印刷ドキュメント名, 印刷関連_定義)

        ' Building the report waits for the viewer to load, which happens when Show displays the
        ' dialog.
        AddHandler dForm_AR.Viewer.Load, AddressOf d印刷プレビュー_ActiveReports_Load

        ' The indicator only covers form construction and is disposed once the form exists.
        If d印刷インジケータ IsNot Nothing Then
            d印刷インジケータ.Dispose()
        End If
    End Sub

    Private Sub d印刷プレビュー_ActiveReports_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        RunReport()
    End Sub

    Private Sub RunReport()
        ' Resets the module's stopwatches so the logged times cover only this run.
        m印刷プレビュー変換.sw文字列.Reset()
        m印刷プレビュー変換.sw図形.Reset()
        m印刷プレビュー変換.swページの作成.Reset()
        m印刷プレビュー変換.swページのNew処理.Reset()
        m印刷プレビュー変換.swページの変換処理.Reset()
        m印刷プレビュー変換.swページのRun.Reset()
        m印刷プレビュー変換.swページの追加.Reset()
        m印刷プレビュー変換.sw高さと幅の取得.Reset()

        sw.Start()
        m印刷プレビュー変換.PrintMain_ActiveReports(dForm_AR, mインジケータ表示)
        sw.Stop()

        Dim msg = "文字列のコントロール作成に要した時間：" & m印刷プレビュー変換.sw文字列.ElapsedMilliseconds & "ミリ秒" & vbCrLf _
                & "図形のコントロール作成に要した時間：" & m印刷プレビュー変換.sw図形.ElapsedMilliseconds & "ミリ秒" & vbCrLf _
                & "ページの作成に要した時間：" & m印刷プレビュー変換.swページの作成.ElapsedMilliseconds & "ミリ秒" & vbCrLf _
                & "ページのNew処理に要した時間：" & m印刷プレビュー変換.swページのNew処理.ElapsedMilliseconds & "ミリ秒" & vbCrLf _
                & "ページの変換処理に要した時間：" & m印刷プレビュー変換.swページの変換処理.ElapsedMilliseconds & "ミリ秒" & vbCrLf _
                & "ページのRunに要した時間：" & m印刷プレビュー変換.swページのRun.ElapsedMilliseconds & "ミリ秒" & vbCrLf _
                & "ページの追加に要した時間：" & m印刷プレビュー変換.swページの追加.ElapsedMilliseconds & "ミリ秒" & vbCrLf _
                & "高さと幅の取得に要した時間：" & m印刷プレビュー変換.sw高さと幅の取得.ElapsedMilliseconds & "ミリ秒" & vbCrLf _
                & "コントロール生成から配置までの時間：" & sw.ElapsedMilliseconds & "ミリ秒"
        Debug.Print(msg)

        ' A build cancelled from the indicator skips ModifyDocument and leaves the document as
        ' built.
        If m印刷プレビュー変換.IsPrintCancel Then
            Return
        End If

        If ModifyDocument IsNot Nothing Then
            Dim d印刷インジケータ As d印刷インジケータ_base = Nothing
            If mインジケータ表示 Then
                d印刷インジケータ = New d印刷インジケータ_base
                With d印刷インジケータ
                    .SupportsCancellation = False
                    .StartPosition = FormStartPosition.CenterScreen

                    .タイトル更新("帳票のページを調整中です・・・")
                    .最大値更新(0, 0)
                    .現在値更新(0)
                    .Show()
                End With

                System.Threading.Thread.Sleep(100)
                System.Windows.Forms.Application.DoEvents()
            End If

            ModifyDocument.Invoke(dForm_AR.Viewer.Document)
            ' Goes back to page 1 because ModifyDocument may have added, removed or reordered
            ' pages.
            dForm_AR.Viewer.ReportViewer.CurrentPage = 1

            If d印刷インジケータ IsNot Nothing Then
                d印刷インジケータ.Dispose()
            End If
        End If
    End Sub

    Public Sub Show(ByVal startPage As Integer, ByVal endPage As Integer)
        ' A negative endPage means there is nothing to print, so no dialog is shown.
        If endPage < 0 Then
            MsgBox("印刷データはありません。")
            Return
        End If

        ' The export and fax callbacks are passed to the form only when set, so both must be
        ' assigned before this call.
        If PageIndexesByFileName IsNot Nothing Then
            dForm_AR.ExportPdf = AddressOf ExportPdfFiles
        End If
        If SendFax IsNot Nothing Then
            dForm_AR.SendFax = SendFax
        End If

        dForm_AR.ShowDialog(c印刷_共通設定.印刷関連_定義.印刷_親Form)
    End Sub

    ''' <summary>
    ''' Asks for a folder, then writes one PDF per PageIndexesByFileName entry from the same
    ''' document, each holding only its listed pages.
    ''' </summary>
    Private Sub ExportPdfFiles(ByVal wholeDocument As Document)
        If m印刷プレビュー変換.IsPrintCancel Then
            Return
        End If

        Using pdfExport As New DataDynamics.ActiveReports.Export.Pdf.PdfExport
            Using dlg As New FolderBrowserDialog()
                If Not String.IsNullOrEmpty(SelectedPdfExportFolder) Then
                    dlg.SelectedPath = SelectedPdfExportFolder
                End If

                ' Closing the folder dialog without OK exports nothing and keeps the stored
                ' folder.
                If dlg.ShowDialog() <> DialogResult.OK Then
                    Return
                End If

                SelectedPdfExportFolder = dlg.SelectedPath

                Dim d印刷インジケータ As d印刷インジケータ_base = Nothing
                If mインジケータ表示 Then
                    d印刷インジケータ = New d印刷インジケータ_base
                    With d印刷インジケータ
                        .StartPosition = FormStartPosition.CenterScreen

                        AddHandler .btnキャンセル.Click, Sub()
                                                             m印刷プレビュー変換.IsPrintCancel = True
                                                         End Sub
                        .タイトル更新("PDFファイルを生成中です・・・")
                        .最大値更新(PageIndexesByFileName.Count, 0)
                        .現在値更新(0)
                        .Show()
                    End With
                End If

                ' Finally closes the indicator even when an export throws.
                Try
                For Each kv In PageIndexesByFileName
                    Dim fileName = kv.Key
                    Dim pageIndexes = kv.Value
                    ' Entries with no pages produce no file.
                    If pageIndexes.Length = 0 Then
                        Continue For
                    End If
                    If m印刷プレビュー変換.IsPrintCancel Then
                        Exit For
                    End If

                    Dim key = Path.Combine(dlg.SelectedPath, fileName)
                    Dim suffix = 1
                    ' Avoids overwriting existing files: if "a.pdf" exists, "a_2.pdf" is tried,
                    ' then "a_3.pdf", until an unused name is found.
                    While File.Exists(key)
                        suffix += 1

                        Dim modifyFileName = String.Format("{0}_{1}{2}", Path.GetFileNameWithoutExtension(fileName), suffix, Path.GetExtension(fileName))
                        key = Path.Combine(dlg.SelectedPath, modifyFileName)
                    End While

                    Dim pageStrs As New List(Of String)
                    ' Converts zero-based indexes to the one-based page range string the exporter
                    ' takes, e.g. {0, 2, 3} becomes "1,3,4".
                    For Each pageIndex In pageIndexes
                        pageStrs.Add((pageIndex + 1).ToString())
                    Next

                    pdfExport.Export(wholeDocument, key, String.Join(",", pageStrs.ToArray()))

                    If d印刷インジケータ IsNot Nothing Then
                        d印刷インジケータ.現在値更新(-1)
                    End If
                Next
                Finally
                If d印刷インジケータ IsNot Nothing Then
                    d印刷インジケータ.Close()
                End If
                End Try

                ' After a cancel the flag is cleared so later exports can run, and the folder is
                ' not opened.
                If m印刷プレビュー変換.IsPrintCancel Then
                    m印刷プレビュー変換.IsPrintCancel = False
                    Return
                End If

                ' Opens the output folder in a new Explorer window.
                Process.Start("explorer.exe", "/n," & dlg.SelectedPath)
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Passed to the preview form by Show when it is set.
    ''' </summary>
    Public Property SendFax As Action(Of Document)
End Class
End Namespace
