' Holds one per-month, per-office, per-service-type unit and amount record for a care recipient,
' with shared helpers that build and maintain lists of these records. Its fields are loaded from
' and saved to a database row by reflection, and the same field list drives cloning and change
' detection. A monthly pass first creates any missing records from the schedule and fixes the
' self-pay priority ranks (`自費_優先順位`). It then totals the billing table rows into each record.
' Finally, when in-limit units exceed the monthly maximum, it pushes the excess into `自費分振分け単位数`
' in priority order.
Imports System.Reflection

Public Class c単位数管理DB_データ

    ''' <summary>
    ''' New GUID string is assigned in the constructor and again in Clone, so every instance,
    ''' including a copy, carries its own key.
    ''' </summary>
    Public 更新キー As String

    Public PK_単位数管理 As String
    Public FK_メイン As String
    Public FK_利用者 As String
    ''' <summary>
    ''' Year and month as an integer produced by `fc.d日付関係.西暦YM_Int` from the date given to the
    ''' constructor.
    ''' </summary>
    Public 年月 As Integer
    Public サービス種類コード As String
    Public FK_サービス提供事業所番号 As String

    Public プラン受取 As String
    Public 実績回収 As String
    Public サービス提供_実績回収 As String

    Public 訪通_当月単位数 As Integer

    Public 訪通_保険対象_当月単位数 As Integer
    Public 訪通_保険負担分_金額 As Integer
    Public 訪通_公費負担分_金額 As Integer
    Public 訪通_利用者負担分_金額 As Integer
    Public 訪通_その他課金_金額 As Integer

    ''' <summary>
    ''' Units moved to self-pay, either from the over-limit amounts in the billing rows or by the
    ''' priority allocation in `Calcサービス種類別_制限給付値`.
    ''' </summary>
    Public 自費分振分け単位数 As Integer

    'ToStringの定義
    Public Overrides Function ToString() As String
        ' Builds a one-line debug summary: recipient name and ID, the first two characters of the
        ' service code, and the total, insured and self-pay units, each formatted with thousands
        ' separators and fixed to 6 half-width characters. It adds collection and plan flags ("済"
        ' when the field is non-empty, a full-width space otherwise), the office name for the
        ' service type, and the update key. Both cache lookups are dereferenced directly, so they
        ' must find an entry.
        Dim s As String = ""
        Dim riyousya As cCashRiyosya = mCashManager.Get利用者情報(FK_利用者)
        Dim jigyosyo As cCashJigyosyo

        s = ""
        s &= riyousya.simei & "(" & Me.FK_利用者 & ")"

        s &= " サ：" & Mid(Me.サービス種類コード, 1, 2)
        s &= " 全(" & fc.s文字関係.To文字列_半角文字数桁固定(Format(訪通_当月単位数, "#,##0"), 6, False) & ")"
        s &= " 保(" & fc.s文字関係.To文字列_半角文字数桁固定(Format(訪通_保険対象_当月単位数, "#,##0"), 6, False) & ")"
        s &= " ★超(" & fc.s文字関係.To文字列_半角文字数桁固定(Format(自費分振分け単位数, "#,##0"), 6, False) & ")"

        s &= " 回収:" & IIf("" <> Me.実績回収, "済", "　")
        s &= " プ:" & IIf("" <> Me.プラン受取, "済", "　")

        jigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(Me.FK_サービス提供事業所番号)
        s &= " 事：" & jigyosyo.GetKobetuMeisyo(fc.ToInt(Me.サービス種類コード, False)) & "(" & Me.FK_サービス提供事業所番号 & ")"

        s &= " " & Me.更新キー

        Return s
    End Function

    ''' <summary>
    ''' True once `LoadData_Ado` has filled this instance from a database row.
    ''' </summary>
    Public ReadOnly Property IsLoad() As Boolean
        Get
            Return Me.mIsLoad_Ado
        End Get
    End Property
    Private mIsLoad_Ado As Boolean = False

    Public Property 制限給付値() As Integer
        Get
            Return Me.m制限給付値
        End Get
        Set(ByVal value As Integer)
            Me.m制限給付値 = value
        End Set
    End Property
    ''' <summary>
    ''' `Integer.MinValue` marks "not set". It is assigned from the month information on load or
    ''' reset, and overwritten by the priority allocation.
    ''' </summary>
    Private m制限給付値 As Integer = Integer.MinValue

    '1.プログラムが計算した単位数
    Public Property 単位数_支給限度内単位数() As Integer
        Get
            Return Me.m単位数_支給限度内単位数
        End Get
        Set(ByVal value As Integer)
            Me.m単位数_支給限度内単位数 = value
        End Set
    End Property
    Private m単位数_支給限度内単位数 As Integer = 0

    '2.特地加算・療養指導など限度単位数枠と関係のない単位数
    Public Property 単位数_特地加算や療養指導など() As Integer
        Get
            Return Me.m単位数_特地加算や療養指導など
        End Get
        Set(ByVal value As Integer)
            Me.m単位数_特地加算や療養指導など = value
        End Set
    End Property
    Private m単位数_特地加算や療養指導など As Integer = 0

    '3.限度単位数枠を超える超過分
    Public Property 単位数_限度対象外_超過分() As Integer
        Get
            Return Me.m単位数_限度対象外_超過分
        End Get
        Set(ByVal value As Integer)
            Me.m単位数_限度対象外_超過分 = value
        End Set
    End Property
    Private m単位数_限度対象外_超過分 As Integer

    Public Property 単位数_30日超ショートステイ() As Integer
        Get
            Return Me.m単位数_30日超ショートステイ
        End Get
        Set(ByVal value As Integer)
            Me.m単位数_30日超ショートステイ = value
        End Set
    End Property
    Private m単位数_30日超ショートステイ As Integer

    ''' <summary>
    ''' Benefit limit given for this record's priority slot in the month information's priority
    ''' string, or `Integer.MinValue` when none was given. It is read by `Calcサービス種類別_制限給付値`.
    ''' </summary>
    Public Property _支援モード_制限給付値指定 As Integer

    ''' <summary>
    ''' 0 means no self-pay priority; 1 to 3 is the rank. It can only be changed through the shared
    ''' helpers in this class, which write the backing field directly.
    ''' </summary>
    Public ReadOnly Property 自費_優先順位 As Integer
        Get
            Return Me.m自費_優先順位
        End Get
    End Property
    Private m自費_優先順位 As Integer = 0

    '================================================================================
    Public Shared Sub 自費_優先順位_リセット(ByRef i単位数管理_リスト As List(Of c単位数管理DB_データ))
        ' Clears every rank to 0. The `ByRef` list itself is not replaced.
        For Each i単位数管理 In i単位数管理_リスト
            With i単位数管理
                If .自費_優先順位 > 0 Then
                    .m自費_優先順位 = 0
                End If
            End With
        Next
    End Sub
    ''' <summary>
    ''' Returns the next rank to hand out: the highest rank in the list plus one, wrapping to 0 once
    ''' rank 3 is already used. Example: ranks {0,1,2} give 3; ranks {1,3} give 0.
    ''' </summary>
    Public Shared Function MAX_自費_優先順位(ByRef i単位数管理_リスト As List(Of c単位数管理DB_データ)) As Integer
        Dim n As Integer = 0

        For Each i単位数管理 In i単位数管理_リスト
            If i単位数管理.自費_優先順位 > n Then
                n = i単位数管理.自費_優先順位
            End If
        Next

        If n >= 3 Then
            n = 0
        Else
            n += 1
        End If

        Return n
    End Function
    ''' <summary>
    ''' Gives the entries matching the service type and office the rank one above the highest rank
    ''' currently used, with no wrap at 3. If a matching entry already has a rank, the method
    ''' returns at once, so an existing rank is never changed.
    ''' </summary>
    Public Shared Sub Set最大の自費_優先順位(ByRef i単位数管理_リスト As List(Of c単位数管理DB_データ), ByVal iサービス種類 As Integer, ByVal iFK_事業所 As String)
        Dim n As Integer = 0

        For Each i単位数管理 In i単位数管理_リスト
            With i単位数管理
                If .自費_優先順位 > 0 Then
                    If .自費_優先順位 > n Then
                        n = .自費_優先順位
                    End If
                End If
            End With
        Next

        For Each i単位数管理 In i単位数管理_リスト
            With i単位数管理
                If fc.ToInt(.サービス種類コード, False) = iサービス種類 AndAlso .FK_サービス提供事業所番号 = iFK_事業所 Then
                    If .自費_優先順位 > 0 Then
                        Return
                    Else
                        .m自費_優先順位 = n + 1
                    End If
                End If
            End With
        Next
    End Sub

    ''' <summary>
    ''' Only the keys are set; all unit and amount fields start at their defaults. The date is
    ''' reduced to year and month.
    ''' </summary>
    Public Sub New(ByVal iFK_メイン As String, ByVal iFK_利用者 As String, ByVal i年月 As Date, _
                   ByVal iサービス種類 As String, ByVal iFK_事業所 As String)
        With Me
            .更新キー = System.Guid.NewGuid.ToString
            .FK_メイン = iFK_メイン
            .FK_利用者 = iFK_利用者
            .年月 = fc.d日付関係.西暦YM_Int(i年月)
            .FK_サービス提供事業所番号 = iFK_事業所
            .サービス種類コード = iサービス種類
        End With
    End Sub

    'SQL作成
    Public Shared Function MakeSQL_単位数管理データ(ByVal tblName As String, ByVal iFK_利用者 As String, ByVal i年月 As Integer, ByVal iその他条件 As String) As String
        ' Picks the plan tables by default and switches to the actual-results tables when
        ' `tblName` contains "実績". Placeholders: `{0}` is the record table (alias K); `{1}` is the
        ' month table (alias M), joined on non-deleted rows of the given recipient and month;
        ' `{7}`, the caller's condition, is placed directly after the status column, so it must
        ' begin with an operator. The clause from `mAdo.AdoMakeSqlWhere` for alias K is appended.
        ' Single quotes in the recipient ID are doubled; the month is compared as a quoted string.
        Dim sqlRet As String
        Dim tableName As String
        Dim Key_FK_メイン As String
        Dim Key_年月 As String
        Dim Key_状態 As String

        tableName = "T_予定管理_月単位情報"
        Key_FK_メイン = "PK_プラン_メイン"
        Key_年月 = "ケアプラン_対象年月"
        Key_状態 = "ケアプラン_状態"
        If InStr(tblName, "実績", CompareMethod.Binary) > 0 Then
            tableName = "T_実績管理_月単位情報"
            Key_FK_メイン = "PK_実績_メイン"
            Key_年月 = "実績_対象年月"
            Key_状態 = "実績_状態"
        End If

        sqlRet = "Select" & _
            " K.*" & _
            " From" & _
            " [{0}] K" & _
            " Inner Join" & _
            " [{1}] M" & _
            " On" & _
            " M.[レコード削除情報] Is Null" & _
            " And" & _
            " M.[{2}] = K.[FK_メイン]" & _
            " And" & _
            " M.[FK_利用者] = '{3}'" & _
            " And" & _
            " M.[{4}] = '{5}'" & _
            " And" & _
            " M.[{6}] {7}" & _
            " {8}"
        sqlRet = String.Format(sqlRet, tblName, tableName, Key_FK_メイン, Replace(iFK_利用者, "'", "''"), Key_年月, i年月, Key_状態, iその他条件, mAdo.AdoMakeSqlWhere("K", True))

        Return sqlRet
    End Function

    '================================================================================
    Private Shared mPublicFieldList() As FieldInfo = {}
    '================================================================================
    Public Sub LoadData_Ado(ByVal adoObj As cAdo, ByVal i月単位情報 As c請求_月単位情報, ByVal is自社の利用者 As Boolean)
        ' The reflected field list is shared by all instances and fetched once from `mClassPool`.
        ' Each field's VB name is converted to its column name. Only String, Int32 and DateTime
        ' fields are read; other types keep their values.
        Dim clsType As System.Type = Me.GetType
        Dim field As FieldInfo
        If UBound(mPublicFieldList) < 0 Then
            mPublicFieldList = mClassPool.GetClassPool(clsType)
        End If

        Me.mIsLoad_Ado = True

        For Each field In mPublicFieldList
            With field
                Dim fieldName As String
                fieldName = cデータ_基本.Convertフィールド名(en.フィールド名_変換モード.VB文字から特殊文字へ変換, .Name)
                If .FieldType.Name = "String" Then
                    .SetValue(Me, adoObj.GetString(fieldName))
                ElseIf .FieldType.Name = "Int32" Then
                    .SetValue(Me, adoObj.GetInt(fieldName))
                ElseIf .FieldType.Name = "DateTime" Then
                    .SetValue(Me, adoObj.GetDate(fieldName))
                End If
            End With
        Next

        ' For recipients of other companies, the benefit limit comes from the month information
        ' for this service type instead of being calculated.
        If is自社の利用者 = False Then
            Dim sv As Integer = fc.ToInt(Me.サービス種類コード, False)
            Me.制限給付値 = i月単位情報.サービス種類別_制限給付値(sv)
        End If

        Me.mIsLoad_Ado = True
    End Sub

    ''' <summary>
    ''' Copies every field in the shared reflected list from the source and then issues a fresh
    ''' update key, so the copy is saved as a separate row rather than overwriting the source.
    ''' </summary>
    Public Sub Clone(ByRef fromスケジュール As c単位数管理DB_データ)
        Dim clsType As System.Type = Me.GetType
        Dim field As FieldInfo
        If UBound(mPublicFieldList) < 0 Then
            mPublicFieldList = mClassPool.GetClassPool(clsType)
        End If

        For Each field In mPublicFieldList
            With field
                .SetValue(Me, .GetValue(fromスケジュール))
            End With
        Next

        With Me
            .更新キー = System.Guid.NewGuid.ToString
        End With
    End Sub

    ''' <summary>
    ''' Two records describe the same schedule slot when their service types match numerically and
    ''' their office numbers are equal. The month and recipient are not compared.
    ''' </summary>
    Public Function Equals_スケジュール一致(ByVal targetData As c単位数管理DB_データ) As Boolean
        With targetData
            If fc.ToInt(Me.サービス種類コード, False) = fc.ToInt(.サービス種類コード, False) Then
                If Me.FK_サービス提供事業所番号 = .FK_サービス提供事業所番号 Then
                    Return True
                End If
            End If
        End With

        Return False
    End Function


    '================================================================================
    Public Shared Function Find(ByRef i単位数管理_リスト As List(Of c単位数管理DB_データ), ByVal iFK_事業所 As String, ByVal iサービス種類 As Integer) As c単位数管理DB_データ
        ' Returns the first record with the given office and numeric service type, or Nothing when
        ' the list is Nothing or has no match. Calc methods use this result to decide which record
        ' a billing row accumulates into.
        If i単位数管理_リスト Is Nothing Then
            Return Nothing
        End If

        For Each i単位数管理 As c単位数管理DB_データ In i単位数管理_リスト
            With i単位数管理
                If .FK_サービス提供事業所番号 = iFK_事業所 AndAlso fc.ToInt(.サービス種類コード, False) = iサービス種類 Then
                    Return i単位数管理
                End If
            End With
        Next

        Return Nothing
    End Function

    ''' <summary>
    ''' Service type 99 (self-pay) counts as valid only with a positive other-charge amount; every
    ''' other type needs positive total units.
    ''' </summary>
    Public ReadOnly Property Is有効なデータ() As Boolean
        Get
            With Me
                If 99 <> fc.ToInt(.サービス種類コード, False) Then
                    '99（自費）以外は当月単位数が＞０なら有効
                    If .訪通_当月単位数 > 0 Then
                        Return True
                    End If
                Else
                    'サービス種類コード=99（自費）の場合は、その他課金_金額＞０なら有効
                    If .訪通_その他課金_金額 > 0 Then
                        Return True
                    End If
                End If
            End With

            Return False
        End Get
    End Property

    ''' <summary>
    ''' Writes the ranks into the month information as "office,type" strings after clearing all
    ''' three slots. If two entries share a rank, the later one in the list wins.
    ''' </summary>
    Public Shared Sub Set月単位情報に自費優先順位情報(ByRef i単位数管理_リスト As List(Of c単位数管理DB_データ), ByRef o月単位情報 As c請求_月単位情報)
        With o月単位情報
            o月単位情報.自費_第一優先_指定事業所番号 = ""
            o月単位情報.自費_第二優先_指定事業所番号 = ""
            o月単位情報.自費_第三優先_指定事業所番号 = ""

            For Each i単位数管理 In i単位数管理_リスト
                With i単位数管理
                    If .自費_優先順位 > 0 Then
                        Select Case .自費_優先順位
                            Case 1
                                o月単位情報.自費_第一優先_指定事業所番号 = .FK_サービス提供事業所番号 & "," & fc.ToInt(.サービス種類コード, False)
                            Case 2
                                o月単位情報.自費_第二優先_指定事業所番号 = .FK_サービス提供事業所番号 & "," & fc.ToInt(.サービス種類コード, False)
                            Case 3
                                o月単位情報.自費_第三優先_指定事業所番号 = .FK_サービス提供事業所番号 & "," & fc.ToInt(.サービス種類コード, False)
                        End Select
                    End If
                End With
            Next

        End With
    End Sub

    ''' <summary>
    ''' Resets the per-month totals and reloads each record's limit from the month information. This
    ''' includes `訪通_その他課金_金額`, which `Calc給付単位数や自費単位数や利用者負担額など` only adds to. It then creates a
    ''' record for each (service type, office) in the schedule that has none, dated to the first of
    ''' that schedule's start month.
    ''' </summary>
    Public Shared Sub Makeサービス種類別単位数リスト_初期化(ByRef i月間スケジュールDB_リスト As List(Of c月間DB_データ), ByRef io月単位情報 As c請求_月単位情報, ByRef io単位数管理_リスト As List(Of c単位数管理DB_データ))
        For Each i単位数管理 In io単位数管理_リスト
            With i単位数管理
                .訪通_当月単位数 = 0
                .訪通_保険対象_当月単位数 = 0
                .単位数_支給限度内単位数 = 0
                .制限給付値 = io月単位情報.サービス種類別_制限給付値(fc.ToInt(.サービス種類コード, False))
                .訪通_保険負担分_金額 = 0
                .訪通_利用者負担分_金額 = 0
                .訪通_公費負担分_金額 = 0
                .訪通_その他課金_金額 = 0
            End With
        Next i単位数管理

        '-----------------------------------------------------------------------------
        '「単位数管理」がない場合　：新規作成

        For Each i月間スケジュールDB In i月間スケジュールDB_リスト
            ' Linear search per schedule entry; duplicates in the schedule add only one record
            ' because the new record is added to the list being searched.
            Dim isFind As Boolean = False
            For Each i単位数管理 In io単位数管理_リスト
                With i単位数管理
                    If fc.ToInt(.サービス種類コード, False) = fc.ToInt(i月間スケジュールDB.対象_サービス種類, False) Then
                        If .FK_サービス提供事業所番号 = i月間スケジュールDB.FK_サービス事業所 Then
                            isFind = True
                            Exit For
                        End If
                    End If
                End With
            Next i単位数管理
            If isFind = False Then
                Dim 単位数管理 As c単位数管理DB_データ
                単位数管理 = New c単位数管理DB_データ(i月間スケジュールDB.FK_XXメイン, i月間スケジュールDB.FK_利用者, _
                                                       fc.d日付関係.月初(i月間スケジュールDB.サービス開始日時), _
                                                       i月間スケジュールDB.対象_サービス種類, i月間スケジュールDB.FK_サービス事業所)
                ' New records join the caller's list, so later Find calls see them.
                io単位数管理_リスト.Add(単位数管理)
            End If
        Next
        '-----------------------------------------------------------------------------
        '介護保険制限対応 2010.03.18 add st
        '   ※自費優先をサービスプラン月単位情報にセットする
        '       （制限給付値も取得する）
        '-----------------------------------------------------------------------------
        If io月単位情報.Is自社 = False Then
            '自社の利用者でない場合
            '   (当月の単位数情報より取得)
            Exit Sub
        End If
        ' Only own-company recipients reach this point. The three stored priority strings are
        ' parsed, pruned against the schedule, turned into ranks 1 to 3 on the records, and
        ' written back.
        Dim 順位別_制限給付_リスト As New List(Of c単位数管理DB_データ.順位別_制限給付_データ)
        Dim datum As New c単位数管理DB_データ.順位別_制限給付_データ
        Dim token() As String

        ' Accepts both "&c_" and "," separators. Example: "X1&c_13&c_500" gives office "X1", type
        ' 13, limit 500; "X1,13" gives an empty third token, so the limit becomes
        ' `Integer.MinValue`. Because `token(1)` and `token(2)` are read below, the array is first
        ' resized to upper bound 2.
        token = Split(Replace(io月単位情報.自費_第一優先_指定事業所番号, "&c_", ","), ",")
        token = fc.s文字関係.RedimPreserve(token, 2)
        If token(0) <> "" Then
            datum = New c単位数管理DB_データ.順位別_制限給付_データ

            datum.FK_事業所 = token(0)
            datum.サービス種類 = fc.ToInt(token(1), False)
            If token(2) = "" Then
                datum.制限給付値 = Integer.MinValue
            Else
                datum.制限給付値 = fc.ToInt(token(2), False)
            End If
            順位別_制限給付_リスト.Add(datum)
        End If

        token = Split(Replace(io月単位情報.自費_第二優先_指定事業所番号, "&c_", ","), ",")
        token = fc.s文字関係.RedimPreserve(token, 2)
        If token(0) <> "" Then
            datum = New c単位数管理DB_データ.順位別_制限給付_データ

            datum.FK_事業所 = token(0)
            datum.サービス種類 = fc.ToInt(token(1), False)
            If token(2) = "" Then
                datum.制限給付値 = Integer.MinValue
            Else
                datum.制限給付値 = fc.ToInt(token(2), False)
            End If
            順位別_制限給付_リスト.Add(datum)
        End If

        token = Split(Replace(io月単位情報.自費_第三優先_指定事業所番号, "&c_", ","), ",")
        token = fc.s文字関係.RedimPreserve(token, 2)
        If token(0) <> "" Then
            datum = New c単位数管理DB_データ.順位別_制限給付_データ

            datum.FK_事業所 = token(0)
            datum.サービス種類 = fc.ToInt(token(1), False)
            If token(2) = "" Then
                datum.制限給付値 = Integer.MinValue
            Else
                datum.制限給付値 = fc.ToInt(token(2), False)
            End If
            順位別_制限給付_リスト.Add(datum)
        End If

        '-----------------------------------------------------------------------------
        '「制限給付情報」の設定されていないデータを削除
        Dim isFind2 As Boolean
        ' Walks backwards so `RemoveAt` does not shift entries that are still to be checked. A
        ' priority is dropped when its (type, office) pair is not in this month's schedule.
        For ii = 順位別_制限給付_リスト.Count - 1 To 0 Step -1
            isFind2 = False
            For Each i月間スケジュールDB In i月間スケジュールDB_リスト
                With i月間スケジュールDB
                    If fc.ToInt(.対象_サービス種類, False) = 順位別_制限給付_リスト(ii).サービス種類 Then
                        If .FK_サービス事業所 = 順位別_制限給付_リスト(ii).FK_事業所 Then
                            isFind2 = True
                            Exit For
                        End If
                    End If
                End With
            Next i月間スケジュールDB
            If isFind2 = False Then
                順位別_制限給付_リスト.RemoveAt(ii)
            End If
        Next ii

        '-----------------------------------------------------------------------------
        If 順位別_制限給付_リスト.Count > 0 Then
            '自費優先の指定がある場合

            '単位数管理_リスト.自費_優先順位のリセット
            For Each i単位数管理 In io単位数管理_リスト
                ' All ranks and given limits are cleared before reassignment, so a record that
                ' lost its priority ends with rank 0 and `Integer.MinValue`.
                i単位数管理.m自費_優先順位 = 0
                i単位数管理._支援モード_制限給付値指定 = Integer.MinValue
            Next
            '   単位数管理_リスト.自費_優先順位のセット
            '   単位数管理_リスト.制限給付値のセット
            For Each i単位数管理 In io単位数管理_リスト
                ' Rank is the position in the pruned list plus one, so pruning closes gaps.
                ' Example: if the first priority was removed, the old second becomes rank 1.
                With i単位数管理
                    For ii = 0 To 順位別_制限給付_リスト.Count - 1
                        If fc.ToInt(.サービス種類コード, False) = 順位別_制限給付_リスト(ii).サービス種類 Then
                            If .FK_サービス提供事業所番号 = 順位別_制限給付_リスト(ii).FK_事業所 Then
                                i単位数管理.m自費_優先順位 = ii + 1
                                i単位数管理._支援モード_制限給付値指定 = 順位別_制限給付_リスト(ii).制限給付値
                                Exit For
                            End If
                        End If
                    Next ii
                End With
            Next i単位数管理
            '自費優先をサービスプラン月単位情報にセットする
            '   第一優先
            If 順位別_制限給付_リスト(0).FK_事業所 <> "" Then
                ' Written back in "&c_" form; the limit part is appended only when
                ' `mAdo.isNullInt` does not treat it as unset.
                io月単位情報.自費_第一優先_指定事業所番号 = 順位別_制限給付_リスト(0).FK_事業所 & "&c_" & 順位別_制限給付_リスト(0).サービス種類
                If Not mAdo.isNullInt(順位別_制限給付_リスト(0).制限給付値) Then
                    io月単位情報.自費_第一優先_指定事業所番号 &= "&c_" & 順位別_制限給付_リスト(0).制限給付値
                End If
            Else
                io月単位情報.自費_第一優先_指定事業所番号 = ""
                io月単位情報.自費_第二優先_指定事業所番号 = ""
                io月単位情報.自費_第三優先_指定事業所番号 = ""
            End If
            '   第二優先
            If 順位別_制限給付_リスト.Count >= 2 AndAlso 順位別_制限給付_リスト(1).FK_事業所 <> "" Then
                ' Slots beyond the number of remaining priorities are cleared, so the month
                ' information holds exactly the pruned list.
                io月単位情報.自費_第二優先_指定事業所番号 = 順位別_制限給付_リスト(1).FK_事業所 & "&c_" & 順位別_制限給付_リスト(1).サービス種類
                If Not mAdo.isNullInt(順位別_制限給付_リスト(1).制限給付値) Then
                    io月単位情報.自費_第二優先_指定事業所番号 &= "&c_" & 順位別_制限給付_リスト(1).制限給付値
                End If
            Else
                io月単位情報.自費_第二優先_指定事業所番号 = ""
                io月単位情報.自費_第三優先_指定事業所番号 = ""
            End If
            '   第三優先
            If 順位別_制限給付_リスト.Count >= 3 AndAlso 順位別_制限給付_リスト(2).FK_事業所 <> "" Then
                io月単位情報.自費_第三優先_指定事業所番号 = 順位別_制限給付_リスト(2).FK_事業所 & "&c_" & 順位別_制限給付_リスト(2).サービス種類
                If Not mAdo.isNullInt(順位別_制限給付_リスト(2).制限給付値) Then
                    io月単位情報.自費_第三優先_指定事業所番号 &= "&c_" & 順位別_制限給付_リスト(2).制限給付値
                End If
            Else
                io月単位情報.自費_第三優先_指定事業所番号 = ""
            End If
        End If
        '介護保険制限対応 2010.03.18 add ed
        '-----------------------------------------------------------------------------
    End Sub

    Public Shared Sub Calc当月単位数(ByRef i別表_リスト As List(Of c請求_基本), ByRef io単位数管理DB_リスト As List(Of c単位数管理DB_データ))
        ' Only total units are recalculated here; the other totals keep their values.
        For Each data As c単位数管理DB_データ In io単位数管理DB_リスト
            data.訪通_当月単位数 = 0
        Next data

        For Each 別表 As c請求_基本 In i別表_リスト
            With 別表
                Dim 単位数管理 As c単位数管理DB_データ

                ' Only total rows of the billing table are added; detail rows are skipped.
                If .Is合計行 = False Then
                    GoTo NextData
                End If

                Dim 当月分_単位数 As Integer

                当月分_単位数 = .公費含む種類支給限度基準内単位数(c公費.en公費ID.なし)

                単位数管理 = Find(io単位数管理DB_リスト, .FK_事業所, fc.ToInt(.サービス種類, False))
                ' Rows whose office and type have no record are ignored.
                If 単位数管理 IsNot Nothing Then
                    With 単位数管理
                        ' For rows outside the limit standard, the out-of-limit units replace the
                        ' in-limit units before they are added.
                        If 別表.Is限度基準対象外_データ Then
                            当月分_単位数 = 別表.公費含む区分支給限度対象外_単位数(c公費.en公費ID.なし)
                            .訪通_当月単位数 += 当月分_単位数
                        Else
                            .訪通_当月単位数 += 当月分_単位数
                        End If
                    End With
                End If
