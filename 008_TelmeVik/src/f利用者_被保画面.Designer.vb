<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f利用者_被保画面
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.btn印刷 = New System.Windows.Forms.Button()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.lst被保険者証 = New TelmeVik.MyGradSelectList()
        Me.hist支援事業者_担当者1 = New TelmeVik.MyHistoryCombo()
        Me.hist支援事業者_担当者2 = New TelmeVik.MyHistoryCombo()
        Me.hist支援事業者_担当者3 = New TelmeVik.MyHistoryCombo()
        Me.cmb保険者 = New System.Windows.Forms.ComboBox()
        Me.txt被保番号 = New System.Windows.Forms.TextBox()
        Me.cmb申請区分 = New System.Windows.Forms.ComboBox()
        Me.date有効期間_開始 = New TelmeVik.MyDate()
        Me.date有効期間_終了 = New TelmeVik.MyDate()
        Me.cmb支援事業者1 = New System.Windows.Forms.ComboBox()
        Me.date支援事業者_届出年月日1 = New TelmeVik.MyDate()
        Me.date支援事業者_届出年月日2 = New TelmeVik.MyDate()
        Me.date支援事業者_届出年月日3 = New TelmeVik.MyDate()
        Me.cmb支援事業者3 = New System.Windows.Forms.ComboBox()
        Me.cmb支援事業者2 = New System.Windows.Forms.ComboBox()
        Me.cmb包括支援センター = New System.Windows.Forms.ComboBox()
        Me.lbl表示期間_開始 = New System.Windows.Forms.Label()
        Me.lbl表示期間_から = New System.Windows.Forms.Label()
        Me.lbl表示期間_終了 = New System.Windows.Forms.Label()
        Me.cmb要介護度 = New System.Windows.Forms.ComboBox()
        Me.MyDate2 = New TelmeVik.MyDate()
        Me.MyDate1 = New TelmeVik.MyDate()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.cmb区分_訪問通所_サービス種類1 = New System.Windows.Forms.ComboBox()
        Me.cmb区分_訪問通所_サービス種類2 = New System.Windows.Forms.ComboBox()
        Me.cmb区分_訪問通所_サービス種類3 = New System.Windows.Forms.ComboBox()
        Me.btn被保険者証_記載期間の設定 = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.My利用者パネル1 = New TelmeVik.My利用者パネル()
        Me.zip住所 = New TelmeVik.cMy郵便番号()
        Me.hist都道府県 = New TelmeVik.MyHistoryCombo()
        Me.hist市区町村 = New TelmeVik.MyHistoryCombo()
        Me.txt住所１ = New System.Windows.Forms.TextBox()
        Me.txt住所2 = New System.Windows.Forms.TextBox()
        Me.btn新規作成 = New System.Windows.Forms.Button()
        Me.btn保存 = New System.Windows.Forms.Button()
        Me.btn削除 = New System.Windows.Forms.Button()
        Me.pnl_lst被保険者証 = New System.Windows.Forms.Panel()
        Me.lbl見出し_1 = New System.Windows.Forms.Label()
        Me.lbl見出し_2 = New System.Windows.Forms.Label()
        Me.lbl見出し_3 = New System.Windows.Forms.Label()
        Me.lbl見出し_4 = New System.Windows.Forms.Label()
        Me.lbl見出し_5 = New System.Windows.Forms.Label()
        Me.lbl見出し_6 = New System.Windows.Forms.Label()
        Me.lbl見出し_7 = New System.Windows.Forms.Label()
        Me.lbl見出し_8 = New System.Windows.Forms.Label()
        Me.lbl見出し_9 = New System.Windows.Forms.Label()
        Me.lbl見出し_10 = New System.Windows.Forms.Label()
        Me.lbl見出し_11 = New System.Windows.Forms.Label()
        Me.lbl見出し_12 = New System.Windows.Forms.Label()
        Me.lbl見出し_13 = New System.Windows.Forms.Label()
        Me.lbl見出し_14 = New System.Windows.Forms.Label()
        Me.lbl見出し_15 = New System.Windows.Forms.Label()
        Me.lbl見出し_16 = New System.Windows.Forms.Label()
        Me.lbl見出し_17 = New System.Windows.Forms.Label()
        Me.lbl見出し_18 = New System.Windows.Forms.Label()
        Me.lbl見出し_19 = New System.Windows.Forms.Label()
        Me.lbl見出し_20 = New System.Windows.Forms.Label()
        Me.lbl見出し_21 = New System.Windows.Forms.Label()
        Me.lbl見出し_22 = New System.Windows.Forms.Label()
        Me.lbl見出し_23 = New System.Windows.Forms.Label()
        Me.lbl見出し_24 = New System.Windows.Forms.Label()
        Me.lbl見出し_25 = New System.Windows.Forms.Label()
        Me.lbl見出し_26 = New System.Windows.Forms.Label()
        Me.lbl見出し_27 = New System.Windows.Forms.Label()
        Me.lbl見出し_28 = New System.Windows.Forms.Label()
        Me.pnl_lst被保険者証.SuspendLayout()
        Me.SuspendLayout()
        '
        'My利用者パネル1
        '
        Me.My利用者パネル1.Location = New System.Drawing.Point(18, 45)
        Me.My利用者パネル1.Name = "My利用者パネル1"
        Me.My利用者パネル1.Size = New System.Drawing.Size(654, 56)
        Me.My利用者パネル1.TabIndex = 1
        Me.Controls.Add(Me.My利用者パネル1)
        '
        'btn新規作成
        '
        Me.btn新規作成.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn新規作成.Location = New System.Drawing.Point(680, 45)
        Me.btn新規作成.Name = "btn新規作成"
        Me.btn新規作成.Size = New System.Drawing.Size(74, 22)
        Me.btn新規作成.TabIndex = 2
        Me.btn新規作成.Tag = "新規"
        Me.btn新規作成.Text = "新規"
        Me.btn新規作成.UseVisualStyleBackColor = True
        Me.Controls.Add(Me.btn新規作成)
        '
        'btn保存
        '
        Me.btn保存.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn保存.Location = New System.Drawing.Point(760, 45)
        Me.btn保存.Name = "btn保存"
        Me.btn保存.Size = New System.Drawing.Size(74, 22)
        Me.btn保存.TabIndex = 3
        Me.btn保存.Tag = "保存"
        Me.btn保存.Text = "保存"
        Me.btn保存.UseVisualStyleBackColor = True
        Me.Controls.Add(Me.btn保存)
        '
        'btn削除
        '
        Me.btn削除.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn削除.Location = New System.Drawing.Point(840, 45)
        Me.btn削除.Name = "btn削除"
        Me.btn削除.Size = New System.Drawing.Size(74, 22)
        Me.btn削除.TabIndex = 4
        Me.btn削除.Tag = "削除"
        Me.btn削除.Text = "削除"
        Me.btn削除.UseVisualStyleBackColor = True
        Me.Controls.Add(Me.btn削除)
        '
        'btn印刷
        '
        Me.btn印刷.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn印刷.Location = New System.Drawing.Point(920, 45)
        Me.btn印刷.Name = "btn印刷"
        Me.btn印刷.Size = New System.Drawing.Size(74, 22)
        Me.btn印刷.TabIndex = 5
        Me.btn印刷.Text = "印刷"
        Me.btn印刷.UseVisualStyleBackColor = True
        Me.Controls.Add(Me.btn印刷)
        '
        'pnl_lst被保険者証
        '
        Me.pnl_lst被保険者証.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.pnl_lst被保険者証.Location = New System.Drawing.Point(18, 110)
        Me.pnl_lst被保険者証.Name = "pnl_lst被保険者証"
        Me.pnl_lst被保険者証.Size = New System.Drawing.Size(290, 530)
        Me.pnl_lst被保険者証.TabIndex = 6
        Me.Controls.Add(Me.pnl_lst被保険者証)
        '
        'lst被保険者証
        '
        Me.lst被保険者証.Location = New System.Drawing.Point(0, 0)
        Me.lst被保険者証.Name = "lst被保険者証"
        Me.lst被保険者証.Size = New System.Drawing.Size(290, 530)
        Me.lst被保険者証.TabIndex = 7
        Me.lst被保険者証.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnl_lst被保険者証.Controls.Add(Me.lst被保険者証)
        '
        'lbl見出し_1
        '
        Me.lbl見出し_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl見出し_1.AutoSize = True
        Me.lbl見出し_1.Location = New System.Drawing.Point(323, 113)
        Me.lbl見出し_1.Name = "lbl見出し_1"
        Me.lbl見出し_1.Size = New System.Drawing.Size(50, 15)
        Me.lbl見出し_1.TabIndex = 8
        Me.lbl見出し_1.Text = "認知症"
        Me.Controls.Add(Me.lbl見出し_1)
        '
        'ComboBox1
        '
        Me.ComboBox1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox1.Location = New System.Drawing.Point(373, 110)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(200, 20)
        Me.ComboBox1.TabIndex = 9
        Me.ComboBox1.Tag = "認知症,varchar,255"
        Me.Controls.Add(Me.ComboBox1)
        '
        'lbl見出し_2
        '
        Me.lbl見出し_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl見出し_2.AutoSize = True
        Me.lbl見出し_2.Location = New System.Drawing.Point(583, 113)
        Me.lbl見出し_2.Name = "lbl見出し_2"
        Me.lbl見出し_2.Size = New System.Drawing.Size(126, 15)
        Me.lbl見出し_2.TabIndex = 10
        Me.lbl見出し_2.Text = "支援事業者の担当者"
        Me.Controls.Add(Me.lbl見出し_2)
        '
        'hist支援事業者_担当者1
        '
        Me.hist支援事業者_担当者1.Location = New System.Drawing.Point(709, 110)
        Me.hist支援事業者_担当者1.Name = "hist支援事業者_担当者1"
        Me.hist支援事業者_担当者1.Size = New System.Drawing.Size(200, 20)
        Me.hist支援事業者_担当者1.TabIndex = 11
        Me.hist支援事業者_担当者1.Tag = "支援事業者_担当者1,varchar,255"
        Me.Controls.Add(Me.hist支援事業者_担当者1)
        '
        'lbl見出し_3
        '
        Me.lbl見出し_3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl見出し_3.AutoSize = True
        Me.lbl見出し_3.Location = New System.Drawing.Point(323, 139)
        Me.lbl見出し_3.Name = "lbl見出し_3"
        Me.lbl見出し_3.Size = New System.Drawing.Size(126, 15)
        Me.lbl見出し_3.TabIndex = 12
        Me.lbl見出し_3.Text = "2番目の担当者"
        Me.Controls.Add(Me.lbl見出し_3)
        '
        'hist支援事業者_担当者2
        '
        Me.hist支援事業者_担当者2.Location = New System.Drawing.Point(449, 136)
        Me.hist支援事業者_担当者2.Name = "hist支援事業者_担当者2"
        Me.hist支援事業者_担当者2.Size = New System.Drawing.Size(200, 20)
        Me.hist支援事業者_担当者2.TabIndex = 13
        Me.hist支援事業者_担当者2.Tag = "支援事業者_担当者2,varchar,255"
        Me.Controls.Add(Me.hist支援事業者_担当者2)
        '
        'lbl見出し_4
        '
        Me.lbl見出し_4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl見出し_4.AutoSize = True
        Me.lbl見出し_4.Location = New System.Drawing.Point(659, 139)
        Me.lbl見出し_4.Name = "lbl見出し_4"
        Me.lbl見出し_4.Size = New System.Drawing.Size(126, 15)
        Me.lbl見出し_4.TabIndex = 14
        Me.lbl見出し_4.Text = "3番目の担当者"
        Me.Controls.Add(Me.lbl見出し_4)
        '
        'hist支援事業者_担当者3
        '
        Me.hist支援事業者_担当者3.Location = New System.Drawing.Point(785, 136)
        Me.hist支援事業者_担当者3.Name = "hist支援事業者_担当者3"
        Me.hist支援事業者_担当者3.Size = New System.Drawing.Size(200, 20)
        Me.hist支援事業者_担当者3.TabIndex = 15
        Me.hist支援事業者_担当者3.Tag = "支援事業者_担当者3,varchar,255"
        Me.Controls.Add(Me.hist支援事業者_担当者3)
        '
        'lbl見出し_5
        '
        Me.lbl見出し_5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl見出し_5.AutoSize = True
        Me.lbl見出し_5.Location = New System.Drawing.Point(323, 165)
        Me.lbl見出し_5.Name = "lbl見出し_5"
        Me.lbl見出し_5.Size = New System.Drawing.Size(66, 15)
        Me.lbl見出し_5.TabIndex = 16
        Me.lbl見出し_5.Text = "保険者番号"
        Me.Controls.Add(Me.lbl見出し_5)
        '
        'cmb保険者
        '
        Me.cmb保険者.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb保険者.Location = New System.Drawing.Point(389, 162)
        Me.cmb保険者.Name = "cmb保険者"
        Me.cmb保険者.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb保険者.Size = New System.Drawing.Size(200, 20)
        Me.cmb保険者.TabIndex = 17
        Me.cmb保険者.Tag = "保険者番号,varchar,255"
        Me.Controls.Add(Me.cmb保険者)
        '
        'lbl見出し_6
        '
        Me.lbl見出し_6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl見出し_6.AutoSize = True
        Me.lbl見出し_6.Location = New System.Drawing.Point(599, 165)
        Me.lbl見出し_6.Name = "lbl見出し_6"
        Me.lbl見出し_6.Size = New System.Drawing.Size(78, 15)
        Me.lbl見出し_6.TabIndex = 18
        Me.lbl見出し_6.Text = "被保険者番号"
        Me.Controls.Add(Me.lbl見出し_6)
        '
        'txt被保番号
        '
        Me.txt被保番号.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt被保番号.Location = New System.Drawing.Point(677, 162)
        Me.txt被保番号.Name = "txt被保番号"
        Me.txt被保番号.Size = New System.Drawing.Size(200, 19)
        Me.txt被保番号.TabIndex = 19
        Me.txt被保番号.Tag = "被保険者番号,varchar,255"
        Me.Controls.Add(Me.txt被保番号)
        '
        'lbl見出し_7
        '
        Me.lbl見出し_7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl見出し_7.AutoSize = True
        Me.lbl見出し_7.Location = New System.Drawing.Point(323, 191)
        Me.lbl見出し_7.Name = "lbl見出し_7"
        Me.lbl見出し_7.Size = New System.Drawing.Size(90, 15)
        Me.lbl見出し_7.TabIndex = 20
        Me.lbl見出し_7.Text = "申請区分"
        Me.Controls.Add(Me.lbl見出し_7)
        '
        'cmb申請区分
        '
        Me.cmb申請区分.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb申請区分.Location = New System.Drawing.Point(413, 188)
        Me.cmb申請区分.Name = "cmb申請区分"
        Me.cmb申請区分.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb申請区分.Size = New System.Drawing.Size(200, 20)
        Me.cmb申請区分.TabIndex = 21
        Me.cmb申請区分.Tag = "認定申請_状態,varchar,255"
        Me.Controls.Add(Me.cmb申請区分)
        '
        'lbl見出し_8
        '
        Me.lbl見出し_8.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl見出し_8.AutoSize = True
        Me.lbl見出し_8.Location = New System.Drawing.Point(623, 191)
        Me.lbl見出し_8.Name = "lbl見出し_8"
        Me.lbl見出し_8.Size = New System.Drawing.Size(126, 15)
        Me.lbl見出し_8.TabIndex = 22
        Me.lbl見出し_8.Text = "認定の有効期間(開始)"
        Me.Controls.Add(Me.lbl見出し_8)
        '
        'date有効期間_開始
        '
        Me.date有効期間_開始.Location = New System.Drawing.Point(749, 188)
        Me.date有効期間_開始.Name = "date有効期間_開始"
        Me.date有効期間_開始.Size = New System.Drawing.Size(125, 19)
        Me.date有効期間_開始.TabIndex = 23
        Me.date有効期間_開始.Tag = "表示_有効期間_開始,datetime"
        Me.Controls.Add(Me.date有効期間_開始)
        '
        'lbl見出し_9
        '
        Me.lbl見出し_9.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl見出し_9.AutoSize = True
        Me.lbl見出し_9.Location = New System.Drawing.Point(323, 217)
        Me.lbl見出し_9.Name = "lbl見出し_9"
        Me.lbl見出し_9.Size = New System.Drawing.Size(126, 15)
        Me.lbl見出し_9.TabIndex = 24
        Me.lbl見出し_9.Text = "認定の有効期間(終了)"
        Me.Controls.Add(Me.lbl見出し_9)
        '
        'date有効期間_終了
        '
        Me.date有効期間_終了.Location = New System.Drawing.Point(449, 214)
        Me.date有効期間_終了.Name = "date有効期間_終了"
        Me.date有効期間_終了.Size = New System.Drawing.Size(125, 19)
        Me.date有効期間_終了.TabIndex = 25
        Me.date有効期間_終了.Tag = "表示_有効期間_終了,datetime"
        Me.Controls.Add(Me.date有効期間_終了)
        '
        'lbl見出し_10
        '
        Me.lbl見出し_10.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl見出し_10.AutoSize = True
        Me.lbl見出し_10.Location = New System.Drawing.Point(584, 217)
        Me.lbl見出し_10.Name = "lbl見出し_10"
        Me.lbl見出し_10.Size = New System.Drawing.Size(114, 15)
        Me.lbl見出し_10.TabIndex = 26
        Me.lbl見出し_10.Text = "居宅介護支援事業者"
        Me.Controls.Add(Me.lbl見出し_10)
        '
        'cmb支援事業者1
        '
        Me.cmb支援事業者1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb支援事業者1.Location = New System.Drawing.Point(698, 214)
        Me.cmb支援事業者1.Name = "cmb支援事業者1"
        Me.cmb支援事業者1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb支援事業者1.Size = New System.Drawing.Size(200, 20)
        Me.cmb支援事業者1.TabIndex = 27
        Me.cmb支援事業者1.Tag = "支援事業者_番号1,varchar,255"
        Me.Controls.Add(Me.cmb支援事業者1)
        '
        'lbl見出し_11
        '
        Me.lbl見出し_11.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl見出し_11.AutoSize = True
        Me.lbl見出し_11.Location = New System.Drawing.Point(323, 243)
        Me.lbl見出し_11.Name = "lbl見出し_11"
        Me.lbl見出し_11.Size = New System.Drawing.Size(170, 15)
        Me.lbl見出し_11.TabIndex = 28
        Me.lbl見出し_11.Text = "支援事業者の届出年月日"
        Me.Controls.Add(Me.lbl見出し_11)
        '
        'date支援事業者_届出年月日1
        '
        Me.date支援事業者_届出年月日1.Location = New System.Drawing.Point(493, 240)
        Me.date支援事業者_届出年月日1.Name = "date支援事業者_届出年月日1"
        Me.date支援事業者_届出年月日1.Size = New System.Drawing.Size(125, 19)
        Me.date支援事業者_届出年月日1.TabIndex = 29
        Me.date支援事業者_届出年月日1.Tag = "支援事業者_名称1_届出年月日,datetime"
        Me.Controls.Add(Me.date支援事業者_届出年月日1)
        '
        'lbl見出し_12
        '
        Me.lbl見出し_12.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl見出し_12.AutoSize = True
        Me.lbl見出し_12.Location = New System.Drawing.Point(628, 243)
        Me.lbl見出し_12.Name = "lbl見出し_12"
        Me.lbl見出し_12.Size = New System.Drawing.Size(170, 15)
        Me.lbl見出し_12.TabIndex = 30
        Me.lbl見出し_12.Text = "2番目の届出年月日"
        Me.Controls.Add(Me.lbl見出し_12)
        '
        'date支援事業者_届出年月日2
        '
        Me.date支援事業者_届出年月日2.Location = New System.Drawing.Point(798, 240)
        Me.date支援事業者_届出年月日2.Name = "date支援事業者_届出年月日2"
        Me.date支援事業者_届出年月日2.Size = New System.Drawing.Size(125, 19)
        Me.date支援事業者_届出年月日2.TabIndex = 31
        Me.date支援事業者_届出年月日2.Tag = "支援事業者_名称2_届出年月日,datetime"
        Me.Controls.Add(Me.date支援事業者_届出年月日2)
        '
        'lbl見出し_13
        '
        Me.lbl見出し_13.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl見出し_13.AutoSize = True
        Me.lbl見出し_13.Location = New System.Drawing.Point(323, 268)
        Me.lbl見出し_13.Name = "lbl見出し_13"
        Me.lbl見出し_13.Size = New System.Drawing.Size(170, 15)
        Me.lbl見出し_13.TabIndex = 32
        Me.lbl見出し_13.Text = "3番目の届出年月日"
        Me.Controls.Add(Me.lbl見出し_13)
        '
        'date支援事業者_届出年月日3
        '
        Me.date支援事業者_届出年月日3.Location = New System.Drawing.Point(493, 265)
        Me.date支援事業者_届出年月日3.Name = "date支援事業者_届出年月日3"
        Me.date支援事業者_届出年月日3.Size = New System.Drawing.Size(125, 19)
        Me.date支援事業者_届出年月日3.TabIndex = 33
        Me.date支援事業者_届出年月日3.Tag = "支援事業者_名称3_届出年月日,datetime"
        Me.Controls.Add(Me.date支援事業者_届出年月日3)
        '
        'lbl見出し_14
        '
        Me.lbl見出し_14.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl見出し_14.AutoSize = True
        Me.lbl見出し_14.Location = New System.Drawing.Point(628, 268)
        Me.lbl見出し_14.Name = "lbl見出し_14"
        Me.lbl見出し_14.Size = New System.Drawing.Size(114, 15)
        Me.lbl見出し_14.TabIndex = 34
        Me.lbl見出し_14.Text = "3番目の支援事業者"
        Me.Controls.Add(Me.lbl見出し_14)
        '
        'cmb支援事業者3
        '
        Me.cmb支援事業者3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb支援事業者3.Location = New System.Drawing.Point(742, 265)
        Me.cmb支援事業者3.Name = "cmb支援事業者3"
        Me.cmb支援事業者3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb支援事業者3.Size = New System.Drawing.Size(200, 20)
        Me.cmb支援事業者3.TabIndex = 35
        Me.cmb支援事業者3.Tag = "支援事業者_番号3,varchar,255"
        Me.Controls.Add(Me.cmb支援事業者3)
        '
        'lbl見出し_15
        '
        Me.lbl見出し_15.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl見出し_15.AutoSize = True
        Me.lbl見出し_15.Location = New System.Drawing.Point(323, 294)
        Me.lbl見出し_15.Name = "lbl見出し_15"
        Me.lbl見出し_15.Size = New System.Drawing.Size(114, 15)
        Me.lbl見出し_15.TabIndex = 36
        Me.lbl見出し_15.Text = "2番目の支援事業者"
        Me.Controls.Add(Me.lbl見出し_15)
        '
        'cmb支援事業者2
        '
        Me.cmb支援事業者2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb支援事業者2.Location = New System.Drawing.Point(437, 291)
        Me.cmb支援事業者2.Name = "cmb支援事業者2"
        Me.cmb支援事業者2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb支援事業者2.Size = New System.Drawing.Size(200, 20)
        Me.cmb支援事業者2.TabIndex = 37
        Me.cmb支援事業者2.Tag = "支援事業者_番号2,varchar,255"
        Me.Controls.Add(Me.cmb支援事業者2)
        '
        'lbl見出し_16
        '
        Me.lbl見出し_16.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl見出し_16.AutoSize = True
        Me.lbl見出し_16.Location = New System.Drawing.Point(323, 320)
        Me.lbl見出し_16.Name = "lbl見出し_16"
        Me.lbl見出し_16.Size = New System.Drawing.Size(170, 15)
        Me.lbl見出し_16.TabIndex = 38
        Me.lbl見出し_16.Text = "地域包括支援センター"
        Me.Controls.Add(Me.lbl見出し_16)
        '
        'cmb包括支援センター
        '
        Me.cmb包括支援センター.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb包括支援センター.Location = New System.Drawing.Point(493, 317)
        Me.cmb包括支援センター.Name = "cmb包括支援センター"
        Me.cmb包括支援センター.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb包括支援センター.Size = New System.Drawing.Size(200, 20)
        Me.cmb包括支援センター.TabIndex = 39
        Me.cmb包括支援センター.Tag = "地域包括支援センター事業者番号,varchar,255"
        Me.Controls.Add(Me.cmb包括支援センター)
        '
        'lbl表示期間_開始
        '
        Me.lbl表示期間_開始.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl表示期間_開始.AutoSize = True
        Me.lbl表示期間_開始.Location = New System.Drawing.Point(703, 317)
        Me.lbl表示期間_開始.Name = "lbl表示期間_開始"
        Me.lbl表示期間_開始.Size = New System.Drawing.Size(110, 15)
        Me.lbl表示期間_開始.TabIndex = 40
        Me.lbl表示期間_開始.Text = ""
        Me.Controls.Add(Me.lbl表示期間_開始)
        '
        'lbl表示期間_から
        '
        Me.lbl表示期間_から.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl表示期間_から.AutoSize = True
        Me.lbl表示期間_から.Location = New System.Drawing.Point(823, 317)
        Me.lbl表示期間_から.Name = "lbl表示期間_から"
        Me.lbl表示期間_から.Size = New System.Drawing.Size(110, 15)
        Me.lbl表示期間_から.TabIndex = 41
        Me.lbl表示期間_から.Text = "～"
        Me.Controls.Add(Me.lbl表示期間_から)
        '
        'lbl表示期間_終了
        '
        Me.lbl表示期間_終了.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl表示期間_終了.AutoSize = True
        Me.lbl表示期間_終了.Location = New System.Drawing.Point(323, 343)
        Me.lbl表示期間_終了.Name = "lbl表示期間_終了"
        Me.lbl表示期間_終了.Size = New System.Drawing.Size(110, 15)
        Me.lbl表示期間_終了.TabIndex = 42
        Me.lbl表示期間_終了.Text = ""
        Me.Controls.Add(Me.lbl表示期間_終了)
        '
        'lbl見出し_17
        '
        Me.lbl見出し_17.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl見出し_17.AutoSize = True
        Me.lbl見出し_17.Location = New System.Drawing.Point(443, 346)
        Me.lbl見出し_17.Name = "lbl見出し_17"
        Me.lbl見出し_17.Size = New System.Drawing.Size(102, 15)
        Me.lbl見出し_17.TabIndex = 43
        Me.lbl見出し_17.Text = "要介護状態区分等"
        Me.Controls.Add(Me.lbl見出し_17)
        '
        'cmb要介護度
        '
        Me.cmb要介護度.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb要介護度.Location = New System.Drawing.Point(545, 343)
        Me.cmb要介護度.Name = "cmb要介護度"
        Me.cmb要介護度.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb要介護度.Size = New System.Drawing.Size(200, 20)
        Me.cmb要介護度.TabIndex = 44
        Me.cmb要介護度.Tag = "要介護状態区分等,varchar,255"
        Me.Controls.Add(Me.cmb要介護度)
        '
        'lbl見出し_18
        '
        Me.lbl見出し_18.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl見出し_18.AutoSize = True
        Me.lbl見出し_18.Location = New System.Drawing.Point(755, 346)
        Me.lbl見出し_18.Name = "lbl見出し_18"
        Me.lbl見出し_18.Size = New System.Drawing.Size(66, 15)
        Me.lbl見出し_18.TabIndex = 45
        Me.lbl見出し_18.Text = "交付年月日"
        Me.Controls.Add(Me.lbl見出し_18)
        '
        'MyDate2
        '
        Me.MyDate2.Location = New System.Drawing.Point(821, 343)
        Me.MyDate2.Name = "MyDate2"
        Me.MyDate2.Size = New System.Drawing.Size(125, 19)
        Me.MyDate2.TabIndex = 46
        Me.MyDate2.Tag = "交付年月日,datetime"
        Me.Controls.Add(Me.MyDate2)
        '
        'lbl見出し_19
        '
        Me.lbl見出し_19.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl見出し_19.AutoSize = True
        Me.lbl見出し_19.Location = New System.Drawing.Point(323, 372)
        Me.lbl見出し_19.Name = "lbl見出し_19"
        Me.lbl見出し_19.Size = New System.Drawing.Size(66, 15)
        Me.lbl見出し_19.TabIndex = 47
        Me.lbl見出し_19.Text = "認定年月日"
        Me.Controls.Add(Me.lbl見出し_19)
        '
        'MyDate1
        '
        Me.MyDate1.Location = New System.Drawing.Point(389, 369)
        Me.MyDate1.Name = "MyDate1"
        Me.MyDate1.Size = New System.Drawing.Size(125, 19)
        Me.MyDate1.TabIndex = 48
        Me.MyDate1.Tag = "認定年月日,datetime"
        Me.Controls.Add(Me.MyDate1)
        '
        'lbl見出し_20
        '
        Me.lbl見出し_20.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl見出し_20.AutoSize = True
        Me.lbl見出し_20.Location = New System.Drawing.Point(524, 372)
        Me.lbl見出し_20.Name = "lbl見出し_20"
        Me.lbl見出し_20.Size = New System.Drawing.Size(170, 15)
        Me.lbl見出し_20.TabIndex = 49
        Me.lbl見出し_20.Text = "包括担当の専門員番号"
        Me.Controls.Add(Me.lbl見出し_20)
        '
        'TextBox6
        '
        Me.TextBox6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox6.Location = New System.Drawing.Point(694, 369)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(200, 19)
        Me.TextBox6.TabIndex = 50
        Me.TextBox6.Tag = "地域包括支援センター担当者専門員番号,varchar,255"
        Me.Controls.Add(Me.TextBox6)
        '
        'lbl見出し_21
        '
        Me.lbl見出し_21.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl見出し_21.AutoSize = True
        Me.lbl見出し_21.Location = New System.Drawing.Point(323, 397)
        Me.lbl見出し_21.Name = "lbl見出し_21"
        Me.lbl見出し_21.Size = New System.Drawing.Size(170, 15)
        Me.lbl見出し_21.TabIndex = 51
        Me.lbl見出し_21.Text = "サービスの種類1"
        Me.Controls.Add(Me.lbl見出し_21)
        '
        'cmb区分_訪問通所_サービス種類1
        '
        Me.cmb区分_訪問通所_サービス種類1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb区分_訪問通所_サービス種類1.Location = New System.Drawing.Point(493, 394)
        Me.cmb区分_訪問通所_サービス種類1.Name = "cmb区分_訪問通所_サービス種類1"
        Me.cmb区分_訪問通所_サービス種類1.Size = New System.Drawing.Size(200, 20)
        Me.cmb区分_訪問通所_サービス種類1.TabIndex = 52
        Me.cmb区分_訪問通所_サービス種類1.Tag = "区分_訪問通所_サービス種類1,varchar,255"
        Me.Controls.Add(Me.cmb区分_訪問通所_サービス種類1)
        '
        'lbl見出し_22
        '
        Me.lbl見出し_22.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl見出し_22.AutoSize = True
        Me.lbl見出し_22.Location = New System.Drawing.Point(323, 423)
        Me.lbl見出し_22.Name = "lbl見出し_22"
        Me.lbl見出し_22.Size = New System.Drawing.Size(170, 15)
        Me.lbl見出し_22.TabIndex = 53
        Me.lbl見出し_22.Text = "サービスの種類2"
        Me.Controls.Add(Me.lbl見出し_22)
        '
        'cmb区分_訪問通所_サービス種類2
        '
        Me.cmb区分_訪問通所_サービス種類2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb区分_訪問通所_サービス種類2.Location = New System.Drawing.Point(493, 420)
        Me.cmb区分_訪問通所_サービス種類2.Name = "cmb区分_訪問通所_サービス種類2"
        Me.cmb区分_訪問通所_サービス種類2.Size = New System.Drawing.Size(200, 20)
        Me.cmb区分_訪問通所_サービス種類2.TabIndex = 54
        Me.cmb区分_訪問通所_サービス種類2.Tag = "区分_訪問通所_サービス種類2,varchar,255"
        Me.Controls.Add(Me.cmb区分_訪問通所_サービス種類2)
        '
        'lbl見出し_23
        '
        Me.lbl見出し_23.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl見出し_23.AutoSize = True
        Me.lbl見出し_23.Location = New System.Drawing.Point(323, 449)
        Me.lbl見出し_23.Name = "lbl見出し_23"
        Me.lbl見出し_23.Size = New System.Drawing.Size(170, 15)
        Me.lbl見出し_23.TabIndex = 55
        Me.lbl見出し_23.Text = "サービスの種類3"
        Me.Controls.Add(Me.lbl見出し_23)
        '
        'cmb区分_訪問通所_サービス種類3
        '
        Me.cmb区分_訪問通所_サービス種類3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb区分_訪問通所_サービス種類3.Location = New System.Drawing.Point(493, 446)
        Me.cmb区分_訪問通所_サービス種類3.Name = "cmb区分_訪問通所_サービス種類3"
        Me.cmb区分_訪問通所_サービス種類3.Size = New System.Drawing.Size(200, 20)
        Me.cmb区分_訪問通所_サービス種類3.TabIndex = 56
        Me.cmb区分_訪問通所_サービス種類3.Tag = "区分_訪問通所_サービス種類3,varchar,255"
        Me.Controls.Add(Me.cmb区分_訪問通所_サービス種類3)
        '
        'btn被保険者証_記載期間の設定
        '
        Me.btn被保険者証_記載期間の設定.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn被保険者証_記載期間の設定.Location = New System.Drawing.Point(703, 446)
        Me.btn被保険者証_記載期間の設定.Name = "btn被保険者証_記載期間の設定"
        Me.btn被保険者証_記載期間の設定.Size = New System.Drawing.Size(130, 24)
        Me.btn被保険者証_記載期間の設定.TabIndex = 57
        Me.btn被保険者証_記載期間の設定.Text = "記載期間の設定"
        Me.btn被保険者証_記載期間の設定.UseVisualStyleBackColor = True
        Me.Controls.Add(Me.btn被保険者証_記載期間の設定)
        '
        'lbl見出し_24
        '
        Me.lbl見出し_24.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl見出し_24.AutoSize = True
        Me.lbl見出し_24.Location = New System.Drawing.Point(323, 479)
        Me.lbl見出し_24.Name = "lbl見出し_24"
        Me.lbl見出し_24.Size = New System.Drawing.Size(90, 15)
        Me.lbl見出し_24.TabIndex = 58
        Me.lbl見出し_24.Text = "住所　〒"
        Me.Controls.Add(Me.lbl見出し_24)
        '
        'zip住所
        '
        Me.zip住所.Location = New System.Drawing.Point(413, 476)
        Me.zip住所.Name = "zip住所"
        Me.zip住所.Size = New System.Drawing.Size(90, 19)
        Me.zip住所.TabIndex = 59
        Me.zip住所.Tag = "住所_郵便番号,varchar,255"
        Me.Controls.Add(Me.zip住所)
        '
        'lbl見出し_25
        '
        Me.lbl見出し_25.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl見出し_25.AutoSize = True
        Me.lbl見出し_25.Location = New System.Drawing.Point(513, 479)
        Me.lbl見出し_25.Name = "lbl見出し_25"
        Me.lbl見出し_25.Size = New System.Drawing.Size(90, 15)
        Me.lbl見出し_25.TabIndex = 60
        Me.lbl見出し_25.Text = "都道府県"
        Me.Controls.Add(Me.lbl見出し_25)
        '
        'hist都道府県
        '
        Me.hist都道府県.Location = New System.Drawing.Point(603, 476)
        Me.hist都道府県.Name = "hist都道府県"
        Me.hist都道府県.Size = New System.Drawing.Size(200, 20)
        Me.hist都道府県.TabIndex = 61
        Me.hist都道府県.Tag = "住所_都道府県,varchar,255"
        Me.Controls.Add(Me.hist都道府県)
        '
        'lbl見出し_26
        '
        Me.lbl見出し_26.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl見出し_26.AutoSize = True
        Me.lbl見出し_26.Location = New System.Drawing.Point(323, 505)
        Me.lbl見出し_26.Name = "lbl見出し_26"
        Me.lbl見出し_26.Size = New System.Drawing.Size(90, 15)
        Me.lbl見出し_26.TabIndex = 62
        Me.lbl見出し_26.Text = "市区町村"
        Me.Controls.Add(Me.lbl見出し_26)
        '
        'hist市区町村
        '
        Me.hist市区町村.Location = New System.Drawing.Point(413, 502)
        Me.hist市区町村.Name = "hist市区町村"
        Me.hist市区町村.Size = New System.Drawing.Size(200, 20)
        Me.hist市区町村.TabIndex = 63
        Me.hist市区町村.Tag = "住所_市区町村,varchar,255"
        Me.Controls.Add(Me.hist市区町村)
        '
        'lbl見出し_27
        '
        Me.lbl見出し_27.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl見出し_27.AutoSize = True
        Me.lbl見出し_27.Location = New System.Drawing.Point(623, 505)
        Me.lbl見出し_27.Name = "lbl見出し_27"
        Me.lbl見出し_27.Size = New System.Drawing.Size(78, 15)
        Me.lbl見出し_27.TabIndex = 64
        Me.lbl見出し_27.Text = "住所１"
        Me.Controls.Add(Me.lbl見出し_27)
        '
        'txt住所１
        '
        Me.txt住所１.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt住所１.Location = New System.Drawing.Point(701, 502)
        Me.txt住所１.Name = "txt住所１"
        Me.txt住所１.Size = New System.Drawing.Size(200, 19)
        Me.txt住所１.TabIndex = 65
        Me.txt住所１.Tag = "住所_その他,varchar,255"
        Me.Controls.Add(Me.txt住所１)
        '
        'lbl見出し_28
        '
        Me.lbl見出し_28.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl見出し_28.AutoSize = True
        Me.lbl見出し_28.Location = New System.Drawing.Point(323, 531)
        Me.lbl見出し_28.Name = "lbl見出し_28"
        Me.lbl見出し_28.Size = New System.Drawing.Size(90, 15)
        Me.lbl見出し_28.TabIndex = 66
        Me.lbl見出し_28.Text = "住所２"
        Me.Controls.Add(Me.lbl見出し_28)
        '
        'txt住所2
        '
        Me.txt住所2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt住所2.Location = New System.Drawing.Point(413, 528)
        Me.txt住所2.Name = "txt住所2"
        Me.txt住所2.Size = New System.Drawing.Size(200, 19)
        Me.txt住所2.TabIndex = 67
        Me.txt住所2.Tag = "住所_その他2,varchar,255"
        Me.Controls.Add(Me.txt住所2)
        '
        'ToolTip1
        '
        '
        'f利用者_被保画面
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1014, 664)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.ShowInTaskbar = False
        Me.Name = "f利用者_被保画面"
        Me.Text = "f利用者_被保画面"
        Me.pnl_lst被保険者証.ResumeLayout(False)
        Me.pnl_lst被保険者証.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents btn印刷 As System.Windows.Forms.Button
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents lst被保険者証 As TelmeVik.MyGradSelectList
    Friend WithEvents hist支援事業者_担当者1 As TelmeVik.MyHistoryCombo
    Friend WithEvents hist支援事業者_担当者2 As TelmeVik.MyHistoryCombo
    Friend WithEvents hist支援事業者_担当者3 As TelmeVik.MyHistoryCombo
    Friend WithEvents cmb保険者 As System.Windows.Forms.ComboBox
    Friend WithEvents txt被保番号 As System.Windows.Forms.TextBox
    Friend WithEvents cmb申請区分 As System.Windows.Forms.ComboBox
    Friend WithEvents date有効期間_開始 As TelmeVik.MyDate
    Friend WithEvents date有効期間_終了 As TelmeVik.MyDate
    Friend WithEvents cmb支援事業者1 As System.Windows.Forms.ComboBox
    Friend WithEvents date支援事業者_届出年月日1 As TelmeVik.MyDate
    Friend WithEvents date支援事業者_届出年月日2 As TelmeVik.MyDate
    Friend WithEvents date支援事業者_届出年月日3 As TelmeVik.MyDate
    Friend WithEvents cmb支援事業者3 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb支援事業者2 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb包括支援センター As System.Windows.Forms.ComboBox
    Friend WithEvents lbl表示期間_開始 As System.Windows.Forms.Label
    Friend WithEvents lbl表示期間_から As System.Windows.Forms.Label
    Friend WithEvents lbl表示期間_終了 As System.Windows.Forms.Label
    Friend WithEvents cmb要介護度 As System.Windows.Forms.ComboBox
    Friend WithEvents MyDate2 As TelmeVik.MyDate
    Friend WithEvents MyDate1 As TelmeVik.MyDate
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents cmb区分_訪問通所_サービス種類1 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb区分_訪問通所_サービス種類2 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb区分_訪問通所_サービス種類3 As System.Windows.Forms.ComboBox
    Friend WithEvents btn被保険者証_記載期間の設定 As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents My利用者パネル1 As TelmeVik.My利用者パネル
    Friend WithEvents zip住所 As TelmeVik.cMy郵便番号
    Friend WithEvents hist都道府県 As TelmeVik.MyHistoryCombo
    Friend WithEvents hist市区町村 As TelmeVik.MyHistoryCombo
    Friend WithEvents txt住所１ As System.Windows.Forms.TextBox
    Friend WithEvents txt住所2 As System.Windows.Forms.TextBox
    Friend WithEvents btn新規作成 As System.Windows.Forms.Button
    Friend WithEvents btn保存 As System.Windows.Forms.Button
    Friend WithEvents btn削除 As System.Windows.Forms.Button
    Friend WithEvents pnl_lst被保険者証 As System.Windows.Forms.Panel
    Friend WithEvents lbl見出し_1 As System.Windows.Forms.Label
    Friend WithEvents lbl見出し_2 As System.Windows.Forms.Label
    Friend WithEvents lbl見出し_3 As System.Windows.Forms.Label
    Friend WithEvents lbl見出し_4 As System.Windows.Forms.Label
    Friend WithEvents lbl見出し_5 As System.Windows.Forms.Label
    Friend WithEvents lbl見出し_6 As System.Windows.Forms.Label
    Friend WithEvents lbl見出し_7 As System.Windows.Forms.Label
    Friend WithEvents lbl見出し_8 As System.Windows.Forms.Label
    Friend WithEvents lbl見出し_9 As System.Windows.Forms.Label
    Friend WithEvents lbl見出し_10 As System.Windows.Forms.Label
    Friend WithEvents lbl見出し_11 As System.Windows.Forms.Label
    Friend WithEvents lbl見出し_12 As System.Windows.Forms.Label
    Friend WithEvents lbl見出し_13 As System.Windows.Forms.Label
    Friend WithEvents lbl見出し_14 As System.Windows.Forms.Label
    Friend WithEvents lbl見出し_15 As System.Windows.Forms.Label
    Friend WithEvents lbl見出し_16 As System.Windows.Forms.Label
    Friend WithEvents lbl見出し_17 As System.Windows.Forms.Label
    Friend WithEvents lbl見出し_18 As System.Windows.Forms.Label
    Friend WithEvents lbl見出し_19 As System.Windows.Forms.Label
    Friend WithEvents lbl見出し_20 As System.Windows.Forms.Label
    Friend WithEvents lbl見出し_21 As System.Windows.Forms.Label
    Friend WithEvents lbl見出し_22 As System.Windows.Forms.Label
    Friend WithEvents lbl見出し_23 As System.Windows.Forms.Label
    Friend WithEvents lbl見出し_24 As System.Windows.Forms.Label
    Friend WithEvents lbl見出し_25 As System.Windows.Forms.Label
    Friend WithEvents lbl見出し_26 As System.Windows.Forms.Label
    Friend WithEvents lbl見出し_27 As System.Windows.Forms.Label
    Friend WithEvents lbl見出し_28 As System.Windows.Forms.Label
End Class
