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
        Me.ttb質問事項1 = New TelmeVik.TransTextbox()
        Me.ttb質問事項10 = New TelmeVik.TransTextbox()
        Me.ttb質問事項11 = New TelmeVik.TransTextbox()
        Me.ttb質問事項12 = New TelmeVik.TransTextbox()
        Me.ttb質問事項13 = New TelmeVik.TransTextbox()
        Me.ttb質問事項14 = New TelmeVik.TransTextbox()
        Me.ttb質問事項15 = New TelmeVik.TransTextbox()
        Me.ttb質問事項16 = New TelmeVik.TransTextbox()
        Me.ttb質問事項17 = New TelmeVik.TransTextbox()
        Me.ttb質問事項18 = New TelmeVik.TransTextbox()
        Me.ttb質問事項19 = New TelmeVik.TransTextbox()
        Me.ttb質問事項2 = New TelmeVik.TransTextbox()
        Me.ttb質問事項20 = New TelmeVik.TransTextbox()
        Me.ttb質問事項21 = New TelmeVik.TransTextbox()
        Me.ttb質問事項22 = New TelmeVik.TransTextbox()
        Me.ttb質問事項23 = New TelmeVik.TransTextbox()
        Me.ttb質問事項24 = New TelmeVik.TransTextbox()
        Me.ttb質問事項25 = New TelmeVik.TransTextbox()
        Me.ttb質問事項3 = New TelmeVik.TransTextbox()
        Me.ttb質問事項4 = New TelmeVik.TransTextbox()
        Me.ttb質問事項5 = New TelmeVik.TransTextbox()
        Me.ttb質問事項6 = New TelmeVik.TransTextbox()
        Me.ttb質問事項7 = New TelmeVik.TransTextbox()
        Me.ttb質問事項8 = New TelmeVik.TransTextbox()
        Me.ttb質問事項9 = New TelmeVik.TransTextbox()
        Me.chk運動不足_数 = New System.Windows.Forms.TextBox()
        Me.chk閉じこもり_数 = New System.Windows.Forms.TextBox()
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
        'mtb身長
        '
        Me.Controls.Add(Me.mtb身長)
        Me.mtb身長.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.mtb身長.Location = New System.Drawing.Point(168, 150)
        Me.mtb身長.Name = "mtb身長"
        Me.mtb身長.Size = New System.Drawing.Size(150, 20)
        '
        'mtb体重
        '
        Me.Controls.Add(Me.mtb体重)
        Me.mtb体重.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.mtb体重.Location = New System.Drawing.Point(326, 150)
        Me.mtb体重.Name = "mtb体重"
        Me.mtb体重.Size = New System.Drawing.Size(150, 20)
        '
        'btnクリア
        '
        Me.Controls.Add(Me.btnクリア)
        Me.btnクリア.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnクリア.Location = New System.Drawing.Point(484, 150)
        Me.btnクリア.Name = "btnクリア"
        Me.btnクリア.Size = New System.Drawing.Size(90, 22)
        Me.btnクリア.Text = "クリア"
        '
        'lblBMI
        '
        Me.Controls.Add(Me.lblBMI)
        Me.lblBMI.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblBMI.AutoSize = True
        Me.lblBMI.Location = New System.Drawing.Point(582, 150)
        Me.lblBMI.Name = "lblBMI"
        Me.lblBMI.Size = New System.Drawing.Size(120, 12)
        Me.lblBMI.Text = "BMI"
        '
        'txt身長
        '
        Me.Controls.Add(Me.txt身長)
        Me.txt身長.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt身長.Location = New System.Drawing.Point(10, 178)
        Me.txt身長.Name = "txt身長"
        Me.txt身長.Size = New System.Drawing.Size(300, 19)
        Me.txt身長.Tag = "身長,varchar"
        '
        'txt体重
        '
        Me.Controls.Add(Me.txt体重)
        Me.txt体重.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt体重.Location = New System.Drawing.Point(318, 178)
        Me.txt体重.Name = "txt体重"
        Me.txt体重.Size = New System.Drawing.Size(300, 19)
        Me.txt体重.Tag = "体重,varchar"
        '
        'txtBMI
        '
        Me.Controls.Add(Me.txtBMI)
        Me.txtBMI.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtBMI.Location = New System.Drawing.Point(626, 178)
        Me.txtBMI.Name = "txtBMI"
        Me.txtBMI.Size = New System.Drawing.Size(300, 19)
        Me.txtBMI.Tag = "BMI,varchar"
        '
        '
        '
        'chkうつ_数
        '
        Me.Controls.Add(Me.chkうつ_数)
        Me.chkうつ_数.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chkうつ_数.Location = New System.Drawing.Point(198, 203)
        Me.chkうつ_数.Name = "chkうつ_数"
        Me.chkうつ_数.Size = New System.Drawing.Size(180, 16)
        Me.chkうつ_数.Tag = "うつ_数,int"
        '
        'chk口腔内_数
        '
        Me.Controls.Add(Me.chk口腔内_数)
        Me.chk口腔内_数.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk口腔内_数.Location = New System.Drawing.Point(386, 203)
        Me.chk口腔内_数.Name = "chk口腔内_数"
        Me.chk口腔内_数.Size = New System.Drawing.Size(180, 16)
        Me.chk口腔内_数.Tag = "口腔内_数,int"
        '
        'chk栄養改善_数
        '
        Me.Controls.Add(Me.chk栄養改善_数)
        Me.chk栄養改善_数.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk栄養改善_数.Location = New System.Drawing.Point(574, 203)
        Me.chk栄養改善_数.Name = "chk栄養改善_数"
        Me.chk栄養改善_数.Size = New System.Drawing.Size(180, 16)
        Me.chk栄養改善_数.Tag = "栄養改善_数,int"
        '
        'chk物忘れ_数
        '
        Me.Controls.Add(Me.chk物忘れ_数)
        Me.chk物忘れ_数.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk物忘れ_数.Location = New System.Drawing.Point(762, 203)
        Me.chk物忘れ_数.Name = "chk物忘れ_数"
        Me.chk物忘れ_数.Size = New System.Drawing.Size(180, 16)
        Me.chk物忘れ_数.Tag = "物忘れ_数,int"
        '
        'chk生活管理_数
        '
        Me.Controls.Add(Me.chk生活管理_数)
        Me.chk生活管理_数.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk生活管理_数.Location = New System.Drawing.Point(10, 225)
        Me.chk生活管理_数.Name = "chk生活管理_数"
        Me.chk生活管理_数.Size = New System.Drawing.Size(180, 16)
        Me.chk生活管理_数.Tag = "生活管理_数,int"
        '
        'date計画変更日
        '
        Me.Controls.Add(Me.date計画変更日)
        Me.date計画変更日.Location = New System.Drawing.Point(198, 225)
        Me.date計画変更日.Name = "date計画変更日"
        Me.date計画変更日.Size = New System.Drawing.Size(125, 19)
        Me.date計画変更日.Tag = "計画変更日,datetime"
        '
        '
        '
        'ttb質問事項1
        '
        Me.Controls.Add(Me.ttb質問事項1)
        Me.ttb質問事項1.Location = New System.Drawing.Point(519, 225)
        Me.ttb質問事項1.Name = "ttb質問事項1"
        Me.ttb質問事項1.Size = New System.Drawing.Size(420, 60)
        Me.ttb質問事項1.Tag = "質問事項1,varchar"
        '
        'ttb質問事項10
        '
        Me.Controls.Add(Me.ttb質問事項10)
        Me.ttb質問事項10.Location = New System.Drawing.Point(10, 291)
        Me.ttb質問事項10.Name = "ttb質問事項10"
        Me.ttb質問事項10.Size = New System.Drawing.Size(420, 60)
        Me.ttb質問事項10.Tag = "質問事項10,varchar"
        '
        'ttb質問事項11
        '
        Me.Controls.Add(Me.ttb質問事項11)
        Me.ttb質問事項11.Location = New System.Drawing.Point(438, 291)
        Me.ttb質問事項11.Name = "ttb質問事項11"
        Me.ttb質問事項11.Size = New System.Drawing.Size(420, 60)
        Me.ttb質問事項11.Tag = "質問事項11,varchar"
        '
        'ttb質問事項12
        '
        Me.Controls.Add(Me.ttb質問事項12)
        Me.ttb質問事項12.Location = New System.Drawing.Point(10, 357)
        Me.ttb質問事項12.Name = "ttb質問事項12"
        Me.ttb質問事項12.Size = New System.Drawing.Size(420, 60)
        Me.ttb質問事項12.Tag = "質問事項12,varchar"
        '
        'ttb質問事項13
        '
        Me.Controls.Add(Me.ttb質問事項13)
        Me.ttb質問事項13.Location = New System.Drawing.Point(438, 357)
        Me.ttb質問事項13.Name = "ttb質問事項13"
        Me.ttb質問事項13.Size = New System.Drawing.Size(420, 60)
        Me.ttb質問事項13.Tag = "質問事項13,varchar"
        '
        'ttb質問事項14
        '
        Me.Controls.Add(Me.ttb質問事項14)
        Me.ttb質問事項14.Location = New System.Drawing.Point(10, 423)
        Me.ttb質問事項14.Name = "ttb質問事項14"
        Me.ttb質問事項14.Size = New System.Drawing.Size(420, 60)
        Me.ttb質問事項14.Tag = "質問事項14,varchar"
        '
        'ttb質問事項15
        '
        Me.Controls.Add(Me.ttb質問事項15)
        Me.ttb質問事項15.Location = New System.Drawing.Point(438, 423)
        Me.ttb質問事項15.Name = "ttb質問事項15"
        Me.ttb質問事項15.Size = New System.Drawing.Size(420, 60)
        Me.ttb質問事項15.Tag = "質問事項15,varchar"
        '
        'ttb質問事項16
        '
        Me.Controls.Add(Me.ttb質問事項16)
        Me.ttb質問事項16.Location = New System.Drawing.Point(10, 489)
        Me.ttb質問事項16.Name = "ttb質問事項16"
        Me.ttb質問事項16.Size = New System.Drawing.Size(420, 60)
        Me.ttb質問事項16.Tag = "質問事項16,varchar"
        '
        'ttb質問事項17
        '
        Me.Controls.Add(Me.ttb質問事項17)
        Me.ttb質問事項17.Location = New System.Drawing.Point(438, 489)
        Me.ttb質問事項17.Name = "ttb質問事項17"
        Me.ttb質問事項17.Size = New System.Drawing.Size(420, 60)
        Me.ttb質問事項17.Tag = "質問事項17,varchar"
        '
        'ttb質問事項18
        '
        Me.Controls.Add(Me.ttb質問事項18)
        Me.ttb質問事項18.Location = New System.Drawing.Point(10, 555)
        Me.ttb質問事項18.Name = "ttb質問事項18"
        Me.ttb質問事項18.Size = New System.Drawing.Size(420, 60)
        Me.ttb質問事項18.Tag = "質問事項18,varchar"
        '
        'ttb質問事項19
        '
        Me.Controls.Add(Me.ttb質問事項19)
        Me.ttb質問事項19.Location = New System.Drawing.Point(438, 555)
        Me.ttb質問事項19.Name = "ttb質問事項19"
        Me.ttb質問事項19.Size = New System.Drawing.Size(420, 60)
        Me.ttb質問事項19.Tag = "質問事項19,varchar"
        '
        'ttb質問事項2
        '
        Me.Controls.Add(Me.ttb質問事項2)
        Me.ttb質問事項2.Location = New System.Drawing.Point(10, 621)
        Me.ttb質問事項2.Name = "ttb質問事項2"
        Me.ttb質問事項2.Size = New System.Drawing.Size(420, 60)
        Me.ttb質問事項2.Tag = "質問事項2,varchar"
        '
        'ttb質問事項20
        '
        Me.Controls.Add(Me.ttb質問事項20)
        Me.ttb質問事項20.Location = New System.Drawing.Point(438, 621)
        Me.ttb質問事項20.Name = "ttb質問事項20"
        Me.ttb質問事項20.Size = New System.Drawing.Size(420, 60)
        Me.ttb質問事項20.Tag = "質問事項20,varchar"
        '
        'ttb質問事項21
        '
        Me.Controls.Add(Me.ttb質問事項21)
        Me.ttb質問事項21.Location = New System.Drawing.Point(10, 687)
        Me.ttb質問事項21.Name = "ttb質問事項21"
        Me.ttb質問事項21.Size = New System.Drawing.Size(420, 60)
        Me.ttb質問事項21.Tag = "質問事項21,varchar"
        '
        'ttb質問事項22
        '
        Me.Controls.Add(Me.ttb質問事項22)
        Me.ttb質問事項22.Location = New System.Drawing.Point(438, 687)
        Me.ttb質問事項22.Name = "ttb質問事項22"
        Me.ttb質問事項22.Size = New System.Drawing.Size(420, 60)
        Me.ttb質問事項22.Tag = "質問事項22,varchar"
        '
        'ttb質問事項23
        '
        Me.Controls.Add(Me.ttb質問事項23)
        Me.ttb質問事項23.Location = New System.Drawing.Point(10, 753)
        Me.ttb質問事項23.Name = "ttb質問事項23"
        Me.ttb質問事項23.Size = New System.Drawing.Size(420, 60)
        Me.ttb質問事項23.Tag = "質問事項23,varchar"
        '
        'ttb質問事項24
        '
        Me.Controls.Add(Me.ttb質問事項24)
        Me.ttb質問事項24.Location = New System.Drawing.Point(438, 753)
        Me.ttb質問事項24.Name = "ttb質問事項24"
        Me.ttb質問事項24.Size = New System.Drawing.Size(420, 60)
        Me.ttb質問事項24.Tag = "質問事項24,varchar"
        '
        'ttb質問事項25
        '
        Me.Controls.Add(Me.ttb質問事項25)
        Me.ttb質問事項25.Location = New System.Drawing.Point(10, 819)
        Me.ttb質問事項25.Name = "ttb質問事項25"
        Me.ttb質問事項25.Size = New System.Drawing.Size(420, 60)
        Me.ttb質問事項25.Tag = "質問事項25,varchar"
        '
        'ttb質問事項3
        '
        Me.Controls.Add(Me.ttb質問事項3)
        Me.ttb質問事項3.Location = New System.Drawing.Point(438, 819)
        Me.ttb質問事項3.Name = "ttb質問事項3"
        Me.ttb質問事項3.Size = New System.Drawing.Size(420, 60)
        Me.ttb質問事項3.Tag = "質問事項3,varchar"
        '
        'ttb質問事項4
        '
        Me.Controls.Add(Me.ttb質問事項4)
        Me.ttb質問事項4.Location = New System.Drawing.Point(10, 885)
        Me.ttb質問事項4.Name = "ttb質問事項4"
        Me.ttb質問事項4.Size = New System.Drawing.Size(420, 60)
        Me.ttb質問事項4.Tag = "質問事項4,varchar"
        '
        'ttb質問事項5
        '
        Me.Controls.Add(Me.ttb質問事項5)
        Me.ttb質問事項5.Location = New System.Drawing.Point(438, 885)
        Me.ttb質問事項5.Name = "ttb質問事項5"
        Me.ttb質問事項5.Size = New System.Drawing.Size(420, 60)
        Me.ttb質問事項5.Tag = "質問事項5,varchar"
        '
        'ttb質問事項6
        '
        Me.Controls.Add(Me.ttb質問事項6)
        Me.ttb質問事項6.Location = New System.Drawing.Point(10, 951)
        Me.ttb質問事項6.Name = "ttb質問事項6"
        Me.ttb質問事項6.Size = New System.Drawing.Size(420, 60)
        Me.ttb質問事項6.Tag = "質問事項6,varchar"
        '
        'ttb質問事項7
        '
        Me.Controls.Add(Me.ttb質問事項7)
        Me.ttb質問事項7.Location = New System.Drawing.Point(438, 951)
        Me.ttb質問事項7.Name = "ttb質問事項7"
        Me.ttb質問事項7.Size = New System.Drawing.Size(420, 60)
        Me.ttb質問事項7.Tag = "質問事項7,varchar"
        '
        'ttb質問事項8
        '
        Me.Controls.Add(Me.ttb質問事項8)
        Me.ttb質問事項8.Location = New System.Drawing.Point(10, 1017)
        Me.ttb質問事項8.Name = "ttb質問事項8"
        Me.ttb質問事項8.Size = New System.Drawing.Size(420, 60)
        Me.ttb質問事項8.Tag = "質問事項8,varchar"
        '
        'ttb質問事項9
        '
        Me.Controls.Add(Me.ttb質問事項9)
        Me.ttb質問事項9.Location = New System.Drawing.Point(438, 1017)
        Me.ttb質問事項9.Name = "ttb質問事項9"
        Me.ttb質問事項9.Size = New System.Drawing.Size(420, 60)
        Me.ttb質問事項9.Tag = "質問事項9,varchar"
        '
        'chk運動不足_数
        '
        Me.Controls.Add(Me.chk運動不足_数)
        Me.chk運動不足_数.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk運動不足_数.Location = New System.Drawing.Point(10, 1083)
        Me.chk運動不足_数.Name = "chk運動不足_数"
        Me.chk運動不足_数.Size = New System.Drawing.Size(180, 16)
        Me.chk運動不足_数.Tag = "運動不足_数,int"
        '
        'chk閉じこもり_数
        '
        Me.Controls.Add(Me.chk閉じこもり_数)
        Me.chk閉じこもり_数.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk閉じこもり_数.Location = New System.Drawing.Point(198, 1083)
        Me.chk閉じこもり_数.Name = "chk閉じこもり_数"
        Me.chk閉じこもり_数.Size = New System.Drawing.Size(180, 16)
        Me.chk閉じこもり_数.Tag = "閉じこもり_数,int"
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
    Friend WithEvents ttb質問事項1 As TelmeVik.TransTextbox
    Friend WithEvents ttb質問事項10 As TelmeVik.TransTextbox
    Friend WithEvents ttb質問事項11 As TelmeVik.TransTextbox
    Friend WithEvents ttb質問事項12 As TelmeVik.TransTextbox
    Friend WithEvents ttb質問事項13 As TelmeVik.TransTextbox
    Friend WithEvents ttb質問事項14 As TelmeVik.TransTextbox
    Friend WithEvents ttb質問事項15 As TelmeVik.TransTextbox
    Friend WithEvents ttb質問事項16 As TelmeVik.TransTextbox
    Friend WithEvents ttb質問事項17 As TelmeVik.TransTextbox
    Friend WithEvents ttb質問事項18 As TelmeVik.TransTextbox
    Friend WithEvents ttb質問事項19 As TelmeVik.TransTextbox
    Friend WithEvents ttb質問事項2 As TelmeVik.TransTextbox
    Friend WithEvents ttb質問事項20 As TelmeVik.TransTextbox
    Friend WithEvents ttb質問事項21 As TelmeVik.TransTextbox
    Friend WithEvents ttb質問事項22 As TelmeVik.TransTextbox
    Friend WithEvents ttb質問事項23 As TelmeVik.TransTextbox
    Friend WithEvents ttb質問事項24 As TelmeVik.TransTextbox
    Friend WithEvents ttb質問事項25 As TelmeVik.TransTextbox
    Friend WithEvents ttb質問事項3 As TelmeVik.TransTextbox
    Friend WithEvents ttb質問事項4 As TelmeVik.TransTextbox
    Friend WithEvents ttb質問事項5 As TelmeVik.TransTextbox
    Friend WithEvents ttb質問事項6 As TelmeVik.TransTextbox
    Friend WithEvents ttb質問事項7 As TelmeVik.TransTextbox
    Friend WithEvents ttb質問事項8 As TelmeVik.TransTextbox
    Friend WithEvents ttb質問事項9 As TelmeVik.TransTextbox
    Friend WithEvents chk運動不足_数 As System.Windows.Forms.TextBox
    Friend WithEvents chk閉じこもり_数 As System.Windows.Forms.TextBox
    Friend WithEvents btn保存 As System.Windows.Forms.Button
End Class
