Partial Class fサービス計画_提供サービス計画書_福祉用具

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.btn保存 = New System.Windows.Forms.Button()
        Me.cmb計画作成日 = New System.Windows.Forms.ComboBox()
        Me.btn印刷 = New System.Windows.Forms.Button()
        Me.DateS計画変更日 = New TelmeVik.MyDate()
        Me.My利用者パネル1 = New TelmeVik.My利用者パネル()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.grp福祉用具専門相談員 = New System.Windows.Forms.GroupBox()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Tab福祉用具利用目標 = New System.Windows.Forms.TabPage()
        Me.txt福祉用具利用目標 = New System.Windows.Forms.TextBox()
        Me.Tab選定福祉用具 = New System.Windows.Forms.TabPage()
        Me.grp納入予定日 = New System.Windows.Forms.GroupBox()
        Me.date納入予定日 = New TelmeVik.MyDate()
        Me.Btn最新の予定からの複写 = New System.Windows.Forms.Button()
        Me.Tab福祉用具計画書 = New System.Windows.Forms.TabControl()
        Me.Pnl選定福祉用具一覧 = New System.Windows.Forms.Panel()
        Me.Tab留意点 = New System.Windows.Forms.TabPage()
        Me.txt留意点 = New System.Windows.Forms.TextBox()
        Me.btn下移動 = New System.Windows.Forms.Button()
        Me.btn行削除 = New System.Windows.Forms.Button()
        Me.btn上移動 = New System.Windows.Forms.Button()
        Me.btn行追加 = New System.Windows.Forms.Button()
        Me.Tab相談内容 = New System.Windows.Forms.TabPage()
        Me.Tab身体状況ADL = New System.Windows.Forms.TabPage()
        Me.Tab介護環境 = New System.Windows.Forms.TabPage()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtケアマネジャーとの相談記録 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.dateケアマネジャーとの相談日 = New TelmeVik.MyDate()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtご相談内容 = New System.Windows.Forms.TextBox()
        Me.lbl相談内容 = New System.Windows.Forms.Label()
        Me.date相談日 = New TelmeVik.MyDate()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.lbl本人との続柄 = New System.Windows.Forms.Label()
        Me.txt相談者 = New System.Windows.Forms.TextBox()
        Me.lbl相談者 = New System.Windows.Forms.Label()
        Me.txt身体状況ADL_麻痺 = New System.Windows.Forms.TextBox()
        Me.lbl麻痺 = New System.Windows.Forms.Label()
        Me.txt身体状況ADL_疾病 = New System.Windows.Forms.TextBox()
        Me.lbl疾病 = New System.Windows.Forms.Label()
        Me.txt身体状況ADL_その他 = New System.Windows.Forms.TextBox()
        Me.lblその他 = New System.Windows.Forms.Label()
        Me.p_入浴 = New System.Windows.Forms.Panel()
        Me.RadioButton29 = New TelmeVik.MyRadioButton()
        Me.RadioButton30 = New TelmeVik.MyRadioButton()
        Me.RadioButton31 = New TelmeVik.MyRadioButton()
        Me.RadioButton32 = New TelmeVik.MyRadioButton()
        Me.p_排泄 = New System.Windows.Forms.Panel()
        Me.RadioButton24 = New TelmeVik.MyRadioButton()
        Me.RadioButton25 = New TelmeVik.MyRadioButton()
        Me.RadioButton26 = New TelmeVik.MyRadioButton()
        Me.RadioButton27 = New TelmeVik.MyRadioButton()
        Me.p_移動 = New System.Windows.Forms.Panel()
        Me.RadioButton20 = New TelmeVik.MyRadioButton()
        Me.RadioButton21 = New TelmeVik.MyRadioButton()
        Me.RadioButton22 = New TelmeVik.MyRadioButton()
        Me.RadioButton23 = New TelmeVik.MyRadioButton()
        Me.p_座位 = New System.Windows.Forms.Panel()
        Me.RadioButton16 = New TelmeVik.MyRadioButton()
        Me.RadioButton17 = New TelmeVik.MyRadioButton()
        Me.RadioButton18 = New TelmeVik.MyRadioButton()
        Me.RadioButton19 = New TelmeVik.MyRadioButton()
        Me.lbl入浴 = New System.Windows.Forms.Label()
        Me.lbl排泄 = New System.Windows.Forms.Label()
        Me.lbl移動 = New System.Windows.Forms.Label()
        Me.lbl座位 = New System.Windows.Forms.Label()
        Me.p_移乗 = New System.Windows.Forms.Panel()
        Me.RadioButton28 = New TelmeVik.MyRadioButton()
        Me.RadioButton13 = New TelmeVik.MyRadioButton()
        Me.RadioButton14 = New TelmeVik.MyRadioButton()
        Me.RadioButton15 = New TelmeVik.MyRadioButton()
        Me.lbl移乗 = New System.Windows.Forms.Label()
        Me.p_歩行 = New System.Windows.Forms.Panel()
        Me.RadioButton10 = New TelmeVik.MyRadioButton()
        Me.RadioButton11 = New TelmeVik.MyRadioButton()
        Me.RadioButton12 = New TelmeVik.MyRadioButton()
        Me.lbl歩行 = New System.Windows.Forms.Label()
        Me.p_立ち上がり = New System.Windows.Forms.Panel()
        Me.RadioButton7 = New TelmeVik.MyRadioButton()
        Me.RadioButton8 = New TelmeVik.MyRadioButton()
        Me.RadioButton9 = New TelmeVik.MyRadioButton()
        Me.lbl立ち上がり = New System.Windows.Forms.Label()
        Me.p_起き上がり = New System.Windows.Forms.Panel()
        Me.RadioButton4 = New TelmeVik.MyRadioButton()
        Me.RadioButton5 = New TelmeVik.MyRadioButton()
        Me.RadioButton6 = New TelmeVik.MyRadioButton()
        Me.lbl起き上がり = New System.Windows.Forms.Label()
        Me.p_寝返り = New System.Windows.Forms.Panel()
        Me.RadioButton3 = New TelmeVik.MyRadioButton()
        Me.RadioButton33 = New TelmeVik.MyRadioButton()
        Me.RadioButton36 = New TelmeVik.MyRadioButton()
        Me.lbl寝返り = New System.Windows.Forms.Label()
        Me.lblKg = New System.Windows.Forms.Label()
        Me.lbl体重 = New System.Windows.Forms.Label()
        Me.lblCM = New System.Windows.Forms.Label()
        Me.lbl身長 = New System.Windows.Forms.Label()
        Me.lbl現在 = New System.Windows.Forms.Label()
        Me.date身体状況ADL_現在日付_年月日 = New TelmeVik.MyDate()
        Me.lbl日付 = New System.Windows.Forms.Label()
        Me.gb_本人の気持ち = New System.Windows.Forms.GroupBox()
        Me.p_本人の気持ち = New System.Windows.Forms.Panel()
        Me.RadioButton37 = New TelmeVik.MyRadioButton()
        Me.RadioButton38 = New TelmeVik.MyRadioButton()
        Me.RadioButton39 = New TelmeVik.MyRadioButton()
        Me.txtご本人の気持ち_内容 = New System.Windows.Forms.TextBox()
        Me.gb_特記事項 = New System.Windows.Forms.GroupBox()
        Me.txt特記事項 = New System.Windows.Forms.TextBox()
        Me.gb_利用福祉用具 = New System.Windows.Forms.GroupBox()
        Me.txt利用している福祉用具 = New System.Windows.Forms.TextBox()
        Me.gb_家族主介護者 = New System.Windows.Forms.GroupBox()
        Me.txt家族構成_主介護者 = New System.Windows.Forms.TextBox()
        Me.gb_自立度 = New System.Windows.Forms.GroupBox()
        Me.cmb日常生活自立度_認知症 = New System.Windows.Forms.ComboBox()
        Me.cmb日常生活自立度_障害 = New System.Windows.Forms.ComboBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.grp他のサービス利用状況 = New System.Windows.Forms.GroupBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Tab居宅サービス計画 = New System.Windows.Forms.TabPage()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.txt総合的な援助方針 = New System.Windows.Forms.TextBox()
        Me.gp_居住サービス計画_本人家族生活意向 = New System.Windows.Forms.GroupBox()
        Me.txt生活に対する意向_ご家族 = New System.Windows.Forms.TextBox()
        Me.lbl居住サービス計画_家族 = New System.Windows.Forms.Label()
        Me.txt生活に対する意向_ご本人 = New System.Windows.Forms.TextBox()
        Me.lbl居住サービス計画_本人 = New System.Windows.Forms.Label()
        Me.Tab住環境 = New System.Windows.Forms.TabPage()
        Me.p_エレベーター有無 = New System.Windows.Forms.Panel()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.rdoエレベーター無 = New TelmeVik.MyRadioButton()
        Me.rdoエレベーター有 = New TelmeVik.MyRadioButton()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.p_住居 = New System.Windows.Forms.Panel()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Txt階数 = New System.Windows.Forms.TextBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Rdo集合住宅 = New TelmeVik.MyRadioButton()
        Me.Rdo戸館 = New TelmeVik.MyRadioButton()
        Me.txt住環境_備考 = New System.Windows.Forms.TextBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.lblTitle2 = New System.Windows.Forms.Label()
        Me.lblTitle1 = New System.Windows.Forms.Label()
        Me.cmb緊急_ご本人との続柄 = New TelmeVik.MyHistoryCombo()
        Me.Tab利用者情報 = New System.Windows.Forms.TabPage()
        Me.txt利用者_住所_番地以下 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.MyTel1 = New TelmeVik.MyTel()
        Me.lblTEL = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cmb要介護度 = New System.Windows.Forms.ComboBox()
        Me.lbl介護度 = New System.Windows.Forms.Label()
        Me.Date有効TO = New TelmeVik.MyDate()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Date有効FROM = New TelmeVik.MyDate()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.cmb支援事業所名 = New System.Windows.Forms.ComboBox()
        Me.cmb担当ケアマネ = New TelmeVik.MyHistoryCombo()
        Me.lbl居宅介護支援事業所名 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.btn削除 = New System.Windows.Forms.Button()
        Me.btn新規 = New System.Windows.Forms.Button()
        Me.gb_生活全般の解決すべき課題 = New System.Windows.Forms.GroupBox()
        Me.txt生活全般の解決すべき課題 = New System.Windows.Forms.TextBox()
        Me.zip本人 = New TelmeVik.cMy郵便番号()
        Me.hist市区町村_本人 = New TelmeVik.MyHistoryCombo()
        Me.hist都道府県_本人 = New TelmeVik.MyHistoryCombo()
        Me.cmb他のサービス利用状況8 = New TelmeVik.MyHistoryCombo()
        Me.cmb他のサービス利用状況4 = New TelmeVik.MyHistoryCombo()
        Me.cmb他のサービス利用状況7 = New TelmeVik.MyHistoryCombo()
        Me.cmb他のサービス利用状況3 = New TelmeVik.MyHistoryCombo()
        Me.cmb他のサービス利用状況6 = New TelmeVik.MyHistoryCombo()
        Me.cmb他のサービス利用状況2 = New TelmeVik.MyHistoryCombo()
        Me.cmb他のサービス利用状況5 = New TelmeVik.MyHistoryCombo()
        Me.cmb他のサービス利用状況1 = New TelmeVik.MyHistoryCombo()
        Me.MyTel2 = New TelmeVik.MyTel()
        Me.lblFAX = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.L_品目 = New System.Windows.Forms.Label()
        Me.L_選定理由 = New System.Windows.Forms.Label()
        Me.L_単位数 = New System.Windows.Forms.Label()
        Me.L_機種 = New System.Windows.Forms.Label()
        Me.Tbl選定福祉用具一覧 = New System.Windows.Forms.TableLayoutPanel()
        Me.btn複写 = New System.Windows.Forms.Button()
        Me.cmb身長_小数点第一位 = New System.Windows.Forms.ComboBox()
        Me.lblDot = New System.Windows.Forms.Label()
        Me.cmb身長 = New System.Windows.Forms.ComboBox()
        Me.cmb体重_小数点第一位 = New System.Windows.Forms.ComboBox()
        Me.lblDot2 = New System.Windows.Forms.Label()
        Me.cmb体重 = New System.Windows.Forms.ComboBox()
        Me.pnl身体状況ADL = New System.Windows.Forms.Panel()
        Me.lbl意思の伝達 = New System.Windows.Forms.Label()
        Me.pnl意思の伝達 = New System.Windows.Forms.Panel()
        Me.MyRadioButton19 = New TelmeVik.MyRadioButton()
        Me.MyRadioButton17 = New TelmeVik.MyRadioButton()
        Me.MyRadioButton18 = New TelmeVik.MyRadioButton()
        Me.MyRadioButton20 = New TelmeVik.MyRadioButton()
        Me.lbl更衣 = New System.Windows.Forms.Label()
        Me.pnl更衣 = New System.Windows.Forms.Panel()
        Me.MyRadioButton15 = New TelmeVik.MyRadioButton()
        Me.MyRadioButton13 = New TelmeVik.MyRadioButton()
        Me.MyRadioButton14 = New TelmeVik.MyRadioButton()
        Me.MyRadioButton16 = New TelmeVik.MyRadioButton()
        Me.lbl食事 = New System.Windows.Forms.Label()
        Me.pnl食事 = New System.Windows.Forms.Panel()
        Me.MyRadioButton11 = New TelmeVik.MyRadioButton()
        Me.MyRadioButton9 = New TelmeVik.MyRadioButton()
        Me.MyRadioButton10 = New TelmeVik.MyRadioButton()
        Me.MyRadioButton12 = New TelmeVik.MyRadioButton()
        Me.lbl屋外歩行 = New System.Windows.Forms.Label()
        Me.pnl屋外歩行 = New System.Windows.Forms.Panel()
        Me.MyRadioButton7 = New TelmeVik.MyRadioButton()
        Me.MyRadioButton5 = New TelmeVik.MyRadioButton()
        Me.MyRadioButton6 = New TelmeVik.MyRadioButton()
        Me.MyRadioButton8 = New TelmeVik.MyRadioButton()
        Me.lbl屋内歩行 = New System.Windows.Forms.Label()
        Me.p_屋内歩行 = New System.Windows.Forms.Panel()
        Me.MyRadioButton3 = New TelmeVik.MyRadioButton()
        Me.MyRadioButton1 = New TelmeVik.MyRadioButton()
        Me.MyRadioButton2 = New TelmeVik.MyRadioButton()
        Me.MyRadioButton4 = New TelmeVik.MyRadioButton()
        Me.rb_歩行_一部介助 = New TelmeVik.MyRadioButton()
        Me.rb_立ち上がり_一部介助 = New TelmeVik.MyRadioButton()
        Me.rb_起き上がり_一部介助 = New TelmeVik.MyRadioButton()
        Me.rb_寝返り_一部介助 = New TelmeVik.MyRadioButton()
        Me.txt身体状況ADL_視覚聴覚 = New System.Windows.Forms.TextBox()
        Me.lbl視覚聴覚 = New System.Windows.Forms.Label()
        Me.txt身体状況ADL_特記事項 = New System.Windows.Forms.TextBox()
        Me.lbl特記事項 = New System.Windows.Forms.Label()
        Me.grp日常生活自立度判定基準 = New System.Windows.Forms.GroupBox()
        Me.cmb日常生活自立度_認知症_New = New System.Windows.Forms.ComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.cmb日常生活自立度_障害_New = New System.Windows.Forms.ComboBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Tab意欲意向 = New System.Windows.Forms.TabPage()
        Me.gb_利用者の意欲意向 = New System.Windows.Forms.GroupBox()
        Me.p_本人の気持ち_new = New System.Windows.Forms.Panel()
        Me.MyRadioButton25 = New TelmeVik.MyRadioButton()
        Me.MyRadioButton27 = New TelmeVik.MyRadioButton()
        Me.txt_意欲意向_ご本人の気持ち_内容 = New System.Windows.Forms.TextBox()
        Me.Tab課題目標 = New System.Windows.Forms.TabPage()
        Me.pnl課題目標_ヘッダ = New System.Windows.Forms.Panel()
        Me.pnl課題目標_福祉用具利用目標 = New System.Windows.Forms.Label()
        Me.pnl課題目標_課題 = New System.Windows.Forms.Label()
        Me.btn課題目標_下へ移動 = New System.Windows.Forms.Button()
        Me.btn課題目標_行削除 = New System.Windows.Forms.Button()
        Me.btn課題目標_上へ移動 = New System.Windows.Forms.Button()
        Me.btn課題目標_行追加 = New System.Windows.Forms.Button()
        Me.pnl課題目標 = New System.Windows.Forms.Panel()
        Me.Pnl課題と目標一覧 = New System.Windows.Forms.Panel()
        Me.Tbl課題と目標一覧 = New System.Windows.Forms.TableLayoutPanel()
        Me.txt留意事項_New = New System.Windows.Forms.TextBox()
        Me.lbl特記事項_注意 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.pnl身体状況_ADL_固定 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox3.SuspendLayout()
        Me.grp福祉用具専門相談員.SuspendLayout()
        Me.Tab福祉用具利用目標.SuspendLayout()
        Me.Tab選定福祉用具.SuspendLayout()
        Me.grp納入予定日.SuspendLayout()
        Me.Tab福祉用具計画書.SuspendLayout()
        Me.Pnl選定福祉用具一覧.SuspendLayout()
        Me.Tab留意点.SuspendLayout()
        Me.Tab相談内容.SuspendLayout()
        Me.Tab身体状況ADL.SuspendLayout()
        Me.Tab介護環境.SuspendLayout()
        Me.p_入浴.SuspendLayout()
        Me.p_排泄.SuspendLayout()
        Me.p_移動.SuspendLayout()
        Me.p_座位.SuspendLayout()
        Me.p_移乗.SuspendLayout()
        Me.p_歩行.SuspendLayout()
        Me.p_立ち上がり.SuspendLayout()
        Me.p_起き上がり.SuspendLayout()
        Me.p_寝返り.SuspendLayout()
        Me.gb_本人の気持ち.SuspendLayout()
        Me.p_本人の気持ち.SuspendLayout()
        Me.gb_特記事項.SuspendLayout()
        Me.gb_利用福祉用具.SuspendLayout()
        Me.gb_家族主介護者.SuspendLayout()
        Me.gb_自立度.SuspendLayout()
        Me.grp他のサービス利用状況.SuspendLayout()
        Me.Tab居宅サービス計画.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.gp_居住サービス計画_本人家族生活意向.SuspendLayout()
        Me.Tab住環境.SuspendLayout()
        Me.p_エレベーター有無.SuspendLayout()
        Me.p_住居.SuspendLayout()
        Me.Tab利用者情報.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.gb_生活全般の解決すべき課題.SuspendLayout()
        Me.pnl身体状況ADL.SuspendLayout()
        Me.pnl意思の伝達.SuspendLayout()
        Me.pnl更衣.SuspendLayout()
        Me.pnl食事.SuspendLayout()
        Me.pnl屋外歩行.SuspendLayout()
        Me.p_屋内歩行.SuspendLayout()
        Me.grp日常生活自立度判定基準.SuspendLayout()
        Me.Tab意欲意向.SuspendLayout()
        Me.gb_利用者の意欲意向.SuspendLayout()
        Me.p_本人の気持ち_new.SuspendLayout()
        Me.Tab課題目標.SuspendLayout()
        Me.pnl課題目標.SuspendLayout()
        Me.Pnl課題と目標一覧.SuspendLayout()
        Me.pnl身体状況_ADL_固定.SuspendLayout()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(1020, 667)
        Me.PictureBox1.TabStop = False
        '
        'Label34
        '
        Me.Label34.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label34.AutoSize = False
        Me.Label34.Location = New System.Drawing.Point(420, 20)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(100, 20)
        '
        'btn保存
        '
        Me.btn保存.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn保存.Location = New System.Drawing.Point(799, 47)
        Me.btn保存.Name = "btn保存"
        Me.btn保存.Size = New System.Drawing.Size(59, 22)
        Me.btn保存.Tag = "保存"
        Me.btn保存.Text = "保存"
        '
        'cmb計画作成日
        '
        Me.cmb計画作成日.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb計画作成日.Location = New System.Drawing.Point(839, 83)
        Me.cmb計画作成日.Name = "cmb計画作成日"
        Me.cmb計画作成日.Size = New System.Drawing.Size(145, 20)
        '
        'btn印刷
        '
        Me.btn印刷.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn印刷.Location = New System.Drawing.Point(860, 47)
        Me.btn印刷.Name = "btn印刷"
        Me.btn印刷.Tag = "印刷"
        Me.btn印刷.Size = New System.Drawing.Size(59, 22)
        Me.btn印刷.Text = "印刷"
        '
        'GroupBox3
        '
        Me.GroupBox3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox3.Controls.Add(Me.DateS計画変更日)
        Me.GroupBox3.Location = New System.Drawing.Point(28, 107)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(156, 47)
        Me.GroupBox3.Text = "作成日"
        '
        'grp福祉用具専門相談員
        '
        Me.grp福祉用具専門相談員.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.grp福祉用具専門相談員.Controls.Add(Me.ComboBox1)
        Me.grp福祉用具専門相談員.Location = New System.Drawing.Point(190, 107)
        Me.grp福祉用具専門相談員.Name = "grp福祉用具専門相談員"
        Me.grp福祉用具専門相談員.Size = New System.Drawing.Size(156, 47)
        Me.grp福祉用具専門相談員.Text = "作成者"
        '
        'Tab福祉用具計画書
        '
        Me.Tab福祉用具計画書.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tab福祉用具計画書.Location = New System.Drawing.Point(16, 162)
        Me.Tab福祉用具計画書.Name = "Tab福祉用具計画書"
        Me.Tab福祉用具計画書.Size = New System.Drawing.Size(985, 478)
        '
        'DateS計画変更日
        '
        Me.DateS計画変更日.Location = New System.Drawing.Point(19, 19)
        Me.DateS計画変更日.Name = "DateS計画変更日"
        Me.DateS計画変更日.Size = New System.Drawing.Size(125, 19)
        Me.DateS計画変更日.Tag = "作成日,datetime"
        '
        'ComboBox1
        '
        Me.ComboBox1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox1.Location = New System.Drawing.Point(19, 18)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(121, 20)
        Me.ComboBox1.Tag = "作成者,varchar,25"
        '
        'Tab福祉用具利用目標
        '
        Me.Tab福祉用具計画書.Controls.Add(Me.Tab福祉用具利用目標)
        '
        'Tab選定福祉用具
        '
        Me.Tab福祉用具計画書.Controls.Add(Me.Tab選定福祉用具)
        '
        'Tab留意点
        '
        Me.Tab福祉用具計画書.Controls.Add(Me.Tab留意点)
        '
        'Tab相談内容
        '
        Me.Tab福祉用具計画書.Controls.Add(Me.Tab相談内容)
        Me.Tab相談内容.Controls.Add(Me.lbl相談者)
        Me.Tab相談内容.Controls.Add(Me.txt相談者)
        Me.Tab相談内容.Controls.Add(Me.lbl本人との続柄)
        Me.Tab相談内容.Controls.Add(Me.cmb緊急_ご本人との続柄)
        Me.Tab相談内容.Controls.Add(Me.Label13)
        Me.Tab相談内容.Controls.Add(Me.date相談日)
        Me.Tab相談内容.Controls.Add(Me.lbl相談内容)
        Me.Tab相談内容.Controls.Add(Me.txtご相談内容)
        Me.Tab相談内容.Controls.Add(Me.Label10)
        Me.Tab相談内容.Controls.Add(Me.dateケアマネジャーとの相談日)
        Me.Tab相談内容.Controls.Add(Me.Label9)
        Me.Tab相談内容.Controls.Add(Me.txtケアマネジャーとの相談記録)
        Me.Tab相談内容.Location = New System.Drawing.Point(4, 22)
        Me.Tab相談内容.Name = "Tab相談内容"
        Me.Tab相談内容.Size = New System.Drawing.Size(946, 438)
        Me.Tab相談内容.Text = "相談内容"
        '
        'lbl相談者
        '
        Me.lbl相談者.AutoSize = True
        Me.lbl相談者.Location = New System.Drawing.Point(15, 24)
        Me.lbl相談者.Name = "lbl相談者"
        Me.lbl相談者.Text = "相談者"
        '
        'txt相談者
        '
        Me.txt相談者.Location = New System.Drawing.Point(185, 20)
        Me.txt相談者.Name = "txt相談者"
        Me.txt相談者.Size = New System.Drawing.Size(160, 19)
        Me.txt相談者.TabIndex = 0
        Me.txt相談者.Tag = "相談者,varchar,24"
        '
        'lbl本人との続柄
        '
        Me.lbl本人との続柄.Location = New System.Drawing.Point(365, 24)
        Me.lbl本人との続柄.Name = "lbl本人との続柄"
        Me.lbl本人との続柄.Size = New System.Drawing.Size(90, 12)
        '
        'cmb緊急_ご本人との続柄
        '
        Me.cmb緊急_ご本人との続柄._Myかな漢字モード = True
        Me.cmb緊急_ご本人との続柄.BackColor = System.Drawing.Color.White
        Me.cmb緊急_ご本人との続柄._Myヒストリ項目名 = "続柄"
        Me.cmb緊急_ご本人との続柄.Location = New System.Drawing.Point(460, 20)
        Me.cmb緊急_ご本人との続柄.Name = "cmb緊急_ご本人との続柄"
        Me.cmb緊急_ご本人との続柄.Size = New System.Drawing.Size(120, 20)
        Me.cmb緊急_ご本人との続柄.TabIndex = 1
        Me.cmb緊急_ご本人との続柄.Tag = "ご本人との続柄,varchar,28"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(610, 24)
        Me.Label13.Name = "Label13"
        Me.Label13.Text = "相談日"
        '
        'date相談日
        '
        Me.date相談日.Location = New System.Drawing.Point(660, 20)
        Me.date相談日.Name = "date相談日"
        Me.date相談日.Size = New System.Drawing.Size(126, 19)
        Me.date相談日.TabIndex = 2
        Me.date相談日.Tag = "相談日,datetime"
        '
        'lbl相談内容
        '
        Me.lbl相談内容.Location = New System.Drawing.Point(15, 60)
        Me.lbl相談内容.Name = "lbl相談内容"
        Me.lbl相談内容.Size = New System.Drawing.Size(150, 12)
        '
        'txtご相談内容
        '
        Me.txtご相談内容.Location = New System.Drawing.Point(185, 56)
        Me.txtご相談内容.Multiline = True
        Me.txtご相談内容.Name = "txtご相談内容"
        Me.txtご相談内容.Size = New System.Drawing.Size(680, 44)
        Me.txtご相談内容.TabIndex = 3
        Me.txtご相談内容.Tag = "ご相談内容,varchar,336,L3"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(15, 116)
        Me.Label10.Name = "Label10"
        Me.Label10.Text = "ケアマネジャー" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "との相談日"
        '
        'dateケアマネジャーとの相談日
        '
        Me.dateケアマネジャーとの相談日.Location = New System.Drawing.Point(185, 120)
        Me.dateケアマネジャーとの相談日.Name = "dateケアマネジャーとの相談日"
        Me.dateケアマネジャーとの相談日.Size = New System.Drawing.Size(126, 19)
        Me.dateケアマネジャーとの相談日.TabIndex = 4
        Me.dateケアマネジャーとの相談日.Tag = "ケアマネジャーとの相談日,datetime"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(15, 160)
        Me.Label9.Name = "Label9"
        Me.Label9.Text = "ケアマネジャーとの相談記録"
        '
        'txtケアマネジャーとの相談記録
        '
        Me.txtケアマネジャーとの相談記録.Location = New System.Drawing.Point(185, 156)
        Me.txtケアマネジャーとの相談記録.Multiline = True
        Me.txtケアマネジャーとの相談記録.Name = "txtケアマネジャーとの相談記録"
        Me.txtケアマネジャーとの相談記録.Size = New System.Drawing.Size(540, 58)
        Me.txtケアマネジャーとの相談記録.TabIndex = 5
        Me.txtケアマネジャーとの相談記録.Tag = "ケアマネジャーとの相談記録,varchar,352,L4"
        '
        'Tab身体状況ADL
        '
        Me.Tab福祉用具計画書.Controls.Add(Me.Tab身体状況ADL)
        Me.Tab身体状況ADL.Controls.Add(Me.pnl身体状況_ADL_固定)
        Me.Tab身体状況ADL.Controls.Add(Me.pnl身体状況ADL)
        Me.Tab身体状況ADL.Location = New System.Drawing.Point(4, 22)
        Me.Tab身体状況ADL.Name = "Tab身体状況ADL"
        Me.Tab身体状況ADL.Size = New System.Drawing.Size(946, 438)
        Me.Tab身体状況ADL.Text = "身体状況・ADL"
        '
        'pnl身体状況_ADL_固定
        '
        Me.pnl身体状況_ADL_固定.Controls.Add(Me.lbl日付)
        Me.pnl身体状況_ADL_固定.Controls.Add(Me.date身体状況ADL_現在日付_年月日)
        Me.pnl身体状況_ADL_固定.Controls.Add(Me.lbl現在)
        Me.pnl身体状況_ADL_固定.Controls.Add(Me.lbl身長)
        Me.pnl身体状況_ADL_固定.Controls.Add(Me.cmb身長)
        Me.pnl身体状況_ADL_固定.Controls.Add(Me.lblDot)
        Me.pnl身体状況_ADL_固定.Controls.Add(Me.cmb身長_小数点第一位)
        Me.pnl身体状況_ADL_固定.Controls.Add(Me.lblCM)
        Me.pnl身体状況_ADL_固定.Controls.Add(Me.lbl体重)
        Me.pnl身体状況_ADL_固定.Controls.Add(Me.cmb体重)
        Me.pnl身体状況_ADL_固定.Controls.Add(Me.lblDot2)
        Me.pnl身体状況_ADL_固定.Controls.Add(Me.cmb体重_小数点第一位)
        Me.pnl身体状況_ADL_固定.Controls.Add(Me.lblKg)
        Me.pnl身体状況_ADL_固定.Location = New System.Drawing.Point(0, 0)
        Me.pnl身体状況_ADL_固定.Name = "pnl身体状況_ADL_固定"
        Me.pnl身体状況_ADL_固定.Size = New System.Drawing.Size(900, 62)
        '
        'lbl日付
        '
        Me.lbl日付.AutoSize = True
        Me.lbl日付.Location = New System.Drawing.Point(14, 16)
        Me.lbl日付.Name = "lbl日付"
        Me.lbl日付.Text = "日付"
        '
        'cmb身長_小数点第一位
        '
        Me.cmb身長_小数点第一位.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb身長_小数点第一位.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb身長_小数点第一位.Location = New System.Drawing.Point(165, 35)
        Me.cmb身長_小数点第一位.MaxLength = 2
        Me.cmb身長_小数点第一位.Name = "cmb身長_小数点第一位"
        Me.cmb身長_小数点第一位.Size = New System.Drawing.Size(36, 23)
        Me.cmb身長_小数点第一位.TabIndex = 3
        '
        'lblCM
        '
        Me.lblCM.AutoSize = True
        Me.lblCM.Location = New System.Drawing.Point(203, 46)
        Me.lblCM.Name = "lblCM"
        Me.lblCM.Text = "ｃｍ"
        '
        'lbl体重
        '
        Me.lbl体重.AutoSize = True
        Me.lbl体重.Location = New System.Drawing.Point(245, 46)
        Me.lbl体重.Name = "lbl体重"
        Me.lbl体重.Text = "体重"
        '
        'cmb体重_小数点第一位
        '
        Me.cmb体重_小数点第一位.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb体重_小数点第一位.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb体重_小数点第一位.Location = New System.Drawing.Point(380, 35)
        Me.cmb体重_小数点第一位.MaxLength = 2
        Me.cmb体重_小数点第一位.Name = "cmb体重_小数点第一位"
        Me.cmb体重_小数点第一位.Size = New System.Drawing.Size(36, 23)
        Me.cmb体重_小数点第一位.TabIndex = 5
        '
        'pnl身体状況ADL
        '
        Me.pnl身体状況ADL.AutoScroll = True
        Me.pnl身体状況ADL.Controls.Add(Me.lbl寝返り)
        Me.pnl身体状況ADL.Controls.Add(Me.p_寝返り)
        Me.pnl身体状況ADL.Controls.Add(Me.lbl起き上がり)
        Me.pnl身体状況ADL.Controls.Add(Me.p_起き上がり)
        Me.pnl身体状況ADL.Controls.Add(Me.lbl立ち上がり)
        Me.pnl身体状況ADL.Controls.Add(Me.p_立ち上がり)
        Me.pnl身体状況ADL.Controls.Add(Me.lbl歩行)
        Me.pnl身体状況ADL.Controls.Add(Me.p_歩行)
        Me.pnl身体状況ADL.Controls.Add(Me.lbl移乗)
        Me.pnl身体状況ADL.Controls.Add(Me.p_移乗)
        Me.pnl身体状況ADL.Controls.Add(Me.lbl座位)
        Me.pnl身体状況ADL.Controls.Add(Me.p_座位)
        Me.pnl身体状況ADL.Controls.Add(Me.lbl屋内歩行)
        Me.pnl身体状況ADL.Controls.Add(Me.p_屋内歩行)
        Me.pnl身体状況ADL.Controls.Add(Me.lbl屋外歩行)
        Me.pnl身体状況ADL.Controls.Add(Me.pnl屋外歩行)
        Me.pnl身体状況ADL.Controls.Add(Me.lbl移動)
        Me.pnl身体状況ADL.Controls.Add(Me.p_移動)
        Me.pnl身体状況ADL.Controls.Add(Me.lbl排泄)
        Me.pnl身体状況ADL.Controls.Add(Me.p_排泄)
        Me.pnl身体状況ADL.Controls.Add(Me.lbl入浴)
        Me.pnl身体状況ADL.Controls.Add(Me.p_入浴)
        Me.pnl身体状況ADL.Controls.Add(Me.lbl食事)
        Me.pnl身体状況ADL.Controls.Add(Me.pnl食事)
        Me.pnl身体状況ADL.Controls.Add(Me.lbl更衣)
        Me.pnl身体状況ADL.Controls.Add(Me.pnl更衣)
        Me.pnl身体状況ADL.Controls.Add(Me.lbl意思の伝達)
        Me.pnl身体状況ADL.Controls.Add(Me.pnl意思の伝達)
        Me.pnl身体状況ADL.Controls.Add(Me.lblその他)
        Me.pnl身体状況ADL.Controls.Add(Me.txt身体状況ADL_その他)
        Me.pnl身体状況ADL.Controls.Add(Me.lbl視覚聴覚)
        Me.pnl身体状況ADL.Controls.Add(Me.txt身体状況ADL_視覚聴覚)
        Me.pnl身体状況ADL.Controls.Add(Me.lbl疾病)
        Me.pnl身体状況ADL.Controls.Add(Me.txt身体状況ADL_疾病)
        Me.pnl身体状況ADL.Controls.Add(Me.lbl麻痺)
        Me.pnl身体状況ADL.Controls.Add(Me.txt身体状況ADL_麻痺)
        Me.pnl身体状況ADL.Controls.Add(Me.grp日常生活自立度判定基準)
        Me.pnl身体状況ADL.Controls.Add(Me.lbl特記事項)
        Me.pnl身体状況ADL.Controls.Add(Me.txt身体状況ADL_特記事項)
        Me.pnl身体状況ADL.Location = New System.Drawing.Point(0, 0)
        Me.pnl身体状況ADL.Name = "pnl身体状況ADL"
        Me.pnl身体状況ADL.Size = New System.Drawing.Size(946, 438)
        Me.pnl身体状況ADL.TabIndex = 1
        '
        'Tab介護環境
        '
        Me.Tab福祉用具計画書.Controls.Add(Me.Tab介護環境)
        '
        'Tab居宅サービス計画
        '
        Me.Tab福祉用具計画書.Controls.Add(Me.Tab居宅サービス計画)
        Me.Tab居宅サービス計画.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tab居宅サービス計画.Location = New System.Drawing.Point(490, 470)
        Me.Tab居宅サービス計画.Name = "Tab居宅サービス計画"
        Me.Tab居宅サービス計画.Size = New System.Drawing.Size(150, 20)
        Me.Tab居宅サービス計画.Text = "居宅サービス計画"
        '
        'GroupBox6
        '
        Me.Tab居宅サービス計画.Controls.Add(Me.GroupBox6)
        Me.GroupBox6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox6.Location = New System.Drawing.Point(10, 10)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(440, 120)
        Me.GroupBox6.Text = "GroupBox6"
        '
        'txt総合的な援助方針
        '
        Me.Tab居宅サービス計画.Controls.Add(Me.txt総合的な援助方針)
        Me.txt総合的な援助方針.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt総合的な援助方針.Location = New System.Drawing.Point(460, 10)
        Me.txt総合的な援助方針.Name = "txt総合的な援助方針"
        Me.txt総合的な援助方針.Size = New System.Drawing.Size(300, 19)
        '
        'gp_居住サービス計画_本人家族生活意向
        '
        Me.Tab居宅サービス計画.Controls.Add(Me.gp_居住サービス計画_本人家族生活意向)
        Me.gp_居住サービス計画_本人家族生活意向.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gp_居住サービス計画_本人家族生活意向.Location = New System.Drawing.Point(10, 136)
        Me.gp_居住サービス計画_本人家族生活意向.Name = "gp_居住サービス計画_本人家族生活意向"
        Me.gp_居住サービス計画_本人家族生活意向.Size = New System.Drawing.Size(440, 120)
        Me.gp_居住サービス計画_本人家族生活意向.Text = "gp_居住サービス計画_本人家族生活意向"
        '
        'txt生活に対する意向_ご家族
        '
        Me.Tab居宅サービス計画.Controls.Add(Me.txt生活に対する意向_ご家族)
        Me.txt生活に対する意向_ご家族.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt生活に対する意向_ご家族.Location = New System.Drawing.Point(460, 136)
        Me.txt生活に対する意向_ご家族.Name = "txt生活に対する意向_ご家族"
        Me.txt生活に対する意向_ご家族.Size = New System.Drawing.Size(300, 19)
        '
        'lbl居住サービス計画_家族
        '
        Me.Tab居宅サービス計画.Controls.Add(Me.lbl居住サービス計画_家族)
        Me.lbl居住サービス計画_家族.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl居住サービス計画_家族.AutoSize = True
        Me.lbl居住サービス計画_家族.Location = New System.Drawing.Point(770, 136)
        Me.lbl居住サービス計画_家族.Name = "lbl居住サービス計画_家族"
        Me.lbl居住サービス計画_家族.Size = New System.Drawing.Size(120, 12)
        Me.lbl居住サービス計画_家族.Text = "lbl居住サービス計画_家族"
        '
        'txt生活に対する意向_ご本人
        '
        Me.Tab居宅サービス計画.Controls.Add(Me.txt生活に対する意向_ご本人)
        Me.txt生活に対する意向_ご本人.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt生活に対する意向_ご本人.Location = New System.Drawing.Point(10, 164)
        Me.txt生活に対する意向_ご本人.Name = "txt生活に対する意向_ご本人"
        Me.txt生活に対する意向_ご本人.Size = New System.Drawing.Size(300, 19)
        '
        'lbl居住サービス計画_本人
        '
        Me.Tab居宅サービス計画.Controls.Add(Me.lbl居住サービス計画_本人)
        Me.lbl居住サービス計画_本人.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl居住サービス計画_本人.AutoSize = True
        Me.lbl居住サービス計画_本人.Location = New System.Drawing.Point(320, 164)
        Me.lbl居住サービス計画_本人.Name = "lbl居住サービス計画_本人"
        Me.lbl居住サービス計画_本人.Size = New System.Drawing.Size(120, 12)
        Me.lbl居住サービス計画_本人.Text = "lbl居住サービス計画_本人"
        '
        'Tab住環境
        '
        Me.Tab福祉用具計画書.Controls.Add(Me.Tab住環境)
        '
        'Tab利用者情報
        '
        Me.Tab福祉用具計画書.Controls.Add(Me.Tab利用者情報)
        Me.Tab利用者情報.Controls.Add(Me.GroupBox4)
        Me.Tab利用者情報.Controls.Add(Me.GroupBox5)
        Me.Tab利用者情報.Controls.Add(Me.GroupBox7)
        Me.Tab利用者情報.Location = New System.Drawing.Point(4, 22)
        Me.Tab利用者情報.Name = "Tab利用者情報"
        Me.Tab利用者情報.Size = New System.Drawing.Size(946, 438)
        Me.Tab利用者情報.Text = "利用者情報"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.lbl介護度)
        Me.GroupBox4.Controls.Add(Me.cmb要介護度)
        Me.GroupBox4.Controls.Add(Me.Label52)
        Me.GroupBox4.Controls.Add(Me.Date有効FROM)
        Me.GroupBox4.Controls.Add(Me.Label51)
        Me.GroupBox4.Controls.Add(Me.Date有効TO)
        Me.GroupBox4.Controls.Add(Me.btn複写)
        Me.GroupBox4.Location = New System.Drawing.Point(15, 15)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(800, 55)
        Me.GroupBox4.TabIndex = 0
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "介護度・認定期間"
        '
        'lbl介護度
        '
        Me.lbl介護度.Location = New System.Drawing.Point(15, 26)
        Me.lbl介護度.Name = "lbl介護度"
        Me.lbl介護度.Size = New System.Drawing.Size(70, 12)
        '
        'cmb要介護度
        '
        Me.cmb要介護度.Location = New System.Drawing.Point(90, 22)
        Me.cmb要介護度.Name = "cmb要介護度"
        Me.cmb要介護度.Size = New System.Drawing.Size(100, 20)
        Me.cmb要介護度.TabIndex = 0
        Me.cmb要介護度.Tag = "介護度,varchar,255"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(220, 26)
        Me.Label52.Name = "Label52"
        Me.Label52.Text = "認定期間"
        '
        'Date有効FROM
        '
        Me.Date有効FROM.Location = New System.Drawing.Point(280, 22)
        Me.Date有効FROM.Name = "Date有効FROM"
        Me.Date有効FROM.Size = New System.Drawing.Size(126, 19)
        Me.Date有効FROM.TabIndex = 1
        Me.Date有効FROM.Tag = "認定期間_開始_年月日,datetime"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(412, 26)
        Me.Label51.Name = "Label51"
        Me.Label51.Text = "～"
        '
        'Date有効TO
        '
        Me.Date有効TO.Location = New System.Drawing.Point(432, 22)
        Me.Date有効TO.Name = "Date有効TO"
        Me.Date有効TO.Size = New System.Drawing.Size(126, 19)
        Me.Date有効TO.TabIndex = 2
        Me.Date有効TO.Tag = "認定期間_終了_年月日,datetime"
        '
        'btn複写
        '
        Me.btn複写.Location = New System.Drawing.Point(690, 20)
        Me.btn複写.Name = "btn複写"
        Me.btn複写.Size = New System.Drawing.Size(90, 22)
        Me.btn複写.TabIndex = 3
        Me.btn複写.Text = "複写"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label5)
        Me.GroupBox5.Controls.Add(Me.Label6)
        Me.GroupBox5.Controls.Add(Me.zip本人)
        Me.GroupBox5.Controls.Add(Me.hist都道府県_本人)
        Me.GroupBox5.Controls.Add(Me.hist市区町村_本人)
        Me.GroupBox5.Controls.Add(Me.txt利用者_住所_番地以下)
        Me.GroupBox5.Controls.Add(Me.lblTEL)
        Me.GroupBox5.Controls.Add(Me.MyTel1)
        Me.GroupBox5.Controls.Add(Me.lblFAX)
        Me.GroupBox5.Controls.Add(Me.MyTel2)
        Me.GroupBox5.Location = New System.Drawing.Point(15, 80)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(800, 110)
        Me.GroupBox5.TabIndex = 1
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "住所・連絡先"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(15, 26)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "住所"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(60, 26)
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "〒"
        '
        'zip本人
        '
        Me.zip本人.Location = New System.Drawing.Point(75, 22)
        Me.zip本人.Name = "zip本人"
        Me.zip本人.Size = New System.Drawing.Size(70, 20)
        Me.zip本人.TabIndex = 0
        Me.zip本人.Tag = "利用者_住所_郵便番号,varchar,8"
        '
        'hist都道府県_本人
        '
        Me.hist都道府県_本人._Myかな漢字モード = True
        Me.hist都道府県_本人.BackColor = System.Drawing.Color.White
        Me.hist都道府県_本人._Myヒストリ項目名 = "都道府県"
        Me.hist都道府県_本人.Location = New System.Drawing.Point(150, 22)
        Me.hist都道府県_本人.Name = "hist都道府県_本人"
        Me.hist都道府県_本人.Size = New System.Drawing.Size(86, 20)
        Me.hist都道府県_本人.TabIndex = 1
        Me.hist都道府県_本人.Tag = "利用者_住所_都道府県,varchar,20"
        '
        'hist市区町村_本人
        '
        Me.hist市区町村_本人._Myかな漢字モード = True
        Me.hist市区町村_本人.BackColor = System.Drawing.Color.White
        Me.hist市区町村_本人._Myヒストリ項目名 = "市区町村"
        Me.hist市区町村_本人.Location = New System.Drawing.Point(240, 22)
        Me.hist市区町村_本人.Name = "hist市区町村_本人"
        Me.hist市区町村_本人.Size = New System.Drawing.Size(150, 20)
        Me.hist市区町村_本人.TabIndex = 2
        Me.hist市区町村_本人.Tag = "利用者_住所_市区町村,varchar,28"
        '
        'txt利用者_住所_番地以下
        '
        Me.txt利用者_住所_番地以下.Location = New System.Drawing.Point(75, 50)
        Me.txt利用者_住所_番地以下.Name = "txt利用者_住所_番地以下"
        Me.txt利用者_住所_番地以下.Size = New System.Drawing.Size(400, 19)
        Me.txt利用者_住所_番地以下.TabIndex = 3
        Me.txt利用者_住所_番地以下.Tag = "利用者_住所_番地以下,varchar,80"
        '
        'lblTEL
        '
        Me.lblTEL.AutoSize = True
        Me.lblTEL.Location = New System.Drawing.Point(15, 82)
        Me.lblTEL.Name = "lblTEL"
        Me.lblTEL.Text = "TEL"
        '
        'MyTel1
        '
        Me.MyTel1.Location = New System.Drawing.Point(75, 78)
        Me.MyTel1.Name = "MyTel1"
        Me.MyTel1.Size = New System.Drawing.Size(120, 19)
        Me.MyTel1.TabIndex = 4
        Me.MyTel1.Tag = "利用者_TEL,varchar,18"
        '
        'lblFAX
        '
        Me.lblFAX.AutoSize = True
        Me.lblFAX.Location = New System.Drawing.Point(220, 82)
        Me.lblFAX.Name = "lblFAX"
        Me.lblFAX.Text = "FAX"
        '
        'MyTel2
        '
        Me.MyTel2.Location = New System.Drawing.Point(260, 78)
        Me.MyTel2.Name = "MyTel2"
        Me.MyTel2.Size = New System.Drawing.Size(120, 19)
        Me.MyTel2.TabIndex = 5
        Me.MyTel2.Tag = "利用者_FAX,varchar,18"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.lbl居宅介護支援事業所名)
        Me.GroupBox7.Controls.Add(Me.cmb支援事業所名)
        Me.GroupBox7.Controls.Add(Me.Label53)
        Me.GroupBox7.Controls.Add(Me.cmb担当ケアマネ)
        Me.GroupBox7.Location = New System.Drawing.Point(15, 200)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(800, 85)
        Me.GroupBox7.TabIndex = 2
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "支援事業所・担当ケアマネジャー"
        '
        'lbl居宅介護支援事業所名
        '
        Me.lbl居宅介護支援事業所名.Location = New System.Drawing.Point(15, 26)
        Me.lbl居宅介護支援事業所名.Name = "lbl居宅介護支援事業所名"
        Me.lbl居宅介護支援事業所名.Size = New System.Drawing.Size(130, 12)
        '
        'cmb支援事業所名
        '
        Me.cmb支援事業所名.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb支援事業所名.Location = New System.Drawing.Point(150, 22)
        Me.cmb支援事業所名.Name = "cmb支援事業所名"
        Me.cmb支援事業所名.Size = New System.Drawing.Size(350, 20)
        Me.cmb支援事業所名.TabIndex = 0
        Me.cmb支援事業所名.Tag = "支援事業所_PK_事業所キー,varchar,255"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(15, 56)
        Me.Label53.Name = "Label53"
        Me.Label53.Text = "担当ケアマネジャー"
        '
        'cmb担当ケアマネ
        '
        Me.cmb担当ケアマネ._Myかな漢字モード = True
        Me.cmb担当ケアマネ.BackColor = System.Drawing.Color.White
        Me.cmb担当ケアマネ.Location = New System.Drawing.Point(150, 52)
        Me.cmb担当ケアマネ.Name = "cmb担当ケアマネ"
        Me.cmb担当ケアマネ.Size = New System.Drawing.Size(200, 20)
        Me.cmb担当ケアマネ.TabIndex = 1
        Me.cmb担当ケアマネ.Tag = "担当ケアマネジャー,varchar,48"
        '
        'Tab意欲意向
        '
        Me.Tab福祉用具計画書.Controls.Add(Me.Tab意欲意向)
        Me.Tab意欲意向.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tab意欲意向.Location = New System.Drawing.Point(810, 470)
        Me.Tab意欲意向.Name = "Tab意欲意向"
        Me.Tab意欲意向.Size = New System.Drawing.Size(150, 20)
        Me.Tab意欲意向.Text = "意欲・意向"
        '
        'gb_利用者の意欲意向
        '
        Me.Tab意欲意向.Controls.Add(Me.gb_利用者の意欲意向)
        Me.gb_利用者の意欲意向.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gb_利用者の意欲意向.Location = New System.Drawing.Point(10, 10)
        Me.gb_利用者の意欲意向.Name = "gb_利用者の意欲意向"
        Me.gb_利用者の意欲意向.Size = New System.Drawing.Size(440, 120)
        Me.gb_利用者の意欲意向.Text = "gb_利用者の意欲意向"
        '
        'p_本人の気持ち_new
        '
        Me.Tab意欲意向.Controls.Add(Me.p_本人の気持ち_new)
        Me.p_本人の気持ち_new.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.p_本人の気持ち_new.Location = New System.Drawing.Point(460, 10)
        Me.p_本人の気持ち_new.Name = "p_本人の気持ち_new"
        Me.p_本人の気持ち_new.Size = New System.Drawing.Size(440, 60)
        '
        'MyRadioButton25
        '
        Me.Tab意欲意向.Controls.Add(Me.MyRadioButton25)
        Me.MyRadioButton25.AutoSize = True
        Me.MyRadioButton25.Location = New System.Drawing.Point(10, 76)
        Me.MyRadioButton25.Name = "MyRadioButton25"
        Me.MyRadioButton25.Size = New System.Drawing.Size(150, 20)
        Me.MyRadioButton25.Text = "MyRadioButton25"
        '
        'MyRadioButton27
        '
        Me.Tab意欲意向.Controls.Add(Me.MyRadioButton27)
        Me.MyRadioButton27.AutoSize = True
        Me.MyRadioButton27.Location = New System.Drawing.Point(170, 76)
        Me.MyRadioButton27.Name = "MyRadioButton27"
        Me.MyRadioButton27.Size = New System.Drawing.Size(150, 20)
        Me.MyRadioButton27.Text = "MyRadioButton27"
        '
        'txt_意欲意向_ご本人の気持ち_内容
        '
        Me.Tab意欲意向.Controls.Add(Me.txt_意欲意向_ご本人の気持ち_内容)
        Me.txt_意欲意向_ご本人の気持ち_内容.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_意欲意向_ご本人の気持ち_内容.Location = New System.Drawing.Point(330, 76)
        Me.txt_意欲意向_ご本人の気持ち_内容.Name = "txt_意欲意向_ご本人の気持ち_内容"
        Me.txt_意欲意向_ご本人の気持ち_内容.Size = New System.Drawing.Size(300, 19)
        '
        'Tab課題目標
        '
        Me.Tab福祉用具計画書.Controls.Add(Me.Tab課題目標)
        Me.Tab課題目標.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tab課題目標.Location = New System.Drawing.Point(10, 496)
        Me.Tab課題目標.Name = "Tab課題目標"
        Me.Tab課題目標.Size = New System.Drawing.Size(150, 20)
        Me.Tab課題目標.Text = "課題・目標"
        '
        'btn課題目標_下へ移動
        '
        Me.Tab課題目標.Controls.Add(Me.btn課題目標_下へ移動)
        '
        'btn課題目標_行削除
        '
        Me.Tab課題目標.Controls.Add(Me.btn課題目標_行削除)
        '
        'btn課題目標_上へ移動
        '
        Me.Tab課題目標.Controls.Add(Me.btn課題目標_上へ移動)
        '
        'btn課題目標_行追加
        '
        Me.Tab課題目標.Controls.Add(Me.btn課題目標_行追加)
        Me.btn課題目標_行追加.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn課題目標_行追加.Location = New System.Drawing.Point(720, 10)
        Me.btn課題目標_行追加.Name = "btn課題目標_行追加"
        Me.btn課題目標_行追加.Size = New System.Drawing.Size(90, 22)
        Me.btn課題目標_行追加.Text = "btn課題目標_行追加"
        '
        'pnl課題目標
        '
        Me.Tab課題目標.Controls.Add(Me.pnl課題目標)
        Me.pnl課題目標.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.pnl課題目標.Location = New System.Drawing.Point(10, 76)
        Me.pnl課題目標.Name = "pnl課題目標"
        Me.pnl課題目標.Size = New System.Drawing.Size(440, 60)
        '
        'Pnl課題と目標一覧
        '
        Me.Tab課題目標.Controls.Add(Me.Pnl課題と目標一覧)
        Me.Pnl課題と目標一覧.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Pnl課題と目標一覧.Location = New System.Drawing.Point(460, 76)
        Me.Pnl課題と目標一覧.Name = "Pnl課題と目標一覧"
        Me.Pnl課題と目標一覧.Size = New System.Drawing.Size(440, 60)
        '
        'Tbl課題と目標一覧
        '
        Me.Tab課題目標.Controls.Add(Me.Tbl課題と目標一覧)
        Me.Tbl課題と目標一覧.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tbl課題と目標一覧.Location = New System.Drawing.Point(10, 142)
        Me.Tbl課題と目標一覧.Name = "Tbl課題と目標一覧"
        Me.Tbl課題と目標一覧.Size = New System.Drawing.Size(150, 20)
        '
        'lbl特記事項_注意
        '
        Me.Tab課題目標.Controls.Add(Me.lbl特記事項_注意)
        Me.lbl特記事項_注意.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl特記事項_注意.AutoSize = True
        Me.lbl特記事項_注意.Location = New System.Drawing.Point(170, 142)
        Me.lbl特記事項_注意.Name = "lbl特記事項_注意"
        Me.lbl特記事項_注意.Size = New System.Drawing.Size(120, 12)
        Me.lbl特記事項_注意.Text = "lbl特記事項_注意"
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()

    End Sub

End Class
