''' <summary>Column names of M_登録情報_サービス事業者 that the maintenance code reads and writes by name.</summary>
Public NotInheritable Class en施設
    ''' <summary>
    ''' Each constant's value is its own column name, so code that reads or writes by name depends
    ''' only on these strings.
    ''' </summary>
    Public Const PK_サービス事業者 As String = "PK_サービス事業者"
    Public Const 詳細_訪問看護_医療_特別管理加算 As String = "詳細_訪問看護_医療_特別管理加算"
    Public Const 詳細_訪問看護_医療_重症者管理加算 As String = "詳細_訪問看護_医療_重症者管理加算"
    ''' <summary>
    ''' One facility-division column per era year, 平成23 to 26, for day rehabilitation here and for
    ''' day care from 238.
    ''' </summary>
    Public Const 詳細_通所リハ_平成23年度_施設区分 As String = "詳細_通所リハ_平成23年度_施設区分"
    Public Const 詳細_通所リハ_平成24年度_施設区分 As String = "詳細_通所リハ_平成24年度_施設区分"
    Public Const 詳細_通所リハ_平成25年度_施設区分 As String = "詳細_通所リハ_平成25年度_施設区分"
    Public Const 詳細_通所リハ_平成26年度_施設区分 As String = "詳細_通所リハ_平成26年度_施設区分"
    Public Const 詳細_通所介護_平成23年度_施設区分 As String = "詳細_通所介護_平成23年度_施設区分"
    Public Const 詳細_通所介護_平成24年度_施設区分 As String = "詳細_通所介護_平成24年度_施設区分"
    Public Const 詳細_通所介護_平成25年度_施設区分 As String = "詳細_通所介護_平成25年度_施設区分"
    Public Const 詳細_通所介護_平成26年度_施設区分 As String = "詳細_通所介護_平成26年度_施設区分"
End Class
