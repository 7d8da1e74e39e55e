<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Myサービス評価表パネル
    Inherits My詳細行パネル_基本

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
        Me.PanelBase = New System.Windows.Forms.Panel
        Me.lbl件数 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.My3Dパネル7 = New My3Dパネル
        Me.My3Dパネル6 = New My3Dパネル
        Me.My3Dパネル4 = New My3Dパネル
        Me.My3Dパネル3 = New My3Dパネル
        Me.My3Dパネル2 = New My3Dパネル
        Me.My3Dパネル1 = New My3Dパネル
        Me.My3Dパネル5 = New My3Dパネル
        Me.PanelBase.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelBase
        '
        Me.PanelBase.AutoSize = True
        Me.PanelBase.Controls.Add(Me.lbl件数)
        Me.PanelBase.Controls.Add(Me.Panel1)
        Me.PanelBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelBase.Location = New System.Drawing.Point(0, 0)
        Me.PanelBase.Name = "PanelBase"
        Me.PanelBase.Size = New System.Drawing.Size(1113, 377)
        Me.PanelBase.TabIndex = 0
        '
        'lbl件数
        '
        Me.lbl件数.AutoSize = True
        Me.lbl件数.Location = New System.Drawing.Point(999, 357)
        Me.lbl件数.Name = "lbl件数"
        Me.lbl件数.Size = New System.Drawing.Size(38, 12)
        Me.lbl件数.TabIndex = 1
        Me.lbl件数.Text = "Label8"
        Me.lbl件数.Visible = False
        '
        'Panel1
        '
        Me.Panel1.AutoSize = True
        Me.Panel1.Location = New System.Drawing.Point(5, 44)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1093, 305)
        Me.Panel1.TabIndex = 0
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(48, 17)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(29, 12)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "目標"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(148, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 12)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "評価期間"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(272, 17)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(77, 12)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "目標達成状況"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(439, 17)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(29, 12)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "目標"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(516, 11)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(125, 24)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "目標達成しない原因" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "（本人・家族の意見）"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(681, 11)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(125, 24)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "目標達成しない原因" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "（計画作成者の意見）"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.Location = New System.Drawing.Point(922, 17)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(65, 12)
        Me.Label7.TabIndex = 14
        Me.Label7.Text = "今後の方針"
        '
        'My3Dパネル7
        '
        Me.My3Dパネル7._Myツールチップ = ""
        Me.My3Dパネル7._Myパネル形状 = TelmeVik.en.PanelType.浮上り
        Me.My3Dパネル7._My文字列 = ""
        Me.My3Dパネル7._My文字列フォント = Nothing
        Me.My3Dパネル7._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.My3Dパネル7._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.My3Dパネル7._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.My3Dパネル7._My通常_文字色 = System.Drawing.Color.Black
        Me.My3Dパネル7._My通常_表面色 = System.Drawing.Color.WhiteSmoke
        Me.My3Dパネル7.BackColor = System.Drawing.SystemColors.Info
        Me.My3Dパネル7.Location = New System.Drawing.Point(825, 1)
        Me.My3Dパネル7.Name = "My3Dパネル7"
        Me.My3Dパネル7.Size = New System.Drawing.Size(271, 42)
        Me.My3Dパネル7.TabIndex = 13
        Me.My3Dパネル7.TabStop = False
        '
        'My3Dパネル6
        '
        Me.My3Dパネル6._Myツールチップ = ""
        Me.My3Dパネル6._Myパネル形状 = TelmeVik.en.PanelType.浮上り
        Me.My3Dパネル6._My文字列 = ""
        Me.My3Dパネル6._My文字列フォント = Nothing
        Me.My3Dパネル6._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.My3Dパネル6._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.My3Dパネル6._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.My3Dパネル6._My通常_文字色 = System.Drawing.Color.Black
        Me.My3Dパネル6._My通常_表面色 = System.Drawing.Color.WhiteSmoke
        Me.My3Dパネル6.BackColor = System.Drawing.SystemColors.Info
        Me.My3Dパネル6.Location = New System.Drawing.Point(660, 1)
        Me.My3Dパネル6.Name = "My3Dパネル6"
        Me.My3Dパネル6.Size = New System.Drawing.Size(165, 42)
        Me.My3Dパネル6.TabIndex = 11
        Me.My3Dパネル6.TabStop = False
        '
        'My3Dパネル4
        '
        Me.My3Dパネル4._Myツールチップ = ""
        Me.My3Dパネル4._Myパネル形状 = TelmeVik.en.PanelType.浮上り
        Me.My3Dパネル4._My文字列 = ""
        Me.My3Dパネル4._My文字列フォント = Nothing
        Me.My3Dパネル4._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.My3Dパネル4._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.My3Dパネル4._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.My3Dパネル4._My通常_文字色 = System.Drawing.Color.Black
        Me.My3Dパネル4._My通常_表面色 = System.Drawing.Color.WhiteSmoke
        Me.My3Dパネル4.BackColor = System.Drawing.SystemColors.Info
        Me.My3Dパネル4.Location = New System.Drawing.Point(497, 1)
        Me.My3Dパネル4.Name = "My3Dパネル4"
        Me.My3Dパネル4.Size = New System.Drawing.Size(163, 42)
        Me.My3Dパネル4.TabIndex = 9
        Me.My3Dパネル4.TabStop = False
        '
        'My3Dパネル3
        '
        Me.My3Dパネル3._Myツールチップ = ""
        Me.My3Dパネル3._Myパネル形状 = TelmeVik.en.PanelType.浮上り
        Me.My3Dパネル3._My文字列 = ""
        Me.My3Dパネル3._My文字列フォント = Nothing
        Me.My3Dパネル3._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.My3Dパネル3._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.My3Dパネル3._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.My3Dパネル3._My通常_文字色 = System.Drawing.Color.Black
        Me.My3Dパネル3._My通常_表面色 = System.Drawing.Color.WhiteSmoke
        Me.My3Dパネル3.BackColor = System.Drawing.SystemColors.Info
        Me.My3Dパネル3.Location = New System.Drawing.Point(414, 1)
        Me.My3Dパネル3.Name = "My3Dパネル3"
        Me.My3Dパネル3.Size = New System.Drawing.Size(83, 42)
        Me.My3Dパネル3.TabIndex = 7
        Me.My3Dパネル3.TabStop = False
        '
        'My3Dパネル2
        '
        Me.My3Dパネル2._Myツールチップ = ""
        Me.My3Dパネル2._Myパネル形状 = TelmeVik.en.PanelType.浮上り
        Me.My3Dパネル2._My文字列 = ""
        Me.My3Dパネル2._My文字列フォント = Nothing
        Me.My3Dパネル2._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.My3Dパネル2._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.My3Dパネル2._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.My3Dパネル2._My通常_文字色 = System.Drawing.Color.Black
        Me.My3Dパネル2._My通常_表面色 = System.Drawing.Color.WhiteSmoke
        Me.My3Dパネル2.BackColor = System.Drawing.SystemColors.Info
        Me.My3Dパネル2.Location = New System.Drawing.Point(215, 1)
        Me.My3Dパネル2.Name = "My3Dパネル2"
        Me.My3Dパネル2.Size = New System.Drawing.Size(199, 42)
        Me.My3Dパネル2.TabIndex = 5
        Me.My3Dパネル2.TabStop = False
        '
        'My3Dパネル1
        '
        Me.My3Dパネル1._Myツールチップ = ""
        Me.My3Dパネル1._Myパネル形状 = TelmeVik.en.PanelType.浮上り
        Me.My3Dパネル1._My文字列 = ""
        Me.My3Dパネル1._My文字列フォント = Nothing
        Me.My3Dパネル1._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.My3Dパネル1._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.My3Dパネル1._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.My3Dパネル1._My通常_文字色 = System.Drawing.Color.Black
        Me.My3Dパネル1._My通常_表面色 = System.Drawing.Color.WhiteSmoke
        Me.My3Dパネル1.BackColor = System.Drawing.SystemColors.Info
        Me.My3Dパネル1.Location = New System.Drawing.Point(136, 1)
        Me.My3Dパネル1.Name = "My3Dパネル1"
        Me.My3Dパネル1.Size = New System.Drawing.Size(79, 42)
        Me.My3Dパネル1.TabIndex = 3
        Me.My3Dパネル1.TabStop = False
        '
        'My3Dパネル5
        '
        Me.My3Dパネル5._Myツールチップ = ""
        Me.My3Dパネル5._Myパネル形状 = TelmeVik.en.PanelType.浮上り
        Me.My3Dパネル5._My文字列 = ""
        Me.My3Dパネル5._My文字列フォント = Nothing
        Me.My3Dパネル5._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.My3Dパネル5._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.My3Dパネル5._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.My3Dパネル5._My通常_文字色 = System.Drawing.Color.Black
        Me.My3Dパネル5._My通常_表面色 = System.Drawing.Color.WhiteSmoke
        Me.My3Dパネル5.BackColor = System.Drawing.SystemColors.Info
        Me.My3Dパネル5.Location = New System.Drawing.Point(3, 1)
        Me.My3Dパネル5.Name = "My3Dパネル5"
        Me.My3Dパネル5.Size = New System.Drawing.Size(133, 42)
        Me.My3Dパネル5.TabIndex = 1
        Me.My3Dパネル5.TabStop = False
        '
        'Myサービス評価表パネル
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.My3Dパネル7)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.My3Dパネル6)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.My3Dパネル4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.My3Dパネル3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.My3Dパネル2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.My3Dパネル1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.My3Dパネル5)
        Me.Controls.Add(Me.PanelBase)
        Me.Name = "Myサービス評価表パネル"
        Me.Size = New System.Drawing.Size(1113, 377)
        Me.PanelBase.ResumeLayout(False)
        Me.PanelBase.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PanelBase As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents My3Dパネル5 As My3Dパネル
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents My3Dパネル1 As My3Dパネル
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents My3Dパネル2 As My3Dパネル
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents My3Dパネル3 As My3Dパネル
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents My3Dパネル4 As My3Dパネル
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents My3Dパネル6 As My3Dパネル
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents My3Dパネル7 As My3Dパネル
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lbl件数 As System.Windows.Forms.Label

End Class
