Partial Class fサービス計画_提供サービス計画書_福祉用具
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fサービス計画_提供サービス計画書_福祉用具))
        lblその他.Location = New System.Drawing.Point(17, 457)
        lblその他.Name = "lblその他"
        lblその他.Size = New System.Drawing.Size(36, 12)
        lblその他.TabIndex = 28
        lblその他.Text = "その他"
        lbl入浴.AutoSize = True
        lbl入浴.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        lbl入浴.Location = New System.Drawing.Point(17, 274)
        lbl入浴.Name = "lbl入浴"
        lbl入浴.Size = New System.Drawing.Size(29, 12)
        lbl入浴.TabIndex = 26
        lbl入浴.Text = "入浴"
        p_入浴.Controls.Add(Me.RadioButton29)
        p_入浴.Controls.Add(Me.RadioButton30)
        p_入浴.Controls.Add(Me.RadioButton31)
        p_入浴.Controls.Add(Me.RadioButton32)
        p_入浴.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        p_入浴.Location = New System.Drawing.Point(92, 269)
        p_入浴.Name = "p_入浴"
        p_入浴.Size = New System.Drawing.Size(673, 22)
        p_入浴.TabIndex = 27
        RadioButton29.AutoSize = True
        RadioButton29.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        RadioButton29.Location = New System.Drawing.Point(383, 3)
        RadioButton29.Name = "RadioButton29"
        RadioButton29.Size = New System.Drawing.Size(71, 16)
        RadioButton29.TabIndex = 2
        RadioButton29.TabStop = True
        RadioButton29.Tag = "身体状況ADL_入浴,varchar,50"
        RadioButton29.Text = "一部介助"
        RadioButton29.UseVisualStyleBackColor = True
        RadioButton30.AutoSize = True
        RadioButton30.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        RadioButton30.Location = New System.Drawing.Point(520, 3)
        RadioButton30.Name = "RadioButton30"
        RadioButton30.Size = New System.Drawing.Size(59, 16)
        RadioButton30.TabIndex = 3
        RadioButton30.TabStop = True
        RadioButton30.Tag = "身体状況ADL_入浴,varchar,50"
        RadioButton30.Text = "全介助"
        RadioButton30.UseVisualStyleBackColor = True
        RadioButton31.AutoSize = True
        RadioButton31.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        RadioButton31.Location = New System.Drawing.Point(186, 3)
        RadioButton31.Name = "RadioButton31"
        RadioButton31.Size = New System.Drawing.Size(67, 16)
        RadioButton31.TabIndex = 1
        RadioButton31.TabStop = True
        RadioButton31.Tag = "身体状況ADL_入浴,varchar,50"
        RadioButton31.Text = "見守り等"
        RadioButton31.UseVisualStyleBackColor = True
        RadioButton32.AutoSize = True
        RadioButton32.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        RadioButton32.Location = New System.Drawing.Point(3, 3)
        RadioButton32.Name = "RadioButton32"
        RadioButton32.Size = New System.Drawing.Size(102, 16)
        RadioButton32.TabIndex = 0
        RadioButton32.TabStop = True
        RadioButton32.Tag = "身体状況ADL_入浴,varchar,50"
        RadioButton32.Text = "自立（介助なし）"
        RadioButton32.UseVisualStyleBackColor = True
        p_座位.Controls.Add(Me.RadioButton16)
        p_座位.Controls.Add(Me.RadioButton17)
        p_座位.Controls.Add(Me.RadioButton18)
        p_座位.Controls.Add(Me.RadioButton19)
        p_座位.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        p_座位.Location = New System.Drawing.Point(92, 194)
        p_座位.Name = "p_座位"
        p_座位.Size = New System.Drawing.Size(673, 22)
        p_座位.TabIndex = 21
        RadioButton16.AutoSize = True
        RadioButton16.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        RadioButton16.Location = New System.Drawing.Point(383, 3)
        RadioButton16.Name = "RadioButton16"
        RadioButton16.Size = New System.Drawing.Size(128, 16)
        RadioButton16.TabIndex = 2
        RadioButton16.TabStop = True
        RadioButton16.Tag = "身体状況ADL_座位,varchar,50"
        RadioButton16.Text = "支えてもらえればできる"
        RadioButton16.UseVisualStyleBackColor = True
        RadioButton17.AutoSize = True
        RadioButton17.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        RadioButton17.Location = New System.Drawing.Point(520, 3)
        RadioButton17.Name = "RadioButton17"
        RadioButton17.Size = New System.Drawing.Size(62, 16)
        RadioButton17.TabIndex = 3
        RadioButton17.TabStop = True
        RadioButton17.Tag = "身体状況ADL_座位,varchar,50"
        RadioButton17.Text = "できない"
        RadioButton17.UseVisualStyleBackColor = True
        RadioButton18.AutoSize = True
        RadioButton18.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        RadioButton18.Location = New System.Drawing.Point(186, 3)
        RadioButton18.Name = "RadioButton18"
        RadioButton18.Size = New System.Drawing.Size(149, 16)
        RadioButton18.TabIndex = 1
        RadioButton18.TabStop = True
        RadioButton18.Tag = "身体状況ADL_座位,varchar,50"
        RadioButton18.Text = "自分の手で支えればできる"
        RadioButton18.UseVisualStyleBackColor = True
        RadioButton19.AutoSize = True
        RadioButton19.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        RadioButton19.Location = New System.Drawing.Point(3, 3)
        RadioButton19.Name = "RadioButton19"
        RadioButton19.Size = New System.Drawing.Size(51, 16)
        RadioButton19.TabIndex = 0
        RadioButton19.TabStop = True
        RadioButton19.Tag = "身体状況ADL_座位,varchar,50"
        RadioButton19.Text = "できる"
        RadioButton19.UseVisualStyleBackColor = True
        p_排泄.Controls.Add(Me.RadioButton24)
        p_排泄.Controls.Add(Me.RadioButton25)
        p_排泄.Controls.Add(Me.RadioButton26)
        p_排泄.Controls.Add(Me.RadioButton27)
        p_排泄.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        p_排泄.Location = New System.Drawing.Point(92, 244)
        p_排泄.Name = "p_排泄"
        p_排泄.Size = New System.Drawing.Size(673, 22)
        p_排泄.TabIndex = 25
        RadioButton24.AutoSize = True
        RadioButton24.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        RadioButton24.Location = New System.Drawing.Point(383, 3)
        RadioButton24.Name = "RadioButton24"
        RadioButton24.Size = New System.Drawing.Size(71, 16)
        RadioButton24.TabIndex = 2
        RadioButton24.TabStop = True
        RadioButton24.Tag = "身体状況ADL_排泄,varchar,50"
        RadioButton24.Text = "一部介助"
        RadioButton24.UseVisualStyleBackColor = True
        RadioButton25.AutoSize = True
        RadioButton25.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        RadioButton25.Location = New System.Drawing.Point(520, 3)
        RadioButton25.Name = "RadioButton25"
        RadioButton25.Size = New System.Drawing.Size(59, 16)
        RadioButton25.TabIndex = 3
        RadioButton25.TabStop = True
        RadioButton25.Tag = "身体状況ADL_排泄,varchar,50"
        RadioButton25.Text = "全介助"
        RadioButton25.UseVisualStyleBackColor = True
        RadioButton26.AutoSize = True
        RadioButton26.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        RadioButton26.Location = New System.Drawing.Point(186, 3)
        RadioButton26.Name = "RadioButton26"
        RadioButton26.Size = New System.Drawing.Size(67, 16)
        RadioButton26.TabIndex = 1
        RadioButton26.TabStop = True
        RadioButton26.Tag = "身体状況ADL_排泄,varchar,50"
        RadioButton26.Text = "見守り等"
        RadioButton26.UseVisualStyleBackColor = True
        RadioButton27.AutoSize = True
        RadioButton27.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        RadioButton27.Location = New System.Drawing.Point(3, 3)
        RadioButton27.Name = "RadioButton27"
        RadioButton27.Size = New System.Drawing.Size(102, 16)
        RadioButton27.TabIndex = 0
        RadioButton27.TabStop = True
        RadioButton27.Tag = "身体状況ADL_排泄,varchar,50"
        RadioButton27.Text = "自立（介助なし）"
        RadioButton27.UseVisualStyleBackColor = True
        p_移動.Controls.Add(Me.RadioButton20)
        p_移動.Controls.Add(Me.RadioButton21)
        p_移動.Controls.Add(Me.RadioButton22)
        p_移動.Controls.Add(Me.RadioButton23)
        p_移動.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        p_移動.Location = New System.Drawing.Point(92, 219)
        p_移動.Name = "p_移動"
        p_移動.Size = New System.Drawing.Size(673, 22)
        p_移動.TabIndex = 24
        RadioButton20.AutoSize = True
        RadioButton20.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        RadioButton20.Location = New System.Drawing.Point(383, 3)
        RadioButton20.Name = "RadioButton20"
        RadioButton20.Size = New System.Drawing.Size(71, 16)
        RadioButton20.TabIndex = 2
        RadioButton20.TabStop = True
        RadioButton20.Tag = "身体状況ADL_移動,varchar,50"
        RadioButton20.Text = "一部介助"
        RadioButton20.UseVisualStyleBackColor = True
        RadioButton21.AutoSize = True
        RadioButton21.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        RadioButton21.Location = New System.Drawing.Point(520, 3)
        RadioButton21.Name = "RadioButton21"
        RadioButton21.Size = New System.Drawing.Size(59, 16)
        RadioButton21.TabIndex = 3
        RadioButton21.TabStop = True
        RadioButton21.Tag = "身体状況ADL_移動,varchar,50"
        RadioButton21.Text = "全介助"
        RadioButton21.UseVisualStyleBackColor = True
        RadioButton22.AutoSize = True
        RadioButton22.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        RadioButton22.Location = New System.Drawing.Point(186, 3)
        RadioButton22.Name = "RadioButton22"
        RadioButton22.Size = New System.Drawing.Size(67, 16)
        RadioButton22.TabIndex = 1
        RadioButton22.TabStop = True
        RadioButton22.Tag = "身体状況ADL_移動,varchar,50"
        RadioButton22.Text = "見守り等"
        RadioButton22.UseVisualStyleBackColor = True
        RadioButton23.AutoSize = True
        RadioButton23.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        RadioButton23.Location = New System.Drawing.Point(3, 3)
        RadioButton23.Name = "RadioButton23"
        RadioButton23.Size = New System.Drawing.Size(102, 16)
        RadioButton23.TabIndex = 0
        RadioButton23.TabStop = True
        RadioButton23.Tag = "身体状況ADL_移動,varchar,50"
        RadioButton23.Text = "自立（介助なし）"
        RadioButton23.UseVisualStyleBackColor = True
        Tab介護環境.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Tab介護環境.Controls.Add(Me.gb_本人の気持ち)
        Tab介護環境.Controls.Add(Me.gb_特記事項)
        Tab介護環境.Controls.Add(Me.grp他のサービス利用状況)
        Tab介護環境.Controls.Add(Me.gb_利用福祉用具)
        Tab介護環境.Controls.Add(Me.gb_自立度)
        Tab介護環境.Controls.Add(Me.gb_家族主介護者)
        Tab介護環境.Location = New System.Drawing.Point(4, 22)
        Tab介護環境.Name = "Tab介護環境"
        Tab介護環境.Padding = New System.Windows.Forms.Padding(3)
        Tab介護環境.Size = New System.Drawing.Size(946, 438)
        Tab介護環境.TabIndex = 5
        Tab介護環境.Text = "介護環境"
        gb_本人の気持ち.Controls.Add(Me.p_本人の気持ち)
        gb_本人の気持ち.Controls.Add(Me.txtご本人の気持ち_内容)
        gb_本人の気持ち.Location = New System.Drawing.Point(408, 205)
        gb_本人の気持ち.Name = "gb_本人の気持ち"
        gb_本人の気持ち.Size = New System.Drawing.Size(389, 165)
        gb_本人の気持ち.TabIndex = 5
        gb_本人の気持ち.TabStop = False
        gb_本人の気持ち.Text = "ご本人の気持ち、今困っていること"
        p_本人の気持ち.Controls.Add(Me.RadioButton37)
        p_本人の気持ち.Controls.Add(Me.RadioButton38)
        p_本人の気持ち.Controls.Add(Me.RadioButton39)
        p_本人の気持ち.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        p_本人の気持ち.Location = New System.Drawing.Point(82, 18)
        p_本人の気持ち.Name = "p_本人の気持ち"
        p_本人の気持ち.Size = New System.Drawing.Size(219, 22)
        p_本人の気持ち.TabIndex = 0
        RadioButton37.AutoSize = True
        RadioButton37.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        RadioButton37.Location = New System.Drawing.Point(161, 3)
        RadioButton37.Name = "RadioButton37"
        RadioButton37.Size = New System.Drawing.Size(47, 16)
        RadioButton37.TabIndex = 2
        RadioButton37.TabStop = True
        RadioButton37.Tag = "ご本人の気持ち_確認状態,varchar,50"
        RadioButton37.Text = "不明"
        RadioButton37.UseVisualStyleBackColor = True
        RadioButton38.AutoSize = True
        RadioButton38.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        RadioButton38.Location = New System.Drawing.Point(68, 3)
        RadioButton38.Name = "RadioButton38"
        RadioButton38.Size = New System.Drawing.Size(86, 16)
        RadioButton38.TabIndex = 1
        RadioButton38.TabStop = True
        RadioButton38.Tag = "ご本人の気持ち_確認状態,varchar,50"
        RadioButton38.Text = "確認できない"
        RadioButton38.UseVisualStyleBackColor = True
        RadioButton39.AutoSize = True
        RadioButton39.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        RadioButton39.Location = New System.Drawing.Point(3, 3)
        RadioButton39.Name = "RadioButton39"
        RadioButton39.Size = New System.Drawing.Size(47, 16)
        RadioButton39.TabIndex = 0
        RadioButton39.TabStop = True
        RadioButton39.Tag = "ご本人の気持ち_確認状態,varchar,50"
        RadioButton39.Text = "確認"
        RadioButton39.UseVisualStyleBackColor = True
        txtご本人の気持ち_内容.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        txtご本人の気持ち_内容.Location = New System.Drawing.Point(82, 46)
        txtご本人の気持ち_内容.Multiline = True
        txtご本人の気持ち_内容.Name = "txtご本人の気持ち_内容"
        txtご本人の気持ち_内容.Size = New System.Drawing.Size(262, 106)
        txtご本人の気持ち_内容.TabIndex = 1
        txtご本人の気持ち_内容.Tag = "ご本人の気持ち_内容,varchar,384,L8"
        txtご本人の気持ち_内容.Text = "１２３４５６７８９０１２３４５６７８９０１" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "１２３４５６７８９０１２３４５６７８９０１" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "１２３４５６７８９０１２３" & _
    "４５６７８９０１" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "１２３４５６７８９０１２３４５６７８９０１" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "１２３４５６７８９０１２３４５６" & _
    "７８９０１" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "１２３４５６７８９０１２３４５６７８９０１" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "１２３４５６７８９０１２３４５６７" & _
    "８９０１" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "１２３４５６７８９０１２３４５６７８９０１"
        gb_特記事項.Controls.Add(Me.lbl特記事項_注意)
        gb_特記事項.Controls.Add(Me.txt特記事項)
        gb_特記事項.Location = New System.Drawing.Point(408, 105)
        gb_特記事項.Name = "gb_特記事項"
        gb_特記事項.Size = New System.Drawing.Size(389, 94)
        gb_特記事項.TabIndex = 4
        gb_特記事項.TabStop = False
        gb_特記事項.Text = "特記事項"
        lbl特記事項_注意.AutoSize = True
        lbl特記事項_注意.Location = New System.Drawing.Point(3, 75)
        lbl特記事項_注意.Name = "lbl特記事項_注意"
        lbl特記事項_注意.Size = New System.Drawing.Size(383, 12)
        lbl特記事項_注意.TabIndex = 1
        lbl特記事項_注意.Text = "※3行以上または43文字以上の場合は帳票出力時に文字が縮小されます"
        txt特記事項.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        txt特記事項.Location = New System.Drawing.Point(82, 18)
        txt特記事項.Multiline = True
        txt特記事項.Name = "txt特記事項"
        txt特記事項.Size = New System.Drawing.Size(262, 54)
        txt特記事項.TabIndex = 0
        txt特記事項.Tag = "特記事項,varchar,168,L4"
        txt特記事項.Text = "１２３４５６７８９０１２３４５６７８９０１" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "１２３４５６７８９０１２３４５６７８９０１" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "１２３４５６７８９０１２３" & _
    "４５６７８９０１" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "１２３４５６７８９０１２３４５６７８９０１"
        grp他のサービス利用状況.Controls.Add(Me.cmb他のサービス利用状況8)
        grp他のサービス利用状況.Controls.Add(Me.cmb他のサービス利用状況4)
        grp他のサービス利用状況.Controls.Add(Me.cmb他のサービス利用状況7)
        grp他のサービス利用状況.Controls.Add(Me.cmb他のサービス利用状況3)
        grp他のサービス利用状況.Controls.Add(Me.cmb他のサービス利用状況6)
        grp他のサービス利用状況.Controls.Add(Me.cmb他のサービス利用状況2)
        grp他のサービス利用状況.Controls.Add(Me.cmb他のサービス利用状況5)
        grp他のサービス利用状況.Controls.Add(Me.cmb他のサービス利用状況1)
        grp他のサービス利用状況.Controls.Add(Me.Label35)
        grp他のサービス利用状況.Controls.Add(Me.Label36)
        grp他のサービス利用状況.Controls.Add(Me.Label37)
        grp他のサービス利用状況.Controls.Add(Me.Label40)
        grp他のサービス利用状況.Controls.Add(Me.Label41)
        grp他のサービス利用状況.Controls.Add(Me.Label42)
        grp他のサービス利用状況.Controls.Add(Me.Label43)
        grp他のサービス利用状況.Controls.Add(Me.Label44)
        grp他のサービス利用状況.Location = New System.Drawing.Point(15, 21)
        grp他のサービス利用状況.Name = "grp他のサービス利用状況"
        grp他のサービス利用状況.Size = New System.Drawing.Size(782, 78)
        grp他のサービス利用状況.TabIndex = 0
        grp他のサービス利用状況.TabStop = False
        grp他のサービス利用状況.Text = "他のサービス利用状況"
        cmb他のサービス利用状況8._MyMax漢字文字数 = 10
        cmb他のサービス利用状況8._Myかな漢字モード = True
        cmb他のサービス利用状況8._Myかな漢字モード_半角カタカナ固定 = False
        cmb他のサービス利用状況8._Myツールチップ = Nothing
        cmb他のサービス利用状況8._Myデータ取得または設定 = "１２３４５６７８９０"
        cmb他のサービス利用状況8._Myヒストリ項目名 = "福祉用具計画_他のサービス"
        cmb他のサービス利用状況8.BackColor = System.Drawing.Color.White
        cmb他のサービス利用状況8.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        cmb他のサービス利用状況8.Location = New System.Drawing.Point(612, 47)
        cmb他のサービス利用状況8.Name = "cmb他のサービス利用状況8"
        cmb他のサービス利用状況8.Size = New System.Drawing.Size(150, 20)
        cmb他のサービス利用状況8.TabIndex = 7
        cmb他のサービス利用状況8.Tag = "他のサービス利用状況8,varchar"
        cmb他のサービス利用状況4._MyMax漢字文字数 = 10
        cmb他のサービス利用状況4._Myかな漢字モード = True
        cmb他のサービス利用状況4._Myかな漢字モード_半角カタカナ固定 = False
        cmb他のサービス利用状況4._Myツールチップ = Nothing
        cmb他のサービス利用状況4._Myデータ取得または設定 = "１２３４５６７８９０"
        cmb他のサービス利用状況4._Myヒストリ項目名 = "福祉用具計画_他のサービス"
        cmb他のサービス利用状況4.BackColor = System.Drawing.Color.White
        cmb他のサービス利用状況4.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        cmb他のサービス利用状況4.Location = New System.Drawing.Point(612, 21)
        cmb他のサービス利用状況4.Name = "cmb他のサービス利用状況4"
        cmb他のサービス利用状況4.Size = New System.Drawing.Size(150, 20)
        cmb他のサービス利用状況4.TabIndex = 3
        cmb他のサービス利用状況4.Tag = "他のサービス利用状況4,varchar"
        cmb他のサービス利用状況7._MyMax漢字文字数 = 10
        cmb他のサービス利用状況7._Myかな漢字モード = True
        cmb他のサービス利用状況7._Myかな漢字モード_半角カタカナ固定 = False
        cmb他のサービス利用状況7._Myツールチップ = Nothing
        cmb他のサービス利用状況7._Myデータ取得または設定 = "１２３４５６７８９０"
        cmb他のサービス利用状況7._Myヒストリ項目名 = "福祉用具計画_他のサービス"
        cmb他のサービス利用状況7.BackColor = System.Drawing.Color.White
        cmb他のサービス利用状況7.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        cmb他のサービス利用状況7.Location = New System.Drawing.Point(423, 47)
        cmb他のサービス利用状況7.Name = "cmb他のサービス利用状況7"
        cmb他のサービス利用状況7.Size = New System.Drawing.Size(150, 20)
        cmb他のサービス利用状況7.TabIndex = 6
        cmb他のサービス利用状況7.Tag = "他のサービス利用状況7,varchar"
        cmb他のサービス利用状況3._MyMax漢字文字数 = 10
        cmb他のサービス利用状況3._Myかな漢字モード = True
        cmb他のサービス利用状況3._Myかな漢字モード_半角カタカナ固定 = False
        cmb他のサービス利用状況3._Myツールチップ = Nothing
        cmb他のサービス利用状況3._Myデータ取得または設定 = "１２３４５６７８９０"
        cmb他のサービス利用状況3._Myヒストリ項目名 = "福祉用具計画_他のサービス"
        cmb他のサービス利用状況3.BackColor = System.Drawing.Color.White
        cmb他のサービス利用状況3.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        cmb他のサービス利用状況3.Location = New System.Drawing.Point(423, 21)
        cmb他のサービス利用状況3.Name = "cmb他のサービス利用状況3"
        cmb他のサービス利用状況3.Size = New System.Drawing.Size(150, 20)
        cmb他のサービス利用状況3.TabIndex = 2
        cmb他のサービス利用状況3.Tag = "他のサービス利用状況3,varchar"
        cmb他のサービス利用状況6._MyMax漢字文字数 = 10
        cmb他のサービス利用状況6._Myかな漢字モード = True
        cmb他のサービス利用状況6._Myかな漢字モード_半角カタカナ固定 = False
        cmb他のサービス利用状況6._Myツールチップ = Nothing
        cmb他のサービス利用状況6._Myデータ取得または設定 = "１２３４５６７８９０"
        cmb他のサービス利用状況6._Myヒストリ項目名 = "福祉用具計画_他のサービス"
        cmb他のサービス利用状況6.BackColor = System.Drawing.Color.White
        cmb他のサービス利用状況6.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        cmb他のサービス利用状況6.Location = New System.Drawing.Point(230, 47)
        cmb他のサービス利用状況6.Name = "cmb他のサービス利用状況6"
        cmb他のサービス利用状況6.Size = New System.Drawing.Size(150, 20)
        cmb他のサービス利用状況6.TabIndex = 5
        cmb他のサービス利用状況6.Tag = "他のサービス利用状況6,varchar"
        cmb他のサービス利用状況2._MyMax漢字文字数 = 10
        cmb他のサービス利用状況2._Myかな漢字モード = True
        cmb他のサービス利用状況2._Myかな漢字モード_半角カタカナ固定 = False
        cmb他のサービス利用状況2._Myツールチップ = Nothing
        cmb他のサービス利用状況2._Myデータ取得または設定 = "１２３４５６７８９０"
        cmb他のサービス利用状況2._Myヒストリ項目名 = "福祉用具計画_他のサービス"
        cmb他のサービス利用状況2.BackColor = System.Drawing.Color.White
        cmb他のサービス利用状況2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        cmb他のサービス利用状況2.Location = New System.Drawing.Point(230, 21)
        cmb他のサービス利用状況2.Name = "cmb他のサービス利用状況2"
        cmb他のサービス利用状況2.Size = New System.Drawing.Size(150, 20)
        cmb他のサービス利用状況2.TabIndex = 1
        cmb他のサービス利用状況2.Tag = "他のサービス利用状況2,varchar"
        cmb他のサービス利用状況5._MyMax漢字文字数 = 10
        cmb他のサービス利用状況5._Myかな漢字モード = True
        cmb他のサービス利用状況5._Myかな漢字モード_半角カタカナ固定 = False
        cmb他のサービス利用状況5._Myツールチップ = Nothing
        cmb他のサービス利用状況5._Myデータ取得または設定 = "１２３４５６７８９０"
        cmb他のサービス利用状況5._Myヒストリ項目名 = "福祉用具計画_他のサービス"
        cmb他のサービス利用状況5.BackColor = System.Drawing.Color.White
        cmb他のサービス利用状況5.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        cmb他のサービス利用状況5.Location = New System.Drawing.Point(39, 47)
        cmb他のサービス利用状況5.Name = "cmb他のサービス利用状況5"
        cmb他のサービス利用状況5.Size = New System.Drawing.Size(150, 20)
        cmb他のサービス利用状況5.TabIndex = 4
        cmb他のサービス利用状況5.Tag = "他のサービス利用状況5,varchar"
        cmb他のサービス利用状況1._MyMax漢字文字数 = 10
        cmb他のサービス利用状況1._Myかな漢字モード = True
        cmb他のサービス利用状況1._Myかな漢字モード_半角カタカナ固定 = False
        cmb他のサービス利用状況1._Myツールチップ = Nothing
        cmb他のサービス利用状況1._Myデータ取得または設定 = "１２３４５６７８９０"
        cmb他のサービス利用状況1._Myヒストリ項目名 = "福祉用具計画_他のサービス"
        cmb他のサービス利用状況1.BackColor = System.Drawing.Color.White
        cmb他のサービス利用状況1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        cmb他のサービス利用状況1.Location = New System.Drawing.Point(39, 21)
        cmb他のサービス利用状況1.Name = "cmb他のサービス利用状況1"
        cmb他のサービス利用状況1.Size = New System.Drawing.Size(150, 20)
        cmb他のサービス利用状況1.TabIndex = 0
        cmb他のサービス利用状況1.Tag = "他のサービス利用状況1,varchar"
        Label35.AutoSize = True
        Label35.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Label35.Location = New System.Drawing.Point(588, 50)
        Label35.Name = "Label35"
        Label35.Size = New System.Drawing.Size(29, 12)
        Label35.TabIndex = 54
        Label35.Text = "８："
        Label36.AutoSize = True
        Label36.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Label36.Location = New System.Drawing.Point(397, 50)
        Label36.Name = "Label36"
        Label36.Size = New System.Drawing.Size(29, 12)
        Label36.TabIndex = 52
        Label36.Text = "７："
        Label37.AutoSize = True
        Label37.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Label37.Location = New System.Drawing.Point(202, 50)
        Label37.Name = "Label37"
        Label37.Size = New System.Drawing.Size(29, 12)
        Label37.TabIndex = 50
        Label37.Text = "６："
        Label40.AutoSize = True
        Label40.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Label40.Location = New System.Drawing.Point(14, 50)
        Label40.Name = "Label40"
        Label40.Size = New System.Drawing.Size(29, 12)
        Label40.TabIndex = 48
        Label40.Text = "５："
        Label41.AutoSize = True
        Label41.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Label41.Location = New System.Drawing.Point(588, 24)
        Label41.Name = "Label41"
        Label41.Size = New System.Drawing.Size(29, 12)
        Label41.TabIndex = 46
        Label41.Text = "４："
        Label42.AutoSize = True
        Label42.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Label42.Location = New System.Drawing.Point(397, 24)
        Label42.Name = "Label42"
        Label42.Size = New System.Drawing.Size(29, 12)
        Label42.TabIndex = 44
        Label42.Text = "３："
        Label43.AutoSize = True
        Label43.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Label43.Location = New System.Drawing.Point(202, 24)
        Label43.Name = "Label43"
        Label43.Size = New System.Drawing.Size(29, 12)
        Label43.TabIndex = 42
        Label43.Text = "２："
        Label44.AutoSize = True
        Label44.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Label44.Location = New System.Drawing.Point(14, 24)
        Label44.Name = "Label44"
        Label44.Size = New System.Drawing.Size(29, 12)
        Label44.TabIndex = 40
        Label44.Text = "１："
        gb_利用福祉用具.Controls.Add(Me.txt利用している福祉用具)
        gb_利用福祉用具.Location = New System.Drawing.Point(15, 171)
        gb_利用福祉用具.Name = "gb_利用福祉用具"
        gb_利用福祉用具.Size = New System.Drawing.Size(366, 77)
        gb_利用福祉用具.TabIndex = 2
        gb_利用福祉用具.TabStop = False
        gb_利用福祉用具.Text = "利用している福祉用具"
        txt利用している福祉用具.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        txt利用している福祉用具.Location = New System.Drawing.Point(82, 18)
        txt利用している福祉用具.Multiline = True
        txt利用している福祉用具.Name = "txt利用している福祉用具"
        txt利用している福祉用具.Size = New System.Drawing.Size(262, 42)
        txt利用している福祉用具.TabIndex = 0
        txt利用している福祉用具.Tag = "利用している福祉用具,varchar,126,L3"
        txt利用している福祉用具.Text = "１２３４５６７８９０１２３４５６７８９０１" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "１２３４５６７８９０１２３４５６７８９０１" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "１２３４５６７８９０１２３" & _
    "４５６７８９０１"
        gb_自立度.Controls.Add(Me.cmb日常生活自立度_認知症)
        gb_自立度.Controls.Add(Me.cmb日常生活自立度_障害)
        gb_自立度.Controls.Add(Me.Label38)
        gb_自立度.Controls.Add(Me.Label39)
        gb_自立度.Location = New System.Drawing.Point(15, 254)
        gb_自立度.Name = "gb_自立度"
        gb_自立度.Size = New System.Drawing.Size(366, 86)
        gb_自立度.TabIndex = 3
        gb_自立度.TabStop = False
        gb_自立度.Text = "日常生活自立度判定基準"
        cmb日常生活自立度_認知症.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cmb日常生活自立度_認知症.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        cmb日常生活自立度_認知症.FormattingEnabled = True
        cmb日常生活自立度_認知症.Location = New System.Drawing.Point(236, 51)
        cmb日常生活自立度_認知症.Name = "cmb日常生活自立度_認知症"
        cmb日常生活自立度_認知症.Size = New System.Drawing.Size(73, 20)
        cmb日常生活自立度_認知症.TabIndex = 5
        cmb日常生活自立度_認知症.Tag = "日常生活自立度_認知症,varchar,50"
        cmb日常生活自立度_障害.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cmb日常生活自立度_障害.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        cmb日常生活自立度_障害.FormattingEnabled = True
        cmb日常生活自立度_障害.Location = New System.Drawing.Point(236, 23)
        cmb日常生活自立度_障害.Name = "cmb日常生活自立度_障害"
        cmb日常生活自立度_障害.Size = New System.Drawing.Size(73, 20)
        cmb日常生活自立度_障害.TabIndex = 4
        cmb日常生活自立度_障害.Tag = "日常生活自立度_障害,varchar,50"
        Label38.AutoSize = True
        Label38.ForeColor = System.Drawing.Color.Black
        Label38.Location = New System.Drawing.Point(89, 54)
        Label38.Name = "Label38"
        Label38.Size = New System.Drawing.Size(137, 12)
        Label38.TabIndex = 3
        Label38.Text = "認知症の日常生活自立度"
        Label39.AutoSize = True
        Label39.ForeColor = System.Drawing.Color.Black
        Label39.Location = New System.Drawing.Point(89, 26)
        Label39.Name = "Label39"
        Label39.Size = New System.Drawing.Size(113, 12)
        Label39.TabIndex = 1
        Label39.Text = "障害日常生活自立度"
        gb_家族主介護者.Controls.Add(Me.txt家族構成_主介護者)
        gb_家族主介護者.Location = New System.Drawing.Point(15, 105)
        gb_家族主介護者.Name = "gb_家族主介護者"
        gb_家族主介護者.Size = New System.Drawing.Size(366, 60)
        gb_家族主介護者.TabIndex = 1
        gb_家族主介護者.TabStop = False
        gb_家族主介護者.Text = "家族構成/主介護者"
        txt家族構成_主介護者.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        txt家族構成_主介護者.Location = New System.Drawing.Point(82, 18)
        txt家族構成_主介護者.Multiline = True
        txt家族構成_主介護者.Name = "txt家族構成_主介護者"
        txt家族構成_主介護者.Size = New System.Drawing.Size(262, 32)
        txt家族構成_主介護者.TabIndex = 0
        txt家族構成_主介護者.Tag = "家族構成_主介護者,varchar,84,L2"
        txt家族構成_主介護者.Text = "１２３４５６７８９０１２３４５６７８９０１" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "１２３４５６７８９０１２３４５６７８９０１"
        Tab意欲意向.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Tab意欲意向.Controls.Add(Me.gb_利用者の意欲意向)
        Tab意欲意向.Location = New System.Drawing.Point(4, 22)
        Tab意欲意向.Name = "Tab意欲意向"
        Tab意欲意向.Padding = New System.Windows.Forms.Padding(3)
        Tab意欲意向.Size = New System.Drawing.Size(946, 438)
        Tab意欲意向.TabIndex = 9
        Tab意欲意向.Text = "意欲・意向"
        gb_利用者の意欲意向.Controls.Add(Me.p_本人の気持ち_new)
        gb_利用者の意欲意向.Controls.Add(Me.txt_意欲意向_ご本人の気持ち_内容)
        gb_利用者の意欲意向.Location = New System.Drawing.Point(15, 15)
        gb_利用者の意欲意向.Name = "gb_利用者の意欲意向"
        gb_利用者の意欲意向.Size = New System.Drawing.Size(426, 165)
        gb_利用者の意欲意向.TabIndex = 6
        gb_利用者の意欲意向.TabStop = False
        gb_利用者の意欲意向.Text = "利用者の意欲・意向、今困っていること（福祉用具で期待すること）"
        p_本人の気持ち_new.Controls.Add(Me.MyRadioButton25)
        p_本人の気持ち_new.Controls.Add(Me.MyRadioButton27)
        p_本人の気持ち_new.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        p_本人の気持ち_new.Location = New System.Drawing.Point(88, 18)
        p_本人の気持ち_new.Name = "Panel2"
        p_本人の気持ち_new.Size = New System.Drawing.Size(332, 22)
        p_本人の気持ち_new.TabIndex = 0
        MyRadioButton25.AutoSize = True
        MyRadioButton25.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        MyRadioButton25.Location = New System.Drawing.Point(161, 3)
        MyRadioButton25.Name = "MyRadioButton25"
        MyRadioButton25.Size = New System.Drawing.Size(157, 16)
        MyRadioButton25.TabIndex = 1
        MyRadioButton25.TabStop = True
        MyRadioButton25.Tag = "ご本人の気持ち_確認状態,varchar,50"
        MyRadioButton25.Text = "利用者から確認できなかった"
        MyRadioButton25.UseVisualStyleBackColor = True
        MyRadioButton27.AutoSize = True
        MyRadioButton27.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        MyRadioButton27.Location = New System.Drawing.Point(3, 3)
        MyRadioButton27.Name = "MyRadioButton27"
        MyRadioButton27.Size = New System.Drawing.Size(129, 16)
        MyRadioButton27.TabIndex = 0
        MyRadioButton27.TabStop = True
        MyRadioButton27.Tag = "ご本人の気持ち_確認状態,varchar,50"
        MyRadioButton27.Text = "利用者から確認できた"
        MyRadioButton27.UseVisualStyleBackColor = True
        txt_意欲意向_ご本人の気持ち_内容.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        txt_意欲意向_ご本人の気持ち_内容.Location = New System.Drawing.Point(91, 46)
        txt_意欲意向_ご本人の気持ち_内容.Multiline = True
        txt_意欲意向_ご本人の気持ち_内容.Name = "txt_意欲意向_ご本人の気持ち_内容"
        txt_意欲意向_ご本人の気持ち_内容.Size = New System.Drawing.Size(298, 106)
        txt_意欲意向_ご本人の気持ち_内容.TabIndex = 1
        txt_意欲意向_ご本人の気持ち_内容.Tag = "ご本人の気持ち_内容,varchar,384,L8"
        txt_意欲意向_ご本人の気持ち_内容.Text = resources.GetString("txt_意欲意向_ご本人の気持ち_内容.Text")
        Tab居宅サービス計画.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Tab居宅サービス計画.Controls.Add(Me.gb_生活全般の解決すべき課題)
        Tab居宅サービス計画.Controls.Add(Me.GroupBox6)
        Tab居宅サービス計画.Controls.Add(Me.gp_居住サービス計画_本人家族生活意向)
        Tab居宅サービス計画.Location = New System.Drawing.Point(4, 22)
        Tab居宅サービス計画.Name = "Tab居宅サービス計画"
        Tab居宅サービス計画.Size = New System.Drawing.Size(946, 438)
        Tab居宅サービス計画.TabIndex = 6
        Tab居宅サービス計画.Text = "居宅サービス計画"
        gb_生活全般の解決すべき課題.Controls.Add(Me.txt生活全般の解決すべき課題)
        gb_生活全般の解決すべき課題.Location = New System.Drawing.Point(471, 22)
        gb_生活全般の解決すべき課題.Name = "gb_生活全般の解決すべき課題"
        gb_生活全般の解決すべき課題.Size = New System.Drawing.Size(436, 167)
        gb_生活全般の解決すべき課題.TabIndex = 1
        gb_生活全般の解決すべき課題.TabStop = False
        gb_生活全般の解決すべき課題.Text = "生活全般の解決すべき課題（ニーズ）"
        txt生活全般の解決すべき課題.Location = New System.Drawing.Point(31, 27)
        txt生活全般の解決すべき課題.Multiline = True
        txt生活全般の解決すべき課題.Name = "txt生活全般の解決すべき課題"
        txt生活全般の解決すべき課題.Size = New System.Drawing.Size(300, 129)
        txt生活全般の解決すべき課題.TabIndex = 0
        txt生活全般の解決すべき課題.Tag = "生活全般の解決すべき課題,varchar,480,L10"
        txt生活全般の解決すべき課題.Text = resources.GetString("txt生活全般の解決すべき課題.Text")
        GroupBox6.Controls.Add(Me.txt総合的な援助方針)
        GroupBox6.Location = New System.Drawing.Point(15, 195)
        GroupBox6.Name = "GroupBox6"
        GroupBox6.Size = New System.Drawing.Size(450, 167)
        GroupBox6.TabIndex = 2
        GroupBox6.TabStop = False
        GroupBox6.Text = "総合的な援助方針"
        txt総合的な援助方針.Location = New System.Drawing.Point(31, 27)
        txt総合的な援助方針.Multiline = True
        txt総合的な援助方針.Name = "txt総合的な援助方針"
        txt総合的な援助方針.Size = New System.Drawing.Size(407, 128)
        txt総合的な援助方針.TabIndex = 0
        txt総合的な援助方針.Tag = "総合的な援助方針,varchar,660,L10"
        txt総合的な援助方針.Text = resources.GetString("txt総合的な援助方針.Text")
        gp_居住サービス計画_本人家族生活意向.Controls.Add(Me.txt生活に対する意向_ご家族)
        gp_居住サービス計画_本人家族生活意向.Controls.Add(Me.lbl居住サービス計画_家族)
        gp_居住サービス計画_本人家族生活意向.Controls.Add(Me.txt生活に対する意向_ご本人)
        gp_居住サービス計画_本人家族生活意向.Controls.Add(Me.lbl居住サービス計画_本人)
        gp_居住サービス計画_本人家族生活意向.Location = New System.Drawing.Point(15, 22)
        gp_居住サービス計画_本人家族生活意向.Name = "gp_居住サービス計画_本人家族生活意向"
        gp_居住サービス計画_本人家族生活意向.Size = New System.Drawing.Size(450, 167)
        gp_居住サービス計画_本人家族生活意向.TabIndex = 0
        gp_居住サービス計画_本人家族生活意向.TabStop = False
        gp_居住サービス計画_本人家族生活意向.Text = "ご本人及びご家族の生活に対する意向"
        txt生活に対する意向_ご家族.Location = New System.Drawing.Point(63, 84)
        txt生活に対する意向_ご家族.Multiline = True
        txt生活に対する意向_ご家族.Name = "txt生活に対する意向_ご家族"
        txt生活に対する意向_ご家族.Size = New System.Drawing.Size(382, 43)
        txt生活に対する意向_ご家族.TabIndex = 1
        txt生活に対する意向_ご家族.Tag = "生活に対する意向_ご家族,varchar,186,L3"
        txt生活に対する意向_ご家族.Text = "１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "１２３４５６７８９０１２３" & _
    "４５６７８９０１２３４５６７８９０１" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "１２３４５６７８９０１２" & _
    "３４５６７８９０１２３４５６７８９０１" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        lbl居住サービス計画_家族.AutoSize = True
        lbl居住サービス計画_家族.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        lbl居住サービス計画_家族.Location = New System.Drawing.Point(15, 87)
        lbl居住サービス計画_家族.Name = "lbl居住サービス計画_家族"
        lbl居住サービス計画_家族.Size = New System.Drawing.Size(38, 12)
        lbl居住サービス計画_家族.TabIndex = 8
        lbl居住サービス計画_家族.Text = "ご家族"
        txt生活に対する意向_ご本人.Location = New System.Drawing.Point(63, 27)
        txt生活に対する意向_ご本人.Multiline = True
        txt生活に対する意向_ご本人.Name = "txt生活に対する意向_ご本人"
        txt生活に対する意向_ご本人.Size = New System.Drawing.Size(382, 43)
        txt生活に対する意向_ご本人.TabIndex = 0
        txt生活に対する意向_ご本人.Tag = "生活に対する意向_ご本人,varchar,186,L3"
        txt生活に対する意向_ご本人.Text = "１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "１２３４５６７８９０１２３" & _
    "４５６７８９０１２３４５６７８９０１" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "１２３４５６７８９０１２" & _
    "３４５６７８９０１２３４５６７８９０１" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        lbl居住サービス計画_本人.AutoSize = True
        lbl居住サービス計画_本人.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        lbl居住サービス計画_本人.Location = New System.Drawing.Point(16, 30)
        lbl居住サービス計画_本人.Name = "lbl居住サービス計画_本人"
        lbl居住サービス計画_本人.Size = New System.Drawing.Size(38, 12)
        lbl居住サービス計画_本人.TabIndex = 6
        lbl居住サービス計画_本人.Text = "ご本人"
        Tab課題目標.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Tab課題目標.Controls.Add(Me.pnl課題目標)
        Tab課題目標.Location = New System.Drawing.Point(4, 22)
        Tab課題目標.Name = "Tab課題目標"
        Tab課題目標.Padding = New System.Windows.Forms.Padding(3)
        Tab課題目標.Size = New System.Drawing.Size(946, 438)
        Tab課題目標.TabIndex = 10
        Tab課題目標.Text = "課題・目標"
        pnl課題目標.Controls.Add(Me.Pnl課題と目標一覧)
        pnl課題目標.Controls.Add(Me.pnl課題目標_ヘッダ)
        pnl課題目標.Controls.Add(Me.pnl課題目標_福祉用具利用目標)
        pnl課題目標.Controls.Add(Me.btn課題目標_行追加)
        pnl課題目標.Controls.Add(Me.pnl課題目標_課題)
        pnl課題目標.Controls.Add(Me.btn課題目標_上へ移動)
        pnl課題目標.Controls.Add(Me.btn課題目標_下へ移動)
        pnl課題目標.Controls.Add(Me.btn課題目標_行削除)
        pnl課題目標.Location = New System.Drawing.Point(0, 0)
        pnl課題目標.Name = "pnl課題目標"
        pnl課題目標.Size = New System.Drawing.Size(946, 438)
        pnl課題目標.TabIndex = 33
        Pnl課題と目標一覧.AutoScroll = True
        Pnl課題と目標一覧.Controls.Add(Me.Tbl課題と目標一覧)
        Pnl課題と目標一覧.Location = New System.Drawing.Point(30, 107)
        Pnl課題と目標一覧.Name = "Pnl課題と目標一覧"
        Pnl課題と目標一覧.Size = New System.Drawing.Size(781, 303)
        Pnl課題と目標一覧.TabIndex = 27
        Tbl課題と目標一覧.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Tbl課題と目標一覧.ColumnCount = 1
        Tbl課題と目標一覧.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 826.0!))
        Tbl課題と目標一覧.Location = New System.Drawing.Point(0, 1)
        Tbl課題と目標一覧.Margin = New System.Windows.Forms.Padding(0)
        Tbl課題と目標一覧.Name = "Tbl課題と目標一覧"
        Tbl課題と目標一覧.RowCount = 1
        Tbl課題と目標一覧.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Tbl課題と目標一覧.Size = New System.Drawing.Size(760, 45)
        Tbl課題と目標一覧.TabIndex = 0
        pnl課題目標_ヘッダ.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        pnl課題目標_ヘッダ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        pnl課題目標_ヘッダ.Location = New System.Drawing.Point(31, 67)
        pnl課題目標_ヘッダ.Name = "pnl課題目標_ヘッダ"
        pnl課題目標_ヘッダ.Size = New System.Drawing.Size(33, 40)
        pnl課題目標_ヘッダ.TabIndex = 28
        pnl課題目標_福祉用具利用目標.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        pnl課題目標_福祉用具利用目標.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        pnl課題目標_福祉用具利用目標.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        pnl課題目標_福祉用具利用目標.Location = New System.Drawing.Point(364, 67)
        pnl課題目標_福祉用具利用目標.Name = "pnl課題目標_福祉用具利用目標"
        pnl課題目標_福祉用具利用目標.Size = New System.Drawing.Size(426, 40)
        pnl課題目標_福祉用具利用目標.TabIndex = 32
        pnl課題目標_福祉用具利用目標.Text = "福祉用具利用目標"
        pnl課題目標_福祉用具利用目標.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        btn課題目標_行追加.Location = New System.Drawing.Point(617, 22)
        btn課題目標_行追加.Name = "btn課題目標_行追加"
        btn課題目標_行追加.Size = New System.Drawing.Size(74, 22)
        btn課題目標_行追加.TabIndex = 23
        btn課題目標_行追加.Text = "行追加"
        btn課題目標_行追加.UseVisualStyleBackColor = True
        pnl課題目標_課題.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        pnl課題目標_課題.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        pnl課題目標_課題.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        pnl課題目標_課題.Location = New System.Drawing.Point(63, 67)
        pnl課題目標_課題.Name = "pnl課題目標_課題"
    End Sub

End Class
