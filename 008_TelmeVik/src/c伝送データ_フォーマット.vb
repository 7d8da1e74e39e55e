' Lists, deletes and rewrites the billing transmission files handed over to other software.
' Redisplay fills the office-number combo from the subfolders of a fixed C:\kaigo path, a
' Documents subfolder, a CD-R month folder, or a chosen drive, depending on the checked radio
' button. The combo handler lists the chosen folder's .lzh/.csv files with size and update time,
' keeping each full path as the key. Delete removes the selected file and then reruns redisplay.
' The nested class loads one CSV into row lists to derive office number, media type and
' billing-month range, and Save_File rewrites header and detail fields, picks a free numbered
' name, writes, and reads the file back to verify it.
Partial Public Class c画面_国保連or包括
	Inherits c画面_基本

#Region "国保連クライアント "

	''' <summary>
	''' Does nothing while lst国保連ファイル is empty; otherwise rebuilds the output-drive label and
	''' office-number combo for the checked mode.
	''' </summary>
	Private Sub クライアントForm_btn再表示_Click(ByVal sender As Object, ByVal e As System.EventArgs)

		Dim f導入コード As Boolean = False

		With Me.クライアントForm
			If .lst国保連ファイル.List.Count = 0 Then
				Exit Sub
			End If

			' The file list is cleared before branching, so no stale entries remain even when the
			' fallback branch exits for lack of a drive selection.
			.lstフォルダ内容.ListClear()
			.lstフォルダ内容.Refresh()

			'通常フォルダ選択モード
			If .radio国保連伝送ソフトへ引継ぎ.Checked OrElse _
			   .radio国保連伝送ソフトへ引継ぎ_インターネット請求.Checked Then

				.lbl出力ドライブ._My文字列 = "C:"
				.lbl出力ドライブ.Refresh()

				'事業所ディレクトリの選択
				Dim s事業所ディレクトリ As String = ""
				.cmb事業所番号.Enabled = True
				.cmb事業所番号.Items.Clear()
				s事業所ディレクトリ = "C:\kaigo\Kaigo_d\DataSend"
				If fc.fファイル関係.Isフォルダが存在(s事業所ディレクトリ) Then
					Dim sフォルダs() As String = fc.fファイル関係.フォルダ名の全取得("C:\kaigo\Kaigo_d\DataSend", "*.*")
					For Each aX As String In sフォルダs
						If aX = "" Then Continue For
						' Combo text is the 10 characters after the last "\J", e.g.
						' "...\DataSend\J1234567890" shows "1234567890"; the full folder path is
						' the internal key.
						If 0 < InStr(aX, "\J", CompareMethod.Binary) Then .cmb事業所番号.Items.Add(New cComboData(Mid(aX, InStrRev(aX, "\J", , CompareMethod.Binary) + 2, 10), aX))
						' For "\KJ" folders the text starts five characters after the backslash,
						' skipping the two characters that follow "KJ".
						If 0 < InStr(aX, "\KJ", CompareMethod.Binary) Then .cmb事業所番号.Items.Add(New cComboData(Mid(aX, InStrRev(aX, "\KJ", , CompareMethod.Binary) + 5, 10), aX))
					Next
					If .cmb事業所番号.Items.Count > 0 Then .cmb事業所番号.SelectedIndex = 0
				End If

			ElseIf .radioでんそう君ソフトへ引き継ぎ.Checked Then

				' The label takes the first two characters of the Documents-based path, e.g. "C:";
				' when that path is " " the label is just " ".
				.lbl出力ドライブ._My文字列 = Mid(Me.getでんそう君フォルダ名, 1, 2)
				.lbl出力ドライブ.Refresh()

				'事業所ディレクトリの選択
				.cmb事業所番号.Enabled = True
				.cmb事業所番号.Items.Clear()
				Dim sフォルダs() As String = fc.fファイル関係.フォルダ名の全取得(Me.getでんそう君フォルダ名, "*.*")
				For Each aX As String In sフォルダs
					If aX = "" Then Continue For

					If InStr(aX, "\J") = 0 Then Continue For
					.cmb事業所番号.Items.Add(New cComboData(Mid(aX, InStrRev(aX, "\J", , CompareMethod.Binary) + 2, 10), aX))
				Next
				If .cmb事業所番号.Items.Count > 0 Then .cmb事業所番号.SelectedIndex = 0

			ElseIf .radioCD_R用データ作成.Checked Then

				' Same drive-letter rule, applied to the CD-R month folder.
				.lbl出力ドライブ._My文字列 = Mid(Me.mCD_R用の年月Folder, 1, 2)
				.lbl出力ドライブ.Refresh()

				'事業所ディレクトリの選択
				.cmb事業所番号.Enabled = True
				.cmb事業所番号.Items.Clear()
				Dim sフォルダs() As String = fc.fファイル関係.フォルダ名の全取得(Me.mCD_R用の年月Folder, "*.*")
				For Each aX As String In sフォルダs
					If aX = "" Then Continue For

					If InStr(aX, "\J") = 0 Then Continue For
					.cmb事業所番号.Items.Add(New cComboData(Mid(aX, InStrRev(aX, "\J", , CompareMethod.Binary) + 2, 10), aX))
				Next
				If .cmb事業所番号.Items.Count > 0 Then .cmb事業所番号.SelectedIndex = 0

			Else

				' Fallback mode: the selected drive entry's internal key is the folder itself, so
				' there are no office subfolders.
				Dim o As Object = .cmbドライブ_国保連.SelectedItem
				If o Is Nothing Then Exit Sub
				Dim dat As cComboData = CType(o, cComboData)

				.lbl出力ドライブ._My文字列 = dat.内部キー
				.lbl出力ドライブ.Refresh()


				'事業所ディレクトリの選択
				.cmb事業所番号.Enabled = False
				' The combo stays empty and disabled; the file list is filled by calling the combo
				' handler directly, which reads the drive combo in this mode.
				.cmb事業所番号.Items.Clear()

				クライアントForm_cmb事業所番号_Click(Nothing, Nothing)

			End If

		End With

	End Sub
	''' <summary>
	''' Picks the folder for the current mode and lists its files: .lzh plus .csv in the two 国保連
	''' handover modes, .csv only otherwise.
	''' </summary>
	Private Sub クライアントForm_cmb事業所番号_Click(ByVal sender As Object, ByVal e As System.EventArgs)
		Dim s事業所_フォルダ As String
		Dim s_ファイル名全取得() As String
		Dim s_ファイル名全取得_csv() As String
		Dim f As String
		Dim Reg_file As String
		Dim c As cComboData

		With Me.クライアントForm
			'通常フォルダ選択モード
			If .radio国保連伝送ソフトへ引継ぎ.Checked OrElse _
			   .radio国保連伝送ソフトへ引継ぎ_インターネット請求.Checked Then

				'選択されたフォルダー
				If .cmb事業所番号.SelectedItem Is Nothing Then Exit Sub
				s事業所_フォルダ = CType(.cmb事業所番号.SelectedItem, cComboData).内部キー

				'「*.lzh」「*.csv」ファイルの取得
				s_ファイル名全取得 = fc.fファイル関係.ファイル名の全取得(s事業所_フォルダ, "*.lzh")

				'「*.csv」ファイルの取得
				s_ファイル名全取得_csv = fc.fファイル関係.ファイル名の全取得(s事業所_フォルダ, "*.csv")
				For Each Reg_file In s_ファイル名全取得_csv
					If Reg_file = "" Then Continue For
					' ReDim Preserve grows the array by one slot per CSV, e.g. two .lzh entries
					' become length 3 with the CSV at index 2.
					ReDim Preserve s_ファイル名全取得(s_ファイル名全取得.Length)
					s_ファイル名全取得(s_ファイル名全取得.Length - 1) = Reg_file
				Next

			ElseIf .radioでんそう君ソフトへ引き継ぎ.Checked Then

				'選択されたフォルダー
				If .cmb事業所番号.SelectedItem Is Nothing Then Exit Sub
				s事業所_フォルダ = CType(.cmb事業所番号.SelectedItem, cComboData).内部キー

				'「*.csv」ファイルの取得
				s_ファイル名全取得 = fc.fファイル関係.ファイル名の全取得(s事業所_フォルダ, "*.csv")

			ElseIf .radioCD_R用データ作成.Checked Then

				'選択されたフォルダー
				If .cmb事業所番号.SelectedItem Is Nothing Then Exit Sub
				s事業所_フォルダ = CType(.cmb事業所番号.SelectedItem, cComboData).内部キー

				'「*.csv」ファイルの取得
				s_ファイル名全取得 = fc.fファイル関係.ファイル名の全取得(s事業所_フォルダ, "*.csv")

			Else

				'選択されたフォルダー
				If .cmbドライブ_国保連.SelectedItem Is Nothing Then Exit Sub
				c = CType(.cmbドライブ_国保連.SelectedItem, cComboData)

				'「*.csv」ファイルの取得
				s_ファイル名全取得 = fc.fファイル関係.ファイル名の全取得(c.内部キー, "*.csv")

			End If

			.lstフォルダ内容.ListClear()

			For Each f In s_ファイル名全取得
				If f = "" Then Continue For
				If InStr(f, "\") = 0 Then Continue For 'フルパスでない場合は無視する

				' Size gets thousands separators, e.g. 12345 becomes "12,345", then is fixed to 9
				' half-width characters.
				Dim fc名 As String = fc.s文字関係.To文字列_半角文字数桁固定(Format(CInt(fc.fファイル関係.ファイルのサイズを取得(f)), "#,###,##0"), 9, False)
				Dim fc日付 As Date = fc.fファイル関係.ファイルの更新日を取得(f)

				' Shown name is the text after the last backslash; the full path f is the key the
				' delete handler passes to file deletion.
				Dim itemData As New cComboData(Mid(f, InStrRev(f, "\") + 1), fc名, 120, fc.d日付関係.__西暦YYYY_MM_DD_HH_MM_SS_内部用(fc日付), 250, f)
				.lstフォルダ内容.ListAdd(itemData)
			Next
			.lstフォルダ内容.Refresh()

			' Delete is enabled only while a row is selected; otherwise it waits for a click in
			' the folder list.
			.btnファイル削除.Enabled = (.lstフォルダ内容.ListIndex >= 0)
		End With
	End Sub
	Private Sub クライアントForm_btn出力先の選択_Click(ByVal sender As Object, ByVal e As System.EventArgs)
		Dim f導入コード As Boolean = False

	End Sub
	''' <summary>
	''' Any click in the folder list enables delete; the delete handler still rechecks ListIndex
	''' before acting.
	''' </summary>
	Private Sub クライアントForm_MyフォルダリストClick(ByVal Index As Integer, ByRef obj As cComboData)

		With Me.クライアントForm
			.btnファイル削除.Enabled = True
		End With

	End Sub
	''' <summary>
	''' Requires a non-empty list, a selection and a Yes answer, then deletes the file at the
	''' selected entry's key.
	''' </summary>
	Private Sub クライアントForm_btnファイル削除_Click(ByVal sender As Object, ByVal e As System.EventArgs)
		Dim f As cComboData

		With Me.クライアントForm
			If .lstフォルダ内容.List.Count = 0 Then
				MsgBox("削除するファイルがありません。", MsgBoxStyle.Information)
				Exit Sub
			End If
			If .lstフォルダ内容.ListIndex < 0 Then
				MsgBox("ファイルを選択してください。", MsgBoxStyle.Information)
				Exit Sub
			End If

			If MsgBox("ファイルを削除してもよろしいですか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
				Exit Sub
			End If

		End With

		'選択されたフォルダー
		With Me.クライアントForm
			f = .lstフォルダ内容.List(.lstフォルダ内容.ListIndex)

		End With

		fc.fファイル関係.ファイルを削除(f.内部キー)

		With Me.クライアントForm
			' Clearing the selection before redisplay keeps the deleted row's index from carrying
			' into the rebuilt list.
			.lstフォルダ内容.ListIndex = -1
		End With

		クライアントForm_btn再表示_Click(Nothing, Nothing)

	End Sub

	Private Sub クライアントForm_でんそう君状態確認_Click(ByVal sender As Object, ByVal e As System.EventArgs)
		Dim f As New dでんそう君ログイン
		f.ShowDialog(Me.クライアントForm)
	End Sub

#Region "支援メソッド "

	''' <summary>
	''' Returns " " when the debug flag is set or the Documents lookup throws, so callers always get
	''' a non-empty string.
	''' </summary>
	Private Function getでんそう君フォルダ名() As String
		If PropIni.IsDebugでんそう君フォルダ情報を取得しない Then Return " "
		Try
			Return My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\でんそう君へ引継ぎ"
		Catch ex As Exception
			Return " "
		End Try
	End Function
	''' <summary>
	''' Same fallback to " " as getでんそう君フォルダ名, for the CD-R output folder.
	''' </summary>
	Private Function getCD_R出力フォルダ名() As String
		If PropIni.IsDebugでんそう君フォルダ情報を取得しない Then Return " "
		Try
			Return My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\ファーストケア_CD-R用"
		Catch ex As Exception
			Return " "
		End Try
	End Function
	''' <summary>
	''' Removes underscores from the file-name part only, e.g. "C:\a_b\J_01.csv" becomes
	''' "C:\a_b\J01.csv"; without a backslash the whole string is stripped.
	''' </summary>
	Private Function get国保連仕様のファイル名(ByVal iフルパス_ファイル名 As String) As String
		If 0 < InStrRev(iフルパス_ファイル名, "\") Then
			Dim wディレクトリ As String = Mid(iフルパス_ファイル名, 1, InStrRev(iフルパス_ファイル名, "\"))
			Dim wファイル名 As String = Mid(iフルパス_ファイル名, InStrRev(iフルパス_ファイル名, "\") + 1)
			wファイル名 = Replace(wファイル名, "_", "")
			Return (wディレクトリ & wファイル名)
		Else
			Return Replace(iフルパス_ファイル名, "_", "")
		End If
	End Function

	Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
		Return en.XXリスト表示.リスト表示なし
	End Function

	''' <summary>
	''' Checks the last path segment: "J" names must end in "0" with characters 2–3 and 5 onward
	''' numeric, e.g. "J12X34560" passes; "KJ" names need characters 3–4 and 6 onward numeric.
	''' </summary>
	Private Function is国保連伝送データ用のフォルダ名(ByVal iフルパス名 As String) As Boolean
		Dim w文字列 As String = iフルパス名
		If 0 < InStrRev(w文字列, "\") Then w文字列 = Mid(w文字列, InStrRev(w文字列, "\") + 1)
		If 0 = Len(w文字列) Then Return False
		If "J" = UCase(Mid(w文字列, 1, 1)) Then
			If "0" = Mid(w文字列, Len(w文字列)) Then
				If fc.s文字関係.Is全部数字(Mid(w文字列, 2, 2)) AndAlso fc.s文字関係.Is全部数字(Mid(w文字列, 5)) Then Return True
			End If
		ElseIf "KJ" = UCase(Mid(w文字列, 1, 2)) Then
			If fc.s文字関係.Is全部数字(Mid(w文字列, 3, 2)) AndAlso fc.s文字関係.Is全部数字(Mid(w文字列, 6)) Then Return True
		End If
		Return False
	End Function

#End Region

	''' <summary>
	''' One loaded transmission CSV: its rows as string lists plus the header-derived fields used
	''' when it is written out again.
	''' </summary>
	Private Class c伝送データ_フォーマット
		''' <summary>
		''' Positions are zero-based column indexes into each row list; the header positions apply
		''' to row 0.
		''' </summary>
		Private Const 位置_ヘッダ_データ種別 As Integer = 4
		Private Const 位置_ヘッダ_事業所番号 As Integer = 7
		Private Const 位置_ヘッダ_媒体区分 As Integer = 9
		Private Const 位置_ヘッダ_システム日付_YYYYMM As Integer = 10
		Private Const 位置_様式第十一_請求対象年月_YYYYMM As Integer = 3
		Private Const 位置_様式第十一以外_請求対象年月_YYYYMM As Integer = 5
		Private Const 位置_様式第十一_システム日付_YYYYMMDD As Integer = 7

		Public Key As String
		Public 事業所番号 As String
		Public 伝送データメディア_タイプ As String
		Public ファイル名 As String
		Public 対象年月_開始 As Date
		Public 対象年月_終了 As Date
		Public 読込みデータ_リスト As New List(Of List(Of String))
		Public Is出力済み As Boolean
		Public Is様式第十一 As Boolean

		Public Shared Function CreateInstance(ByVal csvファイル_フルパス As String) As c伝送データ_フォーマット
			Dim d As New c伝送データ_フォーマット
			With d
				' Sentinel dates let the first month found replace both bounds; with no "2" rows
				' they stay as is, and an empty file leaves the other fields unset.
				.対象年月_開始 = CDate("2099/12/31")
				.対象年月_終了 = CDate("1900/1/1")

				cCsvFile.ReadAll(csvファイル_フルパス, .読込みデータ_リスト, True)
				If .読込みデータ_リスト.Count > 0 Then

					' A fresh GUID per load, so two loads of the same file get different keys.
					.Key = System.Guid.NewGuid.ToString 'Key
					.事業所番号 = .読込みデータ_リスト(0)(c伝送データ_フォーマット.位置_ヘッダ_事業所番号).ToString
					.ファイル名 = Mid(csvファイル_フルパス, InStrRev(csvファイル_フルパス, "\") + 1) 'ファイル名
					' Data kind "821" in the header marks 様式第十一, where every row starting with "2"
					' widens the month range.
					If "821" = .読込みデータ_リスト(0)(c伝送データ_フォーマット.位置_ヘッダ_データ種別).ToString Then
						.Is様式第十一 = True
						'対象年月
						For Each 列 As List(Of String) In .読込みデータ_リスト
							If 列(0).ToString = "2" Then
								' Mid from position 2 skips the first character, e.g. "\"202306\""
								' gives 202306 and then DateSerial(2023, 6, 1), since
								' CInt(2023.06) = 2023.
								Dim iYM As Integer = fc.ToInt(Mid(列(c伝送データ_フォーマット.位置_様式第十一_請求対象年月_YYYYMM).ToString, 2, 6), False)
								Dim w As Date = DateSerial(CInt(iYM / 100), iYM Mod 100, 1)
								If .対象年月_開始 > w Then .対象年月_開始 = w 'なるべく小さな値
								If .対象年月_終了 < w Then .対象年月_終了 = w 'なるべく大きな値
							End If
						Next
					Else
						For Each 列 As List(Of String) In .読込みデータ_リスト
							If 列(0).ToString = "2" Then
								Dim iYM As Integer = fc.ToInt(Mid(列(c伝送データ_フォーマット.位置_様式第十一以外_請求対象年月_YYYYMM).ToString, 2, 6), False)
								' Other formats take only the first "2" row: column 5, or column 3
								' when the second character of column 2 is "7".
								If "7" = Mid(列(2).ToString, 2, 1) Then
									iYM = fc.ToInt(Mid(列(c伝送データ_フォーマット.位置_様式第十一_請求対象年月_YYYYMM).ToString, 2, 6), False)
								End If
								Dim w As Date = DateSerial(CInt(iYM / 100), iYM Mod 100, 1)
								.対象年月_開始 = w
								.対象年月_終了 = w
								Exit For
							End If
						Next
					End If
					.伝送データメディア_タイプ = .読込みデータ_リスト(0)(c伝送データ_フォーマット.位置_ヘッダ_媒体区分).ToString
					.Is出力済み = False
				End If
			End With
			Return d
		End Function
		''' <summary>
		''' Builds the output lines from the loaded rows, chooses the target name, writes it, and
		''' returns False if the read-back differs in line count or in any line.
		''' </summary>
		Public Shared Function Save_File(ByVal is請求tempフォルダ内のファイルのため強制で上書きする As Boolean _
									   , ByVal iCsv書き込みデータ_フルパス As String _
									   , ByVal i媒体区分 As String _
									   , ByRef i伝送データ_フォーマット As c伝送データ_フォーマット _
									   ) As Boolean
			Dim rtn As Boolean
			Dim 書き込みデータ_リスト(i伝送データ_フォーマット.読込みデータ_リスト.Count - 1) As String
			Dim s文字 As String
			For i As Integer = 0 To i伝送データ_フォーマット.読込みデータ_リスト.Count - 1
				Dim 列 As List(Of String) = i伝送データ_フォーマット.読込みデータ_リスト(i)
				' Row 0 is treated as the header even when it is the only row: column 9 gets i媒体区分
				' and column 10 the current YYYYMM.
				If 0 = i Then
					s文字 = ""
					For n As Integer = 0 To 列.Count - 1
						If 0 < n Then s文字 &= ","
						If c伝送データ_フォーマット.位置_ヘッダ_媒体区分 = n Then
							s文字 &= i媒体区分
						ElseIf c伝送データ_フォーマット.位置_ヘッダ_システム日付_YYYYMM = n Then
							s文字 &= CStr(fc.d日付関係.西暦YM_Int(fc.d日付関係.当日()))
						Else
							s文字 &= 列(n)
						End If
					Next
					書き込みデータ_リスト(i) = s文字
				ElseIf i < i伝送データ_フォーマット.読込みデータ_リスト.Count - 1 Then
					s文字 = ""
					For n As Integer = 0 To 列.Count - 1
						If 0 < n Then s文字 &= ","
						' Middle rows of 様式第十一 get column 7 replaced by today's quoted YYYYMMDD;
						' the last row is copied unchanged.
						If i伝送データ_フォーマット.Is様式第十一 Then
							If c伝送データ_フォーマット.位置_様式第十一_システム日付_YYYYMMDD = n Then
								s文字 &= """" & fc.d日付関係.__西暦YYYYMMDD_内部用(fc.d日付関係.当日) & """"
							Else
								s文字 &= 列(n)
							End If
						Else
							s文字 &= 列(n)
						End If
					Next
					書き込みデータ_リスト(i) = s文字
				Else '末尾
					s文字 = ""
					For n As Integer = 0 To 列.Count - 1
						If 0 < n Then s文字 &= ","
						s文字 &= 列(n)
					Next
					書き込みデータ_リスト(i) = s文字
				End If
				列 = Nothing
			Next

			'-------------------------------------------------------------------------------------------
			Dim wt As String = iCsv書き込みデータ_フルパス
			If is請求tempフォルダ内のファイルのため強制で上書きする Then
				'上書き
			Else
				' The two characters before the extension are the counter, e.g. "ABC01.csv"
				' existing gives "ABC02.csv"; the extension comes from the original path.
				Do While (fc.fファイル関係.Isファイルが存在(wt))
					Dim wMain As String = Mid(wt, 1, InStrRev(wt, ".") - 2 - 1)
					Dim wIndex As Integer = fc.ToInt(Mid(wt, InStrRev(wt, ".") - 2, 2), False)
					wIndex += 1
					' Past 99 the loop stops, leaving wt at the last existing name, which is then
					' written over.
					If 99 < wIndex Then
						Exit Do
					End If
					wt = wMain & Format(wIndex, "00") & Mid(iCsv書き込みデータ_フルパス, InStrRev(iCsv書き込みデータ_フルパス, "."))
				Loop
			End If

			rtn = cCsvFile.WriteAll(書き込みデータ_リスト, wt)
			If rtn Then
				Dim i読込みデータ() As String
				Try
					' Reads back with the system default encoding and compares every line with
					' what was written.
					i読込みデータ = IO.File.ReadAllLines(wt, System.Text.Encoding.Default)
				Catch ex As Exception
					Dim w As String = "検証のための読み込みエラー発生(読込み不良)。再度「選択先へ出力」を行なって下さい。 - " & ex.Message
					MsgBox(w, MsgBoxStyle.Critical)
					PropLog.PutLog("S", w, "国保連請求 Save_File()", "")
					Return False
				End Try
				If 書き込みデータ_リスト.Length <> i読込みデータ.Length Then
					Dim w As String = "検証のための読み込みエラー発生(レコード数相違)。再度「選択先へ出力」を行なって下さい。"
					MsgBox(w, MsgBoxStyle.Critical)
					PropLog.PutLog("S", w, "国保連請求 Save_File()", "")
					Return False
				End If
				For i As Integer = 0 To 書き込みデータ_リスト.Length - 1
					If 書き込みデータ_リスト(i) <> i読込みデータ(i) Then
						Dim w As String = "検証のための読み込みエラー発生(" & (i + 1) & "件目不一致)。再度「選択先へ出力」を行なって下さい。"
						MsgBox(w, MsgBoxStyle.Critical)
						PropLog.PutLog("S", w, "国保連請求 Save_File()", "")
						Return False
					End If
				Next
			End If

			Return rtn

		End Function
	End Class

#End Region

End Class
