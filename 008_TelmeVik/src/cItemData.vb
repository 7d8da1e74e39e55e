' Binds one screen control to a field of a data instance (through reflection) and to a database
' column, and moves values between the three. Add parses a control's comma-separated tag into
' column name, type, length and an extra value, sets the control's input length and appends the
' binding to a shared list. DispVal copies the field value into the control, ReadVal copies the
' control's value back into the field, and SaveVal hands the field value to a cAdo object under
' the column name, so a binding must go through Add before the other three are used on it. Each of
' these methods chooses its branch mainly by the 画面_項目タイプ string, with a few checks on the
' control's runtime type. Integer.MinValue and Date.MinValue stand for an empty number or date:
' ReadVal stores them for blank input and DispVal shows them as an empty string.
Option Explicit On 

Imports Microsoft.VisualBasic

''' <summary>
''' データインスタンスのフィールドと、対応するコントロール項目を１集合
''' </summary>
Public Class cItemData

  '画面項目
  Public 画面_コントロール As Control
  ''' <summary>
  ''' Type text compared exactly, for example "TextBox" or "CheckBox", to pick the branch in
  ''' DispVal, ReadVal, SaveVal and the length setup in Add.
  ''' </summary>
  Public 画面_項目タイプ As String = ""
  ''' <summary>
  ''' For a RadioButton, the value written to the field when the button is checked and compared with
  ''' the field on display. For a CheckBox on a varchar column, the text saved when checked. Add
  ''' clears it when the tag carries the "反" flag.
  ''' </summary>
  Public ラジオボタン値 As String = ""

  'DB項目
  Public DB_項目名 As String = ""
  ''' <summary>
  ''' Lowercased in Add so that "varchar", "int" and "datetime" match the comparisons. When the tag
  ''' gives no type it defaults to "datetime" for MyCalendar and "varchar" for any other control.
  ''' </summary>
  Public DB_タイプ As String = ""
  ''' <summary>
  ''' Length from the tag; 0 means no limit. It is halved where double-byte input is expected.
  ''' </summary>
  Public DB_長さ As Integer = 0

  'dataInstance 用
  Public FI_項目 As Reflection.FieldInfo

  '数値の場合の書式を保持
  Public 数値_編集パターン As String = ""


  '逆表示(On / OFF反対)のとき
  Public Is値反転 As Boolean

  ''' <summary>
  ''' Puts every setting of the binding on one line, which helps when inspecting the list.
  ''' </summary>
  Public Overrides Function ToString() As String
    Return String.Format("コントロール＞{0}：{1}：{2} 　DB＞{3}：{4}：{5}　FI＞{6}：{7}：{8}", _
                         画面_コントロール, 画面_項目タイプ, ラジオボタン値, _
                         DB_項目名, DB_タイプ, DB_長さ, _
                         FI_項目, 数値_編集パターン, Is値反転)
  End Function


  '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
  ' コントロールの情報を総合
  '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
  Public Shared Sub Add(ByRef dbItemList As List(Of cItemData), _
                        ctlObj As Control, ctlType As String, fldTag As String, fi As Reflection.FieldInfo)
    ' An untagged control is not bound, so nothing is added.
    If fldTag = "" Then Exit Sub

    '重複登録チェック
    If (fi IsNot Nothing) Then
      ' A new binding is dropped if a non-RadioButton item already uses a field of the same name.
      ' Items of type RadioButton are skipped in this check because several buttons share one
      ' field, each with its own value.
      For Each curItem As cItemData In dbItemList
        If (curItem.FI_項目 IsNot Nothing) Then
          If ("RadioButton" <> curItem.画面_項目タイプ) Then
            If (curItem.FI_項目.Name = fi.Name) Then
              Exit Sub
            End If
          End If
        End If
      Next
    End If

    Dim fldName As String = ""
    Dim fldType As String = ""
    Dim fldLength As Integer = 0
    Dim rdoVal As String


    ' Tag layout is "name,type,length,value". The array is resized to 10 entries so that indexes 1
    ' to 3 can be read even when the tag has fewer commas; for example "NAME,,40" gives name NAME,
    ' type varchar and length 40.
    Dim tmpWords() As String = Split(fldTag, ",")
    tmpWords = s文字関係.RedimPreserve(tmpWords, 10)
    fldName = s文字関係.Null2String(tmpWords(0))
    ' Lowercasing lets a tag written as "INT" match the "int" branches later.
    fldType = s文字関係.Null2String(tmpWords(1)).ToLower()
    If fldType = "" Then
      If TypeOf ctlObj Is MyCalendar Then
        fldType = "datetime"
      Else
        fldType = "varchar"
      End If
    End If


    ' An empty length means no limit. A non-numeric length shows a message, leaves the length at
    ' 0, and the item is still added.
    If s文字関係.Null2String(tmpWords(2)) = "" Then
      fldLength = 0
    Else
      If False = s文字関係.Is数値(tmpWords(2), True, True) Then
        Dim msg As String
        msg = String.Format("項目長が数字ではありません。項目名={0}, 長さ=<{1}>", fldName, tmpWords(2))
        Call MsgBox(msg)
      Else
        fldLength = ToInt(tmpWords(2), False)
      End If
    End If


    ' The fourth word is a radio value, or for a CheckBox the "反" flag.
    rdoVal = s文字関係.Null2String(tmpWords(3))


    Dim dbItem As New cItemData
    With dbItem
      .画面_コントロール = ctlObj
      .画面_項目タイプ = ctlType

      .DB_項目名 = fldName
      .DB_タイプ = fldType
      .DB_長さ = fldLength

      .FI_項目 = fi

      ' With no value in the tag and a length above 1, a MyRadioButton uses its own caption as its
      ' value.
      If (rdoVal = "") Then
        If ctlObj IsNot Nothing Then
          If fldLength > 1 Then
            If TypeOf ctlObj Is MyRadioButton Then
              rdoVal = ctlObj.Text
            End If
          End If
        End If
      End If

      .ラジオボタン値 = rdoVal
    End With


    '-----------------------------------------------------
    ' タイプによって、長さを再セット（半角⇔全角）
    '-----------------------------------------------------
    If ("TextBox" = ctlType) Then
      Dim tmpText As TextBox
      tmpText = ctlObj
      ' Disabled, off or half-width-katakana IME means single-byte input, so MaxLength equals the
      ' column length. Otherwise each character takes two bytes, so the length is halved.
      If (tmpText.ImeMode = ImeMode.Disable _
                      Or tmpText.ImeMode = ImeMode.Off _
                      Or tmpText.ImeMode = ImeMode.KatakanaHalf) Then
        tmpText.MaxLength = dbItem.DB_長さ
      Else
        If (0 < dbItem.DB_長さ) Then
          ' "/" gives a Double, and storing it in an Integer rounds half to even: a length of 20
          ' gives 10, 21 gives 10, and 23 gives 12.
          tmpText.MaxLength = dbItem.DB_長さ / 2
        End If
      End If

    ElseIf ("TransTextBox" = ctlType) Then
      Dim tmpText As TransTextbox
      tmpText = ctlObj
      If (0 < dbItem.DB_長さ) Then
        ' TransTextBox is always halved, whatever its IME mode.
        tmpText.MaxLength = dbItem.DB_長さ / 2
      End If

    ElseIf ctlType = "CheckBox" Then
      ' "反" inverts the box's meaning. Clearing the radio value sends this item down the plain
      ' boolean path in SaveVal.
      If ("反" = tmpWords(3)) Then
        dbItem.Is値反転 = True
        dbItem.ラジオボタン値 = ""
      End If

    ElseIf (ctlType = "MaskedTextBox") Then
      Dim tmpText As MaskedTextBox
      tmpText = ctlObj
      If (0 < dbItem.DB_長さ) Then
        ' A MaskedTextBox takes the full length without halving.
        tmpText.MaxLength = dbItem.DB_長さ
      End If

    ElseIf (ctlType = "ComboBox") Then
      Dim tmpText As ComboBox
      tmpText = ctlObj
      ' Only editable DropDown combos get a limit. A DropDownList can only select existing items.
      If (tmpText.DropDownStyle = ComboBoxStyle.DropDown) Then
        If (tmpText.ImeMode = ImeMode.Disable _
                        Or tmpText.ImeMode = ImeMode.Off _
                        Or tmpText.ImeMode = ImeMode.KatakanaHalf) Then
          tmpText.MaxLength = dbItem.DB_長さ
        Else
          If (0 < dbItem.DB_長さ) Then
            tmpText.MaxLength = dbItem.DB_長さ / 2
          End If
        End If
      End If

    ElseIf (TypeOf ctlObj Is MyDate) Then
      Dim tmpText As MyDate
      tmpText = ctlObj
      ' A date control gets no length, only IME disabled on its inner text box.
      tmpText.TextBox1.ImeMode = ImeMode.Disable

    ElseIf (ctlType = "MyNumeric") Then
      Dim tmpText As MyNumeric
      tmpText = ctlObj

      tmpText.TextBox1.ImeMode = ImeMode.Disable
      ' Set even when the length is 0.
      tmpText.TextBox1.MaxLength = dbItem.DB_長さ

    ElseIf (ctlType = "MyHistoryCombo") Then
      Dim tmpText As MyHistoryCombo
      tmpText = ctlObj

      ' Outside kana-kanji mode, or in kana-kanji mode fixed to half-width katakana, the full
      ' length applies. Other kana-kanji input is halved.
      If (tmpText._Myかな漢字モード = False) Then
        tmpText._MyMax漢字文字数 = dbItem.DB_長さ
      Else
        If (tmpText._Myかな漢字モード_半角カタカナ固定) Then
          tmpText._MyMax漢字文字数 = dbItem.DB_長さ
        Else
          tmpText._MyMax漢字文字数 = dbItem.DB_長さ / 2
        End If
      End If

    End If


    Dim tmpName As String = ""
    If (dbItem.画面_コントロール IsNot Nothing) Then
      tmpName = dbItem.画面_コントロール.Name
    End If


    ' Appended even after a bad-length message, with length 0.
    dbItemList.Add(dbItem)
  End Sub


  '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
  '値が未定とか、NULLかを判定（数値・日付）
  '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
  Private Shared Function isItemIsNull(ByVal item As cItemData, ByVal dataInstance As cデータ_基本) As Boolean
    ' Only Integer and Date fields can count as empty here. Any other field type is reported as
    ' not null.
    If (item.FI_項目.FieldType.Equals(GetType(Integer))) Then
      If (Integer.MinValue = CType(item.FI_項目.GetValue(dataInstance), Integer)) Then
        Return True
      End If

    ElseIf (item.FI_項目.FieldType.Equals(GetType(Date))) Then
      If (Date.MinValue = CDate(item.FI_項目.GetValue(dataInstance))) Then
        Return True
      End If
    End If
    Return False
  End Function

  '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
  '取得した値（table View）が表示可能かチェック
  '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
  Private Shared Function getTextValue(ByVal item As cItemData, ByVal dataInstance As cデータ_基本) As String
    If (isItemIsNull(item, dataInstance)) Then
      Return ""
    Else
      ' The field's object is converted to String implicitly for display.
      Return item.FI_項目.GetValue(dataInstance)
    End If
  End Function


  '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
  '●表示
  '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
  Public Shared Sub DispVal(ByVal item As cItemData, ByVal dataInstance As cデータ_基本)
    ' A missing binding is ignored.
    If (item Is Nothing) Then Exit Sub
    With item


      If (.画面_項目タイプ = "TextBox") Then
        '-------------------------------------------------------
        Dim objText As System.Windows.Forms.TextBox
        objText = .画面_コントロール

        Dim tmpText As String = getTextValue(item, dataInstance)

        If (objText.Multiline = True) Then
          tmpText = s文字関係.DecodeChar(tmpText, True)
        End If

        Dim rowQty As Integer = 0
        ' A last tag word of "L" followed by digits gives the row count. For example,
        ' "MEMO,varchar,200,,L5" gives 5, and any other last word gives 0. Because the word is
        ' fifth, Add's parsing of the first four is unaffected.
        Dim tmpWord() As String = Split(IIf(item.画面_コントロール.Tag Is Nothing, "", item.画面_コントロール.Tag), ",")
        If (0 < tmpWord.Length) Then
          If ("L" = Mid(tmpWord(tmpWord.Length - 1), 1, 1)) Then

            If (s文字関係.Is全部数字(Mid(tmpWord(tmpWord.Length - 1), 2))) Then
              rowQty = ToInt(Mid(tmpWord(tmpWord.Length - 1), 2), False)
            End If
          End If
        End If

        ' The row count and the text go together to the shared multi-line setup routine.
        Call c画面_基本.s_Init複数行テキストボックス_データ初期設定(objText, rowQty, tmpText)

        '-------------------------------------------------------
      ElseIf (.画面_項目タイプ = "MyNumeric") Then
        Dim objText As MyNumeric
        objText = .画面_コントロール
        objText.TextBox1.Text = getTextValue(item, dataInstance)

      ElseIf (.画面_項目タイプ = "MaskedTextBox") Then
        Dim objText As MaskedTextBox
        objText = .画面_コントロール
        objText.Text = getTextValue(item, dataInstance)

        '-------------------------------------------------------
      ElseIf (.画面_項目タイプ = "TransTextBox") Then
        Dim objText As TransTextbox
        objText = .画面_コントロール
        objText.Text = getTextValue(item, dataInstance)

        '-------------------------------------------------------
      ElseIf (.画面_項目タイプ = "MyToggleList") Then
        Dim objText As MyToggleList
        objText = .画面_コントロール
        objText.ComboBox1.Text = getTextValue(item, dataInstance)

        '-------------------------------------------------------
      ElseIf (.画面_項目タイプ = "My家族図_画面用") Then
        Dim my画面 As My家族図_画面用
        my画面 = .画面_コントロール
        my画面.Data2Screen(getTextValue(item, dataInstance), False)

        '-------------------------------------------------------
      ElseIf (.画面_項目タイプ = "Label") Then
        '-------------------------------------------------------
        Dim objText As Label
        objText = .画面_コントロール
        objText.Text = getTextValue(item, dataInstance)


        '-------------------------------------------------------
      ElseIf (TypeOf .画面_コントロール Is MyCombo職員情報) Then
        '-------------------------------------------------------
        Dim myCombo従業員名 As MyCombo職員情報
        Dim tmp職員Key As String

        ' Chosen by runtime type rather than the type string, and tested before the "ComboBox"
        ' branch, so this control is handled here unless its type string matched an earlier
        ' branch.
        myCombo従業員名 = DirectCast(.画面_コントロール, MyCombo職員情報)
        tmp職員Key = getTextValue(item, dataInstance)
        myCombo従業員名._Selected職員Key = tmp職員Key


        '-------------------------------------------------------
      ElseIf (.画面_項目タイプ = "ComboBox") Then
        '-------------------------------------------------------
        Dim value As String
        Dim Index As Integer
        Dim find As Boolean

        Dim objCombo As ComboBox
        objCombo = .画面_コントロール
        value = getTextValue(item, dataInstance)

        '０．リストタイプのコンボはリスト検索
        If (objCombo.DropDownStyle = ComboBoxStyle.DropDownList) Then
          ' A list-only combo is searched for the item whose internal key equals the stored value.
          ' The loop casts each item to cComboData and tracks the index by hand.
          Index = 0
          find = False
          For Each tmpItem As cComboData In objCombo.Items
            With tmpItem
              If (.内部キー = value) Then
                objCombo.SelectedIndex = Index
                find = True
                Exit For
              End If
            End With
            Index += 1
          Next

          If (find = False) Then
            ' No match clears the selection, so a stale choice from an earlier record does not
            ' remain.
            objCombo.SelectedIndex = -1
          End If

        Else
          '１．テキスト直接入力コンボはテキストセット
          objCombo.Text = value

          '' 2010.07.18 #3461 ********************
          If value = "" Then
            'テキストも空の場合、対応するアイテムを選択する
            Dim tmpSelectedItem As Object = Nothing

            ' With empty text, an item whose first display text (cComboData) or string equals ""
            ' is selected. There is no early exit, so the last such item wins.
            For Each tmpItem As Object In objCombo.Items
              If TypeOf tmpItem Is cComboData Then
                If (CType(tmpItem, cComboData).表示テキスト情報(0).表示テキスト = value) Then
                  tmpSelectedItem = tmpItem
                End If
              ElseIf TypeOf tmpItem Is String Then
                If (CType(tmpItem, String) = value) Then
                  tmpSelectedItem = tmpItem
                End If
              End If
            Next

            If (tmpSelectedItem IsNot Nothing) Then
              objCombo.SelectedItem = tmpSelectedItem
            End If

          End If
          '*************************************************
        End If


      ElseIf (TypeOf .画面_コントロール Is MyComboButton) Then
        '-------------------------------------------------------
        Dim objCombo As MyComboButton
        Dim value As String
        Dim Index As Integer
        Dim find As Boolean

        objCombo = .画面_コントロール
        value = getTextValue(item, dataInstance)

        '０．リストタイプのコンボはリスト検索
        Index = 0
        ' MyComboButton is always searched by internal key, with no editable-text case. A miss
        ' leaves SelectedIndex at -1.
        find = False
        For Each tmpItem As cComboData In objCombo.Items
          With tmpItem
            If (.内部キー = value) Then
              objCombo.SelectedIndex = Index
              find = True
              Exit For
            End If
          End With
          Index += 1
        Next

        If (find = False) Then
          objCombo.SelectedIndex = -1
        End If

      ElseIf (.画面_項目タイプ = "MyHistoryCombo") Then
        '-------------------------------------------------------
        Dim objCombo As MyHistoryCombo
        ' The history combo takes the text through its own data property.
        objCombo = .画面_コントロール

        '' 値セット
        objCombo._Myデータ取得または設定 = getTextValue(item, dataInstance)


      ElseIf (.画面_項目タイプ = "MyDate") Then
        '-------------------------------------------------------
        Dim objDate As MyDate

        objDate = .画面_コントロール
        ' The date is reset first. An empty value comes back as "", fails IsDate and stays
        ' Date.MinValue.
        objDate._My日付 = Date.MinValue

        If (IsDate(getTextValue(item, dataInstance))) Then
          objDate._My日付 = getTextValue(item, dataInstance)
        Else
          objDate._My日付 = Date.MinValue
        End If
        objDate.Refresh()


        '-------------------------------------------------------
      ElseIf (.画面_項目タイプ = "MyCalendar") Then
        Dim objDate As MyCalendar

        objDate = .画面_コントロール

        ' Both defaults are reset, then set only for a valid date: the year-month from the value
        ' and the day number derived from it.
        objDate._Myデフォルト日付 = 0
        objDate._Myデフォルト年月 = Date.MinValue


        If (IsDate(getTextValue(item, dataInstance))) Then
          objDate._Myデフォルト年月 = getTextValue(item, dataInstance)
          objDate._Myデフォルト日付 = d日付関係.日付D_Int(objDate._Myデフォルト年月)
        End If

        objDate.Refresh()


      ElseIf (.画面_項目タイプ = "MyYubin") Then
        '-------------------------------------------------------
        Dim objText As MyYubin
        objText = .画面_コントロール
        ' The postal-code subclass is filled through its method that suppresses warning messages.
        ' Other MyYubin controls get the text directly.
        If (TypeOf objText Is cMy郵便番号) Then
          CType(objText, cMy郵便番号).s_Disp値_警告メッセージ抑制あり(getTextValue(item, dataInstance))
        Else
          objText.TextBox1.Text = getTextValue(item, dataInstance)
        End If


        '-------------------------------------------------------
      ElseIf (.画面_項目タイプ = "MyTel") Then
        Dim objText As MyTel
        objText = .画面_コントロール
        objText.TextBox1.Text = getTextValue(item, dataInstance)

      ElseIf (.画面_項目タイプ = "MyTime") Then
        '-------------------------------------------------------
        Dim objText As MyTime
        objText = .画面_コントロール
        objText.Text = getTextValue(item, dataInstance)


      ElseIf (.画面_項目タイプ = "CheckBox") Then
        '-------------------------------------------------------
        Dim obj As CheckBox
        obj = .画面_コントロール
        ' The field is expected to hold a Boolean. Inversion is applied after assignment, so a
        ' reversed box shows checked for False.
        obj.Checked = .FI_項目.GetValue(dataInstance)

        If (.Is値反転) Then
          obj.Checked = Not obj.Checked
        End If


      ElseIf (.画面_項目タイプ = "RadioButton") Then
        '-------------------------------------------------------
        Dim obj As RadioButton
        obj = .画面_コントロール
        ' A button is checked only when its own value equals the field's text. In a group sharing
        ' one field, only the matching button is checked.
        obj.Checked = (.ラジオボタン値 = CStr(.FI_項目.GetValue(dataInstance)))

      End If


    End With
  End Sub

  '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
  '●読込
  '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
  Public Shared Sub ReadVal(ByVal item As cItemData, ByVal dataInstance As cデータ_基本)
    ' A missing binding is ignored, as in DispVal.
    If (item Is Nothing) Then Exit Sub
    With item


      If (.画面_項目タイプ = "TextBox") Then
        Dim obj As TextBox

        obj = .画面_コントロール
        ' The text is converted by column type: a valid date, otherwise Date.MinValue; an int
        ' through ToInt; anything else as raw text.
        If (.DB_タイプ = "datetime") Then
          If IsDate(obj.Text) Then
            .FI_項目.SetValue(dataInstance, CDate(obj.Text))
          Else
            .FI_項目.SetValue(dataInstance, Date.MinValue)
          End If
        ElseIf (.DB_タイプ = "int") Then
          Call .FI_項目.SetValue(dataInstance, ToInt(obj.Text, False))
        Else
          Call .FI_項目.SetValue(dataInstance, obj.Text)
        End If

      ElseIf (.画面_項目タイプ = "MyNumeric") Then
        '2007.08.27 追加
        Dim obj As MyNumeric
        obj = .画面_コントロール
        ' Only the int column converts. Any other type stores the inner text unchanged.
        If (.DB_タイプ = "int") Then
          '2008/8/1 引数追加
          Call .FI_項目.SetValue(dataInstance, ToInt(obj.TextBox1.Text, True))
        Else
          Call .FI_項目.SetValue(dataInstance, obj.TextBox1.Text)
        End If


      ElseIf (.画面_項目タイプ = "MaskedTextBox") Then
        Dim obj As MaskedTextBox

        obj = .画面_コントロール
        If (.DB_タイプ = "datetime") Then
          If IsDate(obj.Text) Then
            .FI_項目.SetValue(dataInstance, CDate(obj.Text))
          Else
            .FI_項目.SetValue(dataInstance, Date.MinValue)
          End If
        ElseIf (.DB_タイプ = "int") Then
          .FI_項目.SetValue(dataInstance, ToInt(obj.Text, False))
        Else
          .FI_項目.SetValue(dataInstance, obj.Text)
        End If


      ElseIf (.画面_項目タイプ = "TransTextBox") Then
        Dim obj As TransTextbox
        ' The text is stored unchanged.
        obj = .画面_コントロール

        '' 置換処理はコントロール側でやる
        .FI_項目.SetValue(dataInstance, obj.Text)

      ElseIf (.画面_項目タイプ = "MyToggleList") Then
        Dim obj As MyToggleList
        obj = .画面_コントロール

        .FI_項目.SetValue(dataInstance, obj.ComboBox1.Text)

      ElseIf (.画面_項目タイプ = "My家族図_画面用") Then
        Dim my画面 As My家族図_画面用
        my画面 = .画面_コントロール

        ' The family-diagram control's data object is stored as is.
        .FI_項目.SetValue(dataInstance, my画面.m家族図Data)

      ElseIf (TypeOf .画面_コントロール Is MyCombo職員情報) Then
        Dim myCombo従業員名 As MyCombo職員情報
        myCombo従業員名 = DirectCast(.画面_コントロール, MyCombo職員情報)
        .FI_項目.SetValue(dataInstance, myCombo従業員名._Selected職員Key)


      ElseIf (.画面_項目タイプ = "ComboBox") Then
        '-------------------------------------------------------
        Dim obj As ComboBox
        obj = .画面_コントロール
        ' A list-only combo with nothing selected stores the empty marker for the column type:
        ' Date.MinValue, Integer.MinValue or "". Otherwise the selected item's internal key is
        ' converted, which mirrors DispVal's search by that key.
        If (obj.DropDownStyle = ComboBoxStyle.DropDownList) Then
          'DropDownList
          If (obj.SelectedIndex < 0) Then
            If (.DB_タイプ = "datetime") Then
              Call .FI_項目.SetValue(dataInstance, Date.MinValue)
            ElseIf (.DB_タイプ = "int") Then
              Call .FI_項目.SetValue(dataInstance, Integer.MinValue)
            Else
              Call .FI_項目.SetValue(dataInstance, "")
            End If
          Else
            Dim tmpData As cComboData
            tmpData = obj.SelectedItem
            If (.DB_タイプ = "datetime") Then
              If (IsDate(tmpData.内部キー)) Then
                Call .FI_項目.SetValue(dataInstance, CDate(tmpData.内部キー))
              Else
                Call .FI_項目.SetValue(dataInstance, Date.MinValue)
              End If
            ElseIf (.DB_タイプ = "int") Then
              Call .FI_項目.SetValue(dataInstance, ToInt(tmpData.内部キー, False))
            Else
              Call .FI_項目.SetValue(dataInstance, tmpData.内部キー)
            End If
          End If


        Else
          'TextBox
          If (.DB_タイプ = "datetime") Then
            ' An editable combo parses its typed text the same way as a TextBox.
            If IsDate(obj.Text) Then
              Call .FI_項目.SetValue(dataInstance, CDate(obj.Text))
            Else
              Call .FI_項目.SetValue(dataInstance, Date.MinValue)
            End If
          ElseIf (.DB_タイプ = "int") Then
            Call .FI_項目.SetValue(dataInstance, ToInt(obj.Text, False))
          Else
            Call .FI_項目.SetValue(dataInstance, obj.Text)
          End If
        End If


      ElseIf (TypeOf .画面_コントロール Is MyComboButton) Then
        '-----------------------------------------------------
        Dim obj As MyComboButton
        obj = .画面_コントロール

        ' Same rules as a list-only ComboBox.
        If (obj.SelectedIndex < 0) Then
          If (.DB_タイプ = "datetime") Then
            Call .FI_項目.SetValue(dataInstance, Date.MinValue)
          ElseIf (.DB_タイプ = "int") Then
            Call .FI_項目.SetValue(dataInstance, Integer.MinValue)
          Else
            Call .FI_項目.SetValue(dataInstance, "")
          End If
        Else
          Dim tmpData As cComboData
          tmpData = obj.SelectedItem

          If (.DB_タイプ = "datetime") Then
            If (IsDate(tmpData.内部キー)) Then
              Call .FI_項目.SetValue(dataInstance, CDate(tmpData.内部キー))
            Else
              Call .FI_項目.SetValue(dataInstance, Date.MinValue)
            End If
          ElseIf (.DB_タイプ = "int") Then
            Call .FI_項目.SetValue(dataInstance, ToInt(tmpData.内部キー, False))
          Else
            Call .FI_項目.SetValue(dataInstance, tmpData.内部キー)
          End If

        End If

      ElseIf (.画面_項目タイプ = "MyHistoryCombo") Then
        Dim obj As MyHistoryCombo
        obj = .画面_コントロール

        .FI_項目.SetValue(dataInstance, obj._Myデータ取得または設定)

      ElseIf (.画面_項目タイプ = "MyDate") Then
        Dim obj As MyDate
        obj = .画面_コントロール

        ' A date the control treats as null is stored as Date.MinValue, so DispVal shows it blank.
        If Not (isNullDate(obj._My日付)) Then
          .FI_項目.SetValue(dataInstance, obj._My日付)
        Else
          .FI_項目.SetValue(dataInstance, Date.MinValue)
        End If

      ElseIf (.画面_項目タイプ = "MyCalendar") Then
        Dim obj As MyCalendar
        obj = .画面_コントロール

        If Not (isNullDate(obj._Myデフォルト年月)) Then
          ' The year-month is formatted through 西暦YMD and parsed back with CDate before storing.
          .FI_項目.SetValue(dataInstance, CDate(d日付関係.西暦YMD(obj._Myデフォルト年月)))
        Else
          .FI_項目.SetValue(dataInstance, Date.MinValue)
        End If


      ElseIf (.画面_項目タイプ = "MyYubin") Then
        '-------------------------------------------------------
        Dim myYubin As MyYubin
        myYubin = .画面_コントロール

        ' Text made only of spaces and hyphens, such as an unfilled mask, becomes "".
        .FI_項目.SetValue(dataInstance, null2YubinVal(myYubin.TextBox1.Text))

      ElseIf (.画面_項目タイプ = "MyTel") Then
        Dim myTel As MyTel
        myTel = .画面_コントロール
        .FI_項目.SetValue(dataInstance, null2TelVal(myTel.TextBox1.Text))

      ElseIf (.画面_項目タイプ = "MyTime") Then
        '-------------------------------------------------------
        Dim obj As MyTime
        obj = .画面_コントロール
        ' A fixed date is prefixed so that time-only text parses: "09:30" becomes 1900/01/01
        ' 09:30. Invalid text stores Date.MinValue.
        If (IsDate("1900/01/01 " & obj.TextBox1.Text)) Then
          .FI_項目.SetValue(dataInstance, CDate("1900/01/01 " & obj.TextBox1.Text))
        Else
          .FI_項目.SetValue(dataInstance, Date.MinValue)
        End If


      ElseIf (.画面_項目タイプ = "CheckBox") Then
        '-------------------------------------------------------
        Dim obj As CheckBox
        Dim value As Boolean
        obj = .画面_コントロール
        value = obj.Checked

        If (.Is値反転) Then
          value = Not value
        End If
        ' Inversion is undone here, so the field keeps the stored meaning.
        .FI_項目.SetValue(dataInstance, value)


      ElseIf (.画面_項目タイプ = "RadioButton") Then
        '-------------------------------------------------------
        Dim obj As RadioButton
        obj = .画面_コントロール
        ' An unchecked button leaves the field alone, so only the checked button in a group sets
        ' the value.
        If (obj.Checked) Then
          .FI_項目.SetValue(dataInstance, .ラジオボタン値)
        End If


      End If
    End With

  End Sub

  ''' <summary>
  ''' Returns the input unchanged at the first character that is not a space or hyphen. "123-4567"
  ''' stays as it is, while "   -    " or "" gives "".
  ''' </summary>
  Private Shared Function null2YubinVal(ByVal value As String) As String
    For Each c As Char In value
      Select Case c
        Case " "c, "-"c
        Case Else
          Return value
      End Select
    Next
    Return ""
  End Function

  ''' <summary>
  ''' Same rule as the postal-code helper, for phone numbers.
  ''' </summary>
  Private Shared Function null2TelVal(ByVal value As String) As String
    For Each c As Char In value
      Select Case c
        Case " "c, "-"c
        Case Else
          Return value
      End Select
    Next
    Return ""
  End Function


  ''' <summary>
  ''' Branches on column type first, then on control type. A column type other than varchar, int or
  ''' datetime writes nothing.
  ''' </summary>
  Public Shared Sub SaveVal(ByRef adoObj As cAdo, ByVal item As cItemData, ByVal dataInstance As cデータ_基本)
    If (item Is Nothing) Then Exit Sub
    With item
      If (.DB_タイプ = "varchar") Then
        If (.画面_項目タイプ = "CheckBox") Then
          ' A checked box saves its on-text, and an unchecked box saves off-text derived from the
          ' first character and the text from position 3. "1.非該当" gives "2.該当", "1.あり" gives
          ' "2.なし", "2.あり" gives "1.なし", "Y.あり" gives "N.なし", and anything else gives "N.非該当".
          If ("" <> .ラジオボタン値) Then
            Dim tmpVal, tmpOnVal, tmpNumVal As String


            tmpOnVal = .ラジオボタン値
            tmpNumVal = "N.非該当"

            If (Mid(tmpOnVal, 1, 1) = "1") Then
              If (Mid(tmpOnVal, 3) = "非該当") Then
                tmpNumVal = "2.該当"
              ElseIf (Mid(tmpOnVal, 3) = "あり") Then
                tmpNumVal = "2.なし"
              End If

            ElseIf (Mid(tmpOnVal, 1, 1) = "2") Then
              If (Mid(tmpOnVal, 3) = "あり") Then
                tmpNumVal = "1.なし"
              End If
            ElseIf (Mid(tmpOnVal, 1, 1) = "Y") Then
              If (Mid(tmpOnVal, 3) = "あり") Then
                tmpNumVal = "N.なし"
              End If
            End If


            tmpVal = tmpOnVal
            ' The field is read as a Boolean, already un-inverted by ReadVal.
            If (CBool(.FI_項目.GetValue(dataInstance)) = False) Then
              tmpVal = tmpNumVal
            End If
            Call adoObj.SetString(.DB_項目名, tmpVal)

          Else
            ' With no on-text, including a box with the "反" flag, the check state is written as a
            ' boolean.
            Call adoObj.SetBoolean(.DB_項目名, .FI_項目.GetValue(dataInstance))
          End If

          '-------------------------------------------------------
        ElseIf (.画面_項目タイプ = "RadioButton") Then
          Call adoObj.SetString(.DB_項目名, .FI_項目.GetValue(dataInstance))

        Else
          ' A Boolean field bound to a varchar column is still written as a boolean.
          If (.FI_項目.FieldType.Equals(GetType(Boolean))) Then
            Call adoObj.SetBoolean(.DB_項目名, .FI_項目.GetValue(dataInstance))
          Else
            Dim maxLen As Integer
            Dim tmpVal As String

            ' The value is cut to the column length. For a TextBox whose IME is neither Disable
            ' nor KatakanaHalf the limit is halved, with half-to-even rounding: 21 gives 10.
            maxLen = .DB_長さ

            '-----------------------------------------------------
            If (TypeOf .画面_コントロール Is TextBox) Then
              Dim tmpText As TextBox
              tmpText = .画面_コントロール
              If (tmpText.ImeMode <> ImeMode.Disable) Then
                If (tmpText.ImeMode <> ImeMode.KatakanaHalf) Then
                  maxLen = maxLen / 2
                End If
              End If
            End If

            tmpVal = .FI_項目.GetValue(dataInstance)
            ' A limit of 0 means no truncation. With a limit of 10, "ABCDEFGHIJKL" is saved as
            ' "ABCDEFGHIJ".
            If (0 < maxLen) Then
              If (Len(tmpVal) > maxLen) Then
                tmpVal = Mid(tmpVal, 1, maxLen)
              End If
            End If
            Call adoObj.SetString(.DB_項目名, tmpVal)
          End If
        End If

      ElseIf (.DB_タイプ = "int") Then
        '-------------------------------------------------------
        Call adoObj.SetInt(.DB_項目名, .FI_項目.GetValue(dataInstance))

      ElseIf (.DB_タイプ = "datetime") Then
        '-------------------------------------------------------
        Call adoObj.SetDate(.DB_項目名, .FI_項目.GetValue(dataInstance))

      End If
    End With
  End Sub

End Class
