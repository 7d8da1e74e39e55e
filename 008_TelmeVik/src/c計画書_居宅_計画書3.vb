''' <summary>
''' Weekly service plan (居宅サービス計画書 第３表) of the plan chosen in the plan list: the plan's
''' weekly services drawn on a Monday-to-Sunday, 0-24 o'clock grid, the main daily activities (48
''' half-hour lines) and the services outside the weekly pattern. The weekly services are copied from
''' the client's latest weekly schedule (予定管理) and edited one by one in the weekly-plan service
''' popup. c計画書_予防_計画書3 shows the preventive plan by its own tables.
''' </summary>
Public Class c計画書_居宅_計画書3
    Inherits Abstract画面_基本_計画書関連

    ''' <summary>
    ''' Created in New and handed to Run before the form is loaded. Every event handler below reads
    ''' its controls through this field.
    ''' </summary>
    WithEvents クライアントForm As f計画書_計画書3
    Private mData As cデータ_計画書_計画書3
    ''' <summary>
    ''' Read once from MyPageButton in New, placed on the form and listed as a control to ignore.
    ''' Each later read of MyPageButton would give a new button that is not on the form.
    ''' </summary>
    Private mPageButton As Control
    ''' <summary>Plan number of each listed plan by its plan key, for the weekly record a plan gets first.</summary>
    Private m計画書番号 As New Dictionary(Of String, Integer)

    ''' <summary>
    ''' The order sets the grid column: 月曜日 is column 0 and 日曜日 is column 6. 描画位置 finds a service's
    ''' column with Array.IndexOf, so 対象_曜日 must equal one of these strings exactly. The grid header
    ''' shows only the first character of each name.
    ''' </summary>
    Private Shared ReadOnly 曜日名() As String = {"月曜日", "火曜日", "水曜日", "木曜日", "金曜日", "土曜日", "日曜日"}

    Public Overridable ReadOnly Property MyPageButton() As System.Windows.Forms.Control
        Get
            Return New My居宅_計画書PageButton
        End Get
    End Property
    ''' <summary>
    ''' Overridable table names. New reads TBL_計画書３ and TBL_計画書_週間 while building mData, so an
    ''' override changes which tables the screen loads and saves.
    ''' </summary>
    Public Overridable ReadOnly Property TBL_計画書１() As String
        Get
            Return "T_サービス計画_居宅_計画書1"
        End Get
    End Property
    Public Overridable ReadOnly Property TBL_計画書_週間() As String
        Get
            Return "T_サービス計画_居宅_週間計画表_02スケジュール"
        End Get
    End Property
    Public Overridable ReadOnly Property TBL_計画書３() As String
        Get
            Return "T_サービス計画_居宅_週間計画表_01基本"
        End Get
    End Property

    Sub New()
        ' Filter template with a {0} slot that takes a plan key (FK_計画_基準).
        mFindKey = "[FK_計画_基準] = '{0}'"
        クライアントForm = New f計画書_計画書3
        mPageButton = MyPageButton
        ' Fixed position on the form. BringToFront keeps the button above the designer controls
        ' that share this area.
        mPageButton.Location = New Point(18, 103)
        クライアントForm.Controls.Add(mPageButton)
        mPageButton.BringToFront()
        ReDim m無視するコントロール(0)
        m無視するコントロール(0) = mPageButton
        ' The basic weekly record and its schedule rows are read from two tables, so both names go
        ' to the data object.
        mData = New cデータ_計画書_計画書3(TBL_計画書３, TBL_計画書_週間)
        AddHandler_Sub()
        ' The same Run setup as the other plan screens: it makes the form usable by Run before its
        ' Load runs.
        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True
        Dim items As List(Of cItemData) = Me.CreateControlList
        mBrivariaModule.SetContextMenu(TBL_計画書３, items, "")
    End Sub

    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub
    Public Overrides ReadOnly Property 画面_クライアントForm As System.Windows.Forms.Form
        Get
            Return クライアントForm
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_利用者パネル As My利用者パネル
        Get
            Return クライアントForm.My利用者パネル1
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_DataSelectList As System.Windows.Forms.ComboBox
        Get
            Return クライアントForm.cmb計画作成日
        End Get
    End Property
    Public Overrides ReadOnly Property PropData As cデータ_基本
        Get
            Return mData
        End Get
    End Property

    Public Overrides Sub AddHandler_Sub()
        MyBase.AddHandler_Sub()
        With クライアントForm
            AddHandler .txt主な日常生活上の活動.TextChanged, AddressOf Me.Event_値変更
            AddHandler .txt週単位以外のサービス.TextChanged, AddressOf Me.Event_値変更
            AddHandler .btn週間スケジュールから複写.Click, AddressOf クライアントForm_btn複写Click
            AddHandler .pic週間.Paint, AddressOf クライアントForm_pic週間Paint
            AddHandler .pic週間.MouseClick, AddressOf クライアントForm_pic週間MouseClick
        End With
    End Sub

    ''' <summary>Lists the client's plans (sheet 1), highest plan number first, keyed by the plan key.</summary>
    Public Overrides Sub InvokeMakeList(Optional ByVal findStr As String = "", Optional ByVal key1 As String = "", Optional ByVal key2 As String = "", Optional ByVal key3 As String = "", Optional ByVal key4 As String = "", Optional ByVal orderStr As String = "")
        Dim find利用者 As String = "[FK_利用者] = @利用者"
        ' The parameter is set before MakeList runs, because find利用者 only names @利用者 and MakeList
        ' reads its value from AdoObj_Seq.
        fc.AdoObj_Seq.パラメータ("@利用者", mFirstCare_共通情報.Selected利用者Key)    'MakeList reads through AdoObj_Seq
        ' Both plan kinds come from the same table. Is予防 only decides which row class they are
        ' read into, and InvokeMakeListData picks its fields by that class.
        If mData.Is予防 Then
            mViewList = cデータ_基本.MakeList(Of cデータ_予防計画書_基本情報1)(TBL_計画書１, find利用者, "[計画書番号] desc", "")
        Else
            mViewList = cデータ_基本.MakeList(Of cデータ_計画書_計画書1)(TBL_計画書１, find利用者, "[計画書番号] desc", "")
        End If
        ' InvokeMakeListData refills m計画書番号. Clearing it first keeps keys of a previously selected
        ' client out of the map.
        m計画書番号.Clear()
        MyBase.InvokeMakeList()
    End Sub

    Public Overrides Function InvokeMakeListData(ByVal d As cデータ_基本) As cComboData
        Dim key As String, no As Integer, 日付 As Date
        If TypeOf d Is cデータ_予防計画書_基本情報1 Then
            With CType(d, cデータ_予防計画書_基本情報1)
                ' Preventive rows are keyed by PK_計画_基準 and dated by 計画基準日. Care rows use FK_計画_基準
                ' and S計画変更日.
                key = CStr(.PK_計画_基準) : no = .計画書番号 : 日付 = .計画基準日
            End With
        Else
            With CType(d, cデータ_計画書_計画書1)
                key = CStr(.FK_計画_基準) : no = .計画書番号 : 日付 = .S計画変更日
            End With
        End If
        ' A repeated key overwrites the earlier number. InvokeLoadData later reads the number back
        ' by the selected item's key.
        m計画書番号(key) = no
        ' "0#" pads to two digits: plan 3 shows as "03 " followed by the era date, and plan 12
        ' shows as "12 ".
        Return New cComboData(Format(no, "0#") & " " & fc.d日付関係.和暦YMD(日付, False), key)
    End Function

    Public Overrides Sub InvokeLoadData(Optional ByVal findStr As String = "")
        ' A plan without a weekly record gets one at once (cデータ_計画書_計画書3.LoadData), under this number.
        Dim sel As cComboData = TryCast(画面_DataSelectList.SelectedItem, cComboData)
        ' Reset so that with no selection, or a key not in the map, the number is 0 and never the
        ' previous plan's.
        mData.計画書番号 = 0
        If sel IsNot Nothing AndAlso m計画書番号.ContainsKey(sel.内部キー) Then mData.計画書番号 = m計画書番号(sel.内部キー)
        mData.LoadData("", findStr, "")
    End Sub

    Public Overrides Sub InvokeData2Screen()
        MyBase.InvokeData2Screen()
        With クライアントForm
            ' Split on vbCr reverses the String.Join in InvokeScreen2Data, one textbox line per
            ' stored line.
            .txt主な日常生活上の活動.Lines = Split(fc.s文字関係.Null2String(mData.主な日常生活上の活動), vbCr)
            .txt週単位以外のサービス.Text = fc.s文字関係.Null2String(mData.週単位以外のサービス)
            ' The grid is drawn by the Paint handler from the Shared 計画書_週間リスト, so invalidating is
            ' enough to show the loaded services.
            .pic週間.Invalidate()
        End With
    End Sub

    Public Overrides Function InvokeScreen2Data() As Boolean
        If MyBase.InvokeScreen2Data() Then
            With クライアントForm
                ' Kept as 48 lines joined by vbCr, two for each hour row of the printed grid.
                Dim lines() As String = fc.s文字関係.RedimPreserve(.txt主な日常生活上の活動.Lines, 48 - 1)
                ' After padding or cutting to 48 lines, each line is joined with vbCr, so the
                ' stored text holds 47 separators even when most lines are empty.
                mData.主な日常生活上の活動 = String.Join(vbCr, Array.ConvertAll(lines, Function(s) fc.s文字関係.Null2String(s)))
                mData.週単位以外のサービス = .txt週単位以外のサービス.Text
            End With
            Return True
        End If
        Return False
    End Function

    Public Overrides Function InvokeClearData() As Boolean
        With クライアントForm
            .txt主な日常生活上の活動.Text = ""
            .txt週単位以外のサービス.Text = ""
        End With
        ' 計画書_週間リスト is Shared. It gets an empty list rather than Nothing, because the copy handler
        ' reads its Count without checking for Nothing.
        cデータ_計画書_計画書3.計画書_週間リスト = New List(Of c週間DB_計画書)
        クライアントForm.pic週間.Invalidate()
        Return MyBase.InvokeClearData()
    End Function

    Public Overrides Sub InvokeEnabledControls(ByRef itemList As System.Collections.Generic.List(Of cItemData), ByVal isEnabled As Boolean)
        MyBase.InvokeEnabledControls(itemList, isEnabled)
        With クライアントForm
            .btn印刷.Enabled = isEnabled
            .btn週間スケジュールから複写.Enabled = isEnabled
            ' The Enabled state of txt週単位以外のサービス also gates grid clicks in
            ' クライアントForm_pic週間MouseClick, so services can be opened only while editing is enabled.
            .txt主な日常生活上の活動.Enabled = isEnabled
            .txt週単位以外のサービス.Enabled = isEnabled
        End With
    End Sub

    ''' <summary>
    ''' Replaces the plan's weekly services with the client's latest weekly schedule (loaded with the
    ''' plan), keeping the preventive or the care services as the plan is.
    ''' </summary>
    Private Sub クライアントForm_btn複写Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If 画面_DataSelectList.SelectedItem Is Nothing Then
            MsgBox("計画書が選択されていません。")
            Exit Sub
        End If
        Dim プラン As List(Of c週間DB_データ) = cデータ_計画書_計画書3.プラン_週間リスト
        If プラン Is Nothing OrElse プラン.Count = 0 Then
            MsgBox("複写できる週間スケジュールがありません。")
            Exit Sub
        End If
        ' AndAlso asks for confirmation only when the plan already shows services. An empty plan
        ' is filled without a prompt.
        If 0 < cデータ_計画書_計画書3.計画書_週間リスト.Count AndAlso _
           MsgBox("表示中の週間サービスを、最新の週間スケジュールで置き換えます。よろしいですか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            Exit Sub
        End If
        ' Builds the plan's services from the schedule into the Shared 計画書_週間リスト, for this plan
        ' key and kind (preventive or care).
        c週間DB_計画書.プラン週間から計画書スケジュールを作成(mData.FK_計画_基準, mData.Is予防, プラン, cデータ_計画書_計画書3.計画書_週間リスト)
        ' The grid is not a bound control, so the change flag is raised by hand before the
        ' repaint.
        Event_値変更(sender, e)
        クライアントForm.pic週間.Invalidate()
    End Sub

    ''' <summary>
    ''' Pixel sizes of the weekday header row and the hour label column. Paint and 描画位置 both
    ''' subtract them, so the drawn boxes and the click areas line up.
    ''' </summary>
    Private Const 見出し高さ As Integer = 18, 時刻幅 As Integer = 36

    ''' <summary>Where a weekly service is drawn on pic週間; an empty rectangle for an unknown weekday.</summary>
    Private Shared Function 描画位置(ByVal pic As Control, ByVal w As c週間DB_計画書) As RectangleF
        Dim d As Integer = Array.IndexOf(曜日名, w.対象_曜日)
        If d < 0 Then Return RectangleF.Empty
        ' With a 289×259 box, the column width is (289-36-1)/7 = 36 and the hour height is
        ' (259-18-1)/24 = 10.
        Dim 列幅 As Single = (pic.Width - 時刻幅 - 1) / 7.0!
        Dim 時間高さ As Single = (pic.Height - 見出し高さ - 1) / 24.0!
        Dim 開始 As Single = w.サービス開始日時.Hour + w.サービス開始日時.Minute / 60.0!
        ' Seconds are counted for the end time but not for the start time.
        Dim 終了 As Single = w.サービス終了日時.Hour + w.サービス終了日時.Minute / 60.0! + w.サービス終了日時.Second / 3600.0!
        ' An end at or before the start, such as a service ending at 00:00, would give zero or
        ' negative height. Such a service is drawn as half an hour instead.
        If 終了 <= 開始 Then 終了 = 開始 + 0.5!
        ' Continuing the sizes above, a Wednesday service (d = 2) from 9:30 to 11:00 gives X =
        ' 36+72+2 = 110, Y = 18+95 = 113, width 32 and height 15.
        Return New RectangleF(時刻幅 + d * 列幅 + 2, 見出し高さ + 開始 * 時間高さ, 列幅 - 4, (終了 - 開始) * 時間高さ)
    End Function

    ''' <summary>Draws the week: a column per weekday, one row band per hour, a box per weekly service.</summary>
    Private Sub クライアントForm_pic週間Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim pic As PictureBox = CType(sender, PictureBox)
        Dim g As Graphics = e.Graphics
        Dim 列幅 As Single = (pic.Width - 時刻幅 - 1) / 7.0!
        Dim 時間高さ As Single = (pic.Height - 見出し高さ - 1) / 24.0!
        g.Clear(Color.White)
        Using pen As New Pen(Color.Silver), font As New Font("ＭＳ ゴシック", 8.0!)
            For h As Integer = 0 To 24
                Dim y As Single = 見出し高さ + h * 時間高さ
                g.DrawLine(pen, 0, y, pic.Width - 1, y)
                ' There are 25 lines for hours 0 to 24, but labels only for even hours below 24.
                If h < 24 AndAlso h Mod 2 = 0 Then g.DrawString(Format(h, "00") & ":00", font, Brushes.Black, 1, y + 1)
            Next
            ' Eight lines bound seven columns. Only the first seven get a weekday initial.
            For d As Integer = 0 To 7
                Dim x As Single = 時刻幅 + d * 列幅
                g.DrawLine(pen, x, 0, x, pic.Height - 1)
                If d < 7 Then g.DrawString(Left(曜日名(d), 1), font, Brushes.Black, x + 列幅 / 2 - 6, 3)
            Next
            ' Exit Sub inside Using still disposes the pen and the font.
            If cデータ_計画書_計画書3.計画書_週間リスト Is Nothing Then Exit Sub
            For Each w As c週間DB_計画書 In cデータ_計画書_計画書3.計画書_週間リスト
                Dim r As RectangleF = 描画位置(pic, w)
                If r.IsEmpty Then Continue For
                Dim 種類 As Integer = fc.ToInt(w.対象_サービス種類, False)
                Dim 名称 As String
                ' For kind 99 the label is the kind text from its fourth character on. Other kinds
                ' use the short name looked up by number.
                If 99 = 種類 Then
                    名称 = Mid(w.対象_サービス種類, 4)
                Else
                    名称 = c請求_基本.Getサービス種類名称(種類, en.Getサービス種類名称_オプション.短縮名)
                End If
                g.FillRectangle(Brushes.LightSteelBlue, r)
                g.DrawRectangle(Pens.SteelBlue, r.X, r.Y, r.Width, r.Height)
                ' Drawing into r wraps the text inside the box.
                g.DrawString(名称 & vbCrLf & fc.s文字関係.Null2String(w.対象_サービス事業所名), font, Brushes.Black, r)
            Next
        End Using
    End Sub

    ''' <summary>The service a click hits opens in the weekly-plan service popup (weekdays, times, kind details).</summary>
    Private m吹き出し元 As c週間DB_計画書
    Private Sub クライアントForm_pic週間MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If cデータ_計画書_計画書3.計画書_週間リスト Is Nothing OrElse Not クライアントForm.txt週単位以外のサービス.Enabled Then Exit Sub
        For Each w As c週間DB_計画書 In cデータ_計画書_計画書3.計画書_週間リスト
            ' The first service in list order whose box holds the click is opened, so for
            ' overlapping boxes the earlier entry wins.
            If 描画位置(クライアントForm.pic週間, w).Contains(e.X, e.Y) Then
                m吹き出し元 = w
                Run.Showサービス種類吹き出し(New c吹き出し_画面_計画書_クライアント(w, Nothing))
                Exit Sub
            End If
        Next
    End Sub

    ''' <summary>
    ''' The popup closed: OK merges the returned services (one per chosen weekday) into the plan in
    ''' place of the clicked one, 削除 removes them; a cancelled popup returns Nothing.
    ''' </summary>
    Public Overrides Sub サービス種類吹き出し_Closed(ByRef iスケジュールデータ_基本 As List(Of c週間DB_計画書))
        ' The clicked service is taken and cleared first, so a cancelled popup or a second Closed
        ' event leaves the plan unchanged.
        Dim 元 As c週間DB_計画書 = m吹き出し元
        m吹き出し元 = Nothing
        If 元 Is Nothing OrElse iスケジュールデータ_基本 Is Nothing Then Exit Sub
        Dim 週間リスト As List(Of c週間DB_計画書) = cデータ_計画書_計画書3.計画書_週間リスト
        ' 削除 removes the clicked service and every service matching any returned schedule, which
        ' covers the other weekdays that were edited with it.
        If Run.サービス種類吹き出し_戻り値 = en.吹き出し_戻り値.削除 Then
            週間リスト.Remove(元)
            For Each w As c週間DB_計画書 In iスケジュールデータ_基本
                週間リスト.RemoveAll(Function(r) r.Equals_スケジュール一致(w))
            Next
        Else
            ' The returned weekdays tell the merge which days the edited service now covers in
            ' place of 元.
            Dim 曜日 As New List(Of String)
            For Each w As c週間DB_計画書 In iスケジュールデータ_基本
                曜日.Add(w.対象_曜日)
            Next
            Dim 新 As New List(Of c週間DB_計画書)(iスケジュールデータ_基本)
            c週間DB_計画書.計画書DBリストのマージ(元, 曜日, 週間リスト, 新)
        End If
        Event_値変更(Nothing, EventArgs.Empty)
        クライアントForm.pic週間.Invalidate()
    End Sub

    Protected Overrides Sub 印刷処理クラス_ダイアログLoad(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Only the weekly plan is offered from this page.
        If TypeOf sender Is Dlg印刷_サービス計画_予防サービス計画 Then
            With CType(sender, Dlg印刷_サービス計画_予防サービス計画)
                .chk週間計画表.Checked = True
                .chk週間計画表.Enabled = True
            End With
        Else
            With CType(sender, Dlg印刷_サービス計画_居宅サービス計画_1_2_3)
                .chkサービス計画書1.Checked = False
                .chkサービス計画書2.Checked = False
                .chk週間計画表.Checked = True
                .chk担当者会議.Checked = False
                .chk照会内容.Checked = False
                .chkモニタリング.Checked = False
                .chkサービス計画書1.Enabled = False
                .chkサービス計画書2.Enabled = False
                .chk週間計画表.Enabled = True
                .chk担当者会議.Enabled = False
                .chk照会内容.Enabled = False
                .chkモニタリング.Enabled = False
            End With
        End If
    End Sub

    Private m印刷処理クラス As I印刷_計画書系_基本

    Protected Overrides Sub Create印刷処理クラスインスタンス()
        ' The print class gets the list position selected when it is created.
        Dim selIndex As Integer = 画面_DataSelectList.SelectedIndex
        ' Is予防 picks the print class: the preventive plan, or the care sheets 1 to 3 printed in
        ' landscape (よこ).
        If mData.Is予防 Then
            m印刷処理クラス = New c印刷_サービス計画_予防サービス計画(クライアントForm, mFirstCare_共通情報.Selected利用者Key, mViewList, selIndex, mData, mData.FK_計画_基準)
        Else
            m印刷処理クラス = New c印刷_サービス計画_居宅サービス計画_1_2_3(クライアントForm, mFirstCare_共通情報.Selected利用者Key, mViewList, selIndex, en.印刷_方向.よこ, mData, mData.FK_計画_基準)
        End If
    End Sub

    Protected Overrides ReadOnly Property 印刷処理クラス() As I印刷_計画書系_基本
        Get
            Return m印刷処理クラス
        End Get
    End Property
End Class
