''' <summary>
''' Main frame form that starts the program and builds its window title. On load it runs recovery
''' and initialisation, sets the icon and hides itself. It then checks for a requested start page;
''' if there is none, it forces an exit when the program is already running. Finally it registers
''' itself with Run as a borderless main frame and either dispatches to the requested page or calls
''' Run.Start.
''' </summary>
Public Class _fプログラム開始

#Region "「 プログラム開始直後の処理 」"
	Private Sub _fプログラム開始_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load


		fc._Do復旧処理()
		fc._Init()


		Icon = fc.iアイコン関係.Getアイコン()

		'フォーム非表示
		Me.Visible = False

		Dim StartOK As Boolean
		Dim majorNo As en.タブボタン_番号 = en.タブボタン_番号.TOP画面
		Dim minorNo As en.タブシート_番号 = en.タブシート_番号.TOP
		' majorNo and minorNo start at the top screen and are passed to the check; when it returns
		' True they are used as the start page.
		StartOK = fc._Is直接ページ指定(majorNo, minorNo)

		If StartOK = False Then
			' Holding Shift while the INI debug flag is set skips the duplicate-launch check; a
			' direct page start skips it as well.
			If My.Computer.Keyboard.ShiftKeyDown = True AndAlso PropIni.IsIniDebug = True Then
			Else
				If fc._Is二重起動(False) = True Then
					fc.aシステム関係.強制終了()
				End If
			End If
		End If


		'使用中のForm変数
		Run.メインフレームForm = Me
		Run.メインフレームForm.FormBorderStyle = Windows.Forms.FormBorderStyle.None

		'開始ページが直接下の階層の時
		If StartOK = True Then
			Run.DispatchPage(majorNo, minorNo, 0, False)
		Else
			Run.Start()
		End If


	End Sub
#End Region

	Private mTitleString As String
	Public Sub MakeTitle()
		Dim mTitle As String
		Dim JigyousyoNameS As String
		mTitle = ""
		' A non-empty debug title replaces the whole built caption.
		If "" <> PropIni.IsDebug_タイトル文字列 Then
			Text = PropIni.IsDebug_タイトル文字列
			Exit Sub
		End If

		mTitle = PropRes.SQL_DbName & " " & fc.aシステム関係.バージョン番号() & " <" & fc.d日付関係.西暦YMDHM(fc.fファイル関係.ファイルの更新日を取得(fc.aシステム関係.実行時のEXEパスを追加した完全パスを作成(fc.aシステム関係.実行時のEXE名() & ".Exe"))) & ">"

		JigyousyoNameS = fc.IniFc.GetString("MSEE", "ds")
		' When the INI value is empty, the computer name is used, so the check below always
		' appends "(*)".
		If "" = JigyousyoNameS Then
			JigyousyoNameS = fc.nネットワーク関係.コンピュータ名()
		End If

		' "(*)" marks that the INI name equals this computer's name; otherwise the real machine
		' name is shown in parentheses.
		If JigyousyoNameS = fc.nネットワーク関係.コンピュータ名() Then
			JigyousyoNameS = JigyousyoNameS & "(*)"
		Else
			JigyousyoNameS = JigyousyoNameS & "(" & My.Computer.Name & ")"
		End If

		mTitle = mTitle & " " & JigyousyoNameS & " IP:" & fc.nネットワーク関係.IP_Address
		mTitle = mTitle & " " & PropRes.LoginUserName

		If PropRes.IsUserAdmin Then mTitle = mTitle & "(*)"

		With mCashManager.Get自社情報()
			mTitle = mTitle & " " & .事業所番号 & " " & .事業所名称
		End With

		Text = mTitle


	End Sub

	Public Is強制キャッシュ As Boolean

	Public Sub RefreshTimer()
		'キャッシュを取ればできる
		Is強制キャッシュ = True

		' The flag is set before the clock handler is called directly, so that call sees the
		' forced cache request.
		RunNew_タブボタン_タブシート.Myタブボタン_時刻表示(Nothing, EventArgs.Empty)

	End Sub

	Private Sub MIB_Timer_Tick(sender As System.Object, e As System.EventArgs) Handles MIB_Timer.Tick


		WebBrowser1.Visible = True

		' The timer turns itself off, so the browser is shown once each time the timer is enabled.
		MIB_Timer.Enabled = False

	End Sub
End Class
