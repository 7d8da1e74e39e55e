''' <summary>
''' Hosts a 20×14 grid of display-only cells and a button that edits the grid through a dialog. The
''' grid content is a string with one character per cell in row-major order, kept in m家族図Data.
''' </summary>
Public Class My家族図_画面用

    Public m家族図Data As String = ""
    Public Sub ClearData()
        '何もデータがない状態のクリア
        Dim mybox As My家族図Box
        For Each con As Control In Me.Pnl家族図.Controls
            mybox = TryCast(con, My家族図Box)
            mybox._文字列 = ""
        Next
        m家族図Data = ""
    End Sub

    ''' <summary>
    ''' Cell k, in the order New adds them, gets character k of s, so character 21 lands at x=1,
    ''' y=2. Mid returns empty past the end of s, which blanks the remaining cells. When DlgClosed
    ''' is True, m家族図Data is left for the caller to compare and update.
    ''' </summary>
    Public Sub Data2Screen(ByVal s As String, Optional ByVal DlgClosed As Boolean = False)
        Dim mybox As My家族図Box
        Dim i As Integer = 0
        '文字列から画面への反映
        For Each con As Control In Me.Pnl家族図.Controls
            mybox = TryCast(con, My家族図Box)
            i += 1
            mybox._文字列 = Mid(s, i, 1)
        Next
        If Not DlgClosed Then
            m家族図Data = s
        End If
    End Sub

    Private Sub btn家族図_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn家族図.Click
        'ダイアログ表示（家族図）
        Dim Dlg As New Dlg家族図
        ' Empty data becomes 280 full-width spaces, one per cell.
        If m家族図Data = "" Then
            For i As Integer = 1 To 280
                m家族図Data &= "　"
            Next
        End If
        Dlg.Load時Data = m家族図Data
        Dlg._家族図データ = m家族図Data
        Dlg.ShowDialog(Run.クライアントForm)
        Data2Screen(Dlg._家族図データ, True)
        ' Compares against the old data before overwriting it, so _MyChanged fires only on a real
        ' change.
        If m家族図Data <> Dlg._家族図データ Then
            RaiseEvent _MyChanged(sender, e)
        End If
        m家族図Data = Dlg._家族図データ
        Dlg.Dispose()

    End Sub

    Public Event _MyChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    Private 編集ボタンVisible As Boolean = True
    <ComponentModel.DefaultValue(True)> _
    Public Property _My編集ボタンVisible() As Boolean
        Get
            Return Me.編集ボタンVisible
        End Get
        Set(ByVal value As Boolean)
            Me.btn家族図.Visible = value
            ' Only the change from visible to hidden shrinks the control and lifts the panel.
            If Me.編集ボタンVisible AndAlso Not value Then
                Me.Height = Me.Height - 30
                Me.Pnl家族図.Top = 10
            End If
            Me.編集ボタンVisible = value
        End Set
    End Property

    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Dim mybox As My家族図Box
        For y As Integer = 1 To 14
            For x As Integer = 1 To 20
                mybox = New My家族図Box(False)
                mybox.Height = 12
                mybox.Width = 12
                mybox.Top = 12 * y
                mybox.Left = 12 * x
                ' Grid position and size are set before _文字列, because its setter uses them for the
                ' bitmap and the border.
                mybox._X位置 = x
                mybox._Y位置 = y
                mybox.文字位置_X = 0
                mybox.文字位置_Y = 2
                mybox.FontSize = 8

                mybox._文字列 = ""
                Me.Pnl家族図.Controls.Add(mybox)

            Next
        Next

    End Sub


End Class
