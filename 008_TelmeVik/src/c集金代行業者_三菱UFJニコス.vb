''' <summary>
''' Four subclasses of c集金代行業者_0基本 each hold one collection agency's rules for the account-transfer
''' text files. The f_Check_ overrides say which header and data fields must be blank, zero, one or
''' filled. The f_委託者コードCheck_ and f_顧客番号Check_ overrides test incoming header and customer-number
''' text against the stored contractor code. The _pF..H and _pF..D properties build outgoing field
''' values, and the 消込み properties map a result record's customer number back to a "KY" user key.
''' Most outputs read mデータ_Cash_自社情報 or mデータ_Cash_利用者情報, so those must be set before the properties
''' are read.
''' </summary>
Public Class c集金代行業者_三菱UFJニコス
    Inherits c集金代行業者_0基本

    Public Overrides Function f_Check_ヘッダ_コード区分() As en項目チェック
        Return en項目チェック.数字の0のみOK
    End Function
    Public Overrides Function f_Check_ヘッダ_自社_委託者コード() As en項目チェック
        Return en項目チェック.委託者コード_10桁固定の数字
    End Function
    Public Overrides Function f_委託者コードCheck_集金代行業者別(ByVal iヘッダ_委託者コード10桁 As String) As Boolean
        ' A header code that is not all digits or not exactly 10 characters is rejected before the
        ' comparison below. Example: "123456789" fails on length even if its digits match.
        If fc.s文字関係.Is全部数字(iヘッダ_委託者コード10桁) AndAlso 10 = Len(iヘッダ_委託者コード10桁) Then
        Else
            Return False
        End If

        ' The header code must equal the stored contractor code exactly, with no padding applied.
        If (Me.mデータ_Cash_自社情報.委託者コード <> iヘッダ_委託者コード10桁) Then Return False
        '***************************

        Return True
    End Function
    '※必須項目
    Public Overrides Function f_Check_ヘッダ_自社_銀行コード() As en項目チェック
        Return en項目チェック.空白のみOK

    End Function
    Public Overrides Function f_Check_ヘッダ_自社_銀行名カナ() As en項目チェック
        Return en項目チェック.空白のみOK

    End Function
    Public Overrides Function f_Check_ヘッダ_自社_支店コード() As en項目チェック
        Return en項目チェック.空白のみOK

    End Function
    Public Overrides Function f_Check_ヘッダ_自社_支店名カナ() As en項目チェック
        Return en項目チェック.空白のみOK
    End Function
    Public Overrides Function f_Check_ヘッダ_自社_預金種目() As en項目チェック
        Return en項目チェック.空白のみOK
    End Function
    '※必須項目
    Public Overrides Function f_Check_ヘッダ_自社_口座番号() As en項目チェック
        Return en項目チェック.空白のみOK
    End Function
    '****************************
    Public Overrides Function f_Check_データ_利用者_銀行名カナ() As en項目チェック
        Return en項目チェック.空白のみOK
    End Function
    Public Overrides Function f_Check_データ_利用者_支店名カナ() As en項目チェック
        Return en項目チェック.空白のみOK
    End Function
    Public Overrides Function f_Check_データ_利用者_新規コード() As en項目チェック
        '※必須項目
        Return en項目チェック.数字の1のみOK
    End Function
    Public Overrides Function f_Check_データ_利用者_振替結果コード() As en項目チェック
        Return en項目チェック.振替結果_出力時は空白のみOK_入力時は空白NG
    End Function
    ''' <summary>
    ''' The text describes the same layout that f_顧客番号Check_集金代行業者別 tests and _pF26D_顧客番号 builds, so
    ''' all three must change together.
    ''' </summary>
    Public Overrides Function f_顧客番号チェック方式を文字列で取得() As String
        Return _
                "委託者コード上8桁+""0""+利用者Key下6桁"
    End Function
    Public Overrides Function f_顧客番号Check_集金代行業者別(ByVal iデータ_顧客番号20桁 As String) As Boolean
        ' The pattern is the contractor code cut to 8 by f_Left, a literal "0", then six "#" digit
        ' slots. Example: code 1234567890 gives "123456780######", 15 characters in all.
        Dim strLIKE As String = _
            String.Format("{0}0######", f_Left(Me.mデータ_Cash_自社情報.委託者コード, 8, " "))
        ' Trim drops the 5 trailing blanks that _pF26D_顧客番号 appends, so a number written by this
        ' class can match the 15-character pattern.
        Return (Trim(iデータ_顧客番号20桁) Like strLIKE)
    End Function

    Public Overrides Function f_IsDataOK_自社情報_委託者コード() As Boolean
        With Me.mデータ_Cash_自社情報
            ' Passes only for a non-empty, all-digit, 10-character code. An empty code shows the
            ' message.
            If Not ("" = .委託者コード OrElse Not fc.s文字関係.Is全部数字(mデータ_Cash_自社情報.委託者コード)) _
                AndAlso 10 = Len(mデータ_Cash_自社情報.委託者コード) Then
            Else
                MsgBox("委託者コードには10桁の数字を入力してください")
                Return False
            End If
        End With

        Return True
    End Function
    ''' <summary>
    ''' These bank and account checks all pass, because the header checks above require those fields
    ''' to be blank for this agency.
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
    ''' <summary>
    ''' Days 12 and 27 are also written as literal text in the message of
    ''' s_インフォメーション_自社情報_集金代行業者選択時, so a change here must be repeated there.
    ''' </summary>
    Public Overrides ReadOnly Property _p自社情報_振替日1() As Integer
        Get
            Return 12
        End Get
    End Property

    Public Overrides ReadOnly Property _p自社情報_振替日2() As Integer
        Get
            Return 27
        End Get
    End Property

    Public Overrides Sub s_インフォメーション_自社情報_集金代行業者選択時()
        MsgBox(
                "委託者コードは10桁の数字です。" & vbCr & vbCr &
                "引落日は12日か27日です。"
        )
    End Sub

    ''' <summary>
    ''' "0" matches f_Check_ヘッダ_コード区分, which accepts only the digit 0.
    ''' </summary>
    Protected Overrides ReadOnly Property _pF03H_コード区分() As String
        Get
            Return "0"
        End Get
    End Property
    Protected Overrides ReadOnly Property _pF04H_委託者コード() As String
        Get
            ' The empty strings on both sides add nothing. The value is the stored code fitted by
            ' f_Left to the width of mF04H_委託者コード.
            Return String.Concat(
            "", f_Left(Me.mデータ_Cash_自社情報.委託者コード, Len(mF04H_委託者コード), " "), ""
            )
        End Get
        '***************************
    End Property

    '※必須項目
    Protected Overrides ReadOnly Property _pF08H_取引銀行番号() As String
        Get
            ' Each blank field is filled with spaces to its own width, so it passes the 空白のみOK
            ' checks above.
            Return f_Left("", Len(mF08H_取引銀行番号), " ")

        End Get
    End Property
    Protected Overrides ReadOnly Property _pF09H_取引銀行名_カナ() As String
        Get
            Return f_Left("", Len(mF09H_取引銀行名_カナ), " ")

        End Get
    End Property

    Protected Overrides ReadOnly Property _pF10H_取引支店番号() As String
        Get
            Return f_Left("", Len(mF10H_取引支店番号), " ")
        End Get
    End Property
    Protected Overrides ReadOnly Property _pF11H_取引支店名_カナ() As String
        Get
            Return f_Left("", Len(mF11H_取引支店名_カナ), " ")
        End Get
    End Property
    Protected Overrides ReadOnly Property _pF12H_預金種目() As String
        Get
            Return f_Left("", Len(mF12H_預金種目), " ")
        End Get
    End Property
    '※必須項目
    Protected Overrides ReadOnly Property _pF13H_口座番号() As String
        Get
            Return f_Left("", Len(mF13H_口座番号), " ")
        End Get
    End Property
    '****************************
    Protected Overrides ReadOnly Property _pF17D_引落銀行名_カナ() As String
        Get
            Return f_Left("", Len(mF17D_引落銀行名_カナ), " ")
        End Get
    End Property
    Protected Overrides ReadOnly Property _pF19D_引落支店名_カナ() As String
        Get
            Return f_Left("", Len(mF19D_引落支店名_カナ), " ")
        End Get
    End Property
    '※必須項目
    Protected Overrides ReadOnly Property _pF25D_新規コード() As String
        Get
            ' "1" is the only value that f_Check_データ_利用者_新規コード accepts for this agency.
            Return "1"
        End Get
    End Property
    '※必須項目
    Protected Overrides ReadOnly Property _pF26D_顧客番号() As String
        Get
            ' Built as 8 + 7 + 5 = 20 characters. Example: code 1234567890 and PK_Key "KY000123"
            ' give "12345678", then "0000123" (the key after its first two characters, zero-filled
            ' to 7), then 5 blanks.
            Dim s As String = ""
            s &= Mid(Me._pF04H_委託者コード, 1, 8)
            s &= f_Right(Mid(Me.mデータ_Cash_利用者情報.PK_Key, 3), 7, "0")
            s &= f_Left("", 5, " ")
            Return s
        End Get
    End Property
    Protected Overrides ReadOnly Property _pF27D_振替結果コード() As String
        Get
            ' Outgoing records carry a blank result code, as 振替結果_出力時は空白のみOK requires.
            Return " "
        End Get
    End Property

    Public Overrides ReadOnly Property _pIsOK_消込み用Text_F26D_顧客番号() As Boolean
        Get
            ' A trimmed length of 15 is the 8 code characters, the "0" and 6 key digits. The
            ' trailing blanks do not count.
            If 15 = Len(Trim(Me.mF26D_顧客番号)) Then
                Dim c As cCashRiyosya
                ' Positions 10 to 15 are the six digits after the "0" at position 9. Example:
                ' "123456780000123" looks up "KY000123".
                c = mCashManager.Get利用者情報("KY" & Mid(mF26D_顧客番号, 10, 6))
                ' An empty PK_Key is treated as no matching service user.
                If "" <> c.PK_Key Then
                    Return True
                End If
            End If
            ' Reached both on a wrong length and on a failed lookup. The checked value and the
            ' error fields are left set for the caller.
            _消込み_チェック値 = mF26D_顧客番号
            _消込み_エラー_コード = "3377"
            _消込み_エラー_補助情報 = "顧客番号エラー<" & _消込み_チェック値 & ">"
            Return False

        End Get
    End Property
    Public Overrides ReadOnly Property _p消込み用Text_FK_利用者を顧客番号から取得() As String
        Get
            Dim strFK_利用者 As String
            ' The same positions as the check above, so the key returned here is the one that
            ' check looked up.
            strFK_利用者 = "KY" & Mid(mF26D_顧客番号, 10, 6)
            Return strFK_利用者

        End Get
    End Property
    ''' <summary>
    ''' The output file name defaults to the 引落しファイル名 stored with the company information.
    ''' </summary>
    Public Overrides ReadOnly Property _pデフォルト_口座振替出力用Textのファイル名() As String
        Get
            Return mデータ_Cash_自社情報.引落しファイル名
        End Get
    End Property
    Public Overrides ReadOnly Property _pデフォルト_消込み用Textのファイル名() As String
        Get
            ' The file dialog filter for result files. Other agencies use "*.txt" or no default.
            Return "*.DAT"
        End Get
    End Property
