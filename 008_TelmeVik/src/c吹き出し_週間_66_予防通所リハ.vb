''' <summary>
''' Weekly form of c吹き出し_月間_66_予防通所リハ: built with no provision-sheet day list, then the weekday goes
''' on the schedule data and the popup switches to weekly mode.
''' </summary>
Public Class c吹き出し_週間_66_予防通所リハ
    Inherits c吹き出し_月間_66_予防通所リハ

    Public Sub New(ByVal i曜日 As String, ByRef iスケジュールデータ As c月間スケジュール66_予防通所リハ, ByRef riyosyaInf As c請求_利用者情報, ByVal i中山間地域利用者リスト As List(Of String), ByVal iスケジュール内全事業所リスト As List(Of String))
        MyBase.New(iスケジュールデータ, riyosyaInf, Nothing, i中山間地域利用者リスト, iスケジュール内全事業所リスト)
        iスケジュールデータ.週間データ用_曜日 = i曜日
        データ_週間or月間 = en.吹き出し_週間or月間.週間
    End Sub
End Class
