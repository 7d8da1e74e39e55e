<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AbstractDlg印刷_サービス計画_居宅サービス計画
    Inherits TelmeVik.AbstractDlg印刷_計画書関連_作成リストあり_サービス計画書系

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

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.grp居宅サービス印刷オプション = New System.Windows.Forms.GroupBox
        Me.chk代筆者名_続柄欄を設ける = New System.Windows.Forms.CheckBox
        Me.chk署名捺印欄計画書1のみ = New System.Windows.Forms.CheckBox
        Me.chk計画書2改ページしない = New System.Windows.Forms.CheckBox
        Me.chk利用者同意署名 = New System.Windows.Forms.CheckBox
        Me.chkモニタリング記録者 = New System.Windows.Forms.CheckBox
        Me.chk担当者会議_出席者捺印欄 = New System.Windows.Forms.CheckBox
        Me.chk交付者署名 = New System.Windows.Forms.CheckBox
        Me.chk計画書1事業者用 = New System.Windows.Forms.CheckBox
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.chk週間計画表 = New System.Windows.Forms.CheckBox
        Me.chkサービス計画書2 = New System.Windows.Forms.CheckBox
        Me.chkモニタリング = New System.Windows.Forms.CheckBox
        Me.chk照会内容 = New System.Windows.Forms.CheckBox
        Me.chk担当者会議 = New System.Windows.Forms.CheckBox
        Me.chkサービス計画書1 = New System.Windows.Forms.CheckBox
        Me.chk作成年月日_未入力でも印刷する = New System.Windows.Forms.CheckBox
        Me.gb利用者同意欄文章.SuspendLayout()
        Me.gb枠外作成年月日.SuspendLayout()
        Me.gb対象帳票作成日.SuspendLayout()
        Me.grp居宅サービス印刷オプション.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.SuspendLayout()
        '
        'gb利用者同意欄文章
        '
        Me.gb利用者同意欄文章.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gb利用者同意欄文章.Location = New System.Drawing.Point(15, 420)
        '
        'gb枠外作成年月日
        '
        Me.gb枠外作成年月日.Controls.Add(Me.chk作成年月日_未入力でも印刷する)
        Me.gb枠外作成年月日.Location = New System.Drawing.Point(15, 132)
        Me.gb枠外作成年月日.Size = New System.Drawing.Size(514, 44)
        Me.gb枠外作成年月日.Controls.SetChildIndex(Me.chk作成年月日_未入力でも印刷する, 0)
        '
        'gb個人情報保護用印刷
        '
        Me.gb個人情報保護用印刷.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gb個人情報保護用印刷.Location = New System.Drawing.Point(15, 480)
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.Location = New System.Drawing.Point(415, 549)
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Location = New System.Drawing.Point(315, 549)
        '
        'GroupBox6
        '
        Me.GroupBox6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox6.Location = New System.Drawing.Point(15, 534)
        '
        'grp居宅サービス印刷オプション
        '
        Me.grp居宅サービス印刷オプション.Controls.Add(Me.chk代筆者名_続柄欄を設ける)
        Me.grp居宅サービス印刷オプション.Controls.Add(Me.chk署名捺印欄計画書1のみ)
        Me.grp居宅サービス印刷オプション.Controls.Add(Me.chk計画書2改ページしない)
        Me.grp居宅サービス印刷オプション.Controls.Add(Me.chk利用者同意署名)
        Me.grp居宅サービス印刷オプション.Controls.Add(Me.chkモニタリング記録者)
        Me.grp居宅サービス印刷オプション.Controls.Add(Me.chk担当者会議_出席者捺印欄)
        Me.grp居宅サービス印刷オプション.Controls.Add(Me.chk交付者署名)
        Me.grp居宅サービス印刷オプション.Controls.Add(Me.chk計画書1事業者用)
        Me.grp居宅サービス印刷オプション.Location = New System.Drawing.Point(15, 273)
        Me.grp居宅サービス印刷オプション.Name = "grp居宅サービス印刷オプション"
        Me.grp居宅サービス印刷オプション.Size = New System.Drawing.Size(514, 130)
        Me.grp居宅サービス印刷オプション.TabIndex = 264
        Me.grp居宅サービス印刷オプション.TabStop = False
        '
        'chk代筆者名_続柄欄を設ける
        '
        Me.chk代筆者名_続柄欄を設ける.AutoSize = True
        Me.chk代筆者名_続柄欄を設ける.Location = New System.Drawing.Point(8, 84)
        Me.chk代筆者名_続柄欄を設ける.Name = "chk代筆者名_続柄欄を設ける"
        Me.chk代筆者名_続柄欄を設ける.Size = New System.Drawing.Size(156, 16)
        Me.chk代筆者名_続柄欄を設ける.TabIndex = 266
        Me.chk代筆者名_続柄欄を設ける.Text = "代筆者名、続柄欄を設ける"
        Me.chk代筆者名_続柄欄を設ける.UseVisualStyleBackColor = True
        '
        'chk署名捺印欄計画書1のみ
        '
        Me.chk署名捺印欄計画書1のみ.AutoSize = True
        Me.chk署名捺印欄計画書1のみ.Enabled = False
        Me.chk署名捺印欄計画書1のみ.Location = New System.Drawing.Point(8, 106)
        Me.chk署名捺印欄計画書1のみ.Name = "chk署名捺印欄計画書1のみ"
        Me.chk署名捺印欄計画書1のみ.Size = New System.Drawing.Size(194, 16)
        Me.chk署名捺印欄計画書1のみ.TabIndex = 265
        Me.chk署名捺印欄計画書1のみ.Text = "署名捺印欄を計画書（１）のみ印刷"
        Me.chk署名捺印欄計画書1のみ.UseVisualStyleBackColor = True
        '
        'chk計画書2改ページしない
        '
        Me.chk計画書2改ページしない.AutoSize = True
        Me.chk計画書2改ページしない.Location = New System.Drawing.Point(253, 62)
        Me.chk計画書2改ページしない.Name = "chk計画書2改ページしない"
        Me.chk計画書2改ページしない.Size = New System.Drawing.Size(202, 16)
        Me.chk計画書2改ページしない.TabIndex = 3
        Me.chk計画書2改ページしない.Text = "計画書（２）、行中で改ページさせない"
        Me.chk計画書2改ページしない.UseVisualStyleBackColor = True
        '
        'chk利用者同意署名
        '
        Me.chk利用者同意署名.AutoSize = True
        Me.chk利用者同意署名.Location = New System.Drawing.Point(8, 62)
        Me.chk利用者同意署名.Name = "chk利用者同意署名"
        Me.chk利用者同意署名.Size = New System.Drawing.Size(214, 16)
        Me.chk利用者同意署名.TabIndex = 2
        Me.chk利用者同意署名.Text = "利用者の同意日、署名捺印欄を設ける"
        Me.chk利用者同意署名.UseVisualStyleBackColor = True
        '
        'chkモニタリング記録者
        '
        Me.chkモニタリング記録者.AutoSize = True
        Me.chkモニタリング記録者.Location = New System.Drawing.Point(253, 40)
        Me.chkモニタリング記録者.Name = "chkモニタリング記録者"
        Me.chkモニタリング記録者.Size = New System.Drawing.Size(244, 16)
        Me.chkモニタリング記録者.TabIndex = 1
        Me.chkモニタリング記録者.Text = "モニタリング・記録者欄にサービス計画者を印刷"
        Me.chkモニタリング記録者.UseVisualStyleBackColor = True
        '
        'chk担当者会議_出席者捺印欄
        '
        Me.chk担当者会議_出席者捺印欄.AutoSize = True
        Me.chk担当者会議_出席者捺印欄.Location = New System.Drawing.Point(253, 18)
        Me.chk担当者会議_出席者捺印欄.Name = "chk担当者会議_出席者捺印欄"
        Me.chk担当者会議_出席者捺印欄.Size = New System.Drawing.Size(209, 16)
        Me.chk担当者会議_出席者捺印欄.TabIndex = 1
        Me.chk担当者会議_出席者捺印欄.Text = "担当者会議で出席者の捺印欄を印刷"
        Me.chk担当者会議_出席者捺印欄.UseVisualStyleBackColor = True
        '
        'chk交付者署名
        '
        Me.chk交付者署名.AutoSize = True
        Me.chk交付者署名.Location = New System.Drawing.Point(8, 40)
        Me.chk交付者署名.Name = "chk交付者署名"
        Me.chk交付者署名.Size = New System.Drawing.Size(214, 16)
        Me.chk交付者署名.TabIndex = 0
        Me.chk交付者署名.Text = "交付日、交付者の署名捺印欄を設ける"
        Me.chk交付者署名.UseVisualStyleBackColor = True
        '
        'chk計画書1事業者用
        '
        Me.chk計画書1事業者用.AutoSize = True
        Me.chk計画書1事業者用.Location = New System.Drawing.Point(8, 18)
        Me.chk計画書1事業者用.Name = "chk計画書1事業者用"
        Me.chk計画書1事業者用.Size = New System.Drawing.Size(197, 16)
        Me.chk計画書1事業者用.TabIndex = 0
        Me.chk計画書1事業者用.Text = "計画書（１）・（２）の事業所用を印刷"
        Me.chk計画書1事業者用.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.chk週間計画表)
        Me.GroupBox5.Controls.Add(Me.chkサービス計画書2)
        Me.GroupBox5.Controls.Add(Me.chkモニタリング)
        Me.GroupBox5.Controls.Add(Me.chk照会内容)
        Me.GroupBox5.Controls.Add(Me.chk担当者会議)
        Me.GroupBox5.Controls.Add(Me.chkサービス計画書1)
        Me.GroupBox5.Location = New System.Drawing.Point(15, 183)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(514, 82)
        Me.GroupBox5.TabIndex = 263
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "印刷対象"
        '
        'chk週間計画表
        '
        Me.chk週間計画表.AutoSize = True
        Me.chk週間計画表.Location = New System.Drawing.Point(307, 24)
        Me.chk週間計画表.Name = "chk週間計画表"
        Me.chk週間計画表.Size = New System.Drawing.Size(84, 16)
        Me.chk週間計画表.TabIndex = 2
        Me.chk週間計画表.Text = "週間計画表"
        Me.chk週間計画表.UseVisualStyleBackColor = True
        '
        'chkサービス計画書2
        '
        Me.chkサービス計画書2.AutoSize = True
        Me.chkサービス計画書2.Location = New System.Drawing.Point(157, 24)
        Me.chkサービス計画書2.Name = "chkサービス計画書2"
        Me.chkサービス計画書2.Size = New System.Drawing.Size(117, 16)
        Me.chkサービス計画書2.TabIndex = 2
        Me.chkサービス計画書2.Text = "サービス計画書（２）"
        Me.chkサービス計画書2.UseVisualStyleBackColor = True
        '
        'chkモニタリング
        '
        Me.chkモニタリング.AutoSize = True
        Me.chkモニタリング.Location = New System.Drawing.Point(307, 58)
        Me.chkモニタリング.Name = "chkモニタリング"
        Me.chkモニタリング.Size = New System.Drawing.Size(75, 16)
        Me.chkモニタリング.TabIndex = 1
        Me.chkモニタリング.Text = "モニタリング"
        Me.chkモニタリング.UseVisualStyleBackColor = True
        '
        'chk照会内容
        '
        Me.chk照会内容.AutoSize = True
        Me.chk照会内容.Location = New System.Drawing.Point(157, 58)
        Me.chk照会内容.Name = "chk照会内容"
        Me.chk照会内容.Size = New System.Drawing.Size(72, 16)
        Me.chk照会内容.TabIndex = 1
        Me.chk照会内容.Text = "照会内容"
        Me.chk照会内容.UseVisualStyleBackColor = True
        '
        'chk担当者会議
        '
        Me.chk担当者会議.AutoSize = True
        Me.chk担当者会議.Location = New System.Drawing.Point(8, 58)
        Me.chk担当者会議.Name = "chk担当者会議"
        Me.chk担当者会議.Size = New System.Drawing.Size(108, 16)
        Me.chk担当者会議.TabIndex = 1
        Me.chk担当者会議.Text = "担当者会議要点"
        Me.chk担当者会議.UseVisualStyleBackColor = True
        '
        'chkサービス計画書1
        '
        Me.chkサービス計画書1.AutoSize = True
        Me.chkサービス計画書1.Location = New System.Drawing.Point(8, 24)
        Me.chkサービス計画書1.Name = "chkサービス計画書1"
        Me.chkサービス計画書1.Size = New System.Drawing.Size(117, 16)
        Me.chkサービス計画書1.TabIndex = 1
        Me.chkサービス計画書1.Text = "サービス計画書（１）"
        Me.chkサービス計画書1.UseVisualStyleBackColor = True
        '
        'chk作成年月日_未入力でも印刷する
        '
        Me.chk作成年月日_未入力でも印刷する.AutoSize = True
        Me.chk作成年月日_未入力でも印刷する.Location = New System.Drawing.Point(272, 19)
        Me.chk作成年月日_未入力でも印刷する.Name = "chk作成年月日_未入力でも印刷する"
        Me.chk作成年月日_未入力でも印刷する.Size = New System.Drawing.Size(122, 16)
        Me.chk作成年月日_未入力でも印刷する.TabIndex = 265
        Me.chk作成年月日_未入力でも印刷する.Text = "未入力でも印刷する"
        Me.chk作成年月日_未入力でも印刷する.UseVisualStyleBackColor = True
        '
        'AbstractDlg印刷_サービス計画_居宅サービス計画
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(539, 584)
        Me.Controls.Add(Me.grp居宅サービス印刷オプション)
        Me.Controls.Add(Me.GroupBox5)
        Me.Name = "AbstractDlg印刷_サービス計画_居宅サービス計画"
        Me.Controls.SetChildIndex(Me.gb個人情報保護用印刷, 0)
        Me.Controls.SetChildIndex(Me.btnOK, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.GroupBox6, 0)
        Me.Controls.SetChildIndex(Me.gb対象帳票作成日, 0)
        Me.Controls.SetChildIndex(Me.gb枠外作成年月日, 0)
        Me.Controls.SetChildIndex(Me.gb利用者同意欄文章, 0)
        Me.Controls.SetChildIndex(Me.GroupBox5, 0)
        Me.Controls.SetChildIndex(Me.grp居宅サービス印刷オプション, 0)
        Me.gb利用者同意欄文章.ResumeLayout(False)
        Me.gb利用者同意欄文章.PerformLayout()
        Me.gb枠外作成年月日.ResumeLayout(False)
        Me.gb枠外作成年月日.PerformLayout()
        Me.gb対象帳票作成日.ResumeLayout(False)
        Me.grp居宅サービス印刷オプション.ResumeLayout(False)
        Me.grp居宅サービス印刷オプション.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grp居宅サービス印刷オプション As System.Windows.Forms.GroupBox
    Friend WithEvents chk計画書2改ページしない As System.Windows.Forms.CheckBox
    Friend WithEvents chk利用者同意署名 As System.Windows.Forms.CheckBox
    Friend WithEvents chkモニタリング記録者 As System.Windows.Forms.CheckBox
    Friend WithEvents chk担当者会議_出席者捺印欄 As System.Windows.Forms.CheckBox
    Friend WithEvents chk交付者署名 As System.Windows.Forms.CheckBox
    Friend WithEvents chk計画書1事業者用 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents chk週間計画表 As System.Windows.Forms.CheckBox
    Friend WithEvents chkサービス計画書2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkモニタリング As System.Windows.Forms.CheckBox
    Friend WithEvents chk照会内容 As System.Windows.Forms.CheckBox
    Friend WithEvents chk担当者会議 As System.Windows.Forms.CheckBox
    Friend WithEvents chkサービス計画書1 As System.Windows.Forms.CheckBox
    Friend WithEvents chk作成年月日_未入力でも印刷する As System.Windows.Forms.CheckBox
    Friend WithEvents chk署名捺印欄計画書1のみ As System.Windows.Forms.CheckBox
    Friend WithEvents chk代筆者名_続柄欄を設ける As System.Windows.Forms.CheckBox

End Class
