''' <summary>
''' Runs the user ledger print dialog. The constructor creates the form and stores the previous
''' client form in Run before making this form the current one, then wires the OK and Cancel
''' buttons. At program start it saves the selected user key, clears the user list selection and
''' centers the form. Clicking a user in the shared list shows that user's name on the panel. OK
''' copies the sort order, print date, copy count and one option into shared print settings, sets
''' the result to OK and closes through the cancel path.
''' </summary>
Public Class c印刷ダイアログ_利用者台帳
	Inherits c画面_基本
	Public WithEvents クライアントForm As d利用者台帳印刷
	Public mData As c印刷_利用者台帳
	Dim mSave利用者Key As String
	Dim mIs初期化中 As Boolean = True
	Sub New()
		クライアントForm = New d利用者台帳印刷
		With クライアントForm
		End With
		Run.SaveクライアントForm = Run.クライアントForm
		Run.クライアントForm = Me.クライアントForm
		AddHandler_Sub()
		'====================この間に定義
		Dim iAryクライアント As List(Of cItemData)
		iAryクライアント = MyBase.CreateControlList()
		'====================この間に定義
		mData = New c印刷_利用者台帳
	End Sub
	Public Overrides Function Getデータ_基本() As cデータ_基本
		Return mData
	End Function

	Public Overrides Function Getフォーム_クライアント() As Form
		クライアントForm.Height = 400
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
	Public Overrides Sub カテゴリ別共通リスト_Click(ByVal PK_Key As String)
		MyBase.カテゴリ別共通リスト_Click(PK_Key)
		Dim iRiyosya As cCashRiyosya
		iRiyosya = mCashManager.Get利用者情報(PK_Key)
		With クライアントForm
			.My3Dパネル1._My文字列 = iRiyosya.simei
			.My3Dパネル1.Refresh()
		End With
	End Sub
	Public Overrides Sub クライアントForm_Myプログラム開始()
		mSave利用者Key = mFirstCare_共通情報.Selected利用者Key
		m利用者リスト.UnSelectRiyosyaList()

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
			c印刷_利用者台帳.選択利用者Key = mFirstCare_共通情報.Selected利用者Key
			c印刷_利用者台帳.Isソート順_氏名 = .RadioButton1.Checked
			c印刷_利用者台帳.印刷日付 = .MyDate1._My日付

			' SelectedIndex counts from zero, so index 0 gives 1 copy and index 2 gives 3 copies.
			PropRes.DlgPrintBusu = .ComboBox1.SelectedIndex + 1
			PropIni.PrintOption利用者台帳_自社サービス提供なし = .chk自社サービス提供なし.Checked
		End With
		' The OK result is set before the close path runs, so it is already in place when
		' Run.Closed利用者一覧リスト付き_ダイアログ is called.
		Run.利用者一覧リスト付き_ダイアログ_戻り値 = en.吹き出し_戻り値.OK

		クライアントForm_キャンセルボタンClick(Nothing, Nothing)

	End Sub

	Private Sub クライアントForm_キャンセルボタンClick(ByVal sender As Object, ByVal e As System.EventArgs)
		クライアントForm.Close()
		Run.Closed利用者一覧リスト付き_ダイアログ(False)
	End Sub
	Public Sub InitContorols()
		With クライアントForm
			fc.aシステム関係.センタリング_ウィンドウ(クライアントForm)
			mIs初期化中 = False
			.ComboBox1.SelectedIndex = 0
		End With
	End Sub
	Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
		Return en.XXリスト表示.利用者情報リスト
	End Function
End Class
