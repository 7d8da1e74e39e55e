''' <summary>
''' Left-hand panel of the record screens (支援経過, 注意事項). The screens set only its kind
''' (パネル種類) and call Init when they start; Init shows the kind it serves as its heading.
''' </summary>
Public Class My記録系_検索パネル
    Inherits UserControl

    Public Enum eパネル種類
        注意事項
        支援経過
    End Enum

    Public Property パネル種類() As eパネル種類

    Private lbl見出し As New Label With {.Dock = DockStyle.Top, .Height = 20, .TextAlign = ContentAlignment.MiddleLeft}

    Public Sub New()
        Controls.Add(lbl見出し)
        Size = New Size(424, 537)
    End Sub

    Public Sub Init()
        lbl見出し.Text = "■" & パネル種類.ToString
    End Sub
End Class
