<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f請求viewer_データ読み込み
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btn伝送 = New System.Windows.Forms.Button
        Me.btnフロッピー = New System.Windows.Forms.Button
        Me.treevファイル = New System.Windows.Forms.TreeView
        Me.cmbフロッピー = New System.Windows.Forms.ComboBox
        Me.btn更新 = New System.Windows.Forms.Button
        Me.btnキャンセル = New System.Windows.Forms.Button
        Me.btn実行 = New System.Windows.Forms.Button
        Me.btn請求temp = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'btn伝送
        '
        Me.btn伝送.Location = New System.Drawing.Point(140, 12)
        Me.btn伝送.Name = "btn伝送"
        Me.btn伝送.Size = New System.Drawing.Size(82, 27)
        Me.btn伝送.TabIndex = 0
        Me.btn伝送.Text = "伝　　送"
        Me.btn伝送.UseVisualStyleBackColor = True
        '
        'btnフロッピー
        '
        Me.btnフロッピー.Location = New System.Drawing.Point(252, 12)
        Me.btnフロッピー.Name = "btnフロッピー"
        Me.btnフロッピー.Size = New System.Drawing.Size(82, 27)
        Me.btnフロッピー.TabIndex = 1
        Me.btnフロッピー.Text = "フロッピー"
        Me.btnフロッピー.UseVisualStyleBackColor = True
        '
        'treevファイル
        '
        Me.treevファイル.Location = New System.Drawing.Point(29, 94)
        Me.treevファイル.Name = "treevファイル"
        Me.treevファイル.Size = New System.Drawing.Size(414, 176)
        Me.treevファイル.TabIndex = 2
        '
        'cmbフロッピー
        '
        Me.cmbフロッピー.FormattingEnabled = True
        Me.cmbフロッピー.Location = New System.Drawing.Point(252, 54)
        Me.cmbフロッピー.MaxDropDownItems = 10
        Me.cmbフロッピー.Name = "cmbフロッピー"
        Me.cmbフロッピー.Size = New System.Drawing.Size(119, 20)
        Me.cmbフロッピー.TabIndex = 3
        '
        'btn更新
        '
        Me.btn更新.Location = New System.Drawing.Point(379, 50)
        Me.btn更新.Name = "btn更新"
        Me.btn更新.Size = New System.Drawing.Size(64, 27)
        Me.btn更新.TabIndex = 4
        Me.btn更新.Text = "更新"
        Me.btn更新.UseVisualStyleBackColor = True
        '
        'btnキャンセル
        '
        Me.btnキャンセル.Location = New System.Drawing.Point(340, 288)
        Me.btnキャンセル.Name = "btnキャンセル"
        Me.btnキャンセル.Size = New System.Drawing.Size(103, 27)
        Me.btnキャンセル.TabIndex = 5
        Me.btnキャンセル.Text = "キャンセル"
        Me.btnキャンセル.UseVisualStyleBackColor = True
        '
        'btn実行
        '
        Me.btn実行.Location = New System.Drawing.Point(231, 288)
        Me.btn実行.Name = "btn実行"
        Me.btn実行.Size = New System.Drawing.Size(103, 27)
        Me.btn実行.TabIndex = 6
        Me.btn実行.Text = "実　　行"
        Me.btn実行.UseVisualStyleBackColor = True
        '
        'btn請求temp
        '
        Me.btn請求temp.Location = New System.Drawing.Point(29, 12)
        Me.btn請求temp.Name = "btn請求temp"
        Me.btn請求temp.Size = New System.Drawing.Size(82, 27)
        Me.btn請求temp.TabIndex = 7
        Me.btn請求temp.Text = "請求temp"
        Me.btn請求temp.UseVisualStyleBackColor = True
        '
        'f請求viewer_データ読み込み
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(467, 338)
        Me.Controls.Add(Me.btn請求temp)
        Me.Controls.Add(Me.btn実行)
        Me.Controls.Add(Me.btnキャンセル)
        Me.Controls.Add(Me.btn更新)
        Me.Controls.Add(Me.cmbフロッピー)
        Me.Controls.Add(Me.treevファイル)
        Me.Controls.Add(Me.btnフロッピー)
        Me.Controls.Add(Me.btn伝送)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "f請求viewer_データ読み込み"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "データ読み込み"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btn伝送 As System.Windows.Forms.Button
    Friend WithEvents btnフロッピー As System.Windows.Forms.Button
    Friend WithEvents treevファイル As System.Windows.Forms.TreeView
    Friend WithEvents cmbフロッピー As System.Windows.Forms.ComboBox
    Friend WithEvents btn更新 As System.Windows.Forms.Button
    Friend WithEvents btnキャンセル As System.Windows.Forms.Button
    Friend WithEvents btn実行 As System.Windows.Forms.Button
    Friend WithEvents btn請求temp As System.Windows.Forms.Button
End Class
