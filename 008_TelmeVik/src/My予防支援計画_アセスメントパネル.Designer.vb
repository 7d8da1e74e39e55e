<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class My予防支援計画_アセスメントパネル
    Inherits My詳細行パネル_基本
    
    'Control は、フォームをオーバーライドしてコンポーネントリストをクリーンアップするために dispose を上書きします。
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
        Me.Label5 = New System.Windows.Forms.Label
        Me.My3Dパネル5 = New My3Dパネル
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.My3Dパネル6 = New My3Dパネル
        Me.My3Dパネル7 = New My3Dパネル
        Me.Panel = New System.Windows.Forms.Panel
        Me.PanelBase = New System.Windows.Forms.Panel
        Me.SuspendLayout()
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(62, 17)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(113, 24)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "アセスメント領域と" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "現在の状況"
        '
        'My3Dパネル5
        '
        Me.My3Dパネル5._Myツールチップ = ""
        Me.My3Dパネル5._Myパネル形状 = en.PanelType.浮上り
        Me.My3Dパネル5._My文字列 = ""
        Me.My3Dパネル5._My文字列フォント = Nothing
        Me.My3Dパネル5._My文字表示位置 = en.文字列表示位置.センター
        Me.My3Dパネル5._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.My3Dパネル5._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.My3Dパネル5._My通常_文字色 = System.Drawing.Color.Black
        Me.My3Dパネル5._My通常_表面色 = System.Drawing.Color.WhiteSmoke
        Me.My3Dパネル5.BackColor = System.Drawing.SystemColors.Info
        Me.My3Dパネル5.Location = New System.Drawing.Point(2, 1)
        Me.My3Dパネル5.Name = "My3Dパネル5"
        Me.My3Dパネル5.Size = New System.Drawing.Size(254, 54)
        Me.My3Dパネル5.TabIndex = 0
        Me.My3Dパネル5.TabStop = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label9.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.Location = New System.Drawing.Point(509, 17)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(101, 24)
        Me.Label9.TabIndex = 6
        Me.Label9.Text = "領域における課題" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "（背景・原因）"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label10.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.Location = New System.Drawing.Point(308, 17)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(77, 24)
        Me.Label10.TabIndex = 4
        Me.Label10.Text = "本人・家族の" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "意欲・意向"
        '
        'My3Dパネル6
        '
        Me.My3Dパネル6._Myツールチップ = ""
        Me.My3Dパネル6._Myパネル形状 = en.PanelType.浮上り
        Me.My3Dパネル6._My文字列 = ""
        Me.My3Dパネル6._My文字列フォント = Nothing
        Me.My3Dパネル6._My文字表示位置 = en.文字列表示位置.センター
        Me.My3Dパネル6._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.My3Dパネル6._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.My3Dパネル6._My通常_文字色 = System.Drawing.Color.Black
        Me.My3Dパネル6._My通常_表面色 = System.Drawing.Color.WhiteSmoke
        Me.My3Dパネル6.BackColor = System.Drawing.SystemColors.Info
        Me.My3Dパネル6.Location = New System.Drawing.Point(253, 1)
        Me.My3Dパネル6.Name = "My3Dパネル6"
        Me.My3Dパネル6.Size = New System.Drawing.Size(194, 54)
        Me.My3Dパネル6.TabIndex = 3
        Me.My3Dパネル6.TabStop = False
        '
        'My3Dパネル7
        '
        Me.My3Dパネル7._Myツールチップ = ""
        Me.My3Dパネル7._Myパネル形状 = en.PanelType.浮上り
        Me.My3Dパネル7._My文字列 = ""
        Me.My3Dパネル7._My文字列フォント = Nothing
        Me.My3Dパネル7._My文字表示位置 = en.文字列表示位置.センター
        Me.My3Dパネル7._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.My3Dパネル7._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.My3Dパネル7._My通常_文字色 = System.Drawing.Color.Black
        Me.My3Dパネル7._My通常_表面色 = System.Drawing.Color.WhiteSmoke
        Me.My3Dパネル7.BackColor = System.Drawing.SystemColors.Info
        Me.My3Dパネル7.Location = New System.Drawing.Point(447, 1)
        Me.My3Dパネル7.Name = "My3Dパネル7"
        Me.My3Dパネル7.Size = New System.Drawing.Size(224, 54)
        Me.My3Dパネル7.TabIndex = 5
        Me.My3Dパネル7.TabStop = False
        '
        'Panel
        '
        Me.Panel.AutoSize = True
        Me.Panel.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel.Location = New System.Drawing.Point(2, 56)
        Me.Panel.Name = "Panel"
        Me.Panel.Size = New System.Drawing.Size(669, 560)
        Me.Panel.TabIndex = 7
        '
        'PanelBase
        '
        Me.PanelBase.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PanelBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelBase.Location = New System.Drawing.Point(0, 0)
        Me.PanelBase.Name = "PanelBase"
        Me.PanelBase.Size = New System.Drawing.Size(673, 619)
        Me.PanelBase.TabIndex = 1
        '
        'My予防支援計画_アセスメントパネル
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.Controls.Add(Me.Panel)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.My3Dパネル5)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.My3Dパネル6)
        Me.Controls.Add(Me.My3Dパネル7)
        Me.Controls.Add(Me.PanelBase)
        Me.Name = "My予防支援計画_アセスメントパネル"
        Me.Size = New System.Drawing.Size(673, 619)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents My3Dパネル5 As My3Dパネル
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents My3Dパネル6 As My3Dパネル
    Friend WithEvents My3Dパネル7 As My3Dパネル
    Friend WithEvents Panel As System.Windows.Forms.Panel
    Friend WithEvents PanelBase As System.Windows.Forms.Panel

End Class
