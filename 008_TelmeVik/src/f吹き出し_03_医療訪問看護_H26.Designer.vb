<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f吹き出し_03_医療訪問看護_H26
    Inherits TelmeVik.f吹き出し_03_医療訪問看護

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
        Me.chk精神科複数回訪問加算 = New System.Windows.Forms.CheckBox
        Me.chk精神科重症患者早期集中支援管理連携加算 = New System.Windows.Forms.CheckBox
        Me.gb機能強化型 = New System.Windows.Forms.GroupBox
        Me.rb機能強化型_2 = New System.Windows.Forms.RadioButton
        Me.rb機能強化型_1 = New System.Windows.Forms.RadioButton
        Me.rb機能強化型_なし = New System.Windows.Forms.RadioButton
        CType(Me.base背景, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Pnl管理療養費.SuspendLayout()
        Me.pnl基本療養費.SuspendLayout()
        Me.base医療.SuspendLayout()
        Me.gb機能強化型.SuspendLayout()
        Me.SuspendLayout()
        '
        'base背景
        '
        Me.base背景.Size = New System.Drawing.Size(517, 592)
        '
        'Pnl管理療養費
        '
        Me.Pnl管理療養費.Controls.Add(Me.chk精神科重症患者早期集中支援管理連携加算)
        Me.Pnl管理療養費.Location = New System.Drawing.Point(6, 271)
        Me.Pnl管理療養費.Size = New System.Drawing.Size(346, 160)
        Me.Pnl管理療養費.Controls.SetChildIndex(Me.chk精神科重症患者早期集中支援管理連携加算, 0)
        '
        'pnl基本療養費
        '
        Me.pnl基本療養費.Controls.Add(Me.chk精神科複数回訪問加算)
        Me.pnl基本療養費.Size = New System.Drawing.Size(346, 224)
        Me.pnl基本療養費.Controls.SetChildIndex(Me.chk精神科複数回訪問加算, 0)
        '
        'lblMsg
        '
        Me.lblMsg.Location = New System.Drawing.Point(10, 547)
        '
        'lbl単位数
        '
        Me.lbl単位数.Location = New System.Drawing.Point(10, 564)
        '
        'base医療
        '
        Me.base医療.Controls.Add(Me.gb機能強化型)
        Me.base医療.Size = New System.Drawing.Size(357, 511)
        Me.base医療.Controls.SetChildIndex(Me.chk管理療養費はすべて２回以上で算定, 0)
        Me.base医療.Controls.SetChildIndex(Me.Pnl管理療養費, 0)
        Me.base医療.Controls.SetChildIndex(Me.pnl基本療養費, 0)
        Me.base医療.Controls.SetChildIndex(Me.gb機能強化型, 0)
        '
        'gb提供事業所
        '
        Me.gb提供事業所.Location = New System.Drawing.Point(15, 287)
        '
        'btn削除
        '
        Me.btn削除.Location = New System.Drawing.Point(258, 562)
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(338, 562)
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(422, 562)
        '
        'line
        '
        Me.line.Location = New System.Drawing.Point(15, 539)
        '
        'chk管理療養費はすべて２回以上で算定
        '
        Me.chk管理療養費はすべて２回以上で算定.Location = New System.Drawing.Point(12, 487)
        '
        'chk精神科複数回訪問加算
        '
        Me.chk精神科複数回訪問加算.AutoSize = True
        Me.chk精神科複数回訪問加算.Location = New System.Drawing.Point(5, 198)
        Me.chk精神科複数回訪問加算.Name = "chk精神科複数回訪問加算"
        Me.chk精神科複数回訪問加算.Size = New System.Drawing.Size(144, 16)
        Me.chk精神科複数回訪問加算.TabIndex = 426
        Me.chk精神科複数回訪問加算.Text = "精神科複数回訪問加算"
        Me.chk精神科複数回訪問加算.UseVisualStyleBackColor = True
        '
        'chk精神科重症患者早期集中支援管理連携加算
        '
        Me.chk精神科重症患者早期集中支援管理連携加算.AutoSize = True
        Me.chk精神科重症患者早期集中支援管理連携加算.ForeColor = System.Drawing.Color.Green
        Me.chk精神科重症患者早期集中支援管理連携加算.Location = New System.Drawing.Point(5, 134)
        Me.chk精神科重症患者早期集中支援管理連携加算.Name = "chk精神科重症患者早期集中支援管理連携加算"
        Me.chk精神科重症患者早期集中支援管理連携加算.Size = New System.Drawing.Size(252, 16)
        Me.chk精神科重症患者早期集中支援管理連携加算.TabIndex = 436
        Me.chk精神科重症患者早期集中支援管理連携加算.Text = "精神科重症患者早期集中支援管理連携加算"
        Me.chk精神科重症患者早期集中支援管理連携加算.UseVisualStyleBackColor = True
        '
        'gb機能強化型
        '
        Me.gb機能強化型.BackColor = System.Drawing.Color.Gainsboro
        Me.gb機能強化型.Controls.Add(Me.rb機能強化型_2)
        Me.gb機能強化型.Controls.Add(Me.rb機能強化型_1)
        Me.gb機能強化型.Controls.Add(Me.rb機能強化型_なし)
        Me.gb機能強化型.Location = New System.Drawing.Point(6, 437)
        Me.gb機能強化型.Name = "gb機能強化型"
        Me.gb機能強化型.Size = New System.Drawing.Size(346, 40)
        Me.gb機能強化型.TabIndex = 406
        Me.gb機能強化型.TabStop = False
        Me.gb機能強化型.Text = "機能強化型"
        '
        'rb機能強化型_2
        '
        Me.rb機能強化型_2.AutoSize = True
        Me.rb機能強化型_2.Location = New System.Drawing.Point(231, 16)
        Me.rb機能強化型_2.Name = "rb機能強化型_2"
        Me.rb機能強化型_2.Size = New System.Drawing.Size(89, 16)
        Me.rb機能強化型_2.TabIndex = 2
        Me.rb機能強化型_2.TabStop = True
        Me.rb機能強化型_2.Tag = "3.機能強化型2"
        Me.rb機能強化型_2.Text = "機能強化型2"
        Me.rb機能強化型_2.UseVisualStyleBackColor = True
        '
        'rb機能強化型_1
        '
        Me.rb機能強化型_1.AutoSize = True
        Me.rb機能強化型_1.Location = New System.Drawing.Point(104, 16)
        Me.rb機能強化型_1.Name = "rb機能強化型_1"
        Me.rb機能強化型_1.Size = New System.Drawing.Size(89, 16)
        Me.rb機能強化型_1.TabIndex = 1
        Me.rb機能強化型_1.TabStop = True
        Me.rb機能強化型_1.Tag = "2.機能強化型1"
        Me.rb機能強化型_1.Text = "機能強化型1"
        Me.rb機能強化型_1.UseVisualStyleBackColor = True
        '
        'rb機能強化型_なし
        '
        Me.rb機能強化型_なし.AutoSize = True
        Me.rb機能強化型_なし.Location = New System.Drawing.Point(24, 16)
        Me.rb機能強化型_なし.Name = "rb機能強化型_なし"
        Me.rb機能強化型_なし.Size = New System.Drawing.Size(42, 16)
        Me.rb機能強化型_なし.TabIndex = 0
        Me.rb機能強化型_なし.TabStop = True
        Me.rb機能強化型_なし.Tag = "1.なし"
        Me.rb機能強化型_なし.Text = "なし"
        Me.rb機能強化型_なし.UseVisualStyleBackColor = True
        '
        'f吹き出し_03_医療訪問看護_H26
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(517, 592)
        Me.Name = "f吹き出し_03_医療訪問看護_H26"
        CType(Me.base背景, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Pnl管理療養費.ResumeLayout(False)
        Me.Pnl管理療養費.PerformLayout()
        Me.pnl基本療養費.ResumeLayout(False)
        Me.pnl基本療養費.PerformLayout()
        Me.base医療.ResumeLayout(False)
        Me.base医療.PerformLayout()
        Me.gb機能強化型.ResumeLayout(False)
        Me.gb機能強化型.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents chk精神科複数回訪問加算 As System.Windows.Forms.CheckBox
    Friend WithEvents chk精神科重症患者早期集中支援管理連携加算 As System.Windows.Forms.CheckBox
    Friend WithEvents gb機能強化型 As System.Windows.Forms.GroupBox
    Friend WithEvents rb機能強化型_1 As System.Windows.Forms.RadioButton
    Friend WithEvents rb機能強化型_なし As System.Windows.Forms.RadioButton
    Friend WithEvents rb機能強化型_2 As System.Windows.Forms.RadioButton
End Class
