<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f下地
    Inherits System.Windows.Forms.Form

    '''<summary>
    '''必要なデザイナー変数です。
    '''</summary>
    Private components As System.ComponentModel.IContainer = Nothing

    '''<summary>
    '''使用中のリソースをすべてクリーンアップします。
    '''</summary>
    '''<param name="disposing">マネージ リソースが破棄される場合 true、破棄されない場合は false です。</param>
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

    '''<summary>
    '''デザイナー サポートに必要なメソッドです。このメソッドの内容を 
    '''コード エディターで変更しないでください。
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        '
        'f下地
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(284, 263)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "f下地"
        Me.Text = "f下地"
        Me.ResumeLayout(False)

    End Sub
End Class
