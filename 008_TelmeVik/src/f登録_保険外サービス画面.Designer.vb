<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f登録_保険外サービス画面
    Inherits System.Windows.Forms.Form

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.My登録情報_保険外サービスPageButton1 = New TelmeVik.My登録情報_保険外サービスPageButton
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.txt課金コード = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txt名称カナ = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txt課金名称 = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txt分類 = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txt金額 = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.cmb介護保険サービス種類との関連 = New System.Windows.Forms.ComboBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.txt保険外単独専用_サービス種類 = New System.Windows.Forms.TextBox
        Me.chk医療費控除の対象とする = New System.Windows.Forms.CheckBox
        Me.chk回数を印刷しない = New System.Windows.Forms.CheckBox
        Me.chk通所日付別で表示対象とする = New System.Windows.Forms.CheckBox
        Me.chk無効 = New System.Windows.Forms.CheckBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.txt無効理由 = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.txt備考 = New System.Windows.Forms.TextBox
        Me.grp対象サービス種類 = New System.Windows.Forms.GroupBox
        Me.chk種類11_訪問介護 = New System.Windows.Forms.CheckBox
        Me.chk種類12_訪問入浴 = New System.Windows.Forms.CheckBox
        Me.chk種類13_訪問看護 = New System.Windows.Forms.CheckBox
        Me.chk種類14_訪問リハ = New System.Windows.Forms.CheckBox
        Me.chk種類15_通所介護 = New System.Windows.Forms.CheckBox
        Me.chk種類16_通所リハ = New System.Windows.Forms.CheckBox
        Me.chk種類17_用具貸与 = New System.Windows.Forms.CheckBox
        Me.chk種類31_療養指導 = New System.Windows.Forms.CheckBox
        Me.chk種類71_夜間対応型訪問介護 = New System.Windows.Forms.CheckBox
        Me.chk種類72_地域密着通所介護 = New System.Windows.Forms.CheckBox
        Me.chk種類73_小規模多機能 = New System.Windows.Forms.CheckBox
        Me.chk種類76_定期巡回 = New System.Windows.Forms.CheckBox
        Me.chk種類77_複合型サービス = New System.Windows.Forms.CheckBox
        Me.btn新規 = New System.Windows.Forms.Button
        Me.btn保存 = New System.Windows.Forms.Button
        Me.btn削除 = New System.Windows.Forms.Button
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.grp対象サービス種類.SuspendLayout()
        Me.SuspendLayout()
        '
        'My登録情報_保険外サービスPageButton1
        '
        Me.My登録情報_保険外サービスPageButton1.BackColor = System.Drawing.Color.White
        Me.My登録情報_保険外サービスPageButton1.Location = New System.Drawing.Point(34, 48)
        Me.My登録情報_保険外サービスPageButton1.Name = "My登録情報_保険外サービスPageButton1"
        Me.My登録情報_保険外サービスPageButton1.Size = New System.Drawing.Size(875, 42)
        Me.My登録情報_保険外サービスPageButton1.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.AutoSize = False
        Me.Label3.Text = "保険外サービス情報"
        Me.Label3.Location = New System.Drawing.Point(40, 100)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(200, 16)
        Me.Label3.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = False
        Me.Label1.Text = "コード"
        Me.Label1.Location = New System.Drawing.Point(40, 134)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(90, 12)
        Me.Label1.TabIndex = 2
        '
        'txt課金コード
        '
        Me.txt課金コード.Tag = "課金コード,varchar"
        Me.txt課金コード.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.txt課金コード.Location = New System.Drawing.Point(140, 130)
        Me.txt課金コード.Name = "txt課金コード"
        Me.txt課金コード.Size = New System.Drawing.Size(120, 19)
        Me.txt課金コード.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = False
        Me.Label2.Text = "ふりがな"
        Me.Label2.Location = New System.Drawing.Point(40, 162)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(90, 12)
        Me.Label2.TabIndex = 4
        '
        'txt名称カナ
        '
        Me.txt名称カナ.Tag = "名称カナ,varchar"
        Me.txt名称カナ.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.txt名称カナ.Location = New System.Drawing.Point(140, 158)
        Me.txt名称カナ.Name = "txt名称カナ"
        Me.txt名称カナ.Size = New System.Drawing.Size(300, 19)
        Me.txt名称カナ.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.AutoSize = False
        Me.Label4.Text = "名称"
        Me.Label4.Location = New System.Drawing.Point(40, 190)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(90, 12)
        Me.Label4.TabIndex = 6
        '
        'txt課金名称
        '
        Me.txt課金名称.Tag = "課金名称,varchar"
        Me.txt課金名称.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.txt課金名称.Location = New System.Drawing.Point(140, 186)
        Me.txt課金名称.Name = "txt課金名称"
        Me.txt課金名称.Size = New System.Drawing.Size(300, 19)
        Me.txt課金名称.TabIndex = 7
        '
        'Label5
        '
        Me.Label5.AutoSize = False
        Me.Label5.Text = "分類"
        Me.Label5.Location = New System.Drawing.Point(40, 218)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(90, 12)
        Me.Label5.TabIndex = 8
        '
        'txt分類
        '
        Me.txt分類.Tag = "分類,varchar"
        Me.txt分類.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.txt分類.Location = New System.Drawing.Point(140, 214)
        Me.txt分類.Name = "txt分類"
        Me.txt分類.Size = New System.Drawing.Size(200, 19)
        Me.txt分類.TabIndex = 9
        '
        'Label6
        '
        Me.Label6.AutoSize = False
        Me.Label6.Text = "単価（円）"
        Me.Label6.Location = New System.Drawing.Point(40, 246)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(90, 12)
        Me.Label6.TabIndex = 10
        '
        'txt金額
        '
        Me.txt金額.Tag = "金額,int"
        Me.txt金額.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.txt金額.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt金額.Location = New System.Drawing.Point(140, 242)
        Me.txt金額.Name = "txt金額"
        Me.txt金額.Size = New System.Drawing.Size(100, 19)
        Me.txt金額.TabIndex = 11
        '
        'Label7
        '
        Me.Label7.AutoSize = False
        Me.Label7.Text = "介護保険との関連"
        Me.Label7.Location = New System.Drawing.Point(40, 274)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(100, 12)
        Me.Label7.TabIndex = 12
        '
        'cmb介護保険サービス種類との関連
        '
        Me.cmb介護保険サービス種類との関連.Tag = "介護保険サービス種類との関連,varchar"
        Me.cmb介護保険サービス種類との関連.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb介護保険サービス種類との関連.Items.AddRange(New Object() {New cComboData("1.なし", "1.なし"), New cComboData("2.あり", "2.あり")})
        Me.cmb介護保険サービス種類との関連.Location = New System.Drawing.Point(140, 270)
        Me.cmb介護保険サービス種類との関連.Name = "cmb介護保険サービス種類との関連"
        Me.cmb介護保険サービス種類との関連.Size = New System.Drawing.Size(120, 20)
        Me.cmb介護保険サービス種類との関連.TabIndex = 13
        '
        'Label8
        '
        Me.Label8.AutoSize = False
        Me.Label8.Text = "単独時のサービス種類"
        Me.Label8.Location = New System.Drawing.Point(40, 302)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(100, 12)
        Me.Label8.TabIndex = 14
        '
        'txt保険外単独専用_サービス種類
        '
        Me.txt保険外単独専用_サービス種類.Tag = "保険外単独専用_サービス種類,varchar"
        Me.txt保険外単独専用_サービス種類.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.txt保険外単独専用_サービス種類.Location = New System.Drawing.Point(140, 298)
        Me.txt保険外単独専用_サービス種類.Name = "txt保険外単独専用_サービス種類"
        Me.txt保険外単独専用_サービス種類.Size = New System.Drawing.Size(60, 19)
        Me.txt保険外単独専用_サービス種類.TabIndex = 15
        '
        'chk医療費控除の対象とする
        '
        Me.chk医療費控除の対象とする.Tag = "医療費控除の対象とする,varchar,1"
        Me.chk医療費控除の対象とする.Text = "医療費控除の対象とする"
        Me.chk医療費控除の対象とする.Location = New System.Drawing.Point(140, 326)
        Me.chk医療費控除の対象とする.Name = "chk医療費控除の対象とする"
        Me.chk医療費控除の対象とする.Size = New System.Drawing.Size(250, 18)
        Me.chk医療費控除の対象とする.TabIndex = 16
        '
        'chk回数を印刷しない
        '
        Me.chk回数を印刷しない.Tag = "回数を印刷しない,varchar,1"
        Me.chk回数を印刷しない.Text = "回数を印刷しない"
        Me.chk回数を印刷しない.Location = New System.Drawing.Point(140, 348)
        Me.chk回数を印刷しない.Name = "chk回数を印刷しない"
        Me.chk回数を印刷しない.Size = New System.Drawing.Size(250, 18)
        Me.chk回数を印刷しない.TabIndex = 17
        '
        'chk通所日付別で表示対象とする
        '
        Me.chk通所日付別で表示対象とする.Tag = "通所日付別で表示対象とする,varchar,1"
        Me.chk通所日付別で表示対象とする.Text = "通所日付別で表示対象とする"
        Me.chk通所日付別で表示対象とする.Location = New System.Drawing.Point(140, 370)
        Me.chk通所日付別で表示対象とする.Name = "chk通所日付別で表示対象とする"
        Me.chk通所日付別で表示対象とする.Size = New System.Drawing.Size(250, 18)
        Me.chk通所日付別で表示対象とする.TabIndex = 18
        '
        'chk無効
        '
        Me.chk無効.Tag = "有効フラグ,varchar,1,反"
        Me.chk無効.Text = "無効"
        Me.chk無効.Location = New System.Drawing.Point(140, 392)
        Me.chk無効.Name = "chk無効"
        Me.chk無効.Size = New System.Drawing.Size(80, 18)
        Me.chk無効.TabIndex = 19
        '
        'Label9
        '
        Me.Label9.AutoSize = False
        Me.Label9.Text = "無効理由"
        Me.Label9.Location = New System.Drawing.Point(40, 418)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(90, 12)
        Me.Label9.TabIndex = 20
        '
        'txt無効理由
        '
        Me.txt無効理由.Tag = "無効理由,varchar"
        Me.txt無効理由.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.txt無効理由.Location = New System.Drawing.Point(140, 414)
        Me.txt無効理由.Name = "txt無効理由"
        Me.txt無効理由.Size = New System.Drawing.Size(300, 19)
        Me.txt無効理由.TabIndex = 21
        '
        'Label10
        '
        Me.Label10.AutoSize = False
        Me.Label10.Text = "備考"
        Me.Label10.Location = New System.Drawing.Point(40, 446)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(90, 12)
        Me.Label10.TabIndex = 22
        '
        'txt備考
        '
        Me.txt備考.Tag = "備考,varchar"
        Me.txt備考.Multiline = True
        Me.txt備考.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.txt備考.Location = New System.Drawing.Point(140, 442)
        Me.txt備考.Name = "txt備考"
        Me.txt備考.Size = New System.Drawing.Size(300, 60)
        Me.txt備考.TabIndex = 23
        '
        'grp対象サービス種類
        '
        Me.grp対象サービス種類.Controls.Add(Me.chk種類11_訪問介護)
        Me.grp対象サービス種類.Controls.Add(Me.chk種類12_訪問入浴)
        Me.grp対象サービス種類.Controls.Add(Me.chk種類13_訪問看護)
        Me.grp対象サービス種類.Controls.Add(Me.chk種類14_訪問リハ)
        Me.grp対象サービス種類.Controls.Add(Me.chk種類15_通所介護)
        Me.grp対象サービス種類.Controls.Add(Me.chk種類16_通所リハ)
        Me.grp対象サービス種類.Controls.Add(Me.chk種類17_用具貸与)
        Me.grp対象サービス種類.Controls.Add(Me.chk種類31_療養指導)
        Me.grp対象サービス種類.Controls.Add(Me.chk種類71_夜間対応型訪問介護)
        Me.grp対象サービス種類.Controls.Add(Me.chk種類72_地域密着通所介護)
        Me.grp対象サービス種類.Controls.Add(Me.chk種類73_小規模多機能)
        Me.grp対象サービス種類.Controls.Add(Me.chk種類76_定期巡回)
        Me.grp対象サービス種類.Controls.Add(Me.chk種類77_複合型サービス)
        Me.grp対象サービス種類.Text = "付帯する介護保険サービス種類"
        Me.grp対象サービス種類.Location = New System.Drawing.Point(480, 130)
        Me.grp対象サービス種類.Name = "grp対象サービス種類"
        Me.grp対象サービス種類.Size = New System.Drawing.Size(420, 250)
        Me.grp対象サービス種類.TabIndex = 24
        '
        'chk種類11_訪問介護
        '
        Me.chk種類11_訪問介護.Tag = "種類11_訪問介護,varchar,1"
        Me.chk種類11_訪問介護.Text = "11 訪問介護"
        Me.chk種類11_訪問介護.Location = New System.Drawing.Point(16, 24)
        Me.chk種類11_訪問介護.Name = "chk種類11_訪問介護"
        Me.chk種類11_訪問介護.Size = New System.Drawing.Size(190, 18)
        Me.chk種類11_訪問介護.TabIndex = 25
        '
        'chk種類12_訪問入浴
        '
        Me.chk種類12_訪問入浴.Tag = "種類12_訪問入浴,varchar,1"
        Me.chk種類12_訪問入浴.Text = "12 訪問入浴"
        Me.chk種類12_訪問入浴.Location = New System.Drawing.Point(216, 24)
        Me.chk種類12_訪問入浴.Name = "chk種類12_訪問入浴"
        Me.chk種類12_訪問入浴.Size = New System.Drawing.Size(190, 18)
        Me.chk種類12_訪問入浴.TabIndex = 26
        '
        'chk種類13_訪問看護
        '
        Me.chk種類13_訪問看護.Tag = "種類13_訪問看護,varchar,1"
        Me.chk種類13_訪問看護.Text = "13 訪問看護"
        Me.chk種類13_訪問看護.Location = New System.Drawing.Point(16, 54)
        Me.chk種類13_訪問看護.Name = "chk種類13_訪問看護"
        Me.chk種類13_訪問看護.Size = New System.Drawing.Size(190, 18)
        Me.chk種類13_訪問看護.TabIndex = 27
        '
        'chk種類14_訪問リハ
        '
        Me.chk種類14_訪問リハ.Tag = "種類14_訪問リハ,varchar,1"
        Me.chk種類14_訪問リハ.Text = "14 訪問リハ"
        Me.chk種類14_訪問リハ.Location = New System.Drawing.Point(216, 54)
        Me.chk種類14_訪問リハ.Name = "chk種類14_訪問リハ"
        Me.chk種類14_訪問リハ.Size = New System.Drawing.Size(190, 18)
        Me.chk種類14_訪問リハ.TabIndex = 28
        '
        'chk種類15_通所介護
        '
        Me.chk種類15_通所介護.Tag = "種類15_通所介護,varchar,1"
        Me.chk種類15_通所介護.Text = "15 通所介護"
        Me.chk種類15_通所介護.Location = New System.Drawing.Point(16, 84)
        Me.chk種類15_通所介護.Name = "chk種類15_通所介護"
        Me.chk種類15_通所介護.Size = New System.Drawing.Size(190, 18)
        Me.chk種類15_通所介護.TabIndex = 29
        '
        'chk種類16_通所リハ
        '
        Me.chk種類16_通所リハ.Tag = "種類16_通所リハ,varchar,1"
        Me.chk種類16_通所リハ.Text = "16 通所リハ"
        Me.chk種類16_通所リハ.Location = New System.Drawing.Point(216, 84)
        Me.chk種類16_通所リハ.Name = "chk種類16_通所リハ"
        Me.chk種類16_通所リハ.Size = New System.Drawing.Size(190, 18)
        Me.chk種類16_通所リハ.TabIndex = 30
        '
        'chk種類17_用具貸与
        '
        Me.chk種類17_用具貸与.Tag = "種類17_用具貸与,varchar,1"
        Me.chk種類17_用具貸与.Text = "17 用具貸与"
        Me.chk種類17_用具貸与.Location = New System.Drawing.Point(16, 114)
        Me.chk種類17_用具貸与.Name = "chk種類17_用具貸与"
        Me.chk種類17_用具貸与.Size = New System.Drawing.Size(190, 18)
        Me.chk種類17_用具貸与.TabIndex = 31
        '
        'chk種類31_療養指導
        '
        Me.chk種類31_療養指導.Tag = "種類31_療養指導,varchar,1"
        Me.chk種類31_療養指導.Text = "31 療養指導"
        Me.chk種類31_療養指導.Location = New System.Drawing.Point(216, 114)
        Me.chk種類31_療養指導.Name = "chk種類31_療養指導"
        Me.chk種類31_療養指導.Size = New System.Drawing.Size(190, 18)
        Me.chk種類31_療養指導.TabIndex = 32
        '
        'chk種類71_夜間対応型訪問介護
        '
        Me.chk種類71_夜間対応型訪問介護.Tag = "種類71_夜間対応型訪問介護,varchar,1"
        Me.chk種類71_夜間対応型訪問介護.Text = "71 夜間対応型訪問介護"
        Me.chk種類71_夜間対応型訪問介護.Location = New System.Drawing.Point(16, 144)
        Me.chk種類71_夜間対応型訪問介護.Name = "chk種類71_夜間対応型訪問介護"
        Me.chk種類71_夜間対応型訪問介護.Size = New System.Drawing.Size(190, 18)
        Me.chk種類71_夜間対応型訪問介護.TabIndex = 33
        '
        'chk種類72_地域密着通所介護
        '
        Me.chk種類72_地域密着通所介護.Tag = "種類72_地域密着通所介護,varchar,1"
        Me.chk種類72_地域密着通所介護.Text = "72 地域密着通所介護"
        Me.chk種類72_地域密着通所介護.Location = New System.Drawing.Point(216, 144)
        Me.chk種類72_地域密着通所介護.Name = "chk種類72_地域密着通所介護"
        Me.chk種類72_地域密着通所介護.Size = New System.Drawing.Size(190, 18)
        Me.chk種類72_地域密着通所介護.TabIndex = 34
        '
        'chk種類73_小規模多機能
        '
        Me.chk種類73_小規模多機能.Tag = "種類73_小規模多機能,varchar,1"
        Me.chk種類73_小規模多機能.Text = "73 小規模多機能"
        Me.chk種類73_小規模多機能.Location = New System.Drawing.Point(16, 174)
        Me.chk種類73_小規模多機能.Name = "chk種類73_小規模多機能"
        Me.chk種類73_小規模多機能.Size = New System.Drawing.Size(190, 18)
        Me.chk種類73_小規模多機能.TabIndex = 35
        '
        'chk種類76_定期巡回
        '
        Me.chk種類76_定期巡回.Tag = "種類76_定期巡回,varchar,1"
        Me.chk種類76_定期巡回.Text = "76 定期巡回"
        Me.chk種類76_定期巡回.Location = New System.Drawing.Point(216, 174)
        Me.chk種類76_定期巡回.Name = "chk種類76_定期巡回"
        Me.chk種類76_定期巡回.Size = New System.Drawing.Size(190, 18)
        Me.chk種類76_定期巡回.TabIndex = 36
        '
        'chk種類77_複合型サービス
        '
        Me.chk種類77_複合型サービス.Tag = "種類77_複合型サービス,varchar,1"
        Me.chk種類77_複合型サービス.Text = "77 複合型サービス"
        Me.chk種類77_複合型サービス.Location = New System.Drawing.Point(16, 204)
        Me.chk種類77_複合型サービス.Name = "chk種類77_複合型サービス"
        Me.chk種類77_複合型サービス.Size = New System.Drawing.Size(190, 18)
        Me.chk種類77_複合型サービス.TabIndex = 37
        '
        'btn新規
        '
        Me.btn新規.Text = "新規"
        Me.btn新規.UseVisualStyleBackColor = True
        Me.btn新規.Tag = "新規"
        Me.btn新規.Location = New System.Drawing.Point(480, 400)
        Me.btn新規.Name = "btn新規"
        Me.btn新規.Size = New System.Drawing.Size(74, 22)
        Me.btn新規.TabIndex = 38
        '
        'btn保存
        '
        Me.btn保存.Text = "保存"
        Me.btn保存.UseVisualStyleBackColor = True
        Me.btn保存.Tag = "保存"
        Me.btn保存.Location = New System.Drawing.Point(560, 400)
        Me.btn保存.Name = "btn保存"
        Me.btn保存.Size = New System.Drawing.Size(74, 22)
        Me.btn保存.TabIndex = 39
        '
        'btn削除
        '
        Me.btn削除.Text = "削除"
        Me.btn削除.UseVisualStyleBackColor = True
        Me.btn削除.Tag = "削除"
        Me.btn削除.Location = New System.Drawing.Point(640, 400)
        Me.btn削除.Name = "btn削除"
        Me.btn削除.Size = New System.Drawing.Size(74, 22)
        Me.btn削除.TabIndex = 40
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(1014, 664)
        Me.PictureBox1.TabIndex = 41
        '
        'f登録_保険外サービス画面
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1014, 664)
        Me.Controls.Add(Me.btn削除)
        Me.Controls.Add(Me.btn保存)
        Me.Controls.Add(Me.btn新規)
        Me.Controls.Add(Me.grp対象サービス種類)
        Me.Controls.Add(Me.txt備考)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.txt無効理由)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.chk無効)
        Me.Controls.Add(Me.chk通所日付別で表示対象とする)
        Me.Controls.Add(Me.chk回数を印刷しない)
        Me.Controls.Add(Me.chk医療費控除の対象とする)
        Me.Controls.Add(Me.txt保険外単独専用_サービス種類)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.cmb介護保険サービス種類との関連)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txt金額)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txt分類)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txt課金名称)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txt名称カナ)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txt課金コード)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.My登録情報_保険外サービスPageButton1)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "f登録_保険外サービス画面"
        Me.ShowInTaskbar = False
        Me.Text = "f登録_保険外サービス画面"
        Me.grp対象サービス種類.ResumeLayout(False)
        Me.grp対象サービス種類.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents My登録情報_保険外サービスPageButton1 As TelmeVik.My登録情報_保険外サービスPageButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txt課金コード As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txt名称カナ As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txt課金名称 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txt分類 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txt金額 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cmb介護保険サービス種類との関連 As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txt保険外単独専用_サービス種類 As System.Windows.Forms.TextBox
    Friend WithEvents chk医療費控除の対象とする As System.Windows.Forms.CheckBox
    Friend WithEvents chk回数を印刷しない As System.Windows.Forms.CheckBox
    Friend WithEvents chk通所日付別で表示対象とする As System.Windows.Forms.CheckBox
    Friend WithEvents chk無効 As System.Windows.Forms.CheckBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txt無効理由 As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txt備考 As System.Windows.Forms.TextBox
    Friend WithEvents grp対象サービス種類 As System.Windows.Forms.GroupBox
    Friend WithEvents chk種類11_訪問介護 As System.Windows.Forms.CheckBox
    Friend WithEvents chk種類12_訪問入浴 As System.Windows.Forms.CheckBox
    Friend WithEvents chk種類13_訪問看護 As System.Windows.Forms.CheckBox
    Friend WithEvents chk種類14_訪問リハ As System.Windows.Forms.CheckBox
    Friend WithEvents chk種類15_通所介護 As System.Windows.Forms.CheckBox
    Friend WithEvents chk種類16_通所リハ As System.Windows.Forms.CheckBox
    Friend WithEvents chk種類17_用具貸与 As System.Windows.Forms.CheckBox
    Friend WithEvents chk種類31_療養指導 As System.Windows.Forms.CheckBox
    Friend WithEvents chk種類71_夜間対応型訪問介護 As System.Windows.Forms.CheckBox
    Friend WithEvents chk種類72_地域密着通所介護 As System.Windows.Forms.CheckBox
    Friend WithEvents chk種類73_小規模多機能 As System.Windows.Forms.CheckBox
    Friend WithEvents chk種類76_定期巡回 As System.Windows.Forms.CheckBox
    Friend WithEvents chk種類77_複合型サービス As System.Windows.Forms.CheckBox
    Friend WithEvents btn新規 As System.Windows.Forms.Button
    Friend WithEvents btn保存 As System.Windows.Forms.Button
    Friend WithEvents btn削除 As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
End Class
