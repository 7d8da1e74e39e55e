' Keeps the selected-equipment rows of one welfare-equipment rental plan as a list of item objects
' and moves them to and from T_サービス計画_提供_福祉用具貸与個別援助計画書_選定福祉用具. Besides loading by parent key,
' LoadDataBy月間個人予定 rebuilds the list from the user's latest monthly rental schedule. It flags the
' current items as deleted, queries the monthly plan, orders it with the nested comparer and
' appends one item per row of the own office. Saving, deleting and ordering follow the same
' SetSort-then-save path as the issue-and-goal list. Two print methods flatten live items into
' ten- or eight-slot rows.
Imports System.ComponentModel


Public Class cデータ_サービス計画_提供サービス計画書_福祉用具_選定福祉用具リスト
    Dim myList As List(Of cデータ_サービス計画_提供サービス計画書_福祉用具_選定福祉用具)
    Public Sub New()
        myList = New List(Of cデータ_サービス計画_提供サービス計画書_福祉用具_選定福祉用具)
    End Sub

    Public ReadOnly Property DB_TBL_NAME() As String
        Get
            Return "T_サービス計画_提供_福祉用具貸与個別援助計画書_選定福祉用具"
        End Get
    End Property

    Public ReadOnly Property DB_FK_親キー() As String
        Get
            Return "[FK_福祉用具貸与計画書]"
        End Get
    End Property


    Public Property List() As List(Of cデータ_サービス計画_提供サービス計画書_福祉用具_選定福祉用具)
        Get
            Return Me.myList
        End Get
        Set(ByVal value As List(Of cデータ_サービス計画_提供サービス計画書_福祉用具_選定福祉用具))
            myList = value
        End Set
    End Property

    ''' <summary>
    ''' Reads the parent key from the first item only (0 when empty) and writes it into every item,
    ''' so set it after the list is filled, for example after LoadDataBy月間個人予定 appends items.
    ''' </summary>
    Public Property FK_親キー() As Integer
        Get
            Dim ret As Integer = 0
            For Each item As cデータ_サービス計画_提供サービス計画書_福祉用具_選定福祉用具 In Me.myList
                ret = item.FK_福祉用具貸与計画書
                Exit For
            Next
            Return ret
        End Get
        Set(ByVal Value As Integer)
            For Each item As cデータ_サービス計画_提供サービス計画書_福祉用具_選定福祉用具 In Me.myList
                item.FK_福祉用具貸与計画書 = Value
            Next
        End Set
    End Property

    Public Property FK_利用者() As String
        Get
            Dim ret As String = ""
            For Each item As cデータ_サービス計画_提供サービス計画書_福祉用具_選定福祉用具 In Me.myList
                ret = item.FK_利用者
                Exit For
            Next
            Return ret
        End Get
        Set(ByVal Value As String)
            For Each item As cデータ_サービス計画_提供サービス計画書_福祉用具_選定福祉用具 In Me.myList
                item.FK_利用者 = Value
            Next
        End Set
    End Property

    Public Property 利用者_氏名() As String
        Get
            Dim ret As String = ""
            For Each item As cデータ_サービス計画_提供サービス計画書_福祉用具_選定福祉用具 In Me.myList
                ret = item.利用者_氏名
                Exit For
            Next
            Return ret
        End Get
        Set(ByVal Value As String)
            For Each item As cデータ_サービス計画_提供サービス計画書_福祉用具_選定福祉用具 In Me.myList
                item.利用者_氏名 = Value
            Next
        End Set
    End Property

    Public Sub Clear()
        myList.Clear()
    End Sub

    Public Sub 削除()
        For Each item As cデータ_サービス計画_提供サービス計画書_福祉用具_選定福祉用具 In Me.myList
            item._is削除 = True
        Next
    End Sub

    ''' <summary>
    ''' Discards every in-memory item, loads each row with the given parent key (written as a quoted
    ''' literal) and orders them by 表示SEQ番号; returns True even when no row matches.
    ''' </summary>
    Public Function LoadDataByFK_親キー(ByVal FK_親キー As Integer) As Boolean
        myList.Clear()
        Dim adoObj As cAdo = fc.AdoObj_Seq
        For Each objAdo As cAdo In New SelectAll(DB_TBL_NAME, String.Format("{0} = '{1}'", DB_FK_親キー, FK_親キー), "", adoObj)
            Dim item As New cデータ_サービス計画_提供サービス計画書_福祉用具_選定福祉用具
            item.LoadData_Ado(objAdo)
            myList.Add(item)
        Next
        Me.Sort()
        Return True
    End Function

    ''' <summary>
    ''' Existing items are only flagged by 削除, not removed, so a later SaveData_Ado deletes their
    ''' stored rows and inserts the appended ones. Only rows whose FK_サービス事業所 equals the own
    ''' office's 自己_PK_事業所_17 become items. Returns True even when nothing matches.
    ''' </summary>
    Public Function LoadDataBy月間個人予定(ByVal mFK_利用者 As String) As Boolean
        削除()
        Dim ret As Boolean
        Dim tbl月間1 As String = "T_予定管理_居宅月間"
        Dim tbl月間2 As String = "T_予定管理_月単位情報"

        'T_予定管理_居宅月間
        Dim メインKEY As String = "PK_プラン_メイン"
        Dim サブKEY As String = "FK_プラン_メイン"
        Dim ケアプラン_対象年月 As String = "ケアプラン_対象年月"


        Dim adoObj As cAdo = fc.AdoObj_Seq
        With adoObj
            Dim strSQL_Where_FK_利用者1 As String
            Dim strSQL_Where_FK_利用者2 As String
            Dim strSQL_Where_月間管理情報 As String
            Dim str2 As String

            strSQL_Where_FK_利用者1 = String.Format("And P.[FK_利用者] = '{0}'", Replace(mFK_利用者, "'", "''"))
            str2 = String.Format("And ([対象_サービス種類] = '17.用具貸与' or [対象_サービス種類] = '67.介護予防用具貸与') ")


            ' Subquery giving the latest ケアプラン_対象年月 among the user's non-deleted monthly info
            ' rows, with quotes in the user key doubled.
            strSQL_Where_月間管理情報 = String.Format("(Select Max({1})  From {0} Where [レコード削除情報] Is Null And [FK_利用者] = '{2}') ", _
                tbl月間2, ケアプラン_対象年月, Replace(mFK_利用者, "'", "''"))
            strSQL_Where_FK_利用者2 = String.Format("And M.[{0}] = {1}", ケアプラン_対象年月, strSQL_Where_月間管理情報)

            ' Placeholders 6 and 7 get empty strings; M joins only when not deleted and its
            ' main-plan key matches P's, and the month, user and rental service-type conditions
            ' follow the clause from mAdo.AdoMakeSqlWhere.
            Dim strSQL2 As String = String.Format("Select * {6} From [{0}] P Left Join [{1}] M On M.[レコード削除情報] Is Null And M.[{2}] = P.[{3}] {4} {5} {7}", tbl月間1, _
                  tbl月間2, メインKEY, サブKEY, _
                  mAdo.AdoMakeSqlWhere("P", True), _
                  strSQL_Where_FK_利用者2 & strSQL_Where_FK_利用者1 & str2, "", "")
            .GetRs(strSQL2)
        End With

        Dim list As New List(Of c月間DB_データ)
        Do Until adoObj.EOF
            Dim d As New c月間DB_データ
            d.LoadData_Ado(adoObj, en.プランまたは実績.プラン)
            list.Add(d)

            adoObj.MoveNext()
        Loop
        ' Sorting happens before the office filter, so the appended items follow the comparer's
        ' key order.
        list.Sort(New cソート_選定福祉用具)

        For Each item実績 As c月間DB_データ In list
            If item実績.FK_サービス事業所 <> mCashManager.Get自社情報.自己_PK_事業所_17 Then
                Continue For
            End If
            Dim dt As New cデータ_サービス計画_提供サービス計画書_福祉用具_選定福祉用具
            dt.LoadData_c月間DB_データ(item実績)
            Me.myList.Add(dt)
        Next

        ret = True
        Return ret
    End Function

    Private Class cソート_選定福祉用具
        Implements System.Collections.Generic.IComparer(Of c月間DB_データ)

        ''' <summary>
        ''' Nulls sort first and two nulls are equal. Each side becomes a dotted key string, and the
        ''' strings are compared with the = and &gt; operators, so the earliest differing part
        ''' decides.
        ''' </summary>
        Public Function Compare(ByVal o1 As c月間DB_データ, ByVal o2 As c月間DB_データ) As Integer Implements System.Collections.Generic.IComparer(Of c月間DB_データ).Compare

            'ソート時に適用される比較メソッドです

            'obj が同じかnullである場合
            If o1 Is Nothing Then
                If o2 Is Nothing Then
                    Return 0
                Else
                    '自分のほうが小さい
                    Return -1
                End If
            End If

            If o2 Is Nothing Then
                If o1 Is Nothing Then
                    Return 0
                Else
                    '自分自身のほうが大きい
                    Return 1
                End If
            End If

            Dim aT, bT As String
            Dim ss As String()
            Dim sV, tmp_s As String
            With o1
                ' The key starts as eight dot-separated parts: a constant 3, the two-digit service
                ' kind, two-digit 日付D_Int values of start and end, the office key, the service
                ' code, the seven-digit price and Int32.MinValue. Example: kind 17 and price 1500
                ' give parts "17" and "0001500".
                sV = "3." & Format(fc.ToInt((.Intサービス種類).ToString, False), "00") & _
                "." & Format(fc.d日付関係.日付D_Int(.サービス開始日時), "00") & _
                "." & Format(fc.d日付関係.日付D_Int(.サービス終了日時), "00") & _
                "." & .FK_サービス事業所 & _
                "." & .対象_サービスコード & _
                "." & Format(.対象_17_貸与品の価格, "0000000") & _
                "." & Int32.MinValue.ToString
                ' With no dot in the office key or service code, Split yields indices 0 to 7. The
                ' price and code move up one slot over the Int32.MinValue part and slot 5 gets the
                ' 西暦YMD start date, giving 3, kind, start, end, office, start date, code, price.
                ss = Split(sV, ".")
                ReDim Preserve ss(7)
                ss(7) = ss(6)
                ss(6) = ss(5)
                ss(5) = fc.d日付関係.西暦YMD(o1.サービス開始日時)
                ' Rejoins the parts with dots; the first part is "3", so a dot goes before each
                ' later part.
                aT = ""
                For Each tmp_s In ss
                    If "" <> aT Then
                        aT = aT & "."
                    End If
                    aT = aT & tmp_s
                Next
            End With
            With o2
                ' Builds o2's key by the same steps, so both strings share one part layout.
                sV = "3." & Format(fc.ToInt((.Intサービス種類).ToString, False), "00") & _
                "." & Format(fc.d日付関係.日付D_Int(.サービス開始日時), "00") & _
                "." & Format(fc.d日付関係.日付D_Int(.サービス終了日時), "00") & _
                "." & .FK_サービス事業所 & _
                "." & .対象_サービスコード & _
                "." & Format(.対象_17_貸与品の価格, "0000000") & _
                "." & Int32.MinValue.ToString
                ss = Split(sV, ".")
                ReDim Preserve ss(7)
                ss(7) = ss(6)
                ss(6) = ss(5)
                ss(5) = fc.d日付関係.西暦YMD(o2.サービス開始日時)
                bT = ""
                For Each tmp_s In ss
                    If "" <> bT Then
                        bT = bT & "."
                    End If
                    bT = bT & tmp_s
                Next
            End With

            If aT > bT Then
                Return 1
            ElseIf aT = bT Then
                Return 0
            Else
                Return -1
            End If

        End Function
    End Class 'cソート_選定福祉用具

    ''' <summary>
    ''' As in the issue-and-goal list, items with an empty 更新キー are saved as new, and the first
    ''' failing item ends the loop with False.
    ''' </summary>
    Public Function SaveData_Ado(ByVal adoObj As cAdo, ByVal isNew As Boolean) As Boolean
        SetSort()
        Dim ret As Boolean
        For Each item As cデータ_サービス計画_提供サービス計画書_福祉用具_選定福祉用具 In Me.myList
            Dim myCurrentNew As Boolean = isNew
            If item.更新キー = "" Then
                myCurrentNew = True
            End If
            ret = item.SaveData_Lock直後(adoObj, myCurrentNew)
            If ret = False Then
                Return False
            End If
            ret = item.SaveData_Ado(adoObj, myCurrentNew)
            If ret = False Then
                Return False
            End If
        Next
        Return True
    End Function

    ''' <summary>
    ''' Deletes every stored row of the parent directly, regardless of the in-memory items.
    ''' </summary>
    Public Function DeleteData_Ado(ByVal adoObj As cAdo, ByVal FK_親キー As Integer) As Boolean
        adoObj.GetRs_Update(Me.DB_TBL_NAME, String.Format("{0} = {1}", Me.DB_FK_親キー, FK_親キー))
        While Not adoObj.EOF
            adoObj.Delete()
            adoObj.Update()
            adoObj.MoveNext()
        End While
        Return True
    End Function

    Public Sub Sort(Optional ByVal ソートキー As cデータ_サービス計画_提供サービス計画書_福祉用具_選定福祉用具.en_ソートキー = cデータ_サービス計画_提供サービス計画書_福祉用具_選定福祉用具.en_ソートキー.表示SEQ番号)
        cデータ_サービス計画_提供サービス計画書_福祉用具_選定福祉用具.ソートキー = ソートキー
        myList.Sort()
    End Sub

    ''' <summary>
    ''' Deleted items drop to 表示SEQ番号 0 and sort first; live items with a positive _現在行 take it as
    ''' their display order before sorting.
    ''' </summary>
    Public Sub SetSort()
        For Each item As cデータ_サービス計画_提供サービス計画書_福祉用具_選定福祉用具 In Me.myList
            If item._is削除 = True Then
                item._現在行 = 0
                item.表示SEQ番号 = 0
            Else
                If item._現在行 > 0 Then
                    item.表示SEQ番号 = item._現在行
                End If
            End If
        Next
        Me.Sort(cデータ_サービス計画_提供サービス計画書_福祉用具_選定福祉用具.en_ソートキー.表示SEQ番号)
    End Sub

    ''' <summary>
    ''' Each DataRow holds up to ten items in columns suffixed 1 to 10, and the eleventh live item
    ''' starts a new row. Example: twelve live items give slots 1 to 10 in row one and 1 to 2 in row
    ''' two; with no live items one all-DBNull row is returned.
    ''' </summary>
    Public Function Get_印刷データテーブル() As DataTable
        Dim t As New DataTable
        With t.Columns
            For i As Integer = 1 To 10
                .Add("品目" & i, GetType(System.String))
                .Add("単位数" & i, GetType(System.String))
                .Add("機種_型式" & i, GetType(System.String))
                .Add("選定理由" & i, GetType(System.String))
            Next
        End With
        Dim idx As Integer = 1
        Me.SetSort()
        Dim r As DataRow = t.NewRow
        For Each item As cデータ_サービス計画_提供サービス計画書_福祉用具_選定福祉用具 In myList
            With item
                If item._is削除 Then Continue For
                If 10 < idx Then
                    t.Rows.Add(r)
                    idx = 1
                    r = t.NewRow
                End If
                r("品目" & idx) = .品目
                r("単位数" & idx) = .単位数
                r("機種_型式" & idx) = .機種_型式
                r("選定理由" & idx) = .選定理由
                idx += 1
            End With
        Next
        t.Rows.Add(r)
        Return t
    End Function

    ''' <summary>
    ''' Same layout with eight slots per row: nine live items give one full row and a second row
    ''' with slot 1 only.
    ''' </summary>
    Public Function Get_印刷データテーブル_H26() As DataTable
        Dim t As New DataTable
        With t.Columns
            For i As Integer = 1 To 8 '貸与品目 8件
                .Add("品目" & i, GetType(System.String))
                .Add("単位数" & i, GetType(System.String))
                .Add("機種_型式" & i, GetType(System.String))
                .Add("選定理由" & i, GetType(System.String))
            Next
        End With
        Dim idx As Integer = 1
        Me.SetSort()
        Dim r As DataRow = t.NewRow
        For Each item As cデータ_サービス計画_提供サービス計画書_福祉用具_選定福祉用具 In myList
            With item
                If item._is削除 Then Continue For
                If 8 < idx Then
                    t.Rows.Add(r)
                    idx = 1
                    r = t.NewRow
                End If
                r("品目" & idx) = .品目
                r("単位数" & idx) = .単位数
                r("機種_型式" & idx) = .機種_型式
                r("選定理由" & idx) = .選定理由
                idx += 1
            End With
        Next
        t.Rows.Add(r)
        Return t
    End Function


End Class 'cデータ_サービス計画_提供サービス計画書_福祉用具_選定福祉用具リスト
