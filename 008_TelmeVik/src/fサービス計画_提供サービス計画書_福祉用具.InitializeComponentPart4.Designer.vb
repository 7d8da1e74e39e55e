Partial Class fサービス計画_提供サービス計画書_福祉用具
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fサービス計画_提供サービス計画書_福祉用具))
        '
        'pnl課題目標_課題
        '
        Me.pnl課題目標_課題.Size = New System.Drawing.Size(302, 40)
        Me.pnl課題目標_課題.TabIndex = 31
        Me.pnl課題目標_課題.Text = "生活全般の解決すべき課題・ニーズ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(福祉用具が必要な理由)"
        Me.pnl課題目標_課題.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn課題目標_上へ移動
        '
        Me.btn課題目標_上へ移動.Location = New System.Drawing.Point(697, 22)
        Me.btn課題目標_上へ移動.Name = "btn課題目標_上へ移動"
        Me.btn課題目標_上へ移動.Size = New System.Drawing.Size(74, 22)
        Me.btn課題目標_上へ移動.TabIndex = 24
        Me.btn課題目標_上へ移動.Text = "上へ移動"
        Me.btn課題目標_上へ移動.UseVisualStyleBackColor = True
        '
        'btn課題目標_下へ移動
        '
        Me.btn課題目標_下へ移動.Location = New System.Drawing.Point(777, 22)
        Me.btn課題目標_下へ移動.Name = "btn課題目標_下へ移動"
        Me.btn課題目標_下へ移動.Size = New System.Drawing.Size(74, 22)
        Me.btn課題目標_下へ移動.TabIndex = 25
        Me.btn課題目標_下へ移動.Text = "下へ移動"
        Me.btn課題目標_下へ移動.UseVisualStyleBackColor = True
        '
        'btn課題目標_行削除
        '
        Me.btn課題目標_行削除.Location = New System.Drawing.Point(857, 22)
        Me.btn課題目標_行削除.Name = "btn課題目標_行削除"
        Me.btn課題目標_行削除.Size = New System.Drawing.Size(74, 22)
        Me.btn課題目標_行削除.TabIndex = 26
        Me.btn課題目標_行削除.Text = "行削除"
        Me.btn課題目標_行削除.UseVisualStyleBackColor = True
        '
        'Tab住環境
        '
        Me.Tab住環境.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Tab住環境.Controls.Add(Me.p_エレベーター有無)
        Me.Tab住環境.Controls.Add(Me.p_住居)
        Me.Tab住環境.Controls.Add(Me.txt住環境_備考)
        Me.Tab住環境.Controls.Add(Me.Label49)
        Me.Tab住環境.Location = New System.Drawing.Point(4, 22)
        Me.Tab住環境.Name = "Tab住環境"
        Me.Tab住環境.Size = New System.Drawing.Size(946, 438)
        Me.Tab住環境.TabIndex = 7
        Me.Tab住環境.Text = "住環境"
        '
        'p_エレベーター有無
        '
        Me.p_エレベーター有無.Controls.Add(Me.Label45)
        Me.p_エレベーター有無.Controls.Add(Me.rdoエレベーター無)
        Me.p_エレベーター有無.Controls.Add(Me.rdoエレベーター有)
        Me.p_エレベーター有無.Controls.Add(Me.Label46)
        Me.p_エレベーター有無.Enabled = False
        Me.p_エレベーター有無.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.p_エレベーター有無.Location = New System.Drawing.Point(15, 75)
        Me.p_エレベーター有無.Name = "p_エレベーター有無"
        Me.p_エレベーター有無.Size = New System.Drawing.Size(188, 42)
        Me.p_エレベーター有無.TabIndex = 1
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label45.Location = New System.Drawing.Point(175, 4)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(0, 12)
        Me.Label45.TabIndex = 36
        '
        'rdoエレベーター無
        '
        Me.rdoエレベーター無.AutoSize = True
        Me.rdoエレベーター無.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdoエレベーター無.Location = New System.Drawing.Point(139, 2)
        Me.rdoエレベーター無.Name = "rdoエレベーター無"
        Me.rdoエレベーター無.Size = New System.Drawing.Size(35, 16)
        Me.rdoエレベーター無.TabIndex = 1
        Me.rdoエレベーター無.TabStop = True
        Me.rdoエレベーター無.Tag = "住環境_エレベーター_有無,varchar,10"
        Me.rdoエレベーター無.Text = "無"
        Me.rdoエレベーター無.UseVisualStyleBackColor = True
        '
        'rdoエレベーター有
        '
        Me.rdoエレベーター有.AutoSize = True
        Me.rdoエレベーター有.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdoエレベーター有.Location = New System.Drawing.Point(102, 2)
        Me.rdoエレベーター有.Name = "rdoエレベーター有"
        Me.rdoエレベーター有.Size = New System.Drawing.Size(35, 16)
        Me.rdoエレベーター有.TabIndex = 0
        Me.rdoエレベーター有.TabStop = True
        Me.rdoエレベーター有.Tag = "住環境_エレベーター_有無,varchar,10"
        Me.rdoエレベーター有.Text = "有"
        Me.rdoエレベーター有.UseVisualStyleBackColor = True
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label46.Location = New System.Drawing.Point(9, 4)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(77, 12)
        Me.Label46.TabIndex = 34
        Me.Label46.Text = "エレベーター"
        '
        'p_住居
        '
        Me.p_住居.Controls.Add(Me.Label47)
        Me.p_住居.Controls.Add(Me.Txt階数)
        Me.p_住居.Controls.Add(Me.Label48)
        Me.p_住居.Controls.Add(Me.Rdo集合住宅)
        Me.p_住居.Controls.Add(Me.Rdo戸館)
        Me.p_住居.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.p_住居.Location = New System.Drawing.Point(15, 31)
        Me.p_住居.Name = "p_住居"
        Me.p_住居.Size = New System.Drawing.Size(188, 42)
        Me.p_住居.TabIndex = 0
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label47.Location = New System.Drawing.Point(147, 26)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(23, 12)
        Me.Label47.TabIndex = 36
        Me.Label47.Text = "階）"
        '
        'Txt階数
        '
        Me.Txt階数.Enabled = False
        Me.Txt階数.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt階数.Location = New System.Drawing.Point(118, 22)
        Me.Txt階数.Name = "Txt階数"
        Me.Txt階数.Size = New System.Drawing.Size(23, 19)
        Me.Txt階数.TabIndex = 35
        Me.Txt階数.Tag = "住環境_階数,varchar,4"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label48.Location = New System.Drawing.Point(101, 26)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(11, 12)
        Me.Label48.TabIndex = 34
        Me.Label48.Text = "（"
        '
        'Rdo集合住宅
        '
        Me.Rdo集合住宅.AutoSize = True
        Me.Rdo集合住宅.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Rdo集合住宅.Location = New System.Drawing.Point(3, 24)
        Me.Rdo集合住宅.Name = "Rdo集合住宅"
        Me.Rdo集合住宅.Size = New System.Drawing.Size(71, 16)
        Me.Rdo集合住宅.TabIndex = 1
        Me.Rdo集合住宅.TabStop = True
        Me.Rdo集合住宅.Tag = "住環境_住居,varchar,50,集合住宅"
        Me.Rdo集合住宅.Text = "集合住宅"
        Me.Rdo集合住宅.UseVisualStyleBackColor = True
        '
        'Rdo戸館
        '
        Me.Rdo戸館.AutoSize = True
        Me.Rdo戸館.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Rdo戸館.Location = New System.Drawing.Point(3, 3)
        Me.Rdo戸館.Name = "Rdo戸館"
        Me.Rdo戸館.Size = New System.Drawing.Size(47, 16)
        Me.Rdo戸館.TabIndex = 0
        Me.Rdo戸館.TabStop = True
        Me.Rdo戸館.Tag = "住環境_住居,varchar,50,戸建"
        Me.Rdo戸館.Text = "戸建"
        Me.Rdo戸館.UseVisualStyleBackColor = True
        '
        'txt住環境_備考
        '
        Me.txt住環境_備考.Location = New System.Drawing.Point(222, 42)
        Me.txt住環境_備考.Multiline = True
        Me.txt住環境_備考.Name = "txt住環境_備考"
        Me.txt住環境_備考.Size = New System.Drawing.Size(202, 129)
        Me.txt住環境_備考.TabIndex = 3
        Me.txt住環境_備考.Tag = "住環境_備考,varchar,320,L10"
        Me.txt住環境_備考.Text = "１２３４５６７８９０１２３４５６" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "１２３４５６７８９０１２３４５６" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "１２３４５６" & _
    "７８９０１２３４５６" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "１２３４５６７８９０１２３４５６" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "１２３４５６７８９０１２３４５６" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "１２" & _
    "３４５６７８９０１２３４５６" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "１２３４５６７８９０１２３４５６" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "１２３４５６７８９０１２３４５６" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "１" & _
    "２３４５６７８９０１２３４５６" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "１２３４５６７８９０１２３４５６" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label49.Location = New System.Drawing.Point(225, 27)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(100, 12)
        Me.Label49.TabIndex = 2
        Me.Label49.Text = "例：段差の有無など"
        '
        'Tab福祉用具利用目標
        '
        Me.Tab福祉用具利用目標.AutoScroll = True
        Me.Tab福祉用具利用目標.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Tab福祉用具利用目標.Controls.Add(Me.Label3)
        Me.Tab福祉用具利用目標.Controls.Add(Me.txt福祉用具利用目標)
        Me.Tab福祉用具利用目標.Location = New System.Drawing.Point(4, 22)
        Me.Tab福祉用具利用目標.Name = "Tab福祉用具利用目標"
        Me.Tab福祉用具利用目標.Padding = New System.Windows.Forms.Padding(3)
        Me.Tab福祉用具利用目標.Size = New System.Drawing.Size(946, 438)
        Me.Tab福祉用具利用目標.TabIndex = 0
        Me.Tab福祉用具利用目標.Text = "福祉用具利用目標"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(15, 27)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(101, 12)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "福祉用具利用目標"
        '
        'txt福祉用具利用目標
        '
        Me.txt福祉用具利用目標.Location = New System.Drawing.Point(15, 44)
        Me.txt福祉用具利用目標.Multiline = True
        Me.txt福祉用具利用目標.Name = "txt福祉用具利用目標"
        Me.txt福祉用具利用目標.Size = New System.Drawing.Size(394, 128)
        Me.txt福祉用具利用目標.TabIndex = 0
        Me.txt福祉用具利用目標.Tag = "福祉用具利用目標,varchar,640,L10"
        Me.txt福祉用具利用目標.Text = resources.GetString("txt福祉用具利用目標.Text")
        '
        'Tab選定福祉用具
        '
        Me.Tab選定福祉用具.AutoScroll = True
        Me.Tab選定福祉用具.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Tab選定福祉用具.Controls.Add(Me.Panel1)
        Me.Tab選定福祉用具.Controls.Add(Me.L_品目)
        Me.Tab選定福祉用具.Controls.Add(Me.L_選定理由)
        Me.Tab選定福祉用具.Controls.Add(Me.L_単位数)
        Me.Tab選定福祉用具.Controls.Add(Me.L_機種)
        Me.Tab選定福祉用具.Controls.Add(Me.btn下移動)
        Me.Tab選定福祉用具.Controls.Add(Me.btn行削除)
        Me.Tab選定福祉用具.Controls.Add(Me.btn上移動)
        Me.Tab選定福祉用具.Controls.Add(Me.btn行追加)
        Me.Tab選定福祉用具.Controls.Add(Me.Pnl選定福祉用具一覧)
        Me.Tab選定福祉用具.Controls.Add(Me.grp納入予定日)
        Me.Tab選定福祉用具.Controls.Add(Me.Btn最新の予定からの複写)
        Me.Tab選定福祉用具.Location = New System.Drawing.Point(4, 22)
        Me.Tab選定福祉用具.Name = "Tab選定福祉用具"
        Me.Tab選定福祉用具.Padding = New System.Windows.Forms.Padding(3)
        Me.Tab選定福祉用具.Size = New System.Drawing.Size(946, 438)
        Me.Tab選定福祉用具.TabIndex = 1
        Me.Tab選定福祉用具.Text = "選定福祉用具"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Location = New System.Drawing.Point(30, 67)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(32, 40)
        Me.Panel1.TabIndex = 23
        '
        'L_品目
        '
        Me.L_品目.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.L_品目.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L_品目.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.L_品目.Location = New System.Drawing.Point(61, 67)
        Me.L_品目.Name = "L_品目"
        Me.L_品目.Padding = New System.Windows.Forms.Padding(28, 4, 0, 3)
        Me.L_品目.Size = New System.Drawing.Size(176, 21)
        Me.L_品目.TabIndex = 24
        Me.L_品目.Text = "　　　　品　　　目　　　　"
        '
        'L_選定理由
        '
        Me.L_選定理由.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.L_選定理由.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L_選定理由.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.L_選定理由.Location = New System.Drawing.Point(303, 67)
        Me.L_選定理由.Name = "L_選定理由"
        Me.L_選定理由.Padding = New System.Windows.Forms.Padding(181, 13, 181, 13)
        Me.L_選定理由.Size = New System.Drawing.Size(448, 40)
        Me.L_選定理由.TabIndex = 27
        Me.L_選定理由.Text = "選　定　理　由"
        '
        'L_単位数
        '
        Me.L_単位数.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.L_単位数.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L_単位数.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.L_単位数.Location = New System.Drawing.Point(236, 67)
        Me.L_単位数.Name = "L_単位数"
        Me.L_単位数.Padding = New System.Windows.Forms.Padding(0, 4, 0, 3)
        Me.L_単位数.Size = New System.Drawing.Size(68, 21)
        Me.L_単位数.TabIndex = 25
        Me.L_単位数.Text = "単位数"
        Me.L_単位数.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'L_機種
        '
        Me.L_機種.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.L_機種.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L_機種.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.L_機種.Location = New System.Drawing.Point(61, 87)
        Me.L_機種.Name = "L_機種"
        Me.L_機種.Padding = New System.Windows.Forms.Padding(82, 3, 0, 3)
        Me.L_機種.Size = New System.Drawing.Size(243, 20)
        Me.L_機種.TabIndex = 26
        Me.L_機種.Text = "機種（型式）"
        '
        'btn下移動
        '
        Me.btn下移動.Location = New System.Drawing.Point(777, 22)
        Me.btn下移動.Name = "btn下移動"
        Me.btn下移動.Size = New System.Drawing.Size(74, 22)
        Me.btn下移動.TabIndex = 21
        Me.btn下移動.Text = "下へ移動"
        Me.btn下移動.UseVisualStyleBackColor = True
        '
        'btn行削除
        '
        Me.btn行削除.Location = New System.Drawing.Point(857, 22)
        Me.btn行削除.Name = "btn行削除"
        Me.btn行削除.Size = New System.Drawing.Size(74, 22)
        Me.btn行削除.TabIndex = 22
        Me.btn行削除.Text = "行削除"
        Me.btn行削除.UseVisualStyleBackColor = True
        '
        'btn上移動
        '
        Me.btn上移動.Location = New System.Drawing.Point(697, 22)
        Me.btn上移動.Name = "btn上移動"
        Me.btn上移動.Size = New System.Drawing.Size(74, 22)
        Me.btn上移動.TabIndex = 20
        Me.btn上移動.Text = "上へ移動"
        Me.btn上移動.UseVisualStyleBackColor = True
        '
        'btn行追加
        '
        Me.btn行追加.Location = New System.Drawing.Point(617, 22)
        Me.btn行追加.Name = "btn行追加"
        Me.btn行追加.Size = New System.Drawing.Size(74, 22)
        Me.btn行追加.TabIndex = 19
        Me.btn行追加.Text = "行追加"
        Me.btn行追加.UseVisualStyleBackColor = True
        '
        'Pnl選定福祉用具一覧
        '
        Me.Pnl選定福祉用具一覧.AutoScroll = True
        Me.Pnl選定福祉用具一覧.Controls.Add(Me.Tbl選定福祉用具一覧)
        Me.Pnl選定福祉用具一覧.Location = New System.Drawing.Point(30, 106)
        Me.Pnl選定福祉用具一覧.Name = "Pnl選定福祉用具一覧"
        Me.Pnl選定福祉用具一覧.Size = New System.Drawing.Size(733, 300)
        Me.Pnl選定福祉用具一覧.TabIndex = 23
        '
        'Tbl選定福祉用具一覧
        '
        Me.Tbl選定福祉用具一覧.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.Tbl選定福祉用具一覧.ColumnCount = 1
        Me.Tbl選定福祉用具一覧.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 778.0!))
        Me.Tbl選定福祉用具一覧.Location = New System.Drawing.Point(0, 1)
        Me.Tbl選定福祉用具一覧.Margin = New System.Windows.Forms.Padding(0)
        Me.Tbl選定福祉用具一覧.Name = "Tbl選定福祉用具一覧"
        Me.Tbl選定福祉用具一覧.RowCount = 1
        Me.Tbl選定福祉用具一覧.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.Tbl選定福祉用具一覧.Size = New System.Drawing.Size(713, 45)
        Me.Tbl選定福祉用具一覧.TabIndex = 0
        '
        'grp納入予定日
        '
        Me.grp納入予定日.Controls.Add(Me.date納入予定日)
        Me.grp納入予定日.Location = New System.Drawing.Point(30, 12)
        Me.grp納入予定日.Name = "grp納入予定日"
        Me.grp納入予定日.Size = New System.Drawing.Size(156, 47)
        Me.grp納入予定日.TabIndex = 15
        Me.grp納入予定日.TabStop = False
        Me.grp納入予定日.Text = "納入予定日"
        '
        'date納入予定日
        '
        Me.date納入予定日._MyIsReadOnly = False
        Me.date納入予定日._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.date納入予定日._MyIsボタン表示 = True
        Me.date納入予定日._My日付 = New Date(CType(0, Long))
        Me.date納入予定日.BackColor = System.Drawing.Color.White
        Me.date納入予定日.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.date納入予定日.Location = New System.Drawing.Point(19, 19)
        Me.date納入予定日.Name = "date納入予定日"
        Me.date納入予定日.Size = New System.Drawing.Size(125, 19)
        Me.date納入予定日.TabIndex = 14
        Me.date納入予定日.Tag = "納入予定日,datetime"
        '
        'Btn最新の予定からの複写
        '
        Me.Btn最新の予定からの複写.Location = New System.Drawing.Point(424, 22)
        Me.Btn最新の予定からの複写.Name = "Btn最新の予定からの複写"
        Me.Btn最新の予定からの複写.Size = New System.Drawing.Size(160, 22)
        Me.Btn最新の予定からの複写.TabIndex = 15
        Me.Btn最新の予定からの複写.Text = "最新の予定から複写"
        Me.Btn最新の予定からの複写.UseVisualStyleBackColor = True
        '
        'Tab留意点
        '
        Me.Tab留意点.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Tab留意点.Controls.Add(Me.Label1)
        Me.Tab留意点.Controls.Add(Me.txt留意点)
        Me.Tab留意点.Controls.Add(Me.txt留意事項_New)
        Me.Tab留意点.Location = New System.Drawing.Point(4, 22)
        Me.Tab留意点.Name = "Tab留意点"
        Me.Tab留意点.Size = New System.Drawing.Size(946, 438)
        Me.Tab留意点.TabIndex = 2
        Me.Tab留意点.Text = "留意事項"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(15, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 12)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "留意事項"
        '
        'txt留意点
        '
        Me.txt留意点.Location = New System.Drawing.Point(15, 44)
        Me.txt留意点.Multiline = True
        Me.txt留意点.Name = "txt留意点"
        Me.txt留意点.Size = New System.Drawing.Size(658, 116)
        Me.txt留意点.TabIndex = 0
        Me.txt留意点.Tag = "留意点,varchar,1296,L9"
        Me.txt留意点.Text = resources.GetString("txt留意点.Text")
        '
        'txt留意事項_New
        '
        Me.txt留意事項_New.Location = New System.Drawing.Point(15, 44)
        Me.txt留意事項_New.Multiline = True
        Me.txt留意事項_New.Name = "txt留意事項_New"
        Me.txt留意事項_New.Size = New System.Drawing.Size(658, 156)
        Me.txt留意事項_New.TabIndex = 1
        Me.txt留意事項_New.Tag = "留意点,varchar,1296,L12"
        Me.txt留意事項_New.Text = resources.GetString("txt留意事項_New.Text")
        '
        'lblTitle2
        '
        Me.lblTitle2.AutoSize = True
        Me.lblTitle2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTitle2.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.lblTitle2.Location = New System.Drawing.Point(555, 146)
        Me.lblTitle2.Name = "lblTitle2"
        Me.lblTitle2.Size = New System.Drawing.Size(400, 12)
        Me.lblTitle2.TabIndex = 23
        Me.lblTitle2.Text = "「ふくせん福祉用具個別援助計画書」「ふくせんモニタリングシート」に準拠しています。"
        '
        'lblTitle1
        '
        Me.lblTitle1.AutoSize = True
        Me.lblTitle1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTitle1.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.lblTitle1.Location = New System.Drawing.Point(543, 128)
        Me.lblTitle1.Name = "lblTitle1"
        Me.lblTitle1.Size = New System.Drawing.Size(415, 12)
        Me.lblTitle1.TabIndex = 22
        Me.lblTitle1.Text = "※福祉用具個別援助計画書は、『一般社団法人　全国福祉用具専門相談員協会』" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'btn削除
        '
        Me.btn削除.ForeColor = System.Drawing.Color.Black
        Me.btn削除.Location = New System.Drawing.Point(924, 45)
        Me.btn削除.Name = "btn削除"
        Me.btn削除.Size = New System.Drawing.Size(49, 22)
        Me.btn削除.TabIndex = 4
        Me.btn削除.Tag = "削除"
        Me.btn削除.Text = "削除"
        Me.btn削除.UseVisualStyleBackColor = True
        '
        'btn新規
        '
        Me.btn新規.Location = New System.Drawing.Point(735, 45)
        Me.btn新規.Name = "btn新規"
        Me.btn新規.Size = New System.Drawing.Size(59, 22)
        Me.btn新規.TabIndex = 1
        Me.btn新規.Tag = "新規"
        Me.btn新規.Text = "新規"
        Me.btn新規.UseVisualStyleBackColor = True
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
        Me.My利用者パネル1.TabIndex = 0
        '
        'fサービス計画_提供サービス計画書_福祉用具
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1020, 667)
        Me.Controls.Add(Me.btn削除)
        Me.Controls.Add(Me.btn新規)
        Me.Controls.Add(Me.lblTitle2)
        Me.Controls.Add(Me.lblTitle1)
        Me.Controls.Add(Me.Tab福祉用具計画書)
        Me.Controls.Add(Me.My利用者パネル1)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.grp福祉用具専門相談員)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.cmb計画作成日)
        Me.Controls.Add(Me.btn印刷)
        Me.Controls.Add(Me.btn保存)
        Me.Controls.Add(Me.PictureBox1)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "fサービス計画_提供サービス計画書_福祉用具"
        Me.ShowInTaskbar = False
        Me.Text = "f利用者_被保画面"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.grp福祉用具専門相談員.ResumeLayout(False)
        Me.Tab福祉用具計画書.ResumeLayout(False)
        Me.Tab利用者情報.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.Tab相談内容.ResumeLayout(False)
        Me.Tab相談内容.PerformLayout()
        Me.Tab身体状況ADL.ResumeLayout(False)
        Me.pnl身体状況ADL.ResumeLayout(False)
        Me.pnl身体状況ADL.PerformLayout()
        Me.pnl身体状況_ADL_固定.ResumeLayout(False)
        Me.pnl身体状況_ADL_固定.PerformLayout()
        Me.grp日常生活自立度判定基準.ResumeLayout(False)
        Me.grp日常生活自立度判定基準.PerformLayout()
        Me.pnl意思の伝達.ResumeLayout(False)
        Me.pnl意思の伝達.PerformLayout()
        Me.pnl更衣.ResumeLayout(False)
        Me.pnl更衣.PerformLayout()
        Me.pnl食事.ResumeLayout(False)
        Me.pnl食事.PerformLayout()
        Me.pnl屋外歩行.ResumeLayout(False)
        Me.pnl屋外歩行.PerformLayout()
        Me.p_屋内歩行.ResumeLayout(False)
        Me.p_屋内歩行.PerformLayout()
        Me.p_歩行.ResumeLayout(False)
        Me.p_歩行.PerformLayout()
        Me.p_立ち上がり.ResumeLayout(False)
        Me.p_立ち上がり.PerformLayout()
        Me.p_移乗.ResumeLayout(False)
        Me.p_移乗.PerformLayout()
        Me.p_起き上がり.ResumeLayout(False)
        Me.p_起き上がり.PerformLayout()
        Me.p_寝返り.ResumeLayout(False)
        Me.p_寝返り.PerformLayout()
        Me.p_入浴.ResumeLayout(False)
        Me.p_入浴.PerformLayout()
        Me.p_座位.ResumeLayout(False)
        Me.p_座位.PerformLayout()
        Me.p_排泄.ResumeLayout(False)
        Me.p_排泄.PerformLayout()
        Me.p_移動.ResumeLayout(False)
        Me.p_移動.PerformLayout()
        Me.Tab介護環境.ResumeLayout(False)
        Me.gb_本人の気持ち.ResumeLayout(False)
        Me.gb_本人の気持ち.PerformLayout()
        Me.p_本人の気持ち.ResumeLayout(False)
        Me.p_本人の気持ち.PerformLayout()
        Me.gb_特記事項.ResumeLayout(False)
        Me.gb_特記事項.PerformLayout()
        Me.grp他のサービス利用状況.ResumeLayout(False)
        Me.grp他のサービス利用状況.PerformLayout()
        Me.gb_利用福祉用具.ResumeLayout(False)
        Me.gb_利用福祉用具.PerformLayout()
        Me.gb_自立度.ResumeLayout(False)
        Me.gb_自立度.PerformLayout()
        Me.gb_家族主介護者.ResumeLayout(False)
        Me.gb_家族主介護者.PerformLayout()
        Me.Tab意欲意向.ResumeLayout(False)
        Me.gb_利用者の意欲意向.ResumeLayout(False)
        Me.gb_利用者の意欲意向.PerformLayout()
        Me.p_本人の気持ち_new.ResumeLayout(False)
        Me.p_本人の気持ち_new.PerformLayout()
        Me.Tab居宅サービス計画.ResumeLayout(False)
        Me.gb_生活全般の解決すべき課題.ResumeLayout(False)
        Me.gb_生活全般の解決すべき課題.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.gp_居住サービス計画_本人家族生活意向.ResumeLayout(False)
        Me.gp_居住サービス計画_本人家族生活意向.PerformLayout()
        Me.Tab課題目標.ResumeLayout(False)
        Me.pnl課題目標.ResumeLayout(False)
        Me.Pnl課題と目標一覧.ResumeLayout(False)
        Me.Tab住環境.ResumeLayout(False)
        Me.Tab住環境.PerformLayout()
        Me.p_エレベーター有無.ResumeLayout(False)
        Me.p_エレベーター有無.PerformLayout()
        Me.p_住居.ResumeLayout(False)
        Me.p_住居.PerformLayout()
        Me.Tab福祉用具利用目標.ResumeLayout(False)
        Me.Tab福祉用具利用目標.PerformLayout()
        Me.Tab選定福祉用具.ResumeLayout(False)
        Me.Pnl選定福祉用具一覧.ResumeLayout(False)
        Me.grp納入予定日.ResumeLayout(False)
        Me.Tab留意点.ResumeLayout(False)
        Me.Tab留意点.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
