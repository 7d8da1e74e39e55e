''' <summary>
''' New-certificate dialog of the client's insurance screen. Its placeholder numbers: the insurer the
''' cache manager keeps in M_登録情報_保険者 for provisional certificates, and the self-created office
''' (事業所番号 9999999999, 名称 自己作成) it keeps in M_登録情報_サービス事業者.
''' </summary>
Public Class d被保険者証新規作成
    Inherits System.Windows.Forms.Form

    Public Const Prefix仮保険者番号 As String = "999999"
    Public Const Prefix仮保険者名 As String = "仮保険者"
    Public Const Prefix仮事業所番号_自己作成 As String = "9999999999"
End Class
