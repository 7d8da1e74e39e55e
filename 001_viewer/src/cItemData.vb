' Binds Windows Forms controls to fields of a data object through reflection, and passes those
' fields on to a cAdo save call. Add parses a comma-separated tag into a column name, type, length
' and radio value. It limits text box input and appends at most one cItemData to the caller's
' list. DispVal copies a field into its control, ReadVal copies the control back into the field,
' and SaveVal hands the field to cAdo by column type. The 画面_項目タイプ string picks the control branch
' and DB_タイプ picks the conversion, with Integer.MinValue and DateTime.MinValue standing for an
' empty value.
Imports fc.s文字関係

Public Class cItemData
    Public 画面_コントロール As Control                     '●画面オブジェクト
    Public 画面_項目タイプ As String = ""                   '"TextBox" ,","RadioButton",..)
    Public ラジオボタン値 As String = ""                    '※"RadioButton"の場合に設定
    Public DB_項目名 As String = ""
    ''' <summary>
    ''' Add stores this lower-cased, so the "int", "datetime" and "varchar" comparisons elsewhere
    ''' match tags written in any case.
    ''' </summary>
    Public DB_タイプ As String = ""                         '  (varchar, int, datetime, Boolean, ..)
    Public DB_長さ As Integer = 0                          '  (画面コントロールにセット)
    ''' <summary>
    ''' Field of the cデータ_基本 object that is read and written through GetValue and SetValue; several
    ''' RadioButton items may point at the same field.
    ''' </summary>
    Public FI_項目 As System.Reflection.FieldInfo

    Public 数値_編集パターン As String = ""                  ' #が数字以外の0..9と&(大文字小文字) ApplicationのList-数値_編集パターン値によって設定.


    '-----------------------------------------------------------------------------
    ' DB項目情報の生成
    '
    '-----------------------------------------------------------------------------
    Public Shared Sub Add(ByRef dbItemList As List(Of cItemData), ByVal ctlObj As Control, ByVal ctlType As String, ByVal fldTag As String, ByVal fi As System.Reflection.FieldInfo)
        ' Tag layout is name, type, length, radio value; the control type string ctlType decides
        ' which cast and which branch every later call uses.
        Dim item As cItemData, ary() As String, n As Integer, itemName As String, itemTyp As String, itemNum As String, myTb As TextBox, mymTb As MaskedTextBox

        ' An empty tag marks a control that is not bound, so no item is added.
        If fldTag = "" Then Exit Sub

        ' Duplicate guard: an existing non-RadioButton item with the same field name stops the
        ' add, while a field held only by RadioButton items accepts further items, letting one
        ' field carry a whole group of buttons.
        If fi IsNot Nothing Then
            For Each itm As cItemData In dbItemList
                If itm.FI_項目 IsNot Nothing Then
                    If (Not ("RadioButton" = itm.画面_項目タイプ)) And itm.FI_項目.Name = fi.Name Then
                        Exit Sub  'RadioButtonでない場合, 同じFieldInfoの追加禁止.
                    End If
                End If
            Next
        End If

        itemName = "" : itemTyp = "" : n = 0
        ary = Split(fldTag, ",")
        ' Pads the split tag to eleven slots so ary(1) to ary(3) exist even for a short tag such
        ' as "NAME"; the new slots are Nothing, hence the Null2String reads, and parts past the
        ' eleventh are dropped.
        ReDim Preserve ary(10)  '新旧タグの差によって必要な書式が減ったため.
        itemName = fc.s文字関係.Null2String(ary(0))
        ' Tag "KUBUN,,,2" gives name KUBUN, an empty type (so varchar below, or datetime for a
        ' MyCalendar), length 0 and radio value "2"; "PRICE,INT,10" gives type int and length 10.
        itemTyp = fc.s文字関係.Null2String(ary(1)).ToLower()
        If itemTyp = "" Then
            If TypeOf (ctlObj) Is MyCalendar Then
                itemTyp = "datetime"
            Else
                itemTyp = "varchar"
            End If
        End If
        If fc.s文字関係.Null2String(ary(2)) <> "" Then
            ' A non-numeric length only shows a message; n stays 0 and the item is still added
            ' with no length limit.
            If Not IsNumeric(ary(2)) Then
                MsgBox(String.Format("項目長が数字ではありません。項目名={0}, 長さ=<{1}>", itemName, ary(2)))
            Else
                n = CInt(Val(ary(2)))
            End If
        Else
            n = 0
        End If
        itemNum = fc.s文字関係.Null2String(ary(3))


        item = New cItemData()
        With item
            .画面_コントロール = ctlObj
            .画面_項目タイプ = ctlType
            .DB_項目名 = itemName
            .DB_タイプ = itemTyp
            .DB_長さ = n
            .FI_項目 = fi
            .ラジオボタン値 = itemNum

            ' CType raises InvalidCastException if ctlType does not match the control's real type.
            If ctlType = "TextBox" Then
                myTb = CType(ctlObj, TextBox)
                ' IMEModeの設定がDisableおよびOffの場合は、「半角」限定なので、2Byte制限をかける
                If myTb.ImeMode = ImeMode.Disable Or myTb.ImeMode = ImeMode.Off Then

                Else
                    ' Outside the Disable and Off IME modes full-width input is possible, so the
                    ' byte length is halved; the Double quotient is rounded to even on assignment,
                    ' so 20 gives 10 and 15 gives 8.
                    If .DB_長さ > 0 Then   'Len(String) may be a double length of byte.
                        myTb.MaxLength = .DB_長さ / 2
                    End If
                End If
            ElseIf ctlType = "MaskedTextBox" Then
                mymTb = CType(ctlObj, MaskedTextBox)
                If .DB_長さ > 0 Then
                    mymTb.MaxLength = .DB_長さ
                End If
            End If

            Dim name As String = ""
            If .画面_コントロール IsNot Nothing Then
                name = .画面_コントロール.Name
            End If
            Debug.Print(String.Format("追加:{0} DB({1} {2})", name, .DB_項目名, .DB_タイプ))

        End With
        ' The item is appended even when ctlType matched neither text box branch, such as CheckBox
        ' or ComboBox, which simply get no MaxLength.
        dbItemList.Add(item)
    End Sub
    ''' <summary>
    ''' Integer.MinValue and DateTime.MinValue serve as the empty markers; fields of any other type
    ''' are never treated as empty. FI_項目 must be set.
    ''' </summary>
    Private Shared Function isItemIsNull(ByVal item As cItemData, ByVal dataInstance As cデータ_基本) As Boolean
        If item.FI_項目.FieldType.Equals(GetType(Integer)) Then
            If Integer.MinValue = CType(item.FI_項目.GetValue(dataInstance), Integer) Then
                Return True
            End If
        ElseIf item.FI_項目.FieldType.Equals(GetType(DateTime)) Then
            If DateTime.MinValue = CType(item.FI_項目.GetValue(dataInstance), DateTime) Then
                Return True
            End If
        End If
        Return False
    End Function

    ''' <summary>
    ''' Used by the text-showing branches of DispVal so an empty marker shows as a blank box instead
    ''' of, say, "-2147483648".
    ''' </summary>
    Private Shared Function getTextValue(ByVal item As cItemData, ByVal dataInstance As cデータ_基本) As String

        If isItemIsNull(item, dataInstance) Then
            Return ""
        End If

        Return CStr(item.FI_項目.GetValue(dataInstance))

    End Function
    '-----------------------------------------------------------------------------
    ' DB項目の値を画面へ設定
    '
    '-----------------------------------------------------------------------------
    Public Shared Sub DispVal(ByVal item As cItemData, ByVal dataInstance As cデータ_基本)
        ' Writes one field's value into its control, choosing the branch by the exact 画面_項目タイプ
        ' string; an unlisted type leaves the control unchanged.
        Dim myTb As TextBox, mymTb As MaskedTextBox, myLbl As Label, myCb As ComboBox
        Dim val As String, isFound As Boolean, idx As Integer, myItm As cComboData
        Dim myHCb As MyHistoryCombo, myDt As MyCalendar, myChk As CheckBox, myRdo As RadioButton

        If item Is Nothing Then Exit Sub

        With item
            '----- テキストボックス
            If .画面_項目タイプ = "TextBox" Then '"TextBox" ,"RadioButton",..
                myTb = CType(.画面_コントロール, TextBox)

                myTb.Text = getTextValue(item, dataInstance)

                '----- マスク(日付のみ)テキストボックス
            ElseIf .画面_項目タイプ = "MaskedTextBox" Then   '"TextBox" ,"RadioButton",..
                mymTb = CType(.画面_コントロール, MaskedTextBox)

                mymTb.Text = getTextValue(item, dataInstance)

                '-----  Label用
            ElseIf .画面_項目タイプ = "Label" Then
                myLbl = CType(.画面_コントロール, Label)

                myLbl.Text = getTextValue(item, dataInstance)

                '----- コンボボックス DropDownStyle.DropDownList の時,コードからセットして欲しいとき.
            ElseIf .画面_項目タイプ = "ComboBox" Then '"TextBox" ,"RadioButton",..
                myCb = CType(.画面_コントロール, ComboBox)

                val = getTextValue(item, dataInstance)
                If myCb.DropDownStyle = ComboBoxStyle.DropDownList Then
                    '対象のセットを探す
                    idx = 0 : isFound = False
                    ' Each Items entry is read as cComboData, and idx tracks its position so the
                    ' first entry whose 内部キー equals the field text becomes the selection.
                    For Each myItm In myCb.Items
                        With myItm
                            If .内部キー = val Then
                                myCb.SelectedIndex = idx
                                isFound = True
                                Exit For
                            End If
                        End With
                        idx += 1
                    Next
                    If Not isFound Then
                        ' No matching key clears the selection rather than keeping the previous
                        ' one.
                        myCb.SelectedIndex = -1     '初期値なのにDropDownListのとき, null にならないから.
                    End If
                Else
                    ' Editable styles just show the text, whether or not it is in the list.
                    myCb.Text = val
                End If

                '----- 履歴コンボ
            ElseIf .画面_項目タイプ = "MyHistoryCombo" Then
                myHCb = CType(.画面_コントロール, MyHistoryCombo)

                myHCb._Myデータ設定 = getTextValue(item, dataInstance)

                '----- カレンダー
            ElseIf .画面_項目タイプ = "MyCalendar" Then
                myDt = CType(.画面_コントロール, MyCalendar)
                ' The raw DateTime is passed, so an empty DateTime.MinValue reaches the calendar
                ' unchanged.
                myDt._Myデフォルト日付 = CType(.FI_項目.GetValue(dataInstance), DateTime)

                '----- チェックボックス 
            ElseIf .画面_項目タイプ = "CheckBox" Then
                myChk = CType(.画面_コントロール, CheckBox)
                myChk.Checked = CType(.FI_項目.GetValue(dataInstance), Boolean)

                '----- Radioボタン   以下のように,１つのFieldInfo変数に複数のRadioBoxの閉じた処理
            ElseIf .画面_項目タイプ = "RadioButton" Then
                myRdo = CType(.画面_コントロール, RadioButton)
                ' Each button bound to the field is handled as its own item, so only buttons whose
                ' ラジオボタン値 equals the field text end up checked.
                myRdo.Checked = (.ラジオボタン値 = CStr(.FI_項目.GetValue(dataInstance)))
            End If
        End With
    End Sub
    '-----------------------------------------------------------------------------
    ' 画面からDB項目の値を読み取り
    '
    '-----------------------------------------------------------------------------
    Public Shared Sub ReadVal(ByVal item As cItemData, ByVal dataInstance As cデータ_基本)
        ' Reverse of DispVal: converts each control's content back into the field according to
        ' DB_タイプ; a null item does nothing.
        If item Is Nothing Then Exit Sub

        With item
            '----- テキストボックス
            If .画面_項目タイプ = "TextBox" Then    '"TextBox" ,"RadioButton",..
                Dim myTb As TextBox
                myTb = CType(.画面_コントロール, TextBox)
                ' Empty text stores the null marker. CDate raises an exception on non-date text. CInt(Val(...))
                ' reads leading digits and gives 0 otherwise, so "12abc" becomes 12 and "abc" becomes 0.
                If .DB_タイプ = "datetime" Then
                    .FI_項目.SetValue(dataInstance, If(myTb.Text = "", DateTime.MinValue, CDate(myTb.Text)))
                ElseIf .DB_タイプ = "int" Then
                    .FI_項目.SetValue(dataInstance, If(myTb.Text = "", Integer.MinValue, CInt(Val(myTb.Text))))
                Else
                    .FI_項目.SetValue(dataInstance, myTb.Text)
                End If

                '----- マスクテキストボックス
            ElseIf .画面_項目タイプ = "MaskedTextBox" Then    '"TextBox" ,"RadioButton",..
                Dim myMTb As MaskedTextBox
                myMTb = CType(.画面_コントロール, MaskedTextBox)
                If .DB_タイプ = "datetime" Then
                    .FI_項目.SetValue(dataInstance, If(myMTb.Text = "", DateTime.MinValue, CDate(myMTb.Text)))
                ElseIf .DB_タイプ = "int" Then
                    ' Empty text goes through Val here and stores 0.
                    .FI_項目.SetValue(dataInstance, CInt(Val(myMTb.Text)))
                Else
                    .FI_項目.SetValue(dataInstance, myMTb.Text)
                End If

                '----- コンボボックス
            ElseIf .画面_項目タイプ = "ComboBox" Then    '"TextBox" ,"RadioButton",..
                Dim myCb As ComboBox, myItm As cComboData
                myCb = CType(.画面_コントロール, ComboBox)
                If myCb.DropDownStyle = ComboBoxStyle.DropDownList Then
                    ' No selection stores the empty marker: DateTime.MinValue for datetime,
                    ' Integer.MinValue for int, otherwise an empty string.
                    If myCb.SelectedIndex < 0 Then
                        '"datetime", Integer, 文字列(enum(or temp)を含む),
                        If .DB_タイプ = "datetime" Then
                            .FI_項目.SetValue(dataInstance, DateTime.MinValue)
                        ElseIf .DB_タイプ = "int" Then
                            .FI_項目.SetValue(dataInstance, Integer.MinValue)
                        Else
                            .FI_項目.SetValue(dataInstance, "")
                        End If
                    Else
                        ' The selected entry's 内部キー, not its display text, is converted and
                        ' stored, e.g. key "3" stores 3 for an int field.
                        myItm = CType(myCb.SelectedItem, cComboData)
                        '"datetime", Integer, 文字列(enum(or temp)を含む)
                        If .DB_タイプ = "datetime" Then
                            .FI_項目.SetValue(dataInstance, CDate(myItm.内部キー))
                        ElseIf .DB_タイプ = "int" Then   'Integer
                            .FI_項目.SetValue(dataInstance, CInt(Val(myItm.内部キー)))
                        Else
                            '文字列
                            .FI_項目.SetValue(dataInstance, myItm.内部キー)
                        End If
                    End If
                Else
                    If .DB_タイプ = "datetime" Then
                        .FI_項目.SetValue(dataInstance, CDate(myCb.Text))
                    ElseIf .DB_タイプ = "int" Then
                        .FI_項目.SetValue(dataInstance, CInt(Val(myCb.Text)))
                    Else
                        .FI_項目.SetValue(dataInstance, myCb.Text)
                    End If
                End If

                '----- 履歴コンボ
            ElseIf .画面_項目タイプ = "MyHistoryCombo" Then
                Dim myHCb As MyHistoryCombo
                myHCb = CType(.画面_コントロール, MyHistoryCombo)
                ' The history combo and calendar exchange values through their own properties,
                ' with no conversion by DB_タイプ.
                .FI_項目.SetValue(dataInstance, myHCb._Myデータ設定)
                '----- カレンダー
            ElseIf .画面_項目タイプ = "MyCalendar" Then
                Dim myDt As MyCalendar
                myDt = CType(.画面_コントロール, MyCalendar)
                .FI_項目.SetValue(dataInstance, myDt._Myデフォルト日付)
                '----- チェックボックス　
            ElseIf .画面_項目タイプ = "CheckBox" Then
                Dim myChk As CheckBox
                myChk = CType(.画面_コントロール, CheckBox)
                .FI_項目.SetValue(dataInstance, myChk.Checked)

                '----- Radioボタン
            ElseIf .画面_項目タイプ = "RadioButton" Then
                Dim myRdo As RadioButton
                myRdo = CType(.画面_コントロール, RadioButton)
                ' Only the checked button writes, so reading every button of a group leaves the
                ' checked one's value; if none is checked the field keeps what it had.
                If myRdo.Checked Then
                    .FI_項目.SetValue(dataInstance, .ラジオボタン値)
                End If
            End If
        End With
    End Sub
    '-----------------------------------------------------------------------------
    ' 画面からDB項目の値をSAVE用変数へセット
    '
    '-----------------------------------------------------------------------------
    Public Shared Sub SaveVal(ByRef adoObj As cAdo, ByVal item As cItemData, ByVal dataInstance As cデータ_基本)

        ' Sends the field's current value to cAdo under DB_項目名, chosen by DB_タイプ; any type other
        ' than varchar, int or datetime sends nothing. Values come from the field, so screen edits
        ' reach cAdo only after ReadVal has copied them in.
        If item Is Nothing Then Exit Sub

        With item
            '文字列型
            '   項目タイプ　　画面属性   DB属性
            '   int         RadioButton
            If .DB_タイプ = "varchar" Then
                If .画面_項目タイプ = "CheckBox" Then      'CheckBox　
                    ' A CheckBox on a varchar column is still sent as a Boolean.
                    adoObj.SetBoolean(.DB_項目名, CType(.FI_項目.GetValue(dataInstance), Boolean))
                ElseIf .画面_項目タイプ = "RadioButton" Then    '"RadioButton"
                    adoObj.SetString(.DB_項目名, CStr(.FI_項目.GetValue(dataInstance)))
                Else
                    adoObj.SetString(.DB_項目名, CStr(.FI_項目.GetValue(dataInstance)))
                End If
                '数値型(ComboBox 'ListBox(要註意), Menu)
                '   項目タイプ　　画面属性     DB属性
                '   int　　　　　 ComboBox DropDownList


            ElseIf .DB_タイプ = "int" Then   '"int"
                ' Empty markers are passed through as they are, e.g. Integer.MinValue for a blank
                ' int.
                adoObj.SetInt(.DB_項目名, CType(.FI_項目.GetValue(dataInstance), Integer))

            ElseIf .DB_タイプ = "datetime" Then   '"datetime"
                adoObj.SetDate(.DB_項目名, CType(.FI_項目.GetValue(dataInstance), DateTime))

            End If

        End With
    End Sub
End Class
