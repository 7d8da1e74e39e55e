Partial Class f登録_初期情報画面
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()

        Dim DataGridViewCellStyle79 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        '
        'Label367
        '
        Label367.Location = New System.Drawing.Point(27, 81)
        Label367.Name = "Label367"
        Label367.Size = New System.Drawing.Size(55, 12)
        Label367.TabIndex = 4
        Label367.Text = "血圧　高："
        '
        'Label368
        '
        Label368.AutoSize = True
        Label368.Location = New System.Drawing.Point(47, 59)
        Label368.Name = "Label368"
        Label368.Size = New System.Drawing.Size(35, 12)
        Label368.TabIndex = 2
        Label368.Text = "呼吸："
        '
        'Label369
        '
        Label369.AutoSize = True
        Label369.Location = New System.Drawing.Point(47, 38)
        Label369.Name = "Label369"
        Label369.Size = New System.Drawing.Size(35, 12)
        Label369.TabIndex = 0
        Label369.Text = "脈拍："
        '
        'TabPage排泄関係
        '
        TabPage排泄関係.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        TabPage排泄関係.Controls.Add(LabelIconEx)
        TabPage排泄関係.Controls.Add(btn排泄_アイコン)
        TabPage排泄関係.Controls.Add(排泄記録_排泄アイコンリスト)
        TabPage排泄関係.Controls.Add(Label394)
        TabPage排泄関係.Controls.Add(Panel1)
        TabPage排泄関係.Controls.Add(Label389)
        TabPage排泄関係.Controls.Add(btn排泄記録_排泄用具)
        TabPage排泄関係.Controls.Add(dgv排泄記録_排泄用具)
        TabPage排泄関係.Controls.Add(Label390)
        TabPage排泄関係.Controls.Add(btn排泄記録_排便形態)
        TabPage排泄関係.Controls.Add(dgv排泄記録_排便形態)
        TabPage排泄関係.Controls.Add(Label391)
        TabPage排泄関係.Controls.Add(btn排泄記録_排便量)
        TabPage排泄関係.Controls.Add(dgv排泄記録_排便量)
        TabPage排泄関係.Controls.Add(Label392)
        TabPage排泄関係.Controls.Add(btn排泄記録_排尿形態)
        TabPage排泄関係.Controls.Add(dgv排泄記録_排尿形態)
        TabPage排泄関係.Controls.Add(Label393)
        TabPage排泄関係.Controls.Add(btn排泄記録_排尿量)
        TabPage排泄関係.Controls.Add(dgv排泄記録_排尿量)
        TabPage排泄関係.Location = New System.Drawing.Point(4, 22)
        TabPage排泄関係.Name = "TabPage排泄関係"
        TabPage排泄関係.Padding = New System.Windows.Forms.Padding(3)
        TabPage排泄関係.Size = New System.Drawing.Size(903, 403)
        TabPage排泄関係.TabIndex = 2
        TabPage排泄関係.Text = "排泄関係"
        '
        'LabelIconEx
        '
        LabelIconEx.AutoSize = True
        LabelIconEx.Location = New System.Drawing.Point(742, 16)
        LabelIconEx.Name = "LabelIconEx"
        LabelIconEx.Size = New System.Drawing.Size(136, 12)
        LabelIconEx.TabIndex = 402
        LabelIconEx.Text = "（ファーストケアポータブル用）"
        '
        'btn排泄_アイコン
        '
        btn排泄_アイコン.Location = New System.Drawing.Point(795, 338)
        btn排泄_アイコン.Name = "btn排泄_アイコン"
        btn排泄_アイコン.Size = New System.Drawing.Size(75, 23)
        btn排泄_アイコン.TabIndex = 400
        btn排泄_アイコン.Text = "アイコン設定"
        btn排泄_アイコン.UseVisualStyleBackColor = True
        '
        '排泄記録_排泄アイコンリスト
        '
        Me.排泄記録_排泄アイコンリスト.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle79.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle79.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle79.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle79.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle79.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle79.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle79.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.排泄記録_排泄アイコンリスト.DefaultCellStyle = DataGridViewCellStyle79
        Me.排泄記録_排泄アイコンリスト.Location = New System.Drawing.Point(680, 32)
        Me.排泄記録_排泄アイコンリスト.Name = "排泄記録_排泄アイコンリスト"
        Me.排泄記録_排泄アイコンリスト.RowTemplate.Height = 42
        Me.排泄記録_排泄アイコンリスト.Size = New System.Drawing.Size(190, 300)
        Me.排泄記録_排泄アイコンリスト.TabIndex = 401
        '
        'Label394
        '
        Label394.AutoSize = True
        Label394.Location = New System.Drawing.Point(678, 16)
        Label394.Name = "Label394"
        Label394.Size = New System.Drawing.Size(68, 12)
        Label394.TabIndex = 399
        Label394.Text = " 排泄アイコン"
        '
        'Panel1
        '
        Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel1.Location = New System.Drawing.Point(666, 7)
        Panel1.Name = "Panel1"
        Panel1.Size = New System.Drawing.Size(221, 365)
        Panel1.TabIndex = 403
        '
        'Label389
        '
        Label389.AutoSize = True
        Label389.Location = New System.Drawing.Point(21, 6)
        Label389.Name = "Label389"
        Label389.Size = New System.Drawing.Size(45, 12)
        Label389.TabIndex = 398
        Label389.Text = " 排尿量"
        '
        'btn排泄記録_排泄用具
        '
        Me.btn排泄記録_排泄用具.Location = New System.Drawing.Point(540, 221)
        Me.btn排泄記録_排泄用具.Name = "btn排泄記録_排泄用具"
        Me.btn排泄記録_排泄用具.Size = New System.Drawing.Size(90, 23)
        Me.btn排泄記録_排泄用具.TabIndex = 397
        Me.btn排泄記録_排泄用具.Text = "排泄用具設定"
        Me.btn排泄記録_排泄用具.UseVisualStyleBackColor = True
        '
        'dgv排泄記録_排泄用具
        '
        Me.dgv排泄記録_排泄用具.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv排泄記録_排泄用具.Location = New System.Drawing.Point(409, 22)
        Me.dgv排泄記録_排泄用具.Name = "dgv排泄記録_排泄用具"
        Me.dgv排泄記録_排泄用具.RowTemplate.Height = 21
        Me.dgv排泄記録_排泄用具.Size = New System.Drawing.Size(221, 192)
        Me.dgv排泄記録_排泄用具.TabIndex = 396
        '
        'Label390
        '
        Label390.AutoSize = True
        Label390.Location = New System.Drawing.Point(409, 6)
        Label390.Name = "Label390"
        Label390.Size = New System.Drawing.Size(57, 12)
        Label390.TabIndex = 395
        Label390.Text = " 排泄用具"
        '
        'btn排泄記録_排便形態
        '
        Me.btn排泄記録_排便形態.Location = New System.Drawing.Point(291, 375)
        Me.btn排泄記録_排便形態.Name = "btn排泄記録_排便形態"
        Me.btn排泄記録_排便形態.Size = New System.Drawing.Size(90, 23)
        Me.btn排泄記録_排便形態.TabIndex = 394
        Me.btn排泄記録_排便形態.Text = "排便形態設定"
        Me.btn排泄記録_排便形態.UseVisualStyleBackColor = True
        '
        'dgv排泄記録_排便形態
        '
        Me.dgv排泄記録_排便形態.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv排泄記録_排便形態.Location = New System.Drawing.Point(210, 222)
        Me.dgv排泄記録_排便形態.Name = "dgv排泄記録_排便形態"
        Me.dgv排泄記録_排便形態.RowTemplate.Height = 21
        Me.dgv排泄記録_排便形態.Size = New System.Drawing.Size(171, 150)
        Me.dgv排泄記録_排便形態.TabIndex = 393
        '
        'Label391
        '
        Label391.AutoSize = True
        Label391.Location = New System.Drawing.Point(208, 206)
        Label391.Name = "Label391"
        Label391.Size = New System.Drawing.Size(57, 12)
        Label391.TabIndex = 392
        Label391.Text = " 排便形態"
        '
        'btn排泄記録_排便量
        '
        Me.btn排泄記録_排便量.Location = New System.Drawing.Point(104, 375)
        Me.btn排泄記録_排便量.Name = "btn排泄記録_排便量"
        Me.btn排泄記録_排便量.Size = New System.Drawing.Size(90, 23)
        Me.btn排泄記録_排便量.TabIndex = 391
        Me.btn排泄記録_排便量.Text = "排便量設定"
        Me.btn排泄記録_排便量.UseVisualStyleBackColor = True
        '
        'dgv排泄記録_排便量
        '
        Me.dgv排泄記録_排便量.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv排泄記録_排便量.Location = New System.Drawing.Point(23, 222)
        Me.dgv排泄記録_排便量.Name = "dgv排泄記録_排便量"
        Me.dgv排泄記録_排便量.RowTemplate.Height = 21
        Me.dgv排泄記録_排便量.Size = New System.Drawing.Size(171, 150)
        Me.dgv排泄記録_排便量.TabIndex = 390
        '
        'Label392
        '
        Label392.AutoSize = True
        Label392.Location = New System.Drawing.Point(21, 206)
        Label392.Name = "Label392"
        Label392.Size = New System.Drawing.Size(45, 12)
        Label392.TabIndex = 389
        Label392.Text = " 排便量"
        '
        'btn排泄記録_排尿形態
        '
        Me.btn排泄記録_排尿形態.Location = New System.Drawing.Point(291, 175)
        Me.btn排泄記録_排尿形態.Name = "btn排泄記録_排尿形態"
        Me.btn排泄記録_排尿形態.Size = New System.Drawing.Size(90, 23)
        Me.btn排泄記録_排尿形態.TabIndex = 388
        Me.btn排泄記録_排尿形態.Text = "排尿形態設定"
        Me.btn排泄記録_排尿形態.UseVisualStyleBackColor = True
        '
        'dgv排泄記録_排尿形態
        '
        Me.dgv排泄記録_排尿形態.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv排泄記録_排尿形態.Location = New System.Drawing.Point(210, 22)
        Me.dgv排泄記録_排尿形態.Name = "dgv排泄記録_排尿形態"
        Me.dgv排泄記録_排尿形態.RowTemplate.Height = 21
        Me.dgv排泄記録_排尿形態.Size = New System.Drawing.Size(171, 150)
        Me.dgv排泄記録_排尿形態.TabIndex = 387
        '
        'Label393
        '
        Label393.AutoSize = True
        Label393.Location = New System.Drawing.Point(208, 6)
        Label393.Name = "Label393"
        Label393.Size = New System.Drawing.Size(57, 12)
        Label393.TabIndex = 386
        Label393.Text = " 排尿形態"
        '
        'btn排泄記録_排尿量
        '
        Me.btn排泄記録_排尿量.Location = New System.Drawing.Point(104, 175)
        Me.btn排泄記録_排尿量.Name = "btn排泄記録_排尿量"
        Me.btn排泄記録_排尿量.Size = New System.Drawing.Size(90, 23)
        Me.btn排泄記録_排尿量.TabIndex = 385
        Me.btn排泄記録_排尿量.Text = "排尿量設定"
        Me.btn排泄記録_排尿量.UseVisualStyleBackColor = True
        '
        'dgv排泄記録_排尿量
        '
        Me.dgv排泄記録_排尿量.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv排泄記録_排尿量.Location = New System.Drawing.Point(23, 22)
        Me.dgv排泄記録_排尿量.Name = "dgv排泄記録_排尿量"
        Me.dgv排泄記録_排尿量.RowTemplate.Height = 21
        Me.dgv排泄記録_排尿量.Size = New System.Drawing.Size(171, 150)
        Me.dgv排泄記録_排尿量.TabIndex = 384
        '
        'TabPage入浴関係
        '
        TabPage入浴関係.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        TabPage入浴関係.Controls.Add(Me.btn入浴記録_入浴方法)
        TabPage入浴関係.Controls.Add(Me.dgv入浴記録_入浴方法)
        TabPage入浴関係.Controls.Add(Label395)
        TabPage入浴関係.Location = New System.Drawing.Point(4, 22)
        TabPage入浴関係.Name = "TabPage入浴関係"
        TabPage入浴関係.Padding = New System.Windows.Forms.Padding(3)
        TabPage入浴関係.Size = New System.Drawing.Size(903, 403)
        TabPage入浴関係.TabIndex = 4
        TabPage入浴関係.Text = "入浴関係"
        '
        'btn入浴記録_入浴方法
        '
        Me.btn入浴記録_入浴方法.Location = New System.Drawing.Point(54, 300)
        Me.btn入浴記録_入浴方法.Name = "btn入浴記録_入浴方法"
        Me.btn入浴記録_入浴方法.Size = New System.Drawing.Size(90, 23)
        Me.btn入浴記録_入浴方法.TabIndex = 372
        Me.btn入浴記録_入浴方法.Text = "入浴方法設定"
        Me.btn入浴記録_入浴方法.UseVisualStyleBackColor = True
        '
        'dgv入浴記録_入浴方法
        '
        Me.dgv入浴記録_入浴方法.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv入浴記録_入浴方法.Location = New System.Drawing.Point(54, 59)
        Me.dgv入浴記録_入浴方法.Name = "dgv入浴記録_入浴方法"
        Me.dgv入浴記録_入浴方法.RowTemplate.Height = 21
        Me.dgv入浴記録_入浴方法.Size = New System.Drawing.Size(251, 234)
        Me.dgv入浴記録_入浴方法.TabIndex = 371
        '
        'Label395
        '
        Label395.AutoSize = True
        Label395.Location = New System.Drawing.Point(52, 38)
        Label395.Name = "Label395"
        Label395.Size = New System.Drawing.Size(53, 12)
        Label395.TabIndex = 370
        Label395.Text = "入浴方法"
        '
        '居宅介護支援
        '
        居宅介護支援.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        居宅介護支援.Controls.Add(GroupBox15)
        居宅介護支援.Controls.Add(GroupBox7)
        居宅介護支援.Controls.Add(GroupBox2)
        居宅介護支援.Location = New System.Drawing.Point(4, 22)
        居宅介護支援.Name = "居宅介護支援"
        居宅介護支援.Padding = New System.Windows.Forms.Padding(3)
        居宅介護支援.Size = New System.Drawing.Size(928, 456)
        居宅介護支援.TabIndex = 0
        居宅介護支援.Text = "居宅介護支援"
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Label255)
        Me.GroupBox15.Controls.Add(Me.CheckBox1)
        Me.GroupBox15.Controls.Add(Me.txtNum週当たりの常勤勤務時間数)
        Me.GroupBox15.Controls.Add(Label24)
        Me.GroupBox15.Location = New System.Drawing.Point(22, 257)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(358, 80)
        Me.GroupBox15.TabIndex = 236
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "支援費情報算定基礎データ【実績管理：加減算設定】"
        '
        'Label255
        '
        Label255.AutoSize = True
        Label255.Location = New System.Drawing.Point(23, 27)
        Label255.Name = "Label255"
        Label255.Size = New System.Drawing.Size(89, 12)
        Label255.TabIndex = 237
        Label255.Text = "常勤勤務時間数"
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(25, 52)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(300, 16)
        Me.CheckBox1.TabIndex = 30
        Me.CheckBox1.Tag = "実績_初期値_申請中も含む,varchar,16"
        Me.CheckBox1.Text = "支援費情報算定基礎データに「申請中」を含めて計算する"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'txtNum週当たりの常勤勤務時間数
        '
        Me.txtNum週当たりの常勤勤務時間数._MyToolTip = "32.0 ～ 40.0 までの値が入力できます"
        Me.txtNum週当たりの常勤勤務時間数.BackColor = System.Drawing.Color.White
        Me.txtNum週当たりの常勤勤務時間数.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtNum週当たりの常勤勤務時間数.Isピリオドを許可する = False
        Me.txtNum週当たりの常勤勤務時間数.Isマイナスを許可する = False
        Me.txtNum週当たりの常勤勤務時間数.Location = New System.Drawing.Point(120, 25)
        Me.txtNum週当たりの常勤勤務時間数.Name = "txtNum週当たりの常勤勤務時間数"
        Me.txtNum週当たりの常勤勤務時間数.Size = New System.Drawing.Size(24, 14)
        Me.txtNum週当たりの常勤勤務時間数.TabIndex = 29
        Me.txtNum週当たりの常勤勤務時間数.Tag = "居宅介護支援_週当たりの常勤換算時間数,int"
        '
        'Label24
        '
        Label24.AutoSize = True
        Label24.ForeColor = System.Drawing.Color.Black
        Label24.Location = New System.Drawing.Point(148, 27)
        Label24.Name = "Label24"
        Label24.Size = New System.Drawing.Size(53, 12)
        Label24.TabIndex = 28
        Label24.Text = "時間／週"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Panel149)
        Me.GroupBox7.Controls.Add(Label7)
        Me.GroupBox7.Controls.Add(Me.myNum係数_暫定要介護)
        Me.GroupBox7.Controls.Add(Label6)
        Me.GroupBox7.Controls.Add(Label5)
        Me.GroupBox7.Controls.Add(Label3)
        Me.GroupBox7.Controls.Add(Me.myNum係数_全要支援)
        Me.GroupBox7.Location = New System.Drawing.Point(22, 29)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(676, 127)
        Me.GroupBox7.TabIndex = 235
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "全体進捗率の計算【予定管理：TOP画面：設定状況】"
        '
        'Panel149
        '
        Panel149.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Panel149.Controls.Add(lbl係数_暫定_要支援)
        Panel149.Controls.Add(lbl係数_暫定_要介護)
        Panel149.Controls.Add(lbl係数_全要支援2)
        Panel149.Controls.Add(lbl係数_全要支援)
        Panel149.Controls.Add(Label129)
        Panel149.Controls.Add(Label128)
        Panel149.Controls.Add(Label8)
        Panel149.Controls.Add(Label97)
        Panel149.Controls.Add(Label94)
        Panel149.Location = New System.Drawing.Point(25, 18)
        Panel149.Name = "Panel149"
        Panel149.Size = New System.Drawing.Size(547, 44)
        Panel149.TabIndex = 477
        '
        'lbl係数_暫定_要支援
        '
        lbl係数_暫定_要支援.AutoSize = True
        lbl係数_暫定_要支援.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        lbl係数_暫定_要支援.ForeColor = System.Drawing.Color.Maroon
        lbl係数_暫定_要支援.Location = New System.Drawing.Point(482, 4)
        lbl係数_暫定_要支援.Name = "lbl係数_暫定_要支援"
        lbl係数_暫定_要支援.Size = New System.Drawing.Size(29, 12)
        lbl係数_暫定_要支援.TabIndex = 470
        lbl係数_暫定_要支援.Text = "30％"
        '
        'lbl係数_暫定_要介護
        '
        lbl係数_暫定_要介護.AutoSize = True
        lbl係数_暫定_要介護.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        lbl係数_暫定_要介護.ForeColor = System.Drawing.Color.Maroon
        lbl係数_暫定_要介護.Location = New System.Drawing.Point(359, 4)
        lbl係数_暫定_要介護.Name = "lbl係数_暫定_要介護"
        lbl係数_暫定_要介護.Size = New System.Drawing.Size(29, 12)
        lbl係数_暫定_要介護.TabIndex = 469
        lbl係数_暫定_要介護.Text = "60％"
        '
        'lbl係数_全要支援2
        '
        lbl係数_全要支援2.AutoSize = True
        lbl係数_全要支援2.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        lbl係数_全要支援2.ForeColor = System.Drawing.Color.Maroon
        lbl係数_全要支援2.Location = New System.Drawing.Point(335, 22)
        lbl係数_全要支援2.Name = "lbl係数_全要支援2"
        lbl係数_全要支援2.Size = New System.Drawing.Size(29, 12)
        lbl係数_全要支援2.TabIndex = 468
        lbl係数_全要支援2.Text = "50％"
        '
        'lbl係数_全要支援
        '
        lbl係数_全要支援.AutoSize = True
        lbl係数_全要支援.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        lbl係数_全要支援.ForeColor = System.Drawing.Color.Maroon
        lbl係数_全要支援.Location = New System.Drawing.Point(239, 4)
        lbl係数_全要支援.Name = "lbl係数_全要支援"
        lbl係数_全要支援.Size = New System.Drawing.Size(29, 12)
        lbl係数_全要支援.TabIndex = 460
        lbl係数_全要支援.Text = "50％"
        '
        'Label129
        '
        Label129.AutoSize = True
        Label129.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Label129.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Label129.ForeColor = System.Drawing.Color.Black
        Label129.Location = New System.Drawing.Point(491, 30)
        Label129.Name = "Label129"
        Label129.Size = New System.Drawing.Size(33, 11)
        Label129.TabIndex = 467
        Label129.Text = "(人数)"
        '
        'Label128
        '
        Label128.AutoSize = True
        Label128.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Label128.ForeColor = System.Drawing.Color.Black
        Label128.Location = New System.Drawing.Point(3, 13)
        Label128.Name = "Label128"
        Label128.Size = New System.Drawing.Size(71, 12)
        Label128.TabIndex = 462
        Label128.Text = "全体進捗率："
        '
        'Label8
        '
        Label8.AutoSize = True
        Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Label8.ForeColor = System.Drawing.Color.Black
        Label8.Location = New System.Drawing.Point(76, 4)
        Label8.Name = "Label8"
        Label8.Size = New System.Drawing.Size(405, 12)
        Label8.TabIndex = 456
        Label8.Text = "確定(要介護)＋確定(要支援)×　　　 ＋暫定(要介護)×　　　 ＋暫定(要支援)×"
        '
        'Label97
        '
        Label97.AutoSize = True
        Label97.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Label97.ForeColor = System.Drawing.Color.Black
        Label97.Location = New System.Drawing.Point(212, 22)
        Label97.Name = "Label97"
        Label97.Size = New System.Drawing.Size(125, 12)
        Label97.TabIndex = 461
        Label97.Text = "全要介護＋全要支援×"
        '
        'Label94
        '
        Label94.AutoSize = True
        Label94.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Label94.ForeColor = System.Drawing.Color.Black
        Label94.Location = New System.Drawing.Point(76, 13)
        Label94.Name = "Label94"
        Label94.Size = New System.Drawing.Size(437, 12)
        Label94.TabIndex = 460
        Label94.Text = "------------------------------------------------------------------------"
        '
        'Label7
        '
        Label7.AutoSize = True
        Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Label7.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Label7.ForeColor = System.Drawing.Color.Black
        Label7.Location = New System.Drawing.Point(342, 84)
        Label7.Name = "Label7"
        Label7.Size = New System.Drawing.Size(16, 11)
        Label7.TabIndex = 476
        Label7.Text = "％"
        '
        'myNum係数_暫定要介護
        '
        Me.myNum係数_暫定要介護._MyToolTip = ""
        Me.myNum係数_暫定要介護.BackColor = System.Drawing.Color.White
        Me.myNum係数_暫定要介護.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.myNum係数_暫定要介護.Isピリオドを許可する = False
        Me.myNum係数_暫定要介護.Isマイナスを許可する = False
        Me.myNum係数_暫定要介護.Location = New System.Drawing.Point(311, 100)
        Me.myNum係数_暫定要介護.Name = "myNum係数_暫定要介護"
        Me.myNum係数_暫定要介護.Size = New System.Drawing.Size(30, 16)
        Me.myNum係数_暫定要介護.TabIndex = 475
        Me.myNum係数_暫定要介護.Tag = "居宅介護支援_係数_暫定_要介護,int"
        '
        'Label6
        '
        Label6.AutoSize = True
        Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Label6.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Label6.ForeColor = System.Drawing.Color.Black
        Label6.Location = New System.Drawing.Point(342, 104)
        Label6.Name = "Label6"
        Label6.Size = New System.Drawing.Size(16, 11)
        Label6.TabIndex = 474
        Label6.Text = "％"
        '
        'Label5
        '
        Label5.AutoSize = True
        Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Label5.ForeColor = System.Drawing.Color.Black
        Label5.Location = New System.Drawing.Point(42, 101)
        Label5.Name = "Label5"
        Label5.Size = New System.Drawing.Size(268, 12)
        Label5.TabIndex = 473
        Label5.Text = "確定状態の進捗度を100%とした時の暫定状態の割合："
        '
        'Label3
        '
        Label3.AutoSize = True
        Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Label3.ForeColor = System.Drawing.Color.Black
        Label3.Location = New System.Drawing.Point(42, 83)
        Label3.Name = "Label3"
        Label3.Size = New System.Drawing.Size(254, 12)
        Label3.TabIndex = 472
        Label3.Text = "要介護での作業量を100%とした時の要支援の割合："
        '
        'myNum係数_全要支援
        '
        Me.myNum係数_全要支援._MyToolTip = ""
        Me.myNum係数_全要支援.BackColor = System.Drawing.Color.White
        Me.myNum係数_全要支援.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.myNum係数_全要支援.Isピリオドを許可する = False
        Me.myNum係数_全要支援.Isマイナスを許可する = False
        Me.myNum係数_全要支援.Location = New System.Drawing.Point(311, 79)
        Me.myNum係数_全要支援.Name = "myNum係数_全要支援"
        Me.myNum係数_全要支援.Size = New System.Drawing.Size(30, 16)
        Me.myNum係数_全要支援.TabIndex = 466
        Me.myNum係数_全要支援.Tag = "居宅介護支援_係数_全要支援,int"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.CheckBox4)
        Me.GroupBox2.Controls.Add(Me.CheckBox2)
        Me.GroupBox2.Location = New System.Drawing.Point(22, 173)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(358, 68)
        Me.GroupBox2.TabIndex = 233
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "確定状態への遷移手段【実績管理】"
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Location = New System.Drawing.Point(25, 40)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(275, 16)
        Me.CheckBox4.TabIndex = 1
        Me.CheckBox4.Tag = "実績_初期値_加算を初期化しない,varchar,16"
        Me.CheckBox4.Text = "実績データの加算を初期化しない（「初回加算」など）"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(25, 18)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(242, 16)
        Me.CheckBox2.TabIndex = 0
        Me.CheckBox2.Tag = "実績_初期値_暫定,varchar,16"
        Me.CheckBox2.Text = "実績データ作成時に最初は「暫定」状態とする"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        '訪問介護
        '
        訪問介護.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        訪問介護.Controls.Add(TabControl2)
        訪問介護.Location = New System.Drawing.Point(4, 22)
        訪問介護.Name = "訪問介護"
        訪問介護.Padding = New System.Windows.Forms.Padding(3)
        訪問介護.Size = New System.Drawing.Size(928, 456)
        訪問介護.TabIndex = 1
        訪問介護.Text = "訪問介護"
        '
        'TabControl2
        '
        TabControl2.Controls.Add(介護給付)
        TabControl2.Controls.Add(予防給付)
        TabControl2.Location = New System.Drawing.Point(8, 10)
        TabControl2.Name = "TabControl2"
        TabControl2.SelectedIndex = 0
        TabControl2.Size = New System.Drawing.Size(914, 405)
        TabControl2.TabIndex = 592
        '
        '介護給付
        '
        介護給付.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        介護給付.Controls.Add(GroupBox61)
        介護給付.Controls.Add(GroupBox18)
        介護給付.Controls.Add(GroupBox16)
        介護給付.Location = New System.Drawing.Point(4, 22)
        介護給付.Name = "介護給付"
        介護給付.Padding = New System.Windows.Forms.Padding(3)
        介護給付.Size = New System.Drawing.Size(906, 379)
        介護給付.TabIndex = 0
        介護給付.Text = "介護給付"
        '
        'GroupBox61
        '
        GroupBox61.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        GroupBox61.Controls.Add(Label350)
        GroupBox61.Controls.Add(Label349)
        GroupBox61.Controls.Add(RadioButton13)
        GroupBox61.Controls.Add(RadioButton10)
        GroupBox61.Location = New System.Drawing.Point(15, 182)
        GroupBox61.Name = "GroupBox61"
        GroupBox61.Size = New System.Drawing.Size(434, 71)
        GroupBox61.TabIndex = 368
        GroupBox61.TabStop = False
        GroupBox61.Text = "提供時間区切りの扱い"
        '
        'Label350
        '
        Label350.AutoSize = True
        Label350.Location = New System.Drawing.Point(48, 49)
        Label350.Name = "Label350"
        Label350.Size = New System.Drawing.Size(311, 12)
        Label350.TabIndex = 360
        Label350.Text = "サービス提供時間の指定の際、区切り時間の扱いを切替えます。"
        '
        'Label349
        '
        Label349.AutoSize = True
        Label349.Location = New System.Drawing.Point(191, 27)
        Label349.Name = "Label349"
        Label349.Size = New System.Drawing.Size(167, 12)
        Label349.TabIndex = 359
        Label349.Text = "例）　９：００ ～ １０：００ → ５９分"
        '
        'RadioButton13
        '
        RadioButton13.AutoSize = True
        RadioButton13.Location = New System.Drawing.Point(97, 23)
        RadioButton13.Name = "RadioButton13"
        RadioButton13.Size = New System.Drawing.Size(47, 16)
        RadioButton13.TabIndex = 2
        RadioButton13.TabStop = True
        RadioButton13.Tag = "時間区切り_11_未満_以上,varchar,16,2.以上"
        RadioButton13.Text = "以上"
        RadioButton13.UseVisualStyleBackColor = True
        '
        'RadioButton10
        '
        RadioButton10.AutoSize = True
        RadioButton10.Location = New System.Drawing.Point(26, 23)
        RadioButton10.Name = "RadioButton10"
        RadioButton10.Size = New System.Drawing.Size(47, 16)
        RadioButton10.TabIndex = 1
        RadioButton10.TabStop = True
        RadioButton10.Tag = "時間区切り_11_未満_以上,varchar,16,1.未満"
        RadioButton10.Text = "未満"
        RadioButton10.UseVisualStyleBackColor = True
        '
        'GroupBox18
        '
        GroupBox18.BackColor = System.Drawing.Color.Transparent
        GroupBox18.Controls.Add(GroupBox56)
        GroupBox18.ForeColor = System.Drawing.SystemColors.ControlText
        GroupBox18.Location = New System.Drawing.Point(15, 17)
        GroupBox18.Name = "GroupBox18"
        GroupBox18.Size = New System.Drawing.Size(860, 71)
        GroupBox18.TabIndex = 12
        GroupBox18.TabStop = False
        GroupBox18.Text = "サービス詳細の初期値"
        '
        'GroupBox56
        '
        GroupBox56.Controls.Add(RadioButton2)
        GroupBox56.Controls.Add(RadioButton1)
        GroupBox56.Location = New System.Drawing.Point(16, 18)
        GroupBox56.Name = "GroupBox56"
        GroupBox56.Size = New System.Drawing.Size(242, 43)
        GroupBox56.TabIndex = 236
        GroupBox56.TabStop = False
        GroupBox56.Text = "サービス区分"
        '
        'RadioButton2
        '
        RadioButton2.AutoSize = True
        RadioButton2.Location = New System.Drawing.Point(155, 19)
        RadioButton2.Name = "RadioButton2"
        RadioButton2.Size = New System.Drawing.Size(71, 16)
        RadioButton2.TabIndex = 1
        RadioButton2.TabStop = True
        RadioButton2.Tag = "訪問_11_介護内容区分,varchar,16,2.通院乗降"
        RadioButton2.Text = "通院乗降"
        RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        RadioButton1.AutoSize = True
        RadioButton1.Location = New System.Drawing.Point(9, 18)
        RadioButton1.Name = "RadioButton1"
        RadioButton1.Size = New System.Drawing.Size(131, 16)
        RadioButton1.TabIndex = 0
        RadioButton1.TabStop = True
        RadioButton1.Tag = "訪問_11_介護内容区分,varchar,16,1.身体・生活"
        RadioButton1.Text = "身体介護＆生活援助"
        RadioButton1.UseVisualStyleBackColor = True
        '
        'GroupBox16
        '
        GroupBox16.Controls.Add(Label31)
        GroupBox16.Controls.Add(ComboBox10)
        GroupBox16.Controls.Add(Label13)
        GroupBox16.Controls.Add(Label11)
        GroupBox16.Controls.Add(cmb分類)
        GroupBox16.Controls.Add(Label18)
        GroupBox16.Controls.Add(ComboBox5)
        GroupBox16.Controls.Add(ComboBox3)
        GroupBox16.Controls.Add(cmb介護保険サービス名称1)
        GroupBox16.Controls.Add(ComboBox9)
        GroupBox16.Controls.Add(Label14)
        GroupBox16.Controls.Add(Label12)
        GroupBox16.Controls.Add(Label2)
        GroupBox16.Controls.Add(Label17)
        GroupBox16.Controls.Add(ComboBox6)
        GroupBox16.Controls.Add(ComboBox4)
        GroupBox16.Controls.Add(ComboBox2)
        GroupBox16.Controls.Add(ComboBox8)
        GroupBox16.Controls.Add(Label15)
        GroupBox16.Controls.Add(Label9)
        GroupBox16.Controls.Add(Label10)
        GroupBox16.Controls.Add(Label16)
        GroupBox16.Controls.Add(ComboBox7)
        GroupBox16.Controls.Add(ComboBox1)
        GroupBox16.Location = New System.Drawing.Point(15, 94)
        GroupBox16.Name = "GroupBox16"
        GroupBox16.Size = New System.Drawing.Size(860, 82)
        GroupBox16.TabIndex = 235
        GroupBox16.TabStop = False
        GroupBox16.Text = "付帯サービス（全額利用者負担サービス）"
        '
        'Label31
        '
        Label31.AutoSize = True
        Label31.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Label31.Location = New System.Drawing.Point(14, 30)
        Label31.Name = "Label31"
        Label31.Size = New System.Drawing.Size(29, 12)
        Label31.TabIndex = 593
        Label31.Text = "分類"
        '
        'ComboBox10
        '
        ComboBox10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        ComboBox10.FormattingEnabled = True
        ComboBox10.Location = New System.Drawing.Point(445, 25)
        ComboBox10.Name = "ComboBox10"
        ComboBox10.Size = New System.Drawing.Size(102, 20)
        ComboBox10.TabIndex = 604
        ComboBox10.Tag = ""
        '
        'Label13
        '
        Label13.AutoSize = True
        Label13.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Label13.Location = New System.Drawing.Point(684, 56)
        Label13.Name = "Label13"
        Label13.Size = New System.Drawing.Size(29, 12)
        Label13.TabIndex = 615
        Label13.Text = "名称"
        '
        'Label11
        '
        Label11.AutoSize = True
        Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Label11.Location = New System.Drawing.Point(282, 58)
        Label11.Name = "Label11"
        Label11.Size = New System.Drawing.Size(29, 12)
        Label11.TabIndex = 603
        Label11.Text = "名称"
        '
        'cmb分類
        '
        cmb分類.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cmb分類.FormattingEnabled = True
        cmb分類.Location = New System.Drawing.Point(43, 25)
        cmb分類.Name = "cmb分類"
        cmb分類.Size = New System.Drawing.Size(102, 20)
        cmb分類.TabIndex = 592
        cmb分類.Tag = ""
        '
        'Label18
        '
        Label18.AutoSize = True
        Label18.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Label18.Location = New System.Drawing.Point(416, 30)
        Label18.Name = "Label18"
        Label18.Size = New System.Drawing.Size(29, 12)
        Label18.TabIndex = 605
        Label18.Text = "分類"
        '
        'ComboBox5
        '
        ComboBox5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        ComboBox5.FormattingEnabled = True
        ComboBox5.Location = New System.Drawing.Point(713, 51)
        ComboBox5.Name = "ComboBox5"
        ComboBox5.Size = New System.Drawing.Size(102, 20)
        ComboBox5.TabIndex = 614
        ComboBox5.Tag = ""
        '
        'ComboBox3
        '
        ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        ComboBox3.FormattingEnabled = True
        ComboBox3.Location = New System.Drawing.Point(311, 53)
        ComboBox3.Name = "ComboBox3"
        ComboBox3.Size = New System.Drawing.Size(102, 20)
        ComboBox3.TabIndex = 602
        ComboBox3.Tag = ""
        '
        'cmb介護保険サービス名称1
        '
        cmb介護保険サービス名称1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cmb介護保険サービス名称1.FormattingEnabled = True
        cmb介護保険サービス名称1.Location = New System.Drawing.Point(43, 51)
        cmb介護保険サービス名称1.Name = "cmb介護保険サービス名称1"
        cmb介護保険サービス名称1.Size = New System.Drawing.Size(102, 20)
        cmb介護保険サービス名称1.TabIndex = 594
        cmb介護保険サービス名称1.Tag = ""
        '
        'ComboBox9
        '
        ComboBox9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        ComboBox9.FormattingEnabled = True
        ComboBox9.Location = New System.Drawing.Point(445, 51)
        ComboBox9.Name = "ComboBox9"
        ComboBox9.Size = New System.Drawing.Size(102, 20)
        ComboBox9.TabIndex = 606
        ComboBox9.Tag = ""
        '
        'Label14
        '
        Label14.AutoSize = True
        Label14.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Label14.Location = New System.Drawing.Point(684, 28)
        Label14.Name = "Label14"
        Label14.Size = New System.Drawing.Size(29, 12)
        Label14.TabIndex = 613
        Label14.Text = "分類"
        '
        'Label12
        '
        Label12.AutoSize = True
        Label12.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Label12.Location = New System.Drawing.Point(282, 30)
        Label12.Name = "Label12"
        Label12.Size = New System.Drawing.Size(29, 12)
        Label12.TabIndex = 601
        Label12.Text = "分類"
        '
        'Label2
        '
        Label2.AutoSize = True
        Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Label2.Location = New System.Drawing.Point(14, 56)
        Label2.Name = "Label2"
        Label2.Size = New System.Drawing.Size(29, 12)
        Label2.TabIndex = 595
        Label2.Text = "名称"
        '
        'Label17
        '
        Label17.AutoSize = True
        Label17.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Label17.Location = New System.Drawing.Point(416, 56)
        Label17.Name = "Label17"
        Label17.Size = New System.Drawing.Size(29, 12)
        Label17.TabIndex = 607
        Label17.Text = "名称"
        '
        'ComboBox6
        '
        ComboBox6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        ComboBox6.FormattingEnabled = True
        ComboBox6.Location = New System.Drawing.Point(713, 23)
        ComboBox6.Name = "ComboBox6"
        ComboBox6.Size = New System.Drawing.Size(102, 20)
        ComboBox6.TabIndex = 612
        ComboBox6.Tag = ""
        '
        'ComboBox4
        '
        ComboBox4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        ComboBox4.FormattingEnabled = True
        ComboBox4.Location = New System.Drawing.Point(311, 25)
        ComboBox4.Name = "ComboBox4"
        ComboBox4.Size = New System.Drawing.Size(102, 20)
        ComboBox4.TabIndex = 600
        ComboBox4.Tag = ""
        '
        'ComboBox2
        '
        ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        ComboBox2.FormattingEnabled = True
        ComboBox2.Location = New System.Drawing.Point(177, 25)
        ComboBox2.Name = "ComboBox2"
        ComboBox2.Size = New System.Drawing.Size(102, 20)
        ComboBox2.TabIndex = 596
        ComboBox2.Tag = ""
        '
        'ComboBox8
        '
        ComboBox8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        ComboBox8.FormattingEnabled = True
        ComboBox8.Location = New System.Drawing.Point(579, 23)
        ComboBox8.Name = "ComboBox8"
        ComboBox8.Size = New System.Drawing.Size(102, 20)
        ComboBox8.TabIndex = 608
        ComboBox8.Tag = ""
        '
        'Label15
        '
        Label15.AutoSize = True
        Label15.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Label15.Location = New System.Drawing.Point(550, 56)
        Label15.Name = "Label15"
        Label15.Size = New System.Drawing.Size(29, 12)
        Label15.TabIndex = 611
        Label15.Text = "名称"
        '
        'Label9
        '
        Label9.AutoSize = True
        Label9.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Label9.Location = New System.Drawing.Point(148, 58)
        Label9.Name = "Label9"
        Label9.Size = New System.Drawing.Size(29, 12)
        Label9.TabIndex = 599
        Label9.Text = "名称"
        '
        'Label10
        '
        Label10.AutoSize = True
        Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Label10.Location = New System.Drawing.Point(148, 30)
        Label10.Name = "Label10"
        Label10.Size = New System.Drawing.Size(29, 12)
        Label10.TabIndex = 597
        Label10.Text = "分類"
        '
        'Label16
        '
        Label16.AutoSize = True
        Label16.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Label16.Location = New System.Drawing.Point(550, 28)
        Label16.Name = "Label16"
        Label16.Size = New System.Drawing.Size(29, 12)
        Label16.TabIndex = 609
        Label16.Text = "分類"
        '
        'ComboBox7
        '
        ComboBox7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        ComboBox7.FormattingEnabled = True
        ComboBox7.Location = New System.Drawing.Point(579, 51)
        ComboBox7.Name = "ComboBox7"
        ComboBox7.Size = New System.Drawing.Size(102, 20)
        ComboBox7.TabIndex = 610
        ComboBox7.Tag = ""
        '
        'ComboBox1
        '
        ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        ComboBox1.FormattingEnabled = True
        ComboBox1.Location = New System.Drawing.Point(177, 53)
        ComboBox1.Name = "ComboBox1"
        ComboBox1.Size = New System.Drawing.Size(102, 20)
        ComboBox1.TabIndex = 598
        ComboBox1.Tag = ""
        '
        '予防給付
        '
        予防給付.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        予防給付.Controls.Add(GroupBox3)
        予防給付.Controls.Add(GroupBox5)
        予防給付.Location = New System.Drawing.Point(4, 22)
        予防給付.Name = "予防給付"
        予防給付.Padding = New System.Windows.Forms.Padding(3)
        予防給付.Size = New System.Drawing.Size(906, 379)
        予防給付.TabIndex = 1
        予防給付.Text = "予防給付"
        '
        'GroupBox3
        '
        GroupBox3.BackColor = System.Drawing.Color.Transparent
        GroupBox3.Controls.Add(GroupBox14)
        GroupBox3.ForeColor = System.Drawing.SystemColors.ControlText
        GroupBox3.Location = New System.Drawing.Point(15, 17)
        GroupBox3.Name = "GroupBox3"
        GroupBox3.Size = New System.Drawing.Size(860, 71)
        GroupBox3.TabIndex = 617
        GroupBox3.TabStop = False
        GroupBox3.Text = "サービス詳細の初期値"
        '
        'GroupBox14
        '
        GroupBox14.Controls.Add(RadioButton6)
        GroupBox14.Controls.Add(RadioButton5)
        GroupBox14.Controls.Add(RadioButton3)
        GroupBox14.Controls.Add(RadioButton4)
        GroupBox14.Location = New System.Drawing.Point(16, 18)
        GroupBox14.Name = "GroupBox14"
        GroupBox14.Size = New System.Drawing.Size(665, 39)
        GroupBox14.TabIndex = 21
        GroupBox14.TabStop = False
        GroupBox14.Text = "介護予防訪問介護"
        '
        'RadioButton6
        '
        RadioButton6.AutoSize = True
        RadioButton6.Location = New System.Drawing.Point(521, 17)
        RadioButton6.Name = "RadioButton6"
        RadioButton6.Size = New System.Drawing.Size(42, 16)
        RadioButton6.TabIndex = 3
        RadioButton6.TabStop = True
        RadioButton6.Tag = "訪問_61_訪問介護費区分,varchar,16,"
        RadioButton6.Text = "なし"
        RadioButton6.UseVisualStyleBackColor = True
        '
        'RadioButton5
        '
        RadioButton5.AutoSize = True
        RadioButton5.Location = New System.Drawing.Point(340, 17)
        RadioButton5.Name = "RadioButton5"
        RadioButton5.Size = New System.Drawing.Size(155, 16)
        RadioButton5.TabIndex = 2
        RadioButton5.TabStop = True
        RadioButton5.Tag = "訪問_61_訪問介護費区分,varchar,16,(Ⅲ)"
        RadioButton5.Text = "介護予防訪問介護費（Ⅲ）"
        RadioButton5.UseVisualStyleBackColor = True
        '
        'RadioButton3
        '
        RadioButton3.AutoSize = True
        RadioButton3.Location = New System.Drawing.Point(179, 18)
        RadioButton3.Name = "RadioButton3"
        RadioButton3.Size = New System.Drawing.Size(155, 16)
        RadioButton3.TabIndex = 1
        RadioButton3.TabStop = True
        RadioButton3.Tag = "訪問_61_訪問介護費区分,varchar,16,(Ⅱ)"
        RadioButton3.Text = "介護予防訪問介護費（Ⅱ）"
        RadioButton3.UseVisualStyleBackColor = True
        '
        'RadioButton4
        '
        RadioButton4.AutoSize = True
        RadioButton4.Location = New System.Drawing.Point(23, 18)
        RadioButton4.Name = "RadioButton4"
        RadioButton4.Size = New System.Drawing.Size(155, 16)
        RadioButton4.TabIndex = 0
        RadioButton4.TabStop = True
        RadioButton4.Tag = "訪問_61_訪問介護費区分,varchar,16,(Ⅰ)"
        RadioButton4.Text = "介護予防訪問介護費（Ⅰ）"
        RadioButton4.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        GroupBox5.Controls.Add(Label19)
        GroupBox5.Controls.Add(ComboBox22)
        GroupBox5.Controls.Add(Label33)
        GroupBox5.Controls.Add(Label20)
        GroupBox5.Controls.Add(Label32)
        GroupBox5.Controls.Add(ComboBox11)
        GroupBox5.Controls.Add(ComboBox21)
        GroupBox5.Controls.Add(ComboBox12)
        GroupBox5.Controls.Add(ComboBox20)
        GroupBox5.Controls.Add(ComboBox13)
        GroupBox5.Controls.Add(Label29)
        GroupBox5.Controls.Add(Label21)
        GroupBox5.Controls.Add(Label28)
        GroupBox5.Controls.Add(Label22)
        GroupBox5.Controls.Add(ComboBox19)
        GroupBox5.Controls.Add(ComboBox14)
        GroupBox5.Controls.Add(ComboBox18)
        GroupBox5.Controls.Add(ComboBox15)
        GroupBox5.Controls.Add(Label27)
        GroupBox5.Controls.Add(Label23)
        GroupBox5.Controls.Add(Label26)
        GroupBox5.Controls.Add(Label25)
        GroupBox5.Controls.Add(ComboBox17)
        GroupBox5.Controls.Add(ComboBox16)
        GroupBox5.Location = New System.Drawing.Point(15, 94)
        GroupBox5.Name = "GroupBox5"
        GroupBox5.Size = New System.Drawing.Size(860, 82)
        GroupBox5.TabIndex = 616
        GroupBox5.TabStop = False
        GroupBox5.Text = "付帯サービス（全額利用者負担サービス）"
        '
        'Label19
        '
        Label19.AutoSize = True
        Label19.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Label19.Location = New System.Drawing.Point(14, 30)
        Label19.Name = "Label19"
        Label19.Size = New System.Drawing.Size(29, 12)
        Label19.TabIndex = 593
        Label19.Text = "分類"
        '
        'ComboBox22
        '
        ComboBox22.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        ComboBox22.FormattingEnabled = True
        ComboBox22.Location = New System.Drawing.Point(445, 25)
        ComboBox22.Name = "ComboBox22"
        ComboBox22.Size = New System.Drawing.Size(102, 20)
        ComboBox22.TabIndex = 604
        ComboBox22.Tag = ""
        '
        'Label33
        '
        Label33.AutoSize = True
        Label33.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Label33.Location = New System.Drawing.Point(282, 58)
        Label33.Name = "Label33"
        Label33.Size = New System.Drawing.Size(29, 12)
        Label33.TabIndex = 603
        Label33.Text = "名称"
        '
        'Label20
        '
        Label20.AutoSize = True
        Label20.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Label20.Location = New System.Drawing.Point(684, 56)
        Label20.Name = "Label20"
        Label20.Size = New System.Drawing.Size(29, 12)
        Label20.TabIndex = 615
        Label20.Text = "名称"
        '
        'Label32
        '
        Label32.AutoSize = True
        Label32.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Label32.Location = New System.Drawing.Point(416, 30)
        Label32.Name = "Label32"
        Label32.Size = New System.Drawing.Size(29, 12)
        Label32.TabIndex = 605
        Label32.Text = "分類"
        '
        'ComboBox11
        '
        ComboBox11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        ComboBox11.FormattingEnabled = True
    End Sub

End Class
