<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FcリセットDlg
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FcリセットDlg))
        Me.Pnlリセット = New System.Windows.Forms.Panel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Btnリセット = New System.Windows.Forms.Button()
        Me.PicErrIcon = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Pnlリセット.SuspendLayout()
        CType(Me.PicErrIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Pnlリセット
        '
        Me.Pnlリセット.BackColor = System.Drawing.Color.White
        Me.Pnlリセット.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Pnlリセット.Controls.Add(Me.Label12)
        Me.Pnlリセット.Controls.Add(Me.Label11)
        Me.Pnlリセット.Controls.Add(Me.Label10)
        Me.Pnlリセット.Controls.Add(Me.Label9)
        Me.Pnlリセット.Controls.Add(Me.Label8)
        Me.Pnlリセット.Controls.Add(Me.Label7)
        Me.Pnlリセット.Controls.Add(Me.Label6)
        Me.Pnlリセット.Controls.Add(Me.Label5)
        Me.Pnlリセット.Controls.Add(Me.Label3)
        Me.Pnlリセット.Controls.Add(Me.Label4)
        Me.Pnlリセット.Controls.Add(Me.Label2)
        Me.Pnlリセット.Location = New System.Drawing.Point(12, 50)
        Me.Pnlリセット.Name = "Pnlリセット"
        Me.Pnlリセット.Padding = New System.Windows.Forms.Padding(1)
        Me.Pnlリセット.Size = New System.Drawing.Size(342, 200)
        Me.Pnlリセット.TabIndex = 5
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(4, 122)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(187, 12)
        Me.Label12.TabIndex = 15
        Me.Label12.Text = "未送信記録の件数を表示しています。"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(4, 107)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(321, 12)
        Me.Label11.TabIndex = 14
        Me.Label11.Text = "「ケアレポ.Net」に未送信の記録がある場合は「施設管理者」画面に"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(4, 177)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(123, 12)
        Me.Label10.TabIndex = 13
        Me.Label10.Text = "いただくようお願いします。"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(4, 162)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(331, 12)
        Me.Label9.TabIndex = 12
        Me.Label9.Text = "は全て使用不可能になりますので、施設管理者画面から控えを取って"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(4, 147)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(333, 12)
        Me.Label8.TabIndex = 11
        Me.Label8.Text = "また、「おたより.Net」を契約している場合は、「おたより.Net」のアカウント"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(4, 61)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(42, 12)
        Me.Label7.TabIndex = 10
        Me.Label7.Text = "います。"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(4, 91)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(292, 12)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "の画面をコピーしておくなど準備をした上でリセットしてください。"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(4, 76)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(331, 12)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "手元に控えを残すためには、リセット前に直近の更新内容（経過記録）" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(4, 46)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(332, 12)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "リセットすると、ファーストケア側に登録されていない情報は無くなってしま"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(4, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(159, 12)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "一度リセットする必要があります。"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(4, 1)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(313, 12)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "クラウドサービスとの整合性を保つため、クラウドサービス側の情報を"
        '
        'Btnリセット
        '
        Me.Btnリセット.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Btnリセット.Location = New System.Drawing.Point(148, 257)
        Me.Btnリセット.Name = "Btnリセット"
        Me.Btnリセット.Size = New System.Drawing.Size(75, 23)
        Me.Btnリセット.TabIndex = 3
        Me.Btnリセット.Text = "リセット"
        Me.Btnリセット.UseVisualStyleBackColor = True
        '
        'PicErrIcon
        '
        Me.PicErrIcon.Location = New System.Drawing.Point(12, 12)
        Me.PicErrIcon.Name = "PicErrIcon"
        Me.PicErrIcon.Size = New System.Drawing.Size(32, 32)
        Me.PicErrIcon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PicErrIcon.TabIndex = 7
        Me.PicErrIcon.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(51, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(191, 12)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "ファーストケアのデータが復旧されました。"
        '
        'FcリセットDlg
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(369, 292)
        Me.Controls.Add(Me.PicErrIcon)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Pnlリセット)
        Me.Controls.Add(Me.Btnリセット)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FcリセットDlg"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "リセットします。"
        Me.Pnlリセット.ResumeLayout(False)
        Me.Pnlリセット.PerformLayout()
        CType(Me.PicErrIcon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Pnlリセット As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Btnリセット As System.Windows.Forms.Button
    Friend WithEvents PicErrIcon As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label

End Class
