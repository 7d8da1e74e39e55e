' Holds one resident's outing, overnight stay, visit or medical appointment, read from and written
' to the table T_日常業務_外出外泊. Loadデータ fills a list from rows by reading every field in
' MyPublicFieldList, and callers edit the objects in memory and set Is更新あり. Saveデータ then updates
' rows matched by 更新キー and appends rows for objects that have no key yet, giving each a new GUID.
' Deleteデータ removes flagged rows the same way. The resident's name, kana, sex and age are looked
' up by FK_利用者 through mCashManager.
Imports Microsoft.VisualBasic

Public Class cデータ_外出外泊
    Inherits cデータ_基本
    Public FK_利用者 As String
    Public 利用者名 As String
    ''' <summary>
    ''' The Is* properties compare this value exactly, but ToString only checks whether it contains
    ''' each kind word, so a combined value such as "外出受診" shows two segments.
    ''' </summary>
    Public 外出外泊_種別 As String
    Public 開始日時, 終了日時 As Date
    Public 開始_確認済み, 終了_確認済み As Boolean
    Public 外出外泊先, コメント As String
    Public 受診料 As String
    Public 受診料_払い済みフラグ As Boolean
    Public 職員コード As String
    Public 職員名 As String
    Public 報告日時 As Date
    Public 連絡メール_グループ名 As String


    ''' <summary>
    ''' Declared Shadows, so it runs only when called through a variable typed as this class.
    ''' Segments are appended in a fixed order (外泊, 外出, 面会, 受診), and one segment is added for each
    ''' kind word found in 外出外泊_種別. The 受診 segment also shows the fee in currency format and ● when
    ''' paid or × when unpaid.
    ''' </summary>
    Public Shadows Function ToString() As String
        Dim msg As String = ""
        Dim 利用者 As cCashRiyosya = mCashManager.Get利用者情報(FK_利用者)
        msg = msg & 利用者.simei & "(" & 利用者.PK_Key & ")"
        If 0 < InStr(外出外泊_種別, "外泊") Then
            msg = msg & " 《外泊》" & fc.d日付関係.和暦YMDHM(開始日時) & " ～ " & fc.d日付関係.和暦YMDHM(終了日時) & "→" & 外出外泊先
        End If
        If 0 < InStr(外出外泊_種別, "外出") Then
            msg = msg & " 《外出》" & fc.d日付関係.和暦YMDHM(開始日時) & " ～ " & fc.d日付関係.和暦YMDHM(終了日時) & "→" & 外出外泊先
        End If
        If 0 < InStr(外出外泊_種別, "面会") Then
            msg = msg & " 《面会》" & fc.d日付関係.和暦YMDHM(開始日時) & " ～ " & fc.d日付関係.和暦YMDHM(終了日時) & "：" & 外出外泊先
        End If
        If 0 < InStr(外出外泊_種別, "受診") Then
            msg = msg & " 《受診》" & fc.d日付関係.和暦YMDHM(開始日時) & " ～ " & fc.d日付関係.和暦YMDHM(終了日時) & "→" & 外出外泊先 & _
                " 料金：" & String.Format("{0:C}", fc.ToInt(受診料, True)) & " 済：" & CStr(IIf(受診料_払い済みフラグ, "●", "×"))
        End If

        Return msg
    End Function
    Public Overrides Function GetDataClassType() As System.Type
        Return MyClass.GetType
    End Function

    ''' <summary>
    ''' Starts as Nothing. VB treats "" = Nothing as true, so the first read of 本人_フリガナ loads it
    ''' from the cache, and later reads reuse it even if FK_利用者 changes.
    ''' </summary>
    Private m本人_フリガナ As String
    Public ReadOnly Property 本人_氏名() As String
        Get
            ' This writes the looked-up name into the public field 利用者名. That field is in
            ' MyPublicFieldList, so the name is also stored by the next save.
            If "" = 利用者名 Then
                Dim 利用者 As cCashRiyosya = mCashManager.Get利用者情報(FK_利用者)
                利用者名 = 利用者.simei
            End If
            Return 利用者名
        End Get
    End Property
    Public ReadOnly Property 本人_フリガナ() As String
        Get
            If "" = m本人_フリガナ Then
                Dim 利用者 As cCashRiyosya = mCashManager.Get利用者情報(FK_利用者)
                m本人_フリガナ = 利用者.simeiKana
            End If
            Return m本人_フリガナ
        End Get
    End Property
    ''' <summary>
    ''' Not cached: each read of 本人_性別 or 本人_年齢 queries mCashManager again.
    ''' </summary>
    Public ReadOnly Property 本人_性別() As String
        Get
            Dim 利用者 As cCashRiyosya = mCashManager.Get利用者情報(FK_利用者)
            Return 利用者.seibetu
        End Get
    End Property
    Public ReadOnly Property 本人_年齢() As Integer
        Get
            Dim 利用者 As cCashRiyosya = mCashManager.Get利用者情報(FK_利用者)
            Return fc.d日付関係.年齢(利用者.birth, Nothing)
        End Get
    End Property
    Public Sub New()
        MyClass.New(Nothing, "T_日常業務_外出外泊")
    End Sub
    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        ' Every public field declared in this class is passed to ModifyList by name. When a field
        ' is added, its declaration and this list should be kept in step.
        MyBase.New(itemList, tblName)
        ModifyList("FK_利用者")
        ModifyList("利用者名")
        ModifyList("開始日時")
        ModifyList("終了日時")
        ModifyList("開始_確認済み")
        ModifyList("終了_確認済み")
        ModifyList("外出外泊先")
        ModifyList("コメント")
        ModifyList("報告日時")
        ModifyList("職員コード")
        ModifyList("職員名")
        ModifyList("連絡メール_グループ名")
        ModifyList("外出外泊_種別")
        ModifyList("受診料")
        ModifyList("受診料_払い済みフラグ")
    End Sub
    ''' <summary>
    ''' Creates a new record for a resident. It has no 更新キー, so Saveデータ will append it as a new row.
    ''' </summary>
    Public Sub New(ByVal iFK_利用者 As String)
        Me.New()
        FK_利用者 = iFK_利用者
        報告日時 = fc.d日付関係.西暦YMDHM(fc.d日付関係.当日)
    End Sub


    'データ化
    '個々の変更で構成
    '１）登録状況の反映
    Private mIs登録状況反映済み As Boolean
    ''' <summary>
    ''' These flag properties are backed by private fields. GetFields only returns public fields, so
    ''' they are never loaded, saved or copied by Clone.
    ''' </summary>
    Public Property Is登録状況反映済み() As Boolean
        Get
            Return mIs登録状況反映済み
        End Get
        Set(ByVal value As Boolean)
            mIs登録状況反映済み = value
        End Set
    End Property
    '２）他の支援経過との関連付け
    Private mIs支援経過にも登録 As Boolean
    Private m支援経過など_分類, m支援経過など_報告者, m支援経過など_報告連絡内容 As String
    Public Property Is支援経過にも登録() As Boolean
        Get
            Return mIs支援経過にも登録
        End Get
        Set(ByVal value As Boolean)
            mIs支援経過にも登録 = value
        End Set
    End Property
    Public Property 支援経過など_分類() As String
        Get
            Return m支援経過など_分類
        End Get
        Set(ByVal value As String)
            m支援経過など_分類 = value
        End Set
    End Property
    Public Property 支援経過など_報告者() As String
        Get
            Return m支援経過など_報告者
        End Get
        Set(ByVal value As String)
            m支援経過など_報告者 = value
        End Set
    End Property
    Public Property 支援経過など_報告連絡内容() As String
        Get
            Return m支援経過など_報告連絡内容
        End Get
        Set(ByVal value As String)
            m支援経過など_報告連絡内容 = value
        End Set
    End Property
    Private mIs連絡メールで通知 As Boolean
    Public Property Is連絡メールで通知() As Boolean
        Get
            Return mIs連絡メールで通知
        End Get
        Set(ByVal value As Boolean)
            mIs連絡メールで通知 = value
        End Set
    End Property
    '３）その他（日常情報などPS内情報機能からの指示変更）
    Private mIs更新あり As Boolean
    Public Property Is更新あり() As Boolean
        Get
            Return mIs更新あり
        End Get
        Set(ByVal value As Boolean)
            mIs更新あり = value
        End Set
    End Property
    ''' <summary>
    ''' Clears the pending-change flag on each item in the list.
    ''' </summary>
    Public Shared Sub Reset更新あり(ByVal iリスト As List(Of cデータ_外出外泊))
        Dim obj As cデータ_外出外泊
        For Each obj In iリスト
            obj.Is更新あり = False
        Next
    End Sub

    '画面表示制御
    Private mIs選択枠表示 As Boolean
    Public Property Is選択枠表示() As Boolean
        Get
            Return mIs選択枠表示
        End Get
        Set(ByVal value As Boolean)
            mIs選択枠表示 = value
        End Set
    End Property
    ''' <summary>
    ''' Widens short same-day entries so they show as at least a six-hour block. Multi-day entries,
    ''' and same-day ones longer than six counted hour boundaries, keep their real start. For a
    ''' short entry, if six hours past the end would cross midnight, the start moves back to six
    ''' hours before midnight. Example: 20:00–22:00 gives t0 = next midnight and tx = 04:00 next
    ''' day, so the start shown is 18:00. For 10:00–12:00, tx = 18:00, so 10:00 is kept.
    ''' </summary>
    Public ReadOnly Property 外出外泊_スケジュール表示用_開始日時() As Date
        Get
            If fc.d日付関係.西暦YMD(開始日時) <> fc.d日付関係.西暦YMD(終了日時) Then
                Return 開始日時
            Else
                Dim staffScheduleStartDefaultHour As Integer = 6
                If staffScheduleStartDefaultHour < DateDiff(DateInterval.Hour, 開始日時, 終了日時) Then
                    Return 開始日時
                Else
                    Dim t0 As Date = fc.d日付関係.西暦YMD(fc.d日付関係.翌日または前日(終了日時, 1))
                    Dim tx As Date = DateAdd(DateInterval.Hour, staffScheduleStartDefaultHour, 終了日時)
                    If t0 < tx Then
                        Return DateAdd(DateInterval.Hour, 0 - staffScheduleStartDefaultHour, t0)
                    Else
                        Return 開始日時
                    End If
                End If
            End If
        End Get
    End Property
    ''' <summary>
    ''' Pairs with the start property: a short same-day entry ends six hours after its display start
    ''' when its real end is earlier. Example: 10:00–12:00 shows until 16:00, and 20:00–22:00
    ''' (display start 18:00) shows until midnight.
    ''' </summary>
    Public ReadOnly Property 外出外泊_スケジュール表示用_終了日時() As Date
        Get
            If fc.d日付関係.西暦YMD(開始日時) <> fc.d日付関係.西暦YMD(終了日時) Then
                Return 終了日時
            Else
                Dim staffScheduleEndDefaultHour As Integer = 6
                If staffScheduleEndDefaultHour < DateDiff(DateInterval.Hour, 開始日時, 終了日時) Then
                    Return 終了日時
                Else
                    Dim tx As Date = DateAdd(DateInterval.Hour, staffScheduleEndDefaultHour, 外出外泊_スケジュール表示用_開始日時)
                    If 終了日時 < tx Then
                        Return tx
                    Else
                        Return 終了日時
                    End If
                End If
            End If
        End Get
    End Property
    '部屋予約情報との矛盾
    Private mIs部屋予約情報と矛盾 As Boolean
    Public Property Is部屋予約情報と矛盾() As Boolean
        Get
            Return mIs部屋予約情報と矛盾
        End Get
        Set(ByVal value As Boolean)
            mIs部屋予約情報と矛盾 = value
        End Set
    End Property

    Public ReadOnly Property Is外出() As Boolean
        Get
            ' An empty kind counts as an outing only when start and end fall on the same day.
            If "外出" = 外出外泊_種別 OrElse ("" = 外出外泊_種別 AndAlso fc.d日付関係.西暦YMD(開始日時) = fc.d日付関係.西暦YMD(終了日時)) Then
                Return True
            Else
                Return False
            End If
        End Get
    End Property
    Public ReadOnly Property Is外泊() As Boolean
        Get
            ' Any entry spanning two or more dates counts as 外泊, whatever its kind, so a multi-day
            ' 外出 is true for both Is外出 and Is外泊.
            If "外泊" = 外出外泊_種別 OrElse fc.d日付関係.西暦YMD(開始日時) <> fc.d日付関係.西暦YMD(終了日時) Then
                Return True
            Else
                Return False
            End If
        End Get
    End Property
    Public ReadOnly Property Is受診() As Boolean
        Get
            If "受診" = 外出外泊_種別 Then
                Return True
            Else
                Return False
            End If
        End Get
    End Property
    Public ReadOnly Property Is面会() As Boolean
        Get
            If "面会" = 外出外泊_種別 Then
                Return True
            Else
                Return False
            End If
        End Get
    End Property

    Public ReadOnly Property Key() As String
        Get
            ' Two records for the same resident with the same start and end minute produce the
            ' same Key.
            Return FK_利用者 & "_" & fc.d日付関係.西暦YMDHM(開始日時) & "_" & fc.d日付関係.西暦YMDHM(終了日時)
        End Get
    End Property
    ''' <summary>
    ''' Items must belong to iFK_利用者. Without the output list, it returns the first match in list
    ''' order. With the list, every match is appended and element 0 of the list is returned; if the
    ''' list already held items before the call, that is an earlier item.
    ''' </summary>
    Public Shared Function Find利用者(ByVal iリスト As List(Of cデータ_外出外泊), ByVal iFK_利用者 As String,
        ByVal i外出外泊日時 As Date, Optional ByVal o面会_受信_外出_外泊_検索済みリスト As List(Of cデータ_外出外泊) = Nothing) As cデータ_外出外泊
        For Each obj As cデータ_外出外泊 In iリスト
            With obj
                If iFK_利用者 = .FK_利用者 Then
                    ' A search time of exactly 00:00:01 marks a whole-day search: the record
                    ' matches when that date lies within its start and end dates. Any other time
                    ' must fall within the record's exact start–end range.
                    If "00:00:01" = fc.d日付関係.時間HMS(i外出外泊日時, False) Then
                        'サーチ対象が外出外泊 自体の場合
                        Dim d0 As Date = fc.d日付関係.西暦YMD(.開始日時)
                        Dim d1 As Date = fc.d日付関係.西暦YMD(.終了日時)
                        Dim d2 As Date = fc.d日付関係.西暦YMD(i外出外泊日時)
                        If d0 <= d2 AndAlso d2 <= d1 Then
                            If o面会_受信_外出_外泊_検索済みリスト Is Nothing Then
                                Return obj
                            Else
                                o面会_受信_外出_外泊_検索済みリスト.Add(obj)
                            End If
                        End If
                    Else
                        'サーチ対象が面会 or 外出 or 受信の場合
                        If .開始日時 <= i外出外泊日時 AndAlso i外出外泊日時 <= .終了日時 Then
                            If o面会_受信_外出_外泊_検索済みリスト Is Nothing Then
                                Return obj
                            Else
                                o面会_受信_外出_外泊_検索済みリスト.Add(obj)
                            End If
                        End If
                    End If
                End If
            End With
        Next
        If o面会_受信_外出_外泊_検索済みリスト Is Nothing OrElse 0 = o面会_受信_外出_外泊_検索済みリスト.Count Then
            Return Nothing
        Else
            Return o面会_受信_外出_外泊_検索済みリスト(0)
        End If
    End Function

    ''' <summary>
    ''' Reuses the caller's list, creating it if Nothing and clearing it otherwise, so earlier
    ''' contents are always dropped. Rows come back newest start first, then newest end.
    ''' </summary>
    Public Shared Sub Loadデータ(ByRef ioリスト As List(Of cデータ_外出外泊), ByVal i開始日時 As Date, ByVal i終了日時 As Date)
        If ioリスト Is Nothing Then
            ioリスト = New List(Of cデータ_外出外泊)
        Else
            ioリスト.Clear()
        End If
        Dim st As Date = i開始日時
        Dim et As Date = i終了日時
        ' An end time of exactly 00:00 becomes 23:59 of the same date, so the whole end day is
        ' included in the range.
        If "00:00" = fc.d日付関係.時間HM(et, False) Then et = fc.d日付関係.西暦YMD(et) & " 23:59"
        For Each ado As cAdo In New SelectAll("T_日常業務_外出外泊", SQL_検索_任意のキー_両方の範囲内("開始日時", "終了日時", st, et, False), "[開始日時] desc, [終了日時] desc", Nothing)
            Dim obj As New cデータ_外出外泊
            ado.Load_1レコード(obj, MyPublicFieldList)
            ioリスト.Add(obj)
        Next
    End Sub
    ''' <summary>
    ''' tblName is set only from objects with Is更新あり. If no object is flagged, nothing is written at
    ''' all, including new objects without a key.
    ''' </summary>
    Public Shared Sub Saveデータ(ByVal adoObj As cAdo, ByVal i追加または変更データ_リスト As List(Of cデータ_外出外泊))

        Dim sqlKeyList As New cSqlString
        Dim tblName As String = ""
        For Each obj As cデータ_外出外泊 In i追加または変更データ_リスト
            If obj.Is更新あり Then
                tblName = obj.SQL_TblName
                If "" <> obj.更新キー Then
                    sqlKeyList.Add(obj.更新キー, True, "'", ",", "")
                End If
            End If
        Next
        ' First, existing rows whose keys were collected are updated. Each saved object has its
        ' mail, support-record and reporter fields cleared and its change flag reset. A flagged
        ' object with no matching row stays flagged.
        If "" <> tblName Then
            If 0 < sqlKeyList.List.Length Then
                For Each ado As cAdo In New SelectUpdate(tblName, sqlKeyList.Text("更新キー", False, False), adoObj)
                    For Each obj As cデータ_外出外泊 In i追加または変更データ_リスト
                        If obj.更新キー = ado.GetString("[更新キー]") Then
                            ado.Save_1レコード(obj, MyPublicFieldList)
                            obj.Is支援経過にも登録 = False
                            obj.Is連絡メールで通知 = False
                            obj.支援経過など_報告者 = ""
                            obj.Is更新あり = False
                            Exit For
                        End If
                    Next
                Next
            End If
            ' Opens an empty set (rows with no key) so new rows can be appended. Every object
            ' without 更新キー is appended here, flagged or not, and keeps the GUID it receives.
            adoObj.GetRs_Update(tblName, "[更新キー] Is Null")
            For Each obj As cデータ_外出外泊 In i追加または変更データ_リスト
                If "" = obj.更新キー Then
                    obj.更新キー = Guid.NewGuid.ToString
                    adoObj.Append()
                    adoObj.Save_1レコード(obj, MyPublicFieldList)
                    obj.Is支援経過にも登録 = False
                    obj.Is連絡メールで通知 = False
                    obj.支援経過など_報告者 = ""
                    obj.Is更新あり = False
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Only flagged objects that have a key are deleted. tblName comes from the last object in the
    ''' list, whether flagged or not. Deleted objects are left in the caller's list.
    ''' </summary>
    Public Shared Sub Deleteデータ(ByVal adoObj As cAdo, ByVal i削除データ_リスト As List(Of cデータ_外出外泊))

        Dim sqlKeyList As New cSqlString
        Dim tblName As String = ""
        For Each obj As cデータ_外出外泊 In i削除データ_リスト
            If "" <> obj.更新キー AndAlso obj.Is更新あり Then
                sqlKeyList.Add(obj.更新キー, True, "'", ",", "")
            End If
            tblName = obj.SQL_TblName
        Next
        If "" <> tblName Then
            If 0 < sqlKeyList.List.Length Then
                For Each ado As cAdo In New SelectUpdate(tblName, sqlKeyList.Text("更新キー", False, False), adoObj)
                    For Each obj As cデータ_外出外泊 In i削除データ_リスト
                        If obj.更新キー = ado.GetString("[更新キー]") Then
                            ado.Delete()
                            ado.Update()
                            Exit For
                        End If
                    Next
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Starts with upper bound -1 as the "not yet filled" marker. The first read fills it from a
    ''' new instance's public fields, which include inherited ones; later reads return the same
    ''' array.
    ''' </summary>
    Private Shared mPublicFieldList(-1) As System.Reflection.FieldInfo
    Public Shared ReadOnly Property MyPublicFieldList() As System.Reflection.FieldInfo()
        Get
            If UBound(mPublicFieldList) < 0 Then
                Dim t As Type = New cデータ_外出外泊().GetType
                mPublicFieldList = t.GetFields
            End If
            Return mPublicFieldList
        End Get
    End Property

    ''' <summary>
    ''' Copies every public field by reflection, so reference-type values are shared with the
    ''' source, not duplicated. 更新キー is copied separately after the loop, and the private flags are
    ''' not copied.
    ''' </summary>
    Public Sub Clone(ByVal iOrgデータ As cデータ_外出外泊)
        Dim buf As Object
        Dim fld As System.Reflection.FieldInfo
        For Each fld In MyPublicFieldList
            buf = fld.GetValue(iOrgデータ)
            fld.SetValue(Me, buf)
        Next
        MyClass.更新キー = iOrgデータ.更新キー
    End Sub
End Class
