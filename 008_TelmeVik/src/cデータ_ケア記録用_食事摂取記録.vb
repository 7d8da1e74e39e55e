' Adapts a meal or water intake record, inherited from cデータ_食事摂取, to the Iデータ_ケア記録 interface so it
' can be listed and sorted among other care records. The 食事摂取_区分 value selects the sort time, the
' header text and which intake fields appear in the content text. Intake codes become display text
' by lookup in the base class's combo lists. Staff names and default meal times come from the
' mCashManager cache, and editing opens a dケア記録_食事水分 dialog bound to this same instance.
Imports TelmeVik.食事摂取記録_定数
Public Class cデータ_ケア記録用_食事摂取記録
	Inherits cデータ_食事摂取
	Implements Iデータ_ケア記録

	''' <summary>
	''' SUIBUN always uses その他水分摂取_時刻, even when 食事摂取_時刻 is set. An unknown 区分 with no time gets no
	''' time part and sorts at 00:00 of 対象年月日.
	''' </summary>
	ReadOnly Property GetDateソート用日付() As Date Implements Iデータ_ケア記録.GetDateソート用日付
		Get
			' The date is first built as a string so that a time can be appended and the whole
			' value parsed back by CDate.
			Dim strDate As String = fc.d日付関係.西暦YMD_SQL形式111_Slash(対象年月日)
			'区分時刻でソートするが、区分時刻がnullの場合、代替値を入れて試みる
			If 食事摂取_区分 <> 食事摂取記録_定数.SUIBUN _
			 And Not mAdo.isNullDate(食事摂取_時刻) Then
				' ToShortTimeString follows the current culture, and CDate parses it back with the
				' same culture.
				strDate &= " " & 食事摂取_時刻.ToShortTimeString
				' For a non-SUIBUN record, a recorded time takes priority over the configured
				' default meal times below.
				Return CDate(strDate)
			End If
			'-----------------
			Select Case 食事摂取_区分
				' Each meal or snack 区分 falls back to its default time from the cached initial
				' settings, so records without a time still sort by meal order.
				Case 食事摂取記録_定数.ASA_SYOKU
					strDate &= " " & mCashManager.m初期値情報.食事時間_朝食.ToShortTimeString
				Case 食事摂取記録_定数.AM_OYATSU
					strDate &= " " & mCashManager.m初期値情報.食事時間_amおやつ.ToShortTimeString
				Case 食事摂取記録_定数.HIRU_SYOKU
					strDate &= " " & mCashManager.m初期値情報.食事時間_昼食.ToShortTimeString
				Case 食事摂取記録_定数.PM_OYATSU
					strDate &= " " & mCashManager.m初期値情報.食事時間_pmおやつ.ToShortTimeString
				Case 食事摂取記録_定数.YORU_SYOKU
					strDate &= " " & mCashManager.m初期値情報.食事時間_夕食.ToShortTimeString
				Case 食事摂取記録_定数.SUIBUN
					strDate &= " " & fc.d日付関係.時間HM(その他水分摂取_時刻, False)
			End Select
			'-----------------
			Return CDate(strDate)
		End Get
	End Property

	ReadOnly Property GetString記録者() As String Implements Iデータ_ケア記録.GetString記録者
		Get
			' Resolves the staff code to a name through the cache on every read.
			Return mCashManager.Get職員情報(職員コード).氏名
		End Get
	End Property

	ReadOnly Property GetString職員情報() As String Implements Iデータ_ケア記録.GetString職員情報
		Get
			Return 職員コード
		End Get
	End Property

	ReadOnly Property GetString記録日時() As String Implements Iデータ_ケア記録.GetString記録日時
		Get
			' The header is the Japanese-era date plus a one-character weekday in brackets,
			' followed by the 区分-dependent part below.
			Dim s As String = fc.d日付関係.和暦YMD(対象年月日, False) & fc.d日付関係.曜日_カッコつき1文字(対象年月日)
			' Water intake shows its own time. Snacks go on a new line indented by 17 spaces.
			' Meals append the 区分 name directly.
			If 食事摂取記録_定数.SUIBUN = Me.食事摂取_区分 Then
				s &= fc.d日付関係.時間HM(Me.その他水分摂取_時刻, False)
			ElseIf Me.食事摂取_区分 = 食事摂取記録_定数.AM_OYATSU _
			OrElse Me.食事摂取_区分 = 食事摂取記録_定数.PM_OYATSU _
			Then
				s &= vbCrLf
				s &= "                 " & Me.食事摂取_区分
			Else
				s &= Me.食事摂取_区分
			End If
			Return s
		End Get
	End Property

	ReadOnly Property GetString内容() As String Implements Iデータ_ケア記録.GetString内容
		Get
			Dim s As String = ""
			Dim 摂取量名称 As String = ""

			' A 区分 outside these cases leaves the content empty, so only the memo, if any, is
			' shown.
			Select Case 食事摂取_区分
				Case 食事摂取記録_定数.ASA_SYOKU, 食事摂取記録_定数.HIRU_SYOKU, 食事摂取記録_定数.YORU_SYOKU
					s &= String.Format("【主食】{0}", Me.Get食事摂取量From内部キー(cデータ_食事摂取.ComboData_食事_主食, Me.食事_主食))
					s &= String.Format("【副食】{0}", Me.Get食事摂取量From内部キー(cデータ_食事摂取.ComboData_食事_副食, Me.食事_副食))
					摂取量名称 = Me.Get食事摂取量From内部キー(cデータ_食事摂取.ComboData_食事_汁物, Me.食事_汁物)
					s &= String.Format("【汁物】{0}", 摂取量名称)
					摂取量名称 = Me.Get食事摂取量From内部キー(cデータ_食事摂取.ComboData_食事_お茶類, Me.食事_お茶類)
					s &= String.Format("【お茶類】{0}", 摂取量名称)
				Case 食事摂取記録_定数.AM_OYATSU, 食事摂取記録_定数.PM_OYATSU
					s &= String.Format("【おやつ】{0}", Me.Get食事摂取量From内部キー(cデータ_食事摂取.ComboData_おやつ_おやつ, Me.おやつ_おやつ))
					摂取量名称 = Me.Get食事摂取量From内部キー(cデータ_食事摂取.ComboData_おやつ_飲み物, Me.おやつ_飲み物)
					s &= String.Format("【飲み物】{0}", 摂取量名称)
				Case 食事摂取記録_定数.SUIBUN
					s &= "【区分】" & 食事摂取_区分 & vbCrLf
					摂取量名称 = Me.Get食事摂取量From内部キー(cデータ_食事摂取.ComboData_その他_水分摂取, Me.その他水分摂取_水分)
					s &= String.Format("【水分】{0}", 摂取量名称)
					' An empty content becomes 2 spaces.
					s &= String.Format("【内容】{0}", Me.fun空文字ならスペース返却(fc.s文字関係.DecodeChar(Me.その他水分摂取_内容, True), 2))
			End Select

			' The memo is appended only when it is non-empty, after a blank line, a label and a
			' rule line, and is wrapped by SenteceToString with an argument of 20.
			If "" <> メモ Then
				s &= vbCrLf
				s &= vbCrLf & "メモ："
				s &= vbCrLf & " -------------------------------------------------------"
				s &= vbCrLf & m印刷処理.SenteceToString(メモ, 20)
			End If
			Return s
		End Get
	End Property

	ReadOnly Property GetString分類() As String Implements Iデータ_ケア記録.GetString分類
		Get
			Return "食事/水分摂取記録"
		End Get
	End Property

	ReadOnly Property GetString分類番号() As Integer Implements Iデータ_ケア記録.GetString分類番号
		Get
			Return 2
		End Get
	End Property

	Sub Showデータtoケア記録行Ctl(ByVal Ctl As ケア記録行表示Ctl, ByVal m検索_職種 As String) Implements Iデータ_ケア記録.Showデータtoケア記録行Ctl
		Ctl.ShowDataToScreen(Me, m検索_職種)
	End Sub

	Function CreateDlgケア記録(ByVal IsNew As Boolean, ByVal 設定画面ID As String) As System.Windows.Forms.Form Implements Iデータ_ケア記録.CreateDlgケア記録
		' The dialog receives this instance itself as mdata, so edits made in the dialog act on
		' this record object.
		Dim dlg As New dケア記録_食事水分(設定画面ID)
		dlg.Is新規 = IsNew

		dlg.mdata = Me

		Return dlg
	End Function

	'食事量コードに対応する、テキストを返す
	Function Get食事摂取量From内部キー(ByVal comboList() As cComboData, ByVal i内部キー As String) As String
		'comboList(){} or i内部キー がnull or 空欄なら
		If comboList Is Nothing _
		OrElse comboList.Length = 0 _
		OrElse "" = i内部キー Then
			' An empty list returns before comboList(0) is read below.
			Return ""

			'マッチするコードがあればそれを表示テキスト情報[0]から返す
		Else
			For Each cd As cComboData In comboList
				If cd.内部キー = i内部キー Then
					' The first entry whose key matches wins, and only the first display text
					' entry is used.
					Return cd.表示テキスト情報(0).表示テキスト
				End If
			Next
		End If

		'マッチしない場合先頭のテキスト情報から返す
		Dim s As String = comboList(0).表示テキスト情報(0).表示テキスト
		' When nothing matches, the code key is prefixed to the tail of the first entry's text.
		' For example, key "5" and first text "x y" give Mid("x y", 2) = " y", which returns "5
		' y". Text with no space yields just the key.
		If 0 < InStr(s, " ") Then
			s = Mid(s, InStrRev(s, " "))	  '最後の半角スペース以降をコピー
		Else
			s = ""
		End If
		Return i内部キー & s
	End Function

	Function fun空文字ならスペース返却(ByVal iStr As String, ByVal iSpaces As Integer) As String
		' iStr must not be Nothing, since Length is read directly.
		If iStr.Length = 0 Then
			Return Space(iSpaces)
		End If
		Return iStr
	End Function

	ReadOnly Property GetString職種(ByVal arg検索中の職種 As String) As String
		Get
			' IIf evaluates both branches, so the staff lookup runs even when a 職種 is passed, and
			' its Object result is returned as the String.
			Return IIf("" = arg検索中の職種, mCashManager.Get職員情報(GetString職員情報).職種(True), arg検索中の職種)
		End Get
	End Property
    ReadOnly Property Getサービス種類() As String Implements Iデータ_ケア記録.Getサービス種類
        Get
            Return サービス種類
        End Get
    End Property
    ReadOnly Property GetIntソート用番号() As Integer Implements Iデータ_ケア記録.GetIntソート用番号
        Get
            ' The sort number is fixed at 1 for every instance, and the category number above is
            ' fixed at 2.
            Return 1
        End Get
    End Property
End Class
