<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fケア記録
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
        Me.pnl表示部_内 = New System.Windows.Forms.Panel()
        Me.My利用者パネル1 = New TelmeVik.My利用者パネル()
        Me.lbl表示件数 = New System.Windows.Forms.Label()
        Me.LinkLbl記録日時 = New System.Windows.Forms.LinkLabel()
        Me.pnl表示部_外 = New System.Windows.Forms.Panel()
        Me.picソート = New System.Windows.Forms.PictureBox()
        Me.btn外出外泊 = New System.Windows.Forms.Button()
        Me.Pnl登録ボタン = New System.Windows.Forms.Panel()
        Me.btnクリア = New System.Windows.Forms.Button()
        Me.btn検索条件設定 = New System.Windows.Forms.Button()
        Me.btn印刷 = New System.Windows.Forms.Button()
        Me.btn経過記録 = New System.Windows.Forms.Button()
        Me.btn食事水分 = New System.Windows.Forms.Button()
        Me.btn排泄 = New System.Windows.Forms.Button()
        Me.btnバイタル = New System.Windows.Forms.Button()
        Me.btn入浴 = New System.Windows.Forms.Button()
        Me.LinkLblページ遷移1 = New System.Windows.Forms.LinkLabel()
        Me.LinkLblページ遷移2 = New System.Windows.Forms.LinkLabel()
        Me.LinkLblページ遷移3 = New System.Windows.Forms.LinkLabel()
        Me.LinkLblページ遷移4 = New System.Windows.Forms.LinkLabel()
        Me.LinkLblページ遷移5 = New System.Windows.Forms.LinkLabel()
        Me.LinkLbl前へ = New System.Windows.Forms.LinkLabel()
        Me.LinkLbl次へ = New System.Windows.Forms.LinkLabel()
        Me.LinkLbl最初へ = New System.Windows.Forms.LinkLabel()
        Me.LinkLbl最後へ = New System.Windows.Forms.LinkLabel()
        Me.pnl表示部_内.SuspendLayout()
        Me.pnl表示部_外.SuspendLayout()
        Me.Pnl登録ボタン.SuspendLayout()
        Me.SuspendLayout()
        '
        'My利用者パネル1
        '
        Me.Controls.Add(Me.My利用者パネル1)
        Me.My利用者パネル1.Location = New System.Drawing.Point(18, 45)
        Me.My利用者パネル1.Name = "My利用者パネル1"
        Me.My利用者パネル1.Size = New System.Drawing.Size(712, 56)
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
        'pnl表示部_内
        '
        Me.pnl表示部_外.Controls.Add(Me.pnl表示部_内)
        '
        'lbl表示件数
        '
        Me.Controls.Add(Me.lbl表示件数)
        Me.lbl表示件数.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl表示件数.AutoSize = True
        Me.lbl表示件数.Location = New System.Drawing.Point(18, 140)
        Me.lbl表示件数.Name = "lbl表示件数"
        Me.lbl表示件数.Size = New System.Drawing.Size(120, 12)
        Me.lbl表示件数.Text = "表示件数"
        '
        'LinkLbl記録日時
        '
        Me.Controls.Add(Me.LinkLbl記録日時)
        Me.LinkLbl記録日時.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LinkLbl記録日時.AutoSize = True
        Me.LinkLbl記録日時.Location = New System.Drawing.Point(260, 140)
        Me.LinkLbl記録日時.Name = "LinkLbl記録日時"
        Me.LinkLbl記録日時.Size = New System.Drawing.Size(150, 20)
        Me.LinkLbl記録日時.Text = "記録日時"
        Me.pnl表示部_内.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.pnl表示部_内.Location = New System.Drawing.Point(0, 0)
        Me.pnl表示部_内.Name = "pnl表示部_内"
        Me.pnl表示部_内.Size = New System.Drawing.Size(945, 1500)
        '
        'pnl表示部_外
        '
        Me.Controls.Add(Me.pnl表示部_外)
        '
        'picソート
        '
        Me.Controls.Add(Me.picソート)
        Me.picソート.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.picソート.Location = New System.Drawing.Point(330, 140)
        Me.picソート.Name = "picソート"
        Me.picソート.Size = New System.Drawing.Size(16, 16)
        '
        'btn外出外泊
        '
        Me.Controls.Add(Me.btn外出外泊)
        Me.btn外出外泊.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn外出外泊.Location = New System.Drawing.Point(760, 47)
        Me.btn外出外泊.Name = "btn外出外泊"
        Me.btn外出外泊.Size = New System.Drawing.Size(90, 22)
        Me.btn外出外泊.Text = "外出外泊"
        Me.pnl表示部_外.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.pnl表示部_外.Location = New System.Drawing.Point(10, 160)
        Me.pnl表示部_外.Name = "pnl表示部_外"
        Me.pnl表示部_外.AutoScroll = True
        Me.pnl表示部_外.Size = New System.Drawing.Size(990, 380)
        '
        'Pnl登録ボタン
        '
        Me.Controls.Add(Me.Pnl登録ボタン)
        '
        'btnクリア
        '
        Me.Pnl登録ボタン.Controls.Add(Me.btnクリア)
        Me.btnクリア.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnクリア.Location = New System.Drawing.Point(8, 4)
        Me.btnクリア.Name = "btnクリア"
        Me.btnクリア.Size = New System.Drawing.Size(90, 22)
        Me.btnクリア.Text = "クリア"
        '
        'btn検索条件設定
        '
        Me.Pnl登録ボタン.Controls.Add(Me.btn検索条件設定)
        Me.btn検索条件設定.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn検索条件設定.Location = New System.Drawing.Point(106, 4)
        Me.btn検索条件設定.Name = "btn検索条件設定"
        Me.btn検索条件設定.Size = New System.Drawing.Size(90, 22)
        Me.btn検索条件設定.Text = "検索条件設定"
        '
        'btn経過記録
        '
        Me.Pnl登録ボタン.Controls.Add(Me.btn経過記録)
        Me.btn経過記録.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn経過記録.Location = New System.Drawing.Point(204, 4)
        Me.btn経過記録.Name = "btn経過記録"
        Me.btn経過記録.Size = New System.Drawing.Size(90, 22)
        Me.btn経過記録.Text = "経過記録"
        '
        'btn食事水分
        '
        Me.Pnl登録ボタン.Controls.Add(Me.btn食事水分)
        Me.btn食事水分.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn食事水分.Location = New System.Drawing.Point(302, 4)
        Me.btn食事水分.Name = "btn食事水分"
        Me.btn食事水分.Size = New System.Drawing.Size(90, 22)
        Me.btn食事水分.Text = "食事水分"
        '
        'btn排泄
        '
        Me.Pnl登録ボタン.Controls.Add(Me.btn排泄)
        Me.btn排泄.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn排泄.Location = New System.Drawing.Point(400, 4)
        Me.btn排泄.Name = "btn排泄"
        Me.btn排泄.Size = New System.Drawing.Size(90, 22)
        Me.btn排泄.Text = "排泄"
        '
        'btnバイタル
        '
        Me.Pnl登録ボタン.Controls.Add(Me.btnバイタル)
        Me.btnバイタル.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnバイタル.Location = New System.Drawing.Point(498, 4)
        Me.btnバイタル.Name = "btnバイタル"
        Me.btnバイタル.Size = New System.Drawing.Size(90, 22)
        Me.btnバイタル.Text = "バイタル"
        '
        'btn入浴
        '
        Me.Pnl登録ボタン.Controls.Add(Me.btn入浴)
        Me.btn入浴.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn入浴.Location = New System.Drawing.Point(596, 4)
        Me.btn入浴.Name = "btn入浴"
        Me.btn入浴.Size = New System.Drawing.Size(90, 22)
        Me.btn入浴.Text = "入浴"
        '
        'LinkLblページ遷移1
        '
        Me.Pnl登録ボタン.Controls.Add(Me.LinkLblページ遷移1)
        Me.LinkLblページ遷移1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LinkLblページ遷移1.AutoSize = True
        Me.LinkLblページ遷移1.Location = New System.Drawing.Point(188, 40)
        Me.LinkLblページ遷移1.Name = "LinkLblページ遷移1"
        Me.LinkLblページ遷移1.Size = New System.Drawing.Size(84, 16)
        Me.LinkLblページ遷移1.Text = "LinkLblページ遷移1"
        '
        'LinkLblページ遷移2
        '
        Me.Pnl登録ボタン.Controls.Add(Me.LinkLblページ遷移2)
        Me.LinkLblページ遷移2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LinkLblページ遷移2.AutoSize = True
        Me.LinkLblページ遷移2.Location = New System.Drawing.Point(278, 40)
        Me.LinkLblページ遷移2.Name = "LinkLblページ遷移2"
        Me.LinkLblページ遷移2.Size = New System.Drawing.Size(84, 16)
        Me.LinkLblページ遷移2.Text = "LinkLblページ遷移2"
        '
        'LinkLblページ遷移3
        '
        Me.Pnl登録ボタン.Controls.Add(Me.LinkLblページ遷移3)
        Me.LinkLblページ遷移3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LinkLblページ遷移3.AutoSize = True
        Me.LinkLblページ遷移3.Location = New System.Drawing.Point(368, 40)
        Me.LinkLblページ遷移3.Name = "LinkLblページ遷移3"
        Me.LinkLblページ遷移3.Size = New System.Drawing.Size(84, 16)
        Me.LinkLblページ遷移3.Text = "LinkLblページ遷移3"
        '
        'LinkLblページ遷移4
        '
        Me.Pnl登録ボタン.Controls.Add(Me.LinkLblページ遷移4)
        Me.LinkLblページ遷移4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LinkLblページ遷移4.AutoSize = True
        Me.LinkLblページ遷移4.Location = New System.Drawing.Point(458, 40)
        Me.LinkLblページ遷移4.Name = "LinkLblページ遷移4"
        Me.LinkLblページ遷移4.Size = New System.Drawing.Size(84, 16)
        Me.LinkLblページ遷移4.Text = "LinkLblページ遷移4"
        '
        'LinkLblページ遷移5
        '
        Me.Pnl登録ボタン.Controls.Add(Me.LinkLblページ遷移5)
        Me.LinkLblページ遷移5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LinkLblページ遷移5.AutoSize = True
        Me.LinkLblページ遷移5.Location = New System.Drawing.Point(548, 40)
        Me.LinkLblページ遷移5.Name = "LinkLblページ遷移5"
        Me.LinkLblページ遷移5.Size = New System.Drawing.Size(84, 16)
        Me.LinkLblページ遷移5.Text = "LinkLblページ遷移5"
        '
        'LinkLbl前へ
        '
        Me.Pnl登録ボタン.Controls.Add(Me.LinkLbl前へ)
        Me.LinkLbl前へ.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LinkLbl前へ.AutoSize = True
        Me.LinkLbl前へ.Location = New System.Drawing.Point(98, 40)
        Me.LinkLbl前へ.Name = "LinkLbl前へ"
        Me.LinkLbl前へ.Size = New System.Drawing.Size(84, 16)
        Me.LinkLbl前へ.Text = "< 前へ"
        '
        'LinkLbl次へ
        '
        Me.Pnl登録ボタン.Controls.Add(Me.LinkLbl次へ)
        Me.LinkLbl次へ.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LinkLbl次へ.AutoSize = True
        Me.LinkLbl次へ.Location = New System.Drawing.Point(638, 40)
        Me.LinkLbl次へ.Name = "LinkLbl次へ"
        Me.LinkLbl次へ.Size = New System.Drawing.Size(84, 16)
        Me.LinkLbl次へ.Text = "次へ >"
        '
        'LinkLbl最初へ
        '
        Me.Pnl登録ボタン.Controls.Add(Me.LinkLbl最初へ)
        Me.LinkLbl最初へ.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LinkLbl最初へ.AutoSize = True
        Me.LinkLbl最初へ.Location = New System.Drawing.Point(8, 40)
        Me.LinkLbl最初へ.Name = "LinkLbl最初へ"
        Me.LinkLbl最初へ.Size = New System.Drawing.Size(84, 16)
        Me.LinkLbl最初へ.Text = "<< 最初へ"
        '
        'LinkLbl最後へ
        '
        Me.Pnl登録ボタン.Controls.Add(Me.LinkLbl最後へ)
        Me.LinkLbl最後へ.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LinkLbl最後へ.AutoSize = True
        Me.LinkLbl最後へ.Location = New System.Drawing.Point(728, 40)
        Me.LinkLbl最後へ.Name = "LinkLbl最後へ"
        Me.LinkLbl最後へ.Size = New System.Drawing.Size(84, 16)
        Me.LinkLbl最後へ.Text = "最後へ >>"
        Me.Pnl登録ボタン.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Pnl登録ボタン.Location = New System.Drawing.Point(10, 546)
        Me.Pnl登録ボタン.Name = "Pnl登録ボタン"
        Me.Pnl登録ボタン.Size = New System.Drawing.Size(990, 110)
        Me.pnl表示部_内.ResumeLayout(False)
        Me.pnl表示部_内.PerformLayout()
        Me.pnl表示部_外.ResumeLayout(False)
        Me.pnl表示部_外.PerformLayout()
        Me.Pnl登録ボタン.ResumeLayout(False)
        Me.Pnl登録ボタン.PerformLayout()
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1014, 664)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "fケア記録"
        Me.Text = "fケア記録"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents pnl表示部_内 As System.Windows.Forms.Panel
    Friend WithEvents My利用者パネル1 As TelmeVik.My利用者パネル
    Friend WithEvents lbl表示件数 As System.Windows.Forms.Label
    Friend WithEvents LinkLbl記録日時 As System.Windows.Forms.LinkLabel
    Friend WithEvents pnl表示部_外 As System.Windows.Forms.Panel
    Friend WithEvents picソート As System.Windows.Forms.PictureBox
    Friend WithEvents btn外出外泊 As System.Windows.Forms.Button
    Friend WithEvents Pnl登録ボタン As System.Windows.Forms.Panel
    Friend WithEvents btnクリア As System.Windows.Forms.Button
    Friend WithEvents btn検索条件設定 As System.Windows.Forms.Button
    Friend WithEvents btn印刷 As System.Windows.Forms.Button
    Friend WithEvents btn経過記録 As System.Windows.Forms.Button
    Friend WithEvents btn食事水分 As System.Windows.Forms.Button
    Friend WithEvents btn排泄 As System.Windows.Forms.Button
    Friend WithEvents btnバイタル As System.Windows.Forms.Button
    Friend WithEvents btn入浴 As System.Windows.Forms.Button
    Friend WithEvents LinkLblページ遷移1 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLblページ遷移2 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLblページ遷移3 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLblページ遷移4 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLblページ遷移5 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLbl前へ As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLbl次へ As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLbl最初へ As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLbl最後へ As System.Windows.Forms.LinkLabel
End Class
