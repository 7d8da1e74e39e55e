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
        Me.GroupBox3.Location = New System.Drawing.Point(420, 20)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(100, 20)
        '
        'grp福祉用具専門相談員
        '
        Me.grp福祉用具専門相談員.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.grp福祉用具専門相談員.Location = New System.Drawing.Point(420, 20)
        Me.grp福祉用具専門相談員.Name = "grp福祉用具専門相談員"
        Me.grp福祉用具専門相談員.Size = New System.Drawing.Size(100, 20)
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
        Me.Controls.Add(Me.DateS計画変更日)
        Me.DateS計画変更日.Location = New System.Drawing.Point(10, 677)
        Me.DateS計画変更日.Name = "DateS計画変更日"
        Me.DateS計画変更日.Size = New System.Drawing.Size(125, 19)
        Me.DateS計画変更日.Tag = "作成日,datetime"
        '
        'ComboBox1
        '
        Me.Controls.Add(Me.ComboBox1)
        Me.ComboBox1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox1.Location = New System.Drawing.Point(145, 677)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(150, 20)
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
        Me.Tab相談内容.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tab相談内容.Location = New System.Drawing.Point(10, 470)
        Me.Tab相談内容.Name = "Tab相談内容"
        Me.Tab相談内容.Size = New System.Drawing.Size(150, 20)
        Me.Tab相談内容.Text = "相談内容"
        '
        'Tab身体状況ADL
        '
        Me.Tab福祉用具計画書.Controls.Add(Me.Tab身体状況ADL)
        Me.Tab身体状況ADL.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tab身体状況ADL.Location = New System.Drawing.Point(170, 470)
        Me.Tab身体状況ADL.Name = "Tab身体状況ADL"
        Me.Tab身体状況ADL.Size = New System.Drawing.Size(150, 20)
        Me.Tab身体状況ADL.Text = "身体状況・ADL"
        '
        'Tab介護環境
        '
        Me.Tab福祉用具計画書.Controls.Add(Me.Tab介護環境)
        Me.Tab介護環境.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tab介護環境.Location = New System.Drawing.Point(330, 470)
        Me.Tab介護環境.Name = "Tab介護環境"
        Me.Tab介護環境.Size = New System.Drawing.Size(150, 20)
        Me.Tab介護環境.Text = "介護環境"
        '
        'Label8
        '
        Me.Tab介護環境.Controls.Add(Me.Label8)
        Me.Label8.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(10, 10)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(120, 12)
        Me.Label8.Text = "Label8"
        '
        'Label9
        '
        Me.Tab介護環境.Controls.Add(Me.Label9)
        Me.Label9.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(140, 10)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(120, 12)
        Me.Label9.Text = "Label9"
        '
        'txtケアマネジャーとの相談記録
        '
        Me.Tab介護環境.Controls.Add(Me.txtケアマネジャーとの相談記録)
        Me.txtケアマネジャーとの相談記録.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtケアマネジャーとの相談記録.Location = New System.Drawing.Point(270, 10)
        Me.txtケアマネジャーとの相談記録.Name = "txtケアマネジャーとの相談記録"
        Me.txtケアマネジャーとの相談記録.Size = New System.Drawing.Size(300, 19)
        '
        'Label10
        '
        Me.Tab介護環境.Controls.Add(Me.Label10)
        Me.Label10.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(580, 10)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(120, 12)
        Me.Label10.Text = "Label10"
        '
        'dateケアマネジャーとの相談日
        '
        Me.Tab介護環境.Controls.Add(Me.dateケアマネジャーとの相談日)
        Me.dateケアマネジャーとの相談日.Location = New System.Drawing.Point(710, 10)
        Me.dateケアマネジャーとの相談日.Name = "dateケアマネジャーとの相談日"
        Me.dateケアマネジャーとの相談日.Size = New System.Drawing.Size(125, 19)
        '
        'Label11
        '
        Me.Tab介護環境.Controls.Add(Me.Label11)
        Me.Label11.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(10, 38)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(120, 12)
        Me.Label11.Text = "Label11"
        '
        'txtご相談内容
        '
        Me.Tab介護環境.Controls.Add(Me.txtご相談内容)
        Me.txtご相談内容.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtご相談内容.Location = New System.Drawing.Point(140, 38)
        Me.txtご相談内容.Name = "txtご相談内容"
        Me.txtご相談内容.Size = New System.Drawing.Size(300, 19)
        '
        'lbl相談内容
        '
        Me.Tab介護環境.Controls.Add(Me.lbl相談内容)
        Me.lbl相談内容.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl相談内容.AutoSize = True
        Me.lbl相談内容.Location = New System.Drawing.Point(450, 38)
        Me.lbl相談内容.Name = "lbl相談内容"
        Me.lbl相談内容.Size = New System.Drawing.Size(120, 12)
        Me.lbl相談内容.Text = "lbl相談内容"
        '
        'date相談日
        '
        Me.Tab介護環境.Controls.Add(Me.date相談日)
        Me.date相談日.Location = New System.Drawing.Point(580, 38)
        Me.date相談日.Name = "date相談日"
        Me.date相談日.Size = New System.Drawing.Size(125, 19)
        '
        'Label13
        '
        Me.Tab介護環境.Controls.Add(Me.Label13)
        Me.Label13.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(715, 38)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(120, 12)
        Me.Label13.Text = "Label13"
        '
        'lbl本人との続柄
        '
        Me.Tab介護環境.Controls.Add(Me.lbl本人との続柄)
        Me.lbl本人との続柄.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl本人との続柄.AutoSize = True
        Me.lbl本人との続柄.Location = New System.Drawing.Point(10, 66)
        Me.lbl本人との続柄.Name = "lbl本人との続柄"
        Me.lbl本人との続柄.Size = New System.Drawing.Size(120, 12)
        Me.lbl本人との続柄.Text = "lbl本人との続柄"
        '
        'txt相談者
        '
        Me.Tab介護環境.Controls.Add(Me.txt相談者)
        Me.txt相談者.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt相談者.Location = New System.Drawing.Point(140, 66)
        Me.txt相談者.Name = "txt相談者"
        Me.txt相談者.Size = New System.Drawing.Size(300, 19)
        '
        'lbl相談者
        '
        Me.Tab介護環境.Controls.Add(Me.lbl相談者)
        Me.lbl相談者.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl相談者.AutoSize = True
        Me.lbl相談者.Location = New System.Drawing.Point(450, 66)
        Me.lbl相談者.Name = "lbl相談者"
        Me.lbl相談者.Size = New System.Drawing.Size(120, 12)
        Me.lbl相談者.Text = "lbl相談者"
        '
        'txt身体状況ADL_麻痺
        '
        Me.Tab介護環境.Controls.Add(Me.txt身体状況ADL_麻痺)
        '
        'lbl麻痺
        '
        Me.Tab介護環境.Controls.Add(Me.lbl麻痺)
        '
        'txt身体状況ADL_疾病
        '
        Me.Tab介護環境.Controls.Add(Me.txt身体状況ADL_疾病)
        '
        'lbl疾病
        '
        Me.Tab介護環境.Controls.Add(Me.lbl疾病)
        '
        'txt身体状況ADL_その他
        '
        Me.Tab介護環境.Controls.Add(Me.txt身体状況ADL_その他)
        '
        'lblその他
        '
        Me.Tab介護環境.Controls.Add(Me.lblその他)
        Me.lblその他.Location = New System.Drawing.Point(580, 66)
        Me.lblその他.Name = "lblその他"
        Me.lblその他.Size = New System.Drawing.Size(120, 12)
        Me.lblその他.Text = "lblその他"
        '
        'p_入浴
        '
        Me.Tab介護環境.Controls.Add(Me.p_入浴)
        Me.p_入浴.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.p_入浴.Location = New System.Drawing.Point(10, 132)
        Me.p_入浴.Name = "p_入浴"
        Me.p_入浴.Size = New System.Drawing.Size(440, 60)
        '
        'RadioButton29
        '
        Me.Tab介護環境.Controls.Add(Me.RadioButton29)
        Me.RadioButton29.AutoSize = True
        Me.RadioButton29.Location = New System.Drawing.Point(460, 132)
        Me.RadioButton29.Name = "RadioButton29"
        Me.RadioButton29.Size = New System.Drawing.Size(150, 20)
        Me.RadioButton29.Text = "RadioButton29"
        '
        'RadioButton30
        '
        Me.Tab介護環境.Controls.Add(Me.RadioButton30)
        Me.RadioButton30.AutoSize = True
        Me.RadioButton30.Location = New System.Drawing.Point(620, 132)
        Me.RadioButton30.Name = "RadioButton30"
        Me.RadioButton30.Size = New System.Drawing.Size(150, 20)
        Me.RadioButton30.Text = "RadioButton30"
        '
        'RadioButton31
        '
        Me.Tab介護環境.Controls.Add(Me.RadioButton31)
        Me.RadioButton31.AutoSize = True
        Me.RadioButton31.Location = New System.Drawing.Point(780, 132)
        Me.RadioButton31.Name = "RadioButton31"
        Me.RadioButton31.Size = New System.Drawing.Size(150, 20)
        Me.RadioButton31.Text = "RadioButton31"
        '
        'RadioButton32
        '
        Me.Tab介護環境.Controls.Add(Me.RadioButton32)
        Me.RadioButton32.AutoSize = True
        Me.RadioButton32.Location = New System.Drawing.Point(10, 158)
        Me.RadioButton32.Name = "RadioButton32"
        Me.RadioButton32.Size = New System.Drawing.Size(150, 20)
        Me.RadioButton32.Text = "RadioButton32"
        '
        'p_排泄
        '
        Me.Tab介護環境.Controls.Add(Me.p_排泄)
        Me.p_排泄.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.p_排泄.Location = New System.Drawing.Point(170, 158)
        Me.p_排泄.Name = "p_排泄"
        Me.p_排泄.Size = New System.Drawing.Size(440, 60)
        '
        'RadioButton24
        '
        Me.Tab介護環境.Controls.Add(Me.RadioButton24)
        Me.RadioButton24.AutoSize = True
        Me.RadioButton24.Location = New System.Drawing.Point(620, 158)
        Me.RadioButton24.Name = "RadioButton24"
        Me.RadioButton24.Size = New System.Drawing.Size(150, 20)
        Me.RadioButton24.Text = "RadioButton24"
        '
        'RadioButton25
        '
        Me.Tab介護環境.Controls.Add(Me.RadioButton25)
        Me.RadioButton25.AutoSize = True
        Me.RadioButton25.Location = New System.Drawing.Point(780, 158)
        Me.RadioButton25.Name = "RadioButton25"
        Me.RadioButton25.Size = New System.Drawing.Size(150, 20)
        Me.RadioButton25.Text = "RadioButton25"
        '
        'RadioButton26
        '
        Me.Tab介護環境.Controls.Add(Me.RadioButton26)
        Me.RadioButton26.AutoSize = True
        Me.RadioButton26.Location = New System.Drawing.Point(10, 184)
        Me.RadioButton26.Name = "RadioButton26"
        Me.RadioButton26.Size = New System.Drawing.Size(150, 20)
        Me.RadioButton26.Text = "RadioButton26"
        '
        'RadioButton27
        '
        Me.Tab介護環境.Controls.Add(Me.RadioButton27)
        Me.RadioButton27.AutoSize = True
        Me.RadioButton27.Location = New System.Drawing.Point(170, 184)
        Me.RadioButton27.Name = "RadioButton27"
        Me.RadioButton27.Size = New System.Drawing.Size(150, 20)
        Me.RadioButton27.Text = "RadioButton27"
        '
        'p_移動
        '
        Me.Tab介護環境.Controls.Add(Me.p_移動)
        Me.p_移動.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.p_移動.Location = New System.Drawing.Point(330, 184)
        Me.p_移動.Name = "p_移動"
        Me.p_移動.Size = New System.Drawing.Size(440, 60)
        '
        'RadioButton20
        '
        Me.Tab介護環境.Controls.Add(Me.RadioButton20)
        Me.RadioButton20.AutoSize = True
        Me.RadioButton20.Location = New System.Drawing.Point(780, 184)
        Me.RadioButton20.Name = "RadioButton20"
        Me.RadioButton20.Size = New System.Drawing.Size(150, 20)
        Me.RadioButton20.Text = "RadioButton20"
        '
        'RadioButton21
        '
        Me.Tab介護環境.Controls.Add(Me.RadioButton21)
        Me.RadioButton21.AutoSize = True
        Me.RadioButton21.Location = New System.Drawing.Point(10, 210)
        Me.RadioButton21.Name = "RadioButton21"
        Me.RadioButton21.Size = New System.Drawing.Size(150, 20)
        Me.RadioButton21.Text = "RadioButton21"
        '
        'RadioButton22
        '
        Me.Tab介護環境.Controls.Add(Me.RadioButton22)
        Me.RadioButton22.AutoSize = True
        Me.RadioButton22.Location = New System.Drawing.Point(170, 210)
        Me.RadioButton22.Name = "RadioButton22"
        Me.RadioButton22.Size = New System.Drawing.Size(150, 20)
        Me.RadioButton22.Text = "RadioButton22"
        '
        'RadioButton23
        '
        Me.Tab介護環境.Controls.Add(Me.RadioButton23)
        Me.RadioButton23.AutoSize = True
        Me.RadioButton23.Location = New System.Drawing.Point(330, 210)
        Me.RadioButton23.Name = "RadioButton23"
        Me.RadioButton23.Size = New System.Drawing.Size(150, 20)
        Me.RadioButton23.Text = "RadioButton23"
        '
        'p_座位
        '
        Me.Tab介護環境.Controls.Add(Me.p_座位)
        Me.p_座位.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.p_座位.Location = New System.Drawing.Point(490, 210)
        Me.p_座位.Name = "p_座位"
        Me.p_座位.Size = New System.Drawing.Size(440, 60)
        '
        'RadioButton16
        '
        Me.Tab介護環境.Controls.Add(Me.RadioButton16)
        Me.RadioButton16.AutoSize = True
        Me.RadioButton16.Location = New System.Drawing.Point(10, 276)
        Me.RadioButton16.Name = "RadioButton16"
        Me.RadioButton16.Size = New System.Drawing.Size(150, 20)
        Me.RadioButton16.Text = "RadioButton16"
        '
        'RadioButton17
        '
        Me.Tab介護環境.Controls.Add(Me.RadioButton17)
        Me.RadioButton17.AutoSize = True
        Me.RadioButton17.Location = New System.Drawing.Point(170, 276)
        Me.RadioButton17.Name = "RadioButton17"
        Me.RadioButton17.Size = New System.Drawing.Size(150, 20)
        Me.RadioButton17.Text = "RadioButton17"
        '
        'RadioButton18
        '
        Me.Tab介護環境.Controls.Add(Me.RadioButton18)
        Me.RadioButton18.AutoSize = True
        Me.RadioButton18.Location = New System.Drawing.Point(330, 276)
        Me.RadioButton18.Name = "RadioButton18"
        Me.RadioButton18.Size = New System.Drawing.Size(150, 20)
        Me.RadioButton18.Text = "RadioButton18"
        '
        'RadioButton19
        '
        Me.Tab介護環境.Controls.Add(Me.RadioButton19)
        Me.RadioButton19.AutoSize = True
        Me.RadioButton19.Location = New System.Drawing.Point(490, 276)
        Me.RadioButton19.Name = "RadioButton19"
        Me.RadioButton19.Size = New System.Drawing.Size(150, 20)
        Me.RadioButton19.Text = "RadioButton19"
        '
        'lbl入浴
        '
        Me.Tab介護環境.Controls.Add(Me.lbl入浴)
        Me.lbl入浴.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl入浴.AutoSize = True
        Me.lbl入浴.Location = New System.Drawing.Point(650, 276)
        Me.lbl入浴.Name = "lbl入浴"
        Me.lbl入浴.Size = New System.Drawing.Size(120, 12)
        Me.lbl入浴.Text = "lbl入浴"
        '
        'lbl排泄
        '
        Me.Tab介護環境.Controls.Add(Me.lbl排泄)
        '
        'lbl移動
        '
        Me.Tab介護環境.Controls.Add(Me.lbl移動)
        '
        'lbl座位
        '
        Me.Tab介護環境.Controls.Add(Me.lbl座位)
        '
        'p_移乗
        '
        Me.Tab介護環境.Controls.Add(Me.p_移乗)
        '
        'lbl移乗
        '
        Me.Tab介護環境.Controls.Add(Me.lbl移乗)
        '
        'p_歩行
        '
        Me.Tab介護環境.Controls.Add(Me.p_歩行)
        '
        'lbl歩行
        '
        Me.Tab介護環境.Controls.Add(Me.lbl歩行)
        '
        'p_立ち上がり
        '
        Me.Tab介護環境.Controls.Add(Me.p_立ち上がり)
        '
        'lbl立ち上がり
        '
        Me.Tab介護環境.Controls.Add(Me.lbl立ち上がり)
        '
        'p_起き上がり
        '
        Me.Tab介護環境.Controls.Add(Me.p_起き上がり)
        '
        'lbl起き上がり
        '
        Me.Tab介護環境.Controls.Add(Me.lbl起き上がり)
        '
        'p_寝返り
        '
        Me.Tab介護環境.Controls.Add(Me.p_寝返り)
        '
        'lbl寝返り
        '
        Me.Tab介護環境.Controls.Add(Me.lbl寝返り)
        '
        'lblKg
        '
        Me.Tab介護環境.Controls.Add(Me.lblKg)
        '
        'lbl体重
        '
        Me.Tab介護環境.Controls.Add(Me.lbl体重)
        Me.lbl体重.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl体重.AutoSize = True
        Me.lbl体重.Location = New System.Drawing.Point(780, 276)
        Me.lbl体重.Name = "lbl体重"
        Me.lbl体重.Size = New System.Drawing.Size(120, 12)
        Me.lbl体重.Text = "lbl体重"
        '
        'lblCM
        '
        Me.Tab介護環境.Controls.Add(Me.lblCM)
        Me.lblCM.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCM.AutoSize = True
        Me.lblCM.Location = New System.Drawing.Point(10, 294)
        Me.lblCM.Name = "lblCM"
        Me.lblCM.Size = New System.Drawing.Size(120, 12)
        Me.lblCM.Text = "lblCM"
        '
        'lbl身長
        '
        Me.Tab介護環境.Controls.Add(Me.lbl身長)
        '
        'lbl現在
        '
        Me.Tab介護環境.Controls.Add(Me.lbl現在)
        '
        'date身体状況ADL_現在日付_年月日
        '
        Me.Tab介護環境.Controls.Add(Me.date身体状況ADL_現在日付_年月日)
        '
        'lbl日付
        '
        Me.Tab介護環境.Controls.Add(Me.lbl日付)
        Me.lbl日付.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl日付.AutoSize = True
        Me.lbl日付.Location = New System.Drawing.Point(140, 294)
        Me.lbl日付.Name = "lbl日付"
        Me.lbl日付.Size = New System.Drawing.Size(120, 12)
        Me.lbl日付.Text = "lbl日付"
        '
        'gb_本人の気持ち
        '
        Me.Tab介護環境.Controls.Add(Me.gb_本人の気持ち)
        Me.gb_本人の気持ち.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gb_本人の気持ち.Location = New System.Drawing.Point(270, 294)
        Me.gb_本人の気持ち.Name = "gb_本人の気持ち"
        Me.gb_本人の気持ち.Size = New System.Drawing.Size(440, 120)
        Me.gb_本人の気持ち.Text = "gb_本人の気持ち"
        '
        'p_本人の気持ち
        '
        Me.Tab介護環境.Controls.Add(Me.p_本人の気持ち)
        Me.p_本人の気持ち.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.p_本人の気持ち.Location = New System.Drawing.Point(10, 360)
        Me.p_本人の気持ち.Name = "p_本人の気持ち"
        Me.p_本人の気持ち.Size = New System.Drawing.Size(440, 60)
        '
        'RadioButton37
        '
        Me.Tab介護環境.Controls.Add(Me.RadioButton37)
        Me.RadioButton37.AutoSize = True
        Me.RadioButton37.Location = New System.Drawing.Point(460, 360)
        Me.RadioButton37.Name = "RadioButton37"
        Me.RadioButton37.Size = New System.Drawing.Size(150, 20)
        Me.RadioButton37.Text = "RadioButton37"
        '
        'RadioButton38
        '
        Me.Tab介護環境.Controls.Add(Me.RadioButton38)
        Me.RadioButton38.AutoSize = True
        Me.RadioButton38.Location = New System.Drawing.Point(620, 360)
        Me.RadioButton38.Name = "RadioButton38"
        Me.RadioButton38.Size = New System.Drawing.Size(150, 20)
        Me.RadioButton38.Text = "RadioButton38"
        '
        'RadioButton39
        '
        Me.Tab介護環境.Controls.Add(Me.RadioButton39)
        Me.RadioButton39.AutoSize = True
        Me.RadioButton39.Location = New System.Drawing.Point(780, 360)
        Me.RadioButton39.Name = "RadioButton39"
        Me.RadioButton39.Size = New System.Drawing.Size(150, 20)
        Me.RadioButton39.Text = "RadioButton39"
        '
        'txtご本人の気持ち_内容
        '
        Me.Tab介護環境.Controls.Add(Me.txtご本人の気持ち_内容)
        Me.txtご本人の気持ち_内容.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtご本人の気持ち_内容.Location = New System.Drawing.Point(10, 386)
        Me.txtご本人の気持ち_内容.Name = "txtご本人の気持ち_内容"
        Me.txtご本人の気持ち_内容.Size = New System.Drawing.Size(300, 19)
        '
        'gb_特記事項
        '
        Me.Tab介護環境.Controls.Add(Me.gb_特記事項)
        Me.gb_特記事項.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gb_特記事項.Location = New System.Drawing.Point(320, 386)
        Me.gb_特記事項.Name = "gb_特記事項"
        Me.gb_特記事項.Size = New System.Drawing.Size(440, 120)
        Me.gb_特記事項.Text = "gb_特記事項"
        '
        'txt特記事項
        '
        Me.Tab介護環境.Controls.Add(Me.txt特記事項)
        Me.txt特記事項.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt特記事項.Location = New System.Drawing.Point(10, 414)
        Me.txt特記事項.Name = "txt特記事項"
        Me.txt特記事項.Size = New System.Drawing.Size(300, 19)
        '
        'gb_利用福祉用具
        '
        Me.Tab介護環境.Controls.Add(Me.gb_利用福祉用具)
        Me.gb_利用福祉用具.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gb_利用福祉用具.Location = New System.Drawing.Point(320, 414)
        Me.gb_利用福祉用具.Name = "gb_利用福祉用具"
        Me.gb_利用福祉用具.Size = New System.Drawing.Size(440, 120)
        Me.gb_利用福祉用具.Text = "gb_利用福祉用具"
        '
        'txt利用している福祉用具
        '
        Me.Tab介護環境.Controls.Add(Me.txt利用している福祉用具)
        Me.txt利用している福祉用具.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt利用している福祉用具.Location = New System.Drawing.Point(10, 442)
        Me.txt利用している福祉用具.Name = "txt利用している福祉用具"
        Me.txt利用している福祉用具.Size = New System.Drawing.Size(300, 19)
        '
        'gb_家族主介護者
        '
        Me.Tab介護環境.Controls.Add(Me.gb_家族主介護者)
        Me.gb_家族主介護者.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gb_家族主介護者.Location = New System.Drawing.Point(320, 442)
        Me.gb_家族主介護者.Name = "gb_家族主介護者"
        Me.gb_家族主介護者.Size = New System.Drawing.Size(440, 120)
        Me.gb_家族主介護者.Text = "gb_家族主介護者"
        '
        'txt家族構成_主介護者
        '
        Me.Tab介護環境.Controls.Add(Me.txt家族構成_主介護者)
        Me.txt家族構成_主介護者.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt家族構成_主介護者.Location = New System.Drawing.Point(10, 470)
        Me.txt家族構成_主介護者.Name = "txt家族構成_主介護者"
        Me.txt家族構成_主介護者.Size = New System.Drawing.Size(300, 19)
        '
        'gb_自立度
        '
        Me.Tab介護環境.Controls.Add(Me.gb_自立度)
        Me.gb_自立度.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gb_自立度.Location = New System.Drawing.Point(320, 470)
        Me.gb_自立度.Name = "gb_自立度"
        Me.gb_自立度.Size = New System.Drawing.Size(440, 120)
        Me.gb_自立度.Text = "gb_自立度"
        '
        'cmb日常生活自立度_認知症
        '
        Me.Tab介護環境.Controls.Add(Me.cmb日常生活自立度_認知症)
        Me.cmb日常生活自立度_認知症.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb日常生活自立度_認知症.Location = New System.Drawing.Point(770, 470)
        Me.cmb日常生活自立度_認知症.Name = "cmb日常生活自立度_認知症"
        Me.cmb日常生活自立度_認知症.Size = New System.Drawing.Size(150, 20)
        '
        'cmb日常生活自立度_障害
        '
        Me.Tab介護環境.Controls.Add(Me.cmb日常生活自立度_障害)
        Me.cmb日常生活自立度_障害.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb日常生活自立度_障害.Location = New System.Drawing.Point(10, 496)
        Me.cmb日常生活自立度_障害.Name = "cmb日常生活自立度_障害"
        Me.cmb日常生活自立度_障害.Size = New System.Drawing.Size(150, 20)
        '
        'Label38
        '
        Me.Tab介護環境.Controls.Add(Me.Label38)
        Me.Label38.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(170, 496)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(120, 12)
        Me.Label38.Text = "Label38"
        '
        'Label39
        '
        Me.Tab介護環境.Controls.Add(Me.Label39)
        Me.Label39.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(300, 496)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(120, 12)
        Me.Label39.Text = "Label39"
        '
        'grp他のサービス利用状況
        '
        Me.Tab介護環境.Controls.Add(Me.grp他のサービス利用状況)
        Me.grp他のサービス利用状況.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.grp他のサービス利用状況.Location = New System.Drawing.Point(430, 496)
        Me.grp他のサービス利用状況.Name = "grp他のサービス利用状況"
        Me.grp他のサービス利用状況.Size = New System.Drawing.Size(440, 120)
        Me.grp他のサービス利用状況.Text = "grp他のサービス利用状況"
        '
        'Label35
        '
        Me.Tab介護環境.Controls.Add(Me.Label35)
        Me.Label35.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(10, 524)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(120, 12)
        Me.Label35.Text = "Label35"
        '
        'Label36
        '
        Me.Tab介護環境.Controls.Add(Me.Label36)
        Me.Label36.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(140, 524)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(120, 12)
        Me.Label36.Text = "Label36"
        '
        'Label37
        '
        Me.Tab介護環境.Controls.Add(Me.Label37)
        Me.Label37.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(270, 524)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(120, 12)
        Me.Label37.Text = "Label37"
        '
        'Label40
        '
        Me.Tab介護環境.Controls.Add(Me.Label40)
        Me.Label40.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(400, 524)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(120, 12)
        Me.Label40.Text = "Label40"
        '
        'Label41
        '
        Me.Tab介護環境.Controls.Add(Me.Label41)
        Me.Label41.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(530, 524)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(120, 12)
        Me.Label41.Text = "Label41"
        '
        'Label42
        '
        Me.Tab介護環境.Controls.Add(Me.Label42)
        Me.Label42.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(660, 524)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(120, 12)
        Me.Label42.Text = "Label42"
        '
        'Label43
        '
        Me.Tab介護環境.Controls.Add(Me.Label43)
        Me.Label43.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(790, 524)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(120, 12)
        Me.Label43.Text = "Label43"
        '
        'Label44
        '
        Me.Tab介護環境.Controls.Add(Me.Label44)
        Me.Label44.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(10, 542)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(120, 12)
        Me.Label44.Text = "Label44"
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
        'cmb緊急_ご本人との続柄
        '
        Me.Tab住環境.Controls.Add(Me.cmb緊急_ご本人との続柄)
        Me.cmb緊急_ご本人との続柄.Location = New System.Drawing.Point(10, 181)
        Me.cmb緊急_ご本人との続柄.Name = "cmb緊急_ご本人との続柄"
        Me.cmb緊急_ご本人との続柄.Size = New System.Drawing.Size(200, 20)
        '
        'Tab利用者情報
        '
        Me.Tab福祉用具計画書.Controls.Add(Me.Tab利用者情報)
        Me.Tab利用者情報.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tab利用者情報.Location = New System.Drawing.Point(650, 470)
        Me.Tab利用者情報.Name = "Tab利用者情報"
        Me.Tab利用者情報.Size = New System.Drawing.Size(150, 20)
        Me.Tab利用者情報.Text = "利用者情報"
        '
        'txt利用者_住所_番地以下
        '
        Me.Tab利用者情報.Controls.Add(Me.txt利用者_住所_番地以下)
        Me.txt利用者_住所_番地以下.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt利用者_住所_番地以下.Location = New System.Drawing.Point(10, 10)
        Me.txt利用者_住所_番地以下.Name = "txt利用者_住所_番地以下"
        Me.txt利用者_住所_番地以下.Size = New System.Drawing.Size(300, 19)
        '
        'Label5
        '
        Me.Tab利用者情報.Controls.Add(Me.Label5)
        Me.Label5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(320, 10)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(120, 12)
        Me.Label5.Text = "Label5"
        '
        'MyTel1
        '
        Me.Tab利用者情報.Controls.Add(Me.MyTel1)
        Me.MyTel1.Location = New System.Drawing.Point(450, 10)
        Me.MyTel1.Name = "MyTel1"
        Me.MyTel1.Size = New System.Drawing.Size(120, 19)
        '
        'lblTEL
        '
        Me.Tab利用者情報.Controls.Add(Me.lblTEL)
        Me.lblTEL.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTEL.AutoSize = True
        Me.lblTEL.Location = New System.Drawing.Point(580, 10)
        Me.lblTEL.Name = "lblTEL"
        Me.lblTEL.Size = New System.Drawing.Size(120, 12)
        Me.lblTEL.Text = "lblTEL"
        '
        'Label6
        '
        Me.Tab利用者情報.Controls.Add(Me.Label6)
        Me.Label6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(710, 10)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(120, 12)
        Me.Label6.Text = "Label6"
        '
        'cmb要介護度
        '
        Me.Tab利用者情報.Controls.Add(Me.cmb要介護度)
        Me.cmb要介護度.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb要介護度.Location = New System.Drawing.Point(10, 38)
        Me.cmb要介護度.Name = "cmb要介護度"
        Me.cmb要介護度.Tag = "介護度,varchar,255"
        Me.cmb要介護度.Size = New System.Drawing.Size(150, 20)
        '
        'lbl介護度
        '
        Me.Tab利用者情報.Controls.Add(Me.lbl介護度)
        Me.lbl介護度.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl介護度.AutoSize = True
        Me.lbl介護度.Location = New System.Drawing.Point(170, 38)
        Me.lbl介護度.Name = "lbl介護度"
        Me.lbl介護度.Size = New System.Drawing.Size(120, 12)
        Me.lbl介護度.Text = "lbl介護度"
        '
        'Date有効TO
        '
        Me.Tab利用者情報.Controls.Add(Me.Date有効TO)
        Me.Date有効TO.Location = New System.Drawing.Point(300, 38)
        Me.Date有効TO.Name = "Date有効TO"
        Me.Date有効TO.Tag = "認定期間_終了_年月日,datetime"
        Me.Date有効TO.Size = New System.Drawing.Size(125, 19)
        '
        'Label51
        '
        Me.Tab利用者情報.Controls.Add(Me.Label51)
        Me.Label51.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(435, 38)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(120, 12)
        Me.Label51.Text = "Label51"
        '
        'Label52
        '
        Me.Tab利用者情報.Controls.Add(Me.Label52)
        Me.Label52.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(565, 38)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(120, 12)
        Me.Label52.Text = "Label52"
        '
        'Date有効FROM
        '
        Me.Tab利用者情報.Controls.Add(Me.Date有効FROM)
        Me.Date有効FROM.Location = New System.Drawing.Point(695, 38)
        Me.Date有効FROM.Name = "Date有効FROM"
        Me.Date有効FROM.Tag = "認定期間_開始_年月日,datetime"
        Me.Date有効FROM.Size = New System.Drawing.Size(125, 19)
        '
        'GroupBox7
        '
        Me.Tab利用者情報.Controls.Add(Me.GroupBox7)
        Me.GroupBox7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox7.Location = New System.Drawing.Point(10, 164)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(440, 120)
        Me.GroupBox7.Text = "GroupBox7"
        '
        'cmb支援事業所名
        '
        Me.Tab利用者情報.Controls.Add(Me.cmb支援事業所名)
        Me.cmb支援事業所名.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb支援事業所名.Location = New System.Drawing.Point(460, 164)
        Me.cmb支援事業所名.Name = "cmb支援事業所名"
        Me.cmb支援事業所名.Size = New System.Drawing.Size(150, 20)
        '
        'cmb担当ケアマネ
        '
        Me.Tab利用者情報.Controls.Add(Me.cmb担当ケアマネ)
        Me.cmb担当ケアマネ.Location = New System.Drawing.Point(620, 164)
        Me.cmb担当ケアマネ.Name = "cmb担当ケアマネ"
        Me.cmb担当ケアマネ.Size = New System.Drawing.Size(200, 20)
        '
        'lbl居宅介護支援事業所名
        '
        Me.Tab利用者情報.Controls.Add(Me.lbl居宅介護支援事業所名)
        Me.lbl居宅介護支援事業所名.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl居宅介護支援事業所名.AutoSize = True
        Me.lbl居宅介護支援事業所名.Location = New System.Drawing.Point(830, 164)
        Me.lbl居宅介護支援事業所名.Name = "lbl居宅介護支援事業所名"
        Me.lbl居宅介護支援事業所名.Size = New System.Drawing.Size(120, 12)
        Me.lbl居宅介護支援事業所名.Text = "lbl居宅介護支援事業所名"
        '
        'Label53
        '
        Me.Tab利用者情報.Controls.Add(Me.Label53)
        Me.Label53.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(10, 182)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(120, 12)
        Me.Label53.Text = "Label53"
        '
        'GroupBox5
        '
        Me.Tab利用者情報.Controls.Add(Me.GroupBox5)
        Me.GroupBox5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(140, 182)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(440, 120)
        Me.GroupBox5.Text = "GroupBox5"
        '
        'GroupBox4
        '
        Me.Tab利用者情報.Controls.Add(Me.GroupBox4)
        Me.GroupBox4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(10, 308)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(440, 120)
        Me.GroupBox4.Text = "GroupBox4"
        '
        'gb_生活全般の解決すべき課題
        '
        Me.Tab利用者情報.Controls.Add(Me.gb_生活全般の解決すべき課題)
        Me.gb_生活全般の解決すべき課題.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gb_生活全般の解決すべき課題.Location = New System.Drawing.Point(460, 308)
        Me.gb_生活全般の解決すべき課題.Name = "gb_生活全般の解決すべき課題"
        Me.gb_生活全般の解決すべき課題.Size = New System.Drawing.Size(440, 120)
        Me.gb_生活全般の解決すべき課題.Text = "gb_生活全般の解決すべき課題"
        '
        'txt生活全般の解決すべき課題
        '
        Me.Tab利用者情報.Controls.Add(Me.txt生活全般の解決すべき課題)
        Me.txt生活全般の解決すべき課題.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt生活全般の解決すべき課題.Location = New System.Drawing.Point(10, 434)
        Me.txt生活全般の解決すべき課題.Name = "txt生活全般の解決すべき課題"
        Me.txt生活全般の解決すべき課題.Size = New System.Drawing.Size(300, 19)
        '
        'zip本人
        '
        Me.Tab利用者情報.Controls.Add(Me.zip本人)
        Me.zip本人.Location = New System.Drawing.Point(320, 434)
        Me.zip本人.Name = "zip本人"
        Me.zip本人.Size = New System.Drawing.Size(80, 19)
        '
        'hist市区町村_本人
        '
        Me.Tab利用者情報.Controls.Add(Me.hist市区町村_本人)
        Me.hist市区町村_本人.Location = New System.Drawing.Point(410, 434)
        Me.hist市区町村_本人.Name = "hist市区町村_本人"
        Me.hist市区町村_本人.Size = New System.Drawing.Size(200, 20)
        '
        'hist都道府県_本人
        '
        Me.Tab利用者情報.Controls.Add(Me.hist都道府県_本人)
        Me.hist都道府県_本人.Location = New System.Drawing.Point(620, 434)
        Me.hist都道府県_本人.Name = "hist都道府県_本人"
        Me.hist都道府県_本人.Size = New System.Drawing.Size(200, 20)
        '
        'cmb他のサービス利用状況8
        '
        Me.Tab利用者情報.Controls.Add(Me.cmb他のサービス利用状況8)
        Me.cmb他のサービス利用状況8.Location = New System.Drawing.Point(10, 462)
        Me.cmb他のサービス利用状況8.Name = "cmb他のサービス利用状況8"
        Me.cmb他のサービス利用状況8.Size = New System.Drawing.Size(200, 20)
        '
        'cmb他のサービス利用状況4
        '
        Me.Tab利用者情報.Controls.Add(Me.cmb他のサービス利用状況4)
        Me.cmb他のサービス利用状況4.Location = New System.Drawing.Point(220, 462)
        Me.cmb他のサービス利用状況4.Name = "cmb他のサービス利用状況4"
        Me.cmb他のサービス利用状況4.Size = New System.Drawing.Size(200, 20)
        '
        'cmb他のサービス利用状況7
        '
        Me.Tab利用者情報.Controls.Add(Me.cmb他のサービス利用状況7)
        Me.cmb他のサービス利用状況7.Location = New System.Drawing.Point(430, 462)
        Me.cmb他のサービス利用状況7.Name = "cmb他のサービス利用状況7"
        Me.cmb他のサービス利用状況7.Size = New System.Drawing.Size(200, 20)
        '
        'cmb他のサービス利用状況3
        '
        Me.Tab利用者情報.Controls.Add(Me.cmb他のサービス利用状況3)
        Me.cmb他のサービス利用状況3.Location = New System.Drawing.Point(640, 462)
        Me.cmb他のサービス利用状況3.Name = "cmb他のサービス利用状況3"
        Me.cmb他のサービス利用状況3.Size = New System.Drawing.Size(200, 20)
        '
        'cmb他のサービス利用状況6
        '
        Me.Tab利用者情報.Controls.Add(Me.cmb他のサービス利用状況6)
        Me.cmb他のサービス利用状況6.Location = New System.Drawing.Point(10, 490)
        Me.cmb他のサービス利用状況6.Name = "cmb他のサービス利用状況6"
        Me.cmb他のサービス利用状況6.Size = New System.Drawing.Size(200, 20)
        '
        'cmb他のサービス利用状況2
        '
        Me.Tab利用者情報.Controls.Add(Me.cmb他のサービス利用状況2)
        Me.cmb他のサービス利用状況2.Location = New System.Drawing.Point(220, 490)
        Me.cmb他のサービス利用状況2.Name = "cmb他のサービス利用状況2"
        Me.cmb他のサービス利用状況2.Size = New System.Drawing.Size(200, 20)
        '
        'cmb他のサービス利用状況5
        '
        Me.Tab利用者情報.Controls.Add(Me.cmb他のサービス利用状況5)
        Me.cmb他のサービス利用状況5.Location = New System.Drawing.Point(430, 490)
        Me.cmb他のサービス利用状況5.Name = "cmb他のサービス利用状況5"
        Me.cmb他のサービス利用状況5.Size = New System.Drawing.Size(200, 20)
        '
        'cmb他のサービス利用状況1
        '
        Me.Tab利用者情報.Controls.Add(Me.cmb他のサービス利用状況1)
        Me.cmb他のサービス利用状況1.Location = New System.Drawing.Point(640, 490)
        Me.cmb他のサービス利用状況1.Name = "cmb他のサービス利用状況1"
        Me.cmb他のサービス利用状況1.Size = New System.Drawing.Size(200, 20)
        '
        'MyTel2
        '
        Me.Tab利用者情報.Controls.Add(Me.MyTel2)
        Me.MyTel2.Location = New System.Drawing.Point(10, 518)
        Me.MyTel2.Name = "MyTel2"
        Me.MyTel2.Size = New System.Drawing.Size(120, 19)
        '
        'lblFAX
        '
        Me.Tab利用者情報.Controls.Add(Me.lblFAX)
        Me.lblFAX.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblFAX.AutoSize = True
        Me.lblFAX.Location = New System.Drawing.Point(140, 518)
        Me.lblFAX.Name = "lblFAX"
        Me.lblFAX.Size = New System.Drawing.Size(120, 12)
        Me.lblFAX.Text = "lblFAX"
        '
        'btn複写
        '
        Me.Tab利用者情報.Controls.Add(Me.btn複写)
        Me.btn複写.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn複写.Location = New System.Drawing.Point(270, 518)
        Me.btn複写.Name = "btn複写"
        Me.btn複写.Size = New System.Drawing.Size(90, 22)
        Me.btn複写.Text = "btn複写"
        '
        'cmb身長_小数点第一位
        '
        Me.Tab利用者情報.Controls.Add(Me.cmb身長_小数点第一位)
        Me.cmb身長_小数点第一位.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb身長_小数点第一位.Location = New System.Drawing.Point(370, 518)
        Me.cmb身長_小数点第一位.Name = "cmb身長_小数点第一位"
        Me.cmb身長_小数点第一位.Size = New System.Drawing.Size(150, 20)
        '
        'lblDot
        '
        Me.Tab利用者情報.Controls.Add(Me.lblDot)
        '
        'cmb身長
        '
        Me.Tab利用者情報.Controls.Add(Me.cmb身長)
        '
        'cmb体重_小数点第一位
        '
        Me.Tab利用者情報.Controls.Add(Me.cmb体重_小数点第一位)
        Me.cmb体重_小数点第一位.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb体重_小数点第一位.Location = New System.Drawing.Point(530, 518)
        Me.cmb体重_小数点第一位.Name = "cmb体重_小数点第一位"
        Me.cmb体重_小数点第一位.Size = New System.Drawing.Size(150, 20)
        '
        'lblDot2
        '
        Me.Tab利用者情報.Controls.Add(Me.lblDot2)
        '
        'cmb体重
        '
        Me.Tab利用者情報.Controls.Add(Me.cmb体重)
        '
        'pnl身体状況ADL
        '
        Me.Tab利用者情報.Controls.Add(Me.pnl身体状況ADL)
        Me.pnl身体状況ADL.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.pnl身体状況ADL.Location = New System.Drawing.Point(10, 584)
        Me.pnl身体状況ADL.Name = "pnl身体状況ADL"
        Me.pnl身体状況ADL.Size = New System.Drawing.Size(440, 60)
        '
        'lbl意思の伝達
        '
        Me.Tab利用者情報.Controls.Add(Me.lbl意思の伝達)
        '
        'pnl意思の伝達
        '
        Me.Tab利用者情報.Controls.Add(Me.pnl意思の伝達)
        '
        'lbl更衣
        '
        Me.Tab利用者情報.Controls.Add(Me.lbl更衣)
        '
        'pnl更衣
        '
        Me.Tab利用者情報.Controls.Add(Me.pnl更衣)
        '
        'lbl食事
        '
        Me.Tab利用者情報.Controls.Add(Me.lbl食事)
        '
        'pnl食事
        '
        Me.Tab利用者情報.Controls.Add(Me.pnl食事)
        '
        'lbl屋外歩行
        '
        Me.Tab利用者情報.Controls.Add(Me.lbl屋外歩行)
        '
        'pnl屋外歩行
        '
        Me.Tab利用者情報.Controls.Add(Me.pnl屋外歩行)
        '
        'lbl屋内歩行
        '
        Me.Tab利用者情報.Controls.Add(Me.lbl屋内歩行)
        '
        'p_屋内歩行
        '
        Me.Tab利用者情報.Controls.Add(Me.p_屋内歩行)
        '
        'txt身体状況ADL_視覚聴覚
        '
        Me.Tab利用者情報.Controls.Add(Me.txt身体状況ADL_視覚聴覚)
        '
        'lbl視覚聴覚
        '
        Me.Tab利用者情報.Controls.Add(Me.lbl視覚聴覚)
        '
        'txt身体状況ADL_特記事項
        '
        Me.Tab利用者情報.Controls.Add(Me.txt身体状況ADL_特記事項)
        '
        'lbl特記事項
        '
        Me.Tab利用者情報.Controls.Add(Me.lbl特記事項)
        '
        'grp日常生活自立度判定基準
        '
        Me.Tab利用者情報.Controls.Add(Me.grp日常生活自立度判定基準)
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
        'pnl課題目標_ヘッダ
        '
        Me.Tab課題目標.Controls.Add(Me.pnl課題目標_ヘッダ)
        Me.pnl課題目標_ヘッダ.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.pnl課題目標_ヘッダ.Location = New System.Drawing.Point(10, 10)
        Me.pnl課題目標_ヘッダ.Name = "pnl課題目標_ヘッダ"
        Me.pnl課題目標_ヘッダ.Size = New System.Drawing.Size(440, 60)
        '
        'pnl課題目標_福祉用具利用目標
        '
        Me.Tab課題目標.Controls.Add(Me.pnl課題目標_福祉用具利用目標)
        Me.pnl課題目標_福祉用具利用目標.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.pnl課題目標_福祉用具利用目標.AutoSize = True
        Me.pnl課題目標_福祉用具利用目標.Location = New System.Drawing.Point(460, 10)
        Me.pnl課題目標_福祉用具利用目標.Name = "pnl課題目標_福祉用具利用目標"
        Me.pnl課題目標_福祉用具利用目標.Size = New System.Drawing.Size(120, 12)
        Me.pnl課題目標_福祉用具利用目標.Text = "pnl課題目標_福祉用具利用目標"
        '
        'pnl課題目標_課題
        '
        Me.Tab課題目標.Controls.Add(Me.pnl課題目標_課題)
        Me.pnl課題目標_課題.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.pnl課題目標_課題.AutoSize = True
        Me.pnl課題目標_課題.Location = New System.Drawing.Point(590, 10)
        Me.pnl課題目標_課題.Name = "pnl課題目標_課題"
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
        '
        'pnl身体状況_ADL_固定
        '
        Me.Tab課題目標.Controls.Add(Me.pnl身体状況_ADL_固定)
        Me.pnl身体状況_ADL_固定.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.pnl身体状況_ADL_固定.Location = New System.Drawing.Point(300, 142)
        Me.pnl身体状況_ADL_固定.Name = "pnl身体状況_ADL_固定"
        Me.pnl身体状況_ADL_固定.Size = New System.Drawing.Size(440, 60)
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()

    End Sub

End Class
