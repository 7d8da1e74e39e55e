Partial Class f登録_事業所画面
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart16()
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "施設等の区分"
        '
        'radio介護予防短期医療_施設区分_C
        '
        Me.radio介護予防短期医療_施設区分_C.AutoSize = True
        Me.radio介護予防短期医療_施設区分_C.Location = New System.Drawing.Point(16, 67)
        Me.radio介護予防短期医療_施設区分_C.Name = "radio介護予防短期医療_施設区分_C"
        Me.radio介護予防短期医療_施設区分_C.Size = New System.Drawing.Size(139, 16)
        Me.radio介護予防短期医療_施設区分_C.TabIndex = 9
        Me.radio介護予防短期医療_施設区分_C.TabStop = True
        Me.radio介護予防短期医療_施設区分_C.Tag = "詳細_介護予防短期医療_施設区分,varchar,30,C.ユニット型病院経過型"
        Me.radio介護予防短期医療_施設区分_C.Text = "C.ユニット型病院経過型"
        Me.radio介護予防短期医療_施設区分_C.UseVisualStyleBackColor = True
        '
        'radio介護予防短期医療_施設区分_B
        '
        Me.radio介護予防短期医療_施設区分_B.AutoSize = True
        Me.radio介護予防短期医療_施設区分_B.Location = New System.Drawing.Point(16, 172)
        Me.radio介護予防短期医療_施設区分_B.Name = "radio介護予防短期医療_施設区分_B"
        Me.radio介護予防短期医療_施設区分_B.Size = New System.Drawing.Size(105, 16)
        Me.radio介護予防短期医療_施設区分_B.TabIndex = 8
        Me.radio介護予防短期医療_施設区分_B.TabStop = True
        Me.radio介護予防短期医療_施設区分_B.Tag = "詳細_介護予防短期医療_施設区分,varchar,30,B.認知症経過型"
        Me.radio介護予防短期医療_施設区分_B.Text = "B.認知症経過型"
        Me.radio介護予防短期医療_施設区分_B.UseVisualStyleBackColor = True
        '
        'radio介護予防短期医療_施設区分_A
        '
        Me.radio介護予防短期医療_施設区分_A.AutoSize = True
        Me.radio介護予防短期医療_施設区分_A.Location = New System.Drawing.Point(16, 50)
        Me.radio介護予防短期医療_施設区分_A.Name = "radio介護予防短期医療_施設区分_A"
        Me.radio介護予防短期医療_施設区分_A.Size = New System.Drawing.Size(93, 16)
        Me.radio介護予防短期医療_施設区分_A.TabIndex = 7
        Me.radio介護予防短期医療_施設区分_A.TabStop = True
        Me.radio介護予防短期医療_施設区分_A.Tag = "詳細_介護予防短期医療_施設区分,varchar,30,A.病院経過型"
        Me.radio介護予防短期医療_施設区分_A.Text = "A.病院経過型"
        Me.radio介護予防短期医療_施設区分_A.UseVisualStyleBackColor = True
        '
        'radio介護予防短期医療_施設区分_8
        '
        Me.radio介護予防短期医療_施設区分_8.AutoSize = True
        Me.radio介護予防短期医療_施設区分_8.Location = New System.Drawing.Point(16, 157)
        Me.radio介護予防短期医療_施設区分_8.Name = "radio介護予防短期医療_施設区分_8"
        Me.radio介護予防短期医療_施設区分_8.Size = New System.Drawing.Size(149, 16)
        Me.radio介護予防短期医療_施設区分_8.TabIndex = 6
        Me.radio介護予防短期医療_施設区分_8.TabStop = True
        Me.radio介護予防短期医療_施設区分_8.Tag = "詳細_介護予防短期医療_施設区分,varchar,30,8.ユニット型認知症疾患型"
        Me.radio介護予防短期医療_施設区分_8.Text = "8.ユニット型認知症疾患型"
        Me.radio介護予防短期医療_施設区分_8.UseVisualStyleBackColor = True
        '
        'radio介護予防短期医療_施設区分_7
        '
        Me.radio介護予防短期医療_施設区分_7.AutoSize = True
        Me.radio介護予防短期医療_施設区分_7.Location = New System.Drawing.Point(16, 112)
        Me.radio介護予防短期医療_施設区分_7.Name = "radio介護予防短期医療_施設区分_7"
        Me.radio介護予防短期医療_施設区分_7.Size = New System.Drawing.Size(149, 16)
        Me.radio介護予防短期医療_施設区分_7.TabIndex = 5
        Me.radio介護予防短期医療_施設区分_7.TabStop = True
        Me.radio介護予防短期医療_施設区分_7.Tag = "詳細_介護予防短期医療_施設区分,varchar,30,7.ユニット型診療所療養型"
        Me.radio介護予防短期医療_施設区分_7.Text = "7.ユニット型診療所療養型"
        Me.radio介護予防短期医療_施設区分_7.UseVisualStyleBackColor = True
        '
        'radio介護予防短期医療_施設区分_6
        '
        Me.radio介護予防短期医療_施設区分_6.AutoSize = True
        Me.radio介護予防短期医療_施設区分_6.Location = New System.Drawing.Point(16, 35)
        Me.radio介護予防短期医療_施設区分_6.Name = "radio介護予防短期医療_施設区分_6"
        Me.radio介護予防短期医療_施設区分_6.Size = New System.Drawing.Size(137, 16)
        Me.radio介護予防短期医療_施設区分_6.TabIndex = 4
        Me.radio介護予防短期医療_施設区分_6.TabStop = True
        Me.radio介護予防短期医療_施設区分_6.Tag = "詳細_介護予防短期医療_施設区分,varchar,30,6.ユニット型病院療養型"
        Me.radio介護予防短期医療_施設区分_6.Text = "6.ユニット型病院療養型"
        Me.radio介護予防短期医療_施設区分_6.UseVisualStyleBackColor = True
        '
        'radio介護予防短期医療_施設区分_3
        '
        Me.radio介護予防短期医療_施設区分_3.AutoSize = True
        Me.radio介護予防短期医療_施設区分_3.Location = New System.Drawing.Point(16, 142)
        Me.radio介護予防短期医療_施設区分_3.Name = "radio介護予防短期医療_施設区分_3"
        Me.radio介護予防短期医療_施設区分_3.Size = New System.Drawing.Size(103, 16)
        Me.radio介護予防短期医療_施設区分_3.TabIndex = 2
        Me.radio介護予防短期医療_施設区分_3.TabStop = True
        Me.radio介護予防短期医療_施設区分_3.Tag = "詳細_介護予防短期医療_施設区分,varchar,30,3.認知症疾患型"
        Me.radio介護予防短期医療_施設区分_3.Text = "3.認知症疾患型"
        Me.radio介護予防短期医療_施設区分_3.UseVisualStyleBackColor = True
        '
        'radio介護予防短期医療_施設区分_2
        '
        Me.radio介護予防短期医療_施設区分_2.AutoSize = True
        Me.radio介護予防短期医療_施設区分_2.Location = New System.Drawing.Point(16, 97)
        Me.radio介護予防短期医療_施設区分_2.Name = "radio介護予防短期医療_施設区分_2"
        Me.radio介護予防短期医療_施設区分_2.Size = New System.Drawing.Size(103, 16)
        Me.radio介護予防短期医療_施設区分_2.TabIndex = 1
        Me.radio介護予防短期医療_施設区分_2.TabStop = True
        Me.radio介護予防短期医療_施設区分_2.Tag = "詳細_介護予防短期医療_施設区分,varchar,30,2.診療所療養型"
        Me.radio介護予防短期医療_施設区分_2.Text = "2.診療所療養型"
        Me.radio介護予防短期医療_施設区分_2.UseVisualStyleBackColor = True
        '
        'radio介護予防短期医療_施設区分_1
        '
        Me.radio介護予防短期医療_施設区分_1.AutoSize = True
        Me.radio介護予防短期医療_施設区分_1.Location = New System.Drawing.Point(16, 20)
        Me.radio介護予防短期医療_施設区分_1.Name = "radio介護予防短期医療_施設区分_1"
        Me.radio介護予防短期医療_施設区分_1.Size = New System.Drawing.Size(91, 16)
        Me.radio介護予防短期医療_施設区分_1.TabIndex = 0
        Me.radio介護予防短期医療_施設区分_1.TabStop = True
        Me.radio介護予防短期医療_施設区分_1.Tag = "詳細_介護予防短期医療_施設区分,varchar,30,1.病院療養型"
        Me.radio介護予防短期医療_施設区分_1.Text = "1.病院療養型"
        Me.radio介護予防短期医療_施設区分_1.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Panel210)
        Me.GroupBox3.Controls.Add(Me.Label340)
        Me.GroupBox3.Controls.Add(Me.Panel174)
        Me.GroupBox3.Controls.Add(Me.Label269)
        Me.GroupBox3.Controls.Add(Me.Panel173)
        Me.GroupBox3.Controls.Add(Me.Label268)
        Me.GroupBox3.Controls.Add(Me.Panel2)
        Me.GroupBox3.Controls.Add(Me.Panel7)
        Me.GroupBox3.Controls.Add(Me.Panel8)
        Me.GroupBox3.Controls.Add(Me.Label13)
        Me.GroupBox3.Controls.Add(Me.Panel9)
        Me.GroupBox3.Controls.Add(Me.Label14)
        Me.GroupBox3.Controls.Add(Me.Label32)
        Me.GroupBox3.Controls.Add(Me.Panel10)
        Me.GroupBox3.Controls.Add(Me.Panel11)
        Me.GroupBox3.Controls.Add(Me.Panel15)
        Me.GroupBox3.Controls.Add(Me.Panel16)
        Me.GroupBox3.Controls.Add(Me.Panel24)
        Me.GroupBox3.Controls.Add(Me.Label34)
        Me.GroupBox3.Controls.Add(Me.Label35)
        Me.GroupBox3.Controls.Add(Me.Label39)
        Me.GroupBox3.Controls.Add(Me.Label40)
        Me.GroupBox3.Controls.Add(Me.Label41)
        Me.GroupBox3.Controls.Add(Me.Label42)
        Me.GroupBox3.Location = New System.Drawing.Point(292, 19)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(615, 301)
        Me.GroupBox3.TabIndex = 39
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "その他該当する体制等"
        '
        'Panel210
        '
        Me.Panel210.Controls.Add(Me.RadioButton498)
        Me.Panel210.Controls.Add(Me.RadioButton499)
        Me.Panel210.Controls.Add(Me.RadioButton500)
        Me.Panel210.Controls.Add(Me.RadioButton501)
        Me.Panel210.Location = New System.Drawing.Point(167, 276)
        Me.Panel210.Name = "Panel210"
        Me.Panel210.Size = New System.Drawing.Size(347, 20)
        Me.Panel210.TabIndex = 93
        '
        'RadioButton498
        '
        Me.RadioButton498.AutoSize = True
        Me.RadioButton498.Location = New System.Drawing.Point(272, 3)
        Me.RadioButton498.Name = "RadioButton498"
        Me.RadioButton498.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton498.TabIndex = 8
        Me.RadioButton498.TabStop = True
        Me.RadioButton498.Tag = "詳細_介護予防短期医療_介護職員処遇改善加算,varchar,10,4.加算Ⅲ"
        Me.RadioButton498.Text = "4.加算Ⅲ"
        Me.RadioButton498.UseVisualStyleBackColor = True
        '
        'RadioButton499
        '
        Me.RadioButton499.AutoSize = True
        Me.RadioButton499.Location = New System.Drawing.Point(183, 3)
        Me.RadioButton499.Name = "RadioButton499"
        Me.RadioButton499.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton499.TabIndex = 7
        Me.RadioButton499.TabStop = True
        Me.RadioButton499.Tag = "詳細_介護予防短期医療_介護職員処遇改善加算,varchar,10,3.加算Ⅱ"
        Me.RadioButton499.Text = "3.加算Ⅱ"
        Me.RadioButton499.UseVisualStyleBackColor = True
        '
        'RadioButton500
        '
        Me.RadioButton500.AutoSize = True
        Me.RadioButton500.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton500.Name = "RadioButton500"
        Me.RadioButton500.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton500.TabIndex = 6
        Me.RadioButton500.TabStop = True
        Me.RadioButton500.Tag = "詳細_介護予防短期医療_介護職員処遇改善加算,varchar,10,2.加算Ⅰ"
        Me.RadioButton500.Text = "2.加算Ⅰ"
        Me.RadioButton500.UseVisualStyleBackColor = True
        '
        'RadioButton501
        '
        Me.RadioButton501.AutoSize = True
        Me.RadioButton501.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton501.Name = "RadioButton501"
        Me.RadioButton501.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton501.TabIndex = 5
        Me.RadioButton501.TabStop = True
        Me.RadioButton501.Tag = "詳細_介護予防短期医療_介護職員処遇改善加算,varchar,10,1.なし"
        Me.RadioButton501.Text = "1.なし"
        Me.RadioButton501.UseVisualStyleBackColor = True
        '
        'Label340
        '
        Me.Label340.AutoSize = True
        Me.Label340.Location = New System.Drawing.Point(16, 280)
        Me.Label340.Name = "Label340"
        Me.Label340.Size = New System.Drawing.Size(125, 12)
        Me.Label340.TabIndex = 92
        Me.Label340.Text = "介護職員処遇改善加算"
        '
        'Panel174
        '
        Me.Panel174.Controls.Add(Me.RadioButton401)
        Me.Panel174.Controls.Add(Me.RadioButton402)
        Me.Panel174.Location = New System.Drawing.Point(179, 136)
        Me.Panel174.Name = "Panel174"
        Me.Panel174.Size = New System.Drawing.Size(297, 20)
        Me.Panel174.TabIndex = 91
        '
        'RadioButton401
        '
        Me.RadioButton401.AutoSize = True
        Me.RadioButton401.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton401.Name = "RadioButton401"
        Me.RadioButton401.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton401.TabIndex = 1
        Me.RadioButton401.TabStop = True
        Me.RadioButton401.Tag = "詳細_介護予防短期医療_若年性認知症利用者受入加算,varchar,50,2.あり"
        Me.RadioButton401.Text = "2.あり"
        Me.RadioButton401.UseVisualStyleBackColor = True
        '
        'RadioButton402
        '
        Me.RadioButton402.AutoSize = True
        Me.RadioButton402.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton402.Name = "RadioButton402"
        Me.RadioButton402.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton402.TabIndex = 0
        Me.RadioButton402.TabStop = True
        Me.RadioButton402.Tag = "詳細_介護予防短期医療_若年性認知症利用者受入加算,varchar,50,1.なし"
        Me.RadioButton402.Text = "1.なし"
        Me.RadioButton402.UseVisualStyleBackColor = True
        '
        'Label269
        '
        Me.Label269.AutoSize = True
        Me.Label269.Location = New System.Drawing.Point(16, 141)
        Me.Label269.Name = "Label269"
        Me.Label269.Size = New System.Drawing.Size(161, 12)
        Me.Label269.TabIndex = 90
        Me.Label269.Text = "若年性認知症利用者受入加算"
        '
        'Panel173
        '
        Me.Panel173.Controls.Add(Me.RadioButton397)
        Me.Panel173.Controls.Add(Me.RadioButton398)
        Me.Panel173.Controls.Add(Me.RadioButton399)
        Me.Panel173.Controls.Add(Me.RadioButton400)
        Me.Panel173.Location = New System.Drawing.Point(167, 216)
        Me.Panel173.Name = "Panel173"
        Me.Panel173.Size = New System.Drawing.Size(385, 20)
        Me.Panel173.TabIndex = 89
        '
        'RadioButton397
        '
        Me.RadioButton397.AutoSize = True
        Me.RadioButton397.Location = New System.Drawing.Point(272, 3)
        Me.RadioButton397.Name = "RadioButton397"
        Me.RadioButton397.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton397.TabIndex = 3
        Me.RadioButton397.TabStop = True
        Me.RadioButton397.Tag = "詳細_介護予防短期医療_サービス提供体制強化加算,varchar,10,4.加算Ⅲ"
        Me.RadioButton397.Text = "4.加算Ⅲ"
        Me.RadioButton397.UseVisualStyleBackColor = True
        '
        'RadioButton398
        '
        Me.RadioButton398.AutoSize = True
        Me.RadioButton398.Location = New System.Drawing.Point(183, 3)
        Me.RadioButton398.Name = "RadioButton398"
        Me.RadioButton398.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton398.TabIndex = 2
        Me.RadioButton398.TabStop = True
        Me.RadioButton398.Tag = "詳細_介護予防短期医療_サービス提供体制強化加算,varchar,10,3.加算Ⅱ"
        Me.RadioButton398.Text = "3.加算Ⅱ"
        Me.RadioButton398.UseVisualStyleBackColor = True
        '
        'RadioButton399
        '
        Me.RadioButton399.AutoSize = True
        Me.RadioButton399.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton399.Name = "RadioButton399"
        Me.RadioButton399.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton399.TabIndex = 1
        Me.RadioButton399.TabStop = True
        Me.RadioButton399.Tag = "詳細_介護予防短期医療_サービス提供体制強化加算,varchar,10,2.加算Ⅰ"
        Me.RadioButton399.Text = "2.加算Ⅰ"
        Me.RadioButton399.UseVisualStyleBackColor = True
        '
        'RadioButton400
        '
        Me.RadioButton400.AutoSize = True
        Me.RadioButton400.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton400.Name = "RadioButton400"
        Me.RadioButton400.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton400.TabIndex = 0
        Me.RadioButton400.TabStop = True
        Me.RadioButton400.Tag = "詳細_介護予防短期医療_サービス提供体制強化加算,varchar,10,1.なし"
        Me.RadioButton400.Text = "1.なし"
        Me.RadioButton400.UseVisualStyleBackColor = True
        '
        'Label268
        '
        Me.Label268.AutoSize = True
        Me.Label268.Location = New System.Drawing.Point(16, 221)
        Me.Label268.Name = "Label268"
        Me.Label268.Size = New System.Drawing.Size(138, 12)
        Me.Label268.TabIndex = 88
        Me.Label268.Text = "サービス提供体制強化加算"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.RadioButton190)
        Me.Panel2.Controls.Add(Me.RadioButton36)
        Me.Panel2.Controls.Add(Me.RadioButton37)
        Me.Panel2.Controls.Add(Me.RadioButton38)
        Me.Panel2.Controls.Add(Me.RadioButton39)
        Me.Panel2.Controls.Add(Me.RadioButton40)
        Me.Panel2.Location = New System.Drawing.Point(167, 236)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(444, 40)
        Me.Panel2.TabIndex = 50
        '
        'RadioButton190
        '
        Me.RadioButton190.AutoSize = True
        Me.RadioButton190.Location = New System.Drawing.Point(328, 21)
        Me.RadioButton190.Name = "RadioButton190"
        Me.RadioButton190.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton190.TabIndex = 7
        Me.RadioButton190.TabStop = True
        Me.RadioButton190.Tag = "詳細_介護予防短期医療_リハビリ体制,varchar,50,7.なし"
        Me.RadioButton190.Text = "7.なし"
        Me.RadioButton190.UseVisualStyleBackColor = True
        '
        'RadioButton36
        '
        Me.RadioButton36.AutoSize = True
        Me.RadioButton36.Location = New System.Drawing.Point(3, 20)
        Me.RadioButton36.Name = "RadioButton36"
        Me.RadioButton36.Size = New System.Drawing.Size(115, 16)
        Me.RadioButton36.TabIndex = 6
        Me.RadioButton36.TabStop = True
        Me.RadioButton36.Tag = "詳細_介護予防短期医療_リハビリ体制,varchar,50,5.精神科作業療法"
        Me.RadioButton36.Text = "5.精神科作業療法"
        Me.RadioButton36.UseVisualStyleBackColor = True
        '
        'RadioButton37
        '
        Me.RadioButton37.AutoSize = True
        Me.RadioButton37.Location = New System.Drawing.Point(183, 21)
        Me.RadioButton37.Name = "RadioButton37"
        Me.RadioButton37.Size = New System.Drawing.Size(62, 16)
        Me.RadioButton37.TabIndex = 6
        Me.RadioButton37.TabStop = True
        Me.RadioButton37.Tag = "詳細_介護予防短期医療_リハビリ体制,varchar,50,6.その他"
        Me.RadioButton37.Text = "6.その他"
        Me.RadioButton37.UseVisualStyleBackColor = True
        '
        'RadioButton38
        '
        Me.RadioButton38.AutoSize = True
        Me.RadioButton38.Location = New System.Drawing.Point(183, 3)
        Me.RadioButton38.Name = "RadioButton38"
        Me.RadioButton38.Size = New System.Drawing.Size(103, 16)
        Me.RadioButton38.TabIndex = 3
        Me.RadioButton38.TabStop = True
        Me.RadioButton38.Tag = "詳細_介護予防短期医療_リハビリ体制,varchar,50,4.言語聴覚療法"
        Me.RadioButton38.Text = "4.言語聴覚療法"
        Me.RadioButton38.UseVisualStyleBackColor = True
        '
        'RadioButton39
        '
        Me.RadioButton39.AutoSize = True
        Me.RadioButton39.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton39.Name = "RadioButton39"
        Me.RadioButton39.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton39.TabIndex = 2
        Me.RadioButton39.TabStop = True
        Me.RadioButton39.Tag = "詳細_介護予防短期医療_リハビリ体制,varchar,50,3.作業療法"
        Me.RadioButton39.Text = "3.作業療法"
        Me.RadioButton39.UseVisualStyleBackColor = True
        '
        'RadioButton40
        '
        Me.RadioButton40.AutoSize = True
        Me.RadioButton40.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton40.Name = "RadioButton40"
        Me.RadioButton40.Size = New System.Drawing.Size(91, 16)
        Me.RadioButton40.TabIndex = 1
        Me.RadioButton40.TabStop = True
        Me.RadioButton40.Tag = "詳細_介護予防短期医療_リハビリ体制,varchar,50,2.理学療法Ⅱ"
        Me.RadioButton40.Text = "2.理学療法Ⅱ"
        Me.RadioButton40.UseVisualStyleBackColor = True
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.radio介護予防短期医療_減算_a正看)
        Me.Panel7.Controls.Add(Me.radio介護予防短期医療_減算_c届無)
        Me.Panel7.Controls.Add(Me.radio介護予防短期医療_減算_b届有)
        Me.Panel7.Controls.Add(Me.radio介護予防短期医療_減算_4介護)
        Me.Panel7.Controls.Add(Me.radio介護予防短期医療_減算_3看護)
        Me.Panel7.Controls.Add(Me.radio介護予防短期医療_減算_2医師)
        Me.Panel7.Controls.Add(Me.radio介護予防短期医療_減算_1なし)
        Me.Panel7.Location = New System.Drawing.Point(167, 35)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(444, 38)
        Me.Panel7.TabIndex = 49
        '
        'radio介護予防短期医療_減算_a正看
        '
        Me.radio介護予防短期医療_減算_a正看.AutoSize = True
        Me.radio介護予防短期医療_減算_a正看.Location = New System.Drawing.Point(320, 3)
        Me.radio介護予防短期医療_減算_a正看.Name = "radio介護予防短期医療_減算_a正看"
        Me.radio介護予防短期医療_減算_a正看.Size = New System.Drawing.Size(121, 16)
        Me.radio介護予防短期医療_減算_a正看.TabIndex = 8
        Me.radio介護予防短期医療_減算_a正看.TabStop = True
        Me.radio介護予防短期医療_減算_a正看.Tag = "詳細_介護予防短期医療_職員欠員,varchar,50,a.正看比率20%未満"
        Me.radio介護予防短期医療_減算_a正看.Text = "a.正看比率20%未満"
        Me.radio介護予防短期医療_減算_a正看.UseVisualStyleBackColor = True
        '
        'radio介護予防短期医療_減算_c届無
        '
        Me.radio介護予防短期医療_減算_c届無.AutoSize = True
        Me.radio介護予防短期医療_減算_c届無.Location = New System.Drawing.Point(203, 19)
        Me.radio介護予防短期医療_減算_c届無.Name = "radio介護予防短期医療_減算_c届無"
        Me.radio介護予防短期医療_減算_c届無.Size = New System.Drawing.Size(188, 16)
        Me.radio介護予防短期医療_減算_c届無.TabIndex = 7
        Me.radio介護予防短期医療_減算_c届無.TabStop = True
        Me.radio介護予防短期医療_減算_c届無.Tag = "詳細_介護予防短期医療_職員欠員,varchar,50,c.僻地計画届出なし医師60%未満"
        Me.radio介護予防短期医療_減算_c届無.Text = "c.僻地計画届出なし医師60%未満"
        Me.radio介護予防短期医療_減算_c届無.UseVisualStyleBackColor = True
        '
        'radio介護予防短期医療_減算_b届有
        '
        Me.radio介護予防短期医療_減算_b届有.AutoSize = True
        Me.radio介護予防短期医療_減算_b届有.Location = New System.Drawing.Point(3, 19)
        Me.radio介護予防短期医療_減算_b届有.Name = "radio介護予防短期医療_減算_b届有"
        Me.radio介護予防短期医療_減算_b届有.Size = New System.Drawing.Size(187, 16)
        Me.radio介護予防短期医療_減算_b届有.TabIndex = 6
        Me.radio介護予防短期医療_減算_b届有.TabStop = True
        Me.radio介護予防短期医療_減算_b届有.Tag = "詳細_介護予防短期医療_職員欠員,varchar,50,b.僻地計画届出あり医師60%未満"
        Me.radio介護予防短期医療_減算_b届有.Text = "b.僻地計画届出あり医師60%未満"
        Me.radio介護予防短期医療_減算_b届有.UseVisualStyleBackColor = True
        '
        'radio介護予防短期医療_減算_4介護
        '
        Me.radio介護予防短期医療_減算_4介護.AutoSize = True
        Me.radio介護予防短期医療_減算_4介護.Location = New System.Drawing.Point(235, 3)
        Me.radio介護予防短期医療_減算_4介護.Name = "radio介護予防短期医療_減算_4介護"
        Me.radio介護予防短期医療_減算_4介護.Size = New System.Drawing.Size(79, 16)
        Me.radio介護予防短期医療_減算_4介護.TabIndex = 3
        Me.radio介護予防短期医療_減算_4介護.TabStop = True
        Me.radio介護予防短期医療_減算_4介護.Tag = "詳細_介護予防短期医療_職員欠員,varchar,50,4.介護職員"
        Me.radio介護予防短期医療_減算_4介護.Text = "4.介護職員"
        Me.radio介護予防短期医療_減算_4介護.UseVisualStyleBackColor = True
        '
        'radio介護予防短期医療_減算_3看護
        '
        Me.radio介護予防短期医療_減算_3看護.AutoSize = True
        Me.radio介護予防短期医療_減算_3看護.Location = New System.Drawing.Point(146, 3)
        Me.radio介護予防短期医療_減算_3看護.Name = "radio介護予防短期医療_減算_3看護"
        Me.radio介護予防短期医療_減算_3看護.Size = New System.Drawing.Size(79, 16)
        Me.radio介護予防短期医療_減算_3看護.TabIndex = 2
        Me.radio介護予防短期医療_減算_3看護.TabStop = True
        Me.radio介護予防短期医療_減算_3看護.Tag = "詳細_介護予防短期医療_職員欠員,varchar,50,3.看護職員"
        Me.radio介護予防短期医療_減算_3看護.Text = "3.看護職員"
        Me.radio介護予防短期医療_減算_3看護.UseVisualStyleBackColor = True
        '
        'radio介護予防短期医療_減算_2医師
        '
        Me.radio介護予防短期医療_減算_2医師.AutoSize = True
        Me.radio介護予防短期医療_減算_2医師.Location = New System.Drawing.Point(72, 3)
        Me.radio介護予防短期医療_減算_2医師.Name = "radio介護予防短期医療_減算_2医師"
        Me.radio介護予防短期医療_減算_2医師.Size = New System.Drawing.Size(55, 16)
        Me.radio介護予防短期医療_減算_2医師.TabIndex = 1
        Me.radio介護予防短期医療_減算_2医師.TabStop = True
        Me.radio介護予防短期医療_減算_2医師.Tag = "詳細_介護予防短期医療_職員欠員,varchar,50,2.医師"
        Me.radio介護予防短期医療_減算_2医師.Text = "2.医師"
        Me.radio介護予防短期医療_減算_2医師.UseVisualStyleBackColor = True
        '
        'radio介護予防短期医療_減算_1なし
        '
        Me.radio介護予防短期医療_減算_1なし.AutoSize = True
        Me.radio介護予防短期医療_減算_1なし.Location = New System.Drawing.Point(3, 3)
        Me.radio介護予防短期医療_減算_1なし.Name = "radio介護予防短期医療_減算_1なし"
        Me.radio介護予防短期医療_減算_1なし.Size = New System.Drawing.Size(50, 16)
        Me.radio介護予防短期医療_減算_1なし.TabIndex = 0
        Me.radio介護予防短期医療_減算_1なし.TabStop = True
        Me.radio介護予防短期医療_減算_1なし.Tag = "詳細_介護予防短期医療_職員欠員,varchar,50,1.なし"
        Me.radio介護予防短期医療_減算_1なし.Text = "1.なし"
        Me.radio介護予防短期医療_減算_1なし.UseVisualStyleBackColor = True
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.radio介護予防短期医療_療養環境_3)
        Me.Panel8.Controls.Add(Me.radio介護予防短期医療_療養環境_2)
        Me.Panel8.Controls.Add(Me.radio介護予防短期医療_療養環境_1)
        Me.Panel8.Location = New System.Drawing.Point(167, 96)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(444, 20)
        Me.Panel8.TabIndex = 23
        '
        'radio介護予防短期医療_療養環境_3
        '
        Me.radio介護予防短期医療_療養環境_3.AutoSize = True
        Me.radio介護予防短期医療_療養環境_3.Location = New System.Drawing.Point(187, 3)
        Me.radio介護予防短期医療_療養環境_3.Name = "radio介護予防短期医療_療養環境_3"
        Me.radio介護予防短期医療_療養環境_3.Size = New System.Drawing.Size(79, 16)
        Me.radio介護予防短期医療_療養環境_3.TabIndex = 3
        Me.radio介護予防短期医療_療養環境_3.TabStop = True
        Me.radio介護予防短期医療_療養環境_3.Tag = "詳細_介護予防短期医療_療養環境,varchar,50,3.減算型Ⅱ"
        Me.radio介護予防短期医療_療養環境_3.Text = "3.減算型Ⅱ"
        Me.radio介護予防短期医療_療養環境_3.UseVisualStyleBackColor = True
        '
        'radio介護予防短期医療_療養環境_2
        '
        Me.radio介護予防短期医療_療養環境_2.AutoSize = True
        Me.radio介護予防短期医療_療養環境_2.Location = New System.Drawing.Point(93, 3)
        Me.radio介護予防短期医療_療養環境_2.Name = "radio介護予防短期医療_療養環境_2"
        Me.radio介護予防短期医療_療養環境_2.Size = New System.Drawing.Size(67, 16)
        Me.radio介護予防短期医療_療養環境_2.TabIndex = 1
        Me.radio介護予防短期医療_療養環境_2.TabStop = True
        Me.radio介護予防短期医療_療養環境_2.Tag = "詳細_介護予防短期医療_療養環境,varchar,50,2.減算型"
        Me.radio介護予防短期医療_療養環境_2.Text = "2.減算型"
        Me.radio介護予防短期医療_療養環境_2.UseVisualStyleBackColor = True
        '
        'radio介護予防短期医療_療養環境_1
        '
        Me.radio介護予防短期医療_療養環境_1.AutoSize = True
        Me.radio介護予防短期医療_療養環境_1.Location = New System.Drawing.Point(3, 3)
        Me.radio介護予防短期医療_療養環境_1.Name = "radio介護予防短期医療_療養環境_1"
        Me.radio介護予防短期医療_療養環境_1.Size = New System.Drawing.Size(67, 16)
        Me.radio介護予防短期医療_療養環境_1.TabIndex = 0
        Me.radio介護予防短期医療_療養環境_1.TabStop = True
        Me.radio介護予防短期医療_療養環境_1.Tag = "詳細_介護予防短期医療_療養環境,varchar,50,1.基準型"
        Me.radio介護予防短期医療_療養環境_1.Text = "1.基準型"
        Me.radio介護予防短期医療_療養環境_1.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(16, 101)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(77, 12)
        Me.Label13.TabIndex = 22
        Me.Label13.Text = "療養環境基準"
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.radio介護予防短期医療_ユニットケア体制_2)
        Me.Panel9.Controls.Add(Me.radio介護予防短期医療_ユニットケア体制_1)
        Me.Panel9.Location = New System.Drawing.Point(167, 76)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(297, 20)
        Me.Panel9.TabIndex = 20
        '
        'radio介護予防短期医療_ユニットケア体制_2
        '
        Me.radio介護予防短期医療_ユニットケア体制_2.AutoSize = True
        Me.radio介護予防短期医療_ユニットケア体制_2.Location = New System.Drawing.Point(93, 3)
        Me.radio介護予防短期医療_ユニットケア体制_2.Name = "radio介護予防短期医療_ユニットケア体制_2"
        Me.radio介護予防短期医療_ユニットケア体制_2.Size = New System.Drawing.Size(67, 16)
        Me.radio介護予防短期医療_ユニットケア体制_2.TabIndex = 1
        Me.radio介護予防短期医療_ユニットケア体制_2.TabStop = True
        Me.radio介護予防短期医療_ユニットケア体制_2.Tag = "詳細_介護予防短期医療_ユニットケア体制,varchar,50,2.対応可"
        Me.radio介護予防短期医療_ユニットケア体制_2.Text = "2.対応可"
        Me.radio介護予防短期医療_ユニットケア体制_2.UseVisualStyleBackColor = True
        '
        'radio介護予防短期医療_ユニットケア体制_1
        '
        Me.radio介護予防短期医療_ユニットケア体制_1.AutoSize = True
        Me.radio介護予防短期医療_ユニットケア体制_1.Location = New System.Drawing.Point(3, 3)
        Me.radio介護予防短期医療_ユニットケア体制_1.Name = "radio介護予防短期医療_ユニットケア体制_1"
        Me.radio介護予防短期医療_ユニットケア体制_1.Size = New System.Drawing.Size(79, 16)
        Me.radio介護予防短期医療_ユニットケア体制_1.TabIndex = 0
        Me.radio介護予防短期医療_ユニットケア体制_1.TabStop = True
        Me.radio介護予防短期医療_ユニットケア体制_1.Tag = "詳細_介護予防短期医療_ユニットケア体制,varchar,50,1.対応不可"
        Me.radio介護予防短期医療_ユニットケア体制_1.Text = "1.対応不可"
        Me.radio介護予防短期医療_ユニットケア体制_1.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(16, 81)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(81, 12)
        Me.Label14.TabIndex = 19
        Me.Label14.Text = "ユニットケア体制"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(16, 241)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(129, 12)
        Me.Label32.TabIndex = 17
        Me.Label32.Text = "リハビリテーション提供体制"
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.RadioButton59)
        Me.Panel10.Controls.Add(Me.RadioButton55)
        Me.Panel10.Controls.Add(Me.RadioButton56)
        Me.Panel10.Location = New System.Drawing.Point(167, 196)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(382, 20)
        Me.Panel10.TabIndex = 16
        '
        'RadioButton59
        '
        Me.RadioButton59.AutoSize = True
        Me.RadioButton59.Location = New System.Drawing.Point(328, 3)
        Me.RadioButton59.Name = "RadioButton59"
        Me.RadioButton59.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton59.TabIndex = 2
        Me.RadioButton59.TabStop = True
        Me.RadioButton59.Tag = "詳細_介護予防短期医療_特定診療費項目,varchar,50,3.なし"
        Me.RadioButton59.Text = "3.なし"
        Me.RadioButton59.UseVisualStyleBackColor = True
        '
        'RadioButton55
        '
        Me.RadioButton55.AutoSize = True
        Me.RadioButton55.Location = New System.Drawing.Point(183, 3)
        Me.RadioButton55.Name = "RadioButton55"
        Me.RadioButton55.Size = New System.Drawing.Size(103, 16)
        Me.RadioButton55.TabIndex = 1
        Me.RadioButton55.TabStop = True
        Me.RadioButton55.Tag = "詳細_介護予防短期医療_特定診療費項目,varchar,50,2.薬剤管理指導"
        Me.RadioButton55.Text = "2.薬剤管理指導"
        Me.RadioButton55.UseVisualStyleBackColor = True
        '
        'RadioButton56
        '
        Me.RadioButton56.AutoSize = True
        Me.RadioButton56.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton56.Name = "RadioButton56"
        Me.RadioButton56.Size = New System.Drawing.Size(109, 16)
        Me.RadioButton56.TabIndex = 0
        Me.RadioButton56.TabStop = True
        Me.RadioButton56.Tag = "詳細_介護予防短期医療_特定診療費項目,varchar,50,1.重症...指導管理"
        Me.RadioButton56.Text = "1.重症...指導管理"
        Me.RadioButton56.UseVisualStyleBackColor = True
        '
        'Panel11
        '
        Me.Panel11.Controls.Add(Me.radio介護予防短期医療_医師の配置_2)
        Me.Panel11.Controls.Add(Me.radio介護予防短期医療_医師の配置_1)
        Me.Panel11.Location = New System.Drawing.Point(167, 116)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(297, 20)
        Me.Panel11.TabIndex = 15
        '
        'radio介護予防短期医療_医師の配置_2
        '
        Me.radio介護予防短期医療_医師の配置_2.AutoSize = True
        Me.radio介護予防短期医療_医師の配置_2.Location = New System.Drawing.Point(93, 3)
        Me.radio介護予防短期医療_医師の配置_2.Name = "radio介護予防短期医療_医師の配置_2"
        Me.radio介護予防短期医療_医師の配置_2.Size = New System.Drawing.Size(145, 16)
        Me.radio介護予防短期医療_医師の配置_2.TabIndex = 1
        Me.radio介護予防短期医療_医師の配置_2.TabStop = True
        Me.radio介護予防短期医療_医師の配置_2.Tag = "詳細_介護予防短期医療_医師の配置,varchar,50,2.医療法施行...49条適用"
        Me.radio介護予防短期医療_医師の配置_2.Text = "2.医療法施行...49条適用"
        Me.radio介護予防短期医療_医師の配置_2.UseVisualStyleBackColor = True
        '
        'radio介護予防短期医療_医師の配置_1
        '
        Me.radio介護予防短期医療_医師の配置_1.AutoSize = True
        Me.radio介護予防短期医療_医師の配置_1.Location = New System.Drawing.Point(3, 3)
        Me.radio介護予防短期医療_医師の配置_1.Name = "radio介護予防短期医療_医師の配置_1"
        Me.radio介護予防短期医療_医師の配置_1.Size = New System.Drawing.Size(55, 16)
        Me.radio介護予防短期医療_医師の配置_1.TabIndex = 0
        Me.radio介護予防短期医療_医師の配置_1.TabStop = True
        Me.radio介護予防短期医療_医師の配置_1.Tag = "詳細_介護予防短期医療_医師の配置,varchar,50,1.基準"
        Me.radio介護予防短期医療_医師の配置_1.Text = "1.基準"
        Me.radio介護予防短期医療_医師の配置_1.UseVisualStyleBackColor = True
        '
        'Panel15
        '
        Me.Panel15.Controls.Add(Me.RadioButton60)
        Me.Panel15.Controls.Add(Me.RadioButton61)
        Me.Panel15.Location = New System.Drawing.Point(167, 176)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(297, 20)
        Me.Panel15.TabIndex = 13
        '
        'RadioButton60
        '
        Me.RadioButton60.AutoSize = True
        Me.RadioButton60.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton60.Name = "RadioButton60"
        Me.RadioButton60.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton60.TabIndex = 1
        Me.RadioButton60.TabStop = True
        Me.RadioButton60.Tag = "詳細_介護予防短期医療_療養食加算,varchar,50,2.あり"
        Me.RadioButton60.Text = "2.あり"
        Me.RadioButton60.UseVisualStyleBackColor = True
        '
        'RadioButton61
        '
        Me.RadioButton61.AutoSize = True
        Me.RadioButton61.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton61.Name = "RadioButton61"
        Me.RadioButton61.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton61.TabIndex = 0
        Me.RadioButton61.TabStop = True
        Me.RadioButton61.Tag = "詳細_介護予防短期医療_療養食加算,varchar,50,1.なし"
        Me.RadioButton61.Text = "1.なし"
        Me.RadioButton61.UseVisualStyleBackColor = True
        '
        'Panel16
        '
        Me.Panel16.Controls.Add(Me.RadioButton62)
        Me.Panel16.Controls.Add(Me.RadioButton63)
        Me.Panel16.Location = New System.Drawing.Point(167, 156)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(297, 20)
        Me.Panel16.TabIndex = 12
        '
        'RadioButton62
        '
        Me.RadioButton62.AutoSize = True
        Me.RadioButton62.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton62.Name = "RadioButton62"
        Me.RadioButton62.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton62.TabIndex = 1
        Me.RadioButton62.TabStop = True
        Me.RadioButton62.Tag = "詳細_介護予防短期医療_送迎体制,varchar,50,2.対応可"
        Me.RadioButton62.Text = "2.対応可"
        Me.RadioButton62.UseVisualStyleBackColor = True
        '
        'RadioButton63
        '
        Me.RadioButton63.AutoSize = True
        Me.RadioButton63.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton63.Name = "RadioButton63"
        Me.RadioButton63.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton63.TabIndex = 0
        Me.RadioButton63.TabStop = True
        Me.RadioButton63.Tag = "詳細_介護予防短期医療_送迎体制,varchar,50,1.対応不可"
        Me.RadioButton63.Text = "1.対応不可"
        Me.RadioButton63.UseVisualStyleBackColor = True
        '
        'Panel24
        '
        Me.Panel24.Controls.Add(Me.RadioButton396)
        Me.Panel24.Controls.Add(Me.RadioButton64)
        Me.Panel24.Controls.Add(Me.RadioButton65)
        Me.Panel24.Controls.Add(Me.RadioButton66)
        Me.Panel24.Controls.Add(Me.RadioButton101)
        Me.Panel24.Controls.Add(Me.radio介護予防短期医療_夜間勤務条件_基準型)
        Me.Panel24.Location = New System.Drawing.Point(167, 15)
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Size = New System.Drawing.Size(444, 20)
        Me.Panel24.TabIndex = 9
        '
        'RadioButton396
        '
        Me.RadioButton396.AutoSize = True
        Me.RadioButton396.Location = New System.Drawing.Point(369, 3)
        Me.RadioButton396.Name = "RadioButton396"
        Me.RadioButton396.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton396.TabIndex = 5
        Me.RadioButton396.Tag = "詳細_介護予防短期医療_夜間勤務条件,varchar,25,6.加算型Ⅲ"
        Me.RadioButton396.Text = "6.加算型Ⅲ"
        Me.RadioButton396.UseVisualStyleBackColor = True
        '
        'RadioButton64
        '
        Me.RadioButton64.AutoSize = True
        Me.RadioButton64.Location = New System.Drawing.Point(302, 3)
        Me.RadioButton64.Name = "RadioButton64"
        Me.RadioButton64.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton64.TabIndex = 4
        Me.RadioButton64.Tag = "詳細_介護予防短期医療_夜間勤務条件,varchar,25,5.減算型"
        Me.RadioButton64.Text = "5.減算型"
        Me.RadioButton64.UseVisualStyleBackColor = True
        '
        'RadioButton65
        '
        Me.RadioButton65.AutoSize = True
        Me.RadioButton65.Location = New System.Drawing.Point(221, 3)
        Me.RadioButton65.Name = "RadioButton65"
        Me.RadioButton65.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton65.TabIndex = 3
        Me.RadioButton65.Tag = "詳細_介護予防短期医療_夜間勤務条件,varchar,25,4.加算型Ⅳ"
        Me.RadioButton65.Text = "4.加算型Ⅳ"
        Me.RadioButton65.UseVisualStyleBackColor = True
        '
        'RadioButton66
        '
        Me.RadioButton66.AutoSize = True
        Me.RadioButton66.Location = New System.Drawing.Point(146, 3)
        Me.RadioButton66.Name = "RadioButton66"
        Me.RadioButton66.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton66.TabIndex = 2
        Me.RadioButton66.Tag = "詳細_介護予防短期医療_夜間勤務条件,varchar,25,3.加算型Ⅱ"
        Me.RadioButton66.Text = "3.加算型Ⅱ"
        Me.RadioButton66.UseVisualStyleBackColor = True
        '
        'RadioButton101
        '
        Me.RadioButton101.AutoSize = True
        Me.RadioButton101.Location = New System.Drawing.Point(72, 3)
        Me.RadioButton101.Name = "RadioButton101"
        Me.RadioButton101.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton101.TabIndex = 1
        Me.RadioButton101.Tag = "詳細_介護予防短期医療_夜間勤務条件,varchar,25,2.加算型Ⅰ"
        Me.RadioButton101.Text = "2.加算型Ⅰ"
        Me.RadioButton101.UseVisualStyleBackColor = True
        '
        'radio介護予防短期医療_夜間勤務条件_基準型
        '
        Me.radio介護予防短期医療_夜間勤務条件_基準型.AutoSize = True
        Me.radio介護予防短期医療_夜間勤務条件_基準型.Checked = True
        Me.radio介護予防短期医療_夜間勤務条件_基準型.Location = New System.Drawing.Point(3, 3)
        Me.radio介護予防短期医療_夜間勤務条件_基準型.Name = "radio介護予防短期医療_夜間勤務条件_基準型"
        Me.radio介護予防短期医療_夜間勤務条件_基準型.Size = New System.Drawing.Size(67, 16)
        Me.radio介護予防短期医療_夜間勤務条件_基準型.TabIndex = 0
        Me.radio介護予防短期医療_夜間勤務条件_基準型.TabStop = True
        Me.radio介護予防短期医療_夜間勤務条件_基準型.Tag = "詳細_介護予防短期医療_夜間勤務条件,varchar,25,1.基準型"
        Me.radio介護予防短期医療_夜間勤務条件_基準型.Text = "1.基準型"
        Me.radio介護予防短期医療_夜間勤務条件_基準型.UseVisualStyleBackColor = True
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(16, 201)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(89, 12)
        Me.Label34.TabIndex = 8
        Me.Label34.Text = "特定診療費項目"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(16, 121)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(87, 12)
        Me.Label35.TabIndex = 7
        Me.Label35.Text = "医師の配置基準"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(16, 181)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(65, 12)
        Me.Label39.TabIndex = 5
        Me.Label39.Text = "療養食加算"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(16, 161)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(53, 12)
        Me.Label40.TabIndex = 4
        Me.Label40.Text = "送迎体制"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(16, 40)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(148, 12)
        Me.Label41.TabIndex = 2
        Me.Label41.Text = "職員の欠員による減算の状況"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(16, 20)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(101, 12)
        Me.Label42.TabIndex = 1
        Me.Label42.Text = "夜間勤務条件基準"
        '
        'grp24_予防短期入所
        '
        Me.grp24_予防短期入所.Controls.Add(Me.GroupBox19)
        Me.grp24_予防短期入所.Controls.Add(Me.GroupBox20)
        Me.grp24_予防短期入所.Controls.Add(Me.GroupBox21)
        Me.grp24_予防短期入所.Location = New System.Drawing.Point(3, 25)
        Me.grp24_予防短期入所.Name = "grp24_予防短期入所"
        Me.grp24_予防短期入所.Size = New System.Drawing.Size(915, 231)
        Me.grp24_予防短期入所.TabIndex = 103
        Me.grp24_予防短期入所.TabStop = False
        Me.grp24_予防短期入所.Text = "24.介護予防短期入所生活"
        '
        'GroupBox19
        '
        Me.GroupBox19.Controls.Add(Me.Label58)
        Me.GroupBox19.Controls.Add(Me.Label59)
        Me.GroupBox19.Controls.Add(Me.TextBox6)
        Me.GroupBox19.Controls.Add(Me.Label60)
        Me.GroupBox19.Controls.Add(Me.ComboBox1)
        Me.GroupBox19.Controls.Add(Me.Label61)
        Me.GroupBox19.Location = New System.Drawing.Point(5, 128)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Size = New System.Drawing.Size(253, 73)
        Me.GroupBox19.TabIndex = 23
        Me.GroupBox19.TabStop = False
        Me.GroupBox19.Text = "割引率・適用条件"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(20, 55)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(50, 12)
        Me.Label58.TabIndex = 17
        Me.Label58.Text = "（コメント）"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(111, 20)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(11, 12)
        Me.Label59.TabIndex = 16
        Me.Label59.Text = "%"
        '
        'TextBox6
        '
        Me.TextBox6.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox6.Location = New System.Drawing.Point(75, 15)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(33, 19)
        Me.TextBox6.TabIndex = 15
        Me.TextBox6.Tag = "種類24_割引_介護予防短期生活,varchar,10"
        Me.TextBox6.Text = "12.34"
        Me.TextBox6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(16, 20)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(41, 12)
        Me.Label60.TabIndex = 13
        Me.Label60.Text = "割引率"
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.ComboBox1.Location = New System.Drawing.Point(75, 35)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(161, 20)
        Me.ComboBox1.TabIndex = 12
        Me.ComboBox1.Tag = "種類24_コメント_介護予防短期生活,varchar,100"
        Me.ComboBox1.Text = "1.なし"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(16, 40)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(53, 12)
        Me.Label61.TabIndex = 11
        Me.Label61.Text = "適用条件"
        '
        'GroupBox20
        '
        Me.GroupBox20.Controls.Add(Me.radio介護予防短期生活_施設区分_4)
        Me.GroupBox20.Controls.Add(Me.radio介護予防短期生活_施設区分_3)
        Me.GroupBox20.Controls.Add(Me.radio介護予防短期生活_施設区分_2)
        Me.GroupBox20.Controls.Add(Me.radio介護予防短期生活_施設区分_1)
        Me.GroupBox20.Location = New System.Drawing.Point(5, 20)
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.Size = New System.Drawing.Size(175, 101)
        Me.GroupBox20.TabIndex = 22
        Me.GroupBox20.TabStop = False
        Me.GroupBox20.Text = "施設等の区分"
        '
        'radio介護予防短期生活_施設区分_4
        '
        Me.radio介護予防短期生活_施設区分_4.AutoSize = True
        Me.radio介護予防短期生活_施設区分_4.Location = New System.Drawing.Point(16, 80)
        Me.radio介護予防短期生活_施設区分_4.Name = "radio介護予防短期生活_施設区分_4"
        Me.radio介護予防短期生活_施設区分_4.Size = New System.Drawing.Size(155, 16)
        Me.radio介護予防短期生活_施設区分_4.TabIndex = 3
        Me.radio介護予防短期生活_施設区分_4.TabStop = True
        Me.radio介護予防短期生活_施設区分_4.Tag = "詳細_介護予防短期生活_施設区分,varchar,50,4.併設型ユニット型"
        Me.radio介護予防短期生活_施設区分_4.Text = "4.併設型・空床型ユニット型"
        Me.radio介護予防短期生活_施設区分_4.UseVisualStyleBackColor = True
        '
        'radio介護予防短期生活_施設区分_3
        '
        Me.radio介護予防短期生活_施設区分_3.AutoSize = True
        Me.radio介護予防短期生活_施設区分_3.Location = New System.Drawing.Point(16, 60)
        Me.radio介護予防短期生活_施設区分_3.Name = "radio介護予防短期生活_施設区分_3"
        Me.radio介護予防短期生活_施設区分_3.Size = New System.Drawing.Size(113, 16)
        Me.radio介護予防短期生活_施設区分_3.TabIndex = 2
        Me.radio介護予防短期生活_施設区分_3.TabStop = True
        Me.radio介護予防短期生活_施設区分_3.Tag = "詳細_介護予防短期生活_施設区分,varchar,50,3.単独型ユニット型"
        Me.radio介護予防短期生活_施設区分_3.Text = "3.単独型ユニット型"
        Me.radio介護予防短期生活_施設区分_3.UseVisualStyleBackColor = True
        '
        'radio介護予防短期生活_施設区分_2
        '
        Me.radio介護予防短期生活_施設区分_2.AutoSize = True
        Me.radio介護予防短期生活_施設区分_2.Location = New System.Drawing.Point(16, 40)
        Me.radio介護予防短期生活_施設区分_2.Name = "radio介護予防短期生活_施設区分_2"
        Me.radio介護予防短期生活_施設区分_2.Size = New System.Drawing.Size(109, 16)
        Me.radio介護予防短期生活_施設区分_2.TabIndex = 1
        Me.radio介護予防短期生活_施設区分_2.TabStop = True
        Me.radio介護予防短期生活_施設区分_2.Tag = "詳細_介護予防短期生活_施設区分,varchar,50,2.併設型"
        Me.radio介護予防短期生活_施設区分_2.Text = "2.併設型・空床型"
        Me.radio介護予防短期生活_施設区分_2.UseVisualStyleBackColor = True
        '
        'radio介護予防短期生活_施設区分_1
        '
        Me.radio介護予防短期生活_施設区分_1.AutoSize = True
        Me.radio介護予防短期生活_施設区分_1.Location = New System.Drawing.Point(16, 20)
        Me.radio介護予防短期生活_施設区分_1.Name = "radio介護予防短期生活_施設区分_1"
        Me.radio介護予防短期生活_施設区分_1.Size = New System.Drawing.Size(67, 16)
        Me.radio介護予防短期生活_施設区分_1.TabIndex = 0
        Me.radio介護予防短期生活_施設区分_1.TabStop = True
        Me.radio介護予防短期生活_施設区分_1.Tag = "詳細_介護予防短期生活_施設区分,varchar,50,1.単独型"
        Me.radio介護予防短期生活_施設区分_1.Text = "1.単独型"
        Me.radio介護予防短期生活_施設区分_1.UseVisualStyleBackColor = True
        '
        'GroupBox21
        '
        Me.GroupBox21.Controls.Add(Me.Panel208)
        Me.GroupBox21.Controls.Add(Me.Label338)
        Me.GroupBox21.Controls.Add(Me.Panel164)
        Me.GroupBox21.Controls.Add(Me.Label259)
        Me.GroupBox21.Controls.Add(Me.Panel47)
        Me.GroupBox21.Controls.Add(Me.Label64)
        Me.GroupBox21.Controls.Add(Me.Panel163)
        Me.GroupBox21.Controls.Add(Me.Label258)
        Me.GroupBox21.Controls.Add(Me.Panel43)
        Me.GroupBox21.Controls.Add(Me.Label62)
        Me.GroupBox21.Controls.Add(Me.Panel44)
        Me.GroupBox21.Controls.Add(Me.Panel48)
        Me.GroupBox21.Controls.Add(Me.Panel49)
        Me.GroupBox21.Controls.Add(Me.Panel50)
        Me.GroupBox21.Controls.Add(Me.Label63)
        Me.GroupBox21.Controls.Add(Me.Label65)
        Me.GroupBox21.Controls.Add(Me.Label66)
        Me.GroupBox21.Controls.Add(Me.Label68)
        Me.GroupBox21.Location = New System.Drawing.Point(275, 20)
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.Size = New System.Drawing.Size(634, 200)
        Me.GroupBox21.TabIndex = 21
        Me.GroupBox21.TabStop = False
        Me.GroupBox21.Text = "その他該当する体制等"
        '
        'Panel208
        '
        Me.Panel208.Controls.Add(Me.RadioButton488)
        Me.Panel208.Controls.Add(Me.RadioButton489)
        Me.Panel208.Controls.Add(Me.RadioButton490)
        Me.Panel208.Controls.Add(Me.RadioButton491)
        Me.Panel208.Location = New System.Drawing.Point(178, 175)
        Me.Panel208.Name = "Panel208"
        Me.Panel208.Size = New System.Drawing.Size(347, 20)
        Me.Panel208.TabIndex = 70
        '
        'RadioButton488
        '
        Me.RadioButton488.AutoSize = True
        Me.RadioButton488.Location = New System.Drawing.Point(272, 3)
        Me.RadioButton488.Name = "RadioButton488"
        Me.RadioButton488.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton488.TabIndex = 8
        Me.RadioButton488.TabStop = True
        Me.RadioButton488.Tag = "詳細_介護予防短期生活_介護職員処遇改善加算,varchar,10,4.加算Ⅲ"
        Me.RadioButton488.Text = "4.加算Ⅲ"
        Me.RadioButton488.UseVisualStyleBackColor = True
        '
        'RadioButton489
        '
        Me.RadioButton489.AutoSize = True
        Me.RadioButton489.Location = New System.Drawing.Point(183, 3)
        Me.RadioButton489.Name = "RadioButton489"
        Me.RadioButton489.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton489.TabIndex = 7
        Me.RadioButton489.TabStop = True
        Me.RadioButton489.Tag = "詳細_介護予防短期生活_介護職員処遇改善加算,varchar,10,3.加算Ⅱ"
        Me.RadioButton489.Text = "3.加算Ⅱ"
        Me.RadioButton489.UseVisualStyleBackColor = True
        '
        'RadioButton490
        '
        Me.RadioButton490.AutoSize = True
        Me.RadioButton490.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton490.Name = "RadioButton490"
        Me.RadioButton490.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton490.TabIndex = 6
        Me.RadioButton490.TabStop = True
        Me.RadioButton490.Tag = "詳細_介護予防短期生活_介護職員処遇改善加算,varchar,10,2.加算Ⅰ"
        Me.RadioButton490.Text = "2.加算Ⅰ"
        Me.RadioButton490.UseVisualStyleBackColor = True
        '
        'RadioButton491
        '
        Me.RadioButton491.AutoSize = True
        Me.RadioButton491.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton491.Name = "RadioButton491"
        Me.RadioButton491.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton491.TabIndex = 5
        Me.RadioButton491.TabStop = True
        Me.RadioButton491.Tag = "詳細_介護予防短期生活_介護職員処遇改善加算,varchar,10,1.なし"
        Me.RadioButton491.Text = "1.なし"
        Me.RadioButton491.UseVisualStyleBackColor = True
        '
        'Label338
        '
        Me.Label338.AutoSize = True
        Me.Label338.Location = New System.Drawing.Point(16, 179)
        Me.Label338.Name = "Label338"
        Me.Label338.Size = New System.Drawing.Size(125, 12)
        Me.Label338.TabIndex = 69
        Me.Label338.Text = "介護職員処遇改善加算"
        '
        'Panel164
        '
        Me.Panel164.Controls.Add(Me.RadioButton372)
        Me.Panel164.Controls.Add(Me.RadioButton373)
        Me.Panel164.Location = New System.Drawing.Point(178, 95)
        Me.Panel164.Name = "Panel164"
    End Sub

End Class
