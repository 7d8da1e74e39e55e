' Registers a new care client in one pass and seeds the master data that the client needs. It
' reads the next number from K_管理情報, builds the client row, the insurance-certificate rows and the
' optional public-expense and burden rows, and appends each through SelectAppend and Save_1レコード.
' It then loads the own-company row and the service office picked in ComboBox5, applies default
' settings for each service number ticked in GroupBox5, and writes both rows back. A lunch charge,
' a standalone non-insurance charge and the initial-value row are added only when the m…未登録 flags
' call for them. The incremented number is written back to K_管理情報 at the very end, or earlier when
' no office row is found.
Partial Public Class dlg利用者追加
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Both exits return True. adoObj is passed to each query here except the service-office load
    ''' further down, which passes Nothing.
    ''' </summary>
    Private Function f_Add利用者(ByVal adoObj As cAdo) As Boolean

        ' mデータ_職員 and mデータ_保険者 are filled on first use, before they are read for the staff code
        ' and the insurer number below.
        If mデータ_職員 Is Nothing Then Call s_create職員情報_ケアマネジャー(adoObj)
        If mデータ_保険者 Is Nothing Then Call s_create保険者情報_麻生区と都筑区(adoObj)

        '---------------------------------------------------------------------
        Dim u_事業所 As cデータ_登録_事業所
        Dim u_自社 As cデータ_登録_自社情報
        Dim u_サービス種類 As cCashJigyosyo
        ' Holds the new registration number. It is read once from K_管理情報 and reused for the client
        ' key, for the bank account numbers and for the final counter write.
        Dim act_主キー As Integer = 0
        Dim u_利用者_被保 As cデータ_利用者_被保
        Dim u_利用者_被保_区分変更 As cデータ_利用者_被保
        Dim u_利用者_基本 As cデータ_利用者_基本
        Dim u_公費 As cデータ_利用者_公費
        Dim u_有効期間_住所 As cデータ_利用者_負担
        Dim u_課金 As cデータ_登録_保険外サービス
        Dim 主キー As String
        '---------------------------------------------------------------------

        For Each ado As cAdo In New SelectUpdate("K_管理情報", "", adoObj)
            ' The stored 登録番号 plus one becomes the new number. If the select returned several
            ' rows, the last row read would win.
            act_主キー = mAdo.Null2Int(ado.GetInt("登録番号")) + 1
        Next

        u_利用者_基本 = New cデータ_利用者_基本
        With u_利用者_基本
            .更新キー = System.Guid.NewGuid.ToString
            .有効フラグ = True
            ' Zero-padded to six digits, so a number of 42 gives "KY000042". It is also kept in
            ' mFK_利用者_新規追加後 for later use by the dialog.
            .PK_利用者 = "KY" & Format(act_主キー, "000000")
            mFK_利用者_新規追加後 = .PK_利用者
            .姓 = sei
            .姓_ﾌﾘｶﾞﾅ = seiKana
            .名 = mei
            .名_ﾌﾘｶﾞﾅ = meiKana
            .性別 = seibetu
            .生年月日 = birth
            .担当者コード_利用者 = mデータ_職員.SyokuinCode
            ' Select Case True takes the first flag that is set. When both are set, the 複合型 date
            ' wins; when neither is set, サービス開始日 is left untouched.
            Select Case True
                Case fc.Is複合型サービス版_認証済み : .サービス開始日 = New Date(2011, 7, 7)
                Case fc.Is小規模多機能版_認証済み : .サービス開始日 = New Date(2011, 7, 3)
            End Select
            ' Index 0 is treated as "no payment method", so payment fields are only filled from
            ' index 1 up.
            If 1 <= ComboBox4.SelectedIndex Then
                Dim str支払方法 As String = ComboBox4.SelectedItem
                ' Branches are tested by substring in this order. Text containing both ゆうちょ and
                ' りそな would take the first branch.
                If 0 < InStr(str支払方法, "ゆうちょ") Then
                    .支払方法 = "口座自動引落"
                    .引落とし銀行番号 = "9900"
                    .引落とし銀行名_カナ = "ﾕｳﾁｮｷﾞﾝｺｳ"
                    .引落とし銀行名 = "ゆうちょ銀行"
                    .引落とし銀行支店番号 = ""
                    .引落とし銀行支店名_カナ = ""
                    .引落とし銀行支店名 = ""
                    ' The account number is the registration number padded to seven digits, so 42
                    ' becomes "0000042".
                    .口座番号 = Format(act_主キー, "0000000")
                    .預金者名 = sei & " " & mei
                    .預金者名_カナ = seiKana & " " & meiKana
                    .預金科目 = "1.普通預金"
                    .口座振替_開始日 = Nothing
                ElseIf 0 < InStr(str支払方法, "りそな") Then
                    .支払方法 = "口座自動引落"
                    .引落とし銀行番号 = "0010"
                    .引落とし銀行名_カナ = "ﾘｿﾅｷﾞﾝｺｳ"
                    .引落とし銀行名 = "りそな銀行"
                    .引落とし銀行支店番号 = "649"
                    .引落とし銀行支店名_カナ = "ｼﾝﾕﾘｶﾞｵｶ"
                    .引落とし銀行支店名 = "新百合ケ丘支店"
                    .口座番号 = Format(act_主キー, "0000000")
                    .預金者名 = sei & " " & mei
                    .預金者名_カナ = seiKana & " " & meiKana
                    .預金科目 = "1.普通預金"
                ElseIf 0 < InStr(str支払方法, "その他") Then
                    .支払方法 = "その他"
                    ' Strips the wrapper from the combo text, so "その他(現金)" is stored as "現金".
                    .支払方法_その他 = Replace(Replace(str支払方法, "その他(", ""), ")", "")
                Else
                    .支払方法 = str支払方法
                End If

                ' The test reads the combo text, not the 支払方法 just assigned. A direct-debit start
                ' date is set only when the item text itself contains 引落.
                If 0 < InStr(str支払方法, "引落") Then
                    ' The default start is 月初 of today. RadioButton2 moves it one month back and
                    ' RadioButton3 one month forward from that same base.
                    .口座振替_開始日 = fc.d日付関係.月初(fc.d日付関係.当日)
                    If RadioButton2.Checked Then
                        .口座振替_開始日 = fc.d日付関係.翌月または前月(fc.d日付関係.月初(fc.d日付関係.当日), -1)
                    ElseIf RadioButton3.Checked Then
                        .口座振替_開始日 = fc.d日付関係.翌月または前月(fc.d日付関係.月初(fc.d日付関係.当日), 1)
                    End If
                End If
            End If
        End With

        ' The client row is written first. Later rows carry its PK_利用者 as FK_利用者.
        For Each ado As cAdo In New SelectAppend("M_利用者_個人", adoObj)
            ado.Append()
            ' Save_1レコード is given the public fields of the type, so each public field of u_利用者_基本
            ' is written to the column of that name.
            ado.Save_1レコード(u_利用者_基本, GetType(cデータ_利用者_基本).GetFields())
        Next

        ' The office chosen in ComboBox5 supplies the 事業所番号 for the insurance rows and the 更新キー
        ' used later to find the office row.
        u_サービス種類 = mCashManager.Get_サービス事業所情報_PK_Key(CType(ComboBox5.SelectedItem, cComboData).内部キー)

        u_利用者_被保 = New cデータ_利用者_被保
        For Each ado As cAdo In New SelectAppend("M_利用者情報_被保険者証", adoObj)
            With u_利用者_被保
                .更新キー = System.Guid.NewGuid.ToString
                .FK_利用者 = u_利用者_基本.PK_利用者
                .保険者番号 = mデータ_保険者.保険者番号
                ' Built from the current time with the colons removed and padded to ten digits. A
                ' time text of 9:05:07 would give "0000090507".
                .被保険者番号 = Format(fc.ToInt(Replace(fc.d日付関係.時間HMS(fc.d日付関係.当日, False), ":", ""), False), "0000000000")
                ' Replaces only the first of the ten characters, so "0000090507" becomes
                ' "H000090507".
                If CheckBox2.Checked Then .被保険者番号 = "H" & Mid(.被保険者番号, 2)    '介護連携 2008.4.1追加
                .認定申請_状態 = "4.認定済（新規）"
                .表示_有効期間_開始 = fc.d日付関係.月初(fc.d日付関係.当日)
                ' The end is 月末 of the start shifted five months, which gives one period covering
                ' the start month plus five more.
                .表示_有効期間_終了 = fc.d日付関係.月末(fc.d日付関係.翌月または前月(.表示_有効期間_開始, 5))
                .認定の有効期間_開始 = .表示_有効期間_開始
                .認定の有効期間_終了 = .表示_有効期間_終了
                .要介護状態区分等 = ComboBox1.SelectedItem
                .支援事業者_番号1 = u_サービス種類.事業所番号
                .支援事業者_名称1_届出年月日 = fc.d日付関係.月初(fc.d日付関係.当日)
                ' Only care levels whose text contains 支援 get a center number. Slot 46 of the
                ' authorised office list is used when it is non-empty; otherwise a fixed
                ' placeholder value is used.
                If 0 < InStr(.要介護状態区分等, "支援") Then
                    If "" <> mCashManager.認証適用後のサービス種類別自社FK_事業所List(46) Then
                        .地域包括支援センター事業者番号 = mCashManager.認証適用後のサービス種類別自社FK_事業所List(46)
                    Else
                        .地域包括支援センター事業者番号 = "9999999999_0"
                    End If
                End If
            End With
            ado.Append()
            ' Saved inside the same SelectAppend loop as the optional second certificate row,
            ' which is appended right after it.
            ado.Save_1レコード(u_利用者_被保, u_利用者_被保.GetType().GetFields())

            '異動1.ケアマネ変更 2.区分変更 3.負担割合変更
            If CheckBox1.Checked Then
                If CType(ComboBox1.SelectedItem, String) <> CType(ComboBox2.SelectedItem, String) Then  ' 20100109 要支援同士の同区分ならば登録しない
                    ' The second certificate reuses the insurer and insured numbers of the first,
                    ' so both rows describe the same person with different care levels.
                    u_利用者_被保_区分変更 = New cデータ_利用者_被保
                    With u_利用者_被保_区分変更
                        .更新キー = System.Guid.NewGuid.ToString
                        .FK_利用者 = u_利用者_基本.PK_利用者
                        .保険者番号 = u_利用者_被保.保険者番号
                        .被保険者番号 = u_利用者_被保.被保険者番号
                        .認定申請_状態 = "4.認定済（新規）"
                        ' Clamps today's day of month to the range 2–28. Day 1 becomes 2 and day
                        ' 31 becomes 28, so the date built below exists in any month.
                        Dim int日付D As Integer = fc.d日付関係.日付D_Int(fc.d日付関係.当日)
                        If 1 = int日付D Then
                            int日付D = 2
                        ElseIf 28 < int日付D Then
                            int日付D = 28
                        End If
                        .表示_有効期間_開始 = fc.d日付関係.西暦YMD_Date日指定(fc.d日付関係.当日, int日付D)
                        .表示_有効期間_終了 = fc.d日付関係.月末(fc.d日付関係.翌月または前月(.表示_有効期間_開始, 5))
                        .認定の有効期間_開始 = .表示_有効期間_開始
                        .認定の有効期間_終了 = .表示_有効期間_終了
                        .要介護状態区分等 = ComboBox2.SelectedItem
                        .支援事業者_番号1 = u_サービス種類.事業所番号
                        .支援事業者_名称1_届出年月日 = fc.d日付関係.月初(fc.d日付関係.当日)
                        If 0 < InStr(.要介護状態区分等, "支援") Then
                            If "" <> mCashManager.認証適用後のサービス種類別自社FK_事業所List(46) Then
                                .地域包括支援センター事業者番号 = mCashManager.認証適用後のサービス種類別自社FK_事業所List(46)
                            Else
                                .地域包括支援センター事業者番号 = "9999999999_0"
                            End If
                        End If
                    End With
                    ado.Append()
                    ado.Save_1レコード(u_利用者_被保_区分変更, u_利用者_被保_区分変更.GetType().GetFields())
                End If
            End If
        Next

        '公費=================================
        If CheckBox2.Checked OrElse CheckBox3.Checked Then
            For Each ado As cAdo In New SelectAppend("M_利用者情報_公費", adoObj)
                u_公費 = New cデータ_利用者_公費
                With u_公費
                    .更新キー = System.Guid.NewGuid.ToString
                    .FK_利用者 = u_利用者_基本.PK_利用者
                    .保険者番号 = u_利用者_被保.保険者番号
                    .被保険者番号 = u_利用者_被保.被保険者番号
                    ' Mid from position 9 of a 14-character timestamp keeps its last six
                    ' characters, and from position 10 its last five. The two numbers therefore
                    ' differ in length.
                    .公費負担者番号 = "12" & Mid(fc.d日付関係.__西暦YYYYMMDDHHMMSS_内部用(fc.d日付関係.当日), 9)
                    .公費受給者番号 = "12" & Mid(fc.d日付関係.__西暦YYYYMMDDHHMMSS_内部用(fc.d日付関係.当日), 10)
                    .有効期間_開始 = fc.d日付関係.月初(fc.d日付関係.当日)
                    ' The public-expense period starts and ends within the same month.
                    .有効期間_終了 = fc.d日付関係.月末(.有効期間_開始)
                    .制度 = "12:1"
                End With
                ado.Append()
                ado.Save_1レコード(u_公費, u_公費.GetType().GetFields())
            Next
        End If

        '利用者負担額の減免
        If CheckBox5.Checked Then
            For Each ado As cAdo In New SelectAppend("T_利用者情報_負担額", adoObj)
                u_有効期間_住所 = New cデータ_利用者_負担
                With u_有効期間_住所
                    .更新キー = System.Guid.NewGuid.ToString
                    .FK_利用者 = u_利用者_基本.PK_利用者
                    .保険者番号 = u_利用者_被保.保険者番号
                    .被保険者番号 = u_利用者_被保.被保険者番号
                    .助成費の支給方法 = "受領委任払い (自社)"
                    .有効期間_開始 = fc.d日付関係.月初(fc.d日付関係.当日)
                    ' The burden period always ends on 06-30. For a start month of 6 or later that
                    ' is in the next year (year Y with month 7 gives "Y+1-06-30"); for a month
                    ' before 6 it is in the same year.
                    If 6 <= fc.d日付関係.西暦M_Int(.有効期間_開始) Then
                        ' The end is stored as a "yyyy-06-30" string built by concatenation, not
                        ' as a Date.
                        .有効期間_終了 = fc.d日付関係.西暦Y_Int(.有効期間_開始) + 1 & "-06-30"
                    Else
                        .有効期間_終了 = fc.d日付関係.西暦Y_Int(.有効期間_開始) + 0 & "-06-30"
                    End If
                    .制度 = "3.利用者負担額減額・免除等"
                    .種類11_訪問介護 = True
                    .種類12_訪問入浴 = True
                    .種類13_訪問看護 = True
                    .種類14_訪問リハ = True
                    .種類15_通所介護 = True
                    .種類16_通所リハ = True
                    .種類17_用具貸与 = True
                    .種類31_療養指導 = True
                    .種類71_地域密着夜間対応訪問介護 = True
                    .種類72_地域密着通所介護 = True
                    .種類73_小規模多機能 = True
                    .利用者負担割合_小数点付き = "100.0"
                End With
                ado.Append()
                ado.Save_1レコード(u_有効期間_住所, u_有効期間_住所.GetType().GetFields())
            Next
        End If

        '特定入所者介護サービス費
        If 0 < ComboBox3.SelectedIndex Then
            ' The 減免 row above and this 特定入所者 row can both be appended for the same client, since
            ' each uses its own SelectAppend pass.
            For Each ado As cAdo In New SelectAppend("T_利用者情報_負担額", adoObj)
                u_有効期間_住所 = New cデータ_利用者_負担
                With u_有効期間_住所
                    .更新キー = System.Guid.NewGuid.ToString
                    .FK_利用者 = u_利用者_基本.PK_利用者
                    .保険者番号 = u_利用者_被保.保険者番号
                    .被保険者番号 = u_利用者_被保.被保険者番号
                    .助成費の支給方法 = "受領委任払い (自社)"
                    .有効期間_開始 = fc.d日付関係.月初(fc.d日付関係.当日)
                    If 6 <= fc.d日付関係.西暦M_Int(.有効期間_開始) Then
                        .有効期間_終了 = fc.d日付関係.西暦Y_Int(.有効期間_開始) + 1 & "-06-30"
                    Else
                        .有効期間_終了 = fc.d日付関係.西暦Y_Int(.有効期間_開始) + 0 & "-06-30"
                    End If
                    .制度 = "4.特定入所者介護サービス費等"

                    .種類21_短期生活 = True
                    .種類22_短期老健 = True
                    .種類51_老人福祉施設 = True
                    .種類52_老人保健施設 = True

                    ' The defaults below apply to any 段階 text without 第二 or 第三. For example, 第三
                    ' under 特養版 gives 食費 650, 従来型個室 820, 多床室 320, ユニット型個室 1640 and 準個室 1310.
                    Dim str段階 As String = ComboBox3.SelectedItem
                    Dim int特定負担限度額_食費第1 As Integer = 300
                    ' IIf evaluates both values and returns the first when fc.Is特養版 is True.
                    Dim int特定負担限度額_従来型個室第1 As Integer = IIf(fc.Is特養版, 320, 490)
                    Dim int特定負担限度額_多床室第1 As Integer = 0
                    Dim int特定負担限度額_ユニット型個室第1 As Integer = 820
                    Dim int特定負担限度額_ユニット型準個室第1 As Integer = 490
                    If 0 < InStr(str段階, "第二") Then
                        int特定負担限度額_食費第1 = 390
                        int特定負担限度額_従来型個室第1 = IIf(fc.Is特養版, 420, 490)
                        int特定負担限度額_多床室第1 = 320
                    ElseIf 0 < InStr(str段階, "第三") Then
                        int特定負担限度額_食費第1 = 650
                        int特定負担限度額_従来型個室第1 = IIf(fc.Is特養版, 820, 1310)
                        int特定負担限度額_ユニット型個室第1 = 1640
                        int特定負担限度額_ユニット型準個室第1 = 1310
                        int特定負担限度額_多床室第1 = 320
                    End If
                    .特定負担限度額_食費 = int特定負担限度額_食費第1
                    .特定負担限度額_従来型個室 = int特定負担限度額_従来型個室第1
                    .特定負担限度額_多床室 = int特定負担限度額_多床室第1
                    .特定負担限度額_ユニット型個室 = int特定負担限度額_ユニット型個室第1
                    .特定負担限度額_ユニット型準個室 = int特定負担限度額_ユニット型準個室第1
                End With
                ado.Append()
                ado.Save_1レコード(u_有効期間_住所, u_有効期間_住所.GetType().GetFields())
            Next
        End If


        '貸与事業所をセットする ===========================================
        u_自社 = New cデータ_登録_自社情報
        ' Loads the own-company row. If several rows came back, the values of the last one loaded
        ' would remain.
        For Each ado As cAdo In New SelectAll("M_登録情報_自社", "", "", adoObj)
            ado.Load_1レコード(u_自社, u_自社.GetType().GetFields())
        Next
        主キー = u_自社.自己_PK_事業所_43

        u_事業所 = New cデータ_登録_事業所
        ' Finds the office picked earlier by its 更新キー, then copies each boolean service column
        ' into the office's number indexer. A column name whose third and fourth characters are
        ' "15" sets u_事業所(15). Only the first row is used.
        For Each ado As cAdo In New SelectAll("M_登録情報_サービス事業者", mV4_Ado.SQL_検索_更新キー(u_サービス種類.更新キー, False), "", Nothing)
            ado.Load_1レコード(u_事業所, u_事業所.GetType().GetFields())
            For Each s As String In m事業所情報_サービス種類_項目名List
                u_事業所(fc.ToInt(Mid(s, 3, 2), False)) = ado.GetBoolean(s)
            Next
            Exit For
        Next

        ' No matching office means the client and insurance rows already saved stay as they are.
        ' The counter is stored here, and the company, office and charge steps below are skipped.
        If "" = u_事業所.PK_サービス事業者 Then
            For Each ado As cAdo In New SelectUpdate("K_管理情報", "", adoObj)
                ado.SetInt("登録番号", act_主キー)
                ado.Update()
            Next
            MsgBox("自社の事業所情報なし")
            Return True
        End If

        ' Walks service numbers 11 to 99, skipping 43 and 46. A number is processed only when an
        ' enabled, checked checkbox in GroupBox5 has text that parses to that number.
        For int番号 As Integer = 11 To 99
            If 43 = int番号 OrElse
            46 = int番号 Then

            Else
                With u_自社
                    Dim bl指定あり As Boolean = False
                    For Each ctlT As Control In GroupBox5.Controls
                        If TypeOf ctlT Is CheckBox Then
                            With CType(ctlT, CheckBox)
                                If .Enabled AndAlso .Checked Then
                                    If fc.ToInt(.Text, False) = int番号 Then
                                        bl指定あり = True
                                        ' This Exit For leaves the checkbox scan; Continue For
                                        ' after the scan then skips numbers with no ticked box.
                                        Exit For
                                    End If
                                End If
                            End With
                        End If
                        If bl指定あり Then Exit For
                    Next
                    If Not bl指定あり Then Continue For


                    ' Each case writes default detail settings on the office and points the paired
                    ' own-office keys at 主キー. The 事業所番号 is the first ten characters of that key.
                    ' Numbers without a case only get their flag set.
                    Select Case int番号
                        Case 11
                            u_事業所.詳細_訪問介護_日中の身体介護20分未満体制 = "2.あり"

                            u_事業所.詳細_訪問介護_サービス提供責任者体制 = "1.減算なし"
                            u_事業所.詳細_H15_訪問介護_身体介護 = True
                            u_事業所.詳細_H15_訪問介護_生活援助 = True
                            u_事業所.詳細_H15_訪問介護_通院等乗降介助 = True
                            u_事業所.詳細_訪問介護_特別地域 = "1.なし"
                            u_事業所.詳細_訪問介護_中山間地域加算_規模 = "1.非該当"
                            u_事業所.詳細_訪問介護_中山間地域加算_地域 = "1.非該当"
                            u_事業所.詳細_訪問介護_事業所加算 = "1.なし"
                            u_事業所.詳細_訪問介護_介護職員処遇改善加算 = "1.なし"
                            u_事業所.詳細_訪問介護_同一建物に居住する利用者の減算 = "1.なし"
                            .自己_PK_事業所_11 = 主キー
                            .自己_事業所番号_11 = Mid(.自己_PK_事業所_11, 1, 10)

                            u_事業所.詳細_介護予防訪問介護_サービス提供責任者体制 = "1.減算なし"
                            u_事業所.詳細_介護予防訪問介護_中山間地域加算_規模 = "1.非該当"
                            u_事業所.詳細_介護予防訪問介護_中山間地域加算_地域 = "1.非該当"
                            u_事業所.詳細_介護予防訪問介護_特別地域 = "1.なし"
                            u_事業所.詳細_介護予防訪問介護_介護職員処遇改善加算 = "1.なし"
                            u_事業所.詳細_介護予防訪問介護_同一建物に居住する利用者の減算 = "1.なし"
                            .自己_PK_事業所_61 = 主キー
                            ' The preventive number is cut from the _11 key, which was just set to
                            ' the same 主キー.
                            .自己_事業所番号_61 = Mid(.自己_PK_事業所_11, 1, 10)

                        Case 12
                            u_事業所.詳細_訪問入浴_サービス提供体制強化加算 = "1.なし"
                            u_事業所.詳細_訪問入浴_特別地域 = "1.なし"
                            u_事業所.詳細_訪問入浴_中山間地域加算_規模 = "1.非該当"
                            u_事業所.詳細_訪問入浴_中山間地域加算_地域 = "1.非該当"
                            u_事業所.詳細_訪問入浴_介護職員処遇改善加算 = "1.なし"
                            u_事業所.詳細_訪問入浴_同一建物に居住する利用者の減算 = "1.なし"
                            .自己_PK_事業所_12 = 主キー
                            .自己_事業所番号_12 = Mid(.自己_PK_事業所_12, 1, 10)

                            u_事業所.詳細_介護予防訪問入浴_サービス提供体制強化加算 = "1.なし"
                            u_事業所.詳細_介護予防訪問入浴_特別地域 = "1.なし"
                            u_事業所.詳細_介護予防訪問入浴_中山間地域加算_規模 = "1.非該当"
                            u_事業所.詳細_介護予防訪問入浴_中山間地域加算_地域 = "1.非該当"
                            u_事業所.詳細_介護予防訪問入浴_介護職員処遇改善加算 = "1.なし"
                            u_事業所.詳細_介護予防訪問入浴_同一建物に居住する利用者の減算 = "1.なし"
                            .自己_PK_事業所_62 = 主キー
                            .自己_事業所番号_62 = Mid(.自己_PK_事業所_12, 1, 10)

                        Case 13
                            u_事業所.詳細_訪問看護_同一建物に居住する利用者の減算 = "1.なし"
                            u_事業所.詳細_訪問看護_サービス提供体制強化加算 = "1.なし"
                            u_事業所.詳細_訪問看護_ターミナルケア体制 = "2.あり"
                            u_事業所.詳細_訪問看護_緊急時訪問看護加算 = "2.あり"
                            u_事業所.詳細_訪問看護_施設区分 = "1.訪問看護ステーション"
                            u_事業所.詳細_訪問看護_特別管理体制 = "2.対応可"
                            u_事業所.詳細_訪問看護_特別地域 = "1.なし"
                            u_事業所.詳細_訪問看護_中山間地域加算_規模 = "1.非該当"
                            u_事業所.詳細_訪問看護_中山間地域加算_地域 = "1.非該当"
                            .自己_PK_事業所_13 = 主キー
                            .自己_事業所番号_13 = Mid(.自己_PK_事業所_13, 1, 10)

                            u_事業所.詳細_介護予防訪問看護_同一建物に居住する利用者の減算 = "1.なし"
                            u_事業所.詳細_介護予防訪問看護_サービス提供体制強化加算 = "1.なし"
                            u_事業所.詳細_介護予防訪問看護_緊急時訪問看護加算 = "2.あり"
                            u_事業所.詳細_介護予防訪問看護_施設区分 = "1.訪問看護ステーション"
                            u_事業所.詳細_介護予防訪問看護_特別管理 = "2.対応可"
                            u_事業所.詳細_介護予防訪問看護_特別地域 = "1.なし"
                            u_事業所.詳細_介護予防訪問看護_中山間地域加算_規模 = "1.非該当"
                            u_事業所.詳細_介護予防訪問看護_中山間地域加算_地域 = "1.非該当"
                            .自己_PK_事業所_63 = 主キー
                            .自己_事業所番号_63 = Mid(.自己_PK_事業所_13, 1, 10)

                        Case 14
                            u_事業所.詳細_H15_訪問リハ_施設区分 = "1.病院又は診療所"
                            u_事業所.詳細_訪問リハ_サービス提供体制強化加算 = "1.なし"
                            u_事業所.詳細_訪問リハ_同一建物に居住する利用者の減算 = "1.なし"
                            .自己_PK_事業所_14 = 主キー
                            .自己_事業所番号_14 = Mid(.自己_PK_事業所_14, 1, 10)

                            u_事業所.詳細_介護予防訪問リハ_サービス提供体制強化加算 = "1.なし"
                            u_事業所.詳細_介護予防訪問リハ_施設区分 = "1.病院又は診療所"
                            u_事業所.詳細_介護予防訪問リハ_同一建物に居住する利用者の減算 = "1.なし"
                            .自己_PK_事業所_64 = 主キー
                            .自己_事業所番号_64 = Mid(.自己_PK_事業所_14, 1, 10)

                        Case 15
                            u_事業所.詳細_H15_通所介護_職員欠員 = "1.なし"
                            u_事業所.詳細_H15_通所介護_時間延長 = "2.対応可"
                            u_事業所.詳細_通所介護_サービス提供体制強化加算 = "1.なし"
                            u_事業所.詳細_通所介護_栄養マネジメント体制 = "2.あり"
                            u_事業所.詳細_通所介護_開始時間 = New Date(2000, 12, 31, 9, 0, 0)
                            u_事業所.詳細_通所介護_終了時間 = New Date(2000, 12, 31, 19, 0, 0)
                            u_事業所.詳細_通所介護_機能訓練体制 = "2.あり"
                            u_事業所.詳細_通所介護_口腔機能 = "2.あり"
                            u_事業所.詳細_通所介護_若年性認知症利用者受入加算 = "2.あり"
                            u_事業所.詳細_通所介護_入浴介助 = "2.あり"
                            u_事業所.詳細_通所介護_平成24年度_施設区分 = "4.通常規模型事業所"
                            ' The later fiscal-year 施設区分 values copy the 平成24年度 value assigned
                            ' just above.
                            u_事業所.詳細_通所介護_平成25年度_施設区分 = u_事業所.詳細_通所介護_平成24年度_施設区分
                            u_事業所.詳細_通所介護_平成26年度_施設区分 = u_事業所.詳細_通所介護_平成24年度_施設区分

                            u_事業所.詳細_通所介護_介護職員処遇改善加算 = "1.なし"
                            u_事業所.詳細_通所介護_機能訓練体制 = "1.なし"

                            .自己_PK_事業所_15 = 主キー
                            .自己_事業所番号_15 = Mid(.自己_PK_事業所_15, 1, 10)

                            u_事業所.詳細_介護予防通所介護_サービス提供体制強化加算 = "1.なし"
                            u_事業所.詳細_介護予防通所介護_運動器機能 = "2.あり"
                            u_事業所.詳細_介護予防通所介護_栄養改善体制 = "2.あり"
                            u_事業所.詳細_介護予防通所介護_口腔機能 = "2.あり"
                            u_事業所.詳細_介護予防通所介護_開始時間 = New Date(2000, 12, 31, 9, 30, 0)
                            u_事業所.詳細_介護予防通所介護_終了時間 = New Date(2000, 12, 31, 16, 0, 0)
                            u_事業所.詳細_介護予防通所介護_事業所評価 = "1.なし"
                            u_事業所.詳細_介護予防通所介護_若年性認知症利用者受入加算 = "2.あり"
                            u_事業所.詳細_介護予防通所介護_職員欠員 = "1.なし"
                            u_事業所.詳細_介護予防通所介護_介護職員処遇改善加算 = "1.なし"
                            u_事業所.詳細_介護予防通所介護_生活機能向上グループ活動加算 = "1.なし"
                            .自己_PK_事業所_65 = 主キー
                            .自己_事業所番号_65 = Mid(.自己_PK_事業所_15, 1, 10)

                        Case 72
                            u_事業所.詳細_地域密着通所介護_サービス提供体制強化加算 = "1.なし"
                            u_事業所.詳細_地域密着通所介護_栄養改善体制 = "1.なし"
                            u_事業所.詳細_地域密着通所介護_開始時間 = New Date(2000, 12, 31, 9, 15, 0)
                            u_事業所.詳細_地域密着通所介護_終了時間 = New Date(2000, 12, 31, 15, 15, 0)
                            u_事業所.詳細_地域密着通所介護_機能訓練体制 = "2.あり"
                            u_事業所.詳細_地域密着通所介護_口腔機能 = "2.あり"
                            u_事業所.詳細_地域密着通所介護_時間延長 = "2.対応可"
                            u_事業所.詳細_地域密着通所介護_若年性認知症利用者受入加算 = "2.あり"
                            u_事業所.詳細_地域密着通所介護_職員欠員 = "1.なし"
                            u_事業所.詳細_地域密着通所介護_入浴介助 = "2.あり"
                            u_事業所.詳細_地域密着通所介護_施設区分 = "1.単独型"
                            u_事業所.詳細_地域密着通所介護_介護職員処遇改善加算 = "1.なし"
                            .自己_PK_事業所_72 = 主キー
                            .自己_事業所番号_72 = Mid(.自己_PK_事業所_72, 1, 10)

                            u_事業所.詳細_介護予防地域密着通所介護_サービス提供体制強化加算 = "1.なし"
                            u_事業所.詳細_介護予防地域密着通所介護_栄養改善体制 = "1.なし"
                            u_事業所.詳細_介護予防地域密着通所介護_開始時間 = New Date(2000, 12, 31, 9, 15, 0)
                            u_事業所.詳細_介護予防地域密着通所介護_終了時間 = New Date(2000, 12, 31, 15, 15, 0)
                            u_事業所.詳細_介護予防地域密着通所介護_機能訓練体制 = "2.あり"
                            u_事業所.詳細_介護予防地域密着通所介護_口腔機能 = "2.あり"
                            u_事業所.詳細_介護予防地域密着通所介護_時間延長 = "2.対応可"
                            u_事業所.詳細_介護予防地域密着通所介護_若年性認知症利用者受入加算 = "2.あり"
                            u_事業所.詳細_介護予防地域密着通所介護_職員欠員 = "1.なし"
                            u_事業所.詳細_介護予防地域密着通所介護_入浴介助 = "2.あり"
                            u_事業所.詳細_介護予防地域密着通所介護_施設区分 = "1.単独型"
                            u_事業所.詳細_介護予防地域密着通所介護_介護職員処遇改善加算 = "1.なし"
                            .自己_PK_事業所_74 = 主キー
                            .自己_事業所番号_74 = Mid(.自己_PK_事業所_72, 1, 10)

                        Case 16
                            u_事業所.詳細_通所リハ_施設区分_病院または老健 = "2.介護老人保健施設"
                            u_事業所.詳細_H15_通所リハ_職員欠員 = "1.なし"
                            u_事業所.詳細_通所リハ_サービス提供体制強化加算 = "1.なし"
                            u_事業所.詳細_通所リハ_栄養マネジメント体制 = "2.あり"
                            u_事業所.詳細_通所リハ_開始時間 = New Date(2000, 12, 31, 9, 0, 0)
                            u_事業所.詳細_通所リハ_終了時間 = New Date(2000, 12, 31, 15, 0, 0)
                            u_事業所.詳細_通所リハ_口腔機能 = "2.あり"
                            u_事業所.詳細_通所リハ_時間延長 = "2.対応可"
                            u_事業所.詳細_通所リハ_若年性認知症利用者受入加算 = "2.あり"
                            u_事業所.詳細_通所リハ_入浴介助 = "2.あり"
                            u_事業所.詳細_通所リハ_認知症短期集中リハビリテーション加算 = "2.あり"
                            u_事業所.詳細_通所リハ_平成24年度_施設区分 = "4.通常規模の事業所"
                            u_事業所.詳細_通所リハ_平成25年度_施設区分 = u_事業所.詳細_通所リハ_平成24年度_施設区分
                            u_事業所.詳細_通所リハ_平成26年度_施設区分 = u_事業所.詳細_通所リハ_平成24年度_施設区分
                            u_事業所.詳細_通所リハ_介護職員処遇改善加算 = "1.なし"
                            .自己_PK_事業所_16 = 主キー
                            .自己_事業所番号_16 = Mid(.自己_PK_事業所_16, 1, 10)

                            u_事業所.詳細_介護予防通所リハ_施設区分_病院または老健 = "2.介護老人保健施設"
                            u_事業所.詳細_介護予防通所リハ_サービス提供体制強化加算 = "1.なし"
                            u_事業所.詳細_介護予防通所リハ_運動器機能 = "2.あり"
                            u_事業所.詳細_介護予防通所リハ_栄養改善体制 = "2.あり"
                            u_事業所.詳細_介護予防通所リハ_口腔機能 = "2.あり"
                            u_事業所.詳細_介護予防通所リハ_開始時間 = New Date(2000, 12, 31, 9, 30, 0)
                            u_事業所.詳細_介護予防通所リハ_終了時間 = New Date(2000, 12, 31, 14, 0, 0)
                            u_事業所.詳細_介護予防通所リハ_事業所評価 = "1.なし"
                            u_事業所.詳細_介護予防通所リハ_若年性認知症利用者受入加算 = "2.あり"
                            u_事業所.詳細_介護予防通所リハ_職員欠員 = "1.なし"
                            u_事業所.詳細_介護予防通所リハ_介護職員処遇改善加算 = "1.なし"
                            u_事業所.詳細_介護予防通所リハ_施設区分_病院または老健 = "2.介護老人保健施設"
                            .自己_PK_事業所_66 = 主キー
                            .自己_事業所番号_66 = Mid(.自己_PK_事業所_16, 1, 10)

                        Case 17
                            u_事業所.詳細_福祉用具_特別地域 = "1.なし"
                            u_事業所.詳細_福祉用具_中山間地域加算_地域 = "1.非該当"
                            u_事業所.詳細_福祉用具_中山間地域加算_規模 = "1.非該当"
                            .自己_PK_事業所_17 = 主キー
                            .自己_事業所番号_17 = Mid(.自己_PK_事業所_17, 1, 10)

                            u_事業所.詳細_介護予防福祉用具_特別地域 = "1.なし"
                            u_事業所.詳細_介護予防福祉用具_中山間地域加算_地域 = "1.非該当"
                            u_事業所.詳細_介護予防福祉用具_中山間地域加算_規模 = "1.非該当"
                            .自己_PK_事業所_67 = 主キー
                            .自己_事業所番号_67 = Mid(.自己_PK_事業所_17, 1, 10)

                        ' Service 31 has no detail settings; it only points both the 31 and 34
                        ' own-office keys at 主キー.
                        Case 31
                            .自己_PK_事業所_31 = 主キー
                            .自己_事業所番号_31 = Mid(.自己_PK_事業所_31, 1, 10)
                            .自己_PK_事業所_34 = 主キー
                            .自己_事業所番号_34 = Mid(.自己_PK_事業所_31, 1, 10)

                        ' Cases 71 and 73 set office details but assign no own-company office
                        ' keys.
                        Case 71
                            u_事業所.詳細_夜間対応型訪問介護_施設区分 = "1.Ⅰ型"
                            u_事業所.詳細_夜間対応型訪問介護_同一建物に居住する利用者の減算 = "1.なし"
                            u_事業所.詳細_夜間対応型訪問介護_２４時間通報対応加算 = "1.対応不可"
                            u_事業所.詳細_夜間対応型訪問介護_サービス提供体制強化加算 = "1.なし"
                            u_事業所.詳細_夜間対応型訪問介護_介護職員処遇改善加算 = "1.なし"

                        Case 73
                            u_事業所.詳細_小規模多機能_同一建物に居住する利用者の減算 = "1.なし"
                            u_事業所.詳細_小規模多機能_サービス提供体制強化加算 = "1.なし"
                            u_事業所.詳細_小規模多機能_看護職員配置加算 = "1.なし"
                            u_事業所.詳細_小規模多機能_市町村独自加算 = "1.なし"
                            u_事業所.詳細_小規模多機能_事業開始日 = New Date(2011, 4, 1)
                            u_事業所.詳細_小規模多機能_職員欠員 = "1.なし"
                            u_事業所.詳細_小規模多機能_介護職員処遇改善加算 = "1.なし"

                            u_事業所.詳細_介護予防小規模多機能_同一建物に居住する利用者の減算 = "1.なし"
                            u_事業所.詳細_介護予防小規模多機能_サービス提供体制強化加算 = "1.なし"
                            u_事業所.詳細_介護予防小規模多機能_事業開始日 = New Date(2011, 4, 1)
                            u_事業所.詳細_介護予防小規模多機能_職員欠員 = "1.なし"
                            u_事業所.詳細_介護予防小規模多機能_介護職員処遇改善加算 = "1.なし"

                        Case 99
                            'なし
                    End Select
                    ' Marks the number as offered, along with the number that Get居宅To予防_サービス種類
                    ' maps it to.
                    u_事業所(int番号) = True
                    u_事業所(c請求_基本.Get居宅To予防_サービス種類(int番号)) = True
                End With
            End If
        Next
        ' With 複合型 also authorised only flag 77 is set; otherwise 73 and its mapped number are
        ' set, whether or not 73 was ticked.
        If fc.Is小規模多機能版_認証済み Then
            If fc.Is複合型サービス版_認証済み Then
                u_事業所(77) = True
            Else
                u_事業所(73) = True
                u_事業所(c請求_基本.Get居宅To予防_サービス種類(73)) = True
            End If
        End If



        ' The own-company row is rewritten with no filter, and the registered flag is set once per
        ' row updated.
        For Each ado As cAdo In New SelectUpdate("M_登録情報_自社", "", adoObj)
            ado.Save_1レコード(u_自社, u_自社.GetType().GetFields())
            mIs自社情報_登録済み = True
        Next

        For Each ado As cAdo In New SelectUpdate("M_登録情報_サービス事業者", mV4_Ado.SQL_検索_更新キー(u_事業所.更新キー, False), adoObj)
            ' ''2008.4.1追加 -----------------------------------------------------
            Dim bl事業所_登録番号重複チェック済 As Boolean = False
            ' Called before the field save, with the duplicate-check flag starting as False for
            ' each row.
            u_事業所.SaveData_Extra(ado, bl事業所_登録番号重複チェック済)
            ' ''2008.4.1追加 -----------------------------------------------------
            ado.Save_1レコード(u_事業所, u_事業所.GetType().GetFields())
            mIs事業所情報_登録済み = True
        Next

        ' Created even when the lunch branch is skipped, because its 更新キー is read later to decide
        ' whether the initial values are written.
        u_課金 = New cデータ_登録_保険外サービス
        If mIsデイの食費未登録 Then
            Dim str課金コード_delme As New cSqlString
            With u_課金
                str課金コード_delme.Add("100101", "", ",", "")
                str課金コード_delme.Add("110101", "", ",", "")
                str課金コード_delme.Add("120101", "", ",", "")
                str課金コード_delme.Add("130101", "", ",", "")
                str課金コード_delme.Add("140101", "", ",", "")
                str課金コード_delme.Add("198761", "", ",", "")
                ' Takes the first candidate code with no existing row. If 100101 and 110101 are
                ' already in use, 120101 is chosen; if all six are taken, 課金コード keeps its initial
                ' value.
                For Each s As String In str課金コード_delme.List
                    Dim b課金コード使用中 As Boolean = False
                    ' The candidate code is placed in the filter as a literal. Rows are only
                    ' counted, never updated.
                    For Each ado As cAdo In New SelectUpdate("M_登録情報_保険外サービス", "課金コード = '" & s & "'", adoObj)
                        b課金コード使用中 = True
                    Next
                    If Not b課金コード使用中 Then
                        .課金コード = s
                        Exit For
                    End If
                Next

                .更新キー = System.Guid.NewGuid.ToString
                .有効フラグ = True
                .課金名称 = "昼食"
                .名称カナ = "ﾁｭｳｼｮｸ"
                .分類 = "お食事"
                .介護保険サービス種類との関連 = "2.あり"
                .金額 = 500
                .種類15_通所介護 = True
                .種類16_通所リハ = True
                .種類72_地域密着通所介護 = True
            End With
            For Each ado As cAdo In New SelectAppend("M_登録情報_保険外サービス", adoObj)
                ado.Append()
                ado.Save_1レコード(u_課金, u_課金.GetType().GetFields())
                mIs課金情報_登録済み = True
            Next

        End If

        If mIs保険外単独サービス未登録 Then
            Dim u_保険外単独サービス As New cデータ_登録_保険外サービス
            With u_保険外単独サービス
                ' Unlike the lunch charge, the standalone charge is tied to the office just saved
                ' through FK_サービス事業者.
                .FK_サービス事業者 = u_事業所.PK_サービス事業者
                Dim str課金コード_delme As New cSqlString
                str課金コード_delme.Add("900101", "", ",", "")
                str課金コード_delme.Add("910101", "", ",", "")
                str課金コード_delme.Add("920101", "", ",", "")
                str課金コード_delme.Add("930101", "", ",", "")
                str課金コード_delme.Add("940101", "", ",", "")
                str課金コード_delme.Add("987651", "", ",", "")
                ' Same first-free search as the lunch codes, over a separate 900101–987651
                ' candidate set.
                For Each s As String In str課金コード_delme.List
                    Dim b課金コード使用中 As Boolean = False
                    For Each ado As cAdo In New SelectUpdate("M_登録情報_保険外サービス", "課金コード = '" & s & "'", adoObj)
                        b課金コード使用中 = True
                    Next
                    If Not b課金コード使用中 Then
                        .課金コード = s
                        Exit For
                    End If
                Next

                .有効フラグ = True
                .課金名称 = "保険外単独1"
                .名称カナ = "ﾎｹﾝｶﾞｲﾀﾝﾄﾞｸ1"
                .分類 = "その他"
                .介護保険サービス種類との関連 = "1.なし"
                ' The lunch charge fixes 500 and enables types 15, 16 and 72. This entry fixes
                ' 1500 per use and is marked as unrelated to any insurance service type.
                .金額 = 1500
                .料金計算単位 = "1.１回毎"

            End With
            For Each ado As cAdo In New SelectAppend("M_登録情報_保険外サービス", adoObj)
                ado.Append()
                ado.Save_1レコード(u_保険外単独サービス, u_保険外単独サービス.GetType().GetFields())
                mIs課金情報_登録済み = True
            Next
        End If

        ' Gated on u_課金.更新キー, which only the lunch branch assigns. The standalone charge alone
        ' does not reach this block.
        If "" <> u_課金.更新キー Then
            Dim u_初期値 As New cデータ_登録_初期値情報
            For Each ado As cAdo In New SelectAll("M_初期値情報", "", "", adoObj)
                ado.Load_1レコード(u_初期値, u_初期値.GetType().GetFields())
            Next
            If mIsデイの食費未登録 Then
                ' The lunch entry is encoded as 分類, tab, 課金コード and a carriage return. The same
                ' string is then copied to each day-service slot (通所, 65, 16, 66, 72 and 74).
                Dim str昼食課金情報 As String = fc.s文字関係.EncodeChar(u_課金.分類 & vbTab & u_課金.課金コード & vbCr, True)
                u_初期値.通所_課金情報 = str昼食課金情報
                u_初期値.通所_65_課金情報 = str昼食課金情報
                u_初期値.通所_16_課金情報 = u_初期値.通所_課金情報
                u_初期値.通所_66_課金情報 = u_初期値.通所_課金情報
                u_初期値.通所_72_課金情報 = u_初期値.通所_課金情報
                u_初期値.通所_74_課金情報 = u_初期値.通所_課金情報
            End If
            ' A loaded row supplies 更新キー. While it is still empty a new row is appended; otherwise
            ' the existing row is updated with no filter.
            If "" = u_初期値.更新キー Then
                '新規作成----------
                For Each ado As cAdo In New SelectAppend("M_初期値情報", adoObj)
                    ado.Append()
                    ado.Save_1レコード(u_初期値, u_初期値.GetType().GetFields())
                Next
            Else
                For Each ado As cAdo In New SelectUpdate("M_初期値情報", "", adoObj)
                    ado.Save_1レコード(u_初期値, u_初期値.GetType().GetFields())
                Next
            End If
            mIs初期値情報_登録済み = True
        End If
        ' The counter is saved only after the rows above succeed, so a failure earlier leaves the
        ' old number to be reused on the next add.
        For Each ado As cAdo In New SelectUpdate("K_管理情報", "", adoObj)
            ado.SetInt("登録番号", act_主キー)
            ado.Update()
        Next

        Return True
    End Function
End Class
