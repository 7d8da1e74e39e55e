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
        Me.ttb問題課題_有_1 = New System.Windows.Forms.CheckBox()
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
        Me.ttb問題課題_立案_1 = New System.Windows.Forms.CheckBox()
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
        Me.lblP1_1 = New System.Windows.Forms.Label()
        Me.lblP1_2 = New System.Windows.Forms.Label()
        Me.lblP1_3 = New System.Windows.Forms.Label()
        Me.lblP1_4 = New System.Windows.Forms.Label()
        Me.lblP1_5 = New System.Windows.Forms.Label()
        Me.lblP1_6 = New System.Windows.Forms.Label()
        Me.lblP1_7 = New System.Windows.Forms.Label()
        Me.lblP1_8 = New System.Windows.Forms.Label()
        Me.lblP1_9 = New System.Windows.Forms.Label()
        Me.lblP1_10 = New System.Windows.Forms.Label()
        Me.lblP1_11 = New System.Windows.Forms.Label()
        Me.lblP1_12 = New System.Windows.Forms.Label()
        Me.lblP1_13 = New System.Windows.Forms.Label()
        Me.lblP1_14 = New System.Windows.Forms.Label()
        Me.lblP1_15 = New System.Windows.Forms.Label()
        Me.lblP1_16 = New System.Windows.Forms.Label()
        Me.lblP1_17 = New System.Windows.Forms.Label()
        Me.lblP1_18 = New System.Windows.Forms.Label()
        Me.lblP1_19 = New System.Windows.Forms.Label()
        Me.lblP1_20 = New System.Windows.Forms.Label()
        Me.lblP1_21 = New System.Windows.Forms.Label()
        Me.lblP1_22 = New System.Windows.Forms.Label()
        Me.lblP1_23 = New System.Windows.Forms.Label()
        Me.lblP1_24 = New System.Windows.Forms.Label()
        Me.lblP1_25 = New System.Windows.Forms.Label()
        Me.lblP1_26 = New System.Windows.Forms.Label()
        Me.lblP1_27 = New System.Windows.Forms.Label()
        Me.lblP1_28 = New System.Windows.Forms.Label()
        Me.lblP1_29 = New System.Windows.Forms.Label()
        Me.lblP1_30 = New System.Windows.Forms.Label()
        Me.lblP1_31 = New System.Windows.Forms.Label()
        Me.lblP1_32 = New System.Windows.Forms.Label()
        Me.lblP1_33 = New System.Windows.Forms.Label()
        Me.lblP1_34 = New System.Windows.Forms.Label()
        Me.lblP1_35 = New System.Windows.Forms.Label()
        Me.lblP1_36 = New System.Windows.Forms.Label()
        Me.lblP1_37 = New System.Windows.Forms.Label()
        Me.lblP1_38 = New System.Windows.Forms.Label()
        Me.lblP1_39 = New System.Windows.Forms.Label()
        Me.lblP1_40 = New System.Windows.Forms.Label()
        Me.lblP1_41 = New System.Windows.Forms.Label()
        Me.lblP1_42 = New System.Windows.Forms.Label()
        Me.lblP1_43 = New System.Windows.Forms.Label()
        Me.lblP1_44 = New System.Windows.Forms.Label()
        Me.lblP1_45 = New System.Windows.Forms.Label()
        Me.lblP1_46 = New System.Windows.Forms.Label()
        Me.lblP1_47 = New System.Windows.Forms.Label()
        Me.lblP1_48 = New System.Windows.Forms.Label()
        Me.lblP1_49 = New System.Windows.Forms.Label()
        Me.lblP1_50 = New System.Windows.Forms.Label()
        Me.lblP1_51 = New System.Windows.Forms.Label()
        Me.lblP1_52 = New System.Windows.Forms.Label()
        Me.lblP1_53 = New System.Windows.Forms.Label()
        Me.lblP1_54 = New System.Windows.Forms.Label()
        Me.lblP1_55 = New System.Windows.Forms.Label()
        Me.lblP1_56 = New System.Windows.Forms.Label()
        Me.lblP1_57 = New System.Windows.Forms.Label()
        Me.lblP1_58 = New System.Windows.Forms.Label()
        Me.lblP1_59 = New System.Windows.Forms.Label()
        Me.lblP1_60 = New System.Windows.Forms.Label()
        Me.lblP1_61 = New System.Windows.Forms.Label()
        Me.lblP1_62 = New System.Windows.Forms.Label()
        Me.lblP1_63 = New System.Windows.Forms.Label()
        Me.lblP1_64 = New System.Windows.Forms.Label()
        Me.lblP1_65 = New System.Windows.Forms.Label()
        Me.lblP1_66 = New System.Windows.Forms.Label()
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
        'lblP1_1
        '
        Me.Controls.Add(Me.lblP1_1)
        Me.lblP1_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP1_1.AutoSize = True
        Me.lblP1_1.Location = New System.Drawing.Point(10, 152)
        Me.lblP1_1.Name = "lblP1_1"
        Me.lblP1_1.Size = New System.Drawing.Size(66, 16)
        Me.lblP1_1.Text = "ケアの内容"
        '
        'lblP1_2
        '
        Me.Controls.Add(Me.lblP1_2)
        Me.lblP1_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP1_2.AutoSize = True
        Me.lblP1_2.Location = New System.Drawing.Point(376, 152)
        Me.lblP1_2.Name = "lblP1_2"
        Me.lblP1_2.Size = New System.Drawing.Size(30, 16)
        Me.lblP1_2.Text = "提供"
        '
        'lblP1_3
        '
        Me.Controls.Add(Me.lblP1_3)
        Me.lblP1_3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP1_3.AutoSize = True
        Me.lblP1_3.Location = New System.Drawing.Point(426, 152)
        Me.lblP1_3.Name = "lblP1_3"
        Me.lblP1_3.Size = New System.Drawing.Size(30, 16)
        Me.lblP1_3.Text = "家族"
        '
        'lblP1_4
        '
        Me.Controls.Add(Me.lblP1_4)
        Me.lblP1_4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP1_4.AutoSize = True
        Me.lblP1_4.Location = New System.Drawing.Point(476, 152)
        Me.lblP1_4.Name = "lblP1_4"
        Me.lblP1_4.Size = New System.Drawing.Size(30, 16)
        Me.lblP1_4.Text = "予定"
        '
        'lblP1_5
        '
        Me.Controls.Add(Me.lblP1_5)
        Me.lblP1_5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP1_5.AutoSize = True
        Me.lblP1_5.Location = New System.Drawing.Point(10, 176)
        Me.lblP1_5.Name = "lblP1_5"
        Me.lblP1_5.Size = New System.Drawing.Size(96, 16)
        Me.lblP1_5.Text = "調理"
        '
        'lblP1_6
        '
        Me.Controls.Add(Me.lblP1_6)
        Me.lblP1_6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP1_6.AutoSize = True
        Me.lblP1_6.Location = New System.Drawing.Point(110, 176)
        Me.lblP1_6.Name = "lblP1_6"
        Me.lblP1_6.Size = New System.Drawing.Size(264, 16)
        Me.lblP1_6.Text = "調理(食事を作る)"
        '
        'chk調理_1_提供
        '
        Me.Controls.Add(Me.chk調理_1_提供)
        Me.chk調理_1_提供.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk調理_1_提供.Location = New System.Drawing.Point(382, 177)
        Me.chk調理_1_提供.Name = "chk調理_1_提供"
        Me.chk調理_1_提供.Size = New System.Drawing.Size(15, 14)
        Me.chk調理_1_提供.Tag = "調理_1_提供,varchar"
        Me.chk調理_1_提供.Text = ""
        '
        'chk調理_1_家族
        '
        Me.Controls.Add(Me.chk調理_1_家族)
        Me.chk調理_1_家族.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk調理_1_家族.Location = New System.Drawing.Point(432, 177)
        Me.chk調理_1_家族.Name = "chk調理_1_家族"
        Me.chk調理_1_家族.Size = New System.Drawing.Size(15, 14)
        Me.chk調理_1_家族.Tag = "調理_1_家族,varchar"
        Me.chk調理_1_家族.Text = ""
        '
        'chk調理_1_予定
        '
        Me.Controls.Add(Me.chk調理_1_予定)
        Me.chk調理_1_予定.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk調理_1_予定.Location = New System.Drawing.Point(482, 177)
        Me.chk調理_1_予定.Name = "chk調理_1_予定"
        Me.chk調理_1_予定.Size = New System.Drawing.Size(15, 14)
        Me.chk調理_1_予定.Tag = "調理_1_予定,varchar"
        Me.chk調理_1_予定.Text = ""
        '
        'lblP1_7
        '
        Me.Controls.Add(Me.lblP1_7)
        Me.lblP1_7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP1_7.AutoSize = True
        Me.lblP1_7.Location = New System.Drawing.Point(10, 196)
        Me.lblP1_7.Name = "lblP1_7"
        Me.lblP1_7.Size = New System.Drawing.Size(96, 16)
        Me.lblP1_7.Text = "準備・後始末"
        '
        'lblP1_8
        '
        Me.Controls.Add(Me.lblP1_8)
        Me.lblP1_8.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP1_8.AutoSize = True
        Me.lblP1_8.Location = New System.Drawing.Point(110, 196)
        Me.lblP1_8.Name = "lblP1_8"
        Me.lblP1_8.Size = New System.Drawing.Size(264, 16)
        Me.lblP1_8.Text = "食事の準備・配膳等"
        '
        'chk準備後始末1_提供
        '
        Me.Controls.Add(Me.chk準備後始末1_提供)
        Me.chk準備後始末1_提供.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk準備後始末1_提供.Location = New System.Drawing.Point(382, 197)
        Me.chk準備後始末1_提供.Name = "chk準備後始末1_提供"
        Me.chk準備後始末1_提供.Size = New System.Drawing.Size(15, 14)
        Me.chk準備後始末1_提供.Tag = "準備後始末1_提供,varchar"
        Me.chk準備後始末1_提供.Text = ""
        '
        'chk準備後始末1_家族
        '
        Me.Controls.Add(Me.chk準備後始末1_家族)
        Me.chk準備後始末1_家族.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk準備後始末1_家族.Location = New System.Drawing.Point(432, 197)
        Me.chk準備後始末1_家族.Name = "chk準備後始末1_家族"
        Me.chk準備後始末1_家族.Size = New System.Drawing.Size(15, 14)
        Me.chk準備後始末1_家族.Tag = "準備後始末1_家族,varchar"
        Me.chk準備後始末1_家族.Text = ""
        '
        'chk準備後始末1_予定
        '
        Me.Controls.Add(Me.chk準備後始末1_予定)
        Me.chk準備後始末1_予定.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk準備後始末1_予定.Location = New System.Drawing.Point(482, 197)
        Me.chk準備後始末1_予定.Name = "chk準備後始末1_予定"
        Me.chk準備後始末1_予定.Size = New System.Drawing.Size(15, 14)
        Me.chk準備後始末1_予定.Tag = "準備後始末1_予定,varchar"
        Me.chk準備後始末1_予定.Text = ""
        '
        'lblP1_9
        '
        Me.Controls.Add(Me.lblP1_9)
        Me.lblP1_9.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP1_9.AutoSize = True
        Me.lblP1_9.Location = New System.Drawing.Point(110, 216)
        Me.lblP1_9.Name = "lblP1_9"
        Me.lblP1_9.Size = New System.Drawing.Size(264, 16)
        Me.lblP1_9.Text = "食事の後始末、下膳"
        '
        'chk準備後始末2_提供
        '
        Me.Controls.Add(Me.chk準備後始末2_提供)
        Me.chk準備後始末2_提供.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk準備後始末2_提供.Location = New System.Drawing.Point(382, 217)
        Me.chk準備後始末2_提供.Name = "chk準備後始末2_提供"
        Me.chk準備後始末2_提供.Size = New System.Drawing.Size(15, 14)
        Me.chk準備後始末2_提供.Tag = "準備後始末2_提供,varchar"
        Me.chk準備後始末2_提供.Text = ""
        '
        'chk準備後始末2_家族
        '
        Me.Controls.Add(Me.chk準備後始末2_家族)
        Me.chk準備後始末2_家族.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk準備後始末2_家族.Location = New System.Drawing.Point(432, 217)
        Me.chk準備後始末2_家族.Name = "chk準備後始末2_家族"
        Me.chk準備後始末2_家族.Size = New System.Drawing.Size(15, 14)
        Me.chk準備後始末2_家族.Tag = "準備後始末2_家族,varchar"
        Me.chk準備後始末2_家族.Text = ""
        '
        'chk準備後始末2_予定
        '
        Me.Controls.Add(Me.chk準備後始末2_予定)
        Me.chk準備後始末2_予定.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk準備後始末2_予定.Location = New System.Drawing.Point(482, 217)
        Me.chk準備後始末2_予定.Name = "chk準備後始末2_予定"
        Me.chk準備後始末2_予定.Size = New System.Drawing.Size(15, 14)
        Me.chk準備後始末2_予定.Tag = "準備後始末2_予定,varchar"
        Me.chk準備後始末2_予定.Text = ""
        '
        'lblP1_10
        '
        Me.Controls.Add(Me.lblP1_10)
        Me.lblP1_10.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP1_10.AutoSize = True
        Me.lblP1_10.Location = New System.Drawing.Point(110, 236)
        Me.lblP1_10.Name = "lblP1_10"
        Me.lblP1_10.Size = New System.Drawing.Size(264, 16)
        Me.lblP1_10.Text = "おやつの準備"
        '
        'chk準備後始末3_提供
        '
        Me.Controls.Add(Me.chk準備後始末3_提供)
        Me.chk準備後始末3_提供.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk準備後始末3_提供.Location = New System.Drawing.Point(382, 237)
        Me.chk準備後始末3_提供.Name = "chk準備後始末3_提供"
        Me.chk準備後始末3_提供.Size = New System.Drawing.Size(15, 14)
        Me.chk準備後始末3_提供.Tag = "準備後始末3_提供,varchar"
        Me.chk準備後始末3_提供.Text = ""
        '
        'chk準備後始末3_家族
        '
        Me.Controls.Add(Me.chk準備後始末3_家族)
        Me.chk準備後始末3_家族.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk準備後始末3_家族.Location = New System.Drawing.Point(432, 237)
        Me.chk準備後始末3_家族.Name = "chk準備後始末3_家族"
        Me.chk準備後始末3_家族.Size = New System.Drawing.Size(15, 14)
        Me.chk準備後始末3_家族.Tag = "準備後始末3_家族,varchar"
        Me.chk準備後始末3_家族.Text = ""
        '
        'chk準備後始末3_予定
        '
        Me.Controls.Add(Me.chk準備後始末3_予定)
        Me.chk準備後始末3_予定.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk準備後始末3_予定.Location = New System.Drawing.Point(482, 237)
        Me.chk準備後始末3_予定.Name = "chk準備後始末3_予定"
        Me.chk準備後始末3_予定.Size = New System.Drawing.Size(15, 14)
        Me.chk準備後始末3_予定.Tag = "準備後始末3_予定,varchar"
        Me.chk準備後始末3_予定.Text = ""
        '
        'lblP1_11
        '
        Me.Controls.Add(Me.lblP1_11)
        Me.lblP1_11.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP1_11.AutoSize = True
        Me.lblP1_11.Location = New System.Drawing.Point(110, 256)
        Me.lblP1_11.Name = "lblP1_11"
        Me.lblP1_11.Size = New System.Drawing.Size(264, 16)
        Me.lblP1_11.Text = "おやつの後始末、下膳"
        '
        'chk準備後始末4_提供
        '
        Me.Controls.Add(Me.chk準備後始末4_提供)
        Me.chk準備後始末4_提供.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk準備後始末4_提供.Location = New System.Drawing.Point(382, 257)
        Me.chk準備後始末4_提供.Name = "chk準備後始末4_提供"
        Me.chk準備後始末4_提供.Size = New System.Drawing.Size(15, 14)
        Me.chk準備後始末4_提供.Tag = "準備後始末4_提供,varchar"
        Me.chk準備後始末4_提供.Text = ""
        '
        'chk準備後始末4_家族
        '
        Me.Controls.Add(Me.chk準備後始末4_家族)
        Me.chk準備後始末4_家族.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk準備後始末4_家族.Location = New System.Drawing.Point(432, 257)
        Me.chk準備後始末4_家族.Name = "chk準備後始末4_家族"
        Me.chk準備後始末4_家族.Size = New System.Drawing.Size(15, 14)
        Me.chk準備後始末4_家族.Tag = "準備後始末4_家族,varchar"
        Me.chk準備後始末4_家族.Text = ""
        '
        'chk準備後始末4_予定
        '
        Me.Controls.Add(Me.chk準備後始末4_予定)
        Me.chk準備後始末4_予定.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk準備後始末4_予定.Location = New System.Drawing.Point(482, 257)
        Me.chk準備後始末4_予定.Name = "chk準備後始末4_予定"
        Me.chk準備後始末4_予定.Size = New System.Drawing.Size(15, 14)
        Me.chk準備後始末4_予定.Tag = "準備後始末4_予定,varchar"
        Me.chk準備後始末4_予定.Text = ""
        '
        'lblP1_12
        '
        Me.Controls.Add(Me.lblP1_12)
        Me.lblP1_12.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP1_12.AutoSize = True
        Me.lblP1_12.Location = New System.Drawing.Point(110, 276)
        Me.lblP1_12.Name = "lblP1_12"
        Me.lblP1_12.Size = New System.Drawing.Size(264, 16)
        Me.lblP1_12.Text = "飲み物の準備"
        '
        'chk準備後始末5_提供
        '
        Me.Controls.Add(Me.chk準備後始末5_提供)
        Me.chk準備後始末5_提供.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk準備後始末5_提供.Location = New System.Drawing.Point(382, 277)
        Me.chk準備後始末5_提供.Name = "chk準備後始末5_提供"
        Me.chk準備後始末5_提供.Size = New System.Drawing.Size(15, 14)
        Me.chk準備後始末5_提供.Tag = "準備後始末5_提供,varchar"
        Me.chk準備後始末5_提供.Text = ""
        '
        'chk準備後始末5_家族
        '
        Me.Controls.Add(Me.chk準備後始末5_家族)
        Me.chk準備後始末5_家族.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk準備後始末5_家族.Location = New System.Drawing.Point(432, 277)
        Me.chk準備後始末5_家族.Name = "chk準備後始末5_家族"
        Me.chk準備後始末5_家族.Size = New System.Drawing.Size(15, 14)
        Me.chk準備後始末5_家族.Tag = "準備後始末5_家族,varchar"
        Me.chk準備後始末5_家族.Text = ""
        '
        'chk準備後始末5_予定
        '
        Me.Controls.Add(Me.chk準備後始末5_予定)
        Me.chk準備後始末5_予定.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk準備後始末5_予定.Location = New System.Drawing.Point(482, 277)
        Me.chk準備後始末5_予定.Name = "chk準備後始末5_予定"
        Me.chk準備後始末5_予定.Size = New System.Drawing.Size(15, 14)
        Me.chk準備後始末5_予定.Tag = "準備後始末5_予定,varchar"
        Me.chk準備後始末5_予定.Text = ""
        '
        'lblP1_13
        '
        Me.Controls.Add(Me.lblP1_13)
        Me.lblP1_13.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP1_13.AutoSize = True
        Me.lblP1_13.Location = New System.Drawing.Point(10, 296)
        Me.lblP1_13.Name = "lblP1_13"
        Me.lblP1_13.Size = New System.Drawing.Size(96, 16)
        Me.lblP1_13.Text = "食事等の摂取介助"
        '
        'lblP1_14
        '
        Me.Controls.Add(Me.lblP1_14)
        Me.lblP1_14.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP1_14.AutoSize = True
        Me.lblP1_14.Location = New System.Drawing.Point(110, 296)
        Me.lblP1_14.Name = "lblP1_14"
        Me.lblP1_14.Size = New System.Drawing.Size(264, 16)
        Me.lblP1_14.Text = "食事中の見守り"
        '
        'chk摂取介助1_提供
        '
        Me.Controls.Add(Me.chk摂取介助1_提供)
        Me.chk摂取介助1_提供.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk摂取介助1_提供.Location = New System.Drawing.Point(382, 297)
        Me.chk摂取介助1_提供.Name = "chk摂取介助1_提供"
        Me.chk摂取介助1_提供.Size = New System.Drawing.Size(15, 14)
        Me.chk摂取介助1_提供.Tag = "摂取介助1_提供,varchar"
        Me.chk摂取介助1_提供.Text = ""
        '
        'chk摂取介助1_家族
        '
        Me.Controls.Add(Me.chk摂取介助1_家族)
        Me.chk摂取介助1_家族.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk摂取介助1_家族.Location = New System.Drawing.Point(432, 297)
        Me.chk摂取介助1_家族.Name = "chk摂取介助1_家族"
        Me.chk摂取介助1_家族.Size = New System.Drawing.Size(15, 14)
        Me.chk摂取介助1_家族.Tag = "摂取介助1_家族,varchar"
        Me.chk摂取介助1_家族.Text = ""
        '
        'chk摂取介助1_予定
        '
        Me.Controls.Add(Me.chk摂取介助1_予定)
        Me.chk摂取介助1_予定.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk摂取介助1_予定.Location = New System.Drawing.Point(482, 297)
        Me.chk摂取介助1_予定.Name = "chk摂取介助1_予定"
        Me.chk摂取介助1_予定.Size = New System.Drawing.Size(15, 14)
        Me.chk摂取介助1_予定.Tag = "摂取介助1_予定,varchar"
        Me.chk摂取介助1_予定.Text = ""
        '
        'lblP1_15
        '
        Me.Controls.Add(Me.lblP1_15)
        Me.lblP1_15.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP1_15.AutoSize = True
        Me.lblP1_15.Location = New System.Drawing.Point(110, 316)
        Me.lblP1_15.Name = "lblP1_15"
        Me.lblP1_15.Size = New System.Drawing.Size(264, 16)
        Me.lblP1_15.Text = "食事介助(切る、すりつぶす等)"
        '
        'chk摂取介助2_提供
        '
        Me.Controls.Add(Me.chk摂取介助2_提供)
        Me.chk摂取介助2_提供.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk摂取介助2_提供.Location = New System.Drawing.Point(382, 317)
        Me.chk摂取介助2_提供.Name = "chk摂取介助2_提供"
        Me.chk摂取介助2_提供.Size = New System.Drawing.Size(15, 14)
        Me.chk摂取介助2_提供.Tag = "摂取介助2_提供,varchar"
        Me.chk摂取介助2_提供.Text = ""
        '
        'chk摂取介助2_家族
        '
        Me.Controls.Add(Me.chk摂取介助2_家族)
        Me.chk摂取介助2_家族.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk摂取介助2_家族.Location = New System.Drawing.Point(432, 317)
        Me.chk摂取介助2_家族.Name = "chk摂取介助2_家族"
        Me.chk摂取介助2_家族.Size = New System.Drawing.Size(15, 14)
        Me.chk摂取介助2_家族.Tag = "摂取介助2_家族,varchar"
        Me.chk摂取介助2_家族.Text = ""
        '
        'chk摂取介助2_予定
        '
        Me.Controls.Add(Me.chk摂取介助2_予定)
        Me.chk摂取介助2_予定.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk摂取介助2_予定.Location = New System.Drawing.Point(482, 317)
        Me.chk摂取介助2_予定.Name = "chk摂取介助2_予定"
        Me.chk摂取介助2_予定.Size = New System.Drawing.Size(15, 14)
        Me.chk摂取介助2_予定.Tag = "摂取介助2_予定,varchar"
        Me.chk摂取介助2_予定.Text = ""
        '
        'lblP1_16
        '
        Me.Controls.Add(Me.lblP1_16)
        Me.lblP1_16.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP1_16.AutoSize = True
        Me.lblP1_16.Location = New System.Drawing.Point(110, 336)
        Me.lblP1_16.Name = "lblP1_16"
        Me.lblP1_16.Size = New System.Drawing.Size(264, 16)
        Me.lblP1_16.Text = "食事摂取介助"
        '
        'chk摂取介助3_提供
        '
        Me.Controls.Add(Me.chk摂取介助3_提供)
        Me.chk摂取介助3_提供.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk摂取介助3_提供.Location = New System.Drawing.Point(382, 337)
        Me.chk摂取介助3_提供.Name = "chk摂取介助3_提供"
        Me.chk摂取介助3_提供.Size = New System.Drawing.Size(15, 14)
        Me.chk摂取介助3_提供.Tag = "摂取介助3_提供,varchar"
        Me.chk摂取介助3_提供.Text = ""
        '
        'chk摂取介助3_家族
        '
        Me.Controls.Add(Me.chk摂取介助3_家族)
        Me.chk摂取介助3_家族.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk摂取介助3_家族.Location = New System.Drawing.Point(432, 337)
        Me.chk摂取介助3_家族.Name = "chk摂取介助3_家族"
        Me.chk摂取介助3_家族.Size = New System.Drawing.Size(15, 14)
        Me.chk摂取介助3_家族.Tag = "摂取介助3_家族,varchar"
        Me.chk摂取介助3_家族.Text = ""
        '
        'chk摂取介助3_予定
        '
        Me.Controls.Add(Me.chk摂取介助3_予定)
        Me.chk摂取介助3_予定.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk摂取介助3_予定.Location = New System.Drawing.Point(482, 337)
        Me.chk摂取介助3_予定.Name = "chk摂取介助3_予定"
        Me.chk摂取介助3_予定.Size = New System.Drawing.Size(15, 14)
        Me.chk摂取介助3_予定.Tag = "摂取介助3_予定,varchar"
        Me.chk摂取介助3_予定.Text = ""
        '
        'lblP1_17
        '
        Me.Controls.Add(Me.lblP1_17)
        Me.lblP1_17.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP1_17.AutoSize = True
        Me.lblP1_17.Location = New System.Drawing.Point(110, 356)
        Me.lblP1_17.Name = "lblP1_17"
        Me.lblP1_17.Size = New System.Drawing.Size(264, 16)
        Me.lblP1_17.Text = "食事摂取・水分量のチェック"
        '
        'chk摂取介助4_提供
        '
        Me.Controls.Add(Me.chk摂取介助4_提供)
        Me.chk摂取介助4_提供.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk摂取介助4_提供.Location = New System.Drawing.Point(382, 357)
        Me.chk摂取介助4_提供.Name = "chk摂取介助4_提供"
        Me.chk摂取介助4_提供.Size = New System.Drawing.Size(15, 14)
        Me.chk摂取介助4_提供.Tag = "摂取介助4_提供,varchar"
        Me.chk摂取介助4_提供.Text = ""
        '
        'chk摂取介助4_家族
        '
        Me.Controls.Add(Me.chk摂取介助4_家族)
        Me.chk摂取介助4_家族.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk摂取介助4_家族.Location = New System.Drawing.Point(432, 357)
        Me.chk摂取介助4_家族.Name = "chk摂取介助4_家族"
        Me.chk摂取介助4_家族.Size = New System.Drawing.Size(15, 14)
        Me.chk摂取介助4_家族.Tag = "摂取介助4_家族,varchar"
        Me.chk摂取介助4_家族.Text = ""
        '
        'chk摂取介助4_予定
        '
        Me.Controls.Add(Me.chk摂取介助4_予定)
        Me.chk摂取介助4_予定.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk摂取介助4_予定.Location = New System.Drawing.Point(482, 357)
        Me.chk摂取介助4_予定.Name = "chk摂取介助4_予定"
        Me.chk摂取介助4_予定.Size = New System.Drawing.Size(15, 14)
        Me.chk摂取介助4_予定.Tag = "摂取介助4_予定,varchar"
        Me.chk摂取介助4_予定.Text = ""
        '
        'lblP1_18
        '
        Me.Controls.Add(Me.lblP1_18)
        Me.lblP1_18.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP1_18.AutoSize = True
        Me.lblP1_18.Location = New System.Drawing.Point(110, 376)
        Me.lblP1_18.Name = "lblP1_18"
        Me.lblP1_18.Size = New System.Drawing.Size(264, 16)
        Me.lblP1_18.Text = "おやつ中の見守り"
        '
        'chk摂取介助5_提供
        '
        Me.Controls.Add(Me.chk摂取介助5_提供)
        Me.chk摂取介助5_提供.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk摂取介助5_提供.Location = New System.Drawing.Point(382, 377)
        Me.chk摂取介助5_提供.Name = "chk摂取介助5_提供"
        Me.chk摂取介助5_提供.Size = New System.Drawing.Size(15, 14)
        Me.chk摂取介助5_提供.Tag = "摂取介助5_提供,varchar"
        Me.chk摂取介助5_提供.Text = ""
        '
        'chk摂取介助5_家族
        '
        Me.Controls.Add(Me.chk摂取介助5_家族)
        Me.chk摂取介助5_家族.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk摂取介助5_家族.Location = New System.Drawing.Point(432, 377)
        Me.chk摂取介助5_家族.Name = "chk摂取介助5_家族"
        Me.chk摂取介助5_家族.Size = New System.Drawing.Size(15, 14)
        Me.chk摂取介助5_家族.Tag = "摂取介助5_家族,varchar"
        Me.chk摂取介助5_家族.Text = ""
        '
        'chk摂取介助5_予定
        '
        Me.Controls.Add(Me.chk摂取介助5_予定)
        Me.chk摂取介助5_予定.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk摂取介助5_予定.Location = New System.Drawing.Point(482, 377)
        Me.chk摂取介助5_予定.Name = "chk摂取介助5_予定"
        Me.chk摂取介助5_予定.Size = New System.Drawing.Size(15, 14)
        Me.chk摂取介助5_予定.Tag = "摂取介助5_予定,varchar"
        Me.chk摂取介助5_予定.Text = ""
        '
        'lblP1_19
        '
        Me.Controls.Add(Me.lblP1_19)
        Me.lblP1_19.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP1_19.AutoSize = True
        Me.lblP1_19.Location = New System.Drawing.Point(110, 396)
        Me.lblP1_19.Name = "lblP1_19"
        Me.lblP1_19.Size = New System.Drawing.Size(264, 16)
        Me.lblP1_19.Text = "おやつ介助(切る、すりつぶす等)"
        '
        'chk摂取介助6_提供
        '
        Me.Controls.Add(Me.chk摂取介助6_提供)
        Me.chk摂取介助6_提供.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk摂取介助6_提供.Location = New System.Drawing.Point(382, 397)
        Me.chk摂取介助6_提供.Name = "chk摂取介助6_提供"
        Me.chk摂取介助6_提供.Size = New System.Drawing.Size(15, 14)
        Me.chk摂取介助6_提供.Tag = "摂取介助6_提供,varchar"
        Me.chk摂取介助6_提供.Text = ""
        '
        'chk摂取介助6_家族
        '
        Me.Controls.Add(Me.chk摂取介助6_家族)
        Me.chk摂取介助6_家族.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk摂取介助6_家族.Location = New System.Drawing.Point(432, 397)
        Me.chk摂取介助6_家族.Name = "chk摂取介助6_家族"
        Me.chk摂取介助6_家族.Size = New System.Drawing.Size(15, 14)
        Me.chk摂取介助6_家族.Tag = "摂取介助6_家族,varchar"
        Me.chk摂取介助6_家族.Text = ""
        '
        'chk摂取介助6_予定
        '
        Me.Controls.Add(Me.chk摂取介助6_予定)
        Me.chk摂取介助6_予定.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk摂取介助6_予定.Location = New System.Drawing.Point(482, 397)
        Me.chk摂取介助6_予定.Name = "chk摂取介助6_予定"
        Me.chk摂取介助6_予定.Size = New System.Drawing.Size(15, 14)
        Me.chk摂取介助6_予定.Tag = "摂取介助6_予定,varchar"
        Me.chk摂取介助6_予定.Text = ""
        '
        'lblP1_20
        '
        Me.Controls.Add(Me.lblP1_20)
        Me.lblP1_20.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP1_20.AutoSize = True
        Me.lblP1_20.Location = New System.Drawing.Point(110, 416)
        Me.lblP1_20.Name = "lblP1_20"
        Me.lblP1_20.Size = New System.Drawing.Size(264, 16)
        Me.lblP1_20.Text = "おやつ摂取介助"
        '
        'chk摂取介助7_提供
        '
        Me.Controls.Add(Me.chk摂取介助7_提供)
        Me.chk摂取介助7_提供.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk摂取介助7_提供.Location = New System.Drawing.Point(382, 417)
        Me.chk摂取介助7_提供.Name = "chk摂取介助7_提供"
        Me.chk摂取介助7_提供.Size = New System.Drawing.Size(15, 14)
        Me.chk摂取介助7_提供.Tag = "摂取介助7_提供,varchar"
        Me.chk摂取介助7_提供.Text = ""
        '
        'chk摂取介助7_家族
        '
        Me.Controls.Add(Me.chk摂取介助7_家族)
        Me.chk摂取介助7_家族.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk摂取介助7_家族.Location = New System.Drawing.Point(432, 417)
        Me.chk摂取介助7_家族.Name = "chk摂取介助7_家族"
        Me.chk摂取介助7_家族.Size = New System.Drawing.Size(15, 14)
        Me.chk摂取介助7_家族.Tag = "摂取介助7_家族,varchar"
        Me.chk摂取介助7_家族.Text = ""
        '
        'chk摂取介助7_予定
        '
        Me.Controls.Add(Me.chk摂取介助7_予定)
        Me.chk摂取介助7_予定.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk摂取介助7_予定.Location = New System.Drawing.Point(482, 417)
        Me.chk摂取介助7_予定.Name = "chk摂取介助7_予定"
        Me.chk摂取介助7_予定.Size = New System.Drawing.Size(15, 14)
        Me.chk摂取介助7_予定.Tag = "摂取介助7_予定,varchar"
        Me.chk摂取介助7_予定.Text = ""
        '
        'lblP1_21
        '
        Me.Controls.Add(Me.lblP1_21)
        Me.lblP1_21.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP1_21.AutoSize = True
        Me.lblP1_21.Location = New System.Drawing.Point(110, 436)
        Me.lblP1_21.Name = "lblP1_21"
        Me.lblP1_21.Size = New System.Drawing.Size(264, 16)
        Me.lblP1_21.Text = "飲み物摂取介助"
        '
        'chk摂取介助8_提供
        '
        Me.Controls.Add(Me.chk摂取介助8_提供)
        Me.chk摂取介助8_提供.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk摂取介助8_提供.Location = New System.Drawing.Point(382, 437)
        Me.chk摂取介助8_提供.Name = "chk摂取介助8_提供"
        Me.chk摂取介助8_提供.Size = New System.Drawing.Size(15, 14)
        Me.chk摂取介助8_提供.Tag = "摂取介助8_提供,varchar"
        Me.chk摂取介助8_提供.Text = ""
        '
        'chk摂取介助8_家族
        '
        Me.Controls.Add(Me.chk摂取介助8_家族)
        Me.chk摂取介助8_家族.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk摂取介助8_家族.Location = New System.Drawing.Point(432, 437)
        Me.chk摂取介助8_家族.Name = "chk摂取介助8_家族"
        Me.chk摂取介助8_家族.Size = New System.Drawing.Size(15, 14)
        Me.chk摂取介助8_家族.Tag = "摂取介助8_家族,varchar"
        Me.chk摂取介助8_家族.Text = ""
        '
        'chk摂取介助8_予定
        '
        Me.Controls.Add(Me.chk摂取介助8_予定)
        Me.chk摂取介助8_予定.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk摂取介助8_予定.Location = New System.Drawing.Point(482, 437)
        Me.chk摂取介助8_予定.Name = "chk摂取介助8_予定"
        Me.chk摂取介助8_予定.Size = New System.Drawing.Size(15, 14)
        Me.chk摂取介助8_予定.Tag = "摂取介助8_予定,varchar"
        Me.chk摂取介助8_予定.Text = ""
        '
        'lblP1_22
        '
        Me.Controls.Add(Me.lblP1_22)
        Me.lblP1_22.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP1_22.AutoSize = True
        Me.lblP1_22.Location = New System.Drawing.Point(10, 456)
        Me.lblP1_22.Name = "lblP1_22"
        Me.lblP1_22.Size = New System.Drawing.Size(96, 16)
        Me.lblP1_22.Text = "経口流動食"
        '
        'lblP1_23
        '
        Me.Controls.Add(Me.lblP1_23)
        Me.lblP1_23.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP1_23.AutoSize = True
        Me.lblP1_23.Location = New System.Drawing.Point(110, 456)
        Me.lblP1_23.Name = "lblP1_23"
        Me.lblP1_23.Size = New System.Drawing.Size(264, 16)
        Me.lblP1_23.Text = "経口流動食の準備"
        '
        'chk経口流動食1_提供
        '
        Me.Controls.Add(Me.chk経口流動食1_提供)
        Me.chk経口流動食1_提供.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk経口流動食1_提供.Location = New System.Drawing.Point(382, 457)
        Me.chk経口流動食1_提供.Name = "chk経口流動食1_提供"
        Me.chk経口流動食1_提供.Size = New System.Drawing.Size(15, 14)
        Me.chk経口流動食1_提供.Tag = "経口流動食1_提供,varchar"
        Me.chk経口流動食1_提供.Text = ""
        '
        'chk経口流動食1_家族
        '
        Me.Controls.Add(Me.chk経口流動食1_家族)
        Me.chk経口流動食1_家族.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk経口流動食1_家族.Location = New System.Drawing.Point(432, 457)
        Me.chk経口流動食1_家族.Name = "chk経口流動食1_家族"
        Me.chk経口流動食1_家族.Size = New System.Drawing.Size(15, 14)
        Me.chk経口流動食1_家族.Tag = "経口流動食1_家族,varchar"
        Me.chk経口流動食1_家族.Text = ""
        '
        'chk経口流動食1_予定
        '
        Me.Controls.Add(Me.chk経口流動食1_予定)
        Me.chk経口流動食1_予定.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk経口流動食1_予定.Location = New System.Drawing.Point(482, 457)
        Me.chk経口流動食1_予定.Name = "chk経口流動食1_予定"
        Me.chk経口流動食1_予定.Size = New System.Drawing.Size(15, 14)
        Me.chk経口流動食1_予定.Tag = "経口流動食1_予定,varchar"
        Me.chk経口流動食1_予定.Text = ""
        '
        'lblP1_24
        '
        Me.Controls.Add(Me.lblP1_24)
        Me.lblP1_24.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP1_24.AutoSize = True
        Me.lblP1_24.Location = New System.Drawing.Point(110, 476)
        Me.lblP1_24.Name = "lblP1_24"
        Me.lblP1_24.Size = New System.Drawing.Size(264, 16)
        Me.lblP1_24.Text = "経口流動食の実施"
        '
        'chk経口流動食2_提供
        '
        Me.Controls.Add(Me.chk経口流動食2_提供)
        Me.chk経口流動食2_提供.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk経口流動食2_提供.Location = New System.Drawing.Point(382, 477)
        Me.chk経口流動食2_提供.Name = "chk経口流動食2_提供"
        Me.chk経口流動食2_提供.Size = New System.Drawing.Size(15, 14)
        Me.chk経口流動食2_提供.Tag = "経口流動食2_提供,varchar"
        Me.chk経口流動食2_提供.Text = ""
        '
        'chk経口流動食2_家族
        '
        Me.Controls.Add(Me.chk経口流動食2_家族)
        Me.chk経口流動食2_家族.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk経口流動食2_家族.Location = New System.Drawing.Point(432, 477)
        Me.chk経口流動食2_家族.Name = "chk経口流動食2_家族"
        Me.chk経口流動食2_家族.Size = New System.Drawing.Size(15, 14)
        Me.chk経口流動食2_家族.Tag = "経口流動食2_家族,varchar"
        Me.chk経口流動食2_家族.Text = ""
        '
        'chk経口流動食2_予定
        '
        Me.Controls.Add(Me.chk経口流動食2_予定)
        Me.chk経口流動食2_予定.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk経口流動食2_予定.Location = New System.Drawing.Point(482, 477)
        Me.chk経口流動食2_予定.Name = "chk経口流動食2_予定"
        Me.chk経口流動食2_予定.Size = New System.Drawing.Size(15, 14)
        Me.chk経口流動食2_予定.Tag = "経口流動食2_予定,varchar"
        Me.chk経口流動食2_予定.Text = ""
        '
        'lblP1_25
        '
        Me.Controls.Add(Me.lblP1_25)
        Me.lblP1_25.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP1_25.AutoSize = True
        Me.lblP1_25.Location = New System.Drawing.Point(110, 496)
        Me.lblP1_25.Name = "lblP1_25"
        Me.lblP1_25.Size = New System.Drawing.Size(264, 16)
        Me.lblP1_25.Text = "経口流動食の後始末"
        '
        'chk経口流動食3_提供
        '
        Me.Controls.Add(Me.chk経口流動食3_提供)
        Me.chk経口流動食3_提供.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk経口流動食3_提供.Location = New System.Drawing.Point(382, 497)
        Me.chk経口流動食3_提供.Name = "chk経口流動食3_提供"
        Me.chk経口流動食3_提供.Size = New System.Drawing.Size(15, 14)
        Me.chk経口流動食3_提供.Tag = "経口流動食3_提供,varchar"
        Me.chk経口流動食3_提供.Text = ""
        '
        'chk経口流動食3_家族
        '
        Me.Controls.Add(Me.chk経口流動食3_家族)
        Me.chk経口流動食3_家族.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk経口流動食3_家族.Location = New System.Drawing.Point(432, 497)
        Me.chk経口流動食3_家族.Name = "chk経口流動食3_家族"
        Me.chk経口流動食3_家族.Size = New System.Drawing.Size(15, 14)
        Me.chk経口流動食3_家族.Tag = "経口流動食3_家族,varchar"
        Me.chk経口流動食3_家族.Text = ""
        '
        'chk経口流動食3_予定
        '
        Me.Controls.Add(Me.chk経口流動食3_予定)
        Me.chk経口流動食3_予定.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk経口流動食3_予定.Location = New System.Drawing.Point(482, 497)
        Me.chk経口流動食3_予定.Name = "chk経口流動食3_予定"
        Me.chk経口流動食3_予定.Size = New System.Drawing.Size(15, 14)
        Me.chk経口流動食3_予定.Tag = "経口流動食3_予定,varchar"
        Me.chk経口流動食3_予定.Text = ""
        '
        'lblP1_26
        '
        Me.Controls.Add(Me.lblP1_26)
        Me.lblP1_26.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP1_26.AutoSize = True
        Me.lblP1_26.Location = New System.Drawing.Point(10, 516)
        Me.lblP1_26.Name = "lblP1_26"
        Me.lblP1_26.Size = New System.Drawing.Size(96, 16)
        Me.lblP1_26.Text = "経管栄養"
        '
        'lblP1_27
        '
        Me.Controls.Add(Me.lblP1_27)
        Me.lblP1_27.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP1_27.AutoSize = True
        Me.lblP1_27.Location = New System.Drawing.Point(110, 516)
        Me.lblP1_27.Name = "lblP1_27"
        Me.lblP1_27.Size = New System.Drawing.Size(264, 16)
        Me.lblP1_27.Text = "経管栄養(経鼻、胃瘻)"
        '
        'chk経管栄養1_提供
        '
        Me.Controls.Add(Me.chk経管栄養1_提供)
        Me.chk経管栄養1_提供.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk経管栄養1_提供.Location = New System.Drawing.Point(382, 517)
        Me.chk経管栄養1_提供.Name = "chk経管栄養1_提供"
        Me.chk経管栄養1_提供.Size = New System.Drawing.Size(15, 14)
        Me.chk経管栄養1_提供.Tag = "経管栄養1_提供,varchar"
        Me.chk経管栄養1_提供.Text = ""
        '
        'chk経管栄養1_家族
        '
        Me.Controls.Add(Me.chk経管栄養1_家族)
        Me.chk経管栄養1_家族.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk経管栄養1_家族.Location = New System.Drawing.Point(432, 517)
        Me.chk経管栄養1_家族.Name = "chk経管栄養1_家族"
        Me.chk経管栄養1_家族.Size = New System.Drawing.Size(15, 14)
        Me.chk経管栄養1_家族.Tag = "経管栄養1_家族,varchar"
        Me.chk経管栄養1_家族.Text = ""
        '
        'chk経管栄養1_予定
        '
        Me.Controls.Add(Me.chk経管栄養1_予定)
        Me.chk経管栄養1_予定.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk経管栄養1_予定.Location = New System.Drawing.Point(482, 517)
        Me.chk経管栄養1_予定.Name = "chk経管栄養1_予定"
        Me.chk経管栄養1_予定.Size = New System.Drawing.Size(15, 14)
        Me.chk経管栄養1_予定.Tag = "経管栄養1_予定,varchar"
        Me.chk経管栄養1_予定.Text = ""
        '
        'lblP1_28
        '
        Me.Controls.Add(Me.lblP1_28)
        Me.lblP1_28.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP1_28.AutoSize = True
        Me.lblP1_28.Location = New System.Drawing.Point(110, 536)
        Me.lblP1_28.Name = "lblP1_28"
        Me.lblP1_28.Size = New System.Drawing.Size(264, 16)
        Me.lblP1_28.Text = "経管栄養の実施"
        '
        'chk経管栄養2_提供
        '
        Me.Controls.Add(Me.chk経管栄養2_提供)
        Me.chk経管栄養2_提供.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk経管栄養2_提供.Location = New System.Drawing.Point(382, 537)
        Me.chk経管栄養2_提供.Name = "chk経管栄養2_提供"
        Me.chk経管栄養2_提供.Size = New System.Drawing.Size(15, 14)
        Me.chk経管栄養2_提供.Tag = "経管栄養2_提供,varchar"
        Me.chk経管栄養2_提供.Text = ""
        '
        'chk経管栄養2_家族
        '
        Me.Controls.Add(Me.chk経管栄養2_家族)
        Me.chk経管栄養2_家族.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk経管栄養2_家族.Location = New System.Drawing.Point(432, 537)
        Me.chk経管栄養2_家族.Name = "chk経管栄養2_家族"
        Me.chk経管栄養2_家族.Size = New System.Drawing.Size(15, 14)
        Me.chk経管栄養2_家族.Tag = "経管栄養2_家族,varchar"
        Me.chk経管栄養2_家族.Text = ""
        '
        'chk経管栄養2_予定
        '
        Me.Controls.Add(Me.chk経管栄養2_予定)
        Me.chk経管栄養2_予定.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk経管栄養2_予定.Location = New System.Drawing.Point(482, 537)
        Me.chk経管栄養2_予定.Name = "chk経管栄養2_予定"
        Me.chk経管栄養2_予定.Size = New System.Drawing.Size(15, 14)
        Me.chk経管栄養2_予定.Tag = "経管栄養2_予定,varchar"
        Me.chk経管栄養2_予定.Text = ""
        '
        'lblP1_29
        '
        Me.Controls.Add(Me.lblP1_29)
        Me.lblP1_29.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP1_29.AutoSize = True
        Me.lblP1_29.Location = New System.Drawing.Point(110, 556)
        Me.lblP1_29.Name = "lblP1_29"
        Me.lblP1_29.Size = New System.Drawing.Size(264, 16)
        Me.lblP1_29.Text = "経管栄養の後始末"
        '
        'chk経管栄養3_提供
        '
        Me.Controls.Add(Me.chk経管栄養3_提供)
        Me.chk経管栄養3_提供.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk経管栄養3_提供.Location = New System.Drawing.Point(382, 557)
        Me.chk経管栄養3_提供.Name = "chk経管栄養3_提供"
        Me.chk経管栄養3_提供.Size = New System.Drawing.Size(15, 14)
        Me.chk経管栄養3_提供.Tag = "経管栄養3_提供,varchar"
        Me.chk経管栄養3_提供.Text = ""
        '
        'chk経管栄養3_家族
        '
        Me.Controls.Add(Me.chk経管栄養3_家族)
        Me.chk経管栄養3_家族.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk経管栄養3_家族.Location = New System.Drawing.Point(432, 557)
        Me.chk経管栄養3_家族.Name = "chk経管栄養3_家族"
        Me.chk経管栄養3_家族.Size = New System.Drawing.Size(15, 14)
        Me.chk経管栄養3_家族.Tag = "経管栄養3_家族,varchar"
        Me.chk経管栄養3_家族.Text = ""
        '
        'chk経管栄養3_予定
        '
        Me.Controls.Add(Me.chk経管栄養3_予定)
        Me.chk経管栄養3_予定.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk経管栄養3_予定.Location = New System.Drawing.Point(482, 557)
        Me.chk経管栄養3_予定.Name = "chk経管栄養3_予定"
        Me.chk経管栄養3_予定.Size = New System.Drawing.Size(15, 14)
        Me.chk経管栄養3_予定.Tag = "経管栄養3_予定,varchar"
        Me.chk経管栄養3_予定.Text = ""
        '
        'lblP1_30
        '
        Me.Controls.Add(Me.lblP1_30)
        Me.lblP1_30.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP1_30.AutoSize = True
        Me.lblP1_30.Location = New System.Drawing.Point(110, 576)
        Me.lblP1_30.Name = "lblP1_30"
        Me.lblP1_30.Size = New System.Drawing.Size(264, 16)
        Me.lblP1_30.Text = "チューブの交換"
        '
        'chk経管栄養4_提供
        '
        Me.Controls.Add(Me.chk経管栄養4_提供)
        Me.chk経管栄養4_提供.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk経管栄養4_提供.Location = New System.Drawing.Point(382, 577)
        Me.chk経管栄養4_提供.Name = "chk経管栄養4_提供"
        Me.chk経管栄養4_提供.Size = New System.Drawing.Size(15, 14)
        Me.chk経管栄養4_提供.Tag = "経管栄養4_提供,varchar"
        Me.chk経管栄養4_提供.Text = ""
        '
        'chk経管栄養4_家族
        '
        Me.Controls.Add(Me.chk経管栄養4_家族)
        Me.chk経管栄養4_家族.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk経管栄養4_家族.Location = New System.Drawing.Point(432, 577)
        Me.chk経管栄養4_家族.Name = "chk経管栄養4_家族"
        Me.chk経管栄養4_家族.Size = New System.Drawing.Size(15, 14)
        Me.chk経管栄養4_家族.Tag = "経管栄養4_家族,varchar"
        Me.chk経管栄養4_家族.Text = ""
        '
        'chk経管栄養4_予定
        '
        Me.Controls.Add(Me.chk経管栄養4_予定)
        Me.chk経管栄養4_予定.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk経管栄養4_予定.Location = New System.Drawing.Point(482, 577)
        Me.chk経管栄養4_予定.Name = "chk経管栄養4_予定"
        Me.chk経管栄養4_予定.Size = New System.Drawing.Size(15, 14)
        Me.chk経管栄養4_予定.Tag = "経管栄養4_予定,varchar"
        Me.chk経管栄養4_予定.Text = ""
        '
        'lblP1_31
        '
        Me.Controls.Add(Me.lblP1_31)
        Me.lblP1_31.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP1_31.AutoSize = True
        Me.lblP1_31.Location = New System.Drawing.Point(110, 596)
        Me.lblP1_31.Name = "lblP1_31"
        Me.lblP1_31.Size = New System.Drawing.Size(264, 16)
        Me.lblP1_31.Text = "チューブの観察"
        '
        'chk経管栄養5_提供
        '
        Me.Controls.Add(Me.chk経管栄養5_提供)
        Me.chk経管栄養5_提供.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk経管栄養5_提供.Location = New System.Drawing.Point(382, 597)
        Me.chk経管栄養5_提供.Name = "chk経管栄養5_提供"
        Me.chk経管栄養5_提供.Size = New System.Drawing.Size(15, 14)
        Me.chk経管栄養5_提供.Tag = "経管栄養5_提供,varchar"
        Me.chk経管栄養5_提供.Text = ""
        '
        'chk経管栄養5_家族
        '
        Me.Controls.Add(Me.chk経管栄養5_家族)
        Me.chk経管栄養5_家族.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk経管栄養5_家族.Location = New System.Drawing.Point(432, 597)
        Me.chk経管栄養5_家族.Name = "chk経管栄養5_家族"
        Me.chk経管栄養5_家族.Size = New System.Drawing.Size(15, 14)
        Me.chk経管栄養5_家族.Tag = "経管栄養5_家族,varchar"
        Me.chk経管栄養5_家族.Text = ""
        '
        'chk経管栄養5_予定
        '
        Me.Controls.Add(Me.chk経管栄養5_予定)
        Me.chk経管栄養5_予定.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk経管栄養5_予定.Location = New System.Drawing.Point(482, 597)
        Me.chk経管栄養5_予定.Name = "chk経管栄養5_予定"
        Me.chk経管栄養5_予定.Size = New System.Drawing.Size(15, 14)
        Me.chk経管栄養5_予定.Tag = "経管栄養5_予定,varchar"
        Me.chk経管栄養5_予定.Text = ""
        '
        'lblP1_32
        '
        Me.Controls.Add(Me.lblP1_32)
        Me.lblP1_32.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP1_32.AutoSize = True
        Me.lblP1_32.Location = New System.Drawing.Point(10, 616)
        Me.lblP1_32.Name = "lblP1_32"
        Me.lblP1_32.Size = New System.Drawing.Size(96, 16)
        Me.lblP1_32.Text = "輸液"
        '
        'lblP1_33
        '
        Me.Controls.Add(Me.lblP1_33)
        Me.lblP1_33.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP1_33.AutoSize = True
        Me.lblP1_33.Location = New System.Drawing.Point(110, 616)
        Me.lblP1_33.Name = "lblP1_33"
        Me.lblP1_33.Size = New System.Drawing.Size(264, 16)
        Me.lblP1_33.Text = "点滴・ＩＶＨ・輸血の準備"
        '
        'chk輸液輸血1_提供
        '
        Me.Controls.Add(Me.chk輸液輸血1_提供)
        Me.chk輸液輸血1_提供.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk輸液輸血1_提供.Location = New System.Drawing.Point(382, 617)
        Me.chk輸液輸血1_提供.Name = "chk輸液輸血1_提供"
        Me.chk輸液輸血1_提供.Size = New System.Drawing.Size(15, 14)
        Me.chk輸液輸血1_提供.Tag = "輸液輸血1_提供,varchar"
        Me.chk輸液輸血1_提供.Text = ""
        '
        'chk輸液輸血1_家族
        '
        Me.Controls.Add(Me.chk輸液輸血1_家族)
        Me.chk輸液輸血1_家族.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk輸液輸血1_家族.Location = New System.Drawing.Point(432, 617)
        Me.chk輸液輸血1_家族.Name = "chk輸液輸血1_家族"
        Me.chk輸液輸血1_家族.Size = New System.Drawing.Size(15, 14)
        Me.chk輸液輸血1_家族.Tag = "輸液輸血1_家族,varchar"
        Me.chk輸液輸血1_家族.Text = ""
        '
        'chk輸液輸血1_予定
        '
        Me.Controls.Add(Me.chk輸液輸血1_予定)
        Me.chk輸液輸血1_予定.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk輸液輸血1_予定.Location = New System.Drawing.Point(482, 617)
        Me.chk輸液輸血1_予定.Name = "chk輸液輸血1_予定"
        Me.chk輸液輸血1_予定.Size = New System.Drawing.Size(15, 14)
        Me.chk輸液輸血1_予定.Tag = "輸液輸血1_予定,varchar"
        Me.chk輸液輸血1_予定.Text = ""
        '
        'lblP1_34
        '
        Me.Controls.Add(Me.lblP1_34)
        Me.lblP1_34.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP1_34.AutoSize = True
        Me.lblP1_34.Location = New System.Drawing.Point(110, 636)
        Me.lblP1_34.Name = "lblP1_34"
        Me.lblP1_34.Size = New System.Drawing.Size(264, 16)
        Me.lblP1_34.Text = "点滴・ＩＶＨ・輸血の実施"
        '
        'chk輸液輸血2_提供
        '
        Me.Controls.Add(Me.chk輸液輸血2_提供)
        Me.chk輸液輸血2_提供.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk輸液輸血2_提供.Location = New System.Drawing.Point(382, 637)
        Me.chk輸液輸血2_提供.Name = "chk輸液輸血2_提供"
        Me.chk輸液輸血2_提供.Size = New System.Drawing.Size(15, 14)
        Me.chk輸液輸血2_提供.Tag = "輸液輸血2_提供,varchar"
        Me.chk輸液輸血2_提供.Text = ""
        '
        'chk輸液輸血2_家族
        '
        Me.Controls.Add(Me.chk輸液輸血2_家族)
        Me.chk輸液輸血2_家族.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk輸液輸血2_家族.Location = New System.Drawing.Point(432, 637)
        Me.chk輸液輸血2_家族.Name = "chk輸液輸血2_家族"
        Me.chk輸液輸血2_家族.Size = New System.Drawing.Size(15, 14)
        Me.chk輸液輸血2_家族.Tag = "輸液輸血2_家族,varchar"
        Me.chk輸液輸血2_家族.Text = ""
        '
        'chk輸液輸血2_予定
        '
        Me.Controls.Add(Me.chk輸液輸血2_予定)
        Me.chk輸液輸血2_予定.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk輸液輸血2_予定.Location = New System.Drawing.Point(482, 637)
        Me.chk輸液輸血2_予定.Name = "chk輸液輸血2_予定"
        Me.chk輸液輸血2_予定.Size = New System.Drawing.Size(15, 14)
        Me.chk輸液輸血2_予定.Tag = "輸液輸血2_予定,varchar"
        Me.chk輸液輸血2_予定.Text = ""
        '
        'lblP1_35
        '
        Me.Controls.Add(Me.lblP1_35)
        Me.lblP1_35.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP1_35.AutoSize = True
        Me.lblP1_35.Location = New System.Drawing.Point(110, 656)
        Me.lblP1_35.Name = "lblP1_35"
        Me.lblP1_35.Size = New System.Drawing.Size(264, 16)
        Me.lblP1_35.Text = "点滴・ＩＶＨ・輸血の後始末"
        '
        'chk輸液輸血3_提供
        '
        Me.Controls.Add(Me.chk輸液輸血3_提供)
        Me.chk輸液輸血3_提供.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk輸液輸血3_提供.Location = New System.Drawing.Point(382, 657)
        Me.chk輸液輸血3_提供.Name = "chk輸液輸血3_提供"
        Me.chk輸液輸血3_提供.Size = New System.Drawing.Size(15, 14)
        Me.chk輸液輸血3_提供.Tag = "輸液輸血3_提供,varchar"
        Me.chk輸液輸血3_提供.Text = ""
        '
        'chk輸液輸血3_家族
        '
        Me.Controls.Add(Me.chk輸液輸血3_家族)
        Me.chk輸液輸血3_家族.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk輸液輸血3_家族.Location = New System.Drawing.Point(432, 657)
        Me.chk輸液輸血3_家族.Name = "chk輸液輸血3_家族"
        Me.chk輸液輸血3_家族.Size = New System.Drawing.Size(15, 14)
        Me.chk輸液輸血3_家族.Tag = "輸液輸血3_家族,varchar"
        Me.chk輸液輸血3_家族.Text = ""
        '
        'chk輸液輸血3_予定
        '
        Me.Controls.Add(Me.chk輸液輸血3_予定)
        Me.chk輸液輸血3_予定.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk輸液輸血3_予定.Location = New System.Drawing.Point(482, 657)
        Me.chk輸液輸血3_予定.Name = "chk輸液輸血3_予定"
        Me.chk輸液輸血3_予定.Size = New System.Drawing.Size(15, 14)
        Me.chk輸液輸血3_予定.Tag = "輸液輸血3_予定,varchar"
        Me.chk輸液輸血3_予定.Text = ""
        '
        'lblP1_36
        '
        Me.Controls.Add(Me.lblP1_36)
        Me.lblP1_36.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP1_36.AutoSize = True
        Me.lblP1_36.Location = New System.Drawing.Point(110, 676)
        Me.lblP1_36.Name = "lblP1_36"
        Me.lblP1_36.Size = New System.Drawing.Size(264, 16)
        Me.lblP1_36.Text = "点滴・ＩＶＨ・輸血中の観察や調整等"
        '
        'chk輸液輸血4_提供
        '
        Me.Controls.Add(Me.chk輸液輸血4_提供)
        Me.chk輸液輸血4_提供.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk輸液輸血4_提供.Location = New System.Drawing.Point(382, 677)
        Me.chk輸液輸血4_提供.Name = "chk輸液輸血4_提供"
        Me.chk輸液輸血4_提供.Size = New System.Drawing.Size(15, 14)
        Me.chk輸液輸血4_提供.Tag = "輸液輸血4_提供,varchar"
        Me.chk輸液輸血4_提供.Text = ""
        '
        'chk輸液輸血4_家族
        '
        Me.Controls.Add(Me.chk輸液輸血4_家族)
        Me.chk輸液輸血4_家族.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk輸液輸血4_家族.Location = New System.Drawing.Point(432, 677)
        Me.chk輸液輸血4_家族.Name = "chk輸液輸血4_家族"
        Me.chk輸液輸血4_家族.Size = New System.Drawing.Size(15, 14)
        Me.chk輸液輸血4_家族.Tag = "輸液輸血4_家族,varchar"
        Me.chk輸液輸血4_家族.Text = ""
        '
        'chk輸液輸血4_予定
        '
        Me.Controls.Add(Me.chk輸液輸血4_予定)
        Me.chk輸液輸血4_予定.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk輸液輸血4_予定.Location = New System.Drawing.Point(482, 677)
        Me.chk輸液輸血4_予定.Name = "chk輸液輸血4_予定"
        Me.chk輸液輸血4_予定.Size = New System.Drawing.Size(15, 14)
        Me.chk輸液輸血4_予定.Tag = "輸液輸血4_予定,varchar"
        Me.chk輸液輸血4_予定.Text = ""
        '
        'lblP1_37
        '
        Me.Controls.Add(Me.lblP1_37)
        Me.lblP1_37.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP1_37.AutoSize = True
        Me.lblP1_37.Location = New System.Drawing.Point(110, 696)
        Me.lblP1_37.Name = "lblP1_37"
        Me.lblP1_37.Size = New System.Drawing.Size(264, 16)
        Me.lblP1_37.Text = "輸液・輸血中の固定等"
        '
        'chk輸液輸血5_提供
        '
        Me.Controls.Add(Me.chk輸液輸血5_提供)
        Me.chk輸液輸血5_提供.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk輸液輸血5_提供.Location = New System.Drawing.Point(382, 697)
        Me.chk輸液輸血5_提供.Name = "chk輸液輸血5_提供"
        Me.chk輸液輸血5_提供.Size = New System.Drawing.Size(15, 14)
        Me.chk輸液輸血5_提供.Tag = "輸液輸血5_提供,varchar"
        Me.chk輸液輸血5_提供.Text = ""
        '
        'chk輸液輸血5_家族
        '
        Me.Controls.Add(Me.chk輸液輸血5_家族)
        Me.chk輸液輸血5_家族.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk輸液輸血5_家族.Location = New System.Drawing.Point(432, 697)
        Me.chk輸液輸血5_家族.Name = "chk輸液輸血5_家族"
        Me.chk輸液輸血5_家族.Size = New System.Drawing.Size(15, 14)
        Me.chk輸液輸血5_家族.Tag = "輸液輸血5_家族,varchar"
        Me.chk輸液輸血5_家族.Text = ""
        '
        'chk輸液輸血5_予定
        '
        Me.Controls.Add(Me.chk輸液輸血5_予定)
        Me.chk輸液輸血5_予定.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk輸液輸血5_予定.Location = New System.Drawing.Point(482, 697)
        Me.chk輸液輸血5_予定.Name = "chk輸液輸血5_予定"
        Me.chk輸液輸血5_予定.Size = New System.Drawing.Size(15, 14)
        Me.chk輸液輸血5_予定.Tag = "輸液輸血5_予定,varchar"
        Me.chk輸液輸血5_予定.Text = ""
        '
        'lblP1_38
        '
        Me.Controls.Add(Me.lblP1_38)
        Me.lblP1_38.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP1_38.AutoSize = True
        Me.lblP1_38.Location = New System.Drawing.Point(540, 152)
        Me.lblP1_38.Name = "lblP1_38"
        Me.lblP1_38.Size = New System.Drawing.Size(162, 16)
        Me.lblP1_38.Text = "ケア提供の場所／使用器具等"
        '
        'lblP1_39
        '
        Me.Controls.Add(Me.lblP1_39)
        Me.lblP1_39.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP1_39.AutoSize = True
        Me.lblP1_39.Location = New System.Drawing.Point(540, 176)
        Me.lblP1_39.Name = "lblP1_39"
        Me.lblP1_39.Size = New System.Drawing.Size(66, 16)
        Me.lblP1_39.Text = "食事の場所"
        '
        'chk食事の場所1
        '
        Me.Controls.Add(Me.chk食事の場所1)
        Me.chk食事の場所1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk食事の場所1.AutoSize = True
        Me.chk食事の場所1.Location = New System.Drawing.Point(560, 196)
        Me.chk食事の場所1.Name = "chk食事の場所1"
        Me.chk食事の場所1.Size = New System.Drawing.Size(160, 16)
        Me.chk食事の場所1.Tag = "食事の場所1,varchar"
        Me.chk食事の場所1.Text = "食堂・ホール"
        '
        'chk食事の場所2
        '
        Me.Controls.Add(Me.chk食事の場所2)
        Me.chk食事の場所2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk食事の場所2.AutoSize = True
        Me.chk食事の場所2.Location = New System.Drawing.Point(560, 217)
        Me.chk食事の場所2.Name = "chk食事の場所2"
        Me.chk食事の場所2.Size = New System.Drawing.Size(160, 16)
        Me.chk食事の場所2.Tag = "食事の場所2,varchar"
        Me.chk食事の場所2.Text = "居室（ベッド以外）"
        '
        'chk食事の場所3
        '
        Me.Controls.Add(Me.chk食事の場所3)
        Me.chk食事の場所3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk食事の場所3.AutoSize = True
        Me.chk食事の場所3.Location = New System.Drawing.Point(560, 238)
        Me.chk食事の場所3.Name = "chk食事の場所3"
        Me.chk食事の場所3.Size = New System.Drawing.Size(160, 16)
        Me.chk食事の場所3.Tag = "食事の場所3,varchar"
        Me.chk食事の場所3.Text = "ベッドの上"
        '
        'chk食事の場所4
        '
        Me.Controls.Add(Me.chk食事の場所4)
        Me.chk食事の場所4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk食事の場所4.AutoSize = True
        Me.chk食事の場所4.Location = New System.Drawing.Point(560, 259)
        Me.chk食事の場所4.Name = "chk食事の場所4"
        Me.chk食事の場所4.Size = New System.Drawing.Size(160, 16)
        Me.chk食事の場所4.Tag = "食事の場所4,varchar"
        Me.chk食事の場所4.Text = "布団の上"
        '
        'ttb食事の場所_その他
        '
        Me.Controls.Add(Me.ttb食事の場所_その他)
        Me.ttb食事の場所_その他.AutoSize = True
        Me.ttb食事の場所_その他.Location = New System.Drawing.Point(560, 280)
        Me.ttb食事の場所_その他.Name = "ttb食事の場所_その他"
        Me.ttb食事の場所_その他.Size = New System.Drawing.Size(160, 16)
        Me.ttb食事の場所_その他.Tag = "食事の場所_その他,varchar"
        Me.ttb食事の場所_その他.Text = "その他"
        '
        'ttb食事の場所_その他_内容
        '
        Me.Controls.Add(Me.ttb食事の場所_その他_内容)
        Me.ttb食事の場所_その他_内容.Location = New System.Drawing.Point(730, 278)
        Me.ttb食事の場所_その他_内容.Name = "ttb食事の場所_その他_内容"
        Me.ttb食事の場所_その他_内容.Size = New System.Drawing.Size(240, 19)
        Me.ttb食事の場所_その他_内容.Tag = "食事の場所_その他_内容,varchar"
        '
        'lblP1_40
        '
        Me.Controls.Add(Me.lblP1_40)
        Me.lblP1_40.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP1_40.AutoSize = True
        Me.lblP1_40.Location = New System.Drawing.Point(540, 301)
        Me.lblP1_40.Name = "lblP1_40"
        Me.lblP1_40.Size = New System.Drawing.Size(66, 16)
        Me.lblP1_40.Text = "食事の区分"
        '
        'chk食事の区分1
        '
        Me.Controls.Add(Me.chk食事の区分1)
        Me.chk食事の区分1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk食事の区分1.AutoSize = True
        Me.chk食事の区分1.Location = New System.Drawing.Point(560, 321)
        Me.chk食事の区分1.Name = "chk食事の区分1"
        Me.chk食事の区分1.Size = New System.Drawing.Size(160, 16)
        Me.chk食事の区分1.Tag = "食事の区分1,varchar"
        Me.chk食事の区分1.Text = "一般食"
        '
        'chk食事の区分2
        '
        Me.Controls.Add(Me.chk食事の区分2)
        Me.chk食事の区分2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk食事の区分2.AutoSize = True
        Me.chk食事の区分2.Location = New System.Drawing.Point(560, 342)
        Me.chk食事の区分2.Name = "chk食事の区分2"
        Me.chk食事の区分2.Size = New System.Drawing.Size(160, 16)
        Me.chk食事の区分2.Tag = "食事の区分2,varchar"
        Me.chk食事の区分2.Text = "糖尿食"
        '
        'lblP1_41
        '
        Me.Controls.Add(Me.lblP1_41)
        Me.lblP1_41.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP1_41.AutoSize = True
        Me.lblP1_41.Location = New System.Drawing.Point(650, 343)
        Me.lblP1_41.Name = "lblP1_41"
        Me.lblP1_41.Size = New System.Drawing.Size(18, 16)
        Me.lblP1_41.Text = "("
        '
        'chk食事の区分3_カロリー
        '
        Me.Controls.Add(Me.chk食事の区分3_カロリー)
        Me.chk食事の区分3_カロリー.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk食事の区分3_カロリー.Location = New System.Drawing.Point(664, 340)
        Me.chk食事の区分3_カロリー.Name = "chk食事の区分3_カロリー"
        Me.chk食事の区分3_カロリー.Size = New System.Drawing.Size(60, 19)
        Me.chk食事の区分3_カロリー.Tag = "食事の区分3_カロリー,varchar"
        '
        'lblP1_42
        '
        Me.Controls.Add(Me.lblP1_42)
        Me.lblP1_42.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP1_42.AutoSize = True
        Me.lblP1_42.Location = New System.Drawing.Point(728, 343)
        Me.lblP1_42.Name = "lblP1_42"
        Me.lblP1_42.Size = New System.Drawing.Size(66, 16)
        Me.lblP1_42.Text = "kcal)"
        '
        'chk食事の区分3
        '
        Me.Controls.Add(Me.chk食事の区分3)
        Me.chk食事の区分3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk食事の区分3.AutoSize = True
        Me.chk食事の区分3.Location = New System.Drawing.Point(560, 363)
        Me.chk食事の区分3.Name = "chk食事の区分3"
        Me.chk食事の区分3.Size = New System.Drawing.Size(160, 16)
        Me.chk食事の区分3.Tag = "食事の区分3,varchar"
        Me.chk食事の区分3.Text = "高血圧食"
        '
        'lblP1_43
        '
        Me.Controls.Add(Me.lblP1_43)
        Me.lblP1_43.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP1_43.AutoSize = True
        Me.lblP1_43.Location = New System.Drawing.Point(650, 364)
        Me.lblP1_43.Name = "lblP1_43"
        Me.lblP1_43.Size = New System.Drawing.Size(18, 16)
        Me.lblP1_43.Text = "("
        '
        'chk食事の区分4_グラム
        '
        Me.Controls.Add(Me.chk食事の区分4_グラム)
        Me.chk食事の区分4_グラム.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk食事の区分4_グラム.Location = New System.Drawing.Point(664, 361)
        Me.chk食事の区分4_グラム.Name = "chk食事の区分4_グラム"
        Me.chk食事の区分4_グラム.Size = New System.Drawing.Size(60, 19)
        Me.chk食事の区分4_グラム.Tag = "食事の区分4_グラム,varchar"
        '
        'lblP1_44
        '
        Me.Controls.Add(Me.lblP1_44)
        Me.lblP1_44.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP1_44.AutoSize = True
        Me.lblP1_44.Location = New System.Drawing.Point(728, 364)
        Me.lblP1_44.Name = "lblP1_44"
        Me.lblP1_44.Size = New System.Drawing.Size(30, 16)
        Me.lblP1_44.Text = "g)"
        '
        'chk食事の区分4
        '
        Me.Controls.Add(Me.chk食事の区分4)
        Me.chk食事の区分4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk食事の区分4.AutoSize = True
        Me.chk食事の区分4.Location = New System.Drawing.Point(560, 384)
        Me.chk食事の区分4.Name = "chk食事の区分4"
        Me.chk食事の区分4.Size = New System.Drawing.Size(160, 16)
        Me.chk食事の区分4.Tag = "食事の区分4,varchar"
        Me.chk食事の区分4.Text = "抗潰瘍食"
        '
        'ttb食事の区分_その他
        '
        Me.Controls.Add(Me.ttb食事の区分_その他)
        Me.ttb食事の区分_その他.AutoSize = True
        Me.ttb食事の区分_その他.Location = New System.Drawing.Point(560, 405)
        Me.ttb食事の区分_その他.Name = "ttb食事の区分_その他"
        Me.ttb食事の区分_その他.Size = New System.Drawing.Size(160, 16)
        Me.ttb食事の区分_その他.Tag = "食事の区分_その他,varchar"
        Me.ttb食事の区分_その他.Text = "その他"
        '
        'ttb食事の区分_その他_内容
        '
        Me.Controls.Add(Me.ttb食事の区分_その他_内容)
        Me.ttb食事の区分_その他_内容.Location = New System.Drawing.Point(730, 403)
        Me.ttb食事の区分_その他_内容.Name = "ttb食事の区分_その他_内容"
        Me.ttb食事の区分_その他_内容.Size = New System.Drawing.Size(240, 19)
        Me.ttb食事の区分_その他_内容.Tag = "食事の区分_その他_内容,varchar"
        '
        'lblP1_45
        '
        Me.Controls.Add(Me.lblP1_45)
        Me.lblP1_45.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP1_45.AutoSize = True
        Me.lblP1_45.Location = New System.Drawing.Point(540, 426)
        Me.lblP1_45.Name = "lblP1_45"
        Me.lblP1_45.Size = New System.Drawing.Size(30, 16)
        Me.lblP1_45.Text = "主食"
        '
        'chk主食1
        '
        Me.Controls.Add(Me.chk主食1)
        Me.chk主食1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk主食1.AutoSize = True
        Me.chk主食1.Location = New System.Drawing.Point(560, 446)
        Me.chk主食1.Name = "chk主食1"
        Me.chk主食1.Size = New System.Drawing.Size(160, 16)
        Me.chk主食1.Tag = "主食1,varchar"
        Me.chk主食1.Text = "普通食"
        '
        'chk主食2
        '
        Me.Controls.Add(Me.chk主食2)
        Me.chk主食2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk主食2.AutoSize = True
        Me.chk主食2.Location = New System.Drawing.Point(560, 467)
        Me.chk主食2.Name = "chk主食2"
        Me.chk主食2.Size = New System.Drawing.Size(160, 16)
        Me.chk主食2.Tag = "主食2,varchar"
        Me.chk主食2.Text = "粥食"
        '
        'ttb主食_その他
        '
        Me.Controls.Add(Me.ttb主食_その他)
        Me.ttb主食_その他.AutoSize = True
        Me.ttb主食_その他.Location = New System.Drawing.Point(560, 488)
        Me.ttb主食_その他.Name = "ttb主食_その他"
        Me.ttb主食_その他.Size = New System.Drawing.Size(160, 16)
        Me.ttb主食_その他.Tag = "主食_その他,varchar"
        Me.ttb主食_その他.Text = "その他"
        '
        'ttb主食_その他_内容
        '
        Me.Controls.Add(Me.ttb主食_その他_内容)
        Me.ttb主食_その他_内容.Location = New System.Drawing.Point(730, 486)
        Me.ttb主食_その他_内容.Name = "ttb主食_その他_内容"
        Me.ttb主食_その他_内容.Size = New System.Drawing.Size(240, 19)
        Me.ttb主食_その他_内容.Tag = "主食_その他_内容,varchar"
        '
        'lblP1_46
        '
        Me.Controls.Add(Me.lblP1_46)
        Me.lblP1_46.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP1_46.AutoSize = True
        Me.lblP1_46.Location = New System.Drawing.Point(540, 509)
        Me.lblP1_46.Name = "lblP1_46"
        Me.lblP1_46.Size = New System.Drawing.Size(30, 16)
        Me.lblP1_46.Text = "副食"
        '
        'chk副食1
        '
        Me.Controls.Add(Me.chk副食1)
        Me.chk副食1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk副食1.AutoSize = True
        Me.chk副食1.Location = New System.Drawing.Point(560, 529)
        Me.chk副食1.Name = "chk副食1"
        Me.chk副食1.Size = New System.Drawing.Size(160, 16)
        Me.chk副食1.Tag = "副食1,varchar"
        Me.chk副食1.Text = "普通食"
        '
        'chk副食2
        '
        Me.Controls.Add(Me.chk副食2)
        Me.chk副食2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk副食2.AutoSize = True
        Me.chk副食2.Location = New System.Drawing.Point(560, 550)
        Me.chk副食2.Name = "chk副食2"
        Me.chk副食2.Size = New System.Drawing.Size(160, 16)
        Me.chk副食2.Tag = "副食2,varchar"
        Me.chk副食2.Text = "刻み食"
        '
        'chk副食3
        '
        Me.Controls.Add(Me.chk副食3)
        Me.chk副食3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk副食3.AutoSize = True
        Me.chk副食3.Location = New System.Drawing.Point(560, 571)
        Me.chk副食3.Name = "chk副食3"
        Me.chk副食3.Size = New System.Drawing.Size(160, 16)
        Me.chk副食3.Tag = "副食3,varchar"
        Me.chk副食3.Text = "ミキサー食"
        '
        'ttb副食_その他
        '
        Me.Controls.Add(Me.ttb副食_その他)
        Me.ttb副食_その他.AutoSize = True
        Me.ttb副食_その他.Location = New System.Drawing.Point(560, 592)
        Me.ttb副食_その他.Name = "ttb副食_その他"
        Me.ttb副食_その他.Size = New System.Drawing.Size(160, 16)
        Me.ttb副食_その他.Tag = "副食_その他,varchar"
        Me.ttb副食_その他.Text = "その他"
        '
        'ttb副食_その他_内容
        '
        Me.Controls.Add(Me.ttb副食_その他_内容)
        Me.ttb副食_その他_内容.Location = New System.Drawing.Point(730, 590)
        Me.ttb副食_その他_内容.Name = "ttb副食_その他_内容"
        Me.ttb副食_その他_内容.Size = New System.Drawing.Size(240, 19)
        Me.ttb副食_その他_内容.Tag = "副食_その他_内容,varchar"
        '
        'lblP1_47
        '
        Me.Controls.Add(Me.lblP1_47)
        Me.lblP1_47.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP1_47.AutoSize = True
        Me.lblP1_47.Location = New System.Drawing.Point(540, 613)
        Me.lblP1_47.Name = "lblP1_47"
        Me.lblP1_47.Size = New System.Drawing.Size(54, 16)
        Me.lblP1_47.Text = "食事用具"
        '
        'chk食事用具1
        '
        Me.Controls.Add(Me.chk食事用具1)
        Me.chk食事用具1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk食事用具1.AutoSize = True
        Me.chk食事用具1.Location = New System.Drawing.Point(560, 633)
        Me.chk食事用具1.Name = "chk食事用具1"
        Me.chk食事用具1.Size = New System.Drawing.Size(160, 16)
        Me.chk食事用具1.Tag = "食事用具1,varchar"
        Me.chk食事用具1.Text = "食事用エプロン"
        '
        'chk食事用具2
        '
        Me.Controls.Add(Me.chk食事用具2)
        Me.chk食事用具2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk食事用具2.AutoSize = True
        Me.chk食事用具2.Location = New System.Drawing.Point(560, 654)
        Me.chk食事用具2.Name = "chk食事用具2"
        Me.chk食事用具2.Size = New System.Drawing.Size(160, 16)
        Me.chk食事用具2.Tag = "食事用具2,varchar"
        Me.chk食事用具2.Text = "滑り止めマット・シート"
        '
        'chk食事用具3
        '
        Me.Controls.Add(Me.chk食事用具3)
        Me.chk食事用具3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk食事用具3.AutoSize = True
        Me.chk食事用具3.Location = New System.Drawing.Point(560, 675)
        Me.chk食事用具3.Name = "chk食事用具3"
        Me.chk食事用具3.Size = New System.Drawing.Size(160, 16)
        Me.chk食事用具3.Tag = "食事用具3,varchar"
        Me.chk食事用具3.Text = "カップ・コップ・湯のみ"
        '
        'chk食事用具4
        '
        Me.Controls.Add(Me.chk食事用具4)
        Me.chk食事用具4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk食事用具4.AutoSize = True
        Me.chk食事用具4.Location = New System.Drawing.Point(560, 696)
        Me.chk食事用具4.Name = "chk食事用具4"
        Me.chk食事用具4.Size = New System.Drawing.Size(160, 16)
        Me.chk食事用具4.Tag = "食事用具4,varchar"
        Me.chk食事用具4.Text = "吸い飲み・薬のみ"
        '
        'chk食事用具_自助具
        '
        Me.Controls.Add(Me.chk食事用具_自助具)
        Me.chk食事用具_自助具.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk食事用具_自助具.AutoSize = True
        Me.chk食事用具_自助具.Location = New System.Drawing.Point(560, 717)
        Me.chk食事用具_自助具.Name = "chk食事用具_自助具"
        Me.chk食事用具_自助具.Size = New System.Drawing.Size(160, 16)
        Me.chk食事用具_自助具.Tag = "食事用具_自助具,varchar"
        Me.chk食事用具_自助具.Text = "自助具"
        '
        'ttb食事用具_自助具_内容
        '
        Me.Controls.Add(Me.ttb食事用具_自助具_内容)
        Me.ttb食事用具_自助具_内容.Location = New System.Drawing.Point(730, 715)
        Me.ttb食事用具_自助具_内容.Name = "ttb食事用具_自助具_内容"
        Me.ttb食事用具_自助具_内容.Size = New System.Drawing.Size(240, 19)
        Me.ttb食事用具_自助具_内容.Tag = "食事用具_自助具_内容,varchar"
        '
        'ttb食事用具_その他
        '
        Me.Controls.Add(Me.ttb食事用具_その他)
        Me.ttb食事用具_その他.AutoSize = True
        Me.ttb食事用具_その他.Location = New System.Drawing.Point(560, 738)
        Me.ttb食事用具_その他.Name = "ttb食事用具_その他"
        Me.ttb食事用具_その他.Size = New System.Drawing.Size(160, 16)
        Me.ttb食事用具_その他.Tag = "食事用具_その他,varchar"
        Me.ttb食事用具_その他.Text = "その他"
        '
        'ttb食事用具_その他_内容
        '
        Me.Controls.Add(Me.ttb食事用具_その他_内容)
        Me.ttb食事用具_その他_内容.Location = New System.Drawing.Point(730, 736)
        Me.ttb食事用具_その他_内容.Name = "ttb食事用具_その他_内容"
        Me.ttb食事用具_その他_内容.Size = New System.Drawing.Size(240, 19)
        Me.ttb食事用具_その他_内容.Tag = "食事用具_その他_内容,varchar"
        '
        'chk食事用具_予備1
        '
        Me.Controls.Add(Me.chk食事用具_予備1)
        Me.chk食事用具_予備1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk食事用具_予備1.Location = New System.Drawing.Point(560, 759)
        Me.chk食事用具_予備1.Name = "chk食事用具_予備1"
        Me.chk食事用具_予備1.Size = New System.Drawing.Size(160, 16)
        Me.chk食事用具_予備1.Tag = "食事用具_予備1,varchar"
        Me.chk食事用具_予備1.Text = ""
        '
        'ttb食事用具_予備1_内容
        '
        Me.Controls.Add(Me.ttb食事用具_予備1_内容)
        Me.ttb食事用具_予備1_内容.Location = New System.Drawing.Point(730, 757)
        Me.ttb食事用具_予備1_内容.Name = "ttb食事用具_予備1_内容"
        Me.ttb食事用具_予備1_内容.Size = New System.Drawing.Size(240, 19)
        Me.ttb食事用具_予備1_内容.Tag = "食事用具_予備1_内容,varchar"
        '
        'chk食事用具_予備2
        '
        Me.Controls.Add(Me.chk食事用具_予備2)
        Me.chk食事用具_予備2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk食事用具_予備2.Location = New System.Drawing.Point(560, 780)
        Me.chk食事用具_予備2.Name = "chk食事用具_予備2"
        Me.chk食事用具_予備2.Size = New System.Drawing.Size(160, 16)
        Me.chk食事用具_予備2.Tag = "食事用具_予備2,varchar"
        Me.chk食事用具_予備2.Text = ""
        '
        'ttb食事用具_予備2_内容
        '
        Me.Controls.Add(Me.ttb食事用具_予備2_内容)
        Me.ttb食事用具_予備2_内容.Location = New System.Drawing.Point(730, 778)
        Me.ttb食事用具_予備2_内容.Name = "ttb食事用具_予備2_内容"
        Me.ttb食事用具_予備2_内容.Size = New System.Drawing.Size(240, 19)
        Me.ttb食事用具_予備2_内容.Tag = "食事用具_予備2_内容,varchar"
        '
        'chk食事用具_予備3
        '
        Me.Controls.Add(Me.chk食事用具_予備3)
        Me.chk食事用具_予備3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk食事用具_予備3.Location = New System.Drawing.Point(560, 801)
        Me.chk食事用具_予備3.Name = "chk食事用具_予備3"
        Me.chk食事用具_予備3.Size = New System.Drawing.Size(160, 16)
        Me.chk食事用具_予備3.Tag = "食事用具_予備3,varchar"
        Me.chk食事用具_予備3.Text = ""
        '
        'ttb食事用具_予備3_内容
        '
        Me.Controls.Add(Me.ttb食事用具_予備3_内容)
        Me.ttb食事用具_予備3_内容.Location = New System.Drawing.Point(730, 799)
        Me.ttb食事用具_予備3_内容.Name = "ttb食事用具_予備3_内容"
        Me.ttb食事用具_予備3_内容.Size = New System.Drawing.Size(240, 19)
        Me.ttb食事用具_予備3_内容.Tag = "食事用具_予備3_内容,varchar"
        '
        'chk食事用具_予備4
        '
        Me.Controls.Add(Me.chk食事用具_予備4)
        Me.chk食事用具_予備4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk食事用具_予備4.Location = New System.Drawing.Point(560, 822)
        Me.chk食事用具_予備4.Name = "chk食事用具_予備4"
        Me.chk食事用具_予備4.Size = New System.Drawing.Size(160, 16)
        Me.chk食事用具_予備4.Tag = "食事用具_予備4,varchar"
        Me.chk食事用具_予備4.Text = ""
        '
        'ttb食事用具_予備4_内容
        '
        Me.Controls.Add(Me.ttb食事用具_予備4_内容)
        Me.ttb食事用具_予備4_内容.Location = New System.Drawing.Point(730, 820)
        Me.ttb食事用具_予備4_内容.Name = "ttb食事用具_予備4_内容"
        Me.ttb食事用具_予備4_内容.Size = New System.Drawing.Size(240, 19)
        Me.ttb食事用具_予備4_内容.Tag = "食事用具_予備4_内容,varchar"
        '
        'lblP1_48
        '
        Me.Controls.Add(Me.lblP1_48)
        Me.lblP1_48.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP1_48.AutoSize = True
        Me.lblP1_48.Location = New System.Drawing.Point(10, 857)
        Me.lblP1_48.Name = "lblP1_48"
        Me.lblP1_48.Size = New System.Drawing.Size(330, 16)
        Me.lblP1_48.Text = "要介護者等の健康上や生活上の問題点及び解決すべき課題等"
        '
        'lblP1_49
        '
        Me.Controls.Add(Me.lblP1_49)
        Me.lblP1_49.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP1_49.AutoSize = True
        Me.lblP1_49.Location = New System.Drawing.Point(10, 879)
        Me.lblP1_49.Name = "lblP1_49"
        Me.lblP1_49.Size = New System.Drawing.Size(150, 16)
        Me.lblP1_49.Text = "問題点や解決すべき課題等"
        '
        'lblP1_50
        '
        Me.Controls.Add(Me.lblP1_50)
        Me.lblP1_50.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP1_50.AutoSize = True
        Me.lblP1_50.Location = New System.Drawing.Point(300, 879)
        Me.lblP1_50.Name = "lblP1_50"
        Me.lblP1_50.Size = New System.Drawing.Size(18, 16)
        Me.lblP1_50.Text = "有"
        '
        'lblP1_51
        '
        Me.Controls.Add(Me.lblP1_51)
        Me.lblP1_51.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP1_51.AutoSize = True
        Me.lblP1_51.Location = New System.Drawing.Point(336, 879)
        Me.lblP1_51.Name = "lblP1_51"
        Me.lblP1_51.Size = New System.Drawing.Size(30, 16)
        Me.lblP1_51.Text = "立案"
        '
        'lblP1_52
        '
        Me.Controls.Add(Me.lblP1_52)
        Me.lblP1_52.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP1_52.AutoSize = True
        Me.lblP1_52.Location = New System.Drawing.Point(400, 879)
        Me.lblP1_52.Name = "lblP1_52"
        Me.lblP1_52.Size = New System.Drawing.Size(174, 16)
        Me.lblP1_52.Text = "具体的内容／対応するケア項目"
        '
        'ttb具体的内容
        '
        Me.Controls.Add(Me.ttb具体的内容)
        Me.ttb具体的内容.Location = New System.Drawing.Point(400, 899)
        Me.ttb具体的内容.Name = "ttb具体的内容"
        Me.ttb具体的内容.Size = New System.Drawing.Size(570, 282)
        Me.ttb具体的内容.Tag = "具体的内容,varchar"
        '
        'lblP1_53
        '
        Me.Controls.Add(Me.lblP1_53)
        Me.lblP1_53.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP1_53.AutoSize = True
        Me.lblP1_53.Location = New System.Drawing.Point(10, 901)
        Me.lblP1_53.Name = "lblP1_53"
        Me.lblP1_53.Size = New System.Drawing.Size(280, 16)
        Me.lblP1_53.Text = "①本人の訴えや希望"
        '
        'ttb問題課題_有_1
        '
        Me.Controls.Add(Me.ttb問題課題_有_1)
        Me.ttb問題課題_有_1.Location = New System.Drawing.Point(302, 902)
        Me.ttb問題課題_有_1.Name = "ttb問題課題_有_1"
        Me.ttb問題課題_有_1.Size = New System.Drawing.Size(15, 14)
        Me.ttb問題課題_有_1.Tag = "問題課題_有_1,varchar"
        Me.ttb問題課題_有_1.Text = ""
        '
        'ttb問題課題_立案_1
        '
        Me.Controls.Add(Me.ttb問題課題_立案_1)
        Me.ttb問題課題_立案_1.Location = New System.Drawing.Point(346, 902)
        Me.ttb問題課題_立案_1.Name = "ttb問題課題_立案_1"
        Me.ttb問題課題_立案_1.Size = New System.Drawing.Size(15, 14)
        Me.ttb問題課題_立案_1.Tag = "問題課題_立案_1,varchar"
        Me.ttb問題課題_立案_1.Text = ""
        '
        'lblP1_54
        '
        Me.Controls.Add(Me.lblP1_54)
        Me.lblP1_54.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP1_54.AutoSize = True
        Me.lblP1_54.Location = New System.Drawing.Point(10, 923)
        Me.lblP1_54.Name = "lblP1_54"
        Me.lblP1_54.Size = New System.Drawing.Size(280, 16)
        Me.lblP1_54.Text = "②家族の訴えや希望"
        '
        'ttb問題課題_有_2
        '
        Me.Controls.Add(Me.ttb問題課題_有_2)
        Me.ttb問題課題_有_2.Location = New System.Drawing.Point(302, 924)
        Me.ttb問題課題_有_2.Name = "ttb問題課題_有_2"
        Me.ttb問題課題_有_2.Size = New System.Drawing.Size(15, 14)
        Me.ttb問題課題_有_2.Tag = "問題課題_有_2,varchar"
        Me.ttb問題課題_有_2.Text = ""
        '
        'ttb問題課題_立案_2
        '
        Me.Controls.Add(Me.ttb問題課題_立案_2)
        Me.ttb問題課題_立案_2.Location = New System.Drawing.Point(346, 924)
        Me.ttb問題課題_立案_2.Name = "ttb問題課題_立案_2"
        Me.ttb問題課題_立案_2.Size = New System.Drawing.Size(15, 14)
        Me.ttb問題課題_立案_2.Tag = "問題課題_立案_2,varchar"
        Me.ttb問題課題_立案_2.Text = ""
        '
        'lblP1_55
        '
        Me.Controls.Add(Me.lblP1_55)
        Me.lblP1_55.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP1_55.AutoSize = True
        Me.lblP1_55.Location = New System.Drawing.Point(10, 945)
        Me.lblP1_55.Name = "lblP1_55"
        Me.lblP1_55.Size = New System.Drawing.Size(280, 16)
        Me.lblP1_55.Text = "③医療面での指示・管理等"
        '
        'ttb問題課題_有_3
        '
        Me.Controls.Add(Me.ttb問題課題_有_3)
        Me.ttb問題課題_有_3.Location = New System.Drawing.Point(302, 946)
        Me.ttb問題課題_有_3.Name = "ttb問題課題_有_3"
        Me.ttb問題課題_有_3.Size = New System.Drawing.Size(15, 14)
        Me.ttb問題課題_有_3.Tag = "問題課題_有_3,varchar"
        Me.ttb問題課題_有_3.Text = ""
        '
        'ttb問題課題_立案_3
        '
        Me.Controls.Add(Me.ttb問題課題_立案_3)
        Me.ttb問題課題_立案_3.Location = New System.Drawing.Point(346, 946)
        Me.ttb問題課題_立案_3.Name = "ttb問題課題_立案_3"
        Me.ttb問題課題_立案_3.Size = New System.Drawing.Size(15, 14)
        Me.ttb問題課題_立案_3.Tag = "問題課題_立案_3,varchar"
        Me.ttb問題課題_立案_3.Text = ""
        '
        'lblP1_56
        '
        Me.Controls.Add(Me.lblP1_56)
        Me.lblP1_56.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP1_56.AutoSize = True
        Me.lblP1_56.Location = New System.Drawing.Point(10, 967)
        Me.lblP1_56.Name = "lblP1_56"
        Me.lblP1_56.Size = New System.Drawing.Size(280, 16)
        Me.lblP1_56.Text = "④代替ケアの可能性"
        '
        'ttb問題課題_有_4
        '
        Me.Controls.Add(Me.ttb問題課題_有_4)
        Me.ttb問題課題_有_4.Location = New System.Drawing.Point(302, 968)
        Me.ttb問題課題_有_4.Name = "ttb問題課題_有_4"
        Me.ttb問題課題_有_4.Size = New System.Drawing.Size(15, 14)
        Me.ttb問題課題_有_4.Tag = "問題課題_有_4,varchar"
        Me.ttb問題課題_有_4.Text = ""
        '
        'ttb問題課題_立案_4
        '
        Me.Controls.Add(Me.ttb問題課題_立案_4)
        Me.ttb問題課題_立案_4.Location = New System.Drawing.Point(346, 968)
        Me.ttb問題課題_立案_4.Name = "ttb問題課題_立案_4"
        Me.ttb問題課題_立案_4.Size = New System.Drawing.Size(15, 14)
        Me.ttb問題課題_立案_4.Tag = "問題課題_立案_4,varchar"
        Me.ttb問題課題_立案_4.Text = ""
        '
        'lblP1_57
        '
        Me.Controls.Add(Me.lblP1_57)
        Me.lblP1_57.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP1_57.AutoSize = True
        Me.lblP1_57.Location = New System.Drawing.Point(10, 989)
        Me.lblP1_57.Name = "lblP1_57"
        Me.lblP1_57.Size = New System.Drawing.Size(280, 16)
        Me.lblP1_57.Text = "⑤移乗・移動面での問題等"
        '
        'ttb問題課題_有_5
        '
        Me.Controls.Add(Me.ttb問題課題_有_5)
        Me.ttb問題課題_有_5.Location = New System.Drawing.Point(302, 990)
        Me.ttb問題課題_有_5.Name = "ttb問題課題_有_5"
        Me.ttb問題課題_有_5.Size = New System.Drawing.Size(15, 14)
        Me.ttb問題課題_有_5.Tag = "問題課題_有_5,varchar"
        Me.ttb問題課題_有_5.Text = ""
        '
        'ttb問題課題_立案_5
        '
        Me.Controls.Add(Me.ttb問題課題_立案_5)
        Me.ttb問題課題_立案_5.Location = New System.Drawing.Point(346, 990)
        Me.ttb問題課題_立案_5.Name = "ttb問題課題_立案_5"
        Me.ttb問題課題_立案_5.Size = New System.Drawing.Size(15, 14)
        Me.ttb問題課題_立案_5.Tag = "問題課題_立案_5,varchar"
        Me.ttb問題課題_立案_5.Text = ""
        '
        'lblP1_58
        '
        Me.Controls.Add(Me.lblP1_58)
        Me.lblP1_58.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP1_58.AutoSize = True
        Me.lblP1_58.Location = New System.Drawing.Point(10, 1011)
        Me.lblP1_58.Name = "lblP1_58"
        Me.lblP1_58.Size = New System.Drawing.Size(280, 16)
        Me.lblP1_58.Text = "⑥炊事面での問題等"
        '
        'ttb問題課題_有_6
        '
        Me.Controls.Add(Me.ttb問題課題_有_6)
        Me.ttb問題課題_有_6.Location = New System.Drawing.Point(302, 1012)
        Me.ttb問題課題_有_6.Name = "ttb問題課題_有_6"
        Me.ttb問題課題_有_6.Size = New System.Drawing.Size(15, 14)
        Me.ttb問題課題_有_6.Tag = "問題課題_有_6,varchar"
        Me.ttb問題課題_有_6.Text = ""
        '
        'ttb問題課題_立案_6
        '
        Me.Controls.Add(Me.ttb問題課題_立案_6)
        Me.ttb問題課題_立案_6.Location = New System.Drawing.Point(346, 1012)
        Me.ttb問題課題_立案_6.Name = "ttb問題課題_立案_6"
        Me.ttb問題課題_立案_6.Size = New System.Drawing.Size(15, 14)
        Me.ttb問題課題_立案_6.Tag = "問題課題_立案_6,varchar"
        Me.ttb問題課題_立案_6.Text = ""
        '
        'lblP1_59
        '
        Me.Controls.Add(Me.lblP1_59)
        Me.lblP1_59.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP1_59.AutoSize = True
        Me.lblP1_59.Location = New System.Drawing.Point(10, 1033)
        Me.lblP1_59.Name = "lblP1_59"
        Me.lblP1_59.Size = New System.Drawing.Size(280, 16)
        Me.lblP1_59.Text = "⑦摂取動作面での問題等"
        '
        'ttb問題課題_有_7
        '
        Me.Controls.Add(Me.ttb問題課題_有_7)
        Me.ttb問題課題_有_7.Location = New System.Drawing.Point(302, 1034)
        Me.ttb問題課題_有_7.Name = "ttb問題課題_有_7"
        Me.ttb問題課題_有_7.Size = New System.Drawing.Size(15, 14)
        Me.ttb問題課題_有_7.Tag = "問題課題_有_7,varchar"
        Me.ttb問題課題_有_7.Text = ""
        '
        'ttb問題課題_立案_7
        '
        Me.Controls.Add(Me.ttb問題課題_立案_7)
        Me.ttb問題課題_立案_7.Location = New System.Drawing.Point(346, 1034)
        Me.ttb問題課題_立案_7.Name = "ttb問題課題_立案_7"
        Me.ttb問題課題_立案_7.Size = New System.Drawing.Size(15, 14)
        Me.ttb問題課題_立案_7.Tag = "問題課題_立案_7,varchar"
        Me.ttb問題課題_立案_7.Text = ""
        '
        'lblP1_60
        '
        Me.Controls.Add(Me.lblP1_60)
        Me.lblP1_60.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP1_60.AutoSize = True
        Me.lblP1_60.Location = New System.Drawing.Point(10, 1055)
        Me.lblP1_60.Name = "lblP1_60"
        Me.lblP1_60.Size = New System.Drawing.Size(280, 16)
        Me.lblP1_60.Text = "⑧咀嚼機能面での問題等"
        '
        'ttb問題課題_有_8
        '
        Me.Controls.Add(Me.ttb問題課題_有_8)
        Me.ttb問題課題_有_8.Location = New System.Drawing.Point(302, 1056)
        Me.ttb問題課題_有_8.Name = "ttb問題課題_有_8"
        Me.ttb問題課題_有_8.Size = New System.Drawing.Size(15, 14)
        Me.ttb問題課題_有_8.Tag = "問題課題_有_8,varchar"
        Me.ttb問題課題_有_8.Text = ""
        '
        'ttb問題課題_立案_8
        '
        Me.Controls.Add(Me.ttb問題課題_立案_8)
        Me.ttb問題課題_立案_8.Location = New System.Drawing.Point(346, 1056)
        Me.ttb問題課題_立案_8.Name = "ttb問題課題_立案_8"
        Me.ttb問題課題_立案_8.Size = New System.Drawing.Size(15, 14)
        Me.ttb問題課題_立案_8.Tag = "問題課題_立案_8,varchar"
        Me.ttb問題課題_立案_8.Text = ""
        '
        'lblP1_61
        '
        Me.Controls.Add(Me.lblP1_61)
        Me.lblP1_61.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP1_61.AutoSize = True
        Me.lblP1_61.Location = New System.Drawing.Point(10, 1077)
        Me.lblP1_61.Name = "lblP1_61"
        Me.lblP1_61.Size = New System.Drawing.Size(280, 16)
        Me.lblP1_61.Text = "⑨嚥下機能面での問題等"
        '
        'ttb問題課題_有_9
        '
        Me.Controls.Add(Me.ttb問題課題_有_9)
        Me.ttb問題課題_有_9.Location = New System.Drawing.Point(302, 1078)
        Me.ttb問題課題_有_9.Name = "ttb問題課題_有_9"
        Me.ttb問題課題_有_9.Size = New System.Drawing.Size(15, 14)
        Me.ttb問題課題_有_9.Tag = "問題課題_有_9,varchar"
        Me.ttb問題課題_有_9.Text = ""
        '
        'ttb問題課題_立案_9
        '
        Me.Controls.Add(Me.ttb問題課題_立案_9)
        Me.ttb問題課題_立案_9.Location = New System.Drawing.Point(346, 1078)
        Me.ttb問題課題_立案_9.Name = "ttb問題課題_立案_9"
        Me.ttb問題課題_立案_9.Size = New System.Drawing.Size(15, 14)
        Me.ttb問題課題_立案_9.Tag = "問題課題_立案_9,varchar"
        Me.ttb問題課題_立案_9.Text = ""
        '
        'lblP1_62
        '
        Me.Controls.Add(Me.lblP1_62)
        Me.lblP1_62.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP1_62.AutoSize = True
        Me.lblP1_62.Location = New System.Drawing.Point(10, 1099)
        Me.lblP1_62.Name = "lblP1_62"
        Me.lblP1_62.Size = New System.Drawing.Size(280, 16)
        Me.lblP1_62.Text = "⑩摂取量面での問題等"
        '
        'ttb問題課題_有_10
        '
        Me.Controls.Add(Me.ttb問題課題_有_10)
        Me.ttb問題課題_有_10.Location = New System.Drawing.Point(302, 1100)
        Me.ttb問題課題_有_10.Name = "ttb問題課題_有_10"
        Me.ttb問題課題_有_10.Size = New System.Drawing.Size(15, 14)
        Me.ttb問題課題_有_10.Tag = "問題課題_有_10,varchar"
        Me.ttb問題課題_有_10.Text = ""
        '
        'ttb問題課題_立案_10
        '
        Me.Controls.Add(Me.ttb問題課題_立案_10)
        Me.ttb問題課題_立案_10.Location = New System.Drawing.Point(346, 1100)
        Me.ttb問題課題_立案_10.Name = "ttb問題課題_立案_10"
        Me.ttb問題課題_立案_10.Size = New System.Drawing.Size(15, 14)
        Me.ttb問題課題_立案_10.Tag = "問題課題_立案_10,varchar"
        Me.ttb問題課題_立案_10.Text = ""
        '
        'lblP1_63
        '
        Me.Controls.Add(Me.lblP1_63)
        Me.lblP1_63.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP1_63.AutoSize = True
        Me.lblP1_63.Location = New System.Drawing.Point(10, 1121)
        Me.lblP1_63.Name = "lblP1_63"
        Me.lblP1_63.Size = New System.Drawing.Size(280, 16)
        Me.lblP1_63.Text = "⑪体重の変化（増減）"
        '
        'ttb問題課題_有_11
        '
        Me.Controls.Add(Me.ttb問題課題_有_11)
        Me.ttb問題課題_有_11.Location = New System.Drawing.Point(302, 1122)
        Me.ttb問題課題_有_11.Name = "ttb問題課題_有_11"
        Me.ttb問題課題_有_11.Size = New System.Drawing.Size(15, 14)
        Me.ttb問題課題_有_11.Tag = "問題課題_有_11,varchar"
        Me.ttb問題課題_有_11.Text = ""
        '
        'ttb問題課題_立案_11
        '
        Me.Controls.Add(Me.ttb問題課題_立案_11)
        Me.ttb問題課題_立案_11.Location = New System.Drawing.Point(346, 1122)
        Me.ttb問題課題_立案_11.Name = "ttb問題課題_立案_11"
        Me.ttb問題課題_立案_11.Size = New System.Drawing.Size(15, 14)
        Me.ttb問題課題_立案_11.Tag = "問題課題_立案_11,varchar"
        Me.ttb問題課題_立案_11.Text = ""
        '
        'lblP1_64
        '
        Me.Controls.Add(Me.lblP1_64)
        Me.lblP1_64.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP1_64.AutoSize = True
        Me.lblP1_64.Location = New System.Drawing.Point(10, 1143)
        Me.lblP1_64.Name = "lblP1_64"
        Me.lblP1_64.Size = New System.Drawing.Size(280, 16)
        Me.lblP1_64.Text = "⑫食事の好み（好き嫌い）"
        '
        'ttb問題課題_有_12
        '
        Me.Controls.Add(Me.ttb問題課題_有_12)
        Me.ttb問題課題_有_12.Location = New System.Drawing.Point(302, 1144)
        Me.ttb問題課題_有_12.Name = "ttb問題課題_有_12"
        Me.ttb問題課題_有_12.Size = New System.Drawing.Size(15, 14)
        Me.ttb問題課題_有_12.Tag = "問題課題_有_12,varchar"
        Me.ttb問題課題_有_12.Text = ""
        '
        'ttb問題課題_立案_12
        '
        Me.Controls.Add(Me.ttb問題課題_立案_12)
        Me.ttb問題課題_立案_12.Location = New System.Drawing.Point(346, 1144)
        Me.ttb問題課題_立案_12.Name = "ttb問題課題_立案_12"
        Me.ttb問題課題_立案_12.Size = New System.Drawing.Size(15, 14)
        Me.ttb問題課題_立案_12.Tag = "問題課題_立案_12,varchar"
        Me.ttb問題課題_立案_12.Text = ""
        '
        'lblP1_65
        '
        Me.Controls.Add(Me.lblP1_65)
        Me.lblP1_65.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP1_65.AutoSize = True
        Me.lblP1_65.Location = New System.Drawing.Point(10, 1165)
        Me.lblP1_65.Name = "lblP1_65"
        Me.lblP1_65.Size = New System.Drawing.Size(280, 16)
        Me.lblP1_65.Text = "⑬その他の問題等"
        '
        'ttb問題課題_有_13
        '
        Me.Controls.Add(Me.ttb問題課題_有_13)
        Me.ttb問題課題_有_13.Location = New System.Drawing.Point(302, 1166)
        Me.ttb問題課題_有_13.Name = "ttb問題課題_有_13"
        Me.ttb問題課題_有_13.Size = New System.Drawing.Size(15, 14)
        Me.ttb問題課題_有_13.Tag = "問題課題_有_13,varchar"
        Me.ttb問題課題_有_13.Text = ""
        '
        'ttb問題課題_立案_13
        '
        Me.Controls.Add(Me.ttb問題課題_立案_13)
        Me.ttb問題課題_立案_13.Location = New System.Drawing.Point(346, 1166)
        Me.ttb問題課題_立案_13.Name = "ttb問題課題_立案_13"
        Me.ttb問題課題_立案_13.Size = New System.Drawing.Size(15, 14)
        Me.ttb問題課題_立案_13.Tag = "問題課題_立案_13,varchar"
        Me.ttb問題課題_立案_13.Text = ""
        '
        'lblP1_66
        '
        Me.Controls.Add(Me.lblP1_66)
        Me.lblP1_66.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP1_66.AutoSize = True
        Me.lblP1_66.Location = New System.Drawing.Point(10, 1189)
        Me.lblP1_66.Name = "lblP1_66"
        Me.lblP1_66.Size = New System.Drawing.Size(450, 16)
        Me.lblP1_66.Text = "※代替ケアとは、自立支援あるいはＱＯＬ向上のために、他のケアの導入を検討。"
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
    Friend WithEvents ttb問題課題_有_1 As System.Windows.Forms.CheckBox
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
    Friend WithEvents ttb問題課題_立案_1 As System.Windows.Forms.CheckBox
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
    Friend WithEvents lblP1_1 As System.Windows.Forms.Label
    Friend WithEvents lblP1_2 As System.Windows.Forms.Label
    Friend WithEvents lblP1_3 As System.Windows.Forms.Label
    Friend WithEvents lblP1_4 As System.Windows.Forms.Label
    Friend WithEvents lblP1_5 As System.Windows.Forms.Label
    Friend WithEvents lblP1_6 As System.Windows.Forms.Label
    Friend WithEvents lblP1_7 As System.Windows.Forms.Label
    Friend WithEvents lblP1_8 As System.Windows.Forms.Label
    Friend WithEvents lblP1_9 As System.Windows.Forms.Label
    Friend WithEvents lblP1_10 As System.Windows.Forms.Label
    Friend WithEvents lblP1_11 As System.Windows.Forms.Label
    Friend WithEvents lblP1_12 As System.Windows.Forms.Label
    Friend WithEvents lblP1_13 As System.Windows.Forms.Label
    Friend WithEvents lblP1_14 As System.Windows.Forms.Label
    Friend WithEvents lblP1_15 As System.Windows.Forms.Label
    Friend WithEvents lblP1_16 As System.Windows.Forms.Label
    Friend WithEvents lblP1_17 As System.Windows.Forms.Label
    Friend WithEvents lblP1_18 As System.Windows.Forms.Label
    Friend WithEvents lblP1_19 As System.Windows.Forms.Label
    Friend WithEvents lblP1_20 As System.Windows.Forms.Label
    Friend WithEvents lblP1_21 As System.Windows.Forms.Label
    Friend WithEvents lblP1_22 As System.Windows.Forms.Label
    Friend WithEvents lblP1_23 As System.Windows.Forms.Label
    Friend WithEvents lblP1_24 As System.Windows.Forms.Label
    Friend WithEvents lblP1_25 As System.Windows.Forms.Label
    Friend WithEvents lblP1_26 As System.Windows.Forms.Label
    Friend WithEvents lblP1_27 As System.Windows.Forms.Label
    Friend WithEvents lblP1_28 As System.Windows.Forms.Label
    Friend WithEvents lblP1_29 As System.Windows.Forms.Label
    Friend WithEvents lblP1_30 As System.Windows.Forms.Label
    Friend WithEvents lblP1_31 As System.Windows.Forms.Label
    Friend WithEvents lblP1_32 As System.Windows.Forms.Label
    Friend WithEvents lblP1_33 As System.Windows.Forms.Label
    Friend WithEvents lblP1_34 As System.Windows.Forms.Label
    Friend WithEvents lblP1_35 As System.Windows.Forms.Label
    Friend WithEvents lblP1_36 As System.Windows.Forms.Label
    Friend WithEvents lblP1_37 As System.Windows.Forms.Label
    Friend WithEvents lblP1_38 As System.Windows.Forms.Label
    Friend WithEvents lblP1_39 As System.Windows.Forms.Label
    Friend WithEvents lblP1_40 As System.Windows.Forms.Label
    Friend WithEvents lblP1_41 As System.Windows.Forms.Label
    Friend WithEvents lblP1_42 As System.Windows.Forms.Label
    Friend WithEvents lblP1_43 As System.Windows.Forms.Label
    Friend WithEvents lblP1_44 As System.Windows.Forms.Label
    Friend WithEvents lblP1_45 As System.Windows.Forms.Label
    Friend WithEvents lblP1_46 As System.Windows.Forms.Label
    Friend WithEvents lblP1_47 As System.Windows.Forms.Label
    Friend WithEvents lblP1_48 As System.Windows.Forms.Label
    Friend WithEvents lblP1_49 As System.Windows.Forms.Label
    Friend WithEvents lblP1_50 As System.Windows.Forms.Label
    Friend WithEvents lblP1_51 As System.Windows.Forms.Label
    Friend WithEvents lblP1_52 As System.Windows.Forms.Label
    Friend WithEvents lblP1_53 As System.Windows.Forms.Label
    Friend WithEvents lblP1_54 As System.Windows.Forms.Label
    Friend WithEvents lblP1_55 As System.Windows.Forms.Label
    Friend WithEvents lblP1_56 As System.Windows.Forms.Label
    Friend WithEvents lblP1_57 As System.Windows.Forms.Label
    Friend WithEvents lblP1_58 As System.Windows.Forms.Label
    Friend WithEvents lblP1_59 As System.Windows.Forms.Label
    Friend WithEvents lblP1_60 As System.Windows.Forms.Label
    Friend WithEvents lblP1_61 As System.Windows.Forms.Label
    Friend WithEvents lblP1_62 As System.Windows.Forms.Label
    Friend WithEvents lblP1_63 As System.Windows.Forms.Label
    Friend WithEvents lblP1_64 As System.Windows.Forms.Label
    Friend WithEvents lblP1_65 As System.Windows.Forms.Label
    Friend WithEvents lblP1_66 As System.Windows.Forms.Label
End Class
