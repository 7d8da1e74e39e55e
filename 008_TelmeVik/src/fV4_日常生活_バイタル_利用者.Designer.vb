<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fV4_日常生活_バイタル_利用者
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
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Myバイタル_折れ線グラフ1 = New TelmeVik.Myバイタル_折れ線_面グラフ()
        Me.lbl注意_1 = New System.Windows.Forms.Label()
        Me.lbl見出し_記録日時_1 = New System.Windows.Forms.Label()
        Me.lbl見出し_一覧設定 = New System.Windows.Forms.Label()
        Me.btn見出し_個別設定 = New System.Windows.Forms.Button()
        Me.pnl色_明細_脈拍 = New System.Windows.Forms.Panel()
        Me.pnl色_明細_呼吸 = New System.Windows.Forms.Panel()
        Me.pnl色_明細_体温 = New System.Windows.Forms.Panel()
        Me.pnl色_明細_酸素 = New System.Windows.Forms.Panel()
        Me.pnl色_明細_血圧 = New System.Windows.Forms.Panel()
        Me.pnl色_明細_体重 = New System.Windows.Forms.Panel()
        Me.chk脈拍 = New System.Windows.Forms.CheckBox()
        Me.chk呼吸 = New System.Windows.Forms.CheckBox()
        Me.chk血圧 = New System.Windows.Forms.CheckBox()
        Me.chk体温 = New System.Windows.Forms.CheckBox()
        Me.chk酸素 = New System.Windows.Forms.CheckBox()
        Me.chk体重 = New System.Windows.Forms.CheckBox()
        Me.lbl利用者共通の正常値範囲 = New System.Windows.Forms.Label()
        Me.lbl現在_記録日時 = New System.Windows.Forms.Label()
        Me.btn印刷 = New System.Windows.Forms.Button()
        Me.btn一覧設定 = New TelmeVik.MyButton()
        Me.btn利用者別設定 = New TelmeVik.MyButton()
        Me.btn新規 = New System.Windows.Forms.Button()
        Me.My一覧SelectList1 = New TelmeVik.My一覧SelectList()
        Me.My利用者パネル1 = New TelmeVik.My利用者パネル()
        Me.ttbコメント = New TelmeVik.TransTextbox()
        Me.chkサービス種類 = New System.Windows.Forms.TextBox()
        Me.chk職員コード = New System.Windows.Forms.TextBox()
        Me.chk職員名 = New System.Windows.Forms.TextBox()
        Me.chk血圧_低 = New System.Windows.Forms.TextBox()
        Me.chk血圧_高 = New System.Windows.Forms.TextBox()
        Me.date記録日時 = New TelmeVik.MyDate()
        Me.ttb訪問看護記録書Ⅱキー = New TelmeVik.TransTextbox()
        Me.chk設定画面ID = New System.Windows.Forms.TextBox()
        Me.chk連絡メール_グループ名 = New System.Windows.Forms.TextBox()
        Me.pnl色_明細_脈拍.SuspendLayout()
        Me.pnl色_明細_呼吸.SuspendLayout()
        Me.pnl色_明細_体温.SuspendLayout()
        Me.pnl色_明細_酸素.SuspendLayout()
        Me.pnl色_明細_血圧.SuspendLayout()
        Me.pnl色_明細_体重.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn印刷
        '
        Me.Controls.Add(Me.btn印刷)
        Me.btn印刷.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn印刷.Location = New System.Drawing.Point(860, 47)
        Me.btn印刷.Name = "btn印刷"
        Me.btn印刷.Tag = "印刷"
        Me.btn印刷.Size = New System.Drawing.Size(59, 22)
        Me.btn印刷.Text = "印刷"
        '
        'btn新規
        '
        Me.Controls.Add(Me.btn新規)
        Me.btn新規.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn新規.Location = New System.Drawing.Point(738, 47)
        Me.btn新規.Name = "btn新規"
        Me.btn新規.Size = New System.Drawing.Size(59, 22)
        Me.btn新規.Text = "新規"
        '
        'My利用者パネル1
        '
        Me.Controls.Add(Me.My利用者パネル1)
        Me.My利用者パネル1.Location = New System.Drawing.Point(18, 45)
        Me.My利用者パネル1.Name = "My利用者パネル1"
        Me.My利用者パネル1.Size = New System.Drawing.Size(712, 56)
        '
        'Myバイタル_折れ線グラフ1
        '
        Me.Controls.Add(Me.Myバイタル_折れ線グラフ1)
        Me.Myバイタル_折れ線グラフ1.Location = New System.Drawing.Point(10, 150)
        Me.Myバイタル_折れ線グラフ1.Name = "Myバイタル_折れ線グラフ1"
        Me.Myバイタル_折れ線グラフ1.Size = New System.Drawing.Size(150, 20)
        '
        'lbl注意_1
        '
        Me.Controls.Add(Me.lbl注意_1)
        Me.lbl注意_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl注意_1.AutoSize = True
        Me.lbl注意_1.Location = New System.Drawing.Point(168, 150)
        Me.lbl注意_1.Name = "lbl注意_1"
        Me.lbl注意_1.Size = New System.Drawing.Size(120, 12)
        Me.lbl注意_1.Text = "注意_1"
        '
        'lbl見出し_記録日時_1
        '
        Me.Controls.Add(Me.lbl見出し_記録日時_1)
        Me.lbl見出し_記録日時_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl見出し_記録日時_1.AutoSize = True
        Me.lbl見出し_記録日時_1.Location = New System.Drawing.Point(296, 150)
        Me.lbl見出し_記録日時_1.Name = "lbl見出し_記録日時_1"
        Me.lbl見出し_記録日時_1.Size = New System.Drawing.Size(120, 12)
        Me.lbl見出し_記録日時_1.Text = "見出し_記録日時_1"
        '
        'lbl見出し_一覧設定
        '
        Me.Controls.Add(Me.lbl見出し_一覧設定)
        Me.lbl見出し_一覧設定.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl見出し_一覧設定.AutoSize = True
        Me.lbl見出し_一覧設定.Location = New System.Drawing.Point(424, 150)
        Me.lbl見出し_一覧設定.Name = "lbl見出し_一覧設定"
        Me.lbl見出し_一覧設定.Size = New System.Drawing.Size(120, 12)
        Me.lbl見出し_一覧設定.Text = "見出し_一覧設定"
        '
        'btn見出し_個別設定
        '
        Me.Controls.Add(Me.btn見出し_個別設定)
        Me.btn見出し_個別設定.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn見出し_個別設定.Location = New System.Drawing.Point(552, 150)
        Me.btn見出し_個別設定.Name = "btn見出し_個別設定"
        Me.btn見出し_個別設定.Size = New System.Drawing.Size(90, 22)
        Me.btn見出し_個別設定.Text = "見出し_個別設定"
        '
        'pnl色_明細_脈拍
        '
        Me.Controls.Add(Me.pnl色_明細_脈拍)
        Me.pnl色_明細_脈拍.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.pnl色_明細_脈拍.Location = New System.Drawing.Point(10, 182)
        Me.pnl色_明細_脈拍.Name = "pnl色_明細_脈拍"
        Me.pnl色_明細_脈拍.Size = New System.Drawing.Size(465, 24)
        '
        'pnl色_明細_呼吸
        '
        Me.Controls.Add(Me.pnl色_明細_呼吸)
        Me.pnl色_明細_呼吸.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.pnl色_明細_呼吸.Location = New System.Drawing.Point(485, 182)
        Me.pnl色_明細_呼吸.Name = "pnl色_明細_呼吸"
        Me.pnl色_明細_呼吸.Size = New System.Drawing.Size(465, 24)
        '
        'pnl色_明細_体温
        '
        Me.Controls.Add(Me.pnl色_明細_体温)
        Me.pnl色_明細_体温.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.pnl色_明細_体温.Location = New System.Drawing.Point(10, 214)
        Me.pnl色_明細_体温.Name = "pnl色_明細_体温"
        Me.pnl色_明細_体温.Size = New System.Drawing.Size(465, 24)
        '
        'pnl色_明細_酸素
        '
        Me.Controls.Add(Me.pnl色_明細_酸素)
        Me.pnl色_明細_酸素.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.pnl色_明細_酸素.Location = New System.Drawing.Point(485, 214)
        Me.pnl色_明細_酸素.Name = "pnl色_明細_酸素"
        Me.pnl色_明細_酸素.Size = New System.Drawing.Size(465, 24)
        '
        'pnl色_明細_血圧
        '
        Me.Controls.Add(Me.pnl色_明細_血圧)
        Me.pnl色_明細_血圧.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.pnl色_明細_血圧.Location = New System.Drawing.Point(10, 246)
        Me.pnl色_明細_血圧.Name = "pnl色_明細_血圧"
        Me.pnl色_明細_血圧.Size = New System.Drawing.Size(465, 24)
        '
        'pnl色_明細_体重
        '
        Me.Controls.Add(Me.pnl色_明細_体重)
        '
        'chk脈拍
        '
        Me.pnl色_明細_体重.Controls.Add(Me.chk脈拍)
        Me.chk脈拍.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk脈拍.AutoSize = True
        Me.chk脈拍.Location = New System.Drawing.Point(8, 18)
        Me.chk脈拍.Name = "chk脈拍"
        Me.chk脈拍.Size = New System.Drawing.Size(180, 16)
        Me.chk脈拍.Text = "脈拍"
        '
        'chk呼吸
        '
        Me.pnl色_明細_体重.Controls.Add(Me.chk呼吸)
        Me.chk呼吸.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk呼吸.AutoSize = True
        Me.chk呼吸.Location = New System.Drawing.Point(196, 18)
        Me.chk呼吸.Name = "chk呼吸"
        Me.chk呼吸.Size = New System.Drawing.Size(180, 16)
        Me.chk呼吸.Text = "呼吸"
        '
        'chk血圧
        '
        Me.pnl色_明細_体重.Controls.Add(Me.chk血圧)
        Me.chk血圧.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk血圧.AutoSize = True
        Me.chk血圧.Location = New System.Drawing.Point(8, 40)
        Me.chk血圧.Name = "chk血圧"
        Me.chk血圧.Size = New System.Drawing.Size(180, 16)
        Me.chk血圧.Text = "血圧"
        '
        'chk体温
        '
        Me.pnl色_明細_体重.Controls.Add(Me.chk体温)
        Me.chk体温.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk体温.AutoSize = True
        Me.chk体温.Location = New System.Drawing.Point(196, 40)
        Me.chk体温.Name = "chk体温"
        Me.chk体温.Size = New System.Drawing.Size(180, 16)
        Me.chk体温.Text = "体温"
        '
        'chk酸素
        '
        Me.pnl色_明細_体重.Controls.Add(Me.chk酸素)
        Me.chk酸素.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk酸素.AutoSize = True
        Me.chk酸素.Location = New System.Drawing.Point(8, 62)
        Me.chk酸素.Name = "chk酸素"
        Me.chk酸素.Size = New System.Drawing.Size(180, 16)
        Me.chk酸素.Text = "酸素"
        '
        'chk体重
        '
        Me.pnl色_明細_体重.Controls.Add(Me.chk体重)
        Me.chk体重.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk体重.AutoSize = True
        Me.chk体重.Location = New System.Drawing.Point(196, 62)
        Me.chk体重.Name = "chk体重"
        Me.chk体重.Size = New System.Drawing.Size(180, 16)
        Me.chk体重.Text = "体重"
        '
        'lbl利用者共通の正常値範囲
        '
        Me.pnl色_明細_体重.Controls.Add(Me.lbl利用者共通の正常値範囲)
        Me.lbl利用者共通の正常値範囲.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl利用者共通の正常値範囲.AutoSize = True
        Me.lbl利用者共通の正常値範囲.Location = New System.Drawing.Point(8, 84)
        Me.lbl利用者共通の正常値範囲.Name = "lbl利用者共通の正常値範囲"
        Me.lbl利用者共通の正常値範囲.Size = New System.Drawing.Size(120, 12)
        Me.lbl利用者共通の正常値範囲.Text = "利用者共通の正常値範囲"
        '
        'lbl現在_記録日時
        '
        Me.pnl色_明細_体重.Controls.Add(Me.lbl現在_記録日時)
        Me.lbl現在_記録日時.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl現在_記録日時.AutoSize = True
        Me.lbl現在_記録日時.Location = New System.Drawing.Point(136, 84)
        Me.lbl現在_記録日時.Name = "lbl現在_記録日時"
        Me.lbl現在_記録日時.Size = New System.Drawing.Size(120, 12)
        Me.lbl現在_記録日時.Text = "現在_記録日時"
        '
        'btn一覧設定
        '
        Me.pnl色_明細_体重.Controls.Add(Me.btn一覧設定)
        Me.btn一覧設定.Location = New System.Drawing.Point(264, 84)
        Me.btn一覧設定.Name = "btn一覧設定"
        Me.btn一覧設定.Size = New System.Drawing.Size(150, 20)
        Me.btn一覧設定.Text = "一覧設定"
        '
        'btn利用者別設定
        '
        Me.pnl色_明細_体重.Controls.Add(Me.btn利用者別設定)
        Me.btn利用者別設定.Location = New System.Drawing.Point(8, 110)
        Me.btn利用者別設定.Name = "btn利用者別設定"
        Me.btn利用者別設定.Size = New System.Drawing.Size(150, 20)
        Me.btn利用者別設定.Text = "利用者別設定"
        '
        'My一覧SelectList1
        '
        Me.pnl色_明細_体重.Controls.Add(Me.My一覧SelectList1)
        Me.My一覧SelectList1.Location = New System.Drawing.Point(166, 110)
        Me.My一覧SelectList1.Name = "My一覧SelectList1"
        Me.My一覧SelectList1.Size = New System.Drawing.Size(150, 20)
        '
        'ttbコメント
        '
        Me.pnl色_明細_体重.Controls.Add(Me.ttbコメント)
        Me.ttbコメント.Location = New System.Drawing.Point(8, 136)
        Me.ttbコメント.Name = "ttbコメント"
        Me.ttbコメント.Size = New System.Drawing.Size(420, 60)
        Me.ttbコメント.Tag = "コメント,varchar"
        '
        'chkサービス種類
        '
        Me.pnl色_明細_体重.Controls.Add(Me.chkサービス種類)
        Me.chkサービス種類.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chkサービス種類.Location = New System.Drawing.Point(8, 202)
        Me.chkサービス種類.Name = "chkサービス種類"
        Me.chkサービス種類.Size = New System.Drawing.Size(180, 16)
        Me.chkサービス種類.Tag = "サービス種類,varchar"
        '
        'chk職員コード
        '
        Me.pnl色_明細_体重.Controls.Add(Me.chk職員コード)
        Me.chk職員コード.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk職員コード.Location = New System.Drawing.Point(196, 202)
        Me.chk職員コード.Name = "chk職員コード"
        Me.chk職員コード.Size = New System.Drawing.Size(180, 16)
        Me.chk職員コード.Tag = "職員コード,varchar"
        '
        'chk職員名
        '
        Me.pnl色_明細_体重.Controls.Add(Me.chk職員名)
        Me.chk職員名.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk職員名.Location = New System.Drawing.Point(8, 224)
        Me.chk職員名.Name = "chk職員名"
        Me.chk職員名.Size = New System.Drawing.Size(180, 16)
        Me.chk職員名.Tag = "職員名,varchar"
        '
        'chk血圧_低
        '
        Me.pnl色_明細_体重.Controls.Add(Me.chk血圧_低)
        Me.chk血圧_低.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk血圧_低.Location = New System.Drawing.Point(196, 224)
        Me.chk血圧_低.Name = "chk血圧_低"
        Me.chk血圧_低.Size = New System.Drawing.Size(180, 16)
        Me.chk血圧_低.Tag = "血圧_低,varchar"
        '
        'chk血圧_高
        '
        Me.pnl色_明細_体重.Controls.Add(Me.chk血圧_高)
        Me.chk血圧_高.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk血圧_高.Location = New System.Drawing.Point(8, 246)
        Me.chk血圧_高.Name = "chk血圧_高"
        Me.chk血圧_高.Size = New System.Drawing.Size(180, 16)
        Me.chk血圧_高.Tag = "血圧_高,varchar"
        '
        'date記録日時
        '
        Me.pnl色_明細_体重.Controls.Add(Me.date記録日時)
        Me.date記録日時.Location = New System.Drawing.Point(196, 246)
        Me.date記録日時.Name = "date記録日時"
        Me.date記録日時.Size = New System.Drawing.Size(125, 19)
        Me.date記録日時.Tag = "記録日時,datetime"
        '
        'ttb訪問看護記録書Ⅱキー
        '
        Me.pnl色_明細_体重.Controls.Add(Me.ttb訪問看護記録書Ⅱキー)
        Me.ttb訪問看護記録書Ⅱキー.Location = New System.Drawing.Point(8, 271)
        Me.ttb訪問看護記録書Ⅱキー.Name = "ttb訪問看護記録書Ⅱキー"
        Me.ttb訪問看護記録書Ⅱキー.Size = New System.Drawing.Size(420, 60)
        Me.ttb訪問看護記録書Ⅱキー.Tag = "訪問看護記録書Ⅱキー,varchar"
        '
        'chk設定画面ID
        '
        Me.pnl色_明細_体重.Controls.Add(Me.chk設定画面ID)
        Me.chk設定画面ID.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk設定画面ID.Location = New System.Drawing.Point(8, 337)
        Me.chk設定画面ID.Name = "chk設定画面ID"
        Me.chk設定画面ID.Size = New System.Drawing.Size(180, 16)
        Me.chk設定画面ID.Tag = "設定画面ID,varchar"
        '
        'chk連絡メール_グループ名
        '
        Me.pnl色_明細_体重.Controls.Add(Me.chk連絡メール_グループ名)
        Me.chk連絡メール_グループ名.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk連絡メール_グループ名.Location = New System.Drawing.Point(196, 337)
        Me.chk連絡メール_グループ名.Name = "chk連絡メール_グループ名"
        Me.chk連絡メール_グループ名.Size = New System.Drawing.Size(180, 16)
        Me.chk連絡メール_グループ名.Tag = "連絡メール_グループ名,varchar"
        Me.pnl色_明細_体重.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.pnl色_明細_体重.Location = New System.Drawing.Point(485, 246)
        Me.pnl色_明細_体重.Name = "pnl色_明細_体重"
        Me.pnl色_明細_体重.Size = New System.Drawing.Size(465, 361)
        Me.Controls.Add(Me.PictureBox1)
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabStop = False
        Me.pnl色_明細_脈拍.ResumeLayout(False)
        Me.pnl色_明細_脈拍.PerformLayout()
        Me.pnl色_明細_呼吸.ResumeLayout(False)
        Me.pnl色_明細_呼吸.PerformLayout()
        Me.pnl色_明細_体温.ResumeLayout(False)
        Me.pnl色_明細_体温.PerformLayout()
        Me.pnl色_明細_酸素.ResumeLayout(False)
        Me.pnl色_明細_酸素.PerformLayout()
        Me.pnl色_明細_血圧.ResumeLayout(False)
        Me.pnl色_明細_血圧.PerformLayout()
        Me.pnl色_明細_体重.ResumeLayout(False)
        Me.pnl色_明細_体重.PerformLayout()
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1014, 664)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "fV4_日常生活_バイタル_利用者"
        Me.Text = "fV4_日常生活_バイタル_利用者"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Myバイタル_折れ線グラフ1 As TelmeVik.Myバイタル_折れ線_面グラフ
    Friend WithEvents lbl注意_1 As System.Windows.Forms.Label
    Friend WithEvents lbl見出し_記録日時_1 As System.Windows.Forms.Label
    Friend WithEvents lbl見出し_一覧設定 As System.Windows.Forms.Label
    Friend WithEvents btn見出し_個別設定 As System.Windows.Forms.Button
    Friend WithEvents pnl色_明細_脈拍 As System.Windows.Forms.Panel
    Friend WithEvents pnl色_明細_呼吸 As System.Windows.Forms.Panel
    Friend WithEvents pnl色_明細_体温 As System.Windows.Forms.Panel
    Friend WithEvents pnl色_明細_酸素 As System.Windows.Forms.Panel
    Friend WithEvents pnl色_明細_血圧 As System.Windows.Forms.Panel
    Friend WithEvents pnl色_明細_体重 As System.Windows.Forms.Panel
    Friend WithEvents chk脈拍 As System.Windows.Forms.CheckBox
    Friend WithEvents chk呼吸 As System.Windows.Forms.CheckBox
    Friend WithEvents chk血圧 As System.Windows.Forms.CheckBox
    Friend WithEvents chk体温 As System.Windows.Forms.CheckBox
    Friend WithEvents chk酸素 As System.Windows.Forms.CheckBox
    Friend WithEvents chk体重 As System.Windows.Forms.CheckBox
    Friend WithEvents lbl利用者共通の正常値範囲 As System.Windows.Forms.Label
    Friend WithEvents lbl現在_記録日時 As System.Windows.Forms.Label
    Friend WithEvents btn印刷 As System.Windows.Forms.Button
    Friend WithEvents btn一覧設定 As TelmeVik.MyButton
    Friend WithEvents btn利用者別設定 As TelmeVik.MyButton
    Friend WithEvents btn新規 As System.Windows.Forms.Button
    Friend WithEvents My一覧SelectList1 As TelmeVik.My一覧SelectList
    Friend WithEvents My利用者パネル1 As TelmeVik.My利用者パネル
    Friend WithEvents ttbコメント As TelmeVik.TransTextbox
    Friend WithEvents chkサービス種類 As System.Windows.Forms.TextBox
    Friend WithEvents chk職員コード As System.Windows.Forms.TextBox
    Friend WithEvents chk職員名 As System.Windows.Forms.TextBox
    Friend WithEvents chk血圧_低 As System.Windows.Forms.TextBox
    Friend WithEvents chk血圧_高 As System.Windows.Forms.TextBox
    Friend WithEvents date記録日時 As TelmeVik.MyDate
    Friend WithEvents ttb訪問看護記録書Ⅱキー As TelmeVik.TransTextbox
    Friend WithEvents chk設定画面ID As System.Windows.Forms.TextBox
    Friend WithEvents chk連絡メール_グループ名 As System.Windows.Forms.TextBox
End Class
