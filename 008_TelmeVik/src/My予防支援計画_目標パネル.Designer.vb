<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class My予防支援計画_目標パネル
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
        Me.Panel = New System.Windows.Forms.Panel
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.My3Dパネル15 = New _請求viewer.My3Dパネル
        Me.My3Dパネル14 = New _請求viewer.My3Dパネル
        Me.My3Dパネル13 = New _請求viewer.My3Dパネル
        Me.My3Dパネル12 = New _請求viewer.My3Dパネル
        Me.PanelBase = New System.Windows.Forms.Panel
        Me.SuspendLayout()
        '
        'Panel
        '
        Me.Panel.AutoSize = True
        Me.Panel.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel.Location = New System.Drawing.Point(3, 56)
        Me.Panel.Name = "Panel"
        Me.Panel.Size = New System.Drawing.Size(725, 567)
        Me.Panel.TabIndex = 9
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label8.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.Location = New System.Drawing.Point(648, 26)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(29, 12)
        Me.Label8.TabIndex = 8
        Me.Label8.Text = "目標"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label9.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.Location = New System.Drawing.Point(416, 20)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(125, 24)
        Me.Label9.TabIndex = 6
        Me.Label9.Text = "具体策についての意向" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "本人・家族"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label10.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.Location = New System.Drawing.Point(201, 20)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(113, 24)
        Me.Label10.TabIndex = 4
        Me.Label10.Text = "課題に対する目標と" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "具体策の提案"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label11.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.Location = New System.Drawing.Point(39, 23)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(65, 12)
        Me.Label11.TabIndex = 2
        Me.Label11.Text = "総合的課題"
        '
        'My3Dパネル15
        '
        Me.My3Dパネル15._Myツールチップ = ""
        Me.My3Dパネル15._Myパネル形状 = TelmeVik.en.PanelType.浮上り
        Me.My3Dパネル15._My文字列 = ""
        Me.My3Dパネル15._My文字列フォント = Nothing
        Me.My3Dパネル15._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.My3Dパネル15._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.My3Dパネル15._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.My3Dパネル15._My通常_文字色 = System.Drawing.Color.Black
        Me.My3Dパネル15._My通常_表面色 = System.Drawing.Color.WhiteSmoke
        Me.My3Dパネル15.BackColor = System.Drawing.SystemColors.Info
        Me.My3Dパネル15.Location = New System.Drawing.Point(596, 1)
        Me.My3Dパネル15.Name = "My3Dパネル15"
        Me.My3Dパネル15.Size = New System.Drawing.Size(132, 54)
        Me.My3Dパネル15.TabIndex = 7
        Me.My3Dパネル15.TabStop = False
        '
        'My3Dパネル14
        '
        Me.My3Dパネル14._Myツールチップ = ""
        Me.My3Dパネル14._Myパネル形状 = TelmeVik.en.PanelType.浮上り
        Me.My3Dパネル14._My文字列 = ""
        Me.My3Dパネル14._My文字列フォント = Nothing
        Me.My3Dパネル14._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.My3Dパネル14._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.My3Dパネル14._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.My3Dパネル14._My通常_文字色 = System.Drawing.Color.Black
        Me.My3Dパネル14._My通常_表面色 = System.Drawing.Color.WhiteSmoke
        Me.My3Dパネル14.BackColor = System.Drawing.SystemColors.Info
        Me.My3Dパネル14.Location = New System.Drawing.Point(374, 1)
        Me.My3Dパネル14.Name = "My3Dパネル14"
        Me.My3Dパネル14.Size = New System.Drawing.Size(222, 54)
        Me.My3Dパネル14.TabIndex = 5
        Me.My3Dパネル14.TabStop = False
        '
        'My3Dパネル13
        '
        Me.My3Dパネル13._Myツールチップ = ""
        Me.My3Dパネル13._Myパネル形状 = TelmeVik.en.PanelType.浮上り
        Me.My3Dパネル13._My文字列 = ""
        Me.My3Dパネル13._My文字列フォント = Nothing
        Me.My3Dパネル13._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.My3Dパネル13._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.My3Dパネル13._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.My3Dパネル13._My通常_文字色 = System.Drawing.Color.Black
        Me.My3Dパネル13._My通常_表面色 = System.Drawing.Color.WhiteSmoke
        Me.My3Dパネル13.BackColor = System.Drawing.SystemColors.Info
        Me.My3Dパネル13.Location = New System.Drawing.Point(154, 1)
        Me.My3Dパネル13.Name = "My3Dパネル13"
        Me.My3Dパネル13.Size = New System.Drawing.Size(220, 54)
        Me.My3Dパネル13.TabIndex = 3
        Me.My3Dパネル13.TabStop = False
        '
        'My3Dパネル12
        '
        Me.My3Dパネル12._Myツールチップ = ""
        Me.My3Dパネル12._Myパネル形状 = TelmeVik.en.PanelType.浮上り
        Me.My3Dパネル12._My文字列 = ""
        Me.My3Dパネル12._My文字列フォント = Nothing
        Me.My3Dパネル12._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.My3Dパネル12._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.My3Dパネル12._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.My3Dパネル12._My通常_文字色 = System.Drawing.Color.Black
        Me.My3Dパネル12._My通常_表面色 = System.Drawing.Color.WhiteSmoke
        Me.My3Dパネル12.BackColor = System.Drawing.SystemColors.Info
        Me.My3Dパネル12.Location = New System.Drawing.Point(2, 1)
        Me.My3Dパネル12.Name = "My3Dパネル12"
        Me.My3Dパネル12.Size = New System.Drawing.Size(152, 54)
        Me.My3Dパネル12.TabIndex = 1
        Me.My3Dパネル12.TabStop = False
        '
        'PanelBase
        '
        Me.PanelBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelBase.Location = New System.Drawing.Point(0, 0)
        Me.PanelBase.Name = "PanelBase"
        Me.PanelBase.Size = New System.Drawing.Size(731, 627)
        Me.PanelBase.TabIndex = 0
        '
        'My予防支援計画_目標パネル
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Panel)
        Me.Controls.Add(Me.My3Dパネル15)
        Me.Controls.Add(Me.My3Dパネル14)
        Me.Controls.Add(Me.My3Dパネル13)
        Me.Controls.Add(Me.My3Dパネル12)
        Me.Controls.Add(Me.PanelBase)
        Me.Name = "My予防支援計画_目標パネル"
        Me.Size = New System.Drawing.Size(731, 627)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents My3Dパネル15 As _請求viewer.My3Dパネル
    Friend WithEvents My3Dパネル14 As _請求viewer.My3Dパネル
    Friend WithEvents My3Dパネル13 As _請求viewer.My3Dパネル
    Friend WithEvents My3Dパネル12 As _請求viewer.My3Dパネル
    Friend WithEvents Panel As System.Windows.Forms.Panel
    Friend WithEvents Label8 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents PanelBase As System.Windows.Forms.Panel
End Class
