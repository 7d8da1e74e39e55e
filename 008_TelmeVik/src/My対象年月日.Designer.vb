<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class My対象年月日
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.MyBtn今日へ = New TelmeVik.MyImageボタン
        Me.MyBtn翌日へ = New TelmeVik.MyImageボタン
        Me.MyBtn前日へ = New TelmeVik.MyImageボタン
        Me.date対象年月日 = New TelmeVik.MyDate
        Me.lbl対象日 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'MyBtn今日へ
        '
        Me.MyBtn今日へ._MyIs選択状態 = False
        Me.MyBtn今日へ._MyToolTip = "本日へ移動"
        Me.MyBtn今日へ._Myイメージ_クリック = My.Resources.Resources.today_click
        Me.MyBtn今日へ._Myイメージ_フォーカス = My.Resources.Resources.today_mo
        Me.MyBtn今日へ._Myイメージ_無効 = My.Resources.Resources.today
        Me.MyBtn今日へ._Myイメージ_通常 = My.Resources.Resources.today
        Me.MyBtn今日へ._Myイメージ_選択 = My.Resources.Resources.today_click
        Me.MyBtn今日へ._Myボタンタイプ = TelmeVik.en.ButtonType.コマンド_ボタン動作
        Me.MyBtn今日へ._Myボタン現在状態 = TelmeVik.en.ボタン_表示状態.通常
        Me.MyBtn今日へ._My文字列 = Nothing
        Me.MyBtn今日へ.Location = New System.Drawing.Point(208, 2)
        Me.MyBtn今日へ.Name = "MyBtn今日へ"
        Me.MyBtn今日へ.Size = New System.Drawing.Size(61, 17)
        Me.MyBtn今日へ.TabIndex = 1
        '
        'MyBtn翌日へ
        '
        Me.MyBtn翌日へ._MyIs選択状態 = False
        Me.MyBtn翌日へ._MyToolTip = "翌日へ移動"
        Me.MyBtn翌日へ._Myイメージ_クリック = My.Resources.Resources.susumu_click
        Me.MyBtn翌日へ._Myイメージ_フォーカス = My.Resources.Resources.susumu_mo
        Me.MyBtn翌日へ._Myイメージ_無効 = My.Resources.Resources.susumu
        Me.MyBtn翌日へ._Myイメージ_通常 = My.Resources.Resources.susumu
        Me.MyBtn翌日へ._Myイメージ_選択 = My.Resources.Resources.susumu_click
        Me.MyBtn翌日へ._Myボタンタイプ = TelmeVik.en.ButtonType.コマンド_ボタン動作
        Me.MyBtn翌日へ._Myボタン現在状態 = TelmeVik.en.ボタン_表示状態.通常
        Me.MyBtn翌日へ._My文字列 = Nothing
        Me.MyBtn翌日へ.Location = New System.Drawing.Point(274, 2)
        Me.MyBtn翌日へ.Name = "MyBtn翌日へ"
        Me.MyBtn翌日へ.Size = New System.Drawing.Size(23, 16)
        Me.MyBtn翌日へ.TabIndex = 3
        '
        'MyBtn前日へ
        '
        Me.MyBtn前日へ._MyIs選択状態 = False
        Me.MyBtn前日へ._MyToolTip = "前日へ移動"
        Me.MyBtn前日へ._Myイメージ_クリック = My.Resources.Resources.modoru_click
        Me.MyBtn前日へ._Myイメージ_フォーカス = My.Resources.Resources.modoru_mo
        Me.MyBtn前日へ._Myイメージ_無効 = My.Resources.Resources.modoru
        Me.MyBtn前日へ._Myイメージ_通常 = My.Resources.Resources.modoru
        Me.MyBtn前日へ._Myイメージ_選択 = My.Resources.Resources.modoru_click
        Me.MyBtn前日へ._Myボタンタイプ = TelmeVik.en.ButtonType.コマンド_ボタン動作
        Me.MyBtn前日へ._Myボタン現在状態 = TelmeVik.en.ボタン_表示状態.通常
        Me.MyBtn前日へ._My文字列 = Nothing
        Me.MyBtn前日へ.Location = New System.Drawing.Point(180, 2)
        Me.MyBtn前日へ.Name = "MyBtn前日へ"
        Me.MyBtn前日へ.Size = New System.Drawing.Size(23, 16)
        Me.MyBtn前日へ.TabIndex = 2
        '
        'date対象年月日
        '
        Me.date対象年月日._MyIsReadOnly = False
        Me.date対象年月日._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.date対象年月日._MyIsボタン表示 = True
        Me.date対象年月日._My日付 = New Date(CType(0, Long))
        Me.date対象年月日.BackColor = System.Drawing.Color.White
        Me.date対象年月日.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.date対象年月日.Location = New System.Drawing.Point(45, 0)
        Me.date対象年月日.Name = "date対象年月日"
        Me.date対象年月日.Size = New System.Drawing.Size(128, 19)
        Me.date対象年月日.TabIndex = 0
        Me.date対象年月日.Tag = ""
        '
        'lbl対象日
        '
        Me.lbl対象日.AutoSize = True
        Me.lbl対象日.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.lbl対象日.Location = New System.Drawing.Point(0, 4)
        Me.lbl対象日.Name = "lbl対象日"
        Me.lbl対象日.Size = New System.Drawing.Size(41, 12)
        Me.lbl対象日.TabIndex = 642
        Me.lbl対象日.Text = "対象日"
        '
        'My対象年月日
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Controls.Add(Me.MyBtn今日へ)
        Me.Controls.Add(Me.MyBtn翌日へ)
        Me.Controls.Add(Me.MyBtn前日へ)
        Me.Controls.Add(Me.date対象年月日)
        Me.Controls.Add(Me.lbl対象日)
        Me.Name = "My対象年月日"
        Me.Size = New System.Drawing.Size(300, 21)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MyBtn今日へ As TelmeVik.MyImageボタン
    Friend WithEvents MyBtn翌日へ As TelmeVik.MyImageボタン
    Friend WithEvents MyBtn前日へ As TelmeVik.MyImageボタン
    Friend WithEvents date対象年月日 As TelmeVik.MyDate
    Friend WithEvents lbl対象日 As System.Windows.Forms.Label
End Class
