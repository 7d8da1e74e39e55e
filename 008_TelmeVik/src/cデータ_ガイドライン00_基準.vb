''' <summary>
''' Main row of one guideline assessment (T_アセスメント_ガイドライン00_メイン): client, creation number
''' and date, and the care-need survey it was based on. The page rows share its 登録seq番号.
''' </summary>
Public Class cデータ_ガイドライン00_基準
    Inherits Abstractデータ_アセスメント_ガイドライン

    Private Const TBL As String = "T_アセスメント_ガイドライン00_メイン"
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

    ''' <summary>The whole guideline (the list's print): each page row of this main row prints its pages, in page order.</summary>
    Public Overrides Sub Printガイドライン(ByRef pdList As List(Of c印刷_Cell), ByVal printWidth As Short, ByVal grayColor As System.Drawing.Color, ByVal arg基準データ As cデータ_ガイドライン00_基準, ByVal argデータ_認定調査 As cデータ_利用者情報_認定調査票)
        For Each p As Abstractデータ_アセスメント_ガイドライン In New Abstractデータ_アセスメント_ガイドライン() {New cデータ_ガイドライン01_フェースシート, New cデータ_ガイドライン02_家族状況, New cデータ_ガイドライン03_サービス利用, New cデータ_ガイドライン04_住居の状況, New cデータ_ガイドライン05_健康状態, New cデータ_ガイドラインN0601_基本動作, New cデータ_ガイドラインN0602_生活機能, New cデータ_ガイドラインN0603_認知精神, New cデータ_ガイドラインN0604_社会生活力, New cデータ_ガイドラインN0605_医療健康, New cデータ_ガイドライン07_全体のまとめ_Main, New cデータ_ガイドライン08_１日の予定}
            fc.AdoObj_Seq.パラメータ("@seq", 登録seq番号)
            p.LoadData("", "[登録seq番号] = @seq", "")
            pdList = New List(Of c印刷_Cell)
            p.Printガイドライン(pdList, printWidth, grayColor, arg基準データ, argデータ_認定調査)
            If Not m印刷処理.PrintDataListOfList.Contains(pdList) Then m印刷処理.PrintDataListOfList.Add(pdList)
        Next
    End Sub
End Class
