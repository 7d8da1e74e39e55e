<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dケア記録_経過記録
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.Label1 = New System.Windows.Forms.Label
        Me.lbl利用者名 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.date年月日 = New TelmeVik.MyDate
        Me.Label3 = New System.Windows.Forms.Label
        Me.time時刻 = New TelmeVik.MyTime
        Me.Label4 = New System.Windows.Forms.Label
        Me.cmb分類 = New TelmeVik.MyHistoryCombo
        Me.Label5 = New System.Windows.Forms.Label
        Me.cmb場所 = New TelmeVik.MyHistoryCombo
        Me.Label6 = New System.Windows.Forms.Label
        Me.cmb報告者 = New System.Windows.Forms.ComboBox
        Me.chk印刷 = New System.Windows.Forms.CheckBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txt内容 = New System.Windows.Forms.TextBox
        Me.btn削除 = New System.Windows.Forms.Button
        Me.OK_Button = New System.Windows.Forms.Button
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(16, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "利用者"
        '
        'lbl利用者名
        '
        Me.lbl利用者名.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl利用者名.Location = New System.Drawing.Point(100, 16)
        Me.lbl利用者名.Name = "lbl利用者名"
        Me.lbl利用者名.Size = New System.Drawing.Size(300, 12)
        Me.lbl利用者名.TabIndex = 1
        Me.lbl利用者名.Text = ""
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(16, 44)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 12)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "年月日"
        '
        'date年月日
        '
        Me.date年月日.Location = New System.Drawing.Point(100, 40)
        Me.date年月日.Name = "date年月日"
        Me.date年月日.Size = New System.Drawing.Size(128, 19)
        Me.date年月日.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(240, 44)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(28, 12)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "時刻"
        '
        'time時刻
        '
        Me.time時刻.Location = New System.Drawing.Point(290, 40)
        Me.time時刻.Name = "time時刻"
        Me.time時刻.Size = New System.Drawing.Size(60, 19)
        Me.time時刻.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(16, 72)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(28, 12)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "分類"
        '
        'cmb分類
        '
        Me.cmb分類.Location = New System.Drawing.Point(100, 68)
        Me.cmb分類.Name = "cmb分類"
        Me.cmb分類.Size = New System.Drawing.Size(250, 20)
        Me.cmb分類.TabIndex = 7
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(16, 100)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(28, 12)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "場所"
        '
        'cmb場所
        '
        Me.cmb場所.Location = New System.Drawing.Point(100, 96)
        Me.cmb場所.Name = "cmb場所"
        Me.cmb場所.Size = New System.Drawing.Size(250, 20)
        Me.cmb場所.TabIndex = 9
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(16, 128)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(40, 12)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "報告者"
        '
        'cmb報告者
        '
        Me.cmb報告者.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb報告者.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb報告者.Location = New System.Drawing.Point(100, 124)
        Me.cmb報告者.Name = "cmb報告者"
        Me.cmb報告者.Size = New System.Drawing.Size(180, 20)
        Me.cmb報告者.TabIndex = 11
        '
        'chk印刷
        '
        Me.chk印刷.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk印刷.AutoSize = True
        Me.chk印刷.Location = New System.Drawing.Point(300, 126)
        Me.chk印刷.Name = "chk印刷"
        Me.chk印刷.Size = New System.Drawing.Size(52, 12)
        Me.chk印刷.TabIndex = 12
        Me.chk印刷.Text = "印刷する"
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(16, 156)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(28, 12)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "内容"
        '
        'txt内容
        '
        Me.txt内容.Multiline = True
        Me.txt内容.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txt内容.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt内容.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt内容.Location = New System.Drawing.Point(16, 172)
        Me.txt内容.Name = "txt内容"
        Me.txt内容.Size = New System.Drawing.Size(520, 200)
        Me.txt内容.TabIndex = 14
        '
        'btn削除
        '
        Me.btn削除.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn削除.Location = New System.Drawing.Point(16, 384)
        Me.btn削除.Name = "btn削除"
        Me.btn削除.Size = New System.Drawing.Size(80, 26)
        Me.btn削除.TabIndex = 15
        Me.btn削除.Text = "削除"
        '
        'OK_Button
        '
        Me.OK_Button.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OK_Button.Location = New System.Drawing.Point(370, 384)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(80, 26)
        Me.OK_Button.TabIndex = 16
        Me.OK_Button.Text = "登録"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cancel_Button.Location = New System.Drawing.Point(456, 384)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(80, 26)
        Me.Cancel_Button.TabIndex = 17
        Me.Cancel_Button.Text = "キャンセル"
        '
        'dケア記録_経過記録
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(552, 422)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lbl利用者名)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.date年月日)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.time時刻)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.cmb分類)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.cmb場所)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.cmb報告者)
        Me.Controls.Add(Me.chk印刷)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txt内容)
        Me.Controls.Add(Me.btn削除)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.Cancel_Button)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.AcceptButton = Me.OK_Button
        Me.CancelButton = Me.Cancel_Button
        Me.Name = "dケア記録_経過記録"
        Me.Text = "経過記録"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lbl利用者名 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents date年月日 As TelmeVik.MyDate
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents time時刻 As TelmeVik.MyTime
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmb分類 As TelmeVik.MyHistoryCombo
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cmb場所 As TelmeVik.MyHistoryCombo
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cmb報告者 As System.Windows.Forms.ComboBox
    Friend WithEvents chk印刷 As System.Windows.Forms.CheckBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txt内容 As System.Windows.Forms.TextBox
    Friend WithEvents btn削除 As System.Windows.Forms.Button
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
End Class
