''' <summary>
''' Customizes the base collection-agent settings for one agent format. Its rules center on a
''' 5-digit consignor code. That code must be entered as exactly five digits, and the header writes
''' it with a fixed "05730" suffix. It also appears in every 20-character customer number as "10573"
''' + code + "0000" + six characters of the user key. The header check, customer-number check and
''' reconciliation lookup each validate or unpack those same layouts. Bank and account header fields
''' are not used: they are written as all spaces or all zeros, and the header checks expect exactly
''' that.
''' </summary>
Public Class c集金代行業者_Ｋネット
    Inherits c集金代行業者_0基本

    Public Overrides Function f_IsDataOK_自社情報_委託者コード() As Boolean

        With mデータ_Cash_自社情報
            ' Empty, non-numeric and wrong-length codes all fall through to the message below;
            ' only a five-digit numeric code returns True before it.
            If .委託者コード = "" Then
            ElseIf Not fc.s文字関係.Is全部数字(mデータ_Cash_自社情報.委託者コード) Then
            ElseIf 5 = Len(mデータ_Cash_自社情報.委託者コード) Then : Return True
            End If

            Call MsgBox("委託者コードには5桁の数字を入力してください")
            Return False

        End With
    End Function
    Public Overrides Function f_IsDataOK_自社情報_委託者名_上() As Boolean
        Return True
    End Function
    Public Overrides Function f_IsDataOK_自社情報_取引銀行番号() As Boolean
        Return True
    End Function
    Public Overrides Function f_IsDataOK_自社情報_取引銀行名_カナ() As Boolean
        Return True
    End Function
    Public Overrides Function f_IsDataOK_自社情報_取引支店番号() As Boolean
        Return True
    End Function
    Public Overrides Function f_IsDataOK_自社情報_取引支店名_カナ() As Boolean
        Return True
    End Function
    Public Overrides Function f_IsDataOK_自社情報_預金科目() As Boolean
        Return True
    End Function
    Public Overrides Function f_IsDataOK_自社情報_口座番号() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Transfer days 10 and 27 are fixed; the selection message below reads them from these two
    ''' properties.
    ''' </summary>
    Public Overrides ReadOnly Property _p自社情報_振替日1() As Integer
        Get
            Return 10
        End Get
    End Property
    Public Overrides ReadOnly Property _p自社情報_振替日2() As Integer
        Get
            Return 27
        End Get
    End Property

    Public Overrides Sub s_インフォメーション_自社情報_集金代行業者選択時()

        Call MsgBox("振替日は" & _p自社情報_振替日1 & "日か" & _p自社情報_振替日2 & "日です。")

    End Sub

    Public Overrides Function f_Check_ヘッダ_自社_委託者コード() As en項目チェック

        Return en項目チェック.委託者コード_10桁固定の数字

    End Function

    ''' <summary>
    ''' The header value must equal the stored code plus "05730"; for example, code "12345" accepts
    ''' only "1234505730". This is the value _pF04H_委託者コード writes.
    ''' </summary>
    Public Overrides Function f_委託者コードCheck_集金代行業者別(ByVal iヘッダ_委託者コード10桁 As String) As Boolean

        If fc.s文字関係.Is全部数字(iヘッダ_委託者コード10桁) Then : Else : Return False
        End If

        'ヘッダの委託者コード10桁は委託者コード5桁+05730
        If iヘッダ_委託者コード10桁 <> String.Format("{0}05730", mデータ_Cash_自社情報.委託者コード) Then : Return False
        Else : Return True
        End If

    End Function


    Public Overrides Function f_Check_ヘッダ_自社_委託者名カナ上() As en項目チェック

        Return en項目チェック.空白のみOK

    End Function

    Public Overrides Function f_Check_ヘッダ_自社_委託者名カナ下() As en項目チェック

        Return en項目チェック.空白のみOK

    End Function

    Public Overrides Function f_Check_ヘッダ_自社_銀行コード() As en項目チェック

        Return en項目チェック.数字の0のみOK

    End Function

    Public Overrides Function f_Check_ヘッダ_自社_銀行名カナ() As en項目チェック

        Return en項目チェック.空白のみOK

    End Function

    Public Overrides Function f_Check_ヘッダ_自社_支店コード() As en項目チェック

        Return en項目チェック.数字の0のみOK

    End Function

    Public Overrides Function f_Check_ヘッダ_自社_支店名カナ() As en項目チェック

        Return en項目チェック.空白のみOK

    End Function

    Public Overrides Function f_Check_ヘッダ_自社_預金種目() As en項目チェック

        Return en項目チェック.数字の0のみOK

    End Function

    Public Overrides Function f_Check_ヘッダ_自社_口座番号() As en項目チェック

        Return en項目チェック.数字の0のみOK

    End Function

    Public Overrides Function f_顧客番号チェック方式を文字列で取得() As String


        Return """10573""+委託者5桁+""0000""+利用者Key下6桁"
    End Function

    ''' <summary>
    ''' A trimmed number such as "10573123450000654321" matches for code "12345". In the Like
    ''' pattern each # matches one digit, so the last six characters must be digits. The total
    ''' length must be exactly 20.
    ''' </summary>
    Public Overrides Function f_顧客番号Check_集金代行業者別(ByVal iデータ_顧客番号20桁 As String) As Boolean
        '振替結果Text検証時

        Dim iチェック用顧客番号パターン As String = String.Format("10573{0}0000######", f_Left(mデータ_Cash_自社情報.委託者コード, 5, " "))

        Return Trim(iデータ_顧客番号20桁) Like iチェック用顧客番号パターン

    End Function

    ''' <summary>
    ''' Each unused header field is filled with spaces or zeros to the length of its m field. This
    ''' matches the 空白のみOK or 数字の0のみOK results returned by the f_Check_ヘッダ methods above.
    ''' </summary>
    Protected Overrides ReadOnly Property _pF05H_委託者名_上() As String
        Get
            Return f_Left("", Len(mF05H_委託者名_上), " ")
        End Get
    End Property
    Protected Overrides ReadOnly Property _pF06H_委託者名_下() As String
        Get
            Return f_Left("", Len(mF06H_委託者名_下), " ")
        End Get
    End Property
    Protected Overrides ReadOnly Property _pF08H_取引銀行番号() As String
        Get
            Return f_Left("", Len(mF08H_取引銀行番号), "0")
        End Get
    End Property
    Protected Overrides ReadOnly Property _pF09H_取引銀行名_カナ() As String
        Get
            Return f_Left("", Len(mF09H_取引銀行名_カナ), " ")
        End Get
    End Property
    Protected Overrides ReadOnly Property _pF10H_取引支店番号() As String
        Get
            Return f_Left("", Len(mF10H_取引支店番号), "0")
        End Get
    End Property
    Protected Overrides ReadOnly Property _pF11H_取引支店名_カナ() As String
        Get
            Return f_Left("", Len(mF11H_取引支店名_カナ), " ")
        End Get
    End Property
    Protected Overrides ReadOnly Property _pF12H_預金種目() As String
        Get
            Return f_Left("", Len(mF12H_預金種目), "0")
        End Get
    End Property
    Protected Overrides ReadOnly Property _pF13H_口座番号() As String
        Get
            Return f_Left("", Len(mF13H_口座番号), "0")
        End Get
    End Property

    Protected Overrides ReadOnly Property _pF03H_コード区分() As String
        Get
            Return "0"
        End Get
    End Property

    Protected Overrides ReadOnly Property _pF04H_委託者コード() As String
        Get
            ' The suffix "05730" is appended to the code before the value is sized to the header
            ' field length.
            Return "" & f_Right(f_Right(mデータ_Cash_自社情報.委託者コード, 5, "0") & "05730", Len(mF04H_委託者コード), "0")
        End Get
    End Property

    Protected Overrides ReadOnly Property _pF25D_新規コード() As String
        Get
            Return "0"
        End Get
    End Property
    Protected Overrides ReadOnly Property _pF26D_顧客番号() As String
        Get
            ' The last segment takes six characters of PK_Key, starting at the third character,
            ' and fills it out to ten characters with "0". This gives the "0000" plus six-digit
            ' tail that f_顧客番号Check_集金代行業者別 expects.
            Return "10573" & _
            f_Right(mデータ_Cash_自社情報.委託者コード, 5, "0") & _
            f_Right(Mid(mデータ_Cash_利用者情報.PK_Key, 3, 6), 10, "0")
        End Get
    End Property
