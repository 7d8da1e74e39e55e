<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f予防計画書_基本チェックリスト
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
        Me.My予防_計画書PageButton1 = New TelmeVik.My予防_計画書PageButton()
        Me.My利用者パネル1 = New TelmeVik.My利用者パネル()
        Me.cmb計画作成日 = New System.Windows.Forms.ComboBox()
        Me.mtb身長 = New System.Windows.Forms.MaskedTextBox()
        Me.mtb体重 = New System.Windows.Forms.MaskedTextBox()
        Me.btnクリア = New System.Windows.Forms.Button()
        Me.btn印刷 = New System.Windows.Forms.Button()
        Me.lblBMI = New System.Windows.Forms.Label()
        Me.txt身長 = New System.Windows.Forms.TextBox()
        Me.txt体重 = New System.Windows.Forms.TextBox()
        Me.txtBMI = New System.Windows.Forms.TextBox()
        Me.chkうつ_数 = New System.Windows.Forms.TextBox()
        Me.chk口腔内_数 = New System.Windows.Forms.TextBox()
        Me.chk栄養改善_数 = New System.Windows.Forms.TextBox()
        Me.chk物忘れ_数 = New System.Windows.Forms.TextBox()
        Me.chk生活管理_数 = New System.Windows.Forms.TextBox()
        Me.date計画変更日 = New TelmeVik.MyDate()
        Me.ttb質問事項1 = New TelmeVik.MyToggleList()
        Me.ttb質問事項10 = New TelmeVik.MyToggleList()
        Me.ttb質問事項11 = New TelmeVik.MyToggleList()
        Me.ttb質問事項12 = New TelmeVik.MyToggleList()
        Me.ttb質問事項13 = New TelmeVik.MyToggleList()
        Me.ttb質問事項14 = New TelmeVik.MyToggleList()
        Me.ttb質問事項15 = New TelmeVik.MyToggleList()
        Me.ttb質問事項16 = New TelmeVik.MyToggleList()
        Me.ttb質問事項17 = New TelmeVik.MyToggleList()
        Me.ttb質問事項18 = New TelmeVik.MyToggleList()
        Me.ttb質問事項19 = New TelmeVik.MyToggleList()
        Me.ttb質問事項2 = New TelmeVik.MyToggleList()
        Me.ttb質問事項20 = New TelmeVik.MyToggleList()
        Me.ttb質問事項21 = New TelmeVik.MyToggleList()
        Me.ttb質問事項22 = New TelmeVik.MyToggleList()
        Me.ttb質問事項23 = New TelmeVik.MyToggleList()
        Me.ttb質問事項24 = New TelmeVik.MyToggleList()
        Me.ttb質問事項25 = New TelmeVik.MyToggleList()
        Me.ttb質問事項3 = New TelmeVik.MyToggleList()
        Me.ttb質問事項4 = New TelmeVik.MyToggleList()
        Me.ttb質問事項5 = New TelmeVik.MyToggleList()
        Me.ttb質問事項6 = New TelmeVik.MyToggleList()
        Me.ttb質問事項7 = New TelmeVik.MyToggleList()
        Me.ttb質問事項8 = New TelmeVik.MyToggleList()
        Me.ttb質問事項9 = New TelmeVik.MyToggleList()
        Me.chk運動不足_数 = New System.Windows.Forms.TextBox()
        Me.chk閉じこもり_数 = New System.Windows.Forms.TextBox()
        Me.lbl計画変更日 = New System.Windows.Forms.Label()
        Me.lbl生活管理_数 = New System.Windows.Forms.Label()
        Me.lbl運動不足_数 = New System.Windows.Forms.Label()
        Me.lbl栄養改善_数 = New System.Windows.Forms.Label()
        Me.lbl口腔内_数 = New System.Windows.Forms.Label()
        Me.lbl閉じこもり_数 = New System.Windows.Forms.Label()
        Me.lbl物忘れ_数 = New System.Windows.Forms.Label()
        Me.lblうつ_数 = New System.Windows.Forms.Label()
        Me.lbl見出し_No_0 = New System.Windows.Forms.Label()
        Me.lbl見出し_質問項目_0 = New System.Windows.Forms.Label()
        Me.lbl見出し_回答_0 = New System.Windows.Forms.Label()
        Me.lbl見出し_No_1 = New System.Windows.Forms.Label()
        Me.lbl見出し_質問項目_1 = New System.Windows.Forms.Label()
        Me.lbl見出し_回答_1 = New System.Windows.Forms.Label()
        Me.lbl質問事項1 = New System.Windows.Forms.Label()
        Me.lbl質問事項2 = New System.Windows.Forms.Label()
        Me.lbl質問事項3 = New System.Windows.Forms.Label()
        Me.lbl質問事項4 = New System.Windows.Forms.Label()
        Me.lbl質問事項5 = New System.Windows.Forms.Label()
        Me.lbl質問事項6 = New System.Windows.Forms.Label()
        Me.lbl質問事項7 = New System.Windows.Forms.Label()
        Me.lbl質問事項8 = New System.Windows.Forms.Label()
        Me.lbl質問事項9 = New System.Windows.Forms.Label()
        Me.lbl質問事項10 = New System.Windows.Forms.Label()
        Me.lbl質問事項11 = New System.Windows.Forms.Label()
        Me.lbl質問事項12 = New System.Windows.Forms.Label()
        Me.lbl質問事項13 = New System.Windows.Forms.Label()
        Me.lbl質問事項14 = New System.Windows.Forms.Label()
        Me.lbl質問事項15 = New System.Windows.Forms.Label()
        Me.lbl質問事項16 = New System.Windows.Forms.Label()
        Me.lbl質問事項17 = New System.Windows.Forms.Label()
        Me.lbl質問事項18 = New System.Windows.Forms.Label()
        Me.lbl質問事項19 = New System.Windows.Forms.Label()
        Me.lbl質問事項20 = New System.Windows.Forms.Label()
        Me.lbl質問事項21 = New System.Windows.Forms.Label()
        Me.lbl質問事項22 = New System.Windows.Forms.Label()
        Me.lbl質問事項23 = New System.Windows.Forms.Label()
        Me.lbl質問事項24 = New System.Windows.Forms.Label()
        Me.lbl質問事項25 = New System.Windows.Forms.Label()
        Me.lbl身長単位 = New System.Windows.Forms.Label()
        Me.lbl体重単位 = New System.Windows.Forms.Label()
        Me.lbl注BMI = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'btn保存
        '
        Me.btn保存 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn保存)
        Me.btn保存.SetBounds(798, 47, 59, 22) : Me.btn保存.Name = "btn保存" : Me.btn保存.Tag = "保存" : Me.btn保存.Text = "保存"
        '
        'My利用者パネル1
        '
        Me.Controls.Add(Me.My利用者パネル1)
        Me.My利用者パネル1.Location = New System.Drawing.Point(18, 45)
        Me.My利用者パネル1.Name = "My利用者パネル1"
        Me.My利用者パネル1.Size = New System.Drawing.Size(712, 56)
        '
        'cmb計画作成日
        '
        Me.Controls.Add(Me.cmb計画作成日)
        Me.cmb計画作成日.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb計画作成日.Location = New System.Drawing.Point(839, 83)
        Me.cmb計画作成日.Name = "cmb計画作成日"
        Me.cmb計画作成日.Size = New System.Drawing.Size(145, 20)
        '
        'btn印刷
        '
        Me.Controls.Add(Me.btn印刷)
        Me.btn印刷.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn印刷.Location = New System.Drawing.Point(860, 47)
        Me.btn印刷.Name = "btn印刷"
        Me.btn印刷.Tag = "印刷"
        Me.btn印刷.Size = New System.Drawing.Size(59, 22)
        Me.btn印刷.Text = "印刷"
        '
        'My予防_計画書PageButton1
        '
        Me.Controls.Add(Me.My予防_計画書PageButton1)
        Me.My予防_計画書PageButton1.Location = New System.Drawing.Point(18, 103)
        Me.My予防_計画書PageButton1.Name = "My予防_計画書PageButton1"
        Me.My予防_計画書PageButton1.Size = New System.Drawing.Size(620, 42)
        Me.My予防_計画書PageButton1.Text = "My予防_計画書PageButton1"
        '
        'lbl計画変更日
        '
        Me.Controls.Add(Me.lbl計画変更日)
        Me.lbl計画変更日.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl計画変更日.Location = New System.Drawing.Point(10, 154)
        Me.lbl計画変更日.Name = "lbl計画変更日"
        Me.lbl計画変更日.Size = New System.Drawing.Size(64, 16)
        Me.lbl計画変更日.Text = "計画変更日"
        '
        'date計画変更日
        '
        Me.Controls.Add(Me.date計画変更日)
        Me.date計画変更日.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.date計画変更日.Location = New System.Drawing.Point(80, 151)
        Me.date計画変更日.Name = "date計画変更日"
        Me.date計画変更日.Size = New System.Drawing.Size(125, 19)
        Me.date計画変更日.Tag = "計画変更日,datetime"
        '
        'btnクリア
        '
        Me.Controls.Add(Me.btnクリア)
        Me.btnクリア.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnクリア.Location = New System.Drawing.Point(900, 150)
        Me.btnクリア.Name = "btnクリア"
        Me.btnクリア.Size = New System.Drawing.Size(84, 22)
        Me.btnクリア.Text = "クリア"
        '
        'lbl生活管理_数
        '
        Me.Controls.Add(Me.lbl生活管理_数)
        Me.lbl生活管理_数.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl生活管理_数.Location = New System.Drawing.Point(10, 182)
        Me.lbl生活管理_数.Name = "lbl生活管理_数"
        Me.lbl生活管理_数.Size = New System.Drawing.Size(64, 16)
        Me.lbl生活管理_数.Text = "生活管理"
        '
        'chk生活管理_数
        '
        Me.Controls.Add(Me.chk生活管理_数)
        Me.chk生活管理_数.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk生活管理_数.Location = New System.Drawing.Point(76, 179)
        Me.chk生活管理_数.Name = "chk生活管理_数"
        Me.chk生活管理_数.Size = New System.Drawing.Size(30, 19)
        Me.chk生活管理_数.Tag = "生活管理_数,int"
        '
        'lbl運動不足_数
        '
        Me.Controls.Add(Me.lbl運動不足_数)
        Me.lbl運動不足_数.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl運動不足_数.Location = New System.Drawing.Point(120, 182)
        Me.lbl運動不足_数.Name = "lbl運動不足_数"
        Me.lbl運動不足_数.Size = New System.Drawing.Size(64, 16)
        Me.lbl運動不足_数.Text = "運動不足"
        '
        'chk運動不足_数
        '
        Me.Controls.Add(Me.chk運動不足_数)
        Me.chk運動不足_数.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk運動不足_数.Location = New System.Drawing.Point(186, 179)
        Me.chk運動不足_数.Name = "chk運動不足_数"
        Me.chk運動不足_数.Size = New System.Drawing.Size(30, 19)
        Me.chk運動不足_数.Tag = "運動不足_数,int"
        '
        'lbl栄養改善_数
        '
        Me.Controls.Add(Me.lbl栄養改善_数)
        Me.lbl栄養改善_数.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl栄養改善_数.Location = New System.Drawing.Point(230, 182)
        Me.lbl栄養改善_数.Name = "lbl栄養改善_数"
        Me.lbl栄養改善_数.Size = New System.Drawing.Size(64, 16)
        Me.lbl栄養改善_数.Text = "栄養改善"
        '
        'chk栄養改善_数
        '
        Me.Controls.Add(Me.chk栄養改善_数)
        Me.chk栄養改善_数.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk栄養改善_数.Location = New System.Drawing.Point(296, 179)
        Me.chk栄養改善_数.Name = "chk栄養改善_数"
        Me.chk栄養改善_数.Size = New System.Drawing.Size(30, 19)
        Me.chk栄養改善_数.Tag = "栄養改善_数,int"
        '
        'lbl口腔内_数
        '
        Me.Controls.Add(Me.lbl口腔内_数)
        Me.lbl口腔内_数.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl口腔内_数.Location = New System.Drawing.Point(340, 182)
        Me.lbl口腔内_数.Name = "lbl口腔内_数"
        Me.lbl口腔内_数.Size = New System.Drawing.Size(64, 16)
        Me.lbl口腔内_数.Text = "口腔内"
        '
        'chk口腔内_数
        '
        Me.Controls.Add(Me.chk口腔内_数)
        Me.chk口腔内_数.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk口腔内_数.Location = New System.Drawing.Point(406, 179)
        Me.chk口腔内_数.Name = "chk口腔内_数"
        Me.chk口腔内_数.Size = New System.Drawing.Size(30, 19)
        Me.chk口腔内_数.Tag = "口腔内_数,int"
        '
        'lbl閉じこもり_数
        '
        Me.Controls.Add(Me.lbl閉じこもり_数)
        Me.lbl閉じこもり_数.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl閉じこもり_数.Location = New System.Drawing.Point(450, 182)
        Me.lbl閉じこもり_数.Name = "lbl閉じこもり_数"
        Me.lbl閉じこもり_数.Size = New System.Drawing.Size(64, 16)
        Me.lbl閉じこもり_数.Text = "閉じこもり"
        '
        'chk閉じこもり_数
        '
        Me.Controls.Add(Me.chk閉じこもり_数)
        Me.chk閉じこもり_数.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk閉じこもり_数.Location = New System.Drawing.Point(516, 179)
        Me.chk閉じこもり_数.Name = "chk閉じこもり_数"
        Me.chk閉じこもり_数.Size = New System.Drawing.Size(30, 19)
        Me.chk閉じこもり_数.Tag = "閉じこもり_数,int"
        '
        'lbl物忘れ_数
        '
        Me.Controls.Add(Me.lbl物忘れ_数)
        Me.lbl物忘れ_数.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl物忘れ_数.Location = New System.Drawing.Point(560, 182)
        Me.lbl物忘れ_数.Name = "lbl物忘れ_数"
        Me.lbl物忘れ_数.Size = New System.Drawing.Size(64, 16)
        Me.lbl物忘れ_数.Text = "物忘れ"
        '
        'chk物忘れ_数
        '
        Me.Controls.Add(Me.chk物忘れ_数)
        Me.chk物忘れ_数.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk物忘れ_数.Location = New System.Drawing.Point(626, 179)
        Me.chk物忘れ_数.Name = "chk物忘れ_数"
        Me.chk物忘れ_数.Size = New System.Drawing.Size(30, 19)
        Me.chk物忘れ_数.Tag = "物忘れ_数,int"
        '
        'lblうつ_数
        '
        Me.Controls.Add(Me.lblうつ_数)
        Me.lblうつ_数.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblうつ_数.Location = New System.Drawing.Point(670, 182)
        Me.lblうつ_数.Name = "lblうつ_数"
        Me.lblうつ_数.Size = New System.Drawing.Size(64, 16)
        Me.lblうつ_数.Text = "うつ"
        '
        'chkうつ_数
        '
        Me.Controls.Add(Me.chkうつ_数)
        Me.chkうつ_数.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chkうつ_数.Location = New System.Drawing.Point(736, 179)
        Me.chkうつ_数.Name = "chkうつ_数"
        Me.chkうつ_数.Size = New System.Drawing.Size(30, 19)
        Me.chkうつ_数.Tag = "うつ_数,int"
        '
        'lbl見出し_No_0
        '
        Me.Controls.Add(Me.lbl見出し_No_0)
        Me.lbl見出し_No_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl見出し_No_0.Location = New System.Drawing.Point(10, 210)
        Me.lbl見出し_No_0.Name = "lbl見出し_No_0"
        Me.lbl見出し_No_0.Size = New System.Drawing.Size(24, 16)
        Me.lbl見出し_No_0.Text = "No."
        '
        'lbl見出し_質問項目_0
        '
        Me.Controls.Add(Me.lbl見出し_質問項目_0)
        Me.lbl見出し_質問項目_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl見出し_質問項目_0.Location = New System.Drawing.Point(36, 210)
        Me.lbl見出し_質問項目_0.Name = "lbl見出し_質問項目_0"
        Me.lbl見出し_質問項目_0.Size = New System.Drawing.Size(340, 16)
        Me.lbl見出し_質問項目_0.Text = "質問項目"
        '
        'lbl見出し_回答_0
        '
        Me.Controls.Add(Me.lbl見出し_回答_0)
        Me.lbl見出し_回答_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl見出し_回答_0.Location = New System.Drawing.Point(378, 210)
        Me.lbl見出し_回答_0.Name = "lbl見出し_回答_0"
        Me.lbl見出し_回答_0.Size = New System.Drawing.Size(76, 16)
        Me.lbl見出し_回答_0.Text = "回答"
        '
        'lbl見出し_No_1
        '
        Me.Controls.Add(Me.lbl見出し_No_1)
        Me.lbl見出し_No_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl見出し_No_1.Location = New System.Drawing.Point(470, 210)
        Me.lbl見出し_No_1.Name = "lbl見出し_No_1"
        Me.lbl見出し_No_1.Size = New System.Drawing.Size(24, 16)
        Me.lbl見出し_No_1.Text = "No."
        '
        'lbl見出し_質問項目_1
        '
        Me.Controls.Add(Me.lbl見出し_質問項目_1)
        Me.lbl見出し_質問項目_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl見出し_質問項目_1.Location = New System.Drawing.Point(496, 210)
        Me.lbl見出し_質問項目_1.Name = "lbl見出し_質問項目_1"
        Me.lbl見出し_質問項目_1.Size = New System.Drawing.Size(340, 16)
        Me.lbl見出し_質問項目_1.Text = "質問項目"
        '
        'lbl見出し_回答_1
        '
        Me.Controls.Add(Me.lbl見出し_回答_1)
        Me.lbl見出し_回答_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl見出し_回答_1.Location = New System.Drawing.Point(838, 210)
        Me.lbl見出し_回答_1.Name = "lbl見出し_回答_1"
        Me.lbl見出し_回答_1.Size = New System.Drawing.Size(76, 16)
        Me.lbl見出し_回答_1.Text = "回答"
        '
        'lbl質問事項1
        '
        Me.Controls.Add(Me.lbl質問事項1)
        Me.lbl質問事項1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl質問事項1.Location = New System.Drawing.Point(10, 230)
        Me.lbl質問事項1.Name = "lbl質問事項1"
        Me.lbl質問事項1.Size = New System.Drawing.Size(362, 26)
        Me.lbl質問事項1.Text = "1　バスや電車で一人で外出していますか"
        '
        'ttb質問事項1
        '
        Me.Controls.Add(Me.ttb質問事項1)
        Me.ttb質問事項1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ttb質問事項1.Location = New System.Drawing.Point(378, 230)
        Me.ttb質問事項1.Name = "ttb質問事項1"
        Me.ttb質問事項1.Size = New System.Drawing.Size(76, 20)
        Me.ttb質問事項1.Tag = "質問事項1,varchar"
        Me.ttb質問事項1._ComboSelect表示 = False
        Me.ttb質問事項1._ItemList = New String() {"", "０.はい", "１.いいえ"}
        '
        'lbl質問事項2
        '
        Me.Controls.Add(Me.lbl質問事項2)
        Me.lbl質問事項2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl質問事項2.Location = New System.Drawing.Point(10, 257)
        Me.lbl質問事項2.Name = "lbl質問事項2"
        Me.lbl質問事項2.Size = New System.Drawing.Size(362, 26)
        Me.lbl質問事項2.Text = "2　日用品の買い物をしていますか"
        '
        'ttb質問事項2
        '
        Me.Controls.Add(Me.ttb質問事項2)
        Me.ttb質問事項2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ttb質問事項2.Location = New System.Drawing.Point(378, 257)
        Me.ttb質問事項2.Name = "ttb質問事項2"
        Me.ttb質問事項2.Size = New System.Drawing.Size(76, 20)
        Me.ttb質問事項2.Tag = "質問事項2,varchar"
        Me.ttb質問事項2._ComboSelect表示 = False
        Me.ttb質問事項2._ItemList = New String() {"", "０.はい", "１.いいえ"}
        '
        'lbl質問事項3
        '
        Me.Controls.Add(Me.lbl質問事項3)
        Me.lbl質問事項3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl質問事項3.Location = New System.Drawing.Point(10, 284)
        Me.lbl質問事項3.Name = "lbl質問事項3"
        Me.lbl質問事項3.Size = New System.Drawing.Size(362, 26)
        Me.lbl質問事項3.Text = "3　預貯金の出し入れをしていますか"
        '
        'ttb質問事項3
        '
        Me.Controls.Add(Me.ttb質問事項3)
        Me.ttb質問事項3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ttb質問事項3.Location = New System.Drawing.Point(378, 284)
        Me.ttb質問事項3.Name = "ttb質問事項3"
        Me.ttb質問事項3.Size = New System.Drawing.Size(76, 20)
        Me.ttb質問事項3.Tag = "質問事項3,varchar"
        Me.ttb質問事項3._ComboSelect表示 = False
        Me.ttb質問事項3._ItemList = New String() {"", "０.はい", "１.いいえ"}
        '
        'lbl質問事項4
        '
        Me.Controls.Add(Me.lbl質問事項4)
        Me.lbl質問事項4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl質問事項4.Location = New System.Drawing.Point(10, 311)
        Me.lbl質問事項4.Name = "lbl質問事項4"
        Me.lbl質問事項4.Size = New System.Drawing.Size(362, 26)
        Me.lbl質問事項4.Text = "4　友人の家を訪ねていますか"
        '
        'ttb質問事項4
        '
        Me.Controls.Add(Me.ttb質問事項4)
        Me.ttb質問事項4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ttb質問事項4.Location = New System.Drawing.Point(378, 311)
        Me.ttb質問事項4.Name = "ttb質問事項4"
        Me.ttb質問事項4.Size = New System.Drawing.Size(76, 20)
        Me.ttb質問事項4.Tag = "質問事項4,varchar"
        Me.ttb質問事項4._ComboSelect表示 = False
        Me.ttb質問事項4._ItemList = New String() {"", "０.はい", "１.いいえ"}
        '
        'lbl質問事項5
        '
        Me.Controls.Add(Me.lbl質問事項5)
        Me.lbl質問事項5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl質問事項5.Location = New System.Drawing.Point(10, 338)
        Me.lbl質問事項5.Name = "lbl質問事項5"
        Me.lbl質問事項5.Size = New System.Drawing.Size(362, 26)
        Me.lbl質問事項5.Text = "5　家族や友人の相談にのっていますか"
        '
        'ttb質問事項5
        '
        Me.Controls.Add(Me.ttb質問事項5)
        Me.ttb質問事項5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ttb質問事項5.Location = New System.Drawing.Point(378, 338)
        Me.ttb質問事項5.Name = "ttb質問事項5"
        Me.ttb質問事項5.Size = New System.Drawing.Size(76, 20)
        Me.ttb質問事項5.Tag = "質問事項5,varchar"
        Me.ttb質問事項5._ComboSelect表示 = False
        Me.ttb質問事項5._ItemList = New String() {"", "０.はい", "１.いいえ"}
        '
        'lbl質問事項6
        '
        Me.Controls.Add(Me.lbl質問事項6)
        Me.lbl質問事項6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl質問事項6.Location = New System.Drawing.Point(10, 365)
        Me.lbl質問事項6.Name = "lbl質問事項6"
        Me.lbl質問事項6.Size = New System.Drawing.Size(362, 26)
        Me.lbl質問事項6.Text = "6　階段を手すりや壁をつたわらずに昇っていますか"
        '
        'ttb質問事項6
        '
        Me.Controls.Add(Me.ttb質問事項6)
        Me.ttb質問事項6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ttb質問事項6.Location = New System.Drawing.Point(378, 365)
        Me.ttb質問事項6.Name = "ttb質問事項6"
        Me.ttb質問事項6.Size = New System.Drawing.Size(76, 20)
        Me.ttb質問事項6.Tag = "質問事項6,varchar"
        Me.ttb質問事項6._ComboSelect表示 = False
        Me.ttb質問事項6._ItemList = New String() {"", "０.はい", "１.いいえ"}
        '
        'lbl質問事項7
        '
        Me.Controls.Add(Me.lbl質問事項7)
        Me.lbl質問事項7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl質問事項7.Location = New System.Drawing.Point(10, 392)
        Me.lbl質問事項7.Name = "lbl質問事項7"
        Me.lbl質問事項7.Size = New System.Drawing.Size(362, 26)
        Me.lbl質問事項7.Text = "7　椅子に座った状態から何もつかまらずに立ち上がっていますか"
        '
        'ttb質問事項7
        '
        Me.Controls.Add(Me.ttb質問事項7)
        Me.ttb質問事項7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ttb質問事項7.Location = New System.Drawing.Point(378, 392)
        Me.ttb質問事項7.Name = "ttb質問事項7"
        Me.ttb質問事項7.Size = New System.Drawing.Size(76, 20)
        Me.ttb質問事項7.Tag = "質問事項7,varchar"
        Me.ttb質問事項7._ComboSelect表示 = False
        Me.ttb質問事項7._ItemList = New String() {"", "０.はい", "１.いいえ"}
        '
        'lbl質問事項8
        '
        Me.Controls.Add(Me.lbl質問事項8)
        Me.lbl質問事項8.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl質問事項8.Location = New System.Drawing.Point(10, 419)
        Me.lbl質問事項8.Name = "lbl質問事項8"
        Me.lbl質問事項8.Size = New System.Drawing.Size(362, 26)
        Me.lbl質問事項8.Text = "8　15分位続けて歩いていますか"
        '
        'ttb質問事項8
        '
        Me.Controls.Add(Me.ttb質問事項8)
        Me.ttb質問事項8.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ttb質問事項8.Location = New System.Drawing.Point(378, 419)
        Me.ttb質問事項8.Name = "ttb質問事項8"
        Me.ttb質問事項8.Size = New System.Drawing.Size(76, 20)
        Me.ttb質問事項8.Tag = "質問事項8,varchar"
        Me.ttb質問事項8._ComboSelect表示 = False
        Me.ttb質問事項8._ItemList = New String() {"", "０.はい", "１.いいえ"}
        '
        'lbl質問事項9
        '
        Me.Controls.Add(Me.lbl質問事項9)
        Me.lbl質問事項9.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl質問事項9.Location = New System.Drawing.Point(10, 446)
        Me.lbl質問事項9.Name = "lbl質問事項9"
        Me.lbl質問事項9.Size = New System.Drawing.Size(362, 26)
        Me.lbl質問事項9.Text = "9　この１年間に転んだことがありますか"
        '
        'ttb質問事項9
        '
        Me.Controls.Add(Me.ttb質問事項9)
        Me.ttb質問事項9.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ttb質問事項9.Location = New System.Drawing.Point(378, 446)
        Me.ttb質問事項9.Name = "ttb質問事項9"
        Me.ttb質問事項9.Size = New System.Drawing.Size(76, 20)
        Me.ttb質問事項9.Tag = "質問事項9,varchar"
        Me.ttb質問事項9._ComboSelect表示 = False
        Me.ttb質問事項9._ItemList = New String() {"", "１.はい", "０.いいえ"}
        '
        'lbl質問事項10
        '
        Me.Controls.Add(Me.lbl質問事項10)
        Me.lbl質問事項10.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl質問事項10.Location = New System.Drawing.Point(10, 473)
        Me.lbl質問事項10.Name = "lbl質問事項10"
        Me.lbl質問事項10.Size = New System.Drawing.Size(362, 26)
        Me.lbl質問事項10.Text = "10　転倒に対する不安は大きいですか"
        '
        'ttb質問事項10
        '
        Me.Controls.Add(Me.ttb質問事項10)
        Me.ttb質問事項10.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ttb質問事項10.Location = New System.Drawing.Point(378, 473)
        Me.ttb質問事項10.Name = "ttb質問事項10"
        Me.ttb質問事項10.Size = New System.Drawing.Size(76, 20)
        Me.ttb質問事項10.Tag = "質問事項10,varchar"
        Me.ttb質問事項10._ComboSelect表示 = False
        Me.ttb質問事項10._ItemList = New String() {"", "１.はい", "０.いいえ"}
        '
        'lbl質問事項11
        '
        Me.Controls.Add(Me.lbl質問事項11)
        Me.lbl質問事項11.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl質問事項11.Location = New System.Drawing.Point(10, 500)
        Me.lbl質問事項11.Name = "lbl質問事項11"
        Me.lbl質問事項11.Size = New System.Drawing.Size(362, 26)
        Me.lbl質問事項11.Text = "11　６ヶ月で2～3kg以上の体重減少がありましたか"
        '
        'ttb質問事項11
        '
        Me.Controls.Add(Me.ttb質問事項11)
        Me.ttb質問事項11.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ttb質問事項11.Location = New System.Drawing.Point(378, 500)
        Me.ttb質問事項11.Name = "ttb質問事項11"
        Me.ttb質問事項11.Size = New System.Drawing.Size(76, 20)
        Me.ttb質問事項11.Tag = "質問事項11,varchar"
        Me.ttb質問事項11._ComboSelect表示 = False
        Me.ttb質問事項11._ItemList = New String() {"", "１.はい", "０.いいえ"}
        '
        'lbl質問事項12
        '
        Me.Controls.Add(Me.lbl質問事項12)
        Me.lbl質問事項12.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl質問事項12.Location = New System.Drawing.Point(10, 527)
        Me.lbl質問事項12.Name = "lbl質問事項12"
        Me.lbl質問事項12.Size = New System.Drawing.Size(122, 16)
        Me.lbl質問事項12.Text = "12　ＢＭＩ(注)　身長"
        '
        'ttb質問事項12
        '
        Me.Controls.Add(Me.ttb質問事項12)
        Me.ttb質問事項12.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ttb質問事項12.Location = New System.Drawing.Point(378, 527)
        Me.ttb質問事項12.Name = "ttb質問事項12"
        Me.ttb質問事項12.Size = New System.Drawing.Size(76, 20)
        Me.ttb質問事項12.Tag = "質問事項12,varchar"
        Me.ttb質問事項12._ComboSelect表示 = False
        Me.ttb質問事項12._ItemList = New String() {"", "１.はい", "０.いいえ"}
        '
        'lbl質問事項13
        '
        Me.Controls.Add(Me.lbl質問事項13)
        Me.lbl質問事項13.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl質問事項13.Location = New System.Drawing.Point(470, 230)
        Me.lbl質問事項13.Name = "lbl質問事項13"
        Me.lbl質問事項13.Size = New System.Drawing.Size(362, 26)
        Me.lbl質問事項13.Text = "13　半年前に比べて固いものが食べにくくなりましたか"
        '
        'ttb質問事項13
        '
        Me.Controls.Add(Me.ttb質問事項13)
        Me.ttb質問事項13.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ttb質問事項13.Location = New System.Drawing.Point(838, 230)
        Me.ttb質問事項13.Name = "ttb質問事項13"
        Me.ttb質問事項13.Size = New System.Drawing.Size(76, 20)
        Me.ttb質問事項13.Tag = "質問事項13,varchar"
        Me.ttb質問事項13._ComboSelect表示 = False
        Me.ttb質問事項13._ItemList = New String() {"", "１.はい", "０.いいえ"}
        '
        'lbl質問事項14
        '
        Me.Controls.Add(Me.lbl質問事項14)
        Me.lbl質問事項14.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl質問事項14.Location = New System.Drawing.Point(470, 257)
        Me.lbl質問事項14.Name = "lbl質問事項14"
        Me.lbl質問事項14.Size = New System.Drawing.Size(362, 26)
        Me.lbl質問事項14.Text = "14　お茶や汁物等でむせることがありますか"
        '
        'ttb質問事項14
        '
        Me.Controls.Add(Me.ttb質問事項14)
        Me.ttb質問事項14.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ttb質問事項14.Location = New System.Drawing.Point(838, 257)
        Me.ttb質問事項14.Name = "ttb質問事項14"
        Me.ttb質問事項14.Size = New System.Drawing.Size(76, 20)
        Me.ttb質問事項14.Tag = "質問事項14,varchar"
        Me.ttb質問事項14._ComboSelect表示 = False
        Me.ttb質問事項14._ItemList = New String() {"", "１.はい", "０.いいえ"}
        '
        'lbl質問事項15
        '
        Me.Controls.Add(Me.lbl質問事項15)
        Me.lbl質問事項15.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl質問事項15.Location = New System.Drawing.Point(470, 284)
        Me.lbl質問事項15.Name = "lbl質問事項15"
        Me.lbl質問事項15.Size = New System.Drawing.Size(362, 26)
        Me.lbl質問事項15.Text = "15　口の渇きが気になりますか"
        '
        'ttb質問事項15
        '
        Me.Controls.Add(Me.ttb質問事項15)
        Me.ttb質問事項15.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ttb質問事項15.Location = New System.Drawing.Point(838, 284)
        Me.ttb質問事項15.Name = "ttb質問事項15"
        Me.ttb質問事項15.Size = New System.Drawing.Size(76, 20)
        Me.ttb質問事項15.Tag = "質問事項15,varchar"
        Me.ttb質問事項15._ComboSelect表示 = False
        Me.ttb質問事項15._ItemList = New String() {"", "１.はい", "０.いいえ"}
        '
        'lbl質問事項16
        '
        Me.Controls.Add(Me.lbl質問事項16)
        Me.lbl質問事項16.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl質問事項16.Location = New System.Drawing.Point(470, 311)
        Me.lbl質問事項16.Name = "lbl質問事項16"
        Me.lbl質問事項16.Size = New System.Drawing.Size(362, 26)
        Me.lbl質問事項16.Text = "16　週に１回以上は外出していますか"
        '
        'ttb質問事項16
        '
        Me.Controls.Add(Me.ttb質問事項16)
        Me.ttb質問事項16.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ttb質問事項16.Location = New System.Drawing.Point(838, 311)
        Me.ttb質問事項16.Name = "ttb質問事項16"
        Me.ttb質問事項16.Size = New System.Drawing.Size(76, 20)
        Me.ttb質問事項16.Tag = "質問事項16,varchar"
        Me.ttb質問事項16._ComboSelect表示 = False
        Me.ttb質問事項16._ItemList = New String() {"", "０.はい", "１.いいえ"}
        '
        'lbl質問事項17
        '
        Me.Controls.Add(Me.lbl質問事項17)
        Me.lbl質問事項17.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl質問事項17.Location = New System.Drawing.Point(470, 338)
        Me.lbl質問事項17.Name = "lbl質問事項17"
        Me.lbl質問事項17.Size = New System.Drawing.Size(362, 26)
        Me.lbl質問事項17.Text = "17　昨年と比べて外出の回数が減っていますか"
        '
        'ttb質問事項17
        '
        Me.Controls.Add(Me.ttb質問事項17)
        Me.ttb質問事項17.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ttb質問事項17.Location = New System.Drawing.Point(838, 338)
        Me.ttb質問事項17.Name = "ttb質問事項17"
        Me.ttb質問事項17.Size = New System.Drawing.Size(76, 20)
        Me.ttb質問事項17.Tag = "質問事項17,varchar"
        Me.ttb質問事項17._ComboSelect表示 = False
        Me.ttb質問事項17._ItemList = New String() {"", "１.はい", "０.いいえ"}
        '
        'lbl質問事項18
        '
        Me.Controls.Add(Me.lbl質問事項18)
        Me.lbl質問事項18.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl質問事項18.Location = New System.Drawing.Point(470, 365)
        Me.lbl質問事項18.Name = "lbl質問事項18"
        Me.lbl質問事項18.Size = New System.Drawing.Size(362, 26)
        Me.lbl質問事項18.Text = "18　周りの人から「いつも同じ事を聞く」などの物忘れがあると言われますか"
        '
        'ttb質問事項18
        '
        Me.Controls.Add(Me.ttb質問事項18)
        Me.ttb質問事項18.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ttb質問事項18.Location = New System.Drawing.Point(838, 365)
        Me.ttb質問事項18.Name = "ttb質問事項18"
        Me.ttb質問事項18.Size = New System.Drawing.Size(76, 20)
        Me.ttb質問事項18.Tag = "質問事項18,varchar"
        Me.ttb質問事項18._ComboSelect表示 = False
        Me.ttb質問事項18._ItemList = New String() {"", "１.はい", "０.いいえ"}
        '
        'lbl質問事項19
        '
        Me.Controls.Add(Me.lbl質問事項19)
        Me.lbl質問事項19.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl質問事項19.Location = New System.Drawing.Point(470, 392)
        Me.lbl質問事項19.Name = "lbl質問事項19"
        Me.lbl質問事項19.Size = New System.Drawing.Size(362, 26)
        Me.lbl質問事項19.Text = "19　自分で電話番号を調べて、電話をかけることをしていますか"
        '
        'ttb質問事項19
        '
        Me.Controls.Add(Me.ttb質問事項19)
        Me.ttb質問事項19.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ttb質問事項19.Location = New System.Drawing.Point(838, 392)
        Me.ttb質問事項19.Name = "ttb質問事項19"
        Me.ttb質問事項19.Size = New System.Drawing.Size(76, 20)
        Me.ttb質問事項19.Tag = "質問事項19,varchar"
        Me.ttb質問事項19._ComboSelect表示 = False
        Me.ttb質問事項19._ItemList = New String() {"", "０.はい", "１.いいえ"}
        '
        'lbl質問事項20
        '
        Me.Controls.Add(Me.lbl質問事項20)
        Me.lbl質問事項20.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl質問事項20.Location = New System.Drawing.Point(470, 419)
        Me.lbl質問事項20.Name = "lbl質問事項20"
        Me.lbl質問事項20.Size = New System.Drawing.Size(362, 26)
        Me.lbl質問事項20.Text = "20　今日が何月何日かわからない時がありますか"
        '
        'ttb質問事項20
        '
        Me.Controls.Add(Me.ttb質問事項20)
        Me.ttb質問事項20.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ttb質問事項20.Location = New System.Drawing.Point(838, 419)
        Me.ttb質問事項20.Name = "ttb質問事項20"
        Me.ttb質問事項20.Size = New System.Drawing.Size(76, 20)
        Me.ttb質問事項20.Tag = "質問事項20,varchar"
        Me.ttb質問事項20._ComboSelect表示 = False
        Me.ttb質問事項20._ItemList = New String() {"", "１.はい", "０.いいえ"}
        '
        'lbl質問事項21
        '
        Me.Controls.Add(Me.lbl質問事項21)
        Me.lbl質問事項21.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl質問事項21.Location = New System.Drawing.Point(470, 446)
        Me.lbl質問事項21.Name = "lbl質問事項21"
        Me.lbl質問事項21.Size = New System.Drawing.Size(362, 26)
        Me.lbl質問事項21.Text = "21　(ここ２週間)毎日の生活に充実感がない"
        '
        'ttb質問事項21
        '
        Me.Controls.Add(Me.ttb質問事項21)
        Me.ttb質問事項21.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ttb質問事項21.Location = New System.Drawing.Point(838, 446)
        Me.ttb質問事項21.Name = "ttb質問事項21"
        Me.ttb質問事項21.Size = New System.Drawing.Size(76, 20)
        Me.ttb質問事項21.Tag = "質問事項21,varchar"
        Me.ttb質問事項21._ComboSelect表示 = False
        Me.ttb質問事項21._ItemList = New String() {"", "１.はい", "０.いいえ"}
        '
        'lbl質問事項22
        '
        Me.Controls.Add(Me.lbl質問事項22)
        Me.lbl質問事項22.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl質問事項22.Location = New System.Drawing.Point(470, 473)
        Me.lbl質問事項22.Name = "lbl質問事項22"
        Me.lbl質問事項22.Size = New System.Drawing.Size(362, 26)
        Me.lbl質問事項22.Text = "22　(ここ２週間)これまで楽しんでやれていたことが楽しめなくなった"
        '
        'ttb質問事項22
        '
        Me.Controls.Add(Me.ttb質問事項22)
        Me.ttb質問事項22.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ttb質問事項22.Location = New System.Drawing.Point(838, 473)
        Me.ttb質問事項22.Name = "ttb質問事項22"
        Me.ttb質問事項22.Size = New System.Drawing.Size(76, 20)
        Me.ttb質問事項22.Tag = "質問事項22,varchar"
        Me.ttb質問事項22._ComboSelect表示 = False
        Me.ttb質問事項22._ItemList = New String() {"", "１.はい", "０.いいえ"}
        '
        'lbl質問事項23
        '
        Me.Controls.Add(Me.lbl質問事項23)
        Me.lbl質問事項23.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl質問事項23.Location = New System.Drawing.Point(470, 500)
        Me.lbl質問事項23.Name = "lbl質問事項23"
        Me.lbl質問事項23.Size = New System.Drawing.Size(362, 26)
        Me.lbl質問事項23.Text = "23　(ここ２週間)以前は楽にできていたことが今ではおっくうに感じられる"
        '
        'ttb質問事項23
        '
        Me.Controls.Add(Me.ttb質問事項23)
        Me.ttb質問事項23.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ttb質問事項23.Location = New System.Drawing.Point(838, 500)
        Me.ttb質問事項23.Name = "ttb質問事項23"
        Me.ttb質問事項23.Size = New System.Drawing.Size(76, 20)
        Me.ttb質問事項23.Tag = "質問事項23,varchar"
        Me.ttb質問事項23._ComboSelect表示 = False
        Me.ttb質問事項23._ItemList = New String() {"", "１.はい", "０.いいえ"}
        '
        'lbl質問事項24
        '
        Me.Controls.Add(Me.lbl質問事項24)
        Me.lbl質問事項24.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl質問事項24.Location = New System.Drawing.Point(470, 527)
        Me.lbl質問事項24.Name = "lbl質問事項24"
        Me.lbl質問事項24.Size = New System.Drawing.Size(362, 26)
        Me.lbl質問事項24.Text = "24　(ここ２週間)自分が役に立つ人間だと思えない"
        '
        'ttb質問事項24
        '
        Me.Controls.Add(Me.ttb質問事項24)
        Me.ttb質問事項24.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ttb質問事項24.Location = New System.Drawing.Point(838, 527)
        Me.ttb質問事項24.Name = "ttb質問事項24"
        Me.ttb質問事項24.Size = New System.Drawing.Size(76, 20)
        Me.ttb質問事項24.Tag = "質問事項24,varchar"
        Me.ttb質問事項24._ComboSelect表示 = False
        Me.ttb質問事項24._ItemList = New String() {"", "１.はい", "０.いいえ"}
        '
        'lbl質問事項25
        '
        Me.Controls.Add(Me.lbl質問事項25)
        Me.lbl質問事項25.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl質問事項25.Location = New System.Drawing.Point(470, 554)
        Me.lbl質問事項25.Name = "lbl質問事項25"
        Me.lbl質問事項25.Size = New System.Drawing.Size(362, 26)
        Me.lbl質問事項25.Text = "25　(ここ２週間)わけもなく疲れたような感じがする"
        '
        'ttb質問事項25
        '
        Me.Controls.Add(Me.ttb質問事項25)
        Me.ttb質問事項25.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ttb質問事項25.Location = New System.Drawing.Point(838, 554)
        Me.ttb質問事項25.Name = "ttb質問事項25"
        Me.ttb質問事項25.Size = New System.Drawing.Size(76, 20)
        Me.ttb質問事項25.Tag = "質問事項25,varchar"
        Me.ttb質問事項25._ComboSelect表示 = False
        Me.ttb質問事項25._ItemList = New String() {"", "１.はい", "０.いいえ"}
        '
        'mtb身長
        '
        Me.Controls.Add(Me.mtb身長)
        Me.mtb身長.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.mtb身長.Location = New System.Drawing.Point(134, 527)
        Me.mtb身長.Name = "mtb身長"
        Me.mtb身長.Size = New System.Drawing.Size(36, 19)
        '
        'lbl身長単位
        '
        Me.Controls.Add(Me.lbl身長単位)
        Me.lbl身長単位.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl身長単位.Location = New System.Drawing.Point(174, 529)
        Me.lbl身長単位.Name = "lbl身長単位"
        Me.lbl身長単位.Size = New System.Drawing.Size(60, 16)
        Me.lbl身長単位.Text = "cm　体重"
        '
        'mtb体重
        '
        Me.Controls.Add(Me.mtb体重)
        Me.mtb体重.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.mtb体重.Location = New System.Drawing.Point(236, 527)
        Me.mtb体重.Name = "mtb体重"
        Me.mtb体重.Size = New System.Drawing.Size(36, 19)
        '
        'lbl体重単位
        '
        Me.Controls.Add(Me.lbl体重単位)
        Me.lbl体重単位.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl体重単位.Location = New System.Drawing.Point(276, 529)
        Me.lbl体重単位.Name = "lbl体重単位"
        Me.lbl体重単位.Size = New System.Drawing.Size(64, 16)
        Me.lbl体重単位.Text = "kg　ＢＭＩ"
        '
        'lblBMI
        '
        Me.Controls.Add(Me.lblBMI)
        Me.lblBMI.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblBMI.Location = New System.Drawing.Point(342, 529)
        Me.lblBMI.Name = "lblBMI"
        Me.lblBMI.Size = New System.Drawing.Size(40, 16)
        Me.lblBMI.Text = ""
        '
        'lbl注BMI
        '
        Me.Controls.Add(Me.lbl注BMI)
        Me.lbl注BMI.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl注BMI.Location = New System.Drawing.Point(10, 556)
        Me.lbl注BMI.Name = "lbl注BMI"
        Me.lbl注BMI.Size = New System.Drawing.Size(444, 24)
        Me.lbl注BMI.Text = "(注)ＢＭＩ＝体重(kg)÷身長(m)÷身長(m)が18.5未満の場合に該当とする。"
        '
        'txt身長
        '
        Me.Controls.Add(Me.txt身長)
        Me.txt身長.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt身長.Location = New System.Drawing.Point(0, 0)
        Me.txt身長.Name = "txt身長"
        Me.txt身長.Size = New System.Drawing.Size(10, 19)
        Me.txt身長.Tag = "身長,varchar"
        Me.txt身長.Visible = False
        '
        'txt体重
        '
        Me.Controls.Add(Me.txt体重)
        Me.txt体重.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt体重.Location = New System.Drawing.Point(0, 0)
        Me.txt体重.Name = "txt体重"
        Me.txt体重.Size = New System.Drawing.Size(10, 19)
        Me.txt体重.Tag = "体重,varchar"
        Me.txt体重.Visible = False
        '
        'txtBMI
        '
        Me.Controls.Add(Me.txtBMI)
        Me.txtBMI.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtBMI.Location = New System.Drawing.Point(0, 0)
        Me.txtBMI.Name = "txtBMI"
        Me.txtBMI.Size = New System.Drawing.Size(10, 19)
        Me.txtBMI.Tag = "BMI,varchar"
        Me.txtBMI.Visible = False
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1014, 664)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "f予防計画書_基本チェックリスト"
        Me.Text = "f予防計画書_基本チェックリスト"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents My予防_計画書PageButton1 As TelmeVik.My予防_計画書PageButton
    Friend WithEvents My利用者パネル1 As TelmeVik.My利用者パネル
    Friend WithEvents cmb計画作成日 As System.Windows.Forms.ComboBox
    Friend WithEvents mtb身長 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents mtb体重 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents btnクリア As System.Windows.Forms.Button
    Friend WithEvents btn印刷 As System.Windows.Forms.Button
    Friend WithEvents lblBMI As System.Windows.Forms.Label
    Friend WithEvents txt身長 As System.Windows.Forms.TextBox
    Friend WithEvents txt体重 As System.Windows.Forms.TextBox
    Friend WithEvents txtBMI As System.Windows.Forms.TextBox
    Friend WithEvents chkうつ_数 As System.Windows.Forms.TextBox
    Friend WithEvents chk口腔内_数 As System.Windows.Forms.TextBox
    Friend WithEvents chk栄養改善_数 As System.Windows.Forms.TextBox
    Friend WithEvents chk物忘れ_数 As System.Windows.Forms.TextBox
    Friend WithEvents chk生活管理_数 As System.Windows.Forms.TextBox
    Friend WithEvents date計画変更日 As TelmeVik.MyDate
    Friend WithEvents ttb質問事項1 As TelmeVik.MyToggleList
    Friend WithEvents ttb質問事項10 As TelmeVik.MyToggleList
    Friend WithEvents ttb質問事項11 As TelmeVik.MyToggleList
    Friend WithEvents ttb質問事項12 As TelmeVik.MyToggleList
    Friend WithEvents ttb質問事項13 As TelmeVik.MyToggleList
    Friend WithEvents ttb質問事項14 As TelmeVik.MyToggleList
    Friend WithEvents ttb質問事項15 As TelmeVik.MyToggleList
    Friend WithEvents ttb質問事項16 As TelmeVik.MyToggleList
    Friend WithEvents ttb質問事項17 As TelmeVik.MyToggleList
    Friend WithEvents ttb質問事項18 As TelmeVik.MyToggleList
    Friend WithEvents ttb質問事項19 As TelmeVik.MyToggleList
    Friend WithEvents ttb質問事項2 As TelmeVik.MyToggleList
    Friend WithEvents ttb質問事項20 As TelmeVik.MyToggleList
    Friend WithEvents ttb質問事項21 As TelmeVik.MyToggleList
    Friend WithEvents ttb質問事項22 As TelmeVik.MyToggleList
    Friend WithEvents ttb質問事項23 As TelmeVik.MyToggleList
    Friend WithEvents ttb質問事項24 As TelmeVik.MyToggleList
    Friend WithEvents ttb質問事項25 As TelmeVik.MyToggleList
    Friend WithEvents ttb質問事項3 As TelmeVik.MyToggleList
    Friend WithEvents ttb質問事項4 As TelmeVik.MyToggleList
    Friend WithEvents ttb質問事項5 As TelmeVik.MyToggleList
    Friend WithEvents ttb質問事項6 As TelmeVik.MyToggleList
    Friend WithEvents ttb質問事項7 As TelmeVik.MyToggleList
    Friend WithEvents ttb質問事項8 As TelmeVik.MyToggleList
    Friend WithEvents ttb質問事項9 As TelmeVik.MyToggleList
    Friend WithEvents chk運動不足_数 As System.Windows.Forms.TextBox
    Friend WithEvents chk閉じこもり_数 As System.Windows.Forms.TextBox
    Friend WithEvents btn保存 As System.Windows.Forms.Button
    Friend WithEvents lbl計画変更日 As System.Windows.Forms.Label
    Friend WithEvents lbl生活管理_数 As System.Windows.Forms.Label
    Friend WithEvents lbl運動不足_数 As System.Windows.Forms.Label
    Friend WithEvents lbl栄養改善_数 As System.Windows.Forms.Label
    Friend WithEvents lbl口腔内_数 As System.Windows.Forms.Label
    Friend WithEvents lbl閉じこもり_数 As System.Windows.Forms.Label
    Friend WithEvents lbl物忘れ_数 As System.Windows.Forms.Label
    Friend WithEvents lblうつ_数 As System.Windows.Forms.Label
    Friend WithEvents lbl見出し_No_0 As System.Windows.Forms.Label
    Friend WithEvents lbl見出し_質問項目_0 As System.Windows.Forms.Label
    Friend WithEvents lbl見出し_回答_0 As System.Windows.Forms.Label
    Friend WithEvents lbl見出し_No_1 As System.Windows.Forms.Label
    Friend WithEvents lbl見出し_質問項目_1 As System.Windows.Forms.Label
    Friend WithEvents lbl見出し_回答_1 As System.Windows.Forms.Label
    Friend WithEvents lbl質問事項1 As System.Windows.Forms.Label
    Friend WithEvents lbl質問事項2 As System.Windows.Forms.Label
    Friend WithEvents lbl質問事項3 As System.Windows.Forms.Label
    Friend WithEvents lbl質問事項4 As System.Windows.Forms.Label
    Friend WithEvents lbl質問事項5 As System.Windows.Forms.Label
    Friend WithEvents lbl質問事項6 As System.Windows.Forms.Label
    Friend WithEvents lbl質問事項7 As System.Windows.Forms.Label
    Friend WithEvents lbl質問事項8 As System.Windows.Forms.Label
    Friend WithEvents lbl質問事項9 As System.Windows.Forms.Label
    Friend WithEvents lbl質問事項10 As System.Windows.Forms.Label
    Friend WithEvents lbl質問事項11 As System.Windows.Forms.Label
    Friend WithEvents lbl質問事項12 As System.Windows.Forms.Label
    Friend WithEvents lbl質問事項13 As System.Windows.Forms.Label
    Friend WithEvents lbl質問事項14 As System.Windows.Forms.Label
    Friend WithEvents lbl質問事項15 As System.Windows.Forms.Label
    Friend WithEvents lbl質問事項16 As System.Windows.Forms.Label
    Friend WithEvents lbl質問事項17 As System.Windows.Forms.Label
    Friend WithEvents lbl質問事項18 As System.Windows.Forms.Label
    Friend WithEvents lbl質問事項19 As System.Windows.Forms.Label
    Friend WithEvents lbl質問事項20 As System.Windows.Forms.Label
    Friend WithEvents lbl質問事項21 As System.Windows.Forms.Label
    Friend WithEvents lbl質問事項22 As System.Windows.Forms.Label
    Friend WithEvents lbl質問事項23 As System.Windows.Forms.Label
    Friend WithEvents lbl質問事項24 As System.Windows.Forms.Label
    Friend WithEvents lbl質問事項25 As System.Windows.Forms.Label
    Friend WithEvents lbl身長単位 As System.Windows.Forms.Label
    Friend WithEvents lbl体重単位 As System.Windows.Forms.Label
    Friend WithEvents lbl注BMI As System.Windows.Forms.Label
End Class
