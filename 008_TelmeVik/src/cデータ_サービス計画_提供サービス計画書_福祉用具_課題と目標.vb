' Keeps the issue-and-goal rows of one welfare-equipment rental plan as a list of item objects and
' moves them to and from the table T_サービス計画_提供_福祉用具貸与個別援助計画書_課題と目標. LoadDataByFK_親キー fills the
' list for one parent key and sorts it, and editing code sets _現在行 and _is削除 on items.
' SaveData_Ado first calls SetSort to turn row positions into 表示SEQ番号, then saves or deletes each
' item in turn. Ordering depends on the Shared ソートキー field, which Sort sets just before List.Sort
' calls CompareTo. Get_印刷データテーブル_H26 flattens the live items into four-slot print rows.
Imports System.ComponentModel


Public Class cデータ_サービス計画_提供サービス計画書_福祉用具_課題と目標リスト
    Dim myList As List(Of cデータ_サービス計画_提供サービス計画書_福祉用具_課題と目標)
    Public Sub New()
        myList = New List(Of cデータ_サービス計画_提供サービス計画書_福祉用具_課題と目標)
    End Sub

    Public ReadOnly Property DB_TBL_NAME() As String
        Get
            Return "T_サービス計画_提供_福祉用具貸与個別援助計画書_課題と目標"
        End Get
    End Property

    Public ReadOnly Property DB_FK_親キー() As String
        Get
            Return "[FK_福祉用具貸与計画書]"
        End Get
    End Property


    Public Property List() As List(Of cデータ_サービス計画_提供サービス計画書_福祉用具_課題と目標)
        Get
            Return Me.myList
        End Get
        Set(ByVal value As List(Of cデータ_サービス計画_提供サービス計画書_福祉用具_課題と目標))
            myList = value
        End Set
    End Property

    ''' <summary>
    ''' Reads the parent key from the first item only, giving 0 for an empty list; the setter writes
    ''' it into every item, so it has no effect before items are added.
    ''' </summary>
    Public Property FK_親キー() As Integer
        Get
            Dim ret As Integer = 0
            For Each item As cデータ_サービス計画_提供サービス計画書_福祉用具_課題と目標 In Me.myList
                ret = item.FK_福祉用具貸与計画書
                Exit For
            Next
            Return ret
        End Get
        Set(ByVal Value As Integer)
            For Each item As cデータ_サービス計画_提供サービス計画書_福祉用具_課題と目標 In Me.myList
                item.FK_福祉用具貸与計画書 = Value
            Next
        End Set
    End Property

    ''' <summary>
    ''' Same first-item read and all-items write as FK_親キー, with an empty string for an empty list.
    ''' </summary>
    Public Property FK_利用者() As String
        Get
            Dim ret As String = ""
            For Each item As cデータ_サービス計画_提供サービス計画書_福祉用具_課題と目標 In Me.myList
                ret = item.FK_利用者
                Exit For
            Next
            Return ret
        End Get
        Set(ByVal Value As String)
            For Each item As cデータ_サービス計画_提供サービス計画書_福祉用具_課題と目標 In Me.myList
                item.FK_利用者 = Value
            Next
        End Set
    End Property

    Public Property 利用者_氏名() As String
        Get
            Dim ret As String = ""
            For Each item As cデータ_サービス計画_提供サービス計画書_福祉用具_課題と目標 In Me.myList
                ret = item.利用者_氏名
                Exit For
            Next
            Return ret
        End Get
        Set(ByVal Value As String)
            For Each item As cデータ_サービス計画_提供サービス計画書_福祉用具_課題と目標 In Me.myList
                item.利用者_氏名 = Value
            Next
        End Set
    End Property

    Public Sub Clear()
        myList.Clear()
    End Sub

    ''' <summary>
    ''' Only flags the items; nothing leaves the database until SaveData_Ado deletes each flagged
    ''' item that already has an 更新キー.
    ''' </summary>
    Public Sub 削除()
        For Each item As cデータ_サービス計画_提供サービス計画書_福祉用具_課題と目標 In Me.myList
            item._is削除 = True
        Next
    End Sub

    ''' <summary>
    ''' Discards every in-memory item, including deletions not yet saved, then loads each row with
    ''' the given parent key (written as a quoted literal) and orders them by 表示SEQ番号; returns True
    ''' even when no row matches.
    ''' </summary>
    Public Function LoadDataByFK_親キー(ByVal FK_親キー As Integer) As Boolean
        myList.Clear()
        Dim adoObj As cAdo = fc.AdoObj_Seq
        For Each objAdo As cAdo In New SelectAll(DB_TBL_NAME, String.Format("{0} = '{1}'", DB_FK_親キー, FK_親キー), "", adoObj)
            Dim item As New cデータ_サービス計画_提供サービス計画書_福祉用具_課題と目標
            item.LoadData_Ado(objAdo)
            myList.Add(item)
        Next
        Me.Sort()
        Return True
    End Function

    ''' <summary>
    ''' An item whose 更新キー is empty is saved as new even when isNew is False, so a row added to an
    ''' existing plan gets an insert and a fresh primary key. The loop stops at the first failure
    ''' and returns False, and items already written through adoObj stay written; SetSort runs first
    ''' so 表示SEQ番号 follows the row order.
    ''' </summary>
    Public Function SaveData_Ado(ByVal adoObj As cAdo, ByVal isNew As Boolean) As Boolean
        SetSort()
        Dim ret As Boolean
        For Each item As cデータ_サービス計画_提供サービス計画書_福祉用具_課題と目標 In Me.myList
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
    ''' Removes every stored row of the parent in one pass, without looking at the in-memory items
    ''' or their delete flags.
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

    Public Sub Sort(Optional ByVal ソートキー As cデータ_サービス計画_提供サービス計画書_福祉用具_課題と目標.en_ソートキー = cデータ_サービス計画_提供サービス計画書_福祉用具_課題と目標.en_ソートキー.表示SEQ番号)
        ' ソートキー is Shared, so it picks the key for every instance's CompareTo and must be set
        ' before List.Sort runs.
        cデータ_サービス計画_提供サービス計画書_福祉用具_課題と目標.ソートキー = ソートキー
        myList.Sort()
    End Sub

    ''' <summary>
    ''' Deleted items get 0 and so sort ahead of the rest; a live item with _現在行 above 0 takes it as
    ''' its order, otherwise it keeps its loaded 表示SEQ番号. Example: live rows at _現在行 3 and 1 plus
    ''' one deleted row sort as deleted (0), 1, 3.
    ''' </summary>
    Public Sub SetSort()
        For Each item As cデータ_サービス計画_提供サービス計画書_福祉用具_課題と目標 In Me.myList
            If item._is削除 = True Then
                item._現在行 = 0
                item.表示SEQ番号 = 0
            Else
                If item._現在行 > 0 Then
                    item.表示SEQ番号 = item._現在行
                End If
            End If
        Next
        Me.Sort(cデータ_サービス計画_提供サービス計画書_福祉用具_課題と目標.en_ソートキー.表示SEQ番号)
    End Sub

    ''' <summary>
    ''' Each DataRow holds up to four issue/goal pairs in columns suffixed 1 to 4, and the fifth
    ''' live item starts a new row. Example: five live items give row one with slots 1 to 4 and row
    ''' two with slot 1 only. An empty list still yields one row with every column DBNull.
    ''' </summary>
    Public Function Get_印刷データテーブル_H26() As DataTable
        Dim t As New DataTable
        With t.Columns
            For i As Integer = 1 To 4 '課題4件
                .Add("生活全般の解決すべき課題" & i, GetType(System.String))
                .Add("福祉用具利用目標" & i, GetType(System.String))
            Next
        End With
        Dim idx As Integer = 1
        Me.SetSort()
        Dim r As DataRow = t.NewRow
        For Each item As cデータ_サービス計画_提供サービス計画書_福祉用具_課題と目標 In myList
            With item
                If item._is削除 Then Continue For
                If 4 < idx Then
                    t.Rows.Add(r)
                    idx = 1
                    r = t.NewRow
                End If
                r("生活全般の解決すべき課題" & idx) = .生活全般の課題_ニーズ_福祉用具が必要な理由
                r("福祉用具利用目標" & idx) = .福祉用具利用目標
                idx += 1
            End With
        Next
        t.Rows.Add(r)
        Return t
    End Function