#Region "顧客番号確認　消込み時"

    Public Overrides ReadOnly Property _pIsOK_消込み用Text_F26D_顧客番号() As Boolean

        Get
            Return True
        End Get
    End Property
    ''' <summary>
    ''' The user key is rebuilt as "KY" plus the six characters at the end of the customer number.
    ''' These are the characters that came from PK_Key in _pF26D_顧客番号.
    ''' </summary>
    Public Overrides ReadOnly Property _p消込み用Text_FK_利用者を顧客番号から取得() As String
        Get
            Return "KY" & f_Right(mF26D_顧客番号, 6, " ")
        End Get
    End Property
#End Region
#Region "F12D_処理NO"
    ''' <summary>
    ''' Both edition flags return False, so edition information is never read from customer numbers
    ''' for this agent.
    ''' </summary>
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
#End Region

    Public Overrides ReadOnly Property _pデフォルト_口座振替出力用Textのファイル名() As String
        Get
            ' The name is "KCS", then the consignor code, then the transfer date, then ".txt". For
            ' example, code "12345" gives "KCS12345" followed by the date and ".txt".
            Return "KCS" & f_Left(mデータ_Cash_自社情報.委託者コード, 5, " ") & _
                   fc.d日付関係.__西暦YYYYMMDD_内部用(mデータ_振替年月日_YYYYMMDD) & ".txt"
        End Get
    End Property
    Public Overrides ReadOnly Property _pIs自社情報_振替結果出力用Textファイル入力域を表示する() As Boolean
        Get
            ' The base value is read but then replaced, so the result input area is always hidden
            ' for this agent.
            Dim i As Boolean = MyBase._pIs自社情報_振替結果出力用Textファイル入力域を表示する
            i = False
            Return i
        End Get
    End Property

    Public Overrides ReadOnly Property _pデフォルト_消込み用Textのファイル名() As String
        Get
            ' The pattern matches every file named by the default transfer-file name above,
            ' whatever its code and date.
            Return "KCS*.txt"  '消込みMDE指定のコードが取れていないのでワイルドカードとする
        End Get
    End Property
End Class
