<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Dlg印刷_利用者注意事項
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
        Me.cmb利用者リスト = New System.Windows.Forms.ComboBox
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.cmb分類 = New System.Windows.Forms.ComboBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.cmb担当者 = New System.Windows.Forms.ComboBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtWakugaiInsatuBi = New TelmeVik.MyDate
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cmb利用者リスト)
        Me.GroupBox1.Location = New System.Drawing.Point(14, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(238, 56)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "利用者氏名"
        '
        'cmb利用者リスト
        '
        Me.cmb利用者リスト.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb利用者リスト.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb利用者リスト.FormattingEnabled = True
        Me.cmb利用者リスト.Location = New System.Drawing.Point(16, 18)
        Me.cmb利用者リスト.Name = "cmb利用者リスト"
        Me.cmb利用者リスト.Size = New System.Drawing.Size(208, 27)
        Me.cmb利用者リスト.TabIndex = 2
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(230, 192)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(94, 23)
        Me.btnCancel.TabIndex = 8
        Me.btnCancel.Text = "キャンセル"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(96, 193)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(128, 23)
        Me.btnOK.TabIndex = 7
        Me.btnOK.Text = "次へ（プレビュー）"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.cmb分類)
        Me.GroupBox4.Location = New System.Drawing.Point(172, 74)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(152, 46)
        Me.GroupBox4.TabIndex = 293
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "分類"
        '
        'cmb分類
        '
        Me.cmb分類.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmb分類.DropDownHeight = 92
        Me.cmb分類.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb分類.DropDownWidth = 127
        Me.cmb分類.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb分類.FormattingEnabled = True
        Me.cmb分類.IntegralHeight = False
        Me.cmb分類.Location = New System.Drawing.Point(14, 16)
        Me.cmb分類.Name = "cmb分類"
        Me.cmb分類.Size = New System.Drawing.Size(127, 20)
        Me.cmb分類.TabIndex = 291
        Me.cmb分類.Tag = ""
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cmb担当者)
        Me.GroupBox2.Location = New System.Drawing.Point(14, 74)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(152, 46)
        Me.GroupBox2.TabIndex = 294
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "担当者"
        '
        'cmb担当者
        '
        Me.cmb担当者.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmb担当者.DropDownHeight = 92
        Me.cmb担当者.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb担当者.DropDownWidth = 127
        Me.cmb担当者.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb担当者.FormattingEnabled = True
        Me.cmb担当者.IntegralHeight = False
        Me.cmb担当者.Location = New System.Drawing.Point(14, 16)
        Me.cmb担当者.Name = "cmb担当者"
        Me.cmb担当者.Size = New System.Drawing.Size(127, 20)
        Me.cmb担当者.TabIndex = 291
        Me.cmb担当者.Tag = ""
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.txtWakugaiInsatuBi)
        Me.GroupBox3.Location = New System.Drawing.Point(14, 126)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(264, 60)
        Me.GroupBox3.TabIndex = 295
        Me.GroupBox3.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 38)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(233, 12)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "（指定無しの場合は欄のみ印刷されます）"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(101, 12)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "枠外作成年月日："
        '
        'txtWakugaiInsatuBi
        '
        Me.txtWakugaiInsatuBi._MyIsボタン表示 = True
        Me.txtWakugaiInsatuBi._My日付 = New Date(CType(0, Long))
        Me.txtWakugaiInsatuBi.BackColor = System.Drawing.Color.White
        Me.txtWakugaiInsatuBi.Location = New System.Drawing.Point(106, 16)
        Me.txtWakugaiInsatuBi.Name = "txtWakugaiInsatuBi"
        Me.txtWakugaiInsatuBi.Size = New System.Drawing.Size(124, 19)
        Me.txtWakugaiInsatuBi.TabIndex = 0
        '
        'Dlg印刷_利用者注意事項
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(338, 227)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Dlg印刷_利用者注意事項"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "注意事項一覧 印刷"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents cmb分類 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb利用者リスト As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents cmb担当者 As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtWakugaiInsatuBi As TelmeVik.MyDate
End Class
