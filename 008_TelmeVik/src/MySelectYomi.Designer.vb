<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MySelectYomi
    Inherits System.Windows.Forms.UserControl

    'UserControl はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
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
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.MyButton11 = New TelmeVik.MyButton
        Me.MyButton10 = New TelmeVik.MyButton
        Me.MyButton9 = New TelmeVik.MyButton
        Me.MyButton8 = New TelmeVik.MyButton
        Me.MyButton7 = New TelmeVik.MyButton
        Me.MyButton6 = New TelmeVik.MyButton
        Me.MyButton5 = New TelmeVik.MyButton
        Me.MyButton4 = New TelmeVik.MyButton
        Me.MyButton3 = New TelmeVik.MyButton
        Me.MyButton2 = New TelmeVik.MyButton
        Me.MyButton1 = New TelmeVik.MyButton
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.Controls.Add(Me.MyButton11)
        Me.Panel1.Controls.Add(Me.MyButton10)
        Me.Panel1.Controls.Add(Me.MyButton9)
        Me.Panel1.Controls.Add(Me.MyButton8)
        Me.Panel1.Controls.Add(Me.MyButton7)
        Me.Panel1.Controls.Add(Me.MyButton6)
        Me.Panel1.Controls.Add(Me.MyButton5)
        Me.Panel1.Controls.Add(Me.MyButton4)
        Me.Panel1.Controls.Add(Me.MyButton3)
        Me.Panel1.Controls.Add(Me.MyButton2)
        Me.Panel1.Controls.Add(Me.MyButton1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(223, 19)
        Me.Panel1.TabIndex = 7
        '
        'MyButton11
        '
        Me.MyButton11._MyIs選択状態 = False
        Me.MyButton11._Myツールチップ = Nothing
        Me.MyButton11._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton11._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton11._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.MyButton11._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.MyButton11._Myボタンタイプ = TelmeVik.en.ButtonType.選択固定_ボタン動作
        Me.MyButton11._My文字列 = "わ"
        Me.MyButton11._My文字列フォント = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MyButton11._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.MyButton11._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton11._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton11._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.MyButton11._My無効_表面色 = System.Drawing.Color.White
        Me.MyButton11._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(134, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(134, Byte), Integer))
        Me.MyButton11._My通常_左上枠色 = System.Drawing.Color.Gainsboro
        Me.MyButton11._My通常_文字色 = System.Drawing.Color.Black
        Me.MyButton11._My通常_表面色 = System.Drawing.Color.Gainsboro
        Me.MyButton11._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.MyButton11._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(90, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.MyButton11._My選択中_文字色 = System.Drawing.Color.White
        Me.MyButton11._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.MyButton11.Location = New System.Drawing.Point(204, 1)
        Me.MyButton11.Name = "MyButton11"
        Me.MyButton11.Size = New System.Drawing.Size(17, 17)
        Me.MyButton11.TabIndex = 17
        '
        'MyButton10
        '
        Me.MyButton10._MyIs選択状態 = False
        Me.MyButton10._Myツールチップ = Nothing
        Me.MyButton10._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton10._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton10._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.MyButton10._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.MyButton10._Myボタンタイプ = TelmeVik.en.ButtonType.選択固定_ボタン動作
        Me.MyButton10._My文字列 = "ら"
        Me.MyButton10._My文字列フォント = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MyButton10._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.MyButton10._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton10._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton10._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.MyButton10._My無効_表面色 = System.Drawing.Color.White
        Me.MyButton10._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(134, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(134, Byte), Integer))
        Me.MyButton10._My通常_左上枠色 = System.Drawing.Color.Gainsboro
        Me.MyButton10._My通常_文字色 = System.Drawing.Color.Black
        Me.MyButton10._My通常_表面色 = System.Drawing.Color.Gainsboro
        Me.MyButton10._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.MyButton10._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(90, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.MyButton10._My選択中_文字色 = System.Drawing.Color.White
        Me.MyButton10._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.MyButton10.Location = New System.Drawing.Point(186, 1)
        Me.MyButton10.Name = "MyButton10"
        Me.MyButton10.Size = New System.Drawing.Size(17, 17)
        Me.MyButton10.TabIndex = 16
        '
        'MyButton9
        '
        Me.MyButton9._MyIs選択状態 = False
        Me.MyButton9._Myツールチップ = Nothing
        Me.MyButton9._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton9._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton9._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.MyButton9._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.MyButton9._Myボタンタイプ = TelmeVik.en.ButtonType.選択固定_ボタン動作
        Me.MyButton9._My文字列 = "や"
        Me.MyButton9._My文字列フォント = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MyButton9._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.MyButton9._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton9._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton9._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.MyButton9._My無効_表面色 = System.Drawing.Color.White
        Me.MyButton9._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(134, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(134, Byte), Integer))
        Me.MyButton9._My通常_左上枠色 = System.Drawing.Color.Gainsboro
        Me.MyButton9._My通常_文字色 = System.Drawing.Color.Black
        Me.MyButton9._My通常_表面色 = System.Drawing.Color.Gainsboro
        Me.MyButton9._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.MyButton9._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(90, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.MyButton9._My選択中_文字色 = System.Drawing.Color.White
        Me.MyButton9._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.MyButton9.Location = New System.Drawing.Point(168, 1)
        Me.MyButton9.Name = "MyButton9"
        Me.MyButton9.Size = New System.Drawing.Size(17, 17)
        Me.MyButton9.TabIndex = 15
        '
        'MyButton8
        '
        Me.MyButton8._MyIs選択状態 = False
        Me.MyButton8._Myツールチップ = Nothing
        Me.MyButton8._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton8._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton8._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.MyButton8._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.MyButton8._Myボタンタイプ = TelmeVik.en.ButtonType.選択固定_ボタン動作
        Me.MyButton8._My文字列 = "ま"
        Me.MyButton8._My文字列フォント = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MyButton8._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.MyButton8._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton8._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton8._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.MyButton8._My無効_表面色 = System.Drawing.Color.White
        Me.MyButton8._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(134, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(134, Byte), Integer))
        Me.MyButton8._My通常_左上枠色 = System.Drawing.Color.Gainsboro
        Me.MyButton8._My通常_文字色 = System.Drawing.Color.Black
        Me.MyButton8._My通常_表面色 = System.Drawing.Color.Gainsboro
        Me.MyButton8._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.MyButton8._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(90, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.MyButton8._My選択中_文字色 = System.Drawing.Color.White
        Me.MyButton8._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.MyButton8.Location = New System.Drawing.Point(150, 1)
        Me.MyButton8.Name = "MyButton8"
        Me.MyButton8.Size = New System.Drawing.Size(17, 17)
        Me.MyButton8.TabIndex = 14
        '
        'MyButton7
        '
        Me.MyButton7._MyIs選択状態 = False
        Me.MyButton7._Myツールチップ = Nothing
        Me.MyButton7._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton7._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton7._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.MyButton7._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.MyButton7._Myボタンタイプ = TelmeVik.en.ButtonType.選択固定_ボタン動作
        Me.MyButton7._My文字列 = "は"
        Me.MyButton7._My文字列フォント = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MyButton7._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.MyButton7._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton7._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton7._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.MyButton7._My無効_表面色 = System.Drawing.Color.White
        Me.MyButton7._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(134, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(134, Byte), Integer))
        Me.MyButton7._My通常_左上枠色 = System.Drawing.Color.Gainsboro
        Me.MyButton7._My通常_文字色 = System.Drawing.Color.Black
        Me.MyButton7._My通常_表面色 = System.Drawing.Color.Gainsboro
        Me.MyButton7._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.MyButton7._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(90, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.MyButton7._My選択中_文字色 = System.Drawing.Color.White
        Me.MyButton7._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.MyButton7.Location = New System.Drawing.Point(132, 1)
        Me.MyButton7.Name = "MyButton7"
        Me.MyButton7.Size = New System.Drawing.Size(17, 17)
        Me.MyButton7.TabIndex = 13
        '
        'MyButton6
        '
        Me.MyButton6._MyIs選択状態 = False
        Me.MyButton6._Myツールチップ = Nothing
        Me.MyButton6._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton6._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton6._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.MyButton6._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.MyButton6._Myボタンタイプ = TelmeVik.en.ButtonType.選択固定_ボタン動作
        Me.MyButton6._My文字列 = "な"
        Me.MyButton6._My文字列フォント = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MyButton6._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.MyButton6._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton6._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton6._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.MyButton6._My無効_表面色 = System.Drawing.Color.White
        Me.MyButton6._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(134, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(134, Byte), Integer))
        Me.MyButton6._My通常_左上枠色 = System.Drawing.Color.Gainsboro
        Me.MyButton6._My通常_文字色 = System.Drawing.Color.Black
        Me.MyButton6._My通常_表面色 = System.Drawing.Color.Gainsboro
        Me.MyButton6._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.MyButton6._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(90, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.MyButton6._My選択中_文字色 = System.Drawing.Color.White
        Me.MyButton6._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.MyButton6.Location = New System.Drawing.Point(114, 1)
        Me.MyButton6.Name = "MyButton6"
        Me.MyButton6.Size = New System.Drawing.Size(17, 17)
        Me.MyButton6.TabIndex = 12
        '
        'MyButton5
        '
        Me.MyButton5._MyIs選択状態 = False
        Me.MyButton5._Myツールチップ = Nothing
        Me.MyButton5._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton5._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton5._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.MyButton5._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.MyButton5._Myボタンタイプ = TelmeVik.en.ButtonType.選択固定_ボタン動作
        Me.MyButton5._My文字列 = "た"
        Me.MyButton5._My文字列フォント = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MyButton5._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.MyButton5._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton5._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton5._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.MyButton5._My無効_表面色 = System.Drawing.Color.White
        Me.MyButton5._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(134, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(134, Byte), Integer))
        Me.MyButton5._My通常_左上枠色 = System.Drawing.Color.Gainsboro
        Me.MyButton5._My通常_文字色 = System.Drawing.Color.Black
        Me.MyButton5._My通常_表面色 = System.Drawing.Color.Gainsboro
        Me.MyButton5._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.MyButton5._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(90, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.MyButton5._My選択中_文字色 = System.Drawing.Color.White
        Me.MyButton5._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.MyButton5.Location = New System.Drawing.Point(96, 1)
        Me.MyButton5.Name = "MyButton5"
        Me.MyButton5.Size = New System.Drawing.Size(17, 17)
        Me.MyButton5.TabIndex = 11
        '
        'MyButton4
        '
        Me.MyButton4._MyIs選択状態 = False
        Me.MyButton4._Myツールチップ = Nothing
        Me.MyButton4._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton4._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton4._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.MyButton4._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.MyButton4._Myボタンタイプ = TelmeVik.en.ButtonType.選択固定_ボタン動作
        Me.MyButton4._My文字列 = "さ"
        Me.MyButton4._My文字列フォント = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MyButton4._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.MyButton4._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton4._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton4._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.MyButton4._My無効_表面色 = System.Drawing.Color.White
        Me.MyButton4._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(134, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(134, Byte), Integer))
        Me.MyButton4._My通常_左上枠色 = System.Drawing.Color.Gainsboro
        Me.MyButton4._My通常_文字色 = System.Drawing.Color.Black
        Me.MyButton4._My通常_表面色 = System.Drawing.Color.Gainsboro
        Me.MyButton4._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.MyButton4._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(90, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.MyButton4._My選択中_文字色 = System.Drawing.Color.White
        Me.MyButton4._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.MyButton4.Location = New System.Drawing.Point(78, 1)
        Me.MyButton4.Name = "MyButton4"
        Me.MyButton4.Size = New System.Drawing.Size(17, 17)
        Me.MyButton4.TabIndex = 10
        '
        'MyButton3
        '
        Me.MyButton3._MyIs選択状態 = False
        Me.MyButton3._Myツールチップ = Nothing
        Me.MyButton3._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton3._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton3._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.MyButton3._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.MyButton3._Myボタンタイプ = TelmeVik.en.ButtonType.選択固定_ボタン動作
        Me.MyButton3._My文字列 = "か"
        Me.MyButton3._My文字列フォント = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MyButton3._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.MyButton3._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton3._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton3._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.MyButton3._My無効_表面色 = System.Drawing.Color.White
        Me.MyButton3._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(134, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(134, Byte), Integer))
        Me.MyButton3._My通常_左上枠色 = System.Drawing.Color.Gainsboro
        Me.MyButton3._My通常_文字色 = System.Drawing.Color.Black
        Me.MyButton3._My通常_表面色 = System.Drawing.Color.Gainsboro
        Me.MyButton3._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.MyButton3._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(90, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.MyButton3._My選択中_文字色 = System.Drawing.Color.White
        Me.MyButton3._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.MyButton3.Location = New System.Drawing.Point(60, 1)
        Me.MyButton3.Name = "MyButton3"
        Me.MyButton3.Size = New System.Drawing.Size(17, 17)
        Me.MyButton3.TabIndex = 9
        '
        'MyButton2
        '
        Me.MyButton2._MyIs選択状態 = False
        Me.MyButton2._Myツールチップ = Nothing
        Me.MyButton2._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton2._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton2._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.MyButton2._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.MyButton2._Myボタンタイプ = TelmeVik.en.ButtonType.選択固定_ボタン動作
        Me.MyButton2._My文字列 = "あ"
        Me.MyButton2._My文字列フォント = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MyButton2._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.MyButton2._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton2._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton2._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.MyButton2._My無効_表面色 = System.Drawing.Color.White
        Me.MyButton2._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(134, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(134, Byte), Integer))
        Me.MyButton2._My通常_左上枠色 = System.Drawing.Color.Gainsboro
        Me.MyButton2._My通常_文字色 = System.Drawing.Color.Black
        Me.MyButton2._My通常_表面色 = System.Drawing.Color.Gainsboro
        Me.MyButton2._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.MyButton2._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(90, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.MyButton2._My選択中_文字色 = System.Drawing.Color.White
        Me.MyButton2._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.MyButton2.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MyButton2.Location = New System.Drawing.Point(42, 1)
        Me.MyButton2.Name = "MyButton2"
        Me.MyButton2.Size = New System.Drawing.Size(17, 17)
        Me.MyButton2.TabIndex = 8
        '
        'MyButton1
        '
        Me.MyButton1._MyIs選択状態 = False
        Me.MyButton1._Myツールチップ = Nothing
        Me.MyButton1._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton1._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton1._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.MyButton1._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.MyButton1._Myボタンタイプ = TelmeVik.en.ButtonType.選択固定_ボタン動作
        Me.MyButton1._My文字列 = "全体"
        Me.MyButton1._My文字列フォント = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MyButton1._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.MyButton1._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton1._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton1._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.MyButton1._My無効_表面色 = System.Drawing.Color.White
        Me.MyButton1._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(134, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(134, Byte), Integer))
        Me.MyButton1._My通常_左上枠色 = System.Drawing.Color.Gainsboro
        Me.MyButton1._My通常_文字色 = System.Drawing.Color.Black
        Me.MyButton1._My通常_表面色 = System.Drawing.Color.Gainsboro
        Me.MyButton1._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.MyButton1._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(90, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.MyButton1._My選択中_文字色 = System.Drawing.Color.White
        Me.MyButton1._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.MyButton1.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MyButton1.Location = New System.Drawing.Point(1, 1)
        Me.MyButton1.Name = "MyButton1"
        Me.MyButton1.Size = New System.Drawing.Size(40, 17)
        Me.MyButton1.TabIndex = 7
        '
        'MySelectYomi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Panel1)
        Me.Name = "MySelectYomi"
        Me.Size = New System.Drawing.Size(223, 19)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents MyButton7 As TelmeVik.MyButton
    Friend WithEvents MyButton6 As TelmeVik.MyButton
    Friend WithEvents MyButton5 As TelmeVik.MyButton
    Friend WithEvents MyButton4 As TelmeVik.MyButton
    Friend WithEvents MyButton3 As TelmeVik.MyButton
    Friend WithEvents MyButton2 As TelmeVik.MyButton
    Friend WithEvents MyButton1 As TelmeVik.MyButton
    Friend WithEvents MyButton11 As TelmeVik.MyButton
    Friend WithEvents MyButton10 As TelmeVik.MyButton
    Friend WithEvents MyButton9 As TelmeVik.MyButton
    Friend WithEvents MyButton8 As TelmeVik.MyButton

End Class
