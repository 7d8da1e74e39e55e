<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Dlg印刷_提供サービス計画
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
    'コード エディタを使用して変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.cmb利用者リスト = New System.Windows.Forms.ComboBox
        Me.lblName = New System.Windows.Forms.Label
        Me.gb対象帳票作成日 = New System.Windows.Forms.GroupBox
        Me.cmb対象年月 = New System.Windows.Forms.ComboBox
        Me.cmb対象帳票作成日 = New System.Windows.Forms.ComboBox
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.date枠外作成 = New MyDate
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.chk記録書Ⅱ = New System.Windows.Forms.CheckBox
        Me.chk記録書Ⅰ = New System.Windows.Forms.CheckBox
        Me.chk情報提供 = New System.Windows.Forms.CheckBox
        Me.chk報告書 = New System.Windows.Forms.CheckBox
        Me.chk指示書 = New System.Windows.Forms.CheckBox
        Me.chk計画書 = New System.Windows.Forms.CheckBox
        Me.chk利用者状況 = New System.Windows.Forms.CheckBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.cmbサービス種別 = New System.Windows.Forms.ComboBox
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.cmbBusu = New System.Windows.Forms.ComboBox
        Me.gb訪問看護 = New System.Windows.Forms.GroupBox
        Me.chk訪問看護計画書_ケアマネ宛 = New System.Windows.Forms.CheckBox
        Me.chk訪問看護計画書_医師宛 = New System.Windows.Forms.CheckBox
        Me.chk訪問看護計画書_利用者宛 = New System.Windows.Forms.CheckBox
        Me.gb介護予防 = New System.Windows.Forms.GroupBox
        Me.chk介護予防 = New System.Windows.Forms.CheckBox
        Me.grp看護オプション = New System.Windows.Forms.GroupBox
        Me.chk事業所控 = New System.Windows.Forms.CheckBox
        Me.chkヘッダー = New System.Windows.Forms.CheckBox
        Me.chk国指定書式 = New System.Windows.Forms.CheckBox
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox1.SuspendLayout()
        Me.gb対象帳票作成日.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.gb訪問看護.SuspendLayout()
        Me.gb介護予防.SuspendLayout()
        Me.grp看護オプション.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cmb利用者リスト)
        Me.GroupBox1.Controls.Add(Me.lblName)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(230, 56)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "利用者氏名"
        '
        'cmb利用者リスト
        '
        Me.cmb利用者リスト.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb利用者リスト.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb利用者リスト.FormattingEnabled = True
        Me.cmb利用者リスト.Location = New System.Drawing.Point(11, 19)
        Me.cmb利用者リスト.Name = "cmb利用者リスト"
        Me.cmb利用者リスト.Size = New System.Drawing.Size(208, 27)
        Me.cmb利用者リスト.TabIndex = 0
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
        'gb対象帳票作成日
        '
        Me.gb対象帳票作成日.Controls.Add(Me.cmb対象年月)
        Me.gb対象帳票作成日.Controls.Add(Me.cmb対象帳票作成日)
        Me.gb対象帳票作成日.Location = New System.Drawing.Point(154, 74)
        Me.gb対象帳票作成日.Name = "gb対象帳票作成日"
        Me.gb対象帳票作成日.Size = New System.Drawing.Size(298, 46)
        Me.gb対象帳票作成日.TabIndex = 2
        Me.gb対象帳票作成日.TabStop = False
        Me.gb対象帳票作成日.Text = "○○書を選択"
        '
        'cmb対象年月
        '
        Me.cmb対象年月.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb対象年月.Enabled = False
        Me.cmb対象年月.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb対象年月.FormattingEnabled = True
        Me.cmb対象年月.Location = New System.Drawing.Point(8, 14)
        Me.cmb対象年月.Name = "cmb対象年月"
        Me.cmb対象年月.Size = New System.Drawing.Size(134, 23)
        Me.cmb対象年月.TabIndex = 0
        Me.cmb対象年月.Visible = False
        '
        'cmb対象帳票作成日
        '
        Me.cmb対象帳票作成日.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb対象帳票作成日.FormattingEnabled = True
        Me.cmb対象帳票作成日.Location = New System.Drawing.Point(7, 17)
        Me.cmb対象帳票作成日.Name = "cmb対象帳票作成日"
        Me.cmb対象帳票作成日.Size = New System.Drawing.Size(285, 20)
        Me.cmb対象帳票作成日.TabIndex = 1
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(258, 422)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(94, 23)
        Me.btnOK.TabIndex = 9
        Me.btnOK.Text = "次へ（プレビュー）"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(358, 422)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(94, 23)
        Me.btnCancel.TabIndex = 10
        Me.btnCancel.Text = "キャンセル"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.date枠外作成)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 126)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(243, 44)
        Me.GroupBox3.TabIndex = 3
        Me.GroupBox3.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(95, 12)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "枠外作成年月日："
        '
        'date枠外作成
        '
        Me.date枠外作成._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.date枠外作成._MyIsボタン表示 = True
        Me.date枠外作成._My日付 = New Date(CType(0, Long))
        Me.date枠外作成.BackColor = System.Drawing.Color.White
        Me.date枠外作成.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.date枠外作成.Location = New System.Drawing.Point(106, 16)
        Me.date枠外作成.Name = "date枠外作成"
        Me.date枠外作成.Size = New System.Drawing.Size(124, 19)
        Me.date枠外作成.TabIndex = 0
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.chk記録書Ⅱ)
        Me.GroupBox2.Controls.Add(Me.chk記録書Ⅰ)
        Me.GroupBox2.Controls.Add(Me.chk情報提供)
        Me.GroupBox2.Controls.Add(Me.chk報告書)
        Me.GroupBox2.Controls.Add(Me.chk指示書)
        Me.GroupBox2.Controls.Add(Me.chk計画書)
        Me.GroupBox2.Controls.Add(Me.chk利用者状況)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 176)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(440, 93)
        Me.GroupBox2.TabIndex = 5
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "印刷対象"
        '
        'chk記録書Ⅱ
        '
        Me.chk記録書Ⅱ.AutoSize = True
        Me.chk記録書Ⅱ.Location = New System.Drawing.Point(163, 43)
        Me.chk記録書Ⅱ.Name = "chk記録書Ⅱ"
        Me.chk記録書Ⅱ.Size = New System.Drawing.Size(120, 16)
        Me.chk記録書Ⅱ.TabIndex = 4
        Me.chk記録書Ⅱ.Text = "訪問看護記録書Ⅱ"
        Me.chk記録書Ⅱ.UseVisualStyleBackColor = True
        '
        'chk記録書Ⅰ
        '
        Me.chk記録書Ⅰ.AutoSize = True
        Me.chk記録書Ⅰ.Location = New System.Drawing.Point(13, 43)
        Me.chk記録書Ⅰ.Name = "chk記録書Ⅰ"
        Me.chk記録書Ⅰ.Size = New System.Drawing.Size(120, 16)
        Me.chk記録書Ⅰ.TabIndex = 3
        Me.chk記録書Ⅰ.Text = "訪問看護記録書Ⅰ"
        Me.chk記録書Ⅰ.UseVisualStyleBackColor = True
        '
        'chk情報提供
        '
        Me.chk情報提供.AutoSize = True
        Me.chk情報提供.Location = New System.Drawing.Point(13, 65)
        Me.chk情報提供.Name = "chk情報提供"
        Me.chk情報提供.Size = New System.Drawing.Size(132, 16)
        Me.chk情報提供.TabIndex = 6
        Me.chk情報提供.Text = "訪問看護情報提供書"
        Me.chk情報提供.UseVisualStyleBackColor = True
        '
        'chk報告書
        '
        Me.chk報告書.AutoSize = True
        Me.chk報告書.Location = New System.Drawing.Point(313, 43)
        Me.chk報告書.Name = "chk報告書"
        Me.chk報告書.Size = New System.Drawing.Size(108, 16)
        Me.chk報告書.TabIndex = 5
        Me.chk報告書.Text = "訪問看護報告書"
        Me.chk報告書.UseVisualStyleBackColor = True
        '
        'chk指示書
        '
        Me.chk指示書.AutoSize = True
        Me.chk指示書.Location = New System.Drawing.Point(163, 21)
        Me.chk指示書.Name = "chk指示書"
        Me.chk指示書.Size = New System.Drawing.Size(108, 16)
        Me.chk指示書.TabIndex = 1
        Me.chk指示書.Text = "訪問看護指示書"
        Me.chk指示書.UseVisualStyleBackColor = True
        '
        'chk計画書
        '
        Me.chk計画書.AutoSize = True
        Me.chk計画書.Location = New System.Drawing.Point(313, 21)
        Me.chk計画書.Name = "chk計画書"
        Me.chk計画書.Size = New System.Drawing.Size(108, 16)
        Me.chk計画書.TabIndex = 2
        Me.chk計画書.Text = "訪問介護計画書"
        Me.chk計画書.UseVisualStyleBackColor = True
        '
        'chk利用者状況
        '
        Me.chk利用者状況.AutoSize = True
        Me.chk利用者状況.Location = New System.Drawing.Point(13, 21)
        Me.chk利用者状況.Name = "chk利用者状況"
        Me.chk利用者状況.Size = New System.Drawing.Size(108, 16)
        Me.chk利用者状況.TabIndex = 0
        Me.chk利用者状況.Text = "利用者状況記録"
        Me.chk利用者状況.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.cmbサービス種別)
        Me.GroupBox4.Location = New System.Drawing.Point(12, 74)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(136, 46)
        Me.GroupBox4.TabIndex = 1
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "サービス種類"
        '
        'cmbサービス種別
        '
        Me.cmbサービス種別.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbサービス種別.FormattingEnabled = True
        Me.cmbサービス種別.Location = New System.Drawing.Point(8, 17)
        Me.cmbサービス種別.Name = "cmbサービス種別"
        Me.cmbサービス種別.Size = New System.Drawing.Size(122, 20)
        Me.cmbサービス種別.TabIndex = 0
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.cmbBusu)
        Me.GroupBox6.Location = New System.Drawing.Point(12, 402)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(97, 43)
        Me.GroupBox6.TabIndex = 8
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "印刷時の部数"
        '
        'cmbBusu
        '
        Me.cmbBusu.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbBusu.FormattingEnabled = True
        Me.cmbBusu.Location = New System.Drawing.Point(8, 17)
        Me.cmbBusu.Name = "cmbBusu"
        Me.cmbBusu.Size = New System.Drawing.Size(83, 20)
        Me.cmbBusu.TabIndex = 0
        '
        'gb訪問看護
        '
        Me.gb訪問看護.Controls.Add(Me.chk訪問看護計画書_ケアマネ宛)
        Me.gb訪問看護.Controls.Add(Me.chk訪問看護計画書_医師宛)
        Me.gb訪問看護.Controls.Add(Me.chk訪問看護計画書_利用者宛)
        Me.gb訪問看護.Location = New System.Drawing.Point(12, 344)
        Me.gb訪問看護.Name = "gb訪問看護"
        Me.gb訪問看護.Size = New System.Drawing.Size(440, 52)
        Me.gb訪問看護.TabIndex = 6
        Me.gb訪問看護.TabStop = False
        Me.gb訪問看護.Text = "窓付き封筒対応（訪問看護計画書・訪問看護報告書）"
        '
        'chk訪問看護計画書_ケアマネ宛
        '
        Me.chk訪問看護計画書_ケアマネ宛.AutoSize = True
        Me.chk訪問看護計画書_ケアマネ宛.Location = New System.Drawing.Point(163, 21)
        Me.chk訪問看護計画書_ケアマネ宛.Name = "chk訪問看護計画書_ケアマネ宛"
        Me.chk訪問看護計画書_ケアマネ宛.Size = New System.Drawing.Size(101, 16)
        Me.chk訪問看護計画書_ケアマネ宛.TabIndex = 2
        Me.chk訪問看護計画書_ケアマネ宛.Text = "ケアマネジャー宛"
        Me.chk訪問看護計画書_ケアマネ宛.UseVisualStyleBackColor = True
        '
        'chk訪問看護計画書_医師宛
        '
        Me.chk訪問看護計画書_医師宛.AutoSize = True
        Me.chk訪問看護計画書_医師宛.Location = New System.Drawing.Point(13, 21)
        Me.chk訪問看護計画書_医師宛.Name = "chk訪問看護計画書_医師宛"
        Me.chk訪問看護計画書_医師宛.Size = New System.Drawing.Size(72, 16)
        Me.chk訪問看護計画書_医師宛.TabIndex = 1
        Me.chk訪問看護計画書_医師宛.Text = "主治医宛"
        Me.chk訪問看護計画書_医師宛.UseVisualStyleBackColor = True
        '
        'chk訪問看護計画書_利用者宛
        '
        Me.chk訪問看護計画書_利用者宛.AutoSize = True
        Me.chk訪問看護計画書_利用者宛.Location = New System.Drawing.Point(313, 21)
        Me.chk訪問看護計画書_利用者宛.Name = "chk訪問看護計画書_利用者宛"
        Me.chk訪問看護計画書_利用者宛.Size = New System.Drawing.Size(72, 16)
        Me.chk訪問看護計画書_利用者宛.TabIndex = 0
        Me.chk訪問看護計画書_利用者宛.Text = "利用者宛"
        Me.chk訪問看護計画書_利用者宛.UseVisualStyleBackColor = True
        '
        'gb介護予防
        '
        Me.gb介護予防.Controls.Add(Me.chk介護予防)
        Me.gb介護予防.Location = New System.Drawing.Point(274, 127)
        Me.gb介護予防.Name = "gb介護予防"
        Me.gb介護予防.Size = New System.Drawing.Size(178, 43)
        Me.gb介護予防.TabIndex = 4
        Me.gb介護予防.TabStop = False
        '
        'chk介護予防
        '
        Me.chk介護予防.AutoSize = True
        Me.chk介護予防.Location = New System.Drawing.Point(8, 19)
        Me.chk介護予防.Name = "chk介護予防"
        Me.chk介護予防.Size = New System.Drawing.Size(157, 16)
        Me.chk介護予防.TabIndex = 0
        Me.chk介護予防.Text = "題名に""介護予防""を付ける"
        Me.chk介護予防.UseVisualStyleBackColor = True
        '
        'grp看護オプション
        '
        Me.grp看護オプション.Controls.Add(Me.chk事業所控)
        Me.grp看護オプション.Controls.Add(Me.chkヘッダー)
        Me.grp看護オプション.Controls.Add(Me.chk国指定書式)
        Me.grp看護オプション.Location = New System.Drawing.Point(12, 275)
        Me.grp看護オプション.Name = "grp看護オプション"
        Me.grp看護オプション.Size = New System.Drawing.Size(440, 63)
        Me.grp看護オプション.TabIndex = 7
        Me.grp看護オプション.TabStop = False
        Me.grp看護オプション.Text = "訪問看護オプション"
        '
        'chk事業所控
        '
        Me.chk事業所控.AutoSize = True
        Me.chk事業所控.Location = New System.Drawing.Point(13, 40)
        Me.chk事業所控.Name = "chk事業所控"
        Me.chk事業所控.Size = New System.Drawing.Size(133, 16)
        Me.chk事業所控.TabIndex = 2
        Me.chk事業所控.Text = "事業所控えを印刷する"
        Me.chk事業所控.UseVisualStyleBackColor = True
        '
        'chkヘッダー
        '
        Me.chkヘッダー.AutoSize = True
        Me.chkヘッダー.Location = New System.Drawing.Point(13, 18)
        Me.chkヘッダー.Name = "chkヘッダー"
        Me.chkヘッダー.Size = New System.Drawing.Size(146, 16)
        Me.chkヘッダー.TabIndex = 1
        Me.chkヘッダー.Text = "ヘッダー情報を印刷しない"
        Me.ToolTip1.SetToolTip(Me.chkヘッダー, "右上の利用者、No、作成日、作成者および左上の作成年月日を印刷しません")
        Me.chkヘッダー.UseVisualStyleBackColor = True
        '
        'chk国指定書式
        '
        Me.chk国指定書式.AutoSize = True
        Me.chk国指定書式.Checked = True
        Me.chk国指定書式.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk国指定書式.Location = New System.Drawing.Point(214, 18)
        Me.chk国指定書式.Name = "chk国指定書式"
        Me.chk国指定書式.Size = New System.Drawing.Size(200, 16)
        Me.chk国指定書式.TabIndex = 0
        Me.chk国指定書式.Text = "国指定書式にない項目は印刷しない"
        Me.ToolTip1.SetToolTip(Me.chk国指定書式, "FirstCare独自の項目を印刷しません")
        Me.chk国指定書式.UseVisualStyleBackColor = True
        '
        'Dlg印刷_提供サービス計画
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(464, 455)
        Me.Controls.Add(Me.grp看護オプション)
        Me.Controls.Add(Me.gb介護予防)
        Me.Controls.Add(Me.gb訪問看護)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.gb対象帳票作成日)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Dlg印刷_提供サービス計画"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "印刷設定"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.gb対象帳票作成日.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.gb訪問看護.ResumeLayout(False)
        Me.gb訪問看護.PerformLayout()
        Me.gb介護予防.ResumeLayout(False)
        Me.gb介護予防.PerformLayout()
        Me.grp看護オプション.ResumeLayout(False)
        Me.grp看護オプション.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents gb対象帳票作成日 As System.Windows.Forms.GroupBox
    Friend WithEvents cmb対象帳票作成日 As System.Windows.Forms.ComboBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents cmb利用者リスト As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents date枠外作成 As MyDate
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents chk報告書 As System.Windows.Forms.CheckBox
    Friend WithEvents chk計画書 As System.Windows.Forms.CheckBox
    Friend WithEvents chk利用者状況 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents cmbサービス種別 As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents cmbBusu As System.Windows.Forms.ComboBox
    Friend WithEvents gb訪問看護 As System.Windows.Forms.GroupBox
    Friend WithEvents chk訪問看護計画書_医師宛 As System.Windows.Forms.CheckBox
    Friend WithEvents chk訪問看護計画書_利用者宛 As System.Windows.Forms.CheckBox
    Friend WithEvents gb介護予防 As System.Windows.Forms.GroupBox
    Friend WithEvents chk介護予防 As System.Windows.Forms.CheckBox
    Friend WithEvents chk指示書 As System.Windows.Forms.CheckBox
    Friend WithEvents chk情報提供 As System.Windows.Forms.CheckBox
    Friend WithEvents chk記録書Ⅱ As System.Windows.Forms.CheckBox
    Friend WithEvents chk記録書Ⅰ As System.Windows.Forms.CheckBox
    Friend WithEvents cmb対象年月 As System.Windows.Forms.ComboBox
    Friend WithEvents chk訪問看護計画書_ケアマネ宛 As System.Windows.Forms.CheckBox
    Friend WithEvents grp看護オプション As System.Windows.Forms.GroupBox
    Friend WithEvents chkヘッダー As System.Windows.Forms.CheckBox
    Friend WithEvents chk国指定書式 As System.Windows.Forms.CheckBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents chk事業所控 As System.Windows.Forms.CheckBox
End Class
