''' <summary>
''' Hosts one RichTextBox, passing several of its properties and its Click, SizeChanged and
''' TextChanged events through as its own, and resizes itself vertically to fit its text. The
''' constructor measures one line's pixel height into fontHeight. Each text change then recounts the
''' lines into 入力行数 and calls ChangeHeight, which scales fontHeight by a row count.
''' </summary>
Public Class TransRichTextbox
    '元々プロパティ定義出来るプロパティは定義済みだった。
    
    '追加するなら以下
    Public Property Name() As String
        Get
            Return RichTextBox1.Name
        End Get
        Set(ByVal Value As String)
            RichTextBox1.Name = Value
        End Set
    End Property

    Public Property _Text() As String
        Get
            Return RichTextBox1.Text
        End Get
        Set(ByVal Value As String)
            RichTextBox1.Text = Value
        End Set
    End Property

    Public Property MaxLength() As Integer
        Get
            Return RichTextBox1.MaxLength
        End Get
        Set(ByVal Value As Integer)
            RichTextBox1.MaxLength = Value
        End Set
    End Property
    Public Overloads Property BackColor() As System.Drawing.Color
        Get
            Return RichTextBox1.BackColor
        End Get
        Set(ByVal Value As System.Drawing.Color)
            RichTextBox1.BackColor = Value
        End Set
    End Property

    Public Property ImeMode() As System.Windows.Forms.ImeMode
        Get
            Return RichTextBox1.ImeMode
        End Get
        Set(ByVal Value As System.Windows.Forms.ImeMode)
            RichTextBox1.ImeMode = Value
        End Set
    End Property

    Public Property _ReadOnly() As Boolean
        Get
            Return RichTextBox1.ReadOnly
        End Get
        Set(ByVal Value As Boolean)
            RichTextBox1.ReadOnly = Value
        End Set
    End Property


    Private _グループ最大行数 As Integer
    Private _入力行数 As Integer
    ''' <summary>
    ''' 行数 starts at 5, so an empty box with the other counts at their defaults is six lines tall.
    ''' </summary>
    Private _行数 As Integer = 5

    <Global.System.ComponentModel.DefaultValue(0)> _
    Public Property グループ最大行数() As Integer
        Get
            Return _グループ最大行数
        End Get
        Set(ByVal value As Integer)
            _グループ最大行数 = value
        End Set
    End Property
    <Global.System.ComponentModel.DefaultValue(0)> _
    Public Property 入力行数() As Integer
        Get
            Return _入力行数
        End Get
        Set(ByVal value As Integer)
            _入力行数 = value
        End Set
    End Property
    <Global.System.ComponentModel.DefaultValue(0)> _
    Public Property 行数() As Integer
        Get
            Return _行数
        End Get
        Set(ByVal value As Integer)
            _行数 = value
        End Set
    End Property
    Dim MaxGyoCnt As Integer


    Public Event Click(ByVal sender As Object, ByVal e As System.EventArgs)
    Private Sub RichTextBox1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RichTextBox1.Click
        ' Re-raised with the inner RichTextBox as sender, not this control.
        RaiseEvent Click(sender, e)
    End Sub
    Public Event SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs)
    Private Sub RichTextBox1_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RichTextBox1.SizeChanged
        RaiseEvent SizeChanged(sender, e)
    End Sub
    Public Event TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
    ''' <summary>
    ''' Pixel height of one text line, measured in the constructor; every height ChangeHeight sets
    ''' is a multiple of it, so heights are zero until it is set.
    ''' </summary>
    Public fontHeight As Single

    ''' <summary>
    ''' GetLineFromCharIndex gives a zero-based line index, so +1 makes a count and the second +1
    ''' adds a spare row; for "a" &amp; vbCrLf &amp; "b" the last index is 1 and 入力行数 becomes 3.
    ''' </summary>
    Private Sub RichTextBox1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RichTextBox1.TextChanged
        入力行数 = RichTextBox1.GetLineFromCharIndex(RichTextBox1.TextLength) + 2
        ChangeHeight()
        RaiseEvent TextChanged(sender, e)
    End Sub

    ''' <summary>
    ''' Sets Height to fontHeight times the largest of 入力行数, グループ最大行数 and 行数 + 1. With 行数 = 5 and
    ''' グループ最大行数 = 0, 入力行数 = 3 gives 6 rows and 入力行数 = 8 gives 8.
    ''' </summary>
    Public Sub ChangeHeight()
        If グループ最大行数 <= 入力行数 Then
            '1.入力行数が指定行数より多かったら
            If 入力行数 > 行数 Then
                Height = fontHeight * 入力行数
            Else
                Height = fontHeight * (行数 + 1)
            End If
        Else '2.入力行数が指定行数より少なかったら
            If グループ最大行数 > 行数 Then
                Height = fontHeight * グループ最大行数
            Else
                Height = fontHeight * (行数 + 1)
            End If
        End If
    End Sub


    Public Sub New()
        ' この呼び出しは、 Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        RichTextBox1.Text = "1" + vbCrLf + "2"
        ' The vertical gap between the starts of the two sample lines is one line's height in the
        ' current font, so the two-line text set above must come first.
        fontHeight = RichTextBox1.GetPositionFromCharIndex(RichTextBox1.GetFirstCharIndexFromLine(1)).Y - RichTextBox1.GetPositionFromCharIndex(RichTextBox1.GetFirstCharIndexFromLine(0)).Y
        ' Clearing raises TextChanged, which resets 入力行数 to 2.
        RichTextBox1.Text = ""
        ChangeHeight()
    End Sub
End Class
