''' <summary>
''' A phone-number entry control built around TextBox1. Text and _My電話番号 both read and write the
''' inner text box. Each write goes through telValidFormat, so a value containing anything other
''' than digits, hyphen, period or comma is stored as empty. KeyDown limits typing to digit,
''' editing, arrow and separator keys. GotFocus sets a flag that the next MouseDown uses to select
''' all the text.
''' </summary>
Public Class MyTel
    Public Property _My電話番号() As String
        Get
            Return Me.Text
        End Get
        Set(ByVal Value As String)
            Me.Text = Value
        End Set
    End Property

    Public Overrides Property Text() As String
        Get
            ' Reading passes the box text through Null2String before returning it.
            Text = fc.s文字関係.Null2String(Me.TextBox1.Text)
        End Get
        Set(ByVal Value As String)
            Me.TextBox1.Text = Me.telValidFormat(fc.s文字関係.Null2String(Value))
        End Set
    End Property
    ''' <summary>
    ''' This is all or nothing: "03-1234" comes back unchanged, while "03-12a4" returns "". An empty
    ''' string skips the loop and returns "".
    ''' </summary>
    Private Function telValidFormat(ByVal value As String) As String
        For n As Integer = 1 To value.Length
            If fc.s文字関係.Is数値(Mid(value, n, 1), True, True) = False Then '数値
                If Mid(value, n, 1) = "-" Or Mid(value, n, 1) = "." Or Mid(value, n, 1) = "," Then
                Else
                    Return ""
                End If
            End If
        Next
        Return value
    End Function
    ''' <summary>
    ''' The flag is set by GotFocus and cleared by the next MouseDown, so only the first click after
    ''' focus selects everything.
    ''' </summary>
    Private mIsGotFocus As Boolean = False
    Private Sub TextBox1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.GotFocus
        mIsGotFocus = True
    End Sub
    Private Sub TextBox1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox1.MouseDown
        Dim txt As TextBox = TextBox1
        If mIsGotFocus Then
            System.Diagnostics.Debug.Print("MyTel TextBox GotFocus!!!!!!")
            txt.SelectionStart = 0
            txt.SelectionLength = txt.Text.Length
            mIsGotFocus = False
        End If
        txt = Nothing
    End Sub
    Private Sub TextBox1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox1.KeyDown
        Dim ok As Boolean = False
        ' Shifted top-row digits type symbols, so they are excluded here, while keypad digits need
        ' no such check.
        If System.Windows.Forms.Keys.D0 <= e.KeyCode And e.KeyCode <= System.Windows.Forms.Keys.D9 And Not e.Shift Then
            ok = True
        ElseIf System.Windows.Forms.Keys.NumPad0 <= e.KeyCode And e.KeyCode <= System.Windows.Forms.Keys.NumPad9 Then
            ok = True
        ElseIf System.Windows.Forms.Keys.Delete = e.KeyCode Or System.Windows.Forms.Keys.Back = e.KeyCode Or System.Windows.Forms.Keys.Right = e.KeyCode Or System.Windows.Forms.Keys.Left = e.KeyCode Then
        ElseIf System.Windows.Forms.Keys.Subtract = e.KeyCode Or System.Windows.Forms.Keys.OemMinus = e.KeyCode Or System.Windows.Forms.Keys.Oemcomma = e.KeyCode Or System.Windows.Forms.Keys.Decimal = e.KeyCode Or System.Windows.Forms.Keys.OemPeriod = e.KeyCode Then
        Else
            ' SuppressKeyPress stops the character from reaching the text box. The empty branches
            ' above let editing and separator keys through unchanged.
            e.SuppressKeyPress = True
        End If
    End Sub
    Private Sub MyTel_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub
End Class
