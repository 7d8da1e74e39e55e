' Holds one weekly medical home-nursing schedule row of the table named by _TBL名 and moves it
' between the database, the generic weekly schedule c週間DB_データ and the monthly record c医療_月間DB_データ.
' Loading, saving, cloning, change detection and cross-class copying all go through the reflected
' public fields in MyPublicFieldList, copied by matching field name. The Is新規スケジュール and Is既存スケジュール
' flags are properties, not fields, so they are carried over by hand. WriteDB_介護スケジュールリストから保存
' compares an edited list with the rows stored under one FK_メイン, then inserts, updates or deletes
' rows and logs the changes into 処理ログ.
Imports System.Reflection

Public Class c医療_週間DB_データ

    Public Shared ReadOnly Property _TBL名 As String
        Get
            Return "T_予定管理_医療_週間"
        End Get
    End Property

    Public 更新キー As String
    Public FK_メイン As String
    Public FK_利用者 As String
    Public 氏名 As String

    ''' <summary>毎週おなじことやるので、必要</summary>
    Public 曜日 As String

    Public サービス開始日時 As DateTime
    Public サービス終了日時 As DateTime
    Public 療養費区分 As String
    Public 資格者区分 As String

    '【PLazaサービスコードの要素】
    Public 対象_サービス種類 As String
    Public 対象_サービスコード As String
    Public 対象_サービスコード名称 As String ' ガイドライン

    '「福祉」「医療」加算=========================================================
    Public 難病複数回訪問加算 As Boolean
    Public 延長時間加算 As String
    Public 緊急訪問看護加算 As Boolean
    Public 長時間訪問看護加算 As Boolean
    Public 乳幼児加算 As Boolean
    Public 幼児加算 As Boolean
    Public 複数名訪問看護加算 As String
    Public 退院時共同指導加算 As String
    Public 退院支援指導加算 As Boolean
    Public 在宅患者緊急時カンファレンス加算 As Boolean
    ''' <summary>1:加算なし　2:加算Ⅰ 3:加算Ⅱ(末期以外)4:加算Ⅱ(末期)</summary>
    Public 体制加算_２４時間 As String
    ''' <summary> 0:特に無し 1：加算Ⅰ 2:加算Ⅱ </summary>
    Public 特別管理加算 As String
    Public 在宅患者連携指導加算 As Boolean
    Public 夜間早朝加算 As Boolean
    Public 深夜加算 As Boolean

    Public 特別管理指導加算 As Boolean
    Public 精神科重症患者早期集中支援管理連携加算 As Boolean


    Public 処理ログ As String

    Public ReadOnly Property _aDebug() As String
        Get
            ' The user name comes from the cache; a null start or end date shows as "(不明)" instead
            ' of a time.
            Dim c利用者 = mCashManager.Get利用者情報(Me.FK_利用者)
            Return _
              c利用者.simei + _
              " (" + Me.曜日 + ")" + _
              " 時間：" + CStr(IIf(mAdo.isNullDate(サービス開始日時), "(不明)", fc.d日付関係.時間HM(サービス開始日時, False))) + _
              " ～ " + CStr(IIf(mAdo.isNullDate(サービス終了日時), "(不明)", fc.d日付関係.時間HM(サービス終了日時, False))) + _
              " "
        End Get
    End Property

    Public ReadOnly Property _Minute提供時間 As Integer
        Get
            ' Whole minutes between start and end, e.g. 10:00 to 11:30 gives 90; an end on the
            ' following day, as built in Makeスケジュールから週間リスト作成, still gives a positive value.
            Return CInt(Me.サービス終了日時.Subtract(Me.サービス開始日時).TotalMinutes)
        End Get
    End Property


    Private Shared mPublicFieldList As FieldInfo() = {}
    Public Shared ReadOnly Property MyPublicFieldList() As FieldInfo()
        Get
            ' The array starts empty, so UBound is -1 and the first access fills it once by
            ' reflection; GetFields returns public fields only, so the auto-property flags and
            ' _療養費区分 are not in the list.
            If UBound(mPublicFieldList) < 0 Then
                mPublicFieldList = New c医療_週間DB_データ().GetType().GetFields()
            End If
            Return mPublicFieldList
        End Get
    End Property
    Public Sub Clone(ByVal iOrgデータ As c医療_週間DB_データ)
        For Each c As FieldInfo In MyPublicFieldList
            ' Copies every public field, including 更新キー and 処理ログ, from the source onto this
            ' instance.
            c.SetValue(Me, c.GetValue(iOrgデータ))
        Next
        ' The two flags are properties and so are missing from the field list; they need explicit
        ' copies.
        Me.Is新規スケジュール = iOrgデータ.Is新規スケジュール
        Me.Is既存スケジュール = iOrgデータ.Is既存スケジュール
    End Sub

    Public Function Create週間スケジュールから月間スケジュール() As c医療_月間DB_データ
        ' The two locals take crossed values and are assigned crossed again below, so the monthly
        ' record ends up with the same new/existing flags as this one.
        Dim i既存スケジュール As Boolean = Me.Is新規スケジュール
        Dim i新規スケジュール As Boolean = Me.Is既存スケジュール
        Dim c介護_月間DBデータ As New c医療_月間DB_データ

        For Each c週間DB_データField As FieldInfo In MyPublicFieldList
            For Each c月間DB_データField As FieldInfo In c医療_月間DB_データ.MyPublicFieldList
                ' Only fields that share a name in both classes are copied; fields found in just
                ' one class keep their defaults.
                If c週間DB_データField.Name = c月間DB_データField.Name Then
                    c月間DB_データField.SetValue(c介護_月間DBデータ, c週間DB_データField.GetValue(Me))
                    Exit For
                End If
            Next
        Next

        ' 改めて必要な情報を入れる
        c介護_月間DBデータ.更新キー = Me.更新キー
        c介護_月間DBデータ.Is新規スケジュール = i既存スケジュール
        c介護_月間DBデータ.Is既存スケジュール = i新規スケジュール

        Return c介護_月間DBデータ
    End Function
#Region "DBデータ操作"
    ''' <summary>
    ''' スケジュールを更新するためのフラグ各種
    ''' </summary>
    Public Sub New()
        ' A fresh instance counts as a new schedule until LoadData_Ado marks it as existing.
        Me.Is新規スケジュール = True
    End Sub
    Public Property _療養費区分 As c医療_月間DB_データ.en療養費区分
        Get
            ' The fee class is stored as a string in 療養費区分 and converted to and from the enum by
            ' Lib医療訪問看護.
            Return Lib医療訪問看護.get療養費区分ForDBデータ(療養費区分)
        End Get
        Set(value As c医療_月間DB_データ.en療養費区分)
            療養費区分 = Lib医療訪問看護.set療養費区分ForDBデータ(value)
        End Set
    End Property
    Public Sub ログ設定(ByVal iログ_リスト As List(Of String))
        ' A null or empty list leaves the log unchanged; otherwise the entries are joined with
        ' "/", so {"a","b"} is logged as "a/b".
        If iログ_リスト Is Nothing OrElse 0 = iログ_リスト.Count Then
            Exit Sub
        Else
            Dim S As String = ""
            For Each s1 In iログ_リスト
                If "" <> S Then S += "/"
                S += s1
            Next
            ログ設定(S)
        End If
    End Sub
    Public Sub ログ設定(ByVal iログデータ As String)
        ' Each entry is prefixed with the current date and time, the login user and the computer
        ' name, ending with ">".
        Dim sNow As String = fc.d日付関係.西暦YMD(fc.d日付関係.当日) & " " & fc.d日付関係.時間HMS(fc.d日付関係.当日, False)
        sNow &= "." & PropRes.LoginUser & "." & fc.nネットワーク関係.コンピュータ名() & ">"
        sNow &= iログデータ
        ' Entries are separated by the ESC character and only the last 200 characters are kept, so
        ' 190 existing characters plus 1 separator plus a 30-character entry drop the oldest 21
        ' characters.
        Me.処理ログ = Right(Me.処理ログ & ChrW(27) & sNow, 200)
    End Sub

    Public Property Is既存スケジュール As Boolean
    Public Property Is新規スケジュール As Boolean


    Public Function LoadData_Ado(ByVal adoObj As cAdo) As Boolean
        adoObj.Load_1レコード(Me, MyPublicFieldList)
        ' Anything read from the table counts as existing, which keeps WriteDB from treating it as
        ' an insert.
        Me.Is既存スケジュール = True
        Me.Is新規スケジュール = False
        Return True
    End Function

    Public Sub s_再Setサービス事業所体制加算(ByVal i対象年月YYYYMM_Int As Integer)
        Dim c = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.認証適用後のサービス種類別自社FK_事業所List(13))
        ' If no office is found for service type 13, no addition is touched.
        If "" = c.PK_サービス事業者 Then Exit Sub

        '-------------------------------------------------------------------
        '  24時間対応体制加算
        If 1 >= fc.ToInt(c.詳細_訪問看護_医療_24時間_対応連絡_体制加算, False) Then Me.体制加算_２４時間 = ""
        '  特別管理加算
        If 1 >= fc.ToInt(c.詳細_訪問看護_医療_特別管理加算, False) Then Me.特別管理加算 = ""
        '  緊急訪問看護加算
        If 1 >= fc.ToInt(c.詳細_訪問看護_医療_緊急時訪問看護加算, False) Then Me.緊急訪問看護加算 = False
        '-------------------------------------------------------------------

        If 1 >= fc.ToInt(c.詳細_訪問看護_医療_精神科重症患者早期集中支援管理連携加算, False) Then Me.精神科重症患者早期集中支援管理連携加算 = False
    End Sub
    ''' <summary>
    ''' データの更新情報を取得する
    ''' </summary>
    ''' <param name="iOrgデータ">スケジュール更新前のデータ。新規作成の場合はnull</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function Getフィールド更新情報(ByVal iOrgデータ As c医療_週間DB_データ) As List(Of String)
        If iOrgデータ Is Nothing Then
            ' A null original means a new row, reported as the single entry "【新規作成】".
            Return New List(Of String)({"【新規作成】"})
        Else
            Dim iRet As New List(Of String)
            For Each iCheckField In MyPublicFieldList
                Dim s新 As String = ""
                Dim s旧 As String = ""
                ' Null field values compare as empty strings, and every public field is compared
                ' by its ToString text, including 処理ログ.
                If iCheckField.GetValue(Me) IsNot Nothing Then s新 = iCheckField.GetValue(Me).ToString
                If iCheckField.GetValue(iOrgデータ) IsNot Nothing Then s旧 = iCheckField.GetValue(iOrgデータ).ToString
                If s新 <> s旧 Then
                    iRet.Add(iCheckField.Name + "＝" + s旧 + "→" + s新)
                End If
            Next
            If 0 < iRet.Count Then
                Return iRet
            End If
            ' Returns Nothing rather than an empty list when nothing changed; WriteDB relies on
            ' this to skip unchanged rows.
            Return Nothing
        End If
    End Function
    ''' <summary>
    ''' DBへのデータ保存
    ''' </summary>
    ''' <param name="adoObj"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function SaveData_Ado(ByVal adoObj As cAdo) As Boolean
        Dim c = mCashManager.Get利用者情報(Me.FK_利用者)
        ' The stored name is refreshed from the user cache on every save, so it follows the user
        ' master rather than whatever was set before.
        Me.氏名 = c.simei
        adoObj.Save_1レコード(Me, MyPublicFieldList)
        Return True
    End Function
    Public Function DeleteData_Ado(ByVal adoObj As cAdo, ByVal 削除要因 As String) As Boolean
        Me.ログ設定(削除要因)
        ' The deletion reason is written into the row's 処理ログ before Delete and Update are issued
        ' on the same cursor.
        adoObj.SetString("処理ログ", Me.処理ログ)
        adoObj.Delete()
        adoObj.Update()
        Return True
    End Function


