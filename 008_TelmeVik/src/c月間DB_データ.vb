' Holds one monthly home-care schedule record, planned or actual as chosen by _TBL名, as public
' fields plus properties that derive billing flags from the service code name. Most getters search
' 対象_サービスコード名称 for marker substrings. The editing setters split that name on "・", add or drop one
' token, and pass the list to s_setサービスコード名称_リストから, which rejoins it and looks up the matching
' 対象_サービスコード. Flags are stored as strings such as "2.該当" and read back by comparing fc.ToInt of
' them with 2. Option Strict Off lets the Object returned by IIf be assigned to String fields.
Option Strict Off
Imports System.Reflection

Partial Public Class c月間DB_データ
    Implements IComparable, I介護スケジュール_初回加算
#Region "メンバー"

    ''' <summary>
    ''' Identifies the record. ToString appends it, and Make日割情報 writes it into each day slot of the
    ''' month table that this record covers.
    ''' </summary>
    Public 更新キー As String
    Private mレコード更新情報 As String

    Public FK_利用者 As String

    Public サービス開始日時 As DateTime
    Public サービス終了日時 As DateTime

    Public 対象_サービス種類 As String
    Public 対象_サービスコード As String
    Public 対象_サービスコード名称 As String

    Public FK_サービス事業所 As String

    Public 対象_XX_サービス提供体制強化加算 As String
    Public 対象_XX_中山間地域事業所加算 As String
    Public 対象_XX_中山間地域利用者加算 As String
    Public 対象_XX_若年性認知症利用者受入加算 As String
    Public 対象_XX_通所_送迎減算 As String
    Public 対象_XX_介護職員処遇改善加算 As String '2006.4

    Public 対象_個別項目01 As String
    Public 対象_個別項目02 As String
    Public 対象_個別項目03 As String
    Public 対象_個別項目04 As String
    Public 対象_個別項目05 As String
    Public 対象_個別項目06 As String
    Public 対象_個別項目07 As String
    Public 対象_個別項目08 As String
    Public 対象_個別項目09 As String
    Public 対象_個別項目10 As String
    Public 対象_個別項目11 As String
    Public 対象_個別項目12 As String
    Public 対象_個別項目13 As String
    Public 対象_個別項目14 As String
    Public 対象_個別項目15 As String

    Public 対象_短期老健_個別リハ日付情報 As String

    ''' <summary>
    ''' Day-of-month numbers, not dates. Make日割情報 sets them from the chosen proration period and
    ''' uses them directly as indices into its 0..31 day table.
    ''' </summary>
    Public 対象_XX_日割開始日 As Integer
    Public 対象_XX_日割終了日 As Integer
    '----------------------------------------------------------------------------------
    Public 課金_訪用_地域外交通費 As Integer
    Public 課金_通所_地域外送迎費 As Integer
    ''' <summary>
    ''' Set実績付帯サービス copies this whole string from the original schedule when one is given.
    ''' </summary>
    Public 課金情報_リスト As String '◆課金情報_リスト
    '----------------------------------------------------------------------------------
    'ヘルパーID
    Public 担当者_ID1 As String
    Public 担当者_ID2 As String
    '----------------------------------------------------------------------------------

    '=========================================================================
    '◇割り当てで使用
    Public 担当者_ID3 As String
    Public 担当者_ID4 As String

    Public HA_合成単位数 As Integer '割当後 実割保険or自費 単位数総数
    Public HA_実績フラグ As String '実績スケジュールを生成する為にヘルパー割当をしたという情報
    Public HA_割当メッセージ As String

    Public HA_割当済みフラグ As String
    Public HA_個別展開済みフラグ As String
    Public HA_サービス提供記録簿有り As String
    Public HA_コメント As String
    Public HA_実績管理でデータ更新済 As String '未対応
    Public HA_追加サービスフラグ As String '未対応
    '2006.04 27 ヘルパー入、退出時、ヘルパー変更時にヘルパー１、ヘルパー２にデータ更新を行い。
    'その時に元データとして使用(VBAログ取得用)
    Public HA_初期ヘルパー１id As String
    Public HA_初期ヘルパー２id As String
    Public HA_変更直前ヘルパー１id As String
    Public HA_変更直前ヘルパー２id As String

    Public HA_交通費 As Integer
    Public HA_ヘルパー２id_交通費 As Integer

    '=========================================================================


    Public Overrides Function ToString() As String
        Return Me.aDebugデータ内容 & " 更新キー:" & 更新キー
    End Function

    Private mIs提供票で仮の新規スケジュール As Boolean = False
    Private mIsLoad_Ado As Boolean = False

    ''' <summary>
    ''' Starts as an empty array, so DebugLoadData prints no fields until something fills it.
    ''' </summary>
    Private Shared mPublicFieldList As FieldInfo() = New FieldInfo() {}

