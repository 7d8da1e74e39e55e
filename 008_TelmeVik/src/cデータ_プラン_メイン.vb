Option Strict On
Option Explicit On

Public Class cデータ_プラン_メイン
    Inherits cデータ_基本
    ''' <summary>
    ''' データクラスのタイプを返す
    ''' </summary>
    Public Overrides Function GetDataClassType() As System.Type
        ' Returns the runtime type, so a derived instance reports its own class.
        Return [GetType]()
    End Function

    ''' <summary>
    ''' プライマリキー計画書ID
    ''' </summary>
    Public PK_プラン_メイン As String

    ''' <summary>
    ''' 外部キー利用者ID
    ''' </summary>
    Public FK_利用者 As String

    ''' <summary>
    ''' ケアプラン対象年月
    ''' </summary>
    Public ケアプラン_対象年月 As Integer

    ''' <summary>
    ''' ケアプラン状態
    ''' </summary>
    Public ケアプラン_状態 As String

    '==========================================================================================
    ' コンストラクタ
    Sub New()
        ' The parameterless form always targets the monthly-unit table the schedule screen uses and
        ' passes no item list.
        MyClass.New(Nothing, "T_予定管理_月単位情報")
    End Sub

    Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)
    End Sub

End Class
