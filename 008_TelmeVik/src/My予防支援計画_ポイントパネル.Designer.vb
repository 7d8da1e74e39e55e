<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class My予防支援計画_ポイントパネル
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
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.My3Dパネル22 = New _請求viewer.My3Dパネル
        Me.My3Dパネル20 = New _請求viewer.My3Dパネル
        Me.Label12 = New System.Windows.Forms.Label
        Me.My3Dパネル19 = New _請求viewer.My3Dパネル
        Me.Label15 = New System.Windows.Forms.Label
        Me.My3Dパネル18 = New _請求viewer.My3Dパネル
        Me.Label16 = New System.Windows.Forms.Label
        Me.My3Dパネル17 = New _請求viewer.My3Dパネル
        Me.Label17 = New System.Windows.Forms.Label
        Me.My3Dパネル16 = New _請求viewer.My3Dパネル
        Me.PanelBase = New System.Windows.Forms.Panel
        Me.SuspendLayout()
        '
        'Panel
        '
        Me.Panel.AutoSize = True
        Me.Panel.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel.Location = New System.Drawing.Point(2, 56)
        Me.Panel.Name = "Panel"
        Me.Panel.Size = New System.Drawing.Size(769, 564)
        Me.Panel.TabIndex = 13
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label19.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label19.Location = New System.Drawing.Point(695, 21)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(29, 12)
        Me.Label19.TabIndex = 12
        Me.Label19.Text = "期間"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label18.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label18.Location = New System.Drawing.Point(572, 21)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(41, 12)
        Me.Label18.TabIndex = 10
        Me.Label18.Text = "事業所"
        '
        'My3Dパネル22
        '
        Me.My3Dパネル22._Myツールチップ = ""
        Me.My3Dパネル22._Myパネル形状 = TelmeVik.en.PanelType.浮上り
        Me.My3Dパネル22._My文字列 = ""
        Me.My3Dパネル22._My文字列フォント = Nothing
        Me.My3Dパネル22._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.My3Dパネル22._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.My3Dパネル22._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.My3Dパネル22._My通常_文字色 = System.Drawing.Color.Black
        Me.My3Dパネル22._My通常_表面色 = System.Drawing.Color.WhiteSmoke
        Me.My3Dパネル22.BackColor = System.Drawing.SystemColors.Info
        Me.My3Dパネル22.Location = New System.Drawing.Point(650, 1)
        Me.My3Dパネル22.Name = "My3Dパネル22"
        Me.My3Dパネル22.Size = New System.Drawing.Size(121, 54)
        Me.My3Dパネル22.TabIndex = 11
        Me.My3Dパネル22.TabStop = False
        '
        'My3Dパネル20
        '
        Me.My3Dパネル20._Myツールチップ = ""
        Me.My3Dパネル20._Myパネル形状 = TelmeVik.en.PanelType.浮上り
        Me.My3Dパネル20._My文字列 = ""
        Me.My3Dパネル20._My文字列フォント = Nothing
        Me.My3Dパネル20._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.My3Dパネル20._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.My3Dパネル20._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.My3Dパネル20._My通常_文字色 = System.Drawing.Color.Black
        Me.My3Dパネル20._My通常_表面色 = System.Drawing.Color.WhiteSmoke
        Me.My3Dパネル20.BackColor = System.Drawing.SystemColors.Info
        Me.My3Dパネル20.Location = New System.Drawing.Point(532, 1)
        Me.My3Dパネル20.Name = "My3Dパネル20"
        Me.My3Dパネル20.Size = New System.Drawing.Size(118, 54)
        Me.My3Dパネル20.TabIndex = 9
        Me.My3Dパネル20.TabStop = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label12.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.Location = New System.Drawing.Point(437, 21)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(77, 12)
        Me.Label12.TabIndex = 8
        Me.Label12.Text = "サービス種別"
        '
        'My3Dパネル19
        '
        Me.My3Dパネル19._Myツールチップ = ""
        Me.My3Dパネル19._Myパネル形状 = TelmeVik.en.PanelType.浮上り
        Me.My3Dパネル19._My文字列 = ""
        Me.My3Dパネル19._My文字列フォント = Nothing
        Me.My3Dパネル19._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.My3Dパネル19._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.My3Dパネル19._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.My3Dパネル19._My通常_文字色 = System.Drawing.Color.Black
        Me.My3Dパネル19._My通常_表面色 = System.Drawing.Color.WhiteSmoke
        Me.My3Dパネル19.BackColor = System.Drawing.SystemColors.Info
        Me.My3Dパネル19.Location = New System.Drawing.Point(414, 1)
        Me.My3Dパネル19.Name = "My3Dパネル19"
        Me.My3Dパネル19.Size = New System.Drawing.Size(118, 54)
        Me.My3Dパネル19.TabIndex = 7
        Me.My3Dパネル19.TabStop = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label15.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label15.Location = New System.Drawing.Point(290, 11)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(101, 36)
        Me.Label15.TabIndex = 6
        Me.Label15.Text = "介護保険サービス" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "または" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "地域支援事業" & _
            ""
        '
        'My3Dパネル18
        '
        Me.My3Dパネル18._Myツールチップ = ""
        Me.My3Dパネル18._Myパネル形状 = TelmeVik.en.PanelType.浮上り
        Me.My3Dパネル18._My文字列 = ""
        Me.My3Dパネル18._My文字列フォント = Nothing
        Me.My3Dパネル18._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.My3Dパネル18._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.My3Dパネル18._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.My3Dパネル18._My通常_文字色 = System.Drawing.Color.Black
        Me.My3Dパネル18._My通常_表面色 = System.Drawing.Color.WhiteSmoke
        Me.My3Dパネル18.BackColor = System.Drawing.SystemColors.Info
        Me.My3Dパネル18.Location = New System.Drawing.Point(257, 1)
        Me.My3Dパネル18.Name = "My3Dパネル18"
        Me.My3Dパネル18.Size = New System.Drawing.Size(157, 54)
        Me.My3Dパネル18.TabIndex = 5
        Me.My3Dパネル18.TabStop = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label16.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label16.Location = New System.Drawing.Point(137, 11)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(113, 36)
        Me.Label16.TabIndex = 4
        Me.Label16.Text = "本人等のセルフケア" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "や家族の支援・イン" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "フォーマルサービス"
        '
        'My3Dパネル17
        '
        Me.My3Dパネル17._Myツールチップ = ""
        Me.My3Dパネル17._Myパネル形状 = TelmeVik.en.PanelType.浮上り
        Me.My3Dパネル17._My文字列 = ""
        Me.My3Dパネル17._My文字列フォント = Nothing
        Me.My3Dパネル17._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.My3Dパネル17._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.My3Dパネル17._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.My3Dパネル17._My通常_文字色 = System.Drawing.Color.Black
        Me.My3Dパネル17._My通常_表面色 = System.Drawing.Color.WhiteSmoke
        Me.My3Dパネル17.BackColor = System.Drawing.SystemColors.Info
        Me.My3Dパネル17.Location = New System.Drawing.Point(129, 1)
        Me.My3Dパネル17.Name = "My3Dパネル17"
        Me.My3Dパネル17.Size = New System.Drawing.Size(128, 54)
        Me.My3Dパネル17.TabIndex = 3
        Me.My3Dパネル17.TabStop = False
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label17.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label17.Location = New System.Drawing.Point(17, 15)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(89, 24)
        Me.Label17.TabIndex = 2
        Me.Label17.Text = "目標についての" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "支援のポイント" & _
            ""
        '
        'My3Dパネル16
        '
        Me.My3Dパネル16._Myツールチップ = ""
        Me.My3Dパネル16._Myパネル形状 = TelmeVik.en.PanelType.浮上り
        Me.My3Dパネル16._My文字列 = ""
        Me.My3Dパネル16._My文字列フォント = Nothing
        Me.My3Dパネル16._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.My3Dパネル16._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.My3Dパネル16._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.My3Dパネル16._My通常_文字色 = System.Drawing.Color.Black
        Me.My3Dパネル16._My通常_表面色 = System.Drawing.Color.WhiteSmoke
        Me.My3Dパネル16.BackColor = System.Drawing.SystemColors.Info
        Me.My3Dパネル16.Location = New System.Drawing.Point(2, 1)
        Me.My3Dパネル16.Name = "My3Dパネル16"
        Me.My3Dパネル16.Size = New System.Drawing.Size(127, 54)
        Me.My3Dパネル16.TabIndex = 0
        Me.My3Dパネル16.TabStop = False
        '
        'PanelBase
        '
        Me.PanelBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelBase.Location = New System.Drawing.Point(0, 0)
        Me.PanelBase.Name = "PanelBase"
        Me.PanelBase.Size = New System.Drawing.Size(774, 623)
        Me.PanelBase.TabIndex = 1
        '
        'My予防支援計画_ポイントパネル
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.My3Dパネル22)
        Me.Controls.Add(Me.My3Dパネル20)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.My3Dパネル19)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.My3Dパネル18)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.My3Dパネル17)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.My3Dパネル16)
        Me.Controls.Add(Me.Panel)
        Me.Controls.Add(Me.PanelBase)
        Me.Name = "My予防支援計画_ポイントパネル"
        Me.Size = New System.Drawing.Size(774, 623)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel As System.Windows.Forms.Panel
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents My3Dパネル22 As _請求viewer.My3Dパネル
    Friend WithEvents My3Dパネル20 As _請求viewer.My3Dパネル
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents My3Dパネル19 As _請求viewer.My3Dパネル
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents My3Dパネル18 As _請求viewer.My3Dパネル
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents My3Dパネル17 As _請求viewer.My3Dパネル
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents My3Dパネル16 As _請求viewer.My3Dパネル
    Friend WithEvents PanelBase As System.Windows.Forms.Panel
End Class
