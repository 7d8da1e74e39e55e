''' <summary>
''' Progress window of the backup upload (ubk … 1): a bar over the file's bytes and a cancel button.
''' Show puts the window up only once Visible is set, so an upload without the bar opens no window.
''' </summary>
Public Class cバックアップアップロード状況
    Private ReadOnly クライアントForm As New Form With {.Text = "バックアップのアップロード", .Width = 420, .Height = 130,
        .FormBorderStyle = FormBorderStyle.FixedDialog, .StartPosition = FormStartPosition.CenterScreen, .ControlBox = False}
    Private ReadOnly pbar進行状況 As New ProgressBar With {.Left = 12, .Top = 14, .Width = 380, .Height = 22}
    Private ReadOnly btnキャンセル As New Button With {.Text = "キャンセル", .Left = 292, .Top = 48, .Width = 100}
    Private isキャンセル As Boolean = False
    Public Visible As Boolean = False

    Public Sub New()
        クライアントForm.Controls.Add(pbar進行状況)
        クライアントForm.Controls.Add(btnキャンセル)
        AddHandler btnキャンセル.Click, Sub() isキャンセル = True
    End Sub

    Public Function Getフォーム_クライアント() As Form
        Return クライアントForm
    End Function

    Public WriteOnly Property pbarMaximum As Long
        Set(value As Long)
            pbar進行状況.Maximum = CInt(Math.Min(value, Integer.MaxValue))
        End Set
    End Property

    Public Sub Show()
        If Visible Then クライアントForm.Show()
    End Sub

    ''' <summary>Moves the bar to the bytes sent so far; True once the user has pressed cancel.</summary>
    Public Function pbar進行状況_View(ByVal 送信済み As Long) As Boolean
        pbar進行状況.Value = CInt(Math.Min(送信済み, pbar進行状況.Maximum))
        Application.DoEvents()
        Return isキャンセル
    End Function

    Public Sub Close()
        クライアントForm.Close()
    End Sub
End Class
