<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class My利用者_注意事項_行
    Inherits My記録系_行_基本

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
        Me.年月日 = New TelmeVik.MyDate
        Me.内容 = New TelmeVik.TransTextbox
        Me.Label1 = New System.Windows.Forms.Label
        Me.分類 = New TelmeVik.MyHistoryCombo
        Me.Label2 = New System.Windows.Forms.Label
        Me.利用者氏名 = New System.Windows.Forms.ComboBox
        Me.lbl行番号 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.rb重要度_低 = New System.Windows.Forms.RadioButton
        Me.rb重要度_中 = New System.Windows.Forms.RadioButton
        Me.rb重要度_高 = New System.Windows.Forms.RadioButton
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.報告者 = New TelmeVik.MyCombo職員情報
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        '年月日
        '
        Me.年月日._MyIsReadOnly = False
        Me.年月日._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.年月日._MyIsボタン表示 = True
        Me.年月日._My日付 = New Date(CType(0, Long))
        Me.年月日.BackColor = System.Drawing.Color.White
        Me.年月日.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.年月日.Location = New System.Drawing.Point(14, 43)
        Me.年月日.Name = "年月日"
        Me.年月日.Size = New System.Drawing.Size(126, 19)
        Me.年月日.TabIndex = 0
        '
        '内容
        '
        Me.内容._BackColor = System.Drawing.SystemColors.Window
        Me.内容._hasMaxHeight = False
        Me.内容._MyText = ""
        Me.内容._ReadOnly = False
        Me.内容.Location = New System.Drawing.Point(146, 29)
        Me.内容.MaxLength = 4000
        Me.内容.Name = "内容"
        Me.内容.Size = New System.Drawing.Size(343, 72)
        Me.内容.TabIndex = 124
        Me.内容.入力行数 = 2
        Me.内容.行数 = 5
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(4, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(29, 12)
        Me.Label1.TabIndex = 125
        Me.Label1.Text = "分類"
        '
        '分類
        '
        Me.分類._MyMax漢字文字数 = 0
        Me.分類._Myかな漢字モード = True
        Me.分類._Myかな漢字モード_半角カタカナ固定 = False
        Me.分類._Myツールチップ = Nothing
        Me.分類._Myデータ取得または設定 = ""
        Me.分類._Myヒストリ項目名 = Nothing
        Me.分類.BackColor = System.Drawing.Color.AliceBlue
        Me.分類.Location = New System.Drawing.Point(34, 3)
        Me.分類.Name = "分類"
        Me.分類.Size = New System.Drawing.Size(127, 20)
        Me.分類.TabIndex = 123
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(17, 65)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(41, 12)
        Me.Label2.TabIndex = 127
        Me.Label2.Text = "報告者"
        '
        '利用者氏名
        '
        Me.利用者氏名.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.利用者氏名.FormattingEnabled = True
        Me.利用者氏名.Location = New System.Drawing.Point(3, 3)
        Me.利用者氏名.Name = "利用者氏名"
        Me.利用者氏名.Size = New System.Drawing.Size(141, 20)
        Me.利用者氏名.TabIndex = 128
        '
        'lbl行番号
        '
        Me.lbl行番号.AutoSize = True
        Me.lbl行番号.Location = New System.Drawing.Point(439, 12)
        Me.lbl行番号.Name = "lbl行番号"
        Me.lbl行番号.Size = New System.Drawing.Size(41, 12)
        Me.lbl行番号.TabIndex = 129
        Me.lbl行番号.Text = "Label3"
        Me.lbl行番号.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(16, 30)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(41, 12)
        Me.Label3.TabIndex = 131
        Me.Label3.Text = "登録日"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.rb重要度_低)
        Me.GroupBox2.Controls.Add(Me.rb重要度_中)
        Me.GroupBox2.Controls.Add(Me.rb重要度_高)
        Me.GroupBox2.Location = New System.Drawing.Point(229, 1)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(168, 26)
        Me.GroupBox2.TabIndex = 355
        Me.GroupBox2.TabStop = False
        '
        'rb重要度_低
        '
        Me.rb重要度_低.AutoSize = True
        Me.rb重要度_低.Location = New System.Drawing.Point(114, 8)
        Me.rb重要度_低.Name = "rb重要度_低"
        Me.rb重要度_低.Size = New System.Drawing.Size(35, 16)
        Me.rb重要度_低.TabIndex = 2
        Me.rb重要度_低.TabStop = True
        Me.rb重要度_低.Tag = ""
        Me.rb重要度_低.Text = "低"
        Me.rb重要度_低.UseVisualStyleBackColor = True
        '
        'rb重要度_中
        '
        Me.rb重要度_中.AutoSize = True
        Me.rb重要度_中.Location = New System.Drawing.Point(61, 8)
        Me.rb重要度_中.Name = "rb重要度_中"
        Me.rb重要度_中.Size = New System.Drawing.Size(35, 16)
        Me.rb重要度_中.TabIndex = 1
        Me.rb重要度_中.TabStop = True
        Me.rb重要度_中.Tag = ""
        Me.rb重要度_中.Text = "中"
        Me.rb重要度_中.UseVisualStyleBackColor = True
        '
        'rb重要度_高
        '
        Me.rb重要度_高.AutoSize = True
        Me.rb重要度_高.Location = New System.Drawing.Point(8, 8)
        Me.rb重要度_高.Name = "rb重要度_高"
        Me.rb重要度_高.Size = New System.Drawing.Size(35, 16)
        Me.rb重要度_高.TabIndex = 0
        Me.rb重要度_高.TabStop = True
        Me.rb重要度_高.Tag = ""
        Me.rb重要度_高.Text = "高"
        Me.rb重要度_高.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Silver
        Me.Panel1.Location = New System.Drawing.Point(3, 112)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(486, 1)
        Me.Panel1.TabIndex = 356
        '
        '報告者
        '
        Me.報告者._Isリスト先頭に空行あり = True
        Me.報告者._Selected職員Key = ""
        Me.報告者._指定サービス種類 = 0
        Me.報告者._空行のキャプション = ""
        Me.報告者.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.報告者.FormattingEnabled = True
        Me.報告者.Location = New System.Drawing.Point(14, 80)
        Me.報告者.Name = "報告者"
        Me.報告者.Size = New System.Drawing.Size(121, 20)
        Me.報告者.TabIndex = 357
        '
        'My利用者_注意事項_行
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Controls.Add(Me.報告者)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.分類)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lbl行番号)
        Me.Controls.Add(Me.利用者氏名)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.内容)
        Me.Controls.Add(Me.年月日)
        Me.Name = "My利用者_注意事項_行"
        Me.Size = New System.Drawing.Size(496, 114)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents 年月日 As TelmeVik.MyDate
    Friend WithEvents 内容 As TelmeVik.TransTextbox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents 分類 As TelmeVik.MyHistoryCombo
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents 利用者氏名 As System.Windows.Forms.ComboBox
    Friend WithEvents lbl行番号 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents rb重要度_低 As System.Windows.Forms.RadioButton
    Friend WithEvents rb重要度_中 As System.Windows.Forms.RadioButton
    Friend WithEvents rb重要度_高 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents 報告者 As TelmeVik.MyCombo職員情報

End Class
