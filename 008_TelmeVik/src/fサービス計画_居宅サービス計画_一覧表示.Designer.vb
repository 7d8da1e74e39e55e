<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fサービス計画_居宅サービス計画_一覧表示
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
        Me.btn印刷 = New System.Windows.Forms.Button()
        Me.btn予防印刷 = New System.Windows.Forms.Button()
        Me.担当者会議 = New System.Windows.Forms.Label()
        Me.居宅サービス計画 = New System.Windows.Forms.Label()
        Me.予防サービス計画 = New System.Windows.Forms.Label()
        Me.モニタリング = New System.Windows.Forms.Label()
        Me.経過記録 = New System.Windows.Forms.Label()
        Me.btn一覧印刷 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'btn印刷
        '
        Me.Controls.Add(Me.btn印刷)
        Me.btn印刷.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn印刷.Location = New System.Drawing.Point(860, 47)
        Me.btn印刷.Name = "btn印刷"
        Me.btn印刷.Size = New System.Drawing.Size(59, 22)
        Me.btn印刷.Text = "印刷"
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
        'btn予防印刷
        '
        Me.Controls.Add(Me.btn予防印刷)
        Me.btn予防印刷.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn予防印刷.Location = New System.Drawing.Point(454, 176)
        Me.btn予防印刷.Name = "btn予防印刷"
        Me.btn予防印刷.Size = New System.Drawing.Size(90, 22)
        Me.btn予防印刷.Text = "予防印刷"
        '
        '担当者会議
        '
        Me.Controls.Add(Me.担当者会議)
        Me.担当者会議.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.担当者会議.AutoSize = True
        Me.担当者会議.Location = New System.Drawing.Point(570, 204)
        Me.担当者会議.Name = "担当者会議"
        Me.担当者会議.Size = New System.Drawing.Size(120, 12)
        Me.担当者会議.Text = "担当者会議"
        '
        '居宅サービス計画
        '
        Me.Controls.Add(Me.居宅サービス計画)
        Me.居宅サービス計画.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.居宅サービス計画.AutoSize = True
        Me.居宅サービス計画.Location = New System.Drawing.Point(470, 204)
        Me.居宅サービス計画.Name = "居宅サービス計画"
        Me.居宅サービス計画.Size = New System.Drawing.Size(120, 12)
        Me.居宅サービス計画.Text = "居宅サービス計画"
        '
        '予防サービス計画
        '
        Me.Controls.Add(Me.予防サービス計画)
        Me.予防サービス計画.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.予防サービス計画.AutoSize = True
        Me.予防サービス計画.Location = New System.Drawing.Point(661, 204)
        Me.予防サービス計画.Name = "予防サービス計画"
        Me.予防サービス計画.Size = New System.Drawing.Size(120, 12)
        Me.予防サービス計画.Text = "予防サービス計画"
        '
        'モニタリング
        '
        Me.Controls.Add(Me.モニタリング)
        Me.モニタリング.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.モニタリング.AutoSize = True
        Me.モニタリング.Location = New System.Drawing.Point(766, 204)
        Me.モニタリング.Name = "モニタリング"
        Me.モニタリング.Size = New System.Drawing.Size(120, 12)
        Me.モニタリング.Text = "モニタリング"
        '
        '経過記録
        '
        Me.Controls.Add(Me.経過記録)
        Me.経過記録.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.経過記録.AutoSize = True
        Me.経過記録.Location = New System.Drawing.Point(851, 204)
        Me.経過記録.Name = "経過記録"
        Me.経過記録.Size = New System.Drawing.Size(120, 12)
        Me.経過記録.Text = "経過記録"
        '
        'btn一覧印刷
        '
        Me.Controls.Add(Me.btn一覧印刷)
        Me.btn一覧印刷.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn一覧印刷.Location = New System.Drawing.Point(552, 176)
        Me.btn一覧印刷.Name = "btn一覧印刷"
        Me.btn一覧印刷.Size = New System.Drawing.Size(90, 22)
        Me.btn一覧印刷.Text = "一覧印刷"
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1014, 664)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "fサービス計画_居宅サービス計画_一覧表示"
        Me.Text = "fサービス計画_居宅サービス計画_一覧表示"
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
    Friend WithEvents btn印刷 As System.Windows.Forms.Button
    Friend WithEvents btn予防印刷 As System.Windows.Forms.Button
    Friend WithEvents 担当者会議 As System.Windows.Forms.Label
    Friend WithEvents 居宅サービス計画 As System.Windows.Forms.Label
    Friend WithEvents 予防サービス計画 As System.Windows.Forms.Label
    Friend WithEvents モニタリング As System.Windows.Forms.Label
    Friend WithEvents 経過記録 As System.Windows.Forms.Label
    Friend WithEvents btn一覧印刷 As System.Windows.Forms.Button
End Class
