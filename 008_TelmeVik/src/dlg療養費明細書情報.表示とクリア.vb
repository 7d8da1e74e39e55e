''' <summary>
''' The Clear button of the medical statement dialog: clearAllControls empties every input,
''' checkクリア後_コントロール値入力有無 tells whether they are all still empty when OK is pressed,
''' and AllCrearData then empties the statement fields of d月単位Data that this dialog edits.
''' </summary>
Partial Public Class dlg療養費明細書情報

    ''' <summary>
    ''' Starts at the form's top-level controls; clearControls goes down into containers, so inputs
    ''' inside group boxes and panels are cleared too.
    ''' </summary>
    Private Sub clearAllControls()
        clearControls(Me.Controls)
    End Sub

    Private Shared Sub clearControls(ByVal ctls As System.Windows.Forms.Control.ControlCollection)
        For Each c As System.Windows.Forms.Control In ctls
            ' The branch order matters because a control that matches an earlier test never
            ' reaches a later one. Labels, buttons and containers fall to the Else branch, so
            ' their own text is left alone.
            If TypeOf c Is MyDate Then
                CType(c, MyDate)._My日付 = Nothing
            ElseIf TypeOf c Is MyHistoryCombo Then
                CType(c, MyHistoryCombo)._Myデータ取得または設定 = ""
            ElseIf TypeOf c Is MyTime OrElse TypeOf c Is System.Windows.Forms.TextBox Then
                c.Text = ""
            ElseIf TypeOf c Is System.Windows.Forms.RadioButton Then
                CType(c, System.Windows.Forms.RadioButton).Checked = False
            ElseIf TypeOf c Is System.Windows.Forms.CheckBox Then
                CType(c, System.Windows.Forms.CheckBox).Checked = False
            Else
                ' Only controls that matched none of the input types are descended into, so the
                ' children of a matched input control are never visited.
                clearControls(c.Controls)
            End If
        Next
    End Sub

    ''' <summary>True when, after Clear, nothing has been entered again.</summary>
    Private Function checkクリア後_コントロール値入力有無() As Boolean
        ' hasInput returns at the first filled control it meets, so this is False as soon as any
        ' one input holds a value.
        Return Not hasInput(Me.Controls)
    End Function

    ''' <summary>
    ''' Mirrors clearControls branch by branch, so a form that has just been cleared reads as empty
    ''' only if each value written there counts as empty here.
    ''' </summary>
    Private Shared Function hasInput(ByVal ctls As System.Windows.Forms.Control.ControlCollection) As Boolean
        For Each c As System.Windows.Forms.Control In ctls
            If TypeOf c Is MyDate Then
                ' A date that clearControls set to Nothing counts as empty only when
                ' mAdo.isNullDate treats that value as null.
                If Not mAdo.isNullDate(CType(c, MyDate)._My日付) Then Return True
            ElseIf TypeOf c Is MyHistoryCombo Then
                If "" <> CType(c, MyHistoryCombo)._Myデータ取得または設定 Then Return True
            ElseIf TypeOf c Is MyTime OrElse TypeOf c Is System.Windows.Forms.TextBox Then
                ' Trim makes whitespace-only text count as empty; for example, "  " is not input.
                If "" <> Trim(c.Text) Then Return True
            ElseIf TypeOf c Is System.Windows.Forms.RadioButton Then
                If CType(c, System.Windows.Forms.RadioButton).Checked Then Return True
            ElseIf TypeOf c Is System.Windows.Forms.CheckBox Then
                If CType(c, System.Windows.Forms.CheckBox).Checked Then Return True
            ElseIf hasInput(c.Controls) Then
                Return True
            End If
        Next
        ' An empty collection, or one holding only empty inputs, gives False.
        Return False
    End Function

    ''' <summary>
    ''' Resets each d月単位Data field that Load reads. Strings become "", flags False, dates Nothing
    ''' and amounts 0, so showing the dialog again after this gives an empty form.
    ''' </summary>
    Private Sub AllCrearData()
        With d月単位Data
            .主たる傷病名_別途 = ""
            .主たる傷病名１ = ""
            .主たる傷病名２ = ""
            .主たる傷病名３ = ""
            .主治医の属する医療機関の名称 = ""
            .主治医の氏名 = ""
            .主治医への直近報告年月日 = Nothing
            .人工呼吸器使用の状態_１ = False
            .備考 = ""
            .心身の状態 = ""
            .指示期間_終了 = Nothing
            .指示期間_開始 = Nothing
            .指示期間２_終了 = Nothing
            .指示期間２_開始 = Nothing
            .気管カニューレ使用の状態_２ = False
            .特別地域訪問看護加算 = ""
            .特別地域訪問看護加算_時間 = ""
            .特別指示１_終了 = Nothing
            .特別指示１_開始 = Nothing
            .特別指示２_終了 = Nothing
            .特別指示２_開始 = Nothing
            .特別指示３_終了 = Nothing
            .特別指示３_開始 = Nothing
            .特記_01公 = False
            .特記_02長 = False
            .特記_04後保 = False
            .特記_10第三 = False
            .特記_16長２ = False
            .特記_17上位 = False
            .特記_18一般 = False
            .特記_19低所 = False
            .特記_20二割 = False
            .特記_21高半 = False
            .特記_その他 = ""
            .特記事項 = ""
            .特記事項１_他１ = False
            .特記事項１_他１_所在地及び名称 = ""
            .特記事項２_他２ = False
            .特記事項２_他２_所在地及び名称 = ""
            .特記事項３_従 = False
            .特記事項４_特地 = False
            .特記事項４_特地_利用者の住所及び片道時間 = ""
            .特記事項５_介 = False
            .特記事項６_支援 = False
            .真皮を超える褥瘡の状態_３ = False
            .職務上の理由 = ""
            .訪問終了の状況 = ""
            .訪問終了の状況_その他 = ""
            .訪問終了年月日 = Nothing
            .訪問終了時刻 = Nothing
            .訪問開始年月日 = Nothing
            ' Load shows an amount only when it is above 0, so these zeros come back as empty
            ' boxes.
            .負担金額_一部負担金 = 0
            .負担金額_公費分 = 0
            .基準告示第２の１に規定する疾病等の有無 = ""
        End With
    End Sub

    ''' <summary>
    ''' Input checks before the statement is saved: each period must not end before it starts, and
    ''' the visit-end date and time must form a date and time (the save converts them with CDate).
    ''' </summary>
    Private Function checkコントロール入力値() As Boolean
        ' Each inner array is a pair: index 0 is the start date and index 1 the end date. The 前月跨ぎ
        ' pair is the one Load fills from 特別指示３.
        Dim periods As MyDate()() = {
            New MyDate() {MyD指示期間_開始, MyD指示期間_終了},
            New MyDate() {MyD指示期間2_開始, MyD指示期間2_終了},
            New MyDate() {MyD特別指示１_開始, MyD特別指示１_終了},
            New MyDate() {MyD特別指示２_開始, MyD特別指示２_終了},
            New MyDate() {MyD指示期間_前月跨ぎ_開始, MyD指示期間_前月跨ぎ_終了}}
        For Each p As MyDate() In periods
            ' A pair is checked only when both dates are set, so a half-filled period passes. The
            ' test is strict, so a one-day period passes; for example, start 10th and end 10th
            ' pass, while start 10th and end 9th fail.
            If Not mAdo.isNullDate(p(0)._My日付) AndAlso Not mAdo.isNullDate(p(1)._My日付) AndAlso p(1)._My日付 < p(0)._My日付 Then
                MsgBox("期間の終了日が開始日より前になっています。")
                ' Only the first bad pair is reported; the pairs after it are not checked on this
                ' call.
                p(1).Focus()
                Return False
            End If
        Next
        ' The date is formatted by d日付関係.西暦YMD and joined with the raw time text. IsDate must
        ' accept the combined string, so a time text that does not parse after the date fails
        ' here.
        If Not IsDate(d日付関係.西暦YMD(MyD訪問終了年月日._My日付) & " " & MyT訪問終了時刻.Text) Then
            MsgBox("訪問終了年月日と訪問終了時刻を正しく入力してください。")
            ' Focus goes to the time even when the date part made the string fail.
            MyT訪問終了時刻.Focus()
            Return False
        End If
        Return True
    End Function

    ''' <summary>Shows the statement fields of d月単位Data, the reverse of what OK writes back.</summary>
    Private Sub dlg療養費明細書情報_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Both flags are reset on every Load, so a dialog instance that is shown again starts with
        ' them False.
        isupdate = False
        doneクリアボタン押下 = False
        With d月単位Data
            ' Shown only when Null2Int gives more than 0. For example, 1500 shows "1500", while 0
            ' or null shows an empty box.
            txt負担金額_一部負担金.Text = If(0 < mAdo.Null2Int(.負担金額_一部負担金), CStr(.負担金額_一部負担金), "")
            txt負担金額_公費分.Text = If(0 < mAdo.Null2Int(.負担金額_公費分), CStr(.負担金額_公費分), "")
            ' 備考 and 特記事項 pass through s文字関係.DecodeChar before display; the other text fields are
            ' shown as stored.
            txt備考.Text = s文字関係.DecodeChar(.備考, True)
            ' A stored value is matched on its leading digit and dot; for example, "2.…" checks
            ' rdo職務上の事由_2. A value that matches no pattern leaves every button of the group
            ' unchecked.
            rdo職務上の事由_0.Checked = .職務上の理由 Like "0.*"
            rdo職務上の事由_1.Checked = .職務上の理由 Like "1.*"
            rdo職務上の事由_2.Checked = .職務上の理由 Like "2.*"
            rdo職務上の事由_3.Checked = .職務上の理由 Like "3.*"
            chk特記_01公.Checked = .特記_01公
            chk特記_02長.Checked = .特記_02長
            chk特記_04後保.Checked = .特記_04後保
            chk特記_10第三.Checked = .特記_10第三
            chk特記_16長２.Checked = .特記_16長２
            chk特記_17上位.Checked = .特記_17上位
            chk特記_18一般.Checked = .特記_18一般
            chk特記_19低所.Checked = .特記_19低所
            chk特記_20二割.Checked = .特記_20二割
            chk特記_21高半.Checked = .特記_21高半
            txt特記_その他.Text = .特記_その他
            txt心身の状態.Text = .心身の状態
            hist主たる傷病名１._Myデータ取得または設定 = .主たる傷病名１
            hist主たる傷病名２._Myデータ取得または設定 = .主たる傷病名２
            hist主たる傷病名３._Myデータ取得または設定 = .主たる傷病名３
            txt主たる傷病名_別途.Text = .主たる傷病名_別途
            chk人工呼吸器使用の状態_１.Checked = .人工呼吸器使用の状態_１
            chk気管カニューレ使用の状態_２.Checked = .気管カニューレ使用の状態_２
            chk真皮を超える褥瘡の状態_３.Checked = .真皮を超える褥瘡の状態_３
            MyD指示期間_開始._My日付 = .指示期間_開始
            MyD指示期間_終了._My日付 = .指示期間_終了
            MyD指示期間2_開始._My日付 = .指示期間２_開始
            MyD指示期間2_終了._My日付 = .指示期間２_終了
            MyD特別指示１_開始._My日付 = .特別指示１_開始
            MyD特別指示１_終了._My日付 = .特別指示１_終了
            MyD特別指示２_開始._My日付 = .特別指示２_開始
            MyD特別指示２_終了._My日付 = .特別指示２_終了
            MyD訪問開始年月日._My日付 = .訪問開始年月日
            MyD訪問終了年月日._My日付 = .訪問終了年月日
            ' The time is shown only when the visit-end date is set; with no date the box stays
            ' empty even if a time is stored.
            MyT訪問終了時刻.Text = If(mAdo.isNullDate(.訪問終了年月日), "", d日付関係.時間HM(.訪問終了時刻, True))
            ' The 前月跨ぎ controls show the 特別指示３ fields.
            MyD指示期間_前月跨ぎ_開始._My日付 = .特別指示３_開始
            MyD指示期間_前月跨ぎ_終了._My日付 = .特別指示３_終了
            rdo訪問終了の状況_1.Checked = .訪問終了の状況 Like "1.*"
            rdo訪問終了の状況_2.Checked = .訪問終了の状況 Like "2.*"
            rdo訪問終了の状況_3.Checked = .訪問終了の状況 Like "3.*"
            rdo訪問終了の状況_4.Checked = .訪問終了の状況 Like "4.*"
            rdo訪問終了の状況_5.Checked = .訪問終了の状況 Like "5.*"
            txt訪問終了の状況_その他.Text = .訪問終了の状況_その他
            txt主治医の属する医療機関の名称.Text = .主治医の属する医療機関の名称
            txt主治医の氏名.Text = .主治医の氏名
            rdo特別地域訪問看護加算_0.Checked = .特別地域訪問看護加算 Like "0.*"
            rdo特別地域訪問看護加算_1.Checked = .特別地域訪問看護加算 Like "1.*"
            MyD主治医への直近報告年月日._My日付 = .主治医への直近報告年月日
            txt特記事項.Text = s文字関係.DecodeChar(.特記事項, True)
            chk特記事項１_他１.Checked = .特記事項１_他１
            txt特記事項１_他１_所在地及び名称.Text = .特記事項１_他１_所在地及び名称
            chk特記事項２_他２.Checked = .特記事項２_他２
            txt特記事項２_他２_所在地及び名称.Text = .特記事項２_他２_所在地及び名称
            chk特記事項３_従.Checked = .特記事項３_従
            chk特記事項４_特地.Checked = .特記事項４_特地
            txt特記事項４_特地_利用者の住所.Text = .特記事項４_特地_利用者の住所及び片道時間
            ' The one-way time is shown from 特別地域訪問看護加算_時間, not from the field that holds the
            ' address.
            txt特記事項４_特地_片道時間.Text = .特別地域訪問看護加算_時間
            chk特記事項５_介.Checked = .特記事項５_介
            chk特記事項６_支援.Checked = .特記事項６_支援
            rdo基準告示第２の１に規定する疾病等の有無_0.Checked = .基準告示第２の１に規定する疾病等の有無 Like "0.*"
            rdo基準告示第２の１に規定する疾病等の有無_1.Checked = .基準告示第２の１に規定する疾病等の有無 Like "1.*"
        End With
    End Sub
End Class
