' Builds a landscape cover sheet for provision-record reports. One group header shows the
' recipient office, the sender's address and comment, and the total sheet count. The recipient
' office is looked up from the first record's insurance card. The detail section prints planned
' and actual units for each record. ReportStart collects the sender-area controls and the space
' under the phone number; the header's Format hides those controls, and BeforePrint shows them
' again and resizes their box. DataInitialize and FetchData keep a running record index, and
' CurrentRecord uses it to pick the list item.
Option Strict On
Option Explicit On

Imports FcReports

Public Class rpt提供票実績報告_送信票
    Inherits DataDynamics.ActiveReports.ActiveReport

#Region "プロパティ"
    ''' <summary>
    ''' DataSource must hold an IList(Of c請求_利用者情報), because the getter's DirectCast throws for any
    ''' other type.
    ''' </summary>
    Public Property DataSourceAsList() As IList(Of c請求_利用者情報)
        Get
            Return DirectCast(Me.DataSource, IList(Of c請求_利用者情報))
        End Get
        Set(ByVal value As IList(Of c請求_利用者情報))
            Me.DataSource = value
        End Set
    End Property

    ''' <summary>
    ''' BeforePrint adds this to the report's own txtPageCount value to get the total sheet count
    ''' shown in the header.
    ''' </summary>
    Public Property 実績報告ページ数 As Integer
    Public Property 送信元事業所情報 As cCashJigyosyo
    Public Property 送信元事業所名 As String
    Public Property 送信元Is施設 As Boolean
    Public Property 送信者名 As String
    Public Property コメント As String
    ''' <summary>
    ''' When False, ReportStart hides the group header, detail and group footer, so only the
    ''' whole-report header prints.
    ''' </summary>
    Public Property 明細出力 As Boolean
