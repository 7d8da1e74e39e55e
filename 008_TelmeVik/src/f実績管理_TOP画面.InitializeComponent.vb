''' <summary>
''' The screen's layout: the designer pieces of f実績管理_TOP画面 declare its controls but no InitializeComponent.
''' Each control is created and placed in the panel its name belongs to (機能ボタン, 基準年月, 機能説明, 統計情報, 設定現況),
''' in rows; the page buttons keep the look of the other TOP screens' buttons.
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
        Me.zBase機能ボタン.Location = New System.Drawing.Point(777, 62)
        Me.zBase機能ボタン.Size = New System.Drawing.Size(256, 24)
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
        Me.btn表示内容_機能説明.Location = New System.Drawing.Point(6, 6)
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
        Me.btn表示内容_設定現況.Location = New System.Drawing.Point(171, 3)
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
        Me.btn表示内容_統計情報.Location = New System.Drawing.Point(178, 6)
        Me.btn表示内容_統計情報.Size = New System.Drawing.Size(80, 18)
        Me.Controls.Add(Me.zBase機能説明)
        Me.zBase機能説明.Name = "zBase機能説明"
        Me.zBase機能説明.Location = New System.Drawing.Point(0, 0)
        Me.zBase機能説明.Size = New System.Drawing.Size(300, 13)
        Me.Controls.Add(Me.zBase基準年月)
        Me.zBase基準年月.Name = "zBase基準年月"
        Me.zBase基準年月.Location = New System.Drawing.Point(100, 120)
        Me.zBase基準年月.Size = New System.Drawing.Size(300, 32)
        Me.zBase基準年月.Controls.Add(Me.cmb対象年月)
        Me.cmb対象年月.Name = "cmb対象年月"
        Me.cmb対象年月.Location = New System.Drawing.Point(6, 6)
        Me.cmb対象年月.Size = New System.Drawing.Size(120, 20)
        Me.zBase基準年月.Controls.Add(Me.Label2)
        Me.Label2.Name = "Label2"
        Me.Label2.Location = New System.Drawing.Point(132, 6)
        Me.Label2.AutoSize = True
        Me.Label2.Text = ""
        Me.zBase機能説明.Controls.Add(Me.pic背景_機能説明)
        Me.pic背景_機能説明.Name = "pic背景_機能説明"
        Me.pic背景_機能説明.Location = New System.Drawing.Point(6, 6)
        Me.pic背景_機能説明.Size = New System.Drawing.Size(1, 1)
        Me.zBase設定現況.Controls.Add(Me.PictureBox2)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Location = New System.Drawing.Point(6, 150)
        Me.PictureBox2.Size = New System.Drawing.Size(1, 1)
        Me.zBase設定現況.Controls.Add(Me.Panel10)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Location = New System.Drawing.Point(13, 150)
        Me.Panel10.Size = New System.Drawing.Size(40, 14)
        Me.zBase統計情報.Controls.Add(Me.lbl人数_基準年月_要支援2)
        Me.lbl人数_基準年月_要支援2.Name = "lbl人数_基準年月_要支援2"
        Me.lbl人数_基準年月_要支援2.Location = New System.Drawing.Point(6, 150)
        Me.lbl人数_基準年月_要支援2.AutoSize = True
        Me.zBase統計情報.Controls.Add(Me.lbl女性人数_基準年月_要支援2)
        Me.lbl女性人数_基準年月_要支援2.Name = "lbl女性人数_基準年月_要支援2"
        Me.lbl女性人数_基準年月_要支援2.Location = New System.Drawing.Point(102, 150)
        Me.lbl女性人数_基準年月_要支援2.AutoSize = True
        Me.zBase統計情報.Controls.Add(Me.lbl男性人数_基準年月_要支援2)
        Me.lbl男性人数_基準年月_要支援2.Name = "lbl男性人数_基準年月_要支援2"
        Me.lbl男性人数_基準年月_要支援2.Location = New System.Drawing.Point(198, 150)
        Me.lbl男性人数_基準年月_要支援2.AutoSize = True
        Me.zBase統計情報.Controls.Add(Me.lbl人数_前年同月_要支援2)
        Me.lbl人数_前年同月_要支援2.Name = "lbl人数_前年同月_要支援2"
        Me.lbl人数_前年同月_要支援2.Location = New System.Drawing.Point(294, 150)
        Me.lbl人数_前年同月_要支援2.AutoSize = True
        Me.zBase統計情報.Controls.Add(Me.Label156)
        Me.Label156.Name = "Label156"
        Me.Label156.Location = New System.Drawing.Point(390, 150)
        Me.Label156.AutoSize = True
        Me.Label156.Text = ""
        Me.zBase統計情報.Controls.Add(Me.lbl女性人数_基準年月_合計)
        Me.lbl女性人数_基準年月_合計.Name = "lbl女性人数_基準年月_合計"
        Me.lbl女性人数_基準年月_合計.Location = New System.Drawing.Point(486, 150)
        Me.lbl女性人数_基準年月_合計.AutoSize = True
        Me.zBase統計情報.Controls.Add(Me.Label145)
        Me.Label145.Name = "Label145"
        Me.Label145.Location = New System.Drawing.Point(582, 150)
        Me.Label145.AutoSize = True
        Me.Label145.Text = ""
        Me.zBase統計情報.Controls.Add(Me.lbl男性人数_基準年月_合計)
        Me.lbl男性人数_基準年月_合計.Name = "lbl男性人数_基準年月_合計"
        Me.lbl男性人数_基準年月_合計.Location = New System.Drawing.Point(678, 150)
        Me.lbl男性人数_基準年月_合計.AutoSize = True
        Me.zBase統計情報.Controls.Add(Me.Label147)
        Me.Label147.Name = "Label147"
        Me.Label147.Location = New System.Drawing.Point(774, 150)
        Me.Label147.AutoSize = True
        Me.Label147.Text = ""
        Me.zBase統計情報.Controls.Add(Me.lbl女性割合_基準年月_合計)
        Me.lbl女性割合_基準年月_合計.Name = "lbl女性割合_基準年月_合計"
        Me.lbl女性割合_基準年月_合計.Location = New System.Drawing.Point(870, 150)
        Me.lbl女性割合_基準年月_合計.AutoSize = True
        Me.zBase統計情報.Controls.Add(Me.Label149)
        Me.Label149.Name = "Label149"
        Me.Label149.Location = New System.Drawing.Point(6, 168)
        Me.Label149.AutoSize = True
        Me.Label149.Text = ""
        Me.zBase統計情報.Controls.Add(Me.lbl男性割合_基準年月_合計)
        Me.lbl男性割合_基準年月_合計.Name = "lbl男性割合_基準年月_合計"
        Me.lbl男性割合_基準年月_合計.Location = New System.Drawing.Point(102, 168)
        Me.lbl男性割合_基準年月_合計.AutoSize = True
        Me.zBase統計情報.Controls.Add(Me.Label151)
        Me.Label151.Name = "Label151"
        Me.Label151.Location = New System.Drawing.Point(198, 168)
        Me.Label151.AutoSize = True
        Me.Label151.Text = ""
        Me.zBase統計情報.Controls.Add(Me.Panel5)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Location = New System.Drawing.Point(294, 168)
        Me.Panel5.Size = New System.Drawing.Size(40, 14)
        Me.zBase統計情報.Controls.Add(Me.lbl人数_基準年月_合計)
        Me.lbl人数_基準年月_合計.Name = "lbl人数_基準年月_合計"
        Me.lbl人数_基準年月_合計.Location = New System.Drawing.Point(340, 168)
        Me.lbl人数_基準年月_合計.AutoSize = True
        Me.zBase統計情報.Controls.Add(Me.lbl人数_前年同月_合計)
        Me.lbl人数_前年同月_合計.Name = "lbl人数_前年同月_合計"
        Me.lbl人数_前年同月_合計.Location = New System.Drawing.Point(436, 168)
        Me.lbl人数_前年同月_合計.AutoSize = True
        Me.zBase統計情報.Controls.Add(Me.lbl人数_基準年月_要支援1)
        Me.lbl人数_基準年月_要支援1.Name = "lbl人数_基準年月_要支援1"
        Me.lbl人数_基準年月_要支援1.Location = New System.Drawing.Point(532, 168)
        Me.lbl人数_基準年月_要支援1.AutoSize = True
        Me.zBase統計情報.Controls.Add(Me.Label143)
        Me.Label143.Name = "Label143"
        Me.Label143.Location = New System.Drawing.Point(628, 168)
        Me.Label143.AutoSize = True
        Me.Label143.Text = ""
        Me.zBase統計情報.Controls.Add(Me.lbl女性人数_基準年月_要介護5)
        Me.lbl女性人数_基準年月_要介護5.Name = "lbl女性人数_基準年月_要介護5"
        Me.lbl女性人数_基準年月_要介護5.Location = New System.Drawing.Point(724, 168)
        Me.lbl女性人数_基準年月_要介護5.AutoSize = True
        Me.zBase統計情報.Controls.Add(Me.lbl男性人数_基準年月_要介護5)
        Me.lbl男性人数_基準年月_要介護5.Name = "lbl男性人数_基準年月_要介護5"
        Me.lbl男性人数_基準年月_要介護5.Location = New System.Drawing.Point(820, 168)
        Me.lbl男性人数_基準年月_要介護5.AutoSize = True
        Me.zBase統計情報.Controls.Add(Me.lbl女性人数_基準年月_要介護4)
        Me.lbl女性人数_基準年月_要介護4.Name = "lbl女性人数_基準年月_要介護4"
        Me.lbl女性人数_基準年月_要介護4.Location = New System.Drawing.Point(6, 186)
        Me.lbl女性人数_基準年月_要介護4.AutoSize = True
        Me.zBase統計情報.Controls.Add(Me.lbl男性人数_基準年月_要介護4)
        Me.lbl男性人数_基準年月_要介護4.Name = "lbl男性人数_基準年月_要介護4"
        Me.lbl男性人数_基準年月_要介護4.Location = New System.Drawing.Point(102, 186)
        Me.lbl男性人数_基準年月_要介護4.AutoSize = True
        Me.zBase統計情報.Controls.Add(Me.lbl女性人数_基準年月_要介護3)
        Me.lbl女性人数_基準年月_要介護3.Name = "lbl女性人数_基準年月_要介護3"
        Me.lbl女性人数_基準年月_要介護3.Location = New System.Drawing.Point(198, 186)
        Me.lbl女性人数_基準年月_要介護3.AutoSize = True
        Me.zBase統計情報.Controls.Add(Me.lbl男性人数_基準年月_要介護3)
        Me.lbl男性人数_基準年月_要介護3.Name = "lbl男性人数_基準年月_要介護3"
        Me.lbl男性人数_基準年月_要介護3.Location = New System.Drawing.Point(294, 186)
        Me.lbl男性人数_基準年月_要介護3.AutoSize = True
        Me.zBase統計情報.Controls.Add(Me.lbl女性人数_基準年月_要介護2)
        Me.lbl女性人数_基準年月_要介護2.Name = "lbl女性人数_基準年月_要介護2"
        Me.lbl女性人数_基準年月_要介護2.Location = New System.Drawing.Point(390, 186)
        Me.lbl女性人数_基準年月_要介護2.AutoSize = True
        Me.zBase統計情報.Controls.Add(Me.lbl男性人数_基準年月_要介護2)
        Me.lbl男性人数_基準年月_要介護2.Name = "lbl男性人数_基準年月_要介護2"
        Me.lbl男性人数_基準年月_要介護2.Location = New System.Drawing.Point(486, 186)
        Me.lbl男性人数_基準年月_要介護2.AutoSize = True
        Me.zBase統計情報.Controls.Add(Me.lbl女性人数_基準年月_要介護1)
        Me.lbl女性人数_基準年月_要介護1.Name = "lbl女性人数_基準年月_要介護1"
        Me.lbl女性人数_基準年月_要介護1.Location = New System.Drawing.Point(582, 186)
        Me.lbl女性人数_基準年月_要介護1.AutoSize = True
        Me.zBase統計情報.Controls.Add(Me.lbl男性人数_基準年月_要介護1)
        Me.lbl男性人数_基準年月_要介護1.Name = "lbl男性人数_基準年月_要介護1"
        Me.lbl男性人数_基準年月_要介護1.Location = New System.Drawing.Point(678, 186)
        Me.lbl男性人数_基準年月_要介護1.AutoSize = True
        Me.zBase統計情報.Controls.Add(Me.lbl女性人数_基準年月_要支援1)
        Me.lbl女性人数_基準年月_要支援1.Name = "lbl女性人数_基準年月_要支援1"
        Me.lbl女性人数_基準年月_要支援1.Location = New System.Drawing.Point(774, 186)
        Me.lbl女性人数_基準年月_要支援1.AutoSize = True
        Me.zBase統計情報.Controls.Add(Me.lbl男性人数_基準年月_要支援1)
        Me.lbl男性人数_基準年月_要支援1.Name = "lbl男性人数_基準年月_要支援1"
        Me.lbl男性人数_基準年月_要支援1.Location = New System.Drawing.Point(870, 186)
        Me.lbl男性人数_基準年月_要支援1.AutoSize = True
        Me.zBase統計情報.Controls.Add(Me.Label45)
        Me.Label45.Name = "Label45"
        Me.Label45.Location = New System.Drawing.Point(6, 204)
        Me.Label45.AutoSize = True
        Me.Label45.Text = ""
        Me.zBase統計情報.Controls.Add(Me.Label59)
        Me.Label59.Name = "Label59"
        Me.Label59.Location = New System.Drawing.Point(102, 204)
        Me.Label59.AutoSize = True
        Me.Label59.Text = ""
        Me.zBase統計情報.Controls.Add(Me.lbl人数_前年同月_要介護5)
        Me.lbl人数_前年同月_要介護5.Name = "lbl人数_前年同月_要介護5"
        Me.lbl人数_前年同月_要介護5.Location = New System.Drawing.Point(198, 204)
        Me.lbl人数_前年同月_要介護5.AutoSize = True
        Me.zBase統計情報.Controls.Add(Me.lbl人数_前年同月_要介護4)
        Me.lbl人数_前年同月_要介護4.Name = "lbl人数_前年同月_要介護4"
        Me.lbl人数_前年同月_要介護4.Location = New System.Drawing.Point(294, 204)
        Me.lbl人数_前年同月_要介護4.AutoSize = True
        Me.zBase統計情報.Controls.Add(Me.lbl人数_前年同月_要介護3)
        Me.lbl人数_前年同月_要介護3.Name = "lbl人数_前年同月_要介護3"
        Me.lbl人数_前年同月_要介護3.Location = New System.Drawing.Point(390, 204)
        Me.lbl人数_前年同月_要介護3.AutoSize = True
        Me.zBase統計情報.Controls.Add(Me.lbl人数_前年同月_要介護2)
        Me.lbl人数_前年同月_要介護2.Name = "lbl人数_前年同月_要介護2"
        Me.lbl人数_前年同月_要介護2.Location = New System.Drawing.Point(486, 204)
        Me.lbl人数_前年同月_要介護2.AutoSize = True
        Me.zBase統計情報.Controls.Add(Me.lbl人数_前年同月_要介護1)
        Me.lbl人数_前年同月_要介護1.Name = "lbl人数_前年同月_要介護1"
        Me.lbl人数_前年同月_要介護1.Location = New System.Drawing.Point(582, 204)
        Me.lbl人数_前年同月_要介護1.AutoSize = True
        Me.zBase統計情報.Controls.Add(Me.lbl人数_前年同月_要支援1)
        Me.lbl人数_前年同月_要支援1.Name = "lbl人数_前年同月_要支援1"
        Me.lbl人数_前年同月_要支援1.Location = New System.Drawing.Point(678, 204)
        Me.lbl人数_前年同月_要支援1.AutoSize = True
        Me.zBase統計情報.Controls.Add(Me.Panel11)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Location = New System.Drawing.Point(774, 204)
        Me.Panel11.Size = New System.Drawing.Size(40, 14)
        Me.zBase統計情報.Controls.Add(Me.lbl人数_基準年月_要介護5)
        Me.lbl人数_基準年月_要介護5.Name = "lbl人数_基準年月_要介護5"
        Me.lbl人数_基準年月_要介護5.Location = New System.Drawing.Point(820, 204)
        Me.lbl人数_基準年月_要介護5.AutoSize = True
        Me.zBase統計情報.Controls.Add(Me.Label118)
        Me.Label118.Name = "Label118"
        Me.Label118.Location = New System.Drawing.Point(6, 222)
        Me.Label118.AutoSize = True
        Me.Label118.Text = ""
        Me.zBase統計情報.Controls.Add(Me.Label119)
        Me.Label119.Name = "Label119"
        Me.Label119.Location = New System.Drawing.Point(102, 222)
        Me.Label119.AutoSize = True
        Me.Label119.Text = ""
        Me.zBase統計情報.Controls.Add(Me.Panel12)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Location = New System.Drawing.Point(198, 222)
        Me.Panel12.Size = New System.Drawing.Size(40, 14)
        Me.zBase統計情報.Controls.Add(Me.lbl人数_基準年月_要介護4)
        Me.lbl人数_基準年月_要介護4.Name = "lbl人数_基準年月_要介護4"
        Me.lbl人数_基準年月_要介護4.Location = New System.Drawing.Point(244, 222)
        Me.lbl人数_基準年月_要介護4.AutoSize = True
        Me.zBase統計情報.Controls.Add(Me.Label109)
        Me.Label109.Name = "Label109"
        Me.Label109.Location = New System.Drawing.Point(340, 222)
        Me.Label109.AutoSize = True
        Me.Label109.Text = ""
        Me.zBase統計情報.Controls.Add(Me.Label110)
        Me.Label110.Name = "Label110"
        Me.Label110.Location = New System.Drawing.Point(436, 222)
        Me.Label110.AutoSize = True
        Me.Label110.Text = ""
        Me.zBase統計情報.Controls.Add(Me.Panel13)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Location = New System.Drawing.Point(532, 222)
        Me.Panel13.Size = New System.Drawing.Size(40, 14)
        Me.zBase統計情報.Controls.Add(Me.lbl人数_基準年月_要介護3)
        Me.lbl人数_基準年月_要介護3.Name = "lbl人数_基準年月_要介護3"
        Me.lbl人数_基準年月_要介護3.Location = New System.Drawing.Point(578, 222)
        Me.lbl人数_基準年月_要介護3.AutoSize = True
        Me.zBase統計情報.Controls.Add(Me.Label100)
        Me.Label100.Name = "Label100"
        Me.Label100.Location = New System.Drawing.Point(674, 222)
        Me.Label100.AutoSize = True
        Me.Label100.Text = ""
        Me.zBase統計情報.Controls.Add(Me.Label101)
        Me.Label101.Name = "Label101"
        Me.Label101.Location = New System.Drawing.Point(770, 222)
        Me.Label101.AutoSize = True
        Me.Label101.Text = ""
        Me.zBase統計情報.Controls.Add(Me.Panel14)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Location = New System.Drawing.Point(866, 222)
        Me.Panel14.Size = New System.Drawing.Size(40, 14)
        Me.zBase統計情報.Controls.Add(Me.lbl人数_基準年月_要介護2)
        Me.lbl人数_基準年月_要介護2.Name = "lbl人数_基準年月_要介護2"
        Me.lbl人数_基準年月_要介護2.Location = New System.Drawing.Point(6, 240)
        Me.lbl人数_基準年月_要介護2.AutoSize = True
        Me.zBase統計情報.Controls.Add(Me.Label91)
        Me.Label91.Name = "Label91"
        Me.Label91.Location = New System.Drawing.Point(102, 240)
        Me.Label91.AutoSize = True
        Me.Label91.Text = ""
        Me.zBase統計情報.Controls.Add(Me.Label92)
        Me.Label92.Name = "Label92"
        Me.Label92.Location = New System.Drawing.Point(198, 240)
        Me.Label92.AutoSize = True
        Me.Label92.Text = ""
        Me.zBase統計情報.Controls.Add(Me.Panel15)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Location = New System.Drawing.Point(294, 240)
        Me.Panel15.Size = New System.Drawing.Size(40, 14)
        Me.zBase統計情報.Controls.Add(Me.lbl人数_基準年月_要介護1)
        Me.lbl人数_基準年月_要介護1.Name = "lbl人数_基準年月_要介護1"
        Me.lbl人数_基準年月_要介護1.Location = New System.Drawing.Point(340, 240)
        Me.lbl人数_基準年月_要介護1.AutoSize = True
        Me.zBase統計情報.Controls.Add(Me.Label204)
        Me.Label204.Name = "Label204"
        Me.Label204.Location = New System.Drawing.Point(436, 240)
        Me.Label204.AutoSize = True
        Me.Label204.Text = ""
        Me.zBase統計情報.Controls.Add(Me.Label205)
        Me.Label205.Name = "Label205"
        Me.Label205.Location = New System.Drawing.Point(532, 240)
        Me.Label205.AutoSize = True
        Me.Label205.Text = ""
        Me.zBase統計情報.Controls.Add(Me.Label192)
        Me.Label192.Name = "Label192"
        Me.Label192.Location = New System.Drawing.Point(628, 240)
        Me.Label192.AutoSize = True
        Me.Label192.Text = ""
        Me.zBase統計情報.Controls.Add(Me.Label191)
        Me.Label191.Name = "Label191"
        Me.Label191.Location = New System.Drawing.Point(724, 240)
        Me.Label191.AutoSize = True
        Me.Label191.Text = ""
        Me.zBase統計情報.Controls.Add(Me.Label189)
        Me.Label189.Name = "Label189"
        Me.Label189.Location = New System.Drawing.Point(820, 240)
        Me.Label189.AutoSize = True
        Me.Label189.Text = ""
        Me.zBase統計情報.Controls.Add(Me.Label195)
        Me.Label195.Name = "Label195"
        Me.Label195.Location = New System.Drawing.Point(6, 258)
        Me.Label195.AutoSize = True
        Me.Label195.Text = ""
        Me.zBase統計情報.Controls.Add(Me.Label196)
        Me.Label196.Name = "Label196"
        Me.Label196.Location = New System.Drawing.Point(102, 258)
        Me.Label196.AutoSize = True
        Me.Label196.Text = ""
        Me.zBase統計情報.Controls.Add(Me.Label200)
        Me.Label200.Name = "Label200"
        Me.Label200.Location = New System.Drawing.Point(198, 258)
        Me.Label200.AutoSize = True
        Me.Label200.Text = ""
        Me.zBase統計情報.Controls.Add(Me.Label201)
        Me.Label201.Name = "Label201"
        Me.Label201.Location = New System.Drawing.Point(294, 258)
        Me.Label201.AutoSize = True
        Me.Label201.Text = ""
        Me.zBase統計情報.Controls.Add(Me.Label202)
        Me.Label202.Name = "Label202"
        Me.Label202.Location = New System.Drawing.Point(390, 258)
        Me.Label202.AutoSize = True
        Me.Label202.Text = ""
        Me.zBase統計情報.Controls.Add(Me.Panel4)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Location = New System.Drawing.Point(486, 258)
        Me.Panel4.Size = New System.Drawing.Size(40, 14)
        Me.grp介護支援専門員１人当たりの平均給付管理件数.Controls.Add(Me.lbl給付管理延べ件数)
        Me.lbl給付管理延べ件数.Name = "lbl給付管理延べ件数"
        Me.lbl給付管理延べ件数.Location = New System.Drawing.Point(6, 18)
        Me.lbl給付管理延べ件数.AutoSize = True
        Me.grp介護支援専門員１人当たりの平均給付管理件数.Controls.Add(Me.Label24)
        Me.Label24.Name = "Label24"
        Me.Label24.Location = New System.Drawing.Point(102, 18)
        Me.Label24.AutoSize = True
        Me.Label24.Text = ""
        Me.grp介護支援専門員１人当たりの平均給付管理件数.Controls.Add(Me.Label75)
        Me.Label75.Name = "Label75"
        Me.Label75.Location = New System.Drawing.Point(198, 18)
        Me.Label75.AutoSize = True
        Me.Label75.Text = ""
        Me.grp介護支援専門員１人当たりの平均給付管理件数.Controls.Add(Me.Panel6)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Location = New System.Drawing.Point(294, 18)
        Me.Panel6.Size = New System.Drawing.Size(40, 14)
        Me.zBase統計情報.Controls.Add(Me.lbl人数_未設定)
        Me.lbl人数_未設定.Name = "lbl人数_未設定"
        Me.lbl人数_未設定.Location = New System.Drawing.Point(532, 258)
        Me.lbl人数_未設定.AutoSize = True
        Me.zBase統計情報.Controls.Add(Me.Label175)
        Me.Label175.Name = "Label175"
        Me.Label175.Location = New System.Drawing.Point(628, 258)
        Me.Label175.AutoSize = True
        Me.Label175.Text = ""
        Me.zBase統計情報.Controls.Add(Me.lbl人数_その他家族と同居など)
        Me.lbl人数_その他家族と同居など.Name = "lbl人数_その他家族と同居など"
        Me.lbl人数_その他家族と同居など.Location = New System.Drawing.Point(724, 258)
        Me.lbl人数_その他家族と同居など.AutoSize = True
        Me.zBase統計情報.Controls.Add(Me.Label177)
        Me.Label177.Name = "Label177"
        Me.Label177.Location = New System.Drawing.Point(820, 258)
        Me.Label177.AutoSize = True
        Me.Label177.Text = ""
        Me.zBase統計情報.Controls.Add(Me.lbl割合_未設定)
        Me.lbl割合_未設定.Name = "lbl割合_未設定"
        Me.lbl割合_未設定.Location = New System.Drawing.Point(6, 276)
        Me.lbl割合_未設定.AutoSize = True
        Me.zBase統計情報.Controls.Add(Me.Label179)
        Me.Label179.Name = "Label179"
        Me.Label179.Location = New System.Drawing.Point(102, 276)
        Me.Label179.AutoSize = True
        Me.Label179.Text = ""
        Me.zBase統計情報.Controls.Add(Me.lbl割合_その他家族と同居など)
        Me.lbl割合_その他家族と同居など.Name = "lbl割合_その他家族と同居など"
        Me.lbl割合_その他家族と同居など.Location = New System.Drawing.Point(198, 276)
        Me.lbl割合_その他家族と同居など.AutoSize = True
        Me.zBase統計情報.Controls.Add(Me.Label181)
        Me.Label181.Name = "Label181"
        Me.Label181.Location = New System.Drawing.Point(294, 276)
        Me.Label181.AutoSize = True
        Me.Label181.Text = ""
        Me.zBase統計情報.Controls.Add(Me.Label173)
        Me.Label173.Name = "Label173"
        Me.Label173.Location = New System.Drawing.Point(390, 276)
        Me.Label173.AutoSize = True
        Me.Label173.Text = ""
        Me.zBase統計情報.Controls.Add(Me.Label172)
        Me.Label172.Name = "Label172"
        Me.Label172.Location = New System.Drawing.Point(486, 276)
        Me.Label172.AutoSize = True
        Me.Label172.Text = ""
        Me.zBase統計情報.Controls.Add(Me.panel色_その他家族と同居など)
        Me.panel色_その他家族と同居など.Name = "panel色_その他家族と同居など"
        Me.panel色_その他家族と同居など.Location = New System.Drawing.Point(582, 276)
        Me.panel色_その他家族と同居など.Size = New System.Drawing.Size(12, 12)
        Me.panel色_その他家族と同居など.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.zBase統計情報.Controls.Add(Me.panel色_未設定)
        Me.panel色_未設定.Name = "panel色_未設定"
        Me.panel色_未設定.Location = New System.Drawing.Point(600, 276)
        Me.panel色_未設定.Size = New System.Drawing.Size(12, 12)
        Me.panel色_未設定.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.zBase統計情報.Controls.Add(Me.lbl人数_夫婦のみ世帯)
        Me.lbl人数_夫婦のみ世帯.Name = "lbl人数_夫婦のみ世帯"
        Me.lbl人数_夫婦のみ世帯.Location = New System.Drawing.Point(618, 276)
        Me.lbl人数_夫婦のみ世帯.AutoSize = True
        Me.zBase統計情報.Controls.Add(Me.Label161)
        Me.Label161.Name = "Label161"
        Me.Label161.Location = New System.Drawing.Point(714, 276)
        Me.Label161.AutoSize = True
        Me.Label161.Text = ""
        Me.zBase統計情報.Controls.Add(Me.lbl人数_ひとり暮らし)
        Me.lbl人数_ひとり暮らし.Name = "lbl人数_ひとり暮らし"
        Me.lbl人数_ひとり暮らし.Location = New System.Drawing.Point(810, 276)
        Me.lbl人数_ひとり暮らし.AutoSize = True
        Me.zBase統計情報.Controls.Add(Me.Label163)
        Me.Label163.Name = "Label163"
        Me.Label163.Location = New System.Drawing.Point(906, 276)
        Me.Label163.AutoSize = True
        Me.Label163.Text = ""
        Me.zBase統計情報.Controls.Add(Me.lbl割合_夫婦のみ世帯)
        Me.lbl割合_夫婦のみ世帯.Name = "lbl割合_夫婦のみ世帯"
        Me.lbl割合_夫婦のみ世帯.Location = New System.Drawing.Point(6, 294)
        Me.lbl割合_夫婦のみ世帯.AutoSize = True
        Me.zBase統計情報.Controls.Add(Me.Label165)
        Me.Label165.Name = "Label165"
        Me.Label165.Location = New System.Drawing.Point(102, 294)
        Me.Label165.AutoSize = True
        Me.Label165.Text = ""
        Me.zBase統計情報.Controls.Add(Me.lbl割合_ひとり暮らし)
        Me.lbl割合_ひとり暮らし.Name = "lbl割合_ひとり暮らし"
        Me.lbl割合_ひとり暮らし.Location = New System.Drawing.Point(198, 294)
        Me.lbl割合_ひとり暮らし.AutoSize = True
        Me.zBase統計情報.Controls.Add(Me.Label167)
        Me.Label167.Name = "Label167"
        Me.Label167.Location = New System.Drawing.Point(294, 294)
        Me.Label167.AutoSize = True
        Me.Label167.Text = ""
        Me.zBase統計情報.Controls.Add(Me.Label168)
        Me.Label168.Name = "Label168"
        Me.Label168.Location = New System.Drawing.Point(390, 294)
        Me.Label168.AutoSize = True
        Me.Label168.Text = ""
        Me.zBase統計情報.Controls.Add(Me.Label169)
        Me.Label169.Name = "Label169"
        Me.Label169.Location = New System.Drawing.Point(486, 294)
        Me.Label169.AutoSize = True
        Me.Label169.Text = ""
        Me.zBase統計情報.Controls.Add(Me.panel色_ひとり暮らし)
        Me.panel色_ひとり暮らし.Name = "panel色_ひとり暮らし"
        Me.panel色_ひとり暮らし.Location = New System.Drawing.Point(582, 294)
        Me.panel色_ひとり暮らし.Size = New System.Drawing.Size(12, 12)
        Me.panel色_ひとり暮らし.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.zBase統計情報.Controls.Add(Me.Label170)
        Me.Label170.Name = "Label170"
        Me.Label170.Location = New System.Drawing.Point(600, 294)
        Me.Label170.AutoSize = True
        Me.Label170.Text = ""
        Me.zBase統計情報.Controls.Add(Me.panel色_夫婦のみ世帯)
        Me.panel色_夫婦のみ世帯.Name = "panel色_夫婦のみ世帯"
        Me.panel色_夫婦のみ世帯.Location = New System.Drawing.Point(696, 294)
        Me.panel色_夫婦のみ世帯.Size = New System.Drawing.Size(12, 12)
        Me.panel色_夫婦のみ世帯.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.zBase統計情報.Controls.Add(Me.Label171)
        Me.Label171.Name = "Label171"
        Me.Label171.Location = New System.Drawing.Point(714, 294)
        Me.Label171.AutoSize = True
        Me.Label171.Text = ""
        Me.zBase統計情報.Controls.Add(Me.My円グラフ_世帯類型比率)
        Me.My円グラフ_世帯類型比率.Name = "My円グラフ_世帯類型比率"
        Me.My円グラフ_世帯類型比率.Location = New System.Drawing.Point(810, 294)
        Me.My円グラフ_世帯類型比率.Size = New System.Drawing.Size(140, 140)
        Me.zBase統計情報.Controls.Add(Me.My円グラフ_前年同月)
        Me.My円グラフ_前年同月.Name = "My円グラフ_前年同月"
        Me.My円グラフ_前年同月.Location = New System.Drawing.Point(6, 438)
        Me.My円グラフ_前年同月.Size = New System.Drawing.Size(140, 140)
        Me.zBase統計情報.Controls.Add(Me.My円グラフ_基準年月)
        Me.My円グラフ_基準年月.Name = "My円グラフ_基準年月"
        Me.My円グラフ_基準年月.Location = New System.Drawing.Point(152, 438)
        Me.My円グラフ_基準年月.Size = New System.Drawing.Size(140, 140)
        Me.Controls.Add(Me.zBase統計情報)
        Me.zBase統計情報.Name = "zBase統計情報"
        Me.zBase統計情報.Location = New System.Drawing.Point(0, 0)
        Me.zBase統計情報.Size = New System.Drawing.Size(1002, 692)
        Me.Controls.Add(Me.zBase設定現況)
        Me.zBase設定現況.Name = "zBase設定現況"
        Me.zBase設定現況.Location = New System.Drawing.Point(0, 0)
        Me.zBase設定現況.Size = New System.Drawing.Size(1000, 800)
        Me.zBase統計情報.Controls.Add(Me.GroupBox1)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Location = New System.Drawing.Point(298, 438)
        Me.GroupBox1.Size = New System.Drawing.Size(40, 14)
        Me.GroupBox1.Text = ""
        Me.zBase統計情報.Controls.Add(Me.Panel39)
        Me.Panel39.Name = "Panel39"
        Me.Panel39.Location = New System.Drawing.Point(344, 438)
        Me.Panel39.Size = New System.Drawing.Size(40, 14)
        Me.zBase設定現況.Controls.Add(Me.lbl人数_チェック状況データなし)
        Me.lbl人数_チェック状況データなし.Name = "lbl人数_チェック状況データなし"
        Me.lbl人数_チェック状況データなし.Location = New System.Drawing.Point(59, 150)
        Me.lbl人数_チェック状況データなし.AutoSize = True
        Me.zBase設定現況.Controls.Add(Me.Label50)
        Me.Label50.Name = "Label50"
        Me.Label50.Location = New System.Drawing.Point(155, 150)
        Me.Label50.AutoSize = True
        Me.Label50.Text = ""
        Me.zBase設定現況.Controls.Add(Me.lbl人数_全チェック)
        Me.lbl人数_全チェック.Name = "lbl人数_全チェック"
        Me.lbl人数_全チェック.Location = New System.Drawing.Point(251, 150)
        Me.lbl人数_全チェック.AutoSize = True
        Me.zBase設定現況.Controls.Add(Me.Label42)
        Me.Label42.Name = "Label42"
        Me.Label42.Location = New System.Drawing.Point(347, 150)
        Me.Label42.AutoSize = True
        Me.Label42.Text = ""
        Me.zBase設定現況.Controls.Add(Me.lbl人数_一部あり)
        Me.lbl人数_一部あり.Name = "lbl人数_一部あり"
        Me.lbl人数_一部あり.Location = New System.Drawing.Point(443, 150)
        Me.lbl人数_一部あり.AutoSize = True
        Me.zBase設定現況.Controls.Add(Me.Label46)
        Me.Label46.Name = "Label46"
        Me.Label46.Location = New System.Drawing.Point(539, 150)
        Me.Label46.AutoSize = True
        Me.Label46.Text = ""
        Me.zBase設定現況.Controls.Add(Me.lbl人数_チェックなし)
        Me.lbl人数_チェックなし.Name = "lbl人数_チェックなし"
        Me.lbl人数_チェックなし.Location = New System.Drawing.Point(635, 150)
        Me.lbl人数_チェックなし.AutoSize = True
        Me.zBase設定現況.Controls.Add(Me.Label48)
        Me.Label48.Name = "Label48"
        Me.Label48.Location = New System.Drawing.Point(731, 150)
        Me.Label48.AutoSize = True
        Me.Label48.Text = ""
        Me.zBase設定現況.Controls.Add(Me.lbl割合_チェックなし)
        Me.lbl割合_チェックなし.Name = "lbl割合_チェックなし"
        Me.lbl割合_チェックなし.Location = New System.Drawing.Point(827, 150)
        Me.lbl割合_チェックなし.AutoSize = True
        Me.zBase設定現況.Controls.Add(Me.Label30)
        Me.Label30.Name = "Label30"
        Me.Label30.Location = New System.Drawing.Point(6, 168)
        Me.Label30.AutoSize = True
        Me.Label30.Text = ""
        Me.zBase設定現況.Controls.Add(Me.lbl割合_全チェック)
        Me.lbl割合_全チェック.Name = "lbl割合_全チェック"
        Me.lbl割合_全チェック.Location = New System.Drawing.Point(102, 168)
        Me.lbl割合_全チェック.AutoSize = True
        Me.zBase設定現況.Controls.Add(Me.Label36)
        Me.Label36.Name = "Label36"
        Me.Label36.Location = New System.Drawing.Point(198, 168)
        Me.Label36.AutoSize = True
        Me.Label36.Text = ""
        Me.zBase事業所状況_割合.Controls.Add(Me.lbl割合_一部あり)
        Me.lbl割合_一部あり.Name = "lbl割合_一部あり"
        Me.lbl割合_一部あり.Location = New System.Drawing.Point(6, 6)
        Me.lbl割合_一部あり.AutoSize = True
        Me.zBase事業所状況_割合.Controls.Add(Me.Label123)
        Me.Label123.Name = "Label123"
        Me.Label123.Location = New System.Drawing.Point(102, 6)
        Me.Label123.AutoSize = True
        Me.Label123.Text = ""
        Me.zBase設定現況.Controls.Add(Me.lbl割合_チェック状況データなし)
        Me.lbl割合_チェック状況データなし.Name = "lbl割合_チェック状況データなし"
        Me.lbl割合_チェック状況データなし.Location = New System.Drawing.Point(294, 168)
        Me.lbl割合_チェック状況データなし.AutoSize = True
        Me.zBase設定現況.Controls.Add(Me.Label125)
        Me.Label125.Name = "Label125"
        Me.Label125.Location = New System.Drawing.Point(390, 168)
        Me.Label125.AutoSize = True
        Me.Label125.Text = ""
        Me.zBase設定現況.Controls.Add(Me.Label131)
        Me.Label131.Name = "Label131"
        Me.Label131.Location = New System.Drawing.Point(486, 168)
        Me.Label131.AutoSize = True
        Me.Label131.Text = ""
        Me.zBase設定現況.Controls.Add(Me.panel色_チェックなし)
        Me.panel色_チェックなし.Name = "panel色_チェックなし"
        Me.panel色_チェックなし.Location = New System.Drawing.Point(582, 168)
        Me.panel色_チェックなし.Size = New System.Drawing.Size(12, 12)
        Me.panel色_チェックなし.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.zBase設定現況.Controls.Add(Me.panel色_一部あり)
        Me.panel色_一部あり.Name = "panel色_一部あり"
        Me.panel色_一部あり.Location = New System.Drawing.Point(600, 168)
        Me.panel色_一部あり.Size = New System.Drawing.Size(12, 12)
        Me.panel色_一部あり.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.zBase設定現況.Controls.Add(Me.Label135)
        Me.Label135.Name = "Label135"
        Me.Label135.Location = New System.Drawing.Point(618, 168)
        Me.Label135.AutoSize = True
        Me.Label135.Text = ""
        Me.zBase設定現況.Controls.Add(Me.panel色_全チェック)
        Me.panel色_全チェック.Name = "panel色_全チェック"
        Me.panel色_全チェック.Location = New System.Drawing.Point(714, 168)
        Me.panel色_全チェック.Size = New System.Drawing.Size(12, 12)
        Me.panel色_全チェック.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.zBase設定現況.Controls.Add(Me.Label136)
        Me.Label136.Name = "Label136"
        Me.Label136.Location = New System.Drawing.Point(732, 168)
        Me.Label136.AutoSize = True
        Me.Label136.Text = ""
        Me.zBase設定現況.Controls.Add(Me.Label137)
        Me.Label137.Name = "Label137"
        Me.Label137.Location = New System.Drawing.Point(828, 168)
        Me.Label137.AutoSize = True
        Me.Label137.Text = ""
        Me.zBase設定現況.Controls.Add(Me.panel色_チェック状況データなし)
        Me.panel色_チェック状況データなし.Name = "panel色_チェック状況データなし"
        Me.panel色_チェック状況データなし.Location = New System.Drawing.Point(924, 168)
        Me.panel色_チェック状況データなし.Size = New System.Drawing.Size(12, 12)
        Me.panel色_チェック状況データなし.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.zBase設定現況.Controls.Add(Me.My円グラフ_利用者実施チェック状況)
        Me.My円グラフ_利用者実施チェック状況.Name = "My円グラフ_利用者実施チェック状況"
        Me.My円グラフ_利用者実施チェック状況.Location = New System.Drawing.Point(6, 186)
        Me.My円グラフ_利用者実施チェック状況.Size = New System.Drawing.Size(140, 140)
        Me.zBase設定現況.Controls.Add(Me.Panel2)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Location = New System.Drawing.Point(152, 186)
        Me.Panel2.Size = New System.Drawing.Size(40, 14)
        Me.zBase設定現況.Controls.Add(Me.lbl人数_設定状況データなし)
        Me.lbl人数_設定状況データなし.Name = "lbl人数_設定状況データなし"
        Me.lbl人数_設定状況データなし.Location = New System.Drawing.Point(198, 186)
        Me.lbl人数_設定状況データなし.AutoSize = True
        Me.zBase設定現況.Controls.Add(Me.Label34)
        Me.Label34.Name = "Label34"
        Me.Label34.Location = New System.Drawing.Point(294, 186)
        Me.Label34.AutoSize = True
        Me.Label34.Text = ""
        Me.zBase設定現況.Controls.Add(Me.lbl人数_確定状態)
        Me.lbl人数_確定状態.Name = "lbl人数_確定状態"
        Me.lbl人数_確定状態.Location = New System.Drawing.Point(390, 186)
        Me.lbl人数_確定状態.AutoSize = True
        Me.zBase設定現況.Controls.Add(Me.Label32)
        Me.Label32.Name = "Label32"
        Me.Label32.Location = New System.Drawing.Point(486, 186)
        Me.Label32.AutoSize = True
        Me.Label32.Text = ""
        Me.zBase設定現況.Controls.Add(Me.lbl人数_暫定状態)
        Me.lbl人数_暫定状態.Name = "lbl人数_暫定状態"
        Me.lbl人数_暫定状態.Location = New System.Drawing.Point(582, 186)
        Me.lbl人数_暫定状態.AutoSize = True
        Me.zBase設定現況.Controls.Add(Me.Label31)
        Me.Label31.Name = "Label31"
        Me.Label31.Location = New System.Drawing.Point(678, 186)
        Me.Label31.AutoSize = True
        Me.Label31.Text = ""
        Me.zBase設定現況.Controls.Add(Me.lbl割合_暫定状態)
        Me.lbl割合_暫定状態.Name = "lbl割合_暫定状態"
        Me.lbl割合_暫定状態.Location = New System.Drawing.Point(774, 186)
        Me.lbl割合_暫定状態.AutoSize = True
        Me.zBase設定現況.Controls.Add(Me.Label4)
        Me.Label4.Name = "Label4"
        Me.Label4.Location = New System.Drawing.Point(870, 186)
        Me.Label4.AutoSize = True
        Me.Label4.Text = ""
        Me.zBase設定現況.Controls.Add(Me.lbl割合_確定状態)
        Me.lbl割合_確定状態.Name = "lbl割合_確定状態"
        Me.lbl割合_確定状態.Location = New System.Drawing.Point(6, 330)
        Me.lbl割合_確定状態.AutoSize = True
        Me.zBase設定現況.Controls.Add(Me.Label8)
        Me.Label8.Name = "Label8"
        Me.Label8.Location = New System.Drawing.Point(102, 330)
        Me.Label8.AutoSize = True
        Me.Label8.Text = ""
        Me.zBase設定現況.Controls.Add(Me.lbl割合_設定状況データなし)
        Me.lbl割合_設定状況データなし.Name = "lbl割合_設定状況データなし"
        Me.lbl割合_設定状況データなし.Location = New System.Drawing.Point(198, 330)
        Me.lbl割合_設定状況データなし.AutoSize = True
        Me.zBase設定現況.Controls.Add(Me.Label10)
        Me.Label10.Name = "Label10"
        Me.Label10.Location = New System.Drawing.Point(294, 330)
        Me.Label10.AutoSize = True
        Me.Label10.Text = ""
        Me.zBase設定現況.Controls.Add(Me.lbl暫定状態)
        Me.lbl暫定状態.Name = "lbl暫定状態"
        Me.lbl暫定状態.Location = New System.Drawing.Point(390, 330)
        Me.lbl暫定状態.AutoSize = True
        Me.zBase設定現況.Controls.Add(Me.panel色_暫定状態)
        Me.panel色_暫定状態.Name = "panel色_暫定状態"
        Me.panel色_暫定状態.Location = New System.Drawing.Point(486, 330)
        Me.panel色_暫定状態.Size = New System.Drawing.Size(12, 12)
        Me.panel色_暫定状態.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.zBase設定現況.Controls.Add(Me.panel色_確定状態)
        Me.panel色_確定状態.Name = "panel色_確定状態"
        Me.panel色_確定状態.Location = New System.Drawing.Point(504, 330)
        Me.panel色_確定状態.Size = New System.Drawing.Size(12, 12)
        Me.panel色_確定状態.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.zBase設定現況.Controls.Add(Me.lbl未作成)
        Me.lbl未作成.Name = "lbl未作成"
        Me.lbl未作成.Location = New System.Drawing.Point(522, 330)
        Me.lbl未作成.AutoSize = True
        Me.zBase設定現況.Controls.Add(Me.lbl確定状態)
        Me.lbl確定状態.Name = "lbl確定状態"
        Me.lbl確定状態.Location = New System.Drawing.Point(618, 330)
        Me.lbl確定状態.AutoSize = True
        Me.zBase設定現況.Controls.Add(Me.panel色_設定状況データなし)
        Me.panel色_設定状況データなし.Name = "panel色_設定状況データなし"
        Me.panel色_設定状況データなし.Location = New System.Drawing.Point(714, 330)
        Me.panel色_設定状況データなし.Size = New System.Drawing.Size(12, 12)
        Me.panel色_設定状況データなし.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.zBase統計情報.Controls.Add(Me.lbl割合_前年同月_要介護5)
        Me.lbl割合_前年同月_要介護5.Name = "lbl割合_前年同月_要介護5"
        Me.lbl割合_前年同月_要介護5.Location = New System.Drawing.Point(390, 438)
        Me.lbl割合_前年同月_要介護5.AutoSize = True
        Me.zBase統計情報.Controls.Add(Me.Label47)
        Me.Label47.Name = "Label47"
        Me.Label47.Location = New System.Drawing.Point(486, 438)
        Me.Label47.AutoSize = True
        Me.Label47.Text = ""
        Me.zBase統計情報.Controls.Add(Me.lbl割合_前年同月_要介護4)
        Me.lbl割合_前年同月_要介護4.Name = "lbl割合_前年同月_要介護4"
        Me.lbl割合_前年同月_要介護4.Location = New System.Drawing.Point(582, 438)
        Me.lbl割合_前年同月_要介護4.AutoSize = True
        Me.zBase統計情報.Controls.Add(Me.Label1)
        Me.Label1.Name = "Label1"
        Me.Label1.Location = New System.Drawing.Point(678, 438)
        Me.Label1.AutoSize = True
        Me.Label1.Text = ""
        Me.zBase統計情報.Controls.Add(Me.lbl割合_前年同月_要介護3)
        Me.lbl割合_前年同月_要介護3.Name = "lbl割合_前年同月_要介護3"
        Me.lbl割合_前年同月_要介護3.Location = New System.Drawing.Point(774, 438)
        Me.lbl割合_前年同月_要介護3.AutoSize = True
        Me.zBase統計情報.Controls.Add(Me.Label6)
        Me.Label6.Name = "Label6"
        Me.Label6.Location = New System.Drawing.Point(870, 438)
        Me.Label6.AutoSize = True
        Me.Label6.Text = ""
        Me.zBase統計情報.Controls.Add(Me.lbl割合_前年同月_要介護2)
        Me.lbl割合_前年同月_要介護2.Name = "lbl割合_前年同月_要介護2"
        Me.lbl割合_前年同月_要介護2.Location = New System.Drawing.Point(6, 582)
        Me.lbl割合_前年同月_要介護2.AutoSize = True
        Me.zBase統計情報.Controls.Add(Me.Label7)
        Me.Label7.Name = "Label7"
        Me.Label7.Location = New System.Drawing.Point(102, 582)
        Me.Label7.AutoSize = True
        Me.Label7.Text = ""
        Me.zBase統計情報.Controls.Add(Me.lbl割合_前年同月_要介護1)
        Me.lbl割合_前年同月_要介護1.Name = "lbl割合_前年同月_要介護1"
        Me.lbl割合_前年同月_要介護1.Location = New System.Drawing.Point(198, 582)
        Me.lbl割合_前年同月_要介護1.AutoSize = True
        Me.zBase統計情報.Controls.Add(Me.Label9)
        Me.Label9.Name = "Label9"
        Me.Label9.Location = New System.Drawing.Point(294, 582)
        Me.Label9.AutoSize = True
        Me.Label9.Text = ""
        Me.zBase統計情報.Controls.Add(Me.lbl割合_前年同月_要支援2)
        Me.lbl割合_前年同月_要支援2.Name = "lbl割合_前年同月_要支援2"
        Me.lbl割合_前年同月_要支援2.Location = New System.Drawing.Point(390, 582)
        Me.lbl割合_前年同月_要支援2.AutoSize = True
        Me.zBase統計情報.Controls.Add(Me.Label127)
        Me.Label127.Name = "Label127"
        Me.Label127.Location = New System.Drawing.Point(486, 582)
        Me.Label127.AutoSize = True
        Me.Label127.Text = ""
        Me.zBase統計情報.Controls.Add(Me.lbl割合_前年同月_要支援1)
        Me.lbl割合_前年同月_要支援1.Name = "lbl割合_前年同月_要支援1"
        Me.lbl割合_前年同月_要支援1.Location = New System.Drawing.Point(582, 582)
        Me.lbl割合_前年同月_要支援1.AutoSize = True
        Me.zBase統計情報.Controls.Add(Me.Label129)
        Me.Label129.Name = "Label129"
        Me.Label129.Location = New System.Drawing.Point(678, 582)
        Me.Label129.AutoSize = True
        Me.Label129.Text = ""
        Me.zBase統計情報.Controls.Add(Me.panel色_前年同月_要支援1)
        Me.panel色_前年同月_要支援1.Name = "panel色_前年同月_要支援1"
        Me.panel色_前年同月_要支援1.Location = New System.Drawing.Point(774, 582)
        Me.panel色_前年同月_要支援1.Size = New System.Drawing.Size(12, 12)
        Me.panel色_前年同月_要支援1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.zBase統計情報.Controls.Add(Me.Label130)
        Me.Label130.Name = "Label130"
        Me.Label130.Location = New System.Drawing.Point(792, 582)
        Me.Label130.AutoSize = True
        Me.Label130.Text = ""
        Me.zBase統計情報.Controls.Add(Me.Label14)
        Me.Label14.Name = "Label14"
        Me.Label14.Location = New System.Drawing.Point(888, 582)
        Me.Label14.AutoSize = True
        Me.Label14.Text = ""
        Me.zBase統計情報.Controls.Add(Me.Label132)
        Me.Label132.Name = "Label132"
        Me.Label132.Location = New System.Drawing.Point(6, 600)
        Me.Label132.AutoSize = True
        Me.Label132.Text = ""
        Me.zBase統計情報.Controls.Add(Me.panel色_前年同月_要支援2)
        Me.panel色_前年同月_要支援2.Name = "panel色_前年同月_要支援2"
        Me.panel色_前年同月_要支援2.Location = New System.Drawing.Point(102, 600)
        Me.panel色_前年同月_要支援2.Size = New System.Drawing.Size(12, 12)
        Me.panel色_前年同月_要支援2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.zBase統計情報.Controls.Add(Me.Label133)
        Me.Label133.Name = "Label133"
        Me.Label133.Location = New System.Drawing.Point(120, 600)
        Me.Label133.AutoSize = True
        Me.Label133.Text = ""
        Me.zBase統計情報.Controls.Add(Me.Label134)
        Me.Label134.Name = "Label134"
        Me.Label134.Location = New System.Drawing.Point(216, 600)
        Me.Label134.AutoSize = True
        Me.Label134.Text = ""
        Me.zBase統計情報.Controls.Add(Me.panel色_前年同月_要介護1)
        Me.panel色_前年同月_要介護1.Name = "panel色_前年同月_要介護1"
        Me.panel色_前年同月_要介護1.Location = New System.Drawing.Point(312, 600)
        Me.panel色_前年同月_要介護1.Size = New System.Drawing.Size(12, 12)
        Me.panel色_前年同月_要介護1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.zBase統計情報.Controls.Add(Me.Label15)
        Me.Label15.Name = "Label15"
        Me.Label15.Location = New System.Drawing.Point(330, 600)
        Me.Label15.AutoSize = True
        Me.Label15.Text = ""
        Me.zBase統計情報.Controls.Add(Me.panel色_前年同月_要介護2)
        Me.panel色_前年同月_要介護2.Name = "panel色_前年同月_要介護2"
        Me.panel色_前年同月_要介護2.Location = New System.Drawing.Point(426, 600)
        Me.panel色_前年同月_要介護2.Size = New System.Drawing.Size(12, 12)
        Me.panel色_前年同月_要介護2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.zBase統計情報.Controls.Add(Me.panel色_前年同月_要介護4)
        Me.panel色_前年同月_要介護4.Name = "panel色_前年同月_要介護4"
        Me.panel色_前年同月_要介護4.Location = New System.Drawing.Point(444, 600)
        Me.panel色_前年同月_要介護4.Size = New System.Drawing.Size(12, 12)
        Me.panel色_前年同月_要介護4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.zBase統計情報.Controls.Add(Me.Label18)
        Me.Label18.Name = "Label18"
        Me.Label18.Location = New System.Drawing.Point(462, 600)
        Me.Label18.AutoSize = True
        Me.Label18.Text = ""
        Me.zBase統計情報.Controls.Add(Me.panel色_前年同月_要介護3)
        Me.panel色_前年同月_要介護3.Name = "panel色_前年同月_要介護3"
        Me.panel色_前年同月_要介護3.Location = New System.Drawing.Point(558, 600)
        Me.panel色_前年同月_要介護3.Size = New System.Drawing.Size(12, 12)
        Me.panel色_前年同月_要介護3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.zBase統計情報.Controls.Add(Me.panel色_前年同月_要介護5)
        Me.panel色_前年同月_要介護5.Name = "panel色_前年同月_要介護5"
        Me.panel色_前年同月_要介護5.Location = New System.Drawing.Point(576, 600)
        Me.panel色_前年同月_要介護5.Size = New System.Drawing.Size(12, 12)
        Me.panel色_前年同月_要介護5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.zBase統計情報.Controls.Add(Me.Panel3)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Location = New System.Drawing.Point(594, 600)
        Me.Panel3.Size = New System.Drawing.Size(40, 14)
        Me.zBase統計情報.Controls.Add(Me.lbl割合_基準年月_要介護5)
        Me.lbl割合_基準年月_要介護5.Name = "lbl割合_基準年月_要介護5"
        Me.lbl割合_基準年月_要介護5.Location = New System.Drawing.Point(640, 600)
        Me.lbl割合_基準年月_要介護5.AutoSize = True
        Me.zBase統計情報.Controls.Add(Me.Label51)
        Me.Label51.Name = "Label51"
        Me.Label51.Location = New System.Drawing.Point(736, 600)
        Me.Label51.AutoSize = True
        Me.Label51.Text = ""
        Me.zBase統計情報.Controls.Add(Me.lbl割合_基準年月_要介護4)
        Me.lbl割合_基準年月_要介護4.Name = "lbl割合_基準年月_要介護4"
        Me.lbl割合_基準年月_要介護4.Location = New System.Drawing.Point(832, 600)
        Me.lbl割合_基準年月_要介護4.AutoSize = True
        Me.zBase統計情報.Controls.Add(Me.Label60)
        Me.Label60.Name = "Label60"
        Me.Label60.Location = New System.Drawing.Point(6, 618)
        Me.Label60.AutoSize = True
        Me.Label60.Text = ""
        Me.zBase統計情報.Controls.Add(Me.lbl割合_基準年月_要介護3)
        Me.lbl割合_基準年月_要介護3.Name = "lbl割合_基準年月_要介護3"
        Me.lbl割合_基準年月_要介護3.Location = New System.Drawing.Point(102, 618)
        Me.lbl割合_基準年月_要介護3.AutoSize = True
        Me.zBase統計情報.Controls.Add(Me.Label73)
        Me.Label73.Name = "Label73"
        Me.Label73.Location = New System.Drawing.Point(198, 618)
        Me.Label73.AutoSize = True
        Me.Label73.Text = ""
        Me.zBase統計情報.Controls.Add(Me.lbl割合_基準年月_要介護2)
        Me.lbl割合_基準年月_要介護2.Name = "lbl割合_基準年月_要介護2"
        Me.lbl割合_基準年月_要介護2.Location = New System.Drawing.Point(294, 618)
        Me.lbl割合_基準年月_要介護2.AutoSize = True
        Me.zBase統計情報.Controls.Add(Me.Label81)
        Me.Label81.Name = "Label81"
        Me.Label81.Location = New System.Drawing.Point(390, 618)
        Me.Label81.AutoSize = True
        Me.Label81.Text = ""
        Me.zBase統計情報.Controls.Add(Me.lbl割合_基準年月_要介護1)
        Me.lbl割合_基準年月_要介護1.Name = "lbl割合_基準年月_要介護1"
        Me.lbl割合_基準年月_要介護1.Location = New System.Drawing.Point(486, 618)
        Me.lbl割合_基準年月_要介護1.AutoSize = True
        Me.zBase統計情報.Controls.Add(Me.Label83)
        Me.Label83.Name = "Label83"
        Me.Label83.Location = New System.Drawing.Point(582, 618)
        Me.Label83.AutoSize = True
        Me.Label83.Text = ""
        Me.zBase統計情報.Controls.Add(Me.lbl割合_基準年月_要支援2)
        Me.lbl割合_基準年月_要支援2.Name = "lbl割合_基準年月_要支援2"
        Me.lbl割合_基準年月_要支援2.Location = New System.Drawing.Point(678, 618)
        Me.lbl割合_基準年月_要支援2.AutoSize = True
        Me.zBase統計情報.Controls.Add(Me.Label107)
        Me.Label107.Name = "Label107"
        Me.Label107.Location = New System.Drawing.Point(774, 618)
        Me.Label107.AutoSize = True
        Me.Label107.Text = ""
        Me.zBase統計情報.Controls.Add(Me.lbl割合_基準年月_要支援1)
        Me.lbl割合_基準年月_要支援1.Name = "lbl割合_基準年月_要支援1"
        Me.lbl割合_基準年月_要支援1.Location = New System.Drawing.Point(870, 618)
        Me.lbl割合_基準年月_要支援1.AutoSize = True
        Me.zBase統計情報.Controls.Add(Me.Label112)
        Me.Label112.Name = "Label112"
        Me.Label112.Location = New System.Drawing.Point(6, 636)
        Me.Label112.AutoSize = True
        Me.Label112.Text = ""
        Me.zBase統計情報.Controls.Add(Me.panel色_基準年月_要支援1)
        Me.panel色_基準年月_要支援1.Name = "panel色_基準年月_要支援1"
        Me.panel色_基準年月_要支援1.Location = New System.Drawing.Point(102, 636)
        Me.panel色_基準年月_要支援1.Size = New System.Drawing.Size(12, 12)
        Me.panel色_基準年月_要支援1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.zBase統計情報.Controls.Add(Me.Label113)
        Me.Label113.Name = "Label113"
        Me.Label113.Location = New System.Drawing.Point(120, 636)
        Me.Label113.AutoSize = True
        Me.Label113.Text = ""
        Me.zBase統計情報.Controls.Add(Me.Label159)
        Me.Label159.Name = "Label159"
        Me.Label159.Location = New System.Drawing.Point(216, 636)
        Me.Label159.AutoSize = True
        Me.Label159.Text = ""
        Me.zBase統計情報.Controls.Add(Me.Label157)
        Me.Label157.Name = "Label157"
        Me.Label157.Location = New System.Drawing.Point(312, 636)
        Me.Label157.AutoSize = True
        Me.Label157.Text = ""
        Me.zBase統計情報.Controls.Add(Me.panel色_基準年月_要支援2)
        Me.panel色_基準年月_要支援2.Name = "panel色_基準年月_要支援2"
        Me.panel色_基準年月_要支援2.Location = New System.Drawing.Point(408, 636)
        Me.panel色_基準年月_要支援2.Size = New System.Drawing.Size(12, 12)
        Me.panel色_基準年月_要支援2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.zBase統計情報.Controls.Add(Me.Label160)
        Me.Label160.Name = "Label160"
        Me.Label160.Location = New System.Drawing.Point(426, 636)
        Me.Label160.AutoSize = True
        Me.Label160.Text = ""
        Me.zBase統計情報.Controls.Add(Me.Label182)
        Me.Label182.Name = "Label182"
        Me.Label182.Location = New System.Drawing.Point(522, 636)
        Me.Label182.AutoSize = True
        Me.Label182.Text = ""
        Me.zBase統計情報.Controls.Add(Me.panel色_基準年月_要介護1)
        Me.panel色_基準年月_要介護1.Name = "panel色_基準年月_要介護1"
        Me.panel色_基準年月_要介護1.Location = New System.Drawing.Point(618, 636)
        Me.panel色_基準年月_要介護1.Size = New System.Drawing.Size(12, 12)
        Me.panel色_基準年月_要介護1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.zBase統計情報.Controls.Add(Me.Label183)
        Me.Label183.Name = "Label183"
        Me.Label183.Location = New System.Drawing.Point(636, 636)
        Me.Label183.AutoSize = True
        Me.Label183.Text = ""
        Me.zBase統計情報.Controls.Add(Me.panel色_基準年月_要介護2)
        Me.panel色_基準年月_要介護2.Name = "panel色_基準年月_要介護2"
        Me.panel色_基準年月_要介護2.Location = New System.Drawing.Point(732, 636)
        Me.panel色_基準年月_要介護2.Size = New System.Drawing.Size(12, 12)
        Me.panel色_基準年月_要介護2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.zBase統計情報.Controls.Add(Me.panel色_基準年月_要介護4)
        Me.panel色_基準年月_要介護4.Name = "panel色_基準年月_要介護4"
        Me.panel色_基準年月_要介護4.Location = New System.Drawing.Point(750, 636)
        Me.panel色_基準年月_要介護4.Size = New System.Drawing.Size(12, 12)
        Me.panel色_基準年月_要介護4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.zBase統計情報.Controls.Add(Me.Label187)
        Me.Label187.Name = "Label187"
        Me.Label187.Location = New System.Drawing.Point(768, 636)
        Me.Label187.AutoSize = True
        Me.Label187.Text = ""
        Me.zBase統計情報.Controls.Add(Me.panel色_基準年月_要介護3)
        Me.panel色_基準年月_要介護3.Name = "panel色_基準年月_要介護3"
        Me.panel色_基準年月_要介護3.Location = New System.Drawing.Point(864, 636)
        Me.panel色_基準年月_要介護3.Size = New System.Drawing.Size(12, 12)
        Me.panel色_基準年月_要介護3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.zBase統計情報.Controls.Add(Me.panel色_基準年月_要介護5)
        Me.panel色_基準年月_要介護5.Name = "panel色_基準年月_要介護5"
        Me.panel色_基準年月_要介護5.Location = New System.Drawing.Point(882, 636)
        Me.panel色_基準年月_要介護5.Size = New System.Drawing.Size(12, 12)
        Me.panel色_基準年月_要介護5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.zBase統計情報.Controls.Add(Me.Label186)
        Me.Label186.Name = "Label186"
        Me.Label186.Location = New System.Drawing.Point(900, 636)
        Me.Label186.AutoSize = True
        Me.Label186.Text = ""
        Me.zBase統計情報.Controls.Add(Me.Label185)
        Me.Label185.Name = "Label185"
        Me.Label185.Location = New System.Drawing.Point(6, 654)
        Me.Label185.AutoSize = True
        Me.Label185.Text = ""
        Me.zBase統計情報.Controls.Add(Me.GroupBox4)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Location = New System.Drawing.Point(102, 654)
        Me.GroupBox4.Size = New System.Drawing.Size(40, 14)
        Me.GroupBox4.Text = ""
        Me.zBase統計情報.Controls.Add(Me.lbl割合_比率)
        Me.lbl割合_比率.Name = "lbl割合_比率"
        Me.lbl割合_比率.Location = New System.Drawing.Point(148, 654)
        Me.lbl割合_比率.AutoSize = True
        Me.zBase統計情報.Controls.Add(Me.Label29)
        Me.Label29.Name = "Label29"
        Me.Label29.Location = New System.Drawing.Point(244, 654)
        Me.Label29.AutoSize = True
        Me.Label29.Text = ""
        Me.zBase統計情報.Controls.Add(Me.lbl人数_前年同月合計)
        Me.lbl人数_前年同月合計.Name = "lbl人数_前年同月合計"
        Me.lbl人数_前年同月合計.Location = New System.Drawing.Point(340, 654)
        Me.lbl人数_前年同月合計.AutoSize = True
        Me.zBase統計情報.Controls.Add(Me.Label37)
        Me.Label37.Name = "Label37"
        Me.Label37.Location = New System.Drawing.Point(436, 654)
        Me.Label37.AutoSize = True
        Me.Label37.Text = ""
        Me.zBase統計情報.Controls.Add(Me.Label39)
        Me.Label39.Name = "Label39"
        Me.Label39.Location = New System.Drawing.Point(532, 654)
        Me.Label39.AutoSize = True
        Me.Label39.Text = ""
        Me.zBase統計情報.Controls.Add(Me.Panel28)
        Me.Panel28.Name = "Panel28"
        Me.Panel28.Location = New System.Drawing.Point(628, 654)
        Me.Panel28.Size = New System.Drawing.Size(40, 14)
        Me.zBase統計情報.Controls.Add(Me.lbl人数_基準年月合計)
        Me.lbl人数_基準年月合計.Name = "lbl人数_基準年月合計"
        Me.lbl人数_基準年月合計.Location = New System.Drawing.Point(674, 654)
        Me.lbl人数_基準年月合計.AutoSize = True
        Me.zBase統計情報.Controls.Add(Me.Label41)
        Me.Label41.Name = "Label41"
        Me.Label41.Location = New System.Drawing.Point(770, 654)
        Me.Label41.AutoSize = True
        Me.Label41.Text = ""
        Me.zBase統計情報.Controls.Add(Me.Label141)
        Me.Label141.Name = "Label141"
        Me.Label141.Location = New System.Drawing.Point(866, 654)
        Me.Label141.AutoSize = True
        Me.Label141.Text = ""
        Me.zBase設定現況.Controls.Add(Me.grp介護支援専門員１人当たりの平均給付管理件数)
        Me.grp介護支援専門員１人当たりの平均給付管理件数.Name = "grp介護支援専門員１人当たりの平均給付管理件数"
        Me.grp介護支援専門員１人当たりの平均給付管理件数.Location = New System.Drawing.Point(6, 348)
        Me.grp介護支援専門員１人当たりの平均給付管理件数.Size = New System.Drawing.Size(390, 92)
        Me.grp介護支援専門員１人当たりの平均給付管理件数.Text = "介護支援専門員１人当たりの平均給付管理件数"
        Me.grp介護支援専門員１人当たりの平均給付管理件数.Controls.Add(Me.btn居宅介護支援費算定を参照)
        Me.btn居宅介護支援費算定を参照.Name = "btn居宅介護支援費算定を参照"
        Me.btn居宅介護支援費算定を参照.Location = New System.Drawing.Point(340, 18)
        Me.btn居宅介護支援費算定を参照.Size = New System.Drawing.Size(40, 14)
        Me.grp介護支援専門員１人当たりの平均給付管理件数.Controls.Add(Me.Label89)
        Me.Label89.Name = "Label89"
        Me.Label89.Location = New System.Drawing.Point(6, 36)
        Me.Label89.AutoSize = True
        Me.Label89.Text = ""
        Me.grp介護支援専門員１人当たりの平均給付管理件数.Controls.Add(Me.lbl平均給付管理件数)
        Me.lbl平均給付管理件数.Name = "lbl平均給付管理件数"
        Me.lbl平均給付管理件数.Location = New System.Drawing.Point(102, 36)
        Me.lbl平均給付管理件数.AutoSize = True
        Me.grp介護支援専門員１人当たりの平均給付管理件数.Controls.Add(Me.Label88)
        Me.Label88.Name = "Label88"
        Me.Label88.Location = New System.Drawing.Point(198, 36)
        Me.Label88.AutoSize = True
        Me.Label88.Text = ""
        Me.grp介護支援専門員１人当たりの平均給付管理件数.Controls.Add(Me.Label86)
        Me.Label86.Name = "Label86"
        Me.Label86.Location = New System.Drawing.Point(294, 36)
        Me.Label86.AutoSize = True
        Me.Label86.Text = ""
        Me.grp介護支援専門員１人当たりの平均給付管理件数.Controls.Add(Me.lbl常勤換算算定員数)
        Me.lbl常勤換算算定員数.Name = "lbl常勤換算算定員数"
        Me.lbl常勤換算算定員数.Location = New System.Drawing.Point(6, 54)
        Me.lbl常勤換算算定員数.AutoSize = True
        Me.grp介護支援専門員１人当たりの平均給付管理件数.Controls.Add(Me.Label84)
        Me.Label84.Name = "Label84"
        Me.Label84.Location = New System.Drawing.Point(102, 54)
        Me.Label84.AutoSize = True
        Me.Label84.Text = ""
        Me.grp介護支援専門員１人当たりの平均給付管理件数.Controls.Add(Me.Label80)
        Me.Label80.Name = "Label80"
        Me.Label80.Location = New System.Drawing.Point(198, 54)
        Me.Label80.AutoSize = True
        Me.Label80.Text = ""
        Me.grp介護支援専門員１人当たりの平均給付管理件数.Controls.Add(Me.lbl勤務時間延べ時間数)
        Me.lbl勤務時間延べ時間数.Name = "lbl勤務時間延べ時間数"
        Me.lbl勤務時間延べ時間数.Location = New System.Drawing.Point(294, 54)
        Me.lbl勤務時間延べ時間数.AutoSize = True
        Me.grp介護支援専門員１人当たりの平均給付管理件数.Controls.Add(Me.Label77)
        Me.Label77.Name = "Label77"
        Me.Label77.Location = New System.Drawing.Point(6, 72)
        Me.Label77.AutoSize = True
        Me.Label77.Text = ""
        Me.zBase設定現況.Controls.Add(Me.My円グラフ_実績状態設定状況)
        Me.My円グラフ_実績状態設定状況.Name = "My円グラフ_実績状態設定状況"
        Me.My円グラフ_実績状態設定状況.Location = New System.Drawing.Point(402, 348)
        Me.My円グラフ_実績状態設定状況.Size = New System.Drawing.Size(140, 140)
        Me.zBase設定現況.Controls.Add(Me.lbl全利用者数)
        Me.lbl全利用者数.Name = "lbl全利用者数"
        Me.lbl全利用者数.Location = New System.Drawing.Point(548, 348)
        Me.lbl全利用者数.AutoSize = True
        Me.zBase設定現況.Controls.Add(Me.Label104)
        Me.Label104.Name = "Label104"
        Me.Label104.Location = New System.Drawing.Point(644, 348)
        Me.Label104.AutoSize = True
        Me.Label104.Text = ""
        Me.zBase設定現況.Controls.Add(Me.Label98)
        Me.Label98.Name = "Label98"
        Me.Label98.Location = New System.Drawing.Point(740, 348)
        Me.Label98.AutoSize = True
        Me.Label98.Text = ""
        Me.zBase設定現況.Controls.Add(Me.Label5)
        Me.Label5.Name = "Label5"
        Me.Label5.Location = New System.Drawing.Point(836, 348)
        Me.Label5.AutoSize = True
        Me.Label5.Text = ""
        Me.zBase設定現況.Controls.Add(Me.Label103)
        Me.Label103.Name = "Label103"
        Me.Label103.Location = New System.Drawing.Point(6, 492)
        Me.Label103.AutoSize = True
        Me.Label103.Text = ""
        Me.zBase設定現況.Controls.Add(Me.Label27)
        Me.Label27.Name = "Label27"
        Me.Label27.Location = New System.Drawing.Point(102, 492)
        Me.Label27.AutoSize = True
        Me.Label27.Text = ""
        Me.zBase設定現況.Controls.Add(Me.grp事業所状況)
        Me.grp事業所状況.Name = "grp事業所状況"
        Me.grp事業所状況.Location = New System.Drawing.Point(198, 492)
        Me.grp事業所状況.Size = New System.Drawing.Size(440, 302)
        Me.grp事業所状況.Text = "事業所状況"
        Me.grp事業所状況.Controls.Add(Me.zBase事業所状況_割合)
        Me.zBase事業所状況_割合.Name = "zBase事業所状況_割合"
        Me.zBase事業所状況_割合.Location = New System.Drawing.Point(6, 18)
        Me.zBase事業所状況_割合.Size = New System.Drawing.Size(300, 98)
        Me.grp事業所状況.Controls.Add(Me.lbl件数_報告完了)
        Me.lbl件数_報告完了.Name = "lbl件数_報告完了"
        Me.lbl件数_報告完了.Location = New System.Drawing.Point(312, 18)
        Me.lbl件数_報告完了.AutoSize = True
        Me.grp事業所状況.Controls.Add(Me.lbl件数_一部報告)
        Me.lbl件数_一部報告.Name = "lbl件数_一部報告"
        Me.lbl件数_一部報告.Location = New System.Drawing.Point(6, 120)
        Me.lbl件数_一部報告.AutoSize = True
        Me.grp事業所状況.Controls.Add(Me.lbl件数_未報告)
        Me.lbl件数_未報告.Name = "lbl件数_未報告"
        Me.lbl件数_未報告.Location = New System.Drawing.Point(102, 120)
        Me.lbl件数_未報告.AutoSize = True
        Me.grp事業所状況.Controls.Add(Me.Label23)
        Me.Label23.Name = "Label23"
        Me.Label23.Location = New System.Drawing.Point(198, 120)
        Me.Label23.AutoSize = True
        Me.Label23.Text = ""
        Me.grp事業所状況.Controls.Add(Me.Label22)
        Me.Label22.Name = "Label22"
        Me.Label22.Location = New System.Drawing.Point(294, 120)
        Me.Label22.AutoSize = True
        Me.Label22.Text = ""
        Me.grp事業所状況.Controls.Add(Me.Label17)
        Me.Label17.Name = "Label17"
        Me.Label17.Location = New System.Drawing.Point(6, 138)
        Me.Label17.AutoSize = True
        Me.Label17.Text = ""
        Me.zBase事業所状況_割合.Controls.Add(Me.lbl割合_報告完了)
        Me.lbl割合_報告完了.Name = "lbl割合_報告完了"
        Me.lbl割合_報告完了.Location = New System.Drawing.Point(198, 6)
        Me.lbl割合_報告完了.AutoSize = True
        Me.zBase事業所状況_割合.Controls.Add(Me.Label44)
        Me.Label44.Name = "Label44"
        Me.Label44.Location = New System.Drawing.Point(6, 24)
        Me.Label44.AutoSize = True
        Me.Label44.Text = ""
        Me.zBase事業所状況_割合.Controls.Add(Me.lbl割合_一部報告)
        Me.lbl割合_一部報告.Name = "lbl割合_一部報告"
        Me.lbl割合_一部報告.Location = New System.Drawing.Point(102, 24)
        Me.lbl割合_一部報告.AutoSize = True
        Me.zBase事業所状況_割合.Controls.Add(Me.Label38)
        Me.Label38.Name = "Label38"
        Me.Label38.Location = New System.Drawing.Point(198, 24)
        Me.Label38.AutoSize = True
        Me.Label38.Text = ""
        Me.zBase事業所状況_割合.Controls.Add(Me.lbl割合_未報告)
        Me.lbl割合_未報告.Name = "lbl割合_未報告"
        Me.lbl割合_未報告.Location = New System.Drawing.Point(6, 42)
        Me.lbl割合_未報告.AutoSize = True
        Me.zBase事業所状況_割合.Controls.Add(Me.Label40)
        Me.Label40.Name = "Label40"
        Me.Label40.Location = New System.Drawing.Point(102, 42)
        Me.Label40.AutoSize = True
        Me.Label40.Text = ""
        Me.zBase事業所状況_割合.Controls.Add(Me.panel色_未報告)
        Me.panel色_未報告.Name = "panel色_未報告"
        Me.panel色_未報告.Location = New System.Drawing.Point(198, 42)
        Me.panel色_未報告.Size = New System.Drawing.Size(12, 12)
        Me.panel色_未報告.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.zBase事業所状況_割合.Controls.Add(Me.Label19)
        Me.Label19.Name = "Label19"
        Me.Label19.Location = New System.Drawing.Point(6, 60)
        Me.Label19.AutoSize = True
        Me.Label19.Text = ""
        Me.zBase事業所状況_割合.Controls.Add(Me.panel色_一部報告)
        Me.panel色_一部報告.Name = "panel色_一部報告"
        Me.panel色_一部報告.Location = New System.Drawing.Point(102, 60)
        Me.panel色_一部報告.Size = New System.Drawing.Size(12, 12)
        Me.panel色_一部報告.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.zBase事業所状況_割合.Controls.Add(Me.Label21)
        Me.Label21.Name = "Label21"
        Me.Label21.Location = New System.Drawing.Point(120, 60)
        Me.Label21.AutoSize = True
        Me.Label21.Text = ""
        Me.zBase事業所状況_割合.Controls.Add(Me.Label20)
        Me.Label20.Name = "Label20"
        Me.Label20.Location = New System.Drawing.Point(6, 78)
        Me.Label20.AutoSize = True
        Me.Label20.Text = ""
        Me.zBase事業所状況_割合.Controls.Add(Me.panel色_報告完了)
        Me.panel色_報告完了.Name = "panel色_報告完了"
        Me.panel色_報告完了.Location = New System.Drawing.Point(102, 78)
        Me.panel色_報告完了.Size = New System.Drawing.Size(12, 12)
        Me.panel色_報告完了.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.grp事業所状況.Controls.Add(Me.My円グラフ_提供事業所実績報告確認状況)
        Me.My円グラフ_提供事業所実績報告確認状況.Name = "My円グラフ_提供事業所実績報告確認状況"
        Me.My円グラフ_提供事業所実績報告確認状況.Location = New System.Drawing.Point(102, 138)
        Me.My円グラフ_提供事業所実績報告確認状況.Size = New System.Drawing.Size(140, 140)
        Me.grp事業所状況.Controls.Add(Me.Label25)
        Me.Label25.Name = "Label25"
        Me.Label25.Location = New System.Drawing.Point(248, 138)
        Me.Label25.AutoSize = True
        Me.Label25.Text = ""
        Me.grp事業所状況.Controls.Add(Me.lbl全事業所数)
        Me.lbl全事業所数.Name = "lbl全事業所数"
        Me.lbl全事業所数.Location = New System.Drawing.Point(344, 138)
        Me.lbl全事業所数.AutoSize = True
        Me.grp事業所状況.Controls.Add(Me.Label94)
        Me.Label94.Name = "Label94"
        Me.Label94.Location = New System.Drawing.Point(6, 282)
        Me.Label94.AutoSize = True
        Me.Label94.Text = ""
        Me.grp事業所状況.Controls.Add(Me.lbl提供事業所実績報告確認状況)
        Me.lbl提供事業所実績報告確認状況.Name = "lbl提供事業所実績報告確認状況"
        Me.lbl提供事業所実績報告確認状況.Location = New System.Drawing.Point(102, 282)
        Me.lbl提供事業所実績報告確認状況.AutoSize = True
        Me.grp事業所状況.Controls.Add(Me.Label97)
        Me.Label97.Name = "Label97"
        Me.Label97.Location = New System.Drawing.Point(198, 282)
        Me.Label97.AutoSize = True
        Me.Label97.Text = ""
        Me.zBase統計情報.Controls.Add(Me.PictureBox1)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Location = New System.Drawing.Point(962, 654)
        Me.PictureBox1.Size = New System.Drawing.Size(1, 1)
        Me.zBase統計情報.Controls.Add(Me.lbl無効利用者コメント_統計情報)
        Me.lbl無効利用者コメント_統計情報.Name = "lbl無効利用者コメント_統計情報"
        Me.lbl無効利用者コメント_統計情報.Location = New System.Drawing.Point(6, 672)
        Me.lbl無効利用者コメント_統計情報.AutoSize = True
        Me.zBase設定現況.Controls.Add(Me.lbl無効利用者コメント_設定現況)
        Me.lbl無効利用者コメント_設定現況.Name = "lbl無効利用者コメント_設定現況"
        Me.lbl無効利用者コメント_設定現況.Location = New System.Drawing.Point(644, 492)
        Me.lbl無効利用者コメント_設定現況.AutoSize = True
        Me.Myサービス種類ボタン1.Name = "Myサービス種類ボタン1"
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1020, 667)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.ShowInTaskbar = False
        Me.Name = "f実績管理_TOP画面"
        Me.Text = "f実績管理_TOP画面"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

End Class
