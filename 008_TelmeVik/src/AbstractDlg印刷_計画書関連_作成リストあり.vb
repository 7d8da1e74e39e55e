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
        ' the document list takes the privacy group's row: that group, the copies and the buttons move down
        gb個人情報保護用印刷.Top = 132 : GroupBox6.Top = 186 : btnOK.Top = 201 : btnCancel.Top = 201
        Me.ClientSize = New Size(Me.ClientSize.Width, 240)
    End Sub
End Class
