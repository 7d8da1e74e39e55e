' Runs the same preview flow as the margin-adjusting preview class. The constructor builds the
' dialog and hooks the viewer's Load event. Show stores or appends the reports and opens the
' dialog modally, and the Load handler runs each report and merges its pages into one viewer
' document. Nothing here changes margins, so reports keep their own, and the private fields mean
' reports reach the preview only through Show.
Imports DataDynamics

Namespace FcReports
Public Class c印刷プレビューActiveReports_余白設定なし
    Private 帳票リスト As New List(Of ActiveReports.ActiveReport)
    Private dForm_AR As d印刷プレビュー_base
    Private dForm_インジケータ As d印刷インジケータ_base

    Public Sub New(ByVal Landscape As AR_en.印刷_方向, ByVal 印刷ドキュメント名 As String, Optional ByVal 印刷関連_定義 As c印刷関連_定義 = Nothing, Optional ByVal インジケータ表示 As Boolean = False)
        dForm_AR = New d印刷プレビュー_base(Landscape, 印刷ドキュメント名, 印刷関連_定義)
        AddHandler dForm_AR.Viewer.Load, AddressOf d印刷プレビュー_ActiveReports_Load
        If インジケータ表示 Then
            ' Created only when インジケータ表示 is True; otherwise the field stays Nothing and each
            ' レポート_base receives Nothing as its indicator.
            dForm_インジケータ = New d印刷インジケータ_base
            dForm_インジケータ.タイトル更新("帳票を作成中です・・・")
            AddHandler dForm_インジケータ.btnキャンセル.Click, AddressOf btnキャンセル_Click
        End If
    End Sub

    ''' <summary>
    ''' The first report that produces pages becomes the viewer document, and pages of later reports
    ''' are appended in list order, so two reports of 4 and 1 pages preview as 5 pages.
    ''' </summary>
    Private Sub d印刷プレビュー_ActiveReports_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        For Each r As ActiveReports.ActiveReport In Me.帳票リスト
            If TypeOf r Is レポート_base Then
                Dim rp As レポート_base = r
                rp.dFormインジケータ = Me.dForm_インジケータ
                rp.Run()

                If Me.dForm_AR.Viewer.Document.Pages.Count = 0 Then
                    Me.dForm_AR.Viewer.Document = rp.Document
                    Me.dForm_AR.Viewer.ReportViewer.CurrentPage = Me.dForm_AR.Viewer.ReportViewer.CurrentPage

                Else
                    For i = 0 To rp.Document.Pages.Count - 1
                        Me.dForm_AR.Viewer.Document.Pages.Add(rp.Document.Pages.Item(i))
                        Me.dForm_AR.Viewer.ReportViewer.CurrentPage = Me.dForm_AR.Viewer.ReportViewer.CurrentPage
                    Next


                End If
            Else
                r.Run()

                If Me.dForm_AR.Viewer.Document.Pages.Count = 0 Then
                    Me.dForm_AR.Viewer.Document = r.Document
                    Me.dForm_AR.Viewer.ReportViewer.CurrentPage = Me.dForm_AR.Viewer.ReportViewer.CurrentPage
                Else
                    For i = 0 To r.Document.Pages.Count - 1
                        Me.dForm_AR.Viewer.Document.Pages.Add(r.Document.Pages.Item(i))
                        Me.dForm_AR.Viewer.ReportViewer.CurrentPage = Me.dForm_AR.Viewer.ReportViewer.CurrentPage
                    Next
                End If
            End If
        Next
    End Sub

    Private Sub btnキャンセル_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Only sets the flag; stopping report generation depends on code that reads IsPrintCancel.
        IsPrintCancel = True
    End Sub

    Public Sub Show(ByVal 帳票リスト As List(Of ActiveReports.ActiveReport))
        If 帳票リスト.Count = 0 Then
            MsgBox("印刷データはありません。")

        Else
            Me.帳票リスト = 帳票リスト
            Me.dForm_AR.ShowDialog(c印刷_共通設定.印刷関連_定義.印刷_親Form)
        End If
    End Sub
    ''' <summary>
    ''' Appends to the list, so repeated calls on one instance accumulate reports.
    ''' </summary>
    Public Sub Show(ByVal 帳票 As ActiveReports.ActiveReport)
        帳票リスト.Add(帳票)
        Me.dForm_AR.ShowDialog(c印刷_共通設定.印刷関連_定義.印刷_親Form)
    End Sub
End Class
End Namespace
