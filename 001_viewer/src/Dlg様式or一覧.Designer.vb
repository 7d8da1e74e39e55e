<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Dlg様式or一覧
    Inherits System.Windows.Forms.Form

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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.btn様式印刷 = New System.Windows.Forms.Button
        Me.btn一覧印刷 = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btn様式印刷)
        Me.GroupBox1.Controls.Add(Me.btn一覧印刷)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(200, 55)
        Me.GroupBox1.TabIndex = 24
        Me.GroupBox1.TabStop = False
        '
        'btn様式印刷
        '
        Me.btn様式印刷.Location = New System.Drawing.Point(11, 18)
        Me.btn様式印刷.Name = "btn様式印刷"
        Me.btn様式印刷.Size = New System.Drawing.Size(87, 28)
        Me.btn様式印刷.TabIndex = 2
        Me.btn様式印刷.Text = "様式印刷"
        Me.btn様式印刷.UseVisualStyleBackColor = True
        '
        'btn一覧印刷
        '
        Me.btn一覧印刷.Location = New System.Drawing.Point(105, 18)
        Me.btn一覧印刷.Name = "btn一覧印刷"
        Me.btn一覧印刷.Size = New System.Drawing.Size(87, 28)
        Me.btn一覧印刷.TabIndex = 22
        Me.btn一覧印刷.Text = "一覧印刷"
        Me.btn一覧印刷.UseVisualStyleBackColor = True
        '
        'Dlg様式or一覧
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(236, 84)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Dlg様式or一覧"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "様式印刷か一覧印刷を選択してください"
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btn様式印刷 As System.Windows.Forms.Button
    Friend WithEvents btn一覧印刷 As System.Windows.Forms.Button
End Class
