' Defines three record classes on the shared cデータ_基本 base: rooms, public holidays and staff. Each
' is bound to its own table by its parameterless constructor. Each save or delete override calls
' the base first and, only when that succeeds, asks mCashManager to refresh the matching cached
' information. Rooms get a running number and a rebuilt code when first saved, and can fill a
' building/floor combo box. Staff records remember the code they were loaded with to spot key
' changes, and derive their service-type flags from category strings on every save.
Imports System.Data.OleDb
Imports System.Runtime.InteropServices

#Region "NewType 登録情報"

''' <summary>
''' A room record whose public fields hold the room's code, building, display number, capacity, rent
''' and up to four bed labels.
''' </summary>
Public Class cデータ_NewType_登録_部屋情報
    Inherits cデータ_基本

    Public コード As String                            ' ｺｰﾄﾞ
    Public 棟コード As String                             ' 棟ｺｰﾄﾞ
    Public 棟名 As String                             ' 棟名
    Public 表示用通番 As Integer                        ' 表示用通番
    Public 備考 As String                               ' 備考
    Public 人数 As Integer
    Public 家賃 As Integer                              '通常利用料
    Public 部屋名称 As String                             ' 部屋名称
    Public ベッド区分1 As String                        ' ベッド区分1
    Public ベッド区分2 As String                        ' ベッド区分2
    Public ベッド区分3 As String                        ' ベッド区分3
    Public ベッド区分4 As String                        ' ベッド区分4
    ''' <summary>
    ''' The bed label of one bed of the room, by a bed number 1 to 4 or by a room-bed key
    ''' "コード.N" (its last character is the bed number); another bed number gives "".
    ''' </summary>
    Default Public ReadOnly Property Item(ByVal iベッド As String) As String
        Get
            ' Only the last character is read. For example "1012.3" gives "3" and so ベッド区分1's
            ' sibling ベッド区分3, while an empty key falls through to "".
            Select Case Right(iベッド, 1)
                Case "1" : Return ベッド区分1
                Case "2" : Return ベッド区分2
                Case "3" : Return ベッド区分3
                Case "4" : Return ベッド区分4
            End Select
            Return ""
        End Get
    End Property
    ''' <summary>
    ''' Same result as the default Item property, under another name.
    ''' </summary>
    Public ReadOnly Property ベッド情報(ByVal iベッド As String) As String
        Get
            Return Item(iベッド)
        End Get
    End Property

    Public Overrides Function GetDataClassType() As System.Type
        Return Me.GetType
    End Function

    '---------------------------------------
    ReadOnly Property フロア情報() As String
        Get
            ' Takes the second character of コード as the floor, so a code starting "A3" gives "3階".
            ' A code shorter than two characters gives just "階".
            Return Mid(コード, 2, 1) & "階"
        End Get
    End Property
    ''' <summary>
    ''' Unlike Item, this converts a number rather than reading one character. When a dot is
    ''' present, only the text after the first dot is converted. For example "1012.3" gives 3 and
    ''' returns ベッド区分3, while "12" gives 12 and returns "".
    ''' </summary>
    ReadOnly Property ベッド名称(ByVal No As String) As String
        Get
            Dim i As Integer = fc.ToInt(No, False)
            If 0 < InStr(No, ".") Then
                i = fc.ToInt(Mid(No, InStr(No, ".") + 1), False)
            End If
            If 1 = i Then Return ベッド区分1
            If 2 = i Then Return ベッド区分2
            If 3 = i Then Return ベッド区分3
            If 4 = i Then Return ベッド区分4
            Return ""
        End Get
    End Property

    ''' <summary>
    ''' The default constructor binds the record to the M_登録情報_部屋 table with no item list.
    ''' </summary>
    Public Sub New()
        Me.New(Nothing, "M_登録情報_部屋")
    End Sub

    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)
        ModifyList("コード")
        ModifyList("表示用通番")
        ModifyList("棟名")
    End Sub

    Public Overrides Sub ClearData()
        MyBase.ClearData()
    End Sub

    ''' <summary>
    ''' Room saves never ask for a confirmation before adding a new row.
    ''' </summary>
    Public Overrides Function Is保存時に新規追加確認必要(ByRef oMsgInf As String) As Boolean
        Return False
    End Function

    ''' <summary>
    ''' For a new room only, this assigns the next display number and rebuilds the code around it.
    ''' It always returns True, so this step never cancels the save. Existing rooms keep their
    ''' number and code.
    ''' </summary>
    Public Overrides Function SaveData_Lock直後(ByVal adoObj As cAdo, ByVal isNew As Boolean) As Boolean
        If isNew Then
            ' The query runs on the passed adoObj, but its WHERE text comes from
            ' mAdo.AdoMakeSqlWhere.
            adoObj.GetRs(String.Format("Select Max([表示用通番]) As MaxCnt From [{0}] {1}", _
                "M_登録情報_部屋", mAdo.AdoMakeSqlWhere("", True)))
            表示用通番 = 1
            ' When no row comes back, the number stays 1; otherwise it is MaxCnt + 1. The code
            ' keeps characters 1–4 and 8 and puts the number, zero-padded to three digits, in
            ' between. For example, コード "A3010010" with MaxCnt 41 becomes 42 and "A3010420".
            If Not adoObj.EOF Then
                表示用通番 = mAdo.Null2Int(adoObj.GetInt("MaxCnt")) + 1
            End If
            コード = Mid(コード, 1, 4) & Format(表示用通番, "000") & Mid(コード, 8, 1)
        End If
        Return True
    End Function

    ''' <summary>
    ''' A new record without an update key gets a fresh GUID string before the base writes it. If
    ''' the base save fails, the method returns False and the room cache is not refreshed.
    ''' </summary>
    Public Overrides Function SaveData_Ado(ByVal adoObj As cAdo, ByVal isNew As Boolean) As Boolean
        If isNew Then
            If "" = 更新キー Then
                更新キー = System.Guid.NewGuid.ToString
            End If
        End If
        If Not MyBase.SaveData_Ado(adoObj, isNew) Then Return False
        mCashManager.Update管理情報_部屋情報(adoObj)
        Return True
    End Function

    ''' <summary>
    ''' The room cache is refreshed only after the base delete succeeds.
    ''' </summary>
    Public Overrides Function DeleteData_Ado(ByVal adoObj As cAdo) As Boolean
        If Not MyBase.DeleteData_Ado(adoObj) Then Return False
        mCashManager.Update管理情報_部屋情報(adoObj)
        Return True
    End Function
    ''' <summary>
    ''' Wraps the array in a list and delegates to the list overload. A Nothing array makes the List
    ''' constructor throw.
    ''' </summary>
    Public Shared Sub Make建物区分Combo(ByVal i部屋情報List() As cデータ_NewType_登録_部屋情報, ByVal combo As ComboBox)
        cデータ_NewType_登録_部屋情報.Make建物区分Combo(New List(Of cデータ_NewType_登録_部屋情報)(i部屋情報List), combo)

    End Sub
    ''' <summary>
    ''' Fills the combo with one "棟名 フロア情報" text per room collected through cSqlString, skipping
    ''' Nothing entries. The texts are sorted and placed after a leading "(全フロア)" item whose value
    ''' is "". Each text serves as both the display and the value.
    ''' </summary>
    Public Shared Sub Make建物区分Combo(ByVal i部屋情報リスト As List(Of cデータ_NewType_登録_部屋情報), ByVal combo As ComboBox)
        Dim sqlstr As New cSqlString
        Dim s As String
        For Each d As cデータ_NewType_登録_部屋情報 In i部屋情報リスト
            If d Is Nothing Then Continue For
            sqlstr.Add(d.棟名 & " " & d.フロア情報, True, "", ",", "")
        Next
        ' Sorting a copied array leaves sqlstr.List in its original order.
        Dim list(sqlstr.List.Length - 1) As String
        Array.Copy(sqlstr.List, list, list.Length)
        '---------------
        Array.Sort(list)

        With combo.Items
            .Clear()
            .Add(New cComboData("(全フロア)", ""))
            For Each s In list
                Dim dd As New cComboData(s, s)
                .Add(dd)
            Next
        End With

    End Sub


End Class

''' <summary>
''' A holiday record holding a date and a comment, bound to M_登録情報_祝祭日.
''' </summary>
Public Class cデータ_登録_祝祭日
    Inherits cデータ_基本

    Public 年月日 As DateTime                    ' 年月日
    Public コメント As String                           ' コメント

    Public Overrides Function GetDataClassType() As System.Type
        Return Me.GetType
    End Function

    ''' <summary>
    ''' A linear scan that returns the first entry whose 年月日 equals d exactly, time of day included,
    ''' or Nothing when none match. A Nothing array throws when iterated.
    ''' </summary>
    Public Shared Function Find(ByVal d As Date, ByRef holidayList() As cデータ_登録_祝祭日) As cデータ_登録_祝祭日
        For Each h As cデータ_登録_祝祭日 In holidayList
            If d = h.年月日 Then
                Return h
            End If
        Next
        Return Nothing
    End Function

    Public Sub New()
        Me.New(Nothing, "M_登録情報_祝祭日")
    End Sub

    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)
    End Sub

    ''' <summary>
    ''' Returns the base load result unchanged.
    ''' </summary>
    Public Overrides Function LoadData_Ado(ByVal adoObj As cAdo) As Boolean
        Dim ret As Boolean = MyBase.LoadData_Ado(adoObj)
        If Not ret Then Return False
Rtn:
        Return True
    End Function

    Public Overrides Function Is保存時に新規追加確認必要(ByRef oMsgInf As String) As Boolean
        Return False
    End Function

    Public Overrides Function SaveData_Ado(ByVal adoObj As cAdo, ByVal isNew As Boolean) As Boolean
        If isNew Then
        End If

        ' The holiday cache is refreshed only after the base save succeeds.
        If Not MyBase.SaveData_Ado(adoObj, isNew) Then Return False
        mCashManager.Update管理情報_祝祭日情報(adoObj)
        Return True
    End Function

    Public Overrides Function DeleteData_Ado(ByVal adoObj As cAdo) As Boolean
        If Not MyBase.DeleteData_Ado(adoObj) Then Return False
        mCashManager.Update管理情報_祝祭日情報(adoObj)
        Return True
    End Function


    ''' <summary>
    ''' Checks the cached holiday array in mCashManager. A Nothing array gives False, and an empty
    ''' one skips the loop and also gives False. Unlike Find, both dates pass through the same
    ''' fc.d日付関係.西暦YMD conversion before they are compared.
    ''' </summary>
    Public Shared Function IsHoliday(ByVal d As Date) As Boolean
        If mCashManager.mHoliday Is Nothing Then Return False
        d = fc.d日付関係.西暦YMD(d)
        For i As Integer = 0 To UBound(mCashManager.mHoliday)
            If fc.d日付関係.西暦YMD(d) = fc.d日付関係.西暦YMD(mCashManager.mHoliday(i).年月日) Then
                Return True
            End If
        Next
        Return False
    End Function

