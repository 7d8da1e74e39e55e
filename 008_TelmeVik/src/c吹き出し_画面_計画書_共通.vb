''' <summary>
''' Provides the shared behaviour of the rounded dialogs that edit one weekly plan schedule entry,
''' and leaves the concrete controls to derived classes through abstract properties. InitContorols
''' wires the button, radio, time and title handlers and clips the client form to a rounded outline.
''' InitControls_週間 creates the weekday toggle buttons, and 初期表示_共通 fills the times and selects a
''' weekday from the first schedule entry. InvokeScreen2Data writes the typed times back into the
''' entries returned by スケジュール_計画書_基本 and enables OK only when both times parse. OK and delete store
''' a return value and the schedule on Run, then close through the Cancel handler, which closes
''' Run.クライアントForm and notifies Run.
''' </summary>
Public MustInherit Class c吹き出し_画面_計画書_共通
    Inherits c画面_基本_XXリストなし

    Public タイトル_サービス種類 As String = ""
    ''' <summary>
    ''' Minutes from the start time to the end time, set by クライアントForm_XX_時間_TextChanged; it stays
    ''' negative when the end time is earlier than the start time.
    ''' </summary>
    Public 時間数 As Integer = 0
    Public 日数 As Integer = 0

    Private mToolTipXY As Point
    ''' <summary>
    ''' InitControls_週間 fills indexes 1 to 7 only, so element 0 stays Nothing, which is why loops
    ''' over this array skip Nothing entries.
    ''' </summary>
    Public 画面_曜日ボタン(7) As MyButton
    ''' <summary>
    ''' Corner size in pixels of the rounded outline. InitContorols raises it to 10 before clipping
    ''' the form, so later Paint calls use 10 as well.
    ''' </summary>
    Private mArcSize As Integer = 8
    ''' <summary>
    ''' True between a mouse press and release on the title picture; while it is true, MouseMove
    ''' drags the form.
    ''' </summary>
    Private mIsタイトル_ドラッグ As Boolean
    ''' <summary>
    ''' Mouse position inside the title picture at the moment of the press, used as the grab point.
    ''' </summary>
    Private mタイトルXY As Point

#Region "I吹き出し_画面_計画書_共通のインターフェース"
    ''' <summary>
    ''' Derived dialogs supply their concrete controls through these properties, and the shared code
    ''' below reaches the editing controls through them.
    ''' </summary>
    Public MustOverride ReadOnly Property 画面_base背景() As PictureBox
    Public MustOverride ReadOnly Property 画面_picタイトル() As PictureBox
    Public MustOverride ReadOnly Property 画面_lblサービス種類タイトル() As Label

    Public MustOverride ReadOnly Property 画面_text開始時間() As MyTime
    Public MustOverride ReadOnly Property 画面_text終了時間() As MyTime
    Public MustOverride ReadOnly Property 画面_lbl時間間隔() As Label
    Public MustOverride ReadOnly Property 画面_lblMsg() As Label

    Public MustOverride ReadOnly Property 画面_OK_ボタン() As Button
    Public MustOverride ReadOnly Property 画面_Cancel_ボタン() As Button
    Public MustOverride ReadOnly Property 画面_削除_ボタン() As Button

    Public MustOverride ReadOnly Property 画面_radioサービス区分_身体() As RadioButton
    Public MustOverride ReadOnly Property 画面_radioサービス区分_乗降() As RadioButton
    Public MustOverride ReadOnly Property 画面_hist保険外サービス_名称() As MyHistoryCombo
    Public MustOverride ReadOnly Property 画面_lbl保険外サービス_名称() As Label

    ''' <summary>
    ''' 週間スケジュール 日付(####/##/##後ろは0)から取得した曜日を設定します。
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Default Public MustOverride ReadOnly Property 週間データ用_曜日(ByVal n曜日 As Integer) As String

    ''' <summary>
    ''' サービス種類(デイ等)を作成します。
    ''' </summary>
    ''' <param name="サービス開始日時"></param>
    ''' <param name="サービス終了日時"></param>
    ''' <remarks></remarks>
    Public MustOverride Function Createサービス種類別スケジュール(ByVal サービス開始日時 As Date, ByVal サービス終了日時 As Date, ByVal jjV2 As cCashJigyosyo) As List(Of c週間DB_計画書)
#End Region


    ''' <summary>
    ''' 計画書_基本の週間スケジュール
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function スケジュール_計画書_基本() As List(Of c週間DB_計画書)
        ' CType throws InvalidCastException if Getデータ_基本 returns an object of another type.
        Return CType(Getデータ_基本(), c吹き出し_データ_計画書_共通).スケジュールデータ
    End Function

    ''' <summary>
    ''' Builds one line of debug text from the current dialog state, for the log calls in the
    ''' weekday click handler.
    ''' </summary>
    Public Function Make週間計画書ログInf() As String
        Dim ss As String = ""
        Dim 週間Datas As List(Of c週間DB_計画書) = スケジュール_計画書_基本()
        If (週間Datas IsNot Nothing AndAlso 0 < 週間Datas.Count) Then
            ss &= "種類=" & 週間Datas(0).対象_サービス種類 & _
                " 新規:" & 週間Datas(0).Is新規スケジュール.ToString()
        Else
            ss &= " スケジュールなし"
        End If

        Dim 選択中の曜日 As String = "なし"
        ' Only the first selected button is reported; with none selected the text stays なし.
        For Each btn As MyButton In Me.画面_曜日ボタン
            If btn IsNot Nothing Then
                If btn._MyIs選択状態 Then
                    選択中の曜日 = btn._My文字列
                    Exit For
                End If
            End If
        Next btn
        ss &= " 曜日=" & 選択中の曜日

        ' With 乗降 checked only the start time is shown, e.g. 時間=09:00, otherwise 時間=09:00 - 10:00.
        ss &= " 時間=" & Me.画面_text開始時間.Text & _
            CStr(IIf(Me.画面_radioサービス区分_乗降.Checked, "", " - " & Me.画面_text終了時間.Text))

        ' The category appears only while the 身体 radio is visible, which depends on its container
        ' having been shown for service type 11.
        If Me.画面_radioサービス区分_身体.Visible Then
            ss &= " 区分=" & _
                CStr(IIf(Me.画面_radioサービス区分_身体.Checked _
                    , Me.画面_radioサービス区分_身体.Text _
                    , CStr(IIf(Me.画面_radioサービス区分_乗降.Checked _
                        , Me.画面_radioサービス区分_乗降.Text _
                        , "なし"))))

        End If

        ss &= " 名称=" & Me.画面_hist保険外サービス_名称._Myデータ取得または設定

        ss &= " MSG=" & Me.画面_lblMsg.Text & _
            " OK:" & Me.画面_OK_ボタン.Enabled.ToString()

        Return ss
    End Function

    ''' <summary>
    ''' Reads the first schedule entry, so the schedule list must already hold at least one entry.
    ''' Calling this method twice would run every handler twice per event.
    ''' </summary>
    Public Sub InitContorols()
        '// あまり意味ないかも?
        Me.画面_lblサービス種類タイトル.Visible = False    '  画面に表示

        '// サービス種類 訪問介護 ２種独立タグ
        Me.画面_radioサービス区分_身体.Parent.Visible = (11 = fc.ToInt(スケジュール_計画書_基本()(0).対象_サービス種類, False))

        ' The name field's container starts hidden, and nothing in this class shows it again.
        Me.画面_hist保険外サービス_名称.Parent.Visible = False

        Me.画面_lblMsg.Text = ""            '    エラーメッセージ
        Me.画面_lblMsg.AutoSize = True
        '　ボタン類
        AddHandler Me.画面_OK_ボタン.Click, AddressOf btnOK_Click 'OK 
        AddHandler Me.画面_Cancel_ボタン.Click, AddressOf btnCancel_Click 'Cancel
        AddHandler Me.画面_削除_ボタン.Click, AddressOf btn削除_Click  '削除

        ' Both radios share one handler, which tells them apart by sender.
        AddHandler Me.画面_radioサービス区分_身体.CheckedChanged, AddressOf クライアントForm_radio訪問介護区分_Click '訪問のラジオ
        AddHandler Me.画面_radioサービス区分_乗降.CheckedChanged, AddressOf クライアントForm_radio訪問介護区分_Click '訪問のラジオ
        AddHandler Me.画面_hist保険外サービス_名称._MyTextChanged, AddressOf クライアントForm_hist保険外サービス_Changed


        '　吹き出し枠
        AddHandler Me.画面_base背景.Paint, AddressOf base背景_Paint
        AddHandler Me.画面_picタイトル.Paint, AddressOf picタイトル_Paint
        'グレイの部分を移動する場合
        AddHandler Me.画面_picタイトル.MouseDown, AddressOf picタイトル_MouseDown
        AddHandler Me.画面_picタイトル.MouseMove, AddressOf picタイトル_MouseMove
        AddHandler Me.画面_picタイトル.MouseUp, AddressOf picタイトル_MouseUp

        ' Only the start control is checked for Nothing. Both time boxes feed the same handler,
        ' which recalculates the minute label.
        If Me.画面_text開始時間 IsNot Nothing Then
            AddHandler Me.画面_text開始時間.TextBox1.TextChanged, AddressOf クライアントForm_XX_時間_TextChanged
            AddHandler Me.画面_text終了時間.TextBox1.TextChanged, AddressOf クライアントForm_XX_時間_TextChanged
        End If

        '背面透過
        Dim form As Form = Getフォーム_クライアント()
        '選択された箇所が吹き出しになる
        Me.mArcSize = 10
        ' Because make吹き出し輪郭 treats width and height as the right and bottom edges, the clip
        ' region covers the whole form with rounded corners. For example, a 200x100 form with
        ' corners of 10 gets bottom arcs between y 90 and 100.
        Dim path As Drawing2D.GraphicsPath = make吹き出し輪郭(0, 0, form.Width, form.Height)
        Dim region As New Region(path)
        ' The form keeps a clone, so the path and region built here can be disposed at once.
        form.Region = region.Clone()
        path.Dispose()
        region.Dispose()
    End Sub

    ''' <summary>
    ''' Places seven 21-pixel square toggle buttons, 月 to 日, in one row at y=30, starting at x=8.
    ''' Button i sits at x = 8 + 21*(i-1), so 日 ends up at x=134.
    ''' </summary>
    Public Sub InitControls_週間()
        Dim 天間隔 As Integer = 8
        Dim px As Integer = 30
        Dim pSize As Integer = 21
        Dim btn曜日 As MyButton
        For i As Integer = 1 To 7
            btn曜日 = New MyButton
            Me.画面_曜日ボタン(i) = btn曜日
            With btn曜日
                .Name = "btn曜日" & i
                ._MyIs選択状態 = False
                ' Mid is 1-based, so i picks the i-th weekday character.
                ._My文字列 = Mid("月火水木金土日", i, 1)
                If "土" = ._My文字列 Then
                    ._My通常_文字色 = Color.Blue
                ElseIf "日" = ._My文字列 Then
                    ._My通常_文字色 = Color.Red
                End If
                ._My通常_表面色 = Color.FromArgb(230, 230, 230)
                ._My通常_左上枠色 = Color.FromArgb(255, 255, 255)
                ._My通常_右下枠色 = Color.FromArgb(128, 128, 128)
                ._Myボタンタイプ = en.ButtonType.トグル_ボタン動作

                .Top = px
                .Left = 天間隔
                .Width = pSize
                .Height = pSize
                天間隔 += pSize
            End With
            ' The buttons go on the background's parent and are brought to the front so they draw
            ' above the background.
            Me.画面_base背景.Parent.Controls.Add(btn曜日)
            btn曜日.BringToFront()
            AddHandler btn曜日._MyClick, AddressOf btn曜日_Click
            AddHandler btn曜日._MyUnClick, AddressOf btn曜日_Click
        Next i
    End Sub

    ''' <summary>
    ''' Returns a closed path of four quarter arcs, one per corner, starting at the top-left and
    ''' going clockwise, with straight joins between them. Height is enlarged by mArcSize first, so
    ''' the bottom arcs end at the original height. The caller disposes the path.
    ''' </summary>
    Private Function make吹き出し輪郭(ByVal left As Integer, ByVal top As Integer, ByVal width As Integer, ByVal height As Integer) As Drawing2D.GraphicsPath
        Dim enc As New Drawing2D.GraphicsPath
        height += mArcSize
        enc.StartFigure()
        enc.AddArc(New Rectangle(left, top, mArcSize, mArcSize), 180, 90)
        enc.AddArc(New Rectangle(width - mArcSize, top, mArcSize, mArcSize), -90, 90)
        enc.AddArc(New Rectangle(width - mArcSize, height - mArcSize - mArcSize, mArcSize, mArcSize), 0, 90)
        enc.AddArc(New Rectangle(left, height - mArcSize - mArcSize, mArcSize, mArcSize), 90, 90)
        enc.CloseFigure()
        Return enc
    End Function
    Private Sub base背景_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs)
        ' Insets the outline by one pixel on each side so the black pen stays inside the control.
        ' For example, a 300x150 background gets corners from (1,1) to (298,148).
        Dim path As Drawing2D.GraphicsPath = make吹き出し輪郭(1, 1, Me.画面_base背景.Width - 1 - 1, Me.画面_base背景.Height - 1 - 1)
        e.Graphics.DrawPath(Pens.Black, path)
        path.Dispose()
    End Sub

    ''' <summary>
    ''' Sets the return value to Cancel first, so a close without OK or delete reports Cancel. OK
    ''' stays disabled until InvokeScreen2Data finds two valid times.
    ''' </summary>
    Public Sub 初期表示_共通()
        PropLog.Debug週間計画書Log("週間計画書 サービスダイアログ 初期(共通)　Step 01")
        '/* ■クライアントフォーム */
        Run.サービス種類吹き出し_戻り値 = en.吹き出し_戻り値.Cancel

        Me.画面_OK_ボタン.Enabled = False

        Dim frm As Form = Run.クライアントForm
        '/* スケジュール */
        Dim スケジュールAry As List(Of c週間DB_計画書) = スケジュール_計画書_基本()
        If (Not (スケジュールAry Is Nothing)) AndAlso 0 < スケジュールAry.Count Then
            Dim サービス種類ID As Integer = fc.ToInt(スケジュールAry(0).対象_サービス種類, False)
            ' Controls named grp on the client form are hidden unless the first entry's service
            ' type is 11.
            For Each obj As Control In frm.Controls
                If (11 <> サービス種類ID) Then
                    If "grp" = obj.Name Then
                        obj.Visible = False
                    End If
                End If
            Next obj
        Else
            PropLog.Debug週間計画書Log("週間計画書 サービスダイアログ 初期(共通)　Step 02(Nothing)")
            fc._Assert(Not (スケジュールAry Is Nothing OrElse スケジュールAry.Count = 0), "スケジュールデータが存在しない")
        End If
        frm = Nothing

        '/* フォーム内容 */
        PropLog.Debug週間計画書Log("週間計画書 サービスダイアログ 初期(共通)　Step 03")
        ' Both times come from the first schedule entry only.
        Me.画面_text開始時間.Text = fc.d日付関係.時間HM(スケジュール_計画書_基本()(0).サービス開始日時, False)
        Me.画面_text終了時間.Text = fc.d日付関係.時間HM(スケジュール_計画書_基本()(0).サービス終了日時, False)

        '/*曜日の表示 */
        Dim s曜日 As String = Mid(スケジュール_計画書_基本()(0).対象_曜日, 1, 1)
        If "" = s曜日 Then
            Me.画面_text開始時間.Text = ""
            Me.画面_text終了時間.Text = ""
        End If
        Me.画面_lblMsg.Text = ""

        If "" <> s曜日 Then
            btn曜日_Click処理(s曜日, True)
            For Each btn曜日 As MyButton In Me.画面_曜日ボタン
                ' Marks the first button whose text matches that character.
                If btn曜日 IsNot Nothing AndAlso btn曜日._My文字列 = s曜日 Then
                    btn曜日._MyIs選択状態 = True
                    Exit For
                End If
            Next
        End If

        PropLog.Debug週間計画書Log("週間計画書 サービスダイアログ 初期(共通)　Step 04(Exit)")
    End Sub

    ''' <summary>
    ''' 　事業所選択後・対象利用者選択後　等のタイミングでデーターを移し替えます。
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function InvokeScreen2Data() As Boolean
        ' The time check does not depend on the entry, so every entry gets the same times, and OK
        ' ends up enabled exactly when both boxes hold valid times. With an empty list nothing
        ' changes, OK keeps its state and False is returned.
        Dim d1 As Date = Nothing
        Dim d終日限定 As Date = Nothing
        Dim スケジュール As List(Of c週間DB_計画書) = スケジュール_計画書_基本()
        Dim is格納 As Boolean = False

        For Each obj As c週間DB_計画書 In スケジュール_計画書_基本()
            With obj
                If IsDate(Me.画面_text開始時間.Text) AndAlso IsDate(Me.画面_text終了時間.Text) Then
                    .サービス開始日時 = CDate(Me.画面_text開始時間.Text)
                    .サービス終了日時 = CDate(Me.画面_text終了時間.Text)
                    Me.画面_OK_ボタン.Enabled = True
                    is格納 = True
                Else
                    Me.画面_OK_ボタン.Enabled = False
                End If
            End With
        Next obj
        Return is格納
    End Function

    ''' <summary>
    ''' 子画面でリストをクリックされた時
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Sub カテゴリ別共通リスト_Clicking(ByRef isCancel As Boolean)
    End Sub

    Public Overrides Sub カテゴリ別共通リスト_Click(ByVal PK_Key As String)
        MyBase.カテゴリ別共通リスト_Click(PK_Key)
    End Sub

    Public Overridable Sub クライアントForm_事業所選択後のデフォルト値を設定(ByRef jjV2 As cCashJigyosyo)
    End Sub

    ''' <summary>
    ''' 「OK」が押された時の処理。
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' 基本データ(開始・終了時間)取得
        Dim 週間データ As c週間DB_計画書 = スケジュール_計画書_基本()(0)

        Me.画面_hist保険外サービス_名称._Myデータ保存("")
        '/* Data to Program */
        Run.サービス種類吹き出し_戻り値 = en.吹き出し_戻り値.OK
        Run.サービス種類吹き出し_計画書_スケジュール = CType(Getデータ_基本(), c吹き出し_データ_計画書_共通).スケジュールデータ

        PropLog.Debug週間計画書Log("吹き出しClosed By [OK ボタン] ==================================")
        btnCancel_Click(sender, e)
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The form closes before Run.Closedサービス種類吹き出し(False) is called.
        Run.クライアントForm.Close()
        PropLog.Debug週間計画書Log("吹き出しForm Close() Called ==================================")
        Run.Closedサービス種類吹き出し(False)
    End Sub

    Private Sub btn削除_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Answering No leaves the return value and the form untouched.
        If MsgBox("削除しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            Exit Sub
        End If
        '/* Data to Program */
        Run.サービス種類吹き出し_戻り値 = en.吹き出し_戻り値.削除
        Run.サービス種類吹き出し_計画書_スケジュール = CType(Getデータ_基本(), c吹き出し_データ_計画書_共通).スケジュールデータ
        '/* 閉じる */
        PropLog.Debug週間計画書Log("吹き出しClosed By [削除 ボタン] ==================================")
        btnCancel_Click(sender, e)
    End Sub
    ''' <summary>
    ''' タイトル色を反転
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub picタイトル_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim g As Graphics = e.Graphics
        ' Draws the title label's text at (3,3), and skips this in design mode.
        If Not fc._Isデザインモード() Then
            fc.gグラフィック関係.draw文字列(g, 3, 3, Me.画面_lblサービス種類タイトル.Text, Color.Black, "ＭＳ ゴシック", 10, True)
        End If
    End Sub
    Private Sub picタイトル_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        mIsタイトル_ドラッグ = True
        mタイトルXY.X = e.Location.X
        mタイトルXY.Y = e.Location.Y
    End Sub
    Private Sub picタイトル_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If mIsタイトル_ドラッグ Then
            Dim form As Form = Getフォーム_クライアント()
            With form
                ' Moves the form by the mouse offset from the grab point. Because e.Location is
                ' relative to the title, which moves with the form, the offset stays small. For
                ' example, a grab at (20,5) and a mouse position of (26,3) move the form 6 pixels
                ' right and 2 pixels up.
                .Left += e.Location.X - mタイトルXY.X
                .Top += e.Location.Y - mタイトルXY.Y
                ' Stores the new position in the shared coordinate entry keyed by
                ' m事業所リスト.JigyosyoListOptionSyurui.
                mFirstCare_共通情報.サービス種類吹き出し_XY座標(m事業所リスト.JigyosyoListOptionSyurui).X = .Left
                mFirstCare_共通情報.サービス種類吹き出し_XY座標(m事業所リスト.JigyosyoListOptionSyurui).Y = .Top
            End With
        End If
    End Sub
    Private Sub picタイトル_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        mIsタイトル_ドラッグ = False
    End Sub
    Private Sub Showツールチップ(ByVal x As Integer, ByVal y As Integer, ByVal text As String)
    End Sub

    Private Sub btn曜日_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim btn As MyButton = CType(sender, MyButton)
        PropLog.Debug週間計画書Log("週間計画書 サービスダイアログ 曜日ボタン Click Text[" & btn._My文字列 & "]")
        ' Passes the weekday text and the button's new toggle state, then reruns InvokeScreen2Data
        ' so the OK button matches the current times.
        btn曜日_Click処理(btn._My文字列, btn._MyIs選択状態)

        Dim 週間データ As List(Of c週間DB_計画書) = CType(Getデータ_基本(), c吹き出し_データ_計画書_共通).スケジュールデータ
        Me.InvokeScreen2Data()
        PropLog.Debug週間計画書Log("週間計画書 サービスダイアログ 曜日ボタンt <Exit> " & Me.Make週間計画書ログInf)
    End Sub

    Public Sub btn曜日_Click処理(ByVal i曜日 As String, ByVal isOn As Boolean)
        If "" = i曜日 Then
            Exit Sub
        End If
    End Sub

    Public Overridable Sub クライアントForm_XX_時間_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If IsDate(画面_text開始時間.Text) AndAlso IsDate(画面_text終了時間.Text) Then
            ' DateDiff counts whole minutes from start to end.
            Me.時間数 = CInt(DateDiff(DateInterval.Minute, CDate(画面_text開始時間.Text), CDate(画面_text終了時間.Text)))
            Dim 時間数DISP As String = CStr(Me.時間数)
            ' A negative difference is treated as crossing midnight, and 1440 is added for display
            ' only. For example, 23:30 to 00:30 gives -1380 in 時間数 and shows 【60分未満】.
            If Me.時間数 < 0 Then
                時間数DISP = CStr(Me.時間数 + (60 * 24))
            End If
            Dim 未満 As String = "未満"
            Dim サービス種類 As Integer = 0
            If スケジュール_計画書_基本() IsNot Nothing AndAlso _
                0 < スケジュール_計画書_基本().Count AndAlso _
                mCashManager.m初期値情報 IsNot Nothing Then
                サービス種類 = fc.ToInt(スケジュール_計画書_基本()(0).対象_サービス種類, False)
                Dim time区切り As String = ""
                ' Service types 13 and 63 share one setting, and 72 and 74 share another. Other
                ' types, or missing settings, keep the suffix 未満.
                If 15 = サービス種類 Then
                    time区切り = mCashManager.m初期値情報.時間区切り_15_未満_以上
                ElseIf 16 = サービス種類 Then
                    time区切り = mCashManager.m初期値情報.時間区切り_16_未満_以上
                ElseIf 11 = サービス種類 Then
                    time区切り = mCashManager.m初期値情報.時間区切り_11_未満_以上
                ElseIf 13 = サービス種類 OrElse 63 = サービス種類 Then
                    time区切り = mCashManager.m初期値情報.時間区切り_13_未満_以上
                ElseIf 72 = サービス種類 OrElse 74 = サービス種類 Then
                    time区切り = mCashManager.m初期値情報.時間区切り_72_未満_以上
                End If
                ' A configured value of 2 or more switches the suffix to 以上.
                If 2 <= fc.ToInt(time区切り, False) Then
                    未満 = "以上"
                End If
            End If
            Me.画面_lbl時間間隔.Text = String.Format("【{0}分{1}】", 時間数DISP, 未満)
        Else
            Me.画面_lbl時間間隔.Text = ""
        End If
    End Sub

    Public Sub クライアントForm_radio訪問介護区分_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The Checked state is not examined; the sender alone decides. The end-time box is cleared
        ' only when 身体 makes it visible again after being hidden.
        If sender.Equals(Me.画面_radioサービス区分_身体) Then
            If Me.画面_text終了時間.Visible = False Then
                Me.画面_text終了時間.Visible = True
                Me.画面_text終了時間.Text = ""
            End If
        Else
            Me.画面_text終了時間.Visible = False
        End If
    End Sub

    Public Sub クライアントForm_hist保険外サービス_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
    Public Function ShowMsg(ByVal msg As String, Optional ByVal button As MsgBoxStyle = MsgBoxStyle.OkOnly) As MsgBoxResult
        ' Adds SystemModal to the four listed button styles so the box stays above other windows;
        ' any other style is passed to MsgBox unchanged.
        Select Case button
            Case MsgBoxStyle.OkOnly, MsgBoxStyle.OkCancel, MsgBoxStyle.YesNo, MsgBoxStyle.YesNoCancel
                button = MsgBoxStyle.SystemModal Or button
        End Select
        Return MsgBox(msg, button)

    End Function

    Public Overrides Function IsNew時RefreshRiyosyaListが必要() As Boolean
        Return False
    End Function

End Class
