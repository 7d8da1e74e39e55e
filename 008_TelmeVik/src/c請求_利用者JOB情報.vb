''' <summary>
''' Carries one user's billing-job data for a month: identity and insurance numbers, care level,
''' flags for the applicable forms, and an error cause with message.
''' </summary>
Public Class c請求_利用者JOB情報
	Public 対象年月 As Date
	Public FK_利用者 As String
	Public 氏名 As String
	Public 氏名_カナ As String
	Public 保険者番号 As String
	Public 被保険者番号 As String
	Public 要介護度 As String
	Public YomiIndex As Integer
	Public Is予防 As Boolean
	Public Is他事業所 As Boolean
	Public Is様式11 As Boolean
	Public Is様式11_新規 As Boolean
	Public Is様式11_修正 As Boolean
	Public Is様式11_取消 As Boolean
	Public Is様式7 As Boolean
	Public Is様式2 As Boolean
	Public エラー要因 As en.請求_利用者JOB_定義
	Public ErrMsg As String
End Class
