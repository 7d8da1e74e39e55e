''' <summary>
''' Big picture button of the TOP screen: a picture button that also tells its owner when the
''' mouse comes onto it (_MyFocus) and leaves it (_MyLeave); _MyIs選択状態 shows it selected.
''' </summary>
Public Class MyImageボタン
    Inherits MyPictureボタン

    Public Event _MyFocus(ByVal sender As MyImageボタン)
    Public Event _MyLeave(ByVal sender As MyImageボタン)

    Public Property _MyIs選択状態 As Boolean
        Get
            Return _Myボタン現在状態 = en.ボタン_表示状態.選択
        End Get
        Set(ByVal value As Boolean)
            _Myボタン現在状態 = If(value, en.ボタン_表示状態.選択, en.ボタン_表示状態.通常)
        End Set
    End Property

    Protected Overrides Sub OnMouseEnter(ByVal e As EventArgs)
        MyBase.OnMouseEnter(e)
        RaiseEvent _MyFocus(Me)
    End Sub

    Protected Overrides Sub OnMouseLeave(ByVal e As EventArgs)
        MyBase.OnMouseLeave(e)
        RaiseEvent _MyLeave(Me)
    End Sub
End Class
