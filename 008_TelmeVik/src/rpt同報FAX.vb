' Builds a broadcast FAX cover-sheet report from a data source that holds a list of cCashJigyosyo
' records. The caller sets the public sender, title and comment properties before the report runs.
' DataInitialize adds a RecordIndex field starting at -1, and each FetchData advances it.
' CurrentRecord reads an index from a hidden textbox and returns that list item, which the group
' header and detail use. The group header fills in the recipient and sender blocks, BeforePrint
' writes the page count, the footer repeats the sender name, and ReportEnd runs a final drawing
' step.
Imports FcReports
Imports TelmeVik.DataModel

Imports System.Collections.Generic
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document
Imports TelmeVik.dlg日常業務設定


''' <summary>
''' FAXを収めた封筒
''' </summary>
''' <remarks></remarks>
Partial Public Class rpt同報FAX
    Inherits DataDynamics.ActiveReports.ActiveReport

#Region "各フィールドへの短縮名アクセス"
    Private ReadOnly Property DataSourceAsList() As IList(Of cCashJigyosyo)
        Get
            Return DataSource
        End Get
    End Property
#End Region


    ''' <summary>
    ''' These properties are read during formatting, so they must be set before the report starts
    ''' running.
    ''' </summary>
    Public Property 送信元事業所情報 As cCashJigyosyo
    Public Property 送信元事業所名 As String
    Public Property 送信元Is施設 As Boolean
    Public Property 送信者名 As String
    Public Property タイトル As String
    Public Property コメント As String

    Private ReadOnly Property CurrentRecord() As cCashJigyosyo
        Get
            With DirectCast(DataSource, IList(Of cCashJigyosyo))
                ' DataSource must be an IList(Of cCashJigyosyo), and the textbox value must
                ' convert to an in-range index, or the cast or Item call throws.
                Dim ix As Integer = CInt(recordIndexHiddenTextBox.Value)
                Return .Item(ix)
            End With
        End Get
    End Property

    ''' <summary>
    ''' The logo is loaded once per report instance; when it is Nothing, picロゴ keeps its designer
    ''' image.
    ''' </summary>
    Private mロゴ画像 As Image = dlg日常業務_FAX連絡票_ロゴ設定.Get連絡票ロゴ(Nothing)
    ''' <summary>
    ''' The date is captured once at construction, so every page shows the same send date.
    ''' </summary>
    Private ReadOnly 送信日付 As Date = Now

    Public Sub New()
        MyBase.New()

        '
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        '
        InitializeComponent()

        '
        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        '
    End Sub

    Private Sub rpt同報FAX_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart

    End Sub

    Private Sub rpt同報FAX_DataInitialize(sender As Object, e As System.EventArgs) Handles Me.DataInitialize

        Me.Fields.Add("RecordIndex")

        ' Starting at -1 means the first FetchData increment gives 0, the first list index; after
        ' the third fetch the value is 2.
        Me.Fields("RecordIndex").Value = -1

    End Sub

    Private Sub rpt同報FAX_FetchData(sender As Object, eArgs As FetchEventArgs) Handles Me.FetchData

        ' The field value is an Object, so it is converted with CInt before adding one.
        Me.Fields("RecordIndex").Value = CInt(Me.Fields("RecordIndex").Value) + 1


    End Sub

    Private Sub 送信先GroupHeader_Format(sender As Object, e As EventArgs) Handles 送信先GroupHeader.Format

        Dim 対象 = CurrentRecord

        送信先GroupHeader.AddBookmark(String.Format("支援事業所\{0}", 対象.PK_サービス事業者))

        lblレポートタイトル.Text = String.Format("■{0}", タイトル)

        If mロゴ画像 IsNot Nothing Then
            picロゴ.Image = mロゴ画像
        End If

        '-----------------------------------------------


        txt送信先事業所名.Text = c印刷関連.InsertCrLf(String.Format("{0} 御中", 対象.名称), 48)
        txt送信先事業所TEL.Text = 対象.TEL
        txt送信先事業所FAX.Text = 対象.FAX

        '--------------------------------------------
        txt送信元事業所名.Text = c印刷関連.InsertCrLf(送信元事業所名, 50)

        ' Facility details come from the company's own info; otherwise they come from 送信元事業所情報,
        ' and when that is Nothing all fields are blanked except the "〒" mark.
        If 送信元Is施設 Then
            With mCashManager.Get自社情報()
                txt送信元郵便番号.Text = String.Format("〒{0}", .施設住所_郵便番号)
                txt送信元住所.Text = String.Format("{0}{1}{2}{3}", .施設住所_都道府県, .施設住所_市区町村, .施設住所_その他, .施設住所_その他2)
                txt送信元TEL.Text = .施設_TEL
                txt送信元FAX.Text = .施設_FAX
            End With
        Else
            If 送信元事業所情報 Is Nothing Then
                With 送信元事業所情報
                    txt送信元郵便番号.Text = "〒"
                    txt送信元住所.Text = ""
                    txt送信元TEL.Text = ""
                    txt送信元FAX.Text = ""
                End With
            Else
                With 送信元事業所情報
                    txt送信元郵便番号.Text = String.Format("〒{0}", .住所_郵便番号)
                    txt送信元住所.Text = String.Format("{0}{1}{2}{3}", .住所_都道府県, .住所_市区町村, .住所_その他, .住所_その他2)
                    txt送信元TEL.Text = .TEL
                    txt送信元FAX.Text = .FAX
                End With
            End If
        End If


        txt送付担当.Text = 送信者名


        txt送信日付.Value = 送信日付

    End Sub

    Private Sub 送信先GroupHeader_BeforePrint(sender As Object, e As EventArgs) Handles 送信先GroupHeader.BeforePrint

        ' The group page count is converted to full-width digits, so 3 becomes "３枚（本状含む）".
        txt送信枚数.Text = String.Format("{0}枚（本状含む）",
                                     StrConv(txtGroupPageCount.Value.ToString(), VbStrConv.Wide, 0))

    End Sub

    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format

        Dim 対象 = CurrentRecord

        '---------------------------------------------
        txtコメント.Text = c印刷関連.InsertCrLf(コメント, 80)

    End Sub

    Private Sub PageFooter_Format(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PageFooter.Format

        ' The sender name is written into the footer each time a page footer is formatted.
        txtフッタ左.Text = c印刷関連.InsertCrLf(送信元事業所名, 50)

    End Sub

    ''' <summary>
    ''' This runs after all pages are generated and passes the whole report to Draw体験版Text.
    ''' </summary>
    Private Sub rpt同報FAX_ReportEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportEnd

        レポート_base.Draw体験版Text(Me)
    End Sub

End Class
