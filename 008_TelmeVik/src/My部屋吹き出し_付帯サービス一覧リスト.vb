''' <summary>
''' List of the extra services of a room balloon: one row a service, with a check to choose it,
''' its quantity (個) and unit price (円). Panel2 with TextBox1/TextBox2/Label1–5 is the row
''' template that s_InitControls lays out; each row added copies its places. A change in a row
''' raises _ev行Changed with the row's index.
''' </summary>
Public Class My部屋吹き出し_付帯サービス一覧リスト
    Inherits UserControl

    Public Class c一行データ
        Public Code As String
        Public 名称 As String
        Public 課金単位 As String
        Public Is選択済み As Boolean
        Public 個数 As Integer
        Public 単価 As Integer
    End Class

    Public Class EventArgs部屋吹き出し
        Inherits EventArgs
        Public int選択行Idx As Integer
    End Class

    Public Event _ev行Changed(ByVal sender As Object, ByVal e As EventArgs)

    Private mItems As New List(Of c一行データ)
    Public Property Items() As List(Of c一行データ)
        Get
            Return mItems
        End Get
        Set(ByVal value As List(Of c一行データ))
            mItems = If(value, New List(Of c一行データ))
        End Set
    End Property

    Protected Friend Panel1 As New Panel With {.Dock = DockStyle.Fill, .AutoScroll = True}
    Protected Friend Panel2 As New Panel With {.Height = 22, .Width = 397}
    Protected Friend TextBox1 As New TextBox With {.Left = 170, .Width = 25, .MaxLength = 2}
    Protected Friend TextBox2 As New TextBox With {.Left = 224, .Width = 50, .MaxLength = 6, .Visible = False}
    Protected Friend Label1 As New Label With {.Left = 197, .Width = 24, .Text = "個", .AutoSize = False}
    Protected Friend Label2 As New Label With {.Left = 276, .Width = 16, .Text = "円", .AutoSize = False}
    Protected Friend Label3 As New Label With {.Left = 296, .Width = 50, .AutoSize = False}
    Protected Friend Label4 As New Label With {.Left = 140, .Width = 28, .Text = "数量", .AutoSize = False}
    Protected Friend Label5 As New Label With {.Left = 226, .Width = 30, .Text = "未設定", .AutoSize = False, .ForeColor = Color.Red}

    Private mRows As New List(Of Panel)

    Public Sub New()
        Panel2.Controls.AddRange(New Control() {TextBox1, TextBox2, Label1, Label2, Label3, Label4, Label5})
        Controls.Add(Panel1)
        Size = New Size(397, 234)
    End Sub

    Private Sub Me_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        s_InitControls()
    End Sub

    ''' <summary>Lays the rows out again on the places of the template.</summary>
    Public Overridable Sub s_InitControls()
        For i As Integer = 0 To mRows.Count - 1
            置く(mRows(i), i)
        Next
    End Sub

    Public Sub _f_Clear行データ()
        For Each r As Panel In mRows
            r.Dispose()
        Next
        mRows.Clear()
        mItems.Clear()
    End Sub

    Public Sub _f_Add一行(ByVal is選択 As Boolean, ByVal code As String, ByVal 名称 As String, ByVal 課金単位 As String, _
                         ByVal 個数 As Integer, ByVal is選択可能 As Boolean, ByVal 単価 As Integer, _
                         ByVal is単価固定 As Boolean, ByVal is数量可能 As Boolean)
        Dim d As New c一行データ With {.Code = code, .名称 = 名称, .課金単位 = 課金単位, .Is選択済み = is選択, .個数 = 個数, .単価 = 単価}
        mItems.Add(d)
        Dim idx As Integer = mItems.Count - 1
        Dim row As New Panel
        Dim chk As New CheckBox With {.Text = 名称, .Checked = is選択, .Enabled = is選択可能, .AutoSize = False}
        Dim tb個数 As New TextBox With {.Text = 数値文字列(個数), .Enabled = is数量可能}
        Dim tb単価 As New TextBox With {.Text = 数値文字列(単価), .ReadOnly = is単価固定}
        Dim lbl未設定 As New Label
        row.Tag = New Control() {chk, tb個数, tb単価, New Label, New Label, New Label With {.Text = 課金単位}, New Label, lbl未設定}
        row.Controls.AddRange(CType(row.Tag, Control()))
        lbl未設定.BringToFront()
        AddHandler lbl未設定.Click, Sub(s, e) tb単価.Focus()
        AddHandler tb単価.Enter, Sub(s, e) lbl未設定.Visible = False
        AddHandler chk.CheckedChanged, Sub(s, e)
                                           d.Is選択済み = chk.Checked
                                           行Changed(idx)
                                       End Sub
        AddHandler tb個数.Validated, Sub(s, e)
                                       d.個数 = 数値(tb個数.Text)
                                       行Changed(idx)
                                   End Sub
        AddHandler tb単価.Validated, Sub(s, e)
                                       d.単価 = 数値(tb単価.Text)
                                       lbl未設定.Visible = TextBox2.Visible AndAlso mAdo.isNullInt(d.単価)
                                       行Changed(idx)
                                   End Sub
        mRows.Add(row)
        Panel1.Controls.Add(row)
        置く(row, idx)
    End Sub

    ''' <summary>Gives the list the height of its rows, up to the control's own height.</summary>
    Public Sub _f_Adjust行数()
        s_InitControls()
        Panel1.AutoScrollMinSize = New Size(0, mRows.Count * Panel2.Height)
    End Sub

    Private Sub 行Changed(ByVal idx As Integer)
        RaiseEvent _ev行Changed(Me, New EventArgs部屋吹き出し With {.int選択行Idx = idx})
    End Sub

    ' Row controls (row.Tag): the check, then one a template control in the order of tmpl.
    Private Sub 置く(ByVal row As Panel, ByVal idx As Integer)
        Dim rc() As Control = CType(row.Tag, Control())
        row.SetBounds(0, idx * Panel2.Height, Panel2.Width, Panel2.Height)
        rc(0).SetBounds(2, 1, Math.Max(10, Label4.Left - 4), Panel2.Height - 2)
        Dim tmpl() As Control = {TextBox1, TextBox2, Label1, Label2, Label3, Label4, Label5}
        For i As Integer = 0 To tmpl.Length - 1
            Dim c As Control = rc(i + 1)
            c.SetBounds(tmpl(i).Left, 1, tmpl(i).Width, Panel2.Height - 2)
            c.ForeColor = tmpl(i).ForeColor
            If TypeOf c Is TextBox Then
                CType(c, TextBox).MaxLength = CType(tmpl(i), TextBox).MaxLength
                CType(c, TextBox).TextAlign = HorizontalAlignment.Right
            ElseIf c.Text = "" OrElse tmpl(i) Is Label5 Then
                c.Text = tmpl(i).Text
            End If
            c.Visible = If(tmpl(i) Is Label5, TextBox2.Visible AndAlso mAdo.isNullInt(mItems(idx).単価), tmpl(i).Visible)
        Next
    End Sub

    Private Shared Function 数値文字列(ByVal v As Integer) As String
        Return If(mAdo.isNullInt(v), "", CStr(v))
    End Function

    Private Shared Function 数値(ByVal s As String) As Integer
        Dim v As Integer
        Return If(Integer.TryParse(StrConv(s, VbStrConv.Narrow), v), v, mAdo.NULL_INT)
    End Function
End Class
