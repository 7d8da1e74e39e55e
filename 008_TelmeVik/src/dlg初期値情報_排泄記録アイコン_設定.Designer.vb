<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlg初期値情報_排泄記録アイコン_設定
    Inherits System.Windows.Forms.Form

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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.btn保存 = New System.Windows.Forms.Button
        Me.btnキャンセル = New System.Windows.Forms.Button
        Me.txtSetName = New System.Windows.Forms.TextBox
        Me.btn下 = New System.Windows.Forms.Button
        Me.btn上 = New System.Windows.Forms.Button
        Me.btn編集 = New System.Windows.Forms.Button
        Me.lbIcon = New System.Windows.Forms.DataGridView
        Me.btn削除 = New System.Windows.Forms.Button
        Me.btn新規 = New System.Windows.Forms.Button
        Me.txtMemo = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtIcon1 = New System.Windows.Forms.TextBox
        Me.txtIcon2 = New System.Windows.Forms.TextBox
        Me.txtIcon3 = New System.Windows.Forms.TextBox
        Me.txtIcon4 = New System.Windows.Forms.TextBox
        Me.txtIcon5 = New System.Windows.Forms.TextBox
        Me.txtIcon6 = New System.Windows.Forms.TextBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.btn表記クリア = New System.Windows.Forms.Button
        Me.lbl排泄用具 = New System.Windows.Forms.Label
        Me.btn排泄用具変更 = New System.Windows.Forms.Button
        Me.chSikkin = New System.Windows.Forms.CheckBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cbHaibenkeitai = New TelmeVik.MySentakuCombo
        Me.cbHaibenryou = New TelmeVik.MySentakuCombo
        Me.cbHainyoukeitai = New TelmeVik.MySentakuCombo
        Me.cbHainyouryou = New TelmeVik.MySentakuCombo
        CType(Me.lbIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(510, 371)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(0, 0)
        Me.TableLayoutPanel1.TabIndex = 2
        '
        'btn保存
        '
        Me.btn保存.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btn保存.Location = New System.Drawing.Point(437, 370)
        Me.btn保存.Name = "btn保存"
        Me.btn保存.Size = New System.Drawing.Size(67, 21)
        Me.btn保存.TabIndex = 23
        Me.btn保存.Text = "保存"
        '
        'btnキャンセル
        '
        Me.btnキャンセル.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnキャンセル.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnキャンセル.Location = New System.Drawing.Point(527, 370)
        Me.btnキャンセル.Name = "btnキャンセル"
        Me.btnキャンセル.Size = New System.Drawing.Size(67, 21)
        Me.btnキャンセル.TabIndex = 4
        Me.btnキャンセル.Text = "キャンセル"
        '
        'txtSetName
        '
        Me.txtSetName.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtSetName.Location = New System.Drawing.Point(31, 32)
        Me.txtSetName.MaxLength = 25
        Me.txtSetName.Name = "txtSetName"
        Me.txtSetName.Size = New System.Drawing.Size(311, 19)
        Me.txtSetName.TabIndex = 0
        '
        'btn下
        '
        Me.btn下.Location = New System.Drawing.Point(555, 141)
        Me.btn下.Name = "btn下"
        Me.btn下.Size = New System.Drawing.Size(75, 23)
        Me.btn下.TabIndex = 21
        Me.btn下.Text = "下へ"
        Me.btn下.UseVisualStyleBackColor = True
        '
        'btn上
        '
        Me.btn上.Location = New System.Drawing.Point(555, 112)
        Me.btn上.Name = "btn上"
        Me.btn上.Size = New System.Drawing.Size(75, 23)
        Me.btn上.TabIndex = 20
        Me.btn上.Text = "上へ"
        Me.btn上.UseVisualStyleBackColor = True
        '
        'btn編集
        '
        Me.btn編集.Location = New System.Drawing.Point(555, 48)
        Me.btn編集.Name = "btn編集"
        Me.btn編集.Size = New System.Drawing.Size(75, 23)
        Me.btn編集.TabIndex = 19
        Me.btn編集.Text = "上書"
        Me.btn編集.UseVisualStyleBackColor = True
        '
        'lbIcon
        '
        Me.lbIcon.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.lbIcon.DefaultCellStyle = DataGridViewCellStyle3
        Me.lbIcon.Location = New System.Drawing.Point(356, 18)
        Me.lbIcon.Name = "lbIcon"
        Me.lbIcon.RowTemplate.Height = 42
        Me.lbIcon.Size = New System.Drawing.Size(190, 280)
        Me.lbIcon.TabIndex = 17
        Me.lbIcon.TabStop = False
        '
        'btn削除
        '
        Me.btn削除.Location = New System.Drawing.Point(555, 271)
        Me.btn削除.Name = "btn削除"
        Me.btn削除.Size = New System.Drawing.Size(75, 23)
        Me.btn削除.TabIndex = 22
        Me.btn削除.Text = "削除"
        Me.btn削除.UseVisualStyleBackColor = True
        '
        'btn新規
        '
        Me.btn新規.Location = New System.Drawing.Point(555, 18)
        Me.btn新規.Name = "btn新規"
        Me.btn新規.Size = New System.Drawing.Size(75, 23)
        Me.btn新規.TabIndex = 18
        Me.btn新規.Text = "登録"
        Me.btn新規.UseVisualStyleBackColor = True
        '
        'txtMemo
        '
        Me.txtMemo.AcceptsReturn = True
        Me.txtMemo.Location = New System.Drawing.Point(91, 207)
        Me.txtMemo.MaxLength = 400
        Me.txtMemo.Multiline = True
        Me.txtMemo.Name = "txtMemo"
        Me.txtMemo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtMemo.Size = New System.Drawing.Size(259, 61)
        Me.txtMemo.TabIndex = 9
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(16, 48)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 12)
        Me.Label1.TabIndex = 15
        Me.Label1.Text = "排尿量"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(16, 75)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 12)
        Me.Label2.TabIndex = 16
        Me.Label2.Text = "排尿形態"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(16, 102)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(41, 12)
        Me.Label3.TabIndex = 17
        Me.Label3.Text = "排便量"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(16, 129)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(53, 12)
        Me.Label4.TabIndex = 18
        Me.Label4.Text = "排便形態"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(16, 156)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(53, 12)
        Me.Label5.TabIndex = 19
        Me.Label5.Text = "排泄用具"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(16, 182)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(29, 12)
        Me.Label6.TabIndex = 20
        Me.Label6.Text = "失禁"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(16, 207)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(22, 12)
        Me.Label7.TabIndex = 21
        Me.Label7.Text = "メモ"
        '
        'txtIcon1
        '
        Me.txtIcon1.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtIcon1.Location = New System.Drawing.Point(91, 274)
        Me.txtIcon1.MaxLength = 1
        Me.txtIcon1.Name = "txtIcon1"
        Me.txtIcon1.Size = New System.Drawing.Size(22, 19)
        Me.txtIcon1.TabIndex = 10
        Me.txtIcon1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtIcon2
        '
        Me.txtIcon2.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtIcon2.Location = New System.Drawing.Point(119, 274)
        Me.txtIcon2.MaxLength = 1
        Me.txtIcon2.Name = "txtIcon2"
        Me.txtIcon2.Size = New System.Drawing.Size(22, 19)
        Me.txtIcon2.TabIndex = 11
        Me.txtIcon2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtIcon3
        '
        Me.txtIcon3.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtIcon3.Location = New System.Drawing.Point(147, 274)
        Me.txtIcon3.MaxLength = 1
        Me.txtIcon3.Name = "txtIcon3"
        Me.txtIcon3.Size = New System.Drawing.Size(22, 19)
        Me.txtIcon3.TabIndex = 12
        Me.txtIcon3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtIcon4
        '
        Me.txtIcon4.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtIcon4.Location = New System.Drawing.Point(91, 300)
        Me.txtIcon4.MaxLength = 1
        Me.txtIcon4.Name = "txtIcon4"
        Me.txtIcon4.Size = New System.Drawing.Size(22, 19)
        Me.txtIcon4.TabIndex = 13
        Me.txtIcon4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtIcon5
        '
        Me.txtIcon5.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtIcon5.Location = New System.Drawing.Point(119, 300)
        Me.txtIcon5.MaxLength = 1
        Me.txtIcon5.Name = "txtIcon5"
        Me.txtIcon5.Size = New System.Drawing.Size(22, 19)
        Me.txtIcon5.TabIndex = 14
        Me.txtIcon5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtIcon6
        '
        Me.txtIcon6.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtIcon6.Location = New System.Drawing.Point(147, 300)
        Me.txtIcon6.MaxLength = 1
        Me.txtIcon6.Name = "txtIcon6"
        Me.txtIcon6.Size = New System.Drawing.Size(22, 19)
        Me.txtIcon6.TabIndex = 15
        Me.txtIcon6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.btn表記クリア)
        Me.Panel1.Controls.Add(Me.lbl排泄用具)
        Me.Panel1.Controls.Add(Me.btn排泄用具変更)
        Me.Panel1.Controls.Add(Me.chSikkin)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.txtIcon6)
        Me.Panel1.Controls.Add(Me.txtIcon5)
        Me.Panel1.Controls.Add(Me.txtIcon4)
        Me.Panel1.Controls.Add(Me.txtIcon3)
        Me.Panel1.Controls.Add(Me.txtIcon2)
        Me.Panel1.Controls.Add(Me.txtIcon1)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.cbHaibenkeitai)
        Me.Panel1.Controls.Add(Me.cbHaibenryou)
        Me.Panel1.Controls.Add(Me.cbHainyoukeitai)
        Me.Panel1.Controls.Add(Me.cbHainyouryou)
        Me.Panel1.Controls.Add(Me.txtMemo)
        Me.Panel1.Controls.Add(Me.btn新規)
        Me.Panel1.Controls.Add(Me.btn削除)
        Me.Panel1.Controls.Add(Me.lbIcon)
        Me.Panel1.Controls.Add(Me.btn編集)
        Me.Panel1.Controls.Add(Me.btn上)
        Me.Panel1.Controls.Add(Me.btn下)
        Me.Panel1.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.Panel1.Location = New System.Drawing.Point(12, 19)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(643, 337)
        Me.Panel1.TabIndex = 0
        '
        'btn表記クリア
        '
        Me.btn表記クリア.Location = New System.Drawing.Point(206, 285)
        Me.btn表記クリア.Name = "btn表記クリア"
        Me.btn表記クリア.Size = New System.Drawing.Size(75, 23)
        Me.btn表記クリア.TabIndex = 16
        Me.btn表記クリア.Text = "クリア"
        Me.btn表記クリア.UseVisualStyleBackColor = True
        '
        'lbl排泄用具
        '
        Me.lbl排泄用具.AutoEllipsis = True
        Me.lbl排泄用具.BackColor = System.Drawing.SystemColors.ControlLight
        Me.lbl排泄用具.ForeColor = System.Drawing.Color.Blue
        Me.lbl排泄用具.Location = New System.Drawing.Point(89, 156)
        Me.lbl排泄用具.Name = "lbl排泄用具"
        Me.lbl排泄用具.Size = New System.Drawing.Size(192, 21)
        Me.lbl排泄用具.TabIndex = 6
        '
        'btn排泄用具変更
        '
        Me.btn排泄用具変更.Location = New System.Drawing.Point(289, 156)
        Me.btn排泄用具変更.Name = "btn排泄用具変更"
        Me.btn排泄用具変更.Size = New System.Drawing.Size(61, 23)
        Me.btn排泄用具変更.TabIndex = 7
        Me.btn排泄用具変更.Text = "編集"
        Me.btn排泄用具変更.UseVisualStyleBackColor = True
        '
        'chSikkin
        '
        Me.chSikkin.AutoSize = True
        Me.chSikkin.Location = New System.Drawing.Point(91, 182)
        Me.chSikkin.Name = "chSikkin"
        Me.chSikkin.Size = New System.Drawing.Size(15, 14)
        Me.chSikkin.TabIndex = 8
        Me.chSikkin.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(16, 285)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(40, 12)
        Me.Label8.TabIndex = 2
        Me.Label8.Text = "アイコン"
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Location = New System.Drawing.Point(74, 296)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(112, 1)
        Me.Panel2.TabIndex = 28
        '
        'ToolTip1
        '
        '
        'cbHaibenkeitai
        '
        Me.cbHaibenkeitai._is数値以外入力不許可 = False
        Me.cbHaibenkeitai._MyMax漢字文字数 = 0
        Me.cbHaibenkeitai._Myかな漢字モード = False
        Me.cbHaibenkeitai._Myかな漢字モード_半角カタカナ固定 = False
        Me.cbHaibenkeitai._Myツールチップ = Nothing
        Me.cbHaibenkeitai._Myデータ取得または設定 = ""
        Me.cbHaibenkeitai._Myヒストリ項目名 = Nothing
        Me.cbHaibenkeitai.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.cbHaibenkeitai.Location = New System.Drawing.Point(91, 129)
        Me.cbHaibenkeitai.Name = "cbHaibenkeitai"
        Me.cbHaibenkeitai.Size = New System.Drawing.Size(259, 20)
        Me.cbHaibenkeitai.TabIndex = 5
        '
        'cbHaibenryou
        '
        Me.cbHaibenryou._is数値以外入力不許可 = False
        Me.cbHaibenryou._MyMax漢字文字数 = 0
        Me.cbHaibenryou._Myかな漢字モード = False
        Me.cbHaibenryou._Myかな漢字モード_半角カタカナ固定 = False
        Me.cbHaibenryou._Myツールチップ = Nothing
        Me.cbHaibenryou._Myデータ取得または設定 = ""
        Me.cbHaibenryou._Myヒストリ項目名 = Nothing
        Me.cbHaibenryou.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.cbHaibenryou.Location = New System.Drawing.Point(91, 102)
        Me.cbHaibenryou.Name = "cbHaibenryou"
        Me.cbHaibenryou.Size = New System.Drawing.Size(259, 20)
        Me.cbHaibenryou.TabIndex = 4
        '
        'cbHainyoukeitai
        '
        Me.cbHainyoukeitai._is数値以外入力不許可 = False
        Me.cbHainyoukeitai._MyMax漢字文字数 = 0
        Me.cbHainyoukeitai._Myかな漢字モード = False
        Me.cbHainyoukeitai._Myかな漢字モード_半角カタカナ固定 = False
        Me.cbHainyoukeitai._Myツールチップ = Nothing
        Me.cbHainyoukeitai._Myデータ取得または設定 = ""
        Me.cbHainyoukeitai._Myヒストリ項目名 = Nothing
        Me.cbHainyoukeitai.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.cbHainyoukeitai.Location = New System.Drawing.Point(91, 75)
        Me.cbHainyoukeitai.Name = "cbHainyoukeitai"
        Me.cbHainyoukeitai.Size = New System.Drawing.Size(259, 20)
        Me.cbHainyoukeitai.TabIndex = 3
        '
        'cbHainyouryou
        '
        Me.cbHainyouryou._is数値以外入力不許可 = False
        Me.cbHainyouryou._MyMax漢字文字数 = 0
        Me.cbHainyouryou._Myかな漢字モード = False
        Me.cbHainyouryou._Myかな漢字モード_半角カタカナ固定 = False
        Me.cbHainyouryou._Myツールチップ = Nothing
        Me.cbHainyouryou._Myデータ取得または設定 = ""
        Me.cbHainyouryou._Myヒストリ項目名 = Nothing
        Me.cbHainyouryou.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.cbHainyouryou.Location = New System.Drawing.Point(91, 48)
        Me.cbHainyouryou.Name = "cbHainyouryou"
        Me.cbHainyouryou.Size = New System.Drawing.Size(259, 20)
        Me.cbHainyouryou.TabIndex = 2
        '
        'dlg初期値情報_排泄記録アイコン_設定
        '
        Me.AcceptButton = Me.btn保存
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnキャンセル
        Me.ClientSize = New System.Drawing.Size(668, 409)
        Me.ControlBox = False
        Me.Controls.Add(Me.btn保存)
        Me.Controls.Add(Me.btnキャンセル)
        Me.Controls.Add(Me.txtSetName)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlg初期値情報_排泄記録アイコン_設定"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "排泄記録_アイコン設定"
        CType(Me.lbIcon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btn保存 As System.Windows.Forms.Button
    Friend WithEvents btnキャンセル As System.Windows.Forms.Button
    Friend WithEvents txtSetName As System.Windows.Forms.TextBox
    Friend WithEvents btn下 As System.Windows.Forms.Button
    Friend WithEvents btn上 As System.Windows.Forms.Button
    Friend WithEvents btn編集 As System.Windows.Forms.Button
    Friend WithEvents lbIcon As System.Windows.Forms.DataGridView
    Friend WithEvents btn削除 As System.Windows.Forms.Button
    Friend WithEvents btn新規 As System.Windows.Forms.Button
    Friend WithEvents txtMemo As System.Windows.Forms.TextBox
    Friend WithEvents cbHainyouryou As TelmeVik.MySentakuCombo
    Friend WithEvents cbHainyoukeitai As TelmeVik.MySentakuCombo
    Friend WithEvents cbHaibenryou As TelmeVik.MySentakuCombo
    Friend WithEvents cbHaibenkeitai As TelmeVik.MySentakuCombo
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtIcon1 As System.Windows.Forms.TextBox
    Friend WithEvents txtIcon2 As System.Windows.Forms.TextBox
    Friend WithEvents txtIcon3 As System.Windows.Forms.TextBox
    Friend WithEvents txtIcon4 As System.Windows.Forms.TextBox
    Friend WithEvents txtIcon5 As System.Windows.Forms.TextBox
    Friend WithEvents txtIcon6 As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents chSikkin As System.Windows.Forms.CheckBox
    Friend WithEvents btn排泄用具変更 As System.Windows.Forms.Button
    Friend WithEvents lbl排泄用具 As System.Windows.Forms.Label
    Friend WithEvents btn表記クリア As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
