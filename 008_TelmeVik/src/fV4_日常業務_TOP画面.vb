' Holds click handlers with empty bodies; only the PictureBox1 handler is bound to an event, and
' none of them does anything.
Imports System.Data.SqlClient
Public Class fV4_日常業務_TOP画面
    '///////////////////////////////////////////////////////////////////
    Private Sub Label10_Click(sender As Object, e As EventArgs)
    End Sub

    ''' <summary>
    ''' Lacks a Handles clause, so it runs only if bound with AddHandler.
    ''' </summary>
    Private Sub Label12_Click(sender As Object, e As EventArgs)
    End Sub

    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click

    End Sub
End Class
