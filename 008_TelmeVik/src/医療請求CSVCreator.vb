''' <summary>
''' Builds medical insurance claim data in three lists, 社保, 国保 and 後期, by running the claim
''' calculation for every claim-procedure definition row. It sorts each list ascending and then
''' regroups all three into one list per target month. createCSV writes one CSV set per month group
''' into outputDir. create請求データリスト must run first, or the month grouping is still Nothing.
''' </summary>
Public Class 医療請求CSVCreator

    Public this医療保険請求データリスト_社保 As List(Of cデータ_医療_保険請求)
    Public this医療保険請求データリスト_国保 As List(Of cデータ_医療_保険請求)
    Public this医療保険請求データリスト_後期 As List(Of cデータ_医療_保険請求)
    Public this対象年月別_全請求データ_リストOfリスト As List(Of List(Of cデータ_医療_保険請求))

    Public Sub create請求データリスト(ByVal is保険種別が同じでも訪問開始年月日を区別する As Boolean)

        Dim a対象請求Array As cデータ_請求手順定義() = cデータ_基本.MakeList(Of cデータ_請求手順定義)("T_請求管理_請求手順_定義", "", "", "")

        This医療保険請求データリスト_社保 = New List(Of cデータ_医療_保険請求)
        this医療保険請求データリスト_国保 = New List(Of cデータ_医療_保険請求)
        this医療保険請求データリスト_後期 = New List(Of cデータ_医療_保険請求)
        ' Every definition appends into the same three lists, so they collect results across all
        ' definitions.
        For Each o As cデータ_請求手順定義 In a対象請求Array
            c画面_請求_医療保険請求.calc請求計算(o, This医療保険請求データリスト_社保, this医療保険請求データリスト_国保, this医療保険請求データリスト_後期, Nothing, is保険種別が同じでも訪問開始年月日を区別する)
        Next
        This医療保険請求データリスト_社保 = sort請求データリスト(This医療保険請求データリスト_社保)
        this医療保険請求データリスト_国保 = sort請求データリスト(this医療保険請求データリスト_国保)
        this医療保険請求データリスト_後期 = sort請求データリスト(this医療保険請求データリスト_後期)

        this対象年月別_全請求データ_リストOfリスト = New List(Of List(Of cデータ_医療_保険請求))
        this対象年月別_全請求データ_リストOfリスト = c画面_請求_医療保険請求.create対象年月別_全請求データ_リストOfリスト( _
                New List(Of cデータ_医療_保険請求)() {This医療保険請求データリスト_社保, _
                                                                                this医療保険請求データリスト_国保, _
                                                                                this医療保険請求データリスト_後期})
    End Sub

    Public Sub createCSV(ByVal outputDir As String, Optional argHideH26改正時追加フィールド As Boolean = False)
        Dim csvCreator As New CsvCreatorOf医療請求
        ' When the flag is true, the writer is set to hide the fields added by the H26 revision.
        csvCreator.hideH26年改正時追加フィールド = argHideH26改正時追加フィールド


        For Each l As List(Of cデータ_医療_保険請求) In Me.this対象年月別_全請求データ_リストOfリスト
            csvCreator._do医療請求CSVデータ作成(l, outputDir)
        Next
    End Sub

    ''' <summary>
    ''' The list is copied to an array, sorted with cCashComparer in ascending order, and returned
    ''' as a new list, so the argument list keeps its order.
    ''' </summary>
    Private Function sort請求データリスト(ByVal m医療保険請求データリスト As List(Of cデータ_医療_保険請求)) As List(Of cデータ_医療_保険請求)
        Dim a As cデータ_医療_保険請求() = m医療保険請求データリスト.ToArray()
        Array.Sort(Of cデータ_医療_保険請求)(a, New cCashComparer(Of cデータ_医療_保険請求)(en.ソート順.昇順))
        Return New List(Of cデータ_医療_保険請求)(a)
    End Function

End Class
