' Holds one row of the T_実績管理_居住サービス割当 table: a user's chargeable service for a target month, with
' count, unit price and an optional daily rate. Loading a row first reads the charge code and
' month, so service master data from cデータ_登録_有料サービス.Find and the user's name and kana from
' mCashManager can be filled in lazily; the private m最新_ fields cache them. _金額 picks either daily
' rate × days or unit price × count. The shared CashList_居住利用一覧用リスト is rebuilt per month by
' CreateCashList_居住利用一覧用リスト and supplies the list's sort keys and the Reset更新あり loop.
Option Strict Off
Option Explicit On
Imports TelmeVik.fc

Public Class cデータ_居住利用
    Inherits cデータ_基本

    '非表示項目
    Public 課金単位 As String '月単位、日単位、随時
    Public 対象年月 As Integer
    Public 日付 As Integer
    ''' <summary>
    ''' The setter stores the number and the enum name joined by a dot, such as "1.月単位"; the getter
    ''' reads the number back through fc.ToInt, and any result other than 1 to 3 gives 不明. Setting
    ''' 不明 leaves the field unchanged.
    ''' </summary>
    Public Property _p課金単位 As en課金単位
        Get
            If fc.ToInt(課金単位, False) = 1 Then
                Return en課金単位.月単位
            ElseIf fc.ToInt(課金単位, False) = 2 Then
                Return en課金単位.日単位
            ElseIf fc.ToInt(課金単位, False) = 3 Then
                Return en課金単位.随時
            Else
                Return en課金単位.不明
            End If
        End Get
        Set(value As en課金単位)
            If value = en課金単位.月単位 Then _
                課金単位 = 1 & "." & en課金単位.月単位.ToString
            If value = en課金単位.日単位 Then _
                課金単位 = 2 & "." & en課金単位.日単位.ToString
            If value = en課金単位.随時 Then _
                課金単位 = 3 & "." & en課金単位.随時.ToString
        End Set
    End Property
    Public 居住日数 As Integer
    Public FK_利用者 As String
    Public Shared ReadOnly Property _TBL名 As String
        Get
            Return "T_実績管理_居住サービス割当"
        End Get
    End Property

    Public ReadOnly Property _対象年月日 As Date
        Get
            ' When 日付 holds the null marker, the first day of the target month is used, so
            ' month-unit rows still get a usable date for keys and display.
            If mAdo.isNullInt(日付) Then
                Return fc.d日付関係.西暦YM_Int2Date日指定(対象年月, 1)
            Else
                Return fc.d日付関係.西暦YM_Int2Date日指定(対象年月, 日付)
            End If
        End Get
    End Property

    ''' <summary>
    ''' Also writes the public 氏名 field so the stored name matches the cached one, and fills the
    ''' name and kana caches together.
    ''' </summary>
    Public Sub Set利用者情報(cr As cCashRiyosya)
        FK_利用者 = cr.PK_Key
        m最新_氏名 = cr.simei
        氏名 = m最新_氏名
        m最新_氏名フリガナ = cr.simeiKana
    End Sub
    Private m最新_氏名 As String = ""
    ''' <summary>
    ''' Lazy: the user cache is consulted only while the cached name is empty. If the lookup returns
    ''' an empty PK_Key, nothing is cached and the next call looks the user up again. The lookup
    ''' fills both the name and the kana.
    ''' </summary>
    Public ReadOnly Property _最新_氏名 As String
        Get
            If "" = m最新_氏名 Then
                Dim cr As cCashRiyosya = mCashManager.Get利用者情報(FK_利用者)
                If "" <> cr.PK_Key Then
                    m最新_氏名 = cr.simei
                    氏名 = m最新_氏名
                    m最新_氏名フリガナ = cr.simeiKana
                End If
            End If
            Return m最新_氏名
        End Get
    End Property

    Private m最新_氏名フリガナ As String = ""
    Public ReadOnly Property _最新_氏名フリガナ() As String
        Get
            If "" = m最新_氏名フリガナ Then
                Dim cr As cCashRiyosya = mCashManager.Get利用者情報(FK_利用者)
                If "" <> cr.PK_Key Then
                    m最新_氏名 = cr.simei
                    氏名 = m最新_氏名
                    m最新_氏名フリガナ = cr.simeiKana
                End If
            End If
            Return m最新_氏名フリガナ
        End Get
    End Property

    ''' <summary>
    ''' Copies master data into this row. 対象年月 must already be set, because a fixed price is the
    ''' master amount adjusted for the month end of 対象年月. For a 指定 price the master default is used
    ''' only when 初期値あり; otherwise the existing 単価 is kept.
    ''' </summary>
    Public Sub Set有料サービス情報(yd As cデータ_登録_有料サービス)
        課金コード = yd.課金コード
        m最新_課金名称 = yd.課金名称
        m最新_Is前月から複写の対象とする = yd.前月から複写の対象とする
        m最新_Is日単位のサービスで前月から複写の対象とする = yd.日単位の翌月以降への一括複写対象とする
        課金名称 = m最新_課金名称
        課金単位 = yd.課金単位
        料金計算単位 = yd.料金計算単位
        mサービス種類 = yd.対象_サービス種類

        ' 料金計算単位 was assigned just above, so this test reflects the master's setting, not the
        ' row's old one.
        If _p料金計算単位 = en料金計算単位.固定 Then
            単価 = mAdo.Null2Int(yd._金額_日数調整後(fc.d日付関係.西暦YM_Int2Date月末(対象年月), -1))
        ElseIf _p料金計算単位 = en料金計算単位.指定 Then
            If yd.初期値あり Then
                単価 = mAdo.Null2Int(yd.デフォルト金額)
            End If
        End If

        m有料サービス_表示用SEQ番号 = yd.表示順SEQ番号
        mIs日割り単価_未設定 = yd.Is日割り単価_未設定()
        m社会福祉法人軽減の対象とする = yd.社会福祉法人軽減の対象とする
        mIs有効フラグ = yd.有効フラグ
        m最新_請求サービス種類 = fc.ToInt(yd.対象_サービス種類, False)

    End Sub

    ''' <summary>
    ''' Both values are first reset to Integer.MinValue. They are set only when the master has a
    ''' daily rate and the user's exact residence days differ from the month's last day number. For
    ''' example, 12 days in a 30-day month gives 居住日数 12 and the rate for the start date; a full
    ''' month keeps both reset, so _金額 uses 単価 × 個数.
    ''' </summary>
    Public Sub Set月単位の日割り情報(i居住情報 As cデータ_利用者_スケジュール情報)
        load有料サービス情報()

        居住日数 = Integer.MinValue
        日割り単価 = Integer.MinValue
        Dim yd As cデータ_登録_有料サービス = cデータ_登録_有料サービス.Find(課金コード)
        If yd.Is日割り単価_未設定() = False Then
            Dim d居住日数 As Integer = i居住情報.Count居住日数_課金コード指定(cデータ_利用者_スケジュール情報.en居住日数計算方法.正確に居住している日数, FK_利用者, 課金コード)
            If d居住日数 <> fc.d日付関係.日付D_Int(i居住情報.対象年月_終了日) Then
                居住日数 = d居住日数
                日割り単価 = yd(i居住情報.対象年月_開始日)
            End If
        End If

    End Sub
    ''' <summary>
    ''' An empty m最新_課金名称 marks master data as not loaded. A row without a charge code, or whose
    ''' code has no master entry (an empty 課金コード comes back), stays unloaded and is looked up again
    ''' on each access.
    ''' </summary>
    Private Sub load有料サービス情報()
        If m最新_課金名称 = "" Then
            If 課金コード <> "" Then
                Dim yd As cデータ_登録_有料サービス = cデータ_登録_有料サービス.Find(課金コード)
                If yd.課金コード <> "" Then
                    Set有料サービス情報(yd)
                End If
            End If
        End If

    End Sub

    Private mIs有効フラグ As Boolean
    Public ReadOnly Property _Is有効フラグ As Boolean
        Get
            load有料サービス情報()
            Return mIs有効フラグ
        End Get
    End Property

    Private m最新_請求サービス種類 As Integer
    Public ReadOnly Property _最新_請求サービス種類 As Integer
        Get
            load有料サービス情報()
            ' Zero, negative and 5 all map to 99. The value 5 is reported instead by
            ' _最新_マスター登録時のサービス種類, for the rent code.
            If 0 < m最新_請求サービス種類 AndAlso 5 <> m最新_請求サービス種類 Then
                Return m最新_請求サービス種類
            End If
            Return 99

        End Get
    End Property

    Public ReadOnly Property _最新_マスター登録時のサービス種類 As Integer
        Get
            load有料サービス情報()
            If _Is家賃コード Then
                Return 5
            End If
            Return m最新_請求サービス種類
        End Get
    End Property
    Public ReadOnly Property _Is家賃コード As Boolean
        Get
            Return cデータ_登録_有料サービス.家賃コード = 課金コード
        End Get
    End Property

    Private m最新_課金名称 As String = ""
    Public ReadOnly Property _最新_課金名称 As String
        Get
            load有料サービス情報()
            Return m最新_課金名称
        End Get
    End Property
    Private m最新_Is前月から複写の対象とする As Boolean
    Public ReadOnly Property _最新_前月から複写の対象とする As Boolean
        Get
            load有料サービス情報()
            ' True only when the PropIni debug flag is on as well as the master setting; the same
            ' gate applies to the daily-unit variant below.
            Return PropIni.IsDebug_小規模多機能版で毎月繰り返しの居住サービスに対応済み AndAlso m最新_Is前月から複写の対象とする
        End Get
    End Property
    Private m最新_Is日単位のサービスで前月から複写の対象とする As Boolean
    Public ReadOnly Property _最新_日単位のサービスで前月から複写の対象とする As Boolean
        Get
            load有料サービス情報()
            Return PropIni.IsDebug_小規模多機能版で毎月繰り返しの居住サービスに対応済み AndAlso m最新_Is日単位のサービスで前月から複写の対象とする
        End Get
    End Property

    Private m有料サービス_表示用SEQ番号 As Integer = -1
    Public ReadOnly Property _有料サービス_表示用SEQ番号 As Integer
        Get
            load有料サービス情報()

            ' -1 is the not-yet-known marker. If loading skipped Set有料サービス情報, the master is looked
            ' up directly here; if the code is not found, -1 is returned.
            If m有料サービス_表示用SEQ番号 = -1 Then
                Dim yd As cデータ_登録_有料サービス = cデータ_登録_有料サービス.Find(課金コード)
                If yd.課金コード <> "" Then
                    m有料サービス_表示用SEQ番号 = yd.表示順SEQ番号
                End If
            End If
            Return m有料サービス_表示用SEQ番号
        End Get
    End Property
    Public 料金計算単位 As String
    Public Property _p料金計算単位 As en料金計算単位
        Get
            If fc.ToInt(料金計算単位, False) = 1 Then
                Return en料金計算単位.固定
            ElseIf fc.ToInt(料金計算単位, False) = 2 Then
                Return en料金計算単位.指定
            Else
                Return en料金計算単位.不明
            End If
        End Get
        Set(value As en料金計算単位)
            If value = en料金計算単位.固定 Then _
                料金計算単位 = 1 & "." & en料金計算単位.固定.ToString
            If value = en料金計算単位.指定 Then _
                料金計算単位 = 2 & "." & en料金計算単位.指定.ToString
        End Set
    End Property

    Public Enum en料金計算単位
        不明
        固定
        指定
    End Enum

    Public Enum en課金単位
        不明
        月単位
        日単位
        随時
    End Enum

    Public ReadOnly Property _Is日割り単価_未設定 As Boolean
        Get
            load有料サービス情報()
            ' With the PropIni flag off, the daily rate always counts as unset, so _金額 never uses
            ' daily pricing.
            Return PropIni.IsDebug_小規模多機能版で毎月繰り返しの居住サービスに対応済み = False OrElse mIs日割り単価_未設定
        End Get
    End Property
    Private mIs日割り単価_未設定 As Boolean
    Public 日割り単価 As Integer


    Public ReadOnly Property _金額 As Integer
        Get
            load有料サービス情報()
            ' The rent code always falls through to 単価 × 個数, even for monthly rows with a daily
            ' rate.
            If cデータ_登録_有料サービス.家賃コード = 課金コード Then
                'OK
            ElseIf _p課金単位 = en課金単位.月単位 AndAlso False = _Is日割り単価_未設定 AndAlso 0 <> mAdo.Null2Int(日割り単価) AndAlso 0 < mAdo.Null2Int(居住日数) AndAlso 0 < 個数 Then
                Return mAdo.Null2Int(日割り単価) * 居住日数
            End If

            Return mAdo.Null2Int(単価) * 個数
        End Get
    End Property
    ''' <summary>
    ''' Sums _金額 over the list, so each item may trigger its own master lookup. An empty list gives
    ''' 0, and there is no overflow guard.
    ''' </summary>
    Public Shared Function Calc合計金額(iList As List(Of cデータ_居住利用)) As Integer
        Dim i As Integer = 0
        For Each d As cデータ_居住利用 In iList
            i += d._金額
        Next
        Return i
    End Function

    Public ReadOnly Property _社福_食費のみ_対象金額 As Integer
        Get
            load有料サービス情報()
            Dim rtn_i As Integer = 0
            ' Only a master setting that parses to 2 counts toward this amount; _社福_居住費のみ_対象金額
            ' uses 3 in the same way.
            If 2 = fc.ToInt(m社会福祉法人軽減の対象とする, False) Then
                rtn_i = _金額
            End If
            Return rtn_i

        End Get
    End Property

    Public ReadOnly Property _社福_居住費のみ_対象金額 As Integer
        Get
            load有料サービス情報()
            Dim rtn_i As Integer = 0
            If 3 = fc.ToInt(m社会福祉法人軽減の対象とする, False) Then
                rtn_i = _金額
            End If
            Return rtn_i

        End Get
    End Property


    Private m社会福祉法人軽減の対象とする As String

    Public 個数 As Integer
    Public 単価 As Integer

    ''' <summary>
    ''' Declared Overloads, not Overrides, so calls through a base-class reference do not reach it.
    ''' It reads the cached name directly, which is empty until loaded. The date part is blank for
    ''' an unknown charge unit.
    ''' </summary>
    Public Overloads Function ToString() As String
        Dim rtn_s As String = ""

        rtn_s = rtn_s & m最新_氏名 & "(" & FK_利用者 & ")"

        Dim _s日付 As String = ""
        rtn_s = rtn_s & " "
        If _p課金単位 = en課金単位.月単位 Then
            rtn_s = rtn_s & "【一月】"
            _s日付 = fc.d日付関係.和暦YM(d日付関係.西暦YM_Int2Date月初(対象年月), False)
        ElseIf _p課金単位 = en課金単位.日単位 Then
            rtn_s = rtn_s & "【一日】"
            _s日付 = fc.d日付関係.和暦YMD(d日付関係.西暦YM_Int2Date日指定(対象年月, 日付), False)
        ElseIf _p課金単位 = en課金単位.随時 Then
            rtn_s = rtn_s & "【随時】"
            _s日付 = fc.d日付関係.和暦YMD(d日付関係.西暦YM_Int2Date日指定(対象年月, 日付), False)

        End If


        rtn_s = rtn_s & " " & _s日付
        rtn_s = rtn_s & " " & 課金名称 & "<" & 課金コード & ">"

        rtn_s = rtn_s & " " & Format(個数, "00") & "個"
        rtn_s = rtn_s & " × \" & Format(単価, "#,##0")
        ' The total is _金額, so with a daily rate it need not equal the 個数 × 単価 shown before it.
        rtn_s = rtn_s & " ＝ \" & Format(Me._金額, "#,##0")

        Return rtn_s

    End Function

    Public Overrides Function GetDataClassType() As Type
        Return Me.GetType()
    End Function

    Public 氏名 As String
    Public 課金コード As String
    Public 課金名称 As String

    Public 設定画面ID As String
    Public 記録日時 As DateTime
    Public 職員コード As String
    Public ケア記録分類 As String
    Private mサービス種類 As String = ""
    Public ReadOnly Property _サービス種類 As String
        Get
            Return mサービス種類
        End Get
    End Property
    Public Sub New()
        Me.New(Nothing, _TBL名)
    End Sub

    ''' <summary>
    ''' tblName is ignored; the base class always gets _TBL名.
    ''' </summary>
    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, _TBL名)
    End Sub


    Public コメント As String

    ''' <summary>
    ''' 課金コード and 対象年月 are read before the base load so the master can set a price for the right
    ''' month. The base load then overwrites fields from the row; for fixed-price services the
    ''' master-derived 単価 is put back, so the stored price has no effect.
    ''' </summary>
    Public Overrides Function LoadData_Ado(adoObj As cAdo) As Boolean
        課金コード = adoObj.GetString("課金コード")
        対象年月 = fc.ToInt(adoObj.GetString("対象年月"), False)
        If "" <> 課金コード Then
            Me.load有料サービス情報()

        End If
        Dim d単価 As Integer = 単価
        Dim rtn_b As Boolean = MyBase.LoadData_Ado(adoObj)
        If _p料金計算単位 = en料金計算単位.固定 Then
            単価 = d単価
        End If
        Return rtn_b
    End Function

    ''' <summary>
    ''' Delegates to the base save; isNew adds no extra work here.
    ''' </summary>
    Public Overrides Function SaveData_Ado(adoObj As cAdo, isNew As Boolean) As Boolean
        If isNew Then
        End If

        If MyBase.SaveData_Ado(adoObj, isNew) = False Then
            Return False
        End If

        Return True

    End Function

    Public Overrides Function DeleteData_Ado(adoObj As cAdo) As Boolean
        If MyBase.DeleteData_Ado(adoObj) = False Then
            Return False
        End If

        Return True

    End Function


    ''' <summary>
    ''' The empty array marks "not built": UBound returns -1 until the first call fills it with this
    ''' type's public fields through reflection.
    ''' </summary>
    Private Shared mPublicFieldList() As Reflection.FieldInfo = {}
    Public Shared ReadOnly Property MyPublicFieldList() As Reflection.FieldInfo()
        Get
            If 0 > UBound(mPublicFieldList) Then
                mPublicFieldList = New cデータ_居住利用().GetType().GetFields
            End If
            Return mPublicFieldList
        End Get
    End Property

    Public Shared CashList_居住利用一覧用リスト As New cCashList

    Public Class c一覧表示用データ
        Inherits cCashData

        ''' <summary>
        ''' Shows 個数 × 単価 directly, without the daily-rate path of _金額, and uses the cached name,
        ''' which may still be empty.
        ''' </summary>
        Public Overloads Function toString() As String
            Dim d As cデータ_居住利用 = CType(mData, cデータ_居住利用)
            Dim rtn_s As String = ""
            rtn_s = rtn_s & d.m最新_氏名 & "(" & d.FK_利用者 & ")"
            rtn_s = rtn_s & " " & fc.d日付関係.西暦YMD(d._対象年月日)
            rtn_s = rtn_s & " " & d._最新_課金名称 & "<" & d.課金コード & ">"
            rtn_s = rtn_s & "  個数：" & d.個数 & " 単価：" & d.単価 & " = \" & Format(mAdo.Null2Int(d.個数) * mAdo.Null2Int(d.単価), "#,##0")
            Return rtn_s

        End Function

        ''' <summary>
        ''' User key, target date and charge code joined by underscores; the date comes from _対象年月日,
        ''' so month rows use day 1.
        ''' </summary>
        Public Overrides ReadOnly Property Key As String
            Get
                If mData Is Nothing Then Return ""
                Dim d As cデータ_居住利用 = CType(mData, cデータ_居住利用)
                Dim rtn_s As String = ""
                rtn_s = rtn_s & d.FK_利用者 & "_" & fc.d日付関係.西暦YMD(d._対象年月日) & "_" & d.課金コード
                Return rtn_s
            End Get
        End Property

        Public Overrides ReadOnly Property SortKey_フリガナ As String
            Get
                If mData Is Nothing Then Return ""
                Dim d As cデータ_居住利用 = CType(mData, cデータ_居住利用)

                Dim rtn_s As String = ""
                ' The SEQ number is padded to four digits so string sorting orders 2 before 10
                ' within the same kana and date.
                rtn_s = rtn_s & d._最新_氏名フリガナ & "_" & fc.d日付関係.西暦YMD(d._対象年月日) & "_" & Format(d._有料サービス_表示用SEQ番号, "0000")
                Return rtn_s

            End Get
        End Property

        Public Overrides ReadOnly Property SortKey_固有 As String
            Get
                Return ""
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Replaces the shared list outright and loads every row of the month through LoadData_Ado, so
    ''' each row may do its own master lookup.
    ''' </summary>
    Public Shared Sub CreateCashList_居住利用一覧用リスト(i対象年月 As Integer)
        CashList_居住利用一覧用リスト = New cCashList
        Dim where_s As String = String.Format("[対象年月] = '{0}'", i対象年月)
        Dim d As c一覧表示用データ
        For Each r As cAdo In New SelectAll(cデータ_居住利用._TBL名, where_s, "", fc.AdoObj_Seq)
            d = New c一覧表示用データ()
            d.mData = New cデータ_居住利用
            d.mData.LoadData_Ado(r)

            CashList_居住利用一覧用リスト.Add(d, False)

        Next

    End Sub


    ''' <summary>
    ''' Copies every public field found by reflection, plus 更新キー. Private caches such as the master
    ''' name and the SEQ number are not copied, so the clone reloads them lazily.
    ''' </summary>
    Public Sub Clone(iOrgデータ As cデータ_居住利用)
        Dim v As System.Reflection.FieldInfo
        For Each v In cデータ_居住利用.MyPublicFieldList()
            v.SetValue(Me, v.GetValue(iOrgデータ))

        Next
        更新キー = iOrgデータ.更新キー

    End Sub
    Private mIs更新あり As Boolean
    Public Property Is更新あり As Boolean
        Get
            Return mIs更新あり
        End Get
        Set(value As Boolean)
            mIs更新あり = value
        End Set
    End Property

    ''' <summary>
    ''' Sort_フリガナ with 全てが対象 serves to walk every cached item and clear its update flag.
    ''' </summary>
    Public Shared Sub Reset更新あり()
        For Each cd As cCashData In CashList_居住利用一覧用リスト.Sort_フリガナ(cデータ_登録_有料サービス.enサービス種類による絞込み.全てが対象)
            Dim d As cデータ_居住利用 = cd.mData
            d.Is更新あり = False
        Next

    End Sub

    ''' <summary>
    ''' Reloads master data but, for 指定 prices, keeps the unit price the row already had instead of
    ''' the master default.
    ''' </summary>
    Public Sub load有料サービス情報Atケア記録()
        Dim d単価 = 単価
        Me.load有料サービス情報()
        If _p料金計算単位 = en料金計算単位.指定 Then
            単価 = d単価
        End If


    End Sub

    ''' <summary>
    ''' Takes the text after the first dot, and after a tab if that text splits into exactly two tab
    ''' parts. For example, "1.A" gives "A", "1.A&lt;tab&gt;B" gives "B", and "1.A.B" gives "A". A
    ''' name without a dot is returned whole.
    ''' </summary>
    Public Function make課金記録表示用_記録名称(arg記録名称 As String) As String
        Dim s As String() = Split(arg記録名称, ".")
        If s.Length = 1 Then
            Return s(0)
        End If
        Dim rtn_s As String = s(1)
        Dim s2 As String() = Split(rtn_s, vbTab)
        If s2.Length = 2 Then
            Return s2(1)
        End If
        Return rtn_s

    End Function

End Class
