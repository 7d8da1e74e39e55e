<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f吹き出し_13_訪問看護_定期巡回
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
        Me.line_gray = New System.Windows.Forms.PictureBox
        Me.line_white = New System.Windows.Forms.PictureBox
        Me.lblサービス種類タイトル = New System.Windows.Forms.Label
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btn削除 = New System.Windows.Forms.Button
        Me.picタイトル = New System.Windows.Forms.PictureBox
        Me.lblMsg = New System.Windows.Forms.Label
        Me.lbl単位数 = New System.Windows.Forms.Label
        Me.line = New System.Windows.Forms.Panel
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.base背景 = New System.Windows.Forms.PictureBox
        Me.base介護 = New System.Windows.Forms.Panel
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.panelターミナルケア = New System.Windows.Forms.Panel
        Me.chkターミナルケア加算のみ算定 = New System.Windows.Forms.CheckBox
        Me.date死亡日 = New TelmeVik.MyDate
        Me.chkターミナルケア = New System.Windows.Forms.CheckBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Panel11 = New System.Windows.Forms.Panel
        Me.zBase退院時共同指導加算_回数など = New System.Windows.Forms.Panel
        Me.chk退院時共同指導加算_2回目 = New System.Windows.Forms.CheckBox
        Me.chk退院時共同指導加算_1回目 = New System.Windows.Forms.CheckBox
        Me.date退院時共同指導加算2回目_指導日 = New TelmeVik.MyDate
        Me.date退院時共同指導加算1回目_指導日 = New TelmeVik.MyDate
        Me.cmb日割_終了日 = New System.Windows.Forms.ComboBox
        Me.cmb日割_開始日 = New System.Windows.Forms.ComboBox
        Me.lbl日割り期間 = New System.Windows.Forms.Label
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.radio給付単位_日割り = New System.Windows.Forms.RadioButton
        Me.radio給付単位_１ヶ月 = New System.Windows.Forms.RadioButton
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.date出席日 = New TelmeVik.MyDate
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.rdo特別管理加算Ⅰ = New System.Windows.Forms.RadioButton
        Me.rdo特別管理加算Ⅱ = New System.Windows.Forms.RadioButton
        Me.chk看護介護職員連携加算 = New System.Windows.Forms.CheckBox
        Me.chk特別管理加算 = New System.Windows.Forms.CheckBox
        Me.chk退院時共同指導加算 = New System.Windows.Forms.CheckBox
        Me.chk初回加算 = New System.Windows.Forms.CheckBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.chk緊急時訪問加算 = New System.Windows.Forms.CheckBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.cmb資格者区分 = New System.Windows.Forms.ComboBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.lblFrom = New System.Windows.Forms.Label
        Me.lblDuration = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Label3 = New System.Windows.Forms.Label
        Me.CheckBox4 = New System.Windows.Forms.CheckBox
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.chkサービス提供体制強化加算 = New System.Windows.Forms.CheckBox
        Me.time終了時間 = New TelmeVik.MyTime
        Me.time開始時間 = New TelmeVik.MyTime
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Label4 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lbl事業所名称 = New System.Windows.Forms.Label
        Me.gb提供事業所 = New System.Windows.Forms.GroupBox
        Me.dateカレンダー = New TelmeVik.MyCalendar
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Label5 = New System.Windows.Forms.Label
        CType(Me.line_gray, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.line_white, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picタイトル, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.line.SuspendLayout()
        CType(Me.base背景, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.base介護.SuspendLayout()
        Me.panelターミナルケア.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.zBase退院時共同指導加算_回数など.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.gb提供事業所.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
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
        Me.line_white.Location = New System.Drawing.Point(0, 1)
        Me.line_white.Name = "line_white"
        Me.line_white.Size = New System.Drawing.Size(480, 1)
        Me.line_white.TabIndex = 332
        Me.line_white.TabStop = False
        '
        'lblサービス種類タイトル
        '
        Me.lblサービス種類タイトル.AutoSize = True
        Me.lblサービス種類タイトル.BackColor = System.Drawing.Color.FromArgb(CType(CType(201, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(131, Byte), Integer))
        Me.lblサービス種類タイトル.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblサービス種類タイトル.Location = New System.Drawing.Point(12, 6)
        Me.lblサービス種類タイトル.Name = "lblサービス種類タイトル"
        Me.lblサービス種類タイトル.Size = New System.Drawing.Size(310, 12)
        Me.lblサービス種類タイトル.TabIndex = 357
        Me.lblサービス種類タイトル.Text = "訪問看護サービス(定期巡回・随時対応型訪問介護看護)"
        Me.lblサービス種類タイトル.UseWaitCursor = True
        Me.lblサービス種類タイトル.Visible = False
        '
        'btn削除
        '
        Me.btn削除.Location = New System.Drawing.Point(254, 539)
        Me.btn削除.Name = "btn削除"
        Me.btn削除.Size = New System.Drawing.Size(54, 19)
        Me.btn削除.TabIndex = 0
        Me.btn削除.Text = "削除"
        Me.btn削除.UseVisualStyleBackColor = True
        '
        'picタイトル
        '
        Me.picタイトル.BackColor = System.Drawing.Color.FromArgb(CType(CType(201, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(131, Byte), Integer))
        Me.picタイトル.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picタイトル.Location = New System.Drawing.Point(3, 3)
        Me.picタイトル.Name = "picタイトル"
        Me.picタイトル.Size = New System.Drawing.Size(499, 18)
        Me.picタイトル.TabIndex = 0
        Me.picタイトル.TabStop = False
        '
        'lblMsg
        '
        Me.lblMsg.AutoSize = True
        Me.lblMsg.BackColor = System.Drawing.Color.Gainsboro
        Me.lblMsg.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMsg.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblMsg.Location = New System.Drawing.Point(6, 528)
        Me.lblMsg.Name = "lblMsg"
        Me.lblMsg.Size = New System.Drawing.Size(197, 12)
        Me.lblMsg.TabIndex = 337
        Me.lblMsg.Text = "カレンダーから対象日を指定してください。"
        '
        'lbl単位数
        '
        Me.lbl単位数.AutoSize = True
        Me.lbl単位数.BackColor = System.Drawing.Color.Gainsboro
        Me.lbl単位数.Location = New System.Drawing.Point(6, 545)
        Me.lbl単位数.Name = "lbl単位数"
        Me.lbl単位数.Size = New System.Drawing.Size(217, 12)
        Me.lbl単位数.TabIndex = 334
        Me.lbl単位数.Text = "基本単位数 1,234単位×　2日= 2,468単位"
        '
        'line
        '
        Me.line.Controls.Add(Me.line_gray)
        Me.line.Controls.Add(Me.line_white)
        Me.line.Location = New System.Drawing.Point(11, 520)
        Me.line.Name = "line"
        Me.line.Size = New System.Drawing.Size(480, 2)
        Me.line.TabIndex = 333
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(334, 539)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(74, 19)
        Me.btnOK.TabIndex = 1
        Me.btnOK.Text = "ＯＫ"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(418, 539)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(74, 19)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "ｷｬﾝｾﾙ"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'base背景
        '
        Me.base背景.BackColor = System.Drawing.Color.Gainsboro
        Me.base背景.Dock = System.Windows.Forms.DockStyle.Fill
        Me.base背景.Location = New System.Drawing.Point(0, 0)
        Me.base背景.Name = "base背景"
        Me.base背景.Size = New System.Drawing.Size(505, 567)
        Me.base背景.TabIndex = 341
        Me.base背景.TabStop = False
        '
        'base介護
        '
        Me.base介護.BackColor = System.Drawing.Color.Gainsboro
        Me.base介護.Controls.Add(Me.panelターミナルケア)
        Me.base介護.Controls.Add(Me.Panel11)
        Me.base介護.Controls.Add(Me.Label35)
        Me.base介護.Controls.Add(Me.cmb資格者区分)
        Me.base介護.Controls.Add(Me.Label12)
        Me.base介護.Controls.Add(Me.lblFrom)
        Me.base介護.Controls.Add(Me.lblDuration)
        Me.base介護.Controls.Add(Me.GroupBox1)
        Me.base介護.Controls.Add(Me.time終了時間)
        Me.base介護.Controls.Add(Me.time開始時間)
        Me.base介護.Location = New System.Drawing.Point(158, 70)
        Me.base介護.Name = "base介護"
        Me.base介護.Size = New System.Drawing.Size(344, 444)
        Me.base介護.TabIndex = 397
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.ForeColor = System.Drawing.Color.Maroon
        Me.CheckBox2.Location = New System.Drawing.Point(48, 5)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(144, 16)
        Me.CheckBox2.TabIndex = 405
        Me.CheckBox2.Text = "訪問看護特別指示減算"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'panelターミナルケア
        '
        Me.panelターミナルケア.BackColor = System.Drawing.Color.Gainsboro
        Me.panelターミナルケア.Controls.Add(Me.chkターミナルケア加算のみ算定)
        Me.panelターミナルケア.Controls.Add(Me.date死亡日)
        Me.panelターミナルケア.Controls.Add(Me.chkターミナルケア)
        Me.panelターミナルケア.Controls.Add(Me.Label2)
        Me.panelターミナルケア.Controls.Add(Me.Label1)
        Me.panelターミナルケア.Location = New System.Drawing.Point(20, 417)
        Me.panelターミナルケア.Name = "panelターミナルケア"
        Me.panelターミナルケア.Size = New System.Drawing.Size(315, 24)
        Me.panelターミナルケア.TabIndex = 404
        '
        'chkターミナルケア加算のみ算定
        '
        Me.chkターミナルケア加算のみ算定.AutoSize = True
        Me.chkターミナルケア加算のみ算定.Enabled = False
        Me.chkターミナルケア加算のみ算定.ForeColor = System.Drawing.Color.Blue
        Me.chkターミナルケア加算のみ算定.Location = New System.Drawing.Point(148, 24)
        Me.chkターミナルケア加算のみ算定.Name = "chkターミナルケア加算のみ算定"
        Me.chkターミナルケア加算のみ算定.Size = New System.Drawing.Size(156, 16)
        Me.chkターミナルケア加算のみ算定.TabIndex = 3
        Me.chkターミナルケア加算のみ算定.Text = "ターミナルケア加算のみ算定"
        Me.chkターミナルケア加算のみ算定.UseVisualStyleBackColor = True
        '
        'date死亡日
        '
        Me.date死亡日._MyIsReadOnly = False
        Me.date死亡日._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.date死亡日._MyIsボタン表示 = True
        Me.date死亡日._My日付 = New Date(CType(0, Long))
        Me.date死亡日.BackColor = System.Drawing.Color.White
        Me.date死亡日.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.date死亡日.Location = New System.Drawing.Point(161, 2)
        Me.date死亡日.Name = "date死亡日"
        Me.date死亡日.Size = New System.Drawing.Size(130, 16)
        Me.date死亡日.TabIndex = 2
        '
        'chkターミナルケア
        '
        Me.chkターミナルケア.AutoSize = True
        Me.chkターミナルケア.Location = New System.Drawing.Point(0, 3)
        Me.chkターミナルケア.Name = "chkターミナルケア"
        Me.chkターミナルケア.Size = New System.Drawing.Size(111, 16)
        Me.chkターミナルケア.TabIndex = 0
        Me.chkターミナルケア.Text = "ターミナルケア加算"
        Me.chkターミナルケア.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(293, 4)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(11, 12)
        Me.Label2.TabIndex = 365
        Me.Label2.Text = "）"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(114, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(47, 12)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "（死亡日"
        '
        'Panel11
        '
        Me.Panel11.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel11.Controls.Add(Me.zBase退院時共同指導加算_回数など)
        Me.Panel11.Controls.Add(Me.cmb日割_終了日)
        Me.Panel11.Controls.Add(Me.cmb日割_開始日)
        Me.Panel11.Controls.Add(Me.lbl日割り期間)
        Me.Panel11.Controls.Add(Me.Panel6)
        Me.Panel11.Controls.Add(Me.Label27)
        Me.Panel11.Controls.Add(Me.Label32)
        Me.Panel11.Controls.Add(Me.Label24)
        Me.Panel11.Controls.Add(Me.Label23)
        Me.Panel11.Controls.Add(Me.Label16)
        Me.Panel11.Controls.Add(Me.Label6)
        Me.Panel11.Controls.Add(Me.date出席日)
        Me.Panel11.Controls.Add(Me.Panel5)
        Me.Panel11.Controls.Add(Me.chk看護介護職員連携加算)
        Me.Panel11.Controls.Add(Me.chk特別管理加算)
        Me.Panel11.Controls.Add(Me.chk退院時共同指導加算)
        Me.Panel11.Controls.Add(Me.chk初回加算)
        Me.Panel11.Controls.Add(Me.Label22)
        Me.Panel11.Controls.Add(Me.chk緊急時訪問加算)
        Me.Panel11.Location = New System.Drawing.Point(2, 2)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(337, 232)
        Me.Panel11.TabIndex = 403
        '
        'zBase退院時共同指導加算_回数など
        '
        Me.zBase退院時共同指導加算_回数など.Controls.Add(Me.chk退院時共同指導加算_2回目)
        Me.zBase退院時共同指導加算_回数など.Controls.Add(Me.chk退院時共同指導加算_1回目)
        Me.zBase退院時共同指導加算_回数など.Controls.Add(Me.date退院時共同指導加算2回目_指導日)
        Me.zBase退院時共同指導加算_回数など.Controls.Add(Me.date退院時共同指導加算1回目_指導日)
        Me.zBase退院時共同指導加算_回数など.Location = New System.Drawing.Point(129, 153)
        Me.zBase退院時共同指導加算_回数など.Name = "zBase退院時共同指導加算_回数など"
        Me.zBase退院時共同指導加算_回数など.Size = New System.Drawing.Size(195, 44)
        Me.zBase退院時共同指導加算_回数など.TabIndex = 409
        '
        'chk退院時共同指導加算_2回目
        '
        Me.chk退院時共同指導加算_2回目.AutoSize = True
        Me.chk退院時共同指導加算_2回目.ForeColor = System.Drawing.Color.Green
        Me.chk退院時共同指導加算_2回目.Location = New System.Drawing.Point(3, 25)
        Me.chk退院時共同指導加算_2回目.Name = "chk退院時共同指導加算_2回目"
        Me.chk退院時共同指導加算_2回目.Size = New System.Drawing.Size(56, 16)
        Me.chk退院時共同指導加算_2回目.TabIndex = 402
        Me.chk退院時共同指導加算_2回目.Text = "２回目"
        Me.chk退院時共同指導加算_2回目.UseVisualStyleBackColor = True
        '
        'chk退院時共同指導加算_1回目
        '
        Me.chk退院時共同指導加算_1回目.AutoSize = True
        Me.chk退院時共同指導加算_1回目.ForeColor = System.Drawing.Color.Green
        Me.chk退院時共同指導加算_1回目.Location = New System.Drawing.Point(3, 4)
        Me.chk退院時共同指導加算_1回目.Name = "chk退院時共同指導加算_1回目"
        Me.chk退院時共同指導加算_1回目.Size = New System.Drawing.Size(56, 16)
        Me.chk退院時共同指導加算_1回目.TabIndex = 401
        Me.chk退院時共同指導加算_1回目.Text = "１回目"
        Me.chk退院時共同指導加算_1回目.UseVisualStyleBackColor = True
        '
        'date退院時共同指導加算2回目_指導日
        '
        Me.date退院時共同指導加算2回目_指導日._MyIsReadOnly = False
        Me.date退院時共同指導加算2回目_指導日._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.date退院時共同指導加算2回目_指導日._MyIsボタン表示 = True
        Me.date退院時共同指導加算2回目_指導日._My日付 = New Date(CType(0, Long))
        Me.date退院時共同指導加算2回目_指導日.BackColor = System.Drawing.Color.White
        Me.date退院時共同指導加算2回目_指導日.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.date退院時共同指導加算2回目_指導日.Location = New System.Drawing.Point(64, 23)
        Me.date退院時共同指導加算2回目_指導日.Name = "date退院時共同指導加算2回目_指導日"
        Me.date退院時共同指導加算2回目_指導日.Size = New System.Drawing.Size(126, 19)
        Me.date退院時共同指導加算2回目_指導日.TabIndex = 400
        '
        'date退院時共同指導加算1回目_指導日
        '
        Me.date退院時共同指導加算1回目_指導日._MyIsReadOnly = False
        Me.date退院時共同指導加算1回目_指導日._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.date退院時共同指導加算1回目_指導日._MyIsボタン表示 = True
        Me.date退院時共同指導加算1回目_指導日._My日付 = New Date(CType(0, Long))
        Me.date退院時共同指導加算1回目_指導日.BackColor = System.Drawing.Color.White
        Me.date退院時共同指導加算1回目_指導日.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.date退院時共同指導加算1回目_指導日.Location = New System.Drawing.Point(64, 1)
        Me.date退院時共同指導加算1回目_指導日.Name = "date退院時共同指導加算1回目_指導日"
        Me.date退院時共同指導加算1回目_指導日.Size = New System.Drawing.Size(126, 19)
        Me.date退院時共同指導加算1回目_指導日.TabIndex = 399
        '
        'cmb日割_終了日
        '
        Me.cmb日割_終了日.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb日割_終了日.FormattingEnabled = True
        Me.cmb日割_終了日.Location = New System.Drawing.Point(150, 28)
        Me.cmb日割_終了日.Name = "cmb日割_終了日"
        Me.cmb日割_終了日.Size = New System.Drawing.Size(35, 20)
        Me.cmb日割_終了日.TabIndex = 369
        '
        'cmb日割_開始日
        '
        Me.cmb日割_開始日.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb日割_開始日.FormattingEnabled = True
        Me.cmb日割_開始日.Location = New System.Drawing.Point(86, 28)
        Me.cmb日割_開始日.Name = "cmb日割_開始日"
        Me.cmb日割_開始日.Size = New System.Drawing.Size(35, 20)
        Me.cmb日割_開始日.TabIndex = 368
        '
        'lbl日割り期間
        '
        Me.lbl日割り期間.AutoSize = True
        Me.lbl日割り期間.BackColor = System.Drawing.Color.Gainsboro
        Me.lbl日割り期間.Location = New System.Drawing.Point(198, 32)
        Me.lbl日割り期間.Name = "lbl日割り期間"
        Me.lbl日割り期間.Size = New System.Drawing.Size(65, 12)
        Me.lbl日割り期間.TabIndex = 367
        Me.lbl日割り期間.Text = "【　　　日間】"
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.radio給付単位_日割り)
        Me.Panel6.Controls.Add(Me.radio給付単位_１ヶ月)
        Me.Panel6.Location = New System.Drawing.Point(67, 7)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(133, 22)
        Me.Panel6.TabIndex = 366
        '
        'radio給付単位_日割り
        '
        Me.radio給付単位_日割り.AutoSize = True
        Me.radio給付単位_日割り.BackColor = System.Drawing.Color.Gainsboro
        Me.radio給付単位_日割り.Location = New System.Drawing.Point(73, 3)
        Me.radio給付単位_日割り.Name = "radio給付単位_日割り"
        Me.radio給付単位_日割り.Size = New System.Drawing.Size(55, 16)
        Me.radio給付単位_日割り.TabIndex = 3
        Me.radio給付単位_日割り.TabStop = True
        Me.radio給付単位_日割り.Text = "日割り"
        Me.radio給付単位_日割り.UseVisualStyleBackColor = False
        '
        'radio給付単位_１ヶ月
        '
        Me.radio給付単位_１ヶ月.AutoSize = True
        Me.radio給付単位_１ヶ月.BackColor = System.Drawing.Color.Gainsboro
        Me.radio給付単位_１ヶ月.Location = New System.Drawing.Point(1, 3)
        Me.radio給付単位_１ヶ月.Name = "radio給付単位_１ヶ月"
        Me.radio給付単位_１ヶ月.Size = New System.Drawing.Size(63, 16)
        Me.radio給付単位_１ヶ月.TabIndex = 2
        Me.radio給付単位_１ヶ月.TabStop = True
        Me.radio給付単位_１ヶ月.Text = "１ヶ月間"
        Me.radio給付単位_１ヶ月.UseVisualStyleBackColor = False
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.Gainsboro
        Me.Label27.Location = New System.Drawing.Point(184, 32)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(17, 12)
        Me.Label27.TabIndex = 365
        Me.Label27.Text = "日"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.Color.Gainsboro
        Me.Label32.Location = New System.Drawing.Point(120, 32)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(29, 12)
        Me.Label32.TabIndex = 364
        Me.Label32.Text = "日～"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Gainsboro
        Me.Label24.Location = New System.Drawing.Point(20, 32)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(67, 12)
        Me.Label24.TabIndex = 363
        Me.Label24.Text = "（日割り期間"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Gainsboro
        Me.Label23.Location = New System.Drawing.Point(4, 12)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(53, 12)
        Me.Label23.TabIndex = 362
        Me.Label23.Text = "給付単位"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.ForeColor = System.Drawing.Color.Green
        Me.Label16.Location = New System.Drawing.Point(134, 136)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(130, 12)
        Me.Label16.TabIndex = 13
        Me.Label16.Text = "(指導実施年月日を登録)"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.Green
        Me.Label6.Location = New System.Drawing.Point(177, 96)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(118, 12)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "(会議等出席日を登録)"
        '
        'date出席日
        '
        Me.date出席日._MyIsReadOnly = False
        Me.date出席日._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.date出席日._MyIsボタン表示 = True
        Me.date出席日._My日付 = New Date(CType(0, Long))
        Me.date出席日.BackColor = System.Drawing.Color.White
        Me.date出席日.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.date出席日.Location = New System.Drawing.Point(192, 111)
        Me.date出席日.Name = "date出席日"
        Me.date出席日.Size = New System.Drawing.Size(126, 19)
        Me.date出席日.TabIndex = 10
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.rdo特別管理加算Ⅰ)
        Me.Panel5.Controls.Add(Me.rdo特別管理加算Ⅱ)
        Me.Panel5.Location = New System.Drawing.Point(102, 202)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(80, 20)
        Me.Panel5.TabIndex = 9
        '
        'rdo特別管理加算Ⅰ
        '
        Me.rdo特別管理加算Ⅰ.AutoSize = True
        Me.rdo特別管理加算Ⅰ.ForeColor = System.Drawing.Color.Green
        Me.rdo特別管理加算Ⅰ.Location = New System.Drawing.Point(3, 3)
        Me.rdo特別管理加算Ⅰ.Name = "rdo特別管理加算Ⅰ"
        Me.rdo特別管理加算Ⅰ.Size = New System.Drawing.Size(35, 16)
        Me.rdo特別管理加算Ⅰ.TabIndex = 7
        Me.rdo特別管理加算Ⅰ.TabStop = True
        Me.rdo特別管理加算Ⅰ.Text = "Ⅰ"
        Me.rdo特別管理加算Ⅰ.UseVisualStyleBackColor = True
        '
        'rdo特別管理加算Ⅱ
        '
        Me.rdo特別管理加算Ⅱ.AutoSize = True
        Me.rdo特別管理加算Ⅱ.ForeColor = System.Drawing.Color.Green
        Me.rdo特別管理加算Ⅱ.Location = New System.Drawing.Point(39, 3)
        Me.rdo特別管理加算Ⅱ.Name = "rdo特別管理加算Ⅱ"
        Me.rdo特別管理加算Ⅱ.Size = New System.Drawing.Size(35, 16)
        Me.rdo特別管理加算Ⅱ.TabIndex = 8
        Me.rdo特別管理加算Ⅱ.TabStop = True
        Me.rdo特別管理加算Ⅱ.Text = "Ⅱ"
        Me.rdo特別管理加算Ⅱ.UseVisualStyleBackColor = True
        '
        'chk看護介護職員連携加算
        '
        Me.chk看護介護職員連携加算.AutoSize = True
        Me.chk看護介護職員連携加算.ForeColor = System.Drawing.Color.Green
        Me.chk看護介護職員連携加算.Location = New System.Drawing.Point(5, 95)
        Me.chk看護介護職員連携加算.Name = "chk看護介護職員連携加算"
        Me.chk看護介護職員連携加算.Size = New System.Drawing.Size(174, 16)
        Me.chk看護介護職員連携加算.TabIndex = 5
        Me.chk看護介護職員連携加算.Text = "看護・介護職員連携強化加算"
        Me.chk看護介護職員連携加算.UseVisualStyleBackColor = True
        '
        'chk特別管理加算
        '
        Me.chk特別管理加算.AutoSize = True
        Me.chk特別管理加算.BackColor = System.Drawing.Color.Gainsboro
        Me.chk特別管理加算.ForeColor = System.Drawing.Color.Green
        Me.chk特別管理加算.Location = New System.Drawing.Point(5, 205)
        Me.chk特別管理加算.Name = "chk特別管理加算"
        Me.chk特別管理加算.Size = New System.Drawing.Size(96, 16)
        Me.chk特別管理加算.TabIndex = 2
        Me.chk特別管理加算.Text = "特別管理加算"
        Me.chk特別管理加算.UseVisualStyleBackColor = False
        '
        'chk退院時共同指導加算
        '
        Me.chk退院時共同指導加算.AutoSize = True
        Me.chk退院時共同指導加算.ForeColor = System.Drawing.Color.Green
        Me.chk退院時共同指導加算.Location = New System.Drawing.Point(5, 135)
        Me.chk退院時共同指導加算.Name = "chk退院時共同指導加算"
        Me.chk退院時共同指導加算.Size = New System.Drawing.Size(132, 16)
        Me.chk退院時共同指導加算.TabIndex = 4
        Me.chk退院時共同指導加算.Text = "退院時共同指導加算"
        Me.chk退院時共同指導加算.UseVisualStyleBackColor = True
        '
        'chk初回加算
        '
        Me.chk初回加算.AutoSize = True
        Me.chk初回加算.ForeColor = System.Drawing.Color.Green
        Me.chk初回加算.Location = New System.Drawing.Point(5, 55)
        Me.chk初回加算.Name = "chk初回加算"
        Me.chk初回加算.Size = New System.Drawing.Size(72, 16)
        Me.chk初回加算.TabIndex = 3
        Me.chk初回加算.Text = "初回加算"
        Me.chk初回加算.UseVisualStyleBackColor = True
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Gainsboro
        Me.Label22.ForeColor = System.Drawing.Color.Green
        Me.Label22.Location = New System.Drawing.Point(252, 6)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(77, 12)
        Me.Label22.TabIndex = 1
        Me.Label22.Text = "【月単位情報】"
        '
        'chk緊急時訪問加算
        '
        Me.chk緊急時訪問加算.AutoSize = True
        Me.chk緊急時訪問加算.BackColor = System.Drawing.Color.Gainsboro
        Me.chk緊急時訪問加算.ForeColor = System.Drawing.Color.Green
        Me.chk緊急時訪問加算.Location = New System.Drawing.Point(5, 75)
        Me.chk緊急時訪問加算.Name = "chk緊急時訪問加算"
        Me.chk緊急時訪問加算.Size = New System.Drawing.Size(132, 16)
        Me.chk緊急時訪問加算.TabIndex = 0
        Me.chk緊急時訪問加算.Text = "緊急時訪問看護加算"
        Me.chk緊急時訪問加算.UseVisualStyleBackColor = False
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.Color.Gainsboro
        Me.Label35.Location = New System.Drawing.Point(8, 275)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(53, 12)
        Me.Label35.TabIndex = 396
        Me.Label35.Text = "提供時間"
        '
        'cmb資格者区分
        '
        Me.cmb資格者区分.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb資格者区分.FormattingEnabled = True
        Me.cmb資格者区分.Items.AddRange(New Object() {"", "00.正看護師", "01.准看護師", "02.理学/作業療法士"})
        Me.cmb資格者区分.Location = New System.Drawing.Point(80, 298)
        Me.cmb資格者区分.Name = "cmb資格者区分"
        Me.cmb資格者区分.Size = New System.Drawing.Size(253, 20)
        Me.cmb資格者区分.TabIndex = 5
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Gainsboro
        Me.Label12.Location = New System.Drawing.Point(8, 304)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(65, 12)
        Me.Label12.TabIndex = 400
        Me.Label12.Text = "資格者区分"
        '
        'lblFrom
        '
        Me.lblFrom.AutoSize = True
        Me.lblFrom.BackColor = System.Drawing.Color.Gainsboro
        Me.lblFrom.Location = New System.Drawing.Point(124, 273)
        Me.lblFrom.Name = "lblFrom"
        Me.lblFrom.Size = New System.Drawing.Size(17, 12)
        Me.lblFrom.TabIndex = 1
        Me.lblFrom.Text = "～"
        '
        'lblDuration
        '
        Me.lblDuration.AutoSize = True
        Me.lblDuration.BackColor = System.Drawing.Color.Gainsboro
        Me.lblDuration.Location = New System.Drawing.Point(200, 274)
        Me.lblDuration.Name = "lblDuration"
        Me.lblDuration.Size = New System.Drawing.Size(77, 12)
        Me.lblDuration.TabIndex = 3
        Me.lblDuration.Text = "【　　　分未満】"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Gainsboro
        Me.GroupBox1.Controls.Add(Me.Panel4)
        Me.GroupBox1.Controls.Add(Me.chkサービス提供体制強化加算)
        Me.GroupBox1.Location = New System.Drawing.Point(4, 328)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(337, 80)
        Me.GroupBox1.TabIndex = 399
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "提供事業所情報"
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel4.Controls.Add(Me.Label3)
        Me.Panel4.Controls.Add(Me.CheckBox4)
        Me.Panel4.Controls.Add(Me.CheckBox1)
        Me.Panel4.Location = New System.Drawing.Point(122, 41)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(212, 35)
        Me.Panel4.TabIndex = 399
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Gainsboro
        Me.Label3.Location = New System.Drawing.Point(3, 3)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(83, 12)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "中山間地域等："
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBox4.Location = New System.Drawing.Point(86, 17)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(121, 16)
        Me.CheckBox4.TabIndex = 2
        Me.CheckBox4.Text = "居住者サービス加算"
        Me.CheckBox4.UseVisualStyleBackColor = False
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBox1.Location = New System.Drawing.Point(86, 1)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(120, 16)
        Me.CheckBox1.TabIndex = 1
        Me.CheckBox1.Text = "小規模事業所加算"
        Me.CheckBox1.UseVisualStyleBackColor = False
        '
        'chkサービス提供体制強化加算
        '
        Me.chkサービス提供体制強化加算.AutoSize = True
        Me.chkサービス提供体制強化加算.Location = New System.Drawing.Point(16, 20)
        Me.chkサービス提供体制強化加算.Name = "chkサービス提供体制強化加算"
        Me.chkサービス提供体制強化加算.Size = New System.Drawing.Size(157, 16)
        Me.chkサービス提供体制強化加算.TabIndex = 0
        Me.chkサービス提供体制強化加算.Text = "サービス提供体制強化加算"
        Me.chkサービス提供体制強化加算.UseVisualStyleBackColor = True
        '
        'time終了時間
        '
        Me.time終了時間.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.time終了時間.Location = New System.Drawing.Point(145, 270)
        Me.time終了時間.Name = "time終了時間"
        Me.time終了時間.Size = New System.Drawing.Size(38, 19)
        Me.time終了時間.TabIndex = 2
        '
        'time開始時間
        '
        Me.time開始時間.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.time開始時間.Location = New System.Drawing.Point(79, 270)
        Me.time開始時間.Name = "time開始時間"
        Me.time開始時間.Size = New System.Drawing.Size(38, 19)
        Me.time開始時間.TabIndex = 0
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Location = New System.Drawing.Point(288, 17)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(45, 19)
        Me.Panel2.TabIndex = 403
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(1, 3)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(41, 12)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "地域内"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.lbl事業所名称)
        Me.Panel1.Location = New System.Drawing.Point(11, 17)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(273, 19)
        Me.Panel1.TabIndex = 342
        '
        'lbl事業所名称
        '
        Me.lbl事業所名称.ForeColor = System.Drawing.Color.Blue
        Me.lbl事業所名称.Location = New System.Drawing.Point(2, 3)
        Me.lbl事業所名称.Name = "lbl事業所名称"
        Me.lbl事業所名称.Size = New System.Drawing.Size(235, 12)
        Me.lbl事業所名称.TabIndex = 0
        Me.lbl事業所名称.Text = "事業所一覧からお選び下さい"
        '
        'gb提供事業所
        '
        Me.gb提供事業所.BackColor = System.Drawing.Color.Gainsboro
        Me.gb提供事業所.Controls.Add(Me.Panel1)
        Me.gb提供事業所.Controls.Add(Me.Panel2)
        Me.gb提供事業所.Location = New System.Drawing.Point(158, 25)
        Me.gb提供事業所.Name = "gb提供事業所"
        Me.gb提供事業所.Size = New System.Drawing.Size(340, 40)
        Me.gb提供事業所.TabIndex = 404
        Me.gb提供事業所.TabStop = False
        Me.gb提供事業所.Text = "提供事業所名称"
        '
        'dateカレンダー
        '
        Me.dateカレンダー._MyIsExtraデータ表示 = False
        Me.dateカレンダー._MyIsクローズボタン = False
        Me.dateカレンダー._MyIs前月_前年ボタン表示 = True
        Me.dateカレンダー._MyIs日付複数選択可 = False
        Me.dateカレンダー._MyIs月固定 = True
        Me.dateカレンダー._MyIs月移動時にクリックイベントを発生させる = False
        Me.dateカレンダー._MyIs次月_翌年ボタン表示 = True
        Me.dateカレンダー._Myデフォルト年月 = New Date(2007, 8, 19, 0, 0, 0, 0)
        Me.dateカレンダー._Myデフォルト日付 = 0
        Me.dateカレンダー._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(134, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(134, Byte), Integer))
        Me.dateカレンダー._Myフォーカス_左上枠色 = System.Drawing.Color.White
        Me.dateカレンダー._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.dateカレンダー._Myフォーカス_表面色 = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.dateカレンダー._My当日_右下枠色 = System.Drawing.Color.Empty
        Me.dateカレンダー._My当日_左上枠色 = System.Drawing.Color.Empty
        Me.dateカレンダー._My当日_文字色 = System.Drawing.Color.White
        Me.dateカレンダー._My当日_表面色 = System.Drawing.Color.MistyRose
        Me.dateカレンダー._My文字フォント = New System.Drawing.Font("ＭＳ 明朝", 9.0!)
        Me.dateカレンダー._My無効_右下枠色 = System.Drawing.Color.White
        Me.dateカレンダー._My無効_左上枠色 = System.Drawing.Color.White
        Me.dateカレンダー._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dateカレンダー._My無効_表面色 = System.Drawing.Color.White
        Me.dateカレンダー._My無効日付リスト = Nothing
        Me.dateカレンダー._My通常_右下枠色 = System.Drawing.Color.White
        Me.dateカレンダー._My通常_左上枠色 = System.Drawing.Color.White
        Me.dateカレンダー._My通常_文字色 = System.Drawing.Color.Black
        Me.dateカレンダー._My通常_表面色 = System.Drawing.Color.White
        Me.dateカレンダー._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer))
        Me.dateカレンダー._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(96, Byte), Integer))
        Me.dateカレンダー._My選択中_文字色 = System.Drawing.Color.White
        Me.dateカレンダー._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(166, Byte), Integer))
        Me.dateカレンダー._My選択日リスト = New Boolean() {True, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False}
        Me.dateカレンダー.Is選択済みの日付の再クリックを無視 = False
        Me.dateカレンダー.Location = New System.Drawing.Point(5, 50)
        Me.dateカレンダー.Name = "dateカレンダー"
        Me.dateカレンダー.Size = New System.Drawing.Size(150, 150)
        Me.dateカレンダー.TabIndex = 396
        Me.dateカレンダー.Visible = False
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel3.Controls.Add(Me.CheckBox2)
        Me.Panel3.Controls.Add(Me.Label5)
        Me.Panel3.Location = New System.Drawing.Point(119, 308)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(377, 26)
        Me.Panel3.TabIndex = 405
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Gainsboro
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(185, 6)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(190, 12)
        Me.Label5.TabIndex = 406
        Me.Label5.Text = " ← チェック時全部「無効」の為別Panel"
        Me.Label5.Visible = False
        '
        'f吹き出し_13_訪問看護_定期巡回
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(505, 567)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.gb提供事業所)
        Me.Controls.Add(Me.base介護)
        Me.Controls.Add(Me.btn削除)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.lblサービス種類タイトル)
        Me.Controls.Add(Me.dateカレンダー)
        Me.Controls.Add(Me.picタイトル)
        Me.Controls.Add(Me.line)
        Me.Controls.Add(Me.lbl単位数)
        Me.Controls.Add(Me.lblMsg)
        Me.Controls.Add(Me.base背景)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "f吹き出し_13_訪問看護_定期巡回"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "f吹き出し_13_訪問看護"
        Me.TopMost = True
        CType(Me.line_gray, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.line_white, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picタイトル, System.ComponentModel.ISupportInitialize).EndInit()
        Me.line.ResumeLayout(False)
        CType(Me.base背景, System.ComponentModel.ISupportInitialize).EndInit()
        Me.base介護.ResumeLayout(False)
        Me.base介護.PerformLayout()
        Me.panelターミナルケア.ResumeLayout(False)
        Me.panelターミナルケア.PerformLayout()
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.zBase退院時共同指導加算_回数など.ResumeLayout(False)
        Me.zBase退院時共同指導加算_回数など.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.gb提供事業所.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents line_gray As System.Windows.Forms.PictureBox
    Friend WithEvents line_white As System.Windows.Forms.PictureBox
    Friend WithEvents dateカレンダー As TelmeVik.MyCalendar
    Friend WithEvents lblサービス種類タイトル As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents btn削除 As System.Windows.Forms.Button
    Friend WithEvents picタイトル As System.Windows.Forms.PictureBox
    Friend WithEvents lblMsg As System.Windows.Forms.Label
    Friend WithEvents lbl単位数 As System.Windows.Forms.Label
    Friend WithEvents line As System.Windows.Forms.Panel
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents base背景 As System.Windows.Forms.PictureBox
    Friend WithEvents base介護 As System.Windows.Forms.Panel
    Friend WithEvents panelターミナルケア As System.Windows.Forms.Panel
    Friend WithEvents chkターミナルケア加算のみ算定 As System.Windows.Forms.CheckBox
    Friend WithEvents date死亡日 As TelmeVik.MyDate
    Friend WithEvents chkターミナルケア As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents chk看護介護職員連携加算 As System.Windows.Forms.CheckBox
    Friend WithEvents chk退院時共同指導加算 As System.Windows.Forms.CheckBox
    Friend WithEvents chk初回加算 As System.Windows.Forms.CheckBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents chk緊急時訪問加算 As System.Windows.Forms.CheckBox
    Friend WithEvents chk特別管理加算 As System.Windows.Forms.CheckBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents cmb資格者区分 As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents lblFrom As System.Windows.Forms.Label
    Friend WithEvents lblDuration As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkサービス提供体制強化加算 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lbl事業所名称 As System.Windows.Forms.Label
    Friend WithEvents time終了時間 As TelmeVik.MyTime
    Friend WithEvents time開始時間 As TelmeVik.MyTime
    Friend WithEvents gb提供事業所 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents rdo特別管理加算Ⅰ As System.Windows.Forms.RadioButton
    Friend WithEvents rdo特別管理加算Ⅱ As System.Windows.Forms.RadioButton
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents date出席日 As TelmeVik.MyDate
    Friend WithEvents cmb日割_終了日 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb日割_開始日 As System.Windows.Forms.ComboBox
    Friend WithEvents lbl日割り期間 As System.Windows.Forms.Label
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents radio給付単位_日割り As System.Windows.Forms.RadioButton
    Friend WithEvents radio給付単位_１ヶ月 As System.Windows.Forms.RadioButton
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents zBase退院時共同指導加算_回数など As System.Windows.Forms.Panel
    Friend WithEvents chk退院時共同指導加算_2回目 As System.Windows.Forms.CheckBox
    Friend WithEvents chk退院時共同指導加算_1回目 As System.Windows.Forms.CheckBox
    Friend WithEvents date退院時共同指導加算2回目_指導日 As TelmeVik.MyDate
    Friend WithEvents date退院時共同指導加算1回目_指導日 As TelmeVik.MyDate
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
End Class
