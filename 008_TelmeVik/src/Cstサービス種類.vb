''' <summary>
''' Service kind codes (the two-digit kind of a care-insurance service code) under the names the
''' initial-value screen lists them by.
''' </summary>
Public Module Cstサービス種類
    Public Const Cst_サービス種類_介護_訪問介護 As Integer = 11
    Public Const Cst_サービス種類_介護_訪問入浴 As Integer = 12
    Public Const Cst_サービス種類_介護_訪問看護 As Integer = 13
    Public Const Cst_サービス種類_介護_訪問リハ As Integer = 14
    Public Const Cst_サービス種類_介護_通所介護 As Integer = 15
    Public Const Cst_サービス種類_介護_通所リハ As Integer = 16
    Public Const Cst_サービス種類_介護_用具貸与 As Integer = 17
    Public Const Cst_サービス種類_医療_療養管理指導 As Integer = 31
    Public Const Cst_サービス種類_地域_夜間対応型訪問介護 As Integer = 71
    Public Const Cst_サービス種類_地域_小規模多機能 As Integer = 73
    Public Const Cst_サービス種類_地域_定期巡回 As Integer = 76
    Public Const Cst_サービス種類_地域_複合型 As Integer = 77
End Module
