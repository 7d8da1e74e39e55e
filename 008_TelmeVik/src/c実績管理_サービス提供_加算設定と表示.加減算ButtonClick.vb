' Handles a click on an addition/subtraction option button in one row of the per-date list. It
' validates the option combo for the clicked column and lets the popup handler take the click
' first. Otherwise it moves the button to the next level of the chosen option, or clears it after
' the last level. Each level pairs a button label with an update string: the bare key for the
' first level, or the key plus a suffix such as ",2", ",3" or ",欠" for higher ones. The result
' goes to the button through the client form's 付帯 list and to the row's record through
' set加減算オプション. The service name is then redrawn and IsUpdate is set.
Imports TelmeVik.c実績管理_サービス提供_加算設定と表示.c一覧_実績_加減算_日付別

Partial Public Class c実績管理_サービス提供_加算設定と表示 : Inherits c一覧表示_基本クラス

    ''' <summary>
    ''' 押されたボタンにあったMyポップアップテキストを更新する
    ''' </summary>
    Private Sub クライアントForm_My一覧_加減算_ButtonClick(ByVal sender As MyButton, _
                                 ByVal itemsIdx As Integer,
                                 ByVal cd As cComboData,
                                 ByVal column As Integer)

        ' column must index mCmb加減算List. Any other value makes the click do nothing, with no
        ' message shown.
        If (0 <= column) AndAlso (column <= (mCmb加減算List.Length - 1)) Then
            ' A combo item whose internal key is empty counts as no selection, the same as
            ' Nothing.
            If (mCmb加減算List(column).SelectedItem Is Nothing) OrElse _
               ("" = CType(mCmb加減算List(column).SelectedItem, cComboData).内部キー) Then
                MsgBox("「加減算オプション" & (column + 1) & "」を選択してください")
                Exit Sub
            End If

            Dim updateしない As Boolean = False

            'クライアントフォームにてボタンを押した
            '添付されたMyポップアップテキストを取得して、それに応じて処理を実施する
            クライアントForm_My一覧_加減算該当ボタン_MyポップアップメニューClicking(sender, "", itemsIdx, cd, column, _
                                                                  updateしない)
            ' The popup handler gets updateしない. If it comes back True, the click has already been
            ' dealt with, and the cycling, the redraw and IsUpdate are all skipped.
            If updateしない Then
                Exit Sub
            End If

            Dim kantan As String

            ' my文字列 starts as the button's current text and then serves as a flag. The branches
            ' below reset it to "---" when they pick a next level. Text they do not match is left
            ' unchanged and later sends the click to the clearing path; this covers the last level
            ' and any option without a cycle.
            Dim my文字列 As String = sender._My文字列
            Dim updateストリング As String
            Dim 表示文字列 As String
            kantan = CType(mCmb加減算List(column).SelectedItem, cComboData).内部キー

            表示文字列 = "該当"
            ' These defaults give the first level of each cycle: the label 該当 (unless replaced
            ' below) and the bare key as the update string.
            updateストリング = kantan

            ' Example: "---" becomes "１月以内" stored as the bare key, and "１月以内" becomes "３月以内"
            ' stored as key ",3". "３月以内" matches no branch that resets the flag, so the next click
            ' clears the option. 14, 15, 73, 7X, 看護職員配置 and 減算指定 follow the same pattern.
            If kantan = "対象_16_短期集中リハ" Then
                If my文字列 = "---" Then
                    表示文字列 = "１月以内"
                    my文字列 = "---"
                ElseIf my文字列 = "１月以内" Then
                    updateストリング = "対象_16_短期集中リハ,3"
                    表示文字列 = "３月以内"
                    my文字列 = "---"
                ElseIf my文字列 = "３月以内" Then

                End If

            ElseIf kantan = "対象_11_事業所加算" Then
                ' This option has three levels: Ⅰ uses the bare key, Ⅱ adds ",2" and Ⅲ adds ",3".
                ' A click on Ⅲ clears the option.
                If my文字列 = "---" Then
                    表示文字列 = "Ⅰ"
                    my文字列 = "---"
                ElseIf my文字列 = "Ⅰ" Then
                    updateストリング = "対象_11_事業所加算,2"
                    表示文字列 = "Ⅱ"
                    my文字列 = "---"
                ElseIf my文字列 = "Ⅱ" Then
                    updateストリング = "対象_11_事業所加算,3"
                    表示文字列 = "Ⅲ"
                    my文字列 = "---"

                ElseIf my文字列 = "Ⅲ" Then

                End If

            ElseIf kantan = "対象_13_資格者区分" Then
                ' Every branch here resets the flag, so this option only rotates 正看護師 → 准看護師
                ' (",01") → 理学療法士 (",02") → 正看護師 (bare key) and is never cleared by a click. Any
                ' other text, "---" included, starts the rotation at 正看護師.
                If my文字列 = "正看護師" Then
                    updateストリング = "対象_13_資格者区分,01"
                    表示文字列 = "准看護師"
                    my文字列 = "---"
                ElseIf my文字列 = "准看護師" Then
                    updateストリング = "対象_13_資格者区分,02"
                    表示文字列 = "理学療法士"
                    my文字列 = "---"
                Else
                    updateストリング = "対象_13_資格者区分"
                    表示文字列 = "正看護師"
                    my文字列 = "---"
                End If

            ElseIf kantan = "対象_13_二人訪問" Then
                ' Only "---" and "複１" advance. Any other text, such as "複２", reaches the empty
                ' Else and is cleared.
                If my文字列 = "---" Then
                    updateストリング = "対象_13_二人訪問"
                    表示文字列 = "複１"
                    my文字列 = "---"
                ElseIf my文字列 = "複１" Then
                    updateストリング = "対象_13_二人訪問,2"
                    表示文字列 = "複２"
                    my文字列 = "---"
                Else
                End If

            ElseIf kantan = "対象_14_短期集中" Then
                If my文字列 = "---" Then
                    表示文字列 = "１月以内"
                    my文字列 = "---"
                ElseIf my文字列 = "１月以内" Then
                    updateストリング = "対象_14_短期集中,3"
                    表示文字列 = "３月以内"
                    my文字列 = "---"
                ElseIf my文字列 = "３月以内" Then

                End If

            ElseIf kantan = "対象_15_機能訓練" Then
                If my文字列 = "---" Then
                    表示文字列 = "加算Ⅰ"
                    my文字列 = "---"
                ElseIf my文字列 = "加算Ⅰ" Then
                    updateストリング = "対象_15_機能訓練,3"
                    表示文字列 = "加算Ⅱ"
                    my文字列 = "---"
                ElseIf my文字列 = "加算Ⅱ" Then

                End If

            ElseIf kantan = "対象_73_認知症" Then
                If my文字列 = "---" Then
                    表示文字列 = "加算Ⅰ"
                    my文字列 = "---"
                ElseIf my文字列 = "加算Ⅰ" Then
                    updateストリング = "対象_73_認知症,3"
                    表示文字列 = "加算Ⅱ"
                    my文字列 = "---"
                ElseIf my文字列 = "加算Ⅱ" Then

                End If

            ElseIf kantan = "対象_7X_事業開始支援" Then
                If my文字列 = "---" Then
                    表示文字列 = "加算Ⅰ"
                    my文字列 = "---"
                ElseIf my文字列 = "加算Ⅰ" Then
                    updateストリング = "対象_7X_事業開始支援,3"
                    表示文字列 = "加算Ⅱ"
                    my文字列 = "---"
                ElseIf my文字列 = "加算Ⅱ" Then

                End If

            ElseIf kantan = "対象_73_看護職員配置" Then
                If my文字列 = "---" Then
                    表示文字列 = "加算Ⅰ"
                    my文字列 = "---"
                ElseIf my文字列 = "加算Ⅰ" Then
                    updateストリング = "対象_73_看護職員配置,3"
                    表示文字列 = "加算Ⅱ"
                    my文字列 = "---"
                ElseIf my文字列 = "加算Ⅱ" Then

                End If

            ElseIf kantan = "対象_XX_減算指定" Then
                If my文字列 = "---" Then
                    表示文字列 = "定員超過"
                    my文字列 = "---"
                ElseIf my文字列 = "定員超過" Then
                    ' The second level of this option uses the suffix ",欠" rather than a number.
                    updateストリング = "対象_XX_減算指定,欠"
                    表示文字列 = "職員欠員"
                    my文字列 = "---"
                ElseIf my文字列 = "職員欠員" Then

                End If

            ElseIf kantan = "対象_XX_サービス提供体制強化加算ⅠⅡ" Then
                If my文字列 = "---" Then
                    表示文字列 = "Ⅰ"
                    my文字列 = "---"
                ElseIf my文字列 = "Ⅰ" Then
                    updateストリング = "対象_XX_サービス提供体制強化加算ⅠⅡ,2"
                    表示文字列 = "Ⅱ"
                    my文字列 = "---"
                ElseIf my文字列 = "Ⅱ" Then

                End If

            ElseIf kantan = "対象_XX_サービス提供体制強化加算ⅠⅡⅢ" Then
                ' This option has the same three-level scheme as 事業所加算: ",2" for Ⅱ, ",3" for Ⅲ,
                ' then clear.
                If my文字列 = "---" Then
                    表示文字列 = "Ⅰ"
                    my文字列 = "---"
                ElseIf my文字列 = "Ⅰ" Then
                    updateストリング = "対象_XX_サービス提供体制強化加算ⅠⅡⅢ,2"
                    表示文字列 = "Ⅱ"
                    my文字列 = "---"
                ElseIf my文字列 = "Ⅱ" Then
                    updateストリング = "対象_XX_サービス提供体制強化加算ⅠⅡⅢ,3"
                    表示文字列 = "Ⅲ"
                    my文字列 = "---"
                ElseIf my文字列 = "Ⅲ" Then

                End If

            End If

            ' "---" here means either that a level was just chosen, or that an option with no
            ' cycle still shows "---". Any other text clears the button and the option.
            If my文字列 = "---" Then
                ' Each listed key sets the button label to 表示文字列 and stores updateストリング with True.
                If InStr(kantan, "対象_16_短期集中リハ") > 0 Then
                    クライアントForm.My一覧SelectList_日常業務_付帯1.Set付帯サービスボタン_該当(sender, 表示文字列)
                    set加減算オプション(m利用者日付別_画面表示用List(itemsIdx), updateストリング, True)
                ElseIf InStr(kantan, "対象_13_資格者区分") > 0 Then
                    クライアントForm.My一覧SelectList_日常業務_付帯1.Set付帯サービスボタン_該当(sender, 表示文字列)
                    set加減算オプション(m利用者日付別_画面表示用List(itemsIdx), updateストリング, True)
                ElseIf InStr(kantan, "対象_13_二人訪問") > 0 Then
                    クライアントForm.My一覧SelectList_日常業務_付帯1.Set付帯サービスボタン_該当(sender, 表示文字列)
                    set加減算オプション(m利用者日付別_画面表示用List(itemsIdx), updateストリング, True)
                ElseIf InStr(kantan, "対象_14_短期集中") > 0 Then
                    クライアントForm.My一覧SelectList_日常業務_付帯1.Set付帯サービスボタン_該当(sender, 表示文字列)
                    set加減算オプション(m利用者日付別_画面表示用List(itemsIdx), updateストリング, True)
                ElseIf InStr(kantan, "対象_15_機能訓練") > 0 Then
                    クライアントForm.My一覧SelectList_日常業務_付帯1.Set付帯サービスボタン_該当(sender, 表示文字列)
                    set加減算オプション(m利用者日付別_画面表示用List(itemsIdx), updateストリング, True)
                ElseIf InStr(kantan, "対象_73_認知症") > 0 OrElse _
                        InStr(kantan, "対象_7X_事業開始支援") > 0 Then
                    クライアントForm.My一覧SelectList_日常業務_付帯1.Set付帯サービスボタン_該当(sender, 表示文字列)
                    set加減算オプション(m利用者日付別_画面表示用List(itemsIdx), updateストリング, True)
                ElseIf InStr(kantan, "対象_73_看護職員配置") > 0 Then
                    クライアントForm.My一覧SelectList_日常業務_付帯1.Set付帯サービスボタン_該当(sender, 表示文字列)
                    set加減算オプション(m利用者日付別_画面表示用List(itemsIdx), updateストリング, True)
                ElseIf InStr(kantan, "対象_XX_減算指定") > 0 Then
                    クライアントForm.My一覧SelectList_日常業務_付帯1.Set付帯サービスボタン_該当(sender, 表示文字列)
                    set加減算オプション(m利用者日付別_画面表示用List(itemsIdx), updateストリング, True)
                ElseIf InStr(kantan, "対象_XX_サービス提供体制強化加算ⅠⅡⅢ") > 0 Then
                    クライアントForm.My一覧SelectList_日常業務_付帯1.Set付帯サービスボタン_該当(sender, 表示文字列)
                    set加減算オプション(m利用者日付別_画面表示用List(itemsIdx), updateストリング, True)
                ElseIf InStr(kantan, "対象_XX_サービス提供体制強化加算ⅠⅡ") > 0 Then
                    クライアントForm.My一覧SelectList_日常業務_付帯1.Set付帯サービスボタン_該当(sender, 表示文字列)
                    set加減算オプション(m利用者日付別_画面表示用List(itemsIdx), updateストリング, True)
                ElseIf InStr(kantan, "対象_11_事業所加算") > 0 Then
                    クライアントForm.My一覧SelectList_日常業務_付帯1.Set付帯サービスボタン_該当(sender, 表示文字列)
                    set加減算オプション(m利用者日付別_画面表示用List(itemsIdx), updateストリング, True)
                Else
                    クライアントForm.My一覧SelectList_日常業務_付帯1.Set付帯サービスボタン_該当(sender, 1)
                    ' If storing the option returns False, the button goes back to unset so that
                    ' it agrees with the row's record.
                    If set加減算オプション(m利用者日付別_画面表示用List(itemsIdx), kantan, True) = False Then
                        クライアントForm.My一覧SelectList_日常業務_付帯1.Set付帯サービスボタン_未設定(sender)
                    End If
                End If
            Else
                クライアントForm.My一覧SelectList_日常業務_付帯1.Set付帯サービスボタン_未設定(sender)
                ' The bare key is passed with False, the counterpart of the True calls above, so
                ' the row's record matches the unset button.
                set加減算オプション(m利用者日付別_画面表示用List(itemsIdx), kantan, False)
            End If

            ' The row's service name is redrawn after every change to an option. IsUpdate is set
            ' only on this path, never after a missing selection or when the popup handler took
            ' the click.
            showサービス名称再表示(itemsIdx, cd)
            IsUpdate = True
        End If
    End Sub

End Class
