' Holds one monthly schedule row and gives it reflection-based change detection, copying and
' loading, plus derived flags that classify the row by its 対象_サービス種類 number, service code and code
' name. Field-by-field work runs over the shared mPublicFieldList, which Clone, the
' plan-confirmation clone and LoadData_Ado fill from mClassPool when it is empty. IsUpdate and
' is対象XXフィールド更新 read that list without filling it, so one of the filling methods must have run
' first. The attached c医療_月間DB_データ part is compared through its own MyPublicFieldList. The
' classification properties feed the Equals_ methods, which decide whether two schedules count as
' the same entry for weekly templates, monthly comparison and service-slip row deletion.
Partial Public Class c月間DB_データ
    Implements I介護スケジュール_初回加算

    Public Sub Clearヘルパーアサイン情報()
        Setヘルパーアサイン情報(Nothing)
    End Sub

    ''' <summary>
    ''' Returns True at the first public field whose string form differs, with Nothing read as "" so
    ''' Nothing and "" count as equal. Next it checks the medical part: presence on one side only is
    ''' an update; when both are present they are compared field by field. Neither argument is
    ''' modified despite ByRef.
    ''' </summary>
    Public Shared Function IsUpdate(ByRef iOrgデータ As c月間DB_データ, ByRef iNewデータ As c月間DB_データ) As Boolean
        Dim orgValue As String
        Dim newValue As String
        For Each fld As Reflection.FieldInfo In mPublicFieldList
            With fld
                ' A field that is Nothing on both sides is skipped without comparison.
                If .GetValue(iOrgデータ) Is Nothing AndAlso .GetValue(iNewデータ) Is Nothing Then
                Else
                    orgValue = ""
                    newValue = ""
                    If .GetValue(iOrgデータ) IsNot Nothing Then orgValue = .GetValue(iOrgデータ).ToString
                    If .GetValue(iNewデータ) IsNot Nothing Then newValue = .GetValue(iNewデータ).ToString
                    ' Service type is compared only after both sides pass through fc.ToInt, so the
                    ' converted values must match rather than the raw text.
                    If "対象_サービス種類" = fld.Name Then
                        orgValue = fc.ToInt(orgValue, False)
                        newValue = fc.ToInt(newValue, False)
                    End If
                    If orgValue <> newValue Then
                        Return True '----------------->
                    End If
                End If
            End With
        Next
        If iOrgデータ._医療_月間DB_データ IsNot Nothing AndAlso iNewデータ._医療_月間DB_データ Is Nothing Then
            Return True '----------------->
        ElseIf iOrgデータ._医療_月間DB_データ Is Nothing AndAlso iNewデータ._医療_月間DB_データ IsNot Nothing Then
            Return True '----------------->
        ElseIf iOrgデータ._医療_月間DB_データ IsNot Nothing AndAlso iNewデータ._医療_月間DB_データ IsNot Nothing Then
            For Each fld As Reflection.FieldInfo In c医療_月間DB_データ.MyPublicFieldList
                With fld
                    ' 更新キー is skipped, so a differing key alone never marks the medical part as
                    ' changed.
                    If "更新キー" = fld.Name Then
                        '更新キーだけは除外する
                    Else
                        If .GetValue(iOrgデータ._医療_月間DB_データ) Is Nothing AndAlso .GetValue(iNewデータ._医療_月間DB_データ) Is Nothing Then
                        Else
                            ' Unlike the main loop, Nothing against any value here counts as a
                            ' change, even a value whose text is empty.
                            If .GetValue(iOrgデータ._医療_月間DB_データ) Is Nothing _
                            OrElse .GetValue(iNewデータ._医療_月間DB_データ) Is Nothing Then
                                Return True '----------------->
                            End If
                            If .GetValue(iOrgデータ._医療_月間DB_データ).ToString <> .GetValue(iNewデータ._医療_月間DB_データ).ToString Then
                                Return True '----------------->
                            End If
                        End If
                    End If
                End With
            Next
        End If
        Return False '----------------->
    End Function
    ''' <summary>
    ''' Same comparison as IsUpdate, but between Me and the argument, and only for fields whose name
    ''' starts with 対象. A difference in any other public field, such as 更新キー, never makes this
    ''' return True. The medical part is compared in full except for 更新キー.
    ''' </summary>
    Private Function is対象XXフィールド更新(ByRef i比較データ As c月間DB_データ) As Boolean
        Dim wFld As Reflection.FieldInfo
        Dim orgValue As String
        Dim newValue As String
        For Each wFld In mPublicFieldList
            With wFld
                ' Mid(name, 1, 2) takes the first two characters, so only the 対象-prefixed fields
                ' reach the comparison below.
                If "対象" = Mid(wFld.Name, 1, 2) Then
                    If InStr(wFld.Name, "13") > 0 Then
                    End If
                    orgValue = ""
                    newValue = ""
                    If .GetValue(Me) IsNot Nothing Then orgValue = .GetValue(Me).ToString
                    If .GetValue(i比較データ) IsNot Nothing Then newValue = .GetValue(i比較データ).ToString
                    If "対象_サービス種類" = wFld.Name Then
                        orgValue = fc.ToInt(orgValue, False)
                        newValue = fc.ToInt(newValue, False)
                    End If
                    If orgValue <> newValue Then
                        Return True
                    End If

                End If
            End With
        Next
        ' A medical part present on only one side counts as changed before any of its fields are
        ' read.
        If _医療_月間DB_データ IsNot Nothing AndAlso i比較データ._医療_月間DB_データ Is Nothing Then
            Return True '----------------->
        ElseIf _医療_月間DB_データ Is Nothing AndAlso i比較データ._医療_月間DB_データ IsNot Nothing Then
            Return True '----------------->
        End If
        If _医療_月間DB_データ IsNot Nothing AndAlso i比較データ._医療_月間DB_データ IsNot Nothing Then

            For Each wFld In c医療_月間DB_データ.MyPublicFieldList
                With wFld
                    If "更新キー" = wFld.Name Then
                        '更新キーだけは除外する
                    Else
                        If .GetValue(_医療_月間DB_データ) Is Nothing AndAlso .GetValue(i比較データ._医療_月間DB_データ) Is Nothing Then
                        Else
                            If .GetValue(_医療_月間DB_データ) Is Nothing _
                            OrElse .GetValue(i比較データ._医療_月間DB_データ) Is Nothing Then
                                Return True '----------------->
                            End If
                            If .GetValue(_医療_月間DB_データ).ToString <> .GetValue(i比較データ._医療_月間DB_データ).ToString Then
                                Return True '----------------->
                            End If
                        End If
                    End If
                End With
            Next
        End If

        Return False
    End Function

    Public Property Is削除済みスケジュール() As Boolean
        Get
            Return mIs削除済みスケジュール
        End Get
        Set(ByVal value As Boolean)
            mIs削除済みスケジュール = value
        End Set
    End Property

    Public Property Is新規スケジュール() As Boolean
        Get
            Return mIs新規スケジュール
        End Get
        Set(ByVal value As Boolean)
            mIs新規スケジュール = value
        End Set
    End Property

    ''' <summary>
    ''' A row is period-bearing when any of the four classifications holds. Equals_スケジュール一致 compares
    ''' calendar dates instead of times for such rows, and the weekly overload never matches them.
    ''' </summary>
    Public ReadOnly Property Is期間あり_スケジュール() As Boolean
        Get
            Dim b As Boolean
            Dim intServiceType As Integer = fc.ToInt(対象_サービス種類, False)
            b = False
            If Me.Is小規模多機能_期間あり_スケジュール OrElse Me.Is夜間訪問_期間あり_スケジュール _
                OrElse Me.Is短期系 OrElse Me.Is福祉用具 Then
                b = True
            End If
            Return b
        End Get
    End Property
    Public ReadOnly Property Is福祉用具() As Boolean
        Get
            Dim intServiceType As Integer = fc.ToInt(対象_サービス種類, False)
            Dim b As Boolean = False
            ' True only for service type 17 or 67. Or evaluates both sides, which is harmless
            ' here.
            If 17 = intServiceType Or 67 = intServiceType Then b = True
            Return b
        End Get
    End Property
    Public ReadOnly Property Is夜間訪問_基本() As Boolean
        Get
            Dim intServiceType As Integer = fc.ToInt(対象_サービス種類, False)
            Dim b As Boolean = False
            ' Needs service type 71 and an exact code string of "1111" or "1112". For example,
            ' type 71 with code "1113" gives False.
            If 71 = intServiceType Then

                If "1111" = 対象_サービスコード _
                    OrElse "1112" = 対象_サービスコード Then b = True

            End If
            Return b
        End Get
    End Property
    Public ReadOnly Property Is短期系() As Boolean
        Get
            Dim intServiceType As Integer = fc.ToInt(対象_サービス種類, False)
            Dim b As Boolean = False
            ' Inclusive range 21 to 28, plus 38 and 39. For example, 25 and 39 give True, while 29
            ' and 37 give False.
            If 21 <= intServiceType AndAlso intServiceType <= 28 Then b = True
            If 38 = intServiceType OrElse 39 = intServiceType Then b = True
            Return b
        End Get
    End Property

    Public ReadOnly Property Is30日超スケジュール() As Boolean
        Get
            Dim intServiceType As Integer = fc.ToInt(対象_サービス種類, False)
            Dim b As Boolean = False
            If Me.Is短期系 Then
                ' Only short-stay rows can be flagged, and only the first character of the flag is
                ' read. For example, "2" or "21" gives True, while "" or "1" gives False.
                If "2" = Mid(対象_短期_30日超過フラグ, 1, 1) Then b = True
            End If
            Return b
        End Get
    End Property

    ''' <summary>対象_11_介護内容区分 = "2" '通院乗降介助</summary>
    Public ReadOnly Property Is通院乗降() As Boolean
        Get
            Dim b As Boolean = False
            ' Both conditions are evaluated because And does not short-circuit. Service type 11
            ' with a 介護内容区分 starting with "2" gives True.
            If 11 = fc.ToInt(対象_サービス種類, False) And "2" = Mid(対象_11_介護内容区分, 1, 1) Then b = True
            Return b
        End Get
    End Property

    ''' <summary>地域密着型７X小規模多機能でサービス種別が宿泊だったらtrue</summary>
    Public ReadOnly Property Is小規模多機能_宿泊スケジュール() As Boolean
        Get
            ' Only types 73, 75 and 77 qualify. Among them, only rows whose 7X サービス種別 converts to
            ' 3 are the overnight kind.
            If 73 = Me.Intサービス種類 OrElse
                75 = Me.Intサービス種類 OrElse
                77 = Me.Intサービス種類 Then

            Else
                Return False '----------------->
            End If

            If 3 = fc.ToInt(対象_7X_小規模多機能_サービス種別, False) Then
                Return True '----------------->
            End If

            Return False
        End Get
    End Property

    Public ReadOnly Property Is小規模多機能_期間あり_スケジュール() As Boolean
        Get
            Dim b As Boolean = False
            ' The overnight case from Is小規模多機能_宿泊スケジュール is excluded first. Otherwise the row is
            ' period-bearing when it is an initial-addition or reduction row. For example, type 73
            ' with 種別 3 gives False even if its name contains 初期加算.
            If (73 = Me.Intサービス種類 OrElse
                75 = Me.Intサービス種類 OrElse
                77 = Me.Intサービス種類) AndAlso
                3 = fc.ToInt(対象_7X_小規模多機能_サービス種別, False) Then
                b = False
            Else
                If Me.Is地域密着型_7X_初期加算行 OrElse Me.Is地域密着型_7X_減算独立行 Then
                    b = True
                End If
            End If
            Return b
        End Get
    End Property
    Public ReadOnly Property Is地域密着型_7X_初期加算行() As Boolean
        Get
            Dim b As Boolean = False
            ' Types 73, 75, 77 and 76 fall through to the name check; every other type returns
            ' False at once.
            If 73 = Me.Intサービス種類 OrElse
                75 = Me.Intサービス種類 OrElse
                77 = Me.Intサービス種類 Then

            ElseIf 76 = Me.Intサービス種類 Then

            Else
                Return b '----------------->
            End If

            ' Matches when the code name contains 初期加算 anywhere, found by InStr returning a
            ' position above 0.
            If 0 < InStr(Me.対象_サービスコード名称, "初期加算") Then b = True '----------------->
            Return b
        End Get
    End Property
    Public ReadOnly Property Is地域密着型_7X_減算独立行() As Boolean
        Get
            ' Exactly three combinations return True: type 76 with 利用減算 in the name, type 77 with
            ' 指示減算, and type 13 with 指示減算. Type 13 is accepted even though the property name says
            ' 7X.
            If 76 = Me.Intサービス種類 AndAlso 0 < InStr(Me.対象_サービスコード名称, "利用減算") Then
            ElseIf 77 = Me.Intサービス種類 AndAlso 0 < InStr(Me.対象_サービスコード名称, "指示減算") Then
            Else
                If 13 = Me.Intサービス種類 AndAlso 0 < InStr(Me.対象_サービスコード名称, "指示減算") Then

                Else
                    Return False
                End If
            End If
            Return True
        End Get
    End Property

    ''' <summary>Is夜間訪問_基本とUse_対象_単位時間数は同じ意味になる。</summary>
    Public ReadOnly Property Is夜間訪問_期間あり_スケジュール() As Boolean
        Get
            Dim b As Boolean = Me.Is夜間訪問_基本 'Use_対象_単位時間数に同じ
            Return b
        End Get
    End Property

    ''' <summary>99　サービス種類</summary>
    Public ReadOnly Property Is保険外_スケジュール() As Boolean
        Get
            Return 99 = fc.ToInt(対象_サービス種類, False)
        End Get
    End Property
    Public ReadOnly Property Is保険外_一回単位_スケジュール() As Boolean
        Get
            Dim b As Boolean
            ' Needs service type 99 and a 時間指定区分 whose first character is "1". Any other first
            ' character, or an empty value, gives False.
            If Is保険外_スケジュール AndAlso "1" = Mid(対象_99_時間指定区分, 1, 1) Then
                b = True
            Else
                b = False
            End If
            Return b '-------------》
        End Get
    End Property
    ''' <summary>
    ''' Checks are made in order. A 居住 row returns its stored name. An empty code returns "". Type
    ''' 99 returns the stored name. Every other row is looked up in the master using the start
    ''' date-time.
    ''' </summary>
    Public ReadOnly Property サービスコード名称() As String
        Get
            If Is居住スケジュール Then
                Return 対象_サービスコード名称 '-------------》
            End If
            If 対象_サービスコード = "" Then Return "" '-------------》
            If 99 = fc.ToInt(対象_サービス種類, False) Then
                Return 対象_サービスコード名称 '-------------》
            End If
            ' The lookup key is the converted service type followed by the code. For example, a
            ' type converting to 11 with code "1234" gives "111234".
            Dim serviceCode As String = fc.ToInt(対象_サービス種類, False) & 対象_サービスコード
            Dim kaigoSName As String = ""
            Dim wTani As String
            Dim wTanka As Integer = 0
            wTani = ""
            ' Only kaigoSName is used after this call; wTanka and wTani are not read again.
            Call Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(Me.サービス開始日時, serviceCode, kaigoSName, wTanka)

            ' The 30日超 prefix depends only on the flag's first character being "2". This is
            ' checked for any service type, unlike Is30日超スケジュール, which is limited to short-stay
            ' rows.
            If "2" = Mid(対象_短期_30日超過フラグ, 1, 1) Then
                kaigoSName = "30日超" & kaigoSName
            End If

            Return kaigoSName '-------------》
        End Get
    End Property
    ''' <summary>
    ''' A type 99 row with its own 保険外事業所名 returns that name. An empty FK returns "". Otherwise the
    ''' cached office record supplies the name for this service type.
    ''' </summary>
    Public ReadOnly Property サービス事業所名() As String
        Get
            If 99 = fc.ToInt(対象_サービス種類, False) AndAlso "" <> 対象_99_保険外事業所名 Then
                Return 対象_99_保険外事業所名 '-------------》
            End If
            Dim s As String
            If "" = FK_サービス事業所 Then
                s = "" '-------------》
                Return s
            End If
            Dim cJigyosyoList As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(FK_サービス事業所)
            s = cJigyosyoList.GetKobetuMeisyo(fc.ToInt(対象_サービス種類, False))
            Return s '-------------》
        End Get
    End Property
    ''' <summary>
    ''' Returns "" for an empty FK; otherwise returns TEL from the cached office record.
    ''' </summary>
    Public ReadOnly Property サービス事業所Tel() As String
        Get
            If "" = FK_サービス事業所 Then
                Return "" '-------------》
            End If
            Dim cJigyosyoList As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(FK_サービス事業所)
            Return cJigyosyoList.TEL '-------------》
        End Get
    End Property


    ''' <summary>tblNameに予定となる表を渡す。planJokenとは P.Where 対象_区分='3' 条件で作ってもらう</summary>
    Public Shared Function MakeSQL_月間スケジュール(ByVal tblName As String, ByVal FK_Riyosya As String, ByVal nengetu As Integer, ByVal planJoken As String) As String
        Dim tblKanri As String
        Dim fldPK_Key As String
        Dim fldFK_Key As String
        Dim fld年月 As String
        Dim fld状態 As String
        tblKanri = "T_予定管理_月単位情報"
        fldPK_Key = "PK_プラン_メイン"
        fldFK_Key = "FK_プラン_メイン"
        fld年月 = "ケアプラン_対象年月"
        fld状態 = "ケアプラン_状態"
        If "T_実績管理_居宅_月間" = tblName Then
            tblKanri = "T_実績管理_月単位情報"
            fldPK_Key = "PK_実績_メイン"
            fldFK_Key = "FK_実績_メイン"
            fld年月 = "実績_対象年月"
            fld状態 = "実績_状態"
        End If
        Dim where As String
        where = ""
        ' The query joins each row P to its non-deleted management row M by key, user, year-month
        ' and state. planJoken is placed right after the bracketed state column, so it has to
        ' complete that condition. Placeholder {10} is filled from where, which stays "".
        Dim sql As String = "Select P.* {10} " & _
                "From [{0}] P Inner Join [{1}] M On M.[レコード削除情報] Is Null And M.[{2}] = P.[{3}] And M.[FK_利用者] = '{4}' And M.[{5}] = '{6}' And [{7}] {8} {9}"
        ' Only FK_Riyosya has its single quotes doubled. tblName and planJoken are inserted
        ' verbatim.
        Dim sql_Moto As String = String.Format(sql, tblName, tblKanri, fldPK_Key, fldFK_Key, Replace(FK_Riyosya, "'", "''"),
                                         fld年月, nengetu, fld状態, planJoken, mAdo.AdoMakeSqlWhere("P", True), where)
        Return sql_Moto
    End Function


    ''' <summary>
    ''' プランの確定イベントによる引きつぎに必要な項目をコピーする。11/02/25で既に別画面の実績も考慮されている。　
    ''' </summary>
    ''' <param name="fromスケジュール"></param>
    ''' Private mPublicFieldListが、worksM月次記録欄("")を表しています。fromスケジュールがCash_実績_個別_月間なので、メニューは実績である。
    ''' <remarks></remarks>
    Public Sub Clone_プランの確定でヘルパーアサインや付帯サービス情報を引き継ぐ(ByRef fromスケジュール As c月間DB_データ)
        Dim classType As Type
        classType = Me.GetType
        ' UBound below 0 means the shared list is empty, so it is filled once for this runtime
        ' type before the loop reads it.
        If UBound(mPublicFieldList) < 0 Then
            mPublicFieldList = mClassPool.GetClassPool(classType)
        End If
        For Each FLD As Reflection.FieldInfo In mPublicFieldList
            With FLD
                If FLD.Name = "更新キー" Then
                ElseIf FLD.Name = "課金_訪用_地域外交通費" Then '------月間
                ElseIf FLD.Name = "課金情報_リスト" Then '------月間
                ElseIf Mid(FLD.Name, 1, 3) = "HA_" Then
                ElseIf Mid(FLD.Name, 1, 6) = "担当者_ID" Then
                Else
                    ' Continue For skips the SetValue below, so every field not named above keeps
                    ' this row's value.
                    Continue For
                End If
                .SetValue(Me, .GetValue(fromスケジュール))
            End With
        Next
        ' Filling only null dates and empty text keeps any value already set on this row, and
        ' takes the source's value otherwise.
        If mAdo.isNullDate(対象_13_介護連携強化加算_出席日) Then
            対象_13_介護連携強化加算_出席日 = fromスケジュール.対象_13_介護連携強化加算_出席日
        End If

        If mAdo.isNullDate(対象_XX_退院時共同指導加算_指導日_1回目) Then
            対象_XX_退院時共同指導加算_指導日_1回目 = fromスケジュール.対象_XX_退院時共同指導加算_指導日_1回目
        End If
        If mAdo.isNullDate(対象_XX_退院時共同指導加算_指導日_2回目) Then
            対象_XX_退院時共同指導加算_指導日_2回目 = fromスケジュール.対象_XX_退院時共同指導加算_指導日_2回目
        End If

        If "" = 対象_16_重度療養加算_摘要_利用者の状態 Then
            対象_16_重度療養加算_摘要_利用者の状態 = fromスケジュール.対象_16_重度療養加算_摘要_利用者の状態
        End If

    End Sub
    ''' <summary>
    ''' プライベートを全てコピーする。
    ''' </summary>
    ''' <param name="fromスケジュール"></param>
    ''' <remarks></remarks>
    Public Sub Clone(ByRef fromスケジュール As c月間DB_データ)

        ' Copies every listed public field from the source. It then issues a fresh key and
        ' re-assigns selected fields, the medical part and the load/new flags.
        Dim classType As Type
        classType = Me.GetType
        If UBound(mPublicFieldList) < 0 Then
            mPublicFieldList = mClassPool.GetClassPool(classType)
        End If
        For Each FLD As Reflection.FieldInfo In mPublicFieldList
            With FLD
                .SetValue(Me, .GetValue(fromスケジュール))
            End With
        Next
        With Me
            ' NewGuid gives the copy a 更新キー distinct from the source's.
            .更新キー = System.Guid.NewGuid.ToString
        End With

        '前段で全てコピーしたが、もう一度ね。且つ、正しい構成にする。
        With Me
            .FK_XXメイン = fromスケジュール.FK_XXメイン
            .PK_XX居宅月間 = fromスケジュール.PK_XX居宅月間
            .対象_13_月１回_緊急時訪問 = fromスケジュール.対象_13_月１回_緊急時訪問
            .対象_13_月１回_特別管理 = fromスケジュール.対象_13_月１回_特別管理
            .対象_13_区分_特別管理 = fromスケジュール.対象_13_区分_特別管理

            .対象_14_月単位_退院日 = fromスケジュール.対象_14_月単位_退院日

            .対象_16_月１回_訪問指導 = fromスケジュール.対象_16_月１回_訪問指導
            .対象_61_月単位_訪問介護費区分 = fromスケジュール.対象_61_月単位_訪問介護費区分
            .対象_63_月１回_緊急時訪問 = fromスケジュール.対象_63_月１回_緊急時訪問
            .対象_63_月１回_特別管理 = fromスケジュール.対象_63_月１回_特別管理

            .対象_64_月単位_退院日 = fromスケジュール.対象_64_月単位_退院日

            .対象_65_月単位_減算指定 = fromスケジュール.対象_65_月単位_減算指定
            .対象_66_月単位_減算指定 = fromスケジュール.対象_66_月単位_減算指定
            .対象_7X_月単位_減算指定 = fromスケジュール.対象_7X_月単位_減算指定

            .対象_75_月単位_減算指定 = fromスケジュール.対象_75_月単位_減算指定
            ' The medical part is rebuilt as a new instance cloned from the source's, rather than
            ' shared with it. When the source has none, this row's existing medical part is left
            ' untouched.
            If fromスケジュール._医療_月間DB_データ IsNot Nothing Then
                ._医療_月間DB_データ = New c医療_月間DB_データ
                ._医療_月間DB_データ.Clone(fromスケジュール._医療_月間DB_データ)
            End If
            .IsLoad = fromスケジュール.IsLoad
            ' A copy of a loaded row is not new, while a copy of an unloaded row is marked new.
            .Is新規スケジュール = Not fromスケジュール.IsLoad
            ._記録ステータス = fromスケジュール._記録ステータス
        End With

    End Sub

    ''' <summary>
    ''' Sets IsLoad before reading. Each public String, Int32 or DateTime field is then read from
    ''' the column whose name is converted from the field's name; fields of any other type keep
    ''' their current values. Next it reads the prefixed key columns and, for type 99 rows, the
    ''' charge unit.
    ''' </summary>
    Public Sub LoadData_Ado(ByVal adoObj As cAdo, ByVal type As en.プランまたは実績)
        Dim classType As Type
        classType = Me.GetType
        If UBound(mPublicFieldList) < 0 Then
            mPublicFieldList = mClassPool.GetClassPool(classType)
        End If
        IsLoad = True

        Dim wFieldName As String
        For Each FLD As Reflection.FieldInfo In mPublicFieldList
            With FLD
                ' Field names are converted from their VB identifier form into the column-name
                ' form before reading.
                wFieldName = cデータ_基本.Convertフィールド名(en.フィールド名_変換モード.VB文字から特殊文字へ変換, .Name)
                If .FieldType.Name = "String" Then
                    .SetValue(Me, adoObj.GetString(wFieldName))
                ElseIf .FieldType.Name = "Int32" Then
                    .SetValue(Me, adoObj.GetInt(wFieldName))
                ElseIf .FieldType.Name = "DateTime" Then
                    .SetValue(Me, adoObj.GetDate(wFieldName))
                End If
            End With
        Next
        ' Any value other than プラン reads the 実績 key columns.
        If type = en.プランまたは実績.プラン Then
            PK_XX居宅月間 = adoObj.GetString("PK_プラン_居宅月間")
            FK_XXメイン = adoObj.GetString("FK_プラン_メイン")
        Else
            PK_XX居宅月間 = adoObj.GetString("PK_実績_居宅月間")
            FK_XXメイン = adoObj.GetString("FK_実績_メイン")
        End If
        ' Runs after the field loop, because Is保険外_スケジュール reads the 対象_サービス種類 just loaded. The
        ' cached 保険外 service for the row's code supplies 料金計算単位.
        If Is保険外_スケジュール Then
            Dim kVisit As cデータ_登録_保険外サービス
            kVisit = mCashManager.Get保険外サービス情報(対象_99_保険外コード)
            対象_99_サービス単位 = kVisit.料金計算単位
        End If

        Me.mレコード更新情報 = adoObj.GetString("レコード更新情報")
    End Sub

#Region "******** Equals スケジュール一致 *******"
    ''' <summary>定型スケジュール作成用に、スケジュールが一致しているか？確認する。</summary>
    ''' <remarks></remarks>
    Public Function Equals_スケジュール一致(ByVal targetData As c週間DB_データ) As Boolean
        With targetData
            ' Only the first character of the weekday string for the start date-time is compared
            ' with the first character of 対象_曜日.
            Dim v開始日 As String = Mid(fc.d日付関係.曜日_String(Me.サービス開始日時), 1, 1)
            Equals_スケジュール一致 = True
            If Me.Is期間あり_スケジュール Then
                Equals_スケジュール一致 = False
            Else
                If Mid(.対象_曜日, 1, 1) <> v開始日 Then
                    Equals_スケジュール一致 = False
                Else
                    If Me.Intサービス種類 <> targetData.Intサービス種類 Then
                        ' Differing service types still match when both service codes pass
                        ' Is医療訪問看護_サービスコード.
                        If mAdo_Welnolio.Is医療訪問看護_サービスコード(Me.対象_サービスコード) _
                        AndAlso mAdo_Welnolio.Is医療訪問看護_サービスコード(targetData.対象_サービスコード) Then

                        Else
                            Equals_スケジュール一致 = False
                        End If
                    Else
                        If Me.Intサービス種類 = 99 Then
                            If Me.対象_99_保険外コード <> targetData.対象_99_保険外コード Then
                                Equals_スケジュール一致 = False
                            End If

                        End If
                    End If

                End If
                ' When the weekly row is 通院乗降, only start times are compared, and this row must be
                ' 通院乗降 too. Otherwise both start and end 時間HM values must agree.
                If .Is通院乗降 Then
                    If Not Me.Is通院乗降 Then
                        Equals_スケジュール一致 = False
                    ElseIf fc.d日付関係.時間HM(Me.サービス開始日時, False) <> fc.d日付関係.時間HM(.サービス開始日時, False) Then
                        Equals_スケジュール一致 = False
                    End If
                Else
                    If fc.d日付関係.時間HM(Me.サービス開始日時, False) <> fc.d日付関係.時間HM(.サービス開始日時, False) _
                    OrElse fc.d日付関係.時間HM(Me.サービス終了日時, False) <> fc.d日付関係.時間HM(.サービス終了日時, False) Then
                        Equals_スケジュール一致 = False
                    End If
                End If
                ' The office is checked last and only when everything else matched. A differing
                ' office falls through to False.
                If Equals_スケジュール一致 Then
                    If Me.FK_サービス事業所 = .FK_サービス事業所 Then
                        Return True
                    End If

                End If
            End If
        End With
        Return False
    End Function

    '''' <summary>比較したスケジュールが定時有りの時。同じスケジュールであるか？</summary>
    Public Function Equals_スケジュール一致_日付も一致(ByVal targetData As c月間DB_データ, Optional ByVal isサービスコードは無視する As Boolean = False) As Boolean
        ' targetData is c月間DB_データ, so this calls the monthly overload with only the service-code
        ' flag; the end-time and office flags stay False.
        If Me.Equals_スケジュール一致(targetData, isサービスコードは無視する) = False Then
            Return False
        End If
        If fc.d日付関係.西暦YMD(Me.サービス開始日時) <> fc.d日付関係.西暦YMD(targetData.サービス開始日時) _
        OrElse fc.d日付関係.西暦YMD(Me.サービス終了日時) <> fc.d日付関係.西暦YMD(targetData.サービス終了日時) Then
            Return False
        End If
        Return True

    End Function
    ''' <summary>比較したスケジュールが定時有りの時。同じスケジュールであるか？</summary>
    Public Function Equals_スケジュール一致(ByVal targetData As c月間DB_データ, Optional ByVal isサービスコードは無視する As Boolean = False, Optional ByVal is終了時間は無視する As Boolean = False,
                                         Optional ByVal is週月の比較で事業所を無視する As Boolean = False) As Boolean
        Dim s終了時間_比較対象 As String
        Dim s終了時間_比較される As String
        Equals_スケジュール一致 = True
        With targetData
            '通院乗降履歴は同じあつかいする。追加日時を無視する
            If .Is通院乗降 Then
                If Not Me.Is通院乗降 Then
                    Equals_スケジュール一致 = False
                ElseIf fc.d日付関係.時間HM(Me.サービス開始日時, False) <> fc.d日付関係.時間HM(.サービス開始日時, False) Then
                    Equals_スケジュール一致 = False
                End If
            Else
                ' When both rows are community-type reduction rows, neither times nor dates are
                ' compared.
                If Me.Is地域密着型_7X_減算独立行 AndAlso .Is地域密着型_7X_減算独立行 Then
                    '地域密着型の減算行は時間を見ない。
                Else
                    ' A period-bearing target needs equal start and end dates and equal 30日超
                    ' status. This row must also be period-bearing.
                    If .Is期間あり_スケジュール Then
                        If fc.d日付関係.西暦YMD(Me.サービス開始日時) <> fc.d日付関係.西暦YMD(.サービス開始日時) _
                        OrElse fc.d日付関係.西暦YMD(Me.サービス終了日時) <> fc.d日付関係.西暦YMD(.サービス終了日時) Then
                            Equals_スケジュール一致 = False
                        End If
                        If Me.Is30日超スケジュール <> .Is30日超スケジュール Then
                            Equals_スケジュール一致 = False
                        End If

                        If Me.Is期間あり_スケジュール = False Then
                            Equals_スケジュール一致 = False
                        End If
                    Else
                        s終了時間_比較対象 = fc.d日付関係.時間HM(Me.サービス終了日時, False)
                        s終了時間_比較される = fc.d日付関係.時間HM(.サービス終了日時, False)
                        ' Ignoring the end time is done by copying this row's end time into the
                        ' compared value, so only start times decide.
                        If is終了時間は無視する Then
                            s終了時間_比較される = s終了時間_比較対象
                        End If
                        If fc.d日付関係.時間HM(Me.サービス開始日時, False) <> fc.d日付関係.時間HM(.サービス開始日時, False) _
                        OrElse s終了時間_比較対象 <> s終了時間_比較される Then
                            Equals_スケジュール一致 = False
                        End If
                    End If

                End If
            End If
            If fc.ToInt(.対象_サービス種類, False) = 99 AndAlso fc.ToInt(対象_サービス種類, False) = 99 Then
                With CType(targetData, c月間DB_データ)
                    ' For two type 99 rows the unit prices must match, unless the office-ignore
                    ' flag is set.
                    If is週月の比較で事業所を無視する = False AndAlso .対象_99_単価 <> Me.対象_99_単価 Then
                        Equals_スケジュール一致 = False
                    End If
                End With
            End If
            Dim sサービスコード As String
            Dim s事業所 As String
            Dim s比較されるサービスコード As String
            Dim s比較される事業所 As String
            sサービスコード = Me.対象_サービスコード
            s比較されるサービスコード = .対象_サービスコード
            ' For a type 15 target, this row's code borrows the target's first character, so codes
            ' that differ only there still match. For example, A123 against B123 gives B123 =
            ' B123.
            If 15 = fc.ToInt(.対象_サービス種類, False) Then
                sサービスコード = Mid(s比較されるサービスコード, 1, 1) & Mid(sサービスコード, 2)
            End If
            ' The ignore-code flag has no effect when the target is welfare equipment, so those
            ' codes must always match.
            If .Is福祉用具 = False Then
                If isサービスコードは無視する Then
                    sサービスコード = s比較されるサービスコード
                End If
            End If

            s事業所 = Me.FK_サービス事業所
            s比較される事業所 = .FK_サービス事業所
            If is週月の比較で事業所を無視する Then
                s比較される事業所 = s事業所
            Else
                ' When the office is not ignored, a 保険外 target whose FK is 000000000000_0 is
                ' compared by 対象_99_保険外事業所名 on both sides instead of by FK.
                If .Is保険外_スケジュール AndAlso .FK_サービス事業所 = "000000000000_0" Then
                    s事業所 = Me.対象_99_保険外事業所名
                    s比較される事業所 = .対象_99_保険外事業所名
                End If
            End If
            '13は１時間を超えているかわかっていないので、時間を無視して、とりあえず作成する。
            If .Intサービス種類 = 13 OrElse .Intサービス種類 = 63 Then
                ' The relaxation applies only when this row has a medical part and the target does
                ' not. In that case code and office differences are ignored.
                If Me._医療_月間DB_データ IsNot Nothing _
                AndAlso ._医療_月間DB_データ Is Nothing Then
                    sサービスコード = s比較されるサービスコード
                    s比較される事業所 = s事業所
                End If

            End If
            ' The subtype is 7X サービス種別 for targets of type 73, 75, 77 or 76, and 13 サービス種別 for
            ' type 13. Every other type leaves both at 0, so the subtype always agrees for them.
            Dim i地域密着型の種類 As Integer = 0
            Dim i比較される地域密着型の種類 As Integer = 0
            If .Intサービス種類 = 73 OrElse
                .Intサービス種類 = 75 OrElse
                .Intサービス種類 = 77 Then
                i地域密着型の種類 = fc.ToInt(Me.対象_7X_小規模多機能_サービス種別, False)
                i比較される地域密着型の種類 = fc.ToInt(.対象_7X_小規模多機能_サービス種別, False)
            ElseIf .Intサービス種類 = 76 Then
                i地域密着型の種類 = fc.ToInt(Me.対象_7X_小規模多機能_サービス種別, False)
                i比較される地域密着型の種類 = fc.ToInt(.対象_7X_小規模多機能_サービス種別, False)
            ElseIf .Intサービス種類 = 13 Then
                i地域密着型の種類 = fc.ToInt(Me.対象_13_サービス種別, False)
                i比較される地域密着型の種類 = fc.ToInt(.対象_13_サービス種別, False)
            End If
            ' Service types are compared after fc.ToInt on both sides; the codes and offices are
            ' the possibly adjusted values from above.
            If Equals_スケジュール一致 AndAlso
                fc.ToInt(Me.対象_サービス種類, False) = fc.ToInt(.対象_サービス種類, False) AndAlso
                sサービスコード = s比較されるサービスコード AndAlso s事業所 = s比較される事業所 AndAlso
                i地域密着型の種類 = i比較される地域密着型の種類 Then
                Return True
            End If

            Return False
        End With

    End Function

    ''' <summary>
    ''' Compares the given billing row with the given monthly row; Me itself is not consulted.
    ''' Office, service type and code must match first. Then period rows are checked by kind, and
    ''' all other rows by start and end 時間HM.
    ''' </summary>
    Public Function Equals_提供票_行削除用_スケジュール一致(ByVal i参考となる請求_基本スケジュール As c請求_基本, ByVal i比較対象の月間DB_スケジュール As c月間DB_データ) As Boolean
        Dim b As Boolean = False
        With i参考となる請求_基本スケジュール
            If .FK_事業所 = i比較対象の月間DB_スケジュール.FK_サービス事業所 AndAlso
                fc.ToInt(.サービス種類, False) = fc.ToInt(i比較対象の月間DB_スケジュール.対象_サービス種類, False) AndAlso
                .サービスコード = i比較対象の月間DB_スケジュール.対象_サービスコード Then '--------------------条件それぞれいれる
            Else
                Return False '-----------------------------
            End If
            If .Is期間あり_スケジュール Then

                ' Welfare equipment needs identical start and end date-times, while short-stay
                ' rows need equal 30日超 status. Other period-bearing kinds pass without any date
                ' check.
                If .Is福祉用具 Then

                    If .サービス開始_日時 = i比較対象の月間DB_スケジュール.サービス開始日時 _
                    AndAlso .サービス終了_日時 = i比較対象の月間DB_スケジュール.サービス終了日時 Then

                    Else
                        Return False '-----------------------------
                    End If

                ElseIf .Is短期系 Then

                    If .Is30日超スケジュール = i比較対象の月間DB_スケジュール.Is30日超スケジュール Then
                    Else
                        Return False '-----------------------------
                    End If

                Else 'ｎ日型の時
                End If

            Else
                If fc.d日付関係.時間HM(.サービス開始_日時, False) = fc.d日付関係.時間HM(i比較対象の月間DB_スケジュール.サービス開始日時, False) AndAlso
                    fc.d日付関係.時間HM(.サービス終了_日時, False) = fc.d日付関係.時間HM(i比較対象の月間DB_スケジュール.サービス終了日時, False) Then

                Else
                    Return False '-----------------------------
                End If
            End If


        End With
        Return True
    End Function
#End Region
End Class
