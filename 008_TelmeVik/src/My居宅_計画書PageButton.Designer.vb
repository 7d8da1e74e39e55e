<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class My居宅_計画書PageButton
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.btn計画書1 = New TelmeVik.MyButton
        Me.btn計画書2 = New TelmeVik.MyButton
        Me.btn週間計画表 = New TelmeVik.MyButton
        Me.btn担当者会議 = New TelmeVik.MyButton
        Me.btn照会内容 = New TelmeVik.MyButton
        Me.btnモニタリング = New TelmeVik.MyButton
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.GroupBox1.Controls.Add(Me.btn計画書1)
        Me.GroupBox1.Controls.Add(Me.btn計画書2)
        Me.GroupBox1.Controls.Add(Me.btn週間計画表)
        Me.GroupBox1.Controls.Add(Me.btn担当者会議)
        Me.GroupBox1.Controls.Add(Me.btn照会内容)
        Me.GroupBox1.Controls.Add(Me.btnモニタリング)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(620, 42)
        Me.GroupBox1.TabIndex = 166
        Me.GroupBox1.TabStop = False
        '
        'btn計画書1
        '
        Me.btn計画書1._MyIs選択状態 = False
        Me.btn計画書1._Myツールチップ = ""
        Me.btn計画書1._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn計画書1._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn計画書1._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn計画書1._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn計画書1._Myボタンタイプ = TelmeVik.en.ButtonType.選択固定_ボタン動作
        Me.btn計画書1._My文字列 = "計画書(1)"
        Me.btn計画書1._My文字列フォント = Nothing
        Me.btn計画書1._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.btn計画書1._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn計画書1._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn計画書1._My無効_文字色 = System.Drawing.Color.White
        Me.btn計画書1._My無効_表面色 = System.Drawing.Color.Silver
        Me.btn計画書1._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn計画書1._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn計画書1._My通常_文字色 = System.Drawing.Color.Black
        Me.btn計画書1._My通常_表面色 = System.Drawing.Color.White
        Me.btn計画書1._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn計画書1._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn計画書1._My選択中_文字色 = System.Drawing.Color.White
        Me.btn計画書1._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn計画書1.Location = New System.Drawing.Point(6, 12)
        Me.btn計画書1.Name = "btn計画書1"
        Me.btn計画書1.Size = New System.Drawing.Size(96, 21)
        Me.btn計画書1.TabIndex = 0
        Me.btn計画書1.Tag = ""
        '
        'btn計画書2
        '
        Me.btn計画書2._MyIs選択状態 = False
        Me.btn計画書2._Myツールチップ = ""
        Me.btn計画書2._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn計画書2._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn計画書2._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn計画書2._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn計画書2._Myボタンタイプ = TelmeVik.en.ButtonType.選択固定_ボタン動作
        Me.btn計画書2._My文字列 = "計画書(2)"
        Me.btn計画書2._My文字列フォント = Nothing
        Me.btn計画書2._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.btn計画書2._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn計画書2._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn計画書2._My無効_文字色 = System.Drawing.Color.White
        Me.btn計画書2._My無効_表面色 = System.Drawing.Color.Silver
        Me.btn計画書2._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn計画書2._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn計画書2._My通常_文字色 = System.Drawing.Color.Black
        Me.btn計画書2._My通常_表面色 = System.Drawing.Color.White
        Me.btn計画書2._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn計画書2._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn計画書2._My選択中_文字色 = System.Drawing.Color.White
        Me.btn計画書2._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn計画書2.Location = New System.Drawing.Point(108, 12)
        Me.btn計画書2.Name = "btn計画書2"
        Me.btn計画書2.Size = New System.Drawing.Size(96, 21)
        Me.btn計画書2.TabIndex = 1
        Me.btn計画書2.Tag = "1"
        '
        'btn週間計画表
        '
        Me.btn週間計画表._MyIs選択状態 = False
        Me.btn週間計画表._Myツールチップ = ""
        Me.btn週間計画表._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn週間計画表._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn週間計画表._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn週間計画表._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn週間計画表._Myボタンタイプ = TelmeVik.en.ButtonType.選択固定_ボタン動作
        Me.btn週間計画表._My文字列 = "週間計画表"
        Me.btn週間計画表._My文字列フォント = Nothing
        Me.btn週間計画表._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.btn週間計画表._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn週間計画表._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn週間計画表._My無効_文字色 = System.Drawing.Color.White
        Me.btn週間計画表._My無効_表面色 = System.Drawing.Color.Silver
        Me.btn週間計画表._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn週間計画表._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn週間計画表._My通常_文字色 = System.Drawing.Color.Black
        Me.btn週間計画表._My通常_表面色 = System.Drawing.Color.White
        Me.btn週間計画表._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn週間計画表._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn週間計画表._My選択中_文字色 = System.Drawing.Color.White
        Me.btn週間計画表._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn週間計画表.Location = New System.Drawing.Point(210, 12)
        Me.btn週間計画表.Name = "btn週間計画表"
        Me.btn週間計画表.Size = New System.Drawing.Size(96, 21)
        Me.btn週間計画表.TabIndex = 2
        Me.btn週間計画表.Tag = "2"
        '
        'btn担当者会議
        '
        Me.btn担当者会議._MyIs選択状態 = False
        Me.btn担当者会議._Myツールチップ = ""
        Me.btn担当者会議._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn担当者会議._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn担当者会議._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn担当者会議._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn担当者会議._Myボタンタイプ = TelmeVik.en.ButtonType.選択固定_ボタン動作
        Me.btn担当者会議._My文字列 = "担当者会議"
        Me.btn担当者会議._My文字列フォント = Nothing
        Me.btn担当者会議._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.btn担当者会議._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn担当者会議._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn担当者会議._My無効_文字色 = System.Drawing.Color.White
        Me.btn担当者会議._My無効_表面色 = System.Drawing.Color.Silver
        Me.btn担当者会議._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn担当者会議._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn担当者会議._My通常_文字色 = System.Drawing.Color.Black
        Me.btn担当者会議._My通常_表面色 = System.Drawing.Color.White
        Me.btn担当者会議._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn担当者会議._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn担当者会議._My選択中_文字色 = System.Drawing.Color.White
        Me.btn担当者会議._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn担当者会議.Location = New System.Drawing.Point(311, 12)
        Me.btn担当者会議.Name = "btn担当者会議"
        Me.btn担当者会議.Size = New System.Drawing.Size(96, 21)
        Me.btn担当者会議.TabIndex = 3
        Me.btn担当者会議.Tag = "3"
        '
        'btn照会内容
        '
        Me.btn照会内容._MyIs選択状態 = False
        Me.btn照会内容._Myツールチップ = ""
        Me.btn照会内容._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn照会内容._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn照会内容._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn照会内容._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn照会内容._Myボタンタイプ = TelmeVik.en.ButtonType.選択固定_ボタン動作
        Me.btn照会内容._My文字列 = "照会内容"
        Me.btn照会内容._My文字列フォント = Nothing
        Me.btn照会内容._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.btn照会内容._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn照会内容._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn照会内容._My無効_文字色 = System.Drawing.Color.White
        Me.btn照会内容._My無効_表面色 = System.Drawing.Color.Silver
        Me.btn照会内容._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn照会内容._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn照会内容._My通常_文字色 = System.Drawing.Color.Black
        Me.btn照会内容._My通常_表面色 = System.Drawing.Color.White
        Me.btn照会内容._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn照会内容._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn照会内容._My選択中_文字色 = System.Drawing.Color.White
        Me.btn照会内容._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn照会内容.Location = New System.Drawing.Point(413, 12)
        Me.btn照会内容.Name = "btn照会内容"
        Me.btn照会内容.Size = New System.Drawing.Size(96, 21)
        Me.btn照会内容.TabIndex = 4
        Me.btn照会内容.Tag = "4"
        '
        'btnモニタリング
        '
        Me.btnモニタリング._MyIs選択状態 = False
        Me.btnモニタリング._Myツールチップ = ""
        Me.btnモニタリング._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnモニタリング._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btnモニタリング._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btnモニタリング._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btnモニタリング._Myボタンタイプ = TelmeVik.en.ButtonType.選択固定_ボタン動作
        Me.btnモニタリング._My文字列 = "ﾓﾆﾀﾘﾝｸﾞ&評価"
        Me.btnモニタリング._My文字列フォント = Nothing
        Me.btnモニタリング._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.btnモニタリング._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btnモニタリング._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btnモニタリング._My無効_文字色 = System.Drawing.Color.White
        Me.btnモニタリング._My無効_表面色 = System.Drawing.Color.Silver
        Me.btnモニタリング._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btnモニタリング._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btnモニタリング._My通常_文字色 = System.Drawing.Color.Black
        Me.btnモニタリング._My通常_表面色 = System.Drawing.Color.White
        Me.btnモニタリング._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btnモニタリング._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btnモニタリング._My選択中_文字色 = System.Drawing.Color.White
        Me.btnモニタリング._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnモニタリング.Location = New System.Drawing.Point(515, 12)
        Me.btnモニタリング.Name = "btnモニタリング"
        Me.btnモニタリング.Size = New System.Drawing.Size(96, 21)
        Me.btnモニタリング.TabIndex = 5
        Me.btnモニタリング.Tag = "5"
        '
        'My居宅_計画書PageButton
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "My居宅_計画書PageButton"
        Me.Size = New System.Drawing.Size(620, 42)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btn計画書1 As TelmeVik.MyButton
    Friend WithEvents btn計画書2 As TelmeVik.MyButton
    Friend WithEvents btn週間計画表 As TelmeVik.MyButton
    Friend WithEvents btn担当者会議 As TelmeVik.MyButton
    Friend WithEvents btn照会内容 As TelmeVik.MyButton
    Friend WithEvents btnモニタリング As TelmeVik.MyButton

End Class
