''' <summary>
''' Top-screen page built on c画面_基本. It creates an fTOP画面 client form, hides its controls, wires the
''' exit button and registers the form with Run as loaded. It has no data, always passes validation
''' and shows no list.
''' </summary>
Public Class cTOP画面
	Inherits c画面_基本

	Private WithEvents クライアントForm As fTOP画面
	Public Overrides Function Getデータ_基本() As cデータ_基本
		Return Nothing
	End Function

	Public Overrides Function Getフォーム_クライアント() As System.Windows.Forms.Form
		Return クライアントForm
	End Function

	Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
		Return True
	End Function

	Public Overrides Sub クライアントForm_Nothing()
		クライアントForm = Nothing
	End Sub

	Public Overrides Sub クライアントForm_Myプログラム開始()
		'初期処理
		Dim iコントロールコレクション As List(Of Control) = Nothing

		初期処理前_コントロール全表示(iコントロールコレクション)

	End Sub

	Public Sub New()

		クライアントForm = New fTOP画面

		'フォーム全体で一度だけでいいコントロールの開始
		初期処理前_コントロール非表示()

		'各フォーム処理
		AddHandler_Sub()

		' Run gets the form and the completed flag only after the handlers are attached.
		Run.クライアントForm = クライアントForm
		Run.クライアントFormLoadCompeted = True

	End Sub

	Private Sub AddHandler_Sub()

		AddHandler クライアントForm.My終了ボタン._MyClick, AddressOf クライアントForm_btn終了_Click
	End Sub


	Private Sub クライアントForm_btn終了_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
		' Answering No leaves the program running; Yes forces termination.
		If MsgBox("終了しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub

		fc.aシステム関係.強制終了()

	End Sub

	Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
		Return en.XXリスト表示.リスト表示なし
	End Function

End Class
