<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f請求_国保連or包括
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
        Me.cmb請求対象年月 = New System.Windows.Forms.ComboBox()
        Me.base1 = New System.Windows.Forms.Panel()
        Me.radio一括 = New System.Windows.Forms.RadioButton()
        Me.MySelectYomi1 = New TelmeVik.MySelectYomi()
        Me.btn給付管理票の結合 = New System.Windows.Forms.Button()
        Me.base対象者リスト = New System.Windows.Forms.PictureBox()
        Me.scrl対象者リスト = New System.Windows.Forms.VScrollBar()
        Me.lbl氏名01 = New System.Windows.Forms.Label()
        Me.lbl被保番号01 = New System.Windows.Forms.Label()
        Me.radio新規01 = New System.Windows.Forms.RadioButton()
        Me.radio修正01 = New System.Windows.Forms.RadioButton()
        Me.radio取消01 = New System.Windows.Forms.RadioButton()
        Me.radioなし01 = New System.Windows.Forms.RadioButton()
        Me.chk計画費01 = New System.Windows.Forms.CheckBox()
        Me.chk提供費01 = New System.Windows.Forms.CheckBox()
        Me.chk様式11 = New System.Windows.Forms.CheckBox()
        Me.chk様式7 = New System.Windows.Forms.CheckBox()
        Me.chk委託先専門員番号の省略 = New System.Windows.Forms.CheckBox()
        Me.chk様式2_3_6_8 = New System.Windows.Forms.CheckBox()
        Me.lst請求JOB = New TelmeVik.MyGradSelectList()
        Me.lst国保連ファイル = New TelmeVik.MySelectList()
        Me.lstフォルダ内容 = New TelmeVik.MySelectList()
        Me.lbl選択利用者数 = New System.Windows.Forms.Label()
        Me.lbl給付数 = New System.Windows.Forms.Label()
        Me.lbl計画数 = New System.Windows.Forms.Label()
        Me.lbl提供数 = New System.Windows.Forms.Label()
        Me.lbl表示利用者数 = New System.Windows.Forms.Label()
        Me.radioMOフロッピィ = New System.Windows.Forms.RadioButton()
        Me.radio国保連伝送ソフトへ引継ぎ = New System.Windows.Forms.RadioButton()
        Me.radio国保連伝送ソフトへ引継ぎ_インターネット請求 = New System.Windows.Forms.RadioButton()
        Me.radioでんそう君ソフトへ引き継ぎ = New System.Windows.Forms.RadioButton()
        Me.radioCD_R用データ作成 = New System.Windows.Forms.RadioButton()
        Me.btnでんそう君状態確認 = New System.Windows.Forms.Button()
        Me.chkMOに出力 = New System.Windows.Forms.CheckBox()
        Me.grp請求計算対象の登録と計算 = New System.Windows.Forms.GroupBox()
        Me.grpデータ出力先の選択 = New System.Windows.Forms.GroupBox()
        Me.btn請求計算対象の登録と計算 = New TelmeVik.MyButton()
        Me.btn請求データ保存先の指定と出力 = New TelmeVik.MyButton()
        Me.btn請求計算 = New System.Windows.Forms.Button()
        Me.btn請求データ印刷_様式 = New System.Windows.Forms.Button()
        Me.btn請求データ印刷_一覧 = New System.Windows.Forms.Button()
        Me.grp請求データ出力先の状態 = New System.Windows.Forms.GroupBox()
        Me.btn請求対象として登録 = New System.Windows.Forms.Button()
        Me.radio個別 = New System.Windows.Forms.RadioButton()
        Me.cmb事業所番号 = New System.Windows.Forms.ComboBox()
        Me.cmbドライブ_国保連 = New System.Windows.Forms.ComboBox()
        Me.btn選択先へ出力 = New System.Windows.Forms.Button()
        Me.btnファイル削除 = New System.Windows.Forms.Button()
        Me.btnドライブ再表示 = New System.Windows.Forms.Button()
        Me.btnMO_フロッピィ再表示 = New System.Windows.Forms.Button()
        Me.btn削除 = New System.Windows.Forms.Button()
        Me.grp作成済み国保連データ = New System.Windows.Forms.GroupBox()
        Me.lbl出力ドライブ = New TelmeVik.My3Dパネル()
        Me.chk複数メディア分割 = New System.Windows.Forms.CheckBox()
        Me.base1.SuspendLayout()
        Me.grp請求計算対象の登録と計算.SuspendLayout()
        Me.grpデータ出力先の選択.SuspendLayout()
        Me.grp請求データ出力先の状態.SuspendLayout()
        Me.grp作成済み国保連データ.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn削除
        '
        Me.Controls.Add(Me.btn削除)
        Me.btn削除.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn削除.Location = New System.Drawing.Point(921, 47)
        Me.btn削除.Name = "btn削除"
        Me.btn削除.Size = New System.Drawing.Size(59, 22)
        Me.btn削除.Text = "削除"
        '
        'cmb請求対象年月
        '
        Me.Controls.Add(Me.cmb請求対象年月)
        Me.cmb請求対象年月.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb請求対象年月.Location = New System.Drawing.Point(10, 150)
        Me.cmb請求対象年月.Name = "cmb請求対象年月"
        Me.cmb請求対象年月.Size = New System.Drawing.Size(150, 20)
        '
        'base1
        '
        Me.Controls.Add(Me.base1)
        '
        'radio一括
        '
        Me.base1.Controls.Add(Me.radio一括)
        Me.radio一括.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.radio一括.AutoSize = True
        Me.radio一括.Location = New System.Drawing.Point(8, 18)
        Me.radio一括.Name = "radio一括"
        Me.radio一括.Size = New System.Drawing.Size(120, 16)
        Me.radio一括.Text = "radio一括"
        '
        'MySelectYomi1
        '
        Me.base1.Controls.Add(Me.MySelectYomi1)
        Me.MySelectYomi1.Location = New System.Drawing.Point(136, 18)
        Me.MySelectYomi1.Name = "MySelectYomi1"
        Me.MySelectYomi1.Size = New System.Drawing.Size(150, 20)
        '
        'btn給付管理票の結合
        '
        Me.base1.Controls.Add(Me.btn給付管理票の結合)
        Me.btn給付管理票の結合.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn給付管理票の結合.Location = New System.Drawing.Point(294, 18)
        Me.btn給付管理票の結合.Name = "btn給付管理票の結合"
        Me.btn給付管理票の結合.Size = New System.Drawing.Size(90, 22)
        Me.btn給付管理票の結合.Text = "給付管理票の結合"
        '
        'base対象者リスト
        '
        Me.base1.Controls.Add(Me.base対象者リスト)
        Me.base対象者リスト.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.base対象者リスト.Location = New System.Drawing.Point(392, 18)
        Me.base対象者リスト.Name = "base対象者リスト"
        Me.base対象者リスト.Size = New System.Drawing.Size(40, 40)
        '
        'scrl対象者リスト
        '
        Me.base1.Controls.Add(Me.scrl対象者リスト)
        Me.scrl対象者リスト.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.scrl対象者リスト.Location = New System.Drawing.Point(8, 64)
        Me.scrl対象者リスト.Name = "scrl対象者リスト"
        Me.scrl対象者リスト.Size = New System.Drawing.Size(150, 20)
        Me.scrl対象者リスト.Text = "scrl対象者リスト"
        '
        'lbl氏名01
        '
        Me.base1.Controls.Add(Me.lbl氏名01)
        Me.lbl氏名01.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl氏名01.AutoSize = True
        Me.lbl氏名01.Location = New System.Drawing.Point(166, 64)
        Me.lbl氏名01.Name = "lbl氏名01"
        Me.lbl氏名01.Size = New System.Drawing.Size(120, 12)
        Me.lbl氏名01.Text = "氏名01"
        '
        'lbl被保番号01
        '
        Me.base1.Controls.Add(Me.lbl被保番号01)
        Me.lbl被保番号01.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl被保番号01.AutoSize = True
        Me.lbl被保番号01.Location = New System.Drawing.Point(294, 64)
        Me.lbl被保番号01.Name = "lbl被保番号01"
        Me.lbl被保番号01.Size = New System.Drawing.Size(120, 12)
        Me.lbl被保番号01.Text = "被保番号01"
        '
        'radio新規01
        '
        Me.base1.Controls.Add(Me.radio新規01)
        Me.radio新規01.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.radio新規01.AutoSize = True
        Me.radio新規01.Location = New System.Drawing.Point(8, 90)
        Me.radio新規01.Name = "radio新規01"
        Me.radio新規01.Size = New System.Drawing.Size(120, 16)
        Me.radio新規01.Text = "radio新規01"
        '
        'radio修正01
        '
        Me.base1.Controls.Add(Me.radio修正01)
        Me.radio修正01.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.radio修正01.AutoSize = True
        Me.radio修正01.Location = New System.Drawing.Point(136, 90)
        Me.radio修正01.Name = "radio修正01"
        Me.radio修正01.Size = New System.Drawing.Size(120, 16)
        Me.radio修正01.Text = "radio修正01"
        '
        'radio取消01
        '
        Me.base1.Controls.Add(Me.radio取消01)
        Me.radio取消01.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.radio取消01.AutoSize = True
        Me.radio取消01.Location = New System.Drawing.Point(264, 90)
        Me.radio取消01.Name = "radio取消01"
        Me.radio取消01.Size = New System.Drawing.Size(120, 16)
        Me.radio取消01.Text = "radio取消01"
        '
        'radioなし01
        '
        Me.base1.Controls.Add(Me.radioなし01)
        Me.radioなし01.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.radioなし01.AutoSize = True
        Me.radioなし01.Location = New System.Drawing.Point(8, 112)
        Me.radioなし01.Name = "radioなし01"
        Me.radioなし01.Size = New System.Drawing.Size(120, 16)
        Me.radioなし01.Text = "radioなし01"
        '
        'chk計画費01
        '
        Me.base1.Controls.Add(Me.chk計画費01)
        Me.chk計画費01.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk計画費01.AutoSize = True
        Me.chk計画費01.Location = New System.Drawing.Point(136, 112)
        Me.chk計画費01.Name = "chk計画費01"
        Me.chk計画費01.Size = New System.Drawing.Size(180, 16)
        Me.chk計画費01.Text = "計画費01"
        '
        'chk提供費01
        '
        Me.base1.Controls.Add(Me.chk提供費01)
        Me.chk提供費01.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk提供費01.AutoSize = True
        Me.chk提供費01.Location = New System.Drawing.Point(8, 134)
        Me.chk提供費01.Name = "chk提供費01"
        Me.chk提供費01.Size = New System.Drawing.Size(180, 16)
        Me.chk提供費01.Text = "提供費01"
        '
        'chk様式11
        '
        Me.base1.Controls.Add(Me.chk様式11)
        Me.chk様式11.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk様式11.AutoSize = True
        Me.chk様式11.Location = New System.Drawing.Point(196, 134)
        Me.chk様式11.Name = "chk様式11"
        Me.chk様式11.Size = New System.Drawing.Size(180, 16)
        Me.chk様式11.Text = "様式11"
        '
        'chk様式7
        '
        Me.base1.Controls.Add(Me.chk様式7)
        Me.chk様式7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk様式7.AutoSize = True
        Me.chk様式7.Location = New System.Drawing.Point(8, 156)
        Me.chk様式7.Name = "chk様式7"
        Me.chk様式7.Size = New System.Drawing.Size(180, 16)
        Me.chk様式7.Text = "様式7"
        '
        'chk委託先専門員番号の省略
        '
        Me.base1.Controls.Add(Me.chk委託先専門員番号の省略)
        Me.chk委託先専門員番号の省略.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk委託先専門員番号の省略.AutoSize = True
        Me.chk委託先専門員番号の省略.Location = New System.Drawing.Point(196, 156)
        Me.chk委託先専門員番号の省略.Name = "chk委託先専門員番号の省略"
        Me.chk委託先専門員番号の省略.Size = New System.Drawing.Size(180, 16)
        Me.chk委託先専門員番号の省略.Text = "委託先専門員番号の省略"
        '
        'chk様式2_3_6_8
        '
        Me.base1.Controls.Add(Me.chk様式2_3_6_8)
        Me.chk様式2_3_6_8.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk様式2_3_6_8.AutoSize = True
        Me.chk様式2_3_6_8.Location = New System.Drawing.Point(8, 178)
        Me.chk様式2_3_6_8.Name = "chk様式2_3_6_8"
        Me.chk様式2_3_6_8.Size = New System.Drawing.Size(180, 16)
        Me.chk様式2_3_6_8.Text = "様式2_3_6_8"
        '
        'lst請求JOB
        '
        Me.base1.Controls.Add(Me.lst請求JOB)
        Me.lst請求JOB.Location = New System.Drawing.Point(196, 178)
        Me.lst請求JOB.Name = "lst請求JOB"
        Me.lst請求JOB.Size = New System.Drawing.Size(150, 20)
        '
        'lst国保連ファイル
        '
        Me.base1.Controls.Add(Me.lst国保連ファイル)
        Me.lst国保連ファイル.Location = New System.Drawing.Point(8, 204)
        Me.lst国保連ファイル.Name = "lst国保連ファイル"
        Me.lst国保連ファイル.Size = New System.Drawing.Size(150, 20)
        '
        'lstフォルダ内容
        '
        Me.base1.Controls.Add(Me.lstフォルダ内容)
        Me.lstフォルダ内容.Location = New System.Drawing.Point(166, 204)
        Me.lstフォルダ内容.Name = "lstフォルダ内容"
        Me.lstフォルダ内容.Size = New System.Drawing.Size(150, 20)
        '
        'lbl選択利用者数
        '
        Me.base1.Controls.Add(Me.lbl選択利用者数)
        Me.lbl選択利用者数.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl選択利用者数.AutoSize = True
        Me.lbl選択利用者数.Location = New System.Drawing.Point(324, 204)
        Me.lbl選択利用者数.Name = "lbl選択利用者数"
        Me.lbl選択利用者数.Size = New System.Drawing.Size(120, 12)
        Me.lbl選択利用者数.Text = "選択利用者数"
        '
        'lbl給付数
        '
        Me.base1.Controls.Add(Me.lbl給付数)
        Me.lbl給付数.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl給付数.AutoSize = True
        Me.lbl給付数.Location = New System.Drawing.Point(8, 230)
        Me.lbl給付数.Name = "lbl給付数"
        Me.lbl給付数.Size = New System.Drawing.Size(120, 12)
        Me.lbl給付数.Text = "給付数"
        '
        'lbl計画数
        '
        Me.base1.Controls.Add(Me.lbl計画数)
        Me.lbl計画数.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl計画数.AutoSize = True
        Me.lbl計画数.Location = New System.Drawing.Point(136, 230)
        Me.lbl計画数.Name = "lbl計画数"
        Me.lbl計画数.Size = New System.Drawing.Size(120, 12)
        Me.lbl計画数.Text = "計画数"
        '
        'lbl提供数
        '
        Me.base1.Controls.Add(Me.lbl提供数)
        Me.lbl提供数.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl提供数.AutoSize = True
        Me.lbl提供数.Location = New System.Drawing.Point(264, 230)
        Me.lbl提供数.Name = "lbl提供数"
        Me.lbl提供数.Size = New System.Drawing.Size(120, 12)
        Me.lbl提供数.Text = "提供数"
        '
        'lbl表示利用者数
        '
        Me.base1.Controls.Add(Me.lbl表示利用者数)
        Me.lbl表示利用者数.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl表示利用者数.AutoSize = True
        Me.lbl表示利用者数.Location = New System.Drawing.Point(8, 248)
        Me.lbl表示利用者数.Name = "lbl表示利用者数"
        Me.lbl表示利用者数.Size = New System.Drawing.Size(120, 12)
        Me.lbl表示利用者数.Text = "表示利用者数"
        '
        'radioMOフロッピィ
        '
        Me.base1.Controls.Add(Me.radioMOフロッピィ)
        Me.radioMOフロッピィ.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.radioMOフロッピィ.AutoSize = True
        Me.radioMOフロッピィ.Location = New System.Drawing.Point(136, 248)
        Me.radioMOフロッピィ.Name = "radioMOフロッピィ"
        Me.radioMOフロッピィ.Size = New System.Drawing.Size(120, 16)
        Me.radioMOフロッピィ.Text = "radioMOフロッピィ"
        '
        'radio国保連伝送ソフトへ引継ぎ
        '
        Me.base1.Controls.Add(Me.radio国保連伝送ソフトへ引継ぎ)
        Me.radio国保連伝送ソフトへ引継ぎ.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.radio国保連伝送ソフトへ引継ぎ.AutoSize = True
        Me.radio国保連伝送ソフトへ引継ぎ.Location = New System.Drawing.Point(264, 248)
        Me.radio国保連伝送ソフトへ引継ぎ.Name = "radio国保連伝送ソフトへ引継ぎ"
        Me.radio国保連伝送ソフトへ引継ぎ.Size = New System.Drawing.Size(120, 16)
        Me.radio国保連伝送ソフトへ引継ぎ.Text = "radio国保連伝送ソフトへ引継ぎ"
        '
        'radio国保連伝送ソフトへ引継ぎ_インターネット請求
        '
        Me.base1.Controls.Add(Me.radio国保連伝送ソフトへ引継ぎ_インターネット請求)
        Me.radio国保連伝送ソフトへ引継ぎ_インターネット請求.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.radio国保連伝送ソフトへ引継ぎ_インターネット請求.AutoSize = True
        Me.radio国保連伝送ソフトへ引継ぎ_インターネット請求.Location = New System.Drawing.Point(8, 270)
        Me.radio国保連伝送ソフトへ引継ぎ_インターネット請求.Name = "radio国保連伝送ソフトへ引継ぎ_インターネット請求"
        Me.radio国保連伝送ソフトへ引継ぎ_インターネット請求.Size = New System.Drawing.Size(120, 16)
        Me.radio国保連伝送ソフトへ引継ぎ_インターネット請求.Text = "radio国保連伝送ソフトへ引継ぎ_インターネット請求"
        '
        'radioでんそう君ソフトへ引き継ぎ
        '
        Me.base1.Controls.Add(Me.radioでんそう君ソフトへ引き継ぎ)
        Me.radioでんそう君ソフトへ引き継ぎ.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.radioでんそう君ソフトへ引き継ぎ.AutoSize = True
        Me.radioでんそう君ソフトへ引き継ぎ.Location = New System.Drawing.Point(136, 270)
        Me.radioでんそう君ソフトへ引き継ぎ.Name = "radioでんそう君ソフトへ引き継ぎ"
        Me.radioでんそう君ソフトへ引き継ぎ.Size = New System.Drawing.Size(120, 16)
        Me.radioでんそう君ソフトへ引き継ぎ.Text = "でんそう君ソフトへ引き継ぎ（）"
        '
        'radioCD_R用データ作成
        '
        Me.base1.Controls.Add(Me.radioCD_R用データ作成)
        Me.radioCD_R用データ作成.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.radioCD_R用データ作成.AutoSize = True
        Me.radioCD_R用データ作成.Location = New System.Drawing.Point(264, 270)
        Me.radioCD_R用データ作成.Name = "radioCD_R用データ作成"
        Me.radioCD_R用データ作成.Size = New System.Drawing.Size(120, 16)
        Me.radioCD_R用データ作成.Text = "radioCD_R用データ作成"
        '
        'btnでんそう君状態確認
        '
        Me.base1.Controls.Add(Me.btnでんそう君状態確認)
        Me.btnでんそう君状態確認.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnでんそう君状態確認.Location = New System.Drawing.Point(8, 292)
        Me.btnでんそう君状態確認.Name = "btnでんそう君状態確認"
        Me.btnでんそう君状態確認.Size = New System.Drawing.Size(90, 22)
        Me.btnでんそう君状態確認.Text = "でんそう君状態確認"
        '
        'chkMOに出力
        '
        Me.base1.Controls.Add(Me.chkMOに出力)
        Me.chkMOに出力.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chkMOに出力.AutoSize = True
        Me.chkMOに出力.Location = New System.Drawing.Point(106, 292)
        Me.chkMOに出力.Name = "chkMOに出力"
        Me.chkMOに出力.Size = New System.Drawing.Size(180, 16)
        Me.chkMOに出力.Text = "MOに出力"
        Me.base1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.base1.Location = New System.Drawing.Point(10, 180)
        Me.base1.Name = "base1"
        Me.base1.Size = New System.Drawing.Size(465, 322)
        '
        'grp請求計算対象の登録と計算
        '
        Me.Controls.Add(Me.grp請求計算対象の登録と計算)
        Me.grp請求計算対象の登録と計算.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.grp請求計算対象の登録と計算.Location = New System.Drawing.Point(485, 180)
        Me.grp請求計算対象の登録と計算.Name = "grp請求計算対象の登録と計算"
        Me.grp請求計算対象の登録と計算.Size = New System.Drawing.Size(465, 24)
        Me.grp請求計算対象の登録と計算.Text = "grp請求計算対象の登録と計算"
        '
        'grpデータ出力先の選択
        '
        Me.Controls.Add(Me.grpデータ出力先の選択)
        '
        'btn請求計算対象の登録と計算
        '
        Me.grpデータ出力先の選択.Controls.Add(Me.btn請求計算対象の登録と計算)
        Me.btn請求計算対象の登録と計算.Location = New System.Drawing.Point(8, 18)
        Me.btn請求計算対象の登録と計算.Name = "btn請求計算対象の登録と計算"
        Me.btn請求計算対象の登録と計算.Size = New System.Drawing.Size(150, 20)
        Me.btn請求計算対象の登録と計算.Text = "請求計算対象の登録と計算"
        '
        'btn請求データ保存先の指定と出力
        '
        Me.grpデータ出力先の選択.Controls.Add(Me.btn請求データ保存先の指定と出力)
        Me.btn請求データ保存先の指定と出力.Location = New System.Drawing.Point(166, 18)
        Me.btn請求データ保存先の指定と出力.Name = "btn請求データ保存先の指定と出力"
        Me.btn請求データ保存先の指定と出力.Size = New System.Drawing.Size(150, 20)
        Me.btn請求データ保存先の指定と出力.Text = "請求データ保存先の指定と出力"
        '
        'btn請求計算
        '
        Me.grpデータ出力先の選択.Controls.Add(Me.btn請求計算)
        Me.btn請求計算.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn請求計算.Location = New System.Drawing.Point(324, 18)
        Me.btn請求計算.Name = "btn請求計算"
        Me.btn請求計算.Size = New System.Drawing.Size(90, 22)
        Me.btn請求計算.Text = "請求計算"
        '
        'btn請求データ印刷_様式
        '
        Me.grpデータ出力先の選択.Controls.Add(Me.btn請求データ印刷_様式)
        Me.btn請求データ印刷_様式.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn請求データ印刷_様式.Location = New System.Drawing.Point(8, 46)
        Me.btn請求データ印刷_様式.Name = "btn請求データ印刷_様式"
        Me.btn請求データ印刷_様式.Size = New System.Drawing.Size(90, 22)
        Me.btn請求データ印刷_様式.Text = "請求データ印刷_様式"
        '
        'btn請求データ印刷_一覧
        '
        Me.grpデータ出力先の選択.Controls.Add(Me.btn請求データ印刷_一覧)
        Me.btn請求データ印刷_一覧.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn請求データ印刷_一覧.Location = New System.Drawing.Point(106, 46)
        Me.btn請求データ印刷_一覧.Name = "btn請求データ印刷_一覧"
        Me.btn請求データ印刷_一覧.Size = New System.Drawing.Size(90, 22)
        Me.btn請求データ印刷_一覧.Text = "請求データ印刷_一覧"
        Me.grpデータ出力先の選択.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.grpデータ出力先の選択.Location = New System.Drawing.Point(485, 212)
        Me.grpデータ出力先の選択.Name = "grpデータ出力先の選択"
        Me.grpデータ出力先の選択.Size = New System.Drawing.Size(465, 76)
        Me.grpデータ出力先の選択.Text = "grpデータ出力先の選択"
        '
        'grp請求データ出力先の状態
        '
        Me.Controls.Add(Me.grp請求データ出力先の状態)
        '
        'btn請求対象として登録
        '
        Me.grp請求データ出力先の状態.Controls.Add(Me.btn請求対象として登録)
        Me.btn請求対象として登録.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn請求対象として登録.Location = New System.Drawing.Point(8, 18)
        Me.btn請求対象として登録.Name = "btn請求対象として登録"
        Me.btn請求対象として登録.Size = New System.Drawing.Size(90, 22)
        Me.btn請求対象として登録.Text = "請求対象として登録"
        '
        'radio個別
        '
        Me.grp請求データ出力先の状態.Controls.Add(Me.radio個別)
        Me.radio個別.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.radio個別.AutoSize = True
        Me.radio個別.Location = New System.Drawing.Point(106, 18)
        Me.radio個別.Name = "radio個別"
        Me.radio個別.Size = New System.Drawing.Size(120, 16)
        Me.radio個別.Text = "radio個別"
        '
        'cmb事業所番号
        '
        Me.grp請求データ出力先の状態.Controls.Add(Me.cmb事業所番号)
        Me.cmb事業所番号.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb事業所番号.Location = New System.Drawing.Point(234, 18)
        Me.cmb事業所番号.Name = "cmb事業所番号"
        Me.cmb事業所番号.Size = New System.Drawing.Size(150, 20)
        '
        'cmbドライブ_国保連
        '
        Me.grp請求データ出力先の状態.Controls.Add(Me.cmbドライブ_国保連)
        Me.cmbドライブ_国保連.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbドライブ_国保連.Location = New System.Drawing.Point(8, 46)
        Me.cmbドライブ_国保連.Name = "cmbドライブ_国保連"
        Me.cmbドライブ_国保連.Size = New System.Drawing.Size(150, 20)
        '
        'btn選択先へ出力
        '
        Me.grp請求データ出力先の状態.Controls.Add(Me.btn選択先へ出力)
        Me.btn選択先へ出力.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn選択先へ出力.Location = New System.Drawing.Point(166, 46)
        Me.btn選択先へ出力.Name = "btn選択先へ出力"
        Me.btn選択先へ出力.Size = New System.Drawing.Size(90, 22)
        Me.btn選択先へ出力.Text = "選択先へ出力"
        '
        'btnファイル削除
        '
        Me.grp請求データ出力先の状態.Controls.Add(Me.btnファイル削除)
        Me.btnファイル削除.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnファイル削除.Location = New System.Drawing.Point(264, 46)
        Me.btnファイル削除.Name = "btnファイル削除"
        Me.btnファイル削除.Size = New System.Drawing.Size(90, 22)
        Me.btnファイル削除.Text = "ファイル削除"
        '
        'btnドライブ再表示
        '
        Me.grp請求データ出力先の状態.Controls.Add(Me.btnドライブ再表示)
        Me.btnドライブ再表示.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnドライブ再表示.Location = New System.Drawing.Point(8, 74)
        Me.btnドライブ再表示.Name = "btnドライブ再表示"
        Me.btnドライブ再表示.Size = New System.Drawing.Size(90, 22)
        Me.btnドライブ再表示.Text = "ドライブ再表示"
        '
        'btnMO_フロッピィ再表示
        '
        Me.grp請求データ出力先の状態.Controls.Add(Me.btnMO_フロッピィ再表示)
        Me.btnMO_フロッピィ再表示.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnMO_フロッピィ再表示.Location = New System.Drawing.Point(106, 74)
        Me.btnMO_フロッピィ再表示.Name = "btnMO_フロッピィ再表示"
        Me.btnMO_フロッピィ再表示.Size = New System.Drawing.Size(90, 22)
        Me.btnMO_フロッピィ再表示.Text = "MO_フロッピィ再表示"
        Me.grp請求データ出力先の状態.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.grp請求データ出力先の状態.Location = New System.Drawing.Point(485, 296)
        Me.grp請求データ出力先の状態.Name = "grp請求データ出力先の状態"
        Me.grp請求データ出力先の状態.Size = New System.Drawing.Size(465, 104)
        Me.grp請求データ出力先の状態.Text = "grp請求データ出力先の状態"
        '
        'grp作成済み国保連データ
        '
        Me.Controls.Add(Me.grp作成済み国保連データ)
        '
        'lbl出力ドライブ
        '
        Me.grp作成済み国保連データ.Controls.Add(Me.lbl出力ドライブ)
        Me.lbl出力ドライブ.Location = New System.Drawing.Point(8, 18)
        Me.lbl出力ドライブ.Name = "lbl出力ドライブ"
        Me.lbl出力ドライブ.Size = New System.Drawing.Size(150, 20)
        '
        'chk複数メディア分割
        '
        Me.grp作成済み国保連データ.Controls.Add(Me.chk複数メディア分割)
        Me.chk複数メディア分割.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk複数メディア分割.AutoSize = True
        Me.chk複数メディア分割.Location = New System.Drawing.Point(166, 18)
        Me.chk複数メディア分割.Name = "chk複数メディア分割"
        Me.chk複数メディア分割.Size = New System.Drawing.Size(180, 16)
        Me.chk複数メディア分割.Text = "複数メディア分割"
        Me.grp作成済み国保連データ.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.grp作成済み国保連データ.Location = New System.Drawing.Point(485, 408)
        Me.grp作成済み国保連データ.Name = "grp作成済み国保連データ"
        Me.grp作成済み国保連データ.Size = New System.Drawing.Size(465, 46)
        Me.grp作成済み国保連データ.Text = "grp作成済み国保連データ"
        Me.base1.ResumeLayout(False)
        Me.base1.PerformLayout()
        Me.grp請求計算対象の登録と計算.ResumeLayout(False)
        Me.grp請求計算対象の登録と計算.PerformLayout()
        Me.grpデータ出力先の選択.ResumeLayout(False)
        Me.grpデータ出力先の選択.PerformLayout()
        Me.grp請求データ出力先の状態.ResumeLayout(False)
        Me.grp請求データ出力先の状態.PerformLayout()
        Me.grp作成済み国保連データ.ResumeLayout(False)
        Me.grp作成済み国保連データ.PerformLayout()
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1014, 664)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "f請求_国保連or包括"
        Me.Text = "f請求_国保連or包括"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents cmb請求対象年月 As System.Windows.Forms.ComboBox
    Friend WithEvents base1 As System.Windows.Forms.Panel
    Friend WithEvents radio一括 As System.Windows.Forms.RadioButton
    Friend WithEvents MySelectYomi1 As TelmeVik.MySelectYomi
    Friend WithEvents btn給付管理票の結合 As System.Windows.Forms.Button
    Friend WithEvents base対象者リスト As System.Windows.Forms.PictureBox
    Friend WithEvents scrl対象者リスト As System.Windows.Forms.VScrollBar
    Friend WithEvents lbl氏名01 As System.Windows.Forms.Label
    Friend WithEvents lbl被保番号01 As System.Windows.Forms.Label
    Friend WithEvents radio新規01 As System.Windows.Forms.RadioButton
    Friend WithEvents radio修正01 As System.Windows.Forms.RadioButton
    Friend WithEvents radio取消01 As System.Windows.Forms.RadioButton
    Friend WithEvents radioなし01 As System.Windows.Forms.RadioButton
    Friend WithEvents chk計画費01 As System.Windows.Forms.CheckBox
    Friend WithEvents chk提供費01 As System.Windows.Forms.CheckBox
    Friend WithEvents chk様式11 As System.Windows.Forms.CheckBox
    Friend WithEvents chk様式7 As System.Windows.Forms.CheckBox
    Friend WithEvents chk委託先専門員番号の省略 As System.Windows.Forms.CheckBox
    Friend WithEvents chk様式2_3_6_8 As System.Windows.Forms.CheckBox
    Friend WithEvents lst請求JOB As TelmeVik.MyGradSelectList
    Friend WithEvents lst国保連ファイル As TelmeVik.MySelectList
    Friend WithEvents lstフォルダ内容 As TelmeVik.MySelectList
    Friend WithEvents lbl選択利用者数 As System.Windows.Forms.Label
    Friend WithEvents lbl給付数 As System.Windows.Forms.Label
    Friend WithEvents lbl計画数 As System.Windows.Forms.Label
    Friend WithEvents lbl提供数 As System.Windows.Forms.Label
    Friend WithEvents lbl表示利用者数 As System.Windows.Forms.Label
    Friend WithEvents radioMOフロッピィ As System.Windows.Forms.RadioButton
    Friend WithEvents radio国保連伝送ソフトへ引継ぎ As System.Windows.Forms.RadioButton
    Friend WithEvents radio国保連伝送ソフトへ引継ぎ_インターネット請求 As System.Windows.Forms.RadioButton
    Friend WithEvents radioでんそう君ソフトへ引き継ぎ As System.Windows.Forms.RadioButton
    Friend WithEvents radioCD_R用データ作成 As System.Windows.Forms.RadioButton
    Friend WithEvents btnでんそう君状態確認 As System.Windows.Forms.Button
    Friend WithEvents chkMOに出力 As System.Windows.Forms.CheckBox
    Friend WithEvents grp請求計算対象の登録と計算 As System.Windows.Forms.GroupBox
    Friend WithEvents grpデータ出力先の選択 As System.Windows.Forms.GroupBox
    Friend WithEvents btn請求計算対象の登録と計算 As TelmeVik.MyButton
    Friend WithEvents btn請求データ保存先の指定と出力 As TelmeVik.MyButton
    Friend WithEvents btn請求計算 As System.Windows.Forms.Button
    Friend WithEvents btn請求データ印刷_様式 As System.Windows.Forms.Button
    Friend WithEvents btn請求データ印刷_一覧 As System.Windows.Forms.Button
    Friend WithEvents grp請求データ出力先の状態 As System.Windows.Forms.GroupBox
    Friend WithEvents btn請求対象として登録 As System.Windows.Forms.Button
    Friend WithEvents radio個別 As System.Windows.Forms.RadioButton
    Friend WithEvents cmb事業所番号 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbドライブ_国保連 As System.Windows.Forms.ComboBox
    Friend WithEvents btn選択先へ出力 As System.Windows.Forms.Button
    Friend WithEvents btnファイル削除 As System.Windows.Forms.Button
    Friend WithEvents btnドライブ再表示 As System.Windows.Forms.Button
    Friend WithEvents btnMO_フロッピィ再表示 As System.Windows.Forms.Button
    Friend WithEvents btn削除 As System.Windows.Forms.Button
    Friend WithEvents grp作成済み国保連データ As System.Windows.Forms.GroupBox
    Friend WithEvents lbl出力ドライブ As TelmeVik.My3Dパネル
    Friend WithEvents chk複数メディア分割 As System.Windows.Forms.CheckBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
