''' <summary>
''' Form that, on loading, registers itself as Run's main frame and calls Run.Start.
''' </summary>
Public Class _fプログラム開始

    Private Sub _fプログラム開始_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Run.メインフレームForm = Me
        Run.Start()

    End Sub


End Class
