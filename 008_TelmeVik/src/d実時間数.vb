''' <summary>
''' Asks for an actual time count in a range, exchanging limits and result with the caller through
''' shared fields that outlive each dialog.
''' </summary>
Public Class d実時間数

    Public Shared 最小時間 As Integer
    Public Shared 最大時間 As Integer
    Public Shared 入力時間数 As Integer

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click


        ' Both limits are inclusive: with limits 1 and 90, 90 is accepted and 91 keeps the dialog
        ' open.
        If 最小時間 <= fc.ToInt(Me.num実時間数.Text, False) AndAlso fc.ToInt(Me.num実時間数.Text, False) <= 最大時間 Then
            入力時間数 = fc.ToInt(Me.num実時間数.Text, False)
        Else
            MsgBox("範囲内の時間数を指定してください")
            Exit Sub
        End If

        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub d実時間数_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The shared minimum stays at 1 after this, so a count of 0 never passes OK.
        If 0 = 最小時間 Then
            最小時間 = 1
        End If

        Me.Label3.Text = String.Format("({0}～{1}分)", 最小時間, 最大時間)

        If 0 < 入力時間数 Then
            Me.num実時間数.TextBox1.Text = 入力時間数
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If MsgBox("設定した実時間数を取り消しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            Exit Sub
        End If

        入力時間数 = 0
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

End Class
