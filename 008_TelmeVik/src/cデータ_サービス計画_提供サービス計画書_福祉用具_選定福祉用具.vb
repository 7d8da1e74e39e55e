''' <summary>
''' Holds one selected welfare-equipment row of a plan and maps its public fields to a table through
''' the base class. A shared sort key chooses whether instances order by display sequence or by
''' current row. Save hooks assign a new primary key after the lock step, and delete rows flagged as
''' deleted instead of writing them. Two loaders fill item, units and model from other records,
''' taking units as a tenth of the price.
''' </summary>
Public Class cデータ_サービス計画_提供サービス計画書_福祉用具_選定福祉用具
    Inherits cデータ_基本
    Implements IComparable

    Public PK_福祉用具貸与計画書_選定福祉用具 As Integer


    Public FK_福祉用具貸与計画書 As Integer


    Public 表示SEQ番号 As Integer


    Public FK_利用者 As String

    Public 利用者_氏名 As String
    Public 品目 As String
    Public 単位数 As String
    Public 機種_型式 As String
    Public 選定理由 As String

    Public Enum en_ソートキー
        表示SEQ番号
        現在行
    End Enum
    ''' <summary>
    ''' Shared, so setting it changes the ordering for every instance; set it before sorting.
    ''' </summary>
    Public Shared ソートキー As en_ソートキー = en_ソートキー.表示SEQ番号
    ''' <summary>
    ''' Nothing sorts before every instance (returns 1), and a different runtime type throws; equal
    ''' keys return 0, so ties keep no defined order.
    ''' </summary>
    Public Function CompareTo(obj As Object) As Integer Implements IComparable.CompareTo
        ' まず参照を比較します 
        If obj Is Nothing Then
            Return 1
        End If
        ' 次に同じ型をもつか比較します 
        If Me.GetType() IsNot obj.GetType() Then
            Throw New ArgumentException("別の型とは比較できません。", "obj")
        End If
        Dim i As Integer = 0
        If ソートキー = en_ソートキー.現在行 Then
            i = _現在行.CompareTo(CType(obj, cデータ_サービス計画_提供サービス計画書_福祉用具_選定福祉用具)._現在行)
        Else
            i = 表示SEQ番号.CompareTo(CType(obj, cデータ_サービス計画_提供サービス計画書_福祉用具_選定福祉用具).表示SEQ番号)
        End If
        ' その他  
        If i = 0 Then

        End If
        If i = 0 Then

        End If
        Return i
    End Function


    ''' <summary>
    ''' When true, SaveData_Ado deletes the stored row instead of writing it.
    ''' </summary>
    Private m削除 As Boolean = False

    Public Property _is削除() As Boolean

        Get
            Return m削除
        End Get
        Set(ByVal Value As Boolean)
            m削除 = Value
        End Set

    End Property
    Private m現在行 As Integer = 0
    Public Property _現在行() As Integer
        Get
            Return m現在行
        End Get
        Set(ByVal Value As Integer)
            m現在行 = Value
        End Set
    End Property

    Public Sub New()
        Me.New(Nothing, "T_サービス計画_提供_福祉用具貸与個別援助計画書_選定福祉用具")
    End Sub
    ''' <summary>
    ''' Each registered name matches one of the public fields above.
    ''' </summary>
    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)

        Me.ModifyList("PK_福祉用具貸与計画書_選定福祉用具")
        Me.ModifyList("FK_福祉用具貸与計画書")
        Me.ModifyList("表示SEQ番号")
        Me.ModifyList("FK_利用者")
        Me.ModifyList("利用者_氏名")
        Me.ModifyList("品目")
        Me.ModifyList("単位数")
        Me.ModifyList("機種_型式")
        Me.ModifyList("選定理由")

    End Sub
    Public Overrides Function GetDataClassType() As Type
        Return Me.GetType
    End Function

    Public Overrides Function SaveData_Lock直後(ByVal adoObj As cAdo, ByVal isNew As Boolean) As Boolean
        If isNew = True Then
            ' Only new rows get a key here; SaveData_Ado then writes the row with it.
            Me.PK_福祉用具貸与計画書_選定福祉用具 = Get最大_計画基準番号_改(adoObj, SQL_TblName, "PK_福祉用具貸与計画書_選定福祉用具", True, "")
        End If
        Return True
    End Function
    Public Overrides Function SaveData_Ado(ByVal adoObj As cAdo, ByVal isNew As Boolean) As Boolean
        ' A deleted row with an empty update key was never stored, or is being saved as new, so there
        ' is nothing to remove and the save still succeeds.
        If Me.m削除 = True Then
            If isNew OrElse Me.更新キー = "" Then
                Return True
            End If
            ' Single quotes are doubled so the key can sit inside the SQL literal, and Nothing is
            ' treated as an empty key.
            adoObj.GetRs_Update(SQL_TblName, String.Format("[更新キー] = '{0}'", If(Me.更新キー, "").Replace("'", "''")))
            Return MyBase.DeleteData_Ado(adoObj)
        End If

        If isNew Then
            Me.更新キー = ""
        End If
        ' A new row opens the recordset with the empty-key search, while an existing row is
        ' located by its own update key before the base save writes the fields.
        If isNew Then
            Call adoObj.GetRs_Update(SQL_TblName, mV4_Ado.SQL_検索_更新キー("", False))
        Else
            Call adoObj.GetRs_Update(SQL_TblName, String.Format("[更新キー] = '{0}'", If(Me.更新キー, "").Replace("'", "''")))
        End If
        Return MyBase.SaveData_Ado(adoObj, isNew)
    End Function


    Public Function LoadData_cデータ_登録_用具貸与(福祉用具情報 As cデータ_登録_用具貸与) As Boolean
        品目 = m用具貸与リスト.get貸与品の種類_名称(福祉用具情報.貸与品の種類)

        ' Example: a price of 1234 gives 123.4, stored as "123"; a price under 10 gives less than
        ' 1, so 単位数 keeps its previous value.
        Dim w月単位数 As Single = fc.ToInt(福祉用具情報.価格, False) * 0.1F
        If w月単位数 >= 1 Then
            単位数 = w月単位数.ToString("0")
        End If
        機種_型式 = 福祉用具情報.商品名
        Return True
    End Function
    Public Function LoadData_c月間DB_データ(福祉用具情報 As c月間DB_データ) As Boolean
        ' Only the text after the first dot is kept, e.g. "12.abc" gives "abc"; with no dot, or a
        ' dot in first position, 品目 is left unchanged.
        Dim i As Integer = 福祉用具情報.対象_17_貸与品の種類.IndexOf(".")
        If i > 0 Then
            品目 = 福祉用具情報.対象_17_貸与品の種類.Substring(i + 1)
        End If
        Dim w月単位数 As Single = 福祉用具情報.対象_17_貸与品の価格 * 0.1F


        If w月単位数 >= 1 Then
            単位数 = w月単位数.ToString("0")
        End If
        機種_型式 = 福祉用具情報.対象_17_商品名
        Return True
    End Function
End Class
