' Runs a one-time data maintenance job and records its completion in the K_管理情報 table.
' doMentenance reads the subclass's flag column and skips the job when the value starts with "済".
' Otherwise it runs the subclass's execute and then stamps the column with "済," plus the current
' timestamp. If execute throws, the stamp is never written, so the job runs again on the next
' call.
Option Strict On

Public MustInherit Class AbstractMentenanceBatch

    Protected MustOverride ReadOnly Property 管理情報_対象フィールド名 As String

    ''' <summary>
    ''' メンテナンス処理を実行する
    ''' </summary>
    ''' <param name="lblMsg">実行中のメッセージを表示するラベル</param>
    ''' <param name="pbar">実行中の進行状況を表示するプログレスバー</param>
    ''' <remarks></remarks>
    Public Sub doMentenance(ByVal lblMsg As Windows.Forms.Label, ByVal pbar As Windows.Forms.ProgressBar)

        Dim cAdoObj As cAdo = AdoObj_Upd                     '◆adoオブジェクト取得

        If Me.is当該メンテナンス完了 Then Exit Sub

        Me.execute(lblMsg, pbar)
        Me.setメンテナンス終了日()

    End Sub

    Private Sub setメンテナンス終了日()
        Dim cAdoObj As cAdo = AdoObj_Upd                     '◆adoオブジェクト取得

        ' The update has no WHERE clause, so every row of K_管理情報 receives the stamp.
        Dim sql As String = String.Format("update [{0}] Set [{1}] = '{2}'", "K_管理情報", 管理情報_対象フィールド名, "済," & d日付関係.西暦YMDHMS(d日付関係.当日))
        cAdoObj.ExecCmd(sql, False)
    End Sub

    Private Function is当該メンテナンス完了() As Boolean
        Dim cAdoObj As cAdo = AdoObj_Seq                     '◆adoオブジェクト取得

        Dim sql As String = String.Format("Select [{0}] From [{1}]", 管理情報_対象フィールド名, "K_管理情報")
        cAdoObj.GetRs(sql)

        Dim str As String = cAdoObj.GetString(管理情報_対象フィールド名)
        Return (Mid(str, 1, 1) = "済")
    End Function

    Protected Sub SetProgressBarProp(ByVal lblMsg As Windows.Forms.Label, ByVal pbar As Windows.Forms.ProgressBar,
                                     ByVal count As Integer, ByVal maximum As Integer, ByVal Tytle As String)
        If pbar IsNot Nothing Then
            With pbar
                .Minimum = 0
                .Maximum = maximum
                ' When count overruns the maximum, the maximum grows. For example, count 5 with
                ' maximum 3 gives Maximum 6 and Value 5, so Value stays in range. The label still
                ' shows the caller's maximum as "(5/3)".
                If count > .Maximum Then .Maximum = count + 1
                .Value = count
                .Refresh()
            End With
        End If

        If lblMsg IsNot Nothing Then
            With lblMsg
                .Text = Tytle & "...(" & count & "/" & maximum & ")"
                .Refresh()
                _DoEvents()
            End With
        End If
    End Sub

    Protected MustOverride Sub execute(Optional ByVal lblMsg As Windows.Forms.Label = Nothing, Optional ByVal pbar As Windows.Forms.ProgressBar = Nothing)

End Class
