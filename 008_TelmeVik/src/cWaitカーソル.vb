' Puts a form into a busy state for the span of a Using block: the constructor shows the wait
' cursor and, by default, disables the form, and Dispose sets the cursor back to Default and
' re-enables the form only when the constructor disabled it.
Imports System.Windows.Forms

Public Class cWaitカーソル
    Implements IDisposable

    Private mForm As Form
    Private mIsDisableForm As Boolean

    Public Sub New(ByVal formx As Form, Optional ByVal isFormDisable As Boolean = True)
        mForm = formx
        mForm.Cursor = Cursors.WaitCursor

        mIsDisableForm = isFormDisable
        If mIsDisableForm = True Then
            mForm.Enabled = False
        End If
    End Sub

    Private disposedValue As Boolean = False        ' 重複する呼び出しを検出するには

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
            End If
        End If

        ' This runs on every call, even a repeated one, because it sits outside the disposedValue
        ' check.
        mForm.Cursor = Cursors.Default
        If mIsDisableForm = True Then
            mForm.Enabled = True
        End If
        Me.disposedValue = True
    End Sub

#Region " IDisposable Support "
    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

End Class