#End Region

    ''' <summary>
    ''' Only 実績 selects the actual-results table; every other enum value falls through to the plan
    ''' table.
    ''' </summary>
    Shared ReadOnly Property _TBL名(ByVal 予定または実績 As en.プランまたは実績) As String
        Get
            Select Case 予定または実績
                Case en.プランまたは実績.実績
                    Return "T_実績管理_居宅_月間"
            End Select
            Return "T_予定管理_居宅月間"
        End Get
    End Property

#Region "下駄"

    Public Property _医療_月間DB_データ() As c医療_月間DB_データ
    Public ReadOnly Property Is医療訪問看護スケジュール As Boolean
        Get
            ' True whenever medical data is attached, whatever the service type says.
            Return Not _医療_月間DB_データ Is Nothing
        End Get
    End Property

#End Region

#Region "処理"

    Public ReadOnly Property レコード更新情報() As String
        Get
            Return Me.mレコード更新情報
        End Get
    End Property
    ''' <summary>
    ''' Parsed again on every read, so a change to 対象_サービス種類 shows up at once in every property that
    ''' branches on the type.
    ''' </summary>
    Public ReadOnly Property Intサービス種類() As Integer
        Get
            Return fc.ToInt(Me.対象_サービス種類, False)
        End Get
    End Property

    ''' <summary>
    ''' The stored value counts as set only when fc.ToInt of it gives 2, as with "2.該当". Any other
    ''' number, including 1, reads as False.
    ''' </summary>
    Public ReadOnly Property Is中山間地域事業所() As Boolean
        Get
            If 2 = fc.ToInt(Me.対象_XX_中山間地域事業所加算, False) Then Return True
            Return False
        End Get
    End Property
    Public ReadOnly Property Is中山間地域利用者() As Boolean
        Get
            If 2 = fc.ToInt(Me.対象_XX_中山間地域利用者加算, False) Then Return True
            Return False
        End Get
    End Property

    Public ReadOnly Property Is若年性認知症受入加算() As Boolean
        Get
            If 2 = fc.ToInt(Me.対象_XX_若年性認知症利用者受入加算, False) Then Return True
            Return False
        End Get
    End Property

    Public ReadOnly Property Is通所_送迎減算() As Boolean
        Get
            If 2 = fc.ToInt(Me.対象_XX_通所_送迎減算, False) Then Return True
            Return False
        End Get
    End Property

    '例外ケース
    '次のサービスのスケジュールから
    '
    '       21　前年度の評価を用いた評価      中山間地域事業所加算
    '       22　当年度の評価を用いた評価      中山間地域利用者加算
    '
    '本月内の全てのスケジュール対する該当情報を検索し
    '全てのスケジュールを同一情報に更新する処理を行う
    Public Shared Sub Set中山間XX加算_月内統一(ByVal ioリスト As List(Of c月間DB_データ))
        ' Runs in two passes. The first feeds every record's office, type and two area flags to
        ' 中山間XX加算_データ.Add. The second looks up the entry for each record's office and service type
        ' and overwrites that record's flags from it. As a result, all records sharing that pair
        ' end up with the same values. Records with no entry found are left as they are.
        Dim l加算_List As New List(Of c月間DB_データ.中山間XX加算_データ)
        For Each mDB As c月間DB_データ In ioリスト
            中山間XX加算_データ.Add(l加算_List _
                , mDB.FK_サービス事業所 _
                , mDB.対象_サービス種類 _
                , mDB.Is中山間地域事業所 _
                , mDB.Is中山間地域利用者 _
                )
        Next
        For Each mDB As c月間DB_データ In ioリスト
            Dim mSet加算 As c月間DB_データ.中山間XX加算_データ = c月間DB_データ.中山間XX加算_データ.Find(l加算_List, mDB.FK_サービス事業所, mDB.対象_サービス種類)
            If Not mSet加算 Is Nothing Then
                mDB.対象_XX_中山間地域事業所加算 = IIf(mSet加算.Is事業所加算あり, "2.該当", "1.非該当")
                ' While the debug dialog setting is on, the 利用者 flag is left as it is, and only
                ' the 事業所 flag is unified.
                If PropIni.IsDebug_中山間利用者加算設定ダイアログ表示 = False Then
                    mDB.対象_XX_中山間地域利用者加算 = IIf(mSet加算.Is利用者加算あり, "2.該当", "1.非該当")
                End If
            End If
        Next
    End Sub

    Public ReadOnly Property 対象_XX_減算指定() As String
        Get
            ' The specific "・欠３/４/５" checks for types 23 and 26 must come before the generic "・欠"
            ' test below, which would also match them. For example, "…・欠３" gives "a.正看比率20%未満" for
            ' type 23 but "職員欠員" for type 22.
            If 23 = Intサービス種類 _
               OrElse 26 = Intサービス種類 Then
                If 0 < InStr(Me.対象_サービスコード名称, "・欠３") Then
                    Return "a.正看比率20%未満"
                ElseIf 0 < InStr(Me.対象_サービスコード名称, "・欠４") Then
                    Return "b.僻地計画届出あり医師60%未満"
                ElseIf 0 < InStr(Me.対象_サービスコード名称, "・欠５") Then
                    Return "c.僻地計画届出なし医師60%未満"
                End If
            End If

            ' Vacancy is tested before over-capacity, so a name carrying both markers returns
            ' "職員欠員".
            If 0 < InStr(Me.対象_サービスコード名称, "・人欠") _
            OrElse 0 < InStr(Me.対象_サービスコード名称, "・欠") Then
                Return "職員欠員"
            End If
            If 0 < InStr(Me.対象_サービスコード名称, "・定超") _
            OrElse 0 < InStr(Me.対象_サービスコード名称, "・超") Then
                Return "定員超過"
            End If

            Return "なし"
        End Get
    End Property

    ''' <summary>
    ''' Alias for 対象_個別項目01; no prefix is added or stripped.
    ''' </summary>
    Public Property 対象_11_介護内容区分() As String
        Get
            Return Me.対象_個別項目01
        End Get
        Set(ByVal Value As String)
            Me.対象_個別項目01 = Value
        End Set
    End Property

    Public ReadOnly Property Is居住スケジュール() As Boolean
        Get
            Dim i As Integer = fc.ToInt(Me.対象_サービス種類, False)
            ' Any type number up to 10 counts as a residence schedule. Type 5 is the in-room case
            ' picked out by Is居住スケジュール_在室中.
            If i <= 10 Then Return True
            Return False
        End Get
    End Property

    Public ReadOnly Property Is居住スケジュール_在室中() As Boolean
        Get
            Dim i As Integer = fc.ToInt(Me.対象_サービス種類, False)
            If i = 5 Then Return True
            Return False
        End Get
    End Property

    Public Property 対象_XX_同一建物居住減算() As String
        Get
            ' For types 31 and 34, the answer depends on the numbering inside the name rather than
            ' a "・同" token. For example, "薬剤師居宅療養Ⅱ３" gives "2.該当", while a 歯科 name is 該当 only when
            ' it contains "Ⅱ".
            If _
               31 = Intサービス種類 _
            OrElse 34 = Intサービス種類 Then
                If 0 < InStr(Me.対象_サービスコード名称, "薬剤師居宅療養Ⅱ") Then
                    If _
                       0 < InStr(Me.対象_サービスコード名称, "３") _
                    OrElse 0 < InStr(Me.対象_サービスコード名称, "４") _
                    Then
                        Return "2.該当"
                    End If
                    Return "1.非該当"
                Else
                    If _
                       0 < InStr(Me.対象_サービスコード名称, "歯科") _
                    OrElse 0 < InStr(Me.対象_サービスコード名称, "管理栄養士") _
                    OrElse 0 < InStr(Me.対象_サービスコード名称, "看護職員") _
                    Then
                        If 0 < InStr(Me.対象_サービスコード名称, "Ⅱ") Then
                            Return "2.該当"
                        End If
                        Return "1.非該当"
                    Else
                        If 0 < InStr(Me.対象_サービスコード名称, "２") Then
                            Return "2.該当"
                        End If
                        Return "1.非該当"
                    End If
                End If
            Else
                Return IIf(0 < InStr(Me.対象_サービスコード名称, "・同") _
                                     , "2.該当", "1.非該当")
            End If
        End Get
        Set(ByVal Value As String)
            ' The token list is taken before any change; the 31/34 branch rebuilds it at the end
            ' because it edits the name string directly.
            Dim lサービスコード名称_リスト As New List(Of String)(Split(Me.対象_サービスコード名称, "・"))

            '-------------------------------------
            '薬剤師(歯科医師,管理栄養士)
            If _
               31 = Intサービス種類 _
            OrElse 34 = Intサービス種類 Then
                If _
                   0 < InStr(Me.対象_サービスコード名称, "歯科医師") _
                OrElse 0 < InStr(Me.対象_サービスコード名称, "管理栄養士") _
                OrElse 0 < InStr(Me.対象_サービスコード名称, "歯科衛生士") _
                OrElse 0 < InStr(Me.対象_サービスコード名称, "看護職員") _
                Then
                    ' Value 2 or more turns Ⅰ into Ⅱ (該当); 1 or less turns Ⅱ back into Ⅰ. Replace
                    ' changes every occurrence in the whole name, not one token.
                    Dim sDef_No1 As String = "Ⅰ"
                    Dim sDef_No2 As String = "Ⅱ"
                    If 1 >= fc.ToInt(Value, False) Then
                        sDef_No1 = "Ⅱ"
                        sDef_No2 = "Ⅰ"
                    End If
                    Me.対象_サービスコード名称 = Replace(Me.対象_サービスコード名称, sDef_No1, sDef_No2)

                ElseIf 0 < InStr(Me.対象_サービスコード名称, "医師居宅療養") Then

                    Dim sDef_No1 As String = "１"
                    Dim sDef_No2 As String = "２"
                    If 1 >= fc.ToInt(Value, False) Then
                        sDef_No1 = "２"
                        sDef_No2 = "１"
                    End If
                    Me.対象_サービスコード名称 = Replace(Me.対象_サービスコード名称, sDef_No1, sDef_No2)

                ElseIf 0 < InStr(Me.対象_サービスコード名称, "薬剤師居宅療養Ⅱ") Then

                    ' Maps between the non-reduced digits １/２ and the reduced digits ３/４. For
                    ' example, a name with "２" and Value 2 has ２ replaced with ４. A name with "４"
                    ' and Value 1 has ４ replaced with ２.
                    Dim sDef_Old_1 As String = "１"
                    Dim sDef_Old_2 As String = "３"
                    If 0 < InStr(Me.対象_サービスコード名称, "２") Then
                        sDef_Old_1 = "２"
                        sDef_Old_2 = "４"
                    End If

                    If 1 >= fc.ToInt(Value, False) Then
                        sDef_Old_1 = "３"
                        sDef_Old_2 = "１"
                        If 0 < InStr(Me.対象_サービスコード名称, "４") Then
                            sDef_Old_1 = "４"
                            sDef_Old_2 = "２"
                        End If
                    End If
                    Me.対象_サービスコード名称 = Replace(Me.対象_サービスコード名称, sDef_Old_1, sDef_Old_2)

                Else

                    Dim sDef_No1 As String = "１"
                    Dim sDef_No2 As String = "２"
                    ' A name already holding ３ or ４ switches between those two; otherwise it
                    ' switches between １ and ２.
                    If 0 < InStr(Me.対象_サービスコード名称, "３") _
                    OrElse 0 < InStr(Me.対象_サービスコード名称, "４") Then
                        sDef_No1 = "３"
                        sDef_No2 = "４"
                        If 1 >= fc.ToInt(Value, False) Then
                            sDef_No1 = "４"
                            sDef_No2 = "３"
                        End If
                    Else
                        If 1 >= fc.ToInt(Value, False) Then
                            sDef_No1 = "２"
                            sDef_No2 = "１"
                        End If
                    End If
                    Me.対象_サービスコード名称 = Replace(Me.対象_サービスコード名称, sDef_No1, sDef_No2)

                End If
                lサービスコード名称_リスト = New List(Of String)(Split(Me.対象_サービスコード名称, "・"))
            Else
                ' Any value other than 2 drops the first token containing "同". Nothing happens if
                ' none is found, but the name is still rejoined and looked up again.
                If 2 <> fc.ToInt(Value, False) Then
                    For Each mサービスコード名称 As String In lサービスコード名称_リスト
                        If 0 < InStr(mサービスコード名称, "同") Then
                            lサービスコード名称_リスト.Remove(mサービスコード名称)
                            Exit For
                        End If
                    Next
                Else
                    ' Already marked, so it returns without touching the name or the code lookup.
                    If 0 < InStr(Me.対象_サービスコード名称, "同") Then Return

                    ' Pads the list so that Insert at index 1 or 2 cannot go past Count on a short
                    ' name. The empty entries are dropped again when s_setサービスコード名称_リストから rejoins
                    ' the tokens.
                    For i As Integer = 1 To 10
                        lサービスコード名称_リスト.Add("")
                    Next
                    Select Case Intサービス種類
                        Case 11
                            ' The marker goes right after the base name, or after the 責任者減算 token
                            ' when that is present, so token order stays base・減算・同.
                            If 0 < InStr(Me.対象_サービスコード名称, Ver4対応_サービスコード.Get訪問介護_サービス提供責任者減算_文字列(Me.サービス開始日時)) Then
                                lサービスコード名称_リスト.Insert(2, "同")
                            Else
                                lサービスコード名称_リスト.Insert(1, "同")
                            End If
                        Case 61
                            If 0 < InStr(Me.対象_サービスコード名称, Ver4対応_サービスコード.Get訪問介護_サービス提供責任者減算_文字列(Me.サービス開始日時)) Then
                                lサービスコード名称_リスト.Insert(2, "同一")
                            Else
                                lサービスコード名称_リスト.Insert(1, "同一")
                            End If
                        Case 12, 62, 14, 64
                            ' These types take the marker as the last token; the padding entries
                            ' are empty, so it still lands last after rejoining.
                            lサービスコード名称_リスト.Add("同一")
                        Case 13, 63
                            If 0 < InStr(Me.対象_サービスコード名称, "准") _
                            OrElse 0 < InStr(Me.対象_サービスコード名称, "２超") Then
                                lサービスコード名称_リスト.Insert(2, "同")
                            Else
                                lサービスコード名称_リスト.Insert(1, "同")
                            End If

                            '------------------------------------------
                        Case 73
                            Dim s同 As String = "同一"
                            ' Type 73 uses "同一" unless the name has both 日割 and a 欠 or 超 marker;
                            ' then it uses "同".
                            If 0 < InStr(Me.対象_サービスコード名称, "日割") Then
                                If 0 < InStr(Me.対象_サービスコード名称, "欠") _
                                OrElse 0 < InStr(Me.対象_サービスコード名称, "超") Then
                                    s同 = "同"
                                End If
                            End If

                            If 0 < InStr(Me.対象_サービスコード名称, "欠") _
                            OrElse 0 < InStr(Me.対象_サービスコード名称, "超") Then
                                ' A 欠 or 超 token already sits at index 1, so the marker goes after
                                ' it.
                                lサービスコード名称_リスト.Insert(2, s同)
                            Else
                                lサービスコード名称_リスト.Insert(1, s同)
                            End If
                        Case 75
                            Dim s同 As String = "同一"
                            If 0 < InStr(Me.対象_サービスコード名称, "日割") Then
                                s同 = "同"
                            End If
                            If 0 < InStr(Me.対象_サービスコード名称, "欠") _
                            OrElse 0 < InStr(Me.対象_サービスコード名称, "超") Then
                                lサービスコード名称_リスト.Insert(2, s同)
                            Else
                                lサービスコード名称_リスト.Insert(1, s同)
                            End If

                        Case 71
                            Dim s同 As String = "同一"
                            lサービスコード名称_リスト.Insert(1, s同)
                            '------------------------------------------
                    End Select
                End If
            End If
            s_setサービスコード名称_リストから(lサービスコード名称_リスト, "", Value)

        End Set
    End Property
    ''' <summary>
    ''' Skips empty and Nothing entries (VB's "=" treats a Nothing string as ""), joins the rest
    ''' with "・" and asks Ver4対応_サービスコード for the code valid at the service start date. Code and name
    ''' are updated together only when a code is found; otherwise both fields stay as they were and
    ''' an assertion reports the name and value.
    ''' </summary>
    Private Sub s_setサービスコード名称_リストから(ByVal iサービスコード名称_リスト As List(Of String), ByVal iプロパティ名 As String, ByVal value As String)
        Dim 型_サービスコード As String = ""
        Dim 型_サービスコード名称 As String = ""
        For Each サービスコード名称 As String In iサービスコード名称_リスト

            If "" = サービスコード名称 Then
            Else
                If "" <> 型_サービスコード名称 Then 型_サービスコード名称 &= "・"
                型_サービスコード名称 &= サービスコード名称
            End If
        Next
        Dim str_サービスコード As String = _
        Ver4対応_サービスコード.Getサービス名称からサービスコード( _
            Me.サービス開始日時, _
            Me.Intサービス種類, _
            型_サービスコード名称 _
        )
        If "" <> str_サービスコード Then
            Me.対象_サービスコード = str_サービスコード
            Me.対象_サービスコード名称 = 型_サービスコード名称
        Else
            fc._Assert(False, "サービス名称取得不可<" & iプロパティ名 & "> 名称：" & Me.対象_サービスコード名称 & " 値：" & value)
        End If

    End Sub

    Public ReadOnly Property Is同一建物居住減算() As Boolean
        Get
            If 2 = fc.ToInt(Me.対象_XX_同一建物居住減算, False) Then Return True
            Return False
        End Get
    End Property

    Public ReadOnly Property 対象_11_サービス提供責任者減算() As String
        Get
            ' The 責任者減算 text depends on the service start date and must be preceded by "・", so a
            ' match in the middle of another token is not counted.
            Return IIf(0 < InStr(Me.対象_サービスコード名称, "・" & Ver4対応_サービスコード.Get訪問介護_サービス提供責任者減算_文字列(Me.サービス開始日時)) _
                        , "2.該当", "1.非該当")

        End Get
    End Property

    Public Property 対象_11_二人訪問() As String
        Get
            Return IIf(0 < InStr(Me.対象_サービスコード名称, "・２人") _
                       , "2.該当", "1.非該当")
        End Get
        Set(ByVal Value As String)
            ' Only type 11 can be changed; the setter ignores every other type without any
            ' message.
            If 11 <> Intサービス種類 Then Exit Property


            Dim ss() As String = Split(Me.対象_サービスコード名称, "・")
            ' Gives the array at least 11 slots so that Insert at index 1–3 stays in range. The
            ' added slots are Nothing, and they are dropped when the name is rejoined. A name with
            ' more than 11 tokens would be cut to 11 here.
            ReDim Preserve ss(10)

            Dim lサービスコード名称_リスト As New List(Of String)(ss)

            If 2 > fc.ToInt(Value, False) Then
                For Each mサービスコード名称 As String In lサービスコード名称_リスト
                    If 0 < InStr(mサービスコード名称, "２人") Then
                        lサービスコード名称_リスト.Remove(mサービスコード名称)
                        Exit For
                    End If
                Next
            Else
                If 2 > fc.ToInt(Me.対象_11_二人訪問, False) Then
                    ' The position counts past the base name and any 責任者減算 and 同 tokens. For
                    ' example, "X・同" gives index 2 and becomes "X・同・２人".
                    Dim lIdx As Integer = 1
                    If 0 < InStr(Me.対象_サービスコード名称, Ver4対応_サービスコード.Get訪問介護_サービス提供責任者減算_文字列(Me.サービス開始日時)) Then
                        lIdx += 1
                    End If

                    If 0 < InStr(Me.対象_サービスコード名称, "同") Then
                        lIdx += 1
                    End If
                    lサービスコード名称_リスト.Insert(lIdx, "２人")
                End If
            End If
            s_setサービスコード名称_リストから(lサービスコード名称_リスト, "", Value)

        End Set
    End Property

    Public ReadOnly Property 対象_XX_夜朝_深夜加算() As String
        Get
            ' "夜" is tested first, so a name containing both characters reports 夜朝.
            If 0 < InStr(Me.対象_サービスコード名称, "夜") Then Return "夜朝"
            If 0 < InStr(Me.対象_サービスコード名称, "深") Then Return "深夜"
            Return ""
        End Get
    End Property


    Public ReadOnly Property 対象_11_事業所加算() As String
        Get
            ' Checks Ⅰ, Ⅱ and Ⅲ in order; the first "・" marker found decides the level.
            If 0 < InStr(Me.対象_サービスコード名称, "・Ⅰ") Then Return "2.加算Ⅰ"
            If 0 < InStr(Me.対象_サービスコード名称, "・Ⅱ") Then Return "3.加算Ⅱ"
            If 0 < InStr(Me.対象_サービスコード名称, "・Ⅲ") Then Return "4.加算Ⅲ"

            Return "1.なし"
        End Get
    End Property

    Public Property 対象_11_緊急時訪問加算() As String
        Get
            ' The value is stored in 個別項目02 with the "緊急：" prefix, and the getter strips it again.
            ' This works for any service type.
            Return Replace(Me.対象_個別項目02, "緊急：", "")
        End Get
        Set(ByVal Value As String)
            Me.対象_個別項目02 = "緊急：" & Value
        End Set
    End Property

    Public Property 対象_11_初回加算() As String
        Get
            ' Only types 11 and 61 use 個別項目03 for this. For other types the getter returns "" and
            ' the setter stores nothing.
            If 11 = Intサービス種類 Then
                Return Replace(Me.対象_個別項目03, "初回：", "")
            End If
            If 61 = Intサービス種類 Then
                Return Replace(Me.対象_個別項目03, "初回：", "")
            End If
            Return ""
        End Get
        Set(ByVal Value As String)
            If 11 = Intサービス種類 Then
                Me.対象_個別項目03 = "初回：" & Value
            End If
            If 61 = Intサービス種類 Then
                Me.対象_個別項目03 = "初回：" & Value
            End If

        End Set
    End Property

    Public Property 対象_11_実サービス時間数() As Integer
        Get
            '----------------------------------------------------
            '  介護内容「その他」の場合の実サービス時間数
            '----------------------------------------------------
            If 11 = Intサービス種類 Then 'スポット
                ' Minutes are stored as text "分数：N" in 個別項目04 and parsed back. Types other than 11
                ' read 0, and their writes are ignored.
                Return fc.ToInt(Replace(Me.対象_個別項目04, "分数：", ""), False)
            End If
            Return 0
        End Get
        Set(ByVal Value As Integer)
            If 11 = Intサービス種類 Then 'スポット
                Me.対象_個別項目04 = "分数：" & Value
            End If
        End Set
    End Property

    Public Property 対象_11_生活機能向上連携加算() As String
        Get
            If 11 = Intサービス種類 Then
                ' Stored in 個別項目06 with the "提供：" prefix, and only for types 11 and 61.
                Return Replace(Me.対象_個別項目06, "提供：", "")
            End If
            If 61 = Intサービス種類 Then
                Return Replace(Me.対象_個別項目06, "提供：", "")
            End If
            Return ""
        End Get
        Set(ByVal Value As String)
            If 11 = Intサービス種類 Then
                Me.対象_個別項目06 = "提供：" & Value
            End If
            If 61 = Intサービス種類 Then
                Me.対象_個別項目06 = "提供：" & Value
            End If
        End Set
    End Property

    '対応 17:特別入浴介護加算
    Public Property 対象_加減算M_12入浴_介護職員のみ() As String
        Get
            If 12 = Intサービス種類 Then
                Return 対象_12_介護職員3人
            End If
            Return 対象_62_介護職員２人
        End Get
        Set(ByVal Value As String)
            Dim ss() As String = _
            Split(Me.対象_サービスコード名称, "・")
            ReDim Preserve ss(10)
            Dim lサービスコード名称_リスト As New List(Of String)(ss)
            Dim _特殊 As String = "職員"
            ' The token differs by type: type 12 uses "職員のみ" and the others use "職員". Removal
            ' needs an exact token match, so a token that only contains the text is left alone.
            If 12 = Intサービス種類 Then _特殊 = "職員のみ"
            If 1 >= fc.ToInt(Value, False) Then
                For Each mサービスコード_文字列 As String In lサービスコード名称_リスト
                    If mサービスコード_文字列 = _特殊 Then
                        lサービスコード名称_リスト.Remove(mサービスコード_文字列)
                        Exit For
                    End If
                Next
            Else
                ' Placed right after the base name so that a later 部分浴 insert can go after it.
                lサービスコード名称_リスト.Insert(1, _特殊)
            End If
            s_setサービスコード名称_リストから(lサービスコード名称_リスト, "", Value)

        End Set
    End Property

    Public Property 対象_加減算M_12入浴_部分浴() As String
        Get
            Return Me.対象_12_清拭又は部分浴
        End Get
        Set(ByVal Value As String)

            Dim ss() As String = _
            Split(Me.対象_サービスコード名称, "・")
            ReDim Preserve ss(10)
            Dim lサービスコード名称_リスト As New List(Of String)(ss)

            Dim _特殊 As String = "部分浴"
            If 1 >= fc.ToInt(Value, False) Then
                For Each mサービスコード_文字列 As String In lサービスコード名称_リスト
                    If mサービスコード_文字列 = _特殊 Then
                        lサービスコード名称_リスト.Remove(mサービスコード_文字列)
                        Exit For
                    End If
                Next
            Else
                ' When a 職員 token is present, 部分浴 goes after it at index 2, keeping the order
                ' base・職員・部分浴. Value 1 or less removes only a token that equals "部分浴" exactly.
                If 0 < InStr(Me.対象_サービスコード名称, "職員") Then
                    lサービスコード名称_リスト.Insert(2, _特殊)
                Else
                    lサービスコード名称_リスト.Insert(1, _特殊)
                End If
            End If
            s_setサービスコード名称_リストから(lサービスコード名称_リスト, "", Value)

        End Set
    End Property
#End Region


#Region "メンバー"
    '22A_月間_サービス

#Region " メンバー"

#End Region
#End Region

#Region "処理"

    Private mIs削除済みスケジュール As Boolean
    Private mIs新規スケジュール As Boolean


#End Region

End Class
