' Code-behind for the vital-sign section of a visit record control: it filters keys typed into the
' vital combos, stacks the group boxes of each tab beneath one another as their text boxes grow,
' keeps the insurance-type radio buttons and checkbox consistent, and loads, validates, saves and
' deletes the vital record. s_LoadData passes the record key to f_LoadVital, which fills the
' combos and keeps a copy in _PreVitalList and the key in mVitalKey. f_SaveVital runs from
' f_SaveData only when the screen differs from that copy or the record is new. The saved list in
' pListバイタルデータ is also the one f_DeleteVital walks. Weight is kept as two combos joined with "."
' on save and split again on load.
Option Strict On
Option Explicit On
Imports FcDgvConrols
Partial Public Class My訪問看護記録書Ⅱ
    Inherits UserControl
#Region "CR-SYS966"

    ''' <summary>
    ''' Screen identifiers with fixed integer values 0 and 1.
    ''' </summary>
    Public Enum en画面 As Integer
        提供サービス計画 = 0
        ケア記録 = 1
    End Enum
#End Region
    ''' <summary>
    ''' Key filter for the numeric combos. Editing, arrow and digit keys pass through. A period
    ''' passes for cmb体温 only while its text has no "." yet. On cmb体重 a period moves focus to the
    ''' decimal combo and is itself dropped. Every other key is suppressed.
    ''' </summary>
    Private Sub combo_ValueChanged(sender As Object, e As KeyEventArgs)
        Select Case e.KeyCode
            Case Keys.Back, Keys.Delete, Keys.Left, Keys.Right
                Exit Sub
            Case Keys.D0, Keys.D1, Keys.D2, Keys.D3, Keys.D4, Keys.D5, Keys.D6, Keys.D7, Keys.D8, Keys.D9
                Exit Sub
            Case Keys.NumPad0, Keys.NumPad1, Keys.NumPad2, Keys.NumPad3, Keys.NumPad4, Keys.NumPad5, Keys.NumPad6, Keys.NumPad7, Keys.NumPad8, Keys.NumPad9
                Exit Sub
            Case Keys.Decimal, Keys.OemPeriod '.
                If sender.Equals(cmb体温) Then
                    If InStr(cmb体温.Text, ".") = 0 Then Exit Sub
                End If
                If sender.Equals(cmb体重) Then
                    cmb体重_小数点第一位.Focus()
                End If
        End Select

        e.SuppressKeyPress = True
    End Sub
#Region "SSブレード記録印刷対応"
    ''' <summary>
    ''' Exposes the flag s_ReizeDisp checks, so callers can mark a bulk screen fill in progress.
    ''' </summary>
    Public Property _IsInvokeData2Screen中 As Boolean
        Get
            Return IsInvokeData2Screen中
        End Get
        Set(value As Boolean)
            IsInvokeData2Screen中 = value
        End Set
    End Property
    ''' <summary>
    ''' Same for the clearing flag; while either is True no relayout runs.
    ''' </summary>
    Public Property _IsInvokeClear中 As Boolean
        Get
            Return IsInvokeClear中
        End Get
        Set(value As Boolean)
            IsInvokeClear中 = value
        End Set
    End Property
