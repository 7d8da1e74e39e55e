<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f登録_保険者画面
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
        Me.txt保険者名 = New System.Windows.Forms.TextBox()
        Me.btn県別に登録 = New System.Windows.Forms.Button()
        Me.txt保険者番号 = New TelmeVik.MyNumeric()
        Me.txtふりがな = New System.Windows.Forms.TextBox()
        Me.lbl名称ふりがな = New System.Windows.Forms.Label()
        Me.lbl名称 = New System.Windows.Forms.Label()
        Me.lst利用者一覧 = New TelmeVik.MyGradSelectList()
        Me.btn新規作成 = New System.Windows.Forms.Button()
        Me.btn保存 = New System.Windows.Forms.Button()
        Me.btn削除 = New System.Windows.Forms.Button()
        Me.lbl見出し_1 = New System.Windows.Forms.Label()
        Me.lbl見出し_2 = New System.Windows.Forms.Label()
        Me.lbl見出し_3 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'btn新規作成
        '
        Me.btn新規作成.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn新規作成.Location = New System.Drawing.Point(760, 45)
        Me.btn新規作成.Name = "btn新規作成"
        Me.btn新規作成.Size = New System.Drawing.Size(74, 22)
        Me.btn新規作成.TabIndex = 1
        Me.btn新規作成.Tag = "新規"
        Me.btn新規作成.Text = "新規"
        Me.btn新規作成.UseVisualStyleBackColor = True
        Me.Controls.Add(Me.btn新規作成)
        '
        'btn保存
        '
        Me.btn保存.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn保存.Location = New System.Drawing.Point(840, 45)
        Me.btn保存.Name = "btn保存"
        Me.btn保存.Size = New System.Drawing.Size(74, 22)
        Me.btn保存.TabIndex = 2
        Me.btn保存.Tag = "保存"
        Me.btn保存.Text = "保存"
        Me.btn保存.UseVisualStyleBackColor = True
        Me.Controls.Add(Me.btn保存)
        '
        'btn削除
        '
        Me.btn削除.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn削除.Location = New System.Drawing.Point(920, 45)
        Me.btn削除.Name = "btn削除"
        Me.btn削除.Size = New System.Drawing.Size(74, 22)
        Me.btn削除.TabIndex = 3
        Me.btn削除.Tag = "削除"
        Me.btn削除.Text = "削除"
        Me.btn削除.UseVisualStyleBackColor = True
        Me.Controls.Add(Me.btn削除)
        '
        'lst利用者一覧
        '
        Me.lst利用者一覧.Location = New System.Drawing.Point(18, 110)
        Me.lst利用者一覧.Name = "lst利用者一覧"
        Me.lst利用者一覧.Size = New System.Drawing.Size(290, 400)
        Me.lst利用者一覧.TabIndex = 4
        Me.Controls.Add(Me.lst利用者一覧)
        '
        'lbl見出し_1
        '
        Me.lbl見出し_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl見出し_1.AutoSize = True
        Me.lbl見出し_1.Location = New System.Drawing.Point(323, 113)
        Me.lbl見出し_1.Name = "lbl見出し_1"
        Me.lbl見出し_1.Size = New System.Drawing.Size(54, 15)
        Me.lbl見出し_1.TabIndex = 5
        Me.lbl見出し_1.Text = "保険者名"
        Me.Controls.Add(Me.lbl見出し_1)
        '
        'txt保険者名
        '
        Me.txt保険者名.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt保険者名.Location = New System.Drawing.Point(377, 110)
        Me.txt保険者名.Name = "txt保険者名"
        Me.txt保険者名.Size = New System.Drawing.Size(200, 19)
        Me.txt保険者名.TabIndex = 6
        Me.txt保険者名.Tag = "保険者名,varchar,255"
        Me.Controls.Add(Me.txt保険者名)
        '
        'btn県別に登録
        '
        Me.btn県別に登録.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn県別に登録.Location = New System.Drawing.Point(587, 110)
        Me.btn県別に登録.Name = "btn県別に登録"
        Me.btn県別に登録.Size = New System.Drawing.Size(110, 24)
        Me.btn県別に登録.TabIndex = 7
        Me.btn県別に登録.Text = "県別に登録"
        Me.btn県別に登録.UseVisualStyleBackColor = True
        Me.Controls.Add(Me.btn県別に登録)
        '
        'lbl見出し_2
        '
        Me.lbl見出し_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl見出し_2.AutoSize = True
        Me.lbl見出し_2.Location = New System.Drawing.Point(707, 113)
        Me.lbl見出し_2.Name = "lbl見出し_2"
        Me.lbl見出し_2.Size = New System.Drawing.Size(66, 15)
        Me.lbl見出し_2.TabIndex = 8
        Me.lbl見出し_2.Text = "保険者番号"
        Me.Controls.Add(Me.lbl見出し_2)
        '
        'txt保険者番号
        '
        Me.txt保険者番号.Location = New System.Drawing.Point(773, 110)
        Me.txt保険者番号.Name = "txt保険者番号"
        Me.txt保険者番号.Size = New System.Drawing.Size(80, 19)
        Me.txt保険者番号.TabIndex = 9
        Me.txt保険者番号.Tag = "保険者番号,varchar,255"
        Me.Controls.Add(Me.txt保険者番号)
        '
        'lbl見出し_3
        '
        Me.lbl見出し_3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl見出し_3.AutoSize = True
        Me.lbl見出し_3.Location = New System.Drawing.Point(323, 143)
        Me.lbl見出し_3.Name = "lbl見出し_3"
        Me.lbl見出し_3.Size = New System.Drawing.Size(114, 15)
        Me.lbl見出し_3.TabIndex = 10
        Me.lbl見出し_3.Text = "保険者名_フリガナ"
        Me.Controls.Add(Me.lbl見出し_3)
        '
        'txtふりがな
        '
        Me.txtふりがな.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtふりがな.Location = New System.Drawing.Point(437, 140)
        Me.txtふりがな.Name = "txtふりがな"
        Me.txtふりがな.Size = New System.Drawing.Size(200, 19)
        Me.txtふりがな.TabIndex = 11
        Me.txtふりがな.Tag = "保険者名_フリガナ,varchar,255"
        Me.Controls.Add(Me.txtふりがな)
        '
        'lbl名称ふりがな
        '
        Me.lbl名称ふりがな.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl名称ふりがな.AutoSize = True
        Me.lbl名称ふりがな.Location = New System.Drawing.Point(647, 140)
        Me.lbl名称ふりがな.Name = "lbl名称ふりがな"
        Me.lbl名称ふりがな.Size = New System.Drawing.Size(110, 15)
        Me.lbl名称ふりがな.TabIndex = 12
        Me.lbl名称ふりがな.Text = ""
        Me.Controls.Add(Me.lbl名称ふりがな)
        '
        'lbl名称
        '
        Me.lbl名称.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl名称.AutoSize = True
        Me.lbl名称.Location = New System.Drawing.Point(767, 140)
        Me.lbl名称.Name = "lbl名称"
        Me.lbl名称.Size = New System.Drawing.Size(110, 15)
        Me.lbl名称.TabIndex = 13
        Me.lbl名称.Text = ""
        Me.Controls.Add(Me.lbl名称)
        '
        'f登録_保険者画面
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1014, 664)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.ShowInTaskbar = False
        Me.Name = "f登録_保険者画面"
        Me.Text = "f登録_保険者画面"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents txt保険者名 As System.Windows.Forms.TextBox
    Friend WithEvents btn県別に登録 As System.Windows.Forms.Button
    Friend WithEvents txt保険者番号 As TelmeVik.MyNumeric
    Friend WithEvents txtふりがな As System.Windows.Forms.TextBox
    Friend WithEvents lbl名称ふりがな As System.Windows.Forms.Label
    Friend WithEvents lbl名称 As System.Windows.Forms.Label
    Friend WithEvents lst利用者一覧 As TelmeVik.MyGradSelectList
    Friend WithEvents btn新規作成 As System.Windows.Forms.Button
    Friend WithEvents btn保存 As System.Windows.Forms.Button
    Friend WithEvents btn削除 As System.Windows.Forms.Button
    Friend WithEvents lbl見出し_1 As System.Windows.Forms.Label
    Friend WithEvents lbl見出し_2 As System.Windows.Forms.Label
    Friend WithEvents lbl見出し_3 As System.Windows.Forms.Label
End Class
