<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FcToolMsg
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FcToolMsg))
        Me.TxtErrMsg = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.PicErrIcon = New System.Windows.Forms.PictureBox
        Me.Label2 = New System.Windows.Forms.Label
        CType(Me.PicErrIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TxtErrMsg
        '
        Me.TxtErrMsg.Location = New System.Drawing.Point(12, 44)
        Me.TxtErrMsg.MaxLength = 0
        Me.TxtErrMsg.Multiline = True
        Me.TxtErrMsg.Name = "TxtErrMsg"
        Me.TxtErrMsg.ReadOnly = True
        Me.TxtErrMsg.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtErrMsg.Size = New System.Drawing.Size(343, 95)
        Me.TxtErrMsg.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(51, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(277, 12)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "FirstCare Cloud Serviceの処理でエラーが発生しました。"
        '
        'PicErrIcon
        '
        Me.PicErrIcon.Location = New System.Drawing.Point(12, 6)
        Me.PicErrIcon.Name = "PicErrIcon"
        Me.PicErrIcon.Size = New System.Drawing.Size(32, 32)
        Me.PicErrIcon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PicErrIcon.TabIndex = 2
        Me.PicErrIcon.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(13, 146)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(309, 12)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "再処理に問題があります。ヘルプデスクまでお問い合わせください。"
        '
        'FcToolMsg
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(367, 177)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.PicErrIcon)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TxtErrMsg)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "FcToolMsg"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "エラー発生"
        CType(Me.PicErrIcon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TxtErrMsg As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PicErrIcon As System.Windows.Forms.PictureBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
