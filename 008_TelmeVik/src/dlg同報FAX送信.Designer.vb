<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlg同報FAX送信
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
        Me.lv事業所 = New System.Windows.Forms.ListView()
        Me.ch送信対象 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ch事業所名 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chFAX番号 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chPK事業所番号 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lblリストタイトル = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtコメント = New System.Windows.Forms.TextBox()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.btn送信対象のみ選択 = New System.Windows.Forms.Button()
        Me.btnすべて選択 = New System.Windows.Forms.Button()
        Me.btnすべてクリア = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.histタイトル = New TelmeVik.MyHistoryCombo()
        Me.ucFaX送信元Selector = New TelmeVik.FAX送信元Selector()
        Me.SuspendLayout()
        '
        'lv事業所
        '
        Me.lv事業所.CheckBoxes = True
        Me.lv事業所.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ch送信対象, Me.ch事業所名, Me.chFAX番号, Me.chPK事業所番号})
        Me.lv事業所.Location = New System.Drawing.Point(23, 55)
        Me.lv事業所.Name = "lv事業所"
        Me.lv事業所.Size = New System.Drawing.Size(557, 173)
        Me.lv事業所.TabIndex = 5
        Me.lv事業所.UseCompatibleStateImageBehavior = False
        Me.lv事業所.View = System.Windows.Forms.View.Details
        '
        'ch送信対象
        '
        Me.ch送信対象.Text = "送信対象"
        Me.ch送信対象.Width = 70
        '
        'ch事業所名
        '
        Me.ch事業所名.Text = "事業所名"
        Me.ch事業所名.Width = 350
        '
        'chFAX番号
        '
        Me.chFAX番号.Text = "FAX番号"
        Me.chFAX番号.Width = 110
        '
        'chPK事業所番号
        '
        Me.chPK事業所番号.Width = 0
        '
        'lblリストタイトル
        '
        Me.lblリストタイトル.AutoSize = True
        Me.lblリストタイトル.Location = New System.Drawing.Point(22, 34)
        Me.lblリストタイトル.Name = "lblリストタイトル"
        Me.lblリストタイトル.Size = New System.Drawing.Size(65, 12)
        Me.lblリストタイトル.TabIndex = 0
        Me.lblリストタイトル.Text = "事業所一覧"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(22, 314)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(38, 12)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "コメント"
        '
        'txtコメント
        '
        Me.txtコメント.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtコメント.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtコメント.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtコメント.Location = New System.Drawing.Point(75, 313)
        Me.txtコメント.Multiline = True
        Me.txtコメント.Name = "txtコメント"
        Me.txtコメント.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtコメント.Size = New System.Drawing.Size(507, 103)
        Me.txtコメント.TabIndex = 10
        Me.txtコメント.Text = "１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０2" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "3" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "4" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "5" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "6" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "7" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "8" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "9" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "10"
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OK_Button.Location = New System.Drawing.Point(360, 611)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(119, 25)
        Me.OK_Button.TabIndex = 14
        Me.OK_Button.Text = "次へ（FAXプレビュー)"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(491, 611)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(91, 25)
        Me.Cancel_Button.TabIndex = 15
        Me.Cancel_Button.Text = "キャンセル"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(22, 231)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(344, 24)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "※チェックをつけた事業所に同報FAXを送信します。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "※楽らく：事業所情報の「楽らくNetFAX送信対象」が指定されています。"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(23, 288)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(40, 12)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "タイトル"
        '
        'btn送信対象のみ選択
        '
        Me.btn送信対象のみ選択.Location = New System.Drawing.Point(224, 28)
        Me.btn送信対象のみ選択.Name = "btn送信対象のみ選択"
        Me.btn送信対象のみ選択.Size = New System.Drawing.Size(115, 21)
        Me.btn送信対象のみ選択.TabIndex = 1
        Me.btn送信対象のみ選択.Text = "送信対象のみ選択"
        Me.btn送信対象のみ選択.UseVisualStyleBackColor = True
        '
        'btnすべて選択
        '
        Me.btnすべて選択.Location = New System.Drawing.Point(345, 28)
        Me.btnすべて選択.Name = "btnすべて選択"
        Me.btnすべて選択.Size = New System.Drawing.Size(115, 21)
        Me.btnすべて選択.TabIndex = 3
        Me.btnすべて選択.Text = "すべて選択"
        Me.btnすべて選択.UseVisualStyleBackColor = True
        '
        'btnすべてクリア
        '
        Me.btnすべてクリア.Location = New System.Drawing.Point(465, 28)
        Me.btnすべてクリア.Name = "btnすべてクリア"
        Me.btnすべてクリア.Size = New System.Drawing.Size(115, 21)
        Me.btnすべてクリア.TabIndex = 4
        Me.btnすべてクリア.Text = "すべてクリア"
        Me.btnすべてクリア.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(23, 13)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(111, 12)
        Me.Label2.TabIndex = 16
        Me.Label2.Text = "【対象事業所の選択】"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(23, 266)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(99, 12)
        Me.Label5.TabIndex = 17
        Me.Label5.Text = "【送信内容の設定】"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(23, 427)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(87, 12)
        Me.Label6.TabIndex = 18
        Me.Label6.Text = "【送信元の指定】"
        '
        'histタイトル
        '
        Me.histタイトル._MyMax漢字文字数 = 15
        Me.histタイトル._Myかな漢字モード = True
        Me.histタイトル._Myかな漢字モード_半角カタカナ固定 = False
        Me.histタイトル._Myツールチップ = Nothing
        Me.histタイトル._Myデータ取得または設定 = ""
        Me.histタイトル._Myヒストリ項目名 = "同報FAX送信タイトル"
        Me.histタイトル.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.histタイトル.Location = New System.Drawing.Point(75, 286)
        Me.histタイトル.Name = "histタイトル"
        Me.histタイトル.Size = New System.Drawing.Size(264, 20)
        Me.histタイトル.TabIndex = 8
        '
        'ucFaX送信元Selector
        '
        Me.ucFaX送信元Selector.Location = New System.Drawing.Point(23, 445)
        Me.ucFaX送信元Selector.Name = "ucFaX送信元Selector"
        Me.ucFaX送信元Selector.Size = New System.Drawing.Size(567, 161)
        Me.ucFaX送信元Selector.TabIndex = 11
        Me.ucFaX送信元Selector.送信元事業所名 = "１２３４５６７８９０１２３４５６７８９０１２３４５６７８"
        '
        'dlg同報FAX送信
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(601, 646)
        Me.Controls.Add(Me.histタイトル)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btnすべてクリア)
        Me.Controls.Add(Me.btnすべて選択)
        Me.Controls.Add(Me.btn送信対象のみ選択)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.ucFaX送信元Selector)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.txtコメント)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblリストタイトル)
        Me.Controls.Add(Me.lv事業所)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlg同報FAX送信"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "同報FAX送信"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lv事業所 As System.Windows.Forms.ListView
    Friend WithEvents ch事業所名 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lblリストタイトル As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtコメント As System.Windows.Forms.TextBox
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents chPK事業所番号 As System.Windows.Forms.ColumnHeader
    Friend WithEvents chFAX番号 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ch送信対象 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ucFaX送信元Selector As TelmeVik.FAX送信元Selector
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btn送信対象のみ選択 As System.Windows.Forms.Button
    Friend WithEvents btnすべて選択 As System.Windows.Forms.Button
    Friend WithEvents btnすべてクリア As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents histタイトル As TelmeVik.MyHistoryCombo
End Class
