''' <summary>
''' One paid (residence) service of the master M_登録情報_居住サービス: its charge unit (月単位, 日単位,
''' 随時 as "1.月単位" …), pricing unit ("1.固定" or "2.指定"), amount, day rate and copy flags. The
''' masters are kept in a shared cache (CreateCash) that Find, SortedList and SortedArray read. The
''' room rent is not a master row: Create家賃データ gives it under the reserved code 家賃コード.
''' </summary>
Public Class cデータ_登録_有料サービス
    Inherits cデータ_基本

    Public 課金コード As String
    Public 課金名称 As String
    Public 名称カナ As String
    Public 利用者請求書用課金名称 As String
    Public 課金単位 As String
    Public 料金計算単位 As String
    Public 金額 As Integer
    Public 日割り単価 As Integer
    Public デフォルト金額 As Integer
    Public 初期値あり As Boolean
    Public 金額を表示しない As Boolean
    Public 前月から複写の対象とする As Boolean
    Public 日単位の翌月以降への一括複写対象とする As Boolean
    Public 回数を印刷しない As Boolean
    Public 社会福祉法人軽減の対象とする As String
    Public 対象_サービス種類 As String
    Public 表示順SEQ番号 As Integer
    Public 有効フラグ As Boolean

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

    ''' <summary>Which masters a list holds, by their service kind: none (0), residence (5) or a care-insurance kind.</summary>
    Public Enum enサービス種類による絞込み
        全てが対象
        無指定のみ
        高齢者住宅のみ
        介護保険サービス種類のみ
        無指定と高齢者住宅
        無指定と介護保険サービス種類
        高齢者住宅と介護保険サービス種類
    End Enum

    ''' <summary>The code the room rent goes under; no master row may take it.</summary>
    Public Shared ReadOnly Property 家賃コード As String = "000000"

    Public Shared ReadOnly Property _TBL名 As String
        Get
            Return "M_登録情報_居住サービス"
        End Get
    End Property

    Public Overrides Function GetDataClassType() As System.Type
        Return Me.GetType
    End Function

    Public Sub New()
        Me.New(Nothing, _TBL名)
    End Sub

    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)
    End Sub

    ''' <summary>A cleared or new master starts valid, charged monthly at a fixed amount.</summary>
    Public Overrides Sub ClearData()
        MyBase.ClearData()
        有効フラグ = True
        _p課金単位 = en課金単位.月単位
        _p料金計算単位 = en料金計算単位.固定
    End Sub

    ''' <summary>Stored as number, dot and name ("1.月単位"); only the number is read back.</summary>
    Public Property _p課金単位 As en課金単位
        Get
            Select Case fc.ToInt(課金単位, False)
                Case 1 : Return en課金単位.月単位
                Case 2 : Return en課金単位.日単位
                Case 3 : Return en課金単位.随時
            End Select
            Return en課金単位.不明
        End Get
        Set(value As en課金単位)
            If value <> en課金単位.不明 Then 課金単位 = CInt(value) & "." & value.ToString
        End Set
    End Property

    Public Property _p料金計算単位 As en料金計算単位
        Get
            Select Case fc.ToInt(料金計算単位, False)
                Case 1 : Return en料金計算単位.固定
                Case 2 : Return en料金計算単位.指定
            End Select
            Return en料金計算単位.不明
        End Get
        Set(value As en料金計算単位)
            If value <> en料金計算単位.不明 Then 料金計算単位 = CInt(value) & "." & value.ToString
        End Set
    End Property

    Public ReadOnly Property intサービス種類 As Integer
        Get
            Return fc.ToInt(対象_サービス種類, False)
        End Get
    End Property

    ''' <summary>The name on the client's bill: its own bill name when given, else the charge name.</summary>
    Public ReadOnly Property _p利用者請求書用課金名称 As String
        Get
            If "" <> Trim(利用者請求書用課金名称) Then Return 利用者請求書用課金名称
            Return 課金名称
        End Get
    End Property

    Public ReadOnly Property _Is家賃 As Boolean
        Get
            Return 家賃コード = 課金コード
        End Get
    End Property

    Public Function Is日割り単価_未設定() As Boolean
        Return 0 >= mAdo.Null2Int(日割り単価)
    End Function

    ''' <summary>
    ''' The day rate in the month of 対象日: the master's day rate, or without one the amount spread
    ''' over the month's days (rounded down).
    ''' </summary>
    Default Public ReadOnly Property 日割り単価_対象月(ByVal 対象日 As Date) As Integer
        Get
            If Not Is日割り単価_未設定() Then Return 日割り単価
            Return mAdo.Null2Int(金額) \ Date.DaysInMonth(対象日.Year, 対象日.Month)
        End Get
    End Property

    ''' <summary>
    ''' The charge of the month of 対象日 for 居住日数 days (negative: the whole month). A monthly
    ''' charge with a day rate is charged by the day when the client stayed fewer days than the month
    ''' has; everything else is the full amount.
    ''' </summary>
    Public Function _金額_日数調整後(ByVal 対象日 As Date, ByVal 居住日数 As Integer) As Integer
        If _p課金単位 = en課金単位.月単位 AndAlso Not Is日割り単価_未設定() AndAlso
            0 < 居住日数 AndAlso 居住日数 < Date.DaysInMonth(対象日.Year, 対象日.Month) Then
            Return Me(対象日) * 居住日数
        End If
        Return mAdo.Null2Int(金額)
    End Function

    Public Overrides Function SaveData_Ado(ByVal adoObj As cAdo, ByVal isNew As Boolean) As Boolean
        If Not MyBase.SaveData_Ado(adoObj, isNew) Then Return False
        mCashManager.Update管理情報_課金情報(adoObj)
        Return True
    End Function

    Public Overrides Function DeleteData_Ado(ByVal adoObj As cAdo) As Boolean
        If Not MyBase.DeleteData_Ado(adoObj) Then Return False
        mCashManager.Update管理情報_課金情報(adoObj)
        Return True
    End Function

