<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Dlg印刷_サービス計画_リハビリ実施

    Inherits TelmeVik.AbstractDlg印刷_計画書関連_基本

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        '
        'gb個人情報保護用印刷
        '
        Me.gb個人情報保護用印刷.Location = New System.Drawing.Point(12, 90)
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(369, 169)
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(269, 169)
        '
        'GroupBox6
        '
        Me.GroupBox6.Location = New System.Drawing.Point(12, 155)
        '
        'Dlg印刷_サービス計画_リハビリ実施
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(487, 210)
        Me.Name = "Dlg印刷_サービス計画_リハビリ実施"

        Me.ResumeLayout(False)

    End Sub
End Class
