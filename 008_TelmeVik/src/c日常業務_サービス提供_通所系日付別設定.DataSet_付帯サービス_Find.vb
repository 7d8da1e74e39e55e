' Holds one day-care row per user for a target day, plus the shared per-day record lists that the
' row lookups read from. f_Create本日の通所系サービス_利用者 builds a row by finding the user's weekly, planned
' and actual schedules in the shared lists. From the actual schedule's charge list it then tallies
' add-on non-insurance services into 付帯サービス_リスト. The 加減算_ properties read the actual schedule
' first, then the planned one, then the weekly one, and the 付帯サービス01–10 columns format the tallied
' services in the order of _p通所系保険外サービス_リスト. The shared Find functions filter those lists by user
' key, s_Clear記録データ_リスト empties them, and f_MakeSQL_自社サービス種類と事業所 builds a SQL WHERE fragment
' limited to the service types and own offices the login may see.
Partial Public Class c日常業務_サービス提供_通所系日付別設定
    Inherits c一覧表示_基本クラス

    Partial Public Class c通所系日付別設定DataSet

#Region " 加算情報 "

        '■理学療法士等体制強化加算
        Public ReadOnly Property 加減算_理学療法士() As String
            Get
                ' Precedence is actual, then planned, then weekly: the first schedule that exists
                ' supplies both the service type and the flag, so a planned value is ignored once
                ' an actual schedule exists. The flag counts as applicable only when its integer
                ' value is 2.
                Dim iサービス種類 As Integer = 0
                Dim iValSt As Boolean = False

                If 実績スケジュール IsNot Nothing Then
                    iサービス種類 = 実績スケジュール.Intサービス種類
                    iValSt = (2 = fc.ToInt(実績スケジュール.対象_16_療法士体制強化, False))
                ElseIf 予定スケジュール IsNot Nothing Then
                    iサービス種類 = 予定スケジュール.Intサービス種類
                    iValSt = (2 = fc.ToInt(予定スケジュール.対象_16_療法士体制強化, False))
                ElseIf 週間スケジュール IsNot Nothing Then
                    iサービス種類 = 週間スケジュール.Intサービス種類
                    iValSt = (2 = fc.ToInt(週間スケジュール.対象_16_療法士体制強化, False))
                End If
                ' Only service type 16 carries this addition. Any other type shows 対象外, including
                ' the default 0 that remains when no schedule exists.
                If 16 = iサービス種類 Then
                    Return IIf(iValSt, 加減算マーク_該当, 加減算マーク_非該当)
                Else
                    Return 加減算マーク_対象外
                End If
            End Get
        End Property

        '■リハビリマネジメント加算
        Public ReadOnly Property 加減算_リハマネ加算() As String
            Get
                ' Same actual, planned, weekly precedence and value-2 rule as the therapist
                ' addition above.
                Dim iサービス種類 As Integer = 0
                Dim iValSt As Boolean = False

                If 実績スケジュール IsNot Nothing Then
                    iサービス種類 = 実績スケジュール.Intサービス種類
                    iValSt = (2 = fc.ToInt(実績スケジュール.対象_16_リハビリマネジメント, False))
                ElseIf 予定スケジュール IsNot Nothing Then
                    iサービス種類 = 予定スケジュール.Intサービス種類
                    iValSt = (2 = fc.ToInt(予定スケジュール.対象_16_リハビリマネジメント, False))
                ElseIf 週間スケジュール IsNot Nothing Then
                    iサービス種類 = 週間スケジュール.Intサービス種類
                    iValSt = (2 = fc.ToInt(週間スケジュール.対象_16_リハビリマネジメント, False))
                End If
                If 16 = iサービス種類 Then
                    Return IIf(iValSt, 加減算マーク_該当, 加減算マーク_非該当)
                Else
                    Return 加減算マーク_対象外
                End If
            End Get
        End Property

        '■短期集中リハビリテーション加算
        Public ReadOnly Property 加減算_短期集中リハ加算() As String
            Get
                ' Here the stored value is kept as text rather than reduced to a flag, because
                ' part of it is shown.
                Dim iサービス種類 As Integer = 0
                Dim iVal As String = ""

                If 実績スケジュール IsNot Nothing Then
                    iサービス種類 = 実績スケジュール.Intサービス種類
                    iVal = 実績スケジュール.対象_16_短期集中リハ
                ElseIf 予定スケジュール IsNot Nothing Then
                    iサービス種類 = 予定スケジュール.Intサービス種類
                    iVal = 予定スケジュール.対象_16_短期集中リハ
                ElseIf 週間スケジュール IsNot Nothing Then
                    iサービス種類 = 週間スケジュール.Intサービス種類
                    iVal = 週間スケジュール.対象_16_短期集中リハ
                End If
                If 16 = iサービス種類 Then
                    ' A value whose integer reading is 1 or less shows 非該当. Otherwise Mid(iVal, 3)
                    ' shows the text from its third character on, dropping the first two
                    ' characters.
                    Return IIf(1 >= fc.ToInt(iVal, False), 加減算マーク_非該当, Mid(iVal, 3))
                Else
                    Return 加減算マーク_対象外
                End If

            End Get
        End Property

        '■認知症短期集中リハビリテーション加算(Ⅰ)(Ⅱ)
        Public ReadOnly Property 加減算_認知症短期集中リハ加算() As String
            Get
                Dim iサービス種類 As Integer = 0
                Dim iValSt As Boolean = False

                If 実績スケジュール IsNot Nothing Then
                    iサービス種類 = 実績スケジュール.Intサービス種類
                    iValSt = (2 = fc.ToInt(実績スケジュール.対象_16_認知症短期集中, False))
                ElseIf 予定スケジュール IsNot Nothing Then
                    iサービス種類 = 予定スケジュール.Intサービス種類
                    iValSt = (2 = fc.ToInt(予定スケジュール.対象_16_認知症短期集中, False))
                ElseIf 週間スケジュール IsNot Nothing Then
                    iサービス種類 = 週間スケジュール.Intサービス種類
                    ' The weekly schedule supplies this flag from 対象_16_認知症短期集中リハ, while the
                    ' actual and planned schedules use 対象_16_認知症短期集中.
                    iValSt = (2 = fc.ToInt(週間スケジュール.対象_16_認知症短期集中リハ, False))
                End If
                If 16 = iサービス種類 Then
                    Return IIf(iValSt, 加減算マーク_該当, 加減算マーク_非該当)
                Else
                    Return 加減算マーク_対象外
                End If
            End Get
        End Property

        '■個別リハビリテーション実施加算
        Public ReadOnly Property 加減算_個別リハ加算() As String
            Get
                Dim iサービス種類 As Integer = 0
                Dim iVal As String = ""

                If 実績スケジュール IsNot Nothing Then
                    iサービス種類 = 実績スケジュール.Intサービス種類
                    iVal = 実績スケジュール.対象_16_個別リハ
                ElseIf 予定スケジュール IsNot Nothing Then
                    iサービス種類 = 予定スケジュール.Intサービス種類
                    iVal = 予定スケジュール.対象_16_個別リハ
                ElseIf 週間スケジュール IsNot Nothing Then
                    iサービス種類 = 週間スケジュール.Intサービス種類
                    iVal = 週間スケジュール.対象_16_個別リハ
                End If
                If 16 = iサービス種類 Then
                    Return IIf(1 >= fc.ToInt(iVal, False), 加減算マーク_非該当, Mid(iVal, 3))
                Else
                    Return 加減算マーク_対象外
                End If
            End Get
        End Property

        '■重度療養管理加算
        Public ReadOnly Property 加減算_重度療養管理加算() As String
            Get
                ' Flag addition with the same precedence and value-2 rule.
                Dim iサービス種類 As Integer = 0
                Dim iValSt As Boolean = False

                If 実績スケジュール IsNot Nothing Then
                    iサービス種類 = 実績スケジュール.Intサービス種類
                    iValSt = (2 = fc.ToInt(実績スケジュール.対象_16_重度療養管理加算, False))
                ElseIf 予定スケジュール IsNot Nothing Then
                    iサービス種類 = 予定スケジュール.Intサービス種類
                    iValSt = (2 = fc.ToInt(予定スケジュール.対象_16_重度療養管理加算, False))
                ElseIf 週間スケジュール IsNot Nothing Then
                    iサービス種類 = 週間スケジュール.Intサービス種類
                    iValSt = (2 = fc.ToInt(週間スケジュール.対象_16_重度療養管理加算, False))
                End If
                If 16 = iサービス種類 Then
                    Return IIf(iValSt, 加減算マーク_該当, 加減算マーク_非該当)
                Else
                    Return 加減算マーク_対象外
                End If
            End Get
        End Property

        '■訪問指導加算
        Public ReadOnly Property 加減算_訪問指導加算() As String
            Get
                ' Flag addition read from the 対象_16_月１回_訪問指導 field of each schedule.
                Dim iサービス種類 As Integer = 0
                Dim iValSt As Boolean = False

                If 実績スケジュール IsNot Nothing Then
                    iサービス種類 = 実績スケジュール.Intサービス種類
                    iValSt = (2 = fc.ToInt(実績スケジュール.対象_16_月１回_訪問指導, False))
                ElseIf 予定スケジュール IsNot Nothing Then
                    iサービス種類 = 予定スケジュール.Intサービス種類
                    iValSt = (2 = fc.ToInt(予定スケジュール.対象_16_月１回_訪問指導, False))
                ElseIf 週間スケジュール IsNot Nothing Then
                    iサービス種類 = 週間スケジュール.Intサービス種類
                    iValSt = (2 = fc.ToInt(週間スケジュール.対象_16_月１回_訪問指導, False))
                End If
                If 16 = iサービス種類 Then
                    Return IIf(iValSt, 加減算マーク_該当, 加減算マーク_非該当)
                Else
                    Return 加減算マーク_対象外
                End If
            End Get
        End Property

