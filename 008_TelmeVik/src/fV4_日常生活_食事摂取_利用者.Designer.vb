<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fV4_日常生活_食事摂取_利用者
    Inherits System.Windows.Forms.Form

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
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.lst食事一覧 = New TelmeVik.MyGradSelectList()
        Me.cmb基準年月 = New System.Windows.Forms.ComboBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.btn一覧設定 = New TelmeVik.MyButton()
        Me.btn利用者別設定 = New TelmeVik.MyButton()
        Me.btn食事_朝食 = New TelmeVik.MyButton()
        Me.btn水分摂取の追加 = New System.Windows.Forms.Button()
        Me.MyDate1 = New TelmeVik.MyDate()
        Me.MyTime2 = New TelmeVik.MyTime()
        Me.MyComboButton1 = New TelmeVik.MyComboButton()
        Me.histその他水分摂取_内容 = New TelmeVik.MyHistoryCombo()
        Me.MyComboButton2 = New TelmeVik.MyComboButton()
        Me.MyComboButton3 = New TelmeVik.MyComboButton()
        Me.MyComboButton4 = New TelmeVik.MyComboButton()
        Me.MyComboButton5 = New TelmeVik.MyComboButton()
        Me.MyComboButton6 = New TelmeVik.MyComboButton()
        Me.btn食事_amおやつ = New TelmeVik.MyButton()
        Me.btn食事_夕食 = New TelmeVik.MyButton()
        Me.btn食事_pmおやつ = New TelmeVik.MyButton()
        Me.btn食事_昼食 = New TelmeVik.MyButton()
        Me.btn食事_その他水分摂取 = New TelmeVik.MyButton()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.MyComboButton7 = New TelmeVik.MyComboButton()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.zBase食事箋_連絡票情報 = New System.Windows.Forms.Panel()
        Me.zBase見出し = New System.Windows.Forms.Panel()
        Me.zBase備考 = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.txtメモ = New System.Windows.Forms.TextBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.lbl表示件数 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.My利用者パネル1 = New TelmeVik.My利用者パネル()
        Me.chkおやつ_おやつ = New System.Windows.Forms.TextBox()
        Me.chkおやつ_飲み物 = New System.Windows.Forms.TextBox()
        Me.dateその他水分摂取_時刻 = New TelmeVik.MyDate()
        Me.ttbその他水分摂取_水分 = New TelmeVik.TransTextbox()
        Me.chkサービス種類 = New System.Windows.Forms.TextBox()
        Me.chk利用者名 = New System.Windows.Forms.TextBox()
        Me.date対象年月日 = New TelmeVik.MyDate()
        Me.chk職員コード = New System.Windows.Forms.TextBox()
        Me.chk職員名 = New System.Windows.Forms.TextBox()
        Me.chk設定画面ID = New System.Windows.Forms.TextBox()
        Me.chk食事_お茶類 = New System.Windows.Forms.TextBox()
        Me.chk食事_主食 = New System.Windows.Forms.TextBox()
        Me.chk食事_副食 = New System.Windows.Forms.TextBox()
        Me.chk食事_汁物 = New System.Windows.Forms.TextBox()
        Me.chk食事摂取_区分 = New System.Windows.Forms.TextBox()
        Me.date食事摂取_時刻 = New TelmeVik.MyDate()
        Me.pnl食事一覧 = New System.Windows.Forms.Panel()
        Me.pnl食事ボタン = New System.Windows.Forms.Panel()
        Me.pnl食事箋 = New System.Windows.Forms.Panel()
        Me.zBase食事箋_連絡票情報.SuspendLayout()
        Me.zBase見出し.SuspendLayout()
        Me.zBase備考.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.SuspendLayout()
        '
        'My利用者パネル1
        '
        Me.Controls.Add(Me.My利用者パネル1)
        Me.My利用者パネル1.Location = New System.Drawing.Point(18, 45)
        Me.My利用者パネル1.Name = "My利用者パネル1"
        Me.My利用者パネル1.Size = New System.Drawing.Size(712, 56)
        '
        'lst食事一覧
        '
        Me.pnl食事一覧.Controls.Add(Me.lst食事一覧)
        Me.lst食事一覧.Location = New System.Drawing.Point(0, 0)
        Me.lst食事一覧.Name = "lst食事一覧"
        Me.lst食事一覧.Size = New System.Drawing.Size(460, 500)
        '
        'cmb基準年月
        '
        Me.Controls.Add(Me.cmb基準年月)
        Me.cmb基準年月.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb基準年月.Location = New System.Drawing.Point(10, 110)
        Me.cmb基準年月.Name = "cmb基準年月"
        Me.cmb基準年月.Size = New System.Drawing.Size(150, 20)
        '
        'Button1
        '
        Me.Controls.Add(Me.Button1)
        Me.Button1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button1.Location = New System.Drawing.Point(740, 78)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(90, 22)
        Me.Button1.Text = "Button1"
        '
        'btn一覧設定
        '
        Me.Controls.Add(Me.btn一覧設定)
        Me.btn一覧設定.Location = New System.Drawing.Point(740, 50)
        Me.btn一覧設定.Name = "btn一覧設定"
        Me.btn一覧設定.Size = New System.Drawing.Size(120, 22)
        Me.btn一覧設定.Text = "一覧設定"
        '
        'btn利用者別設定
        '
        Me.Controls.Add(Me.btn利用者別設定)
        Me.btn利用者別設定.Location = New System.Drawing.Point(865, 50)
        Me.btn利用者別設定.Name = "btn利用者別設定"
        Me.btn利用者別設定.Size = New System.Drawing.Size(120, 22)
        Me.btn利用者別設定.Text = "利用者別設定"
        '
        'btn食事_朝食
        '
        Me.pnl食事ボタン.Controls.Add(Me.btn食事_朝食)
        Me.btn食事_朝食.Location = New System.Drawing.Point(0, 28)
        Me.btn食事_朝食.Name = "btn食事_朝食"
        Me.btn食事_朝食.Size = New System.Drawing.Size(75, 22)
        Me.btn食事_朝食.Text = "食事_朝食"
        '
        'btn水分摂取の追加
        '
        Me.pnl食事ボタン.Controls.Add(Me.btn水分摂取の追加)
        Me.btn水分摂取の追加.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn水分摂取の追加.Location = New System.Drawing.Point(135, 0)
        Me.btn水分摂取の追加.Name = "btn水分摂取の追加"
        Me.btn水分摂取の追加.Size = New System.Drawing.Size(90, 22)
        Me.btn水分摂取の追加.Text = "水分摂取の追加"
        '
        'MyDate1
        '
        Me.pnl食事ボタン.Controls.Add(Me.MyDate1)
        Me.MyDate1.Location = New System.Drawing.Point(0, 2)
        Me.MyDate1.Name = "MyDate1"
        Me.MyDate1.Size = New System.Drawing.Size(125, 19)
        '
        'MyTime2
        '
        Me.GroupBox5.Controls.Add(Me.MyTime2)
        Me.MyTime2.Location = New System.Drawing.Point(8, 18)
        Me.MyTime2.Name = "MyTime2"
        Me.MyTime2.Size = New System.Drawing.Size(60, 19)
        '
        'MyComboButton1
        '
        Me.GroupBox1.Controls.Add(Me.MyComboButton1)
        Me.MyComboButton1.Location = New System.Drawing.Point(8, 18)
        Me.MyComboButton1.Name = "MyComboButton1"
        Me.MyComboButton1.Size = New System.Drawing.Size(150, 20)
        '
        'histその他水分摂取_内容
        '
        Me.GroupBox5.Controls.Add(Me.histその他水分摂取_内容)
        Me.histその他水分摂取_内容.Location = New System.Drawing.Point(234, 18)
        Me.histその他水分摂取_内容.Name = "histその他水分摂取_内容"
        Me.histその他水分摂取_内容.Size = New System.Drawing.Size(200, 20)
        Me.histその他水分摂取_内容.Tag = "その他水分摂取_内容,varchar"
        '
        'MyComboButton2
        '
        Me.GroupBox1.Controls.Add(Me.MyComboButton2)
        Me.MyComboButton2.Location = New System.Drawing.Point(164, 18)
        Me.MyComboButton2.Name = "MyComboButton2"
        Me.MyComboButton2.Size = New System.Drawing.Size(150, 20)
        '
        'MyComboButton3
        '
        Me.GroupBox1.Controls.Add(Me.MyComboButton3)
        Me.MyComboButton3.Location = New System.Drawing.Point(8, 46)
        Me.MyComboButton3.Name = "MyComboButton3"
        Me.MyComboButton3.Size = New System.Drawing.Size(150, 20)
        '
        'MyComboButton4
        '
        Me.GroupBox1.Controls.Add(Me.MyComboButton4)
        Me.MyComboButton4.Location = New System.Drawing.Point(164, 46)
        Me.MyComboButton4.Name = "MyComboButton4"
        Me.MyComboButton4.Size = New System.Drawing.Size(150, 20)
        '
        'MyComboButton5
        '
        Me.GroupBox3.Controls.Add(Me.MyComboButton5)
        Me.MyComboButton5.Location = New System.Drawing.Point(8, 18)
        Me.MyComboButton5.Name = "MyComboButton5"
        Me.MyComboButton5.Size = New System.Drawing.Size(150, 20)
        '
        'MyComboButton6
        '
        Me.GroupBox3.Controls.Add(Me.MyComboButton6)
        Me.MyComboButton6.Location = New System.Drawing.Point(164, 18)
        Me.MyComboButton6.Name = "MyComboButton6"
        Me.MyComboButton6.Size = New System.Drawing.Size(150, 20)
        '
        'btn食事_amおやつ
        '
        Me.pnl食事ボタン.Controls.Add(Me.btn食事_amおやつ)
        Me.btn食事_amおやつ.Location = New System.Drawing.Point(77, 28)
        Me.btn食事_amおやつ.Name = "btn食事_amおやつ"
        Me.btn食事_amおやつ.Size = New System.Drawing.Size(75, 22)
        Me.btn食事_amおやつ.Text = "食事_amおやつ"
        '
        'btn食事_夕食
        '
        Me.pnl食事ボタン.Controls.Add(Me.btn食事_夕食)
        Me.btn食事_夕食.Location = New System.Drawing.Point(308, 28)
        Me.btn食事_夕食.Name = "btn食事_夕食"
        Me.btn食事_夕食.Size = New System.Drawing.Size(75, 22)
        Me.btn食事_夕食.Text = "食事_夕食"
        '
        'btn食事_pmおやつ
        '
        Me.pnl食事ボタン.Controls.Add(Me.btn食事_pmおやつ)
        Me.btn食事_pmおやつ.Location = New System.Drawing.Point(231, 28)
        Me.btn食事_pmおやつ.Name = "btn食事_pmおやつ"
        Me.btn食事_pmおやつ.Size = New System.Drawing.Size(75, 22)
        Me.btn食事_pmおやつ.Text = "食事_pmおやつ"
        '
        'btn食事_昼食
        '
        Me.pnl食事ボタン.Controls.Add(Me.btn食事_昼食)
        Me.btn食事_昼食.Location = New System.Drawing.Point(154, 28)
        Me.btn食事_昼食.Name = "btn食事_昼食"
        Me.btn食事_昼食.Size = New System.Drawing.Size(75, 22)
        Me.btn食事_昼食.Text = "食事_昼食"
        '
        'btn食事_その他水分摂取
        '
        Me.pnl食事ボタン.Controls.Add(Me.btn食事_その他水分摂取)
        Me.btn食事_その他水分摂取.Location = New System.Drawing.Point(385, 28)
        Me.btn食事_その他水分摂取.Name = "btn食事_その他水分摂取"
        Me.btn食事_その他水分摂取.Size = New System.Drawing.Size(75, 22)
        Me.btn食事_その他水分摂取.Text = "食事_その他水分摂取"
        '
        'TextBox1
        '
        Me.zBase備考.Controls.Add(Me.TextBox1)
        Me.TextBox1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(0, 4)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(460, 19)
        '
        'MyComboButton7
        '
        Me.GroupBox5.Controls.Add(Me.MyComboButton7)
        Me.MyComboButton7.Location = New System.Drawing.Point(76, 18)
        Me.MyComboButton7.Name = "MyComboButton7"
        Me.MyComboButton7.Size = New System.Drawing.Size(150, 20)
        '
        'Label30
        '
        Me.zBase食事箋_連絡票情報.Controls.Add(Me.Label30)
        Me.Label30.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(4, 6)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(88, 12)
        Me.Label30.Text = "Label30"
        '
        'Label29
        '
        Me.zBase食事箋_連絡票情報.Controls.Add(Me.Label29)
        Me.Label29.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(96, 6)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(88, 12)
        Me.Label29.Text = "Label29"
        '
        'Label26
        '
        Me.zBase食事箋_連絡票情報.Controls.Add(Me.Label26)
        Me.Label26.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(188, 6)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(88, 12)
        Me.Label26.Text = "Label26"
        '
        'Label28
        '
        Me.zBase食事箋_連絡票情報.Controls.Add(Me.Label28)
        Me.Label28.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(280, 6)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(88, 12)
        Me.Label28.Text = "Label28"
        '
        'Label27
        '
        Me.zBase食事箋_連絡票情報.Controls.Add(Me.Label27)
        Me.Label27.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(372, 6)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(88, 12)
        Me.Label27.Text = "Label27"
        '
        'zBase食事箋_連絡票情報
        '
        Me.pnl食事箋.Controls.Add(Me.zBase食事箋_連絡票情報)
        Me.zBase食事箋_連絡票情報.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.zBase食事箋_連絡票情報.Location = New System.Drawing.Point(0, 24)
        Me.zBase食事箋_連絡票情報.Name = "zBase食事箋_連絡票情報"
        Me.zBase食事箋_連絡票情報.Size = New System.Drawing.Size(465, 24)
        '
        'zBase見出し
        '
        Me.pnl食事箋.Controls.Add(Me.zBase見出し)
        Me.zBase見出し.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.zBase見出し.Location = New System.Drawing.Point(0, 0)
        Me.zBase見出し.Name = "zBase見出し"
        Me.zBase見出し.Size = New System.Drawing.Size(465, 24)
        '
        'zBase備考
        '
        Me.Controls.Add(Me.zBase備考)
        Me.zBase備考.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.zBase備考.Location = New System.Drawing.Point(485, 314)
        Me.zBase備考.Name = "zBase備考"
        Me.zBase備考.Size = New System.Drawing.Size(465, 28)
        '
        'GroupBox1
        '
        Me.Controls.Add(Me.GroupBox1)
        Me.GroupBox1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(485, 232)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(465, 76)
        Me.GroupBox1.Text = "GroupBox1"
        '
        'GroupBox3
        '
        Me.Controls.Add(Me.GroupBox3)
        Me.GroupBox3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(485, 232)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(465, 76)
        Me.GroupBox3.Text = "GroupBox3"
        '
        'GroupBox5
        '
        Me.Controls.Add(Me.GroupBox5)
        Me.GroupBox5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(485, 232)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(465, 76)
        Me.GroupBox5.Text = "GroupBox5"
        '
        'GroupBox10
        '
        Me.Controls.Add(Me.GroupBox10)
        '
        'txtメモ
        '
        Me.GroupBox10.Controls.Add(Me.txtメモ)
        Me.txtメモ.Multiline = True
        Me.txtメモ.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtメモ.Location = New System.Drawing.Point(8, 18)
        Me.txtメモ.Name = "txtメモ"
        Me.txtメモ.Size = New System.Drawing.Size(300, 19)
        Me.txtメモ.Tag = "メモ,varchar"
        '
        'CheckBox1
        '
        Me.GroupBox10.Controls.Add(Me.CheckBox1)
        Me.CheckBox1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(8, 43)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(180, 16)
        Me.CheckBox1.Text = "CheckBox1"
        '
        'CheckBox2
        '
        Me.GroupBox10.Controls.Add(Me.CheckBox2)
        Me.CheckBox2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(196, 43)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(180, 16)
        Me.CheckBox2.Text = "CheckBox2"
        '
        'CheckBox3
        '
        Me.GroupBox10.Controls.Add(Me.CheckBox3)
        Me.CheckBox3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Location = New System.Drawing.Point(8, 65)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(180, 16)
        Me.CheckBox3.Text = "CheckBox3"
        '
        'CheckBox4
        '
        Me.GroupBox10.Controls.Add(Me.CheckBox4)
        Me.CheckBox4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Location = New System.Drawing.Point(196, 65)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(180, 16)
        Me.CheckBox4.Text = "CheckBox4"
        '
        'CheckBox5
        '
        Me.GroupBox10.Controls.Add(Me.CheckBox5)
        Me.CheckBox5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Location = New System.Drawing.Point(8, 87)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(180, 16)
        Me.CheckBox5.Text = "CheckBox5"
        '
        'CheckBox6
        '
        Me.GroupBox10.Controls.Add(Me.CheckBox6)
        Me.CheckBox6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.Location = New System.Drawing.Point(196, 87)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(180, 16)
        Me.CheckBox6.Text = "CheckBox6"
        '
        'Label38
        '
        Me.GroupBox10.Controls.Add(Me.Label38)
        Me.Label38.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(8, 109)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(120, 12)
        Me.Label38.Text = "Label38"
        '
        'Label39
        '
        Me.GroupBox10.Controls.Add(Me.Label39)
        Me.Label39.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(136, 109)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(120, 12)
        Me.Label39.Text = "Label39"
        '
        'Label40
        '
        Me.GroupBox10.Controls.Add(Me.Label40)
        Me.Label40.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(264, 109)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(120, 12)
        Me.Label40.Text = "Label40"
        '
        'Label41
        '
        Me.GroupBox10.Controls.Add(Me.Label41)
        Me.Label41.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(8, 127)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(120, 12)
        Me.Label41.Text = "Label41"
        '
        'Label71
        '
        Me.GroupBox10.Controls.Add(Me.Label71)
        Me.Label71.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label71.AutoSize = True
        Me.Label71.Location = New System.Drawing.Point(136, 127)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(120, 12)
        Me.Label71.Text = "Label71"
        '
        'Label70
        '
        Me.GroupBox10.Controls.Add(Me.Label70)
        Me.Label70.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(264, 127)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(120, 12)
        Me.Label70.Text = "Label70"
        '
        'Label72
        '
        Me.GroupBox10.Controls.Add(Me.Label72)
        Me.Label72.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label72.AutoSize = True
        Me.Label72.Location = New System.Drawing.Point(8, 145)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(120, 12)
        Me.Label72.Text = "Label72"
        '
        'lbl表示件数
        '
        Me.GroupBox10.Controls.Add(Me.lbl表示件数)
        Me.lbl表示件数.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl表示件数.AutoSize = True
        Me.lbl表示件数.Location = New System.Drawing.Point(136, 145)
        Me.lbl表示件数.Name = "lbl表示件数"
        Me.lbl表示件数.Size = New System.Drawing.Size(120, 12)
        Me.lbl表示件数.Text = "表示件数"
        '
        'TextBox2
        '
        Me.GroupBox10.Controls.Add(Me.TextBox2)
        Me.TextBox2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox2.Location = New System.Drawing.Point(8, 163)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(300, 19)
        '
        'chkおやつ_おやつ
        '
        Me.GroupBox10.Controls.Add(Me.chkおやつ_おやつ)
        Me.chkおやつ_おやつ.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chkおやつ_おやつ.Location = New System.Drawing.Point(8, 188)
        Me.chkおやつ_おやつ.Name = "chkおやつ_おやつ"
        Me.chkおやつ_おやつ.Size = New System.Drawing.Size(180, 16)
        Me.chkおやつ_おやつ.Tag = "おやつ_おやつ,varchar"
        '
        'chkおやつ_飲み物
        '
        Me.GroupBox10.Controls.Add(Me.chkおやつ_飲み物)
        Me.chkおやつ_飲み物.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chkおやつ_飲み物.Location = New System.Drawing.Point(196, 188)
        Me.chkおやつ_飲み物.Name = "chkおやつ_飲み物"
        Me.chkおやつ_飲み物.Size = New System.Drawing.Size(180, 16)
        Me.chkおやつ_飲み物.Tag = "おやつ_飲み物,varchar"
        '
        'dateその他水分摂取_時刻
        '
        Me.GroupBox10.Controls.Add(Me.dateその他水分摂取_時刻)
        Me.dateその他水分摂取_時刻.Location = New System.Drawing.Point(8, 210)
        Me.dateその他水分摂取_時刻.Name = "dateその他水分摂取_時刻"
        Me.dateその他水分摂取_時刻.Size = New System.Drawing.Size(125, 19)
        Me.dateその他水分摂取_時刻.Tag = "その他水分摂取_時刻,datetime"
        '
        'ttbその他水分摂取_水分
        '
        Me.GroupBox10.Controls.Add(Me.ttbその他水分摂取_水分)
        Me.ttbその他水分摂取_水分.Location = New System.Drawing.Point(8, 235)
        Me.ttbその他水分摂取_水分.Name = "ttbその他水分摂取_水分"
        Me.ttbその他水分摂取_水分.Size = New System.Drawing.Size(420, 60)
        Me.ttbその他水分摂取_水分.Tag = "その他水分摂取_水分,varchar"
        '
        'chkサービス種類
        '
        Me.GroupBox10.Controls.Add(Me.chkサービス種類)
        Me.chkサービス種類.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chkサービス種類.Location = New System.Drawing.Point(8, 301)
        Me.chkサービス種類.Name = "chkサービス種類"
        Me.chkサービス種類.Size = New System.Drawing.Size(180, 16)
        Me.chkサービス種類.Tag = "サービス種類,varchar"
        '
        'chk利用者名
        '
        Me.GroupBox10.Controls.Add(Me.chk利用者名)
        Me.chk利用者名.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk利用者名.Location = New System.Drawing.Point(196, 301)
        Me.chk利用者名.Name = "chk利用者名"
        Me.chk利用者名.Size = New System.Drawing.Size(180, 16)
        Me.chk利用者名.Tag = "利用者名,varchar"
        '
        'date対象年月日
        '
        Me.GroupBox10.Controls.Add(Me.date対象年月日)
        Me.date対象年月日.Location = New System.Drawing.Point(8, 323)
        Me.date対象年月日.Name = "date対象年月日"
        Me.date対象年月日.Size = New System.Drawing.Size(125, 19)
        Me.date対象年月日.Tag = "対象年月日,datetime"
        '
        'chk職員コード
        '
        Me.GroupBox10.Controls.Add(Me.chk職員コード)
        Me.chk職員コード.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk職員コード.Location = New System.Drawing.Point(141, 323)
        Me.chk職員コード.Name = "chk職員コード"
        Me.chk職員コード.Size = New System.Drawing.Size(180, 16)
        Me.chk職員コード.Tag = "職員コード,varchar"
        '
        'chk職員名
        '
        Me.GroupBox10.Controls.Add(Me.chk職員名)
        Me.chk職員名.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk職員名.Location = New System.Drawing.Point(8, 348)
        Me.chk職員名.Name = "chk職員名"
        Me.chk職員名.Size = New System.Drawing.Size(180, 16)
        Me.chk職員名.Tag = "職員名,varchar"
        '
        'chk設定画面ID
        '
        Me.GroupBox10.Controls.Add(Me.chk設定画面ID)
        Me.chk設定画面ID.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk設定画面ID.Location = New System.Drawing.Point(196, 348)
        Me.chk設定画面ID.Name = "chk設定画面ID"
        Me.chk設定画面ID.Size = New System.Drawing.Size(180, 16)
        Me.chk設定画面ID.Tag = "設定画面ID,varchar"
        '
        'chk食事_お茶類
        '
        Me.GroupBox10.Controls.Add(Me.chk食事_お茶類)
        Me.chk食事_お茶類.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk食事_お茶類.Location = New System.Drawing.Point(8, 370)
        Me.chk食事_お茶類.Name = "chk食事_お茶類"
        Me.chk食事_お茶類.Size = New System.Drawing.Size(180, 16)
        Me.chk食事_お茶類.Tag = "食事_お茶類,varchar"
        '
        'chk食事_主食
        '
        Me.GroupBox10.Controls.Add(Me.chk食事_主食)
        Me.chk食事_主食.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk食事_主食.Location = New System.Drawing.Point(196, 370)
        Me.chk食事_主食.Name = "chk食事_主食"
        Me.chk食事_主食.Size = New System.Drawing.Size(180, 16)
        Me.chk食事_主食.Tag = "食事_主食,varchar"
        '
        'chk食事_副食
        '
        Me.GroupBox10.Controls.Add(Me.chk食事_副食)
        Me.chk食事_副食.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk食事_副食.Location = New System.Drawing.Point(8, 392)
        Me.chk食事_副食.Name = "chk食事_副食"
        Me.chk食事_副食.Size = New System.Drawing.Size(180, 16)
        Me.chk食事_副食.Tag = "食事_副食,varchar"
        '
        'chk食事_汁物
        '
        Me.GroupBox10.Controls.Add(Me.chk食事_汁物)
        Me.chk食事_汁物.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk食事_汁物.Location = New System.Drawing.Point(196, 392)
        Me.chk食事_汁物.Name = "chk食事_汁物"
        Me.chk食事_汁物.Size = New System.Drawing.Size(180, 16)
        Me.chk食事_汁物.Tag = "食事_汁物,varchar"
        '
        'chk食事摂取_区分
        '
        Me.GroupBox10.Controls.Add(Me.chk食事摂取_区分)
        Me.chk食事摂取_区分.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk食事摂取_区分.Location = New System.Drawing.Point(8, 414)
        Me.chk食事摂取_区分.Name = "chk食事摂取_区分"
        Me.chk食事摂取_区分.Size = New System.Drawing.Size(180, 16)
        Me.chk食事摂取_区分.Tag = "食事摂取_区分,varchar"
        '
        'date食事摂取_時刻
        '
        Me.GroupBox10.Controls.Add(Me.date食事摂取_時刻)
        Me.date食事摂取_時刻.Location = New System.Drawing.Point(196, 414)
        Me.date食事摂取_時刻.Name = "date食事摂取_時刻"
        Me.date食事摂取_時刻.Size = New System.Drawing.Size(125, 19)
        Me.date食事摂取_時刻.Tag = "食事摂取_時刻,datetime"
        Me.GroupBox10.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox10.Location = New System.Drawing.Point(485, 348)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(465, 441)
        Me.GroupBox10.Text = "GroupBox10"
        '
        'pnl食事一覧
        '
        Me.Controls.Add(Me.pnl食事一覧)
        Me.pnl食事一覧.Location = New System.Drawing.Point(10, 136)
        Me.pnl食事一覧.Name = "pnl食事一覧"
        Me.pnl食事一覧.Size = New System.Drawing.Size(460, 500)
        '
        'pnl食事ボタン
        '
        Me.Controls.Add(Me.pnl食事ボタン)
        Me.pnl食事ボタン.Location = New System.Drawing.Point(485, 110)
        Me.pnl食事ボタン.Name = "pnl食事ボタン"
        Me.pnl食事ボタン.Size = New System.Drawing.Size(465, 54)
        '
        'pnl食事箋
        '
        Me.Controls.Add(Me.pnl食事箋)
        Me.pnl食事箋.Location = New System.Drawing.Point(485, 170)
        Me.pnl食事箋.Name = "pnl食事箋"
        Me.pnl食事箋.Size = New System.Drawing.Size(465, 50)
        Me.Controls.Add(Me.PictureBox1)
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabStop = False
        Me.zBase食事箋_連絡票情報.ResumeLayout(False)
        Me.zBase食事箋_連絡票情報.PerformLayout()
        Me.zBase見出し.ResumeLayout(False)
        Me.zBase見出し.PerformLayout()
        Me.zBase備考.ResumeLayout(False)
        Me.zBase備考.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1014, 664)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "fV4_日常生活_食事摂取_利用者"
        Me.Text = "fV4_日常生活_食事摂取_利用者"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lst食事一覧 As TelmeVik.MyGradSelectList
    Friend WithEvents cmb基準年月 As System.Windows.Forms.ComboBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents btn一覧設定 As TelmeVik.MyButton
    Friend WithEvents btn利用者別設定 As TelmeVik.MyButton
    Friend WithEvents btn食事_朝食 As TelmeVik.MyButton
    Friend WithEvents btn水分摂取の追加 As System.Windows.Forms.Button
    Friend WithEvents MyDate1 As TelmeVik.MyDate
    Friend WithEvents MyTime2 As TelmeVik.MyTime
    Friend WithEvents MyComboButton1 As TelmeVik.MyComboButton
    Friend WithEvents histその他水分摂取_内容 As TelmeVik.MyHistoryCombo
    Friend WithEvents MyComboButton2 As TelmeVik.MyComboButton
    Friend WithEvents MyComboButton3 As TelmeVik.MyComboButton
    Friend WithEvents MyComboButton4 As TelmeVik.MyComboButton
    Friend WithEvents MyComboButton5 As TelmeVik.MyComboButton
    Friend WithEvents MyComboButton6 As TelmeVik.MyComboButton
    Friend WithEvents btn食事_amおやつ As TelmeVik.MyButton
    Friend WithEvents btn食事_夕食 As TelmeVik.MyButton
    Friend WithEvents btn食事_pmおやつ As TelmeVik.MyButton
    Friend WithEvents btn食事_昼食 As TelmeVik.MyButton
    Friend WithEvents btn食事_その他水分摂取 As TelmeVik.MyButton
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents MyComboButton7 As TelmeVik.MyComboButton
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents zBase食事箋_連絡票情報 As System.Windows.Forms.Panel
    Friend WithEvents zBase見出し As System.Windows.Forms.Panel
    Friend WithEvents zBase備考 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents pnl食事一覧 As System.Windows.Forms.Panel
    Friend WithEvents pnl食事ボタン As System.Windows.Forms.Panel
    Friend WithEvents pnl食事箋 As System.Windows.Forms.Panel
    Friend WithEvents txtメモ As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents lbl表示件数 As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents My利用者パネル1 As TelmeVik.My利用者パネル
    Friend WithEvents chkおやつ_おやつ As System.Windows.Forms.TextBox
    Friend WithEvents chkおやつ_飲み物 As System.Windows.Forms.TextBox
    Friend WithEvents dateその他水分摂取_時刻 As TelmeVik.MyDate
    Friend WithEvents ttbその他水分摂取_水分 As TelmeVik.TransTextbox
    Friend WithEvents chkサービス種類 As System.Windows.Forms.TextBox
    Friend WithEvents chk利用者名 As System.Windows.Forms.TextBox
    Friend WithEvents date対象年月日 As TelmeVik.MyDate
    Friend WithEvents chk職員コード As System.Windows.Forms.TextBox
    Friend WithEvents chk職員名 As System.Windows.Forms.TextBox
    Friend WithEvents chk設定画面ID As System.Windows.Forms.TextBox
    Friend WithEvents chk食事_お茶類 As System.Windows.Forms.TextBox
    Friend WithEvents chk食事_主食 As System.Windows.Forms.TextBox
    Friend WithEvents chk食事_副食 As System.Windows.Forms.TextBox
    Friend WithEvents chk食事_汁物 As System.Windows.Forms.TextBox
    Friend WithEvents chk食事摂取_区分 As System.Windows.Forms.TextBox
    Friend WithEvents date食事摂取_時刻 As TelmeVik.MyDate
End Class
