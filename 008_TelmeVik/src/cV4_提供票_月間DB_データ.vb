' Turns one user's monthly service-slip rows for day-care, short-stay and non-insurance services
' into rows of the home-care monthly table, and tells which group a service type number belongs
' to. Loadリスト reads one user's slip rows for a month into c施設系_スケジュール情報 objects by filling their
' public fields. It keeps only the requested types and own offices, then attaches self-pay unit
' counts from the unit-management table. Make提供票月間TBLから居宅月間TBL作成 takes one such object and appends
' c月間DB_データ rows to a list owned by the caller, and it writes proration periods and month-level
' values into a shared c請求_月単位情報. Every day query goes through Get日付, which decodes one character
' per day of a schedule string into a plan count and an actual count.
Imports System.Text
Imports System.Reflection


''' <summary>
''' Adds service-type grouping on top of the inherited monthly record and holds the facility
''' schedule conversion types.
''' </summary>
Public Class cV4_提供票_月間DB_データ
    Inherits c月間DB_データ

    ''' <summary>
    ''' True only for the type numbers 32, 33, 35 and 37, compared against the inherited Intサービス種類.
    ''' </summary>
    Public ReadOnly Property Is生活介護スケジュール() As Boolean
        Get
            Return (32 = Me.Intサービス種類) OrElse (37 = Me.Intサービス種類) OrElse (33 = Me.Intサービス種類) OrElse (35 = Me.Intサービス種類)
        End Get
    End Property
    ''' <summary>
    ''' Residential admission types, 51 or 52 only.
    ''' </summary>
    Public ReadOnly Property Is入所系() As Boolean
        Get
            Return Is老健スケジュール OrElse Is特養スケジュール
        End Get
    End Property
    Public ReadOnly Property Is特養スケジュール() As Boolean
        Get
            Return 51 = Intサービス種類
        End Get
    End Property
    Public ReadOnly Property Is老健スケジュール() As Boolean
        Get
            Return 52 = Intサービス種類
        End Get
    End Property

    ''' <summary>
    ''' Union of the 生活介護 group and the two admission types, so exactly six numbers: 32, 33, 35, 37,
    ''' 51 and 52.
    ''' </summary>
    Public ReadOnly Property Is施設系スケジュール() As Boolean
        Get
            Return Is生活介護スケジュール OrElse Is特養スケジュール OrElse Is老健スケジュール

        End Get
    End Property
    ''' <summary>
    ''' Complement of Is施設系スケジュール, so every other number counts as home-based, including 0 and any
    ''' unknown type.
    ''' </summary>
    Public ReadOnly Property Is居宅系スケジュール() As Boolean
        Get
            Return Not Is施設系スケジュール

        End Get
    End Property


#Region "IkkatsuData_保持"
    Private m対象年月 As Integer
    ''' <summary>
    ''' Plain holder for the target month as an integer; the setter does no range check.
    ''' </summary>
    Public Property 対象年月() As Integer
        Get
            Return m対象年月
        End Get
        Set(ByVal Value As Integer)
            m対象年月 = Value
        End Set
    End Property

    ''' <summary>
    ''' Pairs one user key with that user's monthly rows.
    ''' </summary>
    Public Class c検索データ
        Public FK_利用者 As String
        Public 月間データ_リスト As List(Of cV4_提供票_月間DB_データ)


        ''' <summary>
        ''' Linear scan that returns the first entry whose FK_利用者 equals the key, or Nothing when no
        ''' entry matches or the list is empty.
        ''' </summary>
        Public Shared Function Find(ByVal iリスト As List(Of c検索データ), ByVal iFK_利用者 As String) As c検索データ
            For Each re As c検索データ In iリスト
                If re.FK_利用者 = iFK_利用者 Then
                    Return re
                End If
            Next
            Return Nothing
        End Function
    End Class
    Public Shared Function GetList_月間データ(ByVal iSQL利用者 As String, ByVal int対象年月 As Integer) As List(Of c検索データ)
        Dim rtn As New List(Of c検索データ)
        Return rtn
    End Function


    Public Function Get実績_日付(ByVal i日付 As Integer, Optional ByRef o回数 As Integer = -1) As Integer
        Dim tmpWork As Integer = 0

        If -1 <> o回数 Then
            o回数 = tmpWork
        End If

        Return tmpWork
    End Function

#End Region

