''' <summary>
''' A button strip for moving between service-plan pages. Assigning _タブシート_番号 sets the strip's
''' width, the plan button's label and which visiting-nursing buttons show. Each button's
''' _MyClicking is re-raised as _MyButtonsClicking, and each _MyClick is re-raised as
''' _MyButtonsClick. After raising _MyButtonsClick, a click handler calls Run.DispatchPage with a
''' fixed page index, but only while 変更フラグ is False. Because the event is raised before the flag is
''' checked, a subscriber can set 変更フラグ to stop the page switch. On Load, the button whose TabIndex
''' equals Run.PageNo is disabled.
''' </summary>
Public Class My提供_計画書PageButton

#Region "-----<プロパティ>-----"
    ''' <summary>
    ''' Every click handler passes this field to DispatchPage, so page dispatch uses whatever sheet
    ''' number was last assigned.
    ''' </summary>
    Private mタブシート_番号 As en.タブシート_番号
    Public Property _タブシート_番号() As en.タブシート_番号
        Get
            Return mタブシート_番号
        End Get
        Set(ByVal value As en.タブシート_番号)
            mタブシート_番号 = value
            ' Width is chosen from the sheet and Is医療訪問看護. The visiting-nursing sheet gets 940
            ' with the extra provision button or 818 without it, and any other sheet gets 355.
            If value = en.タブシート_番号.提供サービス計画書_訪問看護 Then
                If m認証.Is医療訪問看護 Then
                    Me.Width = 940
                    btn訪問看護情報提供書.Visible = True
                Else
                    Me.Width = 818
                    btn訪問看護情報提供書.Visible = False
                End If
            Else
                Me.Width = 355
            End If

            'ボタン表示をタブシートの種類に応じて変更
            Select Case mタブシート_番号
                ' The plan button takes the instruction button's position, and all five
                ' visiting-nursing buttons are hidden.
                Case en.タブシート_番号.提供サービス計画書_訪問介護
                    Me.btn計画書._My文字列 = "訪問介護計画書"
                    Me.btn計画書.Location = Me.btn訪問看護指示書.Location
                    btn訪問看護指示書.Visible = False
                    Me.btn訪問看護報告書.Visible = False
                    Me.btn訪問看護記録書Ⅰ.Visible = False
                    Me.btn訪問看護記録書Ⅱ.Visible = False
                    Me.btn訪問看護情報提供書.Visible = False
                Case en.タブシート_番号.提供サービス計画書_通所介護
                    Me.btn計画書._My文字列 = "通所介護計画書"
                    Me.btn訪問看護報告書.Visible = False
                    Me.btn計画書.Location = Me.btn訪問看護指示書.Location
                    btn訪問看護指示書.Visible = False
                    Me.btn訪問看護報告書.Visible = False
                    Me.btn訪問看護記録書Ⅰ.Visible = False
                    Me.btn訪問看護記録書Ⅱ.Visible = False
                    Me.btn訪問看護情報提供書.Visible = False
                ' The plan button's Location is not changed in this branch. 情報提供書 is only made
                ' visible here when Is医療訪問看護 is set.
                Case en.タブシート_番号.提供サービス計画書_訪問看護
                    Me.btn計画書._My文字列 = "訪問看護計画書"
                    Me.btn訪問看護報告書.Visible = True
                    Me.btn訪問看護指示書.Visible = True
                    Me.btn訪問看護報告書.Visible = True
                    Me.btn訪問看護記録書Ⅰ.Visible = True
                    Me.btn訪問看護記録書Ⅱ.Visible = True
                    If m認証.Is医療訪問看護 Then
                        Me.btn訪問看護情報提供書.Visible = True
                    End If
            End Select
        End Set
    End Property

    ''' <summary>
    ''' When this is True, clicks still raise _MyButtonsClick but no DispatchPage call is made.
    ''' </summary>
    Public 変更フラグ As Boolean

    ''<summary>
    ''ボタンがクリックされた時、
    ''ページをスイッチする前に発生します。
    ''</summary>
    ''<remarks>
    ''コントロール内のすべてのボタンのイベントを受け取れます
    ''</remarks>
    Public Event _MyButtonsClick(ByVal sender As Object, ByVal e As System.EventArgs)
    ''<summary>
    ''ボタンがクリックされる前に発生します。
    ''</summary>
    ''<param name="isCancel">trueを指定するとクリックイベントをキャンセルします。</param>
    ''<remarks>
    ''コントロール内のすべてのボタンのイベントを受け取れます
    ''</remarks>
    Public Event _MyButtonsClicking(ByVal sender As MyButton, ByRef isCancel As Boolean)
