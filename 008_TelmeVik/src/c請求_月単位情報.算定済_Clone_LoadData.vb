' Per-month billing record members cover several jobs: per-service-type lookups for addition flags
' and unit limits, proration-aware reduction flags for service type 77, main-key checks and
' target-month conversion, copying plan limits into a results record, cloning, and loading from a
' data reader. LoadData_Ado fills every public field found by reflection, then sets the main key,
' month and state from plan or result columns, and then derives Is自社 and discharge dates from
' cached user information. Clone and LoadData_Ado share mPublicFieldList, which is filled from
' mClassPool the first time either runs while it is empty. s_Set旧バージョンの医療訪問看護減算の日割情報 moves a
' whole-month reduction flag into the prorated slots.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System.Reflection

Partial Public Class c請求_月単位情報

    ''' <summary>
    ''' Service types 13, 63, 76 and 77 each map to their own special-management classification
    ''' field; any other type returns an empty string, the same result as an unset field.
    ''' </summary>
    Public ReadOnly Property _p特別管理加算区分(ByVal iサービス種類 As Integer) As String
        Get
            If 13 = iサービス種類 Then
                Return 対象_13_特別管理加算区分
            End If
            If 63 = iサービス種類 Then
                Return 対象_63_特別管理加算区分
            End If
            If 76 = iサービス種類 Then
                Return 対象_76_特別管理加算区分
            End If
            If 77 = iサービス種類 Then
                Return 対象_77_特別管理加算区分
            End If
            Return ""
        End Get
    End Property

    ''' <summary>
    ''' Unlike the special-management lookup, type 63 is not mapped here, so it returns an empty
    ''' string along with every other unlisted type.
    ''' </summary>
    Public ReadOnly Property _pターミナルケア加算_FK_事業所(ByVal iサービス種類 As Integer) As String
        Get
            If 13 = iサービス種類 Then
                Return 対象_13_ターミナル
            End If
            If 76 = iサービス種類 Then
                Return 対象_76_ターミナル
            End If
            If 77 = iサービス種類 Then
                Return 対象_77_ターミナル
            End If

            Return ""
        End Get
    End Property

    ''' <summary>
    ''' Plain auto-properties with no logic, one per service type and addition kind; a new instance
    ''' starts with all of them False.
    ''' </summary>
    Public Property _13_Is緊急時訪問算定済() As Boolean '緊急時訪問看護加算
    Public Property _63_Is緊急時訪問算定済() As Boolean
    Public Property _13_Is特別管理算定済() As Boolean '特別管理加算
    Public Property _63_Is特別管理算定済() As Boolean
    Public Property _13_Isターミナル算定済() As Boolean 'ターミナル

    Public Property _63_Isターミナル算定済() As Boolean

    Public Property _13_Is退院時共同算定済() As Boolean

    Public Property _63_Is退院時共同算定済() As Boolean


    Public Property _76_Is緊急時訪問算定済() As Boolean
    Public Property _77_Is緊急時訪問算定済() As Boolean
    Public Property _76_Is特別管理算定済() As Boolean
    Public Property _77_Is特別管理算定済() As Boolean
    Public Property _76_Isターミナル算定済() As Boolean
    Public Property _77_Isターミナル算定済() As Boolean
    Public Property _76_Is退院時共同算定済() As Boolean
    Public Property _77_Is退院時共同算定済() As Boolean


    '医療訪問看護減算
    Public Property _p日割も考慮_医療訪問看護減算(ByVal i日割_開始日付 As Integer, ByVal i日割_終了日付 As Integer) As String
        Get
            ' A start date of 0 selects the whole-month flag; any other value must match one of
            ' the three prorated periods exactly on both start and end.
            If 0 = i日割_開始日付 Then
                Return 対象_77_医療訪問看護減算
            End If

            If 対象_77_給付単位_日割1_開始日 = i日割_開始日付 AndAlso 対象_77_給付単位_日割1_終了日 = i日割_終了日付 Then
                Return 対象_77_医療訪問看護減算_日割1
            End If
            If 対象_77_給付単位_日割2_開始日 = i日割_開始日付 AndAlso 対象_77_給付単位_日割2_終了日 = i日割_終了日付 Then
                Return 対象_77_医療訪問看護減算_日割2
            End If
            If 対象_77_給付単位_日割3_開始日 = i日割_開始日付 AndAlso 対象_77_給付単位_日割3_終了日 = i日割_終了日付 Then
                Return 対象_77_医療訪問看護減算_日割3
            End If

            ' When prorated period 1 has neither start nor end, the month has no proration, so an
            ' unmatched period reads as none.
            If mAdo.isNullInt(対象_77_給付単位_日割1_開始日) AndAlso mAdo.isNullInt(対象_77_給付単位_日割1_終了日) Then
                Return cVal._1なし()
            End If

            ' An unmatched period only prints a debug line and still falls through to the none
            ' value, so callers never get an error for an unknown period.
            Debug.Print("<Get>日割期間が月単位の日割期間と不一致？ 新規の期間の時はあり得るかも？ In(" & i日割_開始日付 & " - " & i日割_終了日付 & ") ： 月単位(" & _
                      対象_77_給付単位_日割1_開始日 & " - " & 対象_77_給付単位_日割1_終了日 & ", " & _
                      対象_77_給付単位_日割2_開始日 & " - " & 対象_77_給付単位_日割2_終了日 & ", " & _
                      対象_77_給付単位_日割3_開始日 & " - " & 対象_77_給付単位_日割3_終了日 & _
                      ")")

            '新規入力中の列に対して置換するので、生値(cVal._2あり()等)では返してはいけない！！！
            Return cVal._1なし()

        End Get
        Set(ByVal Value As String)
            ' Writing the whole-month flag clears all three prorated flags, so only one
            ' representation holds a value at a time.
            If 0 = i日割_開始日付 Then
                対象_77_医療訪問看護減算 = Value
                対象_77_医療訪問看護減算_日割1 = ""
                対象_77_医療訪問看護減算_日割2 = ""
                対象_77_医療訪問看護減算_日割3 = ""
                Return
            End If

            ' 101, 102 and 103 pick slots 1 to 3 directly instead of matching dates; each prorated
            ' write blanks the whole-month flag.
            If 101 = i日割_開始日付 Then
                対象_77_医療訪問看護減算_日割1 = Value
                対象_77_医療訪問看護減算 = ""
            ElseIf 102 = i日割_開始日付 Then
                対象_77_医療訪問看護減算_日割2 = Value
                対象_77_医療訪問看護減算 = ""
            ElseIf 103 = i日割_開始日付 Then
                対象_77_医療訪問看護減算_日割3 = Value
                対象_77_医療訪問看護減算 = ""
            Else
                ' Only the flag is stored; the period start and end fields themselves are never
                ' changed by this setter.
                If 対象_77_給付単位_日割1_開始日 = i日割_開始日付 AndAlso 対象_77_給付単位_日割1_終了日 = i日割_終了日付 Then
                    対象_77_医療訪問看護減算_日割1 = Value
                    対象_77_医療訪問看護減算 = ""
                ElseIf 対象_77_給付単位_日割2_開始日 = i日割_開始日付 AndAlso 対象_77_給付単位_日割2_終了日 = i日割_終了日付 Then
                    対象_77_医療訪問看護減算_日割2 = Value
                    対象_77_医療訪問看護減算 = ""
                ElseIf 対象_77_給付単位_日割3_開始日 = i日割_開始日付 AndAlso 対象_77_給付単位_日割3_終了日 = i日割_終了日付 Then
                    対象_77_医療訪問看護減算_日割3 = Value
                    対象_77_医療訪問看護減算 = ""
                Else

                    ' With no exact match, the value goes into the first slot whose period start
                    ' reads as 0 through Null2Int. Example: input 5 to 20, period 1 starting on 1,
                    ' period 2 empty, so the value goes to slot 2.
                    Dim is日割1なし As Boolean
                    Dim is日割2なし As Boolean
                    Dim is日割3なし As Boolean

                    is日割1なし = 0 = mAdo.Null2Int(対象_77_給付単位_日割1_開始日)
                    is日割2なし = 0 = mAdo.Null2Int(対象_77_給付単位_日割2_開始日)
                    is日割3なし = 0 = mAdo.Null2Int(対象_77_給付単位_日割3_開始日)

                    If is日割1なし Then
                        対象_77_医療訪問看護減算_日割1 = Value
                        対象_77_医療訪問看護減算 = ""
                    ElseIf is日割2なし Then
                        対象_77_医療訪問看護減算_日割2 = Value
                        対象_77_医療訪問看護減算 = ""
                    ElseIf is日割3なし Then
                        対象_77_医療訪問看護減算_日割3 = Value
                        対象_77_医療訪問看護減算 = ""
                    Else
                        ' When all three periods are in use and none matches, the value is dropped
                        ' after the debug print.
                        Debug.Print("<Set>日割期間が月単位の日割期間と不一致？ 新規の期間の時はあり得るかも？ In(" & i日割_開始日付 & " - " & i日割_終了日付 & ") ： 月単位(" & _
                                    対象_77_給付単位_日割1_開始日 & " - " & 対象_77_給付単位_日割1_終了日 & ", " & _
                                    対象_77_給付単位_日割2_開始日 & " - " & 対象_77_給付単位_日割2_終了日 & ", " & _
                                    対象_77_給付単位_日割3_開始日 & " - " & 対象_77_給付単位_日割3_終了日 & _
                                    ")")
                    End If
                End If
            End If

        End Set
    End Property

    Public Property Is自社() As Boolean
        Get
            Return mIs自社
        End Get
        Set(ByVal Value As Boolean)
            mIs自社 = Value
        End Set
    End Property

    ''' <summary>
    ''' Holds either the plan main key or the results main key, depending on which columns
    ''' LoadData_Ado read.
    ''' </summary>
    Public Property PK_XXメイン() As String '実績_メインフィールドとプランメインフィールド統合するには、これで対応するしかない
        Get
            Return mPK_XXメイン
        End Get
        Set(ByVal Value As String)
            mPK_XXメイン = Value
        End Set
    End Property
    ''' <summary>
    ''' Splits on underscores and needs exactly three parts: the first starting with "KY", the
    ''' second numeric and at least 200001, the third numeric. "KY_200001_7" passes, "KY_199912_1"
    ''' fails on the second part, and an empty key fails the part count.
    ''' </summary>
    Public Function IsPK_XXメインキーOK() As Boolean
        Dim keyParts() As String

        'ボスキー=KY_200605_002
        keyParts = Split(PK_XXメイン, "_")

        If keyParts.Length <> 3 Then
            Return False
        End If
        If "KY" <> Mid(keyParts(0), 1, 2) Then
            Return False
        End If
        If Not fc.s文字関係.Is数値(keyParts(1), True, True) OrElse 200001 > fc.ToInt(keyParts(1), False) Then
            Return False
        End If
        If Not fc.s文字関係.Is数値(keyParts(2), True, True) Then
            Return False
        End If

        Return True
    End Function
    Public Property XX_対象年月() As Integer
        Get
            Return mXX_対象年月
        End Get
        Set(ByVal Value As Integer)
            mXX_対象年月 = Value
        End Set
    End Property
    ''' <summary>
    ''' yyyymm becomes the first day of that month: 200605 gives CInt(2006.05) = 2006 and 200605 Mod
    ''' 100 = 5, so 2006-05-01. Zero or negative gives Date.MinValue.
    ''' </summary>
    Public ReadOnly Property XX_対象年月_Date() As Date
        Get

            If 0 < XX_対象年月 Then
                Return DateSerial(CInt(XX_対象年月 / 100), XX_対象年月 Mod 100, 1)
            Else
                Return Date.MinValue
            End If
        End Get
    End Property
    Public Property XX_状態() As String
        Get
            Return mXX_状態
        End Get
        Set(ByVal Value As String)
            mXX_状態 = Value
        End Set
    End Property
    Public Property 印刷ソート用_氏名カナ() As String
        Get
            Return m印刷ソート用_氏名カナ
        End Get
        Set(ByVal Value As String)
            m印刷ソート用_氏名カナ = Value
        End Set
    End Property
    Public Property 印刷ソート用_被保険者番号() As String
        Get
            Return m印刷ソート用_被保険者番号
        End Get
        Set(ByVal Value As String)
            m印刷ソート用_被保険者番号 = Value
        End Set
    End Property
    ''' <summary>
    ''' Shared, so setting the sort order changes it for every instance at once.
    ''' </summary>
    Public Shared Property 印刷ソート順() As en.印刷_ソート順
        Get
            Return m印刷ソート順
        End Get
        Set(ByVal Value As en.印刷_ソート順)
            m印刷ソート順 = Value
        End Set
    End Property
    ''' <summary>
    ''' Also shared across all instances, like the sort order above.
    ''' </summary>
    Public Shared Property 印刷ソート支援事業所ごと As Boolean
    Public Property 印刷ソート用_支援事業所番号 As String
    Public Property 印刷ソート用_支援事業所名カナ As String

    Public Property 印刷ソート用_ケアマネ名 As String

    ''' <summary>
    ''' Types with their own limit field map to it; 27, 28, 31, 34, 38, 39 and 99 have no limit and
    ''' read as Integer.MinValue.
    ''' </summary>
    Public Property サービス種類別_制限給付値(ByVal iサービス種類 As Integer) As Integer
        Get
            Select Case iサービス種類
                Case 11
                    Return 種類_11_制限給付単位数
                Case 12
                    Return 種類_12_制限給付単位数
                Case 13
                    Return 種類_13_制限給付単位数
                Case 14
                    Return 種類_14_制限給付単位数
                Case 15
                    Return 種類_15_制限給付単位数
                Case 16
                    Return 種類_16_制限給付単位数
                Case 17
                    Return 種類_17_制限給付単位数
                Case 21
                    Return 種類_21_制限給付単位数
                Case 22
                    Return 種類_22_制限給付単位数
                Case 23
                    Return 種類_23_制限給付単位数
                Case 24
                    Return 種類_24_制限給付単位数
                Case 25
                    Return 種類_25_制限給付単位数
                Case 26
                    Return 種類_26_制限給付単位数
                Case 31, 34
                    Return Integer.MinValue
                Case 61
                    Return 種類_61_制限給付単位数
                Case 62
                    Return 種類_62_制限給付単位数
                Case 63
                    Return 種類_63_制限給付単位数
                Case 64
                    Return 種類_64_制限給付単位数
                Case 65
                    Return 種類_65_制限給付単位数
                Case 66
                    Return 種類_66_制限給付単位数
                Case 67
                    Return 種類_67_制限給付単位数
                Case 71
                    Return 種類_71_制限給付単位数
                Case 72
                    Return 種類_72_制限給付単位数
                Case 73
                    Return 種類_73_制限給付単位数
                Case 74
                    Return 種類_74_制限給付単位数
                Case 75
                    Return 種類_75_制限給付単位数
                Case 76
                    Return 種類_76_制限給付単位数
                Case 77
                    Return 種類_77_制限給付単位数
                Case 27, 28, 38
                    Return Integer.MinValue
                Case 39
                    Return Integer.MinValue
                Case 99
                    Return Integer.MinValue
                Case Else
                    ' If _Assert returns, the getter reaches End Get without a Return and yields
                    ' 0, the Integer default.
                    fc._Assert(False, "サービス種類が不正 - " & iサービス種類)
            End Select
        End Get
        Set(ByVal Value As Integer)
            ' The setter mirrors the getter, but the no-limit types are accepted and ignored
            ' without storing anything.
            Select Case iサービス種類
                Case 11
                    種類_11_制限給付単位数 = Value
                Case 12
                    種類_12_制限給付単位数 = Value
                Case 13
                    種類_13_制限給付単位数 = Value
                Case 14
                    種類_14_制限給付単位数 = Value
                Case 15
                    種類_15_制限給付単位数 = Value
                Case 16
                    種類_16_制限給付単位数 = Value
                Case 17
                    種類_17_制限給付単位数 = Value
                Case 21
                    種類_21_制限給付単位数 = Value
                Case 22
                    種類_22_制限給付単位数 = Value
                Case 23
                    種類_23_制限給付単位数 = Value
                Case 24
                    種類_24_制限給付単位数 = Value
                Case 25
                    種類_25_制限給付単位数 = Value
                Case 26
                    種類_26_制限給付単位数 = Value
                Case 31, 34
                Case 61
                    種類_61_制限給付単位数 = Value
                Case 62
                    種類_62_制限給付単位数 = Value
                Case 63
                    種類_63_制限給付単位数 = Value
                Case 64
                    種類_64_制限給付単位数 = Value
                Case 65
                    種類_65_制限給付単位数 = Value
                Case 66
                    種類_66_制限給付単位数 = Value
                Case 67
                    種類_67_制限給付単位数 = Value
                Case 71
                    種類_71_制限給付単位数 = Value
                Case 72
                    種類_72_制限給付単位数 = Value
                Case 73
                    種類_73_制限給付単位数 = Value
                Case 74
                    種類_74_制限給付単位数 = Value
                Case 75
                    種類_75_制限給付単位数 = Value
                Case 76
                    種類_76_制限給付単位数 = Value
                Case 77
                    種類_77_制限給付単位数 = Value
                Case 27, 28
                Case 38, 39
                Case 99
                Case Else
                    fc._Assert(False, "サービス種類が不正 - " & iサービス種類)
            End Select
        End Set
    End Property

    Public Property Is新規スケジュール() As Boolean
        Get
            Return mIs新規スケジュール
        End Get
        Set(ByVal Value As Boolean)
            mIs新規スケジュール = Value
        End Set
    End Property


    ''' <summary>
    ''' Carries the three private-pay priority office numbers and every per-type limit field from a
    ''' plan main record into this record. Types with no limit field have nothing to copy.
    ''' </summary>
    Public Sub Setプランメインから実績メインの情報引継ぎ(ByVal planMain As c請求_月単位情報)
        With Me

            '実績サービス用に余計な処理とは思うが、とりあえず作っておく
            .自費_第一優先_指定事業所番号 = planMain.自費_第一優先_指定事業所番号
            .自費_第二優先_指定事業所番号 = planMain.自費_第二優先_指定事業所番号
            .自費_第三優先_指定事業所番号 = planMain.自費_第三優先_指定事業所番号


            .種類_11_制限給付単位数 = planMain.種類_11_制限給付単位数
            .種類_12_制限給付単位数 = planMain.種類_12_制限給付単位数
            .種類_13_制限給付単位数 = planMain.種類_13_制限給付単位数
            .種類_14_制限給付単位数 = planMain.種類_14_制限給付単位数
            .種類_15_制限給付単位数 = planMain.種類_15_制限給付単位数
            .種類_16_制限給付単位数 = planMain.種類_16_制限給付単位数
            .種類_17_制限給付単位数 = planMain.種類_17_制限給付単位数

            .種類_21_制限給付単位数 = planMain.種類_21_制限給付単位数
            .種類_22_制限給付単位数 = planMain.種類_22_制限給付単位数
            .種類_23_制限給付単位数 = planMain.種類_23_制限給付単位数
            .種類_24_制限給付単位数 = planMain.種類_24_制限給付単位数
            .種類_25_制限給付単位数 = planMain.種類_25_制限給付単位数
            .種類_26_制限給付単位数 = planMain.種類_26_制限給付単位数

            .種類_61_制限給付単位数 = planMain.種類_61_制限給付単位数
            .種類_62_制限給付単位数 = planMain.種類_62_制限給付単位数
            .種類_63_制限給付単位数 = planMain.種類_63_制限給付単位数
            .種類_64_制限給付単位数 = planMain.種類_64_制限給付単位数
            .種類_65_制限給付単位数 = planMain.種類_65_制限給付単位数
            .種類_66_制限給付単位数 = planMain.種類_66_制限給付単位数
            .種類_67_制限給付単位数 = planMain.種類_67_制限給付単位数

            .種類_71_制限給付単位数 = planMain.種類_71_制限給付単位数
            .種類_72_制限給付単位数 = planMain.種類_72_制限給付単位数
            .種類_73_制限給付単位数 = planMain.種類_73_制限給付単位数
            .種類_74_制限給付単位数 = planMain.種類_74_制限給付単位数
            .種類_75_制限給付単位数 = planMain.種類_75_制限給付単位数
            .種類_76_制限給付単位数 = planMain.種類_76_制限給付単位数
            .種類_77_制限給付単位数 = planMain.種類_77_制限給付単位数
        End With
    End Sub

    ''' <summary>
    ''' Copies each field in mPublicFieldList by reflection, then gives the copy its own identity.
    ''' The parameter is ByRef but never reassigned.
    ''' </summary>
    Public Sub Clone(ByRef fromスケジュール As c請求_月単位情報)
        Dim g As Guid
        Dim gStr As String
        Dim typ As Type

        '****************************************
        '*MainField以外を新規スケジュールにコピー
        '****************************************
        typ = Me.GetType()

        ' UBound below 0 means the list is still empty, so the reflected field list is fetched
        ' once and reused afterwards.
        If UBound(mPublicFieldList) < 0 Then
            mPublicFieldList = mClassPool.GetClassPool(typ)
        End If

        Dim f2 As FieldInfo


        ' Values are copied field by field with GetValue and SetValue, so reference-type fields
        ' end up pointing at the same objects as the source.
        For Each f2 In mPublicFieldList
            With f2
                .SetValue(Me, .GetValue(fromスケジュール))
            End With
        Next

        ' The fresh GUID update key is set after the field loop, so no copied value can overwrite
        ' it. The property-backed main key, month and state are copied explicitly.
        With Me
            g = System.Guid.NewGuid()
            gStr = g.ToString()

            .更新キー = gStr
            .PK_XXメイン = fromスケジュール.PK_XXメイン
            .XX_対象年月 = fromスケジュール.XX_対象年月
            .XX_状態 = fromスケジュール.XX_状態

            ' Marks the copy as a new schedule rather than a loaded one.
            .Is新規スケジュール = True
        End With
    End Sub

    ''' <summary>
    ''' The order of steps matters: the later cache lookups read FK_利用者 and XX_対象年月, which must
    ''' already have been loaded above.
    ''' </summary>
    Public Sub LoadData_Ado(ByVal adoObj As cAdo, ByVal type As en.プランまたは実績)

        Dim v As Object
        Dim typ As System.Type
        Dim fieldName As String


        typ = Me.GetType()

        If UBound(mPublicFieldList) < 0 Then
            mPublicFieldList = mClassPool.GetClassPool(typ)
        End If

        For Each f As FieldInfo In mPublicFieldList
            With f
                ' The column name is derived from the field name by the conversion helper. Only
                ' String, Int32, DateTime and Boolean fields are read; fields of other types keep
                ' their current values.
                fieldName = cデータ_基本.Convertフィールド名(en.フィールド名_変換モード.VB文字から特殊文字へ変換, .Name)

                If "String" = .FieldType.Name Then
                    v = adoObj.GetString(fieldName)
                    .SetValue(Me, v)
                ElseIf "Int32" = .FieldType.Name Then
                    v = adoObj.GetInt(fieldName)
                    .SetValue(Me, v)

                ElseIf "DateTime" = .FieldType.Name Then
                    v = adoObj.GetDate(fieldName)
                    .SetValue(Me, v)
                ElseIf "Boolean" = .FieldType.Name Then
                    v = adoObj.GetBoolean(fieldName)
                    .SetValue(Me, v)
                End If
            End With
        Next

        ' One class serves both plan and results rows; the type argument picks which column names
        ' supply the main key, month and state.
        If type = en.プランまたは実績.プラン Then
            PK_XXメイン = adoObj.GetString("PK_プラン_メイン") '実績_メインフィールドとプランメインフィールド統合するには、これで対応するしかない
            XX_対象年月 = adoObj.GetInt("ケアプラン_対象年月")
            XX_状態 = adoObj.GetString("ケアプラン_状態")
        Else
            PK_XXメイン = adoObj.GetString("PK_実績_メイン") '実績_メインフィールドとプランメインフィールド統合するには、これで対応するしかない
            XX_対象年月 = adoObj.GetInt("実績_対象年月")
            XX_状態 = adoObj.GetString("実績_状態")
        End If


        '生保のみだったら FALSE が設定される

        Dim c As cCashRiyosya
        Dim ch As cCashHokensyo

        ' The insurance information is looked up for the last day of the target month. If the
        ' month is 0, the date starts from Date.MinValue.
        c = mCashManager.Get利用者情報(FK_利用者)
        ch = c.GetHokensyoInf(fc.d日付関係.月末(XX_対象年月_Date), False, "")

        ' Is自社 is updated only when an insured number is present; otherwise it keeps whatever
        ' value it already had.
        If "" <> ch.HihoNo Then
            Is自社 = Not ch.IsTajigyosyo
        End If

        ' Discharge dates are filled from the cached user only when the loaded value is empty.
        ' Types 14 and 64 both take S14_TaiinBi, chosen by the IsYobo flag, while 16 is filled
        ' regardless of it.
        If Not ch.IsYobo AndAlso mAdo.isNullDate(対象_14_退院日) Then
            対象_14_退院日 = c.S14_TaiinBi
        End If

        If mAdo.isNullDate(対象_16_退院日) Then
            対象_16_退院日 = c.S16_TaiinBi
        End If

        If ch.IsYobo AndAlso mAdo.isNullDate(対象_64_退院日) Then
            対象_64_退院日 = c.S14_TaiinBi
        End If

        自費_第一優先_指定事業所番号 = fc.s文字関係.DecodeChar(自費_第一優先_指定事業所番号, True)
        自費_第二優先_指定事業所番号 = fc.s文字関係.DecodeChar(自費_第二優先_指定事業所番号, True)
        自費_第三優先_指定事業所番号 = fc.s文字関係.DecodeChar(自費_第三優先_指定事業所番号, True)
    End Sub

    ''' <summary>
    ''' Runs only when the whole-month flag equals the あり value and period 1 has a start of 0 or
    ''' more. It clears the whole-month flag and sets slot 1 to あり.
    ''' </summary>
    Public Sub s_Set旧バージョンの医療訪問看護減算の日割情報()
        If cVal._2あり() <> 対象_77_医療訪問看護減算 Then
            Exit Sub
        End If
        If 0 > 対象_77_給付単位_日割1_開始日 Then
            Exit Sub
        End If

        対象_77_医療訪問看護減算 = ""
        対象_77_医療訪問看護減算_日割1 = cVal.To_1なし_or_2あり(True)
        ' Slots 2 and 3 are set to あり only when their own period start is 0 or more; any other
        ' slot keeps its previous value.
        If 0 <= 対象_77_給付単位_日割2_開始日 Then
            対象_77_医療訪問看護減算_日割2 = cVal.To_1なし_or_2あり(True)
        End If
        If 0 <= 対象_77_給付単位_日割3_開始日 Then
            対象_77_医療訪問看護減算_日割3 = cVal.To_1なし_or_2あり(True)
        End If
    End Sub

End Class
