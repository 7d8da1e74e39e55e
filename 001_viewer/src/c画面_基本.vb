' Provides the shared behaviour of the data-entry screens. Derived classes supply the form, the
' data object, the validation rule and the start handler, and this class wires the form's controls
' and runs the register, change, delete, print, clear and close commands. CreateControlList walks
' the form's child controls and passes each to AddControl_List, which records tagged input
' controls, hooks their change events and captures the action buttons by their Tag text, leaving
' those buttons disabled. A change on a visible control sets the update flag and enables buttons,
' while an action button or a user close goes through ConfirmUpdate. ConfirmUpdate copies the
' screen into the data object, validates, asks the user and calls the matching Invoke routine,
' which delegates to the data object, redraws or refreshes lists, and resets the buttons and the
' update flag.
Option Strict Off
Option Explicit On

''' <summary>
''' 各画面の基本クラス
''' </summary>
''' <remarks></remarks>
Public MustInherit Class c画面_基本

    ''' <summary>
    ''' Receives an entry for every control that CreateControlList passes in, tagged or not. The
    ''' type string is empty for untagged controls, for buttons and for kinds that are not
    ''' recognised.
    ''' </summary>
    Private mFullItemList As List(Of cItemData) = New List(Of cItemData) ' anItemData The Full item list
    ''' <summary>
    ''' Receives only tagged TextBox, MaskedTextBox, ComboBox, Label, MyHistoryCombo, CheckBox and
    ''' RadioButton controls. RemoveControl_List removes entries from this list alone.
    ''' </summary>
    Private mItemList As List(Of cItemData) = New List(Of cItemData) ' anItemData The Displayed item list

    ''' <summary>
    ''' These public Button fields hold action buttons found by Tag, and the private MyButton fields
    ''' below play the same role for MyButton controls. Each SetForm method updates whichever field
    ''' of its pair is set.
    ''' </summary>
    Public mBtn登録 As Button = Nothing
    Public mBtn変更 As Button = Nothing
    Public mBtn削除 As Button = Nothing
    Public mBtn印刷 As Button = Nothing
    Public mBtnクリア As Button = Nothing
    Private mMyBtn登録 As MyButton = Nothing
    Private mMyBtn変更 As MyButton = Nothing
    Private mMyBtn削除 As MyButton = Nothing
    Private mMyBtn印刷 As MyButton = Nothing
    Private mMyBtnクリア As MyButton = Nothing

    ''' <summary>
    ''' 画面のオープン
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Public MustOverride Sub クライアントForm_Myプログラム開始(ByVal sender As Object, ByVal e As System.EventArgs)
    Public MustOverride Function Getフォーム_クライアント() As System.Windows.Forms.Form
    ''' <summary>
    ''' The object returned here supplies the 更新キー used by the button rules and the ItemList that
    ''' Data2Screen and Screen2Data walk.
    ''' </summary>
    Public MustOverride Function Getデータ_基本() As cデータ_基本

    ''' <summary>
    ''' データがOKか?
    ''' </summary>
    ''' <remarks>新規または変更</remarks>
    Public MustOverride Function IsDataOK(ByVal isNew As Boolean) As Boolean

    ''' <summary>
    ''' フルでのリスト
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property FullItemList() As List(Of cItemData)
        Get
            Return mFullItemList
        End Get
    End Property

    ''' <summary>
    ''' 画面の更新状態
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private mIsUpdate As Boolean
    Public Property IsUpdate() As Boolean
        Get
            Return mIsUpdate
        End Get
        Set(ByVal Value As Boolean)
            ' Code inside this class writes mIsUpdate directly, which skips the button changes
            ' made by this setter.
            mIsUpdate = Value
            ' Both calls sit in the single-line If, so clearing the flag disables register and
            ' change. Setting it True enables nothing; only _myEventValueChanged enables buttons
            ' on an edit.
            If Value = False Then SetForm登録ボタン(False) : SetForm変更ボタン(False)
        End Set
    End Property

    ''' <summary>
    ''' コントロールをリストに登録
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overridable Function CreateControlList() As List(Of cItemData)
        ' Each call appends to both lists and attaches handlers again without clearing, so calling
        ' it twice on one form duplicates entries and change events.
        Dim aForm As Form = Getフォーム_クライアント()
        Dim aCtlArray As ArrayList = mComSub.GetChildControlsList(aForm, True)
        For Each xCtl As Windows.Forms.Control In aCtlArray
            ' The Tag text decides what happens downstream. An empty Tag leaves an input control
            ' out of mItemList, and a button whose Tag is not one of the five action words gets no
            ' handler.
            Dim xの値 As String = _請求viewer.s文字関係.Null2String(xCtl.Tag)
            AddControl_List(xCtl, xの値, mItemList, mFullItemList)
        Next
        Return mItemList
    End Function

    ''' <summary>
    ''' コントロールを項目リストに追加
    ''' </summary>
    ''' <param name="ctl">コントロール</param>
    ''' <param name="ctlTag">コントロールのTAGの部分</param>
    ''' <param name="itemList">戻り値(通常)</param>
    ''' <param name="fullItemList">戻り値(フル)</param>
    ''' <remarks></remarks>
    Public Sub AddControl_List(ByVal ctl As Windows.Forms.Control, ByVal ctlTag As String, ByRef itemList As List(Of cItemData), ByRef fullItemList As List(Of cItemData))
        ' xItemData only marks that the control qualified; the entry that reaches itemList is
        ' built again by cItemData.Add.
        Dim xItemData As cItemData = Nothing
        Dim xType As String = "" ' ComboBox,Textbox,Checkbox

        ' タイプ別処理
        If TypeOf (ctl) Is TextBox Then
            Dim xCtl0 As TextBox = CType(ctl, System.Windows.Forms.TextBox)
            If ctlTag <> "" Then
                xItemData = New cItemData()
                With xItemData
                    .画面_コントロール = xCtl0 ' Controlを登録
                    xType = "TextBox"
                End With
                AddHandler xCtl0.TextChanged, New EventHandler(AddressOf _myEventValueChanged)
            End If
        ElseIf TypeOf (ctl) Is MaskedTextBox Then
            Dim xCtl01 As MaskedTextBox = CType(ctl, System.Windows.Forms.MaskedTextBox)
            If ctlTag <> "" Then
                xItemData = New cItemData()
                With xItemData
                    .画面_コントロール = xCtl01 ' Controlを登録
                    xType = "MaskedTextBox"
                End With
                AddHandler xCtl01.TextChanged, New EventHandler(AddressOf _myEventValueChanged)
            End If
        ElseIf TypeOf (ctl) Is ComboBox Then
            Dim xCtl02 As ComboBox = CType(ctl, System.Windows.Forms.ComboBox)
            If ctlTag <> "" Then
                xItemData = New cItemData()
                With xItemData
                    .画面_コントロール = xCtl02 ' Controlを登録
                    xType = "ComboBox"
                End With
                ' A DropDownList combo cannot be typed into, so its selection change is the edit
                ' signal; other styles report edits through TextChanged.
                If xCtl02.DropDownStyle = ComboBoxStyle.DropDownList Then ' Style に依る
                    AddHandler xCtl02.SelectedIndexChanged, New EventHandler(AddressOf _myEventValueChanged)
                Else
                    AddHandler xCtl02.TextChanged, New EventHandler(AddressOf _myEventValueChanged)
                End If
            End If
        ElseIf TypeOf (ctl) Is Label Then
            ' Labels are recorded but get no handler, so they never mark the screen as edited.
            Dim xCtl03 As Label = CType(ctl, System.Windows.Forms.Label)
            If ctlTag <> "" Then
                xItemData = New cItemData()
                With xItemData
                    .画面_コントロール = xCtl03 ' Controlを登録
                    xType = "Label"
                End With
            End If
        ElseIf TypeOf (ctl) Is MyHistoryCombo Then
            Dim xCtl1 As MyHistoryCombo = CType(ctl, MyHistoryCombo)
            If ctlTag <> "" Then
                xItemData = New cItemData()
                With xItemData
                    .画面_コントロール = xCtl1 ' Controlを登録
                    xType = "MyHistoryCombo"
                End With
                ' Both the selection and the text events of the history combo mark the screen as
                ' edited.
                AddHandler xCtl1._MySelectedValueChanged, New MyHistoryCombo._MySelectedValueChangedEventHandler(AddressOf _myEventValueChanged)
                AddHandler xCtl1._MyTextChanged, New _請求viewer.MyHistoryCombo._MyTextChangedEventHandler(AddressOf _myEventValueChanged)
            End If
        ElseIf TypeOf (ctl) Is CheckBox Then
            Dim xCtl2 As CheckBox = CType(ctl, System.Windows.Forms.CheckBox)
            If ctlTag <> "" Then
                xItemData = New cItemData()
                With xItemData
                    .画面_コントロール = xCtl2 ' Controlを登録
                    xType = "CheckBox"
                End With
                AddHandler xCtl2.CheckedChanged, New EventHandler(AddressOf _myEventValueChanged)
            End If
        ElseIf TypeOf (ctl) Is RadioButton Then
            Dim xCtl3 As RadioButton = CType(ctl, System.Windows.Forms.RadioButton)
            If ctlTag <> "" Then
                xItemData = New cItemData()
                With xItemData
                    .画面_コントロール = xCtl3 ' Controlを登録
                    xType = "RadioButton"
                End With
                AddHandler xCtl3.CheckedChanged, New EventHandler(AddressOf _myEventValueChanged)
            End If


        ElseIf TypeOf (ctl) Is System.Windows.Forms.Button Then
            ' Buttons never enter itemList because xItemData stays Nothing. The Tag must match an
            ' action word exactly; otherwise the button is neither stored nor wired.
            Dim xCtl59 As Windows.Forms.Button = CType(ctl, System.Windows.Forms.Button)
            ' **** アクション関係 ****
            If ctlTag = "登録" Then
                mBtn登録 = CType(ctl, System.Windows.Forms.Button)
                AddHandler xCtl59.Click, New EventHandler(AddressOf _myEventBtnNewClick)
                ' Disabled at wiring time; it stays off until one of the SetForm methods turns it
                ' on.
                xCtl59.Enabled = False
            ElseIf ctlTag = "変更" Then
                mBtn変更 = CType(ctl, System.Windows.Forms.Button)
                AddHandler xCtl59.Click, New EventHandler(AddressOf _myEventBtnUpdClick)
                xCtl59.Enabled = False
            ElseIf ctlTag = "削除" Then
                mBtn削除 = CType(ctl, System.Windows.Forms.Button)
                AddHandler xCtl59.Click, New EventHandler(AddressOf _myEventBtnDelClick)
                xCtl59.Enabled = False
            ElseIf ctlTag = "印刷" Then
                mBtn印刷 = CType(ctl, System.Windows.Forms.Button)
                AddHandler xCtl59.Click, New EventHandler(AddressOf _myEventBtnPrtClick)
                xCtl59.Enabled = False
            ElseIf ctlTag = "クリア" Then
                mBtnクリア = CType(ctl, System.Windows.Forms.Button)
                AddHandler xCtl59.Click, New EventHandler(AddressOf _myEventBtnClrClick)
                xCtl59.Enabled = False
            End If

        ElseIf TypeOf (ctl) Is MyButton Then
            ' A MyButton is stored in an mMyBtn field, so the SetForm...ボタン methods change its
            ' Enabled state after this.
            Dim xCtl159 As MyButton = CType(ctl, MyButton)
            ' **** アクション関係 ****
            If ctlTag = "登録" Then
                mMyBtn登録 = xCtl159
                AddHandler xCtl159._MyClick, New EventHandler(AddressOf _myEventBtnNewClick)
                xCtl159.Enabled = False
            ElseIf ctlTag = "変更" Then
                mMyBtn変更 = xCtl159
                AddHandler xCtl159._MyClick, New EventHandler(AddressOf _myEventBtnUpdClick)
                xCtl159.Enabled = False
            ElseIf ctlTag = "削除" Then
                mMyBtn削除 = xCtl159
                AddHandler xCtl159._MyClick, New EventHandler(AddressOf _myEventBtnDelClick)
                xCtl159.Enabled = False
            ElseIf ctlTag = "印刷" Then
                mMyBtn印刷 = xCtl159
                AddHandler xCtl159._MyClick, New EventHandler(AddressOf _myEventBtnPrtClick)
                xCtl159.Enabled = False
            ElseIf ctlTag = "クリア" Then
                mMyBtnクリア = xCtl159
                AddHandler xCtl159._MyClick, New EventHandler(AddressOf _myEventBtnClrClick)
                xCtl159.Enabled = False
            End If
        End If

        ' フルリストに加える、但し上記の計算と分離とIsNullValueはきわめて重要であることを忘れるな
        If fullItemList IsNot Nothing Then
            ' Added whatever the control type or Tag, so the full list mirrors every control
            ' walked.
            cItemData.Add(fullItemList, ctl, xType, ctlTag, Nothing)
        End If

        ' The empty branch skips controls that produced no marker: untagged inputs, buttons and
        ' unrecognised types.
        If xItemData Is Nothing Then

        ElseIf ctlTag <> "" Then
            With xItemData
                Debug.Print("Add Control " & ctl.Name & "=DB(" & .DB_項目名 & " " & .DB_タイプ & ")")
            End With
            cItemData.Add(itemList, ctl, xType, ctlTag, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' 登録されているコントロールを開放する
    ''' </summary>
    ''' <param name="removeCtl"></param>
    ''' <remarks></remarks>
    Public Sub RemoveControl_List(ByVal removeCtl As Windows.Forms.Control)
        ' Compares by Name and removes only the first match. The entry in mFullItemList and the
        ' handlers attached in AddControl_List stay in place, and the Exit For right after
        ' RemoveAt keeps the loop from indexing past the shortened list.
        For ix As Integer = 0 To mItemList.Count - 1
            If mItemList(ix).画面_コントロール.Name = removeCtl.Name Then
                mItemList.RemoveAt(ix)
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' イベントをつけるために追加(保留)
    ''' </summary>
    ''' <param name="ctl"></param>
    ''' <param name="tagStr"></param>
    ''' <remarks></remarks>
    Public Sub AddButton(ByVal ctl As Windows.Forms.Button, ByVal tagStr As String)
        ' Passing Nothing for both lists means only the Button branch has an effect: the button is
        ' stored, wired and disabled, and nothing is added to any list.
        AddControl_List(ctl, tagStr, Nothing, Nothing)
    End Sub

#Region "データの登録"

#Region " 各コントロールのイベント "

    ''' <summary>
    ''' 編集サインをつける
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Public Overridable Sub _myEventValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim xctl As Windows.Forms.Control = sender
        ' Changes on hidden controls are ignored, so values written into invisible fields do not
        ' mark the screen as edited.
        If xctl.Visible = True Then
            mIsUpdate = True
            ' Only register, change and clear are enabled here. Change still stays off while 更新キー
            ' is empty, and delete and print are left as they were.
            SetForm登録ボタン(True)
            SetForm変更ボタン(True)
            SetFormクリアボタン(True)
        End If
    End Sub

    Public Overridable Sub _myEventBtnNewClick(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Each click handler discards its local cancel flag, so a Cancel answer in ConfirmUpdate
        ' has no further effect on a button click; only FormClosing passes a flag that is used.
        Dim xIsCancel As Boolean = False
        ConfirmUpdate(xIsCancel, "登録")
    End Sub
    Public Overridable Sub _myEventBtnUpdClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim xIsCancel As Boolean = False
        ConfirmUpdate(xIsCancel, "変更")
    End Sub
    Public Overridable Sub _myEventBtnDelClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim xIsCancel As Boolean = False
        ConfirmUpdate(xIsCancel, "削除")
    End Sub
    Public Overridable Sub _myEventBtnPrtClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim xIsCancel As Boolean = False
        ConfirmUpdate(xIsCancel, "印刷")
    End Sub
    Public Overridable Sub _myEventBtnClrClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim xIsCancel As Boolean = False
        ConfirmUpdate(xIsCancel, "クリア")
    End Sub

#End Region

    Public Overridable Sub SetForm登録ボタン(ByVal isEnabled As Boolean)
        If mBtn登録 IsNot Nothing Then
            mBtn登録.Enabled = isEnabled
        End If
        If mMyBtn登録 IsNot Nothing Then mMyBtn登録.Enabled = isEnabled
    End Sub
    Public Overridable Sub SetForm変更ボタン(ByVal isEnabled As Boolean)
        If mBtn変更 IsNot Nothing Then
            ' An empty 更新キー forces the button off whatever isEnabled says. For example,
            ' SetForm変更ボタン(True) with 更新キー "" leaves it disabled, and the MyButton line applies
            ' the same rule through AndAlso.
            If Getデータ_基本().更新キー = "" Then
                isEnabled = False
            End If
            mBtn変更.Enabled = isEnabled
        End If
        If mMyBtn変更 IsNot Nothing Then mMyBtn変更.Enabled = isEnabled AndAlso Getデータ_基本().更新キー <> ""
    End Sub
    Public Overridable Sub SetForm削除ボタン(ByVal isEnabled As Boolean)
        ' The delete and print methods below follow the same empty-key rule as the change button.
        If mBtn削除 IsNot Nothing Then
            If Getデータ_基本().更新キー = "" Then
                isEnabled = False
            End If
            mBtn削除.Enabled = isEnabled
        End If
        If mMyBtn削除 IsNot Nothing Then mMyBtn削除.Enabled = isEnabled AndAlso Getデータ_基本().更新キー <> ""
    End Sub
    Public Overridable Sub SetForm印刷ボタン(ByVal isEnabled As Boolean)
        If mBtn印刷 IsNot Nothing Then
            If Getデータ_基本().更新キー = "" Then
                isEnabled = False
            End If
            mBtn印刷.Enabled = isEnabled
        End If
        If mMyBtn印刷 IsNot Nothing Then mMyBtn印刷.Enabled = isEnabled AndAlso Getデータ_基本().更新キー <> ""
    End Sub
    Public Overridable Sub SetFormクリアボタン(ByVal isEnabled As Boolean)
        If mBtnクリア IsNot Nothing Then
            mBtnクリア.Enabled = isEnabled
        End If
        If mMyBtnクリア IsNot Nothing Then mMyBtnクリア.Enabled = isEnabled
    End Sub

    '画面が閉じられるとき((mbase_FCを閉じる時などもここを呼びこむ))
    Public Overridable Sub FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs)
        ' Other close reasons close without a prompt. Visual Basic copies the ByRef property value
        ' back after the call, so setting isCancel in ConfirmUpdate cancels the close.
        If e.CloseReason = CloseReason.UserClosing Then 'ユーザーが閉じようとした場合のみ
            ConfirmUpdate(e.Cancel, "終了")
        End If
    End Sub
    Public Overridable Sub FormClose(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs)
        ' Runs the same close check with a synthetic user-close argument and closes the client
        ' form only when that check did not cancel.
        Dim e2 As New System.Windows.Forms.FormClosingEventArgs(CloseReason.UserClosing, False)
        FormClosing((sender), e2)
        If e2.Cancel = True Then 'キャンセルされたとき
        Else
            Dim f As Form = Me.Getフォーム_クライアント
            f.Close()
        End If
    End Sub

    ''' <summary>
    ''' ファンクション版
    ''' 2012/07/06　新規登録、変更等、メニューと共通で使えるように共同ルーチンとする
    ''' </summary>
    ''' <param name="isCancel">戻り値</param>
    ''' <param name="cmd">コマンド名</param>
    ''' <returns>実行されればTrue</returns>
    ''' <remarks></remarks>
    Public Overridable Function ConfirmUpdate(ByRef isCancel As Boolean, ByVal cmd As String) As Boolean
        Dim xRet_IsExecute As Boolean = False
        ' Register, change and close do nothing unless the screen was edited, while delete, print
        ' and clear always proceed. With no edit and cmd 変更, the function reaches the final Return
        ' False without any prompt.
        If mIsUpdate = True Or "削除" = cmd Or "印刷" = cmd Or "クリア" = cmd Then
            Dim vAns As MsgBoxResult = MsgBoxResult.Yes
            ' For close, the question is whether to stay on the screen. Yes cancels the close and
            ' No lets it continue; either way the function returns True without saving.
            If cmd = "終了" Then
                vAns = MsgBox("変更されています。元の画面に戻りますか？", MsgBoxStyle.YesNo)
                If vAns = MsgBoxResult.Yes Then
                    isCancel = True
                End If
                Return True
            End If
            ' Uses Or rather than OrElse, so Screen2Data runs for every command, including clear.
            ' Clear then counts as executable even if Screen2Data returns False.
            xRet_IsExecute = Screen2Data() Or cmd = "クリア"
            If xRet_IsExecute = True Then
                ' Print skips validation and the question, so vAns keeps its initial Yes and
                ' printing starts at once.
                If cmd = "印刷" Then
                Else
                    ' isNew is True only for register. Delete is checked as an existing record, so a
                    ' failed check blocks it too. Clear is not checked.
                    xRet_IsExecute = (cmd = "クリア") OrElse IsDataOK(cmd = "登録")
                    If xRet_IsExecute = True Then
                        If cmd = "変更" Or cmd = "印刷" Then
                            ' The format string has no placeholder, so cmd is not inserted and the
                            ' same change question is shown.
                            vAns = MsgBox(String.Format("データが更新されています。変更しますか？", cmd), MsgBoxStyle.YesNoCancel)
                        Else
                            ' 通常はこちら
                            vAns = MsgBox(String.Format("{0}しますか？", cmd), MsgBoxStyle.YesNoCancel)
                        End If
                    End If
                End If
            End If
            ' A failed Screen2Data or IsDataOK ends here with False, and this method shows no
            ' message.
            If xRet_IsExecute = False Then
                Return xRet_IsExecute
            End If
            ' Cancel returns True with isCancel set. No falls through to the final Return False,
            ' so nothing runs.
            If vAns = MsgBoxResult.Cancel Then
                isCancel = True
                Return True
            ElseIf vAns = MsgBoxResult.No Then
                ' 何もしない
            ElseIf vAns = MsgBoxResult.Yes Then
                ' For example, editing a field and pressing 変更 arrives here after Screen2Data,
                ' IsDataOK(False) and a Yes answer, then calls InvokeSaveData(False).
                If cmd = "削除" Then
                    xRet_IsExecute = InvokeDeleteData()
                ElseIf cmd = "印刷" Then
                    xRet_IsExecute = InvokePrintData()
                    ' Print and clear return at once, skipping the completion message and the
                    ' reload below.
                    Return xRet_IsExecute  ' ★
                ElseIf cmd = "クリア" Then
                    xRet_IsExecute = InvokeClearData()
                    Return xRet_IsExecute  ' ★
                Else
                    xRet_IsExecute = InvokeSaveData(cmd = "登録")
                End If
                If xRet_IsExecute = True Then
                    MsgBox(String.Format("{0}しました", cmd))
                    ' After a delete the screen is cleared. After a save, LoadDataBy更新キー is called
                    ' with "" and the screen is redrawn, which also resets the buttons through
                    ' InvokeData2Screen.
                    If cmd = "削除" Then
                        InvokeClearData()
                    Else
                        Getデータ_基本().LoadDataBy更新キー("")
                        InvokeData2Screen()
                    End If
                End If
                Return xRet_IsExecute
            End If
        End If
        Return False
    End Function

    ''' <summary>
    ''' デリゲート用。クライアント側から呼ばれる
    ''' </summary>
    ''' <remarks></remarks>
    Public Overridable Sub InvokeData2Screen()
        ' Data2Screen clears the update flag but not the buttons that change events turned on
        ' while values were shown, so the buttons are reset here. Delete still needs a non-empty
        ' 更新キー.
        Data2Screen()
        SetForm登録ボタン(False)
        SetForm変更ボタン(False)
        SetForm削除ボタン(True)
        SetFormクリアボタン(True)
    End Sub

    ''' <summary>
    ''' メニューから呼ばれる
    ''' </summary>
    ''' <remarks></remarks>
    Public Overridable Sub InvokeMakeList(Optional ByVal findStr As String = "", Optional ByVal key1 As String = "", Optional ByVal key2 As String = "", Optional ByVal key3 As String = "", Optional ByVal key4 As String = "", Optional ByVal orderStr As String = "")
    End Sub

    ''' <summary>
    ''' 画面へのデータの展開
    ''' </summary>
    ''' <remarks>個々に優先する項目を上に持ってきておく場合あり</remarks>
    Public Overridable Sub Data2Screen()
        ' データベースから画面に
        Dim xデータ As cデータ_基本 = Getデータ_基本()
        '------------------------------------------------------------------
        For Each xit1 As cItemData In xデータ.ItemList
            ' Walks the data object's ItemList, not mItemList, so what is shown depends on the
            ' items the data object holds.
            cItemData.DispVal(xit1, xデータ)
            If TypeOf (xit1.画面_コントロール) Is MyHistoryCombo Then
                Dim xc As MyHistoryCombo = CType(xit1.画面_コントロール, MyHistoryCombo)
                ' A history combo also reloads its history entries for its own history item name.
                xc._Myデータ読込み(xc._Myヒストリ項目名)
            End If
        Next
        ' Cleared after the loop because the handlers hooked in AddControl_List can set the flag
        ' while values are being shown.
        mIsUpdate = False
    End Sub

    ''' <summary>
    ''' 画面からのデータの吸上げ
    ''' </summary>
    ''' <remarks>必要ならオーバーライド</remarks>
    Public Overridable Function Screen2Data() As Boolean
        Dim xデータ As cデータ_基本 = Getデータ_基本()
        '------------------------------------------------------------------
        Debug.Print("Base >>>>>>Screen2Data()")
        For Each xit1 As cItemData In xデータ.ItemList
            ' Copies each screen value back into the data object. The base version always returns
            ' True, but an override that returns False stops ConfirmUpdate before validation.
            cItemData.ReadVal(xit1, xデータ)
        Next
        Return True
    End Function

    ''' <summary>
    ''' デリゲートで呼ばれるルーチン
    ''' </summary>
    ''' <param name="isNew"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overridable Function InvokeSaveData(ByVal isNew As Boolean) As Boolean
        Debug.Print("Invoked SaveData(" & isNew & ")")
        ' On a failed save the lists and buttons are left as they were, and False goes back to
        ' ConfirmUpdate, which then shows no completion message.
        If Getデータ_基本().SaveData(isNew, "", "") = False Then
            Return False
        End If
        ' InvokeMakeList and Invokeカテゴリ別共通リスト_Refresh are empty in this class, so the refresh
        ' happens only where a derived class overrides them.
        InvokeMakeList("")                ' 再度リストを読み込み
        Invokeカテゴリ別共通リスト_Refresh()
        SetForm登録ボタン(False)
        SetForm変更ボタン(False)
        SetForm削除ボタン(True)
        SetFormクリアボタン(True)
        Return True

    End Function
    ''' <summary>
    ''' デリゲートで呼ばれるルーチン
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overridable Function InvokeDeleteData() As Boolean
        ' Same flow as InvokeSaveData, except that delete is disabled afterwards, since the record
        ' is gone.
        If Getデータ_基本().DeleteData("", "") = False Then
            Return False
        End If
        InvokeMakeList("")                ' 再度リストを読み込み
        Invokeカテゴリ別共通リスト_Refresh()
        SetForm登録ボタン(False)
        SetForm変更ボタン(False)
        SetForm削除ボタン(False)
        SetFormクリアボタン(True)
        Return True
    End Function
    ''' <summary>
    ''' デリゲートで呼ばれるルーチン
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overridable Function InvokePrintData() As Boolean
        ' The result of PrintData is not checked, so this always returns True and then turns every
        ' button off.
        Getデータ_基本().PrintData("", "")
        Data2Screen()
        SetForm登録ボタン(False)
        SetForm変更ボタン(False)
        SetForm削除ボタン(False)
        SetFormクリアボタン(False)
        mIsUpdate = False
        Return True
    End Function
    ''' <summary>
    ''' デリゲートで呼ばれるルーチン
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overridable Function InvokeClearData() As Boolean
        ' Unlike the save path, clearing disables every button, including clear itself, until the
        ' next edit enables register, change and clear again.
        Getデータ_基本().ClearData()
        Data2Screen()
        SetForm登録ボタン(False)
        SetForm変更ボタン(False)
        SetForm削除ボタン(False)
        SetFormクリアボタン(False)
        mIsUpdate = False
        Return True
    End Function
    Public Overridable Sub InvokeClearView(ByVal ListView1 As System.Windows.Forms.ListView)
        ListView1.Items.Clear()
    End Sub
    Public Overridable Sub InvokeClearCombo(ByVal ComboBox1 As System.Windows.Forms.ComboBox)
        ComboBox1.Items.Clear()
    End Sub
#End Region

#Region " 制御用関数 "

    ''' <summary>
    ''' The base handlers only write a debug line. Derived screens override them, and the Clicking
    ''' version gives overrides a ByRef isCancel to set.
    ''' </summary>
    Public Overridable Sub カテゴリ別共通リスト_Click(ByVal PK_Key As String)
        Debug.Print("c画面_基本：カテゴリ別共通リスト_Click Called...")
    End Sub
    Public Overridable Sub カテゴリ別共通リスト_Clicking(ByRef isCancel As Boolean)
        Debug.Print("c画面_基本：カテゴリ別共通リスト_Clicking Called...")
    End Sub
#End Region

#Region " カテゴリ別共通リスト "
    Public Overridable Sub Invokeカテゴリ別共通リスト_Refresh()
    End Sub

    Public Sub Notifyカテゴリ別共通リスト_Refresh()
        Run.クライアントClass_Invokeカテゴリ別共通リスト_Refresh()
    End Sub

#End Region

#Region " 画面スワップ（画面の入れ替え）"
    Public Event _MySwapScreen As EventHandler

    ''' <summary>
    ''' The EventHandler-shaped signature lets this method be attached to another object's event;
    ''' that event is then raised again as _MySwapScreen with the same sender and arguments.
    ''' </summary>
    Public Sub 画面_基本_CallSwapScreen(ByVal sender As Object, ByVal e As EventArgs)
        RaiseEvent _MySwapScreen(sender, e)
    End Sub
#End Region
End Class
