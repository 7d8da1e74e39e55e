<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class My提供サービス計画_機能訓練計画_行
    Inherits System.Windows.Forms.UserControl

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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.cmb目標_強度 = New System.Windows.Forms.ComboBox
        Me.lbl量_単位 = New System.Windows.Forms.Label
        Me.lbl強度_単位 = New System.Windows.Forms.Label
        Me.cmb目標_量 = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmbList訓練内容 = New System.Windows.Forms.ComboBox
        Me.cmb目標_セット数 = New System.Windows.Forms.ComboBox
        Me.lbl量_セット = New System.Windows.Forms.Label
        Me.txt特記事項 = New TransTextbox
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.AutoSize = True
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.TableLayoutPanel1.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel1.ColumnCount = 9
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 350.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 72.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 72.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 72.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 72.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 72.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 72.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 211.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.cmb目標_強度, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lbl量_単位, 5, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lbl強度_単位, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.cmb目標_量, 4, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.cmbList訓練内容, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.cmb目標_セット数, 6, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lbl量_セット, 7, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.txt特記事項, 8, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1028, 44)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'cmb目標_強度
        '
        Me.cmb目標_強度.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmb目標_強度.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb目標_強度.FormattingEnabled = True
        Me.cmb目標_強度.Location = New System.Drawing.Point(387, 12)
        Me.cmb目標_強度.Name = "cmb目標_強度"
        Me.cmb目標_強度.Size = New System.Drawing.Size(54, 20)
        Me.cmb目標_強度.TabIndex = 1
        '
        'lbl量_単位
        '
        Me.lbl量_単位.AutoSize = True
        Me.lbl量_単位.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl量_単位.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl量_単位.Location = New System.Drawing.Point(600, 1)
        Me.lbl量_単位.Name = "lbl量_単位"
        Me.lbl量_単位.Size = New System.Drawing.Size(66, 42)
        Me.lbl量_単位.TabIndex = 4
        Me.lbl量_単位.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl強度_単位
        '
        Me.lbl強度_単位.AutoSize = True
        Me.lbl強度_単位.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl強度_単位.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl強度_単位.Location = New System.Drawing.Point(454, 1)
        Me.lbl強度_単位.Name = "lbl強度_単位"
        Me.lbl強度_単位.Size = New System.Drawing.Size(66, 42)
        Me.lbl強度_単位.TabIndex = 1
        Me.lbl強度_単位.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb目標_量
        '
        Me.cmb目標_量.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmb目標_量.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb目標_量.FormattingEnabled = True
        Me.cmb目標_量.Location = New System.Drawing.Point(533, 12)
        Me.cmb目標_量.Name = "cmb目標_量"
        Me.cmb目標_量.Size = New System.Drawing.Size(54, 20)
        Me.cmb目標_量.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Location = New System.Drawing.Point(4, 1)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(19, 42)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "１"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmbList訓練内容
        '
        Me.cmbList訓練内容.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmbList訓練内容.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbList訓練内容.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbList訓練内容.FormattingEnabled = True
        Me.cmbList訓練内容.Location = New System.Drawing.Point(37, 12)
        Me.cmbList訓練内容.Name = "cmbList訓練内容"
        Me.cmbList訓練内容.Size = New System.Drawing.Size(330, 20)
        Me.cmbList訓練内容.TabIndex = 0
        '
        'cmb目標_セット数
        '
        Me.cmb目標_セット数.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmb目標_セット数.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb目標_セット数.FormattingEnabled = True
        Me.cmb目標_セット数.Location = New System.Drawing.Point(679, 12)
        Me.cmb目標_セット数.Name = "cmb目標_セット数"
        Me.cmb目標_セット数.Size = New System.Drawing.Size(54, 20)
        Me.cmb目標_セット数.TabIndex = 3
        '
        'lbl量_セット
        '
        Me.lbl量_セット.AutoSize = True
        Me.lbl量_セット.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl量_セット.Location = New System.Drawing.Point(746, 1)
        Me.lbl量_セット.Name = "lbl量_セット"
        Me.lbl量_セット.Size = New System.Drawing.Size(66, 42)
        Me.lbl量_セット.TabIndex = 8
        Me.lbl量_セット.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt特記事項
        '
        Me.txt特記事項._BackColor = System.Drawing.SystemColors.Window
        Me.txt特記事項._hasMaxHeight = False
        Me.txt特記事項._MyText = ""
        Me.txt特記事項._ReadOnly = False
        Me.txt特記事項.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txt特記事項.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt特記事項.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt特記事項.Location = New System.Drawing.Point(819, 10)
        Me.txt特記事項.MaxLength = 32767
        Me.txt特記事項.Name = "txt特記事項"
        Me.txt特記事項.Size = New System.Drawing.Size(164, 24)
        Me.txt特記事項.TabIndex = 4
        Me.txt特記事項.入力行数 = 2
        Me.txt特記事項.行数 = 1
        '
        'My提供サービス計画_機能訓練計画_行
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "My提供サービス計画_機能訓練計画_行"
        Me.Size = New System.Drawing.Size(1028, 44)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents cmbList訓練内容 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb目標_強度 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb目標_量 As System.Windows.Forms.ComboBox
    Friend WithEvents lbl量_単位 As System.Windows.Forms.Label
    Friend WithEvents lbl強度_単位 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmb目標_セット数 As System.Windows.Forms.ComboBox
    Friend WithEvents lbl量_セット As System.Windows.Forms.Label
    Friend WithEvents txt特記事項 As TransTextbox
End Class
