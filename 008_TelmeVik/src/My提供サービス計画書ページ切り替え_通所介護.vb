''' <summary>
''' Page-switch control for day care that adds the day-care plan and functional training plan
''' buttons.
''' </summary>
Public Class My提供サービス計画書ページ切り替え_通所介護

    ''' <summary>
    ''' The base class adds its buttons first, then these two.
    ''' </summary>
    Protected Overrides Sub AddButtonList()
        MyBase.AddButtonList()

        ButtonList.Add(btn通所介護計画書)
        ButtonList.Add(btn機能訓練計画書)
    End Sub
End Class
