''' <summary>
''' Base class for bubble-shaped dialog screens that edit a daily-work record, with each derived
''' screen supplying its controls through the abstract properties. InitContorols wires the button,
''' paint and title-drag handlers and clips the client form to a rounded outline. 初期表示_共通 then fills
''' defaults into the record and sets the shared dialog result to Cancel. Picking a user from the
''' category list writes it into the record. OK or Delete stores a result in Run and closes the
''' form, and Cancel just closes it.
''' </summary>
Public MustInherit Class c日常業務吹き出し_共通
    Inherits c画面_基本

    Public MustOverride ReadOnly Property 画面_base背景() As PictureBox
    Public MustOverride ReadOnly Property 画面_picタイトル() As PictureBox
    Public MustOverride ReadOnly Property 画面_lbl姓名() As Label
    Public MustOverride ReadOnly Property 画面_dateカレンダー() As MyCalendar
    Public MustOverride ReadOnly Property 画面_text時間() As MyTime
    Public MustOverride ReadOnly Property 画面_lbl年月日() As Label
    Public MustOverride ReadOnly Property 画面_lbl時間() As Label
    Public MustOverride ReadOnly Property 画面_lblMsg() As Label

    Public MustOverride ReadOnly Property 画面_OK_ボタン() As Button
    Public MustOverride ReadOnly Property 画面_Cancel_ボタン() As Button
    Public MustOverride ReadOnly Property 画面_削除_ボタン() As Button


    Public MustOverride ReadOnly Property 画面_ツールチップ() As ToolTip
    Private mToolTipXY As Point

    ''' <summary>
    ''' Corner arc diameter shared by the form region and the border paint. InitContorols raises it
    ''' to 10 before building the region, so later border paints also use 10.
    ''' </summary>
    Private mArcSize As Integer = 8 '吹き出し用の輪郭丸くする量

    ''' <summary>
    ''' One-shot switch that callers set before opening the screen. 初期表示_共通 reads it once and clears
    ''' it, so it only stops the current-time default for that one opening.
    ''' </summary>
    Public Shared Is初期値_時刻セットしない As Boolean

    ''' <summary>
    ''' Call once the derived controls exist. OK is wired without a null check, but Cancel and
    ''' Delete are optional.
    ''' </summary>
    Public Sub InitContorols()
        AddHandler 画面_OK_ボタン.Click, AddressOf btnOK_Click
        If 画面_Cancel_ボタン IsNot Nothing Then
            AddHandler 画面_Cancel_ボタン.Click, AddressOf btnCancel_Click
        End If
        If 画面_削除_ボタン IsNot Nothing Then
            AddHandler 画面_削除_ボタン.Click, AddressOf btn削除_Click
        End If


        AddHandler 画面_base背景.Paint, AddressOf base背景_Paint

        AddHandler 画面_picタイトル.Paint, AddressOf picタイトル_Paint
        AddHandler 画面_picタイトル.MouseDown, AddressOf picタイトル_MouseDown
        AddHandler 画面_picタイトル.MouseMove, AddressOf picタイトル_MouseMove
        AddHandler 画面_picタイトル.MouseUp, AddressOf picタイトル_MouseUp

        With Getフォーム_クライアント()
            mArcSize = 10
            Dim gp As Drawing2D.GraphicsPath = make吹き出し輪郭(0, 0, .Width, .Height)
            Dim r As New Region(gp)
            ' The form keeps the region it is given (Mono clips each paint with it).
            .Region = r


            gp.Dispose()
        End With
    End Sub

    Private Function make吹き出し輪郭(ByVal left As Integer, _
                                      ByVal top As Integer, _
                                      ByVal width As Integer, _
                                      ByVal height As Integer) As Drawing2D.GraphicsPath


        '角丸四角を作成する
        Dim gp As New Drawing2D.GraphicsPath()

        ' The bottom arcs sit at height minus two arc sizes, so adding one arc size first puts the
        ' bottom edge back at height. For example, with height 100 and arc 10, the arc box starts
        ' at 90 and ends at 100. The right arcs use width as the right edge in the same way.
        height += mArcSize
        gp.StartFigure()
        ' The arcs go top-left, top-right, bottom-right, then bottom-left, and CloseFigure draws
        ' the straight edges between them.
        gp.AddArc(New Rectangle(left, top, mArcSize, mArcSize), _
        180, 90)
        gp.AddArc(New Rectangle(width - mArcSize, top, mArcSize, mArcSize), _
        -90, 90)
        gp.AddArc(New Rectangle(width - mArcSize, height - mArcSize - mArcSize, mArcSize, mArcSize), _
        0, 90)
        gp.AddArc(New Rectangle(left, height - mArcSize - mArcSize, mArcSize, mArcSize), _
        90, 90)
        gp.CloseFigure()
        Return gp
    End Function


    Private Sub base背景_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)
        ' The outline is inset by one pixel on each side so the black border falls inside the
        ' control instead of being clipped at its edges.
        Dim gp As Drawing2D.GraphicsPath = make吹き出し輪郭(1, 1, 画面_base背景.Width - 1 - 1, 画面_base背景.Height - 1 - 1)
        e.Graphics.DrawPath(Pens.Black, gp)
        gp.Dispose()
    End Sub


    Public Sub 初期表示_共通()

        ' The result starts as Cancel. btnOK_Click does nothing while it stays Cancel, so other
        ' code must change it before OK can close the dialog.
        Run.利用者一覧リスト付き_ダイアログ_戻り値 = en.吹き出し_戻り値.Cancel
        画面_OK_ボタン.Enabled = False


        ' Mail records get none of the defaults below.
        If TypeOf Getデータ_基本() Is cデータ_連絡メール Then
        Else


            Dim data As cデータ_日常業務_報告と連絡 = CType(Getデータ_基本(), cデータ_日常業務_報告と連絡)
            With data

                If mAdo.isNullDate(.年月日) Then
                    .年月日 = fc.d日付関係.当日()
                End If
                If 画面_lbl年月日 IsNot Nothing Then
                    画面_lbl年月日.Text = fc.d日付関係.和暦YMD(.年月日, False)
                End If

                ' Copy the shared flag before clearing it so it still takes effect for this
                ' opening.
                Dim flgSetToCurrentTime As Boolean = Is初期値_時刻セットしない
                Is初期値_時刻セットしない = False

                ' Only a new record (empty update key) with no time set gets the current time, and
                ' only when the flag did not ask to skip it.
                If .更新キー = "" AndAlso mAdo.isNullDate(.時刻) AndAlso Not flgSetToCurrentTime Then
                    .時刻 = fc.d日付関係.当日()
                End If

                If 画面_lbl時間 IsNot Nothing Then

                    If mAdo.isNullDate(.時刻) Then
                        画面_lbl時間.Text = ""
                    Else
                        画面_lbl時間.Text = fc.d日付関係.H時M分(.時刻, False)
                    End If

                End If


                If .表示区分 = "" Then
                    .表示区分 = "利用者名"
                End If

                If .表示色 = "" Then
                    .表示色 = "黒"
                End If

                ' With a user key, mark it as the selected user and refresh the list, filling the
                ' name from the cache only when it is blank. Without one, clear the list selection
                ' and show a prompt in dark red.
                If .FK_利用者 <> "" Then

                    Dim rs As cCashRiyosya

                    rs = mCashManager.Get利用者情報(.FK_利用者)
                    mFirstCare_共通情報.Selected利用者Key = .FK_利用者
                    m利用者リスト.RefreshRiyosyaList()
                    If .姓名 = "" Then
                        .姓名 = rs.simei
                    End If
                Else
                    m利用者リスト.UnSelectRiyosyaList()
                    .姓名 = "一覧からお選びください"
                    画面_lbl姓名.ForeColor = System.Drawing.Color.FromArgb(192, 0, 0)
                End If

                ' A record that has not been saved has no update key, so there is nothing to
                ' delete yet.
                If .更新キー = "" AndAlso 画面_削除_ボタン IsNot Nothing Then
                    画面_削除_ボタン.Enabled = False
                End If

            End With

        End If
    End Sub
    Public Overrides Function InvokeScreen2Data() As Boolean
        Dim rtn As Boolean
        rtn = MyBase.InvokeScreen2Data()

        Return rtn

    End Function

    ''' <summary>
    ''' Left empty, so isCancel keeps whatever value the caller passed.
    ''' </summary>
    Public Overrides Sub カテゴリ別共通リスト_Clicking(ByRef isCancel As Boolean)

    End Sub
    ''' <summary>
    ''' After the base handling, a report record takes the clicked user's key and name from the
    ''' cache and is flagged as changed. Focus then returns to the background.
    ''' </summary>
    Public Overrides Sub カテゴリ別共通リスト_Click(ByVal PK_Key As String)


        MyBase.カテゴリ別共通リスト_Click(PK_Key)

        If TypeOf Getデータ_基本() Is cデータ_日常業務_報告と連絡 Then

            Dim rs As cCashRiyosya
            rs = mCashManager.Get利用者情報(PK_Key)
            画面_lbl姓名.ForeColor = Color.Blue
            画面_lbl姓名.Text = rs.simei

            With CType(Getデータ_基本(), cデータ_日常業務_報告と連絡)


                .FK_利用者 = rs.PK_Key
                .姓名 = rs.simei

                Me.IsUpdate = True
            End With
        End If

        Me.画面_base背景.Focus()

    End Sub
    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        ' Stays open while the result is still the Cancel set at startup.
        If Run.利用者一覧リスト付き_ダイアログ_戻り値 = en.吹き出し_戻り値.Cancel Then
            Exit Sub
        End If

        ' Hook for derived screens that runs before the result becomes OK.
        btnOK_Click_Extra()

        Run.利用者一覧リスト付き_ダイアログ_戻り値 = en.吹き出し_戻り値.OK
        If TypeOf Getデータ_基本() Is cデータ_日常業務_報告と連絡 Then
            Dim d As cデータ_日常業務_報告と連絡 = CType(Me.Getデータ_基本(), cデータ_日常業務_報告と連絡)
            Run.日常業務吹き出し_データ = d
        End If


        ' Reuses the cancel path to close the form and clear the list cache.
        Me.btnCancel_Click(sender, e)
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Run.クライアントForm.Close()
        '利用者一覧リストキャッシュ消去
        Run.Closed利用者一覧リスト付き_ダイアログ(False)

    End Sub

    Public Overridable Sub btnOK_Click_Extra()
    End Sub

    ''' <summary>
    ''' Asks for confirmation first. If DeleteData returns False, the dialog stays open and the
    ''' result is unchanged.
    ''' </summary>
    Private Sub btn削除_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        If MsgBox("削除しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            Exit Sub
        End If

        '削除


        Dim isProcced As Boolean = CType(Me.Getデータ_基本(), cデータ_日常業務_報告と連絡).DeleteData("", "")
        If Not isProcced Then
            Exit Sub
        End If


        Run.利用者一覧リスト付き_ダイアログ_戻り値 = en.吹き出し_戻り値.削除
        btnCancel_Click(sender, e)
    End Sub

    Public Overridable Sub btn削除_Click_Extra()

    End Sub

    Private Sub picタイトル_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim g As Graphics = e.Graphics
        If fc._Isデザインモード Then
            Exit Sub
        End If

    End Sub
    Dim mIsタイトル_ドラッグ As Boolean
    Dim mタイトルXY As Point

    ''' <summary>
    ''' Remember the grab point in the title's own coordinates.
    ''' </summary>
    Private Sub picタイトル_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        mIsタイトル_ドラッグ = True
        mタイトルXY.X = e.Location.X
        mタイトルXY.Y = e.Location.Y
    End Sub

    Private Sub picタイトル_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If mIsタイトル_ドラッグ Then
            With Getフォーム_クライアント()
                ' The title moves with the form, so the mouse offset from the grab point is how
                ' far the form must move. For example, grabbing at (20,5) and moving to (27,3)
                ' shifts the form 7 right and 2 up.
                .Left += e.Location.X - mタイトルXY.X
                .Top += e.Location.Y - mタイトルXY.Y
                ' The new position is saved under the current office-list type so the bubble can
                ' reopen at the same place.
                mFirstCare_共通情報.サービス種類吹き出し_XY座標(m事業所リスト.JigyosyoListOptionSyurui).X = .Left
                mFirstCare_共通情報.サービス種類吹き出し_XY座標(m事業所リスト.JigyosyoListOptionSyurui).Y = .Top


            End With
        End If

    End Sub

    Private Sub picタイトル_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        mIsタイトル_ドラッグ = False
    End Sub

    Private Sub Showツールチップ(ByVal x As Integer, ByVal y As Integer, ByVal text As String)
        Me.画面_ツールチップ.Show(text, Getフォーム_クライアント, x, y, 30000)
    End Sub
    ''' <summary>
    ''' Only the record's date changes here. The date label set in 初期表示_共通 is not refreshed.
    ''' </summary>
    Public Overridable Sub クライアントForm_Clickカレンダー日付(ByVal sender As MyCalendar, ByVal clickDate As Date, ByVal dayList() As Boolean)

        With CType(Me.Getデータ_基本(), cデータ_日常業務_報告と連絡)
            .年月日 = clickDate

        End With


    End Sub
    ''' <summary>
    ''' This screen always shows the user list.
    ''' </summary>
    Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As TelmeVik.en.XXリスト表示

        Return en.XXリスト表示.利用者情報リスト

    End Function

End Class
