<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlg公費確認
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose オーバーライドします。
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
    '修正するには、Windows フォーム デザイナーを使用してください。  
    'コード エディターを使って修正しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.lbl_給付率 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lbl_b3_e3 = New System.Windows.Forms.Label()
        Me.lbl_d2 = New System.Windows.Forms.Label()
        Me.lbl_c2_d2 = New System.Windows.Forms.Label()
        Me.lbl_c2 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lbl_合計単位数 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lbl_単位数単価 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lbl_総費用額 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.lbl_公費1本人負担 = New System.Windows.Forms.Label()
        Me.lbl_公費2本人負担 = New System.Windows.Forms.Label()
        Me.cmb別表行 = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.lbl_公費1法別番号 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.lbl_公費1給付率 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.lbl_公費2法別番号 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.lbl_公費2給付率 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.lbl_a = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.lbl_b1_c1 = New System.Windows.Forms.Label()
        Me.lbl_10Percent = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.lbl_公費1_b1_c1単位数 = New System.Windows.Forms.Label()
        Me.lbl_公費2単位数 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.lbl_公費1請求額 = New System.Windows.Forms.Label()
        Me.lbl_公費2請求額 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.lbl_公費1_b1_c1単価 = New System.Windows.Forms.Label()
        Me.lbl_公費2単価 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.lbl_公費1_b1_c1割合 = New System.Windows.Forms.Label()
        Me.lbl_公費2割合 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.lbl_公費1_b1_c1計算請求額 = New System.Windows.Forms.Label()
        Me.lbl_公費2計算請求額 = New System.Windows.Forms.Label()
        Me.lbl_公費2_c2計算請求額 = New System.Windows.Forms.Label()
        Me.lbl_公費2_c2割合 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.lbl_公費2_c2単価 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.lbl_公費2_c2単位数 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.lbl_利用者負担額の全額自費分 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.lbl明細_単位数 = New System.Windows.Forms.Label()
        Me.lbl明細_回数 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.lbl明細_合計単位数 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(619, 522)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(105, 27)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(6, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(93, 21)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.Info
        Me.Panel1.Controls.Add(Me.Panel10)
        Me.Panel1.Controls.Add(Me.Panel9)
        Me.Panel1.Controls.Add(Me.Panel8)
        Me.Panel1.Controls.Add(Me.Panel7)
        Me.Panel1.Controls.Add(Me.Panel6)
        Me.Panel1.Controls.Add(Me.Panel5)
        Me.Panel1.Controls.Add(Me.Panel4)
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Location = New System.Drawing.Point(32, 33)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(683, 291)
        Me.Panel1.TabIndex = 1
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.Color.Aquamarine
        Me.Panel10.Controls.Add(Me.Label21)
        Me.Panel10.Location = New System.Drawing.Point(342, 3)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(177, 37)
        Me.Panel10.TabIndex = 8
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.Aquamarine
        Me.Label21.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label21.Location = New System.Drawing.Point(3, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(166, 32)
        Me.Label21.TabIndex = 0
        Me.Label21.Text = "ｄ３（第二公費利用者負担額）"
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.Aquamarine
        Me.Panel9.Controls.Add(Me.Label20)
        Me.Panel9.Location = New System.Drawing.Point(149, 3)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(188, 37)
        Me.Panel9.TabIndex = 7
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Aquamarine
        Me.Label20.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label20.Location = New System.Drawing.Point(3, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(185, 32)
        Me.Label20.TabIndex = 0
        Me.Label20.Text = "c３（第一・二公費利用者負担額）"
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.MediumAquamarine
        Me.Panel8.Controls.Add(Me.Label6)
        Me.Panel8.Location = New System.Drawing.Point(525, 3)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(153, 173)
        Me.Panel8.TabIndex = 6
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(3, 2)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(152, 46)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "ｅ３（利用者負担分）"
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.Lavender
        Me.Panel7.Controls.Add(Me.Label4)
        Me.Panel7.Location = New System.Drawing.Point(343, 46)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(176, 130)
        Me.Panel7.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(22, 2)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(134, 16)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "ｄ２（第二公費分）"
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Panel6.Controls.Add(Me.Label5)
        Me.Panel6.Location = New System.Drawing.Point(149, 114)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(188, 62)
        Me.Panel6.TabIndex = 4
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(35, 4)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(133, 16)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "ｃ１（第一公費分）"
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.Lavender
        Me.Panel5.Controls.Add(Me.Label3)
        Me.Panel5.Location = New System.Drawing.Point(149, 46)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(188, 62)
        Me.Panel5.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(35, 2)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(133, 16)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "ｃ２（第二公費分）"
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.CornflowerBlue
        Me.Panel4.Controls.Add(Me.lbl_給付率)
        Me.Panel4.Controls.Add(Me.Label7)
        Me.Panel4.Location = New System.Drawing.Point(3, 182)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(677, 104)
        Me.Panel4.TabIndex = 2
        '
        'lbl_給付率
        '
        Me.lbl_給付率.AutoSize = True
        Me.lbl_給付率.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_給付率.Location = New System.Drawing.Point(324, 30)
        Me.lbl_給付率.Name = "lbl_給付率"
        Me.lbl_給付率.Size = New System.Drawing.Size(35, 16)
        Me.lbl_給付率.TabIndex = 2
        Me.lbl_給付率.Text = "90%"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.Location = New System.Drawing.Point(204, 30)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(169, 16)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "ａ（保険給付分        ）"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Location = New System.Drawing.Point(3, 46)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(140, 130)
        Me.Panel3.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(3, 4)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(134, 34)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "ｂ１（第一公費分）"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Aquamarine
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Location = New System.Drawing.Point(3, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(140, 37)
        Me.Panel2.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Aquamarine
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(3, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(122, 32)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "ｂ３（第一公費利用者負担額）"
        '
        'lbl_b3_e3
        '
        Me.lbl_b3_e3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_b3_e3.ForeColor = System.Drawing.Color.SeaGreen
        Me.lbl_b3_e3.Location = New System.Drawing.Point(418, 447)
        Me.lbl_b3_e3.Name = "lbl_b3_e3"
        Me.lbl_b3_e3.Size = New System.Drawing.Size(59, 12)
        Me.lbl_b3_e3.TabIndex = 2
        Me.lbl_b3_e3.Text = "Label8"
        Me.lbl_b3_e3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_d2
        '
        Me.lbl_d2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_d2.Location = New System.Drawing.Point(361, 416)
        Me.lbl_d2.Name = "lbl_d2"
        Me.lbl_d2.Size = New System.Drawing.Size(61, 12)
        Me.lbl_d2.TabIndex = 2
        Me.lbl_d2.Text = "Label8"
        Me.lbl_d2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_c2_d2
        '
        Me.lbl_c2_d2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_c2_d2.ForeColor = System.Drawing.Color.MediumVioletRed
        Me.lbl_c2_d2.Location = New System.Drawing.Point(412, 432)
        Me.lbl_c2_d2.Name = "lbl_c2_d2"
        Me.lbl_c2_d2.Size = New System.Drawing.Size(65, 12)
        Me.lbl_c2_d2.TabIndex = 2
        Me.lbl_c2_d2.Text = "Label8"
        Me.lbl_c2_d2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_c2
        '
        Me.lbl_c2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_c2.Location = New System.Drawing.Point(363, 403)
        Me.lbl_c2.Name = "lbl_c2"
        Me.lbl_c2.Size = New System.Drawing.Size(59, 12)
        Me.lbl_c2.TabIndex = 1
        Me.lbl_c2.Text = "Label8"
        Me.lbl_c2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.Location = New System.Drawing.Point(42, 343)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(76, 16)
        Me.Label8.TabIndex = 2
        Me.Label8.Text = "費用総額"
        '
        'lbl_合計単位数
        '
        Me.lbl_合計単位数.AutoSize = True
        Me.lbl_合計単位数.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_合計単位数.Location = New System.Drawing.Point(124, 343)
        Me.lbl_合計単位数.Name = "lbl_合計単位数"
        Me.lbl_合計単位数.Size = New System.Drawing.Size(52, 16)
        Me.lbl_合計単位数.TabIndex = 3
        Me.lbl_合計単位数.Text = "Label9"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(224, 347)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(17, 12)
        Me.Label9.TabIndex = 4
        Me.Label9.Text = "×"
        '
        'lbl_単位数単価
        '
        Me.lbl_単位数単価.AutoSize = True
        Me.lbl_単位数単価.Location = New System.Drawing.Point(247, 347)
        Me.lbl_単位数単価.Name = "lbl_単位数単価"
        Me.lbl_単位数単価.Size = New System.Drawing.Size(44, 12)
        Me.lbl_単位数単価.TabIndex = 5
        Me.lbl_単位数単価.Text = "Label10"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(301, 347)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(17, 12)
        Me.Label10.TabIndex = 6
        Me.Label10.Text = "＝"
        '
        'lbl_総費用額
        '
        Me.lbl_総費用額.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_総費用額.Location = New System.Drawing.Point(307, 344)
        Me.lbl_総費用額.Name = "lbl_総費用額"
        Me.lbl_総費用額.Size = New System.Drawing.Size(120, 16)
        Me.lbl_総費用額.TabIndex = 7
        Me.lbl_総費用額.Text = "Label9"
        Me.lbl_総費用額.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(433, 343)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(114, 12)
        Me.Label11.TabIndex = 8
        Me.Label11.Text = "(小数点以下切り捨て)"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(55, 473)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(93, 12)
        Me.Label12.TabIndex = 9
        Me.Label12.Text = "公費1 法別番号："
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(55, 494)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(93, 12)
        Me.Label14.TabIndex = 11
        Me.Label14.Text = "公費2 法別番号："
        '
        'lbl_公費1本人負担
        '
        Me.lbl_公費1本人負担.AutoSize = True
        Me.lbl_公費1本人負担.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_公費1本人負担.Location = New System.Drawing.Point(410, 473)
        Me.lbl_公費1本人負担.Name = "lbl_公費1本人負担"
        Me.lbl_公費1本人負担.Size = New System.Drawing.Size(51, 12)
        Me.lbl_公費1本人負担.TabIndex = 10
        Me.lbl_公費1本人負担.Text = "Label13"
        '
        'lbl_公費2本人負担
        '
        Me.lbl_公費2本人負担.AutoSize = True
        Me.lbl_公費2本人負担.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_公費2本人負担.Location = New System.Drawing.Point(410, 494)
        Me.lbl_公費2本人負担.Name = "lbl_公費2本人負担"
        Me.lbl_公費2本人負担.Size = New System.Drawing.Size(51, 12)
        Me.lbl_公費2本人負担.TabIndex = 12
        Me.lbl_公費2本人負担.Text = "Label13"
        '
        'cmb別表行
        '
        Me.cmb別表行.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb別表行.FormattingEnabled = True
        Me.cmb別表行.Location = New System.Drawing.Point(181, 7)
        Me.cmb別表行.Name = "cmb別表行"
        Me.cmb別表行.Size = New System.Drawing.Size(381, 20)
        Me.cmb別表行.TabIndex = 13
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(95, 10)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(81, 12)
        Me.Label13.TabIndex = 14
        Me.Label13.Text = "別表の合計行："
        '
        'lbl_公費1法別番号
        '
        Me.lbl_公費1法別番号.AutoSize = True
        Me.lbl_公費1法別番号.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_公費1法別番号.Location = New System.Drawing.Point(147, 473)
        Me.lbl_公費1法別番号.Name = "lbl_公費1法別番号"
        Me.lbl_公費1法別番号.Size = New System.Drawing.Size(51, 12)
        Me.lbl_公費1法別番号.TabIndex = 15
        Me.lbl_公費1法別番号.Text = "Label13"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(201, 473)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(71, 12)
        Me.Label15.TabIndex = 16
        Me.Label15.Text = "公費給付率："
        '
        'lbl_公費1給付率
        '
        Me.lbl_公費1給付率.AutoSize = True
        Me.lbl_公費1給付率.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_公費1給付率.Location = New System.Drawing.Point(272, 473)
        Me.lbl_公費1給付率.Name = "lbl_公費1給付率"
        Me.lbl_公費1給付率.Size = New System.Drawing.Size(51, 12)
        Me.lbl_公費1給付率.TabIndex = 17
        Me.lbl_公費1給付率.Text = "Label13"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(333, 473)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(71, 12)
        Me.Label16.TabIndex = 18
        Me.Label16.Text = "本人負担分："
        '
        'lbl_公費2法別番号
        '
        Me.lbl_公費2法別番号.AutoSize = True
        Me.lbl_公費2法別番号.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_公費2法別番号.Location = New System.Drawing.Point(147, 494)
        Me.lbl_公費2法別番号.Name = "lbl_公費2法別番号"
        Me.lbl_公費2法別番号.Size = New System.Drawing.Size(51, 12)
        Me.lbl_公費2法別番号.TabIndex = 19
        Me.lbl_公費2法別番号.Text = "Label13"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(201, 494)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(71, 12)
        Me.Label17.TabIndex = 20
        Me.Label17.Text = "公費給付率："
        '
        'lbl_公費2給付率
        '
        Me.lbl_公費2給付率.AutoSize = True
        Me.lbl_公費2給付率.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_公費2給付率.Location = New System.Drawing.Point(272, 494)
        Me.lbl_公費2給付率.Name = "lbl_公費2給付率"
        Me.lbl_公費2給付率.Size = New System.Drawing.Size(51, 12)
        Me.lbl_公費2給付率.TabIndex = 21
        Me.lbl_公費2給付率.Text = "Label13"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(333, 494)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(71, 12)
        Me.Label18.TabIndex = 22
        Me.Label18.Text = "本人負担分："
        '
        'lbl_a
        '
        Me.lbl_a.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_a.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.lbl_a.Location = New System.Drawing.Point(351, 362)
        Me.lbl_a.Name = "lbl_a"
        Me.lbl_a.Size = New System.Drawing.Size(72, 12)
        Me.lbl_a.TabIndex = 23
        Me.lbl_a.Text = "Label8"
        Me.lbl_a.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(135, 362)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(217, 12)
        Me.Label19.TabIndex = 24
        Me.Label19.Text = "保険請求額                                  a ="
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(135, 376)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(217, 12)
        Me.Label22.TabIndex = 25
        Me.Label22.Text = "第一公費請求額                  (b1 + c1) ="
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(134, 403)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(215, 12)
        Me.Label23.TabIndex = 26
        Me.Label23.Text = "第二公費請求額 <第一公費併用分> c2 ="
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(134, 417)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(215, 12)
        Me.Label24.TabIndex = 27
        Me.Label24.Text = "第二公費請求額 <保険併用分>       d2 ="
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(134, 432)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(217, 12)
        Me.Label25.TabIndex = 28
        Me.Label25.Text = "                                         c2 + d2 ="
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(134, 447)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(217, 12)
        Me.Label26.TabIndex = 29
        Me.Label26.Text = "利用者負担額                     (b3 + e3) ="
        '
        'lbl_b1_c1
        '
        Me.lbl_b1_c1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_b1_c1.ForeColor = System.Drawing.Color.MediumVioletRed
        Me.lbl_b1_c1.Location = New System.Drawing.Point(419, 376)
        Me.lbl_b1_c1.Name = "lbl_b1_c1"
        Me.lbl_b1_c1.Size = New System.Drawing.Size(59, 12)
        Me.lbl_b1_c1.TabIndex = 30
        Me.lbl_b1_c1.Text = "Label8"
        Me.lbl_b1_c1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_10Percent
        '
        Me.lbl_10Percent.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_10Percent.ForeColor = System.Drawing.Color.LightSeaGreen
        Me.lbl_10Percent.Location = New System.Drawing.Point(419, 362)
        Me.lbl_10Percent.Name = "lbl_10Percent"
        Me.lbl_10Percent.Size = New System.Drawing.Size(59, 12)
        Me.lbl_10Percent.TabIndex = 31
        Me.lbl_10Percent.Text = "Label8"
        Me.lbl_10Percent.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(478, 362)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(135, 12)
        Me.Label28.TabIndex = 32
        Me.Label28.Text = "(費用総額 - 保険請求額)"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(477, 432)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(183, 12)
        Me.Label29.TabIndex = 33
        Me.Label29.Text = "(c2+d2 は、誤差が生じる可能性あり)"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(443, 389)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(73, 12)
        Me.Label27.TabIndex = 34
        Me.Label27.Text = "(b1+c1)内訳："
        '
        'lbl_公費1_b1_c1単位数
        '
        Me.lbl_公費1_b1_c1単位数.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_公費1_b1_c1単位数.Location = New System.Drawing.Point(491, 389)
        Me.lbl_公費1_b1_c1単位数.Name = "lbl_公費1_b1_c1単位数"
        Me.lbl_公費1_b1_c1単位数.Size = New System.Drawing.Size(84, 12)
        Me.lbl_公費1_b1_c1単位数.TabIndex = 35
        Me.lbl_公費1_b1_c1単位数.Text = "Label8"
        Me.lbl_公費1_b1_c1単位数.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_公費2単位数
        '
        Me.lbl_公費2単位数.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_公費2単位数.Location = New System.Drawing.Point(490, 416)
        Me.lbl_公費2単位数.Name = "lbl_公費2単位数"
        Me.lbl_公費2単位数.Size = New System.Drawing.Size(84, 12)
        Me.lbl_公費2単位数.TabIndex = 37
        Me.lbl_公費2単位数.Text = "Label8"
        Me.lbl_公費2単位数.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(461, 416)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(55, 12)
        Me.Label32.TabIndex = 36
        Me.Label32.Text = "(d2)内訳："
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(478, 375)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(183, 12)
        Me.Label30.TabIndex = 38
        Me.Label30.Text = "(b1+c1 は、誤差が生じる可能性あり)"
        '
        'lbl_公費1請求額
        '
        Me.lbl_公費1請求額.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_公費1請求額.ForeColor = System.Drawing.Color.MediumVioletRed
        Me.lbl_公費1請求額.Location = New System.Drawing.Point(557, 473)
        Me.lbl_公費1請求額.Name = "lbl_公費1請求額"
        Me.lbl_公費1請求額.Size = New System.Drawing.Size(62, 12)
        Me.lbl_公費1請求額.TabIndex = 39
        Me.lbl_公費1請求額.Text = "Label8"
        Me.lbl_公費1請求額.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_公費2請求額
        '
        Me.lbl_公費2請求額.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_公費2請求額.ForeColor = System.Drawing.Color.MediumVioletRed
        Me.lbl_公費2請求額.Location = New System.Drawing.Point(556, 494)
        Me.lbl_公費2請求額.Name = "lbl_公費2請求額"
        Me.lbl_公費2請求額.Size = New System.Drawing.Size(63, 12)
        Me.lbl_公費2請求額.TabIndex = 40
        Me.lbl_公費2請求額.Text = "Label8"
        Me.lbl_公費2請求額.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(573, 389)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(17, 12)
        Me.Label31.TabIndex = 41
        Me.Label31.Text = "×"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(572, 416)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(17, 12)
        Me.Label33.TabIndex = 42
        Me.Label33.Text = "×"
        '
        'lbl_公費1_b1_c1単価
        '
        Me.lbl_公費1_b1_c1単価.AutoSize = True
        Me.lbl_公費1_b1_c1単価.Location = New System.Drawing.Point(588, 389)
        Me.lbl_公費1_b1_c1単価.Name = "lbl_公費1_b1_c1単価"
        Me.lbl_公費1_b1_c1単価.Size = New System.Drawing.Size(44, 12)
        Me.lbl_公費1_b1_c1単価.TabIndex = 43
        Me.lbl_公費1_b1_c1単価.Text = "Label10"
        '
        'lbl_公費2単価
        '
        Me.lbl_公費2単価.AutoSize = True
        Me.lbl_公費2単価.Location = New System.Drawing.Point(587, 416)
        Me.lbl_公費2単価.Name = "lbl_公費2単価"
        Me.lbl_公費2単価.Size = New System.Drawing.Size(44, 12)
        Me.lbl_公費2単価.TabIndex = 44
        Me.lbl_公費2単価.Text = "Label10"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(627, 416)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(17, 12)
        Me.Label34.TabIndex = 46
        Me.Label34.Text = "×"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(628, 389)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(17, 12)
        Me.Label35.TabIndex = 45
        Me.Label35.Text = "×"
        '
        'lbl_公費1_b1_c1割合
        '
        Me.lbl_公費1_b1_c1割合.AutoSize = True
        Me.lbl_公費1_b1_c1割合.Location = New System.Drawing.Point(643, 389)
        Me.lbl_公費1_b1_c1割合.Name = "lbl_公費1_b1_c1割合"
        Me.lbl_公費1_b1_c1割合.Size = New System.Drawing.Size(44, 12)
        Me.lbl_公費1_b1_c1割合.TabIndex = 47
        Me.lbl_公費1_b1_c1割合.Text = "Label10"
        '
        'lbl_公費2割合
        '
        Me.lbl_公費2割合.AutoSize = True
        Me.lbl_公費2割合.Location = New System.Drawing.Point(642, 416)
        Me.lbl_公費2割合.Name = "lbl_公費2割合"
        Me.lbl_公費2割合.Size = New System.Drawing.Size(44, 12)
        Me.lbl_公費2割合.TabIndex = 48
        Me.lbl_公費2割合.Text = "Label10"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(667, 403)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(11, 12)
        Me.Label36.TabIndex = 50
        Me.Label36.Text = "="
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(668, 389)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(11, 12)
        Me.Label37.TabIndex = 49
        Me.Label37.Text = "="
        '
        'lbl_公費1_b1_c1計算請求額
        '
        Me.lbl_公費1_b1_c1計算請求額.AutoSize = True
        Me.lbl_公費1_b1_c1計算請求額.Location = New System.Drawing.Point(680, 389)
        Me.lbl_公費1_b1_c1計算請求額.Name = "lbl_公費1_b1_c1計算請求額"
        Me.lbl_公費1_b1_c1計算請求額.Size = New System.Drawing.Size(44, 12)
        Me.lbl_公費1_b1_c1計算請求額.TabIndex = 51
        Me.lbl_公費1_b1_c1計算請求額.Text = "Label10"
        '
        'lbl_公費2計算請求額
        '
        Me.lbl_公費2計算請求額.AutoSize = True
        Me.lbl_公費2計算請求額.Location = New System.Drawing.Point(680, 417)
        Me.lbl_公費2計算請求額.Name = "lbl_公費2計算請求額"
        Me.lbl_公費2計算請求額.Size = New System.Drawing.Size(44, 12)
        Me.lbl_公費2計算請求額.TabIndex = 52
        Me.lbl_公費2計算請求額.Text = "Label10"
        '
        'lbl_公費2_c2計算請求額
        '
        Me.lbl_公費2_c2計算請求額.AutoSize = True
        Me.lbl_公費2_c2計算請求額.Location = New System.Drawing.Point(680, 404)
        Me.lbl_公費2_c2計算請求額.Name = "lbl_公費2_c2計算請求額"
        Me.lbl_公費2_c2計算請求額.Size = New System.Drawing.Size(44, 12)
        Me.lbl_公費2_c2計算請求額.TabIndex = 58
        Me.lbl_公費2_c2計算請求額.Text = "Label10"
        '
        'lbl_公費2_c2割合
        '
        Me.lbl_公費2_c2割合.AutoSize = True
        Me.lbl_公費2_c2割合.Location = New System.Drawing.Point(643, 403)
        Me.lbl_公費2_c2割合.Name = "lbl_公費2_c2割合"
        Me.lbl_公費2_c2割合.Size = New System.Drawing.Size(44, 12)
        Me.lbl_公費2_c2割合.TabIndex = 57
        Me.lbl_公費2_c2割合.Text = "Label10"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(628, 403)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(17, 12)
        Me.Label40.TabIndex = 56
        Me.Label40.Text = "×"
        '
        'lbl_公費2_c2単価
        '
        Me.lbl_公費2_c2単価.AutoSize = True
        Me.lbl_公費2_c2単価.Location = New System.Drawing.Point(588, 403)
        Me.lbl_公費2_c2単価.Name = "lbl_公費2_c2単価"
        Me.lbl_公費2_c2単価.Size = New System.Drawing.Size(44, 12)
        Me.lbl_公費2_c2単価.TabIndex = 55
        Me.lbl_公費2_c2単価.Text = "Label10"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(573, 403)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(17, 12)
        Me.Label42.TabIndex = 54
        Me.Label42.Text = "×"
        '
        'lbl_公費2_c2単位数
        '
        Me.lbl_公費2_c2単位数.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_公費2_c2単位数.Location = New System.Drawing.Point(491, 403)
        Me.lbl_公費2_c2単位数.Name = "lbl_公費2_c2単位数"
        Me.lbl_公費2_c2単位数.Size = New System.Drawing.Size(84, 12)
        Me.lbl_公費2_c2単位数.TabIndex = 53
        Me.lbl_公費2_c2単位数.Text = "Label8"
        Me.lbl_公費2_c2単位数.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(668, 403)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(11, 12)
        Me.Label38.TabIndex = 59
        Me.Label38.Text = "="
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(668, 417)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(11, 12)
        Me.Label39.TabIndex = 60
        Me.Label39.Text = "="
        '
        'lbl_利用者負担額の全額自費分
        '
        Me.lbl_利用者負担額の全額自費分.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_利用者負担額の全額自費分.ForeColor = System.Drawing.Color.DarkCyan
        Me.lbl_利用者負担額の全額自費分.Location = New System.Drawing.Point(506, 447)
        Me.lbl_利用者負担額の全額自費分.Name = "lbl_利用者負担額の全額自費分"
        Me.lbl_利用者負担額の全額自費分.Size = New System.Drawing.Size(84, 12)
        Me.lbl_利用者負担額の全額自費分.TabIndex = 61
        Me.lbl_利用者負担額の全額自費分.Text = "Label8"
        Me.lbl_利用者負担額の全額自費分.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(490, 447)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(17, 12)
        Me.Label43.TabIndex = 62
        Me.Label43.Text = "＋"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(592, 447)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(73, 12)
        Me.Label44.TabIndex = 63
        Me.Label44.Text = "(全額自費分)"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.Sienna
        Me.Label41.Location = New System.Drawing.Point(462, 473)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(101, 12)
        Me.Label41.TabIndex = 64
        Me.Label41.Text = "最終的な請求額："
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.Sienna
        Me.Label45.Location = New System.Drawing.Point(462, 494)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(101, 12)
        Me.Label45.TabIndex = 65
        Me.Label45.Text = "最終的な請求額："
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label46.Location = New System.Drawing.Point(94, 525)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(97, 13)
        Me.Label46.TabIndex = 66
        Me.Label46.Text = "明細行の場合："
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(191, 526)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(78, 12)
        Me.Label47.TabIndex = 67
        Me.Label47.Text = "サービス単位数"
        '
        'lbl明細_単位数
        '
        Me.lbl明細_単位数.AutoSize = True
        Me.lbl明細_単位数.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl明細_単位数.Location = New System.Drawing.Point(272, 526)
        Me.lbl明細_単位数.Name = "lbl明細_単位数"
        Me.lbl明細_単位数.Size = New System.Drawing.Size(51, 12)
        Me.lbl明細_単位数.TabIndex = 68
        Me.lbl明細_単位数.Text = "Label13"
        '
        'lbl明細_回数
        '
        Me.lbl明細_回数.AutoSize = True
        Me.lbl明細_回数.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl明細_回数.Location = New System.Drawing.Point(374, 526)
        Me.lbl明細_回数.Name = "lbl明細_回数"
        Me.lbl明細_回数.Size = New System.Drawing.Size(51, 12)
        Me.lbl明細_回数.TabIndex = 70
        Me.lbl明細_回数.Text = "Label13"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(344, 525)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(29, 12)
        Me.Label49.TabIndex = 69
        Me.Label49.Text = "回数"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(431, 524)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(11, 12)
        Me.Label48.TabIndex = 71
        Me.Label48.Text = "="
        '
        'lbl明細_合計単位数
        '
        Me.lbl明細_合計単位数.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl明細_合計単位数.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.lbl明細_合計単位数.Location = New System.Drawing.Point(419, 526)
        Me.lbl明細_合計単位数.Name = "lbl明細_合計単位数"
        Me.lbl明細_合計単位数.Size = New System.Drawing.Size(72, 12)
        Me.lbl明細_合計単位数.TabIndex = 72
        Me.lbl明細_合計単位数.Text = "Label8"
        Me.lbl明細_合計単位数.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(329, 526)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(17, 12)
        Me.Label50.TabIndex = 73
        Me.Label50.Text = "×"
        '
        'dlg公費確認
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(746, 561)
        Me.Controls.Add(Me.Label50)
        Me.Controls.Add(Me.Label48)
        Me.Controls.Add(Me.lbl明細_回数)
        Me.Controls.Add(Me.Label49)
        Me.Controls.Add(Me.lbl明細_単位数)
        Me.Controls.Add(Me.Label47)
        Me.Controls.Add(Me.Label46)
        Me.Controls.Add(Me.Label44)
        Me.Controls.Add(Me.Label43)
        Me.Controls.Add(Me.lbl_利用者負担額の全額自費分)
        Me.Controls.Add(Me.Label39)
        Me.Controls.Add(Me.Label38)
        Me.Controls.Add(Me.lbl_公費2_c2計算請求額)
        Me.Controls.Add(Me.lbl_公費2_c2割合)
        Me.Controls.Add(Me.Label40)
        Me.Controls.Add(Me.lbl_公費2_c2単価)
        Me.Controls.Add(Me.Label42)
        Me.Controls.Add(Me.lbl_公費2_c2単位数)
        Me.Controls.Add(Me.lbl_公費2計算請求額)
        Me.Controls.Add(Me.lbl_公費1_b1_c1計算請求額)
        Me.Controls.Add(Me.Label36)
        Me.Controls.Add(Me.Label37)
        Me.Controls.Add(Me.lbl_公費2割合)
        Me.Controls.Add(Me.lbl_公費1_b1_c1割合)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.Label35)
        Me.Controls.Add(Me.lbl_公費2単価)
        Me.Controls.Add(Me.lbl_公費1_b1_c1単価)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.lbl_公費2単位数)
        Me.Controls.Add(Me.lbl_公費1_b1_c1単位数)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.lbl_10Percent)
        Me.Controls.Add(Me.lbl_b3_e3)
        Me.Controls.Add(Me.lbl_c2_d2)
        Me.Controls.Add(Me.lbl_d2)
        Me.Controls.Add(Me.lbl_c2)
        Me.Controls.Add(Me.lbl_b1_c1)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.lbl_a)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.lbl_公費2給付率)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.lbl_公費2法別番号)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.lbl_公費1給付率)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.lbl_公費1法別番号)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.cmb別表行)
        Me.Controls.Add(Me.lbl_公費2本人負担)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.lbl_公費1本人負担)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.lbl_単位数単価)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.lbl_合計単位数)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.lbl_総費用額)
        Me.Controls.Add(Me.lbl_公費2請求額)
        Me.Controls.Add(Me.lbl_公費1請求額)
        Me.Controls.Add(Me.Label41)
        Me.Controls.Add(Me.Label45)
        Me.Controls.Add(Me.lbl明細_合計単位数)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "d公費確認"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "テスト（公費確認）"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel10.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lbl_合計単位数 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents lbl_単位数単価 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lbl_総費用額 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents lbl_給付率 As System.Windows.Forms.Label
    Friend WithEvents lbl_b3_e3 As System.Windows.Forms.Label
    Friend WithEvents lbl_d2 As System.Windows.Forms.Label
    Friend WithEvents lbl_c2_d2 As System.Windows.Forms.Label
    Friend WithEvents lbl_c2 As System.Windows.Forms.Label
    Friend WithEvents lbl_公費1本人負担 As System.Windows.Forms.Label
    Friend WithEvents lbl_公費2本人負担 As System.Windows.Forms.Label
    Friend WithEvents cmb別表行 As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents lbl_公費1法別番号 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents lbl_公費1給付率 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents lbl_公費2法別番号 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents lbl_公費2給付率 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents lbl_a As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents lbl_b1_c1 As System.Windows.Forms.Label
    Friend WithEvents lbl_10Percent As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents lbl_公費1_b1_c1単位数 As System.Windows.Forms.Label
    Friend WithEvents lbl_公費2単位数 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents lbl_公費1請求額 As System.Windows.Forms.Label
    Friend WithEvents lbl_公費2請求額 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents lbl_公費1_b1_c1単価 As System.Windows.Forms.Label
    Friend WithEvents lbl_公費2単価 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents lbl_公費1_b1_c1割合 As System.Windows.Forms.Label
    Friend WithEvents lbl_公費2割合 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents lbl_公費1_b1_c1計算請求額 As System.Windows.Forms.Label
    Friend WithEvents lbl_公費2計算請求額 As System.Windows.Forms.Label
    Friend WithEvents lbl_公費2_c2計算請求額 As System.Windows.Forms.Label
    Friend WithEvents lbl_公費2_c2割合 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents lbl_公費2_c2単価 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents lbl_公費2_c2単位数 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents lbl_利用者負担額の全額自費分 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents lbl明細_単位数 As System.Windows.Forms.Label
    Friend WithEvents lbl明細_回数 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents lbl明細_合計単位数 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label

End Class
