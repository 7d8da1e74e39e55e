''' <summary>
''' Weekly form of c吹き出し_月間_64_予防訪問リハ: built with no provision-sheet day list, then the weekday goes
''' on the schedule data and the popup switches to weekly mode.
''' </summary>
Public Class c吹き出し_週間_64_予防訪問リハ
    Inherits c吹き出し_月間_64_予防訪問リハ

    Public Sub New(ByVal i曜日 As String, ByRef iスケジュールデータ As c月間スケジュール64_予防訪問リハ, ByRef riyosyaInf As c請求_利用者情報, ByVal i中山間地域利用者リスト As List(Of String), ByVal iスケジュール内全事業所リスト As List(Of String), ByVal i週間スケジュール_リスト As List(Of c週間DB_データ))
        MyBase.New(iスケジュールデータ, riyosyaInf, Nothing, i中山間地域利用者リスト, iスケジュール内全事業所リスト, i週間スケジュール_リスト:=i週間スケジュール_リスト)
        iスケジュールデータ.週間データ用_曜日 = i曜日
        データ_週間or月間 = en.吹き出し_週間or月間.週間
    End Sub
End Class
