' Dialog form that closes with OK or Cancel. Its constructor consumes the shared one-shot flag
' Is新方式の復旧: it centres and pins on top the next instance created, then clears the flag.
Partial Public Class dダイアログ_バックアップと復旧
	'   OK ボタンをクリックしたときは現在の値を保存.
	Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
		Me.DialogResult = System.Windows.Forms.DialogResult.OK
		Me.Close()
	End Sub

	'   キャンセル ボタンをクリックしたときは変更を破棄.
	Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
		Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.Close()
	End Sub
	Public Sub New()
		MyBase.New()

		'この呼び出しは、Windows フォーム デザイナで必要です。
		InitializeComponent()
		If Is新方式の復旧 Then
			Me.StartPosition = FormStartPosition.CenterScreen
			Me.TopMost = True
			Is新方式の復旧 = False
		End If

	End Sub
	Public Shared Is新方式の復旧 As Boolean

End Class
