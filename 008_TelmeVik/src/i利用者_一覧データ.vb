''' <summary>
''' Holds one row of a user's service and charge list, with user identity, service times, add-on
''' codes, product and charge data, and sorts such rows for printing. CompareTo reads two shared
''' settings on c印刷_実績一覧印刷, mソート種類 and Isソート名前順, so the sort order changes whenever those settings
''' change. It also looks up kana names through mCashManager. Each key is one concatenated string,
''' so fields earlier in the key decide the order before later ones.
''' </summary>
Public Class i利用者_一覧データ
    Implements IComparable       '############24/11/06
    Public FK_利用者 As String
    Public 利用者名 As String
    Public 状態 As String
    Public 保険者番号 As String
    Public 被保険者番号 As String
    Public 住所 As String
    Public [TEL] As String
    Public 支援事業所番号 As String

    Public 開始時間 As DateTime
    Public 終了時間 As DateTime
    Public サービス種類 As String
    Public サービスコード As String
    Public サービス名称 As String
    Public 事業所名 As String
    Public Is保険外_1回単位 As Boolean
    Public 保険外_金額 As Integer
    Public Is保険外_都度金額 As Boolean
    Public 保険外_刻み単位 As String
    Public 訓練 As String
    Public 送迎 As String
    ''' <summary>
    ''' Drops the first two characters of 訓練. For example, "AB123" gives "123", and a value of
    ''' exactly two characters gives "". 訓練 must not be Nothing, because .Length is read first.
    ''' </summary>
    Public ReadOnly Property 通所_機能訓練_印字_値() As String
        Get
            If (Me.訓練.Length < 2) Then Return ""
            Return Mid(Me.訓練, 3)
        End Get
    End Property
    'グループとcode
    Public 入浴 As String
    Public リハビリ As String
    Public 短期14 As String
    Public 短期16 As String
    Public 認知症 As String
    Public 栄養加算 As String
    Public 口腔機能 As String
    Public 運動器 As String
    Public アクティビティ As String
    Public 事業所評価 As String
    '商品
    Public 商品種類 As String
    Public 商品価格 As Int64
    Public 商品コード As String
    Public 商品名 As String
    Public 療養食 As String

    Public 居住 As String
    Public 居住提供 As String
    Public 食事_朝 As String
    Public 食事_昼 As String
    Public 食事_夜 As String
    Public 夜間看護 As String
    Public 受け入れ As String
    Public S51_経口移行 As String
    Public S51_栄養管理 As String
    Public S51_外泊 As String
    Public S51_外泊無効 As String
    Public S51_初期加算 As String
    Public S51_訪問援助 As String
    Public S51_相談援助 As String
    Public S51_相互利用 As String
    Public S51_復帰支援 As String
    Public S51_連携 As String
    Public S51_除外_居住費 As String
    Public S32_夜間 As String
    Public S32_初期加算 As String
    Public S32_連携加算 As String
    Public S33_訓練 As String
    Public S33_外泊 As String
    Public S33_看護 As String

    Public S7X_小規模多機能_過少サービス減算あり As String
    Public S7X_小規模多機能_サービス種別 As String
    Public S7X_小規模多機能_初期加算 As String
    Public S7X_小規模多機能_事業開始時支援加算 As String
    Public S7X_小規模多機能_認知症加算 As String
    Public S7X_小規模多機能_看護職員配置加算 As String
    Public S7X_小規模多機能_市町村独自加算 As Integer
    ''2017/11/20 追加　未請求リストの長さうんぬん
    Public 担当者名() As String
    Public 課金名称リスト() As String
    ''20/02/28 出来高コメント
    Public 課金金額リスト() As Int64
    Public 交通費送迎費 As Int64

    ''' <summary>
    ''' Orders rows by one composite string key. An argument of any other type raises
    ''' ArgumentException.
    ''' </summary>
    Public Function CompareTo(ByVal o As Object) As Integer Implements IComparable.CompareTo
        If (TypeOf o Is i利用者_一覧データ) = False Then
            Throw New ArgumentException("o must be of type 'MyType'")
        End If
        Dim my_Result As Integer = 0
        Dim temp_time1 As String
        Dim temp_time2 As String
        Dim widi As i利用者_一覧データ = CType(o, i利用者_一覧データ)
        ' The start times are formatted as strings so they can be appended to the key after the
        ' identity fields.
        temp_time1 = fc.d日付関係.西暦YMDHMS(Me.開始時間)
        temp_time2 = fc.d日付関係.西暦YMDHMS(widi.開始時間)
        ' Sort kind 1 orders by user. Sort kind 2 first groups by support office number. Any other
        ' value makes every pair compare equal.
        Select Case c印刷_実績一覧印刷.mソート種類
            Case 1
                Dim s1 As String
                Dim s2 As String
                If (c印刷_実績一覧印刷.Isソート名前順 = True) Then
                    ' The name-order key is the adjusted kana surname and given name, then start
                    ' time, then product code. StrComp with Binary compares character codes, not
                    ' culture rules.
                    s1 = cCashComparer(Of cCashRiyosya).f_Adjustソート用_姓名(mCashManager.Get利用者情報(Me.FK_利用者).KanaSei + mCashManager.Get利用者情報(Me.FK_利用者).KanaMei) + temp_time1 & Me.商品コード
                    s2 = cCashComparer(Of cCashRiyosya).f_Adjustソート用_姓名(mCashManager.Get利用者情報(widi.FK_利用者).KanaSei + mCashManager.Get利用者情報(widi.FK_利用者).KanaMei) + temp_time2 & widi.商品コード
                    If (StrComp(s1, s2, CompareMethod.Binary) < 0) Then Return -1
                    If (StrComp(s1, s2, CompareMethod.Binary) > 0) Then Return 1
                    Return 0
                End If
                ' The key is insurer number, insured number, start time, then product code. The =
                ' and < operators follow the file's Option Compare setting.
                s1 = Me.保険者番号 + Me.被保険者番号 + temp_time1 & Me.商品コード   '####20200401
                s2 = widi.保険者番号 & widi.被保険者番号 + temp_time2 & widi.商品コード
                If (s1 = s2) Then Return 0
                If (s1 < s2) Then Return -1
                If (s1 > s2) Then Return 1
                Return 0
            Case 2
                Dim s1 As String
                Dim s2 As String
                If (c印刷_実績一覧印刷.Isソート名前順 = True) Then
                    ' This is the same as the name key in case 1, but prefixed with the support
                    ' office number so rows group by office first.
                    s1 = Me.支援事業所番号 & cCashComparer(Of cCashRiyosya).f_Adjustソート用_姓名(mCashManager.Get利用者情報(Me.FK_利用者).KanaSei + mCashManager.Get利用者情報(Me.FK_利用者).KanaMei) + temp_time1 & Me.商品コード
                    s2 = widi.支援事業所番号 & cCashComparer(Of cCashRiyosya).f_Adjustソート用_姓名(mCashManager.Get利用者情報(widi.FK_利用者).KanaSei + mCashManager.Get利用者情報(widi.FK_利用者).KanaMei) + temp_time2 & widi.商品コード
                    If (StrComp(s1, s2, CompareMethod.Binary) < 0) Then Return -1
                    If (StrComp(s1, s2, CompareMethod.Binary) > 0) Then Return 1
                    Return 0
                End If
                ' This is the insurer-number key from case 1, with the support office number
                ' placed in front of it.
                s1 = Me.支援事業所番号 & Me.保険者番号 + Me.被保険者番号 + temp_time1 & Me.商品コード
                s2 = widi.支援事業所番号 & widi.保険者番号 & widi.被保険者番号 + temp_time2 & widi.商品コード
                If (s1 = s2) Then Return 0
                If (s1 < s2) Then Return -1
                If (s1 > s2) Then Return 1
                Return 0
        End Select
        ' This is reached only when mソート種類 is neither 1 nor 2.
        Return 0
    End Function
End Class
