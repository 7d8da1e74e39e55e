' These classes tailor a shared collection-agent base to each agent's account-transfer text
' format. Each class decides how the consignor code (委託者コード) in mデータ_Cash_自社情報 is checked and
' written, and how the 20-character customer number is built from the user data and
' pattern-checked. Each also decides how a customer number read back into mF26D_顧客番号 from a
' reconciliation (消込み) text is turned into a user key. c集金代行業者_1基本_リコーリース準拠 serves as a second
' base: M_NET reuses it unchanged and NSS overrides only customer-number handling and file names,
' while F_NET and MBS derive directly from c集金代行業者_0基本. When a reconciliation check fails, the
' failing value, error code and supplementary info are left in the _消込み_ fields for the caller to
' report.
Imports fc

Public Class c集金代行業者_1基本_リコーリース準拠
    Inherits c集金代行業者_0基本


    ''' <summary>
    ''' Accepts the header only when the stored consignor code, right-aligned to 10 characters with
    ''' "0" fill, equals the trimmed header value, so a stored "12345" matches a header of
    ''' "0000012345".
    ''' </summary>
    Public Overrides Function f_委託者コードCheck_集金代行業者別(ByVal iヘッダ_委託者コード10桁 As String) As Boolean
        If f_Right(mデータ_Cash_自社情報.委託者コード, 10, "0") <> Trim(iヘッダ_委託者コード10桁) Then
            Return False
        End If
        Return True
    End Function
    Public Overrides Function f_顧客番号チェック方式を文字列で取得() As String

        ' This text describes the layout that f_顧客番号Check_集金代行業者別 tests and _pF26D_顧客番号 builds;
        ' keep all three in step when changing the format.
        f_顧客番号チェック方式を文字列で取得 = "委託者コード下4桁+""-""+エディション2桁+利用者Key8桁"

    End Function

    Public Overrides Function f_顧客番号Check_集金代行業者別(ByVal iデータ_顧客番号20桁 As String) As Boolean

        Dim mLikeString As String

        ' Pattern is the last 4 characters of the consignor code, a hyphen, any two characters for
        ' the edition, "KY" and six digits; with code "123456" it is "3456-??KY######", which
        ' "3456-01KY000123" matches.
        mLikeString = String.Format("{0}-??KY######", f_Right(mデータ_Cash_自社情報.委託者コード, 4, "0"))

        ' Trim lets the space padding that _pF26D_顧客番号 adds to the 20-character field pass the
        ' Like test.
        f_顧客番号Check_集金代行業者別 = Trim(iデータ_顧客番号20桁) Like mLikeString

        Exit Function
    End Function


    Public Overrides ReadOnly Property _p自社情報_振替日1() As Integer
        Get
            '取れない
            Return 0
        End Get
    End Property
    Public Overrides ReadOnly Property _p自社情報_振替日2() As Integer
        Get
            '取れない
            Return 0
        End Get
    End Property
    Public Overrides Function f_IsDataOK_自社情報_委託者コード() As Boolean

        With mデータ_Cash_自社情報

            ' An empty code is rejected with message 6201 before any normalizing, so later f_Right
            ' calls never pad an empty code.
            If "" = .委託者コード Then
                Call PropMsg.Show("6201", MsgBoxStyle.OkOnly, "委託者コード")
                Return False
            End If
            ' Writes the half-width, upper-case form back into the cached own-company data, so the
            ' header comparison and the built customer numbers use it; for example "ａｂ１２" becomes
            ' "AB12".
            .委託者コード = UCase(StrConv(.委託者コード, VbStrConv.Narrow))


        End With

        Return True

    End Function

    Public Overrides Sub s_インフォメーション_自社情報_集金代行業者選択時()

    End Sub

    Public Overrides ReadOnly Property _pデフォルト_口座振替出力用Textのファイル名() As String
        Get
            'デフォルトの引落のファイル名

            Return mデータ_Cash_自社情報.引落しファイル名

        End Get
    End Property

    Protected Overrides ReadOnly Property _pF03H_コード区分() As String
        Get
            Return "0"
        End Get
    End Property
    Protected Overrides ReadOnly Property _pF04H_委託者コード() As String
        Get

            ' Fits the code to whatever length the header field mF04H_委託者コード has, filling with
            ' "0".
            Return f_Right(mデータ_Cash_自社情報.委託者コード, Len(mF04H_委託者コード), "0")
        End Get
    End Property
    Protected Overrides ReadOnly Property _pF25D_新規コード() As String
        Get
            Return "0"
        End Get
    End Property
    Protected Overrides ReadOnly Property _pF26D_顧客番号() As String
        Get
            Dim mEdition文字列 As String
            mEdition文字列 = f_getエディション文字列()

            _pF26D_顧客番号 = f_Right(mデータ_Cash_自社情報.委託者コード, 4, "0") & "-" & mEdition文字列 & _
                                       mデータ_Cash_利用者情報.PK_Key
            ' Left-aligns the result and pads it with spaces to 20 characters, the fixed width of
            ' the customer number field.
            _pF26D_顧客番号 = f_Left(Trim(_pF26D_顧客番号), 20, " ")

        End Get
    End Property


    Public Overrides ReadOnly Property _pIsOK_消込み用Text_F26D_顧客番号() As Boolean
        Get
            '顧客番号KYを含んでいればOK
            Dim rf26 As String
            rf26 = Trim(mF26D_顧客番号)
            ' Only the presence of "KY" is tested here, not the full pattern used when writing.
            If InStr(rf26, "KY") > 0 Then
            Else                            'その他ＮＧ
                ' Records the rejected value and clears the error code and supplementary info, so
                ' the caller sees no leftover text from an earlier record.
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
            Dim r顧客番号 As String
            r顧客番号 = Trim(mF26D_顧客番号)

            If InStr(r顧客番号, "KY") > 0 Then
                ' Returns everything from the first "KY" onward, so "3456-01KY000123" yields
                ' "KY000123", the user key that _pF26D_顧客番号 embedded.
                Return Mid(r顧客番号, InStr(r顧客番号, "KY"))

            End If

            ' An empty string tells the caller that no user key could be found.
            Return ""

        End Get
    End Property

    ''' <summary>
    ''' An empty string means no default name is offered for the reconciliation file.
    ''' </summary>
    Public Overrides ReadOnly Property _pデフォルト_消込み用Textのファイル名() As String
        Get
            '消し込みのデフォルトTextファイル名 
            Return ""
        End Get
    End Property


