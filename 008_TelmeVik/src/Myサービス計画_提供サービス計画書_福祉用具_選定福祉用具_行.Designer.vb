Option Strict On
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Myサービス計画_提供サービス計画書_福祉用具_選定福祉用具_行
    Inherits System.Windows.Forms.UserControl

    'UserControl はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Txt選定理由 = New System.Windows.Forms.TextBox
        Me.Pnl行番号 = New System.Windows.Forms.Panel
        Me.lbl行番号 = New System.Windows.Forms.Label
        Me.Pnl福祉用具選定 = New System.Windows.Forms.Panel
        Me.Hist機種型式 = New System.Windows.Forms.ComboBox
        Me.Hist品目 = New System.Windows.Forms.ComboBox
        Me.Txt単位数 = New System.Windows.Forms.TextBox
        Me.Pnl行番号.SuspendLayout()
        Me.Pnl福祉用具選定.SuspendLayout()
        Me.SuspendLayout()
        '
        'Txt選定理由
        '
        Me.Txt選定理由.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt選定理由.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.Txt選定理由.Location = New System.Drawing.Point(273, 1)
        Me.Txt選定理由.Margin = New System.Windows.Forms.Padding(0)
        Me.Txt選定理由.MaxLength = 108
        Me.Txt選定理由.Multiline = True
        Me.Txt選定理由.Name = "Txt選定理由"
        Me.Txt選定理由.Size = New System.Drawing.Size(442, 42)
        Me.Txt選定理由.TabIndex = 4
        Me.Txt選定理由.Tag = "選定理由,varchar,228,L3"
        Me.Txt選定理由.Text = "１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１２３４５６" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１２３４５６" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１２３４５６"
        '
        'Pnl行番号
        '
        Me.Pnl行番号.BackColor = System.Drawing.Color.Transparent
        Me.Pnl行番号.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl行番号.Controls.Add(Me.lbl行番号)
        Me.Pnl行番号.Location = New System.Drawing.Point(1, 1)
        Me.Pnl行番号.Margin = New System.Windows.Forms.Padding(0)
        Me.Pnl行番号.Name = "Pnl行番号"
        Me.Pnl行番号.Size = New System.Drawing.Size(29, 42)
        Me.Pnl行番号.TabIndex = 0
        '
        'lbl行番号
        '
        Me.lbl行番号.AutoSize = True
        Me.lbl行番号.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl行番号.Location = New System.Drawing.Point(5, 13)
        Me.lbl行番号.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.lbl行番号.Name = "lbl行番号"
        Me.lbl行番号.Size = New System.Drawing.Size(20, 13)
        Me.lbl行番号.TabIndex = 5
        Me.lbl行番号.Text = "①"
        '
        'Pnl福祉用具選定
        '
        Me.Pnl福祉用具選定.AutoSize = True
        Me.Pnl福祉用具選定.BackColor = System.Drawing.Color.Transparent
        Me.Pnl福祉用具選定.Controls.Add(Me.Hist機種型式)
        Me.Pnl福祉用具選定.Controls.Add(Me.Hist品目)
        Me.Pnl福祉用具選定.Controls.Add(Me.Txt単位数)
        Me.Pnl福祉用具選定.Controls.Add(Me.Txt選定理由)
        Me.Pnl福祉用具選定.Controls.Add(Me.Pnl行番号)
        Me.Pnl福祉用具選定.Location = New System.Drawing.Point(1, 1)
        Me.Pnl福祉用具選定.Margin = New System.Windows.Forms.Padding(1)
        Me.Pnl福祉用具選定.Name = "Pnl福祉用具選定"
        Me.Pnl福祉用具選定.Size = New System.Drawing.Size(717, 46)
        Me.Pnl福祉用具選定.TabIndex = 7
        '
        'Hist機種型式
        '
        Me.Hist機種型式.FormattingEnabled = True
        Me.Hist機種型式.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.Hist機種型式.Location = New System.Drawing.Point(31, 23)
        Me.Hist機種型式.MaxLength = 18
        Me.Hist機種型式.Name = "Hist機種型式"
        Me.Hist機種型式.Size = New System.Drawing.Size(241, 20)
        Me.Hist機種型式.TabIndex = 3
        '
        'Hist品目
        '
        Me.Hist品目.FormattingEnabled = True
        Me.Hist品目.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.Hist品目.Location = New System.Drawing.Point(31, 1)
        Me.Hist品目.MaxLength = 12
        Me.Hist品目.Name = "Hist品目"
        Me.Hist品目.Size = New System.Drawing.Size(172, 20)
        Me.Hist品目.TabIndex = 1
        Me.Hist品目.Text = "壹貳參肆伍陸漆捌玖〇壹貳"
        '
        'Txt単位数
        '
        Me.Txt単位数.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Txt単位数.Location = New System.Drawing.Point(205, 2)
        Me.Txt単位数.MaxLength = 10
        Me.Txt単位数.Multiline = True
        Me.Txt単位数.Name = "Txt単位数"
        Me.Txt単位数.Size = New System.Drawing.Size(67, 19)
        Me.Txt単位数.TabIndex = 2
        Me.Txt単位数.Tag = "単位数,varchar,10,L1"
        Me.Txt単位数.Text = "1234567890"
        '
        'Myサービス計画_提供サービス計画書_福祉用具_選定福祉用具_行
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.Pnl福祉用具選定)
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "Myサービス計画_提供サービス計画書_福祉用具_選定福祉用具_行"
        Me.Size = New System.Drawing.Size(719, 48)
        Me.Pnl行番号.ResumeLayout(False)
        Me.Pnl行番号.PerformLayout()
        Me.Pnl福祉用具選定.ResumeLayout(False)
        Me.Pnl福祉用具選定.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Txt選定理由 As System.Windows.Forms.TextBox
    Friend WithEvents Pnl行番号 As System.Windows.Forms.Panel
    Friend WithEvents lbl行番号 As System.Windows.Forms.Label
    Friend WithEvents Pnl福祉用具選定 As System.Windows.Forms.Panel
    Friend WithEvents Txt単位数 As System.Windows.Forms.TextBox
    Friend WithEvents Hist機種型式 As System.Windows.Forms.ComboBox
    Friend WithEvents Hist品目 As System.Windows.Forms.ComboBox

End Class
