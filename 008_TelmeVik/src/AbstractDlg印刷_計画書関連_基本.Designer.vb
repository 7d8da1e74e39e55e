<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AbstractDlg印刷_計画書関連_基本
    Inherits TelmeVik.AbstractDlg印刷_ダイアログ

    'Form は Dispose をオーバーライドしてコンポーネントの一覧をクリーンアップします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.gb個人情報保護用印刷 = New System.Windows.Forms.GroupBox
        Me.rb個人情報保護用_塗り潰し = New System.Windows.Forms.RadioButton
        Me.rb個人情報保護用_虫食い = New System.Windows.Forms.RadioButton
        Me.rb個人情報保護用_なし = New System.Windows.Forms.RadioButton
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lbl利用者 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.gb個人情報保護用印刷.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'gb個人情報保護用印刷
        '
        Me.gb個人情報保護用印刷.Controls.Add(Me.rb個人情報保護用_塗り潰し)
        Me.gb個人情報保護用印刷.Controls.Add(Me.rb個人情報保護用_虫食い)
        Me.gb個人情報保護用印刷.Controls.Add(Me.rb個人情報保護用_なし)
        Me.gb個人情報保護用印刷.Location = New System.Drawing.Point(15, 89)
        Me.gb個人情報保護用印刷.Name = "gb個人情報保護用印刷"
        Me.gb個人情報保護用印刷.Size = New System.Drawing.Size(254, 48)
        Me.gb個人情報保護用印刷.TabIndex = 259
        Me.gb個人情報保護用印刷.TabStop = False
        Me.gb個人情報保護用印刷.Text = "個人情報保護用印刷"
        '
        'rb個人情報保護用_塗り潰し
        '
        Me.rb個人情報保護用_塗り潰し.AutoSize = True
        Me.rb個人情報保護用_塗り潰し.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rb個人情報保護用_塗り潰し.Location = New System.Drawing.Point(162, 20)
        Me.rb個人情報保護用_塗り潰し.Name = "rb個人情報保護用_塗り潰し"
        Me.rb個人情報保護用_塗り潰し.Size = New System.Drawing.Size(71, 16)
        Me.rb個人情報保護用_塗り潰し.TabIndex = 2
        Me.rb個人情報保護用_塗り潰し.Text = "塗り潰し"
        Me.rb個人情報保護用_塗り潰し.UseVisualStyleBackColor = True
        '
        'rb個人情報保護用_虫食い
        '
        Me.rb個人情報保護用_虫食い.AutoSize = True
        Me.rb個人情報保護用_虫食い.Location = New System.Drawing.Point(85, 20)
        Me.rb個人情報保護用_虫食い.Name = "rb個人情報保護用_虫食い"
        Me.rb個人情報保護用_虫食い.Size = New System.Drawing.Size(57, 16)
        Me.rb個人情報保護用_虫食い.TabIndex = 1
        Me.rb個人情報保護用_虫食い.Text = "虫食い"
        Me.rb個人情報保護用_虫食い.UseVisualStyleBackColor = True
        '
        'rb個人情報保護用_なし
        '
        Me.rb個人情報保護用_なし.AutoSize = True
        Me.rb個人情報保護用_なし.Checked = True
        Me.rb個人情報保護用_なし.Location = New System.Drawing.Point(17, 20)
        Me.rb個人情報保護用_なし.Name = "rb個人情報保護用_なし"
        Me.rb個人情報保護用_なし.Size = New System.Drawing.Size(42, 16)
        Me.rb個人情報保護用_なし.TabIndex = 0
        Me.rb個人情報保護用_なし.TabStop = True
        Me.rb個人情報保護用_なし.Text = "なし"
        Me.rb個人情報保護用_なし.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.Panel1)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Location = New System.Drawing.Point(15, 12)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(340, 62)
        Me.Panel2.TabIndex = 258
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
        'AbstractDlg印刷_計画書関連_基本
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(423, 212)
        Me.Controls.Add(Me.gb個人情報保護用印刷)
        Me.Controls.Add(Me.Panel2)
        Me.GroupBox6.Location = New System.Drawing.Point(15, 150)
        Me.btnOK.Location = New System.Drawing.Point(230, 165)
        Me.btnCancel.Location = New System.Drawing.Point(325, 165)
        Me.Name = "AbstractDlg印刷_計画書関連_基本"
        Me.Controls.SetChildIndex(Me.GroupBox6, 0)
        Me.Controls.SetChildIndex(Me.btnOK, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.Panel2, 0)
        Me.Controls.SetChildIndex(Me.gb個人情報保護用印刷, 0)
        Me.gb個人情報保護用印刷.ResumeLayout(False)
        Me.gb個人情報保護用印刷.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents rb個人情報保護用_塗り潰し As System.Windows.Forms.RadioButton
    Friend WithEvents rb個人情報保護用_虫食い As System.Windows.Forms.RadioButton
    Friend WithEvents rb個人情報保護用_なし As System.Windows.Forms.RadioButton
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lbl利用者 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Protected Friend WithEvents gb個人情報保護用印刷 As System.Windows.Forms.GroupBox
End Class
