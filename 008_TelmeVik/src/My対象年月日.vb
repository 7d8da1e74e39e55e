''' <summary>
''' A user control that keeps one date in an inner date control and offers previous-day, today and
''' next-day image buttons to change it. The _My日付 property holds no value of its own and reads and
''' writes the inner control directly. Each button click computes a new date and assigns it through
''' that property. The inner control's text-change event is passed on to outside handlers. The
''' button images come from public properties that are applied to the buttons only when the control
''' loads.
''' </summary>
Public Class My対象年月日

    ''' <summary>
    ''' Raised with the inner control's sender and arguments, so handlers receive the inner date
    ''' control as sender rather than this control.
    ''' </summary>
    Public Event _MyTextChanged(ByVal sender As Object, ByVal e As EventArgs)
    ''' <summary>
    ''' No backing field: get and set go straight to date対象年月日, so the inner control is the only
    ''' store of the date.
    ''' </summary>
    Public Property _My日付() As DateTime
        Set(ByVal Value As DateTime)
            Me.date対象年月日._My日付 = Value
        End Set
        Get
            Return Me.date対象年月日._My日付
        End Get
    End Property


    Private Sub evDate対象年月日_MyTextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles date対象年月日._MyTextChanged
        RaiseEvent _MyTextChanged(sender, e)
    End Sub

    Private Sub evBtn前日へClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBtn前日へ._MyClick
        ' The current date is read back from the inner control and passed with -1; the result is
        ' written back through _My日付.
        _My日付 = fc.d日付関係.翌日または前日(_My日付, -1)
    End Sub

    Private Sub evBtn今日へClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBtn今日へ._MyClick

        _My日付 = fc.d日付関係.当日()

    End Sub

    Private Sub evBtn翌日へClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBtn翌日へ._MyClick
        ' Same path as the previous-day button, passing +1 instead of -1.
        _My日付 = fc.d日付関係.翌日または前日(_My日付, 1)

    End Sub

    ''' <summary>
    ''' These defaults are read only in the Load handler, so a replacement image must be assigned
    ''' before Load to reach the button.
    ''' </summary>
    Public Property _イメージ_MyBtn今日へ_通常 As Image = My.Resources.Resources.today_gray
    Public Property _イメージ_MyBtn今日へ_クリック As Image = My.Resources.Resources.today_click_gray
    Public Property _イメージ_MyBtn今日へ_MO As Image = My.Resources.Resources.today_mo_gray
    Public Property _イメージ_MyBtn今日へ_選択 As Image = My.Resources.Resources.today_gray
    Public Property _イメージ_MyBtn今日へ_無効 As Image = My.Resources.Resources.today_gray

    Public Property _イメージ_MyBtn前日へ_通常 As Image = My.Resources.Resources.modoru_gray
    Public Property _イメージ_MyBtn前日へ_クリック As Image = My.Resources.Resources.modoru_click_gray
    Public Property _イメージ_MyBtn前日へ_MO As Image = My.Resources.Resources.modoru_mo_gray
    Public Property _イメージ_MyBtn前日へ_選択 As Image = My.Resources.Resources.modoru_gray
    Public Property _イメージ_MyBtn前日へ_無効 As Image = My.Resources.Resources.modoru_gray

    Public Property _イメージ_MyBtn翌日へ_通常 As Image = My.Resources.Resources.susumu_gray
    Public Property _イメージ_MyBtn翌日へ_クリック As Image = My.Resources.Resources.susumu_click_gray
    Public Property _イメージ_MyBtn翌日へ_MO As Image = My.Resources.Resources.susumu_mo_gray
    Public Property _イメージ_MyBtn翌日へ_選択 As Image = My.Resources.Resources.susumu_gray
    Public Property _イメージ_MyBtn翌日へ_無効 As Image = My.Resources.Resources.susumu_gray

    Private Sub My対象年月日_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        With Me.MyBtn今日へ
            ' The MO image fills the button's フォーカス slot, and Refresh redraws the button with the
            ' new images.
            ._Myイメージ_クリック = Me._イメージ_MyBtn今日へ_クリック
            ._Myイメージ_フォーカス = Me._イメージ_MyBtn今日へ_MO
            ._Myイメージ_選択 = Me._イメージ_MyBtn今日へ_選択
            ._Myイメージ_通常 = Me._イメージ_MyBtn今日へ_通常
            ._Myイメージ_無効 = Me._イメージ_MyBtn今日へ_無効

            .Refresh()
        End With

        With Me.MyBtn前日へ
            ._Myイメージ_クリック = Me._イメージ_MyBtn前日へ_クリック
            ._Myイメージ_フォーカス = Me._イメージ_MyBtn前日へ_MO
            ._Myイメージ_選択 = Me._イメージ_MyBtn前日へ_選択
            ._Myイメージ_通常 = Me._イメージ_MyBtn前日へ_通常
            ._Myイメージ_無効 = Me._イメージ_MyBtn前日へ_無効

            .Refresh()
        End With

        With Me.MyBtn翌日へ
            ._Myイメージ_クリック = Me._イメージ_MyBtn翌日へ_クリック
            ._Myイメージ_フォーカス = Me._イメージ_MyBtn翌日へ_MO
            ._Myイメージ_選択 = Me._イメージ_MyBtn翌日へ_選択
            ._Myイメージ_通常 = Me._イメージ_MyBtn翌日へ_通常
            ._Myイメージ_無効 = Me._イメージ_MyBtn翌日へ_無効

            .Refresh()
        End With

        ' Copied once at load, so a later change to this control's BackColor does not reach the
        ' label.
        Me.lbl対象日.BackColor = Me.BackColor
    End Sub

End Class
