<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class My登録情報_その他情報PageButton
    Inherits System.Windows.Forms.UserControl

    'UserControl は Dispose をオーバーライドしてコンポーネントの一覧をクリーンアップします。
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.btn部屋登録情報 = New TelmeVik.MyButton
        Me.btn職員グループ = New TelmeVik.MyButton
        Me.btn福祉用具貸与情報 = New TelmeVik.MyButton
        Me.btn祝祭日情報 = New TelmeVik.MyButton
        Me.btn機能訓練_訓練内容 = New TelmeVik.MyButton
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.GroupBox1.Controls.Add(Me.btn機能訓練_訓練内容)
        Me.GroupBox1.Controls.Add(Me.btn部屋登録情報)
        Me.GroupBox1.Controls.Add(Me.btn職員グループ)
        Me.GroupBox1.Controls.Add(Me.btn福祉用具貸与情報)
        Me.GroupBox1.Controls.Add(Me.btn祝祭日情報)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(701, 42)
        Me.GroupBox1.TabIndex = 166
        Me.GroupBox1.TabStop = False
        '
        'btn部屋登録情報
        '
        Me.btn部屋登録情報._MyIs選択中ダブルクリック不可 = False
        Me.btn部屋登録情報._MyIs選択状態 = False
        Me.btn部屋登録情報._Myツールチップ = ""
        Me.btn部屋登録情報._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn部屋登録情報._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn部屋登録情報._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn部屋登録情報._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn部屋登録情報._Myボタンタイプ = TelmeVik.en.ButtonType.選択固定_ボタン動作
        Me.btn部屋登録情報._My文字列 = "部屋情報"
        Me.btn部屋登録情報._My文字列フォント = Nothing
        Me.btn部屋登録情報._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.btn部屋登録情報._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn部屋登録情報._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn部屋登録情報._My無効_文字色 = System.Drawing.Color.White
        Me.btn部屋登録情報._My無効_表面色 = System.Drawing.Color.Silver
        Me.btn部屋登録情報._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn部屋登録情報._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn部屋登録情報._My通常_文字色 = System.Drawing.Color.Black
        Me.btn部屋登録情報._My通常_表面色 = System.Drawing.Color.White
        Me.btn部屋登録情報._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn部屋登録情報._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn部屋登録情報._My選択中_文字色 = System.Drawing.Color.White
        Me.btn部屋登録情報._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn部屋登録情報.Location = New System.Drawing.Point(420, 12)
        Me.btn部屋登録情報.Name = "btn部屋登録情報"
        Me.btn部屋登録情報.Size = New System.Drawing.Size(130, 21)
        Me.btn部屋登録情報.TabIndex = 3
        Me.btn部屋登録情報.Tag = "1"
        '
        'btn職員グループ
        '
        Me.btn職員グループ._MyIs選択中ダブルクリック不可 = False
        Me.btn職員グループ._MyIs選択状態 = False
        Me.btn職員グループ._Myツールチップ = ""
        Me.btn職員グループ._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn職員グループ._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn職員グループ._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn職員グループ._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn職員グループ._Myボタンタイプ = TelmeVik.en.ButtonType.選択固定_ボタン動作
        Me.btn職員グループ._My文字列 = "職員グループ情報"
        Me.btn職員グループ._My文字列フォント = Nothing
        Me.btn職員グループ._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.btn職員グループ._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn職員グループ._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn職員グループ._My無効_文字色 = System.Drawing.Color.White
        Me.btn職員グループ._My無効_表面色 = System.Drawing.Color.Silver
        Me.btn職員グループ._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn職員グループ._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn職員グループ._My通常_文字色 = System.Drawing.Color.Black
        Me.btn職員グループ._My通常_表面色 = System.Drawing.Color.White
        Me.btn職員グループ._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn職員グループ._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn職員グループ._My選択中_文字色 = System.Drawing.Color.White
        Me.btn職員グループ._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn職員グループ.Location = New System.Drawing.Point(6, 12)
        Me.btn職員グループ.Name = "btn職員グループ"
        Me.btn職員グループ.Size = New System.Drawing.Size(130, 21)
        Me.btn職員グループ.TabIndex = 0
        Me.btn職員グループ.Tag = ""
        '
        'btn福祉用具貸与情報
        '
        Me.btn福祉用具貸与情報._MyIs選択中ダブルクリック不可 = False
        Me.btn福祉用具貸与情報._MyIs選択状態 = False
        Me.btn福祉用具貸与情報._Myツールチップ = ""
        Me.btn福祉用具貸与情報._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn福祉用具貸与情報._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn福祉用具貸与情報._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn福祉用具貸与情報._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn福祉用具貸与情報._Myボタンタイプ = TelmeVik.en.ButtonType.選択固定_ボタン動作
        Me.btn福祉用具貸与情報._My文字列 = "福祉用具貸与品情報"
        Me.btn福祉用具貸与情報._My文字列フォント = Nothing
        Me.btn福祉用具貸与情報._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.btn福祉用具貸与情報._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn福祉用具貸与情報._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn福祉用具貸与情報._My無効_文字色 = System.Drawing.Color.White
        Me.btn福祉用具貸与情報._My無効_表面色 = System.Drawing.Color.Silver
        Me.btn福祉用具貸与情報._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn福祉用具貸与情報._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn福祉用具貸与情報._My通常_文字色 = System.Drawing.Color.Black
        Me.btn福祉用具貸与情報._My通常_表面色 = System.Drawing.Color.White
        Me.btn福祉用具貸与情報._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn福祉用具貸与情報._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn福祉用具貸与情報._My選択中_文字色 = System.Drawing.Color.White
        Me.btn福祉用具貸与情報._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn福祉用具貸与情報.Location = New System.Drawing.Point(282, 12)
        Me.btn福祉用具貸与情報.Name = "btn福祉用具貸与情報"
        Me.btn福祉用具貸与情報.Size = New System.Drawing.Size(130, 21)
        Me.btn福祉用具貸与情報.TabIndex = 1
        Me.btn福祉用具貸与情報.Tag = "1"
        '
        'btn祝祭日情報
        '
        Me.btn祝祭日情報._MyIs選択中ダブルクリック不可 = False
        Me.btn祝祭日情報._MyIs選択状態 = False
        Me.btn祝祭日情報._Myツールチップ = ""
        Me.btn祝祭日情報._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn祝祭日情報._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn祝祭日情報._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn祝祭日情報._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn祝祭日情報._Myボタンタイプ = TelmeVik.en.ButtonType.選択固定_ボタン動作
        Me.btn祝祭日情報._My文字列 = "祝祭日情報"
        Me.btn祝祭日情報._My文字列フォント = Nothing
        Me.btn祝祭日情報._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.btn祝祭日情報._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn祝祭日情報._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn祝祭日情報._My無効_文字色 = System.Drawing.Color.White
        Me.btn祝祭日情報._My無効_表面色 = System.Drawing.Color.Silver
        Me.btn祝祭日情報._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn祝祭日情報._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn祝祭日情報._My通常_文字色 = System.Drawing.Color.Black
        Me.btn祝祭日情報._My通常_表面色 = System.Drawing.Color.White
        Me.btn祝祭日情報._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn祝祭日情報._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn祝祭日情報._My選択中_文字色 = System.Drawing.Color.White
        Me.btn祝祭日情報._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn祝祭日情報.Location = New System.Drawing.Point(144, 12)
        Me.btn祝祭日情報.Name = "btn祝祭日情報"
        Me.btn祝祭日情報.Size = New System.Drawing.Size(130, 21)
        Me.btn祝祭日情報.TabIndex = 2
        Me.btn祝祭日情報.Tag = "2"
        '
        'btn機能訓練_訓練内容
        '
        Me.btn機能訓練_訓練内容._MyIs選択中ダブルクリック不可 = False
        Me.btn機能訓練_訓練内容._MyIs選択状態 = False
        Me.btn機能訓練_訓練内容._Myツールチップ = ""
        Me.btn機能訓練_訓練内容._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn機能訓練_訓練内容._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn機能訓練_訓練内容._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn機能訓練_訓練内容._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn機能訓練_訓練内容._Myボタンタイプ = TelmeVik.en.ButtonType.選択固定_ボタン動作
        Me.btn機能訓練_訓練内容._My文字列 = "機能訓練内容"
        Me.btn機能訓練_訓練内容._My文字列フォント = Nothing
        Me.btn機能訓練_訓練内容._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.btn機能訓練_訓練内容._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn機能訓練_訓練内容._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn機能訓練_訓練内容._My無効_文字色 = System.Drawing.Color.White
        Me.btn機能訓練_訓練内容._My無効_表面色 = System.Drawing.Color.Silver
        Me.btn機能訓練_訓練内容._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn機能訓練_訓練内容._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn機能訓練_訓練内容._My通常_文字色 = System.Drawing.Color.Black
        Me.btn機能訓練_訓練内容._My通常_表面色 = System.Drawing.Color.White
        Me.btn機能訓練_訓練内容._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn機能訓練_訓練内容._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn機能訓練_訓練内容._My選択中_文字色 = System.Drawing.Color.White
        Me.btn機能訓練_訓練内容._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn機能訓練_訓練内容.Location = New System.Drawing.Point(558, 12)
        Me.btn機能訓練_訓練内容.Name = "btn機能訓練_訓練内容"
        Me.btn機能訓練_訓練内容.Size = New System.Drawing.Size(130, 21)
        Me.btn機能訓練_訓練内容.TabIndex = 4
        Me.btn機能訓練_訓練内容.Tag = "1"
        '
        'My登録情報_その他情報PageButton
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "My登録情報_その他情報PageButton"
        Me.Size = New System.Drawing.Size(701, 42)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btn職員グループ As TelmeVik.MyButton
    Friend WithEvents btn福祉用具貸与情報 As TelmeVik.MyButton
    Friend WithEvents btn祝祭日情報 As TelmeVik.MyButton
    Friend WithEvents btn部屋登録情報 As TelmeVik.MyButton
    Friend WithEvents btn機能訓練_訓練内容 As MyButton

End Class