NextData:
            End With
        Next 別表
    End Sub

    Public Shared Sub Calc給付単位数や自費単位数や利用者負担額など(ByRef i別表_リスト As List(Of c請求_基本), ByRef io単位数管理DB_リスト As List(Of c単位数管理DB_データ), ByVal isターミナルケア加算あり As Boolean)
        ' Per-record totals are cleared before accumulation. `訪通_その他課金_金額` is not cleared here but
        ' is added to below, and `単位数_30日超ショートステイ` is assigned rather than added.
        For Each data As c単位数管理DB_データ In io単位数管理DB_リスト
            With data
                .訪通_当月単位数 = 0
                .訪通_保険対象_当月単位数 = 0
                .自費分振分け単位数 = 0
                .単位数_支給限度内単位数 = 0
                .訪通_保険負担分_金額 = 0
                .訪通_公費負担分_金額 = 0
                .訪通_利用者負担分_金額 = 0

                .単位数_特地加算や療養指導など = 0
                .単位数_限度対象外_超過分 = 0
            End With
        Next data

        For Each 別表 As c請求_基本 In i別表_リスト
            With 別表
                Dim 単位数管理 As c単位数管理DB_データ

                ' Only total rows contribute.
                If .Is合計行 = False Then
                    GoTo NextData
                End If

                Dim 当月分_基本部分_単位数 As Integer
                Dim 当月分_保険対象_単位数 As Integer
                Dim 当月分_超過分_単位数 As Integer
                Dim 当月分_単位数 As Integer
                Dim 短期入所扱いや訪問看護ターミナルケアだった場合_限度外_単位数 As Integer
                Dim 自費指定されているスケジュールの当月分_仮負担分_単位数 As Integer

                当月分_基本部分_単位数 = .公費含む区分支給限度基準内単位数(c公費.en公費ID.なし)

                当月分_超過分_単位数 = 0
                ' For the special-area and staff-improvement addition rows, the amount over the
                ' area limit is recorded as out-of-limit excess, except on over-30-day schedules,
                ' where it stays within the limit.
                If .Is特地加算行や中山間地域行 OrElse _
                   .Is介護職員処遇改善加算行 Then
                    If .Is30日超スケジュール Then
                        '30日超は、超過分は「限度対象内」
                    Else
                        '超過分は「限度対象外」
                        当月分_超過分_単位数 = .区分支給限度基準を超える単位数
                    End If
                End If

                当月分_保険対象_単位数 = 0
                自費指定されているスケジュールの当月分_仮負担分_単位数 = 0
                短期入所扱いや訪問看護ターミナルケアだった場合_限度外_単位数 = 0

                ' Insured units by row kind: the addition rows and types 31 and 34 count only
                ' their out-of-limit units; types 13, 63, 76, 77, 73 and 75 count the in-limit
                ' base plus out-of-limit units; all others count only the base.
                If .Is特地加算行や中山間地域行 OrElse _
                   .Is介護職員処遇改善加算行 OrElse _
                   31 = fc.ToInt(.サービス種類, False) OrElse _
                   34 = fc.ToInt(.サービス種類, False) Then

                    短期入所扱いや訪問看護ターミナルケアだった場合_限度外_単位数 = .公費含む区分支給限度対象外_単位数(c公費.en公費ID.なし)
                    当月分_保険対象_単位数 = 短期入所扱いや訪問看護ターミナルケアだった場合_限度外_単位数
                ElseIf 13 = fc.ToInt(.サービス種類, False) OrElse _
                       63 = fc.ToInt(.サービス種類, False) OrElse _
                       76 = fc.ToInt(.サービス種類, False) OrElse _
                       77 = fc.ToInt(.サービス種類, False) Then

                    短期入所扱いや訪問看護ターミナルケアだった場合_限度外_単位数 = .公費含む区分支給限度対象外_単位数(c公費.en公費ID.なし)
                    当月分_保険対象_単位数 = 当月分_基本部分_単位数 + 短期入所扱いや訪問看護ターミナルケアだった場合_限度外_単位数
                ElseIf 73 = fc.ToInt(.サービス種類, False) OrElse _
                       75 = fc.ToInt(.サービス種類, False) Then
                    短期入所扱いや訪問看護ターミナルケアだった場合_限度外_単位数 = .公費含む区分支給限度対象外_単位数(c公費.en公費ID.なし)
                    当月分_保険対象_単位数 = 当月分_基本部分_単位数 + 短期入所扱いや訪問看護ターミナルケアだった場合_限度外_単位数
                Else
                    当月分_保険対象_単位数 = 当月分_基本部分_単位数
                End If

                当月分_単位数 = .公費含むサービス単位数_金額(c公費.en公費ID.なし)
                '超過分は「仮の請求額」への単位数
                If .Is限度基準対象外_データ Then
                    当月分_単位数 += .区分支給限度基準を超える単位数
                End If

                ' Provisional self-pay units are the units over the area limit plus the units over
                ' the type limit.
                Dim 介護保険種類の当月分_仮負担分_単位数 As Integer = .区分支給限度基準を超える単位数 + .種類支給限度基準を超える単位数

                ' Over-30-day schedules move the provisional units to the short-stay field and
                ' contribute no total units.
                If .Is30日超スケジュール Then
                    当月分_単位数 = 0
                    自費指定されているスケジュールの当月分_仮負担分_単位数 = 介護保険種類の当月分_仮負担分_単位数
                    介護保険種類の当月分_仮負担分_単位数 = 0
                End If

                ' Sums the billed amounts for no public fund, first fund and second fund. This sum
                ' is stored as the public-fund share below.
                Dim 当月分_保険給付額 As Integer = .公費請求額(c公費.en公費ID.なし) + .公費請求額(c公費.en公費ID.第一公費) + .公費請求額(c公費.en公費ID.第二公費)
                Dim 当月分_公費本人負担額 As Integer = .公費本人負担額(c公費.en公費ID.なし) + .公費本人負担額(c公費.en公費ID.第一公費) + .公費本人負担額(c公費.en公費ID.第二公費)
                Dim 当月分_費用総額 As Integer = .費用総額
                ' The insurance benefit from the row itself, stored as the insurance share.
                Dim 当月分_保険給付額2 As Integer = .保険給付額
                Dim 当月分_利用者負担額_全額自費分 As Integer = .利用者負担額_全額自費分
                Dim 当月分_その他課金 As Integer = 0

                ' Service type 99 puts its full self-pay amount into the other-charge total.
                If 99 = fc.ToInt(.サービス種類, False) Then
                    当月分_その他課金 = .利用者負担額_全額自費分
                End If

                単位数管理 = Find(io単位数管理DB_リスト, .FK_事業所, fc.ToInt(.サービス種類, False))
                ' Each contribution is clamped at 0 before it is added, so a negative row cannot
                ' reduce a total.
                If 単位数管理 IsNot Nothing Then
                    With 単位数管理
                        .訪通_当月単位数 += Math.Max(0, 当月分_単位数)
                        .訪通_保険対象_当月単位数 += Math.Max(0, 当月分_保険対象_単位数)
                        .自費分振分け単位数 += Math.Max(0, 介護保険種類の当月分_仮負担分_単位数)
                        .単位数_支給限度内単位数 += Math.Max(0, 当月分_基本部分_単位数)
                        .単位数_特地加算や療養指導など += Math.Max(0, 短期入所扱いや訪問看護ターミナルケアだった場合_限度外_単位数)
                        .訪通_保険負担分_金額 += Math.Max(0, 当月分_保険給付額2)
                        .訪通_公費負担分_金額 += Math.Max(0, 当月分_保険給付額)
                        ' User share = total cost − insurance benefit − public billed amount +
                        ' full self-pay amount. Example: 10000 − 9000 − 0 + 500 = 1500.
                        .訪通_利用者負担分_金額 += Math.Max(0, 当月分_費用総額 - 当月分_保険給付額2 - 当月分_保険給付額 + 当月分_利用者負担額_全額自費分)
                        .訪通_その他課金_金額 += 当月分_その他課金

                        ' Assigned, not added, so with several matching rows the last one decides
                        ' this value.
                        .単位数_30日超ショートステイ = Math.Max(0, 自費指定されているスケジュールの当月分_仮負担分_単位数)

                        .単位数_限度対象外_超過分 += Math.Max(0, 当月分_超過分_単位数)
                    End With
                End If