#End Region

    Private ReadOnly Property CurrentRecord As c請求_利用者情報
        Get
            Dim l = (DirectCast(Me.DataSource, IList(Of c請求_利用者情報)))
            ' The value of recordIndexHiddenTextBox must be a valid 0-based index into the list,
            ' or the lookup throws.
            Return l(CInt(Me.recordIndexHiddenTextBox.Value))
        End Get
    End Property

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub rpt提供票実績報告_送信票_ReportStart(ByVal sender As Object, ByVal e As EventArgs) Handles Me.ReportStart
        With Me.PageSettings
            ' The sizes are converted from centimetres to inches: 21 cm high by 29.6 cm wide,
            ' which makes the page landscape.
            .PaperHeight = CmToInch(21.0F)
            .PaperWidth = CmToInch(29.6F)
        End With

        c印刷関連.CorrectPrintWidth(Me)

        'コントロールリスト作成
        Dim l As New List(Of DataDynamics.ActiveReports.ARControl)
        l.Add(shp宛て先_送信元)
        ' The box itself goes in first. After it come the visible controls that lie within the
        ' box's vertical span and are not left of lbl送信元.
        For Each c As DataDynamics.ActiveReports.ARControl In Me.GroupHeaderWhole.Controls
            If c.Top < shp宛て先_送信元.Top Then Continue For '送信元より上のコントロール除外
            If c.Top > shp宛て先_送信元.Top + shp宛て先_送信元.Height Then Continue For '送信元より下のコントロール除外
            If c.Left < lbl送信元.Left Then Continue For '送信元より左のコントロール除外
            If Not c.Visible Then Continue For '見えてないコントロール排除
            l.Add(c)
        Next
        ' Next the gap between the bottom of the TEL text and the bottom of the box is stored, so
        ' BeforePrint can restore it after the text moves.
        m送信元Controls = l.ToArray
        '電話以下の余白を覚える
        m送信元電話下余白 = shp宛て先_送信元.Top + shp宛て先_送信元.Height - (txt支援事業所TEL.Top + txt支援事業所TEL.Height)

        If 明細出力 = False Then
            'Viewのみ出力
            Me.GroupHeader.Visible = False
            Me.Detail.Visible = False
            Me.GroupFooter.Visible = False
        End If
    End Sub
    Private Sub rpt提供票実績報告_送信票_DataInitialize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.DataInitialize
        'Sectionに入っていないところから参照できるようにする。
        Me.Fields.Add("$RecordIndex")
        ' This starts at -1 because FetchData adds one before each record, so the first record
        ' gets index 0.
        Me.Fields("$RecordIndex").Value = -1
    End Sub
    Private Sub GroupHeaderWholeHeader_Format(ByVal sender As Object, ByVal e As EventArgs) Handles GroupHeaderWhole.Format
        If mロゴ画像 IsNot Nothing Then Me.picロゴ.Image = mロゴ画像

        ' Only the first record is used to find the recipient office, so an empty list throws
        ' here.
        Dim i請求データ = DataSourceAsList(0)
        Dim cUser = mCashManager.Get利用者情報(i請求データ.FK_利用者)
        Dim m_被保険者証 As cCashHokensyo = cUser.GetHokensyoInf(c印刷_利用提供票_別表.一括印刷_対象年月_YMD, False, "")

        Dim strJigyosyoNo, strJigyosyoNo43_JNO As String

        ' The card's IsYobo flag chooses between 46 and 43. The business number this call returns
        ' is used for the office lookup on the next line.
        mCashManager.Get_サービス事業所情報_JigyosyoNo(CInt(IIf(m_被保険者証.IsYobo, 46, 43)), m_被保険者証.SiteiJigyosyoNo43_Jno, strJigyosyoNo, strJigyosyoNo43_JNO, False, "", "")
        Dim m_事業所 = mCashManager.Get_サービス事業所情報_PK_Key(strJigyosyoNo)

        '送信先
        Me.txt支援事業所名.Text = String.Format("{0} 御中", i請求データ.保険証情報.月末の居宅サービス計画_事業所名)
        Me.txt支援事業所住所.Text = String.Format("〒{0}　{1}{2}{3}{4}", m_事業所.住所_郵便番号, m_事業所.住所_都道府県, m_事業所.住所_市区町村, m_事業所.住所_その他, m_事業所.住所_その他2)
        Me.txt支援事業所TEL.Text = m_事業所.TEL
        Me.txt支援事業所FAX.Text = m_事業所.FAX

        '送信元住所
        Me.txt送信元事業所名.Text = c印刷関連.InsertCrLf(送信元事業所名, 56)
        ' A facility sender takes the company's facility address. Any other sender uses 送信元事業所情報,
        ' and if that is Nothing, the address, TEL and FAX controls keep their design-time text.
        If 送信元Is施設 Then
            With mCashManager.Get自社情報
                Me.txt送信元住所.Text = String.Format("〒{0}　{1}{2}{3}{4}", .施設住所_郵便番号, .施設住所_都道府県, .施設住所_市区町村, .施設住所_その他, .施設住所_その他2)
                Me.txt送信元TEL.Text = .施設_TEL
                Me.txt送信元FAX.Text = .施設_FAX
            End With
        Else
            If 送信元事業所情報 IsNot Nothing Then
                With 送信元事業所情報
                    Me.txt送信元住所.Text = String.Format("〒{0}　{1}{2}{3}{4}", .住所_郵便番号, .住所_都道府県, .住所_市区町村, .住所_その他, .住所_その他2)
                    Me.txt送信元TEL.Text = .TEL
                    Me.txt送信元FAX.Text = .FAX
                End With
            End If
        End If
        Me.txt送付担当.Text = 送信者名

        Me.txtコメント.Text = c印刷関連.InsertCrLf(コメント, 90)

        ' These controls are hidden here and shown again in BeforePrint, so changing one side
        ' needs the matching change on the other.
        For Each c As DataDynamics.ActiveReports.ARControl In Me.m送信元Controls
            c.Visible = False
        Next

    End Sub
    Private m送信元Controls As DataDynamics.ActiveReports.ARControl()
    Private m送信元電話下余白 As Single
    ''' <summary>
    ''' The logo is loaded once per instance, and if it is Nothing the header keeps its design-time
    ''' image.
    ''' </summary>
    Private mロゴ画像 As System.Drawing.Image = dlg日常業務_FAX連絡票_ロゴ設定.Get連絡票ロゴ(Nothing)
    Private Sub GroupHeaderWhole_BeforePrint(ByVal sender As Object, ByVal e As EventArgs) Handles GroupHeaderWhole.BeforePrint
        For Each c As DataDynamics.ActiveReports.ARControl In Me.m送信元Controls
            c.Visible = True
        Next

        ' Example: with the box top at 1.0, a stored gap of 0.3 and the TEL text moved to top 2.8
        ' with height 0.2, the height becomes 2.8+0.2+0.3-1.0 = 2.3.
        Me.shp宛て先_送信元.Height = (Me.txt支援事業所TEL.Top + Me.txt支援事業所TEL.Height + m送信元電話下余白) - Me.shp宛て先_送信元.Top

        'ページ数=m実績報告ページ数+txtPageCount
        Dim nページ数 As Integer
        nページ数 = Me.実績報告ページ数 + CInt(Me.txtPageCount.Value)
        ' Example: 5 report pages plus a count of 1 prints "６枚" in full-width digits.
        Me.txt合計枚数.Text = String.Format("{0}枚", StrConv(nページ数.ToString, VbStrConv.Wide))
        Me.txt合計利用者数.Text = String.Format("（{0}名分）", StrConv(Me.DataSourceAsList.Count.ToString, VbStrConv.Wide))

    End Sub

    Private Sub rpt_提供票_実績報告_カガミ_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles Me.FetchData
        Me.Fields("$RecordIndex").Value = CInt(Me.Fields("$RecordIndex").Value) + 1
    End Sub
    Private Shared Function Getケアマネージャー名(ByVal i請求データ As c請求_利用者情報) As String
        '帳票プレビュー送信票(ダイアログ)で入力されたケアマネ氏名を優先
        If PropRes.DlgPrintケアマネ_氏名 <> "" Then
            Return PropRes.DlgPrintケアマネ_氏名
        End If

        '担当者名称の表示選択
        If i請求データ.提供票実績報告用_担当者名 <> "" Then
            Return i請求データ.提供票実績報告用_担当者名
        End If
        Return i請求データ.ケアマネージャ_氏名
    End Function
    Private Sub Detail_Format(ByVal sender As Object, ByVal e As EventArgs) Handles Detail.Format
        Dim t As String

        Dim i請求データ = CurrentRecord

        ' Only the first six characters of the internal era-format date string are kept.
        Me.txt該当月.Text = fc.d日付関係.__和暦HYYdotMMdotDD_内部用(i請求データ.請求年月_月初).Substring(0, 6)

        Dim strName As String
        strName = m印刷処理.ConvertSecretString(PropIni.PrintOption個人情報印刷抑止, i請求データ.氏名, Nothing)
        ' The honorific is added only to a non-empty name, so a blank result stays blank.
        If strName <> vbNullString Then strName = String.Format("{0} 様", strName)
        Me.txt氏名.Text = strName

        t = Getケアマネージャー名(CurrentRecord)
        If t <> vbNullString Then t = String.Format("{0} 様", t)
        Me.txt担当CM.Text = t

        Me.txt単位数_計画.Value = i請求データ.実績報告送信票印刷用_計画単位数
        ' Example: a plan of 1200 units and an actual of 1150 give "＞", and equal values give "＝".
        If i請求データ.実績報告送信票印刷用_計画単位数 > i請求データ.実績報告送信票印刷用_実績単位数 Then
            Me.txt単位数_差.Text = "＞"
        ElseIf i請求データ.実績報告送信票印刷用_計画単位数 < i請求データ.実績報告送信票印刷用_実績単位数 Then
            Me.txt単位数_差.Text = "＜"
        Else
            Me.txt単位数_差.Text = "＝"
        End If
        Me.txt単位数_実績.Value = i請求データ.実績報告送信票印刷用_実績単位数
    End Sub

    ''' <summary>
    ''' This runs once after all pages are built and passes the finished report to the shared base
    ''' routine.
    ''' </summary>
    Private Sub rpt_提供票_実績報告_カガミ_ReportEnd(ByVal sender As Object, ByVal e As EventArgs) Handles Me.ReportEnd
        レポート_base.Draw体験版Text(Me)
    End Sub

End Class
