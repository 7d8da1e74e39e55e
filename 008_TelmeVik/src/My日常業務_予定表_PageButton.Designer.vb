<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class My日常業務_予定表_PageButton
    Inherits System.Windows.Forms.UserControl

    'UserControl はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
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
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.btn自己行動予定表 = New TelmeVik.MyButton
        Me.btn職員行動予定表 = New TelmeVik.MyButton
        Me.btn事業所予定表 = New TelmeVik.MyButton
        Me.Panel8.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel8.Controls.Add(Me.btn自己行動予定表)
        Me.Panel8.Controls.Add(Me.btn職員行動予定表)
        Me.Panel8.Controls.Add(Me.btn事業所予定表)
        Me.Panel8.Location = New System.Drawing.Point(0, 0)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(443, 24)
        Me.Panel8.TabIndex = 527
        '
        'btn自己行動予定表
        '
        Me.btn自己行動予定表._MyIs選択状態 = False
        Me.btn自己行動予定表._Myツールチップ = ""
        Me.btn自己行動予定表._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn自己行動予定表._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn自己行動予定表._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn自己行動予定表._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn自己行動予定表._Myボタンタイプ = TelmeVik.en.ButtonType.選択固定_ボタン動作
        Me.btn自己行動予定表._My文字列 = "自己行動予定設定"
        Me.btn自己行動予定表._My文字列フォント = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.btn自己行動予定表._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.btn自己行動予定表._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn自己行動予定表._My無効_左上枠色 = System.Drawing.Color.Gray
        Me.btn自己行動予定表._My無効_文字色 = System.Drawing.Color.White
        Me.btn自己行動予定表._My無効_表面色 = System.Drawing.Color.Silver
        Me.btn自己行動予定表._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn自己行動予定表._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn自己行動予定表._My通常_文字色 = System.Drawing.Color.Black
        Me.btn自己行動予定表._My通常_表面色 = System.Drawing.Color.White
        Me.btn自己行動予定表._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn自己行動予定表._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn自己行動予定表._My選択中_文字色 = System.Drawing.Color.White
        Me.btn自己行動予定表._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn自己行動予定表.Enabled = False
        Me.btn自己行動予定表.Location = New System.Drawing.Point(312, 3)
        Me.btn自己行動予定表.Name = "btn自己行動予定表"
        Me.btn自己行動予定表.Size = New System.Drawing.Size(124, 18)
        Me.btn自己行動予定表.TabIndex = 373
        '
        'btn職員行動予定表
        '
        Me.btn職員行動予定表._MyIs選択状態 = False
        Me.btn職員行動予定表._Myツールチップ = ""
        Me.btn職員行動予定表._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn職員行動予定表._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn職員行動予定表._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn職員行動予定表._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn職員行動予定表._Myボタンタイプ = TelmeVik.en.ButtonType.選択固定_ボタン動作
        Me.btn職員行動予定表._My文字列 = "職員行動予定表"
        Me.btn職員行動予定表._My文字列フォント = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.btn職員行動予定表._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.btn職員行動予定表._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn職員行動予定表._My無効_左上枠色 = System.Drawing.Color.Gray
        Me.btn職員行動予定表._My無効_文字色 = System.Drawing.Color.White
        Me.btn職員行動予定表._My無効_表面色 = System.Drawing.Color.Silver
        Me.btn職員行動予定表._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn職員行動予定表._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn職員行動予定表._My通常_文字色 = System.Drawing.Color.Black
        Me.btn職員行動予定表._My通常_表面色 = System.Drawing.Color.White
        Me.btn職員行動予定表._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn職員行動予定表._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn職員行動予定表._My選択中_文字色 = System.Drawing.Color.White
        Me.btn職員行動予定表._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn職員行動予定表.Enabled = False
        Me.btn職員行動予定表.Location = New System.Drawing.Point(138, 3)
        Me.btn職員行動予定表.Name = "btn職員行動予定表"
        Me.btn職員行動予定表.Size = New System.Drawing.Size(124, 18)
        Me.btn職員行動予定表.TabIndex = 372
        '
        'btn事業所予定表
        '
        Me.btn事業所予定表._MyIs選択状態 = False
        Me.btn事業所予定表._Myツールチップ = ""
        Me.btn事業所予定表._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn事業所予定表._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn事業所予定表._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn事業所予定表._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn事業所予定表._Myボタンタイプ = TelmeVik.en.ButtonType.選択固定_ボタン動作
        Me.btn事業所予定表._My文字列 = "事業所予定表"
        Me.btn事業所予定表._My文字列フォント = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.btn事業所予定表._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.btn事業所予定表._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn事業所予定表._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn事業所予定表._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn事業所予定表._My無効_表面色 = System.Drawing.Color.White
        Me.btn事業所予定表._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn事業所予定表._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn事業所予定表._My通常_文字色 = System.Drawing.Color.Black
        Me.btn事業所予定表._My通常_表面色 = System.Drawing.Color.White
        Me.btn事業所予定表._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn事業所予定表._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn事業所予定表._My選択中_文字色 = System.Drawing.Color.White
        Me.btn事業所予定表._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn事業所予定表.Location = New System.Drawing.Point(8, 3)
        Me.btn事業所予定表.Name = "btn事業所予定表"
        Me.btn事業所予定表.Size = New System.Drawing.Size(124, 18)
        Me.btn事業所予定表.TabIndex = 371
        '
        'My日常業務_予定表_PageButton
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Panel8)
        Me.Name = "My日常業務_予定表_PageButton"
        Me.Size = New System.Drawing.Size(443, 24)
        Me.Panel8.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents btn自己行動予定表 As TelmeVik.MyButton
    Friend WithEvents btn職員行動予定表 As TelmeVik.MyButton
    Friend WithEvents btn事業所予定表 As TelmeVik.MyButton

End Class
