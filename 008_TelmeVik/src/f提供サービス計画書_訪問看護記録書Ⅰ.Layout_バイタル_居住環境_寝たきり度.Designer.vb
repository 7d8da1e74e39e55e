Partial Public Class f提供サービス計画書_訪問看護記録書Ⅰ
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        '
        'RadioButton63
        '
        Me.RadioButton63.TabStop = True
        Me.RadioButton63.Tag = "主介護者_健康状態,varchar,10,良好"
        Me.RadioButton63.Text = "良好"
        Me.RadioButton63.UseVisualStyleBackColor = True
        '
        'RadioButton64
        '
        Me.RadioButton64.AutoSize = True
        Me.RadioButton64.ForeColor = System.Drawing.Color.Black
        Me.RadioButton64.Location = New System.Drawing.Point(65, 3)
        Me.RadioButton64.Name = "RadioButton64"
        Me.RadioButton64.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton64.TabIndex = 1
        Me.RadioButton64.TabStop = True
        Me.RadioButton64.Tag = "主介護者_健康状態,varchar,10,普通"
        Me.RadioButton64.Text = "普通"
        Me.RadioButton64.UseVisualStyleBackColor = True
        '
        'RadioButton69
        '
        Me.RadioButton69.AutoSize = True
        Me.RadioButton69.ForeColor = System.Drawing.Color.Black
        Me.RadioButton69.Location = New System.Drawing.Point(118, 3)
        Me.RadioButton69.Name = "RadioButton69"
        Me.RadioButton69.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton69.TabIndex = 2
        Me.RadioButton69.TabStop = True
        Me.RadioButton69.Tag = "主介護者_健康状態,varchar,10,やや悪い"
        Me.RadioButton69.Text = "やや悪い"
        Me.RadioButton69.UseVisualStyleBackColor = True
        '
        'RadioButton70
        '
        Me.RadioButton70.AutoSize = True
        Me.RadioButton70.ForeColor = System.Drawing.Color.Black
        Me.RadioButton70.Location = New System.Drawing.Point(195, 3)
        Me.RadioButton70.Name = "RadioButton70"
        Me.RadioButton70.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton70.TabIndex = 3
        Me.RadioButton70.TabStop = True
        Me.RadioButton70.Tag = "主介護者_健康状態,varchar,10,悪い"
        Me.RadioButton70.Text = "悪い"
        Me.RadioButton70.UseVisualStyleBackColor = True
        '
        'btnパネル切り替え
        '
        Me.btnパネル切り替え._MyIs選択中ダブルクリック不可 = False
        Me.btnパネル切り替え._MyIs選択状態 = False
        Me.btnパネル切り替え._Myツールチップ = ""
        Me.btnパネル切り替え._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btnパネル切り替え._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btnパネル切り替え._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btnパネル切り替え._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btnパネル切り替え._My文字列 = "フェイスシートへ"
        Me.btnパネル切り替え._My文字列フォント = Nothing
        Me.btnパネル切り替え._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.btnパネル切り替え._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btnパネル切り替え._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btnパネル切り替え._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btnパネル切り替え._My無効_表面色 = System.Drawing.Color.White
        Me.btnパネル切り替え._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btnパネル切り替え._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btnパネル切り替え._My通常_文字色 = System.Drawing.Color.Black
        Me.btnパネル切り替え._My通常_表面色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnパネル切り替え._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btnパネル切り替え._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btnパネル切り替え._My選択中_文字色 = System.Drawing.Color.White
        Me.btnパネル切り替え._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnパネル切り替え.Location = New System.Drawing.Point(838, 191)
        Me.btnパネル切り替え.Name = "btnパネル切り替え"
        Me.btnパネル切り替え.Size = New System.Drawing.Size(140, 20)
        Me.btnパネル切り替え.TabIndex = 18
        Me.btnパネル切り替え.TabStop = False
        '
        'pnl初回訪問記録_記録書Ⅰ
        '
        Me.pnl初回訪問記録_記録書Ⅰ._IsマウスクリックによるAutoScroll不可 = True
        Me.pnl初回訪問記録_記録書Ⅰ.AutoScroll = True
        Me.pnl初回訪問記録_記録書Ⅰ.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnl初回訪問記録_記録書Ⅰ.Controls.Add(Me.grp現在利用しているサービス)
        Me.pnl初回訪問記録_記録書Ⅰ.Controls.Add(Me.grp現在の状況_認知障害の状況)
        Me.pnl初回訪問記録_記録書Ⅰ.Controls.Add(Me.grp内服薬)
        Me.pnl初回訪問記録_記録書Ⅰ.Controls.Add(Me.grp現在の状況_寝たきり度)
        Me.pnl初回訪問記録_記録書Ⅰ.Controls.Add(Me.grp身体精神社会的状況による特記事項)
        Me.pnl初回訪問記録_記録書Ⅰ.Controls.Add(Me.grpフィジカルアセスメント)
        Me.pnl初回訪問記録_記録書Ⅰ.Controls.Add(Me.grp看護指針)
        Me.pnl初回訪問記録_記録書Ⅰ.Controls.Add(Me.grp居住環境)
        Me.pnl初回訪問記録_記録書Ⅰ.Controls.Add(Me.grpバイタル)
        Me.pnl初回訪問記録_記録書Ⅰ.Controls.Add(Me.grp2ADL)
        Me.pnl初回訪問記録_記録書Ⅰ.Controls.Add(Me.grp既往症)
        Me.pnl初回訪問記録_記録書Ⅰ.Controls.Add(Me.grp主訴)
        Me.pnl初回訪問記録_記録書Ⅰ.Controls.Add(Me.My医療主たる傷病1)
        Me.pnl初回訪問記録_記録書Ⅰ.Controls.Add(Me.grp初回訪問年月日)
        Me.pnl初回訪問記録_記録書Ⅰ.Location = New System.Drawing.Point(18, 222)
        Me.pnl初回訪問記録_記録書Ⅰ.Name = "pnl初回訪問記録_記録書Ⅰ"
        Me.pnl初回訪問記録_記録書Ⅰ.Size = New System.Drawing.Size(964, 418)
        Me.pnl初回訪問記録_記録書Ⅰ.TabIndex = 7
        '
        'grp現在利用しているサービス
        '
        Me.grp現在利用しているサービス.Controls.Add(Me.txt現在利用しているサービス_その他)
        Me.grp現在利用しているサービス.Controls.Add(Me.chk現在利用しているサービス_その他)
        Me.grp現在利用しているサービス.Controls.Add(Me.CheckBox11)
        Me.grp現在利用しているサービス.Controls.Add(Me.CheckBox5)
        Me.grp現在利用しているサービス.Controls.Add(Me.CheckBox2)
        Me.grp現在利用しているサービス.Controls.Add(Me.CheckBox32)
        Me.grp現在利用しているサービス.Controls.Add(Me.CheckBox20)
        Me.grp現在利用しているサービス.Controls.Add(Me.CheckBox22)
        Me.grp現在利用しているサービス.Controls.Add(Me.CheckBox24)
        Me.grp現在利用しているサービス.Controls.Add(Me.CheckBox12)
        Me.grp現在利用しているサービス.Controls.Add(Me.CheckBox16)
        Me.grp現在利用しているサービス.Controls.Add(Me.CheckBox8)
        Me.grp現在利用しているサービス.Controls.Add(Me.CheckBox6)
        Me.grp現在利用しているサービス.Controls.Add(Me.CheckBox1)
        Me.grp現在利用しているサービス.Location = New System.Drawing.Point(474, 765)
        Me.grp現在利用しているサービス.Name = "grp現在利用しているサービス"
        Me.grp現在利用しているサービス.Size = New System.Drawing.Size(458, 182)
        Me.grp現在利用しているサービス.TabIndex = 12
        Me.grp現在利用しているサービス.TabStop = False
        Me.grp現在利用しているサービス.Text = "現在利用しているサービス"
        '
        'txt現在利用しているサービス_その他
        '
        Me.txt現在利用しているサービス_その他.Location = New System.Drawing.Point(75, 147)
        Me.txt現在利用しているサービス_その他.Name = "txt現在利用しているサービス_その他"
        Me.txt現在利用しているサービス_その他.Size = New System.Drawing.Size(318, 19)
        Me.txt現在利用しているサービス_その他.TabIndex = 13
        Me.txt現在利用しているサービス_その他.Tag = "利用サービス_その他,varchar,52"
        '
        'chk現在利用しているサービス_その他
        '
        Me.chk現在利用しているサービス_その他.AutoSize = True
        Me.chk現在利用しているサービス_その他.Location = New System.Drawing.Point(6, 150)
        Me.chk現在利用しているサービス_その他.Name = "chk現在利用しているサービス_その他"
        Me.chk現在利用しているサービス_その他.Size = New System.Drawing.Size(60, 16)
        Me.chk現在利用しているサービス_その他.TabIndex = 12
        Me.chk現在利用しているサービス_その他.Tag = "利用サービス_その他_有無,varchar,10,2.あり"
        Me.chk現在利用しているサービス_その他.Text = "その他"
        Me.chk現在利用しているサービス_その他.UseVisualStyleBackColor = True
        '
        'CheckBox11
        '
        Me.CheckBox11.AutoSize = True
        Me.CheckBox11.Location = New System.Drawing.Point(237, 128)
        Me.CheckBox11.Name = "CheckBox11"
        Me.CheckBox11.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox11.TabIndex = 11
        Me.CheckBox11.Tag = "利用サービス_往診,varchar,10,2.あり"
        Me.CheckBox11.Text = "往診"
        Me.CheckBox11.UseVisualStyleBackColor = True
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Location = New System.Drawing.Point(6, 128)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(72, 16)
        Me.CheckBox5.TabIndex = 10
        Me.CheckBox5.Tag = "利用サービス_民生委員,varchar,10,2.あり"
        Me.CheckBox5.Text = "民生委員"
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(237, 106)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox2.TabIndex = 9
        Me.CheckBox2.Tag = "利用サービス_行政,varchar,10,2.あり"
        Me.CheckBox2.Text = "行政"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'CheckBox32
        '
        Me.CheckBox32.AutoSize = True
        Me.CheckBox32.Location = New System.Drawing.Point(6, 84)
        Me.CheckBox32.Name = "CheckBox32"
        Me.CheckBox32.Size = New System.Drawing.Size(228, 16)
        Me.CheckBox32.TabIndex = 6
        Me.CheckBox32.Tag = "利用サービス_通所リハビリテーション,varchar,10,2.あり"
        Me.CheckBox32.Text = "通所リハビリテーション（デイケア）"
        Me.CheckBox32.UseVisualStyleBackColor = True
        '
        'CheckBox20
        '
        Me.CheckBox20.AutoSize = True
        Me.CheckBox20.Location = New System.Drawing.Point(237, 40)
        Me.CheckBox20.Name = "CheckBox20"
        Me.CheckBox20.Size = New System.Drawing.Size(156, 16)
        Me.CheckBox20.TabIndex = 3
        Me.CheckBox20.Tag = "利用サービス_訪問リハビリテーション,varchar,10,2.あり"
        Me.CheckBox20.Text = "訪問リハビリテーション"
        Me.CheckBox20.UseVisualStyleBackColor = True
        '
        'CheckBox22
        '
        Me.CheckBox22.AutoSize = True
        Me.CheckBox22.Location = New System.Drawing.Point(6, 106)
        Me.CheckBox22.Name = "CheckBox22"
        Me.CheckBox22.Size = New System.Drawing.Size(180, 16)
        Me.CheckBox22.TabIndex = 8
        Me.CheckBox22.Tag = "利用サービス_短期入所療養介護,varchar,10,2.あり"
        Me.CheckBox22.Text = "短期入所療養介護（老健等）"
        Me.CheckBox22.UseVisualStyleBackColor = True
        '
        'CheckBox24
        '
        Me.CheckBox24.AutoSize = True
        Me.CheckBox24.Location = New System.Drawing.Point(6, 40)
        Me.CheckBox24.Name = "CheckBox24"
        Me.CheckBox24.Size = New System.Drawing.Size(72, 16)
        Me.CheckBox24.TabIndex = 2
        Me.CheckBox24.Tag = "利用サービス_訪問看護,varchar,10,2.あり"
        Me.CheckBox24.Text = "訪問看護"
        Me.CheckBox24.UseVisualStyleBackColor = True
        '
        'CheckBox12
        '
        Me.CheckBox12.AutoSize = True
        Me.CheckBox12.Location = New System.Drawing.Point(237, 62)
        Me.CheckBox12.Name = "CheckBox12"
        Me.CheckBox12.Size = New System.Drawing.Size(168, 16)
        Me.CheckBox12.TabIndex = 5
        Me.CheckBox12.Tag = "利用サービス_通所介護,varchar,10,2.あり"
        Me.CheckBox12.Text = "通所介護（デイサービス）"
        Me.CheckBox12.UseVisualStyleBackColor = True
        '
        'CheckBox16
        '
        Me.CheckBox16.AutoSize = True
        Me.CheckBox16.Location = New System.Drawing.Point(6, 62)
        Me.CheckBox16.Name = "CheckBox16"
        Me.CheckBox16.Size = New System.Drawing.Size(120, 16)
        Me.CheckBox16.TabIndex = 4
        Me.CheckBox16.Tag = "利用サービス_居宅療養管理指導,varchar,10,2.あり"
        Me.CheckBox16.Text = "居宅療養管理指導"
        Me.CheckBox16.UseVisualStyleBackColor = True
        '
        'CheckBox8
        '
        Me.CheckBox8.AutoSize = True
        Me.CheckBox8.Location = New System.Drawing.Point(237, 84)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(168, 16)
        Me.CheckBox8.TabIndex = 7
        Me.CheckBox8.Tag = "利用サービス_短期入所生活介護,varchar,10,2.あり"
        Me.CheckBox8.Text = "短期入所生活介護（特養）"
        Me.CheckBox8.UseVisualStyleBackColor = True
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.Location = New System.Drawing.Point(237, 18)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(96, 16)
        Me.CheckBox6.TabIndex = 1
        Me.CheckBox6.Tag = "利用サービス_訪問入浴介護,varchar,10,2.あり"
        Me.CheckBox6.Text = "訪問入浴介護"
        Me.CheckBox6.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(6, 18)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(216, 16)
        Me.CheckBox1.TabIndex = 0
        Me.CheckBox1.Tag = "利用サービス_訪問介護,varchar,10,2.あり"
        Me.CheckBox1.Text = "訪問介護（ホームヘルプサービス）"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'grp現在の状況_認知障害の状況
        '
        Me.grp現在の状況_認知障害の状況.Controls.Add(Me.rdoM_認知症)
        Me.grp現在の状況_認知障害の状況.Controls.Add(Me.rdoⅣ_認知症)
        Me.grp現在の状況_認知障害の状況.Controls.Add(Me.rdoⅢb_認知症)
        Me.grp現在の状況_認知障害の状況.Controls.Add(Me.rdoⅢa_認知症)
        Me.grp現在の状況_認知障害の状況.Controls.Add(Me.rdoⅡb_認知症)
        Me.grp現在の状況_認知障害の状況.Controls.Add(Me.rdoⅡa_認知症)
        Me.grp現在の状況_認知障害の状況.Controls.Add(Me.rdoI_認知症)
        Me.grp現在の状況_認知障害の状況.Controls.Add(Me.rdo自立_認知症)
        Me.grp現在の状況_認知障害の状況.Location = New System.Drawing.Point(9, 120)
        Me.grp現在の状況_認知障害の状況.Name = "grp現在の状況_認知障害の状況"
        Me.grp現在の状況_認知障害の状況.Size = New System.Drawing.Size(459, 57)
        Me.grp現在の状況_認知障害の状況.TabIndex = 2
        Me.grp現在の状況_認知障害の状況.TabStop = False
        Me.grp現在の状況_認知障害の状況.Text = "認知症の状況"
        '
        'rdoM_認知症
        '
        Me.rdoM_認知症.AutoSize = True
        Me.rdoM_認知症.Location = New System.Drawing.Point(329, 35)
        Me.rdoM_認知症.Name = "rdoM_認知症"
        Me.rdoM_認知症.Size = New System.Drawing.Size(35, 16)
        Me.rdoM_認知症.TabIndex = 7
        Me.rdoM_認知症.TabStop = True
        Me.rdoM_認知症.Tag = "認知障害の状況,varchar,8,M"
        Me.rdoM_認知症.Text = "Ｍ"
        Me.rdoM_認知症.UseVisualStyleBackColor = True
        '
        'rdoⅣ_認知症
        '
        Me.rdoⅣ_認知症.AutoSize = True
        Me.rdoⅣ_認知症.Location = New System.Drawing.Point(278, 35)
        Me.rdoⅣ_認知症.Name = "rdoⅣ_認知症"
        Me.rdoⅣ_認知症.Size = New System.Drawing.Size(35, 16)
        Me.rdoⅣ_認知症.TabIndex = 6
        Me.rdoⅣ_認知症.TabStop = True
        Me.rdoⅣ_認知症.Tag = "認知障害の状況,varchar,8,Ⅳ"
        Me.rdoⅣ_認知症.Text = "Ⅳ"
        Me.rdoⅣ_認知症.UseVisualStyleBackColor = True
        '
        'rdoⅢb_認知症
        '
        Me.rdoⅢb_認知症.AutoSize = True
        Me.rdoⅢb_認知症.Location = New System.Drawing.Point(227, 35)
        Me.rdoⅢb_認知症.Name = "rdoⅢb_認知症"
        Me.rdoⅢb_認知症.Size = New System.Drawing.Size(47, 16)
        Me.rdoⅢb_認知症.TabIndex = 5
        Me.rdoⅢb_認知症.TabStop = True
        Me.rdoⅢb_認知症.Tag = "認知障害の状況,varchar,8,Ⅲb"
        Me.rdoⅢb_認知症.Text = "Ⅲｂ"
        Me.rdoⅢb_認知症.UseVisualStyleBackColor = True
        '
        'rdoⅢa_認知症
        '
        Me.rdoⅢa_認知症.AutoSize = True
        Me.rdoⅢa_認知症.Location = New System.Drawing.Point(176, 35)
        Me.rdoⅢa_認知症.Name = "rdoⅢa_認知症"
        Me.rdoⅢa_認知症.Size = New System.Drawing.Size(47, 16)
        Me.rdoⅢa_認知症.TabIndex = 4
        Me.rdoⅢa_認知症.TabStop = True
        Me.rdoⅢa_認知症.Tag = "認知障害の状況,varchar,8,Ⅲa"
        Me.rdoⅢa_認知症.Text = "Ⅲａ"
        Me.rdoⅢa_認知症.UseVisualStyleBackColor = True
        '
        'rdoⅡb_認知症
        '
        Me.rdoⅡb_認知症.AutoSize = True
        Me.rdoⅡb_認知症.Location = New System.Drawing.Point(125, 35)
        Me.rdoⅡb_認知症.Name = "rdoⅡb_認知症"
        Me.rdoⅡb_認知症.Size = New System.Drawing.Size(47, 16)
        Me.rdoⅡb_認知症.TabIndex = 3
        Me.rdoⅡb_認知症.TabStop = True
        Me.rdoⅡb_認知症.Tag = "認知障害の状況,varchar,8,Ⅱb"
        Me.rdoⅡb_認知症.Text = "Ⅱｂ"
        Me.rdoⅡb_認知症.UseVisualStyleBackColor = True
        '
        'rdoⅡa_認知症
        '
        Me.rdoⅡa_認知症.AutoSize = True
        Me.rdoⅡa_認知症.Location = New System.Drawing.Point(72, 35)
        Me.rdoⅡa_認知症.Name = "rdoⅡa_認知症"
        Me.rdoⅡa_認知症.Size = New System.Drawing.Size(47, 16)
        Me.rdoⅡa_認知症.TabIndex = 2
        Me.rdoⅡa_認知症.TabStop = True
        Me.rdoⅡa_認知症.Tag = "認知障害の状況,varchar,8,Ⅱa"
        Me.rdoⅡa_認知症.Text = "Ⅱａ"
        Me.rdoⅡa_認知症.UseVisualStyleBackColor = True
        '
        'rdoI_認知症
        '
        Me.rdoI_認知症.AutoSize = True
        Me.rdoI_認知症.Location = New System.Drawing.Point(19, 35)
        Me.rdoI_認知症.Name = "rdoI_認知症"
        Me.rdoI_認知症.Size = New System.Drawing.Size(35, 16)
        Me.rdoI_認知症.TabIndex = 1
        Me.rdoI_認知症.TabStop = True
        Me.rdoI_認知症.Tag = "認知障害の状況,varchar,8,Ⅰ"
        Me.rdoI_認知症.Text = "Ⅰ"
        Me.rdoI_認知症.UseVisualStyleBackColor = True
        '
        'rdo自立_認知症
        '
        Me.rdo自立_認知症.AutoSize = True
        Me.rdo自立_認知症.Location = New System.Drawing.Point(19, 18)
        Me.rdo自立_認知症.Name = "rdo自立_認知症"
        Me.rdo自立_認知症.Size = New System.Drawing.Size(47, 16)
        Me.rdo自立_認知症.TabIndex = 0
        Me.rdo自立_認知症.TabStop = True
        Me.rdo自立_認知症.Tag = "認知障害の状況,varchar,8,自立"
        Me.rdo自立_認知症.Text = "自立"
        Me.rdo自立_認知症.UseVisualStyleBackColor = True
        '
        'grp内服薬
        '
        Me.grp内服薬.Controls.Add(Me.Ttxt内服薬)
        Me.grp内服薬.Location = New System.Drawing.Point(474, 7)
        Me.grp内服薬.Name = "grp内服薬"
        Me.grp内服薬.Size = New System.Drawing.Size(459, 98)
        Me.grp内服薬.TabIndex = 8
        Me.grp内服薬.TabStop = False
        Me.grp内服薬.Text = "内服薬"
        '
        'Ttxt内服薬
        '
        Me.Ttxt内服薬._BackColor = System.Drawing.SystemColors.Window
        Me.Ttxt内服薬._hasMaxHeight = False
        Me.Ttxt内服薬._MyText = ""
        Me.Ttxt内服薬._ReadOnly = False
        Me.Ttxt内服薬.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.Ttxt内服薬.Location = New System.Drawing.Point(6, 18)
        Me.Ttxt内服薬.MaxLength = 500
        Me.Ttxt内服薬.Name = "Ttxt内服薬"
        Me.Ttxt内服薬.Size = New System.Drawing.Size(447, 72)
        Me.Ttxt内服薬.TabIndex = 26
        Me.Ttxt内服薬.Tag = "内服薬,varchar,1000"
        Me.Ttxt内服薬.入力行数 = 2
        Me.Ttxt内服薬.行数 = 5
        '
        'grp現在の状況_寝たきり度
        '
        Me.grp現在の状況_寝たきり度.Controls.Add(Me.rdo自立_寝たきり度)
        Me.grp現在の状況_寝たきり度.Controls.Add(Me.rdoJ2_寝たきり度)
        Me.grp現在の状況_寝たきり度.Controls.Add(Me.rdoC2_寝たきり度)
        Me.grp現在の状況_寝たきり度.Controls.Add(Me.rdoJ1_寝たきり度)
        Me.grp現在の状況_寝たきり度.Controls.Add(Me.rdoA1_寝たきり度)
        Me.grp現在の状況_寝たきり度.Controls.Add(Me.rdoA2_寝たきり度)
        Me.grp現在の状況_寝たきり度.Controls.Add(Me.rdoC1_寝たきり度)
        Me.grp現在の状況_寝たきり度.Controls.Add(Me.rdoB2_寝たきり度)
        Me.grp現在の状況_寝たきり度.Controls.Add(Me.rdoB1_寝たきり度)
        Me.grp現在の状況_寝たきり度.Location = New System.Drawing.Point(9, 57)
        Me.grp現在の状況_寝たきり度.Name = "grp現在の状況_寝たきり度"
        Me.grp現在の状況_寝たきり度.Size = New System.Drawing.Size(459, 57)
        Me.grp現在の状況_寝たきり度.TabIndex = 1
        Me.grp現在の状況_寝たきり度.TabStop = False
        Me.grp現在の状況_寝たきり度.Text = "寝たきり度"
        '
        'rdo自立_寝たきり度
        '
        Me.rdo自立_寝たきり度.AutoSize = True
        Me.rdo自立_寝たきり度.Location = New System.Drawing.Point(19, 18)
        Me.rdo自立_寝たきり度.Name = "rdo自立_寝たきり度"
        Me.rdo自立_寝たきり度.Size = New System.Drawing.Size(47, 16)
        Me.rdo自立_寝たきり度.TabIndex = 0
        Me.rdo自立_寝たきり度.TabStop = True
        Me.rdo自立_寝たきり度.Tag = "寝たきり度,varchar,8,自立"
        Me.rdo自立_寝たきり度.Text = "自立"
        Me.rdo自立_寝たきり度.UseVisualStyleBackColor = True
        '
        'rdoJ2_寝たきり度
        '
        Me.rdoJ2_寝たきり度.AutoSize = True
        Me.rdoJ2_寝たきり度.Location = New System.Drawing.Point(72, 37)
        Me.rdoJ2_寝たきり度.Name = "rdoJ2_寝たきり度"
        Me.rdoJ2_寝たきり度.Size = New System.Drawing.Size(47, 16)
        Me.rdoJ2_寝たきり度.TabIndex = 2
        Me.rdoJ2_寝たきり度.TabStop = True
        Me.rdoJ2_寝たきり度.Tag = "寝たきり度,varchar,8,J2"
        Me.rdoJ2_寝たきり度.Text = "Ｊ２"
        Me.rdoJ2_寝たきり度.UseVisualStyleBackColor = True
        '
        'rdoC2_寝たきり度
        '
        Me.rdoC2_寝たきり度.AutoSize = True
        Me.rdoC2_寝たきり度.Location = New System.Drawing.Point(380, 37)
        Me.rdoC2_寝たきり度.Name = "rdoC2_寝たきり度"
        Me.rdoC2_寝たきり度.Size = New System.Drawing.Size(47, 16)
        Me.rdoC2_寝たきり度.TabIndex = 8
        Me.rdoC2_寝たきり度.TabStop = True
        Me.rdoC2_寝たきり度.Tag = "寝たきり度,varchar,8,C2"
        Me.rdoC2_寝たきり度.Text = "Ｃ２"
        Me.rdoC2_寝たきり度.UseVisualStyleBackColor = True
        '
        'rdoJ1_寝たきり度
        '
        Me.rdoJ1_寝たきり度.AutoSize = True
        Me.rdoJ1_寝たきり度.Location = New System.Drawing.Point(19, 37)
        Me.rdoJ1_寝たきり度.Name = "rdoJ1_寝たきり度"
        Me.rdoJ1_寝たきり度.Size = New System.Drawing.Size(47, 16)
        Me.rdoJ1_寝たきり度.TabIndex = 1
        Me.rdoJ1_寝たきり度.TabStop = True
        Me.rdoJ1_寝たきり度.Tag = "寝たきり度,varchar,8,J1"
        Me.rdoJ1_寝たきり度.Text = "Ｊ１"
        Me.rdoJ1_寝たきり度.UseVisualStyleBackColor = True
        '
        'rdoA1_寝たきり度
        '
        Me.rdoA1_寝たきり度.AutoSize = True
        Me.rdoA1_寝たきり度.Location = New System.Drawing.Point(125, 37)
        Me.rdoA1_寝たきり度.Name = "rdoA1_寝たきり度"
        Me.rdoA1_寝たきり度.Size = New System.Drawing.Size(47, 16)
        Me.rdoA1_寝たきり度.TabIndex = 3
        Me.rdoA1_寝たきり度.TabStop = True
        Me.rdoA1_寝たきり度.Tag = "寝たきり度,varchar,8,A1"
        Me.rdoA1_寝たきり度.Text = "Ａ１"
        Me.rdoA1_寝たきり度.UseVisualStyleBackColor = True
        '
        'rdoA2_寝たきり度
        '
        Me.rdoA2_寝たきり度.AutoSize = True
        Me.rdoA2_寝たきり度.Location = New System.Drawing.Point(176, 37)
        Me.rdoA2_寝たきり度.Name = "rdoA2_寝たきり度"
        Me.rdoA2_寝たきり度.Size = New System.Drawing.Size(47, 16)
        Me.rdoA2_寝たきり度.TabIndex = 4
        Me.rdoA2_寝たきり度.TabStop = True
        Me.rdoA2_寝たきり度.Tag = "寝たきり度,varchar,8,A2"
        Me.rdoA2_寝たきり度.Text = "Ａ２"
        Me.rdoA2_寝たきり度.UseVisualStyleBackColor = True
        '
        'rdoC1_寝たきり度
        '
        Me.rdoC1_寝たきり度.AutoSize = True
        Me.rdoC1_寝たきり度.Location = New System.Drawing.Point(329, 37)
        Me.rdoC1_寝たきり度.Name = "rdoC1_寝たきり度"
        Me.rdoC1_寝たきり度.Size = New System.Drawing.Size(47, 16)
        Me.rdoC1_寝たきり度.TabIndex = 7
        Me.rdoC1_寝たきり度.TabStop = True
        Me.rdoC1_寝たきり度.Tag = "寝たきり度,varchar,8,C1"
        Me.rdoC1_寝たきり度.Text = "Ｃ１"
        Me.rdoC1_寝たきり度.UseVisualStyleBackColor = True
        '
        'rdoB2_寝たきり度
        '
        Me.rdoB2_寝たきり度.AutoSize = True
        Me.rdoB2_寝たきり度.Location = New System.Drawing.Point(278, 37)
        Me.rdoB2_寝たきり度.Name = "rdoB2_寝たきり度"
        Me.rdoB2_寝たきり度.Size = New System.Drawing.Size(47, 16)
        Me.rdoB2_寝たきり度.TabIndex = 6
        Me.rdoB2_寝たきり度.TabStop = True
        Me.rdoB2_寝たきり度.Tag = "寝たきり度,varchar,8,B2"
        Me.rdoB2_寝たきり度.Text = "Ｂ２"
        Me.rdoB2_寝たきり度.UseVisualStyleBackColor = True
        '
        'rdoB1_寝たきり度
        '
        Me.rdoB1_寝たきり度.AutoSize = True
        Me.rdoB1_寝たきり度.Location = New System.Drawing.Point(227, 37)
        Me.rdoB1_寝たきり度.Name = "rdoB1_寝たきり度"
        Me.rdoB1_寝たきり度.Size = New System.Drawing.Size(47, 16)
        Me.rdoB1_寝たきり度.TabIndex = 5
        Me.rdoB1_寝たきり度.TabStop = True
        Me.rdoB1_寝たきり度.Tag = "寝たきり度,varchar,8,B1"
        Me.rdoB1_寝たきり度.Text = "Ｂ１"
        Me.rdoB1_寝たきり度.UseVisualStyleBackColor = True
        '
        'grp身体精神社会的状況による特記事項
        '
        Me.grp身体精神社会的状況による特記事項.Controls.Add(Me.Ttxt身体精神社会的状況による特記事項)
        Me.grp身体精神社会的状況による特記事項.Location = New System.Drawing.Point(474, 111)
        Me.grp身体精神社会的状況による特記事項.Name = "grp身体精神社会的状況による特記事項"
        Me.grp身体精神社会的状況による特記事項.Size = New System.Drawing.Size(459, 97)
        Me.grp身体精神社会的状況による特記事項.TabIndex = 9
        Me.grp身体精神社会的状況による特記事項.TabStop = False
        Me.grp身体精神社会的状況による特記事項.Text = "身体・精神・社会的状況による特記事項"
        '
        'Ttxt身体精神社会的状況による特記事項
        '
        Me.Ttxt身体精神社会的状況による特記事項._BackColor = System.Drawing.SystemColors.Window
        Me.Ttxt身体精神社会的状況による特記事項._hasMaxHeight = False
        Me.Ttxt身体精神社会的状況による特記事項._MyText = ""
        Me.Ttxt身体精神社会的状況による特記事項._ReadOnly = False
        Me.Ttxt身体精神社会的状況による特記事項.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.Ttxt身体精神社会的状況による特記事項.Location = New System.Drawing.Point(6, 17)
        Me.Ttxt身体精神社会的状況による特記事項.MaxLength = 1000
        Me.Ttxt身体精神社会的状況による特記事項.Name = "Ttxt身体精神社会的状況による特記事項"
        Me.Ttxt身体精神社会的状況による特記事項.Size = New System.Drawing.Size(447, 72)
        Me.Ttxt身体精神社会的状況による特記事項.TabIndex = 27
        Me.Ttxt身体精神社会的状況による特記事項.Tag = "身体・精神・社会的状況による特記事項,varchar,1000"
        Me.Ttxt身体精神社会的状況による特記事項.入力行数 = 2
        Me.Ttxt身体精神社会的状況による特記事項.行数 = 5
        '
        'grpフィジカルアセスメント
        '
        Me.grpフィジカルアセスメント.Controls.Add(Me.Ttxtフィジカルアセスメント)
        Me.grpフィジカルアセスメント.Controls.Add(Me.PictureBox2)
        Me.grpフィジカルアセスメント.Location = New System.Drawing.Point(474, 214)
        Me.grpフィジカルアセスメント.Name = "grpフィジカルアセスメント"
        Me.grpフィジカルアセスメント.Size = New System.Drawing.Size(459, 133)
        Me.grpフィジカルアセスメント.TabIndex = 10
        Me.grpフィジカルアセスメント.TabStop = False
        Me.grpフィジカルアセスメント.Text = "フィジカルアセスメント"
        '
        'Ttxtフィジカルアセスメント
        '
        Me.Ttxtフィジカルアセスメント._BackColor = System.Drawing.SystemColors.Window
        Me.Ttxtフィジカルアセスメント._hasMaxHeight = False
        Me.Ttxtフィジカルアセスメント._MyText = ""
        Me.Ttxtフィジカルアセスメント._ReadOnly = False
        Me.Ttxtフィジカルアセスメント.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.Ttxtフィジカルアセスメント.Location = New System.Drawing.Point(9, 18)
        Me.Ttxtフィジカルアセスメント.MaxLength = 1000
        Me.Ttxtフィジカルアセスメント.Name = "Ttxtフィジカルアセスメント"
        Me.Ttxtフィジカルアセスメント.Size = New System.Drawing.Size(295, 108)
        Me.Ttxtフィジカルアセスメント.TabIndex = 28
        Me.Ttxtフィジカルアセスメント.Tag = "フィジカルアセスメント,varchar,600"
        Me.Ttxtフィジカルアセスメント.入力行数 = 2
        Me.Ttxtフィジカルアセスメント.行数 = 8
        '
        'PictureBox2
        '
        Me.PictureBox2.Enabled = False
        Me.PictureBox2.Image = Global.TelmeVik.My.Resources.Resources.人体図
        Me.PictureBox2.Location = New System.Drawing.Point(308, 18)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(146, 109)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 1
        Me.PictureBox2.TabStop = False
        '
        'grp看護指針
        '
        Me.grp看護指針.Controls.Add(Me.Ttxt看護指針)
        Me.grp看護指針.Location = New System.Drawing.Point(474, 953)
        Me.grp看護指針.Name = "grp看護指針"
        Me.grp看護指針.Size = New System.Drawing.Size(458, 100)
        Me.grp看護指針.TabIndex = 13
        Me.grp看護指針.TabStop = False
        Me.grp看護指針.Text = "看護方針"
        '
        'Ttxt看護指針
        '
        Me.Ttxt看護指針._BackColor = System.Drawing.SystemColors.Window
        Me.Ttxt看護指針._hasMaxHeight = False
        Me.Ttxt看護指針._MyText = ""
        Me.Ttxt看護指針._ReadOnly = False
        Me.Ttxt看護指針.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.Ttxt看護指針.Location = New System.Drawing.Point(16, 18)
        Me.Ttxt看護指針.MaxLength = 1000
        Me.Ttxt看護指針.Name = "Ttxt看護指針"
        Me.Ttxt看護指針.Size = New System.Drawing.Size(432, 72)
        Me.Ttxt看護指針.TabIndex = 29
        Me.Ttxt看護指針.Tag = "看護指針,varchar,1000"
        Me.Ttxt看護指針.入力行数 = 5
        Me.Ttxt看護指針.行数 = 5
        '
        'grp居住環境
        '
        Me.grp居住環境.Controls.Add(Me.TextBox24)
        Me.grp居住環境.Controls.Add(Me.Label52)
        Me.grp居住環境.Controls.Add(Me.TextBox21)
        Me.grp居住環境.Controls.Add(Me.Label51)
        Me.grp居住環境.Controls.Add(Me.TextBox18)
        Me.grp居住環境.Controls.Add(Me.Label21)
        Me.grp居住環境.Controls.Add(Me.TextBox17)
        Me.grp居住環境.Controls.Add(Me.Label19)
        Me.grp居住環境.Controls.Add(Me.TextBox16)
        Me.grp居住環境.Controls.Add(Me.TextBox15)
        Me.grp居住環境.Controls.Add(Me.Panel19)
        Me.grp居住環境.Controls.Add(Me.Label24)
        Me.grp居住環境.Controls.Add(Me.Label22)
        Me.grp居住環境.Controls.Add(Me.Panel17)
        Me.grp居住環境.Location = New System.Drawing.Point(9, 682)
        Me.grp居住環境.Name = "grp居住環境"
        Me.grp居住環境.Size = New System.Drawing.Size(459, 182)
        Me.grp居住環境.TabIndex = 6
        Me.grp居住環境.TabStop = False
        Me.grp居住環境.Tag = ""
        Me.grp居住環境.Text = "居住環境"
        '
        'TextBox24
        '
        Me.TextBox24.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox24.Location = New System.Drawing.Point(116, 154)
        Me.TextBox24.MaxLength = 30
        Me.TextBox24.Name = "TextBox24"
        Me.TextBox24.Size = New System.Drawing.Size(260, 19)
        Me.TextBox24.TabIndex = 7
        Me.TextBox24.Tag = "居住環境_その他,varchar,42"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(12, 157)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(41, 12)
        Me.Label52.TabIndex = 82
        Me.Label52.Text = "その他"
        '
        'TextBox21
        '
        Me.TextBox21.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox21.Location = New System.Drawing.Point(116, 129)
        Me.TextBox21.MaxLength = 30
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.Size = New System.Drawing.Size(260, 19)
        Me.TextBox21.TabIndex = 6
        Me.TextBox21.Tag = "居住環境_トイレ,varchar,42"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(12, 132)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(41, 12)
        Me.Label51.TabIndex = 80
        Me.Label51.Text = "トイレ"
        '
        'TextBox18
        '
        Me.TextBox18.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox18.Location = New System.Drawing.Point(116, 104)
        Me.TextBox18.MaxLength = 30
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.Size = New System.Drawing.Size(260, 19)
        Me.TextBox18.TabIndex = 5
        Me.TextBox18.Tag = "居住環境_浴室,varchar,42"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(12, 107)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(29, 12)
        Me.Label21.TabIndex = 78
        Me.Label21.Text = "浴室"
        '
        'TextBox17
        '
        Me.TextBox17.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox17.Location = New System.Drawing.Point(116, 80)
        Me.TextBox17.MaxLength = 30
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.Size = New System.Drawing.Size(260, 19)
        Me.TextBox17.TabIndex = 4
        Me.TextBox17.Tag = "居住環境_居室寝室,varchar,42"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(12, 83)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(65, 12)
        Me.Label19.TabIndex = 76
        Me.Label19.Text = "居室・寝室"
        '
        'TextBox16
        '
        Me.TextBox16.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox16.Location = New System.Drawing.Point(189, 49)
        Me.TextBox16.MaxLength = 30
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.Size = New System.Drawing.Size(187, 19)
        Me.TextBox16.TabIndex = 3
        Me.TextBox16.Tag = "居住環境_住宅改修_テキスト,varchar,30"
        '
        'TextBox15
        '
        Me.TextBox15.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox15.Location = New System.Drawing.Point(189, 21)
        Me.TextBox15.MaxLength = 30
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Size = New System.Drawing.Size(187, 19)
        Me.TextBox15.TabIndex = 1
        Me.TextBox15.Tag = "居住環境_福祉用具_テキスト,varchar,30"
        '
        'Panel19
        '
        Me.Panel19.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel19.Controls.Add(Me.RadioButton107)
        Me.Panel19.Controls.Add(Me.RadioButton110)
        Me.Panel19.Location = New System.Drawing.Point(80, 46)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(95, 22)
        Me.Panel19.TabIndex = 2
        '
        'RadioButton107
        '
        Me.RadioButton107.AutoSize = True
        Me.RadioButton107.Location = New System.Drawing.Point(42, 2)
        Me.RadioButton107.Name = "RadioButton107"
        Me.RadioButton107.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton107.TabIndex = 24
        Me.RadioButton107.TabStop = True
        Me.RadioButton107.Tag = "居住環境_住宅改修の要否,varchar,10,不要"
        Me.RadioButton107.Text = "不要"
        Me.RadioButton107.UseVisualStyleBackColor = True
        '
        'RadioButton110
        '
        Me.RadioButton110.AutoSize = True
        Me.RadioButton110.Location = New System.Drawing.Point(6, 2)
        Me.RadioButton110.Name = "RadioButton110"
        Me.RadioButton110.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton110.TabIndex = 74
        Me.RadioButton110.TabStop = True
        Me.RadioButton110.Tag = "居住環境_住宅改修の要否,varchar,10,必要"
        Me.RadioButton110.Text = "要"
        Me.RadioButton110.UseVisualStyleBackColor = True
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(12, 52)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(53, 12)
        Me.Label24.TabIndex = 73
        Me.Label24.Text = "住宅改修"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(12, 24)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(53, 12)
        Me.Label22.TabIndex = 71
        Me.Label22.Text = "福祉用具"
        '
        'Panel17
        '
        Me.Panel17.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel17.Controls.Add(Me.RadioButton76)
        Me.Panel17.Controls.Add(Me.RadioButton105)
        Me.Panel17.Location = New System.Drawing.Point(80, 18)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(95, 22)
        Me.Panel17.TabIndex = 0
        '
        'RadioButton76
        '
        Me.RadioButton76.AutoSize = True
        Me.RadioButton76.ForeColor = System.Drawing.Color.Black
        Me.RadioButton76.Location = New System.Drawing.Point(6, 2)
        Me.RadioButton76.Name = "RadioButton76"
        Me.RadioButton76.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton76.TabIndex = 0
        Me.RadioButton76.TabStop = True
        Me.RadioButton76.Tag = "居住環境_福祉用具の利用,varchar,10,2.あり"
        Me.RadioButton76.Text = "要"
        Me.RadioButton76.UseVisualStyleBackColor = True
        '
        'RadioButton105
        '
        Me.RadioButton105.AutoSize = True
        Me.RadioButton105.ForeColor = System.Drawing.Color.Black
        Me.RadioButton105.Location = New System.Drawing.Point(42, 2)
        Me.RadioButton105.Name = "RadioButton105"
        Me.RadioButton105.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton105.TabIndex = 1
        Me.RadioButton105.TabStop = True
        Me.RadioButton105.Tag = "居住環境_福祉用具の利用,varchar,10,1.なし"
        Me.RadioButton105.Text = "不要"
        Me.RadioButton105.UseVisualStyleBackColor = True
        '
        'grpバイタル
        '
        Me.grpバイタル.Controls.Add(Me.Ttxtバイタル_コメント)
        Me.grpバイタル.Controls.Add(Me.cmb体重_小数点第一位)
        Me.grpバイタル.Controls.Add(Me.Label18)
        Me.grpバイタル.Controls.Add(Me.cmb体重)
        Me.grpバイタル.Controls.Add(Me.Label2)
        Me.grpバイタル.Controls.Add(Me.Label17)
        Me.grpバイタル.Controls.Add(Me.Label15)
        Me.grpバイタル.Controls.Add(Me.Label3)
        Me.grpバイタル.Controls.Add(Me.cmb酸素)
        Me.grpバイタル.Controls.Add(Me.cmb体温)
        Me.grpバイタル.Controls.Add(Me.cmb血圧_低)
        Me.grpバイタル.Controls.Add(Me.cmb血圧_高)
        Me.grpバイタル.Controls.Add(Me.cmb呼吸)
        Me.grpバイタル.Controls.Add(Me.cmb脈拍)
        Me.grpバイタル.Controls.Add(Me.Label14)
        Me.grpバイタル.Controls.Add(Me.Label13)
        Me.grpバイタル.Controls.Add(Me.Label12)
        Me.grpバイタル.Controls.Add(Me.Label11)
        Me.grpバイタル.Controls.Add(Me.Label10)
        Me.grpバイタル.Controls.Add(Me.Label9)
        Me.grpバイタル.Controls.Add(Me.Label8)
        Me.grpバイタル.Controls.Add(Me.Label7)
        Me.grpバイタル.Controls.Add(Me.Label6)
        Me.grpバイタル.Controls.Add(Me.Label5)
        Me.grpバイタル.Controls.Add(Me.Label4)
        Me.grpバイタル.Controls.Add(Me.Label1)
        Me.grpバイタル.Location = New System.Drawing.Point(9, 419)
        Me.grpバイタル.Name = "grpバイタル"
        Me.grpバイタル.Size = New System.Drawing.Size(459, 257)
        Me.grpバイタル.TabIndex = 5
        Me.grpバイタル.TabStop = False
        Me.grpバイタル.Text = "バイタルサイン"
        '
        'Ttxtバイタル_コメント
        '
        Me.Ttxtバイタル_コメント._BackColor = System.Drawing.SystemColors.Window
        Me.Ttxtバイタル_コメント._hasMaxHeight = True
        Me.Ttxtバイタル_コメント._MyText = ""
        Me.Ttxtバイタル_コメント._ReadOnly = False
        Me.Ttxtバイタル_コメント.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.Ttxtバイタル_コメント.Location = New System.Drawing.Point(88, 193)
        Me.Ttxtバイタル_コメント.MaxLength = 100
        Me.Ttxtバイタル_コメント.Name = "Ttxtバイタル_コメント"
        Me.Ttxtバイタル_コメント.Size = New System.Drawing.Size(346, 48)
        Me.Ttxtバイタル_コメント.TabIndex = 10
        Me.Ttxtバイタル_コメント.Tag = "バイタル_メモ,varchar,168"
        Me.Ttxtバイタル_コメント.入力行数 = 3
        Me.Ttxtバイタル_コメント.行数 = 3
        '
        'cmb体重_小数点第一位
        '
        Me.cmb体重_小数点第一位.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb体重_小数点第一位.FormattingEnabled = True
        Me.cmb体重_小数点第一位.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb体重_小数点第一位.Location = New System.Drawing.Point(153, 159)
        Me.cmb体重_小数点第一位.MaxLength = 1
        Me.cmb体重_小数点第一位.Name = "cmb体重_小数点第一位"
        Me.cmb体重_小数点第一位.Size = New System.Drawing.Size(34, 23)
        Me.cmb体重_小数点第一位.TabIndex = 8
        Me.cmb体重_小数点第一位.Tag = "バイタル_体重_小数点以下,varchar,1"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(143, 170)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(17, 12)
        Me.Label18.TabIndex = 7
        Me.Label18.Text = "．"
        '
        'cmb体重
        '
        Me.cmb体重.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb体重.FormattingEnabled = True
        Me.cmb体重.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb体重.Location = New System.Drawing.Point(88, 159)
        Me.cmb体重.MaxLength = 3
        Me.cmb体重.Name = "cmb体重"
        Me.cmb体重.Size = New System.Drawing.Size(53, 23)
        Me.cmb体重.TabIndex = 6
        Me.cmb体重.Tag = "バイタル_体重,varchar,3"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(190, 168)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(17, 12)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "Kg"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(17, 163)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(41, 12)
        Me.Label17.TabIndex = 374
        Me.Label17.Text = "体重："
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(164, 53)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(35, 12)
        Me.Label15.TabIndex = 368
        Me.Label15.Text = "回/分"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(164, 26)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(35, 12)
        Me.Label3.TabIndex = 367
        Me.Label3.Text = "回/分"
        '
        'cmb酸素
        '
        Me.cmb酸素.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb酸素.FormattingEnabled = True
        Me.cmb酸素.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb酸素.Location = New System.Drawing.Point(88, 129)
        Me.cmb酸素.MaxLength = 3
        Me.cmb酸素.Name = "cmb酸素"
        Me.cmb酸素.Size = New System.Drawing.Size(70, 23)
        Me.cmb酸素.TabIndex = 5
        Me.cmb酸素.Tag = "バイタル_酸素,varchar,3"
        '
        'cmb体温
        '
        Me.cmb体温.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb体温.FormattingEnabled = True
        Me.cmb体温.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb体温.Location = New System.Drawing.Point(88, 101)
        Me.cmb体温.MaxLength = 4
        Me.cmb体温.Name = "cmb体温"
        Me.cmb体温.Size = New System.Drawing.Size(70, 23)
        Me.cmb体温.TabIndex = 4
        Me.cmb体温.Tag = "バイタル_体温,varchar,4"
        '
        'cmb血圧_低
        '
        Me.cmb血圧_低.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb血圧_低.FormattingEnabled = True
        Me.cmb血圧_低.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb血圧_低.Location = New System.Drawing.Point(256, 73)
        Me.cmb血圧_低.MaxLength = 3
        Me.cmb血圧_低.Name = "cmb血圧_低"
        Me.cmb血圧_低.Size = New System.Drawing.Size(70, 23)
        Me.cmb血圧_低.TabIndex = 3
        Me.cmb血圧_低.Tag = "バイタル_血圧_低,varchar,3"
        '
        'cmb血圧_高
        '
        Me.cmb血圧_高.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb血圧_高.FormattingEnabled = True
        Me.cmb血圧_高.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb血圧_高.Location = New System.Drawing.Point(115, 73)
        Me.cmb血圧_高.MaxLength = 3
        Me.cmb血圧_高.Name = "cmb血圧_高"
        Me.cmb血圧_高.Size = New System.Drawing.Size(70, 23)
        Me.cmb血圧_高.TabIndex = 2
        Me.cmb血圧_高.Tag = "バイタル_血圧_高,varchar,3"
        '
        'cmb呼吸
        '
        Me.cmb呼吸.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb呼吸.FormattingEnabled = True
        Me.cmb呼吸.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb呼吸.Location = New System.Drawing.Point(88, 47)
        Me.cmb呼吸.MaxLength = 3
        Me.cmb呼吸.Name = "cmb呼吸"
        Me.cmb呼吸.Size = New System.Drawing.Size(70, 23)
        Me.cmb呼吸.TabIndex = 1
        Me.cmb呼吸.Tag = "バイタル_呼吸,varchar,3"
        '
        'cmb脈拍
        '
        Me.cmb脈拍.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb脈拍.FormattingEnabled = True
        Me.cmb脈拍.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb脈拍.Location = New System.Drawing.Point(88, 20)
        Me.cmb脈拍.MaxLength = 3
        Me.cmb脈拍.Name = "cmb脈拍"
        Me.cmb脈拍.Size = New System.Drawing.Size(70, 23)
        Me.cmb脈拍.TabIndex = 0
        Me.cmb脈拍.Tag = "バイタル_脈拍,varchar,3"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(162, 135)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(17, 12)
        Me.Label14.TabIndex = 366
        Me.Label14.Text = "％"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(187, 76)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(29, 12)
        Me.Label13.TabIndex = 365
        Me.Label13.Text = "mmHg"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(329, 76)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(29, 12)
        Me.Label12.TabIndex = 364
        Me.Label12.Text = "mmHg"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(162, 109)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(17, 12)
        Me.Label11.TabIndex = 363
        Me.Label11.Text = "℃"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(234, 76)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(29, 12)
        Me.Label10.TabIndex = 362
        Me.Label10.Text = "低："
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(92, 76)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(29, 12)
        Me.Label9.TabIndex = 361
        Me.Label9.Text = "高："
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(16, 197)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(41, 12)
        Me.Label8.TabIndex = 359
        Me.Label8.Text = "メモ："
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(17, 132)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(41, 12)
        Me.Label7.TabIndex = 5
        Me.Label7.Text = "SPO2："
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(17, 104)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(41, 12)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "体温："
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(17, 76)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(41, 12)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "血圧："
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(17, 50)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(41, 12)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "呼吸："
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(17, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 12)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "脈拍："
        '
        'grp2ADL
        '
        Me.grp2ADL.Controls.Add(Me.Panel34)
        Me.grp2ADL.Controls.Add(Me.Panel35)
        Me.grp2ADL.Controls.Add(Me.Panel33)
        Me.grp2ADL.Controls.Add(Me.Label97)
        Me.grp2ADL.Controls.Add(Me.Label96)
        Me.grp2ADL.Controls.Add(Me.Label95)
        Me.grp2ADL.Controls.Add(Me.Panel32)
        Me.grp2ADL.Controls.Add(Me.Label91)
        Me.grp2ADL.Controls.Add(Me.Label92)
        Me.grp2ADL.Controls.Add(Me.Label93)
        Me.grp2ADL.Controls.Add(Me.Label94)
        Me.grp2ADL.Controls.Add(Me.TextBox11)
        Me.grp2ADL.Controls.Add(Me.Panel31)
        Me.grp2ADL.Controls.Add(Me.Label90)
        Me.grp2ADL.Controls.Add(Me.TextBox10)
        Me.grp2ADL.Controls.Add(Me.Panel30)
        Me.grp2ADL.Controls.Add(Me.Label89)
        Me.grp2ADL.Controls.Add(Me.TextBox12)
        Me.grp2ADL.Controls.Add(Me.Panel2)
        Me.grp2ADL.Controls.Add(Me.Label88)
        Me.grp2ADL.Controls.Add(Me.Label87)
    End Sub

End Class
