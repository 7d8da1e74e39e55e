''' <summary>
''' Extends AddButtonList by appending btn訪問介護計画書 to ButtonList after the base class has added its
''' own buttons.
''' </summary>
Public Class My提供サービス計画書ページ切り替え_訪問介護

    Protected Overrides Sub AddButtonList()
        MyBase.AddButtonList()

        '直接操作するボタンを追加
        Me.ButtonList.Add(btn訪問介護計画書)

    End Sub

End Class
