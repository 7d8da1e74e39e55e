<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f日常業務_日誌
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btn日誌参照 = New TelmeVik.MyButton()
        Me.btn日誌作成 = New TelmeVik.MyButton()
        Me.btnひな型作成 = New TelmeVik.MyButton()
        Me.btn新規 = New System.Windows.Forms.Button()
        Me.btn保存 = New System.Windows.Forms.Button()
        Me.btn印刷 = New System.Windows.Forms.Button()
        Me.btn削除 = New System.Windows.Forms.Button()
        Me.lbl姓_かな = New System.Windows.Forms.Label()
        Me.lbl名_かな = New System.Windows.Forms.Label()
        Me.lbl姓 = New System.Windows.Forms.Label()
        Me.lbl名 = New System.Windows.Forms.Label()
        Me.lbl性別 = New System.Windows.Forms.Label()
        Me.lbl年齢 = New System.Windows.Forms.Label()
        Me.lblモード = New System.Windows.Forms.Label()
        Me.gb作成ボックス = New System.Windows.Forms.GroupBox()
        Me.Pnl対象日 = New System.Windows.Forms.Panel()
        Me.Date対象年月日 = New TelmeVik.MyDate()
        Me.Pnlひな型名称 = New System.Windows.Forms.Panel()
        Me.txtひな形名称 = New System.Windows.Forms.TextBox()
        Me.pnl作成状況 = New System.Windows.Forms.Panel()
        Me.cmb作成状況 = New System.Windows.Forms.ComboBox()
        Me.Pnl作成日 = New System.Windows.Forms.Panel()
        Me.Date作成日 = New TelmeVik.MyDate()
        Me.Pnl行編集 = New System.Windows.Forms.Panel()
        Me.btn上移動 = New System.Windows.Forms.Button()
        Me.btn下移動 = New System.Windows.Forms.Button()
        Me.gb認証欄名 = New System.Windows.Forms.GroupBox()
        Me.MyHistoryCombo1 = New TelmeVik.MyHistoryCombo()
        Me.MyHistoryCombo2 = New TelmeVik.MyHistoryCombo()
        Me.MyHistoryCombo3 = New TelmeVik.MyHistoryCombo()
        Me.chk認証欄名1 = New System.Windows.Forms.TextBox()
        Me.chk認証欄名2 = New System.Windows.Forms.TextBox()
        Me.chk認証欄名3 = New System.Windows.Forms.TextBox()
        Me.chkひな型番号 = New System.Windows.Forms.TextBox()
        Me.chk作成番号 = New System.Windows.Forms.TextBox()
        Me.chk登録Seq番号 = New System.Windows.Forms.TextBox()
        Me.chk職員コード = New System.Windows.Forms.TextBox()
        Me.chk項目 = New System.Windows.Forms.TextBox()
        Me.My日常業務_日誌_パネル1 = New TelmeVik.My日常業務_日誌_パネル()
        Me.gb作成ボックス.SuspendLayout()
        Me.Pnl対象日.SuspendLayout()
        Me.Pnlひな型名称.SuspendLayout()
        Me.pnl作成状況.SuspendLayout()
        Me.Pnl作成日.SuspendLayout()
        Me.Pnl行編集.SuspendLayout()
        Me.gb認証欄名.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn日誌参照
        '
        Me.Controls.Add(Me.btn日誌参照)
        Me.btn日誌参照._Myボタンタイプ = TelmeVik.en.ButtonType.選択固定_ボタン動作
        Me.btn日誌参照._My文字列 = "日誌参照"
        Me.btn日誌参照._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.btn日誌参照.Location = New System.Drawing.Point(10, 47)
        Me.btn日誌参照.Name = "btn日誌参照"
        Me.btn日誌参照.Size = New System.Drawing.Size(100, 22)
        '
        'btn日誌作成
        '
        Me.Controls.Add(Me.btn日誌作成)
        Me.btn日誌作成._Myボタンタイプ = TelmeVik.en.ButtonType.選択固定_ボタン動作
        Me.btn日誌作成._My文字列 = "日誌作成"
        Me.btn日誌作成._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.btn日誌作成.Location = New System.Drawing.Point(116, 47)
        Me.btn日誌作成.Name = "btn日誌作成"
        Me.btn日誌作成.Size = New System.Drawing.Size(100, 22)
        '
        'btnひな型作成
        '
        Me.Controls.Add(Me.btnひな型作成)
        Me.btnひな型作成._Myボタンタイプ = TelmeVik.en.ButtonType.選択固定_ボタン動作
        Me.btnひな型作成._My文字列 = "ひな型作成"
        Me.btnひな型作成._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.btnひな型作成.Location = New System.Drawing.Point(222, 47)
        Me.btnひな型作成.Name = "btnひな型作成"
        Me.btnひな型作成.Size = New System.Drawing.Size(100, 22)
        '
        'btn新規
        '
        Me.Controls.Add(Me.btn新規)
        Me.btn新規.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn新規.Location = New System.Drawing.Point(738, 47)
        Me.btn新規.Name = "btn新規"
        Me.btn新規.Size = New System.Drawing.Size(59, 22)
        Me.btn新規.Tag = "新規"
        Me.btn新規.Text = "新規"
        '
        'btn保存
        '
        Me.Controls.Add(Me.btn保存)
        Me.btn保存.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn保存.Location = New System.Drawing.Point(799, 47)
        Me.btn保存.Name = "btn保存"
        Me.btn保存.Size = New System.Drawing.Size(59, 22)
        Me.btn保存.Tag = "保存"
        Me.btn保存.Text = "保存"
        '
        'btn印刷
        '
        Me.Controls.Add(Me.btn印刷)
        Me.btn印刷.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn印刷.Location = New System.Drawing.Point(860, 47)
        Me.btn印刷.Name = "btn印刷"
        Me.btn印刷.Size = New System.Drawing.Size(59, 22)
        Me.btn印刷.Tag = "印刷"
        Me.btn印刷.Text = "印刷"
        '
        'btn削除
        '
        Me.Controls.Add(Me.btn削除)
        Me.btn削除.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn削除.Location = New System.Drawing.Point(921, 47)
        Me.btn削除.Name = "btn削除"
        Me.btn削除.Size = New System.Drawing.Size(59, 22)
        Me.btn削除.Tag = "削除"
        Me.btn削除.Text = "削除"
        '
        'lbl姓_かな
        '
        Me.Controls.Add(Me.lbl姓_かな)
        Me.lbl姓_かな.AutoSize = True
        Me.lbl姓_かな.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl姓_かな.Location = New System.Drawing.Point(10, 80)
        Me.lbl姓_かな.Name = "lbl姓_かな"
        Me.lbl姓_かな.Size = New System.Drawing.Size(60, 12)
        Me.lbl姓_かな.Text = ""
        '
        'lbl名_かな
        '
        Me.Controls.Add(Me.lbl名_かな)
        Me.lbl名_かな.AutoSize = True
        Me.lbl名_かな.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl名_かな.Location = New System.Drawing.Point(100, 80)
        Me.lbl名_かな.Name = "lbl名_かな"
        Me.lbl名_かな.Size = New System.Drawing.Size(60, 12)
        Me.lbl名_かな.Text = ""
        '
        'lbl姓
        '
        Me.Controls.Add(Me.lbl姓)
        Me.lbl姓.AutoSize = True
        Me.lbl姓.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl姓.Location = New System.Drawing.Point(10, 96)
        Me.lbl姓.Name = "lbl姓"
        Me.lbl姓.Size = New System.Drawing.Size(60, 12)
        Me.lbl姓.Text = ""
        '
        'lbl名
        '
        Me.Controls.Add(Me.lbl名)
        Me.lbl名.AutoSize = True
        Me.lbl名.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl名.Location = New System.Drawing.Point(100, 96)
        Me.lbl名.Name = "lbl名"
        Me.lbl名.Size = New System.Drawing.Size(60, 12)
        Me.lbl名.Text = ""
        '
        'lbl性別
        '
        Me.Controls.Add(Me.lbl性別)
        Me.lbl性別.AutoSize = True
        Me.lbl性別.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl性別.Location = New System.Drawing.Point(190, 96)
        Me.lbl性別.Name = "lbl性別"
        Me.lbl性別.Size = New System.Drawing.Size(30, 12)
        Me.lbl性別.Text = ""
        '
        'lbl年齢
        '
        Me.Controls.Add(Me.lbl年齢)
        Me.lbl年齢.AutoSize = True
        Me.lbl年齢.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl年齢.Location = New System.Drawing.Point(230, 96)
        Me.lbl年齢.Name = "lbl年齢"
        Me.lbl年齢.Size = New System.Drawing.Size(30, 12)
        Me.lbl年齢.Text = ""
        '
        'lblモード
        '
        Me.Controls.Add(Me.lblモード)
        Me.lblモード.AutoSize = True
        Me.lblモード.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblモード.Location = New System.Drawing.Point(10, 118)
        Me.lblモード.Name = "lblモード"
        Me.lblモード.Size = New System.Drawing.Size(120, 12)
        Me.lblモード.Text = ""
        '
        'gb作成ボックス
        '
        Me.Controls.Add(Me.gb作成ボックス)
        Me.gb作成ボックス.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gb作成ボックス.Location = New System.Drawing.Point(470, 78)
        Me.gb作成ボックス.Name = "gb作成ボックス"
        Me.gb作成ボックス.Size = New System.Drawing.Size(470, 84)
        Me.gb作成ボックス.Text = "作成ボックス"
        '
        'Pnl対象日
        '
        Me.gb作成ボックス.Controls.Add(Me.Pnl対象日)
        Me.Pnl対象日.Location = New System.Drawing.Point(8, 18)
        Me.Pnl対象日.Name = "Pnl対象日"
        Me.Pnl対象日.Size = New System.Drawing.Size(225, 26)
        '
        'Date対象年月日
        '
        Me.Pnl対象日.Controls.Add(Me.Date対象年月日)
        Me.Date対象年月日.Location = New System.Drawing.Point(0, 2)
        Me.Date対象年月日.Name = "Date対象年月日"
        Me.Date対象年月日.Size = New System.Drawing.Size(125, 19)
        '
        'Pnlひな型名称
        '
        Me.gb作成ボックス.Controls.Add(Me.Pnlひな型名称)
        Me.Pnlひな型名称.Location = New System.Drawing.Point(8, 18)
        Me.Pnlひな型名称.Name = "Pnlひな型名称"
        Me.Pnlひな型名称.Size = New System.Drawing.Size(225, 26)
        '
        'txtひな形名称
        '
        Me.Pnlひな型名称.Controls.Add(Me.txtひな形名称)
        Me.txtひな形名称.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtひな形名称.Location = New System.Drawing.Point(0, 2)
        Me.txtひな形名称.Name = "txtひな形名称"
        Me.txtひな形名称.Size = New System.Drawing.Size(220, 19)
        Me.txtひな形名称.Tag = "ひな型名,varchar"
        '
        'pnl作成状況
        '
        Me.gb作成ボックス.Controls.Add(Me.pnl作成状況)
        Me.pnl作成状況.Location = New System.Drawing.Point(237, 18)
        Me.pnl作成状況.Name = "pnl作成状況"
        Me.pnl作成状況.Size = New System.Drawing.Size(225, 26)
        '
        'cmb作成状況
        '
        Me.pnl作成状況.Controls.Add(Me.cmb作成状況)
        Me.cmb作成状況.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb作成状況.Location = New System.Drawing.Point(0, 2)
        Me.cmb作成状況.Name = "cmb作成状況"
        Me.cmb作成状況.Size = New System.Drawing.Size(220, 20)
        '
        'Pnl作成日
        '
        Me.gb作成ボックス.Controls.Add(Me.Pnl作成日)
        Me.Pnl作成日.Location = New System.Drawing.Point(8, 50)
        Me.Pnl作成日.Name = "Pnl作成日"
        Me.Pnl作成日.Size = New System.Drawing.Size(225, 26)
        '
        'Date作成日
        '
        Me.Pnl作成日.Controls.Add(Me.Date作成日)
        Me.Date作成日.Location = New System.Drawing.Point(0, 2)
        Me.Date作成日.Name = "Date作成日"
        Me.Date作成日.Size = New System.Drawing.Size(125, 19)
        Me.Date作成日.Tag = "年月日,datetime"
        '
        'Pnl行編集
        '
        Me.gb作成ボックス.Controls.Add(Me.Pnl行編集)
        Me.Pnl行編集.Location = New System.Drawing.Point(237, 50)
        Me.Pnl行編集.Name = "Pnl行編集"
        Me.Pnl行編集.Size = New System.Drawing.Size(225, 26)
        '
        'btn上移動
        '
        Me.Pnl行編集.Controls.Add(Me.btn上移動)
        Me.btn上移動.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn上移動.Location = New System.Drawing.Point(0, 2)
        Me.btn上移動.Name = "btn上移動"
        Me.btn上移動.Size = New System.Drawing.Size(74, 22)
        Me.btn上移動.Text = "上へ移動"
        '
        'btn下移動
        '
        Me.Pnl行編集.Controls.Add(Me.btn下移動)
        Me.btn下移動.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn下移動.Location = New System.Drawing.Point(80, 2)
        Me.btn下移動.Name = "btn下移動"
        Me.btn下移動.Size = New System.Drawing.Size(74, 22)
        Me.btn下移動.Text = "下へ移動"
        '
        'gb認証欄名
        '
        Me.Controls.Add(Me.gb認証欄名)
        Me.gb認証欄名.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gb認証欄名.Location = New System.Drawing.Point(10, 180)
        Me.gb認証欄名.Name = "gb認証欄名"
        Me.gb認証欄名.Size = New System.Drawing.Size(527, 133)
        Me.gb認証欄名.Text = "認証欄名"
        '
        'MyHistoryCombo1
        '
        Me.gb認証欄名.Controls.Add(Me.MyHistoryCombo1)
        Me.MyHistoryCombo1.Location = New System.Drawing.Point(8, 18)
        Me.MyHistoryCombo1.Name = "MyHistoryCombo1"
        Me.MyHistoryCombo1.Size = New System.Drawing.Size(165, 20)
        '
        'MyHistoryCombo2
        '
        Me.gb認証欄名.Controls.Add(Me.MyHistoryCombo2)
        Me.MyHistoryCombo2.Location = New System.Drawing.Point(180, 18)
        Me.MyHistoryCombo2.Name = "MyHistoryCombo2"
        Me.MyHistoryCombo2.Size = New System.Drawing.Size(165, 20)
        '
        'MyHistoryCombo3
        '
        Me.gb認証欄名.Controls.Add(Me.MyHistoryCombo3)
        Me.MyHistoryCombo3.Location = New System.Drawing.Point(352, 18)
        Me.MyHistoryCombo3.Name = "MyHistoryCombo3"
        Me.MyHistoryCombo3.Size = New System.Drawing.Size(165, 20)
        '
        'chk認証欄名1
        '
        Me.gb認証欄名.Controls.Add(Me.chk認証欄名1)
        Me.chk認証欄名1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk認証欄名1.Location = New System.Drawing.Point(8, 44)
        Me.chk認証欄名1.Name = "chk認証欄名1"
        Me.chk認証欄名1.Size = New System.Drawing.Size(165, 19)
        Me.chk認証欄名1.Tag = "認証欄名1,varchar"
        '
        'chk認証欄名2
        '
        Me.gb認証欄名.Controls.Add(Me.chk認証欄名2)
        Me.chk認証欄名2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk認証欄名2.Location = New System.Drawing.Point(180, 44)
        Me.chk認証欄名2.Name = "chk認証欄名2"
        Me.chk認証欄名2.Size = New System.Drawing.Size(165, 19)
        Me.chk認証欄名2.Tag = "認証欄名2,varchar"
        '
        'chk認証欄名3
        '
        Me.gb認証欄名.Controls.Add(Me.chk認証欄名3)
        Me.chk認証欄名3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk認証欄名3.Location = New System.Drawing.Point(352, 44)
        Me.chk認証欄名3.Name = "chk認証欄名3"
        Me.chk認証欄名3.Size = New System.Drawing.Size(165, 19)
        Me.chk認証欄名3.Tag = "認証欄名3,varchar"
        '
        'chkひな型番号
        '
        Me.gb認証欄名.Controls.Add(Me.chkひな型番号)
        Me.chkひな型番号.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chkひな型番号.Location = New System.Drawing.Point(8, 70)
        Me.chkひな型番号.Name = "chkひな型番号"
        Me.chkひな型番号.Size = New System.Drawing.Size(80, 19)
        Me.chkひな型番号.Tag = "ひな型番号,int"
        '
        'chk作成番号
        '
        Me.gb認証欄名.Controls.Add(Me.chk作成番号)
        Me.chk作成番号.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk作成番号.Location = New System.Drawing.Point(94, 70)
        Me.chk作成番号.Name = "chk作成番号"
        Me.chk作成番号.Size = New System.Drawing.Size(80, 19)
        Me.chk作成番号.Tag = "作成番号,int"
        '
        'chk登録Seq番号
        '
        Me.gb認証欄名.Controls.Add(Me.chk登録Seq番号)
        Me.chk登録Seq番号.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk登録Seq番号.Location = New System.Drawing.Point(180, 70)
        Me.chk登録Seq番号.Name = "chk登録Seq番号"
        Me.chk登録Seq番号.Size = New System.Drawing.Size(80, 19)
        Me.chk登録Seq番号.Tag = "登録Seq番号,int"
        '
        'chk職員コード
        '
        Me.gb認証欄名.Controls.Add(Me.chk職員コード)
        Me.chk職員コード.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk職員コード.Location = New System.Drawing.Point(266, 70)
        Me.chk職員コード.Name = "chk職員コード"
        Me.chk職員コード.Size = New System.Drawing.Size(80, 19)
        Me.chk職員コード.Tag = "職員コード,varchar"
        '
        'chk項目
        '
        Me.gb認証欄名.Controls.Add(Me.chk項目)
        Me.chk項目.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk項目.Location = New System.Drawing.Point(8, 96)
        Me.chk項目.Name = "chk項目"
        Me.chk項目.Size = New System.Drawing.Size(165, 19)
        Me.chk項目.Tag = "項目,varchar"
        '
        'My日常業務_日誌_パネル1
        '
        Me.Controls.Add(Me.My日常業務_日誌_パネル1)
        Me.My日常業務_日誌_パネル1.Location = New System.Drawing.Point(10, 180)
        Me.My日常業務_日誌_パネル1.Name = "My日常業務_日誌_パネル1"
        Me.My日常業務_日誌_パネル1.Size = New System.Drawing.Size(527, 460)
        Me.gb作成ボックス.ResumeLayout(False)
        Me.gb作成ボックス.PerformLayout()
        Me.Pnl対象日.ResumeLayout(False)
        Me.Pnl対象日.PerformLayout()
        Me.Pnlひな型名称.ResumeLayout(False)
        Me.Pnlひな型名称.PerformLayout()
        Me.pnl作成状況.ResumeLayout(False)
        Me.pnl作成状況.PerformLayout()
        Me.Pnl作成日.ResumeLayout(False)
        Me.Pnl作成日.PerformLayout()
        Me.Pnl行編集.ResumeLayout(False)
        Me.Pnl行編集.PerformLayout()
        Me.gb認証欄名.ResumeLayout(False)
        Me.gb認証欄名.PerformLayout()
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1014, 664)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "f日常業務_日誌"
        Me.Text = "f日常業務_日誌"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents btn日誌参照 As TelmeVik.MyButton
    Friend WithEvents btn日誌作成 As TelmeVik.MyButton
    Friend WithEvents btnひな型作成 As TelmeVik.MyButton
    Friend WithEvents btn新規 As System.Windows.Forms.Button
    Friend WithEvents btn保存 As System.Windows.Forms.Button
    Friend WithEvents btn印刷 As System.Windows.Forms.Button
    Friend WithEvents btn削除 As System.Windows.Forms.Button
    Friend WithEvents lbl姓_かな As System.Windows.Forms.Label
    Friend WithEvents lbl名_かな As System.Windows.Forms.Label
    Friend WithEvents lbl姓 As System.Windows.Forms.Label
    Friend WithEvents lbl名 As System.Windows.Forms.Label
    Friend WithEvents lbl性別 As System.Windows.Forms.Label
    Friend WithEvents lbl年齢 As System.Windows.Forms.Label
    Friend WithEvents lblモード As System.Windows.Forms.Label
    Friend WithEvents gb作成ボックス As System.Windows.Forms.GroupBox
    Friend WithEvents Pnl対象日 As System.Windows.Forms.Panel
    Friend WithEvents Date対象年月日 As TelmeVik.MyDate
    Friend WithEvents Pnlひな型名称 As System.Windows.Forms.Panel
    Friend WithEvents txtひな形名称 As System.Windows.Forms.TextBox
    Friend WithEvents pnl作成状況 As System.Windows.Forms.Panel
    Friend WithEvents cmb作成状況 As System.Windows.Forms.ComboBox
    Friend WithEvents Pnl作成日 As System.Windows.Forms.Panel
    Friend WithEvents Date作成日 As TelmeVik.MyDate
    Friend WithEvents Pnl行編集 As System.Windows.Forms.Panel
    Friend WithEvents btn上移動 As System.Windows.Forms.Button
    Friend WithEvents btn下移動 As System.Windows.Forms.Button
    Friend WithEvents gb認証欄名 As System.Windows.Forms.GroupBox
    Friend WithEvents MyHistoryCombo1 As TelmeVik.MyHistoryCombo
    Friend WithEvents MyHistoryCombo2 As TelmeVik.MyHistoryCombo
    Friend WithEvents MyHistoryCombo3 As TelmeVik.MyHistoryCombo
    Friend WithEvents chk認証欄名1 As System.Windows.Forms.TextBox
    Friend WithEvents chk認証欄名2 As System.Windows.Forms.TextBox
    Friend WithEvents chk認証欄名3 As System.Windows.Forms.TextBox
    Friend WithEvents chkひな型番号 As System.Windows.Forms.TextBox
    Friend WithEvents chk作成番号 As System.Windows.Forms.TextBox
    Friend WithEvents chk登録Seq番号 As System.Windows.Forms.TextBox
    Friend WithEvents chk職員コード As System.Windows.Forms.TextBox
    Friend WithEvents chk項目 As System.Windows.Forms.TextBox
    Friend WithEvents My日常業務_日誌_パネル1 As TelmeVik.My日常業務_日誌_パネル
End Class
