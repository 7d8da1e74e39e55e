<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Myモニタリング_目標別評価行
    Inherits My詳細行_基本

    'Form はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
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
        Me.Label11 = New System.Windows.Forms.Label()
        Me.rb今後の対応4 = New System.Windows.Forms.RadioButton()
        Me.rb今後の対応3 = New System.Windows.Forms.RadioButton()
        Me.rb今後の対応2 = New System.Windows.Forms.RadioButton()
        Me.rb今後の対応1 = New System.Windows.Forms.RadioButton()
        Me.rb達成状況5 = New System.Windows.Forms.RadioButton()
        Me.rb達成状況4 = New System.Windows.Forms.RadioButton()
        Me.rb達成状況3 = New System.Windows.Forms.RadioButton()
        Me.rb達成状況2 = New System.Windows.Forms.RadioButton()
        Me.rb達成状況1 = New System.Windows.Forms.RadioButton()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtモニタリング_所見 = New TransTextbox()
        Me.txtモニタリング_評価内容 = New TransTextbox()
        Me.txtモニタリング_課題 = New TransTextbox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.cmb課題見出し = New TelmeVik.MyHistoryCombo()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(389, 75)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(29, 12)
        Me.Label11.TabIndex = 8
        Me.Label11.Text = "所見"
        '
        'rb今後の対応4
        '
        Me.rb今後の対応4.AutoSize = True
        Me.rb今後の対応4.Location = New System.Drawing.Point(408, 13)
        Me.rb今後の対応4.Name = "rb今後の対応4"
        Me.rb今後の対応4.Size = New System.Drawing.Size(71, 16)
        Me.rb今後の対応4.TabIndex = 4
        Me.rb今後の対応4.TabStop = True
        Me.rb今後の対応4.Tag = "今後の対応,varchar,20,4.その他"
        Me.rb今後の対応4.Text = "4.その他"
        Me.rb今後の対応4.UseVisualStyleBackColor = True
        '
        'rb今後の対応3
        '
        Me.rb今後の対応3.AutoSize = True
        Me.rb今後の対応3.Location = New System.Drawing.Point(307, 13)
        Me.rb今後の対応3.Name = "rb今後の対応3"
        Me.rb今後の対応3.Size = New System.Drawing.Size(95, 16)
        Me.rb今後の対応3.TabIndex = 3
        Me.rb今後の対応3.TabStop = True
        Me.rb今後の対応3.Tag = "今後の対応,varchar,20,3.ﾌﾟﾗﾝ終結"
        Me.rb今後の対応3.Text = "3.プラン終結"
        Me.rb今後の対応3.UseVisualStyleBackColor = True
        '
        'rb今後の対応2
        '
        Me.rb今後の対応2.AutoSize = True
        Me.rb今後の対応2.Location = New System.Drawing.Point(182, 13)
        Me.rb今後の対応2.Name = "rb今後の対応2"
        Me.rb今後の対応2.Size = New System.Drawing.Size(95, 16)
        Me.rb今後の対応2.TabIndex = 2
        Me.rb今後の対応2.TabStop = True
        Me.rb今後の対応2.Tag = "今後の対応,varchar,20,2.ﾌﾟﾗﾝ変更"
        Me.rb今後の対応2.Text = "2.プラン変更"
        Me.rb今後の対応2.UseVisualStyleBackColor = True
        '
        'rb今後の対応1
        '
        Me.rb今後の対応1.AutoSize = True
        Me.rb今後の対応1.Location = New System.Drawing.Point(81, 13)
        Me.rb今後の対応1.Name = "rb今後の対応1"
        Me.rb今後の対応1.Size = New System.Drawing.Size(95, 16)
        Me.rb今後の対応1.TabIndex = 1
        Me.rb今後の対応1.TabStop = True
        Me.rb今後の対応1.Tag = "今後の対応,varchar,20,1.ﾌﾟﾗﾝ維持"
        Me.rb今後の対応1.Text = "1.プラン維持"
        Me.rb今後の対応1.UseVisualStyleBackColor = True
        '
        'rb達成状況5
        '
        Me.rb達成状況5.AutoSize = True
        Me.rb達成状況5.Location = New System.Drawing.Point(475, 14)
        Me.rb達成状況5.Name = "rb達成状況5"
        Me.rb達成状況5.Size = New System.Drawing.Size(71, 16)
        Me.rb達成状況5.TabIndex = 5
        Me.rb達成状況5.TabStop = True
        Me.rb達成状況5.Tag = "達成状況,varchar,20,5.その他"
        Me.rb達成状況5.Text = "5.その他"
        Me.rb達成状況5.UseVisualStyleBackColor = True
        '
        'rb達成状況4
        '
        Me.rb達成状況4.AutoSize = True
        Me.rb達成状況4.Location = New System.Drawing.Point(408, 14)
        Me.rb達成状況4.Name = "rb達成状況4"
        Me.rb達成状況4.Size = New System.Drawing.Size(59, 16)
        Me.rb達成状況4.TabIndex = 4
        Me.rb達成状況4.TabStop = True
        Me.rb達成状況4.Tag = "達成状況,varchar,20,4.後退"
        Me.rb達成状況4.Text = "4.後退"
        Me.rb達成状況4.UseVisualStyleBackColor = True
        '
        'rb達成状況3
        '
        Me.rb達成状況3.AutoSize = True
        Me.rb達成状況3.Location = New System.Drawing.Point(307, 14)
        Me.rb達成状況3.Name = "rb達成状況3"
        Me.rb達成状況3.Size = New System.Drawing.Size(83, 16)
        Me.rb達成状況3.TabIndex = 3
        Me.rb達成状況3.TabStop = True
        Me.rb達成状況3.Tag = "達成状況,varchar,20,3.現状維持"
        Me.rb達成状況3.Text = "3.現状維持"
        Me.rb達成状況3.UseVisualStyleBackColor = True
        '
        'rb達成状況2
        '
        Me.rb達成状況2.AutoSize = True
        Me.rb達成状況2.Location = New System.Drawing.Point(182, 14)
        Me.rb達成状況2.Name = "rb達成状況2"
        Me.rb達成状況2.Size = New System.Drawing.Size(119, 16)
        Me.rb達成状況2.TabIndex = 2
        Me.rb達成状況2.TabStop = True
        Me.rb達成状況2.Tag = "達成状況,varchar,20,2.達成に向け前進"
        Me.rb達成状況2.Text = "2.達成に向け前進"
        Me.rb達成状況2.UseVisualStyleBackColor = True
        '
        'rb達成状況1
        '
        Me.rb達成状況1.AutoSize = True
        Me.rb達成状況1.Location = New System.Drawing.Point(81, 14)
        Me.rb達成状況1.Name = "rb達成状況1"
        Me.rb達成状況1.Size = New System.Drawing.Size(59, 16)
        Me.rb達成状況1.TabIndex = 1
        Me.rb達成状況1.TabStop = True
        Me.rb達成状況1.Tag = "達成状況,varchar,20,1.達成"
        Me.rb達成状況1.Text = "1.達成"
        Me.rb達成状況1.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(8, 16)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(65, 12)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "今後の対応"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(7, 16)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(53, 12)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "達成状況"
        '
        'txtモニタリング_所見
        '
        Me.txtモニタリング_所見._BackColor = System.Drawing.SystemColors.Window
        Me.txtモニタリング_所見._MyText = ""
        Me.txtモニタリング_所見._ReadOnly = False
        Me.txtモニタリング_所見.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtモニタリング_所見.Location = New System.Drawing.Point(420, 66)
        Me.txtモニタリング_所見.MaxLength = 32767
        Me.txtモニタリング_所見.Name = "txtモニタリング_所見"
        Me.txtモニタリング_所見.Size = New System.Drawing.Size(280, 36)
        Me.txtモニタリング_所見.TabIndex = 7
        Me.txtモニタリング_所見.Tag = "所見,varchar,2000"
        Me.txtモニタリング_所見.入力行数 = 2
        Me.txtモニタリング_所見.行数 = 2
        '
        'txtモニタリング_評価内容
        '
        Me.txtモニタリング_評価内容._BackColor = System.Drawing.SystemColors.Window
        Me.txtモニタリング_評価内容._MyText = ""
        Me.txtモニタリング_評価内容._ReadOnly = False
        Me.txtモニタリング_評価内容.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtモニタリング_評価内容.Location = New System.Drawing.Point(178, 3)
        Me.txtモニタリング_評価内容.MaxLength = 32767
        Me.txtモニタリング_評価内容.Name = "txtモニタリング_評価内容"
        Me.txtモニタリング_評価内容.Size = New System.Drawing.Size(200, 96)
        Me.txtモニタリング_評価内容.TabIndex = 4
        Me.txtモニタリング_評価内容.Tag = "評価内容,varchar,2000"
        Me.txtモニタリング_評価内容.入力行数 = 2
        Me.txtモニタリング_評価内容.行数 = 7
        '
        'txtモニタリング_課題
        '
        Me.txtモニタリング_課題._BackColor = System.Drawing.SystemColors.Window
        Me.txtモニタリング_課題._MyText = ""
        Me.txtモニタリング_課題._ReadOnly = False
        Me.txtモニタリング_課題.Location = New System.Drawing.Point(3, 28)
        Me.txtモニタリング_課題.MaxLength = 32767
        Me.txtモニタリング_課題.Name = "txtモニタリング_課題"
        Me.txtモニタリング_課題.Size = New System.Drawing.Size(174, 96)
        Me.txtモニタリング_課題.TabIndex = 3
        Me.txtモニタリング_課題.TabStop = False
        Me.txtモニタリング_課題.Tag = "課題,varchar,2000"
        Me.txtモニタリング_課題.入力行数 = 2
        Me.txtモニタリング_課題.行数 = 7
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rb今後の対応4)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.rb今後の対応3)
        Me.GroupBox1.Controls.Add(Me.rb今後の対応1)
        Me.GroupBox1.Controls.Add(Me.rb今後の対応2)
        Me.GroupBox1.Location = New System.Drawing.Point(381, 30)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(555, 35)
        Me.GroupBox1.TabIndex = 6
        Me.GroupBox1.TabStop = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.rb達成状況5)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.rb達成状況4)
        Me.GroupBox2.Controls.Add(Me.rb達成状況1)
        Me.GroupBox2.Controls.Add(Me.rb達成状況3)
        Me.GroupBox2.Controls.Add(Me.rb達成状況2)
        Me.GroupBox2.Location = New System.Drawing.Point(381, -3)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(555, 36)
        Me.GroupBox2.TabIndex = 5
        Me.GroupBox2.TabStop = False
        '
        'cmb課題見出し
        '
        Me.cmb課題見出し._MyMax漢字文字数 = 20
        Me.cmb課題見出し._Myかな漢字モード = True
        Me.cmb課題見出し._Myかな漢字モード_半角カタカナ固定 = False
        Me.cmb課題見出し._Myツールチップ = Nothing
        Me.cmb課題見出し._Myデータ取得または設定 = ""
        Me.cmb課題見出し._Myヒストリ項目名 = "計画書2_課題見出し"
        Me.cmb課題見出し.BackColor = System.Drawing.Color.White
        Me.cmb課題見出し.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb課題見出し.Location = New System.Drawing.Point(4, 5)
        Me.cmb課題見出し.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cmb課題見出し.Name = "cmb課題見出し"
        Me.cmb課題見出し.Size = New System.Drawing.Size(174, 22)
        Me.cmb課題見出し.TabIndex = 9
        Me.cmb課題見出し.Tag = "課題_見出し,varchar,1000"
        '
        'Myモニタリング_目標別評価行
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Controls.Add(Me.cmb課題見出し)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.txtモニタリング_所見)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.txtモニタリング_評価内容)
        Me.Controls.Add(Me.txtモニタリング_課題)
        Me.Name = "Myモニタリング_目標別評価行"
        Me.Size = New System.Drawing.Size(937, 106)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtモニタリング_課題 As TransTextbox
    Friend WithEvents txtモニタリング_評価内容 As TransTextbox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents rb今後の対応4 As System.Windows.Forms.RadioButton
    Friend WithEvents rb今後の対応3 As System.Windows.Forms.RadioButton
    Friend WithEvents rb今後の対応2 As System.Windows.Forms.RadioButton
    Friend WithEvents rb今後の対応1 As System.Windows.Forms.RadioButton
    Friend WithEvents rb達成状況5 As System.Windows.Forms.RadioButton
    Friend WithEvents rb達成状況4 As System.Windows.Forms.RadioButton
    Friend WithEvents rb達成状況3 As System.Windows.Forms.RadioButton
    Friend WithEvents rb達成状況2 As System.Windows.Forms.RadioButton
    Friend WithEvents rb達成状況1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtモニタリング_所見 As TransTextbox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents cmb課題見出し As TelmeVik.MyHistoryCombo

End Class
