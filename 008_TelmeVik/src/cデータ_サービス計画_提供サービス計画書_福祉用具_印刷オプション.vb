''' <summary>
''' Bundles the print options for the plan into one object that its constructor fills completely: an
''' en.印刷_セキュリティ考慮 mode, two Boolean flags and a text. Each property reads and writes its private
''' field directly, with no validation, so a Nothing text is kept as given.
''' </summary>
Public Class cデータ_サービス計画_提供サービス計画書_福祉用具_印刷オプション

    Private mIs個人情報印刷抑止 As en.印刷_セキュリティ考慮
    Private mIs管理番号印刷 As Boolean
    Private mIs自社情報印刷 As Boolean
    Private m同意欄文言 As String

    Public Property Is個人情報印刷抑止() As en.印刷_セキュリティ考慮
        Get
            Return mIs個人情報印刷抑止
        End Get
        Set(value As en.印刷_セキュリティ考慮)
            mIs個人情報印刷抑止 = value
        End Set
    End Property

    Public Property Is管理番号印刷() As Boolean
        Get
            Return mIs管理番号印刷
        End Get
        Set(value As Boolean)
            mIs管理番号印刷 = value
        End Set
    End Property

    Public Property Is自社情報印刷() As Boolean
        Get
            Return mIs自社情報印刷
        End Get
        Set(value As Boolean)
            mIs自社情報印刷 = value
        End Set
    End Property

    Public Property 同意欄文言() As String
        Get
            Return m同意欄文言
        End Get
        Set(value As String)
            m同意欄文言 = value
        End Set
    End Property

    Public Sub New(Is個人情報印刷抑止 As en.印刷_セキュリティ考慮, _
                   Is管理番号印刷 As Boolean, _
                   Is自社情報印刷 As Boolean, _
                   同意欄文言 As String)

        ' The parameters share the property names, so Me. is needed to assign to the properties
        ' rather than to the parameters.
        Me.Is個人情報印刷抑止 = Is個人情報印刷抑止
        Me.Is管理番号印刷 = Is管理番号印刷
        Me.Is自社情報印刷 = Is自社情報印刷
        Me.同意欄文言 = 同意欄文言
    End Sub


End Class
