<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlg利用提供票_FAX送信対象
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
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.OK_Button = New System.Windows.Forms.Button
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.lblリストタイトル = New System.Windows.Forms.Label
        Me.lblProcessing = New System.Windows.Forms.Label
        Me.lbl合計枚数キャプション = New System.Windows.Forms.Label
        Me.lbl合計枚数値 = New System.Windows.Forms.Label
        Me.lbl枚 = New System.Windows.Forms.Label
        Me.dgvFAX送信対象 = New System.Windows.Forms.DataGridView
        Me.col対象 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.col送信先事業所名 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col利用者名 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col枚数 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Label2 = New System.Windows.Forms.Label
        CType(Me.dgvFAX送信対象, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OK_Button.Location = New System.Drawing.Point(419, 404)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(89, 25)
        Me.OK_Button.TabIndex = 8
        Me.OK_Button.Text = "FAX送信"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(520, 404)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(91, 25)
        Me.Cancel_Button.TabIndex = 9
        Me.Cancel_Button.Text = "キャンセル"
        '
        'lblリストタイトル
        '
        Me.lblリストタイトル.AutoSize = True
        Me.lblリストタイトル.Location = New System.Drawing.Point(24, 13)
        Me.lblリストタイトル.Name = "lblリストタイトル"
        Me.lblリストタイトル.Size = New System.Drawing.Size(141, 12)
        Me.lblリストタイトル.TabIndex = 0
        Me.lblリストタイトル.Text = "送信対象 事業所／利用者"
        '
        'lblProcessing
        '
        Me.lblProcessing.AutoSize = True
        Me.lblProcessing.ForeColor = System.Drawing.Color.Blue
        Me.lblProcessing.Location = New System.Drawing.Point(255, 13)
        Me.lblProcessing.Name = "lblProcessing"
        Me.lblProcessing.Size = New System.Drawing.Size(125, 12)
        Me.lblProcessing.TabIndex = 1
        Me.lblProcessing.Text = "FAX送信依頼中です・・・"
        Me.lblProcessing.Visible = False
        '
        'lbl合計枚数キャプション
        '
        Me.lbl合計枚数キャプション.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl合計枚数キャプション.AutoSize = True
        Me.lbl合計枚数キャプション.Location = New System.Drawing.Point(496, 13)
        Me.lbl合計枚数キャプション.Name = "lbl合計枚数キャプション"
        Me.lbl合計枚数キャプション.Size = New System.Drawing.Size(59, 12)
        Me.lbl合計枚数キャプション.TabIndex = 2
        Me.lbl合計枚数キャプション.Text = "合計枚数："
        '
        'lbl合計枚数値
        '
        Me.lbl合計枚数値.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl合計枚数値.Location = New System.Drawing.Point(558, 13)
        Me.lbl合計枚数値.Name = "lbl合計枚数値"
        Me.lbl合計枚数値.Size = New System.Drawing.Size(27, 15)
        Me.lbl合計枚数値.TabIndex = 3
        Me.lbl合計枚数値.Text = "000"
        Me.lbl合計枚数値.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl枚
        '
        Me.lbl枚.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl枚.AutoSize = True
        Me.lbl枚.Location = New System.Drawing.Point(591, 13)
        Me.lbl枚.Name = "lbl枚"
        Me.lbl枚.Size = New System.Drawing.Size(17, 12)
        Me.lbl枚.TabIndex = 4
        Me.lbl枚.Text = "枚"
        '
        'dgvFAX送信対象
        '
        Me.dgvFAX送信対象.AllowUserToAddRows = False
        Me.dgvFAX送信対象.AllowUserToDeleteRows = False
        Me.dgvFAX送信対象.AllowUserToResizeRows = False
        Me.dgvFAX送信対象.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.DisplayedCellsExceptHeaders
        Me.dgvFAX送信対象.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvFAX送信対象.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.col対象, Me.col送信先事業所名, Me.col利用者名, Me.col枚数})
        Me.dgvFAX送信対象.Location = New System.Drawing.Point(24, 36)
        Me.dgvFAX送信対象.Name = "dgvFAX送信対象"
        Me.dgvFAX送信対象.RowHeadersVisible = False
        Me.dgvFAX送信対象.RowTemplate.Height = 21
        Me.dgvFAX送信対象.Size = New System.Drawing.Size(584, 324)
        Me.dgvFAX送信対象.TabIndex = 5
        '
        'col対象
        '
        Me.col対象.DataPropertyName = "対象"
        Me.col対象.HeaderText = "対象"
        Me.col対象.Name = "col対象"
        Me.col対象.Width = 40
        '
        'col送信先事業所名
        '
        Me.col送信先事業所名.DataPropertyName = "送信先事業所名"
        Me.col送信先事業所名.HeaderText = "送信先事業所"
        Me.col送信先事業所名.Name = "col送信先事業所名"
        Me.col送信先事業所名.ReadOnly = True
        Me.col送信先事業所名.Width = 291
        '
        'col利用者名
        '
        Me.col利用者名.DataPropertyName = "利用者名"
        Me.col利用者名.HeaderText = "利用者"
        Me.col利用者名.Name = "col利用者名"
        Me.col利用者名.ReadOnly = True
        Me.col利用者名.Width = 172
        '
        'col枚数
        '
        Me.col枚数.DataPropertyName = "有効枚数"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.col枚数.DefaultCellStyle = DataGridViewCellStyle1
        Me.col枚数.HeaderText = "枚数"
        Me.col枚数.Name = "col枚数"
        Me.col枚数.ReadOnly = True
        Me.col枚数.Width = 60
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(24, 367)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(488, 24)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "※チェックをつけた事業所宛てにFAXを送信します。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　事業所情報の「楽らくNetFax」送信対象が有効になっていない場合" & _
            "、チェックをつけることはできません。"
        '
        'dlg利用提供票_FAX送信対象
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(634, 443)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.dgvFAX送信対象)
        Me.Controls.Add(Me.lbl枚)
        Me.Controls.Add(Me.lbl合計枚数値)
        Me.Controls.Add(Me.lbl合計枚数キャプション)
        Me.Controls.Add(Me.lblProcessing)
        Me.Controls.Add(Me.lblリストタイトル)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.Cancel_Button)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlg利用提供票_FAX送信対象"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "FAX送信確認"
        CType(Me.dgvFAX送信対象, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents lblリストタイトル As System.Windows.Forms.Label
    Friend WithEvents lblProcessing As System.Windows.Forms.Label
    Friend WithEvents lbl合計枚数キャプション As System.Windows.Forms.Label
    Friend WithEvents lbl合計枚数値 As System.Windows.Forms.Label
    Friend WithEvents lbl枚 As System.Windows.Forms.Label
    Friend WithEvents dgvFAX送信対象 As System.Windows.Forms.DataGridView
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents col対象 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents col送信先事業所名 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col利用者名 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col枚数 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
