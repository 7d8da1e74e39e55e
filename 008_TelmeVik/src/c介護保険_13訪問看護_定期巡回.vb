' Carries the type-13 visiting-nursing care-insurance values between schedule records and an
' instance of this class. The s_set… methods take a monthly or weekly schedule and its existing
' schedules, filter them through the base class, and derive the qualification, first-visit and
' linkage flags. The s_Set…To… methods write those values back onto a schedule or onto the monthly
' unit info. After a popup closes, the spreading method copies the first-visit and linkage values
' onto the matching monthly and weekly schedules. Every override except f_Get… calls its base
' version before writing any type-13 field.
Option Strict On

Imports System.Collections.Generic

Public Class c介護保険_13訪問看護_定期巡回
    Inherits TelmeVik.c介護保険_00基本

    '主なDBのフィールド
    '対象_13_サービス種別 
    '対象_13_初回加算 
    '対象_13_資格者区分
    '対象_13_介護連携強化加算

    Public Property db資格者区分 As String
    ''' <summary>
    ''' The flag properties hold text produced by cVal converters such as To_1なし_or_2あり, not
    ''' Booleans, because they are copied straight into the schedules' own string fields.
    ''' </summary>
    Public Property db初回加算 As String
    Public Property db介護連携強化加算 As String
    ''' <summary>
    ''' Filled from the first filtered schedule, not from the schedule being edited.
    ''' </summary>
    Public Property db出席日 As Date
    Public Property dbサービス種別 As String

    '-------------------------------------------------------------------------------------------------------------
    '吹き出し用

    Public Property _pIs吹き出し_サービス種別固定化 As Boolean
    Public Property _pIsターミナルケアのみ算定 As Boolean

    ''' <summary>
    ''' An empty dbサービス種別 maps to 通常の訪問看護; any other text goes through en.StringToenum. The fallback
    ''' branches of the set methods store 訪問 instead, so the empty case arises only when a schedule
    ''' itself carried an empty value.
    ''' </summary>
    Public ReadOnly Property _t訪問看護_サービス種別 As en.訪問看護_定期巡回用サービス種別
        Get
            If "" = dbサービス種別 Then
                Return en.訪問看護_定期巡回用サービス種別.通常の訪問看護
            Else
                Return en.StringToenum(Of en.訪問看護_定期巡回用サービス種別)(dbサービス種別, True)
            End If
        End Get
    End Property
    ''' <summary>
    ''' The monthly set method only ever sets this to True and never resets it, so an instance that
    ''' is reused keeps an earlier True.
    ''' </summary>
    Public Property _pIs月内で准看護師スケジュールあり As Boolean
    ''' <summary>
    ''' Month-wide result, unlike db初回加算 on the monthly path, which depends on the edited schedule's
    ''' start time.
    ''' </summary>
    Public Property _Is一月全体での初回加算有無 As Boolean


    '-------------------------------------------------------------------------------------------------------------

    Public Overrides Function f_Getサービス種類別介護情報インスタンス_スケジュールデータから(ByVal iスケジュール_データ As c請求_基本) As c介護保険_00基本
        ' DirectCast throws InvalidCastException when the schedule is not the monthly type-13
        ' class.
        With DirectCast(iスケジュール_データ, c月間スケジュール13_訪問看護_定期巡回)
            Return .介護保険情報_13訪問看護_定期巡回
        End With
    End Function

    Public Overrides Sub s_set月間スケジュール等To介護保険情報(ByVal iFK_利用者 As String, ByVal is新規スケジュール As Boolean, ByVal i要介護リスト() As String,
                ByVal i既存の月間スケジュール_リスト As List(Of c月間DB_データ), ByVal i月間スケジュール As c月間DB_データ, ByVal i月単位情報 As c請求_月単位情報, ByVal i日割_スケジュールList() As String)

        MyBase.s_set月間スケジュール等To介護保険情報(iFK_利用者, is新規スケジュール, i要介護リスト, i既存の月間スケジュール_リスト, i月間スケジュール, i月単位情報, i日割_スケジュールList)

        Dim wサービス種類と事業所で絞込み後のリスト As List(Of c月間DB_データ)

        With i月間スケジュール

            wサービス種類と事業所で絞込み後のリスト = Me.f_get指定サービス種類と事業所の検索_リスト(i既存の月間スケジュール_リスト, True)
            ' The schedule being edited is tested separately below, so the flag is raised even
            ' when the filtered list is empty.
            For Each wサービススケジュール In wサービス種類と事業所で絞込み後のリスト
                If cVal.Is資格者区分_01准看護師(wサービススケジュール.対象_13_資格者区分) Then
                    Me._pIs月内で准看護師スケジュールあり = True
                    Exit For
                End If
            Next
            If cVal.Is資格者区分_01准看護師(i月間スケジュール.対象_13_資格者区分) Then
                Me._pIs月内で准看護師スケジュールあり = True
            End If
            ' With no filtered schedules, the qualification falls back to the default from m初期値情報
            ' and the service type to 訪問, while the first-visit, linkage and attendance-date
            ' values keep whatever the instance already held.
            If 0 < wサービス種類と事業所で絞込み後のリスト.Count Then
                ' The qualification comes from the edited schedule itself, even though this branch
                ' is chosen by the filtered list.
                Me.db資格者区分 = cVal.To_00正看護師_or_01准看護師_or_02理学療法士(fc.ToInt(.対象_13_資格者区分, False))

                '-----吹き出し表示用-----
                Me.db初回加算 = cVal.To_1なし_or_2あり(Me.f_is訪問看護_初回加算_年月日指定(i月間スケジュール, wサービス種類と事業所で絞込み後のリスト))
                Me._Is一月全体での初回加算有無 = Me.f_is訪問看護_初回加算(wサービス種類と事業所で絞込み後のリスト)
                '-----吹き出し表示用-----

                Me.db介護連携強化加算 = cVal.To_1なし_or_2あり(Me.f_is訪問看護_介護連携強化加算(wサービス種類と事業所で絞込み後のリスト))
                ' Item(0) cannot fail here because the count was checked above.
                Me.db出席日 = wサービス種類と事業所で絞込み後のリスト.Item(0).対象_13_介護連携強化加算_出席日
                Me.dbサービス種別 = .対象_13_サービス種別
            Else
                Me.db資格者区分 = cVal.To_00正看護師_or_01准看護師_or_02理学療法士(fc.ToInt(mCashManager.m初期値情報.val対象_13_資格者区分, False))
                Me.dbサービス種別 = en.enumToString(en.訪問看護_定期巡回用サービス種別.訪問, True)
            End If

        End With

    End Sub

    Public Overrides Sub s_set週間スケジュール等To介護保険情報(ByVal iFK_利用者 As String, ByVal is新規スケジュール As Boolean, ByVal i要介護リスト() As String,
        ByVal i既存の週間スケジュール_リスト As List(Of c週間DB_データ), ByVal i週間スケジュール As c週間DB_データ, ByVal i月単位情報 As c請求_月単位情報)
        MyBase.s_set週間スケジュール等To介護保険情報(iFK_利用者, is新規スケジュール, i要介護リスト, i既存の週間スケジュール_リスト, i週間スケジュール, i月単位情報)
        Dim wサービス種類と事業所で絞込み後のリスト As List(Of c週間DB_データ)

        With i週間スケジュール

            wサービス種類と事業所で絞込み後のリスト = Me.f_get指定サービス種類と事業所の検索_リスト(i既存の週間スケジュール_リスト, True)

            If 0 < wサービス種類と事業所で絞込み後のリスト.Count Then
                Me.db資格者区分 = cVal.To_00正看護師_or_01准看護師_or_02理学療法士(fc.ToInt(.対象_13_資格者区分, False))
                '-----吹き出し表示用-----
                Me._Is一月全体での初回加算有無 = Me.f_is訪問看護_初回加算(wサービス種類と事業所で絞込み後のリスト)
                ' The weekly path has no date-specific test, so db初回加算 is simply the month-wide
                ' result.
                Me.db初回加算 = cVal.To_1なし_or_2あり(Me._Is一月全体での初回加算有無)
                '-----吹き出し表示用-----
                Me.db介護連携強化加算 = cVal.To_1なし_or_2あり(Me.f_is訪問看護_介護連携強化加算(wサービス種類と事業所で絞込み後のリスト))
                Me.db出席日 = wサービス種類と事業所で絞込み後のリスト.Item(0).対象_13_介護連携強化加算_出席日
                Me.dbサービス種別 = .対象_13_サービス種別
            Else
                Me.db資格者区分 = cVal.To_00正看護師_or_01准看護師_or_02理学療法士(fc.ToInt(mCashManager.m初期値情報.val対象_13_資格者区分, False))
                Me.dbサービス種別 = en.enumToString(en.訪問看護_定期巡回用サービス種別.訪問, True)
            End If

        End With

    End Sub

    ''' <summary>
    ''' Example: type-1 entries start on day 3 (first-visit あり) and day 10 (なし), so the earliest is
    ''' day 3 with the flag True. A target starting on day 3 returns True, and a target on day 10
    ''' returns False.
    ''' </summary>
    Protected Function f_is訪問看護_初回加算_年月日指定(ByVal i指定年月日_スケジュール As c月間DB_データ, ByVal iサービス種類と事業所で絞込み後のリスト As List(Of c月間DB_データ)) As Boolean

        ' Far-future sentinel so that the first type-1 entry always replaces it.
        Dim w開始日最小 As New Date(2099, 12, 31)
        f_is訪問看護_初回加算_年月日指定 = False
        For Each wサービススケジュール In iサービス種類と事業所で絞込み後のリスト
            If 1 = fc.ToInt(wサービススケジュール.対象_13_サービス種別, False) Then
                If w開始日最小 > wサービススケジュール.サービス開始日時 Then
                    w開始日最小 = wサービススケジュール.サービス開始日時
                    ' The flag follows only the entry with the earliest start; on equal start
                    ' times the first one met in the list wins.
                    f_is訪問看護_初回加算_年月日指定 = cVal.Isあり(wサービススケジュール.対象_13_初回加算)
                End If
            End If
        Next
        ' With no type-1 entries the sentinel is later than any target, so the result is the
        ' untouched False.
        If w開始日最小 >= i指定年月日_スケジュール.サービス開始日時 Then
            '以前に初回加算のスケジュールなし
            Return f_is訪問看護_初回加算_年月日指定
        Else
            '以前に初回加算のスケジュールあり
            Return False
        End If
    End Function

    ''' <summary>
    ''' Returns True at the first entry with type 1 and a first-visit flag of あり. Entries of other
    ''' types are ignored even if flagged, and an empty list gives False.
    ''' </summary>
    Protected Function f_is訪問看護_初回加算(ByVal iサービス種類と事業所で絞込み後のリスト As List(Of c月間DB_データ)) As Boolean

        For Each wサービススケジュール In iサービス種類と事業所で絞込み後のリスト
            If 1 = fc.ToInt(wサービススケジュール.対象_13_サービス種別, False) Then
                If cVal.Isあり(wサービススケジュール.対象_13_初回加算) Then Return True
            End If
        Next
        Return False

    End Function
    ''' <summary>
    ''' Weekly overload with the same rule.
    ''' </summary>
    Protected Function f_is訪問看護_初回加算(ByVal iサービス種類と事業所で絞込み後のリスト As List(Of c週間DB_データ)) As Boolean

        For Each wサービススケジュール In iサービス種類と事業所で絞込み後のリスト
            If 1 = fc.ToInt(wサービススケジュール.対象_13_サービス種別, False) Then
                If cVal.Isあり(wサービススケジュール.対象_13_初回加算) Then Return True
            End If
        Next
        Return False

    End Function
    ''' <summary>
    ''' Same shape, but tests field hh of the type-1 entries.
    ''' </summary>
    Protected Function f_is訪問看護_介護連携強化加算(ByVal iサービス種類と事業所で絞込み後のリスト As List(Of c月間DB_データ)) As Boolean

        For Each wサービススケジュール In iサービス種類と事業所で絞込み後のリスト
            If 1 = fc.ToInt(wサービススケジュール.対象_13_サービス種別, False) Then
                If cVal.Isあり(wサービススケジュール.hh) Then Return True
            End If
        Next
        Return False

    End Function
    ''' <summary>
    ''' Weekly overload; tests field hi.
    ''' </summary>
    Protected Function f_is訪問看護_介護連携強化加算(ByVal iサービス種類と事業所で絞込み後のリスト As List(Of c週間DB_データ)) As Boolean

        For Each wサービススケジュール In iサービス種類と事業所で絞込み後のリスト
            If 1 = fc.ToInt(wサービススケジュール.対象_13_サービス種別, False) Then
                If cVal.Isあり(wサービススケジュール.hi) Then Return True
            End If
        Next
        Return False

    End Function

    ''' <summary>
    ''' Same 准看護師 test as the loop in the monthly set method, but it returns the result instead of
    ''' setting the field.
    ''' </summary>
    Protected Function f_set月内で准看護師スケジュールあり(ByVal iサービス種類と事業所で絞込み後のリスト As List(Of c月間DB_データ)) As Boolean

        For Each wサービススケジュール In iサービス種類と事業所で絞込み後のリスト
            If cVal.Is資格者区分_01准看護師(wサービススケジュール.対象_13_資格者区分) Then Return True
        Next
        Return False

    End Function
    Protected Function f_set月内で准看護師スケジュールあり(ByVal iサービス種類と事業所で絞込み後のリスト As List(Of c週間DB_データ)) As Boolean

        For Each wサービススケジュール In iサービス種類と事業所で絞込み後のリスト
            If cVal.Is資格者区分_01准看護師(wサービススケジュール.対象_13_資格者区分) Then Return True
        Next
        Return False

    End Function
    ''' <summary>
    ''' Unlike the add-on checks above, every entry is tested regardless of service type.
    ''' </summary>
    Protected Function f_is事業開始支援加算あり(ByVal iサービス種類と事業所で絞込み後のリスト As List(Of c月間DB_データ)) As Boolean

        For Each wサービススケジュール In iサービス種類と事業所で絞込み後のリスト
            If cVal.Isあり(wサービススケジュール.対象_7X_小規模多機能_事業開始時支援加算) Then Return True
        Next
        Return False

    End Function
    Protected Function f_is事業開始支援加算あり(ByVal iサービス種類と事業所で絞込み後のリスト As List(Of c週間DB_データ)) As Boolean

        For Each wサービススケジュール In iサービス種類と事業所で絞込み後のリスト
            If cVal.Isあり(wサービススケジュール.対象_7X_小規模多機能_事業開始時支援加算) Then Return True
        Next
        Return False

    End Function

    ''' <summary>
    ''' Inverse of s_set月間スケジュール等To介護保険情報: the five stored values are written back onto the
    ''' schedule.
    ''' </summary>
    Public Overrides Sub s_Set介護保険情報To月間スケジュール等(ByVal io月間スケジュール As c月間DB_データ)

        MyBase.s_Set介護保険情報To月間スケジュール等(io月間スケジュール)

        With io月間スケジュール
            .対象_13_サービス種別 = Me.dbサービス種別
            .対象_13_資格者区分 = Me.db資格者区分
            .hh = Me.db介護連携強化加算
            .対象_13_介護連携強化加算_出席日 = Me.db出席日
            .対象_13_初回加算 = Me.db初回加算

        End With
    End Sub

    Public Overrides Sub s_Set介護保険情報To週間スケジュール等(ByVal io週間スケジュール As c週間DB_データ)

        MyBase.s_Set介護保険情報To週間スケジュール等(io週間スケジュール)

        With io週間スケジュール
            .対象_13_サービス種別 = Me.dbサービス種別
            .対象_13_資格者区分 = Me.db資格者区分
            .hi = Me.db介護連携強化加算
            .対象_13_介護連携強化加算_出席日 = Me.db出席日
            .対象_13_初回加算 = Me.db初回加算

            ' The monthly-unit office keys are copied only when they match this weekly schedule's
            ' office. Otherwise the schedule's existing values stay untouched.
            If Me._p13看護系_緊急時訪問看護加算_月単位情報_FK_事業所 = .FK_サービス事業所 Then
                .対象_13_月１回_緊急時訪問 = Me._p13看護系_緊急時訪問看護加算_月単位情報_FK_事業所
            End If
            If Me._p13看護系_特別管理加算_月単位情報_FK_事業所 = .FK_サービス事業所 Then
                .対象_13_月１回_特別管理 = Me._p13看護系_特別管理加算_月単位情報_FK_事業所
                .対象_13_区分_特別管理 = Me._p13看護系_特別管理加算_区分
            End If


        End With
    End Sub
    Public Overrides Sub s_create月間_サービスコード_名称取得_直前の介護保険情報(ByRef io介護保険情報 As c介護保険_00基本,
                     ByVal i既存のスケジュール As c月間DB_データ, ByVal i要介護度List() As String, ByVal i月単位情報 As c請求_月単位情報, ByVal i日割List() As String)

        ' Replacing an instance of another type ensures the base call fills a type-13 object and
        ' that the DirectCast below cannot fail.
        If Not TypeOf (io介護保険情報) Is c介護保険_13訪問看護_定期巡回 Then
            io介護保険情報 = New c介護保険_13訪問看護_定期巡回
        End If

        MyBase.s_create月間_サービスコード_名称取得_直前の介護保険情報(io介護保険情報, i既存のスケジュール, i要介護度List, i月単位情報, i日割List)

        With DirectCast(io介護保険情報, c介護保険_13訪問看護_定期巡回)

        End With

    End Sub
    Public Overrides Sub s_create週間_サービスコード_名称取得_直前の介護保険情報(ByRef io介護保険情報 As c介護保険_00基本,
                     ByVal i既存のスケジュール As c週間DB_データ, ByVal i要介護度List() As String, ByVal i月単位情報 As c請求_月単位情報)

        ' Same replacement as the monthly variant, for weekly schedules.
        If Not TypeOf (io介護保険情報) Is c介護保険_13訪問看護_定期巡回 Then
            io介護保険情報 = New c介護保険_13訪問看護_定期巡回
        End If

        MyBase.s_create週間_サービスコード_名称取得_直前の介護保険情報(io介護保険情報, i既存のスケジュール, i要介護度List, i月単位情報)

        With DirectCast(io介護保険情報, c介護保険_13訪問看護_定期巡回)

        End With

    End Sub
    Public Overrides Sub s_Set医療系_介護保険情報To月単位情報(ByVal io月単位情報 As c請求_月単位情報)

        MyBase.s_Set医療系_介護保険情報To月単位情報(io月単位情報)
        With io月単位情報

            ' Only the 訪問看護 service type touches these fields; for other types all three stay as
            ' they were.
            If Me._pサービス種類 = en.サービス種類.訪問看護 Then

                ' A nonempty key is copied. When it is empty, the stored key is cleared only if it
                ' names this instance's office, so a key set for another office survives.
                If "" <> Me._p13看護系_緊急時訪問看護加算_月単位情報_FK_事業所 Then
                    .対象_13_緊急時訪問 = Me._p13看護系_緊急時訪問看護加算_月単位情報_FK_事業所
                ElseIf Me.dbFK_サービス事業所 = .対象_13_緊急時訪問 Then
                    .対象_13_緊急時訪問 = ""
                End If

                If "" <> Me._p13看護系_特別管理加算_月単位情報_FK_事業所 Then
                    .対象_13_特別管理加算区分 = Me._p13看護系_特別管理加算_区分
                    .対象_13_特別管理 = Me._p13看護系_特別管理加算_月単位情報_FK_事業所
                Else
                    ' Unlike the emergency key, 特別管理 is cleared unconditionally, with its category
                    ' reset to the converter's なし value.
                    .対象_13_特別管理加算区分 = cVal.To_1なし_or_2あり(False)
                    .対象_13_特別管理 = ""
                End If

                ' The death date is copied or cleared to Nothing together with the terminal-care
                ' key.
                If "" <> Me._p13看護系_ターミナルケア加算_月単位情報_FK_事業所 Then
                    .対象_13_ターミナル = Me._p13看護系_ターミナルケア加算_月単位情報_FK_事業所
                    .ターミナルケア_摘要_死亡日 = Me._p13看護系_ターミナルケア加算_月単位情報_死亡日
                Else
                    .対象_13_ターミナル = ""
                    .ターミナルケア_摘要_死亡日 = Nothing
                End If

            End If
        End With

    End Sub

    Public Overrides Sub s_do吹き出しClose後に他の月間と週間全スケジュールにも反映(ByVal i元となるスケジュール As c請求_基本,
        ByVal io週間スケジュール_リスト As List(Of c週間DB_データ), ByVal io月間スケジュール_リスト As List(Of c月間DB_データ),
        ByVal i要介護度List() As String, ByVal i月単位情報 As c請求_月単位情報, ByVal i日割List() As String)
        Dim w月間スケジュール_リスト As List(Of c月間DB_データ)
        Dim w週間スケジュール_リスト As List(Of c週間DB_データ)
        ' Defaults to this instance and is replaced below when the source is a monthly type-13
        ' schedule.
        Dim w介護保険情報_訪看定期巡回 As c介護保険_13訪問看護_定期巡回 = Me

        ' The values spread below come from the source schedule's own care-insurance info
        ' when it is the monthly type-13 schedule, otherwise from this instance, taken before
        ' the base call runs.
        If TypeOf (i元となるスケジュール) Is c月間スケジュール13_訪問看護_定期巡回 Then
            Dim w訪問看護 = TryCast(i元となるスケジュール, c月間スケジュール13_訪問看護_定期巡回)
            w介護保険情報_訪看定期巡回 = w訪問看護.介護保険情報_13訪問看護_定期巡回
        End If
        MyBase.s_do吹き出しClose後に他の月間と週間全スケジュールにも反映(i元となるスケジュール, io週間スケジュール_リスト, io月間スケジュール_リスト, i要介護度List, i月単位情報, i日割List)

        ' Both lists are built from this instance's _intサービス種類 and dbFK_サービス事業所. The fourth
        ' argument is False here and True for the weekly list.
        w月間スケジュール_リスト = c月間DB_データ.f_do指定サービス種類と事業所による月間スケジュール_リスト作成(io月間スケジュール_リスト,
             Me._intサービス種類, Me.dbFK_サービス事業所, False, "")

        ' Only the first-visit, linkage and attendance-date values are spread; the service type
        ' and qualification on each schedule are left as they were.
        For Each w月間スケジュール In w月間スケジュール_リスト
            With w月間スケジュール
                .対象_13_初回加算 = w介護保険情報_訪看定期巡回.db初回加算
                .hh = w介護保険情報_訪看定期巡回.db介護連携強化加算
                .対象_13_介護連携強化加算_出席日 = w介護保険情報_訪看定期巡回.db出席日
            End With
        Next w月間スケジュール

        w週間スケジュール_リスト = c週間DB_データ.f_do指定サービス種類と事業所による週間スケジュール_リスト作成(io週間スケジュール_リスト,
             Me._intサービス種類, Me.dbFK_サービス事業所, True, "")
        For Each w週間スケジュール In w週間スケジュール_リスト
            With w週間スケジュール
                .対象_13_初回加算 = w介護保険情報_訪看定期巡回.db初回加算
                .hi = w介護保険情報_訪看定期巡回.db介護連携強化加算
                .対象_13_介護連携強化加算_出席日 = w介護保険情報_訪看定期巡回.db出席日
            End With
        Next
    End Sub

End Class
