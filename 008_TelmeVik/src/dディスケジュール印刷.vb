''' <summary>
''' Dialog that collects a date range, a title and a start hour for printing the daily schedule.
''' Load fills the controls from the public date fields and the saved print options, and OK
''' validates the dates, writes them back to 開始日 and 終了日, saves the title and hour, and closes with
''' OK for callers to read.
''' </summary>
Public Class dディスケジュール印刷

    '終了時　OK 
    Public 開始日 As Date
    Public 終了日 As Date
    Public タイトル As String

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        If isNullDate(date開始日._My日付) Then
            MsgBox("開始日を入力してください。")
            Exit Sub
        End If
        ' A start date after the end date shows a message and leaves the dialog open.
        If date開始日._My日付 > date終了日._My日付 Then
            MsgBox("開始日＞終了日です。")
            Exit Sub
        End If
        開始日 = date開始日._My日付
        終了日 = date終了日._My日付
        ' Settings are saved only once both date checks pass.
        PropIni.PrintOption日常業務_デイスケジュール_タイトル = TextBox1.Text
        ' With no hour selected, the saved start hour stays unchanged.
        If cmb開始時間.SelectedItem IsNot Nothing Then
            PropIni.PrintOption日常業務_デイスケジュール_印刷開始時間 = CType(cmb開始時間.SelectedItem, cComboData).内部キー
        End If
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub dディスケジュール印刷_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Callers may preset 開始日 and 終了日; if 開始日 is unset, both become today.
        If isNullDate(開始日) Then
            開始日 = CDate(fc.d日付関係.西暦YMD(fc.d日付関係.当日()))
            終了日 = 開始日
        End If
        date開始日._My日付 = 開始日
        date終了日._My日付 = 終了日
        TextBox1.Text = PropIni.PrintOption日常業務_デイスケジュール_タイトル

        ' If the saved hour is not 0 to 23, no item gets selected.
        Dim 開始時間 As Integer = fc.ToInt(PropIni.PrintOption日常業務_デイスケジュール_印刷開始時間, False)
        cmb開始時間.Items.Clear()
        For I As Integer = 0 To 23
            Dim c As New cComboData(StrConv(String.Format("{0, 2}", I), VbStrConv.Wide) & "時", CStr(I))
            cmb開始時間.Items.Add(c)
            If 開始時間 = I Then
                cmb開始時間.SelectedItem = c
            End If
        Next


    End Sub
End Class
