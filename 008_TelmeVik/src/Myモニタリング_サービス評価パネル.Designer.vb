<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Myモニタリング_サービス評価パネル
    Inherits TelmeVik.My詳細行パネル_基本

    'UserControl はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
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
        Me.Panel = New System.Windows.Forms.Panel
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtサービス種別 = New System.Windows.Forms.TextBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.btn下移動 = New System.Windows.Forms.Button
        Me.btn行削除 = New System.Windows.Forms.Button
        Me.btn上移動 = New System.Windows.Forms.Button
        Me.btn行追加 = New System.Windows.Forms.Button
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel
        '
        Me.Panel.AutoSize = True
        Me.Panel.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel.Location = New System.Drawing.Point(3, 0)
        Me.Panel.Name = "Panel"
        Me.Panel.Size = New System.Drawing.Size(710, 171)
        Me.Panel.TabIndex = 0
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Location = New System.Drawing.Point(331, 37)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(53, 12)
        Me.Label15.TabIndex = 9
        Me.Label15.Text = "【満足度】"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Location = New System.Drawing.Point(222, 37)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(65, 12)
        Me.Label14.TabIndex = 8
        Me.Label14.Text = "【実施状況】"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Location = New System.Drawing.Point(52, 37)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(102, 12)
        Me.Label19.TabIndex = 7
        Me.Label19.Text = "【サービス評価項目】"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Location = New System.Drawing.Point(458, 37)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(120, 12)
        Me.Label33.TabIndex = 10
        Me.Label33.Text = "【備考（改善要望など）】"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(13, 37)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(78, 12)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "【サービス種別】"
        Me.Label1.Visible = False
        '
        'txtサービス種別
        '
        Me.txtサービス種別.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtサービス種別.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtサービス種別.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtサービス種別.Location = New System.Drawing.Point(3, 52)
        Me.txtサービス種別.Multiline = True
        Me.txtサービス種別.Name = "txtサービス種別"
        Me.txtサービス種別.ReadOnly = True
        Me.txtサービス種別.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtサービス種別.Size = New System.Drawing.Size(119, 197)
        Me.txtサービス種別.TabIndex = 4
        Me.txtサービス種別.TabStop = False
        Me.txtサービス種別.Visible = False
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.Panel)
        Me.Panel1.Location = New System.Drawing.Point(43, 52)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(738, 197)
        Me.Panel1.TabIndex = 5
        '
        'btn下移動
        '
        Me.btn下移動.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn下移動.Location = New System.Drawing.Point(783, 7)
        Me.btn下移動.Name = "btn下移動"
        Me.btn下移動.Size = New System.Drawing.Size(74, 22)
        Me.btn下移動.TabIndex = 3
        Me.btn下移動.Text = "下へ移動"
        Me.btn下移動.UseVisualStyleBackColor = True
        '
        'btn行削除
        '
        Me.btn行削除.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn行削除.Location = New System.Drawing.Point(623, 7)
        Me.btn行削除.Name = "btn行削除"
        Me.btn行削除.Size = New System.Drawing.Size(74, 22)
        Me.btn行削除.TabIndex = 1
        Me.btn行削除.Text = "行削除"
        Me.btn行削除.UseVisualStyleBackColor = True
        '
        'btn上移動
        '
        Me.btn上移動.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn上移動.Location = New System.Drawing.Point(703, 7)
        Me.btn上移動.Name = "btn上移動"
        Me.btn上移動.Size = New System.Drawing.Size(74, 22)
        Me.btn上移動.TabIndex = 2
        Me.btn上移動.Text = "上へ移動"
        Me.btn上移動.UseVisualStyleBackColor = True
        '
        'btn行追加
        '
        Me.btn行追加.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn行追加.Location = New System.Drawing.Point(543, 7)
        Me.btn行追加.Name = "btn行追加"
        Me.btn行追加.Size = New System.Drawing.Size(74, 22)
        Me.btn行追加.TabIndex = 0
        Me.btn行追加.Text = "行追加"
        Me.btn行追加.UseVisualStyleBackColor = True
        '
        'Myモニタリング_サービス評価パネル
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.btn下移動)
        Me.Controls.Add(Me.btn行削除)
        Me.Controls.Add(Me.btn上移動)
        Me.Controls.Add(Me.btn行追加)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.txtサービス種別)
        Me.Controls.Add(Me.Label15)
        Me.Name = "Myモニタリング_サービス評価パネル"
        Me.Size = New System.Drawing.Size(897, 261)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel As System.Windows.Forms.Panel
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents txtサービス種別 As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btn下移動 As System.Windows.Forms.Button
    Friend WithEvents btn行削除 As System.Windows.Forms.Button
    Friend WithEvents btn上移動 As System.Windows.Forms.Button
    Friend WithEvents btn行追加 As System.Windows.Forms.Button

End Class