#End Region

#Region " 付帯サービス "

        ''' <summary>
        ''' Ten fixed columns. Column n shows the tallied charge for the non-insurance service at
        ''' 1-based position n of _p通所系保険外サービス_リスト.
        ''' </summary>
        Public ReadOnly Property 付帯サービス01() As String
            Get
                Return f_edit付帯サービス(1)
            End Get
        End Property
        Public ReadOnly Property 付帯サービス02() As String
            Get
                Return f_edit付帯サービス(2)
            End Get
        End Property
        Public ReadOnly Property 付帯サービス03() As String
            Get
                Return f_edit付帯サービス(3)
            End Get
        End Property
        Public ReadOnly Property 付帯サービス04() As String
            Get
                Return f_edit付帯サービス(4)
            End Get
        End Property
        Public ReadOnly Property 付帯サービス05() As String
            Get
                Return f_edit付帯サービス(5)
            End Get
        End Property
        Public ReadOnly Property 付帯サービス06() As String
            Get
                Return f_edit付帯サービス(6)
            End Get
        End Property
        Public ReadOnly Property 付帯サービス07() As String
            Get
                Return f_edit付帯サービス(7)
            End Get
        End Property
        Public ReadOnly Property 付帯サービス08() As String
            Get
                Return f_edit付帯サービス(8)
            End Get
        End Property
        Public ReadOnly Property 付帯サービス09() As String
            Get
                Return f_edit付帯サービス(9)
            End Get
        End Property
        Public ReadOnly Property 付帯サービス10() As String
            Get
                Return f_edit付帯サービス(10)
            End Get
        End Property

        ''' <summary>
        ''' Builds one add-on column's text from the position in the registered service list and the
        ''' row's tally.
        ''' </summary>
        Private Function f_edit付帯サービス(ByVal i付帯サービスIdx As Integer) As String
            ' Positions past the end of the registered list give a blank column, so fewer than ten
            ' registered services leave the trailing columns empty.
            If i付帯サービスIdx > _p通所系保険外サービス_リスト.Count Then
                Return ""
            End If

            ' Each condition includes the non-insurance test itself, so an existing but insured
            ' actual schedule still lets the planned and weekly schedules be checked. Any of the
            ' three marking the day as non-insurance (type 99 for the weekly one) yields 対象外.
            If 実績スケジュール IsNot Nothing AndAlso 実績スケジュール.Is保険外_スケジュール Then
                Return 加減算マーク_対象外
            ElseIf 予定スケジュール IsNot Nothing AndAlso 予定スケジュール.Is保険外_スケジュール Then
                Return 加減算マーク_対象外
            ElseIf 週間スケジュール IsNot Nothing AndAlso 週間スケジュール.Intサービス種類 = 99 Then
                Return 加減算マーク_対象外
            End If

            ' Converts the 1-based column number to the list's zero-based index.
            Dim iサービスコード As String = _p通所系保険外サービス_リスト(i付帯サービスIdx - 1).課金コード

            For Each o登録_保険外サービス As cデータ_登録_保険外サービス In 付帯サービス_リスト
                If iサービスコード = o登録_保険外サービス.課金コード Then
                    Dim iPrintText As String = ""
                    ' The first matching entry prints as unit price × count, a CR, then the total,
                    ' both in the current culture's currency format. For example, amount 500 with
                    ' 回数 3 gives "500 × 3" and then "1,500".
                    iPrintText &= String.Format("{0:C} × {1}", o登録_保険外サービス.金額, o登録_保険外サービス.回数)
                    iPrintText &= vbCr
                    iPrintText &= String.Format("{0:C}", o登録_保険外サービス.金額 * o登録_保険外サービス.回数)
                    Return iPrintText
                End If
            Next
            ' No tally entry for the code gives a blank. The tally is filled only from the actual
            ' schedule, so rows with only weekly or planned schedules always end here.
            Return ""
        End Function
