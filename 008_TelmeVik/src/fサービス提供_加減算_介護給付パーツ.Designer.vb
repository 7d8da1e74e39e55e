<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fサービス提供_加減算_介護給付パーツ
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
        Me.zBase月指定_11_訪問介護 = New System.Windows.Forms.Panel
        Me.Button5 = New System.Windows.Forms.Button
        Me.GroupBox17 = New System.Windows.Forms.GroupBox
        Me.lbl特定事業所加算要件 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.lbl特定事業所加算 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.lbl中山間事業所加算_11 = New System.Windows.Forms.Label
        Me.lbl中山間事業所加算要件_11 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.zBase月指定_12_訪問入浴 = New System.Windows.Forms.Panel
        Me.Button6 = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.lbl中山間事業所加算_12 = New System.Windows.Forms.Label
        Me.lbl中山間事業所加算要件_12 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.lblサービス提供体制強化加算要件_12 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.lblサービス提供体制強化加算_12 = New System.Windows.Forms.Label
        Me.zBase月指定_13_訪問看護 = New System.Windows.Forms.Panel
        Me.Button7 = New System.Windows.Forms.Button
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.lbl中山間事業所加算_13 = New System.Windows.Forms.Label
        Me.lbl中山間事業所加算要件_13 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.lblサービス提供体制強化加算要件_13 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.lblサービス提供体制強化加算_13 = New System.Windows.Forms.Label
        Me.zBase月指定_14_訪問リハ = New System.Windows.Forms.Panel
        Me.Button8 = New System.Windows.Forms.Button
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.lblサービス提供体制強化加算要件_14 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.lblサービス提供体制強化加算_14 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.zBase月指定_15_通所介護 = New System.Windows.Forms.Panel
        Me.Label32 = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.lblサービス提供体制強化加算要件_15 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.lblサービス提供体制強化加算_15 = New System.Windows.Forms.Label
        Me.GroupBox13 = New System.Windows.Forms.GroupBox
        Me.Panel11 = New System.Windows.Forms.Panel
        Me.lbl減算指定_15 = New System.Windows.Forms.Label
        Me.zBase月指定_16_通所リハ = New System.Windows.Forms.Panel
        Me.Label33 = New System.Windows.Forms.Label
        Me.Button2 = New System.Windows.Forms.Button
        Me.GroupBox14 = New System.Windows.Forms.GroupBox
        Me.Panel12 = New System.Windows.Forms.Panel
        Me.lbl減算指定_16 = New System.Windows.Forms.Label
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.lblサービス提供体制強化加算要件_16 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.lblサービス提供体制強化加算_16 = New System.Windows.Forms.Label
        Me.zBase月指定_17_福祉用具 = New System.Windows.Forms.Panel
        Me.Button10 = New System.Windows.Forms.Button
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.lbl中山間事業所加算_17 = New System.Windows.Forms.Label
        Me.lbl中山間事業所加算要件_17 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.zBase月指定_21_短期生活 = New System.Windows.Forms.Panel
        Me.Label35 = New System.Windows.Forms.Label
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.RadioButton15 = New System.Windows.Forms.RadioButton
        Me.RadioButton16 = New System.Windows.Forms.RadioButton
        Me.RadioButton26 = New System.Windows.Forms.RadioButton
        Me.RadioButton27 = New System.Windows.Forms.RadioButton
        Me.GroupBox12 = New System.Windows.Forms.GroupBox
        Me.Panel17 = New System.Windows.Forms.Panel
        Me.Label19 = New System.Windows.Forms.Label
        Me.Button3 = New System.Windows.Forms.Button
        Me.zBase月指定_22_短期老健 = New System.Windows.Forms.Panel
        Me.Label36 = New System.Windows.Forms.Label
        Me.GroupBox15 = New System.Windows.Forms.GroupBox
        Me.Panel20 = New System.Windows.Forms.Panel
        Me.Label27 = New System.Windows.Forms.Label
        Me.Button4 = New System.Windows.Forms.Button
        Me.GroupBox16 = New System.Windows.Forms.GroupBox
        Me.RadioButton31 = New System.Windows.Forms.RadioButton
        Me.RadioButton28 = New System.Windows.Forms.RadioButton
        Me.RadioButton29 = New System.Windows.Forms.RadioButton
        Me.RadioButton30 = New System.Windows.Forms.RadioButton
        Me.Label2 = New System.Windows.Forms.Label
        Me.zBase月指定_72_認知通所 = New System.Windows.Forms.Panel
        Me.Label47 = New System.Windows.Forms.Label
        Me.Button9 = New System.Windows.Forms.Button
        Me.GroupBox18 = New System.Windows.Forms.GroupBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.lbl減算指定_72 = New System.Windows.Forms.Label
        Me.GroupBox19 = New System.Windows.Forms.GroupBox
        Me.lblサービス提供体制強化加算要件_72 = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.lblサービス提供体制強化加算_72 = New System.Windows.Forms.Label
        Me.zBase月指定_73_小規模多機能 = New System.Windows.Forms.Panel
        Me.Label3 = New System.Windows.Forms.Label
        Me.Button11 = New System.Windows.Forms.Button
        Me.GroupBox11 = New System.Windows.Forms.GroupBox
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.lbl減算状況要件_73 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.lbl減算指定_73 = New System.Windows.Forms.Label
        Me.GroupBox20 = New System.Windows.Forms.GroupBox
        Me.lblサービス提供体制強化加算要件_73 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.lblサービス提供体制強化加算_73 = New System.Windows.Forms.Label
        Me.zBase月指定_11_訪問介護.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.zBase月指定_12_訪問入浴.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.zBase月指定_13_訪問看護.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.zBase月指定_14_訪問リハ.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.zBase月指定_15_通所介護.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.zBase月指定_16_通所リハ.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.zBase月指定_17_福祉用具.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.zBase月指定_21_短期生活.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.Panel17.SuspendLayout()
        Me.zBase月指定_22_短期老健.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.Panel20.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.zBase月指定_72_認知通所.SuspendLayout()
        Me.GroupBox18.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox19.SuspendLayout()
        Me.zBase月指定_73_小規模多機能.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.GroupBox20.SuspendLayout()
        Me.SuspendLayout()
        '
        'zBase月指定_11_訪問介護
        '
        Me.zBase月指定_11_訪問介護.BackColor = System.Drawing.Color.Silver
        Me.zBase月指定_11_訪問介護.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.zBase月指定_11_訪問介護.Controls.Add(Me.Button5)
        Me.zBase月指定_11_訪問介護.Controls.Add(Me.GroupBox17)
        Me.zBase月指定_11_訪問介護.Controls.Add(Me.Label29)
        Me.zBase月指定_11_訪問介護.Controls.Add(Me.GroupBox4)
        Me.zBase月指定_11_訪問介護.Location = New System.Drawing.Point(13, 13)
        Me.zBase月指定_11_訪問介護.Name = "zBase月指定_11_訪問介護"
        Me.zBase月指定_11_訪問介護.Size = New System.Drawing.Size(949, 78)
        Me.zBase月指定_11_訪問介護.TabIndex = 621
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(529, 36)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(125, 21)
        Me.Button5.TabIndex = 626
        Me.Button5.Text = "月単位 加減算設定"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.lbl特定事業所加算要件)
        Me.GroupBox17.Controls.Add(Me.Label7)
        Me.GroupBox17.Controls.Add(Me.lbl特定事業所加算)
        Me.GroupBox17.Location = New System.Drawing.Point(25, 25)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(189, 37)
        Me.GroupBox17.TabIndex = 625
        Me.GroupBox17.TabStop = False
        Me.GroupBox17.Text = "【特定事業所加算】"
        '
        'lbl特定事業所加算要件
        '
        Me.lbl特定事業所加算要件.AutoSize = True
        Me.lbl特定事業所加算要件.ForeColor = System.Drawing.Color.White
        Me.lbl特定事業所加算要件.Location = New System.Drawing.Point(141, 18)
        Me.lbl特定事業所加算要件.Name = "lbl特定事業所加算要件"
        Me.lbl特定事業所加算要件.Size = New System.Drawing.Size(29, 12)
        Me.lbl特定事業所加算要件.TabIndex = 624
        Me.lbl特定事業所加算要件.Text = "該当"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(84, 18)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(59, 12)
        Me.Label7.TabIndex = 623
        Me.Label7.Text = "加算要件："
        '
        'lbl特定事業所加算
        '
        Me.lbl特定事業所加算.AutoSize = True
        Me.lbl特定事業所加算.ForeColor = System.Drawing.Color.White
        Me.lbl特定事業所加算.Location = New System.Drawing.Point(22, 18)
        Me.lbl特定事業所加算.Name = "lbl特定事業所加算"
        Me.lbl特定事業所加算.Size = New System.Drawing.Size(41, 12)
        Me.lbl特定事業所加算.TabIndex = 622
        Me.lbl特定事業所加算.Text = "非該当"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.ForeColor = System.Drawing.Color.White
        Me.Label29.Location = New System.Drawing.Point(5, 5)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(185, 12)
        Me.Label29.TabIndex = 624
        Me.Label29.Text = "【　訪問介護　月単位加減算設定　】"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.lbl中山間事業所加算_11)
        Me.GroupBox4.Controls.Add(Me.lbl中山間事業所加算要件_11)
        Me.GroupBox4.Controls.Add(Me.Label40)
        Me.GroupBox4.Location = New System.Drawing.Point(255, 25)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(250, 37)
        Me.GroupBox4.TabIndex = 620
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "【中山間地域等における小規模事業所加算】"
        '
        'lbl中山間事業所加算_11
        '
        Me.lbl中山間事業所加算_11.AutoSize = True
        Me.lbl中山間事業所加算_11.ForeColor = System.Drawing.Color.White
        Me.lbl中山間事業所加算_11.Location = New System.Drawing.Point(25, 18)
        Me.lbl中山間事業所加算_11.Name = "lbl中山間事業所加算_11"
        Me.lbl中山間事業所加算_11.Size = New System.Drawing.Size(41, 12)
        Me.lbl中山間事業所加算_11.TabIndex = 623
        Me.lbl中山間事業所加算_11.Text = "非該当"
        '
        'lbl中山間事業所加算要件_11
        '
        Me.lbl中山間事業所加算要件_11.AutoSize = True
        Me.lbl中山間事業所加算要件_11.ForeColor = System.Drawing.Color.White
        Me.lbl中山間事業所加算要件_11.Location = New System.Drawing.Point(158, 18)
        Me.lbl中山間事業所加算要件_11.Name = "lbl中山間事業所加算要件_11"
        Me.lbl中山間事業所加算要件_11.Size = New System.Drawing.Size(29, 12)
        Me.lbl中山間事業所加算要件_11.TabIndex = 620
        Me.lbl中山間事業所加算要件_11.Text = "該当"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(101, 18)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(59, 12)
        Me.Label40.TabIndex = 617
        Me.Label40.Text = "加算要件："
        '
        'zBase月指定_12_訪問入浴
        '
        Me.zBase月指定_12_訪問入浴.BackColor = System.Drawing.Color.Silver
        Me.zBase月指定_12_訪問入浴.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.zBase月指定_12_訪問入浴.Controls.Add(Me.Button6)
        Me.zBase月指定_12_訪問入浴.Controls.Add(Me.GroupBox1)
        Me.zBase月指定_12_訪問入浴.Controls.Add(Me.Label1)
        Me.zBase月指定_12_訪問入浴.Controls.Add(Me.GroupBox2)
        Me.zBase月指定_12_訪問入浴.Location = New System.Drawing.Point(13, 97)
        Me.zBase月指定_12_訪問入浴.Name = "zBase月指定_12_訪問入浴"
        Me.zBase月指定_12_訪問入浴.Size = New System.Drawing.Size(949, 78)
        Me.zBase月指定_12_訪問入浴.TabIndex = 621
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(529, 36)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(125, 21)
        Me.Button6.TabIndex = 627
        Me.Button6.Text = "月単位 加減算設定"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lbl中山間事業所加算_12)
        Me.GroupBox1.Controls.Add(Me.lbl中山間事業所加算要件_12)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Location = New System.Drawing.Point(255, 25)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(250, 37)
        Me.GroupBox1.TabIndex = 626
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "【中山間地域等における小規模事業所加算】"
        '
        'lbl中山間事業所加算_12
        '
        Me.lbl中山間事業所加算_12.AutoSize = True
        Me.lbl中山間事業所加算_12.ForeColor = System.Drawing.Color.White
        Me.lbl中山間事業所加算_12.Location = New System.Drawing.Point(25, 18)
        Me.lbl中山間事業所加算_12.Name = "lbl中山間事業所加算_12"
        Me.lbl中山間事業所加算_12.Size = New System.Drawing.Size(41, 12)
        Me.lbl中山間事業所加算_12.TabIndex = 623
        Me.lbl中山間事業所加算_12.Text = "非該当"
        '
        'lbl中山間事業所加算要件_12
        '
        Me.lbl中山間事業所加算要件_12.AutoSize = True
        Me.lbl中山間事業所加算要件_12.ForeColor = System.Drawing.Color.White
        Me.lbl中山間事業所加算要件_12.Location = New System.Drawing.Point(158, 18)
        Me.lbl中山間事業所加算要件_12.Name = "lbl中山間事業所加算要件_12"
        Me.lbl中山間事業所加算要件_12.Size = New System.Drawing.Size(29, 12)
        Me.lbl中山間事業所加算要件_12.TabIndex = 620
        Me.lbl中山間事業所加算要件_12.Text = "該当"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(101, 18)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(59, 12)
        Me.Label14.TabIndex = 617
        Me.Label14.Text = "加算要件："
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(5, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(209, 12)
        Me.Label1.TabIndex = 625
        Me.Label1.Text = "【　訪問入浴介護　月単位加減算設定　】"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.lblサービス提供体制強化加算要件_12)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.lblサービス提供体制強化加算_12)
        Me.GroupBox2.Location = New System.Drawing.Point(25, 25)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(189, 37)
        Me.GroupBox2.TabIndex = 621
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "【サービス提供体制強化加算】"
        '
        'lblサービス提供体制強化加算要件_12
        '
        Me.lblサービス提供体制強化加算要件_12.AutoSize = True
        Me.lblサービス提供体制強化加算要件_12.ForeColor = System.Drawing.Color.White
        Me.lblサービス提供体制強化加算要件_12.Location = New System.Drawing.Point(141, 18)
        Me.lblサービス提供体制強化加算要件_12.Name = "lblサービス提供体制強化加算要件_12"
        Me.lblサービス提供体制強化加算要件_12.Size = New System.Drawing.Size(29, 12)
        Me.lblサービス提供体制強化加算要件_12.TabIndex = 627
        Me.lblサービス提供体制強化加算要件_12.Text = "該当"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(84, 18)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(59, 12)
        Me.Label12.TabIndex = 626
        Me.Label12.Text = "加算要件："
        '
        'lblサービス提供体制強化加算_12
        '
        Me.lblサービス提供体制強化加算_12.AutoSize = True
        Me.lblサービス提供体制強化加算_12.ForeColor = System.Drawing.Color.White
        Me.lblサービス提供体制強化加算_12.Location = New System.Drawing.Point(22, 18)
        Me.lblサービス提供体制強化加算_12.Name = "lblサービス提供体制強化加算_12"
        Me.lblサービス提供体制強化加算_12.Size = New System.Drawing.Size(41, 12)
        Me.lblサービス提供体制強化加算_12.TabIndex = 625
        Me.lblサービス提供体制強化加算_12.Text = "非該当"
        '
        'zBase月指定_13_訪問看護
        '
        Me.zBase月指定_13_訪問看護.BackColor = System.Drawing.Color.Silver
        Me.zBase月指定_13_訪問看護.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.zBase月指定_13_訪問看護.Controls.Add(Me.Button7)
        Me.zBase月指定_13_訪問看護.Controls.Add(Me.GroupBox5)
        Me.zBase月指定_13_訪問看護.Controls.Add(Me.Label30)
        Me.zBase月指定_13_訪問看護.Controls.Add(Me.GroupBox3)
        Me.zBase月指定_13_訪問看護.Location = New System.Drawing.Point(13, 181)
        Me.zBase月指定_13_訪問看護.Name = "zBase月指定_13_訪問看護"
        Me.zBase月指定_13_訪問看護.Size = New System.Drawing.Size(949, 78)
        Me.zBase月指定_13_訪問看護.TabIndex = 621
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(529, 36)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(125, 21)
        Me.Button7.TabIndex = 628
        Me.Button7.Text = "月単位 加減算設定"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.lbl中山間事業所加算_13)
        Me.GroupBox5.Controls.Add(Me.lbl中山間事業所加算要件_13)
        Me.GroupBox5.Controls.Add(Me.Label22)
        Me.GroupBox5.Location = New System.Drawing.Point(255, 25)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(250, 37)
        Me.GroupBox5.TabIndex = 627
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "【中山間地域等における小規模事業所加算】"
        '
        'lbl中山間事業所加算_13
        '
        Me.lbl中山間事業所加算_13.AutoSize = True
        Me.lbl中山間事業所加算_13.ForeColor = System.Drawing.Color.White
        Me.lbl中山間事業所加算_13.Location = New System.Drawing.Point(25, 18)
        Me.lbl中山間事業所加算_13.Name = "lbl中山間事業所加算_13"
        Me.lbl中山間事業所加算_13.Size = New System.Drawing.Size(41, 12)
        Me.lbl中山間事業所加算_13.TabIndex = 623
        Me.lbl中山間事業所加算_13.Text = "非該当"
        '
        'lbl中山間事業所加算要件_13
        '
        Me.lbl中山間事業所加算要件_13.AutoSize = True
        Me.lbl中山間事業所加算要件_13.ForeColor = System.Drawing.Color.White
        Me.lbl中山間事業所加算要件_13.Location = New System.Drawing.Point(158, 18)
        Me.lbl中山間事業所加算要件_13.Name = "lbl中山間事業所加算要件_13"
        Me.lbl中山間事業所加算要件_13.Size = New System.Drawing.Size(29, 12)
        Me.lbl中山間事業所加算要件_13.TabIndex = 620
        Me.lbl中山間事業所加算要件_13.Text = "該当"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(101, 18)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(59, 12)
        Me.Label22.TabIndex = 617
        Me.Label22.Text = "加算要件："
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.ForeColor = System.Drawing.Color.White
        Me.Label30.Location = New System.Drawing.Point(5, 5)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(185, 12)
        Me.Label30.TabIndex = 625
        Me.Label30.Text = "【　訪問看護　月単位加減算設定　】"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.lblサービス提供体制強化加算要件_13)
        Me.GroupBox3.Controls.Add(Me.Label18)
        Me.GroupBox3.Controls.Add(Me.lblサービス提供体制強化加算_13)
        Me.GroupBox3.Location = New System.Drawing.Point(25, 25)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(189, 37)
        Me.GroupBox3.TabIndex = 621
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "【サービス提供体制強化加算】"
        '
        'lblサービス提供体制強化加算要件_13
        '
        Me.lblサービス提供体制強化加算要件_13.AutoSize = True
        Me.lblサービス提供体制強化加算要件_13.ForeColor = System.Drawing.Color.White
        Me.lblサービス提供体制強化加算要件_13.Location = New System.Drawing.Point(141, 18)
        Me.lblサービス提供体制強化加算要件_13.Name = "lblサービス提供体制強化加算要件_13"
        Me.lblサービス提供体制強化加算要件_13.Size = New System.Drawing.Size(29, 12)
        Me.lblサービス提供体制強化加算要件_13.TabIndex = 630
        Me.lblサービス提供体制強化加算要件_13.Text = "該当"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(84, 18)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(59, 12)
        Me.Label18.TabIndex = 629
        Me.Label18.Text = "加算要件："
        '
        'lblサービス提供体制強化加算_13
        '
        Me.lblサービス提供体制強化加算_13.AutoSize = True
        Me.lblサービス提供体制強化加算_13.ForeColor = System.Drawing.Color.White
        Me.lblサービス提供体制強化加算_13.Location = New System.Drawing.Point(22, 18)
        Me.lblサービス提供体制強化加算_13.Name = "lblサービス提供体制強化加算_13"
        Me.lblサービス提供体制強化加算_13.Size = New System.Drawing.Size(41, 12)
        Me.lblサービス提供体制強化加算_13.TabIndex = 628
        Me.lblサービス提供体制強化加算_13.Text = "非該当"
        '
        'zBase月指定_14_訪問リハ
        '
        Me.zBase月指定_14_訪問リハ.BackColor = System.Drawing.Color.Silver
        Me.zBase月指定_14_訪問リハ.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.zBase月指定_14_訪問リハ.Controls.Add(Me.Button8)
        Me.zBase月指定_14_訪問リハ.Controls.Add(Me.GroupBox7)
        Me.zBase月指定_14_訪問リハ.Controls.Add(Me.Label31)
        Me.zBase月指定_14_訪問リハ.Location = New System.Drawing.Point(13, 265)
        Me.zBase月指定_14_訪問リハ.Name = "zBase月指定_14_訪問リハ"
        Me.zBase月指定_14_訪問リハ.Size = New System.Drawing.Size(949, 78)
        Me.zBase月指定_14_訪問リハ.TabIndex = 621
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(529, 36)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(125, 21)
        Me.Button8.TabIndex = 630
        Me.Button8.Text = "月単位 加減算設定"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.lblサービス提供体制強化加算要件_14)
        Me.GroupBox7.Controls.Add(Me.Label38)
        Me.GroupBox7.Controls.Add(Me.lblサービス提供体制強化加算_14)
        Me.GroupBox7.Location = New System.Drawing.Point(26, 26)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(189, 37)
        Me.GroupBox7.TabIndex = 628
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "【サービス提供体制強化加算】"
        '
        'lblサービス提供体制強化加算要件_14
        '
        Me.lblサービス提供体制強化加算要件_14.AutoSize = True
        Me.lblサービス提供体制強化加算要件_14.ForeColor = System.Drawing.Color.White
        Me.lblサービス提供体制強化加算要件_14.Location = New System.Drawing.Point(141, 18)
        Me.lblサービス提供体制強化加算要件_14.Name = "lblサービス提供体制強化加算要件_14"
        Me.lblサービス提供体制強化加算要件_14.Size = New System.Drawing.Size(29, 12)
        Me.lblサービス提供体制強化加算要件_14.TabIndex = 630
        Me.lblサービス提供体制強化加算要件_14.Text = "該当"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(84, 18)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(59, 12)
        Me.Label38.TabIndex = 629
        Me.Label38.Text = "加算要件："
        '
        'lblサービス提供体制強化加算_14
        '
        Me.lblサービス提供体制強化加算_14.AutoSize = True
        Me.lblサービス提供体制強化加算_14.ForeColor = System.Drawing.Color.White
        Me.lblサービス提供体制強化加算_14.Location = New System.Drawing.Point(22, 18)
        Me.lblサービス提供体制強化加算_14.Name = "lblサービス提供体制強化加算_14"
        Me.lblサービス提供体制強化加算_14.Size = New System.Drawing.Size(41, 12)
        Me.lblサービス提供体制強化加算_14.TabIndex = 628
        Me.lblサービス提供体制強化加算_14.Text = "非該当"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.ForeColor = System.Drawing.Color.White
        Me.Label31.Location = New System.Drawing.Point(5, 5)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(193, 12)
        Me.Label31.TabIndex = 625
        Me.Label31.Text = "【　訪問リハビリ　月単位加減算設定　】"
        '
        'zBase月指定_15_通所介護
        '
        Me.zBase月指定_15_通所介護.BackColor = System.Drawing.Color.Silver
        Me.zBase月指定_15_通所介護.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.zBase月指定_15_通所介護.Controls.Add(Me.Label32)
        Me.zBase月指定_15_通所介護.Controls.Add(Me.Button1)
        Me.zBase月指定_15_通所介護.Controls.Add(Me.GroupBox10)
        Me.zBase月指定_15_通所介護.Controls.Add(Me.GroupBox13)
        Me.zBase月指定_15_通所介護.Location = New System.Drawing.Point(13, 349)
        Me.zBase月指定_15_通所介護.Name = "zBase月指定_15_通所介護"
        Me.zBase月指定_15_通所介護.Size = New System.Drawing.Size(949, 78)
        Me.zBase月指定_15_通所介護.TabIndex = 621
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.ForeColor = System.Drawing.Color.White
        Me.Label32.Location = New System.Drawing.Point(5, 5)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(185, 12)
        Me.Label32.TabIndex = 632
        Me.Label32.Text = "【　通所介護　月単位加減算設定　】"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(529, 36)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(125, 21)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "月単位 加減算設定"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.lblサービス提供体制強化加算要件_15)
        Me.GroupBox10.Controls.Add(Me.Label42)
        Me.GroupBox10.Controls.Add(Me.lblサービス提供体制強化加算_15)
        Me.GroupBox10.Location = New System.Drawing.Point(25, 25)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(190, 37)
        Me.GroupBox10.TabIndex = 628
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "【サービス提供体制強化加算】"
        '
        'lblサービス提供体制強化加算要件_15
        '
        Me.lblサービス提供体制強化加算要件_15.AutoSize = True
        Me.lblサービス提供体制強化加算要件_15.ForeColor = System.Drawing.Color.White
        Me.lblサービス提供体制強化加算要件_15.Location = New System.Drawing.Point(142, 17)
        Me.lblサービス提供体制強化加算要件_15.Name = "lblサービス提供体制強化加算要件_15"
        Me.lblサービス提供体制強化加算要件_15.Size = New System.Drawing.Size(29, 12)
        Me.lblサービス提供体制強化加算要件_15.TabIndex = 633
        Me.lblサービス提供体制強化加算要件_15.Text = "該当"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(85, 17)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(59, 12)
        Me.Label42.TabIndex = 632
        Me.Label42.Text = "加算要件："
        '
        'lblサービス提供体制強化加算_15
        '
        Me.lblサービス提供体制強化加算_15.AutoSize = True
        Me.lblサービス提供体制強化加算_15.ForeColor = System.Drawing.Color.White
        Me.lblサービス提供体制強化加算_15.Location = New System.Drawing.Point(23, 17)
        Me.lblサービス提供体制強化加算_15.Name = "lblサービス提供体制強化加算_15"
        Me.lblサービス提供体制強化加算_15.Size = New System.Drawing.Size(41, 12)
        Me.lblサービス提供体制強化加算_15.TabIndex = 631
        Me.lblサービス提供体制強化加算_15.Text = "非該当"
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.Panel11)
        Me.GroupBox13.Location = New System.Drawing.Point(256, 25)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(249, 37)
        Me.GroupBox13.TabIndex = 631
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "【定員超過・職員欠員状況】"
        '
        'Panel11
        '
        Me.Panel11.Controls.Add(Me.lbl減算指定_15)
        Me.Panel11.Location = New System.Drawing.Point(7, 12)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(216, 20)
        Me.Panel11.TabIndex = 629
        '
        'lbl減算指定_15
        '
        Me.lbl減算指定_15.AutoSize = True
        Me.lbl減算指定_15.ForeColor = System.Drawing.Color.White
        Me.lbl減算指定_15.Location = New System.Drawing.Point(28, 5)
        Me.lbl減算指定_15.Name = "lbl減算指定_15"
        Me.lbl減算指定_15.Size = New System.Drawing.Size(53, 12)
        Me.lbl減算指定_15.TabIndex = 621
        Me.lbl減算指定_15.Text = "職員欠員"
        '
        'zBase月指定_16_通所リハ
        '
        Me.zBase月指定_16_通所リハ.BackColor = System.Drawing.Color.Silver
        Me.zBase月指定_16_通所リハ.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.zBase月指定_16_通所リハ.Controls.Add(Me.Label33)
        Me.zBase月指定_16_通所リハ.Controls.Add(Me.Button2)
        Me.zBase月指定_16_通所リハ.Controls.Add(Me.GroupBox14)
        Me.zBase月指定_16_通所リハ.Controls.Add(Me.GroupBox9)
        Me.zBase月指定_16_通所リハ.Location = New System.Drawing.Point(13, 433)
        Me.zBase月指定_16_通所リハ.Name = "zBase月指定_16_通所リハ"
        Me.zBase月指定_16_通所リハ.Size = New System.Drawing.Size(949, 78)
        Me.zBase月指定_16_通所リハ.TabIndex = 621
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.ForeColor = System.Drawing.Color.White
        Me.Label33.Location = New System.Drawing.Point(5, 5)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(193, 12)
        Me.Label33.TabIndex = 633
        Me.Label33.Text = "【　通所リハビリ　月単位加減算設定　】"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(529, 36)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(125, 21)
        Me.Button2.TabIndex = 0
        Me.Button2.Text = "月単位 加減算設定"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.Panel12)
        Me.GroupBox14.Location = New System.Drawing.Point(256, 25)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(249, 37)
        Me.GroupBox14.TabIndex = 632
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "【定員超過・職員欠員状況】"
        '
        'Panel12
        '
        Me.Panel12.Controls.Add(Me.lbl減算指定_16)
        Me.Panel12.Location = New System.Drawing.Point(7, 12)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(216, 20)
        Me.Panel12.TabIndex = 629
        '
        'lbl減算指定_16
        '
        Me.lbl減算指定_16.AutoSize = True
        Me.lbl減算指定_16.ForeColor = System.Drawing.Color.White
        Me.lbl減算指定_16.Location = New System.Drawing.Point(28, 5)
        Me.lbl減算指定_16.Name = "lbl減算指定_16"
        Me.lbl減算指定_16.Size = New System.Drawing.Size(53, 12)
        Me.lbl減算指定_16.TabIndex = 621
        Me.lbl減算指定_16.Text = "職員欠員"
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.lblサービス提供体制強化加算要件_16)
        Me.GroupBox9.Controls.Add(Me.Label45)
        Me.GroupBox9.Controls.Add(Me.lblサービス提供体制強化加算_16)
        Me.GroupBox9.Location = New System.Drawing.Point(25, 25)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(190, 37)
        Me.GroupBox9.TabIndex = 628
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "【サービス提供体制強化加算】"
        '
        'lblサービス提供体制強化加算要件_16
        '
        Me.lblサービス提供体制強化加算要件_16.AutoSize = True
        Me.lblサービス提供体制強化加算要件_16.ForeColor = System.Drawing.Color.White
        Me.lblサービス提供体制強化加算要件_16.Location = New System.Drawing.Point(141, 16)
        Me.lblサービス提供体制強化加算要件_16.Name = "lblサービス提供体制強化加算要件_16"
        Me.lblサービス提供体制強化加算要件_16.Size = New System.Drawing.Size(29, 12)
        Me.lblサービス提供体制強化加算要件_16.TabIndex = 636
        Me.lblサービス提供体制強化加算要件_16.Text = "該当"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(84, 16)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(59, 12)
        Me.Label45.TabIndex = 635
        Me.Label45.Text = "加算要件："
        '
        'lblサービス提供体制強化加算_16
        '
        Me.lblサービス提供体制強化加算_16.AutoSize = True
        Me.lblサービス提供体制強化加算_16.ForeColor = System.Drawing.Color.White
        Me.lblサービス提供体制強化加算_16.Location = New System.Drawing.Point(22, 16)
        Me.lblサービス提供体制強化加算_16.Name = "lblサービス提供体制強化加算_16"
        Me.lblサービス提供体制強化加算_16.Size = New System.Drawing.Size(41, 12)
        Me.lblサービス提供体制強化加算_16.TabIndex = 634
        Me.lblサービス提供体制強化加算_16.Text = "非該当"
        '
        'zBase月指定_17_福祉用具
        '
        Me.zBase月指定_17_福祉用具.BackColor = System.Drawing.Color.Silver
        Me.zBase月指定_17_福祉用具.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.zBase月指定_17_福祉用具.Controls.Add(Me.Button10)
        Me.zBase月指定_17_福祉用具.Controls.Add(Me.GroupBox6)
        Me.zBase月指定_17_福祉用具.Controls.Add(Me.Label34)
        Me.zBase月指定_17_福祉用具.Location = New System.Drawing.Point(13, 722)
        Me.zBase月指定_17_福祉用具.Name = "zBase月指定_17_福祉用具"
        Me.zBase月指定_17_福祉用具.Size = New System.Drawing.Size(949, 78)
        Me.zBase月指定_17_福祉用具.TabIndex = 621
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(293, 41)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(125, 21)
        Me.Button10.TabIndex = 629
        Me.Button10.Text = "月単位 加減算設定"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.lbl中山間事業所加算_17)
        Me.GroupBox6.Controls.Add(Me.lbl中山間事業所加算要件_17)
        Me.GroupBox6.Controls.Add(Me.Label5)
        Me.GroupBox6.Location = New System.Drawing.Point(26, 28)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(250, 37)
        Me.GroupBox6.TabIndex = 628
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "【中山間地域等における小規模事業所加算】"
        '
        'lbl中山間事業所加算_17
        '
        Me.lbl中山間事業所加算_17.AutoSize = True
        Me.lbl中山間事業所加算_17.ForeColor = System.Drawing.Color.White
        Me.lbl中山間事業所加算_17.Location = New System.Drawing.Point(25, 18)
        Me.lbl中山間事業所加算_17.Name = "lbl中山間事業所加算_17"
        Me.lbl中山間事業所加算_17.Size = New System.Drawing.Size(41, 12)
        Me.lbl中山間事業所加算_17.TabIndex = 623
        Me.lbl中山間事業所加算_17.Text = "非該当"
        '
        'lbl中山間事業所加算要件_17
        '
        Me.lbl中山間事業所加算要件_17.AutoSize = True
        Me.lbl中山間事業所加算要件_17.ForeColor = System.Drawing.Color.White
        Me.lbl中山間事業所加算要件_17.Location = New System.Drawing.Point(158, 18)
        Me.lbl中山間事業所加算要件_17.Name = "lbl中山間事業所加算要件_17"
        Me.lbl中山間事業所加算要件_17.Size = New System.Drawing.Size(29, 12)
        Me.lbl中山間事業所加算要件_17.TabIndex = 620
        Me.lbl中山間事業所加算要件_17.Text = "該当"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(101, 18)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(59, 12)
        Me.Label5.TabIndex = 617
        Me.Label5.Text = "加算要件："
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.ForeColor = System.Drawing.Color.White
        Me.Label34.Location = New System.Drawing.Point(5, 5)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(209, 12)
        Me.Label34.TabIndex = 625
        Me.Label34.Text = "【　福祉用具貸与　月単位加減算設定　】"
        '
        'zBase月指定_21_短期生活
        '
        Me.zBase月指定_21_短期生活.BackColor = System.Drawing.Color.Silver
        Me.zBase月指定_21_短期生活.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.zBase月指定_21_短期生活.Controls.Add(Me.Label35)
        Me.zBase月指定_21_短期生活.Controls.Add(Me.GroupBox8)
        Me.zBase月指定_21_短期生活.Controls.Add(Me.GroupBox12)
        Me.zBase月指定_21_短期生活.Location = New System.Drawing.Point(13, 806)
        Me.zBase月指定_21_短期生活.Name = "zBase月指定_21_短期生活"
        Me.zBase月指定_21_短期生活.Size = New System.Drawing.Size(949, 78)
        Me.zBase月指定_21_短期生活.TabIndex = 621
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.ForeColor = System.Drawing.Color.White
        Me.Label35.Location = New System.Drawing.Point(5, 5)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(233, 12)
        Me.Label35.TabIndex = 632
        Me.Label35.Text = "【　短期入所生活介護　月単位加減算設定　】"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.RadioButton15)
        Me.GroupBox8.Controls.Add(Me.RadioButton16)
        Me.GroupBox8.Controls.Add(Me.RadioButton26)
        Me.GroupBox8.Controls.Add(Me.RadioButton27)
        Me.GroupBox8.Location = New System.Drawing.Point(25, 25)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(340, 37)
        Me.GroupBox8.TabIndex = 628
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "【サービス提供体制強化加算】"
        '
        'RadioButton15
        '
        Me.RadioButton15.AutoSize = True
        Me.RadioButton15.Location = New System.Drawing.Point(222, 16)
        Me.RadioButton15.Name = "RadioButton15"
        Me.RadioButton15.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton15.TabIndex = 4
        Me.RadioButton15.TabStop = True
        Me.RadioButton15.Text = "加算（Ⅲ）"
        Me.RadioButton15.UseVisualStyleBackColor = True
        '
        'RadioButton16
        '
        Me.RadioButton16.AutoSize = True
        Me.RadioButton16.Location = New System.Drawing.Point(147, 16)
        Me.RadioButton16.Name = "RadioButton16"
        Me.RadioButton16.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton16.TabIndex = 3
        Me.RadioButton16.TabStop = True
        Me.RadioButton16.Text = "加算（Ⅱ）"
        Me.RadioButton16.UseVisualStyleBackColor = True
        '
        'RadioButton26
        '
        Me.RadioButton26.AutoSize = True
        Me.RadioButton26.Location = New System.Drawing.Point(73, 16)
        Me.RadioButton26.Name = "RadioButton26"
        Me.RadioButton26.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton26.TabIndex = 2
        Me.RadioButton26.TabStop = True
        Me.RadioButton26.Text = "加算（Ⅰ）"
        Me.RadioButton26.UseVisualStyleBackColor = True
        '
        'RadioButton27
        '
        Me.RadioButton27.AutoSize = True
        Me.RadioButton27.Location = New System.Drawing.Point(16, 16)
        Me.RadioButton27.Name = "RadioButton27"
        Me.RadioButton27.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton27.TabIndex = 1
        Me.RadioButton27.TabStop = True
        Me.RadioButton27.Text = "非該当"
        Me.RadioButton27.UseVisualStyleBackColor = True
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.Panel17)
        Me.GroupBox12.Location = New System.Drawing.Point(370, 25)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(264, 37)
        Me.GroupBox12.TabIndex = 631
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "【定員超過・職員欠員状況】"
        '
        'Panel17
        '
        Me.Panel17.Controls.Add(Me.Label19)
        Me.Panel17.Controls.Add(Me.Button3)
        Me.Panel17.Location = New System.Drawing.Point(7, 12)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(251, 20)
        Me.Panel17.TabIndex = 629
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.ForeColor = System.Drawing.Color.White
        Me.Label19.Location = New System.Drawing.Point(28, 5)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(53, 12)
        Me.Label19.TabIndex = 621
        Me.Label19.Text = "職員欠員"
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(202, 1)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(41, 19)
        Me.Button3.TabIndex = 0
        Me.Button3.Text = "設定"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'zBase月指定_22_短期老健
        '
        Me.zBase月指定_22_短期老健.BackColor = System.Drawing.Color.Silver
        Me.zBase月指定_22_短期老健.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.zBase月指定_22_短期老健.Controls.Add(Me.Label36)
        Me.zBase月指定_22_短期老健.Controls.Add(Me.GroupBox15)
        Me.zBase月指定_22_短期老健.Controls.Add(Me.GroupBox16)
        Me.zBase月指定_22_短期老健.Location = New System.Drawing.Point(13, 890)
        Me.zBase月指定_22_短期老健.Name = "zBase月指定_22_短期老健"
        Me.zBase月指定_22_短期老健.Size = New System.Drawing.Size(949, 78)
        Me.zBase月指定_22_短期老健.TabIndex = 621
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.ForeColor = System.Drawing.Color.White
        Me.Label36.Location = New System.Drawing.Point(5, 5)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(233, 12)
        Me.Label36.TabIndex = 633
        Me.Label36.Text = "【　短期入所療養介護　月単位加減算設定　】"
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.Panel20)
        Me.GroupBox15.Location = New System.Drawing.Point(370, 25)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(264, 37)
        Me.GroupBox15.TabIndex = 632
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "【定員超過・職員欠員状況】"
        '
        'Panel20
        '
        Me.Panel20.Controls.Add(Me.Label27)
        Me.Panel20.Controls.Add(Me.Button4)
        Me.Panel20.Location = New System.Drawing.Point(7, 12)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(251, 20)
        Me.Panel20.TabIndex = 629
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.ForeColor = System.Drawing.Color.White
        Me.Label27.Location = New System.Drawing.Point(28, 5)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(53, 12)
        Me.Label27.TabIndex = 621
        Me.Label27.Text = "職員欠員"
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(202, 1)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(41, 19)
        Me.Button4.TabIndex = 0
        Me.Button4.Text = "設定"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.RadioButton31)
        Me.GroupBox16.Controls.Add(Me.RadioButton28)
        Me.GroupBox16.Controls.Add(Me.RadioButton29)
        Me.GroupBox16.Controls.Add(Me.RadioButton30)
        Me.GroupBox16.Location = New System.Drawing.Point(25, 25)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(340, 37)
        Me.GroupBox16.TabIndex = 628
        Me.GroupBox16.TabStop = False
        Me.GroupBox16.Text = "【サービス提供体制強化加算】"
        '
        'RadioButton31
        '
        Me.RadioButton31.AutoSize = True
        Me.RadioButton31.Location = New System.Drawing.Point(222, 16)
        Me.RadioButton31.Name = "RadioButton31"
        Me.RadioButton31.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton31.TabIndex = 5
        Me.RadioButton31.TabStop = True
        Me.RadioButton31.Text = "加算（Ⅲ）"
        Me.RadioButton31.UseVisualStyleBackColor = True
        '
        'RadioButton28
        '
        Me.RadioButton28.AutoSize = True
        Me.RadioButton28.Location = New System.Drawing.Point(147, 16)
        Me.RadioButton28.Name = "RadioButton28"
        Me.RadioButton28.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton28.TabIndex = 3
        Me.RadioButton28.TabStop = True
        Me.RadioButton28.Text = "加算（Ⅱ）"
        Me.RadioButton28.UseVisualStyleBackColor = True
        '
        'RadioButton29
        '
        Me.RadioButton29.AutoSize = True
        Me.RadioButton29.Location = New System.Drawing.Point(73, 16)
        Me.RadioButton29.Name = "RadioButton29"
        Me.RadioButton29.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton29.TabIndex = 2
        Me.RadioButton29.TabStop = True
        Me.RadioButton29.Text = "加算（Ⅰ）"
        Me.RadioButton29.UseVisualStyleBackColor = True
        '
        'RadioButton30
        '
        Me.RadioButton30.AutoSize = True
        Me.RadioButton30.Location = New System.Drawing.Point(16, 16)
        Me.RadioButton30.Name = "RadioButton30"
        Me.RadioButton30.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton30.TabIndex = 1
        Me.RadioButton30.TabStop = True
        Me.RadioButton30.Text = "非該当"
        Me.RadioButton30.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(20, 707)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(252, 12)
        Me.Label2.TabIndex = 622
        Me.Label2.Text = "居宅療養管理指導は月単位加減算設定項目無し"
        '
        'zBase月指定_72_認知通所
        '
        Me.zBase月指定_72_認知通所.BackColor = System.Drawing.Color.Silver
        Me.zBase月指定_72_認知通所.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.zBase月指定_72_認知通所.Controls.Add(Me.Label47)
        Me.zBase月指定_72_認知通所.Controls.Add(Me.Button9)
        Me.zBase月指定_72_認知通所.Controls.Add(Me.GroupBox18)
        Me.zBase月指定_72_認知通所.Controls.Add(Me.GroupBox19)
        Me.zBase月指定_72_認知通所.Location = New System.Drawing.Point(13, 517)
        Me.zBase月指定_72_認知通所.Name = "zBase月指定_72_認知通所"
        Me.zBase月指定_72_認知通所.Size = New System.Drawing.Size(949, 78)
        Me.zBase月指定_72_認知通所.TabIndex = 623
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.ForeColor = System.Drawing.Color.White
        Me.Label47.Location = New System.Drawing.Point(5, 5)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(233, 12)
        Me.Label47.TabIndex = 633
        Me.Label47.Text = "【　認知症型通所介護　月単位加減算設定　】"
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(529, 36)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(125, 21)
        Me.Button9.TabIndex = 0
        Me.Button9.Text = "月単位 加減算設定"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'GroupBox18
        '
        Me.GroupBox18.Controls.Add(Me.Panel2)
        Me.GroupBox18.Location = New System.Drawing.Point(256, 25)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(249, 37)
        Me.GroupBox18.TabIndex = 632
        Me.GroupBox18.TabStop = False
        Me.GroupBox18.Text = "【定員超過・職員欠員状況】"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.lbl減算指定_72)
        Me.Panel2.Location = New System.Drawing.Point(7, 12)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(216, 20)
        Me.Panel2.TabIndex = 629
        '
        'lbl減算指定_72
        '
        Me.lbl減算指定_72.AutoSize = True
        Me.lbl減算指定_72.ForeColor = System.Drawing.Color.White
        Me.lbl減算指定_72.Location = New System.Drawing.Point(28, 5)
        Me.lbl減算指定_72.Name = "lbl減算指定_72"
        Me.lbl減算指定_72.Size = New System.Drawing.Size(53, 12)
        Me.lbl減算指定_72.TabIndex = 621
        Me.lbl減算指定_72.Text = "職員欠員"
        '
        'GroupBox19
        '
        Me.GroupBox19.Controls.Add(Me.lblサービス提供体制強化加算要件_72)
        Me.GroupBox19.Controls.Add(Me.Label50)
        Me.GroupBox19.Controls.Add(Me.lblサービス提供体制強化加算_72)
        Me.GroupBox19.Location = New System.Drawing.Point(25, 25)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Size = New System.Drawing.Size(190, 37)
        Me.GroupBox19.TabIndex = 628
        Me.GroupBox19.TabStop = False
        Me.GroupBox19.Text = "【サービス提供体制強化加算】"
        '
        'lblサービス提供体制強化加算要件_72
        '
        Me.lblサービス提供体制強化加算要件_72.AutoSize = True
        Me.lblサービス提供体制強化加算要件_72.ForeColor = System.Drawing.Color.White
        Me.lblサービス提供体制強化加算要件_72.Location = New System.Drawing.Point(141, 16)
        Me.lblサービス提供体制強化加算要件_72.Name = "lblサービス提供体制強化加算要件_72"
        Me.lblサービス提供体制強化加算要件_72.Size = New System.Drawing.Size(29, 12)
        Me.lblサービス提供体制強化加算要件_72.TabIndex = 636
        Me.lblサービス提供体制強化加算要件_72.Text = "該当"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(84, 16)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(59, 12)
        Me.Label50.TabIndex = 635
        Me.Label50.Text = "加算要件："
        '
        'lblサービス提供体制強化加算_72
        '
        Me.lblサービス提供体制強化加算_72.AutoSize = True
        Me.lblサービス提供体制強化加算_72.ForeColor = System.Drawing.Color.White
        Me.lblサービス提供体制強化加算_72.Location = New System.Drawing.Point(22, 16)
        Me.lblサービス提供体制強化加算_72.Name = "lblサービス提供体制強化加算_72"
        Me.lblサービス提供体制強化加算_72.Size = New System.Drawing.Size(41, 12)
        Me.lblサービス提供体制強化加算_72.TabIndex = 634
        Me.lblサービス提供体制強化加算_72.Text = "非該当"
        '
        'zBase月指定_73_小規模多機能
        '
        Me.zBase月指定_73_小規模多機能.BackColor = System.Drawing.Color.Silver
        Me.zBase月指定_73_小規模多機能.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.zBase月指定_73_小規模多機能.Controls.Add(Me.Label3)
        Me.zBase月指定_73_小規模多機能.Controls.Add(Me.Button11)
        Me.zBase月指定_73_小規模多機能.Controls.Add(Me.GroupBox11)
        Me.zBase月指定_73_小規模多機能.Controls.Add(Me.GroupBox20)
        Me.zBase月指定_73_小規模多機能.Location = New System.Drawing.Point(13, 601)
        Me.zBase月指定_73_小規模多機能.Name = "zBase月指定_73_小規模多機能"
        Me.zBase月指定_73_小規模多機能.Size = New System.Drawing.Size(949, 78)
        Me.zBase月指定_73_小規模多機能.TabIndex = 624
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(5, 5)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(209, 12)
        Me.Label3.TabIndex = 633
        Me.Label3.Text = "【　小規模多機能　月単位加減算設定　】"
        '
        'Button11
        '
        Me.Button11.Location = New System.Drawing.Point(529, 36)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(125, 21)
        Me.Button11.TabIndex = 0
        Me.Button11.Text = "月単位 加減算設定"
        Me.Button11.UseVisualStyleBackColor = True
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.Panel3)
        Me.GroupBox11.Location = New System.Drawing.Point(256, 25)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(249, 37)
        Me.GroupBox11.TabIndex = 632
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "【定員超過・職員欠員状況】"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.lbl減算状況要件_73)
        Me.Panel3.Controls.Add(Me.Label6)
        Me.Panel3.Controls.Add(Me.lbl減算指定_73)
        Me.Panel3.Location = New System.Drawing.Point(7, 12)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(236, 20)
        Me.Panel3.TabIndex = 629
        '
        'lbl減算状況要件_73
        '
        Me.lbl減算状況要件_73.AutoSize = True
        Me.lbl減算状況要件_73.ForeColor = System.Drawing.Color.White
        Me.lbl減算状況要件_73.Location = New System.Drawing.Point(166, 5)
        Me.lbl減算状況要件_73.Name = "lbl減算状況要件_73"
        Me.lbl減算状況要件_73.Size = New System.Drawing.Size(29, 12)
        Me.lbl減算状況要件_73.TabIndex = 623
        Me.lbl減算状況要件_73.Text = "該当"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(105, 5)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(59, 12)
        Me.Label6.TabIndex = 622
        Me.Label6.Text = "減算状況："
        '
        'lbl減算指定_73
        '
        Me.lbl減算指定_73.AutoSize = True
        Me.lbl減算指定_73.ForeColor = System.Drawing.Color.White
        Me.lbl減算指定_73.Location = New System.Drawing.Point(28, 5)
        Me.lbl減算指定_73.Name = "lbl減算指定_73"
        Me.lbl減算指定_73.Size = New System.Drawing.Size(53, 12)
        Me.lbl減算指定_73.TabIndex = 621
        Me.lbl減算指定_73.Text = "職員欠員"
        '
        'GroupBox20
        '
        Me.GroupBox20.Controls.Add(Me.lblサービス提供体制強化加算要件_73)
        Me.GroupBox20.Controls.Add(Me.Label8)
        Me.GroupBox20.Controls.Add(Me.lblサービス提供体制強化加算_73)
        Me.GroupBox20.Location = New System.Drawing.Point(25, 25)
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.Size = New System.Drawing.Size(190, 37)
        Me.GroupBox20.TabIndex = 628
        Me.GroupBox20.TabStop = False
        Me.GroupBox20.Text = "【サービス提供体制強化加算】"
        '
        'lblサービス提供体制強化加算要件_73
        '
        Me.lblサービス提供体制強化加算要件_73.AutoSize = True
        Me.lblサービス提供体制強化加算要件_73.ForeColor = System.Drawing.Color.White
        Me.lblサービス提供体制強化加算要件_73.Location = New System.Drawing.Point(141, 16)
        Me.lblサービス提供体制強化加算要件_73.Name = "lblサービス提供体制強化加算要件_73"
        Me.lblサービス提供体制強化加算要件_73.Size = New System.Drawing.Size(29, 12)
        Me.lblサービス提供体制強化加算要件_73.TabIndex = 636
        Me.lblサービス提供体制強化加算要件_73.Text = "該当"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(84, 16)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(59, 12)
        Me.Label8.TabIndex = 635
        Me.Label8.Text = "加算要件："
        '
        'lblサービス提供体制強化加算_73
        '
        Me.lblサービス提供体制強化加算_73.AutoSize = True
        Me.lblサービス提供体制強化加算_73.ForeColor = System.Drawing.Color.White
        Me.lblサービス提供体制強化加算_73.Location = New System.Drawing.Point(22, 16)
        Me.lblサービス提供体制強化加算_73.Name = "lblサービス提供体制強化加算_73"
        Me.lblサービス提供体制強化加算_73.Size = New System.Drawing.Size(41, 12)
        Me.lblサービス提供体制強化加算_73.TabIndex = 634
        Me.lblサービス提供体制強化加算_73.Text = "非該当"
        '
        'fサービス提供_加減算_介護給付パーツ
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1065, 811)
        Me.Controls.Add(Me.zBase月指定_73_小規模多機能)
        Me.Controls.Add(Me.zBase月指定_72_認知通所)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.zBase月指定_22_短期老健)
        Me.Controls.Add(Me.zBase月指定_21_短期生活)
        Me.Controls.Add(Me.zBase月指定_17_福祉用具)
        Me.Controls.Add(Me.zBase月指定_16_通所リハ)
        Me.Controls.Add(Me.zBase月指定_15_通所介護)
        Me.Controls.Add(Me.zBase月指定_14_訪問リハ)
        Me.Controls.Add(Me.zBase月指定_13_訪問看護)
        Me.Controls.Add(Me.zBase月指定_12_訪問入浴)
        Me.Controls.Add(Me.zBase月指定_11_訪問介護)
        Me.Name = "fサービス提供_加減算_介護給付パーツ"
        Me.Text = "Form1"
        Me.zBase月指定_11_訪問介護.ResumeLayout(False)
        Me.zBase月指定_11_訪問介護.PerformLayout()
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox17.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.zBase月指定_12_訪問入浴.ResumeLayout(False)
        Me.zBase月指定_12_訪問入浴.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.zBase月指定_13_訪問看護.ResumeLayout(False)
        Me.zBase月指定_13_訪問看護.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.zBase月指定_14_訪問リハ.ResumeLayout(False)
        Me.zBase月指定_14_訪問リハ.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.zBase月指定_15_通所介護.ResumeLayout(False)
        Me.zBase月指定_15_通所介護.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox13.ResumeLayout(False)
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.zBase月指定_16_通所リハ.ResumeLayout(False)
        Me.zBase月指定_16_通所リハ.PerformLayout()
        Me.GroupBox14.ResumeLayout(False)
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.zBase月指定_17_福祉用具.ResumeLayout(False)
        Me.zBase月指定_17_福祉用具.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.zBase月指定_21_短期生活.ResumeLayout(False)
        Me.zBase月指定_21_短期生活.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.Panel17.ResumeLayout(False)
        Me.Panel17.PerformLayout()
        Me.zBase月指定_22_短期老健.ResumeLayout(False)
        Me.zBase月指定_22_短期老健.PerformLayout()
        Me.GroupBox15.ResumeLayout(False)
        Me.Panel20.ResumeLayout(False)
        Me.Panel20.PerformLayout()
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox16.PerformLayout()
        Me.zBase月指定_72_認知通所.ResumeLayout(False)
        Me.zBase月指定_72_認知通所.PerformLayout()
        Me.GroupBox18.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.GroupBox19.ResumeLayout(False)
        Me.GroupBox19.PerformLayout()
        Me.zBase月指定_73_小規模多機能.ResumeLayout(False)
        Me.zBase月指定_73_小規模多機能.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.GroupBox20.ResumeLayout(False)
        Me.GroupBox20.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents zBase月指定_11_訪問介護 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl中山間事業所加算要件_11 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents zBase月指定_12_訪問入浴 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents zBase月指定_13_訪問看護 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents zBase月指定_14_訪問リハ As System.Windows.Forms.Panel
    Friend WithEvents zBase月指定_15_通所介護 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents zBase月指定_16_通所リハ As System.Windows.Forms.Panel
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents lbl減算指定_15 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents GroupBox14 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents lbl減算指定_16 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents zBase月指定_17_福祉用具 As System.Windows.Forms.Panel
    Friend WithEvents zBase月指定_21_短期生活 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton15 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton16 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton26 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton27 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel17 As System.Windows.Forms.Panel
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents zBase月指定_22_短期老健 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox15 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel20 As System.Windows.Forms.Panel
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents GroupBox16 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton28 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton29 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton30 As System.Windows.Forms.RadioButton
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents RadioButton31 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox17 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl特定事業所加算要件 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lbl特定事業所加算 As System.Windows.Forms.Label
    Friend WithEvents lbl中山間事業所加算_11 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl中山間事業所加算_12 As System.Windows.Forms.Label
    Friend WithEvents lbl中山間事業所加算要件_12 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents lblサービス提供体制強化加算要件_12 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents lblサービス提供体制強化加算_12 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl中山間事業所加算_13 As System.Windows.Forms.Label
    Friend WithEvents lbl中山間事業所加算要件_13 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents lblサービス提供体制強化加算要件_13 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents lblサービス提供体制強化加算_13 As System.Windows.Forms.Label
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents lblサービス提供体制強化加算要件_14 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents lblサービス提供体制強化加算_14 As System.Windows.Forms.Label
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents lblサービス提供体制強化加算要件_15 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents lblサービス提供体制強化加算_15 As System.Windows.Forms.Label
    Friend WithEvents lblサービス提供体制強化加算要件_16 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents lblサービス提供体制強化加算_16 As System.Windows.Forms.Label
    Friend WithEvents zBase月指定_72_認知通所 As System.Windows.Forms.Panel
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents GroupBox18 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lbl減算指定_72 As System.Windows.Forms.Label
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents GroupBox19 As System.Windows.Forms.GroupBox
    Friend WithEvents lblサービス提供体制強化加算要件_72 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents lblサービス提供体制強化加算_72 As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl中山間事業所加算_17 As System.Windows.Forms.Label
    Friend WithEvents lbl中山間事業所加算要件_17 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents zBase月指定_73_小規模多機能 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents lbl減算指定_73 As System.Windows.Forms.Label
    Friend WithEvents GroupBox20 As System.Windows.Forms.GroupBox
    Friend WithEvents lblサービス提供体制強化加算要件_73 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lblサービス提供体制強化加算_73 As System.Windows.Forms.Label
    Friend WithEvents lbl減算状況要件_73 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
End Class
