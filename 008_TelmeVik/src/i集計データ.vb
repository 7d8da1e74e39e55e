''' <summary>
''' Holds one set of aggregate figures as public fields, identified by the key fields _サービス種類, _対象年月
''' and _保険者番号, which other code fills in and reads directly; the class itself computes none of the
''' counts, hours or ratios. Integer fields carry whole counts, and Double fields carry hours and
''' ratios. Every List and Dictionary is created along with its instance, so a new object starts
''' with empty collections rather than Nothing. CompareTo orders instances by joining the three key
''' fields into one digit string and comparing it as a Long, so a List of these objects can be
''' sorted with Sort.
''' </summary>
Public Class i集計データ
    Implements System.IComparable

    ''' <summary>
    ''' Does nothing itself, so every numeric field starts at 0 and every String field starts as
    ''' Nothing until the caller assigns it.
    ''' </summary>
    Public Sub New()

    End Sub
    ''' <summary>
    ''' These three fields form the sort key in CompareTo, so together they must read as a whole
    ''' number that fits in a Long, or comparing two instances fails.
    ''' </summary>
    Public _対象年月 As String
    Public _サービス種類 As Integer
    Public _保険者番号 As String
    ''' <summary>
    ''' Nothing in this class keeps the 合計 fields equal to the sum of the matching per-level fields;
    ''' whoever fills the per-level fields must also update the total.
    ''' </summary>
    Public 介護_実人数_要介護1 As Integer
    Public 介護_実人数_要介護2 As Integer
    Public 介護_実人数_要介護3 As Integer
    Public 介護_実人数_要介護4 As Integer
    Public 介護_実人数_要介護5 As Integer
    Public 介護_実人数_合計 As Integer
    ''' <summary>
    ''' The ratio fields hold whatever value the caller computes and stay 0 if the caller sets
    ''' nothing.
    ''' </summary>
    Public 介護_実人数割合_要介護1 As Double
    Public 介護_実人数割合_要介護2 As Double
    Public 介護_実人数割合_要介護3 As Double
    Public 介護_実人数割合_要介護4 As Double
    Public 介護_実人数割合_要介護5 As Double
    Public 介護_実人数割合_合計 As Double

    Public 予防_実人数_要支援1 As Integer
    Public 予防_実人数_要支援2 As Integer
    Public 予防_実人数_合計 As Integer
    Public 予防_実人数割合_要支援1 As Double
    Public 予防_実人数割合_要支援2 As Double
    Public 予防_実人数割合_合計 As Double
    Public 実人数_総合計 As Integer

    Public 介護_延べ人数_要介護1 As Integer
    Public 介護_延べ人数_要介護2 As Integer
    Public 介護_延べ人数_要介護3 As Integer
    Public 介護_延べ人数_要介護4 As Integer
    Public 介護_延べ人数_要介護5 As Integer
    Public 介護_延べ人数_合計 As Integer

    Public 予防_延べ人数_要支援1 As Integer
    Public 予防_延べ人数_要支援2 As Integer
    Public 予防_延べ人数_合計 As Integer

    Public 介護_延べ人数割合_要介護1 As Double
    Public 介護_延べ人数割合_要介護2 As Double
    Public 介護_延べ人数割合_要介護3 As Double
    Public 介護_延べ人数割合_要介護4 As Double
    Public 介護_延べ人数割合_要介護5 As Double
    Public 介護_延べ人数割合_合計 As Double

    Public 予防_延べ人数割合_要支援1 As Double
    Public 予防_延べ人数割合_要支援2 As Double
    Public 予防_延べ人数割合_合計 As Double

    Public 延べ人数_総合計 As Integer

    Public 身体介護_時間数_要介護1 As Double
    Public 身体介護_時間数_要介護2 As Double
    Public 身体介護_時間数_要介護3 As Double
    Public 身体介護_時間数_要介護4 As Double
    Public 身体介護_時間数_要介護5 As Double
    Public 身体介護_時間数_合計 As Double
    Public 生活援助_時間数_要介護1 As Double
    Public 生活援助_時間数_要介護2 As Double
    Public 生活援助_時間数_要介護3 As Double
    Public 生活援助_時間数_要介護4 As Double
    Public 生活援助_時間数_要介護5 As Double
    Public 生活援助_時間数_合計 As Double
    Public 身体生活_時間数_要介護1 As Double
    Public 身体生活_時間数_要介護2 As Double
    Public 身体生活_時間数_要介護3 As Double
    Public 身体生活_時間数_要介護4 As Double
    Public 身体生活_時間数_要介護5 As Double
    Public 身体生活_時間数_合計 As Double

    Public 時間数_合計_要介護1 As Double
    Public 時間数_合計_要介護2 As Double
    Public 時間数_合計_要介護3 As Double
    Public 時間数_合計_要介護4 As Double
    Public 時間数_合計_要介護5 As Double

    Public 身体介護_時間数割合_要介護1 As Double
    Public 身体介護_時間数割合_要介護2 As Double
    Public 身体介護_時間数割合_要介護3 As Double
    Public 身体介護_時間数割合_要介護4 As Double
    Public 身体介護_時間数割合_要介護5 As Double
    Public 身体介護_時間数割合_合計 As Double
    Public 生活援助_時間数割合_要介護1 As Double
    Public 生活援助_時間数割合_要介護2 As Double
    Public 生活援助_時間数割合_要介護3 As Double
    Public 生活援助_時間数割合_要介護4 As Double
    Public 生活援助_時間数割合_要介護5 As Double
    Public 生活援助_時間数割合_合計 As Double
    Public 身体生活_時間数割合_要介護1 As Double
    Public 身体生活_時間数割合_要介護2 As Double
    Public 身体生活_時間数割合_要介護3 As Double
    Public 身体生活_時間数割合_要介護4 As Double
    Public 身体生活_時間数割合_要介護5 As Double
    Public 身体生活_時間数割合_合計 As Double

    Public 時間数割合_合計_要介護1 As Double
    Public 時間数割合_合計_要介護2 As Double
    Public 時間数割合_合計_要介護3 As Double
    Public 時間数割合_合計_要介護4 As Double
    Public 時間数割合_合計_要介護5 As Double
    Public 時間数割合_合計 As Double
    Public 介護_時間数_総合計 As Double
    ''' <summary>
    ''' The 回数 counts are Integer, unlike the matching 時間数 fields, so fractional values cannot be
    ''' stored here.
    ''' </summary>
    Public 身体介護_回数_要介護1 As Integer
    Public 身体介護_回数_要介護2 As Integer
    Public 身体介護_回数_要介護3 As Integer
    Public 身体介護_回数_要介護4 As Integer
    Public 身体介護_回数_要介護5 As Integer
    Public 身体介護_回数_合計 As Integer
    Public 生活援助_回数_要介護1 As Integer
    Public 生活援助_回数_要介護2 As Integer
    Public 生活援助_回数_要介護3 As Integer
    Public 生活援助_回数_要介護4 As Integer
    Public 生活援助_回数_要介護5 As Integer
    Public 生活援助_回数_合計 As Integer
    Public 身体生活_回数_要介護1 As Integer
    Public 身体生活_回数_要介護2 As Integer
    Public 身体生活_回数_要介護3 As Integer
    Public 身体生活_回数_要介護4 As Integer
    Public 身体生活_回数_要介護5 As Integer
    Public 身体生活_回数_合計 As Integer
    Public 乗降介助_回数_要介護1 As Integer
    Public 乗降介助_回数_要介護2 As Integer
    Public 乗降介助_回数_要介護3 As Integer
    Public 乗降介助_回数_要介護4 As Integer
    Public 乗降介助_回数_要介護5 As Integer
    Public 乗降介助_回数_合計 As Integer

    Public 回数_合計_要介護1 As Integer
    Public 回数_合計_要介護2 As Integer
    Public 回数_合計_要介護3 As Integer
    Public 回数_合計_要介護4 As Integer
    Public 回数_合計_要介護5 As Integer

    Public 身体介護_回数割合_要介護1 As Double
    Public 身体介護_回数割合_要介護2 As Double
    Public 身体介護_回数割合_要介護3 As Double
    Public 身体介護_回数割合_要介護4 As Double
    Public 身体介護_回数割合_要介護5 As Double
    Public 身体介護_回数割合_合計 As Double

    Public 生活援助_回数割合_要介護1 As Double
    Public 生活援助_回数割合_要介護2 As Double
    Public 生活援助_回数割合_要介護3 As Double
    Public 生活援助_回数割合_要介護4 As Double
    Public 生活援助_回数割合_要介護5 As Double
    Public 生活援助_回数割合_合計 As Double

    Public 身体生活_回数割合_要介護1 As Double
    Public 身体生活_回数割合_要介護2 As Double
    Public 身体生活_回数割合_要介護3 As Double
    Public 身体生活_回数割合_要介護4 As Double
    Public 身体生活_回数割合_要介護5 As Double
    Public 身体生活_回数割合_合計 As Double

    Public 乗降介助_回数割合_要介護1 As Double
    Public 乗降介助_回数割合_要介護2 As Double
    Public 乗降介助_回数割合_要介護3 As Double
    Public 乗降介助_回数割合_要介護4 As Double
    Public 乗降介助_回数割合_要介護5 As Double
    Public 乗降介助_回数割合_合計 As Double

    Public 回数割合_合計_要介護1 As Double
    Public 回数割合_合計_要介護2 As Double
    Public 回数割合_合計_要介護3 As Double
    Public 回数割合_合計_要介護4 As Double
    Public 回数割合_合計_要介護5 As Double
    Public 回数割合_合計 As Double

    Public 介護_回数_総合計 As Integer

    Public 予防_時間数_要支援1 As Double
    Public 予防_時間数_要支援2 As Double
    Public 予防_時間数_合計 As Double

    Public 予防_回数_要支援1 As Integer
    Public 予防_回数_要支援2 As Integer
    Public 予防_回数_合計 As Integer

    Public 予防_時間数割合_要支援1 As Double
    Public 予防_時間数割合_要支援2 As Double
    Public 予防_時間数割合_合計 As Double

    Public 予防_回数割合_要支援1 As Double
    Public 予防_回数割合_要支援2 As Double
    Public 予防_回数割合_合計 As Double

    ''' <summary>
    ''' Each of these per-duration fields is a Double that is set independently, and nothing here
    ''' checks which of them apply to a given _サービス種類.
    ''' </summary>
    Public 通所_1時間以上2時間未満 As Double
    Public 通所_2時間以上3時間未満 As Double
    Public 通所_3時間以上4時間未満 As Double
    Public 通所_4時間以上6時間未満 As Double
    Public 通所_6時間以上8時間未満 As Double
    Public 通所_8時間以上9時間未満 As Double
    Public 通所_9時間以上10時間未満 As Double
    Public 通所_3時間以上5時間未満 As Double
    Public 通所_5時間以上7時間未満 As Double
    Public 通所_7時間以上9時間未満 As Double
    Public 通所_10時間以上11時間未満 As Double
    Public 通所_11時間以上12時間未満 As Double
    Public 予防認知通所_2時間以上3時間未満 As Double
    Public 予防認知通所_3時間以上5時間未満 As Double
    Public 予防認知通所_5時間以上7時間未満 As Double
    Public 予防認知通所_7時間以上9時間未満 As Double
    Public 予防認知通所_9時間以上10時間未満 As Double
    Public 予防認知通所_10時間以上11時間未満 As Double
    Public 予防認知通所_11時間以上12時間未満 As Double
    Public 通所予防_4時間未満 As Double
    Public 通所予防_4時間以上6時間未満 As Double
    Public 通所予防_6時間以上 As Double

    Public サービス時間総合計 As Double
    Public サービス回数総合計 As Integer


    ''' <summary>
    ''' These lists start empty with each instance and are added to by other code; nothing here
    ''' removes duplicates.
    ''' </summary>
    Public 予防訪問介護Ⅰ_算定件数リスト As New List(Of cCashRiyosya)
    Public 予防訪問介護Ⅱ_算定件数リスト As New List(Of cCashRiyosya)
    Public 予防訪問介護Ⅲ_算定件数リスト As New List(Of cCashRiyosya)

    Public 利用者リスト As New List(Of cCashRiyosya)
    Public 利用者_被保番リスト As New List(Of cCashHokensyo)

    ''' <summary>
    ''' A Dictionary keeps each String key only once: Add with an existing key throws, assigning
    ''' through the indexer replaces the entry, and Count therefore gives the number of distinct
    ''' keys.
    ''' </summary>
    Public Dic要介護1実人数 As New Dictionary(Of String, cCashRiyosya)
    Public Dic要介護2実人数 As New Dictionary(Of String, cCashRiyosya)
    Public Dic要介護3実人数 As New Dictionary(Of String, cCashRiyosya)
    Public Dic要介護4実人数 As New Dictionary(Of String, cCashRiyosya)
    Public Dic要介護5実人数 As New Dictionary(Of String, cCashRiyosya)
    Public Dic要支援1実人数 As New Dictionary(Of String, cCashRiyosya)
    Public Dic要支援2実人数 As New Dictionary(Of String, cCashRiyosya)

    Public Dic要介護_一覧人数 As New Dictionary(Of String, cCashRiyosya)
    Public Dic要支援_一覧人数 As New Dictionary(Of String, cCashRiyosya)

    ''' <summary>
    ''' These totals are Doubles, while the Dictionaries below hold one entry per distinct key.
    ''' </summary>
    Public リハマネ実施_延_要介護1 As Double
    Public リハマネ実施_延_要介護2 As Double
    Public リハマネ実施_延_要介護3 As Double
    Public リハマネ実施_延_要介護4 As Double
    Public リハマネ実施_延_要介護5 As Double

    Public Dicリハマネ実施_実_要介護1 As New Dictionary(Of String, cCashRiyosya)
    Public Dicリハマネ実施_実_要介護2 As New Dictionary(Of String, cCashRiyosya)
    Public Dicリハマネ実施_実_要介護3 As New Dictionary(Of String, cCashRiyosya)
    Public Dicリハマネ実施_実_要介護4 As New Dictionary(Of String, cCashRiyosya)
    Public Dicリハマネ実施_実_要介護5 As New Dictionary(Of String, cCashRiyosya)

    ''' <summary>
    ''' Accepts only another i集計データ; any other argument, including Nothing, reaches the Throw below.
    ''' </summary>
    Public Function CompareTo(ByVal o As Object) As Integer Implements IComparable.CompareTo
        If TypeOf o Is i集計データ Then
            'O型変換
            Dim 集計Data As i集計データ = CType(o, i集計データ)
            'ソート対象項目
            Dim list As Long = CType((_サービス種類 & _対象年月 & _保険者番号), Long)
            ' Both sides are built the same way. With _サービス種類 11, _対象年月 "0506" and _保険者番号 "123456"
            ' the text is "110506123456" and the key is 110506123456. A Nothing string joins as
            ' empty text. Text that is not a whole number within Long range raises an exception
            ' here instead of returning a result.
            Dim listClone As Long = CType((集計Data._サービス種類 & 集計Data._対象年月 & 集計Data._保険者番号), Long)
            ' The comparison is numeric, not textual. A key with fewer digits ranks lower whatever
            ' its first digit: _サービス種類 9 joined to "0506123456" gives 90506123456, which sorts
            ' before 110506123456.
            If list = listClone Then
                ' Equal keys report 0, so a sort may leave such instances in any relative order.
                Return 0
            ElseIf list < listClone Then
                Return -1
            ElseIf list > listClone Then
                Return 1
            End If
            Return Nothing
        Else
            ' TypeOf on Nothing is False, so a Nothing argument also raises this ArgumentException
            ' instead of being treated as smaller.
            Throw New ArgumentException("o must be of type 'MyType'")
        End If
    End Function
End Class
