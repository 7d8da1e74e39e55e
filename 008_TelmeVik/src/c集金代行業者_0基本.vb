' Defines the abstract base for per-agency automatic-debit handling. It writes four kinds of fixed
' 120-character records (header, data, trailer, end) for an outgoing file, and parses and checks
' the same record kinds when a result file comes back. _CreateInstance uses reflection to pick the
' concrete subclass from the agency name in the company settings, then fills in the target month
' and the transfer date. Output must run header, then one data record per user, then trailer and
' end, because the header resets the count and total, each data record adds to them, and the
' trailer writes them. On input, each record is cut into the mF fields by reflection and then
' checked by the matching _pIsOK_ properties, which subclasses override.
Option Strict Off
Option Explicit On

''' <summary>
''' 銀行からの入金データのInterfaceクラス
''' </summary>
Public MustInherit Class c集金代行業者_0基本
    ''' <summary>
    ''' Result of one debit as read back from a returned data record. f_convert振替結果コード maps the
    ''' codes "0" to "9" onto 振替済み through その他, in value order, and maps letters onto the members
    ''' valued 12 to 23. Codes it does not know become 不明 (-1); members 10, 11, 24 and 25 are never
    ''' produced by that mapping.
    ''' </summary>
    Public Enum en振替結果
        不明 = -1

        振替済み = 0
        資金不足 = 1
        預金取引なし = 2
        預金者都合による振替停止 = 3
        預金口座振替依頼書なし = 4
        データエラー = 5
        エラーあり = 6
        ゆうちょカナ氏名エラー = 7
        委託者都合による振替停止 = 8
        その他 = 9

        振替以外_集金済み = 10      '集金代行会社が計算書上で独自処理したケース用
        振替以外_一部のみ集金 = 11

        MBSさま等_エラーコード_E = 12
        SMBCさま_エラーコード_N = 13
        ニコスさま_エラーコード_A = 14
        ニコスさま_エラーコード_B = 15
        ニコスさま_エラーコード_C = 16
        ニコスさま_エラーコード_D = 17
        ニコスさま_エラーコード_F = 18
        ニコスさま_エラーコード_G = 19
        ニコスさま_エラーコード_H = 20
        ニコスさま_エラーコード_I = 21
        ニコスさま_エラーコード_J = 22
        ニコスさま_エラーコード_Z = 23
        口座振替_引落し金額不一致 = 24
        消込不能 = 25
    End Enum
    ''' <summary>
    ''' Rule kinds returned by the overridable f_Check_ functions below, one per record field; the
    ''' base class only returns these values and does not apply them itself.
    ''' </summary>
    Public Enum en項目チェック
        チェックしない
        全て数字のみOK
        数字の0のみOK
        数字の1のみOK
        数字の2のみOK
        数字の1または2のみOK
        全て数字かつゼロ以外OK
        空白以外OK
        使用可能文字ならOK
        空白または使用可能文字ならOK
        空白または数字ならOK
        空白のみOK
        振替結果_出力時は空白のみOK_入力時は空白NG
        ゆうちょ銀行コード_9900
        ゆうちょ銀行名カナ_ﾕｳﾁﾖｷﾞﾝｺｳ
        委託者コード_自社の委託者コード
        委託者コード_1桁から10桁の数字
        委託者コード_10桁固定の数字
        委託者コード_4桁固定の数字と00000
        委託者コード_8桁固定の数字
        委託者コード_5桁固定の数字と05730
        委託者コード_4桁から8桁の英数字
        委託者コード_9桁固定の数字
        委託者コード_8桁固定の数字と00
        委託者コード_5桁固定の数字
        委託者コード_空白2桁と8桁の数字
        集金代行業者固有の顧客番号
        汎用_集金代行業者_コード区分_自社情報より
        汎用_集金代行業者_新規コード_自社情報より
        汎用_集金代行業者_顧客番号上または下14桁_自社情報より        '14桁とは、0付2桁＋施設介護形態5桁＋施設6桁＋利用者基本21桁
    End Enum
    ''' <summary>
    ''' Agency choices. s_Verify集金代行業者インスタンス生成 passes each member's ToString name to createIntance
    ''' as a subclass-name suffix, and walks only the values below EndOfData (21 here), so EndOfData
    ''' must stay last.
    ''' </summary>
    Public Enum en集金代行業者
        リコーリース株式会社
        浜銀ファイナンス株式会社
        株式会社シーエスエス
        株式会社アプラス
        りそなネット
        MBS
        ゆうちょ銀行
        M_NET
        NSS
        埼玉ネットワークサービス
        Ｋネット
        SMBCファイナンス
        三菱UFJニコス
        中京ファイナンス
        日本共同システム
        F_NET

        一般の集金代行会社
        汎用の集金代行会社
        汎用２集金代行会社
        汎用３集金代行会社

        日立キャピタル株式会社
        EndOfData
    End Enum

    ''' <summary>
    ''' Company settings for the run, set by _CreateInstance; the header properties read it, and the
    ''' name checks write the converted kana back into it.
    ''' </summary>
    Public mデータ_Cash_自社情報 As cデータ_登録_自社情報
    ''' <summary>
    ''' Transfer month and day as an integer MMDD, e.g. 327 for the 27th of March, written into the
    ''' header as "0327".
    ''' </summary>
    Public mデータ_振替月日_MMDD As Integer
    ''' <summary>
    ''' Full transfer date; _CreateInstance moves it to the month's last day when the settings'
    ''' transfer day is 30.
    ''' </summary>
    Public mデータ_振替年月日_YYYYMMDD As Date
    ''' <summary>
    ''' Target month 1 to 12, taken from the YYYYMM passed to _CreateInstance; the header date check
    ''' on returned files compares against it.
    ''' </summary>
    Public mデータ_対象月_MM As Integer
    ''' <summary>
    ''' User whose data record is being written, or on input the user found from the customer
    ''' number; the _pF..D properties read it.
    ''' </summary>
    Public mデータ_Cash_利用者情報 As cCashRiyosya
    ''' <summary>
    ''' Amount for the current data record, stored before the field properties run so _pF24D_引落金額
    ''' can format it.
    ''' </summary>
    Public mデータ_利用者_引落し金額 As Integer

    ''' <summary>
    ''' Running count and total of data records written since the last header: the header sets both
    ''' to zero, each data record adds 1 and its amount, and the trailer writes them.
    ''' </summary>
    Public mデータ_合計件数 As Integer
    Public mデータ_合計金額 As Integer

    Public mIs消込みTextとしての項目チェック As Boolean

    ''' <summary>
    ''' Length every record must have; the widths seeded in the constructor add up to it for each
    ''' record kind, e.g. trailer 1+6+12+6+12+6+12+65 = 120 and end 1+119 = 120.
    ''' </summary>
    Public m全銀フォーマット_レコード長 As Integer = 120
    ''' <summary>
    ''' The mF fields follow a naming pattern: "mF", two digits, a record letter (H, D, T or E) and
    ''' "_". isOK_消込み用Text_項目チェック finds them by that pattern and takes each slot's width from its
    ''' current string length. Renaming or resizing one therefore changes how returned records are
    ''' cut.
    ''' </summary>
    Public mF01H_データ区分 As String
    Public mF02H_種別コード As String
    Public mF03H_コード区分 As String
    Public mF04H_委託者コード As String
    Public mF05H_委託者名_上 As String
    Public mF06H_委託者名_下 As String
    Public mF07H_引落日 As String
    Public mF08H_取引銀行番号 As String
    Public mF09H_取引銀行名_カナ As String
    Public mF10H_取引支店番号 As String
    Public mF11H_取引支店名_カナ As String

    Public mF12H_預金種目 As String
    Public mF13H_口座番号 As String
    Public mF14H_余白 As String

    Public mF15D_データ区分 As String
    Public mF16D_引落銀行番号 As String
    Public mF17D_引落銀行名_カナ As String
    Public mF18D_引落支店番号 As String
    Public mF19D_引落支店名_カナ As String
    Public mF20D_余白 As String
    Public mF21D_預金種目 As String
    Public mF22D_口座番号 As String
    Public mF23D_預金者名_カナ As String
    Public mF24D_引落金額 As String
    Public mF25D_新規コード As String
    Public mF26D_顧客番号 As String
    Public mF27D_振替結果コード As String
    Public mF28D_余白 As String

    Public mF29T_データ区分 As String
    Public mF30T_合計件数 As String
    Public mF31T_合計金額 As String
    Public mF32T_振替件数 As String
    Public mF33T_振替金額 As String
    Public mF34T_振替不能件数 As String
    Public mF35T_振替不能金額 As String
    Public mF36T_余白 As String

    Public mF37E_データ区分 As String
    Public mF38E_余白 As String

    ''' <summary>
    ''' Seeds each slot with a string of its exact width, spaces for text and zeros for numbers.
    ''' These lengths are the only place the widths are defined, since output properties and the
    ''' input parser both read them through Len.
    ''' </summary>
    Protected Sub New()
        mF01H_データ区分 = Me.f_repeatString(1)
        mF02H_種別コード = Me.f_repeatString(2)
        mF03H_コード区分 = Me.f_repeatString(1)
        mF04H_委託者コード = Me.f_repeatString(10)
        mF05H_委託者名_上 = Me.f_repeatString(20)
        mF06H_委託者名_下 = Me.f_repeatString(20)
        mF07H_引落日 = Me.f_repeatString(4, "0")
        mF08H_取引銀行番号 = Me.f_repeatString(4)
        mF09H_取引銀行名_カナ = Me.f_repeatString(15)
        mF10H_取引支店番号 = Me.f_repeatString(3)
        mF11H_取引支店名_カナ = Me.f_repeatString(15)

        mF12H_預金種目 = Me.f_repeatString(1)
        mF13H_口座番号 = Me.f_repeatString(7)
        mF14H_余白 = Me.f_repeatString(17)

        mF15D_データ区分 = Me.f_repeatString(1)
        mF16D_引落銀行番号 = Me.f_repeatString(4)
        mF17D_引落銀行名_カナ = Me.f_repeatString(15)
        mF18D_引落支店番号 = Me.f_repeatString(3)
        mF19D_引落支店名_カナ = Me.f_repeatString(15)
        mF20D_余白 = Me.f_repeatString(4)
        mF21D_預金種目 = Me.f_repeatString(1)
        mF22D_口座番号 = Me.f_repeatString(7)
        mF23D_預金者名_カナ = Me.f_repeatString(30)
        mF24D_引落金額 = Me.f_repeatString(10, "0")
        mF25D_新規コード = Me.f_repeatString(1)
        mF26D_顧客番号 = Me.f_repeatString(20)               '集金代行業者固有の番号
        mF27D_振替結果コード = Me.f_repeatString(1)
        mF28D_余白 = Me.f_repeatString(8)

        mF29T_データ区分 = Me.f_repeatString(1)
        mF30T_合計件数 = Me.f_repeatString(6, "0")
        mF31T_合計金額 = Me.f_repeatString(12, "0")
        mF32T_振替件数 = Me.f_repeatString(6, "0")
        mF33T_振替金額 = Me.f_repeatString(12, "0")
        mF34T_振替不能件数 = Me.f_repeatString(6, "0")
        mF35T_振替不能金額 = Me.f_repeatString(12, "0")
        mF36T_余白 = Me.f_repeatString(65)

        mF37E_データ区分 = Me.f_repeatString(1)
        mF38E_余白 = Me.f_repeatString(119)
    End Sub

    ''' <summary>
    ''' Rule for the header code-division slot. Each f_Check_ function below returns the default
    ''' rule for one field; subclasses override only those whose rule differs.
    ''' </summary>
    Public Overridable Function f_Check_ヘッダ_コード区分() As en項目チェック
        '汎用以外は、"0"
        Return en項目チェック.数字の0のみOK
    End Function
    ''' <summary>
    ''' Exact string comparison with the stored code division, with no trimming or padding, so " 1"
    ''' and "1" differ.
    ''' </summary>
    Public Overridable Function f_コード区分Check_自社情報の汎用_コード区分と完全一致(ByVal iコード区分 As String) As Boolean
        If Me.mデータ_Cash_自社情報.集金代行会社_汎用_コード区分 <> iコード区分 Then
            Return False
        End If

        Return True
    End Function
    Public Overridable Function f_Check_ヘッダ_自社_委託者コード() As en項目チェック
        Return en項目チェック.委託者コード_自社の委託者コード
    End Function
    ''' <summary>
    ''' Exact comparison of the header's 10-character consignor code with the stored code. It is not
    ''' overridable, so every agency uses this match, and a stored code shorter than 10 characters
    ''' never equals a padded header value.
    ''' </summary>
    Public Function f_委託者コードCheck_自社情報の委託者コードと完全一致(ByVal iヘッダ_委託者コード10桁 As String) As Boolean
        If Me.mデータ_Cash_自社情報.委託者コード <> iヘッダ_委託者コード10桁 Then
            Return False
        End If

        Return True
    End Function
    Public Overridable Function f_Check_ヘッダ_自社_委託者名カナ上() As en項目チェック
        Return en項目チェック.使用可能文字ならOK
    End Function
    Public Overridable Function f_Check_ヘッダ_自社_委託者名カナ下() As en項目チェック
        Return en項目チェック.空白または使用可能文字ならOK
    End Function
    Public Overridable Function f_Check_ヘッダ_自社_銀行コード() As en項目チェック
        Return en項目チェック.全て数字かつゼロ以外OK
    End Function
    Public Overridable Function f_Check_ヘッダ_自社_銀行名カナ() As en項目チェック
        Return en項目チェック.使用可能文字ならOK
    End Function
    Public Overridable Function f_Check_ヘッダ_自社_支店コード() As en項目チェック
        Return en項目チェック.全て数字かつゼロ以外OK
    End Function
    Public Overridable Function f_Check_ヘッダ_自社_支店名カナ() As en項目チェック
        Return en項目チェック.使用可能文字ならOK
    End Function
    Public Overridable Function f_Check_ヘッダ_振替日() As en項目チェック
        Return en項目チェック.全て数字かつゼロ以外OK
    End Function
    Public Overridable Function f_Check_ヘッダ_自社_預金種目() As en項目チェック
        Return en項目チェック.数字の1または2のみOK
    End Function
    Public Overridable Function f_Check_ヘッダ_自社_口座番号() As en項目チェック
        Return en項目チェック.全て数字かつゼロ以外OK
    End Function
    Public Overridable Function f_Check_データ_利用者_銀行コード() As en項目チェック
        Return en項目チェック.全て数字かつゼロ以外OK
    End Function
    Public Overridable Function f_Check_データ_利用者_銀行名カナ() As en項目チェック
        Return en項目チェック.使用可能文字ならOK
    End Function
    Public Overridable Function f_Check_データ_利用者_支店コード() As en項目チェック
        Return en項目チェック.全て数字かつゼロ以外OK
    End Function
    Public Overridable Function f_Check_データ_利用者_支店名カナ() As en項目チェック
        Return en項目チェック.使用可能文字ならOK
    End Function
    Public Overridable Function f_Check_データ_利用者_余白() As en項目チェック
        Return en項目チェック.空白のみOK
    End Function
    Public Overridable Function f_Check_データ_利用者_預金種目() As en項目チェック
        Return en項目チェック.数字の1または2のみOK
    End Function
    Public Overridable Function f_Check_データ_利用者_口座番号() As en項目チェック
        Return en項目チェック.全て数字かつゼロ以外OK
    End Function
    Public Overridable Function f_Check_データ_利用者_預金者名カナ() As en項目チェック
        Return en項目チェック.使用可能文字ならOK
    End Function
    Public Overridable Function f_Check_データ_利用者_引落金額() As en項目チェック
        Return en項目チェック.全て数字かつゼロ以外OK
    End Function
    Public Overridable Function f_Check_データ_利用者_新規コード() As en項目チェック
        '汎用以外は、"0"
        Return en項目チェック.数字の0のみOK
    End Function
    ''' <summary>
    ''' Exact comparison with the stored new-code value, as for the code division.
    ''' </summary>
    Public Overridable Function f_新規コードCheck_自社情報の汎用_新規コードと完全一致(ByVal i新規コード As String) As Boolean
        If Me.mデータ_Cash_自社情報.集金代行会社_汎用_新規コード <> i新規コード Then
            Return False
        End If

        Return True
    End Function
    Public Overridable Function f_Check_データ_利用者_顧客番号() As en項目チェック
        Return en項目チェック.集金代行業者固有の顧客番号
    End Function

    ''' <summary>
    ''' The base version accepts any customer number; only overrides compare it with the stored 14
    ''' digits.
    ''' </summary>
    Public Overridable Function f_顧客番号Check_自社情報の汎用_利用者Keyを除く顧客番号14桁と完全一致(ByVal i顧客番号 As String) As Boolean
        '汎用以外は、常に完全一致
        Return True
    End Function

    Public Overridable Function f_Check_データ_利用者_振替結果コード() As en項目チェック
        Return en項目チェック.全て数字のみOK
    End Function
    Public Overridable Function f_Check_フッタ_振替済み_件数() As en項目チェック
        Return en項目チェック.全て数字のみOK
    End Function
    Public Overridable Function f_Check_フッタ_振替済み_金額() As en項目チェック
        Return en項目チェック.全て数字のみOK
    End Function
    Public Overridable Function f_Check_フッタ_振替不能_件数() As en項目チェック
        Return en項目チェック.全て数字のみOK
    End Function
    Public Overridable Function f_Check_フッタ_振替不能_金額() As en項目チェック
        Return en項目チェック.全て数字のみOK
    End Function

    ''' <summary>
    ''' When True, the company-settings checks return False on an empty value without a popup; their
    ''' other messages are still shown.
    ''' </summary>
    Protected mIsエラーチェック時にメッセージ非表示 As Boolean
    ''' <summary>
    ''' Builds the subclass named by i自社情報.集金代行会社, or returns Nothing when that name is empty or has
    ''' no matching type. It stores the settings and derives the month and date fields used by
    ''' output and by the returned-file header check, so it must run before any record method.
    ''' </summary>
    Public Shared Function _CreateInstance(ByVal i自社情報 As cデータ_登録_自社情報, Optional ByVal i対象年月YYYYMM_Int As Integer = 0, Optional ByVal i入力振替日 As Date = Nothing, Optional ByVal isエラーチェック時にメッセージ非表示 As Boolean = False) As c集金代行業者_0基本

        Dim new集金代行Instance As c集金代行業者_0基本 = createIntance(i自社情報.集金代行会社)
        If new集金代行Instance Is Nothing Then
            Return Nothing
        End If

        With new集金代行Instance
            .mデータ_Cash_自社情報 = i自社情報

            ' Only the month is kept: 202403 Mod 100 = 3. The default 0 leaves month 0, which the
            ' header date check never produces because it wraps 0 to 12.
            .mデータ_対象月_MM = i対象年月YYYYMM_Int Mod 100

            .mデータ_振替年月日_YYYYMMDD = i入力振替日
            ' The date is formatted with a fixed culture so the calendar does not depend on the
            ' machine; an omitted date is the default Date and gives 101.
            .mデータ_振替月日_MMDD = Val(i入力振替日.ToString("MMdd", New System.Globalization.CultureInfo("en-US")))
            ' Setting 30 means month end: DateSerial with day 0 of the next month yields the last
            ' day of the input month. MMDD is then forced to month*100+30, so February gives 230,
            ' written as "0230", rather than the real last day.
            If 30 = i自社情報.振替日 Then
                .mデータ_振替年月日_YYYYMMDD = DateSerial(.mデータ_振替年月日_YYYYMMDD.Year, .mデータ_振替年月日_YYYYMMDD.Month + 1, 0)
                .mデータ_振替月日_MMDD = .mデータ_振替年月日_YYYYMMDD.Month * 100 + 30
            End If

            .mIsエラーチェック時にメッセージ非表示 = isエラーチェック時にメッセージ非表示
        End With

        Return new集金代行Instance
    End Function
    ''' <summary>
    ''' The type name is the helper's cut of this class's full name at "_", followed by "_" and the
    ''' agency name. Type.GetType with a name that is not assembly-qualified searches only the
    ''' calling assembly and the core library, so subclasses must live there. InvokeMember with
    ''' CreateInstance calls the public parameterless constructor.
    ''' </summary>
    Private Shared Function createIntance(ByVal i集金代行業者 As String) As c集金代行業者_0基本

        ' An empty agency name gives Nothing before any reflection is attempted.
        If "" = i集金代行業者 Then
            Return Nothing
        End If

        Dim 基本Namespace As String = fc.s文字関係.Mid_指定文字直前まで(GetType(c集金代行業者_0基本).FullName, "_")
        If Type.GetType(基本Namespace & "_" & i集金代行業者) Is Nothing Then
            Return Nothing
        End If

        Return CType(Type.GetType(基本Namespace & "_" & i集金代行業者).InvokeMember(Nothing, Reflection.BindingFlags.CreateInstance, Nothing, Nothing, Nothing), c集金代行業者_0基本)
    End Function
    ''' <summary>
    ''' Creates each agency subclass once, for values 0 up to EndOfData, to check that each can be
    ''' built. It stops at the first exception and shows a message naming the agency; a name with no
    ''' type yields Nothing rather than an exception.
    ''' </summary>
    Public Shared Sub s_Verify集金代行業者インスタンス生成()
        For i As Integer = 0 To 99
            If en集金代行業者.EndOfData = i Then
                Exit For
            End If

            Dim i集金代行業者 As String = CType(i, c集金代行業者_0基本.en集金代行業者).ToString
            Try
                Dim new集金代行Instance As c集金代行業者_0基本 = c集金代行業者_0基本.createIntance(i集金代行業者)
            Catch ex As Exception
                MsgBox("未定義の集金代行業者です。 - " & i集金代行業者)
                Exit For
            End Try
        Next
    End Sub
    ''' <summary>
    ''' Allowed transfer days for this agency, where 0 means unused; f_IsDataOK_自社情報_振替日 chooses its
    ''' rule from which of the four are non-zero.
    ''' </summary>
    Public MustOverride ReadOnly Property _p自社情報_振替日1() As Integer
    Public MustOverride ReadOnly Property _p自社情報_振替日2() As Integer
    Public Overridable ReadOnly Property _p自社情報_振替日3() As Integer
        Get
            Return 0
        End Get
    End Property
    Public Overridable ReadOnly Property _p自社情報_振替日4() As Integer
        Get
            Return 0
        End Get
    End Property
    ''' <summary>
    ''' Rejects an empty upper name, then rewrites the stored name through f_Convert一部の有効な文字列 before
    ''' searching for invalid characters. The check therefore sees the converted text, and the
    ''' settings keep it; e.g. "ﾃｽｯ" becomes "ﾃｽﾂ" and passes.
    ''' </summary>
    Public Overridable Function f_IsDataOK_自社情報_委託者名_上() As Boolean
        With Me.mデータ_Cash_自社情報
            Dim c As Integer
            ' Quiet mode only suppresses the empty-value popup; an invalid character still shows
            ' its message.
            If Me.mIsエラーチェック時にメッセージ非表示 Then
                If "" = .委託者名上 Then
                    Return False
                End If
            End If

            If "" = .委託者名上 Then
                PropMsg.Show("6201", MsgBoxStyle.OkOnly, "委託者名上")
                Return False
            End If

            .委託者名上 = f_Convert一部の有効な文字列(.委託者名上)

            c = f_Find全銀フォーマット上での無効な文字(.委託者名上)
            If 0 < c Then
                Dim e文字 As String = Mid(.委託者名上, c, 1)
                ' c is the 1-based position of the first invalid character, e.g. 4 for "ABC*".
                MsgBox("委託者名上に使用できない文字が含まれています - " & c & " 文字目の「" & e文字 & "」")
                Return False
            End If
            Return True
        End With
    End Function
    ''' <summary>
    ''' An empty lower name passes whether or not messages are shown.
    ''' </summary>
    Public Overridable Function f_IsDataOK_自社情報_委託者名_下() As Boolean
        With Me.mデータ_Cash_自社情報
            Dim c As Integer
            If Me.mIsエラーチェック時にメッセージ非表示 Then
                If "" = .委託者名下 Then
                    Return True
                End If
            End If

            If "" = .委託者名下 Then
                '許可
            End If

            ' The converted text is written back before the search, as for the upper name.
            .委託者名下 = f_Convert一部の有効な文字列(.委託者名下)

            c = f_Find全銀フォーマット上での無効な文字(.委託者名下)
            If 0 < c Then
                Dim e文字 As String = Mid(.委託者名下, c, 1)
                MsgBox("委託者名下に使用できない文字が含まれています。 - " & c & " 文字目の「" & e文字 & "」")
                Return False
            End If
            Return True
        End With
    End Function
    ''' <summary>
    ''' Requires exactly four digits. Holding Shift when the format message closes lets a malformed
    ''' value through; the empty case has no such bypass.
    ''' </summary>
    Public Overridable Function f_IsDataOK_自社情報_取引銀行番号() As Boolean
        With Me.mデータ_Cash_自社情報
            If Me.mIsエラーチェック時にメッセージ非表示 Then
                If "" = .取引銀行番号 Then
                    Return False
                End If
            End If

            If "" = .取引銀行番号 Then
                PropMsg.Show("6201", MsgBoxStyle.OkOnly, "銀行コード")
                Return False
            End If

            If Not fc.s文字関係.Is全部数字(.取引銀行番号) OrElse 4 <> Len(.取引銀行番号) Then
                MsgBox("銀行コードには、4桁の数字を入力してください。")
                If Not My.Computer.Keyboard.ShiftKeyDown Then
                    Return False
                End If
            End If
            Return True
        End With
    End Function
    ''' <summary>
    ''' Same convert-then-search sequence as the names; the converted bank name replaces the stored
    ''' one.
    ''' </summary>
    Public Overridable Function f_IsDataOK_自社情報_取引銀行名_カナ() As Boolean
        With Me.mデータ_Cash_自社情報
            Dim c As Integer
            If Me.mIsエラーチェック時にメッセージ非表示 Then
                If "" = .取引銀行名 Then
                    Return False
                End If
            End If

            If "" = .取引銀行名 Then
                PropMsg.Show("6201", MsgBoxStyle.OkOnly, "銀行名")
                Return False
            End If

            .取引銀行名 = f_Convert一部の有効な文字列(.取引銀行名)

            c = f_Find全銀フォーマット上での無効な文字(.取引銀行名)
            If 0 < c Then
                Dim e文字 As String = Mid(.取引銀行名, c, 1)
                MsgBox("銀行名に使用できない文字が含まれています。 - " & c & " 文字目の「" & e文字 & "」")
                Return False
            End If
            Return True
        End With
    End Function
    ''' <summary>
    ''' Requires exactly three digits, with the same Shift bypass as the bank code.
    ''' </summary>
    Public Overridable Function f_IsDataOK_自社情報_取引支店番号() As Boolean
        With Me.mデータ_Cash_自社情報
            If Me.mIsエラーチェック時にメッセージ非表示 Then
                If "" = .取引支店番号 Then
                    Return False
                End If
            End If

            If "" = .取引支店番号 Then
                PropMsg.Show("6201", MsgBoxStyle.OkOnly, "支店コード")
                Return False
            End If

            If Not fc.s文字関係.Is全部数字(.取引支店番号) OrElse 3 <> Len(.取引支店番号) Then
                MsgBox("支店コードには、3桁の数字を入力してください。")
                If Not My.Computer.Keyboard.ShiftKeyDown Then
                    Return False
                End If
            End If
            Return True
        End With
    End Function
    ''' <summary>
    ''' Same convert-then-search sequence for the branch name.
    ''' </summary>
    Public Overridable Function f_IsDataOK_自社情報_取引支店名_カナ() As Boolean
        With Me.mデータ_Cash_自社情報
            Dim c As Integer
            If Me.mIsエラーチェック時にメッセージ非表示 Then
                If "" = .取引支店名 Then
                    Return False
                End If
            End If

            If "" = .取引支店名 Then
                PropMsg.Show("6201", MsgBoxStyle.OkOnly, "支店名")
                Return False
            End If

            .取引支店名 = f_Convert一部の有効な文字列(.取引支店名)

            c = f_Find全銀フォーマット上での無効な文字(.取引支店名)
            If 0 < c Then
                Dim e文字 As String = Mid(.取引支店名, c, 1)
                MsgBox("支店名に使用できない文字が含まれています。 - " & c & " 文字目の「" & e文字 & "」")
                Return False
            End If
            Return True
        End With
    End Function
    ''' <summary>
    ''' Checks only that a value is present, not that it is 1 or 2. Here Shift lets even an empty
    ''' value pass, unlike the other fields.
    ''' </summary>
    Public Overridable Function f_IsDataOK_自社情報_預金科目() As Boolean
        '1=普通  2=当座
        With Me.mデータ_Cash_自社情報
            If Me.mIsエラーチェック時にメッセージ非表示 Then
                If "" = .預金科目 Then
                    Return False
                End If
            End If

            If "" = .預金科目 Then
                PropMsg.Show("6202", MsgBoxStyle.OkOnly, "預金科目の種類")
                If Not My.Computer.Keyboard.ShiftKeyDown Then
                    Return False
                End If
            End If
            Return True
        End With
    End Function
    ''' <summary>
    ''' Accepts 1 to 7 digits. Shorter numbers are zero-padded to 7 by _pF13H_口座番号, and an 8-digit
    ''' number let through with Shift would lose its first digit there.
    ''' </summary>
    Public Overridable Function f_IsDataOK_自社情報_口座番号() As Boolean
        With Me.mデータ_Cash_自社情報
            If Me.mIsエラーチェック時にメッセージ非表示 Then
                If "" = .口座番号 Then
                    Return False
                End If
            End If

            If "" = .口座番号 Then
                PropMsg.Show("6201", MsgBoxStyle.OkOnly, "口座番号")
                Return False
            End If

            If Not fc.s文字関係.Is全部数字(.口座番号) OrElse 7 < Len(.口座番号) Then
                MsgBox("口座番号には、1～7桁の数字を入力してください。")
                If Not My.Computer.Keyboard.ShiftKeyDown Then
                    Return False
                End If
            End If
            Return True
        End With
    End Function
    ''' <summary>
    ''' The base versions accept anything and name no 14-digit field; subclasses that use these
    ''' settings override them.
    ''' </summary>
    Public Overridable Function f_IsDataOK_自社情報_汎用_コード区分() As Boolean
        Return True
    End Function
    Public Overridable Function f_IsDataOK_自社情報_汎用_新規コード() As Boolean
        Return True
    End Function
    Public Overridable Function f_IsDataOK_自社情報_汎用_顧客番号14桁() As Boolean
        Return True
    End Function
    Public Overridable Function f_Get自社情報_汎用_顧客番号14桁_名称() As String
        Return ""
    End Function
    ''' <summary>
    ''' Three cases, chosen by the _p自社情報_振替日 values. If all are zero, 1 to 28 or 30 (month end) is
    ''' accepted; if only the first is non-zero, that exact day is required; otherwise any non-zero
    ''' day is accepted. Example: days 5 and 27, with 3 and 4 zero, accept 27 and reject 10.
    ''' </summary>
    Public Overridable Function f_IsDataOK_自社情報_振替日() As Boolean
        With Me.mデータ_Cash_自社情報
            Dim 振替日 As Integer = mAdo.Null2Int(.振替日)

            If 0 = Me._p自社情報_振替日1 AndAlso 0 = Me._p自社情報_振替日2 AndAlso 0 = Me._p自社情報_振替日3 AndAlso 0 = Me._p自社情報_振替日4 Then
                If (1 <= 振替日 AndAlso 振替日 <= 28) OrElse 30 = 振替日 Then
                Else
                    MsgBox("振替日には、1～28または30<月末指定>の日付を入力してください。")
                    Return False
                End If
            ElseIf 0 < Me._p自社情報_振替日1 AndAlso 0 = Me._p自社情報_振替日2 AndAlso 0 = Me._p自社情報_振替日3 AndAlso 0 = Me._p自社情報_振替日4 Then
                If 振替日 <> Me._p自社情報_振替日1 Then
                    MsgBox("振替日には、" & Me._p自社情報_振替日1 & " を指定してください。")
                    Return False
                End If
            Else
                If 0 < Me._p自社情報_振替日1 AndAlso Me._p自社情報_振替日1 = 振替日 Then
                ElseIf 0 < Me._p自社情報_振替日2 AndAlso Me._p自社情報_振替日2 = 振替日 Then
                ElseIf 0 < Me._p自社情報_振替日3 AndAlso Me._p自社情報_振替日3 = 振替日 Then
                ElseIf 0 < Me._p自社情報_振替日4 AndAlso Me._p自社情報_振替日4 = 振替日 Then
                Else
                    ' The message always lists days 1 and 2 and adds 3 and 4 only when set, e.g.
                    ' "5 か 27 か ".
                    Dim s振替日 As String = Me._p自社情報_振替日1 & " か "
                    s振替日 &= Me._p自社情報_振替日2 & " か "
                    If 0 < Me._p自社情報_振替日3 Then
                        s振替日 &= Me._p自社情報_振替日3 & " か "
                    End If
                    If 0 < Me._p自社情報_振替日4 Then
                        s振替日 &= Me._p自社情報_振替日4
                    End If
                    MsgBox("振替日には、" & s振替日 & " を入力してください。")
                    Return False
                End If
            End If
        End With
        Return True
    End Function

    ''' <summary>
    ''' Agency-specific checks and customer-number handling that every subclass must supply.
    ''' </summary>
    Public MustOverride Function f_委託者コードCheck_集金代行業者別(ByVal iヘッダ_委託者コード10桁 As String) As Boolean
    Public MustOverride Function f_顧客番号チェック方式を文字列で取得() As String
    Public MustOverride Function f_顧客番号Check_集金代行業者別(ByVal iデータ_顧客番号20桁 As String) As Boolean
    Public MustOverride Function f_IsDataOK_自社情報_委託者コード() As Boolean


#Region "口座自動引落し用Textの出力"
    ''' <summary>
    ''' Header record. It resets the running count and total, so it must be written before a file's
    ''' data records; each field comes from an overridable _pF..H property fitted to its slot width.
    ''' </summary>
    Public Function f_Make口座自動引落し用Text出力_1ヘッダレコード() As String
        '１ヘッダー・レコード
        '[出力前に設定必要な値]
        'なし

        '   データ区分	1	1		コード	半角	1	1	○	○	－	○	
        '   種別コード	2	2		コード	半角	2	2	○	○	－	○	
        '   コード区分	3	3		コード	半角	1	1	――	○	－	○	
        '   委託者コード	4	13		固有コード	半角	10	10	――	○	○	○	
        '   委託者名（上段）	14	33		カナ	ｶﾅ	20	20	○	――	○	○	
        '   委託者名（下段）	34	53		カナ	ｶﾅ	20	20	――	―	○	○	
        '   引落し日	54	57		数量	半角	4	4	――	固定	○	○	
        '   取扱金融機関番号	58	61		固有コード	半角	4	4	○	○	○	○	
        '   取扱金融機関名	62	76		カナ	ｶﾅ	15	15	――	○	○	○	
        '   取扱支店番号	77	79		固有コード	半角	3	3	○	○	○	○	
        '   取扱支店名	80	94		カナ	ｶﾅ	15	15	――	○	○	○	
        '   預金科目	95	95		ｺｰﾄﾞ	半角	1	1	○	行数	○	○	
        '   口座番号	96	102		数量	半角	7	7	――	○	○	○	
        '   余白	103	120		空白	半角	18	18	――	○	○	○	
        Me.mデータ_合計件数 = 0
        Me.mデータ_合計金額 = 0

        Dim createレコード As String = ""
        createレコード &= Me._pF01H_データ区分
        createレコード &= Me._pF02H_種別コード
        createレコード &= Me._pF03H_コード区分
        createレコード &= Me._pF04H_委託者コード
        createレコード &= Me._pF05H_委託者名_上
        createレコード &= Me._pF06H_委託者名_下
        createレコード &= Me._pF07H_引落し日
        createレコード &= Me._pF08H_取引銀行番号
        createレコード &= Me._pF09H_取引銀行名_カナ
        createレコード &= Me._pF10H_取引支店番号
        createレコード &= Me._pF11H_取引支店名_カナ
        createレコード &= Me._pF12H_預金種目
        createレコード &= Me._pF13H_口座番号
        createレコード &= Me._pF14H_余白

        Return createレコード
    End Function
    '----------------------------------------------
    '項目毎に出力するTextを宣言。サブクラスで必要な場合は、オーバーライドして変更する。
    '----------------------------------------------
    Protected Overridable ReadOnly Property _pF01H_データ区分() As String
        Get
            Return "1"
        End Get
    End Property

    Protected Overridable ReadOnly Property _pF02H_種別コード() As String
        Get
            Return "91"
        End Get
    End Property

    Protected MustOverride ReadOnly Property _pF03H_コード区分() As String

    Protected MustOverride ReadOnly Property _pF04H_委託者コード() As String

    ''' <summary>
    ''' Text fields are left-aligned and space-padded, and longer values are cut at the slot width,
    ''' e.g. a 25-character name keeps its first 20 characters.
    ''' </summary>
    Protected Overridable ReadOnly Property _pF05H_委託者名_上() As String
        Get
            Return f_Left(Me.mデータ_Cash_自社情報.委託者名上, Len(Me.mF05H_委託者名_上), " ")
        End Get
    End Property

    Protected Overridable ReadOnly Property _pF06H_委託者名_下() As String
        Get
            Return f_Left(Me.mデータ_Cash_自社情報.委託者名下, Len(Me.mF06H_委託者名_下), " ")
        End Get
    End Property

    ''' <summary>
    ''' Right-aligned with zeros: MMDD 327 gives "0327", and the month-end case 230 gives "0230".
    ''' </summary>
    Protected Overridable ReadOnly Property _pF07H_引落し日() As String
        Get
            Return f_Right(Me.mデータ_振替月日_MMDD, Len(Me.mF07H_引落日), "0")
        End Get
    End Property

    Protected Overridable ReadOnly Property _pF08H_取引銀行番号() As String
        Get
            Return f_Left(Me.mデータ_Cash_自社情報.取引銀行番号, Len(Me.mF08H_取引銀行番号), " ")
        End Get
    End Property

    Protected Overridable ReadOnly Property _pF09H_取引銀行名_カナ() As String
        Get
            Return f_Left(Me.mデータ_Cash_自社情報.取引銀行名, Len(Me.mF09H_取引銀行名_カナ), " ")
        End Get
    End Property

    Protected Overridable ReadOnly Property _pF10H_取引支店番号() As String
        Get
            Return f_Left(Me.mデータ_Cash_自社情報.取引支店番号, Len(Me.mF10H_取引支店番号), " ")
        End Get
    End Property

    Protected Overridable ReadOnly Property _pF11H_取引支店名_カナ() As String
        Get
            Return f_Left(Me.mデータ_Cash_自社情報.取引支店名, Len(Me.mF11H_取引支店名_カナ), " ")
        End Get
    End Property

    Protected Overridable ReadOnly Property _pF12H_預金種目() As String
        Get
            Return f_Left(Me.mデータ_Cash_自社情報.預金科目, Len(Me.mF12H_預金種目), " ")
        End Get
    End Property

    ''' <summary>
    ''' Zero-padded on the left to 7 digits, e.g. "12345" gives "0012345".
    ''' </summary>
    Protected Overridable ReadOnly Property _pF13H_口座番号() As String
        Get
            Return f_Right(Me.mデータ_Cash_自社情報.口座番号, Len(Me.mF13H_口座番号), "0")
        End Get
    End Property
    Protected Overridable ReadOnly Property _pF14H_余白() As String
        Get
            Return f_Left("", Len(Me.mF14H_余白), " ")
        End Get
    End Property
    ''' <summary>
    ''' Data record for one user. The user and amount are stored first because the _pF..D properties
    ''' read them. The running count and total then grow by 1 and by the amount, e.g. records of
    ''' 3000 and 4500 leave 2 and 7500 for the trailer.
    ''' </summary>
    Public Function f_Make口座自動引落し用Text出力_2データレコード(ByVal i利用者情報 As cCashRiyosya, ByVal i引落し金額 As Integer) As String
        '２データ・レコード
        '[出力前に設定必要な値]
        'なし

        Me.mデータ_Cash_利用者情報 = i利用者情報
        Me.mデータ_利用者_引落し金額 = i引落し金額

        '   データ区分	1	1		コード	半角	1	1	○	○	－	○	
        '   引落銀行番号	2	5		固有コード	半角	4	4	○	○	○	○	
        '   引落銀行名	6	20		カナ	ｶﾅ	15	15	――	○	○	○	
        '   引落支店番号	21	23		固有コード	半角	3	3	○	○	○	○	
        '   引落支店名	24	38		カナ	ｶﾅ	15	15	――	○	○	○	
        '   余白	39	42		空白	半角	4	4	――	○	○	○	
        '   預金科目	43	43		ｺｰﾄﾞ	半角	1	1	○	○	○	○	
        '   口座番号	44	50		数量	半角	7	7	――	○	○	○	
        '   預金者名	51	80		カナ	ｶﾅ	30	30	――	○	○	○	第１引落時に必要、以降必要なし（任意）
        '   引落金額	81	90		数量	半角	10	10	――	○	○	○	
        '   新規コード	91	91		ｺｰﾄﾞ	半角	1	1	――	○	○	○	第1引落時「１」,登録項目変更「２」,以降「０」
        '  	  顧客番号	92	111		カナ	ｶﾅ	20	20	――	行数	○	○	委託者が設定した固有の番号
        '   振替結果	112	112		ｺｰﾄﾞ	半角	1	1	――	―	―	○	
        '   余白	113	120		空白	半角	8	8	――	○	○	○	
        Dim createレコード As String = ""
        createレコード &= Me._pF15D_データ区分
        createレコード &= Me._pF16D_引落銀行番号
        createレコード &= Me._pF17D_引落銀行名_カナ
        createレコード &= Me._pF18D_引落支店番号
        createレコード &= Me._pF19D_引落支店名_カナ
        createレコード &= Me._pF20D_余白
        createレコード &= Me._pF21D_預金種目
        createレコード &= Me._pF22D_口座番号
        createレコード &= Me._pF23D_預金者名_カナ
        createレコード &= Me._pF24D_引落金額
        createレコード &= Me._pF25D_新規コード
        createレコード &= Me._pF26D_顧客番号
        createレコード &= Me._pF27D_振替結果コード
        createレコード &= Me._pF28D_余白

        Me.mデータ_合計件数 += 1
        Me.mデータ_合計金額 += Me.mデータ_利用者_引落し金額

        Return createレコード
    End Function
    Protected Overridable ReadOnly Property _pF15D_データ区分() As String
        Get
            Return "2"
        End Get
    End Property
    Protected Overridable ReadOnly Property _pF16D_引落銀行番号() As String
        Get
            Return f_Left(Me.mデータ_Cash_利用者情報.引落とし銀行番号, Len(Me.mF16D_引落銀行番号), " ")
        End Get
    End Property
    Protected Overridable ReadOnly Property _pF17D_引落銀行名_カナ() As String
        Get
            Return f_Left(Me.mデータ_Cash_利用者情報.引落とし銀行名_カナ, Len(Me.mF17D_引落銀行名_カナ), " ")
        End Get
    End Property
    Protected Overridable ReadOnly Property _pF18D_引落支店番号() As String
        Get
            Return f_Left(Me.mデータ_Cash_利用者情報.引落とし銀行支店番号, Len(Me.mF18D_引落支店番号), " ")
        End Get
    End Property
    Protected Overridable ReadOnly Property _pF19D_引落支店名_カナ() As String
        Get
            Return f_Left(Me.mデータ_Cash_利用者情報.引落とし銀行支店名_カナ, Len(Me.mF19D_引落支店名_カナ), " ")
        End Get
    End Property
    Protected Overridable ReadOnly Property _pF20D_余白() As String
        Get
            Return f_Left("", Len(Me.mF20D_余白), " ")
        End Get
    End Property
    Protected Overridable ReadOnly Property _pF21D_預金種目() As String
        Get
            Return f_Left(Me.mデータ_Cash_利用者情報.預金科目, Len(Me.mF21D_預金種目), " ")
        End Get
    End Property
    Protected Overridable ReadOnly Property _pF22D_口座番号() As String
        Get
            Return f_Right(Me.mデータ_Cash_利用者情報.口座番号, Len(Me.mF22D_口座番号), "0")
        End Get
    End Property
    Protected Overridable ReadOnly Property _pF23D_預金者名_カナ() As String
        Get
            Return f_Left(Me.mデータ_Cash_利用者情報.預金者名_カナ, Len(Me.mF23D_預金者名_カナ), " ")
        End Get
    End Property
    ''' <summary>
    ''' Zero-padded to 10 digits: 3000 gives "0000003000".
    ''' </summary>
    Protected Overridable ReadOnly Property _pF24D_引落金額() As String
        Get
            Return f_Right(Me.mデータ_利用者_引落し金額, Len(Me.mF24D_引落金額), "0")
        End Get
    End Property
    Protected MustOverride ReadOnly Property _pF25D_新規コード() As String
    Protected MustOverride ReadOnly Property _pF26D_顧客番号() As String
    Public Overridable ReadOnly Property _p利用者基本_顧客番号_長さ() As Integer
        Get
            Return 0
        End Get
    End Property
    ''' <summary>
    ''' The base versions return 0, an empty string and Nothing; subclasses that work with customer
    ''' numbers override them.
    ''' </summary>
    Public Overridable Function Check利用者基本_顧客番号(ByRef io顧客番号 As String) As String
        Return ""
    End Function
    Public Overridable Function Get入力顧客番号_利用者キャッシュ(ByVal i入力顧客番号 As String) As cCashRiyosya
        Return Nothing
    End Function
    ''' <summary>
    ''' Exposes the subclass's formatted customer number; it reads the current mデータ_Cash_利用者情報, so
    ''' it reflects whichever user was last set.
    ''' </summary>
    Public ReadOnly Property _p集金代行業者別に作成した顧客番号() As String
        Get
            Return Me._pF26D_顧客番号
        End Get
    End Property
    ''' <summary>
    ''' Outgoing data records carry "0" in the result slot.
    ''' </summary>
    Protected Overridable ReadOnly Property _pF27D_振替結果コード() As String
        Get
            Return "0"
        End Get
    End Property
    Protected Overridable ReadOnly Property _pF28D_余白() As String
        Get
            Return f_Left("", Len(Me.mF28D_余白), " ")
        End Get
    End Property
    ''' <summary>
    ''' Trailer for the output file. The total count and amount come from the running values built
    ''' by the data records, and the transferred and failed fields are written as zeros; e.g. 2
    ''' records totalling 7500 give "000002" and "000000007500".
    ''' </summary>
    Public Function f_Make口座自動引落し用Text出力_8トレーラレコード() As String
        '8トレーラー・レコード
        '[出力前に設定必要な値]
        'なし

        '   データ区分	1	1		コード	半角	1	1	○	○	－	○	
        '   合計件数	2	7		数量	半角	6	6	○	行数	○	○	
        '   合計金額	8	19		数量	半角	12	12	○	行数	○	○	
        '   振替済件数	20	25		数量	半角	6	6	――	行数	○	○	
        '   振替済金額	26	37		数量	半角	12	12	――	行数	○	○	
        '   振替不能件数	38	43		数量	半角	6	6	――	行数	○	○	
        '   振替不能金額	44	55		数量	半角	12	12	――	行数	○	○	
        '   余白	56	120		空白	半角	65	65	――	○	○	○	
        Dim createレコード As String = ""
        createレコード &= Me._pF29T_データ区分
        createレコード &= Me._pF30T_合計件数
        createレコード &= Me._pF31T_合計金額
        createレコード &= Me._pF32T_振替済件数
        createレコード &= Me._pF33T_振替済金額
        createレコード &= Me._pF34T_振替不能件数
        createレコード &= Me._pF35T_振替不能金額
        createレコード &= Me._pF36T_余白

        Return createレコード
    End Function
    Protected Overridable ReadOnly Property _pF29T_データ区分() As String
        Get
            Return "8"
        End Get
    End Property
    Protected Overridable ReadOnly Property _pF30T_合計件数() As String
        Get
            Return f_Right(Me.mデータ_合計件数, Len(Me.mF30T_合計件数), "0")
        End Get
    End Property
    Protected Overridable ReadOnly Property _pF31T_合計金額() As String
        Get
            Return f_Right(Me.mデータ_合計金額, Len(Me.mF31T_合計金額), "0")
        End Get
    End Property
    ''' <summary>
    ''' Plain reads of the running count and total for callers after the data records are written.
    ''' </summary>
    Public ReadOnly Property _p出力用Text_合計件数() As Integer
        Get
            Return Val(Me.mデータ_合計件数)
        End Get
    End Property
    Public ReadOnly Property _p出力用Text_合計金額() As Integer
        Get
            Return Val(Me.mデータ_合計金額)
        End Get
    End Property
    Protected Overridable ReadOnly Property _pF32T_振替済件数() As String
        Get
            Return f_Right("0", Len(Me.mF32T_振替件数), "0")
        End Get
    End Property
    Protected Overridable ReadOnly Property _pF33T_振替済金額() As String
        Get
            Return f_Right("0", Len(Me.mF33T_振替金額), "0")
        End Get
    End Property
    Protected Overridable ReadOnly Property _pF34T_振替不能件数() As String
        Get
            Return f_Right("0", Len(Me.mF34T_振替不能件数), "0")
        End Get
    End Property
    Protected Overridable ReadOnly Property _pF35T_振替不能金額() As String
        Get
            Return f_Right("0", Len(Me.mF35T_振替不能金額), "0")
        End Get
    End Property

    Protected Overridable ReadOnly Property _pF36T_余白() As String
        Get
            Return f_Left("", Len(Me.mF36T_余白), " ")
        End Get
    End Property
    ''' <summary>
    ''' End record: "9" followed by 119 spaces.
    ''' </summary>
    Public Function f_Make口座自動引落し用Text出力_9エンドレコード() As String
        '９エンド・レコード
        '[出力前に設定必要な値]
        'なし

        '   データ区分	1	1		コード	半角	1	1	○	○	－	○	
        '   余白	2	120		空白	半角	119	119	――	○	○	○	
        Dim createレコード As String = ""
        createレコード &= Me._pF37E_データ区分
        createレコード &= Me._pF38E_余白

        Return createレコード
    End Function
    Protected Overridable ReadOnly Property _pF37E_データ区分() As String
        Get
            Return "9"
        End Get
    End Property
    Protected Overridable ReadOnly Property _pF38E_余白() As String
        Get
            Return f_Left("", Len(Me.mF38E_余白), " ")
        End Get
    End Property

    '----------------------------------------------
#End Region

#Region "消し込み用Textの入力チェック"
    ''' <summary>
    ''' Shared state of the returned-file checks. Each _pIsOK_ property stores the slot it examined
    ''' and, on failure, a message code and detail text; callers of the f_Invoke functions can read
    ''' these public fields afterwards.
    ''' </summary>
    Public _消込み_チェック値 As String
    Public _消込み_エラー_コード As String
    Public _消込み_エラー_補助情報 As String
    ''' <summary>
    ''' Splits one returned record into the mF fields of the given record kind, then runs each
    ''' _pIsOK_ property whose name contains one of those field names. It
    ''' returns False at the first check that fails, and shows a message only when that check has
    ''' set an error code.
    ''' </summary>
    Private Function isOK_消込み用Text_項目チェック(ByVal iプレフィックス As String, ByVal i入力レコード As String) As Boolean
        '[チェック内容]
        '使用されていない枠にスペース以外が入力されていないかどうか
        'isOK_消込み用Text_項目チェック用の「枠毎の期待値」プロパティ
        '期待値をチェックするならば、↑のプロパティをオーバーライドする
        Dim lstFI As New List(Of System.Reflection.FieldInfo)
        Dim mis As System.Reflection.MemberInfo()
        Dim fi As System.Reflection.FieldInfo
        mis = Me.GetType.GetMembers(Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public)
        For Each mi As System.Reflection.MemberInfo In mis
            ' Picks fields named "mF", two digits, then the record letter and underscore; e.g.
            ' "mF07H_引落日" has "07" at positions 3-4 and "H_" at 5-6, matching prefix "H_".
            If Not (mi.MemberType = Reflection.MemberTypes.Field AndAlso "mF" = Mid(mi.Name, 1, 2) AndAlso isNum(Mid(mi.Name, 3, 2)) AndAlso iプレフィックス = Mid(mi.Name, 5, 2)) Then
                Continue For
            End If

            fi = CType(mi, System.Reflection.FieldInfo)
            lstFI.Add(fi)
            ' The width comes from the slot's current text length, which the constructor seeds and
            ' each parse keeps by padding. Slots are cut from the record in the order reflection
            ' returns the fields.
            Dim len枠長さ As Integer = Len(fi.GetValue(Me))
            ' f_splitString shortens the ByRef record, so the next field starts right after this
            ' one.
            Dim s項目値 As String = f_splitString(i入力レコード, len枠長さ)
            ' Pads a short tail with spaces so the slot keeps its width for the next record.
            s項目値 = f_Left(s項目値, len枠長さ, " ")
            fi.SetValue(Me, s項目値)
        Next


        'プロパティ _pIsOK_消込み用Text_f*e*************
        '   を呼び、枠毎の期待値を調べる
        Dim sチェックメソッド名 As String = "_pIsOK_"
        ' Checks run only after every slot of the record is filled, so a check may read any field
        ' of the same record. Public and non-public instance properties are searched.
        mis = Me.GetType.GetMembers(Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance)
        For Each mi As System.Reflection.MemberInfo In mis
            If Not (mi.MemberType = Reflection.MemberTypes.Property AndAlso 0 < InStr(mi.Name, sチェックメソッド名)) Then
                Continue For
            End If

            For Each fi In lstFI
                ' Mid(fi.Name, 2) drops the leading "m", so "mF07H_引落日" matches
                ' "_pIsOK_消込み用Text_F07H_引落日". Exit For makes each property run at most once per
                ' record, and fields with no property go unchecked.
                If 0 < InStr(mi.Name, Mid(fi.Name, 2)) Then
                    If Not CBool(CType(mi, System.Reflection.PropertyInfo).GetValue(Me, Nothing)) Then
                        ' A failing check that set no code returns False without any message.
                        If "" <> Me._消込み_エラー_コード Then
                            PropMsg.Show(Me._消込み_エラー_コード, MsgBoxStyle.OkOnly, Me._消込み_エラー_補助情報)
                        End If
                        Return False
                    End If
                    Exit For
                End If
            Next
        Next
        Return True
    End Function
