<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f請求viewer_メイン画面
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
        Me.ListView_様式 = New System.Windows.Forms.ListView()
        Me.btnデータ読み込み = New System.Windows.Forms.Button()
        Me.btn印刷設定 = New System.Windows.Forms.Button()
        Me.btn様式印刷 = New System.Windows.Forms.Button()
        Me.btn一覧印刷 = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ListView_様式
        '
        Me.ListView_様式.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ListView_様式.Location = New System.Drawing.Point(7, 63)
        Me.ListView_様式.MultiSelect = False
        Me.ListView_様式.Name = "ListView_様式"
        Me.ListView_様式.Size = New System.Drawing.Size(315, 128)
        Me.ListView_様式.TabIndex = 3
        Me.ListView_様式.UseCompatibleStateImageBehavior = False
        '
        'btnデータ読み込み
        '
        Me.btnデータ読み込み.Location = New System.Drawing.Point(221, 6)
        Me.btnデータ読み込み.Name = "btnデータ読み込み"
        Me.btnデータ読み込み.Size = New System.Drawing.Size(95, 23)
        Me.btnデータ読み込み.TabIndex = 20
        Me.btnデータ読み込み.Text = "データ読み込み"
        Me.btnデータ読み込み.UseVisualStyleBackColor = True
        '
        'btn印刷設定
        '
        Me.btn印刷設定.Location = New System.Drawing.Point(221, 33)
        Me.btn印刷設定.Name = "btn印刷設定"
        Me.btn印刷設定.Size = New System.Drawing.Size(95, 23)
        Me.btn印刷設定.TabIndex = 21
        Me.btn印刷設定.Text = "印刷設定"
        Me.btn印刷設定.UseVisualStyleBackColor = True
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
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btn様式印刷)
        Me.GroupBox1.Controls.Add(Me.btn一覧印刷)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 1)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(200, 55)
        Me.GroupBox1.TabIndex = 23
        Me.GroupBox1.TabStop = False
        '
        'f請求viewer_メイン画面
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(326, 196)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btn印刷設定)
        Me.Controls.Add(Me.btnデータ読み込み)
        Me.Controls.Add(Me.ListView_様式)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "f請求viewer_メイン画面"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "f請求viewer_メイン画面"
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ListView_様式 As System.Windows.Forms.ListView
    Friend WithEvents btnデータ読み込み As System.Windows.Forms.Button
    Friend WithEvents btn印刷設定 As System.Windows.Forms.Button
    Friend WithEvents btn様式印刷 As System.Windows.Forms.Button
    Friend WithEvents btn一覧印刷 As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
End Class
