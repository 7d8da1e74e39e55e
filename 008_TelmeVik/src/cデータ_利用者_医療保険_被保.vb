Imports FcDatabaseServerV5
#If (debugFlg) Then
Imports FcDebugService5.dsDebugService
#End If
''' <summary>
''' Medical health-insurance card record for one user, keyed by a composite string built on first
''' save and tied to the user through FK_利用者.
''' </summary>
Public Class cデータ_利用者_医療保険_被保
    Inherits cデータ_基本

    Public PK_被保険者証_医療 As String
    Public FK_利用者 As String
    Public 保険種類 As String
    Public 本人_家族 As String
    Public 保険者番号 As String
    Public 保険者名 As String
    Public 記号_番号 As String
    Public 交付年月日 As DateTime
    Public 資格取得年月日 As DateTime
    Public 有効期限 As DateTime
    Public 有効期間_開始 As DateTime
    Public 有効期間_終了 As DateTime
    Public 住所_郵便番号 As String
    Public 住所_都道府県 As String
    Public 住所_市区町村 As String
    Public 住所_その他 As String
    Public 住所_その他2 As String
    Public 給付割合 As Integer
    Public 減免_有無 As String
    Public 減免_金額or割合 As Integer
    Public 減免_割or円 As String
    Public 減免_免除or猶予 As String

    ''' <summary>
    ''' When True, Is保存時に新規追加確認必要 returns False.
    ''' </summary>
    Private mIs新規追加_不可 As Boolean = False
    Public Property Is新規追加_不可() As Boolean
        Get
            Return mIs新規追加_不可
        End Get
        Set(ByVal value As Boolean)
            mIs新規追加_不可 = value
        End Set
    End Property

    ''' <summary>
    ''' Internal billing-period bounds, written only through the kaisiBi and syuryoBi setters; both
    ''' start as DateTime's default value.
    ''' </summary>
    Private m内部_KaisiBi As DateTime = Nothing
    Private m内部_syuryoBi As DateTime = Nothing
    Public IsTajigyosyo As Boolean = False
    Public TajigyosyoColor As System.Drawing.Color = System.Drawing.Color.White
    Public SiteiJigyosyoNo43_Jno As String = ""

    Public Overrides Function GetDataClassType() As System.Type
        Return Me.GetType()
    End Function

    Public Sub New()
        MyClass.New(Nothing, "M_利用者情報_被保険者証_医療")
    End Sub
    ''' <summary>
    ''' Both key columns are passed to ModifyList after the base constructor has received the item
    ''' list and table name.
    ''' </summary>
    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)
        Call ModifyList("PK_被保険者証_医療")
        Call ModifyList("FK_利用者")
    End Sub
    Public Overrides Sub ClearData()
        Call MyBase.ClearData()
    End Sub

    ''' <summary>
    ''' Returns the inverse of Is新規追加_不可 and leaves oMsgInf unchanged.
    ''' </summary>
    Public Overrides Function Is保存時に新規追加確認必要(ByRef oMsgInf As String) As Boolean
        Return Not Is新規追加_不可
    End Function

    Public Overrides Function SaveData_Lock直後(ByVal adoObj As cAdo, ByVal isNew As Boolean) As Boolean
        Dim keySiyoSya As String = mFirstCare_共通情報.Selected利用者Key
        Dim keyKaisiBi As DateTime = 有効期間_開始
        Dim keySyuryoBi As DateTime = 有効期間_終了
        ' A new record's key joins the selected user key, insurer number, symbol-number and both
        ' 有効期間 dates with underscores, e.g. user "U1", insurer "123", symbol "A-1" give
        ' "U1_123_A-1_<start>_<end>"; the internal billing dates are not used here.
        If isNew Then PK_被保険者証_医療 = String.Format("{0}_{1}_{2}_{3}_{4}", keySiyoSya, 保険者番号, 記号_番号, fc.d日付関係.西暦YMD(keyKaisiBi), fc.d日付関係.西暦YMD(keySyuryoBi))
        If isNew Then FK_利用者 = keySiyoSya
        Return True
    End Function

    Public Overrides Function SaveData_Ado(ByVal adoObj As cAdo, ByVal isNew As Boolean) As Boolean
        If MyBase.SaveData_Ado(adoObj, isNew) = True Then
            ' Only after the base save succeeds is the user's cached management information
            ' refreshed.
            Call mCashManager.Update管理情報_利用者基本(adoObj, FK_利用者, False)
            Return True
        Else
            ' A failed insert clears 更新キー.
            If isNew Then 更新キー = ""
            Return False
        End If

    End Function

    Public Overrides Function DeleteData_Ado(ByVal adoObj As cAdo) As Boolean
        If MyBase.DeleteData_Ado(adoObj) = False Then Return False
        ' Same cache refresh as after saving, run only when the base delete succeeds.
        Call mCashManager.Update管理情報_利用者基本(adoObj, FK_利用者, False)
        Return True
    End Function

    ''' <summary>
    ''' Getter order: if the flag is set and the internal date is non-null, return it; otherwise
    ''' return 有効期間_開始 when non-null, else the internal date. The setter always writes only the
    ''' internal date, whatever the flag.
    ''' </summary>
    Public Property kaisiBi( _
        Optional ByVal _
           is内部の請求用期間を使用する As Boolean = False) As DateTime
        Get
            If is内部の請求用期間を使用する Then
                If mAdo.isNullDate(m内部_KaisiBi) = False Then Return m内部_KaisiBi
            End If
            If mAdo.isNullDate(有効期間_開始) = False Then Return 有効期間_開始
            Return m内部_KaisiBi
        End Get
        Set(ByVal value As DateTime)
            m内部_KaisiBi = value
        End Set
    End Property

    ''' <summary>
    ''' Same order as kaisiBi, using 有効期間_終了 and the internal end date.
    ''' </summary>
    Public Property syuryoBi( _
        Optional ByVal _
           is内部の請求用期間を使用する As Boolean = False) As DateTime
        Get
            If is内部の請求用期間を使用する Then
                If mAdo.isNullDate(m内部_syuryoBi) = False Then Return m内部_syuryoBi
            End If
            If mAdo.isNullDate(有効期間_終了) = False Then Return 有効期間_終了
            Return m内部_syuryoBi
        End Get
        Set(ByVal value As DateTime)
            m内部_syuryoBi = value
        End Set
    End Property

End Class
