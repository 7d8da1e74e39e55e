<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f維持管理_データクリア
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
        Me.btn初期化 = New System.Windows.Forms.Button()
        Me.chkパスワード表示 = New System.Windows.Forms.CheckBox()
        Me.btnキャンセル = New System.Windows.Forms.Button()
        Me.lblMsg = New System.Windows.Forms.Label()
        Me.PasswordTextBox = New System.Windows.Forms.TextBox()
        Me.PanelUser = New System.Windows.Forms.Panel()
        Me.lbl注釈 = New System.Windows.Forms.Label()
        Me.pbar進行状況 = New System.Windows.Forms.ProgressBar()
        Me.lbl見出し_1 = New System.Windows.Forms.Label()
        Me.PanelUser.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn初期化
        '
        Me.btn初期化.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn初期化.Location = New System.Drawing.Point(12, 12)
        Me.btn初期化.Name = "btn初期化"
        Me.btn初期化.Size = New System.Drawing.Size(110, 24)
        Me.btn初期化.TabIndex = 1
        Me.btn初期化.Text = "初期化"
        Me.btn初期化.UseVisualStyleBackColor = True
        Me.Controls.Add(Me.btn初期化)
        '
        'btnキャンセル
        '
        Me.btnキャンセル.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnキャンセル.Location = New System.Drawing.Point(132, 12)
        Me.btnキャンセル.Name = "btnキャンセル"
        Me.btnキャンセル.Size = New System.Drawing.Size(110, 24)
        Me.btnキャンセル.TabIndex = 2
        Me.btnキャンセル.Text = "キャンセル"
        Me.btnキャンセル.UseVisualStyleBackColor = True
        Me.Controls.Add(Me.btnキャンセル)
        '
        'lblMsg
        '
        Me.lblMsg.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMsg.AutoSize = True
        Me.lblMsg.Location = New System.Drawing.Point(12, 42)
        Me.lblMsg.Name = "lblMsg"
        Me.lblMsg.Size = New System.Drawing.Size(400, 15)
        Me.lblMsg.TabIndex = 3
        Me.lblMsg.Text = ""
        Me.Controls.Add(Me.lblMsg)
        '
        'PanelUser
        '
        Me.PanelUser.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.PanelUser.Location = New System.Drawing.Point(12, 63)
        Me.PanelUser.Name = "PanelUser"
        Me.PanelUser.Size = New System.Drawing.Size(292, 53)
        Me.PanelUser.TabIndex = 4
        Me.Controls.Add(Me.PanelUser)
        '
        'chkパスワード表示
        '
        Me.chkパスワード表示.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chkパスワード表示.AutoSize = True
        Me.chkパスワード表示.Location = New System.Drawing.Point(8, 4)
        Me.chkパスワード表示.Name = "chkパスワード表示"
        Me.chkパスワード表示.Size = New System.Drawing.Size(200, 18)
        Me.chkパスワード表示.TabIndex = 5
        Me.chkパスワード表示.Text = "パスワードを表示"
        Me.PanelUser.Controls.Add(Me.chkパスワード表示)
        '
        'lbl見出し_1
        '
        Me.lbl見出し_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl見出し_1.AutoSize = True
        Me.lbl見出し_1.Location = New System.Drawing.Point(8, 31)
        Me.lbl見出し_1.Name = "lbl見出し_1"
        Me.lbl見出し_1.Size = New System.Drawing.Size(66, 15)
        Me.lbl見出し_1.TabIndex = 6
        Me.lbl見出し_1.Text = "パスワード"
        Me.PanelUser.Controls.Add(Me.lbl見出し_1)
        '
        'PasswordTextBox
        '
        Me.PasswordTextBox.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.PasswordTextBox.Location = New System.Drawing.Point(74, 28)
        Me.PasswordTextBox.Name = "PasswordTextBox"
        Me.PasswordTextBox.Size = New System.Drawing.Size(200, 19)
        Me.PasswordTextBox.TabIndex = 7
        Me.PanelUser.Controls.Add(Me.PasswordTextBox)
        '
        'lbl注釈
        '
        Me.lbl注釈.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl注釈.AutoSize = True
        Me.lbl注釈.Location = New System.Drawing.Point(12, 122)
        Me.lbl注釈.Name = "lbl注釈"
        Me.lbl注釈.Size = New System.Drawing.Size(400, 15)
        Me.lbl注釈.TabIndex = 8
        Me.lbl注釈.Text = "ログインパスワードを入力してください"
        Me.Controls.Add(Me.lbl注釈)
        '
        'pbar進行状況
        '
        Me.pbar進行状況.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.pbar進行状況.Location = New System.Drawing.Point(12, 143)
        Me.pbar進行状況.Name = "pbar進行状況"
        Me.pbar進行状況.Size = New System.Drawing.Size(400, 18)
        Me.pbar進行状況.TabIndex = 9
        Me.Controls.Add(Me.pbar進行状況)
        '
        'f維持管理_データクリア
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(440, 230)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Name = "f維持管理_データクリア"
        Me.Text = "データの初期化"
        Me.PanelUser.ResumeLayout(False)
        Me.PanelUser.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents btn初期化 As System.Windows.Forms.Button
    Friend WithEvents chkパスワード表示 As System.Windows.Forms.CheckBox
    Friend WithEvents btnキャンセル As System.Windows.Forms.Button
    Friend WithEvents lblMsg As System.Windows.Forms.Label
    Friend WithEvents PasswordTextBox As System.Windows.Forms.TextBox
    Friend WithEvents PanelUser As System.Windows.Forms.Panel
    Friend WithEvents lbl注釈 As System.Windows.Forms.Label
    Friend WithEvents pbar進行状況 As System.Windows.Forms.ProgressBar
    Friend WithEvents lbl見出し_1 As System.Windows.Forms.Label
End Class
