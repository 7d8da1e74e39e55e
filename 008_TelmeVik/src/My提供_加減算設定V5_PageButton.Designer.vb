<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class My提供_加減算設定V5_PageButton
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
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.btn月別表示_利用者毎 = New MyButton
        Me.btn月別表示_日付毎 = New MyButton
        Me.btn利用者別設定 = New MyButton
        Me.btn日付別設定 = New MyButton
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btn月別表示_利用者毎)
        Me.Panel1.Controls.Add(Me.btn月別表示_日付毎)
        Me.Panel1.Controls.Add(Me.btn利用者別設定)
        Me.Panel1.Controls.Add(Me.btn日付別設定)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(690, 28)
        Me.Panel1.TabIndex = 0
        '
        'btn月別表示_利用者毎
        '
        Me.btn月別表示_利用者毎._MyIs選択状態 = False
        Me.btn月別表示_利用者毎._Myツールチップ = ""
        Me.btn月別表示_利用者毎._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn月別表示_利用者毎._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn月別表示_利用者毎._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn月別表示_利用者毎._Myフォーカス_表面色 = System.Drawing.Color.AliceBlue
        Me.btn月別表示_利用者毎._Myボタンタイプ = TelmeVik.en.ButtonType.選択固定_ボタン動作
        Me.btn月別表示_利用者毎._My文字列 = "月別表示（利用者毎）"
        Me.btn月別表示_利用者毎._My文字列フォント = Nothing
        Me.btn月別表示_利用者毎._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.btn月別表示_利用者毎._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn月別表示_利用者毎._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn月別表示_利用者毎._My無効_文字色 = System.Drawing.Color.White
        Me.btn月別表示_利用者毎._My無効_表面色 = System.Drawing.Color.Silver
        Me.btn月別表示_利用者毎._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn月別表示_利用者毎._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn月別表示_利用者毎._My通常_文字色 = System.Drawing.Color.Black
        Me.btn月別表示_利用者毎._My通常_表面色 = System.Drawing.Color.AliceBlue
        Me.btn月別表示_利用者毎._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn月別表示_利用者毎._My選択中_左上枠色 = System.Drawing.Color.Gray
        Me.btn月別表示_利用者毎._My選択中_文字色 = System.Drawing.Color.White
        Me.btn月別表示_利用者毎._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn月別表示_利用者毎.Location = New System.Drawing.Point(541, 3)
        Me.btn月別表示_利用者毎.Name = "btn月別表示_利用者毎"
        Me.btn月別表示_利用者毎.Size = New System.Drawing.Size(144, 22)
        Me.btn月別表示_利用者毎.TabIndex = 4
        Me.btn月別表示_利用者毎.Tag = ""
        '
        'btn月別表示_日付毎
        '
        Me.btn月別表示_日付毎._MyIs選択状態 = False
        Me.btn月別表示_日付毎._Myツールチップ = ""
        Me.btn月別表示_日付毎._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn月別表示_日付毎._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn月別表示_日付毎._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn月別表示_日付毎._Myフォーカス_表面色 = System.Drawing.Color.AliceBlue
        Me.btn月別表示_日付毎._Myボタンタイプ = TelmeVik.en.ButtonType.選択固定_ボタン動作
        Me.btn月別表示_日付毎._My文字列 = "月別表示（日付毎）"
        Me.btn月別表示_日付毎._My文字列フォント = Nothing
        Me.btn月別表示_日付毎._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.btn月別表示_日付毎._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn月別表示_日付毎._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn月別表示_日付毎._My無効_文字色 = System.Drawing.Color.White
        Me.btn月別表示_日付毎._My無効_表面色 = System.Drawing.Color.Silver
        Me.btn月別表示_日付毎._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn月別表示_日付毎._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn月別表示_日付毎._My通常_文字色 = System.Drawing.Color.Black
        Me.btn月別表示_日付毎._My通常_表面色 = System.Drawing.Color.AliceBlue
        Me.btn月別表示_日付毎._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn月別表示_日付毎._My選択中_左上枠色 = System.Drawing.Color.Gray
        Me.btn月別表示_日付毎._My選択中_文字色 = System.Drawing.Color.White
        Me.btn月別表示_日付毎._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn月別表示_日付毎.Location = New System.Drawing.Point(392, 3)
        Me.btn月別表示_日付毎.Name = "btn月別表示_日付毎"
        Me.btn月別表示_日付毎.Size = New System.Drawing.Size(144, 22)
        Me.btn月別表示_日付毎.TabIndex = 3
        Me.btn月別表示_日付毎.Tag = ""
        '
        'btn利用者別設定
        '
        Me.btn利用者別設定._MyIs選択状態 = False
        Me.btn利用者別設定._Myツールチップ = ""
        Me.btn利用者別設定._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn利用者別設定._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn利用者別設定._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn利用者別設定._Myフォーカス_表面色 = System.Drawing.Color.PapayaWhip
        Me.btn利用者別設定._Myボタンタイプ = TelmeVik.en.ButtonType.選択固定_ボタン動作
        Me.btn利用者別設定._My文字列 = "利用者別設定（基準年月）"
        Me.btn利用者別設定._My文字列フォント = Nothing
        Me.btn利用者別設定._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.btn利用者別設定._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn利用者別設定._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn利用者別設定._My無効_文字色 = System.Drawing.Color.White
        Me.btn利用者別設定._My無効_表面色 = System.Drawing.Color.Silver
        Me.btn利用者別設定._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn利用者別設定._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn利用者別設定._My通常_文字色 = System.Drawing.Color.Black
        Me.btn利用者別設定._My通常_表面色 = System.Drawing.Color.PapayaWhip
        Me.btn利用者別設定._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn利用者別設定._My選択中_左上枠色 = System.Drawing.Color.Gray
        Me.btn利用者別設定._My選択中_文字色 = System.Drawing.Color.White
        Me.btn利用者別設定._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn利用者別設定.Location = New System.Drawing.Point(193, 3)
        Me.btn利用者別設定.Name = "btn利用者別設定"
        Me.btn利用者別設定.Size = New System.Drawing.Size(180, 22)
        Me.btn利用者別設定.TabIndex = 2
        Me.btn利用者別設定.Tag = ""
        '
        'btn日付別設定
        '
        Me.btn日付別設定._MyIs選択状態 = False
        Me.btn日付別設定._Myツールチップ = ""
        Me.btn日付別設定._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn日付別設定._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn日付別設定._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn日付別設定._Myフォーカス_表面色 = System.Drawing.Color.PapayaWhip
        Me.btn日付別設定._Myボタンタイプ = TelmeVik.en.ButtonType.選択固定_ボタン動作
        Me.btn日付別設定._My文字列 = "日付別設定（全利用者）"
        Me.btn日付別設定._My文字列フォント = Nothing
        Me.btn日付別設定._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.btn日付別設定._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn日付別設定._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn日付別設定._My無効_文字色 = System.Drawing.Color.White
        Me.btn日付別設定._My無効_表面色 = System.Drawing.Color.Silver
        Me.btn日付別設定._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn日付別設定._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn日付別設定._My通常_文字色 = System.Drawing.Color.Black
        Me.btn日付別設定._My通常_表面色 = System.Drawing.Color.PapayaWhip
        Me.btn日付別設定._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn日付別設定._My選択中_左上枠色 = System.Drawing.Color.Gray
        Me.btn日付別設定._My選択中_文字色 = System.Drawing.Color.White
        Me.btn日付別設定._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn日付別設定.Location = New System.Drawing.Point(8, 4)
        Me.btn日付別設定.Name = "btn日付別設定"
        Me.btn日付別設定.Size = New System.Drawing.Size(180, 22)
        Me.btn日付別設定.TabIndex = 1
        Me.btn日付別設定.Tag = ""
        '
        'My提供_加減算設定V5_PageButton
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Controls.Add(Me.Panel1)
        Me.Name = "My提供_加減算設定V5_PageButton"
        Me.Size = New System.Drawing.Size(690, 28)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btn利用者別設定 As MyButton
    Friend WithEvents btn日付別設定 As MyButton
    Friend WithEvents btn月別表示_日付毎 As MyButton
    Friend WithEvents btn月別表示_利用者毎 As MyButton

End Class