#End Region

        ''' <summary>
        ''' Builds the row for one cached user from the shared schedule lists, then tallies add-on
        ''' services from the actual schedule's charge lines.
        ''' </summary>
        Public Shared Function f_Create本日の通所系サービス_利用者(ByVal i利用者キャッシュ As cCashRiyosya) As c通所系日付別設定DataSet

            Dim ioRec As New c通所系日付別設定DataSet
            With ioRec
                .付帯サービス_リスト = New List(Of cデータ_登録_保険外サービス)
                .週間スケジュール = f_find週間スケジュール(i利用者キャッシュ.PK_Key)
                .予定スケジュール = f_find予定スケジュール(i利用者キャッシュ.PK_Key)
                .実績スケジュール = f_find実績スケジュール(i利用者キャッシュ.PK_Key)

                ' A user with none of the three schedules for the day gets no row (Nothing) rather
                ' than an empty one.
                If .週間スケジュール Is Nothing _
                AndAlso .予定スケジュール Is Nothing _
                AndAlso .実績スケジュール Is Nothing _
                Then
                    Return Nothing
                End If

                .利用者キャッシュ = i利用者キャッシュ

                If .実績スケジュール IsNot Nothing Then
                    ' "&r_" markers are treated as line breaks just like CR, so both separators
                    ' split the charge list into lines.
                    Dim iList As String() = Split(Replace(.実績スケジュール.課金情報_リスト, "&r_", vbCr), vbCr)
                    iList = fc.s文字関係.RedimPreserve(iList, 8)

                    For Each iDat As String In iList
                        ' Each line is tab-separated, and iCell(1), the cell after the first tab,
                        ' is used as the charge code.
                        Dim iCell As String() = Split(iDat, vbTab)
                        iCell = fc.s文字関係.RedimPreserve(iCell, 1)

                        ' Codes the cache cannot resolve to a registration (empty 課金コード) are
                        ' skipped, as are registrations whose 介護保険サービス種類との関連 is not 2.
                        Dim i保険外_登録 = mCashManager.Get保険外サービス情報(iCell(1))
                        If "" = i保険外_登録.課金コード Then
                            Continue For
                        End If
                        If fc.ToInt(i保険外_登録.介護保険サービス種類との関連, False) <> 2 Then
                            Continue For
                        End If

                        ' Looks for an entry already tallied for this code, so repeated lines
                        ' accumulate into one entry.
                        Dim o付帯サービス As cデータ_登録_保険外サービス = Nothing
                        For Each o付帯サービス_tmp As cデータ_登録_保険外サービス In .付帯サービス_リスト
                            If o付帯サービス_tmp.課金コード = iCell(1) Then
                                o付帯サービス = o付帯サービス_tmp
                                Exit For
                            End If
                        Next

                        ' A new entry copies every public field of the cached registration through
                        ' reflection. The count is then raised on this row's own object, not on
                        ' the object returned by the cache manager.
                        If o付帯サービス Is Nothing Then
                            o付帯サービス = New cデータ_登録_保険外サービス()
                            For Each fi As System.Reflection.FieldInfo In GetType(cデータ_登録_保険外サービス).GetFields()
                                Dim fw As Object = fi.GetValue(i保険外_登録)
                                fi.SetValue(o付帯サービス, fw)
                            Next
                            .付帯サービス_リスト.Add(o付帯サービス)
                        End If
                        ' The count starts from the copied 回数 value. For example, a code appearing
                        ' on three lines yields one entry whose 回数 is raised three times.
                        o付帯サービス.回数 += 1
                    Next

                End If

            End With
            Return ioRec
        End Function

