<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f日常業務_サービス提供_通所日付別設定
    Inherits System.Windows.Forms.Form

    'Form は Dispose をオーバーライドしてコンポーネントの一覧をクリーンアップします。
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
        Me.components = New System.ComponentModel.Container()
        Me.btn本日のおたより入力 = New System.Windows.Forms.Button()
        Me.btn印刷 = New System.Windows.Forms.Button()
        Me.lbl対象日 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btn本日の終わり = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.view日付別利用者一覧 = New System.Windows.Forms.DataGridView()
        Me.利用者名 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.週間 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.予定 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.実績 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.出欠席 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.〆 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.お便り = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.開始終了時間 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.バイタル記録_体温 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.バイタル記録_血圧 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.バイタル記録_脈拍 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.バイタル記録_SpO2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.入浴記録 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.機能訓練記録 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.食事摂取記録_朝食 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.食事摂取記録_amおやつ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.食事摂取記録_昼食 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.食事摂取記録_pmおやつ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.食事摂取記録_夕食 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.食事摂取記録_水分 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.排泄記録_尿__便 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.加減算_送迎減算 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.加減算_入浴加算 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.加減算_機能訓練 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.加減算_グループ活動 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.加減算_理学療法士 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.加減算_リハマネ加算 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.加減算_短期集中リハ加算 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.加減算_認知症短期集中リハ加算 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.加減算_個別リハ加算 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.加減算_重度療養管理加算 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.加減算_訪問指導加算 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.加減算_栄養改善 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.加減算_口腔機能 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.加減算_運動器機能 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.加減算_複数サービス = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.加減算_若年性認知症 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.付帯サービス01 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.付帯サービス02 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.付帯サービス03 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.付帯サービス04 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.付帯サービス05 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.付帯サービス06 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.付帯サービス07 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.付帯サービス08 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.付帯サービス09 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.付帯サービス10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.zBase合計 = New System.Windows.Forms.Panel()
        Me.lbl画面別_対象XX件数 = New System.Windows.Forms.Label()
        Me.lbl表示件数 = New System.Windows.Forms.Label()
        Me.zBase列ヘッダ = New System.Windows.Forms.Panel()
        Me.btn本日の始まり = New System.Windows.Forms.Button()
        Me.cmb開始時間 = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lbl本日のおたより_未入力 = New System.Windows.Forms.Label()
        Me.btn本日の〆 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmb出欠席 = New System.Windows.Forms.ComboBox()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.lblガイドメッセージ = New System.Windows.Forms.Label()
        Me.btn通所リハ16 = New TelmeVik.MyButton()
        Me.MyBtn今日へ = New TelmeVik.MyImageボタン()
        Me.MyBtn翌日へ = New TelmeVik.MyImageボタン()
        Me.MyBtn前日へ = New TelmeVik.MyImageボタン()
        Me.date対象年月日 = New TelmeVik.MyDate()
        Me.btn認知通所72 = New TelmeVik.MyButton()
        Me.btn通所介護15 = New TelmeVik.MyButton()
        Me.MySelectYomi1 = New TelmeVik.MySelectYomi()
        Me.MyBtn居宅 = New TelmeVik.MyButton()
        Me.MyBtn予防 = New TelmeVik.MyButton()
        Me.My日付表示パネル1 = New TelmeVik.My日付表示パネル()
        Me.My利用者パネル1 = New TelmeVik.My利用者パネル()
        Me.btn保険外 = New TelmeVik.MyButton()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.view日付別利用者一覧, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.zBase合計.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn本日のおたより入力
        '
        Me.btn本日のおたより入力.Location = New System.Drawing.Point(736, 45)
        Me.btn本日のおたより入力.Name = "btn本日のおたより入力"
        Me.btn本日のおたより入力.Size = New System.Drawing.Size(112, 22)
        Me.btn本日のおたより入力.TabIndex = 542
        Me.btn本日のおたより入力.Tag = ""
        Me.btn本日のおたより入力.Text = "本日のお便り入力"
        Me.btn本日のおたより入力.UseVisualStyleBackColor = True
        '
        'btn印刷
        '
        Me.btn印刷.Location = New System.Drawing.Point(854, 45)
        Me.btn印刷.Name = "btn印刷"
        Me.btn印刷.Size = New System.Drawing.Size(112, 22)
        Me.btn印刷.TabIndex = 541
        Me.btn印刷.Tag = "印刷"
        Me.btn印刷.Text = "お便りノート印刷"
        Me.btn印刷.UseVisualStyleBackColor = True
        '
        'lbl対象日
        '
        Me.lbl対象日.AutoSize = True
        Me.lbl対象日.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.lbl対象日.Location = New System.Drawing.Point(417, 69)
        Me.lbl対象日.Name = "lbl対象日"
        Me.lbl対象日.Size = New System.Drawing.Size(41, 12)
        Me.lbl対象日.TabIndex = 473
        Me.lbl対象日.Text = "対象日"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Image = My.Resources.Resources.背景_4_日常業務
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(1020, 667)
        Me.PictureBox1.TabIndex = 556
        Me.PictureBox1.TabStop = False
        '
        'btn本日の終わり
        '
        Me.btn本日の終わり.Location = New System.Drawing.Point(27, 618)
        Me.btn本日の終わり.Name = "btn本日の終わり"
        Me.btn本日の終わり.Size = New System.Drawing.Size(112, 26)
        Me.btn本日の終わり.TabIndex = 628
        Me.btn本日の終わり.Tag = ""
        Me.btn本日の終わり.Text = "本日の終わり"
        Me.btn本日の終わり.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.view日付別利用者一覧)
        Me.Panel2.Controls.Add(Me.zBase合計)
        Me.Panel2.Controls.Add(Me.zBase列ヘッダ)
        Me.Panel2.Location = New System.Drawing.Point(27, 132)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(949, 445)
        Me.Panel2.TabIndex = 629
        '
        'view日付別利用者一覧
        '
        Me.view日付別利用者一覧.AllowUserToAddRows = False
        Me.view日付別利用者一覧.AllowUserToDeleteRows = False
        Me.view日付別利用者一覧.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.view日付別利用者一覧.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.利用者名, Me.週間, Me.予定, Me.実績, Me.出欠席, Me.〆, Me.お便り, Me.開始終了時間, Me.バイタル記録_体温, Me.バイタル記録_血圧, Me.バイタル記録_脈拍, Me.バイタル記録_SpO2, Me.入浴記録, Me.機能訓練記録, Me.食事摂取記録_朝食, Me.食事摂取記録_amおやつ, Me.食事摂取記録_昼食, Me.食事摂取記録_pmおやつ, Me.食事摂取記録_夕食, Me.食事摂取記録_水分, Me.排泄記録_尿__便, Me.加減算_送迎減算, Me.加減算_入浴加算, Me.加減算_機能訓練, Me.加減算_グループ活動, Me.加減算_理学療法士, Me.加減算_リハマネ加算, Me.加減算_短期集中リハ加算, Me.加減算_認知症短期集中リハ加算, Me.加減算_個別リハ加算, Me.加減算_重度療養管理加算, Me.加減算_訪問指導加算, Me.加減算_栄養改善, Me.加減算_口腔機能, Me.加減算_運動器機能, Me.加減算_複数サービス, Me.加減算_若年性認知症, Me.付帯サービス01, Me.付帯サービス02, Me.付帯サービス03, Me.付帯サービス04, Me.付帯サービス05, Me.付帯サービス06, Me.付帯サービス07, Me.付帯サービス08, Me.付帯サービス09, Me.付帯サービス10})
        Me.view日付別利用者一覧.Dock = System.Windows.Forms.DockStyle.Fill
        Me.view日付別利用者一覧.Location = New System.Drawing.Point(0, 43)
        Me.view日付別利用者一覧.Name = "view日付別利用者一覧"
        Me.view日付別利用者一覧.RowTemplate.Height = 21
        Me.view日付別利用者一覧.Size = New System.Drawing.Size(949, 377)
        Me.view日付別利用者一覧.TabIndex = 0
        '
        '利用者名
        '
        Me.利用者名.Frozen = True
        Me.利用者名.HeaderText = "利用者名"
        Me.利用者名.Name = "利用者名"
        Me.利用者名.ReadOnly = True
        '
        '週間
        '
        Me.週間.Frozen = True
        Me.週間.HeaderText = "週間"
        Me.週間.Name = "週間"
        Me.週間.ReadOnly = True
        '
        '予定
        '
        Me.予定.Frozen = True
        Me.予定.HeaderText = "予定"
        Me.予定.Name = "予定"
        Me.予定.ReadOnly = True
        '
        '実績
        '
        Me.実績.Frozen = True
        Me.実績.HeaderText = "実績"
        Me.実績.Name = "実績"
        Me.実績.ReadOnly = True
        '
        '出欠席
        '
        Me.出欠席.Frozen = True
        Me.出欠席.HeaderText = "出欠席"
        Me.出欠席.Name = "出欠席"
        Me.出欠席.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        '〆
        '
        Me.〆.Frozen = True
        Me.〆.HeaderText = "〆"
        Me.〆.Name = "〆"
        Me.〆.ReadOnly = True
        '
        'お便り
        '
        Me.お便り.Frozen = True
        Me.お便り.HeaderText = "お便り"
        Me.お便り.Name = "お便り"
        Me.お便り.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.お便り.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        '開始終了時間
        '
        Me.開始終了時間.Frozen = True
        Me.開始終了時間.HeaderText = "開始終了時間"
        Me.開始終了時間.Name = "開始終了時間"
        Me.開始終了時間.ReadOnly = True
        '
        'バイタル記録_体温
        '
        Me.バイタル記録_体温.HeaderText = "体温"
        Me.バイタル記録_体温.Name = "バイタル記録_体温"
        '
        'バイタル記録_血圧
        '
        Me.バイタル記録_血圧.HeaderText = "血圧"
        Me.バイタル記録_血圧.Name = "バイタル記録_血圧"
        '
        'バイタル記録_脈拍
        '
        Me.バイタル記録_脈拍.HeaderText = "脈拍"
        Me.バイタル記録_脈拍.Name = "バイタル記録_脈拍"
        '
        'バイタル記録_SpO2
        '
        Me.バイタル記録_SpO2.HeaderText = "SpO2"
        Me.バイタル記録_SpO2.Name = "バイタル記録_SpO2"
        '
        '入浴記録
        '
        Me.入浴記録.HeaderText = "入浴"
        Me.入浴記録.Name = "入浴記録"
        Me.入浴記録.ReadOnly = True
        '
        '機能訓練記録
        '
        Me.機能訓練記録.HeaderText = "機能訓練"
        Me.機能訓練記録.Name = "機能訓練記録"
        Me.機能訓練記録.ReadOnly = True
        '
        '食事摂取記録_朝食
        '
        Me.食事摂取記録_朝食.HeaderText = "朝食"
        Me.食事摂取記録_朝食.Name = "食事摂取記録_朝食"
        '
        '食事摂取記録_amおやつ
        '
        Me.食事摂取記録_amおやつ.HeaderText = "amおやつ"
        Me.食事摂取記録_amおやつ.Name = "食事摂取記録_amおやつ"
        '
        '食事摂取記録_昼食
        '
        Me.食事摂取記録_昼食.HeaderText = "昼食"
        Me.食事摂取記録_昼食.Name = "食事摂取記録_昼食"
        '
        '食事摂取記録_pmおやつ
        '
        Me.食事摂取記録_pmおやつ.HeaderText = "pmおやつ"
        Me.食事摂取記録_pmおやつ.Name = "食事摂取記録_pmおやつ"
        '
        '食事摂取記録_夕食
        '
        Me.食事摂取記録_夕食.HeaderText = "夕食"
        Me.食事摂取記録_夕食.Name = "食事摂取記録_夕食"
        '
        '食事摂取記録_水分
        '
        Me.食事摂取記録_水分.HeaderText = "水分"
        Me.食事摂取記録_水分.Name = "食事摂取記録_水分"
        '
        '排泄記録_尿__便
        '
        Me.排泄記録_尿__便.HeaderText = "尿・便"
        Me.排泄記録_尿__便.Name = "排泄記録_尿__便"
        '
        '加減算_送迎減算
        '
        Me.加減算_送迎減算.HeaderText = "送迎減算"
        Me.加減算_送迎減算.Name = "加減算_送迎減算"
        '
        '加減算_入浴加算
        '
        Me.加減算_入浴加算.HeaderText = "入浴加算"
        Me.加減算_入浴加算.Name = "加減算_入浴加算"
        '
        '加減算_機能訓練
        '
        Me.加減算_機能訓練.HeaderText = "機能訓練"
        Me.加減算_機能訓練.Name = "加減算_機能訓練"
        '
        '加減算_グループ活動
        '
        Me.加減算_グループ活動.HeaderText = "グループ活動"
        Me.加減算_グループ活動.Name = "加減算_グループ活動"
        '
        '加減算_理学療法士
        '
        Me.加減算_理学療法士.HeaderText = "理学療法士"
        Me.加減算_理学療法士.Name = "加減算_理学療法士"
        '
        '加減算_リハマネ加算
        '
        Me.加減算_リハマネ加算.HeaderText = "リハマネ加算"
        Me.加減算_リハマネ加算.Name = "加減算_リハマネ加算"
        '
        '加減算_短期集中リハ加算
        '
        Me.加減算_短期集中リハ加算.HeaderText = "短期集中リハ"
        Me.加減算_短期集中リハ加算.Name = "加減算_短期集中リハ加算"
        '
        '加減算_認知症短期集中リハ加算
        '
        Me.加減算_認知症短期集中リハ加算.HeaderText = "認知症集中リハ"
        Me.加減算_認知症短期集中リハ加算.Name = "加減算_認知症短期集中リハ加算"
        '
        '加減算_個別リハ加算
        '
        Me.加減算_個別リハ加算.HeaderText = "個別リハ"
        Me.加減算_個別リハ加算.Name = "加減算_個別リハ加算"
        '
        '加減算_重度療養管理加算
        '
        Me.加減算_重度療養管理加算.HeaderText = "重度療養管理"
        Me.加減算_重度療養管理加算.Name = "加減算_重度療養管理加算"
        '
        '加減算_訪問指導加算
        '
        Me.加減算_訪問指導加算.HeaderText = "訪問指導加算"
        Me.加減算_訪問指導加算.Name = "加減算_訪問指導加算"
        '
        '加減算_栄養改善
        '
        Me.加減算_栄養改善.HeaderText = "栄養改善"
        Me.加減算_栄養改善.Name = "加減算_栄養改善"
        '
        '加減算_口腔機能
        '
        Me.加減算_口腔機能.HeaderText = "口腔機能"
        Me.加減算_口腔機能.Name = "加減算_口腔機能"
        '
        '加減算_運動器機能
        '
        Me.加減算_運動器機能.HeaderText = "運動器機能"
        Me.加減算_運動器機能.Name = "加減算_運動器機能"
        '
        '加減算_複数サービス
        '
        Me.加減算_複数サービス.HeaderText = "複数サービス"
        Me.加減算_複数サービス.Name = "加減算_複数サービス"
        '
        '加減算_若年性認知症
        '
        Me.加減算_若年性認知症.HeaderText = "若年性認知症"
        Me.加減算_若年性認知症.Name = "加減算_若年性認知症"
        '
        '付帯サービス01
        '
        Me.付帯サービス01.HeaderText = "付帯サービス01"
        Me.付帯サービス01.Name = "付帯サービス01"
        '
        '付帯サービス02
        '
        Me.付帯サービス02.HeaderText = "付帯サービス02"
        Me.付帯サービス02.Name = "付帯サービス02"
        '
        '付帯サービス03
        '
        Me.付帯サービス03.HeaderText = "付帯サービス03"
        Me.付帯サービス03.Name = "付帯サービス03"
        '
        '付帯サービス04
        '
        Me.付帯サービス04.HeaderText = "付帯サービス04"
        Me.付帯サービス04.Name = "付帯サービス04"
        '
        '付帯サービス05
        '
        Me.付帯サービス05.HeaderText = "付帯サービス05"
        Me.付帯サービス05.Name = "付帯サービス05"
        '
        '付帯サービス06
        '
        Me.付帯サービス06.HeaderText = "付帯サービス06"
        Me.付帯サービス06.Name = "付帯サービス06"
        '
        '付帯サービス07
        '
        Me.付帯サービス07.HeaderText = "付帯サービス07"
        Me.付帯サービス07.Name = "付帯サービス07"
        '
        '付帯サービス08
        '
        Me.付帯サービス08.HeaderText = "付帯サービス08"
        Me.付帯サービス08.Name = "付帯サービス08"
        '
        '付帯サービス09
        '
        Me.付帯サービス09.HeaderText = "付帯サービス09"
        Me.付帯サービス09.Name = "付帯サービス09"
        '
        '付帯サービス10
        '
        Me.付帯サービス10.HeaderText = "付帯サービス10"
        Me.付帯サービス10.Name = "付帯サービス10"
        '
        'zBase合計
        '
        Me.zBase合計.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.zBase合計.Controls.Add(Me.lbl画面別_対象XX件数)
        Me.zBase合計.Controls.Add(Me.lbl表示件数)
        Me.zBase合計.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.zBase合計.Location = New System.Drawing.Point(0, 420)
        Me.zBase合計.Name = "zBase合計"
        Me.zBase合計.Size = New System.Drawing.Size(949, 25)
        Me.zBase合計.TabIndex = 1
        '
        'lbl画面別_対象XX件数
        '
        Me.lbl画面別_対象XX件数.AutoSize = True
        Me.lbl画面別_対象XX件数.Location = New System.Drawing.Point(97, 6)
        Me.lbl画面別_対象XX件数.Name = "lbl画面別_対象XX件数"
        Me.lbl画面別_対象XX件数.Size = New System.Drawing.Size(63, 12)
        Me.lbl画面別_対象XX件数.TabIndex = 1
        Me.lbl画面別_対象XX件数.Text = "対象 XX 名"
        '
        'lbl表示件数
        '
        Me.lbl表示件数.AutoSize = True
        Me.lbl表示件数.Location = New System.Drawing.Point(17, 6)
        Me.lbl表示件数.Name = "lbl表示件数"
        Me.lbl表示件数.Size = New System.Drawing.Size(51, 12)
        Me.lbl表示件数.TabIndex = 0
        Me.lbl表示件数.Text = "全 XX 名"
        '
        'zBase列ヘッダ
        '
        Me.zBase列ヘッダ.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.zBase列ヘッダ.Dock = System.Windows.Forms.DockStyle.Top
        Me.zBase列ヘッダ.Location = New System.Drawing.Point(0, 0)
        Me.zBase列ヘッダ.Name = "zBase列ヘッダ"
        Me.zBase列ヘッダ.Size = New System.Drawing.Size(949, 43)
        Me.zBase列ヘッダ.TabIndex = 0
        '
        'btn本日の始まり
        '
        Me.btn本日の始まり.Location = New System.Drawing.Point(27, 586)
        Me.btn本日の始まり.Name = "btn本日の始まり"
        Me.btn本日の始まり.Size = New System.Drawing.Size(112, 26)
        Me.btn本日の始まり.TabIndex = 630
        Me.btn本日の始まり.Tag = ""
        Me.btn本日の始まり.Text = "本日の始まり"
        Me.btn本日の始まり.UseVisualStyleBackColor = True
        '
        'cmb開始時間
        '
        Me.cmb開始時間.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb開始時間.FormattingEnabled = True
        Me.cmb開始時間.Location = New System.Drawing.Point(442, 106)
        Me.cmb開始時間.Name = "cmb開始時間"
        Me.cmb開始時間.Size = New System.Drawing.Size(75, 20)
        Me.cmb開始時間.TabIndex = 631
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(383, 110)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(59, 12)
        Me.Label1.TabIndex = 632
        Me.Label1.Text = "開始時間："
        '
        'lbl本日のおたより_未入力
        '
        Me.lbl本日のおたより_未入力.AutoSize = True
        Me.lbl本日のおたより_未入力.ForeColor = System.Drawing.Color.Red
        Me.lbl本日のおたより_未入力.Location = New System.Drawing.Point(764, 73)
        Me.lbl本日のおたより_未入力.Name = "lbl本日のおたより_未入力"
        Me.lbl本日のおたより_未入力.Size = New System.Drawing.Size(41, 12)
        Me.lbl本日のおたより_未入力.TabIndex = 633
        Me.lbl本日のおたより_未入力.Text = "未入力"
        '
        'btn本日の〆
        '
        Me.btn本日の〆.Location = New System.Drawing.Point(864, 598)
        Me.btn本日の〆.Name = "btn本日の〆"
        Me.btn本日の〆.Size = New System.Drawing.Size(112, 26)
        Me.btn本日の〆.TabIndex = 634
        Me.btn本日の〆.Tag = ""
        Me.btn本日の〆.Text = "本日の〆"
        Me.btn本日の〆.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(550, 110)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(47, 12)
        Me.Label2.TabIndex = 636
        Me.Label2.Text = "出欠席："
        '
        'cmb出欠席
        '
        Me.cmb出欠席.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb出欠席.FormattingEnabled = True
        Me.cmb出欠席.Location = New System.Drawing.Point(597, 106)
        Me.cmb出欠席.Name = "cmb出欠席"
        Me.cmb出欠席.Size = New System.Drawing.Size(75, 20)
        Me.cmb出欠席.TabIndex = 635
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(160, 632)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(168, 12)
        Me.LinkLabel1.TabIndex = 642
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "出欠席の見方・使い方はこちらから"
        '
        'lblガイドメッセージ
        '
        Me.lblガイドメッセージ.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(96, Byte), Integer))
        Me.lblガイドメッセージ.Location = New System.Drawing.Point(346, 632)
        Me.lblガイドメッセージ.Name = "lblガイドメッセージ"
        Me.lblガイドメッセージ.Size = New System.Drawing.Size(630, 12)
        Me.lblガイドメッセージ.TabIndex = 643
        Me.lblガイドメッセージ.Text = "※ 「本日の〆」を行うことで取消し、時間の変更、入浴加算の算定を実績スケジュールに更新します。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.lblガイドメッセージ.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btn通所リハ16
        '
        Me.btn通所リハ16._MyIs選択中ダブルクリック不可 = False
        Me.btn通所リハ16._MyIs選択状態 = False
        Me.btn通所リハ16._Myツールチップ = ""
        Me.btn通所リハ16._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn通所リハ16._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn通所リハ16._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn通所リハ16._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn通所リハ16._Myボタンタイプ = TelmeVik.en.ButtonType.選択固定_ボタン動作
        Me.btn通所リハ16._My文字列 = "通所リハ"
        Me.btn通所リハ16._My文字列フォント = Nothing
        Me.btn通所リハ16._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.btn通所リハ16._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn通所リハ16._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn通所リハ16._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn通所リハ16._My無効_表面色 = System.Drawing.Color.White
        Me.btn通所リハ16._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(162, Byte), Integer))
        Me.btn通所リハ16._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btn通所リハ16._My通常_文字色 = System.Drawing.Color.Black
        Me.btn通所リハ16._My通常_表面色 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.btn通所リハ16._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn通所リハ16._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn通所リハ16._My選択中_文字色 = System.Drawing.Color.White
        Me.btn通所リハ16._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn通所リハ16.Location = New System.Drawing.Point(857, 104)
        Me.btn通所リハ16.Name = "btn通所リハ16"
        Me.btn通所リハ16.Size = New System.Drawing.Size(56, 18)
        Me.btn通所リハ16.TabIndex = 644
        '
        'MyBtn今日へ
        '
        Me.MyBtn今日へ._MyIs選択状態 = False
        Me.MyBtn今日へ._MyToolTip = "本日へ移動"
        Me.MyBtn今日へ._Myイメージ_クリック = My.Resources.Resources.today_click
        Me.MyBtn今日へ._Myイメージ_フォーカス = My.Resources.Resources.today_mo
        Me.MyBtn今日へ._Myイメージ_無効 = My.Resources.Resources.today
        Me.MyBtn今日へ._Myイメージ_通常 = My.Resources.Resources.today
        Me.MyBtn今日へ._Myイメージ_選択 = My.Resources.Resources.today_click
        Me.MyBtn今日へ._Myボタンタイプ = TelmeVik.en.ButtonType.コマンド_ボタン動作
        Me.MyBtn今日へ._Myボタン現在状態 = TelmeVik.en.ボタン_表示状態.通常
        Me.MyBtn今日へ._My文字列 = Nothing
        Me.MyBtn今日へ.Location = New System.Drawing.Point(622, 67)
        Me.MyBtn今日へ.Name = "MyBtn今日へ"
        Me.MyBtn今日へ.Size = New System.Drawing.Size(61, 17)
        Me.MyBtn今日へ.TabIndex = 641
        '
        'MyBtn翌日へ
        '
        Me.MyBtn翌日へ._MyIs選択状態 = False
        Me.MyBtn翌日へ._MyToolTip = "翌日へ移動"
        Me.MyBtn翌日へ._Myイメージ_クリック = My.Resources.Resources.susumu_click
        Me.MyBtn翌日へ._Myイメージ_フォーカス = My.Resources.Resources.susumu_mo
        Me.MyBtn翌日へ._Myイメージ_無効 = My.Resources.Resources.susumu
        Me.MyBtn翌日へ._Myイメージ_通常 = My.Resources.Resources.susumu
        Me.MyBtn翌日へ._Myイメージ_選択 = My.Resources.Resources.susumu_click
        Me.MyBtn翌日へ._Myボタンタイプ = TelmeVik.en.ButtonType.コマンド_ボタン動作
        Me.MyBtn翌日へ._Myボタン現在状態 = TelmeVik.en.ボタン_表示状態.通常
        Me.MyBtn翌日へ._My文字列 = Nothing
        Me.MyBtn翌日へ.Location = New System.Drawing.Point(688, 67)
        Me.MyBtn翌日へ.Name = "MyBtn翌日へ"
        Me.MyBtn翌日へ.Size = New System.Drawing.Size(23, 16)
        Me.MyBtn翌日へ.TabIndex = 640
        '
        'MyBtn前日へ
        '
        Me.MyBtn前日へ._MyIs選択状態 = False
        Me.MyBtn前日へ._MyToolTip = "前日へ移動"
        Me.MyBtn前日へ._Myイメージ_クリック = My.Resources.Resources.modoru_click
        Me.MyBtn前日へ._Myイメージ_フォーカス = My.Resources.Resources.modoru_mo
        Me.MyBtn前日へ._Myイメージ_無効 = My.Resources.Resources.modoru
        Me.MyBtn前日へ._Myイメージ_通常 = My.Resources.Resources.modoru
        Me.MyBtn前日へ._Myイメージ_選択 = My.Resources.Resources.modoru_click
        Me.MyBtn前日へ._Myボタンタイプ = TelmeVik.en.ButtonType.コマンド_ボタン動作
        Me.MyBtn前日へ._Myボタン現在状態 = TelmeVik.en.ボタン_表示状態.通常
        Me.MyBtn前日へ._My文字列 = Nothing
        Me.MyBtn前日へ.Location = New System.Drawing.Point(594, 67)
        Me.MyBtn前日へ.Name = "MyBtn前日へ"
        Me.MyBtn前日へ.Size = New System.Drawing.Size(23, 16)
        Me.MyBtn前日へ.TabIndex = 639
        '
        'date対象年月日
        '
        Me.date対象年月日._MyIsReadOnly = False
        Me.date対象年月日._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.date対象年月日._MyIsボタン表示 = True
        Me.date対象年月日._My日付 = New Date(CType(0, Long))
        Me.date対象年月日.BackColor = System.Drawing.Color.White
        Me.date対象年月日.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.date対象年月日.Location = New System.Drawing.Point(459, 65)
        Me.date対象年月日.Name = "date対象年月日"
        Me.date対象年月日.Size = New System.Drawing.Size(128, 19)
        Me.date対象年月日.TabIndex = 474
        Me.date対象年月日.Tag = ""
        '
        'btn認知通所72
        '
        Me.btn認知通所72._MyIs選択中ダブルクリック不可 = False
        Me.btn認知通所72._MyIs選択状態 = False
        Me.btn認知通所72._Myツールチップ = ""
        Me.btn認知通所72._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn認知通所72._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn認知通所72._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn認知通所72._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn認知通所72._Myボタンタイプ = TelmeVik.en.ButtonType.選択固定_ボタン動作
        Me.btn認知通所72._My文字列 = "認知通所"
        Me.btn認知通所72._My文字列フォント = Nothing
        Me.btn認知通所72._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.btn認知通所72._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn認知通所72._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn認知通所72._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn認知通所72._My無効_表面色 = System.Drawing.Color.White
        Me.btn認知通所72._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(143, Byte), Integer), CType(CType(143, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.btn認知通所72._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btn認知通所72._My通常_文字色 = System.Drawing.Color.Black
        Me.btn認知通所72._My通常_表面色 = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btn認知通所72._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn認知通所72._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn認知通所72._My選択中_文字色 = System.Drawing.Color.White
        Me.btn認知通所72._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn認知通所72.Location = New System.Drawing.Point(794, 104)
        Me.btn認知通所72.Name = "btn認知通所72"
        Me.btn認知通所72.Size = New System.Drawing.Size(56, 18)
        Me.btn認知通所72.TabIndex = 638
        '
        'btn通所介護15
        '
        Me.btn通所介護15._MyIs選択中ダブルクリック不可 = False
        Me.btn通所介護15._MyIs選択状態 = False
        Me.btn通所介護15._Myツールチップ = ""
        Me.btn通所介護15._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn通所介護15._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn通所介護15._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn通所介護15._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn通所介護15._Myボタンタイプ = TelmeVik.en.ButtonType.選択固定_ボタン動作
        Me.btn通所介護15._My文字列 = "通所介護"
        Me.btn通所介護15._My文字列フォント = Nothing
        Me.btn通所介護15._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.btn通所介護15._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn通所介護15._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn通所介護15._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn通所介護15._My無効_表面色 = System.Drawing.Color.White
        Me.btn通所介護15._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(143, Byte), Integer), CType(CType(143, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.btn通所介護15._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btn通所介護15._My通常_文字色 = System.Drawing.Color.Black
        Me.btn通所介護15._My通常_表面色 = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btn通所介護15._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn通所介護15._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn通所介護15._My選択中_文字色 = System.Drawing.Color.White
        Me.btn通所介護15._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn通所介護15.Location = New System.Drawing.Point(731, 104)
        Me.btn通所介護15.Name = "btn通所介護15"
        Me.btn通所介護15.Size = New System.Drawing.Size(56, 18)
        Me.btn通所介護15.TabIndex = 637
        '
        'MySelectYomi1
        '
        Me.MySelectYomi1.Location = New System.Drawing.Point(27, 107)
        Me.MySelectYomi1.Name = "MySelectYomi1"
        Me.MySelectYomi1.Size = New System.Drawing.Size(223, 19)
        Me.MySelectYomi1.TabIndex = 626
        '
        'MyBtn居宅
        '
        Me.MyBtn居宅._MyIs選択中ダブルクリック不可 = False
        Me.MyBtn居宅._MyIs選択状態 = False
        Me.MyBtn居宅._Myツールチップ = ""
        Me.MyBtn居宅._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyBtn居宅._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyBtn居宅._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.MyBtn居宅._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.MyBtn居宅._Myボタンタイプ = TelmeVik.en.ButtonType.トグル_ボタン動作
        Me.MyBtn居宅._My文字列 = "居宅"
        Me.MyBtn居宅._My文字列フォント = Nothing
        Me.MyBtn居宅._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.MyBtn居宅._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyBtn居宅._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyBtn居宅._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.MyBtn居宅._My無効_表面色 = System.Drawing.Color.White
        Me.MyBtn居宅._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyBtn居宅._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyBtn居宅._My通常_文字色 = System.Drawing.Color.Black
        Me.MyBtn居宅._My通常_表面色 = System.Drawing.Color.White
        Me.MyBtn居宅._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyBtn居宅._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MyBtn居宅._My選択中_文字色 = System.Drawing.Color.White
        Me.MyBtn居宅._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MyBtn居宅.Location = New System.Drawing.Point(260, 106)
        Me.MyBtn居宅.Name = "MyBtn居宅"
        Me.MyBtn居宅.Size = New System.Drawing.Size(51, 20)
        Me.MyBtn居宅.TabIndex = 363
        Me.MyBtn居宅.Tag = "居宅ボタン"
        '
        'MyBtn予防
        '
        Me.MyBtn予防._MyIs選択中ダブルクリック不可 = False
        Me.MyBtn予防._MyIs選択状態 = False
        Me.MyBtn予防._Myツールチップ = ""
        Me.MyBtn予防._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyBtn予防._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyBtn予防._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.MyBtn予防._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.MyBtn予防._Myボタンタイプ = TelmeVik.en.ButtonType.トグル_ボタン動作
        Me.MyBtn予防._My文字列 = "予防"
        Me.MyBtn予防._My文字列フォント = Nothing
        Me.MyBtn予防._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.MyBtn予防._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyBtn予防._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyBtn予防._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.MyBtn予防._My無効_表面色 = System.Drawing.Color.White
        Me.MyBtn予防._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyBtn予防._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyBtn予防._My通常_文字色 = System.Drawing.Color.Black
        Me.MyBtn予防._My通常_表面色 = System.Drawing.Color.White
        Me.MyBtn予防._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyBtn予防._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MyBtn予防._My選択中_文字色 = System.Drawing.Color.White
        Me.MyBtn予防._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MyBtn予防.Location = New System.Drawing.Point(312, 106)
        Me.MyBtn予防.Name = "MyBtn予防"
        Me.MyBtn予防.Size = New System.Drawing.Size(51, 20)
        Me.MyBtn予防.TabIndex = 364
        Me.MyBtn予防.Tag = "予防ボタン"
        '
        'My日付表示パネル1
        '
        Me.My日付表示パネル1._MyMajorNo = TelmeVik.en.タブボタン_番号.日常業務
        Me.My日付表示パネル1._My日付 = New Date(2012, 4, 30, 22, 20, 57, 282)
        Me.My日付表示パネル1._My日付情報_表示 = True
        Me.My日付表示パネル1._My表示パターン = TelmeVik.My日付表示パネル.en日付表示パネル_表示パターン.年月日_曜日
        Me.My日付表示パネル1.Location = New System.Drawing.Point(18, 45)
        Me.My日付表示パネル1.Name = "My日付表示パネル1"
        Me.My日付表示パネル1.Size = New System.Drawing.Size(712, 56)
        Me.My日付表示パネル1.TabIndex = 475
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
        Me.My利用者パネル1.TabIndex = 625
        '
        'btn保険外
        '
        Me.btn保険外._MyIs選択中ダブルクリック不可 = False
        Me.btn保険外._MyIs選択状態 = False
        Me.btn保険外._Myツールチップ = ""
        Me.btn保険外._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn保険外._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn保険外._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn保険外._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn保険外._Myボタンタイプ = TelmeVik.en.ButtonType.選択固定_ボタン動作
        Me.btn保険外._My文字列 = "保険外"
        Me.btn保険外._My文字列フォント = Nothing
        Me.btn保険外._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.btn保険外._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn保険外._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn保険外._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn保険外._My無効_表面色 = System.Drawing.Color.White
        Me.btn保険外._My通常_右下枠色 = System.Drawing.Color.Gray
        Me.btn保険外._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.btn保険外._My通常_文字色 = System.Drawing.Color.Black
        Me.btn保険外._My通常_表面色 = System.Drawing.Color.White
        Me.btn保険外._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn保険外._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn保険外._My選択中_文字色 = System.Drawing.Color.White
        Me.btn保険外._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn保険外.Location = New System.Drawing.Point(920, 104)
        Me.btn保険外.Name = "btn種類_99"
        Me.btn保険外.Size = New System.Drawing.Size(56, 18)
        Me.btn保険外.TabIndex = 645
        '
        'f日常業務_サービス提供_通所日付別設定
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1020, 667)
        Me.Controls.Add(Me.btn保険外)
        Me.Controls.Add(Me.btn通所リハ16)
        Me.Controls.Add(Me.lblガイドメッセージ)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.MyBtn今日へ)
        Me.Controls.Add(Me.MyBtn翌日へ)
        Me.Controls.Add(Me.MyBtn前日へ)
        Me.Controls.Add(Me.date対象年月日)
        Me.Controls.Add(Me.btn認知通所72)
        Me.Controls.Add(Me.btn通所介護15)
        Me.Controls.Add(Me.cmb開始時間)
        Me.Controls.Add(Me.cmb出欠席)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btn本日の〆)
        Me.Controls.Add(Me.lbl本日のおたより_未入力)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btn本日の始まり)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.btn本日の終わり)
        Me.Controls.Add(Me.MySelectYomi1)
        Me.Controls.Add(Me.lbl対象日)
        Me.Controls.Add(Me.MyBtn居宅)
        Me.Controls.Add(Me.MyBtn予防)
        Me.Controls.Add(Me.btn本日のおたより入力)
        Me.Controls.Add(Me.btn印刷)
        Me.Controls.Add(Me.My日付表示パネル1)
        Me.Controls.Add(Me.My利用者パネル1)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "f日常業務_サービス提供_通所日付別設定"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "fケア実績_一覧"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.view日付別利用者一覧, System.ComponentModel.ISupportInitialize).EndInit()
        Me.zBase合計.ResumeLayout(False)
        Me.zBase合計.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MyBtn予防 As TelmeVik.MyButton
    Friend WithEvents MyBtn居宅 As TelmeVik.MyButton
    Friend WithEvents date対象年月日 As TelmeVik.MyDate
    Friend WithEvents btn本日のおたより入力 As System.Windows.Forms.Button
    Friend WithEvents btn印刷 As System.Windows.Forms.Button
    Friend WithEvents lbl対象日 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents My日付表示パネル1 As TelmeVik.My日付表示パネル
    Friend WithEvents My利用者パネル1 As TelmeVik.My利用者パネル
    Friend WithEvents MySelectYomi1 As TelmeVik.MySelectYomi
    Friend WithEvents btn本日の終わり As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents view日付別利用者一覧 As System.Windows.Forms.DataGridView
    Friend WithEvents zBase合計 As System.Windows.Forms.Panel
    Friend WithEvents lbl表示件数 As System.Windows.Forms.Label
    Friend WithEvents zBase列ヘッダ As System.Windows.Forms.Panel
    Friend WithEvents btn本日の始まり As System.Windows.Forms.Button
    Friend WithEvents lbl画面別_対象XX件数 As System.Windows.Forms.Label
    Friend WithEvents cmb開始時間 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lbl本日のおたより_未入力 As System.Windows.Forms.Label
    Friend WithEvents btn本日の〆 As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmb出欠席 As System.Windows.Forms.ComboBox
    Friend WithEvents btn認知通所72 As TelmeVik.MyButton
    Friend WithEvents btn通所介護15 As TelmeVik.MyButton
    Friend WithEvents MyBtn前日へ As TelmeVik.MyImageボタン
    Friend WithEvents MyBtn翌日へ As TelmeVik.MyImageボタン
    Friend WithEvents MyBtn今日へ As TelmeVik.MyImageボタン
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents lblガイドメッセージ As System.Windows.Forms.Label
    Friend WithEvents btn通所リハ16 As TelmeVik.MyButton
    Friend WithEvents 利用者名 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 週間 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 予定 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 実績 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 出欠席 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 〆 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents お便り As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 開始終了時間 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents バイタル記録_体温 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents バイタル記録_血圧 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents バイタル記録_脈拍 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents バイタル記録_SpO2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 入浴記録 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 機能訓練記録 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 食事摂取記録_朝食 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 食事摂取記録_amおやつ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 食事摂取記録_昼食 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 食事摂取記録_pmおやつ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 食事摂取記録_夕食 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 食事摂取記録_水分 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 排泄記録_尿__便 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 加減算_送迎減算 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 加減算_入浴加算 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 加減算_機能訓練 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 加減算_グループ活動 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 加減算_理学療法士 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 加減算_リハマネ加算 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 加減算_短期集中リハ加算 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 加減算_認知症短期集中リハ加算 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 加減算_個別リハ加算 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 加減算_重度療養管理加算 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 加減算_訪問指導加算 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 加減算_栄養改善 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 加減算_口腔機能 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 加減算_運動器機能 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 加減算_複数サービス As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 加減算_若年性認知症 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 付帯サービス01 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 付帯サービス02 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 付帯サービス03 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 付帯サービス04 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 付帯サービス05 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 付帯サービス06 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 付帯サービス07 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 付帯サービス08 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 付帯サービス09 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 付帯サービス10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btn保険外 As TelmeVik.MyButton
End Class
