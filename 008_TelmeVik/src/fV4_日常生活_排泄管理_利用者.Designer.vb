<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fV4_日常生活_排泄管理_利用者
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
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.btn新規 = New System.Windows.Forms.Button()
        Me.Myビュー_日常業務_排泄管理1 = New TelmeVik.Myビュー_日常業務_排泄管理()
        Me.btn印刷 = New System.Windows.Forms.Button()
        Me.btn一覧設定 = New TelmeVik.MyButton()
        Me.btn利用者別設定 = New TelmeVik.MyButton()
        Me.登録一覧List = New TelmeVik.MyGradSelectList()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.My利用者パネル1 = New TelmeVik.My利用者パネル()
        Me.lbl見出し_記録日時_1 = New System.Windows.Forms.Label()
        Me.lbl見出し_記録日時_2 = New System.Windows.Forms.Label()
        Me.lbl見出し_記録日時_3 = New System.Windows.Forms.Label()
        Me.lbl見出し_記録日時_4 = New System.Windows.Forms.Label()
        Me.lbl見出し_記録日時_5 = New System.Windows.Forms.Label()
        Me.lbl見出し_記録日時_6 = New System.Windows.Forms.Label()
        Me.lbl見出し_記録日時_7 = New System.Windows.Forms.Label()
        Me.lbl尿数1 = New System.Windows.Forms.Label()
        Me.lbl尿数2 = New System.Windows.Forms.Label()
        Me.lbl尿数3 = New System.Windows.Forms.Label()
        Me.lbl尿数4 = New System.Windows.Forms.Label()
        Me.lbl尿数5 = New System.Windows.Forms.Label()
        Me.lbl尿数6 = New System.Windows.Forms.Label()
        Me.lbl尿数7 = New System.Windows.Forms.Label()
        Me.lbl尿量1 = New System.Windows.Forms.Label()
        Me.lbl尿量2 = New System.Windows.Forms.Label()
        Me.lbl尿量3 = New System.Windows.Forms.Label()
        Me.lbl尿量4 = New System.Windows.Forms.Label()
        Me.lbl尿量5 = New System.Windows.Forms.Label()
        Me.lbl尿量6 = New System.Windows.Forms.Label()
        Me.lbl尿量7 = New System.Windows.Forms.Label()
        Me.lbl便数1 = New System.Windows.Forms.Label()
        Me.lbl便数2 = New System.Windows.Forms.Label()
        Me.lbl便数3 = New System.Windows.Forms.Label()
        Me.lbl便数4 = New System.Windows.Forms.Label()
        Me.lbl便数5 = New System.Windows.Forms.Label()
        Me.lbl便数6 = New System.Windows.Forms.Label()
        Me.lbl便数7 = New System.Windows.Forms.Label()
        Me.lbl摂取量1 = New System.Windows.Forms.Label()
        Me.lbl摂取量2 = New System.Windows.Forms.Label()
        Me.lbl摂取量3 = New System.Windows.Forms.Label()
        Me.lbl摂取量4 = New System.Windows.Forms.Label()
        Me.lbl摂取量5 = New System.Windows.Forms.Label()
        Me.lbl摂取量6 = New System.Windows.Forms.Label()
        Me.lbl摂取量7 = New System.Windows.Forms.Label()
        Me.警告一覧List = New TelmeVik.MyGradSelectList()
        Me.ttbコメント = New TelmeVik.TransTextbox()
        Me.chkサービス種類 = New System.Windows.Forms.TextBox()
        Me.chkセットNo = New System.Windows.Forms.TextBox()
        Me.chk失禁 = New System.Windows.Forms.TextBox()
        Me.chk排便形態 = New System.Windows.Forms.TextBox()
        Me.chk排便量 = New System.Windows.Forms.TextBox()
        Me.chk排尿形態 = New System.Windows.Forms.TextBox()
        Me.chk排尿量 = New System.Windows.Forms.TextBox()
        Me.chk排泄用具 = New System.Windows.Forms.TextBox()
        Me.date記録日時 = New TelmeVik.MyDate()
        Me.ttb記録者 = New TelmeVik.TransTextbox()
        Me.chk設定画面ID = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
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
        'My利用者パネル1
        '
        Me.Controls.Add(Me.My利用者パネル1)
        Me.My利用者パネル1.Location = New System.Drawing.Point(18, 45)
        Me.My利用者パネル1.Name = "My利用者パネル1"
        Me.My利用者パネル1.Size = New System.Drawing.Size(712, 56)
        '
        'TabControl1
        '
        Me.Controls.Add(Me.TabControl1)
        Me.TabControl1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(10, 150)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Size = New System.Drawing.Size(600, 300)
        Me.TabControl1.Text = "TabControl1"
        '
        'TabPage2
        '
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabPage2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TabPage2.Location = New System.Drawing.Point(10, 456)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(592, 274)
        Me.TabPage2.Text = "TabPage2"
        '
        'Myビュー_日常業務_排泄管理1
        '
        Me.Controls.Add(Me.Myビュー_日常業務_排泄管理1)
        Me.Myビュー_日常業務_排泄管理1.Location = New System.Drawing.Point(610, 456)
        Me.Myビュー_日常業務_排泄管理1.Name = "Myビュー_日常業務_排泄管理1"
        Me.Myビュー_日常業務_排泄管理1.Size = New System.Drawing.Size(150, 20)
        '
        'btn一覧設定
        '
        Me.Controls.Add(Me.btn一覧設定)
        Me.btn一覧設定.Location = New System.Drawing.Point(768, 456)
        Me.btn一覧設定.Name = "btn一覧設定"
        Me.btn一覧設定.Size = New System.Drawing.Size(150, 20)
        Me.btn一覧設定.Text = "一覧設定"
        '
        'btn利用者別設定
        '
        Me.Controls.Add(Me.btn利用者別設定)
        Me.btn利用者別設定.Location = New System.Drawing.Point(10, 736)
        Me.btn利用者別設定.Name = "btn利用者別設定"
        Me.btn利用者別設定.Size = New System.Drawing.Size(150, 20)
        Me.btn利用者別設定.Text = "利用者別設定"
        '
        '登録一覧List
        '
        Me.Controls.Add(Me.登録一覧List)
        Me.登録一覧List.Location = New System.Drawing.Point(168, 736)
        Me.登録一覧List.Name = "登録一覧List"
        Me.登録一覧List.Size = New System.Drawing.Size(150, 20)
        '
        'TabPage1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabPage1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TabPage1.Location = New System.Drawing.Point(326, 736)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(592, 274)
        Me.TabPage1.Text = "TabPage1"
        '
        'lbl見出し_記録日時_1
        '
        Me.Controls.Add(Me.lbl見出し_記録日時_1)
        Me.lbl見出し_記録日時_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl見出し_記録日時_1.AutoSize = True
        Me.lbl見出し_記録日時_1.Location = New System.Drawing.Point(10, 1016)
        Me.lbl見出し_記録日時_1.Name = "lbl見出し_記録日時_1"
        Me.lbl見出し_記録日時_1.Size = New System.Drawing.Size(120, 12)
        Me.lbl見出し_記録日時_1.Text = "見出し_記録日時_1"
        '
        'lbl見出し_記録日時_2
        '
        Me.Controls.Add(Me.lbl見出し_記録日時_2)
        Me.lbl見出し_記録日時_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl見出し_記録日時_2.AutoSize = True
        Me.lbl見出し_記録日時_2.Location = New System.Drawing.Point(138, 1016)
        Me.lbl見出し_記録日時_2.Name = "lbl見出し_記録日時_2"
        Me.lbl見出し_記録日時_2.Size = New System.Drawing.Size(120, 12)
        Me.lbl見出し_記録日時_2.Text = "見出し_記録日時_2"
        '
        'lbl見出し_記録日時_3
        '
        Me.Controls.Add(Me.lbl見出し_記録日時_3)
        Me.lbl見出し_記録日時_3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl見出し_記録日時_3.AutoSize = True
        Me.lbl見出し_記録日時_3.Location = New System.Drawing.Point(266, 1016)
        Me.lbl見出し_記録日時_3.Name = "lbl見出し_記録日時_3"
        Me.lbl見出し_記録日時_3.Size = New System.Drawing.Size(120, 12)
        Me.lbl見出し_記録日時_3.Text = "見出し_記録日時_3"
        '
        'lbl見出し_記録日時_4
        '
        Me.Controls.Add(Me.lbl見出し_記録日時_4)
        Me.lbl見出し_記録日時_4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl見出し_記録日時_4.AutoSize = True
        Me.lbl見出し_記録日時_4.Location = New System.Drawing.Point(394, 1016)
        Me.lbl見出し_記録日時_4.Name = "lbl見出し_記録日時_4"
        Me.lbl見出し_記録日時_4.Size = New System.Drawing.Size(120, 12)
        Me.lbl見出し_記録日時_4.Text = "見出し_記録日時_4"
        '
        'lbl見出し_記録日時_5
        '
        Me.Controls.Add(Me.lbl見出し_記録日時_5)
        Me.lbl見出し_記録日時_5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl見出し_記録日時_5.AutoSize = True
        Me.lbl見出し_記録日時_5.Location = New System.Drawing.Point(522, 1016)
        Me.lbl見出し_記録日時_5.Name = "lbl見出し_記録日時_5"
        Me.lbl見出し_記録日時_5.Size = New System.Drawing.Size(120, 12)
        Me.lbl見出し_記録日時_5.Text = "見出し_記録日時_5"
        '
        'lbl見出し_記録日時_6
        '
        Me.Controls.Add(Me.lbl見出し_記録日時_6)
        Me.lbl見出し_記録日時_6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl見出し_記録日時_6.AutoSize = True
        Me.lbl見出し_記録日時_6.Location = New System.Drawing.Point(650, 1016)
        Me.lbl見出し_記録日時_6.Name = "lbl見出し_記録日時_6"
        Me.lbl見出し_記録日時_6.Size = New System.Drawing.Size(120, 12)
        Me.lbl見出し_記録日時_6.Text = "見出し_記録日時_6"
        '
        'lbl見出し_記録日時_7
        '
        Me.Controls.Add(Me.lbl見出し_記録日時_7)
        Me.lbl見出し_記録日時_7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl見出し_記録日時_7.AutoSize = True
        Me.lbl見出し_記録日時_7.Location = New System.Drawing.Point(778, 1016)
        Me.lbl見出し_記録日時_7.Name = "lbl見出し_記録日時_7"
        Me.lbl見出し_記録日時_7.Size = New System.Drawing.Size(120, 12)
        Me.lbl見出し_記録日時_7.Text = "見出し_記録日時_7"
        '
        'lbl尿数1
        '
        Me.Controls.Add(Me.lbl尿数1)
        Me.lbl尿数1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl尿数1.AutoSize = True
        Me.lbl尿数1.Location = New System.Drawing.Point(10, 1034)
        Me.lbl尿数1.Name = "lbl尿数1"
        Me.lbl尿数1.Size = New System.Drawing.Size(120, 12)
        Me.lbl尿数1.Text = "尿数1"
        '
        'lbl尿数2
        '
        Me.Controls.Add(Me.lbl尿数2)
        Me.lbl尿数2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl尿数2.AutoSize = True
        Me.lbl尿数2.Location = New System.Drawing.Point(138, 1034)
        Me.lbl尿数2.Name = "lbl尿数2"
        Me.lbl尿数2.Size = New System.Drawing.Size(120, 12)
        Me.lbl尿数2.Text = "尿数2"
        '
        'lbl尿数3
        '
        Me.Controls.Add(Me.lbl尿数3)
        Me.lbl尿数3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl尿数3.AutoSize = True
        Me.lbl尿数3.Location = New System.Drawing.Point(266, 1034)
        Me.lbl尿数3.Name = "lbl尿数3"
        Me.lbl尿数3.Size = New System.Drawing.Size(120, 12)
        Me.lbl尿数3.Text = "尿数3"
        '
        'lbl尿数4
        '
        Me.Controls.Add(Me.lbl尿数4)
        Me.lbl尿数4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl尿数4.AutoSize = True
        Me.lbl尿数4.Location = New System.Drawing.Point(394, 1034)
        Me.lbl尿数4.Name = "lbl尿数4"
        Me.lbl尿数4.Size = New System.Drawing.Size(120, 12)
        Me.lbl尿数4.Text = "尿数4"
        '
        'lbl尿数5
        '
        Me.Controls.Add(Me.lbl尿数5)
        Me.lbl尿数5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl尿数5.AutoSize = True
        Me.lbl尿数5.Location = New System.Drawing.Point(522, 1034)
        Me.lbl尿数5.Name = "lbl尿数5"
        Me.lbl尿数5.Size = New System.Drawing.Size(120, 12)
        Me.lbl尿数5.Text = "尿数5"
        '
        'lbl尿数6
        '
        Me.Controls.Add(Me.lbl尿数6)
        Me.lbl尿数6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl尿数6.AutoSize = True
        Me.lbl尿数6.Location = New System.Drawing.Point(650, 1034)
        Me.lbl尿数6.Name = "lbl尿数6"
        Me.lbl尿数6.Size = New System.Drawing.Size(120, 12)
        Me.lbl尿数6.Text = "尿数6"
        '
        'lbl尿数7
        '
        Me.Controls.Add(Me.lbl尿数7)
        Me.lbl尿数7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl尿数7.AutoSize = True
        Me.lbl尿数7.Location = New System.Drawing.Point(778, 1034)
        Me.lbl尿数7.Name = "lbl尿数7"
        Me.lbl尿数7.Size = New System.Drawing.Size(120, 12)
        Me.lbl尿数7.Text = "尿数7"
        '
        'lbl尿量1
        '
        Me.Controls.Add(Me.lbl尿量1)
        Me.lbl尿量1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl尿量1.AutoSize = True
        Me.lbl尿量1.Location = New System.Drawing.Point(10, 1052)
        Me.lbl尿量1.Name = "lbl尿量1"
        Me.lbl尿量1.Size = New System.Drawing.Size(120, 12)
        Me.lbl尿量1.Text = "尿量1"
        '
        'lbl尿量2
        '
        Me.Controls.Add(Me.lbl尿量2)
        Me.lbl尿量2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl尿量2.AutoSize = True
        Me.lbl尿量2.Location = New System.Drawing.Point(138, 1052)
        Me.lbl尿量2.Name = "lbl尿量2"
        Me.lbl尿量2.Size = New System.Drawing.Size(120, 12)
        Me.lbl尿量2.Text = "尿量2"
        '
        'lbl尿量3
        '
        Me.Controls.Add(Me.lbl尿量3)
        Me.lbl尿量3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl尿量3.AutoSize = True
        Me.lbl尿量3.Location = New System.Drawing.Point(266, 1052)
        Me.lbl尿量3.Name = "lbl尿量3"
        Me.lbl尿量3.Size = New System.Drawing.Size(120, 12)
        Me.lbl尿量3.Text = "尿量3"
        '
        'lbl尿量4
        '
        Me.Controls.Add(Me.lbl尿量4)
        Me.lbl尿量4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl尿量4.AutoSize = True
        Me.lbl尿量4.Location = New System.Drawing.Point(394, 1052)
        Me.lbl尿量4.Name = "lbl尿量4"
        Me.lbl尿量4.Size = New System.Drawing.Size(120, 12)
        Me.lbl尿量4.Text = "尿量4"
        '
        'lbl尿量5
        '
        Me.Controls.Add(Me.lbl尿量5)
        Me.lbl尿量5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl尿量5.AutoSize = True
        Me.lbl尿量5.Location = New System.Drawing.Point(522, 1052)
        Me.lbl尿量5.Name = "lbl尿量5"
        Me.lbl尿量5.Size = New System.Drawing.Size(120, 12)
        Me.lbl尿量5.Text = "尿量5"
        '
        'lbl尿量6
        '
        Me.Controls.Add(Me.lbl尿量6)
        Me.lbl尿量6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl尿量6.AutoSize = True
        Me.lbl尿量6.Location = New System.Drawing.Point(650, 1052)
        Me.lbl尿量6.Name = "lbl尿量6"
        Me.lbl尿量6.Size = New System.Drawing.Size(120, 12)
        Me.lbl尿量6.Text = "尿量6"
        '
        'lbl尿量7
        '
        Me.Controls.Add(Me.lbl尿量7)
        Me.lbl尿量7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl尿量7.AutoSize = True
        Me.lbl尿量7.Location = New System.Drawing.Point(778, 1052)
        Me.lbl尿量7.Name = "lbl尿量7"
        Me.lbl尿量7.Size = New System.Drawing.Size(120, 12)
        Me.lbl尿量7.Text = "尿量7"
        '
        'lbl便数1
        '
        Me.Controls.Add(Me.lbl便数1)
        Me.lbl便数1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl便数1.AutoSize = True
        Me.lbl便数1.Location = New System.Drawing.Point(10, 1070)
        Me.lbl便数1.Name = "lbl便数1"
        Me.lbl便数1.Size = New System.Drawing.Size(120, 12)
        Me.lbl便数1.Text = "便数1"
        '
        'lbl便数2
        '
        Me.Controls.Add(Me.lbl便数2)
        Me.lbl便数2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl便数2.AutoSize = True
        Me.lbl便数2.Location = New System.Drawing.Point(138, 1070)
        Me.lbl便数2.Name = "lbl便数2"
        Me.lbl便数2.Size = New System.Drawing.Size(120, 12)
        Me.lbl便数2.Text = "便数2"
        '
        'lbl便数3
        '
        Me.Controls.Add(Me.lbl便数3)
        Me.lbl便数3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl便数3.AutoSize = True
        Me.lbl便数3.Location = New System.Drawing.Point(266, 1070)
        Me.lbl便数3.Name = "lbl便数3"
        Me.lbl便数3.Size = New System.Drawing.Size(120, 12)
        Me.lbl便数3.Text = "便数3"
        '
        'lbl便数4
        '
        Me.Controls.Add(Me.lbl便数4)
        Me.lbl便数4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl便数4.AutoSize = True
        Me.lbl便数4.Location = New System.Drawing.Point(394, 1070)
        Me.lbl便数4.Name = "lbl便数4"
        Me.lbl便数4.Size = New System.Drawing.Size(120, 12)
        Me.lbl便数4.Text = "便数4"
        '
        'lbl便数5
        '
        Me.Controls.Add(Me.lbl便数5)
        Me.lbl便数5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl便数5.AutoSize = True
        Me.lbl便数5.Location = New System.Drawing.Point(522, 1070)
        Me.lbl便数5.Name = "lbl便数5"
        Me.lbl便数5.Size = New System.Drawing.Size(120, 12)
        Me.lbl便数5.Text = "便数5"
        '
        'lbl便数6
        '
        Me.Controls.Add(Me.lbl便数6)
        Me.lbl便数6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl便数6.AutoSize = True
        Me.lbl便数6.Location = New System.Drawing.Point(650, 1070)
        Me.lbl便数6.Name = "lbl便数6"
        Me.lbl便数6.Size = New System.Drawing.Size(120, 12)
        Me.lbl便数6.Text = "便数6"
        '
        'lbl便数7
        '
        Me.Controls.Add(Me.lbl便数7)
        Me.lbl便数7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl便数7.AutoSize = True
        Me.lbl便数7.Location = New System.Drawing.Point(778, 1070)
        Me.lbl便数7.Name = "lbl便数7"
        Me.lbl便数7.Size = New System.Drawing.Size(120, 12)
        Me.lbl便数7.Text = "便数7"
        '
        'lbl摂取量1
        '
        Me.Controls.Add(Me.lbl摂取量1)
        Me.lbl摂取量1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl摂取量1.AutoSize = True
        Me.lbl摂取量1.Location = New System.Drawing.Point(10, 1088)
        Me.lbl摂取量1.Name = "lbl摂取量1"
        Me.lbl摂取量1.Size = New System.Drawing.Size(120, 12)
        Me.lbl摂取量1.Text = "摂取量1"
        '
        'lbl摂取量2
        '
        Me.Controls.Add(Me.lbl摂取量2)
        Me.lbl摂取量2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl摂取量2.AutoSize = True
        Me.lbl摂取量2.Location = New System.Drawing.Point(138, 1088)
        Me.lbl摂取量2.Name = "lbl摂取量2"
        Me.lbl摂取量2.Size = New System.Drawing.Size(120, 12)
        Me.lbl摂取量2.Text = "摂取量2"
        '
        'lbl摂取量3
        '
        Me.Controls.Add(Me.lbl摂取量3)
        Me.lbl摂取量3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl摂取量3.AutoSize = True
        Me.lbl摂取量3.Location = New System.Drawing.Point(266, 1088)
        Me.lbl摂取量3.Name = "lbl摂取量3"
        Me.lbl摂取量3.Size = New System.Drawing.Size(120, 12)
        Me.lbl摂取量3.Text = "摂取量3"
        '
        'lbl摂取量4
        '
        Me.Controls.Add(Me.lbl摂取量4)
        Me.lbl摂取量4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl摂取量4.AutoSize = True
        Me.lbl摂取量4.Location = New System.Drawing.Point(394, 1088)
        Me.lbl摂取量4.Name = "lbl摂取量4"
        Me.lbl摂取量4.Size = New System.Drawing.Size(120, 12)
        Me.lbl摂取量4.Text = "摂取量4"
        '
        'lbl摂取量5
        '
        Me.Controls.Add(Me.lbl摂取量5)
        Me.lbl摂取量5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl摂取量5.AutoSize = True
        Me.lbl摂取量5.Location = New System.Drawing.Point(522, 1088)
        Me.lbl摂取量5.Name = "lbl摂取量5"
        Me.lbl摂取量5.Size = New System.Drawing.Size(120, 12)
        Me.lbl摂取量5.Text = "摂取量5"
        '
        'lbl摂取量6
        '
        Me.Controls.Add(Me.lbl摂取量6)
        Me.lbl摂取量6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl摂取量6.AutoSize = True
        Me.lbl摂取量6.Location = New System.Drawing.Point(650, 1088)
        Me.lbl摂取量6.Name = "lbl摂取量6"
        Me.lbl摂取量6.Size = New System.Drawing.Size(120, 12)
        Me.lbl摂取量6.Text = "摂取量6"
        '
        'lbl摂取量7
        '
        Me.Controls.Add(Me.lbl摂取量7)
        Me.lbl摂取量7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl摂取量7.AutoSize = True
        Me.lbl摂取量7.Location = New System.Drawing.Point(778, 1088)
        Me.lbl摂取量7.Name = "lbl摂取量7"
        Me.lbl摂取量7.Size = New System.Drawing.Size(120, 12)
        Me.lbl摂取量7.Text = "摂取量7"
        '
        '警告一覧List
        '
        Me.Controls.Add(Me.警告一覧List)
        Me.警告一覧List.Location = New System.Drawing.Point(10, 1106)
        Me.警告一覧List.Name = "警告一覧List"
        Me.警告一覧List.Size = New System.Drawing.Size(150, 20)
        '
        'ttbコメント
        '
        Me.Controls.Add(Me.ttbコメント)
        Me.ttbコメント.Location = New System.Drawing.Point(168, 1106)
        Me.ttbコメント.Name = "ttbコメント"
        Me.ttbコメント.Size = New System.Drawing.Size(420, 60)
        Me.ttbコメント.Tag = "コメント,varchar"
        '
        'chkサービス種類
        '
        Me.Controls.Add(Me.chkサービス種類)
        Me.chkサービス種類.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chkサービス種類.Location = New System.Drawing.Point(596, 1106)
        Me.chkサービス種類.Name = "chkサービス種類"
        Me.chkサービス種類.Size = New System.Drawing.Size(180, 16)
        Me.chkサービス種類.Tag = "サービス種類,varchar"
        '
        'chkセットNo
        '
        Me.Controls.Add(Me.chkセットNo)
        Me.chkセットNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chkセットNo.Location = New System.Drawing.Point(10, 1172)
        Me.chkセットNo.Name = "chkセットNo"
        Me.chkセットNo.Size = New System.Drawing.Size(180, 16)
        Me.chkセットNo.Tag = "セットNo,int"
        '
        'chk失禁
        '
        Me.Controls.Add(Me.chk失禁)
        Me.chk失禁.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk失禁.Location = New System.Drawing.Point(198, 1172)
        Me.chk失禁.Name = "chk失禁"
        Me.chk失禁.Size = New System.Drawing.Size(180, 16)
        Me.chk失禁.Tag = "失禁,varchar"
        '
        'chk排便形態
        '
        Me.Controls.Add(Me.chk排便形態)
        Me.chk排便形態.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk排便形態.Location = New System.Drawing.Point(386, 1172)
        Me.chk排便形態.Name = "chk排便形態"
        Me.chk排便形態.Size = New System.Drawing.Size(180, 16)
        Me.chk排便形態.Tag = "排便形態,varchar"
        '
        'chk排便量
        '
        Me.Controls.Add(Me.chk排便量)
        Me.chk排便量.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk排便量.Location = New System.Drawing.Point(574, 1172)
        Me.chk排便量.Name = "chk排便量"
        Me.chk排便量.Size = New System.Drawing.Size(180, 16)
        Me.chk排便量.Tag = "排便量,varchar"
        '
        'chk排尿形態
        '
        Me.Controls.Add(Me.chk排尿形態)
        Me.chk排尿形態.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk排尿形態.Location = New System.Drawing.Point(762, 1172)
        Me.chk排尿形態.Name = "chk排尿形態"
        Me.chk排尿形態.Size = New System.Drawing.Size(180, 16)
        Me.chk排尿形態.Tag = "排尿形態,varchar"
        '
        'chk排尿量
        '
        Me.Controls.Add(Me.chk排尿量)
        Me.chk排尿量.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk排尿量.Location = New System.Drawing.Point(10, 1194)
        Me.chk排尿量.Name = "chk排尿量"
        Me.chk排尿量.Size = New System.Drawing.Size(180, 16)
        Me.chk排尿量.Tag = "排尿量,varchar"
        '
        'chk排泄用具
        '
        Me.Controls.Add(Me.chk排泄用具)
        Me.chk排泄用具.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk排泄用具.Location = New System.Drawing.Point(198, 1194)
        Me.chk排泄用具.Name = "chk排泄用具"
        Me.chk排泄用具.Size = New System.Drawing.Size(180, 16)
        Me.chk排泄用具.Tag = "排泄用具,varchar"
        '
        'date記録日時
        '
        Me.Controls.Add(Me.date記録日時)
        Me.date記録日時.Location = New System.Drawing.Point(386, 1194)
        Me.date記録日時.Name = "date記録日時"
        Me.date記録日時.Size = New System.Drawing.Size(125, 19)
        Me.date記録日時.Tag = "記録日時,datetime"
        '
        'ttb記録者
        '
        Me.Controls.Add(Me.ttb記録者)
        Me.ttb記録者.Location = New System.Drawing.Point(519, 1194)
        Me.ttb記録者.Name = "ttb記録者"
        Me.ttb記録者.Size = New System.Drawing.Size(420, 60)
        Me.ttb記録者.Tag = "記録者,varchar"
        '
        'chk設定画面ID
        '
        Me.Controls.Add(Me.chk設定画面ID)
        Me.chk設定画面ID.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk設定画面ID.Location = New System.Drawing.Point(10, 1260)
        Me.chk設定画面ID.Name = "chk設定画面ID"
        Me.chk設定画面ID.Size = New System.Drawing.Size(180, 16)
        Me.chk設定画面ID.Tag = "設定画面ID,varchar"
        Me.Controls.Add(Me.PictureBox1)
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabStop = False
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1014, 664)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "fV4_日常生活_排泄管理_利用者"
        Me.Text = "fV4_日常生活_排泄管理_利用者"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents btn新規 As System.Windows.Forms.Button
    Friend WithEvents Myビュー_日常業務_排泄管理1 As TelmeVik.Myビュー_日常業務_排泄管理
    Friend WithEvents btn印刷 As System.Windows.Forms.Button
    Friend WithEvents btn一覧設定 As TelmeVik.MyButton
    Friend WithEvents btn利用者別設定 As TelmeVik.MyButton
    Friend WithEvents 登録一覧List As TelmeVik.MyGradSelectList
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents My利用者パネル1 As TelmeVik.My利用者パネル
    Friend WithEvents lbl見出し_記録日時_1 As System.Windows.Forms.Label
    Friend WithEvents lbl見出し_記録日時_2 As System.Windows.Forms.Label
    Friend WithEvents lbl見出し_記録日時_3 As System.Windows.Forms.Label
    Friend WithEvents lbl見出し_記録日時_4 As System.Windows.Forms.Label
    Friend WithEvents lbl見出し_記録日時_5 As System.Windows.Forms.Label
    Friend WithEvents lbl見出し_記録日時_6 As System.Windows.Forms.Label
    Friend WithEvents lbl見出し_記録日時_7 As System.Windows.Forms.Label
    Friend WithEvents lbl尿数1 As System.Windows.Forms.Label
    Friend WithEvents lbl尿数2 As System.Windows.Forms.Label
    Friend WithEvents lbl尿数3 As System.Windows.Forms.Label
    Friend WithEvents lbl尿数4 As System.Windows.Forms.Label
    Friend WithEvents lbl尿数5 As System.Windows.Forms.Label
    Friend WithEvents lbl尿数6 As System.Windows.Forms.Label
    Friend WithEvents lbl尿数7 As System.Windows.Forms.Label
    Friend WithEvents lbl尿量1 As System.Windows.Forms.Label
    Friend WithEvents lbl尿量2 As System.Windows.Forms.Label
    Friend WithEvents lbl尿量3 As System.Windows.Forms.Label
    Friend WithEvents lbl尿量4 As System.Windows.Forms.Label
    Friend WithEvents lbl尿量5 As System.Windows.Forms.Label
    Friend WithEvents lbl尿量6 As System.Windows.Forms.Label
    Friend WithEvents lbl尿量7 As System.Windows.Forms.Label
    Friend WithEvents lbl便数1 As System.Windows.Forms.Label
    Friend WithEvents lbl便数2 As System.Windows.Forms.Label
    Friend WithEvents lbl便数3 As System.Windows.Forms.Label
    Friend WithEvents lbl便数4 As System.Windows.Forms.Label
    Friend WithEvents lbl便数5 As System.Windows.Forms.Label
    Friend WithEvents lbl便数6 As System.Windows.Forms.Label
    Friend WithEvents lbl便数7 As System.Windows.Forms.Label
    Friend WithEvents lbl摂取量1 As System.Windows.Forms.Label
    Friend WithEvents lbl摂取量2 As System.Windows.Forms.Label
    Friend WithEvents lbl摂取量3 As System.Windows.Forms.Label
    Friend WithEvents lbl摂取量4 As System.Windows.Forms.Label
    Friend WithEvents lbl摂取量5 As System.Windows.Forms.Label
    Friend WithEvents lbl摂取量6 As System.Windows.Forms.Label
    Friend WithEvents lbl摂取量7 As System.Windows.Forms.Label
    Friend WithEvents 警告一覧List As TelmeVik.MyGradSelectList
    Friend WithEvents ttbコメント As TelmeVik.TransTextbox
    Friend WithEvents chkサービス種類 As System.Windows.Forms.TextBox
    Friend WithEvents chkセットNo As System.Windows.Forms.TextBox
    Friend WithEvents chk失禁 As System.Windows.Forms.TextBox
    Friend WithEvents chk排便形態 As System.Windows.Forms.TextBox
    Friend WithEvents chk排便量 As System.Windows.Forms.TextBox
    Friend WithEvents chk排尿形態 As System.Windows.Forms.TextBox
    Friend WithEvents chk排尿量 As System.Windows.Forms.TextBox
    Friend WithEvents chk排泄用具 As System.Windows.Forms.TextBox
    Friend WithEvents date記録日時 As TelmeVik.MyDate
    Friend WithEvents ttb記録者 As TelmeVik.TransTextbox
    Friend WithEvents chk設定画面ID As System.Windows.Forms.TextBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
