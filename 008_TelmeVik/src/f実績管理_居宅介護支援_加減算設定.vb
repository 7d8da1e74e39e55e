''' <summary>
''' Add-on settings of care management (c実績管理_居宅介護支援_New加算設定と表示): the clients of the month
''' with one column per add-on (header buttons, totals under the list), the fee counts Ⅰ/Ⅱ/Ⅲ as
''' entered and as computed, and the office-wide settings (特定事業所加算, 中山間地域, 集中減算).
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public Class f実績管理_居宅介護支援_加減算設定
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Dispose releases the form's component container, then the base form; the Try/Finally makes
    ''' sure MyBase.Dispose still runs if components.Dispose throws.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' The container is only touched when disposing is True, that is, on an explicit
            ' Dispose and not from the finalizer; InitializeComponent never assigns components, so
            ' here it stays Nothing and this branch is skipped.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base Dispose also disposes the child controls added to Controls and to the group
            ' boxes and panel.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    ''' <summary>
    ''' Container for non-visual designer components; it stays Nothing because no component is
    ''' created in InitializeComponent.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lbl基準年月 = New System.Windows.Forms.Label()
        Me.cmb基準年月 = New System.Windows.Forms.ComboBox()
        Me.btn居宅 = New TelmeVik.MyButton()
        Me.btn予防 = New TelmeVik.MyButton()
        Me.lbl担当者 = New System.Windows.Forms.Label()
        Me.cmb担当者 = New System.Windows.Forms.ComboBox()
        Me.lbl申請区分 = New System.Windows.Forms.Label()
        Me.cmb申請区分 = New System.Windows.Forms.ComboBox()
        Me.lbl表示順 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.lbl表示件数 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.btn印刷 = New System.Windows.Forms.Button()
        Me.btn保存 = New System.Windows.Forms.Button()
        Me.pnl居宅介護支援費 = New System.Windows.Forms.Panel()
        Me.lbl居宅介護支援費 = New System.Windows.Forms.Label()
        Me.MyButton1 = New TelmeVik.MyButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.MyButton2 = New TelmeVik.MyButton()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.MyButton3 = New TelmeVik.MyButton()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.MyButton4 = New TelmeVik.MyButton()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.MyButton5 = New TelmeVik.MyButton()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.MyButton6 = New TelmeVik.MyButton()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.MyButton10 = New TelmeVik.MyButton()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.MyButton7 = New TelmeVik.MyButton()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.MyButton11 = New TelmeVik.MyButton()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.MyButton8 = New TelmeVik.MyButton()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.MySelectYomi1 = New TelmeVik.MySelectYomi()
        Me.My一覧SelectListコントロール付き1 = New TelmeVik.My一覧SelectListコントロール付き()
        Me.grp居宅介護支援費 = New System.Windows.Forms.GroupBox()
        Me.lbl見出し_Label52 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.lbl見出し_Label24 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.lbl見出し_Label47 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.lbl見出し_Label22 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.lbl見出し_Label43 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lbl要確認_支援費Ⅰ = New System.Windows.Forms.Label()
        Me.lbl見出し_Label44 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.lbl要確認_支援費Ⅱ = New System.Windows.Forms.Label()
        Me.lbl見出し_Label15 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lbl要確認_支援費Ⅲ = New System.Windows.Forms.Label()
        Me.grp特定事業所加算 = New System.Windows.Forms.GroupBox()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.RadioButton5 = New System.Windows.Forms.RadioButton()
        Me.grp中山間地域 = New System.Windows.Forms.GroupBox()
        Me.RadioButton7 = New System.Windows.Forms.RadioButton()
        Me.RadioButton6 = New System.Windows.Forms.RadioButton()
        Me.lbl加算要件 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.grp特定事業所集中減算 = New System.Windows.Forms.GroupBox()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.btnサンプル = New TelmeVik.MyButton()
        Me.SuspendLayout()
        '
        'lbl基準年月
        '
        Me.lbl基準年月.Location = New System.Drawing.Point(10, 42)
        Me.lbl基準年月.Name = "lbl基準年月"
        Me.lbl基準年月.Size = New System.Drawing.Size(56, 12)
        Me.lbl基準年月.TabIndex = 0
        Me.lbl基準年月.Text = "基準年月："
        Me.Controls.Add(Me.lbl基準年月)
        '
        'cmb基準年月
        '
        Me.cmb基準年月.Location = New System.Drawing.Point(68, 38)
        Me.cmb基準年月.Name = "cmb基準年月"
        Me.cmb基準年月.Size = New System.Drawing.Size(150, 20)
        Me.cmb基準年月.TabIndex = 1
        Me.cmb基準年月.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Controls.Add(Me.cmb基準年月)
        '
        'btn居宅
        '
        Me.btn居宅.Location = New System.Drawing.Point(228, 36)
        Me.btn居宅.Name = "btn居宅"
        Me.btn居宅.Size = New System.Drawing.Size(74, 24)
        Me.btn居宅.TabIndex = 2
        Me.btn居宅._My文字列 = "居宅"
        Me.btn居宅._Myボタンタイプ = TelmeVik.en.ButtonType.トグル_ボタン動作
        Me.Controls.Add(Me.btn居宅)
        '
        'btn予防
        '
        Me.btn予防.Location = New System.Drawing.Point(306, 36)
        Me.btn予防.Name = "btn予防"
        Me.btn予防.Size = New System.Drawing.Size(74, 24)
        Me.btn予防.TabIndex = 3
        Me.btn予防._My文字列 = "予防"
        Me.btn予防._Myボタンタイプ = TelmeVik.en.ButtonType.トグル_ボタン動作
        Me.Controls.Add(Me.btn予防)
        '
        'lbl担当者
        '
        Me.lbl担当者.Location = New System.Drawing.Point(392, 42)
        Me.lbl担当者.Name = "lbl担当者"
        Me.lbl担当者.Size = New System.Drawing.Size(44, 12)
        Me.lbl担当者.TabIndex = 4
        Me.lbl担当者.Text = "担当者："
        Me.Controls.Add(Me.lbl担当者)
        '
        'cmb担当者
        '
        Me.cmb担当者.Location = New System.Drawing.Point(438, 38)
        Me.cmb担当者.Name = "cmb担当者"
        Me.cmb担当者.Size = New System.Drawing.Size(150, 20)
        Me.cmb担当者.TabIndex = 5
        Me.cmb担当者.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Controls.Add(Me.cmb担当者)
        '
        'lbl申請区分
        '
        Me.lbl申請区分.Location = New System.Drawing.Point(598, 42)
        Me.lbl申請区分.Name = "lbl申請区分"
        Me.lbl申請区分.Size = New System.Drawing.Size(56, 12)
        Me.lbl申請区分.TabIndex = 6
        Me.lbl申請区分.Text = "申請区分："
        Me.Controls.Add(Me.lbl申請区分)
        '
        'cmb申請区分
        '
        Me.cmb申請区分.Location = New System.Drawing.Point(656, 38)
        Me.cmb申請区分.Name = "cmb申請区分"
        Me.cmb申請区分.Size = New System.Drawing.Size(130, 20)
        Me.cmb申請区分.TabIndex = 7
        Me.cmb申請区分.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Controls.Add(Me.cmb申請区分)
        '
        'lbl表示順
        '
        Me.lbl表示順.Location = New System.Drawing.Point(796, 42)
        Me.lbl表示順.Name = "lbl表示順"
        Me.lbl表示順.Size = New System.Drawing.Size(44, 12)
        Me.lbl表示順.TabIndex = 8
        Me.lbl表示順.Text = "表示順："
        Me.Controls.Add(Me.lbl表示順)
        '
        'ComboBox1
        '
        Me.ComboBox1.Location = New System.Drawing.Point(842, 38)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(130, 20)
        Me.ComboBox1.TabIndex = 9
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Controls.Add(Me.ComboBox1)
        '
        'CheckBox1
        '
        Me.CheckBox1.Location = New System.Drawing.Point(10, 68)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(130, 16)
        Me.CheckBox1.TabIndex = 10
        Me.CheckBox1.Text = "対象外を非表示"
        Me.CheckBox1.AutoSize = True
        Me.Controls.Add(Me.CheckBox1)
        '
        'CheckBox2
        '
        Me.CheckBox2.Location = New System.Drawing.Point(150, 68)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(130, 16)
        Me.CheckBox2.TabIndex = 11
        Me.CheckBox2.Text = "申請中も含む"
        Me.CheckBox2.AutoSize = True
        Me.Controls.Add(Me.CheckBox2)
        '
        'lbl表示件数
        '
        Me.lbl表示件数.Location = New System.Drawing.Point(290, 70)
        Me.lbl表示件数.Name = "lbl表示件数"
        Me.lbl表示件数.Size = New System.Drawing.Size(120, 12)
        Me.lbl表示件数.TabIndex = 12
        Me.Controls.Add(Me.lbl表示件数)
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(640, 64)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(170, 24)
        Me.Button2.TabIndex = 13
        Me.Button2.Text = "支援費 算定基礎データ"
        Me.Controls.Add(Me.Button2)
        '
        'btn印刷
        '
        Me.btn印刷.Location = New System.Drawing.Point(816, 64)
        Me.btn印刷.Name = "btn印刷"
        Me.btn印刷.Size = New System.Drawing.Size(86, 24)
        Me.btn印刷.TabIndex = 14
        Me.btn印刷.Text = "印刷"
        Me.Controls.Add(Me.btn印刷)
        '
        'btn保存
        '
        Me.btn保存.Location = New System.Drawing.Point(906, 64)
        Me.btn保存.Name = "btn保存"
        Me.btn保存.Size = New System.Drawing.Size(86, 24)
        Me.btn保存.TabIndex = 15
        Me.btn保存.Text = "保存"
        Me.Controls.Add(Me.btn保存)
        '
        'pnl居宅介護支援費
        '
        Me.pnl居宅介護支援費.Location = New System.Drawing.Point(29, 96)
        Me.pnl居宅介護支援費.Name = "pnl居宅介護支援費"
        Me.pnl居宅介護支援費.Size = New System.Drawing.Size(300, 22)
        Me.Controls.Add(Me.pnl居宅介護支援費)
        '
        'lbl居宅介護支援費
        '
        Me.lbl居宅介護支援費.Location = New System.Drawing.Point(214, 0)
        Me.lbl居宅介護支援費.Name = "lbl居宅介護支援費"
        Me.lbl居宅介護支援費.Size = New System.Drawing.Size(86, 22)
        Me.lbl居宅介護支援費.TabIndex = 16
        Me.lbl居宅介護支援費.Text = "居宅介護支援費"
        Me.lbl居宅介護支援費.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl居宅介護支援費.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl居宅介護支援費.Controls.Add(Me.lbl居宅介護支援費)
        '
        'MyButton1
        '
        Me.MyButton1.Location = New System.Drawing.Point(331, 96)
        Me.MyButton1.Name = "MyButton1"
        Me.MyButton1.Size = New System.Drawing.Size(66, 22)
        Me.MyButton1.TabIndex = 17
        Me.MyButton1._My文字列 = "初回"
        Me.Controls.Add(Me.MyButton1)
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(331, 520)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(66, 14)
        Me.Label1.TabIndex = 18
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Controls.Add(Me.Label1)
        '
        'MyButton2
        '
        Me.MyButton2.Location = New System.Drawing.Point(398, 96)
        Me.MyButton2.Name = "MyButton2"
        Me.MyButton2.Size = New System.Drawing.Size(66, 22)
        Me.MyButton2.TabIndex = 19
        Me.MyButton2._My文字列 = "退院退所"
        Me.Controls.Add(Me.MyButton2)
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(398, 520)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(66, 14)
        Me.Label3.TabIndex = 20
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Controls.Add(Me.Label3)
        '
        'MyButton3
        '
        Me.MyButton3.Location = New System.Drawing.Point(465, 96)
        Me.MyButton3.Name = "MyButton3"
        Me.MyButton3.Size = New System.Drawing.Size(66, 22)
        Me.MyButton3.TabIndex = 21
        Me.MyButton3._My文字列 = "認知症"
        Me.Controls.Add(Me.MyButton3)
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(465, 520)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(66, 14)
        Me.Label6.TabIndex = 22
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Controls.Add(Me.Label6)
        '
        'MyButton4
        '
        Me.MyButton4.Location = New System.Drawing.Point(532, 96)
        Me.MyButton4.Name = "MyButton4"
        Me.MyButton4.Size = New System.Drawing.Size(66, 22)
        Me.MyButton4.TabIndex = 23
        Me.MyButton4._My文字列 = "独居"
        Me.Controls.Add(Me.MyButton4)
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(532, 520)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(66, 14)
        Me.Label10.TabIndex = 24
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Controls.Add(Me.Label10)
        '
        'MyButton5
        '
        Me.MyButton5.Location = New System.Drawing.Point(599, 96)
        Me.MyButton5.Name = "MyButton5"
        Me.MyButton5.Size = New System.Drawing.Size(66, 22)
        Me.MyButton5.TabIndex = 25
        Me.MyButton5._My文字列 = "中山間"
        Me.Controls.Add(Me.MyButton5)
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(599, 520)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(66, 14)
        Me.Label11.TabIndex = 26
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Controls.Add(Me.Label11)
        '
        'MyButton6
        '
        Me.MyButton6.Location = New System.Drawing.Point(666, 96)
        Me.MyButton6.Name = "MyButton6"
        Me.MyButton6.Size = New System.Drawing.Size(66, 22)
        Me.MyButton6.TabIndex = 27
        Me.MyButton6._My文字列 = "入院連携"
        Me.Controls.Add(Me.MyButton6)
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(666, 520)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(66, 14)
        Me.Label14.TabIndex = 28
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Controls.Add(Me.Label14)
        '
        'MyButton10
        '
        Me.MyButton10.Location = New System.Drawing.Point(733, 96)
        Me.MyButton10.Name = "MyButton10"
        Me.MyButton10.Size = New System.Drawing.Size(66, 22)
        Me.MyButton10.TabIndex = 29
        Me.MyButton10._My文字列 = "緊急ｶﾝﾌｧ"
        Me.Controls.Add(Me.MyButton10)
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(733, 520)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(66, 14)
        Me.Label18.TabIndex = 30
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Controls.Add(Me.Label18)
        '
        'MyButton7
        '
        Me.MyButton7.Location = New System.Drawing.Point(800, 96)
        Me.MyButton7.Name = "MyButton7"
        Me.MyButton7.Size = New System.Drawing.Size(66, 22)
        Me.MyButton7.TabIndex = 31
        Me.MyButton7._My文字列 = "小規模連携"
        Me.Controls.Add(Me.MyButton7)
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(800, 520)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(66, 14)
        Me.Label13.TabIndex = 32
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Controls.Add(Me.Label13)
        '
        'MyButton11
        '
        Me.MyButton11.Location = New System.Drawing.Point(867, 96)
        Me.MyButton11.Name = "MyButton11"
        Me.MyButton11.Size = New System.Drawing.Size(66, 22)
        Me.MyButton11.TabIndex = 33
        Me.MyButton11._My文字列 = "複合連携"
        Me.Controls.Add(Me.MyButton11)
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(867, 520)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(66, 14)
        Me.Label19.TabIndex = 34
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Controls.Add(Me.Label19)
        '
        'MyButton8
        '
        Me.MyButton8.Location = New System.Drawing.Point(934, 96)
        Me.MyButton8.Name = "MyButton8"
        Me.MyButton8.Size = New System.Drawing.Size(66, 22)
        Me.MyButton8.TabIndex = 35
        Me.MyButton8._My文字列 = "運営基準"
        Me.Controls.Add(Me.MyButton8)
        '
        'Label63
        '
        Me.Label63.Location = New System.Drawing.Point(934, 520)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(66, 14)
        Me.Label63.TabIndex = 36
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Controls.Add(Me.Label63)
        '
        'MySelectYomi1
        '
        Me.MySelectYomi1.Location = New System.Drawing.Point(414, 66)
        Me.MySelectYomi1.Name = "MySelectYomi1"
        Me.MySelectYomi1.Size = New System.Drawing.Size(223, 19)
        Me.MySelectYomi1.TabIndex = 37
        Me.Controls.Add(Me.MySelectYomi1)
        '
        'My一覧SelectListコントロール付き1
        '
        Me.My一覧SelectListコントロール付き1.Location = New System.Drawing.Point(0, 120)
        Me.My一覧SelectListコントロール付き1.Name = "My一覧SelectListコントロール付き1"
        Me.My一覧SelectListコントロール付き1.Size = New System.Drawing.Size(1007, 396)
        Me.My一覧SelectListコントロール付き1.TabIndex = 38
        Me.Controls.Add(Me.My一覧SelectListコントロール付き1)
        '
        'grp居宅介護支援費
        '
        Me.grp居宅介護支援費.Location = New System.Drawing.Point(10, 538)
        Me.grp居宅介護支援費.Name = "grp居宅介護支援費"
        Me.grp居宅介護支援費.Size = New System.Drawing.Size(400, 110)
        Me.grp居宅介護支援費.TabIndex = 39
        Me.grp居宅介護支援費.Text = "居宅介護支援費"
        Me.Controls.Add(Me.grp居宅介護支援費)
        '
        'lbl見出し_Label52
        '
        Me.lbl見出し_Label52.Location = New System.Drawing.Point(10, 20)
        Me.lbl見出し_Label52.Name = "lbl見出し_Label52"
        Me.lbl見出し_Label52.Size = New System.Drawing.Size(100, 12)
        Me.lbl見出し_Label52.TabIndex = 40
        Me.lbl見出し_Label52.Text = "給付管理延べ件数"
        Me.grp居宅介護支援費.Controls.Add(Me.lbl見出し_Label52)
        '
        'Label52
        '
        Me.Label52.Location = New System.Drawing.Point(112, 18)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(70, 16)
        Me.Label52.TabIndex = 41
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.grp居宅介護支援費.Controls.Add(Me.Label52)
        '
        'lbl見出し_Label24
        '
        Me.lbl見出し_Label24.Location = New System.Drawing.Point(10, 42)
        Me.lbl見出し_Label24.Name = "lbl見出し_Label24"
        Me.lbl見出し_Label24.Size = New System.Drawing.Size(100, 12)
        Me.lbl見出し_Label24.TabIndex = 42
        Me.lbl見出し_Label24.Text = "給付管理平均件数"
        Me.grp居宅介護支援費.Controls.Add(Me.lbl見出し_Label24)
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(112, 40)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(70, 16)
        Me.Label24.TabIndex = 43
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.grp居宅介護支援費.Controls.Add(Me.Label24)
        '
        'lbl見出し_Label47
        '
        Me.lbl見出し_Label47.Location = New System.Drawing.Point(10, 64)
        Me.lbl見出し_Label47.Name = "lbl見出し_Label47"
        Me.lbl見出し_Label47.Size = New System.Drawing.Size(100, 12)
        Me.lbl見出し_Label47.TabIndex = 44
        Me.lbl見出し_Label47.Text = "常勤換算算定員数"
        Me.grp居宅介護支援費.Controls.Add(Me.lbl見出し_Label47)
        '
        'Label47
        '
        Me.Label47.Location = New System.Drawing.Point(112, 62)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(70, 16)
        Me.Label47.TabIndex = 45
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.grp居宅介護支援費.Controls.Add(Me.Label47)
        '
        'lbl見出し_Label22
        '
        Me.lbl見出し_Label22.Location = New System.Drawing.Point(10, 86)
        Me.lbl見出し_Label22.Name = "lbl見出し_Label22"
        Me.lbl見出し_Label22.Size = New System.Drawing.Size(100, 12)
        Me.lbl見出し_Label22.TabIndex = 46
        Me.lbl見出し_Label22.Text = "延べ件数(再掲)"
        Me.grp居宅介護支援費.Controls.Add(Me.lbl見出し_Label22)
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(112, 84)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(70, 16)
        Me.Label22.TabIndex = 47
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.grp居宅介護支援費.Controls.Add(Me.Label22)
        '
        'lbl見出し_Label43
        '
        Me.lbl見出し_Label43.Location = New System.Drawing.Point(200, 20)
        Me.lbl見出し_Label43.Name = "lbl見出し_Label43"
        Me.lbl見出し_Label43.Size = New System.Drawing.Size(50, 12)
        Me.lbl見出し_Label43.TabIndex = 48
        Me.lbl見出し_Label43.Text = "支援費Ⅰ"
        Me.grp居宅介護支援費.Controls.Add(Me.lbl見出し_Label43)
        '
        'Label43
        '
        Me.Label43.Location = New System.Drawing.Point(252, 18)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(50, 16)
        Me.Label43.TabIndex = 49
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.grp居宅介護支援費.Controls.Add(Me.Label43)
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(304, 18)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(50, 16)
        Me.Label7.TabIndex = 50
        Me.grp居宅介護支援費.Controls.Add(Me.Label7)
        '
        'lbl要確認_支援費Ⅰ
        '
        Me.lbl要確認_支援費Ⅰ.Location = New System.Drawing.Point(356, 18)
        Me.lbl要確認_支援費Ⅰ.Name = "lbl要確認_支援費Ⅰ"
        Me.lbl要確認_支援費Ⅰ.Size = New System.Drawing.Size(40, 16)
        Me.lbl要確認_支援費Ⅰ.TabIndex = 51
        Me.lbl要確認_支援費Ⅰ.Text = "要確認"
        Me.lbl要確認_支援費Ⅰ.ForeColor = System.Drawing.Color.Red
        Me.lbl要確認_支援費Ⅰ.Visible = False
        Me.grp居宅介護支援費.Controls.Add(Me.lbl要確認_支援費Ⅰ)
        '
        'lbl見出し_Label44
        '
        Me.lbl見出し_Label44.Location = New System.Drawing.Point(200, 42)
        Me.lbl見出し_Label44.Name = "lbl見出し_Label44"
        Me.lbl見出し_Label44.Size = New System.Drawing.Size(50, 12)
        Me.lbl見出し_Label44.TabIndex = 52
        Me.lbl見出し_Label44.Text = "支援費Ⅱ"
        Me.grp居宅介護支援費.Controls.Add(Me.lbl見出し_Label44)
        '
        'Label44
        '
        Me.Label44.Location = New System.Drawing.Point(252, 40)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(50, 16)
        Me.Label44.TabIndex = 53
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.grp居宅介護支援費.Controls.Add(Me.Label44)
        '
        'Label45
        '
        Me.Label45.Location = New System.Drawing.Point(304, 40)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(50, 16)
        Me.Label45.TabIndex = 54
        Me.grp居宅介護支援費.Controls.Add(Me.Label45)
        '
        'lbl要確認_支援費Ⅱ
        '
        Me.lbl要確認_支援費Ⅱ.Location = New System.Drawing.Point(356, 40)
        Me.lbl要確認_支援費Ⅱ.Name = "lbl要確認_支援費Ⅱ"
        Me.lbl要確認_支援費Ⅱ.Size = New System.Drawing.Size(40, 16)
        Me.lbl要確認_支援費Ⅱ.TabIndex = 55
        Me.lbl要確認_支援費Ⅱ.Text = "要確認"
        Me.lbl要確認_支援費Ⅱ.ForeColor = System.Drawing.Color.Red
        Me.lbl要確認_支援費Ⅱ.Visible = False
        Me.grp居宅介護支援費.Controls.Add(Me.lbl要確認_支援費Ⅱ)
        '
        'lbl見出し_Label15
        '
        Me.lbl見出し_Label15.Location = New System.Drawing.Point(200, 64)
        Me.lbl見出し_Label15.Name = "lbl見出し_Label15"
        Me.lbl見出し_Label15.Size = New System.Drawing.Size(50, 12)
        Me.lbl見出し_Label15.TabIndex = 56
        Me.lbl見出し_Label15.Text = "支援費Ⅲ"
        Me.grp居宅介護支援費.Controls.Add(Me.lbl見出し_Label15)
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(252, 62)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(50, 16)
        Me.Label15.TabIndex = 57
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.grp居宅介護支援費.Controls.Add(Me.Label15)
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(304, 62)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(50, 16)
        Me.Label9.TabIndex = 58
        Me.grp居宅介護支援費.Controls.Add(Me.Label9)
        '
        'lbl要確認_支援費Ⅲ
        '
        Me.lbl要確認_支援費Ⅲ.Location = New System.Drawing.Point(356, 62)
        Me.lbl要確認_支援費Ⅲ.Name = "lbl要確認_支援費Ⅲ"
        Me.lbl要確認_支援費Ⅲ.Size = New System.Drawing.Size(40, 16)
        Me.lbl要確認_支援費Ⅲ.TabIndex = 59
        Me.lbl要確認_支援費Ⅲ.Text = "要確認"
        Me.lbl要確認_支援費Ⅲ.ForeColor = System.Drawing.Color.Red
        Me.lbl要確認_支援費Ⅲ.Visible = False
        Me.grp居宅介護支援費.Controls.Add(Me.lbl要確認_支援費Ⅲ)
        '
        'grp特定事業所加算
        '
        Me.grp特定事業所加算.Location = New System.Drawing.Point(420, 538)
        Me.grp特定事業所加算.Name = "grp特定事業所加算"
        Me.grp特定事業所加算.Size = New System.Drawing.Size(180, 96)
        Me.grp特定事業所加算.TabIndex = 60
        Me.grp特定事業所加算.Text = "特定事業所加算"
        Me.Controls.Add(Me.grp特定事業所加算)
        '
        'RadioButton3
        '
        Me.RadioButton3.Location = New System.Drawing.Point(14, 20)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(120, 16)
        Me.RadioButton3.TabIndex = 61
        Me.RadioButton3.Text = "なし"
        Me.RadioButton3.AutoSize = True
        Me.grp特定事業所加算.Controls.Add(Me.RadioButton3)
        '
        'RadioButton4
        '
        Me.RadioButton4.Location = New System.Drawing.Point(14, 42)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(120, 16)
        Me.RadioButton4.TabIndex = 62
        Me.RadioButton4.Text = "加算Ⅰ"
        Me.RadioButton4.AutoSize = True
        Me.grp特定事業所加算.Controls.Add(Me.RadioButton4)
        '
        'RadioButton5
        '
        Me.RadioButton5.Location = New System.Drawing.Point(14, 64)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(120, 16)
        Me.RadioButton5.TabIndex = 63
        Me.RadioButton5.Text = "加算Ⅱ"
        Me.RadioButton5.AutoSize = True
        Me.grp特定事業所加算.Controls.Add(Me.RadioButton5)
        '
        'grp中山間地域
        '
        Me.grp中山間地域.Location = New System.Drawing.Point(610, 538)
        Me.grp中山間地域.Name = "grp中山間地域"
        Me.grp中山間地域.Size = New System.Drawing.Size(200, 96)
        Me.grp中山間地域.TabIndex = 64
        Me.grp中山間地域.Text = "中山間地域等小規模事業所加算"
        Me.Controls.Add(Me.grp中山間地域)
        '
        'RadioButton7
        '
        Me.RadioButton7.Location = New System.Drawing.Point(14, 20)
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.Size = New System.Drawing.Size(120, 16)
        Me.RadioButton7.TabIndex = 65
        Me.RadioButton7.Text = "なし"
        Me.RadioButton7.AutoSize = True
        Me.grp中山間地域.Controls.Add(Me.RadioButton7)
        '
        'RadioButton6
        '
        Me.RadioButton6.Location = New System.Drawing.Point(14, 42)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(120, 16)
        Me.RadioButton6.TabIndex = 66
        Me.RadioButton6.Text = "あり"
        Me.RadioButton6.AutoSize = True
        Me.grp中山間地域.Controls.Add(Me.RadioButton6)
        '
        'lbl加算要件
        '
        Me.lbl加算要件.Location = New System.Drawing.Point(14, 68)
        Me.lbl加算要件.Name = "lbl加算要件"
        Me.lbl加算要件.Size = New System.Drawing.Size(64, 12)
        Me.lbl加算要件.TabIndex = 67
        Me.lbl加算要件.Text = "加算要件："
        Me.grp中山間地域.Controls.Add(Me.lbl加算要件)
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(80, 68)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(80, 12)
        Me.Label20.TabIndex = 68
        Me.grp中山間地域.Controls.Add(Me.Label20)
        '
        'grp特定事業所集中減算
        '
        Me.grp特定事業所集中減算.Location = New System.Drawing.Point(820, 538)
        Me.grp特定事業所集中減算.Name = "grp特定事業所集中減算"
        Me.grp特定事業所集中減算.Size = New System.Drawing.Size(180, 70)
        Me.grp特定事業所集中減算.TabIndex = 69
        Me.grp特定事業所集中減算.Text = "特定事業所集中減算"
        Me.Controls.Add(Me.grp特定事業所集中減算)
        '
        'RadioButton1
        '
        Me.RadioButton1.Location = New System.Drawing.Point(14, 20)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(120, 16)
        Me.RadioButton1.TabIndex = 70
        Me.RadioButton1.Text = "なし"
        Me.RadioButton1.AutoSize = True
        Me.grp特定事業所集中減算.Controls.Add(Me.RadioButton1)
        '
        'RadioButton2
        '
        Me.RadioButton2.Location = New System.Drawing.Point(14, 42)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(120, 16)
        Me.RadioButton2.TabIndex = 71
        Me.RadioButton2.Text = "あり"
        Me.RadioButton2.AutoSize = True
        Me.grp特定事業所集中減算.Controls.Add(Me.RadioButton2)
        '
        'btnサンプル
        '
        Me.btnサンプル.Location = New System.Drawing.Point(820, 612)
        Me.btnサンプル.Name = "btnサンプル"
        Me.btnサンプル.Size = New System.Drawing.Size(180, 22)
        Me.btnサンプル.TabIndex = 72
        Me.btnサンプル._My文字列 = "要確認"
        Me.btnサンプル._My通常_表面色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btnサンプル.Enabled = False
        Me.Controls.Add(Me.btnサンプル)
        '
        'f実績管理_居宅介護支援_加減算設定
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(1014, 664)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "f実績管理_居宅介護支援_加減算設定"
        Me.Text = "居宅介護支援 加算設定"
        Me.ResumeLayout(False)

    End Sub
    ''' <summary>
    ''' Every control field is Friend WithEvents, so the form's Handles clauses can bind to it, and
    ''' replacing a field rebinds those handlers.
    ''' </summary>
    Friend WithEvents lbl基準年月 As System.Windows.Forms.Label
    Friend WithEvents cmb基準年月 As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' btn居宅 and btn予防 use the toggle button type, so each keeps an on/off state instead of acting
    ''' as a single click.
    ''' </summary>
    Friend WithEvents btn居宅 As TelmeVik.MyButton
    Friend WithEvents btn予防 As TelmeVik.MyButton
    Friend WithEvents lbl担当者 As System.Windows.Forms.Label
    Friend WithEvents cmb担当者 As System.Windows.Forms.ComboBox
    Friend WithEvents lbl申請区分 As System.Windows.Forms.Label
    Friend WithEvents cmb申請区分 As System.Windows.Forms.ComboBox
    Friend WithEvents lbl表示順 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents lbl表示件数 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents btn印刷 As System.Windows.Forms.Button
    Friend WithEvents btn保存 As System.Windows.Forms.Button
    Friend WithEvents pnl居宅介護支援費 As System.Windows.Forms.Panel
    Friend WithEvents lbl居宅介護支援費 As System.Windows.Forms.Label
    ''' <summary>
    ''' Each header button is paired with a totals label at the same X and width 66, below the list
    ''' at Y 520; columns step by 67 pixels, for example MyButton1 and Label1 at 331, then MyButton2
    ''' and Label3 at 398.
    ''' </summary>
    Friend WithEvents MyButton1 As TelmeVik.MyButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents MyButton2 As TelmeVik.MyButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents MyButton3 As TelmeVik.MyButton
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents MyButton4 As TelmeVik.MyButton
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents MyButton5 As TelmeVik.MyButton
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents MyButton6 As TelmeVik.MyButton
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents MyButton10 As TelmeVik.MyButton
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents MyButton7 As TelmeVik.MyButton
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents MyButton11 As TelmeVik.MyButton
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents MyButton8 As TelmeVik.MyButton
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents MySelectYomi1 As TelmeVik.MySelectYomi
    ''' <summary>
    ''' The list spans Y 120 to 516 (120 + 396), ending just above the totals row at Y 520.
    ''' </summary>
    Friend WithEvents My一覧SelectListコントロール付き1 As TelmeVik.My一覧SelectListコントロール付き
    Friend WithEvents grp居宅介護支援費 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl見出し_Label52 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents lbl見出し_Label24 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents lbl見出し_Label47 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents lbl見出し_Label22 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents lbl見出し_Label43 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    ''' <summary>
    ''' Label7, Label45 and Label9 sit in a second value column beside the right-aligned values
    ''' Label43, Label44 and Label15.
    ''' </summary>
    Friend WithEvents Label7 As System.Windows.Forms.Label
    ''' <summary>
    ''' The 要確認 labels are red and start hidden; nothing in this class shows them.
    ''' </summary>
    Friend WithEvents lbl要確認_支援費Ⅰ As System.Windows.Forms.Label
    Friend WithEvents lbl見出し_Label44 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents lbl要確認_支援費Ⅱ As System.Windows.Forms.Label
    Friend WithEvents lbl見出し_Label15 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents lbl要確認_支援費Ⅲ As System.Windows.Forms.Label
    ''' <summary>
    ''' Each GroupBox keeps its own radio buttons mutually exclusive, so the three office settings
    ''' are chosen independently, and none is checked when the form is built.
    ''' </summary>
    Friend WithEvents grp特定事業所加算 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents grp中山間地域 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton7 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    Friend WithEvents lbl加算要件 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents grp特定事業所集中減算 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' btnサンプル is disabled and has the caption 要確認 with the face colour 255,200,200, so it can only
    ''' be displayed and not clicked.
    ''' </summary>
    Friend WithEvents btnサンプル As TelmeVik.MyButton
End Class
