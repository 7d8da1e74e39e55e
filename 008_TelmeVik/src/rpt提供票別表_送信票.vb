' Builds a landscape cover sheet for a provider office that lists each user's planned, billed and
' excess units. ReportStart fixes the paper size, gathers the sender-box controls and hides the
' detail sections when details are off. DataInitialize and FetchData keep a record index that
' Detail_Format reads through CurrentRecord. The whole-report header fills in both addresses in
' Format, then BeforePrint re-shows the sender-box controls, stretches the box and counts the
' total sheets. All public properties must be set before the report runs.
Imports FcReports
Imports DataDynamics.ActiveReports.Document
Imports DD = DataDynamics.ActiveReports

Public Class rpt提供票別表_送信票
#Region "プロパティ変数"
    ''' <summary>
    ''' The getter casts DataSource, so DataSource must hold this list type. The header reads
    ''' element 0, so it expects at least one record.
    ''' </summary>
    Public Property DataSourceAsList As IList(Of c請求_利用者情報)
        Get
            Return CType(Me.DataSource, IList(Of c請求_利用者情報))
        End Get
        Set(value As IList(Of c請求_利用者情報))
            Me.DataSource = value
        End Set
    End Property

    ''' <summary>
    ''' This and 別表ページ数 are added to the report's own page count to give the total sheets printed in
    ''' the header.
    ''' </summary>
    Public Property 本表ページ数 As Integer
    Public Property 別表ページ数 As Integer
    ''' <summary>
    ''' 送信元は事業所の場合にセットする。施設の場合はNothing
    ''' </summary>
    ''' <remarks></remarks>
    Public Property 送信元事業所情報 As cCashJigyosyo
    ''' <summary>
    ''' True=施設、False=事業所
    ''' </summary>
    ''' <remarks></remarks>
    Public Property 送信元Is施設 As Boolean
    Public Property 送信元事業所名 As String

    Public Property 送信者名 As String
    Public Property 提供事業所PK As String
    Public Property 提供事業所名 As String
    Public Property コメント As String
    ''' <summary>
    ''' When False, ReportStart hides GroupHeader, Detail and GroupFooter, so only the cover header
    ''' prints.
    ''' </summary>
    Public Property 明細出力 As Boolean
#End Region

#Region "プライベート変数"
    ''' <summary>
    ''' 送信元のコントロールのリスト
    ''' </summary>
    ''' <remarks></remarks>
    Private m送信元Controls() As DD.ARControl
    ''' <summary>
    ''' 送信先ボックスの高さを、送信元が改行されたとき、それに合わせて伸ばすための元の送信先ボックスの電話番号の下から領域下端までの余白
    ''' </summary>
    ''' <remarks></remarks>
    Private m送信元電話下余白 As Single
    ''' <summary>
    ''' Loaded in the constructor. If it is Nothing, picロゴ keeps whatever image the designer gave
    ''' it.
    ''' </summary>
    Private mロゴ画像 As System.Drawing.Image
#End Region
    Private ReadOnly Property CurrentRecord As c請求_利用者情報
        Get
            ' The index starts at -1 in DataInitialize and FetchData adds 1 per record, so the
            ' first record is index 0.
            Dim index As Integer = CInt(recordIndexHiddenTextBox.Value)
            Return DataSourceAsList(index)
        End Get
    End Property

    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        mロゴ画像 = dlg日常業務_FAX連絡票_ロゴ設定.Get連絡票ロゴ(Nothing)
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

    End Sub

    Private Sub rpt提供票別表_送信票_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
#Region "用紙の設定"
        'A4固定
        With Me.PageSettings
            ' 21 cm high and 29.6 cm wide gives A4 landscape.
            .PaperHeight = CmToInch(21)
            .PaperWidth = CmToInch(29.6F)
        End With
        c印刷関連.CorrectPrintWidth(Me)
