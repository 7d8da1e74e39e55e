' Holds one user's public-expense record, stored in the table M_利用者情報_公費 through the base data
' class. Data2Screen snapshots the period and the two public-expense numbers. Is保存時に新規追加確認必要
' compares the current values against that snapshot. On a new save, SaveData_Lock直後 builds the
' primary key and user link. Save and delete then refresh the cached user management information.
Imports fc.Database.BaseClass
Imports fc.Database.BaseClass.cItemData
Public Class cデータ_利用者_公費
    Inherits cデータ_基本
    Public PK_資格証明等 As String
    Public FK_利用者 As String '【キー】利用者ID
    Public 保険者番号 As String 'ここにはCashの保険情報のキーを入れる
    Public 被保険者番号 As String
    Public 公費負担者番号 As String
    Public 公費受給者番号 As String
    Public 制度 As String
    Public 交付年月日 As Date
    Public 認定年月日 As Date
    Public 利用者負担額 As Integer
    Public 支払い額は自社を優先する As Boolean  '=True：本人支払い額は自社のものを優先する
    Public 有効期間_開始 As Date
    Public 有効期間_終了 As Date

    ''' <summary>
    ''' Snapshot values set by Data2Screen. They stay at their defaults until Data2Screen has run
    ''' once.
    ''' </summary>
    Private mOld有効期間_開始 As Date
    Private mOld有効期間_終了 As Date
    Private mOld公費負担者番号 As String
    Private mOld公費受給者番号 As String

    Public Overrides Function GetDataClassType() As System.Type
        '派生先クラスで戻り値のみ変更。中身はコピペ
        Return Me.GetType
    End Function
    ''' <summary>
    ''' Declared Overloads rather than Overrides, so a call made through an Object reference still
    ''' uses Object.ToString. The text looks like "name(id) 制度:… 負担:… 受給:… 本人負担:… 期間:start ～ end",
    ''' with both dates in Japanese era form.
    ''' </summary>
    Public Overloads Function ToString() As String
        Dim wStr As String = ""
        wStr &= mCashManager.Get利用者情報(FK_利用者).simei & "(" & FK_利用者 & ") "
        wStr &= "制度:" & 制度 & " 負担:" & 公費負担者番号 & " 受給:" & 公費受給者番号 & _
        " 本人負担:" & mAdo.Null2Int(利用者負担額)

        wStr &= " 期間:" & d日付関係.和暦YMD(有効期間_開始, False) & " ～ " & d日付関係.和暦YMD(有効期間_終了, False)
        Return wStr
    End Function
    Public Sub New()
        ' Uses no item list and binds to the fixed table name.
        Me.New(Nothing, "M_利用者情報_公費")
    End Sub
    Public Sub New(ByRef itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)
        ModifyList("PK_資格証明等")
        ModifyList("FK_利用者")

    End Sub
    Public Overrides Sub ClearData()
        MyBase.ClearData()
    End Sub
    Public Overrides Sub Data2Screen()
        MyBase.Data2Screen()
        mOld有効期間_開始 = 有効期間_開始
        mOld有効期間_終了 = 有効期間_終了
        mOld公費負担者番号 = 公費負担者番号
        mOld公費受給者番号 = 公費受給者番号
    End Sub    '2006/08/16

    ''' <summary>
    ''' Returns True as soon as any one of the four snapshot fields differs, and sets oMsgInf to
    ''' "期間など". When nothing differs, it returns False and leaves oMsgInf unchanged.
    ''' </summary>
    Public Overrides Function Is保存時に新規追加確認必要(ByRef oMsgInf As String) As Boolean
        Is保存時に新規追加確認必要 = False
        Dim wOidoubleCheck As Boolean = False
        If mOld有効期間_開始 <> 有効期間_開始 Then
            wOidoubleCheck = True
        ElseIf mOld有効期間_終了 <> 有効期間_終了 Then
            wOidoubleCheck = True
        ElseIf mOld公費負担者番号 <> 公費負担者番号 Then
            wOidoubleCheck = True
        ElseIf mOld公費受給者番号 <> 公費受給者番号 Then
            wOidoubleCheck = True
        End If
        If wOidoubleCheck Then
            Is保存時に新規追加確認必要 = True
            oMsgInf = "期間など"
        End If
    End Function
    Public Overrides Function SaveData_Lock直後(ByVal adoObj As cAdo, ByVal isNew As Boolean) As Boolean
        SaveData_Lock直後 = True
        ' The key comes from the user currently selected in the shared state, not from FK_利用者.
        Dim wServiceInKey As String = mFirstCare_共通情報.Selected利用者Key
        Dim riyosyaClass As cCashRiyosya = mCashManager.Get利用者情報(wServiceInKey)
        '********************************************************************************
        '新規保存時PK設定
        '********************************************************************************
        If isNew Then
            ' Takes the insurance details in effect on a far-future date, which effectively gives
            ' the latest ones.
            Dim wHokenInfo As cCashHokensyo = riyosyaClass.GetHokensyoInf(#12/31/2099#, False, "")
            ' For user key U1, insurer number 123, insured number 456 and name X, the key becomes
            ' "U1_123_456_X".
            PK_資格証明等 = String.Format("{0}_{1}_{2}_{3}", _
                                     wServiceInKey, _
                                     wHokenInfo.HokensyaNo, _
                                     wHokenInfo.HihoNo, _
                                     riyosyaClass.simei)
            ' FK_利用者 is assigned only for new records, so existing records keep their stored link.
            FK_利用者 = wServiceInKey
        End If
    End Function

    Public Overrides Function SaveData_Ado(ByVal adoObj As cAdo, ByVal isNew As Boolean) As Boolean

        If isNew Then

        End If
        '保存
        If MyBase.SaveData_Ado(adoObj, isNew) = False Then Return False

        '---------------------------------
        'CASH管理情報の更新
        '***********************************************
        mCashManager.Update管理情報_利用者基本(adoObj, FK_利用者, False)

        Return True
    End Function

    Public Overrides Function DeleteData_Ado(ByVal adoObj As cAdo) As Boolean
        'データベースから削除
        If MyBase.DeleteData_Ado(adoObj) = False Then Return False

        '----------------------------------------------
        'CASH管理
        '-------------------------------------------------
        mCashManager.Update管理情報_利用者基本(adoObj, FK_利用者, False)
        Return True
    End Function


End Class
