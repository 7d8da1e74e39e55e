''' <summary>
''' Represents one record row on a form: it holds row identifiers, tracks whether the row is
''' selected, and tracks whether any of its inputs changed. Overridable properties supply the row's
''' input controls. AddHandler_Sub routes their click and change events into the row's own Click and
''' TextChanged events, and every change sets IsUpdate. InitControls fills the user combo from
''' cached users and preselects the shared selected user, while 行comboデータセット preselects the
''' logged-in staff member as reporter. Setting _Selected recolours the row, and the paint handler
''' draws a highlight rectangle only while the row is selected.
''' </summary>
Public Class My記録系_行_基本

    Public CtlNo As Integer
    Public 行番号 As Integer
    Public 表示用番号 As Integer
    Public FK_利用者 As String
    Public _更新キー As String
    Public IsUpdate As Boolean = False


    Private mSeq番号 As Integer = 0
    Public Property _Seq番号() As Integer
        Get
            Return mSeq番号
        End Get
        Set(ByVal Value As Integer)
            mSeq番号 = Value
        End Set
    End Property

    ''' <summary>
    ''' The setter calls SelectedChanged on every assignment, even when the value is unchanged, so
    ''' overrides run each time.
    ''' </summary>
    Private mSelected As Boolean = False
    Public Property _Selected() As Boolean
        Get
            Return mSelected
        End Get
        Set(ByVal Value As Boolean)
            mSelected = Value
            SelectedChanged()
        End Set
    End Property
    Public Color As Drawing.Color = Color.White


    ''' <summary>
    ''' If AddHandler_Sub has already run, resetting these selections and the text can fire the
    ''' wired change handlers and so set IsUpdate to True.
    ''' </summary>
    Public Overridable Sub _ClearControls()

        画面_利用者名.SelectedIndex = -1
        画面_報告者名.SelectedIndex = -1
        画面_分類.ComboBox1.SelectedIndex = -1

        画面_年月日._My日付 = Nothing
        画面_内容.Text = ""

        行番号 = 0
        _更新キー = ""

    End Sub
    ''' <summary>
    ''' Each access to this base version builds a new, unattached control, so clearing, wiring and
    ''' init only reach a lasting control when an override returns one.
    ''' </summary>
    Overridable ReadOnly Property 画面_行番号lbl() As Label
        Get
            Return New Label

        End Get
    End Property
    Overridable ReadOnly Property 画面_利用者名() As ComboBox
        Get
            Return New ComboBox

        End Get
    End Property
    Overridable ReadOnly Property 画面_報告者名() As MyCombo職員情報
        Get
            Return New MyCombo職員情報


        End Get
    End Property
    Overridable ReadOnly Property 画面_分類() As MyHistoryCombo
        Get
            Return New MyHistoryCombo
        End Get
    End Property
    Overridable ReadOnly Property 画面_年月日() As MyDate
        Get
            Return New MyDate
        End Get
    End Property
    Overridable ReadOnly Property 画面_内容() As TransTextbox
        Get
            Return New TransTextbox

        End Get
    End Property


    ''' <summary>
    ''' A selected row turns AliceBlue and an unselected one turns light grey (235, 235, 235).
    ''' </summary>
    Overridable Sub SelectedChanged()
        If _Selected Then
            Me.BackColor = Color.AliceBlue
            Me.Refresh()
        Else
            Me.BackColor = Color.FromArgb(235, 235, 235)
        End If


    End Sub


    ''' <summary>
    ''' Clicking the row surface only selects this row; nothing here deselects other rows.
    ''' </summary>
    Private Sub _MeClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click
        _Selected = True
    End Sub


#Region "TextChangedイベント"

    Delegate Sub TextChangedEventHandler(sender As Object, e As System.EventArgs)

    Public Event TextChanged As TextChangedEventHandler


    ''' <summary>
    ''' Marks the row as edited before forwarding, so IsUpdate stays True after any change in a
    ''' wired control.
    ''' </summary>
    Public Sub コントロールTextChanged(sender As Object, e As System.EventArgs)
        IsUpdate = True
        RaiseEvent TextChanged(sender, e)
    End Sub

#End Region


#Region "Clickイベント"


    Delegate Sub ClickEventHandler(sender As Object, e As System.EventArgs)


    Public Event Click As ClickEventHandler


    Public Sub コントロールClick(sender As Object, e As System.EventArgs)
        RaiseEvent Click(sender, e)
    End Sub

#End Region


    ''' <summary>
    ''' Each call attaches the handlers again, so calling it twice makes every event run its handler
    ''' twice.
    ''' </summary>
    Overridable Sub AddHandler_Sub()
        AddHandler 画面_年月日.TextBox1.Click, AddressOf コントロールClick
        AddHandler 画面_年月日.PictureBox1.Click, AddressOf コントロールClick
        AddHandler 画面_分類.Click, AddressOf コントロールClick
        AddHandler 画面_内容.Click, AddressOf コントロールClick
        AddHandler 画面_利用者名.Click, AddressOf コントロールClick
        AddHandler 画面_報告者名.Click, AddressOf コントロールClick


        AddHandler 画面_利用者名.SelectedValueChanged, AddressOf コントロールTextChanged
        AddHandler 画面_年月日._MyTextChanged, AddressOf コントロールTextChanged
        AddHandler 画面_報告者名.SelectedValueChanged, AddressOf コントロールTextChanged
        AddHandler 画面_内容.TextChanged, AddressOf コントロールTextChanged
        AddHandler 画面_分類.ComboBox1.SelectedValueChanged, AddressOf コントロールTextChanged
        AddHandler 画面_分類.ComboBox1.TextChanged, AddressOf コントロールTextChanged

        '内容欄にSizeChangedイベントが発生すれば行の大きさ変更も伴う
        AddHandler 画面_内容.SizeChanged, AddressOf 内容_SizeChanged
    End Sub

    '内容欄にリサイズが発生したときに何かする
    Overridable Sub 内容_SizeChanged(ByVal sender As Object, e As EventArgs)
    End Sub

    Private Sub カレンダーClick後(ByVal sender As MyCalendar, ByVal selectDate As Date)
        画面_年月日.Focus()
    End Sub

    Overridable Sub InitControls()
        画面_報告者名._InitCombo()


        Dim IsSet As Boolean


        With 画面_利用者名
            .Items.Clear()
            .Items.Add(New cComboData("", "なし"))

            Dim r As cCashRiyosya
            ' Entries that are Nothing or not IsYuko are skipped, so only valid users follow the
            ' placeholder entry added first.
            For Each r In mCashManager.mRiyosya
                If r IsNot Nothing Then
                    If r.IsYuko Then
                        .Items.Add(New cComboData(r.simei, r.PK_Key))
                    End If
                End If
            Next
            Dim i As Integer = 0
            Dim o As cComboData
            ' i tracks the item position, so if the third item matches the shared selected user
            ' key, SelectedIndex becomes 2. If nothing matches, the selection falls back to -1.
            For Each o In .Items
                With o
                    If .内部キー = mFirstCare_共通情報.Selected利用者Key Then
                        画面_利用者名.SelectedIndex = i
                        IsSet = True
                        Exit For
                    End If
                End With
                i += 1
            Next

            If IsSet = False Then
                .SelectedIndex = -1
            End If
        End With

        ' The category combo uses kana-kanji input limited to 10 characters.
        With 画面_分類
            ._Myかな漢字モード = True
            ._MyMax漢字文字数 = 10
        End With

    End Sub


    ''' <summary>
    ''' Matches the logged-in user's staff code against each reporter item's 内部キー and selects the
    ''' first hit, otherwise -1. This relies on the reporter combo already holding its items.
    ''' </summary>
    Public Sub 行comboデータセット()
        Dim CurrentUser As String = mCashManager.Get職員情報(PropRes.LoginUserId).SyokuinCode
        Dim IsSet As Boolean

        With 画面_報告者名
            Dim i As Integer = 0
            Dim o As cComboData
            For Each o In .Items
                With o
                    If .内部キー = CurrentUser Then
                        画面_報告者名.SelectedIndex = i
                        IsSet = True
                        Exit For
                    End If
                End With
                i += 1
            Next

            If IsSet = False Then
                .SelectedIndex = -1
            End If
        End With

    End Sub

    ''' <summary>
    ''' The whole surface is first cleared to BackColor, and only a selected row then gets
    ''' FcColeredRectangleCreater's drawing over the full row rectangle.
    ''' </summary>
    Private Sub EventHandlerPaint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint

        Using cg As Graphics = Me.CreateGraphics
            cg.Clear(Me.BackColor)
        End Using

        If _Selected Then
            Dim g As Graphics = Me.CreateGraphics
            Dim r As New Rectangle(0, 0, Me.Width, Me.Height)


            FcColeredRectangleCreater.Draw(g, r)
            g.Dispose()
        End If

    End Sub

End Class
