''' <summary>
''' One client's master record (M_利用者_個人): name, dates of service, payment and bank-debit
''' details, doctors, dentist and pharmacy.
''' </summary>
Public Class cデータ_利用者_基本
    Inherits cデータ_基本

    Private Const TBL As String = "M_利用者_個人"

    Public PK_利用者 As String
    Public 顧客番号 As String
    Public 姓 As String
    Public 名 As String
    Public 姓_ﾌﾘｶﾞﾅ As String
    Public 名_ﾌﾘｶﾞﾅ As String
    Public 性別 As String
    Public 生年月日 As Date
    Public 有効フラグ As Boolean
    Public 自立 As Boolean
    Public 担当者コード_利用者 As String
    Public サービス開始日 As Date
    Public サービス終了日 As Date
    Public サービス終了理由 As String
    Public 写真データKey As String
    Public 家族図 As String
    Public 定期巡回の利用者 As Boolean
    Public 高齢者住宅版_入居の利用者 As Boolean

    Public 住所_都道府県 As String
    Public 住所_市区町村 As String
    Public 住所_その他 As String
    Public 住所_その他2 As String
    Public 住所_郵便番号 As String
    Public 電話番号 As String
    Public 携帯番号 As String
    Public FAX番号 As String
    Public Email As String
    Public 世帯類型 As String
    Public 旧措置入所者 As Boolean
    Public 中山間地域に居住 As Boolean
    Public 制度改正直前の短期入所利用_日数 As Integer
    Public 連絡先1_氏名, 連絡先1_関係, 連絡先1_郵便番号, 連絡先1_都道府県, 連絡先1_市区町村, 連絡先1_住所, 連絡先1_EMail As String
    Public 連絡先2_氏名, 連絡先2_関係, 連絡先2_郵便番号, 連絡先2_都道府県, 連絡先2_市区町村, 連絡先2_住所, 連絡先2_EMail As String
    Public 連絡先3_氏名, 連絡先3_関係, 連絡先3_郵便番号, 連絡先3_都道府県, 連絡先3_市区町村, 連絡先3_住所, 連絡先3_EMail As String
    Public 主治医_郵便番号, 薬局_郵便番号, 医療情報3_郵便番号 As String

    Public 支払方法 As String
    Public 支払方法_その他 As String
    Public 引落し必須項目チェックなし As Boolean
    Public 引落とし銀行番号 As String
    Public 引落とし銀行名 As String
    Public 引落とし銀行名_カナ As String
    Public 引落とし銀行支店番号 As String
    Public 引落とし銀行支店名 As String
    Public 引落とし銀行支店名_カナ As String
    Public 預金科目 As String
    Public 口座番号 As String
    Public 預金者名 As String
    Public 預金者名_カナ As String
    Public 口座振替_開始日 As Date
    Public 口座振替_終了日 As Date

    Public 主治医_病院名 As String
    Public 主治医_科名 As String
    Public 主治医_氏名 As String
    Public 主治医_都道府県 As String
    Public 主治医_市区町村 As String
    Public 主治医_住所 As String
    Public 歯科医_病院名 As String
    Public 歯科医_科名 As String
    Public 歯科医_氏名 As String
    Public 歯科医_TEL As String
    Public 歯科医_FAX As String
    Public 歯科医_郵便番号 As String
    Public 歯科医_都道府県 As String
    Public 歯科医_市区町村 As String
    Public 歯科医_住所 As String
    Public 医療情報3_病院名 As String
    Public 医療情報3_科名 As String
    Public 医療情報3_氏名 As String
    Public 医療情報3_都道府県 As String
    Public 医療情報3_市区町村 As String
    Public 医療情報3_住所 As String
    Public 薬局_薬局名 As String
    Public 薬局_担当者名 As String
    Public 薬局_都道府県 As String
    Public 薬局_市区町村 As String
    Public 薬局_住所 As String

    ''' <summary>Payment-method labels: the screen's radio buttons show them and 支払方法 stores them.</summary>
    Public Shared Function 支払い方法_現金集金() As String
        Return "現金集金"
    End Function
    Public Shared Function 支払い方法_口座振込み() As String
        Return "口座振込み"
    End Function
    Public Shared Function 支払い方法_自動引落し() As String
        Return "自動引落し"
    End Function
    Public Shared Function 支払い方法_その他() As String
        Return "その他"
    End Function

    Public Sub New()
        Me.New(Nothing, TBL)
    End Sub
    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)
        ' The screen binds no control to the key: it is written with the bound items.
        If itemList IsNot Nothing Then ModifyList("PK_利用者")
    End Sub

    ''' <summary>A new client starts valid (the screen's box shows 無効 inverted).</summary>
    Public Overrides Sub ClearData()
        MyBase.ClearData()
        有効フラグ = True
    End Sub

    Public Overrides Function GetDataClassType() As System.Type
        Return Me.GetType
    End Function

    ''' <summary>The screen stores the client's photo under the key once the record is locked; a handler cancels the save by setting isCancel.</summary>
    Public Event _MySaveData_Lock直後(ByVal adoObj As cAdo, ByRef isCancel As Boolean)

    ''' <summary>A new client gets the next number of K_管理情報.登録番号 as its key ("KY000042", as the client lists expect), before the screen's handler runs.</summary>
    Public Overrides Function SaveData_Lock直後(ByVal adoObj As cAdo, ByVal isNew As Boolean) As Boolean
        If Not MyBase.SaveData_Lock直後(adoObj, isNew) Then Return False
        If "" = PK_利用者 Then
            For Each ado As cAdo In New SelectUpdate("K_管理情報", "", adoObj)
                Dim no As Integer = mAdo.Null2Int(ado.GetInt("登録番号")) + 1
                PK_利用者 = "KY" & Format(no, "000000")
                ado.SetInt("登録番号", no)
                ado.Update()
            Next
        End If
        Dim isCancel As Boolean = False
        RaiseEvent _MySaveData_Lock直後(adoObj, isCancel)
        Return Not isCancel
    End Function

    ''' <summary>After the row is written the cache's client stamp moves, so the client lists reload with this client.</summary>
    Public Overrides Function SaveData_Ado(ByVal adoObj As cAdo, ByVal isNew As Boolean) As Boolean
        If Not MyBase.SaveData_Ado(adoObj, isNew) Then Return False
        mCashManager.Update管理情報_利用者基本(adoObj, PK_利用者, False)
        Return True
    End Function
End Class
