''' <summary>
''' Makes a billing record from cデータ_居住利用 usable as one care-record list entry by implementing
''' Iデータ_ケア記録. It sorts and dates by 記録日時 and identifies staff by 職員コード. The body text shows the
''' separate _対象年月日, a price calculation line and an optional comment. The category is two lines:
''' the name from xConst and the name that make課金記録表示用_記録名称 builds from ケア記録分類.
''' </summary>
Public Class cデータ_ケア記録用_課金記録
	Inherits cデータ_居住利用
	Implements Iデータ_ケア記録

	ReadOnly Property GetDateソート用日付() As Date Implements Iデータ_ケア記録.GetDateソート用日付
		Get
			Return Me.記録日時
		End Get
	End Property

	ReadOnly Property GetString記録者() As String Implements Iデータ_ケア記録.GetString記録者
		Get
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
			Return fc.d日付関係.和暦YMD(記録日時, False) & fc.d日付関係.曜日_カッコつき1文字(記録日時) & fc.d日付関係.時間HM(記録日時, False)
		End Get
	End Property

	ReadOnly Property GetString内容() As String Implements Iデータ_ケア記録.GetString内容
		Get
			Dim s As String = ""
			' The target date shown here is _対象年月日, which can differ from the 記録日時 used for
			' sorting.
			s &= ("【対象年月日】" & fc.d日付関係.和暦YMD(Me._対象年月日, False)) & vbCrLf & vbCrLf
			s &= (Me.Get計算式String())
			If "" <> コメント Then
				s &= vbCrLf & vbCrLf & "【コメント】" & vbCrLf
				s &= " -------------------------------------------------------" & vbCrLf
				s &= (m印刷処理.SenteceToString(コメント, 20))
			End If
			Return s
		End Get
	End Property

	Private Function Get計算式String() As String
		' With an empty 課金名称, no calculation line is produced, and the content holds only the date
		' and any comment.
		If "" <> 課金名称 Then
			Dim s As String = ""
			Dim 金額 As Integer = 単価 * 個数
			' For example, 単価 300 and 個数 2 give 名称 \300×2 = \600.
			s = 課金名称 & " \" & 単価 & "×" & 個数 & " = \" & 金額
			Return s
		End If
		Return ""
	End Function

	Function get課金サービス名称() As String
		' Integer.Parse throws on an empty or non-numeric _サービス種類. The value 5 maps to 居住サービス, and
		' every other number maps to 有料サービス.
		If Integer.Parse(Me._サービス種類) = 5 Then
			Return "居住サービス"
		Else
			Return "有料サービス"
		End If
	End Function

	ReadOnly Property GetString分類() As String Implements Iデータ_ケア記録.GetString分類
		Get
			Return xConst.Get居住サービス_名称() & vbCrLf _
			& Me.make課金記録表示用_記録名称(ケア記録分類)
		End Get
	End Property


	ReadOnly Property GetString分類番号() As Integer Implements Iデータ_ケア記録.GetString分類番号
		Get
			Return 0
		End Get
	End Property

	ReadOnly Property GetString職種(ByVal arg検索中の職種 As String) As String
		Get
			' IIf evaluates both branches, so the staff lookup runs even when a job type is given.
			Return IIf("" = arg検索中の職種, mCashManager.Get職員情報(GetString職員情報).職種(True), arg検索中の職種)
		End Get
	End Property

	Sub Showデータtoケア記録行Ctl(ByVal Ctl As ケア記録行表示Ctl, ByVal m検索_職種 As String) Implements Iデータ_ケア記録.Showデータtoケア記録行Ctl
        Ctl.ShowDataToScreen(Me, m検索_職種)
    End Sub

    Function CreateDlgケア記録(ByVal IsNew As Boolean, ByVal 設定画面ID As String) As System.Windows.Forms.Form Implements Iデータ_ケア記録.CreateDlgケア記録
		Dim dlg As New dケア記録_課金記録(設定画面ID)
		dlg.Is新規 = IsNew

		dlg.mdata = Me

		Return dlg
	End Function
    ReadOnly Property Getサービス種類() As String Implements Iデータ_ケア記録.Getサービス種類
        Get
            Return _サービス種類
        End Get
    End Property
    ReadOnly Property GetIntソート用番号() As Integer Implements Iデータ_ケア記録.GetIntソート用番号
        Get
            Return 1
        End Get
    End Property
End Class
