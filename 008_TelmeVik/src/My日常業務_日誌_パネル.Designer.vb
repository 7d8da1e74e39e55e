<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class My日常業務_日誌_パネル
    Inherits TelmeVik.My詳細行パネル_基本

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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

    'Windows フォーム デザイナに必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナに必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel追加行ベース = New System.Windows.Forms.Panel
        Me.Panel追加行 = New System.Windows.Forms.Panel
        Me.Panel追加行ベース.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel追加行ベース
        '
        Me.Panel追加行ベース.AutoScroll = True
        Me.Panel追加行ベース.Controls.Add(Me.Panel追加行)
        Me.Panel追加行ベース.Location = New System.Drawing.Point(3, 3)
        Me.Panel追加行ベース.Name = "Panel追加行ベース"
        Me.Panel追加行ベース.Size = New System.Drawing.Size(524, 460)
        Me.Panel追加行ベース.TabIndex = 281
        Me.Panel追加行ベース.Tag = ""
        '
        'Panel追加行
        '
        Me.Panel追加行.AutoSize = True
        Me.Panel追加行.Location = New System.Drawing.Point(0, 2)
        Me.Panel追加行.Name = "Panel追加行"
        Me.Panel追加行.Size = New System.Drawing.Size(496, 189)
        Me.Panel追加行.TabIndex = 0
        Me.Panel追加行.Tag = ""
        '
        'My日常業務_日誌_パネル
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Controls.Add(Me.Panel追加行ベース)
        Me.Name = "My日常業務_日誌_パネル"
        Me.Size = New System.Drawing.Size(527, 465)
        Me.Panel追加行ベース.ResumeLayout(False)
        Me.Panel追加行ベース.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel追加行ベース As System.Windows.Forms.Panel
    Friend WithEvents Panel追加行 As System.Windows.Forms.Panel

End Class
