''' <summary>
''' Makes a bath record usable as one entry in the shared care-record list by implementing Iデータ_ケア記録
''' over the fields inherited from cデータ_入浴記録. The sort date, the date text and the body text are all
''' built from those fields. When no bath time is recorded, the 時間帯 value is used instead. The staff
''' name and job type are looked up through mCashManager using 職員コード. Row display and dialog
''' creation pass this instance itself to ケア記録行表示Ctl and dケア記録_入浴.
''' </summary>
Public Class cデータ_ケア記録用_入浴記録
    Inherits cデータ_入浴記録
    Implements Iデータ_ケア記録
    ReadOnly Property GetDateソート用日付() As Date Implements Iデータ_ケア記録.GetDateソート用日付
        Get
            Dim strDate As String = fc.d日付関係.西暦YMD_SQL形式111_Slash(Me.対象年月日)
            ' Without a bath time, each time slot gets a fixed clock time so that the record still
            ' sorts within its day: 午前 gives 10:00, 午後 gives 15:00, and anything else gives 00:00.
            ' For example, an afternoon bath on a given date sorts as that date at 15:00.
            If mAdo.isNullDate(入浴時刻) Then
                Select Case Me.時間帯
                    Case "午前"
                        strDate &= " 10:00"
                    Case "午後"
                        strDate &= " 15:00"
                    Case Else
                        strDate &= " 00:00"
                End Select
            Else
                strDate &= " " & fc.d日付関係.時間HM(入浴時刻, False)
            End If
            Return CDate(strDate)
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
			' Shows the era-style date and the bracketed weekday, followed by the bath time when
			' one exists, otherwise by the 時間帯 text.
			If Not mAdo.isNullDate(入浴時刻) Then
				Return (fc.d日付関係.和暦YMD(対象年月日, False) & fc.d日付関係.曜日_カッコつき1文字(対象年月日) & fc.d日付関係.時間HM(入浴時刻, False))
			Else
				Return (fc.d日付関係.和暦YMD(対象年月日, False) & fc.d日付関係.曜日_カッコつき1文字(対象年月日) & 時間帯)
			End If
		End Get
    End Property

    ReadOnly Property GetString内容() As String Implements Iデータ_ケア記録.GetString内容
        Get
            Dim s As String = ""
            ' The 入浴実施 value always opens the text. The method line and the memo block are added
            ' only when their fields are non-empty.
            s &= (入浴実施)
            If 入浴方法 <> "" Then s &= vbCrLf & "【入浴方法】" & fc.s文字関係.DecodeChar(入浴方法, True)
            If "" <> メモ Then
                ' The memo is separated from the lines above by a blank line and a dashed rule.
                s &= vbCrLf & vbCrLf & "メモ：" & vbCrLf
                s &= " -------------------------------------------------------" & vbCrLf
                s &= (m印刷処理.SenteceToString(メモ, 20))
            End If
            Return s
        End Get
    End Property
    ReadOnly Property GetString分類() As String Implements Iデータ_ケア記録.GetString分類
        Get
            Return "入浴記録"
        End Get
    End Property

    ReadOnly Property GetString分類番号() As Integer Implements Iデータ_ケア記録.GetString分類番号
        Get
            ' Category number 5 marks bath records. The other adapters use 4 for excretion, 1 for
            ' progress and 0 for billing.
            Return 5
        End Get
    End Property

    Sub Showデータtoケア記録行Ctl(ByVal Ctl As ケア記録行表示Ctl, ByVal m検索_職種 As String) Implements Iデータ_ケア記録.Showデータtoケア記録行Ctl
        Ctl.ShowDataToScreen(Me, m検索_職種)
	End Sub

	Function CreateDlgケア記録(ByVal IsNew As Boolean, ByVal 設定画面ID As String) As System.Windows.Forms.Form Implements Iデータ_ケア記録.CreateDlgケア記録
		Dim dlg As New dケア記録_入浴(設定画面ID)
		dlg.Is新規 = IsNew

        dlg.mdata = Me

        Return dlg
	End Function
	ReadOnly Property GetString職種(ByVal arg検索中の職種 As String) As String
		Get
			' IIf evaluates both branches, so the staff lookup runs even when a job type is passed
			' in.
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
            Return 1
        End Get
    End Property

End Class
