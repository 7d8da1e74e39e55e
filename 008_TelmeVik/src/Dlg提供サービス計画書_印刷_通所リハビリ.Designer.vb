<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Dlg提供サービス計画書_印刷_通所リハビリ
    Inherits TelmeVik.AbstractDlg印刷_サービス計画_提供サービス計画書

    'Form はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.MyHistoryCombo承認欄5 = New TelmeVik.MyHistoryCombo
        Me.MyHistoryCombo承認欄3 = New TelmeVik.MyHistoryCombo
        Me.MyHistoryCombo承認欄4 = New TelmeVik.MyHistoryCombo
        Me.MyHistoryCombo承認欄1 = New TelmeVik.MyHistoryCombo
        Me.MyHistoryCombo承認欄2 = New TelmeVik.MyHistoryCombo
        Me.chk通所リハビリ計画書 = New System.Windows.Forms.CheckBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.txt交付欄の文章 = New System.Windows.Forms.TextBox
        Me.GroupBox1.SuspendLayout()
        Me.gb利用者同意欄文章.SuspendLayout()
        Me.gb対象帳票作成日.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chk通所リハビリ計画書)
        Me.GroupBox1.Size = New System.Drawing.Size(478, 50)
        Me.GroupBox1.Controls.SetChildIndex(Me.chk通所リハビリ計画書, 0)
        '
        'gb介護予防
        '
        Me.gb介護予防.Location = New System.Drawing.Point(285, 408)
        '
        'gb利用者同意欄文章
        '
        Me.gb利用者同意欄文章.Location = New System.Drawing.Point(12, 308)
        Me.gb利用者同意欄文章.Size = New System.Drawing.Size(366, 40)
        '
        'txt同意欄文章
        '
        Me.txt同意欄文章.Location = New System.Drawing.Point(11, 15)
        Me.txt同意欄文章.MaxLength = 28
        Me.txt同意欄文章.Size = New System.Drawing.Size(349, 19)
        '
        'gb枠外作成年月日
        '
        Me.gb枠外作成年月日.Size = New System.Drawing.Size(478, 44)
        '
        'gb個人情報保護用印刷
        '
        Me.gb個人情報保護用印刷.Location = New System.Drawing.Point(12, 408)
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(394, 477)
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(294, 477)
        '
        'GroupBox6
        '
        Me.GroupBox6.Location = New System.Drawing.Point(12, 462)
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.MyHistoryCombo承認欄5)
        Me.GroupBox5.Controls.Add(Me.MyHistoryCombo承認欄3)
        Me.GroupBox5.Controls.Add(Me.MyHistoryCombo承認欄4)
        Me.GroupBox5.Controls.Add(Me.MyHistoryCombo承認欄1)
        Me.GroupBox5.Controls.Add(Me.MyHistoryCombo承認欄2)
        Me.GroupBox5.Location = New System.Drawing.Point(11, 246)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(479, 48)
        Me.GroupBox5.TabIndex = 16
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "計画書の作成者欄"
        '
        'MyHistoryCombo承認欄5
        '
        Me.MyHistoryCombo承認欄5._MyMax漢字文字数 = 5
        Me.MyHistoryCombo承認欄5._Myかな漢字モード = True
        Me.MyHistoryCombo承認欄5._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo承認欄5._Myツールチップ = Nothing
        Me.MyHistoryCombo承認欄5._Myデータ取得または設定 = ""
        Me.MyHistoryCombo承認欄5._Myヒストリ項目名 = "通所リハ計画書_作成者欄"
        Me.MyHistoryCombo承認欄5.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo承認欄5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MyHistoryCombo承認欄5.Location = New System.Drawing.Point(381, 20)
        Me.MyHistoryCombo承認欄5.Name = "MyHistoryCombo承認欄5"
        Me.MyHistoryCombo承認欄5.Size = New System.Drawing.Size(88, 20)
        Me.MyHistoryCombo承認欄5.TabIndex = 16
        '
        'MyHistoryCombo承認欄3
        '
        Me.MyHistoryCombo承認欄3._MyMax漢字文字数 = 5
        Me.MyHistoryCombo承認欄3._Myかな漢字モード = True
        Me.MyHistoryCombo承認欄3._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo承認欄3._Myツールチップ = Nothing
        Me.MyHistoryCombo承認欄3._Myデータ取得または設定 = ""
        Me.MyHistoryCombo承認欄3._Myヒストリ項目名 = "通所リハ計画書_作成者欄"
        Me.MyHistoryCombo承認欄3.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo承認欄3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MyHistoryCombo承認欄3.Location = New System.Drawing.Point(197, 19)
        Me.MyHistoryCombo承認欄3.Name = "MyHistoryCombo承認欄3"
        Me.MyHistoryCombo承認欄3.Size = New System.Drawing.Size(88, 20)
        Me.MyHistoryCombo承認欄3.TabIndex = 14
        '
        'MyHistoryCombo承認欄4
        '
        Me.MyHistoryCombo承認欄4._MyMax漢字文字数 = 5
        Me.MyHistoryCombo承認欄4._Myかな漢字モード = True
        Me.MyHistoryCombo承認欄4._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo承認欄4._Myツールチップ = Nothing
        Me.MyHistoryCombo承認欄4._Myデータ取得または設定 = ""
        Me.MyHistoryCombo承認欄4._Myヒストリ項目名 = "通所リハ計画書_作成者欄"
        Me.MyHistoryCombo承認欄4.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo承認欄4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MyHistoryCombo承認欄4.Location = New System.Drawing.Point(289, 19)
        Me.MyHistoryCombo承認欄4.Name = "MyHistoryCombo承認欄4"
        Me.MyHistoryCombo承認欄4.Size = New System.Drawing.Size(88, 20)
        Me.MyHistoryCombo承認欄4.TabIndex = 15
        '
        'MyHistoryCombo承認欄1
        '
        Me.MyHistoryCombo承認欄1._MyMax漢字文字数 = 5
        Me.MyHistoryCombo承認欄1._Myかな漢字モード = True
        Me.MyHistoryCombo承認欄1._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo承認欄1._Myツールチップ = Nothing
        Me.MyHistoryCombo承認欄1._Myデータ取得または設定 = ""
        Me.MyHistoryCombo承認欄1._Myヒストリ項目名 = "通所リハ計画書_作成者欄"
        Me.MyHistoryCombo承認欄1.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo承認欄1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MyHistoryCombo承認欄1.Location = New System.Drawing.Point(11, 19)
        Me.MyHistoryCombo承認欄1.Name = "MyHistoryCombo承認欄1"
        Me.MyHistoryCombo承認欄1.Size = New System.Drawing.Size(88, 20)
        Me.MyHistoryCombo承認欄1.TabIndex = 12
        '
        'MyHistoryCombo承認欄2
        '
        Me.MyHistoryCombo承認欄2._MyMax漢字文字数 = 5
        Me.MyHistoryCombo承認欄2._Myかな漢字モード = True
        Me.MyHistoryCombo承認欄2._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo承認欄2._Myツールチップ = Nothing
        Me.MyHistoryCombo承認欄2._Myデータ取得または設定 = ""
        Me.MyHistoryCombo承認欄2._Myヒストリ項目名 = "通所リハ計画書_作成者欄"
        Me.MyHistoryCombo承認欄2.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo承認欄2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MyHistoryCombo承認欄2.Location = New System.Drawing.Point(103, 19)
        Me.MyHistoryCombo承認欄2.Name = "MyHistoryCombo承認欄2"
        Me.MyHistoryCombo承認欄2.Size = New System.Drawing.Size(88, 20)
        Me.MyHistoryCombo承認欄2.TabIndex = 13
        '
        'chk通所リハビリ計画書
        '
        Me.chk通所リハビリ計画書.AutoSize = True
        Me.chk通所リハビリ計画書.Location = New System.Drawing.Point(142, 21)
        Me.chk通所リハビリ計画書.Name = "chk通所リハビリ計画書"
        Me.chk通所リハビリ計画書.Size = New System.Drawing.Size(116, 16)
        Me.chk通所リハビリ計画書.TabIndex = 15
        Me.chk通所リハビリ計画書.Text = "通所リハビリ計画書"
        Me.chk通所リハビリ計画書.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.txt交付欄の文章)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 357)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(366, 40)
        Me.GroupBox3.TabIndex = 264
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "交付欄の文章"
        '
        'txt交付欄の文章
        '
        Me.txt交付欄の文章.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt交付欄の文章.Location = New System.Drawing.Point(11, 15)
        Me.txt交付欄の文章.MaxLength = 28
        Me.txt交付欄の文章.Name = "txt交付欄の文章"
        Me.txt交付欄の文章.Size = New System.Drawing.Size(349, 19)
        Me.txt交付欄の文章.TabIndex = 0
        '
        'Dlg提供サービス計画書_印刷_通所リハビリ
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(504, 513)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox5)
        Me.Name = "Dlg提供サービス計画書_印刷_通所リハビリ"
        Me.Controls.SetChildIndex(Me.gb介護予防, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.btnOK, 0)
        Me.Controls.SetChildIndex(Me.GroupBox6, 0)
        Me.Controls.SetChildIndex(Me.gb個人情報保護用印刷, 0)
        Me.Controls.SetChildIndex(Me.GroupBox5, 0)
        Me.Controls.SetChildIndex(Me.gb利用者同意欄文章, 0)
        Me.Controls.SetChildIndex(Me.gb対象帳票作成日, 0)
        Me.Controls.SetChildIndex(Me.gb枠外作成年月日, 0)
        Me.Controls.SetChildIndex(Me.GroupBox1, 0)
        Me.Controls.SetChildIndex(Me.GroupBox3, 0)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.gb利用者同意欄文章.ResumeLayout(False)
        Me.gb利用者同意欄文章.PerformLayout()
        Me.gb対象帳票作成日.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents MyHistoryCombo承認欄5 As TelmeVik.MyHistoryCombo
    Friend WithEvents MyHistoryCombo承認欄3 As TelmeVik.MyHistoryCombo
    Friend WithEvents MyHistoryCombo承認欄4 As TelmeVik.MyHistoryCombo
    Friend WithEvents MyHistoryCombo承認欄1 As TelmeVik.MyHistoryCombo
    Friend WithEvents MyHistoryCombo承認欄2 As TelmeVik.MyHistoryCombo
    Friend WithEvents chk通所リハビリ計画書 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents txt交付欄の文章 As System.Windows.Forms.TextBox
End Class