End Class
''' <summary>
''' An agency with a 4-digit contractor code, written in the header as "0" + code + "00000".
''' </summary>
Public Class c集金代行業者_中京ファイナンス
    Inherits c集金代行業者_0基本

    Public Overrides Function f_Check_ヘッダ_自社_委託者コード() As en項目チェック
        ' This override defers to the base rule, so the header contractor-code check is whatever
        ' c集金代行業者_0基本 returns.
        Return MyBase.f_Check_ヘッダ_自社_委託者コード()
    End Function
    Public Overrides Function f_委託者コードCheck_集金代行業者別(ByVal iヘッダ_委託者コード10桁 As String) As Boolean
        If fc.s文字関係.Is全部数字(iヘッダ_委託者コード10桁) Then
        Else
            Return False
        End If

        ' Example: stored code 1234 must appear in the header as "0123400000". The stored value is
        ' used without zero-filling, so it must already be 4 digits.
        If (String.Format("0{0}00000", Me.mデータ_Cash_自社情報.委託者コード) <> iヘッダ_委託者コード10桁) Then Return False
        Return True
    End Function
    Public Overrides Function f_Check_データ_利用者_新規コード() As en項目チェック
        '※必須項目
        Return en項目チェック.数字の1のみOK
    End Function
    Public Overrides Function f_Check_データ_利用者_振替結果コード() As en項目チェック
        ' The result code must be present on every record.
        Return en項目チェック.空白以外OK
    End Function

    Public Overrides Function f_顧客番号チェック方式を文字列で取得() As String
        Return _
                "左詰めで""0000""+利用者Key下6桁"
    End Function
    Public Overrides Function f_顧客番号Check_集金代行業者別(ByVal iデータ_顧客番号20桁 As String) As Boolean
        ' String.Format with no arguments returns the text unchanged. The trimmed number must be
        ' exactly "0000" followed by 6 digits, with no contractor part.
        Dim strLike As String = String.Format("0000######")
        Return (Trim(iデータ_顧客番号20桁) Like strLike)
    End Function


    ''' <summary>
    ''' Entry is limited to exactly 4 digits, which keeps the header code at 10 characters.
    ''' </summary>
    Public Overrides Function f_IsDataOK_自社情報_委託者コード() As Boolean
        With Me.mデータ_Cash_自社情報
            If Not ("" = .委託者コード OrElse Not fc.s文字関係.Is全部数字(mデータ_Cash_自社情報.委託者コード)) _
                AndAlso 4 = Len(mデータ_Cash_自社情報.委託者コード) Then
            Else
                MsgBox(
                    "委託者コードには4桁の数字を入力してください。"
                )
                Return False
            End If
        End With

        Return True
    End Function

    ''' <summary>
    ''' Days 6 and 26 are read back by the information message.
    ''' </summary>
    Public Overrides ReadOnly Property _p自社情報_振替日1() As Integer
        Get
            Return 6
        End Get
    End Property

    Public Overrides ReadOnly Property _p自社情報_振替日2() As Integer
        Get
            Return 26
        End Get
    End Property

    Public Overrides Sub s_インフォメーション_自社情報_集金代行業者選択時()
        ' The days are read from the properties, so the message follows any change to them.
        MsgBox(
                "委託者コードは4桁の数字です。" & vbCr & vbCr &
                "振替日は、" & Me._p自社情報_振替日1 & "日 か " & Me._p自社情報_振替日2 & "日 です。"
        )
    End Sub

    Protected Overrides ReadOnly Property _pF03H_コード区分() As String
        Get
            Return "0"
        End Get
    End Property

    Protected Overrides ReadOnly Property _pF04H_委託者コード() As String
        Get
            ' The code is zero-filled to 4 and wrapped. Example: 1234 gives "0123400000", the
            ' value f_委託者コードCheck_集金代行業者別 expects.
            Return "0" & f_Right(Me.mデータ_Cash_自社情報.委託者コード, 4, "0") & "00000"
        End Get
    End Property

    Protected Overrides ReadOnly Property _pF25D_新規コード() As String
        Get
            Return "1"
        End Get
    End Property

    Protected Overrides ReadOnly Property _pF26D_顧客番号() As String
        Get
            ' The six characters after "KY" are zero-filled to 10, then 10 blanks follow. Example:
            ' "KY000123" gives "0000000123", which matches "0000######".
            Return "" &
                Me.f_Right(Mid(Me.mデータ_Cash_利用者情報.PK_Key, 3, 6), 10, "0") &
                Me.f_Left("", 10, " ")
        End Get
    End Property

    Public Overrides ReadOnly Property _pIsOK_消込み用Text_F26D_顧客番号() As Boolean
        Get
            ' Every customer number is accepted here, with no length check and no lookup.
            Return True

        End Get
    End Property
    Public Overrides ReadOnly Property _p消込み用Text_FK_利用者を顧客番号から取得() As String
        Get
            ' Positions 5 to 10 are the six key digits after the leading "0000". Example:
            ' "0000000123" maps to "KY000123".
            Return "KY" & Mid(Me.mF26D_顧客番号, 5, 6)
        End Get
    End Property
    Public Overrides ReadOnly Property _pデフォルト_口座振替出力用Textのファイル名() As String
        Get
            Return mデータ_Cash_自社情報.引落しファイル名
        End Get
    End Property
    Public Overrides ReadOnly Property _pデフォルト_消込み用Textのファイル名() As String
        Get
            ' This is the file dialog filter offered when a result file is opened.
            Return "*.txt"
        End Get
    End Property
End Class

''' <summary>
''' An agency that accepts a 1- to 10-digit contractor code and zero-fills it to 10 wherever it is
''' written or compared.
''' </summary>
Public Class c集金代行業者_埼玉ネットワークサービス
    Inherits c集金代行業者_0基本

    Public Overrides Function f_Check_ヘッダ_自社_委託者コード() As en項目チェック
        ' The header contractor code may be 1 to 10 digits, matching the zero-filled form used
        ' below.
        Return en項目チェック.委託者コード_1桁から10桁の数字
    End Function
    Public Overrides Function f_委託者コードCheck_集金代行業者別(ByVal iヘッダ_委託者コード10桁 As String) As Boolean
        If fc.s文字関係.Is全部数字(iヘッダ_委託者コード10桁) Then
        Else
            Return False
        End If

        ' The stored code is zero-filled to 10 before comparing. Example: 12345 must appear as
        ' "0000012345".
        If (f_Right(Me.mデータ_Cash_自社情報.委託者コード, 10, "0") <> iヘッダ_委託者コード10桁) Then Return False

        Return True

    End Function


    Public Overrides Function f_顧客番号チェック方式を文字列で取得() As String
        Return _
                "委託者コード10桁+""0""4桁+利用者Key下6桁"
    End Function
    Public Overrides Function f_顧客番号Check_集金代行業者別(ByVal iデータ_顧客番号20桁 As String) As Boolean
        ' 10 code digits, "0000", then 6 digits, 20 in all. Keys needing more than 6 digits do not
        ' match.
        Dim strLike As String = String.Format("{0}0000######", f_Right(Me.mデータ_Cash_自社情報.委託者コード, 10, "0"))
        Return (Trim(iデータ_顧客番号20桁) Like strLike)

    End Function

    ''' <summary>
    ''' The check tests the zero-filled output value, not the raw entry. Example: 12345 becomes
    ''' "0000012345" and passes, while 0 fills to all zeros and fails the ToInt test.
    ''' </summary>
    Public Overrides Function f_IsDataOK_自社情報_委託者コード() As Boolean
        '数字のみで1～10桁
        If 10 <> Len(Me._pF04H_委託者コード) OrElse Not fc.s文字関係.Is全部数字(Me._pF04H_委託者コード) _
            OrElse 0 = fc.ToInt(Me._pF04H_委託者コード, False) Then
            MsgBox(
            "数字のみで1～10桁の委託者コードを入力してください。"
           )
            ' Holding Shift when the message closes lets the code through anyway.
            If Not My.Computer.Keyboard.ShiftKeyDown Then Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Both days are 0, and the information message is empty.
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
            ' This class writes "0" as the new code, where the first two classes write "1".
            Return "0"
        End Get
    End Property

    Protected Overrides ReadOnly Property _pF26D_顧客番号() As String
        Get
            Dim s As String = ""
            ' The header value is fitted once more to the same width, then the key without its
            ' first two characters is zero-filled to 10. Example: code 12345 and "KY000123" give
            ' "0000012345" + "0000000123".
            s &= Me.f_Right(Me._pF04H_委託者コード, Len(Me.mF04H_委託者コード), "0")
            s &= Me.f_Right(Mid(Me.mデータ_Cash_利用者情報.PK_Key, 3), 10, "0")
            Return s
        End Get
    End Property

    Public Overrides ReadOnly Property _pIsOK_消込み用Text_F26D_顧客番号() As Boolean
        Get
            Return True

        End Get
    End Property
    Public Overrides ReadOnly Property _p消込み用Text_FK_利用者を顧客番号から取得() As String
        Get
            Dim strFK_利用者 As String
            ' The last 6 characters of the number are taken, so the six digits at the end of the
            ' key decide the user.
            strFK_利用者 = "KY" & Me.f_Right(mF26D_顧客番号, 6, " ")
            Return strFK_利用者

        End Get
    End Property
    ''' <summary>
    ''' Neither edition flag is taken from the customer number for this agency.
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
    Public Overrides ReadOnly Property _pデフォルト_口座振替出力用Textのファイル名() As String
        Get
            Return mデータ_Cash_自社情報.引落しファイル名
        End Get
    End Property
    Public Overrides ReadOnly Property _pデフォルト_消込み用Textのファイル名() As String
        Get
            ' An empty string gives no default filter for result files.
            Return ""
        End Get
    End Property
End Class

    ''' <summary>
    ''' An agency whose header code is the contractor code zero-filled to 10 and whose customer
    ''' number carries only the code's last 8 digits.
    ''' </summary>
    Public Class c集金代行業者_日本共同システム
    Inherits c集金代行業者_0基本

    Public Overrides Function f_委託者コードCheck_集金代行業者別(ByVal iヘッダ_委託者コード10桁 As String) As Boolean
        ' Unlike the other agencies there is no digit check. The trimmed header is compared with
        ' the code zero-filled to 10.
        If Me.f_Right(Me.mデータ_Cash_自社情報.委託者コード, 10, "0") <> Trim(iヘッダ_委託者コード10桁) Then Return False

        Return True

    End Function
    Public Overrides Function f_Check_ヘッダ_コード区分() As en項目チェック
        Return en項目チェック.数字の0のみOK

    End Function
    Public Overrides Function f_顧客番号チェック方式を文字列で取得() As String
        Return _
                "委託者コード下8桁+""00""+""0000""+利用者KeyのKY除く数字6桁"
    End Function
    Public Overrides Function f_顧客番号Check_集金代行業者別(ByVal iデータ_顧客番号20桁 As String) As Boolean
        ' The pattern is the code's last 8 digits zero-filled, then "000000", then 6 digits, 20 in
        ' all. Example: code 1234567890 gives "34567890000000######".
        Dim strLIKE As String = String.Format("{0}000000######", f_Right(Me.mデータ_Cash_自社情報.委託者コード, 8, "0"))
        Return (Trim(iデータ_顧客番号20桁) Like strLIKE)
    End Function

    ''' <summary>
    ''' Entry must be exactly 10 digits, although the comparisons zero-fill shorter codes.
    ''' </summary>
    Public Overrides Function f_IsDataOK_自社情報_委託者コード() As Boolean
        With Me.mデータ_Cash_自社情報
            If Not ("" = .委託者コード OrElse Not fc.s文字関係.Is全部数字(mデータ_Cash_自社情報.委託者コード)) _
                AndAlso 10 = Len(mデータ_Cash_自社情報.委託者コード) Then
            Else
                MsgBox("委託者コードには10桁の数字を入力してください")
                Return False
            End If
        End With

        Return True
    End Function

    ''' <summary>
    ''' Day 2 is 0, so the information message names day 1 only.
    ''' </summary>
    Public Overrides ReadOnly Property _p自社情報_振替日1() As Integer
        Get
            Return 22
        End Get
    End Property

    Public Overrides ReadOnly Property _p自社情報_振替日2() As Integer
        Get
            Return 0
        End Get
    End Property

    Public Overrides Sub s_インフォメーション_自社情報_集金代行業者選択時()
        ' Only day 1 is shown because day 2 is 0 for this agency.
        MsgBox("振替日は" & Me._p自社情報_振替日1 & "日です。")
    End Sub

    Protected Overrides ReadOnly Property _pF03H_コード区分() As String
        Get
            Return "0"
        End Get
    End Property

    Protected Overrides ReadOnly Property _pF04H_委託者コード() As String
        Get
            ' The code is zero-filled to 10 first, then fitted to the field width. The empty
            ' strings add nothing.
            Return "" & Me.f_Right(Me.f_Right(Me.mデータ_Cash_自社情報.委託者コード, 10, "0"), Len(Me.mF04H_委託者コード), "0") & ""

        End Get
    End Property
    Protected Overrides ReadOnly Property _pF25D_新規コード() As String
        Get
            Return "0"
        End Get
    End Property

    Protected Overrides ReadOnly Property _pF26D_顧客番号() As String
        Get
            ' Example: code 1234567890 and "KY000123" give "34567890" + "000000000123", which the
            ' pattern in f_顧客番号Check_集金代行業者別 matches.
            Return "" & Me.f_Right(Me.mデータ_Cash_自社情報.委託者コード, 8, "0") &
                f_Right(Mid(Me.mデータ_Cash_利用者情報.PK_Key, 3, 6), 12, "0")
        End Get
    End Property
    Public Overrides ReadOnly Property _pIsOK_消込み用Text_F26D_顧客番号() As Boolean
        Get
            Return True

        End Get
    End Property
    Public Overrides ReadOnly Property _p消込み用Text_FK_利用者を顧客番号から取得() As String
        Get
            ' As in the previous class, the last 6 characters of the number become the user key
            ' after "KY".
            Return "KY" & Me.f_Right(mF26D_顧客番号, 6, " ")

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

    Public Overrides ReadOnly Property _pデフォルト_口座振替出力用Textのファイル名() As String
        Get
            Return mデータ_Cash_自社情報.引落しファイル名
        End Get
    End Property
    Public Overrides ReadOnly Property _pデフォルト_消込み用Textのファイル名() As String
        Get
            Return "*.txt"
        End Get
    End Property

    Default Public Overrides ReadOnly Property _p振替結果エラー_メッセージ変更(ByVal i振替結果 As en振替結果) As String
        Get
            ' The base text is fetched first but used only when the result is not データエラー. データエラー
            ' is shown as "請求時不能".
            Dim s As String = MyBase._p振替結果エラー_メッセージ変更(i振替結果)
            If en振替結果.データエラー = i振替結果 Then
                Return "請求時不能"
            Else
                Return s

            End If
        End Get
    End Property
End Class
