''' <summary>
''' Represents one schedule item on the weekly, monthly or care-plan views, and also acts as the
''' container that owns and handles a whole list of such items. The shared factories turn weekly,
''' plan-sheet and monthly database rows into lists of items, and LoadData filters one of those
''' lists into the container's 表示用スケジュールリスト. The mouse handlers hit-test that list through
''' findスケジュールInポイント, change the selection, and move or resize the items' pixel rectangles. Drag
''' mode, drag anchor, selection list and copy-source list are Shared, so every instance and view
''' uses one state at a time. Makeツールチップ情報 and aDebug情報 turn an item's fields into text.
''' </summary>
Public Class c表示用スケジュール_共通

    '------------------------------------------------------
    Public 更新キー As String
    ''' <summary>
    ''' Clone sets this to the source item's 更新キー, while the copy itself gets a fresh GUID, so the
    ''' copy keeps a link back to the row it came from.
    ''' </summary>
    Public 複写元_更新キー As String                'ドラッグ＆ドロップの複製の時などに使う。
    Public カレンダー用_Org_更新キー As String

    ''' <summary>
    ''' Read only by aDebug情報, which marks the item " (新)" when this is True and " &lt;既&gt;"
    ''' otherwise.
    ''' </summary>
    Public Property Isサービス種類ボタンのクリックによる新規作成 As Boolean

    Public FK_利用者 As String
    Public サービス開始日時 As DateTime
    Public サービス終了日時 As DateTime
    Public サービスコード As String
    ''' <summary>
    ''' When Create仮作成_表示用スケジュール gets a non-empty value here, it treats the item as a weekly pattern
    ''' and pins both times to one fixed calendar day, keeping only hours and minutes.
    ''' </summary>
    Public 対象_曜日 As String
    ''' <summary>
    ''' Kept as a string and parsed with fc.ToInt wherever a numeric type is needed, as in 11,
    ''' 17/67, 99, or 21 through 28. aDebug情報 prints only its first two characters, and for type 99
    ''' the plan-sheet factory takes the service name from the fourth character onward, so the
    ''' string can carry more than the code.
    ''' </summary>
    Public 対象_サービス種類 As String
    Public FK_サービス事業所 As String
    Public サービス計画書表示用_サービス事業所名 As String
    Public 福祉用具_貸与品の種類 As String
    Public 福祉用具_商品名 As String
    Public 福祉用具_商品コード As String
    Public サービス種類別_サービス事業所名 As String
    Public サービス事業所_Tel As String
    Public サービスコード名称 As String
    Public ヘルパー1氏名 As String
    Public ヘルパー2氏名 As String

    ''' <summary>
    ''' Set only by Create月間スケジュールリスト, in the results tab for day-service items, from that day's
    ''' start/end records.
    ''' </summary>
    Public Property Is〆記録あり() As Boolean

    ''' <summary>
    ''' Picks the balloon style for visiting-nurse items. Both list factories start from 介護保険用 and
    ''' switch to 定期巡回用 when the row's 対象_13_サービス種別 is 1 or 2. The weekly factory alone also
    ''' switches to 医療保険用 when the row carries medical data.
    ''' </summary>
    Enum en吹き出し_訪問看護_サービス別
        キャンセル = 0
        介護保険用 = 1
        医療保険用 = 2
        定期巡回用 = 3
    End Enum

    Public Property _p吹き出し_訪問看護_サービス別() As en吹き出し_訪問看護_サービス別

    '------------------------------------------------------

    Dim m訪問介護_実サービス時間数 As Integer
    ''' <summary>
    ''' The stored minutes are kept for any type, but the getter shows them only for type 11.
    ''' Because Clone and the tooltip read through the getter, a type-other-than-11 item reports 0,
    ''' and a clone of it stores 0.
    ''' </summary>
    Public Property 訪問介護_実サービス時間数() As Integer
        Get
            '--------------------------------------------------
            If fc.ToInt(対象_サービス種類, False) <> 11 Then
                Return 0
            End If
            '--------------------------------------------------
            Return m訪問介護_実サービス時間数
        End Get
        Set(ByVal Value As Integer)
            m訪問介護_実サービス時間数 = Value
        End Set
    End Property

    ''' <summary>
    ''' Day-of-month bounds for a pro-rated (日割) period. 0 means none: aDebug情報 and the tooltip
    ''' print the range only when the start is positive.
    ''' </summary>
    Public 日割_開始日付 As Integer
    Public 日割_終了日付 As Integer

    Dim mIs通院乗降 As Boolean
    Public Property Is通院乗降() As Boolean
        Get
            Return mIs通院乗降
        End Get
        Set(ByVal Value As Boolean)
            mIs通院乗降 = Value
        End Set
    End Property

    ''' <summary>
    ''' True when mAdo_Welnolio classes the service code as either of the two medical fee kinds.
    ''' Is期間あり_スケジュール repeats the same two checks.
    ''' </summary>
    ReadOnly Property Is医療訪問看護_期間あり_スケジュール() As Boolean
        Get
            If mAdo_Welnolio.Is医療_情報提供療養費スケジュール(サービスコード) _
                OrElse mAdo_Welnolio.Is医療_ターミナルケア療養費スケジュール(サービスコード) _
                Then
                Return True
            End If
            Return False
        End Get
    End Property


    '小規模多機能
    Dim mIs小規模多機能_宿泊_スケジュール As Boolean
    Public Property Is小規模多機能_宿泊スケジュール() As Boolean
        Get
            Return mIs小規模多機能_宿泊_スケジュール
        End Get
        Set(ByVal Value As Boolean)
            mIs小規模多機能_宿泊_スケジュール = Value
        End Set
    End Property

    Dim mIs小規模多機能_期間あり_スケジュール As Boolean
    Public Property Is小規模多機能_期間あり_スケジュール() As Boolean
        Get
            Return mIs小規模多機能_期間あり_スケジュール
        End Get
        Set(ByVal Value As Boolean)
            mIs小規模多機能_期間あり_スケジュール = Value
        End Set
    End Property

    Dim m小規模多機能_サービス種別 As en.小規模多機能サービス種別
    ''' <summary>
    ''' The setter has a side effect. Assigning 宿泊 also forces Is小規模多機能_宿泊スケジュール to True, and other
    ''' values never clear it, so the order of assignment matters in Clone and in the monthly
    ''' factory.
    ''' </summary>
    Public Property 小規模多機能_サービス種別() As en.小規模多機能サービス種別
        Get
            Return m小規模多機能_サービス種別
        End Get
        Set(ByVal Value As en.小規模多機能サービス種別)
            m小規模多機能_サービス種別 = Value
            If Value = en.小規模多機能サービス種別.宿泊 Then
                Is小規模多機能_宿泊スケジュール = True
            End If
        End Set
    End Property

    Dim mIs夜間訪問_期間あり_スケジュール As Boolean
    Public Property Is夜間訪問_期間あり_スケジュール() As Boolean
        Get
            Return mIs夜間訪問_期間あり_スケジュール
        End Get
        Set(ByVal Value As Boolean)
            mIs夜間訪問_期間あり_スケジュール = Value
        End Set
    End Property

    ''' <summary>
    ''' Type 99 marks an out-of-insurance item. An unparsable type string is tested against whatever
    ''' fc.ToInt returns for it.
    ''' </summary>
    ReadOnly Property Is保険外() As Boolean
        Get
            Return (99 = fc.ToInt(対象_サービス種類, False))
        End Get
    End Property

    Dim mIs保険外_一回単位_スケジュール As Boolean
    Public Property Is保険外_一回単位_スケジュール() As Boolean
        Get
            Return mIs保険外_一回単位_スケジュール
        End Get
        Set(ByVal Value As Boolean)
            mIs保険外_一回単位_スケジュール = Value
        End Set
    End Property

    ''' <summary>
    ''' An out-of-insurance item spanning exactly 00:00 to 23:59 counts as having no time slot.
    ''' findスケジュールInポイント lets these through in either view mode and returns them only when no
    ''' ordinary item is under the cursor.
    ''' </summary>
    ReadOnly Property Is保険外_時間指定なし_スケジュール() As Boolean
        Get
            If Not Is保険外 Then Return False
            If "00:00" = fc.d日付関係.時間HM(サービス開始日時, False) AndAlso _
               "23:59" = fc.d日付関係.時間HM(サービス終了日時, False) Then
                Return True
            End If
            Return False
        End Get
    End Property

    Dim mIs削除済みスケジュール As Boolean
    Public Property Is削除済みスケジュール() As Boolean
        Get
            Return mIs削除済みスケジュール
        End Get
        Set(ByVal Value As Boolean)
            mIs削除済みスケジュール = Value
        End Set
    End Property

    Dim mIs変更中スケジュール As Boolean
    ''' <summary>
    ''' Create仮作成_表示用スケジュール sets this to True on every item it builds.
    ''' </summary>
    Public Property Is変更中スケジュール() As Boolean
        Get
            Return mIs変更中スケジュール
        End Get
        Set(ByVal Value As Boolean)
            mIs変更中スケジュール = Value
        End Set
    End Property

    Dim mIs他社スケジュール As Boolean
    ''' <summary>
    ''' Set by LoadData in debug provider mode for items of other providers. MouseMove leaves these
    ''' items out of hover-based resize detection and drag.
    ''' </summary>
    Public Property Is他社スケジュール() As Boolean
        Get
            Return mIs他社スケジュール
        End Get
        Set(ByVal Value As Boolean)
            mIs他社スケジュール = Value
        End Set
    End Property

    Dim m更新直前_開始時間 As DateTime
    Public Property 更新直前_開始時間() As DateTime
        Get
            Return m更新直前_開始時間
        End Get
        Set(ByVal Value As DateTime)
            m更新直前_開始時間 = Value
        End Set
    End Property
    Dim m更新直前_終了時間 As DateTime
    Public Property 更新直前_終了時間() As DateTime
        Get
            Return m更新直前_終了時間
        End Get
        Set(ByVal Value As DateTime)
            m更新直前_終了時間 = Value
        End Set
    End Property
    Dim m更新直前_曜日 As String
    Public Property 更新直前_曜日() As String
        Get
            Return m更新直前_曜日
        End Get
        Set(ByVal Value As String)
            m更新直前_曜日 = Value
        End Set
    End Property
    '期間あり_スケジュールの場合定期巡回サービス補足情報
    Dim m更新直前_HA_サービスコード As String
    Public Property 更新直前_HA_サービスコード() As String
        Get
            Return m更新直前_HA_サービスコード
        End Get
        Set(ByVal Value As String)
            m更新直前_HA_サービスコード = Value
        End Set
    End Property

    '---------------------------
    Public ReadOnly Property Is福祉用具() As Boolean
        Get
            ' Types 17 and 67 count as welfare equipment. For any other value the getter ends
            ' without a Return and so yields Boolean's default, False.
            Dim i As Integer = fc.ToInt(対象_サービス種類, False)
            If 17 = i OrElse 67 = i Then
                Return True
            End If
        End Get
    End Property

    ReadOnly Property Is期間あり_スケジュール() As Boolean
        Get
            Dim i As Integer = fc.ToInt(対象_サービス種類, False)
            ' A period item is one drawn as a date range, not a time slot. That covers types 21 to
            ' 28, 38 and 39, welfare equipment, the small-multifunction and night-visit period
            ' flags, the two medical fee codes, type 76 whose name contains 初期加算, and reduction
            ' rows. For example, type 76 named with 初期加算 is True, and type 76 with neither word is
            ' False. No match reaches the end of the getter, which yields False.
            If i = 27 OrElse _
               i = 28 OrElse _
               i = 38 OrElse _
               i = 39 OrElse _
               Is小規模多機能_期間あり_スケジュール OrElse _
               Is夜間訪問_期間あり_スケジュール OrElse _
               (21 <= i AndAlso i <= 26) OrElse _
               Is福祉用具 OrElse _
               mAdo_Welnolio.Is医療_情報提供療養費スケジュール(サービスコード) OrElse _
               mAdo_Welnolio.Is医療_ターミナルケア療養費スケジュール(サービスコード) OrElse _
               (i = 76 AndAlso 0 < InStr(サービスコード名称, "初期加算")) OrElse _
               Is地域密着型_7X_減算行 Then

                Return True
            End If
        End Get
    End Property

    ReadOnly Property Is地域密着型_7X_減算行() As Boolean
        Get
            ' A reduction row is a type 76, 77 or 13 item whose code name contains 減算. Such rows
            ' are period items and are still hit-tested in either view mode.
            If intサービス種類 = 76 _
              OrElse intサービス種類 = 77 _
              OrElse intサービス種類 = 13 Then
                If 0 < InStr(サービスコード名称, "減算") Then
                    Return True
                End If
            End If
            Return False
        End Get
    End Property
    ReadOnly Property intサービス種類() As Integer
        Get
            Return fc.ToInt(対象_サービス種類, False)
        End Get
    End Property

    ''' <summary>
    ''' Builds a one-line text for the item: new/existing marker, a ● when it is in the shared
    ''' selection list, provider key, start and end (dates only for period items, date plus HH:mm
    ''' otherwise), the first two characters of the type, the code name and the key. A null start or
    ''' end date leaves that side empty.
    ''' </summary>
    ReadOnly Property aDebug情報() As String
        Get
            Dim s As String = ""
            Dim s開始日付 As String = ""
            Dim ss As String = ""
            If Not mAdo.isNullDate(サービス開始日時) Then

                If Is期間あり_スケジュール Then
                    s開始日付 = fc.d日付関係.和暦YMD(サービス開始日時, False)
                Else
                    s開始日付 = fc.d日付関係.和暦YMD(サービス開始日時, False) & " " & fc.d日付関係.時間HM(サービス開始日時, False)
                End If

            End If
            If Not mAdo.isNullDate(サービス終了日時) Then

                If Is期間あり_スケジュール Then
                    ss = fc.d日付関係.和暦YMD(サービス終了日時, False)
                Else
                    ss = fc.d日付関係.和暦YMD(サービス終了日時, False) & " " & fc.d日付関係.時間HM(サービス終了日時, False)
                End If

            End If
            Dim sNewKisoFlag As String = ""
            If Isサービス種類ボタンのクリックによる新規作成 Then
                sNewKisoFlag &= " (新)"
            Else
                sNewKisoFlag &= " <既>"
            End If
            If 選択中スケジュールリスト IsNot Nothing AndAlso 選択中スケジュールリスト.Contains(Me) Then
                sNewKisoFlag &= " ●"                        '選択中
            Else
                sNewKisoFlag &= " 　"                        '未選択
            End If
            Dim sSpan As String = ""
            ' The pro-rated span text is built here, but the final string below does not include
            ' sSpan.
            If 0 < 日割_開始日付 Then
                sSpan = String.Format("(日割{0,2}日～{1,2}日) ", 日割_開始日付, 日割_終了日付)
            End If
            s = sNewKisoFlag & " 事:" & FK_サービス事業所 & " " & s開始日付 & "～" & ss & " " & Mid(対象_サービス種類, 1, 2) & ":" & サービスコード名称 & " 更新キー:" & 更新キー
            Return s
        End Get
    End Property

    ''' <summary>
    ''' Shadows replaces ToString only on calls made through this type. A call through an
    ''' Object-typed reference still runs Object.ToString.
    ''' </summary>
    Public Shadows Function ToString() As String
        Return aDebug情報
    End Function

    ''' <summary>
    ''' Shared by every instance. MouseMove sets top/bottom resize mode when the cursor hovers an
    ''' edge, MouseDown sets DragMiddle, and MouseUp and each factory reset it to DragNone.
    ''' </summary>
    Public Shared IsInDrag As en.Mouseドラッグ状態
    ''' <summary>
    ''' Anchor of the last applied mouse position. MouseMove works out each step's delta as this
    ''' anchor minus the current position.
    ''' </summary>
    Public Shared mDragPoint As System.Drawing.Point

    Public Shared 複写元スケジュールリスト As List(Of c表示用スケジュール_共通) = Nothing
    ''' <summary>
    ''' Shared selection. Nothing and an empty list mean different things: a click on empty space
    ''' sets Nothing, while Reset選択中解除_表示スケジュール installs an empty list, which MouseMove then treats
    ''' as an active but empty selection.
    ''' </summary>
    Public Shared 選択中スケジュールリスト As List(Of c表示用スケジュール_共通) = Nothing

    ''' <summary>
    ''' Replaces this container's list with a new filtered list. Outside provider mode every item is
    ''' kept. In provider mode with the debug option, other providers' items are kept but flagged in
    ''' place as 他社. In normal provider mode, non-facility builds drop items whose type and provider
    ''' are not the own company's.
    ''' </summary>
    Public Sub LoadData(ByRef iスケジュールリスト As List(Of c表示用スケジュール_共通))

        Dim li As New List(Of c表示用スケジュール_共通)

        For Each dat As c表示用スケジュール_共通 In iスケジュールリスト

            If fc.Isサービス提供モード Then
                If PropIni.IsDebug提供モード_他社スケジュール表示 Then
                    '提供モードでDEBUG
                    If Not mCashManager.Get自社情報().Is自社_サービス提供事業所(fc.ToInt(dat.対象_サービス種類, False), dat.FK_サービス事業所) Then
                        dat.Is他社スケジュール = True
                    End If
                Else
                    '提供モードでは施設系以外は「自社」のデータしか表示されない。
                    If fc.Is施設系 = False Then
                        If Not mCashManager.Get自社情報().Is自社_サービス提供事業所(fc.ToInt(dat.対象_サービス種類, False), dat.FK_サービス事業所) Then
                            Continue For
                        End If
                    End If
                End If
            End If
            li.Add(dat)
        Next

        Me.表示用スケジュールリスト = li
    End Sub

    ''' <summary>
    ''' Stores the caller's list reference as is, or a new empty list for Nothing, so code that
    ''' reads these display-only items does not have to check for Nothing.
    ''' </summary>
    Public Sub LoadData_ペアとなるプランまたは実績(ByRef iスケジュールリスト As List(Of c表示用スケジュール_共通))
        If iスケジュールリスト Is Nothing Then
            表示のみ_表示用スケジュールリスト = New List(Of c表示用スケジュール_共通)
        Else
            Me.表示のみ_表示用スケジュールリスト = iスケジュールリスト
        End If
    End Sub

    ''' <summary>
    ''' Same contract as the paired loader: the passed list itself is stored, or an empty one when
    ''' Nothing is given.
    ''' </summary>
    Public Sub LoadData_計画書(ByRef iスケジュールリスト As List(Of c表示用スケジュール_共通))
        If iスケジュールリスト Is Nothing Then
            表示用サービス計画書リスト = New List(Of c表示用スケジュール_共通)
        Else
            Me.表示用サービス計画書リスト = iスケジュールリスト
        End If
    End Sub

    ''' <summary>
    ''' Pixel rectangle of the item on the picture box. Hit-testing treats left..left+width-1 and
    ''' top..top+height-1 as inside, and MouseMove changes these values in place while dragging.
    ''' </summary>
    Public left As Integer
    Public top As Integer
    Public width As Integer
    Public height As Integer

    ''' <summary>
    ''' The items this container draws and hit-tests. It stays Nothing until LoadData runs, and
    ''' findスケジュールInポイント returns Nothing while it is unset.
    ''' </summary>
    Public 表示用スケジュールリスト As List(Of c表示用スケジュール_共通) = Nothing

    Public 表示用サービス計画書リスト As List(Of c表示用スケジュール_共通) = Nothing
    Public 表示のみ_表示用スケジュールリスト As List(Of c表示用スケジュール_共通) = Nothing

    ''' <summary>
    ''' Either 通常 or 選択中 in the shown code. Hit-testing prefers a selected item, and the mouse
    ''' handlers keep this field in step with the shared selection list.
    ''' </summary>
    Public Isボタン_状態 As en.ボタン_状態

    ''' <summary>
    ''' Copies into Me the fields of the source item, with a new key and a reset button state.
    ''' Fields such as Is変更中スケジュール, Is削除済みスケジュール, Is〆記録あり and the balloon kind are not copied and
    ''' keep their defaults. The item list reference is shared with the source, not copied.
    ''' </summary>
    Sub Clone(ByRef fromスケジュール As c表示用スケジュール_共通)

        Dim toスケジュール As c表示用スケジュール_共通 = Me
        Dim fromSD As c表示用スケジュール_共通 = fromスケジュール

        ' A fresh GUID makes the copy a separate row. The source key lives on only in 複写元_更新キー.
        toスケジュール.更新キー = System.Guid.NewGuid.ToString
        toスケジュール.複写元_更新キー = fromSD.更新キー
        toスケジュール.FK_利用者 = fromSD.FK_利用者
        toスケジュール.対象_サービス種類 = fromSD.対象_サービス種類
        toスケジュール.対象_曜日 = fromSD.対象_曜日
        toスケジュール.サービス開始日時 = fromSD.サービス開始日時
        toスケジュール.サービス終了日時 = fromSD.サービス終了日時
        toスケジュール.サービスコード = fromSD.サービスコード
        toスケジュール.FK_サービス事業所 = fromSD.FK_サービス事業所
        toスケジュール.サービス計画書表示用_サービス事業所名 = fromSD.サービス計画書表示用_サービス事業所名
        toスケジュール.福祉用具_貸与品の種類 = fromSD.福祉用具_貸与品の種類
        toスケジュール.福祉用具_商品名 = fromSD.福祉用具_商品名
        toスケジュール.福祉用具_商品コード = fromSD.福祉用具_商品コード
        ' Read through the source's getter, so this is 0 unless the source's type parses to 11.
        toスケジュール.訪問介護_実サービス時間数 = fromSD.訪問介護_実サービス時間数
        toスケジュール.サービス種類別_サービス事業所名 = fromSD.サービス種類別_サービス事業所名
        toスケジュール.サービス事業所_Tel = fromSD.サービス事業所_Tel
        toスケジュール.サービスコード名称 = fromSD.サービスコード名称
        toスケジュール.日割_開始日付 = fromSD.日割_開始日付
        toスケジュール.日割_終了日付 = fromSD.日割_終了日付
        toスケジュール.Is通院乗降 = fromSD.Is通院乗降
        ' The flag is copied before the kind. If the kind is 宿泊, the setter below sets the flag to
        ' True again anyway.
        toスケジュール.Is小規模多機能_宿泊スケジュール = fromSD.Is小規模多機能_宿泊スケジュール
        toスケジュール.Is小規模多機能_期間あり_スケジュール = fromSD.Is小規模多機能_期間あり_スケジュール
        toスケジュール.小規模多機能_サービス種別 = fromSD.小規模多機能_サービス種別
        toスケジュール.Is夜間訪問_期間あり_スケジュール = fromSD.Is夜間訪問_期間あり_スケジュール
        toスケジュール.Is保険外_一回単位_スケジュール = fromSD.Is保険外_一回単位_スケジュール

        toスケジュール.Is他社スケジュール = fromSD.Is他社スケジュール

        toスケジュール.ヘルパー1氏名 = fromSD.ヘルパー1氏名
        toスケジュール.ヘルパー2氏名 = fromSD.ヘルパー2氏名
        toスケジュール.Isボタン_状態 = en.ボタン_状態.通常

        toスケジュール.left = fromSD.left
        toスケジュール.top = fromSD.top
        toスケジュール.width = fromSD.width
        toスケジュール.height = fromSD.height

        toスケジュール.表示用スケジュールリスト = fromSD.表示用スケジュールリスト

        ' This clears only the local reference. The caller's variable, although passed ByRef,
        ' still points to the source.
        fromSD = Nothing
    End Sub

    ''' <summary>
    ''' Builds a new in-progress item for a fresh placement. Its key is a new GUID and it is marked
    ''' as being edited. The empty type or user and null dates are reported through fc._Assert
    ''' before the item is built.
    ''' </summary>
    Public Shared Function Create仮作成_表示用スケジュール(ByVal i対象_サービス種類 As String _
                             , ByVal iFK_利用者 As String _
                             , ByVal i対象_曜日 As String _
                             , ByVal iサービス開始日時 As DateTime _
                             , ByVal iサービス終了日時 As DateTime _
                             , ByVal i対象_FK_サービス事業者 As String _
                             ) As c表示用スケジュール_共通
        fc._Assert(i対象_サービス種類 <> "", "c表示用スケジュール_共通：Create作成時初期_表示用スケジュール() 【サービス種類】が未設定")
        fc._Assert(iFK_利用者 <> "", "c表示用スケジュール_共通：Create作成時初期_表示用スケジュール() 【FK_利用者】が未設定")
        fc._Assert(Not mAdo.isNullDate(iサービス開始日時), "c表示用スケジュール_共通：Create作成時初期_表示用スケジュール() 【サービス開始日時】が未設定")          'キャンセルは nullが入る。
        fc._Assert(Not mAdo.isNullDate(iサービス終了日時), "c表示用スケジュール_共通：Create作成時初期_表示用スケジュール() 【サービス終了日時】が未設定")          'キャンセルは nullが入る。

        Dim cur As c表示用スケジュール_共通 = New c表示用スケジュール_共通
        With cur
            .更新キー = System.Guid.NewGuid.ToString

            .対象_サービス種類 = i対象_サービス種類
            .対象_曜日 = i対象_曜日
            ' For a weekday pattern only the time of day matters, so both times move to a fixed
            ' day. For example, 09:30 and 10:15 keep 09:30 and 10:15 and drop the given date.
            ' Without a weekday the full date-times are kept.
            If i対象_曜日 <> "" Then
                .サービス開始日時 = CDate("2099-01-01 " & fc.d日付関係.時間HM(iサービス開始日時, False))
                .サービス終了日時 = CDate("2099-01-01 " & fc.d日付関係.時間HM(iサービス終了日時, False))
            Else
                .サービス開始日時 = iサービス開始日時
                .サービス終了日時 = iサービス終了日時
            End If
            .FK_サービス事業所 = i対象_FK_サービス事業者
            .Is変更中スケジュール = True
        End With

        Return cur
    End Function


    ''' <summary>
    ''' Maps each weekly database row to a display item, one for one and in the same order. The
    ''' shared drag state is reset to DragNone once all rows are mapped.
    ''' </summary>
    Public Shared Function Create週間スケジュールリスト(ByRef fromList As List(Of c週間DB_データ)) As List(Of c表示用スケジュール_共通)
        Dim ToList As List(Of c表示用スケジュール_共通) = New List(Of c表示用スケジュール_共通)()

        For Each read As c週間DB_データ In fromList

            With read
                Dim cur As c表示用スケジュール_共通 = New c表示用スケジュール_共通
                cur.更新キー = .更新キー
                cur.FK_利用者 = .FK_利用者
                cur.対象_サービス種類 = .対象_サービス種類
                cur.対象_曜日 = .対象_曜日
                cur.サービス開始日時 = .サービス開始日時
                cur.サービス終了日時 = .サービス終了日時
                cur.Is通院乗降 = .Is通院乗降

                ' A hospital boarding item always shows as 30 minutes from its start, whatever end
                ' the row has. For example, a start of 08:40 gives an end of 09:10. MouseMove also
                ' blocks resizing these items.
                If cur.Is通院乗降 Then
                    cur.サービス終了日時 = DateAdd(DateInterval.Minute, 30, .サービス開始日時)
                End If

                ' Is通所系スケジュール has no setter, so the factories write its backing field directly.
                cur.mIs通所系スケジュール_週間または月間から = .Is通所系スケジュール
                ' True only for a type 99 row that is also a day-service schedule.
                cur.Is通所日付別専用の保険外単独サービス = ((99 = .Intサービス種類) AndAlso .Is通所系スケジュール)

                ' With the small-multifunction license, the row's kind goes through the common
                ' cast. Without it, only types 73, 75 and 77 are mapped by hand (1 通所, 2 訪問, 3 宿泊,
                ' 6 訪問看護, anything else 未定義), and other types keep the enum's default.
                If fc.Is小規模多機能版_認証済み Then
                    cur.小規模多機能_サービス種別 = c共通_各サービス.小規模多機能.Cast小規模多機能サービス種別(.対象_7X_小規模多機能_サービス種別)
                ElseIf (.Intサービス種類 = 73 _
                    OrElse .Intサービス種類 = 75 _
                    OrElse .Intサービス種類 = 77) Then
                    If fc.ToInt(.対象_7X_小規模多機能_サービス種別, False) = 1 Then
                        cur.小規模多機能_サービス種別 = en.小規模多機能サービス種別.通所
                    ElseIf fc.ToInt(.対象_7X_小規模多機能_サービス種別, False) = 2 Then
                        cur.小規模多機能_サービス種別 = en.小規模多機能サービス種別.訪問
                    ElseIf 3 = fc.ToInt(.対象_7X_小規模多機能_サービス種別, False) Then
                        cur.小規模多機能_サービス種別 = en.小規模多機能サービス種別.宿泊
                    ElseIf 6 = fc.ToInt(.対象_7X_小規模多機能_サービス種別, False) Then
                        cur.小規模多機能_サービス種別 = en.小規模多機能サービス種別.複合型サービス_訪問看護
                    Else
                        cur.小規模多機能_サービス種別 = en.小規模多機能サービス種別.未定義
                    End If
                End If

                cur.サービス種類別_サービス事業所名 = .サービス事業所名
                cur.サービス事業所_Tel = .サービス事業所Tel
                ' Helper names come from the staff cache by the row's helper IDs, and the tooltip
                ' prints them only when non-empty.
                cur.ヘルパー1氏名 = mCashManager.Get職員情報(.HA_ヘルパー１ｉｄ).氏名
                cur.ヘルパー2氏名 = mCashManager.Get職員情報(.HA_ヘルパー２ｉｄ).氏名

                cur.サービスコード = .対象_サービスコード
                cur.サービスコード名称 = .サービスコード名称

                ' For type 99, the registered out-of-insurance service's billing name replaces the
                ' row's name when its billing code is non-empty. Otherwise the row's own name
                ' stays, and the tooltip labels such an item *削除済み*.
                If fc.ToInt(.対象_サービス種類, False) = 99 Then
                    Dim db_保険外 As cデータ_登録_保険外サービス = mCashManager.Get保険外サービス情報(.対象_99_保険外コード)
                    If "" <> db_保険外.課金コード Then
                        cur.サービスコード名称 = db_保険外.課金名称
                    End If
                End If

                cur.FK_サービス事業所 = .FK_サービス事業所
                cur.Isボタン_状態 = en.ボタン_状態.通常
                cur.サービス計画書表示用_サービス事業所名 = ""
                ' Stored for every type. The getter still hides it unless the type is 11.
                cur.訪問介護_実サービス時間数 = .対象_11_実サービス時間数

                If fc.ToInt(.対象_サービス種類, False) = 99 Then
                    ' Out-of-insurance items whose time-designation class is 1 are counted per
                    ' visit, and the tooltip then shows a 00:00–23:59 span as a single day.
                    cur.Is保険外_一回単位_スケジュール = fc.ToInt(.対象_99_時間指定区分, False) = 1
                End If

                cur._p吹き出し_訪問看護_サービス別 = c表示用スケジュール_共通.en吹き出し_訪問看護_サービス別.介護保険用

                ' Kind 1 or 2 comes first. Medical data only matters when the kind is neither.
                If fc.ToInt(.対象_13_サービス種別, False) = 1 OrElse fc.ToInt(.対象_13_サービス種別, False) = 2 Then
                    cur._p吹き出し_訪問看護_サービス別 = c表示用スケジュール_共通.en吹き出し_訪問看護_サービス別.定期巡回用
                ElseIf read._医療_週間DB_データ IsNot Nothing Then
                    cur._p吹き出し_訪問看護_サービス別 = c表示用スケジュール_共通.en吹き出し_訪問看護_サービス別.医療保険用
                End If

                ToList.Add(cur)
            End With
        Next

        IsInDrag = en.Mouseドラッグ状態.DragNone

        Return ToList
    End Function

    ''' <summary>
    ''' 週間表示の作成（計画書のみ）
    ''' </summary>
    Public Shared Function Create計画書_週間スケジュールリスト(ByRef fromList As List(Of c週間DB_計画書)) As List(Of c表示用スケジュール_共通)
        ' Plan-sheet rows give only type, weekday, times, boarding flag, small-multifunction kind
        ' and plan provider name. User, provider key, code and staff fields stay unset. The
        ' small-multifunction cast runs without any license check.
        Dim ToList As List(Of c表示用スケジュール_共通) = New List(Of c表示用スケジュール_共通)()

        For Each read As c週間DB_計画書 In fromList

            With read
                Dim cur As c表示用スケジュール_共通 = New c表示用スケジュール_共通
                cur.更新キー = .更新キー
                cur.対象_サービス種類 = .対象_サービス種類
                ' Type 99 plan rows carry their name inside the type string. For example, a type
                ' value of "99 abc" gives "abc".
                If 99 = fc.ToInt(.対象_サービス種類, False) Then
                    cur.サービスコード名称 = Mid(.対象_サービス種類, 4)
                End If
                cur.小規模多機能_サービス種別 = c共通_各サービス.小規模多機能.Cast小規模多機能サービス種別(.対象_7X_小規模多機能_サービス種別)
                cur.対象_曜日 = .対象_曜日
                cur.サービス開始日時 = .サービス開始日時
                cur.サービス終了日時 = .サービス終了日時
                cur.Is通院乗降 = .Is通院乗降

                If cur.Is通院乗降 Then
                    cur.サービス終了日時 = DateAdd(DateInterval.Minute, 30, .サービス開始日時)
                End If

                cur.Isボタン_状態 = en.ボタン_状態.通常
                ' Only the plan provider name is filled. In plan mode the tooltip prints that name
                ' and none of the other provider fields.
                cur.サービス計画書表示用_サービス事業所名 = .対象_サービス事業所名


                ToList.Add(cur)
            End With
        Next

        IsInDrag = en.Mouseドラッグ状態.DragNone

        Return ToList
    End Function

    ''' <summary>
    ''' Like the weekly factory, but also sets pro-rated days, the small-multifunction and
    ''' night-visit flags, welfare-equipment details and the 〆 flag. iサービス終了記録 is indexed by day of
    ''' month and must have a non-Nothing entry for each start day it is asked about.
    ''' </summary>
    Public Shared Function Create月間スケジュールリスト(ByRef fromList As List(Of c月間DB_データ) _
                                                         , ByVal iサービス終了記録() As List(Of cデータ_サービス開始終了記録)) As List(Of c表示用スケジュール_共通)
        Dim ToList As List(Of c表示用スケジュール_共通) = New List(Of c表示用スケジュール_共通)()

        For Each read As c月間DB_データ In fromList

            With read
                Dim cur As c表示用スケジュール_共通 = New c表示用スケジュール_共通

                ' The 〆 check runs only in the results-management tab and only for day-service
                ' rows. Other rows leave Is〆記録あり False.
                If Run.MajorNo = en.タブボタン_番号.実績管理 AndAlso read.Is通所系スケジュール Then
                    cur.mIs通所系スケジュール_週間または月間から = .Is通所系スケジュール

                    Dim i日付D As Integer = fc.d日付関係.日付D_Int(.サービス開始日時)
                    If iサービス終了記録 IsNot Nothing AndAlso 0 < iサービス終了記録(i日付D).Count Then
                        ' Records are scanned in order. A 〆 sets the flag, and the first cancel,
                        ' 中止 or 欠席 clears it and ends the scan. So [〆, 欠席] gives False, and [欠席,
                        ' 〆] also gives False because the scan stops before the 〆.
                        For Each d As cデータ_サービス開始終了記録 In iサービス終了記録(i日付D)
                            If d._p記録区分 = en.サービス開始終了記録.〆 Then
                                cur.Is〆記録あり = True
                            End If

                            If d._p記録区分 = en.サービス開始終了記録.キャンセル _
                                OrElse d._p記録区分 = en.サービス開始終了記録.中止 _
                                OrElse d._p記録区分 = en.サービス開始終了記録.欠席 Then
                                cur.Is〆記録あり = False
                                Exit For
                            End If
                        Next
                    End If
                End If

                ' Unlike the weekly factory, the out-of-insurance part comes from the row's own
                ' flag and not from type 99.
                cur.Is通所日付別専用の保険外単独サービス = (read.Is保険外_スケジュール AndAlso read.Is通所系スケジュール)

                cur.更新キー = .更新キー
                cur.FK_利用者 = .FK_利用者
                cur.対象_サービス種類 = .対象_サービス種類
                cur.サービス開始日時 = .サービス開始日時
                cur.サービス終了日時 = .サービス終了日時
                cur.日割_開始日付 = .対象_XX_日割開始日
                cur.日割_終了日付 = .対象_XX_日割終了日
                cur.Is通院乗降 = .Is通院乗降

                If cur.Is通院乗降 Then
                    cur.サービス終了日時 = DateAdd(DateInterval.Minute, 30, .サービス開始日時)
                End If

                ' The DB flag is set first and the kind after it, so a 宿泊 kind forces the lodging
                ' flag to True even when the row says False.
                cur.Is小規模多機能_宿泊スケジュール = .Is小規模多機能_宿泊スケジュール
                cur.Is小規模多機能_期間あり_スケジュール = .Is小規模多機能_期間あり_スケジュール
                cur.小規模多機能_サービス種別 = c共通_各サービス.小規模多機能.Cast小規模多機能サービス種別(read.対象_7X_小規模多機能_サービス種別)
                cur.Is夜間訪問_期間あり_スケジュール = .Is夜間訪問_期間あり_スケジュール
                cur.Is保険外_一回単位_スケジュール = .Is保険外_一回単位_スケジュール

                cur.サービス種類別_サービス事業所名 = .サービス事業所名
                cur.サービス事業所_Tel = .サービス事業所Tel
                cur.サービスコード = .対象_サービスコード
                cur.サービスコード名称 = .サービスコード名称

                If fc.ToInt(.対象_サービス種類, False) = 99 Then
                    Dim db_保険外 As cデータ_登録_保険外サービス = mCashManager.Get保険外サービス情報(.対象_99_保険外コード)
                    If "" <> db_保険外.課金コード Then
                        cur.サービスコード名称 = db_保険外.課金名称
                    End If
                End If

                cur.FK_サービス事業所 = .FK_サービス事業所
                cur.福祉用具_貸与品の種類 = .対象_17_貸与品の種類
                ' Everything up to and including the first "." is dropped from the equipment kind.
                ' For example, "12.abc" becomes "abc", and a value without a dot stays as it is.
                If InStr(.対象_17_貸与品の種類, ".") > 0 Then
                    cur.福祉用具_貸与品の種類 = Mid(.対象_17_貸与品の種類, InStr(.対象_17_貸与品の種類, ".") + 1)
                End If
                cur.福祉用具_商品名 = .対象_17_商品名
                cur.福祉用具_商品コード = .対象_17_商品コード

                ' Staff names for the monthly view come from the row's assignee IDs instead of the
                ' weekly helper IDs.
                cur.ヘルパー1氏名 = mCashManager.Get職員情報(.担当者_ID1).氏名
                cur.ヘルパー2氏名 = mCashManager.Get職員情報(.担当者_ID2).氏名

                cur.訪問介護_実サービス時間数 = .対象_11_実サービス時間数

                cur.Isボタン_状態 = en.ボタン_状態.通常

                ' There is no medical branch here, so monthly items are either 介護保険用 or 定期巡回用.
                cur._p吹き出し_訪問看護_サービス別 = c表示用スケジュール_共通.en吹き出し_訪問看護_サービス別.介護保険用

                If fc.ToInt(.対象_13_サービス種別, False) = 1 OrElse fc.ToInt(.対象_13_サービス種別, False) = 2 Then
                    cur._p吹き出し_訪問看護_サービス別 = c表示用スケジュール_共通.en吹き出し_訪問看護_サービス別.定期巡回用
                End If

                ToList.Add(cur)
            End With
        Next

        IsInDrag = en.Mouseドラッグ状態.DragNone

        Return ToList
    End Function


    ''' <summary>
    ''' Empty in this base type. Drawing is left to overriding types.
    ''' </summary>
    Public Overridable Sub Showスケジュール(ByVal g As System.Drawing.Graphics)

    End Sub

    ''' <summary>
    ''' Starts a new empty shared selection and sets every item in this container's list back to 通常.
    ''' The list must already be loaded.
    ''' </summary>
    Public Sub Reset選択中解除_表示スケジュール()
        選択中スケジュールリスト = New List(Of c表示用スケジュール_共通)
        For Each sd As c表示用スケジュール_共通 In 表示用スケジュールリスト
            sd.Isボタン_状態 = en.ボタン_状態.通常
        Next
    End Sub

    ''' <summary>
    ''' Left click on an item: without Ctrl it selects only that item, and with Ctrl it toggles the
    ''' item in the selection. It also sets the drag anchor. Right click only prints a debug line. A
    ''' click on empty space drops both shared lists to Nothing and clears all highlights. The item
    ''' hit, or Nothing, is returned.
    ''' </summary>
    Public Overridable Function MouseDown(ByVal isKikan As Boolean, ByVal pic表示画面 As PictureBox, ByVal button As MouseButtons, ByVal x As Integer, ByVal y As Integer) As c表示用スケジュール_共通
        Dim cur As c表示用スケジュール_共通 = findスケジュールInポイント(isKikan, x, y)
        If cur IsNot Nothing Then
            If button = MouseButtons.Left Then
                Dim isCtrl As Boolean = My.Computer.Keyboard.CtrlKeyDown
                ' The selection restarts when there is none yet, when Ctrl is up, or when the
                ' hover set a top or bottom resize, so an edge drag always acts on the clicked
                ' item alone. This also makes sure the list is not Nothing for the loop below.
                If 選択中スケジュールリスト Is Nothing OrElse Not isCtrl _
                    OrElse IsInDrag = en.Mouseドラッグ状態.DragBottom _
                    OrElse IsInDrag = en.Mouseドラッグ状態.DragTop Then
                    Reset選択中解除_表示スケジュール()
                End If

                ' Membership is checked by 更新キー and not by reference, so a different object with
                ' the same key counts as already selected.
                Dim isExists As Boolean = False
                For Each sel As c表示用スケジュール_共通 In 選択中スケジュールリスト
                    If sel.更新キー = cur.更新キー Then
                        isExists = True
                        Exit For
                    End If
                Next

                ' Ctrl-clicking an item that is already highlighted takes it out of the selection.
                ' Any other click selects it.
                Dim isDeselect As Boolean = (cur.Isボタン_状態 = en.ボタン_状態.選択中 AndAlso isCtrl)
                If isDeselect Then
                    cur.Isボタン_状態 = en.ボタン_状態.通常
                    If isExists Then
                        選択中スケジュールリスト.Remove(cur)
                    End If
                Else
                    If Not isExists Then
                        選択中スケジュールリスト.Add(cur)
                    End If
                    cur.Isボタン_状態 = en.ボタン_状態.選択中
                    ' An edge-resize mode set by the hover is kept. Only a plain click starts a
                    ' move drag.
                    If IsInDrag = en.Mouseドラッグ状態.DragNone Then
                        IsInDrag = en.Mouseドラッグ状態.DragMiddle
                    End If
                    ' The anchor is the click point, and MouseMove measures its first delta from
                    ' here.
                    mDragPoint.X = x
                    mDragPoint.Y = y
                End If
                pic表示画面.Refresh()
            ElseIf button = MouseButtons.Right Then
                Debug.Print("週間ビュー：右ボタンクリック！！")
            End If
        Else
            選択中スケジュールリスト = Nothing
            複写元スケジュールリスト = Nothing
            ' Needs the item list to be loaded. It resets every highlight to match the emptied
            ' selection.
            For Each sd As c表示用スケジュール_共通 In 表示用スケジュールリスト
                sd.Isボタン_状態 = en.ボタン_状態.通常
            Next
            pic表示画面.Refresh()
        End If
        Return cur
    End Function

    ''' <summary>
    ''' On release with Ctrl held, items waiting in the shared copy-source list are added to this
    ''' container's list. Then the copy source is cleared and the drag mode returns to DragNone.
    ''' </summary>
    Public Overridable Sub MouseUp(ByVal pic表示画面 As PictureBox, ByVal button As MouseButtons, ByVal x As Integer, ByVal y As Integer)
        Dim isCtrl As Boolean = My.Computer.Keyboard.CtrlKeyDown
        If isCtrl AndAlso 複写元スケジュールリスト IsNot Nothing Then
            For Each sd As c表示用スケジュール_共通 In 複写元スケジュールリスト
                表示用スケジュールリスト.Add(sd)
            Next
        End If
        複写元スケジュールリスト = Nothing

        ' The reset sits inside the loop, so with an empty item list the drag mode is left as it
        ' was.
        For Each sd As c表示用スケジュール_共通 In 表示用スケジュールリスト
            With sd
                If IsInDrag <> en.Mouseドラッグ状態.DragNone Then
                    IsInDrag = en.Mouseドラッグ状態.DragNone
                End If
            End With
        Next
        pic表示画面.Refresh()
    End Sub

    ''' <summary>
    ''' Runs in two phases. With no button down, the hovered item's edges set the drag mode and
    ''' cursor. With the left button down and a selection in place, every selected item is resized
    ''' or moved by the mouse delta. The hovered item is returned, or the last selected item during
    ''' an edge resize.
    ''' </summary>
    Public Overridable Function MouseMove(ByVal isKikan As Boolean, ByVal pic表示画面 As PictureBox, ByVal button As MouseButtons, ByVal x As Integer, ByVal y As Integer, Optional ByVal isNoAction_Top As Boolean = False, Optional ByVal isNoAction_Bottom As Boolean = False) As c表示用スケジュール_共通
        Dim cur As c表示用スケジュール_共通 = findスケジュールInポイント(isKikan, x, y)
        If cur IsNot Nothing Then
            ' Hospital boarding items are a fixed 30 minutes, so both edges are closed to
            ' resizing.
            If cur.Is通院乗降 Then
                isNoAction_Top = True
                isNoAction_Bottom = True
            End If
            ' The mode is fixed only while no button is pressed, so it cannot change in the middle
            ' of a drag. Other providers' items never get an edge mode.
            If Not cur.Is他社スケジュール AndAlso button = MouseButtons.None Then
                ' The top band is three pixels around top. For example, top=100 accepts y from 99
                ' to 101, within the item's width.
                If Not isNoAction_Top And cur.top - 1 <= y And y <= cur.top + 1 And cur.left <= x And x <= cur.left + cur.width Then
                    IsInDrag = en.Mouseドラッグ状態.DragTop
                    pic表示画面.Cursor = Cursors.HSplit
                ElseIf Not isNoAction_Bottom And cur.top + cur.height - 1 - 1 <= y And y <= cur.top + cur.height - 1 + 1 And cur.left <= x And x <= cur.left + cur.width Then
                    IsInDrag = en.Mouseドラッグ状態.DragBottom
                    pic表示画面.Cursor = Cursors.HSplit
                Else
                    IsInDrag = en.Mouseドラッグ状態.DragNone
                    pic表示画面.Cursor = Cursors.Hand
                End If
            End If
        Else
            pic表示画面.Cursor = Cursors.Default
            If button = MouseButtons.None Then
                pic表示画面.Cursor = Cursors.Default
                IsInDrag = en.Mouseドラッグ状態.DragNone
            End If
        End If

        Dim dx As Integer
        Dim dy As Integer
        If 選択中スケジュールリスト IsNot Nothing Then
            ' A drag goes on even when the cursor has left every item, as long as it is not over
            ' another provider's item.
            If cur Is Nothing OrElse Not cur.Is他社スケジュール Then
                If button = MouseButtons.Left Then
                    dx = 0
                    dy = 0
                    If IsInDrag = en.Mouseドラッグ状態.DragTop Then
                        ' The delta is positive when the mouse moves up. For example, anchor 120
                        ' and y=110 give dy=10, so top drops by 10 and height grows by 10. An item
                        ' is changed only if it keeps more than 6 px of height.
                        dy = mDragPoint.Y - y
                        For Each sd As c表示用スケジュール_共通 In 選択中スケジュールリスト
                            With sd
                                cur = sd
                                If .height + dy > 6 Then
                                    .top -= dy
                                    .height += dy
                                    pic表示画面.Refresh()
                                    mDragPoint.X = x
                                    mDragPoint.Y = y
                                End If
                            End With
                        Next
                        pic表示画面.Cursor = Cursors.HSplit
                    ElseIf IsInDrag = en.Mouseドラッグ状態.DragBottom Then
                        For Each sd As c表示用スケジュール_共通 In 選択中スケジュールリスト
                            With sd
                                cur = sd
                                ' Each item's bottom row snaps to the cursor on its own. For
                                ' example, top=100 and height=40 (bottom row 139) with y=150 give
                                ' dy=-11 and a new height of 51. The change is refused if the
                                ' height would not stay above 6.
                                dy = .top + .height - 1 - y
                                If .height - dy > 6 Then
                                    .height -= dy
                                    pic表示画面.Refresh()
                                    mDragPoint.X = x
                                    mDragPoint.Y = y
                                End If
                            End With
                        Next
                        pic表示画面.Cursor = Cursors.HSplit
                    ElseIf IsInDrag = en.Mouseドラッグ状態.DragMiddle Then
                        For Each sd As c表示用スケジュール_共通 In 選択中スケジュールリスト
                            With sd
                                ' The anchor is updated only after the loop, so every selected
                                ' item moves by the same delta. There is no bounds limit on a
                                ' move.
                                dx = mDragPoint.X - x
                                .left -= dx
                                dy = mDragPoint.Y - y
                                .top -= dy
                            End With
                        Next
                        pic表示画面.Refresh()
                        pic表示画面.Cursor = Cursors.Hand
                        mDragPoint.X = x
                        mDragPoint.Y = y
                    End If
                End If
            End If
        End If
        Return cur
    End Function

    ''' <summary>
    ''' Returns the item under the point for the current view mode, where isKikan means the period
    ''' view. A selected item under the point wins at once. Otherwise the last ordinary item hit
    ''' wins, then a no-time out-of-insurance item, then a reduction row, then a lodging item, and
    ''' within each group the later item in the list wins.
    ''' </summary>
    Public Function findスケジュールInポイント(ByVal isKikan As Boolean, ByVal x As Integer, ByVal y As Integer) As c表示用スケジュール_共通
        If 表示用スケジュールリスト Is Nothing Then
            Return Nothing
        End If

        Dim find保険外 As c表示用スケジュール_共通 = Nothing
        Dim find減算行 As c表示用スケジュール_共通 = Nothing
        Dim find宿泊 As c表示用スケジュール_共通 = Nothing
        Dim findSd As c表示用スケジュール_共通 = Nothing

        For Each sd As c表示用スケジュール_共通 In 表示用スケジュールリスト
            ' Items whose period type does not match the view are skipped. No-time
            ' out-of-insurance, lodging and reduction rows are hit-tested in both modes.
            If isKikan <> sd.Is期間あり_スケジュール _
                AndAlso Not sd.Is保険外_時間指定なし_スケジュール _
                AndAlso Not sd.Is小規模多機能_宿泊スケジュール Then
                If Not sd.Is地域密着型_7X_減算行 Then
                    Continue For
                End If
            End If

            If sd.left <= x And x <= sd.left + sd.width - 1 And sd.top <= y And y <= sd.top + sd.height - 1 Then
                If sd.Is保険外_時間指定なし_スケジュール Then
                    find保険外 = sd
                ElseIf sd.Is地域密着型_7X_減算行 Then
                    find減算行 = sd
                ElseIf sd.Is小規模多機能_宿泊スケジュール Then
                    find宿泊 = sd
                Else
                    findSd = sd
                End If
                ' Stopping at a selected item lets a drag start on a selection that overlaps other
                ' items.
                If sd.Isボタン_状態 = en.ボタン_状態.選択中 Then
                    findSd = sd
                    Exit For
                End If
            End If
        Next

        If findSd Is Nothing AndAlso find保険外 IsNot Nothing Then
            Return find保険外
        End If
        If findSd Is Nothing AndAlso find減算行 IsNot Nothing Then
            Return find減算行
        End If
        If findSd Is Nothing AndAlso find宿泊 IsNot Nothing Then
            Return find宿泊
        End If
        Return findSd
    End Function

    ''' <summary>
    ''' Builds the multi-line hover text. The first line holds the time or day span, kind tag, code,
    ''' name, actual minutes and pro-rated range. Then come provider lines, which depend on plan
    ''' mode and on whether the code is medical.
    ''' </summary>
    Public Shared Function Makeツールチップ情報(ByVal sd As c表示用スケジュール_共通) As String
        Const cr As String = vbCrLf

        Dim s As String = ""
        With sd
            Dim s1 As String

            s1 = String.Format("  {0}-{1}", fc.d日付関係.時間HM(.サービス開始日時, False), fc.d日付関係.時間HM(.サービス終了日時, False))

            ' Period-like items show day-of-month bounds in place of times. For example, the 1st
            ' to the 31st gives "  1日-31日".
            If .Is福祉用具 OrElse .Is期間あり_スケジュール OrElse .Is小規模多機能_期間あり_スケジュール Then
                s1 = String.Format("  {0}日-{1}日", fc.d日付関係.日付D(.サービス開始日時), fc.d日付関係.日付D(.サービス終了日時))
            Else

                ' A per-visit out-of-insurance item spanning 00:00 to 23:59 shows only its day,
                ' padded with spaces. Otherwise it keeps the time span.
                If .Is保険外_一回単位_スケジュール Then
                    If "00:00" = fc.d日付関係.時間HM(.サービス開始日時, False) AndAlso _
                       "23:59" = fc.d日付関係.時間HM(.サービス終了日時, False) Then
                        s1 = String.Format("  {0}日      ", fc.d日付関係.日付D(.サービス開始日時))
                    End If
                ElseIf .Is通院乗降 Then
                    s1 = String.Format("  {0}", fc.d日付関係.時間HM(.サービス開始日時, False))
                ' Lodging shows no time at all, only padding of the same width.
                ElseIf .Is小規模多機能_宿泊スケジュール OrElse en.小規模多機能サービス種別.宿泊 = .小規模多機能_サービス種別 Then
                    s1 = "          "
                End If
            End If


            ' Only positive kind values add a tag. The 訪問 label depends on the compound-service
            ' license.
            If .小規模多機能_サービス種別 > 0 Then
                If en.小規模多機能サービス種別.通所 = .小規模多機能_サービス種別 Then
                    s1 &= "【通い】"
                ElseIf en.小規模多機能サービス種別.訪問 = .小規模多機能_サービス種別 Then
                    If fc.Is複合型サービス版_認証済み Then
                        s1 &= "【訪介】"
                    Else
                        s1 &= "【訪問】"
                    End If
                ElseIf en.小規模多機能サービス種別.複合型サービス_訪問看護 = .小規模多機能_サービス種別 Then
                    s1 &= "【訪看】"
                ElseIf en.小規模多機能サービス種別.宿泊 = .小規模多機能_サービス種別 Then
                    s1 &= "【宿泊】"
                End If
            End If

            If .Is保険外 Then

                If .サービスコード <> "" Then

                    ' Out-of-insurance items show their code in brackets. If the registered
                    ' service's billing code is empty, the tooltip marks it *削除済み*.
                    s1 &= " （" & .サービスコード & "）"
                    Dim db_保険外 As cデータ_登録_保険外サービス = mCashManager.Get保険外サービス情報(.サービスコード)
                    If "" = db_保険外.課金コード Then
                        s1 &= " *削除済み*"
                    End If
                End If

            ElseIf Is医療訪問看護スケジュール(sd) Then
                s1 &= "【医】"
            Else

                ' The parsed type number is joined directly in front of the code. For example,
                ' type "11" with code "1111" prints " （111111）".
                s1 &= " （" & fc.ToInt(.対象_サービス種類, False) & .サービスコード & "）"
            End If

            s1 &= " " & .サービスコード名称
            ' Shown only when positive, and the getter already returns 0 for anything that is not
            ' type 11.
            If 0 < .訪問介護_実サービス時間数 Then
                s1 &= " " & String.Format("(実サービス提供時間：{0}分)", .訪問介護_実サービス時間数)
            End If
            If .日割_開始日付 > 0 Then
                ' The initial-addition and special-instruction-reduction kinds skip the pro-rated
                ' range. The empty Then branch is what does this.
                If en.小規模多機能サービス種別.初期加算 = .小規模多機能_サービス種別 _
                 OrElse en.小規模多機能サービス種別.訪問看護特別指示減算 = .小規模多機能_サービス種別 Then
                Else
                    s1 &= String.Format(" ({0,2}日-{1,2}日) ", .日割_開始日付, .日割_終了日付)
                End If
            End If
            s1 &= cr

            ' Plan screens show only the plan provider name. Medical items show no provider
            ' section.
            If Run.Isサービス計画書_全般() Then

                s1 &= " " & .サービス計画書表示用_サービス事業所名

            Else
                If Is医療訪問看護スケジュール(sd) Then

                Else

                    s1 &= " " & .サービス種類別_サービス事業所名
                    s1 &= cr
                    s1 &= "      ℡：" & .サービス事業所_Tel

                    If "" <> .ヘルパー1氏名 Then
                        s1 &= cr & .ヘルパー1氏名
                    End If
                    If "" <> .ヘルパー2氏名 Then
                        s1 &= cr & .ヘルパー2氏名
                    End If

                    ' Any extra info line that contains 日割 gets the range and an inclusive day
                    ' count appended. For example, days 5 to 20 give "16日間".
                    Dim ss As List(Of String) = Ver4対応_サービスコード.Getサービス名称_情報取得(fc.ToInt(sd.対象_サービス種類, False), sd.サービスコード名称, en.サービス名称_情報取得.ツールチップ用の情報)
                    For Each t As String In ss
                        s1 &= cr & t

                        If 0 < InStr(t, "日割") Then
                            If 0 < .日割_開始日付 AndAlso 0 < .日割_終了日付 Then
                                s1 &= String.Format("({0}日 ～ {1}日  {2}日間)", .日割_開始日付, .日割_終了日付, .日割_終了日付 - .日割_開始日付 + 1)
                            End If
                        End If
                    Next

                End If
            End If

            s &= s1
        End With

        Return s
    End Function

    ''' <summary>
    ''' Shared and takes the item as a parameter. It decides only by whether mAdo_Welnolio classes
    ''' the service code as medical visiting nursing.
    ''' </summary>
    Public Shared ReadOnly Property Is医療訪問看護スケジュール(ByVal sd As c表示用スケジュール_共通) As Boolean
        Get
            If mAdo_Welnolio.Is医療訪問看護_サービスコード(sd.サービスコード) Then
                Return True
            End If
            Return False
        End Get
    End Property

    ''' <summary>
    ''' Written only by the weekly and monthly factories, straight to this field. The property below
    ''' has no setter.
    ''' </summary>
    Dim mIs通所系スケジュール_週間または月間から As Boolean
    Public ReadOnly Property Is通所系スケジュール() As Boolean
        Get
            Return mIs通所系スケジュール_週間または月間から
        End Get
    End Property

    ''' <summary>
    ''' Set by the weekly and monthly factories when a row is out-of-insurance and also a
    ''' day-service schedule.
    ''' </summary>
    Public Property Is通所日付別専用の保険外単独サービス() As Boolean

End Class
