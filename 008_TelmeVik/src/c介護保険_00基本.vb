' Abstract per-schedule care-insurance record. Each service type subclasses it and supplies a
' factory that builds an instance from billing schedule data. One of three setters loads it from a
' billing-base schedule, a monthly DB row or a weekly DB row. The monthly and weekly setters take
' reductions and additions from sibling rows with the same service type and office, and fall back
' to the office cache looked up by dbFK_サービス事業所 when there are none. s_setサービスコードとサービス名称 then
' fills the master code and name from those fields, and the s_Set methods write the results back
' to monthly rows, weekly rows or monthly unit information. The prorate range saved at load time
' lets s_do吹き出しClose後に他の月間と週間全スケジュールにも反映 spread a balloon edit to the rows that shared the old
' range.
Imports Velsazo.FcStringExtensions
Imports Velsazo.FcDateTimeExtensions
''' <summary>
''' Every member except the factory is shared by all service types. The db-prefixed properties are
''' the values written back to schedule rows. The _p-prefixed properties are derived state or values
''' copied from monthly unit information.
''' </summary>
Public MustInherit Class c介護保険_00基本

    ''' <summary>
    ''' s_do吹き出しClose後に他の月間と週間全スケジュールにも反映 calls this once for each matching monthly and weekly row,
    ''' always with the same source schedule. That caller clears the returned instance's error, code
    ''' and name before the master lookup.
    ''' </summary>
    Public MustOverride Function f_Getサービス種類別介護情報インスタンス_スケジュールデータから(ByVal iスケジュール_データ As c請求_基本) As c介護保険_00基本

    '--------------------------------------------------------------------------------
    Public Function ToString() As String
        Dim strOut As String = ""

        strOut += Me._pサービス種類 & "CD:" & IIf("" = Me.dbMサービスコード, "????", Me.dbMサービスコード) & "<" & Me.dbMサービス名称 & ">"
        strOut += vbCr & IIf("" = Me._pエラーメッセージ, "(エラーなし)", Me._pエラーメッセージ)

        Return strOut
    End Function
    ''' <summary>
    ''' Runtime type name of the concrete subclass, which shows which service-type implementation
    ''' produced this instance.
    ''' </summary>
    Public ReadOnly Property __Myデータ型() As String
        Get
            Return Me.GetType.ToString
        End Get
    End Property

    '--------------------------------------------------------------------------------
    '------今回追加プロパティー-------------------------------------
    Public Property _pIs新規スケジュール() As Boolean '非表示スケジュール対策
    ''' <summary>
    ''' True after the weekly setter and False after the monthly setter. The billing-base setter
    ''' does not change it.
    ''' </summary>
    Public Property _pIs週間スケジュール() As Boolean '非表示スケジュール対策

    ''' <summary>
    ''' Each setter resets this to empty before loading. ToString shows a no-error marker while it
    ''' is empty.
    ''' </summary>
    Public Property _pエラーメッセージ() As String

    ''' <summary>
    ''' Last office record fetched, kept so that repeated reads of _pCash事業所情報 do not go back to
    ''' mCashManager.
    ''' </summary>
    Private Property _ppCash事業所情報() As cCashJigyosyo
    ''' <summary>
    ''' Refetches only when nothing is cached or the cached key differs from dbFK_サービス事業所, so
    ''' changing the office field makes the next read fetch the matching office. The setters use it
    ''' when there are no sibling rows.
    ''' </summary>
    Public ReadOnly Property _pCash事業所情報() As cCashJigyosyo
        Get
            If _ppCash事業所情報 IsNot Nothing AndAlso _ppCash事業所情報.PK_サービス事業者 = Me.dbFK_サービス事業所 Then
                Return _ppCash事業所情報
            End If
            _ppCash事業所情報 = mCashManager.Get_サービス事業所情報_PK_Key(Me.dbFK_サービス事業所)
            Return _ppCash事業所情報
        End Get
    End Property
    ''' <summary>
    ''' Care level chosen from the caller's list by the start date of the loaded schedule. All three
    ''' setters write it.
    ''' </summary>
    Public Property _pM要介護度() As String

    ''' <summary>
    ''' Proration schedule list passed into the billing-base and monthly setters. The weekly setter
    ''' sets it to Nothing.
    ''' </summary>
    Public Property _p日割_月間スケジュールList() As String()
    '--------------------------------------------------------------------------------
    Public ReadOnly Property _pIs日割タイプ() As Boolean
        Get
            ' Any positive start value counts as prorated. The weekly setter writes 0, so a
            ' weekly-loaded instance always reports False.
            Return 0 < Me.dbM日割_開始日付
        End Get
    End Property

    ''' <summary>
    ''' The monthly setter sets this True when the row itself has a positive prorate start (if there
    ''' are no existing rows), or when any existing monthly row does. No setter writes False, so a
    ''' True from an earlier load persists.
    ''' </summary>
    Public Property _pIs吹き出し表示_初期値は日割() As Boolean
    ''' <summary>
    ''' Snapshot of the prorate range taken while loading, before a balloon edit can change
    ''' dbM日割_開始日付 and dbM日割_終了日付. The propagation method matches rows against this snapshot to find
    ''' those that carried the old range.
    ''' </summary>
    Public Property _p吹き出し表示前の日割_開始日付() As Integer
    Public Property _p吹き出し表示前の日割_終了日付() As Integer


    '--------------------------------------------------------------------------------
    Public ReadOnly Property _p最終更新日時() As Date
        Get
            ' The update information is stored as text. When it does not parse as a date,
            ' Date.MinValue is returned instead of raising an error.
            If IsDate(Me.dbレコード更新情報) Then
                Return CDate(Me.dbレコード更新情報)
            End If
            Return Date.MinValue
        End Get
    End Property
#Region "基本スケジュール項目"
    ''' <summary>
    ''' First and second discharge joint-guidance entries, copied from monthly unit information by
    ''' both schedule setters and written back by s_Set医療系_介護保険情報To月単位情報.
    ''' </summary>
    Public Property _p13看護系_退院時共同指導加算_月単位情報_サービス種類1() As Integer
    Public Property _p13看護系_退院時共同指導加算_月単位情報_FK_事業所1() As String
    Public Property _p13看護系_退院時共同指導加算_月単位情報_指導日1() As Date

    Public Property _p13看護系_退院時共同指導加算_月単位情報_サービス種類2() As Integer
    Public Property _p13看護系_退院時共同指導加算_月単位情報_FK_事業所2() As String
    Public Property _p13看護系_退院時共同指導加算_月単位情報_指導日2() As Date

    ''' <summary>
    ''' Office keys that hold each monthly nursing addition. The _Is算定 functions compare them with
    ''' dbFK_サービス事業所.
    ''' </summary>
    Public Property _p13看護系_緊急時訪問看護加算_月単位情報_FK_事業所() As String
    Public Property _p13看護系_特別管理加算_区分() As String
    Public Property _p13看護系_特別管理加算_月単位情報_FK_事業所() As String
    Public Property _p13看護系_ターミナルケア加算_月単位情報_FK_事業所() As String
    Public Property _p13看護系_ターミナルケア加算_月単位情報_死亡日() As Date

    ''' <summary>
    ''' Button-sourced values. When present, they take precedence over the monthly-unit values in
    ''' the two combined properties below.
    ''' </summary>
    Public Property _p13看護系_ターミナルケア加算_ボタンから算定した_FK_事業所() As String
    Public Property _p13看護系_ターミナルケア加算_ボタンから算定した_死亡日() As Date


    Public ReadOnly Property _p13看護系_ターミナルケア加算_ボタンまたは吹き出しから算定した_FK_事業所() As String
        Get
            ' VB string equality treats Nothing as "", so an unset button office also falls
            ' through. Example: button "" and monthly "A" gives "A".
            If "" <> Me._p13看護系_ターミナルケア加算_ボタンから算定した_FK_事業所 Then Return Me._p13看護系_ターミナルケア加算_ボタンから算定した_FK_事業所
            Return Me._p13看護系_ターミナルケア加算_月単位情報_FK_事業所
        End Get
    End Property
    Public ReadOnly Property _p13看護系_ターミナルケア加算_ボタンまたは吹き出しから算定した_死亡日() As Date
        Get
            ' Returns the button date unless mAdo.isNullDate reports it as null, in which case the
            ' monthly-unit death date is used.
            If mAdo.isNullDate(Me._p13看護系_ターミナルケア加算_ボタンから算定した_死亡日) Then Else Return Me._p13看護系_ターミナルケア加算_ボタンから算定した_死亡日
            Return Me._p13看護系_ターミナルケア加算_月単位情報_死亡日
        End Get
    End Property

#End Region


#Region "DB:月間or週間or日常生活スケジュールの共有Property"

    Public ReadOnly Property _pサービス種類() As en.サービス種類
        Get

            ' The setters store the type as text through en.enumToString, and this reads it back
            ' as an integer cast to the enum.
            Return CType(fc.ToInt(Me.dbサービス種類, False), en.サービス種類)
        End Get
    End Property
    ''' <summary>
    ''' The same parsed value without the enum cast, for callers that take an Integer service type.
    ''' </summary>
    Public ReadOnly Property _intサービス種類() As Integer
        Get

            Return fc.ToInt(Me.dbサービス種類, False)
        End Get
    End Property
    ''' <summary>
    ''' Copied from the source schedule by every setter; the write-back methods do not write it.
    ''' </summary>
    Public Property db更新キー() As String
    Public Property dbレコード更新情報() As String
    Public Property dbMサービスコード() As String

    Public Property dbMサービス名称() As String
    Public Property dbサービス種類() As String
    Public Property dbFK_サービス事業所() As String
    Public Property dbFK_利用者() As String
    Public Property db曜日() As String
    Public Property dbサービス開始日時() As Date
    Public Property dbサービス終了日時() As Date

    ''' <summary>
    ''' Prorate range values. A start of 0 means not prorated (see _pIs日割タイプ).
    ''' </summary>
    Public Property dbM日割_開始日付() As Integer
    Public Property dbM日割_終了日付() As Integer

    ''' <summary>
    ''' Filled by the schedule setters through cVal.Toなし_定超_人欠, from siblings or from the office
    ''' cache.
    ''' </summary>
    Public Property dbM減算区分() As String

    Public Property dbサービス提供体制加算() As String
    Public Property db処遇改善加算() As String
    Public Property dbM同一居住減算() As String
    Public Property db中山間事業所加算() As String
    Public Property db中山間利用者加算() As String
    ''' <summary>
    ''' Held as text even though the sibling helper returns an Integer. The write-back methods
    ''' convert it back with fc.ToInt.
    ''' </summary>
    Public Property db市町村独自加算() As String


