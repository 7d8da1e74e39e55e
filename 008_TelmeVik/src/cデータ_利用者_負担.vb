' Holds one user's cost-burden record for table T_利用者情報_負担額 as public fields that the base data
' class loads, shows and saves: insurer numbers, the 制度 type, reduction rates, the validity
' period, limit amounts and service-type flags. Data2Screen takes a snapshot of the period and 制度,
' and Is保存時に新規追加確認必要 compares against that snapshot. On first save the key is built from the
' selected user. After a successful save or delete, the user's management info is refreshed in the
' same cAdo.
Option Strict Off
Option Explicit On
Public Class cデータ_利用者_負担 : Inherits cデータ_基本

    Public PK_負担額 As String
    Public FK_利用者 As String

    Public 保険者番号 As String
    Public 被保険者番号 As String

    '   介護保険
    '       住所地特例
    Public 制度 As String
    Public 制度_その他 As String

    '   利用（利用サービス）
    '       助成費の支給 10 : なし
    '       利用者負担割合  9 : 小数点
    Public 助成費の支給方法 As String
    Public 利用者負担割合_小数点付き As String

    '       社福_食費のみ_軽減率 12 : 
    '       社福_居住費のみ_軽減率 13 : 
    Public 社福_食費のみ_軽減率 As Int32
    Public 社福_居住費のみ_軽減率 As Int32

    '   負担
    '       交付年月日 14 : 10.10
    '       有効期間 15 : 11.7-10
    Public 交付年月日 As DateTime
    Public 有効期間_開始 As DateTime
    Public 有効期間_終了 As DateTime

    '       特定負担限度額（介護）  21 : 
    Public 特定負担限度額_食費 As Int32
    Public 特定負担限度額_ユニット型個室 As Int32
    Public 特定負担限度額_ユニット型準個室 As Int32
    Public 特定負担限度額_従来型個室 As Int32
    Public 特定負担限度額_多床室 As Int32

    Public 種類11_訪問介護 As Boolean
    Public 種類12_訪問入浴 As Boolean
    Public 種類13_訪問看護 As Boolean
    Public 種類14_訪問リハ As Boolean
    Public 種類15_通所介護 As Boolean
    Public 種類16_通所リハ As Boolean
    Public 種類17_用具貸与 As Boolean

    Public 種類21_短期生活 As Boolean
    Public 種類22_短期老健 As Boolean
    Public 種類23_短期医療 As Boolean

    Public 種類31_療養指導 As Boolean
    Public 種類32_痴呆共同 As Boolean

    Public 種類33_特定施設 As Boolean
    Public 種類43_サービス計画 As Boolean

    Public 種類51_老人福祉施設 As Boolean
    Public 種類52_老人保健施設 As Boolean
    Public 種類53_療養医療施設 As Boolean
    Public 種類71_地域密着夜間対応訪問介護 As Boolean
    Public 種類72_地域密着通所介護 As Boolean
    Public 種類73_小規模多機能 As Boolean
    Public 種類38_短期痴呆共同 As Boolean
    Public 種類76_定期巡回随時訪問介護看護 As Boolean
    Public 種類77_複合型サービス As Boolean

    Public 種類27_特定施設短期利用 As Boolean
    Public 種類28_地域特定施設短期利用 As Boolean

    Public 小数点以下の調整方法 As String
    Public 軽減額の算定方法 As String

    Public Overrides Function GetDataClassType() As System.Type
        Return Me.GetType
    End Function

    ''' <summary>
    ''' Builds a summary of the user name from the cache, the key in brackets, 制度, payment method
    ''' and the era-dated period. When 制度 parses as 2, it adds the ratio and both reduction rates.
    ''' When it parses as 3, it adds the ratio as a 給付率 in "x/100 %" form. Because it is Overloads,
    ''' not Overrides, a call through an Object reference still runs Object.ToString.
    ''' </summary>
    Public Overloads Function ToString() As String
        Dim ret As String = ""
        ret &= mCashManager.Get利用者情報(FK_利用者).simei & "(" & FK_利用者 & ") "
        ret &= "制度:" & 制度 & " 支給方法:" & 助成費の支給方法
        ret &= " 期間:" & fc.d日付関係.和暦YMD(有効期間_開始, False) & " ～ " & fc.d日付関係.和暦YMD(有効期間_終了, False)
        If 2 = fc.ToInt(制度, False) Then
            ret &= " 負担割合:" & 利用者負担割合_小数点付き _
                & " 社福食費:" & mAdo.Null2Int(社福_食費のみ_軽減率) _
                & " 社福居住費:" & mAdo.Null2Int(社福_居住費のみ_軽減率)
        ElseIf 3 = fc.ToInt(制度, False) Then
            ret &= " 給付率:" & 利用者負担割合_小数点付き & "/100 %"
        End If
        Return ret
    End Function

    Sub New()
        ' Passes no item list and binds to the fixed table name.
        Me.New(Nothing, "T_利用者情報_負担額")
    End Sub

    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)

        ModifyList("PK_負担額")
        ModifyList("FK_利用者")
    End Sub
    '以下の変数は旧データ

    Private mOld有効期間_開始 As DateTime
    ''' <summary>
    ''' These are the values seen when the record was shown. They are compared at save time to
    ''' detect edits to the period or 制度.
    ''' </summary>
    Private mOld有効期間_終了 As DateTime
    Private mOld制度 As String

    Public Overrides Sub ClearData()
        MyBase.ClearData()
    End Sub

    Public Overrides Sub Data2Screen()
        MyBase.Data2Screen()

        ' Taken after the base Data2Screen, so the snapshot matches what was just loaded.
        mOld有効期間_開始 = 有効期間_開始
        mOld有効期間_終了 = 有効期間_終了
        mOld制度 = 制度
    End Sub

    Public Overrides Function Is保存時に新規追加確認必要(ByRef oMsgInf As String) As Boolean
        Dim ret As Boolean = True

        ' If any of the three values differs from the snapshot, it returns True and sets oMsgInf
        ' to "期間や制度". For example, moving the start from 4/1 to 5/1 does this. If nothing differs,
        ' it returns False and leaves oMsgInf as it was.
        If mOld有効期間_開始 <> 有効期間_開始 _
            OrElse mOld有効期間_終了 <> 有効期間_終了 _
            OrElse mOld制度 <> 制度 Then
        Else
            Return False
        End If
        ret = True
        oMsgInf = "期間や制度"
        Return ret
    End Function

    Public Overrides Function SaveData_Lock直後(ByVal adoObj As cAdo, ByVal isNew As Boolean) As Boolean
        ' The user comes from the currently selected user key, not from FK_利用者.
        Dim id As String = mFirstCare_共通情報.Selected利用者Key
        Dim info As cCashRiyosya = mCashManager.Get利用者情報(id)

        If isNew Then
            ' Insurer details are read as of 2099-12-31. The key joins id, insurer number, insured
            ' number and name with underscores. For example, "A1", "131", "0001" and "N" give
            ' "A1_131_0001_N". Existing records keep their key, and the method always returns
            ' True.
            Dim f As cCashHokensyo = info.GetHokensyoInf(New Date(2099, 12, 31), False, "")
            PK_負担額 = String.Format("{0}_{1}_{2}_{3}", id, f.HokensyaNo, f.HihoNo, info.simei)
            FK_利用者 = id

        End If

        Return True
    End Function

    Public Overrides Function SaveData_Ado(ByVal adoObj As cAdo, ByVal isNew As Boolean) As Boolean

        If Not MyBase.SaveData_Ado(adoObj, isNew) Then
            Return False
        End If

        ' Runs only after the base save succeeds, and uses the same adoObj. If the base save
        ' fails, it returns False without refreshing.
        mCashManager.Update管理情報_利用者基本(adoObj, FK_利用者, False)

        Return True
    End Function

    Public Overrides Function DeleteData_Ado(ByVal adoObj As cAdo) As Boolean
        If Not MyBase.DeleteData_Ado(adoObj) Then
            Return False
        End If

        ' As with saving, the refresh runs only after the base delete succeeds.
        mCashManager.Update管理情報_利用者基本(adoObj, FK_利用者, False)
        Return True
    End Function

    Public Overrides Function LoadData_Ado(ByVal adoObj As cAdo) As Boolean
        Dim f As Boolean = MyBase.LoadData_Ado(adoObj)
        If f Then
            ' Only after a successful load, a blank rounding method defaults to "2.切捨て".
            If 小数点以下の調整方法 = "" Then
                小数点以下の調整方法 = "2.切捨て"
            End If
        End If
        Return f
    End Function
End Class
