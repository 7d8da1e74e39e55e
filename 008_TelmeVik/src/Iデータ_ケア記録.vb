''' <summary>
''' Care-record data contract: read-only display strings, an integer category number, date and
''' number sort keys, a service type, a factory for a new-or-existing record dialog, and row-control
''' display.
''' </summary>
Public Interface Iデータ_ケア記録

    ReadOnly Property GetString内容() As String
    ReadOnly Property GetString記録日時() As String
    ReadOnly Property GetString記録者() As String

    ReadOnly Property GetString分類() As String
    ReadOnly Property GetString分類番号() As Integer
    ReadOnly Property GetString職員情報() As String

    ReadOnly Property GetDateソート用日付() As DateTime
    ReadOnly Property GetIntソート用番号() As Integer

    ReadOnly Property Getサービス種類() As String

    Function CreateDlgケア記録(ByVal IsNew As Boolean, ByVal 設定画面ID As String) As System.Windows.Forms.Form


    ''' <summary>
    ''' データをコントロールに表示する
    ''' </summary>
    ''' <remarks></remarks>
    Sub Showデータtoケア記録行Ctl(ByVal Ctl As TelmeVik.ケア記録行表示Ctl, ByVal m検索_職種 As String)
End Interface