NextData:
            End With
        Next 別表
    End Sub

    Public Shared Sub Calcサービス種類別_制限給付値(ByRef i別表_リスト As List(Of c請求_基本), ByVal i月内_最高区分支給限度額 As Integer, ByRef io単位数管理DB_リスト As List(Of c単位数管理DB_データ))
        ' Four slots indexed by rank − 1; ranks 1 to 3 use the first three. Structures are copied
        ' by value, so the arrays hold independent data.
        Dim 制限給付_順位別(3) As c単位数管理DB_データ.順位別_制限給付_データ
        Dim ii As Integer

        ' Collects the ranked records into the slot for their rank. The assertion flags two
        ' records that claim the same rank with different offices.
        For Each i単位数管理 As c単位数管理DB_データ In io単位数管理DB_リスト
            With i単位数管理
                If .自費_優先順位 > 0 Then
                    fc._Assert(Not (制限給付_順位別(.自費_優先順位 - 1).FK_事業所 <> "" AndAlso _
                                    .FK_サービス提供事業所番号 <> 制限給付_順位別(.自費_優先順位 - 1).FK_事業所), _
                               "c単位数管理DB_データ:Calcサービス種類別_制限給付値() " & _
                               "事業所別制限給付順位が重複している？ - " & .自費_優先順位 & " FK_事業所=" & .FK_サービス提供事業所番号 & " サービス種類=" & .サービス種類コード)

                    制限給付_順位別(i単位数管理.自費_優先順位 - 1).FK_事業所 = i単位数管理.FK_サービス提供事業所番号
                    制限給付_順位別(i単位数管理.自費_優先順位 - 1).サービス種類 = fc.ToInt(i単位数管理.サービス種類コード, False)
                    制限給付_順位別(i単位数管理.自費_優先順位 - 1).制限給付値 = i単位数管理._支援モード_制限給付値指定
                End If
            End With
        Next i単位数管理

        '順位別_制限給付_リストの正当性確認
        fc._Assert(Not (制限給付_順位別(0).FK_事業所 = "" AndAlso _
                        (制限給付_順位別(1).FK_事業所 <> "" OrElse 制限給付_順位別(2).FK_事業所 <> "")), _
                   "c単位数管理DB_データ:Calcサービス種類別_制限給付値() " & _
                   "事業所別制限給付順位が1番目からでない？ - 1:(なし) 2:" & 制限給付_順位別(1).FK_事業所 & " 3:" & 制限給付_順位別(2).FK_事業所)
        ' Together with the previous assertion, this requires ranks to be filled from 1 upward
        ' without gaps.
        fc._Assert(Not (制限給付_順位別(1).FK_事業所 = "" AndAlso 制限給付_順位別(2).FK_事業所 <> ""), _
                   "c単位数管理DB_データ:Calcサービス種類別_制限給付値() " & _
                   "事業所別制限給付順位が1番目からでない？ - 1:" & 制限給付_順位別(0).FK_事業所 & " 2:(なし) 3:" & 制限給付_順位別(2).FK_事業所)

        ' Sum of in-limit units over all counted rows; it is compared with the monthly maximum
        ' below.
        Dim 支給限度以内の当月分_単位数_合計 As Integer = 0
        ' Up to 7 (office, type) entries kept in descending order of in-limit units, independent
        ' of rank.
        Dim 制限給付_順位なし(6) As c単位数管理DB_データ.順位別_制限給付_データ

        ' Builds the per-row in-limit units from total rows only, skipping the addition rows and
        ' over-30-day short stays.
        For Each 別表 As c請求_基本 In i別表_リスト
            With 別表
                If 別表.Is合計行 = False Then
                    GoTo NextData
                End If

                If 別表.Is特地加算行や中山間地域行 OrElse _
                   別表.Is介護職員処遇改善加算行 Then
                    Continue For
                End If
                If 別表.Is30日超スケジュール Then
                    '30日超のショートステイは除外
                    Continue For
                End If

                ' In-limit units = type-limit in-limit units − out-of-limit units, floored at 0.
                Dim 支給限度以内の当月分_単位数 As Integer = 別表.公費含む種類支給限度基準内単位数(c公費.en公費ID.なし) - 別表.公費含む区分支給限度対象外_単位数(c公費.en公費ID.なし)

                '特地加算分の「支給限度の対象外」を除く
                If 支給限度以内の当月分_単位数 < 0 Then
                    支給限度以内の当月分_単位数 = 0
                End If

                ' A ranked slot takes the units of its matching row; a later matching row
                ' overwrites rather than adds.
                For ii = 0 To 制限給付_順位別.Length - 1
                    If 制限給付_順位別(ii).FK_事業所 = 別表.FK_事業所 AndAlso 制限給付_順位別(ii).サービス種類 = fc.ToInt(別表.サービス種類, False) Then
                        制限給付_順位別(ii).単位数 = 支給限度以内の当月分_単位数
                    End If
                Next ii

                Dim bMatch As Boolean = False
                支給限度以内の当月分_単位数_合計 += 支給限度以内の当月分_単位数

                'ソート
                For ii = 0 To 制限給付_順位なし.Length - 1
                    ' Insertion sort step: at the first occupied slot with fewer units, the tail
                    ' is shifted down one place (the entry in slot 6 is dropped) and the row goes
                    ' in. Example: [500,300] with 400 becomes [500,400,300].
                    Dim 順位なしリストの単位数データ As c単位数管理DB_データ.順位別_制限給付_データ
                    順位なしリストの単位数データ = 制限給付_順位なし(ii)

                    ' An empty office marks the end of the used part of the list, so the row is
                    ' appended there.
                    If 順位なしリストの単位数データ.FK_事業所 = "" Then
                        Exit For
                    Else
                        If 順位なしリストの単位数データ.単位数 < 支給限度以内の当月分_単位数 Then
                            '順位なしリストの後ろから入れ替える
                            If ii = 5 Then
                                制限給付_順位なし(6) = 制限給付_順位なし(5)

                            ElseIf ii = 4 Then
                                制限給付_順位なし(6) = 制限給付_順位なし(5)
                                制限給付_順位なし(5) = 制限給付_順位なし(4)

                            ElseIf ii = 3 Then
                                制限給付_順位なし(6) = 制限給付_順位なし(5)
                                制限給付_順位なし(5) = 制限給付_順位なし(4)
                                制限給付_順位なし(4) = 制限給付_順位なし(3)

                            ElseIf ii = 2 Then
                                制限給付_順位なし(6) = 制限給付_順位なし(5)
                                制限給付_順位なし(5) = 制限給付_順位なし(4)
                                制限給付_順位なし(4) = 制限給付_順位なし(3)
                                制限給付_順位なし(3) = 制限給付_順位なし(2)

                            ElseIf ii = 1 Then
                                制限給付_順位なし(6) = 制限給付_順位なし(5)
                                制限給付_順位なし(5) = 制限給付_順位なし(4)
                                制限給付_順位なし(4) = 制限給付_順位なし(3)
                                制限給付_順位なし(3) = 制限給付_順位なし(2)
                                制限給付_順位なし(2) = 制限給付_順位なし(1)

                            ElseIf ii = 0 Then
                                制限給付_順位なし(6) = 制限給付_順位なし(5)
                                制限給付_順位なし(5) = 制限給付_順位なし(4)
                                制限給付_順位なし(4) = 制限給付_順位なし(3)
                                制限給付_順位なし(3) = 制限給付_順位なし(2)
                                制限給付_順位なし(2) = 制限給付_順位なし(1)
                                制限給付_順位なし(1) = 制限給付_順位なし(0)
                            End If

                            制限給付_順位なし(ii).FK_事業所 = 別表.FK_事業所
                            制限給付_順位なし(ii).サービス種類 = fc.ToInt(別表.サービス種類, False)
                            制限給付_順位なし(ii).単位数 = 支給限度以内の当月分_単位数
                            bMatch = True
                            Exit For
                        End If
                    End If
                Next ii

                ' If the loop ran to the end without a match or an empty slot, `ii` equals 7 and
                ' the row is dropped because the list is full.
                If bMatch = False And ii <= 制限給付_順位なし.Length - 1 Then
                    制限給付_順位なし(ii).FK_事業所 = 別表.FK_事業所
                    制限給付_順位なし(ii).サービス種類 = fc.ToInt(別表.サービス種類, False)
                    制限給付_順位なし(ii).単位数 = 支給限度以内の当月分_単位数
                End If
