<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fv5初回ログイン時の事業所情報セット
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
        Me.panel地域区分ほか = New System.Windows.Forms.Panel()
        Me.lbl旧地域区分 = New System.Windows.Forms.Label()
        Me.Label324 = New System.Windows.Forms.Label()
        Me.lbl地域区分 = New System.Windows.Forms.Label()
        Me.lbl事業区分 = New System.Windows.Forms.Label()
        Me.panel事業区分 = New System.Windows.Forms.Panel()
        Me.RadioButton34 = New System.Windows.Forms.RadioButton()
        Me.RadioButton27 = New System.Windows.Forms.RadioButton()
        Me.RadioButton28 = New System.Windows.Forms.RadioButton()
        Me.panel地域区分 = New System.Windows.Forms.Panel()
        Me.cmb地域区分 = New System.Windows.Forms.ComboBox()
        Me.lbl生活保護法指定 = New System.Windows.Forms.Label()
        Me.panel生活保護法指定 = New System.Windows.Forms.Panel()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.Tabサービス種類 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.panel地域区分ほか.SuspendLayout()
        Me.panel事業区分.SuspendLayout()
        Me.panel地域区分.SuspendLayout()
        Me.panel生活保護法指定.SuspendLayout()
        Me.Tabサービス種類.SuspendLayout()
        Me.SuspendLayout()
        '
        'panel地域区分ほか
        '
        Me.panel地域区分ほか.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.panel地域区分ほか.Controls.Add(Me.lbl旧地域区分)
        Me.panel地域区分ほか.Controls.Add(Me.Label324)
        Me.panel地域区分ほか.Controls.Add(Me.lbl地域区分)
        Me.panel地域区分ほか.Controls.Add(Me.lbl事業区分)
        Me.panel地域区分ほか.Controls.Add(Me.panel事業区分)
        Me.panel地域区分ほか.Controls.Add(Me.panel地域区分)
        Me.panel地域区分ほか.Controls.Add(Me.lbl生活保護法指定)
        Me.panel地域区分ほか.Controls.Add(Me.panel生活保護法指定)
        Me.panel地域区分ほか.Location = New System.Drawing.Point(-1, 39)
        Me.panel地域区分ほか.Name = "panel地域区分ほか"
        Me.panel地域区分ほか.Size = New System.Drawing.Size(924, 22)
        Me.panel地域区分ほか.TabIndex = 66
        '
        'lbl旧地域区分
        '
        Me.lbl旧地域区分.AutoSize = True
        Me.lbl旧地域区分.ForeColor = System.Drawing.Color.DimGray
        Me.lbl旧地域区分.Location = New System.Drawing.Point(293, 5)
        Me.lbl旧地域区分.Name = "lbl旧地域区分"
        Me.lbl旧地域区分.Size = New System.Drawing.Size(49, 12)
        Me.lbl旧地域区分.TabIndex = 156
        Me.lbl旧地域区分.Tag = "旧地域区分,varchar,50"
        Me.lbl旧地域区分.Text = "1.特別区"
        '
        'Label324
        '
        Me.Label324.AutoSize = True
        Me.Label324.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Label324.ForeColor = System.Drawing.Color.DimGray
        Me.Label324.Location = New System.Drawing.Point(217, 5)
        Me.Label324.Name = "Label324"
        Me.Label324.Size = New System.Drawing.Size(71, 12)
        Me.Label324.TabIndex = 155
        Me.Label324.Text = "旧地域区分："
        '
        'lbl地域区分
        '
        Me.lbl地域区分.AutoSize = True
        Me.lbl地域区分.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.lbl地域区分.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl地域区分.Location = New System.Drawing.Point(4, 4)
        Me.lbl地域区分.Name = "lbl地域区分"
        Me.lbl地域区分.Size = New System.Drawing.Size(59, 12)
        Me.lbl地域区分.TabIndex = 150
        Me.lbl地域区分.Text = "地域区分："
        '
        'lbl事業区分
        '
        Me.lbl事業区分.AutoSize = True
        Me.lbl事業区分.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.lbl事業区分.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl事業区分.Location = New System.Drawing.Point(376, 3)
        Me.lbl事業区分.Name = "lbl事業区分"
        Me.lbl事業区分.Size = New System.Drawing.Size(59, 12)
        Me.lbl事業区分.TabIndex = 152
        Me.lbl事業区分.Text = "事業区分："
        '
        'panel事業区分
        '
        Me.panel事業区分.Controls.Add(Me.RadioButton34)
        Me.panel事業区分.Controls.Add(Me.RadioButton27)
        Me.panel事業区分.Controls.Add(Me.RadioButton28)
        Me.panel事業区分.Location = New System.Drawing.Point(433, 0)
        Me.panel事業区分.Name = "panel事業区分"
        Me.panel事業区分.Size = New System.Drawing.Size(232, 21)
        Me.panel事業区分.TabIndex = 5
        '
        'RadioButton34
        '
        Me.RadioButton34.AutoSize = True
        Me.RadioButton34.Location = New System.Drawing.Point(139, 2)
        Me.RadioButton34.Name = "RadioButton34"
        Me.RadioButton34.Size = New System.Drawing.Size(91, 16)
        Me.RadioButton34.TabIndex = 2
        Me.RadioButton34.TabStop = True
        Me.RadioButton34.Tag = "事業区分,varchar,20,5.地域密着型"
        Me.RadioButton34.Text = "5.地域密着型"
        Me.RadioButton34.UseVisualStyleBackColor = True
        '
        'RadioButton27
        '
        Me.RadioButton27.AutoSize = True
        Me.RadioButton27.Location = New System.Drawing.Point(63, 2)
        Me.RadioButton27.Name = "RadioButton27"
        Me.RadioButton27.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton27.TabIndex = 1
        Me.RadioButton27.TabStop = True
        Me.RadioButton27.Tag = "事業区分,varchar,20,2.基準該当"
        Me.RadioButton27.Text = "2.基準該当"
        Me.RadioButton27.UseVisualStyleBackColor = True
        '
        'RadioButton28
        '
        Me.RadioButton28.AutoSize = True
        Me.RadioButton28.Location = New System.Drawing.Point(6, 2)
        Me.RadioButton28.Name = "RadioButton28"
        Me.RadioButton28.Size = New System.Drawing.Size(55, 16)
        Me.RadioButton28.TabIndex = 0
        Me.RadioButton28.TabStop = True
        Me.RadioButton28.Tag = "事業区分,varchar,20,1.指定"
        Me.RadioButton28.Text = "1.指定"
        Me.RadioButton28.UseVisualStyleBackColor = True
        '
        'panel地域区分
        '
        Me.panel地域区分.Controls.Add(Me.cmb地域区分)
        Me.panel地域区分.Location = New System.Drawing.Point(58, 0)
        Me.panel地域区分.Name = "panel地域区分"
        Me.panel地域区分.Size = New System.Drawing.Size(157, 21)
        Me.panel地域区分.TabIndex = 4
        '
        'cmb地域区分
        '
        Me.cmb地域区分.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb地域区分.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb地域区分.FormattingEnabled = True
        Me.cmb地域区分.Location = New System.Drawing.Point(6, 0)
        Me.cmb地域区分.Name = "cmb地域区分"
        Me.cmb地域区分.Size = New System.Drawing.Size(139, 20)
        Me.cmb地域区分.TabIndex = 10
        Me.cmb地域区分.Tag = "地域区分,varchar,20"
        '
        'lbl生活保護法指定
        '
        Me.lbl生活保護法指定.AutoSize = True
        Me.lbl生活保護法指定.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.lbl生活保護法指定.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl生活保護法指定.Location = New System.Drawing.Point(688, 3)
        Me.lbl生活保護法指定.Name = "lbl生活保護法指定"
        Me.lbl生活保護法指定.Size = New System.Drawing.Size(95, 12)
        Me.lbl生活保護法指定.TabIndex = 154
        Me.lbl生活保護法指定.Text = "生活保護法指定："
        '
        'panel生活保護法指定
        '
        Me.panel生活保護法指定.Controls.Add(Me.RadioButton2)
        Me.panel生活保護法指定.Controls.Add(Me.RadioButton1)
        Me.panel生活保護法指定.Location = New System.Drawing.Point(780, -1)
        Me.panel生活保護法指定.Name = "panel生活保護法指定"
        Me.panel生活保護法指定.Size = New System.Drawing.Size(89, 21)
        Me.panel生活保護法指定.TabIndex = 6
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(46, 2)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(42, 16)
        Me.RadioButton2.TabIndex = 1
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Tag = "詳細_生活保護法指定,varchar,10,1.なし"
        Me.RadioButton2.Text = "なし"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(6, 2)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(41, 16)
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Tag = "詳細_生活保護法指定,varchar,10,2.あり"
        Me.RadioButton1.Text = "あり"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'Tabサービス種類
        '
        Me.Tabサービス種類.Controls.Add(Me.TabPage1)
        Me.Tabサービス種類.Controls.Add(Me.TabPage2)
        Me.Tabサービス種類.Location = New System.Drawing.Point(-4, 61)
        Me.Tabサービス種類.Name = "Tabサービス種類"
        Me.Tabサービス種類.SelectedIndex = 0
        Me.Tabサービス種類.Size = New System.Drawing.Size(927, 439)
        Me.Tabサービス種類.TabIndex = 67
        '
        'TabPage1
        '
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(919, 413)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "TabPage1"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(919, 413)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "TabPage2"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(844, 9)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 68
        Me.Button1.Text = "保存"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'fv5初回ログイン時の事業所情報セット
        '
        Me.AcceptButton = Me.Button1
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(923, 500)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Tabサービス種類)
        Me.Controls.Add(Me.panel地域区分ほか)
        Me.Name = "fv5初回ログイン時の事業所情報セット"
        Me.Text = "事業所情報の登録"
        Me.panel地域区分ほか.ResumeLayout(False)
        Me.panel地域区分ほか.PerformLayout()
        Me.panel事業区分.ResumeLayout(False)
        Me.panel事業区分.PerformLayout()
        Me.panel地域区分.ResumeLayout(False)
        Me.panel生活保護法指定.ResumeLayout(False)
        Me.panel生活保護法指定.PerformLayout()
        Me.Tabサービス種類.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents panel地域区分ほか As System.Windows.Forms.Panel
    Friend WithEvents lbl旧地域区分 As System.Windows.Forms.Label
    Friend WithEvents Label324 As System.Windows.Forms.Label
    Friend WithEvents lbl地域区分 As System.Windows.Forms.Label
    Friend WithEvents lbl事業区分 As System.Windows.Forms.Label
    Friend WithEvents panel事業区分 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton34 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton27 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton28 As System.Windows.Forms.RadioButton
    Friend WithEvents panel地域区分 As System.Windows.Forms.Panel
    Friend WithEvents cmb地域区分 As System.Windows.Forms.ComboBox
    Friend WithEvents lbl生活保護法指定 As System.Windows.Forms.Label
    Friend WithEvents panel生活保護法指定 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents Tabサービス種類 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
