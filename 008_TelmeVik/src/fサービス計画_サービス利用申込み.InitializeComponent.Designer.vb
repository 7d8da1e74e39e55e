<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fサービス計画_サービス利用申込み

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lbl申込_事業所 = New System.Windows.Forms.Label()
        Me.lbl申込_担当者 = New System.Windows.Forms.Label()
        Me.txt担当者名 = New System.Windows.Forms.TextBox()
        Me.lbl申込_申込日 = New System.Windows.Forms.Label()
        Me.lbl申込_氏名 = New System.Windows.Forms.Label()
        Me.lbl申込_続柄 = New System.Windows.Forms.Label()
        Me.lbl申込_郵便番号 = New System.Windows.Forms.Label()
        Me.lbl申込_住所 = New System.Windows.Forms.Label()
        Me.lbl申込_TEL = New System.Windows.Forms.Label()
        Me.lbl申込_FAX = New System.Windows.Forms.Label()
        Me.Date利用開始日 = New TelmeVik.MyDate()
        Me.txt希望回数 = New System.Windows.Forms.TextBox()
        Me.txt備考 = New System.Windows.Forms.TextBox()
        Me.chk種類11_身体_食事 = New System.Windows.Forms.CheckBox()
        Me.chk種類11_身体_排泄 = New System.Windows.Forms.CheckBox()
        Me.chk種類11_身体_衣類 = New System.Windows.Forms.CheckBox()
        Me.chk種類11_身体_入浴 = New System.Windows.Forms.CheckBox()
        Me.chk種類11_身体_清拭 = New System.Windows.Forms.CheckBox()
        Me.chk種類11_身体_洗髪 = New System.Windows.Forms.CheckBox()
        Me.chk種類11_身体_外出 = New System.Windows.Forms.CheckBox()
        Me.chk種類11_身体_その他 = New System.Windows.Forms.CheckBox()
        Me.txt種類11_身体_その他 = New System.Windows.Forms.TextBox()
        Me.chk種類11_生活_調理 = New System.Windows.Forms.CheckBox()
        Me.chk種類11_生活_洗濯 = New System.Windows.Forms.CheckBox()
        Me.chk種類11_生活_掃除 = New System.Windows.Forms.CheckBox()
        Me.chk種類11_生活_買物 = New System.Windows.Forms.CheckBox()
        Me.chk種類11_生活_その他 = New System.Windows.Forms.CheckBox()
        Me.txt種類11_生活_その他 = New System.Windows.Forms.TextBox()
        Me.time種類12_第１希望時間 = New TelmeVik.MyTime()
        Me.cmb種類12_第２希望曜日 = New System.Windows.Forms.ComboBox()
        Me.time種類12_第２希望時間 = New TelmeVik.MyTime()
        Me.cmb種類12_第３希望曜日 = New System.Windows.Forms.ComboBox()
        Me.time種類12_第３希望時間 = New TelmeVik.MyTime()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.CheckBox20 = New System.Windows.Forms.CheckBox()
        Me.CheckBox21 = New System.Windows.Forms.CheckBox()
        Me.CheckBox29 = New System.Windows.Forms.CheckBox()
        Me.CheckBox30 = New System.Windows.Forms.CheckBox()
        Me.CheckBox31 = New System.Windows.Forms.CheckBox()
        Me.MyHistoryCombo4 = New TelmeVik.MyHistoryCombo()
        Me.MyHistoryCombo3 = New TelmeVik.MyHistoryCombo()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.gb主治医 = New System.Windows.Forms.GroupBox()
        Me.txt主治医住所 = New System.Windows.Forms.TextBox()
        Me.hist主治医師名 = New TelmeVik.MyHistoryCombo()
        Me.hist主治医施設 = New TelmeVik.MyHistoryCombo()
        Me.btn主治医 = New System.Windows.Forms.Button()
        Me.tel主治医 = New TelmeVik.MyTel()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.hist都道府県_主治医 = New TelmeVik.MyHistoryCombo()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.hist市区町村_主治医 = New TelmeVik.MyHistoryCombo()
        Me.zip主治医 = New TelmeVik.cMy郵便番号()
        Me.gb希望曜日時間13_14_16 = New System.Windows.Forms.GroupBox()
        Me.ComboBox21 = New System.Windows.Forms.ComboBox()
        Me.ComboBox22 = New System.Windows.Forms.ComboBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.ComboBox23 = New System.Windows.Forms.ComboBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.MyTime5 = New TelmeVik.MyTime()
        Me.MyTime6 = New TelmeVik.MyTime()
        Me.ComboBox24 = New System.Windows.Forms.ComboBox()
        Me.ComboBox25 = New System.Windows.Forms.ComboBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Panelスクロール = New System.Windows.Forms.Panel()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.GroupBox25 = New System.Windows.Forms.GroupBox()
        Me.lbl短期入所 = New System.Windows.Forms.Label()
        Me.GroupBox26 = New System.Windows.Forms.GroupBox()
        Me.lbl福祉用具 = New System.Windows.Forms.Label()
        Me.GroupBox27 = New System.Windows.Forms.GroupBox()
        Me.lbl通所リハビリ = New System.Windows.Forms.Label()
        Me.GroupBox28 = New System.Windows.Forms.GroupBox()
        Me.lbl通所介護 = New System.Windows.Forms.Label()
        Me.GroupBox23 = New System.Windows.Forms.GroupBox()
        Me.lbl訪問リハビリ = New System.Windows.Forms.Label()
        Me.GroupBox24 = New System.Windows.Forms.GroupBox()
        Me.lbl訪問看護 = New System.Windows.Forms.Label()
        Me.GroupBox22 = New System.Windows.Forms.GroupBox()
        Me.lbl訪問入浴介護 = New System.Windows.Forms.Label()
        Me.GroupBox21 = New System.Windows.Forms.GroupBox()
        Me.lbl訪問介護 = New System.Windows.Forms.Label()
        Me.My利用者パネル1 = New TelmeVik.My利用者パネル()
        Me.panelメイン = New System.Windows.Forms.Panel()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.btn削除 = New System.Windows.Forms.Button()
        Me.cmb申込作成日 = New System.Windows.Forms.ComboBox()
        Me.btn印刷 = New System.Windows.Forms.Button()
        Me.btn保存 = New System.Windows.Forms.Button()
        Me.btn新規 = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.gb事業者 = New System.Windows.Forms.GroupBox()
        Me.gbお客様情報 = New System.Windows.Forms.GroupBox()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.gb利用開始日 = New System.Windows.Forms.GroupBox()
        Me.gb訪問介護_希望回数 = New System.Windows.Forms.GroupBox()
        Me.gb備考 = New System.Windows.Forms.GroupBox()
        Me.gb訪問介護_サービス内容 = New System.Windows.Forms.GroupBox()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.gb訪問入浴_希望曜日時間 = New System.Windows.Forms.GroupBox()
        Me.gb短期入所_状況 = New System.Windows.Forms.GroupBox()
        Me.GroupBox19 = New System.Windows.Forms.GroupBox()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.GroupBox20 = New System.Windows.Forms.GroupBox()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.gb福祉用具_希望 = New System.Windows.Forms.GroupBox()
        Me.Panel21 = New System.Windows.Forms.Panel()
        Me.Panel22 = New System.Windows.Forms.Panel()
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.GroupBox29 = New System.Windows.Forms.GroupBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox15 = New System.Windows.Forms.GroupBox()
        Me.GroupBox16 = New System.Windows.Forms.GroupBox()
        Me.gb短期入所_希望 = New System.Windows.Forms.GroupBox()
        Me.GroupBox17 = New System.Windows.Forms.GroupBox()
        Me.GroupBox18 = New System.Windows.Forms.GroupBox()
        Me.gb福祉用具貸与_状況 = New System.Windows.Forms.GroupBox()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.gb通所介護_希望曜日時間 = New System.Windows.Forms.GroupBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.gb通所介護_状況 = New System.Windows.Forms.GroupBox()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.Panel17 = New System.Windows.Forms.Panel()
        Me.Panel18 = New System.Windows.Forms.Panel()
        Me.Panel19 = New System.Windows.Forms.Panel()
        Me.Panel20 = New System.Windows.Forms.Panel()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.MyDate6 = New TelmeVik.MyDate()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.MyDate7 = New TelmeVik.MyDate()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.RadioButton26 = New System.Windows.Forms.RadioButton()
        Me.RadioButton27 = New System.Windows.Forms.RadioButton()
        Me.MyDate8 = New TelmeVik.MyDate()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.RadioButton19 = New System.Windows.Forms.RadioButton()
        Me.RadioButton18 = New System.Windows.Forms.RadioButton()
        Me.RadioButton21 = New System.Windows.Forms.RadioButton()
        Me.RadioButton20 = New System.Windows.Forms.RadioButton()
        Me.RadioButton23 = New System.Windows.Forms.RadioButton()
        Me.RadioButton22 = New System.Windows.Forms.RadioButton()
        Me.RadioButton17 = New System.Windows.Forms.RadioButton()
        Me.RadioButton15 = New System.Windows.Forms.RadioButton()
        Me.ComboBox12 = New System.Windows.Forms.ComboBox()
        Me.RadioButton16 = New System.Windows.Forms.RadioButton()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.CheckBox8 = New System.Windows.Forms.CheckBox()
        Me.CheckBox14 = New System.Windows.Forms.CheckBox()
        Me.CheckBox15 = New System.Windows.Forms.CheckBox()
        Me.CheckBox16 = New System.Windows.Forms.CheckBox()
        Me.CheckBox17 = New System.Windows.Forms.CheckBox()
        Me.CheckBox18 = New System.Windows.Forms.CheckBox()
        Me.CheckBox19 = New System.Windows.Forms.CheckBox()
        Me.CheckBox22 = New System.Windows.Forms.CheckBox()
        Me.CheckBox23 = New System.Windows.Forms.CheckBox()
        Me.CheckBox24 = New System.Windows.Forms.CheckBox()
        Me.CheckBox25 = New System.Windows.Forms.CheckBox()
        Me.CheckBox26 = New System.Windows.Forms.CheckBox()
        Me.CheckBox27 = New System.Windows.Forms.CheckBox()
        Me.CheckBox28 = New System.Windows.Forms.CheckBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton7 = New System.Windows.Forms.RadioButton()
        Me.RadioButton8 = New System.Windows.Forms.RadioButton()
        Me.RadioButton11 = New System.Windows.Forms.RadioButton()
        Me.RadioButton12 = New System.Windows.Forms.RadioButton()
        Me.RadioButton29 = New System.Windows.Forms.RadioButton()
        Me.RadioButton30 = New System.Windows.Forms.RadioButton()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.RadioButton33 = New System.Windows.Forms.RadioButton()
        Me.zip緊急 = New TelmeVik.cMy郵便番号()
        Me.btn緊急連絡先2 = New System.Windows.Forms.Button()
        Me.btn緊急連絡先1 = New System.Windows.Forms.Button()
        Me.cmb緊急_氏名 = New TelmeVik.MyHistoryCombo()
        Me.cmb緊急_続柄 = New TelmeVik.MyHistoryCombo()
        Me.txt緊急住所 = New System.Windows.Forms.TextBox()
        Me.hist市区町村_緊急 = New TelmeVik.MyHistoryCombo()
        Me.hist都道府県_緊急 = New TelmeVik.MyHistoryCombo()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.tel緊急 = New TelmeVik.MyTel()
        Me.MyHistoryCombo5 = New TelmeVik.MyHistoryCombo()
        Me.MyHistoryCombo6 = New TelmeVik.MyHistoryCombo()
        Me.RadioButton14 = New System.Windows.Forms.RadioButton()
        Me.RadioButton13 = New System.Windows.Forms.RadioButton()
        Me.RadioButton6 = New System.Windows.Forms.RadioButton()
        Me.RadioButton5 = New System.Windows.Forms.RadioButton()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton10 = New System.Windows.Forms.RadioButton()
        Me.RadioButton9 = New System.Windows.Forms.RadioButton()
        Me.ComboBox8 = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.RadioButton40 = New System.Windows.Forms.RadioButton()
        Me.RadioButton39 = New System.Windows.Forms.RadioButton()
        Me.RadioButton28 = New System.Windows.Forms.RadioButton()
        Me.RadioButton32 = New System.Windows.Forms.RadioButton()
        Me.RadioButton31 = New System.Windows.Forms.RadioButton()
        Me.ComboBox13 = New System.Windows.Forms.ComboBox()
        Me.RadioButton42 = New System.Windows.Forms.RadioButton()
        Me.RadioButton41 = New System.Windows.Forms.RadioButton()
        Me.RadioButton44 = New System.Windows.Forms.RadioButton()
        Me.RadioButton43 = New System.Windows.Forms.RadioButton()
        Me.MyHistoryCombo10 = New TelmeVik.MyHistoryCombo()
        Me.MyHistoryCombo11 = New TelmeVik.MyHistoryCombo()
        Me.MyHistoryCombo12 = New TelmeVik.MyHistoryCombo()
        Me.MyHistoryCombo13 = New TelmeVik.MyHistoryCombo()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.RadioButton46 = New System.Windows.Forms.RadioButton()
        Me.RadioButton45 = New System.Windows.Forms.RadioButton()
        Me.RadioButton48 = New System.Windows.Forms.RadioButton()
        Me.RadioButton47 = New System.Windows.Forms.RadioButton()
        Me.RadioButton50 = New System.Windows.Forms.RadioButton()
        Me.RadioButton49 = New System.Windows.Forms.RadioButton()
        Me.RadioButton52 = New System.Windows.Forms.RadioButton()
        Me.RadioButton51 = New System.Windows.Forms.RadioButton()
        Me.MyHistoryCombo7 = New TelmeVik.MyHistoryCombo()
        Me.MyHistoryCombo8 = New TelmeVik.MyHistoryCombo()
        Me.MyHistoryCombo9 = New TelmeVik.MyHistoryCombo()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.MyHistoryCombo19 = New TelmeVik.MyHistoryCombo()
        Me.MyHistoryCombo20 = New TelmeVik.MyHistoryCombo()
        Me.MyHistoryCombo21 = New TelmeVik.MyHistoryCombo()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.MyHistoryCombo16 = New TelmeVik.MyHistoryCombo()
        Me.MyHistoryCombo17 = New TelmeVik.MyHistoryCombo()
        Me.MyHistoryCombo18 = New TelmeVik.MyHistoryCombo()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.MyHistoryCombo2 = New TelmeVik.MyHistoryCombo()
        Me.MyHistoryCombo14 = New TelmeVik.MyHistoryCombo()
        Me.MyHistoryCombo15 = New TelmeVik.MyHistoryCombo()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.MyTime3 = New TelmeVik.MyTime()
        Me.MyTime4 = New TelmeVik.MyTime()
        Me.MyDate3 = New TelmeVik.MyDate()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.MyDate2 = New TelmeVik.MyDate()
        Me.RadioButton38 = New System.Windows.Forms.RadioButton()
        Me.RadioButton37 = New System.Windows.Forms.RadioButton()
        Me.RadioButton36 = New System.Windows.Forms.RadioButton()
        Me.RadioButton35 = New System.Windows.Forms.RadioButton()
        Me.RadioButton34 = New System.Windows.Forms.RadioButton()
        Me.MyDate4 = New TelmeVik.MyDate()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.RadioButton24 = New System.Windows.Forms.RadioButton()
        Me.RadioButton25 = New System.Windows.Forms.RadioButton()
        Me.btn本人 = New System.Windows.Forms.Button()
        Me.btn連絡先1 = New System.Windows.Forms.Button()
        Me.cmbサービス事業所 = New System.Windows.Forms.ComboBox()
        Me.Date申込日 = New TelmeVik.MyDate()
        Me.cmb申込者_氏名 = New TelmeVik.MyHistoryCombo()
        Me.cmb申込者_続柄 = New TelmeVik.MyHistoryCombo()
        Me.zip本人 = New TelmeVik.cMy郵便番号()
        Me.hist都道府県_申込者 = New TelmeVik.MyHistoryCombo()
        Me.hist市区町村_申込者 = New TelmeVik.MyHistoryCombo()
        Me.txt住所_申込者 = New System.Windows.Forms.TextBox()
        Me.tel申込者 = New TelmeVik.MyTel()
        Me.fax申込者 = New TelmeVik.MyTel()
        Me.GroupBox4.SuspendLayout()
        Me.gb主治医.SuspendLayout()
        Me.gb希望曜日時間13_14_16.SuspendLayout()
        Me.Panelスクロール.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox25.SuspendLayout()
        Me.GroupBox26.SuspendLayout()
        Me.GroupBox27.SuspendLayout()
        Me.GroupBox28.SuspendLayout()
        Me.GroupBox23.SuspendLayout()
        Me.GroupBox24.SuspendLayout()
        Me.GroupBox22.SuspendLayout()
        Me.GroupBox21.SuspendLayout()
        Me.panelメイン.SuspendLayout()
        Me.gb事業者.SuspendLayout()
        Me.gbお客様情報.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.gb利用開始日.SuspendLayout()
        Me.gb訪問介護_希望回数.SuspendLayout()
        Me.gb備考.SuspendLayout()
        Me.gb訪問介護_サービス内容.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.gb訪問入浴_希望曜日時間.SuspendLayout()
        Me.gb短期入所_状況.SuspendLayout()
        Me.GroupBox19.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.Panel16.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.GroupBox20.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.gb福祉用具_希望.SuspendLayout()
        Me.Panel21.SuspendLayout()
        Me.Panel22.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.GroupBox29.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.gb短期入所_希望.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        Me.GroupBox18.SuspendLayout()
        Me.gb福祉用具貸与_状況.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.gb通所介護_希望曜日時間.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.gb通所介護_状況.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.Panel17.SuspendLayout()
        Me.Panel18.SuspendLayout()
        Me.Panel19.SuspendLayout()
        Me.Panel20.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label92
        '
        Me.Label92.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label92.AutoSize = True
        Me.Label92.Location = New System.Drawing.Point(725, 88)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(113, 12)
        Me.Label92.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label92.Text = "作成日"
        '
        'btn削除
        '
        Me.btn削除.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn削除.Location = New System.Drawing.Point(921, 47)
        Me.btn削除.Name = "btn削除"
        Me.btn削除.Tag = "削除"
        Me.btn削除.Size = New System.Drawing.Size(59, 22)
        Me.btn削除.Text = "削除"
        '
        'cmb申込作成日
        '
        Me.cmb申込作成日.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb申込作成日.Location = New System.Drawing.Point(839, 83)
        Me.cmb申込作成日.Name = "cmb申込作成日"
        Me.cmb申込作成日.Size = New System.Drawing.Size(145, 20)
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
        'btn保存
        '
        Me.btn保存.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn保存.Location = New System.Drawing.Point(799, 47)
        Me.btn保存.Name = "btn保存"
        Me.btn保存.Tag = "保存"
        Me.btn保存.Size = New System.Drawing.Size(59, 22)
        Me.btn保存.Text = "保存"
        '
        'btn新規
        '
        Me.btn新規.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn新規.Location = New System.Drawing.Point(738, 47)
        Me.btn新規.Name = "btn新規"
        Me.btn新規.Tag = "新規"
        Me.btn新規.Size = New System.Drawing.Size(59, 22)
        Me.btn新規.Text = "新規"
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(1020, 667)
        Me.PictureBox1.TabStop = False
        '
        'GroupBox11
        '
        Me.panelメイン.Controls.Add(Me.GroupBox11)
        Me.GroupBox11.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox11.Location = New System.Drawing.Point(10, 1458)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(440, 120)
        Me.GroupBox11.Text = "GroupBox11"
        '
        'GroupBox10
        '
        Me.panelメイン.Controls.Add(Me.GroupBox10)
        Me.GroupBox10.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox10.Location = New System.Drawing.Point(460, 1458)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(440, 120)
        Me.GroupBox10.Text = "GroupBox10"
        '
        'gb事業者
        '
        Me.panelメイン.Controls.Add(Me.gb事業者)
        Me.gb事業者.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gb事業者.Location = New System.Drawing.Point(3, 3)
        Me.gb事業者.Name = "gb事業者"
        Me.gb事業者.Size = New System.Drawing.Size(460, 45)
        Me.gb事業者.Text = "事業者"
        '
        'lbl申込_事業所
        '
        Me.gb事業者.Controls.Add(Me.lbl申込_事業所)
        Me.lbl申込_事業所.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl申込_事業所.AutoSize = True
        Me.lbl申込_事業所.Location = New System.Drawing.Point(8, 19)
        Me.lbl申込_事業所.Name = "lbl申込_事業所"
        Me.lbl申込_事業所.Size = New System.Drawing.Size(40, 12)
        Me.lbl申込_事業所.Text = "事業所"
        '
        'cmbサービス事業所
        '
        Me.gb事業者.Controls.Add(Me.cmbサービス事業所)
        Me.cmbサービス事業所.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbサービス事業所.Location = New System.Drawing.Point(60, 16)
        Me.cmbサービス事業所.Name = "cmbサービス事業所"
        Me.cmbサービス事業所.Size = New System.Drawing.Size(240, 20)
        Me.cmbサービス事業所.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbサービス事業所.Tag = "FK_サービス事業所番号,varchar"
        '
        'lbl申込_担当者
        '
        Me.gb事業者.Controls.Add(Me.lbl申込_担当者)
        Me.lbl申込_担当者.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl申込_担当者.AutoSize = True
        Me.lbl申込_担当者.Location = New System.Drawing.Point(310, 19)
        Me.lbl申込_担当者.Name = "lbl申込_担当者"
        Me.lbl申込_担当者.Size = New System.Drawing.Size(40, 12)
        Me.lbl申込_担当者.Text = "担当者"
        '
        'txt担当者名
        '
        Me.gb事業者.Controls.Add(Me.txt担当者名)
        Me.txt担当者名.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt担当者名.Location = New System.Drawing.Point(360, 16)
        Me.txt担当者名.Name = "txt担当者名"
        Me.txt担当者名.Size = New System.Drawing.Size(90, 19)
        Me.txt担当者名.Tag = "担当者名,varchar"
        '
        'gbお客様情報
        '
        Me.panelメイン.Controls.Add(Me.gbお客様情報)
        Me.gbお客様情報.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gbお客様情報.Location = New System.Drawing.Point(3, 50)
        Me.gbお客様情報.Name = "gbお客様情報"
        Me.gbお客様情報.Size = New System.Drawing.Size(460, 150)
        Me.gbお客様情報.Text = "申込者"
        '
        'lbl申込_申込日
        '
        Me.gbお客様情報.Controls.Add(Me.lbl申込_申込日)
        Me.lbl申込_申込日.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl申込_申込日.AutoSize = True
        Me.lbl申込_申込日.Location = New System.Drawing.Point(8, 21)
        Me.lbl申込_申込日.Name = "lbl申込_申込日"
        Me.lbl申込_申込日.Size = New System.Drawing.Size(40, 12)
        Me.lbl申込_申込日.Text = "申込日"
        '
        'Date申込日
        '
        Me.gbお客様情報.Controls.Add(Me.Date申込日)
        Me.Date申込日.Location = New System.Drawing.Point(60, 18)
        Me.Date申込日.Name = "Date申込日"
        Me.Date申込日.Size = New System.Drawing.Size(125, 19)
        Me.Date申込日.Tag = "申込日,datetime"
        '
        'btn本人
        '
        Me.gbお客様情報.Controls.Add(Me.btn本人)
        Me.btn本人.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn本人.Location = New System.Drawing.Point(250, 16)
        Me.btn本人.Name = "btn本人"
        Me.btn本人.Size = New System.Drawing.Size(90, 22)
        Me.btn本人.Text = "本人"
        '
        'btn連絡先1
        '
        Me.gbお客様情報.Controls.Add(Me.btn連絡先1)
        Me.btn連絡先1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn連絡先1.Location = New System.Drawing.Point(345, 16)
        Me.btn連絡先1.Name = "btn連絡先1"
        Me.btn連絡先1.Size = New System.Drawing.Size(90, 22)
        Me.btn連絡先1.Text = "連絡先1"
        '
        'lbl申込_氏名
        '
        Me.gbお客様情報.Controls.Add(Me.lbl申込_氏名)
        Me.lbl申込_氏名.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl申込_氏名.AutoSize = True
        Me.lbl申込_氏名.Location = New System.Drawing.Point(8, 47)
        Me.lbl申込_氏名.Name = "lbl申込_氏名"
        Me.lbl申込_氏名.Size = New System.Drawing.Size(28, 12)
        Me.lbl申込_氏名.Text = "氏名"
        '
        'cmb申込者_氏名
        '
        Me.gbお客様情報.Controls.Add(Me.cmb申込者_氏名)
        Me.cmb申込者_氏名.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb申込者_氏名.Location = New System.Drawing.Point(60, 44)
        Me.cmb申込者_氏名.Name = "cmb申込者_氏名"
        Me.cmb申込者_氏名.Size = New System.Drawing.Size(180, 20)
        Me.cmb申込者_氏名.Tag = "申込者_氏名,varchar"
        '
        'lbl申込_続柄
        '
        Me.gbお客様情報.Controls.Add(Me.lbl申込_続柄)
        Me.lbl申込_続柄.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl申込_続柄.AutoSize = True
        Me.lbl申込_続柄.Location = New System.Drawing.Point(250, 47)
        Me.lbl申込_続柄.Name = "lbl申込_続柄"
        Me.lbl申込_続柄.Size = New System.Drawing.Size(28, 12)
        Me.lbl申込_続柄.Text = "続柄"
        '
        'cmb申込者_続柄
        '
        Me.gbお客様情報.Controls.Add(Me.cmb申込者_続柄)
        Me.cmb申込者_続柄.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb申込者_続柄.Location = New System.Drawing.Point(290, 44)
        Me.cmb申込者_続柄.Name = "cmb申込者_続柄"
        Me.cmb申込者_続柄.Size = New System.Drawing.Size(120, 20)
        Me.cmb申込者_続柄.Tag = "申込者_続柄,varchar"
        '
        'lbl申込_郵便番号
        '
        Me.gbお客様情報.Controls.Add(Me.lbl申込_郵便番号)
        Me.lbl申込_郵便番号.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl申込_郵便番号.AutoSize = True
        Me.lbl申込_郵便番号.Location = New System.Drawing.Point(8, 73)
        Me.lbl申込_郵便番号.Name = "lbl申込_郵便番号"
        Me.lbl申込_郵便番号.Size = New System.Drawing.Size(16, 12)
        Me.lbl申込_郵便番号.Text = "〒"
        '
        'zip本人
        '
        Me.gbお客様情報.Controls.Add(Me.zip本人)
        Me.zip本人.Location = New System.Drawing.Point(60, 70)
        Me.zip本人.Name = "zip本人"
        Me.zip本人.Size = New System.Drawing.Size(80, 19)
        Me.zip本人.Tag = "申込者_住所_郵便番号,varchar"
        '
        'hist都道府県_申込者
        '
        Me.gbお客様情報.Controls.Add(Me.hist都道府県_申込者)
        Me.hist都道府県_申込者.Location = New System.Drawing.Point(150, 70)
        Me.hist都道府県_申込者.Name = "hist都道府県_申込者"
        Me.hist都道府県_申込者.Size = New System.Drawing.Size(120, 20)
        Me.hist都道府県_申込者.Tag = "申込者_住所_都道府県,varchar"
        '
        'hist市区町村_申込者
        '
        Me.gbお客様情報.Controls.Add(Me.hist市区町村_申込者)
        Me.hist市区町村_申込者.Location = New System.Drawing.Point(280, 70)
        Me.hist市区町村_申込者.Name = "hist市区町村_申込者"
        Me.hist市区町村_申込者.Size = New System.Drawing.Size(170, 20)
        Me.hist市区町村_申込者.Tag = "申込者_住所_市区町村,varchar"
        '
        'lbl申込_住所
        '
        Me.gbお客様情報.Controls.Add(Me.lbl申込_住所)
        Me.lbl申込_住所.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl申込_住所.AutoSize = True
        Me.lbl申込_住所.Location = New System.Drawing.Point(8, 99)
        Me.lbl申込_住所.Name = "lbl申込_住所"
        Me.lbl申込_住所.Size = New System.Drawing.Size(28, 12)
        Me.lbl申込_住所.Text = "住所"
        '
        'txt住所_申込者
        '
        Me.gbお客様情報.Controls.Add(Me.txt住所_申込者)
        Me.txt住所_申込者.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt住所_申込者.Location = New System.Drawing.Point(60, 96)
        Me.txt住所_申込者.Name = "txt住所_申込者"
        Me.txt住所_申込者.Size = New System.Drawing.Size(390, 19)
        Me.txt住所_申込者.Tag = "申込者_住所_その他,varchar"
        '
        'lbl申込_TEL
        '
        Me.gbお客様情報.Controls.Add(Me.lbl申込_TEL)
        Me.lbl申込_TEL.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl申込_TEL.AutoSize = True
        Me.lbl申込_TEL.Location = New System.Drawing.Point(8, 125)
        Me.lbl申込_TEL.Name = "lbl申込_TEL"
        Me.lbl申込_TEL.Size = New System.Drawing.Size(40, 12)
        Me.lbl申込_TEL.Text = "TEL"
        '
        'tel申込者
        '
        Me.gbお客様情報.Controls.Add(Me.tel申込者)
        Me.tel申込者.Location = New System.Drawing.Point(60, 122)
        Me.tel申込者.Name = "tel申込者"
        Me.tel申込者.Size = New System.Drawing.Size(120, 19)
        Me.tel申込者.Tag = "申込者_TEL,varchar"
        '
        'lbl申込_FAX
        '
        Me.gbお客様情報.Controls.Add(Me.lbl申込_FAX)
        Me.lbl申込_FAX.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl申込_FAX.AutoSize = True
        Me.lbl申込_FAX.Location = New System.Drawing.Point(200, 125)
        Me.lbl申込_FAX.Name = "lbl申込_FAX"
        Me.lbl申込_FAX.Size = New System.Drawing.Size(40, 12)
        Me.lbl申込_FAX.Text = "FAX"
        '
        'fax申込者
        '
        Me.gbお客様情報.Controls.Add(Me.fax申込者)
        Me.fax申込者.Location = New System.Drawing.Point(240, 122)
        Me.fax申込者.Name = "fax申込者"
        Me.fax申込者.Size = New System.Drawing.Size(120, 19)
        '
        'gb利用開始日
        '
        Me.panelメイン.Controls.Add(Me.gb利用開始日)
        Me.gb利用開始日.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gb利用開始日.Location = New System.Drawing.Point(3, 205)
        Me.gb利用開始日.Name = "gb利用開始日"
        Me.gb利用開始日.Size = New System.Drawing.Size(460, 45)
        Me.gb利用開始日.Text = "希望利用開始日"
        '
        'Date利用開始日
        '
        Me.gb利用開始日.Controls.Add(Me.Date利用開始日)
        Me.Date利用開始日.Location = New System.Drawing.Point(60, 16)
        Me.Date利用開始日.Name = "Date利用開始日"
        Me.Date利用開始日.Size = New System.Drawing.Size(125, 19)
        Me.Date利用開始日.Tag = "利用開始日,datetime"
        '
        'gb訪問介護_希望回数
        '
        Me.panelメイン.Controls.Add(Me.gb訪問介護_希望回数)
        Me.gb訪問介護_希望回数.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gb訪問介護_希望回数.Location = New System.Drawing.Point(3, 260)
        Me.gb訪問介護_希望回数.Name = "gb訪問介護_希望回数"
        Me.gb訪問介護_希望回数.Size = New System.Drawing.Size(460, 60)
        Me.gb訪問介護_希望回数.Text = "希望回数・時間"
        '
        'txt希望回数
        '
        Me.gb訪問介護_希望回数.Controls.Add(Me.txt希望回数)
        Me.txt希望回数.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt希望回数.Multiline = True
        Me.txt希望回数.Location = New System.Drawing.Point(8, 16)
        Me.txt希望回数.Name = "txt希望回数"
        Me.txt希望回数.Size = New System.Drawing.Size(440, 36)
        Me.txt希望回数.Tag = "ak,varchar"
        '
        'gb備考
        '
        Me.panelメイン.Controls.Add(Me.gb備考)
        Me.gb備考.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gb備考.Location = New System.Drawing.Point(3, 330)
        Me.gb備考.Name = "gb備考"
        Me.gb備考.Size = New System.Drawing.Size(460, 90)
        Me.gb備考.Text = "備考"
        '
        'txt備考
        '
        Me.gb備考.Controls.Add(Me.txt備考)
        Me.txt備考.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt備考.Multiline = True
        Me.txt備考.Location = New System.Drawing.Point(8, 16)
        Me.txt備考.Name = "txt備考"
        Me.txt備考.Size = New System.Drawing.Size(440, 66)
        Me.txt備考.Tag = "備考,varchar"
        '
        'gb訪問介護_サービス内容
        '
        Me.panelメイン.Controls.Add(Me.gb訪問介護_サービス内容)
        Me.gb訪問介護_サービス内容.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gb訪問介護_サービス内容.Location = New System.Drawing.Point(478, 50)
        Me.gb訪問介護_サービス内容.Name = "gb訪問介護_サービス内容"
        Me.gb訪問介護_サービス内容.Size = New System.Drawing.Size(431, 178)
        Me.gb訪問介護_サービス内容.Text = "サービス内容"
        '
        'GroupBox8
        '
        Me.gb訪問介護_サービス内容.Controls.Add(Me.GroupBox8)
        Me.GroupBox8.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox8.Location = New System.Drawing.Point(8, 16)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(415, 86)
        Me.GroupBox8.Text = "身体介護"
        '
        'chk種類11_身体_食事
        '
        Me.GroupBox8.Controls.Add(Me.chk種類11_身体_食事)
        Me.chk種類11_身体_食事.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk種類11_身体_食事.Location = New System.Drawing.Point(8, 16)
        Me.chk種類11_身体_食事.Name = "chk種類11_身体_食事"
        Me.chk種類11_身体_食事.Size = New System.Drawing.Size(95, 18)
        Me.chk種類11_身体_食事.Tag = "種類11_身体_食事_有無"
        Me.chk種類11_身体_食事.Text = "食事"
        '
        'chk種類11_身体_排泄
        '
        Me.GroupBox8.Controls.Add(Me.chk種類11_身体_排泄)
        Me.chk種類11_身体_排泄.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk種類11_身体_排泄.Location = New System.Drawing.Point(108, 16)
        Me.chk種類11_身体_排泄.Name = "chk種類11_身体_排泄"
        Me.chk種類11_身体_排泄.Size = New System.Drawing.Size(95, 18)
        Me.chk種類11_身体_排泄.Tag = "種類11_身体_排泄_有無"
        Me.chk種類11_身体_排泄.Text = "排泄"
        '
        'chk種類11_身体_衣類
        '
        Me.GroupBox8.Controls.Add(Me.chk種類11_身体_衣類)
        Me.chk種類11_身体_衣類.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk種類11_身体_衣類.Location = New System.Drawing.Point(208, 16)
        Me.chk種類11_身体_衣類.Name = "chk種類11_身体_衣類"
        Me.chk種類11_身体_衣類.Size = New System.Drawing.Size(95, 18)
        Me.chk種類11_身体_衣類.Tag = "種類11_身体_衣類_有無"
        Me.chk種類11_身体_衣類.Text = "衣類着脱"
        '
        'chk種類11_身体_入浴
        '
        Me.GroupBox8.Controls.Add(Me.chk種類11_身体_入浴)
        Me.chk種類11_身体_入浴.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk種類11_身体_入浴.Location = New System.Drawing.Point(308, 16)
        Me.chk種類11_身体_入浴.Name = "chk種類11_身体_入浴"
        Me.chk種類11_身体_入浴.Size = New System.Drawing.Size(95, 18)
        Me.chk種類11_身体_入浴.Tag = "種類11_身体_入浴_有無"
        Me.chk種類11_身体_入浴.Text = "入浴"
        '
        'chk種類11_身体_清拭
        '
        Me.GroupBox8.Controls.Add(Me.chk種類11_身体_清拭)
        Me.chk種類11_身体_清拭.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk種類11_身体_清拭.Location = New System.Drawing.Point(8, 38)
        Me.chk種類11_身体_清拭.Name = "chk種類11_身体_清拭"
        Me.chk種類11_身体_清拭.Size = New System.Drawing.Size(95, 18)
        Me.chk種類11_身体_清拭.Tag = "種類11_身体_清拭_有無"
        Me.chk種類11_身体_清拭.Text = "清拭"
        '
        'chk種類11_身体_洗髪
        '
        Me.GroupBox8.Controls.Add(Me.chk種類11_身体_洗髪)
        Me.chk種類11_身体_洗髪.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk種類11_身体_洗髪.Location = New System.Drawing.Point(108, 38)
        Me.chk種類11_身体_洗髪.Name = "chk種類11_身体_洗髪"
        Me.chk種類11_身体_洗髪.Size = New System.Drawing.Size(95, 18)
        Me.chk種類11_身体_洗髪.Tag = "種類11_身体_洗髪_有無"
        Me.chk種類11_身体_洗髪.Text = "洗髪"
        '
        'chk種類11_身体_外出
        '
        Me.GroupBox8.Controls.Add(Me.chk種類11_身体_外出)
        Me.chk種類11_身体_外出.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk種類11_身体_外出.Location = New System.Drawing.Point(208, 38)
        Me.chk種類11_身体_外出.Name = "chk種類11_身体_外出"
        Me.chk種類11_身体_外出.Size = New System.Drawing.Size(95, 18)
        Me.chk種類11_身体_外出.Tag = "種類11_身体_外出_有無"
        Me.chk種類11_身体_外出.Text = "外出"
        '
        'chk種類11_身体_その他
        '
        Me.GroupBox8.Controls.Add(Me.chk種類11_身体_その他)
        Me.chk種類11_身体_その他.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk種類11_身体_その他.Location = New System.Drawing.Point(308, 38)
        Me.chk種類11_身体_その他.Name = "chk種類11_身体_その他"
        Me.chk種類11_身体_その他.Size = New System.Drawing.Size(95, 18)
        Me.chk種類11_身体_その他.Tag = "種類11_身体_その他_有無"
        Me.chk種類11_身体_その他.Text = "その他"
        '
        'txt種類11_身体_その他
        '
        Me.GroupBox8.Controls.Add(Me.txt種類11_身体_その他)
        Me.txt種類11_身体_その他.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt種類11_身体_その他.Location = New System.Drawing.Point(8, 60)
        Me.txt種類11_身体_その他.Name = "txt種類11_身体_その他"
        Me.txt種類11_身体_その他.Size = New System.Drawing.Size(399, 19)
        Me.txt種類11_身体_その他.Tag = "種類11_身体_その他,varchar"
        '
        'GroupBox7
        '
        Me.gb訪問介護_サービス内容.Controls.Add(Me.GroupBox7)
        Me.GroupBox7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox7.Location = New System.Drawing.Point(8, 106)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(415, 64)
        Me.GroupBox7.Text = "生活援助"
        '
        'chk種類11_生活_調理
        '
        Me.GroupBox7.Controls.Add(Me.chk種類11_生活_調理)
        Me.chk種類11_生活_調理.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk種類11_生活_調理.Location = New System.Drawing.Point(8, 16)
        Me.chk種類11_生活_調理.Name = "chk種類11_生活_調理"
        Me.chk種類11_生活_調理.Size = New System.Drawing.Size(75, 18)
        Me.chk種類11_生活_調理.Tag = "種類11_生活_調理_有無"
        Me.chk種類11_生活_調理.Text = "調理"
        '
        'chk種類11_生活_洗濯
        '
        Me.GroupBox7.Controls.Add(Me.chk種類11_生活_洗濯)
        Me.chk種類11_生活_洗濯.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk種類11_生活_洗濯.Location = New System.Drawing.Point(88, 16)
        Me.chk種類11_生活_洗濯.Name = "chk種類11_生活_洗濯"
        Me.chk種類11_生活_洗濯.Size = New System.Drawing.Size(75, 18)
        Me.chk種類11_生活_洗濯.Tag = "種類11_生活_洗濯_有無"
        Me.chk種類11_生活_洗濯.Text = "洗濯"
        '
        'chk種類11_生活_掃除
        '
        Me.GroupBox7.Controls.Add(Me.chk種類11_生活_掃除)
        Me.chk種類11_生活_掃除.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk種類11_生活_掃除.Location = New System.Drawing.Point(168, 16)
        Me.chk種類11_生活_掃除.Name = "chk種類11_生活_掃除"
        Me.chk種類11_生活_掃除.Size = New System.Drawing.Size(75, 18)
        Me.chk種類11_生活_掃除.Tag = "種類11_生活_掃除_有無"
        Me.chk種類11_生活_掃除.Text = "掃除"
        '
        'chk種類11_生活_買物
        '
        Me.GroupBox7.Controls.Add(Me.chk種類11_生活_買物)
        Me.chk種類11_生活_買物.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk種類11_生活_買物.Location = New System.Drawing.Point(248, 16)
        Me.chk種類11_生活_買物.Name = "chk種類11_生活_買物"
        Me.chk種類11_生活_買物.Size = New System.Drawing.Size(75, 18)
        Me.chk種類11_生活_買物.Tag = "種類11_生活_買物_有無"
        Me.chk種類11_生活_買物.Text = "買物"
        '
        'chk種類11_生活_その他
        '
        Me.GroupBox7.Controls.Add(Me.chk種類11_生活_その他)
        Me.chk種類11_生活_その他.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk種類11_生活_その他.Location = New System.Drawing.Point(328, 16)
        Me.chk種類11_生活_その他.Name = "chk種類11_生活_その他"
        Me.chk種類11_生活_その他.Size = New System.Drawing.Size(75, 18)
        Me.chk種類11_生活_その他.Tag = "種類11_生活_その他_有無"
        Me.chk種類11_生活_その他.Text = "その他"
        '
        'txt種類11_生活_その他
        '
        Me.GroupBox7.Controls.Add(Me.txt種類11_生活_その他)
        Me.txt種類11_生活_その他.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt種類11_生活_その他.Location = New System.Drawing.Point(8, 38)
        Me.txt種類11_生活_その他.Name = "txt種類11_生活_その他"
        Me.txt種類11_生活_その他.Size = New System.Drawing.Size(399, 19)
        Me.txt種類11_生活_その他.Tag = "種類11_生活_その他,varchar"
        '
        'gb訪問入浴_希望曜日時間
        '
        Me.panelメイン.Controls.Add(Me.gb訪問入浴_希望曜日時間)
        Me.gb訪問入浴_希望曜日時間.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gb訪問入浴_希望曜日時間.Location = New System.Drawing.Point(3, 260)
        Me.gb訪問入浴_希望曜日時間.Name = "gb訪問入浴_希望曜日時間"
        Me.gb訪問入浴_希望曜日時間.Size = New System.Drawing.Size(460, 97)
        Me.gb訪問入浴_希望曜日時間.Text = "希望曜日・時間"
        '
        'Label23
        '
        Me.gb訪問入浴_希望曜日時間.Controls.Add(Me.Label23)
        Me.Label23.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label23.Location = New System.Drawing.Point(31, 21)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(53, 12)
        '
        'Label22
        '
        Me.gb訪問入浴_希望曜日時間.Controls.Add(Me.Label22)
        Me.Label22.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label22.Location = New System.Drawing.Point(31, 48)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(53, 12)
        '
        'Label10
        '
        Me.gb訪問入浴_希望曜日時間.Controls.Add(Me.Label10)
        Me.Label10.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.Location = New System.Drawing.Point(31, 73)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(53, 12)
        '
        'ComboBox8
        '
        Me.gb訪問入浴_希望曜日時間.Controls.Add(Me.ComboBox8)
        Me.ComboBox8.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox8.Location = New System.Drawing.Point(90, 17)
        Me.ComboBox8.Name = "ComboBox8"
        Me.ComboBox8.Size = New System.Drawing.Size(69, 20)
        '
        'time種類12_第１希望時間
        '
        Me.gb訪問入浴_希望曜日時間.Controls.Add(Me.time種類12_第１希望時間)
        Me.time種類12_第１希望時間.Location = New System.Drawing.Point(170, 17)
        Me.time種類12_第１希望時間.Name = "time種類12_第１希望時間"
        Me.time種類12_第１希望時間.Size = New System.Drawing.Size(38, 19)
        Me.time種類12_第１希望時間.Tag = "種類12_第１希望時間,datetime"
        '
        'cmb種類12_第２希望曜日
        '
        Me.gb訪問入浴_希望曜日時間.Controls.Add(Me.cmb種類12_第２希望曜日)
        Me.cmb種類12_第２希望曜日.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb種類12_第２希望曜日.Location = New System.Drawing.Point(90, 44)
        Me.cmb種類12_第２希望曜日.Name = "cmb種類12_第２希望曜日"
        Me.cmb種類12_第２希望曜日.Size = New System.Drawing.Size(69, 20)
        Me.cmb種類12_第２希望曜日.Tag = "種類12_第２希望曜日,varchar,10"
        '
        'time種類12_第２希望時間
        '
        Me.gb訪問入浴_希望曜日時間.Controls.Add(Me.time種類12_第２希望時間)
        Me.time種類12_第２希望時間.Location = New System.Drawing.Point(170, 44)
        Me.time種類12_第２希望時間.Name = "time種類12_第２希望時間"
        Me.time種類12_第２希望時間.Size = New System.Drawing.Size(38, 19)
        Me.time種類12_第２希望時間.Tag = "種類12_第２希望時間,datetime"
        '
        'cmb種類12_第３希望曜日
        '
        Me.gb訪問入浴_希望曜日時間.Controls.Add(Me.cmb種類12_第３希望曜日)
        Me.cmb種類12_第３希望曜日.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb種類12_第３希望曜日.Location = New System.Drawing.Point(90, 69)
        Me.cmb種類12_第３希望曜日.Name = "cmb種類12_第３希望曜日"
        Me.cmb種類12_第３希望曜日.Size = New System.Drawing.Size(69, 20)
        Me.cmb種類12_第３希望曜日.Tag = "種類12_第３希望曜日,varchar,10"
        '
        'time種類12_第３希望時間
        '
        Me.gb訪問入浴_希望曜日時間.Controls.Add(Me.time種類12_第３希望時間)
        Me.time種類12_第３希望時間.Location = New System.Drawing.Point(170, 69)
        Me.time種類12_第３希望時間.Name = "time種類12_第３希望時間"
        Me.time種類12_第３希望時間.Size = New System.Drawing.Size(38, 19)
        Me.time種類12_第３希望時間.Tag = "種類12_第３希望時間,datetime"
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()

    End Sub

    Friend WithEvents panelメイン As System.Windows.Forms.Panel
    Friend WithEvents Label92 As System.Windows.Forms.Label
    Friend WithEvents btn削除 As System.Windows.Forms.Button
    Friend WithEvents cmb申込作成日 As System.Windows.Forms.ComboBox
    Friend WithEvents btn印刷 As System.Windows.Forms.Button
    Friend WithEvents btn保存 As System.Windows.Forms.Button
    Friend WithEvents btn新規 As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents gb事業者 As System.Windows.Forms.GroupBox
    Friend WithEvents gbお客様情報 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents gb利用開始日 As System.Windows.Forms.GroupBox
    Friend WithEvents gb訪問介護_希望回数 As System.Windows.Forms.GroupBox
    Friend WithEvents gb備考 As System.Windows.Forms.GroupBox
    Friend WithEvents gb訪問介護_サービス内容 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents gb訪問入浴_希望曜日時間 As System.Windows.Forms.GroupBox
    Friend WithEvents gb短期入所_状況 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox19 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents Panel16 As System.Windows.Forms.Panel
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox20 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents gb福祉用具_希望 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel21 As System.Windows.Forms.Panel
    Friend WithEvents Panel22 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox14 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox29 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox15 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox16 As System.Windows.Forms.GroupBox
    Friend WithEvents gb短期入所_希望 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox17 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox18 As System.Windows.Forms.GroupBox
    Friend WithEvents gb福祉用具貸与_状況 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents gb通所介護_希望曜日時間 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents gb通所介護_状況 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel17 As System.Windows.Forms.Panel
    Friend WithEvents Panel18 As System.Windows.Forms.Panel
    Friend WithEvents Panel19 As System.Windows.Forms.Panel
    Friend WithEvents Panel20 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents MyDate6 As TelmeVik.MyDate
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents MyDate7 As TelmeVik.MyDate
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents RadioButton26 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton27 As System.Windows.Forms.RadioButton
    Friend WithEvents MyDate8 As TelmeVik.MyDate
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents RadioButton19 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton18 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton21 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton20 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton23 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton22 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton17 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton15 As System.Windows.Forms.RadioButton
    Friend WithEvents ComboBox12 As System.Windows.Forms.ComboBox
    Friend WithEvents RadioButton16 As System.Windows.Forms.RadioButton
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents CheckBox8 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox14 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox15 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox16 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox17 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox18 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox19 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox22 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox23 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox24 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox25 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox26 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox27 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox28 As System.Windows.Forms.CheckBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton7 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton8 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton11 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton12 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton29 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton30 As System.Windows.Forms.RadioButton
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents RadioButton33 As System.Windows.Forms.RadioButton
    Friend WithEvents zip緊急 As TelmeVik.cMy郵便番号
    Friend WithEvents btn緊急連絡先2 As System.Windows.Forms.Button
    Friend WithEvents btn緊急連絡先1 As System.Windows.Forms.Button
    Friend WithEvents cmb緊急_氏名 As TelmeVik.MyHistoryCombo
    Friend WithEvents cmb緊急_続柄 As TelmeVik.MyHistoryCombo
    Friend WithEvents txt緊急住所 As System.Windows.Forms.TextBox
    Friend WithEvents hist市区町村_緊急 As TelmeVik.MyHistoryCombo
    Friend WithEvents hist都道府県_緊急 As TelmeVik.MyHistoryCombo
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents tel緊急 As TelmeVik.MyTel
    Friend WithEvents MyHistoryCombo5 As TelmeVik.MyHistoryCombo
    Friend WithEvents MyHistoryCombo6 As TelmeVik.MyHistoryCombo
    Friend WithEvents RadioButton14 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton13 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton10 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton9 As System.Windows.Forms.RadioButton
    Friend WithEvents ComboBox8 As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents RadioButton40 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton39 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton28 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton32 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton31 As System.Windows.Forms.RadioButton
    Friend WithEvents ComboBox13 As System.Windows.Forms.ComboBox
    Friend WithEvents RadioButton42 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton41 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton44 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton43 As System.Windows.Forms.RadioButton
    Friend WithEvents MyHistoryCombo10 As TelmeVik.MyHistoryCombo
    Friend WithEvents MyHistoryCombo11 As TelmeVik.MyHistoryCombo
    Friend WithEvents MyHistoryCombo12 As TelmeVik.MyHistoryCombo
    Friend WithEvents MyHistoryCombo13 As TelmeVik.MyHistoryCombo
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents RadioButton46 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton45 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton48 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton47 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton50 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton49 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton52 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton51 As System.Windows.Forms.RadioButton
    Friend WithEvents MyHistoryCombo7 As TelmeVik.MyHistoryCombo
    Friend WithEvents MyHistoryCombo8 As TelmeVik.MyHistoryCombo
    Friend WithEvents MyHistoryCombo9 As TelmeVik.MyHistoryCombo
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents MyHistoryCombo19 As TelmeVik.MyHistoryCombo
    Friend WithEvents MyHistoryCombo20 As TelmeVik.MyHistoryCombo
    Friend WithEvents MyHistoryCombo21 As TelmeVik.MyHistoryCombo
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents MyHistoryCombo16 As TelmeVik.MyHistoryCombo
    Friend WithEvents MyHistoryCombo17 As TelmeVik.MyHistoryCombo
    Friend WithEvents MyHistoryCombo18 As TelmeVik.MyHistoryCombo
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents MyHistoryCombo2 As TelmeVik.MyHistoryCombo
    Friend WithEvents MyHistoryCombo14 As TelmeVik.MyHistoryCombo
    Friend WithEvents MyHistoryCombo15 As TelmeVik.MyHistoryCombo
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents MyTime3 As TelmeVik.MyTime
    Friend WithEvents MyTime4 As TelmeVik.MyTime
    Friend WithEvents MyDate3 As TelmeVik.MyDate
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents MyDate2 As TelmeVik.MyDate
    Friend WithEvents RadioButton38 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton37 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton36 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton35 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton34 As System.Windows.Forms.RadioButton
    Friend WithEvents MyDate4 As TelmeVik.MyDate
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents RadioButton24 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton25 As System.Windows.Forms.RadioButton
    Friend WithEvents btn本人 As System.Windows.Forms.Button
    Friend WithEvents btn連絡先1 As System.Windows.Forms.Button
    Friend WithEvents cmbサービス事業所 As System.Windows.Forms.ComboBox
    Friend WithEvents Date申込日 As TelmeVik.MyDate
    Friend WithEvents cmb申込者_氏名 As TelmeVik.MyHistoryCombo
    Friend WithEvents cmb申込者_続柄 As TelmeVik.MyHistoryCombo
    Friend WithEvents zip本人 As TelmeVik.cMy郵便番号
    Friend WithEvents hist都道府県_申込者 As TelmeVik.MyHistoryCombo
    Friend WithEvents hist市区町村_申込者 As TelmeVik.MyHistoryCombo
    Friend WithEvents txt住所_申込者 As System.Windows.Forms.TextBox
    Friend WithEvents tel申込者 As TelmeVik.MyTel
    Friend WithEvents fax申込者 As TelmeVik.MyTel
    Friend WithEvents lbl申込_事業所 As System.Windows.Forms.Label
    Friend WithEvents lbl申込_担当者 As System.Windows.Forms.Label
    Friend WithEvents txt担当者名 As System.Windows.Forms.TextBox
    Friend WithEvents lbl申込_申込日 As System.Windows.Forms.Label
    Friend WithEvents lbl申込_氏名 As System.Windows.Forms.Label
    Friend WithEvents lbl申込_続柄 As System.Windows.Forms.Label
    Friend WithEvents lbl申込_郵便番号 As System.Windows.Forms.Label
    Friend WithEvents lbl申込_住所 As System.Windows.Forms.Label
    Friend WithEvents lbl申込_TEL As System.Windows.Forms.Label
    Friend WithEvents lbl申込_FAX As System.Windows.Forms.Label
    Friend WithEvents Date利用開始日 As TelmeVik.MyDate
    Friend WithEvents txt希望回数 As System.Windows.Forms.TextBox
    Friend WithEvents txt備考 As System.Windows.Forms.TextBox
    Friend WithEvents chk種類11_身体_食事 As System.Windows.Forms.CheckBox
    Friend WithEvents chk種類11_身体_排泄 As System.Windows.Forms.CheckBox
    Friend WithEvents chk種類11_身体_衣類 As System.Windows.Forms.CheckBox
    Friend WithEvents chk種類11_身体_入浴 As System.Windows.Forms.CheckBox
    Friend WithEvents chk種類11_身体_清拭 As System.Windows.Forms.CheckBox
    Friend WithEvents chk種類11_身体_洗髪 As System.Windows.Forms.CheckBox
    Friend WithEvents chk種類11_身体_外出 As System.Windows.Forms.CheckBox
    Friend WithEvents chk種類11_身体_その他 As System.Windows.Forms.CheckBox
    Friend WithEvents txt種類11_身体_その他 As System.Windows.Forms.TextBox
    Friend WithEvents chk種類11_生活_調理 As System.Windows.Forms.CheckBox
    Friend WithEvents chk種類11_生活_洗濯 As System.Windows.Forms.CheckBox
    Friend WithEvents chk種類11_生活_掃除 As System.Windows.Forms.CheckBox
    Friend WithEvents chk種類11_生活_買物 As System.Windows.Forms.CheckBox
    Friend WithEvents chk種類11_生活_その他 As System.Windows.Forms.CheckBox
    Friend WithEvents txt種類11_生活_その他 As System.Windows.Forms.TextBox
    Friend WithEvents time種類12_第１希望時間 As TelmeVik.MyTime
    Friend WithEvents cmb種類12_第２希望曜日 As System.Windows.Forms.ComboBox
    Friend WithEvents time種類12_第２希望時間 As TelmeVik.MyTime
    Friend WithEvents cmb種類12_第３希望曜日 As System.Windows.Forms.ComboBox
    Friend WithEvents time種類12_第３希望時間 As TelmeVik.MyTime
End Class
