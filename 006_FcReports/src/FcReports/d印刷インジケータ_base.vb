' A Windows Forms progress dialog that a caller can drive directly through its title and bar
' methods, or that runs a DoWork handler on its own BackgroundWorker when built with the second
' constructor. That constructor chains to the layout constructor, wires the handler, stores the
' argument and sets the first title and range. The worker starts only from OnShown. When it
' finishes, its error and cancel state are copied to the form before it closes. The cancel button
' only requests cancellation, so DialogResult.Cancel comes only when the work method sets
' e.Cancel.
Namespace FcReports
    ''' <summary>
    ''' Progress dialog: a title, a progress bar and a cancel button. Made with a work method, it runs
    ''' that method on a BackgroundWorker once shown, closes when it ends and keeps its error in
    ''' AsyncError; cancelling gives DialogResult.Cancel.
    ''' </summary>
    Public Class d印刷インジケータ_base
        Inherits Form

        ''' <summary>
        ''' Public so outside code can attach its own Click handler, as the preview conversion does.
        ''' </summary>
        Public WithEvents btnキャンセル As New Button With {.Text = "キャンセル", .Dock = DockStyle.Bottom, .Height = 28}
        Private ReadOnly lblタイトル As New Label With {.Dock = DockStyle.Top, .Height = 28, .TextAlign = ContentAlignment.MiddleCenter}
        Private ReadOnly prg As New ProgressBar With {.Dock = DockStyle.Top, .Height = 22}
        ''' <summary>
        ''' Stays Nothing with the parameterless constructor, and then OnShown and the cancel button
        ''' leave it alone.
        ''' </summary>
        Private WithEvents worker As System.ComponentModel.BackgroundWorker
        Private ReadOnly mArgument As Object

        Public Property AsyncError As Exception

        Public Sub New()
            Text = "印刷"
            FormBorderStyle = FormBorderStyle.FixedDialog
            ControlBox = False
            ShowInTaskbar = False
            ClientSize = New Size(360, 90)
            ' Docking follows the reverse of the adding order, so the label added last sits at the
            ' very top, the bar below it and the button at the bottom.
            Controls.Add(btnキャンセル)
            Controls.Add(prg)
            Controls.Add(lblタイトル)
        End Sub
        Public Sub New(ByVal doWork As System.ComponentModel.DoWorkEventHandler, ByVal argument As Object, ByVal タイトル As String, ByVal 最大値 As Integer, ByVal 現在値 As Integer)
            Me.New()
            worker = New System.ComponentModel.BackgroundWorker With {.WorkerSupportsCancellation = True}
            AddHandler worker.DoWork, doWork
            mArgument = argument
            タイトル更新(タイトル)
            最大値更新(最大値, 現在値)
        End Sub

        Public Property SupportsCancellation As Boolean
            Get
                Return btnキャンセル.Enabled
            End Get
            Set(value As Boolean)
                btnキャンセル.Enabled = value
            End Set
        End Property

        Public Sub タイトル更新(ByVal タイトル As String)
            lblタイトル.Text = タイトル
            lblタイトル.Refresh()
        End Sub
        Public Sub 最大値更新(ByVal 最大値 As Integer, ByVal 現在値 As Integer)
            ' A negative maximum becomes 0, and the current value is clamped into 0..maximum; for
            ' example, 最大値 10 with 現在値 15 shows 10.
            prg.Maximum = Math.Max(0, 最大値)
            prg.Value = Math.Min(prg.Maximum, Math.Max(0, 現在値))
        End Sub
        ''' <summary>-1 steps the bar by one.</summary>
        Public Sub 現在値更新(ByVal 現在値 As Integer)
            ' For example, a value of 3 with -1 gives 4, and at the maximum the clamp below keeps
            ' it there.
            Dim v = If(現在値 = -1, prg.Value + 1, 現在値)
            prg.Value = Math.Min(prg.Maximum, Math.Max(0, v))
            prg.Refresh()
        End Sub
        ''' <summary>Shows the message in place of the progress bar.</summary>
        Public Sub ShowStaticMessageInsteadOfProgress(ByVal message As String)
            prg.Visible = False
            lblタイトル.Text &= vbCrLf & message
            ' Twice the 28 height set at creation, so the appended second line fits.
            lblタイトル.Height = 56
        End Sub

        Protected Overrides Sub OnShown(e As EventArgs)
            MyBase.OnShown(e)
            ' The constructor's argument reaches the DoWork handler as e.Argument.
            If worker IsNot Nothing Then worker.RunWorkerAsync(mArgument)
        End Sub
        Private Sub worker_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles worker.RunWorkerCompleted
            AsyncError = e.Error
            ' An exception in DoWork still gives OK, so callers must check AsyncError as well.
            DialogResult = If(e.Cancelled, DialogResult.Cancel, DialogResult.OK)
            Close()
        End Sub
        Private Sub btnキャンセル_Click(sender As Object, e As EventArgs) Handles btnキャンセル.Click
            ' CancelAsync only sets CancellationPending, and the work runs on until DoWork checks
            ' it.
            If worker IsNot Nothing AndAlso worker.IsBusy Then worker.CancelAsync()
        End Sub
    End Class
End Namespace