#End Region

#Region "-----<各ボタンクリック>-----"
    Private Sub btn基本情報__MyClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn基本情報._MyClick
        RaiseEvent _MyButtonsClick(sender, e)
        ' The page indexes are 0 basic info, 1 user status, 2 instruction, 3 plan, 4 record I, 5
        ' record II, 6 report and 7 provision. The event comes before the flag check, so a
        ' subscriber can veto the switch.
        If Me.変更フラグ = False Then Run.DispatchPage(en.タブボタン_番号.居宅サービス計画, mタブシート_番号, 0, False)

    End Sub

    Public Sub btn基本情報__MyClicking(ByVal sender As MyButton, ByRef isCancel As Boolean) Handles btn基本情報._MyClicking
        ' Because isCancel is passed ByRef, a value a subscriber sets flows back to the button
        ' that raised it.
        RaiseEvent _MyButtonsClicking(sender, isCancel)
    End Sub

    Private Sub btn利用者状況__MyClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn利用者状況._MyClick
        RaiseEvent _MyButtonsClick(sender, e)
        ' Index 1 is the user status page, with the same flag gate as the other handlers.
        If Me.変更フラグ = False Then Run.DispatchPage(en.タブボタン_番号.居宅サービス計画, mタブシート_番号, 1, False)
    End Sub
    Private Sub btn利用者状況__MyClicking(ByVal sender As MyButton, ByRef isCancel As Boolean) Handles btn利用者状況._MyClicking
        RaiseEvent _MyButtonsClicking(sender, isCancel)
    End Sub

    Private Sub btn計画書__MyClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn計画書._MyClick
        RaiseEvent _MyButtonsClick(sender, e)
        ' The plan button always dispatches index 3, whatever label the sheet setter gave it.
        If Me.変更フラグ = False Then Run.DispatchPage(en.タブボタン_番号.居宅サービス計画, mタブシート_番号, 3, False)
    End Sub
    Private Sub btn計画書__MyClicking(ByVal sender As MyButton, ByRef isCancel As Boolean) Handles btn計画書._MyClicking
        RaiseEvent _MyButtonsClicking(sender, isCancel)
    End Sub

    Private Sub btn報告書__MyClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn訪問看護報告書._MyClick
        RaiseEvent _MyButtonsClick(sender, e)
        ' The report button dispatches index 6, even though it comes fourth in the Load list.
        If Me.変更フラグ = False Then Run.DispatchPage(en.タブボタン_番号.居宅サービス計画, mタブシート_番号, 6, False)

    End Sub

    Private Sub btn訪問看護報告書__MyClicking(ByVal sender As MyButton, ByRef isCancel As Boolean) Handles btn訪問看護報告書._MyClicking
        RaiseEvent _MyButtonsClicking(sender, isCancel)

    End Sub

    Private Sub btn指示書__MyClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn訪問看護指示書._MyClick
        RaiseEvent _MyButtonsClick(sender, e)
        ' Index 2 is the instruction button.
        If Me.変更フラグ = False Then Run.DispatchPage(en.タブボタン_番号.居宅サービス計画, mタブシート_番号, 2, False)
    End Sub

    Public Sub btn指示書__MyClicking(ByVal sender As MyButton, ByRef isCancel As Boolean) Handles btn訪問看護指示書._MyClicking
        RaiseEvent _MyButtonsClicking(sender, isCancel)

    End Sub

    Private Sub btn記録書Ⅰ__MyClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn訪問看護記録書Ⅰ._MyClick
        RaiseEvent _MyButtonsClick(sender, e)
        If Me.変更フラグ = False Then Run.DispatchPage(en.タブボタン_番号.居宅サービス計画, mタブシート_番号, 4, False)
    End Sub

    Public Sub btn記録書Ⅰ__MyClicking(ByVal sender As MyButton, ByRef isCancel As Boolean) Handles btn訪問看護記録書Ⅰ._MyClicking
        RaiseEvent _MyButtonsClicking(sender, isCancel)
    End Sub

    Private Sub btn記録書Ⅱ__MyClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn訪問看護記録書Ⅱ._MyClick
        RaiseEvent _MyButtonsClick(sender, e)
        If Me.変更フラグ = False Then Run.DispatchPage(en.タブボタン_番号.居宅サービス計画, mタブシート_番号, 5, False)
    End Sub

    Public Sub btn記録書Ⅱ__MyClicking(ByVal sender As MyButton, ByRef isCancel As Boolean) Handles btn訪問看護記録書Ⅱ._MyClicking
        RaiseEvent _MyButtonsClicking(sender, isCancel)
    End Sub

    Private Sub btn情報提供書__MyClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn訪問看護情報提供書._MyClick
        RaiseEvent _MyButtonsClick(sender, e)
        ' Index 7 is used by the provision button, which only shows for the medical
        ' visiting-nursing case.
        If Me.変更フラグ = False Then Run.DispatchPage(en.タブボタン_番号.居宅サービス計画, mタブシート_番号, 7, False)
    End Sub

    Public Sub btn情報提供書__MyClicking(ByVal sender As MyButton, ByRef isCancel As Boolean) Handles btn訪問看護情報提供書._MyClicking
        RaiseEvent _MyButtonsClicking(sender, isCancel)
    End Sub
