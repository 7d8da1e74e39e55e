''' <summary>
''' One residence / paid service of the master (M_登録情報_居住サービス): code, name, charge unit
''' (month, day, as used), pricing (fixed or entered), and which service kind it belongs to. The
''' masters are cached once per screen load (CreateCash) and looked up by code. Room rent is not a
''' master row: it goes under its own code 家賃コード.
''' </summary>
Public Class cデータ_登録_有料サービス
    Inherits cデータ_基本

    Public Shared ReadOnly Property _TBL名 As String
        Get
            Return "M_登録情報_居住サービス"
        End Get
    End Property

    ''' <summary>Code of the room-rent row (a blank that no master code uses).</summary>
    Public Const 家賃コード As String = " "

    Public 課金コード As String
    Public 課金名称 As String
    Public 名称カナ As String
    Public 利用者請求書用課金名称 As String
    Public 有効フラグ As Boolean
    Public 表示順SEQ番号 As Integer
    ''' <summary>Empty: any kind; 5: senior housing; otherwise a care-insurance service kind code.</summary>
    Public 対象_サービス種類 As String
    ''' <summary>Stored as number, dot, name: "1.月単位", "2.日単位", "3.随時".</summary>
    Public 課金単位 As String
    ''' <summary>Stored as number, dot, name: "1.固定", "2.指定".</summary>
    Public 料金計算単位 As String
    Public 金額 As Integer
    Public 日割り単価 As Integer
    Public 初期値あり As Boolean
    Public デフォルト金額 As Integer
    Public 金額を表示しない As Boolean
    Public 回数を印刷しない As Boolean
    Public 前月から複写の対象とする As Boolean
    Public 日単位の翌月以降への一括複写対象とする As Boolean
    ''' <summary>2: the reduction for social-welfare corporations counts it as food, 3: as residence.</summary>
    Public 社会福祉法人軽減の対象とする As String

    Public Enum en課金単位
        不明
        月単位
        日単位
        随時
    End Enum
    Public Enum en料金計算単位
        不明
        固定
        指定
    End Enum
    ''' <summary>Which masters a list shows, by their 対象_サービス種類 (empty, 5 = senior housing, a care kind).</summary>
    Public Enum enサービス種類による絞込み
        全てが対象
        無指定のみ
        高齢者住宅のみ
        介護保険サービス種類のみ
        無指定と高齢者住宅
        無指定と介護保険サービス種類
        高齢者住宅と介護保険サービス種類
    End Enum

    Public Sub New()
        Me.New(Nothing, _TBL名)
    End Sub
    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)
    End Sub

    Public Overrides Function GetDataClassType() As System.Type
        Return Me.GetType
    End Function

    Public ReadOnly Property _p課金単位 As en課金単位
        Get
            Dim n As Integer = fc.ToInt(課金単位, False)
            Return If(n >= en課金単位.月単位 AndAlso n <= en課金単位.随時, CType(n, en課金単位), en課金単位.不明)
        End Get
    End Property
    Public ReadOnly Property _p料金計算単位 As en料金計算単位
        Get
            Dim n As Integer = fc.ToInt(料金計算単位, False)
            Return If(n >= en料金計算単位.固定 AndAlso n <= en料金計算単位.指定, CType(n, en料金計算単位), en料金計算単位.不明)
        End Get
    End Property
    Public ReadOnly Property intサービス種類 As Integer
        Get
            Return fc.ToInt(対象_サービス種類, False)
        End Get
    End Property
    Public ReadOnly Property _Is家賃 As Boolean
        Get
            Return 家賃コード = 課金コード
        End Get
    End Property
    ''' <summary>The name on the client's invoice; the charge name when none is set.</summary>
    Public ReadOnly Property _p利用者請求書用課金名称 As String
        Get
            Return If("" = 利用者請求書用課金名称, 課金名称, 利用者請求書用課金名称)
        End Get
    End Property

    Public Function Is日割り単価_未設定() As Boolean
        Return mAdo.isNullInt(日割り単価) OrElse 日割り単価 <= 0
    End Function

    ''' <summary>Price per day in the month of 対象日: the set day rate, else the amount spread over that month's days.</summary>
    Default Public ReadOnly Property 日割り(ByVal 対象日 As Date) As Integer
        Get
            If Not Is日割り単価_未設定() Then Return 日割り単価
            Return 金額 \ Date.DaysInMonth(対象日.Year, 対象日.Month)
        End Get
    End Property

    ''' <summary>
    ''' The amount for a stay of 居住日数 days in the month ending 月末日: the day rate times the days
    ''' when a day rate is set and days are given (居住日数 &gt; 0), else the whole amount.
    ''' </summary>
    Public Function _金額_日数調整後(ByVal 月末日 As Date, ByVal 居住日数 As Integer) As Integer
        If Is日割り単価_未設定() OrElse 居住日数 <= 0 Then Return 金額
        Return Me(月末日) * 居住日数
    End Function