#Region " おたより帳データ "

        ''' <summary>
        ''' Returns the first notebook record for the user, or Nothing when none is loaded.
        ''' </summary>
        Public Shared Function f_Findおたより帳データ(ByVal iFK_利用者 As String) As cデータ_おたより帳

            For Each i區分 As cデータ_おたより帳 In _pおたより帳データ_リスト
                If iFK_利用者 = i區分.FK_利用者 Then
                    Return i區分
                End If
            Next
            Return Nothing
        End Function
#End Region

#Region " 出欠席記録データ "

        ''' <summary>
        ''' Returns the user's attendance records in source order, optionally restricted to the
        ''' given record kinds.
        ''' </summary>
        Public Shared Function f_Find出欠席記録リスト(ByVal iFK_利用者 As String _
            , Optional ByVal i区分List() As en.サービス開始終了記録 = Nothing _
            ) As List(Of cデータ_サービス開始終了記録)

            Dim iリスト As New List(Of cデータ_サービス開始終了記録)
            For Each oRec As cデータ_サービス開始終了記録 In _p対象年月日_出欠席記録_リスト
                If iFK_利用者 <> oRec.FK_利用者 Then
                    Continue For
                End If

                Dim i対象 As Boolean = False
                ' Nothing means every kind is kept, while an empty array keeps no records.
                If i区分List Is Nothing Then
                    i対象 = True
                Else
                    For Each i区分 As en.サービス開始終了記録 In i区分List
                        If oRec._p記録区分 = i区分 Then
                            i対象 = True
                            Exit For
                        End If
                    Next
                End If
                If i対象 Then
                    iリスト.Add(oRec)
                End If
            Next
            Return iリスト
        End Function

#End Region

#Region " バイタル記録データ "

        ''' <summary>
        ''' Returns the user's vital records in source order. A category list keeps only records
        ''' with a non-empty reading in at least one listed category.
        ''' </summary>
        Public Shared Function f_Findバイタル記録リスト(ByVal iFK_利用者 As String _
            , Optional ByVal i対象カテゴリList() As String = Nothing _
            , Optional ByVal is記録の古い順 As Boolean = True _
            ) As List(Of cデータ_バイタル)

            Dim iリスト As New List(Of cデータ_バイタル)
            For Each oRec As cデータ_バイタル In _p対象年月日_バイタル記録_リスト
                If iFK_利用者 <> oRec.FK_利用者 Then
                    Continue For
                End If

                Dim i対象 As Boolean = False
                If i対象カテゴリList Is Nothing Then
                    i対象 = True
                Else
                    For Each i対象区分 As String In i対象カテゴリList
                        ' Category names are matched literally. Names other than the five handled
                        ' here never select a record.
                        If "呼吸" = i対象区分 Then
                            If "" <> oRec.呼吸 Then
                                i対象 = True
                            End If
                        ElseIf "体温" = i対象区分 Then
                            If "" <> oRec.体温 Then
                                i対象 = True
                            End If
                        ElseIf "脈拍" = i対象区分 Then
                            If "" <> oRec.脈拍 Then
                                i対象 = True
                            End If
                        ElseIf "血圧" = i対象区分 Then
                            ' Blood pressure is judged by the systolic value 血圧_高 alone.
                            If "" <> oRec.血圧_高 Then
                                i対象 = True
                            End If
                        ElseIf LCase("SpO2") = LCase(i対象区分) Then
                            If "" <> oRec.酸素 Then
                                i対象 = True
                            End If
                        End If
                        If i対象 Then
                            Exit For
                        End If
                    Next
                End If
                If i対象 Then
                    iリスト.Add(oRec)
                End If
            Next
            Return iリスト
        End Function
#End Region

#Region " 入浴記録データ "

        ''' <summary>
        ''' Returns all bath records for the user, in source order.
        ''' </summary>
        Public Shared Function f_Find入浴記録リスト(ByVal iFK_利用者 As String) As List(Of cデータ_入浴記録)

            Dim iリスト As New List(Of cデータ_入浴記録)
            For Each oRec As cデータ_入浴記録 In _p対象年月日_入浴記録_リスト
                If iFK_利用者 = oRec.FK_利用者 Then
                    iリスト.Add(oRec)
                End If
            Next
            Return iリスト
        End Function
