<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f登録_自社情報画面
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
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cmb事業所71 = New System.Windows.Forms.ComboBox()
        Me.cmb事業所11 = New System.Windows.Forms.ComboBox()
        Me.cmb事業所12 = New System.Windows.Forms.ComboBox()
        Me.cmb事業所13 = New System.Windows.Forms.ComboBox()
        Me.cmb事業所14 = New System.Windows.Forms.ComboBox()
        Me.cmb事業所15 = New System.Windows.Forms.ComboBox()
        Me.cmb事業所16 = New System.Windows.Forms.ComboBox()
        Me.cmb事業所17 = New System.Windows.Forms.ComboBox()
        Me.cmb事業所31 = New System.Windows.Forms.ComboBox()
        Me.cmb事業所72 = New System.Windows.Forms.ComboBox()
        Me.cmb事業所73 = New System.Windows.Forms.ComboBox()
        Me.cmb事業所43 = New System.Windows.Forms.ComboBox()
        Me.cmb事業所46 = New System.Windows.Forms.ComboBox()
        Me.cmb事業所61 = New System.Windows.Forms.ComboBox()
        Me.cmb事業所62 = New System.Windows.Forms.ComboBox()
        Me.cmb事業所63 = New System.Windows.Forms.ComboBox()
        Me.cmb事業所64 = New System.Windows.Forms.ComboBox()
        Me.cmb事業所65 = New System.Windows.Forms.ComboBox()
        Me.cmb事業所66 = New System.Windows.Forms.ComboBox()
        Me.cmb事業所67 = New System.Windows.Forms.ComboBox()
        Me.cmb事業所34 = New System.Windows.Forms.ComboBox()
        Me.cmb事業所74 = New System.Windows.Forms.ComboBox()
        Me.cmb事業所75 = New System.Windows.Forms.ComboBox()
        Me.cmb事業所99 = New System.Windows.Forms.ComboBox()
        Me.cmb事業所77 = New System.Windows.Forms.ComboBox()
        Me.cmb事業所76 = New System.Windows.Forms.ComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.lbl定期巡回 = New System.Windows.Forms.Label()
        Me.cmbサービス提供票印刷用事業所名称 = New System.Windows.Forms.ComboBox()
        Me.cmb集金代行会社 = New System.Windows.Forms.ComboBox()
        Me.cmb預金科目 = New System.Windows.Forms.ComboBox()
        Me.cmb集金代行業者_汎用_コード区分 = New System.Windows.Forms.ComboBox()
        Me.cmb集金代行業者_汎用_新規コード = New System.Windows.Forms.ComboBox()
        Me.grp汎用_集金代行業者 = New System.Windows.Forms.GroupBox()
        Me.住所 = New System.Windows.Forms.GroupBox()
        Me.grp口座振替情報 = New System.Windows.Forms.GroupBox()
        Me.chk自動引落しを行う = New System.Windows.Forms.CheckBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.MyHistoryCombo1 = New TelmeVik.MyHistoryCombo()
        Me.MyHistoryCombo2 = New TelmeVik.MyHistoryCombo()
        Me.MyHistoryCombo3 = New TelmeVik.MyHistoryCombo()
        Me.MyHistoryCombo4 = New TelmeVik.MyHistoryCombo()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.MyNumeric1 = New TelmeVik.MyNumeric()
        Me.txt集金代行業者_汎用_顧客番号14桁 = New System.Windows.Forms.TextBox()
        Me.zip施設住所 = New TelmeVik.cMy郵便番号()
        Me.RadioButton221 = New System.Windows.Forms.RadioButton()
        Me.RadioButton222 = New System.Windows.Forms.RadioButton()
        Me.hist都道府県_本人 = New TelmeVik.MyHistoryCombo()
        Me.hist市区町村_本人 = New TelmeVik.MyHistoryCombo()
        Me.txt住所１_本人 = New System.Windows.Forms.TextBox()
        Me.zBase振替日 = New System.Windows.Forms.Panel()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.lbl集金代行業者_汎用_顧客番号14桁 = New System.Windows.Forms.Label()
        Me.pnl口座振替 = New System.Windows.Forms.Label()
        Me.btn新規作成 = New System.Windows.Forms.Button()
        Me.btn保存 = New System.Windows.Forms.Button()
        Me.btn削除 = New System.Windows.Forms.Button()
        Me.pnl事業所 = New System.Windows.Forms.Panel()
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
        Me.grp汎用_集金代行業者.SuspendLayout()
        Me.住所.SuspendLayout()
        Me.grp口座振替情報.SuspendLayout()
        Me.zBase振替日.SuspendLayout()
        Me.pnl事業所.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn新規作成
        '
        Me.btn新規作成.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn新規作成.Location = New System.Drawing.Point(760, 45)
        Me.btn新規作成.Name = "btn新規作成"
        Me.btn新規作成.Size = New System.Drawing.Size(74, 22)
        Me.btn新規作成.TabIndex = 1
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
        Me.btn保存.TabIndex = 2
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
        Me.btn削除.TabIndex = 3
        Me.btn削除.Tag = "削除"
        Me.btn削除.Text = "削除"
        Me.btn削除.UseVisualStyleBackColor = True
        Me.Controls.Add(Me.btn削除)
        '
        'lbl見出し_1
        '
        Me.lbl見出し_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl見出し_1.AutoSize = True
        Me.lbl見出し_1.Location = New System.Drawing.Point(18, 83)
        Me.lbl見出し_1.Name = "lbl見出し_1"
        Me.lbl見出し_1.Size = New System.Drawing.Size(126, 15)
        Me.lbl見出し_1.TabIndex = 4
        Me.lbl見出し_1.Text = "サービス提供票用名称"
        Me.Controls.Add(Me.lbl見出し_1)
        '
        'cmbサービス提供票印刷用事業所名称
        '
        Me.cmbサービス提供票印刷用事業所名称.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbサービス提供票印刷用事業所名称.Location = New System.Drawing.Point(144, 80)
        Me.cmbサービス提供票印刷用事業所名称.Name = "cmbサービス提供票印刷用事業所名称"
        Me.cmbサービス提供票印刷用事業所名称.Size = New System.Drawing.Size(200, 20)
        Me.cmbサービス提供票印刷用事業所名称.TabIndex = 5
        Me.cmbサービス提供票印刷用事業所名称.Tag = "サービス提供票用名称,varchar,255"
        Me.Controls.Add(Me.cmbサービス提供票印刷用事業所名称)
        '
        'lbl見出し_2
        '
        Me.lbl見出し_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl見出し_2.AutoSize = True
        Me.lbl見出し_2.Location = New System.Drawing.Point(354, 83)
        Me.lbl見出し_2.Name = "lbl見出し_2"
        Me.lbl見出し_2.Size = New System.Drawing.Size(78, 15)
        Me.lbl見出し_2.TabIndex = 6
        Me.lbl見出し_2.Text = "集金代行会社"
        Me.Controls.Add(Me.lbl見出し_2)
        '
        'cmb集金代行会社
        '
        Me.cmb集金代行会社.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb集金代行会社.Location = New System.Drawing.Point(432, 80)
        Me.cmb集金代行会社.Name = "cmb集金代行会社"
        Me.cmb集金代行会社.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb集金代行会社.Size = New System.Drawing.Size(200, 20)
        Me.cmb集金代行会社.TabIndex = 7
        Me.cmb集金代行会社.Tag = "集金代行会社,varchar,255"
        Me.Controls.Add(Me.cmb集金代行会社)
        '
        'grp汎用_集金代行業者
        '
        Me.grp汎用_集金代行業者.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.grp汎用_集金代行業者.Location = New System.Drawing.Point(18, 106)
        Me.grp汎用_集金代行業者.Name = "grp汎用_集金代行業者"
        Me.grp汎用_集金代行業者.Size = New System.Drawing.Size(776, 69)
        Me.grp汎用_集金代行業者.TabIndex = 8
        Me.grp汎用_集金代行業者.Text = "集金代行業者"
        Me.Controls.Add(Me.grp汎用_集金代行業者)
        '
        'lbl見出し_3
        '
        Me.lbl見出し_3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl見出し_3.AutoSize = True
        Me.lbl見出し_3.Location = New System.Drawing.Point(8, 21)
        Me.lbl見出し_3.Name = "lbl見出し_3"
        Me.lbl見出し_3.Size = New System.Drawing.Size(170, 15)
        Me.lbl見出し_3.TabIndex = 9
        Me.lbl見出し_3.Text = "集金代行会社_汎用_コード区分"
        Me.grp汎用_集金代行業者.Controls.Add(Me.lbl見出し_3)
        '
        'cmb集金代行業者_汎用_コード区分
        '
        Me.cmb集金代行業者_汎用_コード区分.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb集金代行業者_汎用_コード区分.Location = New System.Drawing.Point(178, 18)
        Me.cmb集金代行業者_汎用_コード区分.Name = "cmb集金代行業者_汎用_コード区分"
        Me.cmb集金代行業者_汎用_コード区分.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb集金代行業者_汎用_コード区分.Size = New System.Drawing.Size(200, 20)
        Me.cmb集金代行業者_汎用_コード区分.TabIndex = 10
        Me.cmb集金代行業者_汎用_コード区分.Tag = "集金代行会社_汎用_コード区分,varchar,255"
        Me.grp汎用_集金代行業者.Controls.Add(Me.cmb集金代行業者_汎用_コード区分)
        '
        'lbl見出し_4
        '
        Me.lbl見出し_4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl見出し_4.AutoSize = True
        Me.lbl見出し_4.Location = New System.Drawing.Point(388, 21)
        Me.lbl見出し_4.Name = "lbl見出し_4"
        Me.lbl見出し_4.Size = New System.Drawing.Size(170, 15)
        Me.lbl見出し_4.TabIndex = 11
        Me.lbl見出し_4.Text = "集金代行会社_汎用_新規コード"
        Me.grp汎用_集金代行業者.Controls.Add(Me.lbl見出し_4)
        '
        'cmb集金代行業者_汎用_新規コード
        '
        Me.cmb集金代行業者_汎用_新規コード.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb集金代行業者_汎用_新規コード.Location = New System.Drawing.Point(558, 18)
        Me.cmb集金代行業者_汎用_新規コード.Name = "cmb集金代行業者_汎用_新規コード"
        Me.cmb集金代行業者_汎用_新規コード.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb集金代行業者_汎用_新規コード.Size = New System.Drawing.Size(200, 20)
        Me.cmb集金代行業者_汎用_新規コード.TabIndex = 12
        Me.cmb集金代行業者_汎用_新規コード.Tag = "集金代行会社_汎用_新規コード,varchar,255"
        Me.grp汎用_集金代行業者.Controls.Add(Me.cmb集金代行業者_汎用_新規コード)
        '
        'lbl集金代行業者_汎用_顧客番号14桁
        '
        Me.lbl集金代行業者_汎用_顧客番号14桁.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl集金代行業者_汎用_顧客番号14桁.AutoSize = True
        Me.lbl集金代行業者_汎用_顧客番号14桁.Location = New System.Drawing.Point(8, 47)
        Me.lbl集金代行業者_汎用_顧客番号14桁.Name = "lbl集金代行業者_汎用_顧客番号14桁"
        Me.lbl集金代行業者_汎用_顧客番号14桁.Size = New System.Drawing.Size(102, 15)
        Me.lbl集金代行業者_汎用_顧客番号14桁.TabIndex = 13
        Me.lbl集金代行業者_汎用_顧客番号14桁.Text = "顧客番号上14桁"
        Me.grp汎用_集金代行業者.Controls.Add(Me.lbl集金代行業者_汎用_顧客番号14桁)
        '
        'txt集金代行業者_汎用_顧客番号14桁
        '
        Me.txt集金代行業者_汎用_顧客番号14桁.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt集金代行業者_汎用_顧客番号14桁.Location = New System.Drawing.Point(110, 44)
        Me.txt集金代行業者_汎用_顧客番号14桁.Name = "txt集金代行業者_汎用_顧客番号14桁"
        Me.txt集金代行業者_汎用_顧客番号14桁.Size = New System.Drawing.Size(200, 19)
        Me.txt集金代行業者_汎用_顧客番号14桁.TabIndex = 14
        Me.txt集金代行業者_汎用_顧客番号14桁.Tag = "集金代行会社_汎用_顧客番号上14桁,varchar,255"
        Me.grp汎用_集金代行業者.Controls.Add(Me.txt集金代行業者_汎用_顧客番号14桁)
        '
        '住所
        '
        Me.住所.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.住所.Location = New System.Drawing.Point(18, 181)
        Me.住所.Name = "住所"
        Me.住所.Size = New System.Drawing.Size(878, 69)
        Me.住所.TabIndex = 15
        Me.住所.Text = "施設住所"
        Me.Controls.Add(Me.住所)
        '
        'lbl見出し_5
        '
        Me.lbl見出し_5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl見出し_5.AutoSize = True
        Me.lbl見出し_5.Location = New System.Drawing.Point(8, 21)
        Me.lbl見出し_5.Name = "lbl見出し_5"
        Me.lbl見出し_5.Size = New System.Drawing.Size(114, 15)
        Me.lbl見出し_5.TabIndex = 16
        Me.lbl見出し_5.Text = "施設住所_郵便番号"
        Me.住所.Controls.Add(Me.lbl見出し_5)
        '
        'zip施設住所
        '
        Me.zip施設住所.Location = New System.Drawing.Point(122, 18)
        Me.zip施設住所.Name = "zip施設住所"
        Me.zip施設住所.Size = New System.Drawing.Size(90, 19)
        Me.zip施設住所.TabIndex = 17
        Me.zip施設住所.Tag = "施設住所_郵便番号,varchar,255"
        Me.住所.Controls.Add(Me.zip施設住所)
        '
        'lbl見出し_6
        '
        Me.lbl見出し_6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl見出し_6.AutoSize = True
        Me.lbl見出し_6.Location = New System.Drawing.Point(222, 21)
        Me.lbl見出し_6.Name = "lbl見出し_6"
        Me.lbl見出し_6.Size = New System.Drawing.Size(114, 15)
        Me.lbl見出し_6.TabIndex = 18
        Me.lbl見出し_6.Text = "施設住所_都道府県"
        Me.住所.Controls.Add(Me.lbl見出し_6)
        '
        'hist都道府県_本人
        '
        Me.hist都道府県_本人.Location = New System.Drawing.Point(336, 18)
        Me.hist都道府県_本人.Name = "hist都道府県_本人"
        Me.hist都道府県_本人.Size = New System.Drawing.Size(200, 20)
        Me.hist都道府県_本人.TabIndex = 19
        Me.hist都道府県_本人.Tag = "施設住所_都道府県,varchar,255"
        Me.住所.Controls.Add(Me.hist都道府県_本人)
        '
        'lbl見出し_7
        '
        Me.lbl見出し_7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl見出し_7.AutoSize = True
        Me.lbl見出し_7.Location = New System.Drawing.Point(546, 21)
        Me.lbl見出し_7.Name = "lbl見出し_7"
        Me.lbl見出し_7.Size = New System.Drawing.Size(114, 15)
        Me.lbl見出し_7.TabIndex = 20
        Me.lbl見出し_7.Text = "施設住所_市区町村"
        Me.住所.Controls.Add(Me.lbl見出し_7)
        '
        'hist市区町村_本人
        '
        Me.hist市区町村_本人.Location = New System.Drawing.Point(660, 18)
        Me.hist市区町村_本人.Name = "hist市区町村_本人"
        Me.hist市区町村_本人.Size = New System.Drawing.Size(200, 20)
        Me.hist市区町村_本人.TabIndex = 21
        Me.hist市区町村_本人.Tag = "施設住所_市区町村,varchar,255"
        Me.住所.Controls.Add(Me.hist市区町村_本人)
        '
        'lbl見出し_8
        '
        Me.lbl見出し_8.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl見出し_8.AutoSize = True
        Me.lbl見出し_8.Location = New System.Drawing.Point(8, 47)
        Me.lbl見出し_8.Name = "lbl見出し_8"
        Me.lbl見出し_8.Size = New System.Drawing.Size(102, 15)
        Me.lbl見出し_8.TabIndex = 22
        Me.lbl見出し_8.Text = "施設住所_その他"
        Me.住所.Controls.Add(Me.lbl見出し_8)
        '
        'txt住所１_本人
        '
        Me.txt住所１_本人.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt住所１_本人.Location = New System.Drawing.Point(110, 44)
        Me.txt住所１_本人.Name = "txt住所１_本人"
        Me.txt住所１_本人.Size = New System.Drawing.Size(200, 19)
        Me.txt住所１_本人.TabIndex = 23
        Me.txt住所１_本人.Tag = "施設住所_その他,varchar,255"
        Me.住所.Controls.Add(Me.txt住所１_本人)
        '
        'pnl口座振替
        '
        Me.pnl口座振替.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.pnl口座振替.AutoSize = True
        Me.pnl口座振替.Location = New System.Drawing.Point(18, 256)
        Me.pnl口座振替.Name = "pnl口座振替"
        Me.pnl口座振替.Size = New System.Drawing.Size(870, 165)
        Me.pnl口座振替.TabIndex = 24
        Me.pnl口座振替.Text = "pnl口座振替"
        Me.Controls.Add(Me.pnl口座振替)
        '
        'grp口座振替情報
        '
        Me.grp口座振替情報.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.grp口座振替情報.Location = New System.Drawing.Point(8, 4)
        Me.grp口座振替情報.Name = "grp口座振替情報"
        Me.grp口座振替情報.Size = New System.Drawing.Size(844, 131)
        Me.grp口座振替情報.TabIndex = 25
        Me.grp口座振替情報.Text = "口座振替情報"
        Me.pnl口座振替.Controls.Add(Me.grp口座振替情報)
        '
        'Label34
        '
        Me.Label34.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(8, 21)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(54, 15)
        Me.Label34.TabIndex = 26
        Me.Label34.Text = "預金科目"
        Me.grp口座振替情報.Controls.Add(Me.Label34)
        '
        'cmb預金科目
        '
        Me.cmb預金科目.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb預金科目.Location = New System.Drawing.Point(62, 18)
        Me.cmb預金科目.Name = "cmb預金科目"
        Me.cmb預金科目.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb預金科目.Size = New System.Drawing.Size(200, 20)
        Me.cmb預金科目.TabIndex = 27
        Me.cmb預金科目.Tag = "預金科目,varchar,255"
        Me.grp口座振替情報.Controls.Add(Me.cmb預金科目)
        '
        'Label44
        '
        Me.Label44.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(272, 21)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(78, 15)
        Me.Label44.TabIndex = 28
        Me.Label44.Text = "委託者コード"
        Me.grp口座振替情報.Controls.Add(Me.Label44)
        '
        'TextBox4
        '
        Me.TextBox4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox4.Location = New System.Drawing.Point(350, 18)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(200, 19)
        Me.TextBox4.TabIndex = 29
        Me.TextBox4.Tag = "委託者コード,varchar,255"
        Me.grp口座振替情報.Controls.Add(Me.TextBox4)
        '
        'Label43
        '
        Me.Label43.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(560, 21)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(66, 15)
        Me.Label43.TabIndex = 30
        Me.Label43.Text = "委託者名上"
        Me.grp口座振替情報.Controls.Add(Me.Label43)
        '
        'TextBox5
        '
        Me.TextBox5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox5.Location = New System.Drawing.Point(626, 18)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(200, 19)
        Me.TextBox5.TabIndex = 31
        Me.TextBox5.Tag = "委託者名上,varchar,255"
        Me.grp口座振替情報.Controls.Add(Me.TextBox5)
        '
        'Label36
        '
        Me.Label36.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(8, 47)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(66, 15)
        Me.Label36.TabIndex = 32
        Me.Label36.Text = "銀行コード"
        Me.grp口座振替情報.Controls.Add(Me.Label36)
        '
        'MyHistoryCombo1
        '
        Me.MyHistoryCombo1.Location = New System.Drawing.Point(74, 44)
        Me.MyHistoryCombo1.Name = "MyHistoryCombo1"
        Me.MyHistoryCombo1.Size = New System.Drawing.Size(200, 20)
        Me.MyHistoryCombo1.TabIndex = 33
        Me.MyHistoryCombo1.Tag = "取引銀行番号,varchar,255"
        Me.grp口座振替情報.Controls.Add(Me.MyHistoryCombo1)
        '
        'Label38
        '
        Me.Label38.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(284, 47)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(50, 15)
        Me.Label38.TabIndex = 34
        Me.Label38.Text = "銀行名"
        Me.grp口座振替情報.Controls.Add(Me.Label38)
        '
        'MyHistoryCombo2
        '
        Me.MyHistoryCombo2.Location = New System.Drawing.Point(334, 44)
        Me.MyHistoryCombo2.Name = "MyHistoryCombo2"
        Me.MyHistoryCombo2.Size = New System.Drawing.Size(200, 20)
        Me.MyHistoryCombo2.TabIndex = 35
        Me.MyHistoryCombo2.Tag = "取引銀行名,varchar,255"
        Me.grp口座振替情報.Controls.Add(Me.MyHistoryCombo2)
        '
        'Label37
        '
        Me.Label37.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(544, 47)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(66, 15)
        Me.Label37.TabIndex = 36
        Me.Label37.Text = "支店コード"
        Me.grp口座振替情報.Controls.Add(Me.Label37)
        '
        'MyHistoryCombo3
        '
        Me.MyHistoryCombo3.Location = New System.Drawing.Point(610, 44)
        Me.MyHistoryCombo3.Name = "MyHistoryCombo3"
        Me.MyHistoryCombo3.Size = New System.Drawing.Size(200, 20)
        Me.MyHistoryCombo3.TabIndex = 37
        Me.MyHistoryCombo3.Tag = "取引支店番号,varchar,255"
        Me.grp口座振替情報.Controls.Add(Me.MyHistoryCombo3)
        '
        'Label39
        '
        Me.Label39.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(8, 73)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(50, 15)
        Me.Label39.TabIndex = 38
        Me.Label39.Text = "支店名"
        Me.grp口座振替情報.Controls.Add(Me.Label39)
        '
        'MyHistoryCombo4
        '
        Me.MyHistoryCombo4.Location = New System.Drawing.Point(58, 70)
        Me.MyHistoryCombo4.Name = "MyHistoryCombo4"
        Me.MyHistoryCombo4.Size = New System.Drawing.Size(200, 20)
        Me.MyHistoryCombo4.TabIndex = 39
        Me.MyHistoryCombo4.Tag = "取引支店名,varchar,255"
        Me.grp口座振替情報.Controls.Add(Me.MyHistoryCombo4)
        '
        'Label40
        '
        Me.Label40.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(268, 73)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(54, 15)
        Me.Label40.TabIndex = 40
        Me.Label40.Text = "口座番号"
        Me.grp口座振替情報.Controls.Add(Me.Label40)
        '
        'TextBox6
        '
        Me.TextBox6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox6.Location = New System.Drawing.Point(322, 70)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(200, 19)
        Me.TextBox6.TabIndex = 41
        Me.TextBox6.Tag = "口座番号,varchar,255"
        Me.grp口座振替情報.Controls.Add(Me.TextBox6)
        '
        'RadioButton221
        '
        Me.RadioButton221.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButton221.AutoSize = True
        Me.RadioButton221.Location = New System.Drawing.Point(532, 70)
        Me.RadioButton221.Name = "RadioButton221"
        Me.RadioButton221.Size = New System.Drawing.Size(120, 18)
        Me.RadioButton221.TabIndex = 42
        Me.RadioButton221.Tag = "振替月_区分,varchar,255,翌月"
        Me.RadioButton221.Text = "翌月"
        Me.grp口座振替情報.Controls.Add(Me.RadioButton221)
        '
        'RadioButton222
        '
        Me.RadioButton222.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButton222.AutoSize = True
        Me.RadioButton222.Location = New System.Drawing.Point(662, 70)
        Me.RadioButton222.Name = "RadioButton222"
        Me.RadioButton222.Size = New System.Drawing.Size(120, 18)
        Me.RadioButton222.TabIndex = 43
        Me.RadioButton222.Tag = "振替月_区分,varchar,255,翌々月"
        Me.RadioButton222.Text = "翌々月"
        Me.grp口座振替情報.Controls.Add(Me.RadioButton222)
        '
        'zBase振替日
        '
        Me.zBase振替日.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.zBase振替日.Location = New System.Drawing.Point(8, 96)
        Me.zBase振替日.Name = "zBase振替日"
        Me.zBase振替日.Size = New System.Drawing.Size(156, 29)
        Me.zBase振替日.TabIndex = 44
        Me.grp口座振替情報.Controls.Add(Me.zBase振替日)
        '
        'lbl見出し_9
        '
        Me.lbl見出し_9.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl見出し_9.AutoSize = True
        Me.lbl見出し_9.Location = New System.Drawing.Point(8, 7)
        Me.lbl見出し_9.Name = "lbl見出し_9"
        Me.lbl見出し_9.Size = New System.Drawing.Size(50, 15)
        Me.lbl見出し_9.TabIndex = 45
        Me.lbl見出し_9.Text = "振替日"
        Me.zBase振替日.Controls.Add(Me.lbl見出し_9)
        '
        'MyNumeric1
        '
        Me.MyNumeric1.Location = New System.Drawing.Point(58, 4)
        Me.MyNumeric1.Name = "MyNumeric1"
        Me.MyNumeric1.Size = New System.Drawing.Size(80, 19)
        Me.MyNumeric1.TabIndex = 46
        Me.MyNumeric1.Tag = "振替日,int"
        Me.zBase振替日.Controls.Add(Me.MyNumeric1)
        '
        'lbl見出し_10
        '
        Me.lbl見出し_10.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl見出し_10.AutoSize = True
        Me.lbl見出し_10.Location = New System.Drawing.Point(174, 99)
        Me.lbl見出し_10.Name = "lbl見出し_10"
        Me.lbl見出し_10.Size = New System.Drawing.Size(102, 15)
        Me.lbl見出し_10.TabIndex = 47
        Me.lbl見出し_10.Text = "引落しファイル名"
        Me.grp口座振替情報.Controls.Add(Me.lbl見出し_10)
        '
        'TextBox8
        '
        Me.TextBox8.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox8.Location = New System.Drawing.Point(276, 96)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(200, 19)
        Me.TextBox8.TabIndex = 48
        Me.TextBox8.Tag = "引落しファイル名,varchar,255"
        Me.grp口座振替情報.Controls.Add(Me.TextBox8)
        '
        'Label35
        '
        Me.Label35.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(486, 96)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(110, 15)
        Me.Label35.TabIndex = 49
        Me.Label35.Text = "委託者名下"
        Me.grp口座振替情報.Controls.Add(Me.Label35)
        '
        'chk自動引落しを行う
        '
        Me.chk自動引落しを行う.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk自動引落しを行う.AutoSize = True
        Me.chk自動引落しを行う.Location = New System.Drawing.Point(8, 141)
        Me.chk自動引落しを行う.Name = "chk自動引落しを行う"
        Me.chk自動引落しを行う.Size = New System.Drawing.Size(200, 18)
        Me.chk自動引落しを行う.TabIndex = 50
        Me.chk自動引落しを行う.Tag = "自動引落しを行う"
        Me.chk自動引落しを行う.Text = "自動引落しを行う"
        Me.pnl口座振替.Controls.Add(Me.chk自動引落しを行う)
        '
        'pnl事業所
        '
        Me.pnl事業所.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.pnl事業所.Location = New System.Drawing.Point(18, 427)
        Me.pnl事業所.Name = "pnl事業所"
        Me.pnl事業所.Size = New System.Drawing.Size(904, 264)
        Me.pnl事業所.TabIndex = 51
        Me.Controls.Add(Me.pnl事業所)
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(8, 7)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(114, 15)
        Me.Label7.TabIndex = 52
        Me.Label7.Text = "夜間対応型訪問介護"
        Me.pnl事業所.Controls.Add(Me.Label7)
        '
        'cmb事業所71
        '
        Me.cmb事業所71.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb事業所71.Location = New System.Drawing.Point(122, 4)
        Me.cmb事業所71.Name = "cmb事業所71"
        Me.cmb事業所71.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb事業所71.Size = New System.Drawing.Size(200, 20)
        Me.cmb事業所71.TabIndex = 53
        Me.cmb事業所71.Tag = "自己_PK_事業所_71,varchar,255"
        Me.pnl事業所.Controls.Add(Me.cmb事業所71)
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(332, 7)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(54, 15)
        Me.Label21.TabIndex = 54
        Me.Label21.Text = "訪問介護"
        Me.pnl事業所.Controls.Add(Me.Label21)
        '
        'cmb事業所11
        '
        Me.cmb事業所11.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb事業所11.Location = New System.Drawing.Point(386, 4)
        Me.cmb事業所11.Name = "cmb事業所11"
        Me.cmb事業所11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb事業所11.Size = New System.Drawing.Size(200, 20)
        Me.cmb事業所11.TabIndex = 55
        Me.cmb事業所11.Tag = "自己_PK_事業所_11,varchar,255"
        Me.pnl事業所.Controls.Add(Me.cmb事業所11)
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(596, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(54, 15)
        Me.Label1.TabIndex = 56
        Me.Label1.Text = "訪問入浴"
        Me.pnl事業所.Controls.Add(Me.Label1)
        '
        'cmb事業所12
        '
        Me.cmb事業所12.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb事業所12.Location = New System.Drawing.Point(650, 4)
        Me.cmb事業所12.Name = "cmb事業所12"
        Me.cmb事業所12.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb事業所12.Size = New System.Drawing.Size(200, 20)
        Me.cmb事業所12.TabIndex = 57
        Me.cmb事業所12.Tag = "自己_PK_事業所_12,varchar,255"
        Me.pnl事業所.Controls.Add(Me.cmb事業所12)
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(8, 33)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(54, 15)
        Me.Label2.TabIndex = 58
        Me.Label2.Text = "訪問看護"
        Me.pnl事業所.Controls.Add(Me.Label2)
        '
        'cmb事業所13
        '
        Me.cmb事業所13.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb事業所13.Location = New System.Drawing.Point(62, 30)
        Me.cmb事業所13.Name = "cmb事業所13"
        Me.cmb事業所13.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb事業所13.Size = New System.Drawing.Size(200, 20)
        Me.cmb事業所13.TabIndex = 59
        Me.cmb事業所13.Tag = "自己_PK_事業所_13,varchar,255"
        Me.pnl事業所.Controls.Add(Me.cmb事業所13)
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(272, 33)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(54, 15)
        Me.Label3.TabIndex = 60
        Me.Label3.Text = "訪問リハ"
        Me.pnl事業所.Controls.Add(Me.Label3)
        '
        'cmb事業所14
        '
        Me.cmb事業所14.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb事業所14.Location = New System.Drawing.Point(326, 30)
        Me.cmb事業所14.Name = "cmb事業所14"
        Me.cmb事業所14.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb事業所14.Size = New System.Drawing.Size(200, 20)
        Me.cmb事業所14.TabIndex = 61
        Me.cmb事業所14.Tag = "自己_PK_事業所_14,varchar,255"
        Me.pnl事業所.Controls.Add(Me.cmb事業所14)
        '
        'Label24
        '
        Me.Label24.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(536, 33)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(54, 15)
        Me.Label24.TabIndex = 62
        Me.Label24.Text = "通所介護"
        Me.pnl事業所.Controls.Add(Me.Label24)
        '
        'cmb事業所15
        '
        Me.cmb事業所15.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb事業所15.Location = New System.Drawing.Point(590, 30)
        Me.cmb事業所15.Name = "cmb事業所15"
        Me.cmb事業所15.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb事業所15.Size = New System.Drawing.Size(200, 20)
        Me.cmb事業所15.TabIndex = 63
        Me.cmb事業所15.Tag = "自己_PK_事業所_15,varchar,255"
        Me.pnl事業所.Controls.Add(Me.cmb事業所15)
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(8, 59)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(54, 15)
        Me.Label4.TabIndex = 64
        Me.Label4.Text = "通所リハ"
        Me.pnl事業所.Controls.Add(Me.Label4)
        '
        'cmb事業所16
        '
        Me.cmb事業所16.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb事業所16.Location = New System.Drawing.Point(62, 56)
        Me.cmb事業所16.Name = "cmb事業所16"
        Me.cmb事業所16.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb事業所16.Size = New System.Drawing.Size(200, 20)
        Me.cmb事業所16.TabIndex = 65
        Me.cmb事業所16.Tag = "自己_PK_事業所_16,varchar,255"
        Me.pnl事業所.Controls.Add(Me.cmb事業所16)
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(272, 59)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(78, 15)
        Me.Label5.TabIndex = 66
        Me.Label5.Text = "福祉用具貸与"
        Me.pnl事業所.Controls.Add(Me.Label5)
        '
        'cmb事業所17
        '
        Me.cmb事業所17.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb事業所17.Location = New System.Drawing.Point(350, 56)
        Me.cmb事業所17.Name = "cmb事業所17"
        Me.cmb事業所17.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb事業所17.Size = New System.Drawing.Size(200, 20)
        Me.cmb事業所17.TabIndex = 67
        Me.cmb事業所17.Tag = "自己_PK_事業所_17,varchar,255"
        Me.pnl事業所.Controls.Add(Me.cmb事業所17)
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(560, 59)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(102, 15)
        Me.Label6.TabIndex = 68
        Me.Label6.Text = "居宅療養管理指導"
        Me.pnl事業所.Controls.Add(Me.Label6)
        '
        'cmb事業所31
        '
        Me.cmb事業所31.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb事業所31.Location = New System.Drawing.Point(662, 56)
        Me.cmb事業所31.Name = "cmb事業所31"
        Me.cmb事業所31.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb事業所31.Size = New System.Drawing.Size(200, 20)
        Me.cmb事業所31.TabIndex = 69
        Me.cmb事業所31.Tag = "自己_PK_事業所_31,varchar,255"
        Me.pnl事業所.Controls.Add(Me.cmb事業所31)
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(8, 85)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(126, 15)
        Me.Label8.TabIndex = 70
        Me.Label8.Text = "認知症対応型通所介護"
        Me.pnl事業所.Controls.Add(Me.Label8)
        '
        'cmb事業所72
        '
        Me.cmb事業所72.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb事業所72.Location = New System.Drawing.Point(134, 82)
        Me.cmb事業所72.Name = "cmb事業所72"
        Me.cmb事業所72.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb事業所72.Size = New System.Drawing.Size(200, 20)
        Me.cmb事業所72.TabIndex = 71
        Me.cmb事業所72.Tag = "自己_PK_事業所_72,varchar,255"
        Me.pnl事業所.Controls.Add(Me.cmb事業所72)
        '
        'Label32
        '
        Me.Label32.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(344, 85)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(138, 15)
        Me.Label32.TabIndex = 72
        Me.Label32.Text = "小規模多機能型居宅介護"
        Me.pnl事業所.Controls.Add(Me.Label32)
        '
        'cmb事業所73
        '
        Me.cmb事業所73.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb事業所73.Location = New System.Drawing.Point(482, 82)
        Me.cmb事業所73.Name = "cmb事業所73"
        Me.cmb事業所73.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb事業所73.Size = New System.Drawing.Size(200, 20)
        Me.cmb事業所73.TabIndex = 73
        Me.cmb事業所73.Tag = "自己_PK_事業所_73,varchar,255"
        Me.pnl事業所.Controls.Add(Me.cmb事業所73)
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(8, 111)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(78, 15)
        Me.Label17.TabIndex = 74
        Me.Label17.Text = "居宅介護支援"
        Me.pnl事業所.Controls.Add(Me.Label17)
        '
        'cmb事業所43
        '
        Me.cmb事業所43.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb事業所43.Location = New System.Drawing.Point(86, 108)
        Me.cmb事業所43.Name = "cmb事業所43"
        Me.cmb事業所43.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb事業所43.Size = New System.Drawing.Size(200, 20)
        Me.cmb事業所43.TabIndex = 75
        Me.cmb事業所43.Tag = "自己_PK_事業所_43,varchar,255"
        Me.pnl事業所.Controls.Add(Me.cmb事業所43)
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(296, 111)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(78, 15)
        Me.Label20.TabIndex = 76
        Me.Label20.Text = "介護予防支援"
        Me.pnl事業所.Controls.Add(Me.Label20)
        '
        'cmb事業所46
        '
        Me.cmb事業所46.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb事業所46.Location = New System.Drawing.Point(374, 108)
        Me.cmb事業所46.Name = "cmb事業所46"
        Me.cmb事業所46.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb事業所46.Size = New System.Drawing.Size(200, 20)
        Me.cmb事業所46.TabIndex = 77
        Me.cmb事業所46.Tag = "自己_PK_事業所_46,varchar,255"
        Me.pnl事業所.Controls.Add(Me.cmb事業所46)
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(584, 111)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(78, 15)
        Me.Label22.TabIndex = 78
        Me.Label22.Text = "予防訪問介護"
        Me.pnl事業所.Controls.Add(Me.Label22)
        '
        'cmb事業所61
        '
        Me.cmb事業所61.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb事業所61.Location = New System.Drawing.Point(662, 108)
        Me.cmb事業所61.Name = "cmb事業所61"
        Me.cmb事業所61.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb事業所61.Size = New System.Drawing.Size(200, 20)
        Me.cmb事業所61.TabIndex = 79
        Me.cmb事業所61.Tag = "自己_PK_事業所_61,varchar,255"
        Me.pnl事業所.Controls.Add(Me.cmb事業所61)
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(8, 137)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(78, 15)
        Me.Label9.TabIndex = 80
        Me.Label9.Text = "予防訪問入浴"
        Me.pnl事業所.Controls.Add(Me.Label9)
        '
        'cmb事業所62
        '
        Me.cmb事業所62.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb事業所62.Location = New System.Drawing.Point(86, 134)
        Me.cmb事業所62.Name = "cmb事業所62"
        Me.cmb事業所62.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb事業所62.Size = New System.Drawing.Size(200, 20)
        Me.cmb事業所62.TabIndex = 81
        Me.cmb事業所62.Tag = "自己_PK_事業所_62,varchar,255"
        Me.pnl事業所.Controls.Add(Me.cmb事業所62)
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(296, 137)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(78, 15)
        Me.Label11.TabIndex = 82
        Me.Label11.Text = "予防訪問看護"
        Me.pnl事業所.Controls.Add(Me.Label11)
        '
        'cmb事業所63
        '
        Me.cmb事業所63.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb事業所63.Location = New System.Drawing.Point(374, 134)
        Me.cmb事業所63.Name = "cmb事業所63"
        Me.cmb事業所63.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb事業所63.Size = New System.Drawing.Size(200, 20)
        Me.cmb事業所63.TabIndex = 83
        Me.cmb事業所63.Tag = "自己_PK_事業所_63,varchar,255"
        Me.pnl事業所.Controls.Add(Me.cmb事業所63)
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(584, 137)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(78, 15)
        Me.Label10.TabIndex = 84
        Me.Label10.Text = "予防訪問リハ"
        Me.pnl事業所.Controls.Add(Me.Label10)
        '
        'cmb事業所64
        '
        Me.cmb事業所64.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb事業所64.Location = New System.Drawing.Point(662, 134)
        Me.cmb事業所64.Name = "cmb事業所64"
        Me.cmb事業所64.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb事業所64.Size = New System.Drawing.Size(200, 20)
        Me.cmb事業所64.TabIndex = 85
        Me.cmb事業所64.Tag = "自己_PK_事業所_64,varchar,255"
        Me.pnl事業所.Controls.Add(Me.cmb事業所64)
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(8, 163)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(78, 15)
        Me.Label18.TabIndex = 86
        Me.Label18.Text = "予防通所介護"
        Me.pnl事業所.Controls.Add(Me.Label18)
        '
        'cmb事業所65
        '
        Me.cmb事業所65.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb事業所65.Location = New System.Drawing.Point(86, 160)
        Me.cmb事業所65.Name = "cmb事業所65"
        Me.cmb事業所65.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb事業所65.Size = New System.Drawing.Size(200, 20)
        Me.cmb事業所65.TabIndex = 87
        Me.cmb事業所65.Tag = "自己_PK_事業所_65,varchar,255"
        Me.pnl事業所.Controls.Add(Me.cmb事業所65)
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(296, 163)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(78, 15)
        Me.Label16.TabIndex = 88
        Me.Label16.Text = "予防通所リハ"
        Me.pnl事業所.Controls.Add(Me.Label16)
        '
        'cmb事業所66
        '
        Me.cmb事業所66.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb事業所66.Location = New System.Drawing.Point(374, 160)
        Me.cmb事業所66.Name = "cmb事業所66"
        Me.cmb事業所66.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb事業所66.Size = New System.Drawing.Size(200, 20)
        Me.cmb事業所66.TabIndex = 89
        Me.cmb事業所66.Tag = "自己_PK_事業所_66,varchar,255"
        Me.pnl事業所.Controls.Add(Me.cmb事業所66)
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(584, 163)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(102, 15)
        Me.Label15.TabIndex = 90
        Me.Label15.Text = "予防福祉用具貸与"
        Me.pnl事業所.Controls.Add(Me.Label15)
        '
        'cmb事業所67
        '
        Me.cmb事業所67.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb事業所67.Location = New System.Drawing.Point(686, 160)
        Me.cmb事業所67.Name = "cmb事業所67"
        Me.cmb事業所67.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb事業所67.Size = New System.Drawing.Size(200, 20)
        Me.cmb事業所67.TabIndex = 91
        Me.cmb事業所67.Tag = "自己_PK_事業所_67,varchar,255"
        Me.pnl事業所.Controls.Add(Me.cmb事業所67)
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(8, 189)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(126, 15)
        Me.Label14.TabIndex = 92
        Me.Label14.Text = "予防居宅療養管理指導"
        Me.pnl事業所.Controls.Add(Me.Label14)
        '
        'cmb事業所34
        '
        Me.cmb事業所34.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb事業所34.Location = New System.Drawing.Point(134, 186)
        Me.cmb事業所34.Name = "cmb事業所34"
        Me.cmb事業所34.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb事業所34.Size = New System.Drawing.Size(200, 20)
        Me.cmb事業所34.TabIndex = 93
        Me.cmb事業所34.Tag = "自己_PK_事業所_34,varchar,255"
        Me.pnl事業所.Controls.Add(Me.cmb事業所34)
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(344, 189)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(150, 15)
        Me.Label12.TabIndex = 94
        Me.Label12.Text = "予防認知症対応型通所介護"
        Me.pnl事業所.Controls.Add(Me.Label12)
        '
        'cmb事業所74
        '
        Me.cmb事業所74.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb事業所74.Location = New System.Drawing.Point(494, 186)
        Me.cmb事業所74.Name = "cmb事業所74"
        Me.cmb事業所74.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb事業所74.Size = New System.Drawing.Size(200, 20)
        Me.cmb事業所74.TabIndex = 95
        Me.cmb事業所74.Tag = "自己_PK_事業所_74,varchar,255"
        Me.pnl事業所.Controls.Add(Me.cmb事業所74)
        '
        'Label31
        '
        Me.Label31.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(8, 215)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(162, 15)
        Me.Label31.TabIndex = 96
        Me.Label31.Text = "予防小規模多機能型居宅介護"
        Me.pnl事業所.Controls.Add(Me.Label31)
        '
        'cmb事業所75
        '
        Me.cmb事業所75.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb事業所75.Location = New System.Drawing.Point(170, 212)
        Me.cmb事業所75.Name = "cmb事業所75"
        Me.cmb事業所75.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb事業所75.Size = New System.Drawing.Size(200, 20)
        Me.cmb事業所75.TabIndex = 97
        Me.cmb事業所75.Tag = "自己_PK_事業所_75,varchar,255"
        Me.pnl事業所.Controls.Add(Me.cmb事業所75)
        '
        'Label26
        '
        Me.Label26.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(380, 215)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(50, 15)
        Me.Label26.TabIndex = 98
        Me.Label26.Text = "その他"
        Me.pnl事業所.Controls.Add(Me.Label26)
        '
        'cmb事業所99
        '
        Me.cmb事業所99.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb事業所99.Location = New System.Drawing.Point(430, 212)
        Me.cmb事業所99.Name = "cmb事業所99"
        Me.cmb事業所99.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb事業所99.Size = New System.Drawing.Size(200, 20)
        Me.cmb事業所99.TabIndex = 99
        Me.cmb事業所99.Tag = "自己_PK_事業所_99,varchar,255"
        Me.pnl事業所.Controls.Add(Me.cmb事業所99)
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(8, 241)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(90, 15)
        Me.Label13.TabIndex = 100
        Me.Label13.Text = "複合型サービス"
        Me.pnl事業所.Controls.Add(Me.Label13)
        '
        'cmb事業所77
        '
        Me.cmb事業所77.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb事業所77.Location = New System.Drawing.Point(98, 238)
        Me.cmb事業所77.Name = "cmb事業所77"
        Me.cmb事業所77.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb事業所77.Size = New System.Drawing.Size(200, 20)
        Me.cmb事業所77.TabIndex = 101
        Me.cmb事業所77.Tag = "自己_PK_事業所_77,varchar,255"
        Me.pnl事業所.Controls.Add(Me.cmb事業所77)
        '
        'lbl定期巡回
        '
        Me.lbl定期巡回.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl定期巡回.AutoSize = True
        Me.lbl定期巡回.Location = New System.Drawing.Point(308, 241)
        Me.lbl定期巡回.Name = "lbl定期巡回"
        Me.lbl定期巡回.Size = New System.Drawing.Size(170, 15)
        Me.lbl定期巡回.TabIndex = 102
        Me.lbl定期巡回.Text = "定期巡回・随時対応型訪問介護看護"
        Me.pnl事業所.Controls.Add(Me.lbl定期巡回)
        '
        'cmb事業所76
        '
        Me.cmb事業所76.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb事業所76.Location = New System.Drawing.Point(478, 238)
        Me.cmb事業所76.Name = "cmb事業所76"
        Me.cmb事業所76.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb事業所76.Size = New System.Drawing.Size(200, 20)
        Me.cmb事業所76.TabIndex = 103
        Me.cmb事業所76.Tag = "自己_PK_事業所_76,varchar,255"
        Me.pnl事業所.Controls.Add(Me.cmb事業所76)
        '
        'f登録_自社情報画面
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1014, 664)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.ShowInTaskbar = False
        Me.Name = "f登録_自社情報画面"
        Me.Text = "f登録_自社情報画面"
        Me.grp汎用_集金代行業者.ResumeLayout(False)
        Me.grp汎用_集金代行業者.PerformLayout()
        Me.住所.ResumeLayout(False)
        Me.住所.PerformLayout()
        Me.grp口座振替情報.ResumeLayout(False)
        Me.grp口座振替情報.PerformLayout()
        Me.zBase振替日.ResumeLayout(False)
        Me.zBase振替日.PerformLayout()
        Me.pnl事業所.ResumeLayout(False)
        Me.pnl事業所.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cmb事業所71 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb事業所11 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb事業所12 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb事業所13 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb事業所14 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb事業所15 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb事業所16 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb事業所17 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb事業所31 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb事業所72 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb事業所73 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb事業所43 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb事業所46 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb事業所61 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb事業所62 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb事業所63 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb事業所64 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb事業所65 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb事業所66 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb事業所67 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb事業所34 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb事業所74 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb事業所75 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb事業所99 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb事業所77 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb事業所76 As System.Windows.Forms.ComboBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents lbl定期巡回 As System.Windows.Forms.Label
    Friend WithEvents cmbサービス提供票印刷用事業所名称 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb集金代行会社 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb預金科目 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb集金代行業者_汎用_コード区分 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb集金代行業者_汎用_新規コード As System.Windows.Forms.ComboBox
    Friend WithEvents grp汎用_集金代行業者 As System.Windows.Forms.GroupBox
    Friend WithEvents 住所 As System.Windows.Forms.GroupBox
    Friend WithEvents grp口座振替情報 As System.Windows.Forms.GroupBox
    Friend WithEvents chk自動引落しを行う As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents MyHistoryCombo1 As TelmeVik.MyHistoryCombo
    Friend WithEvents MyHistoryCombo2 As TelmeVik.MyHistoryCombo
    Friend WithEvents MyHistoryCombo3 As TelmeVik.MyHistoryCombo
    Friend WithEvents MyHistoryCombo4 As TelmeVik.MyHistoryCombo
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents MyNumeric1 As TelmeVik.MyNumeric
    Friend WithEvents txt集金代行業者_汎用_顧客番号14桁 As System.Windows.Forms.TextBox
    Friend WithEvents zip施設住所 As TelmeVik.cMy郵便番号
    Friend WithEvents RadioButton221 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton222 As System.Windows.Forms.RadioButton
    Friend WithEvents hist都道府県_本人 As TelmeVik.MyHistoryCombo
    Friend WithEvents hist市区町村_本人 As TelmeVik.MyHistoryCombo
    Friend WithEvents txt住所１_本人 As System.Windows.Forms.TextBox
    Friend WithEvents zBase振替日 As System.Windows.Forms.Panel
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents lbl集金代行業者_汎用_顧客番号14桁 As System.Windows.Forms.Label
    Friend WithEvents pnl口座振替 As System.Windows.Forms.Label
    Friend WithEvents btn新規作成 As System.Windows.Forms.Button
    Friend WithEvents btn保存 As System.Windows.Forms.Button
    Friend WithEvents btn削除 As System.Windows.Forms.Button
    Friend WithEvents pnl事業所 As System.Windows.Forms.Panel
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
End Class