End Class 'cデータ_サービス計画_提供サービス計画書_福祉用具_課題と目標リスト

Partial Public Class cデータ_サービス計画_提供サービス計画書_福祉用具_課題と目標
    Inherits cデータ_基本
    Implements IComparable   'ソートのため追加 10/09/04


    Public PK_福祉用具貸与計画書_課題と目標 As Integer
    Public FK_福祉用具貸与計画書 As Integer
    Public 表示SEQ番号 As Integer
    Public FK_利用者 As String
    Public 利用者_氏名 As String
    Public 生活全般の課題_ニーズ_福祉用具が必要な理由 As String
    Public 福祉用具利用目標 As String

    Public Enum en_ソートキー
        表示SEQ番号
        現在行
    End Enum

    Public Shared ソートキー As en_ソートキー = en_ソートキー.表示SEQ番号

    ''' <summary>
    ''' A null argument sorts below this item, and an object of another type raises
    ''' ArgumentException; otherwise the result is the Integer comparison of _現在行 or 表示SEQ番号, chosen
    ''' by the Shared ソートキー.
    ''' </summary>
    Public Function CompareTo(ByVal obj As Object) As Integer Implements IComparable.CompareTo

        'ソート時に適用される比較メソッドです

        'obj が同じかnullである場合
        If obj Is Nothing Then
            '自分自身のほうが大きい
            Return 1
        End If

        '比較できるオブジェクトか調べる
        If Me.GetType() IsNot obj.GetType() Then
            Throw New ArgumentException("別の型とは比較できません。", "obj")
        End If

        '自身の_現在行と比較する
        Dim my_Compare As Integer = 0
        If ソートキー = en_ソートキー.現在行 Then
            my_Compare = _現在行.CompareTo(DirectCast(obj, cデータ_サービス計画_提供サービス計画書_福祉用具_課題と目標)._現在行)
        Else
            'ソートキーで定义したオブジェクト内のプロパティを用いてソートを行う
            my_Compare = Me.表示SEQ番号.CompareTo(DirectCast(obj, cデータ_サービス計画_提供サービス計画書_福祉用具_課題と目標).表示SEQ番号)
        End If



        If my_Compare = 0 Then
        End If

        If my_Compare = 0 Then
        End If

        '値を返す
        Return my_Compare

    End Function
    Public Sub New()
        ' Chains to the main constructor with no item list and the same table name that
        ' DB_TBL_NAME returns in the list class.
        Me.new(Nothing, "T_サービス計画_提供_福祉用具貸与個別援助計画書_課題と目標")
    End Sub

    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)

        ' The names passed to ModifyList are exactly the seven public fields declared above.
        Me.ModifyList("PK_福祉用具貸与計画書_課題と目標")
        Me.ModifyList("FK_福祉用具貸与計画書")
        Me.ModifyList("表示SEQ番号")
        Me.ModifyList("FK_利用者")
        Me.ModifyList("利用者_氏名")
        Me.ModifyList("生活全般の課題_ニーズ_福祉用具が必要な理由")
        Me.ModifyList("福祉用具利用目標")
    End Sub

    Public Overrides Function GetDataClassType() As System.Type
        Return Me.GetType
    End Function

    Dim m削除 As Boolean = False
    Public Property _is削除() As Boolean
        Get
            Return m削除
        End Get
        Set(ByVal Value As Boolean)
            m削除 = Value
        End Set
    End Property

    Dim m現在行 As Integer = 0
    Public Property _現在行() As Integer
        Get
            Return m現在行
        End Get
        Set(ByVal Value As Integer)
            m現在行 = Value
        End Set
    End Property


    ''' <summary>
    ''' For a new item only, the primary key comes from Get最大_計画基準番号_改 on this table's PK column, so
    ''' the list calls this before SaveData_Ado writes the row.
    ''' </summary>
    Public Overrides Function SaveData_Lock直後(ByVal adoObj As cAdo, ByVal isNew As Boolean) As Boolean
        If isNew Then
            Me.PK_福祉用具貸与計画書_課題と目標 = Get最大_計画基準番号_改(adoObj, Me.SQL_TblName, "PK_福祉用具貸与計画書_課題と目標", True, "")
        End If
        Return True
    End Function

    Public Overrides Function SaveData_Ado(ByVal adoObj As cAdo, ByVal isNew As Boolean) As Boolean
        ' A deleted item that was never stored, or is being saved as new, has no row to remove, so it
        ' just reports success.
        If Me.m削除 Then
            If isNew OrElse Me.更新キー = "" Then Return True
            ' The 更新キー is embedded in the SQL with single quotes doubled, so it stays one string
            ' literal.
            adoObj.GetRs_Update(Me.SQL_TblName, String.Format("[更新キー] = '{0}'", Replace(Me.更新キー, "'", "''")))
            Return MyBase.DeleteData_Ado(adoObj)
        End If

        If isNew Then
            ' An empty 更新キー is what the list treats as unsaved; the recordset opened next uses
            ' mV4_Ado.SQL_検索_更新キー with an empty key, and the base SaveData_Ado then writes the
            ' fields.
            Me.更新キー = ""
        End If

        If isNew Then
            adoObj.GetRs_Update(Me.SQL_TblName, mV4_Ado.SQL_検索_更新キー("", False))
        Else
            adoObj.GetRs_Update(Me.SQL_TblName, String.Format("[更新キー] = '{0}'", Replace(Me.更新キー, "'", "''")))
        End If

        Return MyBase.SaveData_Ado(adoObj, isNew)
    End Function
End Class 'cデータ_サービス計画_提供サービス計画書_福祉用具_課題と目標
