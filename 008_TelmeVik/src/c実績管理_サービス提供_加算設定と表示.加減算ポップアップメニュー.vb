' Handles a choice from the pop-up menu of an add-on or deduction button in the daily list, and
' records it for the chosen row. The handler reads the service code from the combo box of the
' clicked column and maps the menu text to an option key. It updates the button's look through the
' form's list control, then stores the key with an on/off flag through set加減算オプション on that row's
' display item. Last it calls showサービス名称再表示 to rebuild the row with its current service name, and
' sets IsUpdate. The rebuild only runs on pages 0 and 1, and afterwards it fires the other-date
' click handler.
Option Strict Off
Option Explicit On

Partial Public Class c実績管理_サービス提供_加算設定と表示
    Inherits TelmeVik.c一覧表示_基本クラス
    '--------------------------------------------------------------------------------------------------------------
    '   一覧表の　加減算日付複数セルを更新するためのクラスとする
    '--------------------------------------------------------------------------------------------------------------

    '***************************************************************************************************************
    ' 一覧表示　予定表から付帯サービスが選択されたときに呼ばれる
    '***************************************************************************************************************
    Private Sub クライアントForm_My一覧_加減算_MyポップアップメニューClick(ByVal sender As MyButton, ByVal menuText As String, ByVal itemsIdx As Integer, ByVal cd As cComboData, ByVal column As Integer)
        ' The column index picks which combo box in mCmb加減算List gives the code, and its selected
        ' item must be a cComboData with an internal key. Every branch below compares against this
        ' key, so an empty or unlisted key falls to the generic Else branch.
        Dim strサービスコード As String = (CType(mCmb加減算List(column).SelectedItem, cComboData)).内部キー

        ' Each known code follows one pattern: "なし" clears the option, and each level stores a
        ' key. The first level stores the bare code, and higher levels add a comma and a suffix.
        ' For example "３月以内" here stores "対象_16_短期集中リハ,3" with True, while "１月以内" stores the bare
        ' "対象_16_短期集中リハ".
        If "対象_16_短期集中リハ" = strサービスコード Then
            ' A menu text that matches no entry in a branch changes neither the button nor the
            ' stored option. The row is still redrawn and IsUpdate is still set at the end.
            If "なし" = menuText Then
                Me.クライアントForm.My一覧SelectList_日常業務_付帯1.Set付帯サービスボタン_未設定(sender)
                ' Clearing always passes the bare service code with False, whatever level was set
                ' before, so the suffix is not needed to turn the option off.
                set加減算オプション(Me.m利用者日付別_画面表示用List(itemsIdx), strサービスコード, False)
            ElseIf "１月以内" = menuText Then
                Me.クライアントForm.My一覧SelectList_日常業務_付帯1.Set付帯サービスボタン_該当(sender, menuText)
                set加減算オプション(Me.m利用者日付別_画面表示用List(itemsIdx), "対象_16_短期集中リハ", True)
            ElseIf "３月以内" = menuText Then
                Me.クライアントForm.My一覧SelectList_日常業務_付帯1.Set付帯サービスボタン_該当(sender, menuText)
                set加減算オプション(Me.m利用者日付別_画面表示用List(itemsIdx), "対象_16_短期集中リハ,3", True)
            End If
        ElseIf "対象_11_事業所加算" = strサービスコード Then
            ' This code has three levels: "Ⅰ" stores the bare key, and "Ⅱ" and "Ⅲ" add ",2" and
            ' ",3".
            If "なし" = menuText Then
                Me.クライアントForm.My一覧SelectList_日常業務_付帯1.Set付帯サービスボタン_未設定(sender)
                set加減算オプション(Me.m利用者日付別_画面表示用List(itemsIdx), strサービスコード, False)
            ElseIf "Ⅰ" = menuText Then
                Me.クライアントForm.My一覧SelectList_日常業務_付帯1.Set付帯サービスボタン_該当(sender, menuText)
                set加減算オプション(Me.m利用者日付別_画面表示用List(itemsIdx), "対象_11_事業所加算", True)
            ElseIf "Ⅱ" = menuText Then
                Me.クライアントForm.My一覧SelectList_日常業務_付帯1.Set付帯サービスボタン_該当(sender, menuText)
                set加減算オプション(Me.m利用者日付別_画面表示用List(itemsIdx), "対象_11_事業所加算,2", True)
            ElseIf "Ⅲ" = menuText Then
                Me.クライアントForm.My一覧SelectList_日常業務_付帯1.Set付帯サービスボタン_該当(sender, menuText)
                set加減算オプション(Me.m利用者日付別_画面表示用List(itemsIdx), "対象_11_事業所加算,3", True)
            End If
        ElseIf "対象_13_資格者区分" = strサービスコード Then
            ' This code has no "なし" entry, so the menu can only move between the three
            ' qualifications and never clear the option. The suffixes are two-digit strings, "01"
            ' and "02", not the single digits used elsewhere.
            If "正看護師" = menuText Then
                Me.クライアントForm.My一覧SelectList_日常業務_付帯1.Set付帯サービスボタン_該当(sender, menuText)
                set加減算オプション(Me.m利用者日付別_画面表示用List(itemsIdx), "対象_13_資格者区分", True)
            ElseIf "准看護師" = menuText Then
                Me.クライアントForm.My一覧SelectList_日常業務_付帯1.Set付帯サービスボタン_該当(sender, menuText)
                set加減算オプション(Me.m利用者日付別_画面表示用List(itemsIdx), "対象_13_資格者区分,01", True)
            ElseIf "理学療法士" = menuText Then
                Me.クライアントForm.My一覧SelectList_日常業務_付帯1.Set付帯サービスボタン_該当(sender, menuText)
                set加減算オプション(Me.m利用者日付別_画面表示用List(itemsIdx), "対象_13_資格者区分,02", True)
            End If
        ElseIf "対象_13_二人訪問" = strサービスコード Then
            ' "複１" stores the bare key and "複２" adds ",2".
            If "なし" = menuText Then
                Me.クライアントForm.My一覧SelectList_日常業務_付帯1.Set付帯サービスボタン_未設定(sender)
                set加減算オプション(Me.m利用者日付別_画面表示用List(itemsIdx), strサービスコード, False)
            ElseIf "複１" = menuText Then
                Me.クライアントForm.My一覧SelectList_日常業務_付帯1.Set付帯サービスボタン_該当(sender, menuText)
                set加減算オプション(Me.m利用者日付別_画面表示用List(itemsIdx), "対象_13_二人訪問", True)
            ElseIf "複２" = menuText Then
                Me.クライアントForm.My一覧SelectList_日常業務_付帯1.Set付帯サービスボタン_該当(sender, menuText)
                set加減算オプション(Me.m利用者日付別_画面表示用List(itemsIdx), "対象_13_二人訪問,2", True)
            End If
        ElseIf "対象_14_短期集中" = strサービスコード Then
            If "なし" = menuText Then
                Me.クライアントForm.My一覧SelectList_日常業務_付帯1.Set付帯サービスボタン_未設定(sender)
                set加減算オプション(Me.m利用者日付別_画面表示用List(itemsIdx), strサービスコード, False)
            ElseIf "１月以内" = menuText Then
                Me.クライアントForm.My一覧SelectList_日常業務_付帯1.Set付帯サービスボタン_該当(sender, menuText)
                set加減算オプション(Me.m利用者日付別_画面表示用List(itemsIdx), "対象_14_短期集中", True)
            ElseIf "３月以内" = menuText Then
                Me.クライアントForm.My一覧SelectList_日常業務_付帯1.Set付帯サービスボタン_該当(sender, menuText)
                set加減算オプション(Me.m利用者日付別_画面表示用List(itemsIdx), "対象_14_短期集中,3", True)
            End If
        ElseIf "対象_15_機能訓練" = strサービスコード Then
            ' For 機能訓練, 認知症, 事業開始支援 and 看護職員配置, the second level adds ",3" rather than ",2", so
            ' "加算Ⅱ" here stores "対象_15_機能訓練,3".
            If "なし" = menuText Then
                Me.クライアントForm.My一覧SelectList_日常業務_付帯1.Set付帯サービスボタン_未設定(sender)
                set加減算オプション(Me.m利用者日付別_画面表示用List(itemsIdx), strサービスコード, False)
            ElseIf "加算Ⅰ" = menuText Then
                Me.クライアントForm.My一覧SelectList_日常業務_付帯1.Set付帯サービスボタン_該当(sender, menuText)
                set加減算オプション(Me.m利用者日付別_画面表示用List(itemsIdx), "対象_15_機能訓練", True)
            ElseIf "加算Ⅱ" = menuText Then
                Me.クライアントForm.My一覧SelectList_日常業務_付帯1.Set付帯サービスボタン_該当(sender, menuText)
                set加減算オプション(Me.m利用者日付別_画面表示用List(itemsIdx), "対象_15_機能訓練,3", True)
            End If
        ElseIf "対象_73_認知症" = strサービスコード Then
            If "なし" = menuText Then
                Me.クライアントForm.My一覧SelectList_日常業務_付帯1.Set付帯サービスボタン_未設定(sender)
                set加減算オプション(Me.m利用者日付別_画面表示用List(itemsIdx), strサービスコード, False)
            ElseIf "加算Ⅰ" = menuText Then
                Me.クライアントForm.My一覧SelectList_日常業務_付帯1.Set付帯サービスボタン_該当(sender, menuText)
                set加減算オプション(Me.m利用者日付別_画面表示用List(itemsIdx), "対象_73_認知症", True)
            ElseIf "加算Ⅱ" = menuText Then
                Me.クライアントForm.My一覧SelectList_日常業務_付帯1.Set付帯サービスボタン_該当(sender, menuText)
                set加減算オプション(Me.m利用者日付別_画面表示用List(itemsIdx), "対象_73_認知症,3", True)
            End If
        ElseIf "対象_7X_事業開始支援" = strサービスコード Then
            If "なし" = menuText Then
                Me.クライアントForm.My一覧SelectList_日常業務_付帯1.Set付帯サービスボタン_未設定(sender)
                set加減算オプション(Me.m利用者日付別_画面表示用List(itemsIdx), strサービスコード, False)
            ElseIf "加算Ⅰ" = menuText Then
                Me.クライアントForm.My一覧SelectList_日常業務_付帯1.Set付帯サービスボタン_該当(sender, menuText)
                set加減算オプション(Me.m利用者日付別_画面表示用List(itemsIdx), "対象_7X_事業開始支援", True)
            ElseIf "加算Ⅱ" = menuText Then
                Me.クライアントForm.My一覧SelectList_日常業務_付帯1.Set付帯サービスボタン_該当(sender, menuText)
                set加減算オプション(Me.m利用者日付別_画面表示用List(itemsIdx), "対象_7X_事業開始支援,3", True)
            End If
        ElseIf "対象_73_看護職員配置" = strサービスコード Then
            If "なし" = menuText Then
                Me.クライアントForm.My一覧SelectList_日常業務_付帯1.Set付帯サービスボタン_未設定(sender)
                set加減算オプション(Me.m利用者日付別_画面表示用List(itemsIdx), strサービスコード, False)
            ElseIf "加算Ⅰ" = menuText Then
                Me.クライアントForm.My一覧SelectList_日常業務_付帯1.Set付帯サービスボタン_該当(sender, menuText)
                set加減算オプション(Me.m利用者日付別_画面表示用List(itemsIdx), "対象_73_看護職員配置", True)
            ElseIf "加算Ⅱ" = menuText Then
                Me.クライアントForm.My一覧SelectList_日常業務_付帯1.Set付帯サービスボタン_該当(sender, menuText)
                set加減算オプション(Me.m利用者日付別_画面表示用List(itemsIdx), "対象_73_看護職員配置,3", True)
            End If
        ElseIf "対象_XX_減算指定" = strサービスコード Then
            ' For this deduction code the second choice adds the text suffix "欠", not a number.
            ' "定員超過" stores the bare key.
            If "なし" = menuText Then
                Me.クライアントForm.My一覧SelectList_日常業務_付帯1.Set付帯サービスボタン_未設定(sender)
                set加減算オプション(Me.m利用者日付別_画面表示用List(itemsIdx), strサービスコード, False)
            ElseIf "定員超過" = menuText Then
                Me.クライアントForm.My一覧SelectList_日常業務_付帯1.Set付帯サービスボタン_該当(sender, menuText)
                set加減算オプション(Me.m利用者日付別_画面表示用List(itemsIdx), "対象_XX_減算指定", True)
            ElseIf "職員欠員" = menuText Then
                Me.クライアントForm.My一覧SelectList_日常業務_付帯1.Set付帯サービスボタン_該当(sender, menuText)
                set加減算オプション(Me.m利用者日付別_画面表示用List(itemsIdx), "対象_XX_減算指定,欠", True)
            End If
        ElseIf "対象_XX_サービス提供体制強化加算ⅠⅡ" = strサービスコード Then
            ' This two-level code and the three-level code that follows are separate keys. The
            ' suffix ",2" has to be matched with its own base string.
            If "なし" = menuText Then
                Me.クライアントForm.My一覧SelectList_日常業務_付帯1.Set付帯サービスボタン_未設定(sender)
                set加減算オプション(Me.m利用者日付別_画面表示用List(itemsIdx), strサービスコード, False)
            ElseIf "Ⅰ" = menuText Then
                Me.クライアントForm.My一覧SelectList_日常業務_付帯1.Set付帯サービスボタン_該当(sender, menuText)
                set加減算オプション(Me.m利用者日付別_画面表示用List(itemsIdx), "対象_XX_サービス提供体制強化加算ⅠⅡ", True)
            ElseIf "Ⅱ" = menuText Then
                Me.クライアントForm.My一覧SelectList_日常業務_付帯1.Set付帯サービスボタン_該当(sender, menuText)
                set加減算オプション(Me.m利用者日付別_画面表示用List(itemsIdx), "対象_XX_サービス提供体制強化加算ⅠⅡ,2", True)
            End If
        ElseIf "対象_XX_サービス提供体制強化加算ⅠⅡⅢ" = strサービスコード Then
            ' Compared with the two-level code above, this one also accepts "Ⅲ" and maps it to
            ' ",3".
            If "なし" = menuText Then
                Me.クライアントForm.My一覧SelectList_日常業務_付帯1.Set付帯サービスボタン_未設定(sender)
                set加減算オプション(Me.m利用者日付別_画面表示用List(itemsIdx), strサービスコード, False)
            ElseIf "Ⅰ" = menuText Then
                Me.クライアントForm.My一覧SelectList_日常業務_付帯1.Set付帯サービスボタン_該当(sender, menuText)
                set加減算オプション(Me.m利用者日付別_画面表示用List(itemsIdx), "対象_XX_サービス提供体制強化加算ⅠⅡⅢ", True)
            ElseIf "Ⅱ" = menuText Then
                Me.クライアントForm.My一覧SelectList_日常業務_付帯1.Set付帯サービスボタン_該当(sender, menuText)
                set加減算オプション(Me.m利用者日付別_画面表示用List(itemsIdx), "対象_XX_サービス提供体制強化加算ⅠⅡⅢ,2", True)
            ElseIf "Ⅲ" = menuText Then
                Me.クライアントForm.My一覧SelectList_日常業務_付帯1.Set付帯サービスボタン_該当(sender, menuText)
                set加減算オプション(Me.m利用者日付別_画面表示用List(itemsIdx), "対象_XX_サービス提供体制強化加算ⅠⅡⅢ,3", True)
            End If
        Else
            ' Any other code is treated as a simple on/off option. "非該当" clears it, and every
            ' other menu text sets it, storing the bare code in both cases.
            If "非該当" = menuText Then
                Me.クライアントForm.My一覧SelectList_日常業務_付帯1.Set付帯サービスボタン_未設定(sender)
                set加減算オプション(Me.m利用者日付別_画面表示用List(itemsIdx), strサービスコード, False)
            Else
                ' This branch passes the number 1 where the others pass the menu text, so the menu
                ' text is not handed to the button for these codes.
                Me.クライアントForm.My一覧SelectList_日常業務_付帯1.Set付帯サービスボタン_該当(sender, 1)
                set加減算オプション(Me.m利用者日付別_画面表示用List(itemsIdx), strサービスコード, True)
            End If
        End If

        ' The redraw comes after the option is stored, so the row can show the service name as it
        ' stands now. IsUpdate is set on every path through this handler, including unmatched menu
        ' texts.
        showサービス名称再表示(itemsIdx, cd)
        Me.IsUpdate = True
    End Sub

    '--------------------------------------------------------------------------------------------------------------
    'サービス名称を再表示
    '--------------------------------------------------------------------------------------------------------------
    Private Sub showサービス名称再表示(ByVal itemsIdx As Integer, ByVal cd As cComboData)
        ' d holds the colour of text slot 1 of cd, and one is the rebuilt row that replaces the
        ' existing list row.
        Dim d As Color
        Dim one As c一覧ComboData
        Dim サービス名 As String

        ' The selection is reset first, so on any page other than 0 or 1 it stays at -1 and no row
        ' is rebuilt.
        m選択中利用者_行番号 = -1

        ' Only pages 0 and 1 have a row layout here. Page 0 rows have four text slots and page 1
        ' rows have five.
        If 0 = mPageNo OrElse 1 = mPageNo Then
            Me.m選択中利用者_行番号 = itemsIdx
            サービス名 = Me.m利用者日付別_画面表示用List(itemsIdx).実績スケジュール.サービスコード名称

            one = Nothing

            ' The colour is taken from slot 1 of the clicked item, so the rebuilt row keeps that
            ' slot's colour.
            d = cd.表示テキスト情報(1).表示色
            If 0 = mPageNo Then
                ' On page 0 the text of slot 3 is replaced by the service code name, and the
                ' position of slot 3 is kept. The other slots, the colour and the internal key are
                ' copied from cd unchanged.
                one = New c一覧ComboData(False, "",
                                              cd.表示テキスト情報(0).表示テキスト,
                                              cd.表示テキスト情報(1).表示テキスト, d, cd.表示テキスト情報(1).表示位置,
                                              cd.表示テキスト情報(2).表示テキスト, cd.表示テキスト情報(2).表示位置,
                                              サービス名, cd.表示テキスト情報(3).表示位置,
                                              cd.内部キー)
            Else
                ' On page 1 slots 0 to 3 are copied and slot 4's text is replaced by the service
                ' name, keeping slot 4's position.
                one = New c一覧ComboData(False, "",
                                              cd.表示テキスト情報(0).表示テキスト,
                                              cd.表示テキスト情報(1).表示テキスト, d, cd.表示テキスト情報(1).表示位置,
                                              cd.表示テキスト情報(2).表示テキスト, cd.表示テキスト情報(2).表示位置,
                                              cd.表示テキスト情報(3).表示テキスト, cd.表示テキスト情報(3).表示位置,
                                              サービス名, cd.表示テキスト情報(4).表示位置,
                                              cd.内部キー)
            End If

            ' ListUpd puts the new row at the same index as the display-list entry, so the list
            ' control and m利用者日付別_画面表示用List must stay aligned row for row. Refresh then repaints
            ' the list, and the other-date click handler is called with Nothing for both
            ' arguments.
            Me.クライアントForm.My一覧SelectList_日常業務_付帯1.My一覧SelectList1.ListUpd(one, itemsIdx)
            Me.クライアントForm.My一覧SelectList_日常業務_付帯1.My一覧SelectList1.Refresh()

            クライアントForm_dateその他日付Click(Nothing, Nothing)
        End If
    End Sub

End Class
