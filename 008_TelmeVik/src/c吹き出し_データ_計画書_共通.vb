''' <summary>
''' Holds the data behind one weekly-plan service dialog: the list of weekly schedule records, the
''' original record and the billing user information passed to the constructor. The constructor puts
''' the given record into a new list and also keeps it as the original, so list element 0 and the
''' original start as the same object. The base class receives the item list and an empty string.
''' </summary>
Public Class c吹き出し_データ_計画書_共通
    Inherits cデータ_基本

    Private mスケジュールデータ As List(Of c週間DB_計画書)    '（再取得してない）週間計画書スケジュールデータ
    Public mOrg週間スケジュール As c週間DB_計画書    '原本

    Private m請求_利用者情報 As c請求_利用者情報

    Public Overrides Function GetDataClassType() As System.Type
        Return Me.GetType
    End Function
    Public Property スケジュールデータ() As List(Of c週間DB_計画書)
        Get
            Return mスケジュールデータ
        End Get
        Set(ByVal value As List(Of c週間DB_計画書))
            mスケジュールデータ = value
        End Set
    End Property
    Public ReadOnly Property 請求_利用者情報() As c請求_利用者情報
        Get
            Return m請求_利用者情報
        End Get
    End Property
    Public Sub New(ByVal itemList As List(Of cItemData), ByRef i請求_利用者情報 As c請求_利用者情報, ByRef iスケジュールデータ As c週間DB_計画書)
        MyBase.New(itemList, "")
        mスケジュールデータ = New List(Of c週間DB_計画書)
        スケジュールデータ.Add(iスケジュールデータ)
        mOrg週間スケジュール = iスケジュールデータ
        m請求_利用者情報 = i請求_利用者情報

    End Sub

End Class
