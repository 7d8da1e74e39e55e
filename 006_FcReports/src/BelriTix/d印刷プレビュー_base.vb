' Shows an ActiveReports document in a print preview window and adds its own PDF, print and FAX
' buttons to the viewer toolbar. The constructors size the window. They call InitializeFields to
' keep the stock toolbar tools, then Viewer設定 to restore the saved zoom and page layout from
' c印刷_個人設定 and rebuild the toolbar around those tools. Toolbar clicks are routed by tool Id: PDF
' and FAX call the ExportPdf and SendFax delegates. The print buttons set EventId and start Timer,
' and the Tick handler prints the whole document or only the current page. On closing, the viewer
' state is written back to c印刷_個人設定 so the next preview opens the same way.
Namespace BelriTix
Public Class d印刷プレビュー_base

    '**************************************************
    '*  印刷プレビュー用のドキュメント名を指定する
    '*************************************************
    Private m印刷ドキュメント名 As String
    Public Property 印刷ドキュメント名() As String
        Get
            Return m印刷ドキュメント名
        End Get
        Set(ByVal value As String)
            m印刷ドキュメント名 = value
        End Set
    End Property


    '************************************************************
    '*  印刷方向
    '***********************************************************
    Private mLandscape As AR_en.印刷_方向
    Public Property 印刷方向() As AR_en.印刷_方向
        Get
            Return mLandscape
        End Get
        Set(ByVal value As AR_en.印刷_方向)
            mLandscape = value
        End Set
    End Property

    '************************************************************
    '*  FAX送信
    '**************************************************************
    Private mDefaultTitle As String
    Private mFAX送信Enabled As Boolean
    Public Property FAX送信Enabled() As Boolean
        Get
            Return mFAX送信Enabled
        End Get
        Set(ByVal value As Boolean)
            mFAX送信Enabled = value
            ' mDefaultTitle is read from Me.Text in InitializeFields, so turning FAX mode off
            ' again brings back the title the form had when it was built.
            Me.Text = If(mFAX送信Enabled, "FAX送信プレビュー", mDefaultTitle)
            ' The toolbar is rebuilt because FAX mode changes which buttons appear and their
            ' order.
            Viewer設定()
        End Set
    End Property

    ''' <summary>
    ''' Both constructors set this to ExportPdfFromPreview, and a caller may replace it. If it is
    ''' set to Nothing, the PDF button does nothing.
    ''' </summary>
    Public ExportPdf As Action(Of DataDynamics.ActiveReports.Document.Document)
    ''' <summary>
    ''' Has no default value; while it is Nothing, the FAX button does nothing.
    ''' </summary>
    Public SendFax As Action(Of DataDynamics.ActiveReports.Document.Document)
    ''' <summary>
    ''' These hold stock viewer tools taken by index in InitializeFields. Viewer設定 clears the
    ''' toolbar and adds these same objects back in its own order.
    ''' </summary>
    Private btnCopy As DataDynamics.ActiveReports.Toolbar.Tool
    Private btnSearch As DataDynamics.ActiveReports.Toolbar.Tool
    Private btnPageSingle As DataDynamics.ActiveReports.Toolbar.Tool
    Private btnPageMulti As DataDynamics.ActiveReports.Toolbar.Tool
    Private btnPageContinuos As DataDynamics.ActiveReports.Toolbar.Tool
    Private btnZoomDown As DataDynamics.ActiveReports.Toolbar.Tool
    Private btnZoomUp As DataDynamics.ActiveReports.Toolbar.Tool
    Private txtZoom As DataDynamics.ActiveReports.Toolbar.Tool
    Private btnPrev As DataDynamics.ActiveReports.Toolbar.Tool
    Private btnNext As DataDynamics.ActiveReports.Toolbar.Tool
    Private txtPageNumber As DataDynamics.ActiveReports.Toolbar.Tool

    '******************************************************
    '*  コンストラクタ
    '*****************************************************
    Public Sub New()
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        '  フィールド初期化.
        InitializeFields()

        ' Keeps the timer from ticking until a print button starts it in Viewer_ToolClick.
        Me.Timer.Enabled = False

        '  設定ファイルの存在確認をする
        c印刷_個人設定.設定ファイルの存在確認()

        Viewer設定()

        '  PDF作成アクション定義
        ExportPdf = AddressOf ExportPdfFromPreview
    End Sub


    Public Sub New( _
        ByVal Landscape As AR_en.印刷_方向, _
        ByVal 印刷ドキュメント名 As String, _
        Optional ByVal 印刷関連_定義 As FcReports.c印刷関連_定義 = Nothing _
        )

        'この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        '  フィールド初期化.
        InitializeFields()

        '  設定ファイルの存在確認をする
        c印刷_個人設定.設定ファイルの存在確認()

        ' Kept in the shared settings; TimerEventProcessor later reads 印刷_部数 from it as the copy
        ' count.
        c印刷_共通設定.印刷関連_定義 = 印刷関連_定義

        '  印刷ドキュメント名をセット
        Me.m印刷ドキュメント名 = 印刷ドキュメント名
        mLandscape = Landscape

        '  印刷に応じたサイズにする
        If Landscape = AR_en.印刷_方向.よこ Then
            ' Landscape width is the screen width minus 100, kept between 1010 and 1200. For
            ' example, a 1920 screen gives Min(1200, 1820) = 1200, and a 1024 screen gives
            ' Min(1200, 924) = 924, raised to 1010.
            Me.Width = Math.Max(1010, Math.Min(1200, My.Computer.Screen.Bounds.Width - 100))
        Else
            ' Portrait uses a range of 730 to 900. A 1024 screen gives Min(900, 924) = 900.
            Me.Width = Math.Max(730, Math.Min(900, My.Computer.Screen.Bounds.Width - 100))
        End If
        ' Takes the larger of the working-area height and the screen height minus 100. A 1080
        ' screen with a 1040 working area gives Max(1040, 980) = 1040.
        Me.Height = Math.Max(Windows.Forms.Screen.GetWorkingArea(Me).Height, My.Computer.Screen.Bounds.Height - 100)

        '  ページ設定
        m印刷プレビュー変換.InitPrintInfo(Viewer.Document, Landscape, "")

        '  プレビュー位置
        StartPosition = FormStartPosition.Manual
        ' With StartPosition set to Manual, these coordinates are used as given, so the window
        ' opens at the top-left corner.
        Me.Top = 0
        Me.Left = 0

        ' Must run after InitializeFields, because it clears the toolbar and re-adds the tools
        ' captured there.
        Viewer設定()

        '  PDF作成アクション定義
        ExportPdf = AddressOf ExportPdfFromPreview

    End Sub

    '*******************************************
    '*  用紙サイズ設定
    '*****************************************
    Public Sub 用紙設定(Optional ByVal 用紙サイズ As Drawing.Printing.PaperKind = Drawing.Printing.PaperKind.A4, Optional ByVal Landscape As Boolean = True)
        ' The Landscape argument here is a plain Boolean that works apart from the 印刷方向 property.
        ' Calling with no arguments gives A4 landscape.
        Me.Viewer.Document.Printer.PaperKind = 用紙サイズ
        Me.Viewer.Document.Printer.Landscape = Landscape
    End Sub


    '***************************************************
    '*  Fields
    '***************************************************
    Private Sub InitializeFields()
        ' Read before any FAX toggle changes Text, so the FAX setter can restore it.
        mDefaultTitle = Me.Text

        ' Tools are taken by their position in the stock toolbar; positions not listed here are
        ' dropped when Viewer設定 clears it. This must run before the first Viewer設定, since after
        ' Clear these indexes no longer point at the stock tools.
        btnCopy = Me.Viewer.Toolbar.Tools.Item(4)
        btnSearch = Me.Viewer.Toolbar.Tools.Item(6)
        btnPageSingle = Me.Viewer.Toolbar.Tools.Item(8)
        btnPageMulti = Me.Viewer.Toolbar.Tools.Item(9)
        btnPageContinuos = Me.Viewer.Toolbar.Tools.Item(10)
        btnZoomDown = Me.Viewer.Toolbar.Tools.Item(12)
        btnZoomUp = Me.Viewer.Toolbar.Tools.Item(13)
        txtZoom = Me.Viewer.Toolbar.Tools.Item(14)
        btnPrev = Me.Viewer.Toolbar.Tools.Item(16)
        ' The images of the previous and next buttons are reassigned here. In Viewer設定, btnNext is
        ' added before btnPrev.
        btnPrev.ImageIndex = 10
        btnNext = Me.Viewer.Toolbar.Tools.Item(17)
        btnNext.ImageIndex = 9
        txtPageNumber = Me.Viewer.Toolbar.Tools.Item(18)
    End Sub


    '**************************************************
    '*  プレビュー表示設定
    '**************************************************
    Private Sub Viewer設定()

        '  保存された最終状況を再現
        If 0 < c印刷_個人設定.印刷_プレビュー倍率 Then
            ' A stored value of zero or less counts as "nothing saved", so the viewer keeps its
            ' current zoom.
            Viewer.ReportViewer.Zoom = c印刷_個人設定.印刷_プレビュー倍率
        End If
        ' Either a positive row count or a positive column count turns multiple-page mode on.
        ' FormClosing stores 1 and 1 when the mode is off, so after such a close the next preview
        ' opens in multiple-page mode with a 1×1 layout.
        If 0 < c印刷_個人設定.印刷_プレビュー_複数_行 Then
            Viewer.ReportViewer.MultiplePageMode = True
            Viewer.ReportViewer.MultiplePageRows = c印刷_個人設定.印刷_プレビュー_複数_行
        End If
        If 0 < c印刷_個人設定.印刷_プレビュー_複数_列 Then
            Viewer.ReportViewer.MultiplePageMode = True
            Viewer.ReportViewer.MultiplePageCols = c印刷_個人設定.印刷_プレビュー_複数_列
        End If
        If c印刷_個人設定.印刷_プレビュー_連続ページ Then
            Viewer.ReportViewer.ViewType = DataDynamics.ActiveReports.Viewer.ViewType.Continuous
        Else
            Viewer.ReportViewer.ViewType = DataDynamics.ActiveReports.Viewer.ViewType.Normal
        End If

        ' Removes every tool, stock ones included. The custom buttons are created anew on each
        ' call, and ToolClick matches them by Id 100–103 only.
        Me.Viewer.Toolbar.Tools.Clear()

        Dim btnPdf As New DataDynamics.ActiveReports.Toolbar.Button()
        btnPdf.Caption = "PDF"
        btnPdf.ImageIndex = 1
        btnPdf.Id = 100

        Dim btnPrintAll As New DataDynamics.ActiveReports.Toolbar.Button()
        btnPrintAll.Caption = "全ページ印刷"
        btnPrintAll.ImageIndex = 1
        btnPrintAll.Id = 101

        Dim btnPrintCurrent As New DataDynamics.ActiveReports.Toolbar.Button()
        btnPrintCurrent.Caption = "当ページのみ印刷"
        btnPrintCurrent.ImageIndex = 1
        btnPrintCurrent.Id = 102

        Dim btnFax As New DataDynamics.ActiveReports.Toolbar.Button()
        btnFax.Caption = "FAX送信"
        btnFax.ImageIndex = 1
        btnFax.Id = 103

        Viewer.Toolbar.Tools.Add(New DataDynamics.ActiveReports.Toolbar.Separator())
        ' In FAX mode the FAX button takes the first slot. Both print buttons move after the zoom
        ' tools (see the block after txtZoom).
        If FAX送信Enabled Then
            Viewer.Toolbar.Tools.Add(btnFax)
        Else
            Viewer.Toolbar.Tools.Add(btnPrintAll)
        End If
        Viewer.Toolbar.Tools.Add(New DataDynamics.ActiveReports.Toolbar.Separator())
        Viewer.Toolbar.Tools.Add(btnNext)
        Viewer.Toolbar.Tools.Add(btnPrev)
        Viewer.Toolbar.Tools.Add(txtPageNumber)
        ' Outside FAX mode, the current-page print button follows the page navigation tools.
        If Not FAX送信Enabled Then
            Viewer.Toolbar.Tools.Add(New DataDynamics.ActiveReports.Toolbar.Separator())
            Viewer.Toolbar.Tools.Add(btnPrintCurrent)
        End If
        Viewer.Toolbar.Tools.Add(New DataDynamics.ActiveReports.Toolbar.Separator())
        Viewer.Toolbar.Tools.Add(btnZoomDown)
        Viewer.Toolbar.Tools.Add(btnZoomUp)
        Viewer.Toolbar.Tools.Add(txtZoom)
        If FAX送信Enabled Then
            Viewer.Toolbar.Tools.Add(New DataDynamics.ActiveReports.Toolbar.Separator())
            Viewer.Toolbar.Tools.Add(btnPrintAll)
            Viewer.Toolbar.Tools.Add(New DataDynamics.ActiveReports.Toolbar.Separator())
            Viewer.Toolbar.Tools.Add(btnPrintCurrent)
        End If
        Viewer.Toolbar.Tools.Add(New DataDynamics.ActiveReports.Toolbar.Separator())
        Viewer.Toolbar.Tools.Add(btnPdf)
        Viewer.Toolbar.Tools.Add(New DataDynamics.ActiveReports.Toolbar.Separator())
        Viewer.Toolbar.Tools.Add(btnCopy)
        Viewer.Toolbar.Tools.Add(New DataDynamics.ActiveReports.Toolbar.Separator())
        Viewer.Toolbar.Tools.Add(btnSearch)
        Viewer.Toolbar.Tools.Add(New DataDynamics.ActiveReports.Toolbar.Separator())
        Viewer.Toolbar.Tools.Add(btnPageSingle)
        Viewer.Toolbar.Tools.Add(btnPageMulti)
        Viewer.Toolbar.Tools.Add(btnPageContinuos)
        Viewer.Toolbar.Tools.Add(New DataDynamics.ActiveReports.Toolbar.Separator())

    End Sub

    '******************************************************
    '*  プレビュー設定を保存
    '*****************************************************
    Private Sub d印刷プレビュー_base_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Zoom is always saved. The page layout is saved as 1×1 when multiple-page mode is off.
        c印刷_個人設定.印刷_プレビュー倍率 = Me.Viewer.ReportViewer.Zoom
        If Me.Viewer.ReportViewer.MultiplePageMode = True Then
            c印刷_個人設定.印刷_プレビュー_複数_列 = Me.Viewer.ReportViewer.MultiplePageCols
            c印刷_個人設定.印刷_プレビュー_複数_行 = Me.Viewer.ReportViewer.MultiplePageRows
        Else
            c印刷_個人設定.印刷_プレビュー_複数_列 = 1
            c印刷_個人設定.印刷_プレビュー_複数_行 = 1
        End If
        If Me.Viewer.ReportViewer.ViewType = DataDynamics.ActiveReports.Viewer.ViewType.Continuous Then
            c印刷_個人設定.印刷_プレビュー_連続ページ = True
        Else
            c印刷_個人設定.印刷_プレビュー_連続ページ = False
        End If
    End Sub


    '*****************************************************
    '*  イベント
    '*****************************************************
    Private Sub Viewer_ToolClick(ByVal sender As Object, ByVal e As DataDynamics.ActiveReports.Toolbar.ToolClickEventArgs) Handles Viewer.ToolClick
        '  ツールバーに追加したツールボタンの処理
        If (e.Tool.Id = 100) Then
            ' Ids 100 and 103 hand the current document to whatever delegate the caller installed.
            If (ExportPdf IsNot Nothing) Then
                ExportPdf.Invoke(Viewer.Document)
            End If
        ElseIf (e.Tool.Id = 103) Then
            If (SendFax IsNot Nothing) Then
                SendFax.Invoke(Viewer.Document)
            End If
        End If
        ' Printing does not run inside the click handler. It runs on the next Timer tick, and
        ' EventId tells TimerEventProcessor which kind of print to do.
        If e.Tool.Id = 101 Then
            EventId = 101
            Me.Timer.Start()
        End If
        If e.Tool.Id = 102 Then
            EventId = 102
            Me.Timer.Start()
        End If
    End Sub

    ''' <summary>
    ''' The default PDF export. It opens in the last folder used and proposes the document name plus
    ''' ".pdf".
    ''' </summary>
    Private Sub ExportPdfFromPreview(document As DataDynamics.ActiveReports.Document.Document)

        Using sf As New SaveFileDialog
            Using pdf As New DataDynamics.ActiveReports.Export.Pdf.PdfExport
                If c印刷_個人設定.印刷_前回PDF格納フォルダ <> "" Then
                    sf.InitialDirectory = c印刷_個人設定.印刷_前回PDF格納フォルダ
                End If

                sf.Filter = "PDFファイル(*.pdf)|*.pdf"
                sf.FileName = m印刷ドキュメント名 + ".pdf"
                If sf.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    ' The folder is recorded before the export, so it is remembered even if the
                    ' export then fails.
                    c印刷_個人設定.印刷_前回PDF格納フォルダ = IO.Path.GetDirectoryName(sf.FileName)
                    Try
                        pdf.Export(document, sf.FileName)
                    Catch ex As Exception
                        MsgBox("PDFファイルの出力に失敗しました" + vbCrLf + vbCrLf + ex.Message)
                    End Try
                End If
            End Using
        End Using


    End Sub

    ''' <summary>
    ''' Has no Handles clause in this class. Unlike ExportPdfFromPreview, it neither starts in nor
    ''' records the last PDF folder, and its Try also covers the dialog.
    ''' </summary>
    Private Sub BtnPDF出力_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Using sf As New SaveFileDialog
        Using pdf As New DataDynamics.ActiveReports.Export.Pdf.PdfExport
            Try
                sf.Filter = "PDFファイル(*.pdf)|*.pdf"
                sf.FileName = m印刷ドキュメント名 + ".pdf"
                If sf.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    pdf.Export(Viewer.Document, sf.FileName)
                End If
            Catch ex As Exception
                MsgBox("PDFファイルの出力に失敗しました" + vbCrLf + vbCrLf + ex.Message)
            End Try
        End Using
        End Using

    End Sub
    ''' <summary>
    ''' Loads a report layout from a chosen RPX file and shows it in place of the current document.
    ''' </summary>
    Private Sub BtnRPX出力_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        '  埋め込みリソース リストを取得する 
        Dim rpt As New DataDynamics.ActiveReports.ActiveReport
        Dim asm As System.Reflection.Assembly = System.Reflection.Assembly.GetExecutingAssembly()
        Dim s() As String = asm.GetManifestResourceNames()
        Dim ofd As New OpenFileDialog
        ofd.Filter = "RPX Files (*.rpx)|*.rpx"
        ofd.DefaultExt = "rpx"

        If ofd.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' The pages of the old document are cleared before the viewer is given the new
            ' report's document.
            Viewer.Document.Pages.Clear()
            Using reader As New System.Xml.XmlTextReader(ofd.FileName)
                rpt.LoadLayout(reader)
            End Using
            ' The document is attached before Run, so the viewer shows the pages that Run
            ' produces.
            Viewer.Document = rpt.Document
            rpt.Run()

        End If

    End Sub

    '*****************************************************
    '*  Value
    '*****************************************************
    Public Sub 帳票セット(ByRef rpt As DataDynamics.ActiveReports.ActiveReport)
        ' The viewer takes the report's Document first, and only then is the report disposed.
        Viewer.Document = rpt.Document
        rpt.Dispose()
    End Sub

    Private Delegate Sub del_帳票セット(ByRef rpt As DataDynamics.ActiveReports.ActiveReport)
    ''' <summary>
    ''' A delegate bound to 帳票セット. Calling Invoke on it runs synchronously on the caller's thread.
    ''' </summary>
    Private 非同期 As New del_帳票セット(AddressOf 帳票セット)

    Public Sub 非同期_帳票セット(ByRef rpt As DataDynamics.ActiveReports.ActiveReport)
        非同期.Invoke(rpt)
    End Sub



    Private Sub d印刷プレビュー_base_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Keeps a 30-pixel margin across and 45 down between the form size and the viewer.
        Me.Viewer.Width = Me.Width - 30
        Me.Viewer.Height = Me.Height - 45
    End Sub

    '**********************************************************
    '*  タイマー
    '*********************************************************
    Private EventId As Integer = 0
    Private Sub TimerEventProcessor(ByVal myObject As Object, ByVal myEventArgs As EventArgs) Handles Timer.Tick
        ' Stopped on the first tick, so one click prints once.
        Me.Timer.Stop()
        Select Case EventId
            Case 101    '  全ページ印刷
                With Viewer.Document
                    .Name = m印刷ドキュメント名
                    ' The copy count comes from the 印刷関連_定義 that the constructor placed in
                    ' c印刷_共通設定.
                    .Printer.PrinterSettings.Copies = c印刷_共通設定.印刷関連_定義.印刷_部数
                    .Print(True, False, False)
                End With
            Case 102    '現ページのみ印刷
                With Viewer
                    Dim doc As New DataDynamics.ActiveReports.Document.Document
                    doc.Name = m印刷ドキュメント名
                    doc.Printer.PrinterSettings.Copies = c印刷_共通設定.印刷関連_定義.印刷_部数
                    ' CurrentPage counts from 1 while Pages counts from 0, so viewing page 3
                    ' copies Pages(2) into a new document that holds only that page.
                    doc.Pages.Add(.Document.Pages(.ReportViewer.CurrentPage - 1))
                    doc.Print(True, False, False)
                End With
        End Select

    End Sub

End Class
End Namespace