#End Region
    ''' <summary>
    ''' Re-lays out the tab sections. Calling it with both arguments Nothing lays out every section.
    ''' A TextBox sender lays out only the section whose keyword appears in its name, testing the
    ''' keywords in the order below, so the first match wins. Any other sender does nothing.
    ''' </summary>
    Public Sub s_ReizeDisp(sender As Object, e As EventArgs)
        If _IsInvokeClear中 OrElse _IsInvokeData2Screen中 Then Exit Sub
        If sender Is Nothing AndAlso e Is Nothing Then
            s_Resize基本()
            s_Resize観察事項()
            s_Resizeバイタル()
            s_Resize実施内容()
            s_Resizeケア()
            s_Resize記録事項１()
            s_Resize記録事項２()
            s_Resizeその他()
            Exit Sub
        End If

        If TypeOf sender Is TextBox Then
            '各TextBox・・・
            If InStr(CType(sender, TextBox).Name, "基本") > 0 Then
                s_Resize基本()
            ElseIf InStr(CType(sender, TextBox).Name, "観察") > 0 Then
                s_Resize観察事項()
            ElseIf InStr(CType(sender, TextBox).Name, "実施") > 0 Then
                s_Resize実施内容()
            ElseIf InStr(CType(sender, TextBox).Name, "バイタル") > 0 Then
                s_Resizeバイタル()
            ElseIf InStr(CType(sender, TextBox).Name, "フィジカル") > 0 Then
                s_Resize記録事項１()
            ElseIf InStr(CType(sender, TextBox).Name, "緩和ケア") > 0 Then
                s_Resizeケア()
            ElseIf InStr(CType(sender, TextBox).Name, "状況記録") > 0 Then
                s_Resize記録事項２()
            ElseIf InStr(CType(sender, TextBox).Name, "その他タブ") > 0 Then
                s_Resizeその他()
                Exit Sub
            End If
        End If
    End Sub
    ''' <summary>
    ''' Positions the basic-info groups from the tab's scroll offset down. With scroll 0, grp作成日
    ''' sits at 8 and grp作成者 at 15, beside it rather than below it. Each later group starts at the
    ''' previous group's bottom plus 7 or 5.
    ''' </summary>
    Private Sub s_Resize基本()
        grp作成日.Top = 8 - TabPage日程.VerticalScroll.Value
        grp作成者.Top = grp作成日.Top + 7
        grp訪問日時.Top = grp作成者.Top + grp作成者.Height + 7
        grp訪問者.Top = grp訪問日時.Top + grp訪問日時.Height + 7
        grp加算.Top = grp訪問者.Top + grp訪問者.Height + 5
        grp施設名.Top = grp加算.Top + grp加算.Height + 7
    End Sub
    ''' <summary>
    ''' Group height follows its comment box: a box at Top 20 with Height 60 gives a group of height
    ''' 90.
    ''' </summary>
    Private Sub s_Resizeバイタル()
        grpバイタル.Height = Ttxtコメント_バイタル.Top + Ttxtコメント_バイタル.Height + 10
    End Sub
    Private Sub s_Resize実施内容()
        grp看護リハの内容.Height = Ttxt実施内容_看護リハの内容.Top + Ttxt実施内容_看護リハの内容.Height + 10
    End Sub
    ''' <summary>
    ''' Stacks the observation groups. The first starts 8 pixels below the visible top of pnl状態,
    ''' minus its scroll value. Each group's height is its text box bottom plus 10, and the next
    ''' group starts 10 below that bottom. Growing one box therefore pushes every later group down.
    ''' </summary>
    Private Sub s_Resize観察事項()
        grp食事水分.Top = 8 - pnl状態.VerticalScroll.Value
        grp食事水分.Height = Ttxt観察事項_食事水分.Top + Ttxt観察事項_食事水分.Height + 10
        grp排泄.Top = grp食事水分.Top + grp食事水分.Height + 10
        grp排泄.Height = Ttxt観察事項_排泄.Top + Ttxt観察事項_排泄.Height + 10
        grp皮膚の状態.Top = grp排泄.Top + grp排泄.Height + 10
        grp皮膚の状態.Height = Ttxt観察事項_皮膚の状態.Top + Ttxt観察事項_皮膚の状態.Height + 10
        grp精神状態.Top = grp皮膚の状態.Top + grp皮膚の状態.Height + 10
        grp精神状態.Height = Ttxt観察事項_精神状態.Top + Ttxt観察事項_精神状態.Height + 10
        grp睡眠休養.Top = grp精神状態.Top + grp精神状態.Height + 10
        grp睡眠休養.Height = Ttxt観察事項_睡眠休養.Top + Ttxt観察事項_睡眠休養.Height + 10
    End Sub
    ''' <summary>
    ''' The first group is placed against the panel scroll; grp人体 then follows it and grows with its
    ''' text box.
    ''' </summary>
    Private Sub s_Resize記録事項１()
        grpフェイス.Top = 8 - pnl医療処置.VerticalScroll.Value
        grp人体.Top = grpフェイス.Top + grpフェイス.Height + 10
        grp人体.Height = Ttxtフィジカル_人体図部分_処置内容.Top + Ttxtフィジカル_人体図部分_処置内容.Height + 10
    End Sub
    ''' <summary>
    ''' Single group placed against the panel scroll and sized to its text box.
    ''' </summary>
    Private Sub s_Resizeケア()
        grp緩和ケア.Top = 8 - pnl緩和ケア.VerticalScroll.Value
        grp緩和ケア.Height = Ttxt緩和ケア_緩和ケア.Top + Ttxt緩和ケア_緩和ケア.Height + 10

    End Sub
    ''' <summary>
    ''' The four inner groups are laid out inside grp問題点 at a fixed start of 15, not against the
    ''' scroll. grp問題点 is then sized to enclose the last of them before grp介護者 is stacked below it.
    ''' </summary>
    Private Sub s_Resize記録事項２()
        grp問題点.Top = 8 - pnl療養指導.VerticalScroll.Value
        grp食事状況.Top = 15
        grp食事状況.Height = Ttxt状況記録_問題点_食事状況.Top + Ttxt状況記録_問題点_食事状況.Height + 10
        grp睡眠状況.Top = grp食事状況.Top + grp食事状況.Height + 10
        grp睡眠状況.Height = Ttxt状況記録_問題点_睡眠状況.Top + Ttxt状況記録_問題点_睡眠状況.Height + 10
        grp服薬状況.Top = grp睡眠状況.Top + grp睡眠状況.Height + 10
        grp服薬状況.Height = Ttxt状況記録_問題点_服薬状況.Top + Ttxt状況記録_問題点_服薬状況.Height + 10
        grp問題点_その他.Top = grp服薬状況.Top + grp服薬状況.Height + 10
        grp問題点_その他.Height = Ttxt状況記録_問題点_その他.Top + Ttxt状況記録_問題点_その他.Height + 10
        grp問題点.Height = grp問題点_その他.Top + grp問題点_その他.Height + 10
        grp介護者.Top = grp問題点.Top + grp問題点.Height + 10
        grp介護者.Height = Ttxt状況記録_介護者の状況.Top + Ttxt状況記録_介護者の状況.Height + 10
    End Sub
    ''' <summary>
    ''' Same stacking pattern; the last group uses a 7-pixel margin instead of 10.
    ''' </summary>
    Private Sub s_Resizeその他()
        grp主治医への連絡.Top = 8 - pnl連絡次回.VerticalScroll.Value
        grp主治医への連絡.Height = Ttxtその他タブ_主治医への連絡.Top + Ttxtその他タブ_主治医への連絡.Height + 10
        grpケアマネへの連絡.Top = grp主治医への連絡.Top + grp主治医への連絡.Height + 10
        grpケアマネへの連絡.Height = Ttxtその他タブ_ケアマネへの連絡.Top + Ttxtその他タブ_ケアマネへの連絡.Height + 10
        grp次回訪問予定.Top = grpケアマネへの連絡.Top + grpケアマネへの連絡.Height + 10
        grp次回訪問予定.Height = Ttxtその他タブ_次回用意するもの.Top + Ttxtその他タブ_次回用意するもの.Height + 7
    End Sub
    ''' <summary>
    ''' Signature of the _MyValueChanged event raised by s_ChangedValue.
    ''' </summary>
    Public Delegate Sub _MyValueChangedEventHandler(sender As Object, e As System.EventArgs)

    ''' <summary>
    ''' Forwards a child control's change to listeners of this control, with the original sender.
    ''' </summary>
    Private Sub s_ChangedValue(sender As Object, e As System.EventArgs)
        RaiseEvent _MyValueChanged(sender, e)
    End Sub

    ''' <summary>
    ''' Keeps the insurance inputs consistent. Choosing a radio whose name contains 介護 clears
    ''' chk精神_記録書Ⅱ. Any change of the checkbox, checked or not, forces the 医療 radio on and 介護 off.
    ''' </summary>
    Private Sub s_HokenKubunChanged(sender As Object, e As EventArgs)
        If TypeOf sender Is RadioButton Then
            If InStr(CType(sender, RadioButton).Name, "介護") > 0 Then
                chk精神_記録書Ⅱ.Checked = False
                rdo介護_記録書Ⅱ.Checked = True
            End If
        ElseIf TypeOf sender Is CheckBox Then
            rdo医療_記録書Ⅱ.Checked = True
            rdo介護_記録書Ⅱ.Checked = False
        End If
    End Sub
    ''' <summary>
    ''' Any kind other than "介護", including an empty string, selects 医療 and shows chk緊急訪問. grp施設名 is
    ''' shown only when iIsSeisin is True, and its history list is then reloaded.
    ''' </summary>
    Public Sub s_SetHokenKubun(iKubun As String, iIsSeisin As Boolean)
        If iKubun = "介護" Then
            rdo介護_記録書Ⅱ.Checked = True
            chk緊急訪問.Visible = False
        Else
            rdo医療_記録書Ⅱ.Checked = True
            chk緊急訪問.Visible = True
        End If

        chk精神_記録書Ⅱ.Checked = iIsSeisin
        grp施設名.Visible = chk精神_記録書Ⅱ.Checked
        If grp施設名.Visible = True Then
            hist精神_施設名._Myデータ読込み("")
        End If

    End Sub
    ''' <summary>
    ''' 訪問看護記録書Ⅱのﾊﾞｲﾀﾙデータを読込みます
    ''' </summary>
    ''' <param name="adoObj">使用するデータベースオブジェクト</param>
    ''' <param name="iPK_記録書Ⅱ">訪問看護記録書Ⅱテーブルのプライマリーキー</param>
    ''' <param name="iFK_Vital">訪問看護記録書Ⅱテーブルのバイタルテーブルとの連結キー</param>
    Public Sub s_LoadData(adoObj As cAdo, iPK_記録書Ⅱ As String, iFK_Vital As String)
        ' The facility history is reloaded again here because grp施設名 may already be visible from
        ' s_SetHokenKubun.
        If adoObj Is Nothing Then adoObj = fc.AdoObj_Seq
        If grp施設名.Visible = True Then
            hist精神_施設名._Myデータ読込み("")
        End If
        ' FK_バイタル is kept so a later f_SaveVital writes back under the same key.
        FK_バイタル = iFK_Vital
        If f_LoadVital(FK_バイタル) = False Then
            MsgBox("バイタルデータの読み込み処理に失敗しました")
        End If
    End Sub
    ''' <summary>
    ''' 訪問看護記録書Ⅱのﾊﾞｲﾀﾙテーブルのデータを読込み、画面にデータをセット
    ''' </summary>
    ''' <param name="iFK_バイタル">訪問看護記録書Ⅱテーブルのバイタルテーブルとの連結キー</param>
    ''' <returns>処理結果…読込みに成功する→True／失敗する→False</returns>
    Private Function f_LoadVital(iFK_バイタル As String) As Boolean
        ' The previous-copy list is reset before loading, so a failed load leaves it empty.
        ' f_SaveData then finds no matching key for an existing record and saves nothing.
        _PreVitalList = New List(Of cデータ_バイタル)
        cデータ_バイタル.Loadデータ(pListバイタルデータ, iFK_バイタル)
        If pListバイタルデータ.Count = 0 Then
            Return False
        End If
        Dim FindF As Boolean = False
        ' Only the first loaded record is shown, because the loop ends with Exit For. For each
        ' combo, the stored value is added as a plain item if no item (by 内部キー or by value)
        ' matches, and is then selected by exact text.
        For Each clsデータ_バイタル As cデータ_バイタル In pListバイタルデータ
            mVitalKey = clsデータ_バイタル.更新キー

            '---------------------
            FindF = False
            For Each pItem In cmb脈拍.Items
                If TypeOf pItem Is cComboData Then
                    If CType(pItem, cComboData).内部キー = clsデータ_バイタル.脈拍 Then
                        FindF = True
                        Exit For
                    End If
                Else
                    If cmb脈拍.Items.Contains(clsデータ_バイタル.脈拍) Then
                        FindF = True
                        Exit For
                    End If
                End If
            Next
            If FindF = False Then
                cmb脈拍.Items.Add(clsデータ_バイタル.脈拍)
            End If
            cmb脈拍.SelectedIndex = cmb脈拍.FindStringExact(clsデータ_バイタル.脈拍)
            '---------------------
            FindF = False
            For Each pItem In cmb呼吸.Items
                If TypeOf pItem Is cComboData Then
                    If CType(pItem, cComboData).内部キー = clsデータ_バイタル.呼吸 Then
                        FindF = True
                        Exit For
                    End If
                Else
                    If cmb呼吸.Items.Contains(clsデータ_バイタル.呼吸) Then
                        FindF = True
                        Exit For
                    End If
                End If
            Next
            If FindF = False Then
                cmb呼吸.Items.Add(clsデータ_バイタル.呼吸)
            End If
            cmb呼吸.SelectedIndex = cmb呼吸.FindStringExact(clsデータ_バイタル.呼吸)
            '---------------------
            FindF = False
            For Each pItem In cmb体温.Items
                If TypeOf pItem Is cComboData Then
                    If CType(pItem, cComboData).内部キー = clsデータ_バイタル.体温 Then
                        FindF = True
                        Exit For
                    End If
                Else
                    If cmb体温.Items.Contains(clsデータ_バイタル.体温) Then
                        FindF = True
                        Exit For
                    End If
                End If
            Next
            If FindF = False Then
                cmb体温.Items.Add(clsデータ_バイタル.体温)
            End If
            cmb体温.SelectedIndex = cmb体温.FindStringExact(clsデータ_バイタル.体温)
            '---------------------
            FindF = False
            For Each pItem In cmb酸素.Items
                If TypeOf pItem Is cComboData Then
                    If CType(pItem, cComboData).内部キー = clsデータ_バイタル.酸素 Then
                        FindF = True
                        Exit For
                    End If
                Else
                    If cmb酸素.Items.Contains(clsデータ_バイタル.酸素) Then
                        FindF = True
                        Exit For
                    End If
                End If
            Next
            If FindF = False Then
                cmb酸素.Items.Add(clsデータ_バイタル.酸素)
            End If
            cmb酸素.SelectedIndex = cmb酸素.FindStringExact(clsデータ_バイタル.酸素)
            '---------------------
            Dim iTaijyu As String = fc.s文字関係.Mid_指定文字直前まで(clsデータ_バイタル.体重, ".")
            Dim iTaijyu2 As String = Mid(clsデータ_バイタル.体重, Len(iTaijyu) + 2, 1)
            iTaijyu = CStr(IIf("0" = iTaijyu, "", iTaijyu))
            iTaijyu2 = CStr(IIf("0" = iTaijyu2, "", iTaijyu2))
            If "" <> iTaijyu AndAlso "" = iTaijyu2 Then
                iTaijyu2 = "0"
            End If
            FindF = False
            For Each pItem In cmb体重.Items
                If TypeOf pItem Is cComboData Then
                    If CType(pItem, cComboData).内部キー = iTaijyu Then
                        FindF = True
                        Exit For
                    End If
                Else
                    If cmb体重.Items.Contains(iTaijyu) Then
                        FindF = True
                        Exit For
                    End If
                End If
            Next
            If FindF = False Then
                cmb体重.Items.Add(iTaijyu)
            End If
            cmb体重.SelectedIndex = cmb体重.FindStringExact(iTaijyu)
            '---------------------
            FindF = False
            For Each pItem In cmb体重_小数点第一位.Items
                If TypeOf pItem Is cComboData Then
                    If CType(pItem, cComboData).内部キー = iTaijyu2 Then
                        FindF = True
                        Exit For
                    End If
                Else
                    If cmb体重_小数点第一位.Items.Contains(iTaijyu2) Then
                        FindF = True
                        Exit For
                    End If
                End If
            Next
            If FindF = False Then
                cmb体重_小数点第一位.Items.Add(iTaijyu2)
            End If
            cmb体重_小数点第一位.SelectedIndex = cmb体重_小数点第一位.FindStringExact(iTaijyu2)
            '---------------------
            FindF = False
            For Each pItem In cmb血圧_高.Items
                If TypeOf pItem Is cComboData Then
                    If CType(pItem, cComboData).内部キー = clsデータ_バイタル.血圧_高 Then
                        FindF = True
                        Exit For
                    End If
                Else
                    If cmb血圧_高.Items.Contains(clsデータ_バイタル.血圧_高) Then
                        FindF = True
                        Exit For
                    End If
                End If
            Next
            If FindF = False Then
                cmb血圧_高.Items.Add(clsデータ_バイタル.血圧_高)
            End If
            cmb血圧_高.SelectedIndex = cmb血圧_高.FindStringExact(clsデータ_バイタル.血圧_高)
            '---------------------
            FindF = False
            For Each pItem In cmb血圧_低.Items
                If TypeOf pItem Is cComboData Then
                    If CType(pItem, cComboData).内部キー = clsデータ_バイタル.血圧_低 Then
                        FindF = True
                        Exit For
                    End If
                Else
                    If cmb血圧_低.Items.Contains(clsデータ_バイタル.血圧_低) Then
                        FindF = True
                        Exit For
                    End If
                End If
            Next
            If FindF = False Then
                cmb血圧_低.Items.Add(clsデータ_バイタル.血圧_低)
            End If
            cmb血圧_低.SelectedIndex = cmb血圧_低.FindStringExact(clsデータ_バイタル.血圧_低)
            '---------------------

            Ttxtコメント_バイタル._MyText = fc.s文字関係.DecodeChar(clsデータ_バイタル.コメント, True)
            ' The shown record is kept as the baseline that f_SaveData compares the screen
            ' against.
            _PreVitalList.Add(clsデータ_バイタル)
            Exit For
        Next
        Return True
    End Function

    ''' <summary>
    ''' Validates the vitals and saves them only when needed. All messages are collected and shown
    ''' together, and any message returns False before anything is written.
    ''' </summary>
    Public Function f_SaveData(adoObj As cAdo) As Boolean
        If adoObj Is Nothing Then adoObj = fc.AdoObj_Upd
        Dim msg As String = ""
        ' Blood pressure must be entered as both values or neither.
        If ("" <> cmb血圧_高.Text AndAlso "" = cmb血圧_低.Text) OrElse
           ("" = cmb血圧_高.Text AndAlso "" <> cmb血圧_低.Text) Then
            msg += "【バイタル】血圧の一方が未入力です。高／低ともに入力してください" & vbNewLine
        End If

        If "" <> cmb血圧_高.Text AndAlso
         "" <> cmb血圧_低.Text Then
            ' The high value must exceed the low value: 120/80 passes, while 80/120 or 90/90 are
            ' rejected.
            If fc.ToInt(cmb血圧_高.Text, False) <= fc.ToInt(cmb血圧_低.Text, False) Then
                msg += "【バイタル】血圧の高／低が逆か、同じです" & vbNewLine
            End If
        End If
        If "" <> cmb体温.Text Then
            If 0 = fc.ToInt(cmb体温.Text, False) OrElse cmb体温.Text.EndsWith(".") Then
                msg += "【バイタル】体温が不正な数値です"
            End If
        End If
        ' A decimal digit without a whole weight is rejected. A whole weight without a digit gets
        ' the first item starting with "0" selected, so the saved value is never left ending in
        ' ".".
        If "" = cmb体重.Text AndAlso
             "" <> cmb体重_小数点第一位.Text Then
            msg += "【バイタル】体重が不正な数値です"
        ElseIf "" <> cmb体重.Text AndAlso
           "" = cmb体重_小数点第一位.Text Then
            cmb体重_小数点第一位.SelectedIndex = cmb体重_小数点第一位.FindString("0")
        End If

        If "" <> msg Then
            MsgBox(msg)
            Return False
        End If

        Dim isInsert_isUpdate As Boolean = False
        ' For an existing record, the baseline whose 更新キー equals mVitalKey is compared field by
        ' field with the screen. Equal data means no write; any difference means a write. If no
        ' baseline matches, nothing is written.
        If False = mIsNew Then
            '訪問看護記録書Ⅱのデータ・バイタルの更新キーと表示データが一致している場合
            For Each clsデータ_バイタル As cデータ_バイタル In _PreVitalList
                If clsデータ_バイタル.更新キー = mVitalKey Then
                    With clsデータ_バイタル
                        ' A baseline weight of "0" is rewritten as "." so that an empty screen,
                        ' which compares as "" & "." & "", matches it.
                        If "0" = .体重 Then
                            .体重 = "."
                        End If
                        '読み込んだデータ＝現在表示データの場合
                        If .血圧_高 = cmb血圧_高.Text AndAlso
                         .血圧_低 = cmb血圧_低.Text AndAlso
                         .脈拍 = cmb脈拍.Text AndAlso
                         .体温 = cmb体温.Text AndAlso
                         .コメント = Ttxtコメント_バイタル._MyText AndAlso
                         .呼吸 = cmb呼吸.Text AndAlso
                         .酸素 = cmb酸素.Text AndAlso
                         .体重 = cmb体重.Text & "." & cmb体重_小数点第一位.Text Then
                            isInsert_isUpdate = False
                            Exit For
                        End If

                        isInsert_isUpdate = True
                    End With
                End If
            Next
        Else
            isInsert_isUpdate = True
        End If

        If isInsert_isUpdate Then
            If f_SaveVital(adoObj) Then
                ' f_SaveVital replaced the list with the single saved record, so item 0 carries
                ' the key assigned by the save.
                FK_バイタル = pListバイタルデータ.Item(0).訪問看護記録書Ⅱキー
            Else
                Return False
            End If
        End If
        Return True
    End Function
    ''' <summary>
    ''' Called with no argument, this disables all three insurance inputs.
    ''' </summary>
    Public Sub s_SetEnable区分(Optional IsEnable As Boolean = False)
        rdo介護_記録書Ⅱ.Enabled = IsEnable
        rdo医療_記録書Ⅱ.Enabled = IsEnable
        chk精神_記録書Ⅱ.Enabled = IsEnable
    End Sub

    ''' <summary>
    ''' Builds one record from the screen and writes it to _Vital_TBL_NAME. Blank combos leave their
    ''' fields unset. Weight is always written with a ".", for example "52" and "5" give "52.5", and
    ''' both blank give ".".
    ''' </summary>
    Private Function f_SaveVital(adoObj As cAdo) As Boolean

        Dim clsデータ_バイタル As New cデータ_バイタル
        With clsデータ_バイタル
            .訪問看護記録書Ⅱキー = FK_バイタル
            .更新キー = mVitalKey
            .FK_利用者 = FK_利用者
            .氏名 = .本人_氏名
            If "" <> cmb脈拍.Text Then .脈拍 = cmb脈拍.Text
            If "" <> cmb呼吸.Text Then .呼吸 = cmb呼吸.Text
            If "" <> cmb体温.Text Then .体温 = cmb体温.Text
            If "" <> cmb酸素.Text Then .酸素 = cmb酸素.Text

            If "" <> cmb体重.Text Then .体重 = cmb体重.Text
            .体重 &= "."
            If "" <> cmb体重_小数点第一位.Text Then
                .体重 &= cmb体重_小数点第一位.Text
            End If
            If "" <> cmb血圧_高.Text Then .血圧_高 = cmb血圧_高.Text
            If "" <> cmb血圧_高.Text Then .血圧_低 = cmb血圧_低.Text
            .コメント = fc.s文字関係.EncodeChar(Ttxtコメント_バイタル._MyText, True)
            .設定画面ID = "5"
            ' A combo entry supplies both the name and the code. For free text, the code is looked
            ' up among valid cached staff whose "Sei Mei" equals the typed name; the last match
            ' wins, and none leaves it "".
            If TypeOf cmb訪問者.SelectedItem Is cComboData Then
                .職員名 = CType(cmb訪問者.SelectedItem, cComboData).ToString
                .職員コード = CType(cmb訪問者.SelectedItem, cComboData).内部キー
            Else
                .職員名 = cmb訪問者.Text
                .職員コード = ""
                For Each Ldata In mCashManager.mSyokuinJoho
                    If Ldata IsNot Nothing AndAlso
                        Ldata.IsYuko AndAlso
                        Ldata.Sei & " " & Ldata.Mei = .職員名 Then
                        .職員コード = Ldata.SyokuinCode
                    End If
                Next

            End If

            ' The record time is set only when a visit date exists and the time box is not the
            ' blank mask "  :  ".
            If Date.MinValue <> Date訪問日._My日付 AndAlso
                    "  :  " <> Time訪問日時_開始.TextBox1.Text Then
                .記録日時 = CDate(fc.d日付関係.西暦YMD(Date訪問日._My日付) & " " & Time訪問日時_開始.TextBox1.Text)
            End If
        End With

        ' The list is replaced so that the save, the key check below, and a later delete all refer
        ' to this one record. An empty 訪問看護記録書Ⅱキー after the save counts as failure.
        pListバイタルデータ = New List(Of cデータ_バイタル)
        pListバイタルデータ.Add(clsデータ_バイタル)
        cデータ_バイタル.Saveデータ_SpeciFyTBL(adoObj, pListバイタルデータ, _Vital_TBL_NAME)
        If "" = pListバイタルデータ.Item(0).訪問看護記録書Ⅱキー Then
            MsgBox("バイタルデータの保存処理に失敗しました")
            Return False
        End If
        Return True
    End Function
    Public Function f_DeleteData() As Boolean
        Return f_DeleteVital()
    End Function
    ''' <summary>
    ''' Deletes every record in pListバイタルデータ by its 更新キー and stops at the first failure. An empty
    ''' list returns True.
    ''' </summary>
    Private Function f_DeleteVital() As Boolean
        For Each clsデータ_バイタル As cデータ_バイタル In pListバイタルデータ
            If Not clsデータ_バイタル.DeleteData(_Vital_TBL_NAME, clsデータ_バイタル.更新キー) Then
                MsgBox("バイタルデータの削除処理に失敗しました")
                Return False
            End If
        Next
        Return True
    End Function

End Class
