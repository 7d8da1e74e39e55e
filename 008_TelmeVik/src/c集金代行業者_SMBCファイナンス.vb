''' <summary>
''' Supplies one collection agent's validation rules and fixed field values on top of the shared
''' base class. The header and record checks name the rule each fixed-width field must pass, and the
''' _pF properties build the values written into the outgoing direct-debit text. The reconciliation
''' properties read the customer number back from a result file to find the user. The consignor code
''' is held as 8 digits and appears in the 10-character header as "00" plus the code. Bank, branch
''' and account fields are blank, and they are padded to the width of the matching base-class m
''' fields, so those fields must be sized before the properties are read. The customer number is
''' entered as 12 digits and written right-aligned and zero-filled to 20, and reconciliation takes
''' its rightmost 12 characters to look up the user.
''' </summary>
Public Class c集金代行業者_SMBCファイナンス
    Inherits c集金代行業者_0基本
    Public Overrides Function f_Check_ヘッダ_コード区分() As en項目チェック
        Return Me.en項目チェック.数字の1のみOK
    End Function

    Public Overrides Function f_Check_ヘッダ_自社_委託者コード() As en項目チェック
        Return Me.en項目チェック.委託者コード_8桁固定の数字
    End Function
    ''' <summary>
    ''' Rejects any non-digit header value, then requires an exact match with "00" plus the stored
    ''' code; e.g. stored "12345678" matches only "0012345678".
    ''' </summary>
    Public Overrides Function f_委託者コードCheck_集金代行業者別(ByVal iヘッダ_委託者コード10桁 As String) As Boolean
        If fc.s文字関係.Is全部数字(iヘッダ_委託者コード10桁) = False Then
            Return False
        End If
        If String.Format("00{0}", Me.mデータ_Cash_自社情報.委託者コード) <> iヘッダ_委託者コード10桁 Then
            Return False
        End If
        Return True
    End Function

    Public Overrides Function f_Check_ヘッダ_自社_銀行コード() As en項目チェック
        Return Me.en項目チェック.空白のみOK
    End Function

    Public Overrides Function f_Check_ヘッダ_自社_銀行名カナ() As en項目チェック
        Return Me.en項目チェック.空白のみOK
    End Function

    Public Overrides Function f_Check_ヘッダ_自社_支店コード() As en項目チェック
        Return Me.en項目チェック.空白のみOK
    End Function

    Public Overrides Function f_Check_ヘッダ_自社_支店名カナ() As en項目チェック
        Return Me.en項目チェック.空白のみOK
    End Function

    Public Overrides Function f_Check_ヘッダ_自社_預金種目() As en項目チェック
        Return Me.en項目チェック.空白のみOK
    End Function

    Public Overrides Function f_Check_ヘッダ_自社_口座番号() As en項目チェック
        Return Me.en項目チェック.空白のみOK
    End Function

    Public Overrides Function f_Check_データ_利用者_銀行名カナ() As en項目チェック
        Return Me.en項目チェック.空白のみOK
    End Function

    Public Overrides Function f_Check_データ_利用者_支店名カナ() As en項目チェック
        Return Me.en項目チェック.空白のみOK
    End Function

    Public Overrides Function f_Check_データ_利用者_余白() As en項目チェック
        Return Me.en項目チェック.数字の0のみOK
    End Function

    Public Overrides Function f_Check_データ_利用者_新規コード() As en項目チェック
        Return Me.en項目チェック.数字の1のみOK
    End Function

    Public Overrides Function f_Check_データ_利用者_振替結果コード() As en項目チェック
        Return Me.en項目チェック.空白以外OK
    End Function

    Public Overrides Function f_顧客番号チェック方式を文字列で取得() As String
        Return "基本情報の顧客番号のみの構成で前ゼロ右詰めで20桁分"
    End Function
    ''' <summary>
    ''' Twenty "#" means Like accepts only exactly 20 digits after Trim, so the zero-filled value
    ''' from _pF26D passes, while a shorter number padded with spaces fails once the spaces are
    ''' trimmed away.
    ''' </summary>
    Public Overrides Function f_顧客番号Check_集金代行業者別(ByVal iデータ_顧客番号20桁 As String) As Boolean
        Dim cmp As String
        cmp = fc.s文字関係.RepeatString(20, "#")
        Return Trim(iデータ_顧客番号20桁) Like cmp
    End Function

    ''' <summary>
    ''' Accepts only a non-empty, all-digit, exactly 8-character code; on failure the user is told
    ''' by message box before False is returned.
    ''' </summary>
    Public Overrides Function f_IsDataOK_自社情報_委託者コード() As Boolean
        With Me.mデータ_Cash_自社情報
            If "" <> .委託者コード AndAlso fc.s文字関係.Is全部数字(Me.mデータ_Cash_自社情報.委託者コード) AndAlso
            8 = Len(Me.mデータ_Cash_自社情報.委託者コード) Then
                Return True
            End If
            MsgBox("委託者コードには8桁の数字を入力してください")
            Return False
        End With
    End Function

    ''' <summary>
    ''' Bank, branch, deposit type and account are not validated for this agent, in line with the
    ''' blank-only header checks and the blank-filled output fields.
    ''' </summary>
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
    Public Overrides ReadOnly Property _p自社情報_振替日1() As Integer
        Get
            Return 5
        End Get
    End Property
    Public Overrides ReadOnly Property _p自社情報_振替日2() As Integer
        Get
            Return 6
        End Get
    End Property
    Public Overrides ReadOnly Property _p自社情報_振替日3() As Integer
        Get
            Return 23
        End Get
    End Property
    Public Overrides ReadOnly Property _p自社情報_振替日4() As Integer
        Get
            Return 27
        End Get
    End Property
    ''' <summary>
    ''' Left empty so nothing is announced when this agent is selected.
    ''' </summary>
    Public Overrides Sub s_インフォメーション_自社情報_集金代行業者選択時()
    End Sub

    Protected Overrides ReadOnly Property _pF03H_コード区分() As String
        Get
            Return "1"
        End Get
    End Property

    Protected Overrides ReadOnly Property _pF04H_委託者コード() As String
        Get
            ' Zero-fills the stored code to 10 and then to the header field width; e.g. "12345678"
            ' becomes "0012345678", the exact form f_委託者コードCheck_集金代行業者別 compares against.
            Return "" & Me.f_Right(Me.f_Right(Me.mデータ_Cash_自社情報.委託者コード, 10, "0"), Len(Me.mF04H_委託者コード), "0") & ""
        End Get
    End Property

    Protected Overrides ReadOnly Property _pF08H_取引銀行番号() As String
        Get
            ' Blank output: spaces to the width of the base field, which is what the blank-only
            ' header check expects when the file is read back.
            Return Me.f_Left("", Len(Me.mF08H_取引銀行番号), " ")
        End Get
    End Property

    Protected Overrides ReadOnly Property _pF09H_取引銀行名_カナ() As String
        Get
            Return Me.f_Left("", Len(Me.mF09H_取引銀行名_カナ), " ")
        End Get
    End Property

    Protected Overrides ReadOnly Property _pF10H_取引支店番号() As String
        Get
            Return Me.f_Left("", Len(Me.mF10H_取引支店番号), " ")
        End Get
    End Property

    Protected Overrides ReadOnly Property _pF11H_取引支店名_カナ() As String
        Get
            Return Me.f_Left("", Len(Me.mF11H_取引支店名_カナ), " ")
        End Get
    End Property

    Protected Overrides ReadOnly Property _pF12H_預金種目() As String
        Get
            Return Me.f_Left("", Len(Me.mF12H_預金種目), " ")
        End Get
    End Property

    Protected Overrides ReadOnly Property _pF13H_口座番号() As String
        Get
            Return Me.f_Left("", Len(Me.mF13H_口座番号), " ")
        End Get
    End Property

    Protected Overrides ReadOnly Property _pF17D_引落銀行名_カナ() As String
        Get
            Return Me.f_Left("", Len(Me.mF17D_引落銀行名_カナ), " ")
        End Get
    End Property

    Protected Overrides ReadOnly Property _pF19D_引落支店名_カナ() As String
        Get
            Return Me.f_Left("", Len(Me.mF19D_引落支店名_カナ), " ")
        End Get
    End Property

    Protected Overrides ReadOnly Property _pF20D_余白() As String
        Get
            ' The padding field is written as zeros to its full width, matching the zeros-only
            ' record check.
            Return Me.f_Right("", Len(Me.mF20D_余白), "0")
        End Get
    End Property

    Protected Overrides ReadOnly Property _pF25D_新規コード() As String
        Get
            Return "1"
        End Get
    End Property

    ''' <summary>
    ''' Twelve is both the entry length enforced by Check利用者基本_顧客番号 and the number of trailing
    ''' characters taken from the 20-character field during reconciliation.
    ''' </summary>
    Public Overrides ReadOnly Property _p利用者基本_顧客番号_長さ() As Integer
        Get
            Return 12
        End Get
    End Property
    Protected Overrides ReadOnly Property _pF26D_顧客番号() As String
        Get
            ' Right-aligns and zero-fills to 20; e.g. "000012345678" is written as
            ' "00000000000012345678".
            Return Me.f_Right(Me.mデータ_Cash_利用者情報.顧客番号, 20, "0")
        End Get
    End Property
    Public Overrides ReadOnly Property _pIs利用者基本画面_顧客番号枠_表示() As Boolean
        Get
            Return True
        End Get
    End Property
    ''' <summary>
    ''' Returns "" when acceptable or the message to show; checks run in order (empty, non-numeric,
    ''' wrong length), so "12A" reports non-numeric rather than a length error.
    ''' </summary>
    Public Overrides Function Check利用者基本_顧客番号(ByRef io顧客番号 As String) As String
        If "" = io顧客番号 Then Return "顧客番号を入力してください。"
        If isNum(io顧客番号) = False Then Return "顧客番号は全て数字で入力してください。"
        If Me._p利用者基本_顧客番号_長さ <> Len(io顧客番号) Then
            Return "顧客番号は<" & Me._p利用者基本_顧客番号_長さ & "桁>で入力してください。"
        End If
        '---- ＯＫ
        Return ""
    End Function
    ''' <summary>
    ''' Empty input yields a new blank cache object instead of a lookup.
    ''' </summary>
    Public Overrides Function Get入力顧客番号_利用者キャッシュ(ByVal i入力顧客番号 As String) As cCashRiyosya
        If "" = i入力顧客番号 Then Return New cCashRiyosya
        Dim cash As cCashRiyosya
        cash = mCashManager.Get利用者情報_利用者基本_顧客番号(i入力顧客番号)
        Return cash
    End Function
    Public Overrides ReadOnly Property _pIsOK_消込み用Text_F26D_顧客番号() As Boolean
        Get

            ' Looks up the user only when the read field is at least 12 characters long, using its
            ' rightmost 12; a found user has a non-empty PK_Key. Every other case records the raw
            ' field, error code "3377" and a message in the shared reconciliation error state and
            ' returns False.
            If 0 < _p利用者基本_顧客番号_長さ AndAlso _p利用者基本_顧客番号_長さ <= Len(mF26D_顧客番号) Then
                Dim riyo顧客番号 As cCashRiyosya
                riyo顧客番号 = mCashManager.Get利用者情報_利用者基本_顧客番号(f_MidRight(mF26D_顧客番号, _p利用者基本_顧客番号_長さ))
                If "" <> riyo顧客番号.PK_Key Then
                    Return True
                End If
            End If
            _消込み_チェック値 = mF26D_顧客番号
            _消込み_エラー_コード = "3377"
            _消込み_エラー_補助情報 = "顧客番号エラー<" & _消込み_チェック値 & ">"
            Return False
        End Get
    End Property
    Public Overrides ReadOnly Property _p消込み用Text_FK_利用者を顧客番号から取得() As String
        '居宅版でも施設版でもともかく、利用者を顧客番号から割り出した場合は、そのＰＫ
        Get
            ' Same extraction and lookup as the check above, but it returns the user's PK_Key.
            ' When no user matches, the extracted number is kept as extra error info. A too-short
            ' field leaves that info untouched, and every failure returns "".
            If 0 < _p利用者基本_顧客番号_長さ AndAlso _p利用者基本_顧客番号_長さ <= Len(mF26D_顧客番号) Then
                Dim riyo顧客番号 As cCashRiyosya
                Dim 顧客番号 As String
                顧客番号 = f_MidRight(mF26D_顧客番号, _p利用者基本_顧客番号_長さ)
                riyo顧客番号 = mCashManager.Get利用者情報_利用者基本_顧客番号(顧客番号)
                If "" <> riyo顧客番号.PK_Key Then
                    Return riyo顧客番号.PK_Key
                End If
                '利用者が見つからない時は
                _消込み_エラー_補助情報 = 顧客番号
            End If
            Return ""
        End Get
    End Property
    ''' <summary>
    ''' No edition information is embedded in this agent's customer number, so both edition flags
    ''' are False.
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
    ''' <summary>
    ''' A configured file name wins; with none and a null transfer date the empty string is
    ''' returned; otherwise a fixed prefix plus the transfer date as YYYYMMDD and ".txt".
    ''' </summary>
    Public Overrides ReadOnly Property _pデフォルト_口座振替出力用Textのファイル名() As String
        Get
            Dim ret As String
            ret = Me.mデータ_Cash_自社情報.引落しファイル名
            If "" <> ret Then
                Return ret
            End If
            If mAdo.isNullDate(Me.mデータ_振替年月日_YYYYMMDD) Then
                Return ret
            End If
            Return "ForSMBC_" & fc.d日付関係.__西暦YYYYMMDD_内部用(Me.mデータ_振替年月日_YYYYMMDD) & ".txt"
        End Get
    End Property
    Public Overrides ReadOnly Property _pデフォルト_消込み用Textのファイル名() As String
        Get
            Return "*.txt"
        End Get
    End Property

    ''' <summary>
    ''' Drops any directory part after the last backslash, then requires every character to be
    ''' single-byte (character count equals byte count) and at most 30 characters. For example,
    ''' "C:\out\result.txt" is judged as "result.txt" (10 characters). The failure message shows the
    ''' length and flags full-width characters.
    ''' </summary>
    Public Overrides Function f_Verify振替結果出力用Textファイル名(ByVal iファイル名 As String) As Boolean
        If 0 < InStrRev(iファイル名, "\") Then
            '絶対パス指定なら
            iファイル名 = Mid(iファイル名, InStrRev(iファイル名, "\") + 1)
        End If


        If Len(iファイル名) <> fc.s文字関係.ByteLengthFromString(iファイル名) OrElse
        30 < Len(iファイル名) Then
            MsgBox("ファイル名は『半角の30文字以内』で指定してください。 (" & Len(iファイル名) & " 文字" & CStr(IIf(Len(iファイル名) = fc.s文字関係.ByteLengthFromString(iファイル名), "", "<全角あり>")) & ")")
            Return False
        End If
        Return True
    End Function

End Class
