''' <summary>
''' Data class for one row of the T_請求管理_売上情報CSV table, holding the target month, creation time,
''' result text and CSV text. Database access comes from cデータ_基本 through the two constructors and
''' GetDataClassType.
''' </summary>
Public Class cデータ_TMS_DB格納用
    Inherits cデータ_基本

#Region "Props"
    Public 対象年月 As Integer
    Public 作成日時 As DateTime
    Public 実行結果 As String
    Public CSVデータ As String
#End Region 'Props

#Region "Get テーブル名"
    Public Shared ReadOnly Property _TBL名() As String
        Get
            Return "T_請求管理_売上情報CSV"
        End Get
    End Property

    Public Overrides Function GetDataClassType() As System.Type
        Return Me.GetType
    End Function
#End Region 'Get テーブル名

#Region "Constructors"
    Public Sub New(ByVal adoObj As cAdo)
        MyBase.New(adoObj)
    End Sub
    Public Sub New()
        MyBase.New()
    End Sub

#End Region 'Constructors

#Region "Methods"

#End Region 'Methods
End Class
