''' <summary>
''' Collects one billing month of a client's insurance-certificate data, both day by day and as the
''' values in force at month end, and answers questions about mid-month changes of care level.
''' Make保険証情報 takes one certificate per call and writes into the object passed ByRef. Repeated calls
''' for several certificates therefore add to the same day arrays, which are indexed by day of month
''' 1 to 31. After each call it rescans those arrays to set the Is月途中 flags and the change day,
''' which the default property and _保険証開始状態 read. Get日割_範囲日付 combines the day arrays with monthly DB
''' records to find the run of days around a date that share care level and office.
''' </summary>
Public Class c請求_保険証情報
    '' 1ヶ月の請求期間の日ごとの要介護度
    Public 要介護リスト(31) As String
    '' 居宅サービス計画_事業所番号 を日ごとに登録
    Public 居宅サービス計画_事業所番号リスト(31) As String
    Public 居宅サービス計画_事業所名リスト(31) As String
    Public 居宅サービス計画_事業所担当者リスト(31) As String
    ''' <summary>
    ''' Per-day lists hold the foreign key passed in; only the month-end fields also carry the
    ''' office number resolved from the cache.
    ''' </summary>
    Public 包括支援センター_FK_事業所番号リスト(31) As String
    Public 包括支援センター_事業所名リスト(31) As String
    Public 包括支援センター_専門員番号リスト(31) As String

    ''---------------------------------------------------------------------------------------------
    Public 種類別制限給付サービス種類1 As Integer = 0
    Public 種類別制限給付単位数1 As Integer = 0
    Public 種類別制限給付サービス種類2 As Integer = 0
    Public 種類別制限給付単位数2 As Integer = 0
    Public 種類別制限給付サービス種類3 As Integer = 0
    Public 種類別制限給付単位数3 As Integer = 0
    ''' <summary>
    ''' Holds the certificate's own start and end, not the dates clipped to the month.
    ''' </summary>
    Public 認定有効期間_開始 As Date
    Public 認定有効期間_終了 As Date

    Public 月末の印刷用_認定有効期間_開始 As Date
    Public 月末の印刷用_認定有効期間_終了 As Date
    '' 月内で支給限度額が最高の認定の印刷用有効期間
    Public 月内_最高印刷用_認定有効期間_開始 As Date
    Public 月内_最高印刷用_認定有効期間_終了 As Date

    ''' <summary>
    ''' Keeps the highest limit seen on any day across all calls for the month, so a later
    ''' certificate with a lower limit never replaces it.
    ''' </summary>
    Public 月内_最高支給限度額 As Integer = 0
    Public 月内_最高要介護度 As String = ""

    ' 月末の
    Public 月末の要介護度 As String = ""
    Public 月末の居宅サービス計画_事業所番号 As String = ""
    Public 月末の居宅サービス計画_事業所名 As String = ""
    Public 月末の居宅サービス計画_事業所担当者名 As String = ""
    Public 月末の居宅サービス計画_届出年月日 As Date
    Public 月末の居宅サービス計画_地域単価 As Integer = 0
    Public 月末の居宅サービス計画_集中減算区分 As String = ""
    Public 月末の居宅サービス計画_中山間事業所加算区分 As String = ""
    Public 月末の居宅サービス計画_特定事業所加算区分 As String = ""
    Public 月末の包括支援センター_FK_事業所番号 As String = ""
    Public 月末の包括支援センター_事業所番号 As String = ""
    Public 月末の包括支援センター_事業所名 As String = ""
    Public 月末の包括支援センター_事業所担当者名 As String = ""
    Public 月末の包括支援センター_専門員番号 As String = ""
    Public 月末の包括支援センター_地域単価 As Integer = 0
    ''ストアドの引数にするには必要
    Public 保険者番号 As String = ""
    Public 被保険者番号 As String = ""
    ''未記入は0
    Public 制限給付率 As Integer = 0
    Public 申請区分 As String = ""
    Public Is月途中_居宅_居宅 As Boolean = False
    Public Is月途中_居宅_予防 As Boolean = False
    Public Is月途中_予防_居宅 As Boolean = False
    Public Is月途中_予防_予防 As Boolean = False
    ''' <summary>
    ''' Day of month where the covered range starts or resumes inside the month; 0 means no change
    ''' was found.
    ''' </summary>
    Public 月途中_変更日 As Integer = 0
    Public 月途中_変更日_2回以上のときの月初に近い日 As Integer = 0
    Public Is自社の利用者 As Boolean = False

    ''' <summary>
    ''' Decides whether a service type needs day-based proration because the care level changed
    ''' mid-month, reading the flags set by Make保険証情報.
    ''' </summary>
    Default Public ReadOnly Property Is月途中の区分変更による日割が必要(syurui As Integer, Optional is夜間訪問_月単位区分 As Boolean = False) As Boolean
        Get
            Select Case syurui
                ' 月単位で同時に使った場合
                Case 71

                    ' Type 71 counts only when the night-visit monthly flag is passed and the
                    ' change crosses between 居宅 and 予防 in either direction.
                    If is夜間訪問_月単位区分 Then
                        If Me.Is月途中_居宅_予防 OrElse Me.Is月途中_予防_居宅 Then
                            Return True
                        End If
                    End If
                    Return False

                Case 61, 65, 66, 73, 75
                    ' The empty branches fall through to Return True; a 居宅-to-居宅 change counts
                    ' only for types 73 and 75, while any change involving 予防 counts for all five
                    ' types.
                    If Me.Is月途中_居宅_居宅 AndAlso (73 = syurui OrElse 75 = syurui) Then
                    ElseIf Me.Is月途中_居宅_予防 Then
                    ElseIf Me.Is月途中_予防_居宅 Then
                    ElseIf Me.Is月途中_予防_予防 Then

                    Else
                        Return False
                    End If

                    Return True

                Case Else
                    Return False
            End Select

        End Get
    End Property
    Public ReadOnly Property Is予防() As Boolean
        Get
            ' Checks only the first three characters, so "要支援1" gives True and "要介護1" gives False.
            Return "要支援" = Mid(月末の要介護度, 1, 3)
        End Get
    End Property
    Public ReadOnly Property Is居宅() As Boolean
        Get
            ' An empty month-end level makes both Is予防 and Is居宅 False.
            Return 月末の要介護度 <> "" AndAlso Not Is予防
        End Get
    End Property
    ''' <summary>
    ''' Arrays declared with (31) have 32 elements, 0 to 31, so days 1 to 31 index directly; filling
    ''' them with "" lets later scans treat "" as a day with no certificate.
    ''' </summary>
    Public Sub New()
        Dim j As Integer
        For j = 0 To 要介護リスト.Length - 1
            要介護リスト(j) = ""
            Me.居宅サービス計画_事業所番号リスト(j) = ""
            居宅サービス計画_事業所名リスト(j) = ""
            居宅サービス計画_事業所担当者リスト(j) = ""
            包括支援センター_FK_事業所番号リスト(j) = ""
            包括支援センター_事業所名リスト(j) = ""
            包括支援センター_専門員番号リスト(j) = ""
        Next


    End Sub

    ''' <summary>
    ''' Clips the certificate period to the target month and to the service start and stop dates,
    ''' then fills each covered day. On days at or after the day before the stop date it overwrites
    ''' the month-end fields, so whichever call writes last wins. Finally it reclassifies the first
    ''' care-level change in the month.
    ''' </summary>
    Public Shared Sub Make保険証情報(ByRef io保険証情報 As c請求_保険証情報, _
                                ByVal i対象年月 As Date, _
                                ByVal i開始年月日 As Date, _
                                ByVal i終了年月日 As Date, _
                                ByVal i保険者番号 As String, _
                                ByVal i被保険者番号 As String, _
                                ByVal i要介護度 As String, _
                                ByVal is自社の利用者 As Boolean, _
                                ByVal iサービス計画書_事業所番号 As String, _
                                ByVal iサービス計画書_事業所名 As String, _
                                ByVal iサービス計画書_事業所_担当者名 As String, _
                                ByVal iサービス計画書_事業所_届出年月日 As Date, _
                                ByVal iサービス計画書_事業所_地域単価 As Integer, _
                                ByVal iサービス計画書_事業所_特定事業所加算区分 As String, _
                                ByVal iサービス計画書_事業所_中山間事業所加算区分 As String, _
                                ByVal iサービス計画書_事業所_集中減算区分 As String, _
                                ByVal i包括支援センター_事業所番号 As String, _
                                ByVal i包括支援センター_事業所名 As String, _
                                ByVal i包括支援センター_専門員番号 As String, _
                                ByVal i包括支援センター_地域単価 As Integer, _
                                ByVal i種類別制限給付サービス種類1 As Integer, _
                                ByVal i種類別制限給付単位数1 As Integer, _
                                ByVal i種類別制限給付サービス種類2 As Integer, _
                                ByVal i種類別制限給付単位数2 As Integer, _
                                ByVal i種類別制限給付サービス種類3 As Integer, _
                                ByVal i種類別制限給付単位数3 As Integer, _
                                ByVal i制限給付率 As Integer, _
                                ByVal i申請区分 As String, _
                                ByVal iサービス開始年月日 As Date, _
                                ByVal iサービス中止年月日 As Date, _
                                ByVal i保険者番号が異なるときの認定の開始年月日 As Date, _
                                ByVal i保険者番号が異なるときの認定の終了年月日 As Date, _
                                Optional ByVal i表示印刷用_有効開始年月日 As Date = Nothing, _
                                Optional ByVal i表示印刷用_有効終了年月日 As Date = Nothing _
                                )
        ' A Nothing argument gets a new instance, which the caller receives back through ByRef.
        If io保険証情報 Is Nothing Then
            io保険証情報 = New c請求_保険証情報
        End If

        ' A date from a certificate under a different insurer number takes precedence; otherwise
        ' an explicit print date is kept, and failing that the certificate date is used.
        If Not isNullDate(i保険者番号が異なるときの認定の開始年月日) Then ''最優先
            i表示印刷用_有効開始年月日 = i保険者番号が異なるときの認定の開始年月日
        Else
            If isNullDate(i表示印刷用_有効開始年月日) Then
                i表示印刷用_有効開始年月日 = i開始年月日
            End If
        End If
        If Not isNullDate(i保険者番号が異なるときの認定の終了年月日) Then 'same
            i表示印刷用_有効終了年月日 = i保険者番号が異なるときの認定の終了年月日
        Else
            If isNullDate(i表示印刷用_有効終了年月日) Then
                i表示印刷用_有効終了年月日 = i終了年月日
            End If
        End If

        With io保険証情報
            Dim ii月初 As Date = fc.d日付関係.月初(i対象年月), iI月末 As Date = fc.d日付関係.月末(ii月初), ii証書開始 = i開始年月日, ii証書終了 = i終了年月日
            .Is自社の利用者 = is自社の利用者

            ' A certificate lying wholly outside the month leaves the day arrays untouched,
            ' although Is自社の利用者 was already set.
            If ii月初 > ii証書終了 OrElse iI月末 < ii証書開始 Then
                Exit Sub
            End If

            Dim ii証書開始fix As Date = ii証書開始
            Dim ii証書終了fix As Date = ii証書終了

            ' Example: a certificate from 1 Mar to 31 May with target April is clipped to 1 Apr to
            ' 30 Apr.
            If ii証書開始 < ii月初 Then ''//証書開始年月日が従前の月の場合
                ii証書開始fix = ii月初
            End If
            If ii証書終了 > iI月末 Then  ''//証書終了年月日が翌月の場合
                ii証書終了fix = iI月末
            End If


            Dim ii利用開始 As Date = iサービス開始年月日
            Dim ii利用中止 As Date = iサービス中止年月日
            If isNullDate(ii利用開始) OrElse ii利用開始 < ii月初 Then  ''//開始日の記載がない、または従前の月の場合
                ii利用開始 = ii月初
            End If
            ' A stop date earlier than the target date is treated as not stopping within this
            ' certificate, so the clipped end is used.
            If iサービス中止年月日 < i対象年月 Then  ''//中止日が対象年月より前の場合
                ii利用中止 = ii証書終了fix
            End If
            If isNullDate(ii利用中止) OrElse ii利用中止 > iI月末 Then  ''//中止日の記載がない、または従後の月の場合
                ii利用中止 = iI月末
            End If

            ' The service dates narrow the range only when they fall strictly inside it; a start
            ' on the clipped start day or later than the clipped end leaves the range unchanged.
            If ii証書開始fix < ii利用開始 AndAlso ii利用開始 < ii証書終了fix Then
                ii証書開始fix = ii利用開始 ''//利用開始日が有効期間開始日の後ならば、ii証書開始fixを利用開始日にする
            End If
            If ii証書開始fix < ii利用中止 AndAlso ii利用中止 < ii証書終了fix Then
                ii証書終了fix = ii利用中止 ''//利用中止日が有効期間内ならば、ii証書終了fixを利用中止日にする
            End If

            ' Example: a certificate starting 12 Apr with no service start gives start 1 Apr
            ' against clipped start 12 Apr, so the change day becomes 12.
            If ii利用開始 = ii証書開始fix AndAlso ii利用中止 = ii証書終了fix Then
                .Is月途中_居宅_居宅 = False
                .Is月途中_居宅_予防 = False
                .Is月途中_予防_居宅 = False
                .Is月途中_予防_予防 = False
                .月途中_変更日 = 0
            Else
                If ii証書開始fix <> ii利用開始 Then
                    .月途中_変更日 = fc.d日付関係.日付D_Int(ii証書開始fix)
                ElseIf ii証書終了fix <> ii利用中止 Then
                    ' When only the end differs, the change day is the day after the clipped end,
                    ' e.g. end 15 Apr gives 16.
                    .月途中_変更日 = fc.d日付関係.日付D_Int(DateSerial(fc.d日付関係.西暦Y_Int(ii証書終了fix), fc.d日付関係.西暦M_Int(ii証書終了fix), fc.d日付関係.日付D_Int(ii証書終了fix) + 1))
                End If
            End If


            Dim i As Integer
            Dim ii As Date

            ii = ii証書開始fix
            ' Writes one slot per day from the clipped start to the clipped end inclusive,
            ' overwriting any values an earlier call left for those days.
            Do While ii <= ii証書終了fix
                i = fc.d日付関係.日付D_Int(ii)
                With io保険証情報
                    .要介護リスト(i) = i要介護度
                    ' The limit is looked up per day from the year-month and care level; the print
                    ' dates travel with whichever certificate supplied the highest limit.
                    Dim i月内_最高支給限度額 As Integer = c請求_基本.Get月内_最高支給限度額(fc.d日付関係.西暦YM_Int(ii), i要介護度)
                    If i月内_最高支給限度額 > .月内_最高支給限度額 Then
                        .月内_最高支給限度額 = i月内_最高支給限度額
                        .月内_最高要介護度 = i要介護度
                        .月内_最高印刷用_認定有効期間_開始 = i表示印刷用_有効開始年月日
                        .月内_最高印刷用_認定有効期間_終了 = i表示印刷用_有効終了年月日
                    End If
                    .居宅サービス計画_事業所番号リスト(i) = iサービス計画書_事業所番号
                    .居宅サービス計画_事業所名リスト(i) = iサービス計画書_事業所名
                    .居宅サービス計画_事業所担当者リスト(i) = iサービス計画書_事業所_担当者名
                    .包括支援センター_FK_事業所番号リスト(i) = i包括支援センター_事業所番号
                    .包括支援センター_事業所名リスト(i) = i包括支援センター_事業所名
                    .包括支援センター_専門員番号リスト(i) = i包括支援センター_専門員番号
                    ' DateSerial rolls day i+1 past month end into the next month, which ends the
                    ' loop after the last day.
                    ii = DateSerial(fc.d日付関係.西暦Y_Int(ii), fc.d日付関係.西暦M_Int(ii), i + 1)

                    ' ii already holds the next day, so this fires from the day before the stop
                    ' date onward; a range that ends earlier never writes the month-end fields in
                    ' this call.
                    If ii >= ii利用中止 Then
                        .種類別制限給付サービス種類1 = i種類別制限給付サービス種類1
                        .種類別制限給付単位数1 = i種類別制限給付単位数1
                        ' A zero unit count clears its service type so that no limit applies to
                        ' that slot.
                        If (.種類別制限給付単位数1 = 0) Then .種類別制限給付サービス種類1 = 0
                        .種類別制限給付サービス種類2 = i種類別制限給付サービス種類2
                        .種類別制限給付単位数2 = i種類別制限給付単位数2
                        If (.種類別制限給付単位数2 = 0) Then .種類別制限給付サービス種類2 = 0
                        .種類別制限給付サービス種類3 = i種類別制限給付サービス種類3
                        .種類別制限給付単位数3 = i種類別制限給付単位数3
                        If (.種類別制限給付単位数3 = 0) Then .種類別制限給付サービス種類3 = 0
                        .認定有効期間_開始 = i開始年月日
                        .認定有効期間_終了 = i終了年月日

                        .月末の印刷用_認定有効期間_開始 = i表示印刷用_有効開始年月日
                        .月末の印刷用_認定有効期間_終了 = i表示印刷用_有効終了年月日
                        .月末の要介護度 = i要介護度
                        .月末の居宅サービス計画_事業所番号 = iサービス計画書_事業所番号
                        .月末の居宅サービス計画_事業所名 = iサービス計画書_事業所名
                        .月末の居宅サービス計画_事業所担当者名 = iサービス計画書_事業所_担当者名
                        .月末の居宅サービス計画_届出年月日 = iサービス計画書_事業所_届出年月日
                        .月末の居宅サービス計画_地域単価 = iサービス計画書_事業所_地域単価
                        .月末の居宅サービス計画_特定事業所加算区分 = iサービス計画書_事業所_特定事業所加算区分
                        .月末の居宅サービス計画_中山間事業所加算区分 = iサービス計画書_事業所_中山間事業所加算区分
                        .月末の居宅サービス計画_集中減算区分 = iサービス計画書_事業所_集中減算区分
                        .月末の包括支援センター_FK_事業所番号 = i包括支援センター_事業所番号
                        ' The support center argument is a foreign key; the office number itself
                        ' comes from the cached office record.
                        Dim c包括事業所 As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(i包括支援センター_事業所番号)
                        .月末の包括支援センター_事業所番号 = c包括事業所.事業所番号
                        .月末の包括支援センター_事業所名 = i包括支援センター_事業所名
                        .月末の包括支援センター_専門員番号 = i包括支援センター_専門員番号
                        .保険者番号 = i保険者番号
                        .被保険者番号 = i被保険者番号
                        .申請区分 = i申請区分
                        .制限給付率 = i制限給付率
                        ' An unstated rate of 0 becomes 90 unless the insured number starts with
                        ' "H", where it stays 0; negative rates are raised to 0.
                        If .制限給付率 = 0 Then
                            If Mid(.被保険者番号, 1, 1) = "H" Then
                                .制限給付率 = 0
                            Else
                                .制限給付率 = 90
                            End If
                        Else
                            If .制限給付率 < 0 Then .制限給付率 = 0
                        End If
                    End If
                End With
            Loop
            ' The flags are rebuilt from the whole day array, so days filled by earlier calls for
            ' the month count too.
            .Is月途中_予防_予防 = False
            .Is月途中_予防_居宅 = False
            .Is月途中_居宅_予防 = False
            .Is月途中_居宅_居宅 = False
            Dim p As String = ""
            Dim i先月末以前から使っていた要介護度 As Integer
            For i先月末以前から使っていた要介護度 = 1 To 31
                If "" = p Then
                    If "" <> .要介護リスト(i先月末以前から使っていた要介護度) Then
                        p = .要介護リスト(i先月末以前から使っていた要介護度)

                    End If
                Else
                    ' Only the first change is classified, by whether the earlier and later levels
                    ' contain "支援"; e.g. days 1 to 14 "要支援2" and day 15 "要介護1" set Is月途中_予防_居宅.
                    If "" <> .要介護リスト(i先月末以前から使っていた要介護度) AndAlso p <> .要介護リスト(i先月末以前から使っていた要介護度) Then
                        If InStr(p, "支援") > 0 AndAlso InStr(.要介護リスト(i先月末以前から使っていた要介護度), "支援") > 0 Then
                            .Is月途中_予防_予防 = True
                        ElseIf InStr(p, "支援") > 0 AndAlso InStr(.要介護リスト(i先月末以前から使っていた要介護度), "支援") = 0 Then
                            .Is月途中_予防_居宅 = True
                        ElseIf InStr(p, "支援") = 0 AndAlso InStr(.要介護リスト(i先月末以前から使っていた要介護度), "支援") > 0 Then
                            .Is月途中_居宅_予防 = True
                        ElseIf InStr(p, "支援") = 0 AndAlso InStr(.要介護リスト(i先月末以前から使っていた要介護度), "支援") = 0 Then
                            .Is月途中_居宅_居宅 = True
                        End If
                        Exit For
                    End If
                End If
            Next
            ' p still holds the first non-empty level from the previous scan, so this loop stops
            ' at the first day whose level differs from it.
            Dim i日割変更が何日か As Integer
            For i日割変更が何日か = 1 To 31
                If "" = p Then
                    If "" <> .要介護リスト(i日割変更が何日か) Then
                        p = .要介護リスト(i日割変更が何日か)
                    End If
                Else
                    If "" <> .要介護リスト(i日割変更が何日か) AndAlso p <> .要介護リスト(i日割変更が何日か) Then
                        ' When the service started on that change day, it becomes the change day,
                        ' replacing any value set earlier in this call.
                        If iサービス開始年月日 = fc.d日付関係.西暦YMD_Date日指定(ii証書開始fix, i日割変更が何日か) Then
                            .月途中_変更日 = i日割変更が何日か
                        Else
                            ' Otherwise a change day that already differs is kept, and this day is
                            ' stored separately; e.g. change day 16 and a level change on day 10
                            ' store 10.
                            If 0 < .月途中_変更日 Then
                                If .月途中_変更日 <> i日割変更が何日か Then
                                    .月途中_変更日_2回以上のときの月初に近い日 = i日割変更が何日か
                                End If
                            End If
                        End If

                        Exit For
                    End If
                End If
            Next
        End With
    End Sub
    ''i要介護度 とサービス事業所が同じで当日と連続する日の範囲を返す。
    Public Sub Get日割_範囲日付(ByVal i対象日付 As Date, ByVal i要介護度 As String, ByVal is完全一致 As Boolean, ByRef o日割_開始日 As Int32, ByRef o日割_終了日 As Int32, _
                            ByVal iFK_事業所 As String, ByVal iサービス種類 As Integer, ByRef i月間DBリスト As List(Of c月間DB_データ))
        Dim j As Integer, jjj As Integer
        Dim jjjj As String

        ' Maps each day to the office of that day's record of the requested service type; when
        ' several records share a day, the last one in the list wins.
        Dim fk_事業所() As String = New String(31) {}
        For Each io As c月間DB_データ In i月間DBリスト
            jjj = fc.d日付関係.日付D_Int(io.サービス開始日時)
            If iサービス種類 = fc.ToInt(io.対象_サービス種類, False) Then
                fk_事業所(jjj) = io.FK_サービス事業所
            End If
        Next
        '' 当日と連続する部分についてのみ効力あり
        o日割_開始日 = fc.d日付関係.日付D_Int(i対象日付)
        For j = fc.d日付関係.日付D_Int(i対象日付) To 1 Step -1
            jjjj = fk_事業所(j)
            ' A day without a record of this service type, whose slot is Nothing or "", is treated
            ' as matching the given office.
            If "" = jjjj Then jjjj = iFK_事業所
            ' With is完全一致 False both loops stop at once and the range is only the target day; e.g.
            ' level "要介護2" on days 5 to 20 and target day 10 give 5 and 20.
            If is完全一致 And 要介護リスト(j) = i要介護度 And iFK_事業所 = jjjj Then
                o日割_開始日 = j
            Else
                Exit For
            End If
        Next
        o日割_終了日 = fc.d日付関係.日付D_Int(i対象日付)
        ' Extends forward to day 31 at most, stopping at the first day whose level or office
        ' differs.
        For j = fc.d日付関係.日付D_Int(i対象日付) + 1 To 31
            jjjj = fk_事業所(j)
            If "" = jjjj Then jjjj = iFK_事業所
            If is完全一致 And 要介護リスト(j) = i要介護度 And iFK_事業所 = jjjj Then
                o日割_終了日 = j
            Else
                Exit For
            End If
        Next
    End Sub
    Public ReadOnly Property _保険証開始状態() As 保険証開始状態
        Get
            ' Reports how the certificate situation starts in the month, checked in this order; a
            ' change crossing 居宅 and 予防 with day 1 already covered counts as a full month.
            If (Is月途中_居宅_予防 Or Is月途中_予防_居宅) And 要介護リスト(1) <> "" Then
                Return 保険証開始状態.通月
            Else
                ' Day 1 uncovered but a month-end level present means the certificate starts
                ' mid-month.
                If 月末の要介護度 <> "" And 要介護リスト(1) = "" Then
                    Return 保険証開始状態.月途中開始
                Else
                    ' Changes within 予防 or within 居宅 alone do not count here and fall through to
                    ' なし.
                    If Is月途中_居宅_予防 Or Is月途中_予防_居宅 Then
                        Return 保険証開始状態.月途中区変
                    Else
                        Return 保険証開始状態.なし

                    End If

                End If
            End If


        End Get
    End Property
    Public Enum 保険証開始状態
        通月
        月途中開始
        月途中区変
        なし
    End Enum

End Class
