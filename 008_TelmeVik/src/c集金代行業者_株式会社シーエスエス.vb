''' <summary>
''' Supplies the per-agent rules for one collection agent by overriding the base class: fixed
''' field-check kinds, entry validation of the 9-digit consigner code, and the header and
''' data-record values written to the debit file. Most bank-related header fields are forced to
''' zeros or blanks, so the consigner code and the 20-character customer number carry the
''' identifying data. The customer number is built as blanks, the last two characters of the
''' consigner code, a two-character edition and the user key. The same layout is matched during
''' checks. During reconciliation the user key is read back from the "KY" position onward.
''' </summary>
Public Class c集金代行業者_株式会社シーエスエス
    Inherits c集金代行業者_0基本
#Region "自社情報の項目チェック"
    Public Overrides Function f_Check_ヘッダ_自社_委託者コード() As en項目チェック
        Return en項目チェック.委託者コード_9桁固定の数字
    End Function
    ''' <summary>
    ''' The header holds 10 characters while the stored code is 9 digits, so the header must equal
    ''' "0" followed by the stored code. For example, stored "123456789" accepts only "0123456789".
    ''' </summary>
    Public Overrides Function f_委託者コードCheck_集金代行業者別(ByVal iヘッダ_委託者コード10桁 As String) As Boolean
        If fc.s文字関係.Is全部数字(iヘッダ_委託者コード10桁) = False Then Return False
        If String.Format("0{0}", mデータ_Cash_自社情報.委託者コード) <> iヘッダ_委託者コード10桁 Then Return False
        Return True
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
#End Region
#Region "利用者情報の項目チェック"
    Public Overrides Function f_Check_データ_利用者_銀行名カナ() As en項目チェック
        Return en項目チェック.空白のみOK
    End Function
    Public Overrides Function f_Check_データ_利用者_支店名カナ() As en項目チェック
        Return en項目チェック.空白のみOK
    End Function
    Public Overrides Function f_顧客番号チェック方式を文字列で取得() As String
        ' The text describes the layout that the check below matches: eight blanks, two consigner
        ' characters, two edition characters and an eight-character user key.
        Return """ ""8桁+委託者下2桁+エディション2桁+利用者Key8桁"
    End Function
    Public Overrides Function f_顧客番号Check_集金代行業者別(ByVal iデータ_顧客番号20桁 As String) As Boolean
        ' In a Like pattern, "?" matches any one character and "#" matches one digit. The two "?"
        ' therefore accept any edition, and "KY######" requires a user key made of KY and six
        ' digits.
        Const p方式 As String = "{0}{1}??KY######"
        ' With consigner code "123456789", the key becomes eight blanks + "89" + "??KY######",
        ' which is 20 characters in total.
        Dim key  As String = String.Format(p方式, fc.s文字関係.RepeatString(8, " "), f_Right(mデータ_Cash_自社情報.委託者コード, 2, " "))
        Return (iデータ_顧客番号20桁) Like key
    End Function
#End Region
#Region "自社情報 入力時のデータチェック"
    Public Overrides Function f_IsDataOK_自社情報_委託者コード() As Boolean
        With mデータ_Cash_自社情報
            ' An empty code or one containing non-digits falls through to the message, as does an
            ' all-digit code whose length is not 9.
            If "" = .委託者コード OrElse fc.s文字関係.Is全部数字(mデータ_Cash_自社情報.委託者コード) = False Then
            ElseIf 9 = Len(mデータ_Cash_自社情報.委託者コード) Then
                Return True
            End If
            MsgBox("委託者コードには9桁の数字を入力してください")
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
    Public Overloads Overrides ReadOnly Property _p自社情報_振替日1() As Integer
        Get
            ' The first transfer day is fixed at the 27th. The informational message below reports
            ' it.
            Return 27
        End Get
    End Property
    Public Overloads Overrides ReadOnly Property _p自社情報_振替日2() As Integer
        Get
            ' Zero is returned, meaning no second transfer day is offered.
            Return 0
        End Get
    End Property
    Public Overrides Sub s_インフォメーション_自社情報_集金代行業者選択時()
        MsgBox("振替日は" & _p自社情報_振替日1 & "日です。")
    End Sub
#End Region
#Region "追加項目"
    '=============================================
    '集金代行会社確認項目記録位置
    '=============================================
#End Region
#Region "ヘッダ内容の変更"
    '(コード区分)
    Protected Overrides ReadOnly Property _pF03H_コード区分() As String
        Get
            ' The code classification in the header is fixed at "0" for this agent.
            Return "0"
        End Get
    End Property
    '(委託者番号)
    Protected Overrides ReadOnly Property _pF04H_委託者コード() As String
        Get
            ' The stored code is fitted to the header field width with "0" fill, so a 9-digit code
            ' gains a leading zero in a 10-wide field. That matches the comparison in
            ' f_委託者コードCheck_集金代行業者別.
            Return f_Right(mデータ_Cash_自社情報.委託者コード, Len(mF04H_委託者コード), "0")
        End Get
    End Property
    '(委託者名_上)
    Protected Overrides ReadOnly Property _pF05H_委託者名_上() As String
        Get
            ' The name and bank fields below are filled entirely with blanks or zeros to the width
            ' of each field, which matches the 空白のみOK and 数字の0のみOK check kinds returned above.
            Return f_Left("", Len(mF05H_委託者名_上), " ")
        End Get
    End Property
    '(委託者名_下)
    Protected Overrides ReadOnly Property _pF06H_委託者名_下() As String
        Get
            Return f_Left("", Len(mF06H_委託者名_下), " ")
        End Get
    End Property
    '(取引銀行番号)
    Protected Overrides ReadOnly Property _pF08H_取引銀行番号() As String
        Get
            Return f_Left("", Len(mF08H_取引銀行番号), "0")
        End Get
    End Property
    '(取引銀行名_カナ)
    Protected Overrides ReadOnly Property _pF09H_取引銀行名_カナ() As String
        Get
            Return f_Left("", Len(mF09H_取引銀行名_カナ), " ")
        End Get
    End Property
    '(取引支店番号)
    Protected Overrides ReadOnly Property _pF10H_取引支店番号() As String
        Get
            Return f_Left("", Len(mF10H_取引支店番号), "0")
        End Get
    End Property
    '(取引支店名_カナ)
    Protected Overrides ReadOnly Property _pF11H_取引支店名_カナ() As String
        Get
            Return f_Left("", Len(mF11H_取引支店名_カナ), " ")
        End Get
    End Property
    '(預金種目)
    Protected Overrides ReadOnly Property _pF12H_預金種目() As String
        Get
            Return f_Left("", Len(mF12H_預金種目), "0")
        End Get
    End Property
    '(口座番号)
    Protected Overrides ReadOnly Property _pF13H_口座番号() As String
        Get
            Return f_Left("", Len(mF13H_口座番号), "0")
        End Get
    End Property
#End Region
#Region "データレコード内容の変更"
    '(新規コード)
    Protected Overrides ReadOnly Property _pF25D_新規コード() As String
        Get
            ' The new-code flag in every data record is fixed at "0".
            Return "0"
        End Get
    End Property
    '(引落銀行名_カナ)
    Protected Overrides ReadOnly Property _pF17D_引落銀行名_カナ() As String
        Get
            Return f_Left("", Len(mF17D_引落銀行名_カナ), " ")
        End Get
    End Property
    '(引落支店名_カナ)
    Protected Overrides ReadOnly Property _pF19D_引落支店名_カナ() As String
        Get
            Return f_Left("", Len(mF19D_引落支店名_カナ), " ")
        End Get
    End Property

    '(顧客番号)
    Protected Overrides ReadOnly Property _pF26D_顧客番号() As String
        Get
            Const p_代行先指定フォーマット As String = "8桁固定1:専用項目ですが値チェック無し"
            Dim w_エディション文字列 As String = f_getエディション文字列()
            Dim w_result As String = ""

            ' The result is the last two characters of the header consigner code, then the edition
            ' string, then the user key, with no separator.
            w_result = f_Right(Me._pF04H_委託者コード, 2, "0") & _
                       w_エディション文字列 & _
                       mデータ_Cash_利用者情報.PK_Key
            ' The value is fitted to 20 characters with blank fill. A 12-character value such as
            ' "89" + "01" + "KY001234" gets the eight leading blanks that the check pattern
            ' expects.
            w_result = f_Right(w_result, 20, " ")
            Return w_result
        End Get
    End Property
#End Region
#Region "消込対応"
    Public Overrides ReadOnly Property _pIsOK_消込み用Text_F26D_顧客番号() As Boolean
        Get
            ' A number without "KY" cannot yield a user key, so the raw value is recorded as the
            ' check value with empty error code and detail, and False is returned.
            Dim w顧客番号 As String = Trim(mF26D_顧客番号)
            If 0 < InStr(w顧客番号, "KY") Then
            Else
                _消込み_チェック値 = mF26D_顧客番号
                _消込み_エラー_コード = ""
                _消込み_エラー_補助情報 = ""
                Return False
            End If
            Return True
        End Get
    End Property
    Public Overrides ReadOnly Property _p消込み用Text_FK_利用者を顧客番号から取得() As String
        Get
            Dim w顧客番号 As String = Trim(mF26D_顧客番号)
            If 0 < InStr(w顧客番号, "KY") Then
                ' Everything from "KY" to the end of the trimmed number is taken as the user key.
                ' For example, "8901KY001234" gives "KY001234".
                Return Mid(w顧客番号, InStr(w顧客番号, "KY"))
            Else
                Return ""
            End If
        End Get
    End Property
#End Region
#Region "デフォルトファイル名"
    Public Overrides ReadOnly Property _pデフォルト_口座振替出力用Textのファイル名() As String
        Get
            Return mデータ_Cash_自社情報.引落しファイル名
        End Get
    End Property
    Public Overrides ReadOnly Property _pデフォルト_消込み用Textのファイル名() As String
        Get
            ' An empty string means no default name is proposed for the reconciliation file.
            Return ""
        End Get
    End Property
#End Region
#Region "独自項目"
#End Region
End Class
