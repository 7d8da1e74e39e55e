' Seeds the database with sample service-provider (事業所) records and the company's own-office
' settings, then registers a new user, all through the cAdo object passed in.
' s_create事業所情報_複合型サービス creates or reuses the provider for code 77. It stores that provider's
' number and key in M_登録情報_自社 under codes 77, 43 and 99, and writes the number into K_管理情報.
' s_create事業所情報_居宅版 reads the code-43 key back from M_登録情報_自社 to find that provider, adds default
' details for each chosen service code, and saves both tables. s_create利用者基本情報 takes the next
' number from K_管理情報 to build the new user's key.
Option Explicit On
Option Strict On

Partial Public Class dlg利用者追加
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Column names read by s_create事業所情報_居宅版, which uses characters 3–4 of each name as the
    ''' service-code index. It must be filled before that method runs, because For Each over a
    ''' Nothing array throws.
    ''' </summary>
    Private m事業所情報_サービス種類_項目名List() As String

#Region " 事業所作成 "
    ''' <summary>
    ''' Creates or reuses the provider flagged for codes 77, 43, 46 and 99. It records its number
    ''' and key in the own-office row, refreshes the cached copies, and stamps K_管理情報 with the
    ''' provider number and licence data.
    ''' </summary>
    Private Sub s_create事業所情報_複合型サービス(ByVal adoObj As cAdo)
        Dim PK_事業所 As String
        Dim 事業所番号 As String
        Dim 複合型サービス As Integer = 77
        '複合型サービスAdo.
        事業所番号 = CStr(複合型サービス) & "14012345"
        PK_事業所 = 事業所番号 & "_0"

        Dim Data自社情報 As New cデータ_登録_自社情報
        Dim adoM自社情報 As cAdo
        ' Every own-office row is loaded into the same object, so the last row read decides the
        ' values kept.
        For Each adoM自社情報 In New SelectAll("M_登録情報_自社", , , adoObj)
            adoM自社情報.Load_1レコード(Data自社情報)
            If "" <> Data自社情報.自己_PK_事業所_77 Then
                事業所番号 = Data自社情報.自己_事業所番号_77
                PK_事業所 = Data自社情報.自己_PK_事業所_77
            End If
        Next adoM自社情報
        Dim 自社により既存_複合型サービス事業所PK As String = Data自社情報.自己_PK_事業所_77

        '------------------------------------
        'データ_事業所に書き込む.
        '複合型サービスの場合、他のサービスも提供していると考え、
        'それらの情報を登録する.

        Dim Data複合 As New cデータ_登録_事業所

        Dim adoData事業所 As cAdo
        For Each adoData事業所 In New SelectAll( _
            "M_登録情報_サービス事業者", _
            String.Format("[PK_サービス事業者] = '{0}'", Replace(自社により既存_複合型サービス事業所PK, "'", "''")), , _
            Nothing _
        )
            adoData事業所.Load_1レコード(Data複合)
        Next adoData事業所

        ' The integer indexer flags service codes on the record. These are set whether or not the
        ' provider already existed, so they are saved on the insert path below.
        Data複合(43) = True
        Data複合(46) = True

        Data複合(99) = True
        Data複合(複合型サービス) = True


        ' Only a provider with no stored key gets the own-office links and the default settings.
        ' An existing provider keeps its stored detail values.
        If "" = Data複合.更新キー Then

            ' Codes 77, 43 and 99 all point at the same provider number and key. s_create事業所情報_居宅版
            ' later reads the code-43 key to find this record.
            Data自社情報.自己_事業所番号_77 = 事業所番号
            Data自社情報.自己_PK_事業所_77 = PK_事業所

            Data自社情報.自己_事業所番号_43 = 事業所番号
            Data自社情報.自己_PK_事業所_43 = PK_事業所

            Data自社情報.自己_事業所番号_99 = 事業所番号
            Data自社情報.自己_PK_事業所_99 = PK_事業所


            With Data複合
                .PK_サービス事業者 = PK_事業所

                .有効フラグ = True

                .事業所番号 = 事業所番号
                .名称 = "ビー複合型ハウス"
                .名称_ﾌﾘｶﾞﾅ = "ﾋﾞｰﾌｸｺﾞｳｶﾞﾀﾊｳｽ"


                .地域区分 = "7.３級地"
                .事業区分 = "5.地域密着型"

                .詳細_ｻｰﾋﾞｽ計画_特別地域 = cVal._1なし()
                .詳細_ｻｰﾋﾞｽ計画_特定事業所加算 = cVal._1なし()
                .詳細_ｻｰﾋﾞｽ計画_中山間地域加算_地域 = cVal._1非該当()
                .詳細_ｻｰﾋﾞｽ計画_中山間地域加算_規模 = cVal._1非該当()


                .詳細_複合型サービス_職員欠員 = cVal._1なし()
                .詳細_複合型サービス_サービス提供体制強化加算 = cVal._1なし()
                .詳細_複合型サービス_ターミナルケア体制 = cVal._2あり()
                .詳細_複合型サービス_介護職員処遇改善加算 = cVal._2加算Ⅰ()
                .詳細_複合型サービス_市町村独自加算 = cVal._1市町村独自加算なし()
                .詳細_複合型サービス_緊急時訪問看護加算 = cVal._2あり()
                .詳細_複合型サービス_特別管理体制 = cVal._2対応可()
                ' Start date is the first day of the current month, moved by -6 through 翌月または前月.
                .詳細_複合型サービス_事業開始日 = fc.d日付関係.翌月または前月(fc.d日付関係.月初(fc.d日付関係.当日()), -6)

            End With



        End If


        Dim adoM自社情報_更新 As cAdo
        ' An own-office row without 更新キー is appended with a fresh GUID. Otherwise every row the
        ' update cursor returns is overwritten with Data自社情報.
        If "" = Data自社情報.更新キー Then
            For Each adoM自社情報_更新 In New SelectAppend("M_登録情報_自社", adoObj)
                ' The key is set before Append so the saved record carries it.
                Data自社情報.更新キー = Guid.NewGuid().ToString()
                adoM自社情報_更新.Append()
                adoM自社情報_更新.Save_1レコード(Data自社情報)
            Next adoM自社情報_更新
        Else
            For Each adoM自社情報_更新 In New SelectUpdate("M_登録情報_自社", , adoObj)
                adoM自社情報_更新.Save_1レコード(Data自社情報)
            Next adoM自社情報_更新
        End If
        ' The shared cache receives the object just saved, so later reads see the new codes 77, 43
        ' and 99.
        mCashManager.mJisyaJoho = Data自社情報

        Dim adoM事業所情報_insert As cAdo
        If "" = Data複合.更新キー Then

            For Each adoM事業所情報_insert In New SelectAppend("M_登録情報_サービス事業者", adoObj)

                Data複合.更新キー = Guid.NewGuid().ToString()
                adoM事業所情報_insert.Append()

                adoM事業所情報_insert.Save_1レコード(Data複合)
                Dim isUpdate As Boolean = False
                ' isUpdate starts False and is checked after SaveData_Extra. Update runs only when
                ' that call reports True.
                Data複合.SaveData_Extra(adoM事業所情報_insert, isUpdate)

                If isUpdate Then adoM事業所情報_insert.Update()
            Next adoM事業所情報_insert
        End If

        Dim adoM事業所情報 As cAdo
        ' Each provider row replaces the cached object, so after the loop it holds the last row
        ' returned.
        For Each adoM事業所情報 In New SelectAll("M_登録情報_サービス事業者", , , adoObj)
            m居宅支援事業所情報 = New cCashJigyosyo
            m居宅支援事業所情報.LoadData_Ado(adoM事業所情報)
        Next adoM事業所情報
        ' Clears the stored trial install time once the provider data is in place.
        PropDB.FC_体験版用インストール日時 = Nothing


        Dim M管理 As cAdo
        Dim FC_ライセンス文字列 As String

        ' This string is written into Ver5認証番号 of every K_管理情報 row below, together with a fixed
        ' expiry date.
        FC_ライセンス文字列 = "<LICENSE_KEY>"

        ' Each row returned for K_管理情報 gets the provider number chosen above, including one taken
        ' over from the own-office row.
        For Each M管理 In New SelectUpdate("K_管理情報", "", adoObj)

            M管理.SetString("事業所番号", 事業所番号)
            M管理.SetString("Ver5認証番号", FC_ライセンス文字列)
            M管理.SetDate("認証期限日付", #9/24/2014#)
            M管理.Update()
        Next M管理

    End Sub
    ''' <summary>
    ''' Adds a second provider flagged for codes 43, 14, 17 and 31 with default visit-rehab and
    ''' equipment settings. Its number is "88" followed by the timestamp string minus its first six
    ''' characters, so each call at a different time yields a different key.
    ''' </summary>
    Private Sub s_create事業所情報_複合型サービス_他事業所分(ByVal adoObj As cAdo)
        Dim PK_事業所 As String
        Dim 事業所番号 As String
        '複合型サービスAdo.
        事業所番号 = "88" & Mid(fc.d日付関係.__西暦YYYYMMDDHHMMSS_内部用(fc.d日付関係.当日()), 7)
        PK_事業所 = 事業所番号 & "_0"

        Dim Data複合 As New cデータ_登録_事業所

        Dim adoData事業所 As cAdo
        ' The search uses the freshly built key, so a provider is found only if one was created
        ' under the same timestamp value.
        For Each adoData事業所 In New SelectAll( _
            "M_登録情報_サービス事業者", _
            String.Format("[PK_サービス事業者] = '{0}'", Replace(PK_事業所, "'", "''")), , _
            Nothing _
        )
            adoData事業所.Load_1レコード(Data複合)
        Next adoData事業所

        Data複合(43) = True
        Data複合(14) = True
        Data複合(17) = True
        Data複合(31) = True


        ' The insert happens only when no provider with this key exists. A repeated key leaves the
        ' stored record untouched.
        If "" = Data複合.更新キー Then

            With Data複合
                .PK_サービス事業者 = PK_事業所

                .有効フラグ = True

                .事業所番号 = 事業所番号
                .名称 = "他事業所センター"
                .名称_ﾌﾘｶﾞﾅ = "ﾀｼﾞｷﾞｮｳｼｮｾﾝﾀｰ"


                .地域区分 = "7.３級地"
                .事業区分 = "1.指定"

                .詳細_ｻｰﾋﾞｽ計画_特別地域 = cVal._1なし()
                .詳細_ｻｰﾋﾞｽ計画_特定事業所加算 = cVal._1なし()
                .詳細_ｻｰﾋﾞｽ計画_中山間地域加算_地域 = cVal._1非該当()
                .詳細_ｻｰﾋﾞｽ計画_中山間地域加算_規模 = cVal._1非該当()


                .詳細_H15_訪問リハ_施設区分 = "1.病院又は診療所"
                .詳細_訪問リハ_サービス提供体制強化加算 = cVal._2あり()
                .詳細_訪問リハ_同一建物に居住する利用者の減算 = cVal._1なし()

                .詳細_福祉用具_特別地域 = cVal._1なし()
                .詳細_福祉用具_中山間地域加算_地域 = cVal._1非該当()
                .詳細_福祉用具_中山間地域加算_規模 = cVal._1非該当()

            End With

            Dim adoM事業所情報_insert As cAdo
            For Each adoM事業所情報_insert In New SelectAppend("M_登録情報_サービス事業者", adoObj)
                adoM事業所情報_insert.Append()

                Data複合.更新キー = Guid.NewGuid().ToString()
                Dim isUpdate As Boolean = False
                Data複合.SaveData_Extra(adoM事業所情報_insert, isUpdate)

                adoM事業所情報_insert.Save_1レコード(Data複合)
            Next adoM事業所情報_insert
        End If

    End Sub

    ''' <summary>
    ''' Extends the provider linked through own-office code 43 with default details for each
    ''' selected service code and its paired code. It points the matching own-office codes at that
    ''' provider and saves both tables. A passed array must have an upper bound of at least 99,
    ''' because the loop reads indexes 11 to 99.
    ''' </summary>
    Private Sub s_create事業所情報_居宅版(ByVal adoObj As cAdo, ByVal iサービス種類List_Nothingなら全サービス種類() As Boolean)
        Dim Data事業所複合利用者 As New cデータ_登録_事業所

        Dim Data自社データ As New cデータ_登録_自社情報

        Dim PK_事業所 As String

        Dim adoM自社情報 As cAdo
        For Each adoM自社情報 In New SelectAll("M_登録情報_自社", , , adoObj)
            adoM自社情報.Load_1レコード(Data自社データ)
        Next adoM自社情報
        ' This reads the key that s_create事業所情報_複合型サービス writes into 自己_PK_事業所_43, so that method
        ' must have saved it first for the search to find a record.
        PK_事業所 = Data自社データ.自己_PK_事業所_43


        Dim adoM複合利用者 As cAdo
        For Each adoM複合利用者 In New SelectAll( _
            "M_登録情報_サービス事業者", _
            mV4_Ado.SQL_検索_FK_事業所(PK_事業所, False), , _
            Nothing _
        )
            adoM複合利用者.Load_1レコード(Data事業所複合利用者)

            Dim s As String
            For Each s In m事業所情報_サービス種類_項目名List
                ' Each listed column is copied into the indexer slot named by characters 3–4 of
                ' its name. For example, a name whose third and fourth characters are "15" sets
                ' slot 15 from that column.
                Data事業所複合利用者(fc.ToInt(Mid(s, 3, 2), False)) = adoM複合利用者.GetBoolean(s)
            Next

            ' Only the first matching provider is loaded.
            Exit For
        Next adoM複合利用者

        Dim 事業所番号 As String
        事業所番号 = Mid(fc.d日付関係.__西暦YYYYMMDDHHMMSS_内部用(fc.d日付関係.当日()), 7)

        '新しい事業所はすべてのサービス種類.
        If iサービス種類List_Nothingなら全サービス種類 Is Nothing Then
            ' ReDim (99) gives slots 0–99, all False, so the loop below stays in range and only
            ' the codes set next are built.
            ReDim iサービス種類List_Nothingなら全サービス種類(99)

            iサービス種類List_Nothingなら全サービス種類(11) = True
            iサービス種類List_Nothingなら全サービス種類(12) = True
            iサービス種類List_Nothingなら全サービス種類(13) = True
            iサービス種類List_Nothingなら全サービス種類(14) = True
            iサービス種類List_Nothingなら全サービス種類(15) = True
            iサービス種類List_Nothingなら全サービス種類(16) = True
            iサービス種類List_Nothingなら全サービス種類(17) = True
            iサービス種類List_Nothingなら全サービス種類(31) = True


            iサービス種類List_Nothingなら全サービス種類(72) = True

            ' Code 76 is added only when the loaded provider already has it flagged.
            If Data事業所複合利用者(76) Then
                iサービス種類List_Nothingなら全サービス種類(76) = True
            End If
        End If

        '------------------
        '全事業所作る.
        Dim i As Integer
        For i = 11 To 99
            ' Codes left False are skipped. Codes with no Case below are still flagged, but get no
            ' default details.
            If Not iサービス種類List_Nothingなら全サービス種類(i) Then Continue For

            Data事業所複合利用者(i) = True

            ' The code returned by Get居宅To予防_サービス種類 is flagged as well. Each Case below also links
            ' its paired own-office field (61–67, 74 or 34).
            Data事業所複合利用者(c請求_基本.Get居宅To予防_サービス種類(i)) = True

            Dim Data自社 As cデータ_登録_自社情報
            Data自社 = Data自社データ


            Select Case i
                Case 11
                    With Data事業所複合利用者
                        .詳細_訪問介護_日中の身体介護20分未満体制 = cVal._1なし()
                        .詳細_訪問介護_サービス提供責任者体制 = cVal._1減算なし()
                        .詳細_H15_訪問介護_身体介護 = True
                        .詳細_H15_訪問介護_生活援助 = True
                        .詳細_H15_訪問介護_通院等乗降介助 = True
                        .詳細_訪問介護_特別地域 = cVal._1なし()
                        .詳細_訪問介護_中山間地域加算_規模 = cVal._1非該当()
                        .詳細_訪問介護_中山間地域加算_地域 = cVal._1非該当()
                        .詳細_訪問介護_事業所加算 = cVal._1なし()
                        .詳細_訪問介護_介護職員処遇改善加算 = cVal._1なし()
                        .詳細_訪問介護_同一建物に居住する利用者の減算 = cVal._1なし()


                        Data自社.自己_PK_事業所_11 = PK_事業所
                        ' Mid(…, 1, 10) keeps the first ten characters of the key. For a key like
                        ' "7714012345_0" that gives "7714012345", which the paired code reuses.
                        Data自社.自己_事業所番号_11 = Mid(Data自社.自己_PK_事業所_11, 1, 10)
                        .詳細_介護予防訪問介護_サービス提供責任者体制 = cVal._1減算なし()
                        .詳細_介護予防訪問介護_中山間地域加算_規模 = cVal._1非該当()
                        .詳細_介護予防訪問介護_中山間地域加算_地域 = cVal._1非該当()
                        .詳細_介護予防訪問介護_特別地域 = cVal._1なし()
                        .詳細_介護予防訪問介護_介護職員処遇改善加算 = cVal._1なし()
                        .詳細_介護予防訪問介護_同一建物に居住する利用者の減算 = cVal._1なし()
                        Data自社.自己_PK_事業所_61 = PK_事業所
                        Data自社.自己_事業所番号_61 = Mid(Data自社.自己_PK_事業所_11, 1, 10)
                    End With
                Case 12
                    With Data事業所複合利用者
                        .詳細_訪問入浴_サービス提供体制強化加算 = cVal._1なし()
                        .詳細_訪問入浴_特別地域 = cVal._1なし()
                        .詳細_訪問入浴_中山間地域加算_規模 = cVal._1非該当()
                        .詳細_訪問入浴_中山間地域加算_地域 = cVal._1非該当()
                        .詳細_訪問入浴_介護職員処遇改善加算 = cVal._1なし()
                        .詳細_訪問入浴_同一建物に居住する利用者の減算 = cVal._1なし()
                        Data自社.自己_PK_事業所_12 = PK_事業所
                        Data自社.自己_事業所番号_12 = Mid(Data自社.自己_PK_事業所_12, 1, 10)
                        .詳細_介護予防訪問入浴_サービス提供体制強化加算 = cVal._1なし()
                        .詳細_介護予防訪問入浴_特別地域 = cVal._1なし()
                        .詳細_介護予防訪問入浴_中山間地域加算_規模 = cVal._1非該当()
                        .詳細_介護予防訪問入浴_中山間地域加算_地域 = cVal._1非該当()
                        .詳細_介護予防訪問入浴_介護職員処遇改善加算 = cVal._1なし()
                        .詳細_介護予防訪問入浴_同一建物に居住する利用者の減算 = cVal._1なし()
                        Data自社.自己_PK_事業所_62 = PK_事業所
                        Data自社.自己_事業所番号_62 = Mid(Data自社.自己_PK_事業所_12, 1, 10)
                    End With
                Case 13
                    With Data事業所複合利用者
                        .詳細_訪問看護_同一建物に居住する利用者の減算 = cVal._1なし()
                        .詳細_訪問看護_サービス提供体制強化加算 = cVal._1なし()
                        .詳細_訪問看護_ターミナルケア体制 = cVal._2あり()
                        .詳細_訪問看護_緊急時訪問看護加算 = cVal._2あり()
                        .詳細_訪問看護_施設区分 = "1.訪問看護ステーション"
                        .詳細_訪問看護_特別管理体制 = cVal._2対応可()
                        .詳細_訪問看護_特別地域 = cVal._1なし()
                        .詳細_訪問看護_中山間地域加算_規模 = cVal._1非該当()
                        .詳細_訪問看護_中山間地域加算_地域 = cVal._1非該当()
                        .詳細_訪問看護_施設区分_定期巡回随時訪問介護看護事業所と連携 = True


                        Data自社.自己_PK_事業所_13 = PK_事業所
                        Data自社.自己_事業所番号_13 = Mid(Data自社.自己_PK_事業所_13, 1, 10)
                        .詳細_介護予防訪問看護_同一建物に居住する利用者の減算 = cVal._1なし()
                        .詳細_介護予防訪問看護_サービス提供体制強化加算 = cVal._1なし()
                        .詳細_介護予防訪問看護_緊急時訪問看護加算 = cVal._2あり()
                        .詳細_介護予防訪問看護_施設区分 = "1.訪問看護ステーション"
                        .詳細_介護予防訪問看護_特別管理 = cVal._2対応可()
                        .詳細_介護予防訪問看護_特別地域 = cVal._1なし()
                        .詳細_介護予防訪問看護_中山間地域加算_規模 = cVal._1非該当()
                        .詳細_介護予防訪問看護_中山間地域加算_地域 = cVal._1非該当()
                        Data自社.自己_PK_事業所_63 = PK_事業所
                        Data自社.自己_事業所番号_63 = Mid(Data自社.自己_PK_事業所_13, 1, 10)
                    End With
                Case 14
                    With Data事業所複合利用者
                        .詳細_H15_訪問リハ_施設区分 = "1.病院又は診療所"
                        .詳細_訪問リハ_サービス提供体制強化加算 = cVal._1なし()
                        .詳細_訪問リハ_同一建物に居住する利用者の減算 = cVal._1なし()
                        Data自社.自己_PK_事業所_14 = PK_事業所
                        Data自社.自己_事業所番号_14 = Mid(Data自社.自己_PK_事業所_14, 1, 10)
                        .詳細_介護予防訪問リハ_サービス提供体制強化加算 = cVal._1なし()
                        .詳細_介護予防訪問リハ_施設区分 = "1.病院又は診療所"
                        .詳細_介護予防訪問リハ_同一建物に居住する利用者の減算 = cVal._1なし()
                        Data自社.自己_PK_事業所_64 = PK_事業所
                        Data自社.自己_事業所番号_64 = Mid(Data自社.自己_PK_事業所_14, 1, 10)
                    End With
                Case 15
                    With Data事業所複合利用者
                        .詳細_H15_通所介護_職員欠員 = cVal._1なし()
                        .詳細_H15_通所介護_時間延長 = cVal._2対応可()
                        .詳細_通所介護_サービス提供体制強化加算 = cVal._1なし()
                        .詳細_通所介護_栄養マネジメント体制 = cVal._2あり()
                        .詳細_通所介護_開始時間 = #12/31/2000 9:00:00 AM#
                        .詳細_通所介護_終了時間 = #12/31/2000 7:00:00 PM#
                        .詳細_通所介護_機能訓練体制 = cVal._2あり()
                        .詳細_通所介護_口腔機能 = cVal._2あり()
                        .詳細_通所介護_若年性認知症利用者受入加算 = cVal._2あり()
                        .詳細_通所介護_入浴介助 = cVal._2あり()
                        .詳細_通所介護_平成24年度_施設区分 = "4.通常規模型事業所"
                        .詳細_通所介護_平成25年度_施設区分 = .詳細_通所介護_平成24年度_施設区分
                        .詳細_通所介護_平成26年度_施設区分 = .詳細_通所介護_平成24年度_施設区分
                        .詳細_通所介護_介護職員処遇改善加算 = cVal._1なし()
                        .詳細_通所介護_機能訓練体制 = cVal._1なし()
                        Data自社.自己_PK_事業所_15 = PK_事業所
                        Data自社.自己_事業所番号_15 = Mid(Data自社.自己_PK_事業所_15, 1, 10)
                        .詳細_介護予防通所介護_サービス提供体制強化加算 = cVal._1なし()
                        .詳細_介護予防通所介護_運動器機能 = cVal._2あり()
                        .詳細_介護予防通所介護_栄養改善体制 = cVal._2あり()
                        .詳細_介護予防通所介護_口腔機能 = cVal._2あり()
                        .詳細_介護予防通所介護_開始時間 = #12/31/2000 9:30:00 AM#
                        .詳細_介護予防通所介護_終了時間 = #12/31/2000 4:00:00 PM#
                        .詳細_介護予防通所介護_事業所評価 = cVal._1なし()
                        .詳細_介護予防通所介護_若年性認知症利用者受入加算 = cVal._2あり()
                        .詳細_介護予防通所介護_職員欠員 = cVal._1なし()
                        .詳細_介護予防通所介護_介護職員処遇改善加算 = cVal._1なし()
                        .詳細_介護予防通所介護_生活機能向上グループ活動加算 = cVal._1なし()
                        Data自社.自己_PK_事業所_65 = PK_事業所
                        Data自社.自己_事業所番号_65 = Mid(Data自社.自己_PK_事業所_15, 1, 10)
                    End With
                ' Code 72 is paired with own-office code 74 rather than a 6x code, and the 74
                ' number is cut from the 72 key.
                Case 72
                    With Data事業所複合利用者
                        .詳細_地域密着通所介護_サービス提供体制強化加算 = cVal._1なし()
                        .詳細_地域密着通所介護_栄養改善体制 = cVal._1なし()
                        .詳細_地域密着通所介護_開始時間 = #12/31/2000 9:15:00 AM#
                        .詳細_地域密着通所介護_終了時間 = #12/31/2000 3:15:00 PM#
                        .詳細_地域密着通所介護_機能訓練体制 = cVal._2あり()
                        .詳細_地域密着通所介護_口腔機能 = cVal._2あり()
                        .詳細_地域密着通所介護_時間延長 = cVal._2対応可()
                        .詳細_地域密着通所介護_若年性認知症利用者受入加算 = cVal._2あり()
                        .詳細_地域密着通所介護_職員欠員 = cVal._1なし()
                        .詳細_地域密着通所介護_入浴介助 = cVal._2あり()
                        .詳細_地域密着通所介護_施設区分 = "1.単独型"
                        .詳細_地域密着通所介護_介護職員処遇改善加算 = cVal._1なし()


                        Data自社.自己_PK_事業所_72 = PK_事業所
                        Data自社.自己_事業所番号_72 = Mid(Data自社.自己_PK_事業所_72, 1, 10)
                        .詳細_介護予防地域密着通所介護_サービス提供体制強化加算 = cVal._1なし()
                        .詳細_介護予防地域密着通所介護_栄養改善体制 = cVal._1なし()
                        .詳細_介護予防地域密着通所介護_開始時間 = #12/31/2000 9:15:00 AM#
                        .詳細_介護予防地域密着通所介護_終了時間 = #12/31/2000 3:15:00 PM#
                        .詳細_介護予防地域密着通所介護_機能訓練体制 = cVal._2あり()
                        .詳細_介護予防地域密着通所介護_口腔機能 = cVal._2あり()
                        .詳細_介護予防地域密着通所介護_時間延長 = cVal._2対応可()
                        .詳細_介護予防地域密着通所介護_若年性認知症利用者受入加算 = cVal._2あり()
                        .詳細_介護予防地域密着通所介護_職員欠員 = cVal._1なし()
                        .詳細_介護予防地域密着通所介護_入浴介助 = cVal._2あり()
                        .詳細_介護予防地域密着通所介護_施設区分 = "1.単独型"
                        .詳細_介護予防地域密着通所介護_介護職員処遇改善加算 = cVal._1なし()


                        Data自社.自己_PK_事業所_74 = PK_事業所
                        Data自社.自己_事業所番号_74 = Mid(Data自社.自己_PK_事業所_72, 1, 10)
                    End With
                Case 16
                    With Data事業所複合利用者
                        .詳細_通所リハ_施設区分_病院または老健 = "2.介護老人保健施設"
                        .詳細_H15_通所リハ_職員欠員 = cVal._1なし()
                        .詳細_通所リハ_サービス提供体制強化加算 = cVal._1なし()
                        .詳細_通所リハ_栄養マネジメント体制 = cVal._2あり()
                        .詳細_通所リハ_開始時間 = #12/31/2000 9:00:00 AM#
                        .詳細_通所リハ_終了時間 = #12/31/2000 3:00:00 PM#
                        .詳細_通所リハ_口腔機能 = cVal._2あり()
                        .詳細_通所リハ_時間延長 = cVal._2対応可()
                        .詳細_通所リハ_若年性認知症利用者受入加算 = cVal._2あり()
                        .詳細_通所リハ_入浴介助 = cVal._2あり()
                        .詳細_通所リハ_認知症短期集中リハビリテーション加算 = cVal._2あり()
                        .詳細_通所リハ_平成24年度_施設区分 = "4.通常規模の事業所"
                        .詳細_通所リハ_平成25年度_施設区分 = .詳細_通所リハ_平成24年度_施設区分
                        .詳細_通所リハ_平成26年度_施設区分 = .詳細_通所リハ_平成24年度_施設区分
                        .詳細_通所リハ_介護職員処遇改善加算 = cVal._1なし()
                        Data自社.自己_PK_事業所_16 = PK_事業所
                        Data自社.自己_事業所番号_16 = Mid(Data自社.自己_PK_事業所_16, 1, 10)
                        .詳細_介護予防通所リハ_施設区分_病院または老健 = "2.介護老人保健施設"
                        .詳細_介護予防通所リハ_サービス提供体制強化加算 = cVal._1なし()
                        .詳細_介護予防通所リハ_運動器機能 = cVal._2あり()
                        .詳細_介護予防通所リハ_栄養改善体制 = cVal._2あり()
                        .詳細_介護予防通所リハ_口腔機能 = cVal._2あり()
                        .詳細_介護予防通所リハ_開始時間 = #12/31/2000 9:30:00 AM#
                        .詳細_介護予防通所リハ_終了時間 = #12/31/2000 2:00:00 PM#
                        .詳細_介護予防通所リハ_事業所評価 = cVal._1なし()
                        .詳細_介護予防通所リハ_若年性認知症利用者受入加算 = cVal._2あり()
                        .詳細_介護予防通所リハ_職員欠員 = cVal._1なし()
                        .詳細_介護予防通所リハ_介護職員処遇改善加算 = cVal._1なし()
                        .詳細_介護予防通所リハ_施設区分_病院または老健 = "2.介護老人保健施設"
                        Data自社.自己_PK_事業所_66 = PK_事業所
                        Data自社.自己_事業所番号_66 = Mid(Data自社.自己_PK_事業所_16, 1, 10)
                    End With
                Case 17
                    With Data事業所複合利用者
                        .詳細_福祉用具_特別地域 = cVal._1なし()
                        .詳細_福祉用具_中山間地域加算_地域 = cVal._1非該当()
                        .詳細_福祉用具_中山間地域加算_規模 = cVal._1非該当()
                        Data自社.自己_PK_事業所_17 = PK_事業所
                        Data自社.自己_事業所番号_17 = Mid(Data自社.自己_PK_事業所_17, 1, 10)

                        .詳細_介護予防福祉用具_特別地域 = cVal._1なし()
                        .詳細_介護予防福祉用具_中山間地域加算_地域 = cVal._1非該当()
                        .詳細_介護予防福祉用具_中山間地域加算_規模 = cVal._1非該当()
                        Data自社.自己_PK_事業所_67 = PK_事業所
                        Data自社.自己_事業所番号_67 = Mid(Data自社.自己_PK_事業所_17, 1, 10)
                    End With
                ' Code 31 only links own-office codes 31 and 34; no provider detail fields are
                ' set.
                Case 31
                    Data自社.自己_PK_事業所_31 = PK_事業所
                    Data自社.自己_事業所番号_31 = Mid(Data自社.自己_PK_事業所_31, 1, 10)
                    Data自社.自己_PK_事業所_34 = PK_事業所
                    Data自社.自己_事業所番号_34 = Mid(Data自社.自己_PK_事業所_31, 1, 10)
            End Select
        Next

        Dim adoM自社情報_更新 As cAdo
        ' Every own-office row returned by the update cursor is overwritten with Data自社データ.
        For Each adoM自社情報_更新 In New SelectUpdate("M_登録情報_自社", , adoObj)
            adoM自社情報_更新.Save_1レコード(Data自社データ)
        Next adoM自社情報_更新

        Dim adoM事業所情報_更新 As cAdo
        ' Only the first provider matching the code-43 key is saved; Exit For stops after one.
        ' Update runs when SaveData_Extra sets isUpdate.
        For Each adoM事業所情報_更新 In New SelectUpdate("M_登録情報_サービス事業者", mV4_Ado.SQL_検索_FK_事業所(PK_事業所, False), adoObj)
            adoM事業所情報_更新.Save_1レコード(Data事業所複合利用者)
            Dim isUpdate As Boolean = False
            Data事業所複合利用者.SaveData_Extra(adoM事業所情報_更新, isUpdate)
            If isUpdate Then adoM事業所情報_更新.Update()
            Exit For
        Next adoM事業所情報_更新
    End Sub

#End Region
#Region " 利用者作成後 "
    ''' <summary>
    ''' Takes the next registration number from K_管理情報, derives the user key from it, and appends
    ''' riyosyaData as a new M_利用者_個人 row.
    ''' </summary>
    Private Sub s_create利用者基本情報(ByVal adoObj As cAdo, ByVal riyosyaData As cデータ_利用者_基本)
        Dim 新登録番号 As Integer = 0

        Dim adoK管理 As cAdo
        ' The counter is raised and written back before the user row is added. Every returned
        ' K_管理情報 row is updated, and the last one sets 新登録番号.
        For Each adoK管理 In New SelectUpdate("K_管理情報", "", adoObj)
            新登録番号 = mAdo.Null2Int(adoK管理.GetInt("登録番号")) + 1
            '登録番号の更新
            adoK管理.SetInt("登録番号", 新登録番号)
            adoK管理.Update()
        Next adoK管理

        With riyosyaData
            '更新キーの生成．Appendメソッドより前に行う必要あり
            .更新キー = Guid.NewGuid().ToString()
            .有効フラグ = True
            ' Stored 41 becomes 42 and "KY000042". Format pads to at least six digits, so 1000000
            ' would give seven.
            .PK_利用者 = "KY" & Format(新登録番号, "000000")
            'FK_利用者_サービス種類別名を使ったのはこの段階だけ.
            mFK_利用者_新規追加後 = .PK_利用者
        End With

        Dim adoM個人 As cAdo
        ' Each row from the append cursor gets a fresh record holding riyosyaData.
        For Each adoM個人 In New SelectAppend("M_利用者_個人", adoObj)
            adoM個人.Append()
            adoM個人.Save_1レコード(riyosyaData)
        Next adoM個人

    End Sub
#End Region


End Class
