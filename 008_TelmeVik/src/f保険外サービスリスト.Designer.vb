<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f保険外サービスリスト
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.cmb分類 = New System.Windows.Forms.ComboBox
        Me.lbl分類 = New System.Windows.Forms.Label
        Me.chk無効 = New System.Windows.Forms.CheckBox
        Me.panel氏名リスト = New System.Windows.Forms.Panel
        Me.MyNameList1 = New TelmeVik.MyNameList
        Me.panelオプション = New System.Windows.Forms.Panel
        Me.chkコード順 = New System.Windows.Forms.CheckBox
        Me.MyBtnRight = New TelmeVik.MyButton
        Me.MyBtnLeft = New TelmeVik.MyButton
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panel氏名リスト.SuspendLayout()
        Me.panelオプション.SuspendLayout()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.White
        Me.PictureBox1.Location = New System.Drawing.Point(6, 58)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(229, 2)
        Me.PictureBox1.TabIndex = 7
        Me.PictureBox1.TabStop = False
        '
        'cmb分類
        '
        Me.cmb分類.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb分類.FormattingEnabled = True
        Me.cmb分類.Location = New System.Drawing.Point(33, 20)
        Me.cmb分類.Name = "cmb分類"
        Me.cmb分類.Size = New System.Drawing.Size(125, 20)
        Me.cmb分類.TabIndex = 4
        '
        'lbl分類
        '
        Me.lbl分類.AutoSize = True
        Me.lbl分類.Location = New System.Drawing.Point(4, 25)
        Me.lbl分類.Name = "lbl分類"
        Me.lbl分類.Size = New System.Drawing.Size(29, 12)
        Me.lbl分類.TabIndex = 3
        Me.lbl分類.Text = "分類"
        '
        'chk無効
        '
        Me.chk無効.AutoSize = True
        Me.chk無効.Location = New System.Drawing.Point(164, 22)
        Me.chk無効.Name = "chk無効"
        Me.chk無効.Size = New System.Drawing.Size(72, 16)
        Me.chk無効.TabIndex = 2
        Me.chk無効.Text = "無効表示"
        Me.chk無効.UseVisualStyleBackColor = True
        '
        'panel氏名リスト
        '
        Me.panel氏名リスト.Controls.Add(Me.MyNameList1)
        Me.panel氏名リスト.Location = New System.Drawing.Point(2, 64)
        Me.panel氏名リスト.Name = "panel氏名リスト"
        Me.panel氏名リスト.Size = New System.Drawing.Size(240, 570)
        Me.panel氏名リスト.TabIndex = 9
        '
        'MyNameList1
        '
        Me.MyNameList1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MyNameList1.ListIndex = -1
        Me.MyNameList1.Location = New System.Drawing.Point(0, 0)
        Me.MyNameList1.Name = "MyNameList1"
        Me.MyNameList1.Size = New System.Drawing.Size(240, 570)
        Me.MyNameList1.TabIndex = 2
        '
        'panelオプション
        '
        Me.panelオプション.Controls.Add(Me.chkコード順)
        Me.panelオプション.Controls.Add(Me.MyBtnRight)
        Me.panelオプション.Controls.Add(Me.MyBtnLeft)
        Me.panelオプション.Controls.Add(Me.PictureBox1)
        Me.panelオプション.Controls.Add(Me.cmb分類)
        Me.panelオプション.Controls.Add(Me.lbl分類)
        Me.panelオプション.Controls.Add(Me.chk無効)
        Me.panelオプション.Location = New System.Drawing.Point(2, 1)
        Me.panelオプション.Name = "panelオプション"
        Me.panelオプション.Size = New System.Drawing.Size(240, 63)
        Me.panelオプション.TabIndex = 10
        '
        'chkコード順
        '
        Me.chkコード順.AutoSize = True
        Me.chkコード順.Location = New System.Drawing.Point(8, 41)
        Me.chkコード順.Name = "chkコード順"
        Me.chkコード順.Size = New System.Drawing.Size(63, 16)
        Me.chkコード順.TabIndex = 14
        Me.chkコード順.Text = "コード順"
        Me.chkコード順.UseVisualStyleBackColor = True
        '
        'MyBtnRight
        '
        Me.MyBtnRight._MyIs選択状態 = False
        Me.MyBtnRight._Myツールチップ = ""
        Me.MyBtnRight._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyBtnRight._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyBtnRight._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.MyBtnRight._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.MyBtnRight._Myボタンタイプ = en.ButtonType.コマンド_ボタン動作
        Me.MyBtnRight._My文字列 = ">>"
        Me.MyBtnRight._My文字列フォント = Nothing
        Me.MyBtnRight._My文字表示位置 = en.文字列表示位置.センター
        Me.MyBtnRight._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyBtnRight._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyBtnRight._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.MyBtnRight._My無効_表面色 = System.Drawing.Color.White
        Me.MyBtnRight._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyBtnRight._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyBtnRight._My通常_文字色 = System.Drawing.Color.Black
        Me.MyBtnRight._My通常_表面色 = System.Drawing.Color.White
        Me.MyBtnRight._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyBtnRight._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MyBtnRight._My選択中_文字色 = System.Drawing.Color.White
        Me.MyBtnRight._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MyBtnRight.Location = New System.Drawing.Point(214, 4)
        Me.MyBtnRight.Name = "MyBtnRight"
        Me.MyBtnRight.Size = New System.Drawing.Size(22, 16)
        Me.MyBtnRight.TabIndex = 9
        Me.MyBtnRight.Visible = False
        '
        'MyBtnLeft
        '
        Me.MyBtnLeft._MyIs選択状態 = False
        Me.MyBtnLeft._Myツールチップ = ""
        Me.MyBtnLeft._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyBtnLeft._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyBtnLeft._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.MyBtnLeft._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.MyBtnLeft._Myボタンタイプ = en.ButtonType.コマンド_ボタン動作
        Me.MyBtnLeft._My文字列 = "<<"
        Me.MyBtnLeft._My文字列フォント = Nothing
        Me.MyBtnLeft._My文字表示位置 = en.文字列表示位置.センター
        Me.MyBtnLeft._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyBtnLeft._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyBtnLeft._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.MyBtnLeft._My無効_表面色 = System.Drawing.Color.White
        Me.MyBtnLeft._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyBtnLeft._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyBtnLeft._My通常_文字色 = System.Drawing.Color.Black
        Me.MyBtnLeft._My通常_表面色 = System.Drawing.Color.White
        Me.MyBtnLeft._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyBtnLeft._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MyBtnLeft._My選択中_文字色 = System.Drawing.Color.White
        Me.MyBtnLeft._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MyBtnLeft.Location = New System.Drawing.Point(5, 4)
        Me.MyBtnLeft.Name = "MyBtnLeft"
        Me.MyBtnLeft.Size = New System.Drawing.Size(22, 16)
        Me.MyBtnLeft.TabIndex = 8
        Me.MyBtnLeft.Visible = False
        '
        'f保険外サービスリスト
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(244, 635)
        Me.Controls.Add(Me.panel氏名リスト)
        Me.Controls.Add(Me.panelオプション)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "f保険外サービスリスト"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "保険外サービス情報リスト"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panel氏名リスト.ResumeLayout(False)
        Me.panelオプション.ResumeLayout(False)
        Me.panelオプション.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents cmb分類 As System.Windows.Forms.ComboBox
    Friend WithEvents lbl分類 As System.Windows.Forms.Label
    Friend WithEvents chk無効 As System.Windows.Forms.CheckBox
    Friend WithEvents MyBtnLeft As TelmeVik.MyButton
    Friend WithEvents MyNameList1 As TelmeVik.MyNameList
    Friend WithEvents panel氏名リスト As System.Windows.Forms.Panel
    Friend WithEvents MyBtnRight As TelmeVik.MyButton
    Friend WithEvents panelオプション As System.Windows.Forms.Panel
    Friend WithEvents chkコード順 As System.Windows.Forms.CheckBox
End Class
