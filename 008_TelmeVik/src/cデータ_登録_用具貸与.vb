' Stores one rental-equipment registration record from the table M_登録情報_福祉用具: product name and
' kana, rental kind, provider key, product code, price, notes, and contact details for up to three
' companies. New records default to active and receive their six-digit registration code during
' the locked part of the save. After the base class saves or deletes the row, the cache manager's
' rental-equipment information is refreshed from the same connection. The record answers False
' when asked whether adding a new row needs confirmation.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Public Class cデータ_登録_用具貸与
    Inherits cデータ_基本

    Public 登録コード As String
    Public 有効フラグ As Boolean
    Public 商品名 As String
    Public 商品名_カナ As String
    Public 貸与品の種類 As String
    Public FK_サービス事業者 As String
    Public 商品コード As String
    Public 価格 As String
    Public 備考 As String

    Public 会社名1 As String
    Public 会社_担当者名1 As String
    Public 会社_TEL1 As String
    Public 会社_FAX1 As String
    Public 会社_コメント1 As String

    Public 会社名2 As String
    Public 会社_担当者名2 As String
    Public 会社_TEL2 As String
    Public 会社_FAX2 As String
    Public 会社_コメント2 As String

    Public 会社名3 As String
    Public 会社_担当者名3 As String
    Public 会社_TEL3 As String
    Public 会社_FAX3 As String
    Public 会社_コメント3 As String

    Public Overrides Function GetDataClassType() As System.Type
        Return Me.[GetType]
    End Function

    Public Sub New()
        ' The parameterless form builds a record with no control list that is bound to
        ' M_登録情報_福祉用具.
        Me.New(Nothing, "M_登録情報_福祉用具")
    End Sub
    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)
        Me.ModifyList("登録コード")
    End Sub
    Public Overrides Sub ClearData()
        MyBase.ClearData()
        '//*プロパティー初期値の設定
        '//  *全体フラグの初期値 (システムからのデフォルト値)
        '2003.07.25-有効フラグの既定値を「True」に変更--
        Me.有効フラグ = True
    End Sub

    Public Overrides Function LoadData_Ado(ByVal adoObj As cAdo) As Boolean
        Dim bResult As Boolean = MyBase.LoadData_Ado(adoObj)
        Return bResult
    End Function

#Region "データの検証                              ---------------------------------------------------"
    Public Overrides Function Is保存時に新規追加確認必要(ByRef oMsgInf As String) As Boolean
        Return False
    End Function
#End Region

#Region "データの保存                              ---------------------------------------------------"
    Public Overrides Function SaveData_Lock直後(ByVal adoObj As cAdo, ByVal isNew As Boolean) As Boolean
        ' The code is assigned only for new rows, while the lock is held. For example, a returned
        ' value of "41" gives Val 41, then "00000041", and Right keeps "000041"; a non-numeric
        ' value gives Val 0 and "000000".
        If isNew Then
            '新規の場合
            Me.登録コード = Right("000000" & Val(Get最大_計画基準番号_改(adoObj, "M_登録情報_福祉用具", "登録コード", True, "")), 6)
        End If
        Return True
    End Function

    Public Overrides Function SaveData_Ado(ByVal adoObj As cAdo, ByVal isNew As Boolean) As Boolean
        If isNew Then
            '新規の場合
        Else
            '更新の場合

        End If

        If MyBase.SaveData_Ado(adoObj, isNew) = False Then : Return False
        End If

        ' Reached only after the base save succeeded, so the cached rental-equipment data is
        ' refreshed only when the row was written.
        Call mCashManager.Update管理情報_用具貸与情報(adoObj)

        Return True
    End Function
    Public Overrides Function DeleteData_Ado(ByVal adoObj As cAdo) As Boolean
        If MyBase.DeleteData_Ado(adoObj) = False Then : Return False
        End If

        ' Refreshes the cache only after the base delete returned True.
        Call mCashManager.Update管理情報_用具貸与情報(adoObj)

        Return True
    End Function
#End Region

End Class
