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
        Me.btn請求計算対象の登録と計算 = New TelmeVik.MyButton()
        Me.btn請求データ保存先の指定と出力 = New TelmeVik.MyButton()
        Me.grp請求計算対象の登録と計算 = New System.Windows.Forms.GroupBox()
        Me.grpデータ出力先の選択 = New System.Windows.Forms.GroupBox()
        Me.grp請求データ出力先の状態 = New System.Windows.Forms.GroupBox()
        Me.cmb請求対象年月 = New System.Windows.Forms.ComboBox()
        Me.cmb事業所番号 = New System.Windows.Forms.ComboBox()
        Me.chk様式11 = New System.Windows.Forms.CheckBox()
        Me.chk委託先専門員番号の省略 = New System.Windows.Forms.CheckBox()
        Me.chk様式7 = New System.Windows.Forms.CheckBox()
        Me.chk様式2_3_6_8 = New System.Windows.Forms.CheckBox()
        Me.btn給付管理票の結合 = New System.Windows.Forms.Button()
        Me.lst請求JOB = New TelmeVik.MyGradSelectList()
        Me.btn削除 = New System.Windows.Forms.Button()
        Me.btn請求計算 = New System.Windows.Forms.Button()
        Me.btn請求データ印刷_様式 = New System.Windows.Forms.Button()
        Me.btn請求データ印刷_一覧 = New System.Windows.Forms.Button()
        Me.grp作成済み国保連データ = New System.Windows.Forms.GroupBox()
        Me.lst国保連ファイル = New TelmeVik.MySelectList()
        Me.radio一括 = New System.Windows.Forms.RadioButton()
        Me.radio個別 = New System.Windows.Forms.RadioButton()
        Me.MySelectYomi1 = New TelmeVik.MySelectYomi()
        Me.lbl表示利用者数 = New System.Windows.Forms.Label()
        Me.lbl選択利用者数 = New System.Windows.Forms.Label()
        Me.lbl給付数 = New System.Windows.Forms.Label()
        Me.lbl計画数 = New System.Windows.Forms.Label()
        Me.lbl提供数 = New System.Windows.Forms.Label()
        Me.base1 = New System.Windows.Forms.Panel()
        Me.lbl氏名01 = New System.Windows.Forms.Label()
        Me.lbl被保番号01 = New System.Windows.Forms.Label()
        Me.col3_6Line01 = New System.Windows.Forms.Panel()
        Me.radio新規01 = New System.Windows.Forms.RadioButton()
        Me.radio修正01 = New System.Windows.Forms.RadioButton()
        Me.radio取消01 = New System.Windows.Forms.RadioButton()
        Me.radioなし01 = New System.Windows.Forms.RadioButton()
        Me.chk計画費01 = New System.Windows.Forms.CheckBox()
        Me.chk提供費01 = New System.Windows.Forms.CheckBox()
        Me.scrl対象者リスト = New System.Windows.Forms.VScrollBar()
        Me.base対象者リスト = New System.Windows.Forms.PictureBox()
        Me.btn請求対象として登録 = New System.Windows.Forms.Button()
        Me.radioMOフロッピィ = New System.Windows.Forms.RadioButton()
        Me.chkMOに出力 = New System.Windows.Forms.CheckBox()
        Me.radio国保連伝送ソフトへ引継ぎ = New System.Windows.Forms.RadioButton()
        Me.radio国保連伝送ソフトへ引継ぎ_インターネット請求 = New System.Windows.Forms.RadioButton()
        Me.radioでんそう君ソフトへ引き継ぎ = New System.Windows.Forms.RadioButton()
        Me.btnでんそう君状態確認 = New System.Windows.Forms.Button()
        Me.radioCD_R用データ作成 = New System.Windows.Forms.RadioButton()
        Me.chk複数メディア分割 = New System.Windows.Forms.CheckBox()
        Me.btn選択先へ出力 = New System.Windows.Forms.Button()
        Me.cmbドライブ_国保連 = New System.Windows.Forms.ComboBox()
        Me.lbl出力ドライブ = New _請求viewer.My3Dパネル()
        Me.btnドライブ再表示 = New System.Windows.Forms.Button()
        Me.btnMO_フロッピィ再表示 = New System.Windows.Forms.Button()
        Me.lstフォルダ内容 = New TelmeVik.MySelectList()
        Me.btnファイル削除 = New System.Windows.Forms.Button()
        Me.grp請求計算対象の登録と計算.SuspendLayout()
        Me.grpデータ出力先の選択.SuspendLayout()
        Me.grp請求データ出力先の状態.SuspendLayout()
        Me.grp作成済み国保連データ.SuspendLayout()
        Me.base1.SuspendLayout()
        Me.col3_6Line01.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn請求計算対象の登録と計算
        '
        Me.btn請求計算対象の登録と計算._My文字列 = "請求計算対象の登録と計算"
        Me.btn請求計算対象の登録と計算.Location = New System.Drawing.Point(10, 34)
        Me.btn請求計算対象の登録と計算.Name = "btn請求計算対象の登録と計算"
        Me.btn請求計算対象の登録と計算.Size = New System.Drawing.Size(220, 30)
        Me.btn請求計算対象の登録と計算.TabIndex = 0
        Me.btn請求計算対象の登録と計算.Text = "請求計算対象の登録と計算"
        '
        'btn請求データ保存先の指定と出力
        '
        Me.btn請求データ保存先の指定と出力._My文字列 = "請求データ保存先の指定と出力"
        Me.btn請求データ保存先の指定と出力.Location = New System.Drawing.Point(236, 34)
        Me.btn請求データ保存先の指定と出力.Name = "btn請求データ保存先の指定と出力"
        Me.btn請求データ保存先の指定と出力.Size = New System.Drawing.Size(220, 30)
        Me.btn請求データ保存先の指定と出力.TabIndex = 1
        Me.btn請求データ保存先の指定と出力.Text = "請求データ保存先の指定と出力"
        '
        'grp請求計算対象の登録と計算
        '
        Me.grp請求計算対象の登録と計算.Controls.Add(Me.cmb請求対象年月)
        Me.grp請求計算対象の登録と計算.Controls.Add(Me.cmb事業所番号)
        Me.grp請求計算対象の登録と計算.Controls.Add(Me.chk様式11)
        Me.grp請求計算対象の登録と計算.Controls.Add(Me.chk委託先専門員番号の省略)
        Me.grp請求計算対象の登録と計算.Controls.Add(Me.chk様式7)
        Me.grp請求計算対象の登録と計算.Controls.Add(Me.chk様式2_3_6_8)
        Me.grp請求計算対象の登録と計算.Controls.Add(Me.btn給付管理票の結合)
        Me.grp請求計算対象の登録と計算.Controls.Add(Me.lst請求JOB)
        Me.grp請求計算対象の登録と計算.Controls.Add(Me.btn削除)
        Me.grp請求計算対象の登録と計算.Controls.Add(Me.btn請求計算)
        Me.grp請求計算対象の登録と計算.Controls.Add(Me.btn請求データ印刷_様式)
        Me.grp請求計算対象の登録と計算.Controls.Add(Me.btn請求データ印刷_一覧)
        Me.grp請求計算対象の登録と計算.Controls.Add(Me.grp作成済み国保連データ)
        Me.grp請求計算対象の登録と計算.Controls.Add(Me.radio一括)
        Me.grp請求計算対象の登録と計算.Controls.Add(Me.radio個別)
        Me.grp請求計算対象の登録と計算.Controls.Add(Me.MySelectYomi1)
        Me.grp請求計算対象の登録と計算.Controls.Add(Me.lbl表示利用者数)
        Me.grp請求計算対象の登録と計算.Controls.Add(Me.lbl選択利用者数)
        Me.grp請求計算対象の登録と計算.Controls.Add(Me.lbl給付数)
        Me.grp請求計算対象の登録と計算.Controls.Add(Me.lbl計画数)
        Me.grp請求計算対象の登録と計算.Controls.Add(Me.lbl提供数)
        Me.grp請求計算対象の登録と計算.Controls.Add(Me.base1)
        Me.grp請求計算対象の登録と計算.Controls.Add(Me.btn請求対象として登録)
        Me.grp請求計算対象の登録と計算.Location = New System.Drawing.Point(6, 68)
        Me.grp請求計算対象の登録と計算.Name = "grp請求計算対象の登録と計算"
        Me.grp請求計算対象の登録と計算.Size = New System.Drawing.Size(974, 412)
        Me.grp請求計算対象の登録と計算.TabIndex = 2
        Me.grp請求計算対象の登録と計算.Text = "請求計算対象の登録と計算"
        '
        'grpデータ出力先の選択
        '
        Me.grpデータ出力先の選択.Controls.Add(Me.radioMOフロッピィ)
        Me.grpデータ出力先の選択.Controls.Add(Me.chkMOに出力)
        Me.grpデータ出力先の選択.Controls.Add(Me.radio国保連伝送ソフトへ引継ぎ)
        Me.grpデータ出力先の選択.Controls.Add(Me.radio国保連伝送ソフトへ引継ぎ_インターネット請求)
        Me.grpデータ出力先の選択.Controls.Add(Me.radioでんそう君ソフトへ引き継ぎ)
        Me.grpデータ出力先の選択.Controls.Add(Me.btnでんそう君状態確認)
        Me.grpデータ出力先の選択.Controls.Add(Me.radioCD_R用データ作成)
        Me.grpデータ出力先の選択.Controls.Add(Me.chk複数メディア分割)
        Me.grpデータ出力先の選択.Location = New System.Drawing.Point(6, 484)
        Me.grpデータ出力先の選択.Name = "grpデータ出力先の選択"
        Me.grpデータ出力先の選択.Size = New System.Drawing.Size(484, 170)
        Me.grpデータ出力先の選択.TabIndex = 3
        Me.grpデータ出力先の選択.Text = "データ出力先の選択"
        '
        'grp請求データ出力先の状態
        '
        Me.grp請求データ出力先の状態.Controls.Add(Me.btn選択先へ出力)
        Me.grp請求データ出力先の状態.Controls.Add(Me.cmbドライブ_国保連)
        Me.grp請求データ出力先の状態.Controls.Add(Me.lbl出力ドライブ)
        Me.grp請求データ出力先の状態.Controls.Add(Me.btnドライブ再表示)
        Me.grp請求データ出力先の状態.Controls.Add(Me.btnMO_フロッピィ再表示)
        Me.grp請求データ出力先の状態.Controls.Add(Me.lstフォルダ内容)
        Me.grp請求データ出力先の状態.Controls.Add(Me.btnファイル削除)
        Me.grp請求データ出力先の状態.Location = New System.Drawing.Point(496, 484)
        Me.grp請求データ出力先の状態.Name = "grp請求データ出力先の状態"
        Me.grp請求データ出力先の状態.Size = New System.Drawing.Size(484, 170)
        Me.grp請求データ出力先の状態.TabIndex = 4
        Me.grp請求データ出力先の状態.Text = "請求データ出力先の状態"
        '
        'cmb請求対象年月
        '
        Me.cmb請求対象年月.Location = New System.Drawing.Point(12, 20)
        Me.cmb請求対象年月.Name = "cmb請求対象年月"
        Me.cmb請求対象年月.Size = New System.Drawing.Size(140, 20)
        Me.cmb請求対象年月.TabIndex = 0
        '
        'cmb事業所番号
        '
        Me.cmb事業所番号.Location = New System.Drawing.Point(160, 20)
        Me.cmb事業所番号.Name = "cmb事業所番号"
        Me.cmb事業所番号.Size = New System.Drawing.Size(212, 20)
        Me.cmb事業所番号.TabIndex = 1
        '
        'chk様式11
        '
        Me.chk様式11.Location = New System.Drawing.Point(12, 48)
        Me.chk様式11.Name = "chk様式11"
        Me.chk様式11.Size = New System.Drawing.Size(180, 16)
        Me.chk様式11.TabIndex = 2
        Me.chk様式11.Text = "様式11（給付管理票）"
        '
        'chk委託先専門員番号の省略
        '
        Me.chk委託先専門員番号の省略.Location = New System.Drawing.Point(12, 66)
        Me.chk委託先専門員番号の省略.Name = "chk委託先専門員番号の省略"
        Me.chk委託先専門員番号の省略.Size = New System.Drawing.Size(180, 16)
        Me.chk委託先専門員番号の省略.TabIndex = 3
        Me.chk委託先専門員番号の省略.Text = "委託先専門員番号の省略"
        '
        'chk様式7
        '
        Me.chk様式7.Location = New System.Drawing.Point(12, 84)
        Me.chk様式7.Name = "chk様式7"
        Me.chk様式7.Size = New System.Drawing.Size(180, 16)
        Me.chk様式7.TabIndex = 4
        Me.chk様式7.Text = "様式7（計画費）"
        '
        'chk様式2_3_6_8
        '
        Me.chk様式2_3_6_8.Location = New System.Drawing.Point(12, 102)
        Me.chk様式2_3_6_8.Name = "chk様式2_3_6_8"
        Me.chk様式2_3_6_8.Size = New System.Drawing.Size(180, 16)
        Me.chk様式2_3_6_8.TabIndex = 5
        Me.chk様式2_3_6_8.Text = "様式2・3・6・8（提供費）"
        '
        'btn給付管理票の結合
        '
        Me.btn給付管理票の結合.Location = New System.Drawing.Point(200, 48)
        Me.btn給付管理票の結合.Name = "btn給付管理票の結合"
        Me.btn給付管理票の結合.Size = New System.Drawing.Size(172, 22)
        Me.btn給付管理票の結合.TabIndex = 6
        Me.btn給付管理票の結合.Text = "給付管理票の結合"
        '
        'lst請求JOB
        '
        Me.lst請求JOB.Location = New System.Drawing.Point(12, 126)
        Me.lst請求JOB.Name = "lst請求JOB"
        Me.lst請求JOB.Size = New System.Drawing.Size(360, 150)
        Me.lst請求JOB.TabIndex = 7
        '
        'btn削除
        '
        Me.btn削除.Location = New System.Drawing.Point(12, 282)
        Me.btn削除.Name = "btn削除"
        Me.btn削除.Size = New System.Drawing.Size(80, 22)
        Me.btn削除.TabIndex = 8
        Me.btn削除.Text = "削除"
        '
        'btn請求計算
        '
        Me.btn請求計算.Location = New System.Drawing.Point(100, 282)
        Me.btn請求計算.Name = "btn請求計算"
        Me.btn請求計算.Size = New System.Drawing.Size(120, 22)
        Me.btn請求計算.TabIndex = 9
        Me.btn請求計算.Text = "請求計算"
        '
        'btn請求データ印刷_様式
        '
        Me.btn請求データ印刷_様式.Location = New System.Drawing.Point(12, 308)
        Me.btn請求データ印刷_様式.Name = "btn請求データ印刷_様式"
        Me.btn請求データ印刷_様式.Size = New System.Drawing.Size(176, 22)
        Me.btn請求データ印刷_様式.TabIndex = 10
        Me.btn請求データ印刷_様式.Text = "請求データ印刷（様式）"
        '
        'btn請求データ印刷_一覧
        '
        Me.btn請求データ印刷_一覧.Location = New System.Drawing.Point(196, 308)
        Me.btn請求データ印刷_一覧.Name = "btn請求データ印刷_一覧"
        Me.btn請求データ印刷_一覧.Size = New System.Drawing.Size(176, 22)
        Me.btn請求データ印刷_一覧.TabIndex = 11
        Me.btn請求データ印刷_一覧.Text = "請求データ印刷（一覧）"
        '
        'grp作成済み国保連データ
        '
        Me.grp作成済み国保連データ.Controls.Add(Me.lst国保連ファイル)
        Me.grp作成済み国保連データ.Location = New System.Drawing.Point(8, 334)
        Me.grp作成済み国保連データ.Name = "grp作成済み国保連データ"
        Me.grp作成済み国保連データ.Size = New System.Drawing.Size(366, 76)
        Me.grp作成済み国保連データ.TabIndex = 12
        Me.grp作成済み国保連データ.Text = "作成済み国保連データ"
        '
        'lst国保連ファイル
        '
        Me.lst国保連ファイル.Location = New System.Drawing.Point(6, 16)
        Me.lst国保連ファイル.Name = "lst国保連ファイル"
        Me.lst国保連ファイル.Size = New System.Drawing.Size(354, 54)
        Me.lst国保連ファイル.TabIndex = 0
        '
        'radio一括
        '
        Me.radio一括.Location = New System.Drawing.Point(390, 20)
        Me.radio一括.Name = "radio一括"
        Me.radio一括.Size = New System.Drawing.Size(50, 16)
        Me.radio一括.TabIndex = 13
        Me.radio一括.Text = "一括"
        '
        'radio個別
        '
        Me.radio個別.Location = New System.Drawing.Point(446, 20)
        Me.radio個別.Name = "radio個別"
        Me.radio個別.Size = New System.Drawing.Size(50, 16)
        Me.radio個別.TabIndex = 14
        Me.radio個別.Text = "個別"
        '
        'MySelectYomi1
        '
        Me.MySelectYomi1.Location = New System.Drawing.Point(502, 18)
        Me.MySelectYomi1.Name = "MySelectYomi1"
        Me.MySelectYomi1.Size = New System.Drawing.Size(223, 19)
        Me.MySelectYomi1.TabIndex = 15
        '
        'lbl表示利用者数
        '
        Me.lbl表示利用者数.Location = New System.Drawing.Point(390, 42)
        Me.lbl表示利用者数.Name = "lbl表示利用者数"
        Me.lbl表示利用者数.Size = New System.Drawing.Size(80, 12)
        Me.lbl表示利用者数.TabIndex = 16
        Me.lbl表示利用者数.Text = "表示"
        '
        'lbl選択利用者数
        '
        Me.lbl選択利用者数.Location = New System.Drawing.Point(480, 42)
        Me.lbl選択利用者数.Name = "lbl選択利用者数"
        Me.lbl選択利用者数.Size = New System.Drawing.Size(80, 12)
        Me.lbl選択利用者数.TabIndex = 17
        Me.lbl選択利用者数.Text = "選択"
        '
        'lbl給付数
        '
        Me.lbl給付数.Location = New System.Drawing.Point(570, 42)
        Me.lbl給付数.Name = "lbl給付数"
        Me.lbl給付数.Size = New System.Drawing.Size(80, 12)
        Me.lbl給付数.TabIndex = 18
        Me.lbl給付数.Text = "給付"
        '
        'lbl計画数
        '
        Me.lbl計画数.Location = New System.Drawing.Point(660, 42)
        Me.lbl計画数.Name = "lbl計画数"
        Me.lbl計画数.Size = New System.Drawing.Size(80, 12)
        Me.lbl計画数.TabIndex = 19
        Me.lbl計画数.Text = "計画"
        '
        'lbl提供数
        '
        Me.lbl提供数.Location = New System.Drawing.Point(750, 42)
        Me.lbl提供数.Name = "lbl提供数"
        Me.lbl提供数.Size = New System.Drawing.Size(80, 12)
        Me.lbl提供数.TabIndex = 20
        Me.lbl提供数.Text = "提供"
        '
        'base1
        '
        Me.base1.Controls.Add(Me.lbl氏名01)
        Me.base1.Controls.Add(Me.lbl被保番号01)
        Me.base1.Controls.Add(Me.col3_6Line01)
        Me.base1.Controls.Add(Me.chk計画費01)
        Me.base1.Controls.Add(Me.chk提供費01)
        Me.base1.Controls.Add(Me.scrl対象者リスト)
        Me.base1.Controls.Add(Me.base対象者リスト)
        Me.base1.Location = New System.Drawing.Point(388, 60)
        Me.base1.Name = "base1"
        Me.base1.Size = New System.Drawing.Size(578, 320)
        Me.base1.TabIndex = 21
        '
        'lbl氏名01
        '
        Me.lbl氏名01.Location = New System.Drawing.Point(4, 3)
        Me.lbl氏名01.Name = "lbl氏名01"
        Me.lbl氏名01.Size = New System.Drawing.Size(140, 16)
        Me.lbl氏名01.TabIndex = 0
        Me.lbl氏名01.Text = "氏名01"
        '
        'lbl被保番号01
        '
        Me.lbl被保番号01.Location = New System.Drawing.Point(148, 3)
        Me.lbl被保番号01.Name = "lbl被保番号01"
        Me.lbl被保番号01.Size = New System.Drawing.Size(80, 16)
        Me.lbl被保番号01.TabIndex = 1
        Me.lbl被保番号01.Text = "被保番号01"
        '
        'col3_6Line01
        '
        Me.col3_6Line01.Controls.Add(Me.radio新規01)
        Me.col3_6Line01.Controls.Add(Me.radio修正01)
        Me.col3_6Line01.Controls.Add(Me.radio取消01)
        Me.col3_6Line01.Controls.Add(Me.radioなし01)
        Me.col3_6Line01.Location = New System.Drawing.Point(232, 1)
        Me.col3_6Line01.Name = "col3_6Line01"
        Me.col3_6Line01.Size = New System.Drawing.Size(210, 18)
        Me.col3_6Line01.TabIndex = 2
        '
        'radio新規01
        '
        Me.radio新規01.Location = New System.Drawing.Point(0, 0)
        Me.radio新規01.Name = "radio新規01"
        Me.radio新規01.Size = New System.Drawing.Size(52, 16)
        Me.radio新規01.TabIndex = 0
        Me.radio新規01.Text = "新規"
        '
        'radio修正01
        '
        Me.radio修正01.Location = New System.Drawing.Point(52, 0)
        Me.radio修正01.Name = "radio修正01"
        Me.radio修正01.Size = New System.Drawing.Size(52, 16)
        Me.radio修正01.TabIndex = 1
        Me.radio修正01.Text = "修正"
        '
        'radio取消01
        '
        Me.radio取消01.Location = New System.Drawing.Point(104, 0)
        Me.radio取消01.Name = "radio取消01"
        Me.radio取消01.Size = New System.Drawing.Size(52, 16)
        Me.radio取消01.TabIndex = 2
        Me.radio取消01.Text = "取消"
        '
        'radioなし01
        '
        Me.radioなし01.Location = New System.Drawing.Point(156, 0)
        Me.radioなし01.Name = "radioなし01"
        Me.radioなし01.Size = New System.Drawing.Size(52, 16)
        Me.radioなし01.TabIndex = 3
        Me.radioなし01.Text = "なし"
        '
        'chk計画費01
        '
        Me.chk計画費01.Location = New System.Drawing.Point(446, 3)
        Me.chk計画費01.Name = "chk計画費01"
        Me.chk計画費01.Size = New System.Drawing.Size(54, 16)
        Me.chk計画費01.TabIndex = 3
        Me.chk計画費01.Text = "計画"
        '
        'chk提供費01
        '
        Me.chk提供費01.Location = New System.Drawing.Point(502, 3)
        Me.chk提供費01.Name = "chk提供費01"
        Me.chk提供費01.Size = New System.Drawing.Size(54, 16)
        Me.chk提供費01.TabIndex = 4
        Me.chk提供費01.Text = "提供"
        '
        'scrl対象者リスト
        '
        Me.scrl対象者リスト.Dock = System.Windows.Forms.DockStyle.Right
        Me.scrl対象者リスト.Location = New System.Drawing.Point(561, 0)
        Me.scrl対象者リスト.Name = "scrl対象者リスト"
        Me.scrl対象者リスト.Size = New System.Drawing.Size(17, 320)
        Me.scrl対象者リスト.TabIndex = 5
        '
        'base対象者リスト
        '
        Me.base対象者リスト.TabStop = False
        Me.base対象者リスト.Location = New System.Drawing.Point(0, 0)
        Me.base対象者リスト.Name = "base対象者リスト"
        Me.base対象者リスト.Size = New System.Drawing.Size(561, 320)
        Me.base対象者リスト.TabIndex = 6
        '
        'btn請求対象として登録
        '
        Me.btn請求対象として登録.Location = New System.Drawing.Point(388, 384)
        Me.btn請求対象として登録.Name = "btn請求対象として登録"
        Me.btn請求対象として登録.Size = New System.Drawing.Size(200, 24)
        Me.btn請求対象として登録.TabIndex = 22
        Me.btn請求対象として登録.Text = "請求対象として登録"
        '
        'radioMOフロッピィ
        '
        Me.radioMOフロッピィ.Location = New System.Drawing.Point(12, 18)
        Me.radioMOフロッピィ.Name = "radioMOフロッピィ"
        Me.radioMOフロッピィ.Size = New System.Drawing.Size(300, 16)
        Me.radioMOフロッピィ.TabIndex = 0
        Me.radioMOフロッピィ.Text = "MO・フロッピィに出力"
        '
        'chkMOに出力
        '
        Me.chkMOに出力.Location = New System.Drawing.Point(320, 18)
        Me.chkMOに出力.Name = "chkMOに出力"
        Me.chkMOに出力.Size = New System.Drawing.Size(150, 16)
        Me.chkMOに出力.TabIndex = 1
        Me.chkMOに出力.Text = "MOに出力"
        '
        'radio国保連伝送ソフトへ引継ぎ
        '
        Me.radio国保連伝送ソフトへ引継ぎ.Location = New System.Drawing.Point(12, 38)
        Me.radio国保連伝送ソフトへ引継ぎ.Name = "radio国保連伝送ソフトへ引継ぎ"
        Me.radio国保連伝送ソフトへ引継ぎ.Size = New System.Drawing.Size(460, 16)
        Me.radio国保連伝送ソフトへ引継ぎ.TabIndex = 2
        Me.radio国保連伝送ソフトへ引継ぎ.Text = "国保連伝送ソフトへ引継ぎ"
        '
        'radio国保連伝送ソフトへ引継ぎ_インターネット請求
        '
        Me.radio国保連伝送ソフトへ引継ぎ_インターネット請求.Location = New System.Drawing.Point(12, 58)
        Me.radio国保連伝送ソフトへ引継ぎ_インターネット請求.Name = "radio国保連伝送ソフトへ引継ぎ_インターネット請求"
        Me.radio国保連伝送ソフトへ引継ぎ_インターネット請求.Size = New System.Drawing.Size(460, 16)
        Me.radio国保連伝送ソフトへ引継ぎ_インターネット請求.TabIndex = 3
        Me.radio国保連伝送ソフトへ引継ぎ_インターネット請求.Text = "国保連伝送ソフトへ引継ぎ（インターネット請求）"
        '
        'radioでんそう君ソフトへ引き継ぎ
        '
        Me.radioでんそう君ソフトへ引き継ぎ.Location = New System.Drawing.Point(12, 78)
        Me.radioでんそう君ソフトへ引き継ぎ.Name = "radioでんそう君ソフトへ引き継ぎ"
        Me.radioでんそう君ソフトへ引き継ぎ.Size = New System.Drawing.Size(330, 30)
        Me.radioでんそう君ソフトへ引き継ぎ.TabIndex = 4
        Me.radioでんそう君ソフトへ引き継ぎ.Text = "でんそう君ソフトへ引き継ぎ（）"
        '
        'btnでんそう君状態確認
        '
        Me.btnでんそう君状態確認.Location = New System.Drawing.Point(350, 82)
        Me.btnでんそう君状態確認.Name = "btnでんそう君状態確認"
        Me.btnでんそう君状態確認.Size = New System.Drawing.Size(124, 22)
        Me.btnでんそう君状態確認.TabIndex = 5
        Me.btnでんそう君状態確認.Text = "でんそう君状態確認"
        '
        'radioCD_R用データ作成
        '
        Me.radioCD_R用データ作成.Location = New System.Drawing.Point(12, 110)
        Me.radioCD_R用データ作成.Name = "radioCD_R用データ作成"
        Me.radioCD_R用データ作成.Size = New System.Drawing.Size(300, 16)
        Me.radioCD_R用データ作成.TabIndex = 6
        Me.radioCD_R用データ作成.Text = "CD-R用データ作成"
        '
        'chk複数メディア分割
        '
        Me.chk複数メディア分割.Location = New System.Drawing.Point(12, 130)
        Me.chk複数メディア分割.Name = "chk複数メディア分割"
        Me.chk複数メディア分割.Size = New System.Drawing.Size(300, 16)
        Me.chk複数メディア分割.TabIndex = 7
        Me.chk複数メディア分割.Text = "複数メディアに分割"
        '
        'btn選択先へ出力
        '
        Me.btn選択先へ出力.Location = New System.Drawing.Point(354, 144)
        Me.btn選択先へ出力.Name = "btn選択先へ出力"
        Me.btn選択先へ出力.Size = New System.Drawing.Size(120, 22)
        Me.btn選択先へ出力.TabIndex = 0
        Me.btn選択先へ出力.Text = "選択先へ出力"
        '
        'cmbドライブ_国保連
        '
        Me.cmbドライブ_国保連.Location = New System.Drawing.Point(12, 18)
        Me.cmbドライブ_国保連.Name = "cmbドライブ_国保連"
        Me.cmbドライブ_国保連.Size = New System.Drawing.Size(100, 20)
        Me.cmbドライブ_国保連.TabIndex = 1
        '
        'lbl出力ドライブ
        '
        Me.lbl出力ドライブ.Location = New System.Drawing.Point(118, 18)
        Me.lbl出力ドライブ.Name = "lbl出力ドライブ"
        Me.lbl出力ドライブ.Size = New System.Drawing.Size(50, 20)
        Me.lbl出力ドライブ.TabIndex = 2
        '
        'btnドライブ再表示
        '
        Me.btnドライブ再表示.Location = New System.Drawing.Point(174, 17)
        Me.btnドライブ再表示.Name = "btnドライブ再表示"
        Me.btnドライブ再表示.Size = New System.Drawing.Size(130, 22)
        Me.btnドライブ再表示.TabIndex = 3
        Me.btnドライブ再表示.Text = "ドライブ再表示"
        '
        'btnMO_フロッピィ再表示
        '
        Me.btnMO_フロッピィ再表示.Location = New System.Drawing.Point(310, 17)
        Me.btnMO_フロッピィ再表示.Name = "btnMO_フロッピィ再表示"
        Me.btnMO_フロッピィ再表示.Size = New System.Drawing.Size(164, 22)
        Me.btnMO_フロッピィ再表示.TabIndex = 4
        Me.btnMO_フロッピィ再表示.Text = "MO・フロッピィ再表示"
        '
        'lstフォルダ内容
        '
        Me.lstフォルダ内容.Location = New System.Drawing.Point(12, 44)
        Me.lstフォルダ内容.Name = "lstフォルダ内容"
        Me.lstフォルダ内容.Size = New System.Drawing.Size(462, 96)
        Me.lstフォルダ内容.TabIndex = 5
        '
        'btnファイル削除
        '
        Me.btnファイル削除.Location = New System.Drawing.Point(12, 144)
        Me.btnファイル削除.Name = "btnファイル削除"
        Me.btnファイル削除.Size = New System.Drawing.Size(120, 22)
        Me.btnファイル削除.TabIndex = 6
        Me.btnファイル削除.Text = "ファイル削除"
        '
        'f請求_国保連or包括
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1014, 664)
        Me.Controls.Add(Me.btn請求計算対象の登録と計算)
        Me.Controls.Add(Me.btn請求データ保存先の指定と出力)
        Me.Controls.Add(Me.grp請求計算対象の登録と計算)
        Me.Controls.Add(Me.grpデータ出力先の選択)
        Me.Controls.Add(Me.grp請求データ出力先の状態)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "f請求_国保連or包括"
        Me.Text = "f請求_国保連or包括"
        Me.col3_6Line01.ResumeLayout(False)
        Me.base1.ResumeLayout(False)
        Me.grp作成済み国保連データ.ResumeLayout(False)
        Me.grp請求データ出力先の状態.ResumeLayout(False)
        Me.grpデータ出力先の選択.ResumeLayout(False)
        Me.grp請求計算対象の登録と計算.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents btn請求計算対象の登録と計算 As TelmeVik.MyButton
    Friend WithEvents btn請求データ保存先の指定と出力 As TelmeVik.MyButton
    Friend WithEvents grp請求計算対象の登録と計算 As System.Windows.Forms.GroupBox
    Friend WithEvents grpデータ出力先の選択 As System.Windows.Forms.GroupBox
    Friend WithEvents grp請求データ出力先の状態 As System.Windows.Forms.GroupBox
    Friend WithEvents cmb請求対象年月 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb事業所番号 As System.Windows.Forms.ComboBox
    Friend WithEvents chk様式11 As System.Windows.Forms.CheckBox
    Friend WithEvents chk委託先専門員番号の省略 As System.Windows.Forms.CheckBox
    Friend WithEvents chk様式7 As System.Windows.Forms.CheckBox
    Friend WithEvents chk様式2_3_6_8 As System.Windows.Forms.CheckBox
    Friend WithEvents btn給付管理票の結合 As System.Windows.Forms.Button
    Friend WithEvents lst請求JOB As TelmeVik.MyGradSelectList
    Friend WithEvents btn削除 As System.Windows.Forms.Button
    Friend WithEvents btn請求計算 As System.Windows.Forms.Button
    Friend WithEvents btn請求データ印刷_様式 As System.Windows.Forms.Button
    Friend WithEvents btn請求データ印刷_一覧 As System.Windows.Forms.Button
    Friend WithEvents grp作成済み国保連データ As System.Windows.Forms.GroupBox
    Friend WithEvents lst国保連ファイル As TelmeVik.MySelectList
    Friend WithEvents radio一括 As System.Windows.Forms.RadioButton
    Friend WithEvents radio個別 As System.Windows.Forms.RadioButton
    Friend WithEvents MySelectYomi1 As TelmeVik.MySelectYomi
    Friend WithEvents lbl表示利用者数 As System.Windows.Forms.Label
    Friend WithEvents lbl選択利用者数 As System.Windows.Forms.Label
    Friend WithEvents lbl給付数 As System.Windows.Forms.Label
    Friend WithEvents lbl計画数 As System.Windows.Forms.Label
    Friend WithEvents lbl提供数 As System.Windows.Forms.Label
    Friend WithEvents base1 As System.Windows.Forms.Panel
    Friend WithEvents lbl氏名01 As System.Windows.Forms.Label
    Friend WithEvents lbl被保番号01 As System.Windows.Forms.Label
    Friend WithEvents col3_6Line01 As System.Windows.Forms.Panel
    Friend WithEvents radio新規01 As System.Windows.Forms.RadioButton
    Friend WithEvents radio修正01 As System.Windows.Forms.RadioButton
    Friend WithEvents radio取消01 As System.Windows.Forms.RadioButton
    Friend WithEvents radioなし01 As System.Windows.Forms.RadioButton
    Friend WithEvents chk計画費01 As System.Windows.Forms.CheckBox
    Friend WithEvents chk提供費01 As System.Windows.Forms.CheckBox
    Friend WithEvents scrl対象者リスト As System.Windows.Forms.VScrollBar
    Friend WithEvents base対象者リスト As System.Windows.Forms.PictureBox
    Friend WithEvents btn請求対象として登録 As System.Windows.Forms.Button
    Friend WithEvents radioMOフロッピィ As System.Windows.Forms.RadioButton
    Friend WithEvents chkMOに出力 As System.Windows.Forms.CheckBox
    Friend WithEvents radio国保連伝送ソフトへ引継ぎ As System.Windows.Forms.RadioButton
    Friend WithEvents radio国保連伝送ソフトへ引継ぎ_インターネット請求 As System.Windows.Forms.RadioButton
    Friend WithEvents radioでんそう君ソフトへ引き継ぎ As System.Windows.Forms.RadioButton
    Friend WithEvents btnでんそう君状態確認 As System.Windows.Forms.Button
    Friend WithEvents radioCD_R用データ作成 As System.Windows.Forms.RadioButton
    Friend WithEvents chk複数メディア分割 As System.Windows.Forms.CheckBox
    Friend WithEvents btn選択先へ出力 As System.Windows.Forms.Button
    Friend WithEvents cmbドライブ_国保連 As System.Windows.Forms.ComboBox
    Friend WithEvents lbl出力ドライブ As _請求viewer.My3Dパネル
    Friend WithEvents btnドライブ再表示 As System.Windows.Forms.Button
    Friend WithEvents btnMO_フロッピィ再表示 As System.Windows.Forms.Button
    Friend WithEvents lstフォルダ内容 As TelmeVik.MySelectList
    Friend WithEvents btnファイル削除 As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
