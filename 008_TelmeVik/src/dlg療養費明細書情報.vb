' Collects one month's billing details for a home-nursing fee statement from the dialog's controls
' and writes them into the shared month object d月単位Data. The OK handler copies radio choices,
' check boxes, dates and text (capped by half-width character counts) into that object, deletes
' matching history rows, then calls the overridable save画面項目Toデータクラス hook. It then runs a notes
' line-count check and the instruction-period delegate Is指示書期間チェック before closing with OK. The
' Clear button only sets a flag and blanks the controls, and the next OK decides whether stored
' data is wiped. Subclasses change behaviour by overriding the Protected Overridable members.
Option Strict On
Option Explicit On
Imports VB = Microsoft.VisualBasic


Partial Public Class dlg療養費明細書情報
    Inherits System.Windows.Forms.Form

    Protected WithEvents Label10 As System.Windows.Forms.Label
    Protected WithEvents txt主治医の氏名 As System.Windows.Forms.TextBox
    Protected WithEvents txt主治医の属する医療機関の名称 As System.Windows.Forms.TextBox
    Protected WithEvents Label11 As System.Windows.Forms.Label
    Protected WithEvents rdo基準告示第２の１に規定する疾病等の有無_1 As System.Windows.Forms.RadioButton
    Protected WithEvents rdo基準告示第２の１に規定する疾病等の有無_0 As System.Windows.Forms.RadioButton
    Protected WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Protected WithEvents txt特記事項 As System.Windows.Forms.TextBox
    Protected WithEvents Clear_Button As System.Windows.Forms.Button
    Protected WithEvents grp高額療養費 As System.Windows.Forms.GroupBox
    Protected WithEvents txt備考 As System.Windows.Forms.TextBox
    Protected WithEvents Label26 As System.Windows.Forms.Label
    Protected WithEvents Label29 As System.Windows.Forms.Label
    Protected WithEvents Label31 As System.Windows.Forms.Label
    Protected WithEvents MyD指示期間_前月跨ぎ_終了 As TelmeVik.MyDate
    Protected WithEvents MyD指示期間_前月跨ぎ_開始 As TelmeVik.MyDate
    Protected WithEvents Label30 As System.Windows.Forms.Label
    Protected WithEvents Label14 As System.Windows.Forms.Label
    Protected WithEvents Label20 As System.Windows.Forms.Label
    Protected WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Protected WithEvents OK_Button As System.Windows.Forms.Button
    Protected WithEvents Cancel_Button As System.Windows.Forms.Button
    Public WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Public WithEvents txt特記_その他 As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Because the field is Shared, every instance of this dialog and its subclasses writes into
    ''' the same object, and callers read it after an OK result; a radio group with nothing checked
    ''' leaves whatever value an earlier save stored.
    ''' </summary>
    Public Shared d月単位Data As New c医療_請求_月単位情報("", 0)
    '*****************************************
    ' ０月単位登録 登録時　コントロールへの入力値処理
    '*****************************************
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        ' Only choice 5 also stores the free-text detail, capped at 200 half-width characters; the
        ' other choices leave 訪問終了の状況_その他 unchanged.
        If Me.rdo訪問終了の状況_1.Checked = True Then
            d月単位Data.訪問終了の状況 = "1.軽快"
        ElseIf Me.rdo訪問終了の状況_2.Checked = True Then
            d月単位Data.訪問終了の状況 = "2.施設"
        ElseIf Me.rdo訪問終了の状況_3.Checked = True Then
            d月単位Data.訪問終了の状況 = "3.医療機関"
        ElseIf Me.rdo訪問終了の状況_4.Checked = True Then
            d月単位Data.訪問終了の状況 = "4.死亡"
        ElseIf Me.rdo訪問終了の状況_5.Checked = True Then
            d月単位Data.訪問終了の状況 = "5.その他"
            d月単位Data.訪問終了の状況_その他 = s文字関係.Mid_半角文字数指定(txt訪問終了の状況_その他.Text, 200, False)
        End If

        '20111205
        Call save基準告示第２の１に規定する疾病等の有無()

        ' In debug mode with Shift held, required controls are filled with placeholder values and
        ' both the clear handling and checkコントロール入力値 are skipped, so saving goes ahead
        ' unvalidated.
        If fc._IsDebug AndAlso My.Computer.Keyboard.ShiftKeyDown = True Then
            Me.txt心身の状態.Text = "デバッグモード"    '500
            Me.hist主たる傷病名１._Myデータ取得または設定 = "デバッグモード"      '200
            Me.rdo職務上の事由_0.Checked = True     'ラジオボタン
            Me.rdo基準告示第２の１に規定する疾病等の有無_0.Checked = True 'ラジオボタン 20111205
            Me.rdo基準告示第２の１に規定する疾病等の有無_1.Checked = False 'ラジオボタン　20111205
            Me.MyD指示期間_開始._My日付 = #1/1/2008#        '日付
            Me.MyD指示期間_終了._My日付 = #12/31/2018#        '日付
            Me.MyD訪問開始年月日._My日付 = #1/1/2010#       '日付
            Me.txt主治医の属する医療機関の名称.Text = "デバッグモード"
            Me.txt主治医の氏名.Text = "デバッグモード"
        Else
            ' After Clear, OK wipes the stored data and closes with OK only when
            ' checkクリア後_コントロール値入力有無 returns True; otherwise the flag stays set and normal
            ' validation follows.
            If doneクリアボタン押下 = True Then
                If checkクリア後_コントロール値入力有無() = True Then
                    doneクリアボタン押下 = False
                    Call AllCrearData()
                    isupdate = True
                    Me.DialogResult = System.Windows.Forms.DialogResult.OK '保存処理終了
                    Me.Close()
                    Exit Sub
                Else
                    '処理なしで終了
                End If
            End If
            ' A failed check keeps the dialog open, but the end status and the 基準告示 choice were
            ' already written to the shared object above.
            If Me.checkコントロール入力値() = False Then
                Exit Sub
            End If
        End If

        Dim fld As cSqlString
        Dim struki, strp As String

        With d月単位Data
            .負担金額_一部負担金 = mAdo.Null2Int(fc.ToInt(Me.txt負担金額_一部負担金.Text, False))
            .負担金額_公費分 = mAdo.Null2Int(fc.ToInt(Me.txt負担金額_公費分.Text, False))
            ' 備考 and 特記事項 are stored in EncodeChar form; count行数_特記事項 decodes with DecodeChar
            ' before measuring.
            .備考 = s文字関係.EncodeChar(txt備考.Text, True)
            If Me.rdo職務上の事由_0.Checked Then
                .職務上の理由 = "0.なし"
            ElseIf rdo職務上の事由_1.Checked Then
                .職務上の理由 = "1.職上"
            ElseIf rdo職務上の事由_2.Checked Then
                .職務上の理由 = "2.下３"
            ElseIf rdo職務上の事由_3.Checked Then
                .職務上の理由 = "3.通災"
            End If
            .特記_01公 = chk特記_01公.Checked
            .特記_02長 = chk特記_02長.Checked
            .特記_04後保 = chk特記_04後保.Checked
            .特記_10第三 = chk特記_10第三.Checked
            .特記_16長２ = chk特記_16長２.Checked
            .特記_17上位 = chk特記_17上位.Checked
            .特記_18一般 = chk特記_18一般.Checked
            .特記_19低所 = chk特記_19低所.Checked
            .特記_20二割 = chk特記_20二割.Checked
            .特記_21高半 = chk特記_21高半.Checked
            ' Each Mid_半角文字数指定 call caps its field at a half-width character count (50, 200 or 500
            ' here), so longer input is cut rather than rejected.
            .特記_その他 = s文字関係.Mid_半角文字数指定(txt特記_その他.Text, 50, False)
            .心身の状態 = s文字関係.Mid_半角文字数指定(txt心身の状態.Text, 500, False)
            .主たる傷病名１ = s文字関係.Mid_半角文字数指定(hist主たる傷病名１._Myデータ取得または設定, 200, False)
            .主たる傷病名２ = s文字関係.Mid_半角文字数指定(hist主たる傷病名２._Myデータ取得または設定, 200, False)
            .主たる傷病名３ = s文字関係.Mid_半角文字数指定(hist主たる傷病名３._Myデータ取得または設定, 200, False)
            .主たる傷病名_別途 = s文字関係.Mid_半角文字数指定(txt主たる傷病名_別途.Text, 200, False)

            ' The three history controls are saved before the loop below reads the history back
            ' from hist主たる傷病名１.
            hist主たる傷病名１._Myデータ保存("")
            hist主たる傷病名２._Myデータ保存("")
            hist主たる傷病名３._Myデータ保存("")

            '基準告示2の1　～現在登録されている傷病が、「厚生労働大臣の定める疾病」に該当するかどうか
            fld = New cSqlString
            ' Each stored history value is compared, trimmed, against every entry of
            ' 基準告示2の1厚生労働大臣の定める疾病, and a match is added to fld quoted with ' and separated by
            ' commas; for history {A, B} with only B in the list, fld holds just B.
            For Each struki In Me.hist主たる傷病名１._Myデータ読込み("")
                For Each strp In 基準告示2の1厚生労働大臣の定める疾病
                    If Trim(strp) = Trim(struki) Then
                        fld.Add(struki, "'", ",", "")
                        Exit For
                    End If
                Next
            Next
            ' The DELETE runs only when at least one name matched; it targets M_履歴 rows whose 項目名
            ' is this history item, with the matched values built into the SQL text by fld.Text.
            If fld.IsEmpty = False Then
                With fc.AdoObj_Upd
                    Dim SqlCmd As String = String.Format("Delete From [{0}] {1} [項目名] = '{2}' {3} ", "M_履歴", mAdo.AdoMakeSqlWhere("", False), hist主たる傷病名１._Myヒストリ項目名, fld.Text("値", True, False))
                    .ExecCmd(SqlCmd, False)
                End With
            End If

            .人工呼吸器使用の状態_１ = Me.chk人工呼吸器使用の状態_１.Checked
            .気管カニューレ使用の状態_２ = Me.chk気管カニューレ使用の状態_２.Checked
            .真皮を超える褥瘡の状態_３ = Me.chk真皮を超える褥瘡の状態_３.Checked
            .指示期間_開始 = Me.MyD指示期間_開始._My日付
            .指示期間_終了 = Me.MyD指示期間_終了._My日付
            .指示期間２_開始 = Me.MyD指示期間2_開始._My日付
            .指示期間２_終了 = Me.MyD指示期間2_終了._My日付
            .特別指示１_開始 = Me.MyD特別指示１_開始._My日付
            .特別指示１_終了 = Me.MyD特別指示１_終了._My日付
            .特別指示２_開始 = Me.MyD特別指示２_開始._My日付
            .特別指示２_終了 = Me.MyD特別指示２_終了._My日付
            .訪問開始年月日 = Me.MyD訪問開始年月日._My日付
            .訪問終了年月日 = Me.MyD訪問終了年月日._My日付
            ' The end time combines the end date formatted by 西暦YMD with the time text; CDate
            ' raises an exception if the combined string is not a valid date and time, and nothing
            ' here catches it.
            .訪問終了時刻 = CDate(d日付関係.西暦YMD(Me.MyD訪問終了年月日._My日付) & " " & MyT訪問終了時刻.Text)
            ' The previous-month-overlap period is stored in the 特別指示３ fields, which
            ' check療養費明細書_特記事項行数オーバー counts as one extra line.
            .特別指示３_開始 = Me.MyD指示期間_前月跨ぎ_開始._My日付
            .特別指示３_終了 = Me.MyD指示期間_前月跨ぎ_終了._My日付

            If Me.rdo訪問終了の状況_1.Checked = True Then
                .訪問終了の状況 = "1.軽快"
            ElseIf Me.rdo訪問終了の状況_2.Checked = True Then
                .訪問終了の状況 = "2.施設"
            ElseIf Me.rdo訪問終了の状況_3.Checked = True Then
                .訪問終了の状況 = "3.医療機関"
            ElseIf Me.rdo訪問終了の状況_4.Checked = True Then
                .訪問終了の状況 = "4.死亡"
            ElseIf Me.rdo訪問終了の状況_5.Checked = True Then
                .訪問終了の状況 = "5.その他"
                .訪問終了の状況_その他 = s文字関係.Mid_半角文字数指定(txt訪問終了の状況_その他.Text, 200, False)
            End If

            .主治医の属する医療機関の名称 = s文字関係.Mid_半角文字数指定(txt主治医の属する医療機関の名称.Text, 200, False)
            .主治医の氏名 = s文字関係.Mid_半角文字数指定(Me.txt主治医の氏名.Text, 200, False)

            '20111126
            If Me.rdo特別地域訪問看護加算_0.Checked = True Then
                .特別地域訪問看護加算 = "0.なし"
            ElseIf Me.rdo特別地域訪問看護加算_1.Checked = True Then
                .特別地域訪問看護加算 = "1.有"
            End If
            '20111126ここまで

            '20111012
            .主治医への直近報告年月日 = Me.MyD主治医への直近報告年月日._My日付
            ' The text is encoded first, then cut to 500, then trimmed, so the limit applies to
            ' the encoded form.
            .特記事項 = Trim(s文字関係.Mid_半角文字数指定(s文字関係.EncodeChar(txt特記事項.Text, True), 500, False))

            .特記事項１_他１ = Me.chk特記事項１_他１.Checked
            .特記事項１_他１_所在地及び名称 = s文字関係.Mid_半角文字数指定(txt特記事項１_他１_所在地及び名称.Text, 200, False)
            .特記事項２_他２ = Me.chk特記事項２_他２.Checked
            .特記事項２_他２_所在地及び名称 = s文字関係.Mid_半角文字数指定(txt特記事項２_他２_所在地及び名称.Text, 200, False)
            .特記事項３_従 = Me.chk特記事項３_従.Checked
            .特記事項４_特地 = Me.chk特記事項４_特地.Checked
            '20111129
            .特記事項４_特地_利用者の住所及び片道時間 = s文字関係.Mid_半角文字数指定(txt特記事項４_特地_利用者の住所.Text, 200, False)
            ' The one-way time is capped at 50 characters and is combined with the address when
            ' count行数_特記４ builds the (4) line.
            .特別地域訪問看護加算_時間 = s文字関係.Mid_半角文字数指定(txt特記事項４_特地_片道時間.Text, 50, False)
            '20111129
            .特記事項５_介 = Me.chk特記事項５_介.Checked
            .特記事項６_支援 = Me.chk特記事項６_支援.Checked
            '20111012
        End With

        '***************************
        ' 他の画面項目をTempMemに反映する
        save画面項目Toデータクラス()

        '================================
        '保存前に「特記事項」の行数が、 訪問看護療養費明細書（様式第四）に記載できる行数を超えていないかが、
        ' チェックする 20111209
        If Me.check療養費明細書_特記事項行数オーバー(d月単位Data) = True Then
            ' Answering No keeps the dialog open, but the shared object already holds every value
            ' copied above.
            If MsgBox("「特記事項」の内容が、" & vbCrLf _
             & "訪問看護療養費明細書（様式第四）に記載できる行数を超えています。" & vbCrLf _
             & "記載しきれない部分は印刷時に割愛されます。" & vbCrLf _
             & "このまま続行しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                Exit Sub
            End If
        End If
        'ここまで　20111209
        '================================
        ' 指示期間チェック　Start
        If (Me.Is指示書期間チェック.Invoke(Me.d月単位Data, Me.dIs実績) <> True) _
           Then
            ' The delegate receives the month data and dIs実績, and any result other than True asks
            ' for confirmation before saving.
            If MsgBox("指示書期間の範囲外にスケジュールが存在します。" & vbCr _
               & "続行しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                Exit Sub
            End If
        End If
        '================================
        With Me.d月単位Data
            ' isupdate is set to True only here and in the clear-and-wipe path, the two ways OK
            ' closes the dialog.
            isupdate = True
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        End With
    End Sub


    ''' <summary>
    ''' Empty hook for subclasses to copy extra controls; it runs after the main copy and before
    ''' both checks, so the line count sees its changes.
    ''' </summary>
    Protected Overridable Sub save画面項目Toデータクラス()
    End Sub
    '*****************************************

    Protected Overridable Sub save基準告示第２の１に規定する疾病等の有無()
        ' With neither radio checked, the previously stored value is kept.
        With Me.d月単位Data
            If Me.rdo基準告示第２の１に規定する疾病等の有無_0.Checked Then
                .基準告示第２の１に規定する疾病等の有無 = "0.なし"
            ElseIf rdo基準告示第２の１に規定する疾病等の有無_1.Checked Then
                .基準告示第２の１に規定する疾病等の有無 = "1.有"
            End If
        End With
    End Sub

    ''' <summary>
    ''' Adds one line for each checked flag (1, 2, 3, 5, 6), one for the overlap period, and the
    ''' wrapped line counts of (4) and 特記事項; for example, flags 1, 2 and 3 plus the overlap give 4,
    ''' and 特記事項 counting 4 more gives 8, which exceeds 7 and returns True.
    ''' </summary>
    Protected Overridable Function check療養費明細書_特記事項行数オーバー(ByVal d月単位Data As c医療_請求_月単位情報) As Boolean
        With d月単位Data
            Dim cnt As Integer = 0
            '20111209
            If (mAdo.isNullDate(.特別指示３_開始) And mAdo.isNullDate(.特別指示３_終了)) = False Then
                cnt = cnt + 1 '前月跨ぎチェックがONの場合、特記事項１行目に(前月跨ぎ重複あり)が追加される
            End If
            If .特記事項１_他１ = True Then cnt = cnt + 1
            If .特記事項２_他２ = True Then cnt = cnt + 1
            If .特記事項３_従 = True Then cnt = cnt + 1
            If .特記事項４_特地 = True Then cnt = cnt + count行数_特記４(d月単位Data, wInt一行の文字数) '20111209
            If .特記事項５_介 = True Then cnt = cnt + 1
            If .特記事項６_支援 = True Then cnt = cnt + 1
            If "" <> .特記事項 Then cnt = cnt + count行数_特記事項(d月単位Data, wInt一行の文字数)   '20111209
            '行数オーバーの場合
            If cnt > 7 Then Return True
        End With
        Return False
    End Function

    '20111114
    Protected Function count行数_特記４(ByVal arg月単位情報 As c医療_請求_月単位情報, ByVal argInt一行の文字数 As Integer) As Integer
        ' Builds the printed "(4)特地 address(片道 N分)" text, wraps it with MakeSentence at the given
        ' width, and returns the upper bound of the resulting array.
        Return UBound(m印刷処理.MakeSentence("(4)特地 " & arg月単位情報.特記事項４_特地_利用者の住所及び片道時間 & "(片道" & arg月単位情報.特別地域訪問看護加算_時間 & "分)", argInt一行の文字数, vbCrLf, False), 1)
    End Function
    '20111114
    Protected Function count行数_特記事項(ByVal arg月単位情報 As c医療_請求_月単位情報, ByVal argInt一行の文字数 As Integer) As Integer
        Dim aryStr() As String = m印刷処理.MakeSentence(s文字関係.DecodeChar(arg月単位情報.特記事項, True), argInt一行の文字数, vbCrLf, False)
        Return UBound(aryStr, 1)
    End Function

    'キャンセルボタン
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Closes without setting isupdate, and values written to the shared object by an earlier
        ' aborted OK stay in place.
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub


    '*****************************************
    ' コントロールの値をブランクにする(すべて)
    '*****************************************
    Private Sub Clear_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Clear_Button.Click


        ' On Yes only the controls are blanked and the flag is set; stored data is erased only if
        ' OK is pressed afterwards.
        If MsgBox("全情報をクリアしてよろしいですか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            Exit Sub
        End If
        Me.doneクリアボタン押下 = True
        Me.clearAllControls()

    End Sub
End Class