NextData:
            End With
        Next 別表

        '順位別制限データに自費優先で指定されていない事業所があれば
        '順位なしのリストからデータを順次あげる
        '---------------------------------------------------------------------------------------------
        Dim 制限給付_All(6) As c単位数管理DB_データ.順位別_制限給付_データ

        ' Merges the lists into `制限給付_All`: ranked entries first in rank order, then unranked
        ' entries by descending units, skipping any already present, up to 7 entries.
        Dim 順位別制限給付データ指定の最後尾Index As Integer = -1

        For Each 順位別制限給付データ As c単位数管理DB_データ.順位別_制限給付_データ In 制限給付_順位別
            If 順位別制限給付データ.FK_事業所 <> "" Then
                順位別制限給付データ指定の最後尾Index += 1
                制限給付_All(順位別制限給付データ指定の最後尾Index) = 順位別制限給付データ
            End If
        Next

        For Each 順位別制限給付データ As c単位数管理DB_データ.順位別_制限給付_データ In 制限給付_順位なし
            Dim 設定済み As Boolean = False

            For ii = 0 To 順位別制限給付データ指定の最後尾Index
                If 制限給付_All(ii).FK_事業所 = 順位別制限給付データ.FK_事業所 AndAlso 制限給付_All(ii).サービス種類 = 順位別制限給付データ.サービス種類 Then
                    設定済み = True
                End If
            Next

            If 設定済み = False Then
                順位別制限給付データ指定の最後尾Index += 1
                制限給付_All(順位別制限給付データ指定の最後尾Index) = 順位別制限給付データ

                ' Stops once all 7 slots are used.
                If 順位別制限給付データ指定の最後尾Index = (制限給付_All.Length - 1) Then
                    Exit For
                End If
            End If
        Next 順位別制限給付データ

        '---------------------------------------------------------------------------------------------
        '支給限度以内の単位数の合計が最高区分支給限度額を超える場合、超えた単位数を
        '   「優先する順に」自費分振分け単位数として計算していく。
        If 支給限度以内の当月分_単位数_合計 <= i月内_最高区分支給限度額 Then
            '最高区分支給限度額以内の場合
            Exit Sub
        End If
        支給限度以内の当月分_単位数_合計 -= i月内_最高区分支給限度額

        ' Hands out the excess (sum minus monthly maximum) across `制限給付_All` in order until none
        ' remains. With no given limit, a record gives up all its units if needed. Example: excess
        ' 2000, first entry 1500 units: its limit becomes 0, self-pay 1500, and 500 remain; the
        ' next entry with 3000 units gets limit 2500 and self-pay 500.
        For Each 制限給付の順位別データ As c単位数管理DB_データ.順位別_制限給付_データ In 制限給付_All
            If 制限給付の順位別データ.FK_事業所 <> "" Then
                Dim i単位数管理DB_データ As c単位数管理DB_データ
                i単位数管理DB_データ = Find(io単位数管理DB_リスト, 制限給付の順位別データ.FK_事業所, 制限給付の順位別データ.サービス種類)

                If i単位数管理DB_データ Is Nothing Then
                    GoTo NextCheck
                End If
                With i単位数管理DB_データ
                    ' No limit was specified for this slot, so the record's whole unit count can
                    ' go to self-pay.
                    If mAdo.isNullInt(制限給付の順位別データ.制限給付値) = True Then
                        If 制限給付の順位別データ.単位数 >= 支給限度以内の当月分_単位数_合計 Then
                            .制限給付値 = 制限給付の順位別データ.単位数 - 支給限度以内の当月分_単位数_合計
                            .自費分振分け単位数 = 支給限度以内の当月分_単位数_合計
                            支給限度以内の当月分_単位数_合計 = 0
                            GoTo NextCheck
                        Else
                            .制限給付値 = 0
                            .自費分振分け単位数 = 制限給付の順位別データ.単位数
                            支給限度以内の当月分_単位数_合計 -= 制限給付の順位別データ.単位数
                        End If
                    Else
                        ' A given limit is first capped at the record's units; only the units
                        ' above that limit can be moved. Example: 3000 units with limit 1000 can
                        ' give up to 2000.
                        If 制限給付の順位別データ.単位数 < 制限給付の順位別データ.制限給付値 Then   '(単位数が制限給付単位数を下回ったらその単位数のMAX値)
                            制限給付の順位別データ.制限給付値 = 制限給付の順位別データ.単位数
                            .制限給付値 = 制限給付の順位別データ.制限給付値
                        End If
                        Dim 一行の単位数 As Integer = Math.Max(0, 制限給付の順位別データ.単位数 - 制限給付の順位別データ.制限給付値)

                        If 一行の単位数 >= 支給限度以内の当月分_単位数_合計 Then
                            .制限給付値 = 制限給付の順位別データ.単位数 - 支給限度以内の当月分_単位数_合計
                            .自費分振分け単位数 = 支給限度以内の当月分_単位数_合計
                            支給限度以内の当月分_単位数_合計 = 0
                            GoTo NextCheck
                        Else
                            .制限給付値 = 制限給付の順位別データ.制限給付値
                            .自費分振分け単位数 = 一行の単位数
                            支給限度以内の当月分_単位数_合計 -= 一行の単位数
                        End If
                    End If
                End With
            End If
