''' <summary>
''' Prints one sheet of a guideline assessment: the sheet's own Printガイドライン draws it with the
''' assessment's main row (T_アセスメント_ガイドライン00_メイン, found by 登録seq番号) and the care-need
''' survey that row was made from (the client's 認定調査票 whose 作成番号 is 認定調査票No). DoPrint
''' previews it; PrintAt設定ダイアログあり adds its pages after the print dialog has run.
''' </summary>
Public Class c印刷_アセスメント_全社協ガイドライン_実行メソッド
    Inherits Abstract印刷

    Private ReadOnly mデータ As Abstractデータ_アセスメント_ガイドライン
    Private ReadOnly m登録seq番号 As Integer

    Public Sub New(ByVal argデータ As Abstractデータ_アセスメント_ガイドライン, ByVal arg登録seq番号 As Integer)
        MyBase.New()
        mデータ = argデータ
        m登録seq番号 = If(TypeOf argデータ Is cデータ_ガイドライン00_基準, argデータ.登録seq番号, arg登録seq番号) ' the list prints a main row, the screen one of its pages
    End Sub

    Public Sub PrintAt設定ダイアログあり(ByVal arg印刷データ As List(Of List(Of c印刷_Cell)))
        Dim 基準 As New cデータ_ガイドライン00_基準
        fc.AdoObj_Seq.パラメータ("@seq", m登録seq番号)    'LoadData and MakeList read through AdoObj_Seq
        基準.LoadData("", "[登録seq番号] = @seq", "")
        ' The footer shows at most 10 characters of the name, as the sheets' footer expects.
        基準.氏名 = Left(mCashManager.Get利用者情報(基準.FK_利用者).simei, 10)

        Dim 認定調査 As New cデータ_利用者情報_認定調査票
        fc.AdoObj_Seq.パラメータ("@作成番号", 基準.認定調査票No)
        For Each d As cデータ_利用者情報_認定調査票 In cデータ_基本.MakeList(Of cデータ_利用者情報_認定調査票)("T_利用者情報_認定調査票", "[作成番号] = @作成番号", "")
            If d IsNot Nothing AndAlso d.FK_利用者 = 基準.FK_利用者 Then 認定調査 = d
        Next

        ' A sheet's routine may hand back a new list for its first page and add later pages to the
        ' print list itself, so the returned page is added only when it is not there yet.
        Dim pdList As New List(Of c印刷_Cell)
        mデータ.Printガイドライン(pdList, CShort(m印刷処理.PrintableSize.Width), Color.FromArgb(212, 212, 212), 基準, 認定調査)
        If Not arg印刷データ.Contains(pdList) Then arg印刷データ.Add(pdList)
    End Sub

    Protected Overrides Sub doPrint各計画書毎の印刷(ByVal arg印刷データ As List(Of List(Of c印刷_Cell)))
        PrintAt設定ダイアログあり(arg印刷データ)
    End Sub

    Protected Overrides ReadOnly Property Its印刷方向() As en.印刷_方向
        Get
            Return en.印刷_方向.たて
        End Get
    End Property

    Protected Overrides ReadOnly Property 印刷ドキュメント名() As String
        Get
            Return "全社協ガイドライン"
        End Get
    End Property
End Class
