''' <summary>
''' Holds one user's row in a month's billing procedure: identifiers, insurer numbers, which billing
''' forms are requested, an error cause and a selection flag, plus a group of medical-insurance
''' fields. The two Set請求エラー情報 routines run over a whole list first: they mark error-free users as
''' 'no actual data', query that month's monthly-info and daily records, restore no error for users
''' with usable data or a residence-use entry, and deselect everyone still in error. The Select and
''' Clear routines then set selection and form flags on the same list objects, reading the flags the
''' error pass left behind. Get選択済み_利用者リスト collects the chosen users. The form 11 type is stored as
''' text and exposed as an enum through 様式11_タイプ.
''' </summary>
Public Class cデータ_請求手順_利用者別
    Inherits cデータ_基本
    ''' <summary>
    ''' This property is not among the names passed to ModifyList in Welnolio_New.
    ''' </summary>
    Public Property _医療_訪問開始年月日_月途中変更対応 As Date
    'これは、請求開始年月日及び請求終了年月日で処理を行う関数を作成するためのデータたち
    '(S)医療
    Public 医療_保険種類 As String
    Public 医療_保険者番号 As String
    Public 医療_保険者名 As String
    Public 医療_記号番号 As String
    Public 医療_月内_保険開始日DD As Integer
    Public 医療_月内_保険終了日DD As Integer
    Public 医療_請求区分_療養費_区分 As Boolean
    Public 医療_公費_当月開始日 As Date
    Public 医療_公費_当月終了日 As Date
    ''' <summary>
    ''' Called last by the list-taking constructor, so these nine medical names are passed to
    ''' ModifyList after the ten basic ones; each string is spelled exactly like a field declared
    ''' above.
    ''' </summary>
    Public Sub Welnolio_New()
        Call ModifyList("医療_保険種類")
        Call ModifyList("医療_保険者番号")
        Call ModifyList("医療_保険者名")
        Call ModifyList("医療_記号番号")
        Call ModifyList("医療_月内_保険開始日DD")
        Call ModifyList("医療_月内_保険終了日DD")
        Call ModifyList("医療_請求区分_療養費_区分")
        Call ModifyList("医療_公費_当月開始日")
        Call ModifyList("医療_公費_当月終了日")
    End Sub
    ''' <summary>
    ''' Selects only error-free users; users with an error keep their current selection, and no form
    ''' flags are touched, unlike SelectAll利用者.
    ''' </summary>
    Public Shared Sub SelectAll利用者_医療(ByVal i利用者リスト As List(Of cデータ_請求手順_利用者別))
        For Each wItem In i利用者リスト
            With wItem
                If .エラー要因 = en.請求_利用者JOB_定義.エラー_なし Then
                    .Is選択済み = True
                End If
            End With
        Next
    End Sub
    ''' <summary>
    ''' Medical counterpart of Set請求エラー情報. A user entering with no error ends with no error only
    ''' after a confirmed, billable monthly record that passes the required-field check and at least
    ''' one actual-data row for the month, or through the residence-use fallback. The list object is
    ''' changed in place.
    ''' </summary>
    Public Shared Sub Set請求エラー情報_医療(ByVal i対象年月 As Date, ByRef i請求手順_利用者別リスト As List(Of cデータ_請求手順_利用者別))
        Dim wAdo As cAdo = fc.AdoObj_Seq
        Dim wA As New c医療_月単位情報_入力値Checker

        Dim w抽出条件 As String = ""

        '①TMS_請求_医療_月単位情報からデータを探し出す
        Dim wSql As New cSqlString
        ' Pass 1 assumes 'no actual data' for every error-free user, so a user with no monthly
        ' record stays flagged; the same users go into the SQL user filter.
        For Each w利用者 In i請求手順_利用者別リスト
            With w利用者
                If .エラー要因 = en.請求_利用者JOB_定義.エラー_なし Then
                    .エラー要因 = en.請求_利用者JOB_定義.エラー_実績データ_なし
                    wSql.Add(.FK_利用者, "'", ",")
                End If
            End With
        Next

        ' The filter text is identical for every user, so the monthly table is queried once per
        ' list entry and scanned from its first row until this user's row is found; ten users mean
        ' ten identical queries.
        For Each w利用者 In i請求手順_利用者別リスト
            With w利用者
                w抽出条件 = String.Format("[対象年月] = '{0}' {1}", fc.d日付関係.西暦YM_Int(i対象年月), wSql.Text("FK_利用者", True))
                Call wAdo.GetRs_SelectAll(c医療_請求_月単位情報.get__TBL名(en.プランまたは実績.実績), w抽出条件)
                Dim s利用者 As String
                Dim s状況 As String
                Dim sメッセージ As String
                Do While wAdo.EOF = False
                    s利用者 = wAdo.GetString("FK_利用者")
                    s状況 = wAdo.GetString("状態")
                    ' Only the first row for this user is used, because of the Exit Do below.
                    If s利用者 = w利用者.FK_利用者 Then
                        If s状況 <> "確定" Then
                            w利用者.エラー要因 = en.請求_利用者JOB_定義.エラー_実績が暫定
                        ElseIf wAdo.GetBoolean("請求外フラグ") Then
                            w利用者.エラー要因 = en.請求_利用者JOB_定義.エラー_実績が請求対象外
                        Else
                            ' This clears only the 'no data' mark from pass 1; a different error
                            ' already on the user is kept.
                            If w利用者.エラー要因 = en.請求_利用者JOB_定義.エラー_実績データ_なし Then w利用者.エラー要因 = en.請求_利用者JOB_定義.エラー_なし
                        End If

                        'もしも実績が完了ではない場合はエラー
                        sメッセージ = wA.check月単位情報(wAdo.GetString("心身の状態") _
                                               , wAdo.GetString("主たる傷病名１") _
                                               , wAdo.GetDate("指示期間_開始") _
                                               , wAdo.GetDate("指示期間_終了") _
                                               , wAdo.GetDate("指示期間２_開始") _
                                               , wAdo.GetDate("指示期間２_終了") _
                                               , wAdo.GetDate("特別指示１_開始") _
                                               , wAdo.GetDate("特別指示１_終了") _
                                               , wAdo.GetDate("特別指示２_開始") _
                                               , wAdo.GetDate("特別指示２_終了") _
                                               , wAdo.GetDate("特別指示３_開始") _
                                               , wAdo.GetDate("特別指示３_終了") _
                                               , wAdo.GetDate("精神指示期間_開始") _
                                               , wAdo.GetDate("精神指示期間_終了") _
                                               , wAdo.GetDate("精神指示期間２_開始") _
                                               , wAdo.GetDate("精神指示期間２_終了") _
                                               , wAdo.GetDate("精神特別指示１_開始") _
                                               , wAdo.GetDate("精神特別指示１_終了") _
                                               , wAdo.GetDate("精神特別指示２_開始") _
                                               , wAdo.GetDate("精神特別指示２_終了") _
                                               , wAdo.GetDate("精神特別指示３_開始") _
                                               , wAdo.GetDate("精神特別指示３_終了") _
                                               , wAdo.GetString("主治医の属する医療機関の名称") _
                                               , wAdo.GetString("主治医の氏名") _
                                               , wAdo.GetDate("訪問開始年月日") _
                                               , wAdo.GetBoolean("特記事項４_特地") _
                                               , wAdo.GetString("特記事項４_特地_利用者の住所及び片道時間") _
                                               , wAdo.GetString("特別地域訪問看護加算_時間") _
                                               , fc.d日付関係.西暦YM_Int(i対象年月))
                        ' The check runs even for provisional or out-of-billing records, and a
                        ' non-empty message overrides those causes with the required-field error;
                        ' an empty string means the record passed.
                        If sメッセージ <> "" Then
                            w利用者.エラー要因 = en.請求_利用者JOB_定義.エラー_必須項目エラー
                            w利用者.ErrMsg = sメッセージ
                        End If
                        Exit Do
                    End If
                    Call wAdo.MoveNext()
                Loop
            End With
        Next
        '③についての事前準備
        For Each w利用者 In i請求手順_利用者別リスト
            With w利用者
                If .エラー要因 = en.請求_利用者JOB_定義.エラー_なし Then
                    ' Even with a valid monthly record, the user needs an actual-data row whose
                    ' FK_メイン starts with the user key, '_', the target year-month and '_'.
                    w抽出条件 = String.Format("[FK_メイン] Like '{0}_%'", w利用者.FK_利用者 & "_" & fc.d日付関係.西暦YM_Int(i対象年月))
                    Call wAdo.GetRs_SelectAll(c医療_月間DB_データ._TBL名(en.プランまたは実績.実績), w抽出条件)
                    If wAdo.EOF Then .エラー要因 = en.請求_利用者JOB_定義.エラー_実績データ_なし
                End If
            End With
        Next
        For Each w利用者 In i請求手順_利用者別リスト
            With w利用者
                If w利用者.エラー要因 = en.請求_利用者JOB_定義.エラー_実績データ_なし Then
                    ' The residence-use fallback works only on the user-billing tab and only in
                    ' the elderly-housing or small multifunction editions; a hit turns 'no data'
                    ' back into no error without any actual rows.
                    If Run.MinorNo = en.タブシート_番号.請求_利用者請求 Then
                        If fc.Is高齢者住宅版_認証済み OrElse fc.Is小規模多機能版_認証済み Then
                            If cデータ_居住利用.CashList_居住利用一覧用リスト IsNot Nothing Then
                                ' The key is FK_利用者, "_", the YMD text of the target month without its
                                ' last two characters, then "*".
                                If cデータ_居住利用.CashList_居住利用一覧用リスト.IsExist(w利用者.FK_利用者 & "_" & Mid(fc.d日付関係.西暦YMD(i対象年月), 1, Len(fc.d日付関係.西暦YMD(i対象年月)) - 2) & "*") Then
                                    .エラー要因 = en.請求_利用者JOB_定義.エラー_なし
                                End If
                            End If
                        End If
                    End If
                End If
                ' Every user left with any error is deselected; error-free users keep their
                ' earlier selection.
                If .エラー要因 <> en.請求_利用者JOB_定義.エラー_なし Then
                    .Is選択済み = False
                End If
            End With
        Next
    End Sub
    ''' <summary>
    ''' Clears selection only; form flags stay as they are, unlike SelectClear利用者.
    ''' </summary>
    Public Shared Sub SelectClear利用者_医療(ByVal i利用者リスト As List(Of cデータ_請求手順_利用者別))
        For Each wItem In i利用者リスト
            With wItem
                .Is選択済み = False
            End With
        Next
    End Sub

    ''' <summary>
    ''' Returns the aDebug text when called through this class's type.
    ''' </summary>
    Public Overloads Function ToString() As String
        Dim wStr As String = ""
        Return Me.aDebug
    End Function
    ''' <summary>
    ''' Uses GetType, so an instance of a derived class reports the derived type.
    ''' </summary>
    Public Overrides Function GetDataClassType() As Type
        Return Me.GetType()
    End Function
    Private mサービス中止日付 As Date
    Property サービス中止日付() As Date
        Get
            Return mサービス中止日付
        End Get
        Set(value As Date)
            mサービス中止日付 = value
        End Set
    End Property

    Private mサービス中止理由 As String
    Property サービス中止理由() As String
        Get
            Return mサービス中止理由
        End Get
        Set(value As String)
            mサービス中止理由 = value
        End Set
    End Property

    Public ReadOnly Property aDebug As String
        Get
            ' 作成番号 is padded to two digits (5 becomes "05"), and the form 11 text follows the
            ' insured number with no separator.
            Return Format(Me.作成番号, "00") & " " _
                & Me.氏名 & "(" & Me.FK_利用者 & ") " _
                & Me.エラー要因.ToString & " " _
                & Me.保険者番号 & "_" & Me.被保険者番号 _
                & Me.請求区分_様式１１_タイプ & " 様式第七：" & Me.請求区分_様式７_区分 & " 様式第二：" & Me.請求区分_様式２_区分
        End Get
    End Property
    Public Sub New()
        Me.New(Nothing, "T_請求管理_請求手順_利用者別")
    End Sub
    ''' <summary>
    ''' The base constructor runs first; then the ten basic names and, through Welnolio_New, the
    ''' nine medical names are passed to ModifyList, in that order.
    ''' </summary>
    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)

        Call Me.ModifyList("作成番号")
        Call Me.ModifyList("FK_利用者")
        Call Me.ModifyList("氏名")
        Call Me.ModifyList("氏名_フリガナ")
        Call Me.ModifyList("保険者番号")
        Call Me.ModifyList("被保険者番号")
        Call Me.ModifyList("要介護度")
        Call Me.ModifyList("請求区分_様式１１_タイプ")
        Call Me.ModifyList("請求区分_様式７_区分")
        Call Me.ModifyList("請求区分_様式２_区分")

        Call Welnolio_New()
    End Sub

    Public 作成番号 As Integer
    Public FK_利用者 As String
    Public 氏名 As String
    Public 氏名_フリガナ As String
    Public 保険者番号 As String
    Public 被保険者番号 As String
    Public 要介護度 As String
    ''' <summary>
    ''' Holds the text 新規, 修正, 取消 or なし as written by 様式11_タイプ; any other text reads back as なし.
    ''' </summary>
    Public 請求区分_様式１１_タイプ As String
    Public 請求区分_様式７_区分 As Boolean
    Public 請求区分_様式２_区分 As Boolean

    ''' <summary>
    ''' Set by Set請求エラー情報 when the month's terminal-care facility is the own facility for service
    ''' type 13, 76 or 77; SelectAll利用者 then turns off forms 7 and 11.
    ''' </summary>
    Public Property _ターミナルケアのみ算定 As Boolean
    ''' <summary>
    ''' Set when a user has only rows from facilities other than the own ones; SelectAll利用者 then
    ''' turns off form 2.
    ''' </summary>
    Public Property _他事業所のみのスケジュールのため提供費なし As Boolean
    ''' <summary>
    ''' Read by Set請求エラー情報 only on the 国保連 output tab.
    ''' </summary>
    Public Property Is予防 As Boolean
    Public Property Is他事業所 As Boolean
    Public Property Is少規模多機能で月途中で居宅支援事業者 As Boolean

#Region "画面表示時において事前に選択状態を設定するのに使用"
    Public Property _p申請区分 As String

    Private mIs選択済み As Boolean
    Public Property Is選択済み() As Boolean
        Get
            Return mIs選択済み
        End Get
        Set(ByVal Value As Boolean)
            mIs選択済み = Value
        End Set
    End Property
    ''' <summary>
    ''' Selects every error-free user and derives the form flags from the three permissions; later
    ''' rules override earlier ones. Example: all permissions granted, not 他事業所, terminal-only: form
    ''' 11 becomes なし, form 7 false, form 2 true. Users with an error are skipped and keep their old
    ''' flags and selection.
    ''' </summary>
    Public Shared Sub SelectAll利用者(ByVal i利用者リスト As List(Of cデータ_請求手順_利用者別), ByVal is請求_給付管理権限あり As Boolean, ByVal is請求_計画費権限あり As Boolean, ByVal is請求_提供費権限あり As Boolean)
        '全員チェックする
        For Each wItem In i利用者リスト
            With wItem
                If .エラー要因 = en.請求_利用者JOB_定義.エラー_なし Then
                    .Is選択済み = True

                    If .Is他事業所 = True Then
                        'この場合は様式7や11は許さない。
                        .請求区分_様式７_区分 = False
                        .様式11_タイプ = en.請求_利用者JOB_様式11.なし
                    Else
                        If is請求_給付管理権限あり Then .様式11_タイプ = en.請求_利用者JOB_様式11.新規 Else .様式11_タイプ = en.請求_利用者JOB_様式11.なし
                        If is請求_計画費権限あり Then .請求区分_様式７_区分 = True Else .請求区分_様式７_区分 = False
                    End If
                    .請求区分_様式２_区分 = is請求_提供費権限あり
                    ' The terminal-only rule sits in the Else branch, so a user with both flags
                    ' loses only form 2 and keeps forms 7 and 11 as set from permissions.
                    If ._他事業所のみのスケジュールのため提供費なし = True Then
                        .請求区分_様式２_区分 = False
                    Else
                        If ._ターミナルケアのみ算定 = True Then
                            '　ターミナルケアのみ→③のみ
                            .様式11_タイプ = en.請求_利用者JOB_様式11.なし
                            .請求区分_様式７_区分 = False
                        End If
                    End If
                Else
                    'チェックしない
                End If
            End With
        Next
    End Sub
    ''' <summary>
    ''' Resets every user, including those with errors: deselected, forms 2 and 7 off, form 11 type
    ''' なし.
    ''' </summary>
    Public Shared Sub SelectClear利用者(ByVal i利用者リスト As List(Of cデータ_請求手順_利用者別))
        For Each wItem In i利用者リスト
            With wItem
                .Is選択済み = False
                .請求区分_様式２_区分 = False
                .請求区分_様式７_区分 = False
                .様式11_タイプ = en.請求_利用者JOB_様式11.なし
            End With
        Next
    End Sub
    ''' <summary>
    ''' Changes only the first user whose key matches and returns it; returns Nothing when no key
    ''' matches, so callers must test for Nothing.
    ''' </summary>
    Public Shared Function Select利用者(ByVal i利用者リスト As List(Of cデータ_請求手順_利用者別), ByVal iFK_利用者 As String, ByVal isSelected As Boolean) As cデータ_請求手順_利用者別
        '選択状態作成時
        For Each wItem In i利用者リスト
            With wItem
                If iFK_利用者 = .FK_利用者 Then
                    .Is選択済み = isSelected
                    Return wItem
                End If
            End With
        Next
        Return Nothing
    End Function
    ''' <summary>
    ''' Builds a new list of the same item objects in input order; changes to an item show in both
    ''' lists, but adding to or removing from one does not affect the other.
    ''' </summary>
    Public Shared Function Get選択済み_利用者リスト(ByVal i利用者リスト As List(Of cデータ_請求手順_利用者別)) As List(Of cデータ_請求手順_利用者別)
        Dim w選択済み As New List(Of cデータ_請求手順_利用者別)
        '選択状態作成時
        For Each wItem In i利用者リスト
            With wItem
                If .Is選択済み = True Then
                    w選択済み.Add(wItem)
                End If
            End With
        Next
        Return w選択済み
    End Function

#End Region

    ''' <summary>
    ''' Any stored text other than the three listed values, including empty or Nothing, reads as なし.
    ''' </summary>
    Property 様式11_タイプ() As en.請求_利用者JOB_様式11
        Get
            If 請求区分_様式１１_タイプ = "新規" Then Return en.請求_利用者JOB_様式11.新規
            If 請求区分_様式１１_タイプ = "修正" Then Return en.請求_利用者JOB_様式11.修正
            If 請求区分_様式１１_タイプ = "取消" Then Return en.請求_利用者JOB_様式11.取消
            Return en.請求_利用者JOB_様式11.なし
        End Get
        Set(ByVal Value As en.請求_利用者JOB_様式11)
            ' Each branch tests the value separately; a value matching none of the four leaves the
            ' stored text unchanged.
            If Value = en.請求_利用者JOB_様式11.新規 Then 請求区分_様式１１_タイプ = "新規"
            If Value = en.請求_利用者JOB_様式11.修正 Then 請求区分_様式１１_タイプ = "修正"
            If Value = en.請求_利用者JOB_様式11.取消 Then 請求区分_様式１１_タイプ = "取消"
            If Value = en.請求_利用者JOB_様式11.なし Then 請求区分_様式１１_タイプ = "なし"
        End Set
    End Property

    Property Is様式7() As Boolean
        Get
            Return 請求区分_様式７_区分
        End Get
        Set(ByVal Value As Boolean)
            請求区分_様式７_区分 = Value
        End Set
    End Property
    ''' <summary>
    ''' Form 2 flag under a second name, reading and writing 請求区分_様式２_区分.
    ''' </summary>
    Property Is様式2_3() As Boolean
        Get
            Return 請求区分_様式２_区分
        End Get
        Set(ByVal Value As Boolean)
            請求区分_様式２_区分 = Value
        End Set
    End Property
    Private mエラー要因 As en.請求_利用者JOB_定義
    Property エラー要因() As en.請求_利用者JOB_定義
        Get
            Return mエラー要因
        End Get
        Set(ByVal Value As en.請求_利用者JOB_定義)
            mエラー要因 = Value
        End Set
    End Property

    ''' <summary>
    ''' Filled with the required-field checker's message by Set請求エラー情報_医療.
    ''' </summary>
    Property ErrMsg As String
    Property YomiIndex As Integer

    ''' <summary>
    ''' Care-side error pass, run on the list before selection. One monthly query settles status; a
    ''' second set of queries over the month's daily rows sorts error-free users into own-provision
    ''' and outside-only sets, which decide the final error and the terminal-only and no-provision
    ''' flags.
    ''' </summary>
    Public Shared Sub Set請求エラー情報(ByVal i対象年月 As Date, ByRef i請求手順_利用者別リスト As List(Of cデータ_請求手順_利用者別))

        Dim wAdo As cAdo = fc.AdoObj_Seq

        Dim w抽出条件 As String = ""

        '①TMS_請求_居宅_月単位情報からデータを探し出す
        Dim wSql As New cSqlString
        For Each w利用者 In i請求手順_利用者別リスト
            With w利用者
                If .エラー要因 = en.請求_利用者JOB_定義.エラー_なし Then
                    .エラー要因 = en.請求_利用者JOB_定義.エラー_実績データ_なし
                    wSql.Add(.FK_利用者, "'", ",")
                End If
            End With
        Next

        ' Unlike the medical pass, one query serves the whole list: each row goes to the first
        ' list user with the same key.
        w抽出条件 = String.Format("[実績_対象年月] = '{0}' {1}", fc.d日付関係.西暦YM_Int(i対象年月), wSql.Text("FK_利用者", True))
        Call wAdo.GetRs_SelectAll("T_実績管理_月単位情報", w抽出条件)
        Dim s利用者 As String
        Dim s状況 As String
        Do While wAdo.EOF = False
            s利用者 = wAdo.GetString("FK_利用者")
            For Each w利用者 In i請求手順_利用者別リスト
                With w利用者
                    If s利用者 = w利用者.FK_利用者 Then
                        ' During the TMS upload calculation, status and out-of-billing flag are
                        ' not checked, so any matched row clears 'no data' below.
                        If cTMS_請求計算.IsTMS_アップロード用の請求計算中 Then
                        Else
                            s状況 = wAdo.GetString("実績_状態")
                            If s状況 <> "確定" Then
                                w利用者.エラー要因 = en.請求_利用者JOB_定義.エラー_実績が暫定
                            ElseIf wAdo.GetBoolean("請求外フラグ") Then
                                w利用者.エラー要因 = en.請求_利用者JOB_定義.エラー_実績が請求対象外
                            End If
                        End If
                        ' Only a user still on 'no data' is cleared here; with several rows for
                        ' one user, a later provisional or out-of-billing row still sets an error
                        ' after an earlier row cleared it.
                        If w利用者.エラー要因 = en.請求_利用者JOB_定義.エラー_実績データ_なし Then
                            'なにかのターミナルケア加算だった場合、対象_サービス種類はTMS以外の値が入るらしい
                            Dim sFK_Terminal事業所 As String = wAdo.GetString("ターミナルケア算定_FK_事業所")
                            If sFK_Terminal事業所 <> "" Then
                                ' The Case branches are empty: matching the own facility for type
                                ' 13, 76 or 77 falls out of the Select and sets the terminal-only
                                ' flag, while Case Else jumps past that assignment. An empty
                                ' facility key clears the error without the flag.
                                Select Case sFK_Terminal事業所
                                    Case mCashManager.認証適用後のサービス種類別自社FK_事業所List(13)
                                    Case mCashManager.認証適用後のサービス種類別自社FK_事業所List(76)
                                    Case mCashManager.認証適用後のサービス種類別自社FK_事業所List(77)
                                    Case Else
                                        GoTo Label_OK
                                End Select
                                w利用者._ターミナルケアのみ算定 = True
                            End If
