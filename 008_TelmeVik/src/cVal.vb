''' <summary>
''' Maps coded string values of the form number, '.', label (such as "2.あり") to and from WinForms
''' RadioButtons, CheckBoxes and ComboBoxes, and tests them with small Is helpers. Most To… routines
''' read a stored string and set controls, and the matching From… routines read the controls back
''' into a string, so each pair is meant to round-trip. ToControls退院時共同指導加算 and
''' FromControls退院時共同指導加算 share two slots of monthly data on a c介護保険_00基本, each holding a service
''' type, a facility key and a guidance date; the first sets the controls from the slots, and the
''' second later writes the user's choices back. A slot belongs to the current service when its type
''' and facility match ._intサービス種類 and .dbFK_サービス事業所, and only such slots, or empty ones, are edited
''' or cleared. cフォーム表示テスト is a minimal c画面_基本 screen whose overrides return fixed values.
''' </summary>
Public Class cVal
    ''' <summary>
    ''' The constant functions below each return one fixed code string; the To, From and Is helpers
    ''' build or compare against them, e.g. To_1なし_or_2あり(True) returns "2.あり".
    ''' </summary>
    Public Shared Function _1なし() As String
        Return "1.なし"
    End Function
    Public Shared Function _2あり() As String
        Return "2.あり"
    End Function
    Public Shared Function To_1なし_or_2あり(ByVal value As Boolean) As String
        ' IIf evaluates both calls before choosing and returns Object, hence the CStr.
        Return CStr(IIf(value = True, _2あり(), _1なし()))
    End Function
    Public Shared Function To_1非該当_or_2該当(ByVal value As Boolean) As String
        Return CStr(IIf(value = True, _2該当(), _1非該当()))
    End Function
    ''' <summary>
    ''' 1 gives "01.准看護師" and 2 gives "02.理学療法士"; every other number, including 0 and negatives,
    ''' falls through to "00.正看護師".
    ''' </summary>
    Public Shared Function To_00正看護師_or_01准看護師_or_02理学療法士(ByVal value As Integer) As String
        If 1 = value Then
            Return "01.准看護師"
        ElseIf 2 = value Then
            Return "02.理学療法士"
        End If
        Return "00.正看護師"
    End Function
    Public Shared Function _1加算なし() As String
        Return "1.加算なし"
    End Function
    Public Shared Function _2加算あり() As String
        Return "2.加算あり"
    End Function

    Public Shared Function _1市町村独自加算なし() As String
        Return "1.市町村独自加算なし"
    End Function

    Public Shared Function _1非該当() As String
        Return "1.非該当"
    End Function
    Public Shared Function _2該当() As String
        Return "2.該当"
    End Function

    Public Shared Function _1対応不可() As String
        Return "1.対応不可"
    End Function
    Public Shared Function _2対応可() As String
        Return "2.対応可"
    End Function


    Public Shared Function _1減算なし() As String
        Return "1.減算なし"
    End Function
    Public Shared Function _2減算あり() As String
        Return "2.減算あり"
    End Function


    Public Shared Function _2Ⅰ() As String
        Return "2.Ⅰ"
    End Function
    Public Shared Function _3Ⅱ() As String
        Return "3.Ⅱ"
    End Function
    Public Shared Function _4Ⅲ() As String
        Return "4.Ⅲ"
    End Function
    Public Shared Function _2加算Ⅰ() As String
        Return "2.加算Ⅰ"
    End Function
    Public Shared Function _3加算Ⅱ() As String
        Return "3.加算Ⅱ"
    End Function
    Public Shared Function _4加算Ⅲ() As String
        Return "4.加算Ⅲ"
    End Function
    Public Shared Function Isなし(ByVal value As String) As Boolean
        ' Isなし is the exact negation of Isあり for the same input, and Is非該当 mirrors Is該当 in the
        ' same way; everything hinges on whether fc.ToInt returns 2 or more.
        If 2 <= fc.ToInt(value, False) Then Return False
        Return True
    End Function

    Public Shared Function Isあり(ByVal value As String) As Boolean
        If 2 <= fc.ToInt(value, False) Then Return True
        Return False
    End Function

    Public Shared Function Is非該当(ByVal value As String) As Boolean
        If 2 <= fc.ToInt(value, False) Then Return False
        Return True
    End Function

    Public Shared Function Is該当(ByVal value As String) As Boolean
        If 2 <= fc.ToInt(value, False) Then Return True
        Return False
    End Function

    Public Shared Function Isあり_減算区分(ByVal value As String) As Boolean
        ' Matches by text rather than by number, e.g. "定員超過" contains 超 and gives True, while ""
        ' gives False.
        If 0 < InStr(value, "超") OrElse 0 < InStr(value, "欠") Then
            Return True
        End If
        Return False
    End Function

    Public Shared Function Toなし_定超_人欠(ByVal value As String) As String
        ' A numbered code (contains '.' and starts with what Is全部数字 accepts) whose fc.ToInt result
        ' is 2 or more maps straight to "職員欠員"; anything else falls to the text search, e.g.
        ' "定員超過" has no '.', finds 超 and returns "定員超過", and "" returns "".
        If 0 < InStr(value, ".") AndAlso fc.s文字関係.Is全部数字(Mid(value, 1, 1)) Then
            If 2 <= fc.ToInt(value, False) Then
                Return "職員欠員"
            End If
        End If
        If 0 < InStr(value, "超") Then
            Return "定員超過"
        ElseIf 0 < InStr(value, "欠") Then
            Return "職員欠員"
        Else
            Return ""
        End If
    End Function

    Public Shared Function Is資格者区分_01准看護師(ByVal value As String) As Boolean
        ' Pairs with To_00正看護師_or_01准看護師_or_02理学療法士, where 1 is the number that yields "01.准看護師".
        Return (1 = fc.ToInt(value, False))
    End Function

    Public Shared Sub ToRadioButton_なし_定超_人欠(ByVal iRBなし As RadioButton, ByVal iRB定員超過 As RadioButton, ByVal iRB職員欠員 As RadioButton, ByVal value As String)
        iRB定員超過.Checked = (0 < InStr(value, "超"))
        iRB職員欠員.Checked = (0 < InStr(value, "欠"))
        ' The なし button is checked when value is empty or contains なし, so "" and
        ' FromRadioButton_なし_定超_人欠's "" for no selection both restore the なし choice.
        iRBなし.Checked = (("" <> value AndAlso 0 >= InStr(value, "なし")) = False)
    End Sub

    Public Shared Function FromRadioButton_なし_定超_人欠(ByVal iRBなし As RadioButton, ByVal iRB定員超過 As RadioButton, ByVal iRB職員欠員 As RadioButton) As String
        ' 職員欠員 is tested first, so it wins if both buttons were somehow checked; nothing checked
        ' returns "" rather than a なし code.
        If Not (iRB職員欠員 Is Nothing) Then
            If iRB職員欠員.Checked = True Then Return "職員欠員"
        End If
        If Not (iRB定員超過 Is Nothing) Then
            If iRB定員超過.Checked = True Then Return "定員超過"
        End If
        Return ""
    End Function

    Public Shared Sub ToRadioButton_なし_あり(ByVal iRBなし As RadioButton, ByVal iRBあり As RadioButton, ByVal value As String)
        If Not (iRBなし Is Nothing) Then iRBなし.Checked = Isなし(value)
        If Not (iRBあり Is Nothing) Then iRBあり.Checked = Isあり(value)
    End Sub

    Public Shared Sub ToRadioButton_なし_Ⅰ_Ⅱ(ByVal iRBなし As RadioButton, ByVal iRBⅠ As RadioButton, ByVal iRBⅡ As RadioButton, ByVal value As String)
        ' Ⅰ is checked for any value of 2 or more, including 3; setting Ⅱ afterwards lets a value
        ' of 3 end with Ⅱ selected, since checking a RadioButton with AutoCheck clears its
        ' siblings in the same container.
        ToRadioButton_なし_あり(iRBなし, iRBⅠ, value)
        If Not (iRBⅡ Is Nothing) Then iRBⅡ.Checked = (3 = fc.ToInt(value, False))

    End Sub

    Public Shared Sub ToRadioButton_なし_Ⅰ_Ⅱ_Ⅲ(ByVal iRBなし As RadioButton, ByVal iRBⅠ As RadioButton, ByVal iRBⅡ As RadioButton, ByVal iRBⅢ As RadioButton, ByVal value As String)
        If Not (iRBⅢ Is Nothing) Then
            ' For 4 only Ⅲ is set, relying on the radio group to clear the others; if iRBⅢ is
            ' Nothing, a 4 falls through and ends with Ⅰ checked.
            If 4 = fc.ToInt(value, False) Then
                iRBⅢ.Checked = True
                Exit Sub
            End If
        End If
        ToRadioButton_なし_Ⅰ_Ⅱ(iRBなし, iRBⅠ, iRBⅡ, value)

    End Sub
    Public Shared Sub ToRadioButton小規模Or複合型_サービス種別( _
        ByVal iRB訪問_介護 As RadioButton, ByVal iRB通い As RadioButton, ByVal iRB宿泊 As RadioButton, _
        ByVal iRB初期加算 As RadioButton, ByVal iRB医療減算 As RadioButton, ByVal iRB訪問_看護 As RadioButton, _
        ByVal value As String)

        ' Each non-null button is checked only when the converted value equals its own member, so
        ' unmatched text leaves all of them unchecked.
        If Not (iRB訪問_介護 Is Nothing) Then iRB訪問_介護.Checked = (en.小規模多機能サービス種別.訪問 = en.StringToenum(Of en.小規模多機能サービス種別)(value, True))
        If Not (iRB訪問_看護 Is Nothing) Then iRB訪問_看護.Checked = (en.小規模多機能サービス種別.複合型サービス_訪問看護 = en.StringToenum(Of en.小規模多機能サービス種別)(value, True))
        If Not (iRB通い Is Nothing) Then iRB通い.Checked = (en.小規模多機能サービス種別.通所 = en.StringToenum(Of en.小規模多機能サービス種別)(value, True))
        If Not (iRB宿泊 Is Nothing) Then iRB宿泊.Checked = (en.小規模多機能サービス種別.宿泊 = en.StringToenum(Of en.小規模多機能サービス種別)(value, True))
        If Not (iRB初期加算 Is Nothing) Then iRB初期加算.Checked = (en.小規模多機能サービス種別.初期加算 = en.StringToenum(Of en.小規模多機能サービス種別)(value, True))
        If Not (iRB医療減算 Is Nothing) Then iRB医療減算.Checked = (en.小規模多機能サービス種別.訪問看護特別指示減算 = en.StringToenum(Of en.小規模多機能サービス種別)(value, True))
    End Sub

    Public Shared Function FromRadioButton小規模Or複合型_サービス種別( _
        ByVal iRB訪問_介護 As RadioButton, ByVal iRB通い As RadioButton, ByVal iRB宿泊 As RadioButton, _
        ByVal iRB初期加算 As RadioButton, ByVal iRB医療減算 As RadioButton, ByVal iRB訪問_看護 As RadioButton) As String
        ' Checked in a fixed priority order that differs from the parameter order; with nothing
        ' checked the 未定義 member's string is returned.
        If Not (iRB訪問_介護 Is Nothing) Then
            If iRB訪問_介護.Checked = True Then Return en.enumToString(en.小規模多機能サービス種別.訪問, True)
        End If
        If Not (iRB訪問_看護 Is Nothing) Then
            If iRB訪問_看護.Checked = True Then Return en.enumToString(en.小規模多機能サービス種別.複合型サービス_訪問看護, True)
        End If
        If Not (iRB通い Is Nothing) Then
            If iRB通い.Checked = True Then Return en.enumToString(en.小規模多機能サービス種別.通所, True)
        End If
        If Not (iRB宿泊 Is Nothing) Then
            If iRB宿泊.Checked = True Then Return en.enumToString(en.小規模多機能サービス種別.宿泊, True)
        End If
        If Not (iRB初期加算 Is Nothing) Then
            If iRB初期加算.Checked = True Then Return en.enumToString(en.小規模多機能サービス種別.初期加算, True)
        End If
        If Not (iRB医療減算 Is Nothing) Then
            If iRB医療減算.Checked = True Then Return en.enumToString(en.小規模多機能サービス種別.訪問看護特別指示減算, True)
        End If
        Return en.enumToString(en.小規模多機能サービス種別.未定義, True)
    End Function

    Public Shared Function FromRadioButton_なし_Ⅰ_Ⅱ(ByVal iRBなし As RadioButton, ByVal iRBⅠ As RadioButton, ByVal iRBⅡ As RadioButton) As String
        If Not (iRBⅠ Is Nothing) Then
            ' The stored code is built from the button's Text, so changing a caption changes the
            ' saved value, e.g. a caption "Ⅰ" gives "2.Ⅰ", matching _2Ⅰ.
            If iRBⅠ.Checked = True Then Return "2." & iRBⅠ.Text
        End If
        If Not (iRBⅡ Is Nothing) Then
            If iRBⅡ.Checked = True Then Return "3." & iRBⅡ.Text
        End If
        Return _1なし()
    End Function

    Public Shared Function FromRadioButton_なし_Ⅰ_Ⅱ_Ⅲ(ByVal iRBなし As RadioButton, ByVal iRBⅠ As RadioButton, ByVal iRBⅡ As RadioButton, ByVal iRBⅢ As RadioButton) As String
        If Not (iRBⅢ Is Nothing) Then
            ' Ⅲ is tested first and then the Ⅰ/Ⅱ routine supplies "2.", "3." or the "1.なし"
            ' default.
            If iRBⅢ.Checked = True Then Return "4." & iRBⅢ.Text
        End If
        Return FromRadioButton_なし_Ⅰ_Ⅱ(iRBなし, iRBⅠ, iRBⅡ)
    End Function

    Public Shared Function FromRadioButton_なし_あり(ByVal iRBなし As RadioButton, ByVal iRBあり As RadioButton) As String
        If Not (iRBあり Is Nothing) Then
            If iRBあり.Checked = True Then Return "2." & iRBあり.Text
        End If
        Return _1なし()
    End Function

    Public Shared Sub ToCheckBox_あり(ByVal iCheckBox As CheckBox, ByVal value As String)
        ' Requires exactly 2, unlike Isあり, which accepts any number of 2 or more.
        If Not (iCheckBox Is Nothing) Then iCheckBox.Checked = (2 = fc.ToInt(value, False))

    End Sub
    Public Shared Sub ToCheckBox_あり(ByVal iCheckBox As CheckBox, ByVal value As Boolean)
        If Not (iCheckBox Is Nothing) Then iCheckBox.Checked = (value)

    End Sub

    Public Shared Function FromCheckBox_あり(ByVal iCheckBox As CheckBox) As String
        ' A missing CheckBox reads as "1.なし", just as FromCheckBox_該当 reads it as "1.非該当".
        If Not (iCheckBox Is Nothing) Then Return CStr(IIf(iCheckBox.Checked, _2あり(), _1なし()))
        Return _1なし()
    End Function

    Public Shared Function FromCheckBox_該当(ByVal iCheckBox As CheckBox) As String
        If Not (iCheckBox Is Nothing) Then Return CStr(IIf(iCheckBox.Checked, _2該当(), _1非該当()))
        Return _1非該当()
    End Function

    Public Shared Sub ToComboBox_選択値(ByVal iComboBox As ComboBox, ByVal value As String)
        If Not (iComboBox Is Nothing) Then
            ' The typed loop variable casts every item, so each item must be a cComboData; each
            ' item is tested for an exact key and then for the same text before '.', so an earlier
            ' item matching only on that prefix wins over a later exact match.
            For Each iComboData As cComboData In iComboBox.Items
                If iComboData.内部キー = value Then
                    iComboBox.SelectedItem = iComboData
                    Exit Sub
                End If
                If 0 < InStr(iComboData.内部キー, ".") AndAlso fc.s文字関係.Mid_指定文字直前まで(iComboData.内部キー, ".") = fc.s文字関係.Mid_指定文字直前まで(value, ".") Then
                    iComboBox.SelectedItem = iComboData
                    Exit Sub
                End If
            Next
            ' With no match the first item is selected, so a non-empty combo never stays without a
            ' selection.
            If 0 < iComboBox.Items.Count Then iComboBox.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' ComboBox.Items
    '''であり、ITEMは　cComboDataのものをセット。取り出し
    ''' </summary>
    ''' <returns>　内部key</returns>
    Public Shared Function FromComboBox_選択値(ByVal iComboBox As ComboBox) As String
        ' Returns "" when nothing is selected; a selected item that is not a cComboData makes the
        ' CType fail.
        If Not (iComboBox.SelectedItem Is Nothing) Then
            Return CType(iComboBox.SelectedItem, cComboData).内部キー
        Else
            Return ""
        End If
    End Function

    Public Shared Sub ToControls退院時共同指導加算(ByVal iChk退院時共同指導加算 As CheckBox, _
                                ByVal iChk1回目 As CheckBox, ByVal iDate1回目_指導日 As MyDate, _
                                ByVal iChk2回目 As CheckBox, ByVal iDate2回目_指導日 As MyDate, _
                                ByVal iChk初回加算 As CheckBox, _
                                ByVal i介護保険情報 As c介護保険_00基本)

        Dim wk_FK_事業所 As String
        Dim wk_サービス種類 As Integer
        Dim wk_指導日 As Date
        With i介護保険情報
            ' An already checked main box is left alone; an unchecked one becomes checked when
            ' either slot has a service type above 0, i.e. has been recorded by some service.
            If iChk退院時共同指導加算.Checked Then
            Else
                iChk退院時共同指導加算.Checked = 0 < ._p13看護系_退院時共同指導加算_月単位情報_サービス種類1 OrElse 0 < ._p13看護系_退院時共同指導加算_月単位情報_サービス種類2
            End If
            ' All four slot controls are enabled first, so each call starts fresh and the checks
            ' below only ever disable.
            iChk1回目.Enabled = True
            iDate1回目_指導日.Enabled = True
            iChk2回目.Enabled = True
            iDate2回目_指導日.Enabled = True

            wk_サービス種類 = ._p13看護系_退院時共同指導加算_月単位情報_サービス種類1
            wk_FK_事業所 = ._p13看護系_退院時共同指導加算_月単位情報_FK_事業所1
            wk_指導日 = ._p13看護系_退院時共同指導加算_月単位情報_指導日1
            If iChk退院時共同指導加算.Checked Then
                If 0 < wk_サービス種類 Then
                    ' The date is not copied while its text box has focus, so a date the user is
                    ' typing is not overwritten on refresh.
                    If iDate1回目_指導日.TextBox1.Focused Then

                    Else
                        iDate1回目_指導日._My日付 = wk_指導日
                    End If
                    ' A checked box stays checked; otherwise a stored date checks it, and a null
                    ' date leaves it unchecked with its date control disabled.
                    If iChk1回目.Checked Then

                    ElseIf Not isNullDate(wk_指導日) Then
                        iChk1回目.Checked = True
                    ElseIf isNullDate(wk_指導日) Then
                        iDate1回目_指導日.Enabled = False
                    End If
                    ' A slot recorded by another service type or facility becomes read-only, e.g.
                    ' slot type 7 while the current type is 5 disables both controls.
                    If ._intサービス種類 = wk_サービス種類 AndAlso .dbFK_サービス事業所 = wk_FK_事業所 Then

                    Else
                        iChk1回目.Enabled = False
                        iDate1回目_指導日.Enabled = False
                    End If
                End If

                wk_サービス種類 = ._p13看護系_退院時共同指導加算_月単位情報_サービス種類2
                wk_FK_事業所 = ._p13看護系_退院時共同指導加算_月単位情報_FK_事業所2
                wk_指導日 = ._p13看護系_退院時共同指導加算_月単位情報_指導日2
                If 0 < wk_サービス種類 Then
                    If iDate2回目_指導日.TextBox1.Focused Then

                    Else
                        iDate2回目_指導日._My日付 = wk_指導日
                    End If
                    If iChk2回目.Checked Then

                    ElseIf Not isNullDate(wk_指導日) Then
                        iChk2回目.Checked = True
                    ElseIf isNullDate(wk_指導日) Then
                        iDate2回目_指導日.Enabled = False
                    End If

                    If ._intサービス種類 = wk_サービス種類 AndAlso .dbFK_サービス事業所 = wk_FK_事業所 Then

                    Else
                        iChk2回目.Enabled = False
                        iDate2回目_指導日.Enabled = False
                    End If

                End If
            Else

                ' With the main box off every slot control is disabled, and a slot checkbox is
                ' unchecked only when its slot is empty or owned by the current service; slot 1
                ' still uses the wk_ values loaded above.
                iChk1回目.Enabled = False
                iDate1回目_指導日.Enabled = False
                iChk2回目.Enabled = False
                iDate2回目_指導日.Enabled = False
                If iChk1回目.Checked Then
                    ' AndAlso binds tighter than OrElse, so this reads 0 = type OrElse (same type
                    ' AndAlso same facility).
                    If 0 = wk_サービス種類 OrElse ._intサービス種類 = wk_サービス種類 AndAlso .dbFK_サービス事業所 = wk_FK_事業所 Then
                        iChk1回目.Checked = False
                    End If
                End If

                wk_サービス種類 = ._p13看護系_退院時共同指導加算_月単位情報_サービス種類2
                wk_FK_事業所 = ._p13看護系_退院時共同指導加算_月単位情報_FK_事業所2
                If iChk2回目.Checked Then
                    If 0 = wk_サービス種類 OrElse ._intサービス種類 = wk_サービス種類 AndAlso .dbFK_サービス事業所 = wk_FK_事業所 Then
                        iChk2回目.Checked = False
                    End If
                End If
            End If

            ' Runs last, so a checked initial-add box forces the main box off whatever was decided
            ' above, while the slot controls keep their state.
            If Not (iChk初回加算 Is Nothing) AndAlso iChk初回加算.Checked = True Then
                iChk退院時共同指導加算.Checked = False
            End If
        End With

    End Sub

    Public Shared Sub FromControls退院時共同指導加算(ByVal iChk退院時共同指導加算 As CheckBox, _
                                ByVal iChk1回目 As CheckBox, ByVal iDate1回目_指導日 As MyDate, _
                                ByVal iChk2回目 As CheckBox, ByVal iDate2回目_指導日 As MyDate, _
                                ByVal iChk初回加算 As CheckBox, _
                                ByVal i介護保険情報 As c介護保険_00基本)
        Dim wk_FK_事業所 As String
        Dim wk_サービス種類 As Integer
        With i介護保険情報
            wk_サービス種類 = ._p13看護系_退院時共同指導加算_月単位情報_サービス種類1
            wk_FK_事業所 = ._p13看護系_退院時共同指導加算_月単位情報_FK_事業所1
            ' Slots are written only when the main box is checked and no initial-add box is
            ' checked; otherwise the Else branch releases the current service's slots.
            If (iChk初回加算 Is Nothing OrElse iChk初回加算.Checked = False) AndAlso iChk退院時共同指導加算.Checked Then
                If iChk1回目.Checked Then
                    ' A checked slot is claimed only if empty or already owned here, storing type,
                    ' facility and date; a slot owned by another service is left untouched.
                    If 0 = wk_サービス種類 OrElse ._intサービス種類 = wk_サービス種類 AndAlso .dbFK_サービス事業所 = wk_FK_事業所 Then
                        ._p13看護系_退院時共同指導加算_月単位情報_サービス種類1 = ._intサービス種類
                        ._p13看護系_退院時共同指導加算_月単位情報_FK_事業所1 = .dbFK_サービス事業所
                        ._p13看護系_退院時共同指導加算_月単位情報_指導日1 = iDate1回目_指導日._My日付
                    End If
                Else
                    ' Unchecking releases a slot owned here by zeroing its type and blanking its
                    ' facility, while 指導日1 keeps its value.
                    If ._intサービス種類 = wk_サービス種類 AndAlso ._p13看護系_退院時共同指導加算_月単位情報_FK_事業所1 = .dbFK_サービス事業所 Then
                        ._p13看護系_退院時共同指導加算_月単位情報_サービス種類1 = 0
                        ._p13看護系_退院時共同指導加算_月単位情報_FK_事業所1 = ""
                    End If
                End If


                wk_サービス種類 = ._p13看護系_退院時共同指導加算_月単位情報_サービス種類2
                wk_FK_事業所 = ._p13看護系_退院時共同指導加算_月単位情報_FK_事業所2
                If iChk2回目.Checked Then
                    If 0 = wk_サービス種類 OrElse ._intサービス種類 = wk_サービス種類 AndAlso .dbFK_サービス事業所 = wk_FK_事業所 Then
                        ._p13看護系_退院時共同指導加算_月単位情報_サービス種類2 = ._intサービス種類
                        ._p13看護系_退院時共同指導加算_月単位情報_FK_事業所2 = .dbFK_サービス事業所
                        ._p13看護系_退院時共同指導加算_月単位情報_指導日2 = iDate2回目_指導日._My日付
                    End If
                Else
                    If ._intサービス種類 = wk_サービス種類 AndAlso ._p13看護系_退院時共同指導加算_月単位情報_FK_事業所2 = .dbFK_サービス事業所 Then
                        ._p13看護系_退院時共同指導加算_月単位情報_サービス種類2 = 0
                        ._p13看護系_退院時共同指導加算_月単位情報_FK_事業所2 = ""
                    End If
                End If

            Else
                ' Releases each slot owned by the current service, including resetting its date to
                ' DateTime.MinValue; slots of other services are kept.
                If ._intサービス種類 = wk_サービス種類 AndAlso .dbFK_サービス事業所 = wk_FK_事業所 Then
                    ._p13看護系_退院時共同指導加算_月単位情報_サービス種類1 = 0
                    ._p13看護系_退院時共同指導加算_月単位情報_FK_事業所1 = ""
                    ._p13看護系_退院時共同指導加算_月単位情報_指導日1 = System.DateTime.MinValue
                End If
                wk_サービス種類 = ._p13看護系_退院時共同指導加算_月単位情報_サービス種類2
                wk_FK_事業所 = ._p13看護系_退院時共同指導加算_月単位情報_FK_事業所2
                If ._intサービス種類 = wk_サービス種類 AndAlso .dbFK_サービス事業所 = wk_FK_事業所 Then
                    ._p13看護系_退院時共同指導加算_月単位情報_サービス種類2 = 0
                    ._p13看護系_退院時共同指導加算_月単位情報_FK_事業所2 = ""
                    ._p13看護系_退院時共同指導加算_月単位情報_指導日2 = System.DateTime.MinValue
                End If
            End If

        End With
    End Sub
