<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class rep印刷テスト_確認用フォーム
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.My印刷用紙1 = New My印刷用紙()
        Me.My印刷_Cell15 = New My印刷_Cell()
        Me.My印刷_Cell21 = New My印刷_Cell()
        Me.My印刷_Cell20 = New My印刷_Cell()
        Me.My印刷_Cell19 = New My印刷_Cell()
        Me.My印刷_Cell17 = New My印刷_Cell()
        Me.My印刷_Cell16 = New My印刷_Cell()
        Me.My印刷_Cell14 = New My印刷_Cell()
        Me.My印刷_Cell13 = New My印刷_Cell()
        Me.My印刷_Cell12 = New My印刷_Cell()
        Me.My印刷_Cell11 = New My印刷_Cell()
        Me.My印刷_Cell10 = New My印刷_Cell()
        Me.My印刷_Cell9 = New My印刷_Cell()
        Me.My印刷_Cell8 = New My印刷_Cell()
        Me.My印刷_Cell7 = New My印刷_Cell()
        Me.My印刷_Cell6 = New My印刷_Cell()
        Me.My印刷_Cell5 = New My印刷_Cell()
        Me.My印刷_Cell4 = New My印刷_Cell()
        Me.My印刷_Cell3 = New My印刷_Cell()
        Me.My印刷_Cell2 = New My印刷_Cell()
        Me.My印刷_Cell1 = New My印刷_Cell()
        Me.My印刷_Cell18 = New My印刷_Cell()
        Me.My印刷用紙1.SuspendLayout()
        CType(Me.My印刷_Cell15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.My印刷_Cell21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.My印刷_Cell20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.My印刷_Cell19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.My印刷_Cell17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.My印刷_Cell16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.My印刷_Cell14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.My印刷_Cell13, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.My印刷_Cell18, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'My印刷用紙1
        '
        Me.My印刷用紙1._フッタ印刷開始位置 = TelmeVik.My印刷用紙.enumフッタ印刷開始位置.固定位置
        Me.My印刷用紙1._印刷_方向 = TelmeVik.en.印刷_方向.よこ
        Me.My印刷用紙1._印刷_明細行_行数 = 0
        Me.My印刷用紙1._印刷マージン_上 = 0
        Me.My印刷用紙1._印刷マージン_下 = 0
        Me.My印刷用紙1._印刷マージン_右 = 0
        Me.My印刷用紙1._印刷マージン_左 = 0
        Me.My印刷用紙1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.My印刷用紙1.Controls.Add(Me.My印刷_Cell18)
        Me.My印刷用紙1.Controls.Add(Me.My印刷_Cell15)
        Me.My印刷用紙1.Controls.Add(Me.My印刷_Cell21)
        Me.My印刷用紙1.Controls.Add(Me.My印刷_Cell20)
        Me.My印刷用紙1.Controls.Add(Me.My印刷_Cell19)
        Me.My印刷用紙1.Controls.Add(Me.My印刷_Cell17)
        Me.My印刷用紙1.Controls.Add(Me.My印刷_Cell16)
        Me.My印刷用紙1.Controls.Add(Me.My印刷_Cell14)
        Me.My印刷用紙1.Controls.Add(Me.My印刷_Cell13)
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
        Me.My印刷用紙1.Location = New System.Drawing.Point(2, 0)
        Me.My印刷用紙1.Name = "My印刷用紙1"
        Me.My印刷用紙1.Size = New System.Drawing.Size(2770, 1820)
        Me.My印刷用紙1.TabIndex = 0
        '
        'My印刷_Cell15
        '
        Me.My印刷_Cell15.__印刷Cell_タイプ = TelmeVik.My印刷_Cell.enum印刷Cell_タイプ.イメージ_伸縮あり
        Me.My印刷_Cell15._Is印刷しない = False
        Me.My印刷_Cell15._Is墨消し印刷 = TelmeVik.en.印刷_セキュリティ考慮.考慮しない
        Me.My印刷_Cell15._Is文字列_固定 = False
        Me.My印刷_Cell15._イメージ_データ = Nothing
        Me.My印刷_Cell15._フォントサイズ = TelmeVik.My印刷_Cell.enumフォントサイズ.デフォルトis9
        Me.My印刷_Cell15._フォント名 = "ＭＳ ゴシック"
        Me.My印刷_Cell15._フォント飾り付き = TelmeVik.My印刷_Cell.enumフォント飾り付き.通常
        Me.My印刷_Cell15._文字列1 = ""
        Me.My印刷_Cell15._文字列2 = ""
        Me.My印刷_Cell15._文字列3 = ""
        Me.My印刷_Cell15._文字列の上下マージン調整 = TelmeVik.en.印刷セル_テキスト印刷位置.センター
        Me.My印刷_Cell15._文字列の左右マージン調整 = TelmeVik.en.印刷セル_テキスト印刷位置.左寄せ
        Me.My印刷_Cell15._文字色 = System.Drawing.Color.Black
        Me.My印刷_Cell15._背景色 = System.Drawing.Color.White
        Me.My印刷_Cell15._部数 = 0
        Me.My印刷_Cell15.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.My印刷_Cell15.Location = New System.Drawing.Point(700, 462)
        Me.My印刷_Cell15.Name = "My印刷_Cell15"
        Me.My印刷_Cell15.Size = New System.Drawing.Size(154, 130)
        Me.My印刷_Cell15.TabIndex = 21
        Me.My印刷_Cell15.TabStop = False
        '
        'My印刷_Cell21
        '
        Me.My印刷_Cell21.__印刷Cell_タイプ = TelmeVik.My印刷_Cell.enum印刷Cell_タイプ.直線_よこ_太線
        Me.My印刷_Cell21._Is印刷しない = False
        Me.My印刷_Cell21._Is墨消し印刷 = TelmeVik.en.印刷_セキュリティ考慮.考慮しない
        Me.My印刷_Cell21._Is文字列_固定 = False
        Me.My印刷_Cell21._イメージ_データ = Nothing
        Me.My印刷_Cell21._フォントサイズ = TelmeVik.My印刷_Cell.enumフォントサイズ.デフォルトis9
        Me.My印刷_Cell21._フォント名 = "ＭＳ ゴシック"
        Me.My印刷_Cell21._フォント飾り付き = TelmeVik.My印刷_Cell.enumフォント飾り付き.通常
        Me.My印刷_Cell21._文字列1 = ""
        Me.My印刷_Cell21._文字列2 = ""
        Me.My印刷_Cell21._文字列3 = ""
        Me.My印刷_Cell21._文字列の上下マージン調整 = TelmeVik.en.印刷セル_テキスト印刷位置.センター
        Me.My印刷_Cell21._文字列の左右マージン調整 = TelmeVik.en.印刷セル_テキスト印刷位置.左寄せ
        Me.My印刷_Cell21._文字色 = System.Drawing.Color.Black
        Me.My印刷_Cell21._背景色 = System.Drawing.Color.White
        Me.My印刷_Cell21._部数 = 0
        Me.My印刷_Cell21.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.My印刷_Cell21.Location = New System.Drawing.Point(102, 351)
        Me.My印刷_Cell21.Name = "My印刷_Cell21"
        Me.My印刷_Cell21.Size = New System.Drawing.Size(752, 8)
        Me.My印刷_Cell21.TabIndex = 20
        Me.My印刷_Cell21.TabStop = False
        '
        'My印刷_Cell20
        '
        Me.My印刷_Cell20.__印刷Cell_タイプ = TelmeVik.My印刷_Cell.enum印刷Cell_タイプ.直線_よこ_極細
        Me.My印刷_Cell20._Is印刷しない = False
        Me.My印刷_Cell20._Is墨消し印刷 = TelmeVik.en.印刷_セキュリティ考慮.考慮しない
        Me.My印刷_Cell20._Is文字列_固定 = False
        Me.My印刷_Cell20._イメージ_データ = Nothing
        Me.My印刷_Cell20._フォントサイズ = TelmeVik.My印刷_Cell.enumフォントサイズ.デフォルトis9
        Me.My印刷_Cell20._フォント名 = "ＭＳ ゴシック"
        Me.My印刷_Cell20._フォント飾り付き = TelmeVik.My印刷_Cell.enumフォント飾り付き.通常
        Me.My印刷_Cell20._文字列1 = ""
        Me.My印刷_Cell20._文字列2 = ""
        Me.My印刷_Cell20._文字列3 = ""
        Me.My印刷_Cell20._文字列の上下マージン調整 = TelmeVik.en.印刷セル_テキスト印刷位置.センター
        Me.My印刷_Cell20._文字列の左右マージン調整 = TelmeVik.en.印刷セル_テキスト印刷位置.左寄せ
        Me.My印刷_Cell20._文字色 = System.Drawing.Color.Black
        Me.My印刷_Cell20._背景色 = System.Drawing.Color.White
        Me.My印刷_Cell20._部数 = 0
        Me.My印刷_Cell20.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.My印刷_Cell20.Location = New System.Drawing.Point(102, 323)
        Me.My印刷_Cell20.Name = "My印刷_Cell20"
        Me.My印刷_Cell20.Size = New System.Drawing.Size(752, 8)
        Me.My印刷_Cell20.TabIndex = 19
        Me.My印刷_Cell20.TabStop = False
        '
        'My印刷_Cell19
        '
        Me.My印刷_Cell19.__印刷Cell_タイプ = TelmeVik.My印刷_Cell.enum印刷Cell_タイプ.直線_たて_極細
        Me.My印刷_Cell19._Is印刷しない = False
        Me.My印刷_Cell19._Is墨消し印刷 = TelmeVik.en.印刷_セキュリティ考慮.考慮しない
        Me.My印刷_Cell19._Is文字列_固定 = False
        Me.My印刷_Cell19._イメージ_データ = Nothing
        Me.My印刷_Cell19._フォントサイズ = TelmeVik.My印刷_Cell.enumフォントサイズ.デフォルトis9
        Me.My印刷_Cell19._フォント名 = "ＭＳ ゴシック"
        Me.My印刷_Cell19._フォント飾り付き = TelmeVik.My印刷_Cell.enumフォント飾り付き.通常
        Me.My印刷_Cell19._文字列1 = ""
        Me.My印刷_Cell19._文字列2 = ""
        Me.My印刷_Cell19._文字列3 = ""
        Me.My印刷_Cell19._文字列の上下マージン調整 = TelmeVik.en.印刷セル_テキスト印刷位置.センター
        Me.My印刷_Cell19._文字列の左右マージン調整 = TelmeVik.en.印刷セル_テキスト印刷位置.左寄せ
        Me.My印刷_Cell19._文字色 = System.Drawing.Color.Black
        Me.My印刷_Cell19._背景色 = System.Drawing.Color.White
        Me.My印刷_Cell19._部数 = 0
        Me.My印刷_Cell19.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.My印刷_Cell19.Location = New System.Drawing.Point(121, 379)
        Me.My印刷_Cell19.Name = "My印刷_Cell19"
        Me.My印刷_Cell19.Size = New System.Drawing.Size(10, 256)
        Me.My印刷_Cell19.TabIndex = 18
        Me.My印刷_Cell19.TabStop = False
        '
        'My印刷_Cell17
        '
        Me.My印刷_Cell17.__印刷Cell_タイプ = TelmeVik.My印刷_Cell.enum印刷Cell_タイプ.直線_たて_太線
        Me.My印刷_Cell17._Is印刷しない = False
        Me.My印刷_Cell17._Is墨消し印刷 = TelmeVik.en.印刷_セキュリティ考慮.考慮しない
        Me.My印刷_Cell17._Is文字列_固定 = False
        Me.My印刷_Cell17._イメージ_データ = Nothing
        Me.My印刷_Cell17._フォントサイズ = TelmeVik.My印刷_Cell.enumフォントサイズ.デフォルトis9
        Me.My印刷_Cell17._フォント名 = "ＭＳ ゴシック"
        Me.My印刷_Cell17._フォント飾り付き = TelmeVik.My印刷_Cell.enumフォント飾り付き.通常
        Me.My印刷_Cell17._文字列1 = ""
        Me.My印刷_Cell17._文字列2 = ""
        Me.My印刷_Cell17._文字列3 = ""
        Me.My印刷_Cell17._文字列の上下マージン調整 = TelmeVik.en.印刷セル_テキスト印刷位置.センター
        Me.My印刷_Cell17._文字列の左右マージン調整 = TelmeVik.en.印刷セル_テキスト印刷位置.左寄せ
        Me.My印刷_Cell17._文字色 = System.Drawing.Color.Black
        Me.My印刷_Cell17._背景色 = System.Drawing.Color.White
        Me.My印刷_Cell17._部数 = 0
        Me.My印刷_Cell17.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.My印刷_Cell17.Location = New System.Drawing.Point(164, 379)
        Me.My印刷_Cell17.Name = "My印刷_Cell17"
        Me.My印刷_Cell17.Size = New System.Drawing.Size(10, 256)
        Me.My印刷_Cell17.TabIndex = 16
        Me.My印刷_Cell17.TabStop = False
        '
        'My印刷_Cell16
        '
        Me.My印刷_Cell16.__印刷Cell_タイプ = TelmeVik.My印刷_Cell.enum印刷Cell_タイプ.枠あり_斜線付き_太線
        Me.My印刷_Cell16._Is印刷しない = False
        Me.My印刷_Cell16._Is墨消し印刷 = TelmeVik.en.印刷_セキュリティ考慮.考慮しない
        Me.My印刷_Cell16._Is文字列_固定 = False
        Me.My印刷_Cell16._イメージ_データ = Nothing
        Me.My印刷_Cell16._フォントサイズ = TelmeVik.My印刷_Cell.enumフォントサイズ.最小
        Me.My印刷_Cell16._フォント名 = "ＭＳ ゴシック"
        Me.My印刷_Cell16._フォント飾り付き = TelmeVik.My印刷_Cell.enumフォント飾り付き.通常
        Me.My印刷_Cell16._文字列1 = "太い枠"
        Me.My印刷_Cell16._文字列2 = ""
        Me.My印刷_Cell16._文字列3 = ""
        Me.My印刷_Cell16._文字列の上下マージン調整 = TelmeVik.en.印刷セル_テキスト印刷位置.センター
        Me.My印刷_Cell16._文字列の左右マージン調整 = TelmeVik.en.印刷セル_テキスト印刷位置.左寄せ
        Me.My印刷_Cell16._文字色 = System.Drawing.Color.Black
        Me.My印刷_Cell16._背景色 = System.Drawing.Color.White
        Me.My印刷_Cell16._部数 = 0
        Me.My印刷_Cell16.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.My印刷_Cell16.Location = New System.Drawing.Point(845, 126)
        Me.My印刷_Cell16.Name = "My印刷_Cell16"
        Me.My印刷_Cell16.Size = New System.Drawing.Size(173, 50)
        Me.My印刷_Cell16.TabIndex = 15
        Me.My印刷_Cell16.TabStop = False
        '
        'My印刷_Cell14
        '
        Me.My印刷_Cell14.__印刷Cell_タイプ = TelmeVik.My印刷_Cell.enum印刷Cell_タイプ.枠あり_斜線付き_細線
        Me.My印刷_Cell14._Is印刷しない = False
        Me.My印刷_Cell14._Is墨消し印刷 = TelmeVik.en.印刷_セキュリティ考慮.考慮しない
        Me.My印刷_Cell14._Is文字列_固定 = False
        Me.My印刷_Cell14._イメージ_データ = Nothing
        Me.My印刷_Cell14._フォントサイズ = TelmeVik.My印刷_Cell.enumフォントサイズ.最小
        Me.My印刷_Cell14._フォント名 = "ＭＳ ゴシック"
        Me.My印刷_Cell14._フォント飾り付き = TelmeVik.My印刷_Cell.enumフォント飾り付き.通常
        Me.My印刷_Cell14._文字列1 = "細い枠"
        Me.My印刷_Cell14._文字列2 = ""
        Me.My印刷_Cell14._文字列3 = ""
        Me.My印刷_Cell14._文字列の上下マージン調整 = TelmeVik.en.印刷セル_テキスト印刷位置.センター
        Me.My印刷_Cell14._文字列の左右マージン調整 = TelmeVik.en.印刷セル_テキスト印刷位置.左寄せ
        Me.My印刷_Cell14._文字色 = System.Drawing.Color.Black
        Me.My印刷_Cell14._背景色 = System.Drawing.Color.White
        Me.My印刷_Cell14._部数 = 0
        Me.My印刷_Cell14.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.My印刷_Cell14.Location = New System.Drawing.Point(845, 54)
        Me.My印刷_Cell14.Name = "My印刷_Cell14"
        Me.My印刷_Cell14.Size = New System.Drawing.Size(173, 50)
        Me.My印刷_Cell14.TabIndex = 13
        Me.My印刷_Cell14.TabStop = False
        '
        'My印刷_Cell13
        '
        Me.My印刷_Cell13.__印刷Cell_タイプ = TelmeVik.My印刷_Cell.enum印刷Cell_タイプ.枠なし
        Me.My印刷_Cell13._Is印刷しない = False
        Me.My印刷_Cell13._Is墨消し印刷 = TelmeVik.en.印刷_セキュリティ考慮.考慮しない
        Me.My印刷_Cell13._Is文字列_固定 = False
        Me.My印刷_Cell13._イメージ_データ = Nothing
        Me.My印刷_Cell13._フォントサイズ = TelmeVik.My印刷_Cell.enumフォントサイズ.極々小
        Me.My印刷_Cell13._フォント名 = "ＭＳ ゴシック"
        Me.My印刷_Cell13._フォント飾り付き = TelmeVik.My印刷_Cell.enumフォント飾り付き.通常
        Me.My印刷_Cell13._文字列1 = "円(太線のみ)"
        Me.My印刷_Cell13._文字列2 = ""
        Me.My印刷_Cell13._文字列3 = ""
        Me.My印刷_Cell13._文字列の上下マージン調整 = TelmeVik.en.印刷セル_テキスト印刷位置.センター
        Me.My印刷_Cell13._文字列の左右マージン調整 = TelmeVik.en.印刷セル_テキスト印刷位置.左寄せ
        Me.My印刷_Cell13._文字色 = System.Drawing.Color.Black
        Me.My印刷_Cell13._背景色 = System.Drawing.Color.White
        Me.My印刷_Cell13._部数 = 0
        Me.My印刷_Cell13.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.My印刷_Cell13.Location = New System.Drawing.Point(405, 392)
        Me.My印刷_Cell13.Name = "My印刷_Cell13"
        Me.My印刷_Cell13.Size = New System.Drawing.Size(289, 26)
        Me.My印刷_Cell13.TabIndex = 12
        Me.My印刷_Cell13.TabStop = False
        '
        'My印刷_Cell12
        '
        Me.My印刷_Cell12.__印刷Cell_タイプ = TelmeVik.My印刷_Cell.enum印刷Cell_タイプ.円_太線
        Me.My印刷_Cell12._Is印刷しない = False
        Me.My印刷_Cell12._Is墨消し印刷 = TelmeVik.en.印刷_セキュリティ考慮.考慮しない
        Me.My印刷_Cell12._Is文字列_固定 = False
        Me.My印刷_Cell12._イメージ_データ = Nothing
        Me.My印刷_Cell12._フォントサイズ = TelmeVik.My印刷_Cell.enumフォントサイズ.デフォルトis9
        Me.My印刷_Cell12._フォント名 = "ＭＳ ゴシック"
        Me.My印刷_Cell12._フォント飾り付き = TelmeVik.My印刷_Cell.enumフォント飾り付き.通常
        Me.My印刷_Cell12._文字列1 = ""
        Me.My印刷_Cell12._文字列2 = ""
        Me.My印刷_Cell12._文字列3 = ""
        Me.My印刷_Cell12._文字列の上下マージン調整 = TelmeVik.en.印刷セル_テキスト印刷位置.センター
        Me.My印刷_Cell12._文字列の左右マージン調整 = TelmeVik.en.印刷セル_テキスト印刷位置.左寄せ
        Me.My印刷_Cell12._文字色 = System.Drawing.Color.Black
        Me.My印刷_Cell12._背景色 = System.Drawing.Color.White
        Me.My印刷_Cell12._部数 = 0
        Me.My印刷_Cell12.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.My印刷_Cell12.Location = New System.Drawing.Point(433, 505)
        Me.My印刷_Cell12.Name = "My印刷_Cell12"
        Me.My印刷_Cell12.Size = New System.Drawing.Size(142, 145)
        Me.My印刷_Cell12.TabIndex = 11
        Me.My印刷_Cell12.TabStop = False
        '
        'My印刷_Cell11
        '
        Me.My印刷_Cell11.__印刷Cell_タイプ = TelmeVik.My印刷_Cell.enum印刷Cell_タイプ.枠なし
        Me.My印刷_Cell11._Is印刷しない = False
        Me.My印刷_Cell11._Is墨消し印刷 = TelmeVik.en.印刷_セキュリティ考慮.考慮しない
        Me.My印刷_Cell11._Is文字列_固定 = False
        Me.My印刷_Cell11._イメージ_データ = Nothing
        Me.My印刷_Cell11._フォントサイズ = TelmeVik.My印刷_Cell.enumフォントサイズ.極々小
        Me.My印刷_Cell11._フォント名 = "ＭＳ ゴシック"
        Me.My印刷_Cell11._フォント飾り付き = TelmeVik.My印刷_Cell.enumフォント飾り付き.通常
        Me.My印刷_Cell11._文字列1 = "直線(たて)左:極細 中:細線 右:太線"
        Me.My印刷_Cell11._文字列2 = ""
        Me.My印刷_Cell11._文字列3 = ""
        Me.My印刷_Cell11._文字列の上下マージン調整 = TelmeVik.en.印刷セル_テキスト印刷位置.センター
        Me.My印刷_Cell11._文字列の左右マージン調整 = TelmeVik.en.印刷セル_テキスト印刷位置.左寄せ
        Me.My印刷_Cell11._文字色 = System.Drawing.Color.Black
        Me.My印刷_Cell11._背景色 = System.Drawing.Color.White
        Me.My印刷_Cell11._部数 = 0
        Me.My印刷_Cell11.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.My印刷_Cell11.Location = New System.Drawing.Point(121, 641)
        Me.My印刷_Cell11.Name = "My印刷_Cell11"
        Me.My印刷_Cell11.Size = New System.Drawing.Size(181, 70)
        Me.My印刷_Cell11.TabIndex = 10
        Me.My印刷_Cell11.TabStop = False
        '
        'My印刷_Cell10
        '
        Me.My印刷_Cell10.__印刷Cell_タイプ = TelmeVik.My印刷_Cell.enum印刷Cell_タイプ.枠なし
        Me.My印刷_Cell10._Is印刷しない = False
        Me.My印刷_Cell10._Is墨消し印刷 = TelmeVik.en.印刷_セキュリティ考慮.考慮しない
        Me.My印刷_Cell10._Is文字列_固定 = False
        Me.My印刷_Cell10._イメージ_データ = Nothing
        Me.My印刷_Cell10._フォントサイズ = TelmeVik.My印刷_Cell.enumフォントサイズ.極小
        Me.My印刷_Cell10._フォント名 = "ＭＳ ゴシック"
        Me.My印刷_Cell10._フォント飾り付き = TelmeVik.My印刷_Cell.enumフォント飾り付き.通常
        Me.My印刷_Cell10._文字列1 = "直線(よこ)"
        Me.My印刷_Cell10._文字列2 = ""
        Me.My印刷_Cell10._文字列3 = ""
        Me.My印刷_Cell10._文字列の上下マージン調整 = TelmeVik.en.印刷セル_テキスト印刷位置.センター
        Me.My印刷_Cell10._文字列の左右マージン調整 = TelmeVik.en.印刷セル_テキスト印刷位置.左寄せ
        Me.My印刷_Cell10._文字色 = System.Drawing.Color.Black
        Me.My印刷_Cell10._背景色 = System.Drawing.Color.White
        Me.My印刷_Cell10._部数 = 0
        Me.My印刷_Cell10.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.My印刷_Cell10.Location = New System.Drawing.Point(102, 283)
        Me.My印刷_Cell10.Name = "My印刷_Cell10"
        Me.My印刷_Cell10.Size = New System.Drawing.Size(109, 28)
        Me.My印刷_Cell10.TabIndex = 9
        Me.My印刷_Cell10.TabStop = False
        '
        'My印刷_Cell9
        '
        Me.My印刷_Cell9.__印刷Cell_タイプ = TelmeVik.My印刷_Cell.enum印刷Cell_タイプ.直線_たて_細線
        Me.My印刷_Cell9._Is印刷しない = False
        Me.My印刷_Cell9._Is墨消し印刷 = TelmeVik.en.印刷_セキュリティ考慮.考慮しない
        Me.My印刷_Cell9._Is文字列_固定 = False
        Me.My印刷_Cell9._イメージ_データ = Nothing
        Me.My印刷_Cell9._フォントサイズ = TelmeVik.My印刷_Cell.enumフォントサイズ.デフォルトis9
        Me.My印刷_Cell9._フォント名 = "ＭＳ ゴシック"
        Me.My印刷_Cell9._フォント飾り付き = TelmeVik.My印刷_Cell.enumフォント飾り付き.通常
        Me.My印刷_Cell9._文字列1 = ""
        Me.My印刷_Cell9._文字列2 = ""
        Me.My印刷_Cell9._文字列3 = ""
        Me.My印刷_Cell9._文字列の上下マージン調整 = TelmeVik.en.印刷セル_テキスト印刷位置.センター
        Me.My印刷_Cell9._文字列の左右マージン調整 = TelmeVik.en.印刷セル_テキスト印刷位置.左寄せ
        Me.My印刷_Cell9._文字色 = System.Drawing.Color.Black
        Me.My印刷_Cell9._背景色 = System.Drawing.Color.White
        Me.My印刷_Cell9._部数 = 0
        Me.My印刷_Cell9.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.My印刷_Cell9.Location = New System.Drawing.Point(148, 379)
        Me.My印刷_Cell9.Name = "My印刷_Cell9"
        Me.My印刷_Cell9.Size = New System.Drawing.Size(10, 256)
        Me.My印刷_Cell9.TabIndex = 8
        Me.My印刷_Cell9.TabStop = False
        '
        'My印刷_Cell8
        '
        Me.My印刷_Cell8.__印刷Cell_タイプ = TelmeVik.My印刷_Cell.enum印刷Cell_タイプ.直線_よこ_細線
        Me.My印刷_Cell8._Is印刷しない = False
        Me.My印刷_Cell8._Is墨消し印刷 = TelmeVik.en.印刷_セキュリティ考慮.考慮しない
        Me.My印刷_Cell8._Is文字列_固定 = False
        Me.My印刷_Cell8._イメージ_データ = Nothing
        Me.My印刷_Cell8._フォントサイズ = TelmeVik.My印刷_Cell.enumフォントサイズ.デフォルトis9
        Me.My印刷_Cell8._フォント名 = "ＭＳ ゴシック"
        Me.My印刷_Cell8._フォント飾り付き = TelmeVik.My印刷_Cell.enumフォント飾り付き.通常
        Me.My印刷_Cell8._文字列1 = ""
        Me.My印刷_Cell8._文字列2 = ""
        Me.My印刷_Cell8._文字列3 = ""
        Me.My印刷_Cell8._文字列の上下マージン調整 = TelmeVik.en.印刷セル_テキスト印刷位置.センター
        Me.My印刷_Cell8._文字列の左右マージン調整 = TelmeVik.en.印刷セル_テキスト印刷位置.左寄せ
        Me.My印刷_Cell8._文字色 = System.Drawing.Color.Black
        Me.My印刷_Cell8._背景色 = System.Drawing.Color.White
        Me.My印刷_Cell8._部数 = 0
        Me.My印刷_Cell8.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.My印刷_Cell8.Location = New System.Drawing.Point(102, 337)
        Me.My印刷_Cell8.Name = "My印刷_Cell8"
        Me.My印刷_Cell8.Size = New System.Drawing.Size(752, 8)
        Me.My印刷_Cell8.TabIndex = 7
        Me.My印刷_Cell8.TabStop = False
        '
        'My印刷_Cell7
        '
        Me.My印刷_Cell7.__印刷Cell_タイプ = TelmeVik.My印刷_Cell.enum印刷Cell_タイプ.枠なし
        Me.My印刷_Cell7._Is印刷しない = False
        Me.My印刷_Cell7._Is墨消し印刷 = TelmeVik.en.印刷_セキュリティ考慮.考慮しない
        Me.My印刷_Cell7._Is文字列_固定 = False
        Me.My印刷_Cell7._イメージ_データ = Nothing
        Me.My印刷_Cell7._フォントサイズ = TelmeVik.My印刷_Cell.enumフォントサイズ.デフォルトis9
        Me.My印刷_Cell7._フォント名 = "ＭＳ ゴシック"
        Me.My印刷_Cell7._フォント飾り付き = TelmeVik.My印刷_Cell.enumフォント飾り付き.円_細線_囲み
        Me.My印刷_Cell7._文字列1 = "○つき細線の輪郭のみ"
        Me.My印刷_Cell7._文字列2 = ""
        Me.My印刷_Cell7._文字列3 = ""
        Me.My印刷_Cell7._文字列の上下マージン調整 = TelmeVik.en.印刷セル_テキスト印刷位置.センター
        Me.My印刷_Cell7._文字列の左右マージン調整 = TelmeVik.en.印刷セル_テキスト印刷位置.センター
        Me.My印刷_Cell7._文字色 = System.Drawing.Color.Black
        Me.My印刷_Cell7._背景色 = System.Drawing.Color.White
        Me.My印刷_Cell7._部数 = 0
        Me.My印刷_Cell7.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.My印刷_Cell7.Location = New System.Drawing.Point(632, 259)
        Me.My印刷_Cell7.Name = "My印刷_Cell7"
        Me.My印刷_Cell7.Size = New System.Drawing.Size(62, 52)
        Me.My印刷_Cell7.TabIndex = 6
        Me.My印刷_Cell7.TabStop = False
        '
        'My印刷_Cell6
        '
        Me.My印刷_Cell6.__印刷Cell_タイプ = TelmeVik.My印刷_Cell.enum印刷Cell_タイプ.枠なし
        Me.My印刷_Cell6._Is印刷しない = False
        Me.My印刷_Cell6._Is墨消し印刷 = TelmeVik.en.印刷_セキュリティ考慮.考慮しない
        Me.My印刷_Cell6._Is文字列_固定 = False
        Me.My印刷_Cell6._イメージ_データ = Nothing
        Me.My印刷_Cell6._フォントサイズ = TelmeVik.My印刷_Cell.enumフォントサイズ.デフォルトis9
        Me.My印刷_Cell6._フォント名 = "ＭＳ ゴシック"
        Me.My印刷_Cell6._フォント飾り付き = TelmeVik.My印刷_Cell.enumフォント飾り付き.アンダーライン_太線_付き
        Me.My印刷_Cell6._文字列1 = "アンダーライン太線付き"
        Me.My印刷_Cell6._文字列2 = ""
        Me.My印刷_Cell6._文字列3 = ""
        Me.My印刷_Cell6._文字列の上下マージン調整 = TelmeVik.en.印刷セル_テキスト印刷位置.センター
        Me.My印刷_Cell6._文字列の左右マージン調整 = TelmeVik.en.印刷セル_テキスト印刷位置.左寄せ
        Me.My印刷_Cell6._文字色 = System.Drawing.Color.Black
        Me.My印刷_Cell6._背景色 = System.Drawing.Color.White
        Me.My印刷_Cell6._部数 = 0
        Me.My印刷_Cell6.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.My印刷_Cell6.Location = New System.Drawing.Point(502, 197)
        Me.My印刷_Cell6.Name = "My印刷_Cell6"
        Me.My印刷_Cell6.Size = New System.Drawing.Size(298, 56)
        Me.My印刷_Cell6.TabIndex = 5
        Me.My印刷_Cell6.TabStop = False
        '
        'My印刷_Cell5
        '
        Me.My印刷_Cell5.__印刷Cell_タイプ = TelmeVik.My印刷_Cell.enum印刷Cell_タイプ.枠あり_細線
        Me.My印刷_Cell5._Is印刷しない = False
        Me.My印刷_Cell5._Is墨消し印刷 = TelmeVik.en.印刷_セキュリティ考慮.考慮しない
        Me.My印刷_Cell5._Is文字列_固定 = False
        Me.My印刷_Cell5._イメージ_データ = Nothing
        Me.My印刷_Cell5._フォントサイズ = TelmeVik.My印刷_Cell.enumフォントサイズ.デフォルトis9
        Me.My印刷_Cell5._フォント名 = "ＭＳ ゴシック"
        Me.My印刷_Cell5._フォント飾り付き = TelmeVik.My印刷_Cell.enumフォント飾り付き.通常
        Me.My印刷_Cell5._文字列1 = "背景あり"
        Me.My印刷_Cell5._文字列2 = ""
        Me.My印刷_Cell5._文字列3 = ""
        Me.My印刷_Cell5._文字列の上下マージン調整 = TelmeVik.en.印刷セル_テキスト印刷位置.センター
        Me.My印刷_Cell5._文字列の左右マージン調整 = TelmeVik.en.印刷セル_テキスト印刷位置.左寄せ
        Me.My印刷_Cell5._文字色 = System.Drawing.Color.Black
        Me.My印刷_Cell5._背景色 = System.Drawing.Color.LightGray
        Me.My印刷_Cell5._部数 = 0
        Me.My印刷_Cell5.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.My印刷_Cell5.Location = New System.Drawing.Point(499, 126)
        Me.My印刷_Cell5.Name = "My印刷_Cell5"
        Me.My印刷_Cell5.Size = New System.Drawing.Size(302, 47)
        Me.My印刷_Cell5.TabIndex = 4
        Me.My印刷_Cell5.TabStop = False
        '
        'My印刷_Cell4
        '
        Me.My印刷_Cell4.__印刷Cell_タイプ = TelmeVik.My印刷_Cell.enum印刷Cell_タイプ.枠なし
        Me.My印刷_Cell4._Is印刷しない = False
        Me.My印刷_Cell4._Is墨消し印刷 = TelmeVik.en.印刷_セキュリティ考慮.考慮しない
        Me.My印刷_Cell4._Is文字列_固定 = False
        Me.My印刷_Cell4._イメージ_データ = Nothing
        Me.My印刷_Cell4._フォントサイズ = TelmeVik.My印刷_Cell.enumフォントサイズ.デフォルトis9
        Me.My印刷_Cell4._フォント名 = "ＭＳ ゴシック"
        Me.My印刷_Cell4._フォント飾り付き = TelmeVik.My印刷_Cell.enumフォント飾り付き.通常
        Me.My印刷_Cell4._文字列1 = "枠なし_左寄せ"
        Me.My印刷_Cell4._文字列2 = ""
        Me.My印刷_Cell4._文字列3 = ""
        Me.My印刷_Cell4._文字列の上下マージン調整 = TelmeVik.en.印刷セル_テキスト印刷位置.センター
        Me.My印刷_Cell4._文字列の左右マージン調整 = TelmeVik.en.印刷セル_テキスト印刷位置.左寄せ
        Me.My印刷_Cell4._文字色 = System.Drawing.Color.Black
        Me.My印刷_Cell4._背景色 = System.Drawing.Color.White
        Me.My印刷_Cell4._部数 = 0
        Me.My印刷_Cell4.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.My印刷_Cell4.Location = New System.Drawing.Point(502, 51)
        Me.My印刷_Cell4.Name = "My印刷_Cell4"
        Me.My印刷_Cell4.Size = New System.Drawing.Size(300, 52)
        Me.My印刷_Cell4.TabIndex = 3
        Me.My印刷_Cell4.TabStop = False
        '
        'My印刷_Cell3
        '
        Me.My印刷_Cell3.__印刷Cell_タイプ = TelmeVik.My印刷_Cell.enum印刷Cell_タイプ.枠あり_極細
        Me.My印刷_Cell3._Is印刷しない = False
        Me.My印刷_Cell3._Is墨消し印刷 = TelmeVik.en.印刷_セキュリティ考慮.考慮しない
        Me.My印刷_Cell3._Is文字列_固定 = False
        Me.My印刷_Cell3._イメージ_データ = Nothing
        Me.My印刷_Cell3._フォントサイズ = TelmeVik.My印刷_Cell.enumフォントサイズ.デフォルトis9
        Me.My印刷_Cell3._フォント名 = "ＭＳ ゴシック"
        Me.My印刷_Cell3._フォント飾り付き = TelmeVik.My印刷_Cell.enumフォント飾り付き.通常
        Me.My印刷_Cell3._文字列1 = "極細枠付きセンター"
        Me.My印刷_Cell3._文字列2 = ""
        Me.My印刷_Cell3._文字列3 = ""
        Me.My印刷_Cell3._文字列の上下マージン調整 = TelmeVik.en.印刷セル_テキスト印刷位置.センター
        Me.My印刷_Cell3._文字列の左右マージン調整 = TelmeVik.en.印刷セル_テキスト印刷位置.センター
        Me.My印刷_Cell3._文字色 = System.Drawing.Color.Black
        Me.My印刷_Cell3._背景色 = System.Drawing.Color.White
        Me.My印刷_Cell3._部数 = 0
        Me.My印刷_Cell3.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.My印刷_Cell3.Location = New System.Drawing.Point(102, 200)
        Me.My印刷_Cell3.Name = "My印刷_Cell3"
        Me.My印刷_Cell3.Size = New System.Drawing.Size(349, 54)
        Me.My印刷_Cell3.TabIndex = 2
        Me.My印刷_Cell3.TabStop = False
        '
        'My印刷_Cell2
        '
        Me.My印刷_Cell2.__印刷Cell_タイプ = TelmeVik.My印刷_Cell.enum印刷Cell_タイプ.枠あり_太線
        Me.My印刷_Cell2._Is印刷しない = False
        Me.My印刷_Cell2._Is墨消し印刷 = TelmeVik.en.印刷_セキュリティ考慮.考慮しない
        Me.My印刷_Cell2._Is文字列_固定 = False
        Me.My印刷_Cell2._イメージ_データ = Nothing
        Me.My印刷_Cell2._フォントサイズ = TelmeVik.My印刷_Cell.enumフォントサイズ.デフォルトis9
        Me.My印刷_Cell2._フォント名 = "ＭＳ ゴシック"
        Me.My印刷_Cell2._フォント飾り付き = TelmeVik.My印刷_Cell.enumフォント飾り付き.通常
        Me.My印刷_Cell2._文字列1 = "太線枠付き下・右寄せ"
        Me.My印刷_Cell2._文字列2 = ""
        Me.My印刷_Cell2._文字列3 = ""
        Me.My印刷_Cell2._文字列の上下マージン調整 = TelmeVik.en.印刷セル_テキスト印刷位置.下寄せ
        Me.My印刷_Cell2._文字列の左右マージン調整 = TelmeVik.en.印刷セル_テキスト印刷位置.右寄せ
        Me.My印刷_Cell2._文字色 = System.Drawing.Color.Black
        Me.My印刷_Cell2._背景色 = System.Drawing.Color.White
        Me.My印刷_Cell2._部数 = 0
        Me.My印刷_Cell2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.My印刷_Cell2.Location = New System.Drawing.Point(101, 126)
        Me.My印刷_Cell2.Name = "My印刷_Cell2"
        Me.My印刷_Cell2.Size = New System.Drawing.Size(350, 48)
        Me.My印刷_Cell2.TabIndex = 1
        Me.My印刷_Cell2.TabStop = False
        '
        'My印刷_Cell1
        '
        Me.My印刷_Cell1.__印刷Cell_タイプ = TelmeVik.My印刷_Cell.enum印刷Cell_タイプ.枠あり_細線
        Me.My印刷_Cell1._Is印刷しない = False
        Me.My印刷_Cell1._Is墨消し印刷 = TelmeVik.en.印刷_セキュリティ考慮.考慮しない
        Me.My印刷_Cell1._Is文字列_固定 = False
        Me.My印刷_Cell1._イメージ_データ = Nothing
        Me.My印刷_Cell1._フォントサイズ = TelmeVik.My印刷_Cell.enumフォントサイズ.デフォルトis9
        Me.My印刷_Cell1._フォント名 = "ＭＳ ゴシック"
        Me.My印刷_Cell1._フォント飾り付き = TelmeVik.My印刷_Cell.enumフォント飾り付き.通常
        Me.My印刷_Cell1._文字列1 = "細線枠付き上・左寄せ"
        Me.My印刷_Cell1._文字列2 = ""
        Me.My印刷_Cell1._文字列3 = ""
        Me.My印刷_Cell1._文字列の上下マージン調整 = TelmeVik.en.印刷セル_テキスト印刷位置.上寄せ
        Me.My印刷_Cell1._文字列の左右マージン調整 = TelmeVik.en.印刷セル_テキスト印刷位置.左寄せ
        Me.My印刷_Cell1._文字色 = System.Drawing.Color.Black
        Me.My印刷_Cell1._背景色 = System.Drawing.Color.White
        Me.My印刷_Cell1._部数 = 0
        Me.My印刷_Cell1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.My印刷_Cell1.Location = New System.Drawing.Point(96, 50)
        Me.My印刷_Cell1.Name = "My印刷_Cell1"
        Me.My印刷_Cell1.Size = New System.Drawing.Size(355, 54)
        Me.My印刷_Cell1.TabIndex = 0
        Me.My印刷_Cell1.TabStop = False
        '
        'My印刷_Cell18
        '
        Me.My印刷_Cell18.__印刷Cell_タイプ = TelmeVik.My印刷_Cell.enum印刷Cell_タイプ.枠あり_細線
        Me.My印刷_Cell18._Is印刷しない = False
        Me.My印刷_Cell18._Is墨消し印刷 = TelmeVik.en.印刷_セキュリティ考慮.考慮しない
        Me.My印刷_Cell18._Is文字列_固定 = False
        Me.My印刷_Cell18._イメージ_データ = Nothing
        Me.My印刷_Cell18._フォントサイズ = TelmeVik.My印刷_Cell.enumフォントサイズ.最小
        Me.My印刷_Cell18._フォント名 = "ＭＳ ゴシック"
        Me.My印刷_Cell18._フォント飾り付き = TelmeVik.My印刷_Cell.enumフォント飾り付き.通常
        Me.My印刷_Cell18._文字列1 = "センター位置(半径がWidth)"
        Me.My印刷_Cell18._文字列2 = ""
        Me.My印刷_Cell18._文字列3 = ""
        Me.My印刷_Cell18._文字列の上下マージン調整 = TelmeVik.en.印刷セル_テキスト印刷位置.上寄せ
        Me.My印刷_Cell18._文字列の左右マージン調整 = TelmeVik.en.印刷セル_テキスト印刷位置.左寄せ
        Me.My印刷_Cell18._文字色 = System.Drawing.Color.Black
        Me.My印刷_Cell18._背景色 = System.Drawing.Color.White
        Me.My印刷_Cell18._部数 = 0
        Me.My印刷_Cell18.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.My印刷_Cell18.Location = New System.Drawing.Point(433, 505)
        Me.My印刷_Cell18.Name = "My印刷_Cell18"
        Me.My印刷_Cell18.Size = New System.Drawing.Size(142, 145)
        Me.My印刷_Cell18.TabIndex = 22
        Me.My印刷_Cell18.TabStop = False
        '
        'rep印刷テスト_確認用フォーム
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1033, 696)
        Me.Controls.Add(Me.My印刷用紙1)
        Me.Name = "rep印刷テスト_確認用フォーム"
        Me.Text = "rep印刷確認用フォーム"
        Me.My印刷用紙1.ResumeLayout(False)
        CType(Me.My印刷_Cell15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.My印刷_Cell21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.My印刷_Cell20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.My印刷_Cell19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.My印刷_Cell17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.My印刷_Cell16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.My印刷_Cell14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.My印刷_Cell13, System.ComponentModel.ISupportInitialize).EndInit()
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
        CType(Me.My印刷_Cell18, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents My印刷用紙1 As TelmeVik.My印刷用紙
    Friend WithEvents My印刷_Cell1 As TelmeVik.My印刷_Cell
    Friend WithEvents My印刷_Cell13 As TelmeVik.My印刷_Cell
    Friend WithEvents My印刷_Cell12 As TelmeVik.My印刷_Cell
    Friend WithEvents My印刷_Cell11 As TelmeVik.My印刷_Cell
    Friend WithEvents My印刷_Cell10 As TelmeVik.My印刷_Cell
    Friend WithEvents My印刷_Cell9 As TelmeVik.My印刷_Cell
    Friend WithEvents My印刷_Cell8 As TelmeVik.My印刷_Cell
    Friend WithEvents My印刷_Cell7 As TelmeVik.My印刷_Cell
    Friend WithEvents My印刷_Cell6 As TelmeVik.My印刷_Cell
    Friend WithEvents My印刷_Cell5 As TelmeVik.My印刷_Cell
    Friend WithEvents My印刷_Cell4 As TelmeVik.My印刷_Cell
    Friend WithEvents My印刷_Cell3 As TelmeVik.My印刷_Cell
    Friend WithEvents My印刷_Cell2 As TelmeVik.My印刷_Cell
    Friend WithEvents My印刷_Cell14 As TelmeVik.My印刷_Cell
    Friend WithEvents My印刷_Cell17 As TelmeVik.My印刷_Cell
    Friend WithEvents My印刷_Cell16 As TelmeVik.My印刷_Cell
    Friend WithEvents My印刷_Cell21 As TelmeVik.My印刷_Cell
    Friend WithEvents My印刷_Cell20 As TelmeVik.My印刷_Cell
    Friend WithEvents My印刷_Cell19 As TelmeVik.My印刷_Cell
    Friend WithEvents My印刷_Cell15 As TelmeVik.My印刷_Cell
    Friend WithEvents My印刷_Cell18 As TelmeVik.My印刷_Cell
End Class
