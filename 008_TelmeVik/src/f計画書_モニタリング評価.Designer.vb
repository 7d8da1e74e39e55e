<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f計画書_モニタリング評価
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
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
        Me.lbl合計 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.lbl計画書1作成日 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.cmbモニタリング作成日 = New System.Windows.Forms.ComboBox
        Me.中止日付 = New System.Windows.Forms.Label
        Me.gb評価総括 = New System.Windows.Forms.GroupBox
        Me.txt評価総括 = New TelmeVik.TransTextbox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.rb連絡調整_有り = New System.Windows.Forms.RadioButton
        Me.rb連絡調整_なし = New System.Windows.Forms.RadioButton
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.rb再アセスメント_有り = New System.Windows.Forms.RadioButton
        Me.rb再アセスメント_なし = New System.Windows.Forms.RadioButton
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.rbプラン変更_有り = New System.Windows.Forms.RadioButton
        Me.rbプラン変更_なし = New System.Windows.Forms.RadioButton
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.btn削除 = New System.Windows.Forms.Button
        Me.btn新規 = New System.Windows.Forms.Button
        Me.btn印刷 = New System.Windows.Forms.Button
        Me.btn保存 = New System.Windows.Forms.Button
        Me.Tabサービス実施状況 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.gb満足度 = New System.Windows.Forms.GroupBox
        Me.txtモニタリング_満足度 = New TelmeVik.TransTextbox
        Me.rb満足度_無関心 = New System.Windows.Forms.RadioButton
        Me.rb満足度_一部 = New System.Windows.Forms.RadioButton
        Me.rb満足度_ほぼ = New System.Windows.Forms.RadioButton
        Me.Myモニタリング_サービス評価パネル1 = New TelmeVik.Myモニタリング_サービス評価パネル
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.txt新しいニーズ = New TelmeVik.TransTextbox
        Me.rbニーズ_有り = New System.Windows.Forms.RadioButton
        Me.rbニーズ_なし = New System.Windows.Forms.RadioButton
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.rb生活環境_悪い = New System.Windows.Forms.RadioButton
        Me.txt生活変化 = New TelmeVik.TransTextbox
        Me.rb生活環境_良い = New System.Windows.Forms.RadioButton
        Me.rb生活環境_なし = New System.Windows.Forms.RadioButton
        Me.gb家族 = New System.Windows.Forms.GroupBox
        Me.txt家族変化 = New TelmeVik.TransTextbox
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.rb負担変化_悪い = New System.Windows.Forms.RadioButton
        Me.rb負担変化_良い = New System.Windows.Forms.RadioButton
        Me.rb負担変化_なし = New System.Windows.Forms.RadioButton
        Me.Label9 = New System.Windows.Forms.Label
        Me.Panel10 = New System.Windows.Forms.Panel
        Me.rb環境変化_悪い = New System.Windows.Forms.RadioButton
        Me.rb環境変化_良い = New System.Windows.Forms.RadioButton
        Me.rb環境変化_なし = New System.Windows.Forms.RadioButton
        Me.Label10 = New System.Windows.Forms.Label
        Me.gb本人 = New System.Windows.Forms.GroupBox
        Me.txt本人変化 = New TelmeVik.TransTextbox
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.rb精神変化_悪い = New System.Windows.Forms.RadioButton
        Me.rb精神変化_良い = New System.Windows.Forms.RadioButton
        Me.rb精神変化_なし = New System.Windows.Forms.RadioButton
        Me.Label8 = New System.Windows.Forms.Label
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.rb身体変化_悪い = New System.Windows.Forms.RadioButton
        Me.rb身体変化_良い = New System.Windows.Forms.RadioButton
        Me.rb身体変化_なし = New System.Windows.Forms.RadioButton
        Me.Label4 = New System.Windows.Forms.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.Myモニタリング_目標別評価パネル1 = New TelmeVik.Myモニタリング_目標別評価パネル
        Me.Label6 = New System.Windows.Forms.Label
        Me.Pnl評価総括 = New System.Windows.Forms.Panel
        Me.Date作成年月日 = New TelmeVik.MyDate
        Me.My利用者パネル1 = New TelmeVik.My利用者パネル
        Me.My居宅_計画書PageButton1 = New TelmeVik.My居宅_計画書PageButton
        Me.GroupBox1.SuspendLayout()
        Me.gb評価総括.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tabサービス実施状況.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.gb満足度.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.gb家族.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.gb本人.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.Pnl評価総括.SuspendLayout()
        Me.SuspendLayout()
        '
        'lbl合計
        '
        Me.lbl合計.AutoSize = True
        Me.lbl合計.MinimumSize = New System.Drawing.Size(1, 1)
        Me.lbl合計.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lbl合計.Location = New System.Drawing.Point(912, 577)
        Me.lbl合計.Name = "lbl合計"
        Me.lbl合計.Size = New System.Drawing.Size(0, 12)
        Me.lbl合計.TabIndex = 8
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.GroupBox1.Controls.Add(Me.lbl計画書1作成日)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.cmbモニタリング作成日)
        Me.GroupBox1.Controls.Add(Me.中止日付)
        Me.GroupBox1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Location = New System.Drawing.Point(728, 72)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(249, 83)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "モニタリングと評価"
        '
        'lbl計画書1作成日
        '
        Me.lbl計画書1作成日.AutoSize = True
        Me.lbl計画書1作成日.BackColor = System.Drawing.Color.Transparent
        Me.lbl計画書1作成日.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl計画書1作成日.ForeColor = System.Drawing.Color.Black
        Me.lbl計画書1作成日.Location = New System.Drawing.Point(133, 62)
        Me.lbl計画書1作成日.Name = "lbl計画書1作成日"
        Me.lbl計画書1作成日.Size = New System.Drawing.Size(49, 13)
        Me.lbl計画書1作成日.TabIndex = 3
        Me.lbl計画書1作成日.Text = "Label1"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(6, 62)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(126, 13)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "計画書(1)作成日："
        '
        'cmbモニタリング作成日
        '
        Me.cmbモニタリング作成日.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbモニタリング作成日.FormattingEnabled = True
        Me.cmbモニタリング作成日.Location = New System.Drawing.Point(6, 30)
        Me.cmbモニタリング作成日.Name = "cmbモニタリング作成日"
        Me.cmbモニタリング作成日.Size = New System.Drawing.Size(199, 20)
        Me.cmbモニタリング作成日.TabIndex = 0
        '
        '中止日付
        '
        Me.中止日付.AutoSize = True
        Me.中止日付.ForeColor = System.Drawing.Color.Black
        Me.中止日付.Location = New System.Drawing.Point(6, 15)
        Me.中止日付.Name = "中止日付"
        Me.中止日付.Size = New System.Drawing.Size(167, 12)
        Me.中止日付.TabIndex = 1
        Me.中止日付.Text = "計画書No - 作成回数・作成日"
        '
        'gb評価総括
        '
        Me.gb評価総括.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.gb評価総括.Controls.Add(Me.txt評価総括)
        Me.gb評価総括.Controls.Add(Me.Panel2)
        Me.gb評価総括.Controls.Add(Me.Panel1)
        Me.gb評価総括.Controls.Add(Me.Panel3)
        Me.gb評価総括.Controls.Add(Me.Label3)
        Me.gb評価総括.Controls.Add(Me.Label2)
        Me.gb評価総括.Controls.Add(Me.Label1)
        Me.gb評価総括.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gb評価総括.Location = New System.Drawing.Point(7, 6)
        Me.gb評価総括.Name = "gb評価総括"
        Me.gb評価総括.Size = New System.Drawing.Size(907, 81)
        Me.gb評価総括.TabIndex = 7
        Me.gb評価総括.TabStop = False
        Me.gb評価総括.Text = "モニタリング評価総括・考察"
        '
        'txt評価総括
        '
        Me.txt評価総括._BackColor = System.Drawing.SystemColors.Window
        Me.txt評価総括._hasMaxHeight = False
        Me.txt評価総括._MyText = ""
        Me.txt評価総括._ReadOnly = False
        Me.txt評価総括.Location = New System.Drawing.Point(263, 19)
        Me.txt評価総括.MaxLength = 32767
        Me.txt評価総括.Name = "txt評価総括"
        Me.txt評価総括.Size = New System.Drawing.Size(634, 48)
        Me.txt評価総括.TabIndex = 7
        Me.txt評価総括.Tag = "評価_考察,varchar,1000"
        Me.txt評価総括.入力行数 = 2
        Me.txt評価総括.行数 = 3
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.rb連絡調整_有り)
        Me.Panel2.Controls.Add(Me.rb連絡調整_なし)
        Me.Panel2.Location = New System.Drawing.Point(153, 55)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(104, 21)
        Me.Panel2.TabIndex = 2
        '
        'rb連絡調整_有り
        '
        Me.rb連絡調整_有り.AutoSize = True
        Me.rb連絡調整_有り.Location = New System.Drawing.Point(54, 4)
        Me.rb連絡調整_有り.Name = "rb連絡調整_有り"
        Me.rb連絡調整_有り.Size = New System.Drawing.Size(47, 16)
        Me.rb連絡調整_有り.TabIndex = 1
        Me.rb連絡調整_有り.TabStop = True
        Me.rb連絡調整_有り.Tag = "連絡・調整の必要性,varchar,10,有り"
        Me.rb連絡調整_有り.Text = "有り"
        Me.rb連絡調整_有り.UseVisualStyleBackColor = True
        '
        'rb連絡調整_なし
        '
        Me.rb連絡調整_なし.AutoSize = True
        Me.rb連絡調整_なし.Location = New System.Drawing.Point(6, 4)
        Me.rb連絡調整_なし.Name = "rb連絡調整_なし"
        Me.rb連絡調整_なし.Size = New System.Drawing.Size(47, 16)
        Me.rb連絡調整_なし.TabIndex = 0
        Me.rb連絡調整_なし.TabStop = True
        Me.rb連絡調整_なし.Tag = "連絡・調整の必要性,varchar,10,なし"
        Me.rb連絡調整_なし.Text = "なし"
        Me.rb連絡調整_なし.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.rb再アセスメント_有り)
        Me.Panel1.Controls.Add(Me.rb再アセスメント_なし)
        Me.Panel1.Location = New System.Drawing.Point(153, 35)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(104, 21)
        Me.Panel1.TabIndex = 1
        '
        'rb再アセスメント_有り
        '
        Me.rb再アセスメント_有り.AutoSize = True
        Me.rb再アセスメント_有り.Location = New System.Drawing.Point(54, 4)
        Me.rb再アセスメント_有り.Name = "rb再アセスメント_有り"
        Me.rb再アセスメント_有り.Size = New System.Drawing.Size(47, 16)
        Me.rb再アセスメント_有り.TabIndex = 1
        Me.rb再アセスメント_有り.TabStop = True
        Me.rb再アセスメント_有り.Tag = "再アセスメントの必要性,varchar,10,有り"
        Me.rb再アセスメント_有り.Text = "有り"
        Me.rb再アセスメント_有り.UseVisualStyleBackColor = True
        '
        'rb再アセスメント_なし
        '
        Me.rb再アセスメント_なし.AutoSize = True
        Me.rb再アセスメント_なし.Location = New System.Drawing.Point(6, 4)
        Me.rb再アセスメント_なし.Name = "rb再アセスメント_なし"
        Me.rb再アセスメント_なし.Size = New System.Drawing.Size(47, 16)
        Me.rb再アセスメント_なし.TabIndex = 0
        Me.rb再アセスメント_なし.TabStop = True
        Me.rb再アセスメント_なし.Tag = "再アセスメントの必要性,varchar,10,なし"
        Me.rb再アセスメント_なし.Text = "なし"
        Me.rb再アセスメント_なし.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.rbプラン変更_有り)
        Me.Panel3.Controls.Add(Me.rbプラン変更_なし)
        Me.Panel3.Location = New System.Drawing.Point(153, 15)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(104, 21)
        Me.Panel3.TabIndex = 0
        '
        'rbプラン変更_有り
        '
        Me.rbプラン変更_有り.AutoSize = True
        Me.rbプラン変更_有り.Location = New System.Drawing.Point(54, 4)
        Me.rbプラン変更_有り.Name = "rbプラン変更_有り"
        Me.rbプラン変更_有り.Size = New System.Drawing.Size(47, 16)
        Me.rbプラン変更_有り.TabIndex = 1
        Me.rbプラン変更_有り.Tag = "プラン変更の必要性,varchar,10,有り"
        Me.rbプラン変更_有り.Text = "有り"
        Me.rbプラン変更_有り.UseVisualStyleBackColor = True
        '
        'rbプラン変更_なし
        '
        Me.rbプラン変更_なし.AutoSize = True
        Me.rbプラン変更_なし.Location = New System.Drawing.Point(6, 4)
        Me.rbプラン変更_なし.Name = "rbプラン変更_なし"
        Me.rbプラン変更_なし.Size = New System.Drawing.Size(47, 16)
        Me.rbプラン変更_なし.TabIndex = 0
        Me.rbプラン変更_なし.TabStop = True
        Me.rbプラン変更_なし.Tag = "プラン変更の必要性,varchar,10,なし"
        Me.rbプラン変更_なし.Text = "なし"
        Me.rbプラン変更_なし.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(11, 60)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(113, 12)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "連絡・調整の必要性"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(11, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(137, 12)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "再アセスメントの必要性"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(10, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(113, 12)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "プラン変更の必要性"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Image = My.Resources.Resources.背景_2_計画
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(1020, 667)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'btn削除
        '
        Me.btn削除.ForeColor = System.Drawing.Color.Black
        Me.btn削除.Location = New System.Drawing.Point(928, 44)
        Me.btn削除.Name = "btn削除"
        Me.btn削除.Size = New System.Drawing.Size(49, 22)
        Me.btn削除.TabIndex = 3
        Me.btn削除.Tag = "削除"
        Me.btn削除.Text = "削除"
        Me.btn削除.UseVisualStyleBackColor = True
        '
        'btn新規
        '
        Me.btn新規.ForeColor = System.Drawing.Color.Black
        Me.btn新規.Location = New System.Drawing.Point(736, 44)
        Me.btn新規.Name = "btn新規"
        Me.btn新規.Size = New System.Drawing.Size(58, 22)
        Me.btn新規.TabIndex = 0
        Me.btn新規.Tag = "新規"
        Me.btn新規.Text = "新規"
        Me.btn新規.UseVisualStyleBackColor = True
        '
        'btn印刷
        '
        Me.btn印刷.Location = New System.Drawing.Point(864, 44)
        Me.btn印刷.Name = "btn印刷"
        Me.btn印刷.Size = New System.Drawing.Size(58, 22)
        Me.btn印刷.TabIndex = 2
        Me.btn印刷.Tag = "印刷"
        Me.btn印刷.Text = "印刷"
        Me.btn印刷.UseVisualStyleBackColor = True
        '
        'btn保存
        '
        Me.btn保存.Location = New System.Drawing.Point(800, 44)
        Me.btn保存.Name = "btn保存"
        Me.btn保存.Size = New System.Drawing.Size(58, 22)
        Me.btn保存.TabIndex = 1
        Me.btn保存.Tag = "保存"
        Me.btn保存.Text = "保存"
        Me.btn保存.UseVisualStyleBackColor = True
        '
        'Tabサービス実施状況
        '
        Me.Tabサービス実施状況.Controls.Add(Me.TabPage1)
        Me.Tabサービス実施状況.Controls.Add(Me.TabPage4)
        Me.Tabサービス実施状況.Controls.Add(Me.TabPage2)
        Me.Tabサービス実施状況.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tabサービス実施状況.Location = New System.Drawing.Point(15, 175)
        Me.Tabサービス実施状況.Name = "Tabサービス実施状況"
        Me.Tabサービス実施状況.SelectedIndex = 0
        Me.Tabサービス実施状況.Size = New System.Drawing.Size(971, 379)
        Me.Tabサービス実施状況.TabIndex = 6
        '
        'TabPage1
        '
        Me.TabPage1.AutoScroll = True
        Me.TabPage1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.TabPage1.Controls.Add(Me.gb満足度)
        Me.TabPage1.Controls.Add(Me.Myモニタリング_サービス評価パネル1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(963, 353)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "サービスの実施状況と満足度"
        '
        'gb満足度
        '
        Me.gb満足度.Controls.Add(Me.txtモニタリング_満足度)
        Me.gb満足度.Controls.Add(Me.rb満足度_無関心)
        Me.gb満足度.Controls.Add(Me.rb満足度_一部)
        Me.gb満足度.Controls.Add(Me.rb満足度_ほぼ)
        Me.gb満足度.Location = New System.Drawing.Point(86, 261)
        Me.gb満足度.Name = "gb満足度"
        Me.gb満足度.Size = New System.Drawing.Size(739, 80)
        Me.gb満足度.TabIndex = 1
        Me.gb満足度.TabStop = False
        Me.gb満足度.Text = "サービスの満足度"
        '
        'txtモニタリング_満足度
        '
        Me.txtモニタリング_満足度._BackColor = System.Drawing.SystemColors.Window
        Me.txtモニタリング_満足度._hasMaxHeight = False
        Me.txtモニタリング_満足度._MyText = ""
        Me.txtモニタリング_満足度._ReadOnly = False
        Me.txtモニタリング_満足度.Location = New System.Drawing.Point(187, 14)
        Me.txtモニタリング_満足度.MaxLength = 32767
        Me.txtモニタリング_満足度.Name = "txtモニタリング_満足度"
        Me.txtモニタリング_満足度.Size = New System.Drawing.Size(546, 48)
        Me.txtモニタリング_満足度.TabIndex = 2
        Me.txtモニタリング_満足度.Tag = "サービスの満足度_考察,varchar,1000"
        Me.txtモニタリング_満足度.入力行数 = 2
        Me.txtモニタリング_満足度.行数 = 3
        '
        'rb満足度_無関心
        '
        Me.rb満足度_無関心.AutoSize = True
        Me.rb満足度_無関心.Location = New System.Drawing.Point(31, 56)
        Me.rb満足度_無関心.Name = "rb満足度_無関心"
        Me.rb満足度_無関心.Size = New System.Drawing.Size(155, 16)
        Me.rb満足度_無関心.TabIndex = 2
        Me.rb満足度_無関心.TabStop = True
        Me.rb満足度_無関心.Tag = "サービスの満足度,varchar,50,どちらでもない・無関心"
        Me.rb満足度_無関心.Text = "どちらでもない・無関心"
        Me.rb満足度_無関心.UseVisualStyleBackColor = True
        '
        'rb満足度_一部
        '
        Me.rb満足度_一部.AutoSize = True
        Me.rb満足度_一部.Location = New System.Drawing.Point(31, 36)
        Me.rb満足度_一部.Name = "rb満足度_一部"
        Me.rb満足度_一部.Size = New System.Drawing.Size(131, 16)
        Me.rb満足度_一部.TabIndex = 1
        Me.rb満足度_一部.TabStop = True
        Me.rb満足度_一部.Tag = "サービスの満足度,varchar,50,一部変更・改善希望"
        Me.rb満足度_一部.Text = "一部変更・改善希望"
        Me.rb満足度_一部.UseVisualStyleBackColor = True
        '
        'rb満足度_ほぼ
        '
        Me.rb満足度_ほぼ.AutoSize = True
        Me.rb満足度_ほぼ.Location = New System.Drawing.Point(31, 16)
        Me.rb満足度_ほぼ.Name = "rb満足度_ほぼ"
        Me.rb満足度_ほぼ.Size = New System.Drawing.Size(71, 16)
        Me.rb満足度_ほぼ.TabIndex = 0
        Me.rb満足度_ほぼ.TabStop = True
        Me.rb満足度_ほぼ.Tag = "サービスの満足度,varchar,50,ほぼ満足"
        Me.rb満足度_ほぼ.Text = "ほぼ満足"
        Me.rb満足度_ほぼ.UseVisualStyleBackColor = True
        '
        'Myモニタリング_サービス評価パネル1
        '
        Me.Myモニタリング_サービス評価パネル1.AutoSize = True
        Me.Myモニタリング_サービス評価パネル1.BackColor = System.Drawing.Color.Transparent
        Me.Myモニタリング_サービス評価パネル1.Location = New System.Drawing.Point(43, 3)
        Me.Myモニタリング_サービス評価パネル1.Name = "Myモニタリング_サービス評価パネル1"
        Me.Myモニタリング_サービス評価パネル1.Selected = False
        Me.Myモニタリング_サービス評価パネル1.Size = New System.Drawing.Size(884, 252)
        Me.Myモニタリング_サービス評価パネル1.TabIndex = 0
        '
        'TabPage4
        '
        Me.TabPage4.AutoScroll = True
        Me.TabPage4.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.TabPage4.Controls.Add(Me.TableLayoutPanel1)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(963, 353)
        Me.TabPage4.TabIndex = 1
        Me.TabPage4.Text = "本人・家族・環境の変化"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.AutoSize = True
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel1.Controls.Add(Me.GroupBox2, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.GroupBox4, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.gb家族, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.gb本人, 0, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(160, 6)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 4
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(699, 300)
        Me.TableLayoutPanel1.TabIndex = 5
        '
        'GroupBox2
        '
        Me.GroupBox2.AutoSize = True
        Me.GroupBox2.Controls.Add(Me.txt新しいニーズ)
        Me.GroupBox2.Controls.Add(Me.rbニーズ_有り)
        Me.GroupBox2.Controls.Add(Me.rbニーズ_なし)
        Me.GroupBox2.Location = New System.Drawing.Point(3, 231)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(689, 66)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "新しいニーズ"
        '
        'txt新しいニーズ
        '
        Me.txt新しいニーズ._BackColor = System.Drawing.SystemColors.Window
        Me.txt新しいニーズ._hasMaxHeight = False
        Me.txt新しいニーズ._MyText = ""
        Me.txt新しいニーズ._ReadOnly = False
        Me.txt新しいニーズ.Location = New System.Drawing.Point(257, 12)
        Me.txt新しいニーズ.MaxLength = 32767
        Me.txt新しいニーズ.Name = "txt新しいニーズ"
        Me.txt新しいニーズ.Size = New System.Drawing.Size(426, 36)
        Me.txt新しいニーズ.TabIndex = 8
        Me.txt新しいニーズ.Tag = "新しいニーズ_内容,varchar,600"
        Me.txt新しいニーズ.入力行数 = 2
        Me.txt新しいニーズ.行数 = 2
        '
        'rbニーズ_有り
        '
        Me.rbニーズ_有り.AutoSize = True
        Me.rbニーズ_有り.Location = New System.Drawing.Point(150, 12)
        Me.rbニーズ_有り.Name = "rbニーズ_有り"
        Me.rbニーズ_有り.Size = New System.Drawing.Size(47, 16)
        Me.rbニーズ_有り.TabIndex = 1
        Me.rbニーズ_有り.TabStop = True
        Me.rbニーズ_有り.Tag = "新しいニーズ,varchar,10,有り"
        Me.rbニーズ_有り.Text = "有り"
        Me.rbニーズ_有り.UseVisualStyleBackColor = True
        '
        'rbニーズ_なし
        '
        Me.rbニーズ_なし.AutoSize = True
        Me.rbニーズ_なし.Location = New System.Drawing.Point(105, 12)
        Me.rbニーズ_なし.Name = "rbニーズ_なし"
        Me.rbニーズ_なし.Size = New System.Drawing.Size(47, 16)
        Me.rbニーズ_なし.TabIndex = 0
        Me.rbニーズ_なし.TabStop = True
        Me.rbニーズ_なし.Tag = "新しいニーズ,varchar,10,なし"
        Me.rbニーズ_なし.Text = "なし"
        Me.rbニーズ_なし.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.AutoSize = True
        Me.GroupBox4.Controls.Add(Me.rb生活環境_悪い)
        Me.GroupBox4.Controls.Add(Me.txt生活変化)
        Me.GroupBox4.Controls.Add(Me.rb生活環境_良い)
        Me.GroupBox4.Controls.Add(Me.rb生活環境_なし)
        Me.GroupBox4.Location = New System.Drawing.Point(3, 159)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(689, 66)
        Me.GroupBox4.TabIndex = 4
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "生活環境の変化"
        '
        'rb生活環境_悪い
        '
        Me.rb生活環境_悪い.AutoSize = True
        Me.rb生活環境_悪い.Location = New System.Drawing.Point(199, 12)
        Me.rb生活環境_悪い.Name = "rb生活環境_悪い"
        Me.rb生活環境_悪い.Size = New System.Drawing.Size(47, 16)
        Me.rb生活環境_悪い.TabIndex = 2
        Me.rb生活環境_悪い.TabStop = True
        Me.rb生活環境_悪い.Tag = "生活環境の変化,varchar,10,悪い"
        Me.rb生活環境_悪い.Text = "悪い"
        Me.rb生活環境_悪い.UseVisualStyleBackColor = True
        '
        'txt生活変化
        '
        Me.txt生活変化._BackColor = System.Drawing.SystemColors.Window
        Me.txt生活変化._hasMaxHeight = False
        Me.txt生活変化._MyText = ""
        Me.txt生活変化._ReadOnly = False
        Me.txt生活変化.Location = New System.Drawing.Point(257, 12)
        Me.txt生活変化.MaxLength = 32767
        Me.txt生活変化.Name = "txt生活変化"
        Me.txt生活変化.Size = New System.Drawing.Size(426, 36)
        Me.txt生活変化.TabIndex = 7
        Me.txt生活変化.Tag = "生活環境の変化_内容,varchar,600"
        Me.txt生活変化.入力行数 = 2
        Me.txt生活変化.行数 = 2
        '
        'rb生活環境_良い
        '
        Me.rb生活環境_良い.AutoSize = True
        Me.rb生活環境_良い.Location = New System.Drawing.Point(150, 12)
        Me.rb生活環境_良い.Name = "rb生活環境_良い"
        Me.rb生活環境_良い.Size = New System.Drawing.Size(47, 16)
        Me.rb生活環境_良い.TabIndex = 1
        Me.rb生活環境_良い.TabStop = True
        Me.rb生活環境_良い.Tag = "生活環境の変化,varchar,10,良い"
        Me.rb生活環境_良い.Text = "良い"
        Me.rb生活環境_良い.UseVisualStyleBackColor = True
        '
        'rb生活環境_なし
        '
        Me.rb生活環境_なし.AutoSize = True
        Me.rb生活環境_なし.Location = New System.Drawing.Point(105, 12)
        Me.rb生活環境_なし.Name = "rb生活環境_なし"
        Me.rb生活環境_なし.Size = New System.Drawing.Size(47, 16)
        Me.rb生活環境_なし.TabIndex = 0
        Me.rb生活環境_なし.TabStop = True
        Me.rb生活環境_なし.Tag = "生活環境の変化,varchar,10,なし"
        Me.rb生活環境_なし.Text = "なし"
        Me.rb生活環境_なし.UseVisualStyleBackColor = True
        '
        'gb家族
        '
        Me.gb家族.AutoSize = True
        Me.gb家族.Controls.Add(Me.txt家族変化)
        Me.gb家族.Controls.Add(Me.Panel9)
        Me.gb家族.Controls.Add(Me.Label9)
        Me.gb家族.Controls.Add(Me.Panel10)
        Me.gb家族.Controls.Add(Me.Label10)
        Me.gb家族.Location = New System.Drawing.Point(3, 81)
        Me.gb家族.Name = "gb家族"
        Me.gb家族.Size = New System.Drawing.Size(689, 72)
        Me.gb家族.TabIndex = 1
        Me.gb家族.TabStop = False
        Me.gb家族.Text = "家族"
        '
        'txt家族変化
        '
        Me.txt家族変化._BackColor = System.Drawing.SystemColors.Window
        Me.txt家族変化._hasMaxHeight = False
        Me.txt家族変化._MyText = ""
        Me.txt家族変化._ReadOnly = False
        Me.txt家族変化.Location = New System.Drawing.Point(257, 12)
        Me.txt家族変化.MaxLength = 32767
        Me.txt家族変化.Name = "txt家族変化"
        Me.txt家族変化.Size = New System.Drawing.Size(426, 36)
        Me.txt家族変化.TabIndex = 6
        Me.txt家族変化.Tag = "家族_変化内容,varchar,600"
        Me.txt家族変化.入力行数 = 2
        Me.txt家族変化.行数 = 2
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.rb負担変化_悪い)
        Me.Panel9.Controls.Add(Me.rb負担変化_良い)
        Me.Panel9.Controls.Add(Me.rb負担変化_なし)
        Me.Panel9.Location = New System.Drawing.Point(99, 33)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(151, 21)
        Me.Panel9.TabIndex = 1
        '
        'rb負担変化_悪い
        '
        Me.rb負担変化_悪い.AutoSize = True
        Me.rb負担変化_悪い.Location = New System.Drawing.Point(100, 4)
        Me.rb負担変化_悪い.Name = "rb負担変化_悪い"
        Me.rb負担変化_悪い.Size = New System.Drawing.Size(47, 16)
        Me.rb負担変化_悪い.TabIndex = 2
        Me.rb負担変化_悪い.TabStop = True
        Me.rb負担変化_悪い.Tag = "家族_介護負担の変化,varchar,10,悪い"
        Me.rb負担変化_悪い.Text = "悪い"
        Me.rb負担変化_悪い.UseVisualStyleBackColor = True
        '
        'rb負担変化_良い
        '
        Me.rb負担変化_良い.AutoSize = True
        Me.rb負担変化_良い.Location = New System.Drawing.Point(51, 4)
        Me.rb負担変化_良い.Name = "rb負担変化_良い"
        Me.rb負担変化_良い.Size = New System.Drawing.Size(47, 16)
        Me.rb負担変化_良い.TabIndex = 1
        Me.rb負担変化_良い.TabStop = True
        Me.rb負担変化_良い.Tag = "家族_介護負担の変化,varchar,10,良い"
        Me.rb負担変化_良い.Text = "良い"
        Me.rb負担変化_良い.UseVisualStyleBackColor = True
        '
        'rb負担変化_なし
        '
        Me.rb負担変化_なし.AutoSize = True
        Me.rb負担変化_なし.Location = New System.Drawing.Point(6, 4)
        Me.rb負担変化_なし.Name = "rb負担変化_なし"
        Me.rb負担変化_なし.Size = New System.Drawing.Size(47, 16)
        Me.rb負担変化_なし.TabIndex = 0
        Me.rb負担変化_なし.TabStop = True
        Me.rb負担変化_なし.Tag = "家族_介護負担の変化,varchar,10,なし"
        Me.rb負担変化_なし.Text = "なし"
        Me.rb負担変化_なし.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(8, 39)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(89, 12)
        Me.Label9.TabIndex = 4
        Me.Label9.Text = "介護負担の変化"
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.rb環境変化_悪い)
        Me.Panel10.Controls.Add(Me.rb環境変化_良い)
        Me.Panel10.Controls.Add(Me.rb環境変化_なし)
        Me.Panel10.Location = New System.Drawing.Point(99, 12)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(151, 21)
        Me.Panel10.TabIndex = 0
        '
        'rb環境変化_悪い
        '
        Me.rb環境変化_悪い.AutoSize = True
        Me.rb環境変化_悪い.Location = New System.Drawing.Point(100, 4)
        Me.rb環境変化_悪い.Name = "rb環境変化_悪い"
        Me.rb環境変化_悪い.Size = New System.Drawing.Size(47, 16)
        Me.rb環境変化_悪い.TabIndex = 2
        Me.rb環境変化_悪い.TabStop = True
        Me.rb環境変化_悪い.Tag = "家族_介護環境の変化,varchar,10,悪い"
        Me.rb環境変化_悪い.Text = "悪い"
        Me.rb環境変化_悪い.UseVisualStyleBackColor = True
        '
        'rb環境変化_良い
        '
        Me.rb環境変化_良い.AutoSize = True
        Me.rb環境変化_良い.Location = New System.Drawing.Point(51, 4)
        Me.rb環境変化_良い.Name = "rb環境変化_良い"
        Me.rb環境変化_良い.Size = New System.Drawing.Size(47, 16)
        Me.rb環境変化_良い.TabIndex = 1
        Me.rb環境変化_良い.TabStop = True
        Me.rb環境変化_良い.Tag = "家族_介護環境の変化,varchar,10,良い"
        Me.rb環境変化_良い.Text = "良い"
        Me.rb環境変化_良い.UseVisualStyleBackColor = True
        '
        'rb環境変化_なし
        '
        Me.rb環境変化_なし.AutoSize = True
        Me.rb環境変化_なし.Location = New System.Drawing.Point(6, 4)
        Me.rb環境変化_なし.Name = "rb環境変化_なし"
        Me.rb環境変化_なし.Size = New System.Drawing.Size(47, 16)
        Me.rb環境変化_なし.TabIndex = 0
        Me.rb環境変化_なし.TabStop = True
        Me.rb環境変化_なし.Tag = "家族_介護環境の変化,varchar,10,なし"
        Me.rb環境変化_なし.Text = "なし"
        Me.rb環境変化_なし.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(8, 18)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(89, 12)
        Me.Label10.TabIndex = 3
        Me.Label10.Text = "介護環境の変化"
        '
        'gb本人
        '
        Me.gb本人.AutoSize = True
        Me.gb本人.Controls.Add(Me.txt本人変化)
        Me.gb本人.Controls.Add(Me.Panel5)
        Me.gb本人.Controls.Add(Me.Label8)
        Me.gb本人.Controls.Add(Me.Panel4)
        Me.gb本人.Controls.Add(Me.Label4)
        Me.gb本人.Location = New System.Drawing.Point(3, 3)
        Me.gb本人.Name = "gb本人"
        Me.gb本人.Size = New System.Drawing.Size(688, 72)
        Me.gb本人.TabIndex = 0
        Me.gb本人.TabStop = False
        Me.gb本人.Text = "本人"
        '
        'txt本人変化
        '
        Me.txt本人変化._BackColor = System.Drawing.SystemColors.Window
        Me.txt本人変化._hasMaxHeight = False
        Me.txt本人変化._MyText = ""
        Me.txt本人変化._ReadOnly = False
        Me.txt本人変化.Location = New System.Drawing.Point(256, 12)
        Me.txt本人変化.MaxLength = 32767
        Me.txt本人変化.Name = "txt本人変化"
        Me.txt本人変化.Size = New System.Drawing.Size(426, 36)
        Me.txt本人変化.TabIndex = 5
        Me.txt本人変化.Tag = "本人_変化内容,varchar,600"
        Me.txt本人変化.入力行数 = 2
        Me.txt本人変化.行数 = 2
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.rb精神変化_悪い)
        Me.Panel5.Controls.Add(Me.rb精神変化_良い)
        Me.Panel5.Controls.Add(Me.rb精神変化_なし)
        Me.Panel5.Location = New System.Drawing.Point(99, 33)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(151, 21)
        Me.Panel5.TabIndex = 1
        '
        'rb精神変化_悪い
        '
        Me.rb精神変化_悪い.AutoSize = True
        Me.rb精神変化_悪い.Location = New System.Drawing.Point(100, 4)
        Me.rb精神変化_悪い.Name = "rb精神変化_悪い"
        Me.rb精神変化_悪い.Size = New System.Drawing.Size(47, 16)
        Me.rb精神変化_悪い.TabIndex = 2
        Me.rb精神変化_悪い.TabStop = True
        Me.rb精神変化_悪い.Tag = "本人_精神状況の変化,varchar,10,悪い"
        Me.rb精神変化_悪い.Text = "悪い"
        Me.rb精神変化_悪い.UseVisualStyleBackColor = True
        '
        'rb精神変化_良い
        '
        Me.rb精神変化_良い.AutoSize = True
        Me.rb精神変化_良い.Location = New System.Drawing.Point(51, 4)
        Me.rb精神変化_良い.Name = "rb精神変化_良い"
        Me.rb精神変化_良い.Size = New System.Drawing.Size(47, 16)
        Me.rb精神変化_良い.TabIndex = 1
        Me.rb精神変化_良い.TabStop = True
        Me.rb精神変化_良い.Tag = "本人_精神状況の変化,varchar,10,良い"
        Me.rb精神変化_良い.Text = "良い"
        Me.rb精神変化_良い.UseVisualStyleBackColor = True
        '
        'rb精神変化_なし
        '
        Me.rb精神変化_なし.AutoSize = True
        Me.rb精神変化_なし.Location = New System.Drawing.Point(6, 4)
        Me.rb精神変化_なし.Name = "rb精神変化_なし"
        Me.rb精神変化_なし.Size = New System.Drawing.Size(47, 16)
        Me.rb精神変化_なし.TabIndex = 0
        Me.rb精神変化_なし.TabStop = True
        Me.rb精神変化_なし.Tag = "本人_精神状況の変化,varchar,10,なし"
        Me.rb精神変化_なし.Text = "なし"
        Me.rb精神変化_なし.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(8, 39)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(89, 12)
        Me.Label8.TabIndex = 4
        Me.Label8.Text = "精神状況の変化"
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.rb身体変化_悪い)
        Me.Panel4.Controls.Add(Me.rb身体変化_良い)
        Me.Panel4.Controls.Add(Me.rb身体変化_なし)
        Me.Panel4.Location = New System.Drawing.Point(99, 12)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(151, 21)
        Me.Panel4.TabIndex = 0
        '
        'rb身体変化_悪い
        '
        Me.rb身体変化_悪い.AutoSize = True
        Me.rb身体変化_悪い.Location = New System.Drawing.Point(100, 4)
        Me.rb身体変化_悪い.Name = "rb身体変化_悪い"
        Me.rb身体変化_悪い.Size = New System.Drawing.Size(47, 16)
        Me.rb身体変化_悪い.TabIndex = 2
        Me.rb身体変化_悪い.TabStop = True
        Me.rb身体変化_悪い.Tag = "本人_身体状況の変化,varchar,10,悪い"
        Me.rb身体変化_悪い.Text = "悪い"
        Me.rb身体変化_悪い.UseVisualStyleBackColor = True
        '
        'rb身体変化_良い
        '
        Me.rb身体変化_良い.AutoSize = True
        Me.rb身体変化_良い.Location = New System.Drawing.Point(51, 3)
        Me.rb身体変化_良い.Name = "rb身体変化_良い"
        Me.rb身体変化_良い.Size = New System.Drawing.Size(47, 16)
        Me.rb身体変化_良い.TabIndex = 1
        Me.rb身体変化_良い.TabStop = True
        Me.rb身体変化_良い.Tag = "本人_身体状況の変化,varchar,10,良い"
        Me.rb身体変化_良い.Text = "良い"
        Me.rb身体変化_良い.UseVisualStyleBackColor = True
        '
        'rb身体変化_なし
        '
        Me.rb身体変化_なし.AutoSize = True
        Me.rb身体変化_なし.Location = New System.Drawing.Point(6, 4)
        Me.rb身体変化_なし.Name = "rb身体変化_なし"
        Me.rb身体変化_なし.Size = New System.Drawing.Size(47, 16)
        Me.rb身体変化_なし.TabIndex = 0
        Me.rb身体変化_なし.TabStop = True
        Me.rb身体変化_なし.Tag = "本人_身体状況の変化,varchar,10,なし"
        Me.rb身体変化_なし.Text = "なし"
        Me.rb身体変化_なし.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(8, 18)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(89, 12)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "身体状況の変化"
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.TabPage2.Controls.Add(Me.Myモニタリング_目標別評価パネル1)
        Me.TabPage2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(963, 353)
        Me.TabPage2.TabIndex = 2
        Me.TabPage2.Text = "目標別評価"
        '
        'Myモニタリング_目標別評価パネル1
        '
        Me.Myモニタリング_目標別評価パネル1.AutoSize = True
        Me.Myモニタリング_目標別評価パネル1.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.Myモニタリング_目標別評価パネル1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Myモニタリング_目標別評価パネル1.Location = New System.Drawing.Point(-10, 3)
        Me.Myモニタリング_目標別評価パネル1.Name = "Myモニタリング_目標別評価パネル1"
        Me.Myモニタリング_目標別評価パネル1.Selected = False
        Me.Myモニタリング_目標別評価パネル1.Size = New System.Drawing.Size(976, 349)
        Me.Myモニタリング_目標別評価パネル1.TabIndex = 0
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(19, 155)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(160, 12)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "モニタリング作成年月日(実施日)"
        '
        'Pnl評価総括
        '
        Me.Pnl評価総括.AutoScroll = True
        Me.Pnl評価総括.Controls.Add(Me.gb評価総括)
        Me.Pnl評価総括.Location = New System.Drawing.Point(19, 556)
        Me.Pnl評価総括.Name = "Pnl評価総括"
        Me.Pnl評価総括.Size = New System.Drawing.Size(963, 90)
        Me.Pnl評価総括.TabIndex = 2
        '
        'Date作成年月日
        '
        Me.Date作成年月日._MyIsReadOnly = False
        Me.Date作成年月日._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.Date作成年月日._MyIsボタン表示 = True
        Me.Date作成年月日._My日付 = New Date(CType(0, Long))
        Me.Date作成年月日.BackColor = System.Drawing.Color.White
        Me.Date作成年月日.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Date作成年月日.Location = New System.Drawing.Point(185, 151)
        Me.Date作成年月日.Name = "Date作成年月日"
        Me.Date作成年月日.Size = New System.Drawing.Size(126, 19)
        Me.Date作成年月日.TabIndex = 5
        Me.Date作成年月日.Tag = "作成年月日,datetime"
        '
        'My利用者パネル1
        '
        Me.My利用者パネル1._MyIs他支援事業所 = False
        Me.My利用者パネル1._MyIs公費あり = False
        Me.My利用者パネル1._MyIs負担額減額あり = False
        Me.My利用者パネル1._MyMajorNo = TelmeVik.en.タブボタン_番号.TOP画面
        Me.My利用者パネル1._Myケアマネージャ = ""
        Me.My利用者パネル1._My他支援事業所_担当者名 = Nothing
        Me.My利用者パネル1._My他支援事業所名 = Nothing
        Me.My利用者パネル1._My他支援事業所番号 = Nothing
        Me.My利用者パネル1._My利用者連絡先ツールチップ情報 = ""
        Me.My利用者パネル1._My性別 = ""
        Me.My利用者パネル1._My氏名_名 = ""
        Me.My利用者パネル1._My氏名_名_カナ = ""
        Me.My利用者パネル1._My氏名_姓 = ""
        Me.My利用者パネル1._My氏名_姓_カナ = ""
        Me.My利用者パネル1._My生年月日 = New Date(CType(0, Long))
        Me.My利用者パネル1._My申請区分 = "　----"
        Me.My利用者パネル1._My要介護度 = ""
        Me.My利用者パネル1._My認定有効期間_文字色 = System.Drawing.Color.Black
        Me.My利用者パネル1._My認定有効期間_終了日 = New Date(CType(0, Long))
        Me.My利用者パネル1._My認定有効期間_開始日 = New Date(CType(0, Long))
        Me.My利用者パネル1.Location = New System.Drawing.Point(18, 45)
        Me.My利用者パネル1.Name = "My利用者パネル1"
        Me.My利用者パネル1.Size = New System.Drawing.Size(712, 56)
        Me.My利用者パネル1.TabIndex = 11
        '
        'My居宅_計画書PageButton1
        '
        Me.My居宅_計画書PageButton1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.My居宅_計画書PageButton1.Location = New System.Drawing.Point(18, 103)
        Me.My居宅_計画書PageButton1.Name = "My居宅_計画書PageButton1"
        Me.My居宅_計画書PageButton1.Size = New System.Drawing.Size(619, 42)
        Me.My居宅_計画書PageButton1.TabIndex = 9
        '
        'f計画書_モニタリング評価
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1020, 667)
        Me.Controls.Add(Me.Pnl評価総括)
        Me.Controls.Add(Me.Date作成年月日)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.My利用者パネル1)
        Me.Controls.Add(Me.Tabサービス実施状況)
        Me.Controls.Add(Me.btn削除)
        Me.Controls.Add(Me.btn新規)
        Me.Controls.Add(Me.btn印刷)
        Me.Controls.Add(Me.btn保存)
        Me.Controls.Add(Me.My居宅_計画書PageButton1)
        Me.Controls.Add(Me.lbl合計)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "f計画書_モニタリング評価"
        Me.ShowInTaskbar = False
        Me.Text = "f利用者_被保画面"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.gb評価総括.ResumeLayout(False)
        Me.gb評価総括.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tabサービス実施状況.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.gb満足度.ResumeLayout(False)
        Me.gb満足度.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.gb家族.ResumeLayout(False)
        Me.gb家族.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.gb本人.ResumeLayout(False)
        Me.gb本人.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.Pnl評価総括.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lbl合計 As System.Windows.Forms.Label
    Friend WithEvents My居宅_計画書PageButton1 As TelmeVik.My居宅_計画書PageButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cmbモニタリング作成日 As System.Windows.Forms.ComboBox
    Friend WithEvents 中止日付 As System.Windows.Forms.Label
    Friend WithEvents gb評価総括 As System.Windows.Forms.GroupBox
    Friend WithEvents rb連絡調整_有り As System.Windows.Forms.RadioButton
    Friend WithEvents rb連絡調整_なし As System.Windows.Forms.RadioButton
    Friend WithEvents rb再アセスメント_有り As System.Windows.Forms.RadioButton
    Friend WithEvents rb再アセスメント_なし As System.Windows.Forms.RadioButton
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents rbプラン変更_有り As System.Windows.Forms.RadioButton
    Friend WithEvents rbプラン変更_なし As System.Windows.Forms.RadioButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btn削除 As System.Windows.Forms.Button
    Friend WithEvents btn新規 As System.Windows.Forms.Button
    Friend WithEvents btn印刷 As System.Windows.Forms.Button
    Friend WithEvents btn保存 As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Tabサービス実施状況 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents Myモニタリング_サービス評価パネル1 As TelmeVik.Myモニタリング_サービス評価パネル
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents rbニーズ_有り As System.Windows.Forms.RadioButton
    Friend WithEvents rbニーズ_なし As System.Windows.Forms.RadioButton
    Friend WithEvents gb家族 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents rb負担変化_悪い As System.Windows.Forms.RadioButton
    Friend WithEvents rb負担変化_良い As System.Windows.Forms.RadioButton
    Friend WithEvents rb負担変化_なし As System.Windows.Forms.RadioButton
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents rb環境変化_悪い As System.Windows.Forms.RadioButton
    Friend WithEvents rb環境変化_良い As System.Windows.Forms.RadioButton
    Friend WithEvents rb環境変化_なし As System.Windows.Forms.RadioButton
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents gb本人 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents rb精神変化_悪い As System.Windows.Forms.RadioButton
    Friend WithEvents rb精神変化_良い As System.Windows.Forms.RadioButton
    Friend WithEvents rb精神変化_なし As System.Windows.Forms.RadioButton
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents rb身体変化_悪い As System.Windows.Forms.RadioButton
    Friend WithEvents rb身体変化_良い As System.Windows.Forms.RadioButton
    Friend WithEvents rb身体変化_なし As System.Windows.Forms.RadioButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Myモニタリング_目標別評価パネル1 As TelmeVik.Myモニタリング_目標別評価パネル
    Friend WithEvents gb満足度 As System.Windows.Forms.GroupBox
    Friend WithEvents rb満足度_無関心 As System.Windows.Forms.RadioButton
    Friend WithEvents rb満足度_一部 As System.Windows.Forms.RadioButton
    Friend WithEvents rb満足度_ほぼ As System.Windows.Forms.RadioButton
    Friend WithEvents lbl計画書1作成日 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents My利用者パネル1 As TelmeVik.My利用者パネル
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Date作成年月日 As TelmeVik.MyDate
    Friend WithEvents txt評価総括 As TelmeVik.TransTextbox
    Friend WithEvents txt本人変化 As TelmeVik.TransTextbox
    Friend WithEvents txtモニタリング_満足度 As TelmeVik.TransTextbox
    Friend WithEvents txt新しいニーズ As TelmeVik.TransTextbox
    Friend WithEvents txt家族変化 As TelmeVik.TransTextbox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents txt生活変化 As TelmeVik.TransTextbox
    Friend WithEvents rb生活環境_悪い As System.Windows.Forms.RadioButton
    Friend WithEvents rb生活環境_良い As System.Windows.Forms.RadioButton
    Friend WithEvents rb生活環境_なし As System.Windows.Forms.RadioButton
    Friend WithEvents Pnl評価総括 As System.Windows.Forms.Panel
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel

End Class
