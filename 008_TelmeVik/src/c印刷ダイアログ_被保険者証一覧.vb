''' <summary>
''' Runs the insured card list print dialog, and its constructor wires the buttons and fills the
''' controls at once. Setup restores two filter checkboxes from PropIni and fills a month list with
''' Japanese-era year-month entries. OK copies the sort order, print date, copy count, month range
''' choice, chosen month and filters into shared print settings. It also saves the two filters back
''' to PropIni so the next setup shows them again, then sets the result to OK and closes the form.
''' </summary>
Public Class c印刷ダイアログ_被保険者証一覧
	Inherits c画面_基本
	Public WithEvents クライアントForm As d被保険者証一覧印刷
	Public mData As c印刷_被保険者証一覧
	Dim mIs初期化中 As Boolean = True
	Sub New()
		クライアントForm = New d被保険者証一覧印刷
		'====================この間に定義
		AddHandler_Sub()

		mData = New c印刷_被保険者証一覧
		クライアントForm_Myプログラム開始()
	End Sub
	Public Overrides Function Getデータ_基本() As cデータ_基本
		Return mData
	End Function

	Public Overrides Function Getフォーム_クライアント() As Form
		Return クライアントForm
	End Function
	Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
		With mData

		End With
		Run.利用者一覧リスト付き_ダイアログ_戻り値 = en.吹き出し_戻り値.OK
		Return True
	End Function
	Public Overrides Sub クライアントForm_Nothing()
		クライアントForm = Nothing
	End Sub
	Public Overrides Sub クライアントForm_Myプログラム開始()
		With クライアントForm
			InitContorols()
		End With
	End Sub
	Private Sub AddHandler_Sub()
		AddHandler クライアントForm.Cancel_Button.Click, AddressOf クライアントForm_キャンセルボタンClick
		AddHandler クライアントForm.OK_Button.Click, AddressOf クライアントForm_プレビューボタンClick
	End Sub
	Private Sub クライアントForm_プレビューボタンClick(ByVal sender As Object, ByVal e As System.EventArgs)
		With クライアントForm
			c印刷_被保険者証一覧.Isソート順_氏名 = .RadioButton1.Checked
			c印刷_被保険者証一覧.印刷日付 = .MyDate1._My日付
			PropRes.DlgPrintBusu = .ComboBox1.SelectedIndex + 1

			c印刷_被保険者証一覧.Is開始日付指定 = .radio開始年月.Checked
			c印刷_被保険者証一覧.Is終了日付指定 = .radio終了年月.Checked
			Dim iComboData As cComboData
			' When no month is selected, 指定年月日 keeps the value it already had.
			If .ComboBox2.SelectedItem IsNot Nothing Then
				iComboData = .ComboBox2.SelectedItem
				c印刷_被保険者証一覧.指定年月日 = CType(iComboData.内部キー, Date)
			End If
			c印刷_被保険者証一覧.Is無効の利用者を印刷しない = .chk無効利用者を印刷しない.Checked
			PropIni.Is印刷_被保険者証_無効利用者を印刷しない = .chk無効利用者を印刷しない.Checked
			c印刷_被保険者証一覧.Is死亡した利用者を印刷しない = .chk死亡した利用者を印刷しない.Checked
			PropIni.Is印刷_被保険者証_死亡した利用者を印刷しない = .chk死亡した利用者を印刷しない.Checked
			c印刷_被保険者証一覧.Is3ヶ月後以内に終了する利用者のみ印刷する = .radio3ヶ月後以内に終了する利用者のみ印刷する.Checked

		End With
		Run.利用者一覧リスト付き_ダイアログ_戻り値 = en.吹き出し_戻り値.OK
		クライアントForm_キャンセルボタンClick(Nothing, Nothing)

	End Sub

	Private Sub クライアントForm_キャンセルボタンClick(ByVal sender As Object, ByVal e As System.EventArgs)
		クライアントForm.Close()
	End Sub
	Public Sub InitContorols()
		With クライアントForm
			mIs初期化中 = False
			.ComboBox1.SelectedIndex = 0
			Dim m日付 As Date = fc.d日付関係.当日
			.MyDate1._My日付 = m日付
			' Day 0 in DateSerial means the last day of the month before, so month M+24 with day 0
			' gives the last day of the month 23 months after the current one.
			m日付 = DateSerial(fc.d日付関係.西暦Y_Int(m日付), fc.d日付関係.西暦M_Int(m日付) + 24, 0)

			.ComboBox2.BeginUpdate()
			With .ComboBox2.Items
				.Clear()
				Dim iComboData As cComboData
				For i As Integer = 0 To 48
					iComboData = New cComboData(fc.d日付関係.和暦YM(m日付), m日付)
					.Add(iComboData)
					' Each pass moves back to the last day of the previous month. The 49 passes
					' run from 23 months ahead down to 25 months back, so for current month M the
					' last entry is month M-25.
					m日付 = DateSerial(fc.d日付関係.西暦Y_Int(m日付), fc.d日付関係.西暦M_Int(m日付), 0)
				Next
			End With
			.ComboBox2.EndUpdate()

			.chk無効利用者を印刷しない.Checked = PropIni.Is印刷_被保険者証_無効利用者を印刷しない
			.chk死亡した利用者を印刷しない.Checked = PropIni.Is印刷_被保険者証_死亡した利用者を印刷しない
		End With
	End Sub

	Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
		Return en.XXリスト表示.リスト表示なし
	End Function
End Class
