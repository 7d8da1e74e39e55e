' Drives the maintenance top screen: it wires the form's buttons to backup, restore,
' re-authentication, login-user setup, cancellation-code issue, FAX form printing, web pages and
' trial-data clearing, and fills in the licence and product labels. Backup and restore share the
' path field mBackupRestoreFullPath, which showFolderDialog fills and the restore handler then
' reads. Restore of a new-format file, re-authentication and finished restores end by launching a
' fresh copy of the EXE with the login user and terminating this process. The constructor must
' create the form before AddHandler_Sub and refresh画面情報 run, since both dereference it.
Option Strict Off
Option Explicit On

Public Class c維持管理_TOP画面
	Inherits c画面_基本

	''' <summary>
	''' WithEvents form whose controls this class wires and reads. クライアントForm_Nothing clears it, and
	''' the VisibleChanged handler guards against that.
	''' </summary>
	Private WithEvents クライアントForm As f維持管理_TOP画面

	''' <summary>
	''' Set from the backup dialog's completion flag after each backup. A cancelled folder choice
	''' leaves the previous value.
	''' </summary>
	Private mIsバックアップ正常終了 As Boolean


	Public Sub New()

		クライアントForm = New f維持管理_TOP画面

		' Hides controls before setup. クライアントForm_Myプログラム開始 shows them again once the program
		' starts.
		Call 初期処理前_コントロール非表示()

           With クライアントForm
               .chk自動バージョンアップ確認する.Checked = Not PropIni.Is自動バージョンアップ確認しない

               If PropIni.IsDebug_連絡票タブ表示 Then
                   ' Under this debug flag only the button caption changes: "連絡票" becomes "お問合せ票".
                   ' The handler stays the same.
                   .btnFAX連絡票印刷.Text = Replace(.btnFAX連絡票印刷.Text, "連絡票", "お問合せ票")
               End If
           End With


		' Handlers are attached here, after the form exists, because AddHandler_Sub reads its
		' controls directly.
		Call AddHandler_Sub()

		Run.クライアントForm = クライアントForm
		Run.クライアントFormLoadCompeted = True

		Dim list As List(Of cItemData) = MyBase.CreateControlList()

		With クライアントForm

		' Data restore and authentication reset are enabled only for administrators. The restore
		' handler itself does not repeat this check.
		.Button2.Enabled = PropRes.IsUserAdmin  'データ復旧
		.Button3.Enabled = PropRes.IsUserAdmin  '認証番号再設定
		' Login-user setup needs rights to both the maintenance tab button and its user-login
		' sheet, and is also disabled for the recording-package edition.
		.Button4.Enabled = (RunNew_タブボタン_タブシート.Isタブボタン_ログインユーザー_有効権限(en.タブボタン_番号.維持管理) AndAlso RunNew_タブボタン_タブシート.Isタブシート_ログインユーザー_有効権限(en.タブシート_番号.維持管理_ユーザログイン)) AndAlso (Not m認証.Is記録パッケージ版)
		.chk自動バージョンアップ確認する.Checked = Not PropIni.Is自動バージョンアップ確認しない
		' Appends the configured FAX number to the label's design-time text, so this must run only
		' once per form instance.
		.Label4.Text &= PropIni.FAX連絡票_FAX
		Call refresh画面情報()
		End With
	End Sub

	Public Overrides Sub クライアントForm_Myプログラム開始()

		' Shows the controls hidden in the constructor. The cancellation button's visibility is
		' decided separately in refresh画面情報.
		Call 初期処理前_コントロール全表示(New Control() {クライアントForm.btnファーストケア解約手続き})

		' The trial-data group and its clear button are shown and enabled only in trial mode, and
		' hidden and disabled otherwise.
		If Is体験版モード Then
			クライアントForm.GroupBox5.Visible = True
			クライアントForm.btn体験版データクリア.Enabled = True
			クライアントForm.btn体験版データクリア.Visible = True
		Else
			クライアントForm.GroupBox5.Visible = False
			クライアントForm.btn体験版データクリア.Enabled = False
			クライアントForm.btn体験版データクリア.Visible = False
		End If

	End Sub

       Public Overrides Sub クライアントForm_Nothing()
           クライアントForm = Nothing
       End Sub

       Public Overrides Function Getデータ_基本() As cデータ_基本
           ' This screen edits no data record, so there is no data object to return.
           Return Nothing
       End Function

       Public Overrides Function Getフォーム_クライアント() As Form
           Return クライアントForm
       End Function


	''' <summary>
	''' Nothing on this screen needs validating, so the check always passes.
	''' </summary>
	Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean

		'**********************************************************
		'チェックOKの時は、Trueを返すこと。
		'**********************************************************
		Return True

	End Function

	Private Sub クライアントForm_最小化(ByVal sender As Object, ByVal e As System.EventArgs)

		If クライアントForm Is Nothing Then Return

		' Keeps the category common list in step with this form: it is shown while the form is
		' visible and hidden when the form is hidden or minimized.
		If クライアントForm.Visible = True Then
			Call カテゴリ別共通リスト_通常表示()
		Else
			Call カテゴリ別共通リスト_非表示()
		End If

	End Sub

	Private Sub AddHandler_Sub()
		AddHandler クライアントForm.VisibleChanged, AddressOf クライアントForm_最小化
		AddHandler クライアントForm.Button1.Click, AddressOf クライアントForm_バックアップ
		AddHandler クライアントForm.Button2.Click, AddressOf クライアントForm_データ復旧
		AddHandler クライアントForm.Button3.Click, AddressOf クライアントForm_認証番号再設定
		AddHandler クライアントForm.Button4.Click, AddressOf クライアントForm_ログインユーザ設定
		AddHandler クライアントForm.btnFAX連絡票印刷.Click, AddressOf クライアントForm_FAX連絡票印刷
		AddHandler クライアントForm.btnホームページ.Click, AddressOf クライアントForm_HomePage
		AddHandler クライアントForm.btnリモートメンテナンス.Click, AddressOf クライアントForm_リモートメンテナンス
		AddHandler クライアントForm.btnファーストケア解約手続き.Click, AddressOf クライアントForm_ファーストケア解約手続き
		AddHandler クライアントForm.chk自動バージョンアップ確認する.CheckedChanged, AddressOf クライアントForm_自動バージョンアップClick
		AddHandler クライアントForm.btn体験版データクリア.Click, AddressOf クライアントForm_体験版データクリアClick

	End Sub

	''' <summary>
	''' Issues a contract-cancellation code. Only administrators may do so, and only after two Yes
	''' confirmations.
	''' </summary>
	Private Sub クライアントForm_ファーストケア解約手続き(ByVal sender As Object, ByVal e As System.EventArgs)

		If PropRes.IsUserAdmin = False Then
			PropMsg.Show("3959", MsgBoxStyle.OkOnly, "")
			Exit Sub
		End If

		Dim vAns As MsgBoxResult
		vAns = PropMsg.Show("1080", MsgBoxStyle.YesNo, "")
		If vAns = MsgBoxResult.Yes Then
			vAns = PropMsg.Show("1081", MsgBoxStyle.YesNo, "")
			If vAns = MsgBoxResult.Yes Then
				Dim s認証番号() As String = Split(PropDB.FC_認証番号, "-")
				' Pads the split authentication number to five elements, so reading element 1 does
				' not fail when the number has fewer hyphen-separated parts.
				ReDim Preserve s認証番号(4)

				Dim num解約コード As Long
				' The code is the second hyphen-separated segment of the authentication number
				' plus a ten-digit number. That number is characters 3–12 of the current
				' YYYYMMDDHHMMSS stamp, i.e. YYMMDDHHMM with the century and the seconds dropped.
				num解約コード = Val(s認証番号(1))	'加算する元の数字は固定とする。
				num解約コード = num解約コード + Val(Mid(d日付関係.__西暦YYYYMMDDHHMMSS_内部用(d日付関係.当日()), 3, 10))
				' The code is stored in the DB property before it is shown, so it is kept even if
				' the message is dismissed.
				PropDB.FC_解約コード = num解約コード
				Call PropMsg.Show("1082", MsgBoxStyle.OkOnly, num解約コード)
			End If
		End If

	End Sub


	Private Sub クライアントForm_自動バージョンアップClick(ByVal sender As Object, ByVal e As System.EventArgs)

		' The ini flag is the inverse of the checkbox: checked means "do check for updates".
		PropIni.Is自動バージョンアップ確認しない = Not クライアントForm.chk自動バージョンアップ確認する.Checked

		Call FTPによる自動バージョンアップ確認(True)	'停止中のメッセージを表示

		Call Do最新のEXEダウンロード後の処理()

		Call Run.ShowMIB(False)
	End Sub

	Private Sub クライアントForm_バックアップ(ByVal sender As Object, ByVal e As System.EventArgs)

		' showFolderDialog(True) fills mBackupRestoreFullPath with the chosen save path. The
		' backup dialog runs only on OK.
		If showFolderDialog(True) Then
			Dim os As New cダイアログ_バックアップと復旧(cダイアログ_バックアップと復旧.enバックアップ_コマンド.バックアップ)

			With os
				Call .Getフォーム_クライアント.ShowDialog(クライアントForm)	'処理は、cダイアログ_バックアップと復旧.Form1_Load()の内部で行われている。
				mIsバックアップ正常終了 = .Isバックアップ完了
			End With
		End If
	End Sub

	Private Sub クライアントForm_データ復旧(ByVal sender As Object, ByVal e As System.EventArgs)
		Dim vAns As Integer

		'=== 認証期限が過ぎている場合は、復旧をさせない：2012.07.18 ===
		If Is認証期限切れ_機能制限中 Then
			' When authentication has expired, restore continues only if Shift is held at this
			' point, the user answers Yes, and Ctrl is held after that answer. Otherwise the
			' handler exits.
			MsgBox("認証の期限切れのため、データの復旧は、できません。")
			If My.Computer.Keyboard.ShiftKeyDown = False Then
				Exit Sub
			End If

			'結構、期限に関係なくデータの復旧をするとき紛れ込んできちゃう人いるからなー.
			vAns = MsgBox("処理続行？", MsgBoxStyle.YesNo) '終了ではなく、期限に関係なく復旧を続けるか？メッセージに変更：2016/01/14
			If vAns = MsgBoxResult.No Then
				Exit Sub
			End If
			If My.Computer.Keyboard.CtrlKeyDown = False Then
				Exit Sub
			End If
		End If
		'========================================

           If UCase(PropRes.SQL_ServerName) <> UCase(nネットワーク関係.コンピュータ名) Then
               ' Warns when this PC is not the SQL server machine. Only old-format .TB_ files can
               ' be restored from a client PC.
               vAns = MsgBox("当クライアントPC(" & nネットワーク関係.コンピュータ名 & ")では、" & vbCr & _
                           "データの復旧をできない可能性があります。続行しますか？" & vbCr & _
                           "　※ 旧形式のバックアップデータ(*.TB_)のみ復旧できます。", MsgBoxStyle.YesNo)
               If vAns = MsgBoxResult.No Then

                   Exit Sub

               End If
           End If


           vAns = MsgBox("データの復旧を行う前に、現在のデータのバックアップを行います。" + vbCr _
                       + "よろしいですか？", MsgBoxStyle.YesNo)
           If vAns = MsgBoxResult.No Then
               Exit Sub
           End If
           ' Holding Shift skips the forced pre-restore backup. Otherwise a backup always runs
           ' before the file is chosen.
           If My.Computer.Keyboard.ShiftKeyDown = False Then
               With New cダイアログ_バックアップと復旧(cダイアログ_バックアップと復旧.enバックアップ_コマンド.強制バックアップ)
                   Call .Getフォーム_クライアント.ShowDialog(クライアントForm)
               End With
           End If

           Dim isCancel As Boolean = False

           If showFolderDialog(False) Then
               Dim tb_ As String = ".TB_"
               Dim sb_ As String = ".SB_"
               ' Takes the text from the last dot onward, e.g. "X.SB_" gives ".SB_". The
               ' comparison below ignores case via UCase.
               Dim extension As String = Mid$(mBackupRestoreFullPath, InStrRev(mBackupRestoreFullPath, "."))

               ' Old-format files are restored in this process through the dialog. Control then
               ' falls through to the refresh and restart below.
               If UCase(extension) = tb_ Then
                   With New cダイアログ_バックアップと復旧(cダイアログ_バックアップと復旧.enバックアップ_コマンド.復旧)
                       Call .Getフォーム_クライアント.ShowDialog(クライアントForm)
                   End With

               Else
                   Dim folder As String = ""
                   If 0 < InStrRev(mBackupRestoreFullPath, "\") Then
                       folder = Mid$(mBackupRestoreFullPath, InStrRev(mBackupRestoreFullPath, "\"))
                   End If

                   ' Only .SB_ files reach this branch. The restore runs in a freshly launched
                   ' copy of this EXE, and the current process ends at once. The argument order
                   ' is R, quoted backup path, the backup's password, server, instance, database, quoted
                   ' data folder, then the user.
                   Dim fullPath As String = fc.aシステム関係.実行時のEXEパスを追加した完全パスを作成(fc.aシステム関係.実行時のEXE名())
                   If 0 < InStr(fullPath, " ") Then
                       fullPath = """" & fullPath & """"
                   End If

                   fullPath &= " R"

                   fullPath &= " """ & mBackupRestoreFullPath & """"
                   fullPath &= " BACKUP_PASSWORD"
                   fullPath &= " " & PropRes.SQL_ServerName
                   fullPath &= " " & PropRes.SQL_Instance
                   fullPath &= " " & PropRes.SQL_DbName

                   fullPath &= " """ & PropDB.MSEE_インストールフォルダ & "\Data"""
                   fullPath &= " -u" & PropRes.LoginUserId

                   Call fc.aシステム関係.プログラムの起動(fullPath, False, vbNormalFocus)
                   fc.aシステム関係.強制終了()
                   Exit Sub

               End If


           Else
               isCancel = True
           End If

           ' Reached after an old-format restore or a cancelled file choice. The labels are
           ' refreshed before either early exit.
           Call refresh画面情報()

           ' In debug mode the process keeps running instead of restarting.
           If fc._IsDebug() Then Exit Sub

           If isCancel Then Exit Sub

           ' After a completed old-format restore the program restarts with the same login user.
           ' Quotes are added when the EXE path contains a space.
           Dim fullPath1 As String = fc.aシステム関係.実行時のEXEパスを追加した完全パスを作成(fc.aシステム関係.実行時のEXE名())
           If 0 < InStr(fullPath1, " ") Then
               fullPath1 = """" & fullPath1 & """"
           End If

           fullPath1 &= " -u" & PropRes.LoginUserId

           Call fc.aシステム関係.プログラムの起動(fullPath1, False, vbNormalFocus)
           fc.aシステム関係.強制終了()


       End Sub

	Private Sub クライアントForm_ログインユーザ設定(ByVal sender As Object, ByVal e As System.EventArgs)

		' Switches to the maintenance tab's user-login sheet instead of opening a dialog.
		Call Run.DispatchPage(en.タブボタン_番号.維持管理, en.タブシート_番号.維持管理_ユーザログイン, 0, False)

	End Sub


	Private Sub refresh画面情報()

		With クライアントForm

			Dim is_解約 As Boolean = False
			' Holding Shift while the labels refresh is the only way the cancellation button can
			' become visible.
			If My.Computer.Keyboard.ShiftKeyDown Then
				is_解約 = True
			End If

			.btnファーストケア解約手続き.Visible = False

			' The install date is shown in Japanese era form. The product label starts as the
			' trial text and is overwritten below for non-trial modes.
			.lbl初期インストール日時.Text = d日付関係.__和暦YMDHM_年号の後に空白無し(PropDB.FC_初期インストール日時, "")
			.lblバージョンや製品タイプ.Text = "体験版"
			.lblヘルプデスク有効期限.Text = ""

			If Not Is体験版モード Then
				'実際は、和暦表示だかこの格納されている変数は、西暦なので、関数で変更されている。

				.lblヘルプデスク有効期限.Text = d日付関係.和暦YMD(PropDB.FC_認証期限日付, False)

				Dim isPrintした As Boolean = False

				If is_解約 Then
					' The button shows only when the cancellation install date is at most 31 days
					' before today (e.g. 20 days gives visible, 40 gives hidden) and the user is a
					' Ver5 general user.
					If DateDiff(DateInterval.Day, PropDB.FC_解約用インストール日時, d日付関係.当日) <= 31 Then
						isPrintした = True
					End If
					If Not IsVer5一般ユーザ Then
						isPrintした = False
					End If
				End If
				.btnファーストケア解約手続き.Visible = isPrintした

				Dim clientCnt As Integer = 0
				' The client count decides the type suffix appended at the end of the label.
				clientCnt = Calc認証番号からクライアント数_計算("", "")

				If IsVer5一般ユーザ OrElse _
					IsVer5月額契約ユーザ OrElse _
					IsVer5特別顧客ユーザ Then

					Dim ver番号の後に続ける文字列 As String = ""
					' These checks run in order, so if several editions are authenticated the last
					' matching one sets the suffix.
					If Is高齢者住宅版_認証済み Then
						ver番号の後に続ける文字列 = "（高齢者住宅版）"
					End If
					If Is小規模多機能版_認証済み Then
						ver番号の後に続ける文字列 = "（小規模多機能版）"
					End If
					If Is複合型サービス版_認証済み Then
						ver番号の後に続ける文字列 = "（複合型サービス版）"
					End If
					.lblバージョンや製品タイプ.Text = "製品版" & ver番号の後に続ける文字列 & "："
				Else
					If Is居宅版Free版 Then
						.lblバージョンや製品タイプ.Text = "フリー版："
						' The free version shows only the first two characters of the era year,
						' with the rest masked as "**年**月**日".
						.lblヘルプデスク有効期限.Text = Left$(d日付関係.和暦Y(d日付関係.当日, False), 2) & "**年**月**日"
					ElseIf Is期間限定の体験版 Then
						.lblバージョンや製品タイプ.Text = "フリー版："
					End If
				End If

				If clientCnt <= 1 Then
					.lblバージョンや製品タイプ.Text &= "スタンダード・タイプ"
				Else
					' The count includes this PC. For example, 3 clients gives "ネットワーク・タイプ
					' 追加クライアント： 2 台", while 0 or 1 gives the standard type.
					.lblバージョンや製品タイプ.Text &= "ネットワーク・タイプ 追加クライアント： " & clientCnt - 1 & " 台"
				End If 'If clientCnt <= 1 Then

			End If 'デモ版【体験版】の場合

		End With 'クライアントForm

	End Sub

       ''' <summary>
       ''' Shows the save dialog when the argument is True and the open dialog when it is False.
       ''' Returns True only when a usable path is left in mBackupRestoreFullPath; that field is
       ''' reset to "" before either dialog is shown.
       ''' </summary>
       Private Function showFolderDialog(ByVal isBackupOrRestore As Boolean) As Boolean

           Dim DefaultFileName As String
           Dim backupExt As String

           Dim New拡張子 As String, Old拡張子 As String


           Dim ver = My.Application.Info.Version
           Dim fmt As String = "Ver{0}_{1}_{2:000}_{3}【{4}{5}】"
           Dim VerAndInfo As String, constFileName As String
           ' {2:000} pads the build number to three digits, e.g. build 7 becomes "007". "_体験版" is
           ' added only in trial mode.
           VerAndInfo = String.Format(fmt, ver.Major, ver.Minor, ver.Build, PropDB.FC_認証時の事業所番号(False), fc.aシステム関係.__Edition文字列(), CStr(IIf(fc.Is体験版モード, "_体験版", "")))
           'Constant文字列
           constFileName = String.Format("{0}.{1}", Format(Now, "MM月dd日HH時mm分"), VerAndInfo)

           'バックアップ・ファイル名の生成
           '****************************************************
           '常に新形式
           New拡張子 = ".SB_"
           Old拡張子 = ".TB_"
           ' An ini flag forces the old .TB_ format for both the default name and the save filter.
           If PropIni.IsProgram_バックアップ旧形式 Then
               New拡張子 = Old拡張子
           End If
           '****************************************************
           backupExt = New拡張子
           '****************************************************
           DefaultFileName = constFileName & backupExt

           mBackupRestoreFullPath = PropIni.バックアップファイル_フォルダ名
           ' Restore starts in the last used folder. Backup, or an empty saved folder, starts in
           ' the default backup folder under the drive root taken from the first three characters
           ' of the EXE path.
           If "" = mBackupRestoreFullPath OrElse isBackupOrRestore = True Then '← バックアップの時に、前回の履歴が残っていて、履歴をデフォルトとすると、
               'ドライブ名の後のフォルダー階層を変えてしまうことが起こるので、常に、既定のバックアップフォルダから始めるようにしておく。
               mBackupRestoreFullPath = Mid(fc.aシステム関係.実行時のEXEパス, 1, 3) & "VeltaTixバックアップ"
           End If


           Dim isPathOk As Boolean = False
           If isBackupOrRestore Then

               isPathOk = False

               With クライアントForm.SaveFileDialog1


                   .Title = "バックアップデータを保存するフォルダとファイル名を指定してください。"

                   .CheckPathExists = True

                   .InitialDirectory = mBackupRestoreFullPath

                   If PropIni.IsProgram_バックアップ旧形式 Then
                       .Filter = "バックアップデータ(*" & Old拡張子 & ")|*" & Old拡張子 & ""
                   Else
                       .Filter = "バックアップデータ(*" & New拡張子 & ")|*" & New拡張子 & "|旧形式バックアップ(*" & Old拡張子 & ")|*" & Old拡張子 & ""
                   End If

                   .FileName = DefaultFileName

                   mBackupRestoreFullPath = ""
                   If .ShowDialog = System.Windows.Forms.DialogResult.OK Then

                       mBackupRestoreFullPath = .FileName

                       Dim exs As String = ""
                       If 0 < InStrRev(mBackupRestoreFullPath, ".") Then
                           exs = Mid(mBackupRestoreFullPath, InStrRev(mBackupRestoreFullPath, "."))
                       End If
                       ' A name without a recognised extension gets one appended: .TB_ under the
                       ' old-format flag, otherwise .SB_. Recognised names are kept as typed.
                       If UCase(exs) <> Old拡張子 AndAlso UCase(exs) <> New拡張子 Then
                           If PropIni.IsProgram_バックアップ旧形式 Then
                               mBackupRestoreFullPath &= Old拡張子
                           Else
                               mBackupRestoreFullPath &= ".SB_"
                           End If

                           isPathOk = True
                       Else
                           isPathOk = True

                       End If
                   End If
               End With
           Else
               isPathOk = False

               With クライアントForm.OpenFileDialog1

                   .Title = "復旧データが存在するファイルを選択してください。"

                   .CheckFileExists = True

                   .FileName = ""
                   .InitialDirectory = mBackupRestoreFullPath

                   If PropIni.IsProgram_バックアップ旧形式 Then
                       .Filter = "バックアップデータ(*" & Old拡張子 & ")|*" & Old拡張子 & "|全てのファイル(*.*)|*.*"
                   Else
                       If My.Computer.Keyboard.ShiftKeyDown Then
                           .Filter = "バックアップデータ(*" & New拡張子 & ")|*" & New拡張子 & "|旧形式バックアップ(*" & Old拡張子 & ")|*" & Old拡張子 & "|非圧縮バックアップデータ(*.SB4)|*.SB4"
                       Else
                           .Filter = "バックアップデータ(*" & New拡張子 & ")|*" & New拡張子 & "|旧形式バックアップ(*" & Old拡張子 & ")|*" & Old拡張子 & ""
                       End If
                   End If

                   mBackupRestoreFullPath = ""
                   If .ShowDialog = System.Windows.Forms.DialogResult.OK Then
                       ' Even after a file is picked, answering No leaves the path empty and the
                       ' function returns False.
                       If MsgBoxResult.Yes = MsgBox("データの復旧を行いますか？", MsgBoxStyle.YesNo) Then

                           mBackupRestoreFullPath = .FileName

                           Dim exs As String = ""

                           If 0 < InStrRev(mBackupRestoreFullPath, ".") Then
                               exs = Mid$(mBackupRestoreFullPath, InStrRev(mBackupRestoreFullPath, "."))
                           End If
                           ' Only .TB_ and .SB_ pass this check. Any other extension shows an
                           ' error and returns False.
                           If UCase(exs) <> Old拡張子 AndAlso UCase(exs) <> New拡張子 Then
                               MsgBox("ファイル名の拡張子<" & exs & ">の誤りです")

                           Else

                               '新形式の場合のみチェック
                               If UCase(exs) = New拡張子 Then
                                   ' A new-format restore must run on the SQL server machine. The
                                   ' names are compared here without regard to letter case.
                                   If UCase(fc.nネットワーク関係.コンピュータ名) <> UCase(PropRes.SQL_ServerName) Then
                                       MsgBox("復旧は、サーバー機 <" & PropRes.SQL_ServerName & "> で行ってください")
                                       Return False
                                   End If
                                   ' A new-format restore also needs the database engine install
                                   ' folder recorded. An empty value stops the restore.
                                   If "" = PropDB.MSEE_インストールフォルダ Then
                                       MsgBox("このサーバー機 <" & PropRes.SQL_ServerName & "> には、Microsoft SQL Server2005 がインストールされていません")
                                       Return False
                                   End If
                               End If

                               ' Saves the folder part for the next restore, e.g. "D:\bk\a.SB_"
                               ' gives "D:\bk". Forward slashes are treated as separators only
                               ' when locating the last one.
                               PropIni.バックアップファイル_フォルダ名 = Mid$(mBackupRestoreFullPath, 1, InStrRev(Replace(mBackupRestoreFullPath, "/", "\"), "\") - 1)

                               isPathOk = True
                           End If

                       End If
                   End If
               End With
           End If

           Dim i As Integer

           ' Yields six times, 100 ms each (about 0.6 s in total), letting pending window messages
           ' run before the result is returned.
           For i = 0 To 5

               fc._Sleep(100)
               fc._DoEvents()

           Next

           Return isPathOk

       End Function

       Private Sub クライアントForm_認証番号再設定(ByVal sender As Object, ByVal e As System.EventArgs)

           ' Both flags are captured before the dialog, because authenticating can change them and
           ' the comparison below needs the earlier state.
           Dim b_前はフリー版だった As Boolean = Is居宅版Free版
           Dim b_体験版ボタン押下による体験版モードだった As Boolean = Is体験版ボタン押下による体験版モード
           Dim f As d認証 = New d認証
           f.btn体験版試用.Visible = False

           If f.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
               Exit Sub
           End If

           '無事に解約コードの入力がされたようなら（期限はさておき）. 2014/12/02
           If Is居宅版Free版 Then
               If b_体験版ボタン押下による体験版モードだった _
                    OrElse b_前はフリー版だった Then

                   'どちらも通らない
               Else
                   s_jobフリー版()
               End If
           End If

           ' Outside debug mode, a successful authentication always ends with a restart. Debug
           ' mode only refreshes the labels.
           If fc._IsDebug() Then
               Call refresh画面情報()
           Else
               s_ファーストケアの再起動()
           End If

       End Sub

       Private Sub s_ファーストケアの再起動()
           Dim fullPath As String = fc.aシステム関係.実行時のEXEパスを追加した完全パスを作成(fc.aシステム関係.実行時のEXE名())
           If InStr(fullPath, " ") Then
               fullPath = """" & fullPath & """"
           End If

           ' The restart keeps the current login user through the -u argument. The call after it
           ' terminates this process.
           fullPath &= " -u" & PropRes.LoginUserId

           Call fc.aシステム関係.プログラムの起動(fullPath, False, vbNormalFocus)
           fc.aシステム関係.強制終了()
       End Sub

       Private Sub s_jobフリー版()
           Dim o As cダイアログ_バックアップと復旧
           o = New cダイアログ_バックアップと復旧(cダイアログ_バックアップと復旧.enバックアップ_コマンド.強制バックアップ)
           Call o.Getフォーム_クライアント.ShowDialog(クライアントForm)

           ' The error flag is shared on the dialog class, so each step checks it after its dialog
           ' closes. The data clear runs only after a clean backup.
           If cダイアログ_バックアップと復旧.Isエラーあり_バックアップまたは復旧 Then
               Exit Sub
           End If

           o = New cダイアログ_バックアップと復旧(cダイアログ_バックアップと復旧.enバックアップ_コマンド.データクリア)
           Call o.Getフォーム_クライアント.ShowDialog(クライアントForm)

           If cダイアログ_バックアップと復旧.Isエラーあり_バックアップまたは復旧 Then
               Exit Sub
           End If

           MsgBox("フリー版の認証が終了しました。" & vbCr & "続けて、ファーストケアを再起動します。", MsgBoxStyle.Information)
           s_ファーストケアの再起動()
       End Sub

       Private Sub クライアントForm_HomePage(ByVal sender As Object, ByVal e As System.EventArgs)

           Call fc.aシステム関係.ブラウザをIE限定で開く("http://www.vendor.example/support/")

       End Sub

       Private Sub クライアントForm_介護ほうれい君(ByVal sender As Object, ByVal e As System.EventArgs)

           Call fc.aシステム関係.ブラウザをIE限定で開く("https://www.houreikun.jp/")

       End Sub

       Private Sub クライアントForm_FAX連絡票印刷(ByVal sender As Object, ByVal e As System.EventArgs)

           If Is居宅版Free版 Then
               MsgBox("フリー版につきご利用できません。")
               Exit Sub
           End If

           Dim isエラー情報も含める As Boolean = False
           ' The user's answer decides whether error information is included in the printed form.
           If PropMsg.Show("1999", MsgBoxStyle.YesNo, "") = MsgBoxResult.Yes Then
               isエラー情報も含める = True
           End If

           '印刷処理変数群の初期化
           m印刷処理.PrintDataListOfList = New List(Of List(Of c印刷_Cell))


           Dim OutputPosition As en.印刷_方向 = en.印刷_方向.よこ


           Dim d印刷中 As d印刷中
           Dim f As c印刷プレビュー

           Using wa As New cWaitカーソル(クライアントForm, True)

               d印刷中 = New d印刷中
               d印刷中.InitContors("印刷中です...", "印刷準備をしています...")
               d印刷中.Show()
               fc._DoEvents()

               ' Builds the FAX form pages into the shared list while the progress window is
               ' shown.
               Call mFAX連絡票.印刷_FAX連絡票(m印刷処理.PrintDataListOfList, isエラー情報も含める)

               d印刷中.Close()

               ' A cancelled progress window skips the preview. Otherwise all pages, from index 0
               ' to Count − 1, are previewed landscape.
               If d印刷中.Isキャンセル = False Then

                   f = New c印刷プレビュー(OutputPosition, "FAX連絡票")

                   Call f.Show(0, m印刷処理.PrintDataListOfList.Count - 1)

               End If

           End Using 'マウスカーソルを戻す

       End Sub

       Private Sub クライアントForm_リモートメンテナンス(ByVal sender As Object, ByVal e As System.EventArgs)

           If Is居宅版Free版 Then
               MsgBox("フリー版につきご利用できません。")
               Exit Sub
           End If

           ' Holding Shift opens a different remote support page from the default one.
           If My.Computer.Keyboard.ShiftKeyDown Then
               Call fc.aシステム関係.ブラウザをIE限定で開く("http://remote.vendor.example/support")
           Else
               Call fc.aシステム関係.ブラウザをIE限定で開く("http://www.vendor.example/support/toremote.html")
           End If

       End Sub

       ''' <summary>
       ''' The category common list is unused on this screen, so its refresh, click and clicking
       ''' hooks do nothing.
       ''' </summary>
       Public Overrides Sub bcカテゴリ別共通リスト_Refresh()

       End Sub

       Public Overrides Sub カテゴリ別共通リスト_Clicking(ByRef isCancel As Boolean)

       End Sub

       Public Overrides Sub カテゴリ別共通リスト_Click(hokensyaNo As String)

       End Sub

       Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示

           Return en.XXリスト表示.リスト表示なし

       End Function

       Private Sub クライアントForm_体験版データクリアClick(ByVal sender As Object, ByVal e As System.EventArgs)

           ' Clearing trial data is delegated to the data-clear screen, shown with this form as
           ' owner.
           Dim f As New c維持管理_データクリア

           Call f.Show(クライアントForm)

       End Sub

   End Class
