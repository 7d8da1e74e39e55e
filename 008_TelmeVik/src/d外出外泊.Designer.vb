<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class d外出外泊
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.radio予定 = New System.Windows.Forms.RadioButton
        Me.radio戻る = New System.Windows.Forms.RadioButton
        Me.radio出る = New System.Windows.Forms.RadioButton
        Me.time記録日時 = New TelmeVik.MyTime
        Me.date記録日時 = New TelmeVik.MyDate
        Me.lbl性別と年齢 = New System.Windows.Forms.Label
        Me.grp関連情報への登録 = New System.Windows.Forms.GroupBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.txt内容 = New System.Windows.Forms.TextBox
        Me.btn外出外泊内容複写 = New System.Windows.Forms.Button
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Label16 = New System.Windows.Forms.Label
        Me.chk連絡メールで通知 = New System.Windows.Forms.CheckBox
        Me.cmb連絡メール_グループ = New System.Windows.Forms.ComboBox
        Me.chk経過記録にも反映 = New System.Windows.Forms.CheckBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lbl利用者名 = New System.Windows.Forms.Label
        Me.btn削除 = New System.Windows.Forms.Button
        Me.lbl記録日時 = New System.Windows.Forms.Label
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.zBase外出 = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.radio外出 = New System.Windows.Forms.RadioButton
        Me.time外出_開始時間 = New TelmeVik.MyTime
        Me.time外出_終了時間 = New TelmeVik.MyTime
        Me.date外出日付 = New TelmeVik.MyDate
        Me.hist外出先 = New TelmeVik.MyHistoryCombo
        Me.Label8 = New System.Windows.Forms.Label
        Me.zBase外泊 = New System.Windows.Forms.Panel
        Me.Label5 = New System.Windows.Forms.Label
        Me.time外泊_終了時間 = New TelmeVik.MyTime
        Me.date外泊_終了日付 = New TelmeVik.MyDate
        Me.radio外泊 = New System.Windows.Forms.RadioButton
        Me.Label23 = New System.Windows.Forms.Label
        Me.hist外泊先 = New TelmeVik.MyHistoryCombo
        Me.time外泊_開始時間 = New TelmeVik.MyTime
        Me.date外泊_開始日付 = New TelmeVik.MyDate
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.histコメント = New TelmeVik.MyHistoryCombo
        Me.zBase受診 = New System.Windows.Forms.Panel
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.MyHistoryCombo2 = New TelmeVik.MyHistoryCombo
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.MyTime1 = New TelmeVik.MyTime
        Me.MyTime2 = New TelmeVik.MyTime
        Me.MyDate1 = New TelmeVik.MyDate
        Me.hist受診医療機関 = New TelmeVik.MyHistoryCombo
        Me.Label6 = New System.Windows.Forms.Label
        Me.zBase面会 = New System.Windows.Forms.Panel
        Me.Label9 = New System.Windows.Forms.Label
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.MyTime3 = New TelmeVik.MyTime
        Me.MyTime4 = New TelmeVik.MyTime
        Me.MyDate2 = New TelmeVik.MyDate
        Me.MyHistoryCombo1 = New TelmeVik.MyHistoryCombo
        Me.Label10 = New System.Windows.Forms.Label
        Me.btn選択_受診 = New TelmeVik.MyButton
        Me.btn選択_面会 = New TelmeVik.MyButton
        Me.btn選択_外泊 = New TelmeVik.MyButton
        Me.btn選択_外出 = New TelmeVik.MyButton
        Me.MyCombo職員情報1 = New TelmeVik.MyCombo職員情報
        Me.GroupBox2.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.grp関連情報への登録.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.zBase外出.SuspendLayout()
        Me.zBase外泊.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.zBase受診.SuspendLayout()
        Me.zBase面会.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.MyCombo職員情報1)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Panel5)
        Me.GroupBox2.Controls.Add(Me.time記録日時)
        Me.GroupBox2.Controls.Add(Me.date記録日時)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 79)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(472, 73)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "記録日時／区分"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(24, 48)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(35, 12)
        Me.Label4.TabIndex = 393
        Me.Label4.Text = "区分："
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(266, 20)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(59, 12)
        Me.Label3.TabIndex = 392
        Me.Label3.Text = "報告者名："
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.LightGray
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel5.Controls.Add(Me.radio予定)
        Me.Panel5.Controls.Add(Me.radio戻る)
        Me.Panel5.Controls.Add(Me.radio出る)
        Me.Panel5.Location = New System.Drawing.Point(60, 44)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(400, 23)
        Me.Panel5.TabIndex = 15
        '
        'radio予定
        '
        Me.radio予定.AutoSize = True
        Me.radio予定.Location = New System.Drawing.Point(8, 2)
        Me.radio予定.Name = "radio予定"
        Me.radio予定.Size = New System.Drawing.Size(93, 16)
        Me.radio予定.TabIndex = 12
        Me.radio予定.TabStop = True
        Me.radio予定.Text = "予定（届け出）"
        Me.radio予定.UseVisualStyleBackColor = True
        '
        'radio戻る
        '
        Me.radio戻る.AutoSize = True
        Me.radio戻る.Location = New System.Drawing.Point(248, 2)
        Me.radio戻る.Name = "radio戻る"
        Me.radio戻る.Size = New System.Drawing.Size(98, 16)
        Me.radio戻る.TabIndex = 14
        Me.radio戻る.TabStop = True
        Me.radio戻る.Text = "確認：施設戻る"
        Me.radio戻る.UseVisualStyleBackColor = True
        '
        'radio出る
        '
        Me.radio出る.AutoSize = True
        Me.radio出る.Location = New System.Drawing.Point(140, 2)
        Me.radio出る.Name = "radio出る"
        Me.radio出る.Size = New System.Drawing.Size(98, 16)
        Me.radio出る.TabIndex = 13
        Me.radio出る.TabStop = True
        Me.radio出る.Text = "確認：施設出る"
        Me.radio出る.UseVisualStyleBackColor = True
        '
        'time記録日時
        '
        Me.time記録日時.Location = New System.Drawing.Point(153, 18)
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
        Me.date記録日時.Location = New System.Drawing.Point(19, 18)
        Me.date記録日時.Name = "date記録日時"
        Me.date記録日時.Size = New System.Drawing.Size(126, 19)
        Me.date記録日時.TabIndex = 0
        '
        'lbl性別と年齢
        '
        Me.lbl性別と年齢.AutoSize = True
        Me.lbl性別と年齢.Location = New System.Drawing.Point(139, 7)
        Me.lbl性別と年齢.Name = "lbl性別と年齢"
        Me.lbl性別と年齢.Size = New System.Drawing.Size(61, 12)
        Me.lbl性別と年齢.TabIndex = 5
        Me.lbl性別と年齢.Text = "男性　78歳"
        '
        'grp関連情報への登録
        '
        Me.grp関連情報への登録.Controls.Add(Me.Panel2)
        Me.grp関連情報への登録.Location = New System.Drawing.Point(13, 369)
        Me.grp関連情報への登録.Name = "grp関連情報への登録"
        Me.grp関連情報への登録.Size = New System.Drawing.Size(470, 253)
        Me.grp関連情報への登録.TabIndex = 3
        Me.grp関連情報への登録.TabStop = False
        Me.grp関連情報への登録.Text = "関連情報への登録"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.txt内容)
        Me.Panel2.Controls.Add(Me.btn外出外泊内容複写)
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Controls.Add(Me.chk経過記録にも反映)
        Me.Panel2.Location = New System.Drawing.Point(8, 18)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(451, 224)
        Me.Panel2.TabIndex = 0
        '
        'txt内容
        '
        Me.txt内容.AcceptsReturn = True
        Me.txt内容.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt内容.Location = New System.Drawing.Point(19, 99)
        Me.txt内容.Multiline = True
        Me.txt内容.Name = "txt内容"
        Me.txt内容.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txt内容.Size = New System.Drawing.Size(368, 116)
        Me.txt内容.TabIndex = 397
        Me.txt内容.Text = "【記録日時】2010年2月2日 10：30" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "【区分】確認：施設出る" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "【外出外泊項目】外出：2010年3月15日 10：30～16：30" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "【外出先】" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "コメント：" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " -------------------------------------" & _
            "------------------" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "えええええ"
        '
        'btn外出外泊内容複写
        '
        Me.btn外出外泊内容複写.Location = New System.Drawing.Point(22, 73)
        Me.btn外出外泊内容複写.Name = "btn外出外泊内容複写"
        Me.btn外出外泊内容複写.Size = New System.Drawing.Size(168, 22)
        Me.btn外出外泊内容複写.TabIndex = 398
        Me.btn外出外泊内容複写.Text = "入力内容を複写"
        Me.btn外出外泊内容複写.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Label16)
        Me.Panel3.Controls.Add(Me.chk連絡メールで通知)
        Me.Panel3.Controls.Add(Me.cmb連絡メール_グループ)
        Me.Panel3.Location = New System.Drawing.Point(2, 21)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(350, 48)
        Me.Panel3.TabIndex = 13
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
        Me.chk連絡メールで通知.Size = New System.Drawing.Size(310, 16)
        Me.chk連絡メールで通知.TabIndex = 9
        Me.chk連絡メールで通知.Text = "保存時に「連絡メール」を送信する（タイトル：外出外泊記録）"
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
        Me.cmb連絡メール_グループ.Size = New System.Drawing.Size(178, 23)
        Me.cmb連絡メール_グループ.TabIndex = 10
        '
        'chk経過記録にも反映
        '
        Me.chk経過記録にも反映.AutoSize = True
        Me.chk経過記録にも反映.Location = New System.Drawing.Point(7, 5)
        Me.chk経過記録にも反映.Name = "chk経過記録にも反映"
        Me.chk経過記録にも反映.Size = New System.Drawing.Size(295, 16)
        Me.chk経過記録にも反映.TabIndex = 0
        Me.chk経過記録にも反映.Text = "保存時に「経過記録」に追加する（分類：外出外泊記録）"
        Me.chk経過記録にも反映.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.LightGray
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.lbl性別と年齢)
        Me.Panel1.Controls.Add(Me.lbl利用者名)
        Me.Panel1.Location = New System.Drawing.Point(12, 43)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(472, 27)
        Me.Panel1.TabIndex = 11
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
        'btn削除
        '
        Me.btn削除.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btn削除.Location = New System.Drawing.Point(3, 3)
        Me.btn削除.Name = "btn削除"
        Me.btn削除.Size = New System.Drawing.Size(50, 21)
        Me.btn削除.TabIndex = 2
        Me.btn削除.Text = "削除"
        '
        'lbl記録日時
        '
        Me.lbl記録日時.Location = New System.Drawing.Point(292, 9)
        Me.lbl記録日時.Name = "lbl記録日時"
        Me.lbl記録日時.Size = New System.Drawing.Size(192, 12)
        Me.lbl記録日時.TabIndex = 10
        Me.lbl記録日時.Text = "平成21年 7月10日（金）"
        Me.lbl記録日時.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel2.ColumnCount = 3
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 46.72489!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 53.27511!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 115.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.btn削除, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.btnCancel, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.btnOK, 1, 0)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(247, 633)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(235, 27)
        Me.TableLayoutPanel2.TabIndex = 9
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(143, 3)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(67, 21)
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "キャンセル"
        '
        'btnOK
        '
        Me.btnOK.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnOK.Location = New System.Drawing.Point(59, 3)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(57, 21)
        Me.btnOK.TabIndex = 0
        Me.btnOK.Text = "OK"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.zBase外出)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 164)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(472, 128)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "外出外泊期間"
        '
        'zBase外出
        '
        Me.zBase外出.Controls.Add(Me.Label1)
        Me.zBase外出.Controls.Add(Me.radio外出)
        Me.zBase外出.Controls.Add(Me.time外出_開始時間)
        Me.zBase外出.Controls.Add(Me.time外出_終了時間)
        Me.zBase外出.Controls.Add(Me.date外出日付)
        Me.zBase外出.Controls.Add(Me.hist外出先)
        Me.zBase外出.Controls.Add(Me.Label8)
        Me.zBase外出.Location = New System.Drawing.Point(18, 24)
        Me.zBase外出.Name = "zBase外出"
        Me.zBase外出.Size = New System.Drawing.Size(442, 90)
        Me.zBase外出.TabIndex = 397
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(236, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(17, 12)
        Me.Label1.TabIndex = 391
        Me.Label1.Text = "～"
        '
        'radio外出
        '
        Me.radio外出.AutoSize = True
        Me.radio外出.Location = New System.Drawing.Point(8, 14)
        Me.radio外出.Name = "radio外出"
        Me.radio外出.Size = New System.Drawing.Size(47, 16)
        Me.radio外出.TabIndex = 395
        Me.radio外出.TabStop = True
        Me.radio外出.Text = "外出"
        Me.radio外出.UseVisualStyleBackColor = True
        '
        'time外出_開始時間
        '
        Me.time外出_開始時間.Location = New System.Drawing.Point(193, 14)
        Me.time外出_開始時間.Name = "time外出_開始時間"
        Me.time外出_開始時間.Size = New System.Drawing.Size(38, 19)
        Me.time外出_開始時間.TabIndex = 390
        '
        'time外出_終了時間
        '
        Me.time外出_終了時間.Location = New System.Drawing.Point(260, 14)
        Me.time外出_終了時間.Name = "time外出_終了時間"
        Me.time外出_終了時間.Size = New System.Drawing.Size(38, 19)
        Me.time外出_終了時間.TabIndex = 392
        '
        'date外出日付
        '
        Me.date外出日付._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.date外出日付._MyIsボタン表示 = True
        Me.date外出日付._My日付 = New Date(CType(0, Long))
        Me.date外出日付.BackColor = System.Drawing.Color.White
        Me.date外出日付.Location = New System.Drawing.Point(64, 14)
        Me.date外出日付.Name = "date外出日付"
        Me.date外出日付.Size = New System.Drawing.Size(126, 19)
        Me.date外出日付.TabIndex = 389
        '
        'hist外出先
        '
        Me.hist外出先._MyMax漢字文字数 = 20
        Me.hist外出先._Myかな漢字モード = True
        Me.hist外出先._Myかな漢字モード_半角カタカナ固定 = False
        Me.hist外出先._Myツールチップ = Nothing
        Me.hist外出先._Myデータ取得または設定 = ""
        Me.hist外出先._Myヒストリ項目名 = "外出外泊管理_外出先"
        Me.hist外出先.BackColor = System.Drawing.Color.White
        Me.hist外出先.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.hist外出先.Location = New System.Drawing.Point(131, 48)
        Me.hist外出先.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.hist外出先.Name = "hist外出先"
        Me.hist外出先.Size = New System.Drawing.Size(295, 20)
        Me.hist外出先.TabIndex = 393
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(80, 53)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(47, 12)
        Me.Label8.TabIndex = 394
        Me.Label8.Text = "外出先："
        '
        'zBase外泊
        '
        Me.zBase外泊.Controls.Add(Me.Label5)
        Me.zBase外泊.Controls.Add(Me.time外泊_終了時間)
        Me.zBase外泊.Controls.Add(Me.date外泊_終了日付)
        Me.zBase外泊.Controls.Add(Me.radio外泊)
        Me.zBase外泊.Controls.Add(Me.Label23)
        Me.zBase外泊.Controls.Add(Me.hist外泊先)
        Me.zBase外泊.Controls.Add(Me.time外泊_開始時間)
        Me.zBase外泊.Controls.Add(Me.date外泊_開始日付)
        Me.zBase外泊.Location = New System.Drawing.Point(487, 92)
        Me.zBase外泊.Name = "zBase外泊"
        Me.zBase外泊.Size = New System.Drawing.Size(442, 90)
        Me.zBase外泊.TabIndex = 398
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(236, 19)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(17, 12)
        Me.Label5.TabIndex = 404
        Me.Label5.Text = "～"
        '
        'time外泊_終了時間
        '
        Me.time外泊_終了時間.Location = New System.Drawing.Point(389, 15)
        Me.time外泊_終了時間.Name = "time外泊_終了時間"
        Me.time外泊_終了時間.Size = New System.Drawing.Size(38, 19)
        Me.time外泊_終了時間.TabIndex = 400
        '
        'date外泊_終了日付
        '
        Me.date外泊_終了日付._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.date外泊_終了日付._MyIsボタン表示 = True
        Me.date外泊_終了日付._My日付 = New Date(CType(0, Long))
        Me.date外泊_終了日付.BackColor = System.Drawing.Color.White
        Me.date外泊_終了日付.Location = New System.Drawing.Point(262, 15)
        Me.date外泊_終了日付.Name = "date外泊_終了日付"
        Me.date外泊_終了日付.Size = New System.Drawing.Size(126, 19)
        Me.date外泊_終了日付.TabIndex = 399
        '
        'radio外泊
        '
        Me.radio外泊.AutoSize = True
        Me.radio外泊.Location = New System.Drawing.Point(8, 17)
        Me.radio外泊.Name = "radio外泊"
        Me.radio外泊.Size = New System.Drawing.Size(47, 16)
        Me.radio外泊.TabIndex = 403
        Me.radio外泊.TabStop = True
        Me.radio外泊.Text = "外泊"
        Me.radio外泊.UseVisualStyleBackColor = True
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(80, 54)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(47, 12)
        Me.Label23.TabIndex = 402
        Me.Label23.Text = "外泊先："
        '
        'hist外泊先
        '
        Me.hist外泊先._MyMax漢字文字数 = 20
        Me.hist外泊先._Myかな漢字モード = True
        Me.hist外泊先._Myかな漢字モード_半角カタカナ固定 = False
        Me.hist外泊先._Myツールチップ = Nothing
        Me.hist外泊先._Myデータ取得または設定 = ""
        Me.hist外泊先._Myヒストリ項目名 = "外出外泊管理_外泊先"
        Me.hist外泊先.BackColor = System.Drawing.Color.White
        Me.hist外泊先.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.hist外泊先.Location = New System.Drawing.Point(131, 50)
        Me.hist外泊先.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.hist外泊先.Name = "hist外泊先"
        Me.hist外泊先.Size = New System.Drawing.Size(295, 20)
        Me.hist外泊先.TabIndex = 401
        '
        'time外泊_開始時間
        '
        Me.time外泊_開始時間.Location = New System.Drawing.Point(192, 16)
        Me.time外泊_開始時間.Name = "time外泊_開始時間"
        Me.time外泊_開始時間.Size = New System.Drawing.Size(38, 19)
        Me.time外泊_開始時間.TabIndex = 398
        '
        'date外泊_開始日付
        '
        Me.date外泊_開始日付._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.date外泊_開始日付._MyIsボタン表示 = True
        Me.date外泊_開始日付._My日付 = New Date(CType(0, Long))
        Me.date外泊_開始日付.BackColor = System.Drawing.Color.White
        Me.date外泊_開始日付.Location = New System.Drawing.Point(64, 16)
        Me.date外泊_開始日付.Name = "date外泊_開始日付"
        Me.date外泊_開始日付.Size = New System.Drawing.Size(126, 19)
        Me.date外泊_開始日付.TabIndex = 397
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.histコメント)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 305)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(471, 51)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "コメント"
        '
        'histコメント
        '
        Me.histコメント._MyMax漢字文字数 = 50
        Me.histコメント._Myかな漢字モード = True
        Me.histコメント._Myかな漢字モード_半角カタカナ固定 = False
        Me.histコメント._Myツールチップ = Nothing
        Me.histコメント._Myデータ取得または設定 = ""
        Me.histコメント._Myヒストリ項目名 = "外出外泊管理_コメント"
        Me.histコメント.BackColor = System.Drawing.Color.White
        Me.histコメント.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.histコメント.Location = New System.Drawing.Point(74, 19)
        Me.histコメント.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.histコメント.Name = "histコメント"
        Me.histコメント.Size = New System.Drawing.Size(350, 20)
        Me.histコメント.TabIndex = 388
        '
        'zBase受診
        '
        Me.zBase受診.Controls.Add(Me.CheckBox1)
        Me.zBase受診.Controls.Add(Me.MyHistoryCombo2)
        Me.zBase受診.Controls.Add(Me.Label7)
        Me.zBase受診.Controls.Add(Me.Label2)
        Me.zBase受診.Controls.Add(Me.RadioButton1)
        Me.zBase受診.Controls.Add(Me.MyTime1)
        Me.zBase受診.Controls.Add(Me.MyTime2)
        Me.zBase受診.Controls.Add(Me.MyDate1)
        Me.zBase受診.Controls.Add(Me.hist受診医療機関)
        Me.zBase受診.Controls.Add(Me.Label6)
        Me.zBase受診.Location = New System.Drawing.Point(487, 188)
        Me.zBase受診.Name = "zBase受診"
        Me.zBase受診.Size = New System.Drawing.Size(442, 90)
        Me.zBase受診.TabIndex = 398
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(220, 63)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(105, 16)
        Me.CheckBox1.TabIndex = 398
        Me.CheckBox1.Text = "受診料払い済み"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'MyHistoryCombo2
        '
        Me.MyHistoryCombo2._MyMax漢字文字数 = 5
        Me.MyHistoryCombo2._Myかな漢字モード = False
        Me.MyHistoryCombo2._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo2._Myツールチップ = Nothing
        Me.MyHistoryCombo2._Myデータ取得または設定 = ""
        Me.MyHistoryCombo2._Myヒストリ項目名 = "外出_受診料"
        Me.MyHistoryCombo2.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MyHistoryCombo2.Location = New System.Drawing.Point(131, 59)
        Me.MyHistoryCombo2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.MyHistoryCombo2.Name = "MyHistoryCombo2"
        Me.MyHistoryCombo2.Size = New System.Drawing.Size(79, 20)
        Me.MyHistoryCombo2.TabIndex = 396
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(80, 64)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(47, 12)
        Me.Label7.TabIndex = 397
        Me.Label7.Text = "受診料："
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(236, 12)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(17, 12)
        Me.Label2.TabIndex = 391
        Me.Label2.Text = "～"
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(8, 9)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton1.TabIndex = 395
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "受診"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'MyTime1
        '
        Me.MyTime1.Location = New System.Drawing.Point(193, 9)
        Me.MyTime1.Name = "MyTime1"
        Me.MyTime1.Size = New System.Drawing.Size(38, 19)
        Me.MyTime1.TabIndex = 390
        '
        'MyTime2
        '
        Me.MyTime2.Location = New System.Drawing.Point(260, 9)
        Me.MyTime2.Name = "MyTime2"
        Me.MyTime2.Size = New System.Drawing.Size(38, 19)
        Me.MyTime2.TabIndex = 392
        '
        'MyDate1
        '
        Me.MyDate1._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.MyDate1._MyIsボタン表示 = True
        Me.MyDate1._My日付 = New Date(CType(0, Long))
        Me.MyDate1.BackColor = System.Drawing.Color.White
        Me.MyDate1.Location = New System.Drawing.Point(64, 9)
        Me.MyDate1.Name = "MyDate1"
        Me.MyDate1.Size = New System.Drawing.Size(126, 19)
        Me.MyDate1.TabIndex = 389
        '
        'hist受診医療機関
        '
        Me.hist受診医療機関._MyMax漢字文字数 = 30
        Me.hist受診医療機関._Myかな漢字モード = True
        Me.hist受診医療機関._Myかな漢字モード_半角カタカナ固定 = False
        Me.hist受診医療機関._Myツールチップ = Nothing
        Me.hist受診医療機関._Myデータ取得または設定 = ""
        Me.hist受診医療機関._Myヒストリ項目名 = "外出外泊管理_受診医療機関"
        Me.hist受診医療機関.BackColor = System.Drawing.Color.White
        Me.hist受診医療機関.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.hist受診医療機関.Location = New System.Drawing.Point(131, 33)
        Me.hist受診医療機関.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.hist受診医療機関.Name = "hist受診医療機関"
        Me.hist受診医療機関.Size = New System.Drawing.Size(295, 20)
        Me.hist受診医療機関.TabIndex = 393
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(80, 38)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(47, 12)
        Me.Label6.TabIndex = 394
        Me.Label6.Text = "受診先："
        '
        'zBase面会
        '
        Me.zBase面会.Controls.Add(Me.Label9)
        Me.zBase面会.Controls.Add(Me.RadioButton2)
        Me.zBase面会.Controls.Add(Me.MyTime3)
        Me.zBase面会.Controls.Add(Me.MyTime4)
        Me.zBase面会.Controls.Add(Me.MyDate2)
        Me.zBase面会.Controls.Add(Me.MyHistoryCombo1)
        Me.zBase面会.Controls.Add(Me.Label10)
        Me.zBase面会.Location = New System.Drawing.Point(489, 284)
        Me.zBase面会.Name = "zBase面会"
        Me.zBase面会.Size = New System.Drawing.Size(442, 90)
        Me.zBase面会.TabIndex = 399
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(236, 17)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(17, 12)
        Me.Label9.TabIndex = 391
        Me.Label9.Text = "～"
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(8, 14)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton2.TabIndex = 395
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "面会"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'MyTime3
        '
        Me.MyTime3.Location = New System.Drawing.Point(193, 14)
        Me.MyTime3.Name = "MyTime3"
        Me.MyTime3.Size = New System.Drawing.Size(38, 19)
        Me.MyTime3.TabIndex = 390
        '
        'MyTime4
        '
        Me.MyTime4.Location = New System.Drawing.Point(260, 14)
        Me.MyTime4.Name = "MyTime4"
        Me.MyTime4.Size = New System.Drawing.Size(38, 19)
        Me.MyTime4.TabIndex = 392
        '
        'MyDate2
        '
        Me.MyDate2._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.MyDate2._MyIsボタン表示 = True
        Me.MyDate2._My日付 = New Date(CType(0, Long))
        Me.MyDate2.BackColor = System.Drawing.Color.White
        Me.MyDate2.Location = New System.Drawing.Point(64, 14)
        Me.MyDate2.Name = "MyDate2"
        Me.MyDate2.Size = New System.Drawing.Size(126, 19)
        Me.MyDate2.TabIndex = 389
        '
        'MyHistoryCombo1
        '
        Me.MyHistoryCombo1._MyMax漢字文字数 = 30
        Me.MyHistoryCombo1._Myかな漢字モード = True
        Me.MyHistoryCombo1._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo1._Myツールチップ = Nothing
        Me.MyHistoryCombo1._Myデータ取得または設定 = ""
        Me.MyHistoryCombo1._Myヒストリ項目名 = "外出外泊管理_面会者"
        Me.MyHistoryCombo1.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MyHistoryCombo1.Location = New System.Drawing.Point(131, 48)
        Me.MyHistoryCombo1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.MyHistoryCombo1.Name = "MyHistoryCombo1"
        Me.MyHistoryCombo1.Size = New System.Drawing.Size(295, 20)
        Me.MyHistoryCombo1.TabIndex = 393
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(80, 53)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(47, 12)
        Me.Label10.TabIndex = 394
        Me.Label10.Text = "面会者："
        '
        'btn選択_受診
        '
        Me.btn選択_受診._MyIs選択状態 = False
        Me.btn選択_受診._Myツールチップ = ""
        Me.btn選択_受診._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn選択_受診._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn選択_受診._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn選択_受診._Myフォーカス_表面色 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.btn選択_受診._Myボタンタイプ = en.ButtonType.トグル_ボタン動作
        Me.btn選択_受診._My文字列 = "受　診"
        Me.btn選択_受診._My文字列フォント = Nothing
        Me.btn選択_受診._My文字表示位置 = en.文字列表示位置.センター
        Me.btn選択_受診._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn選択_受診._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn選択_受診._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn選択_受診._My無効_表面色 = System.Drawing.Color.WhiteSmoke
        Me.btn選択_受診._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn選択_受診._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn選択_受診._My通常_文字色 = System.Drawing.Color.Black
        Me.btn選択_受診._My通常_表面色 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.btn選択_受診._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn選択_受診._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn選択_受診._My選択中_文字色 = System.Drawing.Color.White
        Me.btn選択_受診._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn選択_受診.Location = New System.Drawing.Point(89, 8)
        Me.btn選択_受診.Name = "btn選択_受診"
        Me.btn選択_受診.Size = New System.Drawing.Size(70, 22)
        Me.btn選択_受診.TabIndex = 643
        '
        'btn選択_面会
        '
        Me.btn選択_面会._MyIs選択状態 = False
        Me.btn選択_面会._Myツールチップ = ""
        Me.btn選択_面会._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn選択_面会._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn選択_面会._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn選択_面会._Myフォーカス_表面色 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.btn選択_面会._Myボタンタイプ = en.ButtonType.トグル_ボタン動作
        Me.btn選択_面会._My文字列 = "面　会"
        Me.btn選択_面会._My文字列フォント = Nothing
        Me.btn選択_面会._My文字表示位置 = en.文字列表示位置.センター
        Me.btn選択_面会._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn選択_面会._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn選択_面会._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn選択_面会._My無効_表面色 = System.Drawing.Color.WhiteSmoke
        Me.btn選択_面会._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn選択_面会._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn選択_面会._My通常_文字色 = System.Drawing.Color.Black
        Me.btn選択_面会._My通常_表面色 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.btn選択_面会._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn選択_面会._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn選択_面会._My選択中_文字色 = System.Drawing.Color.White
        Me.btn選択_面会._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn選択_面会.Location = New System.Drawing.Point(243, 8)
        Me.btn選択_面会.Name = "btn選択_面会"
        Me.btn選択_面会.Size = New System.Drawing.Size(70, 22)
        Me.btn選択_面会.TabIndex = 642
        '
        'btn選択_外泊
        '
        Me.btn選択_外泊._MyIs選択状態 = False
        Me.btn選択_外泊._Myツールチップ = ""
        Me.btn選択_外泊._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn選択_外泊._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn選択_外泊._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn選択_外泊._Myフォーカス_表面色 = System.Drawing.Color.PapayaWhip
        Me.btn選択_外泊._Myボタンタイプ = en.ButtonType.トグル_ボタン動作
        Me.btn選択_外泊._My文字列 = "外　泊"
        Me.btn選択_外泊._My文字列フォント = Nothing
        Me.btn選択_外泊._My文字表示位置 = en.文字列表示位置.センター
        Me.btn選択_外泊._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn選択_外泊._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn選択_外泊._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn選択_外泊._My無効_表面色 = System.Drawing.Color.White
        Me.btn選択_外泊._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn選択_外泊._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn選択_外泊._My通常_文字色 = System.Drawing.Color.Black
        Me.btn選択_外泊._My通常_表面色 = System.Drawing.Color.PapayaWhip
        Me.btn選択_外泊._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn選択_外泊._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn選択_外泊._My選択中_文字色 = System.Drawing.Color.White
        Me.btn選択_外泊._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn選択_外泊.Location = New System.Drawing.Point(167, 8)
        Me.btn選択_外泊.Name = "btn選択_外泊"
        Me.btn選択_外泊.Size = New System.Drawing.Size(70, 22)
        Me.btn選択_外泊.TabIndex = 641
        '
        'btn選択_外出
        '
        Me.btn選択_外出._MyIs選択状態 = False
        Me.btn選択_外出._Myツールチップ = ""
        Me.btn選択_外出._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn選択_外出._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn選択_外出._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn選択_外出._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn選択_外出._Myボタンタイプ = en.ButtonType.トグル_ボタン動作
        Me.btn選択_外出._My文字列 = "外　出"
        Me.btn選択_外出._My文字列フォント = Nothing
        Me.btn選択_外出._My文字表示位置 = en.文字列表示位置.センター
        Me.btn選択_外出._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn選択_外出._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn選択_外出._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn選択_外出._My無効_表面色 = System.Drawing.Color.White
        Me.btn選択_外出._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn選択_外出._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn選択_外出._My通常_文字色 = System.Drawing.Color.Black
        Me.btn選択_外出._My通常_表面色 = System.Drawing.Color.White
        Me.btn選択_外出._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn選択_外出._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn選択_外出._My選択中_文字色 = System.Drawing.Color.White
        Me.btn選択_外出._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn選択_外出.Location = New System.Drawing.Point(13, 8)
        Me.btn選択_外出.Name = "btn選択_外出"
        Me.btn選択_外出.Size = New System.Drawing.Size(70, 22)
        Me.btn選択_外出.TabIndex = 640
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
        Me.MyCombo職員情報1.Location = New System.Drawing.Point(331, 13)
        Me.MyCombo職員情報1.Name = "MyCombo職員情報1"
        Me.MyCombo職員情報1.Size = New System.Drawing.Size(129, 23)
        Me.MyCombo職員情報1.TabIndex = 396
        Me.MyCombo職員情報1.Tag = ""
        '
        'd外出外泊
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(494, 671)
        Me.Controls.Add(Me.zBase外泊)
        Me.Controls.Add(Me.btn選択_受診)
        Me.Controls.Add(Me.btn選択_面会)
        Me.Controls.Add(Me.btn選択_外泊)
        Me.Controls.Add(Me.btn選択_外出)
        Me.Controls.Add(Me.zBase面会)
        Me.Controls.Add(Me.zBase受診)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.grp関連情報への登録)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.lbl記録日時)
        Me.Controls.Add(Me.TableLayoutPanel2)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "d外出外泊"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "外出外泊記録"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.grp関連情報への登録.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.zBase外出.ResumeLayout(False)
        Me.zBase外出.PerformLayout()
        Me.zBase外泊.ResumeLayout(False)
        Me.zBase外泊.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.zBase受診.ResumeLayout(False)
        Me.zBase受診.PerformLayout()
        Me.zBase面会.ResumeLayout(False)
        Me.zBase面会.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents time記録日時 As TelmeVik.MyTime
    Friend WithEvents date記録日時 As TelmeVik.MyDate
    Friend WithEvents lbl性別と年齢 As System.Windows.Forms.Label
    Friend WithEvents grp関連情報への登録 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents chk経過記録にも反映 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lbl利用者名 As System.Windows.Forms.Label
    Friend WithEvents btn削除 As System.Windows.Forms.Button
    Friend WithEvents lbl記録日時 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents chk連絡メールで通知 As System.Windows.Forms.CheckBox
    Friend WithEvents cmb連絡メール_グループ As System.Windows.Forms.ComboBox
    Friend WithEvents radio予定 As System.Windows.Forms.RadioButton
    Friend WithEvents radio出る As System.Windows.Forms.RadioButton
    Friend WithEvents radio戻る As System.Windows.Forms.RadioButton
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents histコメント As TelmeVik.MyHistoryCombo
    Friend WithEvents txt内容 As System.Windows.Forms.TextBox
    Friend WithEvents btn外出外泊内容複写 As System.Windows.Forms.Button
    Friend WithEvents zBase外泊 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents time外泊_終了時間 As TelmeVik.MyTime
    Friend WithEvents date外泊_終了日付 As TelmeVik.MyDate
    Friend WithEvents radio外泊 As System.Windows.Forms.RadioButton
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents hist外泊先 As TelmeVik.MyHistoryCombo
    Friend WithEvents time外泊_開始時間 As TelmeVik.MyTime
    Friend WithEvents date外泊_開始日付 As TelmeVik.MyDate
    Friend WithEvents zBase外出 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents radio外出 As System.Windows.Forms.RadioButton
    Friend WithEvents time外出_開始時間 As TelmeVik.MyTime
    Friend WithEvents time外出_終了時間 As TelmeVik.MyTime
    Friend WithEvents date外出日付 As TelmeVik.MyDate
    Friend WithEvents hist外出先 As TelmeVik.MyHistoryCombo
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents zBase受診 As System.Windows.Forms.Panel
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents MyHistoryCombo2 As TelmeVik.MyHistoryCombo
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents MyTime1 As TelmeVik.MyTime
    Friend WithEvents MyTime2 As TelmeVik.MyTime
    Friend WithEvents MyDate1 As TelmeVik.MyDate
    Friend WithEvents hist受診医療機関 As TelmeVik.MyHistoryCombo
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents zBase面会 As System.Windows.Forms.Panel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents MyTime3 As TelmeVik.MyTime
    Friend WithEvents MyTime4 As TelmeVik.MyTime
    Friend WithEvents MyDate2 As TelmeVik.MyDate
    Friend WithEvents MyHistoryCombo1 As TelmeVik.MyHistoryCombo
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents btn選択_受診 As TelmeVik.MyButton
    Friend WithEvents btn選択_面会 As TelmeVik.MyButton
    Friend WithEvents btn選択_外泊 As TelmeVik.MyButton
    Friend WithEvents btn選択_外出 As TelmeVik.MyButton
    Friend WithEvents MyCombo職員情報1 As TelmeVik.MyCombo職員情報
End Class