#Region "消込み用Text_入力前後処理"


#Region "ヘッダ部"
    ''' <summary>
    ''' Checks one returned header line. A wrong length sets code 3377 and shows it right away;
    ''' otherwise the fields are cut and checked.
    ''' </summary>
    Public Function f_Invoke消込み用Text_項目チェック_1ヘッダ部(ByVal iヘッダレコード1行分 As String) As Boolean
        If Me.m全銀フォーマット_レコード長 <> Len(iヘッダレコード1行分) Then
            Me._消込み_エラー_コード = "3377"
            Me._消込み_エラー_補助情報 = "ヘッダ・レコード長が " & Me.m全銀フォーマット_レコード長 & " でない：" & Len(iヘッダレコード1行分) & " 文字"
            PropMsg.Show(Me._消込み_エラー_コード, MsgBoxStyle.OkOnly, Me._消込み_エラー_補助情報)
            Return False
        End If

        If Not Me.isOK_消込み用Text_項目チェック("H_", iヘッダレコード1行分) Then
            Return False
        End If
        Return True
    End Function
    ''' <summary>
    ''' Compares the parsed slot with the value this class would write ("1"), so overriding the
    ''' output property also changes what input is accepted.
    ''' </summary>
    Protected Overridable ReadOnly Property _pIsOK_消込み用Text_F01H_データ区分() As Boolean
        Get
            Me._消込み_チェック値 = Me.mF01H_データ区分
            If Me._pF01H_データ区分 <> Me._消込み_チェック値 Then
                Me._消込み_エラー_コード = "3377"
                Me._消込み_エラー_補助情報 = "ヘッダ・データ区分:" & Me._消込み_チェック値
                Return False
            Else
                Return True
            End If
        End Get
    End Property
    Protected Overridable ReadOnly Property _pIsOK_消込み用Text_F02H_種別コード() As Boolean
        Get
            Me._消込み_チェック値 = Me.mF02H_種別コード
            If Me._pF02H_種別コード <> Me._消込み_チェック値 Then
                Me._消込み_エラー_コード = "3377"
                Me._消込み_エラー_補助情報 = "ヘッダ・種別コード:" & Me._消込み_チェック値 & " <> 想定値:" & Me._pF02H_種別コード & ""
                Return False
            Else
                Return True
            End If
        End Get
    End Property
    Protected Overridable ReadOnly Property _pIsOK_消込み用Text_F03H_コード区分() As Boolean
        Get
            Me._消込み_チェック値 = Me.mF03H_コード区分
            If Me._pF03H_コード区分 <> Me._消込み_チェック値 Then
                Me._消込み_エラー_コード = "3377"
                Me._消込み_エラー_補助情報 = "ヘッダ・コード区分:" & Me._消込み_チェック値 & " <> 想定値:" & Me._pF03H_コード区分 & ""
                Return False
            Else
                Return True
            End If
        End Get
    End Property
    ''' <summary>
    ''' Exact match against the output consignor code, padding included.
    ''' </summary>
    Protected Overridable ReadOnly Property _pIsOK_消込み用Text_F04H_委託者コード() As Boolean
        Get
            Me._消込み_チェック値 = Me.mF04H_委託者コード
            If Me._pF04H_委託者コード <> Me._消込み_チェック値 Then
                Me._消込み_エラー_コード = "3377"
                Me._消込み_エラー_補助情報 = "ヘッダ・委託者コード:" & Me._消込み_チェック値 & " <> 自社情報:" & Me._pF04H_委託者コード & ""
                Return False
            Else
                Return True
            End If
        End Get
    End Property
    ''' <summary>
    ''' For these slots the base only records the value and accepts it; overrides may add rules.
    ''' </summary>
    Protected Overridable ReadOnly Property _pIsOK_消込み用Text_F05H_委託者名_上() As Boolean
        Get
            Me._消込み_チェック値 = Me.mF05H_委託者名_上
            Return True
        End Get
    End Property
    Protected Overridable ReadOnly Property _pIsOK_消込み用Text_F06H_委託者名_下() As Boolean
        Get
            Me._消込み_チェック値 = Me.mF06H_委託者名_下
            Return True
        End Get
    End Property
    ''' <summary>
    ''' Checks the header's month against the target month. The first two characters are the debit
    ''' month; one month is subtracted, or two when the settings' 振替月_区分 is 1. 0 and -1 then wrap to
    ''' 12 and 11; e.g. "0105" one month back gives 12, so the target month must be 12.
    ''' </summary>
    Protected Overridable ReadOnly Property _pIsOK_消込み用Text_F07H_引落日() As Boolean
        Get
            Me._消込み_チェック値 = Me.mF07H_引落日
            Dim dlt月 As Integer = 1          '前月
            If 1 = Val(Me.mデータ_Cash_自社情報.振替月_区分) Then
                dlt月 = 2               '前々月
            End If

            Dim val対象月_MM As Double = Val(Mid(mF07H_引落日, 1, 2))
            val対象月_MM -= dlt月
            If -1 = val対象月_MM Then
                val対象月_MM = 11
            ElseIf 0 = val対象月_MM Then
                val対象月_MM = 12
            End If

            If val対象月_MM <> Me.mデータ_対象月_MM Then
                Me._消込み_エラー_コード = "3377"
                Me._消込み_エラー_補助情報 = "現在の対象月(" & Me.mデータ_対象月_MM & "月)では、ありません。" & " <消し込み用テキスト処理月：" & val対象月_MM & " 月>"
                Return False
            Else
                Return True
            End If
        End Get
    End Property
    Protected Overridable ReadOnly Property _pIsOK_消込み用Text_F08H_取引銀行番号() As Boolean
        Get
            Me._消込み_チェック値 = Me.mF08H_取引銀行番号
            Return True
        End Get
    End Property
    Protected Overridable ReadOnly Property _pIsOK_消込み用Text_F09H_取引銀行名_カナ() As Boolean
        Get
            Me._消込み_チェック値 = Me.mF09H_取引銀行名_カナ
            Return True
        End Get
    End Property
    Protected Overridable ReadOnly Property _pIsOK_消込み用Text_F10H_取引支店番号() As Boolean
        Get
            Me._消込み_チェック値 = Me.mF10H_取引支店番号
            Return True
        End Get
    End Property
    Protected Overridable ReadOnly Property _pIsOK_消込み用Text_F11H_取引支店名_カナ() As Boolean
        Get
            Me._消込み_チェック値 = Me.mF11H_取引支店名_カナ
            Return True
        End Get
    End Property
    Protected Overridable ReadOnly Property _pIsOK_消込み用Text_F12H_預金種目() As Boolean
        Get
            Me._消込み_チェック値 = Me.mF12H_預金種目
            Return True
        End Get
    End Property
    Protected Overridable ReadOnly Property _pIsOK_消込み用Text_F13H_口座番号() As Boolean
        Get
            Me._消込み_チェック値 = Me.mF13H_口座番号
            Return True
        End Get
    End Property
#End Region

#Region "データ部"
    ''' <summary>
    ''' Checks one returned data line; unlike the header, a wrong length only records the code and
    ''' text without showing them. After the fields pass, a non-empty customer number from the
    ''' subclass loads that user into mデータ_Cash_利用者情報 for the later accessors.
    ''' </summary>
    Public Function f_Invoke消込み用Text_項目チェック_2データ部(ByVal iデータレコード1行分 As String) As Boolean
        If Me.m全銀フォーマット_レコード長 <> Len(iデータレコード1行分) Then
            Me._消込み_エラー_コード = "3377"
            Me._消込み_エラー_補助情報 = "データ・レコード長が、" & Me.m全銀フォーマット_レコード長 & " でない：" & Len(iデータレコード1行分) & ""
            Return False
        End If

        If Not Me.isOK_消込み用Text_項目チェック("D_", iデータレコード1行分) Then
            Return False
        End If
        Dim s顧客番号 As String = Me._p消込み用Text_FK_利用者を顧客番号から取得
        If "" <> s顧客番号 Then
            Me.mデータ_Cash_利用者情報 = mCashManager.Get利用者情報(s顧客番号)
        End If

        Return True
    End Function
    '   プロパティ _pIsOK_消込み用Text_f*e*************
    '   を呼び、枠毎の期待値を調べる
    Protected Overridable ReadOnly Property _pIsOK_消込み用Text_F15D_データ区分() As Boolean
        Get
            Me._消込み_チェック値 = Me.mF15D_データ区分
            If Me._pF15D_データ区分 <> Me._消込み_チェック値 Then
                Me._消込み_エラー_コード = "3377"
                Me._消込み_エラー_補助情報 = "データ・データ区分:" & Me._消込み_チェック値
                Return False
            Else
                Return True
            End If
        End Get
    End Property
    Protected Overridable ReadOnly Property _pIsOK_消込み用Text_F16D_引落銀行番号() As Boolean
        Get
            Me._消込み_チェック値 = Me.mF16D_引落銀行番号
            Return True
        End Get
    End Property
    Protected Overridable ReadOnly Property _pIsOK_消込み用Text_F17D_引落銀行名_カナ() As Boolean
        Get
            Me._消込み_チェック値 = Me.mF17D_引落銀行名_カナ
            Return True
        End Get
    End Property
    Protected Overridable ReadOnly Property _pIsOK_消込み用Text_F18D_引落支店番号() As Boolean
        Get
            Me._消込み_チェック値 = Me.mF18D_引落支店番号
            Return True
        End Get
    End Property
    Protected Overridable ReadOnly Property _pIsOK_消込み用Text_F19D_引落支店名_カナ() As Boolean
        Get
            Me._消込み_チェック値 = Me.mF19D_引落支店名_カナ
            Return True
        End Get
    End Property

    ''' <summary>
    ''' These accessors return the raw slot text with its padding, not trimmed or converted, e.g.
    ''' "0000003000" for the amount.
    ''' </summary>
    Public Overridable ReadOnly Property _p消込み用Text_引落金額() As String
        Get
            Return Me.mF24D_引落金額
        End Get
    End Property
    Public Overridable ReadOnly Property _p消込み用Text_銀行コード() As String
        Get
            Return Me.mF16D_引落銀行番号
        End Get
    End Property
    Public Overridable ReadOnly Property _p消込み用Text_銀行名_カナ() As String
        Get
            Return Me.mF17D_引落銀行名_カナ
        End Get
    End Property
    Public Overridable ReadOnly Property _p消込み用Text_支店コード() As String
        Get
            Return Me.mF18D_引落支店番号
        End Get
    End Property
    Public Overridable ReadOnly Property _p消込み用Text_支店名_カナ() As String
        Get
            Return Me.mF19D_引落支店名_カナ
        End Get
    End Property
    Public Overridable ReadOnly Property _p消込み用Text_預金種目() As String
        Get
            Return Me.mF21D_預金種目
        End Get
    End Property
    Public Overridable ReadOnly Property _p消込み用Text_口座番号() As String
        Get
            Return Me.mF22D_口座番号
        End Get
    End Property
    Public Overridable ReadOnly Property _p消込み用Text_振替結果コード() As String
        Get
            Return Me.mF27D_振替結果コード
        End Get
    End Property
    ''' <summary>
    ''' Subclasses must check the customer number and return the key used to look up the user, since
    ''' the number's content is agency-specific.
    ''' </summary>
    Public MustOverride ReadOnly Property _pIsOK_消込み用Text_F26D_顧客番号() As Boolean
    Public MustOverride ReadOnly Property _p消込み用Text_FK_利用者を顧客番号から取得() As String

    ''' <summary>
    ''' Both base edition properties return False; subclasses override them.
    ''' </summary>
    Public Overridable ReadOnly Property _pIs施設版_消込み用Text_顧客番号内のエディション情報から() As Boolean
        Get
            If 0 < InStr(Me.mF26D_顧客番号, c集金代行業者_0基本._Prefixエディション_GH版) OrElse 0 < InStr(Me.mF26D_顧客番号, c集金代行業者_0基本._Prefixエディション_特定施設版) OrElse 0 < InStr(Me.mF26D_顧客番号, c集金代行業者_0基本._Prefixエディション_老健版) OrElse 0 < InStr(Me.mF26D_顧客番号, c集金代行業者_0基本._Prefixエディション_特養版) Then
            End If
            Return False
        End Get
    End Property
    Public Overridable ReadOnly Property _pIs居宅版_消込み用Text_顧客番号内のエディション情報から() As Boolean
        Get
            If 0 < InStr(Me.mF26D_顧客番号, c集金代行業者_0基本._Prefixエディション_居宅版) OrElse 0 < InStr(Me.mF26D_顧客番号, c集金代行業者_0基本._Prefixエディション_小規模多機能版) OrElse 0 < InStr(Me.mF26D_顧客番号, c集金代行業者_0基本._Prefixエディション_高齢者住宅版) Then
            End If
            Return False
        End Get
    End Property
#End Region

#Region "トレーラ部・エンド部"
    Public Overridable ReadOnly Property _pIs利用者基本画面_顧客番号枠_表示() As Boolean
        Get
            Return False
        End Get
    End Property
    ''' <summary>
    ''' Trailer check. After the fields pass, the counts decide the result: if both are zero, a
    ''' message is shown and only Shift lets it pass. Otherwise a zero transferred count or any
    ''' failed records build a notice. If the caller passes a non-Nothing holder, the notice goes
    ''' into it and the function returns False without showing it; otherwise the user is asked
    ''' whether to continue.
    ''' </summary>
    Public Function f_Invoke消込み用Text_項目チェック_8トレーラ部(ByVal iトレーラレコード1行分 As String, Optional ByRef oメッセージを表示せずにメッセージ内容を返却する As String = Nothing) As Boolean
        If Me.m全銀フォーマット_レコード長 <> Len(iトレーラレコード1行分) Then
            Me._消込み_エラー_コード = "3377"
            Me._消込み_エラー_補助情報 = "トレーラ・レコード長が、" & Me.m全銀フォーマット_レコード長 & " でない：" & Len(iトレーラレコード1行分) & ""
            Return False
        End If

        If Not Me.isOK_消込み用Text_項目チェック("T_", iトレーラレコード1行分) Then
            Return False
        End If

        ' Example: slots "000010" and "000002" give 10 and 2; with a failed amount of 3000 the
        ' notice reads "振替不能データが2件あり、合計 3,000円でした。".
        Dim c振済件数 As Integer = Me.toNum(Me.mF32T_振替件数)
        Dim c振不件数 As Integer = Me.toNum(Me.mF34T_振替不能件数)
        Dim c振済金額 As Integer = Me.toNum(Me.mF33T_振替金額)
        Dim c振不金額 As Integer = Me.toNum(Me.mF35T_振替不能金額)

        If 0 = c振済件数 AndAlso 0 = c振不件数 Then
            MsgBox("振替件数と振替不能件数が、共に０件なので、処理できません")
            If My.Computer.Keyboard.ShiftKeyDown Then
                Return True
            Else
                Return False
            End If
        Else
            Dim メッセージ As String = ""
            If 0 = c振済件数 Then
                メッセージ &= vbCr & "振替済件数が ０件でした。"
            End If
            If 0 < c振不件数 Then
                メッセージ &= vbCr & "振替不能データが" & c振不件数 & "件あり、合計 " & Format(c振不金額, "#,##0") & "円でした。"
            End If

            If "" <> メッセージ Then
                If oメッセージを表示せずにメッセージ内容を返却する IsNot Nothing Then
                    oメッセージを表示せずにメッセージ内容を返却する = メッセージ
                    Return False
                End If

                If MsgBoxResult.No = MsgBox(メッセージ & vbCr & vbCr & "続行しますか？", MsgBoxStyle.YesNo) Then
                    Return False
                End If
            End If
        End If

        Return True
    End Function
    Protected Overridable ReadOnly Property _pIsOK_消込み用Text_F29T_データ区分() As Boolean
        Get
            Me._消込み_チェック値 = Me.mF29T_データ区分
            If Me._pF29T_データ区分 <> Me._消込み_チェック値 Then
                Me._消込み_エラー_コード = "3377"
                Me._消込み_エラー_補助情報 = "トレーラ・データ区分:" & Me._消込み_チェック値
                Return False
            Else
                Return True
            End If
        End Get
    End Property
    ''' <summary>
    ''' This name lacks "消込み用Text" but still runs, because matching needs only "_pIsOK_" and
    ''' "F30T_合計件数" in the property name.
    ''' </summary>
    Protected Overridable ReadOnly Property _pIsOK_F30T_合計件数() As Boolean
        Get
            Me._消込み_チェック値 = Me.mF30T_合計件数
            If Me.isNum(_消込み_チェック値) Then

            Else
                Me._消込み_エラー_コード = "3377"
                Me._消込み_エラー_補助情報 = "<数字でない> トレーラ・合計件数:" & Me._消込み_チェック値
                Return False
            End If
            Return True
        End Get
    End Property
    ''' <summary>
    ''' Digit-only check: a space inside the slot fails, although toNum would still read the leading
    ''' number.
    ''' </summary>
    Protected Overridable ReadOnly Property _pIsOK_消込み用Text_F31T_合計金額() As Boolean
        Get
            Me._消込み_チェック値 = Me.mF31T_合計金額
            If Me.isNum(_消込み_チェック値) Then

            Else
                Me._消込み_エラー_コード = "3377"
                Me._消込み_エラー_補助情報 = "<数字でない> トレーラ・合計金額:" & Me._消込み_チェック値
                Return False
            End If
            Return True
        End Get
    End Property
    Protected Overridable ReadOnly Property _pIsOK_消込み用Text_F32T_振替件数() As Boolean
        Get
            Me._消込み_チェック値 = Me.mF32T_振替件数
            If Me.isNum(_消込み_チェック値) Then

            Else
                Me._消込み_エラー_コード = "3377"
                Me._消込み_エラー_補助情報 = "<数字でない> トレーラ・振替件数:" & Me._消込み_チェック値
                Return False
            End If
            Return True
        End Get
    End Property
    Protected Overridable ReadOnly Property _pIsOK_消込み用Text_F33T_振替金額() As Boolean
        Get
            Me._消込み_チェック値 = Me.mF33T_振替金額
            If Me.isNum(_消込み_チェック値) Then

            Else
                Me._消込み_エラー_コード = "3377"
                Me._消込み_エラー_補助情報 = "<数字でない> トレーラ・振替金額:" & Me._消込み_チェック値
                Return False
            End If
            Return True
        End Get
    End Property
    Protected Overridable ReadOnly Property _pIsOK_消込み用Text_F34T_振替不能件数() As Boolean
        Get
            Me._消込み_チェック値 = Me.mF34T_振替不能件数
            If Me.isNum(_消込み_チェック値) Then

            Else
                Me._消込み_エラー_コード = "3377"
                Me._消込み_エラー_補助情報 = "<数字でない> トレーラ・振替不能件数:" & Me._消込み_チェック値
                Return False
            End If
            Return True
        End Get
    End Property
    Protected Overridable ReadOnly Property _pIsOK_消込み用Text_F35T_振替不能金額() As Boolean
        Get
            Me._消込み_チェック値 = Me.mF35T_振替不能金額
            If Me.isNum(_消込み_チェック値) Then

            Else
                Me._消込み_エラー_コード = "3377"
                Me._消込み_エラー_補助情報 = "<数字でない> トレーラ・振替不能金額:" & Me._消込み_チェック値
                Return False
            End If
            Return True
        End Get
    End Property
    ''' <summary>
    ''' Val-based reads of the parsed trailer slots: leading zeros are dropped and reading stops at
    ''' the first non-digit.
    ''' </summary>
    Public Overridable ReadOnly Property _p消込み用Text_合計件数() As Integer
        Get
            Return Me.toNum(mF30T_合計件数)
        End Get
    End Property
    Public Overridable ReadOnly Property _p消込み用Text_合計金額() As Integer
        Get
            Return Me.toNum(mF31T_合計金額)
        End Get
    End Property
    Public Overridable ReadOnly Property _p消込み用Text_振替済件数() As Integer
        Get
            Return Me.toNum(mF32T_振替件数)
        End Get
    End Property
    Public Overridable ReadOnly Property _p消込み用Text_振替済金額() As Integer
        Get
            Return Me.toNum(mF33T_振替金額)
        End Get
    End Property
    Public Overridable ReadOnly Property _p消込み用Text_振替不能件数() As Integer
        Get
            Return Me.toNum(mF34T_振替不能件数)
        End Get
    End Property
    Public Overridable ReadOnly Property _p消込み用Text_振替不能金額() As Integer
        Get
            Return Me.toNum(mF35T_振替不能金額)
        End Get
    End Property
    ''' <summary>
    ''' End-record check; a wrong length records code 3377 without showing it.
    ''' </summary>
    Public Function f_Invoke消込み用Text_項目チェック_9エンド部(ByVal iエンドレコード1行分 As String) As Boolean
        If Me.m全銀フォーマット_レコード長 <> Len(iエンドレコード1行分) Then
            Me._消込み_エラー_コード = "3377"
            Me._消込み_エラー_補助情報 = "エンド・レコード長が、" & Me.m全銀フォーマット_レコード長 & " でない：" & Len(iエンドレコード1行分) & ""
            Return False
        End If

        If Not Me.isOK_消込み用Text_項目チェック("E_", iエンドレコード1行分) Then
            Return False
        End If
        Return True
    End Function
    Protected Overridable ReadOnly Property _pIsOK_消込み用Text_F37E_データ区分() As Boolean
        Get
            Me._消込み_チェック値 = Me.mF37E_データ区分
            If Me._pF37E_データ区分 <> Me._消込み_チェック値 Then
                Me._消込み_エラー_コード = "3377"
                Me._消込み_エラー_補助情報 = "エンド・データ区分:" & Me._消込み_チェック値
                Return False
            Else
                Return True
            End If
        End Get
    End Property
    Public Overridable ReadOnly Property _pIs振替日は固定() As Boolean
        Get
            Return False
        End Get
    End Property
#End Region
#End Region
#End Region

    ''' <summary>
    ''' Name precedence: the subclass default, then the file name in the settings, then "振替請求_" plus
    ''' today's era date. The default extension is added only when the name has no "."; e.g.
    ''' "FURIKAE" becomes "FURIKAE.txt", while "data.csv" is kept.
    ''' </summary>
    Public Function f_Make振替結果出力用Textファイル名() As String
        Dim ret As String = ""

        ret = Me._pデフォルト_口座振替出力用Textのファイル名
        If "" = ret Then
            ret = Me.mデータ_Cash_自社情報.引落しファイル名
        End If
        If "" = ret Then
            ret = "振替請求_" & fc.d日付関係.和暦YMD(fc.d日付関係.当日(), False)
        End If
        If "" <> Me._pIs振替結果出力用Textファイルのデフォルト拡張子 Then
            If 0 = InStr(ret, ".") Then
                ret = ret & "." & Me._pIs振替結果出力用Textファイルのデフォルト拡張子
            End If
        End If

        Return ret
    End Function

    Public MustOverride ReadOnly Property _pデフォルト_口座振替出力用Textのファイル名() As String
    Public MustOverride ReadOnly Property _pデフォルト_消込み用Textのファイル名() As String
    Public Overridable ReadOnly Property _pIs自社情報_振替結果出力用Textファイル入力域を表示する() As Boolean
        Get
            Return True
        End Get
    End Property
    Public Overridable ReadOnly Property _pIs振替結果出力用Textファイルのデフォルト拡張子() As String
        Get
            Return "txt"
        End Get
    End Property
    Public Overridable Function f_Verify振替結果出力用Textファイル名(ByVal iファイル名 As String) As Boolean
        Return True
    End Function