#Region "cache"
    Private Class cCash有料サービス
        Inherits cCashData
        Public Overrides ReadOnly Property Key As String
            Get
                Return CType(mData, cデータ_登録_有料サービス).課金コード
            End Get
        End Property
        Public Overrides ReadOnly Property SortKey_固有 As String
            Get
                With CType(mData, cデータ_登録_有料サービス)
                    Return Format(.表示順SEQ番号, "00000") & "_" & .課金コード
                End With
            End Get
        End Property
        Public Overrides ReadOnly Property SortKey_フリガナ As String
            Get
                Return CType(mData, cデータ_登録_有料サービス).名称カナ
            End Get
        End Property
    End Class

    Private Shared mCash As cCashList
    Private Shared mCash作成時_課金情報更新日 As Date

    ''' <summary>
    ''' Reads every master into the shared cache: always with is強制, else only when the cache is
    ''' empty or the charge masters have changed since it was read.
    ''' </summary>
    Public Shared Sub CreateCash(ByVal is強制 As Boolean)
        If Not is強制 AndAlso mCash IsNot Nothing AndAlso mCash作成時_課金情報更新日 = mCashManager.mKakinJohoDate Then Return
        Dim lst As New cCashList
        For Each ado As cAdo In New SelectAll(_TBL名)
            Dim d As New cデータ_登録_有料サービス
            d.LoadData_Ado(ado)
            If "" = d.課金コード Then Continue For
            lst.Add(New cCash有料サービス With {.mData = d})
        Next
        mCash = lst
        mCash作成時_課金情報更新日 = mCashManager.mKakinJohoDate
    End Sub

    ''' <summary>The cached master of the code (the rent gives the rent data); unknown codes give an empty master.</summary>
    Public Shared Function Find(ByVal i課金コード As String) As cデータ_登録_有料サービス
        If 家賃コード = i課金コード Then Return Create家賃データ()
        CreateCash(False)
        Dim c As cCashData = mCash.Find(i課金コード)
        If c Is Nothing Then Return New cデータ_登録_有料サービス
        Return CType(c.mData, cデータ_登録_有料サービス)
    End Function

    ''' <summary>The cached masters of the chosen service kinds in display order; invalid ones only with is無効も含む.</summary>
    Public Shared Function SortedList(ByVal i絞込み As enサービス種類による絞込み, ByVal is無効も含む As Boolean) As List(Of cデータ_登録_有料サービス)
        CreateCash(False)
        Dim ret As New List(Of cデータ_登録_有料サービス)
        For Each c As cCashData In mCash.Sort_固有(i絞込み)
            Dim d As cデータ_登録_有料サービス = CType(c.mData, cデータ_登録_有料サービス)
            If d.有効フラグ OrElse is無効も含む Then ret.Add(d)
        Next
        Return ret
    End Function

    Public Shared Function SortedArray(ByVal i絞込み As enサービス種類による絞込み, ByVal is無効も含む As Boolean) As cデータ_登録_有料サービス()
        Return SortedList(i絞込み, is無効も含む).ToArray
    End Function

    ''' <summary>The room rent: charged monthly, its amount given per room (指定), residence service kind 5.</summary>
    Public Shared Function Create家賃データ() As cデータ_登録_有料サービス
        Dim d As New cデータ_登録_有料サービス
        d.ClearData()
        d.課金コード = 家賃コード
        d.課金名称 = "家賃"
        d.名称カナ = "ﾔﾁﾝ"
        d._p課金単位 = en課金単位.月単位
        d._p料金計算単位 = en料金計算単位.指定
        d.対象_サービス種類 = "5"
        Return d
    End Function

    ''' <summary>The key of a client's rent of the month of 対象日 in the residence-use list (user_first day_code).</summary>
    Public Shared Function Make家賃キー(ByVal iFK_利用者 As String, ByVal 対象日 As Date) As String
        Return iFK_利用者 & "_" & fc.d日付関係.西暦YMD(New Date(対象日.Year, 対象日.Month, 1)) & "_" & 家賃コード
    End Function
#End Region
End Class
