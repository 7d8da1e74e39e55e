<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Dlg家族図
    Inherits System.Windows.Forms.Form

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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Button1 = New System.Windows.Forms.Button
        Me.btn編集前 = New System.Windows.Forms.Button
        Me.brnクリア = New System.Windows.Forms.Button
        Me.btn戻す = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.btn複写 = New System.Windows.Forms.Button
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.My3Dパネル1 = New _請求viewer.My3Dパネル
        Me.MySelectList1 = New TelmeVik.MySelectList
        Me.btn文例削除 = New System.Windows.Forms.Button
        Me.My家族図_画面用1 = New TelmeVik.My家族図_画面用
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.btn文例複写 = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.btn文例登録 = New System.Windows.Forms.Button
        Me.txt文例名称 = New System.Windows.Forms.TextBox
        Me.Panel2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.Location = New System.Drawing.Point(15, 275)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(396, 288)
        Me.Panel1.TabIndex = 0
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button1.Location = New System.Drawing.Point(437, 569)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(94, 23)
        Me.Button1.TabIndex = 3
        Me.Button1.Text = "閉じる"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'btn編集前
        '
        Me.btn編集前.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn編集前.Location = New System.Drawing.Point(9, 569)
        Me.btn編集前.Name = "btn編集前"
        Me.btn編集前.Size = New System.Drawing.Size(90, 23)
        Me.btn編集前.TabIndex = 4
        Me.btn編集前.Text = "編集前に戻す"
        Me.btn編集前.UseVisualStyleBackColor = True
        '
        'brnクリア
        '
        Me.brnクリア.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.brnクリア.Location = New System.Drawing.Point(101, 569)
        Me.brnクリア.Name = "brnクリア"
        Me.brnクリア.Size = New System.Drawing.Size(90, 23)
        Me.brnクリア.TabIndex = 5
        Me.brnクリア.Text = "入力欄クリア"
        Me.brnクリア.UseVisualStyleBackColor = True
        '
        'btn戻す
        '
        Me.btn戻す.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn戻す.Location = New System.Drawing.Point(193, 569)
        Me.btn戻す.Name = "btn戻す"
        Me.btn戻す.Size = New System.Drawing.Size(90, 23)
        Me.btn戻す.TabIndex = 6
        Me.btn戻す.Text = "１つ前に戻す"
        Me.btn戻す.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel2.Controls.Add(Me.ComboBox1)
        Me.Panel2.Location = New System.Drawing.Point(6, 18)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(111, 264)
        Me.Panel2.TabIndex = 7
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.ComboBox1.Location = New System.Drawing.Point(27, -1)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(81, 20)
        Me.ComboBox1.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Panel2)
        Me.GroupBox1.Location = New System.Drawing.Point(417, 275)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(125, 288)
        Me.GroupBox1.TabIndex = 7
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "記号リスト"
        '
        'btn複写
        '
        Me.btn複写.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn複写.Location = New System.Drawing.Point(289, 569)
        Me.btn複写.Name = "btn複写"
        Me.btn複写.Size = New System.Drawing.Size(131, 23)
        Me.btn複写.TabIndex = 9
        Me.btn複写.Text = "利用者情報から複写"
        Me.btn複写.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.My3Dパネル1)
        Me.GroupBox3.Controls.Add(Me.MySelectList1)
        Me.GroupBox3.Controls.Add(Me.btn文例削除)
        Me.GroupBox3.Controls.Add(Me.My家族図_画面用1)
        Me.GroupBox3.Location = New System.Drawing.Point(6, 7)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(536, 211)
        Me.GroupBox3.TabIndex = 10
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "文例"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label3.Location = New System.Drawing.Point(128, 34)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(41, 12)
        Me.Label3.TabIndex = 336
        Me.Label3.Text = "文例名"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label2.Location = New System.Drawing.Point(19, 35)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(41, 12)
        Me.Label2.TabIndex = 335
        Me.Label2.Text = "登録日"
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
        Me.My3Dパネル1.Location = New System.Drawing.Point(11, 29)
        Me.My3Dパネル1.Name = "My3Dパネル1"
        Me.My3Dパネル1.Size = New System.Drawing.Size(266, 23)
        Me.My3Dパネル1.TabIndex = 15
        '
        'MySelectList1
        '
        Me.MySelectList1._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(134, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(134, Byte), Integer))
        Me.MySelectList1._Myフォーカス_左上枠色 = System.Drawing.Color.White
        Me.MySelectList1._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.MySelectList1._Myフォーカス_表面色 = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.MySelectList1._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.MySelectList1._My無効_左上枠色 = System.Drawing.Color.White
        Me.MySelectList1._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MySelectList1._My無効_表面色 = System.Drawing.Color.White
        Me.MySelectList1._My行の高さ = 17
        Me.MySelectList1._My行間 = 0
        Me.MySelectList1._My行頭Index = -1
        Me.MySelectList1._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.MySelectList1._My通常_左上枠色 = System.Drawing.Color.White
        Me.MySelectList1._My通常_文字色 = System.Drawing.Color.Black
        Me.MySelectList1._My通常_表面色 = System.Drawing.Color.White
        Me.MySelectList1._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer))
        Me.MySelectList1._My選択中_左上枠色 = System.Drawing.Color.Black
        Me.MySelectList1._My選択中_文字色 = System.Drawing.Color.White
        Me.MySelectList1._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer))
        Me.MySelectList1.ListIndex = -1
        Me.MySelectList1.Location = New System.Drawing.Point(12, 53)
        Me.MySelectList1.Name = "MySelectList1"
        Me.MySelectList1.Size = New System.Drawing.Size(264, 119)
        Me.MySelectList1.TabIndex = 14
        '
        'btn文例削除
        '
        Me.btn文例削除.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn文例削除.Location = New System.Drawing.Point(173, 176)
        Me.btn文例削除.Name = "btn文例削除"
        Me.btn文例削除.Size = New System.Drawing.Size(103, 23)
        Me.btn文例削除.TabIndex = 8
        Me.btn文例削除.Text = "リストから削除"
        Me.btn文例削除.UseVisualStyleBackColor = True
        '
        'My家族図_画面用1
        '
        Me.My家族図_画面用1._My編集ボタンVisible = False
        Me.My家族図_画面用1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.My家族図_画面用1.Location = New System.Drawing.Point(267, 8)
        Me.My家族図_画面用1.Name = "My家族図_画面用1"
        Me.My家族図_画面用1.Size = New System.Drawing.Size(266, 201)
        Me.My家族図_画面用1.TabIndex = 13
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.btn文例複写)
        Me.GroupBox4.Controls.Add(Me.Label1)
        Me.GroupBox4.Controls.Add(Me.btn文例登録)
        Me.GroupBox4.Controls.Add(Me.txt文例名称)
        Me.GroupBox4.Location = New System.Drawing.Point(6, 225)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(536, 44)
        Me.GroupBox4.TabIndex = 335
        Me.GroupBox4.TabStop = False
        '
        'btn文例複写
        '
        Me.btn文例複写.Location = New System.Drawing.Point(11, 16)
        Me.btn文例複写.Name = "btn文例複写"
        Me.btn文例複写.Size = New System.Drawing.Size(165, 23)
        Me.btn文例複写.TabIndex = 14
        Me.btn文例複写.Text = "表示している文例から複写"
        Me.btn文例複写.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(318, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 12)
        Me.Label1.TabIndex = 334
        Me.Label1.Text = "文例名"
        '
        'btn文例登録
        '
        Me.btn文例登録.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn文例登録.Location = New System.Drawing.Point(196, 15)
        Me.btn文例登録.Name = "btn文例登録"
        Me.btn文例登録.Size = New System.Drawing.Size(101, 23)
        Me.btn文例登録.TabIndex = 5
        Me.btn文例登録.Text = "文例へ登録"
        Me.btn文例登録.UseVisualStyleBackColor = True
        '
        'txt文例名称
        '
        Me.txt文例名称.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.txt文例名称.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt文例名称.Location = New System.Drawing.Point(364, 17)
        Me.txt文例名称.MaxLength = 12
        Me.txt文例名称.Name = "txt文例名称"
        Me.txt文例名称.Size = New System.Drawing.Size(126, 19)
        Me.txt文例名称.TabIndex = 333
        Me.txt文例名称.Tag = ""
        '
        'Dlg家族図
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(554, 603)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.btn複写)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btn戻す)
        Me.Controls.Add(Me.btn編集前)
        Me.Controls.Add(Me.brnクリア)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Dlg家族図"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "家族構成図　編集画面"
        Me.Panel2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents btn編集前 As System.Windows.Forms.Button
    Friend WithEvents brnクリア As System.Windows.Forms.Button
    Friend WithEvents btn戻す As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btn複写 As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents btn文例登録 As System.Windows.Forms.Button
    Friend WithEvents btn文例削除 As System.Windows.Forms.Button
    Friend WithEvents My家族図_画面用1 As TelmeVik.My家族図_画面用
    Friend WithEvents btn文例複写 As System.Windows.Forms.Button
    Friend WithEvents txt文例名称 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents MySelectList1 As TelmeVik.MySelectList
    Friend WithEvents My3Dパネル1 As _請求viewer.My3Dパネル
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label

End Class
