Partial Class f簡易アセスメント
    Inherits System.Windows.Forms.Form

    '注意: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        '
        'RadioButton94
        '
        Me.RadioButton94.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton94.TabIndex = 1
        Me.RadioButton94.TabStop = True
        Me.RadioButton94.Tag = "参加意欲,varchar,10,なし"
        Me.RadioButton94.Text = "なし"
        Me.RadioButton94.UseVisualStyleBackColor = True
        '
        'RadioButton95
        '
        Me.RadioButton95.AutoSize = True
        Me.RadioButton95.ForeColor = System.Drawing.Color.Black
        Me.RadioButton95.Location = New System.Drawing.Point(5, 1)
        Me.RadioButton95.Name = "RadioButton95"
        Me.RadioButton95.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton95.TabIndex = 0
        Me.RadioButton95.TabStop = True
        Me.RadioButton95.Tag = "参加意欲,varchar,10,あり"
        Me.RadioButton95.Text = "あり"
        Me.RadioButton95.UseVisualStyleBackColor = True
        '
        'Panel142
        '
        Me.Panel142.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel142.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel142.Controls.Add(Me.RadioButton96)
        Me.Panel142.Controls.Add(Me.RadioButton97)
        Me.Panel142.Location = New System.Drawing.Point(121, 16)
        Me.Panel142.Name = "Panel142"
        Me.Panel142.Size = New System.Drawing.Size(322, 22)
        Me.Panel142.TabIndex = 1
        '
        'RadioButton96
        '
        Me.RadioButton96.AutoSize = True
        Me.RadioButton96.ForeColor = System.Drawing.Color.Black
        Me.RadioButton96.Location = New System.Drawing.Point(100, 3)
        Me.RadioButton96.Name = "RadioButton96"
        Me.RadioButton96.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton96.TabIndex = 1
        Me.RadioButton96.TabStop = True
        Me.RadioButton96.Tag = "社会活動参加,varchar,10,なし"
        Me.RadioButton96.Text = "なし"
        Me.RadioButton96.UseVisualStyleBackColor = True
        '
        'RadioButton97
        '
        Me.RadioButton97.AutoSize = True
        Me.RadioButton97.ForeColor = System.Drawing.Color.Black
        Me.RadioButton97.Location = New System.Drawing.Point(5, 3)
        Me.RadioButton97.Name = "RadioButton97"
        Me.RadioButton97.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton97.TabIndex = 0
        Me.RadioButton97.TabStop = True
        Me.RadioButton97.Tag = "社会活動参加,varchar,10,あり"
        Me.RadioButton97.Text = "あり"
        Me.RadioButton97.UseVisualStyleBackColor = True
        '
        'GroupBox25
        '
        Me.GroupBox25.Controls.Add(Me.Label64)
        Me.GroupBox25.Controls.Add(Me.Panel20)
        Me.GroupBox25.Controls.Add(Me.Panel17)
        Me.GroupBox25.Controls.Add(Me.Panel119)
        Me.GroupBox25.Controls.Add(Me.Panel123)
        Me.GroupBox25.Controls.Add(Me.Panel127)
        Me.GroupBox25.Controls.Add(Me.Panel18)
        Me.GroupBox25.Controls.Add(Me.Panel118)
        Me.GroupBox25.Controls.Add(Me.Panel122)
        Me.GroupBox25.Controls.Add(Me.Panel126)
        Me.GroupBox25.ForeColor = System.Drawing.Color.Black
        Me.GroupBox25.Location = New System.Drawing.Point(4, 615)
        Me.GroupBox25.Name = "GroupBox25"
        Me.GroupBox25.Size = New System.Drawing.Size(440, 126)
        Me.GroupBox25.TabIndex = 7
        Me.GroupBox25.TabStop = False
        Me.GroupBox25.Text = "コミュニケーション"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.ForeColor = System.Drawing.Color.Black
        Me.Label64.Location = New System.Drawing.Point(275, 100)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(41, 12)
        Me.Label64.TabIndex = 8
        Me.Label64.Text = "補聴器"
        '
        'Panel20
        '
        Me.Panel20.Controls.Add(Me.Label66)
        Me.Panel20.Location = New System.Drawing.Point(6, 93)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(75, 26)
        Me.Panel20.TabIndex = 6
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.ForeColor = System.Drawing.Color.Black
        Me.Label66.Location = New System.Drawing.Point(2, 5)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(29, 12)
        Me.Label66.TabIndex = 0
        Me.Label66.Text = "聴力"
        '
        'Panel17
        '
        Me.Panel17.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel17.Controls.Add(Me.RadioButton61)
        Me.Panel17.Controls.Add(Me.RadioButton62)
        Me.Panel17.Location = New System.Drawing.Point(322, 96)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(105, 22)
        Me.Panel17.TabIndex = 9
        '
        'RadioButton61
        '
        Me.RadioButton61.AutoSize = True
        Me.RadioButton61.ForeColor = System.Drawing.Color.Black
        Me.RadioButton61.Location = New System.Drawing.Point(60, 2)
        Me.RadioButton61.Name = "RadioButton61"
        Me.RadioButton61.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton61.TabIndex = 1
        Me.RadioButton61.TabStop = True
        Me.RadioButton61.Tag = "補聴器,varchar,10,無"
        Me.RadioButton61.Text = "無"
        Me.RadioButton61.UseVisualStyleBackColor = True
        '
        'RadioButton62
        '
        Me.RadioButton62.AutoSize = True
        Me.RadioButton62.ForeColor = System.Drawing.Color.Black
        Me.RadioButton62.Location = New System.Drawing.Point(6, 2)
        Me.RadioButton62.Name = "RadioButton62"
        Me.RadioButton62.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton62.TabIndex = 0
        Me.RadioButton62.TabStop = True
        Me.RadioButton62.Tag = "補聴器,varchar,10,有"
        Me.RadioButton62.Text = "有"
        Me.RadioButton62.UseVisualStyleBackColor = True
        '
        'Panel119
        '
        Me.Panel119.Controls.Add(Me.Label68)
        Me.Panel119.Location = New System.Drawing.Point(6, 68)
        Me.Panel119.Name = "Panel119"
        Me.Panel119.Size = New System.Drawing.Size(75, 26)
        Me.Panel119.TabIndex = 4
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.ForeColor = System.Drawing.Color.Black
        Me.Label68.Location = New System.Drawing.Point(3, 5)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(29, 12)
        Me.Label68.TabIndex = 0
        Me.Label68.Text = "視力"
        '
        'Panel123
        '
        Me.Panel123.Controls.Add(Me.Label70)
        Me.Panel123.Location = New System.Drawing.Point(6, 44)
        Me.Panel123.Name = "Panel123"
        Me.Panel123.Size = New System.Drawing.Size(75, 24)
        Me.Panel123.TabIndex = 2
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.ForeColor = System.Drawing.Color.Black
        Me.Label70.Location = New System.Drawing.Point(2, 6)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(65, 12)
        Me.Label70.TabIndex = 0
        Me.Label70.Text = "他者の理解"
        '
        'Panel127
        '
        Me.Panel127.Controls.Add(Me.Label72)
        Me.Panel127.Location = New System.Drawing.Point(5, 18)
        Me.Panel127.Name = "Panel127"
        Me.Panel127.Size = New System.Drawing.Size(76, 26)
        Me.Panel127.TabIndex = 0
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.ForeColor = System.Drawing.Color.Black
        Me.Label72.Location = New System.Drawing.Point(2, 5)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(65, 12)
        Me.Label72.TabIndex = 0
        Me.Label72.Text = "意思の伝達"
        '
        'Panel18
        '
        Me.Panel18.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel18.Controls.Add(Me.RadioButton63)
        Me.Panel18.Controls.Add(Me.RadioButton64)
        Me.Panel18.Location = New System.Drawing.Point(81, 95)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(191, 26)
        Me.Panel18.TabIndex = 7
        '
        'RadioButton63
        '
        Me.RadioButton63.AutoSize = True
        Me.RadioButton63.ForeColor = System.Drawing.Color.Black
        Me.RadioButton63.Location = New System.Drawing.Point(111, 3)
        Me.RadioButton63.Name = "RadioButton63"
        Me.RadioButton63.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton63.TabIndex = 1
        Me.RadioButton63.TabStop = True
        Me.RadioButton63.Tag = "聴力,varchar,10,問題あり"
        Me.RadioButton63.Text = "問題あり"
        Me.RadioButton63.UseVisualStyleBackColor = True
        '
        'RadioButton64
        '
        Me.RadioButton64.AutoSize = True
        Me.RadioButton64.ForeColor = System.Drawing.Color.Black
        Me.RadioButton64.Location = New System.Drawing.Point(17, 3)
        Me.RadioButton64.Name = "RadioButton64"
        Me.RadioButton64.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton64.TabIndex = 0
        Me.RadioButton64.TabStop = True
        Me.RadioButton64.Tag = "聴力,varchar,10,問題なし"
        Me.RadioButton64.Text = "問題なし"
        Me.RadioButton64.UseVisualStyleBackColor = True
        '
        'Panel118
        '
        Me.Panel118.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel118.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel118.Controls.Add(Me.RadioButton84)
        Me.Panel118.Controls.Add(Me.RadioButton85)
        Me.Panel118.Location = New System.Drawing.Point(81, 68)
        Me.Panel118.Name = "Panel118"
        Me.Panel118.Size = New System.Drawing.Size(347, 27)
        Me.Panel118.TabIndex = 5
        '
        'RadioButton84
        '
        Me.RadioButton84.AutoSize = True
        Me.RadioButton84.ForeColor = System.Drawing.Color.Black
        Me.RadioButton84.Location = New System.Drawing.Point(111, 3)
        Me.RadioButton84.Name = "RadioButton84"
        Me.RadioButton84.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton84.TabIndex = 1
        Me.RadioButton84.TabStop = True
        Me.RadioButton84.Tag = "視力,varchar,10,問題あり"
        Me.RadioButton84.Text = "問題あり"
        Me.RadioButton84.UseVisualStyleBackColor = True
        '
        'RadioButton85
        '
        Me.RadioButton85.AutoSize = True
        Me.RadioButton85.ForeColor = System.Drawing.Color.Black
        Me.RadioButton85.Location = New System.Drawing.Point(17, 3)
        Me.RadioButton85.Name = "RadioButton85"
        Me.RadioButton85.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton85.TabIndex = 0
        Me.RadioButton85.TabStop = True
        Me.RadioButton85.Tag = "視力,varchar,10,問題なし"
        Me.RadioButton85.Text = "問題なし"
        Me.RadioButton85.UseVisualStyleBackColor = True
        '
        'Panel122
        '
        Me.Panel122.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel122.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel122.Controls.Add(Me.RadioButton86)
        Me.Panel122.Controls.Add(Me.RadioButton87)
        Me.Panel122.Location = New System.Drawing.Point(81, 44)
        Me.Panel122.Name = "Panel122"
        Me.Panel122.Size = New System.Drawing.Size(347, 24)
        Me.Panel122.TabIndex = 3
        '
        'RadioButton86
        '
        Me.RadioButton86.AutoSize = True
        Me.RadioButton86.ForeColor = System.Drawing.Color.Black
        Me.RadioButton86.Location = New System.Drawing.Point(111, 2)
        Me.RadioButton86.Name = "RadioButton86"
        Me.RadioButton86.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton86.TabIndex = 1
        Me.RadioButton86.TabStop = True
        Me.RadioButton86.Tag = "他者の理解,varchar,10,問題あり"
        Me.RadioButton86.Text = "問題あり"
        Me.RadioButton86.UseVisualStyleBackColor = True
        '
        'RadioButton87
        '
        Me.RadioButton87.AutoSize = True
        Me.RadioButton87.ForeColor = System.Drawing.Color.Black
        Me.RadioButton87.Location = New System.Drawing.Point(17, 3)
        Me.RadioButton87.Name = "RadioButton87"
        Me.RadioButton87.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton87.TabIndex = 0
        Me.RadioButton87.TabStop = True
        Me.RadioButton87.Tag = "他者の理解,varchar,10,問題なし"
        Me.RadioButton87.Text = "問題なし"
        Me.RadioButton87.UseVisualStyleBackColor = True
        '
        'Panel126
        '
        Me.Panel126.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel126.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel126.Controls.Add(Me.RadioButton88)
        Me.Panel126.Controls.Add(Me.RadioButton89)
        Me.Panel126.Location = New System.Drawing.Point(81, 18)
        Me.Panel126.Name = "Panel126"
        Me.Panel126.Size = New System.Drawing.Size(347, 26)
        Me.Panel126.TabIndex = 1
        '
        'RadioButton88
        '
        Me.RadioButton88.AutoSize = True
        Me.RadioButton88.ForeColor = System.Drawing.Color.Black
        Me.RadioButton88.Location = New System.Drawing.Point(111, 3)
        Me.RadioButton88.Name = "RadioButton88"
        Me.RadioButton88.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton88.TabIndex = 1
        Me.RadioButton88.TabStop = True
        Me.RadioButton88.Tag = "意思の伝達,varchar,10,問題あり"
        Me.RadioButton88.Text = "問題あり"
        Me.RadioButton88.UseVisualStyleBackColor = True
        '
        'RadioButton89
        '
        Me.RadioButton89.AutoSize = True
        Me.RadioButton89.ForeColor = System.Drawing.Color.Black
        Me.RadioButton89.Location = New System.Drawing.Point(17, 3)
        Me.RadioButton89.Name = "RadioButton89"
        Me.RadioButton89.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton89.TabIndex = 0
        Me.RadioButton89.TabStop = True
        Me.RadioButton89.Tag = "意思の伝達,varchar,10,問題なし"
        Me.RadioButton89.Text = "問題なし"
        Me.RadioButton89.UseVisualStyleBackColor = True
        '
        'GroupBox26
        '
        Me.GroupBox26.Controls.Add(Me.Label82)
        Me.GroupBox26.Controls.Add(Me.Panel23)
        Me.GroupBox26.Controls.Add(Me.Panel22)
        Me.GroupBox26.Controls.Add(Me.Label88)
        Me.GroupBox26.Controls.Add(Me.Label84)
        Me.GroupBox26.Controls.Add(Me.Panel52)
        Me.GroupBox26.ForeColor = System.Drawing.Color.Black
        Me.GroupBox26.Location = New System.Drawing.Point(451, 511)
        Me.GroupBox26.Name = "GroupBox26"
        Me.GroupBox26.Size = New System.Drawing.Size(470, 186)
        Me.GroupBox26.TabIndex = 9
        Me.GroupBox26.TabStop = False
        Me.GroupBox26.Text = "認知"
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.ForeColor = System.Drawing.Color.Black
        Me.Label82.Location = New System.Drawing.Point(6, 161)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(53, 12)
        Me.Label82.TabIndex = 4
        Me.Label82.Text = "言語理解"
        '
        'Panel23
        '
        Me.Panel23.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel23.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel23.Controls.Add(Me.TextBox19)
        Me.Panel23.Controls.Add(Me.Label85)
        Me.Panel23.Controls.Add(Me.RadioButton69)
        Me.Panel23.Controls.Add(Me.RadioButton67)
        Me.Panel23.Controls.Add(Me.RadioButton71)
        Me.Panel23.Controls.Add(Me.Label86)
        Me.Panel23.Controls.Add(Me.RadioButton70)
        Me.Panel23.Controls.Add(Me.RadioButton68)
        Me.Panel23.Controls.Add(Me.CheckBox7)
        Me.Panel23.Controls.Add(Me.CheckBox1)
        Me.Panel23.Location = New System.Drawing.Point(60, 67)
        Me.Panel23.Name = "Panel23"
        Me.Panel23.Size = New System.Drawing.Size(401, 85)
        Me.Panel23.TabIndex = 3
        '
        'TextBox19
        '
        Me.TextBox19.Location = New System.Drawing.Point(141, 43)
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.Size = New System.Drawing.Size(245, 19)
        Me.TextBox19.TabIndex = 5
        Me.TextBox19.Tag = "精神状態_その他_テキスト,varchar,40"
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.ForeColor = System.Drawing.Color.Black
        Me.Label85.Location = New System.Drawing.Point(-3, 49)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(17, 12)
        Me.Label85.TabIndex = 2
        Me.Label85.Text = "（"
        '
        'RadioButton69
        '
        Me.RadioButton69.AutoSize = True
        Me.RadioButton69.ForeColor = System.Drawing.Color.Black
        Me.RadioButton69.Location = New System.Drawing.Point(9, 8)
        Me.RadioButton69.Name = "RadioButton69"
        Me.RadioButton69.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton69.TabIndex = 0
        Me.RadioButton69.TabStop = True
        Me.RadioButton69.Tag = "精神状態,varchar,10,なし"
        Me.RadioButton69.Text = "なし"
        Me.RadioButton69.UseVisualStyleBackColor = True
        '
        'RadioButton67
        '
        Me.RadioButton67.AutoSize = True
        Me.RadioButton67.ForeColor = System.Drawing.Color.Black
        Me.RadioButton67.Location = New System.Drawing.Point(281, 64)
        Me.RadioButton67.Name = "RadioButton67"
        Me.RadioButton67.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton67.TabIndex = 9
        Me.RadioButton67.TabStop = True
        Me.RadioButton67.Tag = "精神状態,varchar,10,せん妄"
        Me.RadioButton67.Text = "せん妄"
        Me.RadioButton67.UseVisualStyleBackColor = True
        '
        'RadioButton71
        '
        Me.RadioButton71.AutoSize = True
        Me.RadioButton71.ForeColor = System.Drawing.Color.Black
        Me.RadioButton71.Location = New System.Drawing.Point(9, 27)
        Me.RadioButton71.Name = "RadioButton71"
        Me.RadioButton71.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton71.TabIndex = 1
        Me.RadioButton71.TabStop = True
        Me.RadioButton71.Tag = "精神状態,varchar,10,妄想"
        Me.RadioButton71.Text = "妄想"
        Me.RadioButton71.UseVisualStyleBackColor = True
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.ForeColor = System.Drawing.Color.Black
        Me.Label86.Location = New System.Drawing.Point(388, 48)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(17, 12)
        Me.Label86.TabIndex = 6
        Me.Label86.Text = "）"
        '
        'RadioButton70
        '
        Me.RadioButton70.AutoSize = True
        Me.RadioButton70.ForeColor = System.Drawing.Color.Black
        Me.RadioButton70.Location = New System.Drawing.Point(88, 64)
        Me.RadioButton70.Name = "RadioButton70"
        Me.RadioButton70.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton70.TabIndex = 7
        Me.RadioButton70.TabStop = True
        Me.RadioButton70.Tag = "精神状態,varchar,10,幻覚"
        Me.RadioButton70.Text = "幻覚"
        Me.RadioButton70.UseVisualStyleBackColor = True
        '
        'RadioButton68
        '
        Me.RadioButton68.AutoSize = True
        Me.RadioButton68.ForeColor = System.Drawing.Color.Black
        Me.RadioButton68.Location = New System.Drawing.Point(183, 64)
        Me.RadioButton68.Name = "RadioButton68"
        Me.RadioButton68.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton68.TabIndex = 8
        Me.RadioButton68.TabStop = True
        Me.RadioButton68.Tag = "精神状態,varchar,10,興奮"
        Me.RadioButton68.Text = "興奮"
        Me.RadioButton68.UseVisualStyleBackColor = True
        '
        'CheckBox7
        '
        Me.CheckBox7.AutoSize = True
        Me.CheckBox7.ForeColor = System.Drawing.Color.Black
        Me.CheckBox7.Location = New System.Drawing.Point(84, 46)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(60, 16)
        Me.CheckBox7.TabIndex = 4
        Me.CheckBox7.Tag = "精神状態_その他"
        Me.CheckBox7.Text = "その他"
        Me.CheckBox7.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.ForeColor = System.Drawing.Color.Black
        Me.CheckBox1.Location = New System.Drawing.Point(15, 47)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(72, 16)
        Me.CheckBox1.TabIndex = 3
        Me.CheckBox1.Tag = "物取られ"
        Me.CheckBox1.Text = "物取られ"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Panel22
        '
        Me.Panel22.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel22.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel22.Controls.Add(Me.Label87)
        Me.Panel22.Controls.Add(Me.RadioButton72)
        Me.Panel22.Controls.Add(Me.TextBox20)
        Me.Panel22.Controls.Add(Me.RadioButton73)
        Me.Panel22.Location = New System.Drawing.Point(60, 13)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(401, 52)
        Me.Panel22.TabIndex = 1
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.ForeColor = System.Drawing.Color.Black
        Me.Label87.Location = New System.Drawing.Point(381, 30)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(17, 12)
        Me.Label87.TabIndex = 3
        Me.Label87.Text = "）"
        '
        'RadioButton72
        '
        Me.RadioButton72.AutoSize = True
        Me.RadioButton72.ForeColor = System.Drawing.Color.Black
        Me.RadioButton72.Location = New System.Drawing.Point(8, 28)
        Me.RadioButton72.Name = "RadioButton72"
        Me.RadioButton72.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton72.TabIndex = 1
        Me.RadioButton72.TabStop = True
        Me.RadioButton72.Tag = "物忘れ,varchar,10,あり"
        Me.RadioButton72.Text = "あり（"
        Me.RadioButton72.UseVisualStyleBackColor = True
        '
        'TextBox20
        '
        Me.TextBox20.Location = New System.Drawing.Point(69, 27)
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.Size = New System.Drawing.Size(307, 19)
        Me.TextBox20.TabIndex = 2
        Me.TextBox20.Tag = "物忘れ_テキスト,varchar,50"
        '
        'RadioButton73
        '
        Me.RadioButton73.AutoSize = True
        Me.RadioButton73.ForeColor = System.Drawing.Color.Black
        Me.RadioButton73.Location = New System.Drawing.Point(8, 5)
        Me.RadioButton73.Name = "RadioButton73"
        Me.RadioButton73.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton73.TabIndex = 0
        Me.RadioButton73.TabStop = True
        Me.RadioButton73.Tag = "物忘れ,varchar,10,なし"
        Me.RadioButton73.Text = "なし"
        Me.RadioButton73.UseVisualStyleBackColor = True
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.ForeColor = System.Drawing.Color.Black
        Me.Label88.Location = New System.Drawing.Point(6, 96)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(53, 12)
        Me.Label88.TabIndex = 2
        Me.Label88.Text = "精神症状"
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.ForeColor = System.Drawing.Color.Black
        Me.Label84.Location = New System.Drawing.Point(13, 33)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(41, 12)
        Me.Label84.TabIndex = 0
        Me.Label84.Text = "物忘れ"
        '
        'Panel52
        '
        Me.Panel52.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel52.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel52.Controls.Add(Me.RadioButton65)
        Me.Panel52.Controls.Add(Me.RadioButton66)
        Me.Panel52.Location = New System.Drawing.Point(60, 154)
        Me.Panel52.Name = "Panel52"
        Me.Panel52.Size = New System.Drawing.Size(401, 24)
        Me.Panel52.TabIndex = 5
        '
        'RadioButton65
        '
        Me.RadioButton65.AutoSize = True
        Me.RadioButton65.ForeColor = System.Drawing.Color.Black
        Me.RadioButton65.Location = New System.Drawing.Point(124, 3)
        Me.RadioButton65.Name = "RadioButton65"
        Me.RadioButton65.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton65.TabIndex = 1
        Me.RadioButton65.TabStop = True
        Me.RadioButton65.Tag = "言語理解,varchar,10,問題あり"
        Me.RadioButton65.Text = "問題あり"
        Me.RadioButton65.UseVisualStyleBackColor = True
        '
        'RadioButton66
        '
        Me.RadioButton66.AutoSize = True
        Me.RadioButton66.ForeColor = System.Drawing.Color.Black
        Me.RadioButton66.Location = New System.Drawing.Point(5, 3)
        Me.RadioButton66.Name = "RadioButton66"
        Me.RadioButton66.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton66.TabIndex = 0
        Me.RadioButton66.TabStop = True
        Me.RadioButton66.Tag = "言語理解,varchar,10,問題なし"
        Me.RadioButton66.Text = "問題なし"
        Me.RadioButton66.UseVisualStyleBackColor = True
        '
        'GroupBox27
        '
        Me.GroupBox27.Controls.Add(Me.Panel25)
        Me.GroupBox27.Controls.Add(Me.Panel113)
        Me.GroupBox27.Controls.Add(Me.Panel109)
        Me.GroupBox27.Controls.Add(Me.Panel24)
        Me.GroupBox27.Controls.Add(Me.Panel110)
        Me.GroupBox27.Controls.Add(Me.Panel108)
        Me.GroupBox27.Controls.Add(Me.Panel105)
        Me.GroupBox27.Controls.Add(Me.Panel104)
        Me.GroupBox27.Controls.Add(Me.Panel101)
        Me.GroupBox27.Controls.Add(Me.Panel59)
        Me.GroupBox27.Controls.Add(Me.Panel100)
        Me.GroupBox27.Controls.Add(Me.Panel60)
        Me.GroupBox27.Controls.Add(Me.Panel97)
        Me.GroupBox27.Controls.Add(Me.Panel88)
        Me.GroupBox27.Controls.Add(Me.Panel96)
        Me.GroupBox27.Controls.Add(Me.Panel89)
        Me.GroupBox27.Controls.Add(Me.Panel93)
        Me.GroupBox27.Controls.Add(Me.Panel92)
        Me.GroupBox27.ForeColor = System.Drawing.Color.Black
        Me.GroupBox27.Location = New System.Drawing.Point(451, 229)
        Me.GroupBox27.Name = "GroupBox27"
        Me.GroupBox27.Size = New System.Drawing.Size(457, 275)
        Me.GroupBox27.TabIndex = 8
        Me.GroupBox27.TabStop = False
        Me.GroupBox27.Text = "ＩＡＤＬ"
        '
        'Panel25
        '
        Me.Panel25.Controls.Add(Me.Label94)
        Me.Panel25.Location = New System.Drawing.Point(7, 230)
        Me.Panel25.Name = "Panel25"
        Me.Panel25.Size = New System.Drawing.Size(75, 40)
        Me.Panel25.TabIndex = 16
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.ForeColor = System.Drawing.Color.Black
        Me.Label94.Location = New System.Drawing.Point(7, 5)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(65, 24)
        Me.Label94.TabIndex = 0
        Me.Label94.Text = "交通機関の" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "利用" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Panel113
        '
        Me.Panel113.Controls.Add(Me.Label90)
        Me.Panel113.Location = New System.Drawing.Point(7, 18)
        Me.Panel113.Name = "Panel113"
        Me.Panel113.Size = New System.Drawing.Size(75, 26)
        Me.Panel113.TabIndex = 0
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.ForeColor = System.Drawing.Color.Black
        Me.Label90.Location = New System.Drawing.Point(7, 5)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(29, 12)
        Me.Label90.TabIndex = 0
        Me.Label90.Text = "調理"
        '
        'Panel109
        '
        Me.Panel109.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel109.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel109.Controls.Add(Me.RadioButton81)
        Me.Panel109.Controls.Add(Me.RadioButton82)
        Me.Panel109.Controls.Add(Me.RadioButton83)
        Me.Panel109.Location = New System.Drawing.Point(82, 18)
        Me.Panel109.Name = "Panel109"
        Me.Panel109.Size = New System.Drawing.Size(363, 26)
        Me.Panel109.TabIndex = 1
        '
        'RadioButton81
        '
        Me.RadioButton81.AutoSize = True
        Me.RadioButton81.ForeColor = System.Drawing.Color.Black
        Me.RadioButton81.Location = New System.Drawing.Point(194, 3)
        Me.RadioButton81.Name = "RadioButton81"
        Me.RadioButton81.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton81.TabIndex = 2
        Me.RadioButton81.TabStop = True
        Me.RadioButton81.Tag = "調理,varchar,10,全介助"
        Me.RadioButton81.Text = "全介助"
        Me.RadioButton81.UseVisualStyleBackColor = True
        '
        'RadioButton82
        '
        Me.RadioButton82.AutoSize = True
        Me.RadioButton82.ForeColor = System.Drawing.Color.Black
        Me.RadioButton82.Location = New System.Drawing.Point(94, 3)
        Me.RadioButton82.Name = "RadioButton82"
        Me.RadioButton82.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton82.TabIndex = 1
        Me.RadioButton82.TabStop = True
        Me.RadioButton82.Tag = "調理,varchar,10,一部介助"
        Me.RadioButton82.Text = "一部介助"
        Me.RadioButton82.UseVisualStyleBackColor = True
        '
        'RadioButton83
        '
        Me.RadioButton83.AutoSize = True
        Me.RadioButton83.ForeColor = System.Drawing.Color.Black
        Me.RadioButton83.Location = New System.Drawing.Point(17, 3)
        Me.RadioButton83.Name = "RadioButton83"
        Me.RadioButton83.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton83.TabIndex = 0
        Me.RadioButton83.TabStop = True
        Me.RadioButton83.Tag = "調理,varchar,10,自立"
        Me.RadioButton83.Text = "自立"
        Me.RadioButton83.UseVisualStyleBackColor = True
        '
        'Panel24
        '
        Me.Panel24.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel24.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel24.Controls.Add(Me.RadioButton74)
        Me.Panel24.Controls.Add(Me.RadioButton75)
        Me.Panel24.Controls.Add(Me.RadioButton76)
        Me.Panel24.Location = New System.Drawing.Point(82, 230)
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Size = New System.Drawing.Size(363, 40)
        Me.Panel24.TabIndex = 17
        '
        'RadioButton74
        '
        Me.RadioButton74.AutoSize = True
        Me.RadioButton74.ForeColor = System.Drawing.Color.Black
        Me.RadioButton74.Location = New System.Drawing.Point(193, 12)
        Me.RadioButton74.Name = "RadioButton74"
        Me.RadioButton74.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton74.TabIndex = 2
        Me.RadioButton74.TabStop = True
        Me.RadioButton74.Tag = "交通機関,varchar,10,全介助"
        Me.RadioButton74.Text = "全介助"
        Me.RadioButton74.UseVisualStyleBackColor = True
        '
        'RadioButton75
        '
        Me.RadioButton75.AutoSize = True
        Me.RadioButton75.ForeColor = System.Drawing.Color.Black
        Me.RadioButton75.Location = New System.Drawing.Point(16, 12)
        Me.RadioButton75.Name = "RadioButton75"
        Me.RadioButton75.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton75.TabIndex = 0
        Me.RadioButton75.TabStop = True
        Me.RadioButton75.Tag = "交通機関,varchar,10,自立"
        Me.RadioButton75.Text = "自立"
        Me.RadioButton75.UseVisualStyleBackColor = True
        '
        'RadioButton76
        '
        Me.RadioButton76.AutoSize = True
        Me.RadioButton76.ForeColor = System.Drawing.Color.Black
        Me.RadioButton76.Location = New System.Drawing.Point(93, 12)
        Me.RadioButton76.Name = "RadioButton76"
        Me.RadioButton76.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton76.TabIndex = 1
        Me.RadioButton76.TabStop = True
        Me.RadioButton76.Tag = "交通機関,varchar,10,一部介助"
        Me.RadioButton76.Text = "一部介助"
        Me.RadioButton76.UseVisualStyleBackColor = True
        '
        'Panel110
        '
        Me.Panel110.Controls.Add(Me.Label93)
        Me.Panel110.Location = New System.Drawing.Point(7, 44)
        Me.Panel110.Name = "Panel110"
        Me.Panel110.Size = New System.Drawing.Size(75, 25)
        Me.Panel110.TabIndex = 2
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.ForeColor = System.Drawing.Color.Black
        Me.Label93.Location = New System.Drawing.Point(7, 5)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(29, 12)
        Me.Label93.TabIndex = 0
        Me.Label93.Text = "掃除"
        '
        'Panel108
        '
        Me.Panel108.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel108.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel108.Controls.Add(Me.RadioButton78)
        Me.Panel108.Controls.Add(Me.RadioButton79)
        Me.Panel108.Controls.Add(Me.RadioButton80)
        Me.Panel108.Location = New System.Drawing.Point(82, 44)
        Me.Panel108.Name = "Panel108"
        Me.Panel108.Size = New System.Drawing.Size(363, 25)
        Me.Panel108.TabIndex = 3
        '
        'RadioButton78
        '
        Me.RadioButton78.AutoSize = True
        Me.RadioButton78.ForeColor = System.Drawing.Color.Black
        Me.RadioButton78.Location = New System.Drawing.Point(194, 3)
        Me.RadioButton78.Name = "RadioButton78"
        Me.RadioButton78.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton78.TabIndex = 2
        Me.RadioButton78.TabStop = True
        Me.RadioButton78.Tag = "掃除,varchar,10,全介助"
        Me.RadioButton78.Text = "全介助"
        Me.RadioButton78.UseVisualStyleBackColor = True
        '
        'RadioButton79
        '
        Me.RadioButton79.AutoSize = True
        Me.RadioButton79.ForeColor = System.Drawing.Color.Black
        Me.RadioButton79.Location = New System.Drawing.Point(94, 3)
        Me.RadioButton79.Name = "RadioButton79"
        Me.RadioButton79.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton79.TabIndex = 1
        Me.RadioButton79.TabStop = True
        Me.RadioButton79.Tag = "掃除,varchar,10,一部介助"
        Me.RadioButton79.Text = "一部介助"
        Me.RadioButton79.UseVisualStyleBackColor = True
        '
        'RadioButton80
        '
        Me.RadioButton80.AutoSize = True
        Me.RadioButton80.ForeColor = System.Drawing.Color.Black
        Me.RadioButton80.Location = New System.Drawing.Point(17, 3)
        Me.RadioButton80.Name = "RadioButton80"
        Me.RadioButton80.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton80.TabIndex = 0
        Me.RadioButton80.TabStop = True
        Me.RadioButton80.Tag = "掃除,varchar,10,自立"
        Me.RadioButton80.Text = "自立"
        Me.RadioButton80.UseVisualStyleBackColor = True
        '
        'Panel105
        '
        Me.Panel105.Controls.Add(Me.Label96)
        Me.Panel105.Location = New System.Drawing.Point(7, 69)
        Me.Panel105.Name = "Panel105"
        Me.Panel105.Size = New System.Drawing.Size(75, 27)
        Me.Panel105.TabIndex = 4
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.ForeColor = System.Drawing.Color.Black
        Me.Label96.Location = New System.Drawing.Point(7, 5)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(29, 12)
        Me.Label96.TabIndex = 0
        Me.Label96.Text = "洗濯"
        '
        'Panel104
        '
        Me.Panel104.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel104.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel104.Controls.Add(Me.RadioButton77)
        Me.Panel104.Controls.Add(Me.RadioButton98)
        Me.Panel104.Controls.Add(Me.RadioButton99)
        Me.Panel104.Location = New System.Drawing.Point(82, 69)
        Me.Panel104.Name = "Panel104"
        Me.Panel104.Size = New System.Drawing.Size(363, 27)
        Me.Panel104.TabIndex = 5
        '
        'RadioButton77
        '
        Me.RadioButton77.AutoSize = True
        Me.RadioButton77.ForeColor = System.Drawing.Color.Black
        Me.RadioButton77.Location = New System.Drawing.Point(194, 3)
        Me.RadioButton77.Name = "RadioButton77"
        Me.RadioButton77.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton77.TabIndex = 2
        Me.RadioButton77.TabStop = True
        Me.RadioButton77.Tag = "洗濯,varchar,10,全介助"
        Me.RadioButton77.Text = "全介助"
        Me.RadioButton77.UseVisualStyleBackColor = True
        '
        'RadioButton98
        '
        Me.RadioButton98.AutoSize = True
        Me.RadioButton98.ForeColor = System.Drawing.Color.Black
        Me.RadioButton98.Location = New System.Drawing.Point(94, 3)
        Me.RadioButton98.Name = "RadioButton98"
        Me.RadioButton98.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton98.TabIndex = 1
        Me.RadioButton98.TabStop = True
        Me.RadioButton98.Tag = "洗濯,varchar,10,一部介助"
        Me.RadioButton98.Text = "一部介助"
        Me.RadioButton98.UseVisualStyleBackColor = True
        '
        'RadioButton99
        '
        Me.RadioButton99.AutoSize = True
        Me.RadioButton99.ForeColor = System.Drawing.Color.Black
        Me.RadioButton99.Location = New System.Drawing.Point(17, 3)
        Me.RadioButton99.Name = "RadioButton99"
        Me.RadioButton99.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton99.TabIndex = 0
        Me.RadioButton99.TabStop = True
        Me.RadioButton99.Tag = "洗濯,varchar,10,自立"
        Me.RadioButton99.Text = "自立"
        Me.RadioButton99.UseVisualStyleBackColor = True
        '
        'Panel101
        '
        Me.Panel101.Controls.Add(Me.Label98)
        Me.Panel101.Location = New System.Drawing.Point(7, 96)
        Me.Panel101.Name = "Panel101"
        Me.Panel101.Size = New System.Drawing.Size(75, 26)
        Me.Panel101.TabIndex = 6
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.ForeColor = System.Drawing.Color.Black
        Me.Label98.Location = New System.Drawing.Point(7, 5)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(41, 12)
        Me.Label98.TabIndex = 0
        Me.Label98.Text = "買い物"
        '
        'Panel59
        '
        Me.Panel59.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel59.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel59.Controls.Add(Me.RadioButton100)
        Me.Panel59.Controls.Add(Me.RadioButton101)
        Me.Panel59.Controls.Add(Me.RadioButton102)
        Me.Panel59.Location = New System.Drawing.Point(82, 203)
        Me.Panel59.Name = "Panel59"
        Me.Panel59.Size = New System.Drawing.Size(363, 26)
        Me.Panel59.TabIndex = 15
        '
        'RadioButton100
        '
        Me.RadioButton100.AutoSize = True
        Me.RadioButton100.ForeColor = System.Drawing.Color.Black
        Me.RadioButton100.Location = New System.Drawing.Point(194, 3)
        Me.RadioButton100.Name = "RadioButton100"
        Me.RadioButton100.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton100.TabIndex = 2
        Me.RadioButton100.TabStop = True
        Me.RadioButton100.Tag = "電話の利用,varchar,10,全介助"
        Me.RadioButton100.Text = "全介助"
        Me.RadioButton100.UseVisualStyleBackColor = True
        '
        'RadioButton101
        '
        Me.RadioButton101.AutoSize = True
        Me.RadioButton101.ForeColor = System.Drawing.Color.Black
        Me.RadioButton101.Location = New System.Drawing.Point(94, 3)
        Me.RadioButton101.Name = "RadioButton101"
        Me.RadioButton101.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton101.TabIndex = 1
        Me.RadioButton101.TabStop = True
        Me.RadioButton101.Tag = "電話の利用,varchar,10,一部介助"
        Me.RadioButton101.Text = "一部介助"
        Me.RadioButton101.UseVisualStyleBackColor = True
        '
        'RadioButton102
        '
        Me.RadioButton102.AutoSize = True
        Me.RadioButton102.ForeColor = System.Drawing.Color.Black
        Me.RadioButton102.Location = New System.Drawing.Point(17, 3)
        Me.RadioButton102.Name = "RadioButton102"
        Me.RadioButton102.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton102.TabIndex = 0
        Me.RadioButton102.TabStop = True
        Me.RadioButton102.Tag = "電話の利用,varchar,10,自立"
        Me.RadioButton102.Text = "自立"
        Me.RadioButton102.UseVisualStyleBackColor = True
        '
        'Panel100
        '
        Me.Panel100.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel100.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel100.Controls.Add(Me.RadioButton103)
        Me.Panel100.Controls.Add(Me.RadioButton104)
        Me.Panel100.Controls.Add(Me.RadioButton105)
        Me.Panel100.Location = New System.Drawing.Point(82, 96)
        Me.Panel100.Name = "Panel100"
        Me.Panel100.Size = New System.Drawing.Size(363, 26)
        Me.Panel100.TabIndex = 7
        '
        'RadioButton103
        '
        Me.RadioButton103.AutoSize = True
        Me.RadioButton103.ForeColor = System.Drawing.Color.Black
        Me.RadioButton103.Location = New System.Drawing.Point(194, 3)
        Me.RadioButton103.Name = "RadioButton103"
        Me.RadioButton103.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton103.TabIndex = 2
        Me.RadioButton103.TabStop = True
        Me.RadioButton103.Tag = "買物,varchar,10,全介助"
        Me.RadioButton103.Text = "全介助"
        Me.RadioButton103.UseVisualStyleBackColor = True
        '
        'RadioButton104
        '
        Me.RadioButton104.AutoSize = True
        Me.RadioButton104.ForeColor = System.Drawing.Color.Black
        Me.RadioButton104.Location = New System.Drawing.Point(94, 3)
        Me.RadioButton104.Name = "RadioButton104"
        Me.RadioButton104.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton104.TabIndex = 1
        Me.RadioButton104.TabStop = True
        Me.RadioButton104.Tag = "買物,varchar,10,一部介助"
        Me.RadioButton104.Text = "一部介助"
        Me.RadioButton104.UseVisualStyleBackColor = True
        '
        'RadioButton105
        '
        Me.RadioButton105.AutoSize = True
        Me.RadioButton105.ForeColor = System.Drawing.Color.Black
        Me.RadioButton105.Location = New System.Drawing.Point(17, 3)
        Me.RadioButton105.Name = "RadioButton105"
        Me.RadioButton105.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton105.TabIndex = 0
        Me.RadioButton105.TabStop = True
        Me.RadioButton105.Tag = "買物,varchar,10,自立"
        Me.RadioButton105.Text = "自立"
        Me.RadioButton105.UseVisualStyleBackColor = True
        '
        'Panel60
        '
        Me.Panel60.Controls.Add(Me.Label100)
        Me.Panel60.Location = New System.Drawing.Point(7, 203)
        Me.Panel60.Name = "Panel60"
        Me.Panel60.Size = New System.Drawing.Size(75, 26)
        Me.Panel60.TabIndex = 14
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.ForeColor = System.Drawing.Color.Black
        Me.Label100.Location = New System.Drawing.Point(7, 5)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(65, 12)
        Me.Label100.TabIndex = 0
        Me.Label100.Text = "電話の利用"
        '
        'Panel97
        '
        Me.Panel97.Controls.Add(Me.Label102)
        Me.Panel97.Location = New System.Drawing.Point(7, 123)
        Me.Panel97.Name = "Panel97"
        Me.Panel97.Size = New System.Drawing.Size(75, 25)
        Me.Panel97.TabIndex = 8
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.ForeColor = System.Drawing.Color.Black
        Me.Label102.Location = New System.Drawing.Point(7, 5)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(65, 12)
        Me.Label102.TabIndex = 0
        Me.Label102.Text = "読書・新聞"
        '
        'Panel88
        '
        Me.Panel88.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel88.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel88.Controls.Add(Me.RadioButton106)
        Me.Panel88.Controls.Add(Me.RadioButton107)
        Me.Panel88.Controls.Add(Me.RadioButton108)
        Me.Panel88.Location = New System.Drawing.Point(82, 176)
        Me.Panel88.Name = "Panel88"
        Me.Panel88.Size = New System.Drawing.Size(363, 27)
        Me.Panel88.TabIndex = 13
        '
        'RadioButton106
        '
        Me.RadioButton106.AutoSize = True
        Me.RadioButton106.ForeColor = System.Drawing.Color.Black
        Me.RadioButton106.Location = New System.Drawing.Point(194, 3)
        Me.RadioButton106.Name = "RadioButton106"
        Me.RadioButton106.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton106.TabIndex = 2
        Me.RadioButton106.TabStop = True
        Me.RadioButton106.Tag = "服薬管理,varchar,10,全介助"
        Me.RadioButton106.Text = "全介助"
        Me.RadioButton106.UseVisualStyleBackColor = True
        '
        'RadioButton107
        '
        Me.RadioButton107.AutoSize = True
        Me.RadioButton107.ForeColor = System.Drawing.Color.Black
        Me.RadioButton107.Location = New System.Drawing.Point(94, 3)
        Me.RadioButton107.Name = "RadioButton107"
        Me.RadioButton107.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton107.TabIndex = 1
        Me.RadioButton107.TabStop = True
        Me.RadioButton107.Tag = "服薬管理,varchar,10,一部介助"
        Me.RadioButton107.Text = "一部介助"
        Me.RadioButton107.UseVisualStyleBackColor = True
        '
        'RadioButton108
        '
        Me.RadioButton108.AutoSize = True
        Me.RadioButton108.ForeColor = System.Drawing.Color.Black
        Me.RadioButton108.Location = New System.Drawing.Point(17, 3)
        Me.RadioButton108.Name = "RadioButton108"
        Me.RadioButton108.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton108.TabIndex = 0
        Me.RadioButton108.TabStop = True
        Me.RadioButton108.Tag = "服薬管理,varchar,10,自立"
        Me.RadioButton108.Text = "自立"
        Me.RadioButton108.UseVisualStyleBackColor = True
        '
        'Panel96
        '
        Me.Panel96.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel96.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel96.Controls.Add(Me.RadioButton109)
        Me.Panel96.Controls.Add(Me.RadioButton110)
        Me.Panel96.Controls.Add(Me.RadioButton111)
        Me.Panel96.Location = New System.Drawing.Point(82, 123)
        Me.Panel96.Name = "Panel96"
        Me.Panel96.Size = New System.Drawing.Size(363, 26)
        Me.Panel96.TabIndex = 9
        '
        'RadioButton109
        '
        Me.RadioButton109.AutoSize = True
        Me.RadioButton109.ForeColor = System.Drawing.Color.Black
        Me.RadioButton109.Location = New System.Drawing.Point(194, 3)
        Me.RadioButton109.Name = "RadioButton109"
        Me.RadioButton109.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton109.TabIndex = 2
        Me.RadioButton109.TabStop = True
        Me.RadioButton109.Tag = "読書,varchar,10,全介助"
        Me.RadioButton109.Text = "全介助"
        Me.RadioButton109.UseVisualStyleBackColor = True
        '
        'RadioButton110
        '
        Me.RadioButton110.AutoSize = True
        Me.RadioButton110.ForeColor = System.Drawing.Color.Black
        Me.RadioButton110.Location = New System.Drawing.Point(94, 3)
        Me.RadioButton110.Name = "RadioButton110"
        Me.RadioButton110.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton110.TabIndex = 1
        Me.RadioButton110.TabStop = True
        Me.RadioButton110.Tag = "読書,varchar,10,一部介助"
        Me.RadioButton110.Text = "一部介助"
        Me.RadioButton110.UseVisualStyleBackColor = True
        '
        'RadioButton111
        '
        Me.RadioButton111.AutoSize = True
        Me.RadioButton111.ForeColor = System.Drawing.Color.Black
        Me.RadioButton111.Location = New System.Drawing.Point(17, 3)
        Me.RadioButton111.Name = "RadioButton111"
        Me.RadioButton111.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton111.TabIndex = 0
        Me.RadioButton111.TabStop = True
        Me.RadioButton111.Tag = "読書,varchar,10,自立"
        Me.RadioButton111.Text = "自立"
        Me.RadioButton111.UseVisualStyleBackColor = True
        '
        'Panel89
        '
        Me.Panel89.Controls.Add(Me.Label104)
        Me.Panel89.Location = New System.Drawing.Point(7, 176)
        Me.Panel89.Name = "Panel89"
        Me.Panel89.Size = New System.Drawing.Size(75, 27)
        Me.Panel89.TabIndex = 12
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.ForeColor = System.Drawing.Color.Black
        Me.Label104.Location = New System.Drawing.Point(7, 5)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(53, 12)
        Me.Label104.TabIndex = 0
        Me.Label104.Text = "服薬管理"
        '
        'Panel93
        '
        Me.Panel93.Controls.Add(Me.Label106)
        Me.Panel93.Location = New System.Drawing.Point(7, 150)
        Me.Panel93.Name = "Panel93"
        Me.Panel93.Size = New System.Drawing.Size(75, 26)
    End Sub
End Class
