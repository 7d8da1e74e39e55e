''' <summary>
''' Supplies the rules for an agent using a 5-digit consignor code. The code is zero-filled to the
''' header width when written and, in the 10-character header compare, preceded by five zeros. The
''' code division and new code are both "0". The customer number is the last 5 digits of the written
''' code, "-" and the user key, left-aligned to 20. Reconciliation accepts any customer number and
''' takes the user key from "KY" onward.
''' </summary>
Public Class c集金代行業者_りそなネット
    Inherits c集金代行業者_0基本

    Public Overrides Function f_Check_ヘッダ_自社_委託者コード() As en項目チェック
        Return Me.en項目チェック.委託者コード_5桁固定の数字
    End Function
    ''' <summary>
    ''' E.g. stored "12345" matches only "0000012345".
    ''' </summary>
    Public Overrides Function f_委託者コードCheck_集金代行業者別(ByVal iヘッダ_委託者コード10桁 As String) As Boolean
        If fc.s文字関係.Is全部数字(iヘッダ_委託者コード10桁) = False Then Return False
        If String.Format("00000{0}", Me.mデータ_Cash_自社情報.委託者コード) <> iヘッダ_委託者コード10桁 Then
            Return False
        End If
        Return True
    End Function
    Public Overrides Function f_顧客番号チェック方式を文字列で取得() As String
        Return "左詰めで委託者コード下5桁+" & """-""" & "+利用者Key8桁"
    End Function
    ''' <summary>
    ''' Uses the first 5 characters of the code (space-filled if shorter), then "-KY" and six
    ''' digits, e.g. "12345-KY000123".
    ''' </summary>
    Public Overrides Function f_顧客番号Check_集金代行業者別(ByVal iデータ_顧客番号20桁 As String) As Boolean
        Dim cmp As String
        cmp = String.Format("{0}-KY######", Me.f_Left(Me.mデータ_Cash_自社情報.委託者コード, 5, " "))
        If Trim(iデータ_顧客番号20桁) Like cmp = True Then Return True
        Return False
    End Function

    Public Overrides Function f_IsDataOK_自社情報_委託者コード() As Boolean
        If isNum(Me.mデータ_Cash_自社情報.委託者コード) = False OrElse 5 <> Len(Me.mデータ_Cash_自社情報.委託者コード) Then
            MsgBox("委託者コードには5桁の数字を入力してください")
            Return False
        Else
            Return True
        End If
    End Function
    Public Overrides ReadOnly Property _p自社情報_振替日1() As Integer
        Get
            Return 13
        End Get
    End Property
    Public Overrides ReadOnly Property _p自社情報_振替日2() As Integer
        Get
            Return 28
        End Get
    End Property
    ''' <summary>
    ''' Announces the fixed transfer days 13 and 28 when this agent is selected.
    ''' </summary>
    Public Overrides Sub s_インフォメーション_自社情報_集金代行業者選択時()
        MsgBox("振替日は" & _p自社情報_振替日1 & "日か" & _p自社情報_振替日2 & "日です。")
    End Sub

    Protected Overrides ReadOnly Property _pF03H_コード区分() As String
        Get
            Return "0"
        End Get
    End Property

    Protected Overrides ReadOnly Property _pF04H_委託者コード() As String
        Get
            Return Me.f_Right(Me.mデータ_Cash_自社情報.委託者コード, Len(Me.mF04H_委託者コード), "0")
        End Get
    End Property

    Protected Overrides ReadOnly Property _pF25D_新規コード() As String
        Get
            Return "0"
        End Get
    End Property

    Protected Overrides ReadOnly Property _pF26D_顧客番号() As String
        Get
            Dim ret As String = ""
            ' Taken from the written header value rather than the stored code, so the prefix
            ' matches what the header carries.
            ret = Me.f_Right(Me._pF04H_委託者コード, 5, "0")
            ret = ret & "-" & Me.mデータ_Cash_利用者情報.PK_Key
            ret = Me.f_Left(ret, 20, " ")
            Return ret
        End Get
    End Property
    ''' <summary>
    ''' Always accepts; a number without "KY" later yields "" from the user-key lookup.
    ''' </summary>
    Public Overrides ReadOnly Property _pIsOK_消込み用Text_F26D_顧客番号() As Boolean
        Get
            Return True
        End Get
    End Property
    Public Overrides ReadOnly Property _p消込み用Text_FK_利用者を顧客番号から取得() As String
        '居宅・施設共例外なく
        Get
            Dim str As String
            ' Searches the untrimmed field, then trims the trailing padding from the extracted
            ' key.
            Dim pos As Integer = InStr(mF26D_顧客番号, "KY")
            If pos = 0 Then Return ""
            str = Trim(Mid(mF26D_顧客番号, pos))
            Return str
        End Get
    End Property
    Public Overrides ReadOnly Property _pIs居宅版_消込み用Text_顧客番号内のエディション情報から() As Boolean
        Get
            Return False
        End Get
    End Property
    Public Overrides ReadOnly Property _pIs施設版_消込み用Text_顧客番号内のエディション情報から() As Boolean
        Get
            Return False
        End Get
    End Property
    ''' <summary>
    ''' No default name: an unconfigured name returns as is.
    ''' </summary>
    Public Overrides ReadOnly Property _pデフォルト_口座振替出力用Textのファイル名() As String
        Get
            Return Me.mデータ_Cash_自社情報.引落しファイル名
        End Get
    End Property
    Public Overrides ReadOnly Property _pデフォルト_消込み用Textのファイル名() As String
        Get
            Return ""
        End Get
    End Property

End Class
