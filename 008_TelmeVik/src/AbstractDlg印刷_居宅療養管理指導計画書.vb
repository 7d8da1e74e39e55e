''' <summary>
''' Print dialog of the home medical-management plans: under the plan list and consent text it holds
''' GroupBox1 for the sheets each dialog offers, and chk控印刷 for the provider's copy.
''' </summary>
Public Class AbstractDlg印刷_居宅療養管理指導計画書
    Inherits AbstractDlg印刷_計画書関連_作成リストあり_サービス計画書系

    Friend WithEvents GroupBox1 As New GroupBox With {.Location = New Point(12, 135), .Size = New Size(492, 150), .Text = "印刷する帳票", .TabIndex = 261}
    Friend WithEvents chk控印刷 As New CheckBox With {.Location = New Point(15, 300), .AutoSize = True, .TabIndex = 262}

    Public Sub New()
        Me.Controls.Add(GroupBox1)
        Me.Controls.Add(chk控印刷)
    End Sub
End Class
