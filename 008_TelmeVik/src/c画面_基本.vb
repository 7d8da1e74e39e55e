' A base class for data-entry screens on a WinForms client form. It finds the tagged controls on
' the form and registers them. It also wires their change events, so that any edit marks the
' screen as updated and switches the New, Save, Delete, Print and Clear buttons. Button clicks
' follow one path: Click_保存ボタン runs Screen2Data, then IsDataOK, then データ保存確認, and that function
' asks the user and calls the Invoke* methods, which work on the object returned by Getデータ_基本. The
' shared state is mIsUpdate, the Data2Screen suppression flag and mClick保存ボタン_ステータス, which callers
' read after they start an internal save. Shared helpers also limit the number of lines a
' multiline TextBox may hold.
Imports System.Runtime.InteropServices
Imports TelmeVik.cブラックボックス
Imports System.Text

Public MustInherit Class c画面_基本
    ''' <summary>
    ''' Raised only by 画面_基本_CallSwapScreen, which passes on the sender and arguments it receives.
    ''' </summary>
    Public Event _MySwapScreen As EventHandler
    ''' <summary>
    ''' フォームのクライアント側のUserControlに定義されたイベント処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Public Sub 画面_基本_CallSwapScreen(sender As Object, e As EventArgs)
        ' With no subscribers, RaiseEvent does nothing.
        RaiseEvent _MySwapScreen(sender, e)
    End Sub

    Public MustOverride Sub クライアントForm_Myプログラム開始()
    '20110622 for ユーザー切り替え
    Public MustOverride Sub クライアントForm_Nothing()
    Public MustOverride Function Getフォーム_クライアント() As Form
    ''' <summary>
    ''' The data object behind the screen. Click_保存ボタン and InvokeScreen2Data allow it to be Nothing.
    ''' InvokeData2Screen, InvokeClearData, the Invoke*Data functions, Click_新規ボタン's copy path, and
    ''' SetForm削除/印刷/クリアボタン when their button exists all dereference it directly.
    ''' </summary>
    Public MustOverride Function Getデータ_基本() As cデータ_基本
    Public MustOverride Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
    ''' <summary>
    ''' Click_保存ボタン calls this after Screen2Data succeeds. It passes True when 更新キー is empty. A
    ''' False result ends the save with エラーによる失敗.
    ''' </summary>
    Public MustOverride Function IsDataOK(ByVal isNew As Boolean) As Boolean

    ''' <summary>
    ''' Filled by the parameterless CreateControlList. Repeated calls append to the same list and
    ''' return the same object each time.
    ''' </summary>
    Private mItemList As New List(Of cItemData)

    ''' <summary>
    ''' While this is True, every SetForm*ボタン method returns without touching its button. As a
    ''' result, the IsUpdate setter cannot switch buttons while the screen is being refilled.
    ''' </summary>
    Private mIsData2Screen時の表示抑制 As Boolean 'Data2Screen実行中に発生するImeModeの変更を抑制する
    ''' <summary>
    ''' True only while 画面遷移_直前確認 runs the pending-save check and resets the user list.
    ''' </summary>
    Public Is他の画面へ移ろうとしているとき As Boolean

    ''' <summary>
    ''' AddControl_List stores plain Buttons here by their tag. A MyButton with the same tag gets
    ''' its click handler but is never stored, so the SetForm*ボタン methods do not change its Enabled
    ''' state.
    ''' </summary>
    Public mBtn新規 As Button = Nothing
    Public mBtn保存 As Button = Nothing
    Public mBtn削除 As Button = Nothing
    Public mBtn印刷 As Button = Nothing
    Public mBtnクリア As Button = Nothing

    Public Overridable ReadOnly Property 画面_背景Picture As System.Windows.Forms.PictureBox
        Get
            ' Nothing by default. Derived screens may override it.
            Return Nothing
        End Get
    End Property
    Public ReadOnly Property IsData2Screen処理中() As Boolean
        Get
            Return mIsData2Screen時の表示抑制
        End Get
    End Property
    ''' <summary>
    ''' Sets the same flag that InvokeData2Screen raises. If left True, it blocks all SetForm*ボタン
    ''' updates until it is cleared.
    ''' </summary>
    Public Sub s_set共通コントロール_メッセージ抑止フラグ(value As Boolean)
        mIsData2Screen時の表示抑制 = value
    End Sub
    ''' <summary>
    ''' The first InvokeData2Screen call sets this so that InvokeAddHandler runs only once. If
    ''' outside code resets it to False, the next InvokeData2Screen calls InvokeAddHandler again.
    ''' </summary>
    Public IsInvokeData2Screen初回呼び出し後 As Boolean

    Private mIsUpdate As Boolean
    ''' <summary>
    ''' Example: typing in a tagged TextBox calls Event_値変更, which sets this to True. That enables
    ''' Save and disables New. A successful save sets it to False and reverses both.
    ''' InvokeData2Screen and InvokeClearData write mIsUpdate directly and skip these toggles.
    ''' </summary>
    Public Overridable Property IsUpdate() As Boolean
        Get
            Return mIsUpdate
        End Get
        Set(ByVal value As Boolean)
            mIsUpdate = value

            If value = False Then
                SetForm保存ボタン(False)
                SetForm新規ボタン(True)
            Else
                SetForm保存ボタン(True)
                SetForm新規ボタン(False)
            End If

        End Set
    End Property

    Public Property モーダルダイアログから起動() As Boolean
    ''' <summary>
    ''' Hides only the direct children of the client form. 初期処理前_コントロール全表示 shows them again
    ''' afterwards.
    ''' </summary>
    Public Sub 初期処理前_コントロール非表示()

        Dim frm As Form = Getフォーム_クライアント()
        For Each c As Control In frm.Controls
            c.Visible = False
        Next
    End Sub
    ''' <summary>
    ''' Shows each direct child of the form again and repaints it. Controls in the skip list are
    ''' left exactly as they are.
    ''' </summary>
    Public Sub 初期処理前_コントロール全表示(Optional ByRef i非表示継続コントロールリスト As List(Of Control) = Nothing)
        Dim frm As Form = Getフォーム_クライアント()

        Const CONST_CTL常に非表示_IconID As String = "Iconサービス種類"
        Dim isSkip As Boolean
        For Each c As Control In frm.Controls
            isSkip = False
            If i非表示継続コントロールリスト IsNot Nothing Then
                For Each cSkip As Control In i非表示継続コントロールリスト
                    ' The match is by Equals, so the skip list must hold the same control
                    ' instances that are on the form.
                    If cSkip.Equals(c) Then
                        isSkip = True
                        Exit For
                    End If
                Next
            End If
            If isSkip = False Then
                ' Any control whose name begins with Iconサービス種類 is hidden instead. For example,
                ' Iconサービス種類1 stays hidden, while Iconサービス種類 appearing later in a name does not
                ' count.
                c.Visible = Not Mid(c.Name, 1, Len(CONST_CTL常に非表示_IconID)) = CONST_CTL常に非表示_IconID
                c.Refresh()
            End If
        Next
    End Sub
    ''' <summary>
    ''' Copies the array into a List and delegates to the list overload. Passing Nothing here makes
    ''' the For Each throw.
    ''' </summary>
    Public Sub 初期処理前_コントロール全表示(ByRef i非表示継続コントロールリスト() As Control)
        Dim lst As New List(Of Control)
        For Each ciStop As Control In i非表示継続コントロールリスト
            lst.Add(ciStop)
        Next
        初期処理前_コントロール全表示(lst)
    End Sub

    ''' <summary>
    ''' Sets the enabled state of the form's direct children. Tag and name rules override isEnable:
    ''' New is always enabled, Save is always disabled, and tab controls stay enabled with no tab
    ''' stop. Controls in the ignore list are skipped completely.
    ''' </summary>
    Public Overridable Sub 初期状態_コントロール全有効化(ByVal isEnable As Boolean, Optional ByVal i無視するコントロールリスト() As Control = Nothing)

        Dim frm As Form = Getフォーム_クライアント()
        For Each c As Control In frm.Controls
            If i無視するコントロールリスト IsNot Nothing Then
                Dim isExit As Boolean = False
                For Each ci無視コントロール As Control In i無視するコントロールリスト
                    If ci無視コントロール.Equals(c) Then
                        isExit = True
                        Exit For
                    End If
                Next
                If isExit Then
                    Continue For
                End If
            End If

            ' Hidden controls are not touched, so they keep whatever Enabled value they already
            ' had.
            If c.Visible Then

                ' An untagged control gives an empty or null string, which never equals 新規 or 保存,
                ' so it falls through to the name checks.
                If "新規" = CStr(c.Tag) Then
                    c.Enabled = True
                    ' When the rest of the screen is being disabled, focus is moved to the enabled
                    ' New button.
                    If Not isEnable Then
                        c.Focus()
                    End If
                ElseIf "保存" = CStr(c.Tag) Then
                    c.Enabled = False
                ElseIf InStr(c.Name, "MyTabSheet") > 0 Then
                    '常に有効と同様
                    c.TabStop = False
                    c.Enabled = True
                ElseIf InStr(c.Name, "Myタブ_Side") > 0 OrElse InStr(c.Name, "Myタブ_リスト選択") > 0 Then
                    c.TabStop = False

                    c.Enabled = True

                Else
                    c.Enabled = isEnable
                    If "PictureBox1" = c.Name Then
                        c.TabStop = False
                    End If
                End If
            End If
        Next

        If isEnable Then
            frm.Cursor = Cursors.Default
        Else
            frm.Cursor = Cursors.Default
        End If

    End Sub

    ''' <summary>
    ''' Saves the designed size of the client form into Run and then shrinks the form to 1 by 1
    ''' pixel. It walks the list returned by mComSub.GetChildControlsList and registers each control
    ''' in mItemList through AddControl_List.
    ''' </summary>
    Public Overridable Function CreateControlList() As List(Of cItemData)
        Dim frm As Form = Getフォーム_クライアント()

        With frm
            Run.クライアントForm_初期Width = .Width
            Run.クライアントForm_初期Height = .Height
            ' From here on, the values stored in Run are the only record of the designed width and
            ' height.
            .StartPosition = FormStartPosition.Manual
            .Width = 1
            .Height = 1
        End With
        Dim lst As ArrayList = mComSub.GetChildControlsList(frm, True)
        For Each c As Control In lst
            ' The tag text passed on decides whether AddControl_List registers the control at all.
            Dim ctlTag As String = fc.s文字関係.Null2String(CStr(c.Tag))
            AddControl_List(c, ctlTag, mItemList)
        Next
        Return mItemList

    End Function
    ''' <summary>
    ''' タブ1枚の場合のリストボックス作成 20110623
    ''' </summary>
    ''' <param name="tabControls"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overridable Function CreateControlList(ByVal tabControls As TabPage) As List(Of cItemData)
        ' Builds a new list for the controls of a single tab page. It leaves mItemList and the
        ' form size alone.
        Dim retList As New List(Of cItemData)
        Dim frm As TabPage = tabControls
        Dim lst As ArrayList = mComSub.GetChildControlsList(frm, True)
        For Each c As Control In lst
            Dim ctlTag As String = fc.s文字関係.Null2String(CStr(c.Tag))
            AddControl_List(c, ctlTag, retList)
        Next
        Return retList
    End Function

    ''' <summary>
    ''' For a recognised control with a non-empty tag, creates an item, wires the handler that fires
    ''' on value changes and adds it to itemList. Buttons are handled differently, by their exact
    ''' tag: they are stored and wired but not added to the list.
    ''' </summary>
    Public Sub AddControl_List(ByVal ctl As Control, ByVal ctlTag As String, ByRef itemList As List(Of cItemData))
        Dim item As cItemData = Nothing
        Dim kind As String = ""

        ' The type tests run in order and the first match wins. A type tested earlier therefore
        ' takes priority over a base type tested later, for example MyCombo職員情報 before ComboBox.
        If TypeOf ctl Is TextBox Then
            Dim c As TextBox = ctl
            If Not "" = ctlTag Then
                item = New cItemData

                With item
                    .画面_コントロール = c
                End With
                kind = "TextBox"
                ' A TextBox gets four handlers: change tracking, IME on focus, line-limit trimming
                ' on TextChanged and the Enter check on KeyDown. KeyDown runs before the resulting
                ' TextChanged, so the character saved in mSelChar is ready when trimming runs.
                AddHandler c.TextChanged, AddressOf Event_値変更
                AddHandler c.GotFocus, AddressOf Event_TexBoxGotFocus_ImeOn

                AddHandler c.TextChanged, AddressOf Event_TextBox_値変更
                AddHandler c.KeyDown, AddressOf Event_TextBox_文字入力

            End If
        ElseIf TypeOf ctl Is MyNumeric Then
            Dim c As MyNumeric = ctl
            If Not "" = ctlTag Then
                item = New cItemData

                With item
                    .画面_コントロール = c
                End With
                kind = "MyNumeric"
                ' For MyNumeric, MyDate, MyTime, MyYubin and MyTel, the handler is on the inner
                ' TextBox1 and not on the outer control.
                AddHandler c.TextBox1.TextChanged, AddressOf Event_値変更
            End If
        ElseIf TypeOf ctl Is MaskedTextBox Then
            Dim c As MaskedTextBox = ctl
            If Not "" = ctlTag Then
                item = New cItemData

                With item
                    .画面_コントロール = c
                End With
                kind = "MaskedTextBox"
                AddHandler c.TextChanged, AddressOf Event_値変更
            End If
        ElseIf TypeOf ctl Is TransTextbox Then
            Dim c As TransTextbox = ctl
            If Not "" = ctlTag Then
                item = New cItemData

                With item
                    .画面_コントロール = c
                End With
                kind = "TransTextBox"
                AddHandler c.TextChanged, AddressOf Event_値変更
            End If
        ElseIf TypeOf ctl Is MyToggleList Then
            Dim c As MyToggleList = ctl
            If Not "" = ctlTag Then
                item = New cItemData

                With item
                    .画面_コントロール = c
                End With
                kind = "MyToggleList"
                AddHandler c._MyChanged, AddressOf Event_値変更
            End If
        ElseIf TypeOf ctl Is My家族図_画面用 Then
            Dim c As My家族図_画面用 = ctl
            If Not "" = ctlTag Then
                item = New cItemData

                With item
                    .画面_コントロール = c
                End With
                kind = "My家族図_画面用"
                AddHandler c._MyChanged, AddressOf Event_値変更
            End If
        ElseIf TypeOf ctl Is MyCombo職員情報 Then
            Dim c As MyCombo職員情報 = ctl

            If Not "" = ctlTag Then
                item = New cItemData

                With item
                    .画面_コントロール = c
                End With

                ' Forcing DropDownList means only a selection change counts as an edit. For this
                ' type and for MyComboButton, kind stays empty.
                c.DropDownStyle = ComboBoxStyle.DropDownList
                AddHandler c.SelectedIndexChanged, AddressOf Event_値変更
                c._InitCombo()
            End If
        ElseIf TypeOf ctl Is ComboBox Then
            Dim c As ComboBox = ctl
            If Not "" = ctlTag Then
                item = New cItemData
                With item
                    .画面_コントロール = c
                End With
                kind = "ComboBox"
                ' A DropDownList combo is tracked by selection. An editable combo is tracked by
                ' its text, so typing also marks the screen as updated. The derived class fills it
                ' in bcInitCombo.
                If c.DropDownStyle = ComboBoxStyle.DropDownList Then
                    AddHandler c.SelectedIndexChanged, AddressOf Event_値変更
                Else
                    AddHandler c.TextChanged, AddressOf Event_値変更
                End If

                bcInitCombo(c)
            End If
        ElseIf TypeOf ctl Is MyComboButton Then
            Dim c As MyComboButton = ctl
            If Not "" = ctlTag Then
                item = New cItemData

                With item
                    .画面_コントロール = c
                End With

                AddHandler c.SelectedIndexChanged, AddressOf Event_値変更
            End If
        ElseIf TypeOf ctl Is Label Then
            Dim c As Label = ctl
            If Not "" = ctlTag Then
                item = New cItemData
                With item
                    .画面_コントロール = c
                End With
                kind = "Label"
            End If
        ElseIf TypeOf ctl Is MyHistoryCombo Then
            Dim c As MyHistoryCombo = ctl
            If Not "" = ctlTag Then
                item = New cItemData
                With item
                    .画面_コントロール = c
                End With
                kind = "MyHistoryCombo"
                AddHandler c._MySelectedValueChanged, AddressOf Event_値変更
                AddHandler c._MyTextChanged, AddressOf Event_値変更
            End If
        ElseIf TypeOf ctl Is CheckBox Then
            Dim c As CheckBox = ctl
            If Not "" = ctlTag Then
                item = New cItemData
                With item
                    .画面_コントロール = c
                End With
                kind = "CheckBox"
                AddHandler c.CheckedChanged, AddressOf Event_値変更
            End If
        ElseIf TypeOf ctl Is RadioButton Then
            Dim c As RadioButton = ctl
            If Not "" = ctlTag Then
                item = New cItemData
                With item
                    .画面_コントロール = c
                End With
                kind = "RadioButton"
                AddHandler c.CheckedChanged, AddressOf Event_値変更
                ' Radio buttons also get the click handler that lets a Shift-click clear them.
                AddHandler c.Click, AddressOf Event_ラジオボタンのチェッククリア
            End If
        ElseIf TypeOf ctl Is MyDate Then
            Dim c As MyDate = ctl
            If Not "" = ctlTag Then
                item = New cItemData
                With item
                    .画面_コントロール = c
                End With
                ' Every tagged MyDate is resized to a width of 126, whatever its designed width
                ' was.
                c.Width = 126
                kind = "MyDate"
                AddHandler c.TextBox1.TextChanged, AddressOf Event_値変更
            End If
        ElseIf TypeOf ctl Is MyTime Then
            Dim c As MyTime = ctl
            If Not "" = ctlTag Then
                item = New cItemData
                With item
                    .画面_コントロール = c
                End With
                kind = "MyTime"
                AddHandler c.TextBox1.TextChanged, AddressOf Event_値変更
            End If
        ElseIf TypeOf ctl Is MyCalendar Then
            Dim c As MyCalendar = ctl
            If Not "" = ctlTag Then
                item = New cItemData
                With item
                    .画面_コントロール = c
                End With
                kind = "MyCalendar"
                ' The calendar click event has its own signature, so it goes through an adapter
                ' that calls Event_値変更.
                AddHandler c._MyClick, AddressOf Event_値変更_MyCalendar
            End If
        ElseIf TypeOf ctl Is MyYubin Then
            Dim c As MyYubin = ctl
            If Not "" = ctlTag Then
                item = New cItemData
                With item
                    .画面_コントロール = c
                End With
                kind = "MyYubin"
                AddHandler c.TextBox1.TextChanged, AddressOf Event_値変更
            End If
        ElseIf TypeOf ctl Is MyTel Then
            Dim c As MyTel = ctl
            If Not "" = ctlTag Then
                item = New cItemData
                With item
                    .画面_コントロール = c
                End With
                kind = "MyTel"
                AddHandler c.TextBox1.TextChanged, AddressOf Event_値変更
            End If

        ElseIf TypeOf ctl Is System.Windows.Forms.Button Then
            ' Only the five exact tags are recognised. Each matched button is stored, wired and
            ' disabled, and item stays Nothing, so buttons never reach the list.
            Dim c As Button = ctl
            If "新規" = ctlTag Then
                Me.mBtn新規 = c
                AddHandler c.Click, AddressOf Click_新規ボタン
                c.Enabled = False
            ElseIf "保存" = ctlTag Then
                Me.mBtn保存 = c
                AddHandler c.Click, AddressOf Click_保存ボタン
                c.Enabled = False
            ElseIf "削除" = ctlTag Then
                Me.mBtn削除 = c
                AddHandler c.Click, AddressOf Click_削除ボタン
                c.Enabled = False
            ElseIf "印刷" = ctlTag Then
                Me.mBtn印刷 = c
                AddHandler c.Click, AddressOf Click_印刷ボタン
                c.Enabled = False
            ElseIf "クリア" = ctlTag Then
                Me.mBtnクリア = c
                AddHandler c.Click, AddressOf Click_クリアボタン
                c.Enabled = False
            End If
        ElseIf TypeOf ctl Is MyButton Then
            Dim c As MyButton = ctl
            If "新規" = ctlTag Then
                AddHandler c._MyClick, AddressOf Click_新規ボタン
                c.Enabled = False
            ElseIf "保存" = ctlTag Then
                AddHandler c._MyClick, AddressOf Click_保存ボタン
                c.Enabled = False
            ElseIf "削除" = ctlTag Then
                AddHandler c._MyClick, AddressOf Click_削除ボタン
                c.Enabled = False
            ElseIf "印刷" = ctlTag Then
                AddHandler c._MyClick, AddressOf Click_印刷ボタン
                c.Enabled = False
            ElseIf "クリア" = ctlTag Then
                AddHandler c._MyClick, AddressOf Click_クリアボタン
                c.Enabled = False
            End If
        ElseIf TypeOf ctl Is TrackBar Then
            Dim c As TrackBar = ctl
            If Not "" = ctlTag Then
                item = New cItemData

                With item
                    .画面_コントロール = c
                End With
                kind = "TrackBar"
                AddHandler c.ValueChanged, AddressOf Event_値変更
            End If
        End If

        ' Only tagged controls of the types above reach this point.
        If item IsNot Nothing Then
            If "" <> ctlTag Then
                With item
                End With
                '2008/03/18
                ItemList追加直前(ctl, ctlTag)
                ' ItemList追加直前 runs before cItemData.Add, so an override sees each control before
                ' it enters the list.
                cItemData.Add(itemList, ctl, kind, ctlTag, Nothing)
            End If

        End If
    End Sub
    Public Overridable Sub ItemList追加直前(ByVal ctl As Control, ByVal tag As String)

    End Sub
    Public Overridable Function Get選択リスト_タブ_クライアント() As MyTabButton
        Return Nothing
    End Function

    ''' <summary>
    ''' Matches by Name and not by instance. If two items share a name, only the first one is
    ''' removed.
    ''' </summary>
    Private Sub RemoveControl_List(ByVal removeCtl As Control)

        For i As Integer = 0 To mItemList.Count - 1
            If mItemList(i).画面_コントロール.Name = removeCtl.Name Then
                mItemList.RemoveAt(i)
                Exit For
            End If
        Next

    End Sub

    Private Sub AddButton(ByVal ctl As Button, ByVal tagStr As String)
        ' Passes Nothing for the list. For a Button no item is created, so the list is never used.
        AddControl_List(ctl, tagStr, Nothing)
    End Sub

    Public Overridable Sub bcInitCombo(combo As ComboBox)

    End Sub


    ''' <summary>
    ''' Edits to hidden controls are ignored, so filling hidden fields does not mark the screen as
    ''' updated. The Clear button is also enabled whenever IsUpdate becomes True.
    ''' </summary>
    Public Overridable Sub Event_値変更(ByVal sender As Object, ByVal e As EventArgs)
        If DirectCast(sender, Control).Visible Then
            IsUpdate = True
            SetFormクリアボタン(True)
        End If
    End Sub

    Public Overridable Sub Event_値変更_MyCalendar(sender As MyCalendar, clickDate As DateTime, dayList As Boolean())
        Event_値変更(sender, New System.EventArgs)
    End Sub

    Private Sub Event_ラジオボタンのチェッククリア(ByVal sender As Object, ByVal e As EventArgs)
        Dim rad As RadioButton = CType(sender, RadioButton)
        If rad.Checked Then
            'コントロール全部から、自分以外のラジオボタンを外す
            If My.Computer.Keyboard.ShiftKeyDown Then
                rad.Checked = False
                rad.TabStop = True
            Else
                ' Every other radio button in the same parent is taken out of the tab order, which
                ' leaves the checked one as the group's tab stop.
                For Each c As Control In rad.Parent.Controls
                    If TypeOf c Is RadioButton Then
                        Dim c2 As RadioButton = CType(c, RadioButton)
                        If rad.Equals(c2) Then
                            Continue For
                        Else
                            c2.TabStop = False
                        End If
                    End If
                Next
            End If
        End If
    End Sub

    '文字の削除が原因でのChangeイベント
    Private Sub Event_TextBox_値変更(ByVal sender As Object, ByVal e As EventArgs)
        ' Passes the shared reentrancy flag and the character captured at KeyDown by reference, so
        ' the helper can set and clear both.
        f_TextChanged_テキストボックス_行数制限(sender, e, mIs文字削除中, mSelChar)
    End Sub

    ''' <summary>
    ''' Trims a multiline TextBox back to its line limit after a change. It returns False for
    ''' anything that is not a multiline TextBox, or when the limit is 0 and the Tag does not give
    ''' one. Otherwise it returns True.
    ''' </summary>
    Public Shared Function f_TextChanged_テキストボックス_行数制限(ByVal sender As Object, ByVal e As EventArgs _
        , ByRef ioIs文字削除中 As Boolean, ByRef ioKeyDownイベント発生時の範囲選択の文字列 As String _
        , Optional ByVal i最大行数 As Integer = 0) As Boolean

        If Not TypeOf sender Is TextBox Then Return False

        Dim tbox As TextBox = CType(sender, TextBox)
        If tbox.Multiline = False Then Return False

        Dim 最大行数 As Integer = i最大行数
        If 最大行数 = 0 Then
            ' The limit comes from the last comma-separated piece of the Tag, when that piece
            ' starts with L in either case. For example, a Tag of 住所,L5 gives a limit of 5. An
            ' explicit i最大行数 other than 0 skips this step.
            If tbox.Tag Is Nothing OrElse "" = CStr(tbox.Tag) Then
                Return False
            Else
                Dim a() As String = Split(CStr(tbox.Tag), ",")
                If "L" <> UCase(Mid(a(a.Length - 1), 1, 1)) Then
                    Return False
                End If
                最大行数 = fc.ToInt(Mid(a(a.Length - 1), 2), False)
            End If
        End If

        ' A limit that resolves to 0 or below means there is no trimming, but the function still
        ' returns True.
        If 0 < 最大行数 Then
            Dim i行数 As Integer = SendMessage(tbox.Handle, EM_GETLINECOUNT, 0, 0)
            If 最大行数 < i行数 Then

                ' Reassigning Text below raises TextChanged again. The nested call sees this flag
                ' set and returns without trimming a second time.
                If Not ioIs文字削除中 Then
                    ioIs文字削除中 = True
                    Dim focused As Boolean = tbox.Focused
                    Dim visible As Boolean = tbox.Visible
                    ' The box is hidden while its text is edited. Its previous visibility is
                    ' restored afterwards, and focus is given back only if it had focus before.
                    tbox.Visible = False
                    Do While 最大行数 < i行数
                        ' Each pass deletes the character just before the caret. At position 0 it
                        ' deletes the first character instead.
                        tbox.SelectionStart = Math.Max(0, tbox.SelectionStart - 1)
                        tbox.SelectionLength = 1
                        tbox.SelectedText = ""
                        i行数 = SendMessage(tbox.Handle, EM_GETLINECOUNT, 0, 0)

                        If 最大行数 < i行数 Then
                            Dim i As Integer = tbox.SelectionStart
                            Dim s As String = tbox.Text
                            tbox.Text = ""
                            tbox.Text = s
                            tbox.SelectionStart = i
                        End If

                        ' Puts back the single-byte character that was selected when the key was
                        ' pressed. The string is then cleared so later passes do not insert it
                        ' again.
                        If IsNothing(ioKeyDownイベント発生時の範囲選択の文字列) = False AndAlso "" <> ioKeyDownイベント発生時の範囲選択の文字列 Then
                            tbox.SelectedText = ioKeyDownイベント発生時の範囲選択の文字列
                            ioKeyDownイベント発生時の範囲選択の文字列 = ""
                        End If
                        i行数 = SendMessage(tbox.Handle, EM_GETLINECOUNT, 0, 0)
                    Loop
                    tbox.Visible = visible
                    If tbox.Visible Then
                        If focused Then tbox.Focus()
                    End If
                    ioIs文字削除中 = False
                End If
            End If
        End If

        ' Also reached when the box is within its limit, or when trimming is already running
        ' higher up the call stack.
        Return True

    End Function
    ''' <summary>
    ''' 複数行のテキストボックスデータ初期設定
    ''' 行数制限  20170628
    ''' </summary>
    ''' <param name="tbox"></param>
    ''' <param name="i最大_行数"></param>
    ''' <param name="i値"></param>
    ''' <remarks></remarks>
    Public Shared Sub s_Init複数行テキストボックス_データ初期設定(tbox As TextBox, i最大_行数 As Integer, i値 As String)
        ' Sets the shared flag so that TextChanged trimming in any screen stays idle while the
        ' value is loaded.
        mIs文字削除中 = True
        tbox.Text = i値
        ' A limit of 0 means the value is loaded as it is.
        If 0 = i最大_行数 Then
            mIs文字削除中 = False
            Return
        End If
        Do While True
            Dim i行数 As Integer = SendMessage(tbox.Handle, EM_GETLINECOUNT, 0, 0)

            If i行数 <= i最大_行数 Then
                Exit Do
            End If

            ' Each pass drops the last character and then counts again, so the value is cut at the
            ' first length that fits within the limit.
            tbox.Text = Mid(tbox.Text, 1, Len(tbox.Text) - 1)
        Loop
        mIs文字削除中 = False
    End Sub

    ''' <summary>
    ''' Used only as the Msg argument, which the local SendMessage ignores.
    ''' </summary>
    Private Const EM_GETLINECOUNT As Integer = &HBA
    Private Const EM_REPLACESEL As Integer = 194
    ''' <summary>EM_GETLINECOUNT, the only message sent here, answered by the box itself (user32 is not there under Mono; Mono numbers the lines from 1, so the count is taken from the first line's number).</summary>
    Private Shared Function SendMessage(ByVal hWnd As IntPtr, ByVal Msg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer
        Dim t As TextBoxBase = DirectCast(Control.FromHandle(hWnd), TextBoxBase)
        Return t.GetLineFromCharIndex(t.TextLength) - t.GetLineFromCharIndex(0) + 1
    End Function


    ''' <summary>
    ''' Shared, so one trimming operation in any screen pauses trimming in all of them.
    ''' </summary>
    Private Shared mIs文字削除中 As Boolean

    Private Sub Event_TextBox_文字入力(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

        ' Kept for the TextChanged that follows this key press, where the line-limit trimming may
        ' put it back.
        mSelChar = f_KeyDown_テキストボックス_最大行数(sender, e)
    End Sub
    ''' <summary>
    ''' 複数行の文字数制限をする  20170216
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function f_KeyDown_テキストボックス_最大行数(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs _
                                                             , Optional i最大行数 As Integer = 0) As String
        ' Blocks an Enter key that would push a limited multiline TextBox past its line limit,
        ' using the same Tag rule as the TextChanged helper. Returns the selected character when
        ' exactly one single-byte character is selected, and an empty string otherwise.
        Dim ret As String = ""

        If Not TypeOf sender Is TextBox Then Return ret
        Dim tb As TextBox = CType(sender, TextBox)

        Dim 最大行数 As Integer = i最大行数
        If tb.Multiline = False Then Return ret
        If 0 = 最大行数 Then
            If IsNothing(tb.Tag) OrElse "" = CStr(tb.Tag) Then
                Return ret
            Else
                Dim a() As String = Split(CStr(tb.Tag), ",")
                If "L" <> UCase(Mid(a(a.Length - 1), 1, 1)) Then
                    Return ret
                End If
                最大行数 = fc.ToInt(Mid(a(a.Length - 1), 2), False)
            End If
        End If

        If 0 < 最大行数 Then
            Dim i行数 As Integer = SendMessage(tb.Handle, EM_GETLINECOUNT, 0, 0)

            If e.KeyCode = Keys.Enter Then
                ' When the selection already contains a line break, Enter replaces it and the line
                ' count does not grow, so the check is skipped. Example: with a limit of 3, 3
                ' lines and no selection, the count becomes 4, which is over 3, so the function
                ' beeps and suppresses the key.
                If InStr(tb.SelectedText, vbCr) = 0 Then
                    i行数 += 1 '入力チェックの時点では未改行のため +1
                    If 最大行数 < i行数 Then
                        Beep()
                        e.SuppressKeyPress = True
                    End If
                End If
            End If
            If 1 = tb.SelectionLength Then
                ' One byte in Shift-JIS means a single-byte character. A selected double-byte
                ' character is not saved.
                If 1 = System.Text.Encoding.GetEncoding("Shift-JIS").GetByteCount(tb.SelectedText) Then
                    ret = tb.SelectedText
                End If
            End If
        End If
        Return ret

    End Function

    Private mSelChar As String

    Public Overridable Sub Event_TexBoxGotFocus_ImeOn(ByVal sender As Object, ByVal e As EventArgs)

        Dim tb As TextBox = CType(sender, TextBox)

        '2008/04/14
        If tb.ImeMode <> ImeMode.Disable Then
            If tb.ImeMode <> ImeMode.KatakanaHalf Then
                tb.ImeMode = ImeMode.On
            End If
        End If

    End Sub

    Public Overridable Sub bcShow利用者パネル(ByVal PK_Key As String)

    End Sub

    ''' <summary>
    ''' Default permissions read by Click_新規ボタン. Screens override these to forbid new records,
    ''' copying, or the copy option in the dialog.
    ''' </summary>
    Public Overridable ReadOnly Property Is新規作成の許可あり() As Boolean
        Get
            Return True

        End Get
    End Property

    Public Overridable ReadOnly Property Is新規作成時の複写あり() As Boolean
        Get
            Return True
        End Get
    End Property

    Public Overridable ReadOnly Property Is新規作成時のダイアログで複写を有効にする() As Boolean
        Get
            Return True
        End Get
    End Property

    ''' <summary>
    ''' 新規作成で複写をした後の個別処理
    ''' </summary>
    ''' <remarks></remarks>
    Public Overridable Sub 新規作成のデータ複写後の処理()

    End Sub

    ''' <summary>
    ''' Creates a new record. It checks permission, offers to save pending edits, then either clears
    ''' the screen or keeps the current values as a copy. Both the derived-class dialog and the
    ''' built-in dialog can choose between clear and copy.
    ''' </summary>
    Public Overridable Sub Click_新規ボタン(ByVal sender As Object, ByVal e As EventArgs)
        If PropRes.Is権限_保存または新規_可否確認() = False Then
            MsgBox("現在のログインユーザーでは、新規作成の権限がありません。")
            ' Permission and policy refusals are recorded as ユーザがキャンセル in the shared status.
            mClick保存ボタン_ステータス = en.保存ボタン_ステータス.ユーザがキャンセル
            Return
        End If

        If Is新規作成の許可あり = False Then
            mClick保存ボタン_ステータス = en.保存ボタン_ステータス.ユーザがキャンセル
            Return
        End If
        mClick保存ボタン_ステータス = en.保存ボタン_ステータス.成功

        ' The internal save passes no sender, so it asks Yes, No or Cancel. Answering No gives
        ' ユーザが処理続行, and the new record goes ahead without saving the edits.
        If IsUpdate Then
            Click_保存ボタン(Nothing, Nothing)
        End If
        If mClick保存ボタン_ステータス = en.保存ボタン_ステータス.ユーザが処理続行 OrElse
            mClick保存ボタン_ステータス = en.保存ボタン_ステータス.成功 Then
            Dim isClear As Boolean = True
            '新規作成時の複写があり
            If Is新規作成時の複写あり Then
                m新規作成ダイアログ_Closeステータス = en.保存ボタン_ステータス.成功

                Dim isCancel As Boolean = False
                ' A True result means the override showed its own dialog and set isClear. With
                ' isCancel set, nothing changes.
                If f_Show新規作成ダイアログ(isClear, isCancel) Then
                    If isCancel Then
                        m新規作成ダイアログ_Closeステータス = en.保存ボタン_ステータス.ユーザがキャンセル
                        Return
                    End If
                Else
                    ' In the built-in dialog, RadioButton2 means copy and RadioButton1 means
                    ' clear. When copying is turned off, the copy option is disabled.
                    Dim f As New d新規作成
                    If Is新規作成時のダイアログで複写を有効にする Then
                        f.RadioButton2.Checked = True
                    Else
                        f.RadioButton1.Checked = True
                        f.RadioButton2.Enabled = False
                    End If
                    If f.ShowDialog() = Windows.Forms.DialogResult.OK Then
                        If f.RadioButton2.Checked Then
                            isClear = False
                        End If
                    Else

                        m新規作成ダイアログ_Closeステータス = en.保存ボタン_ステータス.ユーザがキャンセル
                        Return
                    End If
                End If

            End If

            '2009/05/18
            If isClear Then
                ' Clearing reloads the screen from the emptied data, enables the controls and
                ' disables New, Save and Delete until something is typed.
                InvokeClearData()
                InvokeData2Screen()

                初期状態_コントロール全有効化(True)

                SetForm新規ボタン(False)
                SetForm保存ボタン(False)
                SetForm削除ボタン(False)
            Else
                '複写
                Me.Getデータ_基本().更新キー = ""
                新規作成のデータ複写後の処理()
                SetForm新規ボタン(False)
                IsUpdate = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' 複数の項目を複写して、新規作成する場合 クライアントで Overrideする
    ''' </summary>
    ''' <param name="isNeedClear">Falseの場合が複写の際に選択される　両方あればTrueでスタート</param>
    ''' <param name="isCancel">TrueでReturn(ダイアログはCloseしている状態)</param>
    ''' <returns>True:作成した場合 False:未作成の場合</returns>
    ''' <remarks></remarks>
    Public Overridable Function f_Show新規作成ダイアログ(ByRef isNeedClear As Boolean, ByRef isCancel As Boolean) As Boolean
        ' The default returns False, so Click_新規ボタン falls back to the built-in dialog.
        Return False

    End Function

    ''' <summary>
    ''' Recomputed on every Click_保存ボタン call. The value from the latest call also governs データ保存確認
    ''' when other commands use it.
    ''' </summary>
    Private mIsキャンセルボタン不要 As Boolean
    ''' <summary>
    ''' Result of the latest save attempt. Callers that save internally (New, Clear, list clicks)
    ''' read it to decide whether to continue.
    ''' </summary>
    Public mClick保存ボタン_ステータス As en.保存ボタン_ステータス
    Public m新規作成ダイアログ_Closeステータス As en.保存ボタン_ステータス


    ''' <summary>
    ''' Saves the screen. It loads the data from the screen, checks it, asks for confirmation and
    ''' then calls InvokeSaveData through データ保存確認. The result goes into mClick保存ボタン_ステータス. A call
    ''' with no sender comes from another action and first asks whether to save at all.
    ''' </summary>
    Public Overridable Sub Click_保存ボタン(ByVal sender As Object, ByVal e As EventArgs)

        mClick保存ボタン_ステータス = en.保存ボタン_ステータス.成功
        ' A real click passes event arguments. With arguments present, the confirmation offers
        ' only Yes and No, and No is treated as cancel.
        mIsキャンセルボタン不要 = Not e Is Nothing

        If PropRes.Is権限_保存または新規_可否確認() = False Then
            MsgBox("現在のログインユーザーでは、保存の権限がありません。")
            ' A permission failure is reported as ユーザが処理続行, so New and Clear continue as if saving
            ' had been declined.
            mClick保存ボタン_ステータス = en.保存ボタン_ステータス.ユーザが処理続行
            Return
        End If
        Dim 画面上のコマンド As String = "変更"
        Dim IsCancel, is新規作成 As Boolean

        Dim isOK As Boolean = True

        '入力があるかチェック　Screen2Data
        isOK = InvokeScreen2Data()
        If isOK = False Then
            mClick保存ボタン_ステータス = en.保存ボタン_ステータス.エラーによる失敗
            Return
        End If

        ' Without a data object, confirmation uses the 保存 command. That command asks even when
        ' nothing has changed.
        If Me.Getデータ_基本() Is Nothing Then
            '共通リストを使わない場合プロパティーの表示で更新処理

            Dim tmpIsCancel As Boolean = False

            Dim isSave確認ダイアログを表示しない As Boolean = False
            If PropIni.Is保存確認メッセージなし AndAlso sender IsNot Nothing Then
                isSave確認ダイアログを表示しない = True
            End If

            isOK = データ保存確認(tmpIsCancel, "保存", isSave確認ダイアログを表示しない)
            If tmpIsCancel Then
                mClick保存ボタン_ステータス = en.保存ボタン_ステータス.ユーザがキャンセル
            Else
                If isOK Then
                    mClick保存ボタン_ステータス = en.保存ボタン_ステータス.成功
                    bc保存成功()
                Else
                    mClick保存ボタン_ステータス = en.保存ボタン_ステータス.エラーによる失敗
                End If
            End If
        Else

            Dim str更新キー As String = Me.Getデータ_基本().更新キー

            ' An empty update key marks an unsaved record, which is saved as a new registration.
            is新規作成 = ("" = str更新キー)

            If is新規作成 Then
                画面上のコマンド = "登録"
            End If

            ' For internal calls, Cancel is reported as エラーによる失敗 so that callers stop. No is
            ' reported as ユーザが処理続行 so that callers go on without saving.
            If sender Is Nothing Then
                Dim s As String = "新規にデータを作成しますか？"
                If 画面上のコマンド = "変更" Then
                    s = "現在のデータを保存しますか？"
                End If
                Dim f As MsgBoxResult = MsgBox(s, MsgBoxStyle.YesNoCancel)
                If f = MsgBoxResult.Cancel Then
                    mClick保存ボタン_ステータス = en.保存ボタン_ステータス.エラーによる失敗
                    Return
                ElseIf f = MsgBoxResult.No Then
                    mClick保存ボタン_ステータス = en.保存ボタン_ステータス.ユーザが処理続行
                    Return
                End If
            End If

            isOK = IsDataOK(is新規作成)

            If isOK = False Then
                mClick保存ボタン_ステータス = en.保存ボタン_ステータス.エラーによる失敗
                Return
            End If

            ' The second dialog is skipped after the internal prompt or when the ini setting says
            ' so. A clicked save of a new record always asks. Unit tests never ask, and that check
            ' comes last so it overrides the others.
            Dim isSave確認ダイアログを表示しない As Boolean = sender Is Nothing
            If PropIni.Is保存確認メッセージなし Then
                isSave確認ダイアログを表示しない = True
            End If
            If is新規作成 AndAlso sender IsNot Nothing Then
                isSave確認ダイアログを表示しない = False
                画面上のコマンド = "登録"
            End If

            If fc.IsUnitTesting Then
                isSave確認ダイアログを表示しない = True
            End If

            IsCancel = False

            ' The command is 変更 for an existing record and 登録 for a new one. Both are confirmed
            ' only when IsUpdate is True.
            isOK = データ保存確認(IsCancel, 画面上のコマンド, isSave確認ダイアログを表示しない)
            ' A cancel in the confirmation is reported as ユーザがキャンセル, so callers stop.
            If IsCancel Then
                mClick保存ボタン_ステータス = en.保存ボタン_ステータス.ユーザがキャンセル
            Else
                If isOK Then
                    mClick保存ボタン_ステータス = en.保存ボタン_ステータス.成功
                    ' Clearing IsUpdate disables Save and enables New through the setter.
                    IsUpdate = False
                    bc保存成功()
                Else
                    mClick保存ボタン_ステータス = en.保存ボタン_ステータス.エラーによる失敗
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' 新規作成または完成の時に、二重登録の可否確認処理を行う クライアントでOverride
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overridable Function bc保存時に二重登録の可否確認() As Boolean
        Return True

    End Function
    ''' <summary>
    ''' 保存成功後の個別処理 クライアントでOverride
    ''' </summary>
    ''' <remarks></remarks>
    Public Overridable Sub bc保存成功()

    End Sub

    ''' <summary>
    ''' Deletion goes through the same confirmation. It sets the status only when permission is
    ''' refused.
    ''' </summary>
    Public Overridable Sub Click_削除ボタン(ByVal sender As Object, ByVal e As EventArgs)
        Dim isCancel As Boolean = False
        If PropRes.Is権限_保存または新規_可否確認() = False Then
            MsgBox("現在のログインユーザーでは、削除の権限がありません。")

            mClick保存ボタン_ステータス = en.保存ボタン_ステータス.ユーザがキャンセル
            Return
        End If

        データ保存確認(isCancel, "削除")
    End Sub

    Public Overridable Sub Click_印刷ボタン(ByVal sender As Object, ByVal e As EventArgs)

        Dim isCancel As Boolean = False

        ' A failed Screen2Data stops printing before anything is confirmed.
        If Me.InvokeScreen2Data = False Then Return

        データ保存確認(isCancel, "印刷")

    End Sub

    Public Overridable Sub Click_クリアボタン(ByVal sender As Object, ByVal e As EventArgs)
        ' If there are unsaved edits, it offers to save first. The screen is cleared only after a
        ' successful save or a declined one.
        mClick保存ボタン_ステータス = en.保存ボタン_ステータス.成功
        If IsUpdate Then
            Click_保存ボタン(Nothing, Nothing)
        End If
        If mClick保存ボタン_ステータス = en.保存ボタン_ステータス.ユーザが処理続行 OrElse
            mClick保存ボタン_ステータス = en.保存ボタン_ステータス.成功 Then
            InvokeClearData()
        End If
    End Sub

    ''' <summary>
    ''' Like every SetForm*ボタン method, it does nothing while the suppression flag is set or when no
    ''' button with that tag was registered.
    ''' </summary>
    Public Overridable Sub SetForm新規ボタン(ByVal isEnabled As Boolean)
        If mIsData2Screen時の表示抑制 Then Return
        If Me.mBtn新規 IsNot Nothing Then
            Me.mBtn新規.Enabled = isEnabled
        End If
    End Sub

    Public Overridable Sub SetForm保存ボタン(ByVal isEnabled As Boolean)
        If mIsData2Screen時の表示抑制 Then Return
        If Me.mBtn保存 IsNot Nothing Then
            Me.mBtn保存.Enabled = isEnabled
        End If
    End Sub

    Public Overridable Sub SetForm削除ボタン(ByVal isEnabled As Boolean)
        If mIsData2Screen時の表示抑制 Then Return
        If Me.mBtn削除 IsNot Nothing Then
            ' A record with no update key cannot be deleted, whatever the argument says.
            If "" = Me.Getデータ_基本().更新キー Then
                isEnabled = False
            End If
            Me.mBtn削除.Enabled = isEnabled
        End If
    End Sub

    Public Overridable Sub SetForm印刷ボタン(ByVal isEnabled As Boolean)
        If mIsData2Screen時の表示抑制 Then Return
        If Me.mBtn印刷 IsNot Nothing Then
            If "" = Me.Getデータ_基本().更新キー Then
                isEnabled = False
            End If
            Me.mBtn印刷.Enabled = isEnabled
        End If
    End Sub

    Public Overridable Sub SetFormクリアボタン(ByVal isEnabled As Boolean)
        If mIsData2Screen時の表示抑制 Then Return
        If Me.mBtnクリア IsNot Nothing Then
            ' Both conditions are evaluated. Clear is disabled only for an unsaved record with no
            ' edits, so typing into a new blank screen enables it.
            If "" = Me.Getデータ_基本().更新キー And Me.mIsUpdate = False Then
                isEnabled = False
            End If
            Me.mBtnクリア.Enabled = isEnabled
        End If
    End Sub

    Public Overridable Sub FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs)
        ' Only a close started by the user is confirmed. A close for any other reason passes
        ' through.
        If e.CloseReason = CloseReason.UserClosing Then
            Dim isCancel As Boolean = False
            データ保存確認(isCancel, "終了")
            e.Cancel = isCancel
        End If
    End Sub

    Public Overridable Sub FormClose(ByVal sender As Object, ByVal e As FormClosedEventArgs)
        ' Builds a user-close event argument so that the same exit confirmation runs before the
        ' form is closed.
        Dim ev As FormClosingEventArgs = New FormClosingEventArgs(CloseReason.UserClosing, False)
        Me.FormClosing(sender, ev)
        If ev.Cancel Then
            Return
        End If
        Me.Getフォーム_クライアント().Close()
    End Sub
    ''' <summary>
    ''' The default reports no conflict, so saves and deletes go ahead.
    ''' </summary>
    Public Overridable Function Is他のユーザにすでに更新されているかのチェック(ByRef oPC_Name As String, ByRef oUpdateTime As Date) As Boolean
        Return False
    End Function
    ''' <summary>
    ''' 保存　削除印刷クリア 確認ダイアログを表示
    ''' </summary>
    ''' <param name="isCancel"></param>
    ''' <param name="cmd"></param>
    ''' <returns></returns>
    ''' <remarks>
    ''' </remarks>
    Public Overridable Function データ保存確認(ByRef isCancel As Boolean, ByVal cmd As String, Optional ByVal is確認メッセージなし As Boolean = False) As Boolean

        '読み込みのみで、データに変更がなければ、保存しないよね
        Dim isUnload As Boolean = False
        ' Shows the confirmation for a command and performs it. It returns the outcome of the data
        ' operation, and isCancel is set when the caller should stop. Save-type commands (変更, 登録)
        ' ask only when the screen is updated. 削除, 印刷, クリア and 保存 always go through.
        Dim cm As MsgBoxStyle = (MsgBoxStyle.YesNoCancel)
        If mIsキャンセルボタン不要 Then
            cm = (MsgBoxStyle.YesNo)
        End If
        If (mIsUpdate Or "削除" = cmd Or "印刷" = cmd Or "クリア" = cmd Or "保存" = cmd) Then
            Dim ret As MsgBoxResult = MsgBoxResult.Yes
            ' On exit, confirming the dialog with OK cancels the close. The function returns True
            ' without saving.
            If "終了" = cmd Then
                Dim dlg As New d終了時の確認
                Beep()
                If dlg.ShowDialog = DialogResult.OK Then
                    isCancel = True
                End If
                Return True
            ElseIf "クリア" = cmd Then
                ret = MsgBox(String.Format("新規作成のために画面をクリアしますか？", cmd), MsgBoxStyle.YesNo)
            Else
                ' Print skips every dialog, so ret stays Yes.
                If "印刷" = cmd Then
                ElseIf is確認メッセージなし = False Then

                    If "変更" = cmd Or "印刷" = cmd Then

                        ' An existing record's change is confirmed with the save dialog, owned by
                        ' the main frame.
                        Dim d As New d保存確認
                        If d.ShowDialog(Run.メインフレームForm) = Windows.Forms.DialogResult.Yes Then
                            ret = MsgBoxResult.Yes
                        Else
                            ret = MsgBoxResult.No
                        End If

                    ElseIf "削除" = cmd Then
                        ret = MsgBox(String.Format("{0}しますか？", cmd), MsgBoxStyle.YesNo)
                    Else
                        ret = MsgBox(String.Format("{0}しますか？", cmd), cm)
                        ' With a two-button box, No means cancel.
                        If mIsキャンセルボタン不要 Then
                            If ret = MsgBoxResult.No Then
                                ret = MsgBoxResult.Cancel
                            End If
                        End If
                    End If
                End If
            End If

            ' Example: a clicked save where the user answers No sets isCancel, while an internal
            ' save answering No just returns True. Either way, nothing is written.
            If ret = MsgBoxResult.Cancel OrElse (mIsキャンセルボタン不要 AndAlso ret = MsgBoxResult.No) Then
                isCancel = True
                Return True
            ElseIf ret = MsgBoxResult.No Then
                Return True
            ElseIf ret = MsgBoxResult.Yes Then

                ' Before anything but printing, a conflicting update by another user cancels the
                ' action. A message shows that user's PC name and update time.
                If "印刷" <> cmd Then
                    Dim oPC_Name As String = ""
                    Dim oUpdateTime As Date = Nothing
                    If Me.Is他のユーザにすでに更新されているかのチェック(oPC_Name, oUpdateTime) Then
                        PropMsg.Show("1812", MsgBoxStyle.OkOnly, String.Format("更新したPC[ {0} ], 更新時間：{1}", oPC_Name, fc.d日付関係.和暦YMDHM(oUpdateTime)))
                        isCancel = True
                        Return True
                    End If
                End If

                If "削除" = cmd Then
                    isUnload = InvokeDeleteData()
                Else
                    If "印刷" = cmd Then
                        isUnload = InvokePrintData()
                        Return isUnload
                    ElseIf "クリア" = cmd Then
                        isUnload = InvokeClearData()
                        Return isUnload
                    Else
                        ' The 登録 command saves as a new record. 変更 and 保存 save over the existing
                        ' one.
                        isUnload = InvokeSaveData(cmd = "登録")
                    End If
                End If
                If isUnload Then
                    If "クリア" = cmd Or "削除" = cmd Then
                        ' After a successful delete, the screen is cleared.
                        InvokeClearData()
                    End If
                End If
                Return isUnload
            End If
        Else
            ' Exiting with no pending edits still asks for confirmation. No cancels the close.
            If cmd = "終了" Then
                If MsgBox(String.Format("{0}しますか？", cmd), MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                    isCancel = True
                End If
            End If
        End If
        Return False
    End Function

    Public Overridable Sub InvokeData2Screen()
        ' While the data is loaded into the controls, the SetForm*ボタン methods are suppressed. The
        ' change events this raises therefore cannot switch buttons. mIsUpdate is then reset
        ' directly, so loading does not count as an edit.
        mIsData2Screen時の表示抑制 = True
        Me.Getデータ_基本().Data2Screen()
        mIsData2Screen時の表示抑制 = False
        mIsUpdate = False
        '2008/05/08
        Me.SetForm新規ボタン(True)
        Me.SetForm保存ボタン(False)
        Me.SetForm削除ボタン(True)
        Me.SetFormクリアボタン(True)

        ' InvokeAddHandler runs after the first load only.
        If IsInvokeData2Screen初回呼び出し後 Then Return

        IsInvokeData2Screen初回呼び出し後 = True
        InvokeAddHandler()

    End Sub
    Public Overridable Sub InvokeAddHandler()
    End Sub

    Public Overridable Function InvokeScreen2Data() As Boolean
        ' Without a data object there is nothing to load, so the check passes.
        If Me.Getデータ_基本() Is Nothing Then Return True

        Dim isOK As Boolean = Me.Getデータ_基本().Screen2Data()
        Return isOK
    End Function

    Public Overridable Sub InvokeMakeList(Optional ByVal findStr As String = "", Optional ByVal key1 As String = "", Optional ByVal key2 As String = "", Optional ByVal key3 As String = "", Optional ByVal key4 As String = "", Optional ByVal orderStr As String = "")

    End Sub
    Public Overridable Function InvokeSaveData(ByVal isNew As Boolean) As Boolean

        Debug.Print("Invoked SaveData(" & isNew & ")")


        ' A failed save returns False before anything refreshes, so the buttons keep their state.
        If Me.Getデータ_基本().SaveData(isNew, "", "") = False Then
            Return False
        End If

        bcカテゴリ別共通リスト_Refresh()

        ' Afterwards, New and Save are disabled and Delete and Clear are enabled for the
        ' now-stored record.
        SetForm新規ボタン(False)
        SetForm保存ボタン(False)
        SetForm削除ボタン(True)
        SetFormクリアボタン(True)
        Return True

    End Function

    Public Overridable Function InvokeDeleteData() As Boolean

        If Me.Getデータ_基本().DeleteData("", "") = False Then
            Return False
        End If

        bcカテゴリ別共通リスト_Refresh()

        ' After a delete, New is enabled and Delete is disabled. データ保存確認 then clears the screen.
        SetForm新規ボタン(True)
        SetForm保存ボタン(False)
        SetForm削除ボタン(False)
        SetFormクリアボタン(True)
        Return True

    End Function

    Public Overridable Function InvokePrintData() As Boolean

        Me.Getデータ_基本().PrintData("", "")
        ' Reports success whatever PrintData does.
        Return True

    End Function

    Public Overridable Function InvokeClearData() As Boolean

        ' Reloads the screen without suppression. The button states set afterwards override any
        ' switching done by change events during the reload.
        Me.Getデータ_基本().ClearData()
        Me.Getデータ_基本().Data2Screen()
        mIsUpdate = False
        SetForm新規ボタン(True)
        SetForm保存ボタン(False)
        SetForm削除ボタン(False)
        SetFormクリアボタン(False)
        Return True

    End Function

    Public Overridable Sub InvokeClearView(ByVal ListView1 As System.Windows.Forms.ListView)
        ListView1.Items.Clear()
    End Sub
    Public Overridable Sub InvokeClearView(ByVal MySelectList As MyGradSelectList)
        MySelectList.ListClear()
    End Sub
    Public Overridable Sub InvokeClearCombo(ByVal ComboBox1 As ComboBox)
        ComboBox1.Items.Clear()
    End Sub

    Public Overridable Sub InvokeEnabledControls(ByRef itemList As List(Of cItemData), ByVal isEnabled As Boolean)

        ' Items whose control is Nothing are skipped.
        For Each item As cItemData In itemList
            With item
                If .画面_コントロール IsNot Nothing Then .画面_コントロール.Enabled = isEnabled
            End With
        Next

    End Sub

    Public Overridable Sub サービス種類吹き出し_Closed(ByRef iスケジュールデータ_基本 As c請求_基本)

    End Sub
    Public Overridable Sub サービス種類吹き出し_Closed(ByRef iスケジュールデータ_基本 As List(Of c週間DB_計画書))

    End Sub
    ''' <summary>
    ''' from サービス種類吹き出し_Closed 20121027 for 空いているスケジュールへ複写処理
    ''' </summary>
    ''' <remarks></remarks>
    Public Overridable Sub 利用者一覧リスト付き_ダイアログ_Closed()

    End Sub
    ''' <summary>
    ''' 短期系スケジュール期間重複スケジュール削除確認
    ''' 複写をして、期間が重複するスケジュールを削除する場合 クライアントでOverride
    ''' </summary>
    ''' <param name="kaisiBi"></param>
    ''' <param name="syuryoBi"></param>
    ''' <returns>True:削除を続ける False:削除中止</returns>
    ''' <remarks></remarks>
    Public Overridable Function 短期系スケジュール_期間重複スケジュール削除確認(kaisiBi As Date, syuryoBi As Date) As Boolean
        ' The default answer stops the deletion.
        Return False
    End Function
    ''' <summary>
    ''' 事業所情報を設定する場合の保存確認 コピー時のツールチップ用　20120410
    ''' </summary>
    ''' <param name="errItems"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overridable Function 事業所情報_プロパティ_確認(ByRef iキャッシュ_データ As cCashJigyosyo, ByRef errItems As List(Of String)) As Boolean
        ' Always returns True with a new empty error list.
        errItems = New List(Of String)
        Return True
    End Function
    ''' <summary>
    ''' クライアントからのコール 20120330
    ''' </summary>
    ''' <param name="PK_Key"></param>
    ''' <remarks></remarks>
    Public Overridable Sub カテゴリ別共通リスト_Click(ByVal PK_Key As String)

    End Sub
    ''' <summary>
    ''' クリック前書き込み確認
    ''' </summary>
    ''' <param name="isCancel"></param>
    ''' <remarks></remarks>
    Public Overridable Sub カテゴリ別共通リスト_Clicking(ByRef isCancel As Boolean)
        Debug.Print("c画面_基本：カテゴリ別共通リスト_Clicking Called...")
        ' Pending edits are offered for saving first. A cancelled or failed save blocks the list
        ' click.
        If mIsUpdate Then
            Click_保存ボタン(Nothing, Nothing)
            If mClick保存ボタン_ステータス = en.保存ボタン_ステータス.ユーザがキャンセル Then
                isCancel = True
            ElseIf mClick保存ボタン_ステータス = en.保存ボタン_ステータス.エラーによる失敗 Then
                isCancel = True
            End If
        End If

        ' Focus goes back to the client form when the click is blocked or nothing is pending. This
        ' includes after a successful save, which clears mIsUpdate. It does not happen when the
        ' user declined to save.
        If isCancel OrElse mIsUpdate = False Then
            If Run.クライアントForm IsNot Nothing Then
                Run.クライアントForm.Focus()
            End If
        End If
    End Sub
    ''' <summary>
    ''' メニュー等、画面遷移の直前の確認
    ''' </summary>
    ''' <param name="isCancel"></param>
    ''' <remarks></remarks>
    Public Sub 画面遷移_直前確認(ByRef isCancel As Boolean)
        ' Runs the same pending-save check as a list click. If the change goes ahead, it resets
        ' the user list's filters.
        Is他の画面へ移ろうとしているとき = True
        カテゴリ別共通リスト_Clicking(isCancel)

        If isCancel = False Then
            ' Each checkbox is set and then its click handler is called directly, passing the
            ' checkbox as sender. The date-order filter is reset only when its checkbox is
            ' visible.
            Run.利用者リストForm.chk無効.Checked = False
            m利用者リスト.利用者リストForm_無効_Click(Run.利用者リストForm.chk無効, Nothing)
            If Run.利用者リストForm.chk日付順.Visible Then
                Run.利用者リストForm.chk日付順.Checked = False
                m利用者リスト.利用者リストForm_作成日順_Click(Run.利用者リストForm.chk日付順, Nothing)
            End If
        End If
        Is他の画面へ移ろうとしているとき = False

    End Sub
    ''' <summary>
    ''' 画面遷移がキャンセルされた場合
    ''' </summary>
    ''' <remarks></remarks>
    Public Overridable Sub bc画面遷移がキャンセルされた()

    End Sub
    ''' <summary>
    ''' カテゴリー別リボンボタンをクリックした場合の、Refresh処理
    ''' </summary>
    ''' <remarks></remarks>
    Public Overridable Sub bcカテゴリ別共通リスト_Refresh()

    End Sub
    ''' <summary>
    ''' カテゴリー別リボンを非選択時に処理  20120720
    ''' </summary>
    ''' <remarks></remarks>
    Public Overridable Sub カテゴリ別共通リスト_Notify非表示()

        ' Makes the client's selection tab visible again, if the screen supplies one.
        Dim tabClient As MyTabButton = Get選択リスト_タブ_クライアント()
        If tabClient Is Nothing Then
        Else
            tabClient.Visible = True
            tabClient.Refresh()
        End If
    End Sub

    ''' <summary>
    ''' カテゴリー別リスト 非表示
    ''' </summary>
    ''' <remarks></remarks>
    Public Overridable Sub カテゴリ別共通リスト_非表示()

        ' Both methods delegate to Run, passing False to hide the list and True to show it
        ' normally.
        Run.メインフレームForm_最小または最大化(False)
    End Sub

    Public Overridable Sub カテゴリ別共通リスト_通常表示()
        Run.メインフレームForm_最小または最大化(True)
    End Sub

    Public Sub Notifyカテゴリ別共通リスト_Refresh()

    End Sub

    Public Overridable Sub Notifyカテゴリ別共通リスト_非選択状態()
        ' Forwards to Run.
        Run.クライアントClass_Invokeカテゴリ別共通リスト_非選択状態()
    End Sub

    Public Sub New()
        mBtn新規 = Nothing
        mBtn保存 = Nothing
        mBtn削除 = Nothing
        mBtn印刷 = Nothing
        mBtnクリア = Nothing

        ' This overridable check runs inside the base constructor. A derived override therefore
        ' runs before the derived class's own field initialisers and constructor body.
        If IsNew時RefreshRiyosyaListが必要() Then m利用者リスト.RefreshRiyosyaList()
    End Sub
    Public Overridable Function IsNew時RefreshRiyosyaListが必要() As Boolean
        Return True
    End Function

    Public Overridable Sub クライアントForm_Myフォーム表示直後()
    End Sub
    Public Overridable Sub サービス種類吹き出し_Closed_V4(ByRef iスケジュールデータ_基本 As cV4_請求_基本)

    End Sub

End Class