#End Region
    ''' <summary>
    ''' True only when a first-time office is recorded and equals this instance's office. The empty
    ''' check keeps an empty key from matching an empty office.
    ''' </summary>
    Public Function _p13看護系_Is退院時共同指導加算1回目_算定() As Boolean
        If "" <> Me._p13看護系_退院時共同指導加算_月単位情報_FK_事業所1 AndAlso Me.dbFK_サービス事業所 = Me._p13看護系_退院時共同指導加算_月単位情報_FK_事業所1 Then Return True
        Return False
    End Function
    ''' <summary>
    ''' Same office match as above, applied to the emergency visit nursing office.
    ''' </summary>
    Public Function _p13看護系_Is緊急時訪問看護加算を算定() As Boolean
        If "" <> Me._p13看護系_緊急時訪問看護加算_月単位情報_FK_事業所 AndAlso Me.dbFK_サービス事業所 = Me._p13看護系_緊急時訪問看護加算_月単位情報_FK_事業所 Then Return True
        Return False
    End Function
    ''' <summary>
    ''' Same office match as above, applied to the special management office.
    ''' </summary>
    Public Function _p13看護系_Is特別管理加算を算定() As Boolean
        If "" <> Me._p13看護系_特別管理加算_月単位情報_FK_事業所 AndAlso Me.dbFK_サービス事業所 = Me._p13看護系_特別管理加算_月単位情報_FK_事業所 Then Return True
        Return False
    End Function

#Region "メソッド"
    ''' <summary>
    ''' Copies every public writable property by reflection into a new T, including inherited ones,
    ''' because GetMembers returns those. Read-only derived properties are skipped and recompute
    ''' from the copied fields. The private office cache is not public, so the copy refetches it on
    ''' first read. Values are assigned as they are, so an array such as _p日割_月間スケジュールList ends up
    ''' shared by both objects. Each PropertyInfo comes from the source's runtime type, so T must be
    ''' that type or derive from it.
    ''' </summary>
    Public Shared Function Clone(Of T As New)(ByVal i介護保険情報 As c介護保険_00基本) As T
        Dim outU As New T
        For Each mem As Reflection.MemberInfo In i介護保険情報.GetType.GetMembers
            If mem.MemberType = Reflection.MemberTypes.Property Then
                If CType(mem, Reflection.PropertyInfo).CanWrite Then
                    Dim 値 As Object = CType(mem, Reflection.PropertyInfo).GetValue(i介護保険情報, Nothing)
                    CType(mem, Reflection.PropertyInfo).SetValue(outU, 値, Nothing)
                End If
            End If
        Next
        Return outU
    End Function
