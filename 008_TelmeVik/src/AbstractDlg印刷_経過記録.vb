''' <summary>
''' Progress-record print dialog: the writer (combo作成者, caption set by the print class), the
''' creation date printed outside the frame (date枠外作成年月日), the paper direction and the date
''' order of the records.
''' </summary>
Public Class AbstractDlg印刷_経過記録
    Inherits AbstractDlg印刷_計画書関連_基本

    Friend WithEvents gb作成者 As New GroupBox With {.Location = New Point(15, 80), .Size = New Size(340, 46), .TabIndex = 261}
    Friend WithEvents combo作成者 As New ComboBox With {.Location = New Point(8, 16), .Size = New Size(320, 20), .TabIndex = 0}
    Friend WithEvents gb枠外作成年月日 As New GroupBox With {.Location = New Point(15, 132), .Size = New Size(254, 44), .TabIndex = 262}
    Friend WithEvents date枠外作成年月日 As New MyDate With {.Location = New Point(106, 16), .Size = New Size(124, 19), .TabIndex = 0}

    Friend WithEvents gb印刷方向 As New GroupBox With {.Location = New Point(15, 240), .Size = New Size(160, 44), .Text = "印刷方向", .TabIndex = 263}
    Friend WithEvents rbよこ As New RadioButton With {.Location = New Point(12, 18), .Size = New Size(60, 20), .Text = "横", .Checked = True, .TabIndex = 0}
    Friend WithEvents rbたて As New RadioButton With {.Location = New Point(80, 18), .Size = New Size(60, 20), .Text = "縦", .TabIndex = 1}
    Friend WithEvents gb表示順 As New GroupBox With {.Location = New Point(187, 240), .Size = New Size(180, 44), .Text = "日付の順", .TabIndex = 264}
    Friend WithEvents rb日付降順 As New RadioButton With {.Location = New Point(12, 18), .Size = New Size(78, 20), .Text = "新しい順", .Checked = True, .TabIndex = 0}
    Friend WithEvents rb日付昇順 As New RadioButton With {.Location = New Point(92, 18), .Size = New Size(78, 20), .Text = "古い順", .TabIndex = 1}

    ' Rows from the top: client, writer, date outside the frame, copies (a derived dialog's own group beside it), direction and order, privacy print beside OK / Cancel.
    Public Sub New()
        ClientSize = New Size(508, 363)
        GroupBox6.Location = New Point(15, 186)
        gb個人情報保護用印刷.Location = New Point(15, 294)
        btnOK.Location = New Point(300, 316)
        btnCancel.Location = New Point(400, 316)
        gb作成者.Controls.Add(combo作成者)
        gb枠外作成年月日.Controls.Add(New Label With {.Location = New Point(6, 19), .AutoSize = True, .Text = "枠外作成年月日："})
        gb枠外作成年月日.Controls.Add(date枠外作成年月日)
        gb印刷方向.Controls.AddRange(New Control() {rbよこ, rbたて})
        gb表示順.Controls.AddRange(New Control() {rb日付降順, rb日付昇順})
        Me.Controls.AddRange(New Control() {gb作成者, gb枠外作成年月日, gb印刷方向, gb表示順})
    End Sub
End Class
