<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlg機能訓練計画書_印刷設定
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
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lbl利用者 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.gb枠外作成年月日 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.date枠外作成年月日 = New TelmeVik.MyDate
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.txt利用者同意欄の文書 = New System.Windows.Forms.TextBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.txt交付欄の文書 = New System.Windows.Forms.TextBox
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.gb枠外作成年月日.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnCancel.Location = New System.Drawing.Point(407, 265)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(94, 23)
        Me.btnCancel.TabIndex = 259
        Me.btnCancel.Text = "キャンセル"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnOK.Location = New System.Drawing.Point(307, 265)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(94, 23)
        Me.btnOK.TabIndex = 258
        Me.btnOK.Text = "次へ（プレビュー）"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.Panel1)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Location = New System.Drawing.Point(12, 12)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(340, 62)
        Me.Panel2.TabIndex = 260
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.lbl利用者)
        Me.Panel1.Location = New System.Drawing.Point(165, 18)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(156, 19)
        Me.Panel1.TabIndex = 398
        '
        'lbl利用者
        '
        Me.lbl利用者.ForeColor = System.Drawing.Color.Blue
        Me.lbl利用者.Location = New System.Drawing.Point(2, 3)
        Me.lbl利用者.Name = "lbl利用者"
        Me.lbl利用者.Size = New System.Drawing.Size(149, 12)
        Me.lbl利用者.TabIndex = 0
        Me.lbl利用者.Text = "（利用者を選択してください）"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(10, 21)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(160, 15)
        Me.Label2.TabIndex = 399
        Me.Label2.Text = "選択された利用者："
        '
        'gb枠外作成年月日
        '
        Me.gb枠外作成年月日.Controls.Add(Me.Label1)
        Me.gb枠外作成年月日.Controls.Add(Me.date枠外作成年月日)
        Me.gb枠外作成年月日.Location = New System.Drawing.Point(14, 86)
        Me.gb枠外作成年月日.Name = "gb枠外作成年月日"
        Me.gb枠外作成年月日.Size = New System.Drawing.Size(254, 44)
        Me.gb枠外作成年月日.TabIndex = 263
        Me.gb枠外作成年月日.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(95, 12)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "枠外作成年月日："
        '
        'date枠外作成年月日
        '
        Me.date枠外作成年月日._MyIsReadOnly = False
        Me.date枠外作成年月日._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.date枠外作成年月日._MyIsボタン表示 = True
        Me.date枠外作成年月日._My日付 = New Date(CType(0, Long))
        Me.date枠外作成年月日.BackColor = System.Drawing.Color.White
        Me.date枠外作成年月日.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.date枠外作成年月日.Location = New System.Drawing.Point(106, 16)
        Me.date枠外作成年月日.Name = "date枠外作成年月日"
        Me.date枠外作成年月日.Size = New System.Drawing.Size(124, 19)
        Me.date枠外作成年月日.TabIndex = 0
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txt利用者同意欄の文書)
        Me.GroupBox2.Location = New System.Drawing.Point(14, 136)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(492, 48)
        Me.GroupBox2.TabIndex = 264
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "利用者同意欄の文章"
        '
        'txt利用者同意欄の文書
        '
        Me.txt利用者同意欄の文書.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt利用者同意欄の文書.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt利用者同意欄の文書.Location = New System.Drawing.Point(11, 20)
        Me.txt利用者同意欄の文書.MaxLength = 36
        Me.txt利用者同意欄の文書.Name = "txt利用者同意欄の文書"
        Me.txt利用者同意欄の文書.Size = New System.Drawing.Size(440, 19)
        Me.txt利用者同意欄の文書.TabIndex = 0
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.txt交付欄の文書)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 206)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(492, 48)
        Me.GroupBox3.TabIndex = 265
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "交付欄の文章"
        '
        'txt交付欄の文書
        '
        Me.txt交付欄の文書.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt交付欄の文書.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt交付欄の文書.Location = New System.Drawing.Point(11, 20)
        Me.txt交付欄の文書.MaxLength = 36
        Me.txt交付欄の文書.Name = "txt交付欄の文書"
        Me.txt交付欄の文書.Size = New System.Drawing.Size(440, 19)
        Me.txt交付欄の文書.TabIndex = 0
        '
        'dlg機能訓練計画書_印刷設定
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(514, 300)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.gb枠外作成年月日)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlg機能訓練計画書_印刷設定"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "印刷設定"
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.gb枠外作成年月日.ResumeLayout(False)
        Me.gb枠外作成年月日.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Protected Friend WithEvents btnCancel As System.Windows.Forms.Button
    Protected Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lbl利用者 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Protected WithEvents gb枠外作成年月日 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents date枠外作成年月日 As TelmeVik.MyDate
    Protected WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Protected Friend WithEvents txt利用者同意欄の文書 As System.Windows.Forms.TextBox
    Protected WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Protected Friend WithEvents txt交付欄の文書 As System.Windows.Forms.TextBox
End Class
