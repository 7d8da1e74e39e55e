''' <summary>
''' Base row object for a detail list. It holds one cデータ_基本 in mData and forwards LoadData,
''' Data2Screen and Screen2Data to it, while SaveData and bcInitCombo are empty hooks for
''' subclasses. AddControl_List registers each tagged control through cItemData.Add and wires its
''' change event to Event_値変更 and its click to コントロールClick; these re-raise them as this class's
''' TextChanged and Click events. Because _MeClick handles that Click event, clicking any wired
''' control sets _Selected, whose setter calls SelectedChanged to switch wColor between AliceBlue
''' and White.
''' </summary>
Public Class My詳細行_基本
    Public mData As cデータ_基本
    ''' <summary>
    ''' Backing field; any assignment through _Selected calls SelectedChanged, even when the value
    ''' does not change.
    ''' </summary>
    Dim mSelected As Boolean = False
    Public Property _Selected() As Boolean
        Get
            Return mSelected
        End Get
        Set(ByVal value As Boolean)
            mSelected = value
            ' Called after the field is stored, so overrides read the new value through _Selected.
            SelectedChanged()
        End Set
    End Property
    ''' <summary>
    ''' Starts White to match an unselected row; within this class only SelectedChanged changes it.
    ''' </summary>
    Public wColor As Color = Color.White

    ''' <summary>
    ''' Overrides that do not call the base lose the color switch; for example, _Selected = True
    ''' sets AliceBlue and False sets White.
    ''' </summary>
    Public Overridable Sub SelectedChanged()
        If _Selected Then
            wColor = Color.AliceBlue
        Else
            wColor = Color.White
        End If
    End Sub
    ''' <summary>
    ''' Handles the Click event declared below, so each click re-raised by コントロールClick also marks
    ''' the row selected; nothing here sets it back to False.
    ''' </summary>
    Private Sub _MeClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click
        _Selected = True
    End Sub
    '---------------------------------------------------------------------------------------
    Public Event TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
    ''' <summary>
    ''' Raised only from コントロールClick.
    ''' </summary>
    Public Event Click(ByVal sender As Object, ByVal e As System.EventArgs)
    ''' <summary>
    ''' Shared handler for each tagged control's click, or for its inner TextBox1 or ComboBox1,
    ''' passing that control on as sender.
    ''' </summary>
    Public Sub コントロールClick(ByVal sender As Object, ByVal e As System.EventArgs)
        RaiseEvent Click(sender, e)
    End Sub
    ''' <summary>
    ''' mData must be set beforehand; the optional arguments default to empty strings and pass
    ''' through unchanged.
    ''' </summary>
    Public Overridable Sub LoadData(Optional ByVal defaultTblName As String = "", Optional ByVal defaultFindStr As String = "", Optional ByVal defaultOrderStr As String = "")
        Me.mData.LoadData(defaultTblName, defaultFindStr, defaultOrderStr)
    End Sub
    Public Overridable Sub Data2Screen()
        mData.Data2Screen()
    End Sub
    Public Overridable Sub Screen2Data()
        mData.Screen2Data()
    End Sub

    ''' <summary>
    ''' Empty in the base, so a base row saves nothing here.
    ''' </summary>
    Public Overridable Sub SaveData()

    End Sub
    ''' <summary>
    ''' Called by AddControl_List once for each tagged ComboBox after its change handler is
    ''' attached, so subclasses can fill the list there.
    ''' </summary>
    Public Overridable Sub bcInitCombo(ByVal combo As ComboBox)

    End Sub
    ''' <summary>
    ''' Controls with an empty tag are skipped entirely: they get no item and no handlers, and types
    ''' not listed are ignored. The first TypeOf test that matches wins, so a control deriving from
    ''' a type checked earlier takes that earlier branch.
    ''' </summary>
    Public Sub AddControl_List(ByVal ctl As Control, ByVal ctlTag As String, ByRef itemList As List(Of cItemData))
        Dim citem As cItemData = Nothing
        Dim kind As String = ""
        If TypeOf ctl Is TextBox Then
            Dim ct As TextBox = DirectCast(ctl, TextBox)
            If ctlTag <> "" Then
                citem = New cItemData
                With citem
                    .画面_コントロール = ct
                End With
                kind = "TextBox"
                ' Only plain TextBoxes get the focus handler that adjusts IME mode.
                AddHandler ct.TextChanged, AddressOf Event_値変更
                AddHandler ct.GotFocus, AddressOf Event_TexBoxGotFocus_ImeOn
                AddHandler ct.Click, AddressOf コントロールClick
            End If
            '-------------
        ElseIf TypeOf ctl Is MyNumeric Then
            Dim ct As MyNumeric = DirectCast(ctl, MyNumeric)
            If ctlTag <> "" Then
                citem = New cItemData
                With citem
                    .画面_コントロール = ct
                End With
                kind = "MyNumeric"
                ' For composite controls the change comes from the inner TextBox1, so that inner
                ' box is the sender whose Visible is tested in Event_値変更.
                AddHandler ct.TextBox1.TextChanged, AddressOf Event_値変更
                AddHandler ct.Click, AddressOf コントロールClick
            End If
            '---------------

        ElseIf TypeOf ctl Is MaskedTextBox Then
            Dim ct As MaskedTextBox = DirectCast(ctl, MaskedTextBox)
            If ctlTag <> "" Then
                citem = New cItemData
                With citem
                    .画面_コントロール = ct
                End With
                kind = "MaskedTextBox"
                AddHandler ct.TextChanged, AddressOf Event_値変更
                AddHandler ct.Click, AddressOf コントロールClick
            End If
            '---------------

        ElseIf TypeOf ctl Is TransTextbox Then
            Dim ct As TransTextbox = DirectCast(ctl, TransTextbox)
            If ctlTag <> "" Then
                citem = New cItemData
                With citem
                    .画面_コントロール = ct
                End With
                kind = "TransTextBox"
                AddHandler ct.TextChanged, AddressOf Event_値変更
                AddHandler ct.Click, AddressOf コントロールClick
            End If
            '------------
        ElseIf TypeOf ctl Is MyToggleList Then
            Dim ct As MyToggleList = DirectCast(ctl, MyToggleList)
            If ctlTag <> "" Then
                citem = New cItemData
                With citem
                    .画面_コントロール = ct
                End With
                kind = "MyToggleList"
                AddHandler ct._MyChanged, AddressOf Event_値変更
                AddHandler ct.Click, AddressOf コントロールClick
            End If
            '---------------------
        ElseIf TypeOf ctl Is ComboBox Then
            Dim ct As ComboBox = DirectCast(ctl, ComboBox)
            If ctlTag <> "" Then
                citem = New cItemData
                With citem
                    .画面_コントロール = ct
                End With
                kind = "ComboBox"
                ' A DropDownList combo cannot be typed into, so selection change is its signal;
                ' editable styles report through text change instead.
                If ct.DropDownStyle = ComboBoxStyle.DropDownList Then
                    AddHandler ct.SelectedIndexChanged, AddressOf Event_値変更
                Else
                    AddHandler ct.TextChanged, AddressOf Event_値変更
                End If
                bcInitCombo(CType(ctl, ComboBox))
                AddHandler ct.Click, AddressOf コントロールClick
            End If
            '---------
        ElseIf TypeOf ctl Is Label Then
            ' Labels are registered but get no handlers, so they never raise TextChanged or Click.
            Dim ct As Label = DirectCast(ctl, Label)
            If ctlTag <> "" Then
                citem = New cItemData
                With citem
                    .画面_コントロール = ct
                End With
                kind = "Label"
            End If
            '------------
        ElseIf TypeOf ctl Is MyHistoryCombo Then
            Dim ct As MyHistoryCombo = DirectCast(ctl, MyHistoryCombo)
            If ctlTag <> "" Then
                citem = New cItemData
                With citem
                    .画面_コントロール = ct
                End With
                kind = "MyHistoryCombo"
                ' Both selection and text events feed the same handler, and the click comes from
                ' the inner ComboBox1.
                AddHandler ct._MySelectedValueChanged, AddressOf Event_値変更
                AddHandler ct._MyTextChanged, AddressOf Event_値変更
                AddHandler ct.ComboBox1.Click, AddressOf コントロールClick
            End If
            '-------------
        ElseIf TypeOf ctl Is CheckBox Then
            Dim ct As CheckBox = DirectCast(ctl, CheckBox)
            If ctlTag <> "" Then
                citem = New cItemData
                With citem
                    .画面_コントロール = ct
                End With
                kind = "CheckBox"
                AddHandler ct.CheckedChanged, AddressOf Event_値変更
                AddHandler ct.Click, AddressOf コントロールClick
            End If
            '----------------------
        ElseIf TypeOf ctl Is RadioButton Then
            Dim ct As RadioButton = DirectCast(ctl, RadioButton)
            If ctlTag <> "" Then
                citem = New cItemData
                With citem
                    .画面_コントロール = ct
                End With
                kind = "RadioButton"
                AddHandler ct.CheckedChanged, AddressOf Event_値変更
                AddHandler ct.Click, AddressOf コントロールClick
                ' Both handlers run on one click, in the order added: first the row's Click, then
                ' the Shift check.
                AddHandler ct.Click, AddressOf Event_ラジオボタンのチェッククリア
            End If
            '-------------

        ElseIf TypeOf ctl Is MyDate Then
            Dim ct As MyDate = DirectCast(ctl, MyDate)
            If ctlTag <> "" Then
                citem = New cItemData
                With citem
                    .画面_コントロール = ct
                End With
                ' Every tagged MyDate is forced to width 126 at registration, whatever width it
                ' had before.
                ct.Width = 126
                kind = "MyDate"
                AddHandler ct.TextBox1.TextChanged, AddressOf Event_値変更
                AddHandler ct.TextBox1.Click, AddressOf コントロールClick
            End If
            '---------

        ElseIf TypeOf ctl Is MyTime Then
            Dim ct As MyTime = DirectCast(ctl, MyTime)
            If ctlTag <> "" Then
                citem = New cItemData
                With citem
                    .画面_コントロール = ct
                End With
                kind = "MyTime"
                AddHandler ct.TextBox1.TextChanged, AddressOf Event_値変更
                AddHandler ct.TextBox1.Click, AddressOf コントロールClick
            End If
            '-----------

        ElseIf TypeOf ctl Is MyCalendar Then
            Dim ct As MyCalendar = DirectCast(ctl, MyCalendar)
            If ctlTag <> "" Then
                citem = New cItemData
                With citem
                    .画面_コントロール = ct
                End With
                kind = "MyCalendar"
                ' _MyClick has its own signature, so it goes through the adapter
                ' Event_値変更_MyCalendar.
                AddHandler ct._MyClick, AddressOf Event_値変更_MyCalendar
                AddHandler ct.Click, AddressOf コントロールClick
            End If
            '------------
        ElseIf TypeOf ctl Is MyYubin Then
            Dim ct As MyYubin = DirectCast(ctl, MyYubin)
            If ctlTag <> "" Then
                citem = New cItemData
                With citem
                    .画面_コントロール = ct
                End With
                kind = "MyYubin"
                AddHandler ct.TextBox1.TextChanged, AddressOf Event_値変更
                AddHandler ct.TextBox1.Click, AddressOf コントロールClick
            End If
            '------------
        ElseIf TypeOf ctl Is MyTel Then
            Dim ct As MyTel = DirectCast(ctl, MyTel)
            If ctlTag <> "" Then
                citem = New cItemData
                With citem
                    .画面_コントロール = ct
                End With
                kind = "MyTel"
                AddHandler ct.TextBox1.TextChanged, AddressOf Event_値変更
                AddHandler ct.TextBox1.Click, AddressOf コントロールClick
            End If

        End If
        ' citem exists only when a listed type matched and the tag was non-empty, so this check
        ' limits cItemData.Add to registered controls; Add receives ctl, kind and ctlTag directly.
        If Not citem Is Nothing Then
            If ctlTag <> "" Then
                With citem
                End With
                '-------------
                cItemData.Add(itemList, ctl, kind, ctlTag, Nothing)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Change events from controls that are not visible are dropped; in WinForms a child of a
    ''' hidden parent also reports Visible False. The sender must be a Control or the cast throws.
    ''' </summary>
    Public Overridable Sub Event_値変更(ByVal sender As Object, ByVal e As System.EventArgs)
        If CType(sender, Control).Visible Then
            RaiseEvent TextChanged(sender, e)
        End If
    End Sub
    Public Overridable Sub Event_値変更_MyCalendar(ByVal sender As MyCalendar, ByVal clickDate As Date, ByVal dayList() As Boolean)
        ' Drops the date and day flags and passes a new empty EventArgs on.
        Event_値変更(sender, New EventArgs)
    End Sub
    ''' <summary>
    ''' Attached only to TextBoxes; fields set to Disable or KatakanaHalf keep their mode, while any
    ''' other mode, such as Off, becomes On when the box gets focus.
    ''' </summary>
    Public Overridable Sub Event_TexBoxGotFocus_ImeOn(ByVal sender As Object, ByVal e As System.EventArgs)
        With CType(sender, TextBox)
            If .ImeMode <> Windows.Forms.ImeMode.Disable AndAlso _
                .ImeMode <> Windows.Forms.ImeMode.KatakanaHalf Then
                .ImeMode = Windows.Forms.ImeMode.On
            End If
        End With

    End Sub
    ''' <summary>
    ''' Runs after the click has checked the button, so Checked is normally True here. Holding Shift
    ''' unchecks it, which can leave the group with nothing selected, and CheckedChanged then
    ''' reaches Event_値変更 again.
    ''' </summary>
    Private Sub Event_ラジオボタンのチェッククリア(ByVal sender As Object, ByVal e As System.EventArgs)
        With CType(sender, RadioButton)
            If .Checked Then
                If My.Computer.Keyboard.ShiftKeyDown Then
                    .Checked = False
                End If
                'チェックが付く直前だったらシフトを押してれば戻す
            End If
        End With
    End Sub
End Class
