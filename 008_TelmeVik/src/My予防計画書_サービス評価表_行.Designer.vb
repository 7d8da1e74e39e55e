<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class My予防計画書_サービス評価表_行
    Inherits My詳細行_基本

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
        Me.txt3_目標達成状況 = New TelmeVik.TransTextbox
        Me.txt2_評価期間 = New TelmeVik.TransTextbox
        Me.txt1_目標 = New TelmeVik.TransTextbox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.rb未達成 = New System.Windows.Forms.RadioButton
        Me.rb達成 = New System.Windows.Forms.RadioButton
        Me.txt4_原因_本人家族 = New TelmeVik.TransTextbox
        Me.txt5_原因_計画作成者 = New TelmeVik.TransTextbox
        Me.txt6_今後の方針 = New TelmeVik.TransTextbox
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'txt3_目標達成状況
        '
        Me.txt3_目標達成状況._MyText = ""
        Me.txt3_目標達成状況._ReadOnly = False
        Me.txt3_目標達成状況.Location = New System.Drawing.Point(207, 0)
        Me.txt3_目標達成状況.MaxLength = 32767
        Me.txt3_目標達成状況.Name = "txt3_目標達成状況"
        Me.txt3_目標達成状況.Size = New System.Drawing.Size(200, 72)
        Me.txt3_目標達成状況.TabIndex = 2
        Me.txt3_目標達成状況.Tag = "達成状況,varchar,1000"
        Me.txt3_目標達成状況.入力行数 = 2
        Me.txt3_目標達成状況.行数 = 5
        '
        'txt2_評価期間
        '
        Me.txt2_評価期間._MyText = ""
        Me.txt2_評価期間._ReadOnly = False
        Me.txt2_評価期間.Location = New System.Drawing.Point(128, 0)
        Me.txt2_評価期間.MaxLength = 32767
        Me.txt2_評価期間.Name = "txt2_評価期間"
        Me.txt2_評価期間.Size = New System.Drawing.Size(80, 72)
        Me.txt2_評価期間.TabIndex = 1
        Me.txt2_評価期間.Tag = "評価期間,varchar,1000"
        Me.txt2_評価期間.入力行数 = 2
        Me.txt2_評価期間.行数 = 5
        '
        'txt1_目標
        '
        Me.txt1_目標._MyText = ""
        Me.txt1_目標._ReadOnly = False
        Me.txt1_目標.Location = New System.Drawing.Point(0, 0)
        Me.txt1_目標.MaxLength = 32767
        Me.txt1_目標.Name = "txt1_目標"
        Me.txt1_目標.Size = New System.Drawing.Size(129, 72)
        Me.txt1_目標.TabIndex = 0
        Me.txt1_目標.Tag = "目標,varchar,1000"
        Me.txt1_目標.入力行数 = 2
        Me.txt1_目標.行数 = 5
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RadioButton1)
        Me.GroupBox1.Controls.Add(Me.rb未達成)
        Me.GroupBox1.Controls.Add(Me.rb達成)
        Me.GroupBox1.Location = New System.Drawing.Point(411, -3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(75, 69)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.BackColor = System.Drawing.Color.Transparent
        Me.RadioButton1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButton1.Location = New System.Drawing.Point(6, 29)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton1.TabIndex = 1
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Tag = "達成,varchar,20,一部達成"
        Me.RadioButton1.Text = "一部達成"
        Me.RadioButton1.UseVisualStyleBackColor = False
        '
        'rb未達成
        '
        Me.rb未達成.AutoSize = True
        Me.rb未達成.BackColor = System.Drawing.Color.Transparent
        Me.rb未達成.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rb未達成.Location = New System.Drawing.Point(6, 48)
        Me.rb未達成.Name = "rb未達成"
        Me.rb未達成.Size = New System.Drawing.Size(59, 16)
        Me.rb未達成.TabIndex = 2
        Me.rb未達成.TabStop = True
        Me.rb未達成.Tag = "達成,varchar,20,未達成"
        Me.rb未達成.Text = "未達成"
        Me.rb未達成.UseVisualStyleBackColor = False
        '
        'rb達成
        '
        Me.rb達成.AutoSize = True
        Me.rb達成.BackColor = System.Drawing.Color.Transparent
        Me.rb達成.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rb達成.Location = New System.Drawing.Point(6, 11)
        Me.rb達成.Name = "rb達成"
        Me.rb達成.Size = New System.Drawing.Size(47, 16)
        Me.rb達成.TabIndex = 0
        Me.rb達成.TabStop = True
        Me.rb達成.Tag = "達成,varchar,20,達成"
        Me.rb達成.Text = "達成"
        Me.rb達成.UseVisualStyleBackColor = False
        '
        'txt4_原因_本人家族
        '
        Me.txt4_原因_本人家族._MyText = ""
        Me.txt4_原因_本人家族._ReadOnly = False
        Me.txt4_原因_本人家族.Location = New System.Drawing.Point(489, 0)
        Me.txt4_原因_本人家族.MaxLength = 32767
        Me.txt4_原因_本人家族.Name = "txt4_原因_本人家族"
        Me.txt4_原因_本人家族.Size = New System.Drawing.Size(165, 72)
        Me.txt4_原因_本人家族.TabIndex = 4
        Me.txt4_原因_本人家族.Tag = "本人家族の意見,varchar,1000"
        Me.txt4_原因_本人家族.入力行数 = 2
        Me.txt4_原因_本人家族.行数 = 5
        '
        'txt5_原因_計画作成者
        '
        Me.txt5_原因_計画作成者._MyText = ""
        Me.txt5_原因_計画作成者._ReadOnly = False
        Me.txt5_原因_計画作成者.Location = New System.Drawing.Point(653, 0)
        Me.txt5_原因_計画作成者.MaxLength = 32767
        Me.txt5_原因_計画作成者.Name = "txt5_原因_計画作成者"
        Me.txt5_原因_計画作成者.Size = New System.Drawing.Size(165, 72)
        Me.txt5_原因_計画作成者.TabIndex = 5
        Me.txt5_原因_計画作成者.Tag = "計画作成者の評価,varchar,1000"
        Me.txt5_原因_計画作成者.入力行数 = 2
        Me.txt5_原因_計画作成者.行数 = 5
        '
        'txt6_今後の方針
        '
        Me.txt6_今後の方針._MyText = ""
        Me.txt6_今後の方針._ReadOnly = False
        Me.txt6_今後の方針.Location = New System.Drawing.Point(817, 0)
        Me.txt6_今後の方針.MaxLength = 32767
        Me.txt6_今後の方針.Name = "txt6_今後の方針"
        Me.txt6_今後の方針.Size = New System.Drawing.Size(272, 72)
        Me.txt6_今後の方針.TabIndex = 6
        Me.txt6_今後の方針.Tag = "今後の方針,varchar,1000"
        Me.txt6_今後の方針.入力行数 = 2
        Me.txt6_今後の方針.行数 = 5
        '
        'My予防計画書_サービス評価表_行
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Controls.Add(Me.txt6_今後の方針)
        Me.Controls.Add(Me.txt5_原因_計画作成者)
        Me.Controls.Add(Me.txt4_原因_本人家族)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.txt3_目標達成状況)
        Me.Controls.Add(Me.txt2_評価期間)
        Me.Controls.Add(Me.txt1_目標)
        Me.Name = "My予防計画書_サービス評価表_行"
        Me.Size = New System.Drawing.Size(1090, 72)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txt1_目標 As TelmeVik.TransTextbox
    Friend WithEvents txt3_目標達成状況 As TelmeVik.TransTextbox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rb未達成 As System.Windows.Forms.RadioButton
    Friend WithEvents rb達成 As System.Windows.Forms.RadioButton
    Friend WithEvents txt4_原因_本人家族 As TelmeVik.TransTextbox
    Friend WithEvents txt5_原因_計画作成者 As TelmeVik.TransTextbox
    Friend WithEvents txt6_今後の方針 As TelmeVik.TransTextbox
    Friend WithEvents txt2_評価期間 As TelmeVik.TransTextbox
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton

End Class
