' Sets up the feature-description page of the daily-business section. The constructor shows the
' picture for Run.MinorNo across the whole page and marks the description button as selected.
' Clicking the contact-mail button dispatches page 0 of the same section. A click on the
' description button is cancelled, because that page is already shown.
Option Explicit On

Public Class cV4_日常業務_TOP_機能説明画面
    Inherits c画面_基本

    Private WithEvents クライアントForm As New fV4_日常業務_TOP_機能説明画面

    ' Constructor
    Public Sub New()
        MyBase.New()
        Me.初期処理前_コントロール非表示()
        Me.AddHandler_Sub()
        ' As on the inbox page, the form is handed to Run and marked loaded, but here the handlers
        ' are wired first.
        Run.クライアントForm = Me.クライアントForm : Run.クライアントFormLoadCompeted = True
        Dim aList As List(Of cItemData) = MyBase.CreateControlList()

        With Me.クライアントForm


            ' The picture comes from Get機能説明Image for the current MinorNo, so each minor section
            ' gets its own description image.
            .pic背景_機能説明.Image = _
                    RunNew_タブボタン_タブシート.Get機能説明Image(Run.MinorNo)

            .zBase機能説明.Location = New Point(0, 0)
            ' The base is placed at the origin and then docked to fill the form's client area.
            .zBase機能説明.Dock = DockStyle.Fill

            ' Moves the function buttons 10 pixels below their designer position.
            .zBase機能ボタン.Top = .zBase機能ボタン.Top + 10
            ' 機能説明

            With .btn表示内容_機能説明
                .Visible = True
                ' Only the description button is marked selected. Both buttons get the selected
                ' colours as their disabled colours, so they keep that look when disabled.
                ._MyIs選択状態 = True
                ._My無効_文字色 = ._My選択中_文字色
                ._My無効_表面色 = ._My選択中_表面色
                ._My無効_左上枠色 = ._My選択中_左上枠色
                ._My無効_右下枠色 = ._My選択中_右下枠色
            End With
            With .btn表示内容_連絡メール
                .Visible = True
                ._MyIs選択状態 = False
                ._My無効_文字色 = ._My選択中_文字色
                ._My無効_表面色 = ._My選択中_表面色
                ._My無効_左上枠色 = ._My選択中_左上枠色
                ._My無効_右下枠色 = ._My選択中_右下枠色
            End With
        End With
    End Sub

    Public Overrides Sub クライアントForm_Myプログラム開始()
        With Me.クライアントForm
            Me.初期処理前_コントロール全表示()
            .Cursor = System.Windows.Forms.Cursors.Default
        End With
    End Sub

    Public Overrides Sub クライアントForm_Nothing()
        Me.クライアントForm = Nothing
    End Sub

    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return Nothing
    End Function

    Public Overrides Function Getフォーム_クライアント() As System.Windows.Forms.Form
        Return Me.クライアントForm
    End Function

    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        Return True
    End Function

    Private Sub クライアントForm_最小化(sender As Object, e As System.EventArgs)
        If Me.クライアントForm Is Nothing Then Exit Sub
        ' The shared category list is shown and hidden together with the form.
        If Me.クライアントForm.Visible Then
            Me.カテゴリ別共通リスト_通常表示()
        Else
            Me.カテゴリ別共通リスト_非表示()
        End If
    End Sub

    Private Sub AddHandler_Sub()
        With Me.クライアントForm
            AddHandler .VisibleChanged, AddressOf Me.クライアントForm_最小化
            AddHandler .btn表示内容_機能説明._MyClicking, AddressOf Me.クライアントForm_btn表示内容_機能説明Clicking
            AddHandler .btn表示内容_連絡メール._MyClick, AddressOf Me.クライアントForm_btn表示内容_連絡メールClick
        End With
    End Sub

    ''' <summary>
    ''' Cancels a click on the button for the page already shown.
    ''' </summary>
    Private Sub クライアントForm_btn表示内容_機能説明Clicking(ByVal sender As MyButton, ByRef isCancel As Boolean)
        isCancel = True
    End Sub

    ''' <summary>
    ''' Switches to page 0 of the current major/minor section.
    ''' </summary>
    Private Sub クライアントForm_btn表示内容_連絡メールClick(ByVal sender As Object, ByVal e As EventArgs)
        Run.DispatchPage(
                Run.MajorNo, Run.MinorNo, 0, False
                    )
    End Sub

    Public Overrides Sub bcカテゴリ別共通リスト_Refresh()

    End Sub

    Public Overrides Sub カテゴリ別共通リスト_Clicking(ByRef isCancel As Boolean)

    End Sub

    Public Overrides Sub カテゴリ別共通リスト_Click(hokensyaNo As String)

    End Sub
    ''' <summary>
    ''' No shared category list is requested for this page.
    ''' </summary>
    Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
        Return en.XXリスト表示.リスト表示なし

    End Function
End Class
