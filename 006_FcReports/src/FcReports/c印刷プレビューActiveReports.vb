' Shows one or more ActiveReports reports in a single modal preview dialog and merges their pages
' into one viewer document. An optional progress indicator has a cancel button that sets
' IsPrintCancel. The constructor builds the dialog and hooks the viewer's Load event. A Show
' overload then stores or appends the reports and opens the dialog. The reports are
' margin-adjusted, run and merged only when the viewer loads, so the report list must be filled
' before the dialog is shown.
Imports DataDynamics

Namespace FcReports
Public Class c印刷プレビューActiveReports
    Public 帳票リスト As New List(Of ActiveReports.ActiveReport)
    Public dForm_AR As d印刷プレビュー_base
    Public dForm_インジケータ As d印刷インジケータ_base
    Public m印刷関連_定義 As c印刷関連_定義

    Sub New(ByVal Landscape As AR_en.印刷_方向, ByVal 印刷ドキュメント名 As String, Optional ByVal 印刷関連_定義 As c印刷関連_定義 = Nothing, Optional ByVal インジケータ表示 As Boolean = False)
        dForm_AR = New d印刷プレビュー_base(Landscape, 印刷ドキュメント名, 印刷関連_定義)
        m印刷関連_定義 = 印刷関連_定義
        ' Reports are not run here; they run in the Load handler once ShowDialog displays the
        ' viewer.
        AddHandler dForm_AR.Viewer.Load, AddressOf d印刷プレビュー_ActiveReports_Load
        If インジケータ表示 Then
            dForm_インジケータ = New d印刷インジケータ_base
            dForm_インジケータ.タイトル更新("帳票を作成中です・・・")
            AddHandler dForm_インジケータ.btnキャンセル.Click, AddressOf btnキャンセル_Click
        End If
    End Sub

    Dim sw As New Stopwatch
    ''' <summary>
    ''' Runs each report in list order after setting its margins from m印刷関連_定義. While the viewer
    ''' holds no pages, a report's document replaces the viewer document; after that its pages are
    ''' appended, so reports of 3 and 2 pages give a 5-page preview in that order. A report that
    ''' yields no pages leaves the viewer empty, so the next report replaces the document.
    ''' </summary>
    Private Sub d印刷プレビュー_ActiveReports_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        For Each r As ActiveReports.ActiveReport In Me.帳票リスト
            c印刷関連.AdjustMargins(r, m印刷関連_定義)

            ' レポート_base reports get the indicator form, which is Nothing when インジケータ表示 was False.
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
        IsPrintCancel = True
    End Sub

    Public Sub Show(ByVal 帳票リスト As List(Of ActiveReports.ActiveReport))
        ' An empty list shows a message and never opens the dialog.
        If 帳票リスト.Count = 0 Then
            MsgBox("印刷データはありません。")

        Else
            Me.帳票リスト = 帳票リスト

            If Me.dForm_AR.ShowDialog(c印刷_共通設定.印刷関連_定義.印刷_親Form) = Windows.Forms.DialogResult.OK Then
            End If

        End If
    End Sub
    ''' <summary>
    ''' Appends to the existing list rather than replacing it, so reports added by earlier calls are
    ''' shown again.
    ''' </summary>
    Public Sub Show(ByVal 帳票 As ActiveReports.ActiveReport)
        帳票リスト.Add(帳票)
        If Me.dForm_AR.ShowDialog(c印刷_共通設定.印刷関連_定義.印刷_親Form) = Windows.Forms.DialogResult.OK Then
        End If
    End Sub
End Class
End Namespace
