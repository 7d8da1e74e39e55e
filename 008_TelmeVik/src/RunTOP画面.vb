' Builds the top launcher screen inside the main frame form, runs the login loop, and then runs
' the post-login checks before the user reaches the tab screens. Top画面_Show takes the title band,
' background picture and ten image buttons from a designer form and re-parents them into the main
' frame. It then loops on the login dialog until Isログイン可能 succeeds, and afterwards checks the
' licence period, handles version updates, enables buttons by permission and may start an
' automatic backup. Topボタン_リスト, m直前のmode値 and タイトル_帯 are shared state. Top画面_Show must fill them
' before changeアイコンPicture_各モード or the button-order handlers run. Day-based maintenance codes
' unlock the password-clear and login-count-clear buttons.
Imports System.Drawing.Drawing2D

Module RunTOP画面

    Private lbl支援 As Control
    Private lbl提供 As Control
    Private lbl居住 As Control
    ''' <summary>
    ''' Title band picture box taken from the designer form in Top画面_Show; changeアイコンPicture_各モード
    ''' swaps its image according to the current mode flag.
    ''' </summary>
    Private タイトル_帯 As System.Windows.Forms.PictureBox
    Private editionName As String
    ''' <summary>
    ''' Mouse-down point, in the coordinates of the pressed picture box, kept by the drag handlers
    ''' to work out how far to move the parent form.
    ''' </summary>
    Private mStartXY As Point

    ''' <summary>
    ''' Set to True when Top画面_Show starts and back to False by Top画面_Hide.
    ''' </summary>
    Public IsVisible_TOP画面 As Boolean = False
    ''' <summary>
    ''' Start and end time of the latest program download, written into the download log; the log is
    ''' only built when the end time is not the null date.
    ''' </summary>
    Public FTP_最新EXEのDownload開始日時 As Date = Nothing
    Public FTP_最新EXEのDownload終了日時 As Date = Nothing

    ''' <summary>
    ''' Maintenance code for the password-clear button, accepted when Ctrl is held in the login
    ''' dialog: 4649 + 111 + three times the days since 1 January. On 11 January the day count is
    ''' 10, so the value is 4649 + 30 + 111 = 4790. The Integer is turned into a String on return,
    ''' so the login loop compares it as text.
    ''' </summary>
    Public Function Getパスワードクリア_パスワード() As String
        Dim baseDate As Date = DateSerial(d日付関係.西暦Y_Int(d日付関係.当日), 1, 1)
        ' Day count from 1 January of the current year to today, so 1 January gives 0 and the code
        ' changes every day.
        Dim 通算日数 As Integer = DateDiff(DateInterval.Day, baseDate, d日付関係.当日) ' 通算日数を求める
        Dim myPassword As Integer = 4649 + (通算日数 * 3)

        myPassword = 111 + myPassword
        Return myPassword
    End Function

    '******************************************************************
    ' 機能      : 全職員のパスワードをクリア(空白に)する
    '******************************************************************
    Public Sub Clear全ユーザーのパスワード()
        ' Walks every row of the staff table with an empty filter through the update recordset.
        ' Only rows whose valid flag is set get an empty password and today's change date.
        ' Isログイン可能 compares the stored password with the typed text, so these staff then log in
        ' with an empty password box.
        Dim cAdo As cAdo = AdoObj_Upd
        cAdo.GetRs_Update("M_登録情報_職員", "")

        While cAdo.EOF = False
            If cAdo.GetBoolean("有効フラグ") Then
                cAdo.SetString("パスワード", "")
                cAdo.SetDate("パスワード変更日", d日付関係.当日)
                cAdo.Update()
            End If
            cAdo.MoveNext()
        End While
        cAdo = Nothing
    End Sub

    ''' <summary>
    ''' Maintenance code for the login-count-clear path, accepted when Shift is held: 4649 + 222 +
    ''' days since 1 January, with no multiplier. On 11 January it is 4649 + 10 + 222 = 4881.
    ''' </summary>
    Public Function Getログインユーザー数クリア_パスワード() As String
        Dim baseDate As Date = DateSerial(d日付関係.西暦Y_Int(d日付関係.当日), 1, 1)
        Dim 通算日数 As Integer = DateDiff(DateInterval.Day, baseDate, d日付関係.当日) ' 通算日数を求める
        Dim myPassword As Integer = 4649 + (通算日数)

        myPassword = 222 + myPassword
        Return myPassword
    End Function

    '******************************************************************
    ' 機能      : 全てのログイン数をクリア(削除)する
    '******************************************************************
    Public Sub Clearログイン数()
        ' Deletes every row of the login-user table, one row per pass, moving to the next row
        ' after each delete. This empties the table that Isログイン可能なユーザー数オーバー counts.
        Dim cAdo As cAdo = AdoObj_Upd

        cAdo.GetRs_Update("M_ログインユーザー情報", "")
        While cAdo.EOF = False
            cAdo.Delete()
            cAdo.Update()
            cAdo.MoveNext()
        End While
        cAdo = Nothing
    End Sub

    ''' <summary>
    ''' Same day-based scheme with 333 added; on 11 January it gives 4649 + 10 + 333 = 4992.
    ''' </summary>
    Public Function Getデータベースアタッチ_パスワード() As String
        Dim baseDate As Date = DateSerial(d日付関係.西暦Y_Int(d日付関係.当日), 1, 1)
        Dim 通算日数 As Integer = DateDiff(DateInterval.Day, baseDate, d日付関係.当日) ' 通算日数を求める
        Dim myPassword As Integer = 4649 + (通算日数)

        myPassword = 333 + myPassword
        Return myPassword
    End Function

    ''' <summary>
    ''' Seat check made before the password check. A client count of 1 from the licence number means
    ''' a single-PC licence, and no count is made for it. Otherwise the code counts login rows that
    ''' belong to other computers. If that count has reached the licensed number, it shows message
    ''' 1832 and refuses the login. For example, with 5 seats and 5 other PCs already recorded, the
    ''' login is refused.
    ''' </summary>
    Private Function Isログイン可能なユーザー数オーバー() As Boolean
        Dim Tn As Integer = m認証.Calc認証番号からクライアント数_計算("", "")
        If Tn = 1 Then
            Return False
        Else
            Dim Asc As Integer
            Dim cAdo As cAdo = AdoObj_Seq
            ' This computer's own row is left out, so logging in again from the same PC does not
            ' use up a seat; single quotes in the computer name are doubled for the SQL literal.
            cAdo.GetRs(String.Format("Select Count(*) As Cnt From [{0}] {1} [ログイン名] <> '{2}'", "M_ログインユーザー情報", mAdo.AdoMakeSqlWhere("", False), Replace(nネットワーク関係.コンピュータ名, "'", "''")))
            Asc = cAdo.GetInt("Cnt")
            If Tn <= Asc Then
                PropMsg.Show("1832", MsgBoxStyle.OkOnly, "")
                Return True
            End If
            cAdo = Nothing
            Return False
        End If
    End Function

    '******************************************************************************
    ' 機能： Top画面を隠す
    '******************************************************************************
    Public Sub Top画面_Hide()
        ' Hides every control on the main frame and remembers the last control whose name contains
        ' the tab-button marker. It then rebuilds the window through InitWindow and shows only
        ' that tab button again. The frame stays invisible while the controls are hidden and
        ' InitWindow runs.
        Dim タブボタン_AsctiveControl As Control = Nothing

        IsVisible_TOP画面 = False
        'タイトルページを隠す
        Run.メインフレームForm.Visible = False

        For Each myControl As Control In Run.メインフレームForm.Controls
            myControl.Visible = False
            If InStr(myControl.Name, "タブボタン") > 0 Then
                タブボタン_AsctiveControl = myControl
            End If
        Next
        Run.InitWindow()
        Run.メインフレームForm.Visible = True

        If タブボタン_AsctiveControl IsNot Nothing Then
            タブボタン_AsctiveControl.Visible = True
            タブボタン_AsctiveControl.Refresh()
        End If
    End Sub

    '****************************************************************
    '*   機能：輪郭パスを作成をする
    '*
    '*   引数：left : 指定コントロールの左位置
    '*   　　：top : 指定コントロールの上位置
    '*   　　：width : 指定コントロールの幅
    '*   　　：height : 指定コントロールの高さ
    ' * 返り値 : 作成した輪郭パス
    '*
    '****************************************************************
    Private Function make吹き出し輪郭(ByVal left As Integer, ByVal top As Integer, _
                                      ByVal width As Integer, ByVal height As Integer) _
                                      As GraphicsPath
        ' Builds a closed rounded outline from four 90-degree corner arcs, drawn clockwise from
        ' the top-left. The height is first increased by the arc size, and the bottom arcs start
        ' at height - 2 × arc - 4. With arc 24 and height 100 they sit at y 72 to 96. The
        ' right-hand arcs use width - arc as their X, so width works as the right edge's
        ' coordinate.
        Dim path As New GraphicsPath
        Dim r As Rectangle

        ' Writes the module-level arc size, so the 8 set in its declaration is replaced by 24 for
        ' any later use.
        mArcSize = 24
        height = height + mArcSize

        path.StartFigure()

        r = New Rectangle(left, top - 1, mArcSize, mArcSize)
        path.AddArc(r, 180, 90)

        r = New Rectangle(width - mArcSize, top - 1, mArcSize, mArcSize)
        path.AddArc(r, -90, 90)

        r = New Rectangle(width - mArcSize - 0, height - mArcSize - mArcSize - 4, mArcSize, mArcSize)
        path.AddArc(r, 0, 90)

        r = New Rectangle(left, height - mArcSize - mArcSize - 4, mArcSize, mArcSize)
        path.AddArc(r, 90, 90)


        path.CloseFigure()

        Return path
    End Function

    '****************************************************************
    '*   機能：Top画面を表示する
    '
    '****************************************************************
    Public Sub Top画面_Show()
        ' Sets the visible flag first, then builds the whole top screen. The designer form AsForm
        ' is only a container for controls that are already laid out. Each control is added to the
        ' main frame's collection and removed from AsForm, so it lives on the main frame from then
        ' on.
        IsVisible_TOP画面 = True

        Dim AsForm As New fTOP画面

        Dim Ctrls = Run.メインフレームForm.Controls
        ' The title band and the large background picture both get the drag handlers, so pressing
        ' and dragging either of them moves the main frame.
        Ctrls.Add(AsForm.picエディション別タイトル_支援)
        タイトル_帯 = AsForm.picエディション別タイトル_支援
        AsForm.Controls.Remove(タイトル_帯)
        タイトル_帯.SizeMode = PictureBoxSizeMode.AutoSize
        タイトル_帯.Location = New Point(0, 0) '帯の位置
        AddHandler タイトル_帯.MouseDown, AddressOf クライアントForm_PictureBox1_MouseDown
        AddHandler タイトル_帯.MouseMove, AddressOf クライアントForm_PictureBox1_MouseMove

        Dim Pb = AsForm.PictureBox1
        Ctrls.Add(Pb)
        AsForm.Controls.Remove(Pb)
        AddHandler Pb.MouseDown, AddressOf クライアントForm_PictureBox1_MouseDown
        AddHandler Pb.MouseMove, AddressOf クライアントForm_PictureBox1_MouseMove

        Dim MyImageBtn As MyImageボタン
        '//////////////////////////////////////////////////////////////////////////////////////////
        MyImageBtn = AsForm.My利用者ボタン
        ' Each button is stored in the list slot given by its index field. The focus and normal
        ' handlers and changeアイコンPicture_各モード walk all ten slots. All ten slots are filled in this
        ' method, so they must not run before it.
        Topボタン_リスト(利用者情報ボタン_Index) = MyImageBtn
        Ctrls.Add(MyImageBtn)
        AsForm.Controls.Remove(MyImageBtn)
        MyImageBtn.BringToFront()
        ' _MyFocus brings this button above the others and _MyLeave puts every button back into
        ' the normal stacking order.
        AddHandler MyImageBtn._MyClick, AddressOf クライアントForm_btnTop利用者情報_Click
        AddHandler MyImageBtn._MyFocus, AddressOf クライアントForm_btn表示状態_フォーカス
        AddHandler MyImageBtn._MyLeave, AddressOf クライアントForm_btn表示状態_ノーマル
        '///////////////////////////////////////////////////////////////////////////////////////////
        MyImageBtn = AsForm.Myアセスメントボタン
        Topボタン_リスト(アセスメントボタン_Index) = MyImageBtn
        Ctrls.Add(MyImageBtn)
        AsForm.Controls.Remove(MyImageBtn)
        MyImageBtn.BringToFront()
        AddHandler MyImageBtn._MyClick, AddressOf クライアントForm_btnTopアセスメント_Click
        AddHandler MyImageBtn._MyFocus, AddressOf クライアントForm_btn表示状態_フォーカス
        AddHandler MyImageBtn._MyLeave, AddressOf クライアントForm_btn表示状態_ノーマル
        ' ////////////////////////////////////////////////////////////////////////////////////
        MyImageBtn = AsForm.Myサービス計画ボタン
        Topボタン_リスト(サービス計画ボタン_Index) = MyImageBtn
        Ctrls.Add(MyImageBtn)
        AsForm.Controls.Remove(MyImageBtn)
        MyImageBtn.BringToFront()
        AddHandler MyImageBtn._MyClick, AddressOf クライアントForm_btnTopサービス計画_Click
        AddHandler MyImageBtn._MyFocus, AddressOf クライアントForm_btn表示状態_フォーカス
        AddHandler MyImageBtn._MyLeave, AddressOf クライアントForm_btn表示状態_ノーマル
        'セット3ボタン ====================================================================================
        MyImageBtn = AsForm.My月間スケジュールボタン
        Topボタン_リスト(予定管理ボタン_Index) = MyImageBtn
        Ctrls.Add(MyImageBtn)
        AsForm.Controls.Remove(MyImageBtn)
        MyImageBtn.BringToFront()
        AddHandler MyImageBtn._MyClick, AddressOf クライアントForm_btnTop月間ケア計画_Click
        AddHandler MyImageBtn._MyFocus, AddressOf クライアントForm_btn表示状態_フォーカス
        AddHandler MyImageBtn._MyLeave, AddressOf クライアントForm_btn表示状態_ノーマル
        'セット7ボタン ====================================================================================
        MyImageBtn = AsForm.My日常業務ボタン
        Topボタン_リスト(日常業務ボタン_Index) = MyImageBtn
        Ctrls.Add(MyImageBtn)
        AsForm.Controls.Remove(MyImageBtn)
        MyImageBtn.BringToFront()
        AddHandler MyImageBtn._MyClick, AddressOf クライアントForm_btnTop日常業務_Click
        AddHandler MyImageBtn._MyFocus, AddressOf クライアントForm_btn表示状態_フォーカス
        AddHandler MyImageBtn._MyLeave, AddressOf クライアントForm_btn表示状態_ノーマル
        'セット4ボタン ====================================================================================
        MyImageBtn = AsForm.Myスケジュール実績ボタン
        Topボタン_リスト(実績管理ボタン_Index) = MyImageBtn
        Ctrls.Add(MyImageBtn)
        AsForm.Controls.Remove(MyImageBtn)
        MyImageBtn.BringToFront()
        AddHandler MyImageBtn._MyClick, AddressOf クライアントForm_btnTop月間ケア実績_Click
        AddHandler MyImageBtn._MyFocus, AddressOf クライアントForm_btn表示状態_フォーカス
        AddHandler MyImageBtn._MyLeave, AddressOf クライアントForm_btn表示状態_ノーマル
        'セット5ボタン ====================================================================================
        MyImageBtn = AsForm.My請求ボタン
        Topボタン_リスト(請求ボタン_Index) = MyImageBtn
        Ctrls.Add(MyImageBtn)
        AsForm.Controls.Remove(MyImageBtn)
        MyImageBtn.BringToFront()
        AddHandler MyImageBtn._MyClick, AddressOf クライアントForm_btnTop請求_Click
        AddHandler MyImageBtn._MyFocus, AddressOf クライアントForm_btn表示状態_フォーカス
        AddHandler MyImageBtn._MyLeave, AddressOf クライアントForm_btn表示状態_ノーマル

        '//////////////////////////////////////////////////////////////////////////////////
        MyImageBtn = AsForm.My登録情報ボタン
        Topボタン_リスト(登録情報ボタン_Index) = MyImageBtn
        Ctrls.Add(MyImageBtn)
        AsForm.Controls.Remove(MyImageBtn)
        MyImageBtn.BringToFront()
        AddHandler MyImageBtn._MyClick, AddressOf クライアントForm_btnTop登録情報_Click
        AddHandler MyImageBtn._MyFocus, AddressOf クライアントForm_btn表示状態_フォーカス
        AddHandler MyImageBtn._MyLeave, AddressOf クライアントForm_btn表示状態_ノーマル
        'セット8ボタン ====================================================================================
        MyImageBtn = AsForm.My維持管理ボタン
        Topボタン_リスト(維持管理ボタン_Index) = MyImageBtn
        Ctrls.Add(MyImageBtn)
        AsForm.Controls.Remove(MyImageBtn)
        MyImageBtn.BringToFront()
        AddHandler MyImageBtn._MyClick, AddressOf クライアントForm_btnTop維持管理_Click
        AddHandler MyImageBtn._MyFocus, AddressOf クライアントForm_btn表示状態_フォーカス
        AddHandler MyImageBtn._MyLeave, AddressOf クライアントForm_btn表示状態_ノーマル


        '終了ボタン  =======================================================================================
        MyImageBtn = AsForm.My終了ボタン
        Topボタン_リスト(終了ボタン_Index) = MyImageBtn
        Ctrls.Add(MyImageBtn)
        AsForm.Controls.Remove(MyImageBtn)
        MyImageBtn.BringToFront()
        ' Placed at the top edge here; its final position (548, 0) is set by
        ' changeアイコンPicture_各モード when that method lays out the buttons.
        MyImageBtn.Top = 0
        AddHandler MyImageBtn._MyClick, AddressOf クライアントForm_btnTop終了_Click
        AddHandler MyImageBtn._MyFocus, AddressOf クライアントForm_btn表示状態_フォーカス
        AddHandler MyImageBtn._MyLeave, AddressOf クライアントForm_btn表示状態_ノーマル

        ' First layout: m直前のmode値 starts at -1, so every button gets its position and images here.
        ' If no mode flag is set yet, the images for index 0 are used and the title band image is
        ' left as it is.
        changeアイコンPicture_各モード()
        Ctrls = Nothing

        '-------------------------------
        ' プログラム起動時の座標を設定
        Dim P As Form = Run.メインフレームForm
        ' Restores the saved start position and clamps each coordinate between 0 and the
        ' working-area size minus 50. For a working area 1920 wide, a saved X of 3000 becomes 1870
        ' and an X of -10 becomes 0.
        Dim mPoint As Point = PropIni.起動時の座標
        If mPoint.X < 0 Then mPoint.X = 0
        If (My.Computer.Screen.WorkingArea.Width - 50) < mPoint.X Then mPoint.X = My.Computer.Screen.WorkingArea.Width - 50
        If mPoint.Y < 0 Then mPoint.Y = 0
        If (My.Computer.Screen.WorkingArea.Height - 50) < mPoint.Y Then mPoint.Y = My.Computer.Screen.WorkingArea.Height - 50
        P.Location = mPoint
        '- 大きさ(サイズ) -
        P.Size = New Size(AsForm.PictureBox1.Width, AsForm.PictureBox1.Height)

        タイトル_帯.BringToFront()

        ' The frame's size was set from the background picture. It is shown and repainted before
        ' the login dialog opens over it.
        P.Show()
        P.Refresh()

        P = Nothing
        AsForm = Nothing

        Dim WinId As String = ""

        ' A command-line argument starting with -u carries a user id after those two characters.
        ' That id drives an automatic login with a tab as password, and only the first such
        ' argument counts.
        For Each XCmdLine As String In fc.コマンドライン
            If "-u" = Mid(XCmdLine, 1, 2) Then
                _AdoObj_ReNew(False)
                WinId = Mid(XCmdLine, 3)
                Exit For
            End If
        Next

        クライアントForm_btn表示状態_ノーマル(Nothing)
        '-------------------------------------------------
        'ログインダイアログを表示する
        '-------------------------------------------------
        Dim xsvName As String = vbTab
        ' Both start as a tab character, so on the first pass the dialog's server and database
        ' text nearly always differ, and InitDBデータ runs.
        Dim xdbName As String = vbTab
        Dim IsDBAttach As Boolean = False

        ' The wait cursor covers the whole login loop and is released only after a login succeeds.
        Using wCursor As New cWaitカーソル(Run.メインフレームForm, True)
            Win32API.SetForegroundWindow(Run.メインフレームForm.Handle)

            fc.__Isログインダイアログ表示済み = True
            Dim userId As String = ""
            Dim password As String = ""

            PropRes.IsSQL_Server_ログイン成功 = False

            ' These two flags live across passes. A pass in which the typed text matched a
            ' maintenance code sets one of them, and the next showing of the dialog reads it and
            ' clears it.
            Dim Isデータベースログインユーザー数のクリア As Boolean = False
            Dim Isパスワードクリア As Boolean = False

            Do
                Dim Is開発者モード As Boolean = False
                Dim IsDB切り離し As Boolean = False
                Dim IsCtrl押下 As Boolean = False

                ' Automatic login from the -u argument. The tab password is accepted by Isログイン可能
                ' in place of the staff password, and WinId is cleared after a failed try, so the
                ' next pass shows the dialog.
                If "" <> WinId Then
                    userId = Trim(WinId)
                    password = vbTab
                Else
                    Dim fLogin As New dログイン()
                    With fLogin
                        ' After the login-count-clear code was entered, there are two cases. If a
                        ' trial install date is stored, it is reset to today, which restarts the
                        ' trial period. Otherwise the dialog offers the login-count-clear
                        ' maintenance button.
                        If Isデータベースログインユーザー数のクリア Then
                            PropRes.IsSQL_Server_ログイン成功 = True ' 職員情報よけてログインダイアログが表示されている
                            If IsNullDate(PropDB.FC_体験版用インストール日時) = False Then
                                PropDB.FC_体験版用インストール日時 = d日付関係.当日
                                MsgBox("体験版使用期限を延長しました")
                            Else
                                .btnメンテナンス.Visible = True
                                .btnメンテナンス.Text = "ログイン数クリア"
                            End If
                            PropRes.IsSQL_Server_ログイン成功 = False
                        ElseIf Isパスワードクリア Then
                            .btnメンテナンス.Visible = True
                            .btnメンテナンス.Text = "パスワードクリア"
                        End If

                        ' Cleared before the dialog is shown, so each maintenance button is
                        ' offered for only one showing after its code was entered.
                        Isデータベースログインユーザー数のクリア = False
                        Isパスワードクリア = False

                        ' Cancelling the login dialog ends the whole program through 強制終了.
                        If .ShowDialog(Run.メインフレームForm) = DialogResult.Cancel Then
                            aシステム関係.強制終了()
                            Return
                        End If

                        If .cmbユーザ名.SelectedItem IsNot Nothing Then
                            userId = DirectCast(.cmbユーザ名.SelectedItem, cComboData).内部キー
                        End If

                        password = .PasswordTextBox.Text

                        ' The modifier key held when the dialog closes picks the path. Shift with
                        ' one fixed password turns on developer mode. Shift with any other text
                        ' means the text is checked against the login-count-clear code. Ctrl means
                        ' it is checked against the password-clear code.
                        If My.Computer.Keyboard.ShiftKeyDown Then
                            If password = "!""""###" Then
                                Is開発者モード = True
                                PropRes.IsLogin_開発モード = True

                            Else
                                IsDB切り離し = True
                            End If
                        ElseIf My.Computer.Keyboard.CtrlKeyDown Then
                            IsCtrl押下 = True
                        Else

                        End If
                        ' Changing the server or the database resets IsDBAttach, so the
                        ' maintenance dialog below runs again for the new target. It also reloads
                        ' the cached database data.
                        If xsvName <> .cmbサーバー名.Text Then
                            IsDBAttach = False
                            xsvName = .cmbサーバー名.Text
                            PropDB.InitDBデータ()
                        End If
                        If xdbName <> .cmbデータベース名.Text Then
                            IsDBAttach = False
                            xdbName = .cmbデータベース名.Text
                            PropDB.InitDBデータ()
                        End If
                    End With
                End If

                PropRes.IsSQL_Server_ログイン成功 = True

                ' The maintenance dialog runs once for each server and database pair. If it
                ' throws, IsDBAttach stays False, WinId is cleared, and the loop goes back to the
                ' login dialog.
                If IsDBAttach = False Then
                    Try
                        With New dメンテナンス中()
                            .ShowDialog()
                        End With
                        IsDBAttach = True
                    Catch ex As Exception
                        Debug.Print(ex.Message)
                    End Try

                    If IsDBAttach = False Then
                        PropRes.IsSQL_Server_ログイン成功 = False
                        WinId = ""
                        Continue Do
                    End If
                End If


                ' A Shift or Ctrl login never completes. It only arms a maintenance flag when the
                ' typed text equals today's code, and the loop then shows the dialog again. For
                ' example, with Ctrl held on 11 January, typing 4790 makes the next dialog show
                ' the password-clear button.
                PropRes.IsSQL_Server_ログイン成功 = Not (IsDB切り離し OrElse IsCtrl押下)
                If IsDB切り離し Then
                    If Getログインユーザー数クリア_パスワード() = password Then
                        Isデータベースログインユーザー数のクリア = True
                    End If
                ElseIf IsCtrl押下 Then
                    If Getパスワードクリア_パスワード() = password Then
                        Isパスワードクリア = True
                    End If
                Else
                    ' Developer mode logs in as admin with a tab password, which skips both the
                    ' seat check and the staff password.
                    If Is開発者モード Then
                        PropRes.IsSQL_Server_ログイン成功 = Isログイン可能("admin", vbTab)
                    Else
                        ' The seat count is checked before the credentials. A refused seat clears
                        ' WinId, so an automatic login falls back to the dialog.
                        If Isログイン可能なユーザー数オーバー() Then
                            WinId = ""
                            PropRes.IsSQL_Server_ログイン成功 = False
                        Else
                            PropRes.IsSQL_Server_ログイン成功 = Isログイン可能(userId, password)
                            WinId = ""

                        End If
                    End If
                End If
            Loop Until PropRes.IsSQL_Server_ログイン成功
            ' Runs once, after the loop has ended with a successful login.
            s_BackupFile_FirstCareIni()
        End Using
        ' Isログイン可能 has now set exactly one mode flag, so this call swaps images and layout if that
        ' mode differs from the one used at the first layout.
        changeアイコンPicture_各モード()
        認証()

        PropIni.IsFree版はログインダイアログでリモート保守ボタンを隠す = m認証.Is居宅版Free版

        ' Renews the shared database objects after login; the -u path in the command-line scan
        ' above does the same.
        _AdoObj_ReNew(False)

        '------------------------------------------------
        Dim Isデーターベースのサーバプログラムが新しい As Boolean = False

        ' Skipped in debug runs and in developer mode. A client count of 1 or less is treated as a
        ' single-PC licence, and a networked licence compares program dates.
        If False = _IsDebug() AndAlso False = PropRes.IsLogin_開発モード Then
            ' With a single-PC licence, the server name must equal this computer's name, ignoring
            ' case. Otherwise the program shows the reason and exits.
            If 1 >= m認証.Calc認証番号からクライアント数_計算("", "") Then
                ' このチェックをすると、ダブルクリックからのexeを起動した際に
                ' 開発サーバー起動時に下記メッセージが発生する為
                If UCase(nネットワーク関係.コンピュータ名) <> UCase(PropRes.SQL_ServerName) Then
                    MsgBox("認証がスタンダードタイプのため、" & _
                           vbCr & "このクライアントから" & _
                           "サーバー [ " & PropRes.SQL_ServerName & " ] には接続できません。" & _
                           vbCr & "ネットワークタイプへの変更は先に認証番号を設定してください。")
                    aシステム関係.強制終了()
                End If
            Else
                ' Networked licence: if the database holds a newer upload date than the ini's
                ' latest-EXE date, the flag is set. Below, it only adds a reason to the
                ' update-skipped log line.
                Dim IniVer As Date = PropIni.サーバーからのEXE最新更新日
                Dim DBVer As Date = PropDB.FC_プログラムアップロード日付
                If Not IsNullDate(DBVer) Then
                    If IniVer < DBVer Then
                        Isデーターベースのサーバプログラムが新しい = True
                    End If
                End If
            End If
        End If
        '------------------------------------------------
        If 0 = (PropIni.IsMSEE_クルーさまVPN関連調査 And 1) Then
            ' IsMSEE_クルーさまVPN関連調査 is used as bit flags: bit 1 skips this login log line, bit 2
            ' skips the office-specific setup below, and bit 4 skips the mail-arrival setup. A
            ' value of 5 skips the log and the mail setup but keeps the office setup.
            PropLog.PutLog("I", "開始", (PropIni.IniLoginUserSimei & " さんがログインしました。 - PC:" & nネットワーク関係.コンピュータ名) _
            & " Svr:" & PropRes.SQL_ServerName & _
            " PG:" & aシステム関係.バージョン番号_簡易, "")
        End If

        '----------------------------------------------
        If 0 = (PropIni.IsMSEE_クルーさまVPN関連調査 And 2) Then
            ' The office-specific setup is turned on when the licensed office number equals one
            ' fixed value or an ini debug flag is set.
            If ("1470200146" = PropDB.FC_認証時の事業所番号 OrElse PropIni.IsDebug_神奈川ケアさま) Then
                m神奈川ケアさま調査用.Is神奈川ケアさま = True
                m神奈川ケアさま調査用.神奈川ケアさまFK_事業所 = mCashManager.認証適用後のサービス種類別自社FK_事業所List(11)
            End If
            '-----------------------------------------------
        End If

        If 0 = (PropIni.IsMSEE_クルーさまVPN関連調査 And 4) Then
            mCashManager.メール着信_設定()
        End If

        ' Stays True unless trial mode was entered without the trial button. In that case the
        ' office-number warning is shown, and the automatic backup check at the end is skipped.
        Dim 体験版イベント認証不能ダイアログ表示中 As Boolean = True
        If fc.Is体験版モード Then
            ' Trial mode chosen with the trial button shows the remaining days, and ends the
            ' program once 45 days have passed.
            If Is体験版ボタン押下による体験版モード Then
                体験版試用期限メッセージ表示()
            Else
                MsgBox("認証時の事業所番号が、自社の事業所番号としてどのサービスにも指定されていません。「登録情報」の自社情報タブでご確認ください。" & _
                       vbCr & vbCr & _
                       "上記の設定が完了するまで、体験版として動作します。")
                体験版イベント認証不能ダイアログ表示中 = False
            End If
        End If

        ' Latest version number stored in K_管理情報; when several rows come back, the last one read
        ' wins.
        Dim ptLastVer As String = ""

#Region "最終更新日の取得"

        Dim t_列名Sql As String = "居宅版_最新バージョン番号"

        For Each local_cAdo As cAdo In New SelectSQL("K_管理情報", t_列名Sql, "", "", Nothing)
            ptLastVer = local_cAdo.GetString(t_列名Sql)
        Next

        ' An empty stored value or a single-PC licence makes the local version count as the
        ' latest, so the equal-versions branch below runs. ptLastVer is read before the stored
        ' number is updated on the next line, so that update does not change this comparison.
        If "" = ptLastVer OrElse 1 >= m認証.Calc認証番号からクライアント数_計算("", "") Then
            ptLastVer = aシステム関係.バージョン番号_簡易()
        End If

        '最終更新日を更新する　ローカルのexeが最新版ならば
        update最新バージョン番号_ローカルexeが最新版なら()
#End Region

        '--------------
        'HomeページのT頁の更新日付を確認する。
        If "" = WinId AndAlso _
            aシステム関係.GetIntegerVersionNumber(ptLastVer) = aシステム関係.GetIntegerVersionNumber(aシステム関係.バージョン番号_簡易) Then

            ' Only when there was no -u login and the stored latest version equals the running
            ' one: the web page and the FTP update check run.
            HomePageの確認()

            FTPによる自動バージョンアップ確認(False)


        ElseIf "" = WinId AndAlso _
            1 < m認証.Calc認証番号からクライアント数_計算("", "") AndAlso _
            aシステム関係.GetIntegerVersionNumber(ptLastVer) < aシステム関係.GetIntegerVersionNumber(aシステム関係.バージョン番号_簡易()) Then


            ' A networked licence whose stored version is older than the running program reaches
            ' this branch, and nothing runs here.
            If _IsDebug() Then
            Else
            End If

        Else
            ' Any other case only writes a log line with the reasons the update was skipped. A
            ' reason text is added only for the -u start and for a newer program date in the
            ' database.
            PropLog.WriteTextLog("ログイン時の自動バージョンアップ回避" _
                  & " 理由：" & IIf("" <> WinId, "Updaterからの自動起動 ", "") _
                  & IIf(Isデーターベースのサーバプログラムが新しい, "Localサーバからの更新 ", ""))
        End If

        '--------------

        Do最新のEXEダウンロード後の処理()


        ' This dialog is shown on every login, after the downloaded-program handling above.
        Dim d最新 As New d最新のプログラムをローカルサーバーからダウンロード()
        d最新.ShowDialog()

        '-------------------------------------------
        Run.メインフレームForm.MakeTitle()

        ' Each top button is enabled from the logged-in user's permission for the tab it opens,
        ' and refreshed so its disabled image shows at once.
        Topボタン_リスト(請求ボタン_Index).Enabled = RunNew_タブボタン_タブシート.Isタブボタン_ログインユーザー_有効権限(en.タブボタン_番号.請求)
        Topボタン_リスト(請求ボタン_Index).Refresh()

        ' In residence mode some buttons open different tabs, so their permissions come from
        ' 入居状況管理, 健康管理 and 利用管理, matching the click handlers.
        If fc.Is居住モード Then
            Topボタン_リスト(利用者情報ボタン_Index).Enabled = RunNew_タブボタン_タブシート.Isタブボタン_ログインユーザー_有効権限(en.タブボタン_番号.利用者情報)
            Topボタン_リスト(利用者情報ボタン_Index).Refresh()
            'アセスメント(入居管理)
            Topボタン_リスト(アセスメントボタン_Index).Enabled = RunNew_タブボタン_タブシート.Isタブボタン_ログインユーザー_有効権限(en.タブボタン_番号.入居状況管理)
            Topボタン_リスト(アセスメントボタン_Index).Refresh()
            '予定管理(健康管理)
            Topボタン_リスト(予定管理ボタン_Index).Enabled = RunNew_タブボタン_タブシート.Isタブボタン_ログインユーザー_有効権限(en.タブボタン_番号.健康管理)
            Topボタン_リスト(予定管理ボタン_Index).Refresh()
            '---------------------------------------------------
            Topボタン_リスト(実績管理ボタン_Index).Enabled = RunNew_タブボタン_タブシート.Isタブボタン_ログインユーザー_有効権限(en.タブボタン_番号.利用管理)
            Topボタン_リスト(実績管理ボタン_Index).Refresh()
        Else
            Topボタン_リスト(アセスメントボタン_Index).Enabled = RunNew_タブボタン_タブシート.Isタブボタン_ログインユーザー_有効権限(en.タブボタン_番号.アセスメント)
            Topボタン_リスト(アセスメントボタン_Index).Refresh()
        End If

        Topボタン_リスト(請求ボタン_Index).Enabled = RunNew_タブボタン_タブシート.Isタブボタン_ログインユーザー_有効権限(en.タブボタン_番号.請求)
        changeアイコンPicture_各モード()

        ' The record-package edition hides four buttons and moves the others into their place.
        ' This runs after the last changeアイコンPicture_各モード call above, because that method sets
        ' every button visible again and resets the positions when the mode changes.
        If m認証.Is記録パッケージ版 Then
            Topボタン_リスト(アセスメントボタン_Index).Visible = False
            Topボタン_リスト(日常業務ボタン_Index).Visible = False
            Topボタン_リスト(実績管理ボタン_Index).Visible = False
            Topボタン_リスト(請求ボタン_Index).Visible = False

            '          並び順の入れ替え
            '          ＜記録パッケージ版＞
            '      　　  【予定実績管理（緑）】についてですが、
            '          【利用者状況等記録（赤）】【サービス計画(黄）】の下にお願いします。
            '          【個人情報更新（水色）】【各種登録情報】についてですが、
            '          【資料作成（薄水色）】【維持管理（ピンク）】の下にお願いします。
            Topボタン_リスト(登録情報ボタン_Index).Location = Topボタン_リスト(予定管理ボタン_Index).Location
            ' Registration and maintenance take the old places of the schedule and daily-work
            ' buttons, so these two lines must run before those buttons are moved.
            Topボタン_リスト(維持管理ボタン_Index).Location = Topボタン_リスト(日常業務ボタン_Index).Location

            ' Schedule moves to the service-plan column, two pixels above the user-info row, and
            ' service plan moves to the assessment column. With the support layout they end at
            ' (442, 101) and (237, 101). The first line has to read the service-plan button's Left
            ' before the second line moves it.
            Topボタン_リスト(予定管理ボタン_Index).Location = New Point(Topボタン_リスト(サービス計画ボタン_Index).Left, Topボタン_リスト(利用者情報ボタン_Index).Top - 2)
            Topボタン_リスト(サービス計画ボタン_Index).Location = New Point(Topボタン_リスト(アセスメントボタン_Index).Left, Topボタン_リスト(利用者情報ボタン_Index).Top - 2)

        End If

        RunNew_タブボタン_タブシート.タブボタン_モード切替_再表示()

        ' Automatic backup is offered only to admin users who did not start trial mode with the
        ' trial button, and only while the flag above is still True.
        Dim bkDay As Integer = 7 '(前回のバックアップから7日経過で自動バックアップ)
        If PropRes.IsUserAdmin AndAlso Is体験版ボタン押下による体験版モード = False Then

            If 体験版イベント認証不能ダイアログ表示中 Then

                ' A backup is due when no last-backup date is stored or more than 7 days have
                ' passed. Ten days since the last backup gives Days = 10, which is over 7. The
                ' message caps the shown figure at 365 days.
                Dim Days = DateDiff(DateInterval.Day, PropDB.FC_前回標準バックアップ日時, d日付関係.当日())
                If isNullDate(PropDB.FC_前回標準バックアップ日時) OrElse Days > bkDay Then
                    MsgBox("前回からのバックアップ間隔が開き過ぎています(" & Math.Min(365, Days) & "日間)ので、" & _
                           "今回はドライブ[" & Mid(aシステム関係.実行時のEXEパス, 1, 2) & "]に自動でバックアップを行います。" & _
                           vbCr.ToString() & vbCr.ToString() & "お使いのコンピュータの突然の故障も考えて、改めてＵＳＢメモリやＭＯなどの外部のメディアにバックアップされることを強く推奨します。")

                    ' Holding Shift skips the backup itself, but the last-backup date below is
                    ' still set to today.
                    If False = My.Computer.Keyboard.ShiftKeyDown Then
                        Dim st_Version As Version = My.Application.Info.Version
                        ' File name: the current month, day, hour and minute, then the version
                        ' major, minor and three-digit build, the licensed office number and the
                        ' edition text. The extension chosen next depends on the old-format ini
                        ' setting.
                        Dim st_Edition = "Ver{0}_{1}_{2:000}_{3}【" & fc.aシステム関係.__Edition文字列 & "】"
                        Dim ver = String.Format(st_Edition, st_Version.Major, st_Version.Minor, st_Version.Build, PropDB.FC_認証時の事業所番号)

                        Dim 説明 = String.Format("{0}.{1}", Format(Now, "MM月dd日HH時mm分"), ver)
                        Dim mBackupFileName As String = 説明

                        If PropIni.IsProgram_バックアップ旧形式 Then
                            mBackupFileName = mBackupFileName & ".TB_"
                        Else
                            mBackupFileName = mBackupFileName & ".SB_"
                        End If

                        ' The first three characters of the program path give the drive root. The
                        ' backup goes into a fixed folder there, and the full path is set before
                        ' the backup dialog opens.
                        mBackupRestoreFullPath = Mid(aシステム関係.実行時のEXEパス, 1, 3) & _
                                                                    "FirstCareバックアップ"


                        mBackupRestoreFullPath = mBackupRestoreFullPath & "\" & mBackupFileName


                        With New cダイアログ_バックアップと復旧(cダイアログ_バックアップと復旧.enバックアップ_コマンド.バックアップ)
                            'バックアップを行う
                            .Getフォーム_クライアント.ShowDialog(Run.クライアントForm)
                        End With
                    End If

                    ' Written after the message whether or not the backup ran or finished, so the
                    ' next reminder counts from today.
                    PropDB.FC_前回標準バックアップ日時 = d日付関係.当日()
                End If
            End If
        End If
    End Sub

    '#####################################################################################################
    ' 第三関数 : ダウンロードフォルダ内の〔１〕ダウンロードが完了している事を確認する
    '          : 〔２〕ダウンロードフォルダのexeを、T5プログラムフォルダ内に全てコピーする
    '          : 〔３〕message.txtを確認してexeを起動する
    '              〔３－１〕起動したexeは「ファイル名_バージョン番号.exe」とする
    '              〔３－２〕同名の異なるバージョン番号のexeファイルは、起動前に全て削除する
    '              〔３－３〕起動は、0065行目のrun.exe -tmpPath フルパス で行う
    '#####################################################################################################
    Public Sub Do最新のEXEダウンロード後の処理()
        ' Only admin users handle a downloaded program package, and only when the file given by
        ' f_EX_ファイル名の取得 exists. Otherwise the method does nothing.
        If PropRes.IsUserAdmin = False Then

        Else
            Dim fpath = f_EX_ファイル名の取得()

            If fファイル関係.Isファイルが存在(fpath) Then

                Dim NordDate As Date = d日付関係.当日
                Dim Dialog印刷 As New d印刷中
                Dim wDir As String
                Dim cmd As String

                ' The progress dialog cannot be cancelled, and every exit path below closes it
                ' before leaving.
                Dialog印刷.InitContors("プログラムの展開", "最新プログラムを展開＆確認中です。お待ちください....")
                Dialog印刷.btnCancel.Enabled = False
                Dialog印刷.Show(Run.メインフレームForm)

                '☆ 解凍するフォルダを先に設定しておく
                Dim tmpPath = String.Format("{0}\{1}", _
                                            aシステム関係.実行時のEXEパス, _
                                            "アップデートTemp")
                ' 解凍するフォルダの中身を空にしておく
                Call 空のDownloadフォルダを作成(tmpPath)
                ' InStrRev finds the last backslash and Mid keeps it, so the name starts with a
                ' backslash and can be appended to the folder path directly. For example,
                ' C:\a\b.zip gives \b.zip.
                Dim fname As String = Mid(fpath, InStrRev(fpath, "\"))
                'ダウンロードZIPファイルを解凍先フォルダへコピーする
                Call fファイル関係.ファイルを複写(fpath, String.Format("{0}{1}", tmpPath, fname))

                ' When message.txt sits next to the program, it is copied into the temp folder and
                ' then written again there line by line from its CRLF-split text.
                If fファイル関係.Isファイルが存在(aシステム関係.実行時のEXEパス & "\message.txt") Then
                    Dim sfile As String = aシステム関係.実行時のEXEパス & "\message.txt"
                    Dim dfile As String = String.Format("{0}{1}", tmpPath, "\message.txt")


                    Call fファイル関係.ファイルを複写(sfile, dfile)

                    Dim arry As String() = Split(My.Computer.FileSystem.ReadAllText(sfile, System.Text.Encoding.Default), vbCrLf)

                    System.IO.File.WriteAllLines(dfile, arry)
                End If

                'ワーキングフォルダを作る
                wDir = String.Format("{0}\{1}", _
                                     aシステム関係.実行時のEXEパス, _
                                     "download")

                ' The download folder is emptied before extraction, so the checks below only see
                ' files from this package.
                Call 空のDownloadフォルダを作成(wDir)

                ' The package is renamed to a fixed name in the program folder. Any older file
                ' with that name is deleted first so the rename target is free.
                Dim TmpExeFileName As String = String.Format("{0}\{1}.yz2a6", _
                                                           aシステム関係.実行時のEXEパス, _
                                                           "download")
                '  ||| TmpExeFileName のファイルが存在する場合は削除する |||
                If fファイル関係.Isファイルが存在(TmpExeFileName) Then
                    fファイル関係.ファイルを削除(TmpExeFileName) ' 既存ファイルの削除を行う
                End If
                Call fファイル関係.ファイルの変名(fpath, TmpExeFileName)

                '- Downloadまでの処理を行う
                cmd = String.Format("""{0}\yz2.exe"" -d ""{0}\{1}""", _
                                    aシステム関係.実行時のEXEパス, _
                                    "download")

                ' Runs the extractor hidden with the download folder as target. If it fails to
                ' start, the method stops without touching the package any further.
                If aシステム関係.プログラムの起動(cmd, True, AppWinStyle.Hide) = False Then
                    MsgBox("プログラムの起動に失敗しました。処理を中断します。")
                    If _IsDebug() Then Stop
                    Dialog印刷.Close()
                    Exit Sub
                End If

                ' The extracted message.txt lists the expected files, and a package without it is
                ' rejected.
                fpath = String.Format("{0}\{1}\{2}", aシステム関係.実行時のEXEパス, "download", "message.txt")
                If fファイル関係.Isファイルが存在(fpath) = False Then
                    MsgBox("ダウロードファイルを正しく、解凍出来ませんでした。処理を中断します。 - message.txt なし")
                    Dialog印刷.Close()
                    Exit Sub
                End If

                ' IsOK starts True and is set False by a missing file, any exception, or a bad
                ' date or size when Shift is not held.
                Dim IsOK = True
                Try
                    Dim tArry As String() = System.IO.File.ReadAllLines(fpath, System.Text.Encoding.Default)
                    If tArry IsNot Nothing AndAlso 0 = tArry.Length Then
                    End If
                    Dim spArry As String()
                    For t = 1 To tArry.Length - 1
                        spArry = Split(tArry(t), " ")
                        ' Growing the array to four elements turns missing fields into Nothing, so
                        ' a short line does not cause an index error.
                        ReDim Preserve spArry(3)
                        ' Only entries whose name contains .EXE, in any case, are checked.
                        If 0 = InStr(UCase(spArry(0)), ".EXE") Then '01.EXE 以外は処理をしない
                            Continue For
                        End If

                        Dim oldVerDir As String = String.Format("{0}\{1}", aシステム関係.実行時のEXEパス, "download")
                        fpath = oldVerDir & "\" & spArry(0)

                        If fファイル関係.Isファイルが存在(fpath) = True Then
                            Dim DifMs As Long
                            Dim DifFs As Long
                            Dim fDate As Date = fファイル関係.ファイルの更新日を取得(fpath)

                            ' Date and time are joined and must parse as a date. A bad value
                            ' always ends the loop, and IsOK stays True only when Shift is held.
                            If Not Information.IsDate(spArry(1) & " " & spArry(2)) Then
                                MsgBox("ファイルの日付が不正です。処理を中断します。 - " & spArry(1) & " " & spArry(2))
                                If False = My.Computer.Keyboard.ShiftKeyDown Then
                                    IsOK = False
                                End If
                                Exit For
                            End If
                            ' Times that differ by less than 3 minutes count as the same, so a
                            ' 2-minute difference passes and a 3-minute one fails. A passing file
                            ' then also has its size compared exactly.
                            DifMs = Math.Abs(DateDiff(DateInterval.Minute, fDate, CDate(spArry(1) & " " & spArry(2))))
                            If 3 <= DifMs Then
                                MsgBox("ファイルの日付が一致しません。処理を中断します。 - " & spArry(1) & " " & spArry(2) & vbCr & " 実ファイル日付:" & fDate)
                                If False = My.Computer.Keyboard.ShiftKeyDown Then
                                    IsOK = False
                                    Exit For
                                End If
                            Else
                                ' Size comes from the file and is compared with the listed byte
                                ' count. With Shift held, a mismatch is only reported and the loop
                                ' goes on.
                                DifFs = fファイル関係.ファイルのサイズを取得(fpath)
                                If DifFs <> ToInt(spArry(3), False) Then
                                    MsgBox("ファイルのサイズが一致しません。処理を中断します。 - " & spArry(3) & " バイト" & vbCr & " 実ファイルサイズ:" & DifFs & " バイト")
                                    If False = My.Computer.Keyboard.ShiftKeyDown Then
                                        IsOK = False
                                        Exit For
                                    End If
                                End If
                            End If
                        Else
                            ' A listed EXE that is missing always fails, even with Shift held.
                            MsgBox("ファイルが存在しません。処理を中断します。 - " & fpath)
                            IsOK = False
                            Exit For
                        End If
                    Next

                Catch ex As Exception
                    MsgBox("予期せぬエラーが発生しました。 " & ex.Message)
                    IsOK = False
                End Try
                ' After a failure, holding Shift asks whether to go on; without Shift the update
                ' stops here.
                If IsOK = False Then
                    If My.Computer.Keyboard.ShiftKeyDown Then
                        If MsgBoxResult.No = MsgBox("続行しますか？", MsgBoxStyle.YesNo) Then
                            Dialog印刷.Close()
                            Exit Sub
                        End If
                    Else
                        Dialog印刷.Close()
                        Exit Sub
                    End If
                End If

                ' Outside developer mode the upload check always runs. In developer mode the user
                ' is asked first.
                If PropRes.IsLogin_開発モード = False OrElse _
                   MsgBoxResult.Yes = MsgBox("【ファーストケア ヘルプデスクによるログイン】" & vbCr & _
                                             "　　ローカルサーバーに、更新プログラムをアップロードしますか？", _
                                             MsgBoxStyle.YesNo) Then
                    ' When Is最新のEXEをサーバーにアップロード必要 reports that an upload is needed, the renamed
                    ' package name is set and the upload dialog runs.
                    If mローカルのEXE自動アップデート.Is最新のEXEをサーバーにアップロード必要() Then
                        UploadProgram = "download.yz2a6"
                        With New dローカルサーバーにプログラムアップロード中
                            .ShowDialog()
                        End With
                    End If
                End If

                'DLしたファイル名で実行する
                If fファイル関係.Isファイルが存在(TmpExeFileName) Then
                    ' The renamed package is removed once it is no longer needed.
                    fファイル関係.ファイルを削除(TmpExeFileName)
                End If

                '１）ダウンロード結果のログをアップロード
                Call uploadFTPにEXEのダウンロード情報(wDir)

                '２）本体プログラム最新化処理
                If _Web常駐ソフト専用圧縮ファイル作成() = False Then
                Else
                    ' The result of the web packing and upload is ignored, and the steps below run
                    ' either way.
                    If _Web最新のEXEをサーバーにアップロード() = False Then
                    End If
                End If
                ' The progress dialog closes before DownloadフォルダからEXEのバージョンアップ is called.
                Dialog印刷.Close()
                DownloadフォルダからEXEのバージョンアップ()
            End If

        End If

    End Sub
    '------------------------------------------------------
    'サーバーの exe の 最終更新日より　ローカルのexeファイルが新しければ　
    'Iniの最終更新日を差し替える
    '------------------------------------------------------
    Private Sub update最新バージョン番号_ローカルexeが最新版なら()
        '----------------------------------------------
        If fc.Isスタンダードタイプ Then Exit Sub

        '------------------------------------------------------
        If fファイル関係.Isファイルが存在(aシステム関係.downloadフォルダ内のexePath) = False Then
            ' Nothing is done unless the download folder holds an EXE.
            Exit Sub
        End If

        ' Under the user lock, the stored latest version number is raised to the downloaded EXE's
        ' number when that number is higher. A lower or equal number leaves it unchanged.
        Dim tLockc As cAdo = LockDB(en.LOCK_TYPE.LOCK_RIYOSYA)
        Try
            With tLockc
                ' The filter limits the recordset to rows with a non-null update key, and only the
                ' current row is read and updated.
                .GetRs_Update("K_管理情報", "[更新キー] Is Not Null")
                If aシステム関係.GetIntegerVersionNumber(.GetString("居宅版_最新バージョン番号")) < _
                   aシステム関係.GetIntegerVersionNumber(aシステム関係.downloadフォルダ内のexe_バージョン番号) Then
                    ' Debug logging is turned on just for this line and then set to False, not
                    ' back to whatever it was before.
                    PropIni.IsDebug_ログ出力 = True
                    PropLog.Debugログ出力(String.Format("最新バージョン番号の更新：【{0}】から【{1}】", .GetString("居宅版_最新バージョン番号"), aシステム関係.downloadフォルダ内のexe_バージョン番号))
                    PropIni.IsDebug_ログ出力 = False
                    .SetString("居宅版_最新バージョン番号", aシステム関係.downloadフォルダ内のexe_バージョン番号)
                    .Update()
                End If
            End With
        Catch ex As Exception
            ' After an exception the lock is cancelled here, and the Finally block below still
            ' calls UnLockDB.
            CancelLockDB(tLockc)
            PropLog.ExceptionLog("update最新バージョン番号_ローカルexeが最新版なら")
        Finally
            UnLockDB(tLockc, "", Date.MinValue)
        End Try

    End Sub
    '#####################################################################################################
    ' 第二関数 : message.txt ファイルの内容から、最新プログラムのダウンロード情報をアップロードする
    '#####################################################################################################
    Private Sub uploadFTPにEXEのダウンロード情報(ByVal downloadPath As String)
        '１ - message.txt ファイルを読み込む
        Dim messagepath As String = downloadPath & "\" & "message.txt"
        '２ - message.txt の内容で、最新プログラムのダウンロードが完了している事を確認する
        If fファイル関係.Isファイルが存在(messagepath) AndAlso _
           IsNullDate(FTP_最新EXEのDownload終了日時) = False Then

            '-ダウンロード情報をアップロードする
            Dim Lines() As String = Split(My.Computer.FileSystem.ReadAllText(messagepath, System.Text.Encoding.Default), vbCrLf)

            ' Needs the extracted message.txt and a download end time. The first line must hold
            ' the new version.
            If Lines Is Nothing OrElse 0 = Lines.Length Then
                Exit Sub
            End If
            ' The first line must start with "5." and characters 5 to 7 must be numeric. For
            ' example 5.2.123 passes with 123, while characters 3 and 4 are not checked.
            If "5." <> Mid(Lines(0), 1, 2) OrElse False = s文字関係.Is数値(Mid(Lines(0), 5, 3), True, True) Then
                MsgBox("ダウンロード情報が不正のため更新できません。バージョン番号が「5.N.NNN」ではありません。- " & Lines(0))
                Exit Sub
            End If
            Dim Version = Mid(Lines(0), 1, 7)
            Dim filePath As String
            ' Log file name: licensed office number, an underscore, the first two characters of
            ' the licence number, then .txt.
            Dim DownLoad_file As String = String.Format("{0}_{1}.txt", _
                                                        PropDB.FC_認証時の事業所番号, _
                                                        Mid(PropDB.FC_認証番号, 1, 2))
            filePath = aシステム関係.実行時のEXEパスを追加した完全パスを作成(DownLoad_file)
            Dim wVer As String = ""
            Try
                wVer = Mid(Version, 1, 7)
                Dim c = m認証.Calc認証番号からクライアント数_計算("", "")
                ' One line with the start time, the old version, the new version, the office name,
                ' the PC name, the server, the database and the client count, in that order.
                ' Placeholder 7 is the PC name, so it appears before server and database even
                ' though it is the last argument.
                Dim wrStr As String = String.Format("{0} {1} -> {2} {3} PC:{7} Sv:{4} {5} C({6})", _
                FTP_最新EXEのDownload開始日時, aシステム関係.バージョン番号(), _
                wVer, PropDB.FC_認証時の事業所番号によるサービス事業所名称, _
                PropRes.SQL_ServerName, PropRes.SQL_DbName, _
                c, nネットワーク関係.コンピュータ名)
                ' The end time goes on a second line, and the file is overwritten, not appended
                ' to.
                wrStr = wrStr & vbCrLf & String.Format("{0}", FTP_最新EXEのDownload終了日時)
                My.Computer.FileSystem.WriteAllText(filePath, wrStr, False)
                ' The local file is uploaded by FTP and then deleted. Any exception in these steps
                ' is swallowed, so a failed upload does not stop the update.
                cFTP.FTP_UploadFile("ftp://updates.example/customer_download/v5/download_log/", DownLoad_file, "<FTP_USER>", "<FTP_PASSWORD>", filePath)

                If fc.fファイル関係.Isファイルが存在(filePath) = True Then
                    fファイル関係.ファイルを削除(filePath)
                End If
            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Checks the licence period and the licence number after login. It can show warnings, set the
    ''' function-restriction flag, or keep the licence dialog open until a valid number or trial
    ''' mode is chosen.
    ''' </summary>
    Private Sub 認証()
        m認証.Is認証期限切れ_機能制限中 = False
        Dim Limdate As Date = Nothing
        Dim disp7 As Date
        Dim disp15 As Date
        Dim Today As Date

        ' Round-trips today's date through the year-month-day text, so the comparisons below use
        ' the date without time.
        Today = CDate(d日付関係.西暦YMD(d日付関係.当日()))

        If Is体験版モード = False Then

            Limdate = PropDB.FC_認証期限日付
            ' Monthly users get 7 days after the expiry date before the expired notice replaces
            ' the connection-failure notice.
            disp7 = d日付関係.翌日または前日(Limdate, 7)

            If m認証.IsVer5月額契約ユーザ Then

                ' A monthly user whose expiry date has passed is offered online activation.
                ' Declining it, failing it or succeeding leads to one of three outcomes below.
                If Limdate < Today Then

                    dFTPによる月額利用型アクティベーション.Isアクティベーション成功 = False

                    Dim MyChk As Boolean = False

                    If vbYes = MsgBox("インターネット経由でアクティベーション(認証)" & vbCr & "を行うために、認証サイトへ接続しますか？", MsgBoxStyle.YesNo) Then
                        Dim d月額利用 As New dFTPによる月額利用型アクティベーション
                        d月額利用.ShowDialog()
                        MyChk = True
                    End If
                    ' Activation declined. Within 7 days after expiry only a notice is shown.
                    ' Later the expired notice also turns on the restriction and stores the expiry
                    ' date as the base-month limit.
                    If MyChk = False Then
                        If Today <= disp7 Then
                            With New d月額利用_1_接続失敗()
                                Beep()
                                .lblご利用期限日.Text = d日付関係.和暦YMD(Limdate, False)
                                .ShowDialog()
                            End With
                        Else
                            With New d月額利用_2_期限切れ()
                                Beep()
                                .lblご利用期限日.Text = d日付関係.和暦YMD(Limdate, False)
                                .ShowDialog()
                                m認証.Is認証期限切れ_機能制限中 = True
                                PropDB.FC_基準年月作成期限日付 = Limdate
                            End With
                        End If
                    Else
                        ' Activation tried: a failure turns on the restriction.
                        If False = dFTPによる月額利用型アクティベーション.Isアクティベーション成功 Then
                            With New d月額利用_3_認証不可()
                                Beep()
                                .ShowDialog()
                                m認証.Is認証期限切れ_機能制限中 = True
                            End With
                        Else
                            With New d月額利用_4_認証OK()
                                Dim myDay As Integer
                                Beep()
                                .ShowDialog()
                                ' On success the new expiry date falls in next month, on the old
                                ' day capped at 28. An old day of 31 reached in March gives 28
                                ' April. DateSerial rolls month 13 into January of the next year.
                                myDay = Math.Min(d日付関係.日付D_Int(Limdate), 28)
                                Limdate = DateSerial(d日付関係.西暦Y_Int(d日付関係.当日), d日付関係.西暦M_Int(d日付関係.当日) + 1, myDay)
                                PropDB.FC_認証期限日付 = Limdate
                                PropDB.FC_基準年月作成期限日付 = Nothing
                            End With
                        End If
                    End If
                End If
            Else
                '一般ユーザーの認証期限
                If IsNullDate(Limdate) = False Then
                    ' Bought licences are warned from 30 days before the expiry date up to the
                    ' expiry date, both ends included. Ten days before expiry the label shows 10
                    ' days left.
                    disp15 = d日付関係.翌日または前日(Limdate, -30)

                    If disp15 <= Today AndAlso Today <= Limdate Then
                        If m認証.Is居宅版Free版 Then
                            With New dフリー版Honey_直前警告と終了のお知らせ()
                                Beep()
                                .ShowDialog()
                            End With
                        Else
                            With New d一括購入_1_直前警告()
                                Beep()
                                .lblご利用期限日.Text = d日付関係.和暦YMD(Limdate, False)
                                .lbl残り日付.Text = "（あと " & DateDiff(DateInterval.Day, Today, Limdate) & " 日）"
                                .ShowDialog()
                            End With
                        End If

                    ElseIf IsNullDate(Limdate) = False AndAlso Limdate < Today Then
                        ' Past the expiry date the restriction is turned on and the expiry date is
                        ' kept as the base-month limit.
                        If m認証.Is居宅版Free版 Then
                            With New dフリー版Honey_直前警告と終了のお知らせ()
                                Beep()
                                .ShowDialog()
                            End With
                        Else
                            With New d一括購入_2_認証不可()
                                Beep()
                                .lblご利用期限日.Text = d日付関係.和暦YMD(Limdate, False)
                                .ShowDialog()
                            End With
                        End If
                        ' The restriction flag is set here after either notice.
                        m認証.Is認証期限切れ_機能制限中 = True
                        PropDB.FC_基準年月作成期限日付 = Limdate
                    Else
                    End If
                End If
            End If
        End If

        If Is体験版モード = False Then

            ' A valid licence number with a stored expiry date ends the check. An empty or invalid
            ' number, or a valid number without an expiry date, goes on to the loop.
            If "" = PropDB.FC_認証番号 OrElse False = m認証.Check認証番号の妥当性(PropDB.FC_認証時の事業所番号, PropDB.FC_認証番号) Then
            ElseIf IsNullDate(PropDB.FC_認証期限日付) = False Then
                Exit Sub
            End If

            Dim f As Boolean = False

            ' A valid number ends the loop at once. Otherwise the licence dialog is shown until
            ' trial, OK, or Cancel followed by exit.
            Do
                If "" <> PropDB.FC_認証番号 AndAlso m認証.Check認証番号の妥当性(PropDB.FC_認証時の事業所番号, PropDB.FC_認証番号) Then
                    Exit Do
                End If
                ' For the limited trial build, trial mode is entered without showing the licence
                ' dialog.
                If Is期間限定の体験版 Then
                    MsgBox("このバージョンは、期間限定のフリー版です。" & vbCr & _
                           "平成21年5月15日までは、機能制限なしに使用できます。" & vbCr & vbCr & _
                           "※ 平成21年度報酬改定が暫定のため、随時更新していきます" & vbCr & _
                           "　 ので、プログラムのバージョンアップを行ってください。")
                    fc.Is体験版モード = True
                    mCashManager.Set認証適用後の自社のFK_サービス提供事業所List(AdoObj_Seq)
                    Exit Do
                Else
                    Dim r As DialogResult
                    ' f becomes True once the dialog is shown, and only the Cancel path resets it,
                    ' so OK leaves the loop without checking the new number again.
                    With New d認証()
                        r = .ShowDialog()
                        f = True

                        ' Choosing trial in the dialog turns on trial mode and rebuilds the
                        ' licence-based office list.
                        If .Is体験版Click Then
                            fc.Is体験版モード = True
                            mCashManager.Set認証適用後の自社のFK_サービス提供事業所List(AdoObj_Seq)

                        ElseIf r = Windows.Forms.DialogResult.Cancel Then
                            If MsgBoxResult.Yes = MsgBox("終了しますか？", MsgBoxStyle.YesNo) Then
                                aシステム関係.強制終了()
                            End If
                            ' Answering No to exit shows the licence dialog again.
                            f = False
                        Else
                            ' The number and office number from the dialog are stored without
                            ' further checks here.
                            PropDB.FC_認証番号 = .認証Str
                            PropDB.FC_認証時の事業所番号 = .txtNum事業所番号.TextBox1.Text

                            If m認証.IsVer5月額契約ユーザ Then
                            Else

                            End If

                        End If
                    End With
                End If
            Loop While f = False
        End If
    End Sub

    ''' <summary>
    ''' The trial lasts 45 days from the stored install date. Installed 40 days ago gives 5 days
    ''' left, and 46 days ago gives -1, which ends the program.
    ''' </summary>
    Private Sub 体験版試用期限メッセージ表示()
        If Is体験版モード Then

            Dim Days = 45 - DateDiff("d", PropDB.FC_体験版用インストール日時, d日付関係.当日())
            ' An install date in the future gives more than 45 days, and that is treated as
            ' expired.
            If Days > 45 Then
                Days = -1
            End If

            If Days < 0 Then
                MsgBox("ご試用期間が４５日間を超えました。終了します。")
                aシステム関係.強制終了()
            Else
                MsgBox("ご試用期間は残り " & Days & " 日です。")
            End If
        End If
    End Sub

    ''' <summary>
    ''' A password of two tab characters is accepted by Isログイン可能 for any staff code it finds.
    ''' </summary>
    Public Function Debug用ログインユーザ切替え(ByVal userId As String) As Boolean
        Return Isログイン可能(userId, vbTab & vbTab)
    End Function

    ''' <summary>
    ''' Checks the user and password, copies the user's permissions into PropRes, and aligns the PC
    ''' clock with the server if asked. It then records this computer's login row and picks exactly
    ''' one operating mode. A failure returns False after a message, and the login loop then shows
    ''' the dialog again.
    ''' </summary>
    Private Function Isログイン可能(ByVal userId As String, ByVal password As String) As Boolean
        Dim cSd職員 As New cデータ_ログイン

        ' For "admin" a built-in administrator record is prepared, with "admin" as both code and
        ' password.
        If "admin" = userId Then
            cSd職員.SyokuinCode = userId
            cSd職員.Sei = userId
            cSd職員.Password = userId
            cSd職員.IsYuko = True
            cSd職員.Is権限_Admin = True
            Dim cAdo As cAdo = AdoObj_Seq

            With cAdo
                ' When a valid staff member with admin rights exists, only the tab password is
                ' accepted, and it logs in as the first such staff member. Any other password is
                ' refused with a message.
                .GetRs_SelectAll("M_登録情報_職員", "[権限_Admin] Is Not Null And [有効フラグ] Is Not Null", "")
                If .EOF = False Then
                    If vbTab = password Then
                        cSd職員.LoadData_Ado(cAdo)
                        userId = cSd職員.SyokuinCode
                    Else
                        Dim msg As New MsgBox_FC("ログインできません。(登録済みのユーザーでログインしてください)" & vbCr & vbCr & _
                                       "  ※ ユーザ名の右横にある「再取得」ボタンを押すとユーザの一覧が表示されます", _
                                       MsgBoxStyle.OkOnly, "", "ヘルプデスク", "http://support.example/support//146.html", "OK", True)
                        msg.ShowDialog()
                        Return False
                    End If
                End If
            End With
        Else
            ' Other users are looked up by staff code among valid staff. Quotes in the code are
            ' doubled for the SQL literal.
            Dim cAdo As cAdo = AdoObj_Seq

            With cAdo
                .GetRs_SelectAll("M_登録情報_職員", _
                                  String.Format("[職員コード] = '{0}' And [有効フラグ] Is Not Null", Replace(userId, "'", "''")), "")
                If .EOF = False Then
                    cSd職員.LoadData_Ado(cAdo)
                End If
            End With
        End If

        With cSd職員

            ' The staff code must equal the requested id. Then a single tab, two tabs or the
            ' stored password is accepted.
            If .SyokuinCode = userId Then
                If vbTab = password OrElse (vbTab & vbTab = password) OrElse .Password = password Then
                    With cSd職員
                        PropRes.LoginUserId = cSd職員.SyokuinCode
                        PropRes.LoginUserName = cSd職員.Sei & " " & cSd職員.Mei
                        PropRes.IsUserAdmin = cSd職員.Is権限_Admin
                        PropRes.IsUserRun43 = cSd職員.Is権限_居宅介護支援
                        PropRes.IsUserRunNot43 = cSd職員.Is権限_サービス提供
                        PropRes.IsUser居住モード = cSd職員.Is権限_居住
                        PropRes.IsUserTabRiyosya = cSd職員.Is権限_利用者情報
                        PropRes.IsUserTabToroku = cSd職員.Is権限_登録情報
                        PropRes.IsUserTabSeikyu = cSd職員.Is権限_請求
                        PropRes.IsUser権限_請求_給付管理あり = cSd職員.Is権限_請求管理_画面_支援費_給付管理
                        PropRes.IsUser権限_請求_サービス提供あり = cSd職員.Is権限_請求管理_画面_提供費

                        PropRes.IsUserTab居住者 = cSd職員.Is権限_居住者情報
                        PropRes.IsUserTab入居状況管理 = cSd職員.Is権限_入居状況管理
                        PropRes.IsUserTab健康管理 = cSd職員.Is権限_健康管理
                        PropRes.IsUserTab利用管理 = cSd職員.Is権限_利用管理


                        ' Admins get every statistics, status, chart and add/subtract setting
                        ' permission, whatever their individual flags say.
                        PropRes.IsUserSyokuin = cSd職員.Is権限_Admin OrElse cSd職員.Is権限_職員情報

                        '' 各実績画面の権限の追加
                        PropRes.IsUser統計情報_利用者 = cSd職員.Is権限_Admin OrElse cSd職員.Is権限_統計情報_利用者情報
                        PropRes.IsUser統計情報_アセスメント = cSd職員.Is権限_Admin OrElse cSd職員.Is権限_統計情報_アセスメント
                        PropRes.IsUser統計情報_スケジュール実績 = cSd職員.Is権限_Admin OrElse cSd職員.Is権限_統計情報_スケジュール実績
                        PropRes.IsUser統計情報_登録情報 = cSd職員.Is権限_Admin OrElse cSd職員.Is権限_統計情報_登録情報

                        PropRes.IsUser設定現況_サービス計画 = cSd職員.Is権限_Admin OrElse cSd職員.Is権限_設定現況_サービス計画
                        PropRes.IsUser設定現況_月間スケジュール = cSd職員.Is権限_Admin OrElse cSd職員.Is権限_設定現況_月間スケジュール
                        PropRes.IsUser設定現況_スケジュール実績 = cSd職員.Is権限_Admin OrElse cSd職員.Is権限_設定現況_スケジュール実績

                        PropRes.IsUser推移グラフ_利用者別 = cSd職員.Is権限_Admin OrElse cSd職員.Is権限_推移グラフ_利用者別
                        PropRes.IsUser推移グラフ_事業者別 = cSd職員.Is権限_Admin OrElse cSd職員.Is権限_推移グラフ_事業者別
                        PropRes.IsUser推移グラフ_自社実績推移 = cSd職員.Is権限_Admin OrElse cSd職員.Is権限_推移グラフ_自社実績推移

                        PropRes.IsUser権限_加減算設定 = cSd職員.Is権限_Admin OrElse cSd職員.Is権限_加減算設定

                    End With
                    ' Admin logins made with a tab password do not change the saved last-user
                    ' name; any other login saves it when the ini option is ON.
                    If "admin" = userId AndAlso _
                        (vbTab = password OrElse (vbTab & vbTab = password)) Then
                    Else
                        If "ON" = PropIni.IniLoginUserOption Then
                            PropIni.IniLoginUserName = cSd職員.SyokuinCode
                            PropIni.IniLoginUserSimei = PropRes.LoginUserName
                        End If
                    End If

                    Dim cAdoLog As cAdo = AdoObj_Upd

                    With cAdoLog
                        ' SQL Server GetDate gives the server clock. A difference of more than 30
                        ' seconds offers to set the local clock, and the server time is read again
                        ' just before setting it.
                        .GetRs("Select GetDate() As serverTime ")
                        Dim serverTime = .GetDate("serverTime")
                        Dim mydate As Date = d日付関係.当日
                        Dim Df As Long = Math.Abs(DateDiff(DateInterval.Second, serverTime, mydate))

                        ' The text starts as "ahead" and switches to "behind" when the server time
                        ' is later than the local time.
                        If 30 < Df Then
                            Dim s = " 秒 進んでいます。"

                            If serverTime > mydate Then
                                s = " 秒 遅れています"
                            End If

                            ' Splits the difference into hours, minutes and seconds. 3725 seconds
                            ' gives 1 hour, Fix(125 / 60) = 2 minutes and 3725 mod 60 = 5 seconds.
                            Dim ms1 As String = Fix(Df / 60 / 60)
                            Dim ms2 As String = Fix((Df - ToInt(ms1, False) * 60 * 60) / 60)
                            Dim ms3 As String = Df Mod 60

                            If MsgBoxResult.Yes = MsgBox("サーバーとの時間の誤差があります。サーバーの時刻に合わせますか？" & vbCr & _
                                          "サーバーよりも " & ms1 & " 時間 " & ms2 & " 分 " & ms3 & s & vbCr & _
                                          "　サーバーの時間:" & d日付関係.和暦YMDHMS(serverTime), MsgBoxStyle.YesNo) Then
                                .GetRs("Select GetDate() As serverTime ")
                                serverTime = .GetDate("serverTime")
                                Try
                                    d日付関係.システム時間設定(serverTime)
                                Catch ex As Exception
                                    MsgBox("サーバーとの時刻調整に、失敗しました。" & vbCr & "詳細：" & ex.Message)
                                End Try
                            End If
                        End If

                        ' One row per computer name: it is appended when missing, then updated
                        ' with the user, the login time and an empty logout field. The seat count
                        ' leaves this row out for this computer.
                        .GetRs_Update("M_ログインユーザー情報", String.Format("[ログイン名] = '{0}'", Replace(nネットワーク関係.コンピュータ名, "'", "''")))

                        If .EOF Then .Append()

                        .SetString("ログインユーザ_コード", PropRes.LoginUserId)
                        .SetString("ログイン名", nネットワーク関係.コンピュータ名)
                        .SetDate("ログイン情報", d日付関係.当日)
                        .SetString("ログアウト情報", "")
                        .SetString("コメント", Trim(cSd職員.Sei & " " & cSd職員.Mei))
                        .Update()
                    End With

                    ' The login row above is already written when this check or the mode check
                    ' below refuses the login.
                    If PropIni.IsDebug中によるサービス提供モード移行不可 AndAlso PropRes.IsUserRunNot43 AndAlso PropRes.IsUserRun43 = False Then
                        MsgBox("ログインできません - サービス提供モードが未開発のため")
                        Return False
                    End If

                    ' A result below 1 means no mode is allowed. Its negation names the mode in
                    ' the message, so -4 is reported as 居住モード.
                    Dim tモード = f_TOP画面のモード決定(cSd職員)

                    If tモード < 1 Then
                        MsgBox(PropRes.LoginUserName & " さんは、「" & CType((tモード * -1), enファーストケアの動作モード).ToString & "」の権限がありません")
                        Return False
                    End If

                    ' All three mode flags are cleared, then exactly the one matching the chosen
                    ' mode is set.
                    Is居宅支援モード = False
                    Isサービス提供モード = False
                    Is居住モード = False

                    Select Case CType(tモード, enファーストケアの動作モード)
                        Case enファーストケアの動作モード.支援モード
                            Is居宅支援モード = True
                        Case enファーストケアの動作モード.提供モード
                            Isサービス提供モード = True
                        Case enファーストケアの動作モード.居住モード
                            Is居住モード = True
                    End Select

                    Return True
                End If

            End If
        End With
        ' Reached when the staff code or the password does not match.
        With New MsgBox_FC("ログインできません。(パスワードが違っていませんか？)", MsgBoxStyle.OkOnly, "", "ヘルプデスク", "http://support.example/support//146.html", "OK", True)
            .ShowDialog()
        End With
        Return False

    End Function

    ' PictureBox.MouseDownイベントハンドラ
    Private Sub クライアントForm_PictureBox1_MouseDown(ByVal sender As Object, _
    ByVal e As System.Windows.Forms.MouseEventArgs)
        ' 左クリックの時だけ、開始位置を記録
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' The drag offset is measured from this press point.
            mStartXY = CType(e.Location, System.Drawing.Point)
        End If
    End Sub

    ' PictureBox.MouseMoveイベントハンドラ
    Private Sub クライアントForm_PictureBox1_MouseMove(ByVal sender As Object, _
     ByVal e As System.Windows.Forms.MouseEventArgs)
        ' 左クリックの時だけ、移動させる
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Dim myPictureBox As PictureBox = DirectCast(sender, PictureBox)

            ' The parent form moves by the pointer's offset from the press point. The picture box
            ' moves with it, so the pointer stays in the same place relative to the box and the
            ' press point needs no update.
            If (mStartXY.X <> e.Location.X OrElse mStartXY.Y <> e.Location.Y) Then
                myPictureBox.Parent.Left += (e.Location.X - mStartXY.X)
                myPictureBox.Parent.Top += (e.Location.Y - mStartXY.Y)
            End If
        End If
    End Sub

    ''' <summary>
    ''' After confirmation, the form's position is saved as the start position, which Top画面_Show
    ''' reads back and clamps on the next start. The program then exits.
    ''' </summary>
    Private Sub クライアントForm_btnTop終了_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If MsgBoxResult.No = MsgBox("終了しますか？", MsgBoxStyle.YesNo) Then Exit Sub
        Dim tNewPoint = New Point( _
                        DirectCast(sender, Control).Parent.Left, _
                        DirectCast(sender, Control).Parent.Top)
        PropIni.起動時の座標 = tNewPoint
        aシステム関係.強制終了()
    End Sub

    ''' <summary>
    ''' The default is 8, and make吹き出し輪郭 overwrites it with 24.
    ''' </summary>
    Private mArcSize As Integer = 8

    '****************************************************************
    '*   機能：現在のモードたるTOPボタンは最前面になる
    '*
    '*   引数：sender : 選択されたTOPボタン
    '****************************************************************
    Private Sub クライアントForm_btn表示状態_フォーカス(ByVal sender As MyImageボタン)
        Dim mBtn As MyImageボタン

        ' Every other button is brought to the front from index 9 down to 0, then the sender last.
        ' The sender ends on top and the rest keep the normal order below it.
        For index As Integer = Topボタン_リスト.Length - 1 To 0 Step -1
            mBtn = Topボタン_リスト(index)
            If (sender.Equals(mBtn) = False) Then
                mBtn.BringToFront()
            End If
        Next

        sender.BringToFront()
    End Sub

    '****************************************************************
    '*   機能：全てのTOPボタンは同じ順序で並ぶ
    '*
    '*   引数：sender : 任意のTOPボタン Nothing でも可
    '****************************************************************
    Private Sub クライアントForm_btn表示状態_ノーマル(ByVal sender As MyImageボタン)
        Dim mBtn As MyImageボタン
        ' Bringing buttons forward from 9 down to 0 leaves index 0, the end button, topmost. The
        ' sender is not used, so Nothing may be passed.
        For index As Integer = Topボタン_リスト.Length - 1 To 0 Step -1
            mBtn = Topボタン_リスト(index)
            mBtn.BringToFront()
        Next
    End Sub

    ''' <summary>
    ''' These indexes must match the row order of the image table and the position table in
    ''' changeアイコンPicture_各モード, from 0 for the end button to 9 for maintenance.
    ''' </summary>
    Private 終了ボタン_Index As Integer = 0
    Private 利用者情報ボタン_Index As Integer = 1
    Private アセスメントボタン_Index As Integer = 2
    Private サービス計画ボタン_Index As Integer = 3
    Private 予定管理ボタン_Index As Integer = 4
    Private 日常業務ボタン_Index As Integer = 5
    Private 実績管理ボタン_Index As Integer = 6
    Private 請求ボタン_Index As Integer = 7
    Private 登録情報ボタン_Index As Integer = 8
    Private 維持管理ボタン_Index As Integer = 9
    ''' <summary>
    ''' Upper bound 9 gives ten slots, one per index field above.
    ''' </summary>
    Private Topボタン_リスト(9) As MyImageボタン


    Private Sub クライアントForm_btnTop利用者情報_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Call タブボタンのMajorNoによる遷移(en.タブボタン_番号.利用者情報)
    End Sub

    Private Sub クライアントForm_btnTopアセスメント_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The same button opens helper assignment in provision mode, residence status in residence
        ' mode, and the assessment tab otherwise.
        If Isサービス提供モード Then
            Call ヘルパーアサインの起動()
        ElseIf Is居住モード Then
            Call タブボタンのMajorNoによる遷移(en.タブボタン_番号.入居状況管理)
        Else
            Call タブボタンのMajorNoによる遷移(en.タブボタン_番号.アセスメント)
        End If
    End Sub

    Private Sub クライアントForm_btnTopサービス計画_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Call タブボタンのMajorNoによる遷移(en.タブボタン_番号.居宅サービス計画)
    End Sub

    Private Sub クライアントForm_btnTop月間ケア計画_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' In residence mode this button opens health management instead of schedule management.
        If Is居住モード Then
            Call タブボタンのMajorNoによる遷移(en.タブボタン_番号.健康管理)
        Else
            Call タブボタンのMajorNoによる遷移(en.タブボタン_番号.予定管理)
        End If
    End Sub

    Private Sub クライアントForm_btnTop日常業務_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Call タブボタンのMajorNoによる遷移(en.タブボタン_番号.日常業務)
    End Sub

    Private Sub クライアントForm_btnTop月間ケア実績_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' In residence mode this button opens usage management instead of results management.
        If Is居住モード Then
            Call タブボタンのMajorNoによる遷移(en.タブボタン_番号.利用管理)
        Else
            Call タブボタンのMajorNoによる遷移(en.タブボタン_番号.実績管理)
        End If
    End Sub

    Private Sub クライアントForm_btnTop請求_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Call タブボタンのMajorNoによる遷移(en.タブボタン_番号.請求)
    End Sub


    Private Sub クライアントForm_btnTop登録情報_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Call タブボタンのMajorNoによる遷移(en.タブボタン_番号.各種登録情報)
    End Sub


    Private Sub クライアントForm_btnTop維持管理_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Call タブボタンのMajorNoによる遷移(en.タブボタン_番号.維持管理)
    End Sub


    '******************************************************************
    ' 機能      : 画像変更
    '******************************************************************
    Private Sub changeアイコンPicture_各モード()
        ' Picks the mode's image set: 0 support, 1 provision, 2 residence. When no mode flag is
        ' set, index 0 is used and the title band keeps its current image.
        Dim modeIndx As Integer = 0

        If Is居宅支援モード Then
            modeIndx = 0
            タイトル_帯.Image = My.Resources.支援版_帯

        ElseIf Isサービス提供モード Then
            modeIndx = 1
            タイトル_帯.Image = My.Resources.提供版_帯

        ElseIf Is居住モード Then
            modeIndx = 2
            タイトル_帯.Image = My.Resources.住宅版_帯
        End If
        ''/////////////////////////////////////////////////////////////////////////////////////
        Dim MszImages()()() As Image = { _
                New Image()() { _
                    New Image() {My.Resources.支援版_終了, My.Resources.支援版_終了_MO, My.Resources.支援版_終了_クリック, My.Resources.支援版_終了}, _
                    New Image() {My.Resources.支援版_top_1利用者情報, My.Resources.支援版_top_1利用者情報_MO, My.Resources.支援版_top_1利用者情報_クリック, My.Resources.支援版_top_1利用者情報_無効}, _
                    New Image() {My.Resources.支援版_top_2アセスメント, My.Resources.支援版_top_2アセスメント_MO, My.Resources.支援版_top_2アセスメント_クリック, My.Resources.支援版_top_2アセスメント_無効}, _
                    New Image() {My.Resources.支援版_top_3サービス計画, My.Resources.支援版_top_3サービス計画_MO, My.Resources.支援版_top_3サービス計画_クリック, My.Resources.支援版_top_3サービス計画_無効}, _
                    New Image() {My.Resources.支援版_top_4予定管理, My.Resources.支援版_top_4予定管理_MO, My.Resources.支援版_top_4予定管理_クリック, My.Resources.支援版_top_4予定管理_無効}, _
                    New Image() {My.Resources.支援版_top_5日常業務, My.Resources.支援版_top_5日常業務_MO, My.Resources.支援版_top_5日常業務_クリック, My.Resources.支援版_top_5日常業務_無効}, _
                    New Image() {My.Resources.支援版_top_6実績管理, My.Resources.支援版_top_6実績管理_MO, My.Resources.支援版_top_6実績管理_クリック, My.Resources.支援版_top_6実績管理_無効}, _
                    New Image() {My.Resources.支援版_top_7請求管理, My.Resources.支援版_top_7請求管理_MO, My.Resources.支援版_top_7請求管理_クリック, My.Resources.支援版_top_7請求管理_無効}, _
                    New Image() {My.Resources.支援版_top_8各種登録情報, My.Resources.支援版_top_8各種登録情報_MO, My.Resources.支援版_top_8各種登録情報_クリック, My.Resources.支援版_top_8各種登録情報_無効}, _
                    New Image() {My.Resources.支援版_top_9維持管理, My.Resources.支援版_top_9維持管理_MO, My.Resources.支援版_top_9維持管理_クリック, My.Resources.支援版_top_9維持管理_無効} _
                   }, _
                New Image()() { _
                    New Image() {My.Resources.提供版_終了, My.Resources.提供版_終了_MO, My.Resources.提供版_終了_クリック, My.Resources.提供版_終了}, _
                    New Image() {My.Resources.提供版_top_1利用者情報, My.Resources.提供版_top_1利用者情報_MO, My.Resources.提供版_top_1利用者情報_クリック, My.Resources.提供版_top_1利用者情報_無効}, _
                    New Image() {My.Resources.提供版_top_2HA, My.Resources.提供版_top_2HA_MO, My.Resources.提供版_top_2HA_クリック, My.Resources.提供版_top_2HA_無効}, _
                    New Image() {My.Resources.提供版_top_3サービス計画, My.Resources.提供版_top_3サービス計画_MO, My.Resources.提供版_top_3サービス計画_クリック, My.Resources.提供版_top_3サービス計画_無効}, _
                    New Image() {My.Resources.提供版_top_4予定管理, My.Resources.提供版_top_4予定管理_MO, My.Resources.提供版_top_4予定管理_クリック, My.Resources.提供版_top_4予定管理_無効}, _
                    New Image() {My.Resources.提供版_top_5日常業務, My.Resources.提供版_top_5日常業務_MO, My.Resources.提供版_top_5日常業務_クリック, My.Resources.提供版_top_5日常業務_無効}, _
                    New Image() {My.Resources.提供版_top_6実績管理, My.Resources.提供版_top_6実績管理_MO, My.Resources.提供版_top_6実績管理_クリック, My.Resources.提供版_top_6実績管理_無効}, _
                    New Image() {My.Resources.提供版_top_7請求管理, My.Resources.提供版_top_7請求管理_MO, My.Resources.提供版_top_7請求管理_クリック, My.Resources.提供版_top_7請求管理_無効}, _
                    New Image() {My.Resources.提供版_top_8各種登録情報, My.Resources.提供版_top_8各種登録情報_MO, My.Resources.提供版_top_8各種登録情報_クリック, My.Resources.提供版_top_8各種登録情報_無効}, _
                    New Image() {My.Resources.提供版_top_9維持管理, My.Resources.提供版_top_9維持管理_MO, My.Resources.提供版_top_9維持管理_クリック, My.Resources.提供版_top_9維持管理_無効} _
                   }, _
                New Image()() { _
                    New Image() {My.Resources.住宅版_終了, My.Resources.住宅版_終了_MO, My.Resources.住宅版_終了_クリック, My.Resources.住宅版_終了}, _
                    New Image() {My.Resources.住宅版_top_1利用者情報, My.Resources.住宅版_top_1利用者情報_MO, My.Resources.住宅版_top_1利用者情報_クリック, My.Resources.住宅版_top_1利用者情報_無効}, _
                    New Image() {My.Resources.住宅版_top_2入居管理, My.Resources.住宅版_top_2入居管理_MO, My.Resources.住宅版_top_2入居管理_クリック, My.Resources.住宅版_top_2入居管理_無効}, _
                    New Image() {My.Resources.提供版_top_3サービス計画, My.Resources.提供版_top_3サービス計画_MO, My.Resources.提供版_top_3サービス計画_クリック, My.Resources.提供版_top_3サービス計画_無効}, _
                    New Image() {My.Resources.提供版_top_4予定管理, My.Resources.提供版_top_4予定管理_MO, My.Resources.提供版_top_4予定管理_クリック, My.Resources.提供版_top_4予定管理_無効}, _
                    New Image() {My.Resources.住宅版_top_3日常業務, My.Resources.住宅版_top_3日常業務_MO, My.Resources.住宅版_top_3日常業務_クリック, My.Resources.住宅版_top_3日常業務_無効}, _
                    New Image() {My.Resources.住宅版_top_4利用管理, My.Resources.住宅版_top_4利用管理_MO, My.Resources.住宅版_top_4利用管理_クリック, My.Resources.住宅版_top_4利用管理_無効}, _
                    New Image() {My.Resources.住宅版_top_5請求管理, My.Resources.住宅版_top_5請求管理_MO, My.Resources.住宅版_top_5請求管理_クリック, My.Resources.住宅版_top_5請求管理_無効}, _
                    New Image() {My.Resources.住宅版_top_6各種登録情報, My.Resources.住宅版_top_6各種登録情報_MO, My.Resources.住宅版_top_6各種登録情報_クリック, My.Resources.住宅版_top_6各種登録情報_無効}, _
                    New Image() {My.Resources.住宅版_top_7維持管理, My.Resources.住宅版_top_7維持管理_MO, My.Resources.住宅版_top_7維持管理_クリック, My.Resources.住宅版_top_7維持管理_無効} _
                   } _
                }
        ''/////////////////////////////////////////////////////////////////////////////////////

        Dim mImagePoint() As Point = { _
                                New Point(548, 0), _
                                New Point(33, 103), _
                                New Point(237, 103), _
                                New Point(442, 103), _
                                New Point(33, 207), _
                                New Point(237, 207), _
                                New Point(442, 207), _
                                New Point(33, 312), _
                                New Point(237, 312), _
                                New Point(442, 312) _
                              }

        ' The image table is indexed by mode, then button, then state: normal, mouse-over, click,
        ' disabled. The end button reuses its normal image as disabled, and the residence set
        ' borrows provision images for buttons 3 and 4.
        Dim Cnt As Integer
        ' Positions and images are reassigned only when the mode index differs from the last call.
        ' The -1 start value forces this on the first call.
        If m直前のmode値 <> modeIndx Then
            For Cnt = 0 To Topボタン_リスト.Length - 1
                With Topボタン_リスト(Cnt)
                    ' Every button is made visible again here, which undoes any hiding done
                    ' earlier.
                    .Visible = True
                    .Location = mImagePoint(Cnt)
                    ._Myイメージ_通常 = MszImages(modeIndx)(Cnt)(0)
                    ._Myイメージ_フォーカス = MszImages(modeIndx)(Cnt)(1)
                    ._Myイメージ_クリック = MszImages(modeIndx)(Cnt)(2)
                    ._Myイメージ_無効 = MszImages(modeIndx)(Cnt)(3)
                    .Refresh()
                End With
            Next

            ' Residence mode hides buttons 3 and 4 and moves buttons 5 to 9 into positions 3 to 7.
            ' Daily work (5) ends at (442, 103), and positions 8 and 9 stay empty.
            If True = Is居住モード Then
                '移動ボタン管理
                Topボタン_リスト(3).Visible = False
                Topボタン_リスト(4).Visible = False

                Topボタン_リスト(5).Location = mImagePoint(3)
                Topボタン_リスト(6).Location = mImagePoint(4)
                Topボタン_リスト(7).Location = mImagePoint(5)
                Topボタン_リスト(8).Location = mImagePoint(6)
                Topボタン_リスト(9).Location = mImagePoint(7)
            End If
        End If

        ' Stored after every call, so the next call re-lays out only on a real mode change.
        m直前のmode値 = modeIndx

        ''///////////////////////////////////////////////////////////////////////////////////////////////////
        If PropRes.IsUserAdmin = False Then
            ' For non-admin users the daily-work tab sheet type follows the staff's services. When
            ' it is on, the selected service kind becomes "72" if the licence-based office list
            ' has an entry for 72, and "15" otherwise.
            Dim 職員情報 As cデータ_ログイン = mCashManager.Get職員情報(PropRes.LoginUserId)
            ''************************************************************************************************
            ' mode21(支援+提供) で、日常業務の種類を一般的な居宅支援に合わせる
            '************************************************************************************************
            RunNew_タブボタン_タブシート.Is日常業務_通所介護専用タブシート_モード = 職員情報.Is通所系サービスを含むログインユーザ(False)
            If RunNew_タブボタン_タブシート.Is日常業務_通所介護専用タブシート_モード Then
                mFirstCare_共通情報.Selected加減算設定_サービス種類 = IIf("" <> mCashManager.認証適用後のサービス種類別自社FK_事業所List(72), "72", "15")
            End If
        End If
        '//////////////////////////////////////////////////////////////////////////////////////////////////
        Dim tabA = en.タブボタン_番号.TOP画面
        Dim tab1 = en.タブシート_番号.TOP
        ' Every call ends by showing the TOP tab sheet.
        Call RunNew_タブボタン_タブシート.タブシート表示(tabA, tab1)
    End Sub

    ''' <summary>
    ''' Modes use the values 1, 2 and 4; f_TOP画面のモード決定 returns their negation to report a refused
    ''' mode.
    ''' </summary>
    Private Enum enファーストケアの動作モード
        モードなし = 0
        支援モード = 1                  ' 〔１〕 居宅介護支援事業所向け
        提供モード = 2                  ' 〔２〕 居宅サービス向け
        居住モード = 4                  ' 〔４〕 高齢者住宅向け（６０床以下）
    End Enum

    '****************************************************************
    '*   機能：TOP画面モードを決定する
    '*
    '****************************************************************
    Private Function f_TOP画面のモード決定(ByVal i職員データ As cデータ_ログイン) As Integer
        ' Slots 1, 2 and 4 of this array hold which modes the licence allows, matching the enum
        ' values.
        Dim m権限_sub(4) As Boolean ' 0番目は未使用

        Dim mNextTopIndex As enファーストケアの動作モード
        Dim mTopIndex As enファーストケアの動作モード

        ' Get新認証番号 fills this array with flags from the licence number.
        Dim mAry(100) As Boolean
        m認証.Get新認証番号(mAry)

        ' Among flags 11 to 98, 43 and 46 allow support mode, and any other set flag allows
        ' provision mode.
        For cnt As Integer = 11 To 98
            If cnt = 43 OrElse cnt = 46 Then
                If mAry(cnt) = True Then m権限_sub(1) = True
            Else
                If mAry(cnt) = True Then m権限_sub(2) = True
            End If
        Next
        If Is高齢者住宅版_認証済み Then
            m権限_sub(4) = True
        End If
        ' A licence that allows no mode at all is treated as allowing all three.
        If _
            False = (m権限_sub(1) OrElse m権限_sub(2)) AndAlso _
            False = (m権限_sub(4)) Then
            m権限_sub(1) = True
            m権限_sub(2) = True
            m権限_sub(4) = True
        End If

        '----------------------------
        'Up本体モード
        Dim u本体 As enファーストケアの動作モード
        ' Starts from the mode currently set, or モードなし (0) when no flag is set; 0 passes through
        ' the fallbacks below unchanged.
        If Is居宅支援モード Then
            u本体 = enファーストケアの動作モード.支援モード
        ElseIf Isサービス提供モード Then
            u本体 = enファーストケアの動作モード.提供モード
        ElseIf Is居住モード Then
            u本体 = enファーストケアの動作モード.居住モード
        Else
            u本体 = enファーストケアの動作モード.モードなし
        End If
        mNextTopIndex = u本体
        '----------------------------
        'データベースモードに応じて変換

        If mNextTopIndex = enファーストケアの動作モード.支援モード AndAlso _
           False = m権限_sub(1) Then
            ' Fallbacks run in order. Support not licensed moves to provision. Provision not
            ' licensed moves to support if licensed, else residence. Residence not licensed moves
            ' to support or provision, or returns -4.
            mNextTopIndex = enファーストケアの動作モード.提供モード
        End If
        If mNextTopIndex = enファーストケアの動作モード.提供モード AndAlso _
            False = m権限_sub(2) Then
            If m権限_sub(1) Then
                mNextTopIndex = enファーストケアの動作モード.支援モード
            Else
                mNextTopIndex = enファーストケアの動作モード.居住モード
            End If
        End If
        If mNextTopIndex = enファーストケアの動作モード.居住モード AndAlso _
            False = m権限_sub(4) Then
            If m権限_sub(1) Then
                mNextTopIndex = enファーストケアの動作モード.支援モード
            ElseIf m権限_sub(2) Then
                mNextTopIndex = enファーストケアの動作モード.提供モード
            Else
                Return -4
            End If

        End If
        ' From here the licence-adjusted mode is narrowed by the staff member's own mode
        ' permissions.
        mTopIndex = mNextTopIndex

        ' Admins keep the licence-adjusted mode.
        If PropRes.IsUserAdmin Then
            Return mTopIndex
        End If
        '----------------------------
        If i職員データ.Is権限_居宅介護支援 AndAlso _
            i職員データ.Is権限_サービス提供 AndAlso _
            i職員データ.Is権限_居住 Then
            ' Staff with all three permissions also keep it.
            Return mTopIndex
        End If

        '----------------------------
        ' ▼ 認証された番号をもとに、ログイン者権限から次のモードを決定する
        '----------------------------
        If i職員データ.Is権限_居宅介護支援 AndAlso _
            i職員データ.Is権限_サービス提供 AndAlso _
            i職員データ.Is権限_居住 = False Then
            ' Support and provision staff: refused when neither is licensed, and moved to support
            ' when the mode is residence.
            If m権限_sub(1) = False AndAlso m権限_sub(2) = False Then
                Return -mTopIndex
            End If

            If mTopIndex = enファーストケアの動作モード.居住モード Then
                Return 1
            End If

        ElseIf i職員データ.Is権限_居宅介護支援 = True AndAlso _
            i職員データ.Is権限_居住 = True Then

            ' Support and residence staff (provision is false here): refused when neither is
            ' licensed, and moved to support when the mode is provision.
            If m権限_sub(1) = False AndAlso m権限_sub(4) = False Then
                Return -mTopIndex
            End If

            If mTopIndex = enファーストケアの動作モード.提供モード Then
                Return 1
            End If

            '----------------------------
        ElseIf i職員データ.Is権限_居宅介護支援 = False AndAlso _
            i職員データ.Is権限_サービス提供 = True AndAlso _
            i職員データ.Is権限_居住 Then
            ' Provision and residence staff: refused when neither is licensed, and moved to
            ' provision when the mode is support.
            If m権限_sub(2) = False AndAlso m権限_sub(4) = False Then
                Return -mTopIndex
            End If

            If mTopIndex = enファーストケアの動作モード.支援モード Then
                Return 2
            End If

        ElseIf i職員データ.Is権限_居宅介護支援 = True Then
            ' Single-permission staff are moved to their one mode if it is licensed, and refused
            ' otherwise. For example, provision-only staff in support mode with a provision
            ' licence get 2.
            If mTopIndex <> enファーストケアの動作モード.支援モード Then
                If m権限_sub(1) = True Then
                    Return 1
                Else
                    Return -mTopIndex
                End If
            End If
        ElseIf i職員データ.Is権限_サービス提供 = True Then
            If mTopIndex <> enファーストケアの動作モード.提供モード Then
                If m権限_sub(2) = True Then
                    Return 2
                Else
                    Return -mTopIndex
                End If
            End If
        ElseIf i職員データ.Is権限_居住 = True Then
            If mTopIndex <> enファーストケアの動作モード.居住モード Then
                If m権限_sub(4) = True Then
                    Return 4
                Else
                    Return -mTopIndex
                End If
            End If
        End If
        ' Staff with none of the three permissions keep the licence-adjusted mode.
        Return mTopIndex

    End Function

    ''' <summary>
    ''' The -1 start value never equals a real mode index, so the first changeアイコンPicture_各モード call
    ''' always lays out the buttons.
    ''' </summary>
    Private m直前のmode値 As Integer = -1

End Module
