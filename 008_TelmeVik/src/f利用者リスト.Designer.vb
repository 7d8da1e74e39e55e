<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial NotInheritable Class f利用者リスト
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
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
        Me.panel氏名リスト = New System.Windows.Forms.Panel()
        Me.panelオプション = New System.Windows.Forms.Panel()
        Me.chk居住のみ = New System.Windows.Forms.CheckBox()
        Me.cmbサービス種類 = New System.Windows.Forms.ComboBox()
        Me.lblサービス種類 = New System.Windows.Forms.Label()
        Me.chk日付順 = New System.Windows.Forms.CheckBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.cmb基準年月 = New System.Windows.Forms.ComboBox()
        Me.lbl基準年月 = New System.Windows.Forms.Label()
        Me.chk無効 = New System.Windows.Forms.CheckBox()
        Me.cmb担当者 = New System.Windows.Forms.ComboBox()
        Me.lbl担当者 = New System.Windows.Forms.Label()
        Me.chk被保証要確認者 = New System.Windows.Forms.CheckBox()
        Me.MyNameList1 = New TelmeVik.MyNameList()
        Me.MyBtn予防 = New TelmeVik.MyButton()
        Me.MyBtn居宅 = New TelmeVik.MyButton()
        Me.panel氏名リスト.SuspendLayout()
        Me.panelオプション.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'panel氏名リスト
        '
        Me.panel氏名リスト.Controls.Add(Me.MyNameList1)
        Me.panel氏名リスト.Location = New System.Drawing.Point(0, 99)
        Me.panel氏名リスト.Name = "panel氏名リスト"
        Me.panel氏名リスト.Size = New System.Drawing.Size(240, 570)
        Me.panel氏名リスト.TabIndex = 3
        '
        'panelオプション
        '
        Me.panelオプション.Controls.Add(Me.chk居住のみ)
        Me.panelオプション.Controls.Add(Me.cmbサービス種類)
        Me.panelオプション.Controls.Add(Me.lblサービス種類)
        Me.panelオプション.Controls.Add(Me.chk日付順)
        Me.panelオプション.Controls.Add(Me.PictureBox1)
        Me.panelオプション.Controls.Add(Me.MyBtn予防)
        Me.panelオプション.Controls.Add(Me.MyBtn居宅)
        Me.panelオプション.Controls.Add(Me.cmb基準年月)
        Me.panelオプション.Controls.Add(Me.lbl基準年月)
        Me.panelオプション.Controls.Add(Me.chk無効)
        Me.panelオプション.Controls.Add(Me.cmb担当者)
        Me.panelオプション.Controls.Add(Me.lbl担当者)
        Me.panelオプション.Controls.Add(Me.chk被保証要確認者)
        Me.panelオプション.Location = New System.Drawing.Point(0, 0)
        Me.panelオプション.Name = "panelオプション"
        Me.panelオプション.Size = New System.Drawing.Size(240, 96)
        Me.panelオプション.TabIndex = 4
        '
        'chk居住のみ
        '
        Me.chk居住のみ.AutoSize = True
        Me.chk居住のみ.Location = New System.Drawing.Point(163, 25)
        Me.chk居住のみ.Name = "chk居住のみ"
        Me.chk居住のみ.Size = New System.Drawing.Size(69, 16)
        Me.chk居住のみ.TabIndex = 17
        Me.chk居住のみ.Text = "居住のみ"
        Me.chk居住のみ.UseVisualStyleBackColor = True
        '
        'cmbサービス種類
        '
        Me.cmbサービス種類.DropDownHeight = 74
        Me.cmbサービス種類.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbサービス種類.FormattingEnabled = True
        Me.cmbサービス種類.IntegralHeight = False
        Me.cmbサービス種類.Location = New System.Drawing.Point(89, 21)
        Me.cmbサービス種類.Name = "cmbサービス種類"
        Me.cmbサービス種類.Size = New System.Drawing.Size(108, 20)
        Me.cmbサービス種類.TabIndex = 16
        '
        'lblサービス種類
        '
        Me.lblサービス種類.AutoSize = True
        Me.lblサービス種類.Location = New System.Drawing.Point(30, 26)
        Me.lblサービス種類.Name = "lblサービス種類"
        Me.lblサービス種類.Size = New System.Drawing.Size(42, 12)
        Me.lblサービス種類.TabIndex = 15
        Me.lblサービス種類.Text = "サービス"
        '
        'chk日付順
        '
        Me.chk日付順.AutoSize = True
        Me.chk日付順.Location = New System.Drawing.Point(163, 64)
        Me.chk日付順.Name = "chk日付順"
        Me.chk日付順.Size = New System.Drawing.Size(108, 16)
        Me.chk日付順.TabIndex = 12
        Me.chk日付順.Text = "計画書作成日順"
        Me.chk日付順.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.White
        Me.PictureBox1.Location = New System.Drawing.Point(6, 92)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(229, 2)
        Me.PictureBox1.TabIndex = 7
        Me.PictureBox1.TabStop = False
        '
        'cmb基準年月
        '
        Me.cmb基準年月.DropDownHeight = 74
        Me.cmb基準年月.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb基準年月.FormattingEnabled = True
        Me.cmb基準年月.IntegralHeight = False
        Me.cmb基準年月.Location = New System.Drawing.Point(63, 67)
        Me.cmb基準年月.Name = "cmb基準年月"
        Me.cmb基準年月.Size = New System.Drawing.Size(95, 20)
        Me.cmb基準年月.TabIndex = 4
        '
        'lbl基準年月
        '
        Me.lbl基準年月.AutoSize = True
        Me.lbl基準年月.Location = New System.Drawing.Point(4, 72)
        Me.lbl基準年月.Name = "lbl基準年月"
        Me.lbl基準年月.Size = New System.Drawing.Size(53, 12)
        Me.lbl基準年月.TabIndex = 3
        Me.lbl基準年月.Text = "基準年月"
        '
        'chk無効
        '
        Me.chk無効.AutoSize = True
        Me.chk無効.Location = New System.Drawing.Point(164, 47)
        Me.chk無効.Name = "chk無効"
        Me.chk無効.Size = New System.Drawing.Size(72, 16)
        Me.chk無効.TabIndex = 2
        Me.chk無効.Text = "無効表示"
        Me.chk無効.UseVisualStyleBackColor = True
        '
        'cmb担当者
        '
        Me.cmb担当者.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb担当者.FormattingEnabled = True
        Me.cmb担当者.Location = New System.Drawing.Point(50, 45)
        Me.cmb担当者.Name = "cmb担当者"
        Me.cmb担当者.Size = New System.Drawing.Size(108, 20)
        Me.cmb担当者.TabIndex = 0
        '
        'lbl担当者
        '
        Me.lbl担当者.AutoSize = True
        Me.lbl担当者.Location = New System.Drawing.Point(4, 48)
        Me.lbl担当者.Name = "lbl担当者"
        Me.lbl担当者.Size = New System.Drawing.Size(41, 12)
        Me.lbl担当者.TabIndex = 1
        Me.lbl担当者.Text = "担当者"
        '
        'chk被保証要確認者
        '
        Me.chk被保証要確認者.AutoSize = True
        Me.chk被保証要確認者.Location = New System.Drawing.Point(6, 4)
        Me.chk被保証要確認者.Name = "chk被保証要確認者"
        Me.chk被保証要確認者.Size = New System.Drawing.Size(136, 16)
        Me.chk被保証要確認者.TabIndex = 18
        Me.chk被保証要確認者.Text = "被保険者証 要確認者"
        Me.chk被保証要確認者.UseVisualStyleBackColor = True
        '
        'MyNameList1
        '
        Me.MyNameList1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MyNameList1.ListIndex = -1
        Me.MyNameList1.Location = New System.Drawing.Point(0, 0)
        Me.MyNameList1.Name = "MyNameList1"
        Me.MyNameList1.Size = New System.Drawing.Size(240, 570)
        Me.MyNameList1.TabIndex = 2
        '
        'MyBtn予防
        '
        Me.MyBtn予防._MyIs選択中ダブルクリック不可 = False
        Me.MyBtn予防._MyIs選択状態 = False
        Me.MyBtn予防._Myツールチップ = ""
        Me.MyBtn予防._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyBtn予防._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyBtn予防._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.MyBtn予防._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.MyBtn予防._Myボタンタイプ = TelmeVik.en.ButtonType.トグル_ボタン動作
        Me.MyBtn予防._My文字列 = "予防"
        Me.MyBtn予防._My文字列フォント = Nothing
        Me.MyBtn予防._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.MyBtn予防._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyBtn予防._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyBtn予防._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.MyBtn予防._My無効_表面色 = System.Drawing.Color.White
        Me.MyBtn予防._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyBtn予防._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyBtn予防._My通常_文字色 = System.Drawing.Color.Black
        Me.MyBtn予防._My通常_表面色 = System.Drawing.Color.White
        Me.MyBtn予防._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyBtn予防._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MyBtn予防._My選択中_文字色 = System.Drawing.Color.White
        Me.MyBtn予防._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MyBtn予防.Location = New System.Drawing.Point(201, 70)
        Me.MyBtn予防.Name = "MyBtn予防"
        Me.MyBtn予防.Size = New System.Drawing.Size(36, 16)
        Me.MyBtn予防.TabIndex = 6
        '
        'MyBtn居宅
        '
        Me.MyBtn居宅._MyIs選択中ダブルクリック不可 = False
        Me.MyBtn居宅._MyIs選択状態 = False
        Me.MyBtn居宅._Myツールチップ = ""
        Me.MyBtn居宅._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyBtn居宅._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyBtn居宅._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.MyBtn居宅._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.MyBtn居宅._Myボタンタイプ = TelmeVik.en.ButtonType.トグル_ボタン動作
        Me.MyBtn居宅._My文字列 = "居宅"
        Me.MyBtn居宅._My文字列フォント = Nothing
        Me.MyBtn居宅._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.MyBtn居宅._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyBtn居宅._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyBtn居宅._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.MyBtn居宅._My無効_表面色 = System.Drawing.Color.White
        Me.MyBtn居宅._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyBtn居宅._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyBtn居宅._My通常_文字色 = System.Drawing.Color.Black
        Me.MyBtn居宅._My通常_表面色 = System.Drawing.Color.White
        Me.MyBtn居宅._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyBtn居宅._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MyBtn居宅._My選択中_文字色 = System.Drawing.Color.White
        Me.MyBtn居宅._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MyBtn居宅.Location = New System.Drawing.Point(164, 70)
        Me.MyBtn居宅.Name = "MyBtn居宅"
        Me.MyBtn居宅.Size = New System.Drawing.Size(36, 16)
        Me.MyBtn居宅.TabIndex = 5
        '
        'f利用者リスト
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(244, 668)
        Me.Controls.Add(Me.panel氏名リスト)
        Me.Controls.Add(Me.panelオプション)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Location = New System.Drawing.Point(-1000, 0)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "f利用者リスト"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "利用者リスト"
        Me.panel氏名リスト.ResumeLayout(False)
        Me.panelオプション.ResumeLayout(False)
        Me.panelオプション.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MyNameList1 As MyNameList
    Friend WithEvents panel氏名リスト As System.Windows.Forms.Panel
    Friend WithEvents panelオプション As System.Windows.Forms.Panel
    Friend WithEvents chk無効 As System.Windows.Forms.CheckBox
    Friend WithEvents cmb担当者 As System.Windows.Forms.ComboBox
    Friend WithEvents lbl担当者 As System.Windows.Forms.Label
    Friend WithEvents MyBtn居宅 As MyButton
    Friend WithEvents cmb基準年月 As ComboBox
    Friend WithEvents lbl基準年月 As Label
    Friend WithEvents MyBtn予防 As MyButton
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents chk日付順 As System.Windows.Forms.CheckBox
    Friend WithEvents cmbサービス種類 As System.Windows.Forms.ComboBox
    Friend WithEvents lblサービス種類 As System.Windows.Forms.Label
    Friend WithEvents chk居住のみ As System.Windows.Forms.CheckBox
    Friend WithEvents chk被保証要確認者 As System.Windows.Forms.CheckBox
End Class
