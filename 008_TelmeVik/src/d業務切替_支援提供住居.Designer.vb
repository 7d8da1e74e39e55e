<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class d業務切替_支援提供住居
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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.btn支援モード = New TelmeVik.MyButton
        Me.btn提供モード = New TelmeVik.MyButton
        Me.btn住居管理モード = New TelmeVik.MyButton
        Me.SuspendLayout()
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(380, 211)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(76, 21)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "キャンセル"
        Me.Cancel_Button.UseVisualStyleBackColor = False
        '
        'btn支援モード
        '
        Me.btn支援モード._MyIs選択状態 = False
        Me.btn支援モード._Myツールチップ = ""
        Me.btn支援モード._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn支援モード._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn支援モード._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn支援モード._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn支援モード._Myボタンタイプ = TelmeVik.en.ButtonType.コマンド_ボタン動作
        Me.btn支援モード._My文字列 = "支援モード"
        Me.btn支援モード._My文字列フォント = Nothing
        Me.btn支援モード._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.btn支援モード._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn支援モード._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn支援モード._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn支援モード._My無効_表面色 = System.Drawing.Color.White
        Me.btn支援モード._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn支援モード._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn支援モード._My通常_文字色 = System.Drawing.Color.Black
        Me.btn支援モード._My通常_表面色 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(93, Byte), Integer))
        Me.btn支援モード._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn支援モード._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn支援モード._My選択中_文字色 = System.Drawing.Color.White
        Me.btn支援モード._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn支援モード.Location = New System.Drawing.Point(44, 62)
        Me.btn支援モード.Name = "btn支援モード"
        Me.btn支援モード.Size = New System.Drawing.Size(160, 41)
        Me.btn支援モード.TabIndex = 13
        '
        'btn提供モード
        '
        Me.btn提供モード._MyIs選択状態 = False
        Me.btn提供モード._Myツールチップ = ""
        Me.btn提供モード._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn提供モード._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn提供モード._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn提供モード._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn提供モード._Myボタンタイプ = TelmeVik.en.ButtonType.コマンド_ボタン動作
        Me.btn提供モード._My文字列 = "提供モード"
        Me.btn提供モード._My文字列フォント = Nothing
        Me.btn提供モード._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.btn提供モード._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn提供モード._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn提供モード._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn提供モード._My無効_表面色 = System.Drawing.Color.White
        Me.btn提供モード._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn提供モード._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn提供モード._My通常_文字色 = System.Drawing.Color.Black
        Me.btn提供モード._My通常_表面色 = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(83, Byte), Integer))
        Me.btn提供モード._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn提供モード._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn提供モード._My選択中_文字色 = System.Drawing.Color.White
        Me.btn提供モード._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn提供モード.Location = New System.Drawing.Point(262, 62)
        Me.btn提供モード.Name = "btn提供モード"
        Me.btn提供モード.Size = New System.Drawing.Size(160, 41)
        Me.btn提供モード.TabIndex = 14
        '
        'btn住居管理モード
        '
        Me.btn住居管理モード._MyIs選択状態 = False
        Me.btn住居管理モード._Myツールチップ = ""
        Me.btn住居管理モード._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn住居管理モード._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn住居管理モード._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn住居管理モード._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn住居管理モード._Myボタンタイプ = TelmeVik.en.ButtonType.コマンド_ボタン動作
        Me.btn住居管理モード._My文字列 = "住居管理モード"
        Me.btn住居管理モード._My文字列フォント = Nothing
        Me.btn住居管理モード._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.btn住居管理モード._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn住居管理モード._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn住居管理モード._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn住居管理モード._My無効_表面色 = System.Drawing.Color.White
        Me.btn住居管理モード._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn住居管理モード._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn住居管理モード._My通常_文字色 = System.Drawing.Color.Black
        Me.btn住居管理モード._My通常_表面色 = System.Drawing.Color.FromArgb(CType(CType(184, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.btn住居管理モード._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn住居管理モード._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn住居管理モード._My選択中_文字色 = System.Drawing.Color.White
        Me.btn住居管理モード._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn住居管理モード.Location = New System.Drawing.Point(156, 141)
        Me.btn住居管理モード.Name = "btn住居管理モード"
        Me.btn住居管理モード.Size = New System.Drawing.Size(160, 41)
        Me.btn住居管理モード.TabIndex = 15
        '
        'd業務切替_支援提供住居
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.ClientSize = New System.Drawing.Size(477, 244)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.btn住居管理モード)
        Me.Controls.Add(Me.btn提供モード)
        Me.Controls.Add(Me.btn支援モード)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "d業務切替_支援提供住居"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "居宅支援 → 居宅提供"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents btn支援モード As TelmeVik.MyButton
    Friend WithEvents btn提供モード As TelmeVik.MyButton
    Friend WithEvents btn住居管理モード As TelmeVik.MyButton
End Class
