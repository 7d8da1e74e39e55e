<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class rep印刷_利用者一覧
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
        Me.My印刷用紙1 = New My印刷用紙
        Me.My印刷_Cell40 = New My印刷_Cell
        Me.My印刷_Cell38 = New My印刷_Cell
        Me.My印刷_Cell37 = New My印刷_Cell
        Me.My印刷_Cell39 = New My印刷_Cell
        Me.My印刷_Cell36 = New My印刷_Cell
        Me.My印刷_Cell21 = New My印刷_Cell
        Me.My印刷_Cell22 = New My印刷_Cell
        Me.My印刷_Cell23 = New My印刷_Cell
        Me.My印刷_Cell24 = New My印刷_Cell
        Me.My印刷_Cell25 = New My印刷_Cell
        Me.My印刷_Cell26 = New My印刷_Cell
        Me.My印刷_Cell27 = New My印刷_Cell
        Me.My印刷_Cell28 = New My印刷_Cell
        Me.My印刷_Cell29 = New My印刷_Cell
        Me.My印刷_Cell30 = New My印刷_Cell
        Me.My印刷_Cell31 = New My印刷_Cell
        Me.My印刷_Cell32 = New My印刷_Cell
        Me.My印刷_Cell33 = New My印刷_Cell
        Me.My印刷_Cell34 = New My印刷_Cell
        Me.My印刷_Cell35 = New My印刷_Cell
        Me.My印刷_Cell13 = New My印刷_Cell
        Me.My印刷_Cell14 = New My印刷_Cell
        Me.My印刷_Cell15 = New My印刷_Cell
        Me.My印刷_Cell16 = New My印刷_Cell
        Me.My印刷_Cell17 = New My印刷_Cell
        Me.My印刷_Cell18 = New My印刷_Cell
        Me.My印刷_Cell19 = New My印刷_Cell
        Me.My印刷_Cell20 = New My印刷_Cell
        Me.My印刷_Cell12 = New My印刷_Cell
        Me.My印刷_Cell11 = New My印刷_Cell
        Me.My印刷_Cell10 = New My印刷_Cell
        Me.My印刷_Cell9 = New My印刷_Cell
        Me.My印刷_Cell8 = New My印刷_Cell
        Me.My印刷_Cell7 = New My印刷_Cell
        Me.My印刷_Cell6 = New My印刷_Cell
        Me.My印刷_Cell5 = New My印刷_Cell
        Me.My印刷_Cell4 = New My印刷_Cell
        Me.My印刷_Cell3 = New My印刷_Cell
        Me.My印刷_Cell2 = New My印刷_Cell
        Me.My印刷_Cell1 = New My印刷_Cell
        Me.My印刷用紙1.SuspendLayout()
        CType(Me.My印刷_Cell40, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.My印刷_Cell38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.My印刷_Cell37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.My印刷_Cell39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.My印刷_Cell36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.My印刷_Cell21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.My印刷_Cell22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.My印刷_Cell23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.My印刷_Cell24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.My印刷_Cell25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.My印刷_Cell26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.My印刷_Cell27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.My印刷_Cell28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.My印刷_Cell29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.My印刷_Cell30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.My印刷_Cell31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.My印刷_Cell32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.My印刷_Cell33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.My印刷_Cell34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.My印刷_Cell35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.My印刷_Cell13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.My印刷_Cell14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.My印刷_Cell15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.My印刷_Cell16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.My印刷_Cell17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.My印刷_Cell18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.My印刷_Cell19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.My印刷_Cell20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.My印刷_Cell12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.My印刷_Cell11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.My印刷_Cell10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.My印刷_Cell9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.My印刷_Cell8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.My印刷_Cell7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.My印刷_Cell6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.My印刷_Cell5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.My印刷_Cell4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.My印刷_Cell3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.My印刷_Cell2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.My印刷_Cell1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'My印刷用紙1
        '
        Me.My印刷用紙1._フッタ印刷開始位置 = TelmeVik.My印刷用紙.enumフッタ印刷開始位置.明細行の直後
        Me.My印刷用紙1._印刷_方向 = en.印刷_方向.よこ
        Me.My印刷用紙1._印刷_明細行_行数 = 30
        Me.My印刷用紙1._印刷マージン_上 = 0
        Me.My印刷用紙1._印刷マージン_下 = 0
        Me.My印刷用紙1._印刷マージン_右 = 0
        Me.My印刷用紙1._印刷マージン_左 = 0
        Me.My印刷用紙1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.My印刷用紙1.Controls.Add(Me.My印刷_Cell40)
        Me.My印刷用紙1.Controls.Add(Me.My印刷_Cell38)
        Me.My印刷用紙1.Controls.Add(Me.My印刷_Cell37)
        Me.My印刷用紙1.Controls.Add(Me.My印刷_Cell39)
        Me.My印刷用紙1.Controls.Add(Me.My印刷_Cell36)
        Me.My印刷用紙1.Controls.Add(Me.My印刷_Cell21)
        Me.My印刷用紙1.Controls.Add(Me.My印刷_Cell22)
        Me.My印刷用紙1.Controls.Add(Me.My印刷_Cell23)
        Me.My印刷用紙1.Controls.Add(Me.My印刷_Cell24)
        Me.My印刷用紙1.Controls.Add(Me.My印刷_Cell25)
        Me.My印刷用紙1.Controls.Add(Me.My印刷_Cell26)
        Me.My印刷用紙1.Controls.Add(Me.My印刷_Cell27)
        Me.My印刷用紙1.Controls.Add(Me.My印刷_Cell28)
        Me.My印刷用紙1.Controls.Add(Me.My印刷_Cell29)
        Me.My印刷用紙1.Controls.Add(Me.My印刷_Cell30)
        Me.My印刷用紙1.Controls.Add(Me.My印刷_Cell31)
        Me.My印刷用紙1.Controls.Add(Me.My印刷_Cell32)
        Me.My印刷用紙1.Controls.Add(Me.My印刷_Cell33)
        Me.My印刷用紙1.Controls.Add(Me.My印刷_Cell34)
        Me.My印刷用紙1.Controls.Add(Me.My印刷_Cell35)
        Me.My印刷用紙1.Controls.Add(Me.My印刷_Cell13)
        Me.My印刷用紙1.Controls.Add(Me.My印刷_Cell14)
        Me.My印刷用紙1.Controls.Add(Me.My印刷_Cell15)
        Me.My印刷用紙1.Controls.Add(Me.My印刷_Cell16)
        Me.My印刷用紙1.Controls.Add(Me.My印刷_Cell17)
        Me.My印刷用紙1.Controls.Add(Me.My印刷_Cell18)
        Me.My印刷用紙1.Controls.Add(Me.My印刷_Cell19)
        Me.My印刷用紙1.Controls.Add(Me.My印刷_Cell20)
        Me.My印刷用紙1.Controls.Add(Me.My印刷_Cell12)
        Me.My印刷用紙1.Controls.Add(Me.My印刷_Cell11)
        Me.My印刷用紙1.Controls.Add(Me.My印刷_Cell10)
        Me.My印刷用紙1.Controls.Add(Me.My印刷_Cell9)
        Me.My印刷用紙1.Controls.Add(Me.My印刷_Cell8)
        Me.My印刷用紙1.Controls.Add(Me.My印刷_Cell7)
        Me.My印刷用紙1.Controls.Add(Me.My印刷_Cell6)
        Me.My印刷用紙1.Controls.Add(Me.My印刷_Cell5)
        Me.My印刷用紙1.Controls.Add(Me.My印刷_Cell4)
        Me.My印刷用紙1.Controls.Add(Me.My印刷_Cell3)
        Me.My印刷用紙1.Controls.Add(Me.My印刷_Cell2)
        Me.My印刷用紙1.Controls.Add(Me.My印刷_Cell1)
        Me.My印刷用紙1.Location = New System.Drawing.Point(2, 2)
        Me.My印刷用紙1.Name = "My印刷用紙1"
        Me.My印刷用紙1.Size = New System.Drawing.Size(2770, 1820)
        Me.My印刷用紙1.TabIndex = 0
        '
        'My印刷_Cell40
        '
        Me.My印刷_Cell40.__印刷Cell_タイプ = TelmeVik.My印刷_Cell.enum印刷Cell_タイプ.枠なし
        Me.My印刷_Cell40._Is印刷しない = False
        Me.My印刷_Cell40._Is墨消し印刷 = en.印刷_セキュリティ考慮.考慮しない
        Me.My印刷_Cell40._Is文字列_固定 = False
        Me.My印刷_Cell40._イメージ_データ = Nothing
        Me.My印刷_Cell40._フォントサイズ = TelmeVik.My印刷_Cell.enumフォントサイズ.デフォルトis9
        Me.My印刷_Cell40._フォント名 = "ＭＳ ゴシック"
        Me.My印刷_Cell40._フォント飾り付き = TelmeVik.My印刷_Cell.enumフォント飾り付き.通常
        Me.My印刷_Cell40._文字列1 = "- nn -"
        Me.My印刷_Cell40._文字列2 = ""
        Me.My印刷_Cell40._文字列3 = ""
        Me.My印刷_Cell40._文字列の上下マージン調整 = en.印刷セル_テキスト印刷位置.センター
        Me.My印刷_Cell40._文字列の左右マージン調整 = en.印刷セル_テキスト印刷位置.左寄せ
        Me.My印刷_Cell40._文字色 = System.Drawing.Color.Black
        Me.My印刷_Cell40._背景色 = System.Drawing.Color.White
        Me.My印刷_Cell40._部数 = 0
        Me.My印刷_Cell40.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.My印刷_Cell40.Location = New System.Drawing.Point(1327, 1761)
        Me.My印刷_Cell40.Name = "My印刷_Cell40"
        Me.My印刷_Cell40.Size = New System.Drawing.Size(107, 46)
        Me.My印刷_Cell40.TabIndex = 39
        Me.My印刷_Cell40.TabStop = False
        Me.My印刷_Cell40.Tag = "h1"
        '
        'My印刷_Cell38
        '
        Me.My印刷_Cell38.__印刷Cell_タイプ = TelmeVik.My印刷_Cell.enum印刷Cell_タイプ.枠なし
        Me.My印刷_Cell38._Is印刷しない = False
        Me.My印刷_Cell38._Is墨消し印刷 = en.印刷_セキュリティ考慮.考慮しない
        Me.My印刷_Cell38._Is文字列_固定 = False
        Me.My印刷_Cell38._イメージ_データ = Nothing
        Me.My印刷_Cell38._フォントサイズ = TelmeVik.My印刷_Cell.enumフォントサイズ.デフォルトis9
        Me.My印刷_Cell38._フォント名 = "ＭＳ ゴシック"
        Me.My印刷_Cell38._フォント飾り付き = TelmeVik.My印刷_Cell.enumフォント飾り付き.通常
        Me.My印刷_Cell38._文字列1 = ""
        Me.My印刷_Cell38._文字列2 = ""
        Me.My印刷_Cell38._文字列3 = ""
        Me.My印刷_Cell38._文字列の上下マージン調整 = en.印刷セル_テキスト印刷位置.センター
        Me.My印刷_Cell38._文字列の左右マージン調整 = en.印刷セル_テキスト印刷位置.左寄せ
        Me.My印刷_Cell38._文字色 = System.Drawing.Color.Black
        Me.My印刷_Cell38._背景色 = System.Drawing.Color.Black
        Me.My印刷_Cell38._部数 = 0
        Me.My印刷_Cell38.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.My印刷_Cell38.Location = New System.Drawing.Point(0, 277)
        Me.My印刷_Cell38.Name = "My印刷_Cell38"
        Me.My印刷_Cell38.Size = New System.Drawing.Size(2730, 4)
        Me.My印刷_Cell38.TabIndex = 37
        Me.My印刷_Cell38.TabStop = False
        Me.My印刷_Cell38.Tag = "f1"
        '
        'My印刷_Cell37
        '
        Me.My印刷_Cell37.__印刷Cell_タイプ = TelmeVik.My印刷_Cell.enum印刷Cell_タイプ.枠なし
        Me.My印刷_Cell37._Is印刷しない = False
        Me.My印刷_Cell37._Is墨消し印刷 = en.印刷_セキュリティ考慮.考慮しない
        Me.My印刷_Cell37._Is文字列_固定 = False
        Me.My印刷_Cell37._イメージ_データ = Nothing
        Me.My印刷_Cell37._フォントサイズ = TelmeVik.My印刷_Cell.enumフォントサイズ.デフォルトis9
        Me.My印刷_Cell37._フォント名 = "ＭＳ ゴシック"
        Me.My印刷_Cell37._フォント飾り付き = TelmeVik.My印刷_Cell.enumフォント飾り付き.通常
        Me.My印刷_Cell37._文字列1 = ""
        Me.My印刷_Cell37._文字列2 = ""
        Me.My印刷_Cell37._文字列3 = ""
        Me.My印刷_Cell37._文字列の上下マージン調整 = en.印刷セル_テキスト印刷位置.センター
        Me.My印刷_Cell37._文字列の左右マージン調整 = en.印刷セル_テキスト印刷位置.左寄せ
        Me.My印刷_Cell37._文字色 = System.Drawing.Color.Black
        Me.My印刷_Cell37._背景色 = System.Drawing.Color.Black
        Me.My印刷_Cell37._部数 = 0
        Me.My印刷_Cell37.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.My印刷_Cell37.Location = New System.Drawing.Point(0, 233)
        Me.My印刷_Cell37.Name = "My印刷_Cell37"
        Me.My印刷_Cell37.Size = New System.Drawing.Size(2730, 4)
        Me.My印刷_Cell37.TabIndex = 36
        Me.My印刷_Cell37.TabStop = False
        '
        'My印刷_Cell39
        '
        Me.My印刷_Cell39.__印刷Cell_タイプ = TelmeVik.My印刷_Cell.enum印刷Cell_タイプ.直線_よこ_細線
        Me.My印刷_Cell39._Is印刷しない = True
        Me.My印刷_Cell39._Is墨消し印刷 = en.印刷_セキュリティ考慮.考慮しない
        Me.My印刷_Cell39._Is文字列_固定 = False
        Me.My印刷_Cell39._イメージ_データ = Nothing
        Me.My印刷_Cell39._フォントサイズ = TelmeVik.My印刷_Cell.enumフォントサイズ.デフォルトis9
        Me.My印刷_Cell39._フォント名 = "ＭＳ ゴシック"
        Me.My印刷_Cell39._フォント飾り付き = TelmeVik.My印刷_Cell.enumフォント飾り付き.通常
        Me.My印刷_Cell39._文字列1 = ""
        Me.My印刷_Cell39._文字列2 = ""
        Me.My印刷_Cell39._文字列3 = ""
        Me.My印刷_Cell39._文字列の上下マージン調整 = en.印刷セル_テキスト印刷位置.センター
        Me.My印刷_Cell39._文字列の左右マージン調整 = en.印刷セル_テキスト印刷位置.左寄せ
        Me.My印刷_Cell39._文字色 = System.Drawing.Color.Black
        Me.My印刷_Cell39._背景色 = System.Drawing.Color.Black
        Me.My印刷_Cell39._部数 = 0
        Me.My印刷_Cell39.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.My印刷_Cell39.Location = New System.Drawing.Point(0, 280)
        Me.My印刷_Cell39.Name = "My印刷_Cell39"
        Me.My印刷_Cell39.Size = New System.Drawing.Size(2730, 20)
        Me.My印刷_Cell39.TabIndex = 38
        Me.My印刷_Cell39.TabStop = False
        Me.My印刷_Cell39.Tag = "d99"
        '
        'My印刷_Cell36
        '
        Me.My印刷_Cell36.__印刷Cell_タイプ = TelmeVik.My印刷_Cell.enum印刷Cell_タイプ.枠なし
        Me.My印刷_Cell36._Is印刷しない = False
        Me.My印刷_Cell36._Is墨消し印刷 = en.印刷_セキュリティ考慮.考慮しない
        Me.My印刷_Cell36._Is文字列_固定 = False
        Me.My印刷_Cell36._イメージ_データ = Nothing
        Me.My印刷_Cell36._フォントサイズ = TelmeVik.My印刷_Cell.enumフォントサイズ.大
        Me.My印刷_Cell36._フォント名 = "ＭＳ ゴシック"
        Me.My印刷_Cell36._フォント飾り付き = TelmeVik.My印刷_Cell.enumフォント飾り付き.通常
        Me.My印刷_Cell36._文字列1 = "(#名)"
        Me.My印刷_Cell36._文字列2 = ""
        Me.My印刷_Cell36._文字列3 = ""
        Me.My印刷_Cell36._文字列の上下マージン調整 = en.印刷セル_テキスト印刷位置.下寄せ
        Me.My印刷_Cell36._文字列の左右マージン調整 = en.印刷セル_テキスト印刷位置.右寄せ
        Me.My印刷_Cell36._文字色 = System.Drawing.Color.Black
        Me.My印刷_Cell36._背景色 = System.Drawing.Color.White
        Me.My印刷_Cell36._部数 = 0
        Me.My印刷_Cell36.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.My印刷_Cell36.Location = New System.Drawing.Point(66, 280)
        Me.My印刷_Cell36.Name = "My印刷_Cell36"
        Me.My印刷_Cell36.Size = New System.Drawing.Size(127, 70)
        Me.My印刷_Cell36.TabIndex = 35
        Me.My印刷_Cell36.TabStop = False
        Me.My印刷_Cell36.Tag = "f0"
        '
        'My印刷_Cell21
        '
        Me.My印刷_Cell21.__印刷Cell_タイプ = TelmeVik.My印刷_Cell.enum印刷Cell_タイプ.枠なし
        Me.My印刷_Cell21._Is印刷しない = False
        Me.My印刷_Cell21._Is墨消し印刷 = en.印刷_セキュリティ考慮.考慮しない
        Me.My印刷_Cell21._Is文字列_固定 = False
        Me.My印刷_Cell21._イメージ_データ = Nothing
        Me.My印刷_Cell21._フォントサイズ = TelmeVik.My印刷_Cell.enumフォントサイズ.デフォルトis9
        Me.My印刷_Cell21._フォント名 = "ＭＳ ゴシック"
        Me.My印刷_Cell21._フォント飾り付き = TelmeVik.My印刷_Cell.enumフォント飾り付き.通常
        Me.My印刷_Cell21._文字列1 = "(第n段階)"
        Me.My印刷_Cell21._文字列2 = ""
        Me.My印刷_Cell21._文字列3 = ""
        Me.My印刷_Cell21._文字列の上下マージン調整 = en.印刷セル_テキスト印刷位置.センター
        Me.My印刷_Cell21._文字列の左右マージン調整 = en.印刷セル_テキスト印刷位置.左寄せ
        Me.My印刷_Cell21._文字色 = System.Drawing.Color.Black
        Me.My印刷_Cell21._背景色 = System.Drawing.Color.White
        Me.My印刷_Cell21._部数 = 0
        Me.My印刷_Cell21.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.My印刷_Cell21.Location = New System.Drawing.Point(2479, 234)
        Me.My印刷_Cell21.Name = "My印刷_Cell21"
        Me.My印刷_Cell21.Size = New System.Drawing.Size(253, 46)
        Me.My印刷_Cell21.TabIndex = 34
        Me.My印刷_Cell21.TabStop = False
        Me.My印刷_Cell21.Tag = "d15"
        '
        'My印刷_Cell22
        '
        Me.My印刷_Cell22.__印刷Cell_タイプ = TelmeVik.My印刷_Cell.enum印刷Cell_タイプ.枠なし
        Me.My印刷_Cell22._Is印刷しない = False
        Me.My印刷_Cell22._Is墨消し印刷 = en.印刷_セキュリティ考慮.考慮しない
        Me.My印刷_Cell22._Is文字列_固定 = False
        Me.My印刷_Cell22._イメージ_データ = Nothing
        Me.My印刷_Cell22._フォントサイズ = TelmeVik.My印刷_Cell.enumフォントサイズ.デフォルトis9
        Me.My印刷_Cell22._フォント名 = "ＭＳ ゴシック"
        Me.My印刷_Cell22._フォント飾り付き = TelmeVik.My印刷_Cell.enumフォント飾り付き.通常
        Me.My印刷_Cell22._文字列1 = "(職員 太郎)"
        Me.My印刷_Cell22._文字列2 = ""
        Me.My印刷_Cell22._文字列3 = ""
        Me.My印刷_Cell22._文字列の上下マージン調整 = en.印刷セル_テキスト印刷位置.センター
        Me.My印刷_Cell22._文字列の左右マージン調整 = en.印刷セル_テキスト印刷位置.左寄せ
        Me.My印刷_Cell22._文字色 = System.Drawing.Color.Black
        Me.My印刷_Cell22._背景色 = System.Drawing.Color.White
        Me.My印刷_Cell22._部数 = 0
        Me.My印刷_Cell22.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.My印刷_Cell22.Location = New System.Drawing.Point(2284, 234)
        Me.My印刷_Cell22.Name = "My印刷_Cell22"
        Me.My印刷_Cell22.Size = New System.Drawing.Size(195, 46)
        Me.My印刷_Cell22.TabIndex = 33
        Me.My印刷_Cell22.TabStop = False
        Me.My印刷_Cell22.Tag = "d14"
        '
        'My印刷_Cell23
        '
        Me.My印刷_Cell23.__印刷Cell_タイプ = TelmeVik.My印刷_Cell.enum印刷Cell_タイプ.枠なし
        Me.My印刷_Cell23._Is印刷しない = False
        Me.My印刷_Cell23._Is墨消し印刷 = en.印刷_セキュリティ考慮.考慮しない
        Me.My印刷_Cell23._Is文字列_固定 = False
        Me.My印刷_Cell23._イメージ_データ = Nothing
        Me.My印刷_Cell23._フォントサイズ = TelmeVik.My印刷_Cell.enumフォントサイズ.デフォルトis9
        Me.My印刷_Cell23._フォント名 = "ＭＳ ゴシック"
        Me.My印刷_Cell23._フォント飾り付き = TelmeVik.My印刷_Cell.enumフォント飾り付き.通常
        Me.My印刷_Cell23._文字列1 = "(平成23年11月30日 0)"
        Me.My印刷_Cell23._文字列2 = ""
        Me.My印刷_Cell23._文字列3 = ""
        Me.My印刷_Cell23._文字列の上下マージン調整 = en.印刷セル_テキスト印刷位置.センター
        Me.My印刷_Cell23._文字列の左右マージン調整 = en.印刷セル_テキスト印刷位置.左寄せ
        Me.My印刷_Cell23._文字色 = System.Drawing.Color.Black
        Me.My印刷_Cell23._背景色 = System.Drawing.Color.White
        Me.My印刷_Cell23._部数 = 0
        Me.My印刷_Cell23.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.My印刷_Cell23.Location = New System.Drawing.Point(1963, 234)
        Me.My印刷_Cell23.Name = "My印刷_Cell23"
        Me.My印刷_Cell23.Size = New System.Drawing.Size(321, 46)
        Me.My印刷_Cell23.TabIndex = 32
        Me.My印刷_Cell23.TabStop = False
        Me.My印刷_Cell23.Tag = "d13"
        '
        'My印刷_Cell24
        '
        Me.My印刷_Cell24.__印刷Cell_タイプ = TelmeVik.My印刷_Cell.enum印刷Cell_タイプ.枠なし
        Me.My印刷_Cell24._Is印刷しない = False
        Me.My印刷_Cell24._Is墨消し印刷 = en.印刷_セキュリティ考慮.考慮しない
        Me.My印刷_Cell24._Is文字列_固定 = False
        Me.My印刷_Cell24._イメージ_データ = Nothing
        Me.My印刷_Cell24._フォントサイズ = TelmeVik.My印刷_Cell.enumフォントサイズ.デフォルトis9
        Me.My印刷_Cell24._フォント名 = "ＭＳ ゴシック"
        Me.My印刷_Cell24._フォント飾り付き = TelmeVik.My印刷_Cell.enumフォント飾り付き.通常
        Me.My印刷_Cell24._文字列1 = "(要介護１)"
        Me.My印刷_Cell24._文字列2 = ""
        Me.My印刷_Cell24._文字列3 = ""
        Me.My印刷_Cell24._文字列の上下マージン調整 = en.印刷セル_テキスト印刷位置.センター
        Me.My印刷_Cell24._文字列の左右マージン調整 = en.印刷セル_テキスト印刷位置.左寄せ
        Me.My印刷_Cell24._文字色 = System.Drawing.Color.Black
        Me.My印刷_Cell24._背景色 = System.Drawing.Color.White
        Me.My印刷_Cell24._部数 = 0
        Me.My印刷_Cell24.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.My印刷_Cell24.Location = New System.Drawing.Point(1817, 234)
        Me.My印刷_Cell24.Name = "My印刷_Cell24"
        Me.My印刷_Cell24.Size = New System.Drawing.Size(146, 46)
        Me.My印刷_Cell24.TabIndex = 31
        Me.My印刷_Cell24.TabStop = False
        Me.My印刷_Cell24.Tag = "d12"
        '
        'My印刷_Cell25
        '
        Me.My印刷_Cell25.__印刷Cell_タイプ = TelmeVik.My印刷_Cell.enum印刷Cell_タイプ.枠なし
        Me.My印刷_Cell25._Is印刷しない = False
        Me.My印刷_Cell25._Is墨消し印刷 = en.印刷_セキュリティ考慮.考慮しない
        Me.My印刷_Cell25._Is文字列_固定 = False
        Me.My印刷_Cell25._イメージ_データ = Nothing
        Me.My印刷_Cell25._フォントサイズ = TelmeVik.My印刷_Cell.enumフォントサイズ.デフォルトis9
        Me.My印刷_Cell25._フォント名 = "ＭＳ ゴシック"
        Me.My印刷_Cell25._フォント飾り付き = TelmeVik.My印刷_Cell.enumフォント飾り付き.通常
        Me.My印刷_Cell25._文字列1 = "米寿(88歳)"
        Me.My印刷_Cell25._文字列2 = ""
        Me.My印刷_Cell25._文字列3 = ""
        Me.My印刷_Cell25._文字列の上下マージン調整 = en.印刷セル_テキスト印刷位置.センター
        Me.My印刷_Cell25._文字列の左右マージン調整 = en.印刷セル_テキスト印刷位置.左寄せ
        Me.My印刷_Cell25._文字色 = System.Drawing.Color.Black
        Me.My印刷_Cell25._背景色 = System.Drawing.Color.White
        Me.My印刷_Cell25._部数 = 0
        Me.My印刷_Cell25.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.My印刷_Cell25.Location = New System.Drawing.Point(1580, 234)
        Me.My印刷_Cell25.Name = "My印刷_Cell25"
        Me.My印刷_Cell25.Size = New System.Drawing.Size(237, 46)
        Me.My印刷_Cell25.TabIndex = 30
        Me.My印刷_Cell25.TabStop = False
        Me.My印刷_Cell25.Tag = "d11"
        '
        'My印刷_Cell26
        '
        Me.My印刷_Cell26.__印刷Cell_タイプ = TelmeVik.My印刷_Cell.enum印刷Cell_タイプ.枠なし
        Me.My印刷_Cell26._Is印刷しない = False
        Me.My印刷_Cell26._Is墨消し印刷 = en.印刷_セキュリティ考慮.考慮しない
        Me.My印刷_Cell26._Is文字列_固定 = False
        Me.My印刷_Cell26._イメージ_データ = Nothing
        Me.My印刷_Cell26._フォントサイズ = TelmeVik.My印刷_Cell.enumフォントサイズ.デフォルトis9
        Me.My印刷_Cell26._フォント名 = "ＭＳ ゴシック"
        Me.My印刷_Cell26._フォント飾り付き = TelmeVik.My印刷_Cell.enumフォント飾り付き.通常
        Me.My印刷_Cell26._文字列1 = "(88)"
        Me.My印刷_Cell26._文字列2 = ""
        Me.My印刷_Cell26._文字列3 = ""
        Me.My印刷_Cell26._文字列の上下マージン調整 = en.印刷セル_テキスト印刷位置.センター
        Me.My印刷_Cell26._文字列の左右マージン調整 = en.印刷セル_テキスト印刷位置.左寄せ
        Me.My印刷_Cell26._文字色 = System.Drawing.Color.Black
        Me.My印刷_Cell26._背景色 = System.Drawing.Color.White
        Me.My印刷_Cell26._部数 = 0
        Me.My印刷_Cell26.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.My印刷_Cell26.Location = New System.Drawing.Point(1504, 234)
        Me.My印刷_Cell26.Name = "My印刷_Cell26"
        Me.My印刷_Cell26.Size = New System.Drawing.Size(76, 46)
        Me.My印刷_Cell26.TabIndex = 29
        Me.My印刷_Cell26.TabStop = False
        Me.My印刷_Cell26.Tag = "d10"
        '
        'My印刷_Cell27
        '
        Me.My印刷_Cell27.__印刷Cell_タイプ = TelmeVik.My印刷_Cell.enum印刷Cell_タイプ.枠なし
        Me.My印刷_Cell27._Is印刷しない = False
        Me.My印刷_Cell27._Is墨消し印刷 = en.印刷_セキュリティ考慮.考慮しない
        Me.My印刷_Cell27._Is文字列_固定 = False
        Me.My印刷_Cell27._イメージ_データ = Nothing
        Me.My印刷_Cell27._フォントサイズ = TelmeVik.My印刷_Cell.enumフォントサイズ.デフォルトis9
        Me.My印刷_Cell27._フォント名 = "ＭＳ ゴシック"
        Me.My印刷_Cell27._フォント飾り付き = TelmeVik.My印刷_Cell.enumフォント飾り付き.通常
        Me.My印刷_Cell27._文字列1 = "(昭和12年12月31日)"
        Me.My印刷_Cell27._文字列2 = ""
        Me.My印刷_Cell27._文字列3 = ""
        Me.My印刷_Cell27._文字列の上下マージン調整 = en.印刷セル_テキスト印刷位置.センター
        Me.My印刷_Cell27._文字列の左右マージン調整 = en.印刷セル_テキスト印刷位置.左寄せ
        Me.My印刷_Cell27._文字色 = System.Drawing.Color.Black
        Me.My印刷_Cell27._背景色 = System.Drawing.Color.White
        Me.My印刷_Cell27._部数 = 0
        Me.My印刷_Cell27.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.My印刷_Cell27.Location = New System.Drawing.Point(1223, 234)
        Me.My印刷_Cell27.Name = "My印刷_Cell27"
        Me.My印刷_Cell27.Size = New System.Drawing.Size(281, 46)
        Me.My印刷_Cell27.TabIndex = 28
        Me.My印刷_Cell27.TabStop = False
        Me.My印刷_Cell27.Tag = "d9"
        '
        'My印刷_Cell28
        '
        Me.My印刷_Cell28.__印刷Cell_タイプ = TelmeVik.My印刷_Cell.enum印刷Cell_タイプ.枠なし
        Me.My印刷_Cell28._Is印刷しない = False
        Me.My印刷_Cell28._Is墨消し印刷 = en.印刷_セキュリティ考慮.考慮しない
        Me.My印刷_Cell28._Is文字列_固定 = False
        Me.My印刷_Cell28._イメージ_データ = Nothing
        Me.My印刷_Cell28._フォントサイズ = TelmeVik.My印刷_Cell.enumフォントサイズ.デフォルトis9
        Me.My印刷_Cell28._フォント名 = "ＭＳ ゴシック"
        Me.My印刷_Cell28._フォント飾り付き = TelmeVik.My印刷_Cell.enumフォント飾り付き.通常
        Me.My印刷_Cell28._文字列1 = "(独)"
        Me.My印刷_Cell28._文字列2 = ""
        Me.My印刷_Cell28._文字列3 = ""
        Me.My印刷_Cell28._文字列の上下マージン調整 = en.印刷セル_テキスト印刷位置.センター
        Me.My印刷_Cell28._文字列の左右マージン調整 = en.印刷セル_テキスト印刷位置.左寄せ
        Me.My印刷_Cell28._文字色 = System.Drawing.Color.Black
        Me.My印刷_Cell28._背景色 = System.Drawing.Color.White
        Me.My印刷_Cell28._部数 = 0
        Me.My印刷_Cell28.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.My印刷_Cell28.Location = New System.Drawing.Point(1147, 234)
        Me.My印刷_Cell28.Name = "My印刷_Cell28"
        Me.My印刷_Cell28.Size = New System.Drawing.Size(76, 46)
        Me.My印刷_Cell28.TabIndex = 27
        Me.My印刷_Cell28.TabStop = False
        Me.My印刷_Cell28.Tag = "d8"
        '
        'My印刷_Cell29
        '
        Me.My印刷_Cell29.__印刷Cell_タイプ = TelmeVik.My印刷_Cell.enum印刷Cell_タイプ.枠なし
        Me.My印刷_Cell29._Is印刷しない = False
        Me.My印刷_Cell29._Is墨消し印刷 = en.印刷_セキュリティ考慮.考慮しない
        Me.My印刷_Cell29._Is文字列_固定 = False
        Me.My印刷_Cell29._イメージ_データ = Nothing
        Me.My印刷_Cell29._フォントサイズ = TelmeVik.My印刷_Cell.enumフォントサイズ.デフォルトis9
        Me.My印刷_Cell29._フォント名 = "ＭＳ ゴシック"
        Me.My印刷_Cell29._フォント飾り付き = TelmeVik.My印刷_Cell.enumフォント飾り付き.通常
        Me.My印刷_Cell29._文字列1 = "(認)"
        Me.My印刷_Cell29._文字列2 = ""
        Me.My印刷_Cell29._文字列3 = ""
        Me.My印刷_Cell29._文字列の上下マージン調整 = en.印刷セル_テキスト印刷位置.センター
        Me.My印刷_Cell29._文字列の左右マージン調整 = en.印刷セル_テキスト印刷位置.左寄せ
        Me.My印刷_Cell29._文字色 = System.Drawing.Color.Black
        Me.My印刷_Cell29._背景色 = System.Drawing.Color.White
        Me.My印刷_Cell29._部数 = 0
        Me.My印刷_Cell29.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.My印刷_Cell29.Location = New System.Drawing.Point(1071, 234)
        Me.My印刷_Cell29.Name = "My印刷_Cell29"
        Me.My印刷_Cell29.Size = New System.Drawing.Size(76, 46)
        Me.My印刷_Cell29.TabIndex = 26
        Me.My印刷_Cell29.TabStop = False
        Me.My印刷_Cell29.Tag = "d7"
        '
        'My印刷_Cell30
        '
        Me.My印刷_Cell30.__印刷Cell_タイプ = TelmeVik.My印刷_Cell.enum印刷Cell_タイプ.枠なし
        Me.My印刷_Cell30._Is印刷しない = False
        Me.My印刷_Cell30._Is墨消し印刷 = en.印刷_セキュリティ考慮.考慮しない
        Me.My印刷_Cell30._Is文字列_固定 = False
        Me.My印刷_Cell30._イメージ_データ = Nothing
        Me.My印刷_Cell30._フォントサイズ = TelmeVik.My印刷_Cell.enumフォントサイズ.デフォルトis9
        Me.My印刷_Cell30._フォント名 = "ＭＳ ゴシック"
        Me.My印刷_Cell30._フォント飾り付き = TelmeVik.My印刷_Cell.enumフォント飾り付き.通常
        Me.My印刷_Cell30._文字列1 = "(山)"
        Me.My印刷_Cell30._文字列2 = ""
        Me.My印刷_Cell30._文字列3 = ""
        Me.My印刷_Cell30._文字列の上下マージン調整 = en.印刷セル_テキスト印刷位置.センター
        Me.My印刷_Cell30._文字列の左右マージン調整 = en.印刷セル_テキスト印刷位置.左寄せ
        Me.My印刷_Cell30._文字色 = System.Drawing.Color.Black
        Me.My印刷_Cell30._背景色 = System.Drawing.Color.White
        Me.My印刷_Cell30._部数 = 0
        Me.My印刷_Cell30.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.My印刷_Cell30.Location = New System.Drawing.Point(995, 234)
        Me.My印刷_Cell30.Name = "My印刷_Cell30"
        Me.My印刷_Cell30.Size = New System.Drawing.Size(76, 46)
        Me.My印刷_Cell30.TabIndex = 25
        Me.My印刷_Cell30.TabStop = False
        Me.My印刷_Cell30.Tag = "d6"
        '
        'My印刷_Cell31
        '
        Me.My印刷_Cell31.__印刷Cell_タイプ = TelmeVik.My印刷_Cell.enum印刷Cell_タイプ.枠なし
        Me.My印刷_Cell31._Is印刷しない = False
        Me.My印刷_Cell31._Is墨消し印刷 = en.印刷_セキュリティ考慮.考慮しない
        Me.My印刷_Cell31._Is文字列_固定 = False
        Me.My印刷_Cell31._イメージ_データ = Nothing
        Me.My印刷_Cell31._フォントサイズ = TelmeVik.My印刷_Cell.enumフォントサイズ.デフォルトis9
        Me.My印刷_Cell31._フォント名 = "ＭＳ ゴシック"
        Me.My印刷_Cell31._フォント飾り付き = TelmeVik.My印刷_Cell.enumフォント飾り付き.通常
        Me.My印刷_Cell31._文字列1 = "(男)"
        Me.My印刷_Cell31._文字列2 = ""
        Me.My印刷_Cell31._文字列3 = ""
        Me.My印刷_Cell31._文字列の上下マージン調整 = en.印刷セル_テキスト印刷位置.センター
        Me.My印刷_Cell31._文字列の左右マージン調整 = en.印刷セル_テキスト印刷位置.左寄せ
        Me.My印刷_Cell31._文字色 = System.Drawing.Color.Black
        Me.My印刷_Cell31._背景色 = System.Drawing.Color.White
        Me.My印刷_Cell31._部数 = 0
        Me.My印刷_Cell31.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.My印刷_Cell31.Location = New System.Drawing.Point(919, 234)
        Me.My印刷_Cell31.Name = "My印刷_Cell31"
        Me.My印刷_Cell31.Size = New System.Drawing.Size(76, 46)
        Me.My印刷_Cell31.TabIndex = 24
        Me.My印刷_Cell31.TabStop = False
        Me.My印刷_Cell31.Tag = "d5"
        '
        'My印刷_Cell32
        '
        Me.My印刷_Cell32.__印刷Cell_タイプ = TelmeVik.My印刷_Cell.enum印刷Cell_タイプ.枠なし
        Me.My印刷_Cell32._Is印刷しない = False
        Me.My印刷_Cell32._Is墨消し印刷 = en.印刷_セキュリティ考慮.考慮しない
        Me.My印刷_Cell32._Is文字列_固定 = False
        Me.My印刷_Cell32._イメージ_データ = Nothing
        Me.My印刷_Cell32._フォントサイズ = TelmeVik.My印刷_Cell.enumフォントサイズ.デフォルトis9
        Me.My印刷_Cell32._フォント名 = "ＭＳ ゴシック"
        Me.My印刷_Cell32._フォント飾り付き = TelmeVik.My印刷_Cell.enumフォント飾り付き.通常
        Me.My印刷_Cell32._文字列1 = "(フリガナ)"
        Me.My印刷_Cell32._文字列2 = ""
        Me.My印刷_Cell32._文字列3 = ""
        Me.My印刷_Cell32._文字列の上下マージン調整 = en.印刷セル_テキスト印刷位置.センター
        Me.My印刷_Cell32._文字列の左右マージン調整 = en.印刷セル_テキスト印刷位置.左寄せ
        Me.My印刷_Cell32._文字色 = System.Drawing.Color.Black
        Me.My印刷_Cell32._背景色 = System.Drawing.Color.White
        Me.My印刷_Cell32._部数 = 0
        Me.My印刷_Cell32.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.My印刷_Cell32.Location = New System.Drawing.Point(651, 234)
        Me.My印刷_Cell32.Name = "My印刷_Cell32"
        Me.My印刷_Cell32.Size = New System.Drawing.Size(268, 46)
        Me.My印刷_Cell32.TabIndex = 23
        Me.My印刷_Cell32.TabStop = False
        Me.My印刷_Cell32.Tag = "d4"
        '
        'My印刷_Cell33
        '
        Me.My印刷_Cell33.__印刷Cell_タイプ = TelmeVik.My印刷_Cell.enum印刷Cell_タイプ.枠なし
        Me.My印刷_Cell33._Is印刷しない = False
        Me.My印刷_Cell33._Is墨消し印刷 = en.印刷_セキュリティ考慮.考慮しない
        Me.My印刷_Cell33._Is文字列_固定 = False
        Me.My印刷_Cell33._イメージ_データ = Nothing
        Me.My印刷_Cell33._フォントサイズ = TelmeVik.My印刷_Cell.enumフォントサイズ.デフォルトis9
        Me.My印刷_Cell33._フォント名 = "ＭＳ ゴシック"
        Me.My印刷_Cell33._フォント飾り付き = TelmeVik.My印刷_Cell.enumフォント飾り付き.通常
        Me.My印刷_Cell33._文字列1 = "(氏名)"
        Me.My印刷_Cell33._文字列2 = ""
        Me.My印刷_Cell33._文字列3 = ""
        Me.My印刷_Cell33._文字列の上下マージン調整 = en.印刷セル_テキスト印刷位置.センター
        Me.My印刷_Cell33._文字列の左右マージン調整 = en.印刷セル_テキスト印刷位置.左寄せ
        Me.My印刷_Cell33._文字色 = System.Drawing.Color.Black
        Me.My印刷_Cell33._背景色 = System.Drawing.Color.White
        Me.My印刷_Cell33._部数 = 0
        Me.My印刷_Cell33.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.My印刷_Cell33.Location = New System.Drawing.Point(392, 234)
        Me.My印刷_Cell33.Name = "My印刷_Cell33"
        Me.My印刷_Cell33.Size = New System.Drawing.Size(259, 46)
        Me.My印刷_Cell33.TabIndex = 22
        Me.My印刷_Cell33.TabStop = False
        Me.My印刷_Cell33.Tag = "d3"
        '
        'My印刷_Cell34
        '
        Me.My印刷_Cell34.__印刷Cell_タイプ = TelmeVik.My印刷_Cell.enum印刷Cell_タイプ.枠なし
        Me.My印刷_Cell34._Is印刷しない = False
        Me.My印刷_Cell34._Is墨消し印刷 = en.印刷_セキュリティ考慮.考慮しない
        Me.My印刷_Cell34._Is文字列_固定 = False
        Me.My印刷_Cell34._イメージ_データ = Nothing
        Me.My印刷_Cell34._フォントサイズ = TelmeVik.My印刷_Cell.enumフォントサイズ.デフォルトis9
        Me.My印刷_Cell34._フォント名 = "ＭＳ ゴシック"
        Me.My印刷_Cell34._フォント飾り付き = TelmeVik.My印刷_Cell.enumフォント飾り付き.通常
        Me.My印刷_Cell34._文字列1 = "(被保No)"
        Me.My印刷_Cell34._文字列2 = ""
        Me.My印刷_Cell34._文字列3 = ""
        Me.My印刷_Cell34._文字列の上下マージン調整 = en.印刷セル_テキスト印刷位置.センター
        Me.My印刷_Cell34._文字列の左右マージン調整 = en.印刷セル_テキスト印刷位置.左寄せ
        Me.My印刷_Cell34._文字色 = System.Drawing.Color.Black
        Me.My印刷_Cell34._背景色 = System.Drawing.Color.White
        Me.My印刷_Cell34._部数 = 0
        Me.My印刷_Cell34.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.My印刷_Cell34.Location = New System.Drawing.Point(193, 234)
        Me.My印刷_Cell34.Name = "My印刷_Cell34"
        Me.My印刷_Cell34.Size = New System.Drawing.Size(199, 46)
        Me.My印刷_Cell34.TabIndex = 21
        Me.My印刷_Cell34.TabStop = False
        Me.My印刷_Cell34.Tag = "d2"
        '
        'My印刷_Cell35
        '
        Me.My印刷_Cell35.__印刷Cell_タイプ = TelmeVik.My印刷_Cell.enum印刷Cell_タイプ.枠なし
        Me.My印刷_Cell35._Is印刷しない = False
        Me.My印刷_Cell35._Is墨消し印刷 = en.印刷_セキュリティ考慮.考慮しない
        Me.My印刷_Cell35._Is文字列_固定 = False
        Me.My印刷_Cell35._イメージ_データ = Nothing
        Me.My印刷_Cell35._フォントサイズ = TelmeVik.My印刷_Cell.enumフォントサイズ.デフォルトis9
        Me.My印刷_Cell35._フォント名 = "ＭＳ ゴシック"
        Me.My印刷_Cell35._フォント飾り付き = TelmeVik.My印刷_Cell.enumフォント飾り付き.通常
        Me.My印刷_Cell35._文字列1 = "(保No)"
        Me.My印刷_Cell35._文字列2 = ""
        Me.My印刷_Cell35._文字列3 = ""
        Me.My印刷_Cell35._文字列の上下マージン調整 = en.印刷セル_テキスト印刷位置.センター
        Me.My印刷_Cell35._文字列の左右マージン調整 = en.印刷セル_テキスト印刷位置.左寄せ
        Me.My印刷_Cell35._文字色 = System.Drawing.Color.Black
        Me.My印刷_Cell35._背景色 = System.Drawing.Color.White
        Me.My印刷_Cell35._部数 = 0
        Me.My印刷_Cell35.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.My印刷_Cell35.Location = New System.Drawing.Point(66, 234)
        Me.My印刷_Cell35.Name = "My印刷_Cell35"
        Me.My印刷_Cell35.Size = New System.Drawing.Size(127, 46)
        Me.My印刷_Cell35.TabIndex = 20
        Me.My印刷_Cell35.TabStop = False
        Me.My印刷_Cell35.Tag = "d1"
        '
        'My印刷_Cell13
        '
        Me.My印刷_Cell13.__印刷Cell_タイプ = TelmeVik.My印刷_Cell.enum印刷Cell_タイプ.枠なし
        Me.My印刷_Cell13._Is印刷しない = False
        Me.My印刷_Cell13._Is墨消し印刷 = en.印刷_セキュリティ考慮.考慮しない
        Me.My印刷_Cell13._Is文字列_固定 = False
        Me.My印刷_Cell13._イメージ_データ = Nothing
        Me.My印刷_Cell13._フォントサイズ = TelmeVik.My印刷_Cell.enumフォントサイズ.デフォルトis9
        Me.My印刷_Cell13._フォント名 = "ＭＳ ゴシック"
        Me.My印刷_Cell13._フォント飾り付き = TelmeVik.My印刷_Cell.enumフォント飾り付き.通常
        Me.My印刷_Cell13._文字列1 = "(#)"
        Me.My印刷_Cell13._文字列2 = ""
        Me.My印刷_Cell13._文字列3 = ""
        Me.My印刷_Cell13._文字列の上下マージン調整 = en.印刷セル_テキスト印刷位置.センター
        Me.My印刷_Cell13._文字列の左右マージン調整 = en.印刷セル_テキスト印刷位置.左寄せ
        Me.My印刷_Cell13._文字色 = System.Drawing.Color.Black
        Me.My印刷_Cell13._背景色 = System.Drawing.Color.White
        Me.My印刷_Cell13._部数 = 0
        Me.My印刷_Cell13.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.My印刷_Cell13.Location = New System.Drawing.Point(0, 234)
        Me.My印刷_Cell13.Name = "My印刷_Cell13"
        Me.My印刷_Cell13.Size = New System.Drawing.Size(66, 46)
        Me.My印刷_Cell13.TabIndex = 19
        Me.My印刷_Cell13.TabStop = False
        Me.My印刷_Cell13.Tag = "d0"
        '
        'My印刷_Cell14
        '
        Me.My印刷_Cell14.__印刷Cell_タイプ = TelmeVik.My印刷_Cell.enum印刷Cell_タイプ.枠なし
        Me.My印刷_Cell14._Is印刷しない = False
        Me.My印刷_Cell14._Is墨消し印刷 = en.印刷_セキュリティ考慮.考慮しない
        Me.My印刷_Cell14._Is文字列_固定 = False
        Me.My印刷_Cell14._イメージ_データ = Nothing
        Me.My印刷_Cell14._フォントサイズ = TelmeVik.My印刷_Cell.enumフォントサイズ.デフォルトis9
        Me.My印刷_Cell14._フォント名 = "ＭＳ ゴシック"
        Me.My印刷_Cell14._フォント飾り付き = TelmeVik.My印刷_Cell.enumフォント飾り付き.通常
        Me.My印刷_Cell14._文字列1 = "減額認定証 段階"
        Me.My印刷_Cell14._文字列2 = ""
        Me.My印刷_Cell14._文字列3 = ""
        Me.My印刷_Cell14._文字列の上下マージン調整 = en.印刷セル_テキスト印刷位置.センター
        Me.My印刷_Cell14._文字列の左右マージン調整 = en.印刷セル_テキスト印刷位置.左寄せ
        Me.My印刷_Cell14._文字色 = System.Drawing.Color.Black
        Me.My印刷_Cell14._背景色 = System.Drawing.Color.White
        Me.My印刷_Cell14._部数 = 0
        Me.My印刷_Cell14.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.My印刷_Cell14.Location = New System.Drawing.Point(2479, 171)
        Me.My印刷_Cell14.Name = "My印刷_Cell14"
        Me.My印刷_Cell14.Size = New System.Drawing.Size(253, 46)
        Me.My印刷_Cell14.TabIndex = 18
        Me.My印刷_Cell14.TabStop = False
        '
        'My印刷_Cell15
        '
        Me.My印刷_Cell15.__印刷Cell_タイプ = TelmeVik.My印刷_Cell.enum印刷Cell_タイプ.枠なし
        Me.My印刷_Cell15._Is印刷しない = False
        Me.My印刷_Cell15._Is墨消し印刷 = en.印刷_セキュリティ考慮.考慮しない
        Me.My印刷_Cell15._Is文字列_固定 = False
        Me.My印刷_Cell15._イメージ_データ = Nothing
        Me.My印刷_Cell15._フォントサイズ = TelmeVik.My印刷_Cell.enumフォントサイズ.デフォルトis9
        Me.My印刷_Cell15._フォント名 = "ＭＳ ゴシック"
        Me.My印刷_Cell15._フォント飾り付き = TelmeVik.My印刷_Cell.enumフォント飾り付き.通常
        Me.My印刷_Cell15._文字列1 = "担当者"
        Me.My印刷_Cell15._文字列2 = ""
        Me.My印刷_Cell15._文字列3 = ""
        Me.My印刷_Cell15._文字列の上下マージン調整 = en.印刷セル_テキスト印刷位置.センター
        Me.My印刷_Cell15._文字列の左右マージン調整 = en.印刷セル_テキスト印刷位置.左寄せ
        Me.My印刷_Cell15._文字色 = System.Drawing.Color.Black
        Me.My印刷_Cell15._背景色 = System.Drawing.Color.White
        Me.My印刷_Cell15._部数 = 0
        Me.My印刷_Cell15.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.My印刷_Cell15.Location = New System.Drawing.Point(2284, 171)
        Me.My印刷_Cell15.Name = "My印刷_Cell15"
        Me.My印刷_Cell15.Size = New System.Drawing.Size(195, 46)
        Me.My印刷_Cell15.TabIndex = 17
        Me.My印刷_Cell15.TabStop = False
        '
        'My印刷_Cell16
        '
        Me.My印刷_Cell16.__印刷Cell_タイプ = TelmeVik.My印刷_Cell.enum印刷Cell_タイプ.枠なし
        Me.My印刷_Cell16._Is印刷しない = False
        Me.My印刷_Cell16._Is墨消し印刷 = en.印刷_セキュリティ考慮.考慮しない
        Me.My印刷_Cell16._Is文字列_固定 = False
        Me.My印刷_Cell16._イメージ_データ = Nothing
        Me.My印刷_Cell16._フォントサイズ = TelmeVik.My印刷_Cell.enumフォントサイズ.デフォルトis9
        Me.My印刷_Cell16._フォント名 = "ＭＳ ゴシック"
        Me.My印刷_Cell16._フォント飾り付き = TelmeVik.My印刷_Cell.enumフォント飾り付き.通常
        Me.My印刷_Cell16._文字列1 = "認定有効・直近月数"
        Me.My印刷_Cell16._文字列2 = ""
        Me.My印刷_Cell16._文字列3 = ""
        Me.My印刷_Cell16._文字列の上下マージン調整 = en.印刷セル_テキスト印刷位置.センター
        Me.My印刷_Cell16._文字列の左右マージン調整 = en.印刷セル_テキスト印刷位置.左寄せ
        Me.My印刷_Cell16._文字色 = System.Drawing.Color.Black
        Me.My印刷_Cell16._背景色 = System.Drawing.Color.White
        Me.My印刷_Cell16._部数 = 0
        Me.My印刷_Cell16.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.My印刷_Cell16.Location = New System.Drawing.Point(1963, 171)
        Me.My印刷_Cell16.Name = "My印刷_Cell16"
        Me.My印刷_Cell16.Size = New System.Drawing.Size(321, 46)
        Me.My印刷_Cell16.TabIndex = 16
        Me.My印刷_Cell16.TabStop = False
        '
        'My印刷_Cell17
        '
        Me.My印刷_Cell17.__印刷Cell_タイプ = TelmeVik.My印刷_Cell.enum印刷Cell_タイプ.枠なし
        Me.My印刷_Cell17._Is印刷しない = False
        Me.My印刷_Cell17._Is墨消し印刷 = en.印刷_セキュリティ考慮.考慮しない
        Me.My印刷_Cell17._Is文字列_固定 = False
        Me.My印刷_Cell17._イメージ_データ = Nothing
        Me.My印刷_Cell17._フォントサイズ = TelmeVik.My印刷_Cell.enumフォントサイズ.デフォルトis9
        Me.My印刷_Cell17._フォント名 = "ＭＳ ゴシック"
        Me.My印刷_Cell17._フォント飾り付き = TelmeVik.My印刷_Cell.enumフォント飾り付き.通常
        Me.My印刷_Cell17._文字列1 = "要介護度"
        Me.My印刷_Cell17._文字列2 = ""
        Me.My印刷_Cell17._文字列3 = ""
        Me.My印刷_Cell17._文字列の上下マージン調整 = en.印刷セル_テキスト印刷位置.センター
        Me.My印刷_Cell17._文字列の左右マージン調整 = en.印刷セル_テキスト印刷位置.左寄せ
        Me.My印刷_Cell17._文字色 = System.Drawing.Color.Black
        Me.My印刷_Cell17._背景色 = System.Drawing.Color.White
        Me.My印刷_Cell17._部数 = 0
        Me.My印刷_Cell17.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.My印刷_Cell17.Location = New System.Drawing.Point(1817, 171)
        Me.My印刷_Cell17.Name = "My印刷_Cell17"
        Me.My印刷_Cell17.Size = New System.Drawing.Size(146, 46)
        Me.My印刷_Cell17.TabIndex = 15
        Me.My印刷_Cell17.TabStop = False
        '
        'My印刷_Cell18
        '
        Me.My印刷_Cell18.__印刷Cell_タイプ = TelmeVik.My印刷_Cell.enum印刷Cell_タイプ.枠なし
        Me.My印刷_Cell18._Is印刷しない = False
        Me.My印刷_Cell18._Is墨消し印刷 = en.印刷_セキュリティ考慮.考慮しない
        Me.My印刷_Cell18._Is文字列_固定 = False
        Me.My印刷_Cell18._イメージ_データ = Nothing
        Me.My印刷_Cell18._フォントサイズ = TelmeVik.My印刷_Cell.enumフォントサイズ.デフォルトis9
        Me.My印刷_Cell18._フォント名 = "ＭＳ ゴシック"
        Me.My印刷_Cell18._フォント飾り付き = TelmeVik.My印刷_Cell.enumフォント飾り付き.通常
        Me.My印刷_Cell18._文字列1 = "祝い事"
        Me.My印刷_Cell18._文字列2 = ""
        Me.My印刷_Cell18._文字列3 = ""
        Me.My印刷_Cell18._文字列の上下マージン調整 = en.印刷セル_テキスト印刷位置.センター
        Me.My印刷_Cell18._文字列の左右マージン調整 = en.印刷セル_テキスト印刷位置.左寄せ
        Me.My印刷_Cell18._文字色 = System.Drawing.Color.Black
        Me.My印刷_Cell18._背景色 = System.Drawing.Color.White
        Me.My印刷_Cell18._部数 = 0
        Me.My印刷_Cell18.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.My印刷_Cell18.Location = New System.Drawing.Point(1580, 171)
        Me.My印刷_Cell18.Name = "My印刷_Cell18"
        Me.My印刷_Cell18.Size = New System.Drawing.Size(237, 46)
        Me.My印刷_Cell18.TabIndex = 14
        Me.My印刷_Cell18.TabStop = False
        '
        'My印刷_Cell19
        '
        Me.My印刷_Cell19.__印刷Cell_タイプ = TelmeVik.My印刷_Cell.enum印刷Cell_タイプ.枠なし
        Me.My印刷_Cell19._Is印刷しない = False
        Me.My印刷_Cell19._Is墨消し印刷 = en.印刷_セキュリティ考慮.考慮しない
        Me.My印刷_Cell19._Is文字列_固定 = False
        Me.My印刷_Cell19._イメージ_データ = Nothing
        Me.My印刷_Cell19._フォントサイズ = TelmeVik.My印刷_Cell.enumフォントサイズ.デフォルトis9
        Me.My印刷_Cell19._フォント名 = "ＭＳ ゴシック"
        Me.My印刷_Cell19._フォント飾り付き = TelmeVik.My印刷_Cell.enumフォント飾り付き.通常
        Me.My印刷_Cell19._文字列1 = "年齢"
        Me.My印刷_Cell19._文字列2 = ""
        Me.My印刷_Cell19._文字列3 = ""
        Me.My印刷_Cell19._文字列の上下マージン調整 = en.印刷セル_テキスト印刷位置.センター
        Me.My印刷_Cell19._文字列の左右マージン調整 = en.印刷セル_テキスト印刷位置.左寄せ
        Me.My印刷_Cell19._文字色 = System.Drawing.Color.Black
        Me.My印刷_Cell19._背景色 = System.Drawing.Color.White
        Me.My印刷_Cell19._部数 = 0
        Me.My印刷_Cell19.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.My印刷_Cell19.Location = New System.Drawing.Point(1504, 171)
        Me.My印刷_Cell19.Name = "My印刷_Cell19"
        Me.My印刷_Cell19.Size = New System.Drawing.Size(76, 46)
        Me.My印刷_Cell19.TabIndex = 13
        Me.My印刷_Cell19.TabStop = False
        '
        'My印刷_Cell20
        '
        Me.My印刷_Cell20.__印刷Cell_タイプ = TelmeVik.My印刷_Cell.enum印刷Cell_タイプ.枠なし
        Me.My印刷_Cell20._Is印刷しない = False
        Me.My印刷_Cell20._Is墨消し印刷 = en.印刷_セキュリティ考慮.考慮しない
        Me.My印刷_Cell20._Is文字列_固定 = False
        Me.My印刷_Cell20._イメージ_データ = Nothing
        Me.My印刷_Cell20._フォントサイズ = TelmeVik.My印刷_Cell.enumフォントサイズ.デフォルトis9
        Me.My印刷_Cell20._フォント名 = "ＭＳ ゴシック"
        Me.My印刷_Cell20._フォント飾り付き = TelmeVik.My印刷_Cell.enumフォント飾り付き.通常
        Me.My印刷_Cell20._文字列1 = "生年月日"
        Me.My印刷_Cell20._文字列2 = ""
        Me.My印刷_Cell20._文字列3 = ""
        Me.My印刷_Cell20._文字列の上下マージン調整 = en.印刷セル_テキスト印刷位置.センター
        Me.My印刷_Cell20._文字列の左右マージン調整 = en.印刷セル_テキスト印刷位置.左寄せ
        Me.My印刷_Cell20._文字色 = System.Drawing.Color.Black
        Me.My印刷_Cell20._背景色 = System.Drawing.Color.White
        Me.My印刷_Cell20._部数 = 0
        Me.My印刷_Cell20.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.My印刷_Cell20.Location = New System.Drawing.Point(1223, 171)
        Me.My印刷_Cell20.Name = "My印刷_Cell20"
        Me.My印刷_Cell20.Size = New System.Drawing.Size(281, 46)
        Me.My印刷_Cell20.TabIndex = 12
        Me.My印刷_Cell20.TabStop = False
        '
        'My印刷_Cell12
        '
        Me.My印刷_Cell12.__印刷Cell_タイプ = TelmeVik.My印刷_Cell.enum印刷Cell_タイプ.枠なし
        Me.My印刷_Cell12._Is印刷しない = False
        Me.My印刷_Cell12._Is墨消し印刷 = en.印刷_セキュリティ考慮.考慮しない
        Me.My印刷_Cell12._Is文字列_固定 = False
        Me.My印刷_Cell12._イメージ_データ = Nothing
        Me.My印刷_Cell12._フォントサイズ = TelmeVik.My印刷_Cell.enumフォントサイズ.デフォルトis9
        Me.My印刷_Cell12._フォント名 = "ＭＳ ゴシック"
        Me.My印刷_Cell12._フォント飾り付き = TelmeVik.My印刷_Cell.enumフォント飾り付き.通常
        Me.My印刷_Cell12._文字列1 = "独居"
        Me.My印刷_Cell12._文字列2 = ""
        Me.My印刷_Cell12._文字列3 = ""
        Me.My印刷_Cell12._文字列の上下マージン調整 = en.印刷セル_テキスト印刷位置.センター
        Me.My印刷_Cell12._文字列の左右マージン調整 = en.印刷セル_テキスト印刷位置.左寄せ
        Me.My印刷_Cell12._文字色 = System.Drawing.Color.Black
        Me.My印刷_Cell12._背景色 = System.Drawing.Color.White
        Me.My印刷_Cell12._部数 = 0
        Me.My印刷_Cell12.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.My印刷_Cell12.Location = New System.Drawing.Point(1147, 171)
        Me.My印刷_Cell12.Name = "My印刷_Cell12"
        Me.My印刷_Cell12.Size = New System.Drawing.Size(76, 46)
        Me.My印刷_Cell12.TabIndex = 11
        Me.My印刷_Cell12.TabStop = False
        '
        'My印刷_Cell11
        '
        Me.My印刷_Cell11.__印刷Cell_タイプ = TelmeVik.My印刷_Cell.enum印刷Cell_タイプ.枠なし
        Me.My印刷_Cell11._Is印刷しない = False
        Me.My印刷_Cell11._Is墨消し印刷 = en.印刷_セキュリティ考慮.考慮しない
        Me.My印刷_Cell11._Is文字列_固定 = False
        Me.My印刷_Cell11._イメージ_データ = Nothing
        Me.My印刷_Cell11._フォントサイズ = TelmeVik.My印刷_Cell.enumフォントサイズ.デフォルトis9
        Me.My印刷_Cell11._フォント名 = "ＭＳ ゴシック"
        Me.My印刷_Cell11._フォント飾り付き = TelmeVik.My印刷_Cell.enumフォント飾り付き.通常
        Me.My印刷_Cell11._文字列1 = "認知"
        Me.My印刷_Cell11._文字列2 = ""
        Me.My印刷_Cell11._文字列3 = ""
        Me.My印刷_Cell11._文字列の上下マージン調整 = en.印刷セル_テキスト印刷位置.センター
        Me.My印刷_Cell11._文字列の左右マージン調整 = en.印刷セル_テキスト印刷位置.左寄せ
        Me.My印刷_Cell11._文字色 = System.Drawing.Color.Black
        Me.My印刷_Cell11._背景色 = System.Drawing.Color.White
        Me.My印刷_Cell11._部数 = 0
        Me.My印刷_Cell11.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.My印刷_Cell11.Location = New System.Drawing.Point(1071, 171)
        Me.My印刷_Cell11.Name = "My印刷_Cell11"
        Me.My印刷_Cell11.Size = New System.Drawing.Size(76, 46)
        Me.My印刷_Cell11.TabIndex = 10
        Me.My印刷_Cell11.TabStop = False
        '
        'My印刷_Cell10
        '
        Me.My印刷_Cell10.__印刷Cell_タイプ = TelmeVik.My印刷_Cell.enum印刷Cell_タイプ.枠なし
        Me.My印刷_Cell10._Is印刷しない = False
        Me.My印刷_Cell10._Is墨消し印刷 = en.印刷_セキュリティ考慮.考慮しない
        Me.My印刷_Cell10._Is文字列_固定 = False
        Me.My印刷_Cell10._イメージ_データ = Nothing
        Me.My印刷_Cell10._フォントサイズ = TelmeVik.My印刷_Cell.enumフォントサイズ.デフォルトis9
        Me.My印刷_Cell10._フォント名 = "ＭＳ ゴシック"
        Me.My印刷_Cell10._フォント飾り付き = TelmeVik.My印刷_Cell.enumフォント飾り付き.通常
        Me.My印刷_Cell10._文字列1 = "中山"
        Me.My印刷_Cell10._文字列2 = ""
        Me.My印刷_Cell10._文字列3 = ""
        Me.My印刷_Cell10._文字列の上下マージン調整 = en.印刷セル_テキスト印刷位置.センター
        Me.My印刷_Cell10._文字列の左右マージン調整 = en.印刷セル_テキスト印刷位置.左寄せ
        Me.My印刷_Cell10._文字色 = System.Drawing.Color.Black
        Me.My印刷_Cell10._背景色 = System.Drawing.Color.White
        Me.My印刷_Cell10._部数 = 0
        Me.My印刷_Cell10.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.My印刷_Cell10.Location = New System.Drawing.Point(995, 171)
        Me.My印刷_Cell10.Name = "My印刷_Cell10"
        Me.My印刷_Cell10.Size = New System.Drawing.Size(76, 46)
        Me.My印刷_Cell10.TabIndex = 9
        Me.My印刷_Cell10.TabStop = False
        '
        'My印刷_Cell9
        '
        Me.My印刷_Cell9.__印刷Cell_タイプ = TelmeVik.My印刷_Cell.enum印刷Cell_タイプ.枠なし
        Me.My印刷_Cell9._Is印刷しない = False
        Me.My印刷_Cell9._Is墨消し印刷 = en.印刷_セキュリティ考慮.考慮しない
        Me.My印刷_Cell9._Is文字列_固定 = False
        Me.My印刷_Cell9._イメージ_データ = Nothing
        Me.My印刷_Cell9._フォントサイズ = TelmeVik.My印刷_Cell.enumフォントサイズ.デフォルトis9
        Me.My印刷_Cell9._フォント名 = "ＭＳ ゴシック"
        Me.My印刷_Cell9._フォント飾り付き = TelmeVik.My印刷_Cell.enumフォント飾り付き.通常
        Me.My印刷_Cell9._文字列1 = "性別"
        Me.My印刷_Cell9._文字列2 = ""
        Me.My印刷_Cell9._文字列3 = ""
        Me.My印刷_Cell9._文字列の上下マージン調整 = en.印刷セル_テキスト印刷位置.センター
        Me.My印刷_Cell9._文字列の左右マージン調整 = en.印刷セル_テキスト印刷位置.左寄せ
        Me.My印刷_Cell9._文字色 = System.Drawing.Color.Black
        Me.My印刷_Cell9._背景色 = System.Drawing.Color.White
        Me.My印刷_Cell9._部数 = 0
        Me.My印刷_Cell9.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.My印刷_Cell9.Location = New System.Drawing.Point(919, 171)
        Me.My印刷_Cell9.Name = "My印刷_Cell9"
        Me.My印刷_Cell9.Size = New System.Drawing.Size(76, 46)
        Me.My印刷_Cell9.TabIndex = 8
        Me.My印刷_Cell9.TabStop = False
        '
        'My印刷_Cell8
        '
        Me.My印刷_Cell8.__印刷Cell_タイプ = TelmeVik.My印刷_Cell.enum印刷Cell_タイプ.枠なし
        Me.My印刷_Cell8._Is印刷しない = False
        Me.My印刷_Cell8._Is墨消し印刷 = en.印刷_セキュリティ考慮.考慮しない
        Me.My印刷_Cell8._Is文字列_固定 = False
        Me.My印刷_Cell8._イメージ_データ = Nothing
        Me.My印刷_Cell8._フォントサイズ = TelmeVik.My印刷_Cell.enumフォントサイズ.デフォルトis9
        Me.My印刷_Cell8._フォント名 = "ＭＳ ゴシック"
        Me.My印刷_Cell8._フォント飾り付き = TelmeVik.My印刷_Cell.enumフォント飾り付き.通常
        Me.My印刷_Cell8._文字列1 = "フリガナ"
        Me.My印刷_Cell8._文字列2 = ""
        Me.My印刷_Cell8._文字列3 = ""
        Me.My印刷_Cell8._文字列の上下マージン調整 = en.印刷セル_テキスト印刷位置.センター
        Me.My印刷_Cell8._文字列の左右マージン調整 = en.印刷セル_テキスト印刷位置.左寄せ
        Me.My印刷_Cell8._文字色 = System.Drawing.Color.Black
        Me.My印刷_Cell8._背景色 = System.Drawing.Color.White
        Me.My印刷_Cell8._部数 = 0
        Me.My印刷_Cell8.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.My印刷_Cell8.Location = New System.Drawing.Point(651, 171)
        Me.My印刷_Cell8.Name = "My印刷_Cell8"
        Me.My印刷_Cell8.Size = New System.Drawing.Size(268, 46)
        Me.My印刷_Cell8.TabIndex = 7
        Me.My印刷_Cell8.TabStop = False
        '
        'My印刷_Cell7
        '
        Me.My印刷_Cell7.__印刷Cell_タイプ = TelmeVik.My印刷_Cell.enum印刷Cell_タイプ.枠なし
        Me.My印刷_Cell7._Is印刷しない = False
        Me.My印刷_Cell7._Is墨消し印刷 = en.印刷_セキュリティ考慮.考慮しない
        Me.My印刷_Cell7._Is文字列_固定 = False
        Me.My印刷_Cell7._イメージ_データ = Nothing
        Me.My印刷_Cell7._フォントサイズ = TelmeVik.My印刷_Cell.enumフォントサイズ.デフォルトis9
        Me.My印刷_Cell7._フォント名 = "ＭＳ ゴシック"
        Me.My印刷_Cell7._フォント飾り付き = TelmeVik.My印刷_Cell.enumフォント飾り付き.通常
        Me.My印刷_Cell7._文字列1 = "　氏名"
        Me.My印刷_Cell7._文字列2 = ""
        Me.My印刷_Cell7._文字列3 = ""
        Me.My印刷_Cell7._文字列の上下マージン調整 = en.印刷セル_テキスト印刷位置.センター
        Me.My印刷_Cell7._文字列の左右マージン調整 = en.印刷セル_テキスト印刷位置.左寄せ
        Me.My印刷_Cell7._文字色 = System.Drawing.Color.Black
        Me.My印刷_Cell7._背景色 = System.Drawing.Color.White
        Me.My印刷_Cell7._部数 = 0
        Me.My印刷_Cell7.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.My印刷_Cell7.Location = New System.Drawing.Point(392, 171)
        Me.My印刷_Cell7.Name = "My印刷_Cell7"
        Me.My印刷_Cell7.Size = New System.Drawing.Size(259, 46)
        Me.My印刷_Cell7.TabIndex = 6
        Me.My印刷_Cell7.TabStop = False
        '
        'My印刷_Cell6
        '
        Me.My印刷_Cell6.__印刷Cell_タイプ = TelmeVik.My印刷_Cell.enum印刷Cell_タイプ.枠なし
        Me.My印刷_Cell6._Is印刷しない = False
        Me.My印刷_Cell6._Is墨消し印刷 = en.印刷_セキュリティ考慮.考慮しない
        Me.My印刷_Cell6._Is文字列_固定 = False
        Me.My印刷_Cell6._イメージ_データ = Nothing
        Me.My印刷_Cell6._フォントサイズ = TelmeVik.My印刷_Cell.enumフォントサイズ.デフォルトis9
        Me.My印刷_Cell6._フォント名 = "ＭＳ ゴシック"
        Me.My印刷_Cell6._フォント飾り付き = TelmeVik.My印刷_Cell.enumフォント飾り付き.通常
        Me.My印刷_Cell6._文字列1 = "被保険者番号"
        Me.My印刷_Cell6._文字列2 = ""
        Me.My印刷_Cell6._文字列3 = ""
        Me.My印刷_Cell6._文字列の上下マージン調整 = en.印刷セル_テキスト印刷位置.センター
        Me.My印刷_Cell6._文字列の左右マージン調整 = en.印刷セル_テキスト印刷位置.左寄せ
        Me.My印刷_Cell6._文字色 = System.Drawing.Color.Black
        Me.My印刷_Cell6._背景色 = System.Drawing.Color.White
        Me.My印刷_Cell6._部数 = 0
        Me.My印刷_Cell6.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.My印刷_Cell6.Location = New System.Drawing.Point(193, 171)
        Me.My印刷_Cell6.Name = "My印刷_Cell6"
        Me.My印刷_Cell6.Size = New System.Drawing.Size(199, 46)
        Me.My印刷_Cell6.TabIndex = 5
        Me.My印刷_Cell6.TabStop = False
        '
        'My印刷_Cell5
        '
        Me.My印刷_Cell5.__印刷Cell_タイプ = TelmeVik.My印刷_Cell.enum印刷Cell_タイプ.枠なし
        Me.My印刷_Cell5._Is印刷しない = False
        Me.My印刷_Cell5._Is墨消し印刷 = en.印刷_セキュリティ考慮.考慮しない
        Me.My印刷_Cell5._Is文字列_固定 = False
        Me.My印刷_Cell5._イメージ_データ = Nothing
        Me.My印刷_Cell5._フォントサイズ = TelmeVik.My印刷_Cell.enumフォントサイズ.デフォルトis9
        Me.My印刷_Cell5._フォント名 = "ＭＳ ゴシック"
        Me.My印刷_Cell5._フォント飾り付き = TelmeVik.My印刷_Cell.enumフォント飾り付き.通常
        Me.My印刷_Cell5._文字列1 = "保険者・"
        Me.My印刷_Cell5._文字列2 = ""
        Me.My印刷_Cell5._文字列3 = ""
        Me.My印刷_Cell5._文字列の上下マージン調整 = en.印刷セル_テキスト印刷位置.センター
        Me.My印刷_Cell5._文字列の左右マージン調整 = en.印刷セル_テキスト印刷位置.左寄せ
        Me.My印刷_Cell5._文字色 = System.Drawing.Color.Black
        Me.My印刷_Cell5._背景色 = System.Drawing.Color.White
        Me.My印刷_Cell5._部数 = 0
        Me.My印刷_Cell5.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.My印刷_Cell5.Location = New System.Drawing.Point(66, 171)
        Me.My印刷_Cell5.Name = "My印刷_Cell5"
        Me.My印刷_Cell5.Size = New System.Drawing.Size(127, 46)
        Me.My印刷_Cell5.TabIndex = 4
        Me.My印刷_Cell5.TabStop = False
        '
        'My印刷_Cell4
        '
        Me.My印刷_Cell4.__印刷Cell_タイプ = TelmeVik.My印刷_Cell.enum印刷Cell_タイプ.枠なし
        Me.My印刷_Cell4._Is印刷しない = False
        Me.My印刷_Cell4._Is墨消し印刷 = en.印刷_セキュリティ考慮.考慮しない
        Me.My印刷_Cell4._Is文字列_固定 = False
        Me.My印刷_Cell4._イメージ_データ = Nothing
        Me.My印刷_Cell4._フォントサイズ = TelmeVik.My印刷_Cell.enumフォントサイズ.デフォルトis9
        Me.My印刷_Cell4._フォント名 = "ＭＳ ゴシック"
        Me.My印刷_Cell4._フォント飾り付き = TelmeVik.My印刷_Cell.enumフォント飾り付き.通常
        Me.My印刷_Cell4._文字列1 = ""
        Me.My印刷_Cell4._文字列2 = ""
        Me.My印刷_Cell4._文字列3 = ""
        Me.My印刷_Cell4._文字列の上下マージン調整 = en.印刷セル_テキスト印刷位置.センター
        Me.My印刷_Cell4._文字列の左右マージン調整 = en.印刷セル_テキスト印刷位置.左寄せ
        Me.My印刷_Cell4._文字色 = System.Drawing.Color.Black
        Me.My印刷_Cell4._背景色 = System.Drawing.Color.White
        Me.My印刷_Cell4._部数 = 0
        Me.My印刷_Cell4.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.My印刷_Cell4.Location = New System.Drawing.Point(0, 171)
        Me.My印刷_Cell4.Name = "My印刷_Cell4"
        Me.My印刷_Cell4.Size = New System.Drawing.Size(66, 46)
        Me.My印刷_Cell4.TabIndex = 3
        Me.My印刷_Cell4.TabStop = False
        '
        'My印刷_Cell3
        '
        Me.My印刷_Cell3.__印刷Cell_タイプ = TelmeVik.My印刷_Cell.enum印刷Cell_タイプ.枠なし
        Me.My印刷_Cell3._Is印刷しない = False
        Me.My印刷_Cell3._Is墨消し印刷 = en.印刷_セキュリティ考慮.考慮しない
        Me.My印刷_Cell3._Is文字列_固定 = False
        Me.My印刷_Cell3._イメージ_データ = Nothing
        Me.My印刷_Cell3._フォントサイズ = TelmeVik.My印刷_Cell.enumフォントサイズ.デフォルトis9
        Me.My印刷_Cell3._フォント名 = "ＭＳ ゴシック"
        Me.My印刷_Cell3._フォント飾り付き = TelmeVik.My印刷_Cell.enumフォント飾り付き.通常
        Me.My印刷_Cell3._文字列1 = "作成日：　平成23年06月30日"
        Me.My印刷_Cell3._文字列2 = ""
        Me.My印刷_Cell3._文字列3 = ""
        Me.My印刷_Cell3._文字列の上下マージン調整 = en.印刷セル_テキスト印刷位置.センター
        Me.My印刷_Cell3._文字列の左右マージン調整 = en.印刷セル_テキスト印刷位置.左寄せ
        Me.My印刷_Cell3._文字色 = System.Drawing.Color.Black
        Me.My印刷_Cell3._背景色 = System.Drawing.Color.White
        Me.My印刷_Cell3._部数 = 0
        Me.My印刷_Cell3.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.My印刷_Cell3.Location = New System.Drawing.Point(2264, 86)
        Me.My印刷_Cell3.Name = "My印刷_Cell3"
        Me.My印刷_Cell3.Size = New System.Drawing.Size(442, 34)
        Me.My印刷_Cell3.TabIndex = 2
        Me.My印刷_Cell3.TabStop = False
        Me.My印刷_Cell3.Tag = "h2"
        '
        'My印刷_Cell2
        '
        Me.My印刷_Cell2.__印刷Cell_タイプ = TelmeVik.My印刷_Cell.enum印刷Cell_タイプ.枠なし
        Me.My印刷_Cell2._Is印刷しない = False
        Me.My印刷_Cell2._Is墨消し印刷 = en.印刷_セキュリティ考慮.考慮しない
        Me.My印刷_Cell2._Is文字列_固定 = False
        Me.My印刷_Cell2._イメージ_データ = Nothing
        Me.My印刷_Cell2._フォントサイズ = TelmeVik.My印刷_Cell.enumフォントサイズ.デフォルトis9
        Me.My印刷_Cell2._フォント名 = "ＭＳ ゴシック"
        Me.My印刷_Cell2._フォント飾り付き = TelmeVik.My印刷_Cell.enumフォント飾り付き.通常
        Me.My印刷_Cell2._文字列1 = ""
        Me.My印刷_Cell2._文字列2 = ""
        Me.My印刷_Cell2._文字列3 = ""
        Me.My印刷_Cell2._文字列の上下マージン調整 = en.印刷セル_テキスト印刷位置.センター
        Me.My印刷_Cell2._文字列の左右マージン調整 = en.印刷セル_テキスト印刷位置.左寄せ
        Me.My印刷_Cell2._文字色 = System.Drawing.Color.Black
        Me.My印刷_Cell2._背景色 = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(212, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.My印刷_Cell2._部数 = 0
        Me.My印刷_Cell2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.My印刷_Cell2.Location = New System.Drawing.Point(0, 136)
        Me.My印刷_Cell2.Name = "My印刷_Cell2"
        Me.My印刷_Cell2.Size = New System.Drawing.Size(2733, 17)
        Me.My印刷_Cell2.TabIndex = 1
        Me.My印刷_Cell2.TabStop = False
        '
        'My印刷_Cell1
        '
        Me.My印刷_Cell1.__印刷Cell_タイプ = TelmeVik.My印刷_Cell.enum印刷Cell_タイプ.枠なし
        Me.My印刷_Cell1._Is印刷しない = False
        Me.My印刷_Cell1._Is墨消し印刷 = en.印刷_セキュリティ考慮.考慮しない
        Me.My印刷_Cell1._Is文字列_固定 = False
        Me.My印刷_Cell1._イメージ_データ = Nothing
        Me.My印刷_Cell1._フォントサイズ = TelmeVik.My印刷_Cell.enumフォントサイズ.極大
        Me.My印刷_Cell1._フォント名 = "ＭＳ ゴシック"
        Me.My印刷_Cell1._フォント飾り付き = TelmeVik.My印刷_Cell.enumフォント飾り付き.アンダーライン_太線_付き
        Me.My印刷_Cell1._文字列1 = "　利 用 者 一 覧 (名前順)"
        Me.My印刷_Cell1._文字列2 = ""
        Me.My印刷_Cell1._文字列3 = ""
        Me.My印刷_Cell1._文字列の上下マージン調整 = en.印刷セル_テキスト印刷位置.センター
        Me.My印刷_Cell1._文字列の左右マージン調整 = en.印刷セル_テキスト印刷位置.左寄せ
        Me.My印刷_Cell1._文字色 = System.Drawing.Color.Black
        Me.My印刷_Cell1._背景色 = System.Drawing.Color.White
        Me.My印刷_Cell1._部数 = 0
        Me.My印刷_Cell1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.My印刷_Cell1.Location = New System.Drawing.Point(248, 52)
        Me.My印刷_Cell1.Name = "My印刷_Cell1"
        Me.My印刷_Cell1.Size = New System.Drawing.Size(2484, 68)
        Me.My印刷_Cell1.TabIndex = 0
        Me.My印刷_Cell1.TabStop = False
        Me.My印刷_Cell1.Tag = "h0"
        '
        'rep印刷_利用者一覧
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(1008, 816)
        Me.Controls.Add(Me.My印刷用紙1)
        Me.Name = "rep印刷_利用者一覧"
        Me.Text = "rep印刷_利用者一覧"
        Me.My印刷用紙1.ResumeLayout(False)
        CType(Me.My印刷_Cell40, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.My印刷_Cell38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.My印刷_Cell37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.My印刷_Cell39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.My印刷_Cell36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.My印刷_Cell21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.My印刷_Cell22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.My印刷_Cell23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.My印刷_Cell24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.My印刷_Cell25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.My印刷_Cell26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.My印刷_Cell27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.My印刷_Cell28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.My印刷_Cell29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.My印刷_Cell30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.My印刷_Cell31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.My印刷_Cell32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.My印刷_Cell33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.My印刷_Cell34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.My印刷_Cell35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.My印刷_Cell13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.My印刷_Cell14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.My印刷_Cell15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.My印刷_Cell16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.My印刷_Cell17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.My印刷_Cell18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.My印刷_Cell19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.My印刷_Cell20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.My印刷_Cell12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.My印刷_Cell11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.My印刷_Cell10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.My印刷_Cell9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.My印刷_Cell8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.My印刷_Cell7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.My印刷_Cell6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.My印刷_Cell5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.My印刷_Cell4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.My印刷_Cell3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.My印刷_Cell2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.My印刷_Cell1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents My印刷用紙1 As My印刷用紙
    Friend WithEvents My印刷_Cell1 As My印刷_Cell
    Friend WithEvents My印刷_Cell2 As My印刷_Cell
    Friend WithEvents My印刷_Cell3 As My印刷_Cell
    Friend WithEvents My印刷_Cell4 As My印刷_Cell
    Friend WithEvents My印刷_Cell5 As My印刷_Cell
    Friend WithEvents My印刷_Cell6 As My印刷_Cell
    Friend WithEvents My印刷_Cell8 As My印刷_Cell
    Friend WithEvents My印刷_Cell7 As My印刷_Cell
    Friend WithEvents My印刷_Cell14 As My印刷_Cell
    Friend WithEvents My印刷_Cell15 As My印刷_Cell
    Friend WithEvents My印刷_Cell16 As My印刷_Cell
    Friend WithEvents My印刷_Cell17 As My印刷_Cell
    Friend WithEvents My印刷_Cell18 As My印刷_Cell
    Friend WithEvents My印刷_Cell19 As My印刷_Cell
    Friend WithEvents My印刷_Cell20 As My印刷_Cell
    Friend WithEvents My印刷_Cell12 As My印刷_Cell
    Friend WithEvents My印刷_Cell11 As My印刷_Cell
    Friend WithEvents My印刷_Cell10 As My印刷_Cell
    Friend WithEvents My印刷_Cell9 As My印刷_Cell
    Friend WithEvents My印刷_Cell21 As My印刷_Cell
    Friend WithEvents My印刷_Cell22 As My印刷_Cell
    Friend WithEvents My印刷_Cell23 As My印刷_Cell
    Friend WithEvents My印刷_Cell24 As My印刷_Cell
    Friend WithEvents My印刷_Cell25 As My印刷_Cell
    Friend WithEvents My印刷_Cell26 As My印刷_Cell
    Friend WithEvents My印刷_Cell27 As My印刷_Cell
    Friend WithEvents My印刷_Cell28 As My印刷_Cell
    Friend WithEvents My印刷_Cell29 As My印刷_Cell
    Friend WithEvents My印刷_Cell30 As My印刷_Cell
    Friend WithEvents My印刷_Cell31 As My印刷_Cell
    Friend WithEvents My印刷_Cell32 As My印刷_Cell
    Friend WithEvents My印刷_Cell33 As My印刷_Cell
    Friend WithEvents My印刷_Cell34 As My印刷_Cell
    Friend WithEvents My印刷_Cell35 As My印刷_Cell
    Friend WithEvents My印刷_Cell13 As My印刷_Cell
    Friend WithEvents My印刷_Cell36 As My印刷_Cell
    Friend WithEvents My印刷_Cell37 As My印刷_Cell
    Friend WithEvents My印刷_Cell38 As My印刷_Cell
    Friend WithEvents My印刷_Cell39 As My印刷_Cell
    Friend WithEvents My印刷_Cell40 As My印刷_Cell
End Class
