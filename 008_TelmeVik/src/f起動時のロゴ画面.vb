' Shows a startup splash form whose label cycles through three loading messages, one per second,
' until a shared flag in fc reports that the login dialog is shown, that a second instance was
' detected, or that the splash should be cleared; the form then closes. A paint handler draws a
' light gray frame around the picture box.
Option Explicit On 
Option Strict On

Imports System.ServiceProcess

Public NotInheritable Class f起動時のロゴ画面
    Private is初回チェック済み As Boolean = False
    ''' <summary>
    ''' The animation phase is 0, 1 or 2. It selects the text and gray shade for the next tick and
    ''' wraps back to 0 after phase 2.
    ''' </summary>
    Dim mTimerCnt As Integer = 0

    Private Sub fTOP画面_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        Me.Label1.ForeColor = Color.FromArgb(192, 192, 192)
    End Sub
    Private Sub PictureBox1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox1.Paint
        With e.Graphics
            Dim s As Pen
            Dim r As Rectangle
            With r
                .X = 0
                .Y = 0
                ' Subtracting one from the width and height keeps the right and bottom edges
                ' inside the drawable area, so all four sides of the frame are visible.
                .Width = Me.PictureBox1.Width - 1
                .Height = Me.PictureBox1.Height - 1
            End With
            s = New Pen(Color.FromArgb(192, 192, 192))
            .DrawRectangle(s, r)
            s.Dispose()
        End With
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If fc.__Isログインダイアログ表示済み Then
            Me.Close()
        ElseIf fc.Is二重起動を検知 Then
            Me.Timer1.Enabled = False
            Me.Close()
        ElseIf fc.Isスプラッシュスクリーン消去 Then
            Me.Timer1.Enabled = False
            Me.Close()
        Else
            ' The text only changes while none of the fc flags is set, so the animation stops at
            ' the tick where the form closes.
            If mTimerCnt = 0 Then
                Me.Label1.ForeColor = Color.FromArgb(160, 160, 160)
                Me.Label1.Text = "起動中です..."
                mTimerCnt += 1
            ElseIf mTimerCnt = 1 Then
                Me.Label1.ForeColor = Color.FromArgb(192, 192, 192)
                Me.Label1.Text = "起動中です."
                mTimerCnt += +1
            Else
                Me.Label1.ForeColor = Color.FromArgb(170, 170, 170)
                Me.Label1.Text = "起動中です.."
                mTimerCnt = 0
            End If
        End If
    End Sub
End Class
