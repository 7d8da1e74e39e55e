''' <summary>いわゆる行を使用する場合はこれを継承する</summary>
Public Class cデータ_計画書2_詳細
    Inherits cデータ_基本
    Implements Iデータ_複数行入力クラス

    ''' <summary>
    ''' Public fields hold one detail row's values, and 計画書2番号 also serves as the row's display sort
    ''' number.
    ''' </summary>
    Public 姓名 As String
    Public FK_利用者 As String
    Public FK_計画_基準 As Integer
    Public 計画書2番号 As Integer
    Public 課題_見出し As String
    Public 課題 As String
    Public 長期目標 As String
    Public 長期目標_期間 As String
    Public 短期目標 As String
    Public 短期目標_期間 As String
    Public サービス内容 As String
    Public サービス種別 As String
    Public 提供事業所 As String
    Public 頻度 As String
    Public 期間 As String


    Public Overrides Function ToString() As String
        Return String.Format("ソート番号:{0}　FK_計画_基準:{1}", 計画書2番号, FK_計画_基準)
    End Function

    Public Overrides Function GetDataClassType() As System.Type
        Return Me.GetType
    End Function

    Public Sub New()
        ' Passes no item list and the plan-2 table name, so a blank row made for padding targets
        ' T_サービス計画_居宅_計画書2.
        Me.New(Nothing, "T_サービス計画_居宅_計画書2")
    End Sub


    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)
        ' Applies the base ModifyList to the four columns that tie the row to its user, name, plan
        ' basis and sort order.
        MyBase.ModifyList("FK_計画_基準")
        MyBase.ModifyList("FK_利用者")
        MyBase.ModifyList("姓名")
        MyBase.ModifyList("計画書2番号")
    End Sub

    ''' <summary>表示順と判定プロパティ</summary>
    Public Property 表示用ソート番号 As Integer Implements Iデータ_複数行入力クラス.表示用ソート番号
        Get
            ' Uses the same storage as 計画書2番号, so setting either one changes both.
            Return 計画書2番号
        End Get
        Set(ByVal value As Integer)
            計画書2番号 = value
        End Set
    End Property

End Class
