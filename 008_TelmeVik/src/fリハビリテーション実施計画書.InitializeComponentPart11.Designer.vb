Partial Public Class fリハビリテーション実施計画書
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart11()
        '
        'MyCombo職員情報_看護介護2
        '
        Me.MyCombo職員情報_看護介護2.Tag = "チーム看護介護_2,varchar,12"
        '
        'MyHistoryCombo看護介護_3
        '
        Me.MyHistoryCombo看護介護_3._MyMax漢字文字数 = 16
        Me.MyHistoryCombo看護介護_3._Myかな漢字モード = True
        Me.MyHistoryCombo看護介護_3._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo看護介護_3._Myツールチップ = Nothing
        Me.MyHistoryCombo看護介護_3._Myデータ取得または設定 = ""
        Me.MyHistoryCombo看護介護_3._Myヒストリ項目名 = "職種_看護介護"
        Me.MyHistoryCombo看護介護_3.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo看護介護_3.Location = New System.Drawing.Point(174, 44)
        Me.MyHistoryCombo看護介護_3.Name = "MyHistoryCombo看護介護_3"
        Me.MyHistoryCombo看護介護_3.Size = New System.Drawing.Size(213, 20)
        Me.MyHistoryCombo看護介護_3.TabIndex = 16
        Me.MyHistoryCombo看護介護_3.Tag = "チーム看護介護_3_職種,varchar"
        '
        'MyCombo職員情報_看護介護3
        '
        Me.MyCombo職員情報_看護介護3._Isリスト先頭に空行あり = True
        Me.MyCombo職員情報_看護介護3._Selected職員Key = ""
        Me.MyCombo職員情報_看護介護3._指定サービス種類 = 0
        Me.MyCombo職員情報_看護介護3._空行のキャプション = ""
        Me.MyCombo職員情報_看護介護3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.MyCombo職員情報_看護介護3.FormattingEnabled = True
        Me.MyCombo職員情報_看護介護3.Location = New System.Drawing.Point(14, 43)
        Me.MyCombo職員情報_看護介護3.Name = "MyCombo職員情報_看護介護3"
        Me.MyCombo職員情報_看護介護3.Size = New System.Drawing.Size(134, 20)
        Me.MyCombo職員情報_看護介護3.TabIndex = 26
        Me.MyCombo職員情報_看護介護3.Tag = "チーム看護介護_3,varchar,12"
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Location = New System.Drawing.Point(154, 48)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(257, 12)
        Me.Label77.TabIndex = 15
        Me.Label77.Text = "（　　　　　　　     　　　　　   　　　）"
        '
        'MyHistoryCombo看護介護_2
        '
        Me.MyHistoryCombo看護介護_2._MyMax漢字文字数 = 16
        Me.MyHistoryCombo看護介護_2._Myかな漢字モード = True
        Me.MyHistoryCombo看護介護_2._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo看護介護_2._Myツールチップ = Nothing
        Me.MyHistoryCombo看護介護_2._Myデータ取得または設定 = ""
        Me.MyHistoryCombo看護介護_2._Myヒストリ項目名 = "職種_看護介護"
        Me.MyHistoryCombo看護介護_2.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo看護介護_2.Location = New System.Drawing.Point(569, 19)
        Me.MyHistoryCombo看護介護_2.Name = "MyHistoryCombo看護介護_2"
        Me.MyHistoryCombo看護介護_2.Size = New System.Drawing.Size(213, 20)
        Me.MyHistoryCombo看護介護_2.TabIndex = 13
        Me.MyHistoryCombo看護介護_2.Tag = "チーム看護介護_2_職種,varchar"
        '
        'MyCombo職員情報_看護介護1
        '
        Me.MyCombo職員情報_看護介護1._Isリスト先頭に空行あり = True
        Me.MyCombo職員情報_看護介護1._Selected職員Key = ""
        Me.MyCombo職員情報_看護介護1._指定サービス種類 = 0
        Me.MyCombo職員情報_看護介護1._空行のキャプション = ""
        Me.MyCombo職員情報_看護介護1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.MyCombo職員情報_看護介護1.FormattingEnabled = True
        Me.MyCombo職員情報_看護介護1.Location = New System.Drawing.Point(14, 17)
        Me.MyCombo職員情報_看護介護1.Name = "MyCombo職員情報_看護介護1"
        Me.MyCombo職員情報_看護介護1.Size = New System.Drawing.Size(134, 20)
        Me.MyCombo職員情報_看護介護1.TabIndex = 24
        Me.MyCombo職員情報_看護介護1.Tag = "チーム看護介護_1,varchar,12"
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Location = New System.Drawing.Point(549, 23)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(257, 12)
        Me.Label78.TabIndex = 12
        Me.Label78.Text = "（　　　　　　　     　　　　　   　　　）"
        '
        'MyHistoryCombo看護介護_1
        '
        Me.MyHistoryCombo看護介護_1._MyMax漢字文字数 = 16
        Me.MyHistoryCombo看護介護_1._Myかな漢字モード = True
        Me.MyHistoryCombo看護介護_1._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo看護介護_1._Myツールチップ = Nothing
        Me.MyHistoryCombo看護介護_1._Myデータ取得または設定 = ""
        Me.MyHistoryCombo看護介護_1._Myヒストリ項目名 = "職種_看護介護"
        Me.MyHistoryCombo看護介護_1.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo看護介護_1.Location = New System.Drawing.Point(174, 18)
        Me.MyHistoryCombo看護介護_1.Name = "MyHistoryCombo看護介護_1"
        Me.MyHistoryCombo看護介護_1.Size = New System.Drawing.Size(213, 20)
        Me.MyHistoryCombo看護介護_1.TabIndex = 10
        Me.MyHistoryCombo看護介護_1.Tag = "チーム看護介護_1_職種,varchar"
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Location = New System.Drawing.Point(154, 22)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(257, 12)
        Me.Label79.TabIndex = 8
        Me.Label79.Text = "（　　　　　　　     　　　　　   　　　）"
        '
        'GroupBox25
        '
        Me.GroupBox25.Controls.Add(Me.MyCombo職員情報_PTOTST_4)
        Me.GroupBox25.Controls.Add(Me.MyHistoryComboPTOTST_4)
        Me.GroupBox25.Controls.Add(Me.MyCombo職員情報_PTOTST_2)
        Me.GroupBox25.Controls.Add(Me.MyCombo職員情報_PTOTST_3)
        Me.GroupBox25.Controls.Add(Me.Label80)
        Me.GroupBox25.Controls.Add(Me.MyHistoryComboPTOTST_3)
        Me.GroupBox25.Controls.Add(Me.MyCombo職員情報_PTOTST_1)
        Me.GroupBox25.Controls.Add(Me.MyHistoryComboPTOTST_2)
        Me.GroupBox25.Controls.Add(Me.Label81)
        Me.GroupBox25.Controls.Add(Me.Label82)
        Me.GroupBox25.Controls.Add(Me.MyHistoryComboPTOTST_1)
        Me.GroupBox25.Controls.Add(Me.Label83)
        Me.GroupBox25.Location = New System.Drawing.Point(61, 76)
        Me.GroupBox25.Name = "GroupBox25"
        Me.GroupBox25.Size = New System.Drawing.Size(819, 75)
        Me.GroupBox25.TabIndex = 9
        Me.GroupBox25.TabStop = False
        Me.GroupBox25.Text = "●ＰＴ・ＯＴ・ＳＴ："
        '
        'MyCombo職員情報_PTOTST_4
        '
        Me.MyCombo職員情報_PTOTST_4._Isリスト先頭に空行あり = True
        Me.MyCombo職員情報_PTOTST_4._Selected職員Key = ""
        Me.MyCombo職員情報_PTOTST_4._指定サービス種類 = 0
        Me.MyCombo職員情報_PTOTST_4._空行のキャプション = ""
        Me.MyCombo職員情報_PTOTST_4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.MyCombo職員情報_PTOTST_4.FormattingEnabled = True
        Me.MyCombo職員情報_PTOTST_4.Location = New System.Drawing.Point(409, 45)
        Me.MyCombo職員情報_PTOTST_4.Name = "MyCombo職員情報_PTOTST_4"
        Me.MyCombo職員情報_PTOTST_4.Size = New System.Drawing.Size(134, 20)
        Me.MyCombo職員情報_PTOTST_4.TabIndex = 23
        Me.MyCombo職員情報_PTOTST_4.Tag = "チームPTOTST_4,varchar,12"
        '
        'MyHistoryComboPTOTST_4
        '
        Me.MyHistoryComboPTOTST_4._MyMax漢字文字数 = 16
        Me.MyHistoryComboPTOTST_4._Myかな漢字モード = True
        Me.MyHistoryComboPTOTST_4._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryComboPTOTST_4._Myツールチップ = Nothing
        Me.MyHistoryComboPTOTST_4._Myデータ取得または設定 = ""
        Me.MyHistoryComboPTOTST_4._Myヒストリ項目名 = "職種_PTOTST"
        Me.MyHistoryComboPTOTST_4.BackColor = System.Drawing.Color.White
        Me.MyHistoryComboPTOTST_4.Location = New System.Drawing.Point(570, 45)
        Me.MyHistoryComboPTOTST_4.Name = "MyHistoryComboPTOTST_4"
        Me.MyHistoryComboPTOTST_4.Size = New System.Drawing.Size(213, 20)
        Me.MyHistoryComboPTOTST_4.TabIndex = 19
        Me.MyHistoryComboPTOTST_4.Tag = "チームPTOTST_4_職種,varchar"
        '
        'MyCombo職員情報_PTOTST_2
        '
        Me.MyCombo職員情報_PTOTST_2._Isリスト先頭に空行あり = True
        Me.MyCombo職員情報_PTOTST_2._Selected職員Key = ""
        Me.MyCombo職員情報_PTOTST_2._指定サービス種類 = 0
        Me.MyCombo職員情報_PTOTST_2._空行のキャプション = ""
        Me.MyCombo職員情報_PTOTST_2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.MyCombo職員情報_PTOTST_2.FormattingEnabled = True
        Me.MyCombo職員情報_PTOTST_2.Location = New System.Drawing.Point(409, 18)
        Me.MyCombo職員情報_PTOTST_2.Name = "MyCombo職員情報_PTOTST_2"
        Me.MyCombo職員情報_PTOTST_2.Size = New System.Drawing.Size(134, 20)
        Me.MyCombo職員情報_PTOTST_2.TabIndex = 21
        Me.MyCombo職員情報_PTOTST_2.Tag = "チームPTOTST_2,varchar,12"
        '
        'MyCombo職員情報_PTOTST_3
        '
        Me.MyCombo職員情報_PTOTST_3._Isリスト先頭に空行あり = True
        Me.MyCombo職員情報_PTOTST_3._Selected職員Key = ""
        Me.MyCombo職員情報_PTOTST_3._指定サービス種類 = 0
        Me.MyCombo職員情報_PTOTST_3._空行のキャプション = ""
        Me.MyCombo職員情報_PTOTST_3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.MyCombo職員情報_PTOTST_3.FormattingEnabled = True
        Me.MyCombo職員情報_PTOTST_3.Location = New System.Drawing.Point(14, 43)
        Me.MyCombo職員情報_PTOTST_3.Name = "MyCombo職員情報_PTOTST_3"
        Me.MyCombo職員情報_PTOTST_3.Size = New System.Drawing.Size(134, 20)
        Me.MyCombo職員情報_PTOTST_3.TabIndex = 22
        Me.MyCombo職員情報_PTOTST_3.Tag = "チームPTOTST_3,varchar,12"
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Location = New System.Drawing.Point(550, 49)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(257, 12)
        Me.Label80.TabIndex = 18
        Me.Label80.Text = "（　　　　　　　     　　　　　   　　　）"
        '
        'MyHistoryComboPTOTST_3
        '
        Me.MyHistoryComboPTOTST_3._MyMax漢字文字数 = 16
        Me.MyHistoryComboPTOTST_3._Myかな漢字モード = True
        Me.MyHistoryComboPTOTST_3._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryComboPTOTST_3._Myツールチップ = Nothing
        Me.MyHistoryComboPTOTST_3._Myデータ取得または設定 = ""
        Me.MyHistoryComboPTOTST_3._Myヒストリ項目名 = "職種_PTOTST"
        Me.MyHistoryComboPTOTST_3.BackColor = System.Drawing.Color.White
        Me.MyHistoryComboPTOTST_3.Location = New System.Drawing.Point(174, 44)
        Me.MyHistoryComboPTOTST_3.Name = "MyHistoryComboPTOTST_3"
        Me.MyHistoryComboPTOTST_3.Size = New System.Drawing.Size(213, 20)
        Me.MyHistoryComboPTOTST_3.TabIndex = 16
        Me.MyHistoryComboPTOTST_3.Tag = "チームPTOTST_3_職種,varchar"
        '
        'MyCombo職員情報_PTOTST_1
        '
        Me.MyCombo職員情報_PTOTST_1._Isリスト先頭に空行あり = True
        Me.MyCombo職員情報_PTOTST_1._Selected職員Key = ""
        Me.MyCombo職員情報_PTOTST_1._指定サービス種類 = 0
        Me.MyCombo職員情報_PTOTST_1._空行のキャプション = ""
        Me.MyCombo職員情報_PTOTST_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.MyCombo職員情報_PTOTST_1.FormattingEnabled = True
        Me.MyCombo職員情報_PTOTST_1.Location = New System.Drawing.Point(14, 17)
        Me.MyCombo職員情報_PTOTST_1.Name = "MyCombo職員情報_PTOTST_1"
        Me.MyCombo職員情報_PTOTST_1.Size = New System.Drawing.Size(134, 20)
        Me.MyCombo職員情報_PTOTST_1.TabIndex = 20
        Me.MyCombo職員情報_PTOTST_1.Tag = "チームPTOTST_1,varchar"
        '
        'MyHistoryComboPTOTST_2
        '
        Me.MyHistoryComboPTOTST_2._MyMax漢字文字数 = 16
        Me.MyHistoryComboPTOTST_2._Myかな漢字モード = True
        Me.MyHistoryComboPTOTST_2._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryComboPTOTST_2._Myツールチップ = Nothing
        Me.MyHistoryComboPTOTST_2._Myデータ取得または設定 = ""
        Me.MyHistoryComboPTOTST_2._Myヒストリ項目名 = "職種_PTOTST"
        Me.MyHistoryComboPTOTST_2.BackColor = System.Drawing.Color.White
        Me.MyHistoryComboPTOTST_2.Location = New System.Drawing.Point(570, 17)
        Me.MyHistoryComboPTOTST_2.Name = "MyHistoryComboPTOTST_2"
        Me.MyHistoryComboPTOTST_2.Size = New System.Drawing.Size(213, 20)
        Me.MyHistoryComboPTOTST_2.TabIndex = 13
        Me.MyHistoryComboPTOTST_2.Tag = "チームPTOTST_2_職種,varchar"
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Location = New System.Drawing.Point(154, 48)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(257, 12)
        Me.Label81.TabIndex = 15
        Me.Label81.Text = "（　　　　　　　     　　　　　   　　　）"
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Location = New System.Drawing.Point(549, 22)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(257, 12)
        Me.Label82.TabIndex = 12
        Me.Label82.Text = "（　　　      　　　　　　　　　  　　　）"
        '
        'MyHistoryComboPTOTST_1
        '
        Me.MyHistoryComboPTOTST_1._MyMax漢字文字数 = 16
        Me.MyHistoryComboPTOTST_1._Myかな漢字モード = True
        Me.MyHistoryComboPTOTST_1._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryComboPTOTST_1._Myツールチップ = Nothing
        Me.MyHistoryComboPTOTST_1._Myデータ取得または設定 = ""
        Me.MyHistoryComboPTOTST_1._Myヒストリ項目名 = "職種_PTOTST"
        Me.MyHistoryComboPTOTST_1.BackColor = System.Drawing.Color.White
        Me.MyHistoryComboPTOTST_1.Location = New System.Drawing.Point(175, 18)
        Me.MyHistoryComboPTOTST_1.Name = "MyHistoryComboPTOTST_1"
        Me.MyHistoryComboPTOTST_1.Size = New System.Drawing.Size(213, 20)
        Me.MyHistoryComboPTOTST_1.TabIndex = 10
        Me.MyHistoryComboPTOTST_1.Tag = "チームPTOTST_1_職種,varchar"
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Location = New System.Drawing.Point(154, 22)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(257, 12)
        Me.Label83.TabIndex = 8
        Me.Label83.Text = "（　　　　　　　     　　　　　   　　　）"
        '
        'GroupBox26
        '
        Me.GroupBox26.Controls.Add(Me.MyCombo職員情報_担当医)
        Me.GroupBox26.Location = New System.Drawing.Point(61, 20)
        Me.GroupBox26.Name = "GroupBox26"
        Me.GroupBox26.Size = New System.Drawing.Size(191, 50)
        Me.GroupBox26.TabIndex = 8
        Me.GroupBox26.TabStop = False
        Me.GroupBox26.Text = "担当医"
        '
        'MyCombo職員情報_担当医
        '
        Me.MyCombo職員情報_担当医._Isリスト先頭に空行あり = True
        Me.MyCombo職員情報_担当医._Selected職員Key = ""
        Me.MyCombo職員情報_担当医._指定サービス種類 = 0
        Me.MyCombo職員情報_担当医._空行のキャプション = ""
        Me.MyCombo職員情報_担当医.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.MyCombo職員情報_担当医.FormattingEnabled = True
        Me.MyCombo職員情報_担当医.Location = New System.Drawing.Point(14, 18)
        Me.MyCombo職員情報_担当医.Name = "MyCombo職員情報_担当医"
        Me.MyCombo職員情報_担当医.Size = New System.Drawing.Size(134, 20)
        Me.MyCombo職員情報_担当医.TabIndex = 24
        Me.MyCombo職員情報_担当医.Tag = "担当医,varchar"
        '
        'GroupBox27
        '
        Me.GroupBox27.Controls.Add(Me.Label84)
        Me.GroupBox27.Location = New System.Drawing.Point(15, 20)
        Me.GroupBox27.Name = "GroupBox27"
        Me.GroupBox27.Size = New System.Drawing.Size(38, 303)
        Me.GroupBox27.TabIndex = 6
        Me.GroupBox27.TabStop = False
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Location = New System.Drawing.Point(11, 97)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(17, 108)
        Me.Label84.TabIndex = 0
        Me.Label84.Text = "担" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "当" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "チ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "｜" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ム"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.cmb要介護度)
        Me.GroupBox4.Controls.Add(Me.Label3)
        Me.GroupBox4.Location = New System.Drawing.Point(744, 105)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(204, 34)
        Me.GroupBox4.TabIndex = 6
        Me.GroupBox4.TabStop = False
        '
        'cmb要介護度
        '
        Me.cmb要介護度.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb要介護度.FormattingEnabled = True
        Me.cmb要介護度.Location = New System.Drawing.Point(75, 10)
        Me.cmb要介護度.Name = "cmb要介護度"
        Me.cmb要介護度.Size = New System.Drawing.Size(121, 20)
        Me.cmb要介護度.TabIndex = 3
        Me.cmb要介護度.Tag = "要介護度,varchar,20"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(15, 15)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 12)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "要介護度"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.MyDate2)
        Me.GroupBox3.Location = New System.Drawing.Point(487, 105)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(255, 33)
        Me.GroupBox3.TabIndex = 5
        Me.GroupBox3.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(16, 13)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(89, 12)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "計画評価実施日"
        '
        'MyDate2
        '
        Me.MyDate2._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.MyDate2._MyIsボタン表示 = True
        Me.MyDate2._My日付 = New Date(CType(0, Long))
        Me.MyDate2.BackColor = System.Drawing.Color.White
        Me.MyDate2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyDate2.Location = New System.Drawing.Point(110, 10)
        Me.MyDate2.Name = "MyDate2"
        Me.MyDate2.Size = New System.Drawing.Size(126, 19)
        Me.MyDate2.TabIndex = 1
        Me.MyDate2.Tag = "計画評価実施日,datetime"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.MyDate1)
        Me.GroupBox2.Location = New System.Drawing.Point(18, 105)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(254, 33)
        Me.GroupBox2.TabIndex = 4
        Me.GroupBox2.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(16, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 12)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "作成年月日"
        '
        'MyDate1
        '
        Me.MyDate1._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.MyDate1._MyIsボタン表示 = True
        Me.MyDate1._My日付 = New Date(CType(0, Long))
        Me.MyDate1.BackColor = System.Drawing.Color.White
        Me.MyDate1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyDate1.Location = New System.Drawing.Point(109, 10)
        Me.MyDate1.Name = "MyDate1"
        Me.MyDate1.Size = New System.Drawing.Size(126, 19)
        Me.MyDate1.TabIndex = 1
        Me.MyDate1.Tag = "作成年月日,datetime"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RadioButton3)
        Me.GroupBox1.Controls.Add(Me.RadioButton2)
        Me.GroupBox1.Controls.Add(Me.RadioButton1)
        Me.GroupBox1.Location = New System.Drawing.Point(278, 105)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(203, 33)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Location = New System.Drawing.Point(123, 12)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(57, 16)
        Me.RadioButton3.TabIndex = 2
        Me.RadioButton3.Tag = "作成ステータス,varchar,10,リピート"
        Me.RadioButton3.Text = "リピート"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(68, 12)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton2.TabIndex = 1
        Me.RadioButton2.Tag = "作成ステータス,varchar,10,継続"
        Me.RadioButton2.Text = "継続"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Location = New System.Drawing.Point(15, 12)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Tag = "作成ステータス,varchar,10,初回"
        Me.RadioButton1.Text = "初回"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'My利用者パネル1
        '
        Me.My利用者パネル1._MyIs他支援事業所 = False
        Me.My利用者パネル1._MyIs公費あり = False
        Me.My利用者パネル1._MyIs負担額減額あり = False
        Me.My利用者パネル1._MyMajorNo = en.タブボタン_番号.TOP画面
        Me.My利用者パネル1._Myケアマネージャ = ""
        Me.My利用者パネル1._My他支援事業所_担当者名 = Nothing
        Me.My利用者パネル1._My他支援事業所名 = Nothing
        Me.My利用者パネル1._My他支援事業所番号 = Nothing
        Me.My利用者パネル1._My利用者連絡先ツールチップ情報 = ""
        Me.My利用者パネル1._My性別 = ""
        Me.My利用者パネル1._My氏名_名 = ""
        Me.My利用者パネル1._My氏名_名_カナ = ""
        Me.My利用者パネル1._My氏名_姓 = ""
        Me.My利用者パネル1._My氏名_姓_カナ = ""
        Me.My利用者パネル1._My生年月日 = New Date(CType(0, Long))
        Me.My利用者パネル1._My申請区分 = "　----"
        Me.My利用者パネル1._My要介護度 = ""
        Me.My利用者パネル1._My認定有効期間_文字色 = System.Drawing.Color.Black
        Me.My利用者パネル1._My認定有効期間_終了日 = New Date(CType(0, Long))
        Me.My利用者パネル1._My認定有効期間_開始日 = New Date(CType(0, Long))
        Me.My利用者パネル1.Location = New System.Drawing.Point(18, 45)
        Me.My利用者パネル1.Name = "My利用者パネル1"
        Me.My利用者パネル1.Size = New System.Drawing.Size(712, 56)
        Me.My利用者パネル1.TabIndex = 25
        '
        'fリハビリテーション実施計画書
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1020, 667)
        Me.Controls.Add(Me.cmb計画作成日)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.My利用者パネル1)
        Me.Controls.Add(Me.btn削除)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.btn印刷)
        Me.Controls.Add(Me.btn保存)
        Me.Controls.Add(Me.btn新規)
        Me.Controls.Add(Me.PictureBox1)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "fリハビリテーション実施計画書"
        Me.ShowInTaskbar = False
        Me.Text = "f利用者_被保画面"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.TabPage日常生活社会活動1.ResumeLayout(False)
        Me.PnlColumTitle1.ResumeLayout(False)
        Me.PnlColumTitle1.PerformLayout()
        Me.PnlDetailBody1.ResumeLayout(False)
        Me.PnlLines1_5.ResumeLayout(False)
        Me.Panel83.ResumeLayout(False)
        Me.Panel84.ResumeLayout(False)
        Me.Panel84.PerformLayout()
        Me.Panel91.ResumeLayout(False)
        Me.Panel91.PerformLayout()
        Me.Panel86.ResumeLayout(False)
        Me.Panel86.PerformLayout()
        Me.Panel90.ResumeLayout(False)
        Me.Panel85.ResumeLayout(False)
        Me.Panel89.ResumeLayout(False)
        Me.Panel89.PerformLayout()
        Me.Panel87.ResumeLayout(False)
        Me.Panel87.PerformLayout()
        Me.Panel88.ResumeLayout(False)
        Me.PnlSentFrame1_1.ResumeLayout(False)
        Me.PnlLines1_4.ResumeLayout(False)
        Me.Panel64.ResumeLayout(False)
        Me.Panel64.PerformLayout()
        Me.Panel69.ResumeLayout(False)
        Me.Panel69.PerformLayout()
        Me.Panel70.ResumeLayout(False)
        Me.Panel68.ResumeLayout(False)
        Me.Panel71.ResumeLayout(False)
        Me.Panel71.PerformLayout()
        Me.Panel65.ResumeLayout(False)
        Me.Panel67.ResumeLayout(False)
        Me.Panel67.PerformLayout()
        Me.Panel63.ResumeLayout(False)
        Me.Panel66.ResumeLayout(False)
        Me.Panel66.PerformLayout()
        Me.PnlSentFrame1_3.ResumeLayout(False)
        Me.PnlLines1_3.ResumeLayout(False)
        Me.Panel74.ResumeLayout(False)
        Me.Panel74.PerformLayout()
        Me.Panel73.ResumeLayout(False)
        Me.Panel76.ResumeLayout(False)
        Me.Panel76.PerformLayout()
        Me.Panel77.ResumeLayout(False)
        Me.Panel77.PerformLayout()
        Me.Panel81.ResumeLayout(False)
        Me.Panel81.PerformLayout()
        Me.Panel78.ResumeLayout(False)
        Me.Panel75.ResumeLayout(False)
        Me.Panel79.ResumeLayout(False)
        Me.Panel79.PerformLayout()
        Me.Panel80.ResumeLayout(False)
        Me.PnlSentFrame1_2.ResumeLayout(False)
        Me.PnlLines1_2.ResumeLayout(False)
        Me.Panel53.ResumeLayout(False)
        Me.Panel54.ResumeLayout(False)
        Me.Panel54.PerformLayout()
        Me.Panel58.ResumeLayout(False)
        Me.Panel56.ResumeLayout(False)
        Me.Panel56.PerformLayout()
        Me.Panel61.ResumeLayout(False)
        Me.Panel61.PerformLayout()
        Me.Panel60.ResumeLayout(False)
        Me.Panel55.ResumeLayout(False)
        Me.Panel59.ResumeLayout(False)
        Me.Panel59.PerformLayout()
        Me.Panel57.ResumeLayout(False)
        Me.Panel57.PerformLayout()
        Me.PnlLines1_1.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.PnlColumBody1.ResumeLayout(False)
        Me.Pnlcolum1_5_その他.ResumeLayout(False)
        Me.Pnlcolum1_4_屋外移動.ResumeLayout(False)
        Me.Pnlcolum1_4_屋外移動.PerformLayout()
        Me.Pnlcolum1_3_屋内移動.ResumeLayout(False)
        Me.Pnlcolum1_3_屋内移動.PerformLayout()
        Me.Pnlcolum1_2_階段昇降.ResumeLayout(False)
        Me.Pnlcolum1_2_階段昇降.PerformLayout()
        Me.Pnlcolum1_1_トイレ.ResumeLayout(False)
        Me.Pnlcolum1_1_トイレ.PerformLayout()
        Me.TabPage日常生活社会活動2.ResumeLayout(False)
        Me.PnlColumTitle2.ResumeLayout(False)
        Me.PnlColumTitle2.PerformLayout()
        Me.PnlColumBody2.ResumeLayout(False)
        Me.Pnlcolum2_1_食事.ResumeLayout(False)
        Me.Pnlcolum2_1_食事.PerformLayout()
        Me.Pnlcolum2_12_その他3.ResumeLayout(False)
        Me.Pnlcolum2_11_その他2.ResumeLayout(False)
        Me.Pnlcolum2_10_その他1.ResumeLayout(False)
        Me.Pnlcolum2_9_外出.ResumeLayout(False)
        Me.Pnlcolum2_9_外出.PerformLayout()
        Me.Pnlcolum2_8_家事.ResumeLayout(False)
        Me.Pnlcolum2_8_家事.PerformLayout()
        Me.Pnlcolum2_7_コミュ.ResumeLayout(False)
        Me.Pnlcolum2_7_コミュ.PerformLayout()
        Me.Pnlcolum2_6_入浴.ResumeLayout(False)
        Me.Pnlcolum2_6_入浴.PerformLayout()
        Me.Pnlcolum2_5_更衣.ResumeLayout(False)
        Me.Pnlcolum2_5_更衣.PerformLayout()
        Me.Pnlcolum2_4_整容.ResumeLayout(False)
        Me.Pnlcolum2_4_整容.PerformLayout()
        Me.Pnlcolum2_3_排泄夜.ResumeLayout(False)
        Me.Pnlcolum2_3_排泄夜.PerformLayout()
        Me.Pnlcolum2_2_排泄昼.ResumeLayout(False)
        Me.Pnlcolum2_2_排泄昼.PerformLayout()
        Me.PnlDetailBody2.ResumeLayout(False)
        Me.PnlLines2_12.ResumeLayout(False)
        Me.Panel180.ResumeLayout(False)
        Me.Panel180.PerformLayout()
        Me.Panel187.ResumeLayout(False)
        Me.Panel187.PerformLayout()
        Me.Panel186.ResumeLayout(False)
        Me.Panel185.ResumeLayout(False)
        Me.Panel185.PerformLayout()
        Me.Panel184.ResumeLayout(False)
        Me.Panel183.ResumeLayout(False)
        Me.Panel183.PerformLayout()
        Me.Panel182.ResumeLayout(False)
        Me.Panel182.PerformLayout()
        Me.Panel181.ResumeLayout(False)
        Me.Panel179.ResumeLayout(False)
        Me.PnlLines2_11.ResumeLayout(False)
        Me.Panel190.ResumeLayout(False)
        Me.Panel190.PerformLayout()
        Me.Panel197.ResumeLayout(False)
        Me.Panel197.PerformLayout()
        Me.Panel196.ResumeLayout(False)
        Me.Panel195.ResumeLayout(False)
        Me.Panel195.PerformLayout()
        Me.Panel194.ResumeLayout(False)
        Me.Panel193.ResumeLayout(False)
        Me.Panel193.PerformLayout()
        Me.Panel192.ResumeLayout(False)
        Me.Panel192.PerformLayout()
        Me.Panel191.ResumeLayout(False)
        Me.Panel189.ResumeLayout(False)
        Me.PnlLines2_8.ResumeLayout(False)
        Me.Panel139.ResumeLayout(False)
        Me.Panel139.PerformLayout()
        Me.Panel146.ResumeLayout(False)
        Me.Panel146.PerformLayout()
        Me.Panel145.ResumeLayout(False)
        Me.Panel144.ResumeLayout(False)
        Me.Panel144.PerformLayout()
        Me.Panel143.ResumeLayout(False)
        Me.Panel138.ResumeLayout(False)
        Me.Panel142.ResumeLayout(False)
        Me.Panel142.PerformLayout()
        Me.Panel141.ResumeLayout(False)
        Me.Panel141.PerformLayout()
        Me.Panel140.ResumeLayout(False)
        Me.PnlLines2_10.ResumeLayout(False)
        Me.Panel200.ResumeLayout(False)
        Me.Panel200.PerformLayout()
        Me.Panel206.ResumeLayout(False)
        Me.Panel206.PerformLayout()
        Me.Panel205.ResumeLayout(False)
        Me.Panel204.ResumeLayout(False)
        Me.Panel204.PerformLayout()
        Me.Panel203.ResumeLayout(False)
        Me.Panel202.ResumeLayout(False)
        Me.Panel202.PerformLayout()
        Me.Panel199.ResumeLayout(False)
        Me.Panel201.ResumeLayout(False)
        Me.Panel177.ResumeLayout(False)
        Me.Panel177.PerformLayout()
        Me.PnlLines2_7.ResumeLayout(False)
        Me.Panel149.ResumeLayout(False)
        Me.Panel149.PerformLayout()
        Me.Panel156.ResumeLayout(False)
        Me.Panel156.PerformLayout()
        Me.Panel155.ResumeLayout(False)
        Me.Panel154.ResumeLayout(False)
        Me.Panel154.PerformLayout()
        Me.Panel153.ResumeLayout(False)
        Me.Panel152.ResumeLayout(False)
        Me.Panel152.PerformLayout()
        Me.Panel151.ResumeLayout(False)
        Me.Panel151.PerformLayout()
        Me.Panel150.ResumeLayout(False)
        Me.Panel148.ResumeLayout(False)
        Me.PnlLines2_9.ResumeLayout(False)
        Me.Panel209.ResumeLayout(False)
        Me.Panel209.PerformLayout()
        Me.Panel216.ResumeLayout(False)
        Me.Panel216.PerformLayout()
        Me.Panel215.ResumeLayout(False)
        Me.Panel214.ResumeLayout(False)
        Me.Panel214.PerformLayout()
        Me.Panel210.ResumeLayout(False)
        Me.Panel213.ResumeLayout(False)
        Me.Panel212.ResumeLayout(False)
        Me.Panel212.PerformLayout()
        Me.Panel211.ResumeLayout(False)
        Me.Panel211.PerformLayout()
        Me.Panel208.ResumeLayout(False)
        Me.PnlLines2_5.ResumeLayout(False)
        Me.Panel168.ResumeLayout(False)
        Me.Panel168.PerformLayout()
        Me.Panel175.ResumeLayout(False)
        Me.Panel175.PerformLayout()
        Me.Panel174.ResumeLayout(False)
        Me.Panel173.ResumeLayout(False)
        Me.Panel173.PerformLayout()
        Me.Panel172.ResumeLayout(False)
        Me.Panel171.ResumeLayout(False)
        Me.Panel171.PerformLayout()
        Me.Panel170.ResumeLayout(False)
        Me.Panel170.PerformLayout()
        Me.Panel169.ResumeLayout(False)
        Me.Panel167.ResumeLayout(False)
        Me.PnlLines2_6.ResumeLayout(False)
        Me.Panel159.ResumeLayout(False)
        Me.Panel159.PerformLayout()
        Me.Panel165.ResumeLayout(False)
        Me.Panel165.PerformLayout()
        Me.Panel164.ResumeLayout(False)
        Me.Panel163.ResumeLayout(False)
        Me.Panel163.PerformLayout()
        Me.Panel162.ResumeLayout(False)
        Me.Panel161.ResumeLayout(False)
        Me.Panel161.PerformLayout()
        Me.Panel176.ResumeLayout(False)
        Me.Panel176.PerformLayout()
        Me.Panel160.ResumeLayout(False)
        Me.Panel158.ResumeLayout(False)
        Me.PnlLines2_4.ResumeLayout(False)
        Me.Panel119.ResumeLayout(False)
        Me.Panel119.PerformLayout()
        Me.Panel126.ResumeLayout(False)
        Me.Panel126.PerformLayout()
        Me.Panel125.ResumeLayout(False)
        Me.Panel124.ResumeLayout(False)
        Me.Panel124.PerformLayout()
        Me.Panel123.ResumeLayout(False)
        Me.Panel122.ResumeLayout(False)
        Me.Panel122.PerformLayout()
        Me.Panel121.ResumeLayout(False)
        Me.Panel121.PerformLayout()
        Me.Panel120.ResumeLayout(False)
        Me.Panel118.ResumeLayout(False)
        Me.PnlLines2_3.ResumeLayout(False)
        Me.Panel129.ResumeLayout(False)
        Me.Panel129.PerformLayout()
        Me.Panel131.ResumeLayout(False)
        Me.Panel131.PerformLayout()
        Me.Panel132.ResumeLayout(False)
        Me.Panel132.PerformLayout()
        Me.Panel133.ResumeLayout(False)
        Me.Panel134.ResumeLayout(False)
        Me.Panel134.PerformLayout()
        Me.Panel135.ResumeLayout(False)
        Me.Panel136.ResumeLayout(False)
        Me.Panel136.PerformLayout()
        Me.Panel130.ResumeLayout(False)
        Me.Panel128.ResumeLayout(False)
        Me.PnlLines2_2.ResumeLayout(False)
        Me.Panel109.ResumeLayout(False)
        Me.Panel109.PerformLayout()
        Me.Panel111.ResumeLayout(False)
        Me.Panel111.PerformLayout()
        Me.Panel112.ResumeLayout(False)
        Me.Panel112.PerformLayout()
        Me.Panel113.ResumeLayout(False)
        Me.Panel114.ResumeLayout(False)
        Me.Panel114.PerformLayout()
        Me.Panel115.ResumeLayout(False)
        Me.Panel116.ResumeLayout(False)
        Me.Panel116.PerformLayout()
        Me.Panel110.ResumeLayout(False)
        Me.Panel108.ResumeLayout(False)
        Me.PnlSentFrame2_3.ResumeLayout(False)
        Me.PnlLines2_1.ResumeLayout(False)
        Me.Panel100.ResumeLayout(False)
        Me.Panel99.ResumeLayout(False)
        Me.Panel99.PerformLayout()
        Me.Panel101.ResumeLayout(False)
        Me.Panel101.PerformLayout()
        Me.Panel102.ResumeLayout(False)
        Me.Panel102.PerformLayout()
        Me.Panel103.ResumeLayout(False)
        Me.Panel104.ResumeLayout(False)
        Me.Panel104.PerformLayout()
        Me.Panel105.ResumeLayout(False)
        Me.Panel106.ResumeLayout(False)
        Me.Panel106.PerformLayout()
        Me.Panel98.ResumeLayout(False)
        Me.PnlSentFrame2_2.ResumeLayout(False)
        Me.PnlSentFrame2_1.ResumeLayout(False)
        Me.TabPage起居動作摂食嚥下.ResumeLayout(False)
        Me.PnlColumBody3.ResumeLayout(False)
        Me.PnlColumTitle3.ResumeLayout(False)
        Me.PnlColumTitle3.PerformLayout()
        Me.Pnlcolum3_1_寝返り.ResumeLayout(False)
        Me.Pnlcolum3_1_寝返り.PerformLayout()
        Me.Pnlcolum3_8_摂食嚥下その他.ResumeLayout(False)
        Me.Pnlcolum3_7_摂食嚥下.ResumeLayout(False)
        Me.Pnlcolum3_7_摂食嚥下.PerformLayout()
        Me.Pnlcolum3_2_起きあがり.ResumeLayout(False)
        Me.Pnlcolum3_2_起きあがり.PerformLayout()
        Me.Pnlcolum3_5_立位.ResumeLayout(False)
        Me.Pnlcolum3_5_立位.PerformLayout()
        Me.Pnlcolum3_3_座位.ResumeLayout(False)
        Me.Pnlcolum3_3_座位.PerformLayout()
        Me.Pnlcolum3_6_その他.ResumeLayout(False)
        Me.Pnlcolum3_4_立ち上がり.ResumeLayout(False)
        Me.Pnlcolum3_4_立ち上がり.PerformLayout()
        Me.PnlDetailBody3.ResumeLayout(False)
        Me.PnlLines3_8.ResumeLayout(False)
        Me.Panel282.ResumeLayout(False)
        Me.Panel282.PerformLayout()
        Me.Panel289.ResumeLayout(False)
        Me.Panel289.PerformLayout()
        Me.Panel288.ResumeLayout(False)
        Me.Panel287.ResumeLayout(False)
        Me.Panel287.PerformLayout()
        Me.Panel283.ResumeLayout(False)
        Me.Panel286.ResumeLayout(False)
        Me.Panel285.ResumeLayout(False)
        Me.Panel285.PerformLayout()
        Me.Panel284.ResumeLayout(False)
        Me.Panel284.PerformLayout()
        Me.Panel281.ResumeLayout(False)
        Me.PnlLines3_1.ResumeLayout(False)
        Me.Panel219.ResumeLayout(False)
        Me.Panel219.PerformLayout()
        Me.Panel41.ResumeLayout(False)
        Me.Panel220.ResumeLayout(False)
        Me.Panel221.ResumeLayout(False)
        Me.Panel221.PerformLayout()
        Me.Panel222.ResumeLayout(False)
        Me.Panel222.PerformLayout()
        Me.Panel223.ResumeLayout(False)
        Me.Panel226.ResumeLayout(False)
        Me.Panel226.PerformLayout()
        Me.Panel224.ResumeLayout(False)
        Me.Panel224.PerformLayout()
        Me.Panel225.ResumeLayout(False)
        Me.PnlLines3_7.ResumeLayout(False)
        Me.Panel273.ResumeLayout(False)
        Me.Panel273.PerformLayout()
        Me.Panel272.ResumeLayout(False)
        Me.Panel280.ResumeLayout(False)
        Me.Panel280.PerformLayout()
        Me.Panel274.ResumeLayout(False)
        Me.Panel279.ResumeLayout(False)
        Me.Panel278.ResumeLayout(False)
        Me.Panel278.PerformLayout()
        Me.Panel277.ResumeLayout(False)
        Me.Panel276.ResumeLayout(False)
        Me.Panel276.PerformLayout()
        Me.Panel275.ResumeLayout(False)
        Me.Panel275.PerformLayout()
        Me.PnlLines3_6.ResumeLayout(False)
        Me.Panel264.ResumeLayout(False)
        Me.Panel264.PerformLayout()
        Me.Panel270.ResumeLayout(False)
        Me.Panel271.ResumeLayout(False)
        Me.Panel271.PerformLayout()
        Me.Panel269.ResumeLayout(False)
        Me.Panel269.PerformLayout()
        Me.Panel268.ResumeLayout(False)
        Me.Panel267.ResumeLayout(False)
        Me.Panel267.PerformLayout()
        Me.Panel266.ResumeLayout(False)
        Me.Panel266.PerformLayout()
        Me.Panel265.ResumeLayout(False)
        Me.Panel263.ResumeLayout(False)
        Me.PnlLines3_5.ResumeLayout(False)
        Me.Panel255.ResumeLayout(False)
        Me.Panel255.PerformLayout()
        Me.Panel257.ResumeLayout(False)
        Me.Panel257.PerformLayout()
        Me.Panel258.ResumeLayout(False)
        Me.Panel258.PerformLayout()
        Me.Panel259.ResumeLayout(False)
        Me.Panel260.ResumeLayout(False)
        Me.Panel260.PerformLayout()
        Me.Panel261.ResumeLayout(False)
        Me.Panel262.ResumeLayout(False)
        Me.Panel262.PerformLayout()
        Me.Panel256.ResumeLayout(False)
        Me.Panel254.ResumeLayout(False)
        Me.PnlLines3_4.ResumeLayout(False)
        Me.Panel246.ResumeLayout(False)
        Me.Panel246.PerformLayout()
        Me.Panel248.ResumeLayout(False)
        Me.Panel248.PerformLayout()
        Me.Panel249.ResumeLayout(False)
        Me.Panel249.PerformLayout()
        Me.Panel250.ResumeLayout(False)
        Me.Panel251.ResumeLayout(False)
        Me.Panel251.PerformLayout()
        Me.Panel252.ResumeLayout(False)
        Me.Panel253.ResumeLayout(False)
        Me.Panel253.PerformLayout()
        Me.Panel247.ResumeLayout(False)
        Me.Panel245.ResumeLayout(False)
        Me.PnlLines3_3.ResumeLayout(False)
        Me.Panel237.ResumeLayout(False)
        Me.Panel237.PerformLayout()
        Me.Panel238.ResumeLayout(False)
        Me.Panel236.ResumeLayout(False)
        Me.Panel239.ResumeLayout(False)
        Me.Panel239.PerformLayout()
        Me.Panel240.ResumeLayout(False)
        Me.Panel240.PerformLayout()
        Me.Panel241.ResumeLayout(False)
        Me.Panel242.ResumeLayout(False)
        Me.Panel242.PerformLayout()
        Me.Panel243.ResumeLayout(False)
        Me.Panel244.ResumeLayout(False)
        Me.Panel244.PerformLayout()
        Me.PnlLines3_2.ResumeLayout(False)
        Me.Panel228.ResumeLayout(False)
        Me.Panel228.PerformLayout()
        Me.Panel227.ResumeLayout(False)
        Me.Panel229.ResumeLayout(False)
        Me.Panel230.ResumeLayout(False)
        Me.Panel230.PerformLayout()
        Me.Panel231.ResumeLayout(False)
        Me.Panel231.PerformLayout()
        Me.Panel232.ResumeLayout(False)
        Me.Panel233.ResumeLayout(False)
        Me.Panel233.PerformLayout()
        Me.Panel234.ResumeLayout(False)
        Me.Panel235.ResumeLayout(False)
        Me.Panel235.PerformLayout()
        Me.PnlSentFrame3_3.ResumeLayout(False)
        Me.PnlSentFrame3_1.ResumeLayout(False)
        Me.PnlSentFrame3_2.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox13.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox17.ResumeLayout(False)
        Me.TabPage6.ResumeLayout(False)
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox19.ResumeLayout(False)
        Me.GroupBox20.ResumeLayout(False)
        Me.TabPage7.ResumeLayout(False)
        Me.GroupBox21.ResumeLayout(False)
        Me.GroupBox22.ResumeLayout(False)
        Me.TabPage8.ResumeLayout(False)
        Me.TabPage8.PerformLayout()
        Me.GroupBox23.ResumeLayout(False)
        Me.GroupBox23.PerformLayout()
        Me.GroupBox24.ResumeLayout(False)
        Me.GroupBox24.PerformLayout()
        Me.GroupBox25.ResumeLayout(False)
        Me.GroupBox25.PerformLayout()
        Me.GroupBox26.ResumeLayout(False)
        Me.GroupBox27.ResumeLayout(False)
        Me.GroupBox27.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
