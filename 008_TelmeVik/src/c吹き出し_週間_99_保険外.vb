''' <summary>
''' Weekly form of c吹き出し_月間_99_保険外: built with no provision-sheet day list, then the weekday goes
''' on the schedule data and the popup switches to weekly mode.
''' </summary>
Public Class c吹き出し_週間_99_保険外
    Inherits c吹き出し_月間_99_保険外

    Public Sub New(ByVal i曜日 As String, ByRef iスケジュールデータ As c月間スケジュール99_保険外, ByRef riyosyaInf As c請求_利用者情報)
        MyBase.New(iスケジュールデータ, riyosyaInf, Nothing)
        iスケジュールデータ.週間データ用_曜日 = i曜日
        データ_週間or月間 = en.吹き出し_週間or月間.週間
    End Sub
End Class
