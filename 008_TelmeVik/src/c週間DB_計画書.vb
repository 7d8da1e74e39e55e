''' <summary>
''' Holds one weekly plan schedule entry whose public fields map to database columns, plus routines
''' that compare, copy, merge and create such entries. LoadData_Ado, SaveData_Ado and Clone all walk
''' one shared field list that is filled on first use, converting each field name to its column
''' name. Loading pins start and end onto 2099-01-01, so later comparisons rest on time of day
''' alone. Equals_スケジュール一致 decides sameness, and 計画書DBリストのマージ uses it to choose which existing and
''' newly edited entries survive a weekday change. The last routine builds entries from plan week
''' data, filtered by prevention status.
''' </summary>
Public Class c週間DB_計画書

    Public 更新キー As String
    '-----------------------------------
    Public PK_計画_居宅週間 As String
    Public FK_計画_基準 As Integer
    Public FK_利用者 As String
    Public サービス開始日時 As Date
    Public サービス終了日時 As Date
    Public 対象_曜日 As String     '対象_曜日
    Public 対象_サービス種類 As String '種類
    Public 対象_11_介護内容区分 As String '種類11-1
    Public 対象_サービス事業所名 As String
    Public 対象_7X_小規模多機能_サービス種別 As String
    'DB フィールドはここまで

    '-----------------------------------
    '以下DBには存在しない
    Private mIs新規スケジュール As Boolean
    Public Property Is新規スケジュール() As Boolean
        Get
            Return mIs新規スケジュール
        End Get
        Set(ByVal value As Boolean)
            mIs新規スケジュール = value
        End Set
    End Property
    Private mIsSelected As Boolean = False
    Public Property Is選択中() As Boolean
        Get
            Return mIsSelected
        End Get
        Set(ByVal value As Boolean)
            mIsSelected = value
        End Set
    End Property
    ''' <summary>
    ''' True for service type 11 whose 介護内容区分 starts with "2". For these entries, set開始終了日時 copies
    ''' the start into the end, and Equals_スケジュール一致 skips the end time.
    ''' </summary>
    Public ReadOnly Property Is通院乗降() As Boolean
        Get
            Dim bRet As Boolean = False
            If 11 = fc.ToInt(対象_サービス種類, False) And "2" = Mid(対象_11_介護内容区分, 1, 1) Then
                bRet = True
            End If
            Return bRet
        End Get
    End Property

    '-----------------------------------------------------------
    Shared mPublicFieldList() As Reflection.FieldInfo = {}
    ''' <summary>
    ''' Only String, Int32 and DateTime fields are read; fields of other types keep their current
    ''' values. Times are normalised afterwards, so callers see dates on 2099-01-01 or 2099-01-02.
    ''' </summary>
    Public Sub LoadData_Ado(ByVal adoObj As cAdo)
        Dim myClassType As Type = Me.GetType()
        If UBound(mPublicFieldList) < 0 Then
            mPublicFieldList = mClassPool.GetClassPool(myClassType)
        End If

        For Each FieldInfoObj As Reflection.FieldInfo In mPublicFieldList
            With FieldInfoObj
                Dim DbKoumokuName As String = cデータ_基本.Convertフィールド名(en.フィールド名_変換モード.VB文字から特殊文字へ変換, .Name)
                If .FieldType.Name = "String" Then
                    .SetValue(Me, adoObj.GetString(DbKoumokuName))
                ElseIf .FieldType.Name = "Int32" Then
                    .SetValue(Me, adoObj.GetInt(DbKoumokuName))
                ElseIf .FieldType.Name = "DateTime" Then
                    .SetValue(Me, adoObj.GetDate(DbKoumokuName))
                End If
            End With
        Next
        Call set開始終了日時()
    End Sub
    ''' <summary>
    ''' Keeps only the time of day on 2099-01-01, and an end before the start rolls to the next day.
    ''' For example, 22:00 to 06:00 becomes 2099-01-01 22:00 to 2099-01-02 06:00.
    ''' </summary>
    Private Sub set開始終了日時()
        Dim time As String = fc.d日付関係.時間HM(サービス開始日時, False)
        サービス開始日時 = CType("2099-01-01 " & time, Date)

        If 11 = fc.ToInt(対象_サービス種類, False) AndAlso "2" = Mid(対象_11_介護内容区分, 1, 1) Then
            サービス終了日時 = サービス開始日時
        Else
            time = fc.d日付関係.時間HM(サービス終了日時, False)
            サービス終了日時 = CType("2099-01-01 " & time, Date)

            If サービス開始日時 > サービス終了日時 Then
                サービス終了日時 = CType(fc.d日付関係.西暦YMD(DateSerial(fc.d日付関係.西暦Y_Int(CType("2099-01-01", Date)), _
                                                    fc.d日付関係.西暦M_Int(CType("2099-01-01", Date)), _
                                        fc.d日付関係.日付D_Int(CType("2099-01-01", Date)) + 1)) & " " & time, Date)

            End If
        End If
    End Sub
    '-----------------------------------------------------------
    Public Sub SaveData_Ado(ByVal adoObj As cAdo)
        ' Debug.Assert checks these keys only in debug builds; release builds save whatever is
        ' set.
        Debug.Assert("" <> FK_利用者, "FK_利用者が未設定")
        Debug.Assert(0 < FK_計画_基準, "FK_計画_基準が未設定")
        Dim c利用者 As cCashRiyosya = mCashManager.Get利用者情報(FK_利用者)
        ' The key joins the user's simei, the plan base key and the first six characters of 更新キー,
        ' giving a form like "<simei>_15_3f2a9c".
        PK_計画_居宅週間 = c利用者.simei & "_" & FK_計画_基準 & "_" & Mid(更新キー, 1, 6)
        ' Outside the 居宅サービス計画 tab, the type field itself is rewritten to its numbered name, with
        ' ":" replaced by ".", except for type 99, which keeps its non-insurance service name.
        If Run.MajorNo <> en.タブボタン_番号.居宅サービス計画 AndAlso 99 <> fc.ToInt(対象_サービス種類, False) Then
            対象_サービス種類 = Replace(c請求_基本.Getサービス種類名称(fc.ToInt(対象_サービス種類, False), en.Getサービス種類名称_オプション.番号つき), ":", ".")
        End If

        Dim myClassType As Type = Me.GetType()
        If UBound(mPublicFieldList) < 0 Then
            mPublicFieldList = mClassPool.GetClassPool(myClassType)
        End If

        For Each FieldInfoObj As Reflection.FieldInfo In mPublicFieldList
            With FieldInfoObj
                Dim DbKoumokuName As String = cデータ_基本.Convertフィールド名(en.フィールド名_変換モード.VB文字から特殊文字へ変換, .Name)
                If .FieldType.Name = "String" Then
                    adoObj.SetString(DbKoumokuName, CType(.GetValue(Me), String))
                ElseIf .FieldType.Name = "Int32" Then
                    adoObj.SetInt(DbKoumokuName, CType(.GetValue(Me), Integer))
                ElseIf .FieldType.Name = "DateTime" Then
                    adoObj.SetDate(DbKoumokuName, CType(.GetValue(Me), Date))
                End If
            End With
        Next
    End Sub

    ''' <summary>
    ''' Copies every listed field, PK included, then gives the copy a fresh GUID as 更新キー and marks
    ''' it new, so it never shares the source's update key.
    ''' </summary>
    Sub Clone(ByRef fromスケジュール As c週間DB_計画書)
        Dim myClassType As Type = Me.GetType()
        If UBound(mPublicFieldList) < 0 Then
            mPublicFieldList = mClassPool.GetClassPool(myClassType)
        End If
        For Each FieldInfoObj As Reflection.FieldInfo In mPublicFieldList
            With FieldInfoObj
                .SetValue(Me, .GetValue(fromスケジュール))
            End With
        Next
        With Me
            .更新キー = System.Guid.NewGuid.ToString
            .Is新規スケジュール = True
        End With
    End Sub

    ''' <summary>
    ''' Entries match only when the numeric service type and start time agree and each applicable
    ''' check passes. The checks are: end time unless the target is 通院乗降; weekday unless is曜日は無視する
    ''' is set; 介護内容区分 when this entry's type is 11; the whole type text when it is 99, which
    ''' carries the non-insurance name; and the 小規模多機能 kind when that edition is authenticated.
    ''' Times compare through 時間HM, so dates are ignored.
    ''' </summary>
    Function Equals_スケジュール一致(ByVal targetData As c週間DB_計画書, Optional is曜日は無視する As Boolean = False) As Boolean
        With targetData
            Dim is同じデータ As Boolean = True
            If .Is通院乗降 = False Then
                If fc.d日付関係.時間HM(サービス終了日時, False) <> fc.d日付関係.時間HM(.サービス終了日時, False) Then
                    is同じデータ = False
                End If
            End If
            If is曜日は無視する = False Then
                If 対象_曜日 <> .対象_曜日 Then
                    is同じデータ = False
                End If
            End If
            If 11 = fc.ToInt(対象_サービス種類, False) Then
                If 対象_11_介護内容区分 <> .対象_11_介護内容区分 Then is同じデータ = False
            End If
            If 99 = fc.ToInt(対象_サービス種類, False) Then
                If 対象_サービス種類 <> .対象_サービス種類 Then is同じデータ = False
            End If

            If True = fc.Is小規模多機能版_認証済み Then
                If 対象_7X_小規模多機能_サービス種別 <> .対象_7X_小規模多機能_サービス種別 Then is同じデータ = False
            End If


            If is同じデータ = True Then
                If fc.ToInt(対象_サービス種類, False) = fc.ToInt(.対象_サービス種類, False) Then
                    If fc.d日付関係.時間HM(サービス開始日時, False) = fc.d日付関係.時間HM(.サービス開始日時, False) Then Return True
                End If
            End If
        End With
        Return False

    End Function

    ''' <summary>
    ''' Reconciles the stored entries in iOrg週間DBリスト with freshly edited ones in iNew週間DBリスト after
    ''' the reference entry's weekdays change. Both lists are changed in place, and entries left in
    ''' the new list end up appended to the original list with the reference's user and plan keys.
    ''' </summary>
    Public Shared Sub 計画書DBリストのマージ(ByVal i変更前の参考データ As c週間DB_計画書, _
                                                      ByVal i変更後の曜日リスト As List(Of String), _
                                                      ByRef iOrg週間DBリスト As List(Of c週間DB_計画書), _
                                                      ByRef iNew週間DBリスト As List(Of c週間DB_計画書))

        Dim del_org週間DBリスト As New List(Of c週間DB_計画書)
        Dim del_New週間DBリスト As New List(Of c週間DB_計画書)
        For Each レコード1 As c週間DB_計画書 In iOrg週間DBリスト
            Dim 一致データ存在する As Boolean = False

            Dim src1 As New c週間DB_計画書
            src1.Clone(i変更前の参考データ)
            ' An original entry is still wanted if it matches the reference on any new weekday.
            ' One-character names are widened first, so "月" is compared as "月曜日".
            For Each 曜日名 In i変更後の曜日リスト
                If 曜日名.Length = 1 Then 曜日名 &= "曜日"
                src1.対象_曜日 = 曜日名
                If レコード1.Equals_スケジュール一致(src1) Then
                    一致データ存在する = True
                    Exit For
                End If
            Next
            If 一致データ存在する Then
                ' Only the first new entry on the same weekday is examined. An identical one with
                ' the same office is dropped from the new list, while a differing one, or one with
                ' another office, replaces the original. With no new entry on that weekday, the
                ' original stays.
                For Each レコード2 As c週間DB_計画書 In iNew週間DBリスト
                    If レコード2.対象_曜日 = レコード1.対象_曜日 Then
                        If レコード1.Equals_スケジュール一致(レコード2) Then
                            If レコード1.対象_サービス事業所名 = レコード2.対象_サービス事業所名 Then
                                del_New週間DBリスト.Add(レコード2)
                            Else
                                del_org週間DBリスト.Add(レコード1) '事業所が変わってる為、置き換え
                            End If
                        Else
                            del_org週間DBリスト.Add(レコード1)
                        End If
                        Exit For
                    End If
                Next
            Else
                ' An unwanted original is removed only when it carries the reference entry's 更新キー;
                ' other unmatched originals are kept.
                If (i変更前の参考データ.更新キー = レコード1.更新キー) Then del_org週間DBリスト.Add(レコード1)   '曜日で追加された新規データか
            End If
        Next
        ' Removal waits until here because a List cannot change while it is being enumerated.
        For Each del_Data In del_org週間DBリスト
            iOrg週間DBリスト.Remove(del_Data)
        Next
        For Each del_Data In del_New週間DBリスト
            iNew週間DBリスト.Remove(del_Data)
        Next
        For Each レコード2 As c週間DB_計画書 In iNew週間DBリスト
            With レコード2
                .FK_利用者 = i変更前の参考データ.FK_利用者
                .FK_計画_基準 = i変更前の参考データ.FK_計画_基準
            End With
            iOrg週間DBリスト.Add(レコード2)

        Next

    End Sub

    '---------------------------------------------------------------------------------
    Shared Sub プラン週間から計画書スケジュールを作成(ByVal iFK_計画_基準 As Integer, _
                                                     ByVal is予防 As Boolean, _
                                                     ByVal プラン週間リスト As List(Of c週間DB_データ), _
                                                     ByRef 計画書週間リスト As List(Of c週間DB_計画書))
        計画書週間リスト = New List(Of c週間DB_計画書)
        ' Replaces 計画書週間リスト with a new list and keeps a plan entry only when its type's prevention
        ' status equals is予防. The PK copied below is rebuilt by SaveData_Ado on save.
        For Each プラン週間 As c週間DB_データ In プラン週間リスト
            Dim bIs計画書 As Boolean = False
            If is予防 AndAlso c請求_基本.Is予防サービス種類(fc.ToInt(プラン週間.対象_サービス種類, False)) Then
                bIs計画書 = True
            ElseIf is予防 = False AndAlso Not c請求_基本.Is予防サービス種類(fc.ToInt(プラン週間.対象_サービス種類, False)) Then
                bIs計画書 = True
            End If

            If bIs計画書 Then
                Dim 計画書週間 As New c週間DB_計画書
                With 計画書週間
                    .更新キー = System.Guid.NewGuid.ToString
                    .PK_計画_居宅週間 = プラン週間.PK_プラン_居宅週間
                    .FK_計画_基準 = iFK_計画_基準
                    .FK_利用者 = プラン週間.FK_利用者
                    .サービス開始日時 = プラン週間.サービス開始日時
                    .サービス終了日時 = プラン週間.サービス終了日時
                    .対象_サービス種類 = プラン週間.対象_サービス種類
                    .対象_曜日 = プラン週間.対象_曜日
                    .対象_11_介護内容区分 = プラン週間.対象_11_介護内容区分
                    Dim c事業者 As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(プラン週間.FK_サービス事業所)
                    ' The office name is that office's individual name for this service type. Type
                    ' 99 instead gets "99." plus the non-insurance service name and an empty
                    ' office name; that text is what Equals_スケジュール一致 compares for type 99.
                    .対象_サービス事業所名 = c事業者.GetKobetuMeisyo(fc.ToInt(.対象_サービス種類, False))
                    If True = fc.Is小規模多機能版_認証済み Then
                        .対象_7X_小規模多機能_サービス種別 = プラン週間.対象_7X_小規模多機能_サービス種別
                    End If

                    If 99 = fc.ToInt(.対象_サービス種類, False) Then
                        .対象_サービス種類 = "99." & プラン週間.保険外サービス名称
                        .対象_サービス事業所名 = ""
                    End If

                End With
                計画書週間リスト.Add(計画書週間)
            End If
        Next
    End Sub

End Class
