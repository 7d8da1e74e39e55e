' Runs a login dialog. On load it shows the instance name from PropIni and fills the database
' combo box from the MSEE section of the ini file. Filling the combo box selects its first entry,
' and the selection handler then sets the window title. OK sets DialogResult to OK before closing,
' so the closing handler lets it through. Any other close asks 終了しますか？ and either marks the result
' Cancel or keeps the dialog open.
Imports System.Text
Imports System.Net.Sockets
Public Class dログイン

    Private isIgonerPing As Boolean = False

    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
    Private Function isNetwork接続OK() As Boolean
        Dim ret As Boolean = False

        Dim PING応答以外の問題 As Boolean = False

        Return ret

    End Function


    Private Sub btnサーバー名取得_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnサーバー名取得.Click
    End Sub

    Private Sub dログイン_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Only a close that comes after OK skips the prompt below.
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
        Else
            Select Case MsgBox("終了しますか？", MsgBoxStyle.YesNo)
                Case MsgBoxResult.Yes
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel

                Case Else
                    ' Answering No cancels the close, so the dialog stays open.
                    e.Cancel = True
            End Select
        End If
    End Sub

    Private Sub dログイン_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.lblインスタンス名.Text = "(" & PropIni.MSEE_InstanceName & ")"
        makeCmbデータベース名(Me.cmbデータベース名)
    End Sub

    Private Sub makeCmbデータベース名(combo As ComboBox)
        With cmbデータベース名
            ' Key "db" is always the first entry and falls back to TelmeVik, so index 0 always
            ' exists.
            Dim str1 As String = fc.IniFc.GetString("MSEE", "db")
            If "" = str1 Then
                str1 = "TelmeVik"
            End If
            .Items.Add(str1)

            ' For example, db=A, db1 empty, db2=A and db3=B give the items A and B.
            For i As Integer = 1 To 50
                Dim dbName As String = fc.IniFc.GetString("MSEE", "db" & i)
                If "" = dbName Then
                    Continue For
                End If
                If dbName = str1 Then
                    Continue For
                End If

                .Items.Add(dbName)
            Next
            ' This selection raises SelectedIndexChanged, which sets the title.
            cmbデータベース名.SelectedIndex = 0
            If 1 = .Items.Count Then
                cmbデータベース名.Enabled = False
            End If
        End With
    End Sub

    Private Sub cmbデータベース名_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbデータベース名.SelectedIndexChanged
        ' For example, "TelmeVikにログイン...".
        Me.Text = CStr(Me.cmbデータベース名.SelectedItem) & "にログイン..."
    End Sub
End Class
