<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class f維持管理_TOP画面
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
        Me.chk自動バージョンアップ確認する = New System.Windows.Forms.CheckBox()
        Me.btnFAX連絡票印刷 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.btnファーストケア解約手続き = New System.Windows.Forms.Button()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.btn体験版データクリア = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.btnホームページ = New System.Windows.Forms.Button()
        Me.btnリモートメンテナンス = New System.Windows.Forms.Button()
        Me.lbl初期インストール日時 = New System.Windows.Forms.Label()
        Me.lblバージョンや製品タイプ = New System.Windows.Forms.Label()
        Me.lblヘルプデスク有効期限 = New System.Windows.Forms.Label()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.GroupBox5.SuspendLayout()
        Me.SuspendLayout()
        '
        'chk自動バージョンアップ確認する
        '
        Me.chk自動バージョンアップ確認する.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk自動バージョンアップ確認する.AutoSize = True
        Me.chk自動バージョンアップ確認する.Location = New System.Drawing.Point(18, 84)
        Me.chk自動バージョンアップ確認する.Name = "chk自動バージョンアップ確認する"
        Me.chk自動バージョンアップ確認する.Size = New System.Drawing.Size(200, 18)
        Me.chk自動バージョンアップ確認する.TabIndex = 1
        Me.chk自動バージョンアップ確認する.Text = "起動時に新しいバージョンを確認する"
        Me.Controls.Add(Me.chk自動バージョンアップ確認する)
        '
        'btnFAX連絡票印刷
        '
        Me.btnFAX連絡票印刷.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnFAX連絡票印刷.Location = New System.Drawing.Point(228, 110)
        Me.btnFAX連絡票印刷.Name = "btnFAX連絡票印刷"
        Me.btnFAX連絡票印刷.Size = New System.Drawing.Size(160, 30)
        Me.btnFAX連絡票印刷.TabIndex = 2
        Me.btnFAX連絡票印刷.Text = "FAX連絡票印刷"
        Me.btnFAX連絡票印刷.UseVisualStyleBackColor = True
        Me.Controls.Add(Me.btnFAX連絡票印刷)
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button2.Location = New System.Drawing.Point(398, 110)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(160, 30)
        Me.Button2.TabIndex = 3
        Me.Button2.Text = "データ復旧"
        Me.Button2.UseVisualStyleBackColor = True
        Me.Controls.Add(Me.Button2)
        '
        'Button3
        '
        Me.Button3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button3.Location = New System.Drawing.Point(568, 110)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(160, 30)
        Me.Button3.TabIndex = 4
        Me.Button3.Text = "認証番号再設定"
        Me.Button3.UseVisualStyleBackColor = True
        Me.Controls.Add(Me.Button3)
        '
        'Button4
        '
        Me.Button4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button4.Location = New System.Drawing.Point(738, 110)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(160, 30)
        Me.Button4.TabIndex = 5
        Me.Button4.Text = "ログインユーザー設定"
        Me.Button4.UseVisualStyleBackColor = True
        Me.Controls.Add(Me.Button4)
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(18, 146)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(110, 15)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "FAX："
        Me.Controls.Add(Me.Label4)
        '
        'btnファーストケア解約手続き
        '
        Me.btnファーストケア解約手続き.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnファーストケア解約手続き.Location = New System.Drawing.Point(138, 146)
        Me.btnファーストケア解約手続き.Name = "btnファーストケア解約手続き"
        Me.btnファーストケア解約手続き.Size = New System.Drawing.Size(160, 30)
        Me.btnファーストケア解約手続き.TabIndex = 7
        Me.btnファーストケア解約手続き.Text = "解約手続き"
        Me.btnファーストケア解約手続き.UseVisualStyleBackColor = True
        Me.Controls.Add(Me.btnファーストケア解約手続き)
        '
        'GroupBox5
        '
        Me.GroupBox5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(308, 146)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(320, 54)
        Me.GroupBox5.TabIndex = 8
        Me.GroupBox5.Text = "リモートサポート"
        Me.Controls.Add(Me.GroupBox5)
        '
        'btnリモートメンテナンス
        '
        Me.btnリモートメンテナンス.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnリモートメンテナンス.Location = New System.Drawing.Point(8, 18)
        Me.btnリモートメンテナンス.Name = "btnリモートメンテナンス"
        Me.btnリモートメンテナンス.Size = New System.Drawing.Size(160, 30)
        Me.btnリモートメンテナンス.TabIndex = 9
        Me.btnリモートメンテナンス.Text = "リモートメンテナンス"
        Me.btnリモートメンテナンス.UseVisualStyleBackColor = True
        Me.GroupBox5.Controls.Add(Me.btnリモートメンテナンス)
        '
        'btn体験版データクリア
        '
        Me.btn体験版データクリア.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn体験版データクリア.Location = New System.Drawing.Point(638, 146)
        Me.btn体験版データクリア.Name = "btn体験版データクリア"
        Me.btn体験版データクリア.Size = New System.Drawing.Size(160, 30)
        Me.btn体験版データクリア.TabIndex = 10
        Me.btn体験版データクリア.Text = "体験版データクリア"
        Me.btn体験版データクリア.UseVisualStyleBackColor = True
        Me.Controls.Add(Me.btn体験版データクリア)
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button1.Location = New System.Drawing.Point(808, 146)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(160, 30)
        Me.Button1.TabIndex = 11
        Me.Button1.Text = "バックアップ"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Controls.Add(Me.Button1)
        '
        'btnホームページ
        '
        Me.btnホームページ.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnホームページ.Location = New System.Drawing.Point(18, 206)
        Me.btnホームページ.Name = "btnホームページ"
        Me.btnホームページ.Size = New System.Drawing.Size(160, 30)
        Me.btnホームページ.TabIndex = 12
        Me.btnホームページ.Text = "ホームページ"
        Me.btnホームページ.UseVisualStyleBackColor = True
        Me.Controls.Add(Me.btnホームページ)
        '
        'lbl初期インストール日時
        '
        Me.lbl初期インストール日時.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl初期インストール日時.AutoSize = True
        Me.lbl初期インストール日時.Location = New System.Drawing.Point(188, 206)
        Me.lbl初期インストール日時.Name = "lbl初期インストール日時"
        Me.lbl初期インストール日時.Size = New System.Drawing.Size(110, 15)
        Me.lbl初期インストール日時.TabIndex = 13
        Me.lbl初期インストール日時.Text = ""
        Me.Controls.Add(Me.lbl初期インストール日時)
        '
        'lblバージョンや製品タイプ
        '
        Me.lblバージョンや製品タイプ.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblバージョンや製品タイプ.AutoSize = True
        Me.lblバージョンや製品タイプ.Location = New System.Drawing.Point(348, 206)
        Me.lblバージョンや製品タイプ.Name = "lblバージョンや製品タイプ"
        Me.lblバージョンや製品タイプ.Size = New System.Drawing.Size(110, 15)
        Me.lblバージョンや製品タイプ.TabIndex = 14
        Me.lblバージョンや製品タイプ.Text = ""
        Me.Controls.Add(Me.lblバージョンや製品タイプ)
        '
        'lblヘルプデスク有効期限
        '
        Me.lblヘルプデスク有効期限.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblヘルプデスク有効期限.AutoSize = True
        Me.lblヘルプデスク有効期限.Location = New System.Drawing.Point(348, 224)
        Me.lblヘルプデスク有効期限.Name = "lblヘルプデスク有効期限"
        Me.lblヘルプデスク有効期限.Size = New System.Drawing.Size(110, 15)
        Me.lblヘルプデスク有効期限.TabIndex = 15
        Me.lblヘルプデスク有効期限.Text = ""
        Me.Controls.Add(Me.lblヘルプデスク有効期限)
        '
        'SaveFileDialog1
        '
        '
        'OpenFileDialog1
        '
        '
        'f維持管理_TOP画面
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1014, 664)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.ShowInTaskbar = False
        Me.Name = "f維持管理_TOP画面"
        Me.Text = "f維持管理_TOP画面"
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents chk自動バージョンアップ確認する As System.Windows.Forms.CheckBox
    Friend WithEvents btnFAX連絡票印刷 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btnファーストケア解約手続き As System.Windows.Forms.Button
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents btn体験版データクリア As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents btnホームページ As System.Windows.Forms.Button
    Friend WithEvents btnリモートメンテナンス As System.Windows.Forms.Button
    Friend WithEvents lbl初期インストール日時 As System.Windows.Forms.Label
    Friend WithEvents lblバージョンや製品タイプ As System.Windows.Forms.Label
    Friend WithEvents lblヘルプデスク有効期限 As System.Windows.Forms.Label
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
End Class
