' Classifies one service record by its service kind, code and name, and derives sort, display and
' billing attributes from those checks. Most predicates parse サービス種類 to an integer, then compare
' サービスコード with code constants on the matching schedule classes, or search サービス名称 for a keyword.
' Subclass-specific checks cast Me only after a TypeOf test, and fall back to a name search when
' the instance is not that subclass. Several properties build on others: the sort key and the
' period flag combine the addition-line and kind predicates, and the debug text uses the period
' flag. Non-insurance rows (kind 99) get their settings from mCashManager by 保険外コード.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic


Partial Public Class c請求_基本

    '***更新キー***

    '***使用できるのは「通所関連サービス」のみ


    Default Public Property prop中山間利用者加算_対象外_日付(ByVal i日付 As Integer) As Boolean
        Get

            ' Mid is 1-based, so i日付 picks one character of the list, and only "1" means excluded.
            ' A position past the end gives an empty string and so False. For example, with list
            ' "^1^" and i日付 = 2 the result is True.
            If ("1" = VB.Mid(Me.中山間利用者加算専用_対象外_日付リスト, i日付, 1)) Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(ByVal Value As Boolean)
            ' Rebuilds the list as front & middle & back so that only position i日付 changes. For
            ' example, list "^^^" with i日付 = 2 and Value True gives "^" & "1" & "^" = "^1^".
            Dim sFront As String = ""
            ' Day 1 has nothing before it, so the front part stays empty.
            If 1 < i日付 Then
                sFront = Mid(Me.中山間利用者加算専用_対象外_日付リスト, 1, i日付 - 1)

            Else
            End If

            Dim sBack As String = ""

            ' Mid with no length returns everything after position i日付.
            sBack = Mid(Me.中山間利用者加算専用_対象外_日付リスト, i日付 + 1)

            Dim s中 As String
            ' "^" marks a day that is not excluded. The getter reads any character other than "1"
            ' as False.
            s中 = "^"
            If Value Then
                s中 = "1"
            End If

            Me.中山間利用者加算専用_対象外_日付リスト = sFront & s中 & sBack


        End Set
    End Property

    ''' <summary>
    ''' The flag is stored as text, and only a converted value of exactly 2 counts as set.
    ''' </summary>
    Public ReadOnly Property Is中山間地域_利用者加算() As Boolean
        Get
            If 2 = fc.ToInt(Me.対象_XX_中山間地域利用者, False) Then Return True
            Return False
        End Get
    End Property


    Public ReadOnly Property Is若年性認知症利用者受入加算() As Boolean
        Get
            If 2 = fc.ToInt(Me.対象_XX_若年性認知症利用者受入加算, False) Then Return True
            Return False
        End Get
    End Property

    ''' <summary>
    ''' Matches this row against the office-level 中山間 addition code of its service kind. Some kinds
    ''' accept a regular and a 日割 code. Kinds 62 and 63 reuse the constants of kinds 12 and 13.
    ''' </summary>
    Public ReadOnly Property Is中山間地域_事業所加算行() As Boolean
        Get
            Dim i As Integer
            i = fc.ToInt(Me.サービス種類, False)
            Select Case i
                Case 11
                    Return (c月間スケジュール11_訪問介護.Code中山間地域事業所加算 = Me.サービスコード)
                Case 12
                    Return (c月間スケジュール12_訪問入浴.Code中山間地域事業所加算 = Me.サービスコード)

                Case 13
                    Return (c月間スケジュール13_訪問看護.Code中山間地域事業所加算１ = Me.サービスコード _
                      OrElse c月間スケジュール13_訪問看護.Code中山間地域事業所加算２ = Me.サービスコード _
                      OrElse c月間スケジュール13_訪問看護.Code中山間地域事業所加算２日割 = Me.サービスコード _
                        )

                Case 17, 67
                    ' For welfare-equipment kinds the code prefix alone decides: "8123" starts
                    ' with "81" and gives True.
                    Return ("81" = VB.Mid(Me.サービスコード, 1, 2))

                Case 61
                    Return (c月間スケジュール61_予防訪問介護.Code中山間地域事業所加算 = Me.サービスコード _
                        OrElse c月間スケジュール61_予防訪問介護.Code中山間地域事業所加算_日割 = Me.サービスコード _
                        )

                Case 62
                    Return (c月間スケジュール12_訪問入浴.Code中山間地域事業所加算 = Me.サービスコード)
                Case 63
                    Return (c月間スケジュール13_訪問看護.Code中山間地域事業所加算１ = Me.サービスコード)
                ' Kind 64 has no office addition code, so the getter ends without a Return and
                ' yields the Boolean default False.
                Case 64 'なし

                Case 76
                    Return (c月間スケジュール76_定期巡回随時訪問介護看護.Code中山間事業所加算 = Me.サービスコード _
                        OrElse c月間スケジュール76_定期巡回随時訪問介護看護.Code中山間事業所加算日割 = Me.サービスコード _
                        )

                Case Else
                    Return (False)
            End Select
        End Get

    End Property


    ''' <summary>
    ''' Matches the user-level 中山間 addition code, using the same per-kind pattern as the
    ''' office-level check. Kinds 62, 63 and 64 reuse the constants of kinds 12, 13 and 14.
    ''' </summary>
    Public ReadOnly Property Is中山間地域_利用者加算行() As Boolean
        Get
            Dim i As Integer
            i = fc.ToInt(Me.サービス種類, False)

            Select Case i
                Case 11
                    Return (c月間スケジュール11_訪問介護.Code中山間地域利用者加算 = Me.サービスコード)

                Case 12
                    Return (c月間スケジュール12_訪問入浴.Code中山間地域利用者加算 = Me.サービスコード)


                Case 13
                    Return (c月間スケジュール13_訪問看護.Code中山間地域利用者加算１ = Me.サービスコード _
                        OrElse c月間スケジュール13_訪問看護.Code中山間地域利用者加算２ = Me.サービスコード _
                        OrElse c月間スケジュール13_訪問看護.Code中山間地域利用者加算２日割 = Me.サービスコード _
                        )
                Case 14
                    Return (c月間スケジュール14_訪問リハ.Code中山間地域利用者加算 = Me.サービスコード)

                Case 15
                    Return (c月間スケジュール15_通所介護.Code中山間地域利用者加算 = Me.サービスコード)

                Case 16 '通所リハ
                    Return (c月間スケジュール16_通所リハ.Code中山間地域利用者加算 = Me.サービスコード)

                Case 17, 67

                    ' For welfare-equipment kinds the prefix "82" marks the user-level line, while
                    ' "81" marks the office line.
                    Return ("82" = VB.Mid(Me.サービスコード, 1, 2))

                Case 61 '介護予防訪問

                    Return (c月間スケジュール61_予防訪問介護.Code中山間地域利用者加算 = Me.サービスコード _
                        OrElse c月間スケジュール61_予防訪問介護.Code中山間地域利用者加算_日割 = Me.サービスコード _
                        )
                Case 62
                    Return (c月間スケジュール12_訪問入浴.Code中山間地域利用者加算 = Me.サービスコード)
                Case 63
                    Return (c月間スケジュール13_訪問看護.Code中山間地域利用者加算１ = Me.サービスコード)
                Case 64
                    Return (c月間スケジュール14_訪問リハ.Code中山間地域利用者加算 = Me.サービスコード)
                Case 65
                    Return (c月間スケジュール65_予防通所介護.Code中山間地域利用者加算 = Me.サービスコード _
                        OrElse c月間スケジュール65_予防通所介護.Code中山間地域利用者加算_日割 = Me.サービスコード _
                        )
                Case 66
                    Return (c月間スケジュール66_予防通所リハ.Code中山間地域利用者加算 = Me.サービスコード _
                        OrElse c月間スケジュール66_予防通所リハ.Code中山間地域利用者加算_日割 = Me.サービスコード _
                        )

                Case 76
                    Return (c月間スケジュール76_定期巡回随時訪問介護看護.Code中山間地域利用者加算 = Me.サービスコード _
                        OrElse c月間スケジュール76_定期巡回随時訪問介護看護.Code中山間地域利用者加算日割 = Me.サービスコード _
                        )

                Case Else
                    Return (False)
            End Select
        End Get
    End Property

    ''' <summary>
    ''' Both conditions must hold: the kind is 13, 63, 76 or 77, and the name contains 退院時共同指導.
    ''' </summary>
    Public ReadOnly Property Is退院時共同指導加算行() As Boolean
        Get
            If 13 = Me.intサービス種類 OrElse 63 = Me.intサービス種類 _
                OrElse 76 = Me.intサービス種類 _
                OrElse 77 = Me.intサービス種類 _
                Then

                If 0 < InStr(Me.サービス名称, "退院時共同指導") Then
                    Return True
                End If
            End If

            Return False

        End Get
    End Property


    ''' <summary>
    ''' Shared and driven only by its argument, so a kind can be classified without an instance.
    ''' Exactly six kinds count: 15, 65, 16, 66, 72 and 74.
    ''' </summary>
    Public Shared ReadOnly Property Is通所系OrNot(iサービス種類 As Integer) As Boolean
        Get

            Return (15 = iサービス種類 _
                OrElse 65 = iサービス種類 _
                OrElse 16 = iサービス種類 _
                OrElse 66 = iサービス種類 _
                OrElse 72 = iサービス種類 _
                OrElse 74 = iサービス種類 _
                )
        End Get
    End Property
    ''' <summary>
    ''' Non-insurance rows use the flag on their registered service, fetched by 保険外コード. Insured rows
    ''' use the shared kind list.
    ''' </summary>
    Public ReadOnly Property Is通所系スケジュール() As Boolean
        Get
            If Me.Is保険外サービス Then
                Dim c保険外サービス作業 As cデータ_登録_保険外サービス = mCashManager.Get保険外サービス情報(Me.保険外コード)
                Return (c保険外サービス作業.通所日付別で表示対象とする)
            Else
                Return (Is通所系OrNot(Me.intサービス種類))
            End If
        End Get
    End Property

    ''' <summary>
    ''' Addition lines get pseudo start times of 24:00 and later, beyond any clock time of one day,
    ''' so they sort after ordinary visits in a fixed order. The first matching branch wins. For
    ''' example, a row that is both an 初期加算 line and a 中山間 user line gets "24:00", not "26:00".
    ''' </summary>
    Public ReadOnly Property _pソート用_開始時間_String() As String
        Get
            With Me
                Dim s開始時刻 As String = fc.d日付関係.時間HM(.サービス開始_日時, False)


                If .Is地域密着型_7X_初期加算行 Then
                    s開始時刻 = "24:00"

                ElseIf .Is地域密着型_7X_減算独立行 Then
                    s開始時刻 = "24:30"

                ElseIf c介護職員処遇改善_加算率.f_Is介護職員処遇改善加算(.intサービス種類, .サービスコード) Then
                    s開始時刻 = "25:00"

                ElseIf .Is中山間地域_利用者加算行 Then
                    s開始時刻 = "26:00"

                ElseIf .Is中山間地域_事業所加算行 Then
                    s開始時刻 = "27:00"

                ElseIf .Is特地加算行 Then
                    s開始時刻 = "28:00"

                Else

                End If
                Return (s開始時刻)

            End With

        End Get
    End Property


    ''' <summary>
    ''' Works in two stages. A subclass-specific 種別 check first sets br. Then, for kinds 73, 75, 76
    ''' and 77 only, the row qualifies if br is set or the name contains "初期加算".
    ''' </summary>
    Public ReadOnly Property Is地域密着型_7X_初期加算行() As Boolean
        Get
            '早い判定をするため、アライアンスはretrunできない　よって
            Dim br As Boolean = False
            ' The TypeOf test guards the CType cast, so a plain instance with kind 76 skips the
            ' cast instead of throwing InvalidCastException.
            If 76 = intサービス種類 AndAlso TypeOf Me Is c月間スケジュール76_定期巡回随時訪問介護看護 Then
                br = CType(Me, c月間スケジュール76_定期巡回随時訪問介護看護).サービス種別 = en.定期巡回随時訪問介護看護サービス種別.初期加算
            ElseIf 73 = intサービス種類 OrElse 75 = intサービス種類 Then
                If TypeOf Me Is c月間スケジュール73_小規模多機能 Then
                    ' Kinds 73 and 75 share the 73 class, and their 種別 text counts as 初期加算 when it
                    ' converts to 4.
                    br = (4 = fc.ToInt(CType(Me, c月間スケジュール73_小規模多機能).サービス種別, False))
                    GoTo L_END
                End If
            ElseIf 77 = intサービス種類 AndAlso TypeOf Me Is c月間スケジュール77_複合型サービス Then
                br = (CType(Me, c月間スケジュール77_複合型サービス).介護保険情報_77複合型サービス._t小規模多機能系_サービス種別() = en.小規模多機能サービス種別.初期加算)
                GoTo L_END
            End If

' Every branch reaches this label, whether it jumps here or falls through. The kind is then
' checked again, so br alone never gives True for another kind.
L_END:
            '-----------------------


            If 73 = fc.ToInt(Me.サービス種類, False) OrElse 75 = fc.ToInt(Me.サービス種類, False) _
                OrElse 76 = fc.ToInt(Me.サービス種類, False) _
                OrElse 77 = fc.ToInt(Me.サービス種類, False) _
                Then

                ' The name search covers instances whose subclass did not set br.
                If br OrElse 0 < InStr(Me.サービス名称, "初期加算") Then
                    Return True
                End If

            End If
            Return False
        End Get
    End Property


    ''' <summary>
    ''' Uses the same two-stage pattern, but each kind has its own keyword. Kind 76 looks for
    ''' "利用減算", while kinds 77 and 13 look for "指示減算". For kind 13, br comes only from the 13 定期巡回
    ''' subclass.
    ''' </summary>
    Public ReadOnly Property Is地域密着型_7X_減算独立行() As Boolean
        Get
            Dim br As Boolean = False
            If 76 = intサービス種類 AndAlso TypeOf Me Is c月間スケジュール76_定期巡回随時訪問介護看護 Then
                br = (CType(Me, c月間スケジュール76_定期巡回随時訪問介護看護).サービス種別 = en.定期巡回随時訪問介護看護サービス種別.通所利用減算)
            ElseIf 77 = intサービス種類 AndAlso TypeOf Me Is c月間スケジュール77_複合型サービス Then
                br = (CType(Me, c月間スケジュール77_複合型サービス).介護保険情報_77複合型サービス._t小規模多機能系_サービス種別() = en.小規模多機能サービス種別.訪問看護特別指示減算)
            ElseIf 13 = intサービス種類 AndAlso TypeOf Me Is c月間スケジュール13_訪問看護_定期巡回 Then
                br = (CType(Me, c月間スケジュール13_訪問看護_定期巡回).介護保険情報_13訪問看護_定期巡回._t訪問看護_サービス種別 = en.訪問看護_定期巡回用サービス種別.訪問看護特別指示減算)
            End If

            If 76 = fc.ToInt(Me.サービス種類, False) AndAlso (br OrElse 0 < InStr(Me.サービス名称, "利用減算")) Then


                Return True
            ElseIf 77 = fc.ToInt(Me.サービス種類, False) AndAlso (br OrElse 0 < InStr(Me.サービス名称, "指示減算")) Then
                Return True


            ElseIf 13 = fc.ToInt(Me.サービス種類, False) AndAlso (br OrElse 0 < InStr(Me.サービス名称, "指示減算")) Then
                Return True

            End If

            Return False
        End Get
    End Property

    ''' <summary>
    ''' Only kind 71 with code 1111 or 1112 qualifies. Any other row ends without a Return and
    ''' yields False.
    ''' </summary>
    Public ReadOnly Property Is夜間訪問_基本_スケジュール() As Boolean
        Get
            If 71 = fc.ToInt(Me.サービス種類, False) AndAlso ("1111" = Me.サービスコード _
                OrElse "1112" = Me.サービスコード _
                ) Then

                Return True

            End If
        End Get
    End Property

    Public ReadOnly Property Is保険外サービス() As Boolean
        Get
            ' Kind 99 marks a non-insurance service throughout this class.
            Return (99 = fc.ToInt(Me.サービス種類, False))
        End Get
    End Property

    ''' <summary>
    ''' Marks rows that cover a date range rather than a single time slot. aDebugデータ内容 leaves out
    ''' clock times for these rows.
    ''' </summary>
    Public ReadOnly Property Is期間あり_スケジュール() As Boolean
        Get
            If (Me.Is地域密着型_7X_初期加算行 OrElse Me.Is夜間訪問_基本_スケジュール _
                ) Then
                Return (True)
            ElseIf (Me.Is短期系 _
                    ) Then

                Return (True)
            ElseIf Me.Is福祉用具 Then

                Return (True)
            Else
                Return (False)
            End If
        End Get
    End Property


    ''' <summary>
    ''' Kinds 21 through 28, plus 38 and 39, count as short-stay. Kind 20 does not, so 20 gives
    ''' False and 24 gives True.
    ''' </summary>
    Public ReadOnly Property Is短期系() As Boolean
        Get
            Dim i As Integer
            i = fc.ToInt(Me.サービス種類, False)

            '20  '短期入所

            If (21 <= i AndAlso i <= 28) _
                OrElse 38 = i OrElse 39 = i _
                Then
                Return (True)
            End If
            Return (False)


        End Get
    End Property

    ''' <summary>
    ''' Kinds 17 and 67 are the same pair that the 中山間 prefix checks and the debug text treat as
    ''' welfare equipment.
    ''' </summary>
    Public ReadOnly Property Is福祉用具() As Boolean
        Get
            Dim i As Integer
            i = fc.ToInt(Me.サービス種類, False)

            If 17 = i OrElse 67 = i Then
                Return (True)
            End If
            Return (False)


        End Get
    End Property

    ''' <summary>
    ''' Decided by the name alone, for any service kind.
    ''' </summary>
    Public ReadOnly Property Is市町村独自加算行() As Boolean
        Get
            If 0 < InStr(Me.サービス名称, "市町村独自") Then
                Return True
            End If
            Return False

        End Get
    End Property

    ''' <summary>
    ''' br can be set only for kind 77 or kind 13, so at most one of the two casts runs. The row
    ''' counts if br is set or the name contains 訪問看護特別指示減算.
    ''' </summary>
    Public ReadOnly Property Is医療訪問看護減算() As Boolean
        Get
            Dim br As Boolean = False
            If 77 = intサービス種類 AndAlso TypeOf Me Is c月間スケジュール77_複合型サービス Then
                br = (CType(Me, c月間スケジュール77_複合型サービス).介護保険情報_77複合型サービス._t小規模多機能系_サービス種別() = en.小規模多機能サービス種別.訪問看護特別指示減算)
            End If
            If 13 = intサービス種類 AndAlso TypeOf Me Is c月間スケジュール13_訪問看護_定期巡回 Then
                br = (CType(Me, c月間スケジュール13_訪問看護_定期巡回).介護保険情報_13訪問看護_定期巡回._t訪問看護_サービス種別 = en.訪問看護_定期巡回用サービス種別.訪問看護特別指示減算)
            End If
            If 0 >= InStr(Me.サービス名称, "訪問看護特別指示減算") AndAlso br = False Then
                Return False
            End If
            Return True
        End Get


    End Property

    ''' <summary>
    ''' Order matters. Name-based exclusions for kinds 76, 77 and 13 run first. Kind 13 can then
    ''' return True through the 定期巡回 rules. Otherwise it falls through to the general list, which
    ''' does not include 13, and ends False.
    ''' </summary>
    Public ReadOnly Property Is請求_月単位_サービス() As Boolean
        Get
            Dim i As Integer
            i = fc.ToInt(Me.サービス種類, False)

            If 76 = i Then
                If 0 < InStr(Me.サービス名称, "通所利用減算") Then
                    Return False
                End If

                If 0 < InStr(Me.サービス名称, "退院時共同指導加算") Then
                    Return False
                End If
            End If

            If 77 = i Then '小規模多機能系
                If 0 < InStr(Me.サービス名称, "訪問看護特別指示減算") Then
                    Return False
                End If

                If 0 < InStr(Me.サービス名称, "退院時共同指導加算") Then
                    Return False
                End If
            End If

            If 13 = i Then '--  "28
                If 0 < InStr(Me.サービス名称, "訪問看護特別指示減算") Then
                    Return False
                End If

                If 0 < InStr(Me.サービス名称, "退院時共同指導加算") Then
                    Return False
                End If

                ' A kind-13 row named 定期巡回 is billed monthly only when it is not 日割.
                If 0 < InStr(Me.サービス名称, "定期巡回") AndAlso Me.Is日割タイプ = False Then
                    'xxx 12 "0 00 00.29 - 1.00 03.00  00000000 ７１２１２２ 定期巡回随時対応型訪問介護看護基本１        0    00003000
                    Return True
                Else
                    ' 親データ may be Nothing, so it is tested before its name is read.
                    If Me.親データ IsNot Nothing Then
                        ' When the parent is a 定期巡回 row, only child rows whose names contain one
                        ' of the listed addition or reduction keywords are billed monthly.
                        If 0 < InStr(Me.親データ.サービス名称, "定期巡回") Then
                            'xxx 16 "0 00 00.29 - 1.00 03.00  00000000 ７１３７３５ 定期巡回随時対応型訪問介護看護定期巡回・随時訪問特別地域加算        0    00002400
                            'xxx 17 "0 00 00.29 - 1.00 03.00  00000000 ７１３９３５ 定期巡回随時対応型訪問介護看護定期巡回・随時訪問小規模事業所減算    0    00002400
                            If 0 < InStr(Me.サービス名称, "緊急時訪問看護加算") _
                                OrElse 0 < InStr(Me.サービス名称, "特別管理加算") _
                                OrElse 0 < InStr(Me.サービス名称, "初回加算") _
                                OrElse 0 < InStr(Me.サービス名称, "提供体制加算") _
                                OrElse 0 < InStr(Me.サービス名称, "特別地域") _
                                OrElse 0 < InStr(Me.サービス名称, "小規模事業所加算") _
                                OrElse 0 < InStr(Me.サービス名称, "中山間地域等加算") _
                            Then
                                Return True
                            End If
                        End If

                    End If

                End If
            End If


            ' For example, kind 65 that is not 日割 gives True, and kind 73 named with 初期 gives
            ' False.
            If 61 = i OrElse 65 = i OrElse 66 = i OrElse 73 = i OrElse 75 = i _
                OrElse (71 = i AndAlso ("1111" = Me.サービスコード OrElse "2111" = Me.サービスコード)) _
                OrElse 76 = i OrElse 77 = i _
                Then
                ' A 日割 row is billed by day, so it is rejected before the 初期 name check.
                If Me.Is日割タイプ Then
                    Return False
                End If

                If 73 = i OrElse 75 = i OrElse 71 = i OrElse 77 = i OrElse 76 = i Then
                    If 0 < InStr(Me.サービス名称, "初期") Then
                        Return False
                    End If
                End If

                Return True
            End If

            Return False
        End Get
    End Property

    Public ReadOnly Property Is訪問看護_ターミナルケア本体行() As Boolean
        Get
            If 13 = Me.intサービス種類 _
                OrElse 76 = Me.intサービス種類 _
                OrElse 77 = Me.intサービス種類 _
                Then

                If 0 < InStr(Me.サービス名称, "ターミナルケア") Then
                    Return True
                End If
            End If
            Return (False)
        End Get
    End Property


    ''' <summary>
    ''' Builds one line of text from the office, start and end dates, the 日割 range, kind and code,
    ''' name, 小規模多機能 tag, counts, units, and equipment product.
    ''' </summary>
    Public ReadOnly Property aDebugデータ内容() As String
        Get
            Dim S As String
            S = ""
            S &= Me.FK_事業所
            S &= " "


            S &= fc.d日付関係.__和暦YMD_MyDate内部用(Me.サービス開始_日時, "")

            ' Period schedules print only dates, and other rows also print the clock time.
            If Not (Me.Is期間あり_スケジュール) Then
                S &= " " & fc.d日付関係.時間HM(Me.サービス開始_日時, False)
            End If

            S &= "～"
            S &= fc.d日付関係.__和暦YMD_MyDate内部用(Me.サービス終了_日時, "")

            If Not (Me.Is期間あり_スケジュール) Then
                S &= " " & fc.d日付関係.時間HM(Me.サービス終了_日時, False)
            End If

            S &= " "
            ' The 日割 range is printed only when the start day is above zero.
            If (Is日割タイプ) AndAlso (0 < 日割_サービス開始日付) Then

                ' {0,2} right-aligns each day in two columns, so day 5 prints as " 5".
                S &= (String.Format("(日割{0,2}日～{1,2}日) ", Me.日割_サービス開始日付, 日割_サービス終了日付))
            End If


            ' Only the first two characters of the kind text are printed, directly followed by the
            ' code.
            S &= VB.Mid(サービス種類, 1, 2)
            S &= サービスコード
            S &= "<" & Me.サービス名称 & ">"

            If 73 = Me.intサービス種類 OrElse 75 = Me.intサービス種類 _
                OrElse 77 = Me.intサービス種類 _
                Then


                ' The first matching service type wins, so a row prints at most one tag.
                If Is小規模多機能_提供票ビュー用_サービス種別_宿泊 Then
                    S &= ("【宿泊】")
                ElseIf Is小規模多機能_提供票ビュー用_サービス種別_通い Then
                    S &= ("【通い】")
                ElseIf Is小規模多機能_提供票ビュー用_サービス種別_訪問_介護 Then
                    S &= ("【介護】")
                ElseIf Is小規模多機能_提供票ビュー用_サービス種別_訪問_看護 Then
                    S &= ("【看護】")
                End If
            End If

            S &= " "
            ' Count index 0 is printed bare, and index 8 is printed after the label "実".
            S &= (Me.公費含む回数(0))
            S &= ("(実:" & Me.公費含む回数(8) & ")")

            S &= " "
            S &= ("単:" & Me.公費含むサービス単位数_金額(0))

            If (17 = fc.ToInt(Me.サービス種類, False)) OrElse (67 = fc.ToInt(Me.サービス種類, False)) Then
                S &= (" " & Me.福祉用具用_商品コード & " " & Me.福祉用具用_商品名)
            End If


            Return S
        End Get
    End Property

    Public ReadOnly Property a更新キー() As String
        Get
            Return 更新キー
        End Get
    End Property

    Public ReadOnly Property 提供票や別表用_サービス種類用_事業所名() As String
        Get
            ' A non-insurance row uses its own office name only when that name is not empty.
            ' Otherwise the kind's office name is used.
            If (Me.Is保険外サービス) AndAlso ("" <> Me.保険外事業所名) Then
                Return (保険外事業所名)
            Else
                Return (Me.サービス種類用_事業所名)
            End If
        End Get
    End Property

    Public ReadOnly Property Is特地加算事業所または中山間地域事業所または中山間地域利用者() As Boolean
        Get
            ' True when any one of the three area flags is set.
            If (Me.Is特別地域_事業所加算 OrElse Me.Is中山間地域_事業所加算) OrElse Me.Is中山間地域_利用者加算 Then
                Return (True)
            End If


            Return False
        End Get

    End Property

    ''' <summary>
    ''' Gives the kind as an integer for the comparisons made across this class.
    ''' </summary>
    Public ReadOnly Property intサービス種類() As Integer
        Get
            Return fc.ToInt(Me.サービス種類, False)
        End Get
    End Property

    ''' <summary>
    ''' For a non-insurance row whose registered service has both a 課金コード and a standalone kind, the
    ''' registered kind replaces 99. A registered value of 5 maps back to 99. For example, "15"
    ''' gives 15 and "5" gives 99.
    ''' </summary>
    Public ReadOnly Property _pIntサービス種類_保険外サービス限定で利用者請求用のサービス種類() As Integer
        Get
            Dim i As Integer
            i = Me.intサービス種類()
            If Me.Is保険外サービス Then
                Dim c保険外サービス作業 As cデータ_登録_保険外サービス = mCashManager.Get保険外サービス情報(Me.保険外コード)
                If ("" <> c保険外サービス作業.課金コード) AndAlso ("" <> c保険外サービス作業.保険外単独専用_サービス種類) Then
                    i = fc.ToInt(c保険外サービス作業.保険外単独専用_サービス種類, False)
                    If 5 = i Then
                        i = 99
                    End If
                End If
            End If

            Return i
        End Get
    End Property

    Public ReadOnly Property Is介護職員処遇改善加算() As Boolean
        Get

            ' Unlike the neighbouring flags, any value of 2 or more counts here, so 3 gives True.
            Return (2 <= fc.ToInt(Me.対象_XX_介護職員処遇改善加算, False))

        End Get
    End Property

    Public ReadOnly Property Is通所_送迎減算() As Boolean
        Get
            Return (2 = fc.ToInt(Me.対象_XX_通所_送迎減算, False))
        End Get
    End Property

    Public ReadOnly Property Is同一建物居住減算() As Boolean
        Get
            Return (2 = fc.ToInt(Me.対象_XX_同一建物居住減算, False))
        End Get
    End Property
    Public ReadOnly Property Is中山間地域_事業所加算() As Boolean
        Get
            Return (2 = fc.ToInt(Me.対象_XX_中山間地域事業所, False))
        End Get
    End Property

    ''' <summary>
    ''' The base version returns Nothing for every row number, so callers must handle Nothing.
    ''' </summary>
    Public Overridable Function Getオプション行リスト(ByVal i行番号 As Integer) As c請求_基本
        Return Nothing
    End Function

End Class
