' Handles the client form of the office registration screen. It wires control events, keeps
' dependent controls enabled or disabled to match the radio and check selections, fills the fixed
' combo lists, and clears, loads and displays office data. InvokeLoadData fills mData, and
' InvokeData2Screen then pushes mData onto the form by calling the same show routines the click
' handlers use, so a loaded record and a live click produce the same enabled states.
' InvokeData2Screen also builds mViewList from the cached non-insurance services and renders it
' into the grid list. IsUpdate is the shared dirty flag: handlers set it to True, and the clear
' and display routines reset it to False as their last step. AddHandler_Sub needs クライアントForm to
' exist before it runs.
Partial Public Class c登録_事業所画面
    Inherits c画面_基本




    ''' <summary>
    ''' Rebuilt by make保険外サービス一覧リスト for each displayed office and read only by List2MySelectList. It
    ''' is a zero-length array, not Nothing, when no service matches, so the render loop simply runs
    ''' zero times.
    ''' </summary>
    Private mViewList() As cデータ_登録_保険外サービス  '//ADD 2010/02/12  保険外サービス一覧


    ''' <summary>
    ''' Runs on VisibleChanged, so it fires both when the form is shown and when it is hidden. The
    ''' category list follows the form's visibility. Returns early when the form has not been
    ''' created yet.
    ''' </summary>
    Private Sub クライアントForm_最小化(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.クライアントForm Is Nothing Then Exit Sub
        If Me.クライアントForm.Visible = True Then
            Me.カテゴリ別共通リスト_通常表示()
        Else
            Me.カテゴリ別共通リスト_非表示()
        End If
    End Sub

    ''' <summary>
    ''' Switches the input method on each time the name box gains focus, so Japanese text entry is
    ''' active without the user toggling it.
    ''' </summary>
    Private Sub クライアントForm_txt名称_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        With Me.クライアントForm
            .txt名称.ImeMode = Windows.Forms.ImeMode.[On]
        End With
    End Sub

    ''' <summary>
    ''' Only the sender cast is done here; the enabled state is recomputed by show通所介護_施設区分 from the
    ''' checkbox itself, not from the sender.
    ''' </summary>
    Private Sub クライアントForm_Click施設区分15(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim 選択_chk As CheckBox = DirectCast(sender, CheckBox)
        With Me.クライアントForm
            'サブルーチン化
            show通所介護_施設区分()
        End With
    End Sub

    ''' <summary>
    ''' Wired to the 療養通所介護 checkbox. It marks the record dirty before re-applying the enabled
    ''' state.
    ''' </summary>
    Private Sub クライアントForm_Click通所介護_療養通所(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.IsUpdate = True
        show通所介護_施設区分()
    End Sub
    ''' <summary>
    ''' While 療養通所介護 is checked, it disables the container two levels above the small-scale radio
    ''' button, which greys out every control in that group together. Unchecking re-enables the
    ''' container. InvokeData2Screen also calls it so a loaded record gets the same state.
    ''' </summary>
    Private Sub show通所介護_施設区分()
        With Me.クライアントForm
            If .chk詳細_通所介護_施設区分_5療養通所介護.Checked = True Then
                .radio24_通所施設区分_小規模.Parent.Parent.Enabled = False
            Else
                .radio24_通所施設区分_小規模.Parent.Parent.Enabled = True
            End If
        End With
    End Sub

    ''' <summary>
    ''' No Checked guard here, so this runs for both the radio being cleared and the one being set.
    ''' The show routine therefore receives each button's text in turn.
    ''' </summary>
    Private Sub クライアントForm_Click施設区分21(ByVal sender As Object, ByVal e As System.EventArgs)
        show短期生活21_ユニットケア体制(DirectCast(sender, RadioButton).Text)
    End Sub
    Private Sub クライアントForm_Click看護体制21(ByVal sender As Object, ByVal e As System.EventArgs)
        show短期生活21_看護体制体制(sender)
    End Sub

    ''' <summary>
    ''' Same pattern as the 21 handler: the sender's caption text is the facility-type value passed
    ''' on.
    ''' </summary>
    Private Sub クライアントForm_Click施設区分24(ByVal sender As Object, ByVal e As System.EventArgs)
        show短期生活24_ユニットケア体制(DirectCast(sender, RadioButton).Text)
    End Sub

    ''' <summary>
    ''' Two dependent sections are driven from one radio change, and both receive the same caption
    ''' text.
    ''' </summary>
    Private Sub クライアントForm_Click施設区分22(ByVal sender As Object, ByVal e As System.EventArgs)
        show短期老健22_ユニットケア体制(DirectCast(sender, RadioButton).Text)
        show短期老健22_認知症ケア加算(DirectCast(sender, RadioButton).Text)
    End Sub

    Private Sub クライアントForm_Click施設区分25(ByVal sender As Object, ByVal e As System.EventArgs)
        show短期老健25_ユニットケア体制(DirectCast(sender, RadioButton).Text)
    End Sub

    ''' <summary>
    ''' CheckedChanged fires for the button losing its check as well as the one gaining it; the
    ''' guard lets only the newly selected button drive the updates.
    ''' </summary>
    Private Sub クライアントForm_Click施設区分23(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim 選択_rad As RadioButton = DirectCast(sender, RadioButton)
        If 選択_rad.Checked = False Then Exit Sub
        Dim 人員区分 As String = ""
        Dim 移動先_App As String = ""

        ' Collects the caption of whichever staffing radio is checked. If none is checked, 人員区分
        ' stays "".
        With Me.クライアントForm
            If .radio短期医療_人員区分_1.Checked Then 人員区分 = .radio短期医療_人員区分_1.Text
            If .radio短期医療_人員区分_2.Checked Then 人員区分 = .radio短期医療_人員区分_2.Text
            If .radio短期医療_人員区分_3.Checked Then 人員区分 = .radio短期医療_人員区分_3.Text
            If .radio短期医療_人員区分_4.Checked Then 人員区分 = .radio短期医療_人員区分_4.Text
            If .radio短期医療_人員区分_5.Checked Then 人員区分 = .radio短期医療_人員区分_5.Text
        End With

        'サブルーチン化
        show短期医療23_人員区分(選択_rad.Text, 人員区分)

        '職員欠員減算のユニットケア体制追加
        If "1" = Mid(選択_rad.Text, 1, 1) OrElse _
            "3" = Mid(選択_rad.Text, 1, 1) Then
        Else
        End If
        ' Receives only the first character of the caption, e.g. a caption starting "2" passes
        ' "2", together with 移動先_App, which is still "" at this point.
        show短期医療23_職員欠員(Mid(選択_rad.Text, 1, 1), 移動先_App)
        show短期医療23_夜間勤務条件基準外(選択_rad.Text)
        show短期医療23_医師の配置基準(選択_rad.Text)

        show短期医療23_療養環境基準(選択_rad.Text)
        show短期医療23_ユニットケア体制(選択_rad.Text)
    End Sub

    ''' <summary>
    ''' Preventive-care counterpart of the 23 handler, with the same Checked guard against the
    ''' deselect event.
    ''' </summary>
    Private Sub クライアントForm_Click施設区分26(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim 選択_rad As RadioButton = DirectCast(sender, RadioButton)
        If 選択_rad.Checked = False Then Exit Sub

        Dim 人員区分 As String = ""
        With Me.クライアントForm

            If .radio介護予防短期医療_人員区分_1.Checked Then 人員区分 = .radio介護予防短期医療_人員区分_1.Text
            If .radio介護予防短期医療_人員区分_2.Checked Then 人員区分 = .radio介護予防短期医療_人員区分_2.Text
            If .radio介護予防短期医療_人員区分_3.Checked Then 人員区分 = .radio介護予防短期医療_人員区分_3.Text
            If .radio介護予防短期医療_人員区分_4.Checked Then 人員区分 = .radio介護予防短期医療_人員区分_4.Text
            If .radio介護予防短期医療_人員区分_5.Checked Then 人員区分 = .radio介護予防短期医療_人員区分_5.Text
        End With

        'サブルーチン化
        show短期医療26_人員区分(選択_rad.Text, 人員区分)

        '職員欠員減算のユニットケア体制追加
        If "1" = Mid(選択_rad.Text, 1, 1) OrElse _
            "3" = Mid(選択_rad.Text, 1, 1) Then
        Else
            show短期医療26_職員欠員(Mid(選択_rad.Text, 1, 1), "")
        End If

        show短期医療26_夜間勤務条件基準外(選択_rad.Text)
        show短期医療26_医師の配置基準(選択_rad.Text)

        show短期医療26_療養環境基準(選択_rad.Text)
        show短期医療26_ユニットケア体制(選択_rad.Text)
    End Sub

    ''' <summary>
    ''' Has no Checked guard, so it runs for both staffing buttons involved in a switch and sets
    ''' IsUpdate each time. 施設区分 takes the caption of the checked facility radio among those listed,
    ''' or "" when none of them is checked.
    ''' </summary>
    Private Sub クライアントForm_Click人員区分23(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim 施設区分 As String = ""
        With Me.クライアントForm
            If .radio短期医療_施設区分_1.Checked Then 施設区分 = .radio短期医療_施設区分_1.Text
            If .radio短期医療_施設区分_6.Checked Then 施設区分 = .radio短期医療_施設区分_6.Text
            If .radio短期医療_施設区分_A.Checked Then 施設区分 = .radio短期医療_施設区分_A.Text
            If .radio短期医療_施設区分_2.Checked Then 施設区分 = .radio短期医療_施設区分_2.Text
            If .radio短期医療_施設区分_7.Checked Then 施設区分 = .radio短期医療_施設区分_7.Text
            If .radio短期医療_施設区分_3.Checked Then 施設区分 = .radio短期医療_施設区分_3.Text
            If .radio短期医療_施設区分_8.Checked Then 施設区分 = .radio短期医療_施設区分_8.Text
            If .radio短期医療_施設区分_B.Checked Then 施設区分 = .radio短期医療_施設区分_B.Text
            Me.IsUpdate = True
        End With
        ' Unlike the facility handler, this passes the full facility caption and the full staffing
        ' caption of the sender.
        Me.show短期医療23_職員欠員(施設区分, DirectCast(sender, RadioButton).Text)
    End Sub

    ''' <summary>
    ''' Preventive-care counterpart of the 人員区分23 handler, with the same lookup and the same lack of
    ''' a Checked guard.
    ''' </summary>
    Private Sub クライアントForm_Click人員区分26(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim 施設区分 As String = ""
        With Me.クライアントForm
            If .radio介護予防短期医療_施設区分_1.Checked Then 施設区分 = .radio介護予防短期医療_施設区分_1.Text
            If .radio介護予防短期医療_施設区分_6.Checked Then 施設区分 = .radio介護予防短期医療_施設区分_6.Text
            If .radio介護予防短期医療_施設区分_A.Checked Then 施設区分 = .radio介護予防短期医療_施設区分_A.Text
            If .radio介護予防短期医療_施設区分_2.Checked Then 施設区分 = .radio介護予防短期医療_施設区分_2.Text
            If .radio介護予防短期医療_施設区分_7.Checked Then 施設区分 = .radio介護予防短期医療_施設区分_7.Text
            If .radio介護予防短期医療_施設区分_3.Checked Then 施設区分 = .radio介護予防短期医療_施設区分_3.Text
            If .radio介護予防短期医療_施設区分_8.Checked Then 施設区分 = .radio介護予防短期医療_施設区分_8.Text
            If .radio介護予防短期医療_施設区分_B.Checked Then 施設区分 = .radio介護予防短期医療_施設区分_B.Text
            Me.IsUpdate = True
        End With
        Me.show短期医療26_職員欠員(施設区分, DirectCast(sender, RadioButton).Text)
    End Sub

    Private Sub クライアントForm_Click自社フラグ(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub


    ''' <summary>
    ''' Can be called with sender Nothing to re-apply the state from code. In that case it uses
    ''' RadioButton362 if that button is checked, otherwise RadioButton363.
    ''' </summary>
    Private Sub クライアントForm_Click短期生活_看護体制加算ありなし(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim 選択_rad As RadioButton
        With Me.クライアントForm
            If sender Is Nothing Then
                sender = .RadioButton363
                If .RadioButton362.Checked Then sender = .RadioButton362
            End If
            選択_rad = DirectCast(sender, RadioButton)
            ' Ignores the deselect half of a radio switch, so the checkbox states are set once, by
            ' the newly checked button.
            If 選択_rad.Checked = False Then Exit Sub

            ' Choosing RadioButton363 clears and locks both checkboxes. Choosing RadioButton362
            ' only unlocks them and leaves their checked state for the user to set.
            If 選択_rad.Equals(.RadioButton363) Then
                .CheckBox11.Checked = False
                .CheckBox11.Enabled = False
                .CheckBox12.Checked = False
                .CheckBox12.Enabled = False
            ElseIf 選択_rad.Equals(.RadioButton362) Then
                .CheckBox11.Enabled = True
                .CheckBox12.Enabled = True
            End If
        End With
    End Sub


    ''' <summary>
    ''' Attaches every client-form event handler in this class. Calling it a second time would
    ''' attach each handler again, so every event would then run twice.
    ''' </summary>
    Private Sub AddHandler_Sub()
        AddHandler Me.クライアントForm.txt名称.GotFocus, AddressOf クライアントForm_txt名称_GotFocus
        AddHandler Me.クライアントForm.VisibleChanged, AddressOf クライアントForm_最小化

        ' These keep the name and reading labels mirroring their text boxes as the user types.
        AddHandler Me.クライアントForm.txt名称.TextChanged, AddressOf txt名称_Changed
        AddHandler Me.クライアントForm.txt名称ふりがな.TextChanged, AddressOf txt名称ふりがな_Changed
        AddHandler Me.クライアントForm.chkFAX送信対象.CheckedChanged, AddressOf Me.chkFAX送信対象_CheckedChanged
        AddHandler Me.クライアントForm.chk詳細_通所介護_施設区分_5療養通所介護.CheckedChanged, AddressOf Me.クライアントForm_Click通所介護_療養通所

        '＊＊＊＊＊＊事業所情報＊＊＊＊＊＊ 20090216
        'サービス区分をラジオボタンに
        AddHandler Me.クライアントForm.radio短期生活_施設区分_1.CheckedChanged, AddressOf Me.クライアントForm_Click施設区分21
        AddHandler Me.クライアントForm.radio短期生活_施設区分_2.CheckedChanged, AddressOf Me.クライアントForm_Click施設区分21
        AddHandler Me.クライアントForm.radio短期生活_施設区分_3.CheckedChanged, AddressOf Me.クライアントForm_Click施設区分21
        AddHandler Me.クライアントForm.radio短期生活_施設区分_4.CheckedChanged, AddressOf Me.クライアントForm_Click施設区分21

        ' RadioButton363 gets two CheckedChanged handlers, this one and the 看護体制加算ありなし handler
        ' further down. Both run on every change of that button.
        AddHandler Me.クライアントForm.RadioButton363.CheckedChanged, AddressOf クライアントForm_Click看護体制21


        AddHandler Me.クライアントForm.radio介護予防短期生活_施設区分_1.CheckedChanged, AddressOf Me.クライアントForm_Click施設区分24
        AddHandler Me.クライアントForm.radio介護予防短期生活_施設区分_2.CheckedChanged, AddressOf Me.クライアントForm_Click施設区分24
        AddHandler Me.クライアントForm.radio介護予防短期生活_施設区分_3.CheckedChanged, AddressOf Me.クライアントForm_Click施設区分24
        AddHandler Me.クライアントForm.radio介護予防短期生活_施設区分_4.CheckedChanged, AddressOf Me.クライアントForm_Click施設区分24

        AddHandler Me.クライアントForm.radio短期老健_施設区分_1.CheckedChanged, AddressOf Me.クライアントForm_Click施設区分22
        AddHandler Me.クライアントForm.radio短期老健_施設区分_2.CheckedChanged, AddressOf Me.クライアントForm_Click施設区分22
        AddHandler Me.クライアントForm.radio短期老健_施設区分_5.CheckedChanged, AddressOf Me.クライアントForm_Click施設区分22
        AddHandler Me.クライアントForm.radio短期老健_施設区分_6.CheckedChanged, AddressOf Me.クライアントForm_Click施設区分22
        AddHandler Me.クライアントForm.radio短期老健_施設区分_7.CheckedChanged, AddressOf Me.クライアントForm_Click施設区分22
        AddHandler Me.クライアントForm.radio短期老健_施設区分_8.CheckedChanged, AddressOf Me.クライアントForm_Click施設区分22
        AddHandler Me.クライアントForm.radio介護予防短期老健_施設区分_1.CheckedChanged, AddressOf Me.クライアントForm_Click施設区分25
        AddHandler Me.クライアントForm.radio介護予防短期老健_施設区分_2.CheckedChanged, AddressOf Me.クライアントForm_Click施設区分25
        AddHandler Me.クライアントForm.radio介護予防短期老健_施設区分_5.CheckedChanged, AddressOf Me.クライアントForm_Click施設区分25
        AddHandler Me.クライアントForm.radio介護予防短期老健_施設区分_6.CheckedChanged, AddressOf Me.クライアントForm_Click施設区分25
        AddHandler Me.クライアントForm.radio介護予防短期老健_施設区分_7.CheckedChanged, AddressOf Me.クライアントForm_Click施設区分25
        AddHandler Me.クライアントForm.radio介護予防短期老健_施設区分_8.CheckedChanged, AddressOf Me.クライアントForm_Click施設区分25


        AddHandler Me.クライアントForm.radio短期医療_施設区分_1.CheckedChanged, AddressOf Me.クライアントForm_Click施設区分23
        AddHandler Me.クライアントForm.radio短期医療_施設区分_2.CheckedChanged, AddressOf Me.クライアントForm_Click施設区分23
        AddHandler Me.クライアントForm.radio短期医療_施設区分_3.CheckedChanged, AddressOf Me.クライアントForm_Click施設区分23
        AddHandler Me.クライアントForm.radio短期医療_施設区分_6.CheckedChanged, AddressOf Me.クライアントForm_Click施設区分23
        AddHandler Me.クライアントForm.radio短期医療_施設区分_7.CheckedChanged, AddressOf Me.クライアントForm_Click施設区分23
        AddHandler Me.クライアントForm.radio短期医療_施設区分_8.CheckedChanged, AddressOf Me.クライアントForm_Click施設区分23
        AddHandler Me.クライアントForm.radio短期医療_施設区分_A.CheckedChanged, AddressOf Me.クライアントForm_Click施設区分23
        AddHandler Me.クライアントForm.radio短期医療_施設区分_B.CheckedChanged, AddressOf Me.クライアントForm_Click施設区分23
        AddHandler Me.クライアントForm.radio短期医療_施設区分_C.CheckedChanged, AddressOf Me.クライアントForm_Click施設区分23

        ' The staffing radios get their own handler, which looks up the facility selection so that
        ' both values reach the staff-vacancy routine.
        AddHandler Me.クライアントForm.radio短期医療_人員区分_1.CheckedChanged, AddressOf Me.クライアントForm_Click人員区分23
        AddHandler Me.クライアントForm.radio短期医療_人員区分_2.CheckedChanged, AddressOf Me.クライアントForm_Click人員区分23
        AddHandler Me.クライアントForm.radio短期医療_人員区分_3.CheckedChanged, AddressOf Me.クライアントForm_Click人員区分23
        AddHandler Me.クライアントForm.radio短期医療_人員区分_4.CheckedChanged, AddressOf Me.クライアントForm_Click人員区分23
        AddHandler Me.クライアントForm.radio短期医療_人員区分_5.CheckedChanged, AddressOf Me.クライアントForm_Click人員区分23


        AddHandler Me.クライアントForm.radio介護予防短期医療_施設区分_1.CheckedChanged, AddressOf Me.クライアントForm_Click施設区分26
        AddHandler Me.クライアントForm.radio介護予防短期医療_施設区分_2.CheckedChanged, AddressOf Me.クライアントForm_Click施設区分26
        AddHandler Me.クライアントForm.radio介護予防短期医療_施設区分_3.CheckedChanged, AddressOf Me.クライアントForm_Click施設区分26
        AddHandler Me.クライアントForm.radio介護予防短期医療_施設区分_6.CheckedChanged, AddressOf Me.クライアントForm_Click施設区分26
        AddHandler Me.クライアントForm.radio介護予防短期医療_施設区分_7.CheckedChanged, AddressOf Me.クライアントForm_Click施設区分26
        AddHandler Me.クライアントForm.radio介護予防短期医療_施設区分_8.CheckedChanged, AddressOf Me.クライアントForm_Click施設区分26
        AddHandler Me.クライアントForm.radio介護予防短期医療_施設区分_A.CheckedChanged, AddressOf Me.クライアントForm_Click施設区分26
        AddHandler Me.クライアントForm.radio介護予防短期医療_施設区分_B.CheckedChanged, AddressOf Me.クライアントForm_Click施設区分26
        AddHandler Me.クライアントForm.radio介護予防短期医療_施設区分_C.CheckedChanged, AddressOf Me.クライアントForm_Click施設区分26


        AddHandler Me.クライアントForm.radio介護予防短期医療_人員区分_1.CheckedChanged, AddressOf Me.クライアントForm_Click人員区分26
        AddHandler Me.クライアントForm.radio介護予防短期医療_人員区分_2.CheckedChanged, AddressOf Me.クライアントForm_Click人員区分26
        AddHandler Me.クライアントForm.radio介護予防短期医療_人員区分_3.CheckedChanged, AddressOf Me.クライアントForm_Click人員区分26
        AddHandler Me.クライアントForm.radio介護予防短期医療_人員区分_4.CheckedChanged, AddressOf Me.クライアントForm_Click人員区分26
        AddHandler Me.クライアントForm.radio介護予防短期医療_人員区分_5.CheckedChanged, AddressOf Me.クライアントForm_Click人員区分26
        ' Changes to service type 99 only mark the record dirty; they drive no other control.
        AddHandler Me.クライアントForm.chkサービス99.CheckedChanged, AddressOf Me.クライアントForm_Clickサービス種類99チェック
        AddHandler Me.クライアントForm.txtサービス種類別事業所名99.TextChanged, AddressOf Me.クライアントForm_txtサービス種類99Changed
        AddHandler_Sub_Welnolio()
        AddHandler Me.クライアントForm.RadioButton363.CheckedChanged, AddressOf クライアントForm_Click短期生活_看護体制加算ありなし
        AddHandler Me.クライアントForm.RadioButton362.CheckedChanged, AddressOf クライアントForm_Click短期生活_看護体制加算ありなし
    End Sub
    ''' <summary>
    ''' Copies the reading text into its display label on every keystroke.
    ''' </summary>
    Private Sub txt名称ふりがな_Changed(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.クライアントForm.lbl名称ふりがな.Text = Me.クライアントForm.txt名称ふりがな.Text
    End Sub
    Private Sub txt名称_Changed(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.クライアントForm.lbl名称.Text = Me.クライアントForm.txt名称.Text
    End Sub

    ''' <summary>
    ''' Marks the record dirty, then re-evaluates whether the MyTel3 box may be edited.
    ''' </summary>
    Private Sub chkFAX送信対象_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.IsUpdate = True
        SetTelTextBoxEnabled()
    End Sub

    ''' <summary>
    ''' MyTel3 is disabled only when FAX sending is checked and MyTel3 already holds non-blank text.
    ''' For example, checked with "   " gives Trim length 0, so the box stays enabled. Unchecked
    ''' always enables it.
    ''' </summary>
    Private Sub SetTelTextBoxEnabled()
        With Me.クライアントForm
            .MyTel3.Enabled = Not _
                (.chkFAX送信対象.Checked AndAlso .MyTel3.Text.Trim.Length <> 0)
        End With
    End Sub


    Private Sub クライアントForm_Clickサービス種類99チェック(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.IsUpdate = True
    End Sub
    Private Sub クライアントForm_txtサービス種類99Changed(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.IsUpdate = True
    End Sub
    ''' <summary>
    ''' Fills the given combo with a fixed "none" entry followed by numbered entries. The number is
    ''' i+1 in ASCII and the suffix is i in full-width digits, e.g. i=3 gives "4.市町村独自加算３". Service
    ''' type 71 stops after i=6, giving 7 items. Service type 76 stops after i=10, giving 11 items.
    ''' Any other value gives all 21 items. Display text and value are the same string. The first
    ''' entry is always selected afterwards.
    ''' </summary>
    Public Shared Sub Make市町村独自加算Combo(ByVal combo As ComboBox, ByVal iサービス種類 As Integer)

        With combo.Items
            .Clear()
            .Add(New cComboData("1.市町村独自加算なし", "1.市町村独自加算なし"))
            Dim i市町村独自加算 As Integer
            Dim sText As String

            ' Each entry is added before the cutoff test, so the cutoff value itself is included
            ' in the list.
            For i市町村独自加算 = 1 To 20
                sText = CStr(i市町村独自加算 + 1) & ".市町村独自加算" & StrConv(CStr(i市町村独自加算), vbWide)
                .Add(New cComboData(sText, sText))
                If (71 = iサービス種類 AndAlso 6 = i市町村独自加算) Then
                    '7 夜間対応型訪問介護サービス
                    Exit For
                End If
                If (76 = iサービス種類 AndAlso 10 = i市町村独自加算) Then
                    '11 特定施設入居者生活介護サービス
                    Exit For
                End If
            Next
        End With
        combo.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Builds two parallel nine-element arrays in the same order, from 1級地 through その他. The
    ''' unnumbered strings become the display text and the numbered strings become the item values.
    ''' Index i of one array must match index i of the other, so the two lists must be kept in step.
    ''' </summary>
    Private Sub s_make地域区分Combo()
        Dim validst地域区分() As String
        Dim st地域区分() As String
        Dim i地域区分 As Integer
        With Me.クライアントForm

            .cmb地域区分.Items.Clear()
            ReDim st地域区分(8)
            st地域区分(0) = c地域区分_単価.en地域区分_番号なし文字列(c地域区分_単価.en地域区分.地域区分_１級地)
            st地域区分(1) = c地域区分_単価.en地域区分_番号なし文字列(c地域区分_単価.en地域区分.地域区分_２級地)
            st地域区分(2) = c地域区分_単価.en地域区分_番号なし文字列(c地域区分_単価.en地域区分.地域区分_３級地)
            st地域区分(3) = c地域区分_単価.en地域区分_番号なし文字列(c地域区分_単価.en地域区分.地域区分_４級地)
            st地域区分(4) = c地域区分_単価.en地域区分_番号なし文字列(c地域区分_単価.en地域区分.地域区分_５級地の２)
            st地域区分(5) = c地域区分_単価.en地域区分_番号なし文字列(c地域区分_単価.en地域区分.地域区分_５級地)
            st地域区分(6) = c地域区分_単価.en地域区分_番号なし文字列(c地域区分_単価.en地域区分.地域区分_６級地の２)
            st地域区分(7) = c地域区分_単価.en地域区分_番号なし文字列(c地域区分_単価.en地域区分.地域区分_６級地)
            st地域区分(8) = c地域区分_単価.en地域区分_番号なし文字列(c地域区分_単価.en地域区分.地域区分_その他)
            validst地域区分 = st地域区分

            ReDim st地域区分(8)
            st地域区分(0) = c地域区分_単価.en地域区分_番号付き文字列(c地域区分_単価.en地域区分.地域区分_１級地)
            st地域区分(1) = c地域区分_単価.en地域区分_番号付き文字列(c地域区分_単価.en地域区分.地域区分_２級地)
            st地域区分(2) = c地域区分_単価.en地域区分_番号付き文字列(c地域区分_単価.en地域区分.地域区分_３級地)
            st地域区分(3) = c地域区分_単価.en地域区分_番号付き文字列(c地域区分_単価.en地域区分.地域区分_４級地)
            st地域区分(4) = c地域区分_単価.en地域区分_番号付き文字列(c地域区分_単価.en地域区分.地域区分_５級地の２)
            st地域区分(5) = c地域区分_単価.en地域区分_番号付き文字列(c地域区分_単価.en地域区分.地域区分_５級地)
            st地域区分(6) = c地域区分_単価.en地域区分_番号付き文字列(c地域区分_単価.en地域区分.地域区分_６級地の２)
            st地域区分(7) = c地域区分_単価.en地域区分_番号付き文字列(c地域区分_単価.en地域区分.地域区分_６級地)
            st地域区分(8) = c地域区分_単価.en地域区分_番号付き文字列(c地域区分_単価.en地域区分.地域区分_その他)

            ' Index 0 is a prompt whose value is the 不明 code. The combo ends up with 10 items, and
            ' InvokeData2Screen falls back to this one when nothing is selected.
            .cmb地域区分.Items.Add(New cComboData(" (選択してください)", c地域区分_単価.en地域区分_番号付き文字列(c地域区分_単価.en地域区分.地域区分_不明)))
            For i地域区分 = 0 To UBound(validst地域区分)
                .cmb地域区分.Items.Add(New cComboData(" " & validst地域区分(i地域区分), st地域区分(i地域区分)))
            Next i地域区分
        End With
    End Sub


    ''' <summary>
    ''' The combos here are populated in a fixed set. Passing 73 or 77 matches neither cutoff, so
    ''' those two combos get all 21 entries. ComboBox16 (71) gets 7 entries and ComboBox21 (76) gets
    ''' 11.
    ''' </summary>
    Public Overrides Sub bcInitCombo(ByVal combo As System.Windows.Forms.ComboBox)
        Call Make市町村独自加算Combo(Me.クライアントForm.cmb市町村独自加算, 73) '73にすべきだった。777を変えると影響箇所が広くなるので、これで。
        Call Make市町村独自加算Combo(Me.クライアントForm.ComboBox16, 71) '小規模多機能
        Call Make市町村独自加算Combo(Me.クライアントForm.ComboBox21, 76) '特定施設GH
        Call Make市町村独自加算Combo(Me.クライアントForm.ComboBox19, 77) '短期入所生活と介護老人保健施設

        Call s_make地域区分Combo()
    End Sub


    ''' <summary>
    ''' The base clear runs first, then the state this screen owns is reset: the service-type
    ''' display lines, the 100 service flags, names and ranks for indices 0 to 99, and the icons.
    ''' </summary>
    Public Overrides Function InvokeClearData() As Boolean

        MyBase.InvokeClearData()

        'サービス種類表示領域の内容を消す
        Me.mサービス種類コントロール.ClearLines()
        Me.mサービス種類コントロール.ListIndex = -1

        Dim i As Integer
        For i = 0 To 99
            mData(i) = False
            mData.サービス種類nn_名称(i) = ""
            mData.サービス種類nn_ランク(i) = ""
        Next

        Dim crl As Control
        With Me.クライアントForm
            .アイコン自社.Visible = False
            show非表示_サービス種類()

            .txt事業所番号.Focus()
            ' Only the form's top-level controls are walked. An icon nested inside a panel whose
            ' name contains "Iconサービス種類" is not hidden by this loop.
            For Each crl In .Controls
                If InStr(crl.Name, "Iconサービス種類") > 0 Then crl.Visible = False
            Next

            ' Setting these controls raises their changed handlers, which set IsUpdate to True.
            ' That is why IsUpdate is reset to False after them, not before.
            .chkサービス99.Checked = False
            .txtサービス種類別事業所名99.Text = ""
            Me.IsUpdate = False
        End With

        Call Notifyカテゴリ別共通リスト_非選択状態()
    End Function

    '	---------	20040123	作成	---------
    Public Overloads Sub InvokeLoadData(Optional ByVal findStr As String = "", Optional ByVal key1 As String = "", Optional ByVal key2 As String = "", Optional ByVal key3 As String = "", Optional ByVal key4 As String = "", Optional ByVal orderStr As String = "")

        ''//ADD xxx 2010/01/21
        ''// 戻る機能改変用ワーク

        If findStr <> "" Then mFindStr = findStr
        ' mFindStr is used as a format string whose {0} to {3} are filled from the stored keys,
        ' e.g. "K={0}" with key1 "5" gives "K=5".
        If key1 <> "" Then mKey1 = key1
        If key2 <> "" Then mKey2 = key2
        If key3 <> "" Then mKey3 = key3
        If key4 <> "" Then mKey4 = key4
        If orderStr <> "" Then mOrderStr = orderStr
        ''//ADD xxx 2010/01/21

        Me.mData.LoadData("", String.Format(mFindStr, mKey1, mKey2, mKey3, mKey4), "")

    End Sub

    '---------	2010/02/18	作成	---------
    Private Sub make保険外サービス一覧リスト(ByVal iFK_事業所番号 As String) ''対象事業所が一致するデータ集計
        ReDim mViewList(-1)
        Dim view_Counter As Integer = 0
        Dim i As Integer
        For i = 0 To mCashManager.mHokengaiService.Length - 1
            Dim target保険外サービス As cデータ_登録_保険外サービス = mCashManager.mHokengaiService(i)
            If target保険外サービス Is Nothing Then Continue For
            If "" <> iFK_事業所番号 AndAlso target保険外サービス.FK_サービス事業者 = iFK_事業所番号 Then
                ReDim Preserve mViewList(view_Counter)
                mViewList(view_Counter) = target保険外サービス
                view_Counter += 1
            End If
        Next
    End Sub
    ''' <summary>
    ''' Renders mViewList as one row per service. Each row shows the charge code with a leading
    ''' space, the name, the formatted amount, the category, a service-type summary and the fee unit
    ''' text. The fixed integers are passed to cComboData next to each text column. The last
    ''' argument is the charge code, used as the row key.
    ''' </summary>
    Private Sub List2MySelectList()
        Dim 計画詳細Key As String = ""

        Dim s種類_comment As String

        Dim i計画cnt As Integer
        Dim s将来Timeタグ() As String
        Dim i將Cnt As Integer
        Dim b鑑TimeFlag() As Boolean

        With Me.クライアントForm.MyGradSelectList1
            .ListClear()
            For i計画cnt = 0 To mViewList.Length - 1
                Dim l左 As Integer = 108
                Dim l中 As Integer = 253
                Dim l右 As Integer = 383
                Dim l単位数 As Integer = 493
                Dim l計画中単位合計 As Integer = 775

                Dim s課金コード As String = ""
                Dim s課金項目 As String = ""
                Dim s金額 As String = ""
                Dim s分類 As String = ""
                Dim s料金計算単位 As String = ""
                Dim s計画中単位合計 As String = ""
                Dim list As cComboData

                With mViewList(i計画cnt)

                    s課金コード = " " & .課金コード

                    s課金項目 = .課金名称
                    ' Right-aligns the amount in 11 characters with thousands separators, e.g.
                    ' 1500 becomes six spaces then "1,500円". Zero prints "0" because the last
                    ' placeholder is a 0.
                    s金額 = String.Format("{0,11:###,###,##0}円", .金額)
                    s分類 = .分類

                    s種類_comment = ""

                    ' The flag array and the label array are parallel: index i of one names index
                    ' i of the other, so adding a service type means adding to both at the same
                    ' position.
                    b鑑TimeFlag = New Boolean() {.種類11_訪問介護, .種類12_訪問入浴, .種類13_訪問看護, _
                                          .種類14_訪問リハ, .種類15_通所介護, .種類16_通所リハ, _
                                          .種類17_用具貸与, .種類31_療養指導, _
                                          .種類71_夜間対応型訪問介護, .種類72_地域密着通所介護}

                    s将来Timeタグ = New String() {"訪問介護", "訪問入浴", "訪問看護", _
                                                   "訪問リハビリ", "通所介護", "通所リハビリ", _
                                                   "福祉用具貸与", "居宅療養管理指導", _
                                                   "夜間対応型訪問介護", "認知症対応型通所介護"}

                    ' Shows the label of the first flagged type. A second flagged type appends "
                    ' 他..." and stops the scan. For example, 訪問介護 and 通所介護 both set gives "訪問介護
                    ' 他...". With no flags the result is "".
                    For i將Cnt = 0 To b鑑TimeFlag.Length - 1
                        If b鑑TimeFlag(i將Cnt) Then
                            If "" <> s種類_comment Then
                                s種類_comment = s種類_comment & " 他..."
                                Exit For
                            End If
                            s種類_comment = s将来Timeタグ(i將Cnt)
                        End If
                    Next

                    ' The column variable named for the fee unit actually receives the
                    ' service-type summary, while the fee unit text goes into the next column.
                    s料金計算単位 = s種類_comment

                    ' Drops the first two characters of the fee unit text, e.g. "01xyz" gives
                    ' "xyz". Text of two characters or fewer gives "".
                    s計画中単位合計 = Mid(.料金計算単位, 3)

                    計画詳細Key = .課金コード


                End With
                list = New cComboData(s課金コード, s課金項目, l左, s金額, l中, s分類, l右, s料金計算単位, l単位数, s計画中単位合計, l計画中単位合計, 計画詳細Key)
                .ListAdd(list)
            Next

            .Refresh()
            ' The count is read from the list after all rows are added, so it equals the number of
            ' matched services.
            Me.クライアントForm.lbl保険外_表示件数.Text = "表示件数：" & CStr(.List.Count) & "件"
        End With
    End Sub

    ''' <summary>
    ''' The base display runs first. Each show routine is then called with the stored code values,
    ''' so the enabled and disabled state matches what the click handlers would set for the same
    ''' selections.
    ''' </summary>
    Public Overrides Sub InvokeData2Screen()
        MyBase.InvokeData2Screen()
        initサービス種類コントロール()
        With Me.クライアントForm

            '・・・・・画面への表示・・・・・'

            Me.show通所介護_施設区分()

            Me.show短期生活21_ユニットケア体制(mData.詳細_短期生活_施設区分)
            Me.show短期生活24_ユニットケア体制(mData.詳細_介護予防短期生活_施設区分)
            '短期老健
            Me.show短期老健22_ユニットケア体制(mData.詳細_短期老健_施設区分)
            Me.show短期老健22_認知症ケア加算(mData.詳細_短期老健_施設区分)
            Me.show短期老健25_ユニットケア体制(mData.詳細_介護予防短期老健_施設区分)
            Me.show短期医療23_人員区分(mData.詳細_短期医療_施設区分, mData.詳細_短期医療_人員区分)
            Me.show短期医療26_人員区分(mData.詳細_介護予防短期医療_施設区分, mData.詳細_介護予防短期医療_人員区分)
            Me.show短期医療23_職員欠員(mData.詳細_短期医療_施設区分, mData.詳細_短期医療_人員区分)
            Me.show短期医療26_職員欠員(mData.詳細_介護予防短期医療_施設区分, mData.詳細_介護予防短期医療_人員区分)
            Me.show短期医療23_療養環境基準(mData.詳細_短期医療_施設区分)
            Me.show短期医療23_ユニットケア体制(mData.詳細_短期医療_施設区分)
            Me.show短期医療26_療養環境基準(mData.詳細_介護予防短期医療_施設区分)
            Me.show短期医療26_ユニットケア体制(mData.詳細_介護予防短期医療_施設区分)

            ' The list must be built before it is rendered, because List2MySelectList reads only
            ' mViewList. The key comes from the currently selected office.
            make保険外サービス一覧リスト(mFirstCare_共通情報.Selected事業所Key)
            Me.List2MySelectList()



            ' Index 99 of mData is the service-99 flag, and the matching name is shown beside it.
            .chkサービス99.Checked = Me.mData(99)
            .txtサービス種類別事業所名99.Text = Me.mData.サービス種類nn_名称(99)
            .アイコン自社.Visible = Me.mData.Is自社

            show訪問看護_医療保険_Welnolio()

            '１データ終了
            Me.IsUpdate = False

            ' When the stored region code matched no item, the prompt entry is selected. For a
            ' record with no office number, IsUpdate is cleared again after that selection.
            If .cmb地域区分.SelectedItem Is Nothing Then
                .cmb地域区分.SelectedIndex = 0
                If "" = .txt事業所番号.Text Then Me.IsUpdate = False
            End If
        End With
    End Sub
End Class
