<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class My日常業務_報告連絡_行
    Inherits My記録系_行_基本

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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.年月日 = New TelmeVik.MyDate()
        Me.時刻 = New TelmeVik.MyTime()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.支援経過内容 = New TelmeVik.TransTextbox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.分類 = New TelmeVik.MyHistoryCombo()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.利用者氏名 = New System.Windows.Forms.ComboBox()
        Me.lbl行番号 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.rb利用者 = New System.Windows.Forms.RadioButton()
        Me.rb分類 = New System.Windows.Forms.RadioButton()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.MyToggleList1 = New TelmeVik.MyToggleList()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.txt利用者名_選択 = New System.Windows.Forms.TextBox()
        Me.報告者 = New TelmeVik.MyCombo職員情報()
        Me.cmbMyサービス種別 = New TelmeVik.Myサービス種別ComboBox()
        Me.lblサービス種類 = New System.Windows.Forms.Label()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        '年月日
        '
        Me.年月日._MyIsReadOnly = False
        Me.年月日._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.年月日._MyIsボタン表示 = True
        Me.年月日._My日付 = New Date(0L)
        Me.年月日.BackColor = System.Drawing.Color.White
        Me.年月日.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.年月日.Location = New System.Drawing.Point(13, 29)
        Me.年月日.Name = "年月日"
        Me.年月日.Size = New System.Drawing.Size(126, 19)
        Me.年月日.TabIndex = 0
        '
        '時刻
        '
        Me.時刻.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.時刻.Location = New System.Drawing.Point(42, 49)
        Me.時刻.Name = "時刻"
        Me.時刻.Size = New System.Drawing.Size(38, 19)
        Me.時刻.TabIndex = 1
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.Location = New System.Drawing.Point(13, 53)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(29, 12)
        Me.Label11.TabIndex = 119
        Me.Label11.Text = "時刻"
        '
        '支援経過内容
        '
        Me.支援経過内容._BackColor = System.Drawing.SystemColors.Window
        Me.支援経過内容._hasMaxHeight = False
        Me.支援経過内容._MyText = "あ"
        Me.支援経過内容._ReadOnly = False
        Me.支援経過内容.Location = New System.Drawing.Point(148, 58)
        Me.支援経過内容.MaxLength = 4000
        Me.支援経過内容.Name = "支援経過内容"
        Me.支援経過内容.Size = New System.Drawing.Size(343, 84)
        Me.支援経過内容.TabIndex = 124
        Me.支援経過内容.入力行数 = 2
        Me.支援経過内容.行数 = 6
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
        Me.分類._MyMax漢字文字数 = 15
        Me.分類._Myかな漢字モード = False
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
        Me.Label2.Location = New System.Drawing.Point(17, 108)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(41, 12)
        Me.Label2.TabIndex = 127
        Me.Label2.Text = "報告者"
        '
        '利用者氏名
        '
        Me.利用者氏名.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.利用者氏名.FormattingEnabled = True
        Me.利用者氏名.Location = New System.Drawing.Point(221, 3)
        Me.利用者氏名.Name = "利用者氏名"
        Me.利用者氏名.Size = New System.Drawing.Size(126, 20)
        Me.利用者氏名.TabIndex = 128
        Me.利用者氏名.Visible = False
        '
        'lbl行番号
        '
        Me.lbl行番号.AutoSize = True
        Me.lbl行番号.Location = New System.Drawing.Point(435, 10)
        Me.lbl行番号.Name = "lbl行番号"
        Me.lbl行番号.Size = New System.Drawing.Size(41, 12)
        Me.lbl行番号.TabIndex = 129
        Me.lbl行番号.Text = "Label3"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(167, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 12)
        Me.Label3.TabIndex = 131
        Me.Label3.Text = "利用者名"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.rb利用者)
        Me.GroupBox2.Controls.Add(Me.rb分類)
        Me.GroupBox2.Location = New System.Drawing.Point(14, 71)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(127, 34)
        Me.GroupBox2.TabIndex = 356
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "表示区分"
        '
        'rb利用者
        '
        Me.rb利用者.AutoSize = True
        Me.rb利用者.Location = New System.Drawing.Point(61, 12)
        Me.rb利用者.Name = "rb利用者"
        Me.rb利用者.Size = New System.Drawing.Size(59, 16)
        Me.rb利用者.TabIndex = 1
        Me.rb利用者.TabStop = True
        Me.rb利用者.Tag = ""
        Me.rb利用者.Text = "利用者"
        Me.rb利用者.UseVisualStyleBackColor = True
        '
        'rb分類
        '
        Me.rb分類.AutoSize = True
        Me.rb分類.Location = New System.Drawing.Point(9, 13)
        Me.rb分類.Name = "rb分類"
        Me.rb分類.Size = New System.Drawing.Size(47, 16)
        Me.rb分類.TabIndex = 0
        Me.rb分類.TabStop = True
        Me.rb分類.Tag = ""
        Me.rb分類.Text = "分類"
        Me.rb分類.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(81, 53)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(53, 12)
        Me.Label4.TabIndex = 357
        Me.Label4.Text = "文字色："
        '
        'MyToggleList1
        '
        Me.MyToggleList1._ComboSelect表示 = False
        Me.MyToggleList1._ItemList = New String() {"黒", "青", "緑", "赤"}
        Me.MyToggleList1._ツールチップ内容 = "文字色"
        Me.MyToggleList1.Location = New System.Drawing.Point(129, 52)
        Me.MyToggleList1.Name = "MyToggleList1"
        Me.MyToggleList1.Size = New System.Drawing.Size(14, 13)
        Me.MyToggleList1.TabIndex = 359
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Silver
        Me.Panel1.Location = New System.Drawing.Point(3, 151)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(486, 1)
        Me.Panel1.TabIndex = 360
        '
        'txt利用者名_選択
        '
        Me.txt利用者名_選択.BackColor = System.Drawing.Color.White
        Me.txt利用者名_選択.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt利用者名_選択.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt利用者名_選択.ForeColor = System.Drawing.Color.Red
        Me.txt利用者名_選択.Location = New System.Drawing.Point(222, 3)
        Me.txt利用者名_選択.Name = "txt利用者名_選択"
        Me.txt利用者名_選択.ReadOnly = True
        Me.txt利用者名_選択.Size = New System.Drawing.Size(207, 20)
        Me.txt利用者名_選択.TabIndex = 361
        '
        '報告者
        '
        Me.報告者._Isリスト先頭に空行あり = True
        Me.報告者._Selected職員Key = ""
        Me.報告者._指定サービス種類 = 0
        Me.報告者._空行のキャプション = ""
        Me.報告者.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.報告者.FormattingEnabled = True
        Me.報告者.Location = New System.Drawing.Point(13, 123)
        Me.報告者.Name = "報告者"
        Me.報告者.Size = New System.Drawing.Size(121, 20)
        Me.報告者.TabIndex = 362
        '
        'cmbMyサービス種別
        '
        Me.cmbMyサービス種別._Selectedbyサービス種別番号 = ""
        Me.cmbMyサービス種別.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMyサービス種別.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbMyサービス種別.FormattingEnabled = True
        Me.cmbMyサービス種別.Location = New System.Drawing.Point(260, 32)
        Me.cmbMyサービス種別.Name = "cmbMyサービス種別"
        Me.cmbMyサービス種別.Size = New System.Drawing.Size(229, 20)
        Me.cmbMyサービス種別.TabIndex = 409
        '
        'lblサービス種類
        '
        Me.lblサービス種類.AutoSize = True
        Me.lblサービス種類.Location = New System.Drawing.Point(177, 35)
        Me.lblサービス種類.Name = "lblサービス種類"
        Me.lblサービス種類.Size = New System.Drawing.Size(77, 12)
        Me.lblサービス種類.TabIndex = 408
        Me.lblサービス種類.Text = "サービス種類"
        '
        'My日常業務_報告連絡_行
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Controls.Add(Me.cmbMyサービス種別)
        Me.Controls.Add(Me.lblサービス種類)
        Me.Controls.Add(Me.報告者)
        Me.Controls.Add(Me.txt利用者名_選択)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.MyToggleList1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lbl行番号)
        Me.Controls.Add(Me.利用者氏名)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.支援経過内容)
        Me.Controls.Add(Me.分類)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.時刻)
        Me.Controls.Add(Me.年月日)
        Me.Name = "My日常業務_報告連絡_行"
        Me.Size = New System.Drawing.Size(496, 153)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents 年月日 As TelmeVik.MyDate
    Friend WithEvents 時刻 As TelmeVik.MyTime
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents 支援経過内容 As TelmeVik.TransTextbox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents 分類 As TelmeVik.MyHistoryCombo
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents 利用者氏名 As System.Windows.Forms.ComboBox
    Friend WithEvents lbl行番号 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents rb利用者 As System.Windows.Forms.RadioButton
    Friend WithEvents rb分類 As System.Windows.Forms.RadioButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents MyToggleList1 As TelmeVik.MyToggleList
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents txt利用者名_選択 As System.Windows.Forms.TextBox
    Friend WithEvents 報告者 As TelmeVik.MyCombo職員情報
    Friend WithEvents cmbMyサービス種別 As TelmeVik.Myサービス種別ComboBox
    Friend WithEvents lblサービス種類 As System.Windows.Forms.Label

End Class
