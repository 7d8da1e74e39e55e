<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Myモニタリング_サービス評価行
    Inherits TelmeVik.My詳細行_基本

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
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.rb計画通りでない = New System.Windows.Forms.RadioButton()
        Me.rb計画通り = New System.Windows.Forms.RadioButton()
        Me.cmb満足度_本人 = New System.Windows.Forms.ComboBox()
        Me.cmb満足度_家族 = New System.Windows.Forms.ComboBox()
        Me.cmbサービス評価項目 = New TelmeVik.MyHistoryCombo()
        Me.txtモニタリング_備考 = New TelmeVik.TransTextbox()
        Me.SuspendLayout()
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label18.Location = New System.Drawing.Point(289, 28)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(35, 13)
        Me.Label18.TabIndex = 4
        Me.Label18.Text = "家族"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label17.Location = New System.Drawing.Point(289, 6)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(35, 13)
        Me.Label17.TabIndex = 3
        Me.Label17.Text = "本人"
        '
        'rb計画通りでない
        '
        Me.rb計画通りでない.AutoSize = True
        Me.rb計画通りでない.Location = New System.Drawing.Point(162, 26)
        Me.rb計画通りでない.Name = "rb計画通りでない"
        Me.rb計画通りでない.Size = New System.Drawing.Size(119, 16)
        Me.rb計画通りでない.TabIndex = 2
        Me.rb計画通りでない.TabStop = True
        Me.rb計画通りでない.Tag = "実施状況,varchar,20,計画通りでない"
        Me.rb計画通りでない.Text = "2.計画通りでない"
        Me.rb計画通りでない.UseVisualStyleBackColor = True
        '
        'rb計画通り
        '
        Me.rb計画通り.AutoSize = True
        Me.rb計画通り.Location = New System.Drawing.Point(162, 5)
        Me.rb計画通り.Name = "rb計画通り"
        Me.rb計画通り.Size = New System.Drawing.Size(83, 16)
        Me.rb計画通り.TabIndex = 1
        Me.rb計画通り.TabStop = True
        Me.rb計画通り.Tag = "実施状況,varchar,20,計画通り"
        Me.rb計画通り.Text = "1.計画通り"
        Me.rb計画通り.UseVisualStyleBackColor = True
        '
        'cmb満足度_本人
        '
        Me.cmb満足度_本人.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb満足度_本人.FormattingEnabled = True
        Me.cmb満足度_本人.Location = New System.Drawing.Point(322, 2)
        Me.cmb満足度_本人.Name = "cmb満足度_本人"
        Me.cmb満足度_本人.Size = New System.Drawing.Size(86, 20)
        Me.cmb満足度_本人.TabIndex = 5
        Me.cmb満足度_本人.Tag = "満足度_本人,varchar,20"
        '
        'cmb満足度_家族
        '
        Me.cmb満足度_家族.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb満足度_家族.FormattingEnabled = True
        Me.cmb満足度_家族.Location = New System.Drawing.Point(322, 23)
        Me.cmb満足度_家族.Name = "cmb満足度_家族"
        Me.cmb満足度_家族.Size = New System.Drawing.Size(86, 20)
        Me.cmb満足度_家族.TabIndex = 6
        Me.cmb満足度_家族.Tag = "満足度_家族,varchar,20"
        '
        'cmbサービス評価項目
        '
        Me.cmbサービス評価項目._MyMax漢字文字数 = 20
        Me.cmbサービス評価項目._Myかな漢字モード = True
        Me.cmbサービス評価項目._Myかな漢字モード_半角カタカナ固定 = False
        Me.cmbサービス評価項目._Myツールチップ = Nothing
        Me.cmbサービス評価項目._Myデータ取得または設定 = ""
        Me.cmbサービス評価項目._Myヒストリ項目名 = "サービス計画書（サービス種別）"
        Me.cmbサービス評価項目.BackColor = System.Drawing.Color.White
        Me.cmbサービス評価項目.Location = New System.Drawing.Point(3, 11)
        Me.cmbサービス評価項目.Name = "cmbサービス評価項目"
        Me.cmbサービス評価項目.Size = New System.Drawing.Size(149, 20)
        Me.cmbサービス評価項目.TabIndex = 0
        Me.cmbサービス評価項目.Tag = "サービス評価項目,varchar,40"
        '
        'txtモニタリング_備考
        '
        Me.txtモニタリング_備考._BackColor = System.Drawing.SystemColors.Window
        Me.txtモニタリング_備考._hasMaxHeight = False
        Me.txtモニタリング_備考._MyText = ""
        Me.txtモニタリング_備考._ReadOnly = False
        Me.txtモニタリング_備考.Location = New System.Drawing.Point(414, 6)
        Me.txtモニタリング_備考.MaxLength = 32767
        Me.txtモニタリング_備考.Name = "txtモニタリング_備考"
        Me.txtモニタリング_備考.Size = New System.Drawing.Size(259, 36)
        Me.txtモニタリング_備考.TabIndex = 7
        Me.txtモニタリング_備考.Tag = "備考,varchar,400"
        Me.txtモニタリング_備考.入力行数 = 2
        Me.txtモニタリング_備考.行数 = 2
        '
        'Myモニタリング_サービス評価行
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Controls.Add(Me.txtモニタリング_備考)
        Me.Controls.Add(Me.cmb満足度_家族)
        Me.Controls.Add(Me.cmb満足度_本人)
        Me.Controls.Add(Me.cmbサービス評価項目)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.rb計画通りでない)
        Me.Controls.Add(Me.rb計画通り)
        Me.Name = "Myモニタリング_サービス評価行"
        Me.Size = New System.Drawing.Size(709, 48)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents rb計画通りでない As System.Windows.Forms.RadioButton
    Friend WithEvents rb計画通り As System.Windows.Forms.RadioButton
    Friend WithEvents cmbサービス評価項目 As TelmeVik.MyHistoryCombo
    Friend WithEvents cmb満足度_本人 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb満足度_家族 As System.Windows.Forms.ComboBox
    Friend WithEvents txtモニタリング_備考 As TelmeVik.TransTextbox
End Class
