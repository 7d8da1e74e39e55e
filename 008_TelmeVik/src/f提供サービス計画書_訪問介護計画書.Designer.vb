<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f提供サービス計画書_訪問介護計画書
    Inherits System.Windows.Forms.Form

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.My利用者パネル1 = New TelmeVik.My利用者パネル()
        Me.My提供サービス計画書ページ切り替え_訪問介護1 = New TelmeVik.My提供サービス計画書ページ切り替え_訪問介護()
        Me.btn新規 = New System.Windows.Forms.Button()
        Me.btn保存 = New System.Windows.Forms.Button()
        Me.btn印刷 = New System.Windows.Forms.Button()
        Me.btn削除 = New System.Windows.Forms.Button()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.cmb計画作成日 = New System.Windows.Forms.ComboBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.date作成日 = New TelmeVik.MyDate()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txt作成者 = New System.Windows.Forms.TextBox()
        Me.lbl長期目標 = New System.Windows.Forms.Label()
        Me.txt長期目標 = New System.Windows.Forms.TextBox()
        Me.lbl短期目標 = New System.Windows.Forms.Label()
        Me.txt短期目標 = New System.Windows.Forms.TextBox()
        Me.lblサービス内容 = New System.Windows.Forms.Label()
        Me.txtサービス内容 = New System.Windows.Forms.TextBox()
        Me.lbl留意事項 = New System.Windows.Forms.Label()
        Me.txt留意事項 = New System.Windows.Forms.TextBox()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'My利用者パネル1
        '
        Me.My利用者パネル1.Location = New System.Drawing.Point(18, 45)
        Me.My利用者パネル1.Name = "My利用者パネル1"
        Me.My利用者パネル1.Size = New System.Drawing.Size(712, 56)
        Me.My利用者パネル1.TabIndex = 0
        '
        'My提供サービス計画書ページ切り替え_訪問介護1
        '
        Me.My提供サービス計画書ページ切り替え_訪問介護1.Location = New System.Drawing.Point(18, 103)
        Me.My提供サービス計画書ページ切り替え_訪問介護1.タブシート_番号 = TelmeVik.en.タブシート_番号.提供サービス計画書_訪問介護
        Me.My提供サービス計画書ページ切り替え_訪問介護1.Name = "My提供サービス計画書ページ切り替え_訪問介護1"
        Me.My提供サービス計画書ページ切り替え_訪問介護1.Size = New System.Drawing.Size(620, 42)
        Me.My提供サービス計画書ページ切り替え_訪問介護1.TabIndex = 1
        '
        'btn新規
        '
        Me.btn新規.Text = "新規"
        Me.btn新規.Visible = False
        Me.btn新規.Location = New System.Drawing.Point(736, 47)
        Me.btn新規.Name = "btn新規"
        Me.btn新規.Size = New System.Drawing.Size(57, 22)
        Me.btn新規.TabIndex = 2
        '
        'btn保存
        '
        Me.btn保存.Tag = "保存"
        Me.btn保存.Text = "保存"
        Me.btn保存.Location = New System.Drawing.Point(799, 47)
        Me.btn保存.Name = "btn保存"
        Me.btn保存.Size = New System.Drawing.Size(57, 22)
        Me.btn保存.TabIndex = 3
        '
        'btn印刷
        '
        Me.btn印刷.Tag = "印刷"
        Me.btn印刷.Text = "印刷"
        Me.btn印刷.Location = New System.Drawing.Point(860, 47)
        Me.btn印刷.Name = "btn印刷"
        Me.btn印刷.Size = New System.Drawing.Size(59, 22)
        Me.btn印刷.TabIndex = 4
        '
        'btn削除
        '
        Me.btn削除.Tag = "削除"
        Me.btn削除.Text = "削除"
        Me.btn削除.Visible = False
        Me.btn削除.Location = New System.Drawing.Point(925, 47)
        Me.btn削除.Name = "btn削除"
        Me.btn削除.Size = New System.Drawing.Size(49, 22)
        Me.btn削除.TabIndex = 5
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Text = "計画作成日"
        Me.Label34.Location = New System.Drawing.Point(760, 89)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(70, 12)
        Me.Label34.TabIndex = 6
        '
        'cmb計画作成日
        '
        Me.cmb計画作成日.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb計画作成日.Location = New System.Drawing.Point(837, 85)
        Me.cmb計画作成日.Name = "cmb計画作成日"
        Me.cmb計画作成日.Size = New System.Drawing.Size(145, 20)
        Me.cmb計画作成日.TabIndex = 7
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.Location = New System.Drawing.Point(18, 151)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(964, 490)
        Me.Panel1.TabIndex = 8
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Text = "作成日"
        Me.Label1.Location = New System.Drawing.Point(10, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(60, 12)
        Me.Label1.TabIndex = 9
        Me.Panel1.Controls.Add(Me.Label1)
        '
        'date作成日
        '
        Me.date作成日.Tag = "作成日,datetime"
        Me.date作成日.Location = New System.Drawing.Point(80, 10)
        Me.date作成日.Name = "date作成日"
        Me.date作成日.Size = New System.Drawing.Size(130, 20)
        Me.date作成日.TabIndex = 10
        Me.Panel1.Controls.Add(Me.date作成日)
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Text = "作成者"
        Me.Label2.Location = New System.Drawing.Point(240, 14)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(60, 12)
        Me.Label2.TabIndex = 11
        Me.Panel1.Controls.Add(Me.Label2)
        '
        'txt作成者
        '
        Me.txt作成者.Tag = "作成者,varchar,255"
        Me.txt作成者.MaxLength = 255
        Me.txt作成者.Location = New System.Drawing.Point(300, 10)
        Me.txt作成者.Name = "txt作成者"
        Me.txt作成者.Size = New System.Drawing.Size(200, 19)
        Me.txt作成者.TabIndex = 12
        Me.Panel1.Controls.Add(Me.txt作成者)
        '
        'lbl長期目標
        '
        Me.lbl長期目標.AutoSize = True
        Me.lbl長期目標.Text = "長期目標"
        Me.lbl長期目標.Location = New System.Drawing.Point(10, 45)
        Me.lbl長期目標.Name = "lbl長期目標"
        Me.lbl長期目標.Size = New System.Drawing.Size(300, 12)
        Me.lbl長期目標.TabIndex = 13
        Me.Panel1.Controls.Add(Me.lbl長期目標)
        '
        'txt長期目標
        '
        Me.txt長期目標.Tag = "長期目標,varchar,4000"
        Me.txt長期目標.MaxLength = 4000
        Me.txt長期目標.Multiline = True
        Me.txt長期目標.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txt長期目標.Location = New System.Drawing.Point(10, 61)
        Me.txt長期目標.Name = "txt長期目標"
        Me.txt長期目標.Size = New System.Drawing.Size(930, 60)
        Me.txt長期目標.TabIndex = 14
        Me.Panel1.Controls.Add(Me.txt長期目標)
        '
        'lbl短期目標
        '
        Me.lbl短期目標.AutoSize = True
        Me.lbl短期目標.Text = "短期目標"
        Me.lbl短期目標.Location = New System.Drawing.Point(10, 131)
        Me.lbl短期目標.Name = "lbl短期目標"
        Me.lbl短期目標.Size = New System.Drawing.Size(300, 12)
        Me.lbl短期目標.TabIndex = 15
        Me.Panel1.Controls.Add(Me.lbl短期目標)
        '
        'txt短期目標
        '
        Me.txt短期目標.Tag = "短期目標,varchar,4000"
        Me.txt短期目標.MaxLength = 4000
        Me.txt短期目標.Multiline = True
        Me.txt短期目標.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txt短期目標.Location = New System.Drawing.Point(10, 147)
        Me.txt短期目標.Name = "txt短期目標"
        Me.txt短期目標.Size = New System.Drawing.Size(930, 60)
        Me.txt短期目標.TabIndex = 16
        Me.Panel1.Controls.Add(Me.txt短期目標)
        '
        'lblサービス内容
        '
        Me.lblサービス内容.AutoSize = True
        Me.lblサービス内容.Text = "サービス内容（援助の内容・所要時間）"
        Me.lblサービス内容.Location = New System.Drawing.Point(10, 217)
        Me.lblサービス内容.Name = "lblサービス内容"
        Me.lblサービス内容.Size = New System.Drawing.Size(300, 12)
        Me.lblサービス内容.TabIndex = 17
        Me.Panel1.Controls.Add(Me.lblサービス内容)
        '
        'txtサービス内容
        '
        Me.txtサービス内容.Tag = "サービス内容,varchar,4000"
        Me.txtサービス内容.MaxLength = 4000
        Me.txtサービス内容.Multiline = True
        Me.txtサービス内容.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtサービス内容.Location = New System.Drawing.Point(10, 233)
        Me.txtサービス内容.Name = "txtサービス内容"
        Me.txtサービス内容.Size = New System.Drawing.Size(930, 180)
        Me.txtサービス内容.TabIndex = 18
        Me.Panel1.Controls.Add(Me.txtサービス内容)
        '
        'lbl留意事項
        '
        Me.lbl留意事項.AutoSize = True
        Me.lbl留意事項.Text = "留意事項"
        Me.lbl留意事項.Location = New System.Drawing.Point(10, 423)
        Me.lbl留意事項.Name = "lbl留意事項"
        Me.lbl留意事項.Size = New System.Drawing.Size(300, 12)
        Me.lbl留意事項.TabIndex = 19
        Me.Panel1.Controls.Add(Me.lbl留意事項)
        '
        'txt留意事項
        '
        Me.txt留意事項.Tag = "留意事項,varchar,4000"
        Me.txt留意事項.MaxLength = 4000
        Me.txt留意事項.Multiline = True
        Me.txt留意事項.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txt留意事項.Location = New System.Drawing.Point(10, 439)
        Me.txt留意事項.Name = "txt留意事項"
        Me.txt留意事項.Size = New System.Drawing.Size(930, 80)
        Me.txt留意事項.TabIndex = 20
        Me.Panel1.Controls.Add(Me.txt留意事項)
        '
        'f提供サービス計画書_訪問介護計画書
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1020, 667)
        Me.Controls.Add(Me.My利用者パネル1)
        Me.Controls.Add(Me.My提供サービス計画書ページ切り替え_訪問介護1)
        Me.Controls.Add(Me.btn新規)
        Me.Controls.Add(Me.btn保存)
        Me.Controls.Add(Me.btn印刷)
        Me.Controls.Add(Me.btn削除)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.cmb計画作成日)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "f提供サービス計画書_訪問介護計画書"
        Me.Text = "f提供サービス計画書_訪問介護計画書"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents My利用者パネル1 As TelmeVik.My利用者パネル
    Friend WithEvents My提供サービス計画書ページ切り替え_訪問介護1 As TelmeVik.My提供サービス計画書ページ切り替え_訪問介護
    Friend WithEvents btn新規 As System.Windows.Forms.Button
    Friend WithEvents btn保存 As System.Windows.Forms.Button
    Friend WithEvents btn印刷 As System.Windows.Forms.Button
    Friend WithEvents btn削除 As System.Windows.Forms.Button
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents cmb計画作成日 As System.Windows.Forms.ComboBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents date作成日 As TelmeVik.MyDate
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txt作成者 As System.Windows.Forms.TextBox
    Friend WithEvents lbl長期目標 As System.Windows.Forms.Label
    Friend WithEvents txt長期目標 As System.Windows.Forms.TextBox
    Friend WithEvents lbl短期目標 As System.Windows.Forms.Label
    Friend WithEvents txt短期目標 As System.Windows.Forms.TextBox
    Friend WithEvents lblサービス内容 As System.Windows.Forms.Label
    Friend WithEvents txtサービス内容 As System.Windows.Forms.TextBox
    Friend WithEvents lbl留意事項 As System.Windows.Forms.Label
    Friend WithEvents txt留意事項 As System.Windows.Forms.TextBox
End Class
