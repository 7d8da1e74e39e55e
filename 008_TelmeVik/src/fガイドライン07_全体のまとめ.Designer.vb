<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fガイドライン07_全体のまとめ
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
        Me.Myガイドラインボタン1 = New TelmeVik.Myガイドラインボタン()
        Me.cmbアセスメント作成日 = New System.Windows.Forms.ComboBox()
        Me.cmb認定調査実施日 = New System.Windows.Forms.ComboBox()
        Me.txt全体のまとめ = New TelmeVik.TransTextbox()
        Me.btn印刷 = New System.Windows.Forms.Button()
        Me.btn特記事項収集 = New System.Windows.Forms.Button()
        Me.btn人の3面 = New System.Windows.Forms.Button()
        Me.gb全体のまとめ = New System.Windows.Forms.GroupBox()
        Me.gb人の３面 = New System.Windows.Forms.GroupBox()
        Me.gb安全確保 = New System.Windows.Forms.GroupBox()
        Me.gb権利擁護 = New System.Windows.Forms.GroupBox()
        Me.PanelMain = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.chk現段階 = New System.Windows.Forms.TextBox()
        Me.ttb社会環境的状況 = New TelmeVik.TransTextbox()
        Me.ttb精神心理的状況 = New TelmeVik.TransTextbox()
        Me.ttb身体機能的状況 = New TelmeVik.TransTextbox()
        Me.gb全体のまとめ.SuspendLayout()
        Me.gb人の３面.SuspendLayout()
        Me.gb安全確保.SuspendLayout()
        Me.gb権利擁護.SuspendLayout()
        Me.PanelMain.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn保存
        '
        Me.btn保存 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn保存)
        Me.btn保存.SetBounds(798, 47, 59, 22) : Me.btn保存.Name = "btn保存" : Me.btn保存.Tag = "保存" : Me.btn保存.Text = "保存"
        '
        'My利用者パネル1
        '
        Me.Controls.Add(Me.My利用者パネル1)
        Me.My利用者パネル1.Location = New System.Drawing.Point(18, 45)
        Me.My利用者パネル1.Name = "My利用者パネル1"
        Me.My利用者パネル1.Size = New System.Drawing.Size(712, 56)
        '
        'Myガイドラインボタン1
        '
        Me.Controls.Add(Me.Myガイドラインボタン1)
        Me.Myガイドラインボタン1.Location = New System.Drawing.Point(16, 101)
        Me.Myガイドラインボタン1.Name = "Myガイドラインボタン1"
        Me.Myガイドラインボタン1.Size = New System.Drawing.Size(522, 61)
        '
        'cmbアセスメント作成日
        '
        Me.Controls.Add(Me.cmbアセスメント作成日)
        Me.cmbアセスメント作成日.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbアセスメント作成日.Location = New System.Drawing.Point(839, 83)
        Me.cmbアセスメント作成日.Name = "cmbアセスメント作成日"
        Me.cmbアセスメント作成日.Size = New System.Drawing.Size(145, 20)
        '
        'cmb認定調査実施日
        '
        Me.Controls.Add(Me.cmb認定調査実施日)
        Me.cmb認定調査実施日.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb認定調査実施日.Location = New System.Drawing.Point(815, 129)
        Me.cmb認定調査実施日.Name = "cmb認定調査実施日"
        Me.cmb認定調査実施日.Size = New System.Drawing.Size(146, 20)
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
        Me.Controls.Add(Me.Panel1)
        Me.Panel1.AutoScroll = True
        Me.Panel1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Panel1.Location = New System.Drawing.Point(16, 165)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(985, 490)
        '
        'txt全体のまとめ
        '
        Me.Panel1.Controls.Add(Me.txt全体のまとめ)
        Me.txt全体のまとめ.Location = New System.Drawing.Point(10, 0)
        Me.txt全体のまとめ.Name = "txt全体のまとめ"
        Me.txt全体のまとめ.Size = New System.Drawing.Size(420, 60)
        Me.txt全体のまとめ.Tag = "全体のまとめ印刷,varchar"
        '
        'btn特記事項収集
        '
        Me.Panel1.Controls.Add(Me.btn特記事項収集)
        Me.btn特記事項収集.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn特記事項収集.Location = New System.Drawing.Point(438, 0)
        Me.btn特記事項収集.Name = "btn特記事項収集"
        Me.btn特記事項収集.Size = New System.Drawing.Size(90, 22)
        Me.btn特記事項収集.Text = "特記事項収集"
        '
        'btn人の3面
        '
        Me.Panel1.Controls.Add(Me.btn人の3面)
        Me.btn人の3面.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn人の3面.Location = New System.Drawing.Point(536, 0)
        Me.btn人の3面.Name = "btn人の3面"
        Me.btn人の3面.Size = New System.Drawing.Size(90, 22)
        Me.btn人の3面.Text = "人の3面"
        '
        'gb全体のまとめ
        '
        Me.Panel1.Controls.Add(Me.gb全体のまとめ)
        Me.gb全体のまとめ.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gb全体のまとめ.Location = New System.Drawing.Point(10, 70)
        Me.gb全体のまとめ.Name = "gb全体のまとめ"
        Me.gb全体のまとめ.Size = New System.Drawing.Size(465, 24)
        Me.gb全体のまとめ.Text = "全体のまとめ"
        '
        'gb人の３面
        '
        Me.Panel1.Controls.Add(Me.gb人の３面)
        Me.gb人の３面.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gb人の３面.Location = New System.Drawing.Point(485, 70)
        Me.gb人の３面.Name = "gb人の３面"
        Me.gb人の３面.Size = New System.Drawing.Size(465, 24)
        Me.gb人の３面.Text = "人の３面"
        '
        'gb安全確保
        '
        Me.Panel1.Controls.Add(Me.gb安全確保)
        Me.gb安全確保.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gb安全確保.Location = New System.Drawing.Point(10, 102)
        Me.gb安全確保.Name = "gb安全確保"
        Me.gb安全確保.Size = New System.Drawing.Size(465, 24)
        Me.gb安全確保.Text = "安全確保"
        '
        'gb権利擁護
        '
        Me.Panel1.Controls.Add(Me.gb権利擁護)
        Me.gb権利擁護.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gb権利擁護.Location = New System.Drawing.Point(485, 102)
        Me.gb権利擁護.Name = "gb権利擁護"
        Me.gb権利擁護.Size = New System.Drawing.Size(465, 24)
        Me.gb権利擁護.Text = "権利擁護"
        '
        'PanelMain
        '
        Me.Panel1.Controls.Add(Me.PanelMain)
        '
        '
        '
        'chk現段階
        '
        Me.PanelMain.Controls.Add(Me.chk現段階)
        Me.chk現段階.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk現段階.Location = New System.Drawing.Point(196, 18)
        Me.chk現段階.Name = "chk現段階"
        Me.chk現段階.Size = New System.Drawing.Size(180, 16)
        Me.chk現段階.Tag = "現段階,varchar"
        '
        'ttb社会環境的状況
        '
        Me.PanelMain.Controls.Add(Me.ttb社会環境的状況)
        Me.ttb社会環境的状況.Location = New System.Drawing.Point(8, 40)
        Me.ttb社会環境的状況.Name = "ttb社会環境的状況"
        Me.ttb社会環境的状況.Size = New System.Drawing.Size(420, 60)
        Me.ttb社会環境的状況.Tag = "社会環境的状況,varchar"
        '
        'ttb精神心理的状況
        '
        Me.PanelMain.Controls.Add(Me.ttb精神心理的状況)
        Me.ttb精神心理的状況.Location = New System.Drawing.Point(8, 106)
        Me.ttb精神心理的状況.Name = "ttb精神心理的状況"
        Me.ttb精神心理的状況.Size = New System.Drawing.Size(420, 60)
        Me.ttb精神心理的状況.Tag = "精神心理的状況,varchar"
        '
        'ttb身体機能的状況
        '
        Me.PanelMain.Controls.Add(Me.ttb身体機能的状況)
        Me.ttb身体機能的状況.Location = New System.Drawing.Point(8, 172)
        Me.ttb身体機能的状況.Name = "ttb身体機能的状況"
        Me.ttb身体機能的状況.Size = New System.Drawing.Size(420, 60)
        Me.ttb身体機能的状況.Tag = "身体機能的状況,varchar"
        Me.PanelMain.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.PanelMain.Location = New System.Drawing.Point(10, 134)
        Me.PanelMain.Name = "PanelMain"
        Me.PanelMain.Size = New System.Drawing.Size(465, 240)
        Me.gb全体のまとめ.ResumeLayout(False)
        Me.gb全体のまとめ.PerformLayout()
        Me.gb人の３面.ResumeLayout(False)
        Me.gb人の３面.PerformLayout()
        Me.gb安全確保.ResumeLayout(False)
        Me.gb安全確保.PerformLayout()
        Me.gb権利擁護.ResumeLayout(False)
        Me.gb権利擁護.PerformLayout()
        Me.PanelMain.ResumeLayout(False)
        Me.PanelMain.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1014, 664)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "fガイドライン07_全体のまとめ"
        Me.Text = "fガイドライン07_全体のまとめ"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents My利用者パネル1 As TelmeVik.My利用者パネル
    Friend WithEvents Myガイドラインボタン1 As TelmeVik.Myガイドラインボタン
    Friend WithEvents cmbアセスメント作成日 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb認定調査実施日 As System.Windows.Forms.ComboBox
    Friend WithEvents txt全体のまとめ As TelmeVik.TransTextbox
    Friend WithEvents btn印刷 As System.Windows.Forms.Button
    Friend WithEvents btn特記事項収集 As System.Windows.Forms.Button
    Friend WithEvents btn人の3面 As System.Windows.Forms.Button
    Friend WithEvents gb全体のまとめ As System.Windows.Forms.GroupBox
    Friend WithEvents gb人の３面 As System.Windows.Forms.GroupBox
    Friend WithEvents gb安全確保 As System.Windows.Forms.GroupBox
    Friend WithEvents gb権利擁護 As System.Windows.Forms.GroupBox
    Friend WithEvents PanelMain As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents chk現段階 As System.Windows.Forms.TextBox
    Friend WithEvents ttb社会環境的状況 As TelmeVik.TransTextbox
    Friend WithEvents ttb精神心理的状況 As TelmeVik.TransTextbox
    Friend WithEvents ttb身体機能的状況 As TelmeVik.TransTextbox
    Friend WithEvents btn保存 As System.Windows.Forms.Button
End Class