#End Region
    '================================================================================================================================
    '
    '   サブルーチン
    '
    '--------------------------------------------------------------------------------
    Public Overridable Sub s_set請求_基本To介護保険情報(ByVal i要介護リスト() As String _
            , ByVal i請求_基本スケジュール As c請求_基本 _
            , ByVal i月単位情報 As c請求_月単位情報 _
            , ByVal i日割_スケジュールList() As String _
            )
        '
        '   機能；スケジュールの中 から ★　から ★までの処理
        '
        Me._pエラーメッセージ = ""
        Me.dbMサービスコード = ""
        Me.dbMサービス名称 = ""
        With i請求_基本スケジュール
            Me.db更新キー = .更新キー
            Me.dbサービス種類 = en.enumToString(CType(.intサービス種類, en.サービス種類), True)
            Me.dbFK_サービス事業所 = .FK_事業所

            ' Index is the integer fc.d日付関係.日付D_Int derives from the start date. An index beyond
            ' the array's bounds raises IndexOutOfRangeException.
            Me._pM要介護度 = i要介護リスト(fc.d日付関係.日付D_Int(.サービス開始_日時))

            Me.dbサービス開始日時 = .サービス開始_日時
            Me.dbサービス終了日時 = .サービス終了_日時

            Me.dbM日割_開始日付 = .日割_サービス開始日付
            Me.dbM日割_終了日付 = .日割_サービス終了日付

            Me._p日割_月間スケジュールList = i日割_スケジュールList

            ' Snapshot taken after the prorate range is loaded; s_do吹き出しClose後に他の月間と週間全スケジュールにも反映
            ' compares rows against it later.
            Me._p吹き出し表示前の日割_開始日付 = Me.dbM日割_開始日付
            Me._p吹き出し表示前の日割_終了日付 = Me.dbM日割_終了日付

        End With
    End Sub
    '--------------------------------------------------------------------------------
    Public Overridable Sub s_set月間スケジュール等To介護保険情報(ByVal iFK_利用者 As String _
                                        , ByVal is新規スケジュール As Boolean _
                                        , ByVal i要介護リスト() As String _
                                        , ByVal i既存の月間スケジュール_リスト As List(Of c月間DB_データ) _
                                        , ByVal i月間DB_スケジュール As c月間DB_データ _
                                        , ByVal i月単位情報 As c請求_月単位情報 _
                                        , ByVal i日割_スケジュールList() As String _
                                        )
        '
        '   機能；D14帯月間、D14帯用
        '
        Me._pエラーメッセージ = ""
        Me.dbMサービスコード = ""
        Me.dbMサービス名称 = ""
        Me._pIs新規スケジュール = is新規スケジュール 'AddNew
        Dim iみんなの_サービス種類 As Integer
        Dim i対象年月 As Integer

        Dim みんなのスケジュールリスト As List(Of c月間DB_データ)
        With i月間DB_スケジュール
            Me.db更新キー = .更新キー
            Me.dbサービス種類 = en.enumToString(CType(.Intサービス種類, en.サービス種類), True)
            Me.dbFK_サービス事業所 = .FK_サービス事業所
            Me.dbFK_利用者 = iFK_利用者

            Me._pM要介護度 = i要介護リスト(fc.d日付関係.日付D_Int(.サービス開始日時))

            Me._pIs週間スケジュール = False
            Me.dbサービス開始日時 = .サービス開始日時
            Me.dbサービス終了日時 = .サービス終了日時
            Me.dbM日割_開始日付 = .対象_XX_日割開始日
            Me.dbM日割_終了日付 = .対象_XX_日割終了日
            Me._p日割_月間スケジュールList = i日割_スケジュールList
            Me._p吹き出し表示前の日割_開始日付 = Me.dbM日割_開始日付
            Me._p吹き出し表示前の日割_終了日付 = Me.dbM日割_終了日付

            ' With no existing rows, only this row's prorate start decides the default balloon
            ' mode. Otherwise the first existing row with a positive start sets it and the loop
            ' stops.
            If 0 = i既存の月間スケジュール_リスト.Count Then
                '■１行目の表示
                If 0 < Me.dbM日割_開始日付 Then Me._pIs吹き出し表示_初期値は日割 = True
            Else
                For Each iスケジュール As c月間DB_データ In i既存の月間スケジュール_リスト
                    If 0 < iスケジュール.対象_XX_日割開始日 Then Me._pIs吹き出し表示_初期値は日割 = True : Exit For
                Next
            End If

            ' _pサービス種類 parses the dbサービス種類 value assigned above, so these lines depend on that
            ' assignment. The sibling search below also uses the office set above.
            iみんなの_サービス種類 = _pサービス種類
            ' The monthly path takes the target month from monthly unit information; the weekly
            ' path derives it from the start time.
            i対象年月 = i月単位情報.XX_対象年月

            みんなのスケジュールリスト = Me.f_get指定サービス種類と事業所の検索_リスト(i既存の月間スケジュール_リスト, True)

            ' Sibling rows take precedence, and initial-addition and reduction rows are excluded
            ' because True is passed to the search. Without siblings the office cache answers by
            ' type and month. The mountain-area user addition is looked up by the user key
            ' assigned earlier.
            If 0 < みんなのスケジュールリスト.Count Then
                Me.dbM減算区分 = cVal.Toなし_定超_人欠(Me.f_get減算区分あり(みんなのスケジュールリスト))
                Me.dbM同一居住減算 = cVal.To_1なし_or_2あり(Me.f_is同一居住減算あり(みんなのスケジュールリスト))
                Me.dbサービス提供体制加算 = Me.f_getサービス提供体制加算あり(みんなのスケジュールリスト)
                Me.db処遇改善加算 = Me.f_get処遇改善加算あり(みんなのスケジュールリスト)
                Me.db中山間事業所加算 = Me.f_get中山間事業所加算あり(みんなのスケジュールリスト)
                Me.db中山間利用者加算 = Me.f_get中山間利用者加算あり(みんなのスケジュールリスト)
                Me.db市町村独自加算 = Me.f_get市町村独自加算あり(みんなのスケジュールリスト)
            Else
                Me.dbM減算区分 = cVal.Toなし_定超_人欠(Me._pCash事業所情報.f_Get事象優先_事業所体制_職員欠員(iみんなの_サービス種類, i対象年月))
                Me.dbM同一居住減算 = Me._pCash事業所情報.f_Get事象優先_事業所体制_同一建物に居住する利用者の減算(iみんなの_サービス種類, i対象年月)
                Me.dbサービス提供体制加算 = Me._pCash事業所情報.f_Get事象優先_事業所体制_サービス提供体制加算(iみんなの_サービス種類, i対象年月)
                Me.db処遇改善加算 = Me._pCash事業所情報.f_Get事象優先_事業所体制_介護職員処遇改善加算(iみんなの_サービス種類, i対象年月)
                Me.db中山間事業所加算 = Me._pCash事業所情報.f_Get事象優先_事業所体制_中山間小規模事業所加算(iみんなの_サービス種類, i対象年月)
                Me.db中山間利用者加算 = cVal.To_1非該当_or_2該当(Me._pCash事業所情報.f_Get中山間利用者加算(Me.dbFK_利用者))
                Me.db市町村独自加算 = Me._pCash事業所情報.f_Get事象優先_事業所体制_地域密着_市町村独自加算(iみんなの_サービス種類, i対象年月)
            End If

            Me._p13看護系_退院時共同指導加算_月単位情報_サービス種類1 = i月単位情報.対象_XX_退院時共同指導加算_サービス種類_1回目
            Me._p13看護系_退院時共同指導加算_月単位情報_FK_事業所1 = i月単位情報.対象_XX_退院時共同指導加算_FK_事業所_1回目
            Me._p13看護系_退院時共同指導加算_月単位情報_指導日1 = i月単位情報.対象_XX_退院時共同指導加算_摘要_指導日_1回目

            Me._p13看護系_退院時共同指導加算_月単位情報_サービス種類2 = i月単位情報.対象_XX_退院時共同指導加算_サービス種類_2回目
            Me._p13看護系_退院時共同指導加算_月単位情報_FK_事業所2 = i月単位情報.対象_XX_退院時共同指導加算_FK_事業所_2回目
            Me._p13看護系_退院時共同指導加算_月単位情報_指導日2 = i月単位情報.対象_XX_退院時共同指導加算_摘要_指導日_2回目

            ' Per-type lookups on monthly unit information, keyed by the row's integer service
            ' type.
            Me._p13看護系_緊急時訪問看護加算_月単位情報_FK_事業所 = i月単位情報._p緊急時訪問看護加算_FK_事業所(.Intサービス種類)
            Me._p13看護系_特別管理加算_区分 = i月単位情報._p特別管理加算区分(.Intサービス種類)
            Me._p13看護系_特別管理加算_月単位情報_FK_事業所 = i月単位情報._p特別管理加算_FK_事業所(.Intサービス種類)

            Me._p13看護系_ターミナルケア加算_月単位情報_FK_事業所 = i月単位情報._pターミナルケア加算_FK_事業所(.Intサービス種類)
            Me._p13看護系_ターミナルケア加算_月単位情報_死亡日 = i月単位情報.ターミナルケア_摘要_死亡日
            ' When mAdo.isNullDate reports no monthly death date, the row's own 7X death date
            ' replaces it.
            If mAdo.isNullDate(i月単位情報.ターミナルケア_摘要_死亡日) Then
                Me._p13看護系_ターミナルケア加算_月単位情報_死亡日 = i月間DB_スケジュール.対象_7X_死亡日
            End If
        End With
    End Sub
    '--------------------------------------------------------------------------------
    Public Overridable Sub s_set週間スケジュール等To介護保険情報(ByVal iFK_利用者 As String _
                                        , ByVal is新規スケジュール As Boolean _
                                        , ByVal i要介護リスト() As String _
                                        , ByVal i既存の週間スケジュール_リスト As List(Of c週間DB_データ) _
                                        , ByVal i週間DB_スケジュール As c週間DB_データ _
                                        , ByVal i月単位情報 As c請求_月単位情報 _
                                        )
        '
        '   機能；D14帯週間、D14帯
        '
        Me._pエラーメッセージ = ""
        Me.dbMサービスコード = ""
        Me.dbMサービス名称 = ""
        Me._pIs新規スケジュール = is新規スケジュール 'AddNew
        Me.db更新キー = i週間DB_スケジュール.更新キー
        Me.dbサービス種類 = en.enumToString(CType(i週間DB_スケジュール.Intサービス種類, en.サービス種類), True)
        Me.dbFK_利用者 = iFK_利用者
        Me.dbFK_サービス事業所 = i週間DB_スケジュール.FK_サービス事業所

        Me._pM要介護度 = i要介護リスト(fc.d日付関係.日付D_Int(i週間DB_スケジュール.サービス開始日時))

        Dim iみんなの_サービス種類 As Integer
        Dim i対象年月 As Integer
        Dim みんなのスケジュールリスト As List(Of c週間DB_データ)

        With i週間DB_スケジュール
            Me._pIs週間スケジュール = True
            Me.db曜日 = .対象_曜日
            Me.dbサービス開始日時 = .サービス開始日時
            Me.dbサービス終了日時 = .サービス終了日時
            Me.dbM日割_開始日付 = 0
            Me.dbM日割_終了日付 = 0
            Me._p日割_月間スケジュールList = Nothing

            iみんなの_サービス種類 = _pサービス種類
            ' Target year-month derived from the start time assigned just above.
            i対象年月 = fc.d日付関係.西暦YM_Int(Me.dbサービス開始日時)

            みんなのスケジュールリスト = Me.f_get指定サービス種類と事業所の検索_リスト(i既存の週間スケジュール_リスト, True)
            If 0 < みんなのスケジュールリスト.Count Then
                Me.dbM減算区分 = cVal.Toなし_定超_人欠(Me.f_get減算区分あり(みんなのスケジュールリスト))
                Me.dbM同一居住減算 = cVal.To_1なし_or_2あり(Me.f_is同一居住減算あり(みんなのスケジュールリスト))
                Me.dbサービス提供体制加算 = Me.f_getサービス提供体制加算あり(みんなのスケジュールリスト)
                Me.db処遇改善加算 = Me.f_get処遇改善加算あり(みんなのスケジュールリスト)
                Me.db中山間事業所加算 = Me.f_get中山間事業所加算あり(みんなのスケジュールリスト)
                Me.db中山間利用者加算 = Me.f_get中山間利用者加算あり(みんなのスケジュールリスト)
                Me.db市町村独自加算 = Me.f_get市町村独自加算あり(みんなのスケジュールリスト)
            Else
                Me.dbM減算区分 = cVal.Toなし_定超_人欠(Me._pCash事業所情報.f_Get事象優先_事業所体制_職員欠員(iみんなの_サービス種類, i対象年月))
                Me.dbM同一居住減算 = Me._pCash事業所情報.f_Get事象優先_事業所体制_同一建物に居住する利用者の減算(iみんなの_サービス種類, i対象年月)
                Me.dbサービス提供体制加算 = Me._pCash事業所情報.f_Get事象優先_事業所体制_サービス提供体制加算(iみんなの_サービス種類, i対象年月)
                Me.db処遇改善加算 = Me._pCash事業所情報.f_Get事象優先_事業所体制_介護職員処遇改善加算(iみんなの_サービス種類, i対象年月)
                Me.db中山間事業所加算 = Me._pCash事業所情報.f_Get事象優先_事業所体制_中山間小規模事業所加算(iみんなの_サービス種類, i対象年月)
                Me.db中山間利用者加算 = cVal.To_1非該当_or_2該当(Me._pCash事業所情報.f_Get中山間利用者加算(Me.dbFK_利用者))
                Me.db市町村独自加算 = Me._pCash事業所情報.f_Get事象優先_事業所体制_地域密着_市町村独自加算(iみんなの_サービス種類, i対象年月)
            End If

            Me._p13看護系_退院時共同指導加算_月単位情報_サービス種類1 = i月単位情報.対象_XX_退院時共同指導加算_サービス種類_1回目
            Me._p13看護系_退院時共同指導加算_月単位情報_FK_事業所1 = i月単位情報.対象_XX_退院時共同指導加算_FK_事業所_1回目
            Me._p13看護系_退院時共同指導加算_月単位情報_指導日1 = i月単位情報.対象_XX_退院時共同指導加算_摘要_指導日_1回目

            Me._p13看護系_退院時共同指導加算_月単位情報_サービス種類2 = i月単位情報.対象_XX_退院時共同指導加算_サービス種類_2回目
            Me._p13看護系_退院時共同指導加算_月単位情報_FK_事業所2 = i月単位情報.対象_XX_退院時共同指導加算_FK_事業所_2回目
            Me._p13看護系_退院時共同指導加算_月単位情報_指導日2 = i月単位情報.対象_XX_退院時共同指導加算_摘要_指導日_2回目

            '算定ｶｳﾝﾄ
            '緊急時訪問看護加算 ***
            Me._p13看護系_緊急時訪問看護加算_月単位情報_FK_事業所 = i月単位情報._p緊急時訪問看護加算_FK_事業所(.Intサービス種類)
            '特別管理加算 ***
            Me._p13看護系_特別管理加算_区分 = i月単位情報._p特別管理加算区分(.Intサービス種類)
            Me._p13看護系_特別管理加算_月単位情報_FK_事業所 = i月単位情報._p特別管理加算_FK_事業所(.Intサービス種類)

            ' Terminal-care values are blanked for weekly loads. Nothing on a Date gives
            ' Date.MinValue, so the combined death-date property returns this blank unless a
            ' button date is set.
            Me._p13看護系_ターミナルケア加算_月単位情報_FK_事業所 = ""
            Me._p13看護系_ターミナルケア加算_月単位情報_死亡日 = Nothing
        End With
    End Sub