#End Region

#Region " 機能訓練記録データ "

        ''' <summary>
        ''' Returns all exercise-plan records for the user, in source order.
        ''' </summary>
        Public Shared Function f_Find機能訓練計画書リスト(ByVal iFK_利用者 As String) As List(Of cデータ_提供サービス計画_機能訓練計画01_基本)
            Dim iリスト As New List(Of cデータ_提供サービス計画_機能訓練計画01_基本)

            For Each i基本データ In _p対象年月日_機能訓練計画書_リスト
                If iFK_利用者 = i基本データ.FK_利用者 Then
                    iリスト.Add(i基本データ)
                End If
            Next
            Return iリスト
        End Function


        ''' <summary>
        ''' Returns all exercise-training records for the user, in source order.
        ''' </summary>
        Public Shared Function f_Find機能訓練記録リスト(ByVal iFK_利用者 As String) As List(Of cデータ_機能訓練記録01_基本)

            Dim iリスト As New List(Of cデータ_機能訓練記録01_基本)
            For Each oRec As cデータ_機能訓練記録01_基本 In _p対象年月日_機能訓練記録_リスト
                If iFK_利用者 = oRec.FK_利用者 Then
                    iリスト.Add(oRec)
                End If
            Next
            Return iリスト
        End Function

        ''' <summary>
        ''' Replaces the loaded record having the same 更新キー with the given one, and returns False
        ''' when no record matches.
        ''' </summary>
        Public Shared Function f_Exchange機能訓練記録データ(ByVal i基本_データ As cデータ_機能訓練記録01_基本) As Boolean
            Dim iFor As New cFor(Of cデータ_機能訓練記録01_基本)(_p対象年月日_機能訓練記録_リスト, cFor(Of cデータ_機能訓練記録01_基本).en処理順.先頭から)
            For Each i1 As cデータ_機能訓練記録01_基本 In iFor
                If i基本_データ.更新キー = i1.更新キー Then
                    ' The index that cFor reports for the current item locates the slot to
                    ' overwrite. Returning right away means the walk never continues past the
                    ' change.
                    _p対象年月日_機能訓練記録_リスト(iFor._pInt処理中Index) = i基本_データ
                    Return True
                End If
            Next
            Return False
        End Function
