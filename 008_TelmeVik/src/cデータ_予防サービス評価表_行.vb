''' <summary>
''' Holds one row of a multi-row service evaluation table, with one public field per column. The
''' parameterless constructor binds the row to a fixed table name with no item list, and both
''' constructors call ModifyList for five key and identity columns. The interface sort number reads
''' and writes 計画書番号 directly, and GetDataClassType reports the runtime type.
''' </summary>
Public Class cデータ_予防サービス評価表_行
    Inherits cデータ_基本
    Implements Iデータ_複数行入力クラス

    Public Overrides Function GetDataClassType() As System.Type
        Return Me.GetType
    End Function
    Public Sub New()
        MyClass.New(Nothing, "T_サービス計画_予防_サービス評価表02_詳細")
    End Sub
    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)
        Call ModifyList("FK_計画_基準")
        Call ModifyList("FK_利用者")
        Call ModifyList("姓名")
        Call ModifyList("計画書番号")
        Call ModifyList("計画変更日")

    End Sub
    Public Property 表示用ソート番号 As Integer Implements Iデータ_複数行入力クラス.表示用ソート番号
        Get
            Return 計画書番号
        End Get
        Set(ByVal value As Integer)
            計画書番号 = value
        End Set
    End Property

    Public FK_計画_基準 As Integer
    Public 計画変更日 As DateTime
    Public FK_利用者 As String
    Public 姓名 As String
    Public 計画書番号 As Integer
    Public 目標 As String
    Public 達成状況 As String
    Public 達成 As String
    Public 本人家族の意見 As String
    Public 計画作成者の評価 As String
    Public 評価期間 As String
    Public 今後の方針 As String

End Class