#End Region

    ''' <summary>
    ''' The user status record and report buttons are enabled or disabled together; the current
    ''' page's button stays disabled.
    ''' </summary>
    Public Sub 計画書1未作成時(ByVal isEnabled As Boolean)
        ' Passing False disables both buttons whatever the page is. The other buttons keep the
        ' state Load gave them.
        Me.btn利用者状況.Enabled = isEnabled AndAlso Me.btn利用者状況.TabIndex <> Run.PageNo
        Me.btn訪問看護報告書.Enabled = isEnabled AndAlso Me.btn訪問看護報告書.TabIndex <> Run.PageNo
    End Sub

#Region "ページ読込時"
    Private Sub My居宅_計画書PageButton_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The list gathers the buttons whose enabled state follows the current page.
        Dim lst As List(Of MyButton) = New List(Of MyButton)
        lst.Add(Me.btn基本情報)
        lst.Add(Me.btn利用者状況)
        lst.Add(Me.btn計画書)
        lst.Add(Me.btn訪問看護報告書)
        lst.Add(Me.btn訪問看護指示書)
        lst.Add(Me.btn訪問看護記録書Ⅰ)
        lst.Add(Me.btn訪問看護記録書Ⅱ)
        ' For the non-medical case, the provision button's Enabled state is left as designed.
        If m認証.Is医療訪問看護 Then
            lst.Add(Me.btn訪問看護情報提供書)
        End If

        For Each btn As MyButton In lst
            Dim tabindex As Integer = btn.TabIndex
            ' For example, if Run.PageNo equals btn計画書.TabIndex, that button is disabled and every
            ' other listed button is enabled.
            If tabindex = Run.PageNo Then
                btn.Enabled = False
            Else
                btn.Enabled = True
            End If
        Next

    End Sub
#End Region

End Class
