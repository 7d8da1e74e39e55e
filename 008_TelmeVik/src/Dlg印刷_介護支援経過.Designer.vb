<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Dlg印刷_介護支援経過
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
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.lblName = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtWakugaiInsatuBi = New TelmeVik.MyDate
        Me.gb計画書1作成日 = New System.Windows.Forms.GroupBox
        Me.cmb計画作成者 = New System.Windows.Forms.ComboBox
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        Me.gb介護予防 = New System.Windows.Forms.GroupBox
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.rbよこ = New System.Windows.Forms.RadioButton
        Me.rbたて = New System.Windows.Forms.RadioButton
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.cmb対象年月 = New System.Windows.Forms.ComboBox
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.rb日付降順 = New System.Windows.Forms.RadioButton
        Me.rb日付昇順 = New System.Windows.Forms.RadioButton
        Me.Date開始年月日 = New TelmeVik.MyDate
        Me.Date終了年月日 = New TelmeVik.MyDate
        Me.Label2 = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.gb計画書1作成日.SuspendLayout()
        Me.gb介護予防.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblName)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(303, 56)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "利用者氏名"
        '
        'lblName
        '
        Me.lblName.AutoSize = True
        Me.lblName.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblName.Location = New System.Drawing.Point(15, 24)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(52, 16)
        Me.lblName.TabIndex = 0
        Me.lblName.Text = "Label4"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.txtWakugaiInsatuBi)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 123)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(303, 60)
        Me.GroupBox3.TabIndex = 3
        Me.GroupBox3.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 38)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(233, 12)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "（指定無しの場合は欄のみ印刷されます）"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(101, 12)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "枠外作成年月日："
        '
        'txtWakugaiInsatuBi
        '
        Me.txtWakugaiInsatuBi._MyIsボタン表示 = True
        Me.txtWakugaiInsatuBi._My日付 = New Date(CType(0, Long))
        Me.txtWakugaiInsatuBi.BackColor = System.Drawing.Color.White
        Me.txtWakugaiInsatuBi.Location = New System.Drawing.Point(106, 16)
        Me.txtWakugaiInsatuBi.Name = "txtWakugaiInsatuBi"
        Me.txtWakugaiInsatuBi.Size = New System.Drawing.Size(124, 19)
        Me.txtWakugaiInsatuBi.TabIndex = 0
        '
        'gb計画書1作成日
        '
        Me.gb計画書1作成日.Controls.Add(Me.cmb計画作成者)
        Me.gb計画書1作成日.Location = New System.Drawing.Point(12, 189)
        Me.gb計画書1作成日.Name = "gb計画書1作成日"
        Me.gb計画書1作成日.Size = New System.Drawing.Size(303, 46)
        Me.gb計画書1作成日.TabIndex = 4
        Me.gb計画書1作成日.TabStop = False
        Me.gb計画書1作成日.Text = "居宅サービス計画作成者（担当者）"
        '
        'cmb計画作成者
        '
        Me.cmb計画作成者.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb計画作成者.FormattingEnabled = True
        Me.cmb計画作成者.Location = New System.Drawing.Point(8, 17)
        Me.cmb計画作成者.Name = "cmb計画作成者"
        Me.cmb計画作成者.Size = New System.Drawing.Size(228, 20)
        Me.cmb計画作成者.TabIndex = 0
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(387, 303)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(94, 23)
        Me.btnCancel.TabIndex = 8
        Me.btnCancel.Text = "キャンセル"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(254, 303)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(128, 23)
        Me.btnOK.TabIndex = 7
        Me.btnOK.Text = "次へ（プレビュー）"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'gb介護予防
        '
        Me.gb介護予防.Controls.Add(Me.CheckBox1)
        Me.gb介護予防.Location = New System.Drawing.Point(133, 239)
        Me.gb介護予防.Name = "gb介護予防"
        Me.gb介護予防.Size = New System.Drawing.Size(182, 43)
        Me.gb介護予防.TabIndex = 9
        Me.gb介護予防.TabStop = False
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(8, 19)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(168, 16)
        Me.CheckBox1.TabIndex = 0
        Me.CheckBox1.Text = "題名に""介護予防""を付ける"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.rbよこ)
        Me.GroupBox4.Controls.Add(Me.rbたて)
        Me.GroupBox4.Location = New System.Drawing.Point(12, 239)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(115, 43)
        Me.GroupBox4.TabIndex = 10
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "印刷形式"
        '
        'rbよこ
        '
        Me.rbよこ.AutoSize = True
        Me.rbよこ.Location = New System.Drawing.Point(13, 18)
        Me.rbよこ.Name = "rbよこ"
        Me.rbよこ.Size = New System.Drawing.Size(47, 16)
        Me.rbよこ.TabIndex = 1
        Me.rbよこ.TabStop = True
        Me.rbよこ.Text = "よこ"
        Me.rbよこ.UseVisualStyleBackColor = True
        '
        'rbたて
        '
        Me.rbたて.AutoSize = True
        Me.rbたて.Location = New System.Drawing.Point(65, 18)
        Me.rbたて.Name = "rbたて"
        Me.rbたて.Size = New System.Drawing.Size(47, 16)
        Me.rbたて.TabIndex = 0
        Me.rbたて.TabStop = True
        Me.rbたて.Text = "たて"
        Me.rbたて.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label2)
        Me.GroupBox5.Controls.Add(Me.Date開始年月日)
        Me.GroupBox5.Controls.Add(Me.Date終了年月日)
        Me.GroupBox5.Location = New System.Drawing.Point(12, 74)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(303, 43)
        Me.GroupBox5.TabIndex = 11
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "印刷対象年月"
        '
        'cmb対象年月
        '
        Me.cmb対象年月.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmb対象年月.DropDownHeight = 92
        Me.cmb対象年月.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb対象年月.DropDownWidth = 114
        Me.cmb対象年月.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb対象年月.FormattingEnabled = True
        Me.cmb対象年月.IntegralHeight = False
        Me.cmb対象年月.Location = New System.Drawing.Point(337, 37)
        Me.cmb対象年月.Name = "cmb対象年月"
        Me.cmb対象年月.Size = New System.Drawing.Size(114, 20)
        Me.cmb対象年月.TabIndex = 340
        Me.cmb対象年月.Tag = ""
        Me.cmb対象年月.Visible = False
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.rb日付降順)
        Me.GroupBox7.Controls.Add(Me.rb日付昇順)
        Me.GroupBox7.Location = New System.Drawing.Point(321, 74)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(169, 43)
        Me.GroupBox7.TabIndex = 12
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "印刷順序"
        '
        'rb日付降順
        '
        Me.rb日付降順.AutoSize = True
        Me.rb日付降順.Location = New System.Drawing.Point(90, 17)
        Me.rb日付降順.Name = "rb日付降順"
        Me.rb日付降順.Size = New System.Drawing.Size(71, 16)
        Me.rb日付降順.TabIndex = 1
        Me.rb日付降順.TabStop = True
        Me.rb日付降順.Text = "日付降順"
        Me.rb日付降順.UseVisualStyleBackColor = True
        '
        'rb日付昇順
        '
        Me.rb日付昇順.AutoSize = True
        Me.rb日付昇順.Location = New System.Drawing.Point(16, 18)
        Me.rb日付昇順.Name = "rb日付昇順"
        Me.rb日付昇順.Size = New System.Drawing.Size(71, 16)
        Me.rb日付昇順.TabIndex = 0
        Me.rb日付昇順.TabStop = True
        Me.rb日付昇順.Text = "日付昇順"
        Me.rb日付昇順.UseVisualStyleBackColor = True
        '
        'Date開始年月日
        '
        Me.Date開始年月日._MyIsボタン表示 = True
        Me.Date開始年月日._My日付 = New Date(CType(0, Long))
        Me.Date開始年月日.BackColor = System.Drawing.Color.White
        Me.Date開始年月日.Location = New System.Drawing.Point(8, 18)
        Me.Date開始年月日.Name = "Date開始年月日"
        Me.Date開始年月日.Size = New System.Drawing.Size(126, 19)
        Me.Date開始年月日.TabIndex = 13
        '
        'Date終了年月日
        '
        Me.Date終了年月日._MyIsボタン表示 = True
        Me.Date終了年月日._My日付 = New Date(CType(0, Long))
        Me.Date終了年月日.BackColor = System.Drawing.Color.White
        Me.Date終了年月日.Location = New System.Drawing.Point(163, 18)
        Me.Date終了年月日.Name = "Date終了年月日"
        Me.Date終了年月日.Size = New System.Drawing.Size(126, 19)
        Me.Date終了年月日.TabIndex = 14
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(141, 21)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(17, 12)
        Me.Label2.TabIndex = 15
        Me.Label2.Text = "～"
        '
        'Dlg印刷_介護支援経過
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(501, 344)
        Me.Controls.Add(Me.cmb対象年月)
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.gb介護予防)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.gb計画書1作成日)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Dlg印刷_介護支援経過"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "介護支援経過  印刷"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.gb計画書1作成日.ResumeLayout(False)
        Me.gb介護予防.ResumeLayout(False)
        Me.gb介護予防.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtWakugaiInsatuBi As TelmeVik.MyDate
    Friend WithEvents gb計画書1作成日 As System.Windows.Forms.GroupBox
    Friend WithEvents cmb計画作成者 As System.Windows.Forms.ComboBox
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents gb介護予防 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents rbよこ As System.Windows.Forms.RadioButton
    Friend WithEvents rbたて As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents cmb対象年月 As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents rb日付降順 As System.Windows.Forms.RadioButton
    Friend WithEvents rb日付昇順 As System.Windows.Forms.RadioButton
    Friend WithEvents Date開始年月日 As TelmeVik.MyDate
    Friend WithEvents Date終了年月日 As TelmeVik.MyDate
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