#Region "cache"
    Private Class c有料サービスCash
        Inherits cCashData
        Public Sub New(ByVal d As cデータ_登録_有料サービス)
            mData = d
        End Sub
        Private ReadOnly Property D As cデータ_登録_有料サービス
            Get
                Return CType(mData, cデータ_登録_有料サービス)
            End Get
        End Property
        Public Overrides ReadOnly Property Key As String
            Get
                Return D.課金コード
            End Get
        End Property
        Public Overrides ReadOnly Property SortKey_固有 As String
            Get
                Return Format(D.表示順SEQ番号, "0000000000") & "_" & D.課金コード
            End Get
        End Property
        Public Overrides ReadOnly Property SortKey_フリガナ As String
            Get
                Return D.名称カナ & "_" & D.課金コード
            End Get
        End Property
    End Class

    Private Shared mCash As cCashList

    ''' <summary>Reads every master row into the cache; with is作成済みならそのまま an existing cache is kept.</summary>
    Public Shared Sub CreateCash(ByVal is作成済みならそのまま As Boolean)
        If is作成済みならそのまま AndAlso mCash IsNot Nothing Then Return
        Dim c As New cCashList
        For Each r As cAdo In New SelectAll(_TBL名, "", "", fc.AdoObj_Seq)
            Dim d As New cデータ_登録_有料サービス
            d.LoadData_Ado(r)
            c.Add(New c有料サービスCash(d), False)
        Next
        mCash = c
    End Sub

    ''' <summary>The master of a code; an empty record when the code is none (rent included).</summary>
    Public Shared Function Find(ByVal i課金コード As String) As cデータ_登録_有料サービス
        If mCash Is Nothing Then CreateCash(True)
        Dim f As cCashData = mCash.Find(i課金コード)
        If f Is Nothing Then Return New cデータ_登録_有料サービス
        Return CType(f.mData, cデータ_登録_有料サービス)
    End Function

    ''' <summary>Masters in display order, narrowed by service kind; invalid ones only with is無効を含む.</summary>
    Public Shared Function SortedList(ByVal i絞込み As enサービス種類による絞込み, ByVal is無効を含む As Boolean) As List(Of cデータ_登録_有料サービス)
        If mCash Is Nothing Then CreateCash(True)
        Dim l As New List(Of cデータ_登録_有料サービス)
        For Each c As cCashData In mCash.Sort_固有(i絞込み)
            Dim d As cデータ_登録_有料サービス = CType(c.mData, cデータ_登録_有料サービス)
            If is無効を含む OrElse d.有効フラグ Then l.Add(d)
        Next
        Return l
    End Function
    Public Shared Function SortedArray(ByVal i絞込み As enサービス種類による絞込み, ByVal is無効を含む As Boolean) As cデータ_登録_有料サービス()
        Return SortedList(i絞込み, is無効を含む).ToArray
    End Function

    ''' <summary>The room-rent column: a monthly, fixed-price row under 家賃コード (the price comes from each client's room).</summary>
    Public Shared Function Create家賃データ() As cデータ_登録_有料サービス
        Dim d As New cデータ_登録_有料サービス
        d.課金コード = 家賃コード
        d.課金名称 = "家賃"
        d.有効フラグ = True
        d.課金単位 = CInt(en課金単位.月単位) & "." & en課金単位.月単位.ToString
        d.料金計算単位 = CInt(en料金計算単位.固定) & "." & en料金計算単位.固定.ToString
        Return d
    End Function

    ''' <summary>Key of a client's rent row in the residence-use cache (client, date, code, as that cache keys its rows).</summary>
    Public Shared Function Make家賃キー(ByVal iFK_利用者 As String, ByVal i対象年月日 As Date) As String
        Return iFK_利用者 & "_" & fc.d日付関係.西暦YMD(i対象年月日) & "_" & 家賃コード
    End Function
#End Region
End Class