#Region "共通関数"

    ''' <summary>
    ''' Returns the first row in list order whose reduction value cVal.Isあり_減算区分 accepts, or "" when
    ''' none does. The caller normalises the result with cVal.Toなし_定超_人欠.
    ''' </summary>
    Protected Function f_get減算区分あり(ByVal iサービス種類と事業所で絞込み後のリスト As List(Of c月間DB_データ)) As String
        For Each m As c月間DB_データ In iサービス種類と事業所で絞込み後のリスト
            If cVal.Isあり_減算区分(m.対象_XX_減算指定) Then Return m.対象_XX_減算指定
        Next
        Return ""
    End Function
    ''' <summary>
    ''' Weekly overload with the same first-match rule.
    ''' </summary>
    Protected Function f_get減算区分あり(ByVal iサービス種類と事業所で絞込み後のリスト As List(Of c週間DB_データ)) As String
        For Each m As c週間DB_データ In iサービス種類と事業所で絞込み後のリスト
            If cVal.Isあり_減算区分(m.対象_XX_減算指定) Then Return m.対象_XX_減算指定
        Next
        Return ""
    End Function

    ''' <summary>
    ''' First sibling whose strengthening value cVal.Isあり accepts wins, otherwise cVal._1なし. The
    ''' following helpers use the same first-match-else-default pattern, so siblings [none, X, Y]
    ''' yield X.
    ''' </summary>
    Protected Function f_getサービス提供体制加算あり(ByVal iサービス種類と事業所で絞込み後のリスト As List(Of c月間DB_データ)) As String
        For Each m As c月間DB_データ In iサービス種類と事業所で絞込み後のリスト
            If cVal.Isあり(m.対象_XX_サービス提供体制強化加算) Then Return m.対象_XX_サービス提供体制強化加算
        Next
        Return cVal._1なし
    End Function
    ''' <summary>
    ''' Weekly overload with the same rule and the same default.
    ''' </summary>
    Protected Function f_getサービス提供体制加算あり(ByVal iサービス種類と事業所で絞込み後のリスト As List(Of c週間DB_データ)) As String
        For Each m As c週間DB_データ In iサービス種類と事業所で絞込み後のリスト
            If cVal.Isあり(m.対象_XX_サービス提供体制強化加算) Then Return m.対象_XX_サービス提供体制強化加算
        Next
        Return cVal._1なし
    End Function

    ''' <summary>
    ''' Same pattern for the staff treatment improvement value.
    ''' </summary>
    Protected Function f_get処遇改善加算あり(ByVal iサービス種類と事業所で絞込み後のリスト As List(Of c月間DB_データ)) As String
        For Each m As c月間DB_データ In iサービス種類と事業所で絞込み後のリスト
            If cVal.Isあり(m.対象_XX_介護職員処遇改善加算) Then Return m.対象_XX_介護職員処遇改善加算
        Next
        Return cVal._1なし
    End Function
    Protected Function f_get処遇改善加算あり(ByVal iサービス種類と事業所で絞込み後のリスト As List(Of c週間DB_データ)) As String
        For Each m As c週間DB_データ In iサービス種類と事業所で絞込み後のリスト
            If cVal.Isあり(m.対象_XX_介護職員処遇改善加算) Then Return m.対象_XX_介護職員処遇改善加算
        Next
        Return cVal._1なし
    End Function
    ''' <summary>
    ''' Tests with cVal.Is該当 and defaults to cVal._1非該当 rather than the あり/なし pair.
    ''' </summary>
    Protected Function f_get中山間事業所加算あり(ByVal iサービス種類と事業所で絞込み後のリスト As List(Of c月間DB_データ)) As String
        For Each m As c月間DB_データ In iサービス種類と事業所で絞込み後のリスト
            If cVal.Is該当(m.対象_XX_中山間地域事業所加算) Then Return m.対象_XX_中山間地域事業所加算
        Next
        Return cVal._1非該当
    End Function
    Protected Function f_get中山間事業所加算あり(ByVal iサービス種類と事業所で絞込み後のリスト As List(Of c週間DB_データ)) As String
        For Each m As c週間DB_データ In iサービス種類と事業所で絞込み後のリスト
            If cVal.Is該当(m.対象_XX_中山間地域事業所加算) Then Return m.対象_XX_中山間地域事業所加算
        Next
        Return cVal._1非該当
    End Function
    Protected Function f_get中山間利用者加算あり(ByVal iサービス種類と事業所で絞込み後のリスト As List(Of c月間DB_データ)) As String
        For Each m As c月間DB_データ In iサービス種類と事業所で絞込み後のリスト
            If cVal.Isあり(m.対象_XX_中山間地域利用者加算) Then Return m.対象_XX_中山間地域利用者加算
        Next
        Return cVal._1非該当
    End Function
    Protected Function f_get中山間利用者加算あり(ByVal iサービス種類と事業所で絞込み後のリスト As List(Of c週間DB_データ)) As String
        For Each m As c週間DB_データ In iサービス種類と事業所で絞込み後のリスト
            If cVal.Isあり(m.対象_XX_中山間地域利用者加算) Then Return m.対象_XX_中山間地域利用者加算
        Next
        Return cVal._1非該当
    End Function
    ''' <summary>
    ''' Returns True as soon as any sibling has the same-building reduction. The caller maps the
    ''' result with cVal.To_1なし_or_2あり.
    ''' </summary>
    Protected Function f_is同一居住減算あり(ByVal iサービス種類と事業所で絞込み後のリスト As List(Of c月間DB_データ)) As Boolean
        For Each m As c月間DB_データ In iサービス種類と事業所で絞込み後のリスト
            If m.Is同一建物居住減算 Then Return m.Is同一建物居住減算
        Next
        Return False
    End Function
    Protected Function f_is同一居住減算あり(ByVal iサービス種類と事業所で絞込み後のリスト As List(Of c週間DB_データ)) As Boolean
        For Each m As c週間DB_データ In iサービス種類と事業所で絞込み後のリスト
            If m.Is同一建物居住減算 Then Return m.Is同一建物居住減算
        Next
        Return False
    End Function
    ''' <summary>
    ''' Values above 1 count as set, and the first such value is returned, otherwise 1. Example:
    ''' siblings 1, 3, 2 give 3.
    ''' </summary>
    Protected Function f_get市町村独自加算あり(ByVal iサービス種類と事業所で絞込み後のリスト As List(Of c月間DB_データ)) As Integer
        For Each m As c月間DB_データ In iサービス種類と事業所で絞込み後のリスト
            If 1 < m.対象_7X_小規模多機能_市町村独自加算 Then Return m.対象_7X_小規模多機能_市町村独自加算
        Next
        Return 1
    End Function

    Protected Function f_get市町村独自加算あり(ByVal iサービス種類と事業所で絞込み後のリスト As List(Of c週間DB_データ)) As Integer
        For Each m As c週間DB_データ In iサービス種類と事業所で絞込み後のリスト

            If 1 < m.対象_7X_小規模多機能_市町村独自加算 Then Return m.対象_7X_小規模多機能_市町村独自加算
        Next
        Return 1
    End Function

    ''' <summary>
    ''' Filters rows by this instance's service type and office, so dbサービス種類 and dbFK_サービス事業所 must
    ''' be assigned before it is called.
    ''' </summary>
    Protected Function f_get指定サービス種類と事業所の検索_リスト(ByVal i既存の月間スケジュール_リスト As List(Of c月間DB_データ) _
                                                         , ByVal is初期加算や減算データは無視する As Boolean) As List(Of c月間DB_データ)
        Dim みんなのスケジュールリスト As List(Of c月間DB_データ)
        みんなのスケジュールリスト = c月間DB_データ.f_do指定サービス種類と事業所による月間スケジュール_リスト作成(i既存の月間スケジュール_リスト _
                                                                        , _pサービス種類 _
                                                                        , Me.dbFK_サービス事業所 _
                                                                        , is初期加算や減算データは無視する _
                                                                        , "" _
                                                                        )
        Return みんなのスケジュールリスト
    End Function
    ''' <summary>
    ''' Weekly overload that uses the weekly row filter with the same type and office.
    ''' </summary>
    Protected Function f_get指定サービス種類と事業所の検索_リスト(ByVal i既存の週間スケジュール_リスト As List(Of c週間DB_データ) _
                                                     , ByVal is初期加算や減算データは無視する As Boolean) As List(Of c週間DB_データ)
        Dim みんなのスケジュールリスト As List(Of c週間DB_データ)
        みんなのスケジュールリスト = c週間DB_データ.f_do指定サービス種類と事業所による週間スケジュール_リスト作成(i既存の週間スケジュール_リスト _
                                                                        , _pサービス種類 _
                                                                        , Me.dbFK_サービス事業所 _
                                                                        , is初期加算や減算データは無視する _
                                                                        , "" _
                                                                        )
        Return みんなのスケジュールリスト
    End Function
