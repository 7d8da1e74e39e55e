''' <summary>
''' Supplies the rules for an agent whose header carries the fixed bank code "9900" and the
''' half-width kana bank name, a blank code division, and a consignor code written as two spaces
''' followed by 8 digits. A successful consignor-code check also overwrites the stored bank number,
''' bank name, branch name and deposit type with those fixed values and zero-fills the account
''' number to 7, so output and later checks see consistent company data. Each customer number is
''' built from the last 4 consignor-code digits, "-", an edition string and the user key.
''' Reconciliation recovers the user key as the text from "KY" onward.
''' </summary>
Public Class c集金代行業者_ゆうちょ銀行
    Inherits c集金代行業者_0基本

    Public Overrides Function f_Check_ヘッダ_コード区分() As en項目チェック
        Return Me.en項目チェック.空白のみOK
    End Function

    Public Overrides Function f_Check_ヘッダ_自社_委託者コード() As en項目チェック
        Return Me.en項目チェック.委託者コード_空白2桁と8桁の数字
    End Function
    ''' <summary>
    ''' No digit check here: the value must equal two spaces plus the stored code, e.g. "
    ''' 12345678".
    ''' </summary>
    Public Overrides Function f_委託者コードCheck_集金代行業者別(ByVal iヘッダ_委託者コード10桁 As String) As Boolean
        If String.Format("  {0}", Me.mデータ_Cash_自社情報.委託者コード) <> iヘッダ_委託者コード10桁 Then
            Return False
        End If
        Return True
    End Function

    Public Overrides Function f_Check_ヘッダ_自社_銀行コード() As en項目チェック
        Return Me.en項目チェック.ゆうちょ銀行コード_9900
    End Function

    Public Overrides Function f_Check_ヘッダ_自社_銀行名カナ() As en項目チェック
        Return Me.en項目チェック.ゆうちょ銀行名カナ_ﾕｳﾁﾖｷﾞﾝｺｳ
    End Function

    Public Overrides Function f_Check_ヘッダ_自社_支店名カナ() As en項目チェック
        Return Me.en項目チェック.空白のみOK
    End Function

    Public Overrides Function f_Check_ヘッダ_自社_預金種目() As en項目チェック
        Return Me.en項目チェック.数字の1のみOK
    End Function

    Public Overrides Function f_Check_データ_利用者_銀行コード() As en項目チェック
        Return Me.en項目チェック.ゆうちょ銀行コード_9900
    End Function
    Public Overrides Function f_Check_データ_利用者_銀行名カナ() As en項目チェック
        Return Me.en項目チェック.ゆうちょ銀行名カナ_ﾕｳﾁﾖｷﾞﾝｺｳ
    End Function
    Public Overrides Function f_Check_ヘッダ_自社_支店コード() As en項目チェック
        Return Me.en項目チェック.全て数字のみOK
    End Function

    Public Overrides Function f_Check_データ_利用者_支店名カナ() As en項目チェック
        Return Me.en項目チェック.空白のみOK
    End Function

    Public Overrides Function f_Check_データ_利用者_預金種目() As en項目チェック
        Return Me.en項目チェック.数字の1のみOK
    End Function

    Public Overrides Function f_Check_データ_利用者_新規コード() As en項目チェック
        Return Me.en項目チェック.空白のみOK
    End Function
    Public Overrides Function f_顧客番号チェック方式を文字列で取得() As String
        Return "委託者コード下4桁+" & """-""" & "+エディション2桁+利用者Key8桁"
    End Function
    ''' <summary>
    ''' Pattern: last 4 characters of the code (space-padded), "-", any two edition characters, "KY"
    ''' and six digits; e.g. code "12345678" accepts "5678-01KY000123".
    ''' </summary>
    Public Overrides Function f_顧客番号Check_集金代行業者別(ByVal iデータ_顧客番号20桁 As String) As Boolean
        Dim cmp As String
        cmp = String.Format("{0}-??KY######", Me.f_Right(Me.mデータ_Cash_自社情報.委託者コード, 4, " "))
        If Trim(iデータ_顧客番号20桁) Like cmp = True Then Return True
        Return False
    End Function

    ''' <summary>
    ''' "00000000" is rejected even though it is 8 digits; the message uses the employer-number
    ''' label shown on this agent's screen.
    ''' </summary>
    Public Overrides Function f_IsDataOK_自社情報_委託者コード() As Boolean
        If isNum(Me.mデータ_Cash_自社情報.委託者コード) AndAlso 8 = Len(Me.mデータ_Cash_自社情報.委託者コード) Then
            If "00000000" <> Me.mデータ_Cash_自社情報.委託者コード Then
                ' Side effect on success: fixed bank values are written back into the company
                ' data, and a non-empty account number is zero-filled to 7.
                Me.mデータ_Cash_自社情報.取引銀行番号 = "9900"
                Me.mデータ_Cash_自社情報.取引銀行名 = "ﾕｳﾁﾖｷﾞﾝｺｳ"
                Me.mデータ_Cash_自社情報.取引支店名 = ""
                Me.mデータ_Cash_自社情報.預金科目 = "1.普通預金"
                If "" <> mデータ_Cash_自社情報.口座番号 Then
                    mデータ_Cash_自社情報.口座番号 = Me.f_Right(Me.mデータ_Cash_自社情報.口座番号, 7, "0")
                End If
                Return True
            End If
        End If
        MsgBox("事業主番号には8桁の数字を入力してください")
        Return False
    End Function
    ''' <summary>
    ''' With messages suppressed, an empty upper name fails silently; otherwise it shows message
    ''' 6201. The name is then partly converted and stored back before the invalid-character search,
    ''' so the converted text is kept even when rejected; a is the 1-based position of the offending
    ''' character.
    ''' </summary>
    Public Overrides Function f_IsDataOK_自社情報_委託者名_上() As Boolean

        With Me.mデータ_Cash_自社情報
            If mIsエラーチェック時にメッセージ非表示 AndAlso "" = .委託者名上 Then Return False
            '先頭チェックが求められている
            If "" = .委託者名上 Then
                PropMsg.Show("6201", MsgBoxStyle.OkOnly, "事業主名上")
                Return False
            End If
            Dim a As Integer
            .委託者名上 = Me.f_Convert一部の有効な文字列(.委託者名上)
            a = Me.f_Find全銀フォーマット上での無効な文字(.委託者名上)
            If 0 < a Then
                MsgBox("事業主名上に使用できない文字が含まれています - " & a & " 文字目の「" & Mid(.委託者名上, a, 1) & "」")
                Return False
            End If
        End With
        Return True
    End Function
    ''' <summary>
    ''' The lower name is optional: with messages suppressed, an empty value returns True at once;
    ''' otherwise it gets the same conversion and invalid-character search as the upper name.
    ''' </summary>
    Public Overrides Function f_IsDataOK_自社情報_委託者名_下() As Boolean
        With Me.mデータ_Cash_自社情報
            If mIsエラーチェック時にメッセージ非表示 AndAlso "" = .委託者名下 Then Return True
            '先頭チェックが求められていない
            If "" = .委託者名下 Then
            End If
            Dim a As Integer
            .委託者名下 = Me.f_Convert一部の有効な文字列(.委託者名下)
            a = Me.f_Find全銀フォーマット上での無効な文字(.委託者名下)
            If 0 < a Then
                MsgBox("事業主名下に使用できない文字が含まれています - " & a & " 文字目の「" & Mid(.委託者名下, a, 1) & "」")
                Return False
            End If
        End With
        Return True
    End Function
    ''' <summary>
    ''' Requires exactly 3 digits. Holding Shift when the message box closes lets a malformed value
    ''' through, because ShiftKeyDown is read after MsgBox returns.
    ''' </summary>
    Public Overrides Function f_IsDataOK_自社情報_取引支店番号() As Boolean
        With Me.mデータ_Cash_自社情報
            If mIsエラーチェック時にメッセージ非表示 AndAlso "" = .取引支店番号 Then Return False
            If "" = .取引支店番号 Then
                PropMsg.Show("6201", MsgBoxStyle.OkOnly, "口座記号")
                Return False
            End If
            If isNum(.取引支店番号) = False OrElse 3 <> Len(.取引支店番号) Then
                MsgBox("口座記号には、3桁の数字を入力してください")
                If My.Computer.Keyboard.ShiftKeyDown = False Then
                    Return False
                End If
            End If
        End With
        Return True
    End Function
    Public Overrides Function f_IsDataOK_自社情報_取引支店名_カナ() As Boolean
        Return True
    End Function
    ''' <summary>
    ''' Both transfer days are 0 for this agent.
    ''' </summary>
    Public Overrides ReadOnly Property _p自社情報_振替日1() As Integer
        Get
            Return 0
        End Get
    End Property
    Public Overrides ReadOnly Property _p自社情報_振替日2() As Integer
        Get
            Return 0
        End Get
    End Property
    Public Overrides Sub s_インフォメーション_自社情報_集金代行業者選択時()
    End Sub

    Protected Overrides ReadOnly Property _pF03H_コード区分() As String
        Get
            Return " "
        End Get
    End Property

    Protected Overrides ReadOnly Property _pF04H_委託者コード() As String
        Get
            ' Two spaces plus 8 zero-filled digits give 10 characters, the form compared in
            ' f_委託者コードCheck_集金代行業者別.
            Return "  " & Me.f_Right(Me.mデータ_Cash_自社情報.委託者コード, 8, "0")
        End Get
    End Property

    Protected Overrides ReadOnly Property _pF11H_取引支店名_カナ() As String
        Get
            Return Me.f_Left("", Len(Me.mF11H_取引支店名_カナ), " ")
        End Get
    End Property

    Protected Overrides ReadOnly Property _pF16D_引落銀行番号() As String
        Get
            Return "9900"
        End Get
    End Property

    Protected Overrides ReadOnly Property _pF17D_引落銀行名_カナ() As String
        Get
            ' The kana bank name is padded with spaces to the field width.
            Return Me.f_Left("ﾕｳﾁﾖｷﾞﾝｺｳ", Len(Me.mF17D_引落銀行名_カナ), " ")
        End Get
    End Property

    Protected Overrides ReadOnly Property _pF19D_引落支店名_カナ() As String
        Get
            Return Me.f_Left("", Len(Me.mF19D_引落支店名_カナ), " ")
        End Get
    End Property

    Protected Overrides ReadOnly Property _pF25D_新規コード() As String
        Get
            Return " "
        End Get
    End Property

    ''' <summary>
    ''' E.g. code "12345678", edition string "01" and key "KY000123" give "5678-01KY000123". This is
    ''' then left-aligned and space-filled to 20, which is the pattern f_顧客番号Check_集金代行業者別 accepts.
    ''' </summary>
    Protected Overrides ReadOnly Property _pF26D_顧客番号() As String
        Get
            Dim st As String
            st = Me.f_getエディション文字列()
            Dim ret As String = Me.f_Right(Me.mデータ_Cash_自社情報.委託者コード, 4, "0") & "-" & st & Me.mデータ_Cash_利用者情報.PK_Key
            ret = Me.f_Left(Trim(ret), 20, " ")
            Return ret
        End Get
    End Property

    ''' <summary>
    ''' The code division is blank in this format, so it is accepted without checking during
    ''' reconciliation.
    ''' </summary>
    Protected Overrides ReadOnly Property _pIsOK_消込み用Text_F03H_コード区分() As Boolean
        Get
            Return True
        End Get
    End Property
    ''' <summary>
    ''' Accepts a trimmed field that starts with 4 digits and a "-" and contains "KY". On failure it
    ''' records the raw value and clears the error code and extra info.
    ''' </summary>
    Public Overrides ReadOnly Property _pIsOK_消込み用Text_F26D_顧客番号() As Boolean
        Get
            Dim str As String
            str = Trim(mF26D_顧客番号)
            If isNum(Mid(str, 1, 4)) AndAlso _
            "-" = Mid(str, 5, 1) AndAlso
                0 < InStr(str, "KY") Then
            Else
                _消込み_チェック値 = mF26D_顧客番号
                _消込み_エラー_コード = ""
                _消込み_エラー_補助情報 = ""
                Return False
            End If
            Return True
        End Get
    End Property
    ''' <summary>
    ''' Returns the trimmed field from its first "KY" onward, e.g. "5678-01KY000123" gives
    ''' "KY000123"; "" when "KY" is absent.
    ''' </summary>
    Public Overrides ReadOnly Property _p消込み用Text_FK_利用者を顧客番号から取得() As String
        '居宅・施設共例外なく
        Get
            Dim sKey As String
            sKey = Trim(Me.mF26D_顧客番号)
            If 0 < InStr(sKey, "KY") Then
                Return Mid(sKey, InStr(sKey, "KY"))
            End If
            Return ""
        End Get
    End Property
    ''' <summary>
    ''' Falls back to "JIHARAI.TXT" when no file name is configured.
    ''' </summary>
    Public Overrides ReadOnly Property _pデフォルト_口座振替出力用Textのファイル名() As String
        Get
            If "" <> mデータ_Cash_自社情報.引落しファイル名 Then
                Return mデータ_Cash_自社情報.引落しファイル名
            End If
            Return "JIHARAI.TXT"
        End Get
    End Property
    Public Overrides ReadOnly Property _pデフォルト_消込み用Textのファイル名() As String
        Get
            Return ""
        End Get
    End Property

End Class
