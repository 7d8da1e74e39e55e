<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f包括的自立支援プログラム_ケアチェック表4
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
        Me.My利用者パネル1 = New TelmeVik.My利用者パネル()
        Me.cmbアセスメント作成日 = New System.Windows.Forms.ComboBox()
        Me.My包括的自立支援プログラムPageButton1 = New TelmeVik.My包括的自立支援プログラムPageButton()
        Me.ttb具体的内容 = New TelmeVik.TransTextbox()
        Me.chk口腔清潔1_予定 = New System.Windows.Forms.CheckBox()
        Me.chk口腔清潔1_家族 = New System.Windows.Forms.CheckBox()
        Me.chk口腔清潔1_提供 = New System.Windows.Forms.CheckBox()
        Me.chk口腔清潔2_予定 = New System.Windows.Forms.CheckBox()
        Me.chk口腔清潔2_家族 = New System.Windows.Forms.CheckBox()
        Me.chk口腔清潔2_提供 = New System.Windows.Forms.CheckBox()
        Me.chk口腔清潔3_予定 = New System.Windows.Forms.CheckBox()
        Me.chk口腔清潔3_家族 = New System.Windows.Forms.CheckBox()
        Me.chk口腔清潔3_提供 = New System.Windows.Forms.CheckBox()
        Me.chk口腔清潔4_予定 = New System.Windows.Forms.CheckBox()
        Me.chk口腔清潔4_家族 = New System.Windows.Forms.CheckBox()
        Me.chk口腔清潔4_提供 = New System.Windows.Forms.CheckBox()
        Me.chk口腔清潔5_予定 = New System.Windows.Forms.CheckBox()
        Me.chk口腔清潔5_家族 = New System.Windows.Forms.CheckBox()
        Me.chk口腔清潔5_提供 = New System.Windows.Forms.CheckBox()
        Me.chk口腔清潔6_予定 = New System.Windows.Forms.CheckBox()
        Me.chk口腔清潔6_家族 = New System.Windows.Forms.CheckBox()
        Me.chk口腔清潔6_提供 = New System.Windows.Forms.CheckBox()
        Me.chk口腔清潔用具1 = New System.Windows.Forms.CheckBox()
        Me.chk口腔清潔用具2 = New System.Windows.Forms.CheckBox()
        Me.chk口腔清潔用具3 = New System.Windows.Forms.CheckBox()
        Me.ttb口腔清潔用具_その他 = New System.Windows.Forms.CheckBox()
        Me.ttb口腔清潔用具_その他_内容 = New TelmeVik.TransTextbox()
        Me.chk口腔清潔用具_予備1 = New System.Windows.Forms.CheckBox()
        Me.ttb口腔清潔用具_予備1_内容 = New TelmeVik.TransTextbox()
        Me.chk口腔清潔用具_予備2 = New System.Windows.Forms.CheckBox()
        Me.ttb口腔清潔用具_予備2_内容 = New TelmeVik.TransTextbox()
        Me.chk口腔清潔用具_予備3 = New System.Windows.Forms.CheckBox()
        Me.ttb口腔清潔用具_予備3_内容 = New TelmeVik.TransTextbox()
        Me.chk口腔清潔用具_予備4 = New System.Windows.Forms.CheckBox()
        Me.ttb口腔清潔用具_予備4_内容 = New TelmeVik.TransTextbox()
        Me.chk口腔清潔用具_自助具 = New System.Windows.Forms.CheckBox()
        Me.ttb口腔清潔用具_自助具_内容 = New TelmeVik.TransTextbox()
        Me.ttb問題課題_有_1 = New System.Windows.Forms.CheckBox()
        Me.ttb問題課題_有_10 = New System.Windows.Forms.CheckBox()
        Me.ttb問題課題_有_11 = New System.Windows.Forms.CheckBox()
        Me.ttb問題課題_有_12 = New System.Windows.Forms.CheckBox()
        Me.ttb問題課題_有_13 = New System.Windows.Forms.CheckBox()
        Me.ttb問題課題_有_14 = New System.Windows.Forms.CheckBox()
        Me.ttb問題課題_有_2 = New System.Windows.Forms.CheckBox()
        Me.ttb問題課題_有_3 = New System.Windows.Forms.CheckBox()
        Me.ttb問題課題_有_4 = New System.Windows.Forms.CheckBox()
        Me.ttb問題課題_有_5 = New System.Windows.Forms.CheckBox()
        Me.ttb問題課題_有_6 = New System.Windows.Forms.CheckBox()
        Me.ttb問題課題_有_7 = New System.Windows.Forms.CheckBox()
        Me.ttb問題課題_有_8 = New System.Windows.Forms.CheckBox()
        Me.ttb問題課題_有_9 = New System.Windows.Forms.CheckBox()
        Me.ttb問題課題_立案_1 = New System.Windows.Forms.CheckBox()
        Me.ttb問題課題_立案_10 = New System.Windows.Forms.CheckBox()
        Me.ttb問題課題_立案_11 = New System.Windows.Forms.CheckBox()
        Me.ttb問題課題_立案_12 = New System.Windows.Forms.CheckBox()
        Me.ttb問題課題_立案_13 = New System.Windows.Forms.CheckBox()
        Me.ttb問題課題_立案_14 = New System.Windows.Forms.CheckBox()
        Me.ttb問題課題_立案_2 = New System.Windows.Forms.CheckBox()
        Me.ttb問題課題_立案_3 = New System.Windows.Forms.CheckBox()
        Me.ttb問題課題_立案_4 = New System.Windows.Forms.CheckBox()
        Me.ttb問題課題_立案_5 = New System.Windows.Forms.CheckBox()
        Me.ttb問題課題_立案_6 = New System.Windows.Forms.CheckBox()
        Me.ttb問題課題_立案_7 = New System.Windows.Forms.CheckBox()
        Me.ttb問題課題_立案_8 = New System.Windows.Forms.CheckBox()
        Me.ttb問題課題_立案_9 = New System.Windows.Forms.CheckBox()
        Me.chk整容1_予定 = New System.Windows.Forms.CheckBox()
        Me.chk整容1_家族 = New System.Windows.Forms.CheckBox()
        Me.chk整容1_提供 = New System.Windows.Forms.CheckBox()
        Me.chk整容2_予定 = New System.Windows.Forms.CheckBox()
        Me.chk整容2_家族 = New System.Windows.Forms.CheckBox()
        Me.chk整容2_提供 = New System.Windows.Forms.CheckBox()
        Me.chk整容3_予定 = New System.Windows.Forms.CheckBox()
        Me.chk整容3_家族 = New System.Windows.Forms.CheckBox()
        Me.chk整容3_提供 = New System.Windows.Forms.CheckBox()
        Me.chk整容4_予定 = New System.Windows.Forms.CheckBox()
        Me.chk整容4_家族 = New System.Windows.Forms.CheckBox()
        Me.chk整容4_提供 = New System.Windows.Forms.CheckBox()
        Me.chk整容5_予定 = New System.Windows.Forms.CheckBox()
        Me.chk整容5_家族 = New System.Windows.Forms.CheckBox()
        Me.chk整容5_提供 = New System.Windows.Forms.CheckBox()
        Me.chk更衣1_予定 = New System.Windows.Forms.CheckBox()
        Me.chk更衣1_家族 = New System.Windows.Forms.CheckBox()
        Me.chk更衣1_提供 = New System.Windows.Forms.CheckBox()
        Me.chk更衣2_予定 = New System.Windows.Forms.CheckBox()
        Me.chk更衣2_家族 = New System.Windows.Forms.CheckBox()
        Me.chk更衣2_提供 = New System.Windows.Forms.CheckBox()
        Me.chk更衣3_予定 = New System.Windows.Forms.CheckBox()
        Me.chk更衣3_家族 = New System.Windows.Forms.CheckBox()
        Me.chk更衣3_提供 = New System.Windows.Forms.CheckBox()
        Me.chk更衣4_予定 = New System.Windows.Forms.CheckBox()
        Me.chk更衣4_家族 = New System.Windows.Forms.CheckBox()
        Me.chk更衣4_提供 = New System.Windows.Forms.CheckBox()
        Me.chk更衣5_予定 = New System.Windows.Forms.CheckBox()
        Me.chk更衣5_家族 = New System.Windows.Forms.CheckBox()
        Me.chk更衣5_提供 = New System.Windows.Forms.CheckBox()
        Me.chk洗面1_予定 = New System.Windows.Forms.CheckBox()
        Me.chk洗面1_家族 = New System.Windows.Forms.CheckBox()
        Me.chk洗面1_提供 = New System.Windows.Forms.CheckBox()
        Me.chk洗面2_予定 = New System.Windows.Forms.CheckBox()
        Me.chk洗面2_家族 = New System.Windows.Forms.CheckBox()
        Me.chk洗面2_提供 = New System.Windows.Forms.CheckBox()
        Me.chk洗面3_予定 = New System.Windows.Forms.CheckBox()
        Me.chk洗面3_家族 = New System.Windows.Forms.CheckBox()
        Me.chk洗面3_提供 = New System.Windows.Forms.CheckBox()
        Me.chk洗面4_予定 = New System.Windows.Forms.CheckBox()
        Me.chk洗面4_家族 = New System.Windows.Forms.CheckBox()
        Me.chk洗面4_提供 = New System.Windows.Forms.CheckBox()
        Me.chk洗面場所1 = New System.Windows.Forms.CheckBox()
        Me.chk洗面場所2 = New System.Windows.Forms.CheckBox()
        Me.chk洗面場所3 = New System.Windows.Forms.CheckBox()
        Me.chk洗面場所4 = New System.Windows.Forms.CheckBox()
        Me.ttb洗面場所_その他 = New System.Windows.Forms.CheckBox()
        Me.ttb洗面場所_その他_内容 = New TelmeVik.TransTextbox()
        Me.chk洗面用具1 = New System.Windows.Forms.CheckBox()
        Me.chk洗面用具2 = New System.Windows.Forms.CheckBox()
        Me.ttb洗面用具_その他 = New System.Windows.Forms.CheckBox()
        Me.ttb洗面用具_その他_内容 = New TelmeVik.TransTextbox()
        Me.chk洗面用具_予備1 = New System.Windows.Forms.CheckBox()
        Me.ttb洗面用具_予備1_内容 = New TelmeVik.TransTextbox()
        Me.chk洗面用具_予備2 = New System.Windows.Forms.CheckBox()
        Me.ttb洗面用具_予備2_内容 = New TelmeVik.TransTextbox()
        Me.chk洗面用具_自助具 = New System.Windows.Forms.CheckBox()
        Me.ttb洗面用具_自助具_内容 = New TelmeVik.TransTextbox()
        Me.lblP1_1 = New System.Windows.Forms.Label()
        Me.lblP1_2 = New System.Windows.Forms.Label()
        Me.lblP1_3 = New System.Windows.Forms.Label()
        Me.lblP1_4 = New System.Windows.Forms.Label()
        Me.lblP1_5 = New System.Windows.Forms.Label()
        Me.lblP1_6 = New System.Windows.Forms.Label()
        Me.lblP1_7 = New System.Windows.Forms.Label()
        Me.lblP1_8 = New System.Windows.Forms.Label()
        Me.lblP1_9 = New System.Windows.Forms.Label()
        Me.lblP1_10 = New System.Windows.Forms.Label()
        Me.lblP1_11 = New System.Windows.Forms.Label()
        Me.lblP1_12 = New System.Windows.Forms.Label()
        Me.lblP1_13 = New System.Windows.Forms.Label()
        Me.lblP1_14 = New System.Windows.Forms.Label()
        Me.lblP1_15 = New System.Windows.Forms.Label()
        Me.lblP1_16 = New System.Windows.Forms.Label()
        Me.lblP1_17 = New System.Windows.Forms.Label()
        Me.lblP1_18 = New System.Windows.Forms.Label()
        Me.lblP1_19 = New System.Windows.Forms.Label()
        Me.lblP1_20 = New System.Windows.Forms.Label()
        Me.lblP1_21 = New System.Windows.Forms.Label()
        Me.lblP1_22 = New System.Windows.Forms.Label()
        Me.lblP1_23 = New System.Windows.Forms.Label()
        Me.lblP1_24 = New System.Windows.Forms.Label()
        Me.lblP1_25 = New System.Windows.Forms.Label()
        Me.lblP1_26 = New System.Windows.Forms.Label()
        Me.lblP1_27 = New System.Windows.Forms.Label()
        Me.lblP1_28 = New System.Windows.Forms.Label()
        Me.lblP1_29 = New System.Windows.Forms.Label()
        Me.lblP1_30 = New System.Windows.Forms.Label()
        Me.lblP1_31 = New System.Windows.Forms.Label()
        Me.lblP1_32 = New System.Windows.Forms.Label()
        Me.lblP1_33 = New System.Windows.Forms.Label()
        Me.lblP1_34 = New System.Windows.Forms.Label()
        Me.lblP1_35 = New System.Windows.Forms.Label()
        Me.lblP1_36 = New System.Windows.Forms.Label()
        Me.lblP1_37 = New System.Windows.Forms.Label()
        Me.lblP1_38 = New System.Windows.Forms.Label()
        Me.lblP1_39 = New System.Windows.Forms.Label()
        Me.lblP1_40 = New System.Windows.Forms.Label()
        Me.lblP1_41 = New System.Windows.Forms.Label()
        Me.lblP1_42 = New System.Windows.Forms.Label()
        Me.lblP1_43 = New System.Windows.Forms.Label()
        Me.lblP1_44 = New System.Windows.Forms.Label()
        Me.lblP1_45 = New System.Windows.Forms.Label()
        Me.lblP1_46 = New System.Windows.Forms.Label()
        Me.lblP1_47 = New System.Windows.Forms.Label()
        Me.lblP1_48 = New System.Windows.Forms.Label()
        Me.lblP1_49 = New System.Windows.Forms.Label()
        Me.lblP1_50 = New System.Windows.Forms.Label()
        Me.lblP1_51 = New System.Windows.Forms.Label()
        Me.lblP1_52 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'btn保存, btn印刷
        '
        Me.btn保存 = New System.Windows.Forms.Button() : Me.btn印刷 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn保存) : Me.Controls.Add(Me.btn印刷)
        Me.btn保存.SetBounds(798, 47, 59, 22) : Me.btn保存.Name = "btn保存" : Me.btn保存.Tag = "保存" : Me.btn保存.Text = "保存"
        Me.btn印刷.SetBounds(860, 47, 59, 22) : Me.btn印刷.Name = "btn印刷" : Me.btn印刷.Tag = "印刷" : Me.btn印刷.Text = "印刷"
        '
        'My利用者パネル1
        '
        Me.Controls.Add(Me.My利用者パネル1)
        Me.My利用者パネル1.Location = New System.Drawing.Point(18, 45)
        Me.My利用者パネル1.Name = "My利用者パネル1"
        Me.My利用者パネル1.Size = New System.Drawing.Size(712, 56)
        '
        'cmbアセスメント作成日
        '
        Me.Controls.Add(Me.cmbアセスメント作成日)
        Me.cmbアセスメント作成日.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbアセスメント作成日.Location = New System.Drawing.Point(839, 83)
        Me.cmbアセスメント作成日.Name = "cmbアセスメント作成日"
        Me.cmbアセスメント作成日.Size = New System.Drawing.Size(145, 20)
        '
        'My包括的自立支援プログラムPageButton1
        '
        Me.Controls.Add(Me.My包括的自立支援プログラムPageButton1)
        Me.My包括的自立支援プログラムPageButton1.Location = New System.Drawing.Point(29, 103)
        Me.My包括的自立支援プログラムPageButton1.Name = "My包括的自立支援プログラムPageButton1"
        Me.My包括的自立支援プログラムPageButton1.Size = New System.Drawing.Size(900, 42)
        '
        'lblP1_1
        '
        Me.Controls.Add(Me.lblP1_1)
        Me.lblP1_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP1_1.AutoSize = True
        Me.lblP1_1.Location = New System.Drawing.Point(10, 152)
        Me.lblP1_1.Name = "lblP1_1"
        Me.lblP1_1.Size = New System.Drawing.Size(66, 16)
        Me.lblP1_1.Text = "ケアの内容"
        '
        'lblP1_2
        '
        Me.Controls.Add(Me.lblP1_2)
        Me.lblP1_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP1_2.AutoSize = True
        Me.lblP1_2.Location = New System.Drawing.Point(376, 152)
        Me.lblP1_2.Name = "lblP1_2"
        Me.lblP1_2.Size = New System.Drawing.Size(30, 16)
        Me.lblP1_2.Text = "提供"
        '
        'lblP1_3
        '
        Me.Controls.Add(Me.lblP1_3)
        Me.lblP1_3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP1_3.AutoSize = True
        Me.lblP1_3.Location = New System.Drawing.Point(426, 152)
        Me.lblP1_3.Name = "lblP1_3"
        Me.lblP1_3.Size = New System.Drawing.Size(30, 16)
        Me.lblP1_3.Text = "家族"
        '
        'lblP1_4
        '
        Me.Controls.Add(Me.lblP1_4)
        Me.lblP1_4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP1_4.AutoSize = True
        Me.lblP1_4.Location = New System.Drawing.Point(476, 152)
        Me.lblP1_4.Name = "lblP1_4"
        Me.lblP1_4.Size = New System.Drawing.Size(30, 16)
        Me.lblP1_4.Text = "予定"
        '
        'lblP1_5
        '
        Me.Controls.Add(Me.lblP1_5)
        Me.lblP1_5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP1_5.AutoSize = True
        Me.lblP1_5.Location = New System.Drawing.Point(10, 176)
        Me.lblP1_5.Name = "lblP1_5"
        Me.lblP1_5.Size = New System.Drawing.Size(96, 16)
        Me.lblP1_5.Text = "洗面"
        '
        'lblP1_6
        '
        Me.Controls.Add(Me.lblP1_6)
        Me.lblP1_6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP1_6.AutoSize = True
        Me.lblP1_6.Location = New System.Drawing.Point(110, 176)
        Me.lblP1_6.Name = "lblP1_6"
        Me.lblP1_6.Size = New System.Drawing.Size(264, 16)
        Me.lblP1_6.Text = "洗面所までの誘導"
        '
        'chk洗面1_提供
        '
        Me.Controls.Add(Me.chk洗面1_提供)
        Me.chk洗面1_提供.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk洗面1_提供.Location = New System.Drawing.Point(382, 177)
        Me.chk洗面1_提供.Name = "chk洗面1_提供"
        Me.chk洗面1_提供.Size = New System.Drawing.Size(15, 14)
        Me.chk洗面1_提供.Tag = "洗面1_提供,varchar"
        Me.chk洗面1_提供.Text = ""
        '
        'chk洗面1_家族
        '
        Me.Controls.Add(Me.chk洗面1_家族)
        Me.chk洗面1_家族.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk洗面1_家族.Location = New System.Drawing.Point(432, 177)
        Me.chk洗面1_家族.Name = "chk洗面1_家族"
        Me.chk洗面1_家族.Size = New System.Drawing.Size(15, 14)
        Me.chk洗面1_家族.Tag = "洗面1_家族,varchar"
        Me.chk洗面1_家族.Text = ""
        '
        'chk洗面1_予定
        '
        Me.Controls.Add(Me.chk洗面1_予定)
        Me.chk洗面1_予定.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk洗面1_予定.Location = New System.Drawing.Point(482, 177)
        Me.chk洗面1_予定.Name = "chk洗面1_予定"
        Me.chk洗面1_予定.Size = New System.Drawing.Size(15, 14)
        Me.chk洗面1_予定.Tag = "洗面1_予定,varchar"
        Me.chk洗面1_予定.Text = ""
        '
        'lblP1_7
        '
        Me.Controls.Add(Me.lblP1_7)
        Me.lblP1_7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP1_7.AutoSize = True
        Me.lblP1_7.Location = New System.Drawing.Point(110, 196)
        Me.lblP1_7.Name = "lblP1_7"
        Me.lblP1_7.Size = New System.Drawing.Size(264, 16)
        Me.lblP1_7.Text = "洗面動作の指示"
        '
        'chk洗面2_提供
        '
        Me.Controls.Add(Me.chk洗面2_提供)
        Me.chk洗面2_提供.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk洗面2_提供.Location = New System.Drawing.Point(382, 197)
        Me.chk洗面2_提供.Name = "chk洗面2_提供"
        Me.chk洗面2_提供.Size = New System.Drawing.Size(15, 14)
        Me.chk洗面2_提供.Tag = "洗面2_提供,varchar"
        Me.chk洗面2_提供.Text = ""
        '
        'chk洗面2_家族
        '
        Me.Controls.Add(Me.chk洗面2_家族)
        Me.chk洗面2_家族.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk洗面2_家族.Location = New System.Drawing.Point(432, 197)
        Me.chk洗面2_家族.Name = "chk洗面2_家族"
        Me.chk洗面2_家族.Size = New System.Drawing.Size(15, 14)
        Me.chk洗面2_家族.Tag = "洗面2_家族,varchar"
        Me.chk洗面2_家族.Text = ""
        '
        'chk洗面2_予定
        '
        Me.Controls.Add(Me.chk洗面2_予定)
        Me.chk洗面2_予定.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk洗面2_予定.Location = New System.Drawing.Point(482, 197)
        Me.chk洗面2_予定.Name = "chk洗面2_予定"
        Me.chk洗面2_予定.Size = New System.Drawing.Size(15, 14)
        Me.chk洗面2_予定.Tag = "洗面2_予定,varchar"
        Me.chk洗面2_予定.Text = ""
        '
        'lblP1_8
        '
        Me.Controls.Add(Me.lblP1_8)
        Me.lblP1_8.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP1_8.AutoSize = True
        Me.lblP1_8.Location = New System.Drawing.Point(110, 216)
        Me.lblP1_8.Name = "lblP1_8"
        Me.lblP1_8.Size = New System.Drawing.Size(264, 16)
        Me.lblP1_8.Text = "洗面一部介助"
        '
        'chk洗面3_提供
        '
        Me.Controls.Add(Me.chk洗面3_提供)
        Me.chk洗面3_提供.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk洗面3_提供.Location = New System.Drawing.Point(382, 217)
        Me.chk洗面3_提供.Name = "chk洗面3_提供"
        Me.chk洗面3_提供.Size = New System.Drawing.Size(15, 14)
        Me.chk洗面3_提供.Tag = "洗面3_提供,varchar"
        Me.chk洗面3_提供.Text = ""
        '
        'chk洗面3_家族
        '
        Me.Controls.Add(Me.chk洗面3_家族)
        Me.chk洗面3_家族.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk洗面3_家族.Location = New System.Drawing.Point(432, 217)
        Me.chk洗面3_家族.Name = "chk洗面3_家族"
        Me.chk洗面3_家族.Size = New System.Drawing.Size(15, 14)
        Me.chk洗面3_家族.Tag = "洗面3_家族,varchar"
        Me.chk洗面3_家族.Text = ""
        '
        'chk洗面3_予定
        '
        Me.Controls.Add(Me.chk洗面3_予定)
        Me.chk洗面3_予定.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk洗面3_予定.Location = New System.Drawing.Point(482, 217)
        Me.chk洗面3_予定.Name = "chk洗面3_予定"
        Me.chk洗面3_予定.Size = New System.Drawing.Size(15, 14)
        Me.chk洗面3_予定.Tag = "洗面3_予定,varchar"
        Me.chk洗面3_予定.Text = ""
        '
        'lblP1_9
        '
        Me.Controls.Add(Me.lblP1_9)
        Me.lblP1_9.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP1_9.AutoSize = True
        Me.lblP1_9.Location = New System.Drawing.Point(110, 236)
        Me.lblP1_9.Name = "lblP1_9"
        Me.lblP1_9.Size = New System.Drawing.Size(264, 16)
        Me.lblP1_9.Text = "洗面全介助"
        '
        'chk洗面4_提供
        '
        Me.Controls.Add(Me.chk洗面4_提供)
        Me.chk洗面4_提供.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk洗面4_提供.Location = New System.Drawing.Point(382, 237)
        Me.chk洗面4_提供.Name = "chk洗面4_提供"
        Me.chk洗面4_提供.Size = New System.Drawing.Size(15, 14)
        Me.chk洗面4_提供.Tag = "洗面4_提供,varchar"
        Me.chk洗面4_提供.Text = ""
        '
        'chk洗面4_家族
        '
        Me.Controls.Add(Me.chk洗面4_家族)
        Me.chk洗面4_家族.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk洗面4_家族.Location = New System.Drawing.Point(432, 237)
        Me.chk洗面4_家族.Name = "chk洗面4_家族"
        Me.chk洗面4_家族.Size = New System.Drawing.Size(15, 14)
        Me.chk洗面4_家族.Tag = "洗面4_家族,varchar"
        Me.chk洗面4_家族.Text = ""
        '
        'chk洗面4_予定
        '
        Me.Controls.Add(Me.chk洗面4_予定)
        Me.chk洗面4_予定.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk洗面4_予定.Location = New System.Drawing.Point(482, 237)
        Me.chk洗面4_予定.Name = "chk洗面4_予定"
        Me.chk洗面4_予定.Size = New System.Drawing.Size(15, 14)
        Me.chk洗面4_予定.Tag = "洗面4_予定,varchar"
        Me.chk洗面4_予定.Text = ""
        '
        'lblP1_10
        '
        Me.Controls.Add(Me.lblP1_10)
        Me.lblP1_10.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP1_10.AutoSize = True
        Me.lblP1_10.Location = New System.Drawing.Point(10, 256)
        Me.lblP1_10.Name = "lblP1_10"
        Me.lblP1_10.Size = New System.Drawing.Size(96, 16)
        Me.lblP1_10.Text = "口腔清潔"
        '
        'lblP1_11
        '
        Me.Controls.Add(Me.lblP1_11)
        Me.lblP1_11.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP1_11.AutoSize = True
        Me.lblP1_11.Location = New System.Drawing.Point(110, 256)
        Me.lblP1_11.Name = "lblP1_11"
        Me.lblP1_11.Size = New System.Drawing.Size(264, 16)
        Me.lblP1_11.Text = "口腔清潔の必要物品準備"
        '
        'chk口腔清潔1_提供
        '
        Me.Controls.Add(Me.chk口腔清潔1_提供)
        Me.chk口腔清潔1_提供.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk口腔清潔1_提供.Location = New System.Drawing.Point(382, 257)
        Me.chk口腔清潔1_提供.Name = "chk口腔清潔1_提供"
        Me.chk口腔清潔1_提供.Size = New System.Drawing.Size(15, 14)
        Me.chk口腔清潔1_提供.Tag = "口腔清潔1_提供,varchar"
        Me.chk口腔清潔1_提供.Text = ""
        '
        'chk口腔清潔1_家族
        '
        Me.Controls.Add(Me.chk口腔清潔1_家族)
        Me.chk口腔清潔1_家族.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk口腔清潔1_家族.Location = New System.Drawing.Point(432, 257)
        Me.chk口腔清潔1_家族.Name = "chk口腔清潔1_家族"
        Me.chk口腔清潔1_家族.Size = New System.Drawing.Size(15, 14)
        Me.chk口腔清潔1_家族.Tag = "口腔清潔1_家族,varchar"
        Me.chk口腔清潔1_家族.Text = ""
        '
        'chk口腔清潔1_予定
        '
        Me.Controls.Add(Me.chk口腔清潔1_予定)
        Me.chk口腔清潔1_予定.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk口腔清潔1_予定.Location = New System.Drawing.Point(482, 257)
        Me.chk口腔清潔1_予定.Name = "chk口腔清潔1_予定"
        Me.chk口腔清潔1_予定.Size = New System.Drawing.Size(15, 14)
        Me.chk口腔清潔1_予定.Tag = "口腔清潔1_予定,varchar"
        Me.chk口腔清潔1_予定.Text = ""
        '
        'lblP1_12
        '
        Me.Controls.Add(Me.lblP1_12)
        Me.lblP1_12.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP1_12.AutoSize = True
        Me.lblP1_12.Location = New System.Drawing.Point(110, 276)
        Me.lblP1_12.Name = "lblP1_12"
        Me.lblP1_12.Size = New System.Drawing.Size(264, 16)
        Me.lblP1_12.Text = "口腔清潔の使用物品後始末"
        '
        'chk口腔清潔2_提供
        '
        Me.Controls.Add(Me.chk口腔清潔2_提供)
        Me.chk口腔清潔2_提供.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk口腔清潔2_提供.Location = New System.Drawing.Point(382, 277)
        Me.chk口腔清潔2_提供.Name = "chk口腔清潔2_提供"
        Me.chk口腔清潔2_提供.Size = New System.Drawing.Size(15, 14)
        Me.chk口腔清潔2_提供.Tag = "口腔清潔2_提供,varchar"
        Me.chk口腔清潔2_提供.Text = ""
        '
        'chk口腔清潔2_家族
        '
        Me.Controls.Add(Me.chk口腔清潔2_家族)
        Me.chk口腔清潔2_家族.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk口腔清潔2_家族.Location = New System.Drawing.Point(432, 277)
        Me.chk口腔清潔2_家族.Name = "chk口腔清潔2_家族"
        Me.chk口腔清潔2_家族.Size = New System.Drawing.Size(15, 14)
        Me.chk口腔清潔2_家族.Tag = "口腔清潔2_家族,varchar"
        Me.chk口腔清潔2_家族.Text = ""
        '
        'chk口腔清潔2_予定
        '
        Me.Controls.Add(Me.chk口腔清潔2_予定)
        Me.chk口腔清潔2_予定.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk口腔清潔2_予定.Location = New System.Drawing.Point(482, 277)
        Me.chk口腔清潔2_予定.Name = "chk口腔清潔2_予定"
        Me.chk口腔清潔2_予定.Size = New System.Drawing.Size(15, 14)
        Me.chk口腔清潔2_予定.Tag = "口腔清潔2_予定,varchar"
        Me.chk口腔清潔2_予定.Text = ""
        '
        'lblP1_13
        '
        Me.Controls.Add(Me.lblP1_13)
        Me.lblP1_13.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP1_13.AutoSize = True
        Me.lblP1_13.Location = New System.Drawing.Point(110, 296)
        Me.lblP1_13.Name = "lblP1_13"
        Me.lblP1_13.Size = New System.Drawing.Size(264, 16)
        Me.lblP1_13.Text = "口腔清潔（歯みがき等）"
        '
        'chk口腔清潔3_提供
        '
        Me.Controls.Add(Me.chk口腔清潔3_提供)
        Me.chk口腔清潔3_提供.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk口腔清潔3_提供.Location = New System.Drawing.Point(382, 297)
        Me.chk口腔清潔3_提供.Name = "chk口腔清潔3_提供"
        Me.chk口腔清潔3_提供.Size = New System.Drawing.Size(15, 14)
        Me.chk口腔清潔3_提供.Tag = "口腔清潔3_提供,varchar"
        Me.chk口腔清潔3_提供.Text = ""
        '
        'chk口腔清潔3_家族
        '
        Me.Controls.Add(Me.chk口腔清潔3_家族)
        Me.chk口腔清潔3_家族.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk口腔清潔3_家族.Location = New System.Drawing.Point(432, 297)
        Me.chk口腔清潔3_家族.Name = "chk口腔清潔3_家族"
        Me.chk口腔清潔3_家族.Size = New System.Drawing.Size(15, 14)
        Me.chk口腔清潔3_家族.Tag = "口腔清潔3_家族,varchar"
        Me.chk口腔清潔3_家族.Text = ""
        '
        'chk口腔清潔3_予定
        '
        Me.Controls.Add(Me.chk口腔清潔3_予定)
        Me.chk口腔清潔3_予定.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk口腔清潔3_予定.Location = New System.Drawing.Point(482, 297)
        Me.chk口腔清潔3_予定.Name = "chk口腔清潔3_予定"
        Me.chk口腔清潔3_予定.Size = New System.Drawing.Size(15, 14)
        Me.chk口腔清潔3_予定.Tag = "口腔清潔3_予定,varchar"
        Me.chk口腔清潔3_予定.Text = ""
        '
        'lblP1_14
        '
        Me.Controls.Add(Me.lblP1_14)
        Me.lblP1_14.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP1_14.AutoSize = True
        Me.lblP1_14.Location = New System.Drawing.Point(110, 316)
        Me.lblP1_14.Name = "lblP1_14"
        Me.lblP1_14.Size = New System.Drawing.Size(264, 16)
        Me.lblP1_14.Text = "うがいの介助"
        '
        'chk口腔清潔4_提供
        '
        Me.Controls.Add(Me.chk口腔清潔4_提供)
        Me.chk口腔清潔4_提供.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk口腔清潔4_提供.Location = New System.Drawing.Point(382, 317)
        Me.chk口腔清潔4_提供.Name = "chk口腔清潔4_提供"
        Me.chk口腔清潔4_提供.Size = New System.Drawing.Size(15, 14)
        Me.chk口腔清潔4_提供.Tag = "口腔清潔4_提供,varchar"
        Me.chk口腔清潔4_提供.Text = ""
        '
        'chk口腔清潔4_家族
        '
        Me.Controls.Add(Me.chk口腔清潔4_家族)
        Me.chk口腔清潔4_家族.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk口腔清潔4_家族.Location = New System.Drawing.Point(432, 317)
        Me.chk口腔清潔4_家族.Name = "chk口腔清潔4_家族"
        Me.chk口腔清潔4_家族.Size = New System.Drawing.Size(15, 14)
        Me.chk口腔清潔4_家族.Tag = "口腔清潔4_家族,varchar"
        Me.chk口腔清潔4_家族.Text = ""
        '
        'chk口腔清潔4_予定
        '
        Me.Controls.Add(Me.chk口腔清潔4_予定)
        Me.chk口腔清潔4_予定.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk口腔清潔4_予定.Location = New System.Drawing.Point(482, 317)
        Me.chk口腔清潔4_予定.Name = "chk口腔清潔4_予定"
        Me.chk口腔清潔4_予定.Size = New System.Drawing.Size(15, 14)
        Me.chk口腔清潔4_予定.Tag = "口腔清潔4_予定,varchar"
        Me.chk口腔清潔4_予定.Text = ""
        '
        'lblP1_15
        '
        Me.Controls.Add(Me.lblP1_15)
        Me.lblP1_15.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP1_15.AutoSize = True
        Me.lblP1_15.Location = New System.Drawing.Point(110, 336)
        Me.lblP1_15.Name = "lblP1_15"
        Me.lblP1_15.Size = New System.Drawing.Size(264, 16)
        Me.lblP1_15.Text = "入れ歯の手入れ"
        '
        'chk口腔清潔5_提供
        '
        Me.Controls.Add(Me.chk口腔清潔5_提供)
        Me.chk口腔清潔5_提供.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk口腔清潔5_提供.Location = New System.Drawing.Point(382, 337)
        Me.chk口腔清潔5_提供.Name = "chk口腔清潔5_提供"
        Me.chk口腔清潔5_提供.Size = New System.Drawing.Size(15, 14)
        Me.chk口腔清潔5_提供.Tag = "口腔清潔5_提供,varchar"
        Me.chk口腔清潔5_提供.Text = ""
        '
        'chk口腔清潔5_家族
        '
        Me.Controls.Add(Me.chk口腔清潔5_家族)
        Me.chk口腔清潔5_家族.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk口腔清潔5_家族.Location = New System.Drawing.Point(432, 337)
        Me.chk口腔清潔5_家族.Name = "chk口腔清潔5_家族"
        Me.chk口腔清潔5_家族.Size = New System.Drawing.Size(15, 14)
        Me.chk口腔清潔5_家族.Tag = "口腔清潔5_家族,varchar"
        Me.chk口腔清潔5_家族.Text = ""
        '
        'chk口腔清潔5_予定
        '
        Me.Controls.Add(Me.chk口腔清潔5_予定)
        Me.chk口腔清潔5_予定.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk口腔清潔5_予定.Location = New System.Drawing.Point(482, 337)
        Me.chk口腔清潔5_予定.Name = "chk口腔清潔5_予定"
        Me.chk口腔清潔5_予定.Size = New System.Drawing.Size(15, 14)
        Me.chk口腔清潔5_予定.Tag = "口腔清潔5_予定,varchar"
        Me.chk口腔清潔5_予定.Text = ""
        '
        'lblP1_16
        '
        Me.Controls.Add(Me.lblP1_16)
        Me.lblP1_16.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP1_16.AutoSize = True
        Me.lblP1_16.Location = New System.Drawing.Point(110, 356)
        Me.lblP1_16.Name = "lblP1_16"
        Me.lblP1_16.Size = New System.Drawing.Size(264, 16)
        Me.lblP1_16.Text = "口唇の乾燥を防ぐ"
        '
        'chk口腔清潔6_提供
        '
        Me.Controls.Add(Me.chk口腔清潔6_提供)
        Me.chk口腔清潔6_提供.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk口腔清潔6_提供.Location = New System.Drawing.Point(382, 357)
        Me.chk口腔清潔6_提供.Name = "chk口腔清潔6_提供"
        Me.chk口腔清潔6_提供.Size = New System.Drawing.Size(15, 14)
        Me.chk口腔清潔6_提供.Tag = "口腔清潔6_提供,varchar"
        Me.chk口腔清潔6_提供.Text = ""
        '
        'chk口腔清潔6_家族
        '
        Me.Controls.Add(Me.chk口腔清潔6_家族)
        Me.chk口腔清潔6_家族.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk口腔清潔6_家族.Location = New System.Drawing.Point(432, 357)
        Me.chk口腔清潔6_家族.Name = "chk口腔清潔6_家族"
        Me.chk口腔清潔6_家族.Size = New System.Drawing.Size(15, 14)
        Me.chk口腔清潔6_家族.Tag = "口腔清潔6_家族,varchar"
        Me.chk口腔清潔6_家族.Text = ""
        '
        'chk口腔清潔6_予定
        '
        Me.Controls.Add(Me.chk口腔清潔6_予定)
        Me.chk口腔清潔6_予定.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk口腔清潔6_予定.Location = New System.Drawing.Point(482, 357)
        Me.chk口腔清潔6_予定.Name = "chk口腔清潔6_予定"
        Me.chk口腔清潔6_予定.Size = New System.Drawing.Size(15, 14)
        Me.chk口腔清潔6_予定.Tag = "口腔清潔6_予定,varchar"
        Me.chk口腔清潔6_予定.Text = ""
        '
        'lblP1_17
        '
        Me.Controls.Add(Me.lblP1_17)
        Me.lblP1_17.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP1_17.AutoSize = True
        Me.lblP1_17.Location = New System.Drawing.Point(10, 376)
        Me.lblP1_17.Name = "lblP1_17"
        Me.lblP1_17.Size = New System.Drawing.Size(96, 16)
        Me.lblP1_17.Text = "整容"
        '
        'lblP1_18
        '
        Me.Controls.Add(Me.lblP1_18)
        Me.lblP1_18.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP1_18.AutoSize = True
        Me.lblP1_18.Location = New System.Drawing.Point(110, 376)
        Me.lblP1_18.Name = "lblP1_18"
        Me.lblP1_18.Size = New System.Drawing.Size(264, 16)
        Me.lblP1_18.Text = "結髪、整髪"
        '
        'chk整容1_提供
        '
        Me.Controls.Add(Me.chk整容1_提供)
        Me.chk整容1_提供.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk整容1_提供.Location = New System.Drawing.Point(382, 377)
        Me.chk整容1_提供.Name = "chk整容1_提供"
        Me.chk整容1_提供.Size = New System.Drawing.Size(15, 14)
        Me.chk整容1_提供.Tag = "整容1_提供,varchar"
        Me.chk整容1_提供.Text = ""
        '
        'chk整容1_家族
        '
        Me.Controls.Add(Me.chk整容1_家族)
        Me.chk整容1_家族.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk整容1_家族.Location = New System.Drawing.Point(432, 377)
        Me.chk整容1_家族.Name = "chk整容1_家族"
        Me.chk整容1_家族.Size = New System.Drawing.Size(15, 14)
        Me.chk整容1_家族.Tag = "整容1_家族,varchar"
        Me.chk整容1_家族.Text = ""
        '
        'chk整容1_予定
        '
        Me.Controls.Add(Me.chk整容1_予定)
        Me.chk整容1_予定.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk整容1_予定.Location = New System.Drawing.Point(482, 377)
        Me.chk整容1_予定.Name = "chk整容1_予定"
        Me.chk整容1_予定.Size = New System.Drawing.Size(15, 14)
        Me.chk整容1_予定.Tag = "整容1_予定,varchar"
        Me.chk整容1_予定.Text = ""
        '
        'lblP1_19
        '
        Me.Controls.Add(Me.lblP1_19)
        Me.lblP1_19.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP1_19.AutoSize = True
        Me.lblP1_19.Location = New System.Drawing.Point(110, 396)
        Me.lblP1_19.Name = "lblP1_19"
        Me.lblP1_19.Size = New System.Drawing.Size(264, 16)
        Me.lblP1_19.Text = "散髪"
        '
        'chk整容2_提供
        '
        Me.Controls.Add(Me.chk整容2_提供)
        Me.chk整容2_提供.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk整容2_提供.Location = New System.Drawing.Point(382, 397)
        Me.chk整容2_提供.Name = "chk整容2_提供"
        Me.chk整容2_提供.Size = New System.Drawing.Size(15, 14)
        Me.chk整容2_提供.Tag = "整容2_提供,varchar"
        Me.chk整容2_提供.Text = ""
        '
        'chk整容2_家族
        '
        Me.Controls.Add(Me.chk整容2_家族)
        Me.chk整容2_家族.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk整容2_家族.Location = New System.Drawing.Point(432, 397)
        Me.chk整容2_家族.Name = "chk整容2_家族"
        Me.chk整容2_家族.Size = New System.Drawing.Size(15, 14)
        Me.chk整容2_家族.Tag = "整容2_家族,varchar"
        Me.chk整容2_家族.Text = ""
        '
        'chk整容2_予定
        '
        Me.Controls.Add(Me.chk整容2_予定)
        Me.chk整容2_予定.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk整容2_予定.Location = New System.Drawing.Point(482, 397)
        Me.chk整容2_予定.Name = "chk整容2_予定"
        Me.chk整容2_予定.Size = New System.Drawing.Size(15, 14)
        Me.chk整容2_予定.Tag = "整容2_予定,varchar"
        Me.chk整容2_予定.Text = ""
        '
        'lblP1_20
        '
        Me.Controls.Add(Me.lblP1_20)
        Me.lblP1_20.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP1_20.AutoSize = True
        Me.lblP1_20.Location = New System.Drawing.Point(110, 416)
        Me.lblP1_20.Name = "lblP1_20"
        Me.lblP1_20.Size = New System.Drawing.Size(264, 16)
        Me.lblP1_20.Text = "爪切り"
        '
        'chk整容3_提供
        '
        Me.Controls.Add(Me.chk整容3_提供)
        Me.chk整容3_提供.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk整容3_提供.Location = New System.Drawing.Point(382, 417)
        Me.chk整容3_提供.Name = "chk整容3_提供"
        Me.chk整容3_提供.Size = New System.Drawing.Size(15, 14)
        Me.chk整容3_提供.Tag = "整容3_提供,varchar"
        Me.chk整容3_提供.Text = ""
        '
        'chk整容3_家族
        '
        Me.Controls.Add(Me.chk整容3_家族)
        Me.chk整容3_家族.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk整容3_家族.Location = New System.Drawing.Point(432, 417)
        Me.chk整容3_家族.Name = "chk整容3_家族"
        Me.chk整容3_家族.Size = New System.Drawing.Size(15, 14)
        Me.chk整容3_家族.Tag = "整容3_家族,varchar"
        Me.chk整容3_家族.Text = ""
        '
        'chk整容3_予定
        '
        Me.Controls.Add(Me.chk整容3_予定)
        Me.chk整容3_予定.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk整容3_予定.Location = New System.Drawing.Point(482, 417)
        Me.chk整容3_予定.Name = "chk整容3_予定"
        Me.chk整容3_予定.Size = New System.Drawing.Size(15, 14)
        Me.chk整容3_予定.Tag = "整容3_予定,varchar"
        Me.chk整容3_予定.Text = ""
        '
        'lblP1_21
        '
        Me.Controls.Add(Me.lblP1_21)
        Me.lblP1_21.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP1_21.AutoSize = True
        Me.lblP1_21.Location = New System.Drawing.Point(110, 436)
        Me.lblP1_21.Name = "lblP1_21"
        Me.lblP1_21.Size = New System.Drawing.Size(264, 16)
        Me.lblP1_21.Text = "髭剃り"
        '
        'chk整容4_提供
        '
        Me.Controls.Add(Me.chk整容4_提供)
        Me.chk整容4_提供.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk整容4_提供.Location = New System.Drawing.Point(382, 437)
        Me.chk整容4_提供.Name = "chk整容4_提供"
        Me.chk整容4_提供.Size = New System.Drawing.Size(15, 14)
        Me.chk整容4_提供.Tag = "整容4_提供,varchar"
        Me.chk整容4_提供.Text = ""
        '
        'chk整容4_家族
        '
        Me.Controls.Add(Me.chk整容4_家族)
        Me.chk整容4_家族.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk整容4_家族.Location = New System.Drawing.Point(432, 437)
        Me.chk整容4_家族.Name = "chk整容4_家族"
        Me.chk整容4_家族.Size = New System.Drawing.Size(15, 14)
        Me.chk整容4_家族.Tag = "整容4_家族,varchar"
        Me.chk整容4_家族.Text = ""
        '
        'chk整容4_予定
        '
        Me.Controls.Add(Me.chk整容4_予定)
        Me.chk整容4_予定.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk整容4_予定.Location = New System.Drawing.Point(482, 437)
        Me.chk整容4_予定.Name = "chk整容4_予定"
        Me.chk整容4_予定.Size = New System.Drawing.Size(15, 14)
        Me.chk整容4_予定.Tag = "整容4_予定,varchar"
        Me.chk整容4_予定.Text = ""
        '
        'lblP1_22
        '
        Me.Controls.Add(Me.lblP1_22)
        Me.lblP1_22.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP1_22.AutoSize = True
        Me.lblP1_22.Location = New System.Drawing.Point(110, 456)
        Me.lblP1_22.Name = "lblP1_22"
        Me.lblP1_22.Size = New System.Drawing.Size(264, 16)
        Me.lblP1_22.Text = "耳掃除"
        '
        'chk整容5_提供
        '
        Me.Controls.Add(Me.chk整容5_提供)
        Me.chk整容5_提供.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk整容5_提供.Location = New System.Drawing.Point(382, 457)
        Me.chk整容5_提供.Name = "chk整容5_提供"
        Me.chk整容5_提供.Size = New System.Drawing.Size(15, 14)
        Me.chk整容5_提供.Tag = "整容5_提供,varchar"
        Me.chk整容5_提供.Text = ""
        '
        'chk整容5_家族
        '
        Me.Controls.Add(Me.chk整容5_家族)
        Me.chk整容5_家族.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk整容5_家族.Location = New System.Drawing.Point(432, 457)
        Me.chk整容5_家族.Name = "chk整容5_家族"
        Me.chk整容5_家族.Size = New System.Drawing.Size(15, 14)
        Me.chk整容5_家族.Tag = "整容5_家族,varchar"
        Me.chk整容5_家族.Text = ""
        '
        'chk整容5_予定
        '
        Me.Controls.Add(Me.chk整容5_予定)
        Me.chk整容5_予定.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk整容5_予定.Location = New System.Drawing.Point(482, 457)
        Me.chk整容5_予定.Name = "chk整容5_予定"
        Me.chk整容5_予定.Size = New System.Drawing.Size(15, 14)
        Me.chk整容5_予定.Tag = "整容5_予定,varchar"
        Me.chk整容5_予定.Text = ""
        '
        'lblP1_23
        '
        Me.Controls.Add(Me.lblP1_23)
        Me.lblP1_23.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP1_23.AutoSize = True
        Me.lblP1_23.Location = New System.Drawing.Point(10, 476)
        Me.lblP1_23.Name = "lblP1_23"
        Me.lblP1_23.Size = New System.Drawing.Size(96, 16)
        Me.lblP1_23.Text = "更衣"
        '
        'lblP1_24
        '
        Me.Controls.Add(Me.lblP1_24)
        Me.lblP1_24.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP1_24.AutoSize = True
        Me.lblP1_24.Location = New System.Drawing.Point(110, 476)
        Me.lblP1_24.Name = "lblP1_24"
        Me.lblP1_24.Size = New System.Drawing.Size(264, 16)
        Me.lblP1_24.Text = "衣服・靴下・靴の準備"
        '
        'chk更衣1_提供
        '
        Me.Controls.Add(Me.chk更衣1_提供)
        Me.chk更衣1_提供.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk更衣1_提供.Location = New System.Drawing.Point(382, 477)
        Me.chk更衣1_提供.Name = "chk更衣1_提供"
        Me.chk更衣1_提供.Size = New System.Drawing.Size(15, 14)
        Me.chk更衣1_提供.Tag = "更衣1_提供,varchar"
        Me.chk更衣1_提供.Text = ""
        '
        'chk更衣1_家族
        '
        Me.Controls.Add(Me.chk更衣1_家族)
        Me.chk更衣1_家族.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk更衣1_家族.Location = New System.Drawing.Point(432, 477)
        Me.chk更衣1_家族.Name = "chk更衣1_家族"
        Me.chk更衣1_家族.Size = New System.Drawing.Size(15, 14)
        Me.chk更衣1_家族.Tag = "更衣1_家族,varchar"
        Me.chk更衣1_家族.Text = ""
        '
        'chk更衣1_予定
        '
        Me.Controls.Add(Me.chk更衣1_予定)
        Me.chk更衣1_予定.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk更衣1_予定.Location = New System.Drawing.Point(482, 477)
        Me.chk更衣1_予定.Name = "chk更衣1_予定"
        Me.chk更衣1_予定.Size = New System.Drawing.Size(15, 14)
        Me.chk更衣1_予定.Tag = "更衣1_予定,varchar"
        Me.chk更衣1_予定.Text = ""
        '
        'lblP1_25
        '
        Me.Controls.Add(Me.lblP1_25)
        Me.lblP1_25.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP1_25.AutoSize = True
        Me.lblP1_25.Location = New System.Drawing.Point(110, 496)
        Me.lblP1_25.Name = "lblP1_25"
        Me.lblP1_25.Size = New System.Drawing.Size(264, 16)
        Me.lblP1_25.Text = "更衣動作の見守り、指示"
        '
        'chk更衣2_提供
        '
        Me.Controls.Add(Me.chk更衣2_提供)
        Me.chk更衣2_提供.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk更衣2_提供.Location = New System.Drawing.Point(382, 497)
        Me.chk更衣2_提供.Name = "chk更衣2_提供"
        Me.chk更衣2_提供.Size = New System.Drawing.Size(15, 14)
        Me.chk更衣2_提供.Tag = "更衣2_提供,varchar"
        Me.chk更衣2_提供.Text = ""
        '
        'chk更衣2_家族
        '
        Me.Controls.Add(Me.chk更衣2_家族)
        Me.chk更衣2_家族.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk更衣2_家族.Location = New System.Drawing.Point(432, 497)
        Me.chk更衣2_家族.Name = "chk更衣2_家族"
        Me.chk更衣2_家族.Size = New System.Drawing.Size(15, 14)
        Me.chk更衣2_家族.Tag = "更衣2_家族,varchar"
        Me.chk更衣2_家族.Text = ""
        '
        'chk更衣2_予定
        '
        Me.Controls.Add(Me.chk更衣2_予定)
        Me.chk更衣2_予定.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk更衣2_予定.Location = New System.Drawing.Point(482, 497)
        Me.chk更衣2_予定.Name = "chk更衣2_予定"
        Me.chk更衣2_予定.Size = New System.Drawing.Size(15, 14)
        Me.chk更衣2_予定.Tag = "更衣2_予定,varchar"
        Me.chk更衣2_予定.Text = ""
        '
        'lblP1_26
        '
        Me.Controls.Add(Me.lblP1_26)
        Me.lblP1_26.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP1_26.AutoSize = True
        Me.lblP1_26.Location = New System.Drawing.Point(110, 516)
        Me.lblP1_26.Name = "lblP1_26"
        Me.lblP1_26.Size = New System.Drawing.Size(264, 16)
        Me.lblP1_26.Text = "更衣動作の一部介助"
        '
        'chk更衣3_提供
        '
        Me.Controls.Add(Me.chk更衣3_提供)
        Me.chk更衣3_提供.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk更衣3_提供.Location = New System.Drawing.Point(382, 517)
        Me.chk更衣3_提供.Name = "chk更衣3_提供"
        Me.chk更衣3_提供.Size = New System.Drawing.Size(15, 14)
        Me.chk更衣3_提供.Tag = "更衣3_提供,varchar"
        Me.chk更衣3_提供.Text = ""
        '
        'chk更衣3_家族
        '
        Me.Controls.Add(Me.chk更衣3_家族)
        Me.chk更衣3_家族.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk更衣3_家族.Location = New System.Drawing.Point(432, 517)
        Me.chk更衣3_家族.Name = "chk更衣3_家族"
        Me.chk更衣3_家族.Size = New System.Drawing.Size(15, 14)
        Me.chk更衣3_家族.Tag = "更衣3_家族,varchar"
        Me.chk更衣3_家族.Text = ""
        '
        'chk更衣3_予定
        '
        Me.Controls.Add(Me.chk更衣3_予定)
        Me.chk更衣3_予定.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk更衣3_予定.Location = New System.Drawing.Point(482, 517)
        Me.chk更衣3_予定.Name = "chk更衣3_予定"
        Me.chk更衣3_予定.Size = New System.Drawing.Size(15, 14)
        Me.chk更衣3_予定.Tag = "更衣3_予定,varchar"
        Me.chk更衣3_予定.Text = ""
        '
        'lblP1_27
        '
        Me.Controls.Add(Me.lblP1_27)
        Me.lblP1_27.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP1_27.AutoSize = True
        Me.lblP1_27.Location = New System.Drawing.Point(110, 536)
        Me.lblP1_27.Name = "lblP1_27"
        Me.lblP1_27.Size = New System.Drawing.Size(264, 16)
        Me.lblP1_27.Text = "更衣動作の全介助"
        '
        'chk更衣4_提供
        '
        Me.Controls.Add(Me.chk更衣4_提供)
        Me.chk更衣4_提供.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk更衣4_提供.Location = New System.Drawing.Point(382, 537)
        Me.chk更衣4_提供.Name = "chk更衣4_提供"
        Me.chk更衣4_提供.Size = New System.Drawing.Size(15, 14)
        Me.chk更衣4_提供.Tag = "更衣4_提供,varchar"
        Me.chk更衣4_提供.Text = ""
        '
        'chk更衣4_家族
        '
        Me.Controls.Add(Me.chk更衣4_家族)
        Me.chk更衣4_家族.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk更衣4_家族.Location = New System.Drawing.Point(432, 537)
        Me.chk更衣4_家族.Name = "chk更衣4_家族"
        Me.chk更衣4_家族.Size = New System.Drawing.Size(15, 14)
        Me.chk更衣4_家族.Tag = "更衣4_家族,varchar"
        Me.chk更衣4_家族.Text = ""
        '
        'chk更衣4_予定
        '
        Me.Controls.Add(Me.chk更衣4_予定)
        Me.chk更衣4_予定.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk更衣4_予定.Location = New System.Drawing.Point(482, 537)
        Me.chk更衣4_予定.Name = "chk更衣4_予定"
        Me.chk更衣4_予定.Size = New System.Drawing.Size(15, 14)
        Me.chk更衣4_予定.Tag = "更衣4_予定,varchar"
        Me.chk更衣4_予定.Text = ""
        '
        'lblP1_28
        '
        Me.Controls.Add(Me.lblP1_28)
        Me.lblP1_28.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP1_28.AutoSize = True
        Me.lblP1_28.Location = New System.Drawing.Point(110, 556)
        Me.lblP1_28.Name = "lblP1_28"
        Me.lblP1_28.Size = New System.Drawing.Size(264, 16)
        Me.lblP1_28.Text = "衣服を整える"
        '
        'chk更衣5_提供
        '
        Me.Controls.Add(Me.chk更衣5_提供)
        Me.chk更衣5_提供.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk更衣5_提供.Location = New System.Drawing.Point(382, 557)
        Me.chk更衣5_提供.Name = "chk更衣5_提供"
        Me.chk更衣5_提供.Size = New System.Drawing.Size(15, 14)
        Me.chk更衣5_提供.Tag = "更衣5_提供,varchar"
        Me.chk更衣5_提供.Text = ""
        '
        'chk更衣5_家族
        '
        Me.Controls.Add(Me.chk更衣5_家族)
        Me.chk更衣5_家族.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk更衣5_家族.Location = New System.Drawing.Point(432, 557)
        Me.chk更衣5_家族.Name = "chk更衣5_家族"
        Me.chk更衣5_家族.Size = New System.Drawing.Size(15, 14)
        Me.chk更衣5_家族.Tag = "更衣5_家族,varchar"
        Me.chk更衣5_家族.Text = ""
        '
        'chk更衣5_予定
        '
        Me.Controls.Add(Me.chk更衣5_予定)
        Me.chk更衣5_予定.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk更衣5_予定.Location = New System.Drawing.Point(482, 557)
        Me.chk更衣5_予定.Name = "chk更衣5_予定"
        Me.chk更衣5_予定.Size = New System.Drawing.Size(15, 14)
        Me.chk更衣5_予定.Tag = "更衣5_予定,varchar"
        Me.chk更衣5_予定.Text = ""
        '
        'lblP1_29
        '
        Me.Controls.Add(Me.lblP1_29)
        Me.lblP1_29.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP1_29.AutoSize = True
        Me.lblP1_29.Location = New System.Drawing.Point(540, 152)
        Me.lblP1_29.Name = "lblP1_29"
        Me.lblP1_29.Size = New System.Drawing.Size(162, 16)
        Me.lblP1_29.Text = "ケア提供の場所／使用器具等"
        '
        'lblP1_30
        '
        Me.Controls.Add(Me.lblP1_30)
        Me.lblP1_30.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP1_30.AutoSize = True
        Me.lblP1_30.Location = New System.Drawing.Point(540, 176)
        Me.lblP1_30.Name = "lblP1_30"
        Me.lblP1_30.Size = New System.Drawing.Size(66, 16)
        Me.lblP1_30.Text = "洗面の場所"
        '
        'chk洗面場所1
        '
        Me.Controls.Add(Me.chk洗面場所1)
        Me.chk洗面場所1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk洗面場所1.AutoSize = True
        Me.chk洗面場所1.Location = New System.Drawing.Point(560, 196)
        Me.chk洗面場所1.Name = "chk洗面場所1"
        Me.chk洗面場所1.Size = New System.Drawing.Size(160, 16)
        Me.chk洗面場所1.Tag = "洗面場所1,varchar"
        Me.chk洗面場所1.Text = "洗面所"
        '
        'chk洗面場所2
        '
        Me.Controls.Add(Me.chk洗面場所2)
        Me.chk洗面場所2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk洗面場所2.AutoSize = True
        Me.chk洗面場所2.Location = New System.Drawing.Point(560, 217)
        Me.chk洗面場所2.Name = "chk洗面場所2"
        Me.chk洗面場所2.Size = New System.Drawing.Size(160, 16)
        Me.chk洗面場所2.Tag = "洗面場所2,varchar"
        Me.chk洗面場所2.Text = "ホール"
        '
        'chk洗面場所3
        '
        Me.Controls.Add(Me.chk洗面場所3)
        Me.chk洗面場所3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk洗面場所3.AutoSize = True
        Me.chk洗面場所3.Location = New System.Drawing.Point(560, 238)
        Me.chk洗面場所3.Name = "chk洗面場所3"
        Me.chk洗面場所3.Size = New System.Drawing.Size(160, 16)
        Me.chk洗面場所3.Tag = "洗面場所3,varchar"
        Me.chk洗面場所3.Text = "居室（ベッド以外）"
        '
        'chk洗面場所4
        '
        Me.Controls.Add(Me.chk洗面場所4)
        Me.chk洗面場所4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk洗面場所4.AutoSize = True
        Me.chk洗面場所4.Location = New System.Drawing.Point(560, 259)
        Me.chk洗面場所4.Name = "chk洗面場所4"
        Me.chk洗面場所4.Size = New System.Drawing.Size(160, 16)
        Me.chk洗面場所4.Tag = "洗面場所4,varchar"
        Me.chk洗面場所4.Text = "ベッド・布団"
        '
        'ttb洗面場所_その他
        '
        Me.Controls.Add(Me.ttb洗面場所_その他)
        Me.ttb洗面場所_その他.AutoSize = True
        Me.ttb洗面場所_その他.Location = New System.Drawing.Point(560, 280)
        Me.ttb洗面場所_その他.Name = "ttb洗面場所_その他"
        Me.ttb洗面場所_その他.Size = New System.Drawing.Size(160, 16)
        Me.ttb洗面場所_その他.Tag = "洗面場所_その他,varchar"
        Me.ttb洗面場所_その他.Text = "その他"
        '
        'ttb洗面場所_その他_内容
        '
        Me.Controls.Add(Me.ttb洗面場所_その他_内容)
        Me.ttb洗面場所_その他_内容.Location = New System.Drawing.Point(730, 278)
        Me.ttb洗面場所_その他_内容.Name = "ttb洗面場所_その他_内容"
        Me.ttb洗面場所_その他_内容.Size = New System.Drawing.Size(240, 19)
        Me.ttb洗面場所_その他_内容.Tag = "洗面場所_その他_内容,varchar"
        '
        'lblP1_31
        '
        Me.Controls.Add(Me.lblP1_31)
        Me.lblP1_31.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP1_31.AutoSize = True
        Me.lblP1_31.Location = New System.Drawing.Point(540, 301)
        Me.lblP1_31.Name = "lblP1_31"
        Me.lblP1_31.Size = New System.Drawing.Size(54, 16)
        Me.lblP1_31.Text = "洗面用具"
        '
        'chk洗面用具1
        '
        Me.Controls.Add(Me.chk洗面用具1)
        Me.chk洗面用具1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk洗面用具1.AutoSize = True
        Me.chk洗面用具1.Location = New System.Drawing.Point(560, 321)
        Me.chk洗面用具1.Name = "chk洗面用具1"
        Me.chk洗面用具1.Size = New System.Drawing.Size(160, 16)
        Me.chk洗面用具1.Tag = "洗面用具1,varchar"
        Me.chk洗面用具1.Text = "洗面器"
        '
        'chk洗面用具2
        '
        Me.Controls.Add(Me.chk洗面用具2)
        Me.chk洗面用具2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk洗面用具2.AutoSize = True
        Me.chk洗面用具2.Location = New System.Drawing.Point(560, 342)
        Me.chk洗面用具2.Name = "chk洗面用具2"
        Me.chk洗面用具2.Size = New System.Drawing.Size(160, 16)
        Me.chk洗面用具2.Tag = "洗面用具2,varchar"
        Me.chk洗面用具2.Text = "蒸しタオル"
        '
        'chk洗面用具_自助具
        '
        Me.Controls.Add(Me.chk洗面用具_自助具)
        Me.chk洗面用具_自助具.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk洗面用具_自助具.AutoSize = True
        Me.chk洗面用具_自助具.Location = New System.Drawing.Point(560, 363)
        Me.chk洗面用具_自助具.Name = "chk洗面用具_自助具"
        Me.chk洗面用具_自助具.Size = New System.Drawing.Size(160, 16)
        Me.chk洗面用具_自助具.Tag = "洗面用具_自助具,varchar"
        Me.chk洗面用具_自助具.Text = "自助具"
        '
        'ttb洗面用具_自助具_内容
        '
        Me.Controls.Add(Me.ttb洗面用具_自助具_内容)
        Me.ttb洗面用具_自助具_内容.Location = New System.Drawing.Point(730, 361)
        Me.ttb洗面用具_自助具_内容.Name = "ttb洗面用具_自助具_内容"
        Me.ttb洗面用具_自助具_内容.Size = New System.Drawing.Size(240, 19)
        Me.ttb洗面用具_自助具_内容.Tag = "洗面用具_自助具_内容,varchar"
        '
        'ttb洗面用具_その他
        '
        Me.Controls.Add(Me.ttb洗面用具_その他)
        Me.ttb洗面用具_その他.AutoSize = True
        Me.ttb洗面用具_その他.Location = New System.Drawing.Point(560, 384)
        Me.ttb洗面用具_その他.Name = "ttb洗面用具_その他"
        Me.ttb洗面用具_その他.Size = New System.Drawing.Size(160, 16)
        Me.ttb洗面用具_その他.Tag = "洗面用具_その他,varchar"
        Me.ttb洗面用具_その他.Text = "その他"
        '
        'ttb洗面用具_その他_内容
        '
        Me.Controls.Add(Me.ttb洗面用具_その他_内容)
        Me.ttb洗面用具_その他_内容.Location = New System.Drawing.Point(730, 382)
        Me.ttb洗面用具_その他_内容.Name = "ttb洗面用具_その他_内容"
        Me.ttb洗面用具_その他_内容.Size = New System.Drawing.Size(240, 19)
        Me.ttb洗面用具_その他_内容.Tag = "洗面用具_その他_内容,varchar"
        '
        'chk洗面用具_予備1
        '
        Me.Controls.Add(Me.chk洗面用具_予備1)
        Me.chk洗面用具_予備1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk洗面用具_予備1.Location = New System.Drawing.Point(560, 405)
        Me.chk洗面用具_予備1.Name = "chk洗面用具_予備1"
        Me.chk洗面用具_予備1.Size = New System.Drawing.Size(160, 16)
        Me.chk洗面用具_予備1.Tag = "洗面用具_予備1,varchar"
        Me.chk洗面用具_予備1.Text = ""
        '
        'ttb洗面用具_予備1_内容
        '
        Me.Controls.Add(Me.ttb洗面用具_予備1_内容)
        Me.ttb洗面用具_予備1_内容.Location = New System.Drawing.Point(730, 403)
        Me.ttb洗面用具_予備1_内容.Name = "ttb洗面用具_予備1_内容"
        Me.ttb洗面用具_予備1_内容.Size = New System.Drawing.Size(240, 19)
        Me.ttb洗面用具_予備1_内容.Tag = "洗面用具_予備1_内容,varchar"
        '
        'chk洗面用具_予備2
        '
        Me.Controls.Add(Me.chk洗面用具_予備2)
        Me.chk洗面用具_予備2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk洗面用具_予備2.Location = New System.Drawing.Point(560, 426)
        Me.chk洗面用具_予備2.Name = "chk洗面用具_予備2"
        Me.chk洗面用具_予備2.Size = New System.Drawing.Size(160, 16)
        Me.chk洗面用具_予備2.Tag = "洗面用具_予備2,varchar"
        Me.chk洗面用具_予備2.Text = ""
        '
        'ttb洗面用具_予備2_内容
        '
        Me.Controls.Add(Me.ttb洗面用具_予備2_内容)
        Me.ttb洗面用具_予備2_内容.Location = New System.Drawing.Point(730, 424)
        Me.ttb洗面用具_予備2_内容.Name = "ttb洗面用具_予備2_内容"
        Me.ttb洗面用具_予備2_内容.Size = New System.Drawing.Size(240, 19)
        Me.ttb洗面用具_予備2_内容.Tag = "洗面用具_予備2_内容,varchar"
        '
        'lblP1_32
        '
        Me.Controls.Add(Me.lblP1_32)
        Me.lblP1_32.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP1_32.AutoSize = True
        Me.lblP1_32.Location = New System.Drawing.Point(540, 447)
        Me.lblP1_32.Name = "lblP1_32"
        Me.lblP1_32.Size = New System.Drawing.Size(78, 16)
        Me.lblP1_32.Text = "口腔清潔用具"
        '
        'chk口腔清潔用具1
        '
        Me.Controls.Add(Me.chk口腔清潔用具1)
        Me.chk口腔清潔用具1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk口腔清潔用具1.AutoSize = True
        Me.chk口腔清潔用具1.Location = New System.Drawing.Point(560, 467)
        Me.chk口腔清潔用具1.Name = "chk口腔清潔用具1"
        Me.chk口腔清潔用具1.Size = New System.Drawing.Size(160, 16)
        Me.chk口腔清潔用具1.Tag = "口腔清潔用具1,varchar"
        Me.chk口腔清潔用具1.Text = "歯ブラシ"
        '
        'chk口腔清潔用具2
        '
        Me.Controls.Add(Me.chk口腔清潔用具2)
        Me.chk口腔清潔用具2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk口腔清潔用具2.AutoSize = True
        Me.chk口腔清潔用具2.Location = New System.Drawing.Point(560, 488)
        Me.chk口腔清潔用具2.Name = "chk口腔清潔用具2"
        Me.chk口腔清潔用具2.Size = New System.Drawing.Size(160, 16)
        Me.chk口腔清潔用具2.Tag = "口腔清潔用具2,varchar"
        Me.chk口腔清潔用具2.Text = "綿棒・ガーゼ等"
        '
        'chk口腔清潔用具3
        '
        Me.Controls.Add(Me.chk口腔清潔用具3)
        Me.chk口腔清潔用具3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk口腔清潔用具3.AutoSize = True
        Me.chk口腔清潔用具3.Location = New System.Drawing.Point(560, 509)
        Me.chk口腔清潔用具3.Name = "chk口腔清潔用具3"
        Me.chk口腔清潔用具3.Size = New System.Drawing.Size(160, 16)
        Me.chk口腔清潔用具3.Tag = "口腔清潔用具3,varchar"
        Me.chk口腔清潔用具3.Text = "義歯洗浄剤"
        '
        'chk口腔清潔用具_自助具
        '
        Me.Controls.Add(Me.chk口腔清潔用具_自助具)
        Me.chk口腔清潔用具_自助具.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk口腔清潔用具_自助具.AutoSize = True
        Me.chk口腔清潔用具_自助具.Location = New System.Drawing.Point(560, 530)
        Me.chk口腔清潔用具_自助具.Name = "chk口腔清潔用具_自助具"
        Me.chk口腔清潔用具_自助具.Size = New System.Drawing.Size(160, 16)
        Me.chk口腔清潔用具_自助具.Tag = "口腔清潔用具_自助具,varchar"
        Me.chk口腔清潔用具_自助具.Text = "自助具"
        '
        'ttb口腔清潔用具_自助具_内容
        '
        Me.Controls.Add(Me.ttb口腔清潔用具_自助具_内容)
        Me.ttb口腔清潔用具_自助具_内容.Location = New System.Drawing.Point(730, 528)
        Me.ttb口腔清潔用具_自助具_内容.Name = "ttb口腔清潔用具_自助具_内容"
        Me.ttb口腔清潔用具_自助具_内容.Size = New System.Drawing.Size(240, 19)
        Me.ttb口腔清潔用具_自助具_内容.Tag = "口腔清潔用具_自助具_内容,varchar"
        '
        'ttb口腔清潔用具_その他
        '
        Me.Controls.Add(Me.ttb口腔清潔用具_その他)
        Me.ttb口腔清潔用具_その他.AutoSize = True
        Me.ttb口腔清潔用具_その他.Location = New System.Drawing.Point(560, 551)
        Me.ttb口腔清潔用具_その他.Name = "ttb口腔清潔用具_その他"
        Me.ttb口腔清潔用具_その他.Size = New System.Drawing.Size(160, 16)
        Me.ttb口腔清潔用具_その他.Tag = "口腔清潔用具_その他,varchar"
        Me.ttb口腔清潔用具_その他.Text = "その他"
        '
        'ttb口腔清潔用具_その他_内容
        '
        Me.Controls.Add(Me.ttb口腔清潔用具_その他_内容)
        Me.ttb口腔清潔用具_その他_内容.Location = New System.Drawing.Point(730, 549)
        Me.ttb口腔清潔用具_その他_内容.Name = "ttb口腔清潔用具_その他_内容"
        Me.ttb口腔清潔用具_その他_内容.Size = New System.Drawing.Size(240, 19)
        Me.ttb口腔清潔用具_その他_内容.Tag = "口腔清潔用具_その他_内容,varchar"
        '
        'chk口腔清潔用具_予備1
        '
        Me.Controls.Add(Me.chk口腔清潔用具_予備1)
        Me.chk口腔清潔用具_予備1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk口腔清潔用具_予備1.Location = New System.Drawing.Point(560, 572)
        Me.chk口腔清潔用具_予備1.Name = "chk口腔清潔用具_予備1"
        Me.chk口腔清潔用具_予備1.Size = New System.Drawing.Size(160, 16)
        Me.chk口腔清潔用具_予備1.Tag = "口腔清潔用具_予備1,varchar"
        Me.chk口腔清潔用具_予備1.Text = ""
        '
        'ttb口腔清潔用具_予備1_内容
        '
        Me.Controls.Add(Me.ttb口腔清潔用具_予備1_内容)
        Me.ttb口腔清潔用具_予備1_内容.Location = New System.Drawing.Point(730, 570)
        Me.ttb口腔清潔用具_予備1_内容.Name = "ttb口腔清潔用具_予備1_内容"
        Me.ttb口腔清潔用具_予備1_内容.Size = New System.Drawing.Size(240, 19)
        Me.ttb口腔清潔用具_予備1_内容.Tag = "口腔清潔用具_予備1_内容,varchar"
        '
        'chk口腔清潔用具_予備2
        '
        Me.Controls.Add(Me.chk口腔清潔用具_予備2)
        Me.chk口腔清潔用具_予備2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk口腔清潔用具_予備2.Location = New System.Drawing.Point(560, 593)
        Me.chk口腔清潔用具_予備2.Name = "chk口腔清潔用具_予備2"
        Me.chk口腔清潔用具_予備2.Size = New System.Drawing.Size(160, 16)
        Me.chk口腔清潔用具_予備2.Tag = "口腔清潔用具_予備2,varchar"
        Me.chk口腔清潔用具_予備2.Text = ""
        '
        'ttb口腔清潔用具_予備2_内容
        '
        Me.Controls.Add(Me.ttb口腔清潔用具_予備2_内容)
        Me.ttb口腔清潔用具_予備2_内容.Location = New System.Drawing.Point(730, 591)
        Me.ttb口腔清潔用具_予備2_内容.Name = "ttb口腔清潔用具_予備2_内容"
        Me.ttb口腔清潔用具_予備2_内容.Size = New System.Drawing.Size(240, 19)
        Me.ttb口腔清潔用具_予備2_内容.Tag = "口腔清潔用具_予備2_内容,varchar"
        '
        'chk口腔清潔用具_予備3
        '
        Me.Controls.Add(Me.chk口腔清潔用具_予備3)
        Me.chk口腔清潔用具_予備3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk口腔清潔用具_予備3.Location = New System.Drawing.Point(560, 614)
        Me.chk口腔清潔用具_予備3.Name = "chk口腔清潔用具_予備3"
        Me.chk口腔清潔用具_予備3.Size = New System.Drawing.Size(160, 16)
        Me.chk口腔清潔用具_予備3.Tag = "口腔清潔用具_予備3,varchar"
        Me.chk口腔清潔用具_予備3.Text = ""
        '
        'ttb口腔清潔用具_予備3_内容
        '
        Me.Controls.Add(Me.ttb口腔清潔用具_予備3_内容)
        Me.ttb口腔清潔用具_予備3_内容.Location = New System.Drawing.Point(730, 612)
        Me.ttb口腔清潔用具_予備3_内容.Name = "ttb口腔清潔用具_予備3_内容"
        Me.ttb口腔清潔用具_予備3_内容.Size = New System.Drawing.Size(240, 19)
        Me.ttb口腔清潔用具_予備3_内容.Tag = "口腔清潔用具_予備3_内容,varchar"
        '
        'chk口腔清潔用具_予備4
        '
        Me.Controls.Add(Me.chk口腔清潔用具_予備4)
        Me.chk口腔清潔用具_予備4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk口腔清潔用具_予備4.Location = New System.Drawing.Point(560, 635)
        Me.chk口腔清潔用具_予備4.Name = "chk口腔清潔用具_予備4"
        Me.chk口腔清潔用具_予備4.Size = New System.Drawing.Size(160, 16)
        Me.chk口腔清潔用具_予備4.Tag = "口腔清潔用具_予備4,varchar"
        Me.chk口腔清潔用具_予備4.Text = ""
        '
        'ttb口腔清潔用具_予備4_内容
        '
        Me.Controls.Add(Me.ttb口腔清潔用具_予備4_内容)
        Me.ttb口腔清潔用具_予備4_内容.Location = New System.Drawing.Point(730, 633)
        Me.ttb口腔清潔用具_予備4_内容.Name = "ttb口腔清潔用具_予備4_内容"
        Me.ttb口腔清潔用具_予備4_内容.Size = New System.Drawing.Size(240, 19)
        Me.ttb口腔清潔用具_予備4_内容.Tag = "口腔清潔用具_予備4_内容,varchar"
        '
        'lblP1_33
        '
        Me.Controls.Add(Me.lblP1_33)
        Me.lblP1_33.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP1_33.AutoSize = True
        Me.lblP1_33.Location = New System.Drawing.Point(10, 670)
        Me.lblP1_33.Name = "lblP1_33"
        Me.lblP1_33.Size = New System.Drawing.Size(330, 16)
        Me.lblP1_33.Text = "要介護者等の健康上や生活上の問題点及び解決すべき課題等"
        '
        'lblP1_34
        '
        Me.Controls.Add(Me.lblP1_34)
        Me.lblP1_34.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP1_34.AutoSize = True
        Me.lblP1_34.Location = New System.Drawing.Point(10, 692)
        Me.lblP1_34.Name = "lblP1_34"
        Me.lblP1_34.Size = New System.Drawing.Size(150, 16)
        Me.lblP1_34.Text = "問題点や解決すべき課題等"
        '
        'lblP1_35
        '
        Me.Controls.Add(Me.lblP1_35)
        Me.lblP1_35.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP1_35.AutoSize = True
        Me.lblP1_35.Location = New System.Drawing.Point(300, 692)
        Me.lblP1_35.Name = "lblP1_35"
        Me.lblP1_35.Size = New System.Drawing.Size(18, 16)
        Me.lblP1_35.Text = "有"
        '
        'lblP1_36
        '
        Me.Controls.Add(Me.lblP1_36)
        Me.lblP1_36.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP1_36.AutoSize = True
        Me.lblP1_36.Location = New System.Drawing.Point(336, 692)
        Me.lblP1_36.Name = "lblP1_36"
        Me.lblP1_36.Size = New System.Drawing.Size(30, 16)
        Me.lblP1_36.Text = "立案"
        '
        'lblP1_37
        '
        Me.Controls.Add(Me.lblP1_37)
        Me.lblP1_37.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP1_37.AutoSize = True
        Me.lblP1_37.Location = New System.Drawing.Point(400, 692)
        Me.lblP1_37.Name = "lblP1_37"
        Me.lblP1_37.Size = New System.Drawing.Size(174, 16)
        Me.lblP1_37.Text = "具体的内容／対応するケア項目"
        '
        'ttb具体的内容
        '
        Me.Controls.Add(Me.ttb具体的内容)
        Me.ttb具体的内容.Location = New System.Drawing.Point(400, 712)
        Me.ttb具体的内容.Name = "ttb具体的内容"
        Me.ttb具体的内容.Size = New System.Drawing.Size(570, 304)
        Me.ttb具体的内容.Tag = "具体的内容,varchar"
        '
        'lblP1_38
        '
        Me.Controls.Add(Me.lblP1_38)
        Me.lblP1_38.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP1_38.AutoSize = True
        Me.lblP1_38.Location = New System.Drawing.Point(10, 714)
        Me.lblP1_38.Name = "lblP1_38"
        Me.lblP1_38.Size = New System.Drawing.Size(280, 16)
        Me.lblP1_38.Text = "①本人の訴えや希望"
        '
        'ttb問題課題_有_1
        '
        Me.Controls.Add(Me.ttb問題課題_有_1)
        Me.ttb問題課題_有_1.Location = New System.Drawing.Point(302, 715)
        Me.ttb問題課題_有_1.Name = "ttb問題課題_有_1"
        Me.ttb問題課題_有_1.Size = New System.Drawing.Size(15, 14)
        Me.ttb問題課題_有_1.Tag = "問題課題_有_1,varchar"
        Me.ttb問題課題_有_1.Text = ""
        '
        'ttb問題課題_立案_1
        '
        Me.Controls.Add(Me.ttb問題課題_立案_1)
        Me.ttb問題課題_立案_1.Location = New System.Drawing.Point(346, 715)
        Me.ttb問題課題_立案_1.Name = "ttb問題課題_立案_1"
        Me.ttb問題課題_立案_1.Size = New System.Drawing.Size(15, 14)
        Me.ttb問題課題_立案_1.Tag = "問題課題_立案_1,varchar"
        Me.ttb問題課題_立案_1.Text = ""
        '
        'lblP1_39
        '
        Me.Controls.Add(Me.lblP1_39)
        Me.lblP1_39.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP1_39.AutoSize = True
        Me.lblP1_39.Location = New System.Drawing.Point(10, 736)
        Me.lblP1_39.Name = "lblP1_39"
        Me.lblP1_39.Size = New System.Drawing.Size(280, 16)
        Me.lblP1_39.Text = "②家族の訴えや希望"
        '
        'ttb問題課題_有_2
        '
        Me.Controls.Add(Me.ttb問題課題_有_2)
        Me.ttb問題課題_有_2.Location = New System.Drawing.Point(302, 737)
        Me.ttb問題課題_有_2.Name = "ttb問題課題_有_2"
        Me.ttb問題課題_有_2.Size = New System.Drawing.Size(15, 14)
        Me.ttb問題課題_有_2.Tag = "問題課題_有_2,varchar"
        Me.ttb問題課題_有_2.Text = ""
        '
        'ttb問題課題_立案_2
        '
        Me.Controls.Add(Me.ttb問題課題_立案_2)
        Me.ttb問題課題_立案_2.Location = New System.Drawing.Point(346, 737)
        Me.ttb問題課題_立案_2.Name = "ttb問題課題_立案_2"
        Me.ttb問題課題_立案_2.Size = New System.Drawing.Size(15, 14)
        Me.ttb問題課題_立案_2.Tag = "問題課題_立案_2,varchar"
        Me.ttb問題課題_立案_2.Text = ""
        '
        'lblP1_40
        '
        Me.Controls.Add(Me.lblP1_40)
        Me.lblP1_40.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP1_40.AutoSize = True
        Me.lblP1_40.Location = New System.Drawing.Point(10, 758)
        Me.lblP1_40.Name = "lblP1_40"
        Me.lblP1_40.Size = New System.Drawing.Size(280, 16)
        Me.lblP1_40.Text = "③医療面での指示・管理等"
        '
        'ttb問題課題_有_3
        '
        Me.Controls.Add(Me.ttb問題課題_有_3)
        Me.ttb問題課題_有_3.Location = New System.Drawing.Point(302, 759)
        Me.ttb問題課題_有_3.Name = "ttb問題課題_有_3"
        Me.ttb問題課題_有_3.Size = New System.Drawing.Size(15, 14)
        Me.ttb問題課題_有_3.Tag = "問題課題_有_3,varchar"
        Me.ttb問題課題_有_3.Text = ""
        '
        'ttb問題課題_立案_3
        '
        Me.Controls.Add(Me.ttb問題課題_立案_3)
        Me.ttb問題課題_立案_3.Location = New System.Drawing.Point(346, 759)
        Me.ttb問題課題_立案_3.Name = "ttb問題課題_立案_3"
        Me.ttb問題課題_立案_3.Size = New System.Drawing.Size(15, 14)
        Me.ttb問題課題_立案_3.Tag = "問題課題_立案_3,varchar"
        Me.ttb問題課題_立案_3.Text = ""
        '
        'lblP1_41
        '
        Me.Controls.Add(Me.lblP1_41)
        Me.lblP1_41.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP1_41.AutoSize = True
        Me.lblP1_41.Location = New System.Drawing.Point(10, 780)
        Me.lblP1_41.Name = "lblP1_41"
        Me.lblP1_41.Size = New System.Drawing.Size(280, 16)
        Me.lblP1_41.Text = "④代替ケアの可能性"
        '
        'ttb問題課題_有_4
        '
        Me.Controls.Add(Me.ttb問題課題_有_4)
        Me.ttb問題課題_有_4.Location = New System.Drawing.Point(302, 781)
        Me.ttb問題課題_有_4.Name = "ttb問題課題_有_4"
        Me.ttb問題課題_有_4.Size = New System.Drawing.Size(15, 14)
        Me.ttb問題課題_有_4.Tag = "問題課題_有_4,varchar"
        Me.ttb問題課題_有_4.Text = ""
        '
        'ttb問題課題_立案_4
        '
        Me.Controls.Add(Me.ttb問題課題_立案_4)
        Me.ttb問題課題_立案_4.Location = New System.Drawing.Point(346, 781)
        Me.ttb問題課題_立案_4.Name = "ttb問題課題_立案_4"
        Me.ttb問題課題_立案_4.Size = New System.Drawing.Size(15, 14)
        Me.ttb問題課題_立案_4.Tag = "問題課題_立案_4,varchar"
        Me.ttb問題課題_立案_4.Text = ""
        '
        'lblP1_42
        '
        Me.Controls.Add(Me.lblP1_42)
        Me.lblP1_42.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP1_42.AutoSize = True
        Me.lblP1_42.Location = New System.Drawing.Point(10, 802)
        Me.lblP1_42.Name = "lblP1_42"
        Me.lblP1_42.Size = New System.Drawing.Size(280, 16)
        Me.lblP1_42.Text = "⑤移乗・移動面での問題等"
        '
        'ttb問題課題_有_5
        '
        Me.Controls.Add(Me.ttb問題課題_有_5)
        Me.ttb問題課題_有_5.Location = New System.Drawing.Point(302, 803)
        Me.ttb問題課題_有_5.Name = "ttb問題課題_有_5"
        Me.ttb問題課題_有_5.Size = New System.Drawing.Size(15, 14)
        Me.ttb問題課題_有_5.Tag = "問題課題_有_5,varchar"
        Me.ttb問題課題_有_5.Text = ""
        '
        'ttb問題課題_立案_5
        '
        Me.Controls.Add(Me.ttb問題課題_立案_5)
        Me.ttb問題課題_立案_5.Location = New System.Drawing.Point(346, 803)
        Me.ttb問題課題_立案_5.Name = "ttb問題課題_立案_5"
        Me.ttb問題課題_立案_5.Size = New System.Drawing.Size(15, 14)
        Me.ttb問題課題_立案_5.Tag = "問題課題_立案_5,varchar"
        Me.ttb問題課題_立案_5.Text = ""
        '
        'lblP1_43
        '
        Me.Controls.Add(Me.lblP1_43)
        Me.lblP1_43.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP1_43.AutoSize = True
        Me.lblP1_43.Location = New System.Drawing.Point(10, 824)
        Me.lblP1_43.Name = "lblP1_43"
        Me.lblP1_43.Size = New System.Drawing.Size(280, 16)
        Me.lblP1_43.Text = "⑥洗面動作面での問題等"
        '
        'ttb問題課題_有_6
        '
        Me.Controls.Add(Me.ttb問題課題_有_6)
        Me.ttb問題課題_有_6.Location = New System.Drawing.Point(302, 825)
        Me.ttb問題課題_有_6.Name = "ttb問題課題_有_6"
        Me.ttb問題課題_有_6.Size = New System.Drawing.Size(15, 14)
        Me.ttb問題課題_有_6.Tag = "問題課題_有_6,varchar"
        Me.ttb問題課題_有_6.Text = ""
        '
        'ttb問題課題_立案_6
        '
        Me.Controls.Add(Me.ttb問題課題_立案_6)
        Me.ttb問題課題_立案_6.Location = New System.Drawing.Point(346, 825)
        Me.ttb問題課題_立案_6.Name = "ttb問題課題_立案_6"
        Me.ttb問題課題_立案_6.Size = New System.Drawing.Size(15, 14)
        Me.ttb問題課題_立案_6.Tag = "問題課題_立案_6,varchar"
        Me.ttb問題課題_立案_6.Text = ""
        '
        'lblP1_44
        '
        Me.Controls.Add(Me.lblP1_44)
        Me.lblP1_44.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP1_44.AutoSize = True
        Me.lblP1_44.Location = New System.Drawing.Point(10, 846)
        Me.lblP1_44.Name = "lblP1_44"
        Me.lblP1_44.Size = New System.Drawing.Size(280, 16)
        Me.lblP1_44.Text = "⑦口腔清潔面での問題等"
        '
        'ttb問題課題_有_7
        '
        Me.Controls.Add(Me.ttb問題課題_有_7)
        Me.ttb問題課題_有_7.Location = New System.Drawing.Point(302, 847)
        Me.ttb問題課題_有_7.Name = "ttb問題課題_有_7"
        Me.ttb問題課題_有_7.Size = New System.Drawing.Size(15, 14)
        Me.ttb問題課題_有_7.Tag = "問題課題_有_7,varchar"
        Me.ttb問題課題_有_7.Text = ""
        '
        'ttb問題課題_立案_7
        '
        Me.Controls.Add(Me.ttb問題課題_立案_7)
        Me.ttb問題課題_立案_7.Location = New System.Drawing.Point(346, 847)
        Me.ttb問題課題_立案_7.Name = "ttb問題課題_立案_7"
        Me.ttb問題課題_立案_7.Size = New System.Drawing.Size(15, 14)
        Me.ttb問題課題_立案_7.Tag = "問題課題_立案_7,varchar"
        Me.ttb問題課題_立案_7.Text = ""
        '
        'lblP1_45
        '
        Me.Controls.Add(Me.lblP1_45)
        Me.lblP1_45.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP1_45.AutoSize = True
        Me.lblP1_45.Location = New System.Drawing.Point(10, 868)
        Me.lblP1_45.Name = "lblP1_45"
        Me.lblP1_45.Size = New System.Drawing.Size(280, 16)
        Me.lblP1_45.Text = "⑧入れ歯の手入れ面での問題等"
        '
        'ttb問題課題_有_8
        '
        Me.Controls.Add(Me.ttb問題課題_有_8)
        Me.ttb問題課題_有_8.Location = New System.Drawing.Point(302, 869)
        Me.ttb問題課題_有_8.Name = "ttb問題課題_有_8"
        Me.ttb問題課題_有_8.Size = New System.Drawing.Size(15, 14)
        Me.ttb問題課題_有_8.Tag = "問題課題_有_8,varchar"
        Me.ttb問題課題_有_8.Text = ""
        '
        'ttb問題課題_立案_8
        '
        Me.Controls.Add(Me.ttb問題課題_立案_8)
        Me.ttb問題課題_立案_8.Location = New System.Drawing.Point(346, 869)
        Me.ttb問題課題_立案_8.Name = "ttb問題課題_立案_8"
        Me.ttb問題課題_立案_8.Size = New System.Drawing.Size(15, 14)
        Me.ttb問題課題_立案_8.Tag = "問題課題_立案_8,varchar"
        Me.ttb問題課題_立案_8.Text = ""
        '
        'lblP1_46
        '
        Me.Controls.Add(Me.lblP1_46)
        Me.lblP1_46.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP1_46.AutoSize = True
        Me.lblP1_46.Location = New System.Drawing.Point(10, 890)
        Me.lblP1_46.Name = "lblP1_46"
        Me.lblP1_46.Size = New System.Drawing.Size(280, 16)
        Me.lblP1_46.Text = "⑨整髪動作面での問題等"
        '
        'ttb問題課題_有_9
        '
        Me.Controls.Add(Me.ttb問題課題_有_9)
        Me.ttb問題課題_有_9.Location = New System.Drawing.Point(302, 891)
        Me.ttb問題課題_有_9.Name = "ttb問題課題_有_9"
        Me.ttb問題課題_有_9.Size = New System.Drawing.Size(15, 14)
        Me.ttb問題課題_有_9.Tag = "問題課題_有_9,varchar"
        Me.ttb問題課題_有_9.Text = ""
        '
        'ttb問題課題_立案_9
        '
        Me.Controls.Add(Me.ttb問題課題_立案_9)
        Me.ttb問題課題_立案_9.Location = New System.Drawing.Point(346, 891)
        Me.ttb問題課題_立案_9.Name = "ttb問題課題_立案_9"
        Me.ttb問題課題_立案_9.Size = New System.Drawing.Size(15, 14)
        Me.ttb問題課題_立案_9.Tag = "問題課題_立案_9,varchar"
        Me.ttb問題課題_立案_9.Text = ""
        '
        'lblP1_47
        '
        Me.Controls.Add(Me.lblP1_47)
        Me.lblP1_47.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP1_47.AutoSize = True
        Me.lblP1_47.Location = New System.Drawing.Point(10, 912)
        Me.lblP1_47.Name = "lblP1_47"
        Me.lblP1_47.Size = New System.Drawing.Size(280, 16)
        Me.lblP1_47.Text = "⑩爪切り動作面での問題等"
        '
        'ttb問題課題_有_10
        '
        Me.Controls.Add(Me.ttb問題課題_有_10)
        Me.ttb問題課題_有_10.Location = New System.Drawing.Point(302, 913)
        Me.ttb問題課題_有_10.Name = "ttb問題課題_有_10"
        Me.ttb問題課題_有_10.Size = New System.Drawing.Size(15, 14)
        Me.ttb問題課題_有_10.Tag = "問題課題_有_10,varchar"
        Me.ttb問題課題_有_10.Text = ""
        '
        'ttb問題課題_立案_10
        '
        Me.Controls.Add(Me.ttb問題課題_立案_10)
        Me.ttb問題課題_立案_10.Location = New System.Drawing.Point(346, 913)
        Me.ttb問題課題_立案_10.Name = "ttb問題課題_立案_10"
        Me.ttb問題課題_立案_10.Size = New System.Drawing.Size(15, 14)
        Me.ttb問題課題_立案_10.Tag = "問題課題_立案_10,varchar"
        Me.ttb問題課題_立案_10.Text = ""
        '
        'lblP1_48
        '
        Me.Controls.Add(Me.lblP1_48)
        Me.lblP1_48.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP1_48.AutoSize = True
        Me.lblP1_48.Location = New System.Drawing.Point(10, 934)
        Me.lblP1_48.Name = "lblP1_48"
        Me.lblP1_48.Size = New System.Drawing.Size(280, 16)
        Me.lblP1_48.Text = "⑪髭剃り動作面での問題等"
        '
        'ttb問題課題_有_11
        '
        Me.Controls.Add(Me.ttb問題課題_有_11)
        Me.ttb問題課題_有_11.Location = New System.Drawing.Point(302, 935)
        Me.ttb問題課題_有_11.Name = "ttb問題課題_有_11"
        Me.ttb問題課題_有_11.Size = New System.Drawing.Size(15, 14)
        Me.ttb問題課題_有_11.Tag = "問題課題_有_11,varchar"
        Me.ttb問題課題_有_11.Text = ""
        '
        'ttb問題課題_立案_11
        '
        Me.Controls.Add(Me.ttb問題課題_立案_11)
        Me.ttb問題課題_立案_11.Location = New System.Drawing.Point(346, 935)
        Me.ttb問題課題_立案_11.Name = "ttb問題課題_立案_11"
        Me.ttb問題課題_立案_11.Size = New System.Drawing.Size(15, 14)
        Me.ttb問題課題_立案_11.Tag = "問題課題_立案_11,varchar"
        Me.ttb問題課題_立案_11.Text = ""
        '
        'lblP1_49
        '
        Me.Controls.Add(Me.lblP1_49)
        Me.lblP1_49.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP1_49.AutoSize = True
        Me.lblP1_49.Location = New System.Drawing.Point(10, 956)
        Me.lblP1_49.Name = "lblP1_49"
        Me.lblP1_49.Size = New System.Drawing.Size(280, 16)
        Me.lblP1_49.Text = "⑫耳掃除動作面での問題等"
        '
        'ttb問題課題_有_12
        '
        Me.Controls.Add(Me.ttb問題課題_有_12)
        Me.ttb問題課題_有_12.Location = New System.Drawing.Point(302, 957)
        Me.ttb問題課題_有_12.Name = "ttb問題課題_有_12"
        Me.ttb問題課題_有_12.Size = New System.Drawing.Size(15, 14)
        Me.ttb問題課題_有_12.Tag = "問題課題_有_12,varchar"
        Me.ttb問題課題_有_12.Text = ""
        '
        'ttb問題課題_立案_12
        '
        Me.Controls.Add(Me.ttb問題課題_立案_12)
        Me.ttb問題課題_立案_12.Location = New System.Drawing.Point(346, 957)
        Me.ttb問題課題_立案_12.Name = "ttb問題課題_立案_12"
        Me.ttb問題課題_立案_12.Size = New System.Drawing.Size(15, 14)
        Me.ttb問題課題_立案_12.Tag = "問題課題_立案_12,varchar"
        Me.ttb問題課題_立案_12.Text = ""
        '
        'lblP1_50
        '
        Me.Controls.Add(Me.lblP1_50)
        Me.lblP1_50.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP1_50.AutoSize = True
        Me.lblP1_50.Location = New System.Drawing.Point(10, 978)
        Me.lblP1_50.Name = "lblP1_50"
        Me.lblP1_50.Size = New System.Drawing.Size(280, 16)
        Me.lblP1_50.Text = "⑬更衣動作面での問題等"
        '
        'ttb問題課題_有_13
        '
        Me.Controls.Add(Me.ttb問題課題_有_13)
        Me.ttb問題課題_有_13.Location = New System.Drawing.Point(302, 979)
        Me.ttb問題課題_有_13.Name = "ttb問題課題_有_13"
        Me.ttb問題課題_有_13.Size = New System.Drawing.Size(15, 14)
        Me.ttb問題課題_有_13.Tag = "問題課題_有_13,varchar"
        Me.ttb問題課題_有_13.Text = ""
        '
        'ttb問題課題_立案_13
        '
        Me.Controls.Add(Me.ttb問題課題_立案_13)
        Me.ttb問題課題_立案_13.Location = New System.Drawing.Point(346, 979)
        Me.ttb問題課題_立案_13.Name = "ttb問題課題_立案_13"
        Me.ttb問題課題_立案_13.Size = New System.Drawing.Size(15, 14)
        Me.ttb問題課題_立案_13.Tag = "問題課題_立案_13,varchar"
        Me.ttb問題課題_立案_13.Text = ""
        '
        'lblP1_51
        '
        Me.Controls.Add(Me.lblP1_51)
        Me.lblP1_51.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP1_51.AutoSize = True
        Me.lblP1_51.Location = New System.Drawing.Point(10, 1000)
        Me.lblP1_51.Name = "lblP1_51"
        Me.lblP1_51.Size = New System.Drawing.Size(280, 16)
        Me.lblP1_51.Text = "⑭その他の問題等"
        '
        'ttb問題課題_有_14
        '
        Me.Controls.Add(Me.ttb問題課題_有_14)
        Me.ttb問題課題_有_14.Location = New System.Drawing.Point(302, 1001)
        Me.ttb問題課題_有_14.Name = "ttb問題課題_有_14"
        Me.ttb問題課題_有_14.Size = New System.Drawing.Size(15, 14)
        Me.ttb問題課題_有_14.Tag = "問題課題_有_14,varchar"
        Me.ttb問題課題_有_14.Text = ""
        '
        'ttb問題課題_立案_14
        '
        Me.Controls.Add(Me.ttb問題課題_立案_14)
        Me.ttb問題課題_立案_14.Location = New System.Drawing.Point(346, 1001)
        Me.ttb問題課題_立案_14.Name = "ttb問題課題_立案_14"
        Me.ttb問題課題_立案_14.Size = New System.Drawing.Size(15, 14)
        Me.ttb問題課題_立案_14.Tag = "問題課題_立案_14,varchar"
        Me.ttb問題課題_立案_14.Text = ""
        '
        'lblP1_52
        '
        Me.Controls.Add(Me.lblP1_52)
        Me.lblP1_52.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP1_52.AutoSize = True
        Me.lblP1_52.Location = New System.Drawing.Point(10, 1024)
        Me.lblP1_52.Name = "lblP1_52"
        Me.lblP1_52.Size = New System.Drawing.Size(450, 16)
        Me.lblP1_52.Text = "※代替ケアとは、自立支援あるいはＱＯＬ向上のために、他のケアの導入を検討。"
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1014, 664)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "f包括的自立支援プログラム_ケアチェック表4"
        Me.Text = "f包括的自立支援プログラム_ケアチェック表4"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents My利用者パネル1 As TelmeVik.My利用者パネル
    Friend WithEvents cmbアセスメント作成日 As System.Windows.Forms.ComboBox
    Friend WithEvents My包括的自立支援プログラムPageButton1 As TelmeVik.My包括的自立支援プログラムPageButton
    Friend WithEvents ttb具体的内容 As TelmeVik.TransTextbox
    Friend WithEvents chk口腔清潔1_予定 As System.Windows.Forms.CheckBox
    Friend WithEvents chk口腔清潔1_家族 As System.Windows.Forms.CheckBox
    Friend WithEvents chk口腔清潔1_提供 As System.Windows.Forms.CheckBox
    Friend WithEvents chk口腔清潔2_予定 As System.Windows.Forms.CheckBox
    Friend WithEvents chk口腔清潔2_家族 As System.Windows.Forms.CheckBox
    Friend WithEvents chk口腔清潔2_提供 As System.Windows.Forms.CheckBox
    Friend WithEvents chk口腔清潔3_予定 As System.Windows.Forms.CheckBox
    Friend WithEvents chk口腔清潔3_家族 As System.Windows.Forms.CheckBox
    Friend WithEvents chk口腔清潔3_提供 As System.Windows.Forms.CheckBox
    Friend WithEvents chk口腔清潔4_予定 As System.Windows.Forms.CheckBox
    Friend WithEvents chk口腔清潔4_家族 As System.Windows.Forms.CheckBox
    Friend WithEvents chk口腔清潔4_提供 As System.Windows.Forms.CheckBox
    Friend WithEvents chk口腔清潔5_予定 As System.Windows.Forms.CheckBox
    Friend WithEvents chk口腔清潔5_家族 As System.Windows.Forms.CheckBox
    Friend WithEvents chk口腔清潔5_提供 As System.Windows.Forms.CheckBox
    Friend WithEvents chk口腔清潔6_予定 As System.Windows.Forms.CheckBox
    Friend WithEvents chk口腔清潔6_家族 As System.Windows.Forms.CheckBox
    Friend WithEvents chk口腔清潔6_提供 As System.Windows.Forms.CheckBox
    Friend WithEvents chk口腔清潔用具1 As System.Windows.Forms.CheckBox
    Friend WithEvents chk口腔清潔用具2 As System.Windows.Forms.CheckBox
    Friend WithEvents chk口腔清潔用具3 As System.Windows.Forms.CheckBox
    Friend WithEvents ttb口腔清潔用具_その他 As System.Windows.Forms.CheckBox
    Friend WithEvents ttb口腔清潔用具_その他_内容 As TelmeVik.TransTextbox
    Friend WithEvents chk口腔清潔用具_予備1 As System.Windows.Forms.CheckBox
    Friend WithEvents ttb口腔清潔用具_予備1_内容 As TelmeVik.TransTextbox
    Friend WithEvents chk口腔清潔用具_予備2 As System.Windows.Forms.CheckBox
    Friend WithEvents ttb口腔清潔用具_予備2_内容 As TelmeVik.TransTextbox
    Friend WithEvents chk口腔清潔用具_予備3 As System.Windows.Forms.CheckBox
    Friend WithEvents ttb口腔清潔用具_予備3_内容 As TelmeVik.TransTextbox
    Friend WithEvents chk口腔清潔用具_予備4 As System.Windows.Forms.CheckBox
    Friend WithEvents ttb口腔清潔用具_予備4_内容 As TelmeVik.TransTextbox
    Friend WithEvents chk口腔清潔用具_自助具 As System.Windows.Forms.CheckBox
    Friend WithEvents ttb口腔清潔用具_自助具_内容 As TelmeVik.TransTextbox
    Friend WithEvents ttb問題課題_有_1 As System.Windows.Forms.CheckBox
    Friend WithEvents ttb問題課題_有_10 As System.Windows.Forms.CheckBox
    Friend WithEvents ttb問題課題_有_11 As System.Windows.Forms.CheckBox
    Friend WithEvents ttb問題課題_有_12 As System.Windows.Forms.CheckBox
    Friend WithEvents ttb問題課題_有_13 As System.Windows.Forms.CheckBox
    Friend WithEvents ttb問題課題_有_14 As System.Windows.Forms.CheckBox
    Friend WithEvents ttb問題課題_有_2 As System.Windows.Forms.CheckBox
    Friend WithEvents ttb問題課題_有_3 As System.Windows.Forms.CheckBox
    Friend WithEvents ttb問題課題_有_4 As System.Windows.Forms.CheckBox
    Friend WithEvents ttb問題課題_有_5 As System.Windows.Forms.CheckBox
    Friend WithEvents ttb問題課題_有_6 As System.Windows.Forms.CheckBox
    Friend WithEvents ttb問題課題_有_7 As System.Windows.Forms.CheckBox
    Friend WithEvents ttb問題課題_有_8 As System.Windows.Forms.CheckBox
    Friend WithEvents ttb問題課題_有_9 As System.Windows.Forms.CheckBox
    Friend WithEvents ttb問題課題_立案_1 As System.Windows.Forms.CheckBox
    Friend WithEvents ttb問題課題_立案_10 As System.Windows.Forms.CheckBox
    Friend WithEvents ttb問題課題_立案_11 As System.Windows.Forms.CheckBox
    Friend WithEvents ttb問題課題_立案_12 As System.Windows.Forms.CheckBox
    Friend WithEvents ttb問題課題_立案_13 As System.Windows.Forms.CheckBox
    Friend WithEvents ttb問題課題_立案_14 As System.Windows.Forms.CheckBox
    Friend WithEvents ttb問題課題_立案_2 As System.Windows.Forms.CheckBox
    Friend WithEvents ttb問題課題_立案_3 As System.Windows.Forms.CheckBox
    Friend WithEvents ttb問題課題_立案_4 As System.Windows.Forms.CheckBox
    Friend WithEvents ttb問題課題_立案_5 As System.Windows.Forms.CheckBox
    Friend WithEvents ttb問題課題_立案_6 As System.Windows.Forms.CheckBox
    Friend WithEvents ttb問題課題_立案_7 As System.Windows.Forms.CheckBox
    Friend WithEvents ttb問題課題_立案_8 As System.Windows.Forms.CheckBox
    Friend WithEvents ttb問題課題_立案_9 As System.Windows.Forms.CheckBox
    Friend WithEvents chk整容1_予定 As System.Windows.Forms.CheckBox
    Friend WithEvents chk整容1_家族 As System.Windows.Forms.CheckBox
    Friend WithEvents chk整容1_提供 As System.Windows.Forms.CheckBox
    Friend WithEvents chk整容2_予定 As System.Windows.Forms.CheckBox
    Friend WithEvents chk整容2_家族 As System.Windows.Forms.CheckBox
    Friend WithEvents chk整容2_提供 As System.Windows.Forms.CheckBox
    Friend WithEvents chk整容3_予定 As System.Windows.Forms.CheckBox
    Friend WithEvents chk整容3_家族 As System.Windows.Forms.CheckBox
    Friend WithEvents chk整容3_提供 As System.Windows.Forms.CheckBox
    Friend WithEvents chk整容4_予定 As System.Windows.Forms.CheckBox
    Friend WithEvents chk整容4_家族 As System.Windows.Forms.CheckBox
    Friend WithEvents chk整容4_提供 As System.Windows.Forms.CheckBox
    Friend WithEvents chk整容5_予定 As System.Windows.Forms.CheckBox
    Friend WithEvents chk整容5_家族 As System.Windows.Forms.CheckBox
    Friend WithEvents chk整容5_提供 As System.Windows.Forms.CheckBox
    Friend WithEvents chk更衣1_予定 As System.Windows.Forms.CheckBox
    Friend WithEvents chk更衣1_家族 As System.Windows.Forms.CheckBox
    Friend WithEvents chk更衣1_提供 As System.Windows.Forms.CheckBox
    Friend WithEvents chk更衣2_予定 As System.Windows.Forms.CheckBox
    Friend WithEvents chk更衣2_家族 As System.Windows.Forms.CheckBox
    Friend WithEvents chk更衣2_提供 As System.Windows.Forms.CheckBox
    Friend WithEvents chk更衣3_予定 As System.Windows.Forms.CheckBox
    Friend WithEvents chk更衣3_家族 As System.Windows.Forms.CheckBox
    Friend WithEvents chk更衣3_提供 As System.Windows.Forms.CheckBox
    Friend WithEvents chk更衣4_予定 As System.Windows.Forms.CheckBox
    Friend WithEvents chk更衣4_家族 As System.Windows.Forms.CheckBox
    Friend WithEvents chk更衣4_提供 As System.Windows.Forms.CheckBox
    Friend WithEvents chk更衣5_予定 As System.Windows.Forms.CheckBox
    Friend WithEvents chk更衣5_家族 As System.Windows.Forms.CheckBox
    Friend WithEvents chk更衣5_提供 As System.Windows.Forms.CheckBox
    Friend WithEvents chk洗面1_予定 As System.Windows.Forms.CheckBox
    Friend WithEvents chk洗面1_家族 As System.Windows.Forms.CheckBox
    Friend WithEvents chk洗面1_提供 As System.Windows.Forms.CheckBox
    Friend WithEvents chk洗面2_予定 As System.Windows.Forms.CheckBox
    Friend WithEvents chk洗面2_家族 As System.Windows.Forms.CheckBox
    Friend WithEvents chk洗面2_提供 As System.Windows.Forms.CheckBox
    Friend WithEvents chk洗面3_予定 As System.Windows.Forms.CheckBox
    Friend WithEvents chk洗面3_家族 As System.Windows.Forms.CheckBox
    Friend WithEvents chk洗面3_提供 As System.Windows.Forms.CheckBox
    Friend WithEvents chk洗面4_予定 As System.Windows.Forms.CheckBox
    Friend WithEvents chk洗面4_家族 As System.Windows.Forms.CheckBox
    Friend WithEvents chk洗面4_提供 As System.Windows.Forms.CheckBox
    Friend WithEvents chk洗面場所1 As System.Windows.Forms.CheckBox
    Friend WithEvents chk洗面場所2 As System.Windows.Forms.CheckBox
    Friend WithEvents chk洗面場所3 As System.Windows.Forms.CheckBox
    Friend WithEvents chk洗面場所4 As System.Windows.Forms.CheckBox
    Friend WithEvents ttb洗面場所_その他 As System.Windows.Forms.CheckBox
    Friend WithEvents ttb洗面場所_その他_内容 As TelmeVik.TransTextbox
    Friend WithEvents chk洗面用具1 As System.Windows.Forms.CheckBox
    Friend WithEvents chk洗面用具2 As System.Windows.Forms.CheckBox
    Friend WithEvents ttb洗面用具_その他 As System.Windows.Forms.CheckBox
    Friend WithEvents ttb洗面用具_その他_内容 As TelmeVik.TransTextbox
    Friend WithEvents chk洗面用具_予備1 As System.Windows.Forms.CheckBox
    Friend WithEvents ttb洗面用具_予備1_内容 As TelmeVik.TransTextbox
    Friend WithEvents chk洗面用具_予備2 As System.Windows.Forms.CheckBox
    Friend WithEvents ttb洗面用具_予備2_内容 As TelmeVik.TransTextbox
    Friend WithEvents chk洗面用具_自助具 As System.Windows.Forms.CheckBox
    Friend WithEvents ttb洗面用具_自助具_内容 As TelmeVik.TransTextbox
    Friend WithEvents btn保存 As System.Windows.Forms.Button
    Friend WithEvents btn印刷 As System.Windows.Forms.Button
    Friend WithEvents lblP1_1 As System.Windows.Forms.Label
    Friend WithEvents lblP1_2 As System.Windows.Forms.Label
    Friend WithEvents lblP1_3 As System.Windows.Forms.Label
    Friend WithEvents lblP1_4 As System.Windows.Forms.Label
    Friend WithEvents lblP1_5 As System.Windows.Forms.Label
    Friend WithEvents lblP1_6 As System.Windows.Forms.Label
    Friend WithEvents lblP1_7 As System.Windows.Forms.Label
    Friend WithEvents lblP1_8 As System.Windows.Forms.Label
    Friend WithEvents lblP1_9 As System.Windows.Forms.Label
    Friend WithEvents lblP1_10 As System.Windows.Forms.Label
    Friend WithEvents lblP1_11 As System.Windows.Forms.Label
    Friend WithEvents lblP1_12 As System.Windows.Forms.Label
    Friend WithEvents lblP1_13 As System.Windows.Forms.Label
    Friend WithEvents lblP1_14 As System.Windows.Forms.Label
    Friend WithEvents lblP1_15 As System.Windows.Forms.Label
    Friend WithEvents lblP1_16 As System.Windows.Forms.Label
    Friend WithEvents lblP1_17 As System.Windows.Forms.Label
    Friend WithEvents lblP1_18 As System.Windows.Forms.Label
    Friend WithEvents lblP1_19 As System.Windows.Forms.Label
    Friend WithEvents lblP1_20 As System.Windows.Forms.Label
    Friend WithEvents lblP1_21 As System.Windows.Forms.Label
    Friend WithEvents lblP1_22 As System.Windows.Forms.Label
    Friend WithEvents lblP1_23 As System.Windows.Forms.Label
    Friend WithEvents lblP1_24 As System.Windows.Forms.Label
    Friend WithEvents lblP1_25 As System.Windows.Forms.Label
    Friend WithEvents lblP1_26 As System.Windows.Forms.Label
    Friend WithEvents lblP1_27 As System.Windows.Forms.Label
    Friend WithEvents lblP1_28 As System.Windows.Forms.Label
    Friend WithEvents lblP1_29 As System.Windows.Forms.Label
    Friend WithEvents lblP1_30 As System.Windows.Forms.Label
    Friend WithEvents lblP1_31 As System.Windows.Forms.Label
    Friend WithEvents lblP1_32 As System.Windows.Forms.Label
    Friend WithEvents lblP1_33 As System.Windows.Forms.Label
    Friend WithEvents lblP1_34 As System.Windows.Forms.Label
    Friend WithEvents lblP1_35 As System.Windows.Forms.Label
    Friend WithEvents lblP1_36 As System.Windows.Forms.Label
    Friend WithEvents lblP1_37 As System.Windows.Forms.Label
    Friend WithEvents lblP1_38 As System.Windows.Forms.Label
    Friend WithEvents lblP1_39 As System.Windows.Forms.Label
    Friend WithEvents lblP1_40 As System.Windows.Forms.Label
    Friend WithEvents lblP1_41 As System.Windows.Forms.Label
    Friend WithEvents lblP1_42 As System.Windows.Forms.Label
    Friend WithEvents lblP1_43 As System.Windows.Forms.Label
    Friend WithEvents lblP1_44 As System.Windows.Forms.Label
    Friend WithEvents lblP1_45 As System.Windows.Forms.Label
    Friend WithEvents lblP1_46 As System.Windows.Forms.Label
    Friend WithEvents lblP1_47 As System.Windows.Forms.Label
    Friend WithEvents lblP1_48 As System.Windows.Forms.Label
    Friend WithEvents lblP1_49 As System.Windows.Forms.Label
    Friend WithEvents lblP1_50 As System.Windows.Forms.Label
    Friend WithEvents lblP1_51 As System.Windows.Forms.Label
    Friend WithEvents lblP1_52 As System.Windows.Forms.Label
End Class
