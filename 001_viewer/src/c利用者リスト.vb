''' <summary>
''' Two field-only data classes, one holding identifying and billing fields for one 年月 and 様式, the
''' other one form entry with office, month and 件数; 年月_表示用 falls back to 年月 until a display value is
''' set.
''' </summary>
Public Class c利用者リスト
    Public PK_Key As String
    Public 利用者氏名 As String
    Public フリガナ As String
    Public 姓_カナ As String
    Public 名_カナ As String
    Public 証記載保険者番号 As String
    Public 被保険者番号 As String
    Public 交換情報識別番号 As String
    Public 様式 As String

    Public 年月 As String
    Public 給付管理請求区分 As String
    Public ページ As Integer
    Public 事業所番号 As String
    Public 主傷病 As String
End Class
Public Class c様式リスト
    Public 交換情報識別番号 As String
    Public 様式番号 As String
    Public 様式名称 As String
    Public 事業所番号 As String
    Public 事業所番号_表示用 As String
    Public 事業所名称 As String
    Public 年月 As String
    Private _年月_表示用 As String
    Public Property 年月_表示用() As String
        Get
            ' VB's = "" treats Nothing as empty, so an unset value returns 年月, and setting ""
            ' restores that fallback.
            If _年月_表示用 = "" Then Return 年月 Else Return _年月_表示用
        End Get
        Set(ByVal Value As String)
            _年月_表示用 = Value
        End Set
    End Property


    Public 件数 As Integer
End Class
