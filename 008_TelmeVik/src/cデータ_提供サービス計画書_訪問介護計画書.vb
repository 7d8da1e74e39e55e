''' <summary>
''' The home-help plan that belongs one-to-one to a provider plan's base record (FK_計画基準); the
''' base record creates and copies it.
''' </summary>
Public Class cデータ_提供サービス計画書_訪問介護計画書
    Inherits cデータ_基本

    Public FK_計画基準 As Integer
    Public 計画書番号 As Integer
    Public FK_利用者 As String
    Public 利用者_氏名 As String
    Public 作成日 As Date
    Public 作成者 As String
    ''' <summary>The plan's goals and what the helpers do, with the points to take care of.</summary>
    Public 長期目標 As String
    Public 短期目標 As String
    Public サービス内容 As String
    Public 留意事項 As String

    Public Sub New()
        Me.New(Nothing, "T_サービス計画_提供_訪問介護計画書")
    End Sub
    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)
    End Sub

    Public Overrides Function GetDataClassType() As System.Type
        Return Me.GetType
    End Function
End Class
