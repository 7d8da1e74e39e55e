Partial Class fリハビリテーション実施計画書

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
        Me.btn新規 = New System.Windows.Forms.Button()
        Me.cmb計画作成日 = New System.Windows.Forms.ComboBox()
        Me.btn印刷 = New System.Windows.Forms.Button()
        Me.btn削除 = New System.Windows.Forms.Button()
        Me.My利用者パネル1 = New TelmeVik.My利用者パネル()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TabPage日常生活社会活動1 = New System.Windows.Forms.TabPage()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.MyDate2 = New TelmeVik.MyDate()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.MyDate1 = New TelmeVik.MyDate()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmb要介護度 = New System.Windows.Forms.ComboBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.TransTextbox2 = New TelmeVik.TransTextbox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.TransTextbox1 = New TelmeVik.TransTextbox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TransTextbox3 = New TelmeVik.TransTextbox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TransTextbox7 = New TelmeVik.TransTextbox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TransTextbox6 = New TelmeVik.TransTextbox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TransTextbox5 = New TelmeVik.TransTextbox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TransTextbox4 = New TelmeVik.TransTextbox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TransTextbox9 = New TelmeVik.TransTextbox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TransTextbox8 = New TelmeVik.TransTextbox()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.MyHistoryCombo1 = New TelmeVik.MyHistoryCombo()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.RadioButton6 = New System.Windows.Forms.RadioButton()
        Me.RadioButton5 = New System.Windows.Forms.RadioButton()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.TabPage起居動作摂食嚥下 = New System.Windows.Forms.TabPage()
        Me.PnlColumTitle1 = New System.Windows.Forms.Panel()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Pnlcolum1_1_トイレ = New System.Windows.Forms.Panel()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Pnlcolum3_8_摂食嚥下その他 = New System.Windows.Forms.Panel()
        Me.Pnlcolum3_7_摂食嚥下 = New System.Windows.Forms.Panel()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Pnlcolum3_5_立位 = New System.Windows.Forms.Panel()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Pnlcolum3_6_その他 = New System.Windows.Forms.Panel()
        Me.MyHistoryCombo3 = New TelmeVik.MyHistoryCombo()
        Me.Pnlcolum3_4_立ち上がり = New System.Windows.Forms.Panel()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Pnlcolum3_3_座位 = New System.Windows.Forms.Panel()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Pnlcolum3_2_起きあがり = New System.Windows.Forms.Panel()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.PnlColumTitle3 = New System.Windows.Forms.Panel()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Pnlcolum3_1_寝返り = New System.Windows.Forms.Panel()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.MyHistoryCombo4 = New TelmeVik.MyHistoryCombo()
        Me.Panel281 = New System.Windows.Forms.Panel()
        Me.ComboBox26 = New System.Windows.Forms.ComboBox()
        Me.Panel282 = New System.Windows.Forms.Panel()
        Me.CheckBox361 = New System.Windows.Forms.CheckBox()
        Me.CheckBox362 = New System.Windows.Forms.CheckBox()
        Me.CheckBox363 = New System.Windows.Forms.CheckBox()
        Me.Panel283 = New System.Windows.Forms.Panel()
        Me.MyHistoryCombo32 = New TelmeVik.MyHistoryCombo()
        Me.Panel284 = New System.Windows.Forms.Panel()
        Me.CheckBox364 = New System.Windows.Forms.CheckBox()
        Me.CheckBox365 = New System.Windows.Forms.CheckBox()
        Me.CheckBox366 = New System.Windows.Forms.CheckBox()
        Me.Panel285 = New System.Windows.Forms.Panel()
        Me.CheckBox367 = New System.Windows.Forms.CheckBox()
        Me.CheckBox368 = New System.Windows.Forms.CheckBox()
        Me.CheckBox369 = New System.Windows.Forms.CheckBox()
        Me.Panel286 = New System.Windows.Forms.Panel()
        Me.TrnsTxt3_8b = New TelmeVik.TransTextbox()
        Me.Panel287 = New System.Windows.Forms.Panel()
        Me.CheckBox370 = New System.Windows.Forms.CheckBox()
        Me.CheckBox371 = New System.Windows.Forms.CheckBox()
        Me.CheckBox372 = New System.Windows.Forms.CheckBox()
        Me.Panel288 = New System.Windows.Forms.Panel()
        Me.TrnsTxt3_8a = New TelmeVik.TransTextbox()
        Me.Panel289 = New System.Windows.Forms.Panel()
        Me.CheckBox373 = New System.Windows.Forms.CheckBox()
        Me.CheckBox374 = New System.Windows.Forms.CheckBox()
        Me.CheckBox375 = New System.Windows.Forms.CheckBox()
        Me.Panel272 = New System.Windows.Forms.Panel()
        Me.ComboBox25 = New System.Windows.Forms.ComboBox()
        Me.Panel273 = New System.Windows.Forms.Panel()
        Me.CheckBox346 = New System.Windows.Forms.CheckBox()
        Me.CheckBox347 = New System.Windows.Forms.CheckBox()
        Me.CheckBox348 = New System.Windows.Forms.CheckBox()
        Me.Panel274 = New System.Windows.Forms.Panel()
        Me.MyHistoryCombo31 = New TelmeVik.MyHistoryCombo()
        Me.Panel275 = New System.Windows.Forms.Panel()
        Me.CheckBox349 = New System.Windows.Forms.CheckBox()
        Me.CheckBox350 = New System.Windows.Forms.CheckBox()
        Me.CheckBox351 = New System.Windows.Forms.CheckBox()
        Me.Panel276 = New System.Windows.Forms.Panel()
        Me.CheckBox352 = New System.Windows.Forms.CheckBox()
        Me.CheckBox353 = New System.Windows.Forms.CheckBox()
        Me.CheckBox354 = New System.Windows.Forms.CheckBox()
        Me.Panel277 = New System.Windows.Forms.Panel()
        Me.TrnsTxt3_7b = New TelmeVik.TransTextbox()
        Me.Panel278 = New System.Windows.Forms.Panel()
        Me.CheckBox355 = New System.Windows.Forms.CheckBox()
        Me.CheckBox356 = New System.Windows.Forms.CheckBox()
        Me.CheckBox357 = New System.Windows.Forms.CheckBox()
        Me.Panel279 = New System.Windows.Forms.Panel()
        Me.TrnsTxt3_7a = New TelmeVik.TransTextbox()
        Me.Panel280 = New System.Windows.Forms.Panel()
        Me.CheckBox358 = New System.Windows.Forms.CheckBox()
        Me.CheckBox359 = New System.Windows.Forms.CheckBox()
        Me.CheckBox360 = New System.Windows.Forms.CheckBox()
        Me.Panel263 = New System.Windows.Forms.Panel()
        Me.ComboBox24 = New System.Windows.Forms.ComboBox()
        Me.Panel264 = New System.Windows.Forms.Panel()
        Me.CheckBox331 = New System.Windows.Forms.CheckBox()
        Me.CheckBox332 = New System.Windows.Forms.CheckBox()
        Me.CheckBox333 = New System.Windows.Forms.CheckBox()
        Me.Panel265 = New System.Windows.Forms.Panel()
        Me.MyHistoryCombo30 = New TelmeVik.MyHistoryCombo()
        Me.Panel266 = New System.Windows.Forms.Panel()
        Me.CheckBox334 = New System.Windows.Forms.CheckBox()
        Me.CheckBox335 = New System.Windows.Forms.CheckBox()
        Me.CheckBox336 = New System.Windows.Forms.CheckBox()
        Me.Panel267 = New System.Windows.Forms.Panel()
        Me.CheckBox337 = New System.Windows.Forms.CheckBox()
        Me.CheckBox338 = New System.Windows.Forms.CheckBox()
        Me.CheckBox339 = New System.Windows.Forms.CheckBox()
        Me.Panel268 = New System.Windows.Forms.Panel()
        Me.TrnsTxt3_6b = New TelmeVik.TransTextbox()
        Me.Panel269 = New System.Windows.Forms.Panel()
        Me.CheckBox340 = New System.Windows.Forms.CheckBox()
        Me.CheckBox341 = New System.Windows.Forms.CheckBox()
        Me.CheckBox342 = New System.Windows.Forms.CheckBox()
        Me.Panel270 = New System.Windows.Forms.Panel()
        Me.TrnsTxt3_6a = New TelmeVik.TransTextbox()
        Me.Panel271 = New System.Windows.Forms.Panel()
        Me.CheckBox343 = New System.Windows.Forms.CheckBox()
        Me.CheckBox344 = New System.Windows.Forms.CheckBox()
        Me.CheckBox345 = New System.Windows.Forms.CheckBox()
        Me.Panel254 = New System.Windows.Forms.Panel()
        Me.ComboBox23 = New System.Windows.Forms.ComboBox()
        Me.Panel255 = New System.Windows.Forms.Panel()
        Me.CheckBox316 = New System.Windows.Forms.CheckBox()
        Me.CheckBox317 = New System.Windows.Forms.CheckBox()
        Me.CheckBox318 = New System.Windows.Forms.CheckBox()
        Me.Panel256 = New System.Windows.Forms.Panel()
        Me.MyHistoryCombo29 = New TelmeVik.MyHistoryCombo()
        Me.Panel257 = New System.Windows.Forms.Panel()
        Me.CheckBox319 = New System.Windows.Forms.CheckBox()
        Me.CheckBox320 = New System.Windows.Forms.CheckBox()
        Me.CheckBox321 = New System.Windows.Forms.CheckBox()
        Me.Panel258 = New System.Windows.Forms.Panel()
        Me.CheckBox322 = New System.Windows.Forms.CheckBox()
        Me.CheckBox323 = New System.Windows.Forms.CheckBox()
        Me.CheckBox324 = New System.Windows.Forms.CheckBox()
        Me.Panel259 = New System.Windows.Forms.Panel()
        Me.TrnsTxt3_5b = New TelmeVik.TransTextbox()
        Me.Panel260 = New System.Windows.Forms.Panel()
        Me.CheckBox325 = New System.Windows.Forms.CheckBox()
        Me.CheckBox326 = New System.Windows.Forms.CheckBox()
        Me.CheckBox327 = New System.Windows.Forms.CheckBox()
        Me.Panel261 = New System.Windows.Forms.Panel()
        Me.TrnsTxt3_5a = New TelmeVik.TransTextbox()
        Me.Panel262 = New System.Windows.Forms.Panel()
        Me.CheckBox328 = New System.Windows.Forms.CheckBox()
        Me.CheckBox329 = New System.Windows.Forms.CheckBox()
        Me.CheckBox330 = New System.Windows.Forms.CheckBox()
        Me.Panel245 = New System.Windows.Forms.Panel()
        Me.ComboBox22 = New System.Windows.Forms.ComboBox()
        Me.Panel246 = New System.Windows.Forms.Panel()
        Me.CheckBox301 = New System.Windows.Forms.CheckBox()
        Me.CheckBox302 = New System.Windows.Forms.CheckBox()
        Me.CheckBox303 = New System.Windows.Forms.CheckBox()
        Me.Panel247 = New System.Windows.Forms.Panel()
        Me.MyHistoryCombo28 = New TelmeVik.MyHistoryCombo()
        Me.Panel248 = New System.Windows.Forms.Panel()
        Me.CheckBox304 = New System.Windows.Forms.CheckBox()
        Me.CheckBox305 = New System.Windows.Forms.CheckBox()
        Me.CheckBox306 = New System.Windows.Forms.CheckBox()
        Me.Panel249 = New System.Windows.Forms.Panel()
        Me.CheckBox307 = New System.Windows.Forms.CheckBox()
        Me.CheckBox308 = New System.Windows.Forms.CheckBox()
        Me.CheckBox309 = New System.Windows.Forms.CheckBox()
        Me.Panel250 = New System.Windows.Forms.Panel()
        Me.TrnsTxt3_4b = New TelmeVik.TransTextbox()
        Me.Panel251 = New System.Windows.Forms.Panel()
        Me.CheckBox310 = New System.Windows.Forms.CheckBox()
        Me.CheckBox311 = New System.Windows.Forms.CheckBox()
        Me.CheckBox312 = New System.Windows.Forms.CheckBox()
        Me.Panel252 = New System.Windows.Forms.Panel()
        Me.TrnsTxt3_4a = New TelmeVik.TransTextbox()
        Me.Panel253 = New System.Windows.Forms.Panel()
        Me.CheckBox313 = New System.Windows.Forms.CheckBox()
        Me.CheckBox314 = New System.Windows.Forms.CheckBox()
        Me.CheckBox315 = New System.Windows.Forms.CheckBox()
        Me.Panel236 = New System.Windows.Forms.Panel()
        Me.ComboBox21 = New System.Windows.Forms.ComboBox()
        Me.Panel237 = New System.Windows.Forms.Panel()
        Me.CheckBox166 = New System.Windows.Forms.CheckBox()
        Me.CheckBox287 = New System.Windows.Forms.CheckBox()
        Me.CheckBox288 = New System.Windows.Forms.CheckBox()
        Me.Panel238 = New System.Windows.Forms.Panel()
        Me.MyHistoryCombo27 = New TelmeVik.MyHistoryCombo()
        Me.Panel239 = New System.Windows.Forms.Panel()
        Me.CheckBox289 = New System.Windows.Forms.CheckBox()
        Me.CheckBox290 = New System.Windows.Forms.CheckBox()
        Me.CheckBox291 = New System.Windows.Forms.CheckBox()
        Me.Panel240 = New System.Windows.Forms.Panel()
        Me.CheckBox292 = New System.Windows.Forms.CheckBox()
        Me.CheckBox293 = New System.Windows.Forms.CheckBox()
        Me.CheckBox294 = New System.Windows.Forms.CheckBox()
        Me.Panel241 = New System.Windows.Forms.Panel()
        Me.TrnsTxt3_3b = New TelmeVik.TransTextbox()
        Me.Panel242 = New System.Windows.Forms.Panel()
        Me.CheckBox295 = New System.Windows.Forms.CheckBox()
        Me.CheckBox296 = New System.Windows.Forms.CheckBox()
        Me.CheckBox297 = New System.Windows.Forms.CheckBox()
        Me.Panel243 = New System.Windows.Forms.Panel()
        Me.TrnsTxt3_3a = New TelmeVik.TransTextbox()
        Me.Panel244 = New System.Windows.Forms.Panel()
        Me.CheckBox298 = New System.Windows.Forms.CheckBox()
        Me.CheckBox299 = New System.Windows.Forms.CheckBox()
        Me.CheckBox300 = New System.Windows.Forms.CheckBox()
        Me.Panel227 = New System.Windows.Forms.Panel()
        Me.ComboBox4 = New System.Windows.Forms.ComboBox()
        Me.Panel228 = New System.Windows.Forms.Panel()
        Me.CheckBox43 = New System.Windows.Forms.CheckBox()
        Me.CheckBox44 = New System.Windows.Forms.CheckBox()
        Me.CheckBox45 = New System.Windows.Forms.CheckBox()
        Me.Panel229 = New System.Windows.Forms.Panel()
        Me.MyHistoryCombo26 = New TelmeVik.MyHistoryCombo()
        Me.Panel230 = New System.Windows.Forms.Panel()
        Me.CheckBox46 = New System.Windows.Forms.CheckBox()
        Me.CheckBox47 = New System.Windows.Forms.CheckBox()
        Me.CheckBox48 = New System.Windows.Forms.CheckBox()
        Me.Panel231 = New System.Windows.Forms.Panel()
        Me.CheckBox49 = New System.Windows.Forms.CheckBox()
        Me.CheckBox50 = New System.Windows.Forms.CheckBox()
        Me.CheckBox51 = New System.Windows.Forms.CheckBox()
        Me.Panel232 = New System.Windows.Forms.Panel()
        Me.TrnsTxt3_2b = New TelmeVik.TransTextbox()
        Me.Panel233 = New System.Windows.Forms.Panel()
        Me.CheckBox52 = New System.Windows.Forms.CheckBox()
        Me.CheckBox53 = New System.Windows.Forms.CheckBox()
        Me.CheckBox54 = New System.Windows.Forms.CheckBox()
        Me.Panel234 = New System.Windows.Forms.Panel()
        Me.TrnsTxt3_2a = New TelmeVik.TransTextbox()
        Me.Panel235 = New System.Windows.Forms.Panel()
        Me.CheckBox55 = New System.Windows.Forms.CheckBox()
        Me.CheckBox56 = New System.Windows.Forms.CheckBox()
        Me.CheckBox57 = New System.Windows.Forms.CheckBox()
        Me.PnlSentFrame3_3 = New System.Windows.Forms.Panel()
        Me.TrnsTxt3_sent3 = New TelmeVik.TransTextbox()
        Me.PnlSentFrame3_2 = New System.Windows.Forms.Panel()
        Me.TrnsTxt3_sent2 = New TelmeVik.TransTextbox()
        Me.PnlSentFrame3_1 = New System.Windows.Forms.Panel()
        Me.TrnsTxt3_sent1 = New TelmeVik.TransTextbox()
        Me.Panel41 = New System.Windows.Forms.Panel()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.Panel219 = New System.Windows.Forms.Panel()
        Me.CheckBox28 = New System.Windows.Forms.CheckBox()
        Me.CheckBox29 = New System.Windows.Forms.CheckBox()
        Me.CheckBox30 = New System.Windows.Forms.CheckBox()
        Me.Panel220 = New System.Windows.Forms.Panel()
        Me.MyHistoryCombo25 = New TelmeVik.MyHistoryCombo()
        Me.Panel221 = New System.Windows.Forms.Panel()
        Me.CheckBox31 = New System.Windows.Forms.CheckBox()
        Me.CheckBox32 = New System.Windows.Forms.CheckBox()
        Me.CheckBox33 = New System.Windows.Forms.CheckBox()
        Me.Panel222 = New System.Windows.Forms.Panel()
        Me.CheckBox34 = New System.Windows.Forms.CheckBox()
        Me.CheckBox35 = New System.Windows.Forms.CheckBox()
        Me.CheckBox36 = New System.Windows.Forms.CheckBox()
        Me.Panel223 = New System.Windows.Forms.Panel()
        Me.TrnsTxt3_1b = New TelmeVik.TransTextbox()
        Me.Panel224 = New System.Windows.Forms.Panel()
        Me.CheckBox37 = New System.Windows.Forms.CheckBox()
        Me.CheckBox38 = New System.Windows.Forms.CheckBox()
        Me.CheckBox39 = New System.Windows.Forms.CheckBox()
        Me.Panel225 = New System.Windows.Forms.Panel()
        Me.TrnsTxt3_1a = New TelmeVik.TransTextbox()
        Me.Panel226 = New System.Windows.Forms.Panel()
        Me.CheckBox40 = New System.Windows.Forms.CheckBox()
        Me.CheckBox41 = New System.Windows.Forms.CheckBox()
        Me.CheckBox42 = New System.Windows.Forms.CheckBox()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.TransTextbox69 = New TelmeVik.TransTextbox()
        Me.MyDate3 = New TelmeVik.MyDate()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.TransTextbox70 = New TelmeVik.TransTextbox()
        Me.MyDate4 = New TelmeVik.MyDate()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.GroupBox15 = New System.Windows.Forms.GroupBox()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.GroupBox16 = New System.Windows.Forms.GroupBox()
        Me.TransTextbox71 = New TelmeVik.TransTextbox()
        Me.GroupBox17 = New System.Windows.Forms.GroupBox()
        Me.TransTextbox72 = New TelmeVik.TransTextbox()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.GroupBox18 = New System.Windows.Forms.GroupBox()
        Me.TransTextbox73 = New TelmeVik.TransTextbox()
        Me.GroupBox19 = New System.Windows.Forms.GroupBox()
        Me.TransTextbox74 = New TelmeVik.TransTextbox()
        Me.GroupBox20 = New System.Windows.Forms.GroupBox()
        Me.TransTextbox75 = New TelmeVik.TransTextbox()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.GroupBox21 = New System.Windows.Forms.GroupBox()
        Me.TransTextbox76 = New TelmeVik.TransTextbox()
        Me.GroupBox22 = New System.Windows.Forms.GroupBox()
        Me.TransTextbox77 = New TelmeVik.TransTextbox()
        Me.MyDate5 = New TelmeVik.MyDate()
        Me.TabPage8 = New System.Windows.Forms.TabPage()
        Me.MyHistoryCombo33 = New TelmeVik.MyHistoryCombo()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.GroupBox23 = New System.Windows.Forms.GroupBox()
        Me.MyHistoryComboその他_4 = New TelmeVik.MyHistoryCombo()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.MyHistoryComboその他_3 = New TelmeVik.MyHistoryCombo()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.MyHistoryComboその他_2 = New TelmeVik.MyHistoryCombo()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.MyHistoryComboその他_1 = New TelmeVik.MyHistoryCombo()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.GroupBox24 = New System.Windows.Forms.GroupBox()
        Me.MyHistoryCombo看護介護_4 = New TelmeVik.MyHistoryCombo()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.MyHistoryCombo看護介護_3 = New TelmeVik.MyHistoryCombo()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.MyHistoryCombo看護介護_2 = New TelmeVik.MyHistoryCombo()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.MyHistoryCombo看護介護_1 = New TelmeVik.MyHistoryCombo()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.GroupBox25 = New System.Windows.Forms.GroupBox()
        Me.MyHistoryComboPTOTST_4 = New TelmeVik.MyHistoryCombo()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.MyHistoryComboPTOTST_3 = New TelmeVik.MyHistoryCombo()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.MyHistoryComboPTOTST_2 = New TelmeVik.MyHistoryCombo()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.MyHistoryComboPTOTST_1 = New TelmeVik.MyHistoryCombo()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.GroupBox26 = New System.Windows.Forms.GroupBox()
        Me.GroupBox27 = New System.Windows.Forms.GroupBox()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.Pnlcolum1_2_階段昇降 = New System.Windows.Forms.Panel()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Pnlcolum1_3_屋内移動 = New System.Windows.Forms.Panel()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Pnlcolum1_4_屋外移動 = New System.Windows.Forms.Panel()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Pnlcolum1_5_その他 = New System.Windows.Forms.Panel()
        Me.MyHistoryCombo9 = New TelmeVik.MyHistoryCombo()
        Me.PnlDetailBody3 = New System.Windows.Forms.Panel()
        Me.MyCombo職員情報_PTOTST_1 = New TelmeVik.MyCombo職員情報_検索()
        Me.MyCombo職員情報_PTOTST_2 = New TelmeVik.MyCombo職員情報_検索()
        Me.MyCombo職員情報_PTOTST_4 = New TelmeVik.MyCombo職員情報_検索()
        Me.MyCombo職員情報_PTOTST_3 = New TelmeVik.MyCombo職員情報_検索()
        Me.MyCombo職員情報_看護介護4 = New TelmeVik.MyCombo職員情報_検索()
        Me.MyCombo職員情報_看護介護2 = New TelmeVik.MyCombo職員情報_検索()
        Me.MyCombo職員情報_看護介護3 = New TelmeVik.MyCombo職員情報_検索()
        Me.MyCombo職員情報_看護介護1 = New TelmeVik.MyCombo職員情報_検索()
        Me.MyCombo職員情報_担当医 = New TelmeVik.MyCombo職員情報_検索()
        Me.PnlColumBody1 = New System.Windows.Forms.Panel()
        Me.リハビリ実施計画書アプローチPanel1 = New TelmeVik.リハビリ実施計画書アプローチPanel()
        Me.TabPage日常生活社会活動2 = New System.Windows.Forms.TabPage()
        Me.PnlDetailBody1 = New System.Windows.Forms.Panel()
        Me.Panel53 = New System.Windows.Forms.Panel()
        Me.ComboBox5 = New System.Windows.Forms.ComboBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.Panel58 = New System.Windows.Forms.Panel()
        Me.TrnsTxt1_2b = New TelmeVik.TransTextbox()
        Me.Panel54 = New System.Windows.Forms.Panel()
        Me.CheckBox16 = New System.Windows.Forms.CheckBox()
        Me.CheckBox17 = New System.Windows.Forms.CheckBox()
        Me.CheckBox18 = New System.Windows.Forms.CheckBox()
        Me.Panel60 = New System.Windows.Forms.Panel()
        Me.TrnsTxt1_2a = New TelmeVik.TransTextbox()
        Me.Panel83 = New System.Windows.Forms.Panel()
        Me.ComboBox8 = New System.Windows.Forms.ComboBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.MyHistoryCombo2 = New TelmeVik.MyHistoryCombo()
        Me.Panel57 = New System.Windows.Forms.Panel()
        Me.CheckBox22 = New System.Windows.Forms.CheckBox()
        Me.CheckBox23 = New System.Windows.Forms.CheckBox()
        Me.CheckBox24 = New System.Windows.Forms.CheckBox()
        Me.Panel84 = New System.Windows.Forms.Panel()
        Me.CheckBox91 = New System.Windows.Forms.CheckBox()
        Me.CheckBox92 = New System.Windows.Forms.CheckBox()
        Me.CheckBox93 = New System.Windows.Forms.CheckBox()
        Me.Panel74 = New System.Windows.Forms.Panel()
        Me.CheckBox76 = New System.Windows.Forms.CheckBox()
        Me.CheckBox77 = New System.Windows.Forms.CheckBox()
        Me.CheckBox78 = New System.Windows.Forms.CheckBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.Panel59 = New System.Windows.Forms.Panel()
        Me.CheckBox25 = New System.Windows.Forms.CheckBox()
        Me.CheckBox26 = New System.Windows.Forms.CheckBox()
        Me.CheckBox27 = New System.Windows.Forms.CheckBox()
        Me.Panel86 = New System.Windows.Forms.Panel()
        Me.CheckBox94 = New System.Windows.Forms.CheckBox()
        Me.CheckBox95 = New System.Windows.Forms.CheckBox()
        Me.CheckBox96 = New System.Windows.Forms.CheckBox()
        Me.Panel81 = New System.Windows.Forms.Panel()
        Me.CheckBox88 = New System.Windows.Forms.CheckBox()
        Me.CheckBox89 = New System.Windows.Forms.CheckBox()
        Me.CheckBox90 = New System.Windows.Forms.CheckBox()
        Me.Panel55 = New System.Windows.Forms.Panel()
        Me.MyHistoryCombo5 = New TelmeVik.MyHistoryCombo()
        Me.Panel85 = New System.Windows.Forms.Panel()
        Me.MyHistoryCombo8 = New TelmeVik.MyHistoryCombo()
        Me.Panel87 = New System.Windows.Forms.Panel()
        Me.CheckBox97 = New System.Windows.Forms.CheckBox()
        Me.CheckBox98 = New System.Windows.Forms.CheckBox()
        Me.CheckBox99 = New System.Windows.Forms.CheckBox()
        Me.Panel80 = New System.Windows.Forms.Panel()
        Me.TrnsTxt1_3a = New TelmeVik.TransTextbox()
        Me.PnlSentFrame1_1 = New System.Windows.Forms.Panel()
        Me.TrnsTxt1_sent1 = New TelmeVik.TransTextbox()
        Me.Panel61 = New System.Windows.Forms.Panel()
        Me.CheckBox58 = New System.Windows.Forms.CheckBox()
        Me.CheckBox59 = New System.Windows.Forms.CheckBox()
        Me.CheckBox60 = New System.Windows.Forms.CheckBox()
        Me.Panel88 = New System.Windows.Forms.Panel()
        Me.TrnsTxt1_5b = New TelmeVik.TransTextbox()
        Me.Panel79 = New System.Windows.Forms.Panel()
        Me.CheckBox85 = New System.Windows.Forms.CheckBox()
        Me.CheckBox86 = New System.Windows.Forms.CheckBox()
        Me.CheckBox87 = New System.Windows.Forms.CheckBox()
        Me.Panel75 = New System.Windows.Forms.Panel()
        Me.MyHistoryCombo7 = New TelmeVik.MyHistoryCombo()
        Me.Panel56 = New System.Windows.Forms.Panel()
        Me.CheckBox19 = New System.Windows.Forms.CheckBox()
        Me.CheckBox20 = New System.Windows.Forms.CheckBox()
        Me.CheckBox21 = New System.Windows.Forms.CheckBox()
        Me.Panel89 = New System.Windows.Forms.Panel()
        Me.CheckBox100 = New System.Windows.Forms.CheckBox()
        Me.CheckBox101 = New System.Windows.Forms.CheckBox()
        Me.CheckBox102 = New System.Windows.Forms.CheckBox()
        Me.Panel78 = New System.Windows.Forms.Panel()
        Me.TrnsTxt1_3b = New TelmeVik.TransTextbox()
        Me.Panel90 = New System.Windows.Forms.Panel()
        Me.TrnsTxt1_5a = New TelmeVik.TransTextbox()
        Me.PnlSentFrame1_3 = New System.Windows.Forms.Panel()
        Me.TrnsTxt1_sent3 = New TelmeVik.TransTextbox()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.CheckBox13 = New System.Windows.Forms.CheckBox()
        Me.CheckBox14 = New System.Windows.Forms.CheckBox()
        Me.CheckBox15 = New System.Windows.Forms.CheckBox()
        Me.Panel77 = New System.Windows.Forms.Panel()
        Me.CheckBox82 = New System.Windows.Forms.CheckBox()
        Me.CheckBox83 = New System.Windows.Forms.CheckBox()
        Me.CheckBox84 = New System.Windows.Forms.CheckBox()
        Me.Panel91 = New System.Windows.Forms.Panel()
        Me.CheckBox103 = New System.Windows.Forms.CheckBox()
        Me.CheckBox104 = New System.Windows.Forms.CheckBox()
        Me.CheckBox105 = New System.Windows.Forms.CheckBox()
        Me.PnlSentFrame1_2 = New System.Windows.Forms.Panel()
        Me.TrnsTxt1_sent2 = New TelmeVik.TransTextbox()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.TrnsTxt1_1a = New TelmeVik.TransTextbox()
        Me.Panel76 = New System.Windows.Forms.Panel()
        Me.CheckBox79 = New System.Windows.Forms.CheckBox()
        Me.CheckBox80 = New System.Windows.Forms.CheckBox()
        Me.CheckBox81 = New System.Windows.Forms.CheckBox()
        Me.Panel66 = New System.Windows.Forms.Panel()
        Me.CheckBox64 = New System.Windows.Forms.CheckBox()
        Me.CheckBox65 = New System.Windows.Forms.CheckBox()
        Me.CheckBox66 = New System.Windows.Forms.CheckBox()
        Me.Panel63 = New System.Windows.Forms.Panel()
        Me.ComboBox6 = New System.Windows.Forms.ComboBox()
        Me.Panel73 = New System.Windows.Forms.Panel()
        Me.ComboBox7 = New System.Windows.Forms.ComboBox()
        Me.Panel64 = New System.Windows.Forms.Panel()
        Me.CheckBox61 = New System.Windows.Forms.CheckBox()
        Me.CheckBox62 = New System.Windows.Forms.CheckBox()
        Me.CheckBox63 = New System.Windows.Forms.CheckBox()
        Me.Panel67 = New System.Windows.Forms.Panel()
        Me.CheckBox67 = New System.Windows.Forms.CheckBox()
        Me.CheckBox68 = New System.Windows.Forms.CheckBox()
        Me.CheckBox69 = New System.Windows.Forms.CheckBox()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.Panel65 = New System.Windows.Forms.Panel()
        Me.MyHistoryCombo6 = New TelmeVik.MyHistoryCombo()
        Me.Panel71 = New System.Windows.Forms.Panel()
        Me.CheckBox73 = New System.Windows.Forms.CheckBox()
        Me.CheckBox74 = New System.Windows.Forms.CheckBox()
        Me.CheckBox75 = New System.Windows.Forms.CheckBox()
        Me.Panel68 = New System.Windows.Forms.Panel()
        Me.TrnsTxt1_4b = New TelmeVik.TransTextbox()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.CheckBox7 = New System.Windows.Forms.CheckBox()
        Me.CheckBox8 = New System.Windows.Forms.CheckBox()
        Me.CheckBox9 = New System.Windows.Forms.CheckBox()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.CheckBox10 = New System.Windows.Forms.CheckBox()
        Me.CheckBox11 = New System.Windows.Forms.CheckBox()
        Me.CheckBox12 = New System.Windows.Forms.CheckBox()
        Me.Panel70 = New System.Windows.Forms.Panel()
        Me.TrnsTxt1_4a = New TelmeVik.TransTextbox()
        Me.Panel69 = New System.Windows.Forms.Panel()
        Me.CheckBox70 = New System.Windows.Forms.CheckBox()
        Me.CheckBox71 = New System.Windows.Forms.CheckBox()
        Me.CheckBox72 = New System.Windows.Forms.CheckBox()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.TrnsTxt1_1b = New TelmeVik.TransTextbox()
        Me.PnlDetailBody2 = New System.Windows.Forms.Panel()
        Me.Panel100 = New System.Windows.Forms.Panel()
        Me.MyHistoryCombo10 = New TelmeVik.MyHistoryCombo()
        Me.Panel210 = New System.Windows.Forms.Panel()
        Me.MyHistoryCombo21 = New TelmeVik.MyHistoryCombo()
        Me.Panel138 = New System.Windows.Forms.Panel()
        Me.ComboBox13 = New System.Windows.Forms.ComboBox()
        Me.PnlSentFrame2_3 = New System.Windows.Forms.Panel()
        Me.TrnsTxt2_sent3 = New TelmeVik.TransTextbox()
        Me.Panel140 = New System.Windows.Forms.Panel()
        Me.MyHistoryCombo14 = New TelmeVik.MyHistoryCombo()
        Me.Panel208 = New System.Windows.Forms.Panel()
        Me.ComboBox20 = New System.Windows.Forms.ComboBox()
        Me.PnlSentFrame2_2 = New System.Windows.Forms.Panel()
        Me.TrnsTxt2_sent2 = New TelmeVik.TransTextbox()
        Me.Panel148 = New System.Windows.Forms.Panel()
        Me.ComboBox14 = New System.Windows.Forms.ComboBox()
        Me.Panel179 = New System.Windows.Forms.Panel()
        Me.ComboBox17 = New System.Windows.Forms.ComboBox()
        Me.Panel177 = New System.Windows.Forms.Panel()
        Me.CheckBox227 = New System.Windows.Forms.CheckBox()
        Me.CheckBox228 = New System.Windows.Forms.CheckBox()
        Me.CheckBox229 = New System.Windows.Forms.CheckBox()
        Me.Panel150 = New System.Windows.Forms.Panel()
        Me.MyHistoryCombo15 = New TelmeVik.MyHistoryCombo()
        Me.Panel181 = New System.Windows.Forms.Panel()
        Me.MyHistoryCombo18 = New TelmeVik.MyHistoryCombo()
        Me.Panel158 = New System.Windows.Forms.Panel()
        Me.ComboBox15 = New System.Windows.Forms.ComboBox()
        Me.Panel180 = New System.Windows.Forms.Panel()
        Me.CheckBox230 = New System.Windows.Forms.CheckBox()
        Me.CheckBox231 = New System.Windows.Forms.CheckBox()
        Me.CheckBox232 = New System.Windows.Forms.CheckBox()
        Me.Pnlcolum2_1_食事 = New System.Windows.Forms.Panel()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Panel182 = New System.Windows.Forms.Panel()
        Me.CheckBox233 = New System.Windows.Forms.CheckBox()
        Me.CheckBox234 = New System.Windows.Forms.CheckBox()
        Me.CheckBox235 = New System.Windows.Forms.CheckBox()
        Me.Panel160 = New System.Windows.Forms.Panel()
        Me.MyHistoryCombo16 = New TelmeVik.MyHistoryCombo()
        Me.Panel201 = New System.Windows.Forms.Panel()
        Me.MyHistoryCombo20 = New TelmeVik.MyHistoryCombo()
        Me.Pnlcolum2_2_排泄昼 = New System.Windows.Forms.Panel()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Panel183 = New System.Windows.Forms.Panel()
        Me.CheckBox236 = New System.Windows.Forms.CheckBox()
        Me.CheckBox237 = New System.Windows.Forms.CheckBox()
        Me.CheckBox238 = New System.Windows.Forms.CheckBox()
        Me.Panel184 = New System.Windows.Forms.Panel()
        Me.TrnsTxt2_12b = New TelmeVik.TransTextbox()
        Me.Pnlcolum2_3_排泄夜 = New System.Windows.Forms.Panel()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Panel199 = New System.Windows.Forms.Panel()
        Me.ComboBox19 = New System.Windows.Forms.ComboBox()
        Me.Panel167 = New System.Windows.Forms.Panel()
        Me.ComboBox16 = New System.Windows.Forms.ComboBox()
        Me.Panel185 = New System.Windows.Forms.Panel()
        Me.CheckBox239 = New System.Windows.Forms.CheckBox()
        Me.CheckBox240 = New System.Windows.Forms.CheckBox()
        Me.CheckBox241 = New System.Windows.Forms.CheckBox()
        Me.Pnlcolum2_4_整容 = New System.Windows.Forms.Panel()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Panel189 = New System.Windows.Forms.Panel()
        Me.ComboBox18 = New System.Windows.Forms.ComboBox()
        Me.Panel169 = New System.Windows.Forms.Panel()
        Me.MyHistoryCombo17 = New TelmeVik.MyHistoryCombo()
        Me.Panel186 = New System.Windows.Forms.Panel()
        Me.TrnsTxt2_12a = New TelmeVik.TransTextbox()
        Me.Pnlcolum2_5_更衣 = New System.Windows.Forms.Panel()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Panel187 = New System.Windows.Forms.Panel()
        Me.CheckBox242 = New System.Windows.Forms.CheckBox()
        Me.CheckBox243 = New System.Windows.Forms.CheckBox()
        Me.CheckBox244 = New System.Windows.Forms.CheckBox()
        Me.Pnlcolum2_6_入浴 = New System.Windows.Forms.Panel()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Panel191 = New System.Windows.Forms.Panel()
        Me.MyHistoryCombo19 = New TelmeVik.MyHistoryCombo()
        Me.Panel118 = New System.Windows.Forms.Panel()
        Me.ComboBox11 = New System.Windows.Forms.ComboBox()
        Me.Panel190 = New System.Windows.Forms.Panel()
        Me.CheckBox245 = New System.Windows.Forms.CheckBox()
        Me.CheckBox246 = New System.Windows.Forms.CheckBox()
        Me.CheckBox247 = New System.Windows.Forms.CheckBox()
        Me.Pnlcolum2_7_コミュ = New System.Windows.Forms.Panel()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Pnlcolum2_8_家事 = New System.Windows.Forms.Panel()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Panel192 = New System.Windows.Forms.Panel()
        Me.CheckBox248 = New System.Windows.Forms.CheckBox()
        Me.CheckBox249 = New System.Windows.Forms.CheckBox()
        Me.CheckBox250 = New System.Windows.Forms.CheckBox()
        Me.Panel193 = New System.Windows.Forms.Panel()
        Me.CheckBox251 = New System.Windows.Forms.CheckBox()
        Me.CheckBox252 = New System.Windows.Forms.CheckBox()
        Me.CheckBox253 = New System.Windows.Forms.CheckBox()
        Me.Panel120 = New System.Windows.Forms.Panel()
        Me.MyHistoryCombo12 = New TelmeVik.MyHistoryCombo()
        Me.Panel194 = New System.Windows.Forms.Panel()
        Me.TrnsTxt2_11b = New TelmeVik.TransTextbox()
        Me.Panel128 = New System.Windows.Forms.Panel()
        Me.ComboBox12 = New System.Windows.Forms.ComboBox()
        Me.Panel195 = New System.Windows.Forms.Panel()
        Me.CheckBox254 = New System.Windows.Forms.CheckBox()
        Me.CheckBox255 = New System.Windows.Forms.CheckBox()
        Me.CheckBox256 = New System.Windows.Forms.CheckBox()
        Me.Pnlcolum2_9_外出 = New System.Windows.Forms.Panel()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Panel196 = New System.Windows.Forms.Panel()
        Me.TrnsTxt2_11a = New TelmeVik.TransTextbox()
        Me.Pnlcolum2_10_その他1 = New System.Windows.Forms.Panel()
        Me.MyHistoryCombo22 = New TelmeVik.MyHistoryCombo()
        Me.Panel197 = New System.Windows.Forms.Panel()
        Me.CheckBox257 = New System.Windows.Forms.CheckBox()
        Me.CheckBox258 = New System.Windows.Forms.CheckBox()
        Me.CheckBox259 = New System.Windows.Forms.CheckBox()
        Me.Pnlcolum2_11_その他2 = New System.Windows.Forms.Panel()
        Me.MyHistoryCombo23 = New TelmeVik.MyHistoryCombo()
        Me.Panel200 = New System.Windows.Forms.Panel()
        Me.CheckBox260 = New System.Windows.Forms.CheckBox()
        Me.CheckBox261 = New System.Windows.Forms.CheckBox()
        Me.CheckBox262 = New System.Windows.Forms.CheckBox()
        Me.Panel130 = New System.Windows.Forms.Panel()
        Me.MyHistoryCombo13 = New TelmeVik.MyHistoryCombo()
        Me.Panel202 = New System.Windows.Forms.Panel()
        Me.CheckBox263 = New System.Windows.Forms.CheckBox()
        Me.CheckBox264 = New System.Windows.Forms.CheckBox()
        Me.CheckBox265 = New System.Windows.Forms.CheckBox()
        Me.Panel203 = New System.Windows.Forms.Panel()
        Me.TrnsTxt2_10b = New TelmeVik.TransTextbox()
        Me.Pnlcolum2_12_その他3 = New System.Windows.Forms.Panel()
        Me.MyHistoryCombo24 = New TelmeVik.MyHistoryCombo()
        Me.Panel204 = New System.Windows.Forms.Panel()
        Me.CheckBox266 = New System.Windows.Forms.CheckBox()
        Me.CheckBox267 = New System.Windows.Forms.CheckBox()
        Me.CheckBox268 = New System.Windows.Forms.CheckBox()
        Me.Panel108 = New System.Windows.Forms.Panel()
        Me.ComboBox10 = New System.Windows.Forms.ComboBox()
        Me.Panel205 = New System.Windows.Forms.Panel()
        Me.TrnsTxt2_10a = New TelmeVik.TransTextbox()
        Me.Panel206 = New System.Windows.Forms.Panel()
        Me.CheckBox269 = New System.Windows.Forms.CheckBox()
        Me.CheckBox270 = New System.Windows.Forms.CheckBox()
        Me.CheckBox271 = New System.Windows.Forms.CheckBox()
        Me.Panel209 = New System.Windows.Forms.Panel()
        Me.CheckBox272 = New System.Windows.Forms.CheckBox()
        Me.CheckBox273 = New System.Windows.Forms.CheckBox()
        Me.CheckBox274 = New System.Windows.Forms.CheckBox()
        Me.Panel211 = New System.Windows.Forms.Panel()
        Me.CheckBox275 = New System.Windows.Forms.CheckBox()
        Me.CheckBox276 = New System.Windows.Forms.CheckBox()
        Me.CheckBox277 = New System.Windows.Forms.CheckBox()
        Me.Panel110 = New System.Windows.Forms.Panel()
        Me.MyHistoryCombo11 = New TelmeVik.MyHistoryCombo()
        Me.Panel212 = New System.Windows.Forms.Panel()
        Me.CheckBox278 = New System.Windows.Forms.CheckBox()
        Me.CheckBox279 = New System.Windows.Forms.CheckBox()
        Me.CheckBox280 = New System.Windows.Forms.CheckBox()
        Me.Panel213 = New System.Windows.Forms.Panel()
        Me.TrnsTxt2_9b = New TelmeVik.TransTextbox()
        Me.Panel214 = New System.Windows.Forms.Panel()
        Me.CheckBox281 = New System.Windows.Forms.CheckBox()
        Me.CheckBox282 = New System.Windows.Forms.CheckBox()
        Me.CheckBox283 = New System.Windows.Forms.CheckBox()
        Me.Panel215 = New System.Windows.Forms.Panel()
        Me.TrnsTxt2_9a = New TelmeVik.TransTextbox()
        Me.Panel216 = New System.Windows.Forms.Panel()
        Me.CheckBox284 = New System.Windows.Forms.CheckBox()
        Me.CheckBox285 = New System.Windows.Forms.CheckBox()
        Me.CheckBox286 = New System.Windows.Forms.CheckBox()
        Me.Panel139 = New System.Windows.Forms.Panel()
        Me.CheckBox167 = New System.Windows.Forms.CheckBox()
        Me.CheckBox168 = New System.Windows.Forms.CheckBox()
        Me.CheckBox169 = New System.Windows.Forms.CheckBox()
        Me.Panel141 = New System.Windows.Forms.Panel()
        Me.CheckBox170 = New System.Windows.Forms.CheckBox()
        Me.CheckBox171 = New System.Windows.Forms.CheckBox()
        Me.CheckBox172 = New System.Windows.Forms.CheckBox()
        Me.Panel142 = New System.Windows.Forms.Panel()
        Me.CheckBox173 = New System.Windows.Forms.CheckBox()
        Me.CheckBox174 = New System.Windows.Forms.CheckBox()
        Me.CheckBox175 = New System.Windows.Forms.CheckBox()
        Me.PnlSentFrame2_1 = New System.Windows.Forms.Panel()
        Me.TrnsTxt2_sent1 = New TelmeVik.TransTextbox()
        Me.Panel143 = New System.Windows.Forms.Panel()
        Me.TrnsTxt2_8b = New TelmeVik.TransTextbox()
        Me.Panel144 = New System.Windows.Forms.Panel()
        Me.CheckBox176 = New System.Windows.Forms.CheckBox()
        Me.CheckBox177 = New System.Windows.Forms.CheckBox()
        Me.CheckBox178 = New System.Windows.Forms.CheckBox()
        Me.Panel176 = New System.Windows.Forms.Panel()
        Me.CheckBox224 = New System.Windows.Forms.CheckBox()
        Me.CheckBox225 = New System.Windows.Forms.CheckBox()
        Me.CheckBox226 = New System.Windows.Forms.CheckBox()
        Me.Panel145 = New System.Windows.Forms.Panel()
        Me.TrnsTxt2_8a = New TelmeVik.TransTextbox()
        Me.Panel146 = New System.Windows.Forms.Panel()
        Me.CheckBox179 = New System.Windows.Forms.CheckBox()
        Me.CheckBox180 = New System.Windows.Forms.CheckBox()
        Me.CheckBox181 = New System.Windows.Forms.CheckBox()
        Me.Panel98 = New System.Windows.Forms.Panel()
        Me.ComboBox9 = New System.Windows.Forms.ComboBox()
        Me.Panel149 = New System.Windows.Forms.Panel()
        Me.CheckBox182 = New System.Windows.Forms.CheckBox()
        Me.CheckBox183 = New System.Windows.Forms.CheckBox()
        Me.CheckBox184 = New System.Windows.Forms.CheckBox()
        Me.Panel151 = New System.Windows.Forms.Panel()
        Me.CheckBox185 = New System.Windows.Forms.CheckBox()
        Me.CheckBox186 = New System.Windows.Forms.CheckBox()
        Me.CheckBox187 = New System.Windows.Forms.CheckBox()
        Me.Panel152 = New System.Windows.Forms.Panel()
        Me.CheckBox188 = New System.Windows.Forms.CheckBox()
        Me.CheckBox189 = New System.Windows.Forms.CheckBox()
        Me.CheckBox190 = New System.Windows.Forms.CheckBox()
        Me.Panel153 = New System.Windows.Forms.Panel()
        Me.TrnsTxt2_7b = New TelmeVik.TransTextbox()
        Me.Panel154 = New System.Windows.Forms.Panel()
        Me.CheckBox191 = New System.Windows.Forms.CheckBox()
        Me.CheckBox192 = New System.Windows.Forms.CheckBox()
        Me.CheckBox193 = New System.Windows.Forms.CheckBox()
        Me.Panel155 = New System.Windows.Forms.Panel()
        Me.TrnsTxt2_7a = New TelmeVik.TransTextbox()
        Me.Panel156 = New System.Windows.Forms.Panel()
        Me.CheckBox194 = New System.Windows.Forms.CheckBox()
        Me.CheckBox195 = New System.Windows.Forms.CheckBox()
        Me.CheckBox196 = New System.Windows.Forms.CheckBox()
        Me.Panel159 = New System.Windows.Forms.Panel()
        Me.CheckBox197 = New System.Windows.Forms.CheckBox()
        Me.CheckBox198 = New System.Windows.Forms.CheckBox()
        Me.CheckBox199 = New System.Windows.Forms.CheckBox()
        Me.Panel161 = New System.Windows.Forms.Panel()
        Me.CheckBox200 = New System.Windows.Forms.CheckBox()
        Me.CheckBox201 = New System.Windows.Forms.CheckBox()
        Me.CheckBox202 = New System.Windows.Forms.CheckBox()
        Me.Panel162 = New System.Windows.Forms.Panel()
        Me.TrnsTxt2_6b = New TelmeVik.TransTextbox()
        Me.Panel163 = New System.Windows.Forms.Panel()
        Me.CheckBox203 = New System.Windows.Forms.CheckBox()
        Me.CheckBox204 = New System.Windows.Forms.CheckBox()
        Me.CheckBox205 = New System.Windows.Forms.CheckBox()
        Me.Panel164 = New System.Windows.Forms.Panel()
        Me.TrnsTxt2_6a = New TelmeVik.TransTextbox()
        Me.Panel165 = New System.Windows.Forms.Panel()
        Me.CheckBox206 = New System.Windows.Forms.CheckBox()
        Me.CheckBox207 = New System.Windows.Forms.CheckBox()
        Me.CheckBox208 = New System.Windows.Forms.CheckBox()
        Me.Panel168 = New System.Windows.Forms.Panel()
        Me.CheckBox209 = New System.Windows.Forms.CheckBox()
        Me.CheckBox210 = New System.Windows.Forms.CheckBox()
        Me.CheckBox211 = New System.Windows.Forms.CheckBox()
        Me.Panel170 = New System.Windows.Forms.Panel()
        Me.CheckBox212 = New System.Windows.Forms.CheckBox()
        Me.CheckBox213 = New System.Windows.Forms.CheckBox()
        Me.CheckBox214 = New System.Windows.Forms.CheckBox()
        Me.Panel171 = New System.Windows.Forms.Panel()
        Me.CheckBox215 = New System.Windows.Forms.CheckBox()
        Me.CheckBox216 = New System.Windows.Forms.CheckBox()
        Me.CheckBox217 = New System.Windows.Forms.CheckBox()
        Me.Panel99 = New System.Windows.Forms.Panel()
        Me.CheckBox106 = New System.Windows.Forms.CheckBox()
        Me.CheckBox107 = New System.Windows.Forms.CheckBox()
        Me.CheckBox108 = New System.Windows.Forms.CheckBox()
        Me.Panel172 = New System.Windows.Forms.Panel()
        Me.TrnsTxt2_5b = New TelmeVik.TransTextbox()
        Me.Panel106 = New System.Windows.Forms.Panel()
        Me.CheckBox118 = New System.Windows.Forms.CheckBox()
        Me.CheckBox119 = New System.Windows.Forms.CheckBox()
        Me.CheckBox120 = New System.Windows.Forms.CheckBox()
        Me.Panel173 = New System.Windows.Forms.Panel()
        Me.CheckBox218 = New System.Windows.Forms.CheckBox()
        Me.CheckBox219 = New System.Windows.Forms.CheckBox()
        Me.CheckBox220 = New System.Windows.Forms.CheckBox()
        Me.Panel105 = New System.Windows.Forms.Panel()
        Me.TrnsTxt2_1a = New TelmeVik.TransTextbox()
        Me.Panel174 = New System.Windows.Forms.Panel()
        Me.TrnsTxt2_5a = New TelmeVik.TransTextbox()
        Me.Panel104 = New System.Windows.Forms.Panel()
        Me.CheckBox115 = New System.Windows.Forms.CheckBox()
        Me.CheckBox116 = New System.Windows.Forms.CheckBox()
        Me.CheckBox117 = New System.Windows.Forms.CheckBox()
        Me.Panel175 = New System.Windows.Forms.Panel()
        Me.CheckBox221 = New System.Windows.Forms.CheckBox()
        Me.CheckBox222 = New System.Windows.Forms.CheckBox()
        Me.CheckBox223 = New System.Windows.Forms.CheckBox()
        Me.Panel103 = New System.Windows.Forms.Panel()
        Me.TrnsTxt2_1b = New TelmeVik.TransTextbox()
        Me.Panel119 = New System.Windows.Forms.Panel()
        Me.CheckBox136 = New System.Windows.Forms.CheckBox()
        Me.CheckBox137 = New System.Windows.Forms.CheckBox()
        Me.CheckBox138 = New System.Windows.Forms.CheckBox()
        Me.Panel121 = New System.Windows.Forms.Panel()
        Me.CheckBox139 = New System.Windows.Forms.CheckBox()
        Me.CheckBox140 = New System.Windows.Forms.CheckBox()
        Me.CheckBox141 = New System.Windows.Forms.CheckBox()
        Me.Panel102 = New System.Windows.Forms.Panel()
        Me.CheckBox112 = New System.Windows.Forms.CheckBox()
        Me.CheckBox113 = New System.Windows.Forms.CheckBox()
        Me.CheckBox114 = New System.Windows.Forms.CheckBox()
        Me.Panel122 = New System.Windows.Forms.Panel()
        Me.CheckBox142 = New System.Windows.Forms.CheckBox()
        Me.CheckBox143 = New System.Windows.Forms.CheckBox()
        Me.CheckBox144 = New System.Windows.Forms.CheckBox()
        Me.Panel101 = New System.Windows.Forms.Panel()
        Me.CheckBox109 = New System.Windows.Forms.CheckBox()
        Me.CheckBox110 = New System.Windows.Forms.CheckBox()
        Me.CheckBox111 = New System.Windows.Forms.CheckBox()
        Me.Panel123 = New System.Windows.Forms.Panel()
        Me.TrnsTxt2_4b = New TelmeVik.TransTextbox()
        Me.Panel109 = New System.Windows.Forms.Panel()
        Me.CheckBox121 = New System.Windows.Forms.CheckBox()
        Me.CheckBox122 = New System.Windows.Forms.CheckBox()
        Me.CheckBox123 = New System.Windows.Forms.CheckBox()
        Me.Panel124 = New System.Windows.Forms.Panel()
        Me.CheckBox145 = New System.Windows.Forms.CheckBox()
        Me.CheckBox146 = New System.Windows.Forms.CheckBox()
        Me.CheckBox147 = New System.Windows.Forms.CheckBox()
        Me.Panel116 = New System.Windows.Forms.Panel()
        Me.CheckBox133 = New System.Windows.Forms.CheckBox()
        Me.CheckBox134 = New System.Windows.Forms.CheckBox()
        Me.CheckBox135 = New System.Windows.Forms.CheckBox()
        Me.Panel125 = New System.Windows.Forms.Panel()
        Me.TrnsTxt2_4a = New TelmeVik.TransTextbox()
        Me.Panel115 = New System.Windows.Forms.Panel()
        Me.TrnsTxt2_2a = New TelmeVik.TransTextbox()
        Me.Panel126 = New System.Windows.Forms.Panel()
        Me.CheckBox148 = New System.Windows.Forms.CheckBox()
        Me.CheckBox149 = New System.Windows.Forms.CheckBox()
        Me.CheckBox150 = New System.Windows.Forms.CheckBox()
        Me.Panel114 = New System.Windows.Forms.Panel()
        Me.CheckBox130 = New System.Windows.Forms.CheckBox()
        Me.CheckBox131 = New System.Windows.Forms.CheckBox()
        Me.CheckBox132 = New System.Windows.Forms.CheckBox()
        Me.Panel113 = New System.Windows.Forms.Panel()
        Me.TrnsTxt2_2b = New TelmeVik.TransTextbox()
        Me.Panel112 = New System.Windows.Forms.Panel()
        Me.CheckBox127 = New System.Windows.Forms.CheckBox()
        Me.CheckBox128 = New System.Windows.Forms.CheckBox()
        Me.CheckBox129 = New System.Windows.Forms.CheckBox()
        Me.Panel111 = New System.Windows.Forms.Panel()
        Me.CheckBox124 = New System.Windows.Forms.CheckBox()
        Me.CheckBox125 = New System.Windows.Forms.CheckBox()
        Me.CheckBox126 = New System.Windows.Forms.CheckBox()
        Me.Panel136 = New System.Windows.Forms.Panel()
        Me.CheckBox163 = New System.Windows.Forms.CheckBox()
        Me.CheckBox164 = New System.Windows.Forms.CheckBox()
        Me.CheckBox165 = New System.Windows.Forms.CheckBox()
        Me.Panel135 = New System.Windows.Forms.Panel()
        Me.TrnsTxt2_3a = New TelmeVik.TransTextbox()
        Me.Panel134 = New System.Windows.Forms.Panel()
        Me.CheckBox160 = New System.Windows.Forms.CheckBox()
        Me.CheckBox161 = New System.Windows.Forms.CheckBox()
        Me.CheckBox162 = New System.Windows.Forms.CheckBox()
        Me.Panel133 = New System.Windows.Forms.Panel()
        Me.TrnsTxt2_3b = New TelmeVik.TransTextbox()
        Me.Panel132 = New System.Windows.Forms.Panel()
        Me.CheckBox157 = New System.Windows.Forms.CheckBox()
        Me.CheckBox158 = New System.Windows.Forms.CheckBox()
        Me.CheckBox159 = New System.Windows.Forms.CheckBox()
        Me.Panel131 = New System.Windows.Forms.Panel()
        Me.CheckBox154 = New System.Windows.Forms.CheckBox()
        Me.CheckBox155 = New System.Windows.Forms.CheckBox()
        Me.CheckBox156 = New System.Windows.Forms.CheckBox()
        Me.Panel129 = New System.Windows.Forms.Panel()
        Me.CheckBox151 = New System.Windows.Forms.CheckBox()
        Me.CheckBox152 = New System.Windows.Forms.CheckBox()
        Me.CheckBox153 = New System.Windows.Forms.CheckBox()
        Me.PnlColumBody2 = New System.Windows.Forms.Panel()
        Me.PnlColumTitle2 = New System.Windows.Forms.Panel()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.リハビリ実施計画書アプローチPanel2 = New TelmeVik.リハビリ実施計画書アプローチPanel()
        Me.リハビリ実施計画書アプローチPanel3 = New TelmeVik.リハビリ実施計画書アプローチPanel()
        Me.PnlColumBody3 = New System.Windows.Forms.Panel()
        Me.PnlLines1_5 = New System.Windows.Forms.Panel()
        Me.PnlLines1_4 = New System.Windows.Forms.Panel()
        Me.PnlLines1_3 = New System.Windows.Forms.Panel()
        Me.PnlLines1_2 = New System.Windows.Forms.Panel()
        Me.PnlLines1_1 = New System.Windows.Forms.Panel()
        Me.PnlLines2_12 = New System.Windows.Forms.Panel()
        Me.PnlLines2_11 = New System.Windows.Forms.Panel()
        Me.PnlLines2_8 = New System.Windows.Forms.Panel()
        Me.PnlLines2_10 = New System.Windows.Forms.Panel()
        Me.PnlLines2_7 = New System.Windows.Forms.Panel()
        Me.PnlLines2_9 = New System.Windows.Forms.Panel()
        Me.PnlLines2_5 = New System.Windows.Forms.Panel()
        Me.PnlLines2_6 = New System.Windows.Forms.Panel()
        Me.PnlLines2_4 = New System.Windows.Forms.Panel()
        Me.PnlLines2_3 = New System.Windows.Forms.Panel()
        Me.PnlLines2_2 = New System.Windows.Forms.Panel()
        Me.PnlLines2_1 = New System.Windows.Forms.Panel()
        Me.PnlLines3_8 = New System.Windows.Forms.Panel()
        Me.PnlLines3_1 = New System.Windows.Forms.Panel()
        Me.PnlLines3_7 = New System.Windows.Forms.Panel()
        Me.PnlLines3_6 = New System.Windows.Forms.Panel()
        Me.PnlLines3_5 = New System.Windows.Forms.Panel()
        Me.PnlLines3_4 = New System.Windows.Forms.Panel()
        Me.PnlLines3_3 = New System.Windows.Forms.Panel()
        Me.PnlLines3_2 = New System.Windows.Forms.Panel()
        Me.Combo職員情報編集可4 = New TelmeVik.Combo職員情報編集可()
        Me.Combo職員情報編集可2 = New TelmeVik.Combo職員情報編集可()
        Me.Combo職員情報編集可3 = New TelmeVik.Combo職員情報編集可()
        Me.Combo職員情報編集可1 = New TelmeVik.Combo職員情報編集可()
        Me.TabControl1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage日常生活社会活動1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.TabPage起居動作摂食嚥下.SuspendLayout()
        Me.PnlColumTitle1.SuspendLayout()
        Me.Pnlcolum1_1_トイレ.SuspendLayout()
        Me.Pnlcolum3_8_摂食嚥下その他.SuspendLayout()
        Me.Pnlcolum3_7_摂食嚥下.SuspendLayout()
        Me.Pnlcolum3_5_立位.SuspendLayout()
        Me.Pnlcolum3_6_その他.SuspendLayout()
        Me.Pnlcolum3_4_立ち上がり.SuspendLayout()
        Me.Pnlcolum3_3_座位.SuspendLayout()
        Me.Pnlcolum3_2_起きあがり.SuspendLayout()
        Me.PnlColumTitle3.SuspendLayout()
        Me.Pnlcolum3_1_寝返り.SuspendLayout()
        Me.Panel281.SuspendLayout()
        Me.Panel282.SuspendLayout()
        Me.Panel283.SuspendLayout()
        Me.Panel284.SuspendLayout()
        Me.Panel285.SuspendLayout()
        Me.Panel286.SuspendLayout()
        Me.Panel287.SuspendLayout()
        Me.Panel288.SuspendLayout()
        Me.Panel289.SuspendLayout()
        Me.Panel272.SuspendLayout()
        Me.Panel273.SuspendLayout()
        Me.Panel274.SuspendLayout()
        Me.Panel275.SuspendLayout()
        Me.Panel276.SuspendLayout()
        Me.Panel277.SuspendLayout()
        Me.Panel278.SuspendLayout()
        Me.Panel279.SuspendLayout()
        Me.Panel280.SuspendLayout()
        Me.Panel263.SuspendLayout()
        Me.Panel264.SuspendLayout()
        Me.Panel265.SuspendLayout()
        Me.Panel266.SuspendLayout()
        Me.Panel267.SuspendLayout()
        Me.Panel268.SuspendLayout()
        Me.Panel269.SuspendLayout()
        Me.Panel270.SuspendLayout()
        Me.Panel271.SuspendLayout()
        Me.Panel254.SuspendLayout()
        Me.Panel255.SuspendLayout()
        Me.Panel256.SuspendLayout()
        Me.Panel257.SuspendLayout()
        Me.Panel258.SuspendLayout()
        Me.Panel259.SuspendLayout()
        Me.Panel260.SuspendLayout()
        Me.Panel261.SuspendLayout()
        Me.Panel262.SuspendLayout()
        Me.Panel245.SuspendLayout()
        Me.Panel246.SuspendLayout()
        Me.Panel247.SuspendLayout()
        Me.Panel248.SuspendLayout()
        Me.Panel249.SuspendLayout()
        Me.Panel250.SuspendLayout()
        Me.Panel251.SuspendLayout()
        Me.Panel252.SuspendLayout()
        Me.Panel253.SuspendLayout()
        Me.Panel236.SuspendLayout()
        Me.Panel237.SuspendLayout()
        Me.Panel238.SuspendLayout()
        Me.Panel239.SuspendLayout()
        Me.Panel240.SuspendLayout()
        Me.Panel241.SuspendLayout()
        Me.Panel242.SuspendLayout()
        Me.Panel243.SuspendLayout()
        Me.Panel244.SuspendLayout()
        Me.Panel227.SuspendLayout()
        Me.Panel228.SuspendLayout()
        Me.Panel229.SuspendLayout()
        Me.Panel230.SuspendLayout()
        Me.Panel231.SuspendLayout()
        Me.Panel232.SuspendLayout()
        Me.Panel233.SuspendLayout()
        Me.Panel234.SuspendLayout()
        Me.Panel235.SuspendLayout()
        Me.PnlSentFrame3_3.SuspendLayout()
        Me.PnlSentFrame3_2.SuspendLayout()
        Me.PnlSentFrame3_1.SuspendLayout()
        Me.Panel41.SuspendLayout()
        Me.Panel219.SuspendLayout()
        Me.Panel220.SuspendLayout()
        Me.Panel221.SuspendLayout()
        Me.Panel222.SuspendLayout()
        Me.Panel223.SuspendLayout()
        Me.Panel224.SuspendLayout()
        Me.Panel225.SuspendLayout()
        Me.Panel226.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.GroupBox18.SuspendLayout()
        Me.GroupBox19.SuspendLayout()
        Me.GroupBox20.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.GroupBox21.SuspendLayout()
        Me.GroupBox22.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        Me.GroupBox23.SuspendLayout()
        Me.GroupBox24.SuspendLayout()
        Me.GroupBox25.SuspendLayout()
        Me.GroupBox26.SuspendLayout()
        Me.GroupBox27.SuspendLayout()
        Me.Pnlcolum1_2_階段昇降.SuspendLayout()
        Me.Pnlcolum1_3_屋内移動.SuspendLayout()
        Me.Pnlcolum1_4_屋外移動.SuspendLayout()
        Me.Pnlcolum1_5_その他.SuspendLayout()
        Me.PnlDetailBody3.SuspendLayout()
        Me.PnlColumBody1.SuspendLayout()
        Me.TabPage日常生活社会活動2.SuspendLayout()
        Me.PnlDetailBody1.SuspendLayout()
        Me.Panel53.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel58.SuspendLayout()
        Me.Panel54.SuspendLayout()
        Me.Panel60.SuspendLayout()
        Me.Panel83.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel57.SuspendLayout()
        Me.Panel84.SuspendLayout()
        Me.Panel74.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel59.SuspendLayout()
        Me.Panel86.SuspendLayout()
        Me.Panel81.SuspendLayout()
        Me.Panel55.SuspendLayout()
        Me.Panel85.SuspendLayout()
        Me.Panel87.SuspendLayout()
        Me.Panel80.SuspendLayout()
        Me.PnlSentFrame1_1.SuspendLayout()
        Me.Panel61.SuspendLayout()
        Me.Panel88.SuspendLayout()
        Me.Panel79.SuspendLayout()
        Me.Panel75.SuspendLayout()
        Me.Panel56.SuspendLayout()
        Me.Panel89.SuspendLayout()
        Me.Panel78.SuspendLayout()
        Me.Panel90.SuspendLayout()
        Me.PnlSentFrame1_3.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel77.SuspendLayout()
        Me.Panel91.SuspendLayout()
        Me.PnlSentFrame1_2.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel76.SuspendLayout()
        Me.Panel66.SuspendLayout()
        Me.Panel63.SuspendLayout()
        Me.Panel73.SuspendLayout()
        Me.Panel64.SuspendLayout()
        Me.Panel67.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel65.SuspendLayout()
        Me.Panel71.SuspendLayout()
        Me.Panel68.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel70.SuspendLayout()
        Me.Panel69.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.PnlDetailBody2.SuspendLayout()
        Me.Panel100.SuspendLayout()
        Me.Panel210.SuspendLayout()
        Me.Panel138.SuspendLayout()
        Me.PnlSentFrame2_3.SuspendLayout()
        Me.Panel140.SuspendLayout()
        Me.Panel208.SuspendLayout()
        Me.PnlSentFrame2_2.SuspendLayout()
        Me.Panel148.SuspendLayout()
        Me.Panel179.SuspendLayout()
        Me.Panel177.SuspendLayout()
        Me.Panel150.SuspendLayout()
        Me.Panel181.SuspendLayout()
        Me.Panel158.SuspendLayout()
        Me.Panel180.SuspendLayout()
        Me.Pnlcolum2_1_食事.SuspendLayout()
        Me.Panel182.SuspendLayout()
        Me.Panel160.SuspendLayout()
        Me.Panel201.SuspendLayout()
        Me.Pnlcolum2_2_排泄昼.SuspendLayout()
        Me.Panel183.SuspendLayout()
        Me.Panel184.SuspendLayout()
        Me.Pnlcolum2_3_排泄夜.SuspendLayout()
        Me.Panel199.SuspendLayout()
        Me.Panel167.SuspendLayout()
        Me.Panel185.SuspendLayout()
        Me.Pnlcolum2_4_整容.SuspendLayout()
        Me.Panel189.SuspendLayout()
        Me.Panel169.SuspendLayout()
        Me.Panel186.SuspendLayout()
        Me.Pnlcolum2_5_更衣.SuspendLayout()
        Me.Panel187.SuspendLayout()
        Me.Pnlcolum2_6_入浴.SuspendLayout()
        Me.Panel191.SuspendLayout()
        Me.Panel118.SuspendLayout()
        Me.Panel190.SuspendLayout()
        Me.Pnlcolum2_7_コミュ.SuspendLayout()
        Me.Pnlcolum2_8_家事.SuspendLayout()
        Me.Panel192.SuspendLayout()
        Me.Panel193.SuspendLayout()
        Me.Panel120.SuspendLayout()
        Me.Panel194.SuspendLayout()
        Me.Panel128.SuspendLayout()
        Me.Panel195.SuspendLayout()
        Me.Pnlcolum2_9_外出.SuspendLayout()
        Me.Panel196.SuspendLayout()
        Me.Pnlcolum2_10_その他1.SuspendLayout()
        Me.Panel197.SuspendLayout()
        Me.Pnlcolum2_11_その他2.SuspendLayout()
        Me.Panel200.SuspendLayout()
        Me.Panel130.SuspendLayout()
        Me.Panel202.SuspendLayout()
        Me.Panel203.SuspendLayout()
        Me.Pnlcolum2_12_その他3.SuspendLayout()
        Me.Panel204.SuspendLayout()
        Me.Panel108.SuspendLayout()
        Me.Panel205.SuspendLayout()
        Me.Panel206.SuspendLayout()
        Me.Panel209.SuspendLayout()
        Me.Panel211.SuspendLayout()
        Me.Panel110.SuspendLayout()
        Me.Panel212.SuspendLayout()
        Me.Panel213.SuspendLayout()
        Me.Panel214.SuspendLayout()
        Me.Panel215.SuspendLayout()
        Me.Panel216.SuspendLayout()
        Me.Panel139.SuspendLayout()
        Me.Panel141.SuspendLayout()
        Me.Panel142.SuspendLayout()
        Me.PnlSentFrame2_1.SuspendLayout()
        Me.Panel143.SuspendLayout()
        Me.Panel144.SuspendLayout()
        Me.Panel176.SuspendLayout()
        Me.Panel145.SuspendLayout()
        Me.Panel146.SuspendLayout()
        Me.Panel98.SuspendLayout()
        Me.Panel149.SuspendLayout()
        Me.Panel151.SuspendLayout()
        Me.Panel152.SuspendLayout()
        Me.Panel153.SuspendLayout()
        Me.Panel154.SuspendLayout()
        Me.Panel155.SuspendLayout()
        Me.Panel156.SuspendLayout()
        Me.Panel159.SuspendLayout()
        Me.Panel161.SuspendLayout()
        Me.Panel162.SuspendLayout()
        Me.Panel163.SuspendLayout()
        Me.Panel164.SuspendLayout()
        Me.Panel165.SuspendLayout()
        Me.Panel168.SuspendLayout()
        Me.Panel170.SuspendLayout()
        Me.Panel171.SuspendLayout()
        Me.Panel99.SuspendLayout()
        Me.Panel172.SuspendLayout()
        Me.Panel106.SuspendLayout()
        Me.Panel173.SuspendLayout()
        Me.Panel105.SuspendLayout()
        Me.Panel174.SuspendLayout()
        Me.Panel104.SuspendLayout()
        Me.Panel175.SuspendLayout()
        Me.Panel103.SuspendLayout()
        Me.Panel119.SuspendLayout()
        Me.Panel121.SuspendLayout()
        Me.Panel102.SuspendLayout()
        Me.Panel122.SuspendLayout()
        Me.Panel101.SuspendLayout()
        Me.Panel123.SuspendLayout()
        Me.Panel109.SuspendLayout()
        Me.Panel124.SuspendLayout()
        Me.Panel116.SuspendLayout()
        Me.Panel125.SuspendLayout()
        Me.Panel115.SuspendLayout()
        Me.Panel126.SuspendLayout()
        Me.Panel114.SuspendLayout()
        Me.Panel113.SuspendLayout()
        Me.Panel112.SuspendLayout()
        Me.Panel111.SuspendLayout()
        Me.Panel136.SuspendLayout()
        Me.Panel135.SuspendLayout()
        Me.Panel134.SuspendLayout()
        Me.Panel133.SuspendLayout()
        Me.Panel132.SuspendLayout()
        Me.Panel131.SuspendLayout()
        Me.Panel129.SuspendLayout()
        Me.PnlColumBody2.SuspendLayout()
        Me.PnlColumTitle2.SuspendLayout()
        Me.PnlColumBody3.SuspendLayout()
        Me.PnlLines1_5.SuspendLayout()
        Me.PnlLines1_4.SuspendLayout()
        Me.PnlLines1_3.SuspendLayout()
        Me.PnlLines1_2.SuspendLayout()
        Me.PnlLines1_1.SuspendLayout()
        Me.PnlLines2_12.SuspendLayout()
        Me.PnlLines2_11.SuspendLayout()
        Me.PnlLines2_8.SuspendLayout()
        Me.PnlLines2_10.SuspendLayout()
        Me.PnlLines2_7.SuspendLayout()
        Me.PnlLines2_9.SuspendLayout()
        Me.PnlLines2_5.SuspendLayout()
        Me.PnlLines2_6.SuspendLayout()
        Me.PnlLines2_4.SuspendLayout()
        Me.PnlLines2_3.SuspendLayout()
        Me.PnlLines2_2.SuspendLayout()
        Me.PnlLines2_1.SuspendLayout()
        Me.PnlLines3_8.SuspendLayout()
        Me.PnlLines3_1.SuspendLayout()
        Me.PnlLines3_7.SuspendLayout()
        Me.PnlLines3_6.SuspendLayout()
        Me.PnlLines3_5.SuspendLayout()
        Me.PnlLines3_4.SuspendLayout()
        Me.PnlLines3_3.SuspendLayout()
        Me.PnlLines3_2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label66
        '
        Me.TabPage起居動作摂食嚥下.Controls.Add(Me.Label66)
        Me.Label66.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(10, 676)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(120, 12)
        Me.Label66.Text = "Label66"
        '
        'Label67
        '
        Me.TabPage起居動作摂食嚥下.Controls.Add(Me.Label67)
        Me.Label67.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(140, 676)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(120, 12)
        Me.Label67.Text = "Label67"
        '
        'MyHistoryCombo3
        '
        Me.TabPage起居動作摂食嚥下.Controls.Add(Me.MyHistoryCombo3)
        Me.MyHistoryCombo3.Location = New System.Drawing.Point(270, 676)
        Me.MyHistoryCombo3.Name = "MyHistoryCombo3"
        Me.MyHistoryCombo3.Size = New System.Drawing.Size(200, 20)
        '
        'Label68
        '
        Me.TabPage起居動作摂食嚥下.Controls.Add(Me.Label68)
        Me.Label68.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(480, 676)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(120, 12)
        Me.Label68.Text = "Label68"
        '
        'Label69
        '
        Me.TabPage起居動作摂食嚥下.Controls.Add(Me.Label69)
        Me.Label69.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(610, 676)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(120, 12)
        Me.Label69.Text = "Label69"
        '
        'Label70
        '
        Me.TabPage起居動作摂食嚥下.Controls.Add(Me.Label70)
        Me.Label70.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(740, 676)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(120, 12)
        Me.Label70.Text = "Label70"
        '
        'MyHistoryCombo4
        '
        Me.TabPage起居動作摂食嚥下.Controls.Add(Me.MyHistoryCombo4)
        Me.MyHistoryCombo4.Location = New System.Drawing.Point(10, 704)
        Me.MyHistoryCombo4.Name = "MyHistoryCombo4"
        Me.MyHistoryCombo4.Size = New System.Drawing.Size(200, 20)
        '
        'Panel281
        '
        Me.TabPage起居動作摂食嚥下.Controls.Add(Me.Panel281)
        Me.Panel281.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Panel281.Location = New System.Drawing.Point(220, 704)
        Me.Panel281.Name = "Panel281"
        Me.Panel281.Size = New System.Drawing.Size(440, 60)
        '
        'ComboBox26
        '
        Me.TabPage起居動作摂食嚥下.Controls.Add(Me.ComboBox26)
        Me.ComboBox26.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox26.Location = New System.Drawing.Point(670, 704)
        Me.ComboBox26.Name = "ComboBox26"
        Me.ComboBox26.Size = New System.Drawing.Size(150, 20)
        '
        'Panel282
        '
        Me.TabPage起居動作摂食嚥下.Controls.Add(Me.Panel282)
        Me.Panel282.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Panel282.Location = New System.Drawing.Point(10, 770)
        Me.Panel282.Name = "Panel282"
        Me.Panel282.Size = New System.Drawing.Size(440, 60)
        '
        'CheckBox361
        '
        Me.TabPage起居動作摂食嚥下.Controls.Add(Me.CheckBox361)
        Me.CheckBox361.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox361.AutoSize = True
        Me.CheckBox361.Location = New System.Drawing.Point(460, 770)
        Me.CheckBox361.Name = "CheckBox361"
        Me.CheckBox361.Size = New System.Drawing.Size(180, 16)
        Me.CheckBox361.Text = "CheckBox361"
        '
        'CheckBox362
        '
        Me.TabPage起居動作摂食嚥下.Controls.Add(Me.CheckBox362)
        Me.CheckBox362.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox362.AutoSize = True
        Me.CheckBox362.Location = New System.Drawing.Point(650, 770)
        Me.CheckBox362.Name = "CheckBox362"
        Me.CheckBox362.Size = New System.Drawing.Size(180, 16)
        Me.CheckBox362.Text = "CheckBox362"
        '
        'CheckBox363
        '
        Me.TabPage起居動作摂食嚥下.Controls.Add(Me.CheckBox363)
        Me.CheckBox363.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox363.AutoSize = True
        Me.CheckBox363.Location = New System.Drawing.Point(10, 798)
        Me.CheckBox363.Name = "CheckBox363"
        Me.CheckBox363.Size = New System.Drawing.Size(180, 16)
        Me.CheckBox363.Text = "CheckBox363"
        '
        'Panel283
        '
        Me.TabPage起居動作摂食嚥下.Controls.Add(Me.Panel283)
        Me.Panel283.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Panel283.Location = New System.Drawing.Point(200, 798)
        Me.Panel283.Name = "Panel283"
        Me.Panel283.Size = New System.Drawing.Size(440, 60)
        '
        'MyHistoryCombo32
        '
        Me.TabPage起居動作摂食嚥下.Controls.Add(Me.MyHistoryCombo32)
        Me.MyHistoryCombo32.Location = New System.Drawing.Point(650, 798)
        Me.MyHistoryCombo32.Name = "MyHistoryCombo32"
        Me.MyHistoryCombo32.Size = New System.Drawing.Size(200, 20)
        '
        'Panel284
        '
        Me.TabPage起居動作摂食嚥下.Controls.Add(Me.Panel284)
        Me.Panel284.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Panel284.Location = New System.Drawing.Point(10, 864)
        Me.Panel284.Name = "Panel284"
        Me.Panel284.Size = New System.Drawing.Size(440, 60)
        '
        'CheckBox364
        '
        Me.TabPage起居動作摂食嚥下.Controls.Add(Me.CheckBox364)
        Me.CheckBox364.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox364.AutoSize = True
        Me.CheckBox364.Location = New System.Drawing.Point(460, 864)
        Me.CheckBox364.Name = "CheckBox364"
        Me.CheckBox364.Size = New System.Drawing.Size(180, 16)
        Me.CheckBox364.Text = "CheckBox364"
        '
        'CheckBox365
        '
        Me.TabPage起居動作摂食嚥下.Controls.Add(Me.CheckBox365)
        Me.CheckBox365.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox365.AutoSize = True
        Me.CheckBox365.Location = New System.Drawing.Point(650, 864)
        Me.CheckBox365.Name = "CheckBox365"
        Me.CheckBox365.Size = New System.Drawing.Size(180, 16)
        Me.CheckBox365.Text = "CheckBox365"
        '
        'CheckBox366
        '
        Me.TabPage起居動作摂食嚥下.Controls.Add(Me.CheckBox366)
        Me.CheckBox366.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox366.AutoSize = True
        Me.CheckBox366.Location = New System.Drawing.Point(10, 892)
        Me.CheckBox366.Name = "CheckBox366"
        Me.CheckBox366.Size = New System.Drawing.Size(180, 16)
        Me.CheckBox366.Text = "CheckBox366"
        '
        'Panel285
        '
        Me.TabPage起居動作摂食嚥下.Controls.Add(Me.Panel285)
        Me.Panel285.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Panel285.Location = New System.Drawing.Point(200, 892)
        Me.Panel285.Name = "Panel285"
        Me.Panel285.Size = New System.Drawing.Size(440, 60)
        '
        'CheckBox367
        '
        Me.TabPage起居動作摂食嚥下.Controls.Add(Me.CheckBox367)
        Me.CheckBox367.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox367.AutoSize = True
        Me.CheckBox367.Location = New System.Drawing.Point(650, 892)
        Me.CheckBox367.Name = "CheckBox367"
        Me.CheckBox367.Size = New System.Drawing.Size(180, 16)
        Me.CheckBox367.Text = "CheckBox367"
        '
        'CheckBox368
        '
        Me.TabPage起居動作摂食嚥下.Controls.Add(Me.CheckBox368)
        Me.CheckBox368.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox368.AutoSize = True
        Me.CheckBox368.Location = New System.Drawing.Point(10, 920)
        Me.CheckBox368.Name = "CheckBox368"
        Me.CheckBox368.Size = New System.Drawing.Size(180, 16)
        Me.CheckBox368.Text = "CheckBox368"
        '
        'CheckBox369
        '
        Me.TabPage起居動作摂食嚥下.Controls.Add(Me.CheckBox369)
        Me.CheckBox369.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox369.AutoSize = True
        Me.CheckBox369.Location = New System.Drawing.Point(200, 920)
        Me.CheckBox369.Name = "CheckBox369"
        Me.CheckBox369.Size = New System.Drawing.Size(180, 16)
        Me.CheckBox369.Text = "CheckBox369"
        '
        'Panel286
        '
        Me.TabPage起居動作摂食嚥下.Controls.Add(Me.Panel286)
        Me.Panel286.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Panel286.Location = New System.Drawing.Point(390, 920)
        Me.Panel286.Name = "Panel286"
        Me.Panel286.Size = New System.Drawing.Size(440, 60)
        '
        'TrnsTxt3_8b
        '
        Me.TabPage起居動作摂食嚥下.Controls.Add(Me.TrnsTxt3_8b)
        Me.TrnsTxt3_8b.Location = New System.Drawing.Point(10, 986)
        Me.TrnsTxt3_8b.Name = "TrnsTxt3_8b"
        Me.TrnsTxt3_8b.Size = New System.Drawing.Size(420, 60)
        '
        'Panel287
        '
        Me.TabPage起居動作摂食嚥下.Controls.Add(Me.Panel287)
        Me.Panel287.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Panel287.Location = New System.Drawing.Point(440, 986)
        Me.Panel287.Name = "Panel287"
        Me.Panel287.Size = New System.Drawing.Size(440, 60)
        '
        'CheckBox370
        '
        Me.TabPage起居動作摂食嚥下.Controls.Add(Me.CheckBox370)
        Me.CheckBox370.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox370.AutoSize = True
        Me.CheckBox370.Location = New System.Drawing.Point(10, 1014)
        Me.CheckBox370.Name = "CheckBox370"
        Me.CheckBox370.Size = New System.Drawing.Size(180, 16)
        Me.CheckBox370.Text = "CheckBox370"
        '
        'CheckBox371
        '
        Me.TabPage起居動作摂食嚥下.Controls.Add(Me.CheckBox371)
        Me.CheckBox371.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox371.AutoSize = True
        Me.CheckBox371.Location = New System.Drawing.Point(200, 1014)
        Me.CheckBox371.Name = "CheckBox371"
        Me.CheckBox371.Size = New System.Drawing.Size(180, 16)
        Me.CheckBox371.Text = "CheckBox371"
        '
        'CheckBox372
        '
        Me.TabPage起居動作摂食嚥下.Controls.Add(Me.CheckBox372)
        Me.CheckBox372.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox372.AutoSize = True
        Me.CheckBox372.Location = New System.Drawing.Point(390, 1014)
        Me.CheckBox372.Name = "CheckBox372"
        Me.CheckBox372.Size = New System.Drawing.Size(180, 16)
        Me.CheckBox372.Text = "CheckBox372"
        '
        'Panel288
        '
        Me.TabPage起居動作摂食嚥下.Controls.Add(Me.Panel288)
        Me.Panel288.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Panel288.Location = New System.Drawing.Point(10, 1080)
        Me.Panel288.Name = "Panel288"
        Me.Panel288.Size = New System.Drawing.Size(440, 60)
        '
        'TrnsTxt3_8a
        '
        Me.TabPage起居動作摂食嚥下.Controls.Add(Me.TrnsTxt3_8a)
        Me.TrnsTxt3_8a.Location = New System.Drawing.Point(460, 1080)
        Me.TrnsTxt3_8a.Name = "TrnsTxt3_8a"
        Me.TrnsTxt3_8a.Size = New System.Drawing.Size(420, 60)
        '
        'Panel289
        '
        Me.TabPage起居動作摂食嚥下.Controls.Add(Me.Panel289)
        Me.Panel289.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Panel289.Location = New System.Drawing.Point(10, 1146)
        Me.Panel289.Name = "Panel289"
        Me.Panel289.Size = New System.Drawing.Size(440, 60)
        '
        'CheckBox373
        '
        Me.TabPage起居動作摂食嚥下.Controls.Add(Me.CheckBox373)
        Me.CheckBox373.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox373.AutoSize = True
        Me.CheckBox373.Location = New System.Drawing.Point(460, 1146)
        Me.CheckBox373.Name = "CheckBox373"
        Me.CheckBox373.Size = New System.Drawing.Size(180, 16)
        Me.CheckBox373.Text = "CheckBox373"
        '
        'CheckBox374
        '
        Me.TabPage起居動作摂食嚥下.Controls.Add(Me.CheckBox374)
        Me.CheckBox374.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox374.AutoSize = True
        Me.CheckBox374.Location = New System.Drawing.Point(650, 1146)
        Me.CheckBox374.Name = "CheckBox374"
        Me.CheckBox374.Size = New System.Drawing.Size(180, 16)
        Me.CheckBox374.Text = "CheckBox374"
        '
        'CheckBox375
        '
        Me.TabPage起居動作摂食嚥下.Controls.Add(Me.CheckBox375)
        Me.CheckBox375.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox375.AutoSize = True
        Me.CheckBox375.Location = New System.Drawing.Point(10, 1174)
        Me.CheckBox375.Name = "CheckBox375"
        Me.CheckBox375.Size = New System.Drawing.Size(180, 16)
        Me.CheckBox375.Text = "CheckBox375"
        '
        'Panel272
        '
        Me.TabPage起居動作摂食嚥下.Controls.Add(Me.Panel272)
        Me.Panel272.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Panel272.Location = New System.Drawing.Point(200, 1174)
        Me.Panel272.Name = "Panel272"
        Me.Panel272.Size = New System.Drawing.Size(440, 60)
        '
        'ComboBox25
        '
        Me.TabPage起居動作摂食嚥下.Controls.Add(Me.ComboBox25)
        Me.ComboBox25.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox25.Location = New System.Drawing.Point(650, 1174)
        Me.ComboBox25.Name = "ComboBox25"
        Me.ComboBox25.Size = New System.Drawing.Size(150, 20)
        '
        'Panel273
        '
        Me.TabPage起居動作摂食嚥下.Controls.Add(Me.Panel273)
        Me.Panel273.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Panel273.Location = New System.Drawing.Point(10, 1240)
        Me.Panel273.Name = "Panel273"
        Me.Panel273.Size = New System.Drawing.Size(440, 60)
        '
        'CheckBox346
        '
        Me.TabPage起居動作摂食嚥下.Controls.Add(Me.CheckBox346)
        Me.CheckBox346.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox346.AutoSize = True
        Me.CheckBox346.Location = New System.Drawing.Point(460, 1240)
        Me.CheckBox346.Name = "CheckBox346"
        Me.CheckBox346.Size = New System.Drawing.Size(180, 16)
        Me.CheckBox346.Text = "CheckBox346"
        '
        'CheckBox347
        '
        Me.TabPage起居動作摂食嚥下.Controls.Add(Me.CheckBox347)
        Me.CheckBox347.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox347.AutoSize = True
        Me.CheckBox347.Location = New System.Drawing.Point(650, 1240)
        Me.CheckBox347.Name = "CheckBox347"
        Me.CheckBox347.Size = New System.Drawing.Size(180, 16)
        Me.CheckBox347.Text = "CheckBox347"
        '
        'CheckBox348
        '
        Me.TabPage起居動作摂食嚥下.Controls.Add(Me.CheckBox348)
        Me.CheckBox348.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox348.AutoSize = True
        Me.CheckBox348.Location = New System.Drawing.Point(10, 1268)
        Me.CheckBox348.Name = "CheckBox348"
        Me.CheckBox348.Size = New System.Drawing.Size(180, 16)
        Me.CheckBox348.Text = "CheckBox348"
        '
        'Panel274
        '
        Me.TabPage起居動作摂食嚥下.Controls.Add(Me.Panel274)
        Me.Panel274.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Panel274.Location = New System.Drawing.Point(200, 1268)
        Me.Panel274.Name = "Panel274"
        Me.Panel274.Size = New System.Drawing.Size(440, 60)
        '
        'MyHistoryCombo31
        '
        Me.TabPage起居動作摂食嚥下.Controls.Add(Me.MyHistoryCombo31)
        Me.MyHistoryCombo31.Location = New System.Drawing.Point(650, 1268)
        Me.MyHistoryCombo31.Name = "MyHistoryCombo31"
        Me.MyHistoryCombo31.Size = New System.Drawing.Size(200, 20)
        '
        'Panel275
        '
        Me.TabPage起居動作摂食嚥下.Controls.Add(Me.Panel275)
        Me.Panel275.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Panel275.Location = New System.Drawing.Point(10, 1334)
        Me.Panel275.Name = "Panel275"
        Me.Panel275.Size = New System.Drawing.Size(440, 60)
        '
        'CheckBox349
        '
        Me.TabPage起居動作摂食嚥下.Controls.Add(Me.CheckBox349)
        Me.CheckBox349.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox349.AutoSize = True
        Me.CheckBox349.Location = New System.Drawing.Point(460, 1334)
        Me.CheckBox349.Name = "CheckBox349"
        Me.CheckBox349.Size = New System.Drawing.Size(180, 16)
        Me.CheckBox349.Text = "CheckBox349"
        '
        'CheckBox350
        '
        Me.TabPage起居動作摂食嚥下.Controls.Add(Me.CheckBox350)
        Me.CheckBox350.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox350.AutoSize = True
        Me.CheckBox350.Location = New System.Drawing.Point(650, 1334)
        Me.CheckBox350.Name = "CheckBox350"
        Me.CheckBox350.Size = New System.Drawing.Size(180, 16)
        Me.CheckBox350.Text = "CheckBox350"
        '
        'CheckBox351
        '
        Me.TabPage起居動作摂食嚥下.Controls.Add(Me.CheckBox351)
        Me.CheckBox351.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox351.AutoSize = True
        Me.CheckBox351.Location = New System.Drawing.Point(10, 1362)
        Me.CheckBox351.Name = "CheckBox351"
        Me.CheckBox351.Size = New System.Drawing.Size(180, 16)
        Me.CheckBox351.Text = "CheckBox351"
        '
        'Panel276
        '
        Me.TabPage起居動作摂食嚥下.Controls.Add(Me.Panel276)
        Me.Panel276.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Panel276.Location = New System.Drawing.Point(200, 1362)
        Me.Panel276.Name = "Panel276"
        Me.Panel276.Size = New System.Drawing.Size(440, 60)
        '
        'CheckBox352
        '
        Me.TabPage起居動作摂食嚥下.Controls.Add(Me.CheckBox352)
        Me.CheckBox352.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox352.AutoSize = True
        Me.CheckBox352.Location = New System.Drawing.Point(650, 1362)
        Me.CheckBox352.Name = "CheckBox352"
        Me.CheckBox352.Size = New System.Drawing.Size(180, 16)
        Me.CheckBox352.Text = "CheckBox352"
        '
        'CheckBox353
        '
        Me.TabPage起居動作摂食嚥下.Controls.Add(Me.CheckBox353)
        Me.CheckBox353.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox353.AutoSize = True
        Me.CheckBox353.Location = New System.Drawing.Point(10, 1390)
        Me.CheckBox353.Name = "CheckBox353"
        Me.CheckBox353.Size = New System.Drawing.Size(180, 16)
        Me.CheckBox353.Text = "CheckBox353"
        '
        'CheckBox354
        '
        Me.TabPage起居動作摂食嚥下.Controls.Add(Me.CheckBox354)
        Me.CheckBox354.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox354.AutoSize = True
        Me.CheckBox354.Location = New System.Drawing.Point(200, 1390)
        Me.CheckBox354.Name = "CheckBox354"
        Me.CheckBox354.Size = New System.Drawing.Size(180, 16)
        Me.CheckBox354.Text = "CheckBox354"
        '
        'Panel277
        '
        Me.TabPage起居動作摂食嚥下.Controls.Add(Me.Panel277)
        Me.Panel277.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Panel277.Location = New System.Drawing.Point(390, 1390)
        Me.Panel277.Name = "Panel277"
        Me.Panel277.Size = New System.Drawing.Size(440, 60)
        '
        'TrnsTxt3_7b
        '
        Me.TabPage起居動作摂食嚥下.Controls.Add(Me.TrnsTxt3_7b)
        Me.TrnsTxt3_7b.Location = New System.Drawing.Point(10, 1456)
        Me.TrnsTxt3_7b.Name = "TrnsTxt3_7b"
        Me.TrnsTxt3_7b.Size = New System.Drawing.Size(420, 60)
        '
        'Panel278
        '
        Me.TabPage起居動作摂食嚥下.Controls.Add(Me.Panel278)
        Me.Panel278.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Panel278.Location = New System.Drawing.Point(440, 1456)
        Me.Panel278.Name = "Panel278"
        Me.Panel278.Size = New System.Drawing.Size(440, 60)
        '
        'CheckBox355
        '
        Me.TabPage起居動作摂食嚥下.Controls.Add(Me.CheckBox355)
        Me.CheckBox355.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox355.AutoSize = True
        Me.CheckBox355.Location = New System.Drawing.Point(10, 1484)
        Me.CheckBox355.Name = "CheckBox355"
        Me.CheckBox355.Size = New System.Drawing.Size(180, 16)
        Me.CheckBox355.Text = "CheckBox355"
        '
        'CheckBox356
        '
        Me.TabPage起居動作摂食嚥下.Controls.Add(Me.CheckBox356)
        Me.CheckBox356.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox356.AutoSize = True
        Me.CheckBox356.Location = New System.Drawing.Point(200, 1484)
        Me.CheckBox356.Name = "CheckBox356"
        Me.CheckBox356.Size = New System.Drawing.Size(180, 16)
        Me.CheckBox356.Text = "CheckBox356"
        '
        'CheckBox357
        '
        Me.TabPage起居動作摂食嚥下.Controls.Add(Me.CheckBox357)
        Me.CheckBox357.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox357.AutoSize = True
        Me.CheckBox357.Location = New System.Drawing.Point(390, 1484)
        Me.CheckBox357.Name = "CheckBox357"
        Me.CheckBox357.Size = New System.Drawing.Size(180, 16)
        Me.CheckBox357.Text = "CheckBox357"
        '
        'Panel279
        '
        Me.TabPage起居動作摂食嚥下.Controls.Add(Me.Panel279)
        Me.Panel279.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Panel279.Location = New System.Drawing.Point(10, 1550)
        Me.Panel279.Name = "Panel279"
        Me.Panel279.Size = New System.Drawing.Size(440, 60)
        '
        'TrnsTxt3_7a
        '
        Me.TabPage起居動作摂食嚥下.Controls.Add(Me.TrnsTxt3_7a)
        Me.TrnsTxt3_7a.Location = New System.Drawing.Point(460, 1550)
        Me.TrnsTxt3_7a.Name = "TrnsTxt3_7a"
        Me.TrnsTxt3_7a.Size = New System.Drawing.Size(420, 60)
        '
        'Panel280
        '
        Me.TabPage起居動作摂食嚥下.Controls.Add(Me.Panel280)
        Me.Panel280.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Panel280.Location = New System.Drawing.Point(10, 1616)
        Me.Panel280.Name = "Panel280"
        Me.Panel280.Size = New System.Drawing.Size(440, 60)
        '
        'CheckBox358
        '
        Me.TabPage起居動作摂食嚥下.Controls.Add(Me.CheckBox358)
        Me.CheckBox358.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox358.AutoSize = True
        Me.CheckBox358.Location = New System.Drawing.Point(460, 1616)
        Me.CheckBox358.Name = "CheckBox358"
        Me.CheckBox358.Size = New System.Drawing.Size(180, 16)
        Me.CheckBox358.Text = "CheckBox358"
        '
        'CheckBox359
        '
        Me.TabPage起居動作摂食嚥下.Controls.Add(Me.CheckBox359)
        Me.CheckBox359.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox359.AutoSize = True
        Me.CheckBox359.Location = New System.Drawing.Point(650, 1616)
        Me.CheckBox359.Name = "CheckBox359"
        Me.CheckBox359.Size = New System.Drawing.Size(180, 16)
        Me.CheckBox359.Text = "CheckBox359"
        '
        'CheckBox360
        '
        Me.TabPage起居動作摂食嚥下.Controls.Add(Me.CheckBox360)
        Me.CheckBox360.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox360.AutoSize = True
        Me.CheckBox360.Location = New System.Drawing.Point(10, 1644)
        Me.CheckBox360.Name = "CheckBox360"
        Me.CheckBox360.Size = New System.Drawing.Size(180, 16)
        Me.CheckBox360.Text = "CheckBox360"
        '
        'Panel263
        '
        Me.TabPage起居動作摂食嚥下.Controls.Add(Me.Panel263)
        '
        'Panel264
        '
        Me.TabPage起居動作摂食嚥下.Controls.Add(Me.Panel264)
        '
        'Panel265
        '
        Me.TabPage起居動作摂食嚥下.Controls.Add(Me.Panel265)
        '
        'Panel266
        '
        Me.TabPage起居動作摂食嚥下.Controls.Add(Me.Panel266)
        '
        'Panel267
        '
        Me.TabPage起居動作摂食嚥下.Controls.Add(Me.Panel267)
        '
        'Panel268
        '
        Me.TabPage起居動作摂食嚥下.Controls.Add(Me.Panel268)
        '
        'Panel269
        '
        Me.TabPage起居動作摂食嚥下.Controls.Add(Me.Panel269)
        '
        'Panel270
        '
        Me.TabPage起居動作摂食嚥下.Controls.Add(Me.Panel270)
        '
        'Panel271
        '
        Me.TabPage起居動作摂食嚥下.Controls.Add(Me.Panel271)
        '
        'PnlSentFrame3_3
        '
        Me.TabPage起居動作摂食嚥下.Controls.Add(Me.PnlSentFrame3_3)
        '
        'PnlSentFrame3_2
        '
        Me.TabPage起居動作摂食嚥下.Controls.Add(Me.PnlSentFrame3_2)
        '
        'PnlSentFrame3_1
        '
        Me.TabPage起居動作摂食嚥下.Controls.Add(Me.PnlSentFrame3_1)
        '
        'Panel41
        '
        Me.TabPage起居動作摂食嚥下.Controls.Add(Me.Panel41)
        Me.Panel41.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Panel41.Location = New System.Drawing.Point(200, 1644)
        Me.Panel41.Name = "Panel41"
        Me.Panel41.Size = New System.Drawing.Size(440, 60)
        '
        'ComboBox3
        '
        Me.TabPage起居動作摂食嚥下.Controls.Add(Me.ComboBox3)
        Me.ComboBox3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox3.Location = New System.Drawing.Point(650, 1644)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(150, 20)
        '
        'Panel219
        '
        Me.TabPage起居動作摂食嚥下.Controls.Add(Me.Panel219)
        Me.Panel219.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Panel219.Location = New System.Drawing.Point(10, 1710)
        Me.Panel219.Name = "Panel219"
        Me.Panel219.Size = New System.Drawing.Size(440, 60)
        '
        'CheckBox28
        '
        Me.TabPage起居動作摂食嚥下.Controls.Add(Me.CheckBox28)
        Me.CheckBox28.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox28.AutoSize = True
        Me.CheckBox28.Location = New System.Drawing.Point(460, 1710)
        Me.CheckBox28.Name = "CheckBox28"
        Me.CheckBox28.Size = New System.Drawing.Size(180, 16)
        Me.CheckBox28.Text = "CheckBox28"
        '
        'CheckBox29
        '
        Me.TabPage起居動作摂食嚥下.Controls.Add(Me.CheckBox29)
        Me.CheckBox29.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox29.AutoSize = True
        Me.CheckBox29.Location = New System.Drawing.Point(650, 1710)
        Me.CheckBox29.Name = "CheckBox29"
        Me.CheckBox29.Size = New System.Drawing.Size(180, 16)
        Me.CheckBox29.Text = "CheckBox29"
        '
        'CheckBox30
        '
        Me.TabPage起居動作摂食嚥下.Controls.Add(Me.CheckBox30)
        Me.CheckBox30.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox30.AutoSize = True
        Me.CheckBox30.Location = New System.Drawing.Point(10, 1738)
        Me.CheckBox30.Name = "CheckBox30"
        Me.CheckBox30.Size = New System.Drawing.Size(180, 16)
        Me.CheckBox30.Text = "CheckBox30"
        '
        'Panel220
        '
        Me.TabPage起居動作摂食嚥下.Controls.Add(Me.Panel220)
        Me.Panel220.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Panel220.Location = New System.Drawing.Point(200, 1738)
        Me.Panel220.Name = "Panel220"
        Me.Panel220.Size = New System.Drawing.Size(440, 60)
        '
        'MyHistoryCombo25
        '
        Me.TabPage起居動作摂食嚥下.Controls.Add(Me.MyHistoryCombo25)
        Me.MyHistoryCombo25.Location = New System.Drawing.Point(650, 1738)
        Me.MyHistoryCombo25.Name = "MyHistoryCombo25"
        Me.MyHistoryCombo25.Size = New System.Drawing.Size(200, 20)
        '
        'Panel221
        '
        Me.TabPage起居動作摂食嚥下.Controls.Add(Me.Panel221)
        Me.Panel221.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Panel221.Location = New System.Drawing.Point(10, 1804)
        Me.Panel221.Name = "Panel221"
        Me.Panel221.Size = New System.Drawing.Size(440, 60)
        '
        'CheckBox31
        '
        Me.TabPage起居動作摂食嚥下.Controls.Add(Me.CheckBox31)
        Me.CheckBox31.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox31.AutoSize = True
        Me.CheckBox31.Location = New System.Drawing.Point(460, 1804)
        Me.CheckBox31.Name = "CheckBox31"
        Me.CheckBox31.Size = New System.Drawing.Size(180, 16)
        Me.CheckBox31.Text = "CheckBox31"
        '
        'CheckBox32
        '
        Me.TabPage起居動作摂食嚥下.Controls.Add(Me.CheckBox32)
        Me.CheckBox32.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox32.AutoSize = True
        Me.CheckBox32.Location = New System.Drawing.Point(650, 1804)
        Me.CheckBox32.Name = "CheckBox32"
        Me.CheckBox32.Size = New System.Drawing.Size(180, 16)
        Me.CheckBox32.Text = "CheckBox32"
        '
        'CheckBox33
        '
        Me.TabPage起居動作摂食嚥下.Controls.Add(Me.CheckBox33)
        Me.CheckBox33.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox33.AutoSize = True
        Me.CheckBox33.Location = New System.Drawing.Point(10, 1832)
        Me.CheckBox33.Name = "CheckBox33"
        Me.CheckBox33.Size = New System.Drawing.Size(180, 16)
        Me.CheckBox33.Text = "CheckBox33"
        '
        'Panel222
        '
        Me.TabPage起居動作摂食嚥下.Controls.Add(Me.Panel222)
        Me.Panel222.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Panel222.Location = New System.Drawing.Point(200, 1832)
        Me.Panel222.Name = "Panel222"
        Me.Panel222.Size = New System.Drawing.Size(440, 60)
        '
        'CheckBox34
        '
        Me.TabPage起居動作摂食嚥下.Controls.Add(Me.CheckBox34)
        Me.CheckBox34.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox34.AutoSize = True
        Me.CheckBox34.Location = New System.Drawing.Point(650, 1832)
        Me.CheckBox34.Name = "CheckBox34"
        Me.CheckBox34.Size = New System.Drawing.Size(180, 16)
        Me.CheckBox34.Text = "CheckBox34"
        '
        'CheckBox35
        '
        Me.TabPage起居動作摂食嚥下.Controls.Add(Me.CheckBox35)
        Me.CheckBox35.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox35.AutoSize = True
        Me.CheckBox35.Location = New System.Drawing.Point(10, 1860)
        Me.CheckBox35.Name = "CheckBox35"
        Me.CheckBox35.Size = New System.Drawing.Size(180, 16)
        Me.CheckBox35.Text = "CheckBox35"
        '
        'CheckBox36
        '
        Me.TabPage起居動作摂食嚥下.Controls.Add(Me.CheckBox36)
        Me.CheckBox36.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox36.AutoSize = True
        Me.CheckBox36.Location = New System.Drawing.Point(200, 1860)
        Me.CheckBox36.Name = "CheckBox36"
        Me.CheckBox36.Size = New System.Drawing.Size(180, 16)
        Me.CheckBox36.Text = "CheckBox36"
        '
        'Panel223
        '
        Me.TabPage起居動作摂食嚥下.Controls.Add(Me.Panel223)
        Me.Panel223.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Panel223.Location = New System.Drawing.Point(390, 1860)
        Me.Panel223.Name = "Panel223"
        Me.Panel223.Size = New System.Drawing.Size(440, 60)
        '
        'TrnsTxt3_1b
        '
        Me.TabPage起居動作摂食嚥下.Controls.Add(Me.TrnsTxt3_1b)
        Me.TrnsTxt3_1b.Location = New System.Drawing.Point(10, 1926)
        Me.TrnsTxt3_1b.Name = "TrnsTxt3_1b"
        Me.TrnsTxt3_1b.Size = New System.Drawing.Size(420, 60)
        '
        'Panel224
        '
        Me.TabPage起居動作摂食嚥下.Controls.Add(Me.Panel224)
        Me.Panel224.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Panel224.Location = New System.Drawing.Point(440, 1926)
        Me.Panel224.Name = "Panel224"
        Me.Panel224.Size = New System.Drawing.Size(440, 60)
        '
        'CheckBox37
        '
        Me.TabPage起居動作摂食嚥下.Controls.Add(Me.CheckBox37)
        Me.CheckBox37.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox37.AutoSize = True
        Me.CheckBox37.Location = New System.Drawing.Point(10, 1954)
        Me.CheckBox37.Name = "CheckBox37"
        Me.CheckBox37.Size = New System.Drawing.Size(180, 16)
        Me.CheckBox37.Text = "CheckBox37"
        '
        'CheckBox38
        '
        Me.TabPage起居動作摂食嚥下.Controls.Add(Me.CheckBox38)
        Me.CheckBox38.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox38.AutoSize = True
        Me.CheckBox38.Location = New System.Drawing.Point(200, 1954)
        Me.CheckBox38.Name = "CheckBox38"
        Me.CheckBox38.Size = New System.Drawing.Size(180, 16)
        Me.CheckBox38.Text = "CheckBox38"
        '
        'CheckBox39
        '
        Me.TabPage起居動作摂食嚥下.Controls.Add(Me.CheckBox39)
        Me.CheckBox39.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox39.AutoSize = True
        Me.CheckBox39.Location = New System.Drawing.Point(390, 1954)
        Me.CheckBox39.Name = "CheckBox39"
        Me.CheckBox39.Size = New System.Drawing.Size(180, 16)
        Me.CheckBox39.Text = "CheckBox39"
        '
        'Panel225
        '
        Me.TabPage起居動作摂食嚥下.Controls.Add(Me.Panel225)
        Me.Panel225.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Panel225.Location = New System.Drawing.Point(10, 2020)
        Me.Panel225.Name = "Panel225"
        Me.Panel225.Size = New System.Drawing.Size(440, 60)
        '
        'TrnsTxt3_1a
        '
        Me.TabPage起居動作摂食嚥下.Controls.Add(Me.TrnsTxt3_1a)
        Me.TrnsTxt3_1a.Location = New System.Drawing.Point(460, 2020)
        Me.TrnsTxt3_1a.Name = "TrnsTxt3_1a"
        Me.TrnsTxt3_1a.Size = New System.Drawing.Size(420, 60)
        '
        'Panel226
        '
        Me.TabPage起居動作摂食嚥下.Controls.Add(Me.Panel226)
        Me.Panel226.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Panel226.Location = New System.Drawing.Point(10, 2086)
        Me.Panel226.Name = "Panel226"
        Me.Panel226.Size = New System.Drawing.Size(440, 60)
        '
        'CheckBox40
        '
        Me.TabPage起居動作摂食嚥下.Controls.Add(Me.CheckBox40)
        Me.CheckBox40.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox40.AutoSize = True
        Me.CheckBox40.Location = New System.Drawing.Point(460, 2086)
        Me.CheckBox40.Name = "CheckBox40"
        Me.CheckBox40.Size = New System.Drawing.Size(180, 16)
        Me.CheckBox40.Text = "CheckBox40"
        '
        'CheckBox41
        '
        Me.TabPage起居動作摂食嚥下.Controls.Add(Me.CheckBox41)
        Me.CheckBox41.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox41.AutoSize = True
        Me.CheckBox41.Location = New System.Drawing.Point(650, 2086)
        Me.CheckBox41.Name = "CheckBox41"
        Me.CheckBox41.Size = New System.Drawing.Size(180, 16)
        Me.CheckBox41.Text = "CheckBox41"
        '
        'CheckBox42
        '
        Me.TabPage起居動作摂食嚥下.Controls.Add(Me.CheckBox42)
        Me.CheckBox42.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox42.AutoSize = True
        Me.CheckBox42.Location = New System.Drawing.Point(10, 2114)
        Me.CheckBox42.Name = "CheckBox42"
        Me.CheckBox42.Size = New System.Drawing.Size(180, 16)
        Me.CheckBox42.Text = "CheckBox42"
        '
        'PnlLines3_8
        '
        Me.TabPage起居動作摂食嚥下.Controls.Add(Me.PnlLines3_8)
        Me.PnlLines3_8.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.PnlLines3_8.Location = New System.Drawing.Point(200, 2114)
        Me.PnlLines3_8.Name = "PnlLines3_8"
        Me.PnlLines3_8.Size = New System.Drawing.Size(440, 60)
        '
        'PnlLines3_1
        '
        Me.TabPage起居動作摂食嚥下.Controls.Add(Me.PnlLines3_1)
        Me.PnlLines3_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.PnlLines3_1.Location = New System.Drawing.Point(10, 2180)
        Me.PnlLines3_1.Name = "PnlLines3_1"
        Me.PnlLines3_1.Size = New System.Drawing.Size(440, 60)
        '
        'PnlLines3_7
        '
        Me.TabPage起居動作摂食嚥下.Controls.Add(Me.PnlLines3_7)
        Me.PnlLines3_7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.PnlLines3_7.Location = New System.Drawing.Point(460, 2180)
        Me.PnlLines3_7.Name = "PnlLines3_7"
        Me.PnlLines3_7.Size = New System.Drawing.Size(440, 60)
        '
        'PnlLines3_6
        '
        Me.TabPage起居動作摂食嚥下.Controls.Add(Me.PnlLines3_6)
        Me.PnlLines3_6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.PnlLines3_6.Location = New System.Drawing.Point(10, 2246)
        Me.PnlLines3_6.Name = "PnlLines3_6"
        Me.PnlLines3_6.Size = New System.Drawing.Size(440, 60)
        '
        'PnlLines3_5
        '
        Me.TabPage起居動作摂食嚥下.Controls.Add(Me.PnlLines3_5)
        '
        'PnlLines3_4
        '
        Me.TabPage起居動作摂食嚥下.Controls.Add(Me.PnlLines3_4)
        '
        'PnlLines3_3
        '
        Me.TabPage起居動作摂食嚥下.Controls.Add(Me.PnlLines3_3)
        '
        'PnlLines3_2
        '
        Me.TabPage起居動作摂食嚥下.Controls.Add(Me.PnlLines3_2)
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
        Me.InitializeComponentPart6()
        Me.InitializeComponentPart7()
        Me.InitializeComponentPart8()
        Me.InitializeComponentPart9()
        Me.InitializeComponentPart10()
        Me.InitializeComponentPart11()

    End Sub

End Class
