<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f吹き出し_日常業務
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.chk注意事項にも反映 = New System.Windows.Forms.CheckBox
        Me.chk経過記録にも反映 = New System.Windows.Forms.CheckBox
        Me.baseサービス種類 = New System.Windows.Forms.Panel
        Me.lblサービス種類 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.RadioButton13 = New System.Windows.Forms.RadioButton
        Me.RadioButton10 = New System.Windows.Forms.RadioButton
        Me.RadioButton11 = New System.Windows.Forms.RadioButton
        Me.RadioButton12 = New System.Windows.Forms.RadioButton
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.RadioButton8 = New System.Windows.Forms.RadioButton
        Me.RadioButton6 = New System.Windows.Forms.RadioButton
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lbl姓名 = New System.Windows.Forms.Label
        Me.lbl利用者名 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblサービス種類タイトル = New System.Windows.Forms.Label
        Me.btn削除 = New System.Windows.Forms.Button
        Me.picタイトル = New System.Windows.Forms.PictureBox
        Me.line = New System.Windows.Forms.Panel
        Me.line_gray = New System.Windows.Forms.PictureBox
        Me.line_white = New System.Windows.Forms.PictureBox
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.base背景 = New System.Windows.Forms.PictureBox
        Me.hist分類 = New TelmeVik.MyHistoryCombo
        Me.cmbMyサービス種別 = New TelmeVik.Myサービス種別ComboBox
        Me.MyCombo職員情報1 = New TelmeVik.MyCombo職員情報
        Me.date登録日 = New TelmeVik.MyDate
        Me.time登録時間 = New TelmeVik.MyTime
        Me.baseサービス種類.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.picタイトル, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.line.SuspendLayout()
        CType(Me.line_gray, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.line_white, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.base背景, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolTip1
        '
        '
        'chk注意事項にも反映
        '
        Me.chk注意事項にも反映.AutoSize = True
        Me.chk注意事項にも反映.Location = New System.Drawing.Point(8, 12)
        Me.chk注意事項にも反映.Name = "chk注意事項にも反映"
        Me.chk注意事項にも反映.Size = New System.Drawing.Size(171, 16)
        Me.chk注意事項にも反映.TabIndex = 400
        Me.chk注意事項にも反映.Text = "保存時に「注意事項」にも反映"
        Me.ToolTip1.SetToolTip(Me.chk注意事項にも反映, "「利用者情報機能」の「注意事項」に反映")
        Me.chk注意事項にも反映.UseVisualStyleBackColor = True
        '
        'chk経過記録にも反映
        '
        Me.chk経過記録にも反映.AutoSize = True
        Me.chk経過記録にも反映.Location = New System.Drawing.Point(8, 29)
        Me.chk経過記録にも反映.Name = "chk経過記録にも反映"
        Me.chk経過記録にも反映.Size = New System.Drawing.Size(171, 16)
        Me.chk経過記録にも反映.TabIndex = 398
        Me.chk経過記録にも反映.Text = "保存時に「経過記録」にも反映"
        Me.ToolTip1.SetToolTip(Me.chk経過記録にも反映, "「サービス計画機能」の「経過記録」に反映")
        Me.chk経過記録にも反映.UseVisualStyleBackColor = True
        '
        'baseサービス種類
        '
        Me.baseサービス種類.BackColor = System.Drawing.Color.Gainsboro
        Me.baseサービス種類.Controls.Add(Me.cmbMyサービス種別)
        Me.baseサービス種類.Controls.Add(Me.lblサービス種類)
        Me.baseサービス種類.Controls.Add(Me.MyCombo職員情報1)
        Me.baseサービス種類.Controls.Add(Me.date登録日)
        Me.baseサービス種類.Controls.Add(Me.GroupBox1)
        Me.baseサービス種類.Controls.Add(Me.TextBox4)
        Me.baseサービス種類.Controls.Add(Me.time登録時間)
        Me.baseサービス種類.Controls.Add(Me.Panel3)
        Me.baseサービス種類.Controls.Add(Me.Panel2)
        Me.baseサービス種類.Controls.Add(Me.Label8)
        Me.baseサービス種類.Controls.Add(Me.Label7)
        Me.baseサービス種類.Controls.Add(Me.Label26)
        Me.baseサービス種類.Controls.Add(Me.Panel1)
        Me.baseサービス種類.Controls.Add(Me.lbl利用者名)
        Me.baseサービス種類.Controls.Add(Me.Label2)
        Me.baseサービス種類.Controls.Add(Me.Label1)
        Me.baseサービス種類.Controls.Add(Me.lblサービス種類タイトル)
        Me.baseサービス種類.Controls.Add(Me.btn削除)
        Me.baseサービス種類.Controls.Add(Me.picタイトル)
        Me.baseサービス種類.Controls.Add(Me.line)
        Me.baseサービス種類.Controls.Add(Me.btnOK)
        Me.baseサービス種類.Controls.Add(Me.btnCancel)
        Me.baseサービス種類.Controls.Add(Me.base背景)
        Me.baseサービス種類.Location = New System.Drawing.Point(0, 0)
        Me.baseサービス種類.Name = "baseサービス種類"
        Me.baseサービス種類.Size = New System.Drawing.Size(503, 283)
        Me.baseサービス種類.TabIndex = 328
        '
        'lblサービス種類
        '
        Me.lblサービス種類.AutoSize = True
        Me.lblサービス種類.Location = New System.Drawing.Point(225, 207)
        Me.lblサービス種類.Name = "lblサービス種類"
        Me.lblサービス種類.Size = New System.Drawing.Size(66, 12)
        Me.lblサービス種類.TabIndex = 414
        Me.lblサービス種類.Text = "サービス種類"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chk注意事項にも反映)
        Me.GroupBox1.Controls.Add(Me.chk経過記録にも反映)
        Me.GroupBox1.Location = New System.Drawing.Point(18, 173)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(193, 50)
        Me.GroupBox1.TabIndex = 412
        Me.GroupBox1.TabStop = False
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(148, 53)
        Me.TextBox4.Multiline = True
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox4.Size = New System.Drawing.Size(346, 116)
        Me.TextBox4.TabIndex = 406
        Me.TextBox4.Tag = "報告連絡内容,varchar,4000"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.RadioButton13)
        Me.Panel3.Controls.Add(Me.RadioButton10)
        Me.Panel3.Controls.Add(Me.RadioButton11)
        Me.Panel3.Controls.Add(Me.RadioButton12)
        Me.Panel3.Location = New System.Drawing.Point(68, 253)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(143, 21)
        Me.Panel3.TabIndex = 404
        '
        'RadioButton13
        '
        Me.RadioButton13.AutoSize = True
        Me.RadioButton13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RadioButton13.Location = New System.Drawing.Point(107, 3)
        Me.RadioButton13.Name = "RadioButton13"
        Me.RadioButton13.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton13.TabIndex = 329
        Me.RadioButton13.TabStop = True
        Me.RadioButton13.Tag = "表示色,varchar,50,赤"
        Me.RadioButton13.Text = "赤"
        Me.RadioButton13.UseVisualStyleBackColor = True
        '
        'RadioButton10
        '
        Me.RadioButton10.AutoSize = True
        Me.RadioButton10.Location = New System.Drawing.Point(2, 2)
        Me.RadioButton10.Name = "RadioButton10"
        Me.RadioButton10.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton10.TabIndex = 326
        Me.RadioButton10.TabStop = True
        Me.RadioButton10.Tag = "表示色,varchar,50,黒"
        Me.RadioButton10.Text = "黒"
        Me.RadioButton10.UseVisualStyleBackColor = True
        '
        'RadioButton11
        '
        Me.RadioButton11.AutoSize = True
        Me.RadioButton11.ForeColor = System.Drawing.Color.Blue
        Me.RadioButton11.Location = New System.Drawing.Point(37, 2)
        Me.RadioButton11.Name = "RadioButton11"
        Me.RadioButton11.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton11.TabIndex = 327
        Me.RadioButton11.TabStop = True
        Me.RadioButton11.Tag = "表示色,varchar,50,青"
        Me.RadioButton11.Text = "青"
        Me.RadioButton11.UseVisualStyleBackColor = True
        '
        'RadioButton12
        '
        Me.RadioButton12.AutoSize = True
        Me.RadioButton12.ForeColor = System.Drawing.Color.Green
        Me.RadioButton12.Location = New System.Drawing.Point(72, 2)
        Me.RadioButton12.Name = "RadioButton12"
        Me.RadioButton12.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton12.TabIndex = 328
        Me.RadioButton12.TabStop = True
        Me.RadioButton12.Tag = "表示色,varchar,50,緑"
        Me.RadioButton12.Text = "緑"
        Me.RadioButton12.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.RadioButton8)
        Me.Panel2.Controls.Add(Me.RadioButton6)
        Me.Panel2.Location = New System.Drawing.Point(68, 232)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(166, 21)
        Me.Panel2.TabIndex = 403
        '
        'RadioButton8
        '
        Me.RadioButton8.AutoSize = True
        Me.RadioButton8.Location = New System.Drawing.Point(72, 3)
        Me.RadioButton8.Name = "RadioButton8"
        Me.RadioButton8.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton8.TabIndex = 325
        Me.RadioButton8.TabStop = True
        Me.RadioButton8.Tag = "表示区分,varchar,50,利用者名"
        Me.RadioButton8.Text = "利用者名"
        Me.RadioButton8.UseVisualStyleBackColor = True
        '
        'RadioButton6
        '
        Me.RadioButton6.AutoSize = True
        Me.RadioButton6.Location = New System.Drawing.Point(3, 4)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton6.TabIndex = 326
        Me.RadioButton6.TabStop = True
        Me.RadioButton6.Tag = "表示区分,varchar,50,分類名"
        Me.RadioButton6.Text = "分類名"
        Me.RadioButton6.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(9, 257)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(47, 12)
        Me.Label8.TabIndex = 405
        Me.Label8.Text = "表示色："
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(9, 237)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(59, 12)
        Me.Label7.TabIndex = 402
        Me.Label7.Text = "表示区分："
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(316, 185)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(53, 12)
        Me.Label26.TabIndex = 399
        Me.Label26.Text = "報告者名"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.lbl姓名)
        Me.Panel1.Location = New System.Drawing.Point(375, 28)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(119, 19)
        Me.Panel1.TabIndex = 385
        '
        'lbl姓名
        '
        Me.lbl姓名.AutoSize = True
        Me.lbl姓名.ForeColor = System.Drawing.Color.Blue
        Me.lbl姓名.Location = New System.Drawing.Point(1, 3)
        Me.lbl姓名.Name = "lbl姓名"
        Me.lbl姓名.Size = New System.Drawing.Size(109, 12)
        Me.lbl姓名.TabIndex = 0
        Me.lbl姓名.Tag = "姓名,varchar,50"
        Me.lbl姓名.Text = "一覧からお選び下さい"
        '
        'lbl利用者名
        '
        Me.lbl利用者名.AutoSize = True
        Me.lbl利用者名.Location = New System.Drawing.Point(399, 33)
        Me.lbl利用者名.Name = "lbl利用者名"
        Me.lbl利用者名.Size = New System.Drawing.Size(38, 12)
        Me.lbl利用者名.TabIndex = 383
        Me.lbl利用者名.Text = "Label3"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(319, 32)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 12)
        Me.Label2.TabIndex = 382
        Me.Label2.Text = "利用者名"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(150, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(29, 12)
        Me.Label1.TabIndex = 381
        Me.Label1.Text = "分類"
        '
        'lblサービス種類タイトル
        '
        Me.lblサービス種類タイトル.AutoSize = True
        Me.lblサービス種類タイトル.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(148, Byte), Integer))
        Me.lblサービス種類タイトル.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblサービス種類タイトル.Location = New System.Drawing.Point(12, 6)
        Me.lblサービス種類タイトル.Name = "lblサービス種類タイトル"
        Me.lblサービス種類タイトル.Size = New System.Drawing.Size(90, 12)
        Me.lblサービス種類タイトル.TabIndex = 357
        Me.lblサービス種類タイトル.Text = "報告・連絡設定"
        Me.lblサービス種類タイトル.UseWaitCursor = True
        Me.lblサービス種類タイトル.Visible = False
        '
        'btn削除
        '
        Me.btn削除.Location = New System.Drawing.Point(260, 250)
        Me.btn削除.Name = "btn削除"
        Me.btn削除.Size = New System.Drawing.Size(74, 19)
        Me.btn削除.TabIndex = 342
        Me.btn削除.Text = "削除"
        Me.btn削除.UseVisualStyleBackColor = True
        '
        'picタイトル
        '
        Me.picタイトル.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(148, Byte), Integer))
        Me.picタイトル.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picタイトル.Location = New System.Drawing.Point(3, 3)
        Me.picタイトル.Name = "picタイトル"
        Me.picタイトル.Size = New System.Drawing.Size(496, 18)
        Me.picタイトル.TabIndex = 0
        Me.picタイトル.TabStop = False
        '
        'line
        '
        Me.line.Controls.Add(Me.line_gray)
        Me.line.Controls.Add(Me.line_white)
        Me.line.Location = New System.Drawing.Point(11, 229)
        Me.line.Name = "line"
        Me.line.Size = New System.Drawing.Size(480, 2)
        Me.line.TabIndex = 333
        '
        'line_gray
        '
        Me.line_gray.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.line_gray.Location = New System.Drawing.Point(0, 0)
        Me.line_gray.Name = "line_gray"
        Me.line_gray.Size = New System.Drawing.Size(480, 1)
        Me.line_gray.TabIndex = 331
        Me.line_gray.TabStop = False
        '
        'line_white
        '
        Me.line_white.BackColor = System.Drawing.Color.White
        Me.line_white.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.line_white.Location = New System.Drawing.Point(0, 1)
        Me.line_white.Name = "line_white"
        Me.line_white.Size = New System.Drawing.Size(480, 1)
        Me.line_white.TabIndex = 332
        Me.line_white.TabStop = False
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(340, 250)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(74, 19)
        Me.btnOK.TabIndex = 11
        Me.btnOK.Tag = "保存"
        Me.btnOK.Text = "保存"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(424, 250)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(74, 19)
        Me.btnCancel.TabIndex = 12
        Me.btnCancel.Text = "ｷｬﾝｾﾙ"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'base背景
        '
        Me.base背景.Dock = System.Windows.Forms.DockStyle.Fill
        Me.base背景.Location = New System.Drawing.Point(0, 0)
        Me.base背景.Name = "base背景"
        Me.base背景.Size = New System.Drawing.Size(503, 283)
        Me.base背景.TabIndex = 341
        Me.base背景.TabStop = False
        '
        'hist分類
        '
        Me.hist分類._MyMax漢字文字数 = 25
        Me.hist分類._Myかな漢字モード = True
        Me.hist分類._Myかな漢字モード_半角カタカナ固定 = False
        Me.hist分類._Myツールチップ = Nothing
        Me.hist分類._Myデータ取得または設定 = ""
        Me.hist分類._Myヒストリ項目名 = "支援経過（分類）"
        Me.hist分類.BackColor = System.Drawing.Color.White
        Me.hist分類.Location = New System.Drawing.Point(185, 27)
        Me.hist分類.Name = "hist分類"
        Me.hist分類.Size = New System.Drawing.Size(128, 20)
        Me.hist分類.TabIndex = 382
        Me.hist分類.Tag = "分類,varchar,50"
        '
        'cmbMyサービス種別
        '
        Me.cmbMyサービス種別._Selectedbyサービス種別番号 = ""
        Me.cmbMyサービス種別.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMyサービス種別.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbMyサービス種別.FormattingEnabled = True
        Me.cmbMyサービス種別.Location = New System.Drawing.Point(297, 204)
        Me.cmbMyサービス種別.Name = "cmbMyサービス種別"
        Me.cmbMyサービス種別.Size = New System.Drawing.Size(197, 20)
        Me.cmbMyサービス種別.TabIndex = 415
        '
        'MyCombo職員情報1
        '
        Me.MyCombo職員情報1._Isリスト先頭に空行あり = True
        Me.MyCombo職員情報1._Selected職員Key = ""
        Me.MyCombo職員情報1._指定サービス種類 = 0
        Me.MyCombo職員情報1._空行のキャプション = ""
        Me.MyCombo職員情報1.FormattingEnabled = True
        Me.MyCombo職員情報1.Location = New System.Drawing.Point(374, 181)
        Me.MyCombo職員情報1.Name = "MyCombo職員情報1"
        Me.MyCombo職員情報1.Size = New System.Drawing.Size(119, 20)
        Me.MyCombo職員情報1.TabIndex = 413
        Me.MyCombo職員情報1.Tag = "報告者,varchar,50"
        '
        'date登録日
        '
        Me.date登録日._MyIsReadOnly = False
        Me.date登録日._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.date登録日._MyIsボタン表示 = True
        Me.date登録日._My日付 = New Date(CType(0, Long))
        Me.date登録日.BackColor = System.Drawing.SystemColors.Window
        Me.date登録日.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.date登録日.Location = New System.Drawing.Point(11, 26)
        Me.date登録日.Name = "date登録日"
        Me.date登録日.Size = New System.Drawing.Size(122, 19)
        Me.date登録日.TabIndex = 409
        Me.date登録日.Tag = "年月日,datetime"
        '
        'time登録時間
        '
        Me.time登録時間.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.time登録時間.Location = New System.Drawing.Point(95, 51)
        Me.time登録時間.Name = "time登録時間"
        Me.time登録時間.Size = New System.Drawing.Size(38, 19)
        Me.time登録時間.TabIndex = 410
        Me.time登録時間.Tag = "時刻,datetime"
        '
        'f吹き出し_日常業務
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(503, 283)
        Me.Controls.Add(Me.hist分類)
        Me.Controls.Add(Me.baseサービス種類)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "f吹き出し_日常業務"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "f吹き出し_日常業務"
        Me.baseサービス種類.ResumeLayout(False)
        Me.baseサービス種類.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.picタイトル, System.ComponentModel.ISupportInitialize).EndInit()
        Me.line.ResumeLayout(False)
        CType(Me.line_gray, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.line_white, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.base背景, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents baseサービス種類 As System.Windows.Forms.Panel
    Friend WithEvents lblサービス種類タイトル As System.Windows.Forms.Label
    Friend WithEvents btn削除 As System.Windows.Forms.Button
    Friend WithEvents picタイトル As System.Windows.Forms.PictureBox
    Friend WithEvents line As System.Windows.Forms.Panel
    Friend WithEvents line_gray As System.Windows.Forms.PictureBox
    Friend WithEvents line_white As System.Windows.Forms.PictureBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents base背景 As System.Windows.Forms.PictureBox
    Friend WithEvents hist分類 As TelmeVik.MyHistoryCombo
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lbl利用者名 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lbl姓名 As System.Windows.Forms.Label
    Friend WithEvents chk注意事項にも反映 As System.Windows.Forms.CheckBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents chk経過記録にも反映 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton13 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton10 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton11 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton12 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton8 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents date登録日 As TelmeVik.MyDate
    Friend WithEvents time登録時間 As TelmeVik.MyTime
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents MyCombo職員情報1 As TelmeVik.MyCombo職員情報
    Friend WithEvents cmbMyサービス種別 As TelmeVik.Myサービス種別ComboBox
    Friend WithEvents lblサービス種類 As System.Windows.Forms.Label
End Class
