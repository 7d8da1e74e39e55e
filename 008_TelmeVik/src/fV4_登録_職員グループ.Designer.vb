<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fV4_登録_職員グループ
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
        Me.Label26 = New System.Windows.Forms.Label()
        Me.lst職員グループ情報 = New TelmeVik.MyGradSelectList()
        Me.My登録情報_その他情報PageButton1 = New TelmeVik.My登録情報_その他情報PageButton()
        Me.btn職員_削除 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.lst登録職員 = New TelmeVik.MyGradSelectList()
        Me.btn職員_全削除 = New System.Windows.Forms.Button()
        Me.MySelectYomi1 = New TelmeVik.MySelectYomi()
        Me.lbl登録グループ件数 = New System.Windows.Forms.Label()
        Me.txt商品名 = New System.Windows.Forms.TextBox()
        Me.lbl登録者数 = New System.Windows.Forms.Label()
        Me.btn新規作成 = New System.Windows.Forms.Button()
        Me.btn保存 = New System.Windows.Forms.Button()
        Me.btn削除 = New System.Windows.Forms.Button()
        Me.pnl_lst職員グループ情報 = New System.Windows.Forms.Panel()
        Me.grp職員グループ情報一覧 = New System.Windows.Forms.GroupBox()
        Me.lbl見出し_1 = New System.Windows.Forms.Label()
        Me.pnl_lst職員グループ情報.SuspendLayout()
        Me.SuspendLayout()
        '
        'My登録情報_その他情報PageButton1
        '
        Me.My登録情報_その他情報PageButton1.Location = New System.Drawing.Point(18, 45)
        Me.My登録情報_その他情報PageButton1.Name = "My登録情報_その他情報PageButton1"
        Me.My登録情報_その他情報PageButton1.Size = New System.Drawing.Size(700, 40)
        Me.My登録情報_その他情報PageButton1.TabIndex = 1
        Me.Controls.Add(Me.My登録情報_その他情報PageButton1)
        '
        'btn新規作成
        '
        Me.btn新規作成.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn新規作成.Location = New System.Drawing.Point(760, 45)
        Me.btn新規作成.Name = "btn新規作成"
        Me.btn新規作成.Size = New System.Drawing.Size(74, 22)
        Me.btn新規作成.TabIndex = 2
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
        Me.btn保存.TabIndex = 3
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
        Me.btn削除.TabIndex = 4
        Me.btn削除.Tag = "削除"
        Me.btn削除.Text = "削除"
        Me.btn削除.UseVisualStyleBackColor = True
        Me.Controls.Add(Me.btn削除)
        '
        'lst登録職員
        '
        Me.lst登録職員.Location = New System.Drawing.Point(18, 110)
        Me.lst登録職員.Name = "lst登録職員"
        Me.lst登録職員.Size = New System.Drawing.Size(290, 260)
        Me.lst登録職員.TabIndex = 5
        Me.Controls.Add(Me.lst登録職員)
        '
        'pnl_lst職員グループ情報
        '
        Me.pnl_lst職員グループ情報.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.pnl_lst職員グループ情報.Location = New System.Drawing.Point(4, 16)
        Me.pnl_lst職員グループ情報.Name = "pnl_lst職員グループ情報"
        Me.pnl_lst職員グループ情報.Size = New System.Drawing.Size(290, 122)
        Me.pnl_lst職員グループ情報.TabIndex = 6
        Me.grp職員グループ情報一覧.Controls.Add(Me.pnl_lst職員グループ情報)
        '
        'grp職員グループ情報一覧 (the list's frame, disabled while no group exists)
        '
        Me.grp職員グループ情報一覧.Location = New System.Drawing.Point(14, 372)
        Me.grp職員グループ情報一覧.Name = "grp職員グループ情報一覧"
        Me.grp職員グループ情報一覧.Size = New System.Drawing.Size(298, 142)
        Me.grp職員グループ情報一覧.Text = "職員グループ情報一覧"
        Me.Controls.Add(Me.grp職員グループ情報一覧)
        '
        'lst職員グループ情報
        '
        Me.lst職員グループ情報.Location = New System.Drawing.Point(0, 0)
        Me.lst職員グループ情報.Name = "lst職員グループ情報"
        Me.lst職員グループ情報.Size = New System.Drawing.Size(290, 125)
        Me.lst職員グループ情報.TabIndex = 7
        Me.lst職員グループ情報.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnl_lst職員グループ情報.Controls.Add(Me.lst職員グループ情報)
        '
        'Label26
        '
        Me.Label26.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(323, 110)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(110, 15)
        Me.Label26.TabIndex = 8
        Me.Label26.Text = "職種／氏名"
        Me.Controls.Add(Me.Label26)
        '
        'btn職員_削除
        '
        Me.btn職員_削除.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn職員_削除.Location = New System.Drawing.Point(443, 110)
        Me.btn職員_削除.Name = "btn職員_削除"
        Me.btn職員_削除.Size = New System.Drawing.Size(110, 24)
        Me.btn職員_削除.TabIndex = 9
        Me.btn職員_削除.Text = "削除"
        Me.btn職員_削除.UseVisualStyleBackColor = True
        Me.Controls.Add(Me.btn職員_削除)
        '
        'Button3
        '
        Me.Button3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button3.Location = New System.Drawing.Point(563, 110)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(110, 24)
        Me.Button3.TabIndex = 10
        Me.Button3.Text = "職員追加"
        Me.Button3.UseVisualStyleBackColor = True
        Me.Controls.Add(Me.Button3)
        '
        'btn職員_全削除
        '
        Me.btn職員_全削除.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn職員_全削除.Location = New System.Drawing.Point(683, 110)
        Me.btn職員_全削除.Name = "btn職員_全削除"
        Me.btn職員_全削除.Size = New System.Drawing.Size(110, 24)
        Me.btn職員_全削除.TabIndex = 11
        Me.btn職員_全削除.Text = "全削除"
        Me.btn職員_全削除.UseVisualStyleBackColor = True
        Me.Controls.Add(Me.btn職員_全削除)
        '
        'MySelectYomi1
        '
        Me.MySelectYomi1.Location = New System.Drawing.Point(803, 110)
        Me.MySelectYomi1.Name = "MySelectYomi1"
        Me.MySelectYomi1.Size = New System.Drawing.Size(150, 20)
        Me.MySelectYomi1.TabIndex = 12
        Me.Controls.Add(Me.MySelectYomi1)
        '
        'lbl登録グループ件数
        '
        Me.lbl登録グループ件数.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl登録グループ件数.AutoSize = True
        Me.lbl登録グループ件数.Location = New System.Drawing.Point(323, 140)
        Me.lbl登録グループ件数.Name = "lbl登録グループ件数"
        Me.lbl登録グループ件数.Size = New System.Drawing.Size(110, 15)
        Me.lbl登録グループ件数.TabIndex = 13
        Me.lbl登録グループ件数.Text = ""
        Me.Controls.Add(Me.lbl登録グループ件数)
        '
        'lbl見出し_1
        '
        Me.lbl見出し_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl見出し_1.AutoSize = True
        Me.lbl見出し_1.Location = New System.Drawing.Point(443, 143)
        Me.lbl見出し_1.Name = "lbl見出し_1"
        Me.lbl見出し_1.Size = New System.Drawing.Size(66, 15)
        Me.lbl見出し_1.TabIndex = 14
        Me.lbl見出し_1.Text = "グループ名"
        Me.Controls.Add(Me.lbl見出し_1)
        '
        'txt商品名
        '
        Me.txt商品名.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt商品名.Location = New System.Drawing.Point(509, 140)
        Me.txt商品名.Name = "txt商品名"
        Me.txt商品名.Size = New System.Drawing.Size(200, 19)
        Me.txt商品名.TabIndex = 15
        Me.txt商品名.Tag = "グループ名,varchar,255"
        Me.Controls.Add(Me.txt商品名)
        '
        'lbl登録者数
        '
        Me.lbl登録者数.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl登録者数.AutoSize = True
        Me.lbl登録者数.Location = New System.Drawing.Point(719, 140)
        Me.lbl登録者数.Name = "lbl登録者数"
        Me.lbl登録者数.Size = New System.Drawing.Size(110, 15)
        Me.lbl登録者数.TabIndex = 16
        Me.lbl登録者数.Text = ""
        Me.Controls.Add(Me.lbl登録者数)
        '
        'fV4_登録_職員グループ
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1014, 664)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.ShowInTaskbar = False
        Me.Name = "fV4_登録_職員グループ"
        Me.Text = "fV4_登録_職員グループ"
        Me.pnl_lst職員グループ情報.ResumeLayout(False)
        Me.pnl_lst職員グループ情報.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents lst職員グループ情報 As TelmeVik.MyGradSelectList
    Friend WithEvents My登録情報_その他情報PageButton1 As TelmeVik.My登録情報_その他情報PageButton
    Friend WithEvents btn職員_削除 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents lst登録職員 As TelmeVik.MyGradSelectList
    Friend WithEvents btn職員_全削除 As System.Windows.Forms.Button
    Friend WithEvents MySelectYomi1 As TelmeVik.MySelectYomi
    Friend WithEvents lbl登録グループ件数 As System.Windows.Forms.Label
    Friend WithEvents txt商品名 As System.Windows.Forms.TextBox
    Friend WithEvents lbl登録者数 As System.Windows.Forms.Label
    Friend WithEvents btn新規作成 As System.Windows.Forms.Button
    Friend WithEvents btn保存 As System.Windows.Forms.Button
    Friend WithEvents btn削除 As System.Windows.Forms.Button
    Friend WithEvents pnl_lst職員グループ情報 As System.Windows.Forms.Panel
    Friend WithEvents grp職員グループ情報一覧 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl見出し_1 As System.Windows.Forms.Label
End Class
