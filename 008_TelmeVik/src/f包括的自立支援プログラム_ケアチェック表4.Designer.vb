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
        Me.ttb問題課題_有_1 = New TelmeVik.TransTextbox()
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
        Me.ttb問題課題_立案_1 = New TelmeVik.TransTextbox()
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
        'ttb具体的内容
        '
        Me.Controls.Add(Me.ttb具体的内容)
        Me.ttb具体的内容.Location = New System.Drawing.Point(10, 150)
        Me.ttb具体的内容.Name = "ttb具体的内容"
        Me.ttb具体的内容.Size = New System.Drawing.Size(420, 60)
        Me.ttb具体的内容.Tag = "具体的内容,varchar"
        '
        'chk口腔清潔1_予定
        '
        Me.Controls.Add(Me.chk口腔清潔1_予定)
        Me.chk口腔清潔1_予定.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk口腔清潔1_予定.AutoSize = True
        Me.chk口腔清潔1_予定.Location = New System.Drawing.Point(438, 150)
        Me.chk口腔清潔1_予定.Name = "chk口腔清潔1_予定"
        Me.chk口腔清潔1_予定.Size = New System.Drawing.Size(180, 16)
        Me.chk口腔清潔1_予定.Tag = "口腔清潔1_予定,varchar"
        Me.chk口腔清潔1_予定.Text = "口腔清潔1_予定"
        '
        'chk口腔清潔1_家族
        '
        Me.Controls.Add(Me.chk口腔清潔1_家族)
        Me.chk口腔清潔1_家族.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk口腔清潔1_家族.AutoSize = True
        Me.chk口腔清潔1_家族.Location = New System.Drawing.Point(626, 150)
        Me.chk口腔清潔1_家族.Name = "chk口腔清潔1_家族"
        Me.chk口腔清潔1_家族.Size = New System.Drawing.Size(180, 16)
        Me.chk口腔清潔1_家族.Tag = "口腔清潔1_家族,varchar"
        Me.chk口腔清潔1_家族.Text = "口腔清潔1_家族"
        '
        'chk口腔清潔1_提供
        '
        Me.Controls.Add(Me.chk口腔清潔1_提供)
        Me.chk口腔清潔1_提供.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk口腔清潔1_提供.AutoSize = True
        Me.chk口腔清潔1_提供.Location = New System.Drawing.Point(10, 216)
        Me.chk口腔清潔1_提供.Name = "chk口腔清潔1_提供"
        Me.chk口腔清潔1_提供.Size = New System.Drawing.Size(180, 16)
        Me.chk口腔清潔1_提供.Tag = "口腔清潔1_提供,varchar"
        Me.chk口腔清潔1_提供.Text = "口腔清潔1_提供"
        '
        'chk口腔清潔2_予定
        '
        Me.Controls.Add(Me.chk口腔清潔2_予定)
        Me.chk口腔清潔2_予定.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk口腔清潔2_予定.AutoSize = True
        Me.chk口腔清潔2_予定.Location = New System.Drawing.Point(198, 216)
        Me.chk口腔清潔2_予定.Name = "chk口腔清潔2_予定"
        Me.chk口腔清潔2_予定.Size = New System.Drawing.Size(180, 16)
        Me.chk口腔清潔2_予定.Tag = "口腔清潔2_予定,varchar"
        Me.chk口腔清潔2_予定.Text = "口腔清潔2_予定"
        '
        'chk口腔清潔2_家族
        '
        Me.Controls.Add(Me.chk口腔清潔2_家族)
        Me.chk口腔清潔2_家族.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk口腔清潔2_家族.AutoSize = True
        Me.chk口腔清潔2_家族.Location = New System.Drawing.Point(386, 216)
        Me.chk口腔清潔2_家族.Name = "chk口腔清潔2_家族"
        Me.chk口腔清潔2_家族.Size = New System.Drawing.Size(180, 16)
        Me.chk口腔清潔2_家族.Tag = "口腔清潔2_家族,varchar"
        Me.chk口腔清潔2_家族.Text = "口腔清潔2_家族"
        '
        'chk口腔清潔2_提供
        '
        Me.Controls.Add(Me.chk口腔清潔2_提供)
        Me.chk口腔清潔2_提供.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk口腔清潔2_提供.AutoSize = True
        Me.chk口腔清潔2_提供.Location = New System.Drawing.Point(574, 216)
        Me.chk口腔清潔2_提供.Name = "chk口腔清潔2_提供"
        Me.chk口腔清潔2_提供.Size = New System.Drawing.Size(180, 16)
        Me.chk口腔清潔2_提供.Tag = "口腔清潔2_提供,varchar"
        Me.chk口腔清潔2_提供.Text = "口腔清潔2_提供"
        '
        'chk口腔清潔3_予定
        '
        Me.Controls.Add(Me.chk口腔清潔3_予定)
        Me.chk口腔清潔3_予定.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk口腔清潔3_予定.AutoSize = True
        Me.chk口腔清潔3_予定.Location = New System.Drawing.Point(762, 216)
        Me.chk口腔清潔3_予定.Name = "chk口腔清潔3_予定"
        Me.chk口腔清潔3_予定.Size = New System.Drawing.Size(180, 16)
        Me.chk口腔清潔3_予定.Tag = "口腔清潔3_予定,varchar"
        Me.chk口腔清潔3_予定.Text = "口腔清潔3_予定"
        '
        'chk口腔清潔3_家族
        '
        Me.Controls.Add(Me.chk口腔清潔3_家族)
        Me.chk口腔清潔3_家族.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk口腔清潔3_家族.AutoSize = True
        Me.chk口腔清潔3_家族.Location = New System.Drawing.Point(10, 238)
        Me.chk口腔清潔3_家族.Name = "chk口腔清潔3_家族"
        Me.chk口腔清潔3_家族.Size = New System.Drawing.Size(180, 16)
        Me.chk口腔清潔3_家族.Tag = "口腔清潔3_家族,varchar"
        Me.chk口腔清潔3_家族.Text = "口腔清潔3_家族"
        '
        'chk口腔清潔3_提供
        '
        Me.Controls.Add(Me.chk口腔清潔3_提供)
        Me.chk口腔清潔3_提供.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk口腔清潔3_提供.AutoSize = True
        Me.chk口腔清潔3_提供.Location = New System.Drawing.Point(198, 238)
        Me.chk口腔清潔3_提供.Name = "chk口腔清潔3_提供"
        Me.chk口腔清潔3_提供.Size = New System.Drawing.Size(180, 16)
        Me.chk口腔清潔3_提供.Tag = "口腔清潔3_提供,varchar"
        Me.chk口腔清潔3_提供.Text = "口腔清潔3_提供"
        '
        'chk口腔清潔4_予定
        '
        Me.Controls.Add(Me.chk口腔清潔4_予定)
        Me.chk口腔清潔4_予定.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk口腔清潔4_予定.AutoSize = True
        Me.chk口腔清潔4_予定.Location = New System.Drawing.Point(386, 238)
        Me.chk口腔清潔4_予定.Name = "chk口腔清潔4_予定"
        Me.chk口腔清潔4_予定.Size = New System.Drawing.Size(180, 16)
        Me.chk口腔清潔4_予定.Tag = "口腔清潔4_予定,varchar"
        Me.chk口腔清潔4_予定.Text = "口腔清潔4_予定"
        '
        'chk口腔清潔4_家族
        '
        Me.Controls.Add(Me.chk口腔清潔4_家族)
        Me.chk口腔清潔4_家族.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk口腔清潔4_家族.AutoSize = True
        Me.chk口腔清潔4_家族.Location = New System.Drawing.Point(574, 238)
        Me.chk口腔清潔4_家族.Name = "chk口腔清潔4_家族"
        Me.chk口腔清潔4_家族.Size = New System.Drawing.Size(180, 16)
        Me.chk口腔清潔4_家族.Tag = "口腔清潔4_家族,varchar"
        Me.chk口腔清潔4_家族.Text = "口腔清潔4_家族"
        '
        'chk口腔清潔4_提供
        '
        Me.Controls.Add(Me.chk口腔清潔4_提供)
        Me.chk口腔清潔4_提供.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk口腔清潔4_提供.AutoSize = True
        Me.chk口腔清潔4_提供.Location = New System.Drawing.Point(762, 238)
        Me.chk口腔清潔4_提供.Name = "chk口腔清潔4_提供"
        Me.chk口腔清潔4_提供.Size = New System.Drawing.Size(180, 16)
        Me.chk口腔清潔4_提供.Tag = "口腔清潔4_提供,varchar"
        Me.chk口腔清潔4_提供.Text = "口腔清潔4_提供"
        '
        'chk口腔清潔5_予定
        '
        Me.Controls.Add(Me.chk口腔清潔5_予定)
        Me.chk口腔清潔5_予定.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk口腔清潔5_予定.AutoSize = True
        Me.chk口腔清潔5_予定.Location = New System.Drawing.Point(10, 260)
        Me.chk口腔清潔5_予定.Name = "chk口腔清潔5_予定"
        Me.chk口腔清潔5_予定.Size = New System.Drawing.Size(180, 16)
        Me.chk口腔清潔5_予定.Tag = "口腔清潔5_予定,varchar"
        Me.chk口腔清潔5_予定.Text = "口腔清潔5_予定"
        '
        'chk口腔清潔5_家族
        '
        Me.Controls.Add(Me.chk口腔清潔5_家族)
        Me.chk口腔清潔5_家族.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk口腔清潔5_家族.AutoSize = True
        Me.chk口腔清潔5_家族.Location = New System.Drawing.Point(198, 260)
        Me.chk口腔清潔5_家族.Name = "chk口腔清潔5_家族"
        Me.chk口腔清潔5_家族.Size = New System.Drawing.Size(180, 16)
        Me.chk口腔清潔5_家族.Tag = "口腔清潔5_家族,varchar"
        Me.chk口腔清潔5_家族.Text = "口腔清潔5_家族"
        '
        'chk口腔清潔5_提供
        '
        Me.Controls.Add(Me.chk口腔清潔5_提供)
        Me.chk口腔清潔5_提供.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk口腔清潔5_提供.AutoSize = True
        Me.chk口腔清潔5_提供.Location = New System.Drawing.Point(386, 260)
        Me.chk口腔清潔5_提供.Name = "chk口腔清潔5_提供"
        Me.chk口腔清潔5_提供.Size = New System.Drawing.Size(180, 16)
        Me.chk口腔清潔5_提供.Tag = "口腔清潔5_提供,varchar"
        Me.chk口腔清潔5_提供.Text = "口腔清潔5_提供"
        '
        'chk口腔清潔6_予定
        '
        Me.Controls.Add(Me.chk口腔清潔6_予定)
        Me.chk口腔清潔6_予定.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk口腔清潔6_予定.AutoSize = True
        Me.chk口腔清潔6_予定.Location = New System.Drawing.Point(574, 260)
        Me.chk口腔清潔6_予定.Name = "chk口腔清潔6_予定"
        Me.chk口腔清潔6_予定.Size = New System.Drawing.Size(180, 16)
        Me.chk口腔清潔6_予定.Tag = "口腔清潔6_予定,varchar"
        Me.chk口腔清潔6_予定.Text = "口腔清潔6_予定"
        '
        'chk口腔清潔6_家族
        '
        Me.Controls.Add(Me.chk口腔清潔6_家族)
        Me.chk口腔清潔6_家族.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk口腔清潔6_家族.AutoSize = True
        Me.chk口腔清潔6_家族.Location = New System.Drawing.Point(762, 260)
        Me.chk口腔清潔6_家族.Name = "chk口腔清潔6_家族"
        Me.chk口腔清潔6_家族.Size = New System.Drawing.Size(180, 16)
        Me.chk口腔清潔6_家族.Tag = "口腔清潔6_家族,varchar"
        Me.chk口腔清潔6_家族.Text = "口腔清潔6_家族"
        '
        'chk口腔清潔6_提供
        '
        Me.Controls.Add(Me.chk口腔清潔6_提供)
        Me.chk口腔清潔6_提供.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk口腔清潔6_提供.AutoSize = True
        Me.chk口腔清潔6_提供.Location = New System.Drawing.Point(10, 282)
        Me.chk口腔清潔6_提供.Name = "chk口腔清潔6_提供"
        Me.chk口腔清潔6_提供.Size = New System.Drawing.Size(180, 16)
        Me.chk口腔清潔6_提供.Tag = "口腔清潔6_提供,varchar"
        Me.chk口腔清潔6_提供.Text = "口腔清潔6_提供"
        '
        'chk口腔清潔用具1
        '
        Me.Controls.Add(Me.chk口腔清潔用具1)
        Me.chk口腔清潔用具1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk口腔清潔用具1.AutoSize = True
        Me.chk口腔清潔用具1.Location = New System.Drawing.Point(198, 282)
        Me.chk口腔清潔用具1.Name = "chk口腔清潔用具1"
        Me.chk口腔清潔用具1.Size = New System.Drawing.Size(180, 16)
        Me.chk口腔清潔用具1.Tag = "口腔清潔用具1,varchar"
        Me.chk口腔清潔用具1.Text = "口腔清潔用具1"
        '
        'chk口腔清潔用具2
        '
        Me.Controls.Add(Me.chk口腔清潔用具2)
        Me.chk口腔清潔用具2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk口腔清潔用具2.AutoSize = True
        Me.chk口腔清潔用具2.Location = New System.Drawing.Point(386, 282)
        Me.chk口腔清潔用具2.Name = "chk口腔清潔用具2"
        Me.chk口腔清潔用具2.Size = New System.Drawing.Size(180, 16)
        Me.chk口腔清潔用具2.Tag = "口腔清潔用具2,varchar"
        Me.chk口腔清潔用具2.Text = "口腔清潔用具2"
        '
        'chk口腔清潔用具3
        '
        Me.Controls.Add(Me.chk口腔清潔用具3)
        Me.chk口腔清潔用具3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk口腔清潔用具3.AutoSize = True
        Me.chk口腔清潔用具3.Location = New System.Drawing.Point(574, 282)
        Me.chk口腔清潔用具3.Name = "chk口腔清潔用具3"
        Me.chk口腔清潔用具3.Size = New System.Drawing.Size(180, 16)
        Me.chk口腔清潔用具3.Tag = "口腔清潔用具3,varchar"
        Me.chk口腔清潔用具3.Text = "口腔清潔用具3"
        '
        'ttb口腔清潔用具_その他
        '
        Me.Controls.Add(Me.ttb口腔清潔用具_その他)
        Me.ttb口腔清潔用具_その他.Location = New System.Drawing.Point(10, 304)
        Me.ttb口腔清潔用具_その他.Name = "ttb口腔清潔用具_その他"
        Me.ttb口腔清潔用具_その他.Size = New System.Drawing.Size(180, 16)
        Me.ttb口腔清潔用具_その他.Tag = "口腔清潔用具_その他,varchar"
        Me.ttb口腔清潔用具_その他.Text = "口腔清潔用具 その他"
        '
        'ttb口腔清潔用具_その他_内容
        '
        Me.Controls.Add(Me.ttb口腔清潔用具_その他_内容)
        Me.ttb口腔清潔用具_その他_内容.Location = New System.Drawing.Point(438, 304)
        Me.ttb口腔清潔用具_その他_内容.Name = "ttb口腔清潔用具_その他_内容"
        Me.ttb口腔清潔用具_その他_内容.Size = New System.Drawing.Size(420, 60)
        Me.ttb口腔清潔用具_その他_内容.Tag = "口腔清潔用具_その他_内容,varchar"
        '
        'chk口腔清潔用具_予備1
        '
        Me.Controls.Add(Me.chk口腔清潔用具_予備1)
        Me.chk口腔清潔用具_予備1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk口腔清潔用具_予備1.AutoSize = True
        Me.chk口腔清潔用具_予備1.Location = New System.Drawing.Point(10, 370)
        Me.chk口腔清潔用具_予備1.Name = "chk口腔清潔用具_予備1"
        Me.chk口腔清潔用具_予備1.Size = New System.Drawing.Size(180, 16)
        Me.chk口腔清潔用具_予備1.Tag = "口腔清潔用具_予備1,varchar"
        Me.chk口腔清潔用具_予備1.Text = "口腔清潔用具_予備1"
        '
        'ttb口腔清潔用具_予備1_内容
        '
        Me.Controls.Add(Me.ttb口腔清潔用具_予備1_内容)
        Me.ttb口腔清潔用具_予備1_内容.Location = New System.Drawing.Point(198, 370)
        Me.ttb口腔清潔用具_予備1_内容.Name = "ttb口腔清潔用具_予備1_内容"
        Me.ttb口腔清潔用具_予備1_内容.Size = New System.Drawing.Size(420, 60)
        Me.ttb口腔清潔用具_予備1_内容.Tag = "口腔清潔用具_予備1_内容,varchar"
        '
        'chk口腔清潔用具_予備2
        '
        Me.Controls.Add(Me.chk口腔清潔用具_予備2)
        Me.chk口腔清潔用具_予備2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk口腔清潔用具_予備2.AutoSize = True
        Me.chk口腔清潔用具_予備2.Location = New System.Drawing.Point(626, 370)
        Me.chk口腔清潔用具_予備2.Name = "chk口腔清潔用具_予備2"
        Me.chk口腔清潔用具_予備2.Size = New System.Drawing.Size(180, 16)
        Me.chk口腔清潔用具_予備2.Tag = "口腔清潔用具_予備2,varchar"
        Me.chk口腔清潔用具_予備2.Text = "口腔清潔用具_予備2"
        '
        'ttb口腔清潔用具_予備2_内容
        '
        Me.Controls.Add(Me.ttb口腔清潔用具_予備2_内容)
        Me.ttb口腔清潔用具_予備2_内容.Location = New System.Drawing.Point(10, 436)
        Me.ttb口腔清潔用具_予備2_内容.Name = "ttb口腔清潔用具_予備2_内容"
        Me.ttb口腔清潔用具_予備2_内容.Size = New System.Drawing.Size(420, 60)
        Me.ttb口腔清潔用具_予備2_内容.Tag = "口腔清潔用具_予備2_内容,varchar"
        '
        'chk口腔清潔用具_予備3
        '
        Me.Controls.Add(Me.chk口腔清潔用具_予備3)
        Me.chk口腔清潔用具_予備3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk口腔清潔用具_予備3.AutoSize = True
        Me.chk口腔清潔用具_予備3.Location = New System.Drawing.Point(438, 436)
        Me.chk口腔清潔用具_予備3.Name = "chk口腔清潔用具_予備3"
        Me.chk口腔清潔用具_予備3.Size = New System.Drawing.Size(180, 16)
        Me.chk口腔清潔用具_予備3.Tag = "口腔清潔用具_予備3,varchar"
        Me.chk口腔清潔用具_予備3.Text = "口腔清潔用具_予備3"
        '
        'ttb口腔清潔用具_予備3_内容
        '
        Me.Controls.Add(Me.ttb口腔清潔用具_予備3_内容)
        Me.ttb口腔清潔用具_予備3_内容.Location = New System.Drawing.Point(10, 502)
        Me.ttb口腔清潔用具_予備3_内容.Name = "ttb口腔清潔用具_予備3_内容"
        Me.ttb口腔清潔用具_予備3_内容.Size = New System.Drawing.Size(420, 60)
        Me.ttb口腔清潔用具_予備3_内容.Tag = "口腔清潔用具_予備3_内容,varchar"
        '
        'chk口腔清潔用具_予備4
        '
        Me.Controls.Add(Me.chk口腔清潔用具_予備4)
        Me.chk口腔清潔用具_予備4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk口腔清潔用具_予備4.AutoSize = True
        Me.chk口腔清潔用具_予備4.Location = New System.Drawing.Point(438, 502)
        Me.chk口腔清潔用具_予備4.Name = "chk口腔清潔用具_予備4"
        Me.chk口腔清潔用具_予備4.Size = New System.Drawing.Size(180, 16)
        Me.chk口腔清潔用具_予備4.Tag = "口腔清潔用具_予備4,varchar"
        Me.chk口腔清潔用具_予備4.Text = "口腔清潔用具_予備4"
        '
        'ttb口腔清潔用具_予備4_内容
        '
        Me.Controls.Add(Me.ttb口腔清潔用具_予備4_内容)
        Me.ttb口腔清潔用具_予備4_内容.Location = New System.Drawing.Point(10, 568)
        Me.ttb口腔清潔用具_予備4_内容.Name = "ttb口腔清潔用具_予備4_内容"
        Me.ttb口腔清潔用具_予備4_内容.Size = New System.Drawing.Size(420, 60)
        Me.ttb口腔清潔用具_予備4_内容.Tag = "口腔清潔用具_予備4_内容,varchar"
        '
        'chk口腔清潔用具_自助具
        '
        Me.Controls.Add(Me.chk口腔清潔用具_自助具)
        Me.chk口腔清潔用具_自助具.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk口腔清潔用具_自助具.AutoSize = True
        Me.chk口腔清潔用具_自助具.Location = New System.Drawing.Point(438, 568)
        Me.chk口腔清潔用具_自助具.Name = "chk口腔清潔用具_自助具"
        Me.chk口腔清潔用具_自助具.Size = New System.Drawing.Size(180, 16)
        Me.chk口腔清潔用具_自助具.Tag = "口腔清潔用具_自助具,varchar"
        Me.chk口腔清潔用具_自助具.Text = "口腔清潔用具_自助具"
        '
        'ttb口腔清潔用具_自助具_内容
        '
        Me.Controls.Add(Me.ttb口腔清潔用具_自助具_内容)
        Me.ttb口腔清潔用具_自助具_内容.Location = New System.Drawing.Point(10, 634)
        Me.ttb口腔清潔用具_自助具_内容.Name = "ttb口腔清潔用具_自助具_内容"
        Me.ttb口腔清潔用具_自助具_内容.Size = New System.Drawing.Size(420, 60)
        Me.ttb口腔清潔用具_自助具_内容.Tag = "口腔清潔用具_自助具_内容,varchar"
        '
        'ttb問題課題_有_1
        '
        Me.Controls.Add(Me.ttb問題課題_有_1)
        Me.ttb問題課題_有_1.Location = New System.Drawing.Point(438, 634)
        Me.ttb問題課題_有_1.Name = "ttb問題課題_有_1"
        Me.ttb問題課題_有_1.Size = New System.Drawing.Size(420, 60)
        '
        'ttb問題課題_有_10
        '
        Me.Controls.Add(Me.ttb問題課題_有_10)
        Me.ttb問題課題_有_10.Location = New System.Drawing.Point(10, 700)
        Me.ttb問題課題_有_10.Name = "ttb問題課題_有_10"
        Me.ttb問題課題_有_10.Size = New System.Drawing.Size(180, 16)
        Me.ttb問題課題_有_10.Tag = "問題課題_有_10,varchar"
        Me.ttb問題課題_有_10.Text = "問題課題 有 10"
        '
        'ttb問題課題_有_11
        '
        Me.Controls.Add(Me.ttb問題課題_有_11)
        Me.ttb問題課題_有_11.Location = New System.Drawing.Point(438, 700)
        Me.ttb問題課題_有_11.Name = "ttb問題課題_有_11"
        Me.ttb問題課題_有_11.Size = New System.Drawing.Size(180, 16)
        Me.ttb問題課題_有_11.Tag = "問題課題_有_11,varchar"
        Me.ttb問題課題_有_11.Text = "問題課題 有 11"
        '
        'ttb問題課題_有_12
        '
        Me.Controls.Add(Me.ttb問題課題_有_12)
        Me.ttb問題課題_有_12.Location = New System.Drawing.Point(10, 766)
        Me.ttb問題課題_有_12.Name = "ttb問題課題_有_12"
        Me.ttb問題課題_有_12.Size = New System.Drawing.Size(180, 16)
        Me.ttb問題課題_有_12.Tag = "問題課題_有_12,varchar"
        Me.ttb問題課題_有_12.Text = "問題課題 有 12"
        '
        'ttb問題課題_有_13
        '
        Me.Controls.Add(Me.ttb問題課題_有_13)
        Me.ttb問題課題_有_13.Location = New System.Drawing.Point(438, 766)
        Me.ttb問題課題_有_13.Name = "ttb問題課題_有_13"
        Me.ttb問題課題_有_13.Size = New System.Drawing.Size(180, 16)
        Me.ttb問題課題_有_13.Tag = "問題課題_有_13,varchar"
        Me.ttb問題課題_有_13.Text = "問題課題 有 13"
        '
        'ttb問題課題_有_14
        '
        Me.Controls.Add(Me.ttb問題課題_有_14)
        Me.ttb問題課題_有_14.Location = New System.Drawing.Point(10, 832)
        Me.ttb問題課題_有_14.Name = "ttb問題課題_有_14"
        Me.ttb問題課題_有_14.Size = New System.Drawing.Size(180, 16)
        Me.ttb問題課題_有_14.Tag = "問題課題_有_14,varchar"
        Me.ttb問題課題_有_14.Text = "問題課題 有 14"
        '
        'ttb問題課題_有_2
        '
        Me.Controls.Add(Me.ttb問題課題_有_2)
        Me.ttb問題課題_有_2.Location = New System.Drawing.Point(438, 832)
        Me.ttb問題課題_有_2.Name = "ttb問題課題_有_2"
        Me.ttb問題課題_有_2.Size = New System.Drawing.Size(180, 16)
        Me.ttb問題課題_有_2.Tag = "問題課題_有_2,varchar"
        Me.ttb問題課題_有_2.Text = "問題課題 有 2"
        '
        'ttb問題課題_有_3
        '
        Me.Controls.Add(Me.ttb問題課題_有_3)
        Me.ttb問題課題_有_3.Location = New System.Drawing.Point(10, 898)
        Me.ttb問題課題_有_3.Name = "ttb問題課題_有_3"
        Me.ttb問題課題_有_3.Size = New System.Drawing.Size(180, 16)
        Me.ttb問題課題_有_3.Tag = "問題課題_有_3,varchar"
        Me.ttb問題課題_有_3.Text = "問題課題 有 3"
        '
        'ttb問題課題_有_4
        '
        Me.Controls.Add(Me.ttb問題課題_有_4)
        Me.ttb問題課題_有_4.Location = New System.Drawing.Point(438, 898)
        Me.ttb問題課題_有_4.Name = "ttb問題課題_有_4"
        Me.ttb問題課題_有_4.Size = New System.Drawing.Size(180, 16)
        Me.ttb問題課題_有_4.Tag = "問題課題_有_4,varchar"
        Me.ttb問題課題_有_4.Text = "問題課題 有 4"
        '
        'ttb問題課題_有_5
        '
        Me.Controls.Add(Me.ttb問題課題_有_5)
        Me.ttb問題課題_有_5.Location = New System.Drawing.Point(10, 964)
        Me.ttb問題課題_有_5.Name = "ttb問題課題_有_5"
        Me.ttb問題課題_有_5.Size = New System.Drawing.Size(180, 16)
        Me.ttb問題課題_有_5.Tag = "問題課題_有_5,varchar"
        Me.ttb問題課題_有_5.Text = "問題課題 有 5"
        '
        'ttb問題課題_有_6
        '
        Me.Controls.Add(Me.ttb問題課題_有_6)
        Me.ttb問題課題_有_6.Location = New System.Drawing.Point(438, 964)
        Me.ttb問題課題_有_6.Name = "ttb問題課題_有_6"
        Me.ttb問題課題_有_6.Size = New System.Drawing.Size(180, 16)
        Me.ttb問題課題_有_6.Tag = "問題課題_有_6,varchar"
        Me.ttb問題課題_有_6.Text = "問題課題 有 6"
        '
        'ttb問題課題_有_7
        '
        Me.Controls.Add(Me.ttb問題課題_有_7)
        Me.ttb問題課題_有_7.Location = New System.Drawing.Point(10, 1030)
        Me.ttb問題課題_有_7.Name = "ttb問題課題_有_7"
        Me.ttb問題課題_有_7.Size = New System.Drawing.Size(180, 16)
        Me.ttb問題課題_有_7.Tag = "問題課題_有_7,varchar"
        Me.ttb問題課題_有_7.Text = "問題課題 有 7"
        '
        'ttb問題課題_有_8
        '
        Me.Controls.Add(Me.ttb問題課題_有_8)
        Me.ttb問題課題_有_8.Location = New System.Drawing.Point(438, 1030)
        Me.ttb問題課題_有_8.Name = "ttb問題課題_有_8"
        Me.ttb問題課題_有_8.Size = New System.Drawing.Size(180, 16)
        Me.ttb問題課題_有_8.Tag = "問題課題_有_8,varchar"
        Me.ttb問題課題_有_8.Text = "問題課題 有 8"
        '
        'ttb問題課題_有_9
        '
        Me.Controls.Add(Me.ttb問題課題_有_9)
        Me.ttb問題課題_有_9.Location = New System.Drawing.Point(10, 1096)
        Me.ttb問題課題_有_9.Name = "ttb問題課題_有_9"
        Me.ttb問題課題_有_9.Size = New System.Drawing.Size(180, 16)
        Me.ttb問題課題_有_9.Tag = "問題課題_有_9,varchar"
        Me.ttb問題課題_有_9.Text = "問題課題 有 9"
        '
        'ttb問題課題_立案_1
        '
        Me.Controls.Add(Me.ttb問題課題_立案_1)
        Me.ttb問題課題_立案_1.Location = New System.Drawing.Point(438, 1096)
        Me.ttb問題課題_立案_1.Name = "ttb問題課題_立案_1"
        Me.ttb問題課題_立案_1.Size = New System.Drawing.Size(420, 60)
        '
        'ttb問題課題_立案_10
        '
        Me.Controls.Add(Me.ttb問題課題_立案_10)
        Me.ttb問題課題_立案_10.Location = New System.Drawing.Point(10, 1162)
        Me.ttb問題課題_立案_10.Name = "ttb問題課題_立案_10"
        Me.ttb問題課題_立案_10.Size = New System.Drawing.Size(180, 16)
        Me.ttb問題課題_立案_10.Tag = "問題課題_立案_10,varchar"
        Me.ttb問題課題_立案_10.Text = "問題課題 立案 10"
        '
        'ttb問題課題_立案_11
        '
        Me.Controls.Add(Me.ttb問題課題_立案_11)
        Me.ttb問題課題_立案_11.Location = New System.Drawing.Point(438, 1162)
        Me.ttb問題課題_立案_11.Name = "ttb問題課題_立案_11"
        Me.ttb問題課題_立案_11.Size = New System.Drawing.Size(180, 16)
        Me.ttb問題課題_立案_11.Tag = "問題課題_立案_11,varchar"
        Me.ttb問題課題_立案_11.Text = "問題課題 立案 11"
        '
        'ttb問題課題_立案_12
        '
        Me.Controls.Add(Me.ttb問題課題_立案_12)
        Me.ttb問題課題_立案_12.Location = New System.Drawing.Point(10, 1228)
        Me.ttb問題課題_立案_12.Name = "ttb問題課題_立案_12"
        Me.ttb問題課題_立案_12.Size = New System.Drawing.Size(180, 16)
        Me.ttb問題課題_立案_12.Tag = "問題課題_立案_12,varchar"
        Me.ttb問題課題_立案_12.Text = "問題課題 立案 12"
        '
        'ttb問題課題_立案_13
        '
        Me.Controls.Add(Me.ttb問題課題_立案_13)
        Me.ttb問題課題_立案_13.Location = New System.Drawing.Point(438, 1228)
        Me.ttb問題課題_立案_13.Name = "ttb問題課題_立案_13"
        Me.ttb問題課題_立案_13.Size = New System.Drawing.Size(180, 16)
        Me.ttb問題課題_立案_13.Tag = "問題課題_立案_13,varchar"
        Me.ttb問題課題_立案_13.Text = "問題課題 立案 13"
        '
        'ttb問題課題_立案_14
        '
        Me.Controls.Add(Me.ttb問題課題_立案_14)
        Me.ttb問題課題_立案_14.Location = New System.Drawing.Point(10, 1294)
        Me.ttb問題課題_立案_14.Name = "ttb問題課題_立案_14"
        Me.ttb問題課題_立案_14.Size = New System.Drawing.Size(180, 16)
        Me.ttb問題課題_立案_14.Tag = "問題課題_立案_14,varchar"
        Me.ttb問題課題_立案_14.Text = "問題課題 立案 14"
        '
        'ttb問題課題_立案_2
        '
        Me.Controls.Add(Me.ttb問題課題_立案_2)
        Me.ttb問題課題_立案_2.Location = New System.Drawing.Point(438, 1294)
        Me.ttb問題課題_立案_2.Name = "ttb問題課題_立案_2"
        Me.ttb問題課題_立案_2.Size = New System.Drawing.Size(180, 16)
        Me.ttb問題課題_立案_2.Tag = "問題課題_立案_2,varchar"
        Me.ttb問題課題_立案_2.Text = "問題課題 立案 2"
        '
        'ttb問題課題_立案_3
        '
        Me.Controls.Add(Me.ttb問題課題_立案_3)
        Me.ttb問題課題_立案_3.Location = New System.Drawing.Point(10, 1360)
        Me.ttb問題課題_立案_3.Name = "ttb問題課題_立案_3"
        Me.ttb問題課題_立案_3.Size = New System.Drawing.Size(180, 16)
        Me.ttb問題課題_立案_3.Tag = "問題課題_立案_3,varchar"
        Me.ttb問題課題_立案_3.Text = "問題課題 立案 3"
        '
        'ttb問題課題_立案_4
        '
        Me.Controls.Add(Me.ttb問題課題_立案_4)
        Me.ttb問題課題_立案_4.Location = New System.Drawing.Point(438, 1360)
        Me.ttb問題課題_立案_4.Name = "ttb問題課題_立案_4"
        Me.ttb問題課題_立案_4.Size = New System.Drawing.Size(180, 16)
        Me.ttb問題課題_立案_4.Tag = "問題課題_立案_4,varchar"
        Me.ttb問題課題_立案_4.Text = "問題課題 立案 4"
        '
        'ttb問題課題_立案_5
        '
        Me.Controls.Add(Me.ttb問題課題_立案_5)
        Me.ttb問題課題_立案_5.Location = New System.Drawing.Point(10, 1426)
        Me.ttb問題課題_立案_5.Name = "ttb問題課題_立案_5"
        Me.ttb問題課題_立案_5.Size = New System.Drawing.Size(180, 16)
        Me.ttb問題課題_立案_5.Tag = "問題課題_立案_5,varchar"
        Me.ttb問題課題_立案_5.Text = "問題課題 立案 5"
        '
        'ttb問題課題_立案_6
        '
        Me.Controls.Add(Me.ttb問題課題_立案_6)
        Me.ttb問題課題_立案_6.Location = New System.Drawing.Point(438, 1426)
        Me.ttb問題課題_立案_6.Name = "ttb問題課題_立案_6"
        Me.ttb問題課題_立案_6.Size = New System.Drawing.Size(180, 16)
        Me.ttb問題課題_立案_6.Tag = "問題課題_立案_6,varchar"
        Me.ttb問題課題_立案_6.Text = "問題課題 立案 6"
        '
        'ttb問題課題_立案_7
        '
        Me.Controls.Add(Me.ttb問題課題_立案_7)
        Me.ttb問題課題_立案_7.Location = New System.Drawing.Point(10, 1492)
        Me.ttb問題課題_立案_7.Name = "ttb問題課題_立案_7"
        Me.ttb問題課題_立案_7.Size = New System.Drawing.Size(180, 16)
        Me.ttb問題課題_立案_7.Tag = "問題課題_立案_7,varchar"
        Me.ttb問題課題_立案_7.Text = "問題課題 立案 7"
        '
        'ttb問題課題_立案_8
        '
        Me.Controls.Add(Me.ttb問題課題_立案_8)
        Me.ttb問題課題_立案_8.Location = New System.Drawing.Point(438, 1492)
        Me.ttb問題課題_立案_8.Name = "ttb問題課題_立案_8"
        Me.ttb問題課題_立案_8.Size = New System.Drawing.Size(180, 16)
        Me.ttb問題課題_立案_8.Tag = "問題課題_立案_8,varchar"
        Me.ttb問題課題_立案_8.Text = "問題課題 立案 8"
        '
        'ttb問題課題_立案_9
        '
        Me.Controls.Add(Me.ttb問題課題_立案_9)
        Me.ttb問題課題_立案_9.Location = New System.Drawing.Point(10, 1558)
        Me.ttb問題課題_立案_9.Name = "ttb問題課題_立案_9"
        Me.ttb問題課題_立案_9.Size = New System.Drawing.Size(180, 16)
        Me.ttb問題課題_立案_9.Tag = "問題課題_立案_9,varchar"
        Me.ttb問題課題_立案_9.Text = "問題課題 立案 9"
        '
        'chk整容1_予定
        '
        Me.Controls.Add(Me.chk整容1_予定)
        Me.chk整容1_予定.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk整容1_予定.AutoSize = True
        Me.chk整容1_予定.Location = New System.Drawing.Point(438, 1558)
        Me.chk整容1_予定.Name = "chk整容1_予定"
        Me.chk整容1_予定.Size = New System.Drawing.Size(180, 16)
        Me.chk整容1_予定.Tag = "整容1_予定,varchar"
        Me.chk整容1_予定.Text = "整容1_予定"
        '
        'chk整容1_家族
        '
        Me.Controls.Add(Me.chk整容1_家族)
        Me.chk整容1_家族.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk整容1_家族.AutoSize = True
        Me.chk整容1_家族.Location = New System.Drawing.Point(626, 1558)
        Me.chk整容1_家族.Name = "chk整容1_家族"
        Me.chk整容1_家族.Size = New System.Drawing.Size(180, 16)
        Me.chk整容1_家族.Tag = "整容1_家族,varchar"
        Me.chk整容1_家族.Text = "整容1_家族"
        '
        'chk整容1_提供
        '
        Me.Controls.Add(Me.chk整容1_提供)
        Me.chk整容1_提供.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk整容1_提供.AutoSize = True
        Me.chk整容1_提供.Location = New System.Drawing.Point(10, 1624)
        Me.chk整容1_提供.Name = "chk整容1_提供"
        Me.chk整容1_提供.Size = New System.Drawing.Size(180, 16)
        Me.chk整容1_提供.Tag = "整容1_提供,varchar"
        Me.chk整容1_提供.Text = "整容1_提供"
        '
        'chk整容2_予定
        '
        Me.Controls.Add(Me.chk整容2_予定)
        Me.chk整容2_予定.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk整容2_予定.AutoSize = True
        Me.chk整容2_予定.Location = New System.Drawing.Point(198, 1624)
        Me.chk整容2_予定.Name = "chk整容2_予定"
        Me.chk整容2_予定.Size = New System.Drawing.Size(180, 16)
        Me.chk整容2_予定.Tag = "整容2_予定,varchar"
        Me.chk整容2_予定.Text = "整容2_予定"
        '
        'chk整容2_家族
        '
        Me.Controls.Add(Me.chk整容2_家族)
        Me.chk整容2_家族.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk整容2_家族.AutoSize = True
        Me.chk整容2_家族.Location = New System.Drawing.Point(386, 1624)
        Me.chk整容2_家族.Name = "chk整容2_家族"
        Me.chk整容2_家族.Size = New System.Drawing.Size(180, 16)
        Me.chk整容2_家族.Tag = "整容2_家族,varchar"
        Me.chk整容2_家族.Text = "整容2_家族"
        '
        'chk整容2_提供
        '
        Me.Controls.Add(Me.chk整容2_提供)
        Me.chk整容2_提供.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk整容2_提供.AutoSize = True
        Me.chk整容2_提供.Location = New System.Drawing.Point(574, 1624)
        Me.chk整容2_提供.Name = "chk整容2_提供"
        Me.chk整容2_提供.Size = New System.Drawing.Size(180, 16)
        Me.chk整容2_提供.Tag = "整容2_提供,varchar"
        Me.chk整容2_提供.Text = "整容2_提供"
        '
        'chk整容3_予定
        '
        Me.Controls.Add(Me.chk整容3_予定)
        Me.chk整容3_予定.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk整容3_予定.AutoSize = True
        Me.chk整容3_予定.Location = New System.Drawing.Point(762, 1624)
        Me.chk整容3_予定.Name = "chk整容3_予定"
        Me.chk整容3_予定.Size = New System.Drawing.Size(180, 16)
        Me.chk整容3_予定.Tag = "整容3_予定,varchar"
        Me.chk整容3_予定.Text = "整容3_予定"
        '
        'chk整容3_家族
        '
        Me.Controls.Add(Me.chk整容3_家族)
        Me.chk整容3_家族.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk整容3_家族.AutoSize = True
        Me.chk整容3_家族.Location = New System.Drawing.Point(10, 1646)
        Me.chk整容3_家族.Name = "chk整容3_家族"
        Me.chk整容3_家族.Size = New System.Drawing.Size(180, 16)
        Me.chk整容3_家族.Tag = "整容3_家族,varchar"
        Me.chk整容3_家族.Text = "整容3_家族"
        '
        'chk整容3_提供
        '
        Me.Controls.Add(Me.chk整容3_提供)
        Me.chk整容3_提供.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk整容3_提供.AutoSize = True
        Me.chk整容3_提供.Location = New System.Drawing.Point(198, 1646)
        Me.chk整容3_提供.Name = "chk整容3_提供"
        Me.chk整容3_提供.Size = New System.Drawing.Size(180, 16)
        Me.chk整容3_提供.Tag = "整容3_提供,varchar"
        Me.chk整容3_提供.Text = "整容3_提供"
        '
        'chk整容4_予定
        '
        Me.Controls.Add(Me.chk整容4_予定)
        Me.chk整容4_予定.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk整容4_予定.AutoSize = True
        Me.chk整容4_予定.Location = New System.Drawing.Point(386, 1646)
        Me.chk整容4_予定.Name = "chk整容4_予定"
        Me.chk整容4_予定.Size = New System.Drawing.Size(180, 16)
        Me.chk整容4_予定.Tag = "整容4_予定,varchar"
        Me.chk整容4_予定.Text = "整容4_予定"
        '
        'chk整容4_家族
        '
        Me.Controls.Add(Me.chk整容4_家族)
        Me.chk整容4_家族.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk整容4_家族.AutoSize = True
        Me.chk整容4_家族.Location = New System.Drawing.Point(574, 1646)
        Me.chk整容4_家族.Name = "chk整容4_家族"
        Me.chk整容4_家族.Size = New System.Drawing.Size(180, 16)
        Me.chk整容4_家族.Tag = "整容4_家族,varchar"
        Me.chk整容4_家族.Text = "整容4_家族"
        '
        'chk整容4_提供
        '
        Me.Controls.Add(Me.chk整容4_提供)
        Me.chk整容4_提供.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk整容4_提供.AutoSize = True
        Me.chk整容4_提供.Location = New System.Drawing.Point(762, 1646)
        Me.chk整容4_提供.Name = "chk整容4_提供"
        Me.chk整容4_提供.Size = New System.Drawing.Size(180, 16)
        Me.chk整容4_提供.Tag = "整容4_提供,varchar"
        Me.chk整容4_提供.Text = "整容4_提供"
        '
        'chk整容5_予定
        '
        Me.Controls.Add(Me.chk整容5_予定)
        Me.chk整容5_予定.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk整容5_予定.AutoSize = True
        Me.chk整容5_予定.Location = New System.Drawing.Point(10, 1668)
        Me.chk整容5_予定.Name = "chk整容5_予定"
        Me.chk整容5_予定.Size = New System.Drawing.Size(180, 16)
        Me.chk整容5_予定.Tag = "整容5_予定,varchar"
        Me.chk整容5_予定.Text = "整容5_予定"
        '
        'chk整容5_家族
        '
        Me.Controls.Add(Me.chk整容5_家族)
        Me.chk整容5_家族.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk整容5_家族.AutoSize = True
        Me.chk整容5_家族.Location = New System.Drawing.Point(198, 1668)
        Me.chk整容5_家族.Name = "chk整容5_家族"
        Me.chk整容5_家族.Size = New System.Drawing.Size(180, 16)
        Me.chk整容5_家族.Tag = "整容5_家族,varchar"
        Me.chk整容5_家族.Text = "整容5_家族"
        '
        'chk整容5_提供
        '
        Me.Controls.Add(Me.chk整容5_提供)
        Me.chk整容5_提供.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk整容5_提供.AutoSize = True
        Me.chk整容5_提供.Location = New System.Drawing.Point(386, 1668)
        Me.chk整容5_提供.Name = "chk整容5_提供"
        Me.chk整容5_提供.Size = New System.Drawing.Size(180, 16)
        Me.chk整容5_提供.Tag = "整容5_提供,varchar"
        Me.chk整容5_提供.Text = "整容5_提供"
        '
        'chk更衣1_予定
        '
        Me.Controls.Add(Me.chk更衣1_予定)
        Me.chk更衣1_予定.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk更衣1_予定.AutoSize = True
        Me.chk更衣1_予定.Location = New System.Drawing.Point(574, 1668)
        Me.chk更衣1_予定.Name = "chk更衣1_予定"
        Me.chk更衣1_予定.Size = New System.Drawing.Size(180, 16)
        Me.chk更衣1_予定.Tag = "更衣1_予定,varchar"
        Me.chk更衣1_予定.Text = "更衣1_予定"
        '
        'chk更衣1_家族
        '
        Me.Controls.Add(Me.chk更衣1_家族)
        Me.chk更衣1_家族.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk更衣1_家族.AutoSize = True
        Me.chk更衣1_家族.Location = New System.Drawing.Point(762, 1668)
        Me.chk更衣1_家族.Name = "chk更衣1_家族"
        Me.chk更衣1_家族.Size = New System.Drawing.Size(180, 16)
        Me.chk更衣1_家族.Tag = "更衣1_家族,varchar"
        Me.chk更衣1_家族.Text = "更衣1_家族"
        '
        'chk更衣1_提供
        '
        Me.Controls.Add(Me.chk更衣1_提供)
        Me.chk更衣1_提供.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk更衣1_提供.AutoSize = True
        Me.chk更衣1_提供.Location = New System.Drawing.Point(10, 1690)
        Me.chk更衣1_提供.Name = "chk更衣1_提供"
        Me.chk更衣1_提供.Size = New System.Drawing.Size(180, 16)
        Me.chk更衣1_提供.Tag = "更衣1_提供,varchar"
        Me.chk更衣1_提供.Text = "更衣1_提供"
        '
        'chk更衣2_予定
        '
        Me.Controls.Add(Me.chk更衣2_予定)
        Me.chk更衣2_予定.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk更衣2_予定.AutoSize = True
        Me.chk更衣2_予定.Location = New System.Drawing.Point(198, 1690)
        Me.chk更衣2_予定.Name = "chk更衣2_予定"
        Me.chk更衣2_予定.Size = New System.Drawing.Size(180, 16)
        Me.chk更衣2_予定.Tag = "更衣2_予定,varchar"
        Me.chk更衣2_予定.Text = "更衣2_予定"
        '
        'chk更衣2_家族
        '
        Me.Controls.Add(Me.chk更衣2_家族)
        Me.chk更衣2_家族.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk更衣2_家族.AutoSize = True
        Me.chk更衣2_家族.Location = New System.Drawing.Point(386, 1690)
        Me.chk更衣2_家族.Name = "chk更衣2_家族"
        Me.chk更衣2_家族.Size = New System.Drawing.Size(180, 16)
        Me.chk更衣2_家族.Tag = "更衣2_家族,varchar"
        Me.chk更衣2_家族.Text = "更衣2_家族"
        '
        'chk更衣2_提供
        '
        Me.Controls.Add(Me.chk更衣2_提供)
        Me.chk更衣2_提供.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk更衣2_提供.AutoSize = True
        Me.chk更衣2_提供.Location = New System.Drawing.Point(574, 1690)
        Me.chk更衣2_提供.Name = "chk更衣2_提供"
        Me.chk更衣2_提供.Size = New System.Drawing.Size(180, 16)
        Me.chk更衣2_提供.Tag = "更衣2_提供,varchar"
        Me.chk更衣2_提供.Text = "更衣2_提供"
        '
        'chk更衣3_予定
        '
        Me.Controls.Add(Me.chk更衣3_予定)
        Me.chk更衣3_予定.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk更衣3_予定.AutoSize = True
        Me.chk更衣3_予定.Location = New System.Drawing.Point(762, 1690)
        Me.chk更衣3_予定.Name = "chk更衣3_予定"
        Me.chk更衣3_予定.Size = New System.Drawing.Size(180, 16)
        Me.chk更衣3_予定.Tag = "更衣3_予定,varchar"
        Me.chk更衣3_予定.Text = "更衣3_予定"
        '
        'chk更衣3_家族
        '
        Me.Controls.Add(Me.chk更衣3_家族)
        Me.chk更衣3_家族.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk更衣3_家族.AutoSize = True
        Me.chk更衣3_家族.Location = New System.Drawing.Point(10, 1712)
        Me.chk更衣3_家族.Name = "chk更衣3_家族"
        Me.chk更衣3_家族.Size = New System.Drawing.Size(180, 16)
        Me.chk更衣3_家族.Tag = "更衣3_家族,varchar"
        Me.chk更衣3_家族.Text = "更衣3_家族"
        '
        'chk更衣3_提供
        '
        Me.Controls.Add(Me.chk更衣3_提供)
        Me.chk更衣3_提供.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk更衣3_提供.AutoSize = True
        Me.chk更衣3_提供.Location = New System.Drawing.Point(198, 1712)
        Me.chk更衣3_提供.Name = "chk更衣3_提供"
        Me.chk更衣3_提供.Size = New System.Drawing.Size(180, 16)
        Me.chk更衣3_提供.Tag = "更衣3_提供,varchar"
        Me.chk更衣3_提供.Text = "更衣3_提供"
        '
        'chk更衣4_予定
        '
        Me.Controls.Add(Me.chk更衣4_予定)
        Me.chk更衣4_予定.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk更衣4_予定.AutoSize = True
        Me.chk更衣4_予定.Location = New System.Drawing.Point(386, 1712)
        Me.chk更衣4_予定.Name = "chk更衣4_予定"
        Me.chk更衣4_予定.Size = New System.Drawing.Size(180, 16)
        Me.chk更衣4_予定.Tag = "更衣4_予定,varchar"
        Me.chk更衣4_予定.Text = "更衣4_予定"
        '
        'chk更衣4_家族
        '
        Me.Controls.Add(Me.chk更衣4_家族)
        Me.chk更衣4_家族.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk更衣4_家族.AutoSize = True
        Me.chk更衣4_家族.Location = New System.Drawing.Point(574, 1712)
        Me.chk更衣4_家族.Name = "chk更衣4_家族"
        Me.chk更衣4_家族.Size = New System.Drawing.Size(180, 16)
        Me.chk更衣4_家族.Tag = "更衣4_家族,varchar"
        Me.chk更衣4_家族.Text = "更衣4_家族"
        '
        'chk更衣4_提供
        '
        Me.Controls.Add(Me.chk更衣4_提供)
        Me.chk更衣4_提供.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk更衣4_提供.AutoSize = True
        Me.chk更衣4_提供.Location = New System.Drawing.Point(762, 1712)
        Me.chk更衣4_提供.Name = "chk更衣4_提供"
        Me.chk更衣4_提供.Size = New System.Drawing.Size(180, 16)
        Me.chk更衣4_提供.Tag = "更衣4_提供,varchar"
        Me.chk更衣4_提供.Text = "更衣4_提供"
        '
        'chk更衣5_予定
        '
        Me.Controls.Add(Me.chk更衣5_予定)
        Me.chk更衣5_予定.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk更衣5_予定.AutoSize = True
        Me.chk更衣5_予定.Location = New System.Drawing.Point(10, 1734)
        Me.chk更衣5_予定.Name = "chk更衣5_予定"
        Me.chk更衣5_予定.Size = New System.Drawing.Size(180, 16)
        Me.chk更衣5_予定.Tag = "更衣5_予定,varchar"
        Me.chk更衣5_予定.Text = "更衣5_予定"
        '
        'chk更衣5_家族
        '
        Me.Controls.Add(Me.chk更衣5_家族)
        Me.chk更衣5_家族.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk更衣5_家族.AutoSize = True
        Me.chk更衣5_家族.Location = New System.Drawing.Point(198, 1734)
        Me.chk更衣5_家族.Name = "chk更衣5_家族"
        Me.chk更衣5_家族.Size = New System.Drawing.Size(180, 16)
        Me.chk更衣5_家族.Tag = "更衣5_家族,varchar"
        Me.chk更衣5_家族.Text = "更衣5_家族"
        '
        'chk更衣5_提供
        '
        Me.Controls.Add(Me.chk更衣5_提供)
        Me.chk更衣5_提供.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk更衣5_提供.AutoSize = True
        Me.chk更衣5_提供.Location = New System.Drawing.Point(386, 1734)
        Me.chk更衣5_提供.Name = "chk更衣5_提供"
        Me.chk更衣5_提供.Size = New System.Drawing.Size(180, 16)
        Me.chk更衣5_提供.Tag = "更衣5_提供,varchar"
        Me.chk更衣5_提供.Text = "更衣5_提供"
        '
        'chk洗面1_予定
        '
        Me.Controls.Add(Me.chk洗面1_予定)
        Me.chk洗面1_予定.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk洗面1_予定.AutoSize = True
        Me.chk洗面1_予定.Location = New System.Drawing.Point(574, 1734)
        Me.chk洗面1_予定.Name = "chk洗面1_予定"
        Me.chk洗面1_予定.Size = New System.Drawing.Size(180, 16)
        Me.chk洗面1_予定.Tag = "洗面1_予定,varchar"
        Me.chk洗面1_予定.Text = "洗面1_予定"
        '
        'chk洗面1_家族
        '
        Me.Controls.Add(Me.chk洗面1_家族)
        Me.chk洗面1_家族.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk洗面1_家族.AutoSize = True
        Me.chk洗面1_家族.Location = New System.Drawing.Point(762, 1734)
        Me.chk洗面1_家族.Name = "chk洗面1_家族"
        Me.chk洗面1_家族.Size = New System.Drawing.Size(180, 16)
        Me.chk洗面1_家族.Tag = "洗面1_家族,varchar"
        Me.chk洗面1_家族.Text = "洗面1_家族"
        '
        'chk洗面1_提供
        '
        Me.Controls.Add(Me.chk洗面1_提供)
        Me.chk洗面1_提供.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk洗面1_提供.AutoSize = True
        Me.chk洗面1_提供.Location = New System.Drawing.Point(10, 1756)
        Me.chk洗面1_提供.Name = "chk洗面1_提供"
        Me.chk洗面1_提供.Size = New System.Drawing.Size(180, 16)
        Me.chk洗面1_提供.Tag = "洗面1_提供,varchar"
        Me.chk洗面1_提供.Text = "洗面1_提供"
        '
        'chk洗面2_予定
        '
        Me.Controls.Add(Me.chk洗面2_予定)
        Me.chk洗面2_予定.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk洗面2_予定.AutoSize = True
        Me.chk洗面2_予定.Location = New System.Drawing.Point(198, 1756)
        Me.chk洗面2_予定.Name = "chk洗面2_予定"
        Me.chk洗面2_予定.Size = New System.Drawing.Size(180, 16)
        Me.chk洗面2_予定.Tag = "洗面2_予定,varchar"
        Me.chk洗面2_予定.Text = "洗面2_予定"
        '
        'chk洗面2_家族
        '
        Me.Controls.Add(Me.chk洗面2_家族)
        Me.chk洗面2_家族.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk洗面2_家族.AutoSize = True
        Me.chk洗面2_家族.Location = New System.Drawing.Point(386, 1756)
        Me.chk洗面2_家族.Name = "chk洗面2_家族"
        Me.chk洗面2_家族.Size = New System.Drawing.Size(180, 16)
        Me.chk洗面2_家族.Tag = "洗面2_家族,varchar"
        Me.chk洗面2_家族.Text = "洗面2_家族"
        '
        'chk洗面2_提供
        '
        Me.Controls.Add(Me.chk洗面2_提供)
        Me.chk洗面2_提供.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk洗面2_提供.AutoSize = True
        Me.chk洗面2_提供.Location = New System.Drawing.Point(574, 1756)
        Me.chk洗面2_提供.Name = "chk洗面2_提供"
        Me.chk洗面2_提供.Size = New System.Drawing.Size(180, 16)
        Me.chk洗面2_提供.Tag = "洗面2_提供,varchar"
        Me.chk洗面2_提供.Text = "洗面2_提供"
        '
        'chk洗面3_予定
        '
        Me.Controls.Add(Me.chk洗面3_予定)
        Me.chk洗面3_予定.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk洗面3_予定.AutoSize = True
        Me.chk洗面3_予定.Location = New System.Drawing.Point(762, 1756)
        Me.chk洗面3_予定.Name = "chk洗面3_予定"
        Me.chk洗面3_予定.Size = New System.Drawing.Size(180, 16)
        Me.chk洗面3_予定.Tag = "洗面3_予定,varchar"
        Me.chk洗面3_予定.Text = "洗面3_予定"
        '
        'chk洗面3_家族
        '
        Me.Controls.Add(Me.chk洗面3_家族)
        Me.chk洗面3_家族.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk洗面3_家族.AutoSize = True
        Me.chk洗面3_家族.Location = New System.Drawing.Point(10, 1778)
        Me.chk洗面3_家族.Name = "chk洗面3_家族"
        Me.chk洗面3_家族.Size = New System.Drawing.Size(180, 16)
        Me.chk洗面3_家族.Tag = "洗面3_家族,varchar"
        Me.chk洗面3_家族.Text = "洗面3_家族"
        '
        'chk洗面3_提供
        '
        Me.Controls.Add(Me.chk洗面3_提供)
        Me.chk洗面3_提供.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk洗面3_提供.AutoSize = True
        Me.chk洗面3_提供.Location = New System.Drawing.Point(198, 1778)
        Me.chk洗面3_提供.Name = "chk洗面3_提供"
        Me.chk洗面3_提供.Size = New System.Drawing.Size(180, 16)
        Me.chk洗面3_提供.Tag = "洗面3_提供,varchar"
        Me.chk洗面3_提供.Text = "洗面3_提供"
        '
        'chk洗面4_予定
        '
        Me.Controls.Add(Me.chk洗面4_予定)
        Me.chk洗面4_予定.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk洗面4_予定.AutoSize = True
        Me.chk洗面4_予定.Location = New System.Drawing.Point(386, 1778)
        Me.chk洗面4_予定.Name = "chk洗面4_予定"
        Me.chk洗面4_予定.Size = New System.Drawing.Size(180, 16)
        Me.chk洗面4_予定.Tag = "洗面4_予定,varchar"
        Me.chk洗面4_予定.Text = "洗面4_予定"
        '
        'chk洗面4_家族
        '
        Me.Controls.Add(Me.chk洗面4_家族)
        Me.chk洗面4_家族.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk洗面4_家族.AutoSize = True
        Me.chk洗面4_家族.Location = New System.Drawing.Point(574, 1778)
        Me.chk洗面4_家族.Name = "chk洗面4_家族"
        Me.chk洗面4_家族.Size = New System.Drawing.Size(180, 16)
        Me.chk洗面4_家族.Tag = "洗面4_家族,varchar"
        Me.chk洗面4_家族.Text = "洗面4_家族"
        '
        'chk洗面4_提供
        '
        Me.Controls.Add(Me.chk洗面4_提供)
        Me.chk洗面4_提供.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk洗面4_提供.AutoSize = True
        Me.chk洗面4_提供.Location = New System.Drawing.Point(762, 1778)
        Me.chk洗面4_提供.Name = "chk洗面4_提供"
        Me.chk洗面4_提供.Size = New System.Drawing.Size(180, 16)
        Me.chk洗面4_提供.Tag = "洗面4_提供,varchar"
        Me.chk洗面4_提供.Text = "洗面4_提供"
        '
        'chk洗面場所1
        '
        Me.Controls.Add(Me.chk洗面場所1)
        Me.chk洗面場所1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk洗面場所1.AutoSize = True
        Me.chk洗面場所1.Location = New System.Drawing.Point(10, 1800)
        Me.chk洗面場所1.Name = "chk洗面場所1"
        Me.chk洗面場所1.Size = New System.Drawing.Size(180, 16)
        Me.chk洗面場所1.Tag = "洗面場所1,varchar"
        Me.chk洗面場所1.Text = "洗面場所1"
        '
        'chk洗面場所2
        '
        Me.Controls.Add(Me.chk洗面場所2)
        Me.chk洗面場所2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk洗面場所2.AutoSize = True
        Me.chk洗面場所2.Location = New System.Drawing.Point(198, 1800)
        Me.chk洗面場所2.Name = "chk洗面場所2"
        Me.chk洗面場所2.Size = New System.Drawing.Size(180, 16)
        Me.chk洗面場所2.Tag = "洗面場所2,varchar"
        Me.chk洗面場所2.Text = "洗面場所2"
        '
        'chk洗面場所3
        '
        Me.Controls.Add(Me.chk洗面場所3)
        Me.chk洗面場所3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk洗面場所3.AutoSize = True
        Me.chk洗面場所3.Location = New System.Drawing.Point(386, 1800)
        Me.chk洗面場所3.Name = "chk洗面場所3"
        Me.chk洗面場所3.Size = New System.Drawing.Size(180, 16)
        Me.chk洗面場所3.Tag = "洗面場所3,varchar"
        Me.chk洗面場所3.Text = "洗面場所3"
        '
        'chk洗面場所4
        '
        Me.Controls.Add(Me.chk洗面場所4)
        Me.chk洗面場所4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk洗面場所4.AutoSize = True
        Me.chk洗面場所4.Location = New System.Drawing.Point(574, 1800)
        Me.chk洗面場所4.Name = "chk洗面場所4"
        Me.chk洗面場所4.Size = New System.Drawing.Size(180, 16)
        Me.chk洗面場所4.Tag = "洗面場所4,varchar"
        Me.chk洗面場所4.Text = "洗面場所4"
        '
        'ttb洗面場所_その他
        '
        Me.Controls.Add(Me.ttb洗面場所_その他)
        Me.ttb洗面場所_その他.Location = New System.Drawing.Point(10, 1822)
        Me.ttb洗面場所_その他.Name = "ttb洗面場所_その他"
        Me.ttb洗面場所_その他.Size = New System.Drawing.Size(180, 16)
        Me.ttb洗面場所_その他.Tag = "洗面場所_その他,varchar"
        Me.ttb洗面場所_その他.Text = "洗面場所 その他"
        '
        'ttb洗面場所_その他_内容
        '
        Me.Controls.Add(Me.ttb洗面場所_その他_内容)
        Me.ttb洗面場所_その他_内容.Location = New System.Drawing.Point(438, 1822)
        Me.ttb洗面場所_その他_内容.Name = "ttb洗面場所_その他_内容"
        Me.ttb洗面場所_その他_内容.Size = New System.Drawing.Size(420, 60)
        Me.ttb洗面場所_その他_内容.Tag = "洗面場所_その他_内容,varchar"
        '
        'chk洗面用具1
        '
        Me.Controls.Add(Me.chk洗面用具1)
        Me.chk洗面用具1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk洗面用具1.AutoSize = True
        Me.chk洗面用具1.Location = New System.Drawing.Point(10, 1888)
        Me.chk洗面用具1.Name = "chk洗面用具1"
        Me.chk洗面用具1.Size = New System.Drawing.Size(180, 16)
        Me.chk洗面用具1.Tag = "洗面用具1,varchar"
        Me.chk洗面用具1.Text = "洗面用具1"
        '
        'chk洗面用具2
        '
        Me.Controls.Add(Me.chk洗面用具2)
        Me.chk洗面用具2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk洗面用具2.AutoSize = True
        Me.chk洗面用具2.Location = New System.Drawing.Point(198, 1888)
        Me.chk洗面用具2.Name = "chk洗面用具2"
        Me.chk洗面用具2.Size = New System.Drawing.Size(180, 16)
        Me.chk洗面用具2.Tag = "洗面用具2,varchar"
        Me.chk洗面用具2.Text = "洗面用具2"
        '
        'ttb洗面用具_その他
        '
        Me.Controls.Add(Me.ttb洗面用具_その他)
        Me.ttb洗面用具_その他.Location = New System.Drawing.Point(386, 1888)
        Me.ttb洗面用具_その他.Name = "ttb洗面用具_その他"
        Me.ttb洗面用具_その他.Size = New System.Drawing.Size(180, 16)
        Me.ttb洗面用具_その他.Tag = "洗面用具_その他,varchar"
        Me.ttb洗面用具_その他.Text = "洗面用具 その他"
        '
        'ttb洗面用具_その他_内容
        '
        Me.Controls.Add(Me.ttb洗面用具_その他_内容)
        Me.ttb洗面用具_その他_内容.Location = New System.Drawing.Point(10, 1954)
        Me.ttb洗面用具_その他_内容.Name = "ttb洗面用具_その他_内容"
        Me.ttb洗面用具_その他_内容.Size = New System.Drawing.Size(420, 60)
        Me.ttb洗面用具_その他_内容.Tag = "洗面用具_その他_内容,varchar"
        '
        'chk洗面用具_予備1
        '
        Me.Controls.Add(Me.chk洗面用具_予備1)
        Me.chk洗面用具_予備1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk洗面用具_予備1.AutoSize = True
        Me.chk洗面用具_予備1.Location = New System.Drawing.Point(438, 1954)
        Me.chk洗面用具_予備1.Name = "chk洗面用具_予備1"
        Me.chk洗面用具_予備1.Size = New System.Drawing.Size(180, 16)
        Me.chk洗面用具_予備1.Tag = "洗面用具_予備1,varchar"
        Me.chk洗面用具_予備1.Text = "洗面用具_予備1"
        '
        'ttb洗面用具_予備1_内容
        '
        Me.Controls.Add(Me.ttb洗面用具_予備1_内容)
        Me.ttb洗面用具_予備1_内容.Location = New System.Drawing.Point(10, 2020)
        Me.ttb洗面用具_予備1_内容.Name = "ttb洗面用具_予備1_内容"
        Me.ttb洗面用具_予備1_内容.Size = New System.Drawing.Size(420, 60)
        Me.ttb洗面用具_予備1_内容.Tag = "洗面用具_予備1_内容,varchar"
        '
        'chk洗面用具_予備2
        '
        Me.Controls.Add(Me.chk洗面用具_予備2)
        Me.chk洗面用具_予備2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk洗面用具_予備2.AutoSize = True
        Me.chk洗面用具_予備2.Location = New System.Drawing.Point(438, 2020)
        Me.chk洗面用具_予備2.Name = "chk洗面用具_予備2"
        Me.chk洗面用具_予備2.Size = New System.Drawing.Size(180, 16)
        Me.chk洗面用具_予備2.Tag = "洗面用具_予備2,varchar"
        Me.chk洗面用具_予備2.Text = "洗面用具_予備2"
        '
        'ttb洗面用具_予備2_内容
        '
        Me.Controls.Add(Me.ttb洗面用具_予備2_内容)
        Me.ttb洗面用具_予備2_内容.Location = New System.Drawing.Point(10, 2086)
        Me.ttb洗面用具_予備2_内容.Name = "ttb洗面用具_予備2_内容"
        Me.ttb洗面用具_予備2_内容.Size = New System.Drawing.Size(420, 60)
        Me.ttb洗面用具_予備2_内容.Tag = "洗面用具_予備2_内容,varchar"
        '
        'chk洗面用具_自助具
        '
        Me.Controls.Add(Me.chk洗面用具_自助具)
        Me.chk洗面用具_自助具.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk洗面用具_自助具.AutoSize = True
        Me.chk洗面用具_自助具.Location = New System.Drawing.Point(438, 2086)
        Me.chk洗面用具_自助具.Name = "chk洗面用具_自助具"
        Me.chk洗面用具_自助具.Size = New System.Drawing.Size(180, 16)
        Me.chk洗面用具_自助具.Tag = "洗面用具_自助具,varchar"
        Me.chk洗面用具_自助具.Text = "洗面用具_自助具"
        '
        'ttb洗面用具_自助具_内容
        '
        Me.Controls.Add(Me.ttb洗面用具_自助具_内容)
        Me.ttb洗面用具_自助具_内容.Location = New System.Drawing.Point(10, 2152)
        Me.ttb洗面用具_自助具_内容.Name = "ttb洗面用具_自助具_内容"
        Me.ttb洗面用具_自助具_内容.Size = New System.Drawing.Size(420, 60)
        Me.ttb洗面用具_自助具_内容.Tag = "洗面用具_自助具_内容,varchar"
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
    Friend WithEvents ttb問題課題_有_1 As TelmeVik.TransTextbox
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
    Friend WithEvents ttb問題課題_立案_1 As TelmeVik.TransTextbox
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
End Class