End Class

Public Class c集金代行業者_F_NET
    Inherits c集金代行業者_0基本



    Public Overrides Function f_委託者コードCheck_集金代行業者別(ByVal iヘッダ_委託者コード10桁 As String) As Boolean

        ' The header must be all digits and equal the stored code exactly, with no trimming or
        ' padding, so it relies on f_IsDataOK_自社情報_委託者コード having already required exactly 10
        ' digits.
        If Not s文字関係.Is全部数字(iヘッダ_委託者コード10桁) Then
            Return False
        End If
        ' Formatting through String.Format turns a Nothing code into an empty string before the
        ' comparison.
        If String.Format("{0}", mデータ_Cash_自社情報.委託者コード) <> iヘッダ_委託者コード10桁 Then
            Return False
        End If

        Return True
    End Function
    Public Overrides Function f_Check_ヘッダ_コード区分() As en項目チェック
        Return en項目チェック.数字の0のみOK
    End Function
    Public Overrides Function f_Check_データ_利用者_新規コード() As en項目チェック
        Return en項目チェック.数字の1のみOK
    End Function
    Public Overrides Function f_顧客番号チェック方式を文字列で取得() As String
        Return "基本情報の顧客番号のみの構成で前ゼロ右詰めで20桁分"

    End Function

    Public Overrides Function f_顧客番号Check_集金代行業者別(ByVal iデータ_顧客番号20桁 As String) As Boolean

        Dim mLikeString As String
        ' Builds a pattern of 20 "#" characters, so after trimming only a customer number of
        ' exactly 20 digits passes.
        mLikeString = s文字関係.RepeatString(20, "#")
        f_顧客番号Check_集金代行業者別 = Trim(iデータ_顧客番号20桁) Like mLikeString

        Exit Function
    End Function

    Public Overrides Function f_IsDataOK_自社情報_委託者コード() As Boolean

        With mデータ_Cash_自社情報

            ' Empty and non-numeric codes fall through to the message below; only an all-digit
            ' code of length 10 returns True.
            If "" = .委託者コード Then
            ElseIf Not s文字関係.Is全部数字(mデータ_Cash_自社情報.委託者コード) Then
            ElseIf Len(mデータ_Cash_自社情報.委託者コード) = 10 Then 'FNET ha 10ketaka
                Return True
            End If

            MsgBox("委託者コードには10桁の数字を入力してください")
            Return False

        End With

    End Function

    Public Overrides ReadOnly Property _p自社情報_振替日1() As Integer
        Get
            '取れない
            Return 0
        End Get
    End Property
    Public Overrides ReadOnly Property _p自社情報_振替日2() As Integer
        Get
            '取れない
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

            ' Fits the code to 10 characters first and then to the header field length, each time
            ' with "0" fill.
            Return "" & f_Right(f_Right(mデータ_Cash_自社情報.委託者コード, 10, "0"), Len(mF04H_委託者コード), "0") & ""
        End Get
    End Property
    Protected Overrides ReadOnly Property _pF25D_新規コード() As String
        Get
            Return "1"
        End Get
    End Property
    Public Overrides ReadOnly Property _p利用者基本_顧客番号_長さ() As Integer
        Get
            Return 20
        End Get
    End Property
    Protected Overrides ReadOnly Property _pF26D_顧客番号() As String        'fnetは20
        Get
            ' The customer number typed on the user screen is right-aligned with "0" fill to 20
            ' characters, so "12345" becomes "00000000000000012345".
            Return f_Right(mデータ_Cash_利用者情報.顧客番号, 20, "0")
        End Get

    End Property

    Public Overrides ReadOnly Property _pIs利用者基本画面_顧客番号枠_表示() As Boolean
        Get
            Return True
        End Get
    End Property

    ''' <summary>
    ''' Returns an empty string when the value is acceptable, or the first message that applies; the
    ''' ByRef argument is not changed.
    ''' </summary>
    Public Overrides Function Check利用者基本_顧客番号(ByRef io顧客番号 As String) As String
        Check利用者基本_顧客番号 = ""

        If "" = io顧客番号 Then

            Return "顧客番号を入力してください。"
        End If

        If Not isNum(io顧客番号) Then
            Return "顧客番号は全て数字で入力してください。"
        End If

        ' The required length comes from _p利用者基本_顧客番号_長さ, which is 20 for this class.
        If _p利用者基本_顧客番号_長さ <> Len(io顧客番号) Then
            Return "顧客番号は<" & _p利用者基本_顧客番号_長さ & "桁>で入力してください。"
        End If


    End Function
    Public Overrides Function Get入力顧客番号_利用者キャッシュ(ByVal i入力顧客番号 As String) As cCashRiyosya
        ' An empty input yields a fresh cCashRiyosya instead of a cache lookup.
        If "" = i入力顧客番号 Then
            Return New cCashRiyosya
        End If

        Return mCashManager.Get利用者情報_利用者基本_顧客番号(i入力顧客番号)

    End Function

    Public Overrides ReadOnly Property _pIsOK_消込み用Text_F26D_顧客番号() As Boolean
        Get
            'キャッシュの利用者基本を検索
            Dim rCash利用者 As cCashRiyosya

            ' Only when the field holds at least 20 characters are its rightmost 20 looked up in
            ' the user cache; a hit is a record with a non-empty PK_Key.
            If 0 < _p利用者基本_顧客番号_長さ Then
                If _p利用者基本_顧客番号_長さ <= Len(mF26D_顧客番号) Then
                    rCash利用者 = mCashManager.Get利用者情報_利用者基本_顧客番号(f_MidRight(mF26D_顧客番号, _p利用者基本_顧客番号_長さ))
                    If "" <> rCash利用者.PK_Key Then
                        Return True
                    End If
                End If
            End If

            _消込み_チェック値 = mF26D_顧客番号
            ' Unlike the other classes, a miss here reports error code 3377 with the rejected
            ' value in the supplementary info.
            _消込み_エラー_コード = "3377"
            _消込み_エラー_補助情報 = "顧客番号エラー<" & _消込み_チェック値 & ">"

            Return False

        End Get
    End Property


    Public Overrides ReadOnly Property _p消込み用Text_FK_利用者を顧客番号から取得() As String
        Get
            'キャッシュの利用者基本を検索
            Dim rCash利用者 As cCashRiyosya
            Dim r顧客番号 As String

            If 0 < _p利用者基本_顧客番号_長さ Then
                If _p利用者基本_顧客番号_長さ <= Len(mF26D_顧客番号) Then
                    ' Uses the same rightmost-20 lookup as _pIsOK_消込み用Text_F26D_顧客番号, so both
                    ' properties agree on which numbers are found.
                    r顧客番号 = f_MidRight(mF26D_顧客番号, _p利用者基本_顧客番号_長さ)
                    rCash利用者 = mCashManager.Get利用者情報_利用者基本_顧客番号(r顧客番号)
                    If "" <> rCash利用者.PK_Key Then
                        Return rCash利用者.PK_Key

                    End If
                    ' On a miss the searched number is kept as supplementary info while an empty
                    ' key is returned.
                    _消込み_エラー_補助情報 = r顧客番号
                End If
            End If

            'FNETの場合は得られない

            Return ""

        End Get
    End Property


    Public Overrides ReadOnly Property _pIs居宅版_消込み用Text_顧客番号内のエディション情報から() As Boolean
        Get
            '消込み用Ｔｅｘｔが顧客番号内にエディション情報を持っているものは－トルーで
            Return False

        End Get
    End Property


    Public Overrides ReadOnly Property _pデフォルト_口座振替出力用Textのファイル名() As String
        Get
            'デフォルトの引落のファイル名
            Dim r引落しファイル名 As String

            '自社情報に引落しファイル名が登録されているときは－それをデフォルトに
            r引落しファイル名 = mデータ_Cash_自社情報.引落しファイル名

            ' The dated fallback is used only when no file name is stored; if the transfer date is
            ' null the name stays empty.
            If "" = r引落しファイル名 Then
                '自社情報にファイル名がない場合のみ
                'F_NET_yyyymmdd.txt 

                If mAdo.isNullDate(mデータ_振替年月日_YYYYMMDD) Then
                Else
                    ' The fallback name is "F_NET_" followed by the transfer date as YYYYMMDD and
                    ' ".txt".
                    r引落しファイル名 = "F_NET_" & d日付関係.__西暦YYYYMMDD_内部用(mデータ_振替年月日_YYYYMMDD) & ".txt"
                End If

            End If

            Return r引落しファイル名

        End Get
    End Property

    Public Overrides ReadOnly Property _pデフォルト_消込み用Textのファイル名() As String
        Get
            '消し込みのデフォルトTextファイル名
            Return "*.txt"

        End Get
    End Property

    Public Overrides Function f_Verify振替結果出力用Textファイル名(ByVal iファイル名 As String) As Boolean

        '振替結果から消込みデータを作成時のTextデータ名をチェック

        Dim mファイル名 As String
        mファイル名 = iファイル名

        ' Strips any directory part after the last backslash so that only the bare file name is
        ' measured.
        If 0 < InStrRev(mファイル名, "\") Then
            mファイル名 = Mid(mファイル名, InStrRev(mファイル名, "\") + 1)
        End If


        '半角３０文字
        If Len(mファイル名) <> s文字関係.ByteLengthFromString(mファイル名) _
            OrElse Len(mファイル名) > 30 Then
            MsgBox("ファイル名は『半角の30文字以内』で指定してください。" & _
                    " (" & Len(mファイル名) & " 文字" & _
                    IIf(Len(mファイル名) <> s文字関係.ByteLengthFromString(mファイル名), "<全角あり>", "") & _
                    ")")

            Return False
        End If

        Return True

    End Function
End Class

''' <summary>
''' Takes every rule from c集金代行業者_1基本_リコーリース準拠 without change.
''' </summary>
Public Class c集金代行業者_M_NET
    Inherits c集金代行業者_1基本_リコーリース準拠

End Class


Public Class c集金代行業者_MBS
    Inherits c集金代行業者_0基本
    Public Overrides Function f_IsDataOK_自社情報_委託者コード() As Boolean
        ' Checks the computed header value rather than the raw code: it must be 10 characters long
        ' and not all zeros, which is what an empty code pads to.
        If 10 <> Len(_pF04H_委託者コード) OrElse "0000000000" = _pF04H_委託者コード Then
            MsgBox("英数字で1～10桁の委託者コードを入力してください。")
            ' Holding Shift while the message is closed lets the code through anyway; otherwise it
            ' is rejected.
            If My.Computer.Keyboard.ShiftKeyDown Then

            Else
                Return False
            End If
        End If

        Return True

    End Function

    ''' <summary>
    ''' The bank and account checks all accept anything, because this format writes those header
    ''' fields as blanks.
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
    ''' Fixed transfer days 12 and 27 are used in the message shown when this agent is selected.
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

        MsgBox("振替日は" & _p自社情報_振替日1 & "日か" & _p自社情報_振替日2 & "日です。")

    End Sub


    Public Overrides Function f_Check_ヘッダ_コード区分() As en項目チェック
        Return en項目チェック.数字の1のみOK
    End Function


    Public Overrides Function f_Check_ヘッダ_自社_委託者コード() As en項目チェック
        Return en項目チェック.委託者コード_自社の委託者コード
    End Function

    Public Overrides Function f_委託者コードCheck_集金代行業者別(ByVal iヘッダ_委託者コード10桁 As String) As Boolean
        If f_Right(mデータ_Cash_自社情報.委託者コード, 10, "0") <> Trim(iヘッダ_委託者コード10桁) Then
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' The blank-only header and detail checks match the blank values that the _pF08H to _pF19D
    ''' properties below write.
    ''' </summary>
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

    Public Overrides Function f_Check_ヘッダ_自社_口座番号() As en項目チェック
        Return en項目チェック.空白のみOK
    End Function

    Public Overrides Function f_Check_データ_利用者_銀行名カナ() As en項目チェック
        Return en項目チェック.空白のみOK
    End Function

    Public Overrides Function f_Check_データ_利用者_支店名カナ() As en項目チェック
        Return en項目チェック.空白のみOK
    End Function

    Public Overrides Function f_Check_データ_利用者_新規コード() As en項目チェック
        Return en項目チェック.数字の1のみOK
    End Function


    ''' <summary>
    ''' Any non-blank transfer result code is accepted.
    ''' </summary>
    Public Overrides Function f_Check_データ_利用者_振替結果コード() As en項目チェック
        Return en項目チェック.空白以外OK
    End Function

    Public Overrides Function f_顧客番号チェック方式を文字列で取得() As String
        Return "委託者コード10桁+""0""4桁+利用者Key下6桁"

    End Function

    Public Overrides Function f_顧客番号Check_集金代行業者別(ByVal iデータ_顧客番号20桁 As String) As Boolean

        Dim mLikeString As String
        ' Pattern is the 10-character consignor code, "0000" and six digits; code "12345" gives
        ' "00000123450000######".
        mLikeString = String.Format("{0}0000######", f_Right(mデータ_Cash_自社情報.委託者コード, 10, "0"))
        f_顧客番号Check_集金代行業者別 = Trim(iデータ_顧客番号20桁) Like mLikeString

        Exit Function
    End Function
    Protected Overrides ReadOnly Property _pF03H_コード区分() As String
        Get
            Return "1"
        End Get
    End Property


    Protected Overrides ReadOnly Property _pF04H_委託者コード() As String
        Get
            Return f_Right(mデータ_Cash_自社情報.委託者コード, Len(mF04H_委託者コード), "0")
        End Get
    End Property


    Protected Overrides ReadOnly Property _pF08H_取引銀行番号() As String
        Get
            ' Writes a string of spaces as long as the field, leaving the bank data empty.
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


    Protected Overrides ReadOnly Property _pF13H_口座番号() As String
        Get
            Return f_Left("", Len(mF13H_口座番号), " ")
        End Get
    End Property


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


    Protected Overrides ReadOnly Property _pF25D_新規コード() As String
        Get
            Return "1"
        End Get
    End Property


    Protected Overrides ReadOnly Property _pF26D_顧客番号() As String
        Get
            Dim r顧客番号 As String

            r顧客番号 = ""
            ' Appends the user key minus its first two characters, right-aligned to 10 with "0"
            ' fill; with header "0000012345" and key "KY000123" the result is
            ' "00000123450000000123".
            r顧客番号 = r顧客番号 & f_Right(_pF04H_委託者コード, Len(mF04H_委託者コード), "0")
            r顧客番号 = r顧客番号 & f_Right(Mid(mデータ_Cash_利用者情報.PK_Key, 3), 10, "0")
            Return r顧客番号
        End Get
    End Property


    ''' <summary>
    ''' No reconciliation check is made for this format; every customer number is accepted.
    ''' </summary>
    Public Overrides ReadOnly Property _pIsOK_消込み用Text_F26D_顧客番号() As Boolean
        Get
            Return True
        End Get
    End Property


    Public Overrides ReadOnly Property _p消込み用Text_FK_利用者を顧客番号から取得() As String
        Get
            Dim r顧客番号 As String
            ' Prefixes "KY" to the rightmost 6 characters, so "...0000000123" maps back to
            ' "KY000123"; only the last six digits of the key survive.
            r顧客番号 = "KY" & f_Right(mF26D_顧客番号, 6, " ")
            Return r顧客番号
        End Get
    End Property


    Public Overrides ReadOnly Property _pIs居宅版_消込み用Text_顧客番号内のエディション情報から() As Boolean
        Get
            '消込み用Ｔｅｘｔが顧客番号内にエディション情報を持っているものは－トルーで
            Return False

        End Get
    End Property


    Public Overrides ReadOnly Property _pIs施設版_消込み用Text_顧客番号内のエディション情報から() As Boolean
        Get
            '消込み用Ｔｅｘｔが顧客番号内にエディション情報を持っているものは－トルーで
            Return False

        End Get
    End Property
    Public Overrides ReadOnly Property _pデフォルト_口座振替出力用Textのファイル名() As String
        Get
            'デフォルトの引落のファイル名

            Return mデータ_Cash_自社情報.引落しファイル名

        End Get
    End Property


    Public Overrides ReadOnly Property _pデフォルト_消込み用Textのファイル名() As String
        Get
            '消し込みのデフォルトTextファイル名
            Return ""
        End Get
    End Property


End Class


Public Class c集金代行業者_NSS
    Inherits c集金代行業者_1基本_リコーリース準拠

    Public Overrides Function f_顧客番号チェック方式を文字列で取得() As String
        Return "前ゼロ・右詰めで利用者Key下6桁"

    End Function

    Public Overrides Function f_顧客番号Check_集金代行業者別(ByVal iデータ_顧客番号20桁 As String) As Boolean

        Dim mLikeString As String
        ' Pattern is fourteen "0" characters followed by six digits.
        mLikeString = String.Format("{0}######", s文字関係.RepeatString(14, "0"))
        f_顧客番号Check_集金代行業者別 = Trim(iデータ_顧客番号20桁) Like mLikeString

        Exit Function
    End Function

    Protected Overrides ReadOnly Property _pF26D_顧客番号() As String
        Get
            ' Drops the first two characters of the user key and right-aligns the rest with "0"
            ' fill to the detail field length; "KY000123" ends in "000123" with zeros before it.
            Return f_Right(Mid(mデータ_Cash_利用者情報.PK_Key, 3), Len(mF26D_顧客番号), "0")
        End Get
    End Property


    Public Overrides ReadOnly Property _pIsOK_消込み用Text_F26D_顧客番号() As Boolean
        Get
            ' Any all-digit value passes; the error code and supplementary info are cleared on
            ' failure, as in the base class.
            If s文字関係.Is全部数字(mF26D_顧客番号) Then
            Else                            'その他ＮＧ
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

            ' Same mapping as MBS: "KY" plus the rightmost six characters of the read customer
            ' number.
            Return "KY" & f_Right(mF26D_顧客番号, 6, " ")

        End Get
    End Property


    Public Overrides ReadOnly Property _pデフォルト_口座振替出力用Textのファイル名() As String
        Get
            Dim r引落ファイル As String
            r引落ファイル = mデータ_Cash_自社情報.引落しファイル名
            ' A stored file name wins; "KOZKT.DAT" is the fallback only when none is stored.
            If "" <> r引落ファイル Then Return r引落ファイル

            Return "KOZKT.DAT"

        End Get
    End Property

    '消し込みのデフォルトTextファイル名
    Public Overrides ReadOnly Property _pデフォルト_消込み用Textのファイル名() As String
        Get
            ' A wildcard default, so the reconciliation file choice is limited to .DAT names.
            Return "*.DAT"
        End Get
    End Property

End Class
