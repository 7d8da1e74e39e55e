''' <summary>
''' Plan-print dialog with a list of the client's documents to choose from: the print class sets the
''' group caption (gb対象帳票作成日) and fills cmb対象帳票作成日 with one item per creation date.
''' </summary>
Public Class AbstractDlg印刷_計画書関連_作成リストあり
    Inherits AbstractDlg印刷_計画書関連_基本

    Friend WithEvents gb対象帳票作成日 As New GroupBox With {.Location = New Point(15, 80), .Size = New Size(340, 46), .TabIndex = 260}
    Friend WithEvents cmb対象帳票作成日 As New ComboBox With {.Location = New Point(8, 16), .Size = New Size(320, 20), .DropDownStyle = ComboBoxStyle.DropDownList, .TabIndex = 0}

    Public Sub New()
        gb対象帳票作成日.Controls.Add(cmb対象帳票作成日)
        Me.Controls.Add(gb対象帳票作成日)
    End Sub
End Class
