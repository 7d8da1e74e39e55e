Namespace xData
    ''' <summary>Window icons used through fc.iアイコン関係.</summary>
    Public Structure iアイコン関係_DATA
        Private m未使用 As Byte

        ''' <summary>The running program's own icon, for the screens it opens.</summary>
        Public Function Getアイコン() As Icon
            Try
                Return Icon.ExtractAssociatedIcon(Application.ExecutablePath)
            Catch ex As Exception
                Return SystemIcons.Application
            End Try
        End Function
    End Structure

    ''' <summary>Wait cursor around long work, used through fc.cカーソル関係.</summary>
    Public Structure cカーソル関係_DATA
        Private m未使用 As Byte

        ''' <summary>Wait cursor on the control, or for the whole program when it is Nothing.</summary>
        Public Sub WaitCursor(ByVal c As Control)
            If c Is Nothing Then Cursor.Current = Cursors.WaitCursor : Application.UseWaitCursor = True Else c.Cursor = Cursors.WaitCursor
        End Sub
        Public Sub DefaultCursor(ByVal c As Control)
            If c Is Nothing Then Cursor.Current = Cursors.Default : Application.UseWaitCursor = False Else c.Cursor = Cursors.Default
        End Sub
    End Structure
End Namespace
