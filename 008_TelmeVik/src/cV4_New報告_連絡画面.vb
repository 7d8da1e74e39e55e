''' <summary>
''' Adds a page button to the client form, but only when the debug flag for the new report screen is
''' set, and routes its clicks to カテゴリ別共通リスト_Clicking.
''' </summary>
Public Class cV4_New報告_連絡画面
    Inherits c日常業務_報告連絡

    Public Sub New()
        MyBase.New()

        Dim クライアントForm As f日常業務_報告連絡 = Me.画面_クライアントForm

        '画面ページ ボタン---------------------------------------------------------------------------------
        If PropIni.IsDebug_新報告連絡画面 Then
            Dim 画面PageButton As New My日常業務_報告連絡PageButton
            クライアントForm.Controls.Add(画面PageButton)
            With 画面PageButton
                ' Brought to the front so the button sits above the form's existing controls at
                ' position 440, 45.
                .BringToFront()
                .Left = 440
                .Top = 45
                AddHandler ._MyButtonsClicking, AddressOf クライアントForm_画面PageButton_Clicking
            End With
        End If
    End Sub

    ''' <summary>
    ''' isCancel is passed on by reference, so whatever the called routine sets reaches the button's
    ''' clicking event.
    ''' </summary>
    Private _
    Sub クライアントForm_画面PageButton_Clicking(sender As MyButton, ByRef isCancel As Boolean)
        カテゴリ別共通リスト_Clicking(isCancel)
    End Sub
End Class
