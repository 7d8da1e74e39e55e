''' <summary>
''' 事業所情報をラップしたクラス
''' </summary>

Public Class cデータ_登録_自社情報
    Inherits cデータ_基本

    Public 請求_請求書備考 As String
    Public 請求_領収書備考 As String

    Public 自己_PK_事業所_43 As String
    Public 自己_PK_事業所_46 As String
    Public 自己_PK_事業所_11 As String
    Public 自己_PK_事業所_12 As String
    Public 自己_PK_事業所_13 As String
    Public 自己_PK_事業所_14 As String
    Public 自己_PK_事業所_15 As String
    Public 自己_PK_事業所_16 As String
    Public 自己_PK_事業所_17 As String
    Public 自己_PK_事業所_31 As String
    Public 自己_PK_事業所_71 As String
    Public 自己_PK_事業所_72 As String
    Public 自己_PK_事業所_61 As String
    Public 自己_PK_事業所_62 As String
    Public 自己_PK_事業所_63 As String
    Public 自己_PK_事業所_64 As String
    Public 自己_PK_事業所_65 As String
    Public 自己_PK_事業所_66 As String
    Public 自己_PK_事業所_67 As String
    Public 自己_PK_事業所_34 As String
    Public 自己_PK_事業所_73 As String
    Public 自己_PK_事業所_74 As String
    Public 自己_PK_事業所_75 As String
    Public 自己_PK_事業所_76 As String
    Public 自己_PK_事業所_77 As String
    Public 自己_PK_事業所_99 As String

    Public 自己_事業所番号_43 As String
    Public 自己_事業所番号_46 As String
    Public 自己_事業所番号_11 As String
    Public 自己_事業所番号_12 As String
    Public 自己_事業所番号_13 As String
    Public 自己_事業所番号_14 As String
    Public 自己_事業所番号_15 As String
    Public 自己_事業所番号_16 As String
    Public 自己_事業所番号_17 As String
    Public 自己_事業所番号_31 As String
    Public 自己_事業所番号_71 As String
    Public 自己_事業所番号_72 As String
    Public 自己_事業所番号_61 As String
    Public 自己_事業所番号_62 As String
    Public 自己_事業所番号_63 As String
    Public 自己_事業所番号_64 As String
    Public 自己_事業所番号_65 As String
    Public 自己_事業所番号_66 As String
    Public 自己_事業所番号_67 As String
    Public 自己_事業所番号_34 As String
    Public 自己_事業所番号_73 As String
    Public 自己_事業所番号_74 As String
    Public 自己_事業所番号_75 As String
    Public 自己_事業所番号_76 As String
    Public 自己_事業所番号_77 As String
    Public 自己_事業所番号_99 As String

    Public 自己_事業所番号_21 As String
    Public 自己_事業所番号_24 As String
    Public 自己_事業所番号_22 As String
    Public 自己_事業所番号_25 As String
    Public 自己_PK_事業所_21 As String
    Public 自己_PK_事業所_24 As String
    Public 自己_PK_事業所_22 As String
    Public 自己_PK_事業所_25 As String


    Public サービス提供票用名称 As String

    Public 施設_名称 As String
    Public 施設_TEL As String
    Public 施設_FAX As String
    Public 施設住所_郵便番号 As String
    Public 施設住所_都道府県 As String
    Public 施設住所_市区町村 As String
    Public 施設住所_その他 As String
    Public 施設住所_その他2 As String

    '自動引落しを行う(true=行う,false=行わない) 
    Public 自動引落しを行う As Boolean

    '委託者コード,委託者名(上段),委託者名(下段) 
    Public 委託者コード As String
    Public 委託者名上 As String
    Public 委託者名下 As String

    '取引銀行番号,取引銀行名,取引支店番号,取引支店名,預金科目,口座番号 
    Public 取引銀行番号 As String
    Public 取引銀行名 As String
    Public 取引支店番号 As String
    Public 取引支店名 As String
    Public 預金科目 As String
    Public 口座番号 As String

    '振替日 
    Public 振替日 As Integer
    Public 振替月_区分 As String

    '出力ファイル名 
    Public 引落しファイル名 As String

    ''集金代行会社 ,   ""        -> 自社へ集金
    ''            ,   任意文字列 -> 集金代行
    Public 集金代行会社 As String

    Public 集金代行会社_汎用_コード区分 As String
    Public 集金代行会社_汎用_新規コード As String
    Public 集金代行会社_汎用_顧客番号上14桁 As String

    Private 医療_請求印刷時_ステーション名称 As String
    Private 医療_請求印刷時_ステーション所在地 As String
    Private 医療_請求印刷時_ステーション所在地2 As String
    Private 医療_請求印刷時_法人名 As String
    Private 医療_請求印刷時_事業者氏名 As String
    Private 医療_請求印刷時_TEL As String

    Private 医療_請求印刷時_ステーション都道府県 As String
    Private 医療_請求印刷時_ステーション市区町村 As String
    Private 医療_請求印刷時_ステーション郵便番号 As String

    Private 利用者請求_口座引き落とし日文言_前 As String
    Private 利用者請求_口座引き落とし日文言_後 As String
    Private 利用者請求_口座引き落とし日印字有無 As String

#Region "変数定義"

    ''' <summary>
    ''' Office number captured at authentication, set by both constructors from PropDB. It is what
    ''' FK_事業所番号 searches for among the per-kind number slots, so it must be set before set事業所番号
    ''' runs.
    ''' </summary>
    Private m認証時_事業所番号 As String '事業所番号 = 施設系程は必ず[施設(事業所)マスター]に存在する。

    ''' <summary>
    ''' Three parallel arrays indexed directly by service kind (11, 43, 99 and so on), filled by
    ''' set事業所番号 and Set自社_事業所情報. Slot i of each array describes the same office. Index 1 is never
    ''' stored; the indexed properties map it to 11.
    ''' </summary>
    Private m自己_事業所番号リスト() As String
    Private m自己_PK_事業者リスト() As String
    Private m自己_事業所名称リスト() As String

    ''' <summary>
    ''' Values copied from the cached office record that FK_事業所番号 resolves to, at the end of
    ''' set事業所番号.
    ''' </summary>
    Private m正式名称 As String
    Private m事業所名称 As String
    Private m事業所番号 As String
    Private m名称 As String
    Private m郵便番号 As String
    Private m電話番号 As String
    Private mFAX番号 As String
    Private m住所 As String

    ''' <summary>
    ''' Billing-print name, address and telephone. LoadData_Ado reads them from the 請求時_ columns,
    ''' and Set請求書用_名称や住所など writes them back to those columns.
    ''' </summary>
    Private m請求_名称 As String
    Private m請求_郵便番号 As String
    Private m請求_都道府県 As String
    Private m請求_市区町村 As String
    Private m請求_住所1 As String
    Private m請求_住所2 As String
    Private m請求_TEL As String

#End Region

    ''' <summary>
    ''' Returns the runtime type of the instance, so a subclass reports its own type rather than
    ''' this one.
    ''' </summary>
    Public Overrides Function GetDataClassType() As System.Type
        Return Me.GetType
    End Function

    ''' <summary>
    ''' Read-only view of the authenticated office number. It changes only through Set認証時_事業所番号.
    ''' </summary>
    Public ReadOnly Property 事業所番号() As String
        Get
            Return Me.m認証時_事業所番号
        End Get
    End Property
    ''' <summary>
    ''' Replaces the number FK_事業所番号 matches against. Call it before set事業所番号 (through LoadData_Ado
    ''' or SaveData_Ado) so the office details are resolved for the new number.
    ''' </summary>
    Public Sub Set認証時_事業所番号(ByVal i認証時_事業所番号 As String)
        Me.m認証時_事業所番号 = i認証時_事業所番号
    End Sub

    ''' <summary>
    ''' Finds the service kind whose stored office number equals the authenticated number, then
    ''' returns the provider key of the cached office at that kind's PK. The result depends on the
    ''' arrays already being filled by set事業所番号 or Set自社_事業所情報.
    ''' </summary>
    Public ReadOnly Property FK_事業所番号() As String
        Get
            Dim 番号 As String = Me.事業所番号
            Dim i As Integer
            ' Scans kinds 11 through 98 in ascending order, so the first matching kind wins. For
            ' example, if both 43 and 46 hold the authenticated number, kind 43 decides the
            ' result.
            For i = 11 To 98
                If 番号 = Me.m自己_事業所番号リスト(i) Then
                    ' Resolves the cached office by the PK in the same slot and returns its
                    ' provider key, not its office number.
                    Dim oj As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(Me.m自己_PK_事業者リスト(i))
                    Return oj.PK_サービス事業者
                End If
            Next i
            ' No slot matched the authenticated number, so the key is empty. set事業所番号 then looks
            ' up the cache with an empty key.
            Return ""
        End Get
    End Property

    ''' <summary>First and last service-kind slot of 自己_事業所番号リスト.</summary>
    Public Enum Column
        ''' <summary>
        ''' Bounds of the kind range that FK_事業所番号 scans.
        ''' </summary>
        Column11_調査 = 11
        Column98 = 98
    End Enum

    ''' <summary>
    ''' Default indexed property, so obj(43) returns the office number stored for kind 43. A kind of
    ''' 1 is read as 11, and any kind outside 0 to 99 throws because the arrays hold 100 entries.
    ''' </summary>
    Default Public ReadOnly Property 自己_事業所番号リスト(ByVal syurui As Integer) As String
        Get
            If syurui = 1 Then syurui = 11
            Return Me.m自己_事業所番号リスト(syurui)
        End Get
    End Property

    ''' <summary>
    ''' Same indexing rule as the default property: 1 reads slot 11.
    ''' </summary>
    Public ReadOnly Property 自己_PK_事業者リスト(ByVal syurui As Integer) As String
        Get
            If syurui = 1 Then syurui = 11
            Return Me.m自己_PK_事業者リスト(syurui)
        End Get
    End Property

    ''' <summary>
    ''' Returns the per-kind office name that GetKobetuMeisyo gave for that kind. Kind 1 reads slot
    ''' 11.
    ''' </summary>
    Public ReadOnly Property 自己_事業所名称リスト(ByVal syurui As Integer) As String
        Get
            If syurui = 1 Then syurui = 11
            Return Me.m自己_事業所名称リスト(syurui)
        End Get
    End Property

    ''' <summary>
    ''' サービス提供事業所名称
    ''' </summary>
    Public ReadOnly Property 事業所名称() As String
        Get
            Return Me.m事業所名称
        End Get
    End Property

    ''' <summary>
    ''' サービス提供上の事業所のTEL
    ''' </summary>
    Public ReadOnly Property 電話番号() As String
        Get
            Return Me.m電話番号
        End Get
    End Property

    ''' <summary>
    ''' サービス提供上の事業所のFAX
    ''' </summary>
    Public ReadOnly Property FAX番号() As String
        Get
            Return Me.mFAX番号
        End Get
    End Property

    ''' <summary>
    ''' Hands back the billing-print fields loaded by LoadData_Ado or last saved by the setter. The
    ''' office number comes from the resolved office record, not from a billing column.
    ''' </summary>
    Public Sub Get請求書用_名称や住所など( _
    ByRef o事業所番号 As String, _
    ByRef o請求書_事業所名称 As String, _
    ByRef o郵便番号 As String, _
    ByRef o都道府県 As String, _
    ByRef o市区町村 As String, _
    ByRef o住所1 As String, _
    ByRef o住所2 As String, _
    ByRef o電話番号 As String)

        o事業所番号 = Me.m事業所番号
        o請求書_事業所名称 = Me.m請求_名称
        o郵便番号 = Me.m請求_郵便番号
        o都道府県 = Me.m請求_都道府県
        o市区町村 = Me.m請求_市区町村
        o住所1 = Me.m請求_住所1
        o住所2 = Me.m請求_住所2
        o電話番号 = Me.m請求_TEL


    End Sub
    ''' <summary>
    ''' Saves the billing-print fields to the first row of M_登録情報_自社. Both the members and the row
    ''' change only when that row exists. On an empty table, nothing is updated, not even the
    ''' in-memory values.
    ''' </summary>
    Public Sub Set請求書用_名称や住所など( _
    ByVal i事業所名称 As String, _
    ByVal i郵便番号 As String, _
    ByVal i都道府県 As String, _
    ByVal i市区町村 As String, _
    ByVal i住所1 As String, _
    ByVal i住所2 As String, _
    ByVal iTel As String, _
    ByVal i請求書備考 As String, _
    ByVal i領収書備考 As String _
    )

        ' Uses the shared update connection from fc rather than an adoObj argument. The empty
        ' criteria opens the table's first row.
        With fc.AdoObj_Upd
            .GetRs_Update("M_登録情報_自社", "")

            If .EOF = False Then


                ' Name and free-text address parts are cut to 100 half-width characters before
                ' storage. Postal code, prefecture, city and telephone are stored as given.
                Me.m請求_名称 = fc.s文字関係.Mid_半角文字数指定(i事業所名称, 100, False)
                Me.m請求_郵便番号 = i郵便番号
                Me.m請求_都道府県 = i都道府県
                Me.m請求_市区町村 = i市区町村
                Me.m請求_住所1 = fc.s文字関係.Mid_半角文字数指定(i住所1, 100, False)
                Me.m請求_住所2 = fc.s文字関係.Mid_半角文字数指定(i住所2, 100, False)
                Me.m請求_TEL = iTel

                ' Invoice and receipt remarks allow 350 half-width characters each.
                Me.請求_請求書備考 = fc.s文字関係.Mid_半角文字数指定(i請求書備考, 350, False)
                Me.請求_領収書備考 = fc.s文字関係.Mid_半角文字数指定(i領収書備考, 350, False)


                ' Writes the values already truncated above, so the database and the members hold
                ' the same text.
                .SetString("請求時_名称", Me.m請求_名称)
                .SetString("請求時_住所_郵便番号", Me.m請求_郵便番号)
                .SetString("請求時_住所_都道府県", Me.m請求_都道府県)
                .SetString("請求時_住所_市区町村", Me.m請求_市区町村)
                .SetString("請求時_住所_その他", Me.m請求_住所1)
                .SetString("請求時_住所_その他2", Me.m請求_住所2)

                .SetString("請求時_TEL", Me.m請求_TEL)

                .SetString("請求_請求書備考", 請求_請求書備考)
                .SetString("請求_領収書備考", 請求_領収書備考)
                '更新実行
                .Update()

            End If

        End With
    End Sub
   ''' <summary>
   ''' Returns the medical-billing print fields. They stay empty until load医療_請求印刷用フィールド or the
   ''' matching setter has run. The three optional outputs only matter to callers that pass
   ''' variables for them.
   ''' </summary>
   Public Sub Get医療_請求書用_名称や住所など( _
    ByRef oステーション名称 As String, _
    ByRef oステーション住所 As String, _
    ByRef oステーション住所2 As String, _
    ByRef o法人名 As String, _
    ByRef o事業者氏名 As String, _
    ByRef oTEL As String, _
   Optional ByRef oステーション郵便番号 As String = "", _
   Optional ByRef oステーション都道府県 As String = "", _
   Optional ByRef oステーション市区町村 As String = "")

        oステーション名称 = Me.医療_請求印刷時_ステーション名称
        oステーション住所 = Me.医療_請求印刷時_ステーション所在地
        oステーション住所2 = Me.医療_請求印刷時_ステーション所在地2
        o法人名 = Me.医療_請求印刷時_法人名
        o事業者氏名 = Me.医療_請求印刷時_事業者氏名
        oTEL = Me.医療_請求印刷時_TEL

        ' These three are copied even when the caller omitted the arguments; the copy then goes to
        ' the default locals and is lost.
        oステーション郵便番号 = 医療_請求印刷時_ステーション郵便番号
        oステーション都道府県 = 医療_請求印刷時_ステーション都道府県
        oステーション市区町村 = 医療_請求印刷時_ステーション市区町村

    End Sub

    ''' <summary>
    ''' 2014.07.17 医療_請求印刷用フィールドをロードする (クラスをビルドしたので追加)
    ''' </summary>
    Public Sub load医療_請求印刷用フィールド(ByVal adoObj As cAdo)
        医療_請求印刷時_ステーション名称 = adoObj.GetString("医療_請求印刷時_ステーション名称")
        医療_請求印刷時_ステーション所在地 = adoObj.GetString("医療_請求印刷時_ステーション所在地")
        医療_請求印刷時_ステーション所在地2 = adoObj.GetString("医療_請求印刷時_ステーション所在地2")
        医療_請求印刷時_法人名 = adoObj.GetString("医療_請求印刷時_法人名")
        医療_請求印刷時_事業者氏名 = adoObj.GetString("医療_請求印刷時_事業者氏名")
        医療_請求印刷時_TEL = adoObj.GetString("医療_請求印刷時_TEL")
        医療_請求印刷時_ステーション郵便番号 = adoObj.GetString("医療_請求印刷時_ステーション郵便番号")
        医療_請求印刷時_ステーション都道府県 = adoObj.GetString("医療_請求印刷時_ステーション都道府県")
        医療_請求印刷時_ステーション市区町村 = adoObj.GetString("医療_請求印刷時_ステーション市区町村")
    End Sub

    ''' <summary>
    ''' Saves the medical-billing print fields to the first table row, with the same EOF rule as the
    ''' billing setter. Station name, corporate name and operator name are cut to 100 half-width
    ''' characters, and both address lines to 400.
    ''' </summary>
    Public Sub Set医療_請求書用_名称や住所など( _
    ByVal iステーション名称 As String, _
    ByVal iステーション住所 As String, _
    ByVal iステーション住所2 As String, _
    ByVal i法人名 As String, _
    ByVal i事業者氏名 As String, _
    ByVal iTEL As String, _
     Optional ByVal iステーション郵便番号 As String = "", _
     Optional ByVal iステーション都道府県 As String = "", _
     Optional ByVal iステーション市区町村 As String = "" _
    )

        ' Uses the shared update connection from fc, not a passed-in adoObj.
        With fc.AdoObj_Upd
            .GetRs_Update("M_登録情報_自社", "")

            If .EOF = False Then

                医療_請求印刷時_ステーション郵便番号 = iステーション郵便番号
                医療_請求印刷時_ステーション都道府県 = iステーション都道府県
                医療_請求印刷時_ステーション市区町村 = iステーション市区町村
                医療_請求印刷時_ステーション名称 = fc.s文字関係.Mid_半角文字数指定(iステーション名称, 100, False)
                医療_請求印刷時_ステーション所在地 = fc.s文字関係.Mid_半角文字数指定(iステーション住所, 400, False)
                医療_請求印刷時_ステーション所在地2 = fc.s文字関係.Mid_半角文字数指定(iステーション住所2, 400, False)
                医療_請求印刷時_TEL = iTEL
                医療_請求印刷時_法人名 = fc.s文字関係.Mid_半角文字数指定(i法人名, 100, False)
                医療_請求印刷時_事業者氏名 = fc.s文字関係.Mid_半角文字数指定(i事業者氏名, 100, False)

                ' Postal code, prefecture, city and telephone go to the row untruncated; the
                ' others are written after truncation.
                .SetString("医療_請求印刷時_ステーション郵便番号", 医療_請求印刷時_ステーション郵便番号)
                .SetString("医療_請求印刷時_ステーション都道府県", 医療_請求印刷時_ステーション都道府県)
                .SetString("医療_請求印刷時_ステーション市区町村", 医療_請求印刷時_ステーション市区町村)
                .SetString("医療_請求印刷時_ステーション名称", 医療_請求印刷時_ステーション名称)
                .SetString("医療_請求印刷時_ステーション所在地", 医療_請求印刷時_ステーション所在地)
                .SetString("医療_請求印刷時_ステーション所在地2", 医療_請求印刷時_ステーション所在地2)
                .SetString("医療_請求印刷時_法人名", 医療_請求印刷時_法人名)
                .SetString("医療_請求印刷時_事業者氏名", 医療_請求印刷時_事業者氏名)
                .SetString("医療_請求印刷時_TEL", 医療_請求印刷時_TEL)


                '更新実行
                .Update()
            End If

        End With
    End Sub

    ''' <summary>
    ''' Returns the text printed before and after the account debit date, and whether the date is
    ''' printed. The flag is True only when the stored value is exactly "有"; "無", an empty value or
    ''' an unloaded field all give False.
    ''' </summary>
    Public Sub Get利用者請求_口座引き落とし日関連(ByRef o前 As String, ByRef o後 As String, Optional ByRef oIs印字 As Boolean = True)
        o前 = 利用者請求_口座引き落とし日文言_前
        o後 = 利用者請求_口座引き落とし日文言_後
        ' The literal compare puts the constant first, so a field that was never loaded still
        ' compares as not equal instead of failing.
        If "有" = 利用者請求_口座引き落とし日印字有無 Then
            oIs印字 = True
        Else
            oIs印字 = False
        End If
    End Sub

    ''' <summary>
    ''' Saves the debit-date wording, each part cut to 50 half-width characters. The Boolean is
    ''' stored as the text "有" or "無", which the getter converts back.
    ''' </summary>
    Public Sub Set利用者請求_口座引き落とし日関連(ByVal i前 As String, ByVal i後 As String, ByVal iIs印字 As Boolean)

        With fc.AdoObj_Upd

            .GetRs_Update("M_登録情報_自社", "")

            If .EOF = False Then

                利用者請求_口座引き落とし日文言_前 = fc.s文字関係.Mid_半角文字数指定(i前, 50, False)
                利用者請求_口座引き落とし日文言_後 = fc.s文字関係.Mid_半角文字数指定(i後, 50, False)
                ' Only "有" and "無" are ever written, so the getter's single test covers every
                ' value this setter can store.
                If iIs印字 = True Then
                    利用者請求_口座引き落とし日印字有無 = "有"
                Else
                    利用者請求_口座引き落とし日印字有無 = "無"
                End If
                .SetString("利用者請求_口座引き落とし日文言_前", 利用者請求_口座引き落とし日文言_前)
                .SetString("利用者請求_口座引き落とし日文言_後", 利用者請求_口座引き落とし日文言_後)
                .SetString("利用者請求_口座引き落とし日印字有無", 利用者請求_口座引き落とし日印字有無)

                '更新実行
                .Update()

            End If

        End With

    End Sub

    ''' <summary>
    ''' Parameterless constructor. It delegates to the list constructor with no item list and the
    ''' fixed table name, then sets the authenticated office number from PropDB once more.
    ''' </summary>
    Public Sub New()
        Me.New(Nothing, "M_登録情報_自社")
        Me.Set認証時_事業所番号(PropDB.FC_認証時の事業所番号)

    End Sub

    ''' <summary>
    ''' Builds the data class over the given table. It sets the authenticated number, the row filter
    ''' and the per-kind arrays before any load or save can read them.
    ''' </summary>
    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)

        '続きの初期化処理があればここに記入する。
        Me.Set認証時_事業所番号(PropDB.FC_認証時の事業所番号)

        ' Filter used by the base class to find rows: any row whose 更新キー is filled.
        Me.SQL_Find = "[更新キー] Is Not Null"


        ' Upper bound 99 gives 100 slots (0 to 99), so service kinds up to 99 index the arrays
        ' directly.
        m自己_事業所番号リスト = New String(99) {}
        m自己_PK_事業者リスト = New String(99) {}
        m自己_事業所名称リスト = New String(99) {}

        '拡張項目
        Me.ModifyList("自己_事業所番号_43")
        ' Registers each per-kind number field and the derived properties through the base class's
        ' ModifyList. These fields are filled from the PK fields by set事業所番号, not entered
        ' directly.
        Me.ModifyList("自己_事業所番号_46")
        Me.ModifyList("自己_事業所番号_11")
        Me.ModifyList("自己_事業所番号_12")
        Me.ModifyList("自己_事業所番号_13")
        Me.ModifyList("自己_事業所番号_14")
        Me.ModifyList("自己_事業所番号_15")
        Me.ModifyList("自己_事業所番号_16")
        Me.ModifyList("自己_事業所番号_17")
        Me.ModifyList("自己_事業所番号_31")
        Me.ModifyList("自己_事業所番号_34")
        Me.ModifyList("自己_事業所番号_61")
        Me.ModifyList("自己_事業所番号_62")
        Me.ModifyList("自己_事業所番号_63")
        Me.ModifyList("自己_事業所番号_64")
        Me.ModifyList("自己_事業所番号_65")
        Me.ModifyList("自己_事業所番号_66")
        Me.ModifyList("自己_事業所番号_67")
        Me.ModifyList("自己_事業所番号_71")
        Me.ModifyList("自己_事業所番号_72")
        Me.ModifyList("自己_事業所番号_74")
        Me.ModifyList("自己_事業所番号_73")
        Me.ModifyList("自己_事業所番号_75")
        Me.ModifyList("自己_事業所番号_77")
        Me.ModifyList("サービス提供票用名称")

        ' The two derived properties are registered by name as well.
        Me.ModifyList("FK_事業所番号")
        Me.ModifyList("事業所番号")


    End Sub

    ''' <summary>
    ''' Loads the base fields, then the billing-print fields, then resolves per-kind office details,
    ''' then updates the cache's own-office list. If the base load fails, it returns False at once
    ''' and the members below keep their previous values.
    ''' </summary>
    Public Overrides Function LoadData_Ado(ByVal adoObj As cAdo) As Boolean
        Dim ret As Boolean = MyBase.LoadData_Ado(adoObj)
        If ret = False Then Return ret

        ' The billing values come from the 請求時_ columns of the same record the base class just
        ' read.
        Me.m請求_名称 = adoObj.GetString("請求時_名称")
        Me.m請求_郵便番号 = adoObj.GetString("請求時_住所_郵便番号")
        Me.m請求_都道府県 = adoObj.GetString("請求時_住所_都道府県")
        Me.m請求_市区町村 = adoObj.GetString("請求時_住所_市区町村")
        Me.m請求_住所1 = adoObj.GetString("請求時_住所_その他")
        Me.m請求_住所2 = adoObj.GetString("請求時_住所_その他2")
        Me.m請求_TEL = adoObj.GetString("請求時_TEL")

        '2009.03.25 変更 >>
        '事業所情報関連の変数の設定は一旦この関数を通す。
        '2009.03.31 復活
        Me.set事業所番号() '施設系に限っては必須
        '2009.03.25 変更 <<

        '振替月_区分が空の場合は「0.翌月」を設定する。
        If "" = Me.振替月_区分 Then Me.振替月_区分 = "0.翌月"

        'データクラスはマスターキャッシュ内のキー情報を持った上で、
        '当事業所が何番目の処理か単位を設定する。
        '次の関数により各事業所ごとに設定される。
        ''請求区分で利用する「自社事業所」がユーザ設定される。
        mCashManager.Set認証適用後の自社のFK_サービス提供事業所List(adoObj)

        ' At this point ret is always True, because the False case returned earlier.
        Return ret
    End Function

    ''' <summary>
    ''' 通常は１データに関してはLoad時に事業所情報も読込むべきである。
    ''' </summary>
    Private Sub set事業所番号()
        ' Rebuilds the per-kind office data from the PK fields through the master cache. The final
        ' block resolves the main office through FK_事業所番号, which scans the arrays filled here, so
        ' the per-kind steps must run before it.
        Dim oJigyosyo As cCashJigyosyo

        ' Each block looks up the cached office by its stored PK. It copies that office's number
        ' into the matching public field and into slot syurui of the three arrays, with
        ' GetKobetuMeisyo giving the name used for that kind.
        oJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(Me.自己_PK_事業所_43)
        Me.自己_事業所番号_43 = oJigyosyo.事業所番号

        ' The kind number doubles as the array index, so kind 43 fills slot 43 of every list.
        Dim syurui As Integer = 43
        Me.m自己_事業所番号リスト(syurui) = oJigyosyo.事業所番号
        Me.m自己_PK_事業者リスト(syurui) = oJigyosyo.PK_サービス事業者
        Me.m自己_事業所名称リスト(syurui) = oJigyosyo.GetKobetuMeisyo(syurui)

        oJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(Me.自己_PK_事業所_46)
        Me.自己_事業所番号_46 = oJigyosyo.事業所番号

        syurui = 46
        Me.m自己_事業所番号リスト(syurui) = oJigyosyo.事業所番号
        Me.m自己_PK_事業者リスト(syurui) = oJigyosyo.PK_サービス事業者
        Me.m自己_事業所名称リスト(syurui) = oJigyosyo.GetKobetuMeisyo(syurui)

        oJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(Me.自己_PK_事業所_11)
        Me.自己_事業所番号_11 = oJigyosyo.事業所番号
        syurui = 11
        Me.m自己_事業所番号リスト(syurui) = oJigyosyo.事業所番号
        Me.m自己_PK_事業者リスト(syurui) = oJigyosyo.PK_サービス事業者
        Me.m自己_事業所名称リスト(syurui) = oJigyosyo.GetKobetuMeisyo(syurui)

        oJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(Me.自己_PK_事業所_12)
        Me.自己_事業所番号_12 = oJigyosyo.事業所番号
        syurui = 12
        Me.m自己_事業所番号リスト(syurui) = oJigyosyo.事業所番号
        Me.m自己_PK_事業者リスト(syurui) = oJigyosyo.PK_サービス事業者
        Me.m自己_事業所名称リスト(syurui) = oJigyosyo.GetKobetuMeisyo(syurui)

        oJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(Me.自己_PK_事業所_13)
        Me.自己_事業所番号_13 = oJigyosyo.事業所番号
        syurui = 13
        Me.m自己_事業所番号リスト(syurui) = oJigyosyo.事業所番号
        Me.m自己_PK_事業者リスト(syurui) = oJigyosyo.PK_サービス事業者
        Me.m自己_事業所名称リスト(syurui) = oJigyosyo.GetKobetuMeisyo(syurui)

        oJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(Me.自己_PK_事業所_14)
        Me.自己_事業所番号_14 = oJigyosyo.事業所番号
        syurui = 14
        Me.m自己_事業所番号リスト(syurui) = oJigyosyo.事業所番号
        Me.m自己_PK_事業者リスト(syurui) = oJigyosyo.PK_サービス事業者
        Me.m自己_事業所名称リスト(syurui) = oJigyosyo.GetKobetuMeisyo(syurui)

        oJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(Me.自己_PK_事業所_15)
        Me.自己_事業所番号_15 = oJigyosyo.事業所番号
        syurui = 15
        Me.m自己_事業所番号リスト(syurui) = oJigyosyo.事業所番号
        Me.m自己_PK_事業者リスト(syurui) = oJigyosyo.PK_サービス事業者
        Me.m自己_事業所名称リスト(syurui) = oJigyosyo.GetKobetuMeisyo(syurui)

        oJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(Me.自己_PK_事業所_16)
        Me.自己_事業所番号_16 = oJigyosyo.事業所番号
        syurui = 16
        Me.m自己_事業所番号リスト(syurui) = oJigyosyo.事業所番号
        Me.m自己_PK_事業者リスト(syurui) = oJigyosyo.PK_サービス事業者
        Me.m自己_事業所名称リスト(syurui) = oJigyosyo.GetKobetuMeisyo(syurui)

        oJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(Me.自己_PK_事業所_17)
        Me.自己_事業所番号_17 = oJigyosyo.事業所番号
        syurui = 17
        Me.m自己_事業所番号リスト(syurui) = oJigyosyo.事業所番号
        Me.m自己_PK_事業者リスト(syurui) = oJigyosyo.PK_サービス事業者
        Me.m自己_事業所名称リスト(syurui) = oJigyosyo.GetKobetuMeisyo(syurui)

        oJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(Me.自己_PK_事業所_31)
        Me.自己_事業所番号_31 = oJigyosyo.事業所番号
        syurui = 31
        Me.m自己_事業所番号リスト(syurui) = oJigyosyo.事業所番号
        Me.m自己_PK_事業者リスト(syurui) = oJigyosyo.PK_サービス事業者
        Me.m自己_事業所名称リスト(syurui) = oJigyosyo.GetKobetuMeisyo(syurui)
        'ADD START 2015/11/17
        oJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(Me.自己_PK_事業所_34)
        ' Kind 34 follows the same steps as the other kinds. The blocks touch separate slots, so
        ' their order (74 before 73, 77 before 76) does not change the result.
        Me.自己_事業所番号_34 = oJigyosyo.事業所番号
        syurui = 34
        Me.m自己_事業所番号リスト(syurui) = oJigyosyo.事業所番号
        Me.m自己_PK_事業者リスト(syurui) = oJigyosyo.PK_サービス事業者
        Me.m自己_事業所名称リスト(syurui) = oJigyosyo.GetKobetuMeisyo(syurui)
        'ADD E N D 2015/11/17

        oJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(Me.自己_PK_事業所_61)
        Me.自己_事業所番号_61 = oJigyosyo.事業所番号
        syurui = 61
        Me.m自己_事業所番号リスト(syurui) = oJigyosyo.事業所番号
        Me.m自己_PK_事業者リスト(syurui) = oJigyosyo.PK_サービス事業者
        Me.m自己_事業所名称リスト(syurui) = oJigyosyo.GetKobetuMeisyo(syurui)

        oJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(Me.自己_PK_事業所_62)
        Me.自己_事業所番号_62 = oJigyosyo.事業所番号
        syurui = 62
        Me.m自己_事業所番号リスト(syurui) = oJigyosyo.事業所番号
        Me.m自己_PK_事業者リスト(syurui) = oJigyosyo.PK_サービス事業者
        Me.m自己_事業所名称リスト(syurui) = oJigyosyo.GetKobetuMeisyo(syurui)

        oJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(Me.自己_PK_事業所_63)
        Me.自己_事業所番号_63 = oJigyosyo.事業所番号
        syurui = 63
        Me.m自己_事業所番号リスト(syurui) = oJigyosyo.事業所番号
        Me.m自己_PK_事業者リスト(syurui) = oJigyosyo.PK_サービス事業者
        Me.m自己_事業所名称リスト(syurui) = oJigyosyo.GetKobetuMeisyo(syurui)

        oJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(Me.自己_PK_事業所_64)
        Me.自己_事業所番号_64 = oJigyosyo.事業所番号
        syurui = 64
        Me.m自己_事業所番号リスト(syurui) = oJigyosyo.事業所番号
        Me.m自己_PK_事業者リスト(syurui) = oJigyosyo.PK_サービス事業者
        Me.m自己_事業所名称リスト(syurui) = oJigyosyo.GetKobetuMeisyo(syurui)

        oJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(Me.自己_PK_事業所_65)
        Me.自己_事業所番号_65 = oJigyosyo.事業所番号
        syurui = 65
        Me.m自己_事業所番号リスト(syurui) = oJigyosyo.事業所番号
        Me.m自己_PK_事業者リスト(syurui) = oJigyosyo.PK_サービス事業者
        Me.m自己_事業所名称リスト(syurui) = oJigyosyo.GetKobetuMeisyo(syurui)

        oJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(Me.自己_PK_事業所_66)
        Me.自己_事業所番号_66 = oJigyosyo.事業所番号
        syurui = 66
        Me.m自己_事業所番号リスト(syurui) = oJigyosyo.事業所番号
        Me.m自己_PK_事業者リスト(syurui) = oJigyosyo.PK_サービス事業者
        Me.m自己_事業所名称リスト(syurui) = oJigyosyo.GetKobetuMeisyo(syurui)

        oJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(Me.自己_PK_事業所_67)
        Me.自己_事業所番号_67 = oJigyosyo.事業所番号
        syurui = 67
        Me.m自己_事業所番号リスト(syurui) = oJigyosyo.事業所番号
        Me.m自己_PK_事業者リスト(syurui) = oJigyosyo.PK_サービス事業者
        Me.m自己_事業所名称リスト(syurui) = oJigyosyo.GetKobetuMeisyo(syurui)

        oJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(Me.自己_PK_事業所_71)
        Me.自己_事業所番号_71 = oJigyosyo.事業所番号
        syurui = 71
        Me.m自己_事業所番号リスト(syurui) = oJigyosyo.事業所番号
        Me.m自己_PK_事業者リスト(syurui) = oJigyosyo.PK_サービス事業者
        Me.m自己_事業所名称リスト(syurui) = oJigyosyo.GetKobetuMeisyo(syurui)

        oJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(Me.自己_PK_事業所_72)
        Me.自己_事業所番号_72 = oJigyosyo.事業所番号
        syurui = 72
        Me.m自己_事業所番号リスト(syurui) = oJigyosyo.事業所番号
        Me.m自己_PK_事業者リスト(syurui) = oJigyosyo.PK_サービス事業者
        Me.m自己_事業所名称リスト(syurui) = oJigyosyo.GetKobetuMeisyo(syurui)

        oJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(Me.自己_PK_事業所_74)
        Me.自己_事業所番号_74 = oJigyosyo.事業所番号
        syurui = 74
        Me.m自己_事業所番号リスト(syurui) = oJigyosyo.事業所番号
        Me.m自己_PK_事業者リスト(syurui) = oJigyosyo.PK_サービス事業者
        Me.m自己_事業所名称リスト(syurui) = oJigyosyo.GetKobetuMeisyo(syurui)

        oJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(Me.自己_PK_事業所_73)
        Me.自己_事業所番号_73 = oJigyosyo.事業所番号
        syurui = 73
        Me.m自己_事業所番号リスト(syurui) = oJigyosyo.事業所番号
        Me.m自己_PK_事業者リスト(syurui) = oJigyosyo.PK_サービス事業者
        Me.m自己_事業所名称リスト(syurui) = oJigyosyo.GetKobetuMeisyo(syurui)

        oJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(Me.自己_PK_事業所_75)
        Me.自己_事業所番号_75 = oJigyosyo.事業所番号
        syurui = 75
        Me.m自己_事業所番号リスト(syurui) = oJigyosyo.事業所番号
        Me.m自己_PK_事業者リスト(syurui) = oJigyosyo.PK_サービス事業者
        Me.m自己_事業所名称リスト(syurui) = oJigyosyo.GetKobetuMeisyo(syurui)

        oJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(Me.自己_PK_事業所_77)
        Me.自己_事業所番号_77 = oJigyosyo.事業所番号
        syurui = 77
        Me.m自己_事業所番号リスト(syurui) = oJigyosyo.事業所番号
        Me.m自己_PK_事業者リスト(syurui) = oJigyosyo.PK_サービス事業者
        Me.m自己_事業所名称リスト(syurui) = oJigyosyo.GetKobetuMeisyo(syurui)

        oJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(Me.自己_PK_事業所_76)
        Me.自己_事業所番号_76 = oJigyosyo.事業所番号
        syurui = 76
        Me.m自己_事業所番号リスト(syurui) = oJigyosyo.事業所番号
        Me.m自己_PK_事業者リスト(syurui) = oJigyosyo.PK_サービス事業者
        Me.m自己_事業所名称リスト(syurui) = oJigyosyo.GetKobetuMeisyo(syurui)

        ' Kind 99 is filled here, but FK_事業所番号 scans only up to 98, so slot 99 never decides the
        ' main office.
        oJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(Me.自己_PK_事業所_99)
        Me.自己_事業所番号_99 = oJigyosyo.事業所番号
        syurui = 99
        Me.m自己_事業所番号リスト(syurui) = oJigyosyo.事業所番号
        Me.m自己_PK_事業者リスト(syurui) = oJigyosyo.PK_サービス事業者
        Me.m自己_事業所名称リスト(syurui) = oJigyosyo.GetKobetuMeisyo(syurui)


        '[施設(事業所)マスター]
        oJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(Me.FK_事業所番号)
        ' Office details come from the cached record for the key FK_事業所番号 returned; that key may
        ' be empty when no kind matched.
        Me.m事業所名称 = oJigyosyo.名称

        ' A blank service-slip name falls back to the office name; a name already entered is kept.
        If "" = Me.サービス提供票用名称 Then
            Me.サービス提供票用名称 = oJigyosyo.名称
        End If

        Me.m事業所番号 = oJigyosyo.事業所番号
        Me.m正式名称 = oJigyosyo.正式名称
        Me.m郵便番号 = oJigyosyo.住所_郵便番号
        ' Address parts are joined with no separator. For example, prefecture "東京都", city "港区" and
        ' other "1-1" give "東京都港区1-1", plus the second line if present.
        Me.m住所 = oJigyosyo.住所_都道府県 & oJigyosyo.住所_市区町村 & oJigyosyo.住所_その他 & oJigyosyo.住所_その他2
        Me.m電話番号 = oJigyosyo.TEL
        Me.mFAX番号 = oJigyosyo.FAX
    End Sub

    ''' <summary>
    ''' Returns the number and PK stored for a kind through the indexed properties, which also map
    ''' kind 1 to 11.
    ''' </summary>
    Public Sub Get_New_JikoJigyosyoNo(ByVal syurui As Integer, ByRef oJigyosyoNo As String, ByRef oPK_Jigyosyo As String)
        If syurui = 1 Then syurui = 11
        oJigyosyoNo = Me.自己_事業所番号リスト(syurui)
        oPK_Jigyosyo = Me.自己_PK_事業者リスト(syurui)


    End Sub

    ''' <summary>
    ''' 自事業所であるか否かを調査する   True:自社  False:外部
    ''' </summary>
    ''' <param name="iFK_サービス事業所">２の時は主たる事業所は空白になる。</param>
    Public Function Is自社_サービス提供事業所(ByVal iサービス種類 As Integer, _
                                          ByVal iFK_サービス事業所 As String) As Boolean

        ' An empty entry means no own office exists for that kind, so the answer is False. This
        ' holds even when the caller passes an empty key, which the plain comparison below would
        ' otherwise treat as a match.
        If "" = mCashManager.認証適用後のサービス種類別自社FK_事業所List(iサービス種類) Then
            Return False
        End If

        ' Example: the list holds "A01" for kind 43. Passing "A01" returns True; "B02" returns
        ' False.
        If mCashManager.認証適用後のサービス種類別自社FK_事業所List(iサービス種類) <> iFK_サービス事業所 Then
            Return False
        Else
            Return True
        End If

    End Function
    ''' <summary>
    ''' Only asks whether any own office is registered for the kind in the cache's
    ''' post-authentication list.
    ''' </summary>
    Public Function Is自社_サービス提供事業所(ByVal iサービス種類 As Integer) As Boolean

        If "" = mCashManager.認証適用後のサービス種類別自社FK_事業所List(iサービス種類) Then
            Return False
        Else
            Return True
        End If

    End Function

    ''' <summary>
    ''' 娯楽を含め、施設系の事業所名称を取得する
    ''' </summary>
    Public Function Get施設系_事業所名称(Optional ByVal iSyurui As Integer = 0) As String
        ' Starts empty, so an edition not covered below, or a failed lookup, returns "".
        Get施設系_事業所名称 = ""

        Dim サービス種類 As Integer
        Dim FK_サービス提供事業所 As String
        Dim FK_事業者 As String
        サービス種類 = 0
        FK_サービス提供事業所 = ""
        FK_事業者 = ""
        ' Each edition finds the provider for the authenticated office number. 生活介護 tries kinds 32
        ' to 37, 老健 uses the given kind or 52, and 特養 uses the given kind or 51.
        If fc.Is生活介護版 Then
            ' Kinds are tried in ascending order. サービス種類 keeps the kind that was found, and that
            ' kind selects the name used at the end.
            For サービス種類 = 32 To 32 + 5
                Dim サービス種類_out As Integer = サービス種類
                Dim jigyosyoNo As String = PropDB.FC_認証時の事業所番号
                Dim OUT_FK_サービス事業者上3桁 As String = ""
                Dim OUT_FK_サービス提供事業所_f1 As String = ""
                mCashManager.Get_サービス事業所情報_JigyosyoNo(サービス種類_out, jigyosyoNo, FK_事業者, FK_サービス提供事業所, False, OUT_FK_サービス事業者上3桁, OUT_FK_サービス提供事業所_f1)

                ' The first kind that produces a non-empty FK_事業者 ends the search. If none does,
                ' FK_事業者 stays empty and the result stays "".
                If "" <> FK_事業者 Then
                    Exit For
                End If
            Next
        ElseIf fc.Is老健版 Then
            ' A kind of 0 means the caller gave none, so 52 is used for both the lookup and the
            ' name.
            If 0 = iSyurui Then iSyurui = 52
            サービス種類 = iSyurui
            Dim サービス種類_out As Integer = iSyurui
            Dim jigyosyoNo As String = PropDB.FC_認証時の事業所番号
            Dim OUT_FK_サービス事業者上3桁 As String = ""
            Dim OUT_FK_サービス提供事業所_f1 As String = ""
            mCashManager.Get_サービス事業所情報_JigyosyoNo(サービス種類_out, jigyosyoNo, FK_事業者, FK_サービス提供事業所, False, OUT_FK_サービス事業者上3桁, OUT_FK_サービス提供事業所_f1)

        ElseIf fc.Is特養版 Then
            ' The same defaulting applies here with 51.
            If 0 = iSyurui Then iSyurui = 51
            サービス種類 = iSyurui
            Dim サービス種類_out As Integer = iSyurui
            Dim jigyosyoNo As String = PropDB.FC_認証時の事業所番号
            Dim OUT_FK_サービス事業者上3桁 As String = ""
            Dim OUT_FK_サービス提供事業所_f1 As String = ""
            mCashManager.Get_サービス事業所情報_JigyosyoNo(サービス種類_out, jigyosyoNo, FK_事業者, FK_サービス提供事業所, False, OUT_FK_サービス事業者上3桁, OUT_FK_サービス提供事業所_f1)
        End If

        ' The name is the per-kind name of the provider found, for the same kind used in the
        ' lookup.
        If "" <> FK_事業者 Then
            Dim oj As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(FK_事業者)
            Get施設系_事業所名称 = oj.GetKobetuMeisyo(サービス種類)
        End If
    End Function

    ''' <summary>
    ''' Writes one kind's number, PK and name into the arrays and, for kinds that have a public
    ''' field, into that field. Kinds without a field, such as 21, update only the arrays.
    ''' </summary>
    Public Sub Set自社_事業所情報(ByVal syurui As Integer, ByVal jigyosyoNo As String, ByVal PK_Jigyosyo As String, ByVal meisyo As String)
        ' An empty PK clears all three values, so a cleared kind never keeps a stale number or
        ' name.
        If "" = PK_Jigyosyo Then
            jigyosyoNo = ""
            PK_Jigyosyo = ""
            meisyo = ""
        End If

        ' syurui is used as the index directly, so it must be in 0 to 99, and kind 1 is not mapped
        ' to 11 here. Example: kind 12 with PK "" empties slot 12 and 自己_事業所番号_12.
        Me.m自己_事業所番号リスト(syurui) = jigyosyoNo
        Me.m自己_PK_事業者リスト(syurui) = PK_Jigyosyo
        Me.m自己_事業所名称リスト(syurui) = meisyo

        ' Separate Ifs rather than a Select; exactly one matches a given kind, and unknown kinds
        ' match none.
        If 43 = syurui Then
            Me.自己_事業所番号_43 = jigyosyoNo
            Me.自己_PK_事業所_43 = PK_Jigyosyo
        End If
        If 46 = syurui Then
            Me.自己_事業所番号_46 = jigyosyoNo
            Me.自己_PK_事業所_46 = PK_Jigyosyo
        End If
        If 11 = syurui Then
            Me.自己_事業所番号_11 = jigyosyoNo
            Me.自己_PK_事業所_11 = PK_Jigyosyo
        End If
        If 12 = syurui Then
            Me.自己_事業所番号_12 = jigyosyoNo
            Me.自己_PK_事業所_12 = PK_Jigyosyo
        End If
        If 13 = syurui Then
            Me.自己_事業所番号_13 = jigyosyoNo
            Me.自己_PK_事業所_13 = PK_Jigyosyo
        End If
        If 14 = syurui Then
            Me.自己_事業所番号_14 = jigyosyoNo
            Me.自己_PK_事業所_14 = PK_Jigyosyo
        End If
        If 15 = syurui Then
            Me.自己_事業所番号_15 = jigyosyoNo
            Me.自己_PK_事業所_15 = PK_Jigyosyo
        End If
        If 16 = syurui Then
            Me.自己_事業所番号_16 = jigyosyoNo
            Me.自己_PK_事業所_16 = PK_Jigyosyo
        End If
        If 17 = syurui Then
            Me.自己_事業所番号_17 = jigyosyoNo
            Me.自己_PK_事業所_17 = PK_Jigyosyo
        End If
        If 31 = syurui Then
            Me.自己_事業所番号_31 = jigyosyoNo
            Me.自己_PK_事業所_31 = PK_Jigyosyo
        End If
        If 34 = syurui Then
            Me.自己_事業所番号_34 = jigyosyoNo
            Me.自己_PK_事業所_34 = PK_Jigyosyo
        End If
        If 61 = syurui Then
            Me.自己_事業所番号_61 = jigyosyoNo
            Me.自己_PK_事業所_61 = PK_Jigyosyo
        End If
        If 62 = syurui Then
            Me.自己_事業所番号_62 = jigyosyoNo
            Me.自己_PK_事業所_62 = PK_Jigyosyo
        End If
        If 63 = syurui Then
            Me.自己_事業所番号_63 = jigyosyoNo
            Me.自己_PK_事業所_63 = PK_Jigyosyo
        End If
        If 64 = syurui Then
            Me.自己_事業所番号_64 = jigyosyoNo
            Me.自己_PK_事業所_64 = PK_Jigyosyo
        End If
        If 65 = syurui Then
            Me.自己_事業所番号_65 = jigyosyoNo
            Me.自己_PK_事業所_65 = PK_Jigyosyo
        End If
        If 66 = syurui Then
            Me.自己_事業所番号_66 = jigyosyoNo
            Me.自己_PK_事業所_66 = PK_Jigyosyo
        End If
        If 67 = syurui Then
            Me.自己_事業所番号_67 = jigyosyoNo
            Me.自己_PK_事業所_67 = PK_Jigyosyo
        End If
        If 71 = syurui Then
            Me.自己_事業所番号_71 = jigyosyoNo
            Me.自己_PK_事業所_71 = PK_Jigyosyo
        End If
        If 72 = syurui Then
            Me.自己_事業所番号_72 = jigyosyoNo
            Me.自己_PK_事業所_72 = PK_Jigyosyo
        End If
        If 74 = syurui Then
            Me.自己_事業所番号_74 = jigyosyoNo
            Me.自己_PK_事業所_74 = PK_Jigyosyo
        End If
        If 73 = syurui Then
            Me.自己_事業所番号_73 = jigyosyoNo
            Me.自己_PK_事業所_73 = PK_Jigyosyo
        End If
        If 75 = syurui Then
            Me.自己_事業所番号_75 = jigyosyoNo
            Me.自己_PK_事業所_75 = PK_Jigyosyo
        End If
        If 77 = syurui Then
            Me.自己_事業所番号_77 = jigyosyoNo
            Me.自己_PK_事業所_77 = PK_Jigyosyo
        End If
        If 76 = syurui Then
            Me.自己_事業所番号_76 = jigyosyoNo
            Me.自己_PK_事業所_76 = PK_Jigyosyo
        End If
        If 99 = syurui Then
            Me.自己_事業所番号_99 = jigyosyoNo
            Me.自己_PK_事業所_99 = PK_Jigyosyo
        End If
    End Sub

    ''' <summary>
    ''' Re-derives the per-kind numbers and main office from the PK fields before saving, so the
    ''' stored numbers match the current keys. After a successful base save, it refreshes the
    ''' cache's management data.
    ''' </summary>
    Public Overrides Function SaveData_Ado(ByVal adoObj As cAdo, ByVal isNew As Boolean) As Boolean

        '認証時の事業所キーのみを保存する
        Me.set事業所番号()

        ' The program keeps one own-company row and reads the first: a new entry (新規) writes that
        ' row again, and only a table without a row gets one appended.
        If isNew Then
            ' Opens the table's first row on the passed adoObj; EOF means the table has no row
            ' yet.
            adoObj.GetRs_Update(Me.SQL_TblName, "")
            If Not adoObj.EOF Then
                ' Taking over the stored key lets the base save update that row instead of adding
                ' a second one.
                Me.更新キー = adoObj.GetString("更新キー")
                isNew = False
            End If
        End If

        Dim ret As Boolean
        ' The possibly switched isNew decides between insert and update in the base class.
        ret = MyBase.SaveData_Ado(adoObj, isNew) '基本情報などを保存する。

        ' On failure the cache is not refreshed.
        If ret = False Then

            Return False

        Else
            '自己の登録が完了したら管理情報も書き加える必要がある。
            mCashManager.Update管理情報_自社情報(adoObj)

            ' True is returned after the management data has been rewritten through the same
            ' adoObj.
            Return True

        End If

    End Function

End Class
