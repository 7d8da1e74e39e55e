' Registers the six home-nursing document buttons in the inherited ButtonList after the base class
' adds its own, then sets TabStop to False on this control, on the base class's basic-info and
' user-status buttons, and on each added button.
Partial Public Class My提供サービス計画書ページ切り替え_訪問看護
    Inherits TelmeVik.Abstract提供サービス計画書ページ切り替えボタン

    Protected Overrides Sub AddButtonList()
        MyBase.AddButtonList()
        Me.ButtonList.Add(Me.btn訪問看護指示書)
        Me.ButtonList.Add(Me.btn訪問看護計画書)
        Me.ButtonList.Add(Me.btn訪問看護記録書Ⅰ)
        Me.ButtonList.Add(Me.btn訪問看護記録書Ⅱ)
        Me.ButtonList.Add(Me.btn訪問看護報告書)
        Me.ButtonList.Add(Me.btn訪問看護情報提供書)

        Me.TabStop = False

        Me.btn基本情報.TabStop = False
        Me.btn利用者状況.TabStop = False

        Me.btn訪問看護指示書.TabStop = False
        Me.btn訪問看護計画書.TabStop = False
        Me.btn訪問看護記録書Ⅰ.TabStop = False
        Me.btn訪問看護記録書Ⅱ.TabStop = False
        Me.btn訪問看護報告書.TabStop = False
        Me.btn訪問看護情報提供書.TabStop = False
    End Sub

End Class
