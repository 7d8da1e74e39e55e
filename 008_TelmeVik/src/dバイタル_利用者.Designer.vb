<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dバイタル_利用者
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするのに使用しています。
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.btn削除 = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.grpバイタル情報 = New System.Windows.Forms.GroupBox()
        Me.cmb体重_小数点第一位 = New System.Windows.Forms.ComboBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.cmb体重 = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmb酸素 = New System.Windows.Forms.ComboBox()
        Me.cmb体温 = New System.Windows.Forms.ComboBox()
        Me.cmb血圧_低 = New System.Windows.Forms.ComboBox()
        Me.cmb血圧_高 = New System.Windows.Forms.ComboBox()
        Me.cmb呼吸 = New System.Windows.Forms.ComboBox()
        Me.cmb脈拍 = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.histコメント = New MyHistoryCombo()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lbl記録日時 = New System.Windows.Forms.Label()
        Me.lbl利用者名 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lbl性別と年齢 = New System.Windows.Forms.Label()
        Me.grp記録日時 = New System.Windows.Forms.GroupBox()
        Me.MyCombo職員情報1 = New MyCombo職員情報()
        Me.time記録日時 = New MyTime()
        Me.date記録日時 = New MyDate()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.grp関連情報への登録 = New System.Windows.Forms.GroupBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.chk連絡メールで通知 = New System.Windows.Forms.CheckBox()
        Me.cmb連絡メール_グループ = New System.Windows.Forms.ComboBox()
        Me.txt内容 = New System.Windows.Forms.TextBox()
        Me.btnバイタル入力内容複写 = New System.Windows.Forms.Button()
        Me.chk注意事項にも反映 = New System.Windows.Forms.CheckBox()
        Me.chk経過記録にも反映 = New System.Windows.Forms.CheckBox()
        Me.lblエラーメッセージ = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.grpバイタル情報.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.grp記録日時.SuspendLayout()
        Me.grp関連情報への登録.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 46.72489!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 53.27511!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 82.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.btn削除, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(252, 685)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(235, 27)
        Me.TableLayoutPanel1.TabIndex = 2
        '
        'btn削除
        '
        Me.btn削除.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btn削除.Location = New System.Drawing.Point(7, 3)
        Me.btn削除.Name = "btn削除"
        Me.btn削除.Size = New System.Drawing.Size(56, 21)
        Me.btn削除.TabIndex = 0
        Me.btn削除.Text = "削除"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(160, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 21)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "キャンセル"
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(79, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(64, 21)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(45, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(35, 12)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "脈拍："
        '
        'grpバイタル情報
        '
        Me.grpバイタル情報.Controls.Add(Me.cmb体重_小数点第一位)
        Me.grpバイタル情報.Controls.Add(Me.Label18)
        Me.grpバイタル情報.Controls.Add(Me.cmb体重)
        Me.grpバイタル情報.Controls.Add(Me.Label2)
        Me.grpバイタル情報.Controls.Add(Me.Label17)
        Me.grpバイタル情報.Controls.Add(Me.Label15)
        Me.grpバイタル情報.Controls.Add(Me.Label3)
        Me.grpバイタル情報.Controls.Add(Me.cmb酸素)
        Me.grpバイタル情報.Controls.Add(Me.cmb体温)
        Me.grpバイタル情報.Controls.Add(Me.cmb血圧_低)
        Me.grpバイタル情報.Controls.Add(Me.cmb血圧_高)
        Me.grpバイタル情報.Controls.Add(Me.cmb呼吸)
        Me.grpバイタル情報.Controls.Add(Me.cmb脈拍)
        Me.grpバイタル情報.Controls.Add(Me.Label14)
        Me.grpバイタル情報.Controls.Add(Me.Label13)
        Me.grpバイタル情報.Controls.Add(Me.Label12)
        Me.grpバイタル情報.Controls.Add(Me.Label11)
        Me.grpバイタル情報.Controls.Add(Me.Label10)
        Me.grpバイタル情報.Controls.Add(Me.Label9)
        Me.grpバイタル情報.Controls.Add(Me.histコメント)
        Me.grpバイタル情報.Controls.Add(Me.Label8)
        Me.grpバイタル情報.Controls.Add(Me.Label7)
        Me.grpバイタル情報.Controls.Add(Me.Label6)
        Me.grpバイタル情報.Controls.Add(Me.Label5)
        Me.grpバイタル情報.Controls.Add(Me.Label4)
        Me.grpバイタル情報.Controls.Add(Me.Label1)
        Me.grpバイタル情報.Location = New System.Drawing.Point(12, 119)
        Me.grpバイタル情報.Name = "grpバイタル情報"
        Me.grpバイタル情報.Size = New System.Drawing.Size(472, 235)
        Me.grpバイタル情報.TabIndex = 1
        Me.grpバイタル情報.TabStop = False
        Me.grpバイタル情報.Text = "バイタル情報"
        '
        'cmb体重_小数点第一位
        '
        Me.cmb体重_小数点第一位.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb体重_小数点第一位.FormattingEnabled = True
        Me.cmb体重_小数点第一位.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb体重_小数点第一位.Location = New System.Drawing.Point(183, 200)
        Me.cmb体重_小数点第一位.MaxLength = 1
        Me.cmb体重_小数点第一位.Name = "cmb体重_小数点第一位"
        Me.cmb体重_小数点第一位.Size = New System.Drawing.Size(34, 23)
        Me.cmb体重_小数点第一位.TabIndex = 373
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(173, 211)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(13, 12)
        Me.Label18.TabIndex = 372
        Me.Label18.Text = "．"
        '
        'cmb体重
        '
        Me.cmb体重.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb体重.FormattingEnabled = True
        Me.cmb体重.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb体重.Location = New System.Drawing.Point(118, 200)
        Me.cmb体重.MaxLength = 3
        Me.cmb体重.Name = "cmb体重"
        Me.cmb体重.Size = New System.Drawing.Size(53, 23)
        Me.cmb体重.TabIndex = 370
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(220, 209)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(18, 12)
        Me.Label2.TabIndex = 371
        Me.Label2.Text = "Kg"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(45, 203)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(35, 12)
        Me.Label17.TabIndex = 369
        Me.Label17.Text = "体重："
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(194, 62)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(35, 12)
        Me.Label15.TabIndex = 368
        Me.Label15.Text = "回/分"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(194, 35)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(35, 12)
        Me.Label3.TabIndex = 367
        Me.Label3.Text = "回/分"
        '
        'cmb酸素
        '
        Me.cmb酸素.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb酸素.FormattingEnabled = True
        Me.cmb酸素.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb酸素.Location = New System.Drawing.Point(118, 138)
        Me.cmb酸素.MaxLength = 3
        Me.cmb酸素.Name = "cmb酸素"
        Me.cmb酸素.Size = New System.Drawing.Size(70, 23)
        Me.cmb酸素.TabIndex = 5
        '
        'cmb体温
        '
        Me.cmb体温.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb体温.FormattingEnabled = True
        Me.cmb体温.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb体温.Location = New System.Drawing.Point(118, 110)
        Me.cmb体温.MaxLength = 4
        Me.cmb体温.Name = "cmb体温"
        Me.cmb体温.Size = New System.Drawing.Size(70, 23)
        Me.cmb体温.TabIndex = 4
        '
        'cmb血圧_低
        '
        Me.cmb血圧_低.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb血圧_低.FormattingEnabled = True
        Me.cmb血圧_低.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb血圧_低.Location = New System.Drawing.Point(279, 82)
        Me.cmb血圧_低.MaxLength = 3
        Me.cmb血圧_低.Name = "cmb血圧_低"
        Me.cmb血圧_低.Size = New System.Drawing.Size(70, 23)
        Me.cmb血圧_低.TabIndex = 3
        '
        'cmb血圧_高
        '
        Me.cmb血圧_高.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb血圧_高.FormattingEnabled = True
        Me.cmb血圧_高.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb血圧_高.Location = New System.Drawing.Point(138, 82)
        Me.cmb血圧_高.MaxLength = 3
        Me.cmb血圧_高.Name = "cmb血圧_高"
        Me.cmb血圧_高.Size = New System.Drawing.Size(70, 23)
        Me.cmb血圧_高.TabIndex = 2
        '
        'cmb呼吸
        '
        Me.cmb呼吸.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb呼吸.FormattingEnabled = True
        Me.cmb呼吸.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb呼吸.Location = New System.Drawing.Point(118, 56)
        Me.cmb呼吸.MaxLength = 3
        Me.cmb呼吸.Name = "cmb呼吸"
        Me.cmb呼吸.Size = New System.Drawing.Size(70, 23)
        Me.cmb呼吸.TabIndex = 1
        '
        'cmb脈拍
        '
        Me.cmb脈拍.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb脈拍.FormattingEnabled = True
        Me.cmb脈拍.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb脈拍.Location = New System.Drawing.Point(118, 29)
        Me.cmb脈拍.MaxLength = 3
        Me.cmb脈拍.Name = "cmb脈拍"
        Me.cmb脈拍.Size = New System.Drawing.Size(70, 23)
        Me.cmb脈拍.TabIndex = 0
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(192, 144)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(17, 12)
        Me.Label14.TabIndex = 366
        Me.Label14.Text = "％"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(210, 85)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(37, 12)
        Me.Label13.TabIndex = 365
        Me.Label13.Text = "mmHg"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(352, 85)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(37, 12)
        Me.Label12.TabIndex = 364
        Me.Label12.Text = "mmHg"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(192, 118)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(17, 12)
        Me.Label11.TabIndex = 363
        Me.Label11.Text = "℃"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(257, 85)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(23, 12)
        Me.Label10.TabIndex = 362
        Me.Label10.Text = "低："
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(115, 85)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(23, 12)
        Me.Label9.TabIndex = 361
        Me.Label9.Text = "高："
        '
        'histコメント
        '
        Me.histコメント._MyMax漢字文字数 = 20
        Me.histコメント._Myかな漢字モード = True
        Me.histコメント._Myかな漢字モード_半角カタカナ固定 = False
        Me.histコメント._Myツールチップ = Nothing
        Me.histコメント._Myデータ取得または設定 = ""
        Me.histコメント._Myヒストリ項目名 = "バイタル管理_コメント"
        Me.histコメント.BackColor = System.Drawing.Color.White
        Me.histコメント.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.histコメント.Location = New System.Drawing.Point(118, 169)
        Me.histコメント.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.histコメント.Name = "histコメント"
        Me.histコメント.Size = New System.Drawing.Size(347, 20)
        Me.histコメント.TabIndex = 6
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(45, 173)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(44, 12)
        Me.Label8.TabIndex = 359
        Me.Label8.Text = "コメント："
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(45, 141)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(71, 12)
        Me.Label7.TabIndex = 5
        Me.Label7.Text = "酸素飽和度："
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(45, 113)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(35, 12)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "体温："
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(45, 85)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(35, 12)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "血圧："
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(45, 59)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(35, 12)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "呼吸："
        '
        'lbl記録日時
        '
        Me.lbl記録日時.Location = New System.Drawing.Point(292, 9)
        Me.lbl記録日時.Name = "lbl記録日時"
        Me.lbl記録日時.Size = New System.Drawing.Size(192, 12)
        Me.lbl記録日時.TabIndex = 3
        Me.lbl記録日時.Text = "平成21年 7月10日（金）"
        Me.lbl記録日時.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl利用者名
        '
        Me.lbl利用者名.AutoSize = True
        Me.lbl利用者名.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl利用者名.Location = New System.Drawing.Point(7, 5)
        Me.lbl利用者名.Name = "lbl利用者名"
        Me.lbl利用者名.Size = New System.Drawing.Size(107, 15)
        Me.lbl利用者名.TabIndex = 4
        Me.lbl利用者名.Text = "山田　太郎"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.LightGray
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.lbl性別と年齢)
        Me.Panel1.Controls.Add(Me.lbl利用者名)
        Me.Panel1.Location = New System.Drawing.Point(12, 28)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(472, 27)
        Me.Panel1.TabIndex = 5
        '
        'lbl性別と年齢
        '
        Me.lbl性別と年齢.AutoSize = True
        Me.lbl性別と年齢.Location = New System.Drawing.Point(398, 7)
        Me.lbl性別と年齢.Name = "lbl性別と年齢"
        Me.lbl性別と年齢.Size = New System.Drawing.Size(61, 12)
        Me.lbl性別と年齢.TabIndex = 5
        Me.lbl性別と年齢.Text = "男性　78歳"
        '
        'grp記録日時
        '
        Me.grp記録日時.Controls.Add(Me.MyCombo職員情報1)
        Me.grp記録日時.Controls.Add(Me.time記録日時)
        Me.grp記録日時.Controls.Add(Me.date記録日時)
        Me.grp記録日時.Controls.Add(Me.Label26)
        Me.grp記録日時.Location = New System.Drawing.Point(12, 69)
        Me.grp記録日時.Name = "grp記録日時"
        Me.grp記録日時.Size = New System.Drawing.Size(472, 44)
        Me.grp記録日時.TabIndex = 0
        Me.grp記録日時.TabStop = False
        Me.grp記録日時.Text = "記録日時"
        '
        'MyCombo職員情報1
        '
        Me.MyCombo職員情報1._Isリスト先頭に空行あり = True
        Me.MyCombo職員情報1._Selected職員Key = ""
        Me.MyCombo職員情報1._指定サービス種類 = 0
        Me.MyCombo職員情報1._空行のキャプション = ""
        Me.MyCombo職員情報1.BackColor = System.Drawing.Color.White
        Me.MyCombo職員情報1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.MyCombo職員情報1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.MyCombo職員情報1.FormattingEnabled = True
        Me.MyCombo職員情報1.Location = New System.Drawing.Point(330, 14)
        Me.MyCombo職員情報1.Name = "MyCombo職員情報1"
        Me.MyCombo職員情報1.Size = New System.Drawing.Size(129, 23)
        Me.MyCombo職員情報1.TabIndex = 397
        Me.MyCombo職員情報1.Tag = ""
        '
        'time記録日時
        '
        Me.time記録日時.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.time記録日時.Location = New System.Drawing.Point(170, 18)
        Me.time記録日時.Name = "time記録日時"
        Me.time記録日時.Size = New System.Drawing.Size(38, 19)
        Me.time記録日時.TabIndex = 1
        '
        'date記録日時
        '
        Me.date記録日時._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.date記録日時._MyIsボタン表示 = True
        Me.date記録日時._My日付 = New Date(CType(0, Long))
        Me.date記録日時.BackColor = System.Drawing.Color.White
        Me.date記録日時.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.date記録日時.Location = New System.Drawing.Point(36, 18)
        Me.date記録日時.Name = "date記録日時"
        Me.date記録日時.Size = New System.Drawing.Size(126, 19)
        Me.date記録日時.TabIndex = 0
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(269, 20)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(53, 12)
        Me.Label26.TabIndex = 391
        Me.Label26.Text = "報告者名"
        '
        'grp関連情報への登録
        '
        Me.grp関連情報への登録.Controls.Add(Me.Panel3)
        Me.grp関連情報への登録.Location = New System.Drawing.Point(13, 369)
        Me.grp関連情報への登録.Name = "grp関連情報への登録"
        Me.grp関連情報への登録.Size = New System.Drawing.Size(470, 306)
        Me.grp関連情報への登録.TabIndex = 6
        Me.grp関連情報への登録.TabStop = False
        Me.grp関連情報への登録.Text = "関連情報への登録"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Controls.Add(Me.Panel2)
        Me.Panel3.Controls.Add(Me.txt内容)
        Me.Panel3.Controls.Add(Me.btnバイタル入力内容複写)
        Me.Panel3.Controls.Add(Me.chk注意事項にも反映)
        Me.Panel3.Controls.Add(Me.chk経過記録にも反映)
        Me.Panel3.Location = New System.Drawing.Point(11, 18)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(447, 278)
        Me.Panel3.TabIndex = 396
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label16)
        Me.Panel2.Controls.Add(Me.chk連絡メールで通知)
        Me.Panel2.Controls.Add(Me.cmb連絡メール_グループ)
        Me.Panel2.Location = New System.Drawing.Point(3, 46)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(350, 48)
        Me.Panel2.TabIndex = 13
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label16.Location = New System.Drawing.Point(26, 27)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(119, 12)
        Me.Label16.TabIndex = 11
        Me.Label16.Text = "送信先の職員グループ："
        '
        'chk連絡メールで通知
        '
        Me.chk連絡メールで通知.AutoSize = True
        Me.chk連絡メールで通知.Location = New System.Drawing.Point(5, 3)
        Me.chk連絡メールで通知.Name = "chk連絡メールで通知"
        Me.chk連絡メールで通知.Size = New System.Drawing.Size(299, 16)
        Me.chk連絡メールで通知.TabIndex = 9
        Me.chk連絡メールで通知.Text = "保存時に「連絡メール」を送信する（タイトル：バイタル記録）"
        Me.chk連絡メールで通知.UseVisualStyleBackColor = True
        '
        'cmb連絡メール_グループ
        '
        Me.cmb連絡メール_グループ.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb連絡メール_グループ.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb連絡メール_グループ.FormattingEnabled = True
        Me.cmb連絡メール_グループ.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb連絡メール_グループ.Location = New System.Drawing.Point(151, 21)
        Me.cmb連絡メール_グループ.MaxLength = 3
        Me.cmb連絡メール_グループ.Name = "cmb連絡メール_グループ"
        Me.cmb連絡メール_グループ.Size = New System.Drawing.Size(181, 23)
        Me.cmb連絡メール_グループ.TabIndex = 10
        '
        'txt内容
        '
        Me.txt内容.AcceptsReturn = True
        Me.txt内容.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt内容.Location = New System.Drawing.Point(34, 134)
        Me.txt内容.Multiline = True
        Me.txt内容.Name = "txt内容"
        Me.txt内容.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txt内容.Size = New System.Drawing.Size(368, 116)
        Me.txt内容.TabIndex = 386
        Me.txt内容.Text = "【脈拍】xxx 回/分　【呼吸】xx 回/分　【血圧高/低】xxx / xxx mmHg" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "【体温】xx.x ℃　【血中酸素濃度】xxx ％" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "コメント：" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " -------------------------------------" & _
            "------------------" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "えええええ"
        '
        'btnバイタル入力内容複写
        '
        Me.btnバイタル入力内容複写.Location = New System.Drawing.Point(34, 106)
        Me.btnバイタル入力内容複写.Name = "btnバイタル入力内容複写"
        Me.btnバイタル入力内容複写.Size = New System.Drawing.Size(168, 22)
        Me.btnバイタル入力内容複写.TabIndex = 392
        Me.btnバイタル入力内容複写.Text = "入力内容を複写"
        Me.btnバイタル入力内容複写.UseVisualStyleBackColor = True
        '
        'chk注意事項にも反映
        '
        Me.chk注意事項にも反映.AutoSize = True
        Me.chk注意事項にも反映.Location = New System.Drawing.Point(8, 30)
        Me.chk注意事項にも反映.Name = "chk注意事項にも反映"
        Me.chk注意事項にも反映.Size = New System.Drawing.Size(284, 16)
        Me.chk注意事項にも反映.TabIndex = 1
        Me.chk注意事項にも反映.Text = "保存時に「注意事項」に追加する（分類：バイタル記録）"
        Me.chk注意事項にも反映.UseVisualStyleBackColor = True
        '
        'chk経過記録にも反映
        '
        Me.chk経過記録にも反映.AutoSize = True
        Me.chk経過記録にも反映.Location = New System.Drawing.Point(8, 12)
        Me.chk経過記録にも反映.Name = "chk経過記録にも反映"
        Me.chk経過記録にも反映.Size = New System.Drawing.Size(284, 16)
        Me.chk経過記録にも反映.TabIndex = 0
        Me.chk経過記録にも反映.Text = "保存時に「経過記録」に追加する（分類：バイタル記録）"
        Me.chk経過記録にも反映.UseVisualStyleBackColor = True
        '
        'lblエラーメッセージ
        '
        Me.lblエラーメッセージ.AutoSize = True
        Me.lblエラーメッセージ.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblエラーメッセージ.Location = New System.Drawing.Point(13, 682)
        Me.lblエラーメッセージ.Name = "lblエラーメッセージ"
        Me.lblエラーメッセージ.Size = New System.Drawing.Size(44, 12)
        Me.lblエラーメッセージ.TabIndex = 7
        Me.lblエラーメッセージ.Text = "Label19"
        '
        'dバイタル_利用者
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(499, 723)
        Me.Controls.Add(Me.lblエラーメッセージ)
        Me.Controls.Add(Me.grp関連情報への登録)
        Me.Controls.Add(Me.grp記録日時)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.lbl記録日時)
        Me.Controls.Add(Me.grpバイタル情報)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dバイタル_利用者"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "バイタル記録"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.grpバイタル情報.ResumeLayout(False)
        Me.grpバイタル情報.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.grp記録日時.ResumeLayout(False)
        Me.grp記録日時.PerformLayout()
        Me.grp関連情報への登録.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents grpバイタル情報 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl記録日時 As System.Windows.Forms.Label
    Friend WithEvents lbl利用者名 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents histコメント As MyHistoryCombo
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents lbl性別と年齢 As System.Windows.Forms.Label
    Friend WithEvents cmb酸素 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb体温 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb血圧_低 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb血圧_高 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb呼吸 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb脈拍 As System.Windows.Forms.ComboBox
    Friend WithEvents btn削除 As System.Windows.Forms.Button
    Friend WithEvents grp記録日時 As System.Windows.Forms.GroupBox
    Friend WithEvents time記録日時 As MyTime
    Friend WithEvents date記録日時 As MyDate
    Friend WithEvents grp関連情報への登録 As System.Windows.Forms.GroupBox
    Friend WithEvents txt内容 As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents btnバイタル入力内容複写 As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents chk注意事項にも反映 As System.Windows.Forms.CheckBox
    Friend WithEvents chk経過記録にも反映 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents chk連絡メールで通知 As System.Windows.Forms.CheckBox
    Friend WithEvents cmb連絡メール_グループ As System.Windows.Forms.ComboBox
    Friend WithEvents cmb体重_小数点第一位 As System.Windows.Forms.ComboBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents cmb体重 As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents MyCombo職員情報1 As MyCombo職員情報
    Friend WithEvents lblエラーメッセージ As System.Windows.Forms.Label

End Class
