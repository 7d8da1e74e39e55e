' Shows a list of sales-information records in a grid and lets the user save them as CSV or open a
' summary dialog. The caller must set the public fields before the form loads. On load, each
' record is copied into a flat display row and the grid columns are sized and formatted. The
' header labels are filled from the first record. While the dialog is open, resizing keeps the
' grid and panel stretched to the form, and the row headers are painted with 1-based row numbers.
' Both buttons work from the same list the caller passed in.
Option Explicit On

Public Class dlgCSV_データ一覧
    ''' <summary>
    ''' Used only as the year-month passed to the CSV save routine; the header label takes its month
    ''' from the first record instead.
    ''' </summary>
    Public 対象年月 As Integer
    ''' <summary>
    ''' Must be assigned before the form is shown, because Load loops over it and a Nothing list
    ''' would throw there. Button2 hands this same list reference on to the summary dialog.
    ''' </summary>
    Public TMSデータ_CSVリスト As List(Of cデータ_TMS_アップロード用_売上情報データ.cTMS_売上情報データ)

    ''' <summary>
    ''' Start sizes are captured on the first Resize event and later used to keep the right and
    ''' bottom margins constant.
    ''' </summary>
    Private mStartWidth As Integer
    Private mStartViewWidth As Integer
    Private mStartPanelWidth As Integer

    Private mStartHeight As Integer   'Form の初期の高さ
    Private mStartViewHeight As Integer
    Private mStartPanelHeight As Integer

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub dlgCSV_データ一覧_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        'ユーザー補助による引き伸ばし機能でオリジナルサイズよりも小さくならないようにする
        'このForm　1回だけ実行  最後の方で
        Me.MinimumSize = Me.Size

        ' Rows are copied into a separate display class so the grid shows only those properties,
        ' with a scaled unit price.
        Dim DGView用リスト As New List(Of cDataGridView用)
        For Each w In TMSデータ_CSVリスト
            Dim dg As New cDataGridView用
            With dg
                .クラウドID = w.クラウドID
                .FK_利用者 = w.FK_利用者
                .利用者名 = w.利用者名
                .対象年月 = w.対象年月
                .事業所番号 = w.事業所番号
                .FK_事業所 = w.FK_事業所
                .保険者番号 = w.保険者番号
                .被保険者番号 = w.被保険者番号
                .有効 = w.有効フラグ

                .申請区分 = w.申請区分
                .利用者負担段階 = w.利用者負担段階
                .実績状態 = w.実績状態

                .レコード区分 = w.レコード区分
                .サービス種類 = w.サービス種類
                .コード = w.コード
                .名称 = w.名称

                .回数 = w.回数
                .請求単位数 = w.請求単位数
                ' The stored unit price is divided by 100 for display, e.g. 1072 becomes 10.72 and
                ' is shown as "10.72" by the "##0.00" format set below.
                .単位数単価 = w.単位数単価 / 100


                .特定入所者サービス費施設負担額 = w.特定入所者サービス費施設負担額

                .費用総額 = w.費用総額
                .保険請求額 = w.保険請求額
                .公費負担額 = w.公費負担額
                .利用者負担額 = w.利用者負担額
                .公費本人負担額 = w.公費本人負担額
                .限度額超過分金額 = w.限度額超過分金額
                .社福軽減分 = w.社福軽減分
                .制度３軽減分 = w.制度３軽減分
                .利用者分総額 = w.利用者分総額

                .サービス利用日リスト = w.サービス利用日リスト

            End With
            DGView用リスト.Add(dg)
        Next

        '対象年月
        Me.lbl対象年月日.Text = ""
        Me.Label1.Text = "アップロード日時："
        Me.Label2.Text = ""  '実行結果
        ' With an empty list the date and result labels stay blank. Otherwise all values come from
        ' the first record, on the assumption that every row shares the same month.
        If 0 < TMSデータ_CSVリスト.Count Then
            '                                                                  対象年月は各行にあるので判る、３カラム
            '                                                                                          アップロード日時　                          実行結果
            Me.lbl対象年月日.Text = Me.lbl対象年月日.Text & fc.d日付関係.和暦YM(fc.d日付関係.西暦YM_Int2Date月初(fc.ToInt(DGView用リスト(0).対象年月, False)), False) & "分"
            Me.Label1.Text = Me.Label1.Text & fc.d日付関係.和暦YMDHMS(TMSデータ_CSVリスト(0)._pアップロード日時)
            Me.Label2.Text = TMSデータ_CSVリスト(0)._p実行結果
            '失敗なら赤にする
            If 0 < InStr(Me.Label2.Text, "失敗") Then Me.Label2.ForeColor = Color.FromArgb(192, 0, 0)
        End If

        With DataGridView1
            .DataSource = DGView用リスト
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect
            .Columns("クラウドID").Width = 40
            .Columns("FK_利用者").Width = 90
            .Columns("利用者名").Width = 110
            .Columns("対象年月").Width = 85
            .Columns("事業所番号").Width = 90
            .Columns("FK_事業所").Width = 90
            .Columns("保険者番号").Width = 75
            .Columns("被保険者番号").Width = 85
            .Columns("有効").Width = 40
            .Columns("実績状態").Width = 60
            .Columns("申請区分").Width = 90
            .Columns("レコード区分").Width = 124
            .Columns("サービス種類").Width = 68
            .Columns("コード").Width = 58
            .Columns("名称").Width = 130
            .Columns("回数").Width = 55
            .Columns("請求単位数").Width = 92
            .Columns("単位数単価").Width = 70
            .Columns("公費本人負担額").Width = 85
            .Columns("利用者負担額").Width = 104
            .Columns("限度額超過分金額").Width = 77

            ' In a DataGridView, freezing a column also freezes every column to its left, so the
            ' ID and user columns stay visible while scrolling.
            .Columns("利用者名").Frozen = True

            .Columns("単位数単価").DefaultCellStyle.Format = "##0.00"  '表示前の書式指定 「表示形式」
            .Columns("単位数単価").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight


            For Each ColName In {"回数", "請求単位数"}
                .Columns(ColName).DefaultCellStyle.Format = "#,##0"  '表示前の書式指定 「表示形式」
                .Columns(ColName).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            Next
            For Each ColName In {"費用総額", "保険請求額",
               "公費負担額", "利用者負担額",
               "公費本人負担額",
               "限度額超過分金額", "社福軽減分", "制度３軽減分",
               "利用者分総額", "特定入所者サービス費施設負担額"}
                ' The "c" format renders currency using the current culture. It only takes effect
                ' because these properties are Integer.
                .Columns(ColName).DefaultCellStyle.Format = "c"  '表示前の書式指定 「表示形式」
                .Columns(ColName).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .Columns(ColName).DefaultCellStyle.Font = New Font("Times New Roman", 10, FontStyle.Regular)
            Next
            ' This loop runs after the previous one and overrides its font size and width for the
            ' two total columns, so the two loops must stay in this order.
            For Each ColName In {"費用総額", "利用者分総額"}
                .Columns(ColName).DefaultCellStyle.BackColor = Color.AliceBlue
                .Columns(ColName).DefaultCellStyle.Font = New Font("Times New Roman", 13, FontStyle.Regular)
                .Columns(ColName).Width = 120
            Next

            .Columns("サービス利用日リスト").Width = 200

            '行番号の表示
            AddHandler DataGridView1.CellPainting, AddressOf DataGridView1_行番号表示_CellPainting

        End With
    End Sub

    ''' <summary>
    ''' Resize can fire before Load, and a zero width marks that start sizes are not yet recorded.
    ''' Example: form 800, grid 760 gives a 40 margin, so resizing the form to 1000 sets the grid to
    ''' 960.
    ''' </summary>
    Private Sub Form_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        If 0 = mStartWidth Then
            mStartWidth = Me.Width
            mStartViewWidth = DataGridView1.Width
            mStartPanelWidth = Panel13.Width

            mStartHeight = Me.Height
            mStartViewHeight = DataGridView1.Height
            mStartPanelHeight = Panel13.Height
        End If

        'ViewをForm内一杯に設定する
        DataGridView1.Width = Me.Width - (mStartWidth - mStartViewWidth + 0)
        DataGridView1.Height = Me.Height - (mStartHeight - mStartViewHeight + 0)

        Panel13.Width = Me.Width - (mStartWidth - mStartPanelWidth + 0)

    End Sub

    Private Sub DataGridView1_行番号表示_CellPainting(sender As Object, e As System.Windows.Forms.DataGridViewCellPaintingEventArgs)
        '行ヘッダーの場合 e.ColumnIndex=-1
        If e.ColumnIndex < 0 And e.RowIndex >= 0 Then
            'セルを描画する
            e.Paint(e.ClipBounds, DataGridViewPaintParts.All)

            '行番号を描画する範囲を決定する
            Dim r As Rectangle = e.CellBounds
            ' Shrinks the text area by 2 pixels per side so the number does not touch the cell
            ' border.
            Call r.Inflate(-2, -2)

            '行番号を描画する
            TextRenderer.DrawText(e.Graphics, (e.RowIndex + 1).ToString(), e.CellStyle.Font, r, e.CellStyle.ForeColor, TextFormatFlags.Right Or TextFormatFlags.VerticalCenter)

            ' Marks the cell as painted so the grid's default painting does not draw over the
            ' number.
            e.Handled = True

        End If
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        'データをCSVデータ行にする
        Dim CSV行データ_リスト = cデータ_TMS_アップロード用_売上情報データ.f_MakeFrom売上情報データ_リストToCSV行データ_リスト(Me.TMSデータ_CSVリスト)

        c画面_TMS_アップロード.s_SaveCSV_DataToFile(Me.対象年月, CSV行データ_リスト)

    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        With New dlgTMSデータ_集計情報
            .TMSデータ_CSVリスト = Me.TMSデータ_CSVリスト
            .ShowDialog(Me)
            ' Disposed explicitly because a form shown with ShowDialog is not disposed when it
            ' closes.
            .Dispose()
        End With
    End Sub

    ''' <summary>
    ''' One grid row per record. Integer types on the amount columns let the numeric format strings
    ''' apply. 対象年月 is a String here, which is why Load converts it back with fc.ToInt.
    ''' </summary>
    Public Class cDataGridView用
        Public Property クラウドID As String
        Public Property FK_利用者 As String
        Public Property 利用者名 As String
        Public Property 対象年月 As String
        Public Property 事業所番号 As String
        Public Property FK_事業所 As String
        Public Property 保険者番号 As String
        Public Property 被保険者番号 As String
        Public Property 有効 As String

        Public Property 実績状態 As String
        Public Property 申請区分 As String
        Public Property 利用者負担段階 As String


        Public Property レコード区分 As String
        Public Property サービス種類 As Integer
        Public Property コード As String
        Public Property 名称 As String
        Public Property 回数 As Integer   'INT
        Public Property 請求単位数 As Integer  'INT
        Public Property 単位数単価 As Double
        Public Property 特定入所者サービス費施設負担額 As Integer   'INT
        Public Property 費用総額 As Integer   'INT
        Public Property 保険請求額 As Integer   'INT
        Public Property 公費負担額 As Integer   'INT
        Public Property 利用者負担額 As Integer   'INT
        Public Property 公費本人負担額 As Integer   'INT
        Public Property 限度額超過分金額 As Integer   'INT
        Public Property 社福軽減分 As Integer
        Public Property 制度３軽減分 As Integer
        Public Property 利用者分総額 As Integer   'INT

        Public Property サービス利用日リスト As String

    End Class

End Class
