''' <summary>
''' A dialog for editing a date range. The caller fills 開始日 and 終了日 before showing it, and Load
''' copies them into the two date controls. OK validates the input and writes the public fields back
''' only when every check passes. Both dates empty is accepted. When both are given, the start must
''' come before the end and the end must be a month end. Otherwise the start is required and the end
''' is optional.
''' </summary>
Public Class dlg被保険者証_記載期間_設定

    Public 開始日 As Date
    Public 終了日 As Date

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        '入力チェック
        If mAdo.isNullDate(date有効期間_開始._My日付) AndAlso mAdo.isNullDate(date有効期間_終了._My日付) Then
            '0 or Null なら無視
        ElseIf IsDate(date有効期間_開始._My日付) AndAlso (Not mAdo.isNullDate(date有効期間_終了._My日付)) AndAlso IsDate(date有効期間_終了._My日付) Then
            ' The test uses >=, so a start equal to the end is also refused.
            If date有効期間_開始._My日付 >= date有効期間_終了._My日付 Then
                MsgBox("開始日付が、終了日付よりも未来になっています")
                Exit Sub
            End If
            '終了日は月末のみ
            If fc.d日付関係.日付D_Int(date有効期間_終了._My日付) <> fc.d日付関係.日付D_Int(fc.d日付関係.月末(date有効期間_終了._My日付)) Then
                MsgBox("終了日付には「月末」を指定してください")
                Exit Sub
            End If
        Else
            '片方のみ入力されている場合
            If mAdo.isNullDate(date有効期間_開始._My日付) OrElse IsDate(date有効期間_開始._My日付) = False Then
                MsgBox("正しい開始日付を指定してください")
                Exit Sub
            End If
            ' Here the end only has to pass IsDate. An end that isNullDate reports as null then
            ' skips the month-end check below, so a start-only range is accepted.
            If (Not IsDate(date有効期間_終了._My日付)) Then
                MsgBox("正しい終了日付を指定してください")
                Exit Sub
            End If
            '終了日は月末のみ
            If (Not mAdo.isNullDate(date有効期間_終了._My日付)) Then
                If fc.d日付関係.日付D_Int(date有効期間_終了._My日付) <> fc.d日付関係.日付D_Int(fc.d日付関係.月末(date有効期間_終了._My日付)) Then
                    MsgBox("終了日付には「月末」を指定してください")
                    Exit Sub
                End If
            End If
        End If

        '登録処理
        開始日 = date有効期間_開始._My日付
        終了日 = date有効期間_終了._My日付

        ' Execution reaches this line only after every check has passed. A failed check exits
        ' before the public fields change, so the caller keeps its old values.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub dlg表示期間_設定_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' These fields are read at load time, so the caller must set them before showing the
        ' dialog.
        date有効期間_開始._My日付 = 開始日
        date有効期間_終了._My日付 = 終了日
    End Sub
End Class
