''' <summary>
''' The screen's layout: the designer pieces of f実績管理_TOP画面 declare its controls but no InitializeComponent.
''' The three page panels (設定現況, 統計情報, 機能説明) share one place below the month selector the code puts at
''' (100, 120). Every number the code fills is right-aligned with a caption beside it (the declared caption labels,
''' given the text of what the code puts there) and its unit; declared labels and panels no caption needs, and the
''' background pictures (blank placeholders), stay unplaced.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f実績管理_TOP画面

    Private components As System.ComponentModel.IContainer

    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.zBase機能ボタン = New System.Windows.Forms.Panel
        Me.btn表示内容_機能説明 = New TelmeVik.MyButton
        Me.btn表示内容_設定現況 = New TelmeVik.MyButton
        Me.btn表示内容_統計情報 = New TelmeVik.MyButton
        Me.zBase機能説明 = New System.Windows.Forms.Panel
        Me.zBase基準年月 = New System.Windows.Forms.Panel
        Me.cmb対象年月 = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.pic背景_機能説明 = New System.Windows.Forms.PictureBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.Panel10 = New System.Windows.Forms.Panel
        Me.lbl人数_基準年月_要支援2 = New System.Windows.Forms.Label
        Me.lbl女性人数_基準年月_要支援2 = New System.Windows.Forms.Label
        Me.lbl男性人数_基準年月_要支援2 = New System.Windows.Forms.Label
        Me.lbl人数_前年同月_要支援2 = New System.Windows.Forms.Label
        Me.Label156 = New System.Windows.Forms.Label
        Me.lbl女性人数_基準年月_合計 = New System.Windows.Forms.Label
        Me.Label145 = New System.Windows.Forms.Label
        Me.lbl男性人数_基準年月_合計 = New System.Windows.Forms.Label
        Me.Label147 = New System.Windows.Forms.Label
        Me.lbl女性割合_基準年月_合計 = New System.Windows.Forms.Label
        Me.Label149 = New System.Windows.Forms.Label
        Me.lbl男性割合_基準年月_合計 = New System.Windows.Forms.Label
        Me.Label151 = New System.Windows.Forms.Label
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.lbl人数_基準年月_合計 = New System.Windows.Forms.Label
        Me.lbl人数_前年同月_合計 = New System.Windows.Forms.Label
        Me.lbl人数_基準年月_要支援1 = New System.Windows.Forms.Label
        Me.Label143 = New System.Windows.Forms.Label
        Me.lbl女性人数_基準年月_要介護5 = New System.Windows.Forms.Label
        Me.lbl男性人数_基準年月_要介護5 = New System.Windows.Forms.Label
        Me.lbl女性人数_基準年月_要介護4 = New System.Windows.Forms.Label
        Me.lbl男性人数_基準年月_要介護4 = New System.Windows.Forms.Label
        Me.lbl女性人数_基準年月_要介護3 = New System.Windows.Forms.Label
        Me.lbl男性人数_基準年月_要介護3 = New System.Windows.Forms.Label
        Me.lbl女性人数_基準年月_要介護2 = New System.Windows.Forms.Label
        Me.lbl男性人数_基準年月_要介護2 = New System.Windows.Forms.Label
        Me.lbl女性人数_基準年月_要介護1 = New System.Windows.Forms.Label
        Me.lbl男性人数_基準年月_要介護1 = New System.Windows.Forms.Label
        Me.lbl女性人数_基準年月_要支援1 = New System.Windows.Forms.Label
        Me.lbl男性人数_基準年月_要支援1 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label59 = New System.Windows.Forms.Label
        Me.lbl人数_前年同月_要介護5 = New System.Windows.Forms.Label
        Me.lbl人数_前年同月_要介護4 = New System.Windows.Forms.Label
        Me.lbl人数_前年同月_要介護3 = New System.Windows.Forms.Label
        Me.lbl人数_前年同月_要介護2 = New System.Windows.Forms.Label
        Me.lbl人数_前年同月_要介護1 = New System.Windows.Forms.Label
        Me.lbl人数_前年同月_要支援1 = New System.Windows.Forms.Label
        Me.Panel11 = New System.Windows.Forms.Panel
        Me.lbl人数_基準年月_要介護5 = New System.Windows.Forms.Label
        Me.Label118 = New System.Windows.Forms.Label
        Me.Label119 = New System.Windows.Forms.Label
        Me.Panel12 = New System.Windows.Forms.Panel
        Me.lbl人数_基準年月_要介護4 = New System.Windows.Forms.Label
        Me.Label109 = New System.Windows.Forms.Label
        Me.Label110 = New System.Windows.Forms.Label
        Me.Panel13 = New System.Windows.Forms.Panel
        Me.lbl人数_基準年月_要介護3 = New System.Windows.Forms.Label
        Me.Label100 = New System.Windows.Forms.Label
        Me.Label101 = New System.Windows.Forms.Label
        Me.Panel14 = New System.Windows.Forms.Panel
        Me.lbl人数_基準年月_要介護2 = New System.Windows.Forms.Label
        Me.Label91 = New System.Windows.Forms.Label
        Me.Label92 = New System.Windows.Forms.Label
        Me.Panel15 = New System.Windows.Forms.Panel
        Me.lbl人数_基準年月_要介護1 = New System.Windows.Forms.Label
        Me.Label204 = New System.Windows.Forms.Label
        Me.Label205 = New System.Windows.Forms.Label
        Me.Label192 = New System.Windows.Forms.Label
        Me.Label191 = New System.Windows.Forms.Label
        Me.Label189 = New System.Windows.Forms.Label
        Me.Label195 = New System.Windows.Forms.Label
        Me.Label196 = New System.Windows.Forms.Label
        Me.Label200 = New System.Windows.Forms.Label
        Me.Label201 = New System.Windows.Forms.Label
        Me.Label202 = New System.Windows.Forms.Label
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.lbl給付管理延べ件数 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label75 = New System.Windows.Forms.Label
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.lbl人数_未設定 = New System.Windows.Forms.Label
        Me.Label175 = New System.Windows.Forms.Label
        Me.lbl人数_その他家族と同居など = New System.Windows.Forms.Label
        Me.Label177 = New System.Windows.Forms.Label
        Me.lbl割合_未設定 = New System.Windows.Forms.Label
        Me.Label179 = New System.Windows.Forms.Label
        Me.lbl割合_その他家族と同居など = New System.Windows.Forms.Label
        Me.Label181 = New System.Windows.Forms.Label
        Me.Label173 = New System.Windows.Forms.Label
        Me.Label172 = New System.Windows.Forms.Label
        Me.panel色_その他家族と同居など = New System.Windows.Forms.Panel
        Me.panel色_未設定 = New System.Windows.Forms.Panel
        Me.lbl人数_夫婦のみ世帯 = New System.Windows.Forms.Label
        Me.Label161 = New System.Windows.Forms.Label
        Me.lbl人数_ひとり暮らし = New System.Windows.Forms.Label
        Me.Label163 = New System.Windows.Forms.Label
        Me.lbl割合_夫婦のみ世帯 = New System.Windows.Forms.Label
        Me.Label165 = New System.Windows.Forms.Label
        Me.lbl割合_ひとり暮らし = New System.Windows.Forms.Label
        Me.Label167 = New System.Windows.Forms.Label
        Me.Label168 = New System.Windows.Forms.Label
        Me.Label169 = New System.Windows.Forms.Label
        Me.panel色_ひとり暮らし = New System.Windows.Forms.Panel
        Me.Label170 = New System.Windows.Forms.Label
        Me.panel色_夫婦のみ世帯 = New System.Windows.Forms.Panel
        Me.Label171 = New System.Windows.Forms.Label
        Me.My円グラフ_世帯類型比率 = New TelmeVik.My円グラフ
        Me.My円グラフ_前年同月 = New TelmeVik.My円グラフ
        Me.My円グラフ_基準年月 = New TelmeVik.My円グラフ
        Me.zBase統計情報 = New System.Windows.Forms.Panel
        Me.zBase設定現況 = New System.Windows.Forms.Panel
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Panel39 = New System.Windows.Forms.Panel
        Me.lbl人数_チェック状況データなし = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.lbl人数_全チェック = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.lbl人数_一部あり = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.lbl人数_チェックなし = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.lbl割合_チェックなし = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.lbl割合_全チェック = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.lbl割合_一部あり = New System.Windows.Forms.Label
        Me.Label123 = New System.Windows.Forms.Label
        Me.lbl割合_チェック状況データなし = New System.Windows.Forms.Label
        Me.Label125 = New System.Windows.Forms.Label
        Me.Label131 = New System.Windows.Forms.Label
        Me.panel色_チェックなし = New System.Windows.Forms.Panel
        Me.panel色_一部あり = New System.Windows.Forms.Panel
        Me.Label135 = New System.Windows.Forms.Label
        Me.panel色_全チェック = New System.Windows.Forms.Panel
        Me.Label136 = New System.Windows.Forms.Label
        Me.Label137 = New System.Windows.Forms.Label
        Me.panel色_チェック状況データなし = New System.Windows.Forms.Panel
        Me.My円グラフ_利用者実施チェック状況 = New TelmeVik.My円グラフ
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.lbl人数_設定状況データなし = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.lbl人数_確定状態 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.lbl人数_暫定状態 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.lbl割合_暫定状態 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.lbl割合_確定状態 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.lbl割合_設定状況データなし = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.lbl暫定状態 = New System.Windows.Forms.Label
        Me.panel色_暫定状態 = New System.Windows.Forms.Panel
        Me.panel色_確定状態 = New System.Windows.Forms.Panel
        Me.lbl未作成 = New System.Windows.Forms.Label
        Me.lbl確定状態 = New System.Windows.Forms.Label
        Me.panel色_設定状況データなし = New System.Windows.Forms.Panel
        Me.lbl割合_前年同月_要介護5 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.lbl割合_前年同月_要介護4 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.lbl割合_前年同月_要介護3 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.lbl割合_前年同月_要介護2 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.lbl割合_前年同月_要介護1 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.lbl割合_前年同月_要支援2 = New System.Windows.Forms.Label
        Me.Label127 = New System.Windows.Forms.Label
        Me.lbl割合_前年同月_要支援1 = New System.Windows.Forms.Label
        Me.Label129 = New System.Windows.Forms.Label
        Me.panel色_前年同月_要支援1 = New System.Windows.Forms.Panel
        Me.Label130 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label132 = New System.Windows.Forms.Label
        Me.panel色_前年同月_要支援2 = New System.Windows.Forms.Panel
        Me.Label133 = New System.Windows.Forms.Label
        Me.Label134 = New System.Windows.Forms.Label
        Me.panel色_前年同月_要介護1 = New System.Windows.Forms.Panel
        Me.Label15 = New System.Windows.Forms.Label
        Me.panel色_前年同月_要介護2 = New System.Windows.Forms.Panel
        Me.panel色_前年同月_要介護4 = New System.Windows.Forms.Panel
        Me.Label18 = New System.Windows.Forms.Label
        Me.panel色_前年同月_要介護3 = New System.Windows.Forms.Panel
        Me.panel色_前年同月_要介護5 = New System.Windows.Forms.Panel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.lbl割合_基準年月_要介護5 = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.lbl割合_基準年月_要介護4 = New System.Windows.Forms.Label
        Me.Label60 = New System.Windows.Forms.Label
        Me.lbl割合_基準年月_要介護3 = New System.Windows.Forms.Label
        Me.Label73 = New System.Windows.Forms.Label
        Me.lbl割合_基準年月_要介護2 = New System.Windows.Forms.Label
        Me.Label81 = New System.Windows.Forms.Label
        Me.lbl割合_基準年月_要介護1 = New System.Windows.Forms.Label
        Me.Label83 = New System.Windows.Forms.Label
        Me.lbl割合_基準年月_要支援2 = New System.Windows.Forms.Label
        Me.Label107 = New System.Windows.Forms.Label
        Me.lbl割合_基準年月_要支援1 = New System.Windows.Forms.Label
        Me.Label112 = New System.Windows.Forms.Label
        Me.panel色_基準年月_要支援1 = New System.Windows.Forms.Panel
        Me.Label113 = New System.Windows.Forms.Label
        Me.Label159 = New System.Windows.Forms.Label
        Me.Label157 = New System.Windows.Forms.Label
        Me.panel色_基準年月_要支援2 = New System.Windows.Forms.Panel
        Me.Label160 = New System.Windows.Forms.Label
        Me.Label182 = New System.Windows.Forms.Label
        Me.panel色_基準年月_要介護1 = New System.Windows.Forms.Panel
        Me.Label183 = New System.Windows.Forms.Label
        Me.panel色_基準年月_要介護2 = New System.Windows.Forms.Panel
        Me.panel色_基準年月_要介護4 = New System.Windows.Forms.Panel
        Me.Label187 = New System.Windows.Forms.Label
        Me.panel色_基準年月_要介護3 = New System.Windows.Forms.Panel
        Me.panel色_基準年月_要介護5 = New System.Windows.Forms.Panel
        Me.Label186 = New System.Windows.Forms.Label
        Me.Label185 = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.lbl割合_比率 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.lbl人数_前年同月合計 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.Panel28 = New System.Windows.Forms.Panel
        Me.lbl人数_基準年月合計 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label141 = New System.Windows.Forms.Label
        Me.grp介護支援専門員１人当たりの平均給付管理件数 = New System.Windows.Forms.GroupBox
        Me.btn居宅介護支援費算定を参照 = New System.Windows.Forms.Button
        Me.Label89 = New System.Windows.Forms.Label
        Me.lbl平均給付管理件数 = New System.Windows.Forms.Label
        Me.Label88 = New System.Windows.Forms.Label
        Me.Label86 = New System.Windows.Forms.Label
        Me.lbl常勤換算算定員数 = New System.Windows.Forms.Label
        Me.Label84 = New System.Windows.Forms.Label
        Me.Label80 = New System.Windows.Forms.Label
        Me.lbl勤務時間延べ時間数 = New System.Windows.Forms.Label
        Me.Label77 = New System.Windows.Forms.Label
        Me.My円グラフ_実績状態設定状況 = New TelmeVik.My円グラフ
        Me.lbl全利用者数 = New System.Windows.Forms.Label
        Me.Label104 = New System.Windows.Forms.Label
        Me.Label98 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label103 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.grp事業所状況 = New System.Windows.Forms.GroupBox
        Me.zBase事業所状況_割合 = New System.Windows.Forms.Panel
        Me.lbl件数_報告完了 = New System.Windows.Forms.Label
        Me.lbl件数_一部報告 = New System.Windows.Forms.Label
        Me.lbl件数_未報告 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.lbl割合_報告完了 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.lbl割合_一部報告 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.lbl割合_未報告 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.panel色_未報告 = New System.Windows.Forms.Panel
        Me.Label19 = New System.Windows.Forms.Label
        Me.panel色_一部報告 = New System.Windows.Forms.Panel
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.panel色_報告完了 = New System.Windows.Forms.Panel
        Me.My円グラフ_提供事業所実績報告確認状況 = New TelmeVik.My円グラフ
        Me.Label25 = New System.Windows.Forms.Label
        Me.lbl全事業所数 = New System.Windows.Forms.Label
        Me.Label94 = New System.Windows.Forms.Label
        Me.lbl提供事業所実績報告確認状況 = New System.Windows.Forms.Label
        Me.Label97 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.lbl無効利用者コメント_統計情報 = New System.Windows.Forms.Label
        Me.lbl無効利用者コメント_設定現況 = New System.Windows.Forms.Label
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Myサービス種類ボタン1 = New TelmeVik.Myサービス種類ボタン
        Me.SuspendLayout()
        Me.Controls.Add(Me.zBase機能ボタン)
        Me.zBase機能ボタン.Name = "zBase機能ボタン"
        Me.zBase機能ボタン.Location = New System.Drawing.Point(752, 62)
        Me.zBase機能ボタン.Size = New System.Drawing.Size(260, 24)
        Me.zBase機能ボタン.Controls.Add(Me.btn表示内容_機能説明)
        Me.btn表示内容_機能説明._MyIs選択中ダブルクリック不可 = False
        Me.btn表示内容_機能説明._MyIs選択状態 = True
        Me.btn表示内容_機能説明._Myツールチップ = ""
        Me.btn表示内容_機能説明._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn表示内容_機能説明._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn表示内容_機能説明._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn表示内容_機能説明._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn表示内容_機能説明._Myボタンタイプ = TelmeVik.en.ButtonType.選択固定_ボタン動作
        Me.btn表示内容_機能説明._My文字列 = "機能説明"
        Me.btn表示内容_機能説明._My文字列フォント = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.btn表示内容_機能説明._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.btn表示内容_機能説明._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn表示内容_機能説明._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn表示内容_機能説明._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn表示内容_機能説明._My無効_表面色 = System.Drawing.Color.White
        Me.btn表示内容_機能説明._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn表示内容_機能説明._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn表示内容_機能説明._My通常_文字色 = System.Drawing.Color.Black
        Me.btn表示内容_機能説明._My通常_表面色 = System.Drawing.Color.White
        Me.btn表示内容_機能説明._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn表示内容_機能説明._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn表示内容_機能説明._My選択中_文字色 = System.Drawing.Color.White
        Me.btn表示内容_機能説明._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn表示内容_機能説明.Name = "btn表示内容_機能説明"
        Me.btn表示内容_機能説明.Location = New System.Drawing.Point(177, 3)
        Me.btn表示内容_機能説明.Size = New System.Drawing.Size(80, 18)
        Me.zBase機能ボタン.Controls.Add(Me.btn表示内容_設定現況)
        Me.btn表示内容_設定現況._MyIs選択中ダブルクリック不可 = False
        Me.btn表示内容_設定現況._MyIs選択状態 = False
        Me.btn表示内容_設定現況._Myツールチップ = ""
        Me.btn表示内容_設定現況._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn表示内容_設定現況._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn表示内容_設定現況._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn表示内容_設定現況._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn表示内容_設定現況._Myボタンタイプ = TelmeVik.en.ButtonType.選択固定_ボタン動作
        Me.btn表示内容_設定現況._My文字列 = "設定現況"
        Me.btn表示内容_設定現況._My文字列フォント = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.btn表示内容_設定現況._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.btn表示内容_設定現況._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn表示内容_設定現況._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn表示内容_設定現況._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn表示内容_設定現況._My無効_表面色 = System.Drawing.Color.White
        Me.btn表示内容_設定現況._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn表示内容_設定現況._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn表示内容_設定現況._My通常_文字色 = System.Drawing.Color.Black
        Me.btn表示内容_設定現況._My通常_表面色 = System.Drawing.Color.White
        Me.btn表示内容_設定現況._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn表示内容_設定現況._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn表示内容_設定現況._My選択中_文字色 = System.Drawing.Color.White
        Me.btn表示内容_設定現況._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn表示内容_設定現況.Name = "btn表示内容_設定現況"
        Me.btn表示内容_設定現況.Location = New System.Drawing.Point(91, 3)
        Me.btn表示内容_設定現況.Size = New System.Drawing.Size(80, 18)
        Me.zBase機能ボタン.Controls.Add(Me.btn表示内容_統計情報)
        Me.btn表示内容_統計情報._MyIs選択中ダブルクリック不可 = False
        Me.btn表示内容_統計情報._MyIs選択状態 = False
        Me.btn表示内容_統計情報._Myツールチップ = ""
        Me.btn表示内容_統計情報._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn表示内容_統計情報._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn表示内容_統計情報._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn表示内容_統計情報._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn表示内容_統計情報._Myボタンタイプ = TelmeVik.en.ButtonType.選択固定_ボタン動作
        Me.btn表示内容_統計情報._My文字列 = "統計情報"
        Me.btn表示内容_統計情報._My文字列フォント = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.btn表示内容_統計情報._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.btn表示内容_統計情報._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn表示内容_統計情報._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn表示内容_統計情報._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn表示内容_統計情報._My無効_表面色 = System.Drawing.Color.White
        Me.btn表示内容_統計情報._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn表示内容_統計情報._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn表示内容_統計情報._My通常_文字色 = System.Drawing.Color.Black
        Me.btn表示内容_統計情報._My通常_表面色 = System.Drawing.Color.White
        Me.btn表示内容_統計情報._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn表示内容_統計情報._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn表示内容_統計情報._My選択中_文字色 = System.Drawing.Color.White
        Me.btn表示内容_統計情報._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn表示内容_統計情報.Name = "btn表示内容_統計情報"
        Me.btn表示内容_統計情報.Location = New System.Drawing.Point(5, 3)
        Me.btn表示内容_統計情報.Size = New System.Drawing.Size(80, 18)
        Me.Controls.Add(Me.zBase機能説明)
        Me.zBase機能説明.Name = "zBase機能説明"
        Me.zBase機能説明.Location = New System.Drawing.Point(0, 0)
        Me.zBase機能説明.Size = New System.Drawing.Size(1014, 664)
        Me.zBase機能説明.Controls.Add(Me.pic背景_機能説明)
        Me.pic背景_機能説明.Name = "pic背景_機能説明"
        Me.pic背景_機能説明.Location = New System.Drawing.Point(0, 0)
        Me.pic背景_機能説明.Size = New System.Drawing.Size(1014, 664)
        Me.Controls.Add(Me.zBase基準年月)
        Me.zBase基準年月.Name = "zBase基準年月"
        Me.zBase基準年月.Location = New System.Drawing.Point(100, 120)
        Me.zBase基準年月.Size = New System.Drawing.Size(300, 26)
        Me.zBase基準年月.Controls.Add(Me.Label2)
        Me.Label2.Name = "Label2"
        Me.Label2.Location = New System.Drawing.Point(6, 7)
        Me.Label2.AutoSize = True
        Me.Label2.Text = "基準年月"
        Me.zBase基準年月.Controls.Add(Me.cmb対象年月)
        Me.cmb対象年月.Name = "cmb対象年月"
        Me.cmb対象年月.Location = New System.Drawing.Point(64, 3)
        Me.cmb対象年月.Size = New System.Drawing.Size(120, 20)
        Me.cmb対象年月.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Controls.Add(Me.zBase設定現況)
        Me.zBase設定現況.Name = "zBase設定現況"
        Me.zBase設定現況.Location = New System.Drawing.Point(0, 0)
        Me.zBase設定現況.Size = New System.Drawing.Size(1014, 664)
        Me.zBase設定現況.Controls.Add(Me.Label156)
        Me.Label156.Name = "Label156"
        Me.Label156.Location = New System.Drawing.Point(20, 158)
        Me.Label156.AutoSize = True
        Me.Label156.Text = "全利用者数"
        Me.zBase設定現況.Controls.Add(Me.lbl全利用者数)
        Me.lbl全利用者数.Name = "lbl全利用者数"
        Me.lbl全利用者数.Location = New System.Drawing.Point(90, 158)
        Me.lbl全利用者数.Size = New System.Drawing.Size(50, 14)
        Me.lbl全利用者数.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.zBase設定現況.Controls.Add(Me.Label145)
        Me.Label145.Name = "Label145"
        Me.Label145.Location = New System.Drawing.Point(142, 158)
        Me.Label145.AutoSize = True
        Me.Label145.Text = "名"
        Me.zBase設定現況.Controls.Add(Me.lbl無効利用者コメント_設定現況)
        Me.lbl無効利用者コメント_設定現況.Name = "lbl無効利用者コメント_設定現況"
        Me.lbl無効利用者コメント_設定現況.Location = New System.Drawing.Point(180, 158)
        Me.lbl無効利用者コメント_設定現況.AutoSize = True
        Me.zBase設定現況.Controls.Add(Me.Label147)
        Me.Label147.Name = "Label147"
        Me.Label147.Location = New System.Drawing.Point(20, 186)
        Me.Label147.AutoSize = True
        Me.Label147.Text = "<実績状態設定状況>"
        Me.zBase設定現況.Controls.Add(Me.My円グラフ_実績状態設定状況)
        Me.My円グラフ_実績状態設定状況.Name = "My円グラフ_実績状態設定状況"
        Me.My円グラフ_実績状態設定状況.Location = New System.Drawing.Point(20, 206)
        Me.My円グラフ_実績状態設定状況.Size = New System.Drawing.Size(140, 140)
        Me.zBase設定現況.Controls.Add(Me.panel色_確定状態)
        Me.panel色_確定状態.Name = "panel色_確定状態"
        Me.panel色_確定状態.Location = New System.Drawing.Point(180, 221)
        Me.panel色_確定状態.Size = New System.Drawing.Size(12, 12)
        Me.panel色_確定状態.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panel色_確定状態.BackColor = System.Drawing.Color.FromArgb(0, 112, 192)
        Me.zBase設定現況.Controls.Add(Me.lbl確定状態)
        Me.lbl確定状態.Name = "lbl確定状態"
        Me.lbl確定状態.Location = New System.Drawing.Point(198, 220)
        Me.lbl確定状態.AutoSize = True
        Me.lbl確定状態.Text = "確定状態"
        Me.zBase設定現況.Controls.Add(Me.lbl人数_確定状態)
        Me.lbl人数_確定状態.Name = "lbl人数_確定状態"
        Me.lbl人数_確定状態.Location = New System.Drawing.Point(290, 220)
        Me.lbl人数_確定状態.Size = New System.Drawing.Size(50, 14)
        Me.lbl人数_確定状態.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.zBase設定現況.Controls.Add(Me.Label149)
        Me.Label149.Name = "Label149"
        Me.Label149.Location = New System.Drawing.Point(342, 220)
        Me.Label149.AutoSize = True
        Me.Label149.Text = "名"
        Me.zBase設定現況.Controls.Add(Me.lbl割合_確定状態)
        Me.lbl割合_確定状態.Name = "lbl割合_確定状態"
        Me.lbl割合_確定状態.Location = New System.Drawing.Point(362, 220)
        Me.lbl割合_確定状態.Size = New System.Drawing.Size(45, 14)
        Me.lbl割合_確定状態.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.zBase設定現況.Controls.Add(Me.Label151)
        Me.Label151.Name = "Label151"
        Me.Label151.Location = New System.Drawing.Point(409, 220)
        Me.Label151.AutoSize = True
        Me.Label151.Text = "%"
        Me.zBase設定現況.Controls.Add(Me.panel色_暫定状態)
        Me.panel色_暫定状態.Name = "panel色_暫定状態"
        Me.panel色_暫定状態.Location = New System.Drawing.Point(180, 243)
        Me.panel色_暫定状態.Size = New System.Drawing.Size(12, 12)
        Me.panel色_暫定状態.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panel色_暫定状態.BackColor = System.Drawing.Color.FromArgb(237, 125, 49)
        Me.zBase設定現況.Controls.Add(Me.lbl暫定状態)
        Me.lbl暫定状態.Name = "lbl暫定状態"
        Me.lbl暫定状態.Location = New System.Drawing.Point(198, 242)
        Me.lbl暫定状態.AutoSize = True
        Me.lbl暫定状態.Text = "暫定状態"
        Me.zBase設定現況.Controls.Add(Me.lbl人数_暫定状態)
        Me.lbl人数_暫定状態.Name = "lbl人数_暫定状態"
        Me.lbl人数_暫定状態.Location = New System.Drawing.Point(290, 242)
        Me.lbl人数_暫定状態.Size = New System.Drawing.Size(50, 14)
        Me.lbl人数_暫定状態.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.zBase設定現況.Controls.Add(Me.Label143)
        Me.Label143.Name = "Label143"
        Me.Label143.Location = New System.Drawing.Point(342, 242)
        Me.Label143.AutoSize = True
        Me.Label143.Text = "名"
        Me.zBase設定現況.Controls.Add(Me.lbl割合_暫定状態)
        Me.lbl割合_暫定状態.Name = "lbl割合_暫定状態"
        Me.lbl割合_暫定状態.Location = New System.Drawing.Point(362, 242)
        Me.lbl割合_暫定状態.Size = New System.Drawing.Size(45, 14)
        Me.lbl割合_暫定状態.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.zBase設定現況.Controls.Add(Me.Label45)
        Me.Label45.Name = "Label45"
        Me.Label45.Location = New System.Drawing.Point(409, 242)
        Me.Label45.AutoSize = True
        Me.Label45.Text = "%"
        Me.zBase設定現況.Controls.Add(Me.panel色_設定状況データなし)
        Me.panel色_設定状況データなし.Name = "panel色_設定状況データなし"
        Me.panel色_設定状況データなし.Location = New System.Drawing.Point(180, 265)
        Me.panel色_設定状況データなし.Size = New System.Drawing.Size(12, 12)
        Me.panel色_設定状況データなし.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panel色_設定状況データなし.BackColor = System.Drawing.Color.FromArgb(112, 173, 71)
        Me.zBase設定現況.Controls.Add(Me.lbl未作成)
        Me.lbl未作成.Name = "lbl未作成"
        Me.lbl未作成.Location = New System.Drawing.Point(198, 264)
        Me.lbl未作成.AutoSize = True
        Me.lbl未作成.Text = "未作成"
        Me.zBase設定現況.Controls.Add(Me.lbl人数_設定状況データなし)
        Me.lbl人数_設定状況データなし.Name = "lbl人数_設定状況データなし"
        Me.lbl人数_設定状況データなし.Location = New System.Drawing.Point(290, 264)
        Me.lbl人数_設定状況データなし.Size = New System.Drawing.Size(50, 14)
        Me.lbl人数_設定状況データなし.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.zBase設定現況.Controls.Add(Me.Label59)
        Me.Label59.Name = "Label59"
        Me.Label59.Location = New System.Drawing.Point(342, 264)
        Me.Label59.AutoSize = True
        Me.Label59.Text = "名"
        Me.zBase設定現況.Controls.Add(Me.lbl割合_設定状況データなし)
        Me.lbl割合_設定状況データなし.Name = "lbl割合_設定状況データなし"
        Me.lbl割合_設定状況データなし.Location = New System.Drawing.Point(362, 264)
        Me.lbl割合_設定状況データなし.Size = New System.Drawing.Size(45, 14)
        Me.lbl割合_設定状況データなし.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.zBase設定現況.Controls.Add(Me.Label118)
        Me.Label118.Name = "Label118"
        Me.Label118.Location = New System.Drawing.Point(409, 264)
        Me.Label118.AutoSize = True
        Me.Label118.Text = "%"
        Me.zBase設定現況.Controls.Add(Me.GroupBox1)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Location = New System.Drawing.Point(500, 180)
        Me.GroupBox1.Size = New System.Drawing.Size(480, 180)
        Me.GroupBox1.Text = "利用者実施チェック状況"
        Me.GroupBox1.Controls.Add(Me.panel色_全チェック)
        Me.panel色_全チェック.Name = "panel色_全チェック"
        Me.panel色_全チェック.Location = New System.Drawing.Point(170, 41)
        Me.panel色_全チェック.Size = New System.Drawing.Size(12, 12)
        Me.panel色_全チェック.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panel色_全チェック.BackColor = System.Drawing.Color.FromArgb(0, 112, 192)
        Me.GroupBox1.Controls.Add(Me.Label119)
        Me.Label119.Name = "Label119"
        Me.Label119.Location = New System.Drawing.Point(188, 40)
        Me.Label119.AutoSize = True
        Me.Label119.Text = "全チェック"
        Me.GroupBox1.Controls.Add(Me.lbl人数_全チェック)
        Me.lbl人数_全チェック.Name = "lbl人数_全チェック"
        Me.lbl人数_全チェック.Location = New System.Drawing.Point(280, 40)
        Me.lbl人数_全チェック.Size = New System.Drawing.Size(50, 14)
        Me.lbl人数_全チェック.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.GroupBox1.Controls.Add(Me.Label109)
        Me.Label109.Name = "Label109"
        Me.Label109.Location = New System.Drawing.Point(332, 40)
        Me.Label109.AutoSize = True
        Me.Label109.Text = "名"
        Me.GroupBox1.Controls.Add(Me.lbl割合_全チェック)
        Me.lbl割合_全チェック.Name = "lbl割合_全チェック"
        Me.lbl割合_全チェック.Location = New System.Drawing.Point(352, 40)
        Me.lbl割合_全チェック.Size = New System.Drawing.Size(45, 14)
        Me.lbl割合_全チェック.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.GroupBox1.Controls.Add(Me.Label110)
        Me.Label110.Name = "Label110"
        Me.Label110.Location = New System.Drawing.Point(399, 40)
        Me.Label110.AutoSize = True
        Me.Label110.Text = "%"
        Me.GroupBox1.Controls.Add(Me.panel色_一部あり)
        Me.panel色_一部あり.Name = "panel色_一部あり"
        Me.panel色_一部あり.Location = New System.Drawing.Point(170, 63)
        Me.panel色_一部あり.Size = New System.Drawing.Size(12, 12)
        Me.panel色_一部あり.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panel色_一部あり.BackColor = System.Drawing.Color.FromArgb(237, 125, 49)
        Me.GroupBox1.Controls.Add(Me.Label100)
        Me.Label100.Name = "Label100"
        Me.Label100.Location = New System.Drawing.Point(188, 62)
        Me.Label100.AutoSize = True
        Me.Label100.Text = "一部あり"
        Me.GroupBox1.Controls.Add(Me.lbl人数_一部あり)
        Me.lbl人数_一部あり.Name = "lbl人数_一部あり"
        Me.lbl人数_一部あり.Location = New System.Drawing.Point(280, 62)
        Me.lbl人数_一部あり.Size = New System.Drawing.Size(50, 14)
        Me.lbl人数_一部あり.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.GroupBox1.Controls.Add(Me.Label101)
        Me.Label101.Name = "Label101"
        Me.Label101.Location = New System.Drawing.Point(332, 62)
        Me.Label101.AutoSize = True
        Me.Label101.Text = "名"
        Me.GroupBox1.Controls.Add(Me.lbl割合_一部あり)
        Me.lbl割合_一部あり.Name = "lbl割合_一部あり"
        Me.lbl割合_一部あり.Location = New System.Drawing.Point(352, 62)
        Me.lbl割合_一部あり.Size = New System.Drawing.Size(45, 14)
        Me.lbl割合_一部あり.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.GroupBox1.Controls.Add(Me.Label91)
        Me.Label91.Name = "Label91"
        Me.Label91.Location = New System.Drawing.Point(399, 62)
        Me.Label91.AutoSize = True
        Me.Label91.Text = "%"
        Me.GroupBox1.Controls.Add(Me.panel色_チェックなし)
        Me.panel色_チェックなし.Name = "panel色_チェックなし"
        Me.panel色_チェックなし.Location = New System.Drawing.Point(170, 85)
        Me.panel色_チェックなし.Size = New System.Drawing.Size(12, 12)
        Me.panel色_チェックなし.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panel色_チェックなし.BackColor = System.Drawing.Color.FromArgb(112, 173, 71)
        Me.GroupBox1.Controls.Add(Me.Label92)
        Me.Label92.Name = "Label92"
        Me.Label92.Location = New System.Drawing.Point(188, 84)
        Me.Label92.AutoSize = True
        Me.Label92.Text = "チェックなし"
        Me.GroupBox1.Controls.Add(Me.lbl人数_チェックなし)
        Me.lbl人数_チェックなし.Name = "lbl人数_チェックなし"
        Me.lbl人数_チェックなし.Location = New System.Drawing.Point(280, 84)
        Me.lbl人数_チェックなし.Size = New System.Drawing.Size(50, 14)
        Me.lbl人数_チェックなし.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.GroupBox1.Controls.Add(Me.Label204)
        Me.Label204.Name = "Label204"
        Me.Label204.Location = New System.Drawing.Point(332, 84)
        Me.Label204.AutoSize = True
        Me.Label204.Text = "名"
        Me.GroupBox1.Controls.Add(Me.lbl割合_チェックなし)
        Me.lbl割合_チェックなし.Name = "lbl割合_チェックなし"
        Me.lbl割合_チェックなし.Location = New System.Drawing.Point(352, 84)
        Me.lbl割合_チェックなし.Size = New System.Drawing.Size(45, 14)
        Me.lbl割合_チェックなし.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.GroupBox1.Controls.Add(Me.Label205)
        Me.Label205.Name = "Label205"
        Me.Label205.Location = New System.Drawing.Point(399, 84)
        Me.Label205.AutoSize = True
        Me.Label205.Text = "%"
        Me.GroupBox1.Controls.Add(Me.panel色_チェック状況データなし)
        Me.panel色_チェック状況データなし.Name = "panel色_チェック状況データなし"
        Me.panel色_チェック状況データなし.Location = New System.Drawing.Point(170, 107)
        Me.panel色_チェック状況データなし.Size = New System.Drawing.Size(12, 12)
        Me.panel色_チェック状況データなし.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panel色_チェック状況データなし.BackColor = System.Drawing.Color.FromArgb(255, 192, 0)
        Me.GroupBox1.Controls.Add(Me.Label192)
        Me.Label192.Name = "Label192"
        Me.Label192.Location = New System.Drawing.Point(188, 106)
        Me.Label192.AutoSize = True
        Me.Label192.Text = "データなし"
        Me.GroupBox1.Controls.Add(Me.lbl人数_チェック状況データなし)
        Me.lbl人数_チェック状況データなし.Name = "lbl人数_チェック状況データなし"
        Me.lbl人数_チェック状況データなし.Location = New System.Drawing.Point(280, 106)
        Me.lbl人数_チェック状況データなし.Size = New System.Drawing.Size(50, 14)
        Me.lbl人数_チェック状況データなし.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.GroupBox1.Controls.Add(Me.Label191)
        Me.Label191.Name = "Label191"
        Me.Label191.Location = New System.Drawing.Point(332, 106)
        Me.Label191.AutoSize = True
        Me.Label191.Text = "名"
        Me.GroupBox1.Controls.Add(Me.lbl割合_チェック状況データなし)
        Me.lbl割合_チェック状況データなし.Name = "lbl割合_チェック状況データなし"
        Me.lbl割合_チェック状況データなし.Location = New System.Drawing.Point(352, 106)
        Me.lbl割合_チェック状況データなし.Size = New System.Drawing.Size(45, 14)
        Me.lbl割合_チェック状況データなし.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.GroupBox1.Controls.Add(Me.Label189)
        Me.Label189.Name = "Label189"
        Me.Label189.Location = New System.Drawing.Point(399, 106)
        Me.Label189.AutoSize = True
        Me.Label189.Text = "%"
        Me.GroupBox1.Controls.Add(Me.My円グラフ_利用者実施チェック状況)
        Me.My円グラフ_利用者実施チェック状況.Name = "My円グラフ_利用者実施チェック状況"
        Me.My円グラフ_利用者実施チェック状況.Location = New System.Drawing.Point(12, 24)
        Me.My円グラフ_利用者実施チェック状況.Size = New System.Drawing.Size(140, 140)
        Me.zBase設定現況.Controls.Add(Me.grp事業所状況)
        Me.grp事業所状況.Name = "grp事業所状況"
        Me.grp事業所状況.Location = New System.Drawing.Point(20, 370)
        Me.grp事業所状況.Size = New System.Drawing.Size(470, 230)
        Me.grp事業所状況.Text = "事業所状況"
        Me.grp事業所状況.Controls.Add(Me.lbl提供事業所実績報告確認状況)
        Me.lbl提供事業所実績報告確認状況.Name = "lbl提供事業所実績報告確認状況"
        Me.lbl提供事業所実績報告確認状況.Location = New System.Drawing.Point(10, 62)
        Me.lbl提供事業所実績報告確認状況.AutoSize = True
        Me.lbl提供事業所実績報告確認状況.Text = "<提供事業所実績報告確認状況>"
        Me.grp事業所状況.Controls.Add(Me.Label195)
        Me.Label195.Name = "Label195"
        Me.Label195.Location = New System.Drawing.Point(10, 20)
        Me.Label195.AutoSize = True
        Me.Label195.Text = "全事業所数"
        Me.grp事業所状況.Controls.Add(Me.lbl全事業所数)
        Me.lbl全事業所数.Name = "lbl全事業所数"
        Me.lbl全事業所数.Location = New System.Drawing.Point(80, 20)
        Me.lbl全事業所数.Size = New System.Drawing.Size(50, 14)
        Me.lbl全事業所数.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.grp事業所状況.Controls.Add(Me.Label196)
        Me.Label196.Name = "Label196"
        Me.Label196.Location = New System.Drawing.Point(132, 20)
        Me.Label196.AutoSize = True
        Me.Label196.Text = "件"
        Me.grp事業所状況.Controls.Add(Me.Label25)
        Me.Label25.Name = "Label25"
        Me.Label25.Location = New System.Drawing.Point(160, 20)
        Me.Label25.AutoSize = True
        Me.Label25.Text = "（基準年月の提供事業所数）"
        Me.grp事業所状況.Controls.Add(Me.zBase事業所状況_割合)
        Me.zBase事業所状況_割合.Name = "zBase事業所状況_割合"
        Me.zBase事業所状況_割合.Location = New System.Drawing.Point(160, 95)
        Me.zBase事業所状況_割合.Size = New System.Drawing.Size(260, 70)
        Me.zBase事業所状況_割合.Controls.Add(Me.panel色_報告完了)
        Me.panel色_報告完了.Name = "panel色_報告完了"
        Me.panel色_報告完了.Location = New System.Drawing.Point(0, 1)
        Me.panel色_報告完了.Size = New System.Drawing.Size(12, 12)
        Me.panel色_報告完了.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panel色_報告完了.BackColor = System.Drawing.Color.FromArgb(0, 112, 192)
        Me.zBase事業所状況_割合.Controls.Add(Me.Label200)
        Me.Label200.Name = "Label200"
        Me.Label200.Location = New System.Drawing.Point(18, 0)
        Me.Label200.AutoSize = True
        Me.Label200.Text = "報告完了"
        Me.zBase事業所状況_割合.Controls.Add(Me.lbl件数_報告完了)
        Me.lbl件数_報告完了.Name = "lbl件数_報告完了"
        Me.lbl件数_報告完了.Location = New System.Drawing.Point(110, 0)
        Me.lbl件数_報告完了.Size = New System.Drawing.Size(50, 14)
        Me.lbl件数_報告完了.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.zBase事業所状況_割合.Controls.Add(Me.Label201)
        Me.Label201.Name = "Label201"
        Me.Label201.Location = New System.Drawing.Point(162, 0)
        Me.Label201.AutoSize = True
        Me.Label201.Text = "件"
        Me.zBase事業所状況_割合.Controls.Add(Me.lbl割合_報告完了)
        Me.lbl割合_報告完了.Name = "lbl割合_報告完了"
        Me.lbl割合_報告完了.Location = New System.Drawing.Point(182, 0)
        Me.lbl割合_報告完了.Size = New System.Drawing.Size(45, 14)
        Me.lbl割合_報告完了.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.zBase事業所状況_割合.Controls.Add(Me.Label202)
        Me.Label202.Name = "Label202"
        Me.Label202.Location = New System.Drawing.Point(229, 0)
        Me.Label202.AutoSize = True
        Me.Label202.Text = "%"
        Me.zBase事業所状況_割合.Controls.Add(Me.panel色_一部報告)
        Me.panel色_一部報告.Name = "panel色_一部報告"
        Me.panel色_一部報告.Location = New System.Drawing.Point(0, 23)
        Me.panel色_一部報告.Size = New System.Drawing.Size(12, 12)
        Me.panel色_一部報告.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panel色_一部報告.BackColor = System.Drawing.Color.FromArgb(237, 125, 49)
        Me.zBase事業所状況_割合.Controls.Add(Me.Label24)
        Me.Label24.Name = "Label24"
        Me.Label24.Location = New System.Drawing.Point(18, 22)
        Me.Label24.AutoSize = True
        Me.Label24.Text = "一部報告"
        Me.zBase事業所状況_割合.Controls.Add(Me.lbl件数_一部報告)
        Me.lbl件数_一部報告.Name = "lbl件数_一部報告"
        Me.lbl件数_一部報告.Location = New System.Drawing.Point(110, 22)
        Me.lbl件数_一部報告.Size = New System.Drawing.Size(50, 14)
        Me.lbl件数_一部報告.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.zBase事業所状況_割合.Controls.Add(Me.Label75)
        Me.Label75.Name = "Label75"
        Me.Label75.Location = New System.Drawing.Point(162, 22)
        Me.Label75.AutoSize = True
        Me.Label75.Text = "件"
        Me.zBase事業所状況_割合.Controls.Add(Me.lbl割合_一部報告)
        Me.lbl割合_一部報告.Name = "lbl割合_一部報告"
        Me.lbl割合_一部報告.Location = New System.Drawing.Point(182, 22)
        Me.lbl割合_一部報告.Size = New System.Drawing.Size(45, 14)
        Me.lbl割合_一部報告.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.zBase事業所状況_割合.Controls.Add(Me.Label175)
        Me.Label175.Name = "Label175"
        Me.Label175.Location = New System.Drawing.Point(229, 22)
        Me.Label175.AutoSize = True
        Me.Label175.Text = "%"
        Me.zBase事業所状況_割合.Controls.Add(Me.panel色_未報告)
        Me.panel色_未報告.Name = "panel色_未報告"
        Me.panel色_未報告.Location = New System.Drawing.Point(0, 45)
        Me.panel色_未報告.Size = New System.Drawing.Size(12, 12)
        Me.panel色_未報告.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panel色_未報告.BackColor = System.Drawing.Color.FromArgb(112, 173, 71)
        Me.zBase事業所状況_割合.Controls.Add(Me.Label177)
        Me.Label177.Name = "Label177"
        Me.Label177.Location = New System.Drawing.Point(18, 44)
        Me.Label177.AutoSize = True
        Me.Label177.Text = "未報告"
        Me.zBase事業所状況_割合.Controls.Add(Me.lbl件数_未報告)
        Me.lbl件数_未報告.Name = "lbl件数_未報告"
        Me.lbl件数_未報告.Location = New System.Drawing.Point(110, 44)
        Me.lbl件数_未報告.Size = New System.Drawing.Size(50, 14)
        Me.lbl件数_未報告.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.zBase事業所状況_割合.Controls.Add(Me.Label179)
        Me.Label179.Name = "Label179"
        Me.Label179.Location = New System.Drawing.Point(162, 44)
        Me.Label179.AutoSize = True
        Me.Label179.Text = "件"
        Me.zBase事業所状況_割合.Controls.Add(Me.lbl割合_未報告)
        Me.lbl割合_未報告.Name = "lbl割合_未報告"
        Me.lbl割合_未報告.Location = New System.Drawing.Point(182, 44)
        Me.lbl割合_未報告.Size = New System.Drawing.Size(45, 14)
        Me.lbl割合_未報告.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.zBase事業所状況_割合.Controls.Add(Me.Label181)
        Me.Label181.Name = "Label181"
        Me.Label181.Location = New System.Drawing.Point(229, 44)
        Me.Label181.AutoSize = True
        Me.Label181.Text = "%"
        Me.grp事業所状況.Controls.Add(Me.My円グラフ_提供事業所実績報告確認状況)
        Me.My円グラフ_提供事業所実績報告確認状況.Name = "My円グラフ_提供事業所実績報告確認状況"
        Me.My円グラフ_提供事業所実績報告確認状況.Location = New System.Drawing.Point(10, 80)
        Me.My円グラフ_提供事業所実績報告確認状況.Size = New System.Drawing.Size(140, 140)
        Me.zBase設定現況.Controls.Add(Me.grp介護支援専門員１人当たりの平均給付管理件数)
        Me.grp介護支援専門員１人当たりの平均給付管理件数.Name = "grp介護支援専門員１人当たりの平均給付管理件数"
        Me.grp介護支援専門員１人当たりの平均給付管理件数.Location = New System.Drawing.Point(500, 370)
        Me.grp介護支援専門員１人当たりの平均給付管理件数.Size = New System.Drawing.Size(480, 140)
        Me.grp介護支援専門員１人当たりの平均給付管理件数.Text = "介護支援専門員１人当たりの平均給付管理件数"
        Me.grp介護支援専門員１人当たりの平均給付管理件数.Controls.Add(Me.Label173)
        Me.Label173.Name = "Label173"
        Me.Label173.Location = New System.Drawing.Point(12, 22)
        Me.Label173.AutoSize = True
        Me.Label173.Text = "給付管理延べ件数"
        Me.grp介護支援専門員１人当たりの平均給付管理件数.Controls.Add(Me.lbl給付管理延べ件数)
        Me.lbl給付管理延べ件数.Name = "lbl給付管理延べ件数"
        Me.lbl給付管理延べ件数.Location = New System.Drawing.Point(130, 22)
        Me.lbl給付管理延べ件数.Size = New System.Drawing.Size(70, 14)
        Me.lbl給付管理延べ件数.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.grp介護支援専門員１人当たりの平均給付管理件数.Controls.Add(Me.Label172)
        Me.Label172.Name = "Label172"
        Me.Label172.Location = New System.Drawing.Point(204, 22)
        Me.Label172.AutoSize = True
        Me.Label172.Text = "件"
        Me.grp介護支援専門員１人当たりの平均給付管理件数.Controls.Add(Me.Label161)
        Me.Label161.Name = "Label161"
        Me.Label161.Location = New System.Drawing.Point(12, 44)
        Me.Label161.AutoSize = True
        Me.Label161.Text = "勤務延べ時間数"
        Me.grp介護支援専門員１人当たりの平均給付管理件数.Controls.Add(Me.lbl勤務時間延べ時間数)
        Me.lbl勤務時間延べ時間数.Name = "lbl勤務時間延べ時間数"
        Me.lbl勤務時間延べ時間数.Location = New System.Drawing.Point(130, 44)
        Me.lbl勤務時間延べ時間数.Size = New System.Drawing.Size(70, 14)
        Me.lbl勤務時間延べ時間数.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.grp介護支援専門員１人当たりの平均給付管理件数.Controls.Add(Me.Label163)
        Me.Label163.Name = "Label163"
        Me.Label163.Location = New System.Drawing.Point(204, 44)
        Me.Label163.AutoSize = True
        Me.Label163.Text = "時間"
        Me.grp介護支援専門員１人当たりの平均給付管理件数.Controls.Add(Me.Label165)
        Me.Label165.Name = "Label165"
        Me.Label165.Location = New System.Drawing.Point(12, 66)
        Me.Label165.AutoSize = True
        Me.Label165.Text = "常勤換算算定員数"
        Me.grp介護支援専門員１人当たりの平均給付管理件数.Controls.Add(Me.lbl常勤換算算定員数)
        Me.lbl常勤換算算定員数.Name = "lbl常勤換算算定員数"
        Me.lbl常勤換算算定員数.Location = New System.Drawing.Point(130, 66)
        Me.lbl常勤換算算定員数.Size = New System.Drawing.Size(70, 14)
        Me.lbl常勤換算算定員数.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.grp介護支援専門員１人当たりの平均給付管理件数.Controls.Add(Me.Label167)
        Me.Label167.Name = "Label167"
        Me.Label167.Location = New System.Drawing.Point(204, 66)
        Me.Label167.AutoSize = True
        Me.Label167.Text = "人"
        Me.grp介護支援専門員１人当たりの平均給付管理件数.Controls.Add(Me.Label168)
        Me.Label168.Name = "Label168"
        Me.Label168.Location = New System.Drawing.Point(12, 88)
        Me.Label168.AutoSize = True
        Me.Label168.Text = "平均給付管理件数"
        Me.grp介護支援専門員１人当たりの平均給付管理件数.Controls.Add(Me.lbl平均給付管理件数)
        Me.lbl平均給付管理件数.Name = "lbl平均給付管理件数"
        Me.lbl平均給付管理件数.Location = New System.Drawing.Point(130, 88)
        Me.lbl平均給付管理件数.Size = New System.Drawing.Size(70, 14)
        Me.lbl平均給付管理件数.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.grp介護支援専門員１人当たりの平均給付管理件数.Controls.Add(Me.Label169)
        Me.Label169.Name = "Label169"
        Me.Label169.Location = New System.Drawing.Point(204, 88)
        Me.Label169.AutoSize = True
        Me.Label169.Text = "件"
        Me.grp介護支援専門員１人当たりの平均給付管理件数.Controls.Add(Me.btn居宅介護支援費算定を参照)
        Me.btn居宅介護支援費算定を参照.Name = "btn居宅介護支援費算定を参照"
        Me.btn居宅介護支援費算定を参照.Location = New System.Drawing.Point(290, 100)
        Me.btn居宅介護支援費算定を参照.Size = New System.Drawing.Size(190, 24)
        Me.btn居宅介護支援費算定を参照.Text = "居宅介護支援費算定を参照"
        Me.Controls.Add(Me.zBase統計情報)
        Me.zBase統計情報.Name = "zBase統計情報"
        Me.zBase統計情報.Location = New System.Drawing.Point(0, 0)
        Me.zBase統計情報.Size = New System.Drawing.Size(1014, 664)
        Me.zBase統計情報.Controls.Add(Me.Label170)
        Me.Label170.Name = "Label170"
        Me.Label170.Location = New System.Drawing.Point(20, 152)
        Me.Label170.AutoSize = True
        Me.Label170.Text = "要介護度"
        Me.zBase統計情報.Controls.Add(Me.Label171)
        Me.Label171.Name = "Label171"
        Me.Label171.Location = New System.Drawing.Point(103, 152)
        Me.Label171.AutoSize = True
        Me.Label171.Text = "基準年月"
        Me.zBase統計情報.Controls.Add(Me.Label50)
        Me.Label50.Name = "Label50"
        Me.Label50.Location = New System.Drawing.Point(168, 152)
        Me.Label50.AutoSize = True
        Me.Label50.Text = "割合(%)"
        Me.zBase統計情報.Controls.Add(Me.Label42)
        Me.Label42.Name = "Label42"
        Me.Label42.Location = New System.Drawing.Point(238, 152)
        Me.Label42.AutoSize = True
        Me.Label42.Text = "男性"
        Me.zBase統計情報.Controls.Add(Me.Label46)
        Me.Label46.Name = "Label46"
        Me.Label46.Location = New System.Drawing.Point(303, 152)
        Me.Label46.AutoSize = True
        Me.Label46.Text = "女性"
        Me.zBase統計情報.Controls.Add(Me.Label48)
        Me.Label48.Name = "Label48"
        Me.Label48.Location = New System.Drawing.Point(378, 152)
        Me.Label48.AutoSize = True
        Me.Label48.Text = "前年同月"
        Me.zBase統計情報.Controls.Add(Me.Label30)
        Me.Label30.Name = "Label30"
        Me.Label30.Location = New System.Drawing.Point(443, 152)
        Me.Label30.AutoSize = True
        Me.Label30.Text = "割合(%)"
        Me.zBase統計情報.Controls.Add(Me.Label36)
        Me.Label36.Name = "Label36"
        Me.Label36.Location = New System.Drawing.Point(20, 174)
        Me.Label36.AutoSize = True
        Me.Label36.Text = "要支援1"
        Me.zBase統計情報.Controls.Add(Me.lbl人数_基準年月_要支援1)
        Me.lbl人数_基準年月_要支援1.Name = "lbl人数_基準年月_要支援1"
        Me.lbl人数_基準年月_要支援1.Location = New System.Drawing.Point(95, 174)
        Me.lbl人数_基準年月_要支援1.Size = New System.Drawing.Size(60, 14)
        Me.lbl人数_基準年月_要支援1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.zBase統計情報.Controls.Add(Me.lbl割合_基準年月_要支援1)
        Me.lbl割合_基準年月_要支援1.Name = "lbl割合_基準年月_要支援1"
        Me.lbl割合_基準年月_要支援1.Location = New System.Drawing.Point(160, 174)
        Me.lbl割合_基準年月_要支援1.Size = New System.Drawing.Size(45, 14)
        Me.lbl割合_基準年月_要支援1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.zBase統計情報.Controls.Add(Me.panel色_基準年月_要支援1)
        Me.panel色_基準年月_要支援1.Name = "panel色_基準年月_要支援1"
        Me.panel色_基準年月_要支援1.Location = New System.Drawing.Point(208, 175)
        Me.panel色_基準年月_要支援1.Size = New System.Drawing.Size(12, 12)
        Me.panel色_基準年月_要支援1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panel色_基準年月_要支援1.BackColor = System.Drawing.Color.FromArgb(0, 112, 192)
        Me.zBase統計情報.Controls.Add(Me.lbl男性人数_基準年月_要支援1)
        Me.lbl男性人数_基準年月_要支援1.Name = "lbl男性人数_基準年月_要支援1"
        Me.lbl男性人数_基準年月_要支援1.Location = New System.Drawing.Point(230, 174)
        Me.lbl男性人数_基準年月_要支援1.Size = New System.Drawing.Size(60, 14)
        Me.lbl男性人数_基準年月_要支援1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.zBase統計情報.Controls.Add(Me.lbl女性人数_基準年月_要支援1)
        Me.lbl女性人数_基準年月_要支援1.Name = "lbl女性人数_基準年月_要支援1"
        Me.lbl女性人数_基準年月_要支援1.Location = New System.Drawing.Point(295, 174)
        Me.lbl女性人数_基準年月_要支援1.Size = New System.Drawing.Size(60, 14)
        Me.lbl女性人数_基準年月_要支援1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.zBase統計情報.Controls.Add(Me.lbl人数_前年同月_要支援1)
        Me.lbl人数_前年同月_要支援1.Name = "lbl人数_前年同月_要支援1"
        Me.lbl人数_前年同月_要支援1.Location = New System.Drawing.Point(370, 174)
        Me.lbl人数_前年同月_要支援1.Size = New System.Drawing.Size(60, 14)
        Me.lbl人数_前年同月_要支援1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.zBase統計情報.Controls.Add(Me.lbl割合_前年同月_要支援1)
        Me.lbl割合_前年同月_要支援1.Name = "lbl割合_前年同月_要支援1"
        Me.lbl割合_前年同月_要支援1.Location = New System.Drawing.Point(435, 174)
        Me.lbl割合_前年同月_要支援1.Size = New System.Drawing.Size(45, 14)
        Me.lbl割合_前年同月_要支援1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.zBase統計情報.Controls.Add(Me.panel色_前年同月_要支援1)
        Me.panel色_前年同月_要支援1.Name = "panel色_前年同月_要支援1"
        Me.panel色_前年同月_要支援1.Location = New System.Drawing.Point(483, 175)
        Me.panel色_前年同月_要支援1.Size = New System.Drawing.Size(12, 12)
        Me.panel色_前年同月_要支援1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panel色_前年同月_要支援1.BackColor = System.Drawing.Color.FromArgb(0, 112, 192)
        Me.zBase統計情報.Controls.Add(Me.Label123)
        Me.Label123.Name = "Label123"
        Me.Label123.Location = New System.Drawing.Point(20, 194)
        Me.Label123.AutoSize = True
        Me.Label123.Text = "要支援2"
        Me.zBase統計情報.Controls.Add(Me.lbl人数_基準年月_要支援2)
        Me.lbl人数_基準年月_要支援2.Name = "lbl人数_基準年月_要支援2"
        Me.lbl人数_基準年月_要支援2.Location = New System.Drawing.Point(95, 194)
        Me.lbl人数_基準年月_要支援2.Size = New System.Drawing.Size(60, 14)
        Me.lbl人数_基準年月_要支援2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.zBase統計情報.Controls.Add(Me.lbl割合_基準年月_要支援2)
        Me.lbl割合_基準年月_要支援2.Name = "lbl割合_基準年月_要支援2"
        Me.lbl割合_基準年月_要支援2.Location = New System.Drawing.Point(160, 194)
        Me.lbl割合_基準年月_要支援2.Size = New System.Drawing.Size(45, 14)
        Me.lbl割合_基準年月_要支援2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.zBase統計情報.Controls.Add(Me.panel色_基準年月_要支援2)
        Me.panel色_基準年月_要支援2.Name = "panel色_基準年月_要支援2"
        Me.panel色_基準年月_要支援2.Location = New System.Drawing.Point(208, 195)
        Me.panel色_基準年月_要支援2.Size = New System.Drawing.Size(12, 12)
        Me.panel色_基準年月_要支援2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panel色_基準年月_要支援2.BackColor = System.Drawing.Color.FromArgb(237, 125, 49)
        Me.zBase統計情報.Controls.Add(Me.lbl男性人数_基準年月_要支援2)
        Me.lbl男性人数_基準年月_要支援2.Name = "lbl男性人数_基準年月_要支援2"
        Me.lbl男性人数_基準年月_要支援2.Location = New System.Drawing.Point(230, 194)
        Me.lbl男性人数_基準年月_要支援2.Size = New System.Drawing.Size(60, 14)
        Me.lbl男性人数_基準年月_要支援2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.zBase統計情報.Controls.Add(Me.lbl女性人数_基準年月_要支援2)
        Me.lbl女性人数_基準年月_要支援2.Name = "lbl女性人数_基準年月_要支援2"
        Me.lbl女性人数_基準年月_要支援2.Location = New System.Drawing.Point(295, 194)
        Me.lbl女性人数_基準年月_要支援2.Size = New System.Drawing.Size(60, 14)
        Me.lbl女性人数_基準年月_要支援2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.zBase統計情報.Controls.Add(Me.lbl人数_前年同月_要支援2)
        Me.lbl人数_前年同月_要支援2.Name = "lbl人数_前年同月_要支援2"
        Me.lbl人数_前年同月_要支援2.Location = New System.Drawing.Point(370, 194)
        Me.lbl人数_前年同月_要支援2.Size = New System.Drawing.Size(60, 14)
        Me.lbl人数_前年同月_要支援2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.zBase統計情報.Controls.Add(Me.lbl割合_前年同月_要支援2)
        Me.lbl割合_前年同月_要支援2.Name = "lbl割合_前年同月_要支援2"
        Me.lbl割合_前年同月_要支援2.Location = New System.Drawing.Point(435, 194)
        Me.lbl割合_前年同月_要支援2.Size = New System.Drawing.Size(45, 14)
        Me.lbl割合_前年同月_要支援2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.zBase統計情報.Controls.Add(Me.panel色_前年同月_要支援2)
        Me.panel色_前年同月_要支援2.Name = "panel色_前年同月_要支援2"
        Me.panel色_前年同月_要支援2.Location = New System.Drawing.Point(483, 195)
        Me.panel色_前年同月_要支援2.Size = New System.Drawing.Size(12, 12)
        Me.panel色_前年同月_要支援2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panel色_前年同月_要支援2.BackColor = System.Drawing.Color.FromArgb(237, 125, 49)
        Me.zBase統計情報.Controls.Add(Me.Label125)
        Me.Label125.Name = "Label125"
        Me.Label125.Location = New System.Drawing.Point(20, 214)
        Me.Label125.AutoSize = True
        Me.Label125.Text = "要介護1"
        Me.zBase統計情報.Controls.Add(Me.lbl人数_基準年月_要介護1)
        Me.lbl人数_基準年月_要介護1.Name = "lbl人数_基準年月_要介護1"
        Me.lbl人数_基準年月_要介護1.Location = New System.Drawing.Point(95, 214)
        Me.lbl人数_基準年月_要介護1.Size = New System.Drawing.Size(60, 14)
        Me.lbl人数_基準年月_要介護1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.zBase統計情報.Controls.Add(Me.lbl割合_基準年月_要介護1)
        Me.lbl割合_基準年月_要介護1.Name = "lbl割合_基準年月_要介護1"
        Me.lbl割合_基準年月_要介護1.Location = New System.Drawing.Point(160, 214)
        Me.lbl割合_基準年月_要介護1.Size = New System.Drawing.Size(45, 14)
        Me.lbl割合_基準年月_要介護1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.zBase統計情報.Controls.Add(Me.panel色_基準年月_要介護1)
        Me.panel色_基準年月_要介護1.Name = "panel色_基準年月_要介護1"
        Me.panel色_基準年月_要介護1.Location = New System.Drawing.Point(208, 215)
        Me.panel色_基準年月_要介護1.Size = New System.Drawing.Size(12, 12)
        Me.panel色_基準年月_要介護1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panel色_基準年月_要介護1.BackColor = System.Drawing.Color.FromArgb(255, 192, 0)
        Me.zBase統計情報.Controls.Add(Me.lbl男性人数_基準年月_要介護1)
        Me.lbl男性人数_基準年月_要介護1.Name = "lbl男性人数_基準年月_要介護1"
        Me.lbl男性人数_基準年月_要介護1.Location = New System.Drawing.Point(230, 214)
        Me.lbl男性人数_基準年月_要介護1.Size = New System.Drawing.Size(60, 14)
        Me.lbl男性人数_基準年月_要介護1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.zBase統計情報.Controls.Add(Me.lbl女性人数_基準年月_要介護1)
        Me.lbl女性人数_基準年月_要介護1.Name = "lbl女性人数_基準年月_要介護1"
        Me.lbl女性人数_基準年月_要介護1.Location = New System.Drawing.Point(295, 214)
        Me.lbl女性人数_基準年月_要介護1.Size = New System.Drawing.Size(60, 14)
        Me.lbl女性人数_基準年月_要介護1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.zBase統計情報.Controls.Add(Me.lbl人数_前年同月_要介護1)
        Me.lbl人数_前年同月_要介護1.Name = "lbl人数_前年同月_要介護1"
        Me.lbl人数_前年同月_要介護1.Location = New System.Drawing.Point(370, 214)
        Me.lbl人数_前年同月_要介護1.Size = New System.Drawing.Size(60, 14)
        Me.lbl人数_前年同月_要介護1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.zBase統計情報.Controls.Add(Me.lbl割合_前年同月_要介護1)
        Me.lbl割合_前年同月_要介護1.Name = "lbl割合_前年同月_要介護1"
        Me.lbl割合_前年同月_要介護1.Location = New System.Drawing.Point(435, 214)
        Me.lbl割合_前年同月_要介護1.Size = New System.Drawing.Size(45, 14)
        Me.lbl割合_前年同月_要介護1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.zBase統計情報.Controls.Add(Me.panel色_前年同月_要介護1)
        Me.panel色_前年同月_要介護1.Name = "panel色_前年同月_要介護1"
        Me.panel色_前年同月_要介護1.Location = New System.Drawing.Point(483, 215)
        Me.panel色_前年同月_要介護1.Size = New System.Drawing.Size(12, 12)
        Me.panel色_前年同月_要介護1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panel色_前年同月_要介護1.BackColor = System.Drawing.Color.FromArgb(255, 192, 0)
        Me.zBase統計情報.Controls.Add(Me.Label131)
        Me.Label131.Name = "Label131"
        Me.Label131.Location = New System.Drawing.Point(20, 234)
        Me.Label131.AutoSize = True
        Me.Label131.Text = "要介護2"
        Me.zBase統計情報.Controls.Add(Me.lbl人数_基準年月_要介護2)
        Me.lbl人数_基準年月_要介護2.Name = "lbl人数_基準年月_要介護2"
        Me.lbl人数_基準年月_要介護2.Location = New System.Drawing.Point(95, 234)
        Me.lbl人数_基準年月_要介護2.Size = New System.Drawing.Size(60, 14)
        Me.lbl人数_基準年月_要介護2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.zBase統計情報.Controls.Add(Me.lbl割合_基準年月_要介護2)
        Me.lbl割合_基準年月_要介護2.Name = "lbl割合_基準年月_要介護2"
        Me.lbl割合_基準年月_要介護2.Location = New System.Drawing.Point(160, 234)
        Me.lbl割合_基準年月_要介護2.Size = New System.Drawing.Size(45, 14)
        Me.lbl割合_基準年月_要介護2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.zBase統計情報.Controls.Add(Me.panel色_基準年月_要介護2)
        Me.panel色_基準年月_要介護2.Name = "panel色_基準年月_要介護2"
        Me.panel色_基準年月_要介護2.Location = New System.Drawing.Point(208, 235)
        Me.panel色_基準年月_要介護2.Size = New System.Drawing.Size(12, 12)
        Me.panel色_基準年月_要介護2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panel色_基準年月_要介護2.BackColor = System.Drawing.Color.FromArgb(91, 155, 213)
        Me.zBase統計情報.Controls.Add(Me.lbl男性人数_基準年月_要介護2)
        Me.lbl男性人数_基準年月_要介護2.Name = "lbl男性人数_基準年月_要介護2"
        Me.lbl男性人数_基準年月_要介護2.Location = New System.Drawing.Point(230, 234)
        Me.lbl男性人数_基準年月_要介護2.Size = New System.Drawing.Size(60, 14)
        Me.lbl男性人数_基準年月_要介護2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.zBase統計情報.Controls.Add(Me.lbl女性人数_基準年月_要介護2)
        Me.lbl女性人数_基準年月_要介護2.Name = "lbl女性人数_基準年月_要介護2"
        Me.lbl女性人数_基準年月_要介護2.Location = New System.Drawing.Point(295, 234)
        Me.lbl女性人数_基準年月_要介護2.Size = New System.Drawing.Size(60, 14)
        Me.lbl女性人数_基準年月_要介護2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.zBase統計情報.Controls.Add(Me.lbl人数_前年同月_要介護2)
        Me.lbl人数_前年同月_要介護2.Name = "lbl人数_前年同月_要介護2"
        Me.lbl人数_前年同月_要介護2.Location = New System.Drawing.Point(370, 234)
        Me.lbl人数_前年同月_要介護2.Size = New System.Drawing.Size(60, 14)
        Me.lbl人数_前年同月_要介護2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.zBase統計情報.Controls.Add(Me.lbl割合_前年同月_要介護2)
        Me.lbl割合_前年同月_要介護2.Name = "lbl割合_前年同月_要介護2"
        Me.lbl割合_前年同月_要介護2.Location = New System.Drawing.Point(435, 234)
        Me.lbl割合_前年同月_要介護2.Size = New System.Drawing.Size(45, 14)
        Me.lbl割合_前年同月_要介護2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.zBase統計情報.Controls.Add(Me.panel色_前年同月_要介護2)
        Me.panel色_前年同月_要介護2.Name = "panel色_前年同月_要介護2"
        Me.panel色_前年同月_要介護2.Location = New System.Drawing.Point(483, 235)
        Me.panel色_前年同月_要介護2.Size = New System.Drawing.Size(12, 12)
        Me.panel色_前年同月_要介護2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panel色_前年同月_要介護2.BackColor = System.Drawing.Color.FromArgb(91, 155, 213)
        Me.zBase統計情報.Controls.Add(Me.Label135)
        Me.Label135.Name = "Label135"
        Me.Label135.Location = New System.Drawing.Point(20, 254)
        Me.Label135.AutoSize = True
        Me.Label135.Text = "要介護3"
        Me.zBase統計情報.Controls.Add(Me.lbl人数_基準年月_要介護3)
        Me.lbl人数_基準年月_要介護3.Name = "lbl人数_基準年月_要介護3"
        Me.lbl人数_基準年月_要介護3.Location = New System.Drawing.Point(95, 254)
        Me.lbl人数_基準年月_要介護3.Size = New System.Drawing.Size(60, 14)
        Me.lbl人数_基準年月_要介護3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.zBase統計情報.Controls.Add(Me.lbl割合_基準年月_要介護3)
        Me.lbl割合_基準年月_要介護3.Name = "lbl割合_基準年月_要介護3"
        Me.lbl割合_基準年月_要介護3.Location = New System.Drawing.Point(160, 254)
        Me.lbl割合_基準年月_要介護3.Size = New System.Drawing.Size(45, 14)
        Me.lbl割合_基準年月_要介護3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.zBase統計情報.Controls.Add(Me.panel色_基準年月_要介護3)
        Me.panel色_基準年月_要介護3.Name = "panel色_基準年月_要介護3"
        Me.panel色_基準年月_要介護3.Location = New System.Drawing.Point(208, 255)
        Me.panel色_基準年月_要介護3.Size = New System.Drawing.Size(12, 12)
        Me.panel色_基準年月_要介護3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panel色_基準年月_要介護3.BackColor = System.Drawing.Color.FromArgb(165, 165, 165)
        Me.zBase統計情報.Controls.Add(Me.lbl男性人数_基準年月_要介護3)
        Me.lbl男性人数_基準年月_要介護3.Name = "lbl男性人数_基準年月_要介護3"
        Me.lbl男性人数_基準年月_要介護3.Location = New System.Drawing.Point(230, 254)
        Me.lbl男性人数_基準年月_要介護3.Size = New System.Drawing.Size(60, 14)
        Me.lbl男性人数_基準年月_要介護3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.zBase統計情報.Controls.Add(Me.lbl女性人数_基準年月_要介護3)
        Me.lbl女性人数_基準年月_要介護3.Name = "lbl女性人数_基準年月_要介護3"
        Me.lbl女性人数_基準年月_要介護3.Location = New System.Drawing.Point(295, 254)
        Me.lbl女性人数_基準年月_要介護3.Size = New System.Drawing.Size(60, 14)
        Me.lbl女性人数_基準年月_要介護3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.zBase統計情報.Controls.Add(Me.lbl人数_前年同月_要介護3)
        Me.lbl人数_前年同月_要介護3.Name = "lbl人数_前年同月_要介護3"
        Me.lbl人数_前年同月_要介護3.Location = New System.Drawing.Point(370, 254)
        Me.lbl人数_前年同月_要介護3.Size = New System.Drawing.Size(60, 14)
        Me.lbl人数_前年同月_要介護3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.zBase統計情報.Controls.Add(Me.lbl割合_前年同月_要介護3)
        Me.lbl割合_前年同月_要介護3.Name = "lbl割合_前年同月_要介護3"
        Me.lbl割合_前年同月_要介護3.Location = New System.Drawing.Point(435, 254)
        Me.lbl割合_前年同月_要介護3.Size = New System.Drawing.Size(45, 14)
        Me.lbl割合_前年同月_要介護3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.zBase統計情報.Controls.Add(Me.panel色_前年同月_要介護3)
        Me.panel色_前年同月_要介護3.Name = "panel色_前年同月_要介護3"
        Me.panel色_前年同月_要介護3.Location = New System.Drawing.Point(483, 255)
        Me.panel色_前年同月_要介護3.Size = New System.Drawing.Size(12, 12)
        Me.panel色_前年同月_要介護3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panel色_前年同月_要介護3.BackColor = System.Drawing.Color.FromArgb(165, 165, 165)
        Me.zBase統計情報.Controls.Add(Me.Label136)
        Me.Label136.Name = "Label136"
        Me.Label136.Location = New System.Drawing.Point(20, 274)
        Me.Label136.AutoSize = True
        Me.Label136.Text = "要介護4"
        Me.zBase統計情報.Controls.Add(Me.lbl人数_基準年月_要介護4)
        Me.lbl人数_基準年月_要介護4.Name = "lbl人数_基準年月_要介護4"
        Me.lbl人数_基準年月_要介護4.Location = New System.Drawing.Point(95, 274)
        Me.lbl人数_基準年月_要介護4.Size = New System.Drawing.Size(60, 14)
        Me.lbl人数_基準年月_要介護4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.zBase統計情報.Controls.Add(Me.lbl割合_基準年月_要介護4)
        Me.lbl割合_基準年月_要介護4.Name = "lbl割合_基準年月_要介護4"
        Me.lbl割合_基準年月_要介護4.Location = New System.Drawing.Point(160, 274)
        Me.lbl割合_基準年月_要介護4.Size = New System.Drawing.Size(45, 14)
        Me.lbl割合_基準年月_要介護4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.zBase統計情報.Controls.Add(Me.panel色_基準年月_要介護4)
        Me.panel色_基準年月_要介護4.Name = "panel色_基準年月_要介護4"
        Me.panel色_基準年月_要介護4.Location = New System.Drawing.Point(208, 275)
        Me.panel色_基準年月_要介護4.Size = New System.Drawing.Size(12, 12)
        Me.panel色_基準年月_要介護4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panel色_基準年月_要介護4.BackColor = System.Drawing.Color.FromArgb(158, 72, 14)
        Me.zBase統計情報.Controls.Add(Me.lbl男性人数_基準年月_要介護4)
        Me.lbl男性人数_基準年月_要介護4.Name = "lbl男性人数_基準年月_要介護4"
        Me.lbl男性人数_基準年月_要介護4.Location = New System.Drawing.Point(230, 274)
        Me.lbl男性人数_基準年月_要介護4.Size = New System.Drawing.Size(60, 14)
        Me.lbl男性人数_基準年月_要介護4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.zBase統計情報.Controls.Add(Me.lbl女性人数_基準年月_要介護4)
        Me.lbl女性人数_基準年月_要介護4.Name = "lbl女性人数_基準年月_要介護4"
        Me.lbl女性人数_基準年月_要介護4.Location = New System.Drawing.Point(295, 274)
        Me.lbl女性人数_基準年月_要介護4.Size = New System.Drawing.Size(60, 14)
        Me.lbl女性人数_基準年月_要介護4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.zBase統計情報.Controls.Add(Me.lbl人数_前年同月_要介護4)
        Me.lbl人数_前年同月_要介護4.Name = "lbl人数_前年同月_要介護4"
        Me.lbl人数_前年同月_要介護4.Location = New System.Drawing.Point(370, 274)
        Me.lbl人数_前年同月_要介護4.Size = New System.Drawing.Size(60, 14)
        Me.lbl人数_前年同月_要介護4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.zBase統計情報.Controls.Add(Me.lbl割合_前年同月_要介護4)
        Me.lbl割合_前年同月_要介護4.Name = "lbl割合_前年同月_要介護4"
        Me.lbl割合_前年同月_要介護4.Location = New System.Drawing.Point(435, 274)
        Me.lbl割合_前年同月_要介護4.Size = New System.Drawing.Size(45, 14)
        Me.lbl割合_前年同月_要介護4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.zBase統計情報.Controls.Add(Me.panel色_前年同月_要介護4)
        Me.panel色_前年同月_要介護4.Name = "panel色_前年同月_要介護4"
        Me.panel色_前年同月_要介護4.Location = New System.Drawing.Point(483, 275)
        Me.panel色_前年同月_要介護4.Size = New System.Drawing.Size(12, 12)
        Me.panel色_前年同月_要介護4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panel色_前年同月_要介護4.BackColor = System.Drawing.Color.FromArgb(158, 72, 14)
        Me.zBase統計情報.Controls.Add(Me.Label137)
        Me.Label137.Name = "Label137"
        Me.Label137.Location = New System.Drawing.Point(20, 294)
        Me.Label137.AutoSize = True
        Me.Label137.Text = "要介護5"
        Me.zBase統計情報.Controls.Add(Me.lbl人数_基準年月_要介護5)
        Me.lbl人数_基準年月_要介護5.Name = "lbl人数_基準年月_要介護5"
        Me.lbl人数_基準年月_要介護5.Location = New System.Drawing.Point(95, 294)
        Me.lbl人数_基準年月_要介護5.Size = New System.Drawing.Size(60, 14)
        Me.lbl人数_基準年月_要介護5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.zBase統計情報.Controls.Add(Me.lbl割合_基準年月_要介護5)
        Me.lbl割合_基準年月_要介護5.Name = "lbl割合_基準年月_要介護5"
        Me.lbl割合_基準年月_要介護5.Location = New System.Drawing.Point(160, 294)
        Me.lbl割合_基準年月_要介護5.Size = New System.Drawing.Size(45, 14)
        Me.lbl割合_基準年月_要介護5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.zBase統計情報.Controls.Add(Me.panel色_基準年月_要介護5)
        Me.panel色_基準年月_要介護5.Name = "panel色_基準年月_要介護5"
        Me.panel色_基準年月_要介護5.Location = New System.Drawing.Point(208, 295)
        Me.panel色_基準年月_要介護5.Size = New System.Drawing.Size(12, 12)
        Me.panel色_基準年月_要介護5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panel色_基準年月_要介護5.BackColor = System.Drawing.Color.FromArgb(99, 37, 110)
        Me.zBase統計情報.Controls.Add(Me.lbl男性人数_基準年月_要介護5)
        Me.lbl男性人数_基準年月_要介護5.Name = "lbl男性人数_基準年月_要介護5"
        Me.lbl男性人数_基準年月_要介護5.Location = New System.Drawing.Point(230, 294)
        Me.lbl男性人数_基準年月_要介護5.Size = New System.Drawing.Size(60, 14)
        Me.lbl男性人数_基準年月_要介護5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.zBase統計情報.Controls.Add(Me.lbl女性人数_基準年月_要介護5)
        Me.lbl女性人数_基準年月_要介護5.Name = "lbl女性人数_基準年月_要介護5"
        Me.lbl女性人数_基準年月_要介護5.Location = New System.Drawing.Point(295, 294)
        Me.lbl女性人数_基準年月_要介護5.Size = New System.Drawing.Size(60, 14)
        Me.lbl女性人数_基準年月_要介護5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.zBase統計情報.Controls.Add(Me.lbl人数_前年同月_要介護5)
        Me.lbl人数_前年同月_要介護5.Name = "lbl人数_前年同月_要介護5"
        Me.lbl人数_前年同月_要介護5.Location = New System.Drawing.Point(370, 294)
        Me.lbl人数_前年同月_要介護5.Size = New System.Drawing.Size(60, 14)
        Me.lbl人数_前年同月_要介護5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.zBase統計情報.Controls.Add(Me.lbl割合_前年同月_要介護5)
        Me.lbl割合_前年同月_要介護5.Name = "lbl割合_前年同月_要介護5"
        Me.lbl割合_前年同月_要介護5.Location = New System.Drawing.Point(435, 294)
        Me.lbl割合_前年同月_要介護5.Size = New System.Drawing.Size(45, 14)
        Me.lbl割合_前年同月_要介護5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.zBase統計情報.Controls.Add(Me.panel色_前年同月_要介護5)
        Me.panel色_前年同月_要介護5.Name = "panel色_前年同月_要介護5"
        Me.panel色_前年同月_要介護5.Location = New System.Drawing.Point(483, 295)
        Me.panel色_前年同月_要介護5.Size = New System.Drawing.Size(12, 12)
        Me.panel色_前年同月_要介護5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panel色_前年同月_要介護5.BackColor = System.Drawing.Color.FromArgb(99, 37, 110)
        Me.zBase統計情報.Controls.Add(Me.Label34)
        Me.Label34.Name = "Label34"
        Me.Label34.Location = New System.Drawing.Point(20, 314)
        Me.Label34.AutoSize = True
        Me.Label34.Text = "要介護 計"
        Me.zBase統計情報.Controls.Add(Me.lbl人数_基準年月_合計)
        Me.lbl人数_基準年月_合計.Name = "lbl人数_基準年月_合計"
        Me.lbl人数_基準年月_合計.Location = New System.Drawing.Point(95, 314)
        Me.lbl人数_基準年月_合計.Size = New System.Drawing.Size(60, 14)
        Me.lbl人数_基準年月_合計.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.zBase統計情報.Controls.Add(Me.lbl男性人数_基準年月_合計)
        Me.lbl男性人数_基準年月_合計.Name = "lbl男性人数_基準年月_合計"
        Me.lbl男性人数_基準年月_合計.Location = New System.Drawing.Point(230, 314)
        Me.lbl男性人数_基準年月_合計.Size = New System.Drawing.Size(60, 14)
        Me.lbl男性人数_基準年月_合計.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.zBase統計情報.Controls.Add(Me.lbl女性人数_基準年月_合計)
        Me.lbl女性人数_基準年月_合計.Name = "lbl女性人数_基準年月_合計"
        Me.lbl女性人数_基準年月_合計.Location = New System.Drawing.Point(295, 314)
        Me.lbl女性人数_基準年月_合計.Size = New System.Drawing.Size(60, 14)
        Me.lbl女性人数_基準年月_合計.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.zBase統計情報.Controls.Add(Me.lbl人数_前年同月_合計)
        Me.lbl人数_前年同月_合計.Name = "lbl人数_前年同月_合計"
        Me.lbl人数_前年同月_合計.Location = New System.Drawing.Point(370, 314)
        Me.lbl人数_前年同月_合計.Size = New System.Drawing.Size(60, 14)
        Me.lbl人数_前年同月_合計.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.zBase統計情報.Controls.Add(Me.Label32)
        Me.Label32.Name = "Label32"
        Me.Label32.Location = New System.Drawing.Point(20, 334)
        Me.Label32.AutoSize = True
        Me.Label32.Text = "前年同月比"
        Me.zBase統計情報.Controls.Add(Me.lbl男性割合_基準年月_合計)
        Me.lbl男性割合_基準年月_合計.Name = "lbl男性割合_基準年月_合計"
        Me.lbl男性割合_基準年月_合計.Location = New System.Drawing.Point(230, 334)
        Me.lbl男性割合_基準年月_合計.Size = New System.Drawing.Size(60, 14)
        Me.lbl男性割合_基準年月_合計.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.zBase統計情報.Controls.Add(Me.lbl女性割合_基準年月_合計)
        Me.lbl女性割合_基準年月_合計.Name = "lbl女性割合_基準年月_合計"
        Me.lbl女性割合_基準年月_合計.Location = New System.Drawing.Point(295, 334)
        Me.lbl女性割合_基準年月_合計.Size = New System.Drawing.Size(60, 14)
        Me.lbl女性割合_基準年月_合計.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.zBase統計情報.Controls.Add(Me.GroupBox4)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Location = New System.Drawing.Point(20, 360)
        Me.GroupBox4.Size = New System.Drawing.Size(480, 92)
        Me.GroupBox4.Text = "要介護者数の前年同月比"
        Me.GroupBox4.Controls.Add(Me.Label31)
        Me.Label31.Name = "Label31"
        Me.Label31.Location = New System.Drawing.Point(12, 20)
        Me.Label31.AutoSize = True
        Me.Label31.Text = "前年同月"
        Me.GroupBox4.Controls.Add(Me.lbl人数_前年同月合計)
        Me.lbl人数_前年同月合計.Name = "lbl人数_前年同月合計"
        Me.lbl人数_前年同月合計.Location = New System.Drawing.Point(100, 20)
        Me.lbl人数_前年同月合計.Size = New System.Drawing.Size(80, 14)
        Me.lbl人数_前年同月合計.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.GroupBox4.Controls.Add(Me.Label4)
        Me.Label4.Name = "Label4"
        Me.Label4.Location = New System.Drawing.Point(12, 42)
        Me.Label4.AutoSize = True
        Me.Label4.Text = "基準年月"
        Me.GroupBox4.Controls.Add(Me.lbl人数_基準年月合計)
        Me.lbl人数_基準年月合計.Name = "lbl人数_基準年月合計"
        Me.lbl人数_基準年月合計.Location = New System.Drawing.Point(100, 42)
        Me.lbl人数_基準年月合計.Size = New System.Drawing.Size(80, 14)
        Me.lbl人数_基準年月合計.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.GroupBox4.Controls.Add(Me.Label8)
        Me.Label8.Name = "Label8"
        Me.Label8.Location = New System.Drawing.Point(12, 64)
        Me.Label8.AutoSize = True
        Me.Label8.Text = "増減"
        Me.GroupBox4.Controls.Add(Me.lbl割合_比率)
        Me.lbl割合_比率.Name = "lbl割合_比率"
        Me.lbl割合_比率.Location = New System.Drawing.Point(100, 64)
        Me.lbl割合_比率.Size = New System.Drawing.Size(80, 14)
        Me.lbl割合_比率.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.zBase統計情報.Controls.Add(Me.Label10)
        Me.Label10.Name = "Label10"
        Me.Label10.Location = New System.Drawing.Point(530, 240)
        Me.Label10.AutoSize = True
        Me.Label10.Text = "<基準年月>"
        Me.zBase統計情報.Controls.Add(Me.My円グラフ_基準年月)
        Me.My円グラフ_基準年月.Name = "My円グラフ_基準年月"
        Me.My円グラフ_基準年月.Location = New System.Drawing.Point(530, 258)
        Me.My円グラフ_基準年月.Size = New System.Drawing.Size(140, 140)
        Me.zBase統計情報.Controls.Add(Me.Label47)
        Me.Label47.Name = "Label47"
        Me.Label47.Location = New System.Drawing.Point(690, 240)
        Me.Label47.AutoSize = True
        Me.Label47.Text = "<前年同月>"
        Me.zBase統計情報.Controls.Add(Me.My円グラフ_前年同月)
        Me.My円グラフ_前年同月.Name = "My円グラフ_前年同月"
        Me.My円グラフ_前年同月.Location = New System.Drawing.Point(690, 258)
        Me.My円グラフ_前年同月.Size = New System.Drawing.Size(140, 140)
        Me.zBase統計情報.Controls.Add(Me.Label1)
        Me.Label1.Name = "Label1"
        Me.Label1.Location = New System.Drawing.Point(530, 420)
        Me.Label1.AutoSize = True
        Me.Label1.Text = "<世帯類型比率>"
        Me.zBase統計情報.Controls.Add(Me.My円グラフ_世帯類型比率)
        Me.My円グラフ_世帯類型比率.Name = "My円グラフ_世帯類型比率"
        Me.My円グラフ_世帯類型比率.Location = New System.Drawing.Point(530, 440)
        Me.My円グラフ_世帯類型比率.Size = New System.Drawing.Size(140, 140)
        Me.zBase統計情報.Controls.Add(Me.panel色_ひとり暮らし)
        Me.panel色_ひとり暮らし.Name = "panel色_ひとり暮らし"
        Me.panel色_ひとり暮らし.Location = New System.Drawing.Point(680, 451)
        Me.panel色_ひとり暮らし.Size = New System.Drawing.Size(12, 12)
        Me.panel色_ひとり暮らし.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panel色_ひとり暮らし.BackColor = System.Drawing.Color.FromArgb(0, 112, 192)
        Me.zBase統計情報.Controls.Add(Me.Label6)
        Me.Label6.Name = "Label6"
        Me.Label6.Location = New System.Drawing.Point(698, 450)
        Me.Label6.AutoSize = True
        Me.Label6.Text = "ひとり暮らし"
        Me.zBase統計情報.Controls.Add(Me.lbl人数_ひとり暮らし)
        Me.lbl人数_ひとり暮らし.Name = "lbl人数_ひとり暮らし"
        Me.lbl人数_ひとり暮らし.Location = New System.Drawing.Point(790, 450)
        Me.lbl人数_ひとり暮らし.Size = New System.Drawing.Size(50, 14)
        Me.lbl人数_ひとり暮らし.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.zBase統計情報.Controls.Add(Me.lbl割合_ひとり暮らし)
        Me.lbl割合_ひとり暮らし.Name = "lbl割合_ひとり暮らし"
        Me.lbl割合_ひとり暮らし.Location = New System.Drawing.Point(862, 450)
        Me.lbl割合_ひとり暮らし.Size = New System.Drawing.Size(45, 14)
        Me.lbl割合_ひとり暮らし.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.zBase統計情報.Controls.Add(Me.Label7)
        Me.Label7.Name = "Label7"
        Me.Label7.Location = New System.Drawing.Point(909, 450)
        Me.Label7.AutoSize = True
        Me.Label7.Text = "%"
        Me.zBase統計情報.Controls.Add(Me.panel色_夫婦のみ世帯)
        Me.panel色_夫婦のみ世帯.Name = "panel色_夫婦のみ世帯"
        Me.panel色_夫婦のみ世帯.Location = New System.Drawing.Point(680, 473)
        Me.panel色_夫婦のみ世帯.Size = New System.Drawing.Size(12, 12)
        Me.panel色_夫婦のみ世帯.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panel色_夫婦のみ世帯.BackColor = System.Drawing.Color.FromArgb(237, 125, 49)
        Me.zBase統計情報.Controls.Add(Me.Label9)
        Me.Label9.Name = "Label9"
        Me.Label9.Location = New System.Drawing.Point(698, 472)
        Me.Label9.AutoSize = True
        Me.Label9.Text = "夫婦のみ世帯"
        Me.zBase統計情報.Controls.Add(Me.lbl人数_夫婦のみ世帯)
        Me.lbl人数_夫婦のみ世帯.Name = "lbl人数_夫婦のみ世帯"
        Me.lbl人数_夫婦のみ世帯.Location = New System.Drawing.Point(790, 472)
        Me.lbl人数_夫婦のみ世帯.Size = New System.Drawing.Size(50, 14)
        Me.lbl人数_夫婦のみ世帯.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.zBase統計情報.Controls.Add(Me.lbl割合_夫婦のみ世帯)
        Me.lbl割合_夫婦のみ世帯.Name = "lbl割合_夫婦のみ世帯"
        Me.lbl割合_夫婦のみ世帯.Location = New System.Drawing.Point(862, 472)
        Me.lbl割合_夫婦のみ世帯.Size = New System.Drawing.Size(45, 14)
        Me.lbl割合_夫婦のみ世帯.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.zBase統計情報.Controls.Add(Me.Label127)
        Me.Label127.Name = "Label127"
        Me.Label127.Location = New System.Drawing.Point(909, 472)
        Me.Label127.AutoSize = True
        Me.Label127.Text = "%"
        Me.zBase統計情報.Controls.Add(Me.panel色_その他家族と同居など)
        Me.panel色_その他家族と同居など.Name = "panel色_その他家族と同居など"
        Me.panel色_その他家族と同居など.Location = New System.Drawing.Point(680, 495)
        Me.panel色_その他家族と同居など.Size = New System.Drawing.Size(12, 12)
        Me.panel色_その他家族と同居など.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panel色_その他家族と同居など.BackColor = System.Drawing.Color.FromArgb(112, 173, 71)
        Me.zBase統計情報.Controls.Add(Me.Label129)
        Me.Label129.Name = "Label129"
        Me.Label129.Location = New System.Drawing.Point(698, 494)
        Me.Label129.AutoSize = True
        Me.Label129.Text = "その他家族と同居など"
        Me.zBase統計情報.Controls.Add(Me.lbl人数_その他家族と同居など)
        Me.lbl人数_その他家族と同居など.Name = "lbl人数_その他家族と同居など"
        Me.lbl人数_その他家族と同居など.Location = New System.Drawing.Point(790, 494)
        Me.lbl人数_その他家族と同居など.Size = New System.Drawing.Size(50, 14)
        Me.lbl人数_その他家族と同居など.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.zBase統計情報.Controls.Add(Me.lbl割合_その他家族と同居など)
        Me.lbl割合_その他家族と同居など.Name = "lbl割合_その他家族と同居など"
        Me.lbl割合_その他家族と同居など.Location = New System.Drawing.Point(862, 494)
        Me.lbl割合_その他家族と同居など.Size = New System.Drawing.Size(45, 14)
        Me.lbl割合_その他家族と同居など.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.zBase統計情報.Controls.Add(Me.Label130)
        Me.Label130.Name = "Label130"
        Me.Label130.Location = New System.Drawing.Point(909, 494)
        Me.Label130.AutoSize = True
        Me.Label130.Text = "%"
        Me.zBase統計情報.Controls.Add(Me.panel色_未設定)
        Me.panel色_未設定.Name = "panel色_未設定"
        Me.panel色_未設定.Location = New System.Drawing.Point(680, 517)
        Me.panel色_未設定.Size = New System.Drawing.Size(12, 12)
        Me.panel色_未設定.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panel色_未設定.BackColor = System.Drawing.Color.FromArgb(255, 192, 0)
        Me.zBase統計情報.Controls.Add(Me.Label14)
        Me.Label14.Name = "Label14"
        Me.Label14.Location = New System.Drawing.Point(698, 516)
        Me.Label14.AutoSize = True
        Me.Label14.Text = "未設定"
        Me.zBase統計情報.Controls.Add(Me.lbl人数_未設定)
        Me.lbl人数_未設定.Name = "lbl人数_未設定"
        Me.lbl人数_未設定.Location = New System.Drawing.Point(790, 516)
        Me.lbl人数_未設定.Size = New System.Drawing.Size(50, 14)
        Me.lbl人数_未設定.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.zBase統計情報.Controls.Add(Me.lbl割合_未設定)
        Me.lbl割合_未設定.Name = "lbl割合_未設定"
        Me.lbl割合_未設定.Location = New System.Drawing.Point(862, 516)
        Me.lbl割合_未設定.Size = New System.Drawing.Size(45, 14)
        Me.lbl割合_未設定.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.zBase統計情報.Controls.Add(Me.Label132)
        Me.Label132.Name = "Label132"
        Me.Label132.Location = New System.Drawing.Point(909, 516)
        Me.Label132.AutoSize = True
        Me.Label132.Text = "%"
        Me.zBase統計情報.Controls.Add(Me.lbl無効利用者コメント_統計情報)
        Me.lbl無効利用者コメント_統計情報.Name = "lbl無効利用者コメント_統計情報"
        Me.lbl無効利用者コメント_統計情報.Location = New System.Drawing.Point(20, 470)
        Me.lbl無効利用者コメント_統計情報.AutoSize = True
        Me.Controls.Add(Me.Myサービス種類ボタン1)
        Me.Myサービス種類ボタン1.Name = "Myサービス種類ボタン1"
        Me.Myサービス種類ボタン1.Location = New System.Drawing.Point(700, 120)
        Me.Myサービス種類ボタン1.Visible = False
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1014, 664)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.ShowInTaskbar = False
        Me.Name = "f実績管理_TOP画面"
        Me.Text = "f実績管理_TOP画面"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

End Class