Label_OK:
                            w利用者.エラー要因 = en.請求_利用者JOB_定義.エラー_なし
                        End If

                        Exit For
                    End If
                End With
            Next
            Call wAdo.MoveNext()
        Loop

        ' Both dictionaries are used as sets of user keys (key and value are equal); one user can
        ' be in both if they have rows from an own facility and from an outside one.
        Dim w提供サービス事業所リストfor請求エラー判定 As New Dictionary(Of String, String)
        Dim w計画作成部分のみfor請求エラー判定 As New Dictionary(Of String, String)
        Try
            'これ以降は、請求_居宅_月単位情報がある人が対象
            Dim wSql2 As New cSqlString
            For Each w利用者 In i請求手順_利用者別リスト
                With w利用者
                    If .エラー要因 = en.請求_利用者JOB_定義.エラー_なし Then
                        wSql2.Add(.FK_利用者, True, "'", ",")
                    End If
                End With
            Next
            ' When no user is error-free the block is skipped and both sets stay empty.
            If wSql2.IsEmpty = False Then
                Dim w請求外サービス種類_条件 As String = "And SubString([対象_サービス種類], 1, 2) <> '99'"

                'TMS請求時には請求外サービス種類を判定しない ********************************************
                If cTMS_請求計算.IsTMS_アップロード用の請求計算中 Then
                    w請求外サービス種類_条件 = ""
                End If

                ' On the user-billing tab the filter is rebuilt: for each service type from 11 up
                ' to the F99 value, except F43 and F46, that has an own facility, it keeps only
                ' rows of that type from that facility, joined with Or. With no own facility
                ' configured, no service-type filter is added at all.
                If Run.MinorNo = en.タブシート_番号.請求_利用者請求 Then
                    w請求外サービス種類_条件 = ""
                    Dim i As Integer
                    For i = 11 To CInt(en.サービス区分.F99その他_上限額管理区分内)
                        If i <> CInt(en.サービス区分.F43訪問看護緊急時) AndAlso i <> CInt(en.サービス区分.F46訪問看護終日療養) Then
                            If mCashManager.認証適用後のサービス種類別自社FK_事業所List(i) <> "" Then
                                If w請求外サービス種類_条件 <> "" Then w請求外サービス種類_条件 &= " Or "
                                w請求外サービス種類_条件 &= String.Format("(SubString([対象_サービス種類], 1, 2) = '{0}' And [FK_サービス事業所] = '{1}')", i, _
                                                                                                                          mCashManager.認証適用後のサービス種類別自社FK_事業所List(i))
                            End If
                        End If
                    Next
                    If w請求外サービス種類_条件 <> "" Then w請求外サービス種類_条件 = " And (" & w請求外サービス種類_条件 & ")"
                End If
                'TMS_利用者サービス実績情報から、提供を行った人のdictionaryをつくる
                Dim wSerch As String = "Select Distinct [FK_利用者],[FK_サービス事業所],[対象_サービス種類] From [{0}] Where [レコード削除情報] Is NULL And ([サービス開始日時] Between '{1}' And '{2}') {3} {4} Group By [FK_利用者],[FK_サービス事業所],[対象_サービス種類]"
                Dim wAdo2 As cAdo
                Dim s利用者_f As String
                Dim s事業所コード_f As String
                Dim wサービス種類 As Integer
                Dim bIsサービス事業所OK自社事業所リスト As Boolean
                ' Rows are distinct user, facility and service-type combinations, not deleted,
                ' starting between the target month value and the month's last moment.
                For Each wAdo2 In New SelectSQL(String.Format(wSerch, "T_実績管理_居宅_月間", i対象年月, fc.d日付関係.月末_最終時間(i対象年月), w請求外サービス種類_条件, wSql2.Text("FK_利用者", True)), wAdo)
                    s利用者_f = wAdo2.GetString("FK_利用者")
                    s事業所コード_f = wAdo2.GetString("FK_サービス事業所")
                    wサービス種類 = fc.ToInt(wAdo2.GetString("対象_サービス種類"))
                    If s事業所コード_f = "" Then
                        bIsサービス事業所OK自社事業所リスト = False
                    Else
                        ' A row counts as own provision only when its facility equals the own
                        ' facility configured for its service type; an empty facility always
                        ' counts as outside.
                        bIsサービス事業所OK自社事業所リスト = s事業所コード_f = mCashManager.認証適用後のサービス種類別自社FK_事業所List(wサービス種類)
                    End If
                    If s利用者_f <> "" Then
                        If bIsサービス事業所OK自社事業所リスト Then
                            If w提供サービス事業所リストfor請求エラー判定.ContainsKey(s利用者_f) = False Then
                                w提供サービス事業所リストfor請求エラー判定.Add(s利用者_f, s利用者_f)
                            End If
                        End If
                    End If
                    If s利用者_f <> "" Then
                        If bIsサービス事業所OK自社事業所リスト = False Then
                            If w計画作成部分のみfor請求エラー判定.ContainsKey(s利用者_f) = False Then
                                w計画作成部分のみfor請求エラー判定.Add(s利用者_f, s利用者_f)
                            End If
                        End If
                    End If
                Next
                ' On the user-billing tab or during TMS upload, any user with a medical actual row
                ' in the month also counts as provided.
                If Run.MinorNo = en.タブシート_番号.請求_利用者請求 OrElse cTMS_請求計算.IsTMS_アップロード用の請求計算中 Then
                    Dim wSerch医療 As String = "Select Distinct [FK_利用者] From [{0}] Where [レコード削除情報] Is NULL And ([サービス開始日時] Between '{1}' And '{2}') {3}"
                    Dim w利用者 As String
                    For Each wAdo2 In New SelectSQL(String.Format(wSerch医療, c医療_月間DB_データ._TBL名(en.プランまたは実績.実績), i対象年月, fc.d日付関係.月末_最終時間(i対象年月), wSql2.Text("FK_利用者", True)), wAdo)
                        w利用者 = wAdo2.GetString("FK_利用者")
                        If w利用者 <> "" Then
                            If w提供サービス事業所リストfor請求エラー判定.ContainsKey(w利用者) = False Then
                                w提供サービス事業所リストfor請求エラー判定.Add(w利用者, w利用者)
                            End If
                        End If
                    Next
                End If
            End If
        Catch ex As Exception
            ' On failure both sets are emptied, so the loop below treats every error-free user as
            ' having no provision; on tabs other than these two modes they become 'no data' unless
            ' terminal-only.
            Call w提供サービス事業所リストfor請求エラー判定.Clear()
            Call w計画作成部分のみfor請求エラー判定.Clear()
            '何も対処せず。
        End Try
        Dim w利用者Key As String = fc.d日付関係.西暦YMD(i対象年月)
        ' The key drops the last two characters of the target date's YMD text and adds '*', so one
        ' key covers the whole month.
        w利用者Key = Mid(w利用者Key, 1, Len(w利用者Key) - 2) & "*"
        For Each wItem In i請求手順_利用者別リスト
            With wItem
                ' Here the residence-use fallback applies on the user-billing tab or during TMS
                ' upload, with no edition check, unlike the medical pass.
                If .エラー要因 = en.請求_利用者JOB_定義.エラー_実績データ_なし Then
                    If Run.MinorNo = en.タブシート_番号.請求_利用者請求 OrElse cTMS_請求計算.IsTMS_アップロード用の請求計算中 Then
                        If cデータ_居住利用.CashList_居住利用一覧用リスト IsNot Nothing Then
                            If cデータ_居住利用.CashList_居住利用一覧用リスト.IsExist(wItem.FK_利用者 & "_" & w利用者Key) Then
                                .エラー要因 = en.請求_利用者JOB_定義.エラー_なし
                            End If
                        End If
                    End If
                ElseIf .エラー要因 = en.請求_利用者JOB_定義.エラー_なし Then
                    ' A user with own provision stays error-free and loses the terminal-only flag.
                    If w提供サービス事業所リストfor請求エラー判定.ContainsKey(wItem.FK_利用者) = True Then
                        'サービス提供時間のある人
                        wItem._ターミナルケアのみ算定 = False
                    Else
                        '計画だけ存在する可能性
                        If Run.MinorNo = en.タブシート_番号.請求_利用者請求 Then
                            ' On the user-billing tab the outside-only set is not consulted; a
                            ' residence-use entry alone decides.
                            If cデータ_居住利用.CashList_居住利用一覧用リスト IsNot Nothing AndAlso cデータ_居住利用.CashList_居住利用一覧用リスト.IsExist(wItem.FK_利用者 & "_" & w利用者Key) Then
                                .エラー要因 = en.請求_利用者JOB_定義.エラー_なし
                            Else
                                .エラー要因 = en.請求_利用者JOB_定義.エラー_実績データ_なし
                            End If
                        ElseIf cTMS_請求計算.IsTMS_アップロード用の請求計算中 Then
                            ' During TMS upload a user without outside rows depends on residence
                            ' use; one with outside rows stays error-free, either losing the
                            ' terminal-only flag or being marked as having no own provision.
                            If w計画作成部分のみfor請求エラー判定.ContainsKey(wItem.FK_利用者) = False Then
                                If cデータ_居住利用.CashList_居住利用一覧用リスト IsNot Nothing AndAlso cデータ_居住利用.CashList_居住利用一覧用リスト.IsExist(wItem.FK_利用者 & "_" & w利用者Key) Then
                                    .エラー要因 = en.請求_利用者JOB_定義.エラー_なし
                                Else
                                    .エラー要因 = en.請求_利用者JOB_定義.エラー_実績データ_なし
                                End If
                            Else
                                If wItem._ターミナルケアのみ算定 = True Then
                                    wItem._ターミナルケアのみ算定 = False
                                Else
                                    wItem._他事業所のみのスケジュールのため提供費なし = True
                                End If
                            End If
                        Else
                            ' On other tabs a user with no rows becomes 'no data'; on the 国保連
                            ' output tab a 予防 user with only outside rows is kept, marked without
                            ' provision, only in the small multifunction edition.
                            If w計画作成部分のみfor請求エラー判定.ContainsKey(wItem.FK_利用者) = False Then
                                .エラー要因 = en.請求_利用者JOB_定義.エラー_実績データ_なし
                            ElseIf Run.MinorNo = en.タブシート_番号.請求_国保連_データ出力 AndAlso wItem.Is予防 Then
                                If fc.Is小規模多機能版_認証済み Then
                                    wItem._他事業所のみのスケジュールのため提供費なし = True
                                Else
                                    .エラー要因 = en.請求_利用者JOB_定義.エラー_実績データ_なし
                                End If
                            Else
                                If wItem._ターミナルケアのみ算定 = True Then
                                    wItem._ターミナルケアのみ算定 = False
                                Else
                                    wItem._他事業所のみのスケジュールのため提供費なし = True
                                End If
                            End If
                        End If
                    End If
                    ' Terminal-only users end with no error whatever the branches above set, e.g.
                    ' a user-billing-tab user with no provision and no residence entry who was
                    ' just set to 'no data'.
                    If wItem._ターミナルケアのみ算定 = True Then
                        .エラー要因 = en.請求_利用者JOB_定義.エラー_なし
                    End If
                End If
                ' Any user still in error is deselected, matching the medical pass.
                If .エラー要因 <> en.請求_利用者JOB_定義.エラー_なし Then
                    .Is選択済み = False
                End If
            End With
        Next

    End Sub
End Class
