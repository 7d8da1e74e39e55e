<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class d印刷プレビュー
    Inherits System.Windows.Forms.Form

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
        Me.components = New System.ComponentModel.Container()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.btn全ページ印刷 = New System.Windows.Forms.Button()
        Me.cmb倍率 = New System.Windows.Forms.ComboBox()
        Me.btn当ページのみ印刷 = New System.Windows.Forms.Button()
        Me.numページ = New System.Windows.Forms.NumericUpDown()
        Me.PrintPreviewControl1 = New System.Windows.Forms.PrintPreviewControl()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolStrip1.SuspendLayout()
        CType(Me.numページ, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PrintDialog1
        '
        Me.PrintDialog1.Document = Me.PrintDocument1
        Me.PrintDialog1.UseEXDialog = True
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel1, Me.ToolStripLabel2})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(513, 25)
        Me.ToolStrip1.TabIndex = 8
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Padding = New System.Windows.Forms.Padding(120, 0, 0, 0)
        Me.ToolStripLabel1.Size = New System.Drawing.Size(176, 22)
        Me.ToolStripLabel1.Text = "ページ："
        Me.ToolStripLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Padding = New System.Windows.Forms.Padding(233, 0, 0, 0)
        Me.ToolStripLabel2.Size = New System.Drawing.Size(277, 22)
        Me.ToolStripLabel2.Text = "倍率："
        Me.ToolStripLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btn全ページ印刷
        '
        Me.btn全ページ印刷.Location = New System.Drawing.Point(4, 1)
        Me.btn全ページ印刷.Name = "btn全ページ印刷"
        Me.btn全ページ印刷.Size = New System.Drawing.Size(91, 24)
        Me.btn全ページ印刷.TabIndex = 9
        Me.btn全ページ印刷.Text = "全ページ印刷"
        Me.btn全ページ印刷.UseVisualStyleBackColor = True
        '
        'cmb倍率
        '
        Me.cmb倍率.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb倍率.FormattingEnabled = True
        Me.cmb倍率.Location = New System.Drawing.Point(452, 2)
        Me.cmb倍率.Name = "cmb倍率"
        Me.cmb倍率.Size = New System.Drawing.Size(51, 20)
        Me.cmb倍率.TabIndex = 10
        '
        'btn当ページのみ印刷
        '
        Me.btn当ページのみ印刷.Location = New System.Drawing.Point(250, 1)
        Me.btn当ページのみ印刷.Name = "btn当ページのみ印刷"
        Me.btn当ページのみ印刷.Size = New System.Drawing.Size(113, 24)
        Me.btn当ページのみ印刷.TabIndex = 12
        Me.btn当ページのみ印刷.Text = "当ページのみ印刷"
        Me.btn当ページのみ印刷.UseVisualStyleBackColor = True
        '
        'numページ
        '
        Me.numページ.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.numページ.Location = New System.Drawing.Point(175, 1)
        Me.numページ.Name = "numページ"
        Me.numページ.Size = New System.Drawing.Size(47, 22)
        Me.numページ.TabIndex = 13
        '
        'PrintPreviewControl1
        '
        Me.PrintPreviewControl1.AutoZoom = False
        Me.PrintPreviewControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PrintPreviewControl1.Document = Me.PrintDocument1
        Me.PrintPreviewControl1.Location = New System.Drawing.Point(0, 25)
        Me.PrintPreviewControl1.Name = "PrintPreviewControl1"
        Me.PrintPreviewControl1.Size = New System.Drawing.Size(513, 261)
        Me.PrintPreviewControl1.TabIndex = 15
        Me.PrintPreviewControl1.Zoom = 0.21556886227544911R
        '
        'd印刷プレビュー
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(513, 286)
        Me.Controls.Add(Me.PrintPreviewControl1)
        Me.Controls.Add(Me.numページ)
        Me.Controls.Add(Me.btn当ページのみ印刷)
        Me.Controls.Add(Me.cmb倍率)
        Me.Controls.Add(Me.btn全ページ印刷)
        Me.Controls.Add(Me.ToolStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "d印刷プレビュー"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "印刷プレビュー"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.numページ, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Public WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Public WithEvents btn全ページ印刷 As System.Windows.Forms.Button
    Public WithEvents cmb倍率 As System.Windows.Forms.ComboBox
    Public WithEvents btn当ページのみ印刷 As System.Windows.Forms.Button
    Public WithEvents numページ As System.Windows.Forms.NumericUpDown
    Public WithEvents PrintPreviewControl1 As System.Windows.Forms.PrintPreviewControl
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel2 As System.Windows.Forms.ToolStripLabel
    Public WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
