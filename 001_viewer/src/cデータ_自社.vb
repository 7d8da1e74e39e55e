''' <summary>
''' Own company's provider record, with billing, bank and discount data. Arrays are indexed by the
''' two-digit service type code, so codes must stay within 0 to 99. Old fields hold the values as
''' loaded.
''' </summary>
Public Class cデータ_自社
    ''' <summary>
    ''' Set to iKey by LoadData, but LoadData_Ado then overwrites it with the FK_事業所番号 column. After
    ''' a successful LoadData it therefore holds the row's value, not the argument.
    ''' </summary>
    Public key As String
    Public jigyosyoNo As String
    ''' <summary>
    ''' LoadData_Ado sets this to jigyosyoNo. LoadData_JigyosyoNo sets it from the provider row's
    ''' JKey and leaves jigyosyoNo alone, so after that call the two fields can differ.
    ''' </summary>
    Public OldJigyosyoNo As String
    Public TiikiKubun As String
    Public JigyoKubun As String
    Public SeikatuHogoAri As String
    Public furigana As String
    Public meisyo As String
    Public ryakusyo As String
    Public SeisikiMeisyo As String
    ''' <summary>
    ''' Both loaders fill only the 17 discount slots they name: 11, 12, 15, 21, 24, 32, 33, 35, 37,
    ''' 61, 62, 65 and 71 to 75. Every other slot keeps its Long default of 0.
    ''' </summary>
    Private KobetuWaribiki(99) As Long
    Public yubinNo As String
    Public ken As String
    Public siku As String
    Public JusyoSonota As String
    Public JusyoSonota2 As String
    Public TEL As String
    Public FAX As String
    Public HomePage As String
    Public Email As String
    Public Daihyosya As String
    ''' <summary>
    ''' Like every private Old field here, it is assigned only in LoadData_Ado, right after its
    ''' public twin, so it records the value as loaded.
    ''' </summary>
    Private OldDaihyosya As String
    Private KobetuMeisyo(99) As String
    ''' <summary>
    ''' LoadData_Ado fills this only for the codes in its serviceCodes list. It blanks any entry the
    ''' license array marks false.
    ''' </summary>
    Private JikoJigyosyoNo(99) As String
    Private OldJikoJigyosyoNo(99) As String
    ''' <summary>
    ''' Filled only by the second loop in LoadData_Ado. Slots for codes that neither condition there
    ''' selects stay Nothing.
    ''' </summary>
    Private JikoJigyosyoMei(99) As String
    Public SeikyusyoBiko As String
    Private OldSeikyusyoBiko As String
    Public RyosyusyoBiko As String
    Private OldRyosyusyoBiko As String
    Public ServiceTeikyohyoJigyosyoMeisyo As String
    Private OldServiceTeikyohyoJigyosyoMeisyo As String

    ''' <summary>
    ''' Each billing and bank field in this block has an Old twin. LoadData_Ado sets the twin
    ''' immediately after reading the field, so a later edit to the public field can be compared
    ''' against it.
    ''' </summary>
    Public 委託者コード As String
    Private Old委託者コード As String
    Public 委託者名上 As String
    Private Old委託者名上 As String
    Public 委託者名下 As String
    Private Old委託者名下 As String
    Public 取引銀行番号 As String
    Private Old取引銀行番号 As String
    Public 取引銀行名 As String
    Private Old取引銀行名 As String
    Public 取引支店番号 As String
    Private Old取引支店番号 As String
    Public 取引支店名 As String
    Private Old取引支店名 As String
    Public 預金科目 As String
    Private Old預金科目 As String
    Public 口座番号 As String
    Private Old口座番号 As String
    ''' <summary>
    ''' Read through Null2Int rather than GetString, so it is numeric in both this field and Old振替日.
    ''' </summary>
    Public 振替日 As Integer
    Private Old振替日 As Integer
    Private str振替日 As String
    Public 請求時_名称 As String
    Private Old請求時_名称 As String
    Public 請求時_住所_郵便番号 As String
    Private Old請求時_住所_郵便番号 As String
    Public 請求時_住所_都道府県 As String
    Private Old請求時_住所_都道府県 As String
    Public 請求時_住所_市区町村 As String
    Private Old請求時_住所_市区町村 As String
    Public 請求時_住所_その他 As String
    Private Old請求時_住所_その他 As String
    Public 請求時_住所_その他2 As String
    Private Old請求時_住所_その他2 As String
    Public 請求時_TEL As String
    Private Old請求時_TEL As String

    Private mKosinVal As String


    ''' <summary>
    ''' The arrays are allocated with 100 slots when the object is built. Strings stay Nothing and
    ''' numbers stay 0 until a load method runs.
    ''' </summary>
    Public Sub New()

    End Sub

    Public Sub Initialize()

    End Sub

    ''' <summary>
    ''' Joins the own-company row to its provider row on office number and skips provider rows whose
    ''' deletion column is set. Only the first returned row is read. With no row, fields keep their
    ''' previous values.
    ''' </summary>
    Public Sub LoadData(Optional ByVal iKey As String = "")
        ' The same shared recordset object is queried here and then handed to LoadData_Ado. That
        ' method reads whatever row this GetRs left current, so GetRs must run first.
        With fc.AdoObj_FCV2_Seq

            Dim sql As String
            ' Both J.* and M.* are selected. LoadData_Ado needs own-company columns, such as bank
            ' and billing fields, as well as provider columns, such as address and discounts.
            sql = "select J.*"
            ' 正式名称 is aliased so that LoadData_Ado can read it by a name no other column in the
            ' join can share.
            sql = sql & ", M.*, M.[正式名称] as JigyosyoSeisikiMeisyo"
            ' Both tables carry 事業所番号, so JKey names the own-company side without ambiguity.
            sql = sql & ", J.[事業所番号] as JKey from [M_登録情報_自社] J Inner Join [M_登録情報_サービス事業者] M On J.[事業所番号] = M.[事業所番号] And M.[レコード削除情報] Is Null "

            ' The fragment from mAdo.AdoMakeSqlWhere is appended right after the join condition,
            ' whose text ends in a space. Any keyword the filter needs must come from that
            ' fragment.
            sql = sql & mAdo.AdoMakeSqlWhere("M", True)

            .GetRs(sql)
            ' No MoveNext is called, so when several rows match, only the first is used.
            If .EOF = False Then
                Me.key = iKey
                LoadData_Ado(fc.AdoObj_FCV2_Seq)
            End If
        End With


    End Sub
    ''' <summary>
    ''' Looks the provider up by PK_サービス事業者, not by office number. Only provider fields and
    ''' discounts are refreshed. jigyosyoNo, bank, billing-address and per-service fields keep their
    ''' current values.
    ''' </summary>
    Public Sub LoadData_JigyosyoNo(ByVal iJigyosyoNo As String)
        With fc.AdoObj_FCV2_Seq
            Dim sql As String
            Dim i As Integer
            ' The fragment from AdoMakeSqlWhere sits between the table name and the PK comparison,
            ' so it must leave the statement ready for a condition. Replace doubles each single
            ' quote, so an input like A'B becomes A''B inside the literal.
            sql = String.Format("select *, [事業所番号] as JKey From [{0}] {1} [PK_サービス事業者] = '{2}'", _
                                              "M_登録情報_サービス事業者", mAdo.AdoMakeSqlWhere("", False), Replace(iJigyosyoNo, "'", "''"))
            i = 0
            .GetRs(sql)
            If .EOF = False Then
                ' Only the Old office number comes from JKey here. jigyosyoNo itself is left
                ' unchanged.
                Me.OldJigyosyoNo = .GetString("JKey")
                Me.furigana = .GetString("名称_ﾌﾘｶﾞﾅ")
                Me.meisyo = .GetString("名称")
                ' This is a single-table query, so 正式名称 is read directly rather than through the
                ' alias LoadData uses.
                Me.SeisikiMeisyo = .GetString("正式名称")
                Me.TiikiKubun = .GetString("地域区分")
                Me.JigyoKubun = .GetString("事業区分")
                Me.SeikatuHogoAri = .GetString("詳細_生活保護法指定")
                Me.ryakusyo = .GetString("略称_表示_ｽｹｼﾞｭｰﾙ")
                Me.yubinNo = .GetString("住所_郵便番号")
                Me.ken = .GetString("住所_都道府県")
                Me.siku = .GetString("住所_市区町村")
                Me.JusyoSonota = .GetString("住所_その他")
                Me.JusyoSonota2 = .GetString("住所_その他2")
                Me.TEL = .GetString("TEL")
                Me.FAX = .GetString("FAX")
                Me.HomePage = .GetString("HomePage")
                Me.Email = .GetString("eメール")

                ' The slot index equals the code in the column name; for example 種類24 goes to
                ' KobetuWaribiki(24).
                Me.KobetuWaribiki(11) = mAdo.Null2Long(.GetLong("種類11_割引_訪問介護"))
                ' The same 17 codes are loaded in LoadData_Ado, so a discount change must be made
                ' in both places.
                Me.KobetuWaribiki(12) = mAdo.Null2Long(.GetLong("種類12_割引_訪問入浴"))
                Me.KobetuWaribiki(15) = mAdo.Null2Long(.GetLong("種類15_割引_通所介護"))
                Me.KobetuWaribiki(21) = mAdo.Null2Long(.GetLong("種類21_割引_短期生活"))


                Me.KobetuWaribiki(61) = mAdo.Null2Long(.GetLong("種類61_割引_介護予防訪問介護"))
                Me.KobetuWaribiki(62) = mAdo.Null2Long(.GetLong("種類62_割引_介護予防訪問入浴"))
                Me.KobetuWaribiki(65) = mAdo.Null2Long(.GetLong("種類65_割引_介護予防通所介護"))
                Me.KobetuWaribiki(24) = mAdo.Null2Long(.GetLong("種類24_割引_介護予防短期生活"))

                Me.KobetuWaribiki(71) = mAdo.Null2Long(.GetLong("種類71_割引_夜間対応型訪問介護"))
                Me.KobetuWaribiki(72) = mAdo.Null2Long(.GetLong("種類72_割引_地域密着通所介護"))
                Me.KobetuWaribiki(73) = mAdo.Null2Long(.GetLong("種類73_割引_小規模多機能"))
                Me.KobetuWaribiki(74) = mAdo.Null2Long(.GetLong("種類74_割引_介護予防地域密着通所介護"))
                Me.KobetuWaribiki(75) = mAdo.Null2Long(.GetLong("種類75_割引_介護予防小規模多機能"))

                Me.KobetuWaribiki(32) = mAdo.Null2Long(.GetLong("種類32_割引_痴呆共同"))
                Me.KobetuWaribiki(33) = mAdo.Null2Long(.GetLong("種類33_割引_特定施設"))

                Me.KobetuWaribiki(37) = mAdo.Null2Long(.GetLong("種類37_割引_介護予防痴呆共同"))
                Me.KobetuWaribiki(35) = mAdo.Null2Long(.GetLong("種類35_割引_介護予防特定施設"))
            End If
        End With
    End Sub

    ''' <summary>
    ''' This method reads the current row of adoObj and moves nothing. The row must carry every
    ''' column named below, including JKey, JigyosyoSeisikiMeisyo and FK_事業所番号, which the join in
    ''' LoadData supplies. It overwrites every field it touches, including key.
    ''' </summary>
    Public Sub LoadData_Ado(ByVal adoObj As _請求viewer.cAdo_FcV2)
        With adoObj
            Me.key = .GetString("FK_事業所番号")
            ' JKey is the alias for J.[事業所番号]. Reading it avoids the duplicate 事業所番号 column in the
            ' join.
            Me.jigyosyoNo = .GetString("JKey")
            Me.OldJigyosyoNo = Me.jigyosyoNo
            Me.furigana = .GetString("名称_ﾌﾘｶﾞﾅ")
            Me.meisyo = .GetString("名称")
            Me.SeisikiMeisyo = .GetString("JigyosyoSeisikiMeisyo")
            Me.TiikiKubun = .GetString("地域区分")

            Me.委託者コード = .GetString("委託者コード")
            Me.Old委託者コード = Me.委託者コード
            Me.委託者名上 = .GetString("委託者名上")
            Me.Old委託者名上 = Me.委託者名上
            Me.委託者名下 = .GetString("委託者名下")
            Me.Old委託者名下 = Me.委託者名下
            Me.取引銀行番号 = .GetString("取引銀行番号")
            Me.Old取引銀行番号 = Me.取引銀行番号
            Me.取引銀行名 = .GetString("取引銀行名")
            Me.Old取引銀行名 = Me.取引銀行名
            Me.取引支店番号 = .GetString("取引支店番号")
            Me.Old取引支店番号 = Me.取引支店番号
            Me.取引支店名 = .GetString("取引支店名")
            Me.Old取引支店名 = Me.取引支店名
            Me.預金科目 = .GetString("預金科目")
            Me.Old預金科目 = Me.預金科目
            Me.口座番号 = .GetString("口座番号")
            Me.Old口座番号 = Me.口座番号
            ' Old振替日 is copied from the converted integer, so both hold the same value even when
            ' the column was null.
            Me.振替日 = Null2Int(.GetInt("振替日"))
            Me.Old振替日 = Me.振替日

            ' The slot numbers follow the code in each column name, exactly as in
            ' LoadData_JigyosyoNo.
            Me.KobetuWaribiki(11) = mAdo.Null2Long(.GetLong("種類11_割引_訪問介護"))
            Me.KobetuWaribiki(12) = mAdo.Null2Long(.GetLong("種類12_割引_訪問入浴"))
            Me.KobetuWaribiki(15) = mAdo.Null2Long(.GetLong("種類15_割引_通所介護"))
            Me.KobetuWaribiki(21) = mAdo.Null2Long(.GetLong("種類21_割引_短期生活"))


            Me.KobetuWaribiki(61) = mAdo.Null2Long(.GetLong("種類61_割引_介護予防訪問介護"))
            Me.KobetuWaribiki(62) = mAdo.Null2Long(.GetLong("種類62_割引_介護予防訪問入浴"))
            Me.KobetuWaribiki(65) = mAdo.Null2Long(.GetLong("種類65_割引_介護予防通所介護"))
            Me.KobetuWaribiki(24) = mAdo.Null2Long(.GetLong("種類24_割引_介護予防短期生活"))

            Me.KobetuWaribiki(71) = mAdo.Null2Long(.GetLong("種類71_割引_夜間対応型訪問介護"))
            Me.KobetuWaribiki(72) = mAdo.Null2Long(.GetLong("種類72_割引_地域密着通所介護"))
            Me.KobetuWaribiki(73) = mAdo.Null2Long(.GetLong("種類73_割引_小規模多機能"))
            Me.KobetuWaribiki(74) = mAdo.Null2Long(.GetLong("種類74_割引_介護予防地域密着通所介護"))
            Me.KobetuWaribiki(75) = mAdo.Null2Long(.GetLong("種類75_割引_介護予防小規模多機能"))

            Me.KobetuWaribiki(32) = mAdo.Null2Long(.GetLong("種類32_割引_痴呆共同"))
            Me.KobetuWaribiki(33) = mAdo.Null2Long(.GetLong("種類33_割引_特定施設"))

            Me.KobetuWaribiki(37) = mAdo.Null2Long(.GetLong("種類37_割引_介護予防痴呆共同"))
            Me.KobetuWaribiki(35) = mAdo.Null2Long(.GetLong("種類35_割引_介護予防特定施設"))
            Me.JigyoKubun = .GetString("事業区分")
            Me.SeikatuHogoAri = .GetString("詳細_生活保護法指定")
            Me.ryakusyo = .GetString("略称_表示_ｽｹｼﾞｭｰﾙ")
            Me.yubinNo = .GetString("住所_郵便番号")
            Me.ken = .GetString("住所_都道府県")
            Me.siku = .GetString("住所_市区町村")
            Me.JusyoSonota = .GetString("住所_その他")
            Me.JusyoSonota2 = .GetString("住所_その他2")
            Me.TEL = .GetString("TEL")
            Me.FAX = .GetString("FAX")
            Me.HomePage = .GetString("HomePage")
            Me.Email = .GetString("eメール")
            Me.Daihyosya = .GetString("代表者氏名")
            Me.OldDaihyosya = Me.Daihyosya
            Me.SeikyusyoBiko = .GetString("請求_請求書備考")
            Me.OldSeikyusyoBiko = Me.SeikyusyoBiko
            Me.RyosyusyoBiko = .GetString("請求_領収書備考")
            Me.OldRyosyusyoBiko = Me.RyosyusyoBiko

            Me.請求時_名称 = .GetString("請求時_名称")
            Me.Old請求時_名称 = Me.請求時_名称
            ' The Old copy is taken after mComSub.GetYubinNo has transformed the raw column. Both
            ' fields therefore hold the same form of the postal code.
            Me.請求時_住所_郵便番号 = mComSub.GetYubinNo(.GetString("請求時_住所_郵便番号"))
            Me.Old請求時_住所_郵便番号 = Me.請求時_住所_郵便番号
            Me.請求時_住所_都道府県 = .GetString("請求時_住所_都道府県")
            Me.Old請求時_住所_都道府県 = Me.請求時_住所_都道府県
            Me.請求時_住所_市区町村 = .GetString("請求時_住所_市区町村")
            Me.Old請求時_住所_市区町村 = Me.請求時_住所_市区町村
            Me.請求時_住所_その他 = .GetString("請求時_住所_その他")
            Me.Old請求時_住所_その他 = Me.請求時_住所_その他
            Me.請求時_住所_その他2 = .GetString("請求時_住所_その他2")
            Me.Old請求時_住所_その他2 = Me.請求時_住所_その他2
            Me.請求時_TEL = .GetString("請求時_TEL")
            Me.Old請求時_TEL = Me.請求時_TEL

            Dim i As Integer
            Dim ninsyo() As Boolean
            ' The array returned by GetNinsyoService replaces this one-slot array. It must reach
            ' index 75, the largest code in the list below, or ninsyo(sc) throws.
            ReDim ninsyo(0)
            ' ninsyo is indexed by service code, like JikoJigyosyoNo.
            ninsyo = mLicense.GetNinsyoService(False)

            Dim serviceCodes() As String
            ReDim serviceCodes(0)
            ' The leading comma leaves index 0 empty, so the loop starts at 1. Val then CInt turns
            ' "15" into 15, which becomes the array index.
            serviceCodes = Split(",11,12,13,14,15,16,17,21,31,43,61,62,63,64,65,66,67,24,46,72,74,32,37,33,35,31,34,71,73,75", ",", , CompareMethod.Binary)
            ' The list holds 30 codes, so UBound is 30. Code 31 appears twice, and its second pass
            ' rereads the same column and rewrites both slots with the same value.
            For i = 1 To UBound(serviceCodes)
                Dim sc As Integer
                sc = CInt(Val(serviceCodes(i)))
                ' The column name is built from the code; for example sc = 15 reads 自己_事業所番号_15.
                Me.JikoJigyosyoNo(sc) = .GetString("自己_事業所番号_" & sc)
                ' An office number for a service that ninsyo reports false is blanked. The Old
                ' copy is taken afterwards, so both hold the blank.
                If ninsyo(sc) = False Then Me.JikoJigyosyoNo(sc) = ""
                ' Because the blanking happens first, Old never holds an office number for an
                ' unlicensed service.
                Me.OldJikoJigyosyoNo(sc) = Me.JikoJigyosyoNo(sc)
            Next

            ' Codes outside both conditions leave JikoJigyosyoMei at Nothing. 32 and 33 satisfy
            ' both conditions, and both branches read the same 種類NN_名称 column.
            For ii As Integer = 11 To 99
                ' These codes use the plain column pattern; for example ii = 13 reads 種類13_名称.
                If (11 <= ii And ii <= 17) Or 21 = ii Or 43 = ii Or ii = 32 Or ii = 33 Then
                    Me.JikoJigyosyoMei(ii) = .GetString("種類" & ii & "_名称")
                End If

                ' Most codes in this group use columns that include a service title, so their
                ' names cannot be built from the number alone. Each needs its own Case.
                If (61 <= ii And ii <= 67) Or 24 = ii Or 31 = ii Or 34 = ii Or (71 <= ii And ii <= 75) Or ii = 32 Or ii = 33 Or ii = 37 Or ii = 35 Then
                    'コードがバラバラに入っているのをまず教示
                    Select Case ii
                        ' Codes 61 to 67 each need their own column name, so each has its own
                        ' Case.
                        Case 61
                            Me.JikoJigyosyoMei(ii) = .GetString("種類61_介護予防訪問介護_名称")
                        Case 62
                            Me.JikoJigyosyoMei(ii) = .GetString("種類62_介護予防訪問入浴_名称")
                        Case 63
                            Me.JikoJigyosyoMei(ii) = .GetString("種類63_介護予防訪問看護_名称")
                        Case 64
                            Me.JikoJigyosyoMei(ii) = .GetString("種類64_介護予防訪問リハ_名称")
                        Case 65
                            Me.JikoJigyosyoMei(ii) = .GetString("種類65_介護予防通所介護_名称")
                        Case 66
                            Me.JikoJigyosyoMei(ii) = .GetString("種類66_介護予防通所リハ_名称")
                        Case 67
                            Me.JikoJigyosyoMei(ii) = .GetString("種類67_介護予防用具貸与_名称")
                        ' Only these codes in this group follow the plain 種類NN_名称 pattern.
                        Case 24, 31, 32, 33, 34
                            ' Codes 32 and 33 were already set by the first condition. Repeating
                            ' them here rewrites the same value.
                            Me.JikoJigyosyoMei(ii) = .GetString("種類" & ii & "_名称")
                        ' Codes 71 to 75 each map to a distinct column name, so none can share a
                        ' Case.
                        Case 71
                            Me.JikoJigyosyoMei(ii) = .GetString("種類71_夜間対応型訪問介護_名称")
                        Case 72
                            Me.JikoJigyosyoMei(ii) = .GetString("種類72_地域密着通所介護_名称")
                        Case 73
                            Me.JikoJigyosyoMei(ii) = .GetString("種類73_小規模多機能_名称")
                        Case 74
                            Me.JikoJigyosyoMei(ii) = .GetString("種類74_介護予防地域密着通所介護_名称")
                        Case 75
                            Me.JikoJigyosyoMei(ii) = .GetString("種類75_介護予防小規模多機能_名称")

                        Case 37
                            Me.JikoJigyosyoMei(ii) = .GetString("種類37_介護予防痴呆共同_名称")
                        Case 35
                            Me.JikoJigyosyoMei(ii) = .GetString("種類35_介護予防特定施設_名称")
                    End Select
                End If
            Next
            ' This is read outside both loops because it belongs to the row as a whole, not to any
            ' service code. Its Old copy follows immediately.
            Me.ServiceTeikyohyoJigyosyoMeisyo = .GetString("サービス提供票用名称")
            Me.OldServiceTeikyohyoJigyosyoMeisyo = Me.ServiceTeikyohyoJigyosyoMeisyo
        End With
    End Sub
End Class