End Class


#End Region

''' <summary>
''' A staff record bound to M_登録情報_職員. It holds contact details, category strings per service type,
''' duty and qualification flags, and per-service-type flags.
''' </summary>
Public Class cデータ_登録_職員
    Inherits cデータ_基本

    Public 職員コード As String
    Public 職員名称_姓 As String
    Public 職員名称_名 As String
    Public 職員名称_姓F As String
    Public 職員名称_名F As String
    Public 有効フラグ As Boolean
    Public 無効理由 As String
    Public 性別 As String
    Public 生年月日 As DateTime
    Public 自宅電話番号 As String
    Public 携帯電話番号 As String
    Public ＦＡＸ番号 As String
    Public eメール As String
    Public 携帯メール As String
    Public 郵便番号 As String
    Public 都道府県 As String
    Public 市区町村 As String
    Public 住所 As String
    Public 住所その他2 As String
    Public 採用年月日 As DateTime
    Public 職員区分43 As String
    Public 職員区分11 As String
    Public 職員区分12 As String
    Public 職員区分13 As String
    Public 職員区分14 As String
    Public 職員区分15 As String
    Public 職員区分16 As String
    Public 職員区分17 As String
    Public 職員区分71 As String
    Public 職員区分72 As String
    Public 職員区分73 As String
    Public 職員区分76 As String
    Public 職員区分77 As String
    Public 職員区分31 As String
    Public その他職員区分 As String
    Public 常勤換算時間 As String
    Public 対象年月 As DateTime
    Public 介護支援専門員番号 As String
    Public 介護支援専門員番号_有効期限 As DateTime
    Public 委託先_介護支援専門員 As Boolean
    Public 担当業務43_介護支援専門員 As Boolean
    Public 担当業務43_主任介護支援専門員 As Boolean
    Public 担当業務43_事務員 As Boolean
    Public 担当業務43_その他 As Boolean
    Public 担当業務43_その他名称 As String
    Public 担当業務43_管理者 As Boolean
    Public 担当業務_訪問介護員 As Boolean
    Public 担当業務_サービス提供責任者 As Boolean
    Public 担当業務_事務員 As Boolean
    Public 担当業務_管理者 As Boolean
    Public 担当業務_看護師 As Boolean
    Public 担当業務_准看護師 As Boolean
    Public 担当業務_介護職員 As Boolean
    Public 担当業務_保健師 As Boolean
    Public 担当業務_助産師 As Boolean
    Public 担当業務_理学療法士 As Boolean
    Public 担当業務_作業療法士 As Boolean
    Public 担当業務_言語聴覚士 As Boolean
    Public 担当業務_生活相談員 As Boolean
    Public 担当業務_看護職員 As Boolean
    Public 担当業務_機能訓練指導員 As Boolean
    Public 担当業務_医師 As Boolean
    Public 担当業務_相談援助員 As Boolean
    Public 担当業務_訪福祉用具専門相談員 As Boolean
    Public 担当業務11_その他 As Boolean
    Public 担当業務11_その他名称 As String
    Public 担当業務12_その他 As Boolean
    Public 担当業務12_その他名称 As String
    Public 担当業務13_その他 As Boolean
    Public 担当業務13_その他名称 As String
    Public 担当業務14_その他 As Boolean
    Public 担当業務14_その他名称 As String
    Public 担当業務15_その他 As Boolean
    Public 担当業務15_その他名称 As String
    Public 担当業務16_その他 As Boolean
    Public 担当業務16_その他名称 As String
    Public 担当業務17_その他 As Boolean
    Public 担当業務17_その他名称 As String
    Public 担当業務71_その他 As Boolean
    Public 担当業務71_その他名称 As String
    Public 担当業務72_その他 As Boolean
    Public 担当業務72_その他名称 As String
    Public 担当業務31_その他 As Boolean
    Public 担当業務31_その他名称 As String
    Public 担当業務11_管理者 As Boolean
    Public 担当業務12_管理者 As Boolean
    Public 担当業務13_管理者 As Boolean
    Public 担当業務14_管理者 As Boolean
    Public 担当業務15_管理者 As Boolean
    Public 担当業務16_管理者 As Boolean
    Public 担当業務17_管理者 As Boolean
    Public 担当業務71_管理者 As Boolean
    Public 担当業務72_管理者 As Boolean
    Public 担当業務31_管理者 As Boolean
    Public 資格_医師 As Boolean
    Public 資格_歯科医師 As Boolean
    Public 資格_薬剤師 As Boolean
    Public 資格_保健師 As Boolean
    Public 資格_助産師 As Boolean
    Public 資格_看護師 As Boolean
    Public 資格_准看護師 As Boolean
    Public 資格_看護師及び准看護師 As Boolean
    Public 資格_理学療法士 As Boolean
    Public 資格_作業療法士 As Boolean
    Public 資格_言語聴覚士 As Boolean
    Public 資格_社会福祉士 As Boolean
    Public 資格_介護福祉士 As Boolean
    Public 資格_介護職員基礎研修 As Boolean
    Public 資格_視能訓練士 As Boolean
    Public 資格_義肢装具士 As Boolean
    Public 資格_歯科衛生士 As Boolean
    Public 資格_あん摩マッサージ指圧師 As Boolean
    Public 資格_はり師 As Boolean
    Public 資格_きゅう師 As Boolean
    Public 資格_柔道整復師 As Boolean
    Public 資格_栄養士 As Boolean
    Public 資格_管理栄養士 As Boolean
    Public 資格_精神保健福祉士 As Boolean
    Public 資格_その他 As Boolean
    Public 資格_その他名称 As String
    Public 資格_訪問介護員１級 As Boolean
    Public 資格_訪問介護員２級 As Boolean
    Public 資格_訪問介護員３級 As Boolean
    Public 資格_訪問介護員研修修了者 As Boolean
    Public 資格_厚生労働大臣講習会修了者 As Boolean
    Public 資格_都道府県知事講習会修了者 As Boolean
    Public 資格_介護支援専門員 As Boolean
    Public 種類11_訪問介護 As Boolean
    Public 種類12_訪問入浴 As Boolean
    Public 種類13_訪問看護 As Boolean
    Public 種類14_訪問リハ As Boolean
    Public 種類15_通所介護 As Boolean
    Public 種類16_通所リハ As Boolean
    Public 種類17_用具貸与 As Boolean
    Public 種類21_短期生活 As Boolean
    Public 種類31_療養指導 As Boolean
    Public 種類32_痴呆共同 As Boolean
    Public 種類33_特定施設 As Boolean
    Public 種類51_老人福祉施設 As Boolean
    Public 種類71_夜間対応型訪問介護 As Boolean
    Public 種類72_地域密着通所介護 As Boolean
    Public 種類73_小規模多機能 As Boolean
    Public 種類76_定期巡回随時訪問介護看護 As Boolean
    Public 種類77_複合型サービス As Boolean
    Public 種類43_サービス計画 As Boolean
    Public 写真データKey As String
    ''' <summary>
    ''' The staff code as last loaded. It is "" before any successful load and is reset at the start
    ''' of each load.
    ''' </summary>
    Private m更新チェック用_職員コード As String

    Public Overrides Function GetDataClassType() As System.Type
        Return Me.GetType
    End Function

    Public Sub New()
        Me.New(Nothing, "M_登録情報_職員")
    End Sub

    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)
        ModifyList("種類43_サービス計画")
        ModifyList("種類11_訪問介護")
        ModifyList("種類12_訪問入浴")
        ModifyList("種類13_訪問看護")
        ModifyList("種類14_訪問リハ")
        ModifyList("種類15_通所介護")
        ModifyList("種類16_通所リハ")
        ModifyList("種類17_用具貸与")
        ModifyList("種類71_夜間対応型訪問介護")
        ModifyList("種類72_地域密着通所介護")
        ModifyList("種類73_小規模多機能")
        ModifyList("種類31_療養指導")
        ModifyList("種類76_定期巡回随時訪問介護看護")
        ModifyList("種類77_複合型サービス")

    End Sub

    ''' <summary>
    ''' After the base clears the fields, a fresh staff record starts with its valid flag set.
    ''' </summary>
    Public Overrides Sub ClearData()
        MyBase.ClearData()
        有効フラグ = True
    End Sub

    ''' <summary>
    ''' On success, this stores the loaded code for the duplicate check. It also forces the
    ''' home-care duty flag on whenever the home-care service type is set. On failure, the function
    ''' ends without a Return, so it yields False, the Boolean default.
    ''' </summary>
    Public Overrides Function LoadData_Ado(ByVal adoObj As cAdo) As Boolean
        m更新チェック用_職員コード = ""
        If MyBase.LoadData_Ado(adoObj) Then
            m更新チェック用_職員コード = 職員コード
            If 種類11_訪問介護 AndAlso 担当業務_訪問介護員 = False Then
                担当業務_訪問介護員 = True
            End If
