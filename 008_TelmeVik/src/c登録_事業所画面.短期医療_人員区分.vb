' Configures the staffing-class, staff-vacancy deduction, night-duty and care-environment radio
' buttons on the client form from a facility code and a staffing code, using only the first
' character of each. Two parallel sets of routines exist: the 23 set drives the 短期医療 controls and
' the 26 set drives the matching 介護予防短期医療 controls with the same code tables. The staffing-class
' routines hide and clear all five radios, then show, label and check only those the facility code
' allows. The vacancy routines enable all deduction options, then disable a subset and move the
' selection to 1なし when a now-disabled option was selected. The night-duty and care-environment
' routines enable or lock whole groups by facility code.
Imports System.Data.SqlClient

Partial Public Class c登録_事業所画面
    Inherits c画面_基本

#Region " 短期医療 "
    ''' <summary>
    ''' 人数区分Ⅰ～Ⅴ
    ''' </summary>
    Private Sub show短期医療23_人員区分(ByVal i施設区分23 As String _
                                      , ByVal i人員区分 As String)

        ' Mid takes only the leading character, so a code such as "3 something" is reduced to "3"
        ' before the branches compare it; an empty argument yields "", which the first branch
        ' treats the same as facility "1".
        Dim 施設区分 As String = Mid(i施設区分23, 1, 1)
        Dim 人員区分 As String = Mid(i人員区分, 1, 1)

        ' Every radio is reset to hidden, enabled, unchecked and unlabelled first, so the branches
        ' below only switch on what they use and no option or selection from an earlier facility
        ' code survives.
        With Me.クライアントForm
            '一旦全て不可視
            'あらかじめEnable=True　Visible=false にしてある。
            .radio短期医療_人員区分_1.Visible = False
            .radio短期医療_人員区分_1.Enabled = True
            .radio短期医療_人員区分_1.Checked = False
            .radio短期医療_人員区分_1.Text = ""
            .radio短期医療_人員区分_2.Visible = False
            .radio短期医療_人員区分_2.Enabled = True
            .radio短期医療_人員区分_2.Checked = False
            .radio短期医療_人員区分_2.Text = ""
            .radio短期医療_人員区分_3.Visible = False
            .radio短期医療_人員区分_3.Enabled = True
            .radio短期医療_人員区分_3.Checked = False
            .radio短期医療_人員区分_3.Text = ""
            .radio短期医療_人員区分_4.Visible = False
            .radio短期医療_人員区分_4.Enabled = True
            .radio短期医療_人員区分_4.Checked = False
            .radio短期医療_人員区分_4.Text = ""
            .radio短期医療_人員区分_5.Visible = False
            .radio短期医療_人員区分_5.Enabled = True
            .radio短期医療_人員区分_5.Checked = False
            .radio短期医療_人員区分_5.Text = ""

            ' Facility "" or "1" offers three options coded 2 to 4; each radio is checked only
            ' when its code equals the staffing code, e.g. staffing "3" checks radio 2 labelled
            ' "3.Ⅱ型", while a staffing code outside 2 to 4 leaves none checked.
            If "" = 施設区分 OrElse "1" = 施設区分 Then
                .radio短期医療_人員区分_1.Visible = True
                .radio短期医療_人員区分_1.Checked = ("2" = 人員区分)
                .radio短期医療_人員区分_1.Text = "2.Ⅰ型"
                .radio短期医療_人員区分_2.Visible = True
                .radio短期医療_人員区分_2.Checked = ("3" = 人員区分)
                .radio短期医療_人員区分_2.Text = "3.Ⅱ型"
                .radio短期医療_人員区分_3.Visible = True
                .radio短期医療_人員区分_3.Checked = ("4" = 人員区分)
                .radio短期医療_人員区分_3.Text = "4.Ⅲ型"
                ' Radios 4 and 5 stay hidden in this branch, so they are cleared to keep a hidden
                ' option from carrying a selection.
                If .radio短期医療_人員区分_4.Checked OrElse _
                    .radio短期医療_人員区分_5.Checked Then
                    .radio短期医療_人員区分_4.Checked = False
                    .radio短期医療_人員区分_5.Checked = False
                End If

            ElseIf "2" = 施設区分 Then
                ' For facility "2" (and "8" below, which is identical) the codes are 1 and 2, so
                ' radio 1 stands for code "1" here but code "2" under facility "1"; a radio's
                ' position is not a fixed code, only its label is.
                .radio短期医療_人員区分_1.Visible = True
                .radio短期医療_人員区分_1.Checked = ("1" = 人員区分)
                .radio短期医療_人員区分_1.Text = "1.Ⅰ型"
                .radio短期医療_人員区分_2.Visible = True
                .radio短期医療_人員区分_2.Checked = ("2" = 人員区分)
                .radio短期医療_人員区分_2.Text = "2.Ⅱ型"
            ElseIf "8" = 施設区分 Then
                .radio短期医療_人員区分_1.Visible = True
                .radio短期医療_人員区分_1.Checked = ("1" = 人員区分)
                .radio短期医療_人員区分_1.Text = "1.Ⅰ型"
                .radio短期医療_人員区分_2.Visible = True
                .radio短期医療_人員区分_2.Checked = ("2" = 人員区分)
                .radio短期医療_人員区分_2.Text = "2.Ⅱ型"

            ElseIf "3" = 施設区分 Then
                ' Facility "3" uses all five radios with codes 5 to 9, radio n matching code n+4;
                ' e.g. staffing "7" checks radio 3 labelled "7.Ⅲ型". The Enabled assignments repeat
                ' the state set by the reset.
                .radio短期医療_人員区分_1.Visible = True
                .radio短期医療_人員区分_1.Checked = ("5" = 人員区分)
                .radio短期医療_人員区分_1.Text = "5.Ⅰ型"
                .radio短期医療_人員区分_1.Enabled = True
                .radio短期医療_人員区分_2.Visible = True
                .radio短期医療_人員区分_2.Checked = ("6" = 人員区分)
                .radio短期医療_人員区分_2.Text = "6.Ⅱ型"
                .radio短期医療_人員区分_2.Enabled = True
                .radio短期医療_人員区分_3.Visible = True
                .radio短期医療_人員区分_3.Checked = ("7" = 人員区分)
                .radio短期医療_人員区分_3.Text = "7.Ⅲ型"
                .radio短期医療_人員区分_3.Enabled = True
                .radio短期医療_人員区分_4.Visible = True
                .radio短期医療_人員区分_4.Checked = ("8" = 人員区分)
                .radio短期医療_人員区分_4.Text = "8.Ⅳ型"
                .radio短期医療_人員区分_4.Enabled = True
                .radio短期医療_人員区分_5.Visible = True
                .radio短期医療_人員区分_5.Checked = ("9" = 人員区分)
                .radio短期医療_人員区分_5.Text = "9.Ⅴ型"
                .radio短期医療_人員区分_5.Enabled = True
            ElseIf "A" = 施設区分 Then
                ' Facility "A" matches facility "1" but offers only codes 2 and 3, so a staffing
                ' code of "4" leaves nothing checked; radios 3 to 5 are cleared because they stay
                ' hidden.
                .radio短期医療_人員区分_1.Visible = True
                .radio短期医療_人員区分_1.Checked = ("2" = 人員区分)
                .radio短期医療_人員区分_1.Text = "2.Ⅰ型"
                .radio短期医療_人員区分_2.Visible = True
                .radio短期医療_人員区分_2.Checked = ("3" = 人員区分)
                .radio短期医療_人員区分_2.Text = "3.Ⅱ型"
                If .radio短期医療_人員区分_3.Checked OrElse _
                   .radio短期医療_人員区分_4.Checked OrElse _
                   .radio短期医療_人員区分_5.Checked Then
                    .radio短期医療_人員区分_3.Checked = False
                    .radio短期医療_人員区分_4.Checked = False
                    .radio短期医療_人員区分_5.Checked = False
                End If
            ElseIf "4" = 施設区分 OrElse "6" = 施設区分 OrElse "7" = 施設区分 _
                OrElse "B" = 施設区分 OrElse "C" = 施設区分 Then

                ' For facilities 4, 6, 7, B and C no staffing option is shown at all; any facility
                ' code not listed also ends with every radio hidden and unchecked because of the
                ' reset above.
                .radio短期医療_人員区分_1.Checked = False
                .radio短期医療_人員区分_2.Checked = False
                .radio短期医療_人員区分_3.Checked = False
                .radio短期医療_人員区分_4.Checked = False
                .radio短期医療_人員区分_5.Checked = False

            End If
        End With
    End Sub
    ''' <summary>
    ''' 人数区分Ⅰ～Ⅴ
    ''' </summary>
    Private Sub show短期医療26_人員区分(ByVal i施設区分26 As String _
                                      , ByVal i人員区分 As String)

        ' Same facility-to-code table as the 23 routine, applied to the 介護予防 radios, so a change
        ' to one table needs the same change in the other.
        Dim 施設区分 As String = Mid(i施設区分26, 1, 1)
        Dim 人員区分 As String = Mid(i人員区分, 1, 1)

        With Me.クライアントForm
            '一旦全て不可視
            'あらかじめEnable=True　Visible=false にしてある。
            .radio介護予防短期医療_人員区分_1.Visible = False
            .radio介護予防短期医療_人員区分_1.Enabled = True
            .radio介護予防短期医療_人員区分_1.Checked = False
            .radio介護予防短期医療_人員区分_1.Text = ""
            .radio介護予防短期医療_人員区分_2.Visible = False
            .radio介護予防短期医療_人員区分_2.Enabled = True
            .radio介護予防短期医療_人員区分_2.Checked = False
            .radio介護予防短期医療_人員区分_2.Text = ""
            .radio介護予防短期医療_人員区分_3.Visible = False
            .radio介護予防短期医療_人員区分_3.Enabled = True
            .radio介護予防短期医療_人員区分_3.Checked = False
            .radio介護予防短期医療_人員区分_3.Text = ""
            .radio介護予防短期医療_人員区分_4.Visible = False
            .radio介護予防短期医療_人員区分_4.Enabled = True
            .radio介護予防短期医療_人員区分_4.Checked = False
            .radio介護予防短期医療_人員区分_4.Text = ""
            .radio介護予防短期医療_人員区分_5.Visible = False
            .radio介護予防短期医療_人員区分_5.Enabled = True
            .radio介護予防短期医療_人員区分_5.Checked = False
            .radio介護予防短期医療_人員区分_5.Text = ""

            If "" = 施設区分 OrElse "1" = 施設区分 Then
                .radio介護予防短期医療_人員区分_1.Visible = True
                .radio介護予防短期医療_人員区分_1.Checked = ("2" = 人員区分)
                .radio介護予防短期医療_人員区分_1.Text = "2.Ⅰ型"
                .radio介護予防短期医療_人員区分_2.Visible = True
                .radio介護予防短期医療_人員区分_2.Checked = ("3" = 人員区分)
                .radio介護予防短期医療_人員区分_2.Text = "3.Ⅱ型"
                .radio介護予防短期医療_人員区分_3.Visible = True
                .radio介護予防短期医療_人員区分_3.Checked = ("4" = 人員区分)
                .radio介護予防短期医療_人員区分_3.Text = "4.Ⅲ型"
                If .radio介護予防短期医療_人員区分_4.Checked OrElse _
                    .radio介護予防短期医療_人員区分_5.Checked Then
                    .radio介護予防短期医療_人員区分_4.Checked = False
                    .radio介護予防短期医療_人員区分_5.Checked = False
                End If

            ElseIf "2" = 施設区分 Then
                .radio介護予防短期医療_人員区分_1.Visible = True
                .radio介護予防短期医療_人員区分_1.Checked = ("1" = 人員区分)
                .radio介護予防短期医療_人員区分_1.Text = "1.Ⅰ型"
                .radio介護予防短期医療_人員区分_2.Visible = True
                .radio介護予防短期医療_人員区分_2.Checked = ("2" = 人員区分)
                .radio介護予防短期医療_人員区分_2.Text = "2.Ⅱ型"
            ElseIf "8" = 施設区分 Then
                .radio介護予防短期医療_人員区分_1.Visible = True
                .radio介護予防短期医療_人員区分_1.Checked = ("1" = 人員区分)
                .radio介護予防短期医療_人員区分_1.Text = "1.Ⅰ型"
                .radio介護予防短期医療_人員区分_2.Visible = True
                .radio介護予防短期医療_人員区分_2.Checked = ("2" = 人員区分)
                .radio介護予防短期医療_人員区分_2.Text = "2.Ⅱ型"

            ElseIf "3" = 施設区分 Then
                .radio介護予防短期医療_人員区分_1.Visible = True
                .radio介護予防短期医療_人員区分_1.Checked = ("5" = 人員区分)
                .radio介護予防短期医療_人員区分_1.Text = "5.Ⅰ型"
                .radio介護予防短期医療_人員区分_1.Enabled = True
                .radio介護予防短期医療_人員区分_2.Visible = True
                .radio介護予防短期医療_人員区分_2.Checked = ("6" = 人員区分)
                .radio介護予防短期医療_人員区分_2.Text = "6.Ⅱ型"
                .radio介護予防短期医療_人員区分_2.Enabled = True
                .radio介護予防短期医療_人員区分_3.Visible = True
                .radio介護予防短期医療_人員区分_3.Checked = ("7" = 人員区分)
                .radio介護予防短期医療_人員区分_3.Text = "7.Ⅲ型"
                .radio介護予防短期医療_人員区分_3.Enabled = True
                .radio介護予防短期医療_人員区分_4.Visible = True
                .radio介護予防短期医療_人員区分_4.Checked = ("8" = 人員区分)
                .radio介護予防短期医療_人員区分_4.Text = "8.Ⅳ型"
                .radio介護予防短期医療_人員区分_4.Enabled = True
                .radio介護予防短期医療_人員区分_5.Visible = True
                .radio介護予防短期医療_人員区分_5.Checked = ("9" = 人員区分)
                .radio介護予防短期医療_人員区分_5.Text = "9.Ⅴ型"
                .radio介護予防短期医療_人員区分_5.Enabled = True
            ElseIf "A" = 施設区分 Then
                .radio介護予防短期医療_人員区分_1.Visible = True
                .radio介護予防短期医療_人員区分_1.Checked = ("2" = 人員区分)
                .radio介護予防短期医療_人員区分_1.Text = "2.Ⅰ型"
                .radio介護予防短期医療_人員区分_2.Visible = True
                .radio介護予防短期医療_人員区分_2.Checked = ("3" = 人員区分)
                .radio介護予防短期医療_人員区分_2.Text = "3.Ⅱ型"
                If .radio介護予防短期医療_人員区分_3.Checked OrElse _
                   .radio介護予防短期医療_人員区分_4.Checked OrElse _
                   .radio介護予防短期医療_人員区分_5.Checked Then
                    .radio介護予防短期医療_人員区分_3.Checked = False
                    .radio介護予防短期医療_人員区分_4.Checked = False
                    .radio介護予防短期医療_人員区分_5.Checked = False
                End If
            ElseIf "4" = 施設区分 OrElse "6" = 施設区分 OrElse "7" = 施設区分 _
                OrElse "B" = 施設区分 OrElse "C" = 施設区分 Then

                .radio介護予防短期医療_人員区分_1.Checked = False
                .radio介護予防短期医療_人員区分_2.Checked = False
                .radio介護予防短期医療_人員区分_3.Checked = False
                .radio介護予防短期医療_人員区分_4.Checked = False
                .radio介護予防短期医療_人員区分_5.Checked = False

            End If
        End With
    End Sub
    ''' <summary>
    ''' 職員欠員減算
    ''' </summary>
    Private Sub show短期医療23_職員欠員(ByVal i施設区分 As String _
                               , ByVal i人員区分 As String)

        ' Only the first character of each code is compared, as in the staffing-class routines.
        Dim 施設区分 As String = Mid(i施設区分, 1, 1)
        Dim 人員区分 As String = Mid(i人員区分, 1, 1)

        ' Facilities "2" and "7" go on even with an empty staffing code, because their branch
        ' ignores it; any other facility returns early when either code is empty, leaving the
        ' deduction radios' Enabled state exactly as the previous call left it.
        If "2" = 施設区分 OrElse "7" = 施設区分 Then
        Else
            If "" = 施設区分 OrElse "" = 人員区分 Then Exit Sub
        End If
        '全表示
        With Me.クライアントForm
            ' Every deduction option except 1なし is enabled first, so each call starts from the
            ' full set and the branches below only take options away.
            .radio短期医療_減算_2医師.Enabled = True
            .radio短期医療_減算_3看護.Enabled = True
            .radio短期医療_減算_4介護.Enabled = True
            .radio短期医療_減算_a正看.Enabled = True
            .radio短期医療_減算_b届有.Enabled = True
            .radio短期医療_減算_c届無.Enabled = True

            If "1" = 施設区分 OrElse "A" = 施設区分 Then
                ' Under facility "1", staffing "2" or "3" restricts the choices; under "A" only
                ' staffing "2" does, so facility "A" with staffing "3" keeps all options enabled.
                ' When restricted, only 1なし and b届有 remain selectable.
                If "2" = 人員区分 OrElse ("1" = 施設区分 AndAlso "3" = 人員区分) Then
                    .radio短期医療_減算_2医師.Enabled = False
                    .radio短期医療_減算_3看護.Enabled = False
                    .radio短期医療_減算_4介護.Enabled = False
                    .radio短期医療_減算_a正看.Enabled = False
                    .radio短期医療_減算_c届無.Enabled = False
                    ' If the current selection is one of the options just disabled, it is moved to
                    ' 1なし so the group never shows a disabled choice as selected; a selected b届有
                    ' is left as it is.
                    If .radio短期医療_減算_2医師.Checked _
                        OrElse .radio短期医療_減算_3看護.Checked _
                        OrElse .radio短期医療_減算_4介護.Checked _
                        OrElse .radio短期医療_減算_a正看.Checked _
                        OrElse .radio短期医療_減算_c届無.Checked _
                      Then
                        ' The outer condition already limits the staffing code to "2" or "3", so
                        ' this test holds whenever it is reached.
                        If "2" = 人員区分 OrElse "3" = 人員区分 Then
                            .radio短期医療_減算_1なし.Checked = True
                        End If
                    End If
                End If

            ElseIf "3" = 施設区分 Then
                ' Facility "3" restricts the same options only for staffing "6" or "7"; codes 5, 8
                ' and 9 leave every deduction option enabled.
                If "6" = 人員区分 OrElse "7" = 人員区分 Then
                    .radio短期医療_減算_2医師.Enabled = False
                    .radio短期医療_減算_3看護.Enabled = False
                    .radio短期医療_減算_4介護.Enabled = False
                    .radio短期医療_減算_a正看.Enabled = False
                    .radio短期医療_減算_c届無.Enabled = False
                    If .radio短期医療_減算_2医師.Checked _
                        OrElse .radio短期医療_減算_3看護.Checked _
                        OrElse .radio短期医療_減算_4介護.Checked _
                        OrElse .radio短期医療_減算_a正看.Checked _
                        OrElse .radio短期医療_減算_c届無.Checked _
                       Then
                        .radio短期医療_減算_1なし.Checked = True
                    End If
                End If
            ElseIf "2" = 施設区分 OrElse "7" = 施設区分 Then
                ' Facilities "2" and "7" lock the whole group, including b届有, and force 1なし
                ' regardless of the staffing code.
                .radio短期医療_減算_1なし.Checked = True
                .radio短期医療_減算_2医師.Enabled = False
                .radio短期医療_減算_3看護.Enabled = False
                .radio短期医療_減算_4介護.Enabled = False
                .radio短期医療_減算_a正看.Enabled = False
                .radio短期医療_減算_b届有.Enabled = False
                .radio短期医療_減算_c届無.Enabled = False
            End If
            ' The forced 1なし is applied again after the branches, so facilities "2" and "7" always
            ' end with 1なし checked.
            If "2" = 施設区分 OrElse "7" = 施設区分 Then
                .radio短期医療_減算_1なし.Checked = True
            End If
        End With
    End Sub
    ''' <summary>
    ''' 職員欠員減算
    ''' </summary>
    Private Sub show短期医療26_職員欠員(ByVal i施設区分 As String _
                             , ByVal i人員区分 As String)

        ' Unlike the 23 routine, an empty code returns early for every facility, including "2" and
        ' "7", so those facilities get no reset or forced 1なし when the staffing code is empty.
        Dim 施設区分 As String = Mid(i施設区分, 1, 1)
        Dim 人員区分 As String = Mid(i人員区分, 1, 1)

        If "" = 施設区分 OrElse "" = 人員区分 Then Exit Sub

        '全表示
        With Me.クライアントForm
            .radio介護予防短期医療_減算_2医師.Enabled = True
            .radio介護予防短期医療_減算_3看護.Enabled = True
            .radio介護予防短期医療_減算_4介護.Enabled = True
            .radio介護予防短期医療_減算_a正看.Enabled = True
            .radio介護予防短期医療_減算_b届有.Enabled = True
            .radio介護予防短期医療_減算_c届無.Enabled = True

            ' Same rules as the 23 routine: facility "1" restricts on staffing "2" or "3",
            ' facility "A" only on "2".
            If "1" = 施設区分 OrElse "A" = 施設区分 Then
                If "2" = 人員区分 OrElse ("1" = 施設区分 AndAlso "3" = 人員区分) Then
                    .radio介護予防短期医療_減算_2医師.Enabled = False
                    .radio介護予防短期医療_減算_3看護.Enabled = False
                    .radio介護予防短期医療_減算_4介護.Enabled = False
                    .radio介護予防短期医療_減算_a正看.Enabled = False
                    .radio介護予防短期医療_減算_c届無.Enabled = False
                    If .radio介護予防短期医療_減算_2医師.Checked _
                        OrElse .radio介護予防短期医療_減算_3看護.Checked _
                        OrElse .radio介護予防短期医療_減算_4介護.Checked _
                        OrElse .radio介護予防短期医療_減算_a正看.Checked _
                        OrElse .radio介護予防短期医療_減算_c届無.Checked _
                      Then
                        ' 1なし is set directly, without the extra staffing-code check of the 23
                        ' routine; the outer condition makes the two equivalent.
                        .radio介護予防短期医療_減算_1なし.Checked = True
                    End If
                End If

            ElseIf "3" = 施設区分 Then
                ' Staffing "6" or "7" under facility "3" restricts the options; 5, 8 and 9 keep
                ' all enabled.
                If "6" = 人員区分 OrElse "7" = 人員区分 Then
                    .radio介護予防短期医療_減算_2医師.Enabled = False
                    .radio介護予防短期医療_減算_3看護.Enabled = False
                    .radio介護予防短期医療_減算_4介護.Enabled = False
                    .radio介護予防短期医療_減算_a正看.Enabled = False
                    .radio介護予防短期医療_減算_c届無.Enabled = False
                    If .radio介護予防短期医療_減算_2医師.Checked _
                        OrElse .radio介護予防短期医療_減算_3看護.Checked _
                        OrElse .radio介護予防短期医療_減算_4介護.Checked _
                        OrElse .radio介護予防短期医療_減算_a正看.Checked _
                        OrElse .radio介護予防短期医療_減算_c届無.Checked _
                       Then
                        .radio介護予防短期医療_減算_1なし.Checked = True
                    End If
                End If
            ElseIf "2" = 施設区分 OrElse "7" = 施設区分 Then
                ' Facilities "2" and "7" disable every option but 1なし and select it.
                .radio介護予防短期医療_減算_1なし.Checked = True
                .radio介護予防短期医療_減算_2医師.Enabled = False
                .radio介護予防短期医療_減算_3看護.Enabled = False
                .radio介護予防短期医療_減算_4介護.Enabled = False
                .radio介護予防短期医療_減算_a正看.Enabled = False
                .radio介護予防短期医療_減算_b届有.Enabled = False
                .radio介護予防短期医療_減算_c届無.Enabled = False
            End If
            ' The forced 1なし is repeated after the branches, matching the 23 routine.
            If "2" = 施設区分 OrElse "7" = 施設区分 Then
                .radio介護予防短期医療_減算_1なし.Checked = True
            End If
        End With
    End Sub
    ''' <summary>
    ''' 夜間勤務条件基準外
    ''' </summary>
    ''' <remarks>老健のとき適用</remarks>
    Private Sub show短期医療23_夜間勤務条件基準外(ByVal i施設区分 As String)

        ' Only the facility code matters here; the staffing code plays no part in the night-duty
        ' group.
        Dim 施設区分 As String = Mid(i施設区分, 1, 1)


        With Me.クライアントForm
            ' The container holding the 基準型 radio is enabled or disabled as a whole, which
            ' switches every radio inside it at once. Facilities 1, 6, A and C unlock the group
            ' and keep the current choice; any other code locks it and checks 基準型, which unchecks
            ' its sibling radios in the same container, so a locked group always shows 基準型.
            If "1" = 施設区分 OrElse "6" = 施設区分 _
                OrElse "A" = 施設区分 OrElse "C" = 施設区分 Then
                .radio短期医療_夜間勤務条件_基準型.Parent.Enabled = True
            Else
                .radio短期医療_夜間勤務条件_基準型.Parent.Enabled = False
                .radio短期医療_夜間勤務条件_基準型.Checked = True
            End If
        End With
    End Sub
    ''' <summary>
    ''' 夜間勤務条件基準外
    ''' </summary>
    ''' <remarks>老健のとき適用</remarks>
    Private Sub show短期医療26_夜間勤務条件基準外(ByVal i施設区分 As String)

        Dim 施設区分 As String = Mid(i施設区分, 1, 1)


        ' Same rule as the 23 routine, applied to the 介護予防 night-duty container.
        With Me.クライアントForm
            If "1" = 施設区分 OrElse "6" = 施設区分 _
                OrElse "A" = 施設区分 OrElse "C" = 施設区分 Then
                .radio介護予防短期医療_夜間勤務条件_基準型.Parent.Enabled = True
            Else
                .radio介護予防短期医療_夜間勤務条件_基準型.Parent.Enabled = False
                ' Checking 基準型 here also clears any other radio in its container, so the locked
                ' group cannot keep a non-standard choice.
                .radio介護予防短期医療_夜間勤務条件_基準型.Checked = True
            End If
        End With
    End Sub
    ''' <summary>
    ''' 療養環境基準
    ''' </summary>
    Private Sub show短期医療23_療養環境基準(ByVal i施設区分 As String)

        ' Only the first character of the facility code is used.
        Dim 施設区分 As String = Mid(i施設区分, 1, 1)

        With Me.クライアントForm
            ' Facilities 1, 6, A, 2, 7 and C enable all three care-environment radios without
            ' touching their selection; any other code, including an empty one, takes the Else
            ' path.
            If "1" = 施設区分 OrElse "6" = 施設区分 _
                OrElse "A" = 施設区分 OrElse "2" = 施設区分 _
                OrElse "7" = 施設区分 OrElse "C" = 施設区分 Then

                .radio短期医療_療養環境_1.Enabled = True
                .radio短期医療_療養環境_2.Enabled = True
                .radio短期医療_療養環境_3.Enabled = True
            Else

                ' Unlike the night-duty group, no default is forced: each radio is disabled and
                ' any check is cleared, so the group ends with nothing selected.
                .radio短期医療_療養環境_1.Enabled = False
                If .radio短期医療_療養環境_1.Checked Then .radio短期医療_療養環境_1.Checked = False
                .radio短期医療_療養環境_2.Enabled = False
                If .radio短期医療_療養環境_2.Checked Then .radio短期医療_療養環境_2.Checked = False
                .radio短期医療_療養環境_3.Enabled = False
                If .radio短期医療_療養環境_3.Checked Then .radio短期医療_療養環境_3.Checked = False
            End If
        End With
    End Sub
#End Region
End Class
