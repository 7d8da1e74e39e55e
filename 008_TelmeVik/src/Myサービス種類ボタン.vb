' Shows a panel of service-type toggle buttons, chooses which of its designer buttons appear for
' the current mode and authentication flags, lays them out, and turns their clicks into one
' selected service-type number. A button's number is always the last two characters of its Name.
' The load handler picks the set and the control's size once, so the mode properties must be set
' before the control loads. Clicking an unselected button selects only that button. Clicking the
' selected one clears the selection, except in the add/subtract settings mode, where the click is
' cancelled.
Imports FirstCare.PropIni

Public Class Myサービス種類ボタン

    Public Event btnサービス種類Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    ''' <summary>
    ''' Raised before a selection change, with the pending number in _選択しようとしている_サービス種類; a handler
    ''' that sets isCancel to True stops the change.
    ''' </summary>
    Public Event btnサービス種類Clicking(ByVal sender As System.Object, ByRef isCancel As Boolean)

    Public Property _Is提供モード_加減算設定画面 As Boolean
    Public Property _Is提供モード_担当職員管理 As Boolean
    Public Property _Is提供モード_デイスケジュール As Boolean
    Public Property _Is提供モード_保険外サービスボタンは非表示とする As Boolean


    ''' <summary>
    ''' Buttons chosen at load, in layout order; while Nothing, the selection property reads 0 and
    ''' ignores writes.
    ''' </summary>
    Private mサービス種類ボタンList As MyButton()

    ''' <summary>
    ''' Holds the clicked button's number during Clicking, or 0 when the click would clear the
    ''' selection.
    ''' </summary>
    Public _選択しようとしている_サービス種類 As Integer


    Private Sub Myサービス種類ボタン_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If _Isデザインモード() Then Return

        Dim lst As New List(Of MyButton)(New MyButton() {btn訪問介護11, btn訪問入浴12, btn訪問看護13, btn訪問リハ14, _
                                                         btn通所介護15, btn通所リハ16, btn福祉用具17, btn認知通所72, btn療養管理31, btn定期巡回76, btn夜間訪問71})

        Dim ary() As MyButton = lst.ToArray()

        If _Is提供モード_保険外サービスボタンは非表示とする Then
        Else
            ' ReDim Preserve to the old Length adds exactly one slot, which the out-of-insurance
            ' button then fills.
            ReDim Preserve ary(ary.Length)
            ary(ary.Length - 1) = btn種類_99

        End If

        For Each ctl As Control In Me.Controls

            If TypeOf ctl Is MyButton Then
                ctl.Visible = False
                ' Takes the last two characters of the name, so btn訪問介護11 gives 11 and btn種類_99
                ' gives 99.
                Dim id As Integer = fc.ToInt(Mid(ctl.Name, Len(ctl.Name) - 1), False)
                CType(ctl, MyButton)._Myフォーカス_表面色 = SS_FaceColorの薄くした色(id, False)
            End If

        Next

        Dim cx As Integer = 4
        ' Column pitch is the first button's width plus a 2 px gap; the grid has cx = 4 columns.
        Dim cw As Integer = ary(0).Width + 2

        Dim d小規模多 As Boolean = (Is小規模多機能版_認証済み OrElse Is複合型サービス版_認証済み)

        If _Is提供モード_加減算設定画面 Then
            d小規模多 = False
            ReDim Preserve ary(ary.Length)
            ary(ary.Length - 1) = btn種類_73
            If Is複合型サービス版_認証済み Then
                btn種類_73._My文字列 = "複合型"
                ' The new name makes this button's number read as 77 instead of 73.
                btn種類_73.Name = "btn種類_77"
            End If

        End If


        If d小規模多 Then
            ' Branch that lays every listed button out in one row instead of the grid.
            ary = New MyButton() {btn種類_73_11, btn種類_73_15, btn種類_73_21}

            If fc.Is複合型サービス版_認証済み Then
                ary = New MyButton() {btn種類_73_11, btn種類_73_13, btn種類_73_15, btn種類_73_21}
                For Each ctl As MyButton In ary

                    ctl._My文字列 = Replace(ctl._My文字列, "小", "複")
                Next
            End If

            If _Is提供モード_保険外サービスボタンは非表示とする Then
            Else
                ReDim Preserve ary(ary.Length)
                ary(ary.Length - 1) = btn種類_99
            End If

            Dim x As Integer = 0
            Dim y As Integer = 0

            Dim d保険外 As Boolean = False
            For Each ctl As MyButton In ary

                ctl.Visible = True
                ctl.Location = New Point(x, y)
                If ctl.Equals(btn種類_99) Then

                    ' Top is still 0 at this point, so the 99 button moves to a second row one
                    ' button height plus 2 below.
                    ctl.Location = New Point(0, ctl.Top + ctl.Height + 2)
                    d保険外 = True
                Else
                    x += ctl.Width + 2
                End If
            Next

            If fc.Is複合型サービス版_認証済み Then
            Else

                Me.Left = Me.Left + (cw)
            End If

            Me.Width = x - 2
            Me.Height = ary(0).Height + 2
            If d保険外 Then
                Me.Height = Me.Height + ary(0).Height

            End If

        Else
            Dim x As Integer = 0
            Dim y As Integer = 0

            For Each ctl As MyButton In ary

                Dim id As Integer = fc.ToInt(Mid(ctl.Name, Len(ctl.Name) - 1), False)
                If _Is提供モード_加減算設定画面 Then
                    ' Skipped buttons stay hidden from the earlier loop but remain in ary, so they
                    ' still get handlers.
                    If id = E_種類.生活介護17 OrElse E_種類.保険外99 = id Then
                        Continue For

                    ElseIf id = E_種類.定期巡回76 Then
                        Continue For

                    End If

                End If
                If _Is提供モード_デイスケジュール AndAlso id = E_種類.生活介護17 Then Continue For



                ' A button whose number has an empty entry in this list is hidden and takes no
                ' grid cell.
                If "" = mCashManager.認証適用後のサービス種類別自社FK_事業所List(id) Then
                    ctl.Visible = False

                Else
                    ctl.Visible = True

                    ctl.Location = New Point(x, y)
                    x += cw

                    ' With cw 80, buttons sit at x 0, 80, 160 and 240; after the fourth, x is 320,
                    ' which exceeds 240, so the next row starts.
                    If x <= cw * (cx - 1) Then

                    Else
                        x = 0
                        y = y + (ctl.Height + 2)

                    End If
                End If

            Next
            If 0 < x OrElse 0 < y Then
                Me.Width = IIf(0 < y, cw * cx, x - 2)
                Dim yLast As Integer = y
                ' If the last row filled exactly, y already points at an empty row, so step back
                ' one row: 4 buttons of height 30 give a height of 32, and 5 give 62.
                If 0 = x Then yLast = y - (ary(0).Height + 2)
                Me.Height = yLast + ary(0).Height + CInt(IIf(0 < yLast, -2, 0)) + 2

            End If
        End If

        mサービス種類ボタンList = ary

        For Each ctl As MyButton In ary
            AddHandler ctl._MyClicking, AddressOf evサービス種類ボタンClicking
            AddHandler ctl._MyClick, AddressOf evサービス種類ボタンClick

        Next

    End Sub

    Public Property _選択済み_サービス種類() As Integer
        Get
            If mサービス種類ボタンList Is Nothing Then Return 0

            For Each ctl As MyButton In mサービス種類ボタンList

                If ctl._MyIs選択状態 Then
                    ' Returns the number of the first selected button, or 0 if none is selected.
                    Return fc.ToInt(Mid(ctl.Name, Len(ctl.Name) - 1), False)

                End If

            Next
            Return 0

        End Get
        Set(value As Integer)
            If mサービス種類ボタンList Is Nothing Then Return

            Dim id As Integer
            For Each ctl As MyButton In mサービス種類ボタンList
                id = fc.ToInt(Mid(ctl.Name, Len(ctl.Name) - 1), False)
                ' Selects only buttons whose number equals value; a value that matches no button,
                ' such as 0, clears them all.
                ctl._MyIs選択状態 = (id = value)

                ctl.Refresh()
            Next

            Me.Refresh()

        End Set
    End Property

    Private Sub evサービス種類ボタンClicking(ByVal sender As System.Object, ByRef isCancel As Boolean)
        Dim btn As MyButton = sender

        If btn._MyIs選択状態 Then

            ' An already-selected button cannot be deselected in settings mode.
            If _Is提供モード_加減算設定画面 Then
                isCancel = True

                Return
            Else
                _選択しようとしている_サービス種類 = 0

            End If

        Else
            _選択しようとしている_サービス種類 = fc.ToInt(Mid(btn.Name, Len(btn.Name) - 1), False)

        End If


        RaiseEvent btnサービス種類Clicking(Me, isCancel)
        If isCancel Then
            Return
        End If

        If btn._MyIs選択状態 Then

            _選択済み_サービス種類 = 0
            RaiseEvent btnサービス種類Click(Me, EventArgs.Empty)

            ' After clearing the selection and raising Click here, reports the click back to the
            ' button as cancelled.
            isCancel = True
        End If

    End Sub
    Private Sub evサービス種類ボタンClick(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim btn As MyButton = sender
        ' Selecting through the property also deselects every other button.
        _選択済み_サービス種類 = fc.ToInt(Mid(btn.Name, Len(btn.Name) - 1), False)

        RaiseEvent btnサービス種類Click(Me, EventArgs.Empty)

    End Sub

End Class
