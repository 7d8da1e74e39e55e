<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Dlg印刷設定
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
        Me.date請求日 = New _請求viewer.MyDate()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.rb五十音順 = New System.Windows.Forms.RadioButton()
        Me.rb被保険者証番号順 = New System.Windows.Forms.RadioButton()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.rb番号位置_右 = New System.Windows.Forms.RadioButton()
        Me.rb番号位置_左 = New System.Windows.Forms.RadioButton()
        Me.btn変更 = New System.Windows.Forms.Button()
        Me.btnキャンセル = New System.Windows.Forms.Button()
        Me.chk様式二分割 = New System.Windows.Forms.CheckBox()
        Me.chk事業所分割 = New System.Windows.Forms.CheckBox()
        Me.chk委託作成時印刷 = New System.Windows.Forms.CheckBox()
        Me.chk11一覧包括ソート = New System.Windows.Forms.CheckBox()
        Me.gb総括票 = New System.Windows.Forms.GroupBox()
        Me.rb総括票_サービス = New System.Windows.Forms.RadioButton()
        Me.rb総括票_利用者 = New System.Windows.Forms.RadioButton()
        Me.gb様式2設定 = New System.Windows.Forms.GroupBox()
        Me.gb様式11設定 = New System.Windows.Forms.GroupBox()
        Me.chkページ番号を表記しない = New System.Windows.Forms.CheckBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.gb総括票.SuspendLayout()
        Me.gb様式2設定.SuspendLayout()
        Me.gb様式11設定.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'date請求日
        '
        Me.date請求日._MyIsボタン表示 = True
        Me.date請求日._My日付 = New Date(CType(0, Long))
        Me.date請求日.Location = New System.Drawing.Point(21, 20)
        Me.date請求日.Name = "date請求日"
        Me.date請求日.Size = New System.Drawing.Size(129, 19)
        Me.date請求日.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.date請求日)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(170, 47)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "請求日（様式一の年月日）"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.rb五十音順)
        Me.GroupBox2.Controls.Add(Me.rb被保険者証番号順)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 65)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(158, 66)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "印刷順"
        '
        'rb五十音順
        '
        Me.rb五十音順.AutoSize = True
        Me.rb五十音順.Location = New System.Drawing.Point(18, 40)
        Me.rb五十音順.Name = "rb五十音順"
        Me.rb五十音順.Size = New System.Drawing.Size(71, 16)
        Me.rb五十音順.TabIndex = 1
        Me.rb五十音順.TabStop = True
        Me.rb五十音順.Text = "五十音順"
        Me.rb五十音順.UseVisualStyleBackColor = True
        '
        'rb被保険者証番号順
        '
        Me.rb被保険者証番号順.AutoSize = True
        Me.rb被保険者証番号順.Location = New System.Drawing.Point(18, 18)
        Me.rb被保険者証番号順.Name = "rb被保険者証番号順"
        Me.rb被保険者証番号順.Size = New System.Drawing.Size(119, 16)
        Me.rb被保険者証番号順.TabIndex = 0
        Me.rb被保険者証番号順.TabStop = True
        Me.rb被保険者証番号順.Text = "被保険者証番号順"
        Me.rb被保険者証番号順.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.rb番号位置_右)
        Me.GroupBox3.Controls.Add(Me.rb番号位置_左)
        Me.GroupBox3.Location = New System.Drawing.Point(176, 65)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(98, 66)
        Me.GroupBox3.TabIndex = 3
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "様式番号位置"
        '
        'rb番号位置_右
        '
        Me.rb番号位置_右.AutoSize = True
        Me.rb番号位置_右.Location = New System.Drawing.Point(28, 40)
        Me.rb番号位置_右.Name = "rb番号位置_右"
        Me.rb番号位置_右.Size = New System.Drawing.Size(35, 16)
        Me.rb番号位置_右.TabIndex = 3
        Me.rb番号位置_右.TabStop = True
        Me.rb番号位置_右.Text = "右"
        Me.rb番号位置_右.UseVisualStyleBackColor = True
        '
        'rb番号位置_左
        '
        Me.rb番号位置_左.AutoSize = True
        Me.rb番号位置_左.Location = New System.Drawing.Point(28, 18)
        Me.rb番号位置_左.Name = "rb番号位置_左"
        Me.rb番号位置_左.Size = New System.Drawing.Size(35, 16)
        Me.rb番号位置_左.TabIndex = 2
        Me.rb番号位置_左.TabStop = True
        Me.rb番号位置_左.Text = "左"
        Me.rb番号位置_左.UseVisualStyleBackColor = True
        '
        'btn変更
        '
        Me.btn変更.Location = New System.Drawing.Point(192, 419)
        Me.btn変更.Name = "btn変更"
        Me.btn変更.Size = New System.Drawing.Size(82, 28)
        Me.btn変更.TabIndex = 22
        Me.btn変更.Text = "変更する"
        Me.btn変更.UseVisualStyleBackColor = True
        '
        'btnキャンセル
        '
        Me.btnキャンセル.Location = New System.Drawing.Point(278, 419)
        Me.btnキャンセル.Name = "btnキャンセル"
        Me.btnキャンセル.Size = New System.Drawing.Size(82, 28)
        Me.btnキャンセル.TabIndex = 23
        Me.btnキャンセル.Text = "キャンセル"
        Me.btnキャンセル.UseVisualStyleBackColor = True
        '
        'chk様式二分割
        '
        Me.chk様式二分割.AutoSize = True
        Me.chk様式二分割.Location = New System.Drawing.Point(18, 19)
        Me.chk様式二分割.Name = "chk様式二分割"
        Me.chk様式二分割.Size = New System.Drawing.Size(264, 16)
        Me.chk様式二分割.TabIndex = 24
        Me.chk様式二分割.Text = "様式二の一覧印刷、居宅と予防を分けて印刷"
        Me.chk様式二分割.UseVisualStyleBackColor = True
        '
        'chk事業所分割
        '
        Me.chk事業所分割.AutoSize = True
        Me.chk事業所分割.Location = New System.Drawing.Point(18, 44)
        Me.chk事業所分割.Name = "chk事業所分割"
        Me.chk事業所分割.Size = New System.Drawing.Size(228, 16)
        Me.chk事業所分割.TabIndex = 25
        Me.chk事業所分割.Text = "様式二の一覧印刷、事業所ごとに印刷"
        Me.chk事業所分割.UseVisualStyleBackColor = True
        '
        'chk委託作成時印刷
        '
        Me.chk委託作成時印刷.AutoSize = True
        Me.chk委託作成時印刷.Location = New System.Drawing.Point(13, 18)
        Me.chk委託作成時印刷.Name = "chk委託作成時印刷"
        Me.chk委託作成時印刷.Size = New System.Drawing.Size(240, 28)
        Me.chk委託作成時印刷.TabIndex = 26
        Me.chk委託作成時印刷.Text = "様式十一、委託で作成した場合に" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "支援事業所名と介護支援専門員名も印刷" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.chk委託作成時印刷.UseVisualStyleBackColor = True
        '
        'chk11一覧包括ソート
        '
        Me.chk11一覧包括ソート.AutoSize = True
        Me.chk11一覧包括ソート.Location = New System.Drawing.Point(13, 51)
        Me.chk11一覧包括ソート.Name = "chk11一覧包括ソート"
        Me.chk11一覧包括ソート.Size = New System.Drawing.Size(216, 16)
        Me.chk11一覧包括ソート.TabIndex = 27
        Me.chk11一覧包括ソート.Text = "様式十一の一覧、包括番号順で印刷"
        Me.chk11一覧包括ソート.UseVisualStyleBackColor = True
        '
        'gb総括票
        '
        Me.gb総括票.Controls.Add(Me.rb総括票_サービス)
        Me.gb総括票.Controls.Add(Me.rb総括票_利用者)
        Me.gb総括票.Location = New System.Drawing.Point(12, 347)
        Me.gb総括票.Name = "gb総括票"
        Me.gb総括票.Size = New System.Drawing.Size(184, 66)
        Me.gb総括票.TabIndex = 29
        Me.gb総括票.TabStop = False
        Me.gb総括票.Text = "給付管理総括票"
        '
        'rb総括票_サービス
        '
        Me.rb総括票_サービス.AutoSize = True
        Me.rb総括票_サービス.Location = New System.Drawing.Point(18, 40)
        Me.rb総括票_サービス.Name = "rb総括票_サービス"
        Me.rb総括票_サービス.Size = New System.Drawing.Size(155, 16)
        Me.rb総括票_サービス.TabIndex = 1
        Me.rb総括票_サービス.TabStop = True
        Me.rb総括票_サービス.Text = "サービス数を件数とする"
        Me.rb総括票_サービス.UseVisualStyleBackColor = True
        '
        'rb総括票_利用者
        '
        Me.rb総括票_利用者.AutoSize = True
        Me.rb総括票_利用者.Location = New System.Drawing.Point(18, 18)
        Me.rb総括票_利用者.Name = "rb総括票_利用者"
        Me.rb総括票_利用者.Size = New System.Drawing.Size(143, 16)
        Me.rb総括票_利用者.TabIndex = 0
        Me.rb総括票_利用者.TabStop = True
        Me.rb総括票_利用者.Text = "利用者数を件数とする"
        Me.rb総括票_利用者.UseVisualStyleBackColor = True
        '
        'gb様式2設定
        '
        Me.gb様式2設定.Controls.Add(Me.chk様式二分割)
        Me.gb様式2設定.Controls.Add(Me.chk事業所分割)
        Me.gb様式2設定.Location = New System.Drawing.Point(12, 188)
        Me.gb様式2設定.Name = "gb様式2設定"
        Me.gb様式2設定.Size = New System.Drawing.Size(310, 69)
        Me.gb様式2設定.TabIndex = 30
        Me.gb様式2設定.TabStop = False
        '
        'gb様式11設定
        '
        Me.gb様式11設定.Controls.Add(Me.chk委託作成時印刷)
        Me.gb様式11設定.Controls.Add(Me.chk11一覧包括ソート)
        Me.gb様式11設定.Location = New System.Drawing.Point(12, 260)
        Me.gb様式11設定.Name = "gb様式11設定"
        Me.gb様式11設定.Size = New System.Drawing.Size(310, 77)
        Me.gb様式11設定.TabIndex = 31
        Me.gb様式11設定.TabStop = False
        '
        'chkページ番号を表記しない
        '
        Me.chkページ番号を表記しない.AutoSize = True
        Me.chkページ番号を表記しない.Location = New System.Drawing.Point(14, 20)
        Me.chkページ番号を表記しない.Name = "chkページ番号を表記しない"
        Me.chkページ番号を表記しない.Size = New System.Drawing.Size(276, 16)
        Me.chkページ番号を表記しない.TabIndex = 28
        Me.chkページ番号を表記しない.Text = "ページ数が１枚のとき、ページ数を表記しない"
        Me.chkページ番号を表記しない.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.chkページ番号を表記しない)
        Me.GroupBox4.Location = New System.Drawing.Point(12, 137)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(310, 45)
        Me.GroupBox4.TabIndex = 30
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "介護給付費明細書のページ番号"
        '
        'Dlg印刷設定
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(370, 459)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.gb様式11設定)
        Me.Controls.Add(Me.gb様式2設定)
        Me.Controls.Add(Me.gb総括票)
        Me.Controls.Add(Me.btnキャンセル)
        Me.Controls.Add(Me.btn変更)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Dlg印刷設定"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "印刷設定"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.gb総括票.ResumeLayout(False)
        Me.gb総括票.PerformLayout()
        Me.gb様式2設定.ResumeLayout(False)
        Me.gb様式2設定.PerformLayout()
        Me.gb様式11設定.ResumeLayout(False)
        Me.gb様式11設定.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents date請求日 As _請求viewer.MyDate
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents rb被保険者証番号順 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents rb五十音順 As System.Windows.Forms.RadioButton
    Friend WithEvents rb番号位置_右 As System.Windows.Forms.RadioButton
    Friend WithEvents rb番号位置_左 As System.Windows.Forms.RadioButton
    Friend WithEvents btn変更 As System.Windows.Forms.Button
    Friend WithEvents btnキャンセル As System.Windows.Forms.Button
    Friend WithEvents chk様式二分割 As System.Windows.Forms.CheckBox
    Friend WithEvents chk事業所分割 As System.Windows.Forms.CheckBox
    Friend WithEvents chk委託作成時印刷 As System.Windows.Forms.CheckBox
    Friend WithEvents chk11一覧包括ソート As System.Windows.Forms.CheckBox
    Friend WithEvents gb総括票 As System.Windows.Forms.GroupBox
    Friend WithEvents rb総括票_サービス As System.Windows.Forms.RadioButton
    Friend WithEvents rb総括票_利用者 As System.Windows.Forms.RadioButton
    Friend WithEvents gb様式2設定 As System.Windows.Forms.GroupBox
    Friend WithEvents gb様式11設定 As System.Windows.Forms.GroupBox
    Friend WithEvents chkページ番号を表記しない As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
End Class