#Region "Loadリスト"

    ''' <summary>
    ''' One slip row of a facility-type service for one month. Loadリスト fills it from Z_予定管理_提供票_月間
    ''' by matching column names to its public fields, so a database column is loaded only if it is
    ''' declared here as a public field.
    ''' </summary>
    Public Class c施設系_スケジュール情報
        Public 更新キー As String
        Public 利用者名 As String
        Public FK_メイン As String
        Public FK_利用者 As String
        Public 対象年月 As Integer
        Public FK_事業所 As String


        Public 開始時間 As String
        Public 終了時間 As String
        Public サービス種類 As String


        Public サービスコード As String
        Public サービスコード名称 As String
        Public 対象_月単位_日割期間_開始 As Integer
        Public 対象_月単位_日割期間_終了 As Integer

        ''' <summary>
        ''' Per-day code string in which the character at position d (1-based) is day d. Each
        ''' character is one hex digit that packs the plan count and the actual count, and
        ''' split予定_実績 decodes it.
        ''' </summary>
        Public スケジュール日付_リスト As String
        Public スケジュール日付_リスト_日割用 As String

        ''' <summary>
        ''' These sit behind properties, so MyPublicFieldList does not contain them. Loadripスト does
        ''' not fill them by name; it sets them from the aliased subquery columns instead.
        ''' </summary>
        Private m対象_16_月１回_訪問指導 As String
        Private m対象_16_月単位_退院日 As DateTime

        ''' <summary>
        ''' Auto-properties keep their backing fields private, so these are outside the field list
        ''' too. Loadリスト sets only the one that matches the row's type, and the others stay 0.
        ''' </summary>
        Public Property 単位数管理_15_自費分振分け単位数 As Integer
        Public Property 単位数管理_65_自費分振分け単位数 As Integer
        Public Property 単位数管理_16_自費分振分け単位数 As Integer
        Public Property 単位数管理_66_自費分振分け単位数 As Integer
        Public Property 単位数管理_21_自費分振分け単位数 As Integer
        Public Property 単位数管理_24_自費分振分け単位数 As Integer
        Public Property 単位数管理_22_自費分振分け単位数 As Integer
        Public Property 単位数管理_25_自費分振分け単位数 As Integer


        ''' <summary>
        ''' Settings for the non-insurance type 99, copied unchanged onto each generated row.
        ''' </summary>
        Public 対象99_時間指定区分 As String
        Public 対象99_時間重複チェック As String
        Public 対象99_単価 As String

        ''' <summary>
        ''' Option service codes joined with "&amp;r_". The code at 0-based position n owns
        ''' オプション_日付(n+1)_リスト, which uses the same per-day encoding as スケジュール日付_リスト. Only 36 such
        ''' lists exist, so a code at position 36 or later always reads as count 0.
        ''' </summary>
        Public オプション_サービスコード_リスト As String
        Public オプション_日付01_リスト As String
        Public オプション_日付02_リスト As String
        Public オプション_日付03_リスト As String
        Public オプション_日付04_リスト As String
        Public オプション_日付05_リスト As String
        Public オプション_日付06_リスト As String
        Public オプション_日付07_リスト As String
        Public オプション_日付08_リスト As String
        Public オプション_日付09_リスト As String
        Public オプション_日付10_リスト As String
        Public オプション_日付11_リスト As String
        Public オプション_日付12_リスト As String
        Public オプション_日付13_リスト As String
        Public オプション_日付14_リスト As String
        Public オプション_日付15_リスト As String
        Public オプション_日付16_リスト As String
        Public オプション_日付17_リスト As String
        Public オプション_日付18_リスト As String
        Public オプション_日付19_リスト As String
        Public オプション_日付20_リスト As String
        Public オプション_日付21_リスト As String
        Public オプション_日付22_リスト As String
        Public オプション_日付23_リスト As String
        Public オプション_日付24_リスト As String
        Public オプション_日付25_リスト As String
        Public オプション_日付26_リスト As String
        Public オプション_日付27_リスト As String
        Public オプション_日付28_リスト As String
        Public オプション_日付29_リスト As String
        Public オプション_日付30_リスト As String
        Public オプション_日付31_リスト As String
        Public オプション_日付32_リスト As String
        Public オプション_日付33_リスト As String
        Public オプション_日付34_リスト As String
        Public オプション_日付35_リスト As String
        Public オプション_日付36_リスト As String


        ''' <summary>
        ''' Starts as an empty array, so UBound is -1 and the first read fills the cache. GetFields
        ''' returns public fields only, which is why the properties of this class are not in the
        ''' list.
        ''' </summary>
        Private Shared mPublicFieldList() As Reflection.FieldInfo = {}
        Public Shared ReadOnly Property MyPublicFieldList() As Reflection.FieldInfo()
            Get
                If UBound(mPublicFieldList) < 0 Then
                    mPublicFieldList = (New c施設系_スケジュール情報).GetType.GetFields()
                End If
                Return mPublicFieldList
            End Get
        End Property
        ''' <summary>
        ''' Copies every public field from the source into this instance by reflection. The ByRef
        ''' parameter is never reassigned. Values held by properties (訪問指導, 退院日 and the self-pay
        ''' units) are not copied, because their backing fields are private.
        ''' </summary>
        Public Sub Clone(ByRef fromスケジュール As c施設系_スケジュール情報)

            For Each fi As System.Reflection.FieldInfo In cV4_提供票_月間DB_データ.c施設系_スケジュール情報.MyPublicFieldList
                With fi
                    .SetValue(Me, .GetValue(fromスケジュール))
                End With
            Next
        End Sub

        ''' <summary>
        ''' Appends rows to io月間DB_データ_リスト for one slip row. Types 15, 65, 16, 66 and 99 give one
        ''' row per day that has a nonzero count, each with the slip's times and that day's addition
        ''' flags. Every other type is grouped into runs of consecutive days, with one row per run.
        ''' Counts come from the plan digit or the actual digit according to iプランまたは実績. Proration
        ''' periods and month-level rehab values go into io月単位データ, which the caller can share across
        ''' several calls.
        ''' </summary>
        Public Shared Sub Make提供票月間TBLから居宅月間TBL作成(ByVal iプランまたは実績 As en.プランまたは実績, _
                                                        ByVal i施設系_提供票_月間DBデータ As c施設系_スケジュール情報, _
                                                        ByVal io月単位データ As c請求_月単位情報, _
                                                        ByVal io月間DB_データ_リスト As List(Of c月間DB_データ), ByVal io単位数管理DB_データ_リスト As List(Of c単位数管理DB_データ))


            ' A Nothing slip adds no rows and leaves the month data untouched.
            If i施設系_提供票_月間DBデータ Is Nothing Then Exit Sub

            With i施設系_提供票_月間DBデータ
                ' Holds the service type number, not a service code; it chooses the branch below.
                Dim iサービスコード As Integer = .Intサービス種類

                Dim 全ての名称 As List(Of String) = Ver4対応_サービスコード.Getサービス名称_情報取得(iサービスコード, .サービスコード名称, en.サービス名称_情報取得.ツールチップ用の情報)

                ' サービス名称には、要介護区分が含まれていない項目もあるため、該当あればそれを設定しておく
                Dim sServiceKubun As String = ""
                For Each iCol As String In 全ての名称
                    If 0 < InStr(iCol, "要介護") Then
                        sServiceKubun = Mid(iCol, Len(iCol) - 3)
                        Exit For
                    End If
                Next


                Select Case iサービスコード
                    Case 15, 65, 16, 66, 99

                        ' Every day from 1 to 31 is tried. The plan count is read first and is
                        ' replaced by the actual count when building from actuals, so only one of
                        ' the two digits decides whether the day produces a row.
                        For i日付 As Integer = 1 To 31
                            Dim iXか月間_サービス回数 As Integer = i施設系_提供票_月間DBデータ.Get予定_日付(i日付)
                            If iプランまたは実績 = en.プランまたは実績.実績 Then
                                iXか月間_サービス回数 = i施設系_提供票_月間DBデータ.Get実績_日付(i日付)
                            End If
                            If 0 < iXか月間_サービス回数 Then

                                ' Each row gets a fresh GUID key, so calling again for the same
                                ' slip adds new rows and does not replace the earlier ones.
                                Dim RowWork As New c月間DB_データ
                                With RowWork
                                    .更新キー = System.Guid.NewGuid.ToString
                                    .対象_サービス種類 = i施設系_提供票_月間DBデータ.サービス種類


                                    .FK_利用者 = i施設系_提供票_月間DBデータ.FK_利用者
                                    .FK_XXメイン = i施設系_提供票_月間DBデータ.FK_メイン
                                    .FK_サービス事業所 = i施設系_提供票_月間DBデータ.FK_事業所

                                    .対象_サービスコード = i施設系_提供票_月間DBデータ.サービスコード
                                    .対象_サービスコード名称 = i施設系_提供票_月間DBデータ.サービスコード名称


                                    ' The date of day i日付 is followed by a space and the slip's
                                    ' time string. For day 5 with times "09:30" and "16:00", the
                                    ' row spans from the formatted day-5 date plus " 09:30" to the
                                    ' same date plus " 16:00".
                                    Dim iサービス開始日 As String = fc.d日付関係.西暦YMD(fc.d日付関係.西暦YM_Int2Date日指定(i施設系_提供票_月間DBデータ.対象年月, i日付))
                                    .サービス開始日時 = iサービス開始日 & " " & i施設系_提供票_月間DBデータ.開始時間
                                    .サービス終了日時 = iサービス開始日 & " " & i施設系_提供票_月間DBデータ.終了時間

                                    ' 日割り算定対応
                                    io月間DB_データ_リスト.Add(RowWork)
                                    ' The row is added to the list before its flags are filled;
                                    ' because it is the same object, the assignments below still
                                    ' appear in the list entry. Proration runs only when the code
                                    ' name contains 日割. Its span runs from the first to the last
                                    ' day on which option code A099 has a count. A099 is not tied
                                    ' to the parent count, so its own digits decide the span.
                                    If 0 < InStr(.サービスコード名称, "日割") Then
                                        ' オプション行を含めて保険の空白期間を検索する
                                        Dim iコード As String = "A099" ' 単位数・金額・保険

                                        Dim i開始日 As Integer = 0
                                        Dim i終了日 As Integer = 0
                                        ' If no day has A099, the ascending loop ends with i開始日 =
                                        ' 32 and the descending one with i終了日 = 0. The check below
                                        ' then fails and nothing is written.
                                        For i開始日 = 1 To 31
                                            If 0 < i施設系_提供票_月間DBデータ.Get日付(iプランまたは実績, i開始日, iコード) Then
                                                Exit For
                                            End If
                                        Next
                                        For i終了日 = 31 To 1 Step -1
                                            If 0 < i施設系_提供票_月間DBデータ.Get日付(iプランまたは実績, i終了日, iコード) Then
                                                Exit For
                                            End If
                                        Next

                                        If i開始日 <= i終了日 Then

                                            Dim a日割期間_開始日(2) As Integer
                                            Dim a日割期間_終了日(2) As Integer

                                            With io月単位データ

                                                ' Type 65 uses the 65 proration slots. Every other
                                                ' type that reaches this point, including 15, 16 and
                                                ' 99, reads and writes the 66 slots.
                                                If 65 = iサービスコード Then

                                                    a日割期間_開始日(0) = .対象_65_給付単位_日割1_開始日
                                                    a日割期間_開始日(1) = .対象_65_給付単位_日割2_開始日
                                                    a日割期間_開始日(2) = .対象_65_給付単位_日割3_開始日

                                                    a日割期間_終了日(0) = .対象_65_給付単位_日割1_終了日
                                                    a日割期間_終了日(1) = .対象_65_給付単位_日割2_終了日
                                                    a日割期間_終了日(2) = .対象_65_給付単位_日割3_終了日
                                                Else
                                                    a日割期間_開始日(0) = .対象_66_給付単位_日割1_開始日
                                                    a日割期間_開始日(1) = .対象_66_給付単位_日割2_開始日
                                                    a日割期間_開始日(2) = .対象_66_給付単位_日割3_開始日

                                                    a日割期間_終了日(0) = .対象_66_給付単位_日割1_終了日
                                                    a日割期間_終了日(1) = .対象_66_給付単位_日割2_終了日
                                                    a日割期間_終了日(2) = .対象_66_給付単位_日割3_終了日
                                                End If

                                                ' Slot dates are built from the month held in the
                                                ' month data, not from the slip's month.
                                                Dim i対象年月_workL As Integer = .XX_対象年月
                                                ' Slot choice: the first filled slot (start > 0)
                                                ' whose period overlaps the span is replaced by the
                                                ' span. Failing that, the first empty slot (start <
                                                ' 1) takes it. If all three slots are filled and
                                                ' none overlaps, nothing changes. Example: slot 1 is
                                                ' 1–10 and the span is 5–20, so slot 1 becomes 5–20.
                                                ' If slot 1 were 25–28 and slot 2 empty, slot 2
                                                ' would get 5–20. The same span is recomputed on
                                                ' every counted day, so later passes meet the slot
                                                ' that the first pass wrote.
                                                If 0 < a日割期間_開始日(0) AndAlso fc.d日付関係.Isお互いの期間が重なっている(fc.d日付関係.西暦YM_Int2Date日指定(i対象年月_workL, i開始日), fc.d日付関係.西暦YM_Int2Date日指定(i対象年月_workL, i終了日),
                                                                           fc.d日付関係.西暦YM_Int2Date日指定(i対象年月_workL, a日割期間_開始日(0)), fc.d日付関係.西暦YM_Int2Date日指定(i対象年月_workL, a日割期間_終了日(0)), True) Then
                                                    a日割期間_開始日(0) = i開始日
                                                    a日割期間_終了日(0) = i終了日
                                                ElseIf 0 < a日割期間_開始日(1) AndAlso fc.d日付関係.Isお互いの期間が重なっている(fc.d日付関係.西暦YM_Int2Date日指定(i対象年月_workL, i開始日), fc.d日付関係.西暦YM_Int2Date日指定(i対象年月_workL, i終了日),
                                                                           fc.d日付関係.西暦YM_Int2Date日指定(i対象年月_workL, a日割期間_開始日(1)), fc.d日付関係.西暦YM_Int2Date日指定(i対象年月_workL, a日割期間_終了日(1)), True) Then
                                                    a日割期間_開始日(1) = i開始日
                                                    a日割期間_終了日(1) = i終了日
                                                ElseIf 0 < a日割期間_開始日(2) AndAlso fc.d日付関係.Isお互いの期間が重なっている(fc.d日付関係.西暦YM_Int2Date日指定(i対象年月_workL, i開始日), fc.d日付関係.西暦YM_Int2Date日指定(i対象年月_workL, i終了日),
                                                                           fc.d日付関係.西暦YM_Int2Date日指定(i対象年月_workL, a日割期間_開始日(2)), fc.d日付関係.西暦YM_Int2Date日指定(i対象年月_workL, a日割期間_終了日(2)), True) Then
                                                    a日割期間_開始日(2) = i開始日
                                                    a日割期間_終了日(2) = i終了日
                                                ElseIf 1 > a日割期間_開始日(0) Then
                                                    a日割期間_開始日(0) = i開始日
                                                    a日割期間_終了日(0) = i終了日
                                                ElseIf 1 > a日割期間_開始日(1) Then
                                                    a日割期間_開始日(1) = i開始日
                                                    a日割期間_終了日(1) = i終了日
                                                ElseIf 1 > a日割期間_開始日(2) Then
                                                    a日割期間_開始日(2) = i開始日
                                                    a日割期間_終了日(2) = i終了日
                                                End If
                                                ' The proration flag is set, and all three slots are
                                                ' written back, even when every slot was full and
                                                ' none changed.
                                                If 65 = iサービスコード Then
                                                    .対象_65_給付単位_日割有無 = True
                                                    .対象_65_給付単位_日割1_開始日 = a日割期間_開始日(0)
                                                    .対象_65_給付単位_日割2_開始日 = a日割期間_開始日(1)
                                                    .対象_65_給付単位_日割3_開始日 = a日割期間_開始日(2)

                                                    .対象_65_給付単位_日割1_終了日 = a日割期間_終了日(0)
                                                    .対象_65_給付単位_日割2_終了日 = a日割期間_終了日(1)
                                                    .対象_65_給付単位_日割3_終了日 = a日割期間_終了日(2)


                                                Else
                                                    .対象_66_給付単位_日割有無 = True
                                                    .対象_66_給付単位_日割1_開始日 = a日割期間_開始日(0)
                                                    .対象_66_給付単位_日割2_開始日 = a日割期間_開始日(1)
                                                    .対象_66_給付単位_日割3_開始日 = a日割期間_開始日(2)

                                                    .対象_66_給付単位_日割1_終了日 = a日割期間_終了日(0)
                                                    .対象_66_給付単位_日割2_終了日 = a日割期間_終了日(1)
                                                    .対象_66_給付単位_日割3_終了日 = a日割期間_終了日(2)
                                                End If

                                            End With
                                        End If
                                    End If

                                    ' Addition flags describe this one day only. A flag is "1.なし"
                                    ' unless its option code has a count on the day. Where several
                                    ' levels exist, the first level found wins.
                                    Select Case iサービスコード
                                        Case 15
                                            If 0 < i施設系_提供票_月間DBデータ.Get日付(iプランまたは実績, i日付, c月間スケジュール15_通所介護.Code個別機能訓練加算Ⅰ) Then
                                                .対象_15_機能訓練 = "2.Ⅰ"
                                            ElseIf 0 < i施設系_提供票_月間DBデータ.Get日付(iプランまたは実績, i日付, c月間スケジュール15_通所介護.Code個別機能訓練加算Ⅱ) Then
                                                .対象_15_機能訓練 = "3.Ⅱ"
                                            Else
                                                .対象_15_機能訓練 = "1.なし"
                                            End If
                                            If 0 < i施設系_提供票_月間DBデータ.Get日付(iプランまたは実績, i日付, c月間スケジュール15_通所介護.Code入浴介助加算) Then
                                                .対象_通所_入浴 = "2.あり"
                                            Else
                                                .対象_通所_入浴 = "1.なし"
                                            End If
                                            If 0 < i施設系_提供票_月間DBデータ.Get日付(iプランまたは実績, i日付, c月間スケジュール15_通所介護.Code栄養改善加算) Then
                                                .対象_通所_栄養改善サービス = "2.あり"
                                            Else
                                                .対象_通所_栄養改善サービス = "1.なし"
                                            End If
                                            If 0 < i施設系_提供票_月間DBデータ.Get日付(iプランまたは実績, i日付, c月間スケジュール15_通所介護.Code口腔機能向上加算) Then
                                                .対象_通所_口腔機能向上 = "2.あり"
                                            Else
                                                .対象_通所_口腔機能向上 = "1.なし"
                                            End If
                                            If 0 < i施設系_提供票_月間DBデータ.Get日付(iプランまたは実績, i日付, c月間スケジュール15_通所介護.Code若年性認知症利用者受入加算) Then
                                                .対象_XX_若年性認知症利用者受入加算 = "2.あり"
                                            Else
                                                .対象_XX_若年性認知症利用者受入加算 = "1.なし"
                                            End If
                                            If 0 < i施設系_提供票_月間DBデータ.Get日付(iプランまたは実績, i日付, c月間スケジュール15_通所介護.Codeサービス提供体制加算Ⅰ) Then
                                                .対象_XX_サービス提供体制強化加算 = "2.加算Ⅰ"
                                            ElseIf 0 < i施設系_提供票_月間DBデータ.Get日付(iプランまたは実績, i日付, c月間スケジュール15_通所介護.Codeサービス提供体制加算Ⅱ) Then
                                                .対象_XX_サービス提供体制強化加算 = "3.加算Ⅱ"
                                            ElseIf 0 < i施設系_提供票_月間DBデータ.Get日付(iプランまたは実績, i日付, c月間スケジュール15_通所介護.Codeサービス提供体制加算Ⅲ) Then
                                                .対象_XX_サービス提供体制強化加算 = "4.加算Ⅲ"
                                            Else
                                                .対象_XX_サービス提供体制強化加算 = "1.なし"
                                            End If

                                        ' Type 16 also writes month-level values into io月単位データ, in
                                        ' addition to the per-row flags.
                                        Case 16
                                            If 0 < i施設系_提供票_月間DBデータ.Get日付(iプランまたは実績, i日付, c月間スケジュール16_通所リハ.Code理学療法士等体制強化加算) Then
                                                .対象_16_療法士体制強化 = "2.あり"
                                            Else
                                                .対象_16_療法士体制強化 = "1.なし"
                                            End If
                                            If 0 < i施設系_提供票_月間DBデータ.Get日付(iプランまたは実績, i日付, c月間スケジュール16_通所リハ.Code入浴介助加算) Then
                                                .対象_通所_入浴 = "2.あり"
                                            Else
                                                .対象_通所_入浴 = "1.なし"
                                            End If
                                            If 0 < i施設系_提供票_月間DBデータ.Get日付(iプランまたは実績, i日付, c月間スケジュール16_通所リハ.Codeリハビリマネジメント加算) Then
                                                .対象_16_リハビリマネジメント = "2.あり"
                                            Else
                                                .対象_16_リハビリマネジメント = "1.なし"
                                            End If
                                            If 0 < i施設系_提供票_月間DBデータ.Get日付(iプランまたは実績, i日付, c月間スケジュール16_通所リハ.Code短期集中リハ加算１) Then
                                                .対象_16_短期集中リハ = "2.１月以内"
                                            ElseIf 0 < i施設系_提供票_月間DBデータ.Get日付(iプランまたは実績, i日付, c月間スケジュール16_通所リハ.Code短期集中リハ加算２) Then
                                                .対象_16_短期集中リハ = "3.３月以内"
                                            Else
                                                .対象_16_短期集中リハ = "1.なし"
                                            End If
                                            If 0 < i施設系_提供票_月間DBデータ.Get日付(iプランまたは実績, i日付, c月間スケジュール16_通所リハ.Code栄養改善加算) Then
                                                .対象_通所_栄養改善サービス = "2.あり"
                                            Else
                                                .対象_通所_栄養改善サービス = "1.なし"
                                            End If
                                            If 0 < i施設系_提供票_月間DBデータ.Get日付(iプランまたは実績, i日付, c月間スケジュール16_通所リハ.Code口腔機能向上加算) Then
                                                .対象_通所_口腔機能向上 = "2.あり"
                                            Else
                                                .対象_通所_口腔機能向上 = "1.なし"
                                            End If
                                            If 0 < i施設系_提供票_月間DBデータ.Get日付(iプランまたは実績, i日付, c月間スケジュール16_通所リハ.Code個別リハビリ加算１) Then
                                                .対象_16_個別リハ = "2.あり"
                                            Else
                                                .対象_16_個別リハ = "1.なし"
                                            End If
                                            If 0 < i施設系_提供票_月間DBデータ.Get日付(iプランまたは実績, i日付, c月間スケジュール16_通所リハ.Code認知症短期集中リハ加算) Then
                                                .対象_16_認知症短期集中 = "2.あり"
                                            Else
                                                .対象_16_認知症短期集中 = "1.なし"
                                            End If
                                            If 0 < i施設系_提供票_月間DBデータ.Get日付(iプランまたは実績, i日付, c月間スケジュール16_通所リハ.Code若年性認知症利用者受入加算) Then
                                                .対象_XX_若年性認知症利用者受入加算 = "2.あり"
                                            Else
                                                .対象_XX_若年性認知症利用者受入加算 = "1.なし"
                                            End If
                                            If 0 < i施設系_提供票_月間DBデータ.Get日付(iプランまたは実績, i日付, c月間スケジュール16_通所リハ.Codeサービス提供体制加算Ⅰ) Then
                                                .対象_XX_サービス提供体制強化加算 = "2.加算Ⅰ"
                                            ElseIf 0 < i施設系_提供票_月間DBデータ.Get日付(iプランまたは実績, i日付, c月間スケジュール16_通所リハ.Codeサービス提供体制加算Ⅱ) Then
                                                .対象_XX_サービス提供体制強化加算 = "3.加算Ⅱ"
                                            Else
                                                .対象_XX_サービス提供体制強化加算 = "1.なし"
                                            End If
                                            ' This is a month-level value. Whenever the slip holds
                                            ' any 訪問指導 value, the month data gets the own-office
                                            ' key for type 16 from mCashManager's list, not the
                                            ' slip's value. It is repeated on each counted day
                                            ' with the same result.
                                            If "" <> i施設系_提供票_月間DBデータ.対象_16_月１回_訪問指導 Then
                                                io月単位データ.対象_16_訪問指導 = mCashManager.認証適用後のサービス種類別自社FK_事業所List(16)
                                            End If
                                            ' The discharge date is copied only when it is not the
                                            ' null date, so an earlier value in the month data
                                            ' survives a slip that has none.
                                            If isNullDate(i施設系_提供票_月間DBデータ.対象_16_月単位_退院日) = False Then
                                                io月単位データ.対象_16_退院日 = i施設系_提供票_月間DBデータ.対象_16_月単位_退院日
                                            End If

                                        ' Preventive day care reads the 65 option codes; the 6X
                                        ' fields are shared with type 66.
                                        Case 65
                                            If 0 < i施設系_提供票_月間DBデータ.Get日付(iプランまたは実績, i日付, c月間スケジュール65_予防通所介護.Codeアクティビティ加算) Then
                                                .対象_65_生活機能向上グループ活動加算 = "2.あり"
                                            Else
                                                .対象_65_生活機能向上グループ活動加算 = "1.なし"
                                            End If
                                            If 0 < i施設系_提供票_月間DBデータ.Get日付(iプランまたは実績, i日付, c月間スケジュール65_予防通所介護.Code運動器機能向上加算) Then
                                                .対象_6X_運動器機能 = "2.あり"
                                            Else
                                                .対象_6X_運動器機能 = "1.なし"
                                            End If
                                            If 0 < i施設系_提供票_月間DBデータ.Get日付(iプランまたは実績, i日付, c月間スケジュール65_予防通所介護.Code栄養改善加算) Then
                                                .対象_6X_栄養改善 = "2.あり"
                                            Else
                                                .対象_6X_栄養改善 = "1.なし"
                                            End If
                                            If 0 < i施設系_提供票_月間DBデータ.Get日付(iプランまたは実績, i日付, c月間スケジュール65_予防通所介護.Code口腔機能向上加算) Then
                                                .対象_6X_口腔機能向上 = "2.あり"
                                            Else
                                                .対象_6X_口腔機能向上 = "1.なし"
                                            End If
                                            If 0 < i施設系_提供票_月間DBデータ.Get日付(iプランまたは実績, i日付, c月間スケジュール65_予防通所介護.Code事業所評価加算) Then
                                                .対象_6X_事業所評価 = "2.あり"
                                            Else
                                                .対象_6X_事業所評価 = "1.なし"
                                            End If
                                            If 0 < i施設系_提供票_月間DBデータ.Get日付(iプランまたは実績, i日付, c月間スケジュール65_予防通所介護.Code若年性認知症利用者受入加算) Then
                                                .対象_XX_若年性認知症利用者受入加算 = "2.あり"
                                            Else
                                                .対象_XX_若年性認知症利用者受入加算 = "1.なし"
                                            End If
                                            ' Sub-levels 1 and 2 of level Ⅰ both map to "2.Ⅰ", and
                                            ' both sub-levels of Ⅱ map to "3.Ⅱ". Because of the
                                            ' check order, Ⅰ wins when both are present.
                                            If 0 < i施設系_提供票_月間DBデータ.Get日付(iプランまたは実績, i日付, c月間スケジュール65_予防通所介護.Codeサービス提供体制加算Ⅰ１) Then
                                                .対象_XX_サービス提供体制強化加算 = "2.Ⅰ"
                                            ElseIf 0 < i施設系_提供票_月間DBデータ.Get日付(iプランまたは実績, i日付, c月間スケジュール65_予防通所介護.Codeサービス提供体制加算Ⅰ２) Then
                                                .対象_XX_サービス提供体制強化加算 = "2.Ⅰ"
                                            ElseIf 0 < i施設系_提供票_月間DBデータ.Get日付(iプランまたは実績, i日付, c月間スケジュール65_予防通所介護.Codeサービス提供体制加算Ⅱ１) Then
                                                .対象_XX_サービス提供体制強化加算 = "3.Ⅱ"
                                            ElseIf 0 < i施設系_提供票_月間DBデータ.Get日付(iプランまたは実績, i日付, c月間スケジュール65_予防通所介護.Codeサービス提供体制加算Ⅱ２) Then
                                                .対象_XX_サービス提供体制強化加算 = "3.Ⅱ"
                                            Else
                                                .対象_XX_サービス提供体制強化加算 = "1.なし"
                                            End If

                                        ' Same pattern as type 65 but without the activity
                                        ' addition, and it reads the 66 option codes.
                                        Case 66
                                            If 0 < i施設系_提供票_月間DBデータ.Get日付(iプランまたは実績, i日付, c月間スケジュール66_予防通所リハ.Code運動器機能向上加算) Then
                                                .対象_6X_運動器機能 = "2.あり"
                                            Else
                                                .対象_6X_運動器機能 = "1.なし"
                                            End If
                                            If 0 < i施設系_提供票_月間DBデータ.Get日付(iプランまたは実績, i日付, c月間スケジュール66_予防通所リハ.Code栄養改善加算) Then
                                                .対象_6X_栄養改善 = "2.あり"
                                            Else
                                                .対象_6X_栄養改善 = "1.なし"
                                            End If
                                            If 0 < i施設系_提供票_月間DBデータ.Get日付(iプランまたは実績, i日付, c月間スケジュール66_予防通所リハ.Code口腔機能向上加算) Then
                                                .対象_6X_口腔機能向上 = "2.あり"
                                            Else
                                                .対象_6X_口腔機能向上 = "1.なし"
                                            End If
                                            If 0 < i施設系_提供票_月間DBデータ.Get日付(iプランまたは実績, i日付, c月間スケジュール66_予防通所リハ.Code事業所評価加算) Then
                                                .対象_6X_事業所評価 = "2.あり"
                                            Else
                                                .対象_6X_事業所評価 = "1.なし"
                                            End If
                                            If 0 < i施設系_提供票_月間DBデータ.Get日付(iプランまたは実績, i日付, c月間スケジュール66_予防通所リハ.Code若年性認知症利用者受入加算) Then
                                                .対象_XX_若年性認知症利用者受入加算 = "2.あり"
                                            Else
                                                .対象_XX_若年性認知症利用者受入加算 = "1.なし"
                                            End If
                                            If 0 < i施設系_提供票_月間DBデータ.Get日付(iプランまたは実績, i日付, c月間スケジュール66_予防通所リハ.Codeサービス提供体制加算Ⅰ１) Then
                                                .対象_XX_サービス提供体制強化加算 = "2.Ⅰ"
                                            ElseIf 0 < i施設系_提供票_月間DBデータ.Get日付(iプランまたは実績, i日付, c月間スケジュール66_予防通所リハ.Codeサービス提供体制加算Ⅰ２) Then
                                                .対象_XX_サービス提供体制強化加算 = "2.Ⅰ"
                                            ElseIf 0 < i施設系_提供票_月間DBデータ.Get日付(iプランまたは実績, i日付, c月間スケジュール66_予防通所リハ.Codeサービス提供体制加算Ⅱ１) Then
                                                .対象_XX_サービス提供体制強化加算 = "3.Ⅱ"
                                            ElseIf 0 < i施設系_提供票_月間DBデータ.Get日付(iプランまたは実績, i日付, c月間スケジュール66_予防通所リハ.Codeサービス提供体制加算Ⅱ２) Then
                                                .対象_XX_サービス提供体制強化加算 = "3.Ⅱ"
                                            Else
                                                .対象_XX_サービス提供体制強化加算 = "1.なし"
                                            End If


                                        ' Non-insurance rows copy the code and the three type-99
                                        ' settings unchanged, with no option lookup.
                                        Case 99
                                            .対象_99_保険外コード = i施設系_提供票_月間DBデータ.サービスコード
                                            .対象_99_時間指定区分 = i施設系_提供票_月間DBデータ.対象99_時間指定区分
                                            .対象_99_時間重複チェック = i施設系_提供票_月間DBデータ.対象99_時間重複チェック
                                            .対象_99_単価 = i施設系_提供票_月間DBデータ.対象99_単価

                                    End Select

                                End With
                            End If

                        Next

                    ' Groups days into runs. work collects "start,end" day pairs. i日付 is moved
                    ' forward inside the loop, so the next pass starts right after the run just
                    ' recorded.
                    Case Else
                        Dim work As New List(Of String)

                        For i日付 As Integer = 1 To 31
                            Dim i当日分_サービス回数 As Integer = i施設系_提供票_月間DBデータ.Get予定_日付(i日付)
                            If iプランまたは実績 = en.プランまたは実績.実績 Then
                                i当日分_サービス回数 = i施設系_提供票_月間DBデータ.Get実績_日付(i日付)
                            End If

                            If 0 < i当日分_サービス回数 Then
                                Dim b送迎があった As Boolean = False

                                Dim i日付_workL As Integer = 0
                                ' Walks forward from the next day. It stops without pickup at the
                                ' first blank day, when the first day's 21 or 22 pickup digit is
                                ' 2, or when 機能訓練体制 or 療養食 differs from the first day. It stops
                                ' with pickup on the first later day that has any pickup value.
                                ' Codes of both types are read whatever the slip's type; a code
                                ' missing from this slip's option list reads 0 on every day, so
                                ' only codes that are present can split a run.
                                For i日付_workL = i日付 + 1 To 31
                                    ' The scanned day's count uses the same plan or actual choice
                                    ' as the first day.
                                    Dim i翌日_サービス回数 As Integer = .Get予定_日付(i日付_workL)
                                    If iプランまたは実績 = en.プランまたは実績.実績 Then
                                        i翌日_サービス回数 = .Get実績_日付(i日付_workL)
                                    End If

                                    If 0 = i翌日_サービス回数 Then
                                        ' 事前判定で空白の翌日有り
                                        Exit For

                                    ElseIf 2 = .Get日付(iプランまたは実績, i日付, c月間スケジュール21_短期生活.Code送迎加算) Then
                                        ' 当日が送迎[迎]の場合は、翌日への継続を無効にして分割
                                        Exit For

                                    ElseIf 2 = .Get日付(iプランまたは実績, i日付, cNew月間スケジュール22_短期老健.Code送迎加算) Then
                                        ' 当日が送迎[迎]の場合は、翌日への継続を無効にして分割
                                        Exit For

                                    ' A change in either setting ends the run before the scanned
                                    ' day, and that day then starts a new run.
                                    ElseIf .Get日付(iプランまたは実績, i日付_workL, c月間スケジュール21_短期生活.Code機能訓練体制加算) <> .Get日付(iプランまたは実績, i日付, c月間スケジュール21_短期生活.Code機能訓練体制加算) OrElse _
                                           .Get日付(iプランまたは実績, i日付_workL, cNew月間スケジュール22_短期老健.Code療養食加算) <> .Get日付(iプランまたは実績, i日付, cNew月間スケジュール22_短期老健.Code療養食加算) Then
                                        ' 事前判定でNGは即ぬける

                                        Exit For
                                    End If

                                    ' A later day with any pickup value closes the run and is
                                    ' included in it.
                                    If 0 < .Get日付(iプランまたは実績, i日付_workL, c月間スケジュール21_短期生活.Code送迎加算) OrElse 0 < .Get日付(iプランまたは実績, i日付_workL, cNew月間スケジュール22_短期老健.Code送迎加算) Then
                                        '翌日空白以外のデータを発見(送迎)
                                        b送迎があった = True
                                        ' 該当レコード発見

                                        Exit For
                                    End If

                                Next
                                ' With pickup, the run ends on i日付_workL itself, and the next pass
                                ' resumes the day after. Example: days 3–6 are counted, day 3 has
                                ' pickup 1 and day 6 has pickup 1, giving the pair 3,6 and
                                ' resuming at day 7.
                                If b送迎があった Then
                                    work.Add("" & i日付 & "," & i日付_workL)
                                    'データが１で、翌日が２の場合は、データ１を翌日と連結して２まで
                                    'データが１で、翌日が１の場合は、データ１を１につくる
                                    i日付 = i日付_workL + 0

                                Else
                                    ' 翌日空白以外のデータを発見

                                    i日付_workL += -1
                                    ' Otherwise the stop day is excluded. Example: days 3 and 4
                                    ' are counted and day 5 is blank, so the scan stops at 5 and
                                    ' gives the pair 3,4. If the scan ran past day 31, i日付_workL
                                    ' is 32 and the run ends on 31. A run that starts on day 31
                                    ' never enters the scan and gives the pair 31,31.
                                    work.Add("" & i日付 & "," & i日付_workL)
                                    'データが１で、翌日が２の場合は、データ１を１で１つ分のみ
                                    'データが１で、翌日が１の場合は、データ１を１で一つ分 

                                    i日付 = i日付_workL
                                End If
                            End If
                        Next

                        Dim ar As String
                        For Each ar In work
                            ' Each pair is split back into two day numbers through the ToInt
                            ' extension.
                            Dim ws As String() = Split(ar, ",")
                            Dim i開始日 As Integer = ws(0).ToInt
                            Dim i終了日 As Integer = ws(1).ToInt


                            ' One row per run, each with its own GUID key.
                            Dim RowWork As New c月間DB_データ
                            With RowWork
                                .更新キー = System.Guid.NewGuid.ToString
                                .対象_サービス種類 = i施設系_提供票_月間DBデータ.サービス種類

                                .FK_利用者 = i施設系_提供票_月間DBデータ.FK_利用者
                                .FK_XXメイン = i施設系_提供票_月間DBデータ.FK_メイン
                                .FK_サービス事業所 = i施設系_提供票_月間DBデータ.FK_事業所


                                .対象_サービスコード = i施設系_提供票_月間DBデータ.サービスコード
                                .対象_サービスコード名称 = i施設系_提供票_月間DBデータ.サービスコード名称

                                ' The start holds only the date of the first day, with no time.
                                ' The end is the last day's date plus " 23:59:59", so a run of
                                ' days 3–6 covers day 3 through the last second of day 6.
                                .サービス開始日時 = fc.d日付関係.西暦YMD(fc.d日付関係.西暦YM_Int2Date日指定(i施設系_提供票_月間DBデータ.対象年月, i開始日))
                                .サービス終了日時 = fc.d日付関係.西暦YMD(fc.d日付関係.西暦YM_Int2Date日指定(i施設系_提供票_月間DBデータ.対象年月, i終了日)) & " 23:59:59"

                                io月間DB_データ_リスト.Add(RowWork)


                                ' Flags in these branches are read on the run's first day only.
                                ' Pickup also reads the last day, and individual rehab reads every
                                ' day of the run.
                                Select Case iサービスコード
                                    Case 21, 24


                                        ' Short stay types 21 and 24 share the 21 option codes and
                                        ' fields.
                                        If 0 < i施設系_提供票_月間DBデータ.Get日付(iプランまたは実績, i開始日, c月間スケジュール21_短期生活.Code機能訓練体制加算) Then
                                            .対象_21_機能訓練 = "2.あり"
                                        Else
                                            .対象_21_機能訓練 = "1.なし"
                                        End If
                                        If 0 < i施設系_提供票_月間DBデータ.Get日付(iプランまたは実績, i開始日, c月間スケジュール21_短期生活.Code療養食加算) Then
                                            .対象_短期_療養食 = "2.あり"
                                        Else
                                            .対象_短期_療養食 = "1.なし"
                                        End If
                                        If 0 < i施設系_提供票_月間DBデータ.Get日付(iプランまたは実績, i開始日, c月間スケジュール21_短期生活.Code緊急短期入所受入加算) Then
                                            .対象_短期_緊急短期入所受入加算 = "2.あり"
                                        Else
                                            .対象_短期_緊急短期入所受入加算 = "1.なし"
                                        End If

                                        If 0 < i施設系_提供票_月間DBデータ.Get日付(iプランまたは実績, i開始日, c月間スケジュール21_短期生活.Code緊急短期入所体制確保加算) Then
                                            .対象_21_緊急短期入所体制確保加算 = "2.あり"
                                        Else
                                            .対象_21_緊急短期入所体制確保加算 = "1.なし"
                                        End If
                                        If 0 < i施設系_提供票_月間DBデータ.Get日付(iプランまたは実績, i開始日, c月間スケジュール21_短期生活.Code看護体制加算Ⅰ) Then
                                            .対象_21_看護体制1 = "2.あり"
                                        Else
                                            .対象_21_看護体制1 = "1.なし"
                                        End If
                                        If 0 < i施設系_提供票_月間DBデータ.Get日付(iプランまたは実績, i開始日, c月間スケジュール21_短期生活.Code看護体制加算Ⅱ) Then
                                            .対象_21_看護体制2 = "2.あり"
                                        Else
                                            .対象_21_看護体制2 = "1.なし"
                                        End If
                                        ' Either night staffing level sets the same single flag.
                                        If 0 < i施設系_提供票_月間DBデータ.Get日付(iプランまたは実績, i開始日, c月間スケジュール21_短期生活.Code夜勤職員配置加算Ⅰ) OrElse _
                                                0 < i施設系_提供票_月間DBデータ.Get日付(iプランまたは実績, i開始日, c月間スケジュール21_短期生活.Code夜勤職員配置加算Ⅱ) Then
                                            .対象_短期_夜勤職員配置 = "2.あり"
                                        Else
                                            .対象_短期_夜勤職員配置 = "1.なし"
                                        End If

                                        ' Any of the four 在宅中重度 levels sets the flag.
                                        If 0 < i施設系_提供票_月間DBデータ.Get日付(iプランまたは実績, i開始日, c月間スケジュール21_短期生活.Code在宅中重度受入加算１) OrElse _
                                                         0 < i施設系_提供票_月間DBデータ.Get日付(iプランまたは実績, i開始日, c月間スケジュール21_短期生活.Code在宅中重度受入加算２) OrElse _
                                                         0 < i施設系_提供票_月間DBデータ.Get日付(iプランまたは実績, i開始日, c月間スケジュール21_短期生活.Code在宅中重度受入加算３) OrElse _
                                                         0 < i施設系_提供票_月間DBデータ.Get日付(iプランまたは実績, i開始日, c月間スケジュール21_短期生活.Code在宅中重度受入加算４) Then
                                            .対象_21_在宅中重度者受入 = "2.あり"
                                        Else
                                            .対象_21_在宅中重度者受入 = "1.なし"
                                        End If


                                        ' A first-day pickup value gives "2.迎". It becomes "4.送迎"
                                        ' when the first day's value is 2, or when the last day of
                                        ' a run longer than one day has a value. A value only on
                                        ' the last day gives "3.送". Examples: one day with value 1
                                        ' gives "2.迎"; one day with value 2 gives "4.送迎"; run 3–6
                                        ' with values on days 3 and 6 gives "4.送迎"; run 3–6 with
                                        ' only day 6 gives "3.送".
                                        If 0 < i施設系_提供票_月間DBデータ.Get日付(iプランまたは実績, i開始日, c月間スケジュール21_短期生活.Code送迎加算) Then
                                            .対象_短期_送迎 = "2.迎"
                                            If 2 = i施設系_提供票_月間DBデータ.Get日付(iプランまたは実績, i開始日, c月間スケジュール21_短期生活.Code送迎加算) OrElse _
                                               (0 < i施設系_提供票_月間DBデータ.Get日付(iプランまたは実績, i終了日, c月間スケジュール21_短期生活.Code送迎加算) AndAlso _
                                               i開始日 <> i終了日) Then
                                                .対象_短期_送迎 = "4.送迎"
                                            End If
                                        ElseIf 0 < i施設系_提供票_月間DBデータ.Get日付(iプランまたは実績, i終了日, c月間スケジュール21_短期生活.Code送迎加算) Then
                                            .対象_短期_送迎 = "3.送"
                                        Else
                                            .対象_短期_送迎 = "1.なし"
                                        End If


                                        ' Read on the first day of the run, like the other 21
                                        ' flags.
                                        If 0 < i施設系_提供票_月間DBデータ.Get日付(iプランまたは実績, i開始日, c月間スケジュール21_短期生活.Code認知症緊急対応加算) Then
                                            .対象_短期_認知症行動心理症状緊急対応 = "2.あり"
                                        Else
                                            .対象_短期_認知症行動心理症状緊急対応 = "1.なし"
                                        End If
                                        If 0 < i施設系_提供票_月間DBデータ.Get日付(iプランまたは実績, i開始日, c月間スケジュール21_短期生活.Code若年性認知症利用者受入加算) Then
                                            .対象_XX_若年性認知症利用者受入加算 = "2.あり"
                                        Else
                                            .対象_XX_若年性認知症利用者受入加算 = "1.なし"
                                        End If
                                        ' The levels are checked in order Ⅰ, Ⅱ, Ⅲ, and the first
                                        ' one present wins.
                                        If 0 < i施設系_提供票_月間DBデータ.Get日付(iプランまたは実績, i開始日, c月間スケジュール21_短期生活.Codeサービス提供体制加算Ⅰ) Then
                                            .対象_XX_サービス提供体制強化加算 = "2.Ⅰ"
                                        ElseIf 0 < i施設系_提供票_月間DBデータ.Get日付(iプランまたは実績, i開始日, c月間スケジュール21_短期生活.Codeサービス提供体制加算Ⅱ) Then
                                            .対象_XX_サービス提供体制強化加算 = "3.Ⅱ"
                                        ElseIf 0 < i施設系_提供票_月間DBデータ.Get日付(iプランまたは実績, i開始日, c月間スケジュール21_短期生活.Codeサービス提供体制加算Ⅲ) Then
                                            .対象_XX_サービス提供体制強化加算 = "4.Ⅲ"
                                        Else
                                            .対象_XX_サービス提供体制強化加算 = "1.なし"
                                        End If


                                    ' Types 22 and 25 read the 22 option codes.
                                    Case 22, 25
                                        If 0 < i施設系_提供票_月間DBデータ.Get日付(iプランまたは実績, i開始日, cNew月間スケジュール22_短期老健.Code夜勤職員配置加算) Then
                                            .対象_短期_夜勤職員配置 = "2.あり"
                                        Else
                                            .対象_短期_夜勤職員配置 = "1.なし"
                                        End If
                                        If 0 < i施設系_提供票_月間DBデータ.Get日付(iプランまたは実績, i開始日, cNew月間スケジュール22_短期老健.Codeリハビリ機能強化加算) Then
                                            .対象_22_リハ機能強化 = "2.あり"
                                        Else
                                            .対象_22_リハ機能強化 = "1.なし"
                                        End If
                                        If 0 < i施設系_提供票_月間DBデータ.Get日付(iプランまたは実績, i開始日, cNew月間スケジュール22_短期老健.Code療養食加算) Then
                                            .対象_短期_療養食 = "2.あり"
                                        Else
                                            .対象_短期_療養食 = "1.なし"
                                        End If

                                        If 0 < i施設系_提供票_月間DBデータ.Get日付(iプランまたは実績, i開始日, cNew月間スケジュール22_短期老健.Code認知症ケア加算) Then
                                            .対象_22_認知症ケア = "2.あり"
                                        Else
                                            .対象_22_認知症ケア = "1.なし"
                                        End If

                                        If 0 < i施設系_提供票_月間DBデータ.Get日付(iプランまたは実績, i開始日, cNew月間スケジュール22_短期老健.Code緊急短期入所ネットワーク加算) Then
                                            .対象_短期_緊急短期入所受入加算 = "2.あり"
                                        Else
                                            .対象_短期_緊急短期入所受入加算 = "1.なし"
                                        End If
                                        If 0 < i施設系_提供票_月間DBデータ.Get日付(iプランまたは実績, i開始日, cNew月間スケジュール22_短期老健.Code療養体制維持特別加算) Then
                                            .対象_22_体制維持 = "2.あり"
                                        Else
                                            .対象_22_体制維持 = "1.なし"
                                        End If

                                        ' Same pickup rule as the 21/24 branch, using the 22
                                        ' pickup code.
                                        If 0 < i施設系_提供票_月間DBデータ.Get日付(iプランまたは実績, i開始日, cNew月間スケジュール22_短期老健.Code送迎加算) Then
                                            .対象_短期_送迎 = "2.迎"
                                            If 2 = i施設系_提供票_月間DBデータ.Get日付(iプランまたは実績, i開始日, cNew月間スケジュール22_短期老健.Code送迎加算) OrElse _
                                           (0 < i施設系_提供票_月間DBデータ.Get日付(iプランまたは実績, i終了日, cNew月間スケジュール22_短期老健.Code送迎加算) AndAlso _
                                           i開始日 <> i終了日) Then
                                                .対象_短期_送迎 = "4.送迎"
                                            End If
                                        ElseIf 0 < i施設系_提供票_月間DBデータ.Get日付(iプランまたは実績, i終了日, cNew月間スケジュール22_短期老健.Code送迎加算) Then
                                            .対象_短期_送迎 = "3.送"
                                        Else
                                            .対象_短期_送迎 = "1.なし"
                                        End If

                                        If 0 < i施設系_提供票_月間DBデータ.Get日付(iプランまたは実績, i開始日, cNew月間スケジュール22_短期老健.Code認知症緊急対応加算) Then
                                            .対象_短期_認知症行動心理症状緊急対応 = "2.あり"
                                        Else
                                            .対象_短期_認知症行動心理症状緊急対応 = "1.なし"
                                        End If
                                        If 0 < i施設系_提供票_月間DBデータ.Get日付(iプランまたは実績, i開始日, cNew月間スケジュール22_短期老健.Code若年性認知症利用者受入加算) Then
                                            .対象_XX_若年性認知症利用者受入加算 = "2.あり"
                                        Else
                                            .対象_XX_若年性認知症利用者受入加算 = "1.なし"
                                        End If
                                        If 0 < i施設系_提供票_月間DBデータ.Get日付(iプランまたは実績, i開始日, cNew月間スケジュール22_短期老健.Codeサービス提供体制加算Ⅰ) Then
                                            .対象_XX_サービス提供体制強化加算 = "2.Ⅰ"
                                        ElseIf 0 < i施設系_提供票_月間DBデータ.Get日付(iプランまたは実績, i開始日, cNew月間スケジュール22_短期老健.Codeサービス提供体制加算Ⅱ) Then
                                            .対象_XX_サービス提供体制強化加算 = "3.Ⅱ"
                                        ElseIf 0 < i施設系_提供票_月間DBデータ.Get日付(iプランまたは実績, i開始日, cNew月間スケジュール22_短期老健.Codeサービス提供体制加算Ⅲ) Then
                                            .対象_XX_サービス提供体制強化加算 = "4.Ⅲ"
                                        Else
                                            .対象_XX_サービス提供体制強化加算 = "1.なし"
                                        End If


                                        ' Indexed by day number; index 0 is never set.
                                        Dim aリハビリ(31) As Integer

                                        For workC As Integer = i開始日 To i終了日
                                            If 0 < i施設系_提供票_月間DBデータ.Get日付(iプランまたは実績, workC, cNew月間スケジュール22_短期老健.Code個別リハビリ加算) Then
                                                aリハビリ(workC) = 1
                                            End If
                                        Next

                                        ' Builds a 32-character string: a leading space, then one
                                        ' character for each day 1–31, "1" for a rehab day inside
                                        ' this run and "." otherwise. So day d is character d+1.
                                        ' The flag becomes "2.あり" if any day is marked.
                                        .対象_22_個別リハ = "1.なし"
                                        .対象_短期老健_個別リハ日付情報 = " "
                                        For workD As Integer = 1 To 31
                                            If 1 = aリハビリ(workD) Then
                                                .対象_短期老健_個別リハ日付情報 += "1"
                                                .対象_22_個別リハ = "2.あり"

                                            Else
                                                .対象_短期老健_個別リハ日付情報 += "."

                                            End If
                                        Next

                                End Select
                            End With
                        Next
                End Select


            End With

        End Sub

        ''' <summary>
        ''' Reads one user's slip rows for one month and returns the ones that match. With isプラン,
        ''' only the short stay types 21, 24, 22 and 25 are kept; otherwise 15, 65, 16, 66 and 99
        ''' are kept as well. iサービス種類 = 0 means any type. o最新更新時刻Str returns the greatest レコード更新情報
        ''' among the kept rows, or "" when none is kept.
        ''' </summary>
        Public Shared Function Loadリスト(ByVal isプラン As Boolean, ByVal i自社のFK_事業所List() As String, _
                                          ByVal iFK_利用者 As String, ByVal i対象年月 As Integer, _
                                          ByRef o最新更新時刻Str As String, _
                                          Optional ByVal iサービス種類 As Integer = 0, _
                                          Optional ByVal adoObj As cAdo = Nothing) As List(Of c施設系_スケジュール情報)
            ' If no connection is given, the one from fc.AdoObj_Seq is used.
            If adoObj Is Nothing Then
                adoObj = fc.AdoObj_Seq
            End If
            Dim aFldName訪問指導 As String = "通所リハ_訪問指導_FK_事業所"
            Dim aFldName退院日 As String = "通所リハ_退院日"

            Dim rtn As New List(Of c施設系_スケジュール情報)
            o最新更新時刻Str = ""
            ' Apostrophes are doubled because the key is placed inside quoted SQL literals below.
            Dim sFK_利用者SQL As String = Replace(iFK_利用者, "'", "''")
            ' Each selected row also gets two extra columns from the monthly actuals table. They
            ' come from Top 1 subqueries over non-deleted rows of the same user and month and are
            ' aliased Main_<column>, so every row reads the same two values.
            For Each adoRow As cAdo In New SelectSQL("Z_予定管理_提供票_月間", _
                                             "*" & _
                                             String.Format(",(Select Top 1 [{1}] From [{0}] Where [レコード削除情報] Is Null And [FK_利用者] = '{2}' And [対象年月] = '{3}') As Main_{1}", "Z_予定管理_月間個人予定_月単位_実績", aFldName訪問指導, sFK_利用者SQL, i対象年月) & _
                                             String.Format(",(Select Top 1 [{1}] From [{0}] Where [レコード削除情報] Is Null And [FK_利用者] = '{2}' And [対象年月] = '{3}') As Main_{1}", "Z_予定管理_月間個人予定_月単位_実績", aFldName退院日, sFK_利用者SQL, i対象年月), _
                                             String.Format("[FK_利用者] = '{0}' And [対象年月] = '{1}'", sFK_利用者SQL, i対象年月), _
                                             "", adoObj)

                Dim row As New c施設系_スケジュール情報
                ' Fields are filled from the columns through the public field list.
                adoRow.Load_1レコード(row, c施設系_スケジュール情報.MyPublicFieldList)
                row.対象_16_月１回_訪問指導 = adoRow.GetString("Main_" & aFldName訪問指導)
                row.対象_16_月単位_退院日 = adoRow.GetDate("Main_" & aFldName退院日)


                ' A type not on the list for plan or actual is skipped before any office check.
                Dim b対象 As Boolean = False
                If isプラン Then
                    Select Case row.Intサービス種類
                        Case 21, 24, 22, 25
                            b対象 = True
                    End Select
                Else
                    Select Case row.Intサービス種類
                        Case 15, 65, 16, 66, 21, 24, 22, 25, 99
                            b対象 = True
                    End Select
                End If


                If b対象 Then
                    ' i自社のFK_事業所List is indexed by the service type number, so it must be long
                    ' enough for every kept type. A row is kept only when the entry for its type
                    ' is nonempty and equals the row's FK_事業所.
                    If 0 <> iサービス種類 AndAlso row.Intサービス種類 <> iサービス種類 Then
                        Continue For     '抽出対象外のサービス種類
                    End If
                    '自事業所への絞込み
                    If "" = i自社のFK_事業所List(row.Intサービス種類) _
                    OrElse row.FK_事業所 <> i自社のFK_事業所List(row.Intサービス種類) Then
                        ' 自事業所ではない
                        Continue For     '抽出対象外
                    End If

                Else
                    Continue For
                End If

                rtn.Add(row)

                ' The values are compared as strings, so the maximum is the latest time only when
                ' the stored format sorts in time order. Only kept rows take part.
                Dim s更新時刻 As String = adoRow.GetString("レコード更新情報")
                If o最新更新時刻Str < s更新時刻 Then
                    o最新更新時刻Str = s更新時刻
                End If
            Next

            ' Self-pay units come from the plan or actual unit table, chosen by isプラン, for the
            ' same user and month, skipping any type whose first character is 5.
            For Each adoRow As cAdo In New SelectAll(IIf(isプラン, "Z_実績管理_単位数管理_予定", "Z_実績管理_単位数管理_実績"), _
                                             String.Format("[FK_利用者] = '{0}' And [対象年月] = '{1}' And SubString([サービス種類], 1, 1) <> '5'", sFK_利用者SQL, i対象年月), _
                                             "", adoObj)

                Dim sFK_利用者 As String = adoRow.GetString("FK_利用者")
                Dim nサービス種類 As Integer = adoRow.GetString("サービス種類").ToInt
                ' The self-pay unit count from the row, handed to the matching schedule row below.
                Dim n単位数_自費分 As Integer = adoRow.GetInt("単位数_自費分")

                ' The value goes only to the first loaded row of the same type (Exit For), so a
                ' second slip row of that type keeps 0. A later unit row of the same type
                ' overwrites the first value. Type 99 rows are matched but have no slot to fill.
                For Each row As c施設系_スケジュール情報 In rtn
                    If nサービス種類 = row.Intサービス種類 Then
                        If 15 = row.Intサービス種類 Then
                            row.単位数管理_15_自費分振分け単位数 = n単位数_自費分
                        End If
                        If 65 = row.Intサービス種類 Then
                            row.単位数管理_65_自費分振分け単位数 = n単位数_自費分
                        End If
                        If 16 = row.Intサービス種類 Then
                            row.単位数管理_16_自費分振分け単位数 = n単位数_自費分
                        End If
                        If 66 = row.Intサービス種類 Then
                            row.単位数管理_66_自費分振分け単位数 = n単位数_自費分
                        End If
                        If 21 = row.Intサービス種類 Then
                            row.単位数管理_21_自費分振分け単位数 = n単位数_自費分
                        End If
                        If 24 = row.Intサービス種類 Then
                            row.単位数管理_24_自費分振分け単位数 = n単位数_自費分
                        End If
                        If 22 = row.Intサービス種類 Then
                            row.単位数管理_22_自費分振分け単位数 = n単位数_自費分
                        End If
                        If 25 = row.Intサービス種類 Then
                            row.単位数管理_25_自費分振分け単位数 = n単位数_自費分
                        End If

                        Exit For
                    End If
                Next

            Next

            Return rtn
        End Function


        ''' <summary>
        ''' The type number, parsed from the サービス種類 string through the ToInt extension.
        ''' </summary>
        Public ReadOnly Property Intサービス種類() As Integer
            Get
                Return Me.サービス種類.ToInt
            End Get
        End Property
        Public Property 対象_16_月１回_訪問指導() As String
            Get
                Return m対象_16_月１回_訪問指導
            End Get
            Set(ByVal Value As String)
                m対象_16_月１回_訪問指導 = Value
            End Set
        End Property
        Public Property 対象_16_月単位_退院日() As DateTime
            Get
                Return m対象_16_月単位_退院日
            End Get
            Set(ByVal Value As DateTime)
                m対象_16_月単位_退院日 = Value
            End Set
        End Property

        Public ReadOnly Property Getオプション_サービスコード_リスト() As String()
            Get
                ' VB compares Nothing equal to "", so both an empty and a Nothing list give an
                ' empty array.
                If "" = Me.オプション_サービスコード_リスト Then
                    Return New String() {}
                Else
                    ' "&r_" is first turned into vbCr and then split on; for example "A099&r_X1"
                    ' gives {"A099", "X1"}.
                    Return Split(Me.オプション_サービスコード_リスト.Replace("&r_", vbCr), vbCr)
                End If
            End Get
        End Property

        ''' <summary>
        ''' Returns the plan or actual count for day i日付. With an option code, it returns that
        ''' option's count from the option's own day list instead. A code tied to its parent
        ''' (anything but A099) reads 0 on days where the parent has no count, and a code not in the
        ''' option list reads 0.
        ''' </summary>
        Public Function Get日付(ByVal iプランまたは実績 As en.プランまたは実績, _
                                ByVal i日付 As Integer, _
                                Optional ByVal iオプションのサービスコードを指定した場合 As String = "") As Integer
            Dim rtn As Integer = 0

            If iプランまたは実績 = en.プランまたは実績.プラン Then
                rtn = Me.Get予定_日付(i日付)
            Else
                rtn = Me.Get実績_日付(i日付)
            End If


            If "" <> iオプションのサービスコードを指定した場合 Then
                If Isオプション行_親と連動(iオプションのサービスコードを指定した場合) AndAlso 0 = rtn Then
                    Return 0

                End If

                ' The code's position in this list selects the matching オプション_日付nn_リスト.
                Dim ar_name As String() = Me.Getオプション_サービスコード_リスト

                Dim i As Integer
                For i = 0 To ar_name.Length - 1
                    If ar_name(i) = iオプションのサービスコードを指定した場合 Then

                        Dim iスケジュール_rtn As String = getオプション日付nn_リスト(Me, i)
                        Dim iオプション_回数 As Integer = getXX_日付(iプランまたは実績, i日付, iスケジュール_rtn)
                        Return iオプション_回数
                    End If
                Next
                Return 0
            End If

            Return rtn
        End Function
        ''' <summary>
        ''' Only A099 is independent of the parent; every other option code follows the parent's
        ''' days.
        ''' </summary>
        Public Function Isオプション行_親と連動(ByVal iOptionCode As String) As Boolean
            If "A099" = iOptionCode Then
                '単位数・金額・保険の保険外コードと順番だけ対象
                Return False
            End If
            Return True
        End Function
        ''' <summary>
        ''' The caller's o回数 variable is written only when it holds something other than -1 on
        ''' entry. A variable set to 0 receives the count, while one set to -1 is left unchanged.
        ''' </summary>
        Public Function Get予定_日付(ByVal i日付 As Integer, _
                                 Optional ByRef o回数 As Integer = -1) As Integer
            Dim iX月間_サービス回数 As Integer = getXX_日付(en.プランまたは実績.プラン, i日付, Me.スケジュール日付_リスト)
            If -1 <> o回数 Then
                o回数 = iX月間_サービス回数
            End If

            Return iX月間_サービス回数
        End Function

        ''' <summary>
        ''' Reads the actual half of the same per-day character that Get予定_日付 reads the plan half
        ''' of.
        ''' </summary>
        Public Function Get実績_日付(ByVal i日付 As Integer, _
                                                      Optional ByRef o回数 As Integer = -1) As Integer
            Dim iX月間_サービス回数 As Integer = getXX_日付(en.プランまたは実績.実績, i日付, Me.スケジュール日付_リスト)

            If -1 <> o回数 Then
                o回数 = iX月間_サービス回数
            End If

            Return iX月間_サービス回数
        End Function

        Private Shared Function getXX_日付(ByVal iプランまたは実績 As en.プランまたは実績, _
                     ByVal i日付 As Integer, _
                                         ByVal i日付_リスト As String) As Integer
            ' A missing list or day 0 gives count 0. A day past the end of the string yields an
            ' empty character, which split予定_実績 also reads as 0.
            If i日付_リスト Is Nothing OrElse 0 = i日付 Then Return 0

            Dim i予定作成カウント1始まり As Integer = 0
            Dim i実績カウント1始まり As Integer = 0
            Call split予定_実績(Mid(i日付_リスト, i日付, 1), i予定作成カウント1始まり, i実績カウント1始まり)

            If iプランまたは実績 = en.プランまたは実績.プラン Then
                Return i予定作成カウント1始まり
            Else
                Return i実績カウント1始まり

            End If

        End Function
        ''' <summary>
        ''' Blank, space, "." and "X" all mean no service. Other characters are looked up in
        ''' "0123456789ABCDEF" without regard to case, and their position 0–15 gives plan = value
        ''' Mod 4 and actual = value \ 4. For example, "B" = 11 gives plan 3 and actual 2, and "4"
        ''' gives plan 0 and actual 1, so each count ranges from 0 to 3. A character outside the
        ''' list makes InStr return 0, which gives plan -1 and actual 0.
        ''' </summary>
        Private Shared Sub split予定_実績(ByVal i日付情報 As String, ByRef o予定_回数 As Integer, ByRef o実績_回数 As Integer)
            '作成カウント、実績カウント

            If "" = i日付情報 OrElse " " = i日付情報 OrElse "." = i日付情報 OrElse "X" = i日付情報 Then
                '日付情報なし
                i日付情報 = "0"

            End If

            Dim iサーチリスト As String = "0123456789ABCDEF"
            Dim i_A_F_to_1_16 As Integer = InStr(iサーチリスト, UCase(Mid(i日付情報, 1, 1))) - 1

            Dim i作成カウント1始まり As Integer = i_A_F_to_1_16 Mod 4
            Dim i実績カウント1始まり As Integer = Fix(i_A_F_to_1_16 / 4)

            o予定_回数 = i作成カウント1始まり
            o実績_回数 = i実績カウント1始まり

        End Sub

        ''' <summary>
        ''' Maps a 0-based position to lists 01–36, so n = 0 gives オプション_日付01_リスト. An out-of-range
        ''' position returns Nothing, which getXX_日付 reads as count 0.
        ''' </summary>
        Private Shared Function getオプション日付nn_リスト(ByVal i提供票データ As c施設系_スケジュール情報, ByVal n番目 As Integer) As String

            With i提供票データ


                Dim a() As String = _
                    {.オプション_日付01_リスト, .オプション_日付02_リスト, .オプション_日付03_リスト, .オプション_日付04_リスト, .オプション_日付05_リスト, _
                     .オプション_日付06_リスト, .オプション_日付07_リスト, .オプション_日付08_リスト, .オプション_日付09_リスト, .オプション_日付10_リスト, _
                     .オプション_日付11_リスト, .オプション_日付12_リスト, .オプション_日付13_リスト, .オプション_日付14_リスト, .オプション_日付15_リスト, _
                     .オプション_日付16_リスト, .オプション_日付17_リスト, .オプション_日付18_リスト, .オプション_日付19_リスト, .オプション_日付20_リスト, _
                     .オプション_日付21_リスト, .オプション_日付22_リスト, .オプション_日付23_リスト, .オプション_日付24_リスト, .オプション_日付25_リスト, _
                     .オプション_日付26_リスト, .オプション_日付27_リスト, .オプション_日付28_リスト, .オプション_日付29_リスト, .オプション_日付30_リスト, _
                     .オプション_日付31_リスト, .オプション_日付32_リスト, .オプション_日付33_リスト, .オプション_日付34_リスト, .オプション_日付35_リスト, _
                     .オプション_日付36_リスト _
                    }
                If 0 <= n番目 AndAlso n番目 < a.Length Then
                    Return a(n番目)
                Else
                    Return Nothing
                End If
            End With
        End Function
    End Class

#End Region

End Class
