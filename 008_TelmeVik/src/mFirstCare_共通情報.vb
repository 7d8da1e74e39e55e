''' <summary>
''' Holds app-wide selection state: keys and reference dates for the records currently chosen on
''' screen. The user, staff and office keys are not stored here; their properties read and write the
''' list modules' clicked keys.
''' </summary>
Module mFirstCare_共通情報
    Public Selected金融機関Key As String = ""
    Public Selected基準年月 As Integer = 0
    Public Selected対象年月日 As Date
    Public Selected保険外サービス提供者Key As String = ""
    Public Selected保険者Key As String = ""
    Public Selected保険外_更新Key As String = ""

    Public サービス種類吹き出し_XY座標(99) As Point
    Public Selected実績一覧用_基準年月日 As Date '2012 加算ナビからのドリルダウン時に利用する
    Public Selectedプラン一覧用_基準年月日 As Date '2012 加算ナビからのドリルダウン時に利用する
    Public Selected付帯サービス_基準年月日 As Date
    Public Selected担当職員管理_基準年月日 As Date
    Public Selected利用者請求_対象年月日 As Date
    Public Selected加減算設定_サービス種類 As String = ""
    Public Selected福祉用具Key As String = ""

    ''' <summary>
    ''' Only the keys are reset; 基準年月 and the date fields keep their values.
    ''' </summary>
    Public Sub Clear()
        Selected利用者Key = ""
        Selected金融機関Key = ""
        Selected職員Key = ""
        Selected事業所Key = ""
        Selected保険外サービス提供者Key = ""
        Selected保険者Key = ""
        Selected保険外_更新Key = ""
        Selected福祉用具Key = ""
    End Sub

    Public Property Selected利用者Key() As String
        Get
            Return m利用者リスト.mClick利用者_内部キー
        End Get
        Set(ByVal Value As String)
            ' A non-empty key that does not start with "KY" is ignored, leaving the previous
            ' selection in place.
            If Value <> "" AndAlso Mid(Value, 1, 2) <> "KY" Then
                Exit Property
            End If

            If m利用者リスト.mClick利用者_内部キー <> Value Then
                m利用者リスト.mClick利用者_内部キー = Value
                ' Clearing the key also deselects the user list.
                If Value = "" Then m利用者リスト.UnSelectRiyosyaList()
            End If
        End Set
    End Property

    Public Property Selected職員Key() As String
        Get
            Return m職員リスト.Click職員_内部キー
        End Get
        Set(ByVal Value As String)
            m職員リスト.Click職員_内部キー = Value
        End Set
    End Property

    Public Property Selected事業所Key() As String
        Get
            Return m事業所リスト.Click事業所_内部キー
        End Get
        Set(ByVal Value As String)
            ' The key is ignored unless its first two characters pass Is数値.
            If fc.s文字関係.Is数値(Mid(Value, 1, 2), True, True) = False Then Exit Property
            m事業所リスト.Click事業所_内部キー = Value
        End Set
    End Property

End Module
