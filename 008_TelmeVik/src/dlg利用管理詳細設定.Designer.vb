<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlg利用管理詳細設定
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
        Me.components = New System.ComponentModel.Container()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.lbl金額 = New System.Windows.Forms.Label()
        Me.lbl税込み = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.btn削除 = New System.Windows.Forms.Button()
        Me.num個数 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lbl課金名称 = New System.Windows.Forms.Label()
        Me.hist金額 = New TelmeVik.MyHistoryCombo()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.histコメント = New TelmeVik.MyHistoryCombo()
        Me.zBase個数 = New System.Windows.Forms.Panel()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lbl見出し = New System.Windows.Forms.Label()
        Me.lbl見出し_内容 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.zBase個数.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(144, 181)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(145, 27)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(66, 21)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "登録"
        Me.OK_Button.UseVisualStyleBackColor = True
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(75, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 21)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "キャンセル"
        Me.Cancel_Button.UseVisualStyleBackColor = True
        '
        'lbl金額
        '
        Me.lbl金額.AutoSize = True
        Me.lbl金額.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl金額.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.lbl金額.ForeColor = System.Drawing.Color.Black
        Me.lbl金額.Location = New System.Drawing.Point(61, 74)
        Me.lbl金額.Name = "lbl金額"
        Me.lbl金額.Size = New System.Drawing.Size(29, 12)
        Me.lbl金額.TabIndex = 301
        Me.lbl金額.Text = "金額"
        '
        'lbl税込み
        '
        Me.lbl税込み.AutoSize = True
        Me.lbl税込み.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl税込み.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl税込み.ForeColor = System.Drawing.Color.Black
        Me.lbl税込み.Location = New System.Drawing.Point(199, 75)
        Me.lbl税込み.Name = "lbl税込み"
        Me.lbl税込み.Size = New System.Drawing.Size(52, 12)
        Me.lbl税込み.TabIndex = 302
        Me.lbl税込み.Text = "（税込み）"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label40.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.Gray
        Me.Label40.Location = New System.Drawing.Point(12, 46)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(85, 16)
        Me.Label40.TabIndex = 304
        Me.Label40.Text = "課金名称："
        '
        'btn削除
        '
        Me.btn削除.Location = New System.Drawing.Point(15, 184)
        Me.btn削除.Name = "btn削除"
        Me.btn削除.Size = New System.Drawing.Size(59, 20)
        Me.btn削除.TabIndex = 398
        Me.btn削除.Text = "削除"
        Me.btn削除.UseVisualStyleBackColor = True
        '
        'num個数
        '
        Me.num個数.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.num個数.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.num個数.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num個数.Location = New System.Drawing.Point(74, 4)
        Me.num個数.MaxLength = 4
        Me.num個数.Name = "num個数"
        Me.num個数.Size = New System.Drawing.Size(40, 23)
        Me.num個数.TabIndex = 400
        Me.num個数.Tag = "課金コード,varchar,6"
        Me.num個数.Text = "1234"
        Me.num個数.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(3, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 12)
        Me.Label1.TabIndex = 399
        Me.Label1.Text = "個数／回数"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(121, 11)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(62, 12)
        Me.Label2.TabIndex = 401
        Me.Label2.Text = "（随時のみ）"
        '
        'lbl課金名称
        '
        Me.lbl課金名称.AutoSize = True
        Me.lbl課金名称.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl課金名称.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl課金名称.ForeColor = System.Drawing.Color.Gray
        Me.lbl課金名称.Location = New System.Drawing.Point(96, 46)
        Me.lbl課金名称.Name = "lbl課金名称"
        Me.lbl課金名称.Size = New System.Drawing.Size(128, 16)
        Me.lbl課金名称.TabIndex = 402
        Me.lbl課金名称.Text = "xxxxxx ＸＸＸＸＸＸ"
        '
        'hist金額
        '
        Me.hist金額._MyMax漢字文字数 = 8
        Me.hist金額._Myかな漢字モード = False
        Me.hist金額._Myかな漢字モード_半角カタカナ固定 = False
        Me.hist金額._Myツールチップ = Nothing
        Me.hist金額._Myデータ取得または設定 = ""
        Me.hist金額._Myヒストリ項目名 = Nothing
        Me.hist金額.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.hist金額.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.hist金額.Location = New System.Drawing.Point(99, 70)
        Me.hist金額.Name = "hist金額"
        Me.hist金額.Size = New System.Drawing.Size(99, 20)
        Me.hist金額.TabIndex = 403
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Gray
        Me.Label3.Location = New System.Drawing.Point(41, 129)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(49, 12)
        Me.Label3.TabIndex = 404
        Me.Label3.Text = "コメント："
        '
        'histコメント
        '
        Me.histコメント._MyMax漢字文字数 = 50
        Me.histコメント._Myかな漢字モード = True
        Me.histコメント._Myかな漢字モード_半角カタカナ固定 = False
        Me.histコメント._Myツールチップ = Nothing
        Me.histコメント._Myデータ取得または設定 = ""
        Me.histコメント._Myヒストリ項目名 = "有料サービス_コメント"
        Me.histコメント.BackColor = System.Drawing.Color.White
        Me.histコメント.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.histコメント.Location = New System.Drawing.Point(96, 126)
        Me.histコメント.Name = "histコメント"
        Me.histコメント.Size = New System.Drawing.Size(190, 20)
        Me.histコメント.TabIndex = 405
        '
        'zBase個数
        '
        Me.zBase個数.Controls.Add(Me.Label1)
        Me.zBase個数.Controls.Add(Me.num個数)
        Me.zBase個数.Controls.Add(Me.Label2)
        Me.zBase個数.Location = New System.Drawing.Point(99, 93)
        Me.zBase個数.Name = "zBase個数"
        Me.zBase個数.Size = New System.Drawing.Size(187, 31)
        Me.zBase個数.TabIndex = 406
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.CadetBlue
        Me.Label4.Location = New System.Drawing.Point(58, 151)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(231, 12)
        Me.Label4.TabIndex = 407
        Me.Label4.Text = "※ 利用者請求書／領収書に印刷されます"
        '
        'lbl見出し
        '
        Me.lbl見出し.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl見出し.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl見出し.ForeColor = System.Drawing.Color.Gray
        Me.lbl見出し.Location = New System.Drawing.Point(12, 18)
        Me.lbl見出し.Name = "lbl見出し"
        Me.lbl見出し.Size = New System.Drawing.Size(85, 16)
        Me.lbl見出し.TabIndex = 408
        Me.lbl見出し.Text = "見出し："
        Me.lbl見出し.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl見出し_内容
        '
        Me.lbl見出し_内容.AutoSize = True
        Me.lbl見出し_内容.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl見出し_内容.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl見出し_内容.ForeColor = System.Drawing.Color.Gray
        Me.lbl見出し_内容.Location = New System.Drawing.Point(96, 18)
        Me.lbl見出し_内容.Name = "lbl見出し_内容"
        Me.lbl見出し_内容.Size = New System.Drawing.Size(89, 16)
        Me.lbl見出し_内容.TabIndex = 409
        Me.lbl見出し_内容.Text = "見出し内容"
        '
        'dlg利用管理詳細設定
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(301, 220)
        Me.Controls.Add(Me.lbl見出し_内容)
        Me.Controls.Add(Me.lbl見出し)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.zBase個数)
        Me.Controls.Add(Me.histコメント)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.hist金額)
        Me.Controls.Add(Me.lbl課金名称)
        Me.Controls.Add(Me.btn削除)
        Me.Controls.Add(Me.Label40)
        Me.Controls.Add(Me.lbl金額)
        Me.Controls.Add(Me.lbl税込み)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlg利用管理詳細設定"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "課金設定"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.zBase個数.ResumeLayout(False)
        Me.zBase個数.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents lbl金額 As System.Windows.Forms.Label
    Friend WithEvents lbl税込み As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents btn削除 As System.Windows.Forms.Button
    Friend WithEvents num個数 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lbl課金名称 As System.Windows.Forms.Label
    Friend WithEvents hist金額 As TelmeVik.MyHistoryCombo
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents histコメント As TelmeVik.MyHistoryCombo
    Friend WithEvents zBase個数 As System.Windows.Forms.Panel
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lbl見出し As System.Windows.Forms.Label
    Friend WithEvents lbl見出し_内容 As System.Windows.Forms.Label

End Class
