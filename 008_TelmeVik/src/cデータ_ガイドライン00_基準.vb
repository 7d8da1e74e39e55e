''' <summary>
''' Main row of one guideline assessment (T_アセスメント_ガイドライン00_メイン): client, creation number
''' and date, and the care-need survey it was based on. The page rows share its 登録seq番号.
''' </summary>
Public Class cデータ_ガイドライン00_基準
    Inherits cデータ_基本

    Private Const TBL As String = "T_アセスメント_ガイドライン00_メイン"
    Public FK_利用者 As String
    Public 氏名 As String
    Public 登録seq番号 As Integer
    Public 作成番号 As Integer
    Public 作成年月日 As Date
    Public 認定調査票No As Integer
    Public 認定調査票実施年月日 As Date

    Public Property IsRunning複写処理 As Boolean

    Public Sub New()
        Me.New(Nothing, TBL)
    End Sub
    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)
    End Sub

    Public Overrides Function GetDataClassType() As System.Type
        Return Me.GetType
    End Function

    ''' <summary>A new row (also a copy) gets the next 登録seq番号 over the table and the client's next 作成番号.</summary>
    Public Overrides Function SaveData_Lock直後(ByVal adoObj As cAdo, ByVal isNew As Boolean) As Boolean
        If isNew Then
            FK_利用者 = mFirstCare_共通情報.Selected利用者Key
            氏名 = mCashManager.Get利用者情報(FK_利用者).simei
            Get新規_登録seq番号と作成番号(adoObj, TBL, FK_利用者, 登録seq番号, 作成番号)
        End If
        Return True
    End Function
End Class
