' Generates a month of test data. It first settles on an insurer, a staff member with a SenmonCode
' and an office with service 43, calling the insurer and staff creators only when no entry is
' found. Under a user lock on the connection, it clears the month's schedules and adds each
' selected service type, with its settings, to shared provider records, saving after each block.
' It then creates schedules for each selected type. On success it can expand the month into
' monthly schedules, actuals and billing, and copy them to the next month. The form fields
' mデータ_保険者 and mデータ_職員 carry the chosen insurer and staff into the helpers.
Partial Public Class dlg利用者追加
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' i作成年月 is a Western-calendar year-month integer: the code turns it into a month-start date
    ''' for labels and start dates. i作成_サービス種類List is indexed directly by service-type code, up to
    ''' 77, so it needs an upper bound of at least 77. The index reads from 80 onward sit inside the
    ''' Try, so a shorter array ends in the Catch, which cancels the lock and shows the error.
    ''' Entries for codes that no block below checks have no effect.
    ''' </summary>
    Private Sub s_createテストデータ_平成26年度4月版(ByVal i作成年月 As Integer, ByVal i作成_サービス種類List() As Boolean)
        Dim wCn As cAdo = fc.AdoObj_Upd

        Dim wWork As d請求計算_進行状況
        Dim ca事業所 As cCashJigyosyo
        Dim jj事業所数 As Integer
        Dim jj作成数 As Integer

        ' Every non-Nothing entry is assigned to mデータ_保険者 as the loop walks, and the loop stops at
        ' the entry with the matching name. If no name matches, the field ends up holding the last
        ' non-Nothing entry rather than Nothing. An empty list leaves whatever value the field
        ' already had.
        For Each wHoken As cデータ_保険者 In mCashManager.mHokensyaJoho
            If wHoken Is Nothing Then Continue For
            mデータ_保険者 = wHoken
            If mデータ_保険者.保険者名 = "川崎市麻生区" Then
                Exit For
            End If
        Next
        ' This is reached only when the loop assigned nothing and the field held no earlier value.
        ' In that case the creator is called with the unlocked connection.
        If mデータ_保険者 Is Nothing Then
            s_create保険者情報_麻生区と都筑区(wCn)
        End If
        ' The first non-Nothing staff entry with a non-empty SenmonCode is taken. When none
        ' qualifies, mデータ_職員 keeps any value it held before this call.
        For Each wTanto As cデータ_ログイン In mCashManager.mSyokuinJoho
            If wTanto Is Nothing Then Continue For
            If wTanto.SenmonCode <> "" Then
                mデータ_職員 = wTanto
                Exit For
            End If
        Next
        If mデータ_職員 Is Nothing Then
            s_create職員情報_ケアマネジャー(wCn)
        End If
        ' This check covers a staff value left over from an earlier call, or one supplied by the
        ' creator, that has no SenmonCode. No lock has been taken yet, so exiting here needs no
        ' cleanup.
        If mデータ_職員.SenmonCode = "" Then
            MsgBox("ケアマネジャーでない " & mデータ_職員.氏名)
            Exit Sub
        End If

        ' The office whose PK is stored in the own-company settings is preferred. An empty
        ' PK_サービス事業者 on the result is treated as "not found", which sends the code to the fallback
        ' search.
        ca事業所 = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.mJisyaJoho.自己_PK_事業所_43)
        If ca事業所.PK_サービス事業者 = "" Then
            ' The fallback takes the first entry that is non-Nothing, has a non-empty 有効フラグ and
            ' reports GetTantoService(43) as True. Entries that fail any of these checks are
            ' skipped.
            For Each wJigyo As cCashJigyosyo In mCashManager.mJigyosyoJoho_V2
                If wJigyo Is Nothing Then Continue For
                If wJigyo.有効フラグ = "" Then Continue For
                If wJigyo.GetTantoService(43) Then
                    ca事業所 = wJigyo
                    Exit For
                End If
            Next
        End If
        ' This test runs again after the fallback, so it fires only when both the direct lookup
        ' and the search found nothing. Like the earlier exits, it leaves before the lock is
        ' taken.
        If ca事業所.PK_サービス事業者 = "" Then
            MsgBox("居宅介護支援事業所なし")
            Exit Sub
        End If

        ' jj作成数 starts at zero and is handed to every schedule-creation call below as a shared
        ' running count.
        jj作成数 = 0
        jj事業所数 = 133

        ' From here on, every way out of the method must release this lock. The clear failure
        ' cancels it, the Catch cancels it, and the success path unlocks it at 845.
        wCn = mLock.LockDB(en.LOCK_TYPE.LOCK_RIYOSYA)

        ' The month's weekly and monthly schedules are cleared before any provider or schedule
        ' data is written, so a rerun for the same month starts from empty. The progress window
        ' does not exist yet, so this failure path only releases the lock.
        If clear週間_月間_スケジュール(wCn, i作成年月) = False Then
            MsgBox("DBデータのクリーンアップに失敗しました。")
            mLock.CancelLockDB(wCn)
            Exit Sub
        End If


        ' The progress window is shown modeless, owned by this form. Refresh and _DoEvents let it
        ' paint its message before the long synchronous work ties up the UI thread.
        wWork = New d請求計算_進行状況
        wWork.Total利用者数 = 9999
        wWork.lblMsg.Text = "平成26年度4月版のためのテストデータを作成します..."
        wWork.lblMsg.Refresh()
        wWork.Show(Me)
        fc._DoEvents()

        Try
            ' 30 provider records are requested. The blocks below index up to wJi(17), so the
            ' returned array must hold at least 18 entries. The same objects are reused for every
            ' service type: wJi(0), for example, takes on code 11, then 61, then 12, and so on.
            Dim wJi As cデータ_登録_事業所() = s_createサービス事業所_Forサービスコード生成用(wCn, 30)
            Dim wJi1 As cデータ_登録_事業所 = Nothing
            Dim i1 As Integer = 0

            '************************************************************************************
            i1 = 11
            ' Each block follows one pattern. The record's default indexed property is set True
            ' for the code, and the display name becomes the short service name plus a suffix. The
            ' detail settings for that service follow, and then the record is written back.
            If i作成_サービス種類List(i1) Then
                wJi1 = wJi(0)
                With wJi1
                    wJi1(i1) = True
                    .サービス種類nn_名称(i1) = c請求_基本.Getサービス種類名称(i1, en.Getサービス種類名称_オプション.短縮名) & "センター"
                    .詳細_H15_訪問介護_身体介護 = True
                    .詳細_H15_訪問介護_生活援助 = True
                    .詳細_H15_訪問介護_通院等乗降介助 = True
                    .詳細_訪問介護_特別地域 = cVal._1なし
                    .詳細_訪問介護_中山間地域加算_規模 = cVal._1非該当
                    .詳細_訪問介護_中山間地域加算_地域 = cVal._1非該当
                    .詳細_訪問介護_介護職員処遇改善加算 = cVal._2加算Ⅰ
                    .詳細_訪問介護_日中の身体介護20分未満体制 = cVal._2あり
                    .詳細_訪問介護_同一建物に居住する利用者の減算 = cVal._2あり
                    .詳細_訪問介護_サービス提供責任者体制 = cVal._1減算なし
                    .詳細_訪問介護_事業所加算 = cVal._1なし
                End With
                ' The loop body runs once for each row that the update-key query on M_登録情報_サービス事業者
                ' yields. SaveData_Extra runs before Save_1レコード for each row. Because wJi(0)
                ' collects every earlier service flag, each save writes all the types added to
                ' that record so far.
                For Each wSea As cAdo In New SelectUpdate("M_登録情報_サービス事業者", mV4_Ado.SQL_検索_更新キー(wJi1.更新キー, False), wCn)
                    wJi1.SaveData_Extra(wSea, False)
                    wSea.Save_1レコード(wJi1, Nothing)
                Next
            End If
            '************************************************************************************
            i1 = 61
            If i作成_サービス種類List(i1) Then
                ' wJi(0) already carries code 11 if it was selected, and this block adds 61 to the
                ' same record.
                wJi1 = wJi(0)
                With wJi1
                    wJi1(i1) = True
                    .サービス種類nn_名称(i1) = c請求_基本.Getサービス種類名称(i1, en.Getサービス種類名称_オプション.短縮名) & "センター"
                    .詳細_介護予防訪問介護_特別地域 = cVal._1なし
                    .詳細_介護予防訪問介護_中山間地域加算_規模 = cVal._1非該当
                    .詳細_介護予防訪問介護_中山間地域加算_地域 = cVal._1非該当
                    .詳細_介護予防訪問介護_介護職員処遇改善加算 = cVal._2加算Ⅰ
                    .詳細_介護予防訪問介護_同一建物に居住する利用者の減算 = cVal._2あり
                    .詳細_介護予防訪問介護_サービス提供責任者体制 = cVal._1減算なし
                End With
                For Each wSea As cAdo In New SelectUpdate("M_登録情報_サービス事業者", mV4_Ado.SQL_検索_更新キー(wJi1.更新キー, False), wCn)
                    wJi1.SaveData_Extra(wSea, False)
                    wSea.Save_1レコード(wJi1, Nothing)
                Next
                ' The second record differs from the first only in サービス提供責任者体制, set to 減算あり. Both
                ' records are handed together to the code-61 schedule creator at 735.
                wJi1 = wJi(1)
                With wJi1
                    wJi1(i1) = True
                    .サービス種類nn_名称(i1) = c請求_基本.Getサービス種類名称(i1, en.Getサービス種類名称_オプション.短縮名) & "(責任者２級)センター"
                    .詳細_介護予防訪問介護_特別地域 = cVal._1なし
                    .詳細_介護予防訪問介護_中山間地域加算_規模 = cVal._1非該当
                    .詳細_介護予防訪問介護_中山間地域加算_地域 = cVal._1非該当
                    .詳細_介護予防訪問介護_介護職員処遇改善加算 = cVal._2加算Ⅰ
                    .詳細_介護予防訪問介護_同一建物に居住する利用者の減算 = cVal._2あり
                    .詳細_介護予防訪問介護_サービス提供責任者体制 = cVal._2減算あり
                End With
                For Each wSea As cAdo In New SelectUpdate("M_登録情報_サービス事業者", mV4_Ado.SQL_検索_更新キー(wJi1.更新キー, False), wCn)
                    wJi1.SaveData_Extra(wSea, False)
                    wSea.Save_1レコード(wJi1, Nothing)
                Next
            End If
            '************************************************************************************
            i1 = 12
            If i作成_サービス種類List(i1) Then
                ' Code 12 gets the one record, with no service-system strengthening, 処遇改善 set to
                ' 加算Ⅰ and the same-building reduction turned on.
                wJi1 = wJi(0)
                With wJi1
                    wJi1(i1) = True
                    .サービス種類nn_名称(i1) = c請求_基本.Getサービス種類名称(i1, en.Getサービス種類名称_オプション.短縮名) & "センター"
                    .詳細_訪問入浴_特別地域 = cVal._1なし
                    .詳細_訪問入浴_中山間地域加算_規模 = cVal._1非該当
                    .詳細_訪問入浴_中山間地域加算_地域 = cVal._1非該当
                    .詳細_訪問入浴_サービス提供体制強化加算 = cVal._1なし
                    .詳細_訪問入浴_介護職員処遇改善加算 = cVal._2加算Ⅰ
                    .詳細_訪問入浴_同一建物に居住する利用者の減算 = cVal._2あり
                End With
                For Each wSea As cAdo In New SelectUpdate("M_登録情報_サービス事業者", mV4_Ado.SQL_検索_更新キー(wJi1.更新キー, False), wCn)
                    wJi1.SaveData_Extra(wSea, False)
                    wSea.Save_1レコード(wJi1, Nothing)
                Next
            End If
            '************************************************************************************
            i1 = 62
            If i作成_サービス種類List(i1) Then
                wJi1 = wJi(0)
                With wJi1
                    wJi1(i1) = True
                    .サービス種類nn_名称(i1) = c請求_基本.Getサービス種類名称(i1, en.Getサービス種類名称_オプション.短縮名) & "センター"
                    .詳細_介護予防訪問入浴_特別地域 = cVal._1なし
                    .詳細_介護予防訪問入浴_中山間地域加算_規模 = cVal._1非該当
                    .詳細_介護予防訪問入浴_中山間地域加算_地域 = cVal._1非該当
                    .詳細_介護予防訪問入浴_サービス提供体制強化加算 = cVal._1なし
                    .詳細_介護予防訪問入浴_介護職員処遇改善加算 = cVal._2加算Ⅰ
                    .詳細_介護予防訪問入浴_同一建物に居住する利用者の減算 = cVal._2あり
                End With
                For Each wSea As cAdo In New SelectUpdate("M_登録情報_サービス事業者", mV4_Ado.SQL_検索_更新キー(wJi1.更新キー, False), wCn)
                    wJi1.SaveData_Extra(wSea, False)
                    wSea.Save_1レコード(wJi1, Nothing)
                Next
            End If

            '************************************************************************************
            i1 = 13
            If i作成_サービス種類List(i1) Then
                ' The two code-13 records differ in facility division. wJi(0) is a nursing station
                ' and wJi(1) is a hospital or clinic. Only wJi(0) also gets the linkage flag for a
                ' regular-rounds office, set at 191.
                wJi1 = wJi(0)
                With wJi1
                    wJi1(i1) = True
                    .サービス種類nn_名称(i1) = c請求_基本.Getサービス種類名称(i1, en.Getサービス種類名称_オプション.短縮名) & "ステーション"
                    .詳細_訪問看護_施設区分 = "1.訪問看護ステーション"
                    .詳細_訪問看護_特別地域 = cVal._1なし
                    .詳細_訪問看護_中山間地域加算_規模 = cVal._1非該当
                    .詳細_訪問看護_中山間地域加算_地域 = cVal._1非該当
                    .詳細_訪問看護_サービス提供体制強化加算 = cVal._1なし
                    .詳細_訪問看護_ターミナルケア体制 = cVal._2あり
                    .詳細_訪問看護_緊急時訪問看護加算 = cVal._2あり
                    .詳細_訪問看護_特別管理体制 = cVal._2対応可
                    .詳細_訪問看護_同一建物に居住する利用者の減算 = cVal._2あり
                    .詳細_訪問看護_施設区分_定期巡回随時訪問介護看護事業所と連携 = True
                End With
                For Each wSea As cAdo In New SelectUpdate("M_登録情報_サービス事業者", mV4_Ado.SQL_検索_更新キー(wJi1.更新キー, False), wCn)
                    wJi1.SaveData_Extra(wSea, False)
                    wSea.Save_1レコード(wJi1, Nothing)
                Next
                wJi1 = wJi(1)
                With wJi1
                    wJi1(i1) = True
                    .サービス種類nn_名称(i1) = c請求_基本.Getサービス種類名称(i1, en.Getサービス種類名称_オプション.短縮名) & "診療所"
                    .詳細_訪問看護_施設区分 = "2.病院又は診療所"
                    .詳細_訪問看護_特別地域 = cVal._1なし
                    .詳細_訪問看護_中山間地域加算_規模 = cVal._1非該当
                    .詳細_訪問看護_中山間地域加算_地域 = cVal._1非該当
                    .詳細_訪問看護_サービス提供体制強化加算 = cVal._1なし
                    .詳細_訪問看護_ターミナルケア体制 = cVal._2あり
                    .詳細_訪問看護_緊急時訪問看護加算 = cVal._2あり
                    .詳細_訪問看護_特別管理体制 = cVal._2対応可
                    .詳細_訪問看護_同一建物に居住する利用者の減算 = cVal._2あり
                End With
                For Each wSea As cAdo In New SelectUpdate("M_登録情報_サービス事業者", mV4_Ado.SQL_検索_更新キー(wJi1.更新キー, False), wCn)
                    wJi1.SaveData_Extra(wSea, False)
                    wSea.Save_1レコード(wJi1, Nothing)
                Next
            End If
            '************************************************************************************
            i1 = 63
            If i作成_サービス種類List(i1) Then
                ' The code-63 records mirror code 13: wJi(0) is the station and wJi(1) the
                ' hospital or clinic. There is no regular-rounds linkage here, and the
                ' terminal-care setting is absent.
                wJi1 = wJi(0)
                With wJi1
                    wJi1(i1) = True
                    .サービス種類nn_名称(i1) = c請求_基本.Getサービス種類名称(i1, en.Getサービス種類名称_オプション.短縮名) & "ステーション"
                    .詳細_介護予防訪問看護_施設区分 = "1.訪問看護ステーション"
                    .詳細_介護予防訪問看護_特別地域 = cVal._1なし
                    .詳細_介護予防訪問看護_中山間地域加算_規模 = cVal._1非該当
                    .詳細_介護予防訪問看護_中山間地域加算_地域 = cVal._1非該当
                    .詳細_介護予防訪問看護_サービス提供体制強化加算 = cVal._1なし
                    .詳細_介護予防訪問看護_緊急時訪問看護加算 = cVal._2あり
                    .詳細_介護予防訪問看護_特別管理 = cVal._2対応可
                    .詳細_介護予防訪問看護_同一建物に居住する利用者の減算 = cVal._2あり
                End With
                For Each wSea As cAdo In New SelectUpdate("M_登録情報_サービス事業者", mV4_Ado.SQL_検索_更新キー(wJi1.更新キー, False), wCn)
                    wJi1.SaveData_Extra(wSea, False)
                    wSea.Save_1レコード(wJi1, Nothing)
                Next
                wJi1 = wJi(1)
                With wJi1
                    wJi1(i1) = True
                    .サービス種類nn_名称(i1) = c請求_基本.Getサービス種類名称(i1, en.Getサービス種類名称_オプション.短縮名) & "診療所"
                    .詳細_介護予防訪問看護_施設区分 = "2.病院又は診療所"
                    .詳細_介護予防訪問看護_特別地域 = cVal._1なし
                    .詳細_介護予防訪問看護_中山間地域加算_規模 = cVal._1非該当
                    .詳細_介護予防訪問看護_中山間地域加算_地域 = cVal._1非該当
                    .詳細_介護予防訪問看護_サービス提供体制強化加算 = cVal._1なし
                    .詳細_介護予防訪問看護_緊急時訪問看護加算 = cVal._2あり
                    .詳細_介護予防訪問看護_特別管理 = cVal._2対応可
                    .詳細_介護予防訪問看護_同一建物に居住する利用者の減算 = cVal._2あり
                End With
                For Each wSea As cAdo In New SelectUpdate("M_登録情報_サービス事業者", mV4_Ado.SQL_検索_更新キー(wJi1.更新キー, False), wCn)
                    wJi1.SaveData_Extra(wSea, False)
                    wSea.Save_1レコード(wJi1, Nothing)
                Next
            End If
            '************************************************************************************
            i1 = 14
            If i作成_サービス種類List(i1) Then
                ' The code-14 records differ only in facility division. wJi(0) is set to hospital
                ' or clinic, even though its name suffix is ステーション, and wJi(1) to the health-care
                ' facility for the elderly.
                wJi1 = wJi(0)
                With wJi1
                    wJi1(i1) = True
                    .サービス種類nn_名称(i1) = c請求_基本.Getサービス種類名称(i1, en.Getサービス種類名称_オプション.短縮名) & "ステーション"
                    .詳細_H15_訪問リハ_施設区分 = "1.病院又は診療所"
                    .詳細_訪問リハ_サービス提供体制強化加算 = cVal._1なし
                    .詳細_訪問リハ_同一建物に居住する利用者の減算 = cVal._2あり
                End With
                For Each wSea As cAdo In New SelectUpdate("M_登録情報_サービス事業者", mV4_Ado.SQL_検索_更新キー(wJi1.更新キー, False), wCn)
                    wJi1.SaveData_Extra(wSea, False)
                    wSea.Save_1レコード(wJi1, Nothing)
                Next
                wJi1 = wJi(1)
                With wJi1
                    wJi1(i1) = True
                    .サービス種類nn_名称(i1) = c請求_基本.Getサービス種類名称(i1, en.Getサービス種類名称_オプション.短縮名) & "診療所"
                    .詳細_H15_訪問リハ_施設区分 = "2.介護老人保健施設"
                    .詳細_訪問リハ_サービス提供体制強化加算 = cVal._1なし
                    .詳細_訪問リハ_同一建物に居住する利用者の減算 = cVal._2あり
                End With
                For Each wSea As cAdo In New SelectUpdate("M_登録情報_サービス事業者", mV4_Ado.SQL_検索_更新キー(wJi1.更新キー, False), wCn)
                    wJi1.SaveData_Extra(wSea, False)
                    wSea.Save_1レコード(wJi1, Nothing)
                Next
            End If
            '************************************************************************************
            i1 = 64
            If i作成_サービス種類List(i1) Then
                ' Code 64 repeats the code-14 pair of divisions on the same two records.
                wJi1 = wJi(0)
                With wJi1
                    wJi1(i1) = True
                    .サービス種類nn_名称(i1) = c請求_基本.Getサービス種類名称(i1, en.Getサービス種類名称_オプション.短縮名) & "ステーション"
                    .詳細_介護予防訪問リハ_施設区分 = "1.病院又は診療所"
                    .詳細_介護予防訪問リハ_サービス提供体制強化加算 = cVal._1なし
                    .詳細_介護予防訪問リハ_同一建物に居住する利用者の減算 = cVal._2あり
                End With
                For Each wSea As cAdo In New SelectUpdate("M_登録情報_サービス事業者", mV4_Ado.SQL_検索_更新キー(wJi1.更新キー, False), wCn)
                    wJi1.SaveData_Extra(wSea, False)
                    wSea.Save_1レコード(wJi1, Nothing)
                Next
                wJi1 = wJi(1)
                With wJi1
                    wJi1(i1) = True
                    .サービス種類nn_名称(i1) = c請求_基本.Getサービス種類名称(i1, en.Getサービス種類名称_オプション.短縮名) & "診療所"
                    .詳細_介護予防訪問リハ_施設区分 = "2.介護老人保健施設"
                    .詳細_介護予防訪問リハ_サービス提供体制強化加算 = cVal._1なし
                    .詳細_介護予防訪問リハ_同一建物に居住する利用者の減算 = cVal._2あり
                End With
                For Each wSea As cAdo In New SelectUpdate("M_登録情報_サービス事業者", mV4_Ado.SQL_検索_更新キー(wJi1.更新キー, False), wCn)
                    wJi1.SaveData_Extra(wSea, False)
                    wSea.Save_1レコード(wJi1, Nothing)
                Next
            End If
            '************************************************************************************
            i1 = 15
            If i作成_サービス種類List(i1) Then
                set15通所介護_事業所情報(wCn, i1, wJi(0), "(小)デイサービス", "3.小規模型事業所")
                set15通所介護_事業所情報(wCn, i1, wJi(1), "(通常)デイサービス", "4.通常規模型事業所")
                set15通所介護_事業所情報(wCn, i1, wJi(2), "(大１)デイサービス", "6.大規模型事業所（Ⅰ）")
                set15通所介護_事業所情報(wCn, i1, wJi(3), "(大２)デイサービス", "7.大規模型事業所（Ⅱ）")
                wJi1 = wJi(4)
                With wJi1
                    wJi1(i1) = True
                    .サービス種類nn_名称(i1) = c請求_基本.Getサービス種類名称(i1, en.Getサービス種類名称_オプション.短縮名) & "(療養)デイサービス"
                    .詳細_通所介護_施設区分_優先_療養型通所介護 = True
                    .詳細_H15_通所介護_職員欠員 = cVal._1なし
                    .詳細_H15_通所介護_時間延長 = cVal._2対応可
                    .詳細_通所介護_栄養マネジメント体制 = cVal._1なし
                    .詳細_通所介護_入浴介助 = cVal._1なし
                    .詳細_通所介護_機能訓練体制 = cVal._1なし
                    .詳細_通所介護_口腔機能 = cVal._1なし
                    .詳細_通所介護_若年性認知症利用者受入加算 = cVal._1なし
                    .詳細_通所介護_サービス提供体制強化加算 = cVal._1なし
                    .詳細_通所介護_介護職員処遇改善加算 = cVal._2加算Ⅰ
                End With
                For Each wSea As cAdo In New SelectUpdate("M_登録情報_サービス事業者", mV4_Ado.SQL_検索_更新キー(wJi1.更新キー, False), wCn)
                    wJi1.SaveData_Extra(wSea, False)
                    wSea.Save_1レコード(wJi1, Nothing)
                Next
            End If
            '************************************************************************************
            i1 = 65
            If i作成_サービス種類List(i1) Then
                ' Code 65 uses a single record, with every listed addition off except 処遇改善, which
                ' is 加算Ⅰ.
                wJi1 = wJi(0)
                With wJi1
                    wJi1(i1) = True
                    .サービス種類nn_名称(i1) = c請求_基本.Getサービス種類名称(i1, en.Getサービス種類名称_オプション.短縮名) & "予デイサービス"
                    .詳細_介護予防通所介護_職員欠員 = cVal._1なし
                    .詳細_介護予防通所介護_運動器機能 = cVal._1なし
                    .詳細_介護予防通所介護_口腔機能 = cVal._1なし
                    .詳細_介護予防通所介護_栄養改善体制 = cVal._1なし
                    .詳細_介護予防通所介護_若年性認知症利用者受入加算 = cVal._1なし
                    .詳細_介護予防通所介護_事業所評価 = cVal._1なし
                    .詳細_介護予防通所介護_生活機能向上グループ活動加算 = cVal._1なし
                    .詳細_介護予防通所介護_サービス提供体制強化加算 = cVal._1なし
                    .詳細_介護予防通所介護_介護職員処遇改善加算 = cVal._2加算Ⅰ
                End With
                For Each wSea As cAdo In New SelectUpdate("M_登録情報_サービス事業者", mV4_Ado.SQL_検索_更新キー(wJi1.更新キー, False), wCn)
                    wJi1.SaveData_Extra(wSea, False)
                    wSea.Save_1レコード(wJi1, Nothing)
                Next
            End If
            '************************************************************************************
            i1 = 72
            If i作成_サービス種類List(i1) Then
                ' Three records cover the single, attached and group-home-based divisions. The
                ' same three go to the creator at 775.
                set72認知症通所介護_事業所情報(wCn, i1, wJi(0), "(単独)小規模デイ", "1.単独型")
                set72認知症通所介護_事業所情報(wCn, i1, wJi(1), "(併設)小規模デイサービス", "2.併設型")
                set72認知症通所介護_事業所情報(wCn, i1, wJi(2), "(GH活用型)デイサービス", "3.グループホーム等活用型")
            End If
            '************************************************************************************
            i1 = 74
            If i作成_サービス種類List(i1) Then
                ' The preventive counterpart reuses wJi(0) to wJi(2) with the same three
                ' divisions. A record selected under both codes carries both flags.
                set74予防認知症通所介護_事業所情報(wCn, i1, wJi(0), "予防(単独)小規模デイ", "1.単独型")
                set74予防認知症通所介護_事業所情報(wCn, i1, wJi(1), "予防(併設)小規模デイサービス", "2.併設型")
                set74予防認知症通所介護_事業所情報(wCn, i1, wJi(2), "予防(GH活用型)デイサービス", "3.グループホーム等活用型")
            End If
            '************************************************************************************
            i1 = 16
            If i作成_サービス種類List(i1) Then
                ' Six records combine two facility kinds with three scales. wJi(0) to wJi(2) are
                ' hospital or clinic, and wJi(3) to wJi(5) are health-care facilities. The names
                ' repeat between the two kinds, so only the division tells them apart.
                set16通所リハビリ_事業所情報(wCn, i1, wJi(0), "(通常)デイケア", "1.病院または診療所", "4.通常規模の事業所")
                set16通所リハビリ_事業所情報(wCn, i1, wJi(1), "(大規模Ⅰ)デイケア", "1.病院または診療所", "5.大規模の事業所（Ⅰ）")
                set16通所リハビリ_事業所情報(wCn, i1, wJi(2), "(大規模Ⅱ)デイケア", "1.病院または診療所", "6.大規模の事業所（Ⅱ）")
                set16通所リハビリ_事業所情報(wCn, i1, wJi(3), "(通常)デイケア", "2.介護老人保健施設", "4.通常規模の事業所")
                set16通所リハビリ_事業所情報(wCn, i1, wJi(4), "(大規模Ⅰ)デイケア", "2.介護老人保健施設", "5.大規模の事業所（Ⅰ）")
                set16通所リハビリ_事業所情報(wCn, i1, wJi(5), "(大規模Ⅱ)デイケア", "2.介護老人保健施設", "6.大規模の事業所（Ⅱ）")
            End If
            '************************************************************************************
            i1 = 66
            If i作成_サービス種類List(i1) Then
                ' Two records: a hospital or clinic, and a health-care facility for the elderly.
                set66予防通所リハビリ_事業所情報(wCn, i1, wJi(0), "予)デイケア病院", "1.病院または診療所")
                set66予防通所リハビリ_事業所情報(wCn, i1, wJi(1), "予)デイケア老健センター", "2.介護老人保健施設")
            End If
            '************************************************************************************
            i1 = 71
            If i作成_サービス種類List(i1) Then
                ' Code 71 gets type II, no municipal addition and no 24-hour reporting. 処遇改善 is
                ' 加算Ⅰ and the same-building reduction is on.
                wJi1 = wJi(0)
                With wJi1
                    wJi1(i1) = True
                    .サービス種類nn_名称(i1) = c請求_基本.Getサービス種類名称(i1, en.Getサービス種類名称_オプション.短縮名) & "夜間ヘルプサービス"
                    .詳細_夜間対応型訪問介護_施設区分 = "2.Ⅱ型"
                    .詳細_夜間対応型訪問介護_市町村独自加算 = "1.市町村独自加算なし"
                    .詳細_夜間対応型訪問介護_２４時間通報対応加算 = cVal._1対応不可
                    .詳細_夜間対応型訪問介護_サービス提供体制強化加算 = cVal._1なし
                    .詳細_夜間対応型訪問介護_介護職員処遇改善加算 = cVal._2加算Ⅰ
                    .詳細_夜間対応型訪問介護_同一建物に居住する利用者の減算 = cVal._2あり
                End With
                For Each wSea As cAdo In New SelectUpdate("M_登録情報_サービス事業者", mV4_Ado.SQL_検索_更新キー(wJi1.更新キー, False), wCn)
                    wJi1.SaveData_Extra(wSea, False)
                    wSea.Save_1レコード(wJi1, Nothing)
                Next
            End If
            '************************************************************************************
            i1 = 76
            If i作成_サービス種類List(i1) Then
                wJi1 = wJi(0)
                With wJi1
                    wJi1(i1) = True
                    ' Unlike most blocks, 処遇改善 is set to なし here. Every other addition is also
                    ' off, and the division is the integrated type.
                    .サービス種類nn_名称(i1) = c請求_基本.Getサービス種類名称(i1, en.Getサービス種類名称_オプション.短縮名) & "定期巡回サービス"
                    .詳細_定期巡回随時訪問介護看護_施設区分 = "1.一体型"
                    .詳細_定期巡回随時訪問介護看護_中山間地域加算_規模 = cVal._1非該当
                    .詳細_定期巡回随時訪問介護看護_中山間地域加算_地域 = cVal._1非該当
                    .詳細_定期巡回随時訪問介護看護_特別地域 = cVal._1なし
                    .詳細_定期巡回随時訪問介護看護_特別管理体制 = cVal._1対応不可
                    .詳細_定期巡回随時訪問介護看護_緊急時訪問看護加算 = cVal._1なし
                    .詳細_定期巡回随時訪問介護看護_ターミナルケア体制 = cVal._1なし
                    .詳細_定期巡回随時訪問介護看護_サービス提供体制強化加算 = cVal._1なし
                    .詳細_定期巡回随時訪問介護看護_市町村独自加算 = "1.市町村独自加算なし"
                    .詳細_定期巡回随時訪問介護看護_介護職員処遇改善加算 = cVal._1なし
                End With
                For Each wSea As cAdo In New SelectUpdate("M_登録情報_サービス事業者", mV4_Ado.SQL_検索_更新キー(wJi1.更新キー, False), wCn)
                    wJi1.SaveData_Extra(wSea, False)
                    wSea.Save_1レコード(wJi1, Nothing)
                Next
            End If
            '************************************************************************************
            i1 = 31
            If i作成_サービス種類List(i1) Then
                ' Codes 31 and 34 set only the flag and the name, with no detail settings.
                wJi1 = wJi(0)
                With wJi1
                    wJi1(i1) = True
                    .サービス種類nn_名称(i1) = c請求_基本.Getサービス種類名称(i1, en.Getサービス種類名称_オプション.短縮名) & "療養クリニック"
                End With
                For Each wSea As cAdo In New SelectUpdate("M_登録情報_サービス事業者", mV4_Ado.SQL_検索_更新キー(wJi1.更新キー, False), wCn)
                    wJi1.SaveData_Extra(wSea, False)
                    wSea.Save_1レコード(wJi1, Nothing)
                Next
            End If
            '************************************************************************************
            i1 = 34
            If i作成_サービス種類List(i1) Then
                wJi1 = wJi(0)
                With wJi1
                    wJi1(i1) = True
                    .サービス種類nn_名称(i1) = c請求_基本.Getサービス種類名称(i1, en.Getサービス種類名称_オプション.短縮名) & "予療養クリニック"
                End With
                For Each wSea As cAdo In New SelectUpdate("M_登録情報_サービス事業者", mV4_Ado.SQL_検索_更新キー(wJi1.更新キー, False), wCn)
                    wJi1.SaveData_Extra(wSea, False)
                    wSea.Save_1レコード(wJi1, Nothing)
                Next
            End If

            '************************************************************************************
            i1 = 73
            If i作成_サービス種類List(i1) Then
                wJi1 = wJi(0)
                With wJi1
                    wJi1(i1) = True
                    ' Codes 73, 75 and 77 set their business start date to the first day of the
                    ' creation month, computed from i作成年月.
                    .サービス種類nn_名称(i1) = c請求_基本.Getサービス種類名称(i1, en.Getサービス種類名称_オプション.短縮名) & "小規模ハウス"
                    .詳細_小規模多機能_施設区分 = "1.小規模多機能型居宅介護事業所"
                    .詳細_小規模多機能_職員欠員 = cVal._1なし
                    .詳細_小規模多機能_事業開始日 = fc.d日付関係.西暦YM_Int2Date月初(i作成年月)
                    .詳細_小規模多機能_看護職員配置加算 = cVal._1なし
                    .詳細_小規模多機能_サービス提供体制強化加算 = cVal._1なし
                    .詳細_小規模多機能_市町村独自加算 = "1.市町村独自加算なし"
                    .詳細_小規模多機能_介護職員処遇改善加算 = cVal._2加算Ⅰ
                    .詳細_小規模多機能_同一建物に居住する利用者の減算 = cVal._2あり
                End With
                For Each wSea As cAdo In New SelectUpdate("M_登録情報_サービス事業者", mV4_Ado.SQL_検索_更新キー(wJi1.更新キー, False), wCn)
                    wJi1.SaveData_Extra(wSea, False)
                    wSea.Save_1レコード(wJi1, Nothing)
                Next
            End If
            '************************************************************************************
            i1 = 75
            If i作成_サービス種類List(i1) Then
                wJi1 = wJi(0)
                With wJi1
                    wJi1(i1) = True
                    .サービス種類nn_名称(i1) = c請求_基本.Getサービス種類名称(i1, en.Getサービス種類名称_オプション.短縮名) & "予防小規模ハウス"
                    .詳細_介護予防小規模多機能_施設区分 = "1.小規模多機能型居宅介護事業所"
                    .詳細_介護予防小規模多機能_職員欠員 = cVal._1なし
                    .詳細_介護予防小規模多機能_事業開始日 = fc.d日付関係.西暦YM_Int2Date月初(i作成年月)
                    .詳細_介護予防小規模多機能_サービス提供体制強化加算 = cVal._1なし
                    .詳細_介護予防小規模多機能_介護職員処遇改善加算 = cVal._2加算Ⅰ
                    .詳細_介護予防小規模多機能_同一建物に居住する利用者の減算 = cVal._2あり
                End With
                For Each wSea As cAdo In New SelectUpdate("M_登録情報_サービス事業者", mV4_Ado.SQL_検索_更新キー(wJi1.更新キー, False), wCn)
                    wJi1.SaveData_Extra(wSea, False)
                    wSea.Save_1レコード(wJi1, Nothing)
                Next
            End If
            '************************************************************************************
            i1 = 77
            If i作成_サービス種類List(i1) Then
                wJi1 = wJi(0)
                With wJi1
                    wJi1(i1) = True
                    .サービス種類nn_名称(i1) = c請求_基本.Getサービス種類名称(i1, en.Getサービス種類名称_オプション.短縮名) & "複合型ハウス"
                    .詳細_複合型サービス_職員欠員 = cVal._1なし
                    .詳細_複合型サービス_事業開始日 = fc.d日付関係.西暦YM_Int2Date月初(i作成年月)
                    .詳細_複合型サービス_緊急時訪問看護加算 = cVal._1なし
                    .詳細_複合型サービス_特別管理体制 = cVal._1対応不可
                    .詳細_複合型サービス_ターミナルケア体制 = cVal._1なし
                    .詳細_複合型サービス_サービス提供体制強化加算 = cVal._1なし
                    .詳細_複合型サービス_市町村独自加算 = "1.市町村独自加算なし"
                    .詳細_複合型サービス_介護職員処遇改善加算 = cVal._2加算Ⅰ
                End With
                For Each wSea As cAdo In New SelectUpdate("M_登録情報_サービス事業者", mV4_Ado.SQL_検索_更新キー(wJi1.更新キー, False), wCn)
                    wJi1.SaveData_Extra(wSea, False)
                    wSea.Save_1レコード(wJi1, Nothing)
                Next
            End If
            '************************************************************************************
            i1 = 21
            If i作成_サービス種類List(i1) Then
                wJi1 = wJi(0)
                ' Four records cover single, attached, single-unit and attached-unit. All four are
                ' passed to the schedule creator at 800, and again at 803 for code 24.
                set21短期生活_事業所情報(wCn, i1, wJi(0), "短期生活(単独)ショートステイ", "1.単独型")
                set21短期生活_事業所情報(wCn, i1, wJi(1), "短期生活(併設)ショートステイ", "2.併設型")
                set21短期生活_事業所情報(wCn, i1, wJi(2), "短期生活(単ユ)ショートステイ", "3.単独型ユニット型")
                set21短期生活_事業所情報(wCn, i1, wJi(3), "短期生活(併ユ)ショートステイ", "4.併設型ユニット型")
            End If
            '************************************************************************************
            i1 = 24
            If i作成_サービス種類List(i1) Then
                set24予防短期生活_事業所情報(wCn, i1, wJi(0), "予防短期生活(単独)ショートステイ", "1.単独型")
                set24予防短期生活_事業所情報(wCn, i1, wJi(1), "予防短期生活(併設)ショートステイ", "2.併設型")
                set24予防短期生活_事業所情報(wCn, i1, wJi(2), "予防短期生活(単ユ)ショートステイ", "3.単独型ユニット型")
                set24予防短期生活_事業所情報(wCn, i1, wJi(3), "予防短期生活(併ユ)ショートステイ", "4.併設型ユニット型")
            End If
            '************************************************************************************
            i1 = 22
            If i作成_サービス種類List(i1) Then
                ' Twelve records: wJi(0) to wJi(5) take the conventional type across six facility
                ' divisions, and wJi(6) to wJi(11) take the home-strengthened type across the same
                ' six. All twelve go to the creator at 806.
                set22短期老健_事業所情報(wCn, i1, wJi(0), "老健(Ⅰ・従来型)ショートステイ", "1.介護老人保健施設", "1.従来型")
                set22短期老健_事業所情報(wCn, i1, wJi(1), "老健(Ⅰユ・従来型)ショートステイ", "2.ユニット型介護老人保健施設", "1.従来型")
                set22短期老健_事業所情報(wCn, i1, wJi(2), "老健(Ⅱ・従来型)ショートステイ", "5.介護老人保健施設（Ⅱ）", "1.従来型")
                set22短期老健_事業所情報(wCn, i1, wJi(3), "老健(Ⅱユ・従来型)ショートステイ", "6.ユ型介護老人保健施設（Ⅱ）", "1.従来型")
                set22短期老健_事業所情報(wCn, i1, wJi(4), "老健(Ⅲ・従来型)ショートステイ", "7.介護老人保健施設（Ⅲ）", "1.従来型")
                set22短期老健_事業所情報(wCn, i1, wJi(5), "老健(Ⅲユ・従来型)ショートステイ", "8.ユ型介護老人保健施設（Ⅲ）", "1.従来型")
                set22短期老健_事業所情報(wCn, i1, wJi(6), "老健(Ⅰ・強化型)ショートステイ", "1.介護老人保健施設（Ⅰ）", "2.在宅強化型")
                set22短期老健_事業所情報(wCn, i1, wJi(7), "老健(Ⅰユ・強化型)ショートステイ", "2.ユニット型介護老人保健施設（Ⅰ）", "2.在宅強化型")
                set22短期老健_事業所情報(wCn, i1, wJi(8), "老健(Ⅱ・強化型)ショートステイ", "5.介護老人保健施設（Ⅱ）", "2.在宅強化型")
                set22短期老健_事業所情報(wCn, i1, wJi(9), "老健(Ⅱユ・強化型)ショートステイ", "6.ユ型介護老人保健施設（Ⅱ）", "2.在宅強化型")
                set22短期老健_事業所情報(wCn, i1, wJi(10), "老健(Ⅲ・強化型)ショートステイ", "7.介護老人保健施設（Ⅲ）", "2.在宅強化型")
                set22短期老健_事業所情報(wCn, i1, wJi(11), "老健(Ⅲユ・強化型)ショートステイ", "8.ユ型介護老人保健施設（Ⅲ）", "2.在宅強化型")
            End If
            '************************************************************************************
            i1 = 25
            If i作成_サービス種類List(i1) Then
                ' Code 25 lays its twelve records out the same way, conventional types first, then
                ' home-strengthened. The record objects are the ones code 22 uses.
                set25予防短期老健_事業所情報(wCn, i1, wJi(0), "予防老健(Ⅰ)ショートステイ", "1.介護老人保健施設（Ⅰ）", "1.従来型")
                set25予防短期老健_事業所情報(wCn, i1, wJi(1), "予防老健(Ⅰユ)ショートステイ", "2.ユニット型介護老人保健施設（Ⅰ）", "1.従来型")
                set25予防短期老健_事業所情報(wCn, i1, wJi(2), "予防老健(Ⅱ)ショートステイ", "5.介護老人保健施設（Ⅱ）", "1.従来型")
                set25予防短期老健_事業所情報(wCn, i1, wJi(3), "予防老健(Ⅱユ)ショートステイ", "6.ユ型介護老人保健施設（Ⅱ）", "1.従来型")
                set25予防短期老健_事業所情報(wCn, i1, wJi(4), "予防老健(Ⅲ)ショートステイ", "7.介護老人保健施設（Ⅲ）", "1.従来型")
                set25予防短期老健_事業所情報(wCn, i1, wJi(5), "予防老健(Ⅲユ)ショートステイ", "8.ユ型介護老人保健施設（Ⅲ）", "1.従来型")
                set25予防短期老健_事業所情報(wCn, i1, wJi(6), "予防老健(Ⅰ・強化型)ショートステイ", "1.介護老人保健施設（Ⅰ）", "2.在宅強化型")
                set25予防短期老健_事業所情報(wCn, i1, wJi(7), "予防老健(Ⅰユ・強化型)ショートステイ", "2.ユニット型介護老人保健施設（Ⅰ）", "2.在宅強化型")
                set25予防短期老健_事業所情報(wCn, i1, wJi(8), "予防老健(Ⅱ・強化型)ショートステイ", "5.介護老人保健施設（Ⅱ）", "2.在宅強化型")
                set25予防短期老健_事業所情報(wCn, i1, wJi(9), "予防老健(Ⅱユ・強化型)ショートステイ", "6.ユ型介護老人保健施設（Ⅱ）", "2.在宅強化型")
                set25予防短期老健_事業所情報(wCn, i1, wJi(10), "予防老健(Ⅲ・強化型)ショートステイ", "7.介護老人保健施設（Ⅲ）", "2.在宅強化型")
                set25予防短期老健_事業所情報(wCn, i1, wJi(11), "予防老健(Ⅲユ・強化型)ショートステイ", "8.ユ型介護老人保健施設（Ⅲ）", "2.在宅強化型")
            End If
            '************************************************************************************
            i1 = 23
            If i作成_サービス種類List(i1) Then
                ' Eighteen records span hospital-療養, hospital-経過, clinic and dementia types, each
                ' with its sub-type. The day-return call at 823 uses only wJi(0), wJi(7) and
                ' wJi(10): the first hospital-療養, clinic and dementia-disease entries.
                set23短期医療_事業所情報(wCn, i1, wJi(0), "病院療養Ⅰ型センター", "1.病院療養型", "2.Ⅰ型")
                set23短期医療_事業所情報(wCn, i1, wJi(1), "病院療養Ⅱ型センター", "1.病院療養型", "3.Ⅱ型")
                set23短期医療_事業所情報(wCn, i1, wJi(2), "病院療養Ⅲ型センター", "1.病院療養型", "4.Ⅲ型")
                set23短期医療_事業所情報(wCn, i1, wJi(3), "ユニット病院療養型センター", "6.ユニット型病院療養型", "2.Ⅰ型")
                set23短期医療_事業所情報(wCn, i1, wJi(4), "病院経過Ⅰ型センター", "A.病院経過型", "2.Ⅰ型")
                set23短期医療_事業所情報(wCn, i1, wJi(5), "病院経過Ⅱ型センター", "A.病院経過型", "3.Ⅱ型")
                set23短期医療_事業所情報(wCn, i1, wJi(6), "ユニット病院経過型センター", "C.ユニット型病院経過型", "2.Ⅰ型")
                set23短期医療_事業所情報(wCn, i1, wJi(7), "診療所Ⅰ型", "2.診療所療養型", "1.Ⅰ型")
                set23短期医療_事業所情報(wCn, i1, wJi(8), "診療所Ⅱ型", "2.診療所療養型", "2.Ⅱ型")
                set23短期医療_事業所情報(wCn, i1, wJi(9), "ユニット診療所", "7.ユニット型診療所療養型", "2.Ⅰ型")
                set23短期医療_事業所情報(wCn, i1, wJi(10), "認知症疾患型(大学病院)", "3.認知症疾患型", "5.Ⅰ型")
                set23短期医療_事業所情報(wCn, i1, wJi(11), "認知症疾患型(一般病院Ⅱ)", "3.認知症疾患型", "6.Ⅱ型")
                set23短期医療_事業所情報(wCn, i1, wJi(12), "認知症疾患型(一般病院Ⅲ)", "3.認知症疾患型", "7.Ⅲ型")
                set23短期医療_事業所情報(wCn, i1, wJi(13), "認知症疾患型(一般病院Ⅳ)", "3.認知症疾患型", "8.Ⅳ型")
                set23短期医療_事業所情報(wCn, i1, wJi(14), "認知症疾患型(一般病院Ⅴ)", "3.認知症疾患型", "9.Ⅴ型")
                set23短期医療_事業所情報(wCn, i1, wJi(15), "ユニット型認知症(大学病院)", "8.ユニット型認知症疾患型", "1.Ⅰ型")
                set23短期医療_事業所情報(wCn, i1, wJi(16), "ユニット型認知症(一般病院)", "8.ユニット型認知症疾患型", "2.Ⅱ型")
                set23短期医療_事業所情報(wCn, i1, wJi(17), "認知症経過型", "B.認知症経過型", "2.Ⅰ型")
            End If
            '************************************************************************************
            i1 = 26
            If i作成_サービス種類List(i1) Then
                ' Code 26 gives wJi(0) to wJi(17) the same divisions and sub-types as code 23,
                ' with a 予) name prefix.
                set26予防短期医療_事業所情報(wCn, i1, wJi(0), "予)病院療養Ⅰ型センター", "1.病院療養型", "2.Ⅰ型")
                set26予防短期医療_事業所情報(wCn, i1, wJi(1), "予)病院療養Ⅱ型センター", "1.病院療養型", "3.Ⅱ型")
                set26予防短期医療_事業所情報(wCn, i1, wJi(2), "予)病院療養Ⅲ型センター", "1.病院療養型", "4.Ⅲ型")
                set26予防短期医療_事業所情報(wCn, i1, wJi(3), "予)ユニット病院療養型センター", "6.ユニット型病院療養型", "2.Ⅰ型")
                set26予防短期医療_事業所情報(wCn, i1, wJi(4), "予)病院経過Ⅰ型センター", "A.病院経過型", "2.Ⅰ型")
                set26予防短期医療_事業所情報(wCn, i1, wJi(5), "予)病院経過Ⅱ型センター", "A.病院経過型", "3.Ⅱ型")
                set26予防短期医療_事業所情報(wCn, i1, wJi(6), "予)ユニット病院経過型センター", "C.ユニット型病院経過型", "2.Ⅰ型")
                set26予防短期医療_事業所情報(wCn, i1, wJi(7), "予)診療所Ⅰ型", "2.診療所療養型", "1.Ⅰ型")
                set26予防短期医療_事業所情報(wCn, i1, wJi(8), "予)診療所Ⅱ型", "2.診療所療養型", "2.Ⅱ型")
                set26予防短期医療_事業所情報(wCn, i1, wJi(9), "予)ユニット診療所", "7.ユニット型診療所療養型", "2.Ⅰ型")
                set26予防短期医療_事業所情報(wCn, i1, wJi(10), "予)認知症疾患型(大学病院)", "3.認知症疾患型", "5.Ⅰ型")
                set26予防短期医療_事業所情報(wCn, i1, wJi(11), "予)認知症疾患型(一般病院Ⅱ)", "3.認知症疾患型", "6.Ⅱ型")
                set26予防短期医療_事業所情報(wCn, i1, wJi(12), "予)認知症疾患型(一般病院Ⅲ)", "3.認知症疾患型", "7.Ⅲ型")
                set26予防短期医療_事業所情報(wCn, i1, wJi(13), "予)認知症疾患型(一般病院Ⅳ)", "3.認知症疾患型", "8.Ⅳ型")
                set26予防短期医療_事業所情報(wCn, i1, wJi(14), "予)認知症疾患型(一般病院Ⅴ)", "3.認知症疾患型", "9.Ⅴ型")
                set26予防短期医療_事業所情報(wCn, i1, wJi(15), "予)ユニット型認知症(大学病院)", "8.ユニット型認知症疾患型", "1.Ⅰ型")
                set26予防短期医療_事業所情報(wCn, i1, wJi(16), "予)ユニット型認知症(一般病院)", "8.ユニット型認知症疾患型", "2.Ⅱ型")
                set26予防短期医療_事業所情報(wCn, i1, wJi(17), "予)認知症経過型", "B.認知症経過型", "2.Ⅰ型")
            End If
            '************************************************************************************
            i1 = 27
            If i作成_サービス種類List(i1) Then
                ' Code 27 uses one record: a care-only paid nursing home with no night-nursing
                ' setup.
                wJi1 = wJi(0)
                With wJi1
                    wJi1(i1) = True
                    .サービス種類nn_名称(i1) = c請求_基本.Getサービス種類名称(i1, en.Getサービス種類名称_オプション.短縮名) & "特定ショートステイセンター"
                    .詳細_短期特定施設_施設区分 = "1.有料老人ホーム（介護専用型）"
                    .詳細_短期特定施設_職員欠員 = cVal._1なし
                    .詳細_短期特定施設_夜間看護体制 = cVal._1対応不可
                    .詳細_短期特定施設_介護職員処遇改善加算 = cVal._2加算Ⅰ
                End With
                For Each wSea As cAdo In New SelectUpdate("M_登録情報_サービス事業者", mV4_Ado.SQL_検索_更新キー(wJi1.更新キー, False), wCn)
                    wJi1.SaveData_Extra(wSea, False)
                    wSea.Save_1レコード(wJi1, Nothing)
                Next
            End If
            '************************************************************************************
            i1 = 28
            If i作成_サービス種類List(i1) Then
                ' Code 28 uses the same settings as code 27, written to the community-based
                ' short-stay fields.
                wJi1 = wJi(0)
                With wJi1
                    wJi1(i1) = True
                    .サービス種類nn_名称(i1) = c請求_基本.Getサービス種類名称(i1, en.Getサービス種類名称_オプション.短縮名) & "小規模特定ショートステイセンター"
                    .詳細_短期地域密着型特定施設_施設区分 = "1.有料老人ホーム（介護専用型）"
                    .詳細_短期地域密着型特定施設_職員欠員 = cVal._1なし
                    .詳細_短期地域密着型特定施設_夜間看護体制 = cVal._1対応不可
                    .詳細_短期地域密着型特定施設_介護職員処遇改善加算 = cVal._2加算Ⅰ
                End With
                For Each wSea As cAdo In New SelectUpdate("M_登録情報_サービス事業者", mV4_Ado.SQL_検索_更新キー(wJi1.更新キー, False), wCn)
                    wJi1.SaveData_Extra(wSea, False)
                    wSea.Save_1レコード(wJi1, Nothing)
                Next
            End If
            '************************************************************************************
            i1 = 38
            If i作成_サービス種類List(i1) Then
                wJi1 = wJi(0)
                With wJi1
                    wJi1(i1) = True
                    .サービス種類nn_名称(i1) = c請求_基本.Getサービス種類名称(i1, en.Getサービス種類名称_オプション.短縮名) & "GH(居)ショートステイⅠセンター"
                    .詳細_短期痴呆共同_施設区分 = "1.Ⅰ型"
                    .詳細_短期痴呆共同_職員欠員 = cVal._1なし
                    .詳細_短期痴呆共同_夜間勤務条件 = "1.基準型"
                    .詳細_短期痴呆共同_認知症専門ケア加算 = cVal._1なし
                    .詳細_短期痴呆共同_夜間ケア加算 = cVal._1なし
                    .詳細_短期痴呆共同_医療連携体制 = cVal._1対応不可
                    .詳細_短期痴呆共同_若年性認知症利用者受入加算 = cVal._1なし
                    .詳細_短期痴呆共同_サービス提供体制強化加算 = cVal._1なし
                    .詳細_短期痴呆共同_介護職員処遇改善加算 = cVal._2加算Ⅰ
                End With
                For Each wSea As cAdo In New SelectUpdate("M_登録情報_サービス事業者", mV4_Ado.SQL_検索_更新キー(wJi1.更新キー, False), wCn)
                    wJi1.SaveData_Extra(wSea, False)
                    wSea.Save_1レコード(wJi1, Nothing)
                Next
                wJi1 = wJi(1)
                With wJi1
                    wJi1(i1) = True
                    .サービス種類nn_名称(i1) = c請求_基本.Getサービス種類名称(i1, en.Getサービス種類名称_オプション.短縮名) & "GH(居)ショートステイⅡセンター"
                    .詳細_短期痴呆共同_施設区分 = "2.Ⅱ型"
                    .詳細_短期痴呆共同_職員欠員 = cVal._1なし
                    .詳細_短期痴呆共同_夜間勤務条件 = "1.基準型"
                    .詳細_短期痴呆共同_認知症専門ケア加算 = cVal._1なし
                    .詳細_短期痴呆共同_夜間ケア加算 = cVal._1なし
                    .詳細_短期痴呆共同_医療連携体制 = cVal._1対応不可
                    .詳細_短期痴呆共同_若年性認知症利用者受入加算 = cVal._1なし
                    .詳細_短期痴呆共同_サービス提供体制強化加算 = cVal._1なし
                    .詳細_短期痴呆共同_介護職員処遇改善加算 = cVal._2加算Ⅰ
                End With
                For Each wSea As cAdo In New SelectUpdate("M_登録情報_サービス事業者", mV4_Ado.SQL_検索_更新キー(wJi1.更新キー, False), wCn)
                    wJi1.SaveData_Extra(wSea, False)
                    wSea.Save_1レコード(wJi1, Nothing)
                Next
            End If
            '************************************************************************************
            i1 = 39
            If i作成_サービス種類List(i1) Then
                wJi1 = wJi(0)
                With wJi1
                    wJi1(i1) = True
                    .サービス種類nn_名称(i1) = c請求_基本.Getサービス種類名称(i1, en.Getサービス種類名称_オプション.短縮名) & "GH(予)ショートステイⅠセンター"
                    .詳細_介護予防短期痴呆共同_施設区分 = "1.Ⅰ型"
                    .詳細_介護予防短期痴呆共同_職員欠員 = cVal._1なし
                    .詳細_介護予防短期痴呆共同_夜間勤務条件 = "1.基準型"
                    .詳細_介護予防短期痴呆共同_認知症専門ケア加算 = cVal._1なし
                    .詳細_介護予防短期痴呆共同_夜間ケア加算 = cVal._1なし
                    .詳細_介護予防短期痴呆共同_若年性認知症利用者受入加算 = cVal._1なし
                    .詳細_介護予防短期痴呆共同_サービス提供体制強化加算 = cVal._1なし
                    .詳細_介護予防短期痴呆共同_介護職員処遇改善加算 = cVal._2加算Ⅰ
                End With
                For Each wSea As cAdo In New SelectUpdate("M_登録情報_サービス事業者", mV4_Ado.SQL_検索_更新キー(wJi1.更新キー, False), wCn)
                    wJi1.SaveData_Extra(wSea, False)
                    wSea.Save_1レコード(wJi1, Nothing)
                Next
                wJi1 = wJi(1)
                With wJi1
                    wJi1(i1) = True
                    .サービス種類nn_名称(i1) = c請求_基本.Getサービス種類名称(i1, en.Getサービス種類名称_オプション.短縮名) & "GH(予)ショートステイⅡセンター"
                    .詳細_介護予防短期痴呆共同_施設区分 = "2.Ⅱ型"
                    .詳細_介護予防短期痴呆共同_職員欠員 = cVal._1なし
                    .詳細_介護予防短期痴呆共同_夜間勤務条件 = "1.基準型"
                    .詳細_介護予防短期痴呆共同_認知症専門ケア加算 = cVal._1なし
                    .詳細_介護予防短期痴呆共同_夜間ケア加算 = cVal._1なし
                    .詳細_介護予防短期痴呆共同_若年性認知症利用者受入加算 = cVal._1なし
                    .詳細_介護予防短期痴呆共同_サービス提供体制強化加算 = cVal._1なし
                    .詳細_介護予防短期痴呆共同_介護職員処遇改善加算 = cVal._2加算Ⅰ
                End With
                For Each wSea As cAdo In New SelectUpdate("M_登録情報_サービス事業者", mV4_Ado.SQL_検索_更新キー(wJi1.更新キー, False), wCn)
                    wJi1.SaveData_Extra(wSea, False)
                    wSea.Save_1レコード(wJi1, Nothing)
                Next
            End If
            '************************************************************************************

            mCashManager.Update管理情報_事業所情報(wCn)


            '***************************************************************************

            If i作成_サービス種類List(11) Then
                ' Each creation call gets the connection, the month, the records configured above
                ' for that code, the shared count, the chosen office, a label pair and the
                ' progress window. The label pairs use a full-width text and a half-width kana
                ' reading, each starting with a different leading kana, so output from different
                ' calls stays distinct.
                create11_訪問介護スケジュール(wCn, i作成年月, {wJi(0)}, jj作成数, ca事業所, "あ訪介", "ｱﾎｳｶｲ", wWork)
            End If
            If i作成_サービス種類List(61) Then
                ' Both code-61 records are passed: the one without and the one with the 責任者
                ' reduction.
                create61_予防訪問介護スケジュール(wCn, i作成年月, {wJi(0), wJi(1)}, jj作成数, ca事業所, "い予訪介", "ｲﾖﾎｳｶｲ", wWork)
            End If
            If i作成_サービス種類List(12) Then
                create12_訪問入浴スケジュール(wCn, i作成年月, {wJi(0)}, jj作成数, ca事業所, "え訪浴", "ｴﾎｳﾖｸ", wWork)
            End If
            If i作成_サービス種類List(62) Then
                create62_予防訪問入浴スケジュール(wCn, i作成年月, {wJi(0)}, jj作成数, ca事業所, "お予訪浴", "ｵﾖﾎｳﾖｸ", wWork)
            End If
            If i作成_サービス種類List(13) Then
                ' Code 13 makes three calls: general visits over both records, a rehab-only run
                ' and a regular-rounds run. The last two use only wJi(0), the station record that
                ' carries the linkage flag.
                create13_63_訪問看護スケジュール(wCn, i作成年月, {wJi(0), wJi(1)}, jj作成数, ca事業所, False, "か訪看", "ｶﾎｳｶﾝ", wWork)
                create13_63_訪問看護_リハビリ専用(wCn, i作成年月, {wJi(0)}, jj作成数, ca事業所, False, "き訪看", "ｷﾎｳｶﾝ", wWork)
                create13_訪問看護_定期巡回専用(wCn, i作成年月, {wJi(0)}, jj作成数, ca事業所, "く訪看", "ｸﾎｳｶﾝ", wWork)
            End If
            If i作成_サービス種類List(63) Then
                ' The same general and rehab helpers serve code 63, with True in place of the
                ' False passed for code 13. Code 63 has no regular-rounds call.
                create13_63_訪問看護スケジュール(wCn, i作成年月, {wJi(0), wJi(1)}, jj作成数, ca事業所, True, "け予看", "ｹﾖﾎｳｶﾝ", wWork)
                create13_63_訪問看護_リハビリ専用(wCn, i作成年月, {wJi(0)}, jj作成数, ca事業所, True, "こ予看", "ｺﾖﾎｳｶﾝ", wWork)
            End If

            If i作成_サービス種類List(14) Then
                ' One helper serves codes 14 and 64, with the Boolean False for 14 and True for 64
                ' at 757. Both calls receive the same two records.
                create14_64_訪問リハスケジュール(wCn, i作成年月, {wJi(0), wJi(1)}, jj作成数, ca事業所, False, "さ訪リ", "ｻﾎｳﾘ", wWork)
            End If
            If i作成_サービス種類List(64) Then
                create14_64_訪問リハスケジュール(wCn, i作成年月, {wJi(0), wJi(1)}, jj作成数, ca事業所, True, "し予リ", "ｼﾖﾎｳﾘ", wWork)
            End If
            If i作成_サービス種類List(73) Then
                ' Codes 73 and 75 share this helper, told apart by the False and True flag, and
                ' each gets wJi(0).
                create73_75_小規模多機能スケジュール(wCn, i作成年月, {wJi(0)}, jj作成数, ca事業所, False, "す小多", "ｽｼｮｳｷﾎﾞ", wWork)
            End If
            If i作成_サービス種類List(75) Then
                create73_75_小規模多機能スケジュール(wCn, i作成年月, {wJi(0)}, jj作成数, ca事業所, True, "せ予小", "ｾﾖｼｮｳｷﾎﾞ", wWork)
            End If
            If i作成_サービス種類List(77) Then
                create77_複合型サービススケジュール(wCn, i作成年月, {wJi(0)}, jj作成数, ca事業所, "そ複合", "ｿﾌｸｺﾞｳ", wWork)
            End If
            If i作成_サービス種類List(15) Then
                ' Five records are passed: the four scale records from the helper plus the inline
                ' 療養 record, wJi(4).
                create15_通所介護スケジュール(wCn, i作成年月, {wJi(0), wJi(1), wJi(2), wJi(3), wJi(4)}, jj作成数, ca事業所, "た通所", "ﾀﾂｳｼｮ", wWork)
            End If
            If i作成_サービス種類List(65) Then
                create65_予防通所介護スケジュール(wCn, i作成年月, {wJi(0)}, jj作成数, ca事業所, "ち予通所", "ﾁﾖﾂｳｼｮ", wWork)
            End If
            If i作成_サービス種類List(72) Then
                ' Codes 72 and 74 share this helper, which gets False here and True at 778 over
                ' the same three records.
                create72_74_認知通所スケジュール(wCn, i作成年月, {wJi(0), wJi(1), wJi(2)}, jj作成数, ca事業所, False, "つ認通", "ﾂﾆﾝﾂｳ", wWork)
            End If
            If i作成_サービス種類List(74) Then
                create72_74_認知通所スケジュール(wCn, i作成年月, {wJi(0), wJi(1), wJi(2)}, jj作成数, ca事業所, True, "て予認", "ﾃﾖﾆﾝﾂｳ", wWork)
            End If

            If i作成_サービス種類List(16) Then
                ' All six day-care records are passed, covering both facility kinds at every
                ' scale.
                create16_通所リハスケジュール(wCn, i作成年月, {wJi(0), wJi(1), wJi(2), wJi(3), wJi(4), wJi(5)}, jj作成数, ca事業所, "な通リ", "ﾅﾂｳﾘ", wWork)
            End If
            If i作成_サービス種類List(66) Then
                create66_予防通所リハスケジュール(wCn, i作成年月, {wJi(0), wJi(1)}, jj作成数, ca事業所, "に予通リ", "ﾆﾖﾂｳﾘ", wWork)
            End If
            If i作成_サービス種類List(31) Then
                ' Codes 31 and 34 share one helper, with False for 31 and True for 34. Each call
                ' gets only wJi(0).
                create31_34_居宅療養スケジュール(wCn, i作成年月, {wJi(0)}, jj作成数, ca事業所, False, "は療養", "ﾊﾘｮｳﾖｳ", wWork)
            End If
            If i作成_サービス種類List(34) Then
                create31_34_居宅療養スケジュール(wCn, i作成年月, {wJi(0)}, jj作成数, ca事業所, True, "ひ予療", "ﾋﾖﾘｮｳ", wWork)
            End If
            If i作成_サービス種類List(71) Then
                ' Codes 71 and 76 each create schedules over their single record, wJi(0).
                create71_夜間訪問スケジュール(wCn, i作成年月, {wJi(0)}, jj作成数, ca事業所, "ふ夜間", "ﾌﾔｶﾝ", wWork)
            End If
            If i作成_サービス種類List(76) Then
                create76_定期巡回スケジュール(wCn, i作成年月, {wJi(0)}, jj作成数, ca事業所, "ほ定期", "ﾎﾃｲｷ", wWork)
            End If
            If i作成_サービス種類List(21) Then
                ' Codes 21 and 24 share this helper over wJi(0) to wJi(3), with False here and
                ' True at 803.
                create21_24短期生活スケジュール(wCn, i作成年月, {wJi(0), wJi(1), wJi(2), wJi(3)}, jj作成数, ca事業所, False, "ら短期", "ﾗﾀﾝｷ", wWork)
            End If
            If i作成_サービス種類List(24) Then
                create21_24短期生活スケジュール(wCn, i作成年月, {wJi(0), wJi(1), wJi(2), wJi(3)}, jj作成数, ca事業所, True, "り予短", "ﾘﾖﾎﾞｳﾀﾝｷ", wWork)
            End If
            If i作成_サービス種類List(22) Then
                ' All twelve 老健 records are passed. A day-return run over wJi(0) follows, and it
                ' exists only for code 22, not for 25.
                create22_25短期老健スケジュール(wCn, i作成年月, _
                                                {wJi(0), wJi(1), wJi(2), wJi(3), wJi(4), wJi(5), wJi(6), wJi(7), wJi(8), wJi(9), wJi(10), wJi(11)}, _
                                                jj作成数, ca事業所, False, "る短老", "ﾙﾀﾝｷﾛｳｹﾝ", wWork)
                create22_老健_日帰りショート(wCn, i作成年月, {wJi(0)}, jj作成数, ca事業所, "る老特", "ﾙﾝ", wWork)
            End If
            If i作成_サービス種類List(25) Then
                create22_25短期老健スケジュール(wCn, i作成年月, _
                                                {wJi(0), wJi(1), wJi(2), wJi(3), wJi(4), wJi(5), wJi(6), wJi(7), wJi(8), wJi(9), wJi(10), wJi(11)}, _
                                                jj作成数, ca事業所, True, "れ予老", "ﾚﾖﾎﾞｳﾀﾝｷﾛｳｹﾝ", wWork)
            End If
            If i作成_サービス種類List(23) Then
                ' All eighteen medical records are passed. The day-return follow-up uses the three
                ' records noted at the code-23 provider block.
                create23_26短期医療スケジュール(wCn, i作成年月, _
                                                {wJi(0), wJi(1), wJi(2), _
                                                wJi(3), wJi(4), wJi(5), wJi(6), wJi(7), _
                                                wJi(8), wJi(9), _
                                                wJi(10), wJi(11), wJi(12), wJi(13), wJi(14), wJi(15), wJi(16), _
                                                wJi(17)}, jj作成数, ca事業所, False, "や医", "ﾔﾀﾝｷｲﾘｮｳ", wWork)
                create23_医療_日帰りショート(wCn, i作成年月, {wJi(0), wJi(7), wJi(10)}, jj作成数, ca事業所, "や医特", "ﾔﾝﾀﾝｷｲﾘｮｳ", wWork)
            End If
            If i作成_サービス種類List(26) Then
                ' Code 26 passes the same eighteen records with the flag set True. It has no
                ' day-return call.
                create23_26短期医療スケジュール(wCn, i作成年月, _
                                                {wJi(0), wJi(1), wJi(2), _
                                                wJi(3), wJi(4), wJi(5), wJi(6), wJi(7), _
                                                wJi(8), wJi(9), _
                                                wJi(10), wJi(11), wJi(12), wJi(13), wJi(14), wJi(15), wJi(16), _
                                                wJi(17)}, jj作成数, ca事業所, True, "ゆ予医", "ﾕﾖﾎﾞｳﾀﾝｷｲﾘｮｳ", wWork)
            End If
            If i作成_サービス種類List(27) Then
                ' Codes 27 and 28 each create schedules over their single record. Codes 38 and 39
                ' share a helper over two records, with False for 38 and True for 39.
                create27_特定施設ショートスケジュール(wCn, i作成年月, {wJi(0)}, jj作成数, ca事業所, "ま特定", "ﾏﾄｸﾃｲ", wWork)
            End If
            If i作成_サービス種類List(28) Then
                create28_地域特定施設ショートスケジュール(wCn, i作成年月, {wJi(0)}, jj作成数, ca事業所, "み地特", "ﾐﾁｲｷﾄｸﾃｲ", wWork)
            End If
            If i作成_サービス種類List(38) Then
                create38_39GHショートスケジュール(wCn, i作成年月, {wJi(0), wJi(1)}, jj作成数, ca事業所, False, "むGH", "ﾑGH", wWork)
            End If
            If i作成_サービス種類List(39) Then
                create38_39GHショートスケジュール(wCn, i作成年月, {wJi(0), wJi(1)}, jj作成数, ca事業所, True, "め予GH", "ﾒﾖGH", wWork)
            End If
            ' The lock is released only on this success path, after every selected schedule has
            ' been created.
            mLock.UnLockDB(wCn, "", Date.MinValue)

        Catch ex As Exception
            ' The exception is shown but not rethrown, and nothing after the Try runs.
            mLock.CancelLockDB(wCn)
            MsgBox("エラーあり " & ex.Message)
            Exit Sub
        Finally
            ' The Finally runs after the Exit Sub in the Catch as well, so the progress window is
            ' closed whether the run succeeds or fails.
            wWork.Close()
        End Try


        ' This runs only when the Try succeeded, and so does the prompt below.
        Call s_doデータ登録後の処理(wCn)

        ' The month is shown as a Japanese-era year-month built from i作成年月. The dialog has only
        ' Yes and No, so any answer except No goes ahead.
        If MsgBox("続けて、" & fc.d日付関係.和暦YM(fc.d日付関係.西暦YM_Int2Date月初(i作成年月), False) & _
        "分の月間スケジュールを作成します。続行しますか？", MsgBoxStyle.YesNo) <> MsgBoxResult.No Then

            '****************************************************************************************
            wWork = New d請求計算_進行状況
            ' A new progress window is needed because the Finally has already closed the first
            ' one.
            wWork.Show(Me)

            ' The steps after this take the plan data as their source, so expanding weekly into
            ' monthly schedules comes first and billing comes last.
            Call Me.create週間から月間へ展開(wCn, i作成年月, wWork)

            '実績月単位情報を予定データから作成----------
            Call Me.create実績月単位情報を予定から作成(wCn, i作成年月, wWork)

            '実績スケジュールを予定データから作成----------
            Call Me.create実績スケジュールを予定から作成(wCn, i作成年月, wWork)

            '請求計算
            Call Me.do請求計算(wCn, i作成年月, wWork)

            Dim aiWeb As Integer
            ' The target is the year-month one month after i作成年月, worked out by the date helper.
            aiWeb = fc.d日付関係.西暦YM_Int翌月または前月(i作成年月, 1)
            If MsgBox("翌月 " & fc.d日付関係.和暦YM(fc.d日付関係.西暦YM_Int2Date月初(aiWeb), False) & " へ複写しますか？", MsgBoxStyle.YesNo) <> MsgBoxResult.No Then
                ' The next-month order is: copy the weekly schedules, expand them, copy the
                ' monthly schedules, build the monthly actual info, then bill. The actual-schedule
                ' step that runs for the current month does not run here.
                Call Me.create週間スケジュール複写_当月から翌月へ(wCn, aiWeb, wWork)
                '週間から月間へ展開----------
                Call Me.create週間から月間へ展開(wCn, aiWeb, wWork)

                Call Me.create月間スケジュール複写_当月から翌月へ(wCn, aiWeb, wWork)

                '実績月単位情報を予定データから作成----------
                Call Me.create実績月単位情報を予定から作成(wCn, aiWeb, wWork)
                '請求計算
                Call Me.do請求計算(wCn, aiWeb, wWork)
            End If

            ' This window exists only inside this branch, so it is closed here.
            wWork.Close()
        End If

        ' This call runs whether or not the user chose to continue. On the success path it follows
        ' the same call made right after the Try, so it runs twice.
        Call s_doデータ登録後の処理(wCn)
    End Sub
End Class