#End Region

#Region " 食事摂取記録データ "

        Public Shared Function f_Find食事摂取記録リスト(ByVal iFK_利用者 As String _
            , ByVal i食事摂取_区分 As String _
            ) As List(Of cデータ_食事摂取)

            Dim iリスト As New List(Of cデータ_食事摂取)
            For Each oRec As cデータ_食事摂取 In _p対象年月日_食事摂取記録_リスト
                If iFK_利用者 = oRec.FK_利用者 Then
                    ' An empty category keeps every record of the user. "食事のみ" keeps records whose
                    ' category lacks "水分". Any other value keeps records whose category contains
                    ' it, ignoring case. A "水分" record under "食事のみ" falls to the third test, which
                    ' finds no "食事のみ" in it, so it is dropped.
                    If "" = i食事摂取_区分 Then
                    ElseIf "食事のみ" = i食事摂取_区分 AndAlso 0 = InStr(oRec.食事摂取_区分, "水分") Then
                    ElseIf 0 >= InStr(LCase(oRec.食事摂取_区分), LCase(i食事摂取_区分)) Then
                        Continue For
                    End If

                    iリスト.Add(oRec)
                End If
            Next
            Return iリスト
        End Function

#End Region

#Region " 排泄記録データ "

        ''' <summary>
        ''' Returns all excretion records for the user, in source order.
        ''' </summary>
        Private Shared Function f_find排泄記録リスト(ByVal iFK_利用者 As String) As List(Of cデータ_排泄管理)

            Dim iリスト As New List(Of cデータ_排泄管理)
            For Each oRec As cデータ_排泄管理 In _p対象年月日_排泄記録_リスト
                If iFK_利用者 = oRec.FK_利用者 Then
                    iリスト.Add(oRec)
                End If
            Next
            Return iリスト
        End Function
#End Region

#Region " 週間スケジュール読込 "
        ''' <summary>
        ''' Each schedule finder returns the first entry for the user, so only one schedule per list
        ''' is used for a user.
        ''' </summary>
        Private Shared Function f_find週間スケジュール(ByVal iFK_利用者 As String) As c週間DB_データ

            For Each i1 As c週間DB_データ In _p対象曜日_週間スケジュール_リスト
                If i1.FK_利用者 = iFK_利用者 Then
                    Return i1
                End If
            Next
            Return Nothing
        End Function

        Private Shared Function f_find予定スケジュール(ByVal iFK_利用者 As String) As c月間DB_データ
            For Each i1 As c月間DB_データ In _p対象年月日_予定スケジュール_リスト
                If i1.FK_利用者 = iFK_利用者 Then
                    Return i1
                End If
            Next
            Return Nothing
        End Function

        Private Shared Function f_find実績スケジュール(ByVal iFK_利用者 As String) As c月間DB_データ
            For Each i1 As c月間DB_データ In _p対象年月日_実績スケジュール_リスト
                If i1.FK_利用者 = iFK_利用者 Then
                    Return i1
                End If
            Next
            Return Nothing
        End Function

#End Region

        ''' <summary>
        ''' Empties every shared per-day list, so later lookups find nothing until the lists are
        ''' filled again.
        ''' </summary>
        Public Shared Sub s_Clear記録データ_リスト()
            _pおたより帳データ_リスト.Clear()
            _p対象年月日_出欠席記録_リスト.Clear()
            _p対象年月日_バイタル記録_リスト.Clear()
            _p対象年月日_入浴記録_リスト.Clear()
            _p対象年月日_機能訓練計画書_リスト.Clear()
            _p対象年月日_機能訓練記録_リスト.Clear()
            _p対象年月日_食事摂取記録_リスト.Clear()
            _p対象年月日_排泄記録_リスト.Clear()

            _p対象曜日_週間スケジュール_リスト.Clear()
            _p対象年月日_予定スケジュール_リスト.Clear()
            _p対象年月日_実績スケジュール_リスト.Clear()
        End Sub

        ''' <summary>
        ''' Builds a WHERE fragment that ORs one clause per service type the login may see and that
        ''' has an own office, wrapped in parentheses. It returns an empty string when no type
        ''' qualifies.
        ''' </summary>
        Public Shared Function f_MakeSQL_自社サービス種類と事業所(Optional ByVal is通所リハも含む As Boolean = True) As String
            Dim iWhere As String = ""

            Dim is保険外_あり As Boolean = False
            ' Service type 99 is included only if at least one registered non-insurance service is
            ' flagged for display on the day-care date screen.
            For Each i保険外サービス_登録 As cデータ_登録_保険外サービス In mCashManager.mHokengaiService
                If i保険外サービス_登録 IsNot Nothing AndAlso i保険外サービス_登録.通所日付別で表示対象とする Then
                    is保険外_あり = True
                    Exit For
                End If
            Next

            For Each iサービス種類 As Integer In {15, 65 _
                             , 16, 66 _
                             , 72, 74, 99}

                If iサービス種類 = 99 Then
                    If is保険外_あり Then
                    Else
                        Continue For
                    End If
                End If

                Dim isあり As Boolean = False
                ' Administrators pass every type. Other users are checked per type against the
                ' staff record for the login.
                If PropRes.IsUserAdmin Then
                    isあり = True
                Else
                    Dim ログイン職員 As cデータ_ログイン = mCashManager.Get職員情報(PropRes.LoginUserId)
                    If ログイン職員.Is通所系サービスの権限あり(iサービス種類) Then
                        isあり = True
                    End If
                End If

                ' When day-care rehab is excluded, types 16 and 66 are skipped whatever the
                ' permission.
                If is通所リハも含む = False Then
                    If 16 = iサービス種類 _
                    OrElse 66 = iサービス種類 Then
                        Continue For
                    End If
                End If

                If isあり Then
                Else
                    '権限なし
                    Continue For
                End If

                ' Types with no own office after authentication are left out. Single quotes in the
                ' office key are doubled before being placed in the SQL literal.
                If "" <> mCashManager.認証適用後のサービス種類別自社FK_事業所List(iサービス種類) Then
                    If "" <> iWhere Then
                        iWhere &= " Or "
                    End If
                    ' The first two characters of the stored service type are compared, which
                    ' matches because every listed type has two digits. For example, type 15 with
                    ' office A01 gives " (SubString([対象_サービス種類], 1, 2) = '15' And [FK_サービス事業所] =
                    ' 'A01')".
                    iWhere &= String.Format(" (SubString([対象_サービス種類], 1, 2) = '{0}' And [FK_サービス事業所] = '{1}')" _
                                            , iサービス種類 _
                                            , Replace(mCashManager.認証適用後のサービス種類別自社FK_事業所List(iサービス種類), "'", "''"))
                End If
            Next

            If "" <> iWhere Then
                iWhere = "(" & iWhere & ")"
            End If
            Return iWhere
        End Function

    End Class
End Class
