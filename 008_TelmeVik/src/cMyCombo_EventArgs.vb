''' <summary>
''' コンボに対するイベントハンドラーの引数
''' </summary>
''' <remarks></remarks>
Public Class EventArgs_MyCombo各種
    Inherits EventArgs

    ''' <summary>
    ''' 各種テーブルをコンボに表示するための値を持っている
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum enコンボの種類
        職員情報 = 0
        利用者情報 = 1
        事業所情報 = 2
        保険者情報 = 3
        保険外サービス = 4
    End Enum
    ''' <summary>
    ''' Each constructor below sets this to the kind matching its data, either 職員情報 or 事業所情報.
    ''' </summary>
    Public _コンボの種類 As enコンボの種類
    Public _Is初期処理中 As Boolean '初期処理中、Is初期処理中にTrueになる。
    ''' <summary>
    ''' Holds the item text and key built by the constructor, ready to add to a combo's Items.
    ''' </summary>
    Public _ComboData As cComboData

    '-----------------------------------
    ' 職員情報コンボ引数
    '-----------------------------------
    '職員情報コンボ用インスタンス化
    Public _職員情報コンボ_職員データ As cデータ_ログイン
    '事業所情報コンボ用インスタンス化
    Public _事業所情報コンボ_事業所データ As cCashJigyosyo
    Public _よみ As String

    ''' <summary>
    ''' The text is 氏名, prefixed with "【委託】" when 委託先_介護支援専門員 is True and suffixed with "(無効)" when
    ''' IsYuko is False. The key is SyokuinCode. A 委託 staff member who is no longer valid shows as
    ''' "【委託】" &amp; 氏名 &amp; "(無効)". sd must not be Nothing, since its members are read at once.
    ''' </summary>
    Public Sub New(ByVal sd As cデータ_ログイン, Optional ByVal is初期処理中 As Boolean = False)
        _コンボの種類 = enコンボの種類.職員情報
        Dim s As String = ""
        If sd.委託先_介護支援専門員 = True Then
            s = "【委託】"
        End If
        Dim iComboData As cComboData = Nothing

        If sd.IsYuko Then
            iComboData = New cComboData(s & sd.氏名, sd.SyokuinCode)
        Else
            iComboData = New cComboData(s & sd.氏名 & "(無効)", sd.SyokuinCode)
        End If
        _ComboData = iComboData
        _職員情報コンボ_職員データ = sd
        _Is初期処理中 = is初期処理中
    End Sub

    ''' <summary>
    ''' The text is 事業所番号, a space, then GetKobetuMeisyo for the given service kind. Any non-empty
    ''' 有効フラグ counts as valid, while an empty one adds "(無効)". The key is PK_サービス事業者.
    ''' </summary>
    Public Sub New(ByVal jjV2 As cCashJigyosyo, ByVal 指定サービス種類 As Integer, Optional ByVal is初期処理中 As Boolean = False)
        _コンボの種類 = enコンボの種類.事業所情報
        Dim iComboData As cComboData = Nothing
        Dim c As String = jjV2.事業所番号 & " " & jjV2.GetKobetuMeisyo(指定サービス種類)
        If "" <> jjV2.有効フラグ Then
            iComboData = New cComboData(c, jjV2.PK_サービス事業者)
        Else
            iComboData = New cComboData(c & "(無効)", jjV2.PK_サービス事業者)
        End If
        _ComboData = iComboData
        _事業所情報コンボ_事業所データ = jjV2
        _Is初期処理中 = is初期処理中
    End Sub
End Class


''' <summary>
''' Base of composable staff filters. Leaf finders test fields of a cデータ_ログイン, and FinderAnd,
''' FinderOr and FinderNot wrap other finders into a tree that one isSatisfiedBy call evaluates.
''' </summary>
Public MustInherit Class Finder職員情報

    Public MustOverride Function isSatisfiedBy(ByVal データ_ログイン As cデータ_ログイン) As Boolean

End Class

Public Class FinderAnd職員情報
    Inherits Finder職員情報

    Private augend As Finder職員情報
    Private added As Finder職員情報

    ''' <summary>
    ''' Neither child is checked for Nothing here, so a Nothing child only fails when isSatisfiedBy
    ''' runs.
    ''' </summary>
    Public Sub New(ByVal augend As Finder職員情報, ByVal added As Finder職員情報)
        Me.augend = augend
        Me.added = added
    End Sub

    Public Overrides Function isSatisfiedBy(ByVal データ_ログイン As cデータ_ログイン) As Boolean
        ' And does not short-circuit, so both children are called even when the first returns
        ' False.
        Return Me.augend.isSatisfiedBy(データ_ログイン) And Me.added.isSatisfiedBy(データ_ログイン)
    End Function

End Class

Public Class FinderNot職員情報
    Inherits Finder職員情報

    Private m職員情報検索ToNegate As Finder職員情報

    Public Sub New(ByVal arg As Finder職員情報)
        Me.m職員情報検索ToNegate = arg
    End Sub

    Public Overrides Function isSatisfiedBy(ByVal arg As cデータ_ログイン) As Boolean
        Return Not Me.m職員情報検索ToNegate.isSatisfiedBy(arg)
    End Function

End Class

Public Class FinderOr職員情報
    Inherits Finder職員情報

    Private augend As Finder職員情報
    Private added As Finder職員情報

    Public Sub New(ByVal augend As Finder職員情報, ByVal added As Finder職員情報)
        Me.augend = augend
        Me.added = added
    End Sub

    Public Overrides Function isSatisfiedBy(ByVal arg As cデータ_ログイン) As Boolean
        ' Or does not short-circuit either, so both children run for every record.
        Return Me.augend.isSatisfiedBy(arg) Or Me.added.isSatisfiedBy(arg)
    End Function

End Class

Public Class Finder職員情報_指定サービス
    Inherits Finder職員情報
    Private m指定サービス種類 As Integer
    Public Sub New(ByVal 指定サービス種類 As Integer)
        Me.m指定サービス種類 = 指定サービス種類
    End Sub


    Public Overrides Function isSatisfiedBy(ByVal arg As cデータ_ログイン) As Boolean
        ' Kind 0 lets every staff record through. Any other kind passes when GetTantoService
        ' returns a non-empty string for it.
        If (0 = m指定サービス種類 OrElse "" <> arg.GetTantoService(Me.m指定サービス種類)) Then
            Return True
        End If
        Return False
    End Function
End Class
Public Class Finder職員情報_PTOTST
    Inherits Finder職員情報

    Public Overrides Function isSatisfiedBy(ByVal データ_ログイン As cデータ_ログイン) As Boolean
        ' True when any of the three flags is set.
        Return データ_ログイン.担当業務_理学療法士 Or データ_ログイン.担当業務_作業療法士 Or データ_ログイン.担当業務_言語聴覚士
    End Function
End Class
Public Class Finder職員情報_看護介護
    Inherits Finder職員情報

    Public Overrides Function isSatisfiedBy(ByVal データ_ログイン As cデータ_ログイン) As Boolean
        Return データ_ログイン.担当業務_看護職員 Or データ_ログイン.担当業務_介護職員
    End Function
End Class

Public Class Finder職員情報_担当医
    Inherits Finder職員情報

    Public Overrides Function isSatisfiedBy(ByVal データ_ログイン As cデータ_ログイン) As Boolean
        Return データ_ログイン.担当業務_医師
    End Function

End Class
