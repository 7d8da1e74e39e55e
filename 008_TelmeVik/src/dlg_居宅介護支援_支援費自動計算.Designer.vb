<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlg_居宅介護支援_支援費自動計算
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.OK_Button = New System.Windows.Forms.Button
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.num適用_勤務延べ時間数 = New TelmeVik.MyNumeric
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.lbl適用結果_支援費Ⅲ = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.lbl適用結果_支援費Ⅱ = New System.Windows.Forms.Label
        Me.lbl試算_常勤換算値_計算結果 = New System.Windows.Forms.Label
        Me.lbl適用_適用結果 = New System.Windows.Forms.Label
        Me.lbl適用結果_支援費Ⅰ = New System.Windows.Forms.Label
        Me.panel適用_勤務延べ時間数 = New _請求viewer.My3Dパネル
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.lbl適用_給付管理延べ件数 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.lbl適用_常勤換算算定員数 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.lbl適用_平均給付管理件数 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.lbl常勤勤務時間数 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.lbl未設定者あり = New System.Windows.Forms.Label
        Me.lbl従事した時間の設定状況 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.lbl_給付管理延べ件数_申請中を含む = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.lbl常勤換算算定員数 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.lbl_給付管理延べ件数_申請中を除く = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.lbl平均給付管理件数_申請中を除く = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.lbl利用者数_予防_合計 = New System.Windows.Forms.Label
        Me.lbl利用者数_予防_申請済み = New System.Windows.Forms.Label
        Me.lbl利用者数_予防_申請中 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.lbl勤務延べ時間数 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.lbl平均給付管理件数_申請中を含む_支援費X = New System.Windows.Forms.Label
        Me.lbl平均給付管理_申請中を除く_支援費X = New System.Windows.Forms.Label
        Me.lbl平均給付管理件数_申請中を含む = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.lbl利用者数_居宅_合計 = New System.Windows.Forms.Label
        Me.lbl利用者数_居宅_申請済み = New System.Windows.Forms.Label
        Me.lbl利用者数_居宅_申請中 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox4.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(303, 593)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(110, 21)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "適用結果を反映"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Panel1)
        Me.GroupBox4.Controls.Add(Me.Label18)
        Me.GroupBox4.Controls.Add(Me.Label8)
        Me.GroupBox4.Controls.Add(Me.lbl常勤勤務時間数)
        Me.GroupBox4.Controls.Add(Me.Label47)
        Me.GroupBox4.Controls.Add(Me.Label45)
        Me.GroupBox4.Controls.Add(Me.lbl未設定者あり)
        Me.GroupBox4.Controls.Add(Me.lbl従事した時間の設定状況)
        Me.GroupBox4.Controls.Add(Me.Label41)
        Me.GroupBox4.Controls.Add(Me.lbl_給付管理延べ件数_申請中を含む)
        Me.GroupBox4.Controls.Add(Me.Label40)
        Me.GroupBox4.Controls.Add(Me.Label39)
        Me.GroupBox4.Controls.Add(Me.Label38)
        Me.GroupBox4.Controls.Add(Me.Label37)
        Me.GroupBox4.Controls.Add(Me.lbl常勤換算算定員数)
        Me.GroupBox4.Controls.Add(Me.Label34)
        Me.GroupBox4.Controls.Add(Me.Label33)
        Me.GroupBox4.Controls.Add(Me.Label11)
        Me.GroupBox4.Controls.Add(Me.lbl_給付管理延べ件数_申請中を除く)
        Me.GroupBox4.Controls.Add(Me.Label30)
        Me.GroupBox4.Controls.Add(Me.Label29)
        Me.GroupBox4.Controls.Add(Me.lbl平均給付管理件数_申請中を除く)
        Me.GroupBox4.Controls.Add(Me.Label22)
        Me.GroupBox4.Controls.Add(Me.Label14)
        Me.GroupBox4.Controls.Add(Me.Label13)
        Me.GroupBox4.Controls.Add(Me.Label12)
        Me.GroupBox4.Controls.Add(Me.lbl利用者数_予防_合計)
        Me.GroupBox4.Controls.Add(Me.lbl利用者数_予防_申請済み)
        Me.GroupBox4.Controls.Add(Me.lbl利用者数_予防_申請中)
        Me.GroupBox4.Controls.Add(Me.Label31)
        Me.GroupBox4.Controls.Add(Me.lbl勤務延べ時間数)
        Me.GroupBox4.Controls.Add(Me.Label28)
        Me.GroupBox4.Controls.Add(Me.Label27)
        Me.GroupBox4.Controls.Add(Me.Label19)
        Me.GroupBox4.Controls.Add(Me.Label24)
        Me.GroupBox4.Controls.Add(Me.Label17)
        Me.GroupBox4.Controls.Add(Me.lbl平均給付管理件数_申請中を含む_支援費X)
        Me.GroupBox4.Controls.Add(Me.lbl平均給付管理_申請中を除く_支援費X)
        Me.GroupBox4.Controls.Add(Me.lbl平均給付管理件数_申請中を含む)
        Me.GroupBox4.Controls.Add(Me.Label9)
        Me.GroupBox4.Controls.Add(Me.lbl利用者数_居宅_合計)
        Me.GroupBox4.Controls.Add(Me.lbl利用者数_居宅_申請済み)
        Me.GroupBox4.Controls.Add(Me.lbl利用者数_居宅_申請中)
        Me.GroupBox4.Controls.Add(Me.Label5)
        Me.GroupBox4.Controls.Add(Me.Label4)
        Me.GroupBox4.Controls.Add(Me.Label3)
        Me.GroupBox4.Controls.Add(Me.Label2)
        Me.GroupBox4.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox4.Location = New System.Drawing.Point(23, 18)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(503, 561)
        Me.GroupBox4.TabIndex = 3
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "居宅介護支援費算定"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.num適用_勤務延べ時間数)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.panel適用_勤務延べ時間数)
        Me.Panel1.Controls.Add(Me.Label16)
        Me.Panel1.Controls.Add(Me.Label15)
        Me.Panel1.Controls.Add(Me.lbl適用_給付管理延べ件数)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.Label20)
        Me.Panel1.Controls.Add(Me.Label25)
        Me.Panel1.Controls.Add(Me.lbl適用_常勤換算算定員数)
        Me.Panel1.Controls.Add(Me.Label26)
        Me.Panel1.Controls.Add(Me.Label36)
        Me.Panel1.Controls.Add(Me.Label23)
        Me.Panel1.Controls.Add(Me.Label21)
        Me.Panel1.Controls.Add(Me.lbl適用_平均給付管理件数)
        Me.Panel1.Location = New System.Drawing.Point(20, 394)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(468, 161)
        Me.Panel1.TabIndex = 68
        '
        'num適用_勤務延べ時間数
        '
        Me.num適用_勤務延べ時間数._MyToolTip = ""
        Me.num適用_勤務延べ時間数.BackColor = System.Drawing.Color.White
        Me.num適用_勤務延べ時間数.ForeColor = System.Drawing.Color.Black
        Me.num適用_勤務延べ時間数.Isピリオドを許可する = True
        Me.num適用_勤務延べ時間数.Location = New System.Drawing.Point(404, 31)
        Me.num適用_勤務延べ時間数.Name = "num適用_勤務延べ時間数"
        Me.num適用_勤務延べ時間数.Size = New System.Drawing.Size(52, 19)
        Me.num適用_勤務延べ時間数.TabIndex = 75
        Me.num適用_勤務延べ時間数.Visible = False
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.lbl適用結果_支援費Ⅲ)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.lbl適用結果_支援費Ⅱ)
        Me.Panel2.Controls.Add(Me.lbl試算_常勤換算値_計算結果)
        Me.Panel2.Controls.Add(Me.lbl適用_適用結果)
        Me.Panel2.Controls.Add(Me.lbl適用結果_支援費Ⅰ)
        Me.Panel2.Location = New System.Drawing.Point(258, 86)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(201, 64)
        Me.Panel2.TabIndex = 74
        '
        'lbl適用結果_支援費Ⅲ
        '
        Me.lbl適用結果_支援費Ⅲ.ForeColor = System.Drawing.Color.Maroon
        Me.lbl適用結果_支援費Ⅲ.Location = New System.Drawing.Point(127, 42)
        Me.lbl適用結果_支援費Ⅲ.Name = "lbl適用結果_支援費Ⅲ"
        Me.lbl適用結果_支援費Ⅲ.Size = New System.Drawing.Size(49, 12)
        Me.lbl適用結果_支援費Ⅲ.TabIndex = 76
        Me.lbl適用結果_支援費Ⅲ.Text = "xxx 名"
        Me.lbl適用結果_支援費Ⅲ.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(7, 7)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(59, 12)
        Me.Label6.TabIndex = 71
        Me.Label6.Text = "適用結果："
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Maroon
        Me.Label1.Location = New System.Drawing.Point(73, 42)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 12)
        Me.Label1.TabIndex = 70
        Me.Label1.Text = "支援費Ⅲ"
        '
        'lbl適用結果_支援費Ⅱ
        '
        Me.lbl適用結果_支援費Ⅱ.ForeColor = System.Drawing.Color.Maroon
        Me.lbl適用結果_支援費Ⅱ.Location = New System.Drawing.Point(126, 24)
        Me.lbl適用結果_支援費Ⅱ.Name = "lbl適用結果_支援費Ⅱ"
        Me.lbl適用結果_支援費Ⅱ.Size = New System.Drawing.Size(49, 12)
        Me.lbl適用結果_支援費Ⅱ.TabIndex = 75
        Me.lbl適用結果_支援費Ⅱ.Text = "xxx 名"
        Me.lbl適用結果_支援費Ⅱ.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl試算_常勤換算値_計算結果
        '
        Me.lbl試算_常勤換算値_計算結果.AutoSize = True
        Me.lbl試算_常勤換算値_計算結果.ForeColor = System.Drawing.Color.Green
        Me.lbl試算_常勤換算値_計算結果.Location = New System.Drawing.Point(73, 7)
        Me.lbl試算_常勤換算値_計算結果.Name = "lbl試算_常勤換算値_計算結果"
        Me.lbl試算_常勤換算値_計算結果.Size = New System.Drawing.Size(53, 12)
        Me.lbl試算_常勤換算値_計算結果.TabIndex = 12
        Me.lbl試算_常勤換算値_計算結果.Text = "支援費Ⅰ"
        '
        'lbl適用_適用結果
        '
        Me.lbl適用_適用結果.AutoSize = True
        Me.lbl適用_適用結果.ForeColor = System.Drawing.Color.Maroon
        Me.lbl適用_適用結果.Location = New System.Drawing.Point(73, 24)
        Me.lbl適用_適用結果.Name = "lbl適用_適用結果"
        Me.lbl適用_適用結果.Size = New System.Drawing.Size(53, 12)
        Me.lbl適用_適用結果.TabIndex = 67
        Me.lbl適用_適用結果.Text = "支援費Ⅱ"
        '
        'lbl適用結果_支援費Ⅰ
        '
        Me.lbl適用結果_支援費Ⅰ.ForeColor = System.Drawing.Color.Green
        Me.lbl適用結果_支援費Ⅰ.Location = New System.Drawing.Point(126, 7)
        Me.lbl適用結果_支援費Ⅰ.Name = "lbl適用結果_支援費Ⅰ"
        Me.lbl適用結果_支援費Ⅰ.Size = New System.Drawing.Size(49, 12)
        Me.lbl適用結果_支援費Ⅰ.TabIndex = 73
        Me.lbl適用結果_支援費Ⅰ.Text = "xxx 名"
        Me.lbl適用結果_支援費Ⅰ.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'panel適用_勤務延べ時間数
        '
        Me.panel適用_勤務延べ時間数._Myツールチップ = ""
        Me.panel適用_勤務延べ時間数._Myパネル形状 = TelmeVik.en.PanelType.凹み
        Me.panel適用_勤務延べ時間数._My文字列 = ""
        Me.panel適用_勤務延べ時間数._My文字列フォント = Nothing
        Me.panel適用_勤務延べ時間数._My文字表示位置 = TelmeVik.en.文字列表示位置.右寄せ
        Me.panel適用_勤務延べ時間数._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.panel適用_勤務延べ時間数._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.panel適用_勤務延べ時間数._My通常_文字色 = System.Drawing.Color.Black
        Me.panel適用_勤務延べ時間数._My通常_表面色 = System.Drawing.Color.White
        Me.panel適用_勤務延べ時間数.Location = New System.Drawing.Point(157, 28)
        Me.panel適用_勤務延べ時間数.Name = "panel適用_勤務延べ時間数"
        Me.panel適用_勤務延べ時間数.Size = New System.Drawing.Size(47, 14)
        Me.panel適用_勤務延べ時間数.TabIndex = 69
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(213, 48)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(17, 12)
        Me.Label16.TabIndex = 55
        Me.Label16.Text = "人"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(213, 66)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(17, 12)
        Me.Label15.TabIndex = 32
        Me.Label15.Text = "件"
        '
        'lbl適用_給付管理延べ件数
        '
        Me.lbl適用_給付管理延べ件数.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl適用_給付管理延べ件数.ForeColor = System.Drawing.Color.Maroon
        Me.lbl適用_給付管理延べ件数.Location = New System.Drawing.Point(151, 8)
        Me.lbl適用_給付管理延べ件数.Name = "lbl適用_給付管理延べ件数"
        Me.lbl適用_給付管理延べ件数.Size = New System.Drawing.Size(58, 17)
        Me.lbl適用_給付管理延べ件数.TabIndex = 68
        Me.lbl適用_給付管理延べ件数.Text = "XXX.X"
        Me.lbl適用_給付管理延べ件数.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.Color.Green
        Me.Label10.Location = New System.Drawing.Point(8, 10)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(35, 12)
        Me.Label10.TabIndex = 8
        Me.Label10.Text = "適用："
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(46, 11)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(99, 12)
        Me.Label20.TabIndex = 20
        Me.Label20.Text = "給付管理延べ件数"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(45, 30)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(87, 12)
        Me.Label25.TabIndex = 29
        Me.Label25.Text = "勤務延べ時間数"
        '
        'lbl適用_常勤換算算定員数
        '
        Me.lbl適用_常勤換算算定員数.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl適用_常勤換算算定員数.ForeColor = System.Drawing.Color.Maroon
        Me.lbl適用_常勤換算算定員数.Location = New System.Drawing.Point(150, 44)
        Me.lbl適用_常勤換算算定員数.Name = "lbl適用_常勤換算算定員数"
        Me.lbl適用_常勤換算算定員数.Size = New System.Drawing.Size(59, 18)
        Me.lbl適用_常勤換算算定員数.TabIndex = 54
        Me.lbl適用_常勤換算算定員数.Text = "XXX.X"
        Me.lbl適用_常勤換算算定員数.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(213, 31)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(53, 12)
        Me.Label26.TabIndex = 30
        Me.Label26.Text = "時間／週"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(46, 48)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(101, 12)
        Me.Label36.TabIndex = 33
        Me.Label36.Text = "常勤換算算定員数"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(45, 65)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(101, 12)
        Me.Label23.TabIndex = 25
        Me.Label23.Text = "平均給付管理件数"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(213, 11)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(17, 12)
        Me.Label21.TabIndex = 24
        Me.Label21.Text = "件"
        '
        'lbl適用_平均給付管理件数
        '
        Me.lbl適用_平均給付管理件数.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl適用_平均給付管理件数.ForeColor = System.Drawing.Color.Green
        Me.lbl適用_平均給付管理件数.Location = New System.Drawing.Point(144, 62)
        Me.lbl適用_平均給付管理件数.Name = "lbl適用_平均給付管理件数"
        Me.lbl適用_平均給付管理件数.Size = New System.Drawing.Size(63, 16)
        Me.lbl適用_平均給付管理件数.TabIndex = 13
        Me.lbl適用_平均給付管理件数.Text = "XX.X"
        Me.lbl適用_平均給付管理件数.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.ForeColor = System.Drawing.Color.Gray
        Me.Label18.Location = New System.Drawing.Point(305, 353)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(53, 12)
        Me.Label18.TabIndex = 67
        Me.Label18.Text = "支援費Ⅰ"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.Maroon
        Me.Label8.Location = New System.Drawing.Point(305, 369)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(53, 12)
        Me.Label8.TabIndex = 66
        Me.Label8.Text = "支援費Ⅰ"
        '
        'lbl常勤勤務時間数
        '
        Me.lbl常勤勤務時間数.ForeColor = System.Drawing.Color.Maroon
        Me.lbl常勤勤務時間数.Location = New System.Drawing.Point(410, 13)
        Me.lbl常勤勤務時間数.Name = "lbl常勤勤務時間数"
        Me.lbl常勤勤務時間数.Size = New System.Drawing.Size(21, 12)
        Me.lbl常勤勤務時間数.TabIndex = 63
        Me.lbl常勤勤務時間数.Text = "40"
        Me.lbl常勤勤務時間数.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.ForeColor = System.Drawing.Color.Gray
        Me.Label47.Location = New System.Drawing.Point(34, 352)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(110, 12)
        Me.Label47.TabIndex = 62
        Me.Label47.Text = "「申請中」を除く場合："
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(131, 330)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(0, 12)
        Me.Label45.TabIndex = 61
        '
        'lbl未設定者あり
        '
        Me.lbl未設定者あり.AutoSize = True
        Me.lbl未設定者あり.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl未設定者あり.Location = New System.Drawing.Point(376, 251)
        Me.lbl未設定者あり.Name = "lbl未設定者あり"
        Me.lbl未設定者あり.Size = New System.Drawing.Size(83, 12)
        Me.lbl未設定者あり.TabIndex = 60
        Me.lbl未設定者あり.Text = "【未設定者あり】"
        '
        'lbl従事した時間の設定状況
        '
        Me.lbl従事した時間の設定状況.ForeColor = System.Drawing.Color.Maroon
        Me.lbl従事した時間の設定状況.Location = New System.Drawing.Point(282, 250)
        Me.lbl従事した時間の設定状況.Name = "lbl従事した時間の設定状況"
        Me.lbl従事した時間の設定状況.Size = New System.Drawing.Size(85, 15)
        Me.lbl従事した時間の設定状況.TabIndex = 59
        Me.lbl従事した時間の設定状況.Text = "XX 名／ XX 名"
        Me.lbl従事した時間の設定状況.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.ForeColor = System.Drawing.Color.Black
        Me.Label41.Location = New System.Drawing.Point(226, 175)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(17, 12)
        Me.Label41.TabIndex = 58
        Me.Label41.Text = "件"
        '
        'lbl_給付管理延べ件数_申請中を含む
        '
        Me.lbl_給付管理延べ件数_申請中を含む.ForeColor = System.Drawing.Color.Maroon
        Me.lbl_給付管理延べ件数_申請中を含む.Location = New System.Drawing.Point(187, 175)
        Me.lbl_給付管理延べ件数_申請中を含む.Name = "lbl_給付管理延べ件数_申請中を含む"
        Me.lbl_給付管理延べ件数_申請中を含む.Size = New System.Drawing.Size(36, 12)
        Me.lbl_給付管理延べ件数_申請中を含む.TabIndex = 57
        Me.lbl_給付管理延べ件数_申請中を含む.Text = "xxx.x"
        Me.lbl_給付管理延べ件数_申請中を含む.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.ForeColor = System.Drawing.Color.Black
        Me.Label40.Location = New System.Drawing.Point(87, 175)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(102, 12)
        Me.Label40.TabIndex = 56
        Me.Label40.Text = "申請中を含む場合："
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.ForeColor = System.Drawing.Color.Gray
        Me.Label39.Location = New System.Drawing.Point(87, 158)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(98, 12)
        Me.Label39.TabIndex = 55
        Me.Label39.Text = "申請中を除く場合："
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(131, 282)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(0, 12)
        Me.Label38.TabIndex = 54
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.ForeColor = System.Drawing.Color.Black
        Me.Label37.Location = New System.Drawing.Point(183, 306)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(17, 12)
        Me.Label37.TabIndex = 53
        Me.Label37.Text = "人"
        '
        'lbl常勤換算算定員数
        '
        Me.lbl常勤換算算定員数.ForeColor = System.Drawing.Color.Maroon
        Me.lbl常勤換算算定員数.Location = New System.Drawing.Point(146, 306)
        Me.lbl常勤換算算定員数.Name = "lbl常勤換算算定員数"
        Me.lbl常勤換算算定員数.Size = New System.Drawing.Size(36, 12)
        Me.lbl常勤換算算定員数.TabIndex = 52
        Me.lbl常勤換算算定員数.Text = "xxx.xx"
        Me.lbl常勤換算算定員数.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.ForeColor = System.Drawing.Color.Black
        Me.Label34.Location = New System.Drawing.Point(14, 282)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(359, 12)
        Me.Label34.TabIndex = 51
        Me.Label34.Text = "■常勤換算算定員数（勤務延べ時間数（週） ÷ 常勤勤務時間数（週））"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.ForeColor = System.Drawing.Color.Black
        Me.Label33.Location = New System.Drawing.Point(78, 251)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(159, 12)
        Me.Label33.TabIndex = 50
        Me.Label33.Text = "※「従事した時間」の設定状況："
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.ForeColor = System.Drawing.Color.Gray
        Me.Label11.Location = New System.Drawing.Point(226, 158)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(69, 12)
        Me.Label11.TabIndex = 49
        Me.Label11.Text = "件 （参考値）"
        '
        'lbl_給付管理延べ件数_申請中を除く
        '
        Me.lbl_給付管理延べ件数_申請中を除く.ForeColor = System.Drawing.Color.Maroon
        Me.lbl_給付管理延べ件数_申請中を除く.Location = New System.Drawing.Point(187, 158)
        Me.lbl_給付管理延べ件数_申請中を除く.Name = "lbl_給付管理延べ件数_申請中を除く"
        Me.lbl_給付管理延べ件数_申請中を除く.Size = New System.Drawing.Size(36, 12)
        Me.lbl_給付管理延べ件数_申請中を除く.TabIndex = 48
        Me.lbl_給付管理延べ件数_申請中を除く.Text = "xxx.x"
        Me.lbl_給付管理延べ件数_申請中を除く.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label30.Location = New System.Drawing.Point(278, 369)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(17, 12)
        Me.Label30.TabIndex = 47
        Me.Label30.Text = "件"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label29.Location = New System.Drawing.Point(278, 352)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(17, 12)
        Me.Label29.TabIndex = 46
        Me.Label29.Text = "件"
        '
        'lbl平均給付管理件数_申請中を除く
        '
        Me.lbl平均給付管理件数_申請中を除く.ForeColor = System.Drawing.Color.Maroon
        Me.lbl平均給付管理件数_申請中を除く.Location = New System.Drawing.Point(239, 351)
        Me.lbl平均給付管理件数_申請中を除く.Name = "lbl平均給付管理件数_申請中を除く"
        Me.lbl平均給付管理件数_申請中を除く.Size = New System.Drawing.Size(36, 12)
        Me.lbl平均給付管理件数_申請中を除く.TabIndex = 45
        Me.lbl平均給付管理件数_申請中を除く.Text = "xx.xx"
        Me.lbl平均給付管理件数_申請中を除く.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(14, 133)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(357, 12)
        Me.Label22.TabIndex = 44
        Me.Label22.Text = "■給付管理延べ件数（利用者数の合計：予防給付者は0.5件として換算）"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(211, 60)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(65, 12)
        Me.Label14.TabIndex = 42
        Me.Label14.Text = "【予防給付】"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(146, 60)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(65, 12)
        Me.Label13.TabIndex = 41
        Me.Label13.Text = "【介護給付】"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(131, 133)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(0, 12)
        Me.Label12.TabIndex = 40
        '
        'lbl利用者数_予防_合計
        '
        Me.lbl利用者数_予防_合計.ForeColor = System.Drawing.Color.Maroon
        Me.lbl利用者数_予防_合計.Location = New System.Drawing.Point(221, 108)
        Me.lbl利用者数_予防_合計.Name = "lbl利用者数_予防_合計"
        Me.lbl利用者数_予防_合計.Size = New System.Drawing.Size(42, 12)
        Me.lbl利用者数_予防_合計.TabIndex = 38
        Me.lbl利用者数_予防_合計.Text = "XXX 名"
        Me.lbl利用者数_予防_合計.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl利用者数_予防_申請済み
        '
        Me.lbl利用者数_予防_申請済み.ForeColor = System.Drawing.Color.Maroon
        Me.lbl利用者数_予防_申請済み.Location = New System.Drawing.Point(221, 93)
        Me.lbl利用者数_予防_申請済み.Name = "lbl利用者数_予防_申請済み"
        Me.lbl利用者数_予防_申請済み.Size = New System.Drawing.Size(42, 12)
        Me.lbl利用者数_予防_申請済み.TabIndex = 37
        Me.lbl利用者数_予防_申請済み.Text = "XXX 名"
        Me.lbl利用者数_予防_申請済み.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl利用者数_予防_申請中
        '
        Me.lbl利用者数_予防_申請中.ForeColor = System.Drawing.Color.Maroon
        Me.lbl利用者数_予防_申請中.Location = New System.Drawing.Point(221, 77)
        Me.lbl利用者数_予防_申請中.Name = "lbl利用者数_予防_申請中"
        Me.lbl利用者数_予防_申請中.Size = New System.Drawing.Size(42, 12)
        Me.lbl利用者数_予防_申請中.TabIndex = 36
        Me.lbl利用者数_予防_申請中.Text = "XXX 名"
        Me.lbl利用者数_予防_申請中.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(115, 204)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(0, 12)
        Me.Label31.TabIndex = 35
        '
        'lbl勤務延べ時間数
        '
        Me.lbl勤務延べ時間数.ForeColor = System.Drawing.Color.Maroon
        Me.lbl勤務延べ時間数.Location = New System.Drawing.Point(122, 227)
        Me.lbl勤務延べ時間数.Name = "lbl勤務延べ時間数"
        Me.lbl勤務延べ時間数.Size = New System.Drawing.Size(55, 12)
        Me.lbl勤務延べ時間数.TabIndex = 34
        Me.lbl勤務延べ時間数.Text = "XXX,XXX"
        Me.lbl勤務延べ時間数.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(183, 227)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(53, 12)
        Me.Label28.TabIndex = 33
        Me.Label28.Text = "時間／週"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(14, 204)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(371, 12)
        Me.Label27.TabIndex = 32
        Me.Label27.Text = "■勤務延べ時間数（勤務延べ時間数は職員情報「従事した時間」から算出）"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(81, 31)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(0, 12)
        Me.Label19.TabIndex = 19
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label24.Location = New System.Drawing.Point(308, 13)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(181, 12)
        Me.Label24.TabIndex = 26
        Me.Label24.Text = "【常勤勤務時間数　　　　時間／週】"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Blue
        Me.Label17.Location = New System.Drawing.Point(34, 369)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(197, 12)
        Me.Label17.TabIndex = 17
        Me.Label17.Text = "「申請中」→「申請済み」を見越す場合："
        '
        'lbl平均給付管理件数_申請中を含む_支援費X
        '
        Me.lbl平均給付管理件数_申請中を含む_支援費X.AutoSize = True
        Me.lbl平均給付管理件数_申請中を含む_支援費X.ForeColor = System.Drawing.Color.Black
        Me.lbl平均給付管理件数_申請中を含む_支援費X.Location = New System.Drawing.Point(355, 368)
        Me.lbl平均給付管理件数_申請中を含む_支援費X.Name = "lbl平均給付管理件数_申請中を含む_支援費X"
        Me.lbl平均給付管理件数_申請中を含む_支援費X.Size = New System.Drawing.Size(61, 12)
        Me.lbl平均給付管理件数_申請中を含む_支援費X.TabIndex = 16
        Me.lbl平均給付管理件数_申請中を含む_支援費X.Text = "＋支援費Ｘ"
        '
        'lbl平均給付管理_申請中を除く_支援費X
        '
        Me.lbl平均給付管理_申請中を除く_支援費X.AutoSize = True
        Me.lbl平均給付管理_申請中を除く_支援費X.ForeColor = System.Drawing.Color.Gray
        Me.lbl平均給付管理_申請中を除く_支援費X.Location = New System.Drawing.Point(355, 352)
        Me.lbl平均給付管理_申請中を除く_支援費X.Name = "lbl平均給付管理_申請中を除く_支援費X"
        Me.lbl平均給付管理_申請中を除く_支援費X.Size = New System.Drawing.Size(113, 12)
        Me.lbl平均給付管理_申請中を除く_支援費X.TabIndex = 11
        Me.lbl平均給付管理_申請中を除く_支援費X.Text = "＋支援費Ｘ （参考値）"
        '
        'lbl平均給付管理件数_申請中を含む
        '
        Me.lbl平均給付管理件数_申請中を含む.ForeColor = System.Drawing.Color.Maroon
        Me.lbl平均給付管理件数_申請中を含む.Location = New System.Drawing.Point(239, 368)
        Me.lbl平均給付管理件数_申請中を含む.Name = "lbl平均給付管理件数_申請中を含む"
        Me.lbl平均給付管理件数_申請中を含む.Size = New System.Drawing.Size(36, 12)
        Me.lbl平均給付管理件数_申請中を含む.TabIndex = 10
        Me.lbl平均給付管理件数_申請中を含む.Text = "xx.xx"
        Me.lbl平均給付管理件数_申請中を含む.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(14, 330)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(391, 12)
        Me.Label9.TabIndex = 7
        Me.Label9.Text = "■平均給付管理件数（給付管理延べ件数 ÷ 常勤換算算定員数）と判定結果"
        '
        'lbl利用者数_居宅_合計
        '
        Me.lbl利用者数_居宅_合計.ForeColor = System.Drawing.Color.Maroon
        Me.lbl利用者数_居宅_合計.Location = New System.Drawing.Point(156, 108)
        Me.lbl利用者数_居宅_合計.Name = "lbl利用者数_居宅_合計"
        Me.lbl利用者数_居宅_合計.Size = New System.Drawing.Size(42, 12)
        Me.lbl利用者数_居宅_合計.TabIndex = 6
        Me.lbl利用者数_居宅_合計.Text = "XXX 名"
        Me.lbl利用者数_居宅_合計.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl利用者数_居宅_申請済み
        '
        Me.lbl利用者数_居宅_申請済み.ForeColor = System.Drawing.Color.Maroon
        Me.lbl利用者数_居宅_申請済み.Location = New System.Drawing.Point(156, 93)
        Me.lbl利用者数_居宅_申請済み.Name = "lbl利用者数_居宅_申請済み"
        Me.lbl利用者数_居宅_申請済み.Size = New System.Drawing.Size(42, 12)
        Me.lbl利用者数_居宅_申請済み.TabIndex = 5
        Me.lbl利用者数_居宅_申請済み.Text = "XXX 名"
        Me.lbl利用者数_居宅_申請済み.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl利用者数_居宅_申請中
        '
        Me.lbl利用者数_居宅_申請中.ForeColor = System.Drawing.Color.Maroon
        Me.lbl利用者数_居宅_申請中.Location = New System.Drawing.Point(156, 77)
        Me.lbl利用者数_居宅_申請中.Name = "lbl利用者数_居宅_申請中"
        Me.lbl利用者数_居宅_申請中.Size = New System.Drawing.Size(42, 12)
        Me.lbl利用者数_居宅_申請中.TabIndex = 4
        Me.lbl利用者数_居宅_申請中.Text = "XXX 名"
        Me.lbl利用者数_居宅_申請中.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(87, 108)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(35, 12)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "合計："
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(87, 93)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(58, 12)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "申請済み："
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(87, 77)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(47, 12)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "申請中："
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(14, 31)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(387, 12)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "■利用者数（各利用者数は対象年月のスケジュール実績（確定状態）から取得）"
        '
        'Button1
        '
        Me.Button1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Button1.Location = New System.Drawing.Point(430, 593)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(96, 21)
        Me.Button1.TabIndex = 4
        Me.Button1.Text = "ｷｬﾝｾﾙ"
        '
        'dlg_居宅介護支援_支援費自動計算
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(551, 634)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.GroupBox4)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlg_居宅介護支援_支援費自動計算"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "体制等状況（居宅介護支援）"
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents lbl利用者数_居宅_合計 As System.Windows.Forms.Label
    Friend WithEvents lbl利用者数_居宅_申請済み As System.Windows.Forms.Label
    Friend WithEvents lbl利用者数_居宅_申請中 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lbl平均給付管理_申請中を除く_支援費X As System.Windows.Forms.Label
    Friend WithEvents lbl平均給付管理件数_申請中を含む As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lbl適用_平均給付管理件数 As System.Windows.Forms.Label
    Friend WithEvents lbl試算_常勤換算値_計算結果 As System.Windows.Forms.Label
    Friend WithEvents lbl平均給付管理件数_申請中を含む_支援費X As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents lbl勤務延べ時間数 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents lbl利用者数_予防_合計 As System.Windows.Forms.Label
    Friend WithEvents lbl利用者数_予防_申請済み As System.Windows.Forms.Label
    Friend WithEvents lbl利用者数_予防_申請中 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents lbl平均給付管理件数_申請中を除く As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents lbl_給付管理延べ件数_申請中を除く As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents lbl常勤換算算定員数 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents lbl_給付管理延べ件数_申請中を含む As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents lbl従事した時間の設定状況 As System.Windows.Forms.Label
    Friend WithEvents lbl未設定者あり As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents lbl適用_常勤換算算定員数 As System.Windows.Forms.Label
    Friend WithEvents lbl常勤勤務時間数 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents lbl適用_適用結果 As System.Windows.Forms.Label
    Friend WithEvents lbl適用_給付管理延べ件数 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents panel適用_勤務延べ時間数 As _請求viewer.My3Dパネル
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lbl適用結果_支援費Ⅰ As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lbl適用結果_支援費Ⅲ As System.Windows.Forms.Label
    Friend WithEvents lbl適用結果_支援費Ⅱ As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents num適用_勤務延べ時間数 As TelmeVik.MyNumeric
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
