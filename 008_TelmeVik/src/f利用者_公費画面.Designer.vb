<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f利用者_公費画面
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
        Me.lblサービス種類_11_訪問介護 = New System.Windows.Forms.Label()
        Me.lblサービス種類_12_訪問入浴 = New System.Windows.Forms.Label()
        Me.lblサービス種類_13_訪問看護 = New System.Windows.Forms.Label()
        Me.lblサービス種類_14_訪問リハ = New System.Windows.Forms.Label()
        Me.lblサービス種類_15_通所介護 = New System.Windows.Forms.Label()
        Me.lblサービス種類_16_通所リハ = New System.Windows.Forms.Label()
        Me.lblサービス種類_17_福祉用具 = New System.Windows.Forms.Label()
        Me.lblサービス種類_21_短期生活 = New System.Windows.Forms.Label()
        Me.lblサービス種類_22_短期老健 = New System.Windows.Forms.Label()
        Me.lblサービス種類_23_短期医療 = New System.Windows.Forms.Label()
        Me.lblサービス種類_27_特定施設短期 = New System.Windows.Forms.Label()
        Me.lblサービス種類_28_地域特定施期 = New System.Windows.Forms.Label()
        Me.lblサービス種類_31_療養指導 = New System.Windows.Forms.Label()
        Me.lblサービス種類_32_共同生活 = New System.Windows.Forms.Label()
        Me.lblサービス種類_33_特定施設 = New System.Windows.Forms.Label()
        Me.lblサービス種類_38_GH短期利用 = New System.Windows.Forms.Label()
        Me.lblサービス種類_51_福祉施設 = New System.Windows.Forms.Label()
        Me.lblサービス種類_52_保健施設 = New System.Windows.Forms.Label()
        Me.lblサービス種類_53_医療施設 = New System.Windows.Forms.Label()
        Me.lblサービス種類_71_夜間訪問介護 = New System.Windows.Forms.Label()
        Me.lblサービス種類_72_認知通所 = New System.Windows.Forms.Label()
        Me.lblサービス種類_73_小規模多 = New System.Windows.Forms.Label()
        Me.lblサービス種類_76_訪問介護看護 = New System.Windows.Forms.Label()
        Me.lblサービス種類_77_複合型 = New System.Windows.Forms.Label()
        Me.lst公費 = New TelmeVik.MyGradSelectList()
        Me.cmb保険者番号 = New System.Windows.Forms.ComboBox()
        Me.cmb被保険者番号 = New System.Windows.Forms.ComboBox()
        Me.cmb負担者番号 = New System.Windows.Forms.ComboBox()
        Me.cmb受給者番号 = New System.Windows.Forms.ComboBox()
        Me.date有効期間_開始 = New TelmeVik.MyDate()
        Me.date有効期間_終了 = New TelmeVik.MyDate()
        Me.lbl法別番号 = New _請求viewer.My3Dパネル()
        Me.lbl資格証明等 = New _請求viewer.My3Dパネル()
        Me.lbl公費の給付率 = New _請求viewer.My3Dパネル()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.radio結核予防_廃止 = New System.Windows.Forms.RadioButton()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.RadioButton5 = New System.Windows.Forms.RadioButton()
        Me.RadioButton6 = New System.Windows.Forms.RadioButton()
        Me.RadioButton7 = New System.Windows.Forms.RadioButton()
        Me.RadioButton8 = New System.Windows.Forms.RadioButton()
        Me.RadioButton9 = New System.Windows.Forms.RadioButton()
        Me.RadioButton10 = New System.Windows.Forms.RadioButton()
        Me.RadioButton11 = New System.Windows.Forms.RadioButton()
        Me.RadioButton12 = New System.Windows.Forms.RadioButton()
        Me.RadioButton13 = New System.Windows.Forms.RadioButton()
        Me.RadioButton14 = New System.Windows.Forms.RadioButton()
        Me.RadioButton15 = New System.Windows.Forms.RadioButton()
        Me.RadioButton16 = New System.Windows.Forms.RadioButton()
        Me.RadioButton17 = New System.Windows.Forms.RadioButton()
        Me.RadioButton18 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.cmb支払い額 = New System.Windows.Forms.ComboBox()
        Me.My利用者パネル1 = New TelmeVik.My利用者パネル()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.btn新規作成 = New System.Windows.Forms.Button()
        Me.btn保存 = New System.Windows.Forms.Button()
        Me.btn削除 = New System.Windows.Forms.Button()
        Me.pnl_lst公費 = New System.Windows.Forms.Panel()
        Me.pnl_cmb保険者番号 = New System.Windows.Forms.Panel()
        Me.pnl_cmb被保険者番号 = New System.Windows.Forms.Panel()
        Me.pnl選択_1 = New System.Windows.Forms.Panel()
        Me.lbl見出し_1 = New System.Windows.Forms.Label()
        Me.lbl見出し_2 = New System.Windows.Forms.Label()
        Me.lbl見出し_3 = New System.Windows.Forms.Label()
        Me.lbl見出し_4 = New System.Windows.Forms.Label()
        Me.lbl見出し_5 = New System.Windows.Forms.Label()
        Me.lbl見出し_6 = New System.Windows.Forms.Label()
        Me.lbl見出し_7 = New System.Windows.Forms.Label()
        Me.pnl_lst公費.SuspendLayout()
        Me.pnl_cmb保険者番号.SuspendLayout()
        Me.pnl_cmb被保険者番号.SuspendLayout()
        Me.pnl選択_1.SuspendLayout()
        Me.SuspendLayout()
        '
        'My利用者パネル1
        '
        Me.My利用者パネル1.Location = New System.Drawing.Point(18, 45)
        Me.My利用者パネル1.Name = "My利用者パネル1"
        Me.My利用者パネル1.Size = New System.Drawing.Size(712, 56)
        Me.My利用者パネル1.TabIndex = 1
        Me.Controls.Add(Me.My利用者パネル1)
        '
        'btn新規作成
        '
        Me.btn新規作成.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn新規作成.Location = New System.Drawing.Point(760, 45)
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
        Me.btn保存.Location = New System.Drawing.Point(840, 45)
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
        Me.btn削除.Location = New System.Drawing.Point(920, 45)
        Me.btn削除.Name = "btn削除"
        Me.btn削除.Size = New System.Drawing.Size(74, 22)
        Me.btn削除.TabIndex = 4
        Me.btn削除.Tag = "削除"
        Me.btn削除.Text = "削除"
        Me.btn削除.UseVisualStyleBackColor = True
        Me.Controls.Add(Me.btn削除)
        '
        'pnl_lst公費
        '
        Me.pnl_lst公費.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.pnl_lst公費.Location = New System.Drawing.Point(18, 110)
        Me.pnl_lst公費.Name = "pnl_lst公費"
        Me.pnl_lst公費.Size = New System.Drawing.Size(290, 530)
        Me.pnl_lst公費.TabIndex = 5
        Me.Controls.Add(Me.pnl_lst公費)
        '
        'lst公費
        '
        Me.lst公費.Location = New System.Drawing.Point(0, 0)
        Me.lst公費.Name = "lst公費"
        Me.lst公費.Size = New System.Drawing.Size(290, 530)
        Me.lst公費.TabIndex = 6
        Me.lst公費.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnl_lst公費.Controls.Add(Me.lst公費)
        '
        'lblサービス種類_11_訪問介護
        '
        Me.lblサービス種類_11_訪問介護.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblサービス種類_11_訪問介護.AutoSize = True
        Me.lblサービス種類_11_訪問介護.Location = New System.Drawing.Point(323, 110)
        Me.lblサービス種類_11_訪問介護.Name = "lblサービス種類_11_訪問介護"
        Me.lblサービス種類_11_訪問介護.Size = New System.Drawing.Size(110, 15)
        Me.lblサービス種類_11_訪問介護.TabIndex = 7
        Me.lblサービス種類_11_訪問介護.Text = ""
        Me.Controls.Add(Me.lblサービス種類_11_訪問介護)
        '
        'lblサービス種類_12_訪問入浴
        '
        Me.lblサービス種類_12_訪問入浴.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblサービス種類_12_訪問入浴.AutoSize = True
        Me.lblサービス種類_12_訪問入浴.Location = New System.Drawing.Point(443, 110)
        Me.lblサービス種類_12_訪問入浴.Name = "lblサービス種類_12_訪問入浴"
        Me.lblサービス種類_12_訪問入浴.Size = New System.Drawing.Size(110, 15)
        Me.lblサービス種類_12_訪問入浴.TabIndex = 8
        Me.lblサービス種類_12_訪問入浴.Text = ""
        Me.Controls.Add(Me.lblサービス種類_12_訪問入浴)
        '
        'lblサービス種類_13_訪問看護
        '
        Me.lblサービス種類_13_訪問看護.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblサービス種類_13_訪問看護.AutoSize = True
        Me.lblサービス種類_13_訪問看護.Location = New System.Drawing.Point(563, 110)
        Me.lblサービス種類_13_訪問看護.Name = "lblサービス種類_13_訪問看護"
        Me.lblサービス種類_13_訪問看護.Size = New System.Drawing.Size(110, 15)
        Me.lblサービス種類_13_訪問看護.TabIndex = 9
        Me.lblサービス種類_13_訪問看護.Text = ""
        Me.Controls.Add(Me.lblサービス種類_13_訪問看護)
        '
        'lblサービス種類_14_訪問リハ
        '
        Me.lblサービス種類_14_訪問リハ.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblサービス種類_14_訪問リハ.AutoSize = True
        Me.lblサービス種類_14_訪問リハ.Location = New System.Drawing.Point(683, 110)
        Me.lblサービス種類_14_訪問リハ.Name = "lblサービス種類_14_訪問リハ"
        Me.lblサービス種類_14_訪問リハ.Size = New System.Drawing.Size(110, 15)
        Me.lblサービス種類_14_訪問リハ.TabIndex = 10
        Me.lblサービス種類_14_訪問リハ.Text = ""
        Me.Controls.Add(Me.lblサービス種類_14_訪問リハ)
        '
        'lblサービス種類_15_通所介護
        '
        Me.lblサービス種類_15_通所介護.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblサービス種類_15_通所介護.AutoSize = True
        Me.lblサービス種類_15_通所介護.Location = New System.Drawing.Point(803, 110)
        Me.lblサービス種類_15_通所介護.Name = "lblサービス種類_15_通所介護"
        Me.lblサービス種類_15_通所介護.Size = New System.Drawing.Size(110, 15)
        Me.lblサービス種類_15_通所介護.TabIndex = 11
        Me.lblサービス種類_15_通所介護.Text = ""
        Me.Controls.Add(Me.lblサービス種類_15_通所介護)
        '
        'lblサービス種類_16_通所リハ
        '
        Me.lblサービス種類_16_通所リハ.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblサービス種類_16_通所リハ.AutoSize = True
        Me.lblサービス種類_16_通所リハ.Location = New System.Drawing.Point(323, 131)
        Me.lblサービス種類_16_通所リハ.Name = "lblサービス種類_16_通所リハ"
        Me.lblサービス種類_16_通所リハ.Size = New System.Drawing.Size(110, 15)
        Me.lblサービス種類_16_通所リハ.TabIndex = 12
        Me.lblサービス種類_16_通所リハ.Text = ""
        Me.Controls.Add(Me.lblサービス種類_16_通所リハ)
        '
        'lblサービス種類_17_福祉用具
        '
        Me.lblサービス種類_17_福祉用具.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblサービス種類_17_福祉用具.AutoSize = True
        Me.lblサービス種類_17_福祉用具.Location = New System.Drawing.Point(443, 131)
        Me.lblサービス種類_17_福祉用具.Name = "lblサービス種類_17_福祉用具"
        Me.lblサービス種類_17_福祉用具.Size = New System.Drawing.Size(110, 15)
        Me.lblサービス種類_17_福祉用具.TabIndex = 13
        Me.lblサービス種類_17_福祉用具.Text = ""
        Me.Controls.Add(Me.lblサービス種類_17_福祉用具)
        '
        'lblサービス種類_21_短期生活
        '
        Me.lblサービス種類_21_短期生活.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblサービス種類_21_短期生活.AutoSize = True
        Me.lblサービス種類_21_短期生活.Location = New System.Drawing.Point(563, 131)
        Me.lblサービス種類_21_短期生活.Name = "lblサービス種類_21_短期生活"
        Me.lblサービス種類_21_短期生活.Size = New System.Drawing.Size(110, 15)
        Me.lblサービス種類_21_短期生活.TabIndex = 14
        Me.lblサービス種類_21_短期生活.Text = ""
        Me.Controls.Add(Me.lblサービス種類_21_短期生活)
        '
        'lblサービス種類_22_短期老健
        '
        Me.lblサービス種類_22_短期老健.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblサービス種類_22_短期老健.AutoSize = True
        Me.lblサービス種類_22_短期老健.Location = New System.Drawing.Point(683, 131)
        Me.lblサービス種類_22_短期老健.Name = "lblサービス種類_22_短期老健"
        Me.lblサービス種類_22_短期老健.Size = New System.Drawing.Size(110, 15)
        Me.lblサービス種類_22_短期老健.TabIndex = 15
        Me.lblサービス種類_22_短期老健.Text = ""
        Me.Controls.Add(Me.lblサービス種類_22_短期老健)
        '
        'lblサービス種類_23_短期医療
        '
        Me.lblサービス種類_23_短期医療.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblサービス種類_23_短期医療.AutoSize = True
        Me.lblサービス種類_23_短期医療.Location = New System.Drawing.Point(803, 131)
        Me.lblサービス種類_23_短期医療.Name = "lblサービス種類_23_短期医療"
        Me.lblサービス種類_23_短期医療.Size = New System.Drawing.Size(110, 15)
        Me.lblサービス種類_23_短期医療.TabIndex = 16
        Me.lblサービス種類_23_短期医療.Text = ""
        Me.Controls.Add(Me.lblサービス種類_23_短期医療)
        '
        'lblサービス種類_27_特定施設短期
        '
        Me.lblサービス種類_27_特定施設短期.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblサービス種類_27_特定施設短期.AutoSize = True
        Me.lblサービス種類_27_特定施設短期.Location = New System.Drawing.Point(323, 152)
        Me.lblサービス種類_27_特定施設短期.Name = "lblサービス種類_27_特定施設短期"
        Me.lblサービス種類_27_特定施設短期.Size = New System.Drawing.Size(110, 15)
        Me.lblサービス種類_27_特定施設短期.TabIndex = 17
        Me.lblサービス種類_27_特定施設短期.Text = ""
        Me.Controls.Add(Me.lblサービス種類_27_特定施設短期)
        '
        'lblサービス種類_28_地域特定施期
        '
        Me.lblサービス種類_28_地域特定施期.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblサービス種類_28_地域特定施期.AutoSize = True
        Me.lblサービス種類_28_地域特定施期.Location = New System.Drawing.Point(443, 152)
        Me.lblサービス種類_28_地域特定施期.Name = "lblサービス種類_28_地域特定施期"
        Me.lblサービス種類_28_地域特定施期.Size = New System.Drawing.Size(110, 15)
        Me.lblサービス種類_28_地域特定施期.TabIndex = 18
        Me.lblサービス種類_28_地域特定施期.Text = ""
        Me.Controls.Add(Me.lblサービス種類_28_地域特定施期)
        '
        'lblサービス種類_31_療養指導
        '
        Me.lblサービス種類_31_療養指導.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblサービス種類_31_療養指導.AutoSize = True
        Me.lblサービス種類_31_療養指導.Location = New System.Drawing.Point(563, 152)
        Me.lblサービス種類_31_療養指導.Name = "lblサービス種類_31_療養指導"
        Me.lblサービス種類_31_療養指導.Size = New System.Drawing.Size(110, 15)
        Me.lblサービス種類_31_療養指導.TabIndex = 19
        Me.lblサービス種類_31_療養指導.Text = ""
        Me.Controls.Add(Me.lblサービス種類_31_療養指導)
        '
        'lblサービス種類_32_共同生活
        '
        Me.lblサービス種類_32_共同生活.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblサービス種類_32_共同生活.AutoSize = True
        Me.lblサービス種類_32_共同生活.Location = New System.Drawing.Point(683, 152)
        Me.lblサービス種類_32_共同生活.Name = "lblサービス種類_32_共同生活"
        Me.lblサービス種類_32_共同生活.Size = New System.Drawing.Size(110, 15)
        Me.lblサービス種類_32_共同生活.TabIndex = 20
        Me.lblサービス種類_32_共同生活.Text = ""
        Me.Controls.Add(Me.lblサービス種類_32_共同生活)
        '
        'lblサービス種類_33_特定施設
        '
        Me.lblサービス種類_33_特定施設.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblサービス種類_33_特定施設.AutoSize = True
        Me.lblサービス種類_33_特定施設.Location = New System.Drawing.Point(803, 152)
        Me.lblサービス種類_33_特定施設.Name = "lblサービス種類_33_特定施設"
        Me.lblサービス種類_33_特定施設.Size = New System.Drawing.Size(110, 15)
        Me.lblサービス種類_33_特定施設.TabIndex = 21
        Me.lblサービス種類_33_特定施設.Text = ""
        Me.Controls.Add(Me.lblサービス種類_33_特定施設)
        '
        'lblサービス種類_38_GH短期利用
        '
        Me.lblサービス種類_38_GH短期利用.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblサービス種類_38_GH短期利用.AutoSize = True
        Me.lblサービス種類_38_GH短期利用.Location = New System.Drawing.Point(323, 173)
        Me.lblサービス種類_38_GH短期利用.Name = "lblサービス種類_38_GH短期利用"
        Me.lblサービス種類_38_GH短期利用.Size = New System.Drawing.Size(110, 15)
        Me.lblサービス種類_38_GH短期利用.TabIndex = 22
        Me.lblサービス種類_38_GH短期利用.Text = ""
        Me.Controls.Add(Me.lblサービス種類_38_GH短期利用)
        '
        'lblサービス種類_51_福祉施設
        '
        Me.lblサービス種類_51_福祉施設.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblサービス種類_51_福祉施設.AutoSize = True
        Me.lblサービス種類_51_福祉施設.Location = New System.Drawing.Point(443, 173)
        Me.lblサービス種類_51_福祉施設.Name = "lblサービス種類_51_福祉施設"
        Me.lblサービス種類_51_福祉施設.Size = New System.Drawing.Size(110, 15)
        Me.lblサービス種類_51_福祉施設.TabIndex = 23
        Me.lblサービス種類_51_福祉施設.Text = ""
        Me.Controls.Add(Me.lblサービス種類_51_福祉施設)
        '
        'lblサービス種類_52_保健施設
        '
        Me.lblサービス種類_52_保健施設.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblサービス種類_52_保健施設.AutoSize = True
        Me.lblサービス種類_52_保健施設.Location = New System.Drawing.Point(563, 173)
        Me.lblサービス種類_52_保健施設.Name = "lblサービス種類_52_保健施設"
        Me.lblサービス種類_52_保健施設.Size = New System.Drawing.Size(110, 15)
        Me.lblサービス種類_52_保健施設.TabIndex = 24
        Me.lblサービス種類_52_保健施設.Text = ""
        Me.Controls.Add(Me.lblサービス種類_52_保健施設)
        '
        'lblサービス種類_53_医療施設
        '
        Me.lblサービス種類_53_医療施設.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblサービス種類_53_医療施設.AutoSize = True
        Me.lblサービス種類_53_医療施設.Location = New System.Drawing.Point(683, 173)
        Me.lblサービス種類_53_医療施設.Name = "lblサービス種類_53_医療施設"
        Me.lblサービス種類_53_医療施設.Size = New System.Drawing.Size(110, 15)
        Me.lblサービス種類_53_医療施設.TabIndex = 25
        Me.lblサービス種類_53_医療施設.Text = ""
        Me.Controls.Add(Me.lblサービス種類_53_医療施設)
        '
        'lblサービス種類_71_夜間訪問介護
        '
        Me.lblサービス種類_71_夜間訪問介護.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblサービス種類_71_夜間訪問介護.AutoSize = True
        Me.lblサービス種類_71_夜間訪問介護.Location = New System.Drawing.Point(803, 173)
        Me.lblサービス種類_71_夜間訪問介護.Name = "lblサービス種類_71_夜間訪問介護"
        Me.lblサービス種類_71_夜間訪問介護.Size = New System.Drawing.Size(110, 15)
        Me.lblサービス種類_71_夜間訪問介護.TabIndex = 26
        Me.lblサービス種類_71_夜間訪問介護.Text = ""
        Me.Controls.Add(Me.lblサービス種類_71_夜間訪問介護)
        '
        'lblサービス種類_72_認知通所
        '
        Me.lblサービス種類_72_認知通所.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblサービス種類_72_認知通所.AutoSize = True
        Me.lblサービス種類_72_認知通所.Location = New System.Drawing.Point(323, 194)
        Me.lblサービス種類_72_認知通所.Name = "lblサービス種類_72_認知通所"
        Me.lblサービス種類_72_認知通所.Size = New System.Drawing.Size(110, 15)
        Me.lblサービス種類_72_認知通所.TabIndex = 27
        Me.lblサービス種類_72_認知通所.Text = ""
        Me.Controls.Add(Me.lblサービス種類_72_認知通所)
        '
        'lblサービス種類_73_小規模多
        '
        Me.lblサービス種類_73_小規模多.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblサービス種類_73_小規模多.AutoSize = True
        Me.lblサービス種類_73_小規模多.Location = New System.Drawing.Point(443, 194)
        Me.lblサービス種類_73_小規模多.Name = "lblサービス種類_73_小規模多"
        Me.lblサービス種類_73_小規模多.Size = New System.Drawing.Size(110, 15)
        Me.lblサービス種類_73_小規模多.TabIndex = 28
        Me.lblサービス種類_73_小規模多.Text = ""
        Me.Controls.Add(Me.lblサービス種類_73_小規模多)
        '
        'lblサービス種類_76_訪問介護看護
        '
        Me.lblサービス種類_76_訪問介護看護.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblサービス種類_76_訪問介護看護.AutoSize = True
        Me.lblサービス種類_76_訪問介護看護.Location = New System.Drawing.Point(563, 194)
        Me.lblサービス種類_76_訪問介護看護.Name = "lblサービス種類_76_訪問介護看護"
        Me.lblサービス種類_76_訪問介護看護.Size = New System.Drawing.Size(110, 15)
        Me.lblサービス種類_76_訪問介護看護.TabIndex = 29
        Me.lblサービス種類_76_訪問介護看護.Text = ""
        Me.Controls.Add(Me.lblサービス種類_76_訪問介護看護)
        '
        'lblサービス種類_77_複合型
        '
        Me.lblサービス種類_77_複合型.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblサービス種類_77_複合型.AutoSize = True
        Me.lblサービス種類_77_複合型.Location = New System.Drawing.Point(683, 194)
        Me.lblサービス種類_77_複合型.Name = "lblサービス種類_77_複合型"
        Me.lblサービス種類_77_複合型.Size = New System.Drawing.Size(110, 15)
        Me.lblサービス種類_77_複合型.TabIndex = 30
        Me.lblサービス種類_77_複合型.Text = ""
        Me.Controls.Add(Me.lblサービス種類_77_複合型)
        '
        'lbl見出し_1
        '
        Me.lbl見出し_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl見出し_1.AutoSize = True
        Me.lbl見出し_1.Location = New System.Drawing.Point(323, 218)
        Me.lbl見出し_1.Name = "lbl見出し_1"
        Me.lbl見出し_1.Size = New System.Drawing.Size(90, 15)
        Me.lbl見出し_1.TabIndex = 31
        Me.lbl見出し_1.Text = "公費負担者番号"
        Me.Controls.Add(Me.lbl見出し_1)
        '
        'cmb負担者番号
        '
        Me.cmb負担者番号.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb負担者番号.Location = New System.Drawing.Point(413, 215)
        Me.cmb負担者番号.Name = "cmb負担者番号"
        Me.cmb負担者番号.Size = New System.Drawing.Size(200, 20)
        Me.cmb負担者番号.TabIndex = 32
        Me.cmb負担者番号.Tag = "公費負担者番号,varchar,255"
        Me.Controls.Add(Me.cmb負担者番号)
        '
        'lbl見出し_2
        '
        Me.lbl見出し_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl見出し_2.AutoSize = True
        Me.lbl見出し_2.Location = New System.Drawing.Point(623, 218)
        Me.lbl見出し_2.Name = "lbl見出し_2"
        Me.lbl見出し_2.Size = New System.Drawing.Size(90, 15)
        Me.lbl見出し_2.TabIndex = 33
        Me.lbl見出し_2.Text = "公費受給者番号"
        Me.Controls.Add(Me.lbl見出し_2)
        '
        'cmb受給者番号
        '
        Me.cmb受給者番号.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb受給者番号.Location = New System.Drawing.Point(713, 215)
        Me.cmb受給者番号.Name = "cmb受給者番号"
        Me.cmb受給者番号.Size = New System.Drawing.Size(200, 20)
        Me.cmb受給者番号.TabIndex = 34
        Me.cmb受給者番号.Tag = "公費受給者番号,varchar,255"
        Me.Controls.Add(Me.cmb受給者番号)
        '
        'lbl見出し_3
        '
        Me.lbl見出し_3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl見出し_3.AutoSize = True
        Me.lbl見出し_3.Location = New System.Drawing.Point(323, 244)
        Me.lbl見出し_3.Name = "lbl見出し_3"
        Me.lbl見出し_3.Size = New System.Drawing.Size(90, 15)
        Me.lbl見出し_3.TabIndex = 35
        Me.lbl見出し_3.Text = "有効期間_開始"
        Me.Controls.Add(Me.lbl見出し_3)
        '
        'date有効期間_開始
        '
        Me.date有効期間_開始.Location = New System.Drawing.Point(413, 241)
        Me.date有効期間_開始.Name = "date有効期間_開始"
        Me.date有効期間_開始.Size = New System.Drawing.Size(125, 19)
        Me.date有効期間_開始.TabIndex = 36
        Me.date有効期間_開始.Tag = "有効期間_開始,datetime"
        Me.Controls.Add(Me.date有効期間_開始)
        '
        'lbl見出し_4
        '
        Me.lbl見出し_4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl見出し_4.AutoSize = True
        Me.lbl見出し_4.Location = New System.Drawing.Point(548, 244)
        Me.lbl見出し_4.Name = "lbl見出し_4"
        Me.lbl見出し_4.Size = New System.Drawing.Size(90, 15)
        Me.lbl見出し_4.TabIndex = 37
        Me.lbl見出し_4.Text = "有効期間_終了"
        Me.Controls.Add(Me.lbl見出し_4)
        '
        'date有効期間_終了
        '
        Me.date有効期間_終了.Location = New System.Drawing.Point(638, 241)
        Me.date有効期間_終了.Name = "date有効期間_終了"
        Me.date有効期間_終了.Size = New System.Drawing.Size(125, 19)
        Me.date有効期間_終了.TabIndex = 38
        Me.date有効期間_終了.Tag = "有効期間_終了,datetime"
        Me.Controls.Add(Me.date有効期間_終了)
        '
        'lbl法別番号
        '
        Me.lbl法別番号.Location = New System.Drawing.Point(773, 241)
        Me.lbl法別番号.Name = "lbl法別番号"
        Me.lbl法別番号.Size = New System.Drawing.Size(80, 20)
        Me.lbl法別番号.TabIndex = 39
        Me.Controls.Add(Me.lbl法別番号)
        '
        'lbl資格証明等
        '
        Me.lbl資格証明等.Location = New System.Drawing.Point(863, 241)
        Me.lbl資格証明等.Name = "lbl資格証明等"
        Me.lbl資格証明等.Size = New System.Drawing.Size(120, 20)
        Me.lbl資格証明等.TabIndex = 40
        Me.lbl資格証明等.Tag = "PK_資格証明等,varchar,255"
        Me.Controls.Add(Me.lbl資格証明等)
        '
        'lbl公費の給付率
        '
        Me.lbl公費の給付率.Location = New System.Drawing.Point(323, 267)
        Me.lbl公費の給付率.Name = "lbl公費の給付率"
        Me.lbl公費の給付率.Size = New System.Drawing.Size(60, 20)
        Me.lbl公費の給付率.TabIndex = 41
        Me.Controls.Add(Me.lbl公費の給付率)
        '
        'lbl見出し_5
        '
        Me.lbl見出し_5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl見出し_5.AutoSize = True
        Me.lbl見出し_5.Location = New System.Drawing.Point(393, 270)
        Me.lbl見出し_5.Name = "lbl見出し_5"
        Me.lbl見出し_5.Size = New System.Drawing.Size(78, 15)
        Me.lbl見出し_5.TabIndex = 42
        Me.lbl見出し_5.Text = "利用者負担額"
        Me.Controls.Add(Me.lbl見出し_5)
        '
        'cmb支払い額
        '
        Me.cmb支払い額.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb支払い額.Location = New System.Drawing.Point(471, 267)
        Me.cmb支払い額.Name = "cmb支払い額"
        Me.cmb支払い額.Size = New System.Drawing.Size(200, 20)
        Me.cmb支払い額.TabIndex = 43
        Me.cmb支払い額.Tag = "利用者負担額,int"
        Me.Controls.Add(Me.cmb支払い額)
        '
        'CheckBox1
        '
        Me.CheckBox1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(681, 267)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(200, 18)
        Me.CheckBox1.TabIndex = 44
        Me.CheckBox1.Tag = "支払い額は自社を優先する"
        Me.CheckBox1.Text = "支払い額は自社を優先する"
        Me.Controls.Add(Me.CheckBox1)
        '
        'pnl_cmb保険者番号
        '
        Me.pnl_cmb保険者番号.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.pnl_cmb保険者番号.Location = New System.Drawing.Point(323, 293)
        Me.pnl_cmb保険者番号.Name = "pnl_cmb保険者番号"
        Me.pnl_cmb保険者番号.Size = New System.Drawing.Size(292, 30)
        Me.pnl_cmb保険者番号.TabIndex = 45
        Me.Controls.Add(Me.pnl_cmb保険者番号)
        '
        'lbl見出し_6
        '
        Me.lbl見出し_6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl見出し_6.AutoSize = True
        Me.lbl見出し_6.Location = New System.Drawing.Point(8, 7)
        Me.lbl見出し_6.Name = "lbl見出し_6"
        Me.lbl見出し_6.Size = New System.Drawing.Size(66, 15)
        Me.lbl見出し_6.TabIndex = 46
        Me.lbl見出し_6.Text = "保険者番号"
        Me.pnl_cmb保険者番号.Controls.Add(Me.lbl見出し_6)
        '
        'cmb保険者番号
        '
        Me.cmb保険者番号.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb保険者番号.Location = New System.Drawing.Point(74, 4)
        Me.cmb保険者番号.Name = "cmb保険者番号"
        Me.cmb保険者番号.Size = New System.Drawing.Size(200, 20)
        Me.cmb保険者番号.TabIndex = 47
        Me.cmb保険者番号.Tag = "保険者番号,varchar,255"
        Me.pnl_cmb保険者番号.Controls.Add(Me.cmb保険者番号)
        '
        'pnl_cmb被保険者番号
        '
        Me.pnl_cmb被保険者番号.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.pnl_cmb被保険者番号.Location = New System.Drawing.Point(625, 293)
        Me.pnl_cmb被保険者番号.Name = "pnl_cmb被保険者番号"
        Me.pnl_cmb被保険者番号.Size = New System.Drawing.Size(304, 30)
        Me.pnl_cmb被保険者番号.TabIndex = 48
        Me.Controls.Add(Me.pnl_cmb被保険者番号)
        '
        'lbl見出し_7
        '
        Me.lbl見出し_7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl見出し_7.AutoSize = True
        Me.lbl見出し_7.Location = New System.Drawing.Point(8, 7)
        Me.lbl見出し_7.Name = "lbl見出し_7"
        Me.lbl見出し_7.Size = New System.Drawing.Size(78, 15)
        Me.lbl見出し_7.TabIndex = 49
        Me.lbl見出し_7.Text = "被保険者番号"
        Me.pnl_cmb被保険者番号.Controls.Add(Me.lbl見出し_7)
        '
        'cmb被保険者番号
        '
        Me.cmb被保険者番号.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb被保険者番号.Location = New System.Drawing.Point(86, 4)
        Me.cmb被保険者番号.Name = "cmb被保険者番号"
        Me.cmb被保険者番号.Size = New System.Drawing.Size(200, 20)
        Me.cmb被保険者番号.TabIndex = 50
        Me.cmb被保険者番号.Tag = "被保険者番号,varchar,255"
        Me.pnl_cmb被保険者番号.Controls.Add(Me.cmb被保険者番号)
        '
        'pnl選択_1
        '
        Me.pnl選択_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.pnl選択_1.Location = New System.Drawing.Point(316, 329)
        Me.pnl選択_1.Name = "pnl選択_1"
        Me.pnl選択_1.Size = New System.Drawing.Size(676, 228)
        Me.pnl選択_1.TabIndex = 51
        Me.Controls.Add(Me.pnl選択_1)
        '
        'RadioButton1
        '
        Me.RadioButton1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(4, 4)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(120, 18)
        Me.RadioButton1.TabIndex = 52
        Me.RadioButton1.Tag = "制度,varchar,255,10:1"
        Me.RadioButton1.Text = "1.感染症の予防「一般患者に対する医療」"
        Me.pnl選択_1.Controls.Add(Me.RadioButton1)
        '
        'radio結核予防_廃止
        '
        Me.radio結核予防_廃止.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.radio結核予防_廃止.AutoSize = True
        Me.radio結核予防_廃止.Location = New System.Drawing.Point(4, 26)
        Me.radio結核予防_廃止.Name = "radio結核予防_廃止"
        Me.radio結核予防_廃止.Size = New System.Drawing.Size(120, 18)
        Me.radio結核予防_廃止.TabIndex = 53
        Me.radio結核予防_廃止.Tag = "制度,varchar,255,11:1"
        Me.radio結核予防_廃止.Text = "2.結核予防法「従業禁止、命令入所者の医療」"
        Me.pnl選択_1.Controls.Add(Me.radio結核予防_廃止)
        '
        'RadioButton3
        '
        Me.RadioButton3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Location = New System.Drawing.Point(4, 48)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(120, 18)
        Me.RadioButton3.TabIndex = 54
        Me.RadioButton3.Tag = "制度,varchar,255,21:1"
        Me.RadioButton3.Text = "3.障害者自立支援法(平成17年法律第123号)「通院医療」"
        Me.pnl選択_1.Controls.Add(Me.RadioButton3)
        '
        'RadioButton4
        '
        Me.RadioButton4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Location = New System.Drawing.Point(4, 70)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(120, 18)
        Me.RadioButton4.TabIndex = 55
        Me.RadioButton4.Tag = "制度,varchar,255,15:1"
        Me.RadioButton4.Text = "4.身体障害者福祉法「更正医療」"
        Me.pnl選択_1.Controls.Add(Me.RadioButton4)
        '
        'RadioButton5
        '
        Me.RadioButton5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.Location = New System.Drawing.Point(4, 92)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(120, 18)
        Me.RadioButton5.TabIndex = 56
        Me.RadioButton5.Tag = "制度,varchar,255,19:1"
        Me.RadioButton5.Text = "5.原子爆弾被害者「一般疾病医療費の給付」"
        Me.pnl選択_1.Controls.Add(Me.RadioButton5)
        '
        'RadioButton6
        '
        Me.RadioButton6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButton6.AutoSize = True
        Me.RadioButton6.Location = New System.Drawing.Point(4, 114)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(120, 18)
        Me.RadioButton6.TabIndex = 57
        Me.RadioButton6.Tag = "制度,varchar,255,54:1"
        Me.RadioButton6.Text = "6.難病法・・・「難病の患者に対する医療」"
        Me.pnl選択_1.Controls.Add(Me.RadioButton6)
        '
        'RadioButton7
        '
        Me.RadioButton7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButton7.AutoSize = True
        Me.RadioButton7.Location = New System.Drawing.Point(4, 158)
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.Size = New System.Drawing.Size(120, 18)
        Me.RadioButton7.TabIndex = 58
        Me.RadioButton7.Tag = "制度,varchar,255,51:1"
        Me.RadioButton7.Text = "8.特定疾患・・・「治療研究に係わる医療の給付」"
        Me.pnl選択_1.Controls.Add(Me.RadioButton7)
        '
        'RadioButton8
        '
        Me.RadioButton8.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButton8.AutoSize = True
        Me.RadioButton8.Location = New System.Drawing.Point(4, 180)
        Me.RadioButton8.Name = "RadioButton8"
        Me.RadioButton8.Size = New System.Drawing.Size(120, 18)
        Me.RadioButton8.TabIndex = 59
        Me.RadioButton8.Tag = "制度,varchar,255,51:2"
        Me.RadioButton8.Text = "9.先天性血液凝固・・・「治療研究に係わる医療の給付」"
        Me.pnl選択_1.Controls.Add(Me.RadioButton8)
        '
        'RadioButton9
        '
        Me.RadioButton9.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButton9.AutoSize = True
        Me.RadioButton9.Location = New System.Drawing.Point(340, 4)
        Me.RadioButton9.Name = "RadioButton9"
        Me.RadioButton9.Size = New System.Drawing.Size(120, 18)
        Me.RadioButton9.TabIndex = 60
        Me.RadioButton9.Tag = "制度,varchar,255,88:1"
        Me.RadioButton9.Text = "10.水俣病総合対策・・・「療養費及び研究治療費の支給」"
        Me.pnl選択_1.Controls.Add(Me.RadioButton9)
        '
        'RadioButton10
        '
        Me.RadioButton10.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButton10.AutoSize = True
        Me.RadioButton10.Location = New System.Drawing.Point(340, 26)
        Me.RadioButton10.Name = "RadioButton10"
        Me.RadioButton10.Size = New System.Drawing.Size(120, 18)
        Me.RadioButton10.TabIndex = 61
        Me.RadioButton10.Tag = "制度,varchar,255,88:2"
        Me.RadioButton10.Text = "11.メチル水銀・・・「研究治療費の支給」"
        Me.pnl選択_1.Controls.Add(Me.RadioButton10)
        '
        'RadioButton11
        '
        Me.RadioButton11.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButton11.AutoSize = True
        Me.RadioButton11.Location = New System.Drawing.Point(340, 48)
        Me.RadioButton11.Name = "RadioButton11"
        Me.RadioButton11.Size = New System.Drawing.Size(120, 18)
        Me.RadioButton11.TabIndex = 62
        Me.RadioButton11.Tag = "制度,varchar,255,87:1"
        Me.RadioButton11.Text = "12.有機ヒ素化合物・・・「医療費の支給」"
        Me.pnl選択_1.Controls.Add(Me.RadioButton11)
        '
        'RadioButton12
        '
        Me.RadioButton12.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButton12.AutoSize = True
        Me.RadioButton12.Location = New System.Drawing.Point(340, 70)
        Me.RadioButton12.Name = "RadioButton12"
        Me.RadioButton12.Size = New System.Drawing.Size(120, 18)
        Me.RadioButton12.TabIndex = 63
        Me.RadioButton12.Tag = "制度,varchar,255,66:1"
        Me.RadioButton12.Text = "13.石綿・・・「指定疾病に係る医療」"
        Me.pnl選択_1.Controls.Add(Me.RadioButton12)
        '
        'RadioButton13
        '
        Me.RadioButton13.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButton13.AutoSize = True
        Me.RadioButton13.Location = New System.Drawing.Point(340, 92)
        Me.RadioButton13.Name = "RadioButton13"
        Me.RadioButton13.Size = New System.Drawing.Size(120, 18)
        Me.RadioButton13.TabIndex = 64
        Me.RadioButton13.Tag = "制度,varchar,255,57:1"
        Me.RadioButton13.Text = "14.特別対策(障害者施策)「経過措置」"
        Me.pnl選択_1.Controls.Add(Me.RadioButton13)
        '
        'RadioButton14
        '
        Me.RadioButton14.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButton14.AutoSize = True
        Me.RadioButton14.Location = New System.Drawing.Point(340, 114)
        Me.RadioButton14.Name = "RadioButton14"
        Me.RadioButton14.Size = New System.Drawing.Size(120, 18)
        Me.RadioButton14.TabIndex = 65
        Me.RadioButton14.Tag = "制度,varchar,255,58:1"
        Me.RadioButton14.Text = "15.特別対策(障害者施策)「全額免除」"
        Me.pnl選択_1.Controls.Add(Me.RadioButton14)
        '
        'RadioButton15
        '
        Me.RadioButton15.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButton15.AutoSize = True
        Me.RadioButton15.Location = New System.Drawing.Point(340, 136)
        Me.RadioButton15.Name = "RadioButton15"
        Me.RadioButton15.Size = New System.Drawing.Size(120, 18)
        Me.RadioButton15.TabIndex = 66
        Me.RadioButton15.Tag = "制度,varchar,255,81:1"
        Me.RadioButton15.Text = "16.原爆被害者の訪問介護利用者・・・「介護の給付」"
        Me.pnl選択_1.Controls.Add(Me.RadioButton15)
        '
        'RadioButton16
        '
        Me.RadioButton16.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButton16.AutoSize = True
        Me.RadioButton16.Location = New System.Drawing.Point(340, 158)
        Me.RadioButton16.Name = "RadioButton16"
        Me.RadioButton16.Size = New System.Drawing.Size(120, 18)
        Me.RadioButton16.TabIndex = 67
        Me.RadioButton16.Tag = "制度,varchar,255,81:2"
        Me.RadioButton16.Text = "17.原爆被害者の介護保険等利用者・・・「介護の給付」"
        Me.pnl選択_1.Controls.Add(Me.RadioButton16)
        '
        'RadioButton17
        '
        Me.RadioButton17.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButton17.AutoSize = True
        Me.RadioButton17.Location = New System.Drawing.Point(340, 202)
        Me.RadioButton17.Name = "RadioButton17"
        Me.RadioButton17.Size = New System.Drawing.Size(120, 18)
        Me.RadioButton17.TabIndex = 68
        Me.RadioButton17.Tag = "制度,varchar,255,12:1"
        Me.RadioButton17.Text = "19.生活保護法の「介護扶助」"
        Me.pnl選択_1.Controls.Add(Me.RadioButton17)
        '
        'RadioButton18
        '
        Me.RadioButton18.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButton18.AutoSize = True
        Me.RadioButton18.Location = New System.Drawing.Point(4, 136)
        Me.RadioButton18.Name = "RadioButton18"
        Me.RadioButton18.Size = New System.Drawing.Size(120, 18)
        Me.RadioButton18.TabIndex = 69
        Me.RadioButton18.Tag = "制度,varchar,255,86:1"
        Me.RadioButton18.Text = "7.被爆体験者精神影響等調査研究事業実施について"
        Me.pnl選択_1.Controls.Add(Me.RadioButton18)
        '
        'RadioButton2
        '
        Me.RadioButton2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(340, 180)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(120, 18)
        Me.RadioButton2.TabIndex = 70
        Me.RadioButton2.Tag = "制度,varchar,255,25:1"
        Me.RadioButton2.Text = "18.中国残留邦人等・・・「介護支援給付」"
        Me.pnl選択_1.Controls.Add(Me.RadioButton2)
        '
        'f利用者_公費画面
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1014, 664)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.ShowInTaskbar = False
        Me.Name = "f利用者_公費画面"
        Me.Text = "f利用者_公費画面"
        Me.pnl_lst公費.ResumeLayout(False)
        Me.pnl_lst公費.PerformLayout()
        Me.pnl_cmb保険者番号.ResumeLayout(False)
        Me.pnl_cmb保険者番号.PerformLayout()
        Me.pnl_cmb被保険者番号.ResumeLayout(False)
        Me.pnl_cmb被保険者番号.PerformLayout()
        Me.pnl選択_1.ResumeLayout(False)
        Me.pnl選択_1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lblサービス種類_11_訪問介護 As System.Windows.Forms.Label
    Friend WithEvents lblサービス種類_12_訪問入浴 As System.Windows.Forms.Label
    Friend WithEvents lblサービス種類_13_訪問看護 As System.Windows.Forms.Label
    Friend WithEvents lblサービス種類_14_訪問リハ As System.Windows.Forms.Label
    Friend WithEvents lblサービス種類_15_通所介護 As System.Windows.Forms.Label
    Friend WithEvents lblサービス種類_16_通所リハ As System.Windows.Forms.Label
    Friend WithEvents lblサービス種類_17_福祉用具 As System.Windows.Forms.Label
    Friend WithEvents lblサービス種類_21_短期生活 As System.Windows.Forms.Label
    Friend WithEvents lblサービス種類_22_短期老健 As System.Windows.Forms.Label
    Friend WithEvents lblサービス種類_23_短期医療 As System.Windows.Forms.Label
    Friend WithEvents lblサービス種類_27_特定施設短期 As System.Windows.Forms.Label
    Friend WithEvents lblサービス種類_28_地域特定施期 As System.Windows.Forms.Label
    Friend WithEvents lblサービス種類_31_療養指導 As System.Windows.Forms.Label
    Friend WithEvents lblサービス種類_32_共同生活 As System.Windows.Forms.Label
    Friend WithEvents lblサービス種類_33_特定施設 As System.Windows.Forms.Label
    Friend WithEvents lblサービス種類_38_GH短期利用 As System.Windows.Forms.Label
    Friend WithEvents lblサービス種類_51_福祉施設 As System.Windows.Forms.Label
    Friend WithEvents lblサービス種類_52_保健施設 As System.Windows.Forms.Label
    Friend WithEvents lblサービス種類_53_医療施設 As System.Windows.Forms.Label
    Friend WithEvents lblサービス種類_71_夜間訪問介護 As System.Windows.Forms.Label
    Friend WithEvents lblサービス種類_72_認知通所 As System.Windows.Forms.Label
    Friend WithEvents lblサービス種類_73_小規模多 As System.Windows.Forms.Label
    Friend WithEvents lblサービス種類_76_訪問介護看護 As System.Windows.Forms.Label
    Friend WithEvents lblサービス種類_77_複合型 As System.Windows.Forms.Label
    Friend WithEvents lst公費 As TelmeVik.MyGradSelectList
    Friend WithEvents cmb保険者番号 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb被保険者番号 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb負担者番号 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb受給者番号 As System.Windows.Forms.ComboBox
    Friend WithEvents date有効期間_開始 As TelmeVik.MyDate
    Friend WithEvents date有効期間_終了 As TelmeVik.MyDate
    Friend WithEvents lbl法別番号 As _請求viewer.My3Dパネル
    Friend WithEvents lbl資格証明等 As _請求viewer.My3Dパネル
    Friend WithEvents lbl公費の給付率 As _請求viewer.My3Dパネル
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents radio結核予防_廃止 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton7 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton8 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton9 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton10 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton11 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton12 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton13 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton14 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton15 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton16 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton17 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton18 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents cmb支払い額 As System.Windows.Forms.ComboBox
    Friend WithEvents My利用者パネル1 As TelmeVik.My利用者パネル
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents btn新規作成 As System.Windows.Forms.Button
    Friend WithEvents btn保存 As System.Windows.Forms.Button
    Friend WithEvents btn削除 As System.Windows.Forms.Button
    Friend WithEvents pnl_lst公費 As System.Windows.Forms.Panel
    Friend WithEvents pnl_cmb保険者番号 As System.Windows.Forms.Panel
    Friend WithEvents pnl_cmb被保険者番号 As System.Windows.Forms.Panel
    Friend WithEvents pnl選択_1 As System.Windows.Forms.Panel
    Friend WithEvents lbl見出し_1 As System.Windows.Forms.Label
    Friend WithEvents lbl見出し_2 As System.Windows.Forms.Label
    Friend WithEvents lbl見出し_3 As System.Windows.Forms.Label
    Friend WithEvents lbl見出し_4 As System.Windows.Forms.Label
    Friend WithEvents lbl見出し_5 As System.Windows.Forms.Label
    Friend WithEvents lbl見出し_6 As System.Windows.Forms.Label
    Friend WithEvents lbl見出し_7 As System.Windows.Forms.Label
End Class
