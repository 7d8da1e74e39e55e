''' <summary>
''' Holds one public-expense medical record for a user, read and written through the base data class
''' against the table named in the default constructor. Data2Screen saves a copy of the key fields,
''' and Is保存時に新規追加確認必要 later compares against that copy to decide whether saving needs a new-record
''' confirmation. On a new save, SaveData_Lock直後 fills the primary and user keys before SaveData_Ado
''' writes, and saves and deletes then refresh the user's management info through the cache manager.
''' </summary>
Public Class cデータ_利用者_医療保険_公費
    Inherits cデータ_基本

    Public PK_資格証明等 As String
    Public FK_利用者 As String
    Public 公費負担者番号 As String
    Public 公費受給者番号 As String
    Public 制度 As String
    Public 制度名称 As String
    Public 交付年月日 As Date
    Public 医療_公費_その他 As String
    Public 認定年月日 As Date
    Public 利用者負担額 As Integer
    Public 給付率 As Integer
    Public 有効期間_開始 As Date
    Public 有効期間_終了 As Date
    Public 優先_公費or医療保険 As String
    Public 優先度 As Integer
    Public Is第二公費時0円でも明細書出力 As Boolean

    'Keyが変更されているかの判定用
    Private mOld有効期間_開始 As Date
    Private mOld有効期間_終了 As Date
    Private mOld公費負担者番号 As String
    Private mOld公費受給者番号 As String
    Private m優先順位 As Integer



    Public Overrides Function GetDataClassType() As System.Type
        Return Me.GetType
    End Function

    Public Overrides Function ToString() As String
        Dim s As String = "{0}:{1}:{2}～{3}"

        ' Output looks like burden number:recipient number:start～end, with the dates in default
        ' Date formatting.
        Return String.Format(s, Me.公費負担者番号, Me.公費受給者番号, Me.有効期間_開始, Me.有効期間_終了)
    End Function

    Public ReadOnly Property _優先_公費or医療保険() As String
        Get
            '優先度が空の場合
            If Me.優先_公費or医療保険 = "" Then
                Dim st As String = ""
                st = c医療_請求_公費情報.findデフォルト公費の優先区別(Me.制度, Me.給付率, Me.制度名称)

                Return st
            Else
                Return Me.優先_公費or医療保険
            End If
        End Get
    End Property

    Public Sub New()
        Me.New(Nothing, "M_利用者情報_公費_医療")
    End Sub

    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)

        ModifyList("PK_資格証明等")
        ModifyList("FK_利用者")
        ModifyList("制度名称")

    End Sub

    Public Overrides Sub ClearData()
        MyBase.ClearData()
    End Sub

    Public Overrides Sub Data2Screen()
        MyBase.Data2Screen()

        ' This copy is what Is保存時に新規追加確認必要 compares against, so it must be taken before any edits.
        Me.mOld有効期間_開始 = Me.有効期間_開始
        Me.mOld有効期間_終了 = Me.有効期間_終了
        Me.mOld公費負担者番号 = Me.公費負担者番号
        Me.mOld公費受給者番号 = Me.公費受給者番号

    End Sub

    Public Overrides Function Is保存時に新規追加確認必要(ByRef oMsgInf As String) As Boolean
        '確認不要の場合 = False


        '追加時にキーとなる項目に変更がある？
        '有効期間開始・終了や、「公費負担者番号」「公費受給者番号」を変更した場合？

        Dim b As Boolean = False
        ' Any period change needs confirmation; with the period unchanged, a change in either
        ' number does. Example: same period, same burden number and a new recipient number returns
        ' True with message 期間など.
        If Me.mOld有効期間_開始 <> Me.有効期間_開始 OrElse Me.mOld有効期間_終了 <> Me.有効期間_終了 Then
            ' ok
        ElseIf Me.mOld公費負担者番号 = Me.公費負担者番号 Then
            If Me.mOld公費受給者番号 = Me.公費受給者番号 Then Return False
        End If

        b = True
        oMsgInf = "期間など"
        Return b
    End Function

    Public Overrides Function SaveData_Lock直後(ByVal adoObj As cAdo, ByVal isNew As Boolean) As Boolean
        'システムロック下での簡単なチェック

        '     一意なキーとなる項目(新規時)を作る

        Dim key As String = mFirstCare_共通情報.Selected利用者Key

        Dim r As cCashRiyosya = mCashManager.Get利用者情報(key)
        '     新規の場合
        If isNew Then
            ' Only new records get keys here: the selected user key, an underscore, then the
            ' cached user's simei. Existing records keep their keys.
            Me.PK_資格証明等 = String.Format("{0}_{1}", key, r.simei)
            Me.FK_利用者 = key
        End If

        Return True

    End Function

    Public Overrides Function SaveData_Ado(ByVal adoObj As cAdo, ByVal isNew As Boolean) As Boolean
        If isNew Then
        End If

        ' If the base save fails, the method returns False without refreshing the management info.
        If Not MyBase.SaveData_Ado(adoObj, isNew) Then Return False


        mCashManager.Update管理情報_利用者基本(adoObj, Me.FK_利用者, False)
        Return True

    End Function

    Public Overrides Function DeleteData_Ado(ByVal adoObj As cAdo) As Boolean
        If Not MyBase.DeleteData_Ado(adoObj) Then Return False

        mCashManager.Update管理情報_利用者基本(adoObj, Me.FK_利用者, False)
        Return True
    End Function

    Public Property _優先順位() As Integer
        Get
            Return m優先順位
        End Get
        Set(ByVal value As Integer)
            m優先順位 = value
        End Set
    End Property
End Class
