''' <summary>
''' Makes an excretion record usable as one care-record list entry by implementing Iデータ_ケア記録 over
''' cデータ_排泄管理. Sorting and the date text both come straight from 記録日時. The staff member is
''' identified by 記録者. The body text always reports both urine and stool, writing なし when an amount
''' is empty. Row display and dialog creation hand this instance to ケア記録行表示Ctl and dケア記録_排泄.
''' </summary>
Public Class cデータ_ケア記録用_排泄記録
	Inherits cデータ_排泄管理
	Implements Iデータ_ケア記録

	ReadOnly Property GetDateソート用日付() As Date Implements Iデータ_ケア記録.GetDateソート用日付
		Get
			Return Me.記録日時
		End Get
	End Property

	ReadOnly Property GetString記録者() As String Implements Iデータ_ケア記録.GetString記録者
		Get
			Return mCashManager.Get職員情報(Me.記録者).氏名
		End Get
	End Property

	ReadOnly Property GetString職員情報() As String Implements Iデータ_ケア記録.GetString職員情報
		Get
			Return 記録者
		End Get
	End Property

	ReadOnly Property GetString記録日時() As String Implements Iデータ_ケア記録.GetString記録日時
		Get
			Return fc.d日付関係.和暦YMD(記録日時, False) & fc.d日付関係.曜日_カッコつき1文字(記録日時) & fc.d日付関係.時間HM(記録日時, False)
		End Get
	End Property
	'排泄使用用具_コードdec_テキスト表示
	Private ReadOnly Property Get表示用_排泄用具() As String
		Get
			' Tab-separated tool entries become a comma-separated list after decoding.
			Dim s As String = fc.s文字関係.DecodeChar(Me.排泄用具, True)
			Return s.Replace(vbTab, ",")
		End Get
	End Property

	ReadOnly Property GetString内容() As String Implements Iデータ_ケア記録.GetString内容
		Get
			Dim s As String = ""
			'---------------------------------------------------
			If "" <> 排泄用具 Then s &= m印刷処理.SenteceToString("【排泄用具】" & Me.Get表示用_排泄用具, 34) & vbCrLf
			' Any non-empty 失禁 value only adds the word 失禁. The value itself is not shown.
			If "" <> 失禁 Then s &= "失禁" & vbCrLf
			' The urine part is always written, either as a decoded amount or as 【排尿】なし.
			If "" <> 排尿量 Then
				s &= "【排尿量】" & fc.s文字関係.DecodeChar(排尿量, True)
			Else
				s &= "【排尿】なし"
			End If

			If "" <> 排尿形態 Then s &= "【排尿形態】" & fc.s文字関係.DecodeChar(排尿形態, True)
			' Because the urine part always contains 排尿, this check always passes, so the stool
			' part always starts on a new line. With every field empty, the result is 【排尿】なし, a
			' line break, then 【排便】なし.
			If 0 < InStr(s, "排尿") Then s &= vbCrLf
			If "" <> 排便量 Then
				s &= "【排便量】" & fc.s文字関係.DecodeChar(排便量, True)
			Else
				s &= "【排便】なし"
			End If

			If "" <> 排便形態 Then s &= "【排便形態】" & fc.s文字関係.DecodeChar(排便形態, True)
			'---------------------------------------------------
			If "" <> コメント Then
				s &= vbCrLf & vbCrLf & "メモ：" & vbCrLf
				s &= " -------------------------------------------------------" & vbCrLf
				s &= (m印刷処理.SenteceToString(コメント, 29))
			End If
			Return s
		End Get
	End Property
	ReadOnly Property GetString分類() As String Implements Iデータ_ケア記録.GetString分類
		Get
			Return "排泄記録"
		End Get
	End Property

	ReadOnly Property GetString分類番号() As Integer Implements Iデータ_ケア記録.GetString分類番号
		Get
			Return 4
		End Get
	End Property

	Sub Showデータtoケア記録行Ctl(ByVal Ctl As ケア記録行表示Ctl, ByVal m検索_職種 As String) Implements Iデータ_ケア記録.Showデータtoケア記録行Ctl
		Ctl.ShowDataToScreen(Me, m検索_職種)
	End Sub

	Function CreateDlgケア記録(ByVal IsNew As Boolean, ByVal 設定画面ID As String) As System.Windows.Forms.Form Implements Iデータ_ケア記録.CreateDlgケア記録
		Dim dlg As New dケア記録_排泄(設定画面ID)
		dlg.Is新規 = IsNew

		dlg.mdata = Me

		Return dlg
	End Function

	ReadOnly Property GetString職種(ByVal arg検索中の職種 As String) As String
		Get
			' IIf evaluates both branches, so the staff lookup runs even when a job type is given.
			Return IIf("" = arg検索中の職種, mCashManager.Get職員情報(Me.GetString職員情報).職種(True), arg検索中の職種)
		End Get
	End Property
    ReadOnly Property Getサービス種類() As String Implements Iデータ_ケア記録.Getサービス種類
        Get
            Return サービス種類
        End Get
    End Property
    ReadOnly Property GetIntソート用番号() As Integer Implements Iデータ_ケア記録.GetIntソート用番号
        Get
            Return 1
        End Get
    End Property
End Class