#End Region
    '--------------------------------------------------------------------------------

    Public Sub s_setサービスコードとサービス名称()
        ' Passes this instance to the master lookup, which fills dbMサービスコード and dbMサービス名称 from its
        ' current fields; the propagation method reads both right after the same call. Call it
        ' after a setter has cleared and reloaded the fields.
        c介護保険_マスター情報取得.s_Get介護保険情報_コードと名称(Me)
    End Sub
    '--------------------------------------------------------------------------------



    '--------------------------------------------------------------------------------
    Public Overridable Sub s_Set介護保険情報To月間スケジュール等(ByVal io月間スケジュール As c月間DB_データ)
        With io月間スケジュール
            .対象_サービス種類 = c請求_基本.Getサービス種類名称(Me._intサービス種類, en.Getサービス種類名称_オプション.番号つき)
            .FK_サービス事業所 = Me.dbFK_サービス事業所
            .対象_サービスコード = Me.dbMサービスコード
            .対象_サービスコード名称 = Me.dbMサービス名称


            .サービス開始日時 = Me.dbサービス開始日時
            .サービス終了日時 = Me.dbサービス終了日時
            .FK_サービス事業所 = Me.dbFK_サービス事業所

            .対象_XX_日割開始日 = Me.dbM日割_開始日付
            .対象_XX_日割終了日 = Me.dbM日割_終了日付
            .対象_XX_サービス提供体制強化加算 = Me.dbサービス提供体制加算
            .対象_XX_介護職員処遇改善加算 = Me.db処遇改善加算
            .対象_XX_中山間地域事業所加算 = Me.db中山間事業所加算
            .対象_XX_中山間地域利用者加算 = Me.db中山間利用者加算
            ' The stored text is converted back to an Integer for the row.
            .対象_7X_小規模多機能_市町村独自加算 = fc.ToInt(Me.db市町村独自加算, False)
            ' This may be the row's own 7X date, if the monthly setter fell back to it.
            .対象_7X_死亡日 = Me._p13看護系_ターミナルケア加算_月単位情報_死亡日

        End With
    End Sub
    '--------------------------------------------------------------------------------


    Public Overridable Sub s_Set介護保険情報To週間スケジュール等(ByVal io週間スケジュール As c週間DB_データ)
        With io週間スケジュール
            .対象_サービス種類 = c請求_基本.Getサービス種類名称(Me._intサービス種類, en.Getサービス種類名称_オプション.番号つき)
            .FK_サービス事業所 = Me.dbFK_サービス事業所
            .対象_サービスコード = Me.dbMサービスコード
            .対象_サービスコード名称 = Me.dbMサービス名称
            .サービス開始日時 = Me.dbサービス開始日時
            .サービス終了日時 = Me.dbサービス終了日時
            .FK_サービス事業所 = Me.dbFK_サービス事業所
            .対象_XX_サービス提供体制強化加算 = Me.dbサービス提供体制加算
            .対象_XX_介護職員処遇改善加算 = Me.db処遇改善加算
            .対象_XX_中山間地域事業所加算 = Me.db中山間事業所加算
            .対象_XX_中山間地域利用者加算 = Me.db中山間利用者加算
            .対象_7X_小規模多機能_市町村独自加算 = fc.ToInt(Me.db市町村独自加算, False)

        End With
    End Sub
    '--------------------------------------------------------------------------------

    Public Overridable Sub s_Set医療系_介護保険情報To月単位情報(ByVal io月単位情報 As c請求_月単位情報)
        With io月単位情報
            If en.サービス種類.複合型サービス = Me._pサービス種類 Then
            End If

            ' Only the two discharge joint-guidance entries are written back here; the other
            ' nursing values stay on this instance.
            .対象_XX_退院時共同指導加算_FK_事業所_1回目 = Me._p13看護系_退院時共同指導加算_月単位情報_FK_事業所1
            .対象_XX_退院時共同指導加算_サービス種類_1回目 = Me._p13看護系_退院時共同指導加算_月単位情報_サービス種類1
            .対象_XX_退院時共同指導加算_摘要_指導日_1回目 = Me._p13看護系_退院時共同指導加算_月単位情報_指導日1

            .対象_XX_退院時共同指導加算_FK_事業所_2回目 = Me._p13看護系_退院時共同指導加算_月単位情報_FK_事業所2
            .対象_XX_退院時共同指導加算_サービス種類_2回目 = Me._p13看護系_退院時共同指導加算_月単位情報_サービス種類2
            .対象_XX_退院時共同指導加算_摘要_指導日_2回目 = Me._p13看護系_退院時共同指導加算_月単位情報_指導日2

        End With
    End Sub

    '
    '   処理：月スケジュールの吹き出しClose ★月間１行目処理 
    '--------------------------------------------------------------------------------
    Public Overridable Sub s_create請求_基本_サービスコード_名称取得_直前の介護保険情報(ByRef ioスケジュールの介護保険情報 As c介護保険_00基本 _
                                            , ByVal i請求_基本 As c請求_基本 _
                                            , ByVal i要介護度List() As String _
                                            , ByVal i月単位情報 As c請求_月単位情報 _
                                            , ByVal i日割List() As String _
                                            )
        ' Reloads the target from the billing-base schedule, then overrides its reductions and
        ' prorate range with this instance's values, so edits held here survive the reload. The
        ' copies must come after the setter, because the setter overwrites the prorate range.
        With ioスケジュールの介護保険情報
            .s_set請求_基本To介護保険情報(i要介護度List, i請求_基本, i月単位情報, i日割List)
            .dbM減算区分 = Me.dbM減算区分
            .dbM同一居住減算 = Me.dbM同一居住減算


            .dbM日割_開始日付 = Me.dbM日割_開始日付
            .dbM日割_終了日付 = Me.dbM日割_終了日付
        End With
    End Sub


    '--------------------------------------------------------------------------------
    Public Overridable Sub s_create月間_サービスコード_名称取得_直前の介護保険情報(ByRef ioスケジュールの介護保険情報 As c介護保険_00基本 _
                                                    , ByVal i既存のスケジュール As c月間DB_データ _
                                                    , ByVal i要介護度List() As String _
                                                    , ByVal i月単位情報 As c請求_月単位情報 _
                                                    , ByVal i日割List() As String _
                                                    )
        ' The empty list makes the setter take additions from the office cache and decide the
        ' balloon default from the row alone. The reductions are then replaced with this
        ' instance's values.
        Dim i既存の月間スケジュール_リスト As New List(Of c月間DB_データ)
        With ioスケジュールの介護保険情報
            .s_set月間スケジュール等To介護保険情報(i既存のスケジュール.FK_利用者 _
                            , False _
                            , i要介護度List _
                            , i既存の月間スケジュール_リスト _
                            , i既存のスケジュール _
                            , i月単位情報 _
                            , i日割List _
                           )
            .dbM減算区分 = Me.dbM減算区分
            .dbM同一居住減算 = Me.dbM同一居住減算


            .dbM日割_開始日付 = Me.dbM日割_開始日付
            .dbM日割_終了日付 = Me.dbM日割_終了日付
        End With
    End Sub
    '--------------------------------------------------------------------------------
    Public Overridable Sub s_create週間_サービスコード_名称取得_直前の介護保険情報(ByRef ioスケジュールの介護保険情報 As c介護保険_00基本 _
                                                    , ByVal i既存のスケジュール As c週間DB_データ _
                                                    , ByVal i要介護度List() As String _
                                                    , ByVal i月単位情報 As c請求_月単位情報 _
                                                    )
        ' Same reload for weekly rows. Only the reductions are copied back, since the weekly
        ' setter zeroes the prorate range.
        Dim i既存の週間スケジュール_リスト As New List(Of c週間DB_データ)
        With ioスケジュールの介護保険情報
            .s_set週間スケジュール等To介護保険情報(i既存のスケジュール.FK_利用者 _
                            , False _
                            , i要介護度List _
                            , i既存の週間スケジュール_リスト _
                            , i既存のスケジュール _
                            , i月単位情報 _
                           )
            .dbM減算区分 = Me.dbM減算区分
            .dbM同一居住減算 = Me.dbM同一居住減算
        End With
    End Sub
    ''' <summary>
    ''' After the balloon closes, pushes this instance's results to every monthly and weekly row of
    ''' the same type and office; passing False includes initial-addition and reduction rows. For
    ''' each row it builds a fresh instance from the source, looks up the code and name, and copies
    ''' the additions. Monthly rows also take the new prorate range when their range matched the old
    ''' one.
    ''' </summary>
    Public Overridable Sub s_do吹き出しClose後に他の月間と週間全スケジュールにも反映(ByVal i元となるスケジュール As c請求_基本 _
                                                    , ByVal io週間スケジュール_リスト As List(Of c週間DB_データ) _
                                                    , ByVal io月間スケジュール_リスト As List(Of c月間DB_データ) _
                                                    , ByVal i要介護度List() As String _
                                                    , ByVal i月単位情報 As c請求_月単位情報 _
                                                    , ByVal i日割List() As String _
                                                    )
        '
        Dim 対象スケジュールリスト As List(Of c月間DB_データ) = c月間DB_データ.f_do指定サービス種類と事業所による月間スケジュール_リスト作成(io月間スケジュール_リスト _
                                                                                                        , Me._intサービス種類 _
                                                                                                        , Me.dbFK_サービス事業所 _
                                                                                                        , False _
                                                                                                        , "" _
                                                                                                        )
        For Each io月間スケジュール As c月間DB_データ In 対象スケジュールリスト
            With io月間スケジュール
                ' A new instance is built for each row from the same source, and its code, name
                ' and error are cleared so the master lookup starts empty.
                Dim i元の介護保険情報 As c介護保険_00基本 = Me.f_Getサービス種類別介護情報インスタンス_スケジュールデータから(i元となるスケジュール)
                With i元の介護保険情報
                    ._pエラーメッセージ = ""
                    .dbMサービスコード = ""
                    .dbMサービス名称 = ""
                End With
                ' For 7X initial-addition or standalone reduction sources the row keeps its code
                ' and name, but the additions below are still copied.
                If i元となるスケジュール.Is地域密着型_7X_初期加算行 OrElse i元となるスケジュール.Is地域密着型_7X_減算独立行 Then
                Else
                    c介護保険_マスター情報取得.s_Get介護保険情報_コードと名称(i元の介護保険情報)
                    .対象_サービスコード = i元の介護保険情報.dbMサービスコード
                    .対象_サービスコード名称 = i元の介護保険情報.dbMサービス名称
                End If
                .対象_XX_中山間地域事業所加算 = i元の介護保険情報.db中山間事業所加算
                .対象_XX_中山間地域利用者加算 = i元の介護保険情報.db中山間利用者加算
                .対象_XX_サービス提供体制強化加算 = i元の介護保険情報.dbサービス提供体制加算
                .対象_XX_介護職員処遇改善加算 = i元の介護保険情報.db処遇改善加算
                ' Only prorated rows that carried exactly the pre-balloon range are candidates;
                ' rows with any other range keep theirs.
                If 0 < .対象_XX_日割開始日 AndAlso Me._p吹き出し表示前の日割_開始日付 = .対象_XX_日割開始日 AndAlso Me._p吹き出し表示前の日割_終了日付 = .対象_XX_日割終了日 Then
                    ' Overlap test between the new and old ranges: the new start is inside the old
                    ' range, the new end is inside it, or the old start is inside the new range.
                    ' Example: old 5 to 20 and new 10 to 25 passes on the first test. Old 5 to 20
                    ' and new 21 to 28 fails all three, so that row keeps 5 to 20.
                    If (Me._p吹き出し表示前の日割_開始日付 <= Me.dbM日割_開始日付 AndAlso Me.dbM日割_開始日付 <= Me._p吹き出し表示前の日割_終了日付) _
                        OrElse (Me._p吹き出し表示前の日割_開始日付 <= Me.dbM日割_終了日付 AndAlso Me.dbM日割_終了日付 <= Me._p吹き出し表示前の日割_終了日付) _
                        OrElse (Me.dbM日割_開始日付 <= Me._p吹き出し表示前の日割_開始日付 AndAlso Me._p吹き出し表示前の日割_開始日付 <= Me.dbM日割_終了日付) Then
                        .対象_XX_日割開始日 = Me.dbM日割_開始日付
                        .対象_XX_日割終了日 = Me.dbM日割_終了日付
                    End If
                End If
            End With
        Next

        Dim 対象週間スケジュールリスト As List(Of c週間DB_データ) = c週間DB_データ.f_do指定サービス種類と事業所による週間スケジュール_リスト作成(io週間スケジュール_リスト _
                                                                                                        , Me._intサービス種類 _
                                                                                                        , Me.dbFK_サービス事業所 _
                                                                                                        , False _
                                                                                                        , "" _
                                                                                                        )
        ' Weekly rows take code, name and additions only, since they carry no prorate range.
        For Each io週間スケジュール As c週間DB_データ In 対象週間スケジュールリスト
            With io週間スケジュール
                Dim i元の介護保険情報 As c介護保険_00基本 = Me.f_Getサービス種類別介護情報インスタンス_スケジュールデータから(i元となるスケジュール)
                With i元の介護保険情報
                    ._pエラーメッセージ = ""
                    .dbMサービスコード = ""
                    .dbMサービス名称 = ""
                End With
                If i元となるスケジュール.Is地域密着型_7X_初期加算行 OrElse i元となるスケジュール.Is地域密着型_7X_減算独立行 Then
                Else
                    c介護保険_マスター情報取得.s_Get介護保険情報_コードと名称(i元の介護保険情報)
                    .対象_サービスコード = i元の介護保険情報.dbMサービスコード
                    .対象_サービスコード名称 = i元の介護保険情報.dbMサービス名称
                End If

                .対象_XX_中山間地域事業所加算 = i元の介護保険情報.db中山間事業所加算
                .対象_XX_中山間地域利用者加算 = i元の介護保険情報.db中山間利用者加算
                .対象_XX_サービス提供体制強化加算 = i元の介護保険情報.dbサービス提供体制加算
                .対象_XX_介護職員処遇改善加算 = i元の介護保険情報.db処遇改善加算
            End With
        Next

    End Sub

End Class
