Partial Class f提供サービス計画書_訪問看護記録書Ⅰ
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        '
        'RadioButton1
        '
        Me.RadioButton1.Location = New System.Drawing.Point(38, 2)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Tag = "入院歴,varchar,8,1.なし"
        Me.RadioButton1.Text = "無"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(3, 1)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton2.TabIndex = 11
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Tag = "入院歴,varchar,8,2.あり"
        Me.RadioButton2.Text = "有"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(12, 53)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(41, 12)
        Me.Label43.TabIndex = 22
        Me.Label43.Text = "入院歴"
        '
        'TextBox1
        '
        Me.TextBox1.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox1.Location = New System.Drawing.Point(179, 22)
        Me.TextBox1.MaxLength = 30
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(248, 19)
        Me.TextBox1.TabIndex = 1
        Me.TextBox1.Tag = "既往症_テキスト,varchar,40"
        Me.TextBox1.Text = "　"
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel5.Controls.Add(Me.RadioButton9)
        Me.Panel5.Controls.Add(Me.RadioButton10)
        Me.Panel5.Location = New System.Drawing.Point(88, 19)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(77, 22)
        Me.Panel5.TabIndex = 0
        '
        'RadioButton9
        '
        Me.RadioButton9.AutoSize = True
        Me.RadioButton9.Location = New System.Drawing.Point(3, 2)
        Me.RadioButton9.Name = "RadioButton9"
        Me.RadioButton9.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton9.TabIndex = 11
        Me.RadioButton9.TabStop = True
        Me.RadioButton9.Tag = "既往症,varchar,8,2.あり"
        Me.RadioButton9.Text = "有"
        Me.RadioButton9.UseVisualStyleBackColor = True
        '
        'RadioButton10
        '
        Me.RadioButton10.AutoSize = True
        Me.RadioButton10.Location = New System.Drawing.Point(38, 2)
        Me.RadioButton10.Name = "RadioButton10"
        Me.RadioButton10.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton10.TabIndex = 12
        Me.RadioButton10.TabStop = True
        Me.RadioButton10.Tag = "既往症,varchar,8,1.なし"
        Me.RadioButton10.Text = "無"
        Me.RadioButton10.UseVisualStyleBackColor = True
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(12, 25)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(41, 12)
        Me.Label41.TabIndex = 18
        Me.Label41.Text = "既往症"
        '
        'grp主訴
        '
        Me.grp主訴.Controls.Add(Me.Ttxt主訴)
        Me.grp主訴.Location = New System.Drawing.Point(9, 308)
        Me.grp主訴.Name = "grp主訴"
        Me.grp主訴.Size = New System.Drawing.Size(459, 105)
        Me.grp主訴.TabIndex = 4
        Me.grp主訴.TabStop = False
        Me.grp主訴.Text = "主訴"
        '
        'Ttxt主訴
        '
        Me.Ttxt主訴._BackColor = System.Drawing.SystemColors.Window
        Me.Ttxt主訴._hasMaxHeight = False
        Me.Ttxt主訴._MyText = ""
        Me.Ttxt主訴._ReadOnly = False
        Me.Ttxt主訴.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.Ttxt主訴.Location = New System.Drawing.Point(6, 18)
        Me.Ttxt主訴.MaxLength = 1000
        Me.Ttxt主訴.Name = "Ttxt主訴"
        Me.Ttxt主訴.Size = New System.Drawing.Size(447, 72)
        Me.Ttxt主訴.TabIndex = 25
        Me.Ttxt主訴.Tag = "主訴,varchar,1000"
        Me.Ttxt主訴.入力行数 = 2
        Me.Ttxt主訴.行数 = 5
        '
        'My医療主たる傷病1
        '
        Me.My医療主たる傷病1.Location = New System.Drawing.Point(9, 183)
        Me.My医療主たる傷病1.Name = "My医療主たる傷病1"
        Me.My医療主たる傷病1.Size = New System.Drawing.Size(459, 126)
        Me.My医療主たる傷病1.TabIndex = 3
        '
        'grp初回訪問年月日
        '
        Me.grp初回訪問年月日.Controls.Add(Me.MyTime初回訪問時刻)
        Me.grp初回訪問年月日.Controls.Add(Me.MyDate1)
        Me.grp初回訪問年月日.Location = New System.Drawing.Point(9, 7)
        Me.grp初回訪問年月日.Name = "grp初回訪問年月日"
        Me.grp初回訪問年月日.Size = New System.Drawing.Size(459, 44)
        Me.grp初回訪問年月日.TabIndex = 0
        Me.grp初回訪問年月日.TabStop = False
        Me.grp初回訪問年月日.Text = "初回訪問年月日"
        '
        'MyTime初回訪問時刻
        '
        Me.MyTime初回訪問時刻.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyTime初回訪問時刻.Location = New System.Drawing.Point(239, 19)
        Me.MyTime初回訪問時刻.Name = "MyTime初回訪問時刻"
        Me.MyTime初回訪問時刻.Size = New System.Drawing.Size(38, 19)
        Me.MyTime初回訪問時刻.TabIndex = 1
        Me.MyTime初回訪問時刻.Tag = ""
        '
        'MyDate1
        '
        Me.MyDate1._MyIsReadOnly = False
        Me.MyDate1._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.MyDate1._MyIsボタン表示 = True
        Me.MyDate1._My日付 = New Date(CType(0, Long))
        Me.MyDate1.BackColor = System.Drawing.Color.White
        Me.MyDate1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyDate1.Location = New System.Drawing.Point(94, 19)
        Me.MyDate1.Name = "MyDate1"
        Me.MyDate1.Size = New System.Drawing.Size(125, 19)
        Me.MyDate1.TabIndex = 0
        Me.MyDate1.Tag = "初回訪問年月日,datetime"
        '
        'My利用者パネル1
        '
        Me.My利用者パネル1._MyIs他支援事業所 = False
        Me.My利用者パネル1._MyIs公費あり = False
        Me.My利用者パネル1._MyIs負担額減額あり = False
        Me.My利用者パネル1._MyMajorNo = TelmeVik.en.タブボタン_番号.TOP画面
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
        Me.My利用者パネル1.TabIndex = 10
        Me.My利用者パネル1.TabStop = False
        '
        'f提供サービス計画書_訪問看護記録書Ⅰ
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(2050, 667)
        Me.Controls.Add(Me.My提供サービス計画書ページ切り替え_訪問看護1)
        Me.Controls.Add(Me.lbl指示書種類_表示用)
        Me.Controls.Add(Me.lbl指示期間_表示用)
        Me.Controls.Add(Me.cmb記録書Ⅰリスト)
        Me.Controls.Add(Me.pnlフェイスシート_記録書Ⅰ)
        Me.Controls.Add(Me.btnパネル切り替え)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.cmb対象年月)
        Me.Controls.Add(Me.pnl初回訪問記録_記録書Ⅰ)
        Me.Controls.Add(Me.My利用者パネル1)
        Me.Controls.Add(Me.btn削除)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.btn印刷)
        Me.Controls.Add(Me.btn保存)
        Me.Controls.Add(Me.btn新規)
        Me.Controls.Add(Me.PictureBox1)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "f提供サービス計画書_訪問看護記録書Ⅰ"
        Me.ShowInTaskbar = False
        Me.Text = "f提供サービス計画書_訪問看護指示書画面"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.pnlフェイスシート_記録書Ⅰ.ResumeLayout(False)
        Me.grp介護被保証.ResumeLayout(False)
        Me.grp介護被保証.PerformLayout()
        Me.grp紹介先.ResumeLayout(False)
        Me.grp紹介先.PerformLayout()
        Me.grp加算.ResumeLayout(False)
        Me.grp加算.PerformLayout()
        Me.Panel37.ResumeLayout(False)
        Me.Panel37.PerformLayout()
        Me.Panel36.ResumeLayout(False)
        Me.Panel36.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.grp家族図.ResumeLayout(False)
        Me.grpフェイスシート_備考.ResumeLayout(False)
        Me.grp関連期間.ResumeLayout(False)
        Me.GroupBox55.ResumeLayout(False)
        Me.GroupBox55.PerformLayout()
        Me.GroupBox56.ResumeLayout(False)
        Me.GroupBox56.PerformLayout()
        Me.grp公費.ResumeLayout(False)
        Me.grp公費.PerformLayout()
        Me.grp医療被保証.ResumeLayout(False)
        Me.grp医療被保証.PerformLayout()
        Me.Panel41.ResumeLayout(False)
        Me.Panel41.PerformLayout()
        Me.Panel40.ResumeLayout(False)
        Me.Panel40.PerformLayout()
        Me.grp訪問前状況.ResumeLayout(False)
        Me.Panel38.ResumeLayout(False)
        Me.Panel38.PerformLayout()
        Me.grp依頼目的.ResumeLayout(False)
        Me.grp介護の状況.ResumeLayout(False)
        Me.grp介護の状況.PerformLayout()
        Me.Panel15.ResumeLayout(False)
        Me.Panel15.PerformLayout()
        Me.Panel39.ResumeLayout(False)
        Me.Panel39.PerformLayout()
        Me.Panel14.ResumeLayout(False)
        Me.Panel14.PerformLayout()
        Me.pnl初回訪問記録_記録書Ⅰ.ResumeLayout(False)
        Me.grp現在利用しているサービス.ResumeLayout(False)
        Me.grp現在利用しているサービス.PerformLayout()
        Me.grp現在の状況_認知障害の状況.ResumeLayout(False)
        Me.grp現在の状況_認知障害の状況.PerformLayout()
        Me.grp内服薬.ResumeLayout(False)
        Me.grp現在の状況_寝たきり度.ResumeLayout(False)
        Me.grp現在の状況_寝たきり度.PerformLayout()
        Me.grp身体精神社会的状況による特記事項.ResumeLayout(False)
        Me.grpフィジカルアセスメント.ResumeLayout(False)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grp看護指針.ResumeLayout(False)
        Me.grp居住環境.ResumeLayout(False)
        Me.grp居住環境.PerformLayout()
        Me.Panel19.ResumeLayout(False)
        Me.Panel19.PerformLayout()
        Me.Panel17.ResumeLayout(False)
        Me.Panel17.PerformLayout()
        Me.grpバイタル.ResumeLayout(False)
        Me.grpバイタル.PerformLayout()
        Me.grp2ADL.ResumeLayout(False)
        Me.grp2ADL.PerformLayout()
        Me.Panel34.ResumeLayout(False)
        Me.Panel34.PerformLayout()
        Me.Panel35.ResumeLayout(False)
        Me.Panel35.PerformLayout()
        Me.Panel33.ResumeLayout(False)
        Me.Panel33.PerformLayout()
        Me.Panel32.ResumeLayout(False)
        Me.Panel32.PerformLayout()
        Me.Panel31.ResumeLayout(False)
        Me.Panel31.PerformLayout()
        Me.Panel30.ResumeLayout(False)
        Me.Panel30.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel29.ResumeLayout(False)
        Me.Panel29.PerformLayout()
        Me.Panel28.ResumeLayout(False)
        Me.Panel28.PerformLayout()
        Me.Panel27.ResumeLayout(False)
        Me.Panel27.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.grp既往症.ResumeLayout(False)
        Me.grp既往症.PerformLayout()
        Me.Panel26.ResumeLayout(False)
        Me.Panel26.PerformLayout()
        Me.Panel25.ResumeLayout(False)
        Me.Panel25.PerformLayout()
        Me.Panel24.ResumeLayout(False)
        Me.Panel24.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.grp主訴.ResumeLayout(False)
        Me.grp初回訪問年月日.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
