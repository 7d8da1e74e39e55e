Partial Class f利用者情報_認定調査票
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart9()
        Me.lbl_1段階加算_7.Size = New System.Drawing.Size(78, 18)
        Me.lbl_1段階加算_7.TabIndex = 158
        Me.lbl_1段階加算_7.Text = "7"
        Me.lbl_1段階加算_7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.AliceBlue
        Me.Label21.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label21.Location = New System.Drawing.Point(241, 6)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(78, 18)
        Me.Label21.TabIndex = 157
        Me.Label21.Text = "1段階加算"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.AliceBlue
        Me.Label19.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label19.Location = New System.Drawing.Point(126, 6)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(111, 18)
        Me.Label19.TabIndex = 156
        Me.Label19.Text = "スコア表"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.AliceBlue
        Me.Label17.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label17.Location = New System.Drawing.Point(6, 6)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(111, 18)
        Me.Label17.TabIndex = 155
        Me.Label17.Text = "加算前状態区分"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblスコア表2
        '
        Me.lblスコア表2.BackColor = System.Drawing.Color.White
        Me.lblスコア表2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblスコア表2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblスコア表2.Location = New System.Drawing.Point(126, 96)
        Me.lblスコア表2.Name = "lblスコア表2"
        Me.lblスコア表2.Size = New System.Drawing.Size(111, 18)
        Me.lblスコア表2.TabIndex = 154
        Me.lblスコア表2.Text = "非該当"
        Me.lblスコア表2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblスコア表1
        '
        Me.lblスコア表1.BackColor = System.Drawing.Color.White
        Me.lblスコア表1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblスコア表1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblスコア表1.Location = New System.Drawing.Point(126, 29)
        Me.lblスコア表1.Name = "lblスコア表1"
        Me.lblスコア表1.Size = New System.Drawing.Size(111, 63)
        Me.lblスコア表1.TabIndex = 153
        Me.lblスコア表1.Text = "非該当"
        Me.lblスコア表1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_加算前状態_要介護2
        '
        Me.lbl_加算前状態_要介護2.BackColor = System.Drawing.Color.White
        Me.lbl_加算前状態_要介護2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_加算前状態_要介護2.Location = New System.Drawing.Point(6, 96)
        Me.lbl_加算前状態_要介護2.Name = "lbl_加算前状態_要介護2"
        Me.lbl_加算前状態_要介護2.Size = New System.Drawing.Size(111, 18)
        Me.lbl_加算前状態_要介護2.TabIndex = 152
        Me.lbl_加算前状態_要介護2.Text = "要介護2"
        Me.lbl_加算前状態_要介護2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_加算前状態_要支援2
        '
        Me.lbl_加算前状態_要支援2.BackColor = System.Drawing.Color.White
        Me.lbl_加算前状態_要支援2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_加算前状態_要支援2.Location = New System.Drawing.Point(6, 74)
        Me.lbl_加算前状態_要支援2.Name = "lbl_加算前状態_要支援2"
        Me.lbl_加算前状態_要支援2.Size = New System.Drawing.Size(111, 18)
        Me.lbl_加算前状態_要支援2.TabIndex = 151
        Me.lbl_加算前状態_要支援2.Text = "要支援２・要介護１"
        Me.lbl_加算前状態_要支援2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_加算前状態_要支援1
        '
        Me.lbl_加算前状態_要支援1.BackColor = System.Drawing.Color.White
        Me.lbl_加算前状態_要支援1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_加算前状態_要支援1.Location = New System.Drawing.Point(6, 52)
        Me.lbl_加算前状態_要支援1.Name = "lbl_加算前状態_要支援1"
        Me.lbl_加算前状態_要支援1.Size = New System.Drawing.Size(111, 18)
        Me.lbl_加算前状態_要支援1.TabIndex = 150
        Me.lbl_加算前状態_要支援1.Text = "要支援1"
        Me.lbl_加算前状態_要支援1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_加算前状態_非該当
        '
        Me.lbl_加算前状態_非該当.BackColor = System.Drawing.Color.White
        Me.lbl_加算前状態_非該当.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_加算前状態_非該当.Location = New System.Drawing.Point(6, 29)
        Me.lbl_加算前状態_非該当.Name = "lbl_加算前状態_非該当"
        Me.lbl_加算前状態_非該当.Size = New System.Drawing.Size(111, 18)
        Me.lbl_加算前状態_非該当.TabIndex = 149
        Me.lbl_加算前状態_非該当.Text = "非該当"
        Me.lbl_加算前状態_非該当.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabPage14
        '
        Me.TabPage14.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.TabPage14.Controls.Add(Me.Label11)
        Me.TabPage14.Controls.Add(Me.Label7)
        Me.TabPage14.Controls.Add(Me.Label5)
        Me.TabPage14.Controls.Add(Me.lbl_給付区分_なし_Ⅱ)
        Me.TabPage14.Controls.Add(Me.lbl_給付区分_なし_自)
        Me.TabPage14.Controls.Add(Me.lbl給付区分_Ⅱ_Ⅱ)
        Me.TabPage14.Controls.Add(Me.lbl給付区分_自_自)
        Me.TabPage14.Controls.Add(Me.lbl給付区分_Ⅱ_自)
        Me.TabPage14.Controls.Add(Me.lbl給付区分_自_Ⅱ)
        Me.TabPage14.Controls.Add(Me.lbl安定性_給付区分)
        Me.TabPage14.Controls.Add(Me.lbl蓋然性_給付区分)
        Me.TabPage14.Controls.Add(Me.Label185)
        Me.TabPage14.Controls.Add(Me.Label186)
        Me.TabPage14.Controls.Add(Me.lbl蓋然性_値)
        Me.TabPage14.Controls.Add(Me.lbl安定性_値)
        Me.TabPage14.Controls.Add(Me.Label184)
        Me.TabPage14.Controls.Add(Me.Label183)
        Me.TabPage14.Controls.Add(Me.lbl_認_Ⅱ以上)
        Me.TabPage14.Controls.Add(Me.lbl_認_自立)
        Me.TabPage14.Controls.Add(Me.lbl_医_記載なし)
        Me.TabPage14.Controls.Add(Me.lbl_医_Ⅱ以上)
        Me.TabPage14.Controls.Add(Me.lbl_医_自立)
        Me.TabPage14.Location = New System.Drawing.Point(4, 22)
        Me.TabPage14.Name = "TabPage14"
        Me.TabPage14.Size = New System.Drawing.Size(551, 120)
        Me.TabPage14.TabIndex = 4
        Me.TabPage14.Text = "給付区分の評価"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(420, 78)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(17, 12)
        Me.Label11.TabIndex = 174
        Me.Label11.Text = "=>"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(420, 31)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(17, 12)
        Me.Label7.TabIndex = 173
        Me.Label7.Text = "=>"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.AliceBlue
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(7, 7)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(134, 37)
        Me.Label5.TabIndex = 172
        Me.Label5.Text = "認知症高齢者の" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "日常生活自立度"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_給付区分_なし_Ⅱ
        '
        Me.lbl_給付区分_なし_Ⅱ.BackColor = System.Drawing.Color.White
        Me.lbl_給付区分_なし_Ⅱ.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_給付区分_なし_Ⅱ.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_給付区分_なし_Ⅱ.Location = New System.Drawing.Point(241, 88)
        Me.lbl_給付区分_なし_Ⅱ.Name = "lbl_給付区分_なし_Ⅱ"
        Me.lbl_給付区分_なし_Ⅱ.Size = New System.Drawing.Size(97, 18)
        Me.lbl_給付区分_なし_Ⅱ.TabIndex = 171
        Me.lbl_給付区分_なし_Ⅱ.Text = "介護給付"
        Me.lbl_給付区分_なし_Ⅱ.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_給付区分_なし_自
        '
        Me.lbl_給付区分_なし_自.BackColor = System.Drawing.Color.White
        Me.lbl_給付区分_なし_自.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_給付区分_なし_自.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_給付区分_なし_自.Location = New System.Drawing.Point(143, 88)
        Me.lbl_給付区分_なし_自.Name = "lbl_給付区分_なし_自"
        Me.lbl_給付区分_なし_自.Size = New System.Drawing.Size(97, 18)
        Me.lbl_給付区分_なし_自.TabIndex = 170
        Me.lbl_給付区分_なし_自.Text = "Ｂにより評価"
        Me.lbl_給付区分_なし_自.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl給付区分_Ⅱ_Ⅱ
        '
        Me.lbl給付区分_Ⅱ_Ⅱ.BackColor = System.Drawing.Color.White
        Me.lbl給付区分_Ⅱ_Ⅱ.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl給付区分_Ⅱ_Ⅱ.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl給付区分_Ⅱ_Ⅱ.Location = New System.Drawing.Point(241, 67)
        Me.lbl給付区分_Ⅱ_Ⅱ.Name = "lbl給付区分_Ⅱ_Ⅱ"
        Me.lbl給付区分_Ⅱ_Ⅱ.Size = New System.Drawing.Size(97, 18)
        Me.lbl給付区分_Ⅱ_Ⅱ.TabIndex = 169
        Me.lbl給付区分_Ⅱ_Ⅱ.Text = "介護給付"
        Me.lbl給付区分_Ⅱ_Ⅱ.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl給付区分_自_自
        '
        Me.lbl給付区分_自_自.BackColor = System.Drawing.Color.White
        Me.lbl給付区分_自_自.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl給付区分_自_自.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl給付区分_自_自.Location = New System.Drawing.Point(143, 46)
        Me.lbl給付区分_自_自.Name = "lbl給付区分_自_自"
        Me.lbl給付区分_自_自.Size = New System.Drawing.Size(97, 18)
        Me.lbl給付区分_自_自.TabIndex = 168
        Me.lbl給付区分_自_自.Text = "Ｂにより評価"
        Me.lbl給付区分_自_自.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl給付区分_Ⅱ_自
        '
        Me.lbl給付区分_Ⅱ_自.BackColor = System.Drawing.Color.White
        Me.lbl給付区分_Ⅱ_自.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl給付区分_Ⅱ_自.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl給付区分_Ⅱ_自.Location = New System.Drawing.Point(143, 67)
        Me.lbl給付区分_Ⅱ_自.Name = "lbl給付区分_Ⅱ_自"
        Me.lbl給付区分_Ⅱ_自.Size = New System.Drawing.Size(97, 18)
        Me.lbl給付区分_Ⅱ_自.TabIndex = 167
        Me.lbl給付区分_Ⅱ_自.Text = "Ａにより評価"
        Me.lbl給付区分_Ⅱ_自.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl給付区分_自_Ⅱ
        '
        Me.lbl給付区分_自_Ⅱ.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl給付区分_自_Ⅱ.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl給付区分_自_Ⅱ.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl給付区分_自_Ⅱ.Location = New System.Drawing.Point(241, 46)
        Me.lbl給付区分_自_Ⅱ.Name = "lbl給付区分_自_Ⅱ"
        Me.lbl給付区分_自_Ⅱ.Size = New System.Drawing.Size(97, 18)
        Me.lbl給付区分_自_Ⅱ.TabIndex = 166
        Me.lbl給付区分_自_Ⅱ.Text = "Ａにより評価"
        Me.lbl給付区分_自_Ⅱ.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl安定性_給付区分
        '
        Me.lbl安定性_給付区分.BackColor = System.Drawing.Color.White
        Me.lbl安定性_給付区分.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl安定性_給付区分.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl安定性_給付区分.Location = New System.Drawing.Point(442, 75)
        Me.lbl安定性_給付区分.Name = "lbl安定性_給付区分"
        Me.lbl安定性_給付区分.Size = New System.Drawing.Size(86, 18)
        Me.lbl安定性_給付区分.TabIndex = 165
        Me.lbl安定性_給付区分.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl蓋然性_給付区分
        '
        Me.lbl蓋然性_給付区分.BackColor = System.Drawing.Color.White
        Me.lbl蓋然性_給付区分.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl蓋然性_給付区分.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl蓋然性_給付区分.Location = New System.Drawing.Point(442, 28)
        Me.lbl蓋然性_給付区分.Name = "lbl蓋然性_給付区分"
        Me.lbl蓋然性_給付区分.Size = New System.Drawing.Size(86, 18)
        Me.lbl蓋然性_給付区分.TabIndex = 164
        Me.lbl蓋然性_給付区分.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label185
        '
        Me.Label185.BackColor = System.Drawing.Color.AliceBlue
        Me.Label185.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label185.Location = New System.Drawing.Point(349, 54)
        Me.Label185.Name = "Label185"
        Me.Label185.Size = New System.Drawing.Size(196, 18)
        Me.Label185.TabIndex = 163
        Me.Label185.Text = "Ｂ.状態の安定性による給付区分の評価"
        Me.Label185.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label186
        '
        Me.Label186.BackColor = System.Drawing.Color.AliceBlue
        Me.Label186.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label186.Location = New System.Drawing.Point(349, 7)
        Me.Label186.Name = "Label186"
        Me.Label186.Size = New System.Drawing.Size(196, 18)
        Me.Label186.TabIndex = 162
        Me.Label186.Text = "Ａ.蓋然性による給付区分の評価"
        Me.Label186.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl蓋然性_値
        '
        Me.lbl蓋然性_値.BackColor = System.Drawing.Color.White
        Me.lbl蓋然性_値.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl蓋然性_値.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl蓋然性_値.Location = New System.Drawing.Point(349, 28)
        Me.lbl蓋然性_値.Name = "lbl蓋然性_値"
        Me.lbl蓋然性_値.Size = New System.Drawing.Size(63, 18)
        Me.lbl蓋然性_値.TabIndex = 148
        Me.lbl蓋然性_値.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl安定性_値
        '
        Me.lbl安定性_値.BackColor = System.Drawing.Color.White
        Me.lbl安定性_値.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl安定性_値.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl安定性_値.Location = New System.Drawing.Point(349, 75)
        Me.lbl安定性_値.Name = "lbl安定性_値"
        Me.lbl安定性_値.Size = New System.Drawing.Size(63, 18)
        Me.lbl安定性_値.TabIndex = 148
        Me.lbl安定性_値.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label184
        '
        Me.Label184.BackColor = System.Drawing.Color.AliceBlue
        Me.Label184.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label184.Location = New System.Drawing.Point(7, 46)
        Me.Label184.Name = "Label184"
        Me.Label184.Size = New System.Drawing.Size(48, 61)
        Me.Label184.TabIndex = 161
        Me.Label184.Text = "主治医意見書"
        Me.Label184.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label183
        '
        Me.Label183.BackColor = System.Drawing.Color.AliceBlue
        Me.Label183.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label183.Location = New System.Drawing.Point(144, 7)
        Me.Label183.Name = "Label183"
        Me.Label183.Size = New System.Drawing.Size(194, 17)
        Me.Label183.TabIndex = 160
        Me.Label183.Text = "認定調査結果"
        Me.Label183.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_認_Ⅱ以上
        '
        Me.lbl_認_Ⅱ以上.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_認_Ⅱ以上.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_認_Ⅱ以上.Location = New System.Drawing.Point(242, 26)
        Me.lbl_認_Ⅱ以上.Name = "lbl_認_Ⅱ以上"
        Me.lbl_認_Ⅱ以上.Size = New System.Drawing.Size(96, 18)
        Me.lbl_認_Ⅱ以上.TabIndex = 159
        Me.lbl_認_Ⅱ以上.Text = "Ⅱ以上"
        Me.lbl_認_Ⅱ以上.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_認_自立
        '
        Me.lbl_認_自立.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_認_自立.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_認_自立.Location = New System.Drawing.Point(144, 26)
        Me.lbl_認_自立.Name = "lbl_認_自立"
        Me.lbl_認_自立.Size = New System.Drawing.Size(96, 18)
        Me.lbl_認_自立.TabIndex = 158
        Me.lbl_認_自立.Text = "自立またはⅠ"
        Me.lbl_認_自立.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_医_記載なし
        '
        Me.lbl_医_記載なし.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_医_記載なし.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_医_記載なし.Location = New System.Drawing.Point(57, 88)
        Me.lbl_医_記載なし.Name = "lbl_医_記載なし"
        Me.lbl_医_記載なし.Size = New System.Drawing.Size(84, 19)
        Me.lbl_医_記載なし.TabIndex = 157
        Me.lbl_医_記載なし.Text = "記載なし"
        Me.lbl_医_記載なし.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_医_Ⅱ以上
        '
        Me.lbl_医_Ⅱ以上.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_医_Ⅱ以上.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_医_Ⅱ以上.Location = New System.Drawing.Point(57, 67)
        Me.lbl_医_Ⅱ以上.Name = "lbl_医_Ⅱ以上"
        Me.lbl_医_Ⅱ以上.Size = New System.Drawing.Size(84, 19)
        Me.lbl_医_Ⅱ以上.TabIndex = 156
        Me.lbl_医_Ⅱ以上.Text = "Ⅱ以上"
        Me.lbl_医_Ⅱ以上.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_医_自立
        '
        Me.lbl_医_自立.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_医_自立.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_医_自立.Location = New System.Drawing.Point(57, 46)
        Me.lbl_医_自立.Name = "lbl_医_自立"
        Me.lbl_医_自立.Size = New System.Drawing.Size(84, 19)
        Me.lbl_医_自立.TabIndex = 155
        Me.lbl_医_自立.Text = "自立またはⅠ"
        Me.lbl_医_自立.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'gbDebug中間評価
        '
        Me.gbDebug中間評価.Controls.Add(Me.cmbDebug麻痺)
        Me.gbDebug中間評価.Controls.Add(Me.Label175)
        Me.gbDebug中間評価.Controls.Add(Me.mtbDebug5社会生活)
        Me.gbDebug中間評価.Controls.Add(Me.Label178)
        Me.gbDebug中間評価.Controls.Add(Me.mtbDebug4精神行動)
        Me.gbDebug中間評価.Controls.Add(Me.Label174)
        Me.gbDebug中間評価.Controls.Add(Me.mtbDebug3認知機能)
        Me.gbDebug中間評価.Controls.Add(Me.Label9)
        Me.gbDebug中間評価.Controls.Add(Me.mtbDebug2生活機能)
        Me.gbDebug中間評価.Controls.Add(Me.Label2)
        Me.gbDebug中間評価.Controls.Add(Me.mtbDebug1身体起居)
        Me.gbDebug中間評価.Location = New System.Drawing.Point(300, 150)
        Me.gbDebug中間評価.Name = "gbDebug中間評価"
        Me.gbDebug中間評価.Size = New System.Drawing.Size(117, 110)
        Me.gbDebug中間評価.TabIndex = 156
        Me.gbDebug中間評価.TabStop = False
        Me.gbDebug中間評価.Text = "デバッグ用"
        '
        'cmbDebug麻痺
        '
        Me.cmbDebug麻痺.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDebug麻痺.FormattingEnabled = True
        Me.cmbDebug麻痺.Location = New System.Drawing.Point(10, 85)
        Me.cmbDebug麻痺.Name = "cmbDebug麻痺"
        Me.cmbDebug麻痺.Size = New System.Drawing.Size(101, 20)
        Me.cmbDebug麻痺.TabIndex = 165
        '
        'Label175
        '
        Me.Label175.AutoSize = True
        Me.Label175.Location = New System.Drawing.Point(46, 48)
        Me.Label175.Name = "Label175"
        Me.Label175.Size = New System.Drawing.Size(29, 12)
        Me.Label175.TabIndex = 164
        Me.Label175.Text = "社会"
        '
        'mtbDebug5社会生活
        '
        Me.mtbDebug5社会生活.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.mtbDebug5社会生活.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.mtbDebug5社会生活.Location = New System.Drawing.Point(45, 61)
        Me.mtbDebug5社会生活.Mask = "00.0"
        Me.mtbDebug5社会生活.Name = "mtbDebug5社会生活"
        Me.mtbDebug5社会生活.PromptChar = Global.Microsoft.VisualBasic.ChrW(48)
        Me.mtbDebug5社会生活.Size = New System.Drawing.Size(34, 19)
        Me.mtbDebug5社会生活.TabIndex = 163
        Me.mtbDebug5社会生活.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        '
        'Label178
        '
        Me.Label178.AutoSize = True
        Me.Label178.Location = New System.Drawing.Point(11, 48)
        Me.Label178.Name = "Label178"
        Me.Label178.Size = New System.Drawing.Size(29, 12)
        Me.Label178.TabIndex = 162
        Me.Label178.Text = "精神"
        '
        'mtbDebug4精神行動
        '
        Me.mtbDebug4精神行動.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.mtbDebug4精神行動.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.mtbDebug4精神行動.Location = New System.Drawing.Point(9, 61)
        Me.mtbDebug4精神行動.Mask = "00.0"
        Me.mtbDebug4精神行動.Name = "mtbDebug4精神行動"
        Me.mtbDebug4精神行動.PromptChar = Global.Microsoft.VisualBasic.ChrW(48)
        Me.mtbDebug4精神行動.Size = New System.Drawing.Size(34, 19)
        Me.mtbDebug4精神行動.TabIndex = 161
        Me.mtbDebug4精神行動.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        '
        'Label174
        '
        Me.Label174.AutoSize = True
        Me.Label174.Location = New System.Drawing.Point(80, 15)
        Me.Label174.Name = "Label174"
        Me.Label174.Size = New System.Drawing.Size(29, 12)
        Me.Label174.TabIndex = 160
        Me.Label174.Text = "認知"
        '
        'mtbDebug3認知機能
        '
        Me.mtbDebug3認知機能.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.mtbDebug3認知機能.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.mtbDebug3認知機能.Location = New System.Drawing.Point(78, 28)
        Me.mtbDebug3認知機能.Mask = "00.0"
        Me.mtbDebug3認知機能.Name = "mtbDebug3認知機能"
        Me.mtbDebug3認知機能.PromptChar = Global.Microsoft.VisualBasic.ChrW(48)
        Me.mtbDebug3認知機能.Size = New System.Drawing.Size(34, 19)
        Me.mtbDebug3認知機能.TabIndex = 159
        Me.mtbDebug3認知機能.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(46, 15)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(29, 12)
        Me.Label9.TabIndex = 158
        Me.Label9.Text = "生活"
        '
        'mtbDebug2生活機能
        '
        Me.mtbDebug2生活機能.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.mtbDebug2生活機能.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.mtbDebug2生活機能.Location = New System.Drawing.Point(43, 28)
        Me.mtbDebug2生活機能.Mask = "00.0"
        Me.mtbDebug2生活機能.Name = "mtbDebug2生活機能"
        Me.mtbDebug2生活機能.PromptChar = Global.Microsoft.VisualBasic.ChrW(48)
        Me.mtbDebug2生活機能.Size = New System.Drawing.Size(34, 19)
        Me.mtbDebug2生活機能.TabIndex = 157
        Me.mtbDebug2生活機能.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(11, 14)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(29, 12)
        Me.Label2.TabIndex = 156
        Me.Label2.Text = "身体"
        '
        'mtbDebug1身体起居
        '
        Me.mtbDebug1身体起居.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.mtbDebug1身体起居.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Insert
        Me.mtbDebug1身体起居.Location = New System.Drawing.Point(9, 28)
        Me.mtbDebug1身体起居.Mask = "00.0"
        Me.mtbDebug1身体起居.Name = "mtbDebug1身体起居"
        Me.mtbDebug1身体起居.PromptChar = Global.Microsoft.VisualBasic.ChrW(48)
        Me.mtbDebug1身体起居.Size = New System.Drawing.Size(34, 19)
        Me.mtbDebug1身体起居.TabIndex = 155
        Me.mtbDebug1身体起居.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        '
        'Label177
        '
        Me.Label177.BackColor = System.Drawing.Color.AliceBlue
        Me.Label177.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label177.Location = New System.Drawing.Point(13, 14)
        Me.Label177.Name = "Label177"
        Me.Label177.Size = New System.Drawing.Size(111, 30)
        Me.Label177.TabIndex = 148
        Me.Label177.Text = "要支援２・要介護１"
        Me.Label177.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pnl_Check_8
        '
        Me.Pnl_Check_8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Pnl_Check_8.Location = New System.Drawing.Point(779, 283)
        Me.Pnl_Check_8.Name = "Pnl_Check_8"
        Me.Pnl_Check_8.Size = New System.Drawing.Size(102, 1)
        Me.Pnl_Check_8.TabIndex = 163
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.Location = New System.Drawing.Point(40, 119)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(101, 12)
        Me.Label13.TabIndex = 164
        Me.Label13.Text = "一次判定結果　："
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.Location = New System.Drawing.Point(40, 135)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(101, 12)
        Me.Label14.TabIndex = 165
        Me.Label14.Text = "基準時間　　　："
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label15.Location = New System.Drawing.Point(64, 184)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(173, 12)
        Me.Label15.TabIndex = 166
        Me.Label15.Text = "認定調査結果　　　　　　　："
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label23.Location = New System.Drawing.Point(328, 119)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(53, 12)
        Me.Label23.TabIndex = 167
        Me.Label23.Text = "障害　："
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label25.Location = New System.Drawing.Point(328, 135)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(53, 12)
        Me.Label25.TabIndex = 168
        Me.Label25.Text = "認知症："
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(316, 102)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(103, 12)
        Me.Label27.TabIndex = 169
        Me.Label27.Text = "日常生活自立度"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.Location = New System.Drawing.Point(35, 152)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(369, 12)
        Me.Label29.TabIndex = 170
        Me.Label29.Text = "認知機能・状態の安定性の評価結果"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label167
        '
        Me.Label167.BackColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.Label167.ForeColor = System.Drawing.Color.Black
        Me.Label167.Location = New System.Drawing.Point(36, 102)
        Me.Label167.Name = "Label167"
        Me.Label167.Size = New System.Drawing.Size(157, 12)
        Me.Label167.TabIndex = 171
        Me.Label167.Text = "一次判定等"
        Me.Label167.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label168
        '
        Me.Label168.AutoSize = True
        Me.Label168.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label168.Location = New System.Drawing.Point(64, 200)
        Me.Label168.Name = "Label168"
        Me.Label168.Size = New System.Drawing.Size(173, 12)
        Me.Label168.TabIndex = 172
        Me.Label168.Text = "主治医意見書　　　　　　　："
        '
        'Label169
        '
        Me.Label169.AutoSize = True
        Me.Label169.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label169.Location = New System.Drawing.Point(47, 168)
        Me.Label169.Name = "Label169"
        Me.Label169.Size = New System.Drawing.Size(173, 12)
        Me.Label169.TabIndex = 173
        Me.Label169.Text = "認知症高齢者の日常生活自立度"
        '
        'Label170
        '
        Me.Label170.AutoSize = True
        Me.Label170.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label170.Location = New System.Drawing.Point(46, 216)
        Me.Label170.Name = "Label170"
        Me.Label170.Size = New System.Drawing.Size(191, 12)
        Me.Label170.TabIndex = 174
        Me.Label170.Text = "認知症自立度Ⅱ以上の蓋然性 　："
        '
        'Label172
        '
        Me.Label172.AutoSize = True
        Me.Label172.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label172.Location = New System.Drawing.Point(46, 248)
        Me.Label172.Name = "Label172"
        Me.Label172.Size = New System.Drawing.Size(191, 12)
        Me.Label172.TabIndex = 176
        Me.Label172.Text = "給付区分　　　　　 　　　　　："
        '
        'Label173
        '
        Me.Label173.AutoSize = True
        Me.Label173.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label173.Location = New System.Drawing.Point(46, 232)
        Me.Label173.Name = "Label173"
        Me.Label173.Size = New System.Drawing.Size(191, 12)
        Me.Label173.TabIndex = 175
        Me.Label173.Text = "状態の安定性　　　　 　　　　："
        '
        'lbl一次判定結果_認知あり
        '
        Me.lbl一次判定結果_認知あり.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl一次判定結果_認知あり.ForeColor = System.Drawing.Color.Blue
        Me.lbl一次判定結果_認知あり.Location = New System.Drawing.Point(197, 117)
        Me.lbl一次判定結果_認知あり.Name = "lbl一次判定結果_認知あり"
        Me.lbl一次判定結果_認知あり.Size = New System.Drawing.Size(114, 16)
        Me.lbl一次判定結果_認知あり.TabIndex = 177
        Me.lbl一次判定結果_認知あり.Text = "要介護１"
        Me.lbl一次判定結果_認知あり.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl基準時間_合計_認知あり
        '
        Me.lbl基準時間_合計_認知あり.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl基準時間_合計_認知あり.ForeColor = System.Drawing.Color.Blue
        Me.lbl基準時間_合計_認知あり.Location = New System.Drawing.Point(196, 135)
        Me.lbl基準時間_合計_認知あり.Name = "lbl基準時間_合計_認知あり"
        Me.lbl基準時間_合計_認知あり.Size = New System.Drawing.Size(114, 12)
        Me.lbl基準時間_合計_認知あり.TabIndex = 178
        Me.lbl基準時間_合計_認知あり.Text = "40.8分"
        Me.lbl基準時間_合計_認知あり.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl結果_日常生活自立度_認知
        '
        Me.lbl結果_日常生活自立度_認知.AutoSize = True
        Me.lbl結果_日常生活自立度_認知.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl結果_日常生活自立度_認知.ForeColor = System.Drawing.Color.Blue
        Me.lbl結果_日常生活自立度_認知.Location = New System.Drawing.Point(380, 135)
        Me.lbl結果_日常生活自立度_認知.Name = "lbl結果_日常生活自立度_認知"
        Me.lbl結果_日常生活自立度_認知.Size = New System.Drawing.Size(17, 12)
        Me.lbl結果_日常生活自立度_認知.TabIndex = 180
        Me.lbl結果_日常生活自立度_認知.Text = "Ⅰ"
        '
        'lbl結果_日常生活自立度_障害
        '
        Me.lbl結果_日常生活自立度_障害.AutoSize = True
        Me.lbl結果_日常生活自立度_障害.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl結果_日常生活自立度_障害.ForeColor = System.Drawing.Color.Blue
        Me.lbl結果_日常生活自立度_障害.Location = New System.Drawing.Point(380, 119)
        Me.lbl結果_日常生活自立度_障害.Name = "lbl結果_日常生活自立度_障害"
        Me.lbl結果_日常生活自立度_障害.Size = New System.Drawing.Size(29, 12)
        Me.lbl結果_日常生活自立度_障害.TabIndex = 179
        Me.lbl結果_日常生活自立度_障害.Text = "Ｊ２"
        '
        'lbl結果_自立度_認定
        '
        Me.lbl結果_自立度_認定.AutoSize = True
        Me.lbl結果_自立度_認定.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl結果_自立度_認定.ForeColor = System.Drawing.Color.Blue
        Me.lbl結果_自立度_認定.Location = New System.Drawing.Point(236, 184)
        Me.lbl結果_自立度_認定.Name = "lbl結果_自立度_認定"
        Me.lbl結果_自立度_認定.Size = New System.Drawing.Size(17, 12)
        Me.lbl結果_自立度_認定.TabIndex = 181
        Me.lbl結果_自立度_認定.Text = "Ⅰ"
        '
        'lbl結果_自立度_主治医
        '
        Me.lbl結果_自立度_主治医.AutoSize = True
        Me.lbl結果_自立度_主治医.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl結果_自立度_主治医.ForeColor = System.Drawing.Color.Blue
        Me.lbl結果_自立度_主治医.Location = New System.Drawing.Point(236, 200)
        Me.lbl結果_自立度_主治医.Name = "lbl結果_自立度_主治医"
        Me.lbl結果_自立度_主治医.Size = New System.Drawing.Size(29, 12)
        Me.lbl結果_自立度_主治医.TabIndex = 182
        Me.lbl結果_自立度_主治医.Text = "Ⅱａ"
        '
        'lbl結果_蓋然性
        '
        Me.lbl結果_蓋然性.AutoSize = True
        Me.lbl結果_蓋然性.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl結果_蓋然性.ForeColor = System.Drawing.Color.Blue
        Me.lbl結果_蓋然性.Location = New System.Drawing.Point(236, 216)
        Me.lbl結果_蓋然性.Name = "lbl結果_蓋然性"
        Me.lbl結果_蓋然性.Size = New System.Drawing.Size(41, 12)
        Me.lbl結果_蓋然性.TabIndex = 183
        Me.lbl結果_蓋然性.Text = "81.9％"
        '
        'lbl安定性
        '
        Me.lbl安定性.AutoSize = True
        Me.lbl安定性.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl安定性.ForeColor = System.Drawing.Color.Blue
        Me.lbl安定性.Location = New System.Drawing.Point(236, 232)
        Me.lbl安定性.Name = "lbl安定性"
        Me.lbl安定性.Size = New System.Drawing.Size(29, 12)
        Me.lbl安定性.TabIndex = 184
        Me.lbl安定性.Text = "安定"
        '
        'lbl給付区分
        '
        Me.lbl給付区分.AutoSize = True
        Me.lbl給付区分.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl給付区分.ForeColor = System.Drawing.Color.Blue
        Me.lbl給付区分.Location = New System.Drawing.Point(236, 248)
        Me.lbl給付区分.Name = "lbl給付区分"
        Me.lbl給付区分.Size = New System.Drawing.Size(53, 12)
        Me.lbl給付区分.TabIndex = 185
        Me.lbl給付区分.Text = "介護給付"
        '
        'lbl基準時間_合計_認知なし
        '
        Me.lbl基準時間_合計_認知なし.AutoSize = True
        Me.lbl基準時間_合計_認知なし.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl基準時間_合計_認知なし.ForeColor = System.Drawing.Color.Blue
        Me.lbl基準時間_合計_認知なし.Location = New System.Drawing.Point(140, 135)
        Me.lbl基準時間_合計_認知なし.Name = "lbl基準時間_合計_認知なし"
        Me.lbl基準時間_合計_認知なし.Size = New System.Drawing.Size(41, 12)
        Me.lbl基準時間_合計_認知なし.TabIndex = 187
        Me.lbl基準時間_合計_認知なし.Text = "40.8分"
        '
        'lbl一次判定結果_認知なし
        '
        Me.lbl一次判定結果_認知なし.AutoSize = True
        Me.lbl一次判定結果_認知なし.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl一次判定結果_認知なし.ForeColor = System.Drawing.Color.Blue
        Me.lbl一次判定結果_認知なし.Location = New System.Drawing.Point(139, 119)
        Me.lbl一次判定結果_認知なし.Name = "lbl一次判定結果_認知なし"
        Me.lbl一次判定結果_認知なし.Size = New System.Drawing.Size(53, 12)
        Me.lbl一次判定結果_認知なし.TabIndex = 186
        Me.lbl一次判定結果_認知なし.Text = "要介護１"
        '
        'Label179
        '
        Me.Label179.AutoSize = True
        Me.Label179.BackColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.Label179.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label179.Location = New System.Drawing.Point(197, 102)
        Me.Label179.Name = "Label179"
        Me.Label179.Size = New System.Drawing.Size(113, 12)
        Me.Label179.TabIndex = 188
        Me.Label179.Text = "(認知症加算を考慮)"
        Me.Label179.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'My利用者パネル1
        '
        Me.My利用者パネル1._MyIs他支援事業所 = False
        Me.My利用者パネル1._MyIs公費あり = False
        Me.My利用者パネル1._MyIs負担額減額あり = False
        Me.My利用者パネル1._MyMajorNo = en.タブボタン_番号.TOP画面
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
        Me.My利用者パネル1.TabIndex = 135
        '
        'f利用者情報_認定調査票
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1020, 667)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label179)
        Me.Controls.Add(Me.lbl基準時間_合計_認知なし)
        Me.Controls.Add(Me.lbl一次判定結果_認知なし)
        Me.Controls.Add(Me.gbDebug中間評価)
        Me.Controls.Add(Me.lbl給付区分)
        Me.Controls.Add(Me.lbl安定性)
        Me.Controls.Add(Me.lbl結果_蓋然性)
        Me.Controls.Add(Me.lbl結果_自立度_主治医)
        Me.Controls.Add(Me.lbl結果_自立度_認定)
        Me.Controls.Add(Me.lbl結果_日常生活自立度_認知)
        Me.Controls.Add(Me.lbl結果_日常生活自立度_障害)
        Me.Controls.Add(Me.lbl基準時間_合計_認知あり)
        Me.Controls.Add(Me.lbl一次判定結果_認知あり)
        Me.Controls.Add(Me.Label172)
        Me.Controls.Add(Me.Label173)
        Me.Controls.Add(Me.Label170)
        Me.Controls.Add(Me.Label169)
        Me.Controls.Add(Me.Label168)
        Me.Controls.Add(Me.Label167)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Pnl_Check_8)
        Me.Controls.Add(Me.TabControl2)
        Me.Controls.Add(Me.lblエラーコード)
        Me.Controls.Add(Me.Pnl_Check_7)
        Me.Controls.Add(Me.Pnl_Check_6)
        Me.Controls.Add(Me.Pnl_Check_5)
        Me.Controls.Add(Me.Pnl_Check_4)
        Me.Controls.Add(Me.Pnl_Check_3)
        Me.Controls.Add(Me.Pnl_Check_2)
        Me.Controls.Add(Me.Pnl_Check_1)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Label92)
        Me.Controls.Add(Me.btn削除)
        Me.Controls.Add(Me.cmb認定調査作成日)
        Me.Controls.Add(Me.btn印刷)
        Me.Controls.Add(Me.btn保存)
        Me.Controls.Add(Me.btn新規)
        Me.Controls.Add(Me.My利用者パネル1)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "f利用者情報_認定調査票"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "f利用者_基本画面"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.gb概況_特記事項_外.ResumeLayout(False)
        Me.gb概況_特記事項_内.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.gb1_11.ResumeLayout(False)
        Me.gb1_11.PerformLayout()
        Me.gb1_10.ResumeLayout(False)
        Me.gb1_10.PerformLayout()
        Me.gb1_9.ResumeLayout(False)
        Me.gb1_9.PerformLayout()
        Me.gb1_8.ResumeLayout(False)
        Me.gb1_8.PerformLayout()
        Me.gb1_13.ResumeLayout(False)
        Me.gb1_13.PerformLayout()
        Me.gb1_12.ResumeLayout(False)
        Me.gb1_12.PerformLayout()
        Me.gb1_7.ResumeLayout(False)
        Me.gb1_7.PerformLayout()
        Me.gb1_6.ResumeLayout(False)
        Me.gb1_6.PerformLayout()
        Me.gb1_5.ResumeLayout(False)
        Me.gb1_5.PerformLayout()
        Me.gb1_4.ResumeLayout(False)
        Me.gb1_4.PerformLayout()
        Me.gb1_3.ResumeLayout(False)
        Me.gb1_3.PerformLayout()
        Me.gb1_2.ResumeLayout(False)
        Me.gb1_2.PerformLayout()
        Me.gb1_1.ResumeLayout(False)
        Me.gb1_1.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.gb2_12.ResumeLayout(False)
        Me.gb2_12.PerformLayout()
        Me.gb2_11.ResumeLayout(False)
        Me.gb2_11.PerformLayout()
        Me.gb2_10.ResumeLayout(False)
        Me.gb2_10.PerformLayout()
        Me.gb2_7.ResumeLayout(False)
        Me.gb2_7.PerformLayout()
        Me.gb2_6.ResumeLayout(False)
        Me.gb2_6.PerformLayout()
        Me.gb2_9.ResumeLayout(False)
        Me.gb2_9.PerformLayout()
        Me.gb2_5.ResumeLayout(False)
        Me.gb2_5.PerformLayout()
        Me.gb2_4.ResumeLayout(False)
        Me.gb2_4.PerformLayout()
        Me.gb2_8.ResumeLayout(False)
        Me.gb2_8.PerformLayout()
        Me.gb2_3.ResumeLayout(False)
        Me.gb2_3.PerformLayout()
        Me.gb2_2.ResumeLayout(False)
        Me.gb2_2.PerformLayout()
        Me.gb2_1.ResumeLayout(False)
        Me.gb2_1.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.gb3_9.ResumeLayout(False)
        Me.gb3_9.PerformLayout()
        Me.gb3_8.ResumeLayout(False)
        Me.gb3_8.PerformLayout()
        Me.gb3_7.ResumeLayout(False)
        Me.gb3_7.PerformLayout()
        Me.gb3_6.ResumeLayout(False)
        Me.gb3_6.PerformLayout()
        Me.gb3_5.ResumeLayout(False)
        Me.gb3_5.PerformLayout()
        Me.gb3_4.ResumeLayout(False)
        Me.gb3_4.PerformLayout()
        Me.gb3_3.ResumeLayout(False)
        Me.gb3_3.PerformLayout()
        Me.gb3_2.ResumeLayout(False)
        Me.gb3_2.PerformLayout()
        Me.gb3_1.ResumeLayout(False)
        Me.gb3_1.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.gb4_15.ResumeLayout(False)
        Me.gb4_15.PerformLayout()
        Me.gb4_13.ResumeLayout(False)
        Me.gb4_13.PerformLayout()
        Me.gb4_14.ResumeLayout(False)
        Me.gb4_14.PerformLayout()
        Me.gb4_12.ResumeLayout(False)
        Me.gb4_12.PerformLayout()
        Me.gb4_10.ResumeLayout(False)
        Me.gb4_10.PerformLayout()
        Me.gb4_9.ResumeLayout(False)
        Me.gb4_9.PerformLayout()
        Me.gb4_11.ResumeLayout(False)
        Me.gb4_11.PerformLayout()
        Me.gb4_8.ResumeLayout(False)
        Me.gb4_8.PerformLayout()
        Me.gb4_7.ResumeLayout(False)
        Me.gb4_7.PerformLayout()
        Me.gb4_6.ResumeLayout(False)
        Me.gb4_6.PerformLayout()
        Me.gb4_5.ResumeLayout(False)
        Me.gb4_5.PerformLayout()
        Me.gb4_4.ResumeLayout(False)
        Me.gb4_4.PerformLayout()
        Me.gb4_3.ResumeLayout(False)
        Me.gb4_3.PerformLayout()
        Me.gb4_2.ResumeLayout(False)
        Me.gb4_2.PerformLayout()
        Me.gb4_1.ResumeLayout(False)
        Me.gb4_1.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.gb5_6.ResumeLayout(False)
        Me.gb5_6.PerformLayout()
        Me.gb5_5.ResumeLayout(False)
        Me.gb5_5.PerformLayout()
        Me.gb5_4.ResumeLayout(False)
        Me.gb5_4.PerformLayout()
        Me.gb5_3.ResumeLayout(False)
        Me.gb5_3.PerformLayout()
        Me.gb5_2.ResumeLayout(False)
        Me.gb5_2.PerformLayout()
        Me.gb5_1.ResumeLayout(False)
        Me.gb5_1.PerformLayout()
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage7.PerformLayout()
        Me.gb6_11.ResumeLayout(False)
        Me.gb6_11.PerformLayout()
        Me.gb6_12.ResumeLayout(False)
        Me.gb6_12.PerformLayout()
        Me.gb6_1.ResumeLayout(False)
        Me.gb6_1.PerformLayout()
        Me.gb6_10.ResumeLayout(False)
        Me.gb6_10.PerformLayout()
        Me.gb6_2.ResumeLayout(False)
        Me.gb6_2.PerformLayout()
        Me.gb6_9.ResumeLayout(False)
        Me.gb6_9.PerformLayout()
        Me.gb6_3.ResumeLayout(False)
        Me.gb6_3.PerformLayout()
        Me.gb6_8.ResumeLayout(False)
        Me.gb6_8.PerformLayout()
        Me.gb6_4.ResumeLayout(False)
        Me.gb6_4.PerformLayout()
        Me.gb6_7.ResumeLayout(False)
        Me.gb6_7.PerformLayout()
        Me.gb6_5.ResumeLayout(False)
        Me.gb6_5.PerformLayout()
        Me.gb6_6.ResumeLayout(False)
        Me.gb6_6.PerformLayout()
        Me.TabPage8.ResumeLayout(False)
        Me.gb7_2.ResumeLayout(False)
        Me.gb7_2.PerformLayout()
        Me.gb7_1.ResumeLayout(False)
        Me.gb7_1.PerformLayout()
        Me.TabPage12.ResumeLayout(False)
        Me.GroupBox25.ResumeLayout(False)
        Me.GroupBox25.PerformLayout()
        Me.GroupBox24.ResumeLayout(False)
        Me.Panel21.ResumeLayout(False)
        Me.Panel21.PerformLayout()
        Me.gb3.ResumeLayout(False)
        Me.GroupBox21.ResumeLayout(False)
        Me.GroupBox21.PerformLayout()
        Me.GroupBox22.ResumeLayout(False)
        Me.GroupBox22.PerformLayout()
        Me.GroupBox23.ResumeLayout(False)
        Me.GroupBox23.PerformLayout()
        Me.TabControl2.ResumeLayout(False)
        Me.TabPage9.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.TabPage10.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.TabPage13.ResumeLayout(False)
        Me.TabPage14.ResumeLayout(False)
        Me.TabPage14.PerformLayout()
        Me.gbDebug中間評価.ResumeLayout(False)
        Me.gbDebug中間評価.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub


End Class
