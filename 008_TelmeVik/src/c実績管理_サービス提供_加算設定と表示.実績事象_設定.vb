' Lets the user edit one month's addition and reduction settings (加減算) for the selected service
' type, through a dialog chosen by the service type code (11 to 17, 72 or 73). Each dialog is
' filled from mデータ_実績事象, and the service-providing office's detail settings are used as a fallback
' wherever the stored value converts to 0. On OK, the chosen options are written back to
' mデータ_実績事象, copied into the screen labels, and recorded as change tags. The user is then asked
' whether the schedule update should cover plans as well as records, and every tag is applied to
' every user-date entry through set加減算オプション. Finally the display rows' service names are refreshed
' and the list is redrawn.
Imports TelmeVik.c共通オプション
Imports TelmeVik.c請求_基本
Imports TelmeVik.c実績_共通

Partial Public Class c実績管理_サービス提供_加算設定と表示
    Inherits c一覧表示_基本クラス

    ''' <summary>
    ''' Click handler for the 実績事象 setting button. Cancelling any dialog exits before any label,
    ''' field, flag or schedule changes. A service type matched by no Case shows no dialog, but
    ''' still reaches the message box and the per-user loop with an empty tag list.
    ''' </summary>
    Private Sub クライアントForm_btn実績事象_設定Click(ByVal sender As System.Object, ByVal e As System.EventArgs)


        ' Holds the option tags collected from the dialog, one per checked radio button. They are
        ' consumed later by the loop over m利用者日付別_全利用者List. A tag ending in ",なし" means the option
        ' is to be removed, not set.
        Dim L変更時に更新が必要になる内容 As New List(Of String)

        '選択中のサービス種類
        '20141003 Ver4.8減算情報追加
        Dim サービス種類 As Integer
        サービス種類 = fc.ToInt(mFirstCare_共通情報.Selected加減算設定_サービス種類, False)


        '20141003 Ver4.8 サービス提供事業所情報を取得し、加算設定のデフォルト値に設定する
        Dim mサービス提供事業所情報 As cCashJigyosyo
        ' Looks up the company's own office for the selected service type, after authorisation is
        ' applied. Its detail settings serve only as defaults when the stored monthly value
        ' converts to 0.
        mサービス提供事業所情報 = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.認証適用後のサービス種類別自社FK_事業所List(サービス種類))

        ' Each Case follows the same order: seed the dialog, show it modally, stop on anything but
        ' OK, then translate the checked radios into a tag, a label text and a stored value of the
        ' form "N.label". For example, choosing 加算Ⅱ for type 11 stores "3.加算Ⅱ".
        Select Case サービス種類
            Case 11
                Dim dlg11 As New dlg加減算_11_訪問介護
                ' Only this dialog gets a window title, built from the short service type name.
                dlg11.Text = "月単位加減算設定（" & Getサービス種類名称(サービス種類, en.Getサービス種類名称_オプション.短縮名) & "）"
                ' Inputs are assigned through the dialog type name before ShowDialog, so the
                ' dialog can show the target month (in Japanese era form) and the current values
                ' when it opens.
                dlg加減算_11_訪問介護.対象年月Str = fc.d日付関係.和暦YM(mデータ_実績事象.TaisyoBi, False)
                dlg加減算_11_訪問介護.特定事業所加算 = mデータ_実績事象.Jisyo
                ' For type 11, Jisyo holds the 特定事業所加算 choice. For types 15, 16, 72 and 73 the
                ' same field holds the 減算指定 choice instead, so its meaning depends on the service
                ' type.
                If 0 = fc.ToInt(dlg加減算_11_訪問介護.特定事業所加算, False) Then
                    dlg加減算_11_訪問介護.特定事業所加算 = mサービス提供事業所情報.詳細_訪問介護_事業所加算
                End If
                dlg加減算_11_訪問介護.中山間事業所加算 = mデータ_実績事象.中山間事業所(11)
                If 0 = fc.ToInt(dlg加減算_11_訪問介護.中山間事業所加算, False) Then
                    dlg加減算_11_訪問介護.中山間事業所加算 = mサービス提供事業所情報.詳細_訪問介護_中山間地域事業所
                End If
                ' The requirement text shown in the screen label is passed along so the dialog can
                ' display it next to the options.
                dlg加減算_11_訪問介護.中山間事業所加算要件 = mBase実績事象_11_lbl中山間事業所加算要件.Text
                ' Any result other than OK, including closing the window, disposes the dialog and
                ' leaves the method, so nothing is written back.
                If dlg11.ShowDialog <> System.Windows.Forms.DialogResult.OK Then
                    dlg11.Dispose()
                    Exit Sub
                End If
                ' IsUpdate is raised as soon as OK is confirmed, before the radio buttons are
                ' read.
                IsUpdate = True
                ' Each If is tested on its own rather than as an ElseIf chain, so every checked
                ' radio adds its own tag. The tag's suffix (",なし", none, ",2", ",3") distinguishes
                ' removal, level Ⅰ, level Ⅱ and level Ⅲ.
                If dlg11.radio加算_なし.Checked Then
                    L変更時に更新が必要になる内容.Add("対象_11_事業所加算,なし")
                    Me.mBase実績事象_11_lbl特定事業所加算.Text = "なし"
                    ' The stored value is the ordinal, a dot, then the label just set: "1.なし",
                    ' "2.加算Ⅰ", "3.加算Ⅱ" or "4.加算Ⅲ". The leading number is the part the fc.ToInt
                    ' check above looks at.
                    mデータ_実績事象.Jisyo = "1." & Me.mBase実績事象_11_lbl特定事業所加算.Text
                End If
                If dlg11.radio加算_Ⅰ.Checked Then
                    L変更時に更新が必要になる内容.Add("対象_11_事業所加算")
                    Me.mBase実績事象_11_lbl特定事業所加算.Text = "加算Ⅰ"
                    mデータ_実績事象.Jisyo = "2." & Me.mBase実績事象_11_lbl特定事業所加算.Text
                End If
                If dlg11.radio加算_Ⅱ.Checked Then
                    L変更時に更新が必要になる内容.Add("対象_11_事業所加算,2")
                    Me.mBase実績事象_11_lbl特定事業所加算.Text = "加算Ⅱ"
                    mデータ_実績事象.Jisyo = "3." & Me.mBase実績事象_11_lbl特定事業所加算.Text
                End If
                If dlg11.radio加算_Ⅲ.Checked Then
                    L変更時に更新が必要になる内容.Add("対象_11_事業所加算,3")
                    Me.mBase実績事象_11_lbl特定事業所加算.Text = "加算Ⅲ"
                    mデータ_実績事象.Jisyo = "4." & Me.mBase実績事象_11_lbl特定事業所加算.Text
                End If
                ' The 中山間 choice is stored per service type through the indexer 中山間事業所(11). Its
                ' tag uses the XX form shared with the other service types.
                If dlg11.radio中山間事業所_なし.Checked Then
                    L変更時に更新が必要になる内容.Add("対象_XX_中山間地域事業所加算,なし")
                    Me.mBase実績事象_11_lbl中山間事業所加算.Text = "非該当"
                    mデータ_実績事象.中山間事業所(11) = "1." & Me.mBase実績事象_11_lbl中山間事業所加算.Text
                End If
                If dlg11.radio中山間事業所_加算.Checked Then
                    L変更時に更新が必要になる内容.Add("対象_XX_中山間地域事業所加算")
                    Me.mBase実績事象_11_lbl中山間事業所加算.Text = "該当"
                    mデータ_実績事象.中山間事業所(11) = "2." & Me.mBase実績事象_11_lbl中山間事業所加算.Text
                End If
                ' The dialog is disposed only after all of its radio states have been read.
                dlg11.Dispose()
                dlg11 = Nothing
            ' Visiting bathing: two independent settings, サービス提供体制強化 and 中山間事業所, each with its own
            ' default fallback and its own tag.
            Case 12
                Dim dlg12 As New dlg加減算_12_訪問入浴
                dlg加減算_12_訪問入浴.対象年月Str = fc.d日付関係.和暦YM(mデータ_実績事象.TaisyoBi, False)
                dlg加減算_12_訪問入浴.サービス提供体制強化加算 = mデータ_実績事象.サービス提供体制強化(12)

                ' The office default for サービス提供体制強化 is used only when the stored value for type 12
                ' converts to 0.
                If 0 = fc.ToInt(dlg加減算_12_訪問入浴.サービス提供体制強化加算, False) Then
                    dlg加減算_12_訪問入浴.サービス提供体制強化加算 = mサービス提供事業所情報.詳細_訪問入浴_サービス提供体制強化加算
                End If
                dlg加減算_12_訪問入浴.サービス提供体制強化加算要件 = mBase実績事象_12_lblサービス提供体制強化加算要件.Text
                dlg加減算_12_訪問入浴.中山間事業所加算 = mデータ_実績事象.中山間事業所(12)
                '未設定の場合、デフォルトで設定（Ver;4.6.1  20140926）
                If 0 = fc.ToInt(dlg加減算_12_訪問入浴.中山間事業所加算, False) Then
                    dlg加減算_12_訪問入浴.中山間事業所加算 = mサービス提供事業所情報.詳細_訪問入浴_中山間地域事業所
                End If
                dlg加減算_12_訪問入浴.中山間事業所加算要件 = mBase実績事象_12_lbl中山間事業所加算要件.Text
                If dlg12.ShowDialog <> System.Windows.Forms.DialogResult.OK Then
                    dlg12.Dispose()
                    Exit Sub
                End If
                IsUpdate = True
                ' Here "1.非該当" means not applied and "2.該当" means applied. The same encoding is
                ' used for サービス提供体制強化 in types 13 and 14.
                If dlg12.radio提供サービス体制強化加算_なし.Checked Then
                    L変更時に更新が必要になる内容.Add("対象_XX_サービス提供体制強化加算,なし")
                    Me.mBase実績事象_12_lblサービス提供体制強化加算.Text = "非該当"
                    mデータ_実績事象.サービス提供体制強化(12) = "1." & Me.mBase実績事象_12_lblサービス提供体制強化加算.Text
                End If
                If dlg12.radio提供サービス体制強化加算_あり.Checked Then
                    L変更時に更新が必要になる内容.Add("対象_XX_サービス提供体制強化加算")
                    Me.mBase実績事象_12_lblサービス提供体制強化加算.Text = "該当"
                    mデータ_実績事象.サービス提供体制強化(12) = "2." & Me.mBase実績事象_12_lblサービス提供体制強化加算.Text
                End If
                If dlg12.radio中山間事業所_なし.Checked Then
                    L変更時に更新が必要になる内容.Add("対象_XX_中山間地域事業所加算,なし")
                    Me.mBase実績事象_12_lbl中山間事業所加算.Text = "非該当"
                    mデータ_実績事象.中山間事業所(12) = "1." & Me.mBase実績事象_12_lbl中山間事業所加算.Text
                End If
                If dlg12.radio中山間事業所_加算.Checked Then
                    L変更時に更新が必要になる内容.Add("対象_XX_中山間地域事業所加算")
                    Me.mBase実績事象_12_lbl中山間事業所加算.Text = "該当"
                    mデータ_実績事象.中山間事業所(12) = "2." & Me.mBase実績事象_12_lbl中山間事業所加算.Text
                End If
                dlg12.Dispose()
                dlg12 = Nothing
            ' Visiting nursing follows exactly the same pattern as type 12, with index 13 and its
            ' own office defaults.
            Case 13
                Dim dlg13 As New dlg加減算_13_訪問看護
                dlg加減算_13_訪問看護.対象年月Str = fc.d日付関係.和暦YM(mデータ_実績事象.TaisyoBi, False)
                dlg加減算_13_訪問看護.サービス提供体制強化加算 = mデータ_実績事象.サービス提供体制強化(13)
                If 0 = fc.ToInt(dlg加減算_13_訪問看護.サービス提供体制強化加算, False) Then
                    dlg加減算_13_訪問看護.サービス提供体制強化加算 = mサービス提供事業所情報.詳細_訪問看護_サービス提供体制強化加算
                End If
                dlg加減算_13_訪問看護.サービス提供体制強化加算要件 = mBase実績事象_13_lblサービス提供体制強化加算要件.Text
                dlg加減算_13_訪問看護.中山間事業所加算 = mデータ_実績事象.中山間事業所(13)
                If 0 = fc.ToInt(dlg加減算_13_訪問看護.中山間事業所加算, False) Then
                    dlg加減算_13_訪問看護.中山間事業所加算 = mサービス提供事業所情報.詳細_訪問看護_中山間地域事業所
                End If
                dlg加減算_13_訪問看護.中山間事業所加算要件 = mBase実績事象_13_lbl中山間事業所加算要件.Text
                If dlg13.ShowDialog <> System.Windows.Forms.DialogResult.OK Then
                    dlg13.Dispose()
                    Exit Sub
                End If
                IsUpdate = True
                If dlg13.radio提供サービス体制強化加算_なし.Checked Then
                    L変更時に更新が必要になる内容.Add("対象_XX_サービス提供体制強化加算,なし")
                    Me.mBase実績事象_13_lblサービス提供体制強化加算.Text = "非該当"
                    mデータ_実績事象.サービス提供体制強化(13) = "1." & Me.mBase実績事象_13_lblサービス提供体制強化加算.Text
                End If
                If dlg13.radio提供サービス体制強化加算_あり.Checked Then
                    L変更時に更新が必要になる内容.Add("対象_XX_サービス提供体制強化加算")
                    Me.mBase実績事象_13_lblサービス提供体制強化加算.Text = "該当"
                    mデータ_実績事象.サービス提供体制強化(13) = "2." & Me.mBase実績事象_13_lblサービス提供体制強化加算.Text
                End If
                If dlg13.radio中山間事業所_なし.Checked Then
                    L変更時に更新が必要になる内容.Add("対象_XX_中山間地域事業所加算,なし")
                    Me.mBase実績事象_13_lbl中山間事業所加算.Text = "非該当"
                    mデータ_実績事象.中山間事業所(13) = "1." & Me.mBase実績事象_13_lbl中山間事業所加算.Text
                End If
                If dlg13.radio中山間事業所_加算.Checked Then
                    L変更時に更新が必要になる内容.Add("対象_XX_中山間地域事業所加算")
                    Me.mBase実績事象_13_lbl中山間事業所加算.Text = "該当"
                    mデータ_実績事象.中山間事業所(13) = "2." & Me.mBase実績事象_13_lbl中山間事業所加算.Text
                End If
                dlg13.Dispose()
                dlg13 = Nothing
            ' Visiting rehabilitation has only the サービス提供体制強化 setting, so this case adds at most
            ' one tag.
            Case 14
                Dim dlg14 As New dlg加減算_14_訪問リハ
                dlg加減算_14_訪問リハ.対象年月Str = fc.d日付関係.和暦YM(mデータ_実績事象.TaisyoBi, False)
                dlg加減算_14_訪問リハ.サービス提供体制強化加算 = mデータ_実績事象.サービス提供体制強化(14)
                If 0 = fc.ToInt(dlg加減算_14_訪問リハ.サービス提供体制強化加算, False) Then
                    dlg加減算_14_訪問リハ.サービス提供体制強化加算 = mサービス提供事業所情報.詳細_訪問リハ_サービス提供体制強化加算
                End If
                dlg加減算_14_訪問リハ.サービス提供体制強化加算要件 = mBase実績事象_14_lblサービス提供体制強化加算要件.Text
                If dlg14.ShowDialog <> System.Windows.Forms.DialogResult.OK Then
                    dlg14.Dispose()
                    Exit Sub
                End If
                IsUpdate = True
                If dlg14.radio提供サービス体制強化加算_なし.Checked Then
                    L変更時に更新が必要になる内容.Add("対象_XX_サービス提供体制強化加算,なし")
                    Me.mBase実績事象_14_lblサービス提供体制強化加算.Text = "非該当"
                    mデータ_実績事象.サービス提供体制強化(14) = "1." & Me.mBase実績事象_14_lblサービス提供体制強化加算.Text
                End If
                If dlg14.radio提供サービス体制強化加算_あり.Checked Then
                    L変更時に更新が必要になる内容.Add("対象_XX_サービス提供体制強化加算")
                    Me.mBase実績事象_14_lblサービス提供体制強化加算.Text = "該当"
                    mデータ_実績事象.サービス提供体制強化(14) = "2." & Me.mBase実績事象_14_lblサービス提供体制強化加算.Text
                End If
                dlg14.Dispose()
                dlg14 = Nothing
            ' Day care has a three-level サービス提供体制強化 and also a 減算指定 (reduction) setting, which is
            ' stored in Jisyo.
            Case 15
                Dim dlg15 As New dlg加減算_15_通所介護
                dlg加減算_15_通所介護.対象年月Str = fc.d日付関係.和暦YM(mデータ_実績事象.TaisyoBi, False)
                dlg加減算_15_通所介護.サービス提供体制強化加算 = mデータ_実績事象.サービス提供体制強化(15)
                If 0 = fc.ToInt(dlg加減算_15_通所介護.サービス提供体制強化加算, False) Then
                    dlg加減算_15_通所介護.サービス提供体制強化加算 = mサービス提供事業所情報.詳細_通所介護_サービス提供体制強化加算
                End If
                dlg加減算_15_通所介護.サービス提供体制強化加算要件 = mBase実績事象_15_lblサービス提供体制強化加算要件.Text
                '20141003 Ver4.8から、減算状況も、設定するように追加
                dlg加減算_15_通所介護.減算指定 = mデータ_実績事象.Jisyo
                ' No office default is applied to 減算指定: the dialog starts from whatever Jisyo
                ' currently holds.
                dlg加減算_15_通所介護.減算指定要件 = mBase実績事象_15_lbl減算指定.Text
                If dlg15.ShowDialog <> System.Windows.Forms.DialogResult.OK Then
                    dlg15.Dispose()
                    Exit Sub
                End If
                IsUpdate = True
                If dlg15.radio提供サービス体制強化加算_なし.Checked Then
                    ' The tag family here is "ⅠⅡⅢ", matching the three levels offered. Types 16
                    ' and 72 use the "ⅠⅡ" family instead.
                    L変更時に更新が必要になる内容.Add("対象_XX_サービス提供体制強化加算ⅠⅡⅢ,なし")
                    Me.mBase実績事象_15_lblサービス提供体制強化加算.Text = "非該当"
                    mデータ_実績事象.サービス提供体制強化(15) = "1." & Me.mBase実績事象_15_lblサービス提供体制強化加算.Text
                End If
                If dlg15.radio提供サービス体制強化加算_Ⅰ.Checked Then
                    L変更時に更新が必要になる内容.Add("対象_XX_サービス提供体制強化加算ⅠⅡⅢ")
                    Me.mBase実績事象_15_lblサービス提供体制強化加算.Text = "加算Ⅰ"
                    mデータ_実績事象.サービス提供体制強化(15) = "2." & Me.mBase実績事象_15_lblサービス提供体制強化加算.Text
                End If
                If dlg15.radio提供サービス体制強化加算_Ⅱ.Checked Then
                    ' For example, choosing Ⅱ adds "対象_XX_サービス提供体制強化加算ⅠⅡⅢ,2", shows 加算Ⅱ and stores
                    ' "3.加算Ⅱ".
                    L変更時に更新が必要になる内容.Add("対象_XX_サービス提供体制強化加算ⅠⅡⅢ,2")
                    Me.mBase実績事象_15_lblサービス提供体制強化加算.Text = "加算Ⅱ"
                    mデータ_実績事象.サービス提供体制強化(15) = "3." & Me.mBase実績事象_15_lblサービス提供体制強化加算.Text
                End If

                If dlg15.radio提供サービス体制強化加算_Ⅲ.Checked Then
                    L変更時に更新が必要になる内容.Add("対象_XX_サービス提供体制強化加算ⅠⅡⅢ,3")
                    Me.mBase実績事象_15_lblサービス提供体制強化加算.Text = "加算Ⅲ"
                    mデータ_実績事象.サービス提供体制強化(15) = "4." & Me.mBase実績事象_15_lblサービス提供体制強化加算.Text
                End If
                'サービス提供体制強化加算 減算状況設定（加算ないとき）
                If dlg15.radio減算指定_なし.Checked Then
                    L変更時に更新が必要になる内容.Add("対象_XX_減算指定,なし")
                    Me.mBase実績事象_15_lbl減算指定.Text = "なし"
                    ' Choosing no reduction clears Jisyo to an empty string rather than storing a
                    ' "1." value. The codes then run "1.定員超過" and "2.職員欠員".
                    mデータ_実績事象.Jisyo = ""
                End If
                If dlg15.radio減算指定_定員超過.Checked Then
                    L変更時に更新が必要になる内容.Add("対象_XX_減算指定")
                    Me.mBase実績事象_15_lbl減算指定.Text = "定員超過"
                    mデータ_実績事象.Jisyo = "1." & Me.mBase実績事象_15_lbl減算指定.Text
                End If
                If dlg15.radio減算指定_職員欠員.Checked Then
                    ' The ",欠" suffix does not contain なし, so this tag is later passed whole with
                    ' IsOp加算 = True.
                    L変更時に更新が必要になる内容.Add("対象_XX_減算指定,欠")
                    Me.mBase実績事象_15_lbl減算指定.Text = "職員欠員"
                    mデータ_実績事象.Jisyo = "2." & Me.mBase実績事象_15_lbl減算指定.Text
                End If
                dlg15.Dispose()
                dlg15 = Nothing
            ' Day rehabilitation repeats the type 15 flow, with two サービス提供体制強化 levels and the same
            ' 減算指定 handling.
            Case 16
                Dim dlg16 As New dlg加減算_16_通所リハ
                dlg加減算_16_通所リハ.対象年月Str = fc.d日付関係.和暦YM(mデータ_実績事象.TaisyoBi, False)
                dlg加減算_16_通所リハ.サービス提供体制強化加算 = mデータ_実績事象.サービス提供体制強化(16)
                If 0 = fc.ToInt(dlg加減算_16_通所リハ.サービス提供体制強化加算, False) Then
                    dlg加減算_16_通所リハ.サービス提供体制強化加算 = mサービス提供事業所情報.詳細_通所リハ_サービス提供体制強化加算
                End If
                dlg加減算_16_通所リハ.サービス提供体制強化加算要件 = mBase実績事象_16_lblサービス提供体制強化加算要件.Text
                '20141003 Ver4.8から、減算状況も、設定するように追加
                dlg加減算_16_通所リハ.減算指定 = mデータ_実績事象.Jisyo
                dlg加減算_16_通所リハ.減算指定要件 = mBase実績事象_16_lbl減算指定.Text
                If dlg16.ShowDialog <> System.Windows.Forms.DialogResult.OK Then
                    dlg16.Dispose()
                    Exit Sub
                End If
                IsUpdate = True
                If dlg16.radio提供サービス体制強化加算_なし.Checked Then
                    L変更時に更新が必要になる内容.Add("対象_XX_サービス提供体制強化加算ⅠⅡ,なし")
                    Me.mBase実績事象_16_lblサービス提供体制強化加算.Text = "非該当"
                    mデータ_実績事象.サービス提供体制強化(16) = "1." & Me.mBase実績事象_16_lblサービス提供体制強化加算.Text
                End If
                If dlg16.radio提供サービス体制強化加算_Ⅰ.Checked Then
                    L変更時に更新が必要になる内容.Add("対象_XX_サービス提供体制強化加算ⅠⅡ")
                    Me.mBase実績事象_16_lblサービス提供体制強化加算.Text = "加算Ⅰ"
                    mデータ_実績事象.サービス提供体制強化(16) = "2." & Me.mBase実績事象_16_lblサービス提供体制強化加算.Text
                End If
                If dlg16.radio提供サービス体制強化加算_Ⅱ.Checked Then
                    L変更時に更新が必要になる内容.Add("対象_XX_サービス提供体制強化加算ⅠⅡ,2")
                    Me.mBase実績事象_16_lblサービス提供体制強化加算.Text = "加算Ⅱ"
                    mデータ_実績事象.サービス提供体制強化(16) = "3." & Me.mBase実績事象_16_lblサービス提供体制強化加算.Text
                End If
                'サービス提供体制強化加算 減算状況設定（加算ないとき）
                If dlg16.radio減算指定_なし.Checked Then
                    L変更時に更新が必要になる内容.Add("対象_XX_減算指定,なし")
                    Me.mBase実績事象_16_lbl減算指定.Text = "なし"
                    mデータ_実績事象.Jisyo = ""
                End If
                If dlg16.radio減算指定_定員超過.Checked Then
                    L変更時に更新が必要になる内容.Add("対象_XX_減算指定")
                    Me.mBase実績事象_16_lbl減算指定.Text = "定員超過"
                    mデータ_実績事象.Jisyo = "1." & Me.mBase実績事象_16_lbl減算指定.Text
                End If
                If dlg16.radio減算指定_職員欠員.Checked Then
                    L変更時に更新が必要になる内容.Add("対象_XX_減算指定,欠")
                    Me.mBase実績事象_16_lbl減算指定.Text = "職員欠員"
                    mデータ_実績事象.Jisyo = "2." & Me.mBase実績事象_16_lbl減算指定.Text
                End If
                dlg16.Dispose()
                dlg16 = Nothing

            ' Type 72 repeats the two-level flow of type 16, using its own labels and index 72.
            Case 72
                Dim dlg72 As New dlg加減算_72_認知通所
                dlg加減算_72_認知通所.対象年月Str = fc.d日付関係.和暦YM(mデータ_実績事象.TaisyoBi, False)
                dlg加減算_72_認知通所.サービス提供体制強化加算 = mデータ_実績事象.サービス提供体制強化(72)
                If 0 = fc.ToInt(dlg加減算_72_認知通所.サービス提供体制強化加算, False) Then
                    dlg加減算_72_認知通所.サービス提供体制強化加算 = mサービス提供事業所情報.詳細_介護予防地域密着通所介護_サービス提供体制強化加算
                End If
                dlg加減算_72_認知通所.サービス提供体制強化加算要件 = mBase実績事象_72_lblサービス提供体制強化加算要件.Text
                '20141003 Ver4.8から、減算状況も、設定するように追加
                dlg加減算_72_認知通所.減算指定 = mデータ_実績事象.Jisyo
                dlg加減算_72_認知通所.減算指定要件 = mBase実績事象_72_lbl減算指定.Text
                If dlg72.ShowDialog <> System.Windows.Forms.DialogResult.OK Then
                    dlg72.Dispose()
                    Exit Sub
                End If
                IsUpdate = True
                If dlg72.radio提供サービス体制強化加算_なし.Checked Then
                    L変更時に更新が必要になる内容.Add("対象_XX_サービス提供体制強化加算ⅠⅡ,なし")
                    Me.mBase実績事象_72_lblサービス提供体制強化加算.Text = "非該当"
                    mデータ_実績事象.サービス提供体制強化(72) = "1." & Me.mBase実績事象_72_lblサービス提供体制強化加算.Text
                End If
                If dlg72.radio提供サービス体制強化加算_Ⅰ.Checked Then
                    L変更時に更新が必要になる内容.Add("対象_XX_サービス提供体制強化加算ⅠⅡ")
                    Me.mBase実績事象_72_lblサービス提供体制強化加算.Text = "加算Ⅰ"
                    mデータ_実績事象.サービス提供体制強化(72) = "2." & Me.mBase実績事象_72_lblサービス提供体制強化加算.Text
                End If
                If dlg72.radio提供サービス体制強化加算_Ⅱ.Checked Then
                    L変更時に更新が必要になる内容.Add("対象_XX_サービス提供体制強化加算ⅠⅡ,2")
                    Me.mBase実績事象_72_lblサービス提供体制強化加算.Text = "加算Ⅱ"
                    mデータ_実績事象.サービス提供体制強化(72) = "3." & Me.mBase実績事象_72_lblサービス提供体制強化加算.Text
                End If
                'サービス提供体制強化加算 減算状況設定（加算ないとき）
                If dlg72.radio減算指定_なし.Checked Then
                    L変更時に更新が必要になる内容.Add("対象_XX_減算指定,なし")
                    Me.mBase実績事象_72_lbl減算指定.Text = "なし"
                    mデータ_実績事象.Jisyo = ""
                End If
                If dlg72.radio減算指定_定員超過.Checked Then
                    L変更時に更新が必要になる内容.Add("対象_XX_減算指定")
                    Me.mBase実績事象_72_lbl減算指定.Text = "定員超過"
                    mデータ_実績事象.Jisyo = "1." & Me.mBase実績事象_72_lbl減算指定.Text
                End If
                If dlg72.radio減算指定_職員欠員.Checked Then
                    L変更時に更新が必要になる内容.Add("対象_XX_減算指定,欠")
                    Me.mBase実績事象_72_lbl減算指定.Text = "職員欠員"
                    mデータ_実績事象.Jisyo = "2." & Me.mBase実績事象_72_lbl減算指定.Text
                End If
                dlg72.Dispose()
                dlg72 = Nothing

            ' Type 73 repeats the three-level flow of type 15, using index 73. Its default is
            ' taken from the same office detail property used for type 72.
            Case 73
                Dim dlg73 As New dlg加減算_73_小規模多機能
                dlg加減算_73_小規模多機能.対象年月Str = fc.d日付関係.和暦YM(mデータ_実績事象.TaisyoBi, False)
                dlg加減算_73_小規模多機能.サービス提供体制強化加算 = mデータ_実績事象.サービス提供体制強化(73)
                If 0 = fc.ToInt(dlg加減算_73_小規模多機能.サービス提供体制強化加算, False) Then
                    dlg加減算_73_小規模多機能.サービス提供体制強化加算 = mサービス提供事業所情報.詳細_介護予防地域密着通所介護_サービス提供体制強化加算
                End If
                dlg加減算_73_小規模多機能.サービス提供体制強化加算要件 = mBase実績事象_73_lblサービス提供体制強化加算要件.Text
                '20141003 Ver4.8から、減算状況も、設定するように追加
                dlg加減算_73_小規模多機能.減算指定 = mデータ_実績事象.Jisyo
                dlg加減算_73_小規模多機能.減算指定要件 = mBase実績事象_73_lbl減算指定.Text
                If dlg73.ShowDialog <> System.Windows.Forms.DialogResult.OK Then
                    dlg73.Dispose()
                    Exit Sub
                End If
                IsUpdate = True
                If dlg73.radio提供サービス体制強化加算_なし.Checked Then
                    L変更時に更新が必要になる内容.Add("対象_XX_サービス提供体制強化加算ⅠⅡⅢ,なし")
                    Me.mBase実績事象_73_lblサービス提供体制強化加算.Text = "非該当"
                    mデータ_実績事象.サービス提供体制強化(73) = "1." & Me.mBase実績事象_73_lblサービス提供体制強化加算.Text
                End If
                If dlg73.radio提供サービス体制強化加算_Ⅰ.Checked Then
                    L変更時に更新が必要になる内容.Add("対象_XX_サービス提供体制強化加算ⅠⅡⅢ")
                    Me.mBase実績事象_73_lblサービス提供体制強化加算.Text = "加算Ⅰ"
                    mデータ_実績事象.サービス提供体制強化(73) = "2." & Me.mBase実績事象_73_lblサービス提供体制強化加算.Text
                End If
                If dlg73.radio提供サービス体制強化加算_Ⅱ.Checked Then
                    L変更時に更新が必要になる内容.Add("対象_XX_サービス提供体制強化加算ⅠⅡⅢ,2")
                    Me.mBase実績事象_73_lblサービス提供体制強化加算.Text = "加算Ⅱ"
                    mデータ_実績事象.サービス提供体制強化(73) = "3." & Me.mBase実績事象_73_lblサービス提供体制強化加算.Text
                End If
                If dlg73.radio提供サービス体制強化加算_Ⅲ.Checked Then
                    L変更時に更新が必要になる内容.Add("対象_XX_サービス提供体制強化加算ⅠⅡⅢ,3")
                    Me.mBase実績事象_73_lblサービス提供体制強化加算.Text = "加算Ⅲ"
                    mデータ_実績事象.サービス提供体制強化(73) = "4." & Me.mBase実績事象_73_lblサービス提供体制強化加算.Text
                End If
                'サービス提供体制強化加算 減算状況設定（加算ないとき）
                If dlg73.radio減算指定_なし.Checked Then
                    L変更時に更新が必要になる内容.Add("対象_XX_減算指定,なし")
                    Me.mBase実績事象_73_lbl減算指定.Text = "なし"
                    mデータ_実績事象.Jisyo = ""
                End If
                If dlg73.radio減算指定_定員超過.Checked Then
                    L変更時に更新が必要になる内容.Add("対象_XX_減算指定")
                    Me.mBase実績事象_73_lbl減算指定.Text = "定員超過"
                    mデータ_実績事象.Jisyo = "1." & Me.mBase実績事象_73_lbl減算指定.Text
                End If
                If dlg73.radio減算指定_職員欠員.Checked Then
                    L変更時に更新が必要になる内容.Add("対象_XX_減算指定,欠")
                    Me.mBase実績事象_73_lbl減算指定.Text = "職員欠員"
                    mデータ_実績事象.Jisyo = "2." & Me.mBase実績事象_73_lbl減算指定.Text
                End If
                dlg73.Dispose()
                dlg73 = Nothing
            ' Welfare equipment has only the 中山間事業所 setting.
            Case 17
                Dim dlg17 As New dlg加減算_17_福祉用具

                dlg加減算_17_福祉用具.対象年月Str = fc.d日付関係.和暦YM(mデータ_実績事象.TaisyoBi, False)
                dlg加減算_17_福祉用具.中山間事業所加算 = mデータ_実績事象.中山間事業所(17)
                If 0 = fc.ToInt(dlg加減算_17_福祉用具.中山間事業所加算, False) Then
                    dlg加減算_17_福祉用具.中山間事業所加算 = mサービス提供事業所情報.詳細_福祉用具_中山間地域事業所
                End If
                dlg加減算_17_福祉用具.中山間事業所加算要件 = mBase実績事象_17_lbl中山間事業所加算.Text
                If dlg17.ShowDialog <> System.Windows.Forms.DialogResult.OK Then
                    dlg17.Dispose()
                    Exit Sub
                End If
                IsUpdate = True

                If dlg17.radio中山間事業所_なし.Checked Then
                    L変更時に更新が必要になる内容.Add("対象_XX_中山間地域事業所加算,なし")
                    Me.mBase実績事象_17_lbl中山間事業所加算.Text = "非該当"
                    mデータ_実績事象.中山間事業所(17) = "1." & Me.mBase実績事象_17_lbl中山間事業所加算.Text
                End If
                If dlg17.radio中山間事業所_加算.Checked Then
                    L変更時に更新が必要になる内容.Add("対象_XX_中山間地域事業所加算")
                    Me.mBase実績事象_17_lbl中山間事業所加算.Text = "該当"
                    mデータ_実績事象.中山間事業所(17) = "2." & Me.mBase実績事象_17_lbl中山間事業所加算.Text
                End If
                dlg17.Dispose()
                dlg17 = Nothing

        End Select

        ' The wait cursor covers the question and the update loop, and is released at End Using.
        Using New cWaitカーソル(クライアントForm, True)

            ' The answer only chooses the update mode. As the message states, stored data changes
            ' only after the Save button is pressed.
            If MsgBox("実績管理の月間スケジュールと同時に、" & vbCr _
                    & "予定管理（月間・週間）のスケジュールも更新しますか？" & vbCr _
                    & vbCr _
                    & "　※ 「保存」ボタンを押下後にデータは更新されます", MsgBoxStyle.YesNo) = vbYes Then

                ' Yes means both the plan and the record schedules are to be updated.
                mスケジュールの更新方法 = enスケジュール更新方法.予定と実績の両方

            Else

                ' No, or any answer other than Yes, restricts the update to the record schedules.
                mスケジュールの更新方法 = enスケジュール更新方法.実績のみ
            End If

            ' Every user-date entry gets every collected tag, so a single dialog change applies to
            ' all users in the list, not just the selected row.
            For i As Integer = 0 To m利用者日付別_全利用者List.Length - 1

                If m利用者日付別_全利用者List(i).cr.Sei = "山田" Then
                    i = i
                End If

                ' The tag list is the same for each user. Reassigning it inside the loop changes
                ' only the loop variable, not the stored tag, so every user sees the original
                ' strings.
                For Each it As String In L変更時に更新が必要になる内容
                    Dim IsOp加算 As Boolean = True  '減算の場合、オプションに値を代入か、削除
                    ' Any tag containing なし is cut at the comma by Mid_指定文字直前まで and sent with
                    ' IsOp加算 = False, so the option is removed rather than set. Tags without なし
                    ' are sent unchanged with True.
                    If 0 < InStr(it, "なし") Then '"対象_72_サービス提供体制強化加算ⅠⅡ,なし" を修正
                        IsOp加算 = False
                        it = fc.s文字関係.Mid_指定文字直前まで(it, ",")
                    End If

                    ' set加減算オプション receives the user-date entry, the tag and the add-or-remove
                    ' flag, and carries out the per-user change.
                    set加減算オプション(m利用者日付別_全利用者List(i), it, IsOp加算)

                Next
                ' IsUpdate is set again for each user. This also happens when the tag list is
                ' empty, as it is for an unmatched service type.
                IsUpdate = True
            Next
            ' 表示データリスト and m利用者日付別_画面表示用List are read with the same index, so the two lists must
            ' have the same order and at least the same count.
            For i As Integer = 0 To 表示データリスト.Count - 1

                表示データリスト(i).表示用_サービス名称 = m利用者日付別_画面表示用List(i).実績スケジュール.サービスコード名称
            Next

            ' mIsIgnoreRenew is cleared just before refresh一覧, so the redraw runs with renewal
            ' enabled.
            mIsIgnoreRenew = False
            ' Redraws the list so the new service names and option states show up on screen.
            refresh一覧()
        End Using

    End Sub


End Class
