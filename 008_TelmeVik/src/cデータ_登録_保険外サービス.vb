''' <summary>
''' Holds one registered non-insurance charge item as public fields stored in the table
''' "M_登録情報_保険外サービス" through the base data class. Loading fills in a default link to insurance
''' services and can force the calculation unit. Saving and deleting call
''' mCashManager.Update管理情報_課金情報, but only after the base operation succeeds. An indexer maps a care
''' service type code to one of the per-type flags, and ToString builds a one-line summary of the
''' item.
''' </summary>
Public Class cデータ_登録_保険外サービス
    Inherits cデータ_基本


    Public 課金コード As String
    Public 名称カナ As String
    Public 課金名称 As String
    Public FK_サービス事業者 As String          '結局イラナカッタ
    Public 有効フラグ As Boolean


    Public 無効理由 As String
    Public 備考 As String
    Public 分類 As String
    Public 金額 As Integer
    Public 料金計算単位 As String               ''''廃止。1.1回 固定　
    Public 刻み単位 As String
    Public 医療費控除の対象とする As Boolean
    Public 小数点以下処理 As String

    Public 介護保険サービス種類との関連 As String
    Public 種類11_訪問介護 As Boolean
    Public 種類12_訪問入浴 As Boolean
    Public 種類13_訪問看護 As Boolean
    Public 種類14_訪問リハ As Boolean
    Public 種類15_通所介護 As Boolean
    Public 種類16_通所リハ As Boolean
    Public 種類17_用具貸与 As Boolean
    Public 種類31_療養指導 As Boolean
    Public 種類71_夜間対応型訪問介護 As Boolean
    Public 種類72_地域密着通所介護 As Boolean
    Public 種類73_小規模多機能 As Boolean
    Public 種類76_定期巡回 As Boolean
    Public 種類77_複合型サービス As Boolean
    Public 種類99_ダミー As Boolean                     'H24/3追加

    Public 保険外単独専用_サービス種類 As String
    Public 回数を印刷しない As Boolean                  'H30.4追加
    Public 社会福祉法人軽減の対象とする As String
    Public Property 回数 As Integer                     'ダミー読込データ用
    Public 通所日付別で表示対象とする As Boolean

    Public Shadows Function ToString() As String
        Dim s As String = ""


        ' "＿" marks a valid item and "×" an invalid one.
        s &= IIf(Me.有効フラグ, "＿", "×")
        s &= 課金名称 & "(" & 課金コード & ")"
        ' 【単独】 is shown when cVal.Isなし judges the link field empty, otherwise 《付帯》.
        s &= " " & IIf(cVal.Isなし(Me.介護保険サービス種類との関連), "【単独】", "《付帯》")

        ' Only parsed values 1, 2 and 3 get a label; anything else shows " ？？".
        If 1 = fc.ToInt(料金計算単位, False) Then
            s &= " １回"
        ElseIf 2 = fc.ToInt(料金計算単位, False) Then
            s &= " 時間"
        ElseIf 3 = fc.ToInt(料金計算単位, False) Then
            s &= " 都度"
        Else
            s &= " ？？"
        End If
        ' For example, a 金額 of 12345 is shown as "12,345".
        s &= " 単価：" & Format(Me.金額, "##,##0")

        s &= " 対象サービス種類：" & 保険外単独専用_サービス種類 & " " & IIf(Me.通所日付別で表示対象とする, "●通所日付別用●", "")


        Return s
    End Function

    Public Overrides Function GetDataClassType() As System.Type

        Return Me.GetType

    End Function

    Public ev As Boolean
    Public 一括作成情報 As String

    Public Sub New()
        ' Uses no item list and the fixed table name.
        Me.New(Nothing, "M_登録情報_保険外サービス")
    End Sub

    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)
        ' Runs after base construction and passes the field name, not its value.
        ModifyList(NameOf(一括作成情報))
    End Sub

    Public Overrides Sub ClearData()
        MyBase.ClearData()

        ' Records start out valid after the base clears them.
        Me.有効フラグ = True

    End Sub

    Public Overrides Function LoadData_Ado(ByVal adoObj As cAdo) As Boolean
        Dim b As Boolean
        b = MyBase.LoadData_Ado(adoObj)

        ' An empty link becomes "2.あり", so the next line sees a leading 2 and sets the unit to
        ' "1.１回毎". Values starting with "1" keep their stored unit. Both steps run even when the
        ' base load returned False.
        If "" = 介護保険サービス種類との関連 Then 介護保険サービス種類との関連 = "2.あり"
        If 2 <= fc.ToInt(Mid(Me.介護保険サービス種類との関連, 1, 1), False) Then Me.料金計算単位 = "1.１回毎"

        Return b
    End Function
    Public Overrides Function Is保存時に新規追加確認必要(ByRef oMsgInf As String) As Boolean
        ' Saving never asks to confirm a new addition.
        Return False
    End Function
    Public Overrides Function SaveData_Ado(ByVal adoObj As cAdo, ByVal isNew As Boolean) As Boolean

        If isNew Then
        Else

        End If


        ' A failed base save returns False without updating mCashManager.
        If Not MyBase.SaveData_Ado(adoObj, isNew) Then Return False
        mCashManager.Update管理情報_課金情報(adoObj)
        Return True
    End Function
    Public Overrides Function DeleteData_Ado(ByVal adoObj As cAdo) As Boolean

        If Not MyBase.DeleteData_Ado(adoObj) Then Return False
        ' A failed base delete returns False without updating mCashManager.
        mCashManager.Update管理情報_課金情報(adoObj)
        Return True
    End Function


    'サービス毎
    Default Public ReadOnly Property Is対象_サービス種類(ByVal syurui As Integer) As Boolean
        Get
            ' Codes 61–67 share the flags of 11–17, so 65 returns 種類15_通所介護.
            If 11 = syurui OrElse 61 = syurui Then Return 種類11_訪問介護
            If 12 = syurui OrElse 62 = syurui Then Return 種類12_訪問入浴
            If 13 = syurui OrElse 63 = syurui Then Return 種類13_訪問看護
            If 14 = syurui OrElse 64 = syurui Then Return 種類14_訪問リハ
            If 15 = syurui OrElse 65 = syurui Then Return 種類15_通所介護
            If 16 = syurui OrElse 66 = syurui Then Return 種類16_通所リハ
            If 17 = syurui OrElse 67 = syurui Then Return 種類17_用具貸与

            ' Code 34 shares the 31 flag, 74 shares 72 and 75 shares 73.
            If 31 = syurui OrElse 34 = syurui Then Return 種類31_療養指導
            If 72 = syurui OrElse 74 = syurui Then Return 種類72_地域密着通所介護
            If 71 = syurui Then Return 種類71_夜間対応型訪問介護
            If 73 = syurui OrElse 75 = syurui Then Return 種類73_小規模多機能
            If 77 = syurui Then Return 種類77_複合型サービス
            If 76 = syurui Then Return 種類76_定期巡回

            ' Any unmatched code, including 99, returns False. 種類99_ダミー is never read here.
            Return False
        End Get
    End Property

End Class
