''' <summary>
''' Shows a calendar control and keeps the date chosen in it, so a caller can open this form and
''' read the date back. The constructor that takes a date stores it as the calendar's default date,
''' and _My選択日付 reads that same field back. Clicking a date overwrites the field, sets DialogResult
''' to OK and closes the form. The calendar's close event closes the form without setting a result,
''' so the caller should check for OK before reading the date.
''' </summary>
Public NotInheritable Class MyDateForCalendar

    Public Sub New()

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

    End Sub
    Public Sub New(ByVal defaultDate As DateTime)

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Me.MyCalendar1._Myデフォルト日付 = defaultDate
    End Sub
    Public ReadOnly Property _My選択日付() As Date
        Get
            Return Me.MyCalendar1._Myデフォルト日付
        End Get
    End Property

    Private Sub MyDateForCalendar_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Debug.Print("Form_Activated")
    End Sub

    Private Sub MyDateForCalendar_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        If Not isNullDate(PropRes.日付ダイアログ_選択した日付) Then
        End If


    End Sub

    Private Sub MyCalendar1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub MyDateForCalendar_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LostFocus
        Debug.Print("Form_LostFocus")

    End Sub

    Private Sub MyDateForCalendar_MouseCaptureChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseCaptureChanged
        Debug.Print("MouseCapture Changed!")
    End Sub

    Private Sub MyCalendar1_MyClick(ByVal sender As _請求viewer.MyButton, ByVal clickDate As Date) Handles MyCalendar1.MyClick
        Me.MyCalendar1._Myデフォルト日付 = clickDate
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub MyCalendar1_MyClose(ByVal sender As _請求viewer.MyButton) Handles MyCalendar1.MyClose
        Me.Close()
    End Sub
End Class
