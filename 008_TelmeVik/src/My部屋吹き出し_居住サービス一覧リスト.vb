''' <summary>
''' Lays out a residence-service list balloon by placing its text boxes and labels left to right
''' from TextBox1's fixed position, each one offset from the previous control, then runs the
''' inherited initialization.
''' </summary>
Public Class My部屋吹き出し_居住サービス一覧リスト
    Inherits My部屋吹き出し_付帯サービス一覧リスト
    Public Overrides Sub s_InitControls()
        Me.Panel2.Width = Me.Panel1.Width
        Me.TextBox1.Left = 200
        Me.TextBox1.Width = 25
        Me.TextBox1.MaxLength = 2
        Dim co As Integer = 10

        Me.Label4.Left = Me.TextBox1.Left - Me.Label4.Width - 4
        ' With co = 10, co * 1 - co is 0, so Label1 starts right at TextBox1's edge.
        Me.Label1.Left = Me.TextBox1.Left + Me.TextBox1.Width + co * 1 - co
        ' co \ 4 - co is 2 - 10 = -8, so TextBox2 overlaps Label1 by eight pixels.
        Me.TextBox2.Left = Me.Label1.Left + Me.Label1.Width + co \ 4 - co
        Me.TextBox2.Width = 50

        Me.TextBox2.Visible = True
        Me.Label2.Left = Me.TextBox2.Left + Me.TextBox2.Width + co \ 4

        Me.Label3.Left = Me.Label2.Left + Me.Label2.Width + co \ 2
        Me.Label5.Left = Me.TextBox2.Left + Me.TextBox2.Width - Me.Label4.Width - co - 1 - co
        MyBase.s_InitControls()
    End Sub

End Class
