''' <summary>
''' Configures a variant of the configurable agent that uses no 14-character part: it returns an
''' empty label, which disables that entry check. The customer number instead comes from a
''' 20-character customer number entered per user. Reconciliation finds the user by looking up that
''' customer number in the cache manager rather than decoding a key. Header code and customer-number
''' checks only reject empty or wrong-length values.
''' </summary>
Public Class c集金代行業者_汎用３集金代行会社
    Inherits c集金代行業者_汎用の集金代行会社
    Public Overrides Sub s_インフォメーション_自社情報_集金代行業者選択時()
        MsgBox("下記の項目を設定してください。" & vbCr & vbCr & "　1.【汎用】コード区分" & vbCr & "　2.【汎用】新規コード")
    End Sub
    Public Overrides Function f_Get自社情報_汎用_顧客番号14桁_名称() As String
        Return ""
    End Function
#Region "自社情報の項目チェック"
    Public Overrides Function f_委託者コードCheck_集金代行業者別(ByVal iヘッダ_委託者コード10桁 As String) As Boolean
        ' Any non-blank header code is accepted. No comparison with the stored code is made.
        If "" = Trim(iヘッダ_委託者コード10桁) Then Return False

        Return True
    End Function
#End Region
#Region "利用者情報の項目チェック"
    Public Overrides Function f_顧客番号チェック方式を文字列で取得() As String
        Return "基本情報の顧客番号のみの構成で左詰めで後ゼロで" & Me._p利用者基本_顧客番号_長さ & "桁分"
    End Function
    Public Overrides Function f_顧客番号Check_集金代行業者別(ByVal iデータ_顧客番号20桁 As String) As Boolean
        ' A number passes whenever it is non-blank and exactly 20 characters long.
        If "" = Trim(iデータ_顧客番号20桁) Then Return False
        If 20 <> Len(iデータ_顧客番号20桁) Then Return False
        Return True
    End Function
#End Region
#Region "顧客情報　入力、ディスプレイ　項目別設定内容"
    '(項目)顧客番号
    Public Overrides ReadOnly Property _pIs利用者基本画面_顧客番号枠_表示() As Boolean
        Get
            Return True
        End Get
    End Property
#End Region
#Region "顧客基本情報の項目"
    Protected Overrides ReadOnly Property _pF26D_顧客番号() As String
        Get
            ' The user's own customer number is written left-aligned and blank-filled to the field
            ' width.
            Return f_Left(mデータ_Cash_利用者情報.顧客番号, Len(mF26D_顧客番号), " ")
        End Get
    End Property
    Public Overrides ReadOnly Property _p利用者基本_顧客番号_長さ() As Integer
        Get
            Return 20
        End Get
    End Property
    '値チェック
    Public Overrides Function Check利用者基本_顧客番号(ByRef io顧客番号 As String) As String
        If "" = Trim(io顧客番号) Then Return "顧客番号を入力してください。"
        ' The trimmed input is written back through the ByRef argument, left-aligned and
        ' zero-filled to 20. For example, "A12" becomes "A12" followed by 17 zeros. An empty
        ' return means the value is valid.
        io顧客番号 = f_Left(Trim(io顧客番号), _p利用者基本_顧客番号_長さ, "0")
        Return ""
    End Function
    '顧客番号から　利用者keyを抽出　消込み用Text
    Public Overrides ReadOnly Property _p消込み用Text_FK_利用者を顧客番号から取得() As String
        Get
            ' The lookup runs only when the record field is at least as long as the configured
            ' number length.
            If 0 < Me._p利用者基本_顧客番号_長さ AndAlso _
            Me._p利用者基本_顧客番号_長さ <= Len(mF26D_顧客番号) Then
                Dim w顧客番号 As String
                w顧客番号 = Trim(mF26D_顧客番号)
                Dim w利用者Cash As cCashRiyosya = mCashManager.Get利用者情報_利用者基本_顧客番号(w顧客番号)
                ' An empty key from the lookup means no user matched, so the trimmed number is
                ' kept as error detail and an empty string is returned.
                If "" <> w利用者Cash.PK_Key Then
                    Return w利用者Cash.PK_Key
                Else
                    _消込み_エラー_補助情報 = w顧客番号
                End If
            End If
            Return ""
        End Get
    End Property

    Public Overrides Function Get入力顧客番号_利用者キャッシュ(ByVal i入力顧客番号 As String) As cCashRiyosya
        ' An empty input returns a new, empty cache object instead of searching.
        If "" = i入力顧客番号 Then Return New cCashRiyosya
        Dim w利用者キャッシュ As cCashRiyosya = mCashManager.Get利用者情報_利用者基本_顧客番号(i入力顧客番号)
        Return w利用者キャッシュ
    End Function
#End Region

End Class
