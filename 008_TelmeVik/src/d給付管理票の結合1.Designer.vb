<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class d給付管理票の結合1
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lblでんそう君フォルダ = New System.Windows.Forms.Label()
        Me.radioでんそう君ソフトへ引き継ぎ = New System.Windows.Forms.RadioButton()
        Me.btn再取得 = New System.Windows.Forms.Button()
        Me.cmbドライブ_フロッピィ = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.radioフロッピィ = New System.Windows.Forms.RadioButton()
        Me.cmbドライブ_伝送データ = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.radio国保連伝送データ = New System.Windows.Forms.RadioButton()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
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
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(278, 248)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 27)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 21)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "続行"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(76, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 21)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "キャンセル"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblでんそう君フォルダ)
        Me.GroupBox1.Controls.Add(Me.radioでんそう君ソフトへ引き継ぎ)
        Me.GroupBox1.Controls.Add(Me.btn再取得)
        Me.GroupBox1.Controls.Add(Me.cmbドライブ_フロッピィ)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.radioフロッピィ)
        Me.GroupBox1.Controls.Add(Me.cmbドライブ_伝送データ)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.radio国保連伝送データ)
        Me.GroupBox1.Location = New System.Drawing.Point(24, 23)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(397, 187)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "平成24年3月以前のデータ"
        '
        'lblでんそう君フォルダ
        '
        Me.lblでんそう君フォルダ.AutoSize = True
        Me.lblでんそう君フォルダ.ForeColor = System.Drawing.Color.Maroon
        Me.lblでんそう君フォルダ.Location = New System.Drawing.Point(162, 142)
        Me.lblでんそう君フォルダ.Name = "lblでんそう君フォルダ"
        Me.lblでんそう君フォルダ.Size = New System.Drawing.Size(81, 12)
        Me.lblでんそう君フォルダ.TabIndex = 10
        Me.lblでんそう君フォルダ.Text = "(見つかりません)"
        '
        'radioでんそう君ソフトへ引き継ぎ
        '
        Me.radioでんそう君ソフトへ引き継ぎ.AutoSize = True
        Me.radioでんそう君ソフトへ引き継ぎ.Location = New System.Drawing.Point(25, 138)
        Me.radioでんそう君ソフトへ引き継ぎ.Name = "radioでんそう君ソフトへ引き継ぎ"
        Me.radioでんそう君ソフトへ引き継ぎ.Size = New System.Drawing.Size(106, 16)
        Me.radioでんそう君ソフトへ引き継ぎ.TabIndex = 8
        Me.radioでんそう君ソフトへ引き継ぎ.TabStop = True
        Me.radioでんそう君ソフトへ引き継ぎ.Text = "でんそう君フォルダ"
        Me.radioでんそう君ソフトへ引き継ぎ.UseVisualStyleBackColor = True
        '
        'btn再取得
        '
        Me.btn再取得.Location = New System.Drawing.Point(256, 89)
        Me.btn再取得.Name = "btn再取得"
        Me.btn再取得.Size = New System.Drawing.Size(75, 23)
        Me.btn再取得.TabIndex = 6
        Me.btn再取得.Text = "再取得"
        Me.btn再取得.UseVisualStyleBackColor = True
        '
        'cmbドライブ_フロッピィ
        '
        Me.cmbドライブ_フロッピィ.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbドライブ_フロッピィ.DropDownWidth = 150
        Me.cmbドライブ_フロッピィ.FormattingEnabled = True
        Me.cmbドライブ_フロッピィ.Location = New System.Drawing.Point(188, 91)
        Me.cmbドライブ_フロッピィ.Name = "cmbドライブ_フロッピィ"
        Me.cmbドライブ_フロッピィ.Size = New System.Drawing.Size(60, 20)
        Me.cmbドライブ_フロッピィ.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(112, 94)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(70, 12)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "指定ドライブ："
        '
        'radioフロッピィ
        '
        Me.radioフロッピィ.AutoSize = True
        Me.radioフロッピィ.Location = New System.Drawing.Point(25, 92)
        Me.radioフロッピィ.Name = "radioフロッピィ"
        Me.radioフロッピィ.Size = New System.Drawing.Size(63, 16)
        Me.radioフロッピィ.TabIndex = 3
        Me.radioフロッピィ.TabStop = True
        Me.radioフロッピィ.Text = "フロッピィ"
        Me.radioフロッピィ.UseVisualStyleBackColor = True
        '
        'cmbドライブ_伝送データ
        '
        Me.cmbドライブ_伝送データ.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbドライブ_伝送データ.DropDownWidth = 150
        Me.cmbドライブ_伝送データ.FormattingEnabled = True
        Me.cmbドライブ_伝送データ.Location = New System.Drawing.Point(238, 41)
        Me.cmbドライブ_伝送データ.Name = "cmbドライブ_伝送データ"
        Me.cmbドライブ_伝送データ.Size = New System.Drawing.Size(97, 20)
        Me.cmbドライブ_伝送データ.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(162, 44)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(70, 12)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "指定ドライブ："
        '
        'radio国保連伝送データ
        '
        Me.radio国保連伝送データ.AutoSize = True
        Me.radio国保連伝送データ.Location = New System.Drawing.Point(25, 42)
        Me.radio国保連伝送データ.Name = "radio国保連伝送データ"
        Me.radio国保連伝送データ.Size = New System.Drawing.Size(111, 16)
        Me.radio国保連伝送データ.TabIndex = 0
        Me.radio国保連伝送データ.TabStop = True
        Me.radio国保連伝送データ.Text = "国保連伝送データ"
        Me.radio国保連伝送データ.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Maroon
        Me.Label3.Location = New System.Drawing.Point(47, 225)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(381, 12)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "インターネット請求による国保連請求の場合はヘルプデスクまでお問合せください。"
        '
        'd給付管理票の結合1
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(447, 286)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "d給付管理票の結合1"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "給付管理票の結合"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btn再取得 As System.Windows.Forms.Button
    Friend WithEvents cmbドライブ_フロッピィ As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents radioフロッピィ As System.Windows.Forms.RadioButton
    Friend WithEvents cmbドライブ_伝送データ As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents radio国保連伝送データ As System.Windows.Forms.RadioButton
    Friend WithEvents radioでんそう君ソフトへ引き継ぎ As System.Windows.Forms.RadioButton
    Friend WithEvents lblでんそう君フォルダ As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label

End Class