#Region "プロパティ・共通処理要素"

    ''' <summary>
    ''' Val conversion: "000120" gives 120, "12A" gives 12 and "" gives 0.
    ''' </summary>
    Protected Function toNum(ByVal i入力文字列 As String) As Integer
        Return Val(i入力文字列)
    End Function
    ''' <summary>
    ''' Character-by-character range check; an empty string passes because the loop never runs, and
    ''' a space fails.
    ''' </summary>
    Protected Function isNum(ByVal i入力文字列 As String) As Boolean
        Dim iPos As Integer
        For iPos = 1 To Len(i入力文字列)
            If Not ("0" <= Mid(i入力文字列, iPos, 1) AndAlso Mid(i入力文字列, iPos, 1) <= "9") Then
                Return False
            End If
        Next iPos

        Return True
    End Function


    ''' <summary>
    ''' Same cut as f_splitString, returned through a ByRef argument instead of the function result.
    ''' </summary>
    Private Sub s_splitString(ByRef io入力文字列 As String, ByVal i長さ As Integer, ByRef o取得文字列 As String)
        o取得文字列 = ""
        If 0 < i長さ Then
            o取得文字列 = f_Left(io入力文字列, i長さ, " ")
            io入力文字列 = Mid(io入力文字列, i長さ + 1)
        End If
    End Sub
    ''' <summary>
    ''' Returns the first i長さ characters, space-padded if short, and removes them from the ByRef
    ''' input. A length of 0 or less returns "" and leaves the input unchanged; e.g. "12ABC" with 2
    ''' gives "12" and leaves "ABC".
    ''' </summary>
    Private Function f_splitString(ByRef io入力文字列 As String, ByVal i長さ As Integer) As String
        Dim ret As String = ""
        If 0 < i長さ Then
            ret = f_Left(io入力文字列, i長さ, " ")
            io入力文字列 = Mid(io入力文字列, i長さ + 1)
        End If

        Return ret
    End Function

    Protected Function f_repeatString(ByVal i長さ As Integer, Optional ByVal iデフォルト文字 As String = " ") As String
        Return f_makeDefaultString(i長さ, iデフォルト文字)
    End Function

    ''' <summary>
    ''' Builds i長さ copies of the fill character; a length of 0 or less gives "".
    ''' </summary>
    Private Function f_makeDefaultString(ByVal i長さ As Integer, Optional ByVal i省略文字 As String = " ") As String
        Dim ret As String = ""
        Dim iPos As Integer
        For iPos = 0 To i長さ - 1
            ret &= i省略文字
        Next iPos

        Return ret
    End Function
    ''' <summary>
    ''' Left-aligned fit: appends the fill, then cuts, so "ABC" with 5 gives "ABC  " and "ABCDEFG"
    ''' gives "ABCDE". Option Strict Off lets numbers be passed in and converted to text.
    ''' </summary>
    Protected Function f_Left(ByVal i文字列 As String, ByVal i長さ As Integer, Optional ByVal i省略文字 As String = " ") As String
        Dim def As String = f_makeDefaultString(i長さ, i省略文字)
        Return Left(i文字列 & def, i長さ)
    End Function

    ''' <summary>
    ''' Right-aligned fit: prepends the fill, then keeps the rightmost characters. So 327 with 4 and
    ''' "0" gives "0327", and a value longer than the width loses its leading characters.
    ''' </summary>
    Protected Function f_Right(ByVal i文字列 As String, ByVal i長さ As Integer, Optional ByVal i省略文字 As String = " ") As String
        Dim def As String = f_makeDefaultString(i長さ, i省略文字)
        Return Right(def & i文字列, i長さ)
    End Function
    ''' <summary>
    ''' Last i長さ characters, or the whole string when it is shorter, or "" when the length is 0 or
    ''' less; e.g. "ABCDEF" with 3 gives "DEF".
    ''' </summary>
    Protected Function f_MidRight(ByVal i文字列 As String, ByVal i長さ As Integer) As String
        If i長さ <= 0 Then
            Return ""
        End If

        If Len(i文字列) <= i長さ Then
            Return i文字列
        Else
            Return Mid(i文字列, Len(i文字列) - (i長さ - 1))
        End If
    End Function


    ''' <summary>
    ''' Uppercases, then replaces small half-width kana with their full-size forms, the half-width
    ''' long-sound mark with "-" and the middle dot with ".". Such input can then pass
    ''' f_Find全銀フォーマット上での無効な文字.
    ''' </summary>
    Public Shared Function f_Convert一部の有効な文字列(ByVal i文字列 As String) As String
        Dim ret As String = UCase(i文字列)

        ret = Replace(ret, "ｧ", "ｱ")
        ret = Replace(ret, "ｨ", "ｲ")
        ret = Replace(ret, "ｩ", "ｳ")
        ret = Replace(ret, "ｪ", "ｴ")
        ret = Replace(ret, "ｫ", "ｵ")

        ret = Replace(ret, "ｯ", "ﾂ")

        ret = Replace(ret, "ｬ", "ﾔ")
        ret = Replace(ret, "ｭ", "ﾕ")
        ret = Replace(ret, "ｮ", "ﾖ")

        ret = Replace(ret, "ｰ", "-")
        ret = Replace(ret, "･", ".")
        Return ret
    End Function
    ''' <summary>
    ''' Returns the 1-based position of the first character outside the allowed set, or 0 when every
    ''' character is allowed or the string is empty. The set is digits, uppercase A to Z, half-width
    ''' kana and sound marks, parentheses, space, "-", "." and "/". Lowercase fails, which is why
    ''' callers convert first; e.g. "ABc" gives 3.
    ''' </summary>
    Public Shared Function f_Find全銀フォーマット上での無効な文字(ByVal i文字列 As String) As Integer
        Dim cValid As String = "1234567890ABCDEFGHIJKLMNOPQRSTUVWXYZｱｲｳｴｵｶｷｸｹｺｻｼｽｾｿﾀﾁﾂﾃﾄﾅﾆﾇﾈﾉﾊﾋﾌﾍﾎﾏﾐﾑﾒﾓﾔﾕﾖﾗﾘﾙﾚﾛﾜｦﾝﾟﾞ() -./"

        Dim iPos As Integer
        For iPos = 1 To Len(i文字列)
            If 0 = InStr(cValid, Mid(i文字列, iPos, 1)) Then
                Return iPos
            End If
        Next iPos

        Return 0
    End Function


    ''' <summary>
    ''' Starts from the 居宅 prefix and replaces it with the prefix of the first edition flag that is
    ''' set, checked in this order; the GH and 特定施設 prefixes have the same value.
    ''' </summary>
    Protected Function f_getエディション文字列() As String
        Dim ret As String = _Prefixエディション_居宅版
        If m認証.Is認証_生活介護版_GH Then
            ret = _Prefixエディション_GH版
        ElseIf m認証.Is認証_生活介護版_特定施設 Then
            ret = _Prefixエディション_特定施設版
        ElseIf fc.Is老健版 Then
            ret = _Prefixエディション_老健版
        ElseIf fc.Is特養版 Then
            ret = _Prefixエディション_特養版
        ElseIf fc.Is小規模多機能版_認証済み Then
            ret = _Prefixエディション_小規模多機能版
        ElseIf fc.Is高齢者住宅版_認証済み Then
            ret = _Prefixエディション_高齢者住宅版
        End If

        Return ret
    End Function


    ''' <summary>
    ''' Edition prefixes chosen by f_getエディション文字列 and searched for in returned customer numbers.
    ''' They are Shared and not ReadOnly, so a change applies to every instance.
    ''' </summary>
    Public Shared _Prefixエディション_居宅版 As String = "A-"
    '認証「GH版」、それ以外は「特定施設」をセット
    Public Shared _Prefixエディション_GH版 As String = "B-"
    Public Shared _Prefixエディション_特定施設版 As String = "B-"
    Public Shared _Prefixエディション_老健版 As String = "C-"
    Public Shared _Prefixエディション_特養版 As String = "D-"
    Public Shared _Prefixエディション_小規模多機能版 As String = "H-"
    Public Shared _Prefixエディション_高齢者住宅版 As String = "J-"


#End Region

    ''' <summary>
    ''' Default property giving short display text for a result. It first checks the member name:
    ''' any name containing "振替停止" (both stop reasons) becomes "振替停止", followed by two more
    ''' name-fragment checks. Otherwise the Select maps the listed members, and the rest, such as
    ''' 資金不足 or 振替済み, keep their member name.
    ''' </summary>
    Default Public Overridable ReadOnly Property _p振替結果エラー_メッセージ変更(ByVal i振替結果 As en振替結果) As String
        Get
            Dim ret As String = i振替結果.ToString
            If 0 < InStr(ret, "振替停止") Then
                ret = "振替停止"
            ElseIf 0 < InStr(ret, "依頼書") Then
                ret = "依頼書なし"
            ElseIf 0 < InStr(ret, "ゆうちょ") Then
                ret = "ﾕｳﾁｮ ｴﾗｰ"
            Else
                Select Case i振替結果
                    Case en振替結果.振替済み
                    Case en振替結果.口座振替_引落し金額不一致
                        ret = "金額不一致"
                    Case en振替結果.不明
                        ret = "---"
                    Case en振替結果.MBSさま等_エラーコード_E
                        ret = "ｴﾗｰ (E)"
                    Case en振替結果.SMBCさま_エラーコード_N
                        ret = "ｴﾗｰ (N)"
                    Case en振替結果.ニコスさま_エラーコード_A
                        ret = "ｴﾗｰ (A)"
                    Case en振替結果.ニコスさま_エラーコード_B
                        ret = "ｴﾗｰ (B)"
                    Case en振替結果.ニコスさま_エラーコード_C
                        ret = "ｴﾗｰ (C)"
                    Case en振替結果.ニコスさま_エラーコード_D
                        ret = "ｴﾗｰ (D)"
                    Case en振替結果.ニコスさま_エラーコード_F
                        ret = "ｴﾗｰ (F)"
                    Case en振替結果.ニコスさま_エラーコード_G
                        ret = "ｴﾗｰ (G)"
                    Case en振替結果.ニコスさま_エラーコード_H
                        ret = "ｴﾗｰ (H)"
                    Case en振替結果.ニコスさま_エラーコード_I
                        ret = "ｴﾗｰ (I)"
                    Case en振替結果.ニコスさま_エラーコード_J
                        ret = "ｴﾗｰ (J)"
                    Case en振替結果.ニコスさま_エラーコード_Z
                        ret = "ｴﾗｰ (Z)"
                    Case Else
                End Select
            End If

            Return ret
        End Get
    End Property

    ''' <summary>
    ''' Parallel arrays: the code at index i maps to the result at index i, so both must keep the
    ''' same length and order. Matching is exact and case-sensitive: "3" gives 預金者都合による振替停止, while
    ''' "a" or " " gives 不明.
    ''' </summary>
    Public Shared Function f_convert振替結果コード(ByVal i振替結果コード As String) As en振替結果
        Dim cコード As String() = {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "N", "Z"}
        Dim e振替結果 As en振替結果() = {en振替結果.振替済み, en振替結果.資金不足, en振替結果.預金取引なし, en振替結果.預金者都合による振替停止, en振替結果.預金口座振替依頼書なし, en振替結果.データエラー, en振替結果.エラーあり, en振替結果.ゆうちょカナ氏名エラー, en振替結果.委託者都合による振替停止, en振替結果.その他, en振替結果.ニコスさま_エラーコード_A, en振替結果.ニコスさま_エラーコード_B, en振替結果.ニコスさま_エラーコード_C, en振替結果.ニコスさま_エラーコード_D, en振替結果.MBSさま等_エラーコード_E, en振替結果.ニコスさま_エラーコード_F, en振替結果.ニコスさま_エラーコード_G, en振替結果.ニコスさま_エラーコード_H, en振替結果.ニコスさま_エラーコード_I, en振替結果.ニコスさま_エラーコード_J, en振替結果.SMBCさま_エラーコード_N, en振替結果.ニコスさま_エラーコード_Z}

        Dim iPos As Integer
        For iPos = 0 To cコード.Length - 1
            If cコード(iPos) = i振替結果コード Then
                Return e振替結果(iPos)
            End If
        Next iPos

        Return en振替結果.不明
    End Function

    ''' <summary>
    ''' AndAlso stops before any field is read when the settings are Nothing, so the result is False
    ''' in that case, and also when 更新キー is empty.
    ''' </summary>
    Public ReadOnly Property Is自社情報_自動引落し_あり() As Boolean
        Get
            Return Not (Me.mデータ_Cash_自社情報 Is Nothing) AndAlso Not ("" = Me.mデータ_Cash_自社情報.更新キー) AndAlso Me.mデータ_Cash_自社情報.自動引落しを行う
        End Get
    End Property
    Public MustOverride Sub s_インフォメーション_自社情報_集金代行業者選択時()
End Class
