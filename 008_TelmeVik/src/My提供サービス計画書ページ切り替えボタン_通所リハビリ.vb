''' <summary>
''' Adds the 通所リハビリ plan button after the base class's page-switch buttons.
''' </summary>
Public Class My提供サービス計画書ページ切り替えボタン_通所リハビリ
    Inherits Abstract提供サービス計画書ページ切り替えボタン

    Protected Overrides Sub AddButtonList()
        ' Base buttons are added first, so this one comes last.
        MyBase.AddButtonList()
        ButtonList.Add(Me.btn通所リハビリ計画書)
    End Sub
End Class
