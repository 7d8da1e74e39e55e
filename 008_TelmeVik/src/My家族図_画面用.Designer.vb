<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class My家族図_画面用
    Inherits System.Windows.Forms.UserControl

    'UserControl は Dispose をオーバーライドしてコンポーネント一覧をクリーンアップします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btn家族図 = New System.Windows.Forms.Button
        Me.Pnl家族図 = New System.Windows.Forms.Panel
        Me.SuspendLayout()
        '
        'btn家族図
        '
        Me.btn家族図.Location = New System.Drawing.Point(3, 6)
        Me.btn家族図.Name = "btn家族図"
        Me.btn家族図.Size = New System.Drawing.Size(85, 24)
        Me.btn家族図.TabIndex = 0
        Me.btn家族図.Text = "編集"
        Me.btn家族図.UseVisualStyleBackColor = True
        '
        'Pnl家族図
        '
        Me.Pnl家族図.Location = New System.Drawing.Point(3, 36)
        Me.Pnl家族図.Name = "Pnl家族図"
        Me.Pnl家族図.Size = New System.Drawing.Size(258, 182)
        Me.Pnl家族図.TabIndex = 1
        '
        'My家族図_画面用
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Controls.Add(Me.btn家族図)
        Me.Controls.Add(Me.Pnl家族図)
        Me.Name = "My家族図_画面用"
        Me.Size = New System.Drawing.Size(266, 224)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btn家族図 As System.Windows.Forms.Button
    Friend WithEvents Pnl家族図 As System.Windows.Forms.Panel

End Class
