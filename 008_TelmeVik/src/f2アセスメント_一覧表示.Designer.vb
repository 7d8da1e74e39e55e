<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f2アセスメント_一覧表示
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
        Me.My一覧SelectList1 = New TelmeVik.My一覧SelectList()
        Me.cmb担当者 = New System.Windows.Forms.ComboBox()
        Me.cmb対象年月 = New System.Windows.Forms.ComboBox()
        Me.MySelectYomi1 = New TelmeVik.MySelectYomi()
        Me.chk無効 = New System.Windows.Forms.CheckBox()
        Me.MyBtn居宅 = New TelmeVik.MyButton()
        Me.MyBtn予防 = New TelmeVik.MyButton()
        Me.lbl表示件数 = New System.Windows.Forms.Label()
        Me.btn簡易アセスメント = New System.Windows.Forms.Button()
        Me.btnガイドライン = New System.Windows.Forms.Button()
        Me.btn包括的自立支援 = New System.Windows.Forms.Button()
        Me.簡易版アセスメント = New System.Windows.Forms.Label()
        Me.ガイドライン = New System.Windows.Forms.Label()
        Me.包括的自立支援 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'My一覧SelectList1
        '
        Me.Controls.Add(Me.My一覧SelectList1)
        Me.My一覧SelectList1.Location = New System.Drawing.Point(10, 222)
        Me.My一覧SelectList1.Name = "My一覧SelectList1"
        Me.My一覧SelectList1.Size = New System.Drawing.Size(949, 357)
        Me.My一覧SelectList1.Text = "My一覧SelectList1"
        '
        'cmb担当者
        '
        Me.Controls.Add(Me.cmb担当者)
        Me.cmb担当者.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb担当者.Location = New System.Drawing.Point(168, 150)
        Me.cmb担当者.Name = "cmb担当者"
        Me.cmb担当者.Size = New System.Drawing.Size(150, 20)
        '
        'cmb対象年月
        '
        Me.Controls.Add(Me.cmb対象年月)
        Me.cmb対象年月.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb対象年月.Location = New System.Drawing.Point(326, 150)
        Me.cmb対象年月.Name = "cmb対象年月"
        Me.cmb対象年月.Size = New System.Drawing.Size(150, 20)
        '
        'MySelectYomi1
        '
        Me.Controls.Add(Me.MySelectYomi1)
        Me.MySelectYomi1.Location = New System.Drawing.Point(484, 150)
        Me.MySelectYomi1.Name = "MySelectYomi1"
        Me.MySelectYomi1.Size = New System.Drawing.Size(150, 20)
        Me.MySelectYomi1.Text = "MySelectYomi1"
        '
        'chk無効
        '
        Me.Controls.Add(Me.chk無効)
        Me.chk無効.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk無効.AutoSize = True
        Me.chk無効.Location = New System.Drawing.Point(642, 150)
        Me.chk無効.Name = "chk無効"
        Me.chk無効.Size = New System.Drawing.Size(180, 16)
        Me.chk無効.Text = "無効"
        '
        'MyBtn居宅
        '
        Me.Controls.Add(Me.MyBtn居宅)
        Me.MyBtn居宅.Location = New System.Drawing.Point(10, 176)
        Me.MyBtn居宅.Name = "MyBtn居宅"
        Me.MyBtn居宅.Size = New System.Drawing.Size(150, 20)
        Me.MyBtn居宅.Text = "居宅"
        '
        'MyBtn予防
        '
        Me.Controls.Add(Me.MyBtn予防)
        Me.MyBtn予防.Location = New System.Drawing.Point(168, 176)
        Me.MyBtn予防.Name = "MyBtn予防"
        Me.MyBtn予防.Size = New System.Drawing.Size(150, 20)
        Me.MyBtn予防.Text = "予防"
        '
        'lbl表示件数
        '
        Me.Controls.Add(Me.lbl表示件数)
        Me.lbl表示件数.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl表示件数.AutoSize = True
        Me.lbl表示件数.Location = New System.Drawing.Point(326, 176)
        Me.lbl表示件数.Name = "lbl表示件数"
        Me.lbl表示件数.Size = New System.Drawing.Size(120, 12)
        Me.lbl表示件数.Text = "表示件数"
        '
        'btn簡易アセスメント
        '
        Me.Controls.Add(Me.btn簡易アセスメント)
        Me.btn簡易アセスメント.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn簡易アセスメント.Location = New System.Drawing.Point(454, 176)
        Me.btn簡易アセスメント.Name = "btn簡易アセスメント"
        Me.btn簡易アセスメント.Size = New System.Drawing.Size(90, 22)
        Me.btn簡易アセスメント.Text = "簡易アセスメント"
        '
        'btnガイドライン
        '
        Me.Controls.Add(Me.btnガイドライン)
        Me.btnガイドライン.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnガイドライン.Location = New System.Drawing.Point(552, 176)
        Me.btnガイドライン.Name = "btnガイドライン"
        Me.btnガイドライン.Size = New System.Drawing.Size(90, 22)
        Me.btnガイドライン.Text = "ガイドライン"
        '
        'btn包括的自立支援
        '
        Me.Controls.Add(Me.btn包括的自立支援)
        Me.btn包括的自立支援.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn包括的自立支援.Location = New System.Drawing.Point(650, 176)
        Me.btn包括的自立支援.Name = "btn包括的自立支援"
        Me.btn包括的自立支援.Size = New System.Drawing.Size(90, 22)
        Me.btn包括的自立支援.Text = "包括的自立支援"
        '
        '簡易版アセスメント
        '
        Me.Controls.Add(Me.簡易版アセスメント)
        Me.簡易版アセスメント.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.簡易版アセスメント.AutoSize = True
        Me.簡易版アセスメント.Location = New System.Drawing.Point(490, 204)
        Me.簡易版アセスメント.Name = "簡易版アセスメント"
        Me.簡易版アセスメント.Size = New System.Drawing.Size(120, 12)
        Me.簡易版アセスメント.Text = "簡易版アセスメント"
        '
        'ガイドライン
        '
        Me.Controls.Add(Me.ガイドライン)
        Me.ガイドライン.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ガイドライン.AutoSize = True
        Me.ガイドライン.Location = New System.Drawing.Point(602, 204)
        Me.ガイドライン.Name = "ガイドライン"
        Me.ガイドライン.Size = New System.Drawing.Size(120, 12)
        Me.ガイドライン.Text = "ガイドライン"
        '
        '包括的自立支援
        '
        Me.Controls.Add(Me.包括的自立支援)
        Me.包括的自立支援.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.包括的自立支援.AutoSize = True
        Me.包括的自立支援.Location = New System.Drawing.Point(770, 204)
        Me.包括的自立支援.Name = "包括的自立支援"
        Me.包括的自立支援.Size = New System.Drawing.Size(120, 12)
        Me.包括的自立支援.Text = "包括的自立支援"
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1014, 664)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "f2アセスメント_一覧表示"
        Me.Text = "f2アセスメント_一覧表示"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents My一覧SelectList1 As TelmeVik.My一覧SelectList
    Friend WithEvents cmb担当者 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb対象年月 As System.Windows.Forms.ComboBox
    Friend WithEvents MySelectYomi1 As TelmeVik.MySelectYomi
    Friend WithEvents chk無効 As System.Windows.Forms.CheckBox
    Friend WithEvents MyBtn居宅 As TelmeVik.MyButton
    Friend WithEvents MyBtn予防 As TelmeVik.MyButton
    Friend WithEvents lbl表示件数 As System.Windows.Forms.Label
    Friend WithEvents btn簡易アセスメント As System.Windows.Forms.Button
    Friend WithEvents btnガイドライン As System.Windows.Forms.Button
    Friend WithEvents btn包括的自立支援 As System.Windows.Forms.Button
    Friend WithEvents 簡易版アセスメント As System.Windows.Forms.Label
    Friend WithEvents ガイドライン As System.Windows.Forms.Label
    Friend WithEvents 包括的自立支援 As System.Windows.Forms.Label
End Class
