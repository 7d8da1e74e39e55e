<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Myサービス計画_提供サービス計画書_福祉用具_課題と目標_行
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
        Me.Txt目標 = New System.Windows.Forms.TextBox()
        Me.Pnl行番号 = New System.Windows.Forms.Panel()
        Me.lbl行番号 = New System.Windows.Forms.Label()
        Me.Pnl課題と目標 = New System.Windows.Forms.Panel()
        Me.Txt課題 = New System.Windows.Forms.TextBox()
        Me.Pnl行番号.SuspendLayout()
        Me.Pnl課題と目標.SuspendLayout()
        Me.SuspendLayout()
        '
        'Txt目標
        '
        Me.Txt目標.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt目標.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.Txt目標.Location = New System.Drawing.Point(334, 2)
        Me.Txt目標.Margin = New System.Windows.Forms.Padding(0)
        Me.Txt目標.MaxLength = 102
        Me.Txt目標.Multiline = True
        Me.Txt目標.Name = "Txt目標"
        Me.Txt目標.Size = New System.Drawing.Size(418, 44)
        Me.Txt目標.TabIndex = 3
        Me.Txt目標.Tag = "福祉用具利用目標,varchar,222,L3"
        Me.Txt目標.Text = "12345678901234567890123456789012345678901234567890123456789012345678901234567890"
        '
        'Pnl行番号
        '
        Me.Pnl行番号.BackColor = System.Drawing.Color.Transparent
        Me.Pnl行番号.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl行番号.Controls.Add(Me.lbl行番号)
        Me.Pnl行番号.Location = New System.Drawing.Point(1, 2)
        Me.Pnl行番号.Margin = New System.Windows.Forms.Padding(0)
        Me.Pnl行番号.Name = "Pnl行番号"
        Me.Pnl行番号.Size = New System.Drawing.Size(29, 44)
        Me.Pnl行番号.TabIndex = 4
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
        'Pnl課題と目標
        '
        Me.Pnl課題と目標.AutoSize = True
        Me.Pnl課題と目標.BackColor = System.Drawing.Color.Transparent
        Me.Pnl課題と目標.Controls.Add(Me.Txt課題)
        Me.Pnl課題と目標.Controls.Add(Me.Txt目標)
        Me.Pnl課題と目標.Controls.Add(Me.Pnl行番号)
        Me.Pnl課題と目標.Location = New System.Drawing.Point(1, 1)
        Me.Pnl課題と目標.Margin = New System.Windows.Forms.Padding(1)
        Me.Pnl課題と目標.Name = "Pnl課題と目標"
        Me.Pnl課題と目標.Size = New System.Drawing.Size(756, 49)
        Me.Pnl課題と目標.TabIndex = 7
        '
        'Txt課題
        '
        Me.Txt課題.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.Txt課題.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.Txt課題.Location = New System.Drawing.Point(33, 2)
        Me.Txt課題.MaxLength = 72
        Me.Txt課題.Multiline = True
        Me.Txt課題.Name = "Txt課題"
        Me.Txt課題.Size = New System.Drawing.Size(298, 44)
        Me.Txt課題.TabIndex = 1
        Me.Txt課題.Tag = "生活全般の課題_ニーズ_福祉用具が必要な理由,varchar,152,L3"
        Me.Txt課題.Text = "12345678901234567890123456789012345678901234567890"
        '
        'Myサービス計画_提供サービス計画書_福祉用具_課題と目標_行
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.Pnl課題と目標)
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "Myサービス計画_提供サービス計画書_福祉用具_課題と目標_行"
        Me.Size = New System.Drawing.Size(758, 51)
        Me.Pnl行番号.ResumeLayout(False)
        Me.Pnl行番号.PerformLayout()
        Me.Pnl課題と目標.ResumeLayout(False)
        Me.Pnl課題と目標.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Txt目標 As System.Windows.Forms.TextBox
    Friend WithEvents Pnl行番号 As System.Windows.Forms.Panel
    Friend WithEvents lbl行番号 As System.Windows.Forms.Label
    Friend WithEvents Pnl課題と目標 As System.Windows.Forms.Panel
    Friend WithEvents Txt課題 As System.Windows.Forms.TextBox
End Class