End Class

''' <summary>
''' Screen type whose overrides return fixed values, supplying just what c画面_基本 asks for.
''' </summary>
Public Class cフォーム表示テスト
    Inherits c画面_基本
    ''' <summary>
    ''' Returned as is by Getデータ_基本; the constructor does not set it.
    ''' </summary>
    Private mData As cデータ_基本
    Public Sub New()

    End Sub
    ' 2013/08/20　エラーチェック用　データクラスを設定する場合【このプロパティーをオーバーライドする】
    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return mData
    End Function
    ' 2013/08/20　null参照（Excelが起動していないのにExcel処理が動いた場合Excelオブジェクトがnull参照エラーとなるエラーか発生した時の為に追加）
    '必要な場合Overrideする
    Public Overrides Function Getフォーム_クライアント() As Form
        Return Run.クライアントForm
    End Function
    '初期化時にOK判定制御
    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        ' Accepts every state, for new and existing data alike.
        Return True
    End Function

    ''' <summary>
    ''' Both client-form hooks are overridden with empty bodies, so these events do nothing on this
    ''' screen.
    ''' </summary>
    Public Overrides Sub クライアントForm_Myプログラム開始()
    End Sub

    Public Overrides Sub クライアントForm_Nothing()

    End Sub


    Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
        ' Always selects the user information list, whatever tab or category is active.
        Return en.XXリスト表示.利用者情報リスト
    End Function

End Class
