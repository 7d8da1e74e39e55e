<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MyPicButton
    Inherits System.Windows.Forms.UserControl

#Region " Windows フォーム デザイナで生成されたコード "

    'UserControl はコンポーネント クラスをオーバーライドしてコンポーネント一覧をクリーンアップします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.picCur = New System.Windows.Forms.PictureBox
        CType(Me.picCur, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'picCur
        '
        Me.picCur.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picCur.Location = New System.Drawing.Point(0, 0)
        Me.picCur.Name = "picCur"
        Me.picCur.Size = New System.Drawing.Size(134, 35)
        Me.picCur.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picCur.TabIndex = 10
        Me.picCur.TabStop = False
        '
        'MyPicButton
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.picCur)
        Me.Name = "MyPicButton"
        Me.Size = New System.Drawing.Size(134, 35)
        CType(Me.picCur, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents picCur As System.Windows.Forms.PictureBox

#End Region

End Class
