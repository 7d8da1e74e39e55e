' Defines five private string constants for table names, each equal to its constant name without
' the C_ prefix.
Partial Module mMaintenance
    ' Table names DoMaintenance opens by constant.
    Private Const C_K_管理情報 As String = "K_管理情報"
    Private Const C_M_登録情報_サービス事業者 As String = "M_登録情報_サービス事業者"
    Private Const C_M_登録情報_祝祭日 As String = "M_登録情報_祝祭日"
    Private Const C_M_登録情報_自社 As String = "M_登録情報_自社"
    Private Const C_M_初期値情報 As String = "M_初期値情報"
End Module
