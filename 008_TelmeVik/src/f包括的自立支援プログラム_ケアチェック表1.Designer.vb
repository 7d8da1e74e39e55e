<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f包括的自立支援プログラム_ケアチェック表1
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
        Me.My利用者パネル1 = New TelmeVik.My利用者パネル()
        Me.cmbアセスメント作成日 = New System.Windows.Forms.ComboBox()
        Me.My包括的自立支援プログラムPageButton1 = New TelmeVik.My包括的自立支援プログラムPageButton()
        Me.chk主食1 = New System.Windows.Forms.CheckBox()
        Me.chk主食2 = New System.Windows.Forms.CheckBox()
        Me.ttb主食_その他 = New System.Windows.Forms.CheckBox()
        Me.ttb主食_その他_内容 = New TelmeVik.TransTextbox()
        Me.ttb具体的内容 = New TelmeVik.TransTextbox()
        Me.chk副食1 = New System.Windows.Forms.CheckBox()
        Me.chk副食2 = New System.Windows.Forms.CheckBox()
        Me.chk副食3 = New System.Windows.Forms.CheckBox()
        Me.ttb副食_その他 = New System.Windows.Forms.CheckBox()
        Me.ttb副食_その他_内容 = New TelmeVik.TransTextbox()
        Me.ttb問題課題_有_1 = New TelmeVik.TransTextbox()
        Me.ttb問題課題_有_10 = New System.Windows.Forms.CheckBox()
        Me.ttb問題課題_有_11 = New System.Windows.Forms.CheckBox()
        Me.ttb問題課題_有_12 = New System.Windows.Forms.CheckBox()
        Me.ttb問題課題_有_13 = New System.Windows.Forms.CheckBox()
        Me.ttb問題課題_有_2 = New System.Windows.Forms.CheckBox()
        Me.ttb問題課題_有_3 = New System.Windows.Forms.CheckBox()
        Me.ttb問題課題_有_4 = New System.Windows.Forms.CheckBox()
        Me.ttb問題課題_有_5 = New System.Windows.Forms.CheckBox()
        Me.ttb問題課題_有_6 = New System.Windows.Forms.CheckBox()
        Me.ttb問題課題_有_7 = New System.Windows.Forms.CheckBox()
        Me.ttb問題課題_有_8 = New System.Windows.Forms.CheckBox()
        Me.ttb問題課題_有_9 = New System.Windows.Forms.CheckBox()
        Me.ttb問題課題_立案_1 = New TelmeVik.TransTextbox()
        Me.ttb問題課題_立案_10 = New System.Windows.Forms.CheckBox()
        Me.ttb問題課題_立案_11 = New System.Windows.Forms.CheckBox()
        Me.ttb問題課題_立案_12 = New System.Windows.Forms.CheckBox()
        Me.ttb問題課題_立案_13 = New System.Windows.Forms.CheckBox()
        Me.ttb問題課題_立案_2 = New System.Windows.Forms.CheckBox()
        Me.ttb問題課題_立案_3 = New System.Windows.Forms.CheckBox()
        Me.ttb問題課題_立案_4 = New System.Windows.Forms.CheckBox()
        Me.ttb問題課題_立案_5 = New System.Windows.Forms.CheckBox()
        Me.ttb問題課題_立案_6 = New System.Windows.Forms.CheckBox()
        Me.ttb問題課題_立案_7 = New System.Windows.Forms.CheckBox()
        Me.ttb問題課題_立案_8 = New System.Windows.Forms.CheckBox()
        Me.ttb問題課題_立案_9 = New System.Windows.Forms.CheckBox()
        Me.chk摂取介助1_予定 = New System.Windows.Forms.CheckBox()
        Me.chk摂取介助1_家族 = New System.Windows.Forms.CheckBox()
        Me.chk摂取介助1_提供 = New System.Windows.Forms.CheckBox()
        Me.chk摂取介助2_予定 = New System.Windows.Forms.CheckBox()
        Me.chk摂取介助2_家族 = New System.Windows.Forms.CheckBox()
        Me.chk摂取介助2_提供 = New System.Windows.Forms.CheckBox()
        Me.chk摂取介助3_予定 = New System.Windows.Forms.CheckBox()
        Me.chk摂取介助3_家族 = New System.Windows.Forms.CheckBox()
        Me.chk摂取介助3_提供 = New System.Windows.Forms.CheckBox()
        Me.chk摂取介助4_予定 = New System.Windows.Forms.CheckBox()
        Me.chk摂取介助4_家族 = New System.Windows.Forms.CheckBox()
        Me.chk摂取介助4_提供 = New System.Windows.Forms.CheckBox()
        Me.chk摂取介助5_予定 = New System.Windows.Forms.CheckBox()
        Me.chk摂取介助5_家族 = New System.Windows.Forms.CheckBox()
        Me.chk摂取介助5_提供 = New System.Windows.Forms.CheckBox()
        Me.chk摂取介助6_予定 = New System.Windows.Forms.CheckBox()
        Me.chk摂取介助6_家族 = New System.Windows.Forms.CheckBox()
        Me.chk摂取介助6_提供 = New System.Windows.Forms.CheckBox()
        Me.chk摂取介助7_予定 = New System.Windows.Forms.CheckBox()
        Me.chk摂取介助7_家族 = New System.Windows.Forms.CheckBox()
        Me.chk摂取介助7_提供 = New System.Windows.Forms.CheckBox()
        Me.chk摂取介助8_予定 = New System.Windows.Forms.CheckBox()
        Me.chk摂取介助8_家族 = New System.Windows.Forms.CheckBox()
        Me.chk摂取介助8_提供 = New System.Windows.Forms.CheckBox()
        Me.chk準備後始末1_予定 = New System.Windows.Forms.CheckBox()
        Me.chk準備後始末1_家族 = New System.Windows.Forms.CheckBox()
        Me.chk準備後始末1_提供 = New System.Windows.Forms.CheckBox()
        Me.chk準備後始末2_予定 = New System.Windows.Forms.CheckBox()
        Me.chk準備後始末2_家族 = New System.Windows.Forms.CheckBox()
        Me.chk準備後始末2_提供 = New System.Windows.Forms.CheckBox()
        Me.chk準備後始末3_予定 = New System.Windows.Forms.CheckBox()
        Me.chk準備後始末3_家族 = New System.Windows.Forms.CheckBox()
        Me.chk準備後始末3_提供 = New System.Windows.Forms.CheckBox()
        Me.chk準備後始末4_予定 = New System.Windows.Forms.CheckBox()
        Me.chk準備後始末4_家族 = New System.Windows.Forms.CheckBox()
        Me.chk準備後始末4_提供 = New System.Windows.Forms.CheckBox()
        Me.chk準備後始末5_予定 = New System.Windows.Forms.CheckBox()
        Me.chk準備後始末5_家族 = New System.Windows.Forms.CheckBox()
        Me.chk準備後始末5_提供 = New System.Windows.Forms.CheckBox()
        Me.chk経口流動食1_予定 = New System.Windows.Forms.CheckBox()
        Me.chk経口流動食1_家族 = New System.Windows.Forms.CheckBox()
        Me.chk経口流動食1_提供 = New System.Windows.Forms.CheckBox()
        Me.chk経口流動食2_予定 = New System.Windows.Forms.CheckBox()
        Me.chk経口流動食2_家族 = New System.Windows.Forms.CheckBox()
        Me.chk経口流動食2_提供 = New System.Windows.Forms.CheckBox()
        Me.chk経口流動食3_予定 = New System.Windows.Forms.CheckBox()
        Me.chk経口流動食3_家族 = New System.Windows.Forms.CheckBox()
        Me.chk経口流動食3_提供 = New System.Windows.Forms.CheckBox()
        Me.chk経管栄養1_予定 = New System.Windows.Forms.CheckBox()
        Me.chk経管栄養1_家族 = New System.Windows.Forms.CheckBox()
        Me.chk経管栄養1_提供 = New System.Windows.Forms.CheckBox()
        Me.chk経管栄養2_予定 = New System.Windows.Forms.CheckBox()
        Me.chk経管栄養2_家族 = New System.Windows.Forms.CheckBox()
        Me.chk経管栄養2_提供 = New System.Windows.Forms.CheckBox()
        Me.chk経管栄養3_予定 = New System.Windows.Forms.CheckBox()
        Me.chk経管栄養3_家族 = New System.Windows.Forms.CheckBox()
        Me.chk経管栄養3_提供 = New System.Windows.Forms.CheckBox()
        Me.chk経管栄養4_予定 = New System.Windows.Forms.CheckBox()
        Me.chk経管栄養4_家族 = New System.Windows.Forms.CheckBox()
        Me.chk経管栄養4_提供 = New System.Windows.Forms.CheckBox()
        Me.chk経管栄養5_予定 = New System.Windows.Forms.CheckBox()
        Me.chk経管栄養5_家族 = New System.Windows.Forms.CheckBox()
        Me.chk経管栄養5_提供 = New System.Windows.Forms.CheckBox()
        Me.chk調理_1_予定 = New System.Windows.Forms.CheckBox()
        Me.chk調理_1_家族 = New System.Windows.Forms.CheckBox()
        Me.chk調理_1_提供 = New System.Windows.Forms.CheckBox()
        Me.chk輸液輸血1_予定 = New System.Windows.Forms.CheckBox()
        Me.chk輸液輸血1_家族 = New System.Windows.Forms.CheckBox()
        Me.chk輸液輸血1_提供 = New System.Windows.Forms.CheckBox()
        Me.chk輸液輸血2_予定 = New System.Windows.Forms.CheckBox()
        Me.chk輸液輸血2_家族 = New System.Windows.Forms.CheckBox()
        Me.chk輸液輸血2_提供 = New System.Windows.Forms.CheckBox()
        Me.chk輸液輸血3_予定 = New System.Windows.Forms.CheckBox()
        Me.chk輸液輸血3_家族 = New System.Windows.Forms.CheckBox()
        Me.chk輸液輸血3_提供 = New System.Windows.Forms.CheckBox()
        Me.chk輸液輸血4_予定 = New System.Windows.Forms.CheckBox()
        Me.chk輸液輸血4_家族 = New System.Windows.Forms.CheckBox()
        Me.chk輸液輸血4_提供 = New System.Windows.Forms.CheckBox()
        Me.chk輸液輸血5_予定 = New System.Windows.Forms.CheckBox()
        Me.chk輸液輸血5_家族 = New System.Windows.Forms.CheckBox()
        Me.chk輸液輸血5_提供 = New System.Windows.Forms.CheckBox()
        Me.chk食事の区分1 = New System.Windows.Forms.CheckBox()
        Me.chk食事の区分2 = New System.Windows.Forms.CheckBox()
        Me.chk食事の区分3 = New System.Windows.Forms.CheckBox()
        Me.chk食事の区分3_カロリー = New System.Windows.Forms.TextBox()
        Me.chk食事の区分4 = New System.Windows.Forms.CheckBox()
        Me.chk食事の区分4_グラム = New System.Windows.Forms.TextBox()
        Me.ttb食事の区分_その他 = New System.Windows.Forms.CheckBox()
        Me.ttb食事の区分_その他_内容 = New TelmeVik.TransTextbox()
        Me.chk食事の場所1 = New System.Windows.Forms.CheckBox()
        Me.chk食事の場所2 = New System.Windows.Forms.CheckBox()
        Me.chk食事の場所3 = New System.Windows.Forms.CheckBox()
        Me.chk食事の場所4 = New System.Windows.Forms.CheckBox()
        Me.ttb食事の場所_その他 = New System.Windows.Forms.CheckBox()
        Me.ttb食事の場所_その他_内容 = New TelmeVik.TransTextbox()
        Me.chk食事用具1 = New System.Windows.Forms.CheckBox()
        Me.chk食事用具2 = New System.Windows.Forms.CheckBox()
        Me.chk食事用具3 = New System.Windows.Forms.CheckBox()
        Me.chk食事用具4 = New System.Windows.Forms.CheckBox()
        Me.ttb食事用具_その他 = New System.Windows.Forms.CheckBox()
        Me.ttb食事用具_その他_内容 = New TelmeVik.TransTextbox()
        Me.chk食事用具_予備1 = New System.Windows.Forms.CheckBox()
        Me.ttb食事用具_予備1_内容 = New TelmeVik.TransTextbox()
        Me.chk食事用具_予備2 = New System.Windows.Forms.CheckBox()
        Me.ttb食事用具_予備2_内容 = New TelmeVik.TransTextbox()
        Me.chk食事用具_予備3 = New System.Windows.Forms.CheckBox()
        Me.ttb食事用具_予備3_内容 = New TelmeVik.TransTextbox()
        Me.chk食事用具_予備4 = New System.Windows.Forms.CheckBox()
        Me.ttb食事用具_予備4_内容 = New TelmeVik.TransTextbox()
        Me.chk食事用具_自助具 = New System.Windows.Forms.CheckBox()
        Me.ttb食事用具_自助具_内容 = New TelmeVik.TransTextbox()
        Me.SuspendLayout()
        '
        'btn保存, btn印刷
        '
        Me.btn保存 = New System.Windows.Forms.Button() : Me.btn印刷 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn保存) : Me.Controls.Add(Me.btn印刷)
        Me.btn保存.SetBounds(798, 47, 59, 22) : Me.btn保存.Name = "btn保存" : Me.btn保存.Tag = "保存" : Me.btn保存.Text = "保存"
        Me.btn印刷.SetBounds(860, 47, 59, 22) : Me.btn印刷.Name = "btn印刷" : Me.btn印刷.Tag = "印刷" : Me.btn印刷.Text = "印刷"
        '
        'My利用者パネル1
        '
        Me.Controls.Add(Me.My利用者パネル1)
        Me.My利用者パネル1.Location = New System.Drawing.Point(18, 45)
        Me.My利用者パネル1.Name = "My利用者パネル1"
        Me.My利用者パネル1.Size = New System.Drawing.Size(712, 56)
        '
        'cmbアセスメント作成日
        '
        Me.Controls.Add(Me.cmbアセスメント作成日)
        Me.cmbアセスメント作成日.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbアセスメント作成日.Location = New System.Drawing.Point(839, 83)
        Me.cmbアセスメント作成日.Name = "cmbアセスメント作成日"
        Me.cmbアセスメント作成日.Size = New System.Drawing.Size(145, 20)
        '
        'My包括的自立支援プログラムPageButton1
        '
        Me.Controls.Add(Me.My包括的自立支援プログラムPageButton1)
        Me.My包括的自立支援プログラムPageButton1.Location = New System.Drawing.Point(29, 103)
        Me.My包括的自立支援プログラムPageButton1.Name = "My包括的自立支援プログラムPageButton1"
        Me.My包括的自立支援プログラムPageButton1.Size = New System.Drawing.Size(900, 42)
        '
        'chk主食1
        '
        Me.Controls.Add(Me.chk主食1)
        Me.chk主食1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk主食1.AutoSize = True
        Me.chk主食1.Location = New System.Drawing.Point(10, 150)
        Me.chk主食1.Name = "chk主食1"
        Me.chk主食1.Size = New System.Drawing.Size(180, 16)
        Me.chk主食1.Tag = "主食1,varchar"
        Me.chk主食1.Text = "主食1"
        '
        'chk主食2
        '
        Me.Controls.Add(Me.chk主食2)
        Me.chk主食2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk主食2.AutoSize = True
        Me.chk主食2.Location = New System.Drawing.Point(198, 150)
        Me.chk主食2.Name = "chk主食2"
        Me.chk主食2.Size = New System.Drawing.Size(180, 16)
        Me.chk主食2.Tag = "主食2,varchar"
        Me.chk主食2.Text = "主食2"
        '
        'ttb主食_その他
        '
        Me.Controls.Add(Me.ttb主食_その他)
        Me.ttb主食_その他.Location = New System.Drawing.Point(386, 150)
        Me.ttb主食_その他.Name = "ttb主食_その他"
        Me.ttb主食_その他.Size = New System.Drawing.Size(180, 16)
        Me.ttb主食_その他.Tag = "主食_その他,varchar"
        Me.ttb主食_その他.Text = "主食 その他"
        '
        'ttb主食_その他_内容
        '
        Me.Controls.Add(Me.ttb主食_その他_内容)
        Me.ttb主食_その他_内容.Location = New System.Drawing.Point(10, 216)
        Me.ttb主食_その他_内容.Name = "ttb主食_その他_内容"
        Me.ttb主食_その他_内容.Size = New System.Drawing.Size(420, 60)
        Me.ttb主食_その他_内容.Tag = "主食_その他_内容,varchar"
        '
        'ttb具体的内容
        '
        Me.Controls.Add(Me.ttb具体的内容)
        Me.ttb具体的内容.Location = New System.Drawing.Point(438, 216)
        Me.ttb具体的内容.Name = "ttb具体的内容"
        Me.ttb具体的内容.Size = New System.Drawing.Size(420, 60)
        Me.ttb具体的内容.Tag = "具体的内容,varchar"
        '
        'chk副食1
        '
        Me.Controls.Add(Me.chk副食1)
        Me.chk副食1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk副食1.AutoSize = True
        Me.chk副食1.Location = New System.Drawing.Point(10, 282)
        Me.chk副食1.Name = "chk副食1"
        Me.chk副食1.Size = New System.Drawing.Size(180, 16)
        Me.chk副食1.Tag = "副食1,varchar"
        Me.chk副食1.Text = "副食1"
        '
        'chk副食2
        '
        Me.Controls.Add(Me.chk副食2)
        Me.chk副食2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk副食2.AutoSize = True
        Me.chk副食2.Location = New System.Drawing.Point(198, 282)
        Me.chk副食2.Name = "chk副食2"
        Me.chk副食2.Size = New System.Drawing.Size(180, 16)
        Me.chk副食2.Tag = "副食2,varchar"
        Me.chk副食2.Text = "副食2"
        '
        'chk副食3
        '
        Me.Controls.Add(Me.chk副食3)
        Me.chk副食3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk副食3.AutoSize = True
        Me.chk副食3.Location = New System.Drawing.Point(386, 282)
        Me.chk副食3.Name = "chk副食3"
        Me.chk副食3.Size = New System.Drawing.Size(180, 16)
        Me.chk副食3.Tag = "副食3,varchar"
        Me.chk副食3.Text = "副食3"
        '
        'ttb副食_その他
        '
        Me.Controls.Add(Me.ttb副食_その他)
        Me.ttb副食_その他.Location = New System.Drawing.Point(10, 304)
        Me.ttb副食_その他.Name = "ttb副食_その他"
        Me.ttb副食_その他.Size = New System.Drawing.Size(180, 16)
        Me.ttb副食_その他.Tag = "副食_その他,varchar"
        Me.ttb副食_その他.Text = "副食 その他"
        '
        'ttb副食_その他_内容
        '
        Me.Controls.Add(Me.ttb副食_その他_内容)
        Me.ttb副食_その他_内容.Location = New System.Drawing.Point(438, 304)
        Me.ttb副食_その他_内容.Name = "ttb副食_その他_内容"
        Me.ttb副食_その他_内容.Size = New System.Drawing.Size(420, 60)
        Me.ttb副食_その他_内容.Tag = "副食_その他_内容,varchar"
        '
        'ttb問題課題_有_1
        '
        Me.Controls.Add(Me.ttb問題課題_有_1)
        Me.ttb問題課題_有_1.Location = New System.Drawing.Point(10, 370)
        Me.ttb問題課題_有_1.Name = "ttb問題課題_有_1"
        Me.ttb問題課題_有_1.Size = New System.Drawing.Size(420, 60)
        '
        'ttb問題課題_有_10
        '
        Me.Controls.Add(Me.ttb問題課題_有_10)
        Me.ttb問題課題_有_10.Location = New System.Drawing.Point(438, 370)
        Me.ttb問題課題_有_10.Name = "ttb問題課題_有_10"
        Me.ttb問題課題_有_10.Size = New System.Drawing.Size(180, 16)
        Me.ttb問題課題_有_10.Tag = "問題課題_有_10,varchar"
        Me.ttb問題課題_有_10.Text = "問題課題 有 10"
        '
        'ttb問題課題_有_11
        '
        Me.Controls.Add(Me.ttb問題課題_有_11)
        Me.ttb問題課題_有_11.Location = New System.Drawing.Point(10, 436)
        Me.ttb問題課題_有_11.Name = "ttb問題課題_有_11"
        Me.ttb問題課題_有_11.Size = New System.Drawing.Size(180, 16)
        Me.ttb問題課題_有_11.Tag = "問題課題_有_11,varchar"
        Me.ttb問題課題_有_11.Text = "問題課題 有 11"
        '
        'ttb問題課題_有_12
        '
        Me.Controls.Add(Me.ttb問題課題_有_12)
        Me.ttb問題課題_有_12.Location = New System.Drawing.Point(438, 436)
        Me.ttb問題課題_有_12.Name = "ttb問題課題_有_12"
        Me.ttb問題課題_有_12.Size = New System.Drawing.Size(180, 16)
        Me.ttb問題課題_有_12.Tag = "問題課題_有_12,varchar"
        Me.ttb問題課題_有_12.Text = "問題課題 有 12"
        '
        'ttb問題課題_有_13
        '
        Me.Controls.Add(Me.ttb問題課題_有_13)
        Me.ttb問題課題_有_13.Location = New System.Drawing.Point(10, 502)
        Me.ttb問題課題_有_13.Name = "ttb問題課題_有_13"
        Me.ttb問題課題_有_13.Size = New System.Drawing.Size(180, 16)
        Me.ttb問題課題_有_13.Tag = "問題課題_有_13,varchar"
        Me.ttb問題課題_有_13.Text = "問題課題 有 13"
        '
        'ttb問題課題_有_2
        '
        Me.Controls.Add(Me.ttb問題課題_有_2)
        Me.ttb問題課題_有_2.Location = New System.Drawing.Point(438, 502)
        Me.ttb問題課題_有_2.Name = "ttb問題課題_有_2"
        Me.ttb問題課題_有_2.Size = New System.Drawing.Size(180, 16)
        Me.ttb問題課題_有_2.Tag = "問題課題_有_2,varchar"
        Me.ttb問題課題_有_2.Text = "問題課題 有 2"
        '
        'ttb問題課題_有_3
        '
        Me.Controls.Add(Me.ttb問題課題_有_3)
        Me.ttb問題課題_有_3.Location = New System.Drawing.Point(10, 568)
        Me.ttb問題課題_有_3.Name = "ttb問題課題_有_3"
        Me.ttb問題課題_有_3.Size = New System.Drawing.Size(180, 16)
        Me.ttb問題課題_有_3.Tag = "問題課題_有_3,varchar"
        Me.ttb問題課題_有_3.Text = "問題課題 有 3"
        '
        'ttb問題課題_有_4
        '
        Me.Controls.Add(Me.ttb問題課題_有_4)
        Me.ttb問題課題_有_4.Location = New System.Drawing.Point(438, 568)
        Me.ttb問題課題_有_4.Name = "ttb問題課題_有_4"
        Me.ttb問題課題_有_4.Size = New System.Drawing.Size(180, 16)
        Me.ttb問題課題_有_4.Tag = "問題課題_有_4,varchar"
        Me.ttb問題課題_有_4.Text = "問題課題 有 4"
        '
        'ttb問題課題_有_5
        '
        Me.Controls.Add(Me.ttb問題課題_有_5)
        Me.ttb問題課題_有_5.Location = New System.Drawing.Point(10, 634)
        Me.ttb問題課題_有_5.Name = "ttb問題課題_有_5"
        Me.ttb問題課題_有_5.Size = New System.Drawing.Size(180, 16)
        Me.ttb問題課題_有_5.Tag = "問題課題_有_5,varchar"
        Me.ttb問題課題_有_5.Text = "問題課題 有 5"
        '
        'ttb問題課題_有_6
        '
        Me.Controls.Add(Me.ttb問題課題_有_6)
        Me.ttb問題課題_有_6.Location = New System.Drawing.Point(438, 634)
        Me.ttb問題課題_有_6.Name = "ttb問題課題_有_6"
        Me.ttb問題課題_有_6.Size = New System.Drawing.Size(180, 16)
        Me.ttb問題課題_有_6.Tag = "問題課題_有_6,varchar"
        Me.ttb問題課題_有_6.Text = "問題課題 有 6"
        '
        'ttb問題課題_有_7
        '
        Me.Controls.Add(Me.ttb問題課題_有_7)
        Me.ttb問題課題_有_7.Location = New System.Drawing.Point(10, 700)
        Me.ttb問題課題_有_7.Name = "ttb問題課題_有_7"
        Me.ttb問題課題_有_7.Size = New System.Drawing.Size(180, 16)
        Me.ttb問題課題_有_7.Tag = "問題課題_有_7,varchar"
        Me.ttb問題課題_有_7.Text = "問題課題 有 7"
        '
        'ttb問題課題_有_8
        '
        Me.Controls.Add(Me.ttb問題課題_有_8)
        Me.ttb問題課題_有_8.Location = New System.Drawing.Point(438, 700)
        Me.ttb問題課題_有_8.Name = "ttb問題課題_有_8"
        Me.ttb問題課題_有_8.Size = New System.Drawing.Size(180, 16)
        Me.ttb問題課題_有_8.Tag = "問題課題_有_8,varchar"
        Me.ttb問題課題_有_8.Text = "問題課題 有 8"
        '
        'ttb問題課題_有_9
        '
        Me.Controls.Add(Me.ttb問題課題_有_9)
        Me.ttb問題課題_有_9.Location = New System.Drawing.Point(10, 766)
        Me.ttb問題課題_有_9.Name = "ttb問題課題_有_9"
        Me.ttb問題課題_有_9.Size = New System.Drawing.Size(180, 16)
        Me.ttb問題課題_有_9.Tag = "問題課題_有_9,varchar"
        Me.ttb問題課題_有_9.Text = "問題課題 有 9"
        '
        'ttb問題課題_立案_1
        '
        Me.Controls.Add(Me.ttb問題課題_立案_1)
        Me.ttb問題課題_立案_1.Location = New System.Drawing.Point(438, 766)
        Me.ttb問題課題_立案_1.Name = "ttb問題課題_立案_1"
        Me.ttb問題課題_立案_1.Size = New System.Drawing.Size(420, 60)
        '
        'ttb問題課題_立案_10
        '
        Me.Controls.Add(Me.ttb問題課題_立案_10)
        Me.ttb問題課題_立案_10.Location = New System.Drawing.Point(10, 832)
        Me.ttb問題課題_立案_10.Name = "ttb問題課題_立案_10"
        Me.ttb問題課題_立案_10.Size = New System.Drawing.Size(180, 16)
        Me.ttb問題課題_立案_10.Tag = "問題課題_立案_10,varchar"
        Me.ttb問題課題_立案_10.Text = "問題課題 立案 10"
        '
        'ttb問題課題_立案_11
        '
        Me.Controls.Add(Me.ttb問題課題_立案_11)
        Me.ttb問題課題_立案_11.Location = New System.Drawing.Point(438, 832)
        Me.ttb問題課題_立案_11.Name = "ttb問題課題_立案_11"
        Me.ttb問題課題_立案_11.Size = New System.Drawing.Size(180, 16)
        Me.ttb問題課題_立案_11.Tag = "問題課題_立案_11,varchar"
        Me.ttb問題課題_立案_11.Text = "問題課題 立案 11"
        '
        'ttb問題課題_立案_12
        '
        Me.Controls.Add(Me.ttb問題課題_立案_12)
        Me.ttb問題課題_立案_12.Location = New System.Drawing.Point(10, 898)
        Me.ttb問題課題_立案_12.Name = "ttb問題課題_立案_12"
        Me.ttb問題課題_立案_12.Size = New System.Drawing.Size(180, 16)
        Me.ttb問題課題_立案_12.Tag = "問題課題_立案_12,varchar"
        Me.ttb問題課題_立案_12.Text = "問題課題 立案 12"
        '
        'ttb問題課題_立案_13
        '
        Me.Controls.Add(Me.ttb問題課題_立案_13)
        Me.ttb問題課題_立案_13.Location = New System.Drawing.Point(438, 898)
        Me.ttb問題課題_立案_13.Name = "ttb問題課題_立案_13"
        Me.ttb問題課題_立案_13.Size = New System.Drawing.Size(180, 16)
        Me.ttb問題課題_立案_13.Tag = "問題課題_立案_13,varchar"
        Me.ttb問題課題_立案_13.Text = "問題課題 立案 13"
        '
        'ttb問題課題_立案_2
        '
        Me.Controls.Add(Me.ttb問題課題_立案_2)
        Me.ttb問題課題_立案_2.Location = New System.Drawing.Point(10, 964)
        Me.ttb問題課題_立案_2.Name = "ttb問題課題_立案_2"
        Me.ttb問題課題_立案_2.Size = New System.Drawing.Size(180, 16)
        Me.ttb問題課題_立案_2.Tag = "問題課題_立案_2,varchar"
        Me.ttb問題課題_立案_2.Text = "問題課題 立案 2"
        '
        'ttb問題課題_立案_3
        '
        Me.Controls.Add(Me.ttb問題課題_立案_3)
        Me.ttb問題課題_立案_3.Location = New System.Drawing.Point(438, 964)
        Me.ttb問題課題_立案_3.Name = "ttb問題課題_立案_3"
        Me.ttb問題課題_立案_3.Size = New System.Drawing.Size(180, 16)
        Me.ttb問題課題_立案_3.Tag = "問題課題_立案_3,varchar"
        Me.ttb問題課題_立案_3.Text = "問題課題 立案 3"
        '
        'ttb問題課題_立案_4
        '
        Me.Controls.Add(Me.ttb問題課題_立案_4)
        Me.ttb問題課題_立案_4.Location = New System.Drawing.Point(10, 1030)
        Me.ttb問題課題_立案_4.Name = "ttb問題課題_立案_4"
        Me.ttb問題課題_立案_4.Size = New System.Drawing.Size(180, 16)
        Me.ttb問題課題_立案_4.Tag = "問題課題_立案_4,varchar"
        Me.ttb問題課題_立案_4.Text = "問題課題 立案 4"
        '
        'ttb問題課題_立案_5
        '
        Me.Controls.Add(Me.ttb問題課題_立案_5)
        Me.ttb問題課題_立案_5.Location = New System.Drawing.Point(438, 1030)
        Me.ttb問題課題_立案_5.Name = "ttb問題課題_立案_5"
        Me.ttb問題課題_立案_5.Size = New System.Drawing.Size(180, 16)
        Me.ttb問題課題_立案_5.Tag = "問題課題_立案_5,varchar"
        Me.ttb問題課題_立案_5.Text = "問題課題 立案 5"
        '
        'ttb問題課題_立案_6
        '
        Me.Controls.Add(Me.ttb問題課題_立案_6)
        Me.ttb問題課題_立案_6.Location = New System.Drawing.Point(10, 1096)
        Me.ttb問題課題_立案_6.Name = "ttb問題課題_立案_6"
        Me.ttb問題課題_立案_6.Size = New System.Drawing.Size(180, 16)
        Me.ttb問題課題_立案_6.Tag = "問題課題_立案_6,varchar"
        Me.ttb問題課題_立案_6.Text = "問題課題 立案 6"
        '
        'ttb問題課題_立案_7
        '
        Me.Controls.Add(Me.ttb問題課題_立案_7)
        Me.ttb問題課題_立案_7.Location = New System.Drawing.Point(438, 1096)
        Me.ttb問題課題_立案_7.Name = "ttb問題課題_立案_7"
        Me.ttb問題課題_立案_7.Size = New System.Drawing.Size(180, 16)
        Me.ttb問題課題_立案_7.Tag = "問題課題_立案_7,varchar"
        Me.ttb問題課題_立案_7.Text = "問題課題 立案 7"
        '
        'ttb問題課題_立案_8
        '
        Me.Controls.Add(Me.ttb問題課題_立案_8)
        Me.ttb問題課題_立案_8.Location = New System.Drawing.Point(10, 1162)
        Me.ttb問題課題_立案_8.Name = "ttb問題課題_立案_8"
        Me.ttb問題課題_立案_8.Size = New System.Drawing.Size(180, 16)
        Me.ttb問題課題_立案_8.Tag = "問題課題_立案_8,varchar"
        Me.ttb問題課題_立案_8.Text = "問題課題 立案 8"
        '
        'ttb問題課題_立案_9
        '
        Me.Controls.Add(Me.ttb問題課題_立案_9)
        Me.ttb問題課題_立案_9.Location = New System.Drawing.Point(438, 1162)
        Me.ttb問題課題_立案_9.Name = "ttb問題課題_立案_9"
        Me.ttb問題課題_立案_9.Size = New System.Drawing.Size(180, 16)
        Me.ttb問題課題_立案_9.Tag = "問題課題_立案_9,varchar"
        Me.ttb問題課題_立案_9.Text = "問題課題 立案 9"
        '
        'chk摂取介助1_予定
        '
        Me.Controls.Add(Me.chk摂取介助1_予定)
        Me.chk摂取介助1_予定.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk摂取介助1_予定.AutoSize = True
        Me.chk摂取介助1_予定.Location = New System.Drawing.Point(10, 1228)
        Me.chk摂取介助1_予定.Name = "chk摂取介助1_予定"
        Me.chk摂取介助1_予定.Size = New System.Drawing.Size(180, 16)
        Me.chk摂取介助1_予定.Tag = "摂取介助1_予定,varchar"
        Me.chk摂取介助1_予定.Text = "摂取介助1_予定"
        '
        'chk摂取介助1_家族
        '
        Me.Controls.Add(Me.chk摂取介助1_家族)
        Me.chk摂取介助1_家族.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk摂取介助1_家族.AutoSize = True
        Me.chk摂取介助1_家族.Location = New System.Drawing.Point(198, 1228)
        Me.chk摂取介助1_家族.Name = "chk摂取介助1_家族"
        Me.chk摂取介助1_家族.Size = New System.Drawing.Size(180, 16)
        Me.chk摂取介助1_家族.Tag = "摂取介助1_家族,varchar"
        Me.chk摂取介助1_家族.Text = "摂取介助1_家族"
        '
        'chk摂取介助1_提供
        '
        Me.Controls.Add(Me.chk摂取介助1_提供)
        Me.chk摂取介助1_提供.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk摂取介助1_提供.AutoSize = True
        Me.chk摂取介助1_提供.Location = New System.Drawing.Point(386, 1228)
        Me.chk摂取介助1_提供.Name = "chk摂取介助1_提供"
        Me.chk摂取介助1_提供.Size = New System.Drawing.Size(180, 16)
        Me.chk摂取介助1_提供.Tag = "摂取介助1_提供,varchar"
        Me.chk摂取介助1_提供.Text = "摂取介助1_提供"
        '
        'chk摂取介助2_予定
        '
        Me.Controls.Add(Me.chk摂取介助2_予定)
        Me.chk摂取介助2_予定.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk摂取介助2_予定.AutoSize = True
        Me.chk摂取介助2_予定.Location = New System.Drawing.Point(574, 1228)
        Me.chk摂取介助2_予定.Name = "chk摂取介助2_予定"
        Me.chk摂取介助2_予定.Size = New System.Drawing.Size(180, 16)
        Me.chk摂取介助2_予定.Tag = "摂取介助2_予定,varchar"
        Me.chk摂取介助2_予定.Text = "摂取介助2_予定"
        '
        'chk摂取介助2_家族
        '
        Me.Controls.Add(Me.chk摂取介助2_家族)
        Me.chk摂取介助2_家族.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk摂取介助2_家族.AutoSize = True
        Me.chk摂取介助2_家族.Location = New System.Drawing.Point(762, 1228)
        Me.chk摂取介助2_家族.Name = "chk摂取介助2_家族"
        Me.chk摂取介助2_家族.Size = New System.Drawing.Size(180, 16)
        Me.chk摂取介助2_家族.Tag = "摂取介助2_家族,varchar"
        Me.chk摂取介助2_家族.Text = "摂取介助2_家族"
        '
        'chk摂取介助2_提供
        '
        Me.Controls.Add(Me.chk摂取介助2_提供)
        Me.chk摂取介助2_提供.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk摂取介助2_提供.AutoSize = True
        Me.chk摂取介助2_提供.Location = New System.Drawing.Point(10, 1250)
        Me.chk摂取介助2_提供.Name = "chk摂取介助2_提供"
        Me.chk摂取介助2_提供.Size = New System.Drawing.Size(180, 16)
        Me.chk摂取介助2_提供.Tag = "摂取介助2_提供,varchar"
        Me.chk摂取介助2_提供.Text = "摂取介助2_提供"
        '
        'chk摂取介助3_予定
        '
        Me.Controls.Add(Me.chk摂取介助3_予定)
        Me.chk摂取介助3_予定.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk摂取介助3_予定.AutoSize = True
        Me.chk摂取介助3_予定.Location = New System.Drawing.Point(198, 1250)
        Me.chk摂取介助3_予定.Name = "chk摂取介助3_予定"
        Me.chk摂取介助3_予定.Size = New System.Drawing.Size(180, 16)
        Me.chk摂取介助3_予定.Tag = "摂取介助3_予定,varchar"
        Me.chk摂取介助3_予定.Text = "摂取介助3_予定"
        '
        'chk摂取介助3_家族
        '
        Me.Controls.Add(Me.chk摂取介助3_家族)
        Me.chk摂取介助3_家族.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk摂取介助3_家族.AutoSize = True
        Me.chk摂取介助3_家族.Location = New System.Drawing.Point(386, 1250)
        Me.chk摂取介助3_家族.Name = "chk摂取介助3_家族"
        Me.chk摂取介助3_家族.Size = New System.Drawing.Size(180, 16)
        Me.chk摂取介助3_家族.Tag = "摂取介助3_家族,varchar"
        Me.chk摂取介助3_家族.Text = "摂取介助3_家族"
        '
        'chk摂取介助3_提供
        '
        Me.Controls.Add(Me.chk摂取介助3_提供)
        Me.chk摂取介助3_提供.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk摂取介助3_提供.AutoSize = True
        Me.chk摂取介助3_提供.Location = New System.Drawing.Point(574, 1250)
        Me.chk摂取介助3_提供.Name = "chk摂取介助3_提供"
        Me.chk摂取介助3_提供.Size = New System.Drawing.Size(180, 16)
        Me.chk摂取介助3_提供.Tag = "摂取介助3_提供,varchar"
        Me.chk摂取介助3_提供.Text = "摂取介助3_提供"
        '
        'chk摂取介助4_予定
        '
        Me.Controls.Add(Me.chk摂取介助4_予定)
        Me.chk摂取介助4_予定.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk摂取介助4_予定.AutoSize = True
        Me.chk摂取介助4_予定.Location = New System.Drawing.Point(762, 1250)
        Me.chk摂取介助4_予定.Name = "chk摂取介助4_予定"
        Me.chk摂取介助4_予定.Size = New System.Drawing.Size(180, 16)
        Me.chk摂取介助4_予定.Tag = "摂取介助4_予定,varchar"
        Me.chk摂取介助4_予定.Text = "摂取介助4_予定"
        '
        'chk摂取介助4_家族
        '
        Me.Controls.Add(Me.chk摂取介助4_家族)
        Me.chk摂取介助4_家族.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk摂取介助4_家族.AutoSize = True
        Me.chk摂取介助4_家族.Location = New System.Drawing.Point(10, 1272)
        Me.chk摂取介助4_家族.Name = "chk摂取介助4_家族"
        Me.chk摂取介助4_家族.Size = New System.Drawing.Size(180, 16)
        Me.chk摂取介助4_家族.Tag = "摂取介助4_家族,varchar"
        Me.chk摂取介助4_家族.Text = "摂取介助4_家族"
        '
        'chk摂取介助4_提供
        '
        Me.Controls.Add(Me.chk摂取介助4_提供)
        Me.chk摂取介助4_提供.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk摂取介助4_提供.AutoSize = True
        Me.chk摂取介助4_提供.Location = New System.Drawing.Point(198, 1272)
        Me.chk摂取介助4_提供.Name = "chk摂取介助4_提供"
        Me.chk摂取介助4_提供.Size = New System.Drawing.Size(180, 16)
        Me.chk摂取介助4_提供.Tag = "摂取介助4_提供,varchar"
        Me.chk摂取介助4_提供.Text = "摂取介助4_提供"
        '
        'chk摂取介助5_予定
        '
        Me.Controls.Add(Me.chk摂取介助5_予定)
        Me.chk摂取介助5_予定.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk摂取介助5_予定.AutoSize = True
        Me.chk摂取介助5_予定.Location = New System.Drawing.Point(386, 1272)
        Me.chk摂取介助5_予定.Name = "chk摂取介助5_予定"
        Me.chk摂取介助5_予定.Size = New System.Drawing.Size(180, 16)
        Me.chk摂取介助5_予定.Tag = "摂取介助5_予定,varchar"
        Me.chk摂取介助5_予定.Text = "摂取介助5_予定"
        '
        'chk摂取介助5_家族
        '
        Me.Controls.Add(Me.chk摂取介助5_家族)
        Me.chk摂取介助5_家族.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk摂取介助5_家族.AutoSize = True
        Me.chk摂取介助5_家族.Location = New System.Drawing.Point(574, 1272)
        Me.chk摂取介助5_家族.Name = "chk摂取介助5_家族"
        Me.chk摂取介助5_家族.Size = New System.Drawing.Size(180, 16)
        Me.chk摂取介助5_家族.Tag = "摂取介助5_家族,varchar"
        Me.chk摂取介助5_家族.Text = "摂取介助5_家族"
        '
        'chk摂取介助5_提供
        '
        Me.Controls.Add(Me.chk摂取介助5_提供)
        Me.chk摂取介助5_提供.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk摂取介助5_提供.AutoSize = True
        Me.chk摂取介助5_提供.Location = New System.Drawing.Point(762, 1272)
        Me.chk摂取介助5_提供.Name = "chk摂取介助5_提供"
        Me.chk摂取介助5_提供.Size = New System.Drawing.Size(180, 16)
        Me.chk摂取介助5_提供.Tag = "摂取介助5_提供,varchar"
        Me.chk摂取介助5_提供.Text = "摂取介助5_提供"
        '
        'chk摂取介助6_予定
        '
        Me.Controls.Add(Me.chk摂取介助6_予定)
        Me.chk摂取介助6_予定.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk摂取介助6_予定.AutoSize = True
        Me.chk摂取介助6_予定.Location = New System.Drawing.Point(10, 1294)
        Me.chk摂取介助6_予定.Name = "chk摂取介助6_予定"
        Me.chk摂取介助6_予定.Size = New System.Drawing.Size(180, 16)
        Me.chk摂取介助6_予定.Tag = "摂取介助6_予定,varchar"
        Me.chk摂取介助6_予定.Text = "摂取介助6_予定"
        '
        'chk摂取介助6_家族
        '
        Me.Controls.Add(Me.chk摂取介助6_家族)
        Me.chk摂取介助6_家族.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk摂取介助6_家族.AutoSize = True
        Me.chk摂取介助6_家族.Location = New System.Drawing.Point(198, 1294)
        Me.chk摂取介助6_家族.Name = "chk摂取介助6_家族"
        Me.chk摂取介助6_家族.Size = New System.Drawing.Size(180, 16)
        Me.chk摂取介助6_家族.Tag = "摂取介助6_家族,varchar"
        Me.chk摂取介助6_家族.Text = "摂取介助6_家族"
        '
        'chk摂取介助6_提供
        '
        Me.Controls.Add(Me.chk摂取介助6_提供)
        Me.chk摂取介助6_提供.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk摂取介助6_提供.AutoSize = True
        Me.chk摂取介助6_提供.Location = New System.Drawing.Point(386, 1294)
        Me.chk摂取介助6_提供.Name = "chk摂取介助6_提供"
        Me.chk摂取介助6_提供.Size = New System.Drawing.Size(180, 16)
        Me.chk摂取介助6_提供.Tag = "摂取介助6_提供,varchar"
        Me.chk摂取介助6_提供.Text = "摂取介助6_提供"
        '
        'chk摂取介助7_予定
        '
        Me.Controls.Add(Me.chk摂取介助7_予定)
        Me.chk摂取介助7_予定.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk摂取介助7_予定.AutoSize = True
        Me.chk摂取介助7_予定.Location = New System.Drawing.Point(574, 1294)
        Me.chk摂取介助7_予定.Name = "chk摂取介助7_予定"
        Me.chk摂取介助7_予定.Size = New System.Drawing.Size(180, 16)
        Me.chk摂取介助7_予定.Tag = "摂取介助7_予定,varchar"
        Me.chk摂取介助7_予定.Text = "摂取介助7_予定"
        '
        'chk摂取介助7_家族
        '
        Me.Controls.Add(Me.chk摂取介助7_家族)
        Me.chk摂取介助7_家族.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk摂取介助7_家族.AutoSize = True
        Me.chk摂取介助7_家族.Location = New System.Drawing.Point(762, 1294)
        Me.chk摂取介助7_家族.Name = "chk摂取介助7_家族"
        Me.chk摂取介助7_家族.Size = New System.Drawing.Size(180, 16)
        Me.chk摂取介助7_家族.Tag = "摂取介助7_家族,varchar"
        Me.chk摂取介助7_家族.Text = "摂取介助7_家族"
        '
        'chk摂取介助7_提供
        '
        Me.Controls.Add(Me.chk摂取介助7_提供)
        Me.chk摂取介助7_提供.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk摂取介助7_提供.AutoSize = True
        Me.chk摂取介助7_提供.Location = New System.Drawing.Point(10, 1316)
        Me.chk摂取介助7_提供.Name = "chk摂取介助7_提供"
        Me.chk摂取介助7_提供.Size = New System.Drawing.Size(180, 16)
        Me.chk摂取介助7_提供.Tag = "摂取介助7_提供,varchar"
        Me.chk摂取介助7_提供.Text = "摂取介助7_提供"
        '
        'chk摂取介助8_予定
        '
        Me.Controls.Add(Me.chk摂取介助8_予定)
        Me.chk摂取介助8_予定.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk摂取介助8_予定.AutoSize = True
        Me.chk摂取介助8_予定.Location = New System.Drawing.Point(198, 1316)
        Me.chk摂取介助8_予定.Name = "chk摂取介助8_予定"
        Me.chk摂取介助8_予定.Size = New System.Drawing.Size(180, 16)
        Me.chk摂取介助8_予定.Tag = "摂取介助8_予定,varchar"
        Me.chk摂取介助8_予定.Text = "摂取介助8_予定"
        '
        'chk摂取介助8_家族
        '
        Me.Controls.Add(Me.chk摂取介助8_家族)
        Me.chk摂取介助8_家族.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk摂取介助8_家族.AutoSize = True
        Me.chk摂取介助8_家族.Location = New System.Drawing.Point(386, 1316)
        Me.chk摂取介助8_家族.Name = "chk摂取介助8_家族"
        Me.chk摂取介助8_家族.Size = New System.Drawing.Size(180, 16)
        Me.chk摂取介助8_家族.Tag = "摂取介助8_家族,varchar"
        Me.chk摂取介助8_家族.Text = "摂取介助8_家族"
        '
        'chk摂取介助8_提供
        '
        Me.Controls.Add(Me.chk摂取介助8_提供)
        Me.chk摂取介助8_提供.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk摂取介助8_提供.AutoSize = True
        Me.chk摂取介助8_提供.Location = New System.Drawing.Point(574, 1316)
        Me.chk摂取介助8_提供.Name = "chk摂取介助8_提供"
        Me.chk摂取介助8_提供.Size = New System.Drawing.Size(180, 16)
        Me.chk摂取介助8_提供.Tag = "摂取介助8_提供,varchar"
        Me.chk摂取介助8_提供.Text = "摂取介助8_提供"
        '
        'chk準備後始末1_予定
        '
        Me.Controls.Add(Me.chk準備後始末1_予定)
        Me.chk準備後始末1_予定.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk準備後始末1_予定.AutoSize = True
        Me.chk準備後始末1_予定.Location = New System.Drawing.Point(762, 1316)
        Me.chk準備後始末1_予定.Name = "chk準備後始末1_予定"
        Me.chk準備後始末1_予定.Size = New System.Drawing.Size(180, 16)
        Me.chk準備後始末1_予定.Tag = "準備後始末1_予定,varchar"
        Me.chk準備後始末1_予定.Text = "準備後始末1_予定"
        '
        'chk準備後始末1_家族
        '
        Me.Controls.Add(Me.chk準備後始末1_家族)
        Me.chk準備後始末1_家族.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk準備後始末1_家族.AutoSize = True
        Me.chk準備後始末1_家族.Location = New System.Drawing.Point(10, 1338)
        Me.chk準備後始末1_家族.Name = "chk準備後始末1_家族"
        Me.chk準備後始末1_家族.Size = New System.Drawing.Size(180, 16)
        Me.chk準備後始末1_家族.Tag = "準備後始末1_家族,varchar"
        Me.chk準備後始末1_家族.Text = "準備後始末1_家族"
        '
        'chk準備後始末1_提供
        '
        Me.Controls.Add(Me.chk準備後始末1_提供)
        Me.chk準備後始末1_提供.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk準備後始末1_提供.AutoSize = True
        Me.chk準備後始末1_提供.Location = New System.Drawing.Point(198, 1338)
        Me.chk準備後始末1_提供.Name = "chk準備後始末1_提供"
        Me.chk準備後始末1_提供.Size = New System.Drawing.Size(180, 16)
        Me.chk準備後始末1_提供.Tag = "準備後始末1_提供,varchar"
        Me.chk準備後始末1_提供.Text = "準備後始末1_提供"
        '
        'chk準備後始末2_予定
        '
        Me.Controls.Add(Me.chk準備後始末2_予定)
        Me.chk準備後始末2_予定.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk準備後始末2_予定.AutoSize = True
        Me.chk準備後始末2_予定.Location = New System.Drawing.Point(386, 1338)
        Me.chk準備後始末2_予定.Name = "chk準備後始末2_予定"
        Me.chk準備後始末2_予定.Size = New System.Drawing.Size(180, 16)
        Me.chk準備後始末2_予定.Tag = "準備後始末2_予定,varchar"
        Me.chk準備後始末2_予定.Text = "準備後始末2_予定"
        '
        'chk準備後始末2_家族
        '
        Me.Controls.Add(Me.chk準備後始末2_家族)
        Me.chk準備後始末2_家族.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk準備後始末2_家族.AutoSize = True
        Me.chk準備後始末2_家族.Location = New System.Drawing.Point(574, 1338)
        Me.chk準備後始末2_家族.Name = "chk準備後始末2_家族"
        Me.chk準備後始末2_家族.Size = New System.Drawing.Size(180, 16)
        Me.chk準備後始末2_家族.Tag = "準備後始末2_家族,varchar"
        Me.chk準備後始末2_家族.Text = "準備後始末2_家族"
        '
        'chk準備後始末2_提供
        '
        Me.Controls.Add(Me.chk準備後始末2_提供)
        Me.chk準備後始末2_提供.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk準備後始末2_提供.AutoSize = True
        Me.chk準備後始末2_提供.Location = New System.Drawing.Point(762, 1338)
        Me.chk準備後始末2_提供.Name = "chk準備後始末2_提供"
        Me.chk準備後始末2_提供.Size = New System.Drawing.Size(180, 16)
        Me.chk準備後始末2_提供.Tag = "準備後始末2_提供,varchar"
        Me.chk準備後始末2_提供.Text = "準備後始末2_提供"
        '
        'chk準備後始末3_予定
        '
        Me.Controls.Add(Me.chk準備後始末3_予定)
        Me.chk準備後始末3_予定.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk準備後始末3_予定.AutoSize = True
        Me.chk準備後始末3_予定.Location = New System.Drawing.Point(10, 1360)
        Me.chk準備後始末3_予定.Name = "chk準備後始末3_予定"
        Me.chk準備後始末3_予定.Size = New System.Drawing.Size(180, 16)
        Me.chk準備後始末3_予定.Tag = "準備後始末3_予定,varchar"
        Me.chk準備後始末3_予定.Text = "準備後始末3_予定"
        '
        'chk準備後始末3_家族
        '
        Me.Controls.Add(Me.chk準備後始末3_家族)
        Me.chk準備後始末3_家族.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk準備後始末3_家族.AutoSize = True
        Me.chk準備後始末3_家族.Location = New System.Drawing.Point(198, 1360)
        Me.chk準備後始末3_家族.Name = "chk準備後始末3_家族"
        Me.chk準備後始末3_家族.Size = New System.Drawing.Size(180, 16)
        Me.chk準備後始末3_家族.Tag = "準備後始末3_家族,varchar"
        Me.chk準備後始末3_家族.Text = "準備後始末3_家族"
        '
        'chk準備後始末3_提供
        '
        Me.Controls.Add(Me.chk準備後始末3_提供)
        Me.chk準備後始末3_提供.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk準備後始末3_提供.AutoSize = True
        Me.chk準備後始末3_提供.Location = New System.Drawing.Point(386, 1360)
        Me.chk準備後始末3_提供.Name = "chk準備後始末3_提供"
        Me.chk準備後始末3_提供.Size = New System.Drawing.Size(180, 16)
        Me.chk準備後始末3_提供.Tag = "準備後始末3_提供,varchar"
        Me.chk準備後始末3_提供.Text = "準備後始末3_提供"
        '
        'chk準備後始末4_予定
        '
        Me.Controls.Add(Me.chk準備後始末4_予定)
        Me.chk準備後始末4_予定.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk準備後始末4_予定.AutoSize = True
        Me.chk準備後始末4_予定.Location = New System.Drawing.Point(574, 1360)
        Me.chk準備後始末4_予定.Name = "chk準備後始末4_予定"
        Me.chk準備後始末4_予定.Size = New System.Drawing.Size(180, 16)
        Me.chk準備後始末4_予定.Tag = "準備後始末4_予定,varchar"
        Me.chk準備後始末4_予定.Text = "準備後始末4_予定"
        '
        'chk準備後始末4_家族
        '
        Me.Controls.Add(Me.chk準備後始末4_家族)
        Me.chk準備後始末4_家族.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk準備後始末4_家族.AutoSize = True
        Me.chk準備後始末4_家族.Location = New System.Drawing.Point(762, 1360)
        Me.chk準備後始末4_家族.Name = "chk準備後始末4_家族"
        Me.chk準備後始末4_家族.Size = New System.Drawing.Size(180, 16)
        Me.chk準備後始末4_家族.Tag = "準備後始末4_家族,varchar"
        Me.chk準備後始末4_家族.Text = "準備後始末4_家族"
        '
        'chk準備後始末4_提供
        '
        Me.Controls.Add(Me.chk準備後始末4_提供)
        Me.chk準備後始末4_提供.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk準備後始末4_提供.AutoSize = True
        Me.chk準備後始末4_提供.Location = New System.Drawing.Point(10, 1382)
        Me.chk準備後始末4_提供.Name = "chk準備後始末4_提供"
        Me.chk準備後始末4_提供.Size = New System.Drawing.Size(180, 16)
        Me.chk準備後始末4_提供.Tag = "準備後始末4_提供,varchar"
        Me.chk準備後始末4_提供.Text = "準備後始末4_提供"
        '
        'chk準備後始末5_予定
        '
        Me.Controls.Add(Me.chk準備後始末5_予定)
        Me.chk準備後始末5_予定.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk準備後始末5_予定.AutoSize = True
        Me.chk準備後始末5_予定.Location = New System.Drawing.Point(198, 1382)
        Me.chk準備後始末5_予定.Name = "chk準備後始末5_予定"
        Me.chk準備後始末5_予定.Size = New System.Drawing.Size(180, 16)
        Me.chk準備後始末5_予定.Tag = "準備後始末5_予定,varchar"
        Me.chk準備後始末5_予定.Text = "準備後始末5_予定"
        '
        'chk準備後始末5_家族
        '
        Me.Controls.Add(Me.chk準備後始末5_家族)
        Me.chk準備後始末5_家族.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk準備後始末5_家族.AutoSize = True
        Me.chk準備後始末5_家族.Location = New System.Drawing.Point(386, 1382)
        Me.chk準備後始末5_家族.Name = "chk準備後始末5_家族"
        Me.chk準備後始末5_家族.Size = New System.Drawing.Size(180, 16)
        Me.chk準備後始末5_家族.Tag = "準備後始末5_家族,varchar"
        Me.chk準備後始末5_家族.Text = "準備後始末5_家族"
        '
        'chk準備後始末5_提供
        '
        Me.Controls.Add(Me.chk準備後始末5_提供)
        Me.chk準備後始末5_提供.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk準備後始末5_提供.AutoSize = True
        Me.chk準備後始末5_提供.Location = New System.Drawing.Point(574, 1382)
        Me.chk準備後始末5_提供.Name = "chk準備後始末5_提供"
        Me.chk準備後始末5_提供.Size = New System.Drawing.Size(180, 16)
        Me.chk準備後始末5_提供.Tag = "準備後始末5_提供,varchar"
        Me.chk準備後始末5_提供.Text = "準備後始末5_提供"
        '
        'chk経口流動食1_予定
        '
        Me.Controls.Add(Me.chk経口流動食1_予定)
        Me.chk経口流動食1_予定.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk経口流動食1_予定.AutoSize = True
        Me.chk経口流動食1_予定.Location = New System.Drawing.Point(762, 1382)
        Me.chk経口流動食1_予定.Name = "chk経口流動食1_予定"
        Me.chk経口流動食1_予定.Size = New System.Drawing.Size(180, 16)
        Me.chk経口流動食1_予定.Tag = "経口流動食1_予定,varchar"
        Me.chk経口流動食1_予定.Text = "経口流動食1_予定"
        '
        'chk経口流動食1_家族
        '
        Me.Controls.Add(Me.chk経口流動食1_家族)
        Me.chk経口流動食1_家族.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk経口流動食1_家族.AutoSize = True
        Me.chk経口流動食1_家族.Location = New System.Drawing.Point(10, 1404)
        Me.chk経口流動食1_家族.Name = "chk経口流動食1_家族"
        Me.chk経口流動食1_家族.Size = New System.Drawing.Size(180, 16)
        Me.chk経口流動食1_家族.Tag = "経口流動食1_家族,varchar"
        Me.chk経口流動食1_家族.Text = "経口流動食1_家族"
        '
        'chk経口流動食1_提供
        '
        Me.Controls.Add(Me.chk経口流動食1_提供)
        Me.chk経口流動食1_提供.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk経口流動食1_提供.AutoSize = True
        Me.chk経口流動食1_提供.Location = New System.Drawing.Point(198, 1404)
        Me.chk経口流動食1_提供.Name = "chk経口流動食1_提供"
        Me.chk経口流動食1_提供.Size = New System.Drawing.Size(180, 16)
        Me.chk経口流動食1_提供.Tag = "経口流動食1_提供,varchar"
        Me.chk経口流動食1_提供.Text = "経口流動食1_提供"
        '
        'chk経口流動食2_予定
        '
        Me.Controls.Add(Me.chk経口流動食2_予定)
        Me.chk経口流動食2_予定.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk経口流動食2_予定.AutoSize = True
        Me.chk経口流動食2_予定.Location = New System.Drawing.Point(386, 1404)
        Me.chk経口流動食2_予定.Name = "chk経口流動食2_予定"
        Me.chk経口流動食2_予定.Size = New System.Drawing.Size(180, 16)
        Me.chk経口流動食2_予定.Tag = "経口流動食2_予定,varchar"
        Me.chk経口流動食2_予定.Text = "経口流動食2_予定"
        '
        'chk経口流動食2_家族
        '
        Me.Controls.Add(Me.chk経口流動食2_家族)
        Me.chk経口流動食2_家族.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk経口流動食2_家族.AutoSize = True
        Me.chk経口流動食2_家族.Location = New System.Drawing.Point(574, 1404)
        Me.chk経口流動食2_家族.Name = "chk経口流動食2_家族"
        Me.chk経口流動食2_家族.Size = New System.Drawing.Size(180, 16)
        Me.chk経口流動食2_家族.Tag = "経口流動食2_家族,varchar"
        Me.chk経口流動食2_家族.Text = "経口流動食2_家族"
        '
        'chk経口流動食2_提供
        '
        Me.Controls.Add(Me.chk経口流動食2_提供)
        Me.chk経口流動食2_提供.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk経口流動食2_提供.AutoSize = True
        Me.chk経口流動食2_提供.Location = New System.Drawing.Point(762, 1404)
        Me.chk経口流動食2_提供.Name = "chk経口流動食2_提供"
        Me.chk経口流動食2_提供.Size = New System.Drawing.Size(180, 16)
        Me.chk経口流動食2_提供.Tag = "経口流動食2_提供,varchar"
        Me.chk経口流動食2_提供.Text = "経口流動食2_提供"
        '
        'chk経口流動食3_予定
        '
        Me.Controls.Add(Me.chk経口流動食3_予定)
        Me.chk経口流動食3_予定.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk経口流動食3_予定.AutoSize = True
        Me.chk経口流動食3_予定.Location = New System.Drawing.Point(10, 1426)
        Me.chk経口流動食3_予定.Name = "chk経口流動食3_予定"
        Me.chk経口流動食3_予定.Size = New System.Drawing.Size(180, 16)
        Me.chk経口流動食3_予定.Tag = "経口流動食3_予定,varchar"
        Me.chk経口流動食3_予定.Text = "経口流動食3_予定"
        '
        'chk経口流動食3_家族
        '
        Me.Controls.Add(Me.chk経口流動食3_家族)
        Me.chk経口流動食3_家族.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk経口流動食3_家族.AutoSize = True
        Me.chk経口流動食3_家族.Location = New System.Drawing.Point(198, 1426)
        Me.chk経口流動食3_家族.Name = "chk経口流動食3_家族"
        Me.chk経口流動食3_家族.Size = New System.Drawing.Size(180, 16)
        Me.chk経口流動食3_家族.Tag = "経口流動食3_家族,varchar"
        Me.chk経口流動食3_家族.Text = "経口流動食3_家族"
        '
        'chk経口流動食3_提供
        '
        Me.Controls.Add(Me.chk経口流動食3_提供)
        Me.chk経口流動食3_提供.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk経口流動食3_提供.AutoSize = True
        Me.chk経口流動食3_提供.Location = New System.Drawing.Point(386, 1426)
        Me.chk経口流動食3_提供.Name = "chk経口流動食3_提供"
        Me.chk経口流動食3_提供.Size = New System.Drawing.Size(180, 16)
        Me.chk経口流動食3_提供.Tag = "経口流動食3_提供,varchar"
        Me.chk経口流動食3_提供.Text = "経口流動食3_提供"
        '
        'chk経管栄養1_予定
        '
        Me.Controls.Add(Me.chk経管栄養1_予定)
        Me.chk経管栄養1_予定.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk経管栄養1_予定.AutoSize = True
        Me.chk経管栄養1_予定.Location = New System.Drawing.Point(574, 1426)
        Me.chk経管栄養1_予定.Name = "chk経管栄養1_予定"
        Me.chk経管栄養1_予定.Size = New System.Drawing.Size(180, 16)
        Me.chk経管栄養1_予定.Tag = "経管栄養1_予定,varchar"
        Me.chk経管栄養1_予定.Text = "経管栄養1_予定"
        '
        'chk経管栄養1_家族
        '
        Me.Controls.Add(Me.chk経管栄養1_家族)
        Me.chk経管栄養1_家族.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk経管栄養1_家族.AutoSize = True
        Me.chk経管栄養1_家族.Location = New System.Drawing.Point(762, 1426)
        Me.chk経管栄養1_家族.Name = "chk経管栄養1_家族"
        Me.chk経管栄養1_家族.Size = New System.Drawing.Size(180, 16)
        Me.chk経管栄養1_家族.Tag = "経管栄養1_家族,varchar"
        Me.chk経管栄養1_家族.Text = "経管栄養1_家族"
        '
        'chk経管栄養1_提供
        '
        Me.Controls.Add(Me.chk経管栄養1_提供)
        Me.chk経管栄養1_提供.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk経管栄養1_提供.AutoSize = True
        Me.chk経管栄養1_提供.Location = New System.Drawing.Point(10, 1448)
        Me.chk経管栄養1_提供.Name = "chk経管栄養1_提供"
        Me.chk経管栄養1_提供.Size = New System.Drawing.Size(180, 16)
        Me.chk経管栄養1_提供.Tag = "経管栄養1_提供,varchar"
        Me.chk経管栄養1_提供.Text = "経管栄養1_提供"
        '
        'chk経管栄養2_予定
        '
        Me.Controls.Add(Me.chk経管栄養2_予定)
        Me.chk経管栄養2_予定.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk経管栄養2_予定.AutoSize = True
        Me.chk経管栄養2_予定.Location = New System.Drawing.Point(198, 1448)
        Me.chk経管栄養2_予定.Name = "chk経管栄養2_予定"
        Me.chk経管栄養2_予定.Size = New System.Drawing.Size(180, 16)
        Me.chk経管栄養2_予定.Tag = "経管栄養2_予定,varchar"
        Me.chk経管栄養2_予定.Text = "経管栄養2_予定"
        '
        'chk経管栄養2_家族
        '
        Me.Controls.Add(Me.chk経管栄養2_家族)
        Me.chk経管栄養2_家族.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk経管栄養2_家族.AutoSize = True
        Me.chk経管栄養2_家族.Location = New System.Drawing.Point(386, 1448)
        Me.chk経管栄養2_家族.Name = "chk経管栄養2_家族"
        Me.chk経管栄養2_家族.Size = New System.Drawing.Size(180, 16)
        Me.chk経管栄養2_家族.Tag = "経管栄養2_家族,varchar"
        Me.chk経管栄養2_家族.Text = "経管栄養2_家族"
        '
        'chk経管栄養2_提供
        '
        Me.Controls.Add(Me.chk経管栄養2_提供)
        Me.chk経管栄養2_提供.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk経管栄養2_提供.AutoSize = True
        Me.chk経管栄養2_提供.Location = New System.Drawing.Point(574, 1448)
        Me.chk経管栄養2_提供.Name = "chk経管栄養2_提供"
        Me.chk経管栄養2_提供.Size = New System.Drawing.Size(180, 16)
        Me.chk経管栄養2_提供.Tag = "経管栄養2_提供,varchar"
        Me.chk経管栄養2_提供.Text = "経管栄養2_提供"
        '
        'chk経管栄養3_予定
        '
        Me.Controls.Add(Me.chk経管栄養3_予定)
        Me.chk経管栄養3_予定.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk経管栄養3_予定.AutoSize = True
        Me.chk経管栄養3_予定.Location = New System.Drawing.Point(762, 1448)
        Me.chk経管栄養3_予定.Name = "chk経管栄養3_予定"
        Me.chk経管栄養3_予定.Size = New System.Drawing.Size(180, 16)
        Me.chk経管栄養3_予定.Tag = "経管栄養3_予定,varchar"
        Me.chk経管栄養3_予定.Text = "経管栄養3_予定"
        '
        'chk経管栄養3_家族
        '
        Me.Controls.Add(Me.chk経管栄養3_家族)
        Me.chk経管栄養3_家族.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk経管栄養3_家族.AutoSize = True
        Me.chk経管栄養3_家族.Location = New System.Drawing.Point(10, 1470)
        Me.chk経管栄養3_家族.Name = "chk経管栄養3_家族"
        Me.chk経管栄養3_家族.Size = New System.Drawing.Size(180, 16)
        Me.chk経管栄養3_家族.Tag = "経管栄養3_家族,varchar"
        Me.chk経管栄養3_家族.Text = "経管栄養3_家族"
        '
        'chk経管栄養3_提供
        '
        Me.Controls.Add(Me.chk経管栄養3_提供)
        Me.chk経管栄養3_提供.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk経管栄養3_提供.AutoSize = True
        Me.chk経管栄養3_提供.Location = New System.Drawing.Point(198, 1470)
        Me.chk経管栄養3_提供.Name = "chk経管栄養3_提供"
        Me.chk経管栄養3_提供.Size = New System.Drawing.Size(180, 16)
        Me.chk経管栄養3_提供.Tag = "経管栄養3_提供,varchar"
        Me.chk経管栄養3_提供.Text = "経管栄養3_提供"
        '
        'chk経管栄養4_予定
        '
        Me.Controls.Add(Me.chk経管栄養4_予定)
        Me.chk経管栄養4_予定.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk経管栄養4_予定.AutoSize = True
        Me.chk経管栄養4_予定.Location = New System.Drawing.Point(386, 1470)
        Me.chk経管栄養4_予定.Name = "chk経管栄養4_予定"
        Me.chk経管栄養4_予定.Size = New System.Drawing.Size(180, 16)
        Me.chk経管栄養4_予定.Tag = "経管栄養4_予定,varchar"
        Me.chk経管栄養4_予定.Text = "経管栄養4_予定"
        '
        'chk経管栄養4_家族
        '
        Me.Controls.Add(Me.chk経管栄養4_家族)
        Me.chk経管栄養4_家族.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk経管栄養4_家族.AutoSize = True
        Me.chk経管栄養4_家族.Location = New System.Drawing.Point(574, 1470)
        Me.chk経管栄養4_家族.Name = "chk経管栄養4_家族"
        Me.chk経管栄養4_家族.Size = New System.Drawing.Size(180, 16)
        Me.chk経管栄養4_家族.Tag = "経管栄養4_家族,varchar"
        Me.chk経管栄養4_家族.Text = "経管栄養4_家族"
        '
        'chk経管栄養4_提供
        '
        Me.Controls.Add(Me.chk経管栄養4_提供)
        Me.chk経管栄養4_提供.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk経管栄養4_提供.AutoSize = True
        Me.chk経管栄養4_提供.Location = New System.Drawing.Point(762, 1470)
        Me.chk経管栄養4_提供.Name = "chk経管栄養4_提供"
        Me.chk経管栄養4_提供.Size = New System.Drawing.Size(180, 16)
        Me.chk経管栄養4_提供.Tag = "経管栄養4_提供,varchar"
        Me.chk経管栄養4_提供.Text = "経管栄養4_提供"
        '
        'chk経管栄養5_予定
        '
        Me.Controls.Add(Me.chk経管栄養5_予定)
        Me.chk経管栄養5_予定.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk経管栄養5_予定.AutoSize = True
        Me.chk経管栄養5_予定.Location = New System.Drawing.Point(10, 1492)
        Me.chk経管栄養5_予定.Name = "chk経管栄養5_予定"
        Me.chk経管栄養5_予定.Size = New System.Drawing.Size(180, 16)
        Me.chk経管栄養5_予定.Tag = "経管栄養5_予定,varchar"
        Me.chk経管栄養5_予定.Text = "経管栄養5_予定"
        '
        'chk経管栄養5_家族
        '
        Me.Controls.Add(Me.chk経管栄養5_家族)
        Me.chk経管栄養5_家族.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk経管栄養5_家族.AutoSize = True
        Me.chk経管栄養5_家族.Location = New System.Drawing.Point(198, 1492)
        Me.chk経管栄養5_家族.Name = "chk経管栄養5_家族"
        Me.chk経管栄養5_家族.Size = New System.Drawing.Size(180, 16)
        Me.chk経管栄養5_家族.Tag = "経管栄養5_家族,varchar"
        Me.chk経管栄養5_家族.Text = "経管栄養5_家族"
        '
        'chk経管栄養5_提供
        '
        Me.Controls.Add(Me.chk経管栄養5_提供)
        Me.chk経管栄養5_提供.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk経管栄養5_提供.AutoSize = True
        Me.chk経管栄養5_提供.Location = New System.Drawing.Point(386, 1492)
        Me.chk経管栄養5_提供.Name = "chk経管栄養5_提供"
        Me.chk経管栄養5_提供.Size = New System.Drawing.Size(180, 16)
        Me.chk経管栄養5_提供.Tag = "経管栄養5_提供,varchar"
        Me.chk経管栄養5_提供.Text = "経管栄養5_提供"
        '
        'chk調理_1_予定
        '
        Me.Controls.Add(Me.chk調理_1_予定)
        Me.chk調理_1_予定.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk調理_1_予定.AutoSize = True
        Me.chk調理_1_予定.Location = New System.Drawing.Point(574, 1492)
        Me.chk調理_1_予定.Name = "chk調理_1_予定"
        Me.chk調理_1_予定.Size = New System.Drawing.Size(180, 16)
        Me.chk調理_1_予定.Tag = "調理_1_予定,varchar"
        Me.chk調理_1_予定.Text = "調理_1_予定"
        '
        'chk調理_1_家族
        '
        Me.Controls.Add(Me.chk調理_1_家族)
        Me.chk調理_1_家族.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk調理_1_家族.AutoSize = True
        Me.chk調理_1_家族.Location = New System.Drawing.Point(762, 1492)
        Me.chk調理_1_家族.Name = "chk調理_1_家族"
        Me.chk調理_1_家族.Size = New System.Drawing.Size(180, 16)
        Me.chk調理_1_家族.Tag = "調理_1_家族,varchar"
        Me.chk調理_1_家族.Text = "調理_1_家族"
        '
        'chk調理_1_提供
        '
        Me.Controls.Add(Me.chk調理_1_提供)
        Me.chk調理_1_提供.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk調理_1_提供.AutoSize = True
        Me.chk調理_1_提供.Location = New System.Drawing.Point(10, 1514)
        Me.chk調理_1_提供.Name = "chk調理_1_提供"
        Me.chk調理_1_提供.Size = New System.Drawing.Size(180, 16)
        Me.chk調理_1_提供.Tag = "調理_1_提供,varchar"
        Me.chk調理_1_提供.Text = "調理_1_提供"
        '
        'chk輸液輸血1_予定
        '
        Me.Controls.Add(Me.chk輸液輸血1_予定)
        Me.chk輸液輸血1_予定.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk輸液輸血1_予定.AutoSize = True
        Me.chk輸液輸血1_予定.Location = New System.Drawing.Point(198, 1514)
        Me.chk輸液輸血1_予定.Name = "chk輸液輸血1_予定"
        Me.chk輸液輸血1_予定.Size = New System.Drawing.Size(180, 16)
        Me.chk輸液輸血1_予定.Tag = "輸液輸血1_予定,varchar"
        Me.chk輸液輸血1_予定.Text = "輸液輸血1_予定"
        '
        'chk輸液輸血1_家族
        '
        Me.Controls.Add(Me.chk輸液輸血1_家族)
        Me.chk輸液輸血1_家族.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk輸液輸血1_家族.AutoSize = True
        Me.chk輸液輸血1_家族.Location = New System.Drawing.Point(386, 1514)
        Me.chk輸液輸血1_家族.Name = "chk輸液輸血1_家族"
        Me.chk輸液輸血1_家族.Size = New System.Drawing.Size(180, 16)
        Me.chk輸液輸血1_家族.Tag = "輸液輸血1_家族,varchar"
        Me.chk輸液輸血1_家族.Text = "輸液輸血1_家族"
        '
        'chk輸液輸血1_提供
        '
        Me.Controls.Add(Me.chk輸液輸血1_提供)
        Me.chk輸液輸血1_提供.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk輸液輸血1_提供.AutoSize = True
        Me.chk輸液輸血1_提供.Location = New System.Drawing.Point(574, 1514)
        Me.chk輸液輸血1_提供.Name = "chk輸液輸血1_提供"
        Me.chk輸液輸血1_提供.Size = New System.Drawing.Size(180, 16)
        Me.chk輸液輸血1_提供.Tag = "輸液輸血1_提供,varchar"
        Me.chk輸液輸血1_提供.Text = "輸液輸血1_提供"
        '
        'chk輸液輸血2_予定
        '
        Me.Controls.Add(Me.chk輸液輸血2_予定)
        Me.chk輸液輸血2_予定.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk輸液輸血2_予定.AutoSize = True
        Me.chk輸液輸血2_予定.Location = New System.Drawing.Point(762, 1514)
        Me.chk輸液輸血2_予定.Name = "chk輸液輸血2_予定"
        Me.chk輸液輸血2_予定.Size = New System.Drawing.Size(180, 16)
        Me.chk輸液輸血2_予定.Tag = "輸液輸血2_予定,varchar"
        Me.chk輸液輸血2_予定.Text = "輸液輸血2_予定"
        '
        'chk輸液輸血2_家族
        '
        Me.Controls.Add(Me.chk輸液輸血2_家族)
        Me.chk輸液輸血2_家族.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk輸液輸血2_家族.AutoSize = True
        Me.chk輸液輸血2_家族.Location = New System.Drawing.Point(10, 1536)
        Me.chk輸液輸血2_家族.Name = "chk輸液輸血2_家族"
        Me.chk輸液輸血2_家族.Size = New System.Drawing.Size(180, 16)
        Me.chk輸液輸血2_家族.Tag = "輸液輸血2_家族,varchar"
        Me.chk輸液輸血2_家族.Text = "輸液輸血2_家族"
        '
        'chk輸液輸血2_提供
        '
        Me.Controls.Add(Me.chk輸液輸血2_提供)
        Me.chk輸液輸血2_提供.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk輸液輸血2_提供.AutoSize = True
        Me.chk輸液輸血2_提供.Location = New System.Drawing.Point(198, 1536)
        Me.chk輸液輸血2_提供.Name = "chk輸液輸血2_提供"
        Me.chk輸液輸血2_提供.Size = New System.Drawing.Size(180, 16)
        Me.chk輸液輸血2_提供.Tag = "輸液輸血2_提供,varchar"
        Me.chk輸液輸血2_提供.Text = "輸液輸血2_提供"
        '
        'chk輸液輸血3_予定
        '
        Me.Controls.Add(Me.chk輸液輸血3_予定)
        Me.chk輸液輸血3_予定.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk輸液輸血3_予定.AutoSize = True
        Me.chk輸液輸血3_予定.Location = New System.Drawing.Point(386, 1536)
        Me.chk輸液輸血3_予定.Name = "chk輸液輸血3_予定"
        Me.chk輸液輸血3_予定.Size = New System.Drawing.Size(180, 16)
        Me.chk輸液輸血3_予定.Tag = "輸液輸血3_予定,varchar"
        Me.chk輸液輸血3_予定.Text = "輸液輸血3_予定"
        '
        'chk輸液輸血3_家族
        '
        Me.Controls.Add(Me.chk輸液輸血3_家族)
        Me.chk輸液輸血3_家族.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk輸液輸血3_家族.AutoSize = True
        Me.chk輸液輸血3_家族.Location = New System.Drawing.Point(574, 1536)
        Me.chk輸液輸血3_家族.Name = "chk輸液輸血3_家族"
        Me.chk輸液輸血3_家族.Size = New System.Drawing.Size(180, 16)
        Me.chk輸液輸血3_家族.Tag = "輸液輸血3_家族,varchar"
        Me.chk輸液輸血3_家族.Text = "輸液輸血3_家族"
        '
        'chk輸液輸血3_提供
        '
        Me.Controls.Add(Me.chk輸液輸血3_提供)
        Me.chk輸液輸血3_提供.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk輸液輸血3_提供.AutoSize = True
        Me.chk輸液輸血3_提供.Location = New System.Drawing.Point(762, 1536)
        Me.chk輸液輸血3_提供.Name = "chk輸液輸血3_提供"
        Me.chk輸液輸血3_提供.Size = New System.Drawing.Size(180, 16)
        Me.chk輸液輸血3_提供.Tag = "輸液輸血3_提供,varchar"
        Me.chk輸液輸血3_提供.Text = "輸液輸血3_提供"
        '
        'chk輸液輸血4_予定
        '
        Me.Controls.Add(Me.chk輸液輸血4_予定)
        Me.chk輸液輸血4_予定.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk輸液輸血4_予定.AutoSize = True
        Me.chk輸液輸血4_予定.Location = New System.Drawing.Point(10, 1558)
        Me.chk輸液輸血4_予定.Name = "chk輸液輸血4_予定"
        Me.chk輸液輸血4_予定.Size = New System.Drawing.Size(180, 16)
        Me.chk輸液輸血4_予定.Tag = "輸液輸血4_予定,varchar"
        Me.chk輸液輸血4_予定.Text = "輸液輸血4_予定"
        '
        'chk輸液輸血4_家族
        '
        Me.Controls.Add(Me.chk輸液輸血4_家族)
        Me.chk輸液輸血4_家族.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk輸液輸血4_家族.AutoSize = True
        Me.chk輸液輸血4_家族.Location = New System.Drawing.Point(198, 1558)
        Me.chk輸液輸血4_家族.Name = "chk輸液輸血4_家族"
        Me.chk輸液輸血4_家族.Size = New System.Drawing.Size(180, 16)
        Me.chk輸液輸血4_家族.Tag = "輸液輸血4_家族,varchar"
        Me.chk輸液輸血4_家族.Text = "輸液輸血4_家族"
        '
        'chk輸液輸血4_提供
        '
        Me.Controls.Add(Me.chk輸液輸血4_提供)
        Me.chk輸液輸血4_提供.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk輸液輸血4_提供.AutoSize = True
        Me.chk輸液輸血4_提供.Location = New System.Drawing.Point(386, 1558)
        Me.chk輸液輸血4_提供.Name = "chk輸液輸血4_提供"
        Me.chk輸液輸血4_提供.Size = New System.Drawing.Size(180, 16)
        Me.chk輸液輸血4_提供.Tag = "輸液輸血4_提供,varchar"
        Me.chk輸液輸血4_提供.Text = "輸液輸血4_提供"
        '
        'chk輸液輸血5_予定
        '
        Me.Controls.Add(Me.chk輸液輸血5_予定)
        Me.chk輸液輸血5_予定.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk輸液輸血5_予定.AutoSize = True
        Me.chk輸液輸血5_予定.Location = New System.Drawing.Point(574, 1558)
        Me.chk輸液輸血5_予定.Name = "chk輸液輸血5_予定"
        Me.chk輸液輸血5_予定.Size = New System.Drawing.Size(180, 16)
        Me.chk輸液輸血5_予定.Tag = "輸液輸血5_予定,varchar"
        Me.chk輸液輸血5_予定.Text = "輸液輸血5_予定"
        '
        'chk輸液輸血5_家族
        '
        Me.Controls.Add(Me.chk輸液輸血5_家族)
        Me.chk輸液輸血5_家族.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk輸液輸血5_家族.AutoSize = True
        Me.chk輸液輸血5_家族.Location = New System.Drawing.Point(762, 1558)
        Me.chk輸液輸血5_家族.Name = "chk輸液輸血5_家族"
        Me.chk輸液輸血5_家族.Size = New System.Drawing.Size(180, 16)
        Me.chk輸液輸血5_家族.Tag = "輸液輸血5_家族,varchar"
        Me.chk輸液輸血5_家族.Text = "輸液輸血5_家族"
        '
        'chk輸液輸血5_提供
        '
        Me.Controls.Add(Me.chk輸液輸血5_提供)
        Me.chk輸液輸血5_提供.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk輸液輸血5_提供.AutoSize = True
        Me.chk輸液輸血5_提供.Location = New System.Drawing.Point(10, 1580)
        Me.chk輸液輸血5_提供.Name = "chk輸液輸血5_提供"
        Me.chk輸液輸血5_提供.Size = New System.Drawing.Size(180, 16)
        Me.chk輸液輸血5_提供.Tag = "輸液輸血5_提供,varchar"
        Me.chk輸液輸血5_提供.Text = "輸液輸血5_提供"
        '
        'chk食事の区分1
        '
        Me.Controls.Add(Me.chk食事の区分1)
        Me.chk食事の区分1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk食事の区分1.AutoSize = True
        Me.chk食事の区分1.Location = New System.Drawing.Point(198, 1580)
        Me.chk食事の区分1.Name = "chk食事の区分1"
        Me.chk食事の区分1.Size = New System.Drawing.Size(180, 16)
        Me.chk食事の区分1.Tag = "食事の区分1,varchar"
        Me.chk食事の区分1.Text = "食事の区分1"
        '
        'chk食事の区分2
        '
        Me.Controls.Add(Me.chk食事の区分2)
        Me.chk食事の区分2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk食事の区分2.AutoSize = True
        Me.chk食事の区分2.Location = New System.Drawing.Point(386, 1580)
        Me.chk食事の区分2.Name = "chk食事の区分2"
        Me.chk食事の区分2.Size = New System.Drawing.Size(180, 16)
        Me.chk食事の区分2.Tag = "食事の区分2,varchar"
        Me.chk食事の区分2.Text = "食事の区分2"
        '
        'chk食事の区分3
        '
        Me.Controls.Add(Me.chk食事の区分3)
        Me.chk食事の区分3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk食事の区分3.AutoSize = True
        Me.chk食事の区分3.Location = New System.Drawing.Point(574, 1580)
        Me.chk食事の区分3.Name = "chk食事の区分3"
        Me.chk食事の区分3.Size = New System.Drawing.Size(180, 16)
        Me.chk食事の区分3.Tag = "食事の区分3,varchar"
        Me.chk食事の区分3.Text = "食事の区分3"
        '
        'chk食事の区分3_カロリー
        '
        Me.Controls.Add(Me.chk食事の区分3_カロリー)
        Me.chk食事の区分3_カロリー.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk食事の区分3_カロリー.Location = New System.Drawing.Point(762, 1580)
        Me.chk食事の区分3_カロリー.Name = "chk食事の区分3_カロリー"
        Me.chk食事の区分3_カロリー.Size = New System.Drawing.Size(180, 16)
        Me.chk食事の区分3_カロリー.Tag = "食事の区分3_カロリー,varchar"
        '
        'chk食事の区分4
        '
        Me.Controls.Add(Me.chk食事の区分4)
        Me.chk食事の区分4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk食事の区分4.AutoSize = True
        Me.chk食事の区分4.Location = New System.Drawing.Point(10, 1602)
        Me.chk食事の区分4.Name = "chk食事の区分4"
        Me.chk食事の区分4.Size = New System.Drawing.Size(180, 16)
        Me.chk食事の区分4.Tag = "食事の区分4,varchar"
        Me.chk食事の区分4.Text = "食事の区分4"
        '
        'chk食事の区分4_グラム
        '
        Me.Controls.Add(Me.chk食事の区分4_グラム)
        Me.chk食事の区分4_グラム.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk食事の区分4_グラム.Location = New System.Drawing.Point(198, 1602)
        Me.chk食事の区分4_グラム.Name = "chk食事の区分4_グラム"
        Me.chk食事の区分4_グラム.Size = New System.Drawing.Size(180, 16)
        Me.chk食事の区分4_グラム.Tag = "食事の区分4_グラム,varchar"
        '
        'ttb食事の区分_その他
        '
        Me.Controls.Add(Me.ttb食事の区分_その他)
        Me.ttb食事の区分_その他.Location = New System.Drawing.Point(386, 1602)
        Me.ttb食事の区分_その他.Name = "ttb食事の区分_その他"
        Me.ttb食事の区分_その他.Size = New System.Drawing.Size(180, 16)
        Me.ttb食事の区分_その他.Tag = "食事の区分_その他,varchar"
        Me.ttb食事の区分_その他.Text = "食事の区分 その他"
        '
        'ttb食事の区分_その他_内容
        '
        Me.Controls.Add(Me.ttb食事の区分_その他_内容)
        Me.ttb食事の区分_その他_内容.Location = New System.Drawing.Point(10, 1668)
        Me.ttb食事の区分_その他_内容.Name = "ttb食事の区分_その他_内容"
        Me.ttb食事の区分_その他_内容.Size = New System.Drawing.Size(420, 60)
        Me.ttb食事の区分_その他_内容.Tag = "食事の区分_その他_内容,varchar"
        '
        'chk食事の場所1
        '
        Me.Controls.Add(Me.chk食事の場所1)
        Me.chk食事の場所1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk食事の場所1.AutoSize = True
        Me.chk食事の場所1.Location = New System.Drawing.Point(438, 1668)
        Me.chk食事の場所1.Name = "chk食事の場所1"
        Me.chk食事の場所1.Size = New System.Drawing.Size(180, 16)
        Me.chk食事の場所1.Tag = "食事の場所1,varchar"
        Me.chk食事の場所1.Text = "食事の場所1"
        '
        'chk食事の場所2
        '
        Me.Controls.Add(Me.chk食事の場所2)
        Me.chk食事の場所2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk食事の場所2.AutoSize = True
        Me.chk食事の場所2.Location = New System.Drawing.Point(626, 1668)
        Me.chk食事の場所2.Name = "chk食事の場所2"
        Me.chk食事の場所2.Size = New System.Drawing.Size(180, 16)
        Me.chk食事の場所2.Tag = "食事の場所2,varchar"
        Me.chk食事の場所2.Text = "食事の場所2"
        '
        'chk食事の場所3
        '
        Me.Controls.Add(Me.chk食事の場所3)
        Me.chk食事の場所3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk食事の場所3.AutoSize = True
        Me.chk食事の場所3.Location = New System.Drawing.Point(10, 1734)
        Me.chk食事の場所3.Name = "chk食事の場所3"
        Me.chk食事の場所3.Size = New System.Drawing.Size(180, 16)
        Me.chk食事の場所3.Tag = "食事の場所3,varchar"
        Me.chk食事の場所3.Text = "食事の場所3"
        '
        'chk食事の場所4
        '
        Me.Controls.Add(Me.chk食事の場所4)
        Me.chk食事の場所4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk食事の場所4.AutoSize = True
        Me.chk食事の場所4.Location = New System.Drawing.Point(198, 1734)
        Me.chk食事の場所4.Name = "chk食事の場所4"
        Me.chk食事の場所4.Size = New System.Drawing.Size(180, 16)
        Me.chk食事の場所4.Tag = "食事の場所4,varchar"
        Me.chk食事の場所4.Text = "食事の場所4"
        '
        'ttb食事の場所_その他
        '
        Me.Controls.Add(Me.ttb食事の場所_その他)
        Me.ttb食事の場所_その他.Location = New System.Drawing.Point(386, 1734)
        Me.ttb食事の場所_その他.Name = "ttb食事の場所_その他"
        Me.ttb食事の場所_その他.Size = New System.Drawing.Size(180, 16)
        Me.ttb食事の場所_その他.Tag = "食事の場所_その他,varchar"
        Me.ttb食事の場所_その他.Text = "食事の場所 その他"
        '
        'ttb食事の場所_その他_内容
        '
        Me.Controls.Add(Me.ttb食事の場所_その他_内容)
        Me.ttb食事の場所_その他_内容.Location = New System.Drawing.Point(10, 1800)
        Me.ttb食事の場所_その他_内容.Name = "ttb食事の場所_その他_内容"
        Me.ttb食事の場所_その他_内容.Size = New System.Drawing.Size(420, 60)
        Me.ttb食事の場所_その他_内容.Tag = "食事の場所_その他_内容,varchar"
        '
        'chk食事用具1
        '
        Me.Controls.Add(Me.chk食事用具1)
        Me.chk食事用具1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk食事用具1.AutoSize = True
        Me.chk食事用具1.Location = New System.Drawing.Point(438, 1800)
        Me.chk食事用具1.Name = "chk食事用具1"
        Me.chk食事用具1.Size = New System.Drawing.Size(180, 16)
        Me.chk食事用具1.Tag = "食事用具1,varchar"
        Me.chk食事用具1.Text = "食事用具1"
        '
        'chk食事用具2
        '
        Me.Controls.Add(Me.chk食事用具2)
        Me.chk食事用具2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk食事用具2.AutoSize = True
        Me.chk食事用具2.Location = New System.Drawing.Point(626, 1800)
        Me.chk食事用具2.Name = "chk食事用具2"
        Me.chk食事用具2.Size = New System.Drawing.Size(180, 16)
        Me.chk食事用具2.Tag = "食事用具2,varchar"
        Me.chk食事用具2.Text = "食事用具2"
        '
        'chk食事用具3
        '
        Me.Controls.Add(Me.chk食事用具3)
        Me.chk食事用具3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk食事用具3.AutoSize = True
        Me.chk食事用具3.Location = New System.Drawing.Point(10, 1866)
        Me.chk食事用具3.Name = "chk食事用具3"
        Me.chk食事用具3.Size = New System.Drawing.Size(180, 16)
        Me.chk食事用具3.Tag = "食事用具3,varchar"
        Me.chk食事用具3.Text = "食事用具3"
        '
        'chk食事用具4
        '
        Me.Controls.Add(Me.chk食事用具4)
        Me.chk食事用具4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk食事用具4.AutoSize = True
        Me.chk食事用具4.Location = New System.Drawing.Point(198, 1866)
        Me.chk食事用具4.Name = "chk食事用具4"
        Me.chk食事用具4.Size = New System.Drawing.Size(180, 16)
        Me.chk食事用具4.Tag = "食事用具4,varchar"
        Me.chk食事用具4.Text = "食事用具4"
        '
        'ttb食事用具_その他
        '
        Me.Controls.Add(Me.ttb食事用具_その他)
        Me.ttb食事用具_その他.Location = New System.Drawing.Point(386, 1866)
        Me.ttb食事用具_その他.Name = "ttb食事用具_その他"
        Me.ttb食事用具_その他.Size = New System.Drawing.Size(180, 16)
        Me.ttb食事用具_その他.Tag = "食事用具_その他,varchar"
        Me.ttb食事用具_その他.Text = "食事用具 その他"
        '
        'ttb食事用具_その他_内容
        '
        Me.Controls.Add(Me.ttb食事用具_その他_内容)
        Me.ttb食事用具_その他_内容.Location = New System.Drawing.Point(10, 1932)
        Me.ttb食事用具_その他_内容.Name = "ttb食事用具_その他_内容"
        Me.ttb食事用具_その他_内容.Size = New System.Drawing.Size(420, 60)
        Me.ttb食事用具_その他_内容.Tag = "食事用具_その他_内容,varchar"
        '
        'chk食事用具_予備1
        '
        Me.Controls.Add(Me.chk食事用具_予備1)
        Me.chk食事用具_予備1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk食事用具_予備1.AutoSize = True
        Me.chk食事用具_予備1.Location = New System.Drawing.Point(438, 1932)
        Me.chk食事用具_予備1.Name = "chk食事用具_予備1"
        Me.chk食事用具_予備1.Size = New System.Drawing.Size(180, 16)
        Me.chk食事用具_予備1.Tag = "食事用具_予備1,varchar"
        Me.chk食事用具_予備1.Text = "食事用具_予備1"
        '
        'ttb食事用具_予備1_内容
        '
        Me.Controls.Add(Me.ttb食事用具_予備1_内容)
        Me.ttb食事用具_予備1_内容.Location = New System.Drawing.Point(10, 1998)
        Me.ttb食事用具_予備1_内容.Name = "ttb食事用具_予備1_内容"
        Me.ttb食事用具_予備1_内容.Size = New System.Drawing.Size(420, 60)
        Me.ttb食事用具_予備1_内容.Tag = "食事用具_予備1_内容,varchar"
        '
        'chk食事用具_予備2
        '
        Me.Controls.Add(Me.chk食事用具_予備2)
        Me.chk食事用具_予備2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk食事用具_予備2.AutoSize = True
        Me.chk食事用具_予備2.Location = New System.Drawing.Point(438, 1998)
        Me.chk食事用具_予備2.Name = "chk食事用具_予備2"
        Me.chk食事用具_予備2.Size = New System.Drawing.Size(180, 16)
        Me.chk食事用具_予備2.Tag = "食事用具_予備2,varchar"
        Me.chk食事用具_予備2.Text = "食事用具_予備2"
        '
        'ttb食事用具_予備2_内容
        '
        Me.Controls.Add(Me.ttb食事用具_予備2_内容)
        Me.ttb食事用具_予備2_内容.Location = New System.Drawing.Point(10, 2064)
        Me.ttb食事用具_予備2_内容.Name = "ttb食事用具_予備2_内容"
        Me.ttb食事用具_予備2_内容.Size = New System.Drawing.Size(420, 60)
        Me.ttb食事用具_予備2_内容.Tag = "食事用具_予備2_内容,varchar"
        '
        'chk食事用具_予備3
        '
        Me.Controls.Add(Me.chk食事用具_予備3)
        Me.chk食事用具_予備3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk食事用具_予備3.AutoSize = True
        Me.chk食事用具_予備3.Location = New System.Drawing.Point(438, 2064)
        Me.chk食事用具_予備3.Name = "chk食事用具_予備3"
        Me.chk食事用具_予備3.Size = New System.Drawing.Size(180, 16)
        Me.chk食事用具_予備3.Tag = "食事用具_予備3,varchar"
        Me.chk食事用具_予備3.Text = "食事用具_予備3"
        '
        'ttb食事用具_予備3_内容
        '
        Me.Controls.Add(Me.ttb食事用具_予備3_内容)
        Me.ttb食事用具_予備3_内容.Location = New System.Drawing.Point(10, 2130)
        Me.ttb食事用具_予備3_内容.Name = "ttb食事用具_予備3_内容"
        Me.ttb食事用具_予備3_内容.Size = New System.Drawing.Size(420, 60)
        Me.ttb食事用具_予備3_内容.Tag = "食事用具_予備3_内容,varchar"
        '
        'chk食事用具_予備4
        '
        Me.Controls.Add(Me.chk食事用具_予備4)
        Me.chk食事用具_予備4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk食事用具_予備4.AutoSize = True
        Me.chk食事用具_予備4.Location = New System.Drawing.Point(438, 2130)
        Me.chk食事用具_予備4.Name = "chk食事用具_予備4"
        Me.chk食事用具_予備4.Size = New System.Drawing.Size(180, 16)
        Me.chk食事用具_予備4.Tag = "食事用具_予備4,varchar"
        Me.chk食事用具_予備4.Text = "食事用具_予備4"
        '
        'ttb食事用具_予備4_内容
        '
        Me.Controls.Add(Me.ttb食事用具_予備4_内容)
        Me.ttb食事用具_予備4_内容.Location = New System.Drawing.Point(10, 2196)
        Me.ttb食事用具_予備4_内容.Name = "ttb食事用具_予備4_内容"
        Me.ttb食事用具_予備4_内容.Size = New System.Drawing.Size(420, 60)
        Me.ttb食事用具_予備4_内容.Tag = "食事用具_予備4_内容,varchar"
        '
        'chk食事用具_自助具
        '
        Me.Controls.Add(Me.chk食事用具_自助具)
        Me.chk食事用具_自助具.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk食事用具_自助具.AutoSize = True
        Me.chk食事用具_自助具.Location = New System.Drawing.Point(438, 2196)
        Me.chk食事用具_自助具.Name = "chk食事用具_自助具"
        Me.chk食事用具_自助具.Size = New System.Drawing.Size(180, 16)
        Me.chk食事用具_自助具.Tag = "食事用具_自助具,varchar"
        Me.chk食事用具_自助具.Text = "食事用具_自助具"
        '
        'ttb食事用具_自助具_内容
        '
        Me.Controls.Add(Me.ttb食事用具_自助具_内容)
        Me.ttb食事用具_自助具_内容.Location = New System.Drawing.Point(10, 2262)
        Me.ttb食事用具_自助具_内容.Name = "ttb食事用具_自助具_内容"
        Me.ttb食事用具_自助具_内容.Size = New System.Drawing.Size(420, 60)
        Me.ttb食事用具_自助具_内容.Tag = "食事用具_自助具_内容,varchar"
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1014, 664)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "f包括的自立支援プログラム_ケアチェック表1"
        Me.Text = "f包括的自立支援プログラム_ケアチェック表1"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents My利用者パネル1 As TelmeVik.My利用者パネル
    Friend WithEvents cmbアセスメント作成日 As System.Windows.Forms.ComboBox
    Friend WithEvents My包括的自立支援プログラムPageButton1 As TelmeVik.My包括的自立支援プログラムPageButton
    Friend WithEvents chk主食1 As System.Windows.Forms.CheckBox
    Friend WithEvents chk主食2 As System.Windows.Forms.CheckBox
    Friend WithEvents ttb主食_その他 As System.Windows.Forms.CheckBox
    Friend WithEvents ttb主食_その他_内容 As TelmeVik.TransTextbox
    Friend WithEvents ttb具体的内容 As TelmeVik.TransTextbox
    Friend WithEvents chk副食1 As System.Windows.Forms.CheckBox
    Friend WithEvents chk副食2 As System.Windows.Forms.CheckBox
    Friend WithEvents chk副食3 As System.Windows.Forms.CheckBox
    Friend WithEvents ttb副食_その他 As System.Windows.Forms.CheckBox
    Friend WithEvents ttb副食_その他_内容 As TelmeVik.TransTextbox
    Friend WithEvents ttb問題課題_有_1 As TelmeVik.TransTextbox
    Friend WithEvents ttb問題課題_有_10 As System.Windows.Forms.CheckBox
    Friend WithEvents ttb問題課題_有_11 As System.Windows.Forms.CheckBox
    Friend WithEvents ttb問題課題_有_12 As System.Windows.Forms.CheckBox
    Friend WithEvents ttb問題課題_有_13 As System.Windows.Forms.CheckBox
    Friend WithEvents ttb問題課題_有_2 As System.Windows.Forms.CheckBox
    Friend WithEvents ttb問題課題_有_3 As System.Windows.Forms.CheckBox
    Friend WithEvents ttb問題課題_有_4 As System.Windows.Forms.CheckBox
    Friend WithEvents ttb問題課題_有_5 As System.Windows.Forms.CheckBox
    Friend WithEvents ttb問題課題_有_6 As System.Windows.Forms.CheckBox
    Friend WithEvents ttb問題課題_有_7 As System.Windows.Forms.CheckBox
    Friend WithEvents ttb問題課題_有_8 As System.Windows.Forms.CheckBox
    Friend WithEvents ttb問題課題_有_9 As System.Windows.Forms.CheckBox
    Friend WithEvents ttb問題課題_立案_1 As TelmeVik.TransTextbox
    Friend WithEvents ttb問題課題_立案_10 As System.Windows.Forms.CheckBox
    Friend WithEvents ttb問題課題_立案_11 As System.Windows.Forms.CheckBox
    Friend WithEvents ttb問題課題_立案_12 As System.Windows.Forms.CheckBox
    Friend WithEvents ttb問題課題_立案_13 As System.Windows.Forms.CheckBox
    Friend WithEvents ttb問題課題_立案_2 As System.Windows.Forms.CheckBox
    Friend WithEvents ttb問題課題_立案_3 As System.Windows.Forms.CheckBox
    Friend WithEvents ttb問題課題_立案_4 As System.Windows.Forms.CheckBox
    Friend WithEvents ttb問題課題_立案_5 As System.Windows.Forms.CheckBox
    Friend WithEvents ttb問題課題_立案_6 As System.Windows.Forms.CheckBox
    Friend WithEvents ttb問題課題_立案_7 As System.Windows.Forms.CheckBox
    Friend WithEvents ttb問題課題_立案_8 As System.Windows.Forms.CheckBox
    Friend WithEvents ttb問題課題_立案_9 As System.Windows.Forms.CheckBox
    Friend WithEvents chk摂取介助1_予定 As System.Windows.Forms.CheckBox
    Friend WithEvents chk摂取介助1_家族 As System.Windows.Forms.CheckBox
    Friend WithEvents chk摂取介助1_提供 As System.Windows.Forms.CheckBox
    Friend WithEvents chk摂取介助2_予定 As System.Windows.Forms.CheckBox
    Friend WithEvents chk摂取介助2_家族 As System.Windows.Forms.CheckBox
    Friend WithEvents chk摂取介助2_提供 As System.Windows.Forms.CheckBox
    Friend WithEvents chk摂取介助3_予定 As System.Windows.Forms.CheckBox
    Friend WithEvents chk摂取介助3_家族 As System.Windows.Forms.CheckBox
    Friend WithEvents chk摂取介助3_提供 As System.Windows.Forms.CheckBox
    Friend WithEvents chk摂取介助4_予定 As System.Windows.Forms.CheckBox
    Friend WithEvents chk摂取介助4_家族 As System.Windows.Forms.CheckBox
    Friend WithEvents chk摂取介助4_提供 As System.Windows.Forms.CheckBox
    Friend WithEvents chk摂取介助5_予定 As System.Windows.Forms.CheckBox
    Friend WithEvents chk摂取介助5_家族 As System.Windows.Forms.CheckBox
    Friend WithEvents chk摂取介助5_提供 As System.Windows.Forms.CheckBox
    Friend WithEvents chk摂取介助6_予定 As System.Windows.Forms.CheckBox
    Friend WithEvents chk摂取介助6_家族 As System.Windows.Forms.CheckBox
    Friend WithEvents chk摂取介助6_提供 As System.Windows.Forms.CheckBox
    Friend WithEvents chk摂取介助7_予定 As System.Windows.Forms.CheckBox
    Friend WithEvents chk摂取介助7_家族 As System.Windows.Forms.CheckBox
    Friend WithEvents chk摂取介助7_提供 As System.Windows.Forms.CheckBox
    Friend WithEvents chk摂取介助8_予定 As System.Windows.Forms.CheckBox
    Friend WithEvents chk摂取介助8_家族 As System.Windows.Forms.CheckBox
    Friend WithEvents chk摂取介助8_提供 As System.Windows.Forms.CheckBox
    Friend WithEvents chk準備後始末1_予定 As System.Windows.Forms.CheckBox
    Friend WithEvents chk準備後始末1_家族 As System.Windows.Forms.CheckBox
    Friend WithEvents chk準備後始末1_提供 As System.Windows.Forms.CheckBox
    Friend WithEvents chk準備後始末2_予定 As System.Windows.Forms.CheckBox
    Friend WithEvents chk準備後始末2_家族 As System.Windows.Forms.CheckBox
    Friend WithEvents chk準備後始末2_提供 As System.Windows.Forms.CheckBox
    Friend WithEvents chk準備後始末3_予定 As System.Windows.Forms.CheckBox
    Friend WithEvents chk準備後始末3_家族 As System.Windows.Forms.CheckBox
    Friend WithEvents chk準備後始末3_提供 As System.Windows.Forms.CheckBox
    Friend WithEvents chk準備後始末4_予定 As System.Windows.Forms.CheckBox
    Friend WithEvents chk準備後始末4_家族 As System.Windows.Forms.CheckBox
    Friend WithEvents chk準備後始末4_提供 As System.Windows.Forms.CheckBox
    Friend WithEvents chk準備後始末5_予定 As System.Windows.Forms.CheckBox
    Friend WithEvents chk準備後始末5_家族 As System.Windows.Forms.CheckBox
    Friend WithEvents chk準備後始末5_提供 As System.Windows.Forms.CheckBox
    Friend WithEvents chk経口流動食1_予定 As System.Windows.Forms.CheckBox
    Friend WithEvents chk経口流動食1_家族 As System.Windows.Forms.CheckBox
    Friend WithEvents chk経口流動食1_提供 As System.Windows.Forms.CheckBox
    Friend WithEvents chk経口流動食2_予定 As System.Windows.Forms.CheckBox
    Friend WithEvents chk経口流動食2_家族 As System.Windows.Forms.CheckBox
    Friend WithEvents chk経口流動食2_提供 As System.Windows.Forms.CheckBox
    Friend WithEvents chk経口流動食3_予定 As System.Windows.Forms.CheckBox
    Friend WithEvents chk経口流動食3_家族 As System.Windows.Forms.CheckBox
    Friend WithEvents chk経口流動食3_提供 As System.Windows.Forms.CheckBox
    Friend WithEvents chk経管栄養1_予定 As System.Windows.Forms.CheckBox
    Friend WithEvents chk経管栄養1_家族 As System.Windows.Forms.CheckBox
    Friend WithEvents chk経管栄養1_提供 As System.Windows.Forms.CheckBox
    Friend WithEvents chk経管栄養2_予定 As System.Windows.Forms.CheckBox
    Friend WithEvents chk経管栄養2_家族 As System.Windows.Forms.CheckBox
    Friend WithEvents chk経管栄養2_提供 As System.Windows.Forms.CheckBox
    Friend WithEvents chk経管栄養3_予定 As System.Windows.Forms.CheckBox
    Friend WithEvents chk経管栄養3_家族 As System.Windows.Forms.CheckBox
    Friend WithEvents chk経管栄養3_提供 As System.Windows.Forms.CheckBox
    Friend WithEvents chk経管栄養4_予定 As System.Windows.Forms.CheckBox
    Friend WithEvents chk経管栄養4_家族 As System.Windows.Forms.CheckBox
    Friend WithEvents chk経管栄養4_提供 As System.Windows.Forms.CheckBox
    Friend WithEvents chk経管栄養5_予定 As System.Windows.Forms.CheckBox
    Friend WithEvents chk経管栄養5_家族 As System.Windows.Forms.CheckBox
    Friend WithEvents chk経管栄養5_提供 As System.Windows.Forms.CheckBox
    Friend WithEvents chk調理_1_予定 As System.Windows.Forms.CheckBox
    Friend WithEvents chk調理_1_家族 As System.Windows.Forms.CheckBox
    Friend WithEvents chk調理_1_提供 As System.Windows.Forms.CheckBox
    Friend WithEvents chk輸液輸血1_予定 As System.Windows.Forms.CheckBox
    Friend WithEvents chk輸液輸血1_家族 As System.Windows.Forms.CheckBox
    Friend WithEvents chk輸液輸血1_提供 As System.Windows.Forms.CheckBox
    Friend WithEvents chk輸液輸血2_予定 As System.Windows.Forms.CheckBox
    Friend WithEvents chk輸液輸血2_家族 As System.Windows.Forms.CheckBox
    Friend WithEvents chk輸液輸血2_提供 As System.Windows.Forms.CheckBox
    Friend WithEvents chk輸液輸血3_予定 As System.Windows.Forms.CheckBox
    Friend WithEvents chk輸液輸血3_家族 As System.Windows.Forms.CheckBox
    Friend WithEvents chk輸液輸血3_提供 As System.Windows.Forms.CheckBox
    Friend WithEvents chk輸液輸血4_予定 As System.Windows.Forms.CheckBox
    Friend WithEvents chk輸液輸血4_家族 As System.Windows.Forms.CheckBox
    Friend WithEvents chk輸液輸血4_提供 As System.Windows.Forms.CheckBox
    Friend WithEvents chk輸液輸血5_予定 As System.Windows.Forms.CheckBox
    Friend WithEvents chk輸液輸血5_家族 As System.Windows.Forms.CheckBox
    Friend WithEvents chk輸液輸血5_提供 As System.Windows.Forms.CheckBox
    Friend WithEvents chk食事の区分1 As System.Windows.Forms.CheckBox
    Friend WithEvents chk食事の区分2 As System.Windows.Forms.CheckBox
    Friend WithEvents chk食事の区分3 As System.Windows.Forms.CheckBox
    Friend WithEvents chk食事の区分3_カロリー As System.Windows.Forms.TextBox
    Friend WithEvents chk食事の区分4 As System.Windows.Forms.CheckBox
    Friend WithEvents chk食事の区分4_グラム As System.Windows.Forms.TextBox
    Friend WithEvents ttb食事の区分_その他 As System.Windows.Forms.CheckBox
    Friend WithEvents ttb食事の区分_その他_内容 As TelmeVik.TransTextbox
    Friend WithEvents chk食事の場所1 As System.Windows.Forms.CheckBox
    Friend WithEvents chk食事の場所2 As System.Windows.Forms.CheckBox
    Friend WithEvents chk食事の場所3 As System.Windows.Forms.CheckBox
    Friend WithEvents chk食事の場所4 As System.Windows.Forms.CheckBox
    Friend WithEvents ttb食事の場所_その他 As System.Windows.Forms.CheckBox
    Friend WithEvents ttb食事の場所_その他_内容 As TelmeVik.TransTextbox
    Friend WithEvents chk食事用具1 As System.Windows.Forms.CheckBox
    Friend WithEvents chk食事用具2 As System.Windows.Forms.CheckBox
    Friend WithEvents chk食事用具3 As System.Windows.Forms.CheckBox
    Friend WithEvents chk食事用具4 As System.Windows.Forms.CheckBox
    Friend WithEvents ttb食事用具_その他 As System.Windows.Forms.CheckBox
    Friend WithEvents ttb食事用具_その他_内容 As TelmeVik.TransTextbox
    Friend WithEvents chk食事用具_予備1 As System.Windows.Forms.CheckBox
    Friend WithEvents ttb食事用具_予備1_内容 As TelmeVik.TransTextbox
    Friend WithEvents chk食事用具_予備2 As System.Windows.Forms.CheckBox
    Friend WithEvents ttb食事用具_予備2_内容 As TelmeVik.TransTextbox
    Friend WithEvents chk食事用具_予備3 As System.Windows.Forms.CheckBox
    Friend WithEvents ttb食事用具_予備3_内容 As TelmeVik.TransTextbox
    Friend WithEvents chk食事用具_予備4 As System.Windows.Forms.CheckBox
    Friend WithEvents ttb食事用具_予備4_内容 As TelmeVik.TransTextbox
    Friend WithEvents chk食事用具_自助具 As System.Windows.Forms.CheckBox
    Friend WithEvents ttb食事用具_自助具_内容 As TelmeVik.TransTextbox
    Friend WithEvents btn保存 As System.Windows.Forms.Button
    Friend WithEvents btn印刷 As System.Windows.Forms.Button
End Class