Rtn:
            Return True
        End If
    End Function

    ''' <summary>
    ''' Reports a needed confirmation, naming the field "職員コード", whenever the current code differs
    ''' from the loaded one. A record that was never loaded has "" stored, so any non-empty code
    ''' triggers it.
    ''' </summary>
    Public Overrides Function Is保存時に新規追加確認必要(ByRef oMsgInf As String) As Boolean
        '重複チェック
        If m更新チェック用_職員コード <> 職員コード Then
            oMsgInf = "職員コード"
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Handlers can set isCancel to True to abort the save.
    ''' </summary>
    Public Event _MySaveData_Lock直後(ByVal adoObj As cAdo, ByRef isCancel As Boolean)
    ''' <summary>
    ''' The event is raised only after the base step succeeds; a base failure returns False without
    ''' raising it.
    ''' </summary>
    Public Overrides Function SaveData_Lock直後(ByVal adoObj As cAdo, ByVal isNew As Boolean) As Boolean
        If MyBase.SaveData_Lock直後(adoObj, isNew) Then
            Dim c As Boolean = False
            RaiseEvent _MySaveData_Lock直後(adoObj, c)
            If c Then Return False
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Each service-type flag is recomputed from its category string before saving. An empty
    ''' string, including Nothing, or "なし" gives False, and any other text gives True. For example,
    ''' 職員区分11 = "常勤" sets 種類11_訪問介護. Direct edits to these flags are overwritten on every save.
    ''' </summary>
    Public Overrides Function SaveData_Ado(ByVal adoObj As cAdo, ByVal isNew As Boolean) As Boolean
        If isNew Then
            ' 新規
        End If
        種類43_サービス計画 = (If("" = 職員区分43, 0, If("なし" = 職員区分43, 0, 1)) <> 0)
        種類11_訪問介護 = (If("" = 職員区分11, 0, If("なし" = 職員区分11, 0, 1)) <> 0)
        種類12_訪問入浴 = (If("" = 職員区分12, 0, If("なし" = 職員区分12, 0, 1)) <> 0)
        種類13_訪問看護 = (If("" = 職員区分13, 0, If("なし" = 職員区分13, 0, 1)) <> 0)
        種類14_訪問リハ = (If("" = 職員区分14, 0, If("なし" = 職員区分14, 0, 1)) <> 0)
        種類15_通所介護 = (If("" = 職員区分15, 0, If("なし" = 職員区分15, 0, 1)) <> 0)
        種類16_通所リハ = (If("" = 職員区分16, 0, If("なし" = 職員区分16, 0, 1)) <> 0)
        種類17_用具貸与 = (If("" = 職員区分17, 0, If("なし" = 職員区分17, 0, 1)) <> 0)
        種類71_夜間対応型訪問介護 = (If("" = 職員区分71, 0, If("なし" = 職員区分71, 0, 1)) <> 0)
        種類72_地域密着通所介護 = (If("" = 職員区分72, 0, If("なし" = 職員区分72, 0, 1)) <> 0)
        種類73_小規模多機能 = (If("" = 職員区分73, 0, If("なし" = 職員区分73, 0, 1)) <> 0)
        種類31_療養指導 = (If("" = 職員区分31, 0, If("なし" = 職員区分31, 0, 1)) <> 0)
        種類76_定期巡回随時訪問介護看護 = (If("" = 職員区分76, 0, If("なし" = 職員区分76, 0, 1)) <> 0)
        種類77_複合型サービス = (If("" = 職員区分77, 0, If("なし" = 職員区分77, 0, 1)) <> 0)
        ' The staff cache is refreshed only on success; otherwise the function falls through and
        ' returns False.
        If MyBase.SaveData_Ado(adoObj, isNew) Then
            mCashManager.Update管理情報_職員情報(adoObj)
            Return True
        End If
    End Function

    ''' <summary>
    ''' The staff cache is refreshed only after the base delete succeeds.
    ''' </summary>
    Public Overrides Function DeleteData_Ado(ByVal adoObj As cAdo) As Boolean
        If MyBase.DeleteData_Ado(adoObj) Then
            mCashManager.Update管理情報_職員情報(adoObj)
            Return True
        Else
            Return False
        End If
    End Function

End Class