#End Region

        ''---------------------------------------------------------------------
        '' 送信元のコントロールの開発担当主導での移動に備えて歪なコードだけど、動的にコントロールを選択します
        '' 上下にコントロールが実際に移動してもコードの修正をしなくても済むと思ったら許してください
        '' -----------------------------------------------------------------
        'また、もともとの送信先ボックスの電話番号より下の余白を算出するか
        '送信先ボックスの高さを、送信元が改行されたとき、それに合わせて伸ばすための処理
        Dim l送信元Controls As New List(Of DD.ARControl)
        '送信先ボックスは移動対象
        l送信元Controls.Add(shp宛て先_送信元)
        '送信先ボックス内のコントロールで、左上の開始部分がこのtopとleftの間にあればshp宛て先_送信元のコントロールと判断する
        For Each c As DD.ARControl In Me.GroupHeaderWhole.Controls
            ' A control joins the sender group when its top lies inside the box's vertical span
            ' (for example, box top 1.0 and height 1.5 accepts tops from 1.0 to 2.5) and its left
            ' edge is at or right of lbl送信元.
            If c.Top < shp宛て先_送信元.Top Then Continue For
            If c.Top > shp宛て先_送信元.Top + shp宛て先_送信元.Height Then Continue For
            If c.Left < lbl送信元.Left Then Continue For
            ' Controls already hidden at design time are left out, so the show/hide loops never
            ' touch them.
            If c.Visible = False Then Continue For
            l送信元Controls.Add(c)
        Next
        Me.m送信元Controls = l送信元Controls.ToArray
        ' Saves the gap from the phone field's bottom to the box's bottom. For example, box top
        ' 1.0, height 2.0 and TEL bottom 2.5 give 0.5.
        m送信元電話下余白 = shp宛て先_送信元.Top + shp宛て先_送信元.Height - (txt提供事業所TEL.Top + txt提供事業所TEL.Height)

        If 明細出力 = False Then
            GroupHeader.Visible = False
            Detail.Visible = False
            GroupFooter.Visible = False
        End If
    End Sub
    Private Sub rpt提供票別表_送信票_DataInitialize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.DataInitialize
        ' Starts at -1 so the first FetchData moves it to 0.
        Me.Fields.Add("$RecordIndex")
        Me.Fields("$RecordIndex").Value = -1
    End Sub
    Private Sub GroupHeaderWholeHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles GroupHeaderWhole.Format
        If mロゴ画像 IsNot Nothing Then picロゴ.Image = mロゴ画像
        Dim i請求データ = Me.DataSourceAsList(0)

        '事業所の宛先と送信元を設定---------------------------------------
        Dim j = mCashManager.Get_サービス事業所情報_PK_Key(提供事業所PK)
        txt提供事業所名.Text = String.Format("{0} 御中", 提供事業所名)
        txt提供事業所住所.Text = String.Format("〒{0}　{1}{2}{3}{4}",
                    j.住所_郵便番号,
                    j.住所_都道府県,
                    j.住所_市区町村,
                    j.住所_その他,
                    j.住所_その他2
                    )
        txt提供事業所TEL.Text = j.TEL
        txt提供事業所FAX.Text = j.FAX

        ' Inserts line breaks at width 56, so a long sender name can take several lines.
        txt送信元事業所名.Text = c印刷関連.InsertCrLf(送信元事業所名, 56)
        If 送信元Is施設 Then
            Dim k = mCashManager.Get自社情報()
            txt送信元住所.Text = String.Format("〒{0}　{1}{2}{3}{4}",
                    k.施設住所_郵便番号,
                    k.施設住所_都道府県,
                    k.施設住所_市区町村,
                    k.施設住所_その他,
                    k.施設住所_その他2
                    )
            txt送信元TEL.Text = k.施設_TEL
            txt送信元FAX.Text = k.施設_FAX
        Else
            ' If the sender is not the facility and no office info is set, the address, TEL and
            ' FAX keep their designed contents.
            If 送信元事業所情報 IsNot Nothing Then
                Dim h = 送信元事業所情報
                txt送信元住所.Text = String.Format("〒{0}　{1}{2}{3}{4}",
                        h.住所_郵便番号,
                        h.住所_都道府県,
                        h.住所_市区町村,
                        h.住所_その他,
                        h.住所_その他2
                        )
                txt送信元TEL.Text = h.TEL
                txt送信元FAX.Text = h.FAX
            End If
        End If

        txt送付担当.Text = 送信者名

        txtコメント.Text = c印刷関連.InsertCrLf(コメント, 90)
        '-------------------------------------------------------------------
        For Each c As DD.ARControl In m送信元Controls
            ' Hidden here and made visible again in BeforePrint. The two loops must stay paired or
            ' the sender block will not print.
            c.Visible = False
        Next
    End Sub
    Private Sub GroupHeaderWhole_BeforePrint(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupHeaderWhole.BeforePrint
        For Each c As DD.ARControl In m送信元Controls
            c.Visible = True
        Next
        ' Rebuilds the height from the phone field's current bottom plus the saved gap. For
        ' example, TEL bottom 2.8, gap 0.5 and top 1.0 give height 2.3.
        shp宛て先_送信元.Height = txt提供事業所TEL.Top + txt提供事業所TEL.Height + m送信元電話下余白 - shp宛て先_送信元.Top
        '実際合計は本表ページ数＋別表ページ。そのためtxtPageCount.Valueの表現は正確でない
        Dim i合計ページ As Integer = CInt(Me.txtPageCount.Value) + 本表ページ数 + 別表ページ数
        txt合計枚数.Text = String.Format("{0}枚", StrConv(i合計ページ.ToString, VbStrConv.Wide))
        txt合計利用者数.Text = String.Format("（{0}名分）", StrConv(DataSourceAsList.Count.ToString, VbStrConv.Wide))
    End Sub
    Private Sub rpt提供票別表_カガミ_FetchData(ByVal sender As Object, ByVal eArgs As DD.ActiveReport.FetchEventArgs) Handles Me.FetchData
        ' Runs once per fetched record, which advances the index that CurrentRecord uses.
        Me.Fields("$RecordIndex").Value = CInt(Me.Fields("$RecordIndex").Value) + 1

    End Sub
    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format
        Dim i請求データ As c請求_利用者情報 = CurrentRecord
        ' Keeps only the first six characters of the formatted era date.
        txt該当月.Text = fc.d日付関係.__和暦HYYdotMMdotDD_内部用(i請求データ.請求年月_月初).Substring(0, 6)

        ' Whether the name is masked depends on PrintOption個人情報印刷抑止. "様" is added only when the
        ' result is not empty.
        Dim sKyotakuName As String = m印刷処理.ConvertSecretString(PropIni.PrintOption個人情報印刷抑止, i請求データ.氏名, 0)
        If String.IsNullOrEmpty(sKyotakuName) = False Then sKyotakuName = String.Format("{0} 様", sKyotakuName)
        txt氏名.Text = sKyotakuName
        Dim ケアマネージャー名 As String = Getケアマネージャー名(CurrentRecord)
        txt担当CM.Text = ケアマネージャー名


        ' The office number is looked up again for every detail row and selects which unit totals
        ' are read below.
        Dim sJigyosyoNo As String = mCashManager.Get_サービス事業所情報_PK_Key(提供事業所PK).事業所番号
        Try
            Me.txt単位数_予定分.Value = i請求データ.提供票別表送信票印刷用_予定単位数By事業所番号(sJigyosyoNo)
            Me.txt単位数_国保請求.Value = i請求データ.提供票別表送信票印刷用_国保請求単位数By事業所番号(sJigyosyoNo)
            Me.txt単位数_超過分.Value = i請求データ.提供票別表送信票印刷用_超過単位数By事業所番号(sJigyosyoNo)
        Catch ex As Exception
            ' Shows the message in debug builds, then rethrows so the report still fails.
            Debug.Fail(ex.Message)
            Throw
        End Try
    End Sub

    Private Sub rpt_提供票_実績報告_カガミ_ReportEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportEnd
        レポート_base.Draw体験版Text(Me)
    End Sub

    ''' <summary>
    ''' Priority: the print-dialog name, then 提供票実績報告用_担当者名, then ケアマネージャ_氏名. An empty string counts
    ''' as not set.
    ''' </summary>
    Private Shared Function Getケアマネージャー名(ByVal i請求データ As c請求_利用者情報) As String
        If PropRes.DlgPrintケアマネ_氏名 <> "" Then
            Return PropRes.DlgPrintケアマネ_氏名
        End If
        If i請求データ.提供票実績報告用_担当者名 <> "" Then
            Return i請求データ.提供票実績報告用_担当者名
        End If
        Return i請求データ.ケアマネージャ_氏名
    End Function
End Class