#End Region
    ''' <summary>
    ''' Builds a display-only generic schedule for service type 13, whose service code and name are
    ''' looked up from start time, fee class, qualification and duration; it keeps a link back to
    ''' the medical row and is flagged as loaded and not new.
    ''' </summary>
    Public Shared Function Make仮の介護訪問看護スケジュール(ByVal i医療_週間スケジュール As c医療_週間DB_データ) As c週間DB_データ
        Dim c花マル週間DBスケジュール As c週間DB_データ = New c週間DB_データ()
        With i医療_週間スケジュール

            c花マル週間DBスケジュール.更新キー = .更新キー
            c花マル週間DBスケジュール.FK_プラン_メイン = .FK_メイン
            c花マル週間DBスケジュール.FK_利用者 = .FK_利用者

            c花マル週間DBスケジュール.FK_サービス事業所 = mCashManager.認証適用後のサービス種類別自社FK_事業所List(13)
            c花マル週間DBスケジュール.対象_サービス種類 = c請求_基本.Getサービス種類名称(13, en.Getサービス種類名称_オプション.番号つき)

            c花マル週間DBスケジュール.対象_曜日 = .曜日
            c花マル週間DBスケジュール.サービス開始日時 = .サービス開始日時
            c花マル週間DBスケジュール.サービス終了日時 = .サービス終了日時

            Dim ServiceCodeName As String = ""
            Dim ServiceCode As String = ""
            Dim 種類名 As String = "" 'Dummy
            Ver4対応_サービスコード.Get_03_ServiceCode_医療(c花マル週間DBスケジュール.サービス開始日時, .療養費区分, .資格者区分, 1, _
                ServiceCodeName, ServiceCode, 種類名, ._Minute提供時間)
            c花マル週間DBスケジュール.対象_サービスコード = ServiceCode
            c花マル週間DBスケジュール.対象_サービスコード名称 = ServiceCodeName

            c花マル週間DBスケジュール._医療_週間DB_データ = i医療_週間スケジュール

            c花マル週間DBスケジュール.Is新規スケジュール = False
            c花マル週間DBスケジュール.IsLoad = True
        End With
        Return c花マル週間DBスケジュール
    End Function

    Public Shared Function Isスケジュール_一致(ByVal x As c医療_週間DB_データ,
                                           ByVal y As c医療_週間DB_データ) As Boolean
        ' Matches on weekday and exact start and end times only; 更新キー is ignored.
        If x.曜日 <> y.曜日 Then Return False
        If x.サービス開始日時 <> y.サービス開始日時 Then Return False
        If x.サービス終了日時 <> y.サービス終了日時 Then Return False
        Return True
    End Function

    Public Shared Sub ReadDB_介護スケジュールリストへ追加(ByVal i医療_週間スケジュール_リスト As List(Of c医療_週間DB_データ),
                                            ByVal io週間DBスケジュール_リスト As List(Of c週間DB_データ))
        For Each c医療_週間DBスケジュール In i医療_週間スケジュール_リスト
            Dim c週間DBスケジュール As c週間DB_データ = c医療_週間DB_データ.Make仮の介護訪問看護スケジュール(c医療_週間DBスケジュール)
            io週間DBスケジュール_リスト.Add(c週間DBスケジュール)
        Next
    End Sub

    Public Shared Function Makeスケジュールから週間リスト作成(ByVal i吹き出し返却月間スケジュール As c月間スケジュール13_訪問看護) As List(Of c週間DB_データ)
        Dim c週間DBデータ_リスト As List(Of c週間DB_データ) = New List(Of c週間DB_データ)()

        ' 8曜日重複チェックフラグ
        Dim iIs曜日リスト(7) As Boolean
        With i吹き出し返却月間スケジュール
            ' 医療は断片的に入ってしまっているため、曜日単位で一度見て。
            For iDay As Integer = 1 To 31
                ' A positive value in the first row of the day list means service on that day; its
                ' weekday index is marked, and weekdays repeated across the month set the same
                ' slot once.
                If .日付リスト.サービス日(0, iDay) > 0 Then
                    Dim iDate As DateTime = DateSerial(fc.d日付関係.西暦Y_Int(.サービス開始_日時), fc.d日付関係.西暦M_Int(.サービス開始_日時), iDay)
                    iIs曜日リスト(fc.d日付関係.曜日_Index(iDate, True)) = True
                End If
            Next
        End With

        ' T_予定管理書き込みデータをデータセットへ追加
        For i曜日Index As Integer = 1 To iIs曜日リスト.Length - 1
            ' Index 1 maps to "日" through the Mid call below, so index 3 becomes "火曜日"; slot 0 is
            ' never used.
            If iIs曜日リスト(i曜日Index) = False Then Continue For 'その曜日のDBデータは作らない
            Dim c週間データ As c週間DB_データ = i吹き出し返却月間スケジュール.スケジュールから週間DBデータ設定()

            With c週間データ
                Dim s開始時間 = fc.d日付関係.時間HM(i吹き出し返却月間スケジュール.サービス開始_日時, False)
                Dim s終了時間 = fc.d日付関係.時間HM(i吹き出し返却月間スケジュール.サービス終了_日時, False)
                ' Only the time of day matters, so times are pinned to the fixed date 2099-01-01.
                .サービス開始日時 = CDate("2099-01-01 " & s開始時間)
                If .Is通院乗降 Then
                    .サービス終了日時 = .サービス開始日時
                Else
                    .サービス終了日時 = CDate("2099-01-01 " & s終了時間)
                    ' The times are compared as text; a start later than the end, e.g. 22:00 to
                    ' 06:00, moves the end to 2099-01-02 06:00.
                    If s開始時間 > s終了時間 Then
                        Dim i翌日 = DateSerial(fc.d日付関係.西暦Y_Int("2099-01-01"), fc.d日付関係.西暦M_Int("2099-01-01"), 2)
                        .サービス終了日時 = CDate(fc.d日付関係.西暦YMD(i翌日) + " " + s終了時間)
                    End If
                End If
                .対象_曜日 = Mid("日月火水木金土", i曜日Index, 1) + "曜日"
                .対象_サービス種類 = i吹き出し返却月間スケジュール.サービス種類
                .FK_サービス事業所 = i吹き出し返却月間スケジュール.FK_事業所
                .対象_サービスコード = i吹き出し返却月間スケジュール.サービスコード

                ' Each weekday row gets a new GUID, and the monthly medical schedule's key is
                ' overwritten each time, so after the loop it holds the key of the last weekday
                ' row.
                .更新キー = System.Guid.NewGuid().ToString()
                ._医療_週間DB_データ = New c医療_週間DB_データ()

                ' ２．DBデータへコピー
                With i吹き出し返却月間スケジュール._医療_訪問看護スケジュール
                    ' ###　曜日での用意
                    If "" <> .更新キー Then
                    End If
                    .更新キー = c週間データ.更新キー

                    c週間データ.FK_利用者 = .FK_利用者
                    c週間データ.FK_プラン_メイン = .FK_メイン
                    .サービス開始日時 = c週間データ.サービス開始日時
                    .サービス終了日時 = c週間データ.サービス終了日時

                    With c週間データ._医療_週間DB_データ
                        .FK_利用者 = c週間データ.FK_利用者
                        .FK_メイン = c週間データ.FK_プラン_メイン
                        .曜日 = c週間データ.対象_曜日
                        ' Runs after the three assignments above, so a same-named field in the
                        ' monthly class overwrites them along with everything else it shares.
                        For Each field As FieldInfo In MyPublicFieldList
                            For Each c2 As FieldInfo In c医療_月間DB_データ.MyPublicFieldList
                                If field.Name = c2.Name Then
                                    field.SetValue(c週間データ._医療_週間DB_データ, c2.GetValue(i吹き出し返却月間スケジュール._医療_訪問看護スケジュール))
                                End If
                            Next
                        Next

                    End With
                End With
            End With
            c週間DBデータ_リスト.Add(c週間データ)
        Next

        Return c週間DBデータ_リスト
    End Function


    Private Shared Function is週間スケジュール一致(ByVal x As c医療_週間DB_データ, ByVal y As c医療_週間DB_データ) As Boolean
        ' An equal non-empty key wins first; otherwise rows with the same weekday and times match
        ' even when their keys differ.
        If "" <> x.更新キー AndAlso x.更新キー = y.更新キー Then
            Return True
        ElseIf x.曜日 = y.曜日 _
            AndAlso x.サービス開始日時 = y.サービス開始日時 _
            AndAlso x.サービス終了日時 = y.サービス終了日時 _
            Then
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' 変更、新規、削除の反映
    ''' </summary>
    ''' <param name="adoObj"></param>
    ''' <param name="iFK_メイン">削除で使用</param>
    ''' <remarks></remarks>
    Public Shared Sub WriteDB_介護スケジュールリストから保存(ByVal adoObj As cAdo, _
                                             ByVal iFK_メイン As String, _
                                             ByVal i医療データ_リスト As List(Of c医療_週間DB_データ))
        For Each c医療データ As c医療_週間DB_データ In i医療データ_リスト
            For Each c比較対象 As c医療_週間DB_データ In i医療データ_リスト
                ' The item compared with itself is skipped; a key shared by two different items
                ' stops execution only in debug builds.
                If c医療データ.Equals(c比較対象) Then
                    ' 結局同じアイテムもあるのか？ OK
                ElseIf c医療データ.更新キー = c比較対象.更新キー Then
                    ' 駄目だ
                    If fc._IsDebug Then
                        MsgBox("スケジュールの更新キーが重複！")
                        Stop
                    End If
                End If
            Next
        Next


        ' 更新、削除チェック
        Dim c新規対象 As List(Of c医療_週間DB_データ) = New List(Of c医療_週間DB_データ)()
        For Each i医療スケジュール As c医療_週間DB_データ In i医療データ_リスト
            ' Every item starts as an insert candidate and is removed once it matches a stored
            ' row.
            c新規対象.Add(i医療スケジュール)
        Next

        ' 更新と削除はリストを作っておく
        Dim c更新対象リスト As List(Of c医療_週間DB_データ) = New List(Of c医療_週間DB_データ)()
        Dim c削除対象 As List(Of c医療_週間DB_データ) = New List(Of c医療_週間DB_データ)()
        For Each adoObj2 In New SelectAll(_TBL名, _
                       String.Format("[FK_メイン] = '{0}'", Replace(iFK_メイン, "'", "''")), "", adoObj)
            Dim c2 As New c医療_週間DB_データ
            c2.LoadData_Ado(adoObj2)
            Dim Is更新対象 As Boolean = False ' Falseの場合はキー一致なのに更新対象がない場合=削除するもの
            For Each c更新対象 In i医療データ_リスト
                ' The first matching item claims the stored row; a matched item that has no
                ' differences is neither updated nor inserted.
                If is週間スケジュール一致(c更新対象, c2) Then
                    Dim c週間DB_データ配列アイテム更新情報 = c更新対象.Getフィールド更新情報(c2)
                    If c週間DB_データ配列アイテム更新情報 IsNot Nothing Then
                        c更新対象.ログ設定(c週間DB_データ配列アイテム更新情報)
                        ' Taking the stored key lets the update pass below find this row by 更新キー.
                        c更新対象.更新キー = c2.更新キー
                        c更新対象リスト.Add(c更新対象)
                    End If
                    c新規対象.Remove(c更新対象)
                    Is更新対象 = True
                    Exit For
                End If
            Next
            ' A stored row that no item matched is deleted.
            If Is更新対象 = False Then
                c削除対象.Add(c2)
            End If
        Next

        ' 新規データ
        If 0 < c新規対象.Count Then
            ' One append cursor is opened and each new item is appended and saved into it.
            For Each adoObj2 In New SelectAppend(_TBL名, adoObj)
                For Each c新規データ In c新規対象
                    adoObj2.Append()
                    c新規データ.SaveData_Ado(adoObj2)
                Next
            Next
        End If

        If 0 < c更新対象リスト.Count Then
            Dim s更新キー As New cSqlString
            For Each c更新対象_sub As c医療_週間DB_データ In c更新対象リスト
                ' The keys are collected into one condition through cSqlString, so each batch
                ' fetches all of its rows in a single select.
                s更新キー.Add(c更新対象_sub.更新キー, "'", ",", "")
            Next
            For Each adoObj2 In New SelectUpdate(_TBL名, s更新キー.Text("更新キー", False, False), adoObj)
                Dim c2 As New c医療_週間DB_データ
                c2.LoadData_Ado(adoObj2)
                For Each c更新対象 In c更新対象リスト
                    ' Re-fetched rows are matched back to their items by key before saving.
                    If c更新対象.更新キー = c2.更新キー Then
                        c更新対象.SaveData_Ado(adoObj2)
                        Exit For
                    End If
                Next
            Next
        End If

        If 0 < c削除対象.Count Then
            Dim s更新キー As New cSqlString
            For Each c更新対象_sub As c医療_週間DB_データ In c削除対象
                s更新キー.Add(c更新対象_sub.更新キー, "'", ",", "")
            Next
            For Each adoObj2 In New SelectUpdate(_TBL名, s更新キー.Text("更新キー", False, False), adoObj)
                Dim c2 As New c医療_週間DB_データ
                c2.LoadData_Ado(adoObj2)
                For Each c更新対象 In c削除対象
                    ' Delete candidates are fetched by key but confirmed by weekday and times
                    ' before each row is deleted.
                    If Isスケジュール_一致(c更新対象, c2) Then
                        c更新対象.DeleteData_Ado(adoObj2, "画面で削除")
                        Exit For
                    End If
                Next
            Next
        End If
    End Sub

    Public Shared Sub Resetフラグ_医療スケジュール(ByVal i週間DB_データ_リスト As List(Of c週間DB_データ),
                                                ByVal io医療_週間スケジュール_リスト As List(Of c医療_週間DB_データ))
        ' The output list is rebuilt from scratch; only generic rows linked to a medical row
        ' contribute.
        io医療_週間スケジュール_リスト.Clear()
        For Each c週間DBデータ In i週間DB_データ_リスト
            If c週間DBデータ._医療_週間DB_データ IsNot Nothing Then
                Dim c医療_週間DBデータ = New c医療_週間DB_データ()
                ' The linked medical row is cloned, so later edits to the list leave the generic
                ' schedule's copy unchanged, and each clone is marked as existing.
                c医療_週間DBデータ.Clone(c週間DBデータ._医療_週間DB_データ)
                c医療_週間DBデータ.Is既存スケジュール = True
                c医療_週間DBデータ.Is新規スケジュール = False
                io医療_週間スケジュール_リスト.Add(c医療_週間DBデータ)
            End If
        Next
    End Sub
End Class
