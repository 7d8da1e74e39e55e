' Sorts bound lists by a property chosen by name, and defines the record class for one
' training-content master row. The comparer reads the chosen property through reflection and can
' flip the sign of the result for descending order. The record keeps its data in public fields and
' exposes read-only properties for display. GetProperties does not return fields, so only those
' properties can be sort targets. New records get their key as the current maximum plus one while
' saving.
Option Strict Off
Option Explicit On

Imports System.Data.SqlClient
Imports System.Data.Odbc
Imports System.Reflection

Public Class DataSourceComparer(Of T)
    Inherits Comparer(Of T)

    Private _sort_target_property As String
    Public Property SortTargetProperty() As String
        Get
            Return Me._sort_target_property
        End Get
        Set(ByVal value As String)
            ' T needs a public parameterless constructor. The instance is only used to list
            ' property names. Names must match exactly, otherwise the setter throws
            ' ArgumentException.
            Dim obj As T = Activator.CreateInstance(Of T)()
            For Each pro As PropertyInfo In obj.GetType().GetProperties()
                If pro.Name = value Then
                    Me._sort_target_property = pro.Name
                    Return
                End If
            Next
            Throw New ArgumentException("プロパティ名が存在しない")
        End Set
    End Property
    Public Property Ascending() As Boolean


    Public Overrides Function Compare(x As T, y As T) As Integer
        Dim xobj As PropertyInfo = x.GetType().GetProperty(SortTargetProperty)
        Dim yobj As PropertyInfo = y.GetType().GetProperty(SortTargetProperty)

        Dim xvalobj As Object = xobj.GetValue(x, Nothing)
        Dim yvalobj As Object = yobj.GetValue(y, Nothing)

        ' A value whose type does not implement IComparable makes this cast throw.
        Dim xval As IComparable = CType(xvalobj, IComparable)
        ' When x's value is Nothing it sorts before any value; two Nothing values count as
        ' equal.
        If xval Is Nothing Then
            If yvalobj Is Nothing Then
                Return 0 '通常有り得ない
            End If
            ' With a Nothing x, ascending returns -1 and descending returns +1, so Nothing values
            ' come last in descending order.
            Return -1 * IIf(_Ascending, 1, -1)
        End If

        Dim plus As Integer = IIf(_Ascending, 1, -1)

        ' Multiplying by -1 reverses the order. For example, "A" vs "B" gives a negative result
        ' ascending and a positive result descending.
        Return xval.CompareTo(yvalobj) * plus
    End Function
End Class

Public Class cデータ_登録情報_機能訓練_訓練内容
    Inherits cデータ_基本

    Public PK_訓練内容 As Integer
    Public カテゴリ1 As String
    Public カテゴリ2 As String
    Public 有効フラグ As Boolean
    Public 訓練内容名 As String
    Public 単位_強度 As String
    Public 単位_量 As String
    Public 単位_セット As String
    Public ボルグスケールを表示する As Boolean
    Public 特記事項 As String
    Public Function ToString() As String
        Dim str As String = ""
        ' The key is padded to three digits, so 7 gives "PK007". Inactive entries are prefixed
        ' with ×.
        str &= "PK" & Format(PK_訓練内容, "000") & " "
        str &= IIf(有効フラグ, "", "×") & 訓練内容名 & "(" & PK_訓練内容 & ")"
        str &= " カテ：" & カテゴリ1 & "-" & カテゴリ2 & IIf(ボルグスケールを表示する, " ボルグ《表示》", "")
        str &= " 単位《強度：" & 単位_強度 & " 量：" & 単位_量 & " セット：" & 単位_セット & "》"
        str &= " T名=" & Me.TBL_NAME()
        Return str
    End Function
    Public Shared Function TBL_NAME() As String
        Return "M_登録情報_機能訓練_訓練内容"
    End Function

    Public ReadOnly Property _カテゴリ1名() As String
        Get
            Return カテゴリ1
        End Get
    End Property

    Public ReadOnly Property _カテゴリ2名() As String
        Get
            Return カテゴリ2
        End Get
    End Property

    Public ReadOnly Property _訓練内容名() As String
        Get
            Return 訓練内容名
        End Get
    End Property

    Public ReadOnly Property _単位_強度() As String
        Get
            Return 単位_強度
        End Get
    End Property

    Public ReadOnly Property _単位_量() As String
        Get
            ' 量 "回" with セット "3" gives "回 / 3". An empty セット leaves just 量.
            Return 単位_量 & IIf(単位_セット = "", "", " / " & 単位_セット)
        End Get
    End Property
    
    '*****************************************************************
    ' 最終更新日
    Public ReadOnly Property _更新日() As String
        Get
            Return fc.d日付関係.和暦YMDHMS(最終更新日)
        End Get
    End Property

    Public Overrides Function GetDataClassType() As Type
        Return Me.GetType
    End Function

    Sub New()
        ' Activator.CreateInstance in DataSourceComparer relies on this parameterless constructor.
        Me.New(Nothing, TBL_NAME)
    End Sub

    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)
        Me.ModifyList("PK_訓練内容")
    End Sub

    '*****************************************************************
    ' Lock後、キー管理されている場合は、タイムスタンプ採番用にLockされたAdoで、
    ' カウントアップする（このメソッドは、運用で、親クラスの「SaveData()」の
    ' スコープ内でのみ実行）
    Public Overrides Function SaveData_Lock直後(ByVal adoObj As cAdo, ByVal isNew As Boolean) As Boolean
        If isNew = True Then
            ' Only new records get a key: the column's current maximum plus one, for example 12
            ' gives 13. If no row comes back, numbering starts at 1.
            adoObj.GetRs(String.Format("Select Max([PK_訓練内容]) As [Max番号] From [{0}]", TBL_NAME))
            If adoObj.EOF = False Then
                PK_訓練内容 = mAdo.Null2Int(adoObj.GetInt("Max番号")) + 1
            Else
                PK_訓練内容 = 1
            End If
        End If

        Return MyBase.SaveData_Lock直後(adoObj, isNew)
    End Function
    '*****************************************************************
    Public Overrides Sub ClearData()
        MyBase.ClearData()
        ' A cleared, new record starts out active.
        Me.有効フラグ = True
    End Sub
End Class
