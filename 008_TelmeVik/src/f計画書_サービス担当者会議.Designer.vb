<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f計画書_サービス担当者会議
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
        Me.cmb会議作成日 = New System.Windows.Forms.ComboBox()
        Me.My居宅_計画書PageButton1 = New TelmeVik.My居宅_計画書PageButton()
        Me.lbl計画書1作成日 = New System.Windows.Forms.Label()
        Me.cmb出席者1 = New TelmeVik.MyHistoryCombo()
        Me.cmb出席者2 = New TelmeVik.MyHistoryCombo()
        Me.cmb出席者3 = New TelmeVik.MyHistoryCombo()
        Me.cmb出席者4 = New TelmeVik.MyHistoryCombo()
        Me.cmb出席者5 = New TelmeVik.MyHistoryCombo()
        Me.cmb出席者6 = New TelmeVik.MyHistoryCombo()
        Me.cmb出席者7 = New TelmeVik.MyHistoryCombo()
        Me.cmb出席者8 = New TelmeVik.MyHistoryCombo()
        Me.cmb出席者9 = New TelmeVik.MyHistoryCombo()
        Me.btn印刷 = New System.Windows.Forms.Button()
        Me.txt出席者 = New TelmeVik.TransTextbox()
        Me.chk回数 = New System.Windows.Forms.TextBox()
        Me.chk場所 = New System.Windows.Forms.TextBox()
        Me.chk所属 = New System.Windows.Forms.TextBox()
        Me.chk検討した項目 = New System.Windows.Forms.TextBox()
        Me.ttb検討内容 = New TelmeVik.TransTextbox()
        Me.ttb残された課題 = New TelmeVik.TransTextbox()
        Me.date終了時間 = New TelmeVik.MyTime()
        Me.chk結論 = New System.Windows.Forms.TextBox()
        Me.date開催日 = New TelmeVik.MyDate()
        Me.date開始時間 = New TelmeVik.MyTime()
        Me.lblCap開催日 = New System.Windows.Forms.Label()
        Me.lblCap回数 = New System.Windows.Forms.Label()
        Me.lblCap計画書1作成日 = New System.Windows.Forms.Label()
        Me.lblCap場所 = New System.Windows.Forms.Label()
        Me.lblCap開始時間 = New System.Windows.Forms.Label()
        Me.lblCap終了時間 = New System.Windows.Forms.Label()
        Me.lblCap所属 = New System.Windows.Forms.Label()
        Me.lblCap出席者 = New System.Windows.Forms.Label()
        Me.lblCap検討した項目 = New System.Windows.Forms.Label()
        Me.lblCap検討内容 = New System.Windows.Forms.Label()
        Me.lblCap結論 = New System.Windows.Forms.Label()
        Me.lblCap残された課題 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'My利用者パネル1
        '
        Me.Controls.Add(Me.My利用者パネル1)
        Me.My利用者パネル1.Location = New System.Drawing.Point(18, 45)
        Me.My利用者パネル1.Name = "My利用者パネル1"
        Me.My利用者パネル1.Size = New System.Drawing.Size(712, 56)
        '
        'cmb会議作成日
        '
        Me.Controls.Add(Me.cmb会議作成日)
        Me.cmb会議作成日.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb会議作成日.Location = New System.Drawing.Point(839, 83)
        Me.cmb会議作成日.Name = "cmb会議作成日"
        Me.cmb会議作成日.Size = New System.Drawing.Size(145, 20)
        '
        'btn印刷
        '
        Me.Controls.Add(Me.btn印刷)
        Me.btn印刷.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn印刷.Location = New System.Drawing.Point(860, 47)
        Me.btn印刷.Name = "btn印刷"
        Me.btn印刷.Size = New System.Drawing.Size(59, 22)
        Me.btn印刷.Tag = "印刷"
        Me.btn印刷.Text = "印刷"
        '
        'btn新規, btn保存, btn削除
        '
        Me.btn新規 = New System.Windows.Forms.Button() : Me.btn保存 = New System.Windows.Forms.Button() : Me.btn削除 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn新規) : Me.Controls.Add(Me.btn保存) : Me.Controls.Add(Me.btn削除)
        Me.btn新規.SetBounds(736, 47, 59, 22) : Me.btn新規.Name = "btn新規" : Me.btn新規.Tag = "新規" : Me.btn新規.Text = "新規"
        Me.btn保存.SetBounds(798, 47, 59, 22) : Me.btn保存.Name = "btn保存" : Me.btn保存.Tag = "保存" : Me.btn保存.Text = "保存"
        Me.btn削除.SetBounds(922, 47, 59, 22) : Me.btn削除.Name = "btn削除" : Me.btn削除.Tag = "削除" : Me.btn削除.Text = "削除"
        '
        'My居宅_計画書PageButton1
        '
        Me.Controls.Add(Me.My居宅_計画書PageButton1)
        Me.My居宅_計画書PageButton1.Location = New System.Drawing.Point(18, 103)
        Me.My居宅_計画書PageButton1.Name = "My居宅_計画書PageButton1"
        Me.My居宅_計画書PageButton1.Size = New System.Drawing.Size(618, 42)
        Me.My居宅_計画書PageButton1.Text = "My居宅_計画書PageButton1"
        '
        'lblCap開催日
        '
        Me.Controls.Add(Me.lblCap開催日)
        Me.lblCap開催日.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCap開催日.Location = New System.Drawing.Point(10, 154)
        Me.lblCap開催日.Name = "lblCap開催日"
        Me.lblCap開催日.Size = New System.Drawing.Size(64, 16)
        Me.lblCap開催日.Text = "開催日"
        '
        'date開催日
        '
        Me.Controls.Add(Me.date開催日)
        Me.date開催日.Location = New System.Drawing.Point(76, 151)
        Me.date開催日.Name = "date開催日"
        Me.date開催日.Size = New System.Drawing.Size(125, 19)
        Me.date開催日.Tag = "開催日,datetime"
        '
        'lblCap回数
        '
        Me.Controls.Add(Me.lblCap回数)
        Me.lblCap回数.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCap回数.Location = New System.Drawing.Point(216, 154)
        Me.lblCap回数.Name = "lblCap回数"
        Me.lblCap回数.Size = New System.Drawing.Size(64, 16)
        Me.lblCap回数.Text = "開催回数"
        '
        'chk回数
        '
        Me.Controls.Add(Me.chk回数)
        Me.chk回数.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk回数.Location = New System.Drawing.Point(282, 151)
        Me.chk回数.Name = "chk回数"
        Me.chk回数.Size = New System.Drawing.Size(40, 19)
        Me.chk回数.Tag = "回数,int"
        '
        'lblCap計画書1作成日
        '
        Me.Controls.Add(Me.lblCap計画書1作成日)
        Me.lblCap計画書1作成日.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCap計画書1作成日.Location = New System.Drawing.Point(340, 154)
        Me.lblCap計画書1作成日.Name = "lblCap計画書1作成日"
        Me.lblCap計画書1作成日.Size = New System.Drawing.Size(110, 16)
        Me.lblCap計画書1作成日.Text = "計画書(1)作成日"
        '
        'lbl計画書1作成日
        '
        Me.Controls.Add(Me.lbl計画書1作成日)
        Me.lbl計画書1作成日.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl計画書1作成日.Location = New System.Drawing.Point(452, 154)
        Me.lbl計画書1作成日.Name = "lbl計画書1作成日"
        Me.lbl計画書1作成日.Size = New System.Drawing.Size(120, 16)
        Me.lbl計画書1作成日.AutoSize = True
        Me.lbl計画書1作成日.Text = ""
        '
        'lblCap場所
        '
        Me.Controls.Add(Me.lblCap場所)
        Me.lblCap場所.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCap場所.Location = New System.Drawing.Point(10, 180)
        Me.lblCap場所.Name = "lblCap場所"
        Me.lblCap場所.Size = New System.Drawing.Size(64, 16)
        Me.lblCap場所.Text = "開催場所"
        '
        'chk場所
        '
        Me.Controls.Add(Me.chk場所)
        Me.chk場所.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk場所.Location = New System.Drawing.Point(76, 177)
        Me.chk場所.Name = "chk場所"
        Me.chk場所.Size = New System.Drawing.Size(420, 19)
        Me.chk場所.Tag = "場所,varchar"
        '
        'lblCap開始時間
        '
        Me.Controls.Add(Me.lblCap開始時間)
        Me.lblCap開始時間.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCap開始時間.Location = New System.Drawing.Point(510, 180)
        Me.lblCap開始時間.Name = "lblCap開始時間"
        Me.lblCap開始時間.Size = New System.Drawing.Size(64, 16)
        Me.lblCap開始時間.Text = "開催時間"
        '
        'date開始時間
        '
        Me.Controls.Add(Me.date開始時間)
        Me.date開始時間.Location = New System.Drawing.Point(576, 177)
        Me.date開始時間.Name = "date開始時間"
        Me.date開始時間.Size = New System.Drawing.Size(40, 19)
        Me.date開始時間.Tag = "開始時間,datetime"
        '
        'lblCap終了時間
        '
        Me.Controls.Add(Me.lblCap終了時間)
        Me.lblCap終了時間.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCap終了時間.Location = New System.Drawing.Point(620, 180)
        Me.lblCap終了時間.Name = "lblCap終了時間"
        Me.lblCap終了時間.Size = New System.Drawing.Size(16, 16)
        Me.lblCap終了時間.Text = "～"
        '
        'date終了時間
        '
        Me.Controls.Add(Me.date終了時間)
        Me.date終了時間.Location = New System.Drawing.Point(638, 177)
        Me.date終了時間.Name = "date終了時間"
        Me.date終了時間.Size = New System.Drawing.Size(40, 19)
        Me.date終了時間.Tag = "終了時間,datetime"
        '
        'lblCap所属
        '
        Me.Controls.Add(Me.lblCap所属)
        Me.lblCap所属.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCap所属.Location = New System.Drawing.Point(10, 206)
        Me.lblCap所属.Name = "lblCap所属"
        Me.lblCap所属.Size = New System.Drawing.Size(64, 16)
        Me.lblCap所属.Text = "所属"
        '
        'chk所属
        '
        Me.Controls.Add(Me.chk所属)
        Me.chk所属.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk所属.Location = New System.Drawing.Point(76, 203)
        Me.chk所属.Name = "chk所属"
        Me.chk所属.Size = New System.Drawing.Size(420, 19)
        Me.chk所属.Tag = "所属,varchar"
        '
        'lblCap出席者
        '
        Me.Controls.Add(Me.lblCap出席者)
        Me.lblCap出席者.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCap出席者.Location = New System.Drawing.Point(10, 232)
        Me.lblCap出席者.Name = "lblCap出席者"
        Me.lblCap出席者.Size = New System.Drawing.Size(260, 16)
        Me.lblCap出席者.Text = "会議出席者　所属（職種）・氏名"
        '
        'cmb出席者1
        '
        Me.Controls.Add(Me.cmb出席者1)
        Me.cmb出席者1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb出席者1.Location = New System.Drawing.Point(10, 250)
        Me.cmb出席者1.Name = "cmb出席者1"
        Me.cmb出席者1.Size = New System.Drawing.Size(315, 20)
        '
        'cmb出席者2
        '
        Me.Controls.Add(Me.cmb出席者2)
        Me.cmb出席者2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb出席者2.Location = New System.Drawing.Point(335, 250)
        Me.cmb出席者2.Name = "cmb出席者2"
        Me.cmb出席者2.Size = New System.Drawing.Size(315, 20)
        '
        'cmb出席者3
        '
        Me.Controls.Add(Me.cmb出席者3)
        Me.cmb出席者3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb出席者3.Location = New System.Drawing.Point(660, 250)
        Me.cmb出席者3.Name = "cmb出席者3"
        Me.cmb出席者3.Size = New System.Drawing.Size(315, 20)
        '
        'cmb出席者4
        '
        Me.Controls.Add(Me.cmb出席者4)
        Me.cmb出席者4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb出席者4.Location = New System.Drawing.Point(10, 276)
        Me.cmb出席者4.Name = "cmb出席者4"
        Me.cmb出席者4.Size = New System.Drawing.Size(315, 20)
        '
        'cmb出席者5
        '
        Me.Controls.Add(Me.cmb出席者5)
        Me.cmb出席者5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb出席者5.Location = New System.Drawing.Point(335, 276)
        Me.cmb出席者5.Name = "cmb出席者5"
        Me.cmb出席者5.Size = New System.Drawing.Size(315, 20)
        '
        'cmb出席者6
        '
        Me.Controls.Add(Me.cmb出席者6)
        Me.cmb出席者6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb出席者6.Location = New System.Drawing.Point(660, 276)
        Me.cmb出席者6.Name = "cmb出席者6"
        Me.cmb出席者6.Size = New System.Drawing.Size(315, 20)
        '
        'cmb出席者7
        '
        Me.Controls.Add(Me.cmb出席者7)
        Me.cmb出席者7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb出席者7.Location = New System.Drawing.Point(10, 302)
        Me.cmb出席者7.Name = "cmb出席者7"
        Me.cmb出席者7.Size = New System.Drawing.Size(315, 20)
        '
        'cmb出席者8
        '
        Me.Controls.Add(Me.cmb出席者8)
        Me.cmb出席者8.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb出席者8.Location = New System.Drawing.Point(335, 302)
        Me.cmb出席者8.Name = "cmb出席者8"
        Me.cmb出席者8.Size = New System.Drawing.Size(315, 20)
        '
        'cmb出席者9
        '
        Me.Controls.Add(Me.cmb出席者9)
        Me.cmb出席者9.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb出席者9.Location = New System.Drawing.Point(660, 302)
        Me.cmb出席者9.Name = "cmb出席者9"
        Me.cmb出席者9.Size = New System.Drawing.Size(315, 20)
        '
        'txt出席者
        '
        Me.Controls.Add(Me.txt出席者)
        Me.txt出席者.Location = New System.Drawing.Point(0, 0)
        Me.txt出席者.Name = "txt出席者"
        Me.txt出席者.Size = New System.Drawing.Size(10, 19)
        Me.txt出席者.Tag = "出席者,varchar"
        Me.txt出席者.Visible = False
        '
        'lblCap検討した項目
        '
        Me.Controls.Add(Me.lblCap検討した項目)
        Me.lblCap検討した項目.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCap検討した項目.Location = New System.Drawing.Point(10, 332)
        Me.lblCap検討した項目.Name = "lblCap検討した項目"
        Me.lblCap検討した項目.Size = New System.Drawing.Size(110, 16)
        Me.lblCap検討した項目.Text = "検討した項目"
        '
        'chk検討した項目
        '
        Me.Controls.Add(Me.chk検討した項目)
        Me.chk検討した項目.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk検討した項目.Location = New System.Drawing.Point(10, 348)
        Me.chk検討した項目.Name = "chk検討した項目"
        Me.chk検討した項目.Size = New System.Drawing.Size(960, 40)
        Me.chk検討した項目.Tag = "検討した項目,varchar"
        Me.chk検討した項目.Multiline = True
        '
        'lblCap検討内容
        '
        Me.Controls.Add(Me.lblCap検討内容)
        Me.lblCap検討内容.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCap検討内容.Location = New System.Drawing.Point(10, 394)
        Me.lblCap検討内容.Name = "lblCap検討内容"
        Me.lblCap検討内容.Size = New System.Drawing.Size(110, 16)
        Me.lblCap検討内容.Text = "検討内容"
        '
        'ttb検討内容
        '
        Me.Controls.Add(Me.ttb検討内容)
        Me.ttb検討内容.Location = New System.Drawing.Point(10, 410)
        Me.ttb検討内容.Name = "ttb検討内容"
        Me.ttb検討内容.Size = New System.Drawing.Size(960, 60)
        Me.ttb検討内容.Tag = "検討内容,varchar"
        '
        'lblCap結論
        '
        Me.Controls.Add(Me.lblCap結論)
        Me.lblCap結論.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCap結論.Location = New System.Drawing.Point(10, 476)
        Me.lblCap結論.Name = "lblCap結論"
        Me.lblCap結論.Size = New System.Drawing.Size(110, 16)
        Me.lblCap結論.Text = "結論"
        '
        'chk結論
        '
        Me.Controls.Add(Me.chk結論)
        Me.chk結論.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk結論.Location = New System.Drawing.Point(10, 492)
        Me.chk結論.Name = "chk結論"
        Me.chk結論.Size = New System.Drawing.Size(960, 40)
        Me.chk結論.Tag = "結論,varchar"
        Me.chk結論.Multiline = True
        '
        'lblCap残された課題
        '
        Me.Controls.Add(Me.lblCap残された課題)
        Me.lblCap残された課題.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCap残された課題.Location = New System.Drawing.Point(10, 538)
        Me.lblCap残された課題.Name = "lblCap残された課題"
        Me.lblCap残された課題.Size = New System.Drawing.Size(110, 16)
        Me.lblCap残された課題.Text = "残された課題"
        '
        'ttb残された課題
        '
        Me.Controls.Add(Me.ttb残された課題)
        Me.ttb残された課題.Location = New System.Drawing.Point(10, 554)
        Me.ttb残された課題.Name = "ttb残された課題"
        Me.ttb残された課題.Size = New System.Drawing.Size(960, 60)
        Me.ttb残された課題.Tag = "残された課題,varchar"
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1014, 664)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "f計画書_サービス担当者会議"
        Me.Text = "f計画書_サービス担当者会議"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents My利用者パネル1 As TelmeVik.My利用者パネル
    Friend WithEvents cmb会議作成日 As System.Windows.Forms.ComboBox
    Friend WithEvents My居宅_計画書PageButton1 As TelmeVik.My居宅_計画書PageButton
    Friend WithEvents lbl計画書1作成日 As System.Windows.Forms.Label
    Friend WithEvents cmb出席者1 As TelmeVik.MyHistoryCombo
    Friend WithEvents cmb出席者2 As TelmeVik.MyHistoryCombo
    Friend WithEvents cmb出席者3 As TelmeVik.MyHistoryCombo
    Friend WithEvents cmb出席者4 As TelmeVik.MyHistoryCombo
    Friend WithEvents cmb出席者5 As TelmeVik.MyHistoryCombo
    Friend WithEvents cmb出席者6 As TelmeVik.MyHistoryCombo
    Friend WithEvents cmb出席者7 As TelmeVik.MyHistoryCombo
    Friend WithEvents cmb出席者8 As TelmeVik.MyHistoryCombo
    Friend WithEvents cmb出席者9 As TelmeVik.MyHistoryCombo
    Friend WithEvents btn印刷 As System.Windows.Forms.Button
    Friend WithEvents btn新規 As System.Windows.Forms.Button
    Friend WithEvents btn保存 As System.Windows.Forms.Button
    Friend WithEvents btn削除 As System.Windows.Forms.Button
    Friend WithEvents txt出席者 As TelmeVik.TransTextbox
    Friend WithEvents chk回数 As System.Windows.Forms.TextBox
    Friend WithEvents chk場所 As System.Windows.Forms.TextBox
    Friend WithEvents chk所属 As System.Windows.Forms.TextBox
    Friend WithEvents chk検討した項目 As System.Windows.Forms.TextBox
    Friend WithEvents ttb検討内容 As TelmeVik.TransTextbox
    Friend WithEvents ttb残された課題 As TelmeVik.TransTextbox
    Friend WithEvents date終了時間 As TelmeVik.MyTime
    Friend WithEvents chk結論 As System.Windows.Forms.TextBox
    Friend WithEvents date開催日 As TelmeVik.MyDate
    Friend WithEvents date開始時間 As TelmeVik.MyTime
    Friend WithEvents lblCap開催日 As System.Windows.Forms.Label
    Friend WithEvents lblCap回数 As System.Windows.Forms.Label
    Friend WithEvents lblCap計画書1作成日 As System.Windows.Forms.Label
    Friend WithEvents lblCap場所 As System.Windows.Forms.Label
    Friend WithEvents lblCap開始時間 As System.Windows.Forms.Label
    Friend WithEvents lblCap終了時間 As System.Windows.Forms.Label
    Friend WithEvents lblCap所属 As System.Windows.Forms.Label
    Friend WithEvents lblCap出席者 As System.Windows.Forms.Label
    Friend WithEvents lblCap検討した項目 As System.Windows.Forms.Label
    Friend WithEvents lblCap検討内容 As System.Windows.Forms.Label
    Friend WithEvents lblCap結論 As System.Windows.Forms.Label
    Friend WithEvents lblCap残された課題 As System.Windows.Forms.Label
End Class