NextCheck:
            ' Stops as soon as the excess is fully allocated; records later in the order keep
            ' their values.
            If 支給限度以内の当月分_単位数_合計 = 0 Then
                Exit Sub
            End If
        Next 制限給付の順位別データ

    End Sub


    ''' <summary>
    ''' Compares each field's `ToString` text and returns True at the first difference. One side
    ''' Nothing and the other not also counts as a change; both Nothing counts as equal.
    ''' </summary>
    Public Function IsUpdate(ByRef i比較データ As c単位数管理DB_データ) As Boolean
        Dim clsType As System.Type = Me.GetType
        Dim field As FieldInfo
        If UBound(mPublicFieldList) < 0 Then
            mPublicFieldList = mClassPool.GetClassPool(clsType)
        End If

        For Each field In mPublicFieldList
            With field
                If .GetValue(Me) Is Nothing AndAlso _
                   .GetValue(i比較データ) Is Nothing Then
                    '["Nothing = Nothing"は True]
                ElseIf .GetValue(Me) Is Nothing Then
                    Return True
                ElseIf .GetValue(i比較データ) Is Nothing Then
                    Return True
                ElseIf .GetValue(Me).ToString <> .GetValue(i比較データ).ToString Then
                    Return True
                End If
            End With
        Next

        Return False
    End Function

    ''' <summary>
    ''' Before writing, `PK_単位数管理` is set to the recipient's name from the cache, and `サービス種類コード` is
    ''' replaced by the numbered service-type name with ":" changed to ".". Both changes stay on
    ''' this instance after the save. Only String, Int32 and DateTime fields are written, under
    ''' their converted column names.
    ''' </summary>
    Public Sub SaveData_Ado(ByVal adoObj As cAdo)
        fc._Assert(Me.FK_利用者 <> "", "FK_利用者が未設定")
        fc._Assert(Me.FK_メイン <> "", "FK_メインが未設定")

        Dim rec As cCashRiyosya
        rec = mCashManager.Get利用者情報(Me.FK_利用者)
        Me.PK_単位数管理 = rec.simei

        Me.サービス種類コード = Replace(c請求_基本.Getサービス種類名称(fc.ToInt(Me.サービス種類コード, False), en.Getサービス種類名称_オプション.番号つき), ":", ".")

        Dim clsType As System.Type = Me.GetType
        Dim field As FieldInfo
        If UBound(mPublicFieldList) < 0 Then
            mPublicFieldList = mClassPool.GetClassPool(clsType)
        End If

        For Each field In mPublicFieldList
            With field
                Dim fieldName As String
                fieldName = cデータ_基本.Convertフィールド名(en.フィールド名_変換モード.VB文字から特殊文字へ変換, .Name)
                If .FieldType.Name = "String" Then
                    adoObj.SetString(fieldName, CStr(.GetValue(Me)))
                ElseIf .FieldType.Name = "Int32" Then
                    adoObj.SetInt(fieldName, CInt(.GetValue(Me)))
                ElseIf .FieldType.Name = "DateTime" Then
                    adoObj.SetDate(fieldName, CDate(.GetValue(Me)))
                End If
            End With
        Next
    End Sub

    ''' <summary>
    ''' One (office, service type) entry used while ranking and allocating: its in-limit units and
    ''' its benefit limit, where `Integer.MinValue` means none given. As a structure it is copied on
    ''' assignment and in For Each, so changes to a loop variable do not reach the array.
    ''' </summary>
    Public Structure 順位別_制限給付_データ
        Dim FK_事業所 As String
        Dim サービス種類 As Integer
        Dim 単位数 As Integer
        Dim 制限給付値 As Integer
    End Structure


End Class
