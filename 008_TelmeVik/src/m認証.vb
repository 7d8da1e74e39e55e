''' <summary>
''' Licence: what the stored licence number (PropDB.FC_認証番号, FC_認証時の事業所番号) grants.
''' The vendor's key check is not part of this program, so no number passes Check認証番号の妥当性:
''' every edition and option flag answers False, and a new user gets in through the trial path of
''' d認証 (体験版), which grants every service kind for its 45 days.
''' </summary>
Public Module m認証

    ''' <summary>Set by RunTOP画面.認証() when the licence period has ended.</summary>
    Public Is認証期限切れ_機能制限中 As Boolean

    ''' <summary>Day-service kinds (通所介護, 通所リハ, 認知症通所 and their 予防 forms).</summary>
    Private ReadOnly 通所系サービス種類 As Integer() = {15, 16, 65, 66, 72, 74}

    Public Function Check認証番号の妥当性(ByVal 事業所番号 As String, ByVal 認証番号 As String) As Boolean
        ' Validating a number needs the vendor's key algorithm, which this program does not hold.
        Return False
    End Function

    ''' <summary>Read once: without a number PropDB reads K_管理情報 again on each call, through the shared
    ''' connection a caller may be walking (the 実績管理 list asks these flags inside its loop).</summary>
    Private m認証済み As Boolean?
    Private ReadOnly Property Is認証済み() As Boolean
        Get
            If Not m認証済み.HasValue Then m認証済み = "" <> PropDB.FC_認証番号 AndAlso Check認証番号の妥当性(PropDB.FC_認証時の事業所番号, PropDB.FC_認証番号)
            Return m認証済み.Value
        End Get
    End Property

    ''' <summary>
    ''' Fills 認証(kind) for the service kinds 11 to 99 the licence grants. A trial grants them all;
    ''' without a valid number none is granted.
    ''' </summary>
    Public Sub Get新認証番号(ByRef 認証() As Boolean, Optional ByVal 認証番号 As String = Nothing)
        Dim is全種類 As Boolean = fc.Is体験版モード AndAlso Not Is認証済み
        For i As Integer = 0 To 認証.Length - 1
            認証(i) = is全種類 AndAlso 11 <= i AndAlso i <= 99
        Next
    End Sub

    ''' <summary>
    ''' The edition the program runs as, named as backups and the vendor's server record it; when
    ''' services is given, it gets the service kinds the number grants (as Get新認証番号).
    ''' </summary>
    Public Function Getエディション名(ByVal 認証番号 As String, ByRef services As Boolean()) As String
        If services IsNot Nothing Then Get新認証番号(services, 認証番号)
        If Is認証_生活介護版_GH Then Return "GH版"
        If Is認証_生活介護版_特定施設 Then Return "特定施設版"
        If fc.Is老健版 Then Return "老健版"
        If fc.Is特養版 Then Return "特養版"
        If fc.Is小規模多機能版_認証済み Then Return "小規模多機能版"
        If fc.Is高齢者住宅版_認証済み Then Return "高齢者住宅版"
        Return "居宅版"
    End Function

    ''' <summary>Number of client PCs the licence allows; 1 (standalone) without a valid number.</summary>
    Public Function Calc認証番号からクライアント数_計算(ByVal 事業所番号 As String, ByVal 認証番号 As String) As Integer
        Return 1
    End Function

    ''' <summary>The expiry date held in parts 2 and 3 of a number; unknown (Nothing) without the vendor's format.</summary>
    Public Function s_Get認証番号2番目と3番目から認証日付取得(ByVal 第2 As String, ByVal 第3 As String) As Date
        Return Nothing
    End Function

    ''' <summary>The granted service kinds as a comma-separated list, for the banner URL.</summary>
    Public Function Getサービス種類リストForMIB() As String
        Dim b(99) As Boolean
        Get新認証番号(b)
        Return String.Join(",", Enumerable.Range(11, 89).Where(Function(i) b(i)).Select(Function(i) CStr(i)))
    End Function

    Public ReadOnly Property Is認証_通所系サービスあり() As Boolean
        Get
            Dim b(99) As Boolean
            Get新認証番号(b)
            Return 通所系サービス種類.Any(Function(i) b(i))
        End Get
    End Property

    ' Editions and options are granted only by a valid number.
    Public ReadOnly Property Is医療訪問看護() As Boolean
        Get
            Return Is認証済み
        End Get
    End Property
    Public ReadOnly Property Is包括支援版() As Boolean
        Get
            Return Is認証済み
        End Get
    End Property
    Public ReadOnly Property Is居宅版Free版() As Boolean
        Get
            Return Is認証済み
        End Get
    End Property
    Public ReadOnly Property Is記録パッケージ版() As Boolean
        Get
            Return Is認証済み
        End Get
    End Property
    Public ReadOnly Property Is認証_生活介護版_GH() As Boolean
        Get
            Return Is認証済み
        End Get
    End Property
    Public ReadOnly Property Is認証_生活介護版_特定施設() As Boolean
        Get
            Return Is認証済み
        End Get
    End Property
    Public ReadOnly Property IsVer5月額契約ユーザ() As Boolean
        Get
            Return Is認証済み
        End Get
    End Property
    Public ReadOnly Property IsVer5一般ユーザ() As Boolean
        Get
            Return Is認証済み
        End Get
    End Property
    Public ReadOnly Property IsVer5特別顧客ユーザ() As Boolean
        Get
            Return Is認証済み
        End Get
    End Property
    Public ReadOnly Property IsFax送信サービス() As Boolean
        Get
            Return Is認証済み
        End Get
    End Property
    Public ReadOnly Property Is自動引落し認証() As Boolean
        Get
            Return Is認証済み
        End Get
    End Property
    Public ReadOnly Property Is売掛金入金管理() As Boolean
        Get
            Return Is認証済み
        End Get
    End Property
    Public ReadOnly Property Isヘルパーアサイン認証() As Boolean
        Get
            Return Is認証済み
        End Get
    End Property

End Module
