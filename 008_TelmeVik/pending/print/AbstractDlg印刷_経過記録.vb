''' <summary>
''' Progress-record print dialog: the writer (combo作成者, caption set by the print class) and the
''' creation date printed outside the frame (date枠外作成年月日).
''' </summary>
Public Class AbstractDlg印刷_経過記録
    Inherits AbstractDlg印刷_計画書関連_基本

    Friend WithEvents gb作成者 As New GroupBox With {.Location = New Point(15, 80), .Size = New Size(340, 46), .TabIndex = 261}
    Friend WithEvents combo作成者 As New ComboBox With {.Location = New Point(8, 16), .Size = New Size(320, 20), .TabIndex = 0}
    Friend WithEvents gb枠外作成年月日 As New GroupBox With {.Location = New Point(15, 132), .Size = New Size(254, 44), .TabIndex = 262}
    Friend WithEvents date枠外作成年月日 As New MyDate With {.Location = New Point(106, 16), .Size = New Size(124, 19), .TabIndex = 0}

    Public Sub New()
        gb作成者.Controls.Add(combo作成者)
        gb枠外作成年月日.Controls.Add(New Label With {.Location = New Point(6, 19), .AutoSize = True, .Text = "枠外作成年月日："})
        gb枠外作成年月日.Controls.Add(date枠外作成年月日)
        Me.Controls.AddRange(New Control() {gb作成者, gb枠外作成年月日})
    End Sub
End Class
