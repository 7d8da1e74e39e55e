<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlg機能訓練記録_詳細設定
    Inherits System.Windows.Forms.Form

    'Form は Dispose をオーバーライドして、コンポーネントの一覧をクリーンアップします。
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.btnクリア = New System.Windows.Forms.Button
        Me.OK_Button = New System.Windows.Forms.Button
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.lbl訓練内容 = New System.Windows.Forms.Label
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.radio中止 = New System.Windows.Forms.RadioButton
        Me.radio実施 = New System.Windows.Forms.RadioButton
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.Label5 = New System.Windows.Forms.Label
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.hist中止理由 = New TelmeVik.MyHistoryCombo
        Me.Panel10 = New System.Windows.Forms.Panel
        Me.Label6 = New System.Windows.Forms.Label
        Me.Panel11 = New System.Windows.Forms.Panel
        Me.Label2 = New System.Windows.Forms.Label
        Me.tim終了時刻 = New TelmeVik.MyTime
        Me.tim開始時刻 = New TelmeVik.MyTime
        Me.Panel12 = New System.Windows.Forms.Panel
        Me.Label7 = New System.Windows.Forms.Label
        Me.Panel13 = New System.Windows.Forms.Panel
        Me.cmb目標_強度 = New System.Windows.Forms.ComboBox
        Me.cmb目標_量 = New System.Windows.Forms.ComboBox
        Me.cmb目標_セット数 = New System.Windows.Forms.ComboBox
        Me.lbl単位_セット = New System.Windows.Forms.Label
        Me.lbl単位_強度 = New System.Windows.Forms.Label
        Me.lbl単位_量 = New System.Windows.Forms.Label
        Me.Panel14 = New System.Windows.Forms.Panel
        Me.lbl実施回数 = New System.Windows.Forms.Label
        Me.pnlボルグスケール = New System.Windows.Forms.Panel
        Me.cmbボルグスケール = New System.Windows.Forms.ComboBox
        Me.pnl見出し_ボルグスケール = New System.Windows.Forms.Panel
        Me.lblボルグスケール = New System.Windows.Forms.Label
        Me.pnlメモ = New System.Windows.Forms.Panel
        Me.txt特記事項 = New System.Windows.Forms.TextBox
        Me.pnl見出し_メモ = New System.Windows.Forms.Panel
        Me.Label11 = New System.Windows.Forms.Label
        Me.pnl達成度 = New System.Windows.Forms.Panel
        Me.cmb達成度 = New System.Windows.Forms.ComboBox
        Me.pnl見出し_達成度 = New System.Windows.Forms.Panel
        Me.lbl達成度 = New System.Windows.Forms.Label
        Me.Panel21 = New System.Windows.Forms.Panel
        Me.lbl単位_目標_セット = New System.Windows.Forms.Label
        Me.lbl単位_目標_強度 = New System.Windows.Forms.Label
        Me.lbl目標_セット = New System.Windows.Forms.Label
        Me.lbl目標_量 = New System.Windows.Forms.Label
        Me.lbl目標_強度 = New System.Windows.Forms.Label
        Me.lbl単位_目標_量 = New System.Windows.Forms.Label
        Me.Panel22 = New System.Windows.Forms.Panel
        Me.lbl目標回数 = New System.Windows.Forms.Label
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.lblカテゴリ2 = New System.Windows.Forms.Label
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.Label8 = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.lblカテゴリ1 = New System.Windows.Forms.Label
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Label4 = New System.Windows.Forms.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.txtメニューの特記 = New System.Windows.Forms.TextBox
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.txt個人の特記 = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.MyCombo職員情報1 = New TelmeVik.MyCombo職員情報
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.pnlボルグスケール.SuspendLayout()
        Me.pnl見出し_ボルグスケール.SuspendLayout()
        Me.pnlメモ.SuspendLayout()
        Me.pnl見出し_メモ.SuspendLayout()
        Me.pnl達成度.SuspendLayout()
        Me.pnl見出し_達成度.SuspendLayout()
        Me.Panel21.SuspendLayout()
        Me.Panel22.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 4
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 73.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 362.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.btnクリア, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 3, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(8, 490)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(570, 27)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'btnクリア
        '
        Me.btnクリア.Location = New System.Drawing.Point(3, 3)
        Me.btnクリア.Name = "btnクリア"
        Me.btnクリア.Size = New System.Drawing.Size(67, 21)
        Me.btnクリア.TabIndex = 3
        Me.btnクリア.Text = "クリア"
        Me.btnクリア.UseVisualStyleBackColor = True
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(438, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(61, 21)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "保存"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.Location = New System.Drawing.Point(505, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(62, 21)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "キャンセル"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.LightGray
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(4, 58)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(96, 27)
        Me.Panel1.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(7, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "訓練内容"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.SystemColors.Control
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.lbl訓練内容)
        Me.Panel2.Location = New System.Drawing.Point(99, 58)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(456, 27)
        Me.Panel2.TabIndex = 2
        '
        'lbl訓練内容
        '
        Me.lbl訓練内容.AutoSize = True
        Me.lbl訓練内容.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl訓練内容.Location = New System.Drawing.Point(3, 7)
        Me.lbl訓練内容.Name = "lbl訓練内容"
        Me.lbl訓練内容.Size = New System.Drawing.Size(473, 12)
        Me.lbl訓練内容.TabIndex = 0
        Me.lbl訓練内容.Text = "１２３４５６７８９あ１２３４５６７８９い１２３４５６７８９う１２３４５６７８９"
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.SystemColors.Control
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Controls.Add(Me.radio中止)
        Me.Panel7.Controls.Add(Me.radio実施)
        Me.Panel7.Location = New System.Drawing.Point(99, 84)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(456, 27)
        Me.Panel7.TabIndex = 8
        '
        'radio中止
        '
        Me.radio中止.AutoSize = True
        Me.radio中止.Location = New System.Drawing.Point(72, 5)
        Me.radio中止.Name = "radio中止"
        Me.radio中止.Size = New System.Drawing.Size(47, 16)
        Me.radio中止.TabIndex = 1
        Me.radio中止.TabStop = True
        Me.radio中止.Text = "中止"
        Me.radio中止.UseVisualStyleBackColor = True
        '
        'radio実施
        '
        Me.radio実施.AutoSize = True
        Me.radio実施.Location = New System.Drawing.Point(5, 5)
        Me.radio実施.Name = "radio実施"
        Me.radio実施.Size = New System.Drawing.Size(47, 16)
        Me.radio実施.TabIndex = 0
        Me.radio実施.TabStop = True
        Me.radio実施.Text = "実施"
        Me.radio実施.UseVisualStyleBackColor = True
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.LightGray
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel8.Controls.Add(Me.Label5)
        Me.Panel8.Location = New System.Drawing.Point(4, 84)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(96, 27)
        Me.Panel8.TabIndex = 7
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(7, 7)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(53, 12)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "実施状況"
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.SystemColors.Control
        Me.Panel9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel9.Controls.Add(Me.hist中止理由)
        Me.Panel9.Location = New System.Drawing.Point(99, 110)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(456, 29)
        Me.Panel9.TabIndex = 10
        '
        'hist中止理由
        '
        Me.hist中止理由._MyMax漢字文字数 = 100
        Me.hist中止理由._Myかな漢字モード = True
        Me.hist中止理由._Myかな漢字モード_半角カタカナ固定 = False
        Me.hist中止理由._Myツールチップ = Nothing
        Me.hist中止理由._Myデータ取得または設定 = ""
        Me.hist中止理由._Myヒストリ項目名 = "機能訓練記録_中止理由"
        Me.hist中止理由.BackColor = System.Drawing.Color.White
        Me.hist中止理由.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.hist中止理由.Location = New System.Drawing.Point(5, 4)
        Me.hist中止理由.Name = "hist中止理由"
        Me.hist中止理由.Size = New System.Drawing.Size(428, 20)
        Me.hist中止理由.TabIndex = 0
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.Color.LightGray
        Me.Panel10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel10.Controls.Add(Me.Label6)
        Me.Panel10.Location = New System.Drawing.Point(4, 110)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(96, 29)
        Me.Panel10.TabIndex = 9
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(7, 7)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(53, 12)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "中止理由"
        '
        'Panel11
        '
        Me.Panel11.BackColor = System.Drawing.SystemColors.Control
        Me.Panel11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel11.Controls.Add(Me.Label2)
        Me.Panel11.Controls.Add(Me.tim終了時刻)
        Me.Panel11.Controls.Add(Me.tim開始時刻)
        Me.Panel11.Location = New System.Drawing.Point(99, 138)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(456, 29)
        Me.Panel11.TabIndex = 12
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(49, 7)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(17, 12)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "～"
        '
        'tim終了時刻
        '
        Me.tim終了時刻.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.tim終了時刻.Location = New System.Drawing.Point(74, 5)
        Me.tim終了時刻.Name = "tim終了時刻"
        Me.tim終了時刻.Size = New System.Drawing.Size(38, 19)
        Me.tim終了時刻.TabIndex = 1
        '
        'tim開始時刻
        '
        Me.tim開始時刻.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.tim開始時刻.Location = New System.Drawing.Point(5, 5)
        Me.tim開始時刻.Name = "tim開始時刻"
        Me.tim開始時刻.Size = New System.Drawing.Size(38, 19)
        Me.tim開始時刻.TabIndex = 0
        '
        'Panel12
        '
        Me.Panel12.BackColor = System.Drawing.Color.LightGray
        Me.Panel12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel12.Controls.Add(Me.Label7)
        Me.Panel12.Location = New System.Drawing.Point(4, 138)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(96, 29)
        Me.Panel12.TabIndex = 11
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(7, 7)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(29, 12)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "時間"
        '
        'Panel13
        '
        Me.Panel13.BackColor = System.Drawing.SystemColors.Control
        Me.Panel13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel13.Controls.Add(Me.cmb目標_強度)
        Me.Panel13.Controls.Add(Me.cmb目標_量)
        Me.Panel13.Controls.Add(Me.cmb目標_セット数)
        Me.Panel13.Controls.Add(Me.lbl単位_セット)
        Me.Panel13.Controls.Add(Me.lbl単位_強度)
        Me.Panel13.Controls.Add(Me.lbl単位_量)
        Me.Panel13.Location = New System.Drawing.Point(99, 194)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(456, 29)
        Me.Panel13.TabIndex = 14
        '
        'cmb目標_強度
        '
        Me.cmb目標_強度.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb目標_強度.FormattingEnabled = True
        Me.cmb目標_強度.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb目標_強度.Location = New System.Drawing.Point(3, 4)
        Me.cmb目標_強度.Name = "cmb目標_強度"
        Me.cmb目標_強度.Size = New System.Drawing.Size(87, 20)
        Me.cmb目標_強度.TabIndex = 6
        '
        'cmb目標_量
        '
        Me.cmb目標_量.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb目標_量.FormattingEnabled = True
        Me.cmb目標_量.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb目標_量.Location = New System.Drawing.Point(154, 5)
        Me.cmb目標_量.Name = "cmb目標_量"
        Me.cmb目標_量.Size = New System.Drawing.Size(87, 20)
        Me.cmb目標_量.TabIndex = 7
        '
        'cmb目標_セット数
        '
        Me.cmb目標_セット数.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb目標_セット数.FormattingEnabled = True
        Me.cmb目標_セット数.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb目標_セット数.Location = New System.Drawing.Point(301, 4)
        Me.cmb目標_セット数.Name = "cmb目標_セット数"
        Me.cmb目標_セット数.Size = New System.Drawing.Size(87, 20)
        Me.cmb目標_セット数.TabIndex = 8
        '
        'lbl単位_セット
        '
        Me.lbl単位_セット.AutoSize = True
        Me.lbl単位_セット.Location = New System.Drawing.Point(390, 8)
        Me.lbl単位_セット.Name = "lbl単位_セット"
        Me.lbl単位_セット.Size = New System.Drawing.Size(57, 12)
        Me.lbl単位_セット.TabIndex = 4
        Me.lbl単位_セット.Text = "たちつてと。"
        '
        'lbl単位_強度
        '
        Me.lbl単位_強度.AutoSize = True
        Me.lbl単位_強度.Location = New System.Drawing.Point(94, 8)
        Me.lbl単位_強度.Name = "lbl単位_強度"
        Me.lbl単位_強度.Size = New System.Drawing.Size(59, 12)
        Me.lbl単位_強度.TabIndex = 0
        Me.lbl単位_強度.Text = "さしすせそ。"
        '
        'lbl単位_量
        '
        Me.lbl単位_量.AutoSize = True
        Me.lbl単位_量.Location = New System.Drawing.Point(244, 9)
        Me.lbl単位_量.Name = "lbl単位_量"
        Me.lbl単位_量.Size = New System.Drawing.Size(56, 12)
        Me.lbl単位_量.TabIndex = 2
        Me.lbl単位_量.Text = "かきくけこ。"
        '
        'Panel14
        '
        Me.Panel14.BackColor = System.Drawing.Color.LightGray
        Me.Panel14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel14.Controls.Add(Me.lbl実施回数)
        Me.Panel14.Location = New System.Drawing.Point(4, 194)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(96, 29)
        Me.Panel14.TabIndex = 13
        '
        'lbl実施回数
        '
        Me.lbl実施回数.AutoSize = True
        Me.lbl実施回数.Location = New System.Drawing.Point(7, 7)
        Me.lbl実施回数.Name = "lbl実施回数"
        Me.lbl実施回数.Size = New System.Drawing.Size(53, 12)
        Me.lbl実施回数.TabIndex = 0
        Me.lbl実施回数.Text = "実施回数"
        '
        'pnlボルグスケール
        '
        Me.pnlボルグスケール.BackColor = System.Drawing.SystemColors.Control
        Me.pnlボルグスケール.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlボルグスケール.Controls.Add(Me.cmbボルグスケール)
        Me.pnlボルグスケール.Location = New System.Drawing.Point(99, 222)
        Me.pnlボルグスケール.Name = "pnlボルグスケール"
        Me.pnlボルグスケール.Size = New System.Drawing.Size(456, 29)
        Me.pnlボルグスケール.TabIndex = 16
        '
        'cmbボルグスケール
        '
        Me.cmbボルグスケール.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbボルグスケール.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbボルグスケール.FormattingEnabled = True
        Me.cmbボルグスケール.Location = New System.Drawing.Point(6, 3)
        Me.cmbボルグスケール.Name = "cmbボルグスケール"
        Me.cmbボルグスケール.Size = New System.Drawing.Size(125, 20)
        Me.cmbボルグスケール.TabIndex = 24
        '
        'pnl見出し_ボルグスケール
        '
        Me.pnl見出し_ボルグスケール.BackColor = System.Drawing.Color.LightGray
        Me.pnl見出し_ボルグスケール.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl見出し_ボルグスケール.Controls.Add(Me.lblボルグスケール)
        Me.pnl見出し_ボルグスケール.Location = New System.Drawing.Point(4, 222)
        Me.pnl見出し_ボルグスケール.Name = "pnl見出し_ボルグスケール"
        Me.pnl見出し_ボルグスケール.Size = New System.Drawing.Size(96, 29)
        Me.pnl見出し_ボルグスケール.TabIndex = 15
        '
        'lblボルグスケール
        '
        Me.lblボルグスケール.AutoSize = True
        Me.lblボルグスケール.Location = New System.Drawing.Point(7, 7)
        Me.lblボルグスケール.Name = "lblボルグスケール"
        Me.lblボルグスケール.Size = New System.Drawing.Size(72, 12)
        Me.lblボルグスケール.TabIndex = 0
        Me.lblボルグスケール.Text = "ボルグスケール"
        '
        'pnlメモ
        '
        Me.pnlメモ.BackColor = System.Drawing.SystemColors.Control
        Me.pnlメモ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlメモ.Controls.Add(Me.txt特記事項)
        Me.pnlメモ.Location = New System.Drawing.Point(99, 278)
        Me.pnlメモ.Name = "pnlメモ"
        Me.pnlメモ.Size = New System.Drawing.Size(456, 141)
        Me.pnlメモ.TabIndex = 18
        '
        'txt特記事項
        '
        Me.txt特記事項.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt特記事項.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt特記事項.Location = New System.Drawing.Point(10, 7)
        Me.txt特記事項.MaxLength = 60
        Me.txt特記事項.Multiline = True
        Me.txt特記事項.Name = "txt特記事項"
        Me.txt特記事項.Size = New System.Drawing.Size(428, 127)
        Me.txt特記事項.TabIndex = 1
        Me.txt特記事項.Text = "１２３４５６７８９あ１２３４５６７８９い１２３４５６７８９う１２３４５" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "2行目" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "3行目" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "4行目" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "5行目" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "6行目" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "7行目" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "8行目" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "9行目" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "10行目"
        '
        'pnl見出し_メモ
        '
        Me.pnl見出し_メモ.BackColor = System.Drawing.Color.LightGray
        Me.pnl見出し_メモ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl見出し_メモ.Controls.Add(Me.Label11)
        Me.pnl見出し_メモ.Location = New System.Drawing.Point(4, 278)
        Me.pnl見出し_メモ.Name = "pnl見出し_メモ"
        Me.pnl見出し_メモ.Size = New System.Drawing.Size(96, 141)
        Me.pnl見出し_メモ.TabIndex = 17
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(7, 7)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(22, 12)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "メモ"
        '
        'pnl達成度
        '
        Me.pnl達成度.BackColor = System.Drawing.SystemColors.Control
        Me.pnl達成度.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl達成度.Controls.Add(Me.cmb達成度)
        Me.pnl達成度.Location = New System.Drawing.Point(99, 250)
        Me.pnl達成度.Name = "pnl達成度"
        Me.pnl達成度.Size = New System.Drawing.Size(456, 29)
        Me.pnl達成度.TabIndex = 20
        '
        'cmb達成度
        '
        Me.cmb達成度.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb達成度.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb達成度.FormattingEnabled = True
        Me.cmb達成度.Location = New System.Drawing.Point(6, 4)
        Me.cmb達成度.Name = "cmb達成度"
        Me.cmb達成度.Size = New System.Drawing.Size(60, 20)
        Me.cmb達成度.TabIndex = 25
        '
        'pnl見出し_達成度
        '
        Me.pnl見出し_達成度.BackColor = System.Drawing.Color.LightGray
        Me.pnl見出し_達成度.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl見出し_達成度.Controls.Add(Me.lbl達成度)
        Me.pnl見出し_達成度.Location = New System.Drawing.Point(4, 250)
        Me.pnl見出し_達成度.Name = "pnl見出し_達成度"
        Me.pnl見出し_達成度.Size = New System.Drawing.Size(96, 29)
        Me.pnl見出し_達成度.TabIndex = 19
        '
        'lbl達成度
        '
        Me.lbl達成度.AutoSize = True
        Me.lbl達成度.Location = New System.Drawing.Point(7, 9)
        Me.lbl達成度.Name = "lbl達成度"
        Me.lbl達成度.Size = New System.Drawing.Size(41, 12)
        Me.lbl達成度.TabIndex = 0
        Me.lbl達成度.Text = "達成度"
        '
        'Panel21
        '
        Me.Panel21.BackColor = System.Drawing.SystemColors.Control
        Me.Panel21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel21.Controls.Add(Me.lbl単位_目標_セット)
        Me.Panel21.Controls.Add(Me.lbl単位_目標_強度)
        Me.Panel21.Controls.Add(Me.lbl目標_セット)
        Me.Panel21.Controls.Add(Me.lbl目標_量)
        Me.Panel21.Controls.Add(Me.lbl目標_強度)
        Me.Panel21.Controls.Add(Me.lbl単位_目標_量)
        Me.Panel21.Location = New System.Drawing.Point(99, 166)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(456, 29)
        Me.Panel21.TabIndex = 22
        '
        'lbl単位_目標_セット
        '
        Me.lbl単位_目標_セット.AutoSize = True
        Me.lbl単位_目標_セット.Location = New System.Drawing.Point(390, 8)
        Me.lbl単位_目標_セット.Name = "lbl単位_目標_セット"
        Me.lbl単位_目標_セット.Size = New System.Drawing.Size(59, 12)
        Me.lbl単位_目標_セット.TabIndex = 4
        Me.lbl単位_目標_セット.Text = "あいうえお。"
        '
        'lbl単位_目標_強度
        '
        Me.lbl単位_目標_強度.AutoSize = True
        Me.lbl単位_目標_強度.Location = New System.Drawing.Point(94, 8)
        Me.lbl単位_目標_強度.Name = "lbl単位_目標_強度"
        Me.lbl単位_目標_強度.Size = New System.Drawing.Size(17, 12)
        Me.lbl単位_目標_強度.TabIndex = 0
        Me.lbl単位_目標_強度.Text = "㎏"
        '
        'lbl目標_セット
        '
        Me.lbl目標_セット.Location = New System.Drawing.Point(312, 7)
        Me.lbl目標_セット.Name = "lbl目標_セット"
        Me.lbl目標_セット.Size = New System.Drawing.Size(65, 12)
        Me.lbl目標_セット.TabIndex = 11
        Me.lbl目標_セット.Text = "1"
        Me.lbl目標_セット.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl目標_量
        '
        Me.lbl目標_量.Location = New System.Drawing.Point(165, 8)
        Me.lbl目標_量.Name = "lbl目標_量"
        Me.lbl目標_量.Size = New System.Drawing.Size(65, 12)
        Me.lbl目標_量.TabIndex = 10
        Me.lbl目標_量.Text = "1"
        Me.lbl目標_量.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl目標_強度
        '
        Me.lbl目標_強度.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl目標_強度.Location = New System.Drawing.Point(17, 8)
        Me.lbl目標_強度.Name = "lbl目標_強度"
        Me.lbl目標_強度.Size = New System.Drawing.Size(65, 12)
        Me.lbl目標_強度.TabIndex = 9
        Me.lbl目標_強度.Text = "1234567890"
        Me.lbl目標_強度.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl単位_目標_量
        '
        Me.lbl単位_目標_量.AutoSize = True
        Me.lbl単位_目標_量.Location = New System.Drawing.Point(244, 8)
        Me.lbl単位_目標_量.Name = "lbl単位_目標_量"
        Me.lbl単位_目標_量.Size = New System.Drawing.Size(17, 12)
        Me.lbl単位_目標_量.TabIndex = 2
        Me.lbl単位_目標_量.Text = "回"
        '
        'Panel22
        '
        Me.Panel22.BackColor = System.Drawing.Color.LightGray
        Me.Panel22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel22.Controls.Add(Me.lbl目標回数)
        Me.Panel22.Location = New System.Drawing.Point(4, 166)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(96, 29)
        Me.Panel22.TabIndex = 21
        '
        'lbl目標回数
        '
        Me.lbl目標回数.AutoSize = True
        Me.lbl目標回数.Location = New System.Drawing.Point(7, 7)
        Me.lbl目標回数.Name = "lbl目標回数"
        Me.lbl目標回数.Size = New System.Drawing.Size(53, 12)
        Me.lbl目標回数.TabIndex = 0
        Me.lbl目標回数.Text = "目標回数"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Location = New System.Drawing.Point(8, 34)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(568, 449)
        Me.TabControl1.TabIndex = 23
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Panel5)
        Me.TabPage1.Controls.Add(Me.Panel6)
        Me.TabPage1.Controls.Add(Me.Panel2)
        Me.TabPage1.Controls.Add(Me.pnlメモ)
        Me.TabPage1.Controls.Add(Me.Panel21)
        Me.TabPage1.Controls.Add(Me.pnl見出し_メモ)
        Me.TabPage1.Controls.Add(Me.Panel1)
        Me.TabPage1.Controls.Add(Me.pnl達成度)
        Me.TabPage1.Controls.Add(Me.Panel22)
        Me.TabPage1.Controls.Add(Me.Panel7)
        Me.TabPage1.Controls.Add(Me.Panel8)
        Me.TabPage1.Controls.Add(Me.pnlボルグスケール)
        Me.TabPage1.Controls.Add(Me.pnl見出し_達成度)
        Me.TabPage1.Controls.Add(Me.Panel13)
        Me.TabPage1.Controls.Add(Me.Panel10)
        Me.TabPage1.Controls.Add(Me.Panel11)
        Me.TabPage1.Controls.Add(Me.Panel12)
        Me.TabPage1.Controls.Add(Me.Panel9)
        Me.TabPage1.Controls.Add(Me.Panel14)
        Me.TabPage1.Controls.Add(Me.pnl見出し_ボルグスケール)
        Me.TabPage1.Controls.Add(Me.Panel3)
        Me.TabPage1.Controls.Add(Me.Panel4)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(560, 423)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "訓練記録"
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.SystemColors.Control
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.lblカテゴリ2)
        Me.Panel5.Location = New System.Drawing.Point(99, 32)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(456, 27)
        Me.Panel5.TabIndex = 26
        '
        'lblカテゴリ2
        '
        Me.lblカテゴリ2.AutoSize = True
        Me.lblカテゴリ2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblカテゴリ2.Location = New System.Drawing.Point(3, 7)
        Me.lblカテゴリ2.Name = "lblカテゴリ2"
        Me.lblカテゴリ2.Size = New System.Drawing.Size(53, 12)
        Me.lblカテゴリ2.TabIndex = 0
        Me.lblカテゴリ2.Text = "カテゴリ"
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.LightGray
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.Label8)
        Me.Panel6.Location = New System.Drawing.Point(4, 32)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(96, 27)
        Me.Panel6.TabIndex = 25
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(7, 7)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(47, 12)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "カテゴリ２"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.SystemColors.Control
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.lblカテゴリ1)
        Me.Panel3.Location = New System.Drawing.Point(99, 6)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(456, 27)
        Me.Panel3.TabIndex = 24
        '
        'lblカテゴリ1
        '
        Me.lblカテゴリ1.AutoSize = True
        Me.lblカテゴリ1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblカテゴリ1.Location = New System.Drawing.Point(3, 7)
        Me.lblカテゴリ1.Name = "lblカテゴリ1"
        Me.lblカテゴリ1.Size = New System.Drawing.Size(53, 12)
        Me.lblカテゴリ1.TabIndex = 0
        Me.lblカテゴリ1.Text = "カテゴリ"
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.LightGray
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.Label4)
        Me.Panel4.Location = New System.Drawing.Point(4, 6)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(96, 27)
        Me.Panel4.TabIndex = 23
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(7, 7)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(47, 12)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "カテゴリ１"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.txtメニューの特記)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(560, 423)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "メニューの特記"
        '
        'txtメニューの特記
        '
        Me.txtメニューの特記.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtメニューの特記.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtメニューの特記.Location = New System.Drawing.Point(6, 6)
        Me.txtメニューの特記.Multiline = True
        Me.txtメニューの特記.Name = "txtメニューの特記"
        Me.txtメニューの特記.ReadOnly = True
        Me.txtメニューの特記.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtメニューの特記.Size = New System.Drawing.Size(428, 77)
        Me.txtメニューの特記.TabIndex = 5
        Me.txtメニューの特記.Tag = "特記事項,varchar"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.txt個人の特記)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(560, 423)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "個人の特記"
        '
        'txt個人の特記
        '
        Me.txt個人の特記.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txt個人の特記.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt個人の特記.Location = New System.Drawing.Point(6, 6)
        Me.txt個人の特記.Multiline = True
        Me.txt個人の特記.Name = "txt個人の特記"
        Me.txt個人の特記.ReadOnly = True
        Me.txt個人の特記.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txt個人の特記.Size = New System.Drawing.Size(428, 77)
        Me.txt個人の特記.TabIndex = 5
        Me.txt個人の特記.Tag = ""
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(376, 18)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 12)
        Me.Label3.TabIndex = 24
        Me.Label3.Text = "報告者名"
        '
        'MyCombo職員情報1
        '
        Me.MyCombo職員情報1._Isリスト先頭に空行あり = True
        Me.MyCombo職員情報1._Selected職員Key = ""
        Me.MyCombo職員情報1._指定サービス種類 = 0
        Me.MyCombo職員情報1._空行のキャプション = ""
        Me.MyCombo職員情報1.BackColor = System.Drawing.Color.White
        Me.MyCombo職員情報1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.MyCombo職員情報1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.MyCombo職員情報1.FormattingEnabled = True
        Me.MyCombo職員情報1.Location = New System.Drawing.Point(438, 12)
        Me.MyCombo職員情報1.Name = "MyCombo職員情報1"
        Me.MyCombo職員情報1.Size = New System.Drawing.Size(129, 23)
        Me.MyCombo職員情報1.TabIndex = 396
        Me.MyCombo職員情報1.Tag = ""
        '
        'dlg機能訓練記録_詳細設定
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(587, 528)
        Me.Controls.Add(Me.MyCombo職員情報1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlg機能訓練記録_詳細設定"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "機能訓練記録　詳細設定"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        Me.Panel14.ResumeLayout(False)
        Me.Panel14.PerformLayout()
        Me.pnlボルグスケール.ResumeLayout(False)
        Me.pnl見出し_ボルグスケール.ResumeLayout(False)
        Me.pnl見出し_ボルグスケール.PerformLayout()
        Me.pnlメモ.ResumeLayout(False)
        Me.pnlメモ.PerformLayout()
        Me.pnl見出し_メモ.ResumeLayout(False)
        Me.pnl見出し_メモ.PerformLayout()
        Me.pnl達成度.ResumeLayout(False)
        Me.pnl見出し_達成度.ResumeLayout(False)
        Me.pnl見出し_達成度.PerformLayout()
        Me.Panel21.ResumeLayout(False)
        Me.Panel21.PerformLayout()
        Me.Panel22.ResumeLayout(False)
        Me.Panel22.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lbl訓練内容 As System.Windows.Forms.Label
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents radio中止 As System.Windows.Forms.RadioButton
    Friend WithEvents radio実施 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents hist中止理由 As TelmeVik.MyHistoryCombo
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents tim終了時刻 As TelmeVik.MyTime
    Friend WithEvents tim開始時刻 As TelmeVik.MyTime
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents lbl単位_強度 As System.Windows.Forms.Label
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents lbl実施回数 As System.Windows.Forms.Label
    Friend WithEvents lbl単位_セット As System.Windows.Forms.Label
    Friend WithEvents lbl単位_量 As System.Windows.Forms.Label
    Friend WithEvents pnlボルグスケール As System.Windows.Forms.Panel
    Friend WithEvents pnl見出し_ボルグスケール As System.Windows.Forms.Panel
    Friend WithEvents lblボルグスケール As System.Windows.Forms.Label
    Friend WithEvents pnlメモ As System.Windows.Forms.Panel
    Friend WithEvents txt特記事項 As System.Windows.Forms.TextBox
    Friend WithEvents pnl見出し_メモ As System.Windows.Forms.Panel
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents pnl達成度 As System.Windows.Forms.Panel
    Friend WithEvents pnl見出し_達成度 As System.Windows.Forms.Panel
    Friend WithEvents lbl達成度 As System.Windows.Forms.Label
    Friend WithEvents cmb目標_強度 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb目標_量 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb目標_セット数 As System.Windows.Forms.ComboBox
    Friend WithEvents Panel21 As System.Windows.Forms.Panel
    Friend WithEvents lbl目標_セット As System.Windows.Forms.Label
    Friend WithEvents lbl目標_量 As System.Windows.Forms.Label
    Friend WithEvents lbl目標_強度 As System.Windows.Forms.Label
    Friend WithEvents lbl単位_目標_セット As System.Windows.Forms.Label
    Friend WithEvents lbl単位_目標_量 As System.Windows.Forms.Label
    Friend WithEvents lbl単位_目標_強度 As System.Windows.Forms.Label
    Friend WithEvents Panel22 As System.Windows.Forms.Panel
    Friend WithEvents lbl目標回数 As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents txtメニューの特記 As System.Windows.Forms.TextBox
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents txt個人の特記 As System.Windows.Forms.TextBox
    Friend WithEvents cmbボルグスケール As System.Windows.Forms.ComboBox
    Friend WithEvents cmb達成度 As System.Windows.Forms.ComboBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents lblカテゴリ1 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btnクリア As System.Windows.Forms.Button
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents lblカテゴリ2 As System.Windows.Forms.Label
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents MyCombo職員情報1 As TelmeVik.MyCombo職員情報
End Class
